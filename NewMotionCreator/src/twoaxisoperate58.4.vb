' Drives one axis back and forth between two targets in an endless polling cycle, using the B_8158
' motion calls. The form fields hold the shared state: the run switch, the starting leg, the move
' mode, the axis mapping and the per-slot state in in_move, while the Single_axis_move_* arrays
' supply each axis's targets, speeds, times, delay and profile. Thread_repeat_mode_0 reads these
' on every pass, polls motion_done, and when it returns 0 waits the dwell and starts the next leg.
' Each time a leg starts, it records that leg's sign in move_direction. A leg is started only by
' an atomic 3-to-1 swap on in_move, so the state must reach 3 first.
Option Strict Off
Option Explicit On
Partial Class twoaxisoperate58
	Inherits System.Windows.Forms.Form
	''' <summary>
	''' Per-axis sign of the most recently started leg, indexed by axis number rather than slot: 1
	''' for the positive direction and -1 otherwise.
	''' </summary>
	Dim move_direction() As Integer
	''' <summary>
	''' While True, each outer pass skips all motion work and only sleeps 100 ms before checking
	''' again.
	''' </summary>
	Dim bolInRWData As Boolean
	
	's 速度曲线
	
	Dim in_move() As Integer
	''' <summary>
	''' Maps a slot index to the axis number passed to every B_8158 call and used to index the
	''' Single_axis_move_* arrays.
	''' </summary>
	Dim intChoiceAxisNoa() As Integer
	
	''' <summary>
	''' Per-slot move mode. 0 alternates between the absolute targets abs1 and abs2. 1 alternates
	''' between +rel and -rel relative steps. Any other value starts nothing.
	''' </summary>
	Dim intSelectedIndexa() As Integer
	''' <summary>
	''' Run switch; only the value 1 lets a pass start motion.
	''' </summary>
	Dim Thread0_go As Integer
	''' <summary>
	''' Selects the first leg. When it is 1 the cycle begins at abs1 or +rel; any other value begins
	''' at abs2 or -rel.
	''' </summary>
	Dim Thread0_plus As Integer
	''' <summary>
	''' Leg selector shared by all branches. When 2, the next leg goes to abs1 or +rel and i becomes
	''' 1. When 1, the next leg goes to abs2 or -rel and i becomes 2. Legs therefore alternate.
	''' </summary>
	Dim i As Integer
	''' <summary>
	''' Last value returned by B_8158_motion_done; a new leg is considered only when it is 0.
	''' </summary>
	Dim i_rtn As Integer
	''' <summary>
	''' Never returns, because both labels loop back with GoTo. Every pass works on slot 0 only,
	''' since int_move_start is always 0.
	''' </summary>
	Public Sub Thread_repeat_mode_0()
		
		' Snapshot of Thread0_plus taken once per outer pass, so a change made during an inner
		' loop does not take effect until the next pass.
		Dim int_section As Integer
		
		' Slot index used for every array access; it is reset to 0 on each pass.
		Dim int_move_start As Integer
		' Filled by get_target_pos and get_position right after an absolute move is started; their
		' comparison gives the leg's direction.
		Dim double_cmd_pos As Double
		Dim double_actual_pos As Double
		
