' Runs the PCI-8158 two-axis screen: Load sizes the per-axis setting arrays, loads the
' configuration and starts the two repeat workers; GO buttons lock a slot's controls and call
' stratmove; STOP halts the axis and unlocks them again. A single move is started directly by
' stratmove, while a repeat move is handed to a worker thread through in_move, Thread1_go and
' Thread1_plus, and that worker alternates legs until STOP writes 0 into in_move. Timer1 polls
' both axes for io lamps, signed speed, command position and done status, and unlocks a slot whose
' single move has ended. Setting edits write straight into the per-axis arrays indexed by
' intChoiceAxisNo1 or intChoiceAxisNo2, and para_flag = 1 keeps them from firing while DisplayData
' fills the boxes.
Option Strict Off
Option Explicit On
Partial Friend Class twoaxisoperate58
	Inherits System.Windows.Forms.Form

	' The two-axis screen's moves, timer, card/axis stepping and setting handlers, as the same
	' screen of four axes (fouraxisoperate58) has them, for its axes 1 and 2.
	Dim Thread1_go As Integer
	''' <summary>
	''' Slot 2's repeat handshake: stratmove sets Thread1_go to 1 and Thread1_plus to the first
	''' direction (1 = GO +, 0 = GO -) before it sets in_move(1) to 1, and cmd_STOP_2_Click clears
	''' Thread1_go. Thread_repeat_mode_1 reads both fields on every pass of its outer loop.
	''' </summary>
	Dim Thread1_plus As Integer
	''' <summary>
	''' Guards Timer1_Tick against running twice at once. It is set at the start of a tick and
	''' cleared on both the normal and the error exit, so a failed tick never leaves the timer
	''' blocked.
	''' </summary>
	Dim timer1go As Boolean
	''' <summary>
	''' The two signed speeds, slot 1 first, handed to DChart1.PlotCharts together. Load sizes the
	''' array to two entries.
	''' </summary>
	Dim velcityarray() As Double

	''' <summary>
	''' Load does its work in a fixed order: it sizes the arrays, picks default axes, loads the
	''' configuration, shows it with para_flag raised, scales the chart, starts the repeat threads,
	''' and only then sets IsLoaded. Every handler checks IsLoaded, so none of them acts on
	''' half-prepared data.
	''' </summary>
	Private Sub twoaxisoperate58_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Load
		' This window is the one the handlers, the curve window and IsLoaded refer to.
		DefInstance = Me
		' Eight axes per card, so axis number = card * 8 + axis on the card. Each array below gets
		' upper bound n, which gives n + 1 entries (0 to n). That covers every axis index of every
		' card.
		Dim n As Integer = 8 * MAX_CARDS_PCI_8158
		' ReDim without Preserve discards whatever the arrays held. It therefore has to come
		' before Load_Config58, which fills them, and before any handler reads them.
		ReDim move_direction(n), alm_logic(n), alm_mode(n), inp_logic(n), inp_enable(n), SVON_logic(n), LIMIT_Logic(n)
		ReDim org_logic(n), ez_logic(n), ez_count(n), Home_mode(n), ERC_Out(n), ltc_logic(n), ltc_src(n), pcs_logic(n)
		ReDim erc_logic(n), ERC_Pulse_Width(n), erc_mode(n), sd_logic(n), sd_enable(n), sd_mode(n), sd_latch(n)
		ReDim PLS_outmode(n), Feedback_Src(n), PLS_Iptmode(n), PLS_logic(n), move_ratio(n), INT_enable(n), int_factor(n)
		ReDim Soft_Limit_enable(n), Soft_Limit_mode(n), Limit_mode(n), PLUS_Limit(n), NEG_Limit(n), FA_Speed(n)
		ReDim Speed_range(n), Fix_speed_flag(n), Single_axis_move_profile(n), Single_axis_move_mode(n)
		ReDim Single_axis_move_repeat_mode(n), Single_axis_move_position_abs1(n), Single_axis_move_position_abs2(n)
		ReDim Single_axis_move_position_rel(n), Single_axis_move_speed_min(n), Single_axis_move_speed_max(n)
		ReDim Single_axis_move_time_acc(n), Single_axis_move_time_dec(n), Single_axis_move_s_vsacc(n)
		ReDim Single_axis_move_s_vsdec(n), Single_axis_move_delay(n)
		' Per-slot state, index 0 for slot 1 and 1 for slot 2. in_move holds the repeat state,
		' intChoiceAxisNoa the axis a move was started on, and intSelectedIndexa the Absolute (0)
		' or Relative (1) choice captured at GO time.
		ReDim in_move(1), velcityarray(1), intChoiceAxisNoa(1), intSelectedIndexa(1)
		' Index 1 is Relative in stratmove's branches, so both slots open in relative mode.
		cbo_Operation_Mode_1.SelectedIndex = 1
		cbo_Operation_Mode_2.SelectedIndex = 1
		' Both slots start on the last card, on that card's first and second axes. For example,
		' with 2 cards slot 1 gets axis (2 - 1) * 8 = 8 and slot 2 gets axis 9.
		intChoiceCardNo1 = MAX_CARDS_PCI_8158 - 1
		intChoiceAxisNo1 = (MAX_CARDS_PCI_8158 - 1) * 8
		intChoiceCardNo2 = MAX_CARDS_PCI_8158 - 1
		intChoiceAxisNo2 = (MAX_CARDS_PCI_8158 - 1) * 8 + 1
		' Runs only after the ReDim calls above, because it fills the per-axis arrays for the card
		' type.
		Load_Config58()

		' Raised while DisplayData writes the text boxes. The TextChanged handlers exit when
		' para_flag is 1, so the values being displayed are not parsed back into the arrays.
		para_flag = 1
		DisplayData()
		' The chart range comes from the larger of the two maximum velocities. The comparison
		' reads the text boxes, which DisplayData has just filled, and a tie picks slot 1. For
		' example, 20000 against 50000 passes slot 2's 50000.
		If CDbl(Me.Maximum_Velocity_1.Text) >= CDbl(Me.Maximum_Velocity_2.Text) Then
			DChartMaxMin(Single_axis_move_speed_max(intChoiceAxisNo1))
		Else
			DChartMaxMin(Single_axis_move_speed_max(intChoiceAxisNo2))
		End If
		para_flag = 0

		' Background threads do not keep the process alive once the forms close. Both workers loop
		' forever and have no exit path of their own.
		Thread_0.IsBackground = True
		Thread_1.IsBackground = True
		Thread_0.Start()
		Thread_1.Start()
		' Set last, so the edit, radio and Next handlers ignore the events that loading and
		' DisplayData raise before this point.
		DefInstance.IsLoaded = True
	End Sub

    ''' <summary>
    ''' Each tick reads both axes' io status, current speed and command position from the card,
    ''' shows them, plots the speeds, and re-enables a slot's controls once its single move has
    ''' finished.
    ''' </summary>
    Private Sub Timer1_Tick(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Timer1.Tick
        Dim I As Long
        Dim Axis_IO0, Axis_IO1, Axis_IO2, Axis_IO3, Axis_IO4, Axis_IO5, Axis_IO6, Axis_IO7 As Integer
        Dim Axis_IO8, Axis_IO9, Axis_IO10, Axis_IO11, Axis_IO12, Axis_IO13, Axis_IO14 As Integer
        Dim Axis_Vel As Double

        On Error GoTo err_Timer1_Tick
        ' The tick does nothing when the chosen card type is not PCI-8158, before loading has
        ' finished, or while bolInRWData is True.
        If ChoiceCardType <> "PCI-8158" Then Exit Sub
        If IsLoaded = 0 Then Exit Sub
        If bolInRWData = True Then Exit Sub
        ' Stops a second tick from entering while one is still running. The flag is reset at the
        ' end and in err_Timer1_Tick.
        If timer1go = True Then Exit Sub
        timer1go = True

        'read IO status
        PCI_8158.B_8158_get_io_status(intChoiceAxisNo1, I)
        ' Each mask keeps one io bit at its own weight, so Axis_IOk is 0 or 2^k rather than 0 or
        ' 1. For example, I = 5 gives Axis_IO0 = 1, Axis_IO2 = 4 and 0 for the rest.
        Axis_IO0 = I And 1
        Axis_IO1 = I And 2
        Axis_IO2 = I And 4
        Axis_IO3 = I And 8
        Axis_IO4 = I And 16
        Axis_IO5 = I And 32
        Axis_IO6 = I And 64
        Axis_IO7 = I And 128
        Axis_IO8 = I And 256
        Axis_IO9 = I And 512
        Axis_IO10 = I And 1024
        Axis_IO11 = I And 2048
        Axis_IO12 = I And 4096
        Axis_IO13 = I And 8192
        Axis_IO14 = I And 16384

        ' Cells are filled in reverse: bit 0 goes to cell 14 and bit 14 to cell 0. The lamp row
        ' thus runs from the highest bit on the left to bit 0 on the right.
        DBoolean5.SetState(14, Axis_IO0)
        DBoolean5.SetState(13, Axis_IO1)
        DBoolean5.SetState(12, Axis_IO2)
        DBoolean5.SetState(11, Axis_IO3)
        DBoolean5.SetState(10, Axis_IO4)
        DBoolean5.SetState(9, Axis_IO5)
        DBoolean5.SetState(8, Axis_IO6)
        DBoolean5.SetState(7, Axis_IO7)
        DBoolean5.SetState(6, Axis_IO8)
        DBoolean5.SetState(5, Axis_IO9)
        DBoolean5.SetState(4, Axis_IO10)
        DBoolean5.SetState(3, Axis_IO11)
        DBoolean5.SetState(2, Axis_IO12)
        DBoolean5.SetState(1, Axis_IO13)
        DBoolean5.SetState(0, Axis_IO14)

        PCI_8158.B_8158_get_io_status(intChoiceAxisNo2, I)
        Axis_IO0 = I And 1
        Axis_IO1 = I And 2
        Axis_IO2 = I And 4
        Axis_IO3 = I And 8
        Axis_IO4 = I And 16
        Axis_IO5 = I And 32
        Axis_IO6 = I And 64
        Axis_IO7 = I And 128
        Axis_IO8 = I And 256
        Axis_IO9 = I And 512
        Axis_IO10 = I And 1024
        Axis_IO11 = I And 2048
        Axis_IO12 = I And 4096
        Axis_IO13 = I And 8192
        Axis_IO14 = I And 16384
        DBoolean8.SetState(14, Axis_IO0)
        DBoolean8.SetState(13, Axis_IO1)
        DBoolean8.SetState(12, Axis_IO2)
        DBoolean8.SetState(11, Axis_IO3)
        DBoolean8.SetState(10, Axis_IO4)
        DBoolean8.SetState(9, Axis_IO5)
        DBoolean8.SetState(8, Axis_IO6)
        DBoolean8.SetState(7, Axis_IO7)
        DBoolean8.SetState(6, Axis_IO8)
        DBoolean8.SetState(5, Axis_IO9)
        DBoolean8.SetState(4, Axis_IO10)
        DBoolean8.SetState(3, Axis_IO11)
        DBoolean8.SetState(2, Axis_IO12)
        DBoolean8.SetState(1, Axis_IO13)
        DBoolean8.SetState(0, Axis_IO14)

        ' The card's speed is signed with the direction that the last start recorded in
        ' move_direction. For example, a speed of 5000 on a move with direction -1 is shown and
        ' plotted as -5000.
        PCI_8158.B_8158_get_current_speed(intChoiceAxisNo1, Axis_Vel)
        velcityarray(0) = Axis_Vel * CDbl(move_direction(intChoiceAxisNo1))
        Show_Vel_1.Text = CStr(velcityarray(0))
        PCI_8158.B_8158_get_current_speed(intChoiceAxisNo2, Axis_Vel)
        velcityarray(1) = Axis_Vel * CDbl(move_direction(intChoiceAxisNo2))
        Show_Vel_2.Text = CStr(velcityarray(1))

        ' Both speeds are plotted in one call; the 2 matches the two entries of velcityarray.
        DChart1.PlotCharts(velcityarray, 2)

        PCI_8158.B_8158_get_command(intChoiceAxisNo1, I)
        Command_Position_1.Text = Str(I)

        PCI_8158.B_8158_get_command(intChoiceAxisNo2, I)
        Command_Position_2.Text = Str(I)




        ' A disabled Frame6 is the sign that a GO click locked slot 1. The slot is unlocked only
        ' with repeat off and a motion_done result of 0. In repeat mode the controls stay locked
        ' until STOP.
        If Repeat_Mode_OFF_1.Checked = True And PCI_8158.B_8158_motion_done(intChoiceAxisNo1) = 0 And Frame6.Enabled = False Then
            Next_Card_1.Enabled = True
            Next_Axis_1.Enabled = True
            Frame6.Enabled = True
            cmd_GO_UP_1.Enabled = True
            cmd_GO_DOWN_1.Enabled = True
            ' Save_Config and Close_Renamed are shared by both slots, so they come back only once
            ' neither slot moves.
            If Frame8.Enabled Then
                Save_Config.Enabled = True
                Close_Renamed.Enabled = True
            End If
        End If

        ' Slot 2's unlock, with the same test on Frame8. The shared Save_Config and Close_Renamed
        ' come back only when Frame6 is already enabled.
        If Repeat_Mode_OFF_2.Checked = True And PCI_8158.B_8158_motion_done(intChoiceAxisNo2) = 0 And Frame8.Enabled = False Then
            Next_Card_2.Enabled = True
            Next_Axis_2.Enabled = True
            Frame8.Enabled = True
            cmd_GO_UP_2.Enabled = True
            cmd_GO_DOWN_2.Enabled = True
            If Frame6.Enabled Then
                Save_Config.Enabled = True
                Close_Renamed.Enabled = True
            End If
        End If
        ' Cleared only after every control update, so the next tick can run.
        timer1go = False


        Exit Sub
' Any runtime error in the tick lands here. The tick is dropped and only the re-entry flag is
' reset.
err_Timer1_Tick:
        timer1go = False
    End Sub

	''' <summary>
	''' Index picks the slot (0 or 1) and plus the direction (1 = GO +, 0 = GO -). Absolute mode
	''' goes to Position1 for + and Position2 for -, and relative mode moves by +Distance or
	''' -Distance. Profile 0 uses the T-curve calls and any other value the S-curve calls. In repeat
	''' mode nothing starts here: the slot's worker thread is armed instead.
	''' </summary>
	Public Sub stratmove(ByRef Index As Integer, ByRef plus As Integer)
		If Index = 0 Then
			intChoiceAxisNoa(Index) = intChoiceAxisNo1
			intSelectedIndexa(Index) = cbo_Operation_Mode_1.SelectedIndex
		ElseIf Index = 1 Then
			intChoiceAxisNoa(Index) = intChoiceAxisNo2
			intSelectedIndexa(Index) = cbo_Operation_Mode_2.SelectedIndex
		ElseIf Index = 2 Then
		Else
		End If
		' Any nonzero motion_done result stops the GO with a message naming the axis and the
		' Check_io_sts text. The controls that the GO click disabled stay disabled until the timer
		' sees the axis report 0.
		io_sts = B_8158_motion_done(intChoiceAxisNoa(Index))
		If io_sts Then
			MsgBox("Axis " & intChoiceAxisNoa(Index) & " is Not Ready or In moving:" & Check_io_sts(io_sts))
			Exit Sub
		End If

		' A nonzero in_move means this slot's repeat worker is still cycling, so a second GO is
		' refused.
		If in_move(Index) Then
			MsgBox("In repreat mode moving")
			Exit Sub
		End If

		Dim cur_pos As Double
		Dim tar_pos As Double
		' For GO +, the absolute branch targets Single_axis_move_position_abs1 and the relative
		' branch moves by +Single_axis_move_position_rel.
		If plus = 1 Then

			' The Absolute/Relative choice was copied from the slot's combo box into
			' intSelectedIndexa above. A value other than 0 or 1 starts nothing.
			If (intSelectedIndexa(Index) = 0) Then
				'Absolute Moving
				If Single_axis_move_repeat_mode(intChoiceAxisNoa(Index)) = 0 Then
					' A repeat_mode of 0 means a single move. Profile 0 starts a T-curve (ta)
					' move; any other profile value starts an S-curve (sa) move, which also takes
					' the S-curve times.
					If Single_axis_move_profile(intChoiceAxisNoa(Index)) = 0 Then

						B_8158_start_ta_move(intChoiceAxisNoa(Index), Single_axis_move_position_abs1(intChoiceAxisNoa(Index)), Single_axis_move_speed_min(intChoiceAxisNoa(Index)), Single_axis_move_speed_max(intChoiceAxisNoa(Index)), Single_axis_move_time_acc(intChoiceAxisNoa(Index)), Single_axis_move_time_dec(intChoiceAxisNoa(Index)))
						' The direction used to sign the displayed speed is read back from the
						' card after the start. It compares the target with the current position:
						' target 10000 from position 2500 gives 1, and a target equal to the
						' position gives -1.
						B_8158_get_target_pos(intChoiceAxisNoa(Index), tar_pos)
						B_8158_get_position(intChoiceAxisNoa(Index), cur_pos)
						If tar_pos > cur_pos Then
							move_direction(intChoiceAxisNoa(Index)) = 1
						Else
							move_direction(intChoiceAxisNoa(Index)) = -1
						End If
					Else

						B_8158_start_sa_move(intChoiceAxisNoa(Index), Single_axis_move_position_abs1(intChoiceAxisNoa(Index)), Single_axis_move_speed_min(intChoiceAxisNoa(Index)), Single_axis_move_speed_max(intChoiceAxisNoa(Index)), Single_axis_move_time_acc(intChoiceAxisNoa(Index)), Single_axis_move_time_dec(intChoiceAxisNoa(Index)), Single_axis_move_s_vsacc(intChoiceAxisNoa(Index)), Single_axis_move_s_vsdec(intChoiceAxisNoa(Index)))

						B_8158_get_target_pos(intChoiceAxisNoa(Index), tar_pos)
						B_8158_get_position(intChoiceAxisNoa(Index), cur_pos)

						If tar_pos > cur_pos Then
							move_direction(intChoiceAxisNoa(Index)) = 1
						Else
							move_direction(intChoiceAxisNoa(Index)) = -1
						End If

					End If
				Else
					' Repeat mode hands the move to the worker. in_move is held at 0 while the go
					' and direction fields are written, and set to 1 last, so the worker's Do
					' While in_move > 0 loop only starts once both fields are in place.
					in_move(Index) = 0
					If Index = 0 Then
						Thread0_go = 1
						Thread0_plus = plus
					ElseIf Index = 1 Then
						Thread1_go = 1
						Thread1_plus = plus
					ElseIf Index = 2 Then
					ElseIf Index = 3 Then
					End If
					' Marks the slot as repeating. The in_move check above then refuses further GO
					' clicks until STOP writes 0.
					in_move(Index) = 1
				End If
			ElseIf (intSelectedIndexa(Index) = 1) Then
				'Relative Moving
				If Single_axis_move_repeat_mode(intChoiceAxisNoa(Index)) = 0 Then
					If Single_axis_move_profile(intChoiceAxisNoa(Index)) = 0 Then
						' A relative move's direction is the sign of the distance. For example,
						' +Distance 1000 gives direction 1, and a distance of 0 or less gives -1.
						B_8158_start_tr_move(intChoiceAxisNoa(Index), Single_axis_move_position_rel(intChoiceAxisNoa(Index)), Single_axis_move_speed_min(intChoiceAxisNoa(Index)), Single_axis_move_speed_max(intChoiceAxisNoa(Index)), Single_axis_move_time_acc(intChoiceAxisNoa(Index)), Single_axis_move_time_dec(intChoiceAxisNoa(Index)))
						If Single_axis_move_position_rel(intChoiceAxisNoa(Index)) > 0 Then
							move_direction(intChoiceAxisNoa(Index)) = 1
						Else
							move_direction(intChoiceAxisNoa(Index)) = -1
						End If
					Else
						B_8158_start_sr_move(intChoiceAxisNoa(Index), Single_axis_move_position_rel(intChoiceAxisNoa(Index)), Single_axis_move_speed_min(intChoiceAxisNoa(Index)), Single_axis_move_speed_max(intChoiceAxisNoa(Index)), Single_axis_move_time_acc(intChoiceAxisNoa(Index)), Single_axis_move_time_dec(intChoiceAxisNoa(Index)), Single_axis_move_s_vsacc(intChoiceAxisNoa(Index)), Single_axis_move_s_vsdec(intChoiceAxisNoa(Index)))
						If Single_axis_move_position_rel(intChoiceAxisNoa(Index)) > 0 Then
							move_direction(intChoiceAxisNoa(Index)) = 1
						Else
							move_direction(intChoiceAxisNoa(Index)) = -1
						End If
					End If
				Else
					in_move(Index) = 0
					If Index = 0 Then
						Thread0_go = 1
						Thread0_plus = plus
					ElseIf Index = 1 Then
						Thread1_go = 1
						Thread1_plus = plus
					ElseIf Index = 2 Then
					ElseIf Index = 3 Then
					End If
					in_move(Index) = 1
				End If
			End If
		Else
			' GO - uses Position2 for absolute moves and the negated distance for relative moves.
			' The repeat hand-off is the same as for GO +.
			If (intSelectedIndexa(Index) = 0) Then
				'Absolute Moving
				If Single_axis_move_repeat_mode(intChoiceAxisNoa(Index)) = 0 Then
					If Single_axis_move_profile(intChoiceAxisNoa(Index)) = 0 Then

						' The same T-curve or S-curve choice as GO +, with Position2 as the
						' target. The direction again comes from the target and current positions
						' read back afterwards.
						B_8158_start_ta_move(intChoiceAxisNoa(Index), Single_axis_move_position_abs2(intChoiceAxisNoa(Index)), Single_axis_move_speed_min(intChoiceAxisNoa(Index)), Single_axis_move_speed_max(intChoiceAxisNoa(Index)), Single_axis_move_time_acc(intChoiceAxisNoa(Index)), Single_axis_move_time_dec(intChoiceAxisNoa(Index)))

						B_8158_get_target_pos(intChoiceAxisNoa(Index), tar_pos)
						B_8158_get_position(intChoiceAxisNoa(Index), cur_pos)
						If tar_pos > cur_pos Then
							move_direction(intChoiceAxisNoa(Index)) = 1
						Else
							move_direction(intChoiceAxisNoa(Index)) = -1
						End If
					Else

						B_8158_start_sa_move(intChoiceAxisNoa(Index), Single_axis_move_position_abs2(intChoiceAxisNoa(Index)), Single_axis_move_speed_min(intChoiceAxisNoa(Index)), Single_axis_move_speed_max(intChoiceAxisNoa(Index)), Single_axis_move_time_acc(intChoiceAxisNoa(Index)), Single_axis_move_time_dec(intChoiceAxisNoa(Index)), Single_axis_move_s_vsacc(intChoiceAxisNoa(Index)), Single_axis_move_s_vsdec(intChoiceAxisNoa(Index)))

						B_8158_get_target_pos(intChoiceAxisNoa(Index), tar_pos)
						B_8158_get_position(intChoiceAxisNoa(Index), cur_pos)
						If tar_pos > cur_pos Then
							move_direction(intChoiceAxisNoa(Index)) = 1
						Else
							move_direction(intChoiceAxisNoa(Index)) = -1
						End If

					End If
				Else
					in_move(Index) = 0
					If Index = 0 Then
						Thread0_go = 1
						Thread0_plus = plus
					ElseIf Index = 1 Then
						Thread1_go = 1
						Thread1_plus = plus
					ElseIf Index = 2 Then
					ElseIf Index = 3 Then
					End If
					in_move(Index) = 1
				End If
			ElseIf (intSelectedIndexa(Index) = 1) Then
				'Relative Moving
				If Single_axis_move_repeat_mode(intChoiceAxisNoa(Index)) = 0 Then
					If Single_axis_move_profile(intChoiceAxisNoa(Index)) = 0 Then
						' The distance is negated and so is the recorded direction. For example,
						' Distance 1000 moves by -1000 with direction -1, and Distance -500 moves
						' by +500 with direction 1.
						B_8158_start_tr_move(intChoiceAxisNoa(Index), -1 * Single_axis_move_position_rel(intChoiceAxisNoa(Index)), Single_axis_move_speed_min(intChoiceAxisNoa(Index)), Single_axis_move_speed_max(intChoiceAxisNoa(Index)), Single_axis_move_time_acc(intChoiceAxisNoa(Index)), Single_axis_move_time_dec(intChoiceAxisNoa(Index)))
						If Single_axis_move_position_rel(intChoiceAxisNoa(Index)) > 0 Then
							move_direction(intChoiceAxisNoa(Index)) = -1
						Else
							move_direction(intChoiceAxisNoa(Index)) = 1
						End If
					Else
						B_8158_start_sr_move(intChoiceAxisNoa(Index), -1 * Single_axis_move_position_rel(intChoiceAxisNoa(Index)), Single_axis_move_speed_min(intChoiceAxisNoa(Index)), Single_axis_move_speed_max(intChoiceAxisNoa(Index)), Single_axis_move_time_acc(intChoiceAxisNoa(Index)), Single_axis_move_time_dec(intChoiceAxisNoa(Index)), Single_axis_move_s_vsacc(intChoiceAxisNoa(Index)), Single_axis_move_s_vsdec(intChoiceAxisNoa(Index)))
						If Single_axis_move_position_rel(intChoiceAxisNoa(Index)) > 0 Then
							move_direction(intChoiceAxisNoa(Index)) = -1
						Else
							move_direction(intChoiceAxisNoa(Index)) = 1
						End If
					End If
				Else
					in_move(Index) = 0
					If Index = 0 Then
						Thread0_go = 1
						Thread0_plus = plus
					ElseIf Index = 1 Then
						Thread1_go = 1
						Thread1_plus = plus
					ElseIf Index = 2 Then
					ElseIf Index = 3 Then
					End If
					in_move(Index) = 1
				End If
			End If
		End If

	End Sub

	''' <summary>
	''' Disables the slot's card/axis stepping, settings frame and GO buttons before the move
	''' starts, so the axis and its settings cannot change while it runs. Save_Config and
	''' Close_Renamed are shared by both slots and are disabled too.
	''' </summary>
	Private Sub cmd_GO_UP_1_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmd_GO_UP_1.Click

		Next_Card_1.Enabled = False
		Next_Axis_1.Enabled = False
		Frame6.Enabled = False
		cmd_GO_UP_1.Enabled = False
		cmd_GO_DOWN_1.Enabled = False
		Save_Config.Enabled = False
		Close_Renamed.Enabled = False
		' Called after the lock. If stratmove refuses the move, the controls stay locked until
		' Timer1_Tick sees the axis done with repeat off.
		stratmove(0, 1)

	End Sub

	Private Sub cmd_GO_DOWN_1_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmd_GO_DOWN_1.Click

		Next_Card_1.Enabled = False
		Next_Axis_1.Enabled = False
		Frame6.Enabled = False
		cmd_GO_UP_1.Enabled = False
		cmd_GO_DOWN_1.Enabled = False
		Save_Config.Enabled = False
		Close_Renamed.Enabled = False
		stratmove(0, 0)

	End Sub

	''' <summary>
	''' STOP clears the repeat state before it stops the axis. The worker's loop sees in_move 0, and
	''' its CompareExchange no longer finds 3, so no new leg starts after the stop.
	''' </summary>
	Private Sub cmd_STOP_1_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmd_STOP_1.Click
		in_move(0) = 0
		Thread0_go = 0
		' A motion_done result of 14 leads to an emergency stop. Every other state gets a
		' decelerating stop that uses the axis's configured deceleration time.
		If B_8158_motion_done(intChoiceAxisNo1) = 14 Then
			Call B_8158_emg_stop(intChoiceAxisNo1)
		Else
			Call B_8158_sd_stop(intChoiceAxisNo1, Single_axis_move_time_dec(intChoiceAxisNo1))
		End If
		' STOP unlocks the slot at once and does not wait for the axis to finish decelerating.
		Next_Card_1.Enabled = True
		Next_Axis_1.Enabled = True
		Frame6.Enabled = True
		cmd_GO_UP_1.Enabled = True
		cmd_GO_DOWN_1.Enabled = True
		' The shared buttons come back only if slot 2's frame is enabled, meaning slot 2 is not
		' locked by a move of its own.
		If Frame8.Enabled Then
			Save_Config.Enabled = True
			Close_Renamed.Enabled = True
		End If
	End Sub

	Private Sub cmd_GO_UP_2_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmd_GO_UP_2.Click

		Next_Card_2.Enabled = False
		Next_Axis_2.Enabled = False
		Frame8.Enabled = False
		cmd_GO_UP_2.Enabled = False
		cmd_GO_DOWN_2.Enabled = False
		Save_Config.Enabled = False
		Close_Renamed.Enabled = False
		stratmove(1, 1)

	End Sub

	Private Sub cmd_GO_DOWN_2_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmd_GO_DOWN_2.Click

		Next_Card_2.Enabled = False
		Next_Axis_2.Enabled = False
		Frame8.Enabled = False
		cmd_GO_UP_2.Enabled = False
		cmd_GO_DOWN_2.Enabled = False
		Save_Config.Enabled = False
		Close_Renamed.Enabled = False
		stratmove(1, 0)

	End Sub

	Private Sub cmd_STOP_2_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmd_STOP_2.Click
		in_move(1) = 0
		Thread1_go = 0
		If B_8158_motion_done(intChoiceAxisNo2) = 14 Then
			Call B_8158_emg_stop(intChoiceAxisNo2)
		Else
			Call B_8158_sd_stop(intChoiceAxisNo2, Single_axis_move_time_dec(intChoiceAxisNo2))
		End If
		Next_Card_2.Enabled = True
		Next_Axis_2.Enabled = True
		Frame8.Enabled = True
		cmd_GO_UP_2.Enabled = True
		cmd_GO_DOWN_2.Enabled = True
		If Frame6.Enabled Then
			Save_Config.Enabled = True
			Close_Renamed.Enabled = True
		End If
	End Sub

	''' <summary>
	''' Steps slot 2 to the next card. Slot 1's card and axis are never changed here.
	''' </summary>
	Private Sub Next_Card_2_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Next_Card_2.Click
		Dim i As Integer

		If DefInstance.IsLoaded = False Then
			Exit Sub
		End If

		para_flag = 1
		' The stepping routine works on the shared intChoiceCardNo and intChoiceAxisNo, so slot
		' 2's choice is copied in first and the result copied back afterwards.
		intChoiceCardNo = intChoiceCardNo2
		intChoiceAxisNo = intChoiceAxisNo2

		NextChoiceCardNo(CARDS_PCI_8158_Status)
		' When the step lands on the axis slot 1 already uses, it steps again. Up to three further
		' steps are tried, to keep the two slots from driving the same axis.
		For i = 0 To 2
			If intChoiceCardNo1 = intChoiceCardNo And intChoiceAxisNo1 = intChoiceAxisNo Then

				NextChoiceCardNo(CARDS_PCI_8158_Status)
			End If
		Next i

		' Only now does slot 2 take the new card and axis. The setting handlers that follow index
		' the arrays with it.
		intChoiceCardNo2 = intChoiceCardNo
		intChoiceAxisNo2 = intChoiceAxisNo

		' Shows the newly chosen axis's settings. para_flag is still 1, so the TextChanged
		' handlers do not write the displayed text back.
		DisplayData()
		para_flag = 0
	End Sub

	''' <summary>
	''' Steps slot 2 to its next axis, with the same copy-in, collision skip and copy-back as
	''' Next_Card_2_Click.
	''' </summary>
	Private Sub Next_Axis_2_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Next_Axis_2.Click
		Dim i As Integer

		' IsLoaded becomes True only at the end of the Load handler, so this guard ignores
		' clicks that arrive before loading has finished.
		If DefInstance.IsLoaded = False Then
			Exit Sub
		End If

		para_flag = 1
		intChoiceCardNo = intChoiceCardNo2
		intChoiceAxisNo = intChoiceAxisNo2

		' The repeated step below is skipped unless the new choice equals slot 1's card and axis.
		NextCoiceAxisNo(CARDS_PCI_8158_Status)
		For i = 0 To 2
			If intChoiceCardNo1 = intChoiceCardNo And intChoiceAxisNo1 = intChoiceAxisNo Then
				NextCoiceAxisNo(CARDS_PCI_8158_Status)
			End If
		Next i

		intChoiceCardNo2 = intChoiceCardNo
		intChoiceAxisNo2 = intChoiceAxisNo

		DisplayData()
		para_flag = 0

	End Sub

	''' <summary>
	''' Axis Reset for slot 1's axis: position, command, error counter and target position are all
	''' set to 0. The CShort casts narrow the axis number for these calls.
	''' </summary>
	Private Sub Button1_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Button1.Click
		B_8158_set_position(CShort(intChoiceAxisNo1), 0)
		B_8158_set_command(CShort(intChoiceAxisNo1), 0)
		B_8158_reset_error_counter(CShort(intChoiceAxisNo1))
		B_8158_reset_target_pos(CShort(intChoiceAxisNo1), 0)
	End Sub

	''' <summary>
	''' The same reset for slot 2's axis.
	''' </summary>
	Private Sub Button2_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Button2.Click
		B_8158_set_position(CShort(intChoiceAxisNo2), 0)
		B_8158_set_command(CShort(intChoiceAxisNo2), 0)
		B_8158_reset_error_counter(CShort(intChoiceAxisNo2))
		B_8158_reset_target_pos(CShort(intChoiceAxisNo2), 0)
	End Sub

	''' <summary>
	''' Only the radio button that became checked acts; the one being unchecked raises the same
	''' event and is skipped by the Checked test. The value is stored in SVON_logic and sent to the
	''' card at once.
	''' </summary>
	Private Sub grp_SVON_logic_A_0_CheckedChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles grp_SVON_logic_A_0.CheckedChanged
		' These handlers act only while DefInstance.IsLoaded is True. Otherwise the change
		' is ignored and nothing is sent to the card.
		If DefInstance.IsLoaded Then
			If eventSender.Checked Then
				SVON_logic(intChoiceAxisNo1) = 0
				B_8158_set_servo(CShort(intChoiceAxisNo1), CShort(SVON_logic(intChoiceAxisNo1)))
			End If
		End If
	End Sub

	Private Sub grp_SVON_logic_A_1_CheckedChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles grp_SVON_logic_A_1.CheckedChanged
		If DefInstance.IsLoaded Then
			If eventSender.Checked Then
				SVON_logic(intChoiceAxisNo1) = 1
				B_8158_set_servo(CShort(intChoiceAxisNo1), CShort(SVON_logic(intChoiceAxisNo1)))
			End If
		End If
	End Sub

	''' <summary>
	''' The slot 2 servo handlers do the same on intChoiceAxisNo2.
	''' </summary>
	Private Sub grp_SVON_logic_B_0_CheckedChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles grp_SVON_logic_B_0.CheckedChanged
		If DefInstance.IsLoaded Then
			If eventSender.Checked Then
				SVON_logic(intChoiceAxisNo2) = 0
				B_8158_set_servo(CShort(intChoiceAxisNo2), CShort(SVON_logic(intChoiceAxisNo2)))
			End If
		End If
	End Sub

	Private Sub grp_SVON_logic_B_1_CheckedChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles grp_SVON_logic_B_1.CheckedChanged
		If DefInstance.IsLoaded Then
			If eventSender.Checked Then
				SVON_logic(intChoiceAxisNo2) = 1
				B_8158_set_servo(CShort(intChoiceAxisNo2), CShort(SVON_logic(intChoiceAxisNo2)))
			End If
		End If
	End Sub

	''' <summary>
	''' Only records the repeat choice for slot 1's current axis. It takes effect at the next GO,
	''' when stratmove reads Single_axis_move_repeat_mode.
	''' </summary>
	Private Sub Repeat_Mode_OFF_1_CheckedChanged_1(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Repeat_Mode_OFF_1.CheckedChanged
		If DefInstance.IsLoaded Then
			If eventSender.Checked Then
				Single_axis_move_repeat_mode(intChoiceAxisNo1) = 0
			End If
		End If
	End Sub

	Private Sub Repeat_Mode_ON_1_CheckedChanged_1(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Repeat_Mode_ON_1.CheckedChanged
		If DefInstance.IsLoaded Then
			If eventSender.Checked Then
				Single_axis_move_repeat_mode(intChoiceAxisNo1) = 1
			End If
		End If
	End Sub

	''' <summary>
	''' The same recording for slot 2's axis.
	''' </summary>
	Private Sub Repeat_Mode_OFF_2_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Repeat_Mode_OFF_2.CheckedChanged
		If DefInstance.IsLoaded = False Then Exit Sub
		If CBool(sender.Checked) = True Then Single_axis_move_repeat_mode(intChoiceAxisNo2) = 0
	End Sub

	Private Sub Repeat_Mode_ON_2_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Repeat_Mode_ON_2.CheckedChanged
		If DefInstance.IsLoaded = False Then Exit Sub
		If CBool(sender.Checked) = True Then Single_axis_move_repeat_mode(intChoiceAxisNo2) = 1
	End Sub

    ''' <summary>
    ''' Stores an edited start velocity for slot 1. Input is ignored until IsLoaded is
    ''' nonzero and while para_flag is 1.
    ''' </summary>
    Private Sub Start_Velocity_1_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Start_Velocity_1.TextChanged
        ' This handler checks IsLoaded directly, while the slot 2 handlers check
        ' DefInstance.IsLoaded. Load sets the flag through DefInstance, which Load itself points
        ' at this form.
        If IsLoaded = 0 Then Exit Sub
        On Error GoTo err_Start_Velocity1
        If (para_flag = 1) Then Exit Sub
        ' Numeric text is stored as the axis's start velocity, used by the next move.
        If IsNumeric(Start_Velocity_1.Text) Then
            Single_axis_move_speed_min(intChoiceAxisNo1) = CDbl(Start_Velocity_1.Text)
        Else
            ' Non-numeric text is replaced with the stored value. This raises TextChanged again
            ' with numeric text, which stores the same value back.
            Start_Velocity_1.Text = Single_axis_move_speed_min(intChoiceAxisNo1)
        End If
        Exit Sub
' Reached if CDbl or the assignment raises, for example on text that IsNumeric accepts but CDbl
' cannot convert.
err_Start_Velocity1:
        MsgBox("Float Number required ")
    End Sub

    Private Sub Maximum_Velocity_1_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Maximum_Velocity_1.TextChanged
        If IsLoaded = 0 Then Exit Sub
        On Error GoTo err_Maximum_Velocity1
        If para_flag = 1 Then Exit Sub
        ' Numeric text becomes slot 1's maximum velocity. Other text is reset to the stored value,
        ' as in the start velocity handler.
        If IsNumeric(Maximum_Velocity_1.Text) Then
            Single_axis_move_speed_max(intChoiceAxisNo1) = CDbl(Maximum_Velocity_1.Text)
        Else
            Maximum_Velocity_1.Text = Single_axis_move_speed_max(intChoiceAxisNo1)
        End If

        ' Each maximum-velocity edit rescales the chart to the larger of the two boxes. A
        ' non-numeric value in the other box makes CDbl raise, which ends in the message below.
        If CDbl(Maximum_Velocity_1.Text) >= CDbl(Maximum_Velocity_2.Text) Then
            DChartMaxMin(Single_axis_move_speed_max(intChoiceAxisNo1))
        Else
            DChartMaxMin(Single_axis_move_speed_max(intChoiceAxisNo2))
        End If

        Exit Sub

err_Maximum_Velocity1:
        MsgBox("Float Number required ")
    End Sub

    Private Sub T_Acceleration_1_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles T_Acceleration_1.TextChanged
        If IsLoaded = 0 Then Exit Sub
        On Error GoTo err_T_Acceleration1
        If (para_flag = 1) Then Exit Sub
        ' Stores the acceleration time used by the next start call. Non-numeric text is put back
        ' to the stored value.
        If IsNumeric(T_Acceleration_1.Text) Then
            Single_axis_move_time_acc(intChoiceAxisNo1) = CDbl(T_Acceleration_1.Text)
        Else
            T_Acceleration_1.Text = Single_axis_move_time_acc(intChoiceAxisNo1)
        End If
        Exit Sub
err_T_Acceleration1:
        MsgBox("Float Number required ")
    End Sub

    Private Sub T_Deceleration_1_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles T_Deceleration_1.TextChanged
        If IsLoaded = 0 Then Exit Sub
        On Error GoTo err_T_Deceleration1
        If (para_flag = 1) Then Exit Sub
        ' Stores the deceleration time that the next start and the decelerating stop in
        ' cmd_STOP_1_Click use.
        If IsNumeric(T_Deceleration_1.Text) Then
            Single_axis_move_time_dec(intChoiceAxisNo1) = CDbl(T_Deceleration_1.Text)
        Else
            T_Deceleration_1.Text = Single_axis_move_time_dec(intChoiceAxisNo1)
        End If
        Exit Sub
err_T_Deceleration1:
        MsgBox("Float Number required ")
    End Sub

    Private Sub Start_Velocity_2_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Start_Velocity_2.TextChanged


        ' Every edit handler below returns at once unless DefInstance.IsLoaded is True, so
        ' edits count only while that flag holds.
        If DefInstance.IsLoaded = False Then Exit Sub
        ' Set after the IsLoaded test and before the para_flag test, so only the conversion and
        ' storing below can end in the message.
        On Error GoTo MsgBoxErr

        If para_flag = 1 Then Exit Sub

        If IsNumeric(Start_Velocity_2.Text) Then
            Single_axis_move_speed_min(intChoiceAxisNo2) = CDbl(Start_Velocity_2.Text)
        Else
            Start_Velocity_2.Text = CStr(Single_axis_move_speed_min(intChoiceAxisNo2))
        End If

        Exit Sub
MsgBoxErr:
        MsgBox("Float Number required ")

    End Sub

    Private Sub Maximum_Velocity_2_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Maximum_Velocity_2.TextChanged
        If DefInstance.IsLoaded = False Then Exit Sub
        On Error GoTo MsgBoxErr

        If para_flag = 1 Then Exit Sub

        ' Slot 2's maximum velocity. It is stored first and then compared with slot 1's box to
        ' choose the chart range.
        If IsNumeric(Maximum_Velocity_2.Text) Then
            Single_axis_move_speed_max(intChoiceAxisNo2) = CDbl(Maximum_Velocity_2.Text)
        Else
            Maximum_Velocity_2.Text = CStr(Single_axis_move_speed_max(intChoiceAxisNo2))
        End If


        If CDbl(Maximum_Velocity_1.Text) >= CDbl(Maximum_Velocity_2.Text) Then
            DChartMaxMin(Single_axis_move_speed_max(intChoiceAxisNo1))
        Else
            DChartMaxMin(Single_axis_move_speed_max(intChoiceAxisNo2))
        End If
        Exit Sub
MsgBoxErr:
        MsgBox("Float Number required ")

    End Sub

    Private Sub T_Acceleration_2_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles T_Acceleration_2.TextChanged
        If DefInstance.IsLoaded = False Then Exit Sub
        On Error GoTo MsgBoxErr

        If para_flag = 1 Then Exit Sub

        ' Slot 2's acceleration time, with the same restore of non-numeric text.
        If IsNumeric(T_Acceleration_2.Text) Then
            Single_axis_move_time_acc(intChoiceAxisNo2) = CDbl(T_Acceleration_2.Text)
        Else
            T_Acceleration_2.Text = CStr(Single_axis_move_time_acc(intChoiceAxisNo2))
        End If

        Exit Sub
MsgBoxErr:
        MsgBox("Float Number required ")

    End Sub

	Private Sub T_Deceleration_2_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles T_Deceleration_2.TextChanged
		If DefInstance.IsLoaded = False Then Exit Sub
		On Error GoTo MsgBoxErr

		If para_flag = 1 Then Exit Sub

		' Slot 2's deceleration time, also used by cmd_STOP_2_Click's decelerating stop.
		If IsNumeric(T_Deceleration_2.Text) Then
			Single_axis_move_time_dec(intChoiceAxisNo2) = CDbl(T_Deceleration_2.Text)
		Else
			T_Deceleration_2.Text = CStr(Single_axis_move_time_dec(intChoiceAxisNo2))
		End If

		Exit Sub
MsgBoxErr: 
		MsgBox("Float Number required ")

	End Sub

	''' <summary>
	''' Slot 2's repeat worker, started in Load as a background thread. It runs forever: every 100
	''' ms it checks whether Thread1_go is armed and, if so, cycles legs while in_move(1) stays
	''' above 0. Each leg waits for a motion_done result of 0, sleeps the move delay, then starts
	''' the next move in the other direction. No control is touched here apart from the
	''' DoEventsOnUIThread calls.
	''' </summary>
	Public Sub Thread_repeat_mode_1()
		Dim i, j As Integer
		' ret and con_cou are Static and so keep their values between calls, but each run of the
		' inner loops sets con_cou again before it starts.
		Static ret As Integer


		Dim pos_count, vel_count As Double
		Static con_cou As Integer


		'***************************************************************************************************************
		' 「運動程式」
		'***************************************************************************************************************

		While True

            ' Called once per outer pass and once per inner poll.
            DoEventsOnUIThread(Me)

			' While bolInRWData is True, no repeat starts. A repeat already running is not
			' interrupted by this test, only a new one.
			If bolInRWData = False Then

                '再生運動開始
                j = Thread1_plus
                ' This worker serves slot 2 only: i indexes in_move, intChoiceAxisNoa and
                ' intSelectedIndexa for that slot. j is the first direction, taken from
                ' Thread1_plus.
                i = 1
                If Thread1_go = 1 Then
                    ' GO + (j = 1) starts with con_cou = 2, so the first leg goes to Position1 or
                    ' +Distance; GO - starts with con_cou = 1, so the first leg goes to Position2
                    ' or -Distance. The mode picks absolute (0) or relative (1).
                    If j = 1 Then
                        If intSelectedIndexa(i) = 0 Then
                            ' con_cou names the next leg: 2 starts the Position1/+Distance leg and
                            ' then becomes 1, and 1 starts the Position2/-Distance leg and then
                            ' becomes 2. For example, with Position1 10000 and Position2 0 the
                            ' axis runs 10000, 0, 10000 and so on.
                            con_cou = 2
                            ' Runs until STOP writes 0 to in_move(1). The axis is polled with no
                            ' sleep between polls, only the DoEventsOnUIThread call.
                            Do While in_move(i) > 0
                                DoEventsOnUIThread(Me)
                                ' On entry the axis is idle, because stratmove started nothing in
                                ' repeat mode, so the first poll normally returns 0 and the first
                                ' leg starts after one delay.
                                ret = B_8158_motion_done(intChoiceAxisNoa(i))
                                If ret = 0 And con_cou = 2 Then
                                    ' in_move(1) = 1 means waiting. After the axis is done and the
                                    ' delay has passed (a delay of 0 skips the sleep), it becomes
                                    ' 3, meaning ready to start a leg. The delay is passed to
                                    ' Thread.Sleep, so it is in milliseconds.
                                    If in_move(i) = 1 And Single_axis_move_delay(intChoiceAxisNoa(i)) > 0 Then
                                        If Single_axis_move_delay(intChoiceAxisNoa(i)) <> 0 Then
                                            Threading.Thread.Sleep(Single_axis_move_delay(intChoiceAxisNoa(i)))
                                            in_move(i) = 3
                                        End If
                                    ElseIf in_move(i) = 1 And Single_axis_move_delay(intChoiceAxisNoa(i)) = 0 Then
                                        in_move(i) = 3
                                    End If
                                    ' CompareExchange sets in_move back to 1 only if it still
                                    ' holds 3, and the leg starts only then. If STOP wrote 0
                                    ' during the sleep, the value stays 0, no leg starts, and the
                                    ' loop ends. Profiles other than 0 and 1 never start a leg.
                                    If Single_axis_move_profile(intChoiceAxisNoa(i)) = 0 AndAlso System.Threading.Interlocked.CompareExchange(in_move(i), 1, 3) = 3 Then
                                        con_cou = 1
                                        ' The start and the direction read-back are the same as in
                                        ' stratmove's single move; con_cou has already been set to
                                        ' 1, so the next leg goes the other way.
                                        B_8158_start_ta_move(intChoiceAxisNoa(i), Single_axis_move_position_abs1(intChoiceAxisNoa(i)), Single_axis_move_speed_min(intChoiceAxisNoa(i)), Single_axis_move_speed_max(intChoiceAxisNoa(i)), Single_axis_move_time_acc(intChoiceAxisNoa(i)), Single_axis_move_time_dec(intChoiceAxisNoa(i)))
                                        B_8158_get_target_pos(intChoiceAxisNoa(i), pos_count)
                                        B_8158_get_position(intChoiceAxisNoa(i), vel_count)
                                        If pos_count > vel_count Then
                                            move_direction(intChoiceAxisNoa(i)) = 1
                                        Else
                                            move_direction(intChoiceAxisNoa(i)) = -1
                                        End If
                                    ElseIf Single_axis_move_profile(intChoiceAxisNoa(i)) = 1 AndAlso System.Threading.Interlocked.CompareExchange(in_move(i), 1, 3) = 3 Then
                                        con_cou = 1
                                        B_8158_start_sa_move(intChoiceAxisNoa(i), Single_axis_move_position_abs1(intChoiceAxisNoa(i)), Single_axis_move_speed_min(intChoiceAxisNoa(i)), Single_axis_move_speed_max(intChoiceAxisNoa(i)), Single_axis_move_time_acc(intChoiceAxisNoa(i)), Single_axis_move_time_dec(intChoiceAxisNoa(i)), Single_axis_move_s_vsacc(intChoiceAxisNoa(i)), Single_axis_move_s_vsdec(intChoiceAxisNoa(i)))
                                        B_8158_get_target_pos(intChoiceAxisNoa(i), pos_count)
                                        B_8158_get_position(intChoiceAxisNoa(i), vel_count)
                                        If pos_count > vel_count Then
                                            move_direction(intChoiceAxisNoa(i)) = 1
                                        Else
                                            move_direction(intChoiceAxisNoa(i)) = -1
                                        End If
                                    End If
                                ElseIf ret = 0 And con_cou = 1 Then
                                    ' The return leg: once the axis is done again, the same delay
                                    ' and state steps lead to a move to Position2, and con_cou
                                    ' goes back to 2.
                                    If in_move(i) = 1 And Single_axis_move_delay(intChoiceAxisNoa(i)) > 0 Then
                                        If Single_axis_move_delay(intChoiceAxisNoa(i)) <> 0 Then
                                            Threading.Thread.Sleep(Single_axis_move_delay(intChoiceAxisNoa(i)))
                                            in_move(i) = 3
                                        End If
                                    ElseIf in_move(i) = 1 And Single_axis_move_delay(intChoiceAxisNoa(i)) = 0 Then
                                        in_move(i) = 3
                                    End If
                                    If Single_axis_move_profile(intChoiceAxisNoa(i)) = 0 AndAlso System.Threading.Interlocked.CompareExchange(in_move(i), 1, 3) = 3 Then
                                        con_cou = 2
                                        ' Position2's leg. The direction again comes from the
                                        ' card's target against its current position, so the
                                        ' plotted speed changes sign with each leg.
                                        B_8158_start_ta_move(intChoiceAxisNoa(i), Single_axis_move_position_abs2(intChoiceAxisNoa(i)), Single_axis_move_speed_min(intChoiceAxisNoa(i)), Single_axis_move_speed_max(intChoiceAxisNoa(i)), Single_axis_move_time_acc(intChoiceAxisNoa(i)), Single_axis_move_time_dec(intChoiceAxisNoa(i)))
                                        B_8158_get_target_pos(intChoiceAxisNoa(i), pos_count)
                                        B_8158_get_position(intChoiceAxisNoa(i), vel_count)
                                        If pos_count > vel_count Then
                                            move_direction(intChoiceAxisNoa(i)) = 1
                                        Else
                                            move_direction(intChoiceAxisNoa(i)) = -1
                                        End If
                                    ElseIf Single_axis_move_profile(intChoiceAxisNoa(i)) = 1 AndAlso System.Threading.Interlocked.CompareExchange(in_move(i), 1, 3) = 3 Then
                                        con_cou = 2
                                        B_8158_start_sa_move(intChoiceAxisNoa(i), Single_axis_move_position_abs2(intChoiceAxisNoa(i)), Single_axis_move_speed_min(intChoiceAxisNoa(i)), Single_axis_move_speed_max(intChoiceAxisNoa(i)), Single_axis_move_time_acc(intChoiceAxisNoa(i)), Single_axis_move_time_dec(intChoiceAxisNoa(i)), Single_axis_move_s_vsacc(intChoiceAxisNoa(i)), Single_axis_move_s_vsdec(intChoiceAxisNoa(i)))
                                        B_8158_get_target_pos(intChoiceAxisNoa(i), pos_count)
                                        B_8158_get_position(intChoiceAxisNoa(i), vel_count)
                                        If pos_count > vel_count Then
                                            move_direction(intChoiceAxisNoa(i)) = 1
                                        Else
                                            move_direction(intChoiceAxisNoa(i)) = -1
                                        End If
                                    End If
                                End If
                            Loop
                        ElseIf intSelectedIndexa(i) = 1 Then
                            ' Relative repeat: the legs alternate between +Distance and -Distance
                            ' from wherever the axis stands, so the axis moves back and forth
                            ' between two points.
                            con_cou = 2
                            Do While in_move(i) > 0
                                DoEventsOnUIThread(Me)
                                ret = B_8158_motion_done(intChoiceAxisNoa(i))
                                If ret = 0 And con_cou = 2 Then
                                    If in_move(i) = 1 And Single_axis_move_delay(intChoiceAxisNoa(i)) > 0 Then
                                        If Single_axis_move_delay(intChoiceAxisNoa(i)) <> 0 Then
                                            Threading.Thread.Sleep(Single_axis_move_delay(intChoiceAxisNoa(i)))
                                            in_move(i) = 3
                                        End If
                                    ElseIf in_move(i) = 1 And Single_axis_move_delay(intChoiceAxisNoa(i)) = 0 Then
                                        in_move(i) = 3
                                    End If
                                    If Single_axis_move_profile(intChoiceAxisNoa(i)) = 0 AndAlso System.Threading.Interlocked.CompareExchange(in_move(i), 1, 3) = 3 Then
                                        con_cou = 1
                                        ' The first relative leg moves by +Distance, and its
                                        ' direction is the sign of the distance, as in stratmove.
                                        B_8158_start_tr_move(intChoiceAxisNoa(i), Single_axis_move_position_rel(intChoiceAxisNoa(i)), Single_axis_move_speed_min(intChoiceAxisNoa(i)), Single_axis_move_speed_max(intChoiceAxisNoa(i)), Single_axis_move_time_acc(intChoiceAxisNoa(i)), Single_axis_move_time_dec(intChoiceAxisNoa(i)))
                                        If Single_axis_move_position_rel(intChoiceAxisNoa(i)) > 0 Then
                                            move_direction(intChoiceAxisNoa(i)) = 1
                                        Else
                                            move_direction(intChoiceAxisNoa(i)) = -1
                                        End If
                                    ElseIf Single_axis_move_profile(intChoiceAxisNoa(i)) = 1 AndAlso System.Threading.Interlocked.CompareExchange(in_move(i), 1, 3) = 3 Then
                                        con_cou = 1
                                        B_8158_start_sr_move(intChoiceAxisNoa(i), Single_axis_move_position_rel(intChoiceAxisNoa(i)), Single_axis_move_speed_min(intChoiceAxisNoa(i)), Single_axis_move_speed_max(intChoiceAxisNoa(i)), Single_axis_move_time_acc(intChoiceAxisNoa(i)), Single_axis_move_time_dec(intChoiceAxisNoa(i)), Single_axis_move_s_vsacc(intChoiceAxisNoa(i)), Single_axis_move_s_vsdec(intChoiceAxisNoa(i)))
                                        If Single_axis_move_position_rel(intChoiceAxisNoa(i)) > 0 Then
                                            move_direction(intChoiceAxisNoa(i)) = 1
                                        Else
                                            move_direction(intChoiceAxisNoa(i)) = -1
                                        End If
                                    End If
                                ElseIf ret = 0 And con_cou = 1 Then
                                    If in_move(i) = 1 And Single_axis_move_delay(intChoiceAxisNoa(i)) > 0 Then
                                        If Single_axis_move_delay(intChoiceAxisNoa(i)) <> 0 Then
                                            Threading.Thread.Sleep(Single_axis_move_delay(intChoiceAxisNoa(i)))
                                            in_move(i) = 3
                                        End If
                                    ElseIf in_move(i) = 1 And Single_axis_move_delay(intChoiceAxisNoa(i)) = 0 Then
                                        in_move(i) = 3
                                    End If
                                    If Single_axis_move_profile(intChoiceAxisNoa(i)) = 0 AndAlso System.Threading.Interlocked.CompareExchange(in_move(i), 1, 3) = 3 Then
                                        con_cou = 2
                                        ' The negated leg flips the recorded direction as well.
                                        ' For example, Distance 1000 moves by -1000 with direction
                                        ' -1.
                                        B_8158_start_tr_move(intChoiceAxisNoa(i), (-1) * Single_axis_move_position_rel(intChoiceAxisNoa(i)), Single_axis_move_speed_min(intChoiceAxisNoa(i)), Single_axis_move_speed_max(intChoiceAxisNoa(i)), Single_axis_move_time_acc(intChoiceAxisNoa(i)), Single_axis_move_time_dec(intChoiceAxisNoa(i)))
                                        If Single_axis_move_position_rel(intChoiceAxisNoa(i)) > 0 Then
                                            move_direction(intChoiceAxisNoa(i)) = -1
                                        Else
                                            move_direction(intChoiceAxisNoa(i)) = 1
                                        End If
                                    ElseIf Single_axis_move_profile(intChoiceAxisNoa(i)) = 1 AndAlso System.Threading.Interlocked.CompareExchange(in_move(i), 1, 3) = 3 Then
                                        con_cou = 2
                                        B_8158_start_sr_move(intChoiceAxisNoa(i), (-1) * Single_axis_move_position_rel(intChoiceAxisNoa(i)), Single_axis_move_speed_min(intChoiceAxisNoa(i)), Single_axis_move_speed_max(intChoiceAxisNoa(i)), Single_axis_move_time_acc(intChoiceAxisNoa(i)), Single_axis_move_time_dec(intChoiceAxisNoa(i)), Single_axis_move_s_vsacc(intChoiceAxisNoa(i)), Single_axis_move_s_vsdec(intChoiceAxisNoa(i)))
                                        If Single_axis_move_position_rel(intChoiceAxisNoa(i)) > 0 Then
                                            move_direction(intChoiceAxisNoa(i)) = -1
                                        Else
                                            move_direction(intChoiceAxisNoa(i)) = 1
                                        End If
                                    End If
                                End If
                            Loop
                        End If
                    Else
                        If intSelectedIndexa(i) = 0 Then
                            ' GO - begins with con_cou = 1, so the first leg is the Position2 or
                            ' -Distance leg. After that the alternation is the same as for GO +.
                            con_cou = 1
                            Do While in_move(i) > 0
                                DoEventsOnUIThread(Me)
                                ret = B_8158_motion_done(intChoiceAxisNoa(i))
                                If ret = 0 And con_cou = 2 Then
                                    If in_move(i) = 1 And Single_axis_move_delay(intChoiceAxisNoa(i)) > 0 Then
                                        If Single_axis_move_delay(intChoiceAxisNoa(i)) <> 0 Then
                                            Threading.Thread.Sleep(Single_axis_move_delay(intChoiceAxisNoa(i)))
                                            in_move(i) = 3
                                        End If
                                    ElseIf in_move(i) = 1 And Single_axis_move_delay(intChoiceAxisNoa(i)) = 0 Then
                                        in_move(i) = 3
                                    End If
                                    If Single_axis_move_profile(intChoiceAxisNoa(i)) = 0 AndAlso System.Threading.Interlocked.CompareExchange(in_move(i), 1, 3) = 3 Then
                                        con_cou = 1
                                        B_8158_start_ta_move(intChoiceAxisNoa(i), Single_axis_move_position_abs1(intChoiceAxisNoa(i)), Single_axis_move_speed_min(intChoiceAxisNoa(i)), Single_axis_move_speed_max(intChoiceAxisNoa(i)), Single_axis_move_time_acc(intChoiceAxisNoa(i)), Single_axis_move_time_dec(intChoiceAxisNoa(i)))
                                        B_8158_get_target_pos(intChoiceAxisNoa(i), pos_count)
                                        B_8158_get_position(intChoiceAxisNoa(i), vel_count)
                                        If pos_count > vel_count Then
                                            move_direction(intChoiceAxisNoa(i)) = 1
                                        Else
                                            move_direction(intChoiceAxisNoa(i)) = -1
                                        End If
                                    ElseIf Single_axis_move_profile(intChoiceAxisNoa(i)) = 1 AndAlso System.Threading.Interlocked.CompareExchange(in_move(i), 1, 3) = 3 Then
                                        con_cou = 1
                                        B_8158_start_sa_move(intChoiceAxisNoa(i), Single_axis_move_position_abs1(intChoiceAxisNoa(i)), Single_axis_move_speed_min(intChoiceAxisNoa(i)), Single_axis_move_speed_max(intChoiceAxisNoa(i)), Single_axis_move_time_acc(intChoiceAxisNoa(i)), Single_axis_move_time_dec(intChoiceAxisNoa(i)), Single_axis_move_s_vsacc(intChoiceAxisNoa(i)), Single_axis_move_s_vsdec(intChoiceAxisNoa(i)))
                                        B_8158_get_target_pos(intChoiceAxisNoa(i), pos_count)
                                        B_8158_get_position(intChoiceAxisNoa(i), vel_count)
                                        If pos_count > vel_count Then
                                            move_direction(intChoiceAxisNoa(i)) = 1
                                        Else
                                            move_direction(intChoiceAxisNoa(i)) = -1
                                        End If
                                    End If
                                ElseIf ret = 0 And con_cou = 1 Then
                                    If in_move(i) = 1 And Single_axis_move_delay(intChoiceAxisNoa(i)) > 0 Then
                                        If Single_axis_move_delay(intChoiceAxisNoa(i)) <> 0 Then
                                            Threading.Thread.Sleep(Single_axis_move_delay(intChoiceAxisNoa(i)))
                                            in_move(i) = 3
                                        End If
                                    ElseIf in_move(i) = 1 And Single_axis_move_delay(intChoiceAxisNoa(i)) = 0 Then
                                        in_move(i) = 3
                                    End If
                                    If Single_axis_move_profile(intChoiceAxisNoa(i)) = 0 AndAlso System.Threading.Interlocked.CompareExchange(in_move(i), 1, 3) = 3 Then
                                        con_cou = 2
                                        B_8158_start_ta_move(intChoiceAxisNoa(i), Single_axis_move_position_abs2(intChoiceAxisNoa(i)), Single_axis_move_speed_min(intChoiceAxisNoa(i)), Single_axis_move_speed_max(intChoiceAxisNoa(i)), Single_axis_move_time_acc(intChoiceAxisNoa(i)), Single_axis_move_time_dec(intChoiceAxisNoa(i)))
                                        B_8158_get_target_pos(intChoiceAxisNoa(i), pos_count)
                                        B_8158_get_position(intChoiceAxisNoa(i), vel_count)
                                        If pos_count > vel_count Then
                                            move_direction(intChoiceAxisNoa(i)) = 1
                                        Else
                                            move_direction(intChoiceAxisNoa(i)) = -1
                                        End If
                                    ElseIf Single_axis_move_profile(intChoiceAxisNoa(i)) = 1 AndAlso System.Threading.Interlocked.CompareExchange(in_move(i), 1, 3) = 3 Then
                                        con_cou = 2
                                        B_8158_start_sa_move(intChoiceAxisNoa(i), Single_axis_move_position_abs2(intChoiceAxisNoa(i)), Single_axis_move_speed_min(intChoiceAxisNoa(i)), Single_axis_move_speed_max(intChoiceAxisNoa(i)), Single_axis_move_time_acc(intChoiceAxisNoa(i)), Single_axis_move_time_dec(intChoiceAxisNoa(i)), Single_axis_move_s_vsacc(intChoiceAxisNoa(i)), Single_axis_move_s_vsdec(intChoiceAxisNoa(i)))
                                        B_8158_get_target_pos(intChoiceAxisNoa(i), pos_count)
                                        B_8158_get_position(intChoiceAxisNoa(i), vel_count)
                                        If pos_count > vel_count Then
                                            move_direction(intChoiceAxisNoa(i)) = 1
                                        Else
                                            move_direction(intChoiceAxisNoa(i)) = -1
                                        End If
                                    End If
                                End If
                            Loop
                        ElseIf intSelectedIndexa(i) = 1 Then
                            ' Relative repeat started with GO -: the first leg moves by -Distance,
                            ' then by +Distance, and so on.
                            con_cou = 1
                            Do While in_move(i) > 0
                                DoEventsOnUIThread(Me)
                                ret = B_8158_motion_done(intChoiceAxisNoa(i))
                                If ret = 0 And con_cou = 2 Then
                                    If in_move(i) = 1 And Single_axis_move_delay(intChoiceAxisNoa(i)) > 0 Then
                                        If Single_axis_move_delay(intChoiceAxisNoa(i)) <> 0 Then
                                            Threading.Thread.Sleep(Single_axis_move_delay(intChoiceAxisNoa(i)))
                                            in_move(i) = 3
                                        End If
                                    ElseIf in_move(i) = 1 And Single_axis_move_delay(intChoiceAxisNoa(i)) = 0 Then
                                        in_move(i) = 3
                                    End If
                                    If Single_axis_move_profile(intChoiceAxisNoa(i)) = 0 AndAlso System.Threading.Interlocked.CompareExchange(in_move(i), 1, 3) = 3 Then
                                        con_cou = 1
                                        B_8158_start_tr_move(intChoiceAxisNoa(i), Single_axis_move_position_rel(intChoiceAxisNoa(i)), Single_axis_move_speed_min(intChoiceAxisNoa(i)), Single_axis_move_speed_max(intChoiceAxisNoa(i)), Single_axis_move_time_acc(intChoiceAxisNoa(i)), Single_axis_move_time_dec(intChoiceAxisNoa(i)))
                                        If Single_axis_move_position_rel(intChoiceAxisNoa(i)) > 0 Then
                                            move_direction(intChoiceAxisNoa(i)) = 1
                                        Else
                                            move_direction(intChoiceAxisNoa(i)) = -1
                                        End If
                                    ElseIf Single_axis_move_profile(intChoiceAxisNoa(i)) = 1 AndAlso System.Threading.Interlocked.CompareExchange(in_move(i), 1, 3) = 3 Then
                                        con_cou = 1
                                        B_8158_start_sr_move(intChoiceAxisNoa(i), Single_axis_move_position_rel(intChoiceAxisNoa(i)), Single_axis_move_speed_min(intChoiceAxisNoa(i)), Single_axis_move_speed_max(intChoiceAxisNoa(i)), Single_axis_move_time_acc(intChoiceAxisNoa(i)), Single_axis_move_time_dec(intChoiceAxisNoa(i)), Single_axis_move_s_vsacc(intChoiceAxisNoa(i)), Single_axis_move_s_vsdec(intChoiceAxisNoa(i)))
                                        If Single_axis_move_position_rel(intChoiceAxisNoa(i)) > 0 Then
                                            move_direction(intChoiceAxisNoa(i)) = 1
                                        Else
                                            move_direction(intChoiceAxisNoa(i)) = -1
                                        End If
                                    End If
                                ElseIf ret = 0 And con_cou = 1 Then
                                    If in_move(i) = 1 And Single_axis_move_delay(intChoiceAxisNoa(i)) > 0 Then
                                        If Single_axis_move_delay(intChoiceAxisNoa(i)) <> 0 Then
                                            Threading.Thread.Sleep(Single_axis_move_delay(intChoiceAxisNoa(i)))
                                            in_move(i) = 3
                                        End If
                                    ElseIf in_move(i) = 1 And Single_axis_move_delay(intChoiceAxisNoa(i)) = 0 Then
                                        in_move(i) = 3
                                    End If
                                    If Single_axis_move_profile(intChoiceAxisNoa(i)) = 0 AndAlso System.Threading.Interlocked.CompareExchange(in_move(i), 1, 3) = 3 Then
                                        con_cou = 2
                                        B_8158_start_tr_move(intChoiceAxisNoa(i), (-1) * Single_axis_move_position_rel(intChoiceAxisNoa(i)), Single_axis_move_speed_min(intChoiceAxisNoa(i)), Single_axis_move_speed_max(intChoiceAxisNoa(i)), Single_axis_move_time_acc(intChoiceAxisNoa(i)), Single_axis_move_time_dec(intChoiceAxisNoa(i)))
                                        If Single_axis_move_position_rel(intChoiceAxisNoa(i)) > 0 Then
                                            move_direction(intChoiceAxisNoa(i)) = -1
                                        Else
                                            move_direction(intChoiceAxisNoa(i)) = 1
                                        End If
                                    ElseIf Single_axis_move_profile(intChoiceAxisNoa(i)) = 1 AndAlso System.Threading.Interlocked.CompareExchange(in_move(i), 1, 3) = 3 Then
                                        con_cou = 2
                                        B_8158_start_sr_move(intChoiceAxisNoa(i), (-1) * Single_axis_move_position_rel(intChoiceAxisNoa(i)), Single_axis_move_speed_min(intChoiceAxisNoa(i)), Single_axis_move_speed_max(intChoiceAxisNoa(i)), Single_axis_move_time_acc(intChoiceAxisNoa(i)), Single_axis_move_time_dec(intChoiceAxisNoa(i)), Single_axis_move_s_vsacc(intChoiceAxisNoa(i)), Single_axis_move_s_vsdec(intChoiceAxisNoa(i)))
                                        If Single_axis_move_position_rel(intChoiceAxisNoa(i)) > 0 Then
                                            move_direction(intChoiceAxisNoa(i)) = -1
                                        Else
                                            move_direction(intChoiceAxisNoa(i)) = 1
                                        End If
                                    End If
                                End If
                            Loop
                        End If
                    End If
                End If
            End If

			' The idle pace between checks of Thread1_go and in_move when no repeat is running.
			Threading.Thread.Sleep(100)

		End While

		'再生運動終了

	End Sub

    ''' <summary>
    ''' A right click passes the control's name to frmhelp_txt, which is how the help window gets
    ''' its text. Clicks before loading has finished are ignored.
    ''' </summary>
    Private Sub Show_Vel_1_MouseDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Show_Vel_1.MouseDown
        If DefInstance.IsLoaded = False Then Exit Sub
        If e.Button = System.Windows.Forms.MouseButtons.Right Then
            frmhelp_txt("Show_Vel_1")
        End If
    End Sub

    ''' <summary>
    ''' The same right-click help for slot 2's speed box.
    ''' </summary>
    Private Sub Show_Vel_2_MouseDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Show_Vel_2.MouseDown
        If DefInstance.IsLoaded = False Then Exit Sub
        If e.Button = System.Windows.Forms.MouseButtons.Right Then
            frmhelp_txt("Show_Vel_2")
        End If
    End Sub
End Class
