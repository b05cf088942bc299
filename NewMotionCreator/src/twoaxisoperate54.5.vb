Option Strict Off
Option Explicit On
''' <summary>
''' What the 8154 two-axis screen calls for and lacked: Load, the GO +/-, STOP, Next
''' Card / Next Axis (panel 2), Axis Reset and SVON buttons, the status timer, and the repeat
''' mode, whose worker threads Thread_0 and Thread_1 twoaxisoperate54_Closed aborts. Written from
''' the same screen of family 64 (twoaxisoperate64.2.vb, .3.vb) with the B_8154 calls that the
''' screen's help texts name (twoaxisoperate54.4.vb:236).
''' </summary>
Partial Friend Class twoaxisoperate54
	Inherits System.Windows.Forms.Form

	''' <summary>
	''' Per panel (0 = panel 1, 1 = panel 2): the axis and Absolute/Relative choice a move was
	''' started with, the repeat request (in_move 1 while repeating, STOP sets 0) and its first
	''' direction (1 = GO +).
	''' </summary>
	Private in_move(1) As Integer
	Private intChoiceAxisNoa(1) As Integer
	Private intSelectedIndexa(1) As Integer
	Private Thread_plus(1) As Integer
	Private velcityarray(1) As Double
	Private move_direction() As Integer
	Private timer1go As Boolean

	Private Sub twoaxisoperate54_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Load
		cbo_Operation_Mode_1.SelectedIndex = 1
		cbo_Operation_Mode_2.SelectedIndex = 1
		' The last card, panel 1 on its first axis and panel 2 on its second.
		intChoiceCardNo1 = MAX_CARDS_PCI_8154 - 1
		intChoiceAxisNo1 = (MAX_CARDS_PCI_8154 - 1) * 4
		intChoiceCardNo2 = MAX_CARDS_PCI_8154 - 1
		intChoiceAxisNo2 = (MAX_CARDS_PCI_8154 - 1) * 4 + 1
		' The per-axis arrays are declared without bounds; four axes per card.
		ReDim move_direction(4 * MAX_CARDS_PCI_8154)
		ReDim alm_logic(4 * MAX_CARDS_PCI_8154)
		ReDim alm_mode(4 * MAX_CARDS_PCI_8154)
		ReDim inp_logic(4 * MAX_CARDS_PCI_8154)
		ReDim inp_enable(4 * MAX_CARDS_PCI_8154)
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
		ReDim ERC_Pulse_Width(4 * MAX_CARDS_PCI_8154)
		ReDim erc_mode(4 * MAX_CARDS_PCI_8154)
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
		ReDim Single_axis_move_mode(4 * MAX_CARDS_PCI_8154)
		ReDim SVON_logic(4 * MAX_CARDS_PCI_8154)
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
		Load_Config54()
		para_flag = 1
		DisplayData()
		If Single_axis_move_speed_max(intChoiceAxisNo1) > Single_axis_move_speed_max(intChoiceAxisNo2) Then
			DChartMaxMin(Single_axis_move_speed_max(intChoiceAxisNo1))
		Else
			DChartMaxMin(Single_axis_move_speed_max(intChoiceAxisNo2))
		End If
		para_flag = 0
		Thread_0.IsBackground = True
		Thread_1.IsBackground = True
		Thread_0.Start()
		Thread_1.Start()
		DefInstance.IsLoaded = True
	End Sub

	''' <summary>
	''' Index 0 is panel 1 and 1 is panel 2; plus 1 is GO + and 0 is GO -. Absolute moves go to
	''' Position1 (+) or Position2 (-), relative moves by +Distance or -Distance; profile 0 is the
	''' T-curve. In repeat mode nothing starts here: the panel's worker thread runs the moves.
	''' </summary>
	Sub stratmove(ByVal Index As Integer, ByVal plus As Integer)
		Dim ax As Integer
		If Index = 0 Then
			intChoiceAxisNoa(Index) = intChoiceAxisNo1
			intSelectedIndexa(Index) = cbo_Operation_Mode_1.SelectedIndex
		Else
			intChoiceAxisNoa(Index) = intChoiceAxisNo2
			intSelectedIndexa(Index) = cbo_Operation_Mode_2.SelectedIndex
		End If
		ax = intChoiceAxisNoa(Index)
		If PCI_8154.B_8154_motion_done(ax) <> 0 Then
			MsgBox("Axis is Not Ready or In moving")
			Call StopPanel(Index)
			Exit Sub
		End If
		If in_move(Index) <> 0 Then
			MsgBox("In repreat mode moving")
			Exit Sub
		End If
		If Single_axis_move_repeat_mode(ax) <> 0 Then
			Thread_plus(Index) = plus
			in_move(Index) = 1
		Else
			Call StartLeg(ax, intSelectedIndexa(Index), plus)
		End If
	End Sub

	''' <summary>
	''' Starts one move of axis ax: mode 0 absolute, 1 relative; plus 1 toward Position1 / +Distance.
	''' </summary>
	Private Sub StartLeg(ByVal ax As Integer, ByVal mode As Integer, ByVal plus As Integer)
		Dim target, cur_pos As Double
		If mode = 0 Then
			If plus = 1 Then target = Single_axis_move_position_abs1(ax) Else target = Single_axis_move_position_abs2(ax)
			If Single_axis_move_profile(ax) = 0 Then
				PCI_8154.B_8154_start_ta_move(ax, target, Single_axis_move_speed_min(ax), Single_axis_move_speed_max(ax), Single_axis_move_time_acc(ax), Single_axis_move_time_dec(ax))
			Else
				PCI_8154.B_8154_start_sa_move(ax, target, Single_axis_move_speed_min(ax), Single_axis_move_speed_max(ax), Single_axis_move_time_acc(ax), Single_axis_move_time_dec(ax), Single_axis_move_s_vsacc(ax), Single_axis_move_s_vsdec(ax))
			End If
			PCI_8154.B_8154_get_target_pos(ax, target)
			PCI_8154.B_8154_get_position(ax, cur_pos)
			If target > cur_pos Then move_direction(ax) = 1 Else move_direction(ax) = -1
		Else
			target = Single_axis_move_position_rel(ax)
			If plus <> 1 Then target = -target
			If Single_axis_move_profile(ax) = 0 Then
				PCI_8154.B_8154_start_tr_move(ax, target, Single_axis_move_speed_min(ax), Single_axis_move_speed_max(ax), Single_axis_move_time_acc(ax), Single_axis_move_time_dec(ax))
			Else
				PCI_8154.B_8154_start_sr_move(ax, target, Single_axis_move_speed_min(ax), Single_axis_move_speed_max(ax), Single_axis_move_time_acc(ax), Single_axis_move_time_dec(ax), Single_axis_move_s_vsacc(ax), Single_axis_move_s_vsdec(ax))
			End If
			If target > 0 Then move_direction(ax) = 1 Else move_direction(ax) = -1
		End If
	End Sub

	''' <summary>
	''' The repeat loop of one panel: while in_move is 1 it waits for the axis to stop, waits the
	''' move delay, and starts the next move the other way (GO + first to Position1 / +Distance).
	''' It touches no control; twoaxisoperate54_Closed aborts it.
	''' </summary>
	Private Sub Thread_repeat_mode(ByVal y As Integer)
		Dim ax, cw As Integer
		Do
			If Not bolInRWData And in_move(y) = 1 Then
				ax = intChoiceAxisNoa(y)
				cw = Thread_plus(y)
				Do While in_move(y) = 1
					If PCI_8154.B_8154_motion_done(ax) = 0 Then
						If Single_axis_move_delay(ax) > 0 Then System.Threading.Thread.Sleep(CInt(Single_axis_move_delay(ax)))
						If in_move(y) <> 1 Then Exit Do
						Call StartLeg(ax, intSelectedIndexa(y), cw)
						cw = 1 - cw
					End If
					System.Threading.Thread.Sleep(10)
				Loop
			End If
			System.Threading.Thread.Sleep(100)
		Loop
	End Sub

	Sub Thread_repeat_mode_0()
		Thread_repeat_mode(0)
	End Sub

	Sub Thread_repeat_mode_1()
		Thread_repeat_mode(1)
	End Sub

	''' <summary>
	''' Locks (go = True) or unlocks a panel's controls while its axis moves.
	''' </summary>
	Private Sub LockPanel(ByVal Index As Integer, ByVal go As Boolean)
		If Index = 0 Then
			Next_Card_1.Enabled = Not go
			Next_Axis_1.Enabled = Not go
			Frame6.Enabled = Not go
			cmd_GO_UP_1.Enabled = Not go
			cmd_GO_DOWN_1.Enabled = Not go
		Else
			Next_Card_2.Enabled = Not go
			Next_Axis_2.Enabled = Not go
			Frame8.Enabled = Not go
			cmd_GO_UP_2.Enabled = Not go
			cmd_GO_DOWN_2.Enabled = Not go
		End If
		Save_Config.Enabled = Not go
		Close_Renamed.Enabled = Not go
	End Sub

	Private Sub StopPanel(ByVal Index As Integer)
		Dim ax As Integer
		If Index = 0 Then ax = intChoiceAxisNo1 Else ax = intChoiceAxisNo2
		in_move(Index) = 0
		If PCI_8154.B_8154_motion_done(ax) = 14 Then
			PCI_8154.B_8154_emg_stop(ax)
		Else
			PCI_8154.B_8154_sd_stop(ax, Single_axis_move_time_dec(ax))
		End If
		Call LockPanel(Index, False)
	End Sub

	Private Sub cmd_GO_UP_1_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmd_GO_UP_1.Click
		Call LockPanel(0, True)
		Me.stratmove(0, 1)
	End Sub

	Private Sub cmd_GO_DOWN_1_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmd_GO_DOWN_1.Click
		Call LockPanel(0, True)
		Me.stratmove(0, 0)
	End Sub

	Private Sub cmd_STOP_1_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmd_STOP_1.Click
		Call StopPanel(0)
	End Sub

	Private Sub cmd_GO_UP_2_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmd_GO_UP_2.Click
		Call LockPanel(1, True)
		Me.stratmove(1, 1)
	End Sub

	Private Sub cmd_GO_DOWN_2_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmd_GO_DOWN_2.Click
		Call LockPanel(1, True)
		Me.stratmove(1, 0)
	End Sub

	Private Sub cmd_STOP_2_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmd_STOP_2.Click
		Call StopPanel(1)
	End Sub

	Private Sub Next_Card_2_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Next_Card_2.Click
		If Not DefInstance.IsLoaded Then Exit Sub
		para_flag = 1
		intChoiceCardNo = intChoiceCardNo2
		intChoiceAxisNo = intChoiceAxisNo2
		Call NextChoiceCardNo(CARDS_PCI_8154_Status)
		If intChoiceCardNo1 = intChoiceCardNo And intChoiceAxisNo1 = intChoiceAxisNo Then
			Call NextChoiceCardNo(CARDS_PCI_8154_Status)
		End If
		intChoiceCardNo2 = intChoiceCardNo
		intChoiceAxisNo2 = intChoiceAxisNo
		DisplayData()
		para_flag = 0
	End Sub

	Private Sub Next_Axis_2_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Next_Axis_2.Click
		If Not DefInstance.IsLoaded Then Exit Sub
		para_flag = 1
		intChoiceCardNo = intChoiceCardNo2
		intChoiceAxisNo = intChoiceAxisNo2
		Call NextCoiceAxisNo(CARDS_PCI_8154_Status)
		If intChoiceCardNo1 = intChoiceCardNo And intChoiceAxisNo1 = intChoiceAxisNo Then
			Call NextCoiceAxisNo(CARDS_PCI_8154_Status)
		End If
		intChoiceCardNo2 = intChoiceCardNo
		intChoiceAxisNo2 = intChoiceAxisNo
		DisplayData()
		para_flag = 0
	End Sub

	Private Sub Button1_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Button1.Click
		' "Axis Reset": position and command to 0 (help text of Button1).
		PCI_8154.B_8154_set_position(intChoiceAxisNo1, 0)
		PCI_8154.B_8154_set_command(intChoiceAxisNo1, 0)
	End Sub

	Private Sub Button2_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Button2.Click
		PCI_8154.B_8154_set_position(intChoiceAxisNo2, 0)
		PCI_8154.B_8154_set_command(intChoiceAxisNo2, 0)
	End Sub

	Private Sub Repeat_Mode_OFF_1_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Repeat_Mode_OFF_1.CheckedChanged
		' As Repeat_Mode_OFF_2_CheckedChanged, for panel 1.
		If Not DefInstance.IsLoaded Then Exit Sub
		If sender.Checked Then Single_axis_move_repeat_mode(intChoiceAxisNo1) = 0
	End Sub

	Private Sub Repeat_Mode_ON_1_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Repeat_Mode_ON_1.CheckedChanged
		If Not DefInstance.IsLoaded Then Exit Sub
		If sender.Checked Then Single_axis_move_repeat_mode(intChoiceAxisNo1) = 1
	End Sub

	Private Sub grp_SVON_logic_A_0_CheckedChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles grp_SVON_logic_A_0.CheckedChanged
		If Not DefInstance.IsLoaded Or para_flag = 1 Or Not eventSender.Checked Then Exit Sub
		SVON_logic(intChoiceAxisNo1) = 0
		PCI_8154.B_8154_set_servo(intChoiceAxisNo1, SVON_logic(intChoiceAxisNo1))
	End Sub

	Private Sub grp_SVON_logic_A_1_CheckedChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles grp_SVON_logic_A_1.CheckedChanged
		If Not DefInstance.IsLoaded Or para_flag = 1 Or Not eventSender.Checked Then Exit Sub
		SVON_logic(intChoiceAxisNo1) = 1
		PCI_8154.B_8154_set_servo(intChoiceAxisNo1, SVON_logic(intChoiceAxisNo1))
	End Sub

	Private Sub grp_SVON_logic_B_0_CheckedChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles grp_SVON_logic_B_0.CheckedChanged
		If Not DefInstance.IsLoaded Or para_flag = 1 Or Not eventSender.Checked Then Exit Sub
		SVON_logic(intChoiceAxisNo2) = 0
		PCI_8154.B_8154_set_servo(intChoiceAxisNo2, SVON_logic(intChoiceAxisNo2))
	End Sub

	Private Sub grp_SVON_logic_B_1_CheckedChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles grp_SVON_logic_B_1.CheckedChanged
		If Not DefInstance.IsLoaded Or para_flag = 1 Or Not eventSender.Checked Then Exit Sub
		SVON_logic(intChoiceAxisNo2) = 1
		PCI_8154.B_8154_set_servo(intChoiceAxisNo2, SVON_logic(intChoiceAxisNo2))
	End Sub

	''' <summary>
	''' Shows each panel's io lamps, signed speed (also plotted), command and status, and unlocks
	''' a panel whose single move has ended (as twoaxisoperate64.3.vb:61).
	''' </summary>
	Private Sub Timer1_Tick(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Timer1.Tick
		On Error GoTo merror
		If Not DefInstance.IsLoaded Or timer1go Then Exit Sub
		timer1go = True
		Dim Cpos, ioStatus, i, b As Integer
		Dim Speed As Double
		Dim lamps() As AxBelbeLia.AxDBoolean = {DBoolean5, DBoolean8}
		Dim axes() As Integer = {intChoiceAxisNo1, intChoiceAxisNo2}
		Dim cmds() As System.Windows.Forms.TextBox = {Command_Position_1, Command_Position_2}
		Dim vels() As System.Windows.Forms.TextBox = {Show_Vel_1, Show_Vel_2}
		Dim stats() As System.Windows.Forms.TextBox = {txtMostat1, txtMostat2}
		Dim offs() As System.Windows.Forms.RadioButton = {Repeat_Mode_OFF_1, Repeat_Mode_OFF_2}
		Dim ups() As System.Windows.Forms.Button = {cmd_GO_UP_1, cmd_GO_UP_2}
		For i = 0 To 1
			PCI_8154.B_8154_get_io_status(axes(i), ioStatus)
			' Lamps left to right RDY, ALM, +EL, -EL, ORG, DIR, EMG, PCS, ERC, EZ, CLR, LTC, SD, INP,
			' SVON: io status bits 0 to 14 in cells 14 to 0 (a row counts from the right).
			For b = 0 To 14
				lamps(i).SetState(14 - b, CShort((ioStatus >> b) And 1))
			Next b
			PCI_8154.B_8154_get_current_speed(axes(i), Speed)
			velcityarray(i) = Speed * move_direction(axes(i))
			vels(i).Text = CStr(velcityarray(i))
			PCI_8154.B_8154_get_command(axes(i), Cpos)
			cmds(i).Text = Str(Cpos)
			stats(i).Text = Check_io_sts(PCI_8154.B_8154_motion_done(axes(i)))
			If offs(i).Checked And PCI_8154.B_8154_motion_done(axes(i)) = 0 And Not ups(i).Enabled And in_move(i) = 0 Then
				Call LockPanel(i, False)
			End If
		Next i
		DChart1.PlotCharts(velcityarray, 2)
		timer1go = False
		Exit Sub
merror:
		timer1go = False
	End Sub
End Class
