' Runs single-axis motion for one chosen axis of a PCI_8164 card, using per-axis settings arrays
' indexed by intChoiceAxisNo. DBoolean1 is a five-button mode selector: it sets the axis move
' mode, relabels the play keys and opens the home or pulser dialogs. DBoolean2 is a two-button
' play control that starts the move that mode calls for, chosen by the stored profile and repeat
' settings. In repeat mode it does not call the card; it raises the shared flags Thread0_go,
' Thread0_plus, intSelectedIndexa and in_move instead. Load picks the axis, loads the config and
' starts the threads, and Closed stops the axis and aborts them. The handlers ignore events while
' para_flag is 1 or IsLoaded is False.
Option Strict Off
Option Explicit On

Imports VB = Microsoft.VisualBasic
Partial Friend Class Operate64
	Inherits System.Windows.Forms.Form
	''' <summary>
	''' Holds the position that Set_Position_Bn writes to the axis; its own TextChanged handler only
	''' checks that it parses.
	''' </summary>
	Public WithEvents Text6 As System.Windows.Forms.TextBox
	''' <summary>
	''' Speed range for the axis; each edit that parses is stored and sent to the card at once.
	''' </summary>
	Public WithEvents Text4 As System.Windows.Forms.TextBox
	Public WithEvents CMD_P_change As System.Windows.Forms.Button
	Public WithEvents CMD_V_Change As System.Windows.Forms.Button
	''' <summary>
	''' Caption for DBoolean2 button 0, which runs the backward or Position2 move.
	''' </summary>
	Public WithEvents Play_Key2 As System.Windows.Forms.Label
	''' <summary>
	''' Caption for DBoolean2 button 1, which runs the forward or Position1 move.
	''' </summary>
	Public WithEvents Play_Key1 As System.Windows.Forms.Label
	''' <summary>
	''' In home mode, checked chooses B_8164_home_search and unchecked chooses B_8164_home_move.
	''' </summary>
	Public WithEvents Check1 As System.Windows.Forms.CheckBox
	''' <summary>
	''' The card and axis switch buttons, Save_Config and Close_Renamed are disabled while a
	''' DBoolean2 move is active and enabled again when it is released.
	''' </summary>
	Public WithEvents Next_Card As System.Windows.Forms.Button
	Public WithEvents Next_Axis As System.Windows.Forms.Button
	Public WithEvents Close_Renamed As System.Windows.Forms.Button
	Public WithEvents Save_Config As System.Windows.Forms.Button
	''' <summary>
	''' These move parameter boxes are locked and unlocked together with the mode groups by
	''' DBoolean2.
	''' </summary>
	Public WithEvents Move_Delay As System.Windows.Forms.TextBox
	Public WithEvents S_Deceleration As System.Windows.Forms.TextBox
	''' <summary>
	''' Creates a new form when none exists or the previous one was disposed, so a closed form is
	''' rebuilt on next access; m_InitializingDefInstance is True only while the constructor runs.
	''' The setter replaces the stored instance without closing the old one.
	''' </summary>
	Public Shared Property DefInstance() As Operate64
		Get
			If m_vb6FormDefInstance Is Nothing OrElse m_vb6FormDefInstance.IsDisposed Then
				m_InitializingDefInstance = True
				m_vb6FormDefInstance = New Operate64()
				m_InitializingDefInstance = False
			End If
			DefInstance = m_vb6FormDefInstance
		End Get
		Set(ByVal Value As Operate64)
			m_vb6FormDefInstance = Value
		End Set
	End Property
	''' <summary>
	''' Set True at the end of Load and False in Closed; handlers use it to ignore events raised
	''' outside that span.
	''' </summary>
	Public Property IsLoaded() As Boolean
		Get
			Return m_IsLoaded
		End Get
		Set(ByVal Value As Boolean)
			m_IsLoaded = Value
		End Set
	End Property
	''' <summary>
	''' Sends Position2 (abs2) of the current axis to B_8164_p_change as the new target position.
	''' </summary>
	Private Sub CMD_P_change_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles CMD_P_change.Click
		Dim Para_OK As Integer
		'** Change target position


		Para_OK = PCI_8164.B_8164_p_change(intChoiceAxisNo, Single_axis_move_position_abs2(intChoiceAxisNo))

	End Sub
	''' <summary>
	''' The button caption is the toggle state, so the two caption strings here must match each
	''' other and the reset in Closed.
	''' </summary>
	Private Sub CMD_Show_Vel_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles CMD_Show_Vel.Click
		If (CMD_Show_Vel.Text = "Show Curve") Then
			Velocity64.DefInstance.Show()
			CMD_Show_Vel.Text = "Close Curve"
		Else
			Velocity64.DefInstance.Close()
			CMD_Show_Vel.Text = "Show Curve"
		End If
	End Sub
	''' <summary>
	''' Sends the axis's max speed and acceleration time to B_8164_v_change as the new target
	''' velocity.
	''' </summary>
	Private Sub CMD_V_Change_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles CMD_V_Change.Click
		Dim Para_OK As Integer

		'** Change target velocity
		'** Ctrl card, axis no, final velocity, time of acceleration


		Para_OK = PCI_8164.B_8164_v_change(intChoiceAxisNo, Single_axis_move_speed_max(intChoiceAxisNo), Single_axis_move_time_acc(intChoiceAxisNo))

	End Sub
	''' <summary>
	''' Clears the interrupt count and the event and error factors for the current axis only.
	''' </summary>
	Private Sub CMDClearINT_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles CMDClearINT.Click
		Int_count(intChoiceAxisNo) = 0
		Event_int_factor(intChoiceAxisNo) = 0
		Error_int_factor(intChoiceAxisNo) = 0
	End Sub
	Private Sub DBoolean1_ButtonClick(ByVal sender As System.Object, ByVal e As AxBelbeLia._DDBooleanEvents_ButtonClickEvent) Handles DBoolean1.ButtonClick
		' IsLoaded is True only between the end of Load and Closed, so clicks outside that
		' window do nothing.
		If Not DefInstance.IsLoaded Then Exit Sub
		' para_flag is 1 while Load fills the form, so mode changes made then do not reconfigure
		' the axis.
		If para_flag = 1 Then Exit Sub
		'** Selecet operation mode
		If (e.state = 1) Then
			' Only a pressed mode button lets the play control take clicks; releasing one grays
			' DBoolean2 into an indicator and stops here.
			DBoolean2.ControlMode = BelbeLia.enumCtrlMode.dbControl
			DBoolean2.BackColor = System.Drawing.ColorTranslator.FromOle(&HFF8080)
			DBoolean2.TopColor = System.Drawing.ColorTranslator.FromOle(&HFFC0C0)
		Else
			DBoolean2.ControlMode = BelbeLia.enumCtrlMode.dbIndicator
			DBoolean2.BackColor = System.Drawing.ColorTranslator.FromOle(&HC0C0C0)
			DBoolean2.TopColor = System.Drawing.ColorTranslator.FromOle(&HC0C0C0)
			Exit Sub
		End If
		' Only buttons 0 to 4 select a mode.
		If (e.buttonNo > 4) Then Exit Sub
		Dim bo0, bo1, bo2, bo3, bo4 As Boolean
		bo0 = DBoolean1.GetState(0)
		bo1 = DBoolean1.GetState(1)
		bo2 = DBoolean1.GetState(2)
		bo3 = DBoolean1.GetState(3)
		bo4 = DBoolean1.GetState(4)
		' A mode is applied only when exactly one button is down; any other mix changes nothing.
		' Button 0 gives mode 4 (home), 1 gives mode 3 (pulser dialog), 2 gives mode 2 (velocity),
		' 3 gives mode 1 (relative) and 4 gives mode 0 (absolute).
		If (bo0 And (Not bo1) And (Not bo2) And (Not bo3) And (Not bo4)) Then
			CMD_Speed_Profile.Enabled = False
			Play_Key2.Text = "Home Move-"
			Play_Key1.Text = "Home Move+"
			Single_axis_move_mode(intChoiceAxisNo) = 4
			' ShowDialog blocks this handler until the home dialog closes. Its Text3 later
			' supplies the home search value.
			HomeMove64.DefInstance.ShowDialog()
		ElseIf ((Not bo0) And (bo1) And (Not bo2) And (Not bo3) And (Not bo4)) Then
			CMD_Speed_Profile.Enabled = False
			Single_axis_move_mode(intChoiceAxisNo) = 3
			MPconfig64.DefInstance.ShowDialog()
		ElseIf ((Not bo0) And (Not bo1) And (bo2) And (Not bo3) And (Not bo4)) Then
			CMD_Speed_Profile.Enabled = False
			Single_axis_move_mode(intChoiceAxisNo) = 2
			Play_Key2.Text = "Backward Move"
			Play_Key1.Text = "Forward Move"
		ElseIf ((Not bo0) And (Not bo1) And (Not bo2) And (bo3) And (Not bo4)) Then
			' CMD_Speed_Profile stays enabled only for the relative and absolute modes.
			CMD_Speed_Profile.Enabled = True
			Play_Key2.Text = "Backward Move"
			Play_Key1.Text = "Forward Move"
			Single_axis_move_mode(intChoiceAxisNo) = 1
		ElseIf ((Not bo0) And (Not bo1) And (Not bo2) And (Not bo3) And (bo4)) Then
			CMD_Speed_Profile.Enabled = True
			Play_Key2.Text = "Move to Position2"
			Play_Key1.Text = "Move to Position1"
			Single_axis_move_mode(intChoiceAxisNo) = 0
		End If
	End Sub
	''' <summary>
	''' Starts or releases a move. Button 1 is the forward or Position1 side and button 0 is the
	''' backward or Position2 side. move_direction records +1, -1 or 0 for the move started.
	''' </summary>
	Private Sub DBoolean2_ButtonClick(ByVal sender As System.Object, ByVal e As AxBelbeLia._DDBooleanEvents_ButtonClickEvent) Handles DBoolean2.ButtonClick
		If Not DefInstance.IsLoaded Then Exit Sub
		Dim para_temp, target_old As Double
		Dim Para_OK, temp As Integer

		' DBoolean2go guards against re-entry. Every exit path must clear it, and it must be False
		' before the recursive calls below or they would return at once.
		If (DBoolean2go = True) Then Exit Sub
		DBoolean2go = True
		If (e.buttonNo > 1) Then
			DBoolean2go = False
			Exit Sub
		End If
		' State 0 is the release path: it clears in_move and unlocks every control locked below,
		' but sends no stop to the card.
		If (e.state = 0) Then
			in_move = 0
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
			DBoolean2go = False
			Exit Sub
		End If

		Next_Card.Enabled = False
		Next_Axis.Enabled = False
		Save_Config.Enabled = False
		Close_Renamed.Enabled = False
		DBoolean1.ControlMode = BelbeLia.enumCtrlMode.dbIndicator
		DBoolean1.BackColor = System.Drawing.ColorTranslator.FromOle(&HC0C0C0)
		DBoolean1.TopColor = System.Drawing.ColorTranslator.FromOle(&HC0C0C0)
		grp_Single_axis_move_repeat_mode_0.Enabled = False
		grp_Single_axis_move_repeat_mode_1.Enabled = False
		grp_Single_axis_move_profile_0.Enabled = False
		grp_Single_axis_move_profile_1.Enabled = False
		Move_Delay.Enabled = False
		Distance.Enabled = False
		Start_Velocity.Enabled = False
		S_Acceleration.Enabled = False
		S_Deceleration.Enabled = False

		' A nonzero result from B_8164_motion_done is treated as busy, and both play buttons are
		' pushed back up.
		temp = PCI_8164.B_8164_motion_done(intChoiceAxisNo)
		'** Check operation finish
		If (temp) Then
			' TopMost is dropped around the message box so the velocity window cannot hide it,
			' then restored.
			Velocity64.DefInstance.TopMost = False
			VB.MsgBox("Axis is Not Ready or In moving")
			Velocity64.DefInstance.TopMost = True
			DBoolean2.SetState(0, 0)
			DBoolean2.SetState(1, 0)
			DBoolean2go = False
			Exit Sub
		End If

		' in_move is nonzero while a repeat run is active, so a second start is refused.
		If (in_move) Then
			Velocity64.DefInstance.TopMost = False
			VB.MsgBox("In repreat mode moving")
			Velocity64.DefInstance.TopMost = True
			DBoolean2go = False
			Exit Sub
		End If

		' Records which axis this start applies to in intChoiceAxisNoa.
		intChoiceAxisNoa = intChoiceAxisNo

		If (e.buttonNo = 1) Then
			' Absolute mode, single run: a trapezoid (profile 0) or S-curve move to Position1.
			' Direction compares the card's target with the current position, for example target
			' 1000 and position 200 give +1, and equal values give -1.
			If (DBoolean1.GetState(4) = 1) And True Then
				If (Single_axis_move_repeat_mode(intChoiceAxisNo) = 0) Then
					' Single mode
					If (Single_axis_move_profile(intChoiceAxisNo) = 0) Then
						'shot  mode
						Para_OK = PCI_8164.B_8164_start_ta_move(intChoiceAxisNo, Single_axis_move_position_abs1(intChoiceAxisNo), Single_axis_move_speed_min(intChoiceAxisNo), Single_axis_move_speed_max(intChoiceAxisNo), Single_axis_move_time_acc(intChoiceAxisNo), Single_axis_move_time_dec(intChoiceAxisNo))
						Para_OK = PCI_8164.B_8164_get_target_pos(intChoiceAxisNo, target_old)
						Para_OK = PCI_8164.B_8164_get_position(intChoiceAxisNo, para_temp)
						If (target_old > para_temp) Then
							move_direction(intChoiceAxisNo) = 1
						Else
							move_direction(intChoiceAxisNo) = -1
						End If
					Else
						'shot  mode
						Para_OK = PCI_8164.B_8164_start_sa_move(intChoiceAxisNo, Single_axis_move_position_abs1(intChoiceAxisNo), Single_axis_move_speed_min(intChoiceAxisNo), Single_axis_move_speed_max(intChoiceAxisNo), Single_axis_move_time_acc(intChoiceAxisNo), Single_axis_move_time_dec(intChoiceAxisNo), Single_axis_move_s_vsacc(intChoiceAxisNo), Single_axis_move_s_vsdec(intChoiceAxisNo))
						Para_OK = PCI_8164.B_8164_get_target_pos(intChoiceAxisNo, target_old)
						Para_OK = PCI_8164.B_8164_get_position(intChoiceAxisNo, para_temp)
						If (target_old > para_temp) Then
							move_direction(intChoiceAxisNo) = 1
						Else
							move_direction(intChoiceAxisNo) = -1
						End If
					End If
				Else
					' Repeat run: no card call here. Thread0_plus carries the pressed button and
					' intSelectedIndexa is 0 for absolute, 1 for relative. in_move ends at 1 to
					' mark the run active.
					in_move = 0
					Thread0_go = 1
					Thread0_plus = e.buttonNo
					intSelectedIndexa = 0
					in_move = 1
				End If

			ElseIf (DBoolean1.GetState(3) = 1) Then
				If (Single_axis_move_repeat_mode(intChoiceAxisNo) = 0) Then
					' Single mode
					If (Single_axis_move_profile(intChoiceAxisNo) = 0) Then
						'shot  mode
						Para_OK = PCI_8164.B_8164_start_tr_move(intChoiceAxisNo, Single_axis_move_position_rel(intChoiceAxisNo), Single_axis_move_speed_min(intChoiceAxisNo), Single_axis_move_speed_max(intChoiceAxisNo), Single_axis_move_time_acc(intChoiceAxisNo), Single_axis_move_time_dec(intChoiceAxisNo))
						If (Single_axis_move_position_rel(intChoiceAxisNo) > 0) Then
							move_direction(intChoiceAxisNo) = 1
						Else
							move_direction(intChoiceAxisNo) = -1
						End If
					Else
						'shot  mode
						Para_OK = PCI_8164.B_8164_start_sr_move(intChoiceAxisNo, Single_axis_move_position_rel(intChoiceAxisNo), Single_axis_move_speed_min(intChoiceAxisNo), Single_axis_move_speed_max(intChoiceAxisNo), Single_axis_move_time_acc(intChoiceAxisNo), Single_axis_move_time_dec(intChoiceAxisNo), Single_axis_move_s_vsacc(intChoiceAxisNo), Single_axis_move_s_vsdec(intChoiceAxisNo))
						If (Single_axis_move_position_rel(intChoiceAxisNo) > 0) Then
							move_direction(intChoiceAxisNo) = 1
						Else
							move_direction(intChoiceAxisNo) = -1
						End If
					End If
				Else
					in_move = 0
					Thread0_go = 1
					Thread0_plus = e.buttonNo
					intSelectedIndexa = 1
					in_move = 1
				End If
			ElseIf (DBoolean1.GetState(2) = 1) Then
				' Velocity mode forward passes the speeds unchanged and always records +1.
				If (Single_axis_move_profile(intChoiceAxisNo) = 0) Then
					Para_OK = PCI_8164.B_8164_tv_move(intChoiceAxisNo, Single_axis_move_speed_min(intChoiceAxisNo), Single_axis_move_speed_max(intChoiceAxisNo), Single_axis_move_time_acc(intChoiceAxisNo))
					move_direction(intChoiceAxisNo) = 1
				Else
					Para_OK = PCI_8164.B_8164_sv_move(intChoiceAxisNo, Single_axis_move_speed_min(intChoiceAxisNo), Single_axis_move_speed_max(intChoiceAxisNo), Single_axis_move_time_acc(intChoiceAxisNo), Single_axis_move_s_vsacc(intChoiceAxisNo))
					move_direction(intChoiceAxisNo) = 1
				End If
			ElseIf (DBoolean1.GetState(1) = 1) Then
				' Pulser mode makes the same call for both buttons and records direction 0.
				Para_OK = PCI_8164.B_8164_pulser_vmove(intChoiceAxisNo, Single_axis_move_speed_max(intChoiceAxisNo))
				move_direction(intChoiceAxisNo) = 0
			ElseIf (DBoolean1.GetState(0) = 1) Then
				' Home mode. Forward search forces a positive speed with Abs, and CDbl parses
				' HomeMove64's Text3 with no error handler here. Direction still follows the
				' stored max speed's sign: with max -500, the search runs at +500 but
				' move_direction becomes -1.
				If (Check1.CheckState = 0) Then
					Para_OK = PCI_8164.B_8164_home_move(intChoiceAxisNo, Single_axis_move_speed_min(intChoiceAxisNo), Single_axis_move_speed_max(intChoiceAxisNo), Single_axis_move_time_acc(intChoiceAxisNo))
				Else
					Para_OK = PCI_8164.B_8164_home_search(intChoiceAxisNo, Single_axis_move_speed_min(intChoiceAxisNo), System.Math.Abs(Single_axis_move_speed_max(intChoiceAxisNo)), Single_axis_move_time_acc(intChoiceAxisNo), CDbl(HomeMove64.DefInstance.Text3.Text))
				End If
				If (Single_axis_move_speed_max(intChoiceAxisNo) > 0) Then
					move_direction(intChoiceAxisNo) = 1
				Else
					move_direction(intChoiceAxisNo) = -1
				End If
			Else
				' No mode pressed: after the message, both buttons are raised and the guard is
				' cleared. The handler then calls itself with state 0 so the release path unlocks
				' the controls.
				Velocity64.DefInstance.TopMost = False
				VB.MsgBox("Press 'Operation Mode' Button First")
				Velocity64.DefInstance.TopMost = True
				DBoolean2.SetState(0, 0)
				DBoolean2.SetState(1, 0)
				DBoolean2go = False
				DBoolean2_ButtonClick(DBoolean2, New AxBelbeLia._DDBooleanEvents_ButtonClickEvent(e.buttonNo, 0))
			End If
		Else
			' Button 0 mirrors the forward branch, using Position2 (abs2) as the absolute target.
			If (DBoolean1.GetState(4) = 1) And True Then
				If (Single_axis_move_repeat_mode(intChoiceAxisNo) = 0) Then
					' Single mode
					If (Single_axis_move_profile(intChoiceAxisNo) = 0) Then
						'shot  mode
						Para_OK = PCI_8164.B_8164_start_ta_move(intChoiceAxisNo, Single_axis_move_position_abs2(intChoiceAxisNo), Single_axis_move_speed_min(intChoiceAxisNo), Single_axis_move_speed_max(intChoiceAxisNo), Single_axis_move_time_acc(intChoiceAxisNo), Single_axis_move_time_dec(intChoiceAxisNo))
						Para_OK = PCI_8164.B_8164_get_target_pos(intChoiceAxisNo, target_old)
						Para_OK = PCI_8164.B_8164_get_position(intChoiceAxisNo, para_temp)
						If (target_old > para_temp) Then
							move_direction(intChoiceAxisNo) = 1
						Else
							move_direction(intChoiceAxisNo) = -1
						End If
					Else
						'shot  mode
						Para_OK = PCI_8164.B_8164_start_sa_move(intChoiceAxisNo, Single_axis_move_position_abs2(intChoiceAxisNo), Single_axis_move_speed_min(intChoiceAxisNo), Single_axis_move_speed_max(intChoiceAxisNo), Single_axis_move_time_acc(intChoiceAxisNo), Single_axis_move_time_dec(intChoiceAxisNo), Single_axis_move_s_vsacc(intChoiceAxisNo), Single_axis_move_s_vsdec(intChoiceAxisNo))
						Para_OK = PCI_8164.B_8164_get_target_pos(intChoiceAxisNo, target_old)
						Para_OK = PCI_8164.B_8164_get_position(intChoiceAxisNo, para_temp)
						If (target_old > para_temp) Then
							move_direction(intChoiceAxisNo) = 1
						Else
							move_direction(intChoiceAxisNo) = -1
						End If
					End If
				Else
					in_move = 0
					Thread0_go = 1
					Thread0_plus = e.buttonNo
					intSelectedIndexa = 0
					in_move = 1
				End If
			ElseIf (DBoolean1.GetState(3) = 1) Then
				If (Single_axis_move_repeat_mode(intChoiceAxisNo) = 0) Then
					' Single mode
					If (Single_axis_move_profile(intChoiceAxisNo) = 0) Then
						'shot  mode
						Para_OK = PCI_8164.B_8164_start_tr_move(intChoiceAxisNo, -1 * Single_axis_move_position_rel(intChoiceAxisNo), Single_axis_move_speed_min(intChoiceAxisNo), Single_axis_move_speed_max(intChoiceAxisNo), Single_axis_move_time_acc(intChoiceAxisNo), Single_axis_move_time_dec(intChoiceAxisNo))
						If (Single_axis_move_position_rel(intChoiceAxisNo) > 0) Then
							move_direction(intChoiceAxisNo) = -1
						Else
							move_direction(intChoiceAxisNo) = 1
						End If
					Else
						'shot  mode
						Para_OK = PCI_8164.B_8164_start_sr_move(intChoiceAxisNo, -1 * Single_axis_move_position_rel(intChoiceAxisNo), Single_axis_move_speed_min(intChoiceAxisNo), Single_axis_move_speed_max(intChoiceAxisNo), Single_axis_move_time_acc(intChoiceAxisNo), Single_axis_move_time_dec(intChoiceAxisNo), Single_axis_move_s_vsacc(intChoiceAxisNo), Single_axis_move_s_vsdec(intChoiceAxisNo))
						If (Single_axis_move_position_rel(intChoiceAxisNo) > 0) Then
							move_direction(intChoiceAxisNo) = -1
						Else
							move_direction(intChoiceAxisNo) = 1
						End If
					End If
				Else
					in_move = 0
					Thread0_go = 1
					Thread0_plus = e.buttonNo
					intSelectedIndexa = 1
					in_move = 1
				End If

			ElseIf (DBoolean1.GetState(2) = 1) Then
				If (Single_axis_move_profile(intChoiceAxisNo) = 0) Then
					' Both speeds are negated, so the velocity move runs backward.
					Para_OK = PCI_8164.B_8164_tv_move(intChoiceAxisNo, -1 * Single_axis_move_speed_min(intChoiceAxisNo), -1 * Single_axis_move_speed_max(intChoiceAxisNo), Single_axis_move_time_acc(intChoiceAxisNo))
					move_direction(intChoiceAxisNo) = -1
				Else
					Para_OK = PCI_8164.B_8164_sv_move(intChoiceAxisNo, -1 * Single_axis_move_speed_min(intChoiceAxisNo), -1 * Single_axis_move_speed_max(intChoiceAxisNo), Single_axis_move_time_acc(intChoiceAxisNo), Single_axis_move_s_vsacc(intChoiceAxisNo))
					move_direction(intChoiceAxisNo) = -1
				End If
			ElseIf (DBoolean1.GetState(1) = 1) Then
				Para_OK = PCI_8164.B_8164_pulser_vmove(intChoiceAxisNo, Single_axis_move_speed_max(intChoiceAxisNo))
				move_direction(intChoiceAxisNo) = 0
			ElseIf (DBoolean1.GetState(0) = 1) Then
				If (Check1.CheckState = 0) Then
					Para_OK = PCI_8164.B_8164_home_move(intChoiceAxisNo, Single_axis_move_speed_min(intChoiceAxisNo), Single_axis_move_speed_max(intChoiceAxisNo), Single_axis_move_time_acc(intChoiceAxisNo))
				Else
					Para_OK = PCI_8164.B_8164_home_search(intChoiceAxisNo, Single_axis_move_speed_min(intChoiceAxisNo), -System.Math.Abs(Single_axis_move_speed_max(intChoiceAxisNo)), Single_axis_move_time_acc(intChoiceAxisNo), CDbl(HomeMove64.DefInstance.Text3.Text))
				End If
				' A home move follows the sign of the stored max speed, whichever button was
				' pressed; a home search on this button goes negative.
				If (Check1.CheckState = 0) And (Single_axis_move_speed_max(intChoiceAxisNo) > 0) Then
					move_direction(intChoiceAxisNo) = 1
				Else
					move_direction(intChoiceAxisNo) = -1
				End If
			Else
				Velocity64.DefInstance.TopMost = False
				VB.MsgBox("Press 'Operation Mode' Button First")
				Velocity64.DefInstance.TopMost = True
				DBoolean2.SetState(0, 0)
				DBoolean2.SetState(1, 0)
				DBoolean2go = False
				DBoolean2_ButtonClick(DBoolean2, New AxBelbeLia._DDBooleanEvents_ButtonClickEvent(e.buttonNo, 0))
			End If
		End If
		' Clears the guard after any start path that did not exit early.
		DBoolean2go = False
	End Sub
	''' <summary>
	''' Picks the last card and its first axis, four axes per card: with MAX_CARDS_PCI_8164 = 2 that
	''' gives card 1, axis 4. The config must load before DisplayData shows it.
	''' </summary>
	Private Sub Operate64_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Load
		'** Define intChoiceAxisNo as axis 0 and card no as define by user
		intChoiceCardNo = MAX_CARDS_PCI_8164 - 1
		intChoiceAxisNo = (MAX_CARDS_PCI_8164 - 1) * 4
		Load_Config64()


		'*************************************
		'****** Thread 0
		para_flag = 1
		Call DisplayData()

		' The change buttons start disabled.
		CMD_P_change.Enabled = False
		CMD_V_Change.Enabled = False
		para_flag = 0
		Thread_0.Start()

		' INT_occur64 is cleared before the interrupt thread is created and started.
		INT_occur64 = False
		Call Create_Thread64()
		IntThread_0.Start()
		' This is set last, so the handlers that check IsLoaded ignore every event raised
		' while Load_Config64 and DisplayData fill in the form.
		DefInstance.IsLoaded = True
	End Sub
	''' <summary>
	''' Stops the axis immediately when Text7 reads "Wait INP", otherwise with a decelerating stop
	''' over the axis's deceleration time. It then shuts error detection, the curve window and both
	''' threads.
	''' </summary>
	Private Sub Operate64_Closed(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Me.Closed
		If (Text7.Text = "Wait INP") Then
			'** Immediatly stop
			PCI_8164.B_8164_emg_stop(intChoiceAxisNo)
		Else
			PCI_8164.B_8164_sd_stop(intChoiceAxisNo, Single_axis_move_time_dec(intChoiceAxisNo))
		End If
		Call Close_Error_Detect()
		Velocity64.DefInstance.Close()
		' Resetting the caption keeps the Show Curve toggle in step with the closed velocity
		' window.
		CMD_Show_Vel.Text = "Show Curve"

		Thread_0.Abort()
		Call Close_Thread64()
		IntThread_0.Abort()
		bolOperate64a = False
		DefInstance.IsLoaded = False
	End Sub
	Private Sub Set_Position_Bn_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Set_Position_Bn.Click
		Dim Para_OK As Integer



		' Any conversion error jumps to the message. Card calls already made before the failing
		' line stay applied.
		On Error GoTo ErrorHandler
		'******* Set new Position
		Para_OK = PCI_8164.B_8164_set_position(intChoiceAxisNo, CDbl(Text6.Text))
		' The command position takes an Integer: CInt rounds half to even, so 12.5 gives 12 and
		' 13.5 gives 14. A value beyond the Integer range raises the error here, after
		' B_8164_set_position has already run.
		Para_OK = PCI_8164.B_8164_set_command(intChoiceAxisNo, CInt(CDbl(Text6.Text)))
		Para_OK = PCI_8164.B_8164_reset_error_counter(intChoiceAxisNo)
		Para_OK = PCI_8164.B_8164_reset_target_pos(intChoiceAxisNo, CDbl(Text6.Text))
		Exit Sub
ErrorHandler:
		VB.MsgBox("Float Number required ")


	End Sub
	''' <summary>
	''' Runs on every keystroke, so text CDbl cannot read, such as an empty box, shows the message
	''' while typing.
	''' </summary>
	Private Sub Text4_TextChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Text4.TextChanged
		If Not DefInstance.IsLoaded Then Exit Sub
		Dim Para_OK As Integer
		On Error GoTo ErrorHandler
		If (para_flag = 1) Then Exit Sub
		Speed_range(intChoiceAxisNo) = CDbl(Text4.Text)
		Para_OK = PCI_8164.B_8164_fix_speed_range(intChoiceAxisNo, Speed_range(intChoiceAxisNo))
		Exit Sub
ErrorHandler:
		VB.MsgBox("Float Number required ")

	End Sub
	' ===================================================================================
	Private Sub Text6_TextChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Text6.TextChanged
		If Not DefInstance.IsLoaded Then Exit Sub
		Dim para_temp As Double
		On Error GoTo ErrorHandler
		If (para_flag = 1) Then Exit Sub
		para_temp = CDbl(Text6.Text)
		Exit Sub
ErrorHandler:
		VB.MsgBox("Float Number required ")
	End Sub
End Class
