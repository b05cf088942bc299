Option Strict Off
Option Explicit On
Imports VB = Microsoft.VisualBasic
Partial Friend Class Operate64
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Declaring the bound as 16 gives 17 elements, indexed 0 to 16.
    ''' </summary>
    Dim intCards_AxisNum(16) As Integer

	''' <summary>
	''' Runs forever, waking every 50 ms. When Thread0_go is 1, it bounces the axis held in
	''' intChoiceAxisNoa between two targets until another thread sets in_move to 0. For absolute
	''' mode (intSelectedIndexa 0) the targets are Single_axis_move_position_abs1 and abs2. For
	''' relative mode (intSelectedIndexa 1) the steps are +Single_axis_move_position_rel and
	''' -Single_axis_move_position_rel. profile_type records which leg comes next: 2 means the next
	''' leg goes to abs1 or +rel, and 1 means it goes to abs2 or -rel.
	''' </summary>
	Sub Thread_repeat_mode_0()
		Dim t_go As Integer
		' Static keeps these values between calls. Each branch below sets profile_type before its
		' inner loop reads it, so no leftover value is used.
		Static profile_type, a_time_status As Integer
		' In VB.NET one As clause covers both names, so both hold Double positions read back from
		' the card.
		Dim curr_pos_d, a_cmd_position As Double
		
		Do While True
			
			
			' While bolInRWData is True, the whole pass is skipped and only the 50 ms sleep at
			' next_axis runs.
			If bolInRWData = True Then
				GoTo next_axis
			End If
			
			' Thread0_plus is read once, before Thread0_go is tested. That single value decides
			' which leg comes first for this whole pass.
			t_go = Thread0_plus
			If Thread0_go = 1 Then
				If t_go = 1 Then
					
					' t_go = 1 with absolute mode. profile_type starts at 2, so the first move
					' goes to abs1, then abs2, then abs1 again, and so on.
					If intSelectedIndexa = 0 Then 'CP
						profile_type = 2
						' The loop has no sleep of its own, so it polls the card without pause
						' until in_move drops to 0. Only in_move values 1 and 3 cause anything to
						' happen inside it.
						Do While in_move > 0
							' A new leg is started only when this call returns 0. Any other return
							' value just loops again.
							a_time_status = PCI_8164.B_8164_motion_done(CShort(intChoiceAxisNoa))
							If a_time_status = 0 And profile_type = 2 Then
								' When a delay is set, the loop pauses that many milliseconds
								' between legs. If the delay is negative, neither branch sets
								' in_move to 3, so in_move stays 1 and no further leg starts.
								If in_move = 1 And Single_axis_move_delay(intChoiceAxisNoa) > 0 Then
									
									If Single_axis_move_delay(intChoiceAxisNoa) <> 0 Then
										System.Threading.Thread.Sleep(Single_axis_move_delay(intChoiceAxisNoa))
										' If another thread sets in_move to 0 during the sleep, it
										' stays 0, no leg is started, and the loop ends.
										If in_move <> 0 Then
											in_move = 3
										End If
									End If
								ElseIf in_move = 1 And Single_axis_move_delay(intChoiceAxisNoa) = 0 Then 
									' With no delay, the next leg is started on this same pass.
									in_move = 3
								End If
								' Single_axis_move_profile 0 selects the start_ta_move call, which
								' takes six arguments.
								If in_move = 3 And Single_axis_move_profile(intChoiceAxisNoa) = 0 Then
									profile_type = 1
									' in_move goes back to 1 before the move is issued, so the
									' next zero from motion_done is handled as the end of this
									' leg.
									in_move = 1
									PCI_8164.B_8164_start_ta_move(CShort(intChoiceAxisNoa), Single_axis_move_position_abs1(intChoiceAxisNoa), Single_axis_move_speed_min(intChoiceAxisNoa), Single_axis_move_speed_max(intChoiceAxisNoa), Single_axis_move_time_acc(intChoiceAxisNoa), Single_axis_move_time_dec(intChoiceAxisNoa))
									' Target and current position are read right after the start.
									' For example, abs1 = 1000 with the axis at 0 gives direction
									' 1. If the two positions are equal, direction is -1.
									PCI_8164.B_8164_get_target_pos(CShort(intChoiceAxisNoa), a_cmd_position)
									PCI_8164.B_8164_get_position(CShort(intChoiceAxisNoa), curr_pos_d)
									If a_cmd_position > curr_pos_d Then
										move_direction(intChoiceAxisNoa) = 1
									Else
										move_direction(intChoiceAxisNoa) = -1
									End If
								ElseIf in_move = 3 And Single_axis_move_profile(intChoiceAxisNoa) = 1 Then 
									' Single_axis_move_profile 1 selects start_sa_move. It takes
									' the same arguments plus s_vsacc and s_vsdec, which are the
									' values that S_Acceleration and S_Deceleration hold when
									' profile 1 unlocks them.
									profile_type = 1
									in_move = 1
									PCI_8164.B_8164_start_sa_move(CShort(intChoiceAxisNoa), Single_axis_move_position_abs1(intChoiceAxisNoa), Single_axis_move_speed_min(intChoiceAxisNoa), Single_axis_move_speed_max(intChoiceAxisNoa), Single_axis_move_time_acc(intChoiceAxisNoa), Single_axis_move_time_dec(intChoiceAxisNoa), Single_axis_move_s_vsacc(intChoiceAxisNoa), Single_axis_move_s_vsdec(intChoiceAxisNoa))
									PCI_8164.B_8164_get_target_pos(CShort(intChoiceAxisNoa), a_cmd_position)
									PCI_8164.B_8164_get_position(CShort(intChoiceAxisNoa), curr_pos_d)
									If a_cmd_position > curr_pos_d Then
										move_direction(intChoiceAxisNoa) = 1
									Else
										move_direction(intChoiceAxisNoa) = -1
									End If
								End If
							ElseIf a_time_status = 0 And profile_type = 1 Then 
								' The return leg: the same delay rule applies, but the next move
								' goes to abs2 and profile_type switches back to 2.
								If in_move = 1 And Single_axis_move_delay(intChoiceAxisNoa) > 0 Then
									
									If Single_axis_move_delay(intChoiceAxisNoa) <> 0 Then
										System.Threading.Thread.Sleep(Single_axis_move_delay(intChoiceAxisNoa))
										If in_move <> 0 Then
											in_move = 3
										End If
									End If
								ElseIf in_move = 1 And Single_axis_move_delay(intChoiceAxisNoa) = 0 Then 
									in_move = 3
								End If
								If in_move = 3 And Single_axis_move_profile(intChoiceAxisNoa) = 0 Then
									profile_type = 2
									in_move = 1
									' Example: with abs1 = 1000 and abs2 = 0, this leg targets 0
									' from about 1000, so direction becomes -1.
									PCI_8164.B_8164_start_ta_move(CShort(intChoiceAxisNoa), Single_axis_move_position_abs2(intChoiceAxisNoa), Single_axis_move_speed_min(intChoiceAxisNoa), Single_axis_move_speed_max(intChoiceAxisNoa), Single_axis_move_time_acc(intChoiceAxisNoa), Single_axis_move_time_dec(intChoiceAxisNoa))
									PCI_8164.B_8164_get_target_pos(CShort(intChoiceAxisNoa), a_cmd_position)
									PCI_8164.B_8164_get_position(CShort(intChoiceAxisNoa), curr_pos_d)
									If a_cmd_position > curr_pos_d Then
										move_direction(intChoiceAxisNoa) = 1
									Else
										move_direction(intChoiceAxisNoa) = -1
									End If
								ElseIf in_move = 3 And Single_axis_move_profile(intChoiceAxisNoa) = 1 Then 
									profile_type = 2
									in_move = 1
									PCI_8164.B_8164_start_sa_move(CShort(intChoiceAxisNoa), Single_axis_move_position_abs2(intChoiceAxisNoa), Single_axis_move_speed_min(intChoiceAxisNoa), Single_axis_move_speed_max(intChoiceAxisNoa), Single_axis_move_time_acc(intChoiceAxisNoa), Single_axis_move_time_dec(intChoiceAxisNoa), Single_axis_move_s_vsacc(intChoiceAxisNoa), Single_axis_move_s_vsdec(intChoiceAxisNoa))
									PCI_8164.B_8164_get_target_pos(CShort(intChoiceAxisNoa), a_cmd_position)
									PCI_8164.B_8164_get_position(CShort(intChoiceAxisNoa), curr_pos_d)
									If a_cmd_position > curr_pos_d Then
										move_direction(intChoiceAxisNoa) = 1
									Else
										move_direction(intChoiceAxisNoa) = -1
									End If
								End If
							End If
						Loop 
						
					ElseIf intSelectedIndexa = 1 Then  'PR
						' Relative mode with t_go = 1 starts at profile_type 2, so the first step
						' is +rel.
						profile_type = 2
						Do While in_move > 0
							a_time_status = PCI_8164.B_8164_motion_done(CShort(intChoiceAxisNoa))
							If a_time_status = 0 And profile_type = 2 Then
								If in_move = 1 And Single_axis_move_delay(intChoiceAxisNoa) > 0 Then
									
									If Single_axis_move_delay(intChoiceAxisNoa) <> 0 Then
										System.Threading.Thread.Sleep(Single_axis_move_delay(intChoiceAxisNoa))
										If in_move <> 0 Then
											in_move = 3
										End If
									End If
								ElseIf in_move = 1 And Single_axis_move_delay(intChoiceAxisNoa) = 0 Then 
									in_move = 3
								End If
								If in_move = 3 And Single_axis_move_profile(intChoiceAxisNoa) = 0 Then
									profile_type = 1
									in_move = 1
									' The outward leg passes rel unchanged. The sign of rel alone
									' sets the direction, and the card's positions are not read.
									PCI_8164.B_8164_start_tr_move(CShort(intChoiceAxisNoa), Single_axis_move_position_rel(intChoiceAxisNoa), Single_axis_move_speed_min(intChoiceAxisNoa), Single_axis_move_speed_max(intChoiceAxisNoa), Single_axis_move_time_acc(intChoiceAxisNoa), Single_axis_move_time_dec(intChoiceAxisNoa))
									' rel = 0 gives direction -1 on this leg.
									If Single_axis_move_position_rel(intChoiceAxisNoa) > 0 Then
										move_direction(intChoiceAxisNoa) = 1
									Else
										move_direction(intChoiceAxisNoa) = -1
									End If
								ElseIf in_move = 3 And Single_axis_move_profile(intChoiceAxisNoa) = 1 Then 
									profile_type = 1
									in_move = 1
									PCI_8164.B_8164_start_sr_move(CShort(intChoiceAxisNoa), Single_axis_move_position_rel(intChoiceAxisNoa), Single_axis_move_speed_min(intChoiceAxisNoa), Single_axis_move_speed_max(intChoiceAxisNoa), Single_axis_move_time_acc(intChoiceAxisNoa), Single_axis_move_time_dec(intChoiceAxisNoa), Single_axis_move_s_vsacc(intChoiceAxisNoa), Single_axis_move_s_vsdec(intChoiceAxisNoa))
									If Single_axis_move_position_rel(intChoiceAxisNoa) > 0 Then
										move_direction(intChoiceAxisNoa) = 1
									Else
										move_direction(intChoiceAxisNoa) = -1
									End If
								End If
							ElseIf a_time_status = 0 And profile_type = 1 Then 
								If in_move = 1 And Single_axis_move_delay(intChoiceAxisNoa) > 0 Then
									
									If Single_axis_move_delay(intChoiceAxisNoa) <> 0 Then
										System.Threading.Thread.Sleep(Single_axis_move_delay(intChoiceAxisNoa))
										If in_move <> 0 Then
											in_move = 3
										End If
									End If
								ElseIf in_move = 1 And Single_axis_move_delay(intChoiceAxisNoa) = 0 Then 
									in_move = 3
								End If
								If in_move = 3 And Single_axis_move_profile(intChoiceAxisNoa) = 0 Then
									profile_type = 2
									in_move = 1
									' The return leg sends the negated distance. For example, rel
									' = 500 moves +500 and then -500, so the axis ends back where
									' it started.
									PCI_8164.B_8164_start_tr_move(CShort(intChoiceAxisNoa), -1 * Single_axis_move_position_rel(intChoiceAxisNoa), Single_axis_move_speed_min(intChoiceAxisNoa), Single_axis_move_speed_max(intChoiceAxisNoa), Single_axis_move_time_acc(intChoiceAxisNoa), Single_axis_move_time_dec(intChoiceAxisNoa))
									' Direction is the reverse of the outward leg. rel = 500 gives
									' -1 here, and rel = 0 gives 1.
									If Single_axis_move_position_rel(intChoiceAxisNoa) > 0 Then
										move_direction(intChoiceAxisNoa) = -1
									Else
										move_direction(intChoiceAxisNoa) = 1
									End If
								ElseIf in_move = 3 And Single_axis_move_profile(intChoiceAxisNoa) = 1 Then 
									profile_type = 2
									in_move = 1
									' Same negated step as the line above, using the sa/sr
									' argument set with s_vsacc and s_vsdec.
									PCI_8164.B_8164_start_sr_move(CShort(intChoiceAxisNoa), -1 * Single_axis_move_position_rel(intChoiceAxisNoa), Single_axis_move_speed_min(intChoiceAxisNoa), Single_axis_move_speed_max(intChoiceAxisNoa), Single_axis_move_time_acc(intChoiceAxisNoa), Single_axis_move_time_dec(intChoiceAxisNoa), Single_axis_move_s_vsacc(intChoiceAxisNoa), Single_axis_move_s_vsdec(intChoiceAxisNoa))
									If Single_axis_move_position_rel(intChoiceAxisNoa) > 0 Then
										move_direction(intChoiceAxisNoa) = -1
									Else
										move_direction(intChoiceAxisNoa) = 1
									End If
								End If
							End If
						Loop 
					End If
					
				Else
					
					' When t_go is not 1, profile_type starts at 1. The first leg therefore goes
					' to abs2 (or -rel in relative mode) and the order of legs is reversed. Apart
					' from that, this branch repeats the one above.
					If intSelectedIndexa = 0 Then 'CN
						profile_type = 1
						Do While in_move > 0
							a_time_status = PCI_8164.B_8164_motion_done(CShort(intChoiceAxisNoa))
							If a_time_status = 0 And profile_type = 2 Then
								If in_move = 1 And Single_axis_move_delay(intChoiceAxisNoa) > 0 Then
									
									If Single_axis_move_delay(intChoiceAxisNoa) <> 0 Then
										System.Threading.Thread.Sleep(Single_axis_move_delay(intChoiceAxisNoa))
										If in_move <> 0 Then
											in_move = 3
										End If
									End If
								ElseIf in_move = 1 And Single_axis_move_delay(intChoiceAxisNoa) = 0 Then 
									in_move = 3
								End If
								If in_move = 3 And Single_axis_move_profile(intChoiceAxisNoa) = 0 Then
									profile_type = 1
									in_move = 1
									PCI_8164.B_8164_start_ta_move(CShort(intChoiceAxisNoa), Single_axis_move_position_abs1(intChoiceAxisNoa), Single_axis_move_speed_min(intChoiceAxisNoa), Single_axis_move_speed_max(intChoiceAxisNoa), Single_axis_move_time_acc(intChoiceAxisNoa), Single_axis_move_time_dec(intChoiceAxisNoa))
									PCI_8164.B_8164_get_target_pos(CShort(intChoiceAxisNoa), a_cmd_position)
									PCI_8164.B_8164_get_position(CShort(intChoiceAxisNoa), curr_pos_d)
									If a_cmd_position > curr_pos_d Then
										move_direction(intChoiceAxisNoa) = 1
									Else
										move_direction(intChoiceAxisNoa) = -1
									End If
								ElseIf in_move = 3 And Single_axis_move_profile(intChoiceAxisNoa) = 1 Then 
									profile_type = 1
									in_move = 1
									PCI_8164.B_8164_start_sa_move(CShort(intChoiceAxisNoa), Single_axis_move_position_abs1(intChoiceAxisNoa), Single_axis_move_speed_min(intChoiceAxisNoa), Single_axis_move_speed_max(intChoiceAxisNoa), Single_axis_move_time_acc(intChoiceAxisNoa), Single_axis_move_time_dec(intChoiceAxisNoa), Single_axis_move_s_vsacc(intChoiceAxisNoa), Single_axis_move_s_vsdec(intChoiceAxisNoa))
									PCI_8164.B_8164_get_target_pos(CShort(intChoiceAxisNoa), a_cmd_position)
									PCI_8164.B_8164_get_position(CShort(intChoiceAxisNoa), curr_pos_d)
									If a_cmd_position > curr_pos_d Then
										move_direction(intChoiceAxisNoa) = 1
									Else
										move_direction(intChoiceAxisNoa) = -1
									End If
								End If
							ElseIf a_time_status = 0 And profile_type = 1 Then 
								If in_move = 1 And Single_axis_move_delay(intChoiceAxisNoa) > 0 Then
									
									If Single_axis_move_delay(intChoiceAxisNoa) <> 0 Then
										System.Threading.Thread.Sleep(Single_axis_move_delay(intChoiceAxisNoa))
										If in_move <> 0 Then
											in_move = 3
										End If
									End If
								ElseIf in_move = 1 And Single_axis_move_delay(intChoiceAxisNoa) = 0 Then 
									in_move = 3
								End If
								If in_move = 3 And Single_axis_move_profile(intChoiceAxisNoa) = 0 Then
									profile_type = 2
									in_move = 1
									PCI_8164.B_8164_start_ta_move(CShort(intChoiceAxisNoa), Single_axis_move_position_abs2(intChoiceAxisNoa), Single_axis_move_speed_min(intChoiceAxisNoa), Single_axis_move_speed_max(intChoiceAxisNoa), Single_axis_move_time_acc(intChoiceAxisNoa), Single_axis_move_time_dec(intChoiceAxisNoa))
									PCI_8164.B_8164_get_target_pos(CShort(intChoiceAxisNoa), a_cmd_position)
									PCI_8164.B_8164_get_position(CShort(intChoiceAxisNoa), curr_pos_d)
									If a_cmd_position > curr_pos_d Then
										move_direction(intChoiceAxisNoa) = 1
									Else
										move_direction(intChoiceAxisNoa) = -1
									End If
								ElseIf in_move = 3 And Single_axis_move_profile(intChoiceAxisNoa) = 1 Then 
									profile_type = 2
									in_move = 1
									PCI_8164.B_8164_start_sa_move(CShort(intChoiceAxisNoa), Single_axis_move_position_abs2(intChoiceAxisNoa), Single_axis_move_speed_min(intChoiceAxisNoa), Single_axis_move_speed_max(intChoiceAxisNoa), Single_axis_move_time_acc(intChoiceAxisNoa), Single_axis_move_time_dec(intChoiceAxisNoa), Single_axis_move_s_vsacc(intChoiceAxisNoa), Single_axis_move_s_vsdec(intChoiceAxisNoa))
									PCI_8164.B_8164_get_target_pos(CShort(intChoiceAxisNoa), a_cmd_position)
									PCI_8164.B_8164_get_position(CShort(intChoiceAxisNoa), curr_pos_d)
									If a_cmd_position > curr_pos_d Then
										move_direction(intChoiceAxisNoa) = 1
									Else
										move_direction(intChoiceAxisNoa) = -1
									End If
								End If
							End If
						Loop 
					ElseIf intSelectedIndexa = 1 Then 'PR
						' Relative mode with reversed order: the first step is -rel, then +rel.
						profile_type = 1
						Do While in_move > 0
							a_time_status = PCI_8164.B_8164_motion_done(CShort(intChoiceAxisNoa))
							If a_time_status = 0 And profile_type = 2 Then
								If in_move = 1 And Single_axis_move_delay(intChoiceAxisNoa) > 0 Then
									
									If Single_axis_move_delay(intChoiceAxisNoa) <> 0 Then
										System.Threading.Thread.Sleep(Single_axis_move_delay(intChoiceAxisNoa))
										If in_move <> 0 Then
											in_move = 3
										End If
									End If
								ElseIf in_move = 1 And Single_axis_move_delay(intChoiceAxisNoa) = 0 Then 
									in_move = 3
								End If
								If in_move = 3 And Single_axis_move_profile(intChoiceAxisNoa) = 0 Then
									profile_type = 1
									in_move = 1
									' +rel outward step, reached after the -rel leg has run in
									' this ordering.
									PCI_8164.B_8164_start_tr_move(CShort(intChoiceAxisNoa), Single_axis_move_position_rel(intChoiceAxisNoa), Single_axis_move_speed_min(intChoiceAxisNoa), Single_axis_move_speed_max(intChoiceAxisNoa), Single_axis_move_time_acc(intChoiceAxisNoa), Single_axis_move_time_dec(intChoiceAxisNoa))
									If Single_axis_move_position_rel(intChoiceAxisNoa) > 0 Then
										move_direction(intChoiceAxisNoa) = 1
									Else
										move_direction(intChoiceAxisNoa) = -1
									End If
								ElseIf in_move = 3 And Single_axis_move_profile(intChoiceAxisNoa) = 1 Then 
									profile_type = 1
									in_move = 1
									PCI_8164.B_8164_start_sr_move(CShort(intChoiceAxisNoa), Single_axis_move_position_rel(intChoiceAxisNoa), Single_axis_move_speed_min(intChoiceAxisNoa), Single_axis_move_speed_max(intChoiceAxisNoa), Single_axis_move_time_acc(intChoiceAxisNoa), Single_axis_move_time_dec(intChoiceAxisNoa), Single_axis_move_s_vsacc(intChoiceAxisNoa), Single_axis_move_s_vsdec(intChoiceAxisNoa))
									If Single_axis_move_position_rel(intChoiceAxisNoa) > 0 Then
										move_direction(intChoiceAxisNoa) = 1
									Else
										move_direction(intChoiceAxisNoa) = -1
									End If
								End If
							ElseIf a_time_status = 0 And profile_type = 1 Then 
								If in_move = 1 And Single_axis_move_delay(intChoiceAxisNoa) > 0 Then
									
									If Single_axis_move_delay(intChoiceAxisNoa) <> 0 Then
										System.Threading.Thread.Sleep(Single_axis_move_delay(intChoiceAxisNoa))
										If in_move <> 0 Then
											in_move = 3
										End If
									End If
								ElseIf in_move = 1 And Single_axis_move_delay(intChoiceAxisNoa) = 0 Then 
									in_move = 3
								End If
								If in_move = 3 And Single_axis_move_profile(intChoiceAxisNoa) = 0 Then
									profile_type = 2
									in_move = 1
									' Negated step, which here is the first leg issued.
									PCI_8164.B_8164_start_tr_move(CShort(intChoiceAxisNoa), -1 * Single_axis_move_position_rel(intChoiceAxisNoa), Single_axis_move_speed_min(intChoiceAxisNoa), Single_axis_move_speed_max(intChoiceAxisNoa), Single_axis_move_time_acc(intChoiceAxisNoa), Single_axis_move_time_dec(intChoiceAxisNoa))
									If Single_axis_move_position_rel(intChoiceAxisNoa) > 0 Then
										move_direction(intChoiceAxisNoa) = -1
									Else
										move_direction(intChoiceAxisNoa) = 1
									End If
								ElseIf in_move = 3 And Single_axis_move_profile(intChoiceAxisNoa) = 1 Then 
									profile_type = 2
									in_move = 1
									PCI_8164.B_8164_start_sr_move(CShort(intChoiceAxisNoa), -1 * Single_axis_move_position_rel(intChoiceAxisNoa), Single_axis_move_speed_min(intChoiceAxisNoa), Single_axis_move_speed_max(intChoiceAxisNoa), Single_axis_move_time_acc(intChoiceAxisNoa), Single_axis_move_time_dec(intChoiceAxisNoa), Single_axis_move_s_vsacc(intChoiceAxisNoa), Single_axis_move_s_vsdec(intChoiceAxisNoa))
									If Single_axis_move_position_rel(intChoiceAxisNoa) > 0 Then
										move_direction(intChoiceAxisNoa) = -1
									Else
										move_direction(intChoiceAxisNoa) = 1
									End If
								End If
							End If
						Loop 
					End If
				End If
			End If
next_axis: 
			' The pause keeps the outer loop from spinning when nothing is moving, and it is the
			' only wait in the outer loop.
			System.Threading.Thread.Sleep(50)
		Loop 
		
	End Sub

    ''' <summary>
    ''' Polls INT_occur64 every 50 ms and adds one to the count of the axis stored in INT_Axis64.
    ''' Because the flag is a Boolean, two interrupts flagged within the same 50 ms count as one.
    ''' </summary>
    Sub Thread_Int_mode_0()
        Do While True
            If INT_occur64 Then
                ' The flag is cleared before the count is updated, so a flag raised again after
                ' this point is counted on the next pass.
                INT_occur64 = False
                ' The count goes to INT_Axis64, not to the axis selected now. After the user
                ' changes axis, counts still go to the axis that Create_Thread64 stored.
                Int_count(INT_Axis64) = Int_count(INT_Axis64) + 1
            End If
            System.Threading.Thread.Sleep(50)
        Loop
    End Sub

    Private Sub Create_Thread64()
        ' The axis is stored before interrupts are turned on for the card, so the first flagged
        ' interrupt is already counted against this axis.
        INT_Axis64 = intChoiceAxisNo
        ' Interrupts are enabled for the whole card (intChoiceCardNo), while counting is tied to
        ' the one axis stored above.
        Call B_8164_int_control(intChoiceCardNo, 1)
    End Sub

    Private Sub Close_Thread64()
        ' Passes 0 to turn interrupts off for the same card number. It does not change INT_Axis64
        ' or Int_count.
        Call B_8164_int_control(intChoiceCardNo, 0)
    End Sub

    Private Sub Close_Error_Detect()
        ' Val returns 0 for text that does not start with a number, so this never raises an error
        ' on bad text. CInt then rounds; for example, "2.5" becomes 2.
        Call B_8164_set_error_counter_check(intChoiceAxisNo, CInt(Val(ErrorDetect.Text)), 0)
    End Sub

    Private Sub ErrorDetectSet_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles ErrorDetectSet.Click
        If Not DefInstance.IsLoaded Then Exit Sub
        On Error GoTo ErrorHandler
        ' CInt throws on non-numeric or out-of-range text. The handler below then shows a message,
        ' and the card call is skipped. Numeric text is rounded to the nearest even integer at a
        ' midpoint; for example, "3.5" becomes 4.
        Call B_8164_set_error_counter_check(intChoiceAxisNo, CInt(ErrorDetect.Text), 1)
        Exit Sub
' This label is reached only by errors raised in this method. Exit Sub above keeps a successful
' call from falling into it.
ErrorHandler:
        VB.MsgBox("Integer Number required ")
    End Sub

    Private Sub ErrorDetectOff_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles ErrorDetectOff.Click
        If Not DefInstance.IsLoaded Then Exit Sub
        On Error GoTo ErrorHandler
        ' Same text conversion as ErrorDetectSet. Only the last argument differs (0 here, 1
        ' there), so the same value in ErrorDetect turns the check on or off.
        Call B_8164_set_error_counter_check(intChoiceAxisNo, CInt(ErrorDetect.Text), 0)
        Exit Sub
ErrorHandler:
        VB.MsgBox("Integer Number required ")
    End Sub

    Private Sub ErrorDetectSet_MouseDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles ErrorDetectSet.MouseDown
        If Not DefInstance.IsLoaded Then Exit Sub
        If e.Button = System.Windows.Forms.MouseButtons.Right Then
            ' The help key is the control's name as a string, like the other right-click help
            ' handlers.
            Call frmhelp_txt("ErrorDetectSet")
        End If
    End Sub

    Private Sub ErrorDetectOff_MouseDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles ErrorDetectOff.MouseDown
        If Not DefInstance.IsLoaded Then Exit Sub
        If e.Button = System.Windows.Forms.MouseButtons.Right Then
            ' A right click here only opens help. It does not turn the check off.
            Call frmhelp_txt("ErrorDetectOff")
        End If
    End Sub

    Private Sub CMD_Speed_Profile_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles CMD_Speed_Profile.Click
        ' The button's caption is the only record of whether the speed profile window is showing.
        ' Both caption strings must stay exactly as written here, or the toggle will always take
        ' the Show branch.
        If CMD_Speed_Profile.Text = "Show Speed_Profile" Then
            SpeedProfile64b.DefInstance.Show()
            CMD_Speed_Profile.Text = "Close Speed_Profile"
        Else
            ' Closes the form through its DefInstance and resets the caption, so the next click
            ' shows it again.
            SpeedProfile64b.DefInstance.Close()
            CMD_Speed_Profile.Text = "Show Speed_Profile"
        End If
    End Sub
End Class
