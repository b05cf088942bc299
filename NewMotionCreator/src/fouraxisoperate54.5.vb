Option Strict Off
Option Explicit On
Partial Friend Class fouraxisoperate54
	Inherits System.Windows.Forms.Form
	
	''' <summary>
	''' Holds the most recent B_8154_motion_done result for the axis in slot 0. It is a form-level
	''' field, so its value is kept between polls, and the loops test it against 0 only right after
	''' assigning it.
	''' </summary>
	Dim cr As Integer
	''' <summary>
	''' 2 means the next move goes to abs1 or +rel, and 1 means abs2 or -rel. Each move start flips
	''' it.
	''' </summary>
	Dim cw As Integer
	''' <summary>
	''' Polls forever and never returns, because each inner loop only exits back to the outer loop.
	''' Only slot 0 is driven.
	''' </summary>
	Sub Thread_repeat_mode_0()
		' Copy of Thread0_plus for one outer pass. A value of 1 starts each run with cw = 2 (abs1
		' first, or +rel first). Any other value, including 0, takes the Else branch and starts
		' with cw = 1 (abs2 first, or -rel first).
		Dim x As Integer
		' Slot index, reset to 0 on every pass. in_move and intSelectedIndexa are indexed by this
		' slot. Every motion parameter array and move_direction is indexed by the axis number
		' intChoiceAxisNoa(y) instead, so two slots holding the same axis number would share those
		' parameters.
		Dim y As Integer

runthread0:
		DoEventsOnUIThread(Me)
		' While this is set no move sequence starts. It is not checked again once an inner loop is
		' running.
		If bolInRWData Then GoTo loopthread0
		' Read once per outer pass, so a change takes effect only after in_move drops to 0 or
		' below.
		x = Thread0_plus
		y = 0
		' Thread0_go must be exactly 1 for a run to begin, and any other value sends the pass
		' straight to the 100 ms sleep. It is not checked inside the inner loops, so clearing it
		' does not end a run already going; only in_move(y) <= 0 does that.
		If Thread0_go <> 1 Then GoTo loopthread0
		
		
		If x = 1 Then
			' intSelectedIndexa(y) picks the move type: 0 runs the absolute loop between abs1 and
			' abs2, and 1 runs the relative loop. Any other value matches neither branch, and the
			' pass falls through to the 100 ms sleep.
			If intSelectedIndexa(y) = 0 Then 'axis move
				
				' Starting with cw = 2 sends the first move after a run begins to abs1.
				cw = 2
' Worked run with abs1 = 1000, abs2 = 0, delay 500, profile 0 and in_move(y) = 1. When motion_done
' returns 0 and cw = 2, the thread sleeps 500 ms, sets in_move to 3, swaps it to 1, sets cw = 1
' and starts a move to 1000. Polls then return non-zero until the axis stops, and the same pause
' leads to a move to 0 with cw = 2 again. If in_move(y) is already 3 on entry, the first move
' starts with no pause.
clockwise_single_repeat_0:
				' Writing 0 or a negative value into in_move(y) from another thread ends the run
				' at the next poll. While this thread is inside Thread.Sleep the check is not
				' reached, so a stop is seen only after the pause, and only a 0 survives that
				' pause.
				If in_move(y) <= 0 Then
					GoTo clockwise_single_out_repeat0
				End If
				DoEventsOnUIThread(Me)
				
				' Only a return of 0 counts as motion finished. Any other value keeps the loop
				' polling with no pause between checks.
				cr = PCI_8154.B_8154_motion_done(intChoiceAxisNoa(y))
				' cr = 0 with cw = 2 selects the move to abs1, and cr = 0 with cw = 1 selects
				' abs2. A non-zero cr matches neither, so the loop simply polls again.
				If cr = 0 And cw = 2 Then 'clockwise
					
					' A negative delay matches neither branch, which leaves in_move at 1 so no
					' further move is started.
					If in_move(y) = 1 And Single_axis_move_delay(intChoiceAxisNoa(y)) > 0 Then
						If Single_axis_move_delay(intChoiceAxisNoa(y)) <> 0 Then
							' Thread.Sleep takes milliseconds, and CInt rounds the stored Double
							' to the nearest whole number with halves going to the even neighbour.
							' A delay of 250.6 sleeps 251 ms and 250.5 sleeps 250 ms. During the
							' sleep neither motion_done nor in_move(y) is polled.
							System.Threading.Thread.Sleep(CInt(Single_axis_move_delay(intChoiceAxisNoa(y))))
							' Re-read after the sleep so a 0 stored during the pause stays 0 and
							' the loop exits instead of starting another move. Only 0 is kept this
							' way; a negative value is overwritten with 3.
							If in_move(y) <> 0 Then in_move(y) = 3
						End If
					ElseIf in_move(y) = 1 And Single_axis_move_delay(intChoiceAxisNoa(y)) = 0 Then
						' With no delay, the next move becomes ready on the same poll that saw the
						' axis stop.
						in_move(y) = 3
					End If
					' cw is flipped and in_move set to 1 before the start call, so the next pass
					' waits on motion_done instead of starting a second move.
					If Single_axis_move_profile(intChoiceAxisNoa(y)) = 0 AndAlso System.Threading.Interlocked.CompareExchange(in_move(y), 1, 3) = 3 Then
						cw = 1
						' After the axis number come the absolute target abs1, then speed_min,
						' speed_max, time_acc and time_dec. All are read from this axis's entries
						' at the moment of the call, so values the form's TextChanged handlers
						' store during a run are used by the next move.
						PCI_8154.B_8154_start_ta_move(intChoiceAxisNoa(y), Single_axis_move_position_abs1(intChoiceAxisNoa(y)), Single_axis_move_speed_min(intChoiceAxisNoa(y)), Single_axis_move_speed_max(intChoiceAxisNoa(y)), Single_axis_move_time_acc(intChoiceAxisNoa(y)), Single_axis_move_time_dec(intChoiceAxisNoa(y)))
						' Declared inside the branch, so each start block has its own pair, filled
						' by the two get calls below.
						Dim temp_position_old As Double
						Dim temp_position_new As Double
						' Read right after the start, while the axis is still near its old spot,
						' so comparing target and current position gives the heading. Target 1000
						' and position 200 give 1. Equal positions give -1.
						PCI_8154.B_8154_get_target_pos(intChoiceAxisNoa(y), temp_position_old)
						PCI_8154.B_8154_get_position(intChoiceAxisNoa(y), temp_position_new)
						If temp_position_old > temp_position_new Then
							' move_direction is indexed by axis number, not by slot.
							move_direction(intChoiceAxisNoa(y)) = 1
						Else
							move_direction(intChoiceAxisNoa(y)) = -1
						End If
					ElseIf Single_axis_move_profile(intChoiceAxisNoa(y)) = 1 AndAlso System.Threading.Interlocked.CompareExchange(in_move(y), 1, 3) = 3 Then
						cw = 1
						' Same arguments as the call above, plus vsacc and vsdec from the same
						' axis entry.
						PCI_8154.B_8154_start_sa_move(intChoiceAxisNoa(y), Single_axis_move_position_abs1(intChoiceAxisNoa(y)), Single_axis_move_speed_min(intChoiceAxisNoa(y)), Single_axis_move_speed_max(intChoiceAxisNoa(y)), Single_axis_move_time_acc(intChoiceAxisNoa(y)), Single_axis_move_time_dec(intChoiceAxisNoa(y)), Single_axis_move_s_vsacc(intChoiceAxisNoa(y)), Single_axis_move_s_vsdec(intChoiceAxisNoa(y)))
						Dim temp_position_old As Double
						Dim temp_position_new As Double
						PCI_8154.B_8154_get_target_pos(intChoiceAxisNoa(y), temp_position_old)
						PCI_8154.B_8154_get_position(intChoiceAxisNoa(y), temp_position_new)
						If temp_position_old > temp_position_new Then
							move_direction(intChoiceAxisNoa(y)) = 1
						Else
							move_direction(intChoiceAxisNoa(y)) = -1
						End If
					End If
					
				ElseIf cr = 0 And cw = 1 Then 'counter-clockwise
					' Same pause handling as above. This branch targets abs2 and sets cw back to
					' 2.
					If in_move(y) = 1 And Single_axis_move_delay(intChoiceAxisNoa(y)) > 0 Then
						If Single_axis_move_delay(intChoiceAxisNoa(y)) <> 0 Then
							System.Threading.Thread.Sleep(CInt(Single_axis_move_delay(intChoiceAxisNoa(y))))
							If in_move(y) <> 0 Then in_move(y) = 3
						End If
					ElseIf in_move(y) = 1 And Single_axis_move_delay(intChoiceAxisNoa(y)) = 0 Then
						in_move(y) = 3
					End If
					If Single_axis_move_profile(intChoiceAxisNoa(y)) = 0 AndAlso System.Threading.Interlocked.CompareExchange(in_move(y), 1, 3) = 3 Then
						cw = 2
						' The abs2 target is read at call time, so a new abs2 stored for this axis
						' while it is moving is used the next time this branch runs.
						PCI_8154.B_8154_start_ta_move(intChoiceAxisNoa(y), Single_axis_move_position_abs2(intChoiceAxisNoa(y)), Single_axis_move_speed_min(intChoiceAxisNoa(y)), Single_axis_move_speed_max(intChoiceAxisNoa(y)), Single_axis_move_time_acc(intChoiceAxisNoa(y)), Single_axis_move_time_dec(intChoiceAxisNoa(y)))
						Dim temp_position_old As Double
						Dim temp_position_new As Double
						PCI_8154.B_8154_get_target_pos(intChoiceAxisNoa(y), temp_position_old)
						PCI_8154.B_8154_get_position(intChoiceAxisNoa(y), temp_position_new)
						' Worked case: target abs2 = 0 with the axis just leaving 1000 gives old 0
						' below new 1000, so direction -1.
						If temp_position_old > temp_position_new Then
							move_direction(intChoiceAxisNoa(y)) = 1
						Else
							move_direction(intChoiceAxisNoa(y)) = -1
						End If
					ElseIf Single_axis_move_profile(intChoiceAxisNoa(y)) = 1 AndAlso System.Threading.Interlocked.CompareExchange(in_move(y), 1, 3) = 3 Then
						cw = 2
						PCI_8154.B_8154_start_sa_move(intChoiceAxisNoa(y), Single_axis_move_position_abs2(intChoiceAxisNoa(y)), Single_axis_move_speed_min(intChoiceAxisNoa(y)), Single_axis_move_speed_max(intChoiceAxisNoa(y)), Single_axis_move_time_acc(intChoiceAxisNoa(y)), Single_axis_move_time_dec(intChoiceAxisNoa(y)), Single_axis_move_s_vsacc(intChoiceAxisNoa(y)), Single_axis_move_s_vsdec(intChoiceAxisNoa(y)))
						Dim temp_position_old As Double
						Dim temp_position_new As Double
						PCI_8154.B_8154_get_target_pos(intChoiceAxisNoa(y), temp_position_old)
						PCI_8154.B_8154_get_position(intChoiceAxisNoa(y), temp_position_new)
						If temp_position_old > temp_position_new Then
							move_direction(intChoiceAxisNoa(y)) = 1
						Else
							move_direction(intChoiceAxisNoa(y)) = -1
						End If
					End If
				End If
				
				GoTo clockwise_single_repeat_0
' Reached only when in_move(y) <= 0. Control falls through to the 100 ms sleep, and the next outer
' pass reads Thread0_go and Thread0_plus again before any new run.
clockwise_single_out_repeat0:
			ElseIf intSelectedIndexa(y) = 1 Then 'rel
				
				' Relative mode steps +rel first and then -rel, so each pair of moves has zero net
				' displacement.
				cw = 2
' Same state handling as the absolute loop, but each move is a relative step from wherever the
' axis stopped. With rel = 50 from position 0, the axis visits 50, 0, 50, 0 and so on, as long as
' each move completes.
Counter_clockwise_single_repeat_0:
				If in_move(y) <= 0 Then
					GoTo Counter_clockwise_single_out_repeat_0
				End If
				DoEventsOnUIThread(Me)
				
				cr = PCI_8154.B_8154_motion_done(intChoiceAxisNoa(y))
				If cr = 0 And cw = 2 Then 'clockwise
					
					If in_move(y) = 1 And Single_axis_move_delay(intChoiceAxisNoa(y)) > 0 Then
						If Single_axis_move_delay(intChoiceAxisNoa(y)) <> 0 Then
							System.Threading.Thread.Sleep(CInt(Single_axis_move_delay(intChoiceAxisNoa(y))))
							If in_move(y) <> 0 Then in_move(y) = 3
						End If
					ElseIf in_move(y) = 1 And Single_axis_move_delay(intChoiceAxisNoa(y)) = 0 Then
						in_move(y) = 3
					End If
					If Single_axis_move_profile(intChoiceAxisNoa(y)) = 0 AndAlso System.Threading.Interlocked.CompareExchange(in_move(y), 1, 3) = 3 Then
						cw = 1
						' start_tr_move takes the step rel in place of an absolute target. The
						' speed and time arguments are the same as in the absolute calls.
						PCI_8154.B_8154_start_tr_move(intChoiceAxisNoa(y), Single_axis_move_position_rel(intChoiceAxisNoa(y)), Single_axis_move_speed_min(intChoiceAxisNoa(y)), Single_axis_move_speed_max(intChoiceAxisNoa(y)), Single_axis_move_time_acc(intChoiceAxisNoa(y)), Single_axis_move_time_dec(intChoiceAxisNoa(y)))
						' Direction comes from the sign of rel, not from positions. A rel of 0
						' records -1 here.
						If Single_axis_move_position_rel(intChoiceAxisNoa(y)) > 0 Then
							move_direction(intChoiceAxisNoa(y)) = 1
						Else
							move_direction(intChoiceAxisNoa(y)) = -1
						End If
						
					ElseIf Single_axis_move_profile(intChoiceAxisNoa(y)) = 1 AndAlso System.Threading.Interlocked.CompareExchange(in_move(y), 1, 3) = 3 Then
						cw = 1
						' Relative counterpart of start_sa_move, with vsacc and vsdec added.
						PCI_8154.B_8154_start_sr_move(intChoiceAxisNoa(y), Single_axis_move_position_rel(intChoiceAxisNoa(y)), Single_axis_move_speed_min(intChoiceAxisNoa(y)), Single_axis_move_speed_max(intChoiceAxisNoa(y)), Single_axis_move_time_acc(intChoiceAxisNoa(y)), Single_axis_move_time_dec(intChoiceAxisNoa(y)), Single_axis_move_s_vsacc(intChoiceAxisNoa(y)), Single_axis_move_s_vsdec(intChoiceAxisNoa(y)))
						If Single_axis_move_position_rel(intChoiceAxisNoa(y)) > 0 Then
							move_direction(intChoiceAxisNoa(y)) = 1
						Else
							move_direction(intChoiceAxisNoa(y)) = -1
						End If
					End If
					
				ElseIf cr = 0 And cw = 1 Then 'counter-clockwise
					If in_move(y) = 1 And Single_axis_move_delay(intChoiceAxisNoa(y)) > 0 Then
						If Single_axis_move_delay(intChoiceAxisNoa(y)) <> 0 Then
							System.Threading.Thread.Sleep(CInt(Single_axis_move_delay(intChoiceAxisNoa(y))))
							If in_move(y) <> 0 Then in_move(y) = 3
						End If
					ElseIf in_move(y) = 1 And Single_axis_move_delay(intChoiceAxisNoa(y)) = 0 Then
						in_move(y) = 3
					End If
					If Single_axis_move_profile(intChoiceAxisNoa(y)) = 0 AndAlso System.Threading.Interlocked.CompareExchange(in_move(y), 1, 3) = 3 Then
						cw = 2
						' The step is negated, so the recorded direction is the opposite of the
						' sign of rel. A rel of 0 records 1 here.
						PCI_8154.B_8154_start_tr_move(intChoiceAxisNoa(y), -1 * Single_axis_move_position_rel(intChoiceAxisNoa(y)), Single_axis_move_speed_min(intChoiceAxisNoa(y)), Single_axis_move_speed_max(intChoiceAxisNoa(y)), Single_axis_move_time_acc(intChoiceAxisNoa(y)), Single_axis_move_time_dec(intChoiceAxisNoa(y)))
						If Single_axis_move_position_rel(intChoiceAxisNoa(y)) > 0 Then
							move_direction(intChoiceAxisNoa(y)) = -1
						Else
							move_direction(intChoiceAxisNoa(y)) = 1
						End If
						
					ElseIf Single_axis_move_profile(intChoiceAxisNoa(y)) = 1 AndAlso System.Threading.Interlocked.CompareExchange(in_move(y), 1, 3) = 3 Then
						cw = 2
						' Same negated step for the call that also passes vsacc and vsdec. A rel
						' of -30 makes this move +30 and records direction 1.
						PCI_8154.B_8154_start_sr_move(intChoiceAxisNoa(y), -1 * Single_axis_move_position_rel(intChoiceAxisNoa(y)), Single_axis_move_speed_min(intChoiceAxisNoa(y)), Single_axis_move_speed_max(intChoiceAxisNoa(y)), Single_axis_move_time_acc(intChoiceAxisNoa(y)), Single_axis_move_time_dec(intChoiceAxisNoa(y)), Single_axis_move_s_vsacc(intChoiceAxisNoa(y)), Single_axis_move_s_vsdec(intChoiceAxisNoa(y)))
						If Single_axis_move_position_rel(intChoiceAxisNoa(y)) > 0 Then
							move_direction(intChoiceAxisNoa(y)) = -1
						Else
							move_direction(intChoiceAxisNoa(y)) = 1
						End If
					End If
				End If
				
				GoTo Counter_clockwise_single_repeat_0
' Exit of the relative loop. The next run resets cw to its start value for the branch, so with x =
' 1 a restarted run begins with +rel whichever step came last.
Counter_clockwise_single_out_repeat_0:
			End If
			
			
		Else
			
			' Reached for any Thread0_plus other than 1. The loops below match the ones above
			' except for the starting cw.
			If intSelectedIndexa(y) = 0 Then 'axis move
				
				' Same loop as the x = 1 case, but starting with cw = 1 so the first move goes to
				' abs2.
				cw = 1
Counter_clockwise_single_repeat0:
				If in_move(y) <= 0 Then
					GoTo Counter_clockwise_single_out_repeat0
				End If
				DoEventsOnUIThread(Me)
				
				cr = PCI_8154.B_8154_motion_done(intChoiceAxisNoa(y))
				If cr = 0 And cw = 2 Then 'clockwise
					If in_move(y) = 1 And Single_axis_move_delay(intChoiceAxisNoa(y)) > 0 Then
						If Single_axis_move_delay(intChoiceAxisNoa(y)) <> 0 Then
							System.Threading.Thread.Sleep(CInt(Single_axis_move_delay(intChoiceAxisNoa(y))))
							If in_move(y) <> 0 Then in_move(y) = 3
						End If
					ElseIf in_move(y) = 1 And Single_axis_move_delay(intChoiceAxisNoa(y)) = 0 Then
						in_move(y) = 3
					End If
					If Single_axis_move_profile(intChoiceAxisNoa(y)) = 0 AndAlso System.Threading.Interlocked.CompareExchange(in_move(y), 1, 3) = 3 Then
						cw = 1
						' With cw starting at 1, this abs1 move is the second of each pair. For
						' abs1 = 1000 and abs2 = 0, the axis goes to 0 first and then to 1000.
						PCI_8154.B_8154_start_ta_move(intChoiceAxisNoa(y), Single_axis_move_position_abs1(intChoiceAxisNoa(y)), Single_axis_move_speed_min(intChoiceAxisNoa(y)), Single_axis_move_speed_max(intChoiceAxisNoa(y)), Single_axis_move_time_acc(intChoiceAxisNoa(y)), Single_axis_move_time_dec(intChoiceAxisNoa(y)))
						Dim temp_position_old As Double
						Dim temp_position_new As Double
						PCI_8154.B_8154_get_target_pos(intChoiceAxisNoa(y), temp_position_old)
						PCI_8154.B_8154_get_position(intChoiceAxisNoa(y), temp_position_new)
						If temp_position_old > temp_position_new Then
							move_direction(intChoiceAxisNoa(y)) = 1
						Else
							move_direction(intChoiceAxisNoa(y)) = -1
						End If
					ElseIf Single_axis_move_profile(intChoiceAxisNoa(y)) = 1 AndAlso System.Threading.Interlocked.CompareExchange(in_move(y), 1, 3) = 3 Then
						cw = 1
						PCI_8154.B_8154_start_sa_move(intChoiceAxisNoa(y), Single_axis_move_position_abs1(intChoiceAxisNoa(y)), Single_axis_move_speed_min(intChoiceAxisNoa(y)), Single_axis_move_speed_max(intChoiceAxisNoa(y)), Single_axis_move_time_acc(intChoiceAxisNoa(y)), Single_axis_move_time_dec(intChoiceAxisNoa(y)), Single_axis_move_s_vsacc(intChoiceAxisNoa(y)), Single_axis_move_s_vsdec(intChoiceAxisNoa(y)))
						Dim temp_position_old As Double
						Dim temp_position_new As Double
						PCI_8154.B_8154_get_target_pos(intChoiceAxisNoa(y), temp_position_old)
						PCI_8154.B_8154_get_position(intChoiceAxisNoa(y), temp_position_new)
						If temp_position_old > temp_position_new Then
							move_direction(intChoiceAxisNoa(y)) = 1
						Else
							move_direction(intChoiceAxisNoa(y)) = -1
						End If
					End If
				ElseIf cr = 0 And cw = 1 Then 'counter-clockwise
					If in_move(y) = 1 And Single_axis_move_delay(intChoiceAxisNoa(y)) > 0 Then
						If Single_axis_move_delay(intChoiceAxisNoa(y)) <> 0 Then
							System.Threading.Thread.Sleep(CInt(Single_axis_move_delay(intChoiceAxisNoa(y))))
							If in_move(y) <> 0 Then in_move(y) = 3
						End If
					ElseIf in_move(y) = 1 And Single_axis_move_delay(intChoiceAxisNoa(y)) = 0 Then
						in_move(y) = 3
					End If
					If Single_axis_move_profile(intChoiceAxisNoa(y)) = 0 AndAlso System.Threading.Interlocked.CompareExchange(in_move(y), 1, 3) = 3 Then
						cw = 2
						' This is the first move of a run in this branch. If in_move(y) is 3 on
						' entry it starts at once, and if it is 1 the delay comes first, as in the
						' x = 1 loop.
						PCI_8154.B_8154_start_ta_move(intChoiceAxisNoa(y), Single_axis_move_position_abs2(intChoiceAxisNoa(y)), Single_axis_move_speed_min(intChoiceAxisNoa(y)), Single_axis_move_speed_max(intChoiceAxisNoa(y)), Single_axis_move_time_acc(intChoiceAxisNoa(y)), Single_axis_move_time_dec(intChoiceAxisNoa(y)))
						Dim temp_position_old As Double
						Dim temp_position_new As Double
						PCI_8154.B_8154_get_target_pos(intChoiceAxisNoa(y), temp_position_old)
						PCI_8154.B_8154_get_position(intChoiceAxisNoa(y), temp_position_new)
						If temp_position_old > temp_position_new Then
							move_direction(intChoiceAxisNoa(y)) = 1
						Else
							move_direction(intChoiceAxisNoa(y)) = -1
						End If
					ElseIf Single_axis_move_profile(intChoiceAxisNoa(y)) = 1 AndAlso System.Threading.Interlocked.CompareExchange(in_move(y), 1, 3) = 3 Then
						cw = 2
						PCI_8154.B_8154_start_sa_move(intChoiceAxisNoa(y), Single_axis_move_position_abs2(intChoiceAxisNoa(y)), Single_axis_move_speed_min(intChoiceAxisNoa(y)), Single_axis_move_speed_max(intChoiceAxisNoa(y)), Single_axis_move_time_acc(intChoiceAxisNoa(y)), Single_axis_move_time_dec(intChoiceAxisNoa(y)), Single_axis_move_s_vsacc(intChoiceAxisNoa(y)), Single_axis_move_s_vsdec(intChoiceAxisNoa(y)))
						Dim temp_position_old As Double
						Dim temp_position_new As Double
						PCI_8154.B_8154_get_target_pos(intChoiceAxisNoa(y), temp_position_old)
						PCI_8154.B_8154_get_position(intChoiceAxisNoa(y), temp_position_new)
						If temp_position_old > temp_position_new Then
							move_direction(intChoiceAxisNoa(y)) = 1
						Else
							move_direction(intChoiceAxisNoa(y)) = -1
						End If
					End If
				End If
				
				GoTo Counter_clockwise_single_repeat0
Counter_clockwise_single_out_repeat0:
			ElseIf intSelectedIndexa(y) = 1 Then 'rel
				
				' Starting with cw = 1 makes the first step -rel.
				cw = 1
' Relative loop for x other than 1. With rel = 50 from position 0, the axis visits -50, 0, -50, 0
' and so on.
Counter_clockwise_single_repeat1:
				If in_move(y) <= 0 Then
					GoTo Counter_clockwise_single_out_repeat1
				End If
				DoEventsOnUIThread(Me)
				
				cr = PCI_8154.B_8154_motion_done(intChoiceAxisNoa(y))
				If cr = 0 And cw = 2 Then 'clockwise
					If in_move(y) = 1 And Single_axis_move_delay(intChoiceAxisNoa(y)) > 0 Then
						If Single_axis_move_delay(intChoiceAxisNoa(y)) <> 0 Then
							System.Threading.Thread.Sleep(CInt(Single_axis_move_delay(intChoiceAxisNoa(y))))
							If in_move(y) <> 0 Then in_move(y) = 3
						End If
					ElseIf in_move(y) = 1 And Single_axis_move_delay(intChoiceAxisNoa(y)) = 0 Then
						in_move(y) = 3
					End If
					If Single_axis_move_profile(intChoiceAxisNoa(y)) = 0 AndAlso System.Threading.Interlocked.CompareExchange(in_move(y), 1, 3) = 3 Then
						cw = 1
						' The +rel step comes second in each pair in this loop.
						PCI_8154.B_8154_start_tr_move(intChoiceAxisNoa(y), Single_axis_move_position_rel(intChoiceAxisNoa(y)), Single_axis_move_speed_min(intChoiceAxisNoa(y)), Single_axis_move_speed_max(intChoiceAxisNoa(y)), Single_axis_move_time_acc(intChoiceAxisNoa(y)), Single_axis_move_time_dec(intChoiceAxisNoa(y)))
						If Single_axis_move_position_rel(intChoiceAxisNoa(y)) > 0 Then
							move_direction(intChoiceAxisNoa(y)) = 1
						Else
							move_direction(intChoiceAxisNoa(y)) = -1
						End If
					ElseIf Single_axis_move_profile(intChoiceAxisNoa(y)) = 1 AndAlso System.Threading.Interlocked.CompareExchange(in_move(y), 1, 3) = 3 Then
						cw = 1
						PCI_8154.B_8154_start_sr_move(intChoiceAxisNoa(y), Single_axis_move_position_rel(intChoiceAxisNoa(y)), Single_axis_move_speed_min(intChoiceAxisNoa(y)), Single_axis_move_speed_max(intChoiceAxisNoa(y)), Single_axis_move_time_acc(intChoiceAxisNoa(y)), Single_axis_move_time_dec(intChoiceAxisNoa(y)), Single_axis_move_s_vsacc(intChoiceAxisNoa(y)), Single_axis_move_s_vsdec(intChoiceAxisNoa(y)))
						If Single_axis_move_position_rel(intChoiceAxisNoa(y)) > 0 Then
							move_direction(intChoiceAxisNoa(y)) = 1
						Else
							move_direction(intChoiceAxisNoa(y)) = -1
						End If
					End If
					
				ElseIf cr = 0 And cw = 1 Then 'counter-clockwise
					If in_move(y) = 1 And Single_axis_move_delay(intChoiceAxisNoa(y)) > 0 Then
						If Single_axis_move_delay(intChoiceAxisNoa(y)) <> 0 Then
							System.Threading.Thread.Sleep(CInt(Single_axis_move_delay(intChoiceAxisNoa(y))))
							If in_move(y) <> 0 Then in_move(y) = 3
						End If
					ElseIf in_move(y) = 1 And Single_axis_move_delay(intChoiceAxisNoa(y)) = 0 Then
						in_move(y) = 3
					End If
					If Single_axis_move_profile(intChoiceAxisNoa(y)) = 0 AndAlso System.Threading.Interlocked.CompareExchange(in_move(y), 1, 3) = 3 Then
						cw = 2
						' The -rel step comes first in this loop, and rel = 50 records direction
						' -1.
						PCI_8154.B_8154_start_tr_move(intChoiceAxisNoa(y), -1 * Single_axis_move_position_rel(intChoiceAxisNoa(y)), Single_axis_move_speed_min(intChoiceAxisNoa(y)), Single_axis_move_speed_max(intChoiceAxisNoa(y)), Single_axis_move_time_acc(intChoiceAxisNoa(y)), Single_axis_move_time_dec(intChoiceAxisNoa(y)))
						If Single_axis_move_position_rel(intChoiceAxisNoa(y)) > 0 Then
							move_direction(intChoiceAxisNoa(y)) = -1
						Else
							move_direction(intChoiceAxisNoa(y)) = 1
						End If
						
					ElseIf Single_axis_move_profile(intChoiceAxisNoa(y)) = 1 AndAlso System.Threading.Interlocked.CompareExchange(in_move(y), 1, 3) = 3 Then
						cw = 2
						PCI_8154.B_8154_start_sr_move(intChoiceAxisNoa(y), -1 * Single_axis_move_position_rel(intChoiceAxisNoa(y)), Single_axis_move_speed_min(intChoiceAxisNoa(y)), Single_axis_move_speed_max(intChoiceAxisNoa(y)), Single_axis_move_time_acc(intChoiceAxisNoa(y)), Single_axis_move_time_dec(intChoiceAxisNoa(y)), Single_axis_move_s_vsacc(intChoiceAxisNoa(y)), Single_axis_move_s_vsdec(intChoiceAxisNoa(y)))
						If Single_axis_move_position_rel(intChoiceAxisNoa(y)) > 0 Then
							move_direction(intChoiceAxisNoa(y)) = -1
						Else
							move_direction(intChoiceAxisNoa(y)) = 1
						End If
					End If
				End If
				
				GoTo Counter_clockwise_single_repeat1
Counter_clockwise_single_out_repeat1:
			End If
			
			
		End If
		
		
		
' Common landing point for every pass that does not start a run or whose run has ended.
loopthread0:
		' 100 ms between outer polls while idle, while bolInRWData is set, or while Thread0_go is
		' not 1.
		System.Threading.Thread.Sleep(100)
		
		' There is no Return or Exit Sub, so the method ends only if an exception is raised on
		' this thread, such as one from Thread.Abort.
		GoTo runthread0
		
	End Sub
End Class
