' Lets the user edit the homing settings of the chosen axis: the homing mode, the EZ count and the
' ERC output flag. These values live in Operate58a arrays indexed by intChoiceAxisNo. Load copies
' the stored values into the controls while para_flag blocks the change handlers. After that, each
' user edit writes the new value into its array and sends all of the axis's home values again
' through B_8158_set_home_config. A picture named after the mode number is shown, and a timer
' reloads it whenever the stored mode changes.
Imports VB = Microsoft.VisualBasic
Friend Class HomeMove58
	Inherits System.Windows.Forms.Form
	'--------------------------------------------------------------------------------'
	'   PCI-8158
	'--------------------------------------------------------------------------------'
	Private Shared m_vb6FormDefInstance As HomeMove58
	''' <summary>
	''' True only while the DefInstance getter runs New, so the constructor knows to register itself
	''' as the default instance.
	''' </summary>
	Private Shared m_InitializingDefInstance As Boolean
	''' <summary>
	''' Set to 1 during Load so that control changes made by code are not treated as user edits.
	''' </summary>
	Dim para_flag As Integer
	''' <summary>
	''' Mode number of the picture now shown; Timer1 compares it with the stored mode to decide when
	''' to reload.
	''' </summary>
	Dim load_jpg_flag As Integer
	Private m_IsLoaded As Boolean = False

	Public Sub New()
		If m_vb6FormDefInstance Is Nothing Then
			If m_InitializingDefInstance Then
				m_vb6FormDefInstance = Me
			Else
				Try
					' Outside the getter, the form becomes the default instance only when it is
					' the class holding the program's entry point; any exception from this check
					' is ignored.
					If System.Reflection.Assembly.GetExecutingAssembly.EntryPoint.DeclaringType Is Me.GetType Then
						m_vb6FormDefInstance = Me
					End If
				Catch
				End Try
			End If
		End If
		InitializeComponent()
	End Sub

	Public Shared Property DefInstance() As HomeMove58
		Get
			' A disposed instance, such as a closed form, is replaced by a new form on the next
			' access.
			If m_vb6FormDefInstance Is Nothing OrElse m_vb6FormDefInstance.IsDisposed Then
				m_InitializingDefInstance = True
				m_vb6FormDefInstance = New HomeMove58()
				m_InitializingDefInstance = False
			End If
			DefInstance = m_vb6FormDefInstance
		End Get
		Set(ByVal Value As HomeMove58)
			m_vb6FormDefInstance = Value
		End Set
	End Property

	Public Property IsLoaded() As Boolean
		Get
			Return m_IsLoaded
		End Get
		Set(ByVal Value As Boolean)
			m_IsLoaded = Value
		End Set
	End Property

	Private Sub Close_Renamed_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Close_Renamed.Click
		Me.Close()
		'UPGRADE_NOTE: DefInst Erleichterungscode default entfehlt alle 'Static Me.DefInstance.IsLoaded = False' setzen
		DefInstance.IsLoaded = False
	End Sub

	Private Sub DBoolean1_ButtonClick(ByVal eventSender As System.Object, ByVal eventArgs As AxBelbeLia._DDBooleanEvents_ButtonClickEvent) Handles DBoolean1.ButtonClick
		If para_flag = 1 Then
			Exit Sub
		End If
		If eventArgs.state = 1 Then
			' Buttons run in reverse of modes: button 3 gives mode 12 - 3 = 9. Numbers above 12
			' would give a negative mode and are ignored.
			If eventArgs.buttonNo > 12 Then
				Exit Sub
			End If
			Global.NewMotionCreator.Operate58a.Home_mode(intChoiceAxisNo) = 12 - eventArgs.buttonNo
			Call B_8158_set_home_config(intChoiceAxisNo, Operate58a.Home_mode(intChoiceAxisNo), Operate58a.org_logic(intChoiceAxisNo), Operate58a.ez_logic(intChoiceAxisNo), Operate58a.ez_count(intChoiceAxisNo), Operate58a.ERC_Out(intChoiceAxisNo))
			load_jpg_flag = Operate58a.Home_mode(intChoiceAxisNo)
			Dim oldImage As System.Drawing.Image = Image1.Image
			' Str puts a leading space before non-negative numbers, so mode 9 loads "mode 9.jpg"
			' from the working folder. The old image is disposed only after the new one is in
			' place.
			Image1.Image = System.Drawing.Image.FromFile("mode" & Str(load_jpg_flag) & ".jpg")
			If oldImage IsNot Nothing Then oldImage.Dispose()
		End If
	End Sub

	Private Sub HomeMove58_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Load
		'UPGRADE_NOTE: DefInst Erleichterungscode default entfehlt alle 'Static Me.DefInstance.IsLoaded = True' setzen
		DefInstance.IsLoaded = True
		para_flag = 1

		DBoolean1.InternalTest(144020276)
		' Runs while para_flag is 1, so a ButtonClick raised here leaves the stored mode
		' untouched.
		DBoolean1.SetState(12 - Operate58a.Home_mode(intChoiceAxisNo), 1)
		grp_ERC_output_1.Checked = Operate58a.ERC_Out(intChoiceAxisNo) <> 0
		' Any nonzero ERC_Out checks the "1" button. The radio handlers test only IsLoaded, not
		' para_flag.
		grp_ERC_output_0.Checked = Not (Operate58a.ERC_Out(intChoiceAxisNo) <> 0)

		' Str gives " 5" for a count of 5, which CInt reads back as 5.
		Text1.Text = VB.Str(Operate58a.ez_count(intChoiceAxisNo))
		para_flag = 0
		load_jpg_flag = Operate58a.Home_mode(intChoiceAxisNo)
		Image1.Image = System.Drawing.Image.FromFile("mode" & Str(load_jpg_flag) & ".jpg")
	End Sub

	Private Sub Text1_TextChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Text1.TextChanged
		' IsLoaded is True only between Load and Close. Edits made outside that window are
		' neither stored nor sent.
		If DefInstance.IsLoaded = False Then
			Exit Sub
		End If

		' Non-numeric text makes CInt raise an error, which jumps to the message.
		On Error GoTo err_

		If (para_flag = 1) Then Exit Sub

		' A negative number skips the store and falls through to the same message, so only values
		' of zero or more are stored and sent.
		If (CInt(Text1.Text) >= 0) Then
			Operate58a.ez_count(intChoiceAxisNo) = Text1.Text

			Call B_8158_set_home_config(intChoiceAxisNo, Operate58a.Home_mode(intChoiceAxisNo), Operate58a.org_logic(intChoiceAxisNo), Operate58a.ez_logic(intChoiceAxisNo), Operate58a.ez_count(intChoiceAxisNo), Operate58a.ERC_Out(intChoiceAxisNo))
			Exit Sub
		End If
err_:
		MsgBox("Positive Integer Number required ")
		Exit Sub
	End Sub

	Private Sub Timer1_Tick(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Timer1.Tick
		If DefInstance.IsLoaded = False Then Exit Sub
		' Picks up mode changes made anywhere that Operate58a.Home_mode is written, not only by
		' DBoolean1.
		If load_jpg_flag <> Operate58a.Home_mode(intChoiceAxisNo) Then
			load_jpg_flag = Operate58a.Home_mode(intChoiceAxisNo)
			Dim oldImage As System.Drawing.Image = Image1.Image
			Image1.Image = System.Drawing.Image.FromFile("mode" & Str(load_jpg_flag) & ".jpg")
			If oldImage IsNot Nothing Then oldImage.Dispose()
		End If
	End Sub

	Private Sub grp_ERC_output_1_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles grp_ERC_output_1.CheckedChanged
		If DefInstance.IsLoaded = False Then
			Exit Sub
		End If

		' The button being unchecked also fires but writes nothing, so each switch makes one
		' config call.
		If (sender.Checked) Then
			Operate58a.ERC_Out(intChoiceAxisNo) = 1
			Call B_8158_set_home_config(intChoiceAxisNo, Operate58a.Home_mode(intChoiceAxisNo), Operate58a.org_logic(intChoiceAxisNo), Operate58a.ez_logic(intChoiceAxisNo), Operate58a.ez_count(intChoiceAxisNo), Operate58a.ERC_Out(intChoiceAxisNo))
		End If
	End Sub

	Private Sub grp_ERC_output_0_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles grp_ERC_output_0.CheckedChanged
		If DefInstance.IsLoaded = False Then
			Exit Sub
		End If

		If (sender.Checked) Then
			Operate58a.ERC_Out(intChoiceAxisNo) = 0
			Call B_8158_set_home_config(intChoiceAxisNo, Operate58a.Home_mode(intChoiceAxisNo), Operate58a.org_logic(intChoiceAxisNo), Operate58a.ez_logic(intChoiceAxisNo), Operate58a.ez_count(intChoiceAxisNo), Operate58a.ERC_Out(intChoiceAxisNo))
		End If
	End Sub

	Private Sub HomeMove58_Closed(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Closed
		' Clears IsLoaded however the window closes, not only through the Close button.
		DefInstance.IsLoaded = False
	End Sub
End Class
