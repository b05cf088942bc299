Option Strict Off
Option Explicit On
Partial Friend Class twoaxisoperate64
    Inherits System.Windows.Forms.Form

	''' <summary>
	''' Runs forever on its own thread and drives a back-and-forth repeat for the axis in slot 1 of
	''' the per-slot arrays. Each time the axis reports motion done, it waits the configured delay
	''' and starts the next leg, alternating between two targets. The repeat continues until in_move
	''' for the slot drops to 0 or below. Thread1_go gates the whole cycle, Thread1_plus picks where
	''' the first leg goes, and intSelectedIndexa picks absolute (0) or relative (1) moves.
	''' </summary>
	Sub Thread_repeat_mode_1()
		Dim t_go, i As Integer
		' Static keeps these values across passes, but each branch sets profile_type before its
		' polling loop, so a new repeat never inherits the previous run's leg.
		Static profile_type, a_time_status As Integer
		' These are filled by the card's get_target_pos and get_position calls and are compared
		' only to pick the direction sign.
		Dim curr_pos_d, a_cmd_position As Double
		
		Do While True
			
			
			' While bolInRWData is True, no card call is made and the pass goes straight to the 50
			' ms sleep. The flag is read only here, so a repeat already inside one of the polling
			' loops below is not interrupted by it.
			If bolInRWData = True Then
				GoTo next_axis
			End If
			
			' t_go is a snapshot of the start direction. i fixes the slot to 1, so in_move and
			' intSelectedIndexa are read at index 1, while the card setting arrays and
			' move_direction are indexed by the axis number intChoiceAxisNoa(1).
			t_go = Thread1_plus
			i = 1
			' When Thread1_go is anything other than 1, nothing is sent to the card and the pass
			' only sleeps.
			If Thread1_go = 1 Then
				If t_go = 1 Then
					
					' profile_type names the next leg: 2 sends the axis to abs1 and then sets 1,
					' and 1 sends it to abs2 and sets 2. Starting at 2 makes the first leg go to
					' abs1. Example: abs1 = 1000 and abs2 = 0 give legs 1000, 0, 1000, and so on
					' until in_move is cleared.
					If intSelectedIndexa(i) = 0 Then 'CP
						profile_type = 2
						' Polls motion_done without sleeping while the axis is moving. The loop
						' exits only when in_move(1) is 0 or negative, which this method never
						' writes. Control then falls to the outer sleep, and the cycle can restart
						' with profile_type set afresh.
						Do While in_move(i) > 0
							' A return of 0 is treated as the point where the previous leg is over
							' and the next may begin; any other value leaves the state untouched
							' for this pass.
							a_time_status = PCI_8164.B_8164_motion_done(CShort(intChoiceAxisNoa(i)))
							If a_time_status = 0 And profile_type = 2 Then
								' in_move(1) = 1 means the slot is waiting for its next leg, and
								' the dwell is Single_axis_move_delay milliseconds. A negative
								' delay matches neither branch, so in_move stays 1 and no leg
								' starts. A slot that already holds 3 skips the dwell entirely.
								If in_move(i) = 1 And Single_axis_move_delay(intChoiceAxisNoa(i)) > 0 Then
									
									If Single_axis_move_delay(intChoiceAxisNoa(i)) <> 0 Then
										System.Threading.Thread.Sleep(Single_axis_move_delay(intChoiceAxisNoa(i)))
										' The slot is re-read after the sleep so that a 0 written
										' by another thread during the dwell is kept rather than
										' replaced by 3.
										If in_move(i) <> 0 Then
											in_move(i) = 3
										End If
									End If
								ElseIf in_move(i) = 1 And Single_axis_move_delay(intChoiceAxisNoa(i)) = 0 Then 
									in_move(i) = 3
								End If
								' CompareExchange turns 3 into 1 atomically and returns the old
								' value, so a leg starts only if the slot still held 3 at that
								' instant; a 0 written concurrently makes it fail and nothing is
								' sent. Profile 0 uses the ta entry, and profile 1 uses the sa
								' entry with its two extra S-curve arguments. Any other profile
								' value starts nothing and leaves the slot at 3, since AndAlso
								' then skips the exchange.
								If Single_axis_move_profile(intChoiceAxisNoa(i)) = 0 AndAlso System.Threading.Interlocked.CompareExchange(in_move(i), 1, 3) = 3 Then
									profile_type = 1
									PCI_8164.B_8164_start_ta_move(CShort(intChoiceAxisNoa(i)), Single_axis_move_position_abs1(intChoiceAxisNoa(i)), Single_axis_move_speed_min(intChoiceAxisNoa(i)), Single_axis_move_speed_max(intChoiceAxisNoa(i)), Single_axis_move_time_acc(intChoiceAxisNoa(i)), Single_axis_move_time_dec(intChoiceAxisNoa(i)))
									' Target and current position are read after the start call.
									' The comparison gives 1 when the target is larger and -1
									' otherwise, including an equal target. Readers of
									' move_direction, such as the XYInterpolation64 timer,
									' multiply the reported speed by this sign.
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
						
					ElseIf intSelectedIndexa(i) = 1 Then  'PR
						' Relative mode alternates +rel and -rel from wherever the axis stands, so
						' with rel = 500 the axis goes out 500 and back 500 each cycle.
						profile_type = 2
						Do While in_move(i) > 0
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
									' The tr and sr entries take a distance rather than a target,
									' so the direction comes straight from the sign of rel (0
									' counts as -1) instead of a position read.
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
									' The return leg negates the same distance and flips the sign
									' rule: rel = 500 gives -500 and direction -1, while rel = 0
									' gives 0 and direction 1.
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
					
				Else
					
					' When Thread1_plus is not 1, profile_type starts at 1, so the first leg goes
					' to abs2; the polling and hand-off match the branch above. Example: abs1 =
					' 1000 and abs2 = 0 give legs 0, 1000, 0, and so on.
					If intSelectedIndexa(i) = 0 Then 'CN
						profile_type = 1
						Do While in_move(i) > 0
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
						' Relative mode started the other way runs -rel first and then +rel; with
						' rel = 500 the legs are -500, +500, -500, and so on.
						profile_type = 1
						Do While in_move(i) > 0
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
' Every outer pass ends here, including when Thread1_go is not 1 or bolInRWData is set, so an idle
' thread wakes every 50 ms to recheck the flags.
next_axis: 
			System.Threading.Thread.Sleep(50)
		Loop 
		
	End Sub
End Class
