' Runs an endless worker loop that shuttles one axis back and forth on a PCI_8164 motion card.
' Each outer pass checks the shared flags bolInRWData, Thread0_go and Thread0_plus. While
' in_move(0) stays above zero, it waits for B_8164_motion_done to return 0, optionally dwells,
' then starts the next leg. Legs alternate between two absolute targets, or between a relative
' distance and its negation. The in_move slot is the handshake: 1 marks a leg issued, 3 lets the
' next leg start, and 0 ends the shuttle, while profile_type remembers which leg comes next.
Option Strict Off
Option Explicit On
Imports VB = Microsoft.VisualBasic
Partial Friend Class twoaxisoperate64
	Inherits System.Windows.Forms.Form
	'讀寫是否完成!!
	Public bolInRWData As Boolean
	'----------------------單軸------------------
	'----------------------單軸------------------

	Sub Thread_repeat_mode_0()
		' i picks slot 0 of the per-slot arrays in_move, intSelectedIndexa and intChoiceAxisNoa.
		' The card calls and the Single_axis_move_* settings are indexed by the axis number read
		' from intChoiceAxisNoa(0), not by i.
		Dim t_go, i As Integer
		' profile_type 2 means the next leg goes to abs1 or +rel, and 1 means abs2 or -rel. Each
		' shuttle branch sets it before its loop, so being Static only keeps the value between
		' outer passes.
		Static profile_type, a_time_status As Integer
		' Both are filled by reference from B_8164_get_target_pos and B_8164_get_position right
		' after an absolute leg starts, and are only compared with each other.
		Dim curr_pos_d, a_cmd_position As Double
		
		' The loop has no exit, so the thread running this sub stays in it for its whole life.
		Do While True
			
			' Called on every outer pass, including passes that end up doing nothing but sleeping.
			DoEventsOnUIThread(Me)
			
			' While bolInRWData is True, the jump skips all motion handling and goes straight to
			' the 50 ms sleep, so no shuttle is entered during that time.
			If bolInRWData = True Then
				GoTo next_axis
			End If
			
			' Thread0_plus is read once per outer pass, so changing it while a shuttle loop is
			' running does not affect that run; it only picks the starting leg of the next one.
			t_go = Thread0_plus
			'-------------------------------------- for Thread0_go = 1 and Thread0_plus = 1
			i = 0
			' When Thread0_go is any value other than 1, the pass only sleeps.
			If Thread0_go = 1 Then
				' t_go = 1 starts at profile_type 2, so the first leg goes to abs1 or to +rel. Any
				' other value starts at 1, so the first leg goes to abs2 or to -rel.
				If t_go = 1 Then
					
					' intSelectedIndexa 0 selects absolute legs between abs1 and abs2, and 1
					' selects relative legs of Single_axis_move_position_rel. Any other value
					' skips the shuttle for this pass.
					If intSelectedIndexa(i) = 0 Then 'CP
						profile_type = 2
						' The loop ends only when in_move(0) is 0 or less; if it is already 0 on
						' entry, no leg is issued.
						Do While in_move(i) > 0
							DoEventsOnUIThread(Me)
							' Polled on every iteration. All leg handling below runs only when the
							' call returns 0; otherwise the iteration simply repeats.
							a_time_status = PCI_8164.B_8164_motion_done(CShort(intChoiceAxisNoa(i)))
							' In this branch the leg to issue is the abs1 leg, and profile_type
							' flips to 1 once it starts, so the next 0 from motion_done takes the
							' abs2 branch.
							If a_time_status = 0 And profile_type = 2 Then
								' With in_move at 1, a positive delay dwells before releasing the
								' slot and a zero delay releases it at once. A negative delay
								' matches neither test, so in_move stays 1 and no further leg
								' starts.
								If in_move(i) = 1 And Single_axis_move_delay(intChoiceAxisNoa(i)) > 0 Then
									
									If Single_axis_move_delay(intChoiceAxisNoa(i)) <> 0 Then
										' Thread.Sleep takes milliseconds, so the delay value is
										' the dwell time in ms; DoEventsOnUIThread is not called
										' while it runs.
										System.Threading.Thread.Sleep(Single_axis_move_delay(intChoiceAxisNoa(i)))
										' If in_move(0) was set to 0 during the sleep, it is left
										' at 0 so the loop ends instead of issuing another leg.
										If in_move(i) <> 0 Then
											in_move(i) = 3
										End If
									End If
								ElseIf in_move(i) = 1 And Single_axis_move_delay(intChoiceAxisNoa(i)) = 0 Then 
									' With zero dwell the slot goes straight to 3, so the exchange
									' below starts the next leg in this same iteration.
									in_move(i) = 3
								End If
								' CompareExchange swaps 3 for 1 atomically and returns the old
								' value, so a leg starts only if the slot still held 3, and the
								' slot is marked busy in the same step. With profile 0, AndAlso
								' stops the ElseIf at its profile test, so its exchange never
								' runs.
								If Single_axis_move_profile(intChoiceAxisNoa(i)) = 0 AndAlso System.Threading.Interlocked.CompareExchange(in_move(i), 1, 3) = 3 Then
									profile_type = 1
									' Profile 0 uses the call taking min/max speed and
									' acceleration/deceleration times. Profile 1 uses the variant
									' that also takes s_vsacc and s_vsdec. Any other profile value
									' starts nothing and leaves in_move at 3.
									PCI_8164.B_8164_start_ta_move(CShort(intChoiceAxisNoa(i)), Single_axis_move_position_abs1(intChoiceAxisNoa(i)), Single_axis_move_speed_min(intChoiceAxisNoa(i)), Single_axis_move_speed_max(intChoiceAxisNoa(i)), Single_axis_move_time_acc(intChoiceAxisNoa(i)), Single_axis_move_time_dec(intChoiceAxisNoa(i)))
									' The direction comes from the card's target and current
									' position, read right after the start call.
									PCI_8164.B_8164_get_target_pos(CShort(intChoiceAxisNoa(i)), a_cmd_position)
									PCI_8164.B_8164_get_position(CShort(intChoiceAxisNoa(i)), curr_pos_d)
									' Example: axis at 0 with abs1 = 1000 reads target 1000 > 0,
									' so move_direction = 1. A target equal to the current
									' position falls to the Else and records -1.
									If a_cmd_position > curr_pos_d Then
										move_direction(intChoiceAxisNoa(i)) = 1
									Else
										move_direction(intChoiceAxisNoa(i)) = -1
									End If
								ElseIf Single_axis_move_profile(intChoiceAxisNoa(i)) = 1 AndAlso System.Threading.Interlocked.CompareExchange(in_move(i), 1, 3) = 3 Then 
									profile_type = 1
									PCI_8164.B_8164_start_sa_move(CShort(intChoiceAxisNoa(i)), Single_axis_move_position_abs1(intChoiceAxisNoa(i)), Single_axis_move_speed_min(intChoiceAxisNoa(i)), Single_axis_move_speed_max(intChoiceAxisNoa(i)), Single_axis_move_time_acc(intChoiceAxisNoa(i)), Single_axis_move_time_dec(intChoiceAxisNoa(i)), Single_axis_move_s_vsacc(intChoiceAxisNoa(i)), Single_axis_move_s_vsdec(intChoiceAxisNoa(i)))
									PCI_8164.B_8164_get_target_pos(CShort(intChoiceAxisNoa(i)), a_cmd_position)
									PCI_8164.B_8164_get_position(CShort(intChoiceAxisNoa(i)), curr_pos_d)
									If a_cmd_position > curr_pos_d Then
										move_direction(intChoiceAxisNoa(i)) = 1
									Else
										move_direction(intChoiceAxisNoa(i)) = -1
									End If
								End If
							ElseIf a_time_status = 0 And profile_type = 1 Then 
								' Second-leg branch: the same dwell handshake runs, then the leg
								' goes to abs2 and profile_type returns to 2, so legs keep
								' alternating for as long as in_move stays positive.
								If in_move(i) = 1 And Single_axis_move_delay(intChoiceAxisNoa(i)) > 0 Then
									
									If Single_axis_move_delay(intChoiceAxisNoa(i)) <> 0 Then
										System.Threading.Thread.Sleep(Single_axis_move_delay(intChoiceAxisNoa(i)))
										If in_move(i) <> 0 Then
											in_move(i) = 3
										End If
									End If
								ElseIf in_move(i) = 1 And Single_axis_move_delay(intChoiceAxisNoa(i)) = 0 Then 
									in_move(i) = 3
								End If
								If Single_axis_move_profile(intChoiceAxisNoa(i)) = 0 AndAlso System.Threading.Interlocked.CompareExchange(in_move(i), 1, 3) = 3 Then
									profile_type = 2
									' Example with abs1 = 1000 and abs2 = 0: after the first leg
									' ends near 1000, this leg targets 0. Since 0 < current
									' position, move_direction becomes -1.
									PCI_8164.B_8164_start_ta_move(CShort(intChoiceAxisNoa(i)), Single_axis_move_position_abs2(intChoiceAxisNoa(i)), Single_axis_move_speed_min(intChoiceAxisNoa(i)), Single_axis_move_speed_max(intChoiceAxisNoa(i)), Single_axis_move_time_acc(intChoiceAxisNoa(i)), Single_axis_move_time_dec(intChoiceAxisNoa(i)))
									PCI_8164.B_8164_get_target_pos(CShort(intChoiceAxisNoa(i)), a_cmd_position)
									PCI_8164.B_8164_get_position(CShort(intChoiceAxisNoa(i)), curr_pos_d)
									If a_cmd_position > curr_pos_d Then
										move_direction(intChoiceAxisNoa(i)) = 1
									Else
										move_direction(intChoiceAxisNoa(i)) = -1
									End If
								ElseIf Single_axis_move_profile(intChoiceAxisNoa(i)) = 1 AndAlso System.Threading.Interlocked.CompareExchange(in_move(i), 1, 3) = 3 Then 
									profile_type = 2
									PCI_8164.B_8164_start_sa_move(CShort(intChoiceAxisNoa(i)), Single_axis_move_position_abs2(intChoiceAxisNoa(i)), Single_axis_move_speed_min(intChoiceAxisNoa(i)), Single_axis_move_speed_max(intChoiceAxisNoa(i)), Single_axis_move_time_acc(intChoiceAxisNoa(i)), Single_axis_move_time_dec(intChoiceAxisNoa(i)), Single_axis_move_s_vsacc(intChoiceAxisNoa(i)), Single_axis_move_s_vsdec(intChoiceAxisNoa(i)))
									PCI_8164.B_8164_get_target_pos(CShort(intChoiceAxisNoa(i)), a_cmd_position)
									PCI_8164.B_8164_get_position(CShort(intChoiceAxisNoa(i)), curr_pos_d)
									If a_cmd_position > curr_pos_d Then
										move_direction(intChoiceAxisNoa(i)) = 1
									Else
										move_direction(intChoiceAxisNoa(i)) = -1
									End If
								End If
							End If
						Loop 
						
					ElseIf intSelectedIndexa(i) = 1 Then  'PR
						' Same handshake and dwell rules as the absolute shuttle, but each leg is
						' a relative move. The profile_type 2 leg moves by +rel and the
						' profile_type 1 leg moves by -rel.
						profile_type = 2
						Do While in_move(i) > 0
							DoEventsOnUIThread(Me)
							a_time_status = PCI_8164.B_8164_motion_done(CShort(intChoiceAxisNoa(i)))
							If a_time_status = 0 And profile_type = 2 Then
								If in_move(i) = 1 And Single_axis_move_delay(intChoiceAxisNoa(i)) > 0 Then
									
									If Single_axis_move_delay(intChoiceAxisNoa(i)) <> 0 Then
										System.Threading.Thread.Sleep(Single_axis_move_delay(intChoiceAxisNoa(i)))
										If in_move(i) <> 0 Then
											in_move(i) = 3
										End If
									End If
								ElseIf in_move(i) = 1 And Single_axis_move_delay(intChoiceAxisNoa(i)) = 0 Then 
									in_move(i) = 3
								End If
								If Single_axis_move_profile(intChoiceAxisNoa(i)) = 0 AndAlso System.Threading.Interlocked.CompareExchange(in_move(i), 1, 3) = 3 Then
									profile_type = 1
									' Relative legs need no read-back, because the direction
									' follows from the sign of the distance passed in.
									PCI_8164.B_8164_start_tr_move(CShort(intChoiceAxisNoa(i)), Single_axis_move_position_rel(intChoiceAxisNoa(i)), Single_axis_move_speed_min(intChoiceAxisNoa(i)), Single_axis_move_speed_max(intChoiceAxisNoa(i)), Single_axis_move_time_acc(intChoiceAxisNoa(i)), Single_axis_move_time_dec(intChoiceAxisNoa(i)))
									' Example: rel = 500 records 1, rel = -200 records -1, and rel
									' = 0 falls to the Else and records -1.
									If Single_axis_move_position_rel(intChoiceAxisNoa(i)) > 0 Then
										move_direction(intChoiceAxisNoa(i)) = 1
									Else
										move_direction(intChoiceAxisNoa(i)) = -1
									End If
								ElseIf Single_axis_move_profile(intChoiceAxisNoa(i)) = 1 AndAlso System.Threading.Interlocked.CompareExchange(in_move(i), 1, 3) = 3 Then 
									profile_type = 1
									PCI_8164.B_8164_start_sr_move(CShort(intChoiceAxisNoa(i)), Single_axis_move_position_rel(intChoiceAxisNoa(i)), Single_axis_move_speed_min(intChoiceAxisNoa(i)), Single_axis_move_speed_max(intChoiceAxisNoa(i)), Single_axis_move_time_acc(intChoiceAxisNoa(i)), Single_axis_move_time_dec(intChoiceAxisNoa(i)), Single_axis_move_s_vsacc(intChoiceAxisNoa(i)), Single_axis_move_s_vsdec(intChoiceAxisNoa(i)))
									If Single_axis_move_position_rel(intChoiceAxisNoa(i)) > 0 Then
										move_direction(intChoiceAxisNoa(i)) = 1
									Else
										move_direction(intChoiceAxisNoa(i)) = -1
									End If
								End If
							ElseIf a_time_status = 0 And profile_type = 1 Then 
								If in_move(i) = 1 And Single_axis_move_delay(intChoiceAxisNoa(i)) > 0 Then
									
									If Single_axis_move_delay(intChoiceAxisNoa(i)) <> 0 Then
										System.Threading.Thread.Sleep(Single_axis_move_delay(intChoiceAxisNoa(i)))
										If in_move(i) <> 0 Then
											in_move(i) = 3
										End If
									End If
								ElseIf in_move(i) = 1 And Single_axis_move_delay(intChoiceAxisNoa(i)) = 0 Then 
									in_move(i) = 3
								End If
								If Single_axis_move_profile(intChoiceAxisNoa(i)) = 0 AndAlso System.Threading.Interlocked.CompareExchange(in_move(i), 1, 3) = 3 Then
									profile_type = 2
									' Negating rel reverses the previous leg. With rel = 500 the
									' axis moves +500 and then -500, ending where the pair began.
									PCI_8164.B_8164_start_tr_move(CShort(intChoiceAxisNoa(i)), -1 * Single_axis_move_position_rel(intChoiceAxisNoa(i)), Single_axis_move_speed_min(intChoiceAxisNoa(i)), Single_axis_move_speed_max(intChoiceAxisNoa(i)), Single_axis_move_time_acc(intChoiceAxisNoa(i)), Single_axis_move_time_dec(intChoiceAxisNoa(i)))
									' Signs are inverted compared with the first leg: rel = 500
									' records -1 here, rel = -200 records 1, and rel = 0 records
									' 1.
									If Single_axis_move_position_rel(intChoiceAxisNoa(i)) > 0 Then
										move_direction(intChoiceAxisNoa(i)) = -1
									Else
										move_direction(intChoiceAxisNoa(i)) = 1
									End If
								ElseIf Single_axis_move_profile(intChoiceAxisNoa(i)) = 1 AndAlso System.Threading.Interlocked.CompareExchange(in_move(i), 1, 3) = 3 Then 
									profile_type = 2
									PCI_8164.B_8164_start_sr_move(CShort(intChoiceAxisNoa(i)), -1 * Single_axis_move_position_rel(intChoiceAxisNoa(i)), Single_axis_move_speed_min(intChoiceAxisNoa(i)), Single_axis_move_speed_max(intChoiceAxisNoa(i)), Single_axis_move_time_acc(intChoiceAxisNoa(i)), Single_axis_move_time_dec(intChoiceAxisNoa(i)), Single_axis_move_s_vsacc(intChoiceAxisNoa(i)), Single_axis_move_s_vsdec(intChoiceAxisNoa(i)))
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
					
					' Same absolute shuttle as above, except profile_type starts at 1, so the
					' first leg goes to abs2. Example: abs1 = 1000, abs2 = 0, axis at 500: the
					' first leg goes to 0 with direction -1, then to 1000 with direction 1.
					If intSelectedIndexa(i) = 0 Then 'CN
						profile_type = 1
						Do While in_move(i) > 0
							DoEventsOnUIThread(Me)
							a_time_status = PCI_8164.B_8164_motion_done(CShort(intChoiceAxisNoa(i)))
							If a_time_status = 0 And profile_type = 2 Then
								If in_move(i) = 1 And Single_axis_move_delay(intChoiceAxisNoa(i)) > 0 Then
									
									If Single_axis_move_delay(intChoiceAxisNoa(i)) <> 0 Then
										System.Threading.Thread.Sleep(Single_axis_move_delay(intChoiceAxisNoa(i)))
										If in_move(i) <> 0 Then
											in_move(i) = 3
										End If
									End If
								ElseIf in_move(i) = 1 And Single_axis_move_delay(intChoiceAxisNoa(i)) = 0 Then 
									in_move(i) = 3
								End If
								If Single_axis_move_profile(intChoiceAxisNoa(i)) = 0 AndAlso System.Threading.Interlocked.CompareExchange(in_move(i), 1, 3) = 3 Then
									profile_type = 1
									' After an abs2 leg has run, profile_type is 2 and this abs1
									' leg follows; the move calls match the first shuttle.
									PCI_8164.B_8164_start_ta_move(CShort(intChoiceAxisNoa(i)), Single_axis_move_position_abs1(intChoiceAxisNoa(i)), Single_axis_move_speed_min(intChoiceAxisNoa(i)), Single_axis_move_speed_max(intChoiceAxisNoa(i)), Single_axis_move_time_acc(intChoiceAxisNoa(i)), Single_axis_move_time_dec(intChoiceAxisNoa(i)))
									PCI_8164.B_8164_get_target_pos(CShort(intChoiceAxisNoa(i)), a_cmd_position)
									PCI_8164.B_8164_get_position(CShort(intChoiceAxisNoa(i)), curr_pos_d)
									If a_cmd_position > curr_pos_d Then
										move_direction(intChoiceAxisNoa(i)) = 1
									Else
										move_direction(intChoiceAxisNoa(i)) = -1
									End If
								ElseIf Single_axis_move_profile(intChoiceAxisNoa(i)) = 1 AndAlso System.Threading.Interlocked.CompareExchange(in_move(i), 1, 3) = 3 Then 
									profile_type = 1
									PCI_8164.B_8164_start_sa_move(CShort(intChoiceAxisNoa(i)), Single_axis_move_position_abs1(intChoiceAxisNoa(i)), Single_axis_move_speed_min(intChoiceAxisNoa(i)), Single_axis_move_speed_max(intChoiceAxisNoa(i)), Single_axis_move_time_acc(intChoiceAxisNoa(i)), Single_axis_move_time_dec(intChoiceAxisNoa(i)), Single_axis_move_s_vsacc(intChoiceAxisNoa(i)), Single_axis_move_s_vsdec(intChoiceAxisNoa(i)))
									PCI_8164.B_8164_get_target_pos(CShort(intChoiceAxisNoa(i)), a_cmd_position)
									PCI_8164.B_8164_get_position(CShort(intChoiceAxisNoa(i)), curr_pos_d)
									If a_cmd_position > curr_pos_d Then
										move_direction(intChoiceAxisNoa(i)) = 1
									Else
										move_direction(intChoiceAxisNoa(i)) = -1
									End If
								End If
							ElseIf a_time_status = 0 And profile_type = 1 Then 
								If in_move(i) = 1 And Single_axis_move_delay(intChoiceAxisNoa(i)) > 0 Then
									
									If Single_axis_move_delay(intChoiceAxisNoa(i)) <> 0 Then
										System.Threading.Thread.Sleep(Single_axis_move_delay(intChoiceAxisNoa(i)))
										If in_move(i) <> 0 Then
											in_move(i) = 3
										End If
									End If
								ElseIf in_move(i) = 1 And Single_axis_move_delay(intChoiceAxisNoa(i)) = 0 Then 
									in_move(i) = 3
								End If
								If Single_axis_move_profile(intChoiceAxisNoa(i)) = 0 AndAlso System.Threading.Interlocked.CompareExchange(in_move(i), 1, 3) = 3 Then
									profile_type = 2
									PCI_8164.B_8164_start_ta_move(CShort(intChoiceAxisNoa(i)), Single_axis_move_position_abs2(intChoiceAxisNoa(i)), Single_axis_move_speed_min(intChoiceAxisNoa(i)), Single_axis_move_speed_max(intChoiceAxisNoa(i)), Single_axis_move_time_acc(intChoiceAxisNoa(i)), Single_axis_move_time_dec(intChoiceAxisNoa(i)))
									PCI_8164.B_8164_get_target_pos(CShort(intChoiceAxisNoa(i)), a_cmd_position)
									PCI_8164.B_8164_get_position(CShort(intChoiceAxisNoa(i)), curr_pos_d)
									If a_cmd_position > curr_pos_d Then
										move_direction(intChoiceAxisNoa(i)) = 1
									Else
										move_direction(intChoiceAxisNoa(i)) = -1
									End If
								ElseIf Single_axis_move_profile(intChoiceAxisNoa(i)) = 1 AndAlso System.Threading.Interlocked.CompareExchange(in_move(i), 1, 3) = 3 Then 
									profile_type = 2
									PCI_8164.B_8164_start_sa_move(CShort(intChoiceAxisNoa(i)), Single_axis_move_position_abs2(intChoiceAxisNoa(i)), Single_axis_move_speed_min(intChoiceAxisNoa(i)), Single_axis_move_speed_max(intChoiceAxisNoa(i)), Single_axis_move_time_acc(intChoiceAxisNoa(i)), Single_axis_move_time_dec(intChoiceAxisNoa(i)), Single_axis_move_s_vsacc(intChoiceAxisNoa(i)), Single_axis_move_s_vsdec(intChoiceAxisNoa(i)))
									PCI_8164.B_8164_get_target_pos(CShort(intChoiceAxisNoa(i)), a_cmd_position)
									PCI_8164.B_8164_get_position(CShort(intChoiceAxisNoa(i)), curr_pos_d)
									If a_cmd_position > curr_pos_d Then
										move_direction(intChoiceAxisNoa(i)) = 1
									Else
										move_direction(intChoiceAxisNoa(i)) = -1
									End If
								End If
							End If
						Loop 
					ElseIf intSelectedIndexa(i) = 1 Then 'PR
						' Relative counterpart starting at profile_type 1: with rel = 500 the
						' first leg is -500 (direction -1) and the second is +500 (direction 1).
						profile_type = 1
						Do While in_move(i) > 0
							DoEventsOnUIThread(Me)
							a_time_status = PCI_8164.B_8164_motion_done(CShort(intChoiceAxisNoa(i)))
							If a_time_status = 0 And profile_type = 2 Then
								If in_move(i) = 1 And Single_axis_move_delay(intChoiceAxisNoa(i)) > 0 Then
									
									If Single_axis_move_delay(intChoiceAxisNoa(i)) <> 0 Then
										System.Threading.Thread.Sleep(Single_axis_move_delay(intChoiceAxisNoa(i)))
										If in_move(i) <> 0 Then
											in_move(i) = 3
										End If
									End If
								ElseIf in_move(i) = 1 And Single_axis_move_delay(intChoiceAxisNoa(i)) = 0 Then 
									in_move(i) = 3
								End If
								If Single_axis_move_profile(intChoiceAxisNoa(i)) = 0 AndAlso System.Threading.Interlocked.CompareExchange(in_move(i), 1, 3) = 3 Then
									profile_type = 1
									PCI_8164.B_8164_start_tr_move(CShort(intChoiceAxisNoa(i)), Single_axis_move_position_rel(intChoiceAxisNoa(i)), Single_axis_move_speed_min(intChoiceAxisNoa(i)), Single_axis_move_speed_max(intChoiceAxisNoa(i)), Single_axis_move_time_acc(intChoiceAxisNoa(i)), Single_axis_move_time_dec(intChoiceAxisNoa(i)))
									If Single_axis_move_position_rel(intChoiceAxisNoa(i)) > 0 Then
										move_direction(intChoiceAxisNoa(i)) = 1
									Else
										move_direction(intChoiceAxisNoa(i)) = -1
									End If
								ElseIf Single_axis_move_profile(intChoiceAxisNoa(i)) = 1 AndAlso System.Threading.Interlocked.CompareExchange(in_move(i), 1, 3) = 3 Then 
									profile_type = 1
									PCI_8164.B_8164_start_sr_move(CShort(intChoiceAxisNoa(i)), Single_axis_move_position_rel(intChoiceAxisNoa(i)), Single_axis_move_speed_min(intChoiceAxisNoa(i)), Single_axis_move_speed_max(intChoiceAxisNoa(i)), Single_axis_move_time_acc(intChoiceAxisNoa(i)), Single_axis_move_time_dec(intChoiceAxisNoa(i)), Single_axis_move_s_vsacc(intChoiceAxisNoa(i)), Single_axis_move_s_vsdec(intChoiceAxisNoa(i)))
									If Single_axis_move_position_rel(intChoiceAxisNoa(i)) > 0 Then
										move_direction(intChoiceAxisNoa(i)) = 1
									Else
										move_direction(intChoiceAxisNoa(i)) = -1
									End If
								End If
							ElseIf a_time_status = 0 And profile_type = 1 Then 
								If in_move(i) = 1 And Single_axis_move_delay(intChoiceAxisNoa(i)) > 0 Then
									
									If Single_axis_move_delay(intChoiceAxisNoa(i)) <> 0 Then
										System.Threading.Thread.Sleep(Single_axis_move_delay(intChoiceAxisNoa(i)))
										If in_move(i) <> 0 Then
											in_move(i) = 3
										End If
									End If
								ElseIf in_move(i) = 1 And Single_axis_move_delay(intChoiceAxisNoa(i)) = 0 Then 
									in_move(i) = 3
								End If
								If Single_axis_move_profile(intChoiceAxisNoa(i)) = 0 AndAlso System.Threading.Interlocked.CompareExchange(in_move(i), 1, 3) = 3 Then
									profile_type = 2
									' As in the first relative shuttle, this leg moves by -rel and
									' records the direction opposite to the sign of rel.
									PCI_8164.B_8164_start_tr_move(CShort(intChoiceAxisNoa(i)), -1 * Single_axis_move_position_rel(intChoiceAxisNoa(i)), Single_axis_move_speed_min(intChoiceAxisNoa(i)), Single_axis_move_speed_max(intChoiceAxisNoa(i)), Single_axis_move_time_acc(intChoiceAxisNoa(i)), Single_axis_move_time_dec(intChoiceAxisNoa(i)))
									If Single_axis_move_position_rel(intChoiceAxisNoa(i)) > 0 Then
										move_direction(intChoiceAxisNoa(i)) = -1
									Else
										move_direction(intChoiceAxisNoa(i)) = 1
									End If
								ElseIf Single_axis_move_profile(intChoiceAxisNoa(i)) = 1 AndAlso System.Threading.Interlocked.CompareExchange(in_move(i), 1, 3) = 3 Then 
									profile_type = 2
									PCI_8164.B_8164_start_sr_move(CShort(intChoiceAxisNoa(i)), -1 * Single_axis_move_position_rel(intChoiceAxisNoa(i)), Single_axis_move_speed_min(intChoiceAxisNoa(i)), Single_axis_move_speed_max(intChoiceAxisNoa(i)), Single_axis_move_time_acc(intChoiceAxisNoa(i)), Single_axis_move_time_dec(intChoiceAxisNoa(i)), Single_axis_move_s_vsacc(intChoiceAxisNoa(i)), Single_axis_move_s_vsdec(intChoiceAxisNoa(i)))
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
			' ----------------------------------------------
next_axis: 
			' A fixed 50 ms pause follows every outer pass, whether the pass ran a shuttle, was
			' skipped by bolInRWData, or found Thread0_go not equal to 1.
			System.Threading.Thread.Sleep(50)
		Loop 
		
	End Sub
End Class
