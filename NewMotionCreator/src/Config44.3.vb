' Connects a configuration form to PCI-8144 driver calls for the axis held in intChoiceAxisNo.
' Each radio-button pair writes 0 or 1 into a per-axis array (io_sensitivity, org_enable,
' sd_enable, PLS_outmode, PLS_output_logic) and at once passes that value to the card through a
' B_8144_ call, so the array and the card hold the same setting for that axis. Right-clicking a
' control passes the control's own name to frmhelp_txt as a help key. Timer1 polls the axis's
' motion I/O status word and copies its low seven bits onto the DBoolean4 indicator.
Option Strict Off
Option Explicit On
Imports VB = Microsoft.VisualBasic
Partial Friend Class Config44
	Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Check boxes for interrupt factors 3 to 12. Each one gets a right-click help handler below
    ''' that passes its own name to frmhelp_txt.
    ''' </summary>
    Public WithEvents grp_di_int_factor_3 As System.Windows.Forms.CheckBox
    Public WithEvents grp_di_int_factor_4 As System.Windows.Forms.CheckBox
    Public WithEvents grp_di_int_factor_5 As System.Windows.Forms.CheckBox
    Public WithEvents grp_di_int_factor_6 As System.Windows.Forms.CheckBox
    Public WithEvents grp_di_int_factor_7 As System.Windows.Forms.CheckBox
    Public WithEvents grp_di_int_factor_8 As System.Windows.Forms.CheckBox
    Public WithEvents grp_di_int_factor_9 As System.Windows.Forms.CheckBox
    Public WithEvents grp_di_int_factor_10 As System.Windows.Forms.CheckBox
    Public WithEvents grp_di_int_factor_11 As System.Windows.Forms.CheckBox
    Public WithEvents grp_di_int_factor_12 As System.Windows.Forms.CheckBox
    ''' <summary>
    ''' For the IO_Sensitivity, ORG_Stop_Enable and SD_Singal_Enable pairs, the _0 or _1 suffix is
    ''' the value that button's CheckedChanged handler stores and sends. WithEvents is what lets the
    ''' Handles clauses below bind to these fields.
    ''' </summary>
    Public WithEvents grp_LIMIT_Logic_1 As System.Windows.Forms.RadioButton
    Public WithEvents grp_LIMIT_Logic_0 As System.Windows.Forms.RadioButton
    Public WithEvents grp_IO_Sensitivity_1 As System.Windows.Forms.RadioButton
    Public WithEvents grp_IO_Sensitivity_0 As System.Windows.Forms.RadioButton
    Public WithEvents grp_ORG_Stop_Enable_1 As System.Windows.Forms.RadioButton
    Public WithEvents grp_ORG_Stop_Enable_0 As System.Windows.Forms.RadioButton
    Public WithEvents grp_SD_Singal_Enable_1 As System.Windows.Forms.RadioButton
    Public WithEvents grp_SD_Singal_Enable_0 As System.Windows.Forms.RadioButton
    ''' <summary>
    ''' Indicator control whose states 0 to 6 Timer1 sets from the polled status bits on every tick.
    ''' </summary>
    Public WithEvents DBoolean4 As AxBelbeLia.AxDBoolean

    ''' <summary>
    ''' Selecting this button stores 0 as the current axis's I/O sensitivity and sends it to the
    ''' card.
    ''' </summary>
    Private Sub grp_IO_Sensitivity_0_CheckedChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles grp_IO_Sensitivity_0.CheckedChanged
        ' Every handler in this form first tests DefInstance.IsLoaded. The timer exits when
        ' that same flag is False, so one flag decides whether any card call or help lookup
        ' happens.
        If DefInstance.IsLoaded Then

            ' When the selection moves within a pair, CheckedChanged fires on both buttons: once
            ' for the one being cleared and once for the one being set. Testing Checked means only
            ' the newly selected button writes, so the card gets one call per change. eventSender
            ' is typed Object, so .Checked is resolved by late binding, which Option Strict Off
            ' allows.
            If eventSender.Checked Then
                io_sensitivity(intChoiceAxisNo) = 0
                ' CInt turns both the axis index and the stored value into Integer for the driver.
                ' Any result of the call is not checked, so the array keeps the new value whatever
                ' the card does with it.
                Call B_8144_set_mio_sensitivity(CInt(intChoiceAxisNo), CInt(io_sensitivity(intChoiceAxisNo)))
            End If
        End If
	End Sub
    ''' <summary>
    ''' Does the same as the handler above, for value 1. For example, with intChoiceAxisNo = 2,
    ''' selecting this button sets io_sensitivity(2) = 1 and sends (2, 1) to
    ''' B_8144_set_mio_sensitivity.
    ''' </summary>
    Private Sub grp_IO_Sensitivity_1_CheckedChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles grp_IO_Sensitivity_1.CheckedChanged
        If DefInstance.IsLoaded Then

            If eventSender.Checked Then
                io_sensitivity(intChoiceAxisNo) = 1
                Call B_8144_set_mio_sensitivity(CInt(intChoiceAxisNo), CInt(io_sensitivity(intChoiceAxisNo)))
            End If
        End If
	End Sub
    ''' <summary>
    ''' Stores 0 in org_enable for the current axis and passes it to B_8144_enable_org_stop. This
    ''' pair gives the only two values the array is set to here, 0 and 1.
    ''' </summary>
    Private Sub grp_ORG_Stop_Enable_0_CheckedChanged_1(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles grp_ORG_Stop_Enable_0.CheckedChanged
        If DefInstance.IsLoaded Then


            If eventSender.Checked Then
                org_enable(intChoiceAxisNo) = 0
                Call B_8144_enable_org_stop(CInt(intChoiceAxisNo), CInt(org_enable(intChoiceAxisNo)))
            End If
        End If
	End Sub
    ''' <summary>
    ''' Same as the handler above, for value 1: org_enable(intChoiceAxisNo) becomes 1 and is sent
    ''' with the axis index.
    ''' </summary>
    Private Sub grp_ORG_Stop_Enable_1_CheckedChanged_1(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles grp_ORG_Stop_Enable_1.CheckedChanged
        If DefInstance.IsLoaded Then


            If eventSender.Checked Then
                org_enable(intChoiceAxisNo) = 1
                Call B_8144_enable_org_stop(CInt(intChoiceAxisNo), CInt(org_enable(intChoiceAxisNo)))
            End If
        End If
    End Sub
    ''' <summary>
    ''' Right-click help. The control's name string is the lookup key for frmhelp_txt, so renaming a
    ''' control means changing this string with it. Left and middle clicks do nothing.
    ''' </summary>
    Private Sub grp_di_int_factor_0_MouseDown(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.MouseEventArgs) Handles grp_di_int_factor_0.MouseDown
        If DefInstance.IsLoaded Then

            If eventArgs.Button = System.Windows.Forms.MouseButtons.Right Then
                Call frmhelp_txt("grp_di_int_factor_0")
            End If
        End If
    End Sub
    ''' <summary>
    ''' Every MouseDown handler from here on follows the same pattern. Each differs only in the
    ''' control it handles and the key string it passes, which matches that control's name.
    ''' </summary>
    Private Sub grp_di_int_factor_10_MouseDown(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.MouseEventArgs) Handles grp_di_int_factor_10.MouseDown
        If DefInstance.IsLoaded Then

            If eventArgs.Button = System.Windows.Forms.MouseButtons.Right Then
                Call frmhelp_txt("grp_di_int_factor_10")
            End If
        End If
    End Sub
    Private Sub grp_di_int_factor_11_MouseDown(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.MouseEventArgs) Handles grp_di_int_factor_11.MouseDown
        If DefInstance.IsLoaded Then

            If eventArgs.Button = System.Windows.Forms.MouseButtons.Right Then
                Call frmhelp_txt("grp_di_int_factor_11")
            End If
        End If
    End Sub
    Private Sub grp_di_int_factor_12_MouseDown(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.MouseEventArgs) Handles grp_di_int_factor_12.MouseDown
        If DefInstance.IsLoaded Then

            If eventArgs.Button = System.Windows.Forms.MouseButtons.Right Then
                Call frmhelp_txt("grp_di_int_factor_12")
            End If
        End If
    End Sub
    Private Sub grp_di_int_factor_1_MouseDown(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.MouseEventArgs) Handles grp_di_int_factor_1.MouseDown
        If DefInstance.IsLoaded Then

            If eventArgs.Button = System.Windows.Forms.MouseButtons.Right Then
                Call frmhelp_txt("grp_di_int_factor_1")
            End If
        End If
    End Sub
    Private Sub grp_di_int_factor_13_MouseDown(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.MouseEventArgs) Handles grp_di_int_factor_13.MouseDown
        If DefInstance.IsLoaded Then

            If eventArgs.Button = System.Windows.Forms.MouseButtons.Right Then
                Call frmhelp_txt("grp_di_int_factor_13")
            End If
        End If
    End Sub
    Private Sub grp_di_int_factor_14_MouseDown(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.MouseEventArgs) Handles grp_di_int_factor_14.MouseDown
        If DefInstance.IsLoaded Then

            If eventArgs.Button = System.Windows.Forms.MouseButtons.Right Then
                Call frmhelp_txt("grp_di_int_factor_14")
            End If
        End If
    End Sub
    Private Sub grp_di_int_factor_15_MouseDown(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.MouseEventArgs) Handles grp_di_int_factor_15.MouseDown
        If DefInstance.IsLoaded Then

            If eventArgs.Button = System.Windows.Forms.MouseButtons.Right Then
                Call frmhelp_txt("grp_di_int_factor_15")
            End If
        End If
    End Sub
    Private Sub grp_di_int_factor_2_MouseDown(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.MouseEventArgs) Handles grp_di_int_factor_2.MouseDown
        If DefInstance.IsLoaded Then

            If eventArgs.Button = System.Windows.Forms.MouseButtons.Right Then
                Call frmhelp_txt("grp_di_int_factor_2")
            End If
        End If
    End Sub
    Private Sub grp_di_int_factor_3_MouseDown(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.MouseEventArgs) Handles grp_di_int_factor_3.MouseDown
        If DefInstance.IsLoaded Then

            If eventArgs.Button = System.Windows.Forms.MouseButtons.Right Then
                Call frmhelp_txt("grp_di_int_factor_3")
            End If
        End If
    End Sub
    Private Sub grp_di_int_factor_4_MouseDown(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.MouseEventArgs) Handles grp_di_int_factor_4.MouseDown
        If DefInstance.IsLoaded Then

            If eventArgs.Button = System.Windows.Forms.MouseButtons.Right Then
                Call frmhelp_txt("grp_di_int_factor_4")
            End If
        End If
    End Sub
    Private Sub grp_di_int_factor_5_MouseDown(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.MouseEventArgs) Handles grp_di_int_factor_5.MouseDown
        If DefInstance.IsLoaded Then

            If eventArgs.Button = System.Windows.Forms.MouseButtons.Right Then
                Call frmhelp_txt("grp_di_int_factor_5")
            End If
        End If
    End Sub
    Private Sub grp_di_int_factor_6_MouseDown(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.MouseEventArgs) Handles grp_di_int_factor_6.MouseDown
        If DefInstance.IsLoaded Then

            If eventArgs.Button = System.Windows.Forms.MouseButtons.Right Then
                Call frmhelp_txt("grp_di_int_factor_6")
            End If
        End If
    End Sub
    Private Sub grp_di_int_factor_7_MouseDown(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.MouseEventArgs) Handles grp_di_int_factor_7.MouseDown
        If DefInstance.IsLoaded Then

            If eventArgs.Button = System.Windows.Forms.MouseButtons.Right Then
                ' Called without the Call keyword. In VB.NET this behaves the same as the Call
                ' form used in the other handlers.
                frmhelp_txt("grp_di_int_factor_7")
            End If
        End If
    End Sub
    Private Sub grp_di_int_factor_8_MouseDown(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.MouseEventArgs) Handles grp_di_int_factor_8.MouseDown
        If DefInstance.IsLoaded Then

            If eventArgs.Button = System.Windows.Forms.MouseButtons.Right Then
                Call frmhelp_txt("grp_di_int_factor_8")
            End If
        End If
    End Sub
    Private Sub grp_di_int_factor_9_MouseDown(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.MouseEventArgs) Handles grp_di_int_factor_9.MouseDown
        If DefInstance.IsLoaded Then

            If eventArgs.Button = System.Windows.Forms.MouseButtons.Right Then
                Call frmhelp_txt("grp_di_int_factor_9")
            End If
        End If
    End Sub
    Private Sub grp_LIMIT_Logic_0_MouseDown(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.MouseEventArgs) Handles grp_LIMIT_Logic_0.MouseDown
        If DefInstance.IsLoaded Then

            If eventArgs.Button = System.Windows.Forms.MouseButtons.Right Then
                frmhelp_txt("grp_LIMIT_Logic_0")
            End If
        End If
    End Sub
    Private Sub grp_LIMIT_Logic_1_MouseDown(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.MouseEventArgs) Handles grp_LIMIT_Logic_1.MouseDown
        If DefInstance.IsLoaded Then

            If eventArgs.Button = System.Windows.Forms.MouseButtons.Right Then
                Call frmhelp_txt("grp_LIMIT_Logic_1")
            End If
        End If
    End Sub
    ''' <summary>
    ''' Help key for the first of the grp_chk_int_factor controls, passed on right-click like the
    ''' others.
    ''' </summary>
    Private Sub grp_chk_int_factor_0_MouseDown(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.MouseEventArgs) Handles grp_chk_int_factor_0.MouseDown
        If DefInstance.IsLoaded Then

            If eventArgs.Button = System.Windows.Forms.MouseButtons.Right Then
                frmhelp_txt("grp_chk_int_factor_0")
            End If
        End If
    End Sub
    Private Sub grp_chk_int_factor_1_MouseDown(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.MouseEventArgs)
        If DefInstance.IsLoaded Then

            If eventArgs.Button = System.Windows.Forms.MouseButtons.Right Then
                Call frmhelp_txt("grp_chk_int_factor_1")
            End If
        End If
    End Sub
    Private Sub grp_chk_int_factor_2_MouseDown(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.MouseEventArgs)
        If DefInstance.IsLoaded Then

            If eventArgs.Button = System.Windows.Forms.MouseButtons.Right Then
                Call frmhelp_txt("grp_chk_int_factor_2")
            End If
        End If
    End Sub
    Private Sub grp_ORG_Stop_Enable_0_MouseDown1(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.MouseEventArgs) Handles grp_ORG_Stop_Enable_0.MouseDown
        If DefInstance.IsLoaded Then

            If eventArgs.Button = System.Windows.Forms.MouseButtons.Right Then
                Call frmhelp_txt("grp_ORG_Stop_Enable_0")
            End If
        End If
    End Sub
    Private Sub grp_ORG_Stop_Enable_1_MouseDown1(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.MouseEventArgs) Handles grp_ORG_Stop_Enable_1.MouseDown
        If DefInstance.IsLoaded Then

            If eventArgs.Button = System.Windows.Forms.MouseButtons.Right Then
                Call frmhelp_txt("grp_ORG_Stop_Enable_1")
            End If
        End If
    End Sub
    Private Sub grp_IO_Sensitivity_1_MouseDown(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.MouseEventArgs) Handles grp_IO_Sensitivity_1.MouseDown
        If DefInstance.IsLoaded Then

            If eventArgs.Button = System.Windows.Forms.MouseButtons.Right Then
                Call frmhelp_txt("grp_IO_Sensitivity_1")
            End If
        End If
    End Sub
    Private Sub grp_IO_Sensitivity_0_MouseDown(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.MouseEventArgs) Handles grp_IO_Sensitivity_0.MouseDown
        If DefInstance.IsLoaded Then

            If eventArgs.Button = System.Windows.Forms.MouseButtons.Right Then
                Call frmhelp_txt("grp_IO_Sensitivity_0")
            End If
        End If
    End Sub
    ''' <summary>
    ''' The card-switch and axis-switch buttons also give help on right-click, using their control
    ''' names "Next_Card" and "Next_Axis" as keys.
    ''' </summary>
    Private Sub Next_Card_MouseDown(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.MouseEventArgs) Handles Next_Card.MouseDown
        If DefInstance.IsLoaded Then

            If eventArgs.Button = System.Windows.Forms.MouseButtons.Right Then
                Call frmhelp_txt("Next_Card")
            End If
        End If
    End Sub
    Private Sub Next_Axis_MouseDown(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.MouseEventArgs) Handles Next_Axis.MouseDown
        If DefInstance.IsLoaded Then

            If eventArgs.Button = System.Windows.Forms.MouseButtons.Right Then
                Call frmhelp_txt("Next_Axis")
            End If
        End If
    End Sub
    ''' <summary>
    ''' Stores 0 in sd_enable for the current axis and sends it with B_8144_enable_sd_signal. It
    ''' follows the same Checked test as the other pairs, so only the button being selected triggers
    ''' the call.
    ''' </summary>
    Private Sub grp_SD_Singal_Enable_0_CheckedChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles grp_SD_Singal_Enable_0.CheckedChanged
        If DefInstance.IsLoaded Then

            If eventSender.Checked Then
                sd_enable(intChoiceAxisNo) = 0
                Call B_8144_enable_sd_signal(CInt(intChoiceAxisNo), CInt(sd_enable(intChoiceAxisNo)))
            End If
        End If
	End Sub
    ''' <summary>
    ''' Stores 1 in sd_enable for the current axis and sends it the same way as the handler above.
    ''' </summary>
    Private Sub grp_SD_Singal_Enable_1_CheckedChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles grp_SD_Singal_Enable_1.CheckedChanged
        If DefInstance.IsLoaded Then

            If eventSender.Checked Then
                sd_enable(intChoiceAxisNo) = 1
                Call B_8144_enable_sd_signal(CInt(intChoiceAxisNo), CInt(sd_enable(intChoiceAxisNo)))
            End If
        End If
    End Sub
    ''' <summary>
    ''' Help keys for the two pulse-logic buttons. The same buttons also have CheckedChanged
    ''' handlers at the end of the class.
    ''' </summary>
    Private Sub grp_PulseLogic_0_MouseDown(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.MouseEventArgs) Handles grp_PulseLogic_0.MouseDown
        If DefInstance.IsLoaded Then

            If eventArgs.Button = System.Windows.Forms.MouseButtons.Right Then
                Call frmhelp_txt("grp_PulseLogic_0")
            End If
        End If
    End Sub
    Private Sub grp_PulseLogic_1_MouseDown(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.MouseEventArgs) Handles grp_PulseLogic_1.MouseDown
        If DefInstance.IsLoaded Then

            If eventArgs.Button = System.Windows.Forms.MouseButtons.Right Then
                Call frmhelp_txt("grp_PulseLogic_1")
            End If
        End If
    End Sub
    Private Sub grp_SD_Singal_Enable_0_MouseDown(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.MouseEventArgs) Handles grp_SD_Singal_Enable_0.MouseDown
        If DefInstance.IsLoaded Then

            If eventArgs.Button = System.Windows.Forms.MouseButtons.Right Then
                Call frmhelp_txt("grp_SD_Singal_Enable_0")
            End If
        End If
    End Sub
    Private Sub grp_SD_Singal_Enable_1_MouseDown(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.MouseEventArgs) Handles grp_SD_Singal_Enable_1.MouseDown
        If DefInstance.IsLoaded Then

            If eventArgs.Button = System.Windows.Forms.MouseButtons.Right Then
                Call frmhelp_txt("grp_SD_Singal_Enable_1")
            End If
        End If
    End Sub
    ''' <summary>
    ''' Runs on every Timer1 tick. Because of the Select Case, a ChoiceCardType other than exactly
    ''' "PCI-8144" makes the tick do nothing at all. The load check sits inside that case, so it is
    ''' only consulted for this card type.
    ''' </summary>
    Private Sub Timer1_Tick(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Timer1.Tick
        ' status starts at 0 on each tick, so if the driver call does not write to it, every
        ' indicator state is sent 0.
        Dim status As Integer
		Select Case ChoiceCardType
            Case "PCI-8144"
                If DefInstance.IsLoaded = False Then Exit Sub
                ' Reads the status word for the axis currently chosen on the form, so switching
                ' intChoiceAxisNo changes which axis the indicator shows on the next tick.
                Call B_8144_get_mio_status(intChoiceAxisNo, status)
                ' Bit order is reversed onto the indicator: bit 0 (mask 1) goes to index 6, and
                ' bit 6 (mask 64) goes to index 0. Higher bits are ignored. The value sent is the
                ' masked number, not 0 or 1. For status = 5 (binary 101), index 6 gets 1, index 5
                ' gets 0, index 4 gets 4, and indices 3 to 0 get 0.
                Call DBoolean4.SetState(6, status And 1)
                Call DBoolean4.SetState(5, status And 2)
                Call DBoolean4.SetState(4, status And 4)
                Call DBoolean4.SetState(3, status And 8)
                Call DBoolean4.SetState(2, status And 16)
                Call DBoolean4.SetState(1, status And 32)
                Call DBoolean4.SetState(0, status And 64)
        End Select
    End Sub
    ''' <summary>
    ''' Selecting a pulse output mode sends the new mode together with the axis's stored output
    ''' logic in one B_8144_set_pls_outmode2 call, so the logic already chosen is passed again
    ''' rather than dropped. This depends on PLS_output_logic already holding the axis's current
    ''' value.
    ''' </summary>
    Private Sub grp_PLS_outmode_0_CheckedChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles grp_PLS_outmode_0.CheckedChanged
        If DefInstance.IsLoaded Then

            If eventSender.Checked Then
                PLS_outmode(intChoiceAxisNo) = 0
                B_8144_set_pls_outmode2(intChoiceAxisNo, PLS_outmode(intChoiceAxisNo), PLS_output_logic(intChoiceAxisNo))
            End If
        End If
	End Sub
    ''' <summary>
    ''' Mode 1 version of the handler above. With axis 1 and PLS_output_logic(1) = 0, it sets
    ''' PLS_outmode(1) = 1 and calls B_8144_set_pls_outmode2(1, 1, 0).
    ''' </summary>
    Private Sub grp_PLS_outmode_1_CheckedChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles grp_PLS_outmode_1.CheckedChanged
        If DefInstance.IsLoaded Then

            If eventSender.Checked Then
                PLS_outmode(intChoiceAxisNo) = 1
                B_8144_set_pls_outmode2(intChoiceAxisNo, PLS_outmode(intChoiceAxisNo), PLS_output_logic(intChoiceAxisNo))
            End If
        End If
    End Sub
    ''' <summary>
    ''' The pulse-logic buttons call B_8144_set_pls_outmode with only the logic value and leave
    ''' PLS_outmode as it is. The stored logic is what the mode buttons above resend on their next
    ''' change.
    ''' </summary>
    Private Sub grp_PulseLogic_0_CheckedChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles grp_PulseLogic_0.CheckedChanged
        If DefInstance.IsLoaded Then

            If eventSender.Checked Then
                PLS_output_logic(intChoiceAxisNo) = 0
                B_8144_set_pls_outmode(intChoiceAxisNo, PLS_output_logic(intChoiceAxisNo))
            End If
        End If
	End Sub
    ''' <summary>
    ''' Logic 1 version of the handler above. With axis 0, it sets PLS_output_logic(0) = 1 and calls
    ''' B_8144_set_pls_outmode(0, 1).
    ''' </summary>
    Private Sub grp_PulseLogic_1_CheckedChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles grp_PulseLogic_1.CheckedChanged
        If DefInstance.IsLoaded Then

            If eventSender.Checked Then
                PLS_output_logic(intChoiceAxisNo) = 1
                B_8144_set_pls_outmode(intChoiceAxisNo, PLS_output_logic(intChoiceAxisNo))
            End If
        End If
    End Sub
End Class
