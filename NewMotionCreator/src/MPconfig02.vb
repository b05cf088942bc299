''' <summary>
''' Shows and edits two per-axis values held in [Global].Operate02a: Manual_Pulser_move_input_mode
''' (0 to 3) and Manual_Pulser_move_input_inverse (0 or 1), for the axis indexed by intChoiceAxisNo.
''' On Load the form checks the radio button that matches each stored value, then raises IsLoaded on
''' the shared default instance. Once that flag is set, each CheckedChanged handler writes its own
''' value into the array and passes the axis and both current values to B_8102_set_pulser_iptmode.
''' Closing clears the flag again.
''' </summary>
Friend Class MPconfig02
	Inherits System.Windows.Forms.Form
	''' <summary>
	''' Stays false until Load finishes, so the handlers ignore the CheckedChanged events that Load
	''' raises when it checks buttons.
	''' </summary>
	Private m_IsLoaded As Boolean = False

#Region "Windows Form Designer generated code "
	Public Sub New()
		MyBase.New()
		' The first instance becomes the default either when the DefInstance getter creates it or
		' when this form type declares the program entry point.
		If m_vb6FormDefInstance Is Nothing Then
			If m_InitializingDefInstance Then
				m_vb6FormDefInstance = Me
			Else
				' Any exception while reading the entry point is ignored, and no default instance
				' is recorded.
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
Public Property IsLoaded() As Boolean
	Get
		Return Me.m_IsLoaded
	End Get
	Set(ByVal Value As Boolean)
		Me.m_IsLoaded = Value
	End Set
End Property

