' Lets the user pick the manual pulser input mode (0 to 3) and an inverse flag (0 or 1) for the
' axis indexed by intChoiceAxisNo, with both values held in the Operate58a arrays. Load copies the
' stored values onto two radio button groups and only then sets IsLoaded, so the CheckedChanged
' events raised while it checks buttons return early. After that, each newly checked button writes
' its value into the array and calls B_8158_set_pulser_iptmode with the axis and both current
' values, so mode and inverse always go out together. Late binding under Option Strict Off lets
' the handlers read Checked from the untyped sender.
Option Strict Off
Option Explicit On
Friend Class MPconfig58
	Inherits System.Windows.Forms.Form
#Region "Upgrade Support "
    Private Shared m_vb6FormDefInstance As MPconfig58
    Private Shared m_InitializingDefInstance As Boolean
    ''' <summary>
    ''' Returns the shared instance, creating a new form when none exists or the previous one was
    ''' disposed. m_InitializingDefInstance is True only while that constructor runs.
    ''' </summary>
    Public Shared Property DefInstance() As MPconfig58
        Get
            If m_vb6FormDefInstance Is Nothing OrElse m_vb6FormDefInstance.IsDisposed Then
                m_InitializingDefInstance = True
                m_vb6FormDefInstance = New MPconfig58()
                m_InitializingDefInstance = False
            End If
            DefInstance = m_vb6FormDefInstance
        End Get
        Set(ByVal value As MPconfig58)
            m_vb6FormDefInstance = Value
        End Set
    End Property
