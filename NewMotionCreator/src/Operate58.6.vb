Option Strict Off
Option Explicit On
Imports VB = Microsoft.VisualBasic
Partial Friend Class Operate58
	Inherits System.Windows.Forms.Form

	''' <summary>
	''' The repeat run Thread_0 drives (as Operate54's Thread_repeat_mode_0): its axis, mode (0
	''' absolute, 1 relative) and first direction (move button 1 forward, 0 backward).
	''' </summary>
	Private Thread_0 As System.Threading.Thread
	Private repeat_axis, repeat_mode_sel, repeat_plus As Integer

	''' <summary>
	''' Starts on the first axis of the last card (eight axes per card), sizes the per-axis arrays
	''' for every card, reads the INI files and fills the panel. IsLoaded is set last.
	''' </summary>
	Private Sub Operate58_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Load
		' This window is the one the handlers, the curve window and IsLoaded refer to.
		DefInstance = Me
		Dim n As Integer = 8 * MAX_CARDS_PCI_8158
		intChoiceCardNo = MAX_CARDS_PCI_8158 - 1
		intChoiceAxisNo = (MAX_CARDS_PCI_8158 - 1) * 8
		ReDim alm_logic(n), alm_mode(n), inp_logic(n), inp_enable(n), SVON_logic(n), LIMIT_Logic(n)
		ReDim org_logic(n), ez_logic(n), ez_count(n), Home_mode(n), ERC_Out(n), ltc_logic(n), ltc_src(n)
		ReDim pcs_logic(n), erc_logic(n), ERC_Pulse_Width(n), erc_mode(n), sd_logic(n), sd_enable(n)
		ReDim sd_mode(n), sd_latch(n), PLS_outmode(n), Feedback_Src(n), PLS_Iptmode(n), PLS_logic(n)
		ReDim move_ratio(n), INT_enable(n), int_factor(n), Soft_Limit_enable(n), Soft_Limit_mode(n)
		ReDim Limit_mode(n), PLUS_Limit(n), NEG_Limit(n), FA_Speed(n), Speed_range(n), Fix_speed_flag(n)
		ReDim Single_axis_move_profile(n), Single_axis_move_mode(n), Single_axis_move_repeat_mode(n)
		ReDim Single_axis_move_position_abs1(n), Single_axis_move_position_abs2(n), Single_axis_move_position_rel(n)
		ReDim Single_axis_move_speed_min(n), Single_axis_move_speed_max(n), Single_axis_move_time_acc(n)
		ReDim Single_axis_move_time_dec(n), Single_axis_move_s_vsacc(n), Single_axis_move_s_vsdec(n)
		ReDim Single_axis_move_delay(n), Manual_Pulser_move_input_mode(n), Manual_Pulser_move_input_inverse(n)
		Load_Config58()

		para_flag = 1
		Call DisplayData()
		para_flag = 0
		Thread_0 = New System.Threading.Thread(AddressOf Thread_repeat_mode_0)
		Thread_0.IsBackground = True
		Thread_0.Start()
		DefInstance.IsLoaded = True
	End Sub

	Private Sub Operate58_Closed(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Me.Closed
		' A screen that was never loaded (the program's exit closes every child) has no settings.
		If Single_axis_move_time_dec Is Nothing Then
		ElseIf (Text7.Text = "Wait INP") Then
			B_8158_emg_stop(intChoiceAxisNo)
		Else
			B_8158_sd_stop(intChoiceAxisNo, Single_axis_move_time_dec(intChoiceAxisNo))
		End If
		Velocity58.DefInstance.Close()
		SpeedProfile58b.DefInstance.Close()
		CMD_Show_Vel.Text = "Show Curve"
		bolOperate58a = False
		in_move = 0
		If Thread_0 IsNot Nothing Then Thread_0.Abort()
		DefInstance.IsLoaded = False
	End Sub

	Private Sub CMD_Show_Vel_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles CMD_Show_Vel.Click
		If (CMD_Show_Vel.Text = "Show Curve") Then
			Velocity58.DefInstance.Show()
			CMD_Show_Vel.Text = "Close Curve"
		Else
			Velocity58.DefInstance.Close()
			CMD_Show_Vel.Text = "Show Curve"
		End If
	End Sub

	Private Sub Set_Position_Bn_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Set_Position_Bn.Click
		If Not IsNumeric(Text6.Text) Then
			MsgBox("Float Number required ")
			Exit Sub
		End If
		B_8158_set_position(intChoiceAxisNo, CDbl(Text6.Text))
		B_8158_set_command(intChoiceAxisNo, CInt(CDbl(Text6.Text)))
		B_8158_reset_error_counter(intChoiceAxisNo)
		B_8158_reset_target_pos(intChoiceAxisNo, CDbl(Text6.Text))
	End Sub

	''' <summary>
	''' The "Set" button of the INT Status frame sends the interrupt factor typed in txtint_factor.
	''' </summary>
	Private Sub Button1_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Button1.Click
		If Not IsNumeric(txtint_factor.Text) Then
			MsgBox("Integer Number required ")
			Exit Sub
		End If
		int_factor(intChoiceAxisNo) = CInt(txtint_factor.Text)
		B_8158_set_motion_int_factor(intChoiceAxisNo, int_factor(intChoiceAxisNo))
	End Sub

	Private Sub Set_FA_Speed_MouseDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Set_FA_Speed.MouseDown
		If DefInstance.IsLoaded = False Then Exit Sub
		If e.Button = System.Windows.Forms.MouseButtons.Right Then
			frmhelp_txt("Set_FA_Speed")
		End If
	End Sub

	Private Sub txtint_factor_MouseDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles txtint_factor.MouseDown
		If DefInstance.IsLoaded = False Then Exit Sub
		If e.Button = System.Windows.Forms.MouseButtons.Right Then
			frmhelp_txt("txtint_factor")
		End If
	End Sub

	''' <summary>
	''' Mode select: button 0 home (opens HomeMove58), 1 pulser (opens MPconfig58), 2 continuous,
	''' 3 relative, 4 absolute. A mode is taken only when exactly one button is down.
	''' </summary>
	Private Sub DBoolean1_ButtonClick(ByVal sender As System.Object, ByVal e As AxBelbeLia._DDBooleanEvents_ButtonClickEvent) Handles DBoolean1.ButtonClick
		If Not DefInstance.IsLoaded Then Exit Sub
		If para_flag = 1 Then Exit Sub
		If (e.state = 1) Then
			DBoolean2.ControlMode = BelbeLia.enumCtrlMode.dbControl
			DBoolean2.BackColor = System.Drawing.ColorTranslator.FromOle(&HFF8080)
			DBoolean2.TopColor = System.Drawing.ColorTranslator.FromOle(&HFFC0C0)
		Else
			DBoolean2.ControlMode = BelbeLia.enumCtrlMode.dbIndicator
			DBoolean2.BackColor = System.Drawing.ColorTranslator.FromOle(&HC0C0C0)
			DBoolean2.TopColor = System.Drawing.ColorTranslator.FromOle(&HC0C0C0)
			Exit Sub
		End If
		If (e.buttonNo > 4) Then Exit Sub
		Dim bo0, bo1, bo2, bo3, bo4 As Boolean
		bo0 = DBoolean1.GetState(0)
		bo1 = DBoolean1.GetState(1)
		bo2 = DBoolean1.GetState(2)
		bo3 = DBoolean1.GetState(3)
		bo4 = DBoolean1.GetState(4)
		If (bo0 And (Not bo1) And (Not bo2) And (Not bo3) And (Not bo4)) Then
			CMD_Speed_Profile.Enabled = False
			Play_Key2.Text = "Home Move-"
			Play_Key1.Text = "Home Move+"
			Single_axis_move_mode(intChoiceAxisNo) = 4
			HomeMove58.DefInstance.ShowDialog()
		ElseIf ((Not bo0) And (bo1) And (Not bo2) And (Not bo3) And (Not bo4)) Then
			CMD_Speed_Profile.Enabled = False
			Single_axis_move_mode(intChoiceAxisNo) = 3
			MPconfig58.DefInstance.ShowDialog()
		ElseIf ((Not bo0) And (Not bo1) And (bo2) And (Not bo3) And (Not bo4)) Then
			CMD_Speed_Profile.Enabled = False
			Single_axis_move_mode(intChoiceAxisNo) = 2
			Play_Key2.Text = "Backward Move"
			Play_Key1.Text = "Forward Move"
		ElseIf ((Not bo0) And (Not bo1) And (Not bo2) And (bo3) And (Not bo4)) Then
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
	''' The start buttons: button 1 moves forward (to Position1), button 0 backward (to
	''' Position2), in the mode DBoolean1 selects, with the T or S profile. Releasing a button
	''' unlocks the panel again.
	''' </summary>
	Private Sub DBoolean2_ButtonClick(ByVal sender As System.Object, ByVal e As AxBelbeLia._DDBooleanEvents_ButtonClickEvent) Handles DBoolean2.ButtonClick
		If Not DefInstance.IsLoaded Then Exit Sub
		Dim dir As Integer
		If (DBoolean2go = True) Then Exit Sub
		DBoolean2go = True
		If (e.buttonNo > 1) Then
			DBoolean2go = False
			Exit Sub
		End If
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

		' 8158: motion_done gives 0 when the axis is stopped.
		If (B_8158_motion_done(intChoiceAxisNo) <> 0) Then
			Velocity58.DefInstance.TopMost = False
			MsgBox("Axis is Not Ready or In moving")
			Velocity58.DefInstance.TopMost = True
			DBoolean2.SetState(0, 0)
			DBoolean2.SetState(1, 0)
			DBoolean2go = False
			Exit Sub
		End If

		If ((DBoolean1.GetState(4) <> 0) Or (DBoolean1.GetState(3) <> 0)) And Single_axis_move_repeat_mode(intChoiceAxisNo) <> 0 Then
			' Repeat mode starts no move here: Thread_0 runs the moves until Stop.
			repeat_axis = intChoiceAxisNo
			If DBoolean1.GetState(4) <> 0 Then repeat_mode_sel = 0 Else repeat_mode_sel = 1
			repeat_plus = e.buttonNo
			in_move = 1
			DBoolean2go = False
			Exit Sub
		End If
		If (DBoolean1.GetState(4) <> 0) Then
			Start_Point_Move(intChoiceAxisNo, 0, e.buttonNo = 1)
		ElseIf (DBoolean1.GetState(3) <> 0) Then
			Start_Point_Move(intChoiceAxisNo, 1, e.buttonNo = 1)
		ElseIf (DBoolean1.GetState(2) <> 0) Then
			' Continuous: forward at the set speeds, backward with both speeds negated.
			If (e.buttonNo = 1) Then dir = 1 Else dir = -1
			If (Single_axis_move_profile(intChoiceAxisNo) = 0) Then
				B_8158_tv_move(intChoiceAxisNo, dir * Single_axis_move_speed_min(intChoiceAxisNo), dir * Single_axis_move_speed_max(intChoiceAxisNo), Single_axis_move_time_acc(intChoiceAxisNo))
			Else
				B_8158_sv_move(intChoiceAxisNo, dir * Single_axis_move_speed_min(intChoiceAxisNo), dir * Single_axis_move_speed_max(intChoiceAxisNo), Single_axis_move_time_acc(intChoiceAxisNo), Single_axis_move_s_vsacc(intChoiceAxisNo))
			End If
			move_direction(intChoiceAxisNo) = dir
		ElseIf (DBoolean1.GetState(1) <> 0) Then
			B_8158_pulser_vmove(intChoiceAxisNo, Single_axis_move_speed_max(intChoiceAxisNo))
			move_direction(intChoiceAxisNo) = 0
		ElseIf (DBoolean1.GetState(0) <> 0) Then
			' Home: home_move, or with AT checked a home search (forward positive, backward negative
			' speed) with the ORG offset of the home setup.
			If (Check1.CheckState = 0) Then
				B_8158_home_move(intChoiceAxisNo, Single_axis_move_speed_min(intChoiceAxisNo), Single_axis_move_speed_max(intChoiceAxisNo), Single_axis_move_time_acc(intChoiceAxisNo))
			Else
				If (e.buttonNo = 1) Then dir = 1 Else dir = -1
				B_8158_home_search(intChoiceAxisNo, Single_axis_move_speed_min(intChoiceAxisNo), dir * System.Math.Abs(Single_axis_move_speed_max(intChoiceAxisNo)), Single_axis_move_time_acc(intChoiceAxisNo), CDbl(HomeMove58.DefInstance.Text3.Text))
			End If
			If (Check1.CheckState <> 0) Then
				move_direction(intChoiceAxisNo) = dir
			ElseIf (Single_axis_move_speed_max(intChoiceAxisNo) > 0) Then
				move_direction(intChoiceAxisNo) = 1
			Else
				move_direction(intChoiceAxisNo) = -1
			End If
		Else
			Velocity58.DefInstance.TopMost = False
			MsgBox("Press 'Operation Mode' Button First")
			Velocity58.DefInstance.TopMost = True
			DBoolean2.SetState(0, 0)
			DBoolean2.SetState(1, 0)
			DBoolean2go = False
			DBoolean2_ButtonClick(DBoolean2, New AxBelbeLia._DDBooleanEvents_ButtonClickEvent(e.buttonNo, 0))
		End If
		DBoolean2go = False
	End Sub

	''' <summary>
	''' Starts one move of the axis with its stored speeds and profile, as the play keys and the repeat
	''' loop do: absolute (Sel 0) forward to Position1, backward to Position2; relative (Sel 1) forward
	''' by +Distance, backward by -Distance. move_direction follows the move.
	''' </summary>
	Private Sub Start_Point_Move(ByVal axis As Integer, ByVal Sel As Integer, ByVal Forward As Boolean)
		Dim target, cur_pos As Double
		If Sel = 0 Then
			If Forward Then target = Single_axis_move_position_abs1(axis) Else target = Single_axis_move_position_abs2(axis)
			If Single_axis_move_profile(axis) = 0 Then
				B_8158_start_ta_move(axis, target, Single_axis_move_speed_min(axis), Single_axis_move_speed_max(axis), Single_axis_move_time_acc(axis), Single_axis_move_time_dec(axis))
			Else
				B_8158_start_sa_move(axis, target, Single_axis_move_speed_min(axis), Single_axis_move_speed_max(axis), Single_axis_move_time_acc(axis), Single_axis_move_time_dec(axis), Single_axis_move_s_vsacc(axis), Single_axis_move_s_vsdec(axis))
			End If
			B_8158_get_target_pos(axis, target)
			B_8158_get_position(axis, cur_pos)
			If target > cur_pos Then move_direction(axis) = 1 Else move_direction(axis) = -1
		Else
			If Forward Then target = Single_axis_move_position_rel(axis) Else target = -Single_axis_move_position_rel(axis)
			If Single_axis_move_profile(axis) = 0 Then
				B_8158_start_tr_move(axis, target, Single_axis_move_speed_min(axis), Single_axis_move_speed_max(axis), Single_axis_move_time_acc(axis), Single_axis_move_time_dec(axis))
			Else
				B_8158_start_sr_move(axis, target, Single_axis_move_speed_min(axis), Single_axis_move_speed_max(axis), Single_axis_move_time_acc(axis), Single_axis_move_time_dec(axis), Single_axis_move_s_vsacc(axis), Single_axis_move_s_vsdec(axis))
			End If
			If target > 0 Then move_direction(axis) = 1 Else move_direction(axis) = -1
		End If
	End Sub

	''' <summary>
	''' The repeat loop: while in_move is 1 it waits for the axis to stop, waits the move delay and
	''' starts the next move the other way (Position1 / +Distance, then Position2 / -Distance). It
	''' touches no control; Operate58_Closed ends it.
	''' </summary>
	Private Sub Thread_repeat_mode_0()
		Dim cw As Integer
		Do
			If Not bolInRWData And in_move = 1 Then
				cw = repeat_plus
				Do While in_move = 1
					If B_8158_motion_done(repeat_axis) = 0 Then
						If Single_axis_move_delay(repeat_axis) > 0 Then System.Threading.Thread.Sleep(CInt(Single_axis_move_delay(repeat_axis)))
						If in_move <> 1 Then Exit Do
						Start_Point_Move(repeat_axis, repeat_mode_sel, cw = 1)
						cw = 1 - cw
					End If
					System.Threading.Thread.Sleep(10)
				Loop
			End If
			System.Threading.Thread.Sleep(100)
		Loop
	End Sub

	Private Sub DO_B_Set_ButtonClick(ByVal sender As System.Object, ByVal e As AxBelbeLia._DDBooleanEvents_ButtonClickEvent) Handles DO_B_Set.ButtonClick
		If Not DefInstance.IsLoaded Then Exit Sub
		' Button n drives general output bit n of the card, as Operate02's does.
		Dim Do_Data As Integer
		Call B_8158_get_gpio_output(intChoiceCardNo, Do_Data)
		If e.state = 0 Then
			Do_Data = Do_Data And Not (2 ^ e.buttonNo)
		Else
			Do_Data = Do_Data Or (2 ^ e.buttonNo)
		End If
		Call B_8158_set_gpio_output(intChoiceCardNo, Do_Data)
	End Sub
End Class
