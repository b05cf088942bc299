' On each timer tick, while the form is loaded, reads the selected axis's I/O status word from a
' PCI-8164 card and mirrors chosen bits onto DBoolean4 indicator positions. Closing the form
' clears the loaded flag, and updates stop.
Option Strict Off
Option Explicit On

Partial Friend Class Config64
    Inherits System.Windows.Forms.Form
    '2007.06.26

    Private Sub Config64_Closed(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Closed
        ' Both flags are cleared on close, and the tick handler checks IsLoaded before touching
        ' the card.
        [Global].bolConfig64a = False
        DefInstance.IsLoaded = False
    End Sub

    Private Sub Timer1_Tick(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Timer1.Tick

        Dim lngInput_All As Integer
        Dim intCardNo As Integer

        ' Only "PCI-8164" is handled; any other card type leaves the indicators unchanged.
        Select Case [Global].ChoiceCardType

            Case "PCI-8164"

                If (Config64.DefInstance.IsLoaded) Then

                    'Task= "Input state"
                    PCI_8164.B_8164_get_io_status([Global].intChoiceAxisNo, lngInput_All)

                    ' Each mask isolates one bit of the status word; for example, 18 (16+2) gives
                    ' nonzero states at positions 5 and 8, and zero elsewhere.
                    DBoolean4.SetState(9, 1 And lngInput_All) 'EMG 輸入點改成SD
                    DBoolean4.SetState(8, 2 And lngInput_All) 'PEL
                    DBoolean4.SetState(7, 4 And lngInput_All) 'MEL
                    DBoolean4.SetState(6, 8 And lngInput_All) 'Ealm 輸入點改成ALM
                    DBoolean4.SetState(5, 16 And lngInput_All) 'ORG

                    DBoolean4.SetState(4, 256 And lngInput_All) 'XA
                    DBoolean4.SetState(3, 512 And lngInput_All) 'XB

                    If (intCardNo > 1) Then
                        DBoolean4.SetState(2, 2048 And lngInput_All) 'XC
                    End If

                    DBoolean4.SetState(1, 4096 And lngInput_All) 'XD

                    DBoolean4.SetState(0, 8192 And lngInput_All) 'XE


                End If
        End Select
    End Sub

 End Class