#End Region

    ''' <summary>
    ''' Gate for the CheckedChanged handlers; it stays False until Load has finished setting the
    ''' radio buttons.
    ''' </summary>
    Dim m_IsLoaded As Boolean = False
    Public Property IsLoaded() As Boolean
        Get
            Return m_IsLoaded
        End Get
        Set(ByVal value As Boolean)
            m_IsLoaded = value
        End Set
    End Property

    Private Sub Close_Renamed_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Close_Renamed.Click
        Me.Close()
        ' Clears the flag the handlers test, so they ignore events until Load runs again.
        DefInstance.IsLoaded = False
    End Sub

    Private Sub MPconfig58_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Load
        ' A stored mode outside 0 to 3 leaves no mode button checked; likewise an inverse value
        ' other than 0 or 1 below leaves neither inverse button checked.
        If Operate58a.Manual_Pulser_move_input_mode(intChoiceAxisNo) = 0 Then
            grp_Manual_Pulser_move_input_mode_0.Checked = True
        ElseIf Operate58a.Manual_Pulser_move_input_mode(intChoiceAxisNo) = 1 Then
            grp_Manual_Pulser_move_input_mode_1.Checked = True
        ElseIf Operate58a.Manual_Pulser_move_input_mode(intChoiceAxisNo) = 2 Then
            grp_Manual_Pulser_move_input_mode_2.Checked = True
        ElseIf Operate58a.Manual_Pulser_move_input_mode(intChoiceAxisNo) = 3 Then
            grp_Manual_Pulser_move_input_mode_3.Checked = True
        End If
        If Operate58a.Manual_Pulser_move_input_inverse(intChoiceAxisNo) = 0 Then
            grp_Manual_Pulser_move_input_inverse_0.Checked = True
        ElseIf Operate58a.Manual_Pulser_move_input_inverse(intChoiceAxisNo) = 1 Then
            grp_Manual_Pulser_move_input_inverse_1.Checked = True
        End If
        ' Set last because the Checked assignments above raise CheckedChanged, and with the flag
        ' still False those handlers exit without calling the board function.
        DefInstance.IsLoaded = True

    End Sub

    Private Sub grp_Manual_Pulser_move_input_mode_0_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles grp_Manual_Pulser_move_input_mode_0.CheckedChanged
        If DefInstance.IsLoaded = False Then Exit Sub
        ' CheckedChanged also fires on the button being unchecked; only the one that became
        ' checked acts.
        If sender.Checked Then
            Operate58a.Manual_Pulser_move_input_mode(intChoiceAxisNo) = 0

            ' Sends the new mode with the unchanged inverse value; for example, on axis 2 with
            ' inverse 1, choosing mode 0 gives the call (2, 0, 1).
            B_8158_set_pulser_iptmode(CShort(intChoiceAxisNo), CShort(Operate58a.Manual_Pulser_move_input_mode(intChoiceAxisNo)), CShort(Operate58a.Manual_Pulser_move_input_inverse(intChoiceAxisNo)))
        End If

    End Sub

    Private Sub grp_Manual_Pulser_move_input_mode_1_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles grp_Manual_Pulser_move_input_mode_1.CheckedChanged
        If DefInstance.IsLoaded = False Then Exit Sub
        If sender.Checked Then
            Operate58a.Manual_Pulser_move_input_mode(intChoiceAxisNo) = 1

            B_8158_set_pulser_iptmode(CShort(intChoiceAxisNo), CShort(Operate58a.Manual_Pulser_move_input_mode(intChoiceAxisNo)), CShort(Operate58a.Manual_Pulser_move_input_inverse(intChoiceAxisNo)))
        End If

    End Sub

    Private Sub grp_Manual_Pulser_move_input_mode_2_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles grp_Manual_Pulser_move_input_mode_2.CheckedChanged
        If DefInstance.IsLoaded = False Then Exit Sub
        If sender.Checked Then
            Operate58a.Manual_Pulser_move_input_mode(intChoiceAxisNo) = 2

            B_8158_set_pulser_iptmode(CShort(intChoiceAxisNo), CShort(Operate58a.Manual_Pulser_move_input_mode(intChoiceAxisNo)), CShort(Operate58a.Manual_Pulser_move_input_inverse(intChoiceAxisNo)))
        End If

    End Sub

    Private Sub grp_Manual_Pulser_move_input_mode_3_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles grp_Manual_Pulser_move_input_mode_3.CheckedChanged
        If DefInstance.IsLoaded = False Then Exit Sub
        If sender.Checked Then
            Operate58a.Manual_Pulser_move_input_mode(intChoiceAxisNo) = 3

            B_8158_set_pulser_iptmode(CShort(intChoiceAxisNo), CShort(Operate58a.Manual_Pulser_move_input_mode(intChoiceAxisNo)), CShort(Operate58a.Manual_Pulser_move_input_inverse(intChoiceAxisNo)))
        End If

    End Sub

    ''' <summary>
    ''' Same pattern as the mode handlers, but this one changes the inverse flag and keeps the mode.
    ''' </summary>
    Private Sub grp_Manual_Pulser_move_input_inverse_1_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles grp_Manual_Pulser_move_input_inverse_1.CheckedChanged
        If DefInstance.IsLoaded = False Then Exit Sub
        If sender.Checked Then
            Operate58a.Manual_Pulser_move_input_inverse(intChoiceAxisNo) = 1

            ' Keeps the stored mode; with mode 3 on axis 1, checking this button sends (1, 3, 1).
            B_8158_set_pulser_iptmode(CShort(intChoiceAxisNo), CShort(Operate58a.Manual_Pulser_move_input_mode(intChoiceAxisNo)), CShort(Operate58a.Manual_Pulser_move_input_inverse(intChoiceAxisNo)))
        End If

    End Sub

    Private Sub grp_Manual_Pulser_move_input_inverse_0_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles grp_Manual_Pulser_move_input_inverse_0.CheckedChanged
        If DefInstance.IsLoaded = False Then Exit Sub
        If sender.Checked Then
            Operate58a.Manual_Pulser_move_input_inverse(intChoiceAxisNo) = 0

            ' Sends inverse 0 with the current mode, so switching back from inverse 1 restores the
            ' non-inverted input for that axis.
            B_8158_set_pulser_iptmode(CShort(intChoiceAxisNo), CShort(Operate58a.Manual_Pulser_move_input_mode(intChoiceAxisNo)), CShort(Operate58a.Manual_Pulser_move_input_inverse(intChoiceAxisNo)))
        End If

    End Sub
End Class
