' Shows and edits two per-axis settings for the axis `intChoiceAxisNo`: the manual pulser input
' mode (0 to 3) and its inverse flag (0 or 1), both held in arrays on `Operate54a`. On load the
' form checks the radio buttons that match the stored values, then sets `IsLoaded`. Every radio
' handler returns early until `IsLoaded` is set, so the checks made during load are not written
' back. After load, a newly checked button stores its value and passes the axis's mode and inverse
' together to `PCI_8154.B_8154_set_pulser_iptmode`. `DefInstance` supplies a shared instance and
' replaces it once it has been disposed.
Option Strict Off
Option Explicit On
Friend Class MPconfig54
	Inherits System.Windows.Forms.Form

	
    ''' <summary>
    ''' Clears the flag on the default instance, so a later load can again set buttons without
    ''' triggering the handlers' writes.
    ''' </summary>
    Private Sub Close_Renamed_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Close_Renamed.Click
        Me.Close()
        DefInstance.IsLoaded = False
	End Sub

    Private Sub MPconfig54_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Load

        ' A stored mode outside 0 to 3 leaves every mode button unchecked.
        If Operate54a.Manual_Pulser_move_input_mode(intChoiceAxisNo) = 0 Then
            grp_Manual_Pulser_move_input_mode_0.Checked = True
        ElseIf Operate54a.Manual_Pulser_move_input_mode(intChoiceAxisNo) = 1 Then
            grp_Manual_Pulser_move_input_mode_1.Checked = True
        ElseIf Operate54a.Manual_Pulser_move_input_mode(intChoiceAxisNo) = 2 Then
            grp_Manual_Pulser_move_input_mode_2.Checked = True
        ElseIf Operate54a.Manual_Pulser_move_input_mode(intChoiceAxisNo) = 3 Then
            grp_Manual_Pulser_move_input_mode_3.Checked = True
        End If

        ' Only 0 and 1 select a button; any other value leaves both inverse buttons unchecked.
        If Operate54a.Manual_Pulser_move_input_inverse(intChoiceAxisNo) = 0 Then
            grp_Manual_Pulser_move_input_inverse_0.Checked = True
        ElseIf Operate54a.Manual_Pulser_move_input_inverse(intChoiceAxisNo) = 1 Then
            grp_Manual_Pulser_move_input_inverse_1.Checked = True
        End If

        ' Set only after the buttons are initialised, because the `Checked` assignments above
        ' raise `CheckedChanged` and the handlers must ignore those events.
        DefInstance.IsLoaded = True

    End Sub

    Private Sub grp_Manual_Pulser_move_input_mode_0_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles grp_Manual_Pulser_move_input_mode_0.CheckedChanged
        If Not DefInstance.IsLoaded Then Exit Sub
        ' `CheckedChanged` fires for both the button losing its check and the one gaining it, so
        ' only the checked one acts. Switching from mode 1 to 2 runs the mode 1 handler, which
        ' does nothing, and the mode 2 handler, which stores 2 and sends mode 2 with the current
        ' inverse. The late-bound `sender.Checked` relies on `Option Strict Off`.
        If sender.Checked Then
            Operate54a.Manual_Pulser_move_input_mode(intChoiceAxisNo) = 0
            ' The call takes mode and inverse together, so the unchanged inverse value is sent
            ' again alongside the new mode.
            PCI_8154.B_8154_set_pulser_iptmode(intChoiceAxisNo, Operate54a.Manual_Pulser_move_input_mode(intChoiceAxisNo), Operate54a.Manual_Pulser_move_input_inverse(intChoiceAxisNo))
        End If
    End Sub

    Private Sub grp_Manual_Pulser_move_input_mode_1_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles grp_Manual_Pulser_move_input_mode_1.CheckedChanged
        If Not DefInstance.IsLoaded Then Exit Sub
        If sender.Checked Then
            Operate54a.Manual_Pulser_move_input_mode(intChoiceAxisNo) = 1
            PCI_8154.B_8154_set_pulser_iptmode(intChoiceAxisNo, Operate54a.Manual_Pulser_move_input_mode(intChoiceAxisNo), Operate54a.Manual_Pulser_move_input_inverse(intChoiceAxisNo))
        End If
    End Sub

    Private Sub grp_Manual_Pulser_move_input_mode_2_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles grp_Manual_Pulser_move_input_mode_2.CheckedChanged
        If Not DefInstance.IsLoaded Then Exit Sub
        If sender.Checked Then
            Operate54a.Manual_Pulser_move_input_mode(intChoiceAxisNo) = 2
            PCI_8154.B_8154_set_pulser_iptmode(intChoiceAxisNo, Operate54a.Manual_Pulser_move_input_mode(intChoiceAxisNo), Operate54a.Manual_Pulser_move_input_inverse(intChoiceAxisNo))
        End If
    End Sub

    Private Sub grp_Manual_Pulser_move_input_mode_3_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles grp_Manual_Pulser_move_input_mode_3.CheckedChanged
        If Not DefInstance.IsLoaded Then Exit Sub
        If sender.Checked Then
            Operate54a.Manual_Pulser_move_input_mode(intChoiceAxisNo) = 3
            PCI_8154.B_8154_set_pulser_iptmode(intChoiceAxisNo, Operate54a.Manual_Pulser_move_input_mode(intChoiceAxisNo), Operate54a.Manual_Pulser_move_input_inverse(intChoiceAxisNo))
        End If
    End Sub


    ''' <summary>
    ''' Mirrors the mode handlers: only the inverse entry changes, and the stored mode is resent
    ''' with it.
    ''' </summary>
    Private Sub grp_Manual_Pulser_move_input_inverse_1_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles grp_Manual_Pulser_move_input_inverse_1.CheckedChanged
        If Not DefInstance.IsLoaded Then Exit Sub
        If sender.Checked Then
            Operate54a.Manual_Pulser_move_input_inverse(intChoiceAxisNo) = 1
            PCI_8154.B_8154_set_pulser_iptmode(intChoiceAxisNo, Operate54a.Manual_Pulser_move_input_mode(intChoiceAxisNo), Operate54a.Manual_Pulser_move_input_inverse(intChoiceAxisNo))
        End If
    End Sub

    Private Sub grp_Manual_Pulser_move_input_inverse_0_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles grp_Manual_Pulser_move_input_inverse_0.CheckedChanged
        If Not DefInstance.IsLoaded Then Exit Sub
        If sender.Checked Then
            Operate54a.Manual_Pulser_move_input_inverse(intChoiceAxisNo) = 0
            PCI_8154.B_8154_set_pulser_iptmode(intChoiceAxisNo, Operate54a.Manual_Pulser_move_input_mode(intChoiceAxisNo), Operate54a.Manual_Pulser_move_input_inverse(intChoiceAxisNo))
        End If
    End Sub

