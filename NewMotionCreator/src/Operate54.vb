' Shows the live state of one axis on a PCI-8154 motion card and gives the operator controls to
' stop motion, switch to another card or axis, save the configuration and close the window. A
' timer tick polls the card and copies I/O status bits, current speed, the command, feedback and
' target positions, the motion-done result, GPIO inputs and the interrupt-wait results into
' indicator controls. Three flags coordinate the handlers: timer1go and DBoolean2go keep ticks
' from overlapping, bolInRWData pauses polling while settings are saved, and para_flag mutes Text6
' checking while the display is refilled. A single shared form instance is reached through
' DefInstance.
Option Strict Off
Option Explicit On
Partial Friend Class Operate54
	Inherits System.Windows.Forms.Form
	
	Dim bolInRWData As Boolean
	''' <summary>
	''' Indexed by axis number; the tick skips the speed query for an axis whose mode is 3.
	''' </summary>
	Dim Single_axis_move_mode() As Integer
	Dim para_flag As Integer
	Dim in_move As Integer
	''' <summary>
	''' timer1go stays True while a tick is reading the card; either flag being set makes later
	''' ticks return at once.
	''' </summary>
	Dim timer1go, DBoolean2go As Boolean
	Dim DI_Data As Integer
	''' <summary>
	''' The timer shows these wait flags and return codes on the interrupt lamps; they are only read
	''' in this code.
	''' </summary>
	Dim bolwait_Error_interrupt, bolwait_Normal_interrupt As Boolean
	Dim retwait_Error_interrupt, retwait_Normal_interrupt As Integer
	Public move_direction() As Integer
	Private Shared m_vb6FormDefInstance As Operate54
	Private Shared m_InitializingDefInstance As Boolean
	Private m_IsLoaded As Boolean
	Public Shared Property DefInstance() As Operate54
		Get
			' The instance is created lazily and rebuilt if the form was disposed, so a closed
			' form is replaced on next access.
			If m_vb6FormDefInstance Is Nothing OrElse m_vb6FormDefInstance.IsDisposed Then
				' This flag is True only while the constructor runs.
				m_InitializingDefInstance = True
				m_vb6FormDefInstance = New Operate54()
				m_InitializingDefInstance = False
			End If
			DefInstance = m_vb6FormDefInstance
		End Get
		Set(ByVal Value As Operate54)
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
	
	Public WithEvents Save_Config As System.Windows.Forms.Button
	Public WithEvents Move_Delay As System.Windows.Forms.TextBox
	Public WithEvents S_Deceleration As System.Windows.Forms.TextBox
	Public WithEvents S_Acceleration As System.Windows.Forms.TextBox
	Public WithEvents Start_Velocity As System.Windows.Forms.TextBox
	Public WithEvents Text5_3 As System.Windows.Forms.TextBox
	Public WithEvents Text5_2 As System.Windows.Forms.TextBox
	Public WithEvents Text5_1 As System.Windows.Forms.TextBox
	Public WithEvents Command_Position As System.Windows.Forms.TextBox
	Public WithEvents Distance As System.Windows.Forms.TextBox
	Public WithEvents grp_Single_axis_move_profile_1 As System.Windows.Forms.RadioButton
	Public WithEvents grp_Single_axis_move_profile_0 As System.Windows.Forms.RadioButton
	Public WithEvents grp_Single_axis_move_repeat_mode_1 As System.Windows.Forms.RadioButton
	Public WithEvents grp_Single_axis_move_repeat_mode_0 As System.Windows.Forms.RadioButton
	
	Private Sub Text6_TextChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Text6.TextChanged
		Dim Text As Double
		' Handlers act only while IsLoaded is True. Close clears it, so later events do
		' nothing.
		If Not Operate54.DefInstance.IsLoaded Then Exit Sub
		On Error GoTo Err_Renamed
		' Skipped while Next_Card or Next_Axis refill the fields.
		If para_flag = 1 Then Exit Sub
		If IsNumeric(Text6.Text) Then
			Text = CDbl(Text6.Text)
		Else
			' Text still holds its default 0 here, so typing "abc" resets the box to "0", which
			' raises this event again and passes the numeric check.
			Text6.Text = CStr(Text)
		End If
		Exit Sub
Err_Renamed: 
		MsgBox("Float Number required ")
	End Sub
	
	Private Sub Timer1_Tick(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Timer1.Tick
		Dim Temp_Long As Integer
		Dim Temp_Single As Double
		Dim Temp_Single2 As Double
		Dim Temp_Single3 As Double
		On Error GoTo Error_Renamed
		
		If ChoiceCardType = "PCI-8154" Then
			If Not Operate54.DefInstance.IsLoaded Then Exit Sub
			If Not bolInRWData Then
				' Bits are mapped in reverse order: mask 1 drives index 14 and mask 16384 drives
				' index 0. Each state gets the masked value, so io_sts = 5 sets index 14 to 1 and
				' index 12 to 4.
				If Not timer1go And Not DBoolean2go Then
					timer1go = True
					Temp_Long = PCI_8154.B_8154_get_io_status(intChoiceAxisNo, io_sts)
					DBoolean4.SetState(14, CShort(1 And io_sts))        ' mapping bit to state
					DBoolean4.SetState(13, CShort(2 And io_sts))        ' mapping bit to state
					DBoolean4.SetState(12, CShort(4 And io_sts))        ' mapping bit to state
					DBoolean4.SetState(11, CShort(8 And io_sts))        ' mapping bit to state
					DBoolean4.SetState(10, CShort(16 And io_sts))       ' mapping bit to state
					DBoolean4.SetState(9, CShort(32 And io_sts))        ' mapping bit to state
					DBoolean4.SetState(8, CShort(64 And io_sts))        ' mapping bit to state
					DBoolean4.SetState(7, CShort(128 And io_sts))       ' mapping bit to state
					DBoolean4.SetState(6, CShort(256 And io_sts))       ' mapping bit to state
					DBoolean4.SetState(5, CShort(512 And io_sts))       ' mapping bit to state
					DBoolean4.SetState(4, CShort(1024 And io_sts))      ' mapping bit to state
					DBoolean4.SetState(3, CShort(2048 And io_sts))      ' mapping bit to state
					DBoolean4.SetState(2, CShort(4096 And io_sts))      ' mapping bit to state
					DBoolean4.SetState(1, CShort(8192 And io_sts))      ' mapping bit to state
					DBoolean4.SetState(0, CShort(16384 And io_sts))     ' mapping bit to state
					
					' Speed for mode 3 is shown as 0 without asking the card.
					If Single_axis_move_mode(intChoiceAxisNo) <> 3 Then
						Temp_Long = PCI_8154.B_8154_get_current_speed(intChoiceAxisNo, Temp_Single3)
					Else
						Temp_Single3 = 0#
					End If
					Show_Vel.Text = Str(Temp_Single3)

					PCI_8154.B_8154_get_command(intChoiceAxisNo, Temp_Long)
					Command_Position.Text = Str(Temp_Long)
					PCI_8154.B_8154_get_position(intChoiceAxisNo, Temp_Single)
					Text5_1.Text = Str(Temp_Single)
					' Command minus truncated feedback position, e.g. command 1000 and position
					' 998.0 show 2.
					Text5_2.Text = Str(Temp_Long - CInt(Temp_Single))
					Temp_Long = PCI_8154.B_8154_get_target_pos(intChoiceAxisNo, Temp_Single2)
					Text5_3.Text = Str(Temp_Single2)
					
					' io_sts is reused for the motion-done code, so the I/O status bits are only
					' valid until the next tick reads them again.
					io_sts = PCI_8154.B_8154_motion_done(intChoiceAxisNo)
					Text7.Text = Check_io_sts(io_sts)
					' This runs only in repeat mode 0, when motion-done returns 0 and Next_Card is
					' still disabled, which the stop handler re-enables. It restores the button
					' colours and sends release clicks for indices 0 and 1 through
					' DBoolean2_ButtonClick.
					If grp_Single_axis_move_repeat_mode_0.Checked = True And PCI_8154.B_8154_motion_done(intChoiceAxisNo) = 0 And Next_Card.Enabled = False Then
						DBoolean2.ControlMode = BelbeLia.enumCtrlMode.dbControl
						DBoolean1.ControlMode = BelbeLia.enumCtrlMode.dbControl
						DBoolean1.BackColor = System.Drawing.ColorTranslator.FromOle(&HFF8080)
						DBoolean1.TopColor = System.Drawing.ColorTranslator.FromOle(&HFFC0C0)
						DBoolean2.BackColor = System.Drawing.ColorTranslator.FromOle(&HFF8080)
						DBoolean2.TopColor = System.Drawing.ColorTranslator.FromOle(&HFFC0C0)
						DBoolean2.SetState(0, CShort(0))
						DBoolean2.SetState(1, CShort(0))
						DBoolean2_ButtonClick(DBoolean2, New AxBelbeLia._DDBooleanEvents_ButtonClickEvent(0, 0))
						DBoolean2_ButtonClick(DBoolean2, New AxBelbeLia._DDBooleanEvents_ButtonClickEvent(1, 0))
					End If
					' GPIO inputs are read per card, not per axis; only the low four bits are
					' shown.
					Temp_Long = PCI_8154.B_8154_get_gpio_input(intChoiceCardNo, DI_Data)
					DI_B.SetState(0, CShort(1 And DI_Data))
					DI_B.SetState(1, CShort(2 And DI_Data))
					DI_B.SetState(2, CShort(4 And DI_Data))
					DI_B.SetState(3, CShort(8 And DI_Data))
					' Code 0 lights the B lamp, code 1000 leaves both lamps off, and any other
					' code lights the E lamp.
					If retwait_Normal_interrupt = 0 Then
						INT_B.SetState(1, 1)
						INT_E.SetState(1, 0)
					ElseIf retwait_Normal_interrupt = 1000 Then 
						INT_B.SetState(1, 0)
						INT_E.SetState(1, 0)
					Else
						INT_B.SetState(1, 0)
						INT_E.SetState(1, 1)
					End If
					If retwait_Error_interrupt = 0 Then
						INT_B.SetState(0, 1)
						INT_E.SetState(0, 0)
					ElseIf retwait_Error_interrupt = 1000 Then 
						INT_B.SetState(0, 0)
						INT_E.SetState(0, 0)
					Else
						INT_B.SetState(0, 0)
						INT_E.SetState(0, 1)
					End If
					If bolwait_Normal_interrupt Then
						INT_S.SetState(1, 1)
					Else
						INT_S.SetState(1, 0)
					End If
					If bolwait_Error_interrupt Then
						INT_S.SetState(0, 1)
					Else
						INT_S.SetState(0, 0)
					End If
					
					timer1go = False
				Else
					Exit Sub
				End If
			End If
		End If
		
		Exit Sub
' Clearing the guard here keeps a failed card call from stopping every later tick.
Error_Renamed: 
		timer1go = False
	End Sub
	
	Private Sub DBoolean3_ButtonClick(ByVal sender As System.Object, ByVal e As AxBelbeLia._DDBooleanEvents_ButtonClickEvent) Handles DBoolean3.ButtonClick
		If Not Operate54.DefInstance.IsLoaded Then Exit Sub
		' Only a press (state 1) acts; the release event is ignored.
		If e.state = 1 Then
			' The status text written by the timer selects the stop: emergency stop while it reads
			' "Wait INP", otherwise a slow-down stop with argument 0.1.
			If Text7.Text = "Wait INP" Then
				PCI_8154.B_8154_emg_stop(intChoiceAxisNo)
			Else
				PCI_8154.B_8154_sd_stop(intChoiceAxisNo, 0.1)
			End If
			in_move = 0
			DBoolean2.SetState(0, CShort(0))
			DBoolean2.SetState(1, CShort(0))
			' Blocks the UI thread for 300 ms before the stop button is released and the controls
			' are unlocked.
			System.Threading.Thread.Sleep(300)
			DBoolean3.SetState(0, CShort(0))
			Next_Card.Enabled = True
			Next_Axis.Enabled = True
			Save_Config.Enabled = True
			Close_Renamed.Enabled = True
			DBoolean1.ControlMode = BelbeLia.enumCtrlMode.dbControl
			DBoolean1.BackColor = System.Drawing.ColorTranslator.FromOle(&HFF8080)
			DBoolean1.TopColor = System.Drawing.ColorTranslator.FromOle(&HFFC0C0)
			
			grp_Single_axis_move_repeat_mode_0.Enabled = True
			grp_Single_axis_move_repeat_mode_1.Enabled = True
			grp_Single_axis_move_profile_0.Enabled = True
			grp_Single_axis_move_profile_1.Enabled = True
			Move_Delay.Enabled = True
			Distance.Enabled = True
			Start_Velocity.Enabled = True
			S_Acceleration.Enabled = True
			S_Deceleration.Enabled = True
		End If
	End Sub
	
	Private Sub Next_Card_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Next_Card.Click
		' Clearing both guards lets polling resume at once for the newly selected card.
		timer1go = False
		DBoolean2go = False
		
		in_move = 0
		' Raised before DisplayData rewrites the fields and cleared only after the card info is
		' shown, so no validation message appears while switching.
		para_flag = 1
		
		Call NextChoiceCardNo(CARDS_PCI_8154_Status)
		
		Call DisplayData()
		' Display card information
		Call DisplayCardInfo()
		para_flag = 0
	End Sub
	
	Private Sub Next_Axis_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Next_Axis.Click
		
		timer1go = False
		DBoolean2go = False
		in_move = 0
		para_flag = 1
		Call NextCoiceAxisNo(CARDS_PCI_8154_Status) ' Selcet next Axis
		Call DisplayData()
		Call DisplayCardInfo() ' Display card information
		' Also retitles the velocity form so both windows name the same card and axis.
		Velocity54.DefInstance.Text = "PCI-8154 Card Number = " & Str(intChoiceCardNo) & "      Axis Number = " & Str(intChoiceAxisNo)
		para_flag = 0
		
	End Sub
	
	Private Sub Save_Config_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Save_Config.Click
		' The timer skips its card reads until the save returns and the message box is dismissed.
		bolInRWData = True
		Call Save_Config54()
		MsgBox("Save to " & WinDir & "\8154.ini & 8154MC.ini")
		bolInRWData = False
	End Sub
	
	Private Sub Close_Renamed_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Close_Renamed.Click
		' Both flags are cleared before Close so handlers fired during closing exit early.
		bolOperate54a = False
		Operate54.DefInstance.IsLoaded = False
		Me.Close()
		in_move = 0
	End Sub
End Class