#Region "Upgrade Support "
	Private Shared m_vb6FormDefInstance As MPconfig02
	Private Shared m_InitializingDefInstance As Boolean
	''' <summary>
	''' Builds the default form on first use, and again after the previous one is disposed.
	''' </summary>
	Public Shared Property DefInstance() As MPconfig02
		Get
			If m_vb6FormDefInstance Is Nothing OrElse m_vb6FormDefInstance.IsDisposed Then
				' The flag makes the constructor register the new form as the default instance.
				m_InitializingDefInstance = True
				m_vb6FormDefInstance = New MPconfig02()
				m_InitializingDefInstance = False
			End If
			DefInstance = m_vb6FormDefInstance
		End Get
		Set(ByVal Value As MPconfig02)
			m_vb6FormDefInstance = Value
		End Set
	End Property
#End Region
	Private Sub Close_Renamed_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Close_Renamed.Click
		'close
		me.Close()
		 ' The flag is cleared on DefInstance, not on Me, because the handlers check DefInstance.
		 DefInstance.IsLoaded = False

	End Sub

	Private Sub MPconfig02_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Load
        'mode
        If [Global].Operate02a.Manual_Pulser_move_input_mode(intChoiceAxisNo) = 0 Then
            grp_Manual_Pulser_move_input_mode_0.Checked = True
        ElseIf [Global].Operate02a.Manual_Pulser_move_input_mode(intChoiceAxisNo) = 1 Then
            grp_Manual_Pulser_move_input_mode_1.Checked = True
        ElseIf [Global].Operate02a.Manual_Pulser_move_input_mode(intChoiceAxisNo) = 2 Then
            grp_Manual_Pulser_move_input_mode_2.Checked = True
        ElseIf [Global].Operate02a.Manual_Pulser_move_input_mode(intChoiceAxisNo) = 3 Then
            grp_Manual_Pulser_move_input_mode_3.Checked = True
        End If
        'logic
        If [Global].Operate02a.Manual_Pulser_move_input_inverse(intChoiceAxisNo) = 0 Then
            grp_Manual_Pulser_move_input_inverse_0.Checked = True
        ElseIf [Global].Operate02a.Manual_Pulser_move_input_inverse(intChoiceAxisNo) = 1 Then
            grp_Manual_Pulser_move_input_inverse_1.Checked = True
        End If
		 ' This is set only after the buttons are checked, so the events fired above return early
		 ' and nothing is sent for values that have not changed.
		 DefInstance.IsLoaded = True
	End Sub

	Private Sub grp_Manual_Pulser_move_input_mode_0_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles grp_Manual_Pulser_move_input_mode_0.CheckedChanged
		' Returns early while Load is still setting up the buttons.
		If Not DefInstance.IsLoaded Then Exit Sub
		' CheckedChanged fires for the button that loses its check and for the one that gains it.
		' For example, a switch from mode 0 to mode 2 runs handler 0 with Checked false, which
		' does nothing. It then runs handler 2 with Checked true, which stores 2.
		If sender.Checked Then
            [Global].Operate02a.Manual_Pulser_move_input_mode(intChoiceAxisNo) = 0
            ' Both the mode and the current inverse value are passed, so the pair is sent
            ' together.
            B_8102_set_pulser_iptmode(intChoiceAxisNo, [Global].Operate02a.Manual_Pulser_move_input_mode(intChoiceAxisNo), [Global].Operate02a.Manual_Pulser_move_input_inverse(intChoiceAxisNo))
		End If
	End Sub

	Private Sub grp_Manual_Pulser_move_input_mode_1_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles grp_Manual_Pulser_move_input_mode_1.CheckedChanged
		If Not DefInstance.IsLoaded Then Exit Sub
		' Acts only when this button becomes the checked one.
		If sender.Checked Then
            [Global].Operate02a.Manual_Pulser_move_input_mode(intChoiceAxisNo) = 1
            B_8102_set_pulser_iptmode(intChoiceAxisNo, [Global].Operate02a.Manual_Pulser_move_input_mode(intChoiceAxisNo), [Global].Operate02a.Manual_Pulser_move_input_inverse(intChoiceAxisNo))
		End If
	End Sub

	Private Sub grp_Manual_Pulser_move_input_mode_2_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles grp_Manual_Pulser_move_input_mode_2.CheckedChanged
		If Not DefInstance.IsLoaded Then Exit Sub
		' Acts only when this button becomes the checked one.
		If sender.Checked Then
            [Global].Operate02a.Manual_Pulser_move_input_mode(intChoiceAxisNo) = 2
            B_8102_set_pulser_iptmode(intChoiceAxisNo, [Global].Operate02a.Manual_Pulser_move_input_mode(intChoiceAxisNo), [Global].Operate02a.Manual_Pulser_move_input_inverse(intChoiceAxisNo))
		End If
	End Sub

	Private Sub grp_Manual_Pulser_move_input_mode_3_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles grp_Manual_Pulser_move_input_mode_3.CheckedChanged
		If Not DefInstance.IsLoaded Then Exit Sub
		' Acts only when this button becomes the checked one.
		If sender.Checked Then
            [Global].Operate02a.Manual_Pulser_move_input_mode(intChoiceAxisNo) = 3
            B_8102_set_pulser_iptmode(intChoiceAxisNo, [Global].Operate02a.Manual_Pulser_move_input_mode(intChoiceAxisNo), [Global].Operate02a.Manual_Pulser_move_input_inverse(intChoiceAxisNo))
		End If
	End Sub

	Private Sub grp_Manual_Pulser_move_input_inverse_1_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles grp_Manual_Pulser_move_input_inverse_1.CheckedChanged
		If Not DefInstance.IsLoaded Then Exit Sub
		' Stores 1 and resends it together with the current mode.
		If sender.Checked Then
            [Global].Operate02a.Manual_Pulser_move_input_inverse(intChoiceAxisNo) = 1
            B_8102_set_pulser_iptmode(intChoiceAxisNo, [Global].Operate02a.Manual_Pulser_move_input_mode(intChoiceAxisNo), [Global].Operate02a.Manual_Pulser_move_input_inverse(intChoiceAxisNo))
		End If
	End Sub

	Private Sub grp_Manual_Pulser_move_input_inverse_0_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles grp_Manual_Pulser_move_input_inverse_0.CheckedChanged
		If Not DefInstance.IsLoaded Then Exit Sub
		' Stores 0 and resends it together with the current mode.
		If sender.Checked Then
            [Global].Operate02a.Manual_Pulser_move_input_inverse(intChoiceAxisNo) = 0
            B_8102_set_pulser_iptmode(intChoiceAxisNo, [Global].Operate02a.Manual_Pulser_move_input_mode(intChoiceAxisNo), [Global].Operate02a.Manual_Pulser_move_input_inverse(intChoiceAxisNo))
		End If
	End Sub


End Class
