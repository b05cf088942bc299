Option Strict Off
Option Explicit On
''' <summary>
''' What the 8154 four-axis screen calls for and lacked: Load, the GO +/-, STOP, Next
''' Card / Next Axis (panels 2 to 4) and Axis Reset buttons, the settings of panels 3 and 4 and
''' the others no piece handled, SVON, the status timer, and the repeat mode: panel 1 runs in the
''' screen's own Thread_repeat_mode_0 (fouraxisoperate54.5.vb), panels 2 to 4 in the same loop
''' written per panel; fouraxisoperate54_Closed aborts the four threads. Written from the same
''' screen of family 58 (fouraxisoperate58.4.vb, .5.vb, .12.vb, .13.vb) with the B_8154 calls.
''' </summary>
Partial Friend Class fouraxisoperate54
	Inherits System.Windows.Forms.Form

	''' <summary>
	''' The control of panel p (1 to 4) named prefix & p, e.g. P("cmd_GO_UP_", 3).
	''' </summary>
	Private Function P(ByVal prefix As String, ByVal panel As Integer) As Object
		' Controls.Find searches child containers too (True) and returns an array, of which the
		' first match is taken. If no control has the name, indexing element 0 throws. The result
		' is Object, so callers read Enabled, Text or Checked through late binding, which Option
		' Strict Off allows.
		Return Me.Controls.Find(prefix & panel, True)(0)
	End Function

	''' <summary>
	''' Any value other than 1, 2 or 3, including 0 or 5, returns panel 4's axis.
	''' </summary>
	Private Function PanelAxis(ByVal panel As Integer) As Integer
		Select Case panel
			Case 1 : Return intChoiceAxisNo1
			Case 2 : Return intChoiceAxisNo2
			Case 3 : Return intChoiceAxisNo3
			Case Else : Return intChoiceAxisNo4
		End Select
	End Function

	Private Sub fouraxisoperate54_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Load
		Dim i As Integer
		' Index 1 is relative mode in StartLeg (0 is absolute), so every panel opens in relative
		' mode.
		cbo_Operation_Mode_1.SelectedIndex = 1
		cbo_Operation_Mode_2.SelectedIndex = 1
		cbo_Operation_Mode_3.SelectedIndex = 1
		cbo_Operation_Mode_4.SelectedIndex = 1
		' The last card, panels 1 to 4 on its four axes.
		intChoiceCardNo1 = MAX_CARDS_PCI_8154 - 1
		' Axis number = card × 4 + position on the card. With MAX_CARDS_PCI_8154 = 2, all panels
		' sit on card 1, on axes 4, 5, 6 and 7.
		intChoiceAxisNo1 = (MAX_CARDS_PCI_8154 - 1) * 4
		intChoiceCardNo2 = MAX_CARDS_PCI_8154 - 1
		intChoiceAxisNo2 = (MAX_CARDS_PCI_8154 - 1) * 4 + 1
		intChoiceCardNo3 = MAX_CARDS_PCI_8154 - 1
		intChoiceAxisNo3 = (MAX_CARDS_PCI_8154 - 1) * 4 + 2
		intChoiceCardNo4 = MAX_CARDS_PCI_8154 - 1
		intChoiceAxisNo4 = (MAX_CARDS_PCI_8154 - 1) * 4 + 3
		' Per-panel slots 0 to 3, and the per-axis arrays (declared without bounds), four axes
		' per card.
		ReDim in_move(3)
		ReDim velcityarray(3)
		ReDim intChoiceAxisNoa(3)
		ReDim intSelectedIndexa(3)
		' ReDim without Preserve clears the arrays. The upper bound 4 × MAX_CARDS_PCI_8154 gives
		' indices 0 to 8 for two cards, which covers axes 0 to 7. Load_Config54 and DisplayData
		' run after this, so they work on the resized arrays.
		ReDim move_direction(4 * MAX_CARDS_PCI_8154)
		ReDim alm_logic(4 * MAX_CARDS_PCI_8154)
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
		ReDim Soft_Limit_value_P(4 * MAX_CARDS_PCI_8154)
		ReDim Soft_Limit_value_N(4 * MAX_CARDS_PCI_8154)
		ReDim Limit_mode(4 * MAX_CARDS_PCI_8154)
		ReDim PLUS_Limit(4 * MAX_CARDS_PCI_8154)
		ReDim NEG_Limit(4 * MAX_CARDS_PCI_8154)
		ReDim FA_Speed(4 * MAX_CARDS_PCI_8154)
		ReDim Speed_range(4 * MAX_CARDS_PCI_8154)
		ReDim Fix_speed_flag(4 * MAX_CARDS_PCI_8154)
		ReDim Single_axis_move_profile(4 * MAX_CARDS_PCI_8154)
		ReDim Single_axis_move_mode(4 * MAX_CARDS_PCI_8154)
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
		' While para_flag is 1, StoreSetting and the SVON handler exit, so the values DisplayData
		' writes into the boxes are not stored back or sent to the card.
		para_flag = 1
		DisplayData()
		Call ChartRange()
		para_flag = 0
		' Background threads do not keep the process alive. Each Thread object can be started only
		' once, so running Load a second time on the same instance would throw
		' ThreadStateException.
		For Each t As System.Threading.Thread In New System.Threading.Thread() {Thread_0, Thread_1, Thread_2, Thread_3}
			t.IsBackground = True
			t.Start()
		Next
		' This is set last, so every handler guarded by IsLoaded, including the repeat and curve
		' handlers that do not check para_flag, ignores the events raised during loading.
		DefInstance.IsLoaded = True
	End Sub

	''' <summary>
	''' The chart is scaled to the largest maximum velocity of the four panels.
	''' </summary>
	Private Sub ChartRange()
		Dim i As Integer
		Dim vmax As Double = 0
		For i = 1 To 4
			' Takes the largest absolute maximum speed; for example 1000, -3000, 500 and 0 give
			' 3000. It stays 0 if every panel is 0.
			If System.Math.Abs(Single_axis_move_speed_max(PanelAxis(i))) > vmax Then vmax = System.Math.Abs(Single_axis_move_speed_max(PanelAxis(i)))
		Next i
		DChartMaxMin(vmax)
	End Sub

	''' <summary>
	''' Index 0 to 3 is panel 1 to 4; plus 1 is GO + and 0 is GO -. Absolute moves go to Position1
	''' (+) or Position2 (-), relative moves by +Distance or -Distance; profile 0 is the T-curve.
	''' In repeat mode nothing starts here: the panel's worker thread runs the moves.
	''' </summary>
	Public Sub stratmove(ByVal Index As Integer, ByVal plus As Integer)
		Dim ax As Integer
		' The axis and mode are kept in slot arrays because the panel's worker thread reads them,
		' not the controls.
		intChoiceAxisNoa(Index) = PanelAxis(Index + 1)
		intSelectedIndexa(Index) = P("cbo_Operation_Mode_", Index + 1).SelectedIndex
		ax = intChoiceAxisNoa(Index)
		' Any nonzero done status refuses the move. StopPanel then unlocks the panel that the GO
		' handler locked just before this call.
		If PCI_8154.B_8154_motion_done(ax) <> 0 Then
			MsgBox("Axis " & ax & " is Not Ready or In moving:" & Check_io_sts(PCI_8154.B_8154_motion_done(ax)))
			Call StopPanel(Index + 1)
			Exit Sub
		End If
		' A second GO press while the panel is repeating is refused without changing anything.
		If in_move(Index) <> 0 Then
			MsgBox("In repreat mode moving")
			Exit Sub
		End If
		If Single_axis_move_repeat_mode(ax) <> 0 Then
			Select Case Index
				' The direction is stored before in_move is set, so a worker that starts on
				' in_move = 1 reads the current direction.
				Case 0 : Thread0_plus = plus : Thread0_go = 1
				Case 1 : Thread1_plus = plus : Thread1_go = 1
				Case 2 : Thread2_plus = plus : Thread2_go = 1
				Case Else : Thread3_plus = plus : Thread3_go = 1
			End Select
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
			' plus 1 moves to Position1; any other value moves to Position2.
			If plus = 1 Then target = Single_axis_move_position_abs1(ax) Else target = Single_axis_move_position_abs2(ax)
			If Single_axis_move_profile(ax) = 0 Then
				PCI_8154.B_8154_start_ta_move(ax, target, Single_axis_move_speed_min(ax), Single_axis_move_speed_max(ax), Single_axis_move_time_acc(ax), Single_axis_move_time_dec(ax))
			Else
				PCI_8154.B_8154_start_sa_move(ax, target, Single_axis_move_speed_min(ax), Single_axis_move_speed_max(ax), Single_axis_move_time_acc(ax), Single_axis_move_time_dec(ax), Single_axis_move_s_vsacc(ax), Single_axis_move_s_vsdec(ax))
			End If
			' For absolute moves, the direction comes from the target read back against the
			' current position. For example, target 200 from position 500 gives -1; an equal
			' position also gives -1.
			PCI_8154.B_8154_get_target_pos(ax, target)
			PCI_8154.B_8154_get_position(ax, cur_pos)
			If target > cur_pos Then move_direction(ax) = 1 Else move_direction(ax) = -1
		Else
			target = Single_axis_move_position_rel(ax)
			' Any plus other than 1 negates the distance; for example, Distance 300 on GO -
			' becomes -300.
			If plus <> 1 Then target = -target
			If Single_axis_move_profile(ax) = 0 Then
				PCI_8154.B_8154_start_tr_move(ax, target, Single_axis_move_speed_min(ax), Single_axis_move_speed_max(ax), Single_axis_move_time_acc(ax), Single_axis_move_time_dec(ax))
			Else
				PCI_8154.B_8154_start_sr_move(ax, target, Single_axis_move_speed_min(ax), Single_axis_move_speed_max(ax), Single_axis_move_time_acc(ax), Single_axis_move_time_dec(ax), Single_axis_move_s_vsacc(ax), Single_axis_move_s_vsdec(ax))
			End If
			' A target of 0 gives -1.
			If target > 0 Then move_direction(ax) = 1 Else move_direction(ax) = -1
		End If
	End Sub

	''' <summary>
	''' The repeat loop of panel y + 1 (as Thread_repeat_mode_0 does for panel 1): while in_move is
	''' 1 it waits for the axis to stop, waits the move delay and starts the next move the other
	''' way. It touches no control; fouraxisoperate54_Closed aborts it.
	''' </summary>
	Private Sub Thread_repeat_mode(ByVal y As Integer)
		Dim ax, cw As Integer
		Do
			' bolInRWData is checked only before a repeat run begins. Once the inner loop runs,
			' only in_move ends it.
			If Not bolInRWData And in_move(y) = 1 Then
				ax = intChoiceAxisNoa(y)
				Select Case y
					' y 0 is not handled by this loop. Case Else covers y 3.
					Case 1 : cw = Thread1_plus
					Case 2 : cw = Thread2_plus
					Case Else : cw = Thread3_plus
				End Select
				Do While in_move(y) = 1
					If PCI_8154.B_8154_motion_done(ax) = 0 Then
						' A delay of 0 or less skips the sleep. Otherwise it is a number of
						' milliseconds.
						If Single_axis_move_delay(ax) > 0 Then System.Threading.Thread.Sleep(CInt(Single_axis_move_delay(ax)))
						' Stop may clear in_move during the delay; checking again keeps one extra
						' leg from starting.
						If in_move(y) <> 1 Then Exit Do
						Call StartLeg(ax, intSelectedIndexa(y), cw)
						' cw switches between 1 and 0, so the legs alternate: Position1 then
						' Position2, or +Distance then -Distance.
						cw = 1 - cw
					End If
					System.Threading.Thread.Sleep(10)
				Loop
			End If
			System.Threading.Thread.Sleep(100)
		Loop
	End Sub

	Sub Thread_repeat_mode_1()
		Thread_repeat_mode(1)
	End Sub

	Sub Thread_repeat_mode_2()
		Thread_repeat_mode(2)
	End Sub

	Sub Thread_repeat_mode_3()
		Thread_repeat_mode(3)
	End Sub

	''' <summary>
	''' Locks (go = True) or unlocks panel p's controls while its axis moves.
	''' </summary>
	Private Sub LockPanel(ByVal panel As Integer, ByVal go As Boolean)
		Dim frames() As System.Windows.Forms.GroupBox = {Frame6, Frame8, Frame10, Frame12}
		' panel must be 1 to 4, or the frames index throws.
		frames(panel - 1).Enabled = Not go
		P("cmd_GO_UP_", panel).Enabled = Not go
		P("cmd_GO_DOWN_", panel).Enabled = Not go
		' Save and Close are enabled only when all four frames are, that is, when no panel is
		' locked.
		Save_Config.Enabled = Frame6.Enabled And Frame8.Enabled And Frame10.Enabled And Frame12.Enabled
		Close_Renamed.Enabled = Frame6.Enabled And Frame8.Enabled And Frame10.Enabled And Frame12.Enabled
	End Sub

	Private Sub StopPanel(ByVal panel As Integer)
		Dim ax As Integer = PanelAxis(panel)
		' in_move is cleared first, so a worker in its inner loop exits and starts no further leg.
		in_move(panel - 1) = 0
		Select Case panel
			Case 1 : Thread0_go = 0
			Case 2 : Thread1_go = 0
			Case 3 : Thread2_go = 0
			Case Else : Thread3_go = 0
		End Select
		' Status 14 gets an emergency stop. Any other status gets a decelerating stop over the
		' axis's deceleration time.
		If PCI_8154.B_8154_motion_done(ax) = 14 Then
			PCI_8154.B_8154_emg_stop(ax)
		Else
			PCI_8154.B_8154_sd_stop(ax, Single_axis_move_time_dec(ax))
		End If
		Call LockPanel(panel, False)
	End Sub

	Private Sub cmd_GO_UP_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmd_GO_UP_1.Click, cmd_GO_UP_2.Click, cmd_GO_UP_3.Click, cmd_GO_UP_4.Click
		' The panel comes from the last character of the button name; cmd_GO_UP_3 gives panel 3,
		' which is slot index 2. Locking comes first so that the refusal path of stratmove can
		' unlock it.
		Dim panel As Integer = CInt(Microsoft.VisualBasic.Right(eventSender.Name, 1))
		Call LockPanel(panel, True)
		Me.stratmove(panel - 1, 1)
	End Sub

	Private Sub cmd_GO_DOWN_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmd_GO_DOWN_1.Click, cmd_GO_DOWN_2.Click, cmd_GO_DOWN_3.Click, cmd_GO_DOWN_4.Click
		Dim panel As Integer = CInt(Microsoft.VisualBasic.Right(eventSender.Name, 1))
		Call LockPanel(panel, True)
		Me.stratmove(panel - 1, 0)
	End Sub

	Private Sub cmd_STOP_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmd_STOP_1.Click, cmd_STOP_2.Click, cmd_STOP_3.Click, cmd_STOP_4.Click
		Call StopPanel(CInt(Microsoft.VisualBasic.Right(eventSender.Name, 1)))
	End Sub

	''' <summary>
	''' Next Card / Next Axis of panels 2 to 4, as Next_Card_1_Click: the step skips pairs the
	''' other panels hold.
	''' </summary>
	Private Sub NextPanel(ByVal panel As Integer, ByVal card As Boolean)
		Dim i As Integer
		' Before the screen has finished loading, button presses do nothing.
		If DefInstance.IsLoaded = False Then Return
		para_flag = 1
		' NextChoiceCardNo and NextCoiceAxisNo work on the shared intChoiceCardNo and
		' intChoiceAxisNo, so the panel's pair is copied in here and copied back afterwards.
		intChoiceAxisNo = PanelAxis(panel)
		Select Case panel
			Case 2 : intChoiceCardNo = intChoiceCardNo2
			Case 3 : intChoiceCardNo = intChoiceCardNo3
			Case Else : intChoiceCardNo = intChoiceCardNo4
		End Select
		For i = 0 To 3
			' Pass 0 always advances. The other three passes advance only while the new axis
			' belongs to another panel, so up to three clashes in a row are skipped. The result is
			' not checked again after the last pass.
			If i = 0 Or Taken(panel) Then
				If card Then NextChoiceCardNo(CARDS_PCI_8154_Status) Else NextCoiceAxisNo(CARDS_PCI_8154_Status)
			End If
		Next i
		' Only panels 2 to 4 write back. For any other number, the stepped pair is dropped, though
		' DisplayData still runs.
		Select Case panel
			Case 2 : intChoiceCardNo2 = intChoiceCardNo : intChoiceAxisNo2 = intChoiceAxisNo
			Case 3 : intChoiceCardNo3 = intChoiceCardNo : intChoiceAxisNo3 = intChoiceAxisNo
			Case 4 : intChoiceCardNo4 = intChoiceCardNo : intChoiceAxisNo4 = intChoiceAxisNo
		End Select
		DisplayData()
		para_flag = 0
	End Sub

	Private Function Taken(ByVal panel As Integer) As Boolean
		Dim k As Integer
		For k = 1 To 4
			' Only axis numbers are compared; cards are not.
			If k <> panel And PanelAxis(k) = intChoiceAxisNo Then Return True
		Next k
		Return False
	End Function

	Private Sub Next_Card_n_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Next_Card_2.Click, Next_Card_3.Click, Next_Card_4.Click
		Call NextPanel(CInt(Microsoft.VisualBasic.Right(eventSender.Name, 1)), True)
	End Sub

	Private Sub Next_Axis_n_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Next_Axis_2.Click, Next_Axis_3.Click, Next_Axis_4.Click
		Call NextPanel(CInt(Microsoft.VisualBasic.Right(eventSender.Name, 1)), False)
	End Sub

	Private Sub Button_Reset_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Button1.Click, Button2.Click, Button3.Click, Button4.Click
		' "Axis Reset": position and command of the panel's axis to 0.
		Dim ax As Integer = PanelAxis(CInt(Microsoft.VisualBasic.Right(eventSender.Name, 1)))
		PCI_8154.B_8154_set_position(ax, 0)
		PCI_8154.B_8154_set_command(ax, 0)
	End Sub

	''' <summary>
	''' Stores a typed setting of a panel's axis (times scale). Text that is not a number is put
	''' back to the stored value, as the screen's other setting boxes do.
	''' </summary>
	Private Sub StoreSetting(ByVal box As System.Windows.Forms.TextBox, ByVal arr() As Double, ByVal scale As Double)
		If DefInstance.IsLoaded = False Then Exit Sub
		' Skipped while DisplayData fills the boxes, so the values shown are not written back.
		If para_flag = 1 Then Exit Sub
		' The first digit 1 to 4 in the name selects the panel. In "Move_Delay_3", '3' is at
		' 0-based index 11, and Mid reads 1-based position 12. In "Position4_1", the first digit
		' is 4, so the trailing 1 is ignored.
		Dim ax As Integer = PanelAxis(CInt(Microsoft.VisualBasic.Mid(box.Name, box.Name.IndexOfAny("1234".ToCharArray()) + 1, 1)))
		If IsNumeric(box.Text) Then
			' Move_Delay uses scale 1000, so 0.5 typed becomes 500 ms.
			arr(ax) = CDbl(box.Text) * scale
		Else
			' Writing Text raises TextChanged again. The restored text is numeric, so it stores
			' the same value back.
			box.Text = CStr(arr(ax) / scale)
		End If
	End Sub

	Private Sub Start_Velocity_n_TextChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Start_Velocity_1.TextChanged, Start_Velocity_3.TextChanged, Start_Velocity_4.TextChanged
		Call StoreSetting(eventSender, Single_axis_move_speed_min, 1)
	End Sub

	Private Sub Maximum_Velocity_n_TextChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Maximum_Velocity_1.TextChanged, Maximum_Velocity_3.TextChanged, Maximum_Velocity_4.TextChanged
		Call StoreSetting(eventSender, Single_axis_move_speed_max, 1)
		' Any change to a maximum velocity rescales the chart.
		If DefInstance.IsLoaded And para_flag = 0 Then Call ChartRange()
	End Sub

	Private Sub T_Acceleration_n_TextChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles T_Acceleration_1.TextChanged, T_Acceleration_3.TextChanged, T_Acceleration_4.TextChanged
		Call StoreSetting(eventSender, Single_axis_move_time_acc, 1)
	End Sub

	Private Sub T_Deceleration_n_TextChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles T_Deceleration_1.TextChanged, T_Deceleration_3.TextChanged, T_Deceleration_4.TextChanged
		Call StoreSetting(eventSender, Single_axis_move_time_dec, 1)
	End Sub

	Private Sub S_Acceleration_n_TextChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles S_Acceleration_1.TextChanged, S_Acceleration_2.TextChanged, S_Acceleration_3.TextChanged, S_Acceleration_4.TextChanged
		Call StoreSetting(eventSender, Single_axis_move_s_vsacc, 1)
	End Sub

	Private Sub S_Deceleration_n_TextChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles S_Deceleration_1.TextChanged, S_Deceleration_2.TextChanged, S_Deceleration_3.TextChanged, S_Deceleration_4.TextChanged
		Call StoreSetting(eventSender, Single_axis_move_s_vsdec, 1)
	End Sub

	Private Sub Move_Delay_n_TextChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Move_Delay_3.TextChanged, Move_Delay_4.TextChanged
		Call StoreSetting(eventSender, Single_axis_move_delay, 1000)
	End Sub

	Private Sub Distance_n_TextChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Distance3.TextChanged, Distance4.TextChanged
		Call StoreSetting(eventSender, Single_axis_move_position_rel, 1)
	End Sub

	Private Sub Position_n_1_TextChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Position3_1.TextChanged, Position4_1.TextChanged
		Call StoreSetting(eventSender, Single_axis_move_position_abs1, 1)
	End Sub

	Private Sub Position_n_2_TextChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Position3_2.TextChanged, Position4_2.TextChanged
		Call StoreSetting(eventSender, Single_axis_move_position_abs2, 1)
	End Sub

	Private Sub Repeat_Mode_n_CheckedChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Repeat_Mode_ON_1.CheckedChanged, Repeat_Mode_OFF_1.CheckedChanged, Repeat_Mode_ON_3.CheckedChanged, Repeat_Mode_OFF_3.CheckedChanged, Repeat_Mode_ON_4.CheckedChanged, Repeat_Mode_OFF_4.CheckedChanged
		' CheckedChanged fires for both the button turning off and the one turning on; only the
		' checked one acts.
		If DefInstance.IsLoaded = False Or Not eventSender.Checked Then Exit Sub
		Dim name As String = eventSender.Name
		Single_axis_move_repeat_mode(PanelAxis(CInt(Microsoft.VisualBasic.Right(name, 1)))) = IIf(name.StartsWith("Repeat_Mode_ON"), 1, 0)
	End Sub

	Private Sub Vel_Curve_n_CheckedChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Vel_T_Curve_3.CheckedChanged, Vel_S_Curve_3.CheckedChanged, Vel_T_Curve_4.CheckedChanged, Vel_S_Curve_4.CheckedChanged
		If DefInstance.IsLoaded = False Or Not eventSender.Checked Then Exit Sub
		Dim panel As Integer = CInt(Microsoft.VisualBasic.Right(eventSender.Name, 1))
		Dim s As Boolean = eventSender.Name.StartsWith("Vel_S")
		Single_axis_move_profile(PanelAxis(panel)) = IIf(s, 1, 0)
		' The S-curve boxes are enabled only for the S profile.
		P("S_Acceleration_", panel).Enabled = s
		P("S_Deceleration_", panel).Enabled = s
	End Sub

	Private Sub grp_SVON_logic_CheckedChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles grp_SVON_logic_A_0.CheckedChanged, grp_SVON_logic_A_1.CheckedChanged, grp_SVON_logic_B_0.CheckedChanged, grp_SVON_logic_B_1.CheckedChanged, grp_SVON_logic_C_0.CheckedChanged, grp_SVON_logic_C_1.CheckedChanged, grp_SVON_logic_D_0.CheckedChanged, grp_SVON_logic_D_1.CheckedChanged
		If DefInstance.IsLoaded = False Or para_flag = 1 Or Not eventSender.Checked Then Exit Sub
		Dim name As String = eventSender.Name
		' "grp_SVON_logic_" is 15 characters long, so character 15 is the letter A to D, which
		' gives panels 1 to 4. The last character, 0 or 1, is the logic value sent to the card.
		Dim ax As Integer = PanelAxis("ABCD".IndexOf(name.Chars(15)) + 1)
		SVON_logic(ax) = CInt(Microsoft.VisualBasic.Right(name, 1))
		PCI_8154.B_8154_set_servo(ax, SVON_logic(ax))
	End Sub

	''' <summary>
	''' Shows each panel's io lamps, signed speed (also plotted) and command, and unlocks a panel
	''' whose single move has ended (as fouraxisoperate58.5.vb:8).
	''' </summary>
	Private Sub Timer1_Tick(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Timer1.Tick
		On Error GoTo merror
		' timer1go stops a tick from starting while another is still running. The error handler
		' clears it, so a failure cannot block later ticks.
		If Not DefInstance.IsLoaded Or timer1go Then Exit Sub
		timer1go = True
		Dim Cpos, ioStatus, i, b, ax As Integer
		Dim Speed As Double
		Dim lamps() As AxBelbeLia.AxDBoolean = {DBoolean5, DBoolean8, DBoolean9, DBoolean10}
		For i = 1 To 4
			ax = PanelAxis(i)
			PCI_8154.B_8154_get_io_status(ax, ioStatus)
			' Lamps RDY, ALM, +EL, -EL, ORG, DIR, EMG, PCS, ERC, EZ, CLR, LTC, SD, INP, SVON: io
			' status bits 0 to 14 in cells 14 to 0 (a row counts from the right).
			For b = 0 To 14
				' Bit b goes to cell 14 - b. For example, ioStatus 5 (bits 0 and 2) lights cells
				' 14 and 12.
				lamps(i - 1).SetState(14 - b, CShort((ioStatus >> b) And 1))
			Next b
			PCI_8154.B_8154_get_current_speed(ax, Speed)
			' The card's speed is given the sign of the last leg's move_direction.
			velcityarray(i - 1) = Speed * move_direction(ax)
			P("Show_Vel_", i).Text = CStr(velcityarray(i - 1))
			PCI_8154.B_8154_get_command(ax, Cpos)
			P("Command_Position_", i).Text = Str(Cpos)
			' A panel is unlocked only when repeat is off, the axis is at rest, the panel is still
			' locked and no repeat is running.
			If P("Repeat_Mode_OFF_", i).Checked And PCI_8154.B_8154_motion_done(ax) = 0 And Not P("cmd_GO_UP_", i).Enabled And in_move(i - 1) = 0 Then
				Call LockPanel(i, False)
			End If
		Next i
		' All four signed speeds are plotted together on each tick.
		DChart1.PlotCharts(velcityarray, 4)
		timer1go = False
		Exit Sub
merror:
		timer1go = False
	End Sub
End Class