#Region "Upgrade Support "
	Private Shared m_vb6FormDefInstance As MPconfig54
	Private Shared m_InitializingDefInstance As Boolean
	''' <summary>
	''' Creates a new form when none exists or the previous one was disposed.
	''' `m_InitializingDefInstance` tells the constructor that this new instance is the default one.
	''' </summary>
	Public Shared Property DefInstance() As MPconfig54
		Get
			If m_vb6FormDefInstance Is Nothing OrElse m_vb6FormDefInstance.IsDisposed Then
				m_InitializingDefInstance = True
				m_vb6FormDefInstance = New MPconfig54()
				m_InitializingDefInstance = False
			End If
			DefInstance = m_vb6FormDefInstance
		End Get
		Set
			m_vb6FormDefInstance = Value
		End Set
	End Property
#End Region

	' The following example is a method that checks to see if the
	' controls on the form constructor has completed loading.
	Private m_IsLoaded As Boolean = False

	Public Property IsLoaded() As Boolean
		Get
			Return m_IsLoaded
		End Get
		Set(ByVal Value As Boolean)
			m_IsLoaded = Value
		End Set
	End Property
    Public Sub New()
        MyBase.New()
        ' A constructor only claims the default slot while it is empty: either when called from
        ' `DefInstance`, or when this form type declares the assembly's entry point.
        If m_vb6FormDefInstance Is Nothing Then
            If m_InitializingDefInstance Then
                m_vb6FormDefInstance = Me
            Else
                ' When the executing assembly has no entry point, `EntryPoint` is `Nothing`, and
                ' the exception this raises is swallowed, so the instance simply is not
                ' registered.
                Try
                    'For the start-up form, the first instance created is the default instance.
                    If System.Reflection.Assembly.GetExecutingAssembly.EntryPoint.DeclaringType Is Me.GetType Then
                        m_vb6FormDefInstance = Me
                    End If
                Catch
                End Try
            End If
        End If
        'This call is required by the Windows Form Designer.
        InitializeComponent()
    End Sub
End Class
