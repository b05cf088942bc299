' Lets the user pick, for the axis in intChoiceAxisNo, one of four manual-pulser input modes (0 to
' 3) and an inverse setting of 0 or 1. Both values are kept in Operate74a's per-axis arrays and
' sent to the card with B_8174_set_pulser_iptmode. The form is reached through a shared default
' instance that the DefInstance getter creates on demand. On load the radio buttons are set from
' the stored values, and only then is IsLoaded set, so the CheckedChanged handlers (which exit
' while IsLoaded is False) do not resend those values. After that, each newly checked button
' stores its value and sends the axis's mode and inverse pair together.
Option Strict Off
Option Explicit On
Friend Class MPconfig74
    Inherits System.Windows.Forms.Form
    ''' <summary>
    ''' The shared default instance. The constructor and the DefInstance getter fill it, and the Set
    ''' accessor can replace it outright.
    ''' </summary>
    Private Shared m_vb6FormDefInstance As MPconfig74
    ''' <summary>
    ''' True only while the DefInstance getter is constructing a form, so the constructor knows to
    ''' register that new form as the default.
    ''' </summary>
    Private Shared m_InitializingDefInstance As Boolean
    ''' <summary>
    ''' Gate for the change handlers: it stays False until Load has copied the stored values onto
    ''' the buttons.
    ''' </summary>
    Private m_IsLoaded As Boolean = False

