Option Strict Off
Option Explicit On
''' <summary>
''' The handlers the 8154 single-axis screen calls for and lacks: Load, the mode and
''' move buttons, Show Curve, Set Position and the interrupt factor's Set button. Written from
''' the same screen of family 64 (Operate64.2.vb) with the B_8154 calls.
''' </summary>
Partial Friend Class Operate54
	Inherits System.Windows.Forms.Form

	''' <summary>
	''' The repeat run Thread_0 drives (as Operate64's Thread_repeat_mode_0): its axis, mode (0
	''' absolute, 1 relative) and first direction (move button 1 forward, 0 backward).
	''' </summary>
	Private Thread_0 As System.Threading.Thread
	''' <summary>
	''' Written by DBoolean2_ButtonClick on the UI thread and read by Thread_repeat_mode_0; they are
	''' set before in_move becomes 1, so the loop sees the current axis, mode and direction when it
	''' starts.
	''' </summary>
	Private repeat_axis, repeat_mode_sel, repeat_plus As Integer

	''' <summary>
	''' Sizes every per-axis array, loads the saved settings, fills the screen, starts the repeat
	''' thread and only then marks the form loaded. The handlers test IsLoaded first, so nothing
	''' they do runs against half-built arrays or controls.
	''' </summary>
	Private Sub Operate54_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Load
		'** Define intChoiceAxisNo as the first axis of the last card
		intChoiceCardNo = MAX_CARDS_PCI_8154 - 1
		' The card index times four gives that card's first axis. For example, with
		' MAX_CARDS_PCI_8154 = 2, card 1 starts at axis 4.
		intChoiceAxisNo = (MAX_CARDS_PCI_8154 - 1) * 4
		' The per-axis arrays are declared without bounds (Operate54.2.vb:4); four axes per card.
		ReDim alm_logic(4 * MAX_CARDS_PCI_8154)
		' ReDim(n) gives bounds 0 to n, so each array has one slot more than the axis count. With
		' 2 cards the indexes run 0 to 8 and the highest axis is 7.
		ReDim alm_mode(4 * MAX_CARDS_PCI_8154)
		ReDim inp_logic(4 * MAX_CARDS_PCI_8154)
		ReDim inp_enable(4 * MAX_CARDS_PCI_8154)
		ReDim SVON_logic(4 * MAX_CARDS_PCI_8154)
		ReDim LIMIT_Logic(4 * MAX_CARDS_PCI_8154)
		ReDim org_logic(4 * MAX_CARDS_PCI_8154)
		ReDim ez_logic(4 * MAX_CARDS_PCI_8154)
		ReDim ez_count(4 * MAX_CARDS_PCI_8154)
		ReDim Home_mode(4 * MAX_CARDS_PCI_8154)
		ReDim ERC_Out(4 * MAX_CARDS_PCI_8154)
		ReDim ltc_logic(4 * MAX_CARDS_PCI_8154)
		ReDim ltc_src(4 * MAX_CARDS_PCI_8154)
		ReDim pcs_logic(4 * MAX_CARDS_PCI_8154)
		ReDim erc_logic(4 * MAX_CARDS_PCI_8154)
		ReDim erc_mode(4 * MAX_CARDS_PCI_8154)
		ReDim ERC_Pulse_Width(4 * MAX_CARDS_PCI_8154)
		ReDim sd_logic(4 * MAX_CARDS_PCI_8154)
		ReDim sd_enable(4 * MAX_CARDS_PCI_8154)
		ReDim sd_mode(4 * MAX_CARDS_PCI_8154)
		ReDim sd_latch(4 * MAX_CARDS_PCI_8154)
		ReDim PLS_outmode(4 * MAX_CARDS_PCI_8154)
		ReDim Feedback_Src(4 * MAX_CARDS_PCI_8154)
		ReDim PLS_Iptmode(4 * MAX_CARDS_PCI_8154)
		ReDim PLS_logic(4 * MAX_CARDS_PCI_8154)
		ReDim move_ratio(4 * MAX_CARDS_PCI_8154)
		ReDim INT_enable(4 * MAX_CARDS_PCI_8154)
		ReDim int_factor(4 * MAX_CARDS_PCI_8154)
		ReDim Soft_Limit_enable(4 * MAX_CARDS_PCI_8154)
		ReDim Soft_Limit_mode(4 * MAX_CARDS_PCI_8154)
		ReDim Limit_mode(4 * MAX_CARDS_PCI_8154)
		ReDim PLUS_Limit(4 * MAX_CARDS_PCI_8154)
		ReDim NEG_Limit(4 * MAX_CARDS_PCI_8154)
		ReDim FA_Speed(4 * MAX_CARDS_PCI_8154)
		ReDim Speed_range(4 * MAX_CARDS_PCI_8154)
		ReDim Fix_speed_flag(4 * MAX_CARDS_PCI_8154)
		ReDim Single_axis_move_profile(4 * MAX_CARDS_PCI_8154)
		ReDim Single_axis_move_repeat_mode(4 * MAX_CARDS_PCI_8154)
		ReDim Single_axis_move_position_abs1(4 * MAX_CARDS_PCI_8154)
		ReDim Single_axis_move_position_abs2(4 * MAX_CARDS_PCI_8154)
		ReDim Single_axis_move_position_rel(4 * MAX_CARDS_PCI_8154)
		ReDim Single_axis_move_speed_min(4 * MAX_CARDS_PCI_8154)
		ReDim Single_axis_move_speed_max(4 * MAX_CARDS_PCI_8154)
		ReDim Single_axis_move_time_acc(4 * MAX_CARDS_PCI_8154)
		ReDim Single_axis_move_time_dec(4 * MAX_CARDS_PCI_8154)
		ReDim Single_axis_move_s_vsacc(4 * MAX_CARDS_PCI_8154)
		ReDim Single_axis_move_s_vsdec(4 * MAX_CARDS_PCI_8154)
		ReDim Single_axis_move_delay(4 * MAX_CARDS_PCI_8154)
		ReDim Manual_Pulser_move_input_mode(4 * MAX_CARDS_PCI_8154)
		ReDim Manual_Pulser_move_input_inverse(4 * MAX_CARDS_PCI_8154)
		ReDim Single_axis_move_mode(4 * MAX_CARDS_PCI_8154)
		ReDim move_direction(4 * MAX_CARDS_PCI_8154)
		' The ReDims above build new zero-filled arrays, so values stored in these arrays before
		' this point are discarded.
		Load_Config54()
		' While para_flag is 1, Text6_TextChanged and DBoolean1_ButtonClick return at once, so the
		' values DisplayData writes into the controls are not checked or acted on.
		para_flag = 1
		Call DisplayData()
		para_flag = 0
		' A single thread per load polls in_move for the life of the form. IsBackground stops it
		' from keeping the process alive, and Operate54_Closed aborts it.
		Thread_0 = New System.Threading.Thread(AddressOf Thread_repeat_mode_0)
		Thread_0.IsBackground = True
		Thread_0.Start()
		' Set last, so the handlers ignore the events raised while the form is filled in.
		DefInstance.IsLoaded = True
	End Sub

	''' <summary>
	''' Turns the mode buttons into Single_axis_move_mode values: home 4, pulser 3, continuous 2,
	''' relative 1, absolute 0. Timer1_Tick and DBoolean2_ButtonClick read the buttons or this value
	''' later.
	''' </summary>
	Private Sub DBoolean1_ButtonClick(ByVal sender As System.Object, ByVal e As AxBelbeLia._DDBooleanEvents_ButtonClickEvent) Handles DBoolean1.ButtonClick
		If Not DefInstance.IsLoaded Then Exit Sub
		If para_flag = 1 Then Exit Sub
		'** Select operation mode: buttons 0 to 4 are home, pulser, continuous, relative, absolute
		If (e.state <> 1) Or (e.buttonNo > 4) Then Exit Sub
		Dim bo0, bo1, bo2, bo3, bo4 As Boolean
		bo0 = DBoolean1.GetState(0)
		bo1 = DBoolean1.GetState(1)
		bo2 = DBoolean1.GetState(2)
		bo3 = DBoolean1.GetState(3)
		bo4 = DBoolean1.GetState(4)
		' A mode is set only when exactly one of buttons 0 to 4 is on. Any other mix, such as 0
		' and 2 together, falls through every branch and leaves the mode unchanged.
		If (bo0 And (Not bo1) And (Not bo2) And (Not bo3) And (Not bo4)) Then
			CMD_Speed_Profile.Enabled = False
			Play_Key2.Text = "Home Move"
			Play_Key1.Text = "Home Move"
			Single_axis_move_mode(intChoiceAxisNo) = 4
			HomeMove54.DefInstance.ShowDialog()
		ElseIf ((Not bo0) And (bo1) And (Not bo2) And (Not bo3) And (Not bo4)) Then
			CMD_Speed_Profile.Enabled = False
			' In mode 3, Timer1_Tick shows the speed as 0 without querying the board.
			Single_axis_move_mode(intChoiceAxisNo) = 3
			MPconfig54.DefInstance.ShowDialog()
		ElseIf ((Not bo0) And (Not bo1) And (bo2) And (Not bo3) And (Not bo4)) Then
			CMD_Speed_Profile.Enabled = False
			Single_axis_move_mode(intChoiceAxisNo) = 2
			Play_Key2.Text = "Backward Move"
			Play_Key1.Text = "Forward Move"
		ElseIf ((Not bo0) And (Not bo1) And (Not bo2) And (bo3) And (Not bo4)) Then
			' The speed-profile button is enabled only for relative and absolute moves.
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
	''' The press (state 1) checks the axis, locks the screen and starts one move, or hands repeat
	''' runs to Thread_0. The release (state 0) unlocks the screen. DBoolean2go is shared with
	''' Timer1_Tick, which skips its refresh while it is True.
	''' </summary>
	Private Sub DBoolean2_ButtonClick(ByVal sender As System.Object, ByVal e As AxBelbeLia._DDBooleanEvents_ButtonClickEvent) Handles DBoolean2.ButtonClick
		If Not DefInstance.IsLoaded Then Exit Sub
		Dim para_temp, target_old, dist As Double
		Dim Para_OK As Integer

		' Every exit path below clears DBoolean2go again. If one did not, Timer1_Tick and later
		' presses would stay blocked.
		If (DBoolean2go = True) Then Exit Sub
		DBoolean2go = True
		If (e.buttonNo > 1) Then
			DBoolean2go = False
			Exit Sub
		End If
		' Releasing a move button (or the timer, once a single move is done) unlocks the screen.
		If (e.state = 0) Then
			in_move = 0
			Next_Card.Enabled = True
			Next_Axis.Enabled = True
			Save_Config.Enabled = True
			Close_Renamed.Enabled = True
			DBoolean1.ControlMode = BelbeLia.enumCtrlMode.dbControl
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

		'** Check operation finish
		If PCI_8154.B_8154_motion_done(intChoiceAxisNo) <> 0 Then
			' A nonzero motion_done means the axis has not finished, so both move buttons are
			' released and the screen stays unlocked.
			MsgBox("Axis is Not Ready or In moving")
			DBoolean2.SetState(0, 0)
			DBoolean2.SetState(1, 0)
			DBoolean2go = False
			Exit Sub
		End If
		' in_move is nonzero while Thread_0 is running a repeat, so a second press is refused.
		If (in_move) Then
			MsgBox("In repreat mode moving")
			DBoolean2go = False
			Exit Sub
		End If

		' Locks card, axis, save, close and the move settings while a move runs. The state-0 path
		' or the Stop handler (DBoolean3) unlocks them.
		Next_Card.Enabled = False
		Next_Axis.Enabled = False
		Save_Config.Enabled = False
		Close_Renamed.Enabled = False
		DBoolean1.ControlMode = BelbeLia.enumCtrlMode.dbIndicator
		grp_Single_axis_move_repeat_mode_0.Enabled = False
		grp_Single_axis_move_repeat_mode_1.Enabled = False
		grp_Single_axis_move_profile_0.Enabled = False
		grp_Single_axis_move_profile_1.Enabled = False
		Move_Delay.Enabled = False
		Distance.Enabled = False
		Start_Velocity.Enabled = False
		S_Acceleration.Enabled = False
		S_Deceleration.Enabled = False

		' Button 1 moves forward (to Position1, +Distance), button 0 backward (Position2, -Distance).
		If ((DBoolean1.GetState(4) <> 0) Or (DBoolean1.GetState(3) <> 0)) And Single_axis_move_repeat_mode(intChoiceAxisNo) <> 0 Then
			' Repeat mode starts no move here: Thread_0 runs the moves until Stop.
			repeat_axis = intChoiceAxisNo
			If DBoolean1.GetState(4) <> 0 Then repeat_mode_sel = 0 Else repeat_mode_sel = 1
			' buttonNo is 0 or 1 here because larger numbers returned earlier. The thread uses it
			' as the first direction.
			repeat_plus = e.buttonNo
			' Must come after the three assignments above, because setting it to 1 is what lets
			' the thread start using them.
			in_move = 1
			DBoolean2go = False
			Exit Sub
		End If
		If (DBoolean1.GetState(4) <> 0) Then
			' Button 1 targets Position1 and button 0 targets Position2.
			If e.buttonNo = 1 Then para_temp = Single_axis_move_position_abs1(intChoiceAxisNo) Else para_temp = Single_axis_move_position_abs2(intChoiceAxisNo)
			If (Single_axis_move_profile(intChoiceAxisNo) = 0) Then
				Para_OK = PCI_8154.B_8154_start_ta_move(intChoiceAxisNo, para_temp, Single_axis_move_speed_min(intChoiceAxisNo), Single_axis_move_speed_max(intChoiceAxisNo), Single_axis_move_time_acc(intChoiceAxisNo), Single_axis_move_time_dec(intChoiceAxisNo))
			Else
				Para_OK = PCI_8154.B_8154_start_sa_move(intChoiceAxisNo, para_temp, Single_axis_move_speed_min(intChoiceAxisNo), Single_axis_move_speed_max(intChoiceAxisNo), Single_axis_move_time_acc(intChoiceAxisNo), Single_axis_move_time_dec(intChoiceAxisNo), Single_axis_move_s_vsacc(intChoiceAxisNo), Single_axis_move_s_vsdec(intChoiceAxisNo))
			End If
			' Direction comes from the board's target against the current position, with para_temp
			' reused for the position. Target 5000 with position 1200 gives 1. Equal values give
			' -1.
			Para_OK = PCI_8154.B_8154_get_target_pos(intChoiceAxisNo, target_old)
			Para_OK = PCI_8154.B_8154_get_position(intChoiceAxisNo, para_temp)
			If (target_old > para_temp) Then
				move_direction(intChoiceAxisNo) = 1
			Else
				move_direction(intChoiceAxisNo) = -1
			End If
		ElseIf (DBoolean1.GetState(3) <> 0) Then
			dist = Single_axis_move_position_rel(intChoiceAxisNo)
			' Distance 300 with button 0 becomes -300, giving direction -1. A distance of 0 also
			' gives -1.
			If e.buttonNo = 0 Then dist = -dist
			If (Single_axis_move_profile(intChoiceAxisNo) = 0) Then
				Para_OK = PCI_8154.B_8154_start_tr_move(intChoiceAxisNo, dist, Single_axis_move_speed_min(intChoiceAxisNo), Single_axis_move_speed_max(intChoiceAxisNo), Single_axis_move_time_acc(intChoiceAxisNo), Single_axis_move_time_dec(intChoiceAxisNo))
			Else
				Para_OK = PCI_8154.B_8154_start_sr_move(intChoiceAxisNo, dist, Single_axis_move_speed_min(intChoiceAxisNo), Single_axis_move_speed_max(intChoiceAxisNo), Single_axis_move_time_acc(intChoiceAxisNo), Single_axis_move_time_dec(intChoiceAxisNo), Single_axis_move_s_vsacc(intChoiceAxisNo), Single_axis_move_s_vsdec(intChoiceAxisNo))
			End If
			If (dist > 0) Then
				move_direction(intChoiceAxisNo) = 1
			Else
				move_direction(intChoiceAxisNo) = -1
			End If
		ElseIf (DBoolean1.GetState(2) <> 0) Then
			' The sign of the maximum speed picks the direction. Only the acceleration time is
			' passed because the move has no end.
			para_temp = Single_axis_move_speed_max(intChoiceAxisNo)
			If e.buttonNo = 0 Then para_temp = -para_temp
			If (Single_axis_move_profile(intChoiceAxisNo) = 0) Then
				Para_OK = B_8154_tv_move(intChoiceAxisNo, Single_axis_move_speed_min(intChoiceAxisNo), para_temp, Single_axis_move_time_acc(intChoiceAxisNo))
			Else
				Para_OK = B_8154_sv_move(intChoiceAxisNo, Single_axis_move_speed_min(intChoiceAxisNo), para_temp, Single_axis_move_time_acc(intChoiceAxisNo), Single_axis_move_s_vsacc(intChoiceAxisNo))
			End If
			If e.buttonNo = 1 Then move_direction(intChoiceAxisNo) = 1 Else move_direction(intChoiceAxisNo) = -1
		ElseIf (DBoolean1.GetState(1) <> 0) Then
			' Pulser moves take no button direction, so direction is recorded as 0.
			Para_OK = B_8154_pulser_vmove(intChoiceAxisNo, Single_axis_move_speed_max(intChoiceAxisNo))
			move_direction(intChoiceAxisNo) = 0
		ElseIf (DBoolean1.GetState(0) <> 0) Then
			para_temp = Single_axis_move_speed_max(intChoiceAxisNo)
			If e.buttonNo = 0 Then para_temp = -para_temp
			' Unchecked runs home_move with the signed speed. Checked runs home_search with the
			' absolute speed and a value parsed from HomeMove54's Text3, and CDbl throws if that
			' text is not numeric.
			If (Check1.CheckState = 0) Then
				Para_OK = PCI_8154.B_8154_home_move(intChoiceAxisNo, Single_axis_move_speed_min(intChoiceAxisNo), para_temp, Single_axis_move_time_acc(intChoiceAxisNo))
			Else
				Para_OK = B_8154_home_search(intChoiceAxisNo, Single_axis_move_speed_min(intChoiceAxisNo), System.Math.Abs(Single_axis_move_speed_max(intChoiceAxisNo)), Single_axis_move_time_acc(intChoiceAxisNo), CDbl(HomeMove54.DefInstance.Text3.Text))
			End If
			' The direction follows the signed para_temp even in the search branch, where the
			' board is given the absolute speed.
			If (para_temp > 0) Then
				move_direction(intChoiceAxisNo) = 1
			Else
				move_direction(intChoiceAxisNo) = -1
			End If
		Else
			' No mode is selected. The guard is cleared before the recursive call with state 0, so
			' the call passes the DBoolean2go check and runs the unlock block.
			MsgBox("Press 'Operation Mode' Button First")
			DBoolean2.SetState(0, 0)
			DBoolean2.SetState(1, 0)
			DBoolean2go = False
			DBoolean2_ButtonClick(DBoolean2, New AxBelbeLia._DDBooleanEvents_ButtonClickEvent(e.buttonNo, 0))
			Exit Sub
		End If
		' Clearing the guard lets Timer1_Tick resume its refresh.
		DBoolean2go = False
	End Sub

	''' <summary>
	''' The repeat loop: while in_move is 1 it waits for the axis to stop, waits the move delay and
	''' starts the next move the other way (Position1 / +Distance, then Position2 / -Distance). It
	''' touches no control; Operate54_Closed ends it.
	''' </summary>
	Private Sub Thread_repeat_mode_0()
		Dim cw As Integer
		Dim target, cur_pos As Double
		Do
			' bolInRWData is tested only on entry, so saving blocks a new repeat run but not one
			' already in progress.
			If Not bolInRWData And in_move = 1 Then
				' cw starts as the pressed button and flips after each move. Button 0 gives
				' Position2, then Position1, then Position2, and so on.
				cw = repeat_plus
				Do While in_move = 1
					' On the first pass the axis is already stopped, because the handler checked
					' motion_done, so the first move starts after one delay.
					If PCI_8154.B_8154_motion_done(repeat_axis) = 0 Then
						' The delay is passed to Sleep as milliseconds after CInt rounds it, so
						' 250.6 becomes 251. A delay of 0 or less skips the wait.
						If Single_axis_move_delay(repeat_axis) > 0 Then System.Threading.Thread.Sleep(CInt(Single_axis_move_delay(repeat_axis)))
						' Checked again after the wait, so Stop or Close during the delay starts
						' no further move.
						If in_move <> 1 Then Exit Do
						If repeat_mode_sel = 0 Then
							If cw = 1 Then target = Single_axis_move_position_abs1(repeat_axis) Else target = Single_axis_move_position_abs2(repeat_axis)
							If Single_axis_move_profile(repeat_axis) = 0 Then
								PCI_8154.B_8154_start_ta_move(repeat_axis, target, Single_axis_move_speed_min(repeat_axis), Single_axis_move_speed_max(repeat_axis), Single_axis_move_time_acc(repeat_axis), Single_axis_move_time_dec(repeat_axis))
							Else
								PCI_8154.B_8154_start_sa_move(repeat_axis, target, Single_axis_move_speed_min(repeat_axis), Single_axis_move_speed_max(repeat_axis), Single_axis_move_time_acc(repeat_axis), Single_axis_move_time_dec(repeat_axis), Single_axis_move_s_vsacc(repeat_axis), Single_axis_move_s_vsdec(repeat_axis))
							End If
							' Reuses target to hold the board's target position. The next absolute
							' pass reloads target from the array, so nothing carries over.
							PCI_8154.B_8154_get_target_pos(repeat_axis, target)
							PCI_8154.B_8154_get_position(repeat_axis, cur_pos)
							If target > cur_pos Then move_direction(repeat_axis) = 1 Else move_direction(repeat_axis) = -1
						Else
							' In relative mode, target holds a signed distance, and its sign gives
							' the direction.
							target = Single_axis_move_position_rel(repeat_axis)
							If cw <> 1 Then target = -target
							If Single_axis_move_profile(repeat_axis) = 0 Then
								PCI_8154.B_8154_start_tr_move(repeat_axis, target, Single_axis_move_speed_min(repeat_axis), Single_axis_move_speed_max(repeat_axis), Single_axis_move_time_acc(repeat_axis), Single_axis_move_time_dec(repeat_axis))
							Else
								PCI_8154.B_8154_start_sr_move(repeat_axis, target, Single_axis_move_speed_min(repeat_axis), Single_axis_move_speed_max(repeat_axis), Single_axis_move_time_acc(repeat_axis), Single_axis_move_time_dec(repeat_axis), Single_axis_move_s_vsacc(repeat_axis), Single_axis_move_s_vsdec(repeat_axis))
							End If
							If target > 0 Then move_direction(repeat_axis) = 1 Else move_direction(repeat_axis) = -1
						End If
						cw = 1 - cw
					End If
					' Polls motion_done every 10 ms while a run is active. The outer loop idles at
					' 100 ms.
					System.Threading.Thread.Sleep(10)
				Loop
			End If
			System.Threading.Thread.Sleep(100)
		Loop
	End Sub

	''' <summary>
	''' Setting in_move to 0 ends the inner loop. Abort ends the outer Do, which never exits on its
	''' own. Clearing IsLoaded makes later handler calls return at once.
	''' </summary>
	Private Sub Operate54_Closed(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Closed
		in_move = 0
		If Thread_0 IsNot Nothing Then Thread_0.Abort()
		DefInstance.IsLoaded = False
	End Sub

	''' <summary>
	''' The caption is the only record of whether the curve window is open.
	''' </summary>
	Private Sub CMD_Show_Vel_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles CMD_Show_Vel.Click
		' The caption holds the open state; Velocity54_Closed sets it back to "Show Curve".
		If (CMD_Show_Vel.Text = "Show Curve") Then
			Velocity54.DefInstance.Show()
			CMD_Show_Vel.Text = "Close Curve"
		Else
			Velocity54.DefInstance.Close()
			CMD_Show_Vel.Text = "Show Curve"
		End If
	End Sub

	Private Sub Set_Position_Bn_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Set_Position_Bn.Click
		' Text6 holds the new position; Text6_TextChanged keeps it numeric.
		PCI_8154.B_8154_set_position(intChoiceAxisNo, CDbl(Text6.Text))
		' The command position takes an integer. CInt rounds half to even, so "12.5" becomes 12
		' and "13.5" becomes 14, while set_position above receives the exact value.
		PCI_8154.B_8154_set_command(intChoiceAxisNo, CInt(CDbl(Text6.Text)))
	End Sub

	''' <summary>
	''' Accepts any numeric text. CInt rounds it, so "2.7" stores 3 and "2.5" stores 2, and that
	''' stored value is sent to the board.
	''' </summary>
	Private Sub Button1_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Button1.Click
		' "Set" beside the interrupt factor box (help text of txtint_factor).
		If Not IsNumeric(txtint_factor.Text) Then
			MsgBox("Integer Number required ")
			Exit Sub
		End If
		int_factor(intChoiceAxisNo) = CInt(txtint_factor.Text)
		Call B_8154_set_motion_int_factor(intChoiceAxisNo, int_factor(intChoiceAxisNo))
	End Sub

	''' <summary>
	''' A right click opens the help text for this box, but only once loading has finished.
	''' </summary>
	Private Sub txtint_factor_MouseDown(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.MouseEventArgs) Handles txtint_factor.MouseDown
		If DefInstance.IsLoaded = False Then Exit Sub
		If eventArgs.Button = System.Windows.Forms.MouseButtons.Right Then
			frmhelp_txt("txtint_factor")
		End If
	End Sub
End Class