' Top of the outer cycle. The path returns here after the 100 ms pause, whether motion ran or was
' skipped.
Thread_repeat_mode_0L19: 
		DoEventsOnUIThread(Me)
		' Checked before Thread0_go, so a set bolInRWData blocks motion even when the run switch
		' is on.
		If bolInRWData Then GoTo Thread_repeat_mode_0L20
		int_section = Thread0_plus
		int_move_start = 0
		
		If Thread0_go <> 1 Then GoTo Thread_repeat_mode_0L20
		
		' Chooses the initial value of i, and with it which target the first leg goes to; the four
		' blocks below otherwise repeat the same state handling.
		If int_section = 1 Then
			' Absolute mode. Each leg moves to Single_axis_move_position_abs1 or abs2, and
			' direction is read back from the card.
			If intSelectedIndexa(int_move_start) = 0 Then
				' i = 2 makes the first leg go to abs1. Example: delay 0 and in_move(0) = 1 when
				' motion_done first returns 0. in_move becomes 3, the swap starts abs1 and sets i
				' = 1. The next 0 from motion_done starts abs2 and sets i = 2, and so on.
				i = 2
				' Polls without sleeping between checks, except for the dwell, so this loop keeps
				' calling motion_done until in_move(0) drops to 0 or below.
				Do While in_move(int_move_start) > 0
					DoEventsOnUIThread(Me)
					i_rtn = B_8158_motion_done(CShort(intChoiceAxisNoa(int_move_start)))
					If i_rtn = 0 And i = 2 Then
						' Dwell before the next leg. When in_move is 1 and the axis delay is
						' positive, the thread sleeps that many milliseconds before marking the
						' slot ready. When the delay is 0, the slot is marked ready at once. A
						' negative delay leaves in_move at 1, so no leg is started.
						If in_move(int_move_start) = 1 And Single_axis_move_delay(intChoiceAxisNoa(int_move_start)) > 0 Then
							If Single_axis_move_delay(intChoiceAxisNoa(int_move_start)) <> 0 Then
								System.Threading.Thread.Sleep(Single_axis_move_delay(intChoiceAxisNoa(int_move_start)))
								' Re-reading in_move after the sleep keeps a 0 written during the
								' dwell from being overwritten with 3. That overwrite would resume
								' the cycle instead of letting the loop exit.
								If in_move(int_move_start) <> 0 Then in_move(int_move_start) = 3
							End If
						ElseIf in_move(int_move_start) = 1 And Single_axis_move_delay(intChoiceAxisNoa(int_move_start)) = 0 Then 
							in_move(int_move_start) = 3
						End If
						' The leg starts only if in_move is still 3. CompareExchange sets it back
						' to 1 atomically in the same step, so one ready state yields at most one
						' move call. Profile 0 uses the ta call and profile 1 the sa call. Any
						' other profile value starts nothing and leaves in_move at 3, so the loop
						' keeps polling without moving.
						If Single_axis_move_profile(intChoiceAxisNoa(int_move_start)) = 0 AndAlso System.Threading.Interlocked.CompareExchange(in_move(int_move_start), 1, 3) = 3 Then
							i = 1
							' Arguments come from the per-axis arrays: the absolute target, the
							' start and maximum speeds, and the acceleration and deceleration
							' times.
							B_8158_start_ta_move(CShort(intChoiceAxisNoa(int_move_start)), Single_axis_move_position_abs1(intChoiceAxisNoa(int_move_start)), Single_axis_move_speed_min(intChoiceAxisNoa(int_move_start)), Single_axis_move_speed_max(intChoiceAxisNoa(int_move_start)), Single_axis_move_time_acc(intChoiceAxisNoa(int_move_start)), Single_axis_move_time_dec(intChoiceAxisNoa(int_move_start)))
							' Direction is taken from the card, not from the stored target.
							' Example: a target of 100 with an actual position of 40 gives 1.
							' Equal positions give -1, because only a strictly greater target
							' counts as positive.
							B_8158_get_target_pos(CShort(intChoiceAxisNoa(int_move_start)), double_cmd_pos)
							B_8158_get_position(CShort(intChoiceAxisNoa(int_move_start)), double_actual_pos)
							If double_cmd_pos > double_actual_pos Then
								move_direction(intChoiceAxisNoa(int_move_start)) = 1
							Else
								move_direction(intChoiceAxisNoa(int_move_start)) = (-1)
							End If
						ElseIf Single_axis_move_profile(intChoiceAxisNoa(int_move_start)) = 1 AndAlso System.Threading.Interlocked.CompareExchange(in_move(int_move_start), 1, 3) = 3 Then 
							i = 1
							' Same as the ta branch, plus the two S-curve parameters s_vsacc and
							' s_vsdec that only the sa call takes.
							B_8158_start_sa_move(CShort(intChoiceAxisNoa(int_move_start)), Single_axis_move_position_abs1(intChoiceAxisNoa(int_move_start)), Single_axis_move_speed_min(intChoiceAxisNoa(int_move_start)), Single_axis_move_speed_max(intChoiceAxisNoa(int_move_start)), Single_axis_move_time_acc(intChoiceAxisNoa(int_move_start)), Single_axis_move_time_dec(intChoiceAxisNoa(int_move_start)), Single_axis_move_s_vsacc(intChoiceAxisNoa(int_move_start)), Single_axis_move_s_vsdec(intChoiceAxisNoa(int_move_start)))
							B_8158_get_target_pos(CShort(intChoiceAxisNoa(int_move_start)), double_cmd_pos)
							B_8158_get_position(CShort(intChoiceAxisNoa(int_move_start)), double_actual_pos)
							If double_cmd_pos > double_actual_pos Then
								move_direction(intChoiceAxisNoa(int_move_start)) = 1
							Else
								move_direction(intChoiceAxisNoa(int_move_start)) = (-1)
							End If
						End If
					ElseIf i_rtn = 0 And i = 1 Then 
						' Same dwell logic as above, on the leg that returns toward abs2.
						If in_move(int_move_start) = 1 And Single_axis_move_delay(intChoiceAxisNoa(int_move_start)) > 0 Then
							If Single_axis_move_delay(intChoiceAxisNoa(int_move_start)) <> 0 Then
								System.Threading.Thread.Sleep(Single_axis_move_delay(intChoiceAxisNoa(int_move_start)))
								If in_move(int_move_start) <> 0 Then in_move(int_move_start) = 3
							End If
						ElseIf in_move(int_move_start) = 1 And Single_axis_move_delay(intChoiceAxisNoa(int_move_start)) = 0 Then 
							in_move(int_move_start) = 3
						End If
						' Second leg of the absolute cycle. It uses abs2 and hands control back to
						' the abs1 leg by setting i to 2.
						If Single_axis_move_profile(intChoiceAxisNoa(int_move_start)) = 0 AndAlso System.Threading.Interlocked.CompareExchange(in_move(int_move_start), 1, 3) = 3 Then
							i = 2
							B_8158_start_ta_move(CShort(intChoiceAxisNoa(int_move_start)), Single_axis_move_position_abs2(intChoiceAxisNoa(int_move_start)), Single_axis_move_speed_min(intChoiceAxisNoa(int_move_start)), Single_axis_move_speed_max(intChoiceAxisNoa(int_move_start)), Single_axis_move_time_acc(intChoiceAxisNoa(int_move_start)), Single_axis_move_time_dec(intChoiceAxisNoa(int_move_start)))
							B_8158_get_target_pos(CShort(intChoiceAxisNoa(int_move_start)), double_cmd_pos)
							B_8158_get_position(CShort(intChoiceAxisNoa(int_move_start)), double_actual_pos)
							If double_cmd_pos > double_actual_pos Then
								move_direction(intChoiceAxisNoa(int_move_start)) = 1
							Else
								move_direction(intChoiceAxisNoa(int_move_start)) = (-1)
							End If
						ElseIf Single_axis_move_profile(intChoiceAxisNoa(int_move_start)) = 1 AndAlso System.Threading.Interlocked.CompareExchange(in_move(int_move_start), 1, 3) = 3 Then 
							i = 2
							B_8158_start_sa_move(CShort(intChoiceAxisNoa(int_move_start)), Single_axis_move_position_abs2(intChoiceAxisNoa(int_move_start)), Single_axis_move_speed_min(intChoiceAxisNoa(int_move_start)), Single_axis_move_speed_max(intChoiceAxisNoa(int_move_start)), Single_axis_move_time_acc(intChoiceAxisNoa(int_move_start)), Single_axis_move_time_dec(intChoiceAxisNoa(int_move_start)), Single_axis_move_s_vsacc(intChoiceAxisNoa(int_move_start)), Single_axis_move_s_vsdec(intChoiceAxisNoa(int_move_start)))
							B_8158_get_target_pos(CShort(intChoiceAxisNoa(int_move_start)), double_cmd_pos)
							B_8158_get_position(CShort(intChoiceAxisNoa(int_move_start)), double_actual_pos)
							If double_cmd_pos > double_actual_pos Then
								move_direction(intChoiceAxisNoa(int_move_start)) = 1
							Else
								move_direction(intChoiceAxisNoa(int_move_start)) = (-1)
							End If
						End If
					End If
				Loop 
			ElseIf intSelectedIndexa(int_move_start) = 1 Then 
				' Relative mode. Each leg moves by Single_axis_move_position_rel, and the return
				' leg passes its negation, so the axis oscillates around its starting point.
				' Direction follows the sign of rel instead of being read from the card.
				i = 2
				' Ends under the same condition as the absolute loop; only the move calls and the
				' direction rule differ.
				Do While in_move(int_move_start) > 0
					DoEventsOnUIThread(Me)
					i_rtn = B_8158_motion_done(CShort(intChoiceAxisNoa(int_move_start)))
					If i_rtn = 0 And i = 2 Then
						If in_move(int_move_start) = 1 And Single_axis_move_delay(intChoiceAxisNoa(int_move_start)) > 0 Then
							If Single_axis_move_delay(intChoiceAxisNoa(int_move_start)) <> 0 Then
								System.Threading.Thread.Sleep(Single_axis_move_delay(intChoiceAxisNoa(int_move_start)))
								If in_move(int_move_start) <> 0 Then in_move(int_move_start) = 3
							End If
						ElseIf in_move(int_move_start) = 1 And Single_axis_move_delay(intChoiceAxisNoa(int_move_start)) = 0 Then 
							in_move(int_move_start) = 3
						End If
						' T-curve relative leg, taken when the profile is 0. The S-curve sr branch
						' below follows the same state steps.
						If Single_axis_move_profile(intChoiceAxisNoa(int_move_start)) = 0 AndAlso System.Threading.Interlocked.CompareExchange(in_move(int_move_start), 1, 3) = 3 Then
							i = 1
							B_8158_start_tr_move(CShort(intChoiceAxisNoa(int_move_start)), Single_axis_move_position_rel(intChoiceAxisNoa(int_move_start)), Single_axis_move_speed_min(intChoiceAxisNoa(int_move_start)), Single_axis_move_speed_max(intChoiceAxisNoa(int_move_start)), Single_axis_move_time_acc(intChoiceAxisNoa(int_move_start)), Single_axis_move_time_dec(intChoiceAxisNoa(int_move_start)))
							' Example: rel = 5 gives 1 on this leg and -1 on the return leg. rel =
							' 0 gives -1 here and 1 on the return leg.
							If Single_axis_move_position_rel(intChoiceAxisNoa(int_move_start)) > 0 Then
								move_direction(intChoiceAxisNoa(int_move_start)) = 1
							Else
								move_direction(intChoiceAxisNoa(int_move_start)) = (-1)
							End If
						ElseIf Single_axis_move_profile(intChoiceAxisNoa(int_move_start)) = 1 AndAlso System.Threading.Interlocked.CompareExchange(in_move(int_move_start), 1, 3) = 3 Then 
							i = 1
							' The sr call takes the same arguments as the tr call plus the two
							' S-curve parameters.
							B_8158_start_sr_move(CShort(intChoiceAxisNoa(int_move_start)), Single_axis_move_position_rel(intChoiceAxisNoa(int_move_start)), Single_axis_move_speed_min(intChoiceAxisNoa(int_move_start)), Single_axis_move_speed_max(intChoiceAxisNoa(int_move_start)), Single_axis_move_time_acc(intChoiceAxisNoa(int_move_start)), Single_axis_move_time_dec(intChoiceAxisNoa(int_move_start)), Single_axis_move_s_vsacc(intChoiceAxisNoa(int_move_start)), Single_axis_move_s_vsdec(intChoiceAxisNoa(int_move_start)))
							If Single_axis_move_position_rel(intChoiceAxisNoa(int_move_start)) > 0 Then
								move_direction(intChoiceAxisNoa(int_move_start)) = 1
							Else
								move_direction(intChoiceAxisNoa(int_move_start)) = (-1)
							End If
						End If
					ElseIf i_rtn = 0 And i = 1 Then 
						If in_move(int_move_start) = 1 And Single_axis_move_delay(intChoiceAxisNoa(int_move_start)) > 0 Then
							If Single_axis_move_delay(intChoiceAxisNoa(int_move_start)) <> 0 Then
								System.Threading.Thread.Sleep(Single_axis_move_delay(intChoiceAxisNoa(int_move_start)))
								If in_move(int_move_start) <> 0 Then in_move(int_move_start) = 3
							End If
						ElseIf in_move(int_move_start) = 1 And Single_axis_move_delay(intChoiceAxisNoa(int_move_start)) = 0 Then 
							in_move(int_move_start) = 3
						End If
						' Return leg of the relative cycle, which sets i back to 2 so the next leg
						' steps forward again.
						If Single_axis_move_profile(intChoiceAxisNoa(int_move_start)) = 0 AndAlso System.Threading.Interlocked.CompareExchange(in_move(int_move_start), 1, 3) = 3 Then
							i = 2
							' The unary minus negates the step, so two legs add up to no net
							' displacement as long as rel is not changed between them.
							B_8158_start_tr_move(CShort(intChoiceAxisNoa(int_move_start)), - Single_axis_move_position_rel(intChoiceAxisNoa(int_move_start)), Single_axis_move_speed_min(intChoiceAxisNoa(int_move_start)), Single_axis_move_speed_max(intChoiceAxisNoa(int_move_start)), Single_axis_move_time_acc(intChoiceAxisNoa(int_move_start)), Single_axis_move_time_dec(intChoiceAxisNoa(int_move_start)))
							' The sign here is the reverse of the forward leg's, because the move
							' uses -rel.
							If Single_axis_move_position_rel(intChoiceAxisNoa(int_move_start)) > 0 Then
								move_direction(intChoiceAxisNoa(int_move_start)) = (-1)
							Else
								move_direction(intChoiceAxisNoa(int_move_start)) = 1
							End If
						ElseIf Single_axis_move_profile(intChoiceAxisNoa(int_move_start)) = 1 AndAlso System.Threading.Interlocked.CompareExchange(in_move(int_move_start), 1, 3) = 3 Then 
							i = 2
							B_8158_start_sr_move(CShort(intChoiceAxisNoa(int_move_start)), - Single_axis_move_position_rel(intChoiceAxisNoa(int_move_start)), Single_axis_move_speed_min(intChoiceAxisNoa(int_move_start)), Single_axis_move_speed_max(intChoiceAxisNoa(int_move_start)), Single_axis_move_time_acc(intChoiceAxisNoa(int_move_start)), Single_axis_move_time_dec(intChoiceAxisNoa(int_move_start)), Single_axis_move_s_vsacc(intChoiceAxisNoa(int_move_start)), Single_axis_move_s_vsdec(intChoiceAxisNoa(int_move_start)))
							If Single_axis_move_position_rel(intChoiceAxisNoa(int_move_start)) > 0 Then
								move_direction(intChoiceAxisNoa(int_move_start)) = (-1)
							Else
								move_direction(intChoiceAxisNoa(int_move_start)) = 1
							End If
						End If
					End If
				Loop 
			End If
		Else
			' Thread0_plus was not 1, so both modes begin with i = 1; the first leg goes to abs2
			' or to -rel.
			If intSelectedIndexa(int_move_start) = 0 Then
				' Example: the first 0 from motion_done takes the i = 1 branch and starts abs2.
				' The next 0 starts abs1, which reverses the order used when Thread0_plus is 1.
				i = 1
				Do While in_move(int_move_start) > 0
					DoEventsOnUIThread(Me)
					i_rtn = B_8158_motion_done(CShort(intChoiceAxisNoa(int_move_start)))
					If i_rtn = 0 And i = 2 Then
						If in_move(int_move_start) = 1 And Single_axis_move_delay(intChoiceAxisNoa(int_move_start)) > 0 Then
							If Single_axis_move_delay(intChoiceAxisNoa(int_move_start)) <> 0 Then
								System.Threading.Thread.Sleep(Single_axis_move_delay(intChoiceAxisNoa(int_move_start)))
								If in_move(int_move_start) <> 0 Then in_move(int_move_start) = 3
							End If
						ElseIf in_move(int_move_start) = 1 And Single_axis_move_delay(intChoiceAxisNoa(int_move_start)) = 0 Then 
							in_move(int_move_start) = 3
						End If
						' Same atomic 3-to-1 start as above; the only difference in this block is
						' the initial value of i.
						If Single_axis_move_profile(intChoiceAxisNoa(int_move_start)) = 0 AndAlso System.Threading.Interlocked.CompareExchange(in_move(int_move_start), 1, 3) = 3 Then
							i = 1
							B_8158_start_ta_move(CShort(intChoiceAxisNoa(int_move_start)), Single_axis_move_position_abs1(intChoiceAxisNoa(int_move_start)), Single_axis_move_speed_min(intChoiceAxisNoa(int_move_start)), Single_axis_move_speed_max(intChoiceAxisNoa(int_move_start)), Single_axis_move_time_acc(intChoiceAxisNoa(int_move_start)), Single_axis_move_time_dec(intChoiceAxisNoa(int_move_start)))
							B_8158_get_target_pos(CShort(intChoiceAxisNoa(int_move_start)), double_cmd_pos)
							B_8158_get_position(CShort(intChoiceAxisNoa(int_move_start)), double_actual_pos)
							If double_cmd_pos > double_actual_pos Then
								move_direction(intChoiceAxisNoa(int_move_start)) = 1
							Else
								move_direction(intChoiceAxisNoa(int_move_start)) = (-1)
							End If
						ElseIf Single_axis_move_profile(intChoiceAxisNoa(int_move_start)) = 1 AndAlso System.Threading.Interlocked.CompareExchange(in_move(int_move_start), 1, 3) = 3 Then 
							i = 1
							B_8158_start_sa_move(CShort(intChoiceAxisNoa(int_move_start)), Single_axis_move_position_abs1(intChoiceAxisNoa(int_move_start)), Single_axis_move_speed_min(intChoiceAxisNoa(int_move_start)), Single_axis_move_speed_max(intChoiceAxisNoa(int_move_start)), Single_axis_move_time_acc(intChoiceAxisNoa(int_move_start)), Single_axis_move_time_dec(intChoiceAxisNoa(int_move_start)), Single_axis_move_s_vsacc(intChoiceAxisNoa(int_move_start)), Single_axis_move_s_vsdec(intChoiceAxisNoa(int_move_start)))
							B_8158_get_target_pos(CShort(intChoiceAxisNoa(int_move_start)), double_cmd_pos)
							B_8158_get_position(CShort(intChoiceAxisNoa(int_move_start)), double_actual_pos)
							If double_cmd_pos > double_actual_pos Then
								move_direction(intChoiceAxisNoa(int_move_start)) = 1
							Else
								move_direction(intChoiceAxisNoa(int_move_start)) = (-1)
							End If
						End If
					ElseIf i_rtn = 0 And i = 1 Then 
						If in_move(int_move_start) = 1 And Single_axis_move_delay(intChoiceAxisNoa(int_move_start)) > 0 Then
							If Single_axis_move_delay(intChoiceAxisNoa(int_move_start)) <> 0 Then
								System.Threading.Thread.Sleep(Single_axis_move_delay(intChoiceAxisNoa(int_move_start)))
								If in_move(int_move_start) <> 0 Then in_move(int_move_start) = 3
							End If
						ElseIf in_move(int_move_start) = 1 And Single_axis_move_delay(intChoiceAxisNoa(int_move_start)) = 0 Then 
							in_move(int_move_start) = 3
						End If
						' With i = 1 here, this is the first leg taken in this block, and it moves
						' to abs2.
						If Single_axis_move_profile(intChoiceAxisNoa(int_move_start)) = 0 AndAlso System.Threading.Interlocked.CompareExchange(in_move(int_move_start), 1, 3) = 3 Then
							i = 2
							B_8158_start_ta_move(CShort(intChoiceAxisNoa(int_move_start)), Single_axis_move_position_abs2(intChoiceAxisNoa(int_move_start)), Single_axis_move_speed_min(intChoiceAxisNoa(int_move_start)), Single_axis_move_speed_max(intChoiceAxisNoa(int_move_start)), Single_axis_move_time_acc(intChoiceAxisNoa(int_move_start)), Single_axis_move_time_dec(intChoiceAxisNoa(int_move_start)))
							B_8158_get_target_pos(CShort(intChoiceAxisNoa(int_move_start)), double_cmd_pos)
							B_8158_get_position(CShort(intChoiceAxisNoa(int_move_start)), double_actual_pos)
							If double_cmd_pos > double_actual_pos Then
								move_direction(intChoiceAxisNoa(int_move_start)) = 1
							Else
								move_direction(intChoiceAxisNoa(int_move_start)) = (-1)
							End If
						ElseIf Single_axis_move_profile(intChoiceAxisNoa(int_move_start)) = 1 AndAlso System.Threading.Interlocked.CompareExchange(in_move(int_move_start), 1, 3) = 3 Then 
							i = 2
							B_8158_start_sa_move(CShort(intChoiceAxisNoa(int_move_start)), Single_axis_move_position_abs2(intChoiceAxisNoa(int_move_start)), Single_axis_move_speed_min(intChoiceAxisNoa(int_move_start)), Single_axis_move_speed_max(intChoiceAxisNoa(int_move_start)), Single_axis_move_time_acc(intChoiceAxisNoa(int_move_start)), Single_axis_move_time_dec(intChoiceAxisNoa(int_move_start)), Single_axis_move_s_vsacc(intChoiceAxisNoa(int_move_start)), Single_axis_move_s_vsdec(intChoiceAxisNoa(int_move_start)))
							B_8158_get_target_pos(CShort(intChoiceAxisNoa(int_move_start)), double_cmd_pos)
							B_8158_get_position(CShort(intChoiceAxisNoa(int_move_start)), double_actual_pos)
							If double_cmd_pos > double_actual_pos Then
								move_direction(intChoiceAxisNoa(int_move_start)) = 1
							Else
								move_direction(intChoiceAxisNoa(int_move_start)) = (-1)
							End If
						End If
					End If
				Loop 
			ElseIf intSelectedIndexa(int_move_start) = 1 Then 
				' Relative mode whose first leg is -rel, because i starts at 1.
				i = 1
				Do While in_move(int_move_start) > 0
					DoEventsOnUIThread(Me)
					i_rtn = B_8158_motion_done(CShort(intChoiceAxisNoa(int_move_start)))
					If i_rtn = 0 And i = 2 Then
						If in_move(int_move_start) = 1 And Single_axis_move_delay(intChoiceAxisNoa(int_move_start)) > 0 Then
							If Single_axis_move_delay(intChoiceAxisNoa(int_move_start)) <> 0 Then
								System.Threading.Thread.Sleep(Single_axis_move_delay(intChoiceAxisNoa(int_move_start)))
								If in_move(int_move_start) <> 0 Then in_move(int_move_start) = 3
							End If
						ElseIf in_move(int_move_start) = 1 And Single_axis_move_delay(intChoiceAxisNoa(int_move_start)) = 0 Then 
							in_move(int_move_start) = 3
						End If
						' Reached on the second and later even legs of this block, and steps by
						' +rel.
						If Single_axis_move_profile(intChoiceAxisNoa(int_move_start)) = 0 AndAlso System.Threading.Interlocked.CompareExchange(in_move(int_move_start), 1, 3) = 3 Then
							i = 1
							B_8158_start_tr_move(CShort(intChoiceAxisNoa(int_move_start)), Single_axis_move_position_rel(intChoiceAxisNoa(int_move_start)), Single_axis_move_speed_min(intChoiceAxisNoa(int_move_start)), Single_axis_move_speed_max(intChoiceAxisNoa(int_move_start)), Single_axis_move_time_acc(intChoiceAxisNoa(int_move_start)), Single_axis_move_time_dec(intChoiceAxisNoa(int_move_start)))
							If Single_axis_move_position_rel(intChoiceAxisNoa(int_move_start)) > 0 Then
								move_direction(intChoiceAxisNoa(int_move_start)) = 1
							Else
								move_direction(intChoiceAxisNoa(int_move_start)) = (-1)
							End If
						ElseIf Single_axis_move_profile(intChoiceAxisNoa(int_move_start)) = 1 AndAlso System.Threading.Interlocked.CompareExchange(in_move(int_move_start), 1, 3) = 3 Then 
							i = 1
							B_8158_start_sr_move(CShort(intChoiceAxisNoa(int_move_start)), Single_axis_move_position_rel(intChoiceAxisNoa(int_move_start)), Single_axis_move_speed_min(intChoiceAxisNoa(int_move_start)), Single_axis_move_speed_max(intChoiceAxisNoa(int_move_start)), Single_axis_move_time_acc(intChoiceAxisNoa(int_move_start)), Single_axis_move_time_dec(intChoiceAxisNoa(int_move_start)), Single_axis_move_s_vsacc(intChoiceAxisNoa(int_move_start)), Single_axis_move_s_vsdec(intChoiceAxisNoa(int_move_start)))
							If Single_axis_move_position_rel(intChoiceAxisNoa(int_move_start)) > 0 Then
								move_direction(intChoiceAxisNoa(int_move_start)) = 1
							Else
								move_direction(intChoiceAxisNoa(int_move_start)) = (-1)
							End If
						End If
					ElseIf i_rtn = 0 And i = 1 Then 
						If in_move(int_move_start) = 1 And Single_axis_move_delay(intChoiceAxisNoa(int_move_start)) > 0 Then
							If Single_axis_move_delay(intChoiceAxisNoa(int_move_start)) <> 0 Then
								System.Threading.Thread.Sleep(Single_axis_move_delay(intChoiceAxisNoa(int_move_start)))
								If in_move(int_move_start) <> 0 Then in_move(int_move_start) = 3
							End If
						ElseIf in_move(int_move_start) = 1 And Single_axis_move_delay(intChoiceAxisNoa(int_move_start)) = 0 Then 
							in_move(int_move_start) = 3
						End If
						If Single_axis_move_profile(intChoiceAxisNoa(int_move_start)) = 0 AndAlso System.Threading.Interlocked.CompareExchange(in_move(int_move_start), 1, 3) = 3 Then
							i = 2
							' First leg of this block: it steps by -rel and reports direction from
							' the sign opposite to rel.
							B_8158_start_tr_move(CShort(intChoiceAxisNoa(int_move_start)), - Single_axis_move_position_rel(intChoiceAxisNoa(int_move_start)), Single_axis_move_speed_min(intChoiceAxisNoa(int_move_start)), Single_axis_move_speed_max(intChoiceAxisNoa(int_move_start)), Single_axis_move_time_acc(intChoiceAxisNoa(int_move_start)), Single_axis_move_time_dec(intChoiceAxisNoa(int_move_start)))
							If Single_axis_move_position_rel(intChoiceAxisNoa(int_move_start)) > 0 Then
								move_direction(intChoiceAxisNoa(int_move_start)) = (-1)
							Else
								move_direction(intChoiceAxisNoa(int_move_start)) = 1
							End If
						ElseIf Single_axis_move_profile(intChoiceAxisNoa(int_move_start)) = 1 AndAlso System.Threading.Interlocked.CompareExchange(in_move(int_move_start), 1, 3) = 3 Then 
							i = 2
							B_8158_start_sr_move(CShort(intChoiceAxisNoa(int_move_start)), - Single_axis_move_position_rel(intChoiceAxisNoa(int_move_start)), Single_axis_move_speed_min(intChoiceAxisNoa(int_move_start)), Single_axis_move_speed_max(intChoiceAxisNoa(int_move_start)), Single_axis_move_time_acc(intChoiceAxisNoa(int_move_start)), Single_axis_move_time_dec(intChoiceAxisNoa(int_move_start)), Single_axis_move_s_vsacc(intChoiceAxisNoa(int_move_start)), Single_axis_move_s_vsdec(intChoiceAxisNoa(int_move_start)))
							If Single_axis_move_position_rel(intChoiceAxisNoa(int_move_start)) > 0 Then
								move_direction(intChoiceAxisNoa(int_move_start)) = (-1)
							Else
								move_direction(intChoiceAxisNoa(int_move_start)) = 1
							End If
						End If
					End If
				Loop 
			End If
		End If
		
' Common landing point: reached when a pass is blocked by bolInRWData or Thread0_go, and after an
' inner loop ends.
Thread_repeat_mode_0L20: 
		' The 100 ms sleep keeps the outer cycle from spinning while motion is disabled or between
		' runs.
		Threading.Thread.Sleep(100)
		' Jumps back unconditionally, so the method runs until its thread is stopped from outside.
		GoTo Thread_repeat_mode_0L19
		
	End Sub
End Class