#Region "Windows Form Designer generated code "
	Public Sub New()
		MyBase.New()
		' Only a form built while no default exists can become the default; forms created later
		' with New leave the existing default alone.
		If m_vb6FormDefInstance Is Nothing Then
			If m_InitializingDefInstance Then
				m_vb6FormDefInstance = Me
			Else
				' Outside the getter, the form becomes the default only when its class declares
				' the program's entry point. Any exception in this check, such as from an assembly
				' with no entry point, is swallowed and leaves no default set.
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
#End Region
    Public Shared Shadows Property DefInstance() As MPconfig74
        Get
            ' A disposed form cannot be shown again, so the getter builds a fresh default both
            ' when none exists and when the old one has been closed and disposed.
            If m_vb6FormDefInstance Is Nothing OrElse m_vb6FormDefInstance.IsDisposed Then
                m_InitializingDefInstance = True
                m_vb6FormDefInstance = New MPconfig74()
                m_InitializingDefInstance = False
            End If
            ' Assigns the getter's return value; it does not go through the Set accessor.
            DefInstance = m_vb6FormDefInstance
        End Get
        Set(ByVal Value As MPconfig74)
            m_vb6FormDefInstance = Value
        End Set
    End Property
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
        ' The flag is cleared through DefInstance, which is the object all the change handlers
        ' consult.
        DefInstance.IsLoaded = False
    End Sub

    Private Sub MPconfig74_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Load
        ' A stored mode outside 0 to 3 leaves every mode button unchecked, and an inverse value
        ' other than 0 or 1 leaves both inverse buttons unchecked.
        If (Operate74a.Manual_Pulser_move_input_mode(intChoiceAxisNo) = 0) Then
            Me.grp_Manual_Pulser_move_input_mode_0.Checked = True
        ElseIf (Operate74a.Manual_Pulser_move_input_mode(intChoiceAxisNo) = 1) Then
            Me.grp_Manual_Pulser_move_input_mode_1.Checked = True
        ElseIf (Operate74a.Manual_Pulser_move_input_mode(intChoiceAxisNo) = 2) Then
            Me.grp_Manual_Pulser_move_input_mode_2.Checked = True
        ElseIf (Operate74a.Manual_Pulser_move_input_mode(intChoiceAxisNo) = 3) Then
            Me.grp_Manual_Pulser_move_input_mode_3.Checked = True
        End If

        If (Operate74a.Manual_Pulser_move_input_inverse(intChoiceAxisNo) = 0) Then
            Me.grp_Manual_Pulser_move_input_inverse_0.Checked = True
        ElseIf (Operate74a.Manual_Pulser_move_input_inverse(intChoiceAxisNo) = 1) Then
            Me.grp_Manual_Pulser_move_input_inverse_1.Checked = True
        End If
        DefInstance.IsLoaded = True
    End Sub

    Private Sub grp_Manual_Pulser_move_input_mode_0_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles grp_Manual_Pulser_move_input_mode_0.CheckedChanged
        If Not DefInstance.IsLoaded Then Exit Sub

        ' Checking a radio button also unchecks its partner, and that partner raises this same
        ' event with Checked False; this test keeps the second event from writing anything. sender
        ' is read late bound, which Option Strict Off allows.
        If sender.Checked Then
            Operate74a.Manual_Pulser_move_input_mode(intChoiceAxisNo) = 0
            ' Both the new mode and the stored inverse are passed, so changing one keeps the
            ' other. For example, picking mode 2 while inverse is 1 sends (axis, 2, 1).
            B_8174_set_pulser_iptmode(intChoiceAxisNo, Operate74a.Manual_Pulser_move_input_mode(intChoiceAxisNo), Operate74a.Manual_Pulser_move_input_inverse(intChoiceAxisNo))
        End If
    End Sub

    Private Sub grp_Manual_Pulser_move_input_mode_1_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles grp_Manual_Pulser_move_input_mode_1.CheckedChanged
        If Not DefInstance.IsLoaded Then Exit Sub
        If sender.Checked Then
            Operate74a.Manual_Pulser_move_input_mode(intChoiceAxisNo) = 1
            B_8174_set_pulser_iptmode(intChoiceAxisNo, Operate74a.Manual_Pulser_move_input_mode(intChoiceAxisNo), Operate74a.Manual_Pulser_move_input_inverse(intChoiceAxisNo))
        End If
    End Sub

    Private Sub grp_Manual_Pulser_move_input_mode_2_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles grp_Manual_Pulser_move_input_mode_2.CheckedChanged
        If Not DefInstance.IsLoaded Then Exit Sub
        If sender.Checked Then
            Operate74a.Manual_Pulser_move_input_mode(intChoiceAxisNo) = 2
            B_8174_set_pulser_iptmode(intChoiceAxisNo, Operate74a.Manual_Pulser_move_input_mode(intChoiceAxisNo), Operate74a.Manual_Pulser_move_input_inverse(intChoiceAxisNo))
        End If
    End Sub

    Private Sub grp_Manual_Pulser_move_input_mode_3_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles grp_Manual_Pulser_move_input_mode_3.CheckedChanged
        If Not DefInstance.IsLoaded Then Exit Sub
        If sender.Checked Then
            Operate74a.Manual_Pulser_move_input_mode(intChoiceAxisNo) = 3
            B_8174_set_pulser_iptmode(intChoiceAxisNo, Operate74a.Manual_Pulser_move_input_mode(intChoiceAxisNo), Operate74a.Manual_Pulser_move_input_inverse(intChoiceAxisNo))
        End If
    End Sub

    ''' <summary>
    ''' Same pattern for the inverse setting: the stored mode is resent unchanged together with the
    ''' new inverse value.
    ''' </summary>
    Private Sub grp_Manual_Pulser_move_input_inverse_1_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles grp_Manual_Pulser_move_input_inverse_1.CheckedChanged
        If Not DefInstance.IsLoaded Then Exit Sub
        If sender.Checked Then
            Operate74a.Manual_Pulser_move_input_inverse(intChoiceAxisNo) = 1
            B_8174_set_pulser_iptmode(intChoiceAxisNo, Operate74a.Manual_Pulser_move_input_mode(intChoiceAxisNo), Operate74a.Manual_Pulser_move_input_inverse(intChoiceAxisNo))
        End If
    End Sub

    Private Sub grp_Manual_Pulser_move_input_inverse_0_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles grp_Manual_Pulser_move_input_inverse_0.CheckedChanged
        If Not DefInstance.IsLoaded Then Exit Sub
        If sender.Checked Then
            Operate74a.Manual_Pulser_move_input_inverse(intChoiceAxisNo) = 0
            B_8174_set_pulser_iptmode(intChoiceAxisNo, Operate74a.Manual_Pulser_move_input_mode(intChoiceAxisNo), Operate74a.Manual_Pulser_move_input_inverse(intChoiceAxisNo))
        End If
    End Sub

End Class
