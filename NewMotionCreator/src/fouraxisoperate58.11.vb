' Runs a back-and-forth motion cycle for one axis slot (index 3) from an endless polling loop, and
' holds form handlers that zero axes, set servo-on logic, store a repeat-mode flag and take start
' velocities typed into text boxes. The loop waits until Thread3_go is 1 and bolInRWData is False.
' It then alternates legs between abs1 and abs2 (absolute mode) or between +rel and -rel (relative
' mode), starting each leg only after B_8158_motion_done returns 0 and any set delay has passed.
' The slot's in_move entry is the shared handshake: 1 marks a leg issued or dwelling, 3 lets the
' next leg start, and 0 or below ends the cycle. Motion settings are read from per-axis arrays for
' every leg, so changes made while a cycle runs apply from the next leg.
Option Strict Off
Option Explicit On
Partial Friend Class fouraxisoperate58
	Inherits System.Windows.Forms.Form

	
	
	
	''' <summary>
	''' Last value returned by B_8158_motion_done for the cycled axis; a new leg is considered only
	''' when it is 0.
	''' </summary>
	Dim ck As Integer
	''' <summary>
	''' Which leg is issued next: 2 sends the axis to abs1 (or by +rel), 1 sends it to abs2 (or by
	''' -rel). Each issued leg flips it to the other value.
	''' </summary>
	Dim cp As Integer
	
	''' <summary>
	''' Declared WithEvents so Start_Velocity_3_TextChanged can bind to it through its Handles
	''' clause.
	''' </summary>
	Public WithEvents Start_Velocity_3 As System.Windows.Forms.TextBox
	
	Sub Thread_repeat_mode_3()
		Dim axis_index As Integer
		Dim xs30 As Integer
		Dim k, p As Double
		' While (1) loops forever; under Option Strict Off the 1 converts to True. Each pass ends
		' with a 100 ms sleep, so an idle slot is rechecked about ten times a second.
		While (1)
			DoEventsOnUIThread(Me)
			' While bolInRWData is True nothing is started and the pass falls through to the
			' sleep.
			If Not bolInRWData Then
				' Thread3_plus picks the first leg: 1 starts with cp = 2 (first target abs1 or
				' +rel); any other value starts with cp = 1 (first target abs2 or -rel).
				xs30 = Thread3_plus
				' in_move and intSelectedIndexa are indexed by this slot number, while every
				' motion setting and move_direction use the card axis number intChoiceAxisNoa(3).
				axis_index = 3
				
				' Thread3_go is read only here, once per outer pass, so clearing it does not end a
				' cycle that is already running; only in_move dropping to 0 or below does.
				If Thread3_go = 1 Then
					If xs30 = 1 Then
						' intSelectedIndexa 0 selects absolute legs between abs1 and abs2, 1
						' selects relative legs of +rel and -rel; any other value starts nothing.
						If intSelectedIndexa(axis_index) = 0 Then
							cp = 2
							' Polls with no sleep apart from the leg delay. It ends as soon as
							' another part of the program sets in_move for the slot to 0 or below,
							' which may happen mid-leg.
							While in_move(axis_index) > 0
								DoEventsOnUIThread(Me)
								' Read on every pass; while it is not 0 neither branch below runs,
								' so the next leg waits.
								ck = B_8158_motion_done(CShort(intChoiceAxisNoa(axis_index)))
								If ck = 0 And cp = 2 Then
									' Dwell stage: a leg marked 1 on an axis that reports 0 sleeps
									' Single_axis_move_delay milliseconds (250 gives a 250 ms
									' dwell), then is marked 3. The check after the sleep keeps a
									' stop written during the dwell from being overwritten. If the
									' loop is entered with in_move already 3, the first leg starts
									' with no dwell.
									If in_move(axis_index) = 1 And Single_axis_move_delay(intChoiceAxisNoa(axis_index)) > 0 Then
										If Not (Single_axis_move_delay(intChoiceAxisNoa(axis_index)) = 0) Then
											Threading.Thread.Sleep(CInt(Single_axis_move_delay(intChoiceAxisNoa(axis_index))))
											If in_move(axis_index) <> 0 Then
												in_move(axis_index) = 3
											End If
										End If
									ElseIf in_move(axis_index) = 1 And Single_axis_move_delay(intChoiceAxisNoa(axis_index)) = 0 Then 
										' With no delay the next leg is allowed at once.
										in_move(axis_index) = 3
									End If
									' CompareExchange turns 3 into 1 atomically and returns the
									' old value, so a leg starts only if the slot still holds 3 at
									' that instant; a 0 written by another thread between the
									' steps is kept. Profile 0 uses the ta call, profile 1 the sa
									' call with the extra s_vsacc and s_vsdec arguments; any other
									' profile starts nothing and leaves in_move at 3.
									If Single_axis_move_profile(intChoiceAxisNoa(axis_index)) = 0 AndAlso System.Threading.Interlocked.CompareExchange(in_move(axis_index), 1, 3) = 3 Then 
										' cp is flipped before the move is issued, so the next
										' done-and-ready pass takes the other target.
										cp = 1
										B_8158_start_ta_move(CShort(intChoiceAxisNoa(axis_index)), Single_axis_move_position_abs1(intChoiceAxisNoa(axis_index)), Single_axis_move_speed_min(intChoiceAxisNoa(axis_index)), Single_axis_move_speed_max(intChoiceAxisNoa(axis_index)), Single_axis_move_time_acc(intChoiceAxisNoa(axis_index)), Single_axis_move_time_dec(intChoiceAxisNoa(axis_index)))
										' Absolute legs take their direction from the card: target
										' p against current position k, both read just after the
										' start. Target 1000 with position 200 gives +1; target 0
										' with position 1000 gives -1; equal values also give -1.
										B_8158_get_target_pos(CShort(intChoiceAxisNoa(axis_index)), p)
										B_8158_get_position(CShort(intChoiceAxisNoa(axis_index)), k)
										If p > k Then
											move_direction(intChoiceAxisNoa(axis_index)) = 1
										Else
											move_direction(intChoiceAxisNoa(axis_index)) = - 1
										End If
									ElseIf Single_axis_move_profile(intChoiceAxisNoa(axis_index)) = 1 AndAlso System.Threading.Interlocked.CompareExchange(in_move(axis_index), 1, 3) = 3 Then 
										cp = 1
										' Same as the ta branch, with s_vsacc and s_vsdec passed
										' as well.
										B_8158_start_sa_move(CShort(intChoiceAxisNoa(axis_index)), Single_axis_move_position_abs1(intChoiceAxisNoa(axis_index)), Single_axis_move_speed_min(intChoiceAxisNoa(axis_index)), Single_axis_move_speed_max(intChoiceAxisNoa(axis_index)), Single_axis_move_time_acc(intChoiceAxisNoa(axis_index)), Single_axis_move_time_dec(intChoiceAxisNoa(axis_index)), Single_axis_move_s_vsacc(intChoiceAxisNoa(axis_index)), Single_axis_move_s_vsdec(intChoiceAxisNoa(axis_index)))
										B_8158_get_target_pos(CShort(intChoiceAxisNoa(axis_index)), p)
										B_8158_get_position(CShort(intChoiceAxisNoa(axis_index)), k)
										If p > k Then
											move_direction(intChoiceAxisNoa(axis_index)) = 1
										Else
											move_direction(intChoiceAxisNoa(axis_index)) = - 1
										End If
									End If
								ElseIf ck = 0 And cp = 1 Then 
									If in_move(axis_index) = 1 And Single_axis_move_delay(intChoiceAxisNoa(axis_index)) > 0 Then
										If Not (Single_axis_move_delay(intChoiceAxisNoa(axis_index)) = 0) Then
											Threading.Thread.Sleep(CInt(Single_axis_move_delay(intChoiceAxisNoa(axis_index))))
											If in_move(axis_index) <> 0 Then
												in_move(axis_index) = 3
											End If
										End If
									ElseIf in_move(axis_index) = 1 And Single_axis_move_delay(intChoiceAxisNoa(axis_index)) = 0 Then 
										in_move(axis_index) = 3
									End If
									If Single_axis_move_profile(intChoiceAxisNoa(axis_index)) = 0 AndAlso System.Threading.Interlocked.CompareExchange(in_move(axis_index), 1, 3) = 3 Then 
										cp = 2
										B_8158_start_ta_move(CShort(intChoiceAxisNoa(axis_index)), Single_axis_move_position_abs2(intChoiceAxisNoa(axis_index)), Single_axis_move_speed_min(intChoiceAxisNoa(axis_index)), Single_axis_move_speed_max(intChoiceAxisNoa(axis_index)), Single_axis_move_time_acc(intChoiceAxisNoa(axis_index)), Single_axis_move_time_dec(intChoiceAxisNoa(axis_index)))
										B_8158_get_target_pos(CShort(intChoiceAxisNoa(axis_index)), p)
										B_8158_get_position(CShort(intChoiceAxisNoa(axis_index)), k)
										If p > k Then
											move_direction(intChoiceAxisNoa(axis_index)) = 1
										Else
											move_direction(intChoiceAxisNoa(axis_index)) = - 1
										End If
									ElseIf Single_axis_move_profile(intChoiceAxisNoa(axis_index)) = 1 AndAlso System.Threading.Interlocked.CompareExchange(in_move(axis_index), 1, 3) = 3 Then 
										cp = 2
										B_8158_start_sa_move(CShort(intChoiceAxisNoa(axis_index)), Single_axis_move_position_abs2(intChoiceAxisNoa(axis_index)), Single_axis_move_speed_min(intChoiceAxisNoa(axis_index)), Single_axis_move_speed_max(intChoiceAxisNoa(axis_index)), Single_axis_move_time_acc(intChoiceAxisNoa(axis_index)), Single_axis_move_time_dec(intChoiceAxisNoa(axis_index)), Single_axis_move_s_vsacc(intChoiceAxisNoa(axis_index)), Single_axis_move_s_vsdec(intChoiceAxisNoa(axis_index)))
										B_8158_get_target_pos(CShort(intChoiceAxisNoa(axis_index)), p)
										B_8158_get_position(CShort(intChoiceAxisNoa(axis_index)), k)
										If p > k Then
											move_direction(intChoiceAxisNoa(axis_index)) = 1
										Else
											move_direction(intChoiceAxisNoa(axis_index)) = - 1
										End If
									End If
								End If
							End While
						ElseIf intSelectedIndexa(axis_index) = 1 Then 
							cp = 2
							While in_move(axis_index) > 0
								DoEventsOnUIThread(Me)
								ck = B_8158_motion_done(CShort(intChoiceAxisNoa(axis_index)))
								If ck = 0 And cp = 2 Then
									If in_move(axis_index) = 1 And Single_axis_move_delay(intChoiceAxisNoa(axis_index)) > 0 Then
										If Not (Single_axis_move_delay(intChoiceAxisNoa(axis_index)) = 0) Then
											Threading.Thread.Sleep(CInt(Single_axis_move_delay(intChoiceAxisNoa(axis_index))))
											If in_move(axis_index) <> 0 Then
												in_move(axis_index) = 3
											End If
										End If
									ElseIf in_move(axis_index) = 1 And Single_axis_move_delay(intChoiceAxisNoa(axis_index)) = 0 Then 
										in_move(axis_index) = 3
									End If
									If Single_axis_move_profile(intChoiceAxisNoa(axis_index)) = 0 AndAlso System.Threading.Interlocked.CompareExchange(in_move(axis_index), 1, 3) = 3 Then 
										cp = 1
										B_8158_start_tr_move(CShort(intChoiceAxisNoa(axis_index)), Single_axis_move_position_rel(intChoiceAxisNoa(axis_index)), Single_axis_move_speed_min(intChoiceAxisNoa(axis_index)), Single_axis_move_speed_max(intChoiceAxisNoa(axis_index)), Single_axis_move_time_acc(intChoiceAxisNoa(axis_index)), Single_axis_move_time_dec(intChoiceAxisNoa(axis_index)))
										' Relative legs take their direction from the sign of the
										' distance, not from the card: rel 500 gives +1, rel 0 or
										' below gives -1.
										If Single_axis_move_position_rel(intChoiceAxisNoa(axis_index)) > 0 Then
											move_direction(intChoiceAxisNoa(axis_index)) = 1
										Else
											move_direction(intChoiceAxisNoa(axis_index)) = - 1
										End If
									ElseIf Single_axis_move_profile(intChoiceAxisNoa(axis_index)) = 1 AndAlso System.Threading.Interlocked.CompareExchange(in_move(axis_index), 1, 3) = 3 Then 
										cp = 1
										B_8158_start_sr_move(CShort(intChoiceAxisNoa(axis_index)), Single_axis_move_position_rel(intChoiceAxisNoa(axis_index)), Single_axis_move_speed_min(intChoiceAxisNoa(axis_index)), Single_axis_move_speed_max(intChoiceAxisNoa(axis_index)), Single_axis_move_time_acc(intChoiceAxisNoa(axis_index)), Single_axis_move_time_dec(intChoiceAxisNoa(axis_index)), Single_axis_move_s_vsacc(intChoiceAxisNoa(axis_index)), Single_axis_move_s_vsdec(intChoiceAxisNoa(axis_index)))
										If Single_axis_move_position_rel(intChoiceAxisNoa(axis_index)) > 0 Then
											move_direction(intChoiceAxisNoa(axis_index)) = 1
										Else
											move_direction(intChoiceAxisNoa(axis_index)) = - 1
										End If
									End If
								ElseIf ck = 0 And cp = 1 Then 
									If in_move(axis_index) = 1 And Single_axis_move_delay(intChoiceAxisNoa(axis_index)) > 0 Then
										If Not (Single_axis_move_delay(intChoiceAxisNoa(axis_index)) = 0) Then
											Threading.Thread.Sleep(CInt(Single_axis_move_delay(intChoiceAxisNoa(axis_index))))
											If in_move(axis_index) <> 0 Then
												in_move(axis_index) = 3
											End If
										End If
									ElseIf in_move(axis_index) = 1 And Single_axis_move_delay(intChoiceAxisNoa(axis_index)) = 0 Then 
										in_move(axis_index) = 3
									End If
									If Single_axis_move_profile(intChoiceAxisNoa(axis_index)) = 0 AndAlso System.Threading.Interlocked.CompareExchange(in_move(axis_index), 1, 3) = 3 Then 
										cp = 2
										' The return leg moves by the negated distance, so rel 500
										' becomes a move of -500.
										B_8158_start_tr_move(CShort(intChoiceAxisNoa(axis_index)), (- 1 * Single_axis_move_position_rel(intChoiceAxisNoa(axis_index))), Single_axis_move_speed_min(intChoiceAxisNoa(axis_index)), Single_axis_move_speed_max(intChoiceAxisNoa(axis_index)), Single_axis_move_time_acc(intChoiceAxisNoa(axis_index)), Single_axis_move_time_dec(intChoiceAxisNoa(axis_index)))
										' Direction is the reverse of the forward leg: rel 500
										' gives -1, and rel 0 gives +1 here even though the
										' forward leg marked -1.
										If Single_axis_move_position_rel(intChoiceAxisNoa(axis_index)) > 0 Then
											move_direction(intChoiceAxisNoa(axis_index)) = - 1
										Else
											move_direction(intChoiceAxisNoa(axis_index)) = 1
										End If
									ElseIf Single_axis_move_profile(intChoiceAxisNoa(axis_index)) = 1 AndAlso System.Threading.Interlocked.CompareExchange(in_move(axis_index), 1, 3) = 3 Then 
										cp = 2
										B_8158_start_sr_move(CShort(intChoiceAxisNoa(axis_index)), (- 1 * Single_axis_move_position_rel(intChoiceAxisNoa(axis_index))), Single_axis_move_speed_min(intChoiceAxisNoa(axis_index)), Single_axis_move_speed_max(intChoiceAxisNoa(axis_index)), Single_axis_move_time_acc(intChoiceAxisNoa(axis_index)), Single_axis_move_time_dec(intChoiceAxisNoa(axis_index)), Single_axis_move_s_vsacc(intChoiceAxisNoa(axis_index)), Single_axis_move_s_vsdec(intChoiceAxisNoa(axis_index)))
										If Single_axis_move_position_rel(intChoiceAxisNoa(axis_index)) > 0 Then
											move_direction(intChoiceAxisNoa(axis_index)) = - 1
										Else
											move_direction(intChoiceAxisNoa(axis_index)) = 1
										End If
									End If
								End If
							End While
						End If
					ElseIf intSelectedIndexa(axis_index) = 0 Then 
						cp = 1
						While in_move(axis_index) > 0
							DoEventsOnUIThread(Me)
							ck = B_8158_motion_done(CShort(intChoiceAxisNoa(axis_index)))
							If ck = 0 And cp = 2 Then
								If in_move(axis_index) = 1 And Single_axis_move_delay(intChoiceAxisNoa(axis_index)) > 0 Then
									If Not (Single_axis_move_delay(intChoiceAxisNoa(axis_index)) = 0) Then
										Threading.Thread.Sleep(CInt(Single_axis_move_delay(intChoiceAxisNoa(axis_index))))
										If in_move(axis_index) <> 0 Then
											in_move(axis_index) = 3
										End If
									End If
								ElseIf in_move(axis_index) = 1 And Single_axis_move_delay(intChoiceAxisNoa(axis_index)) = 0 Then 
									in_move(axis_index) = 3
								End If
								' As in the first absolute loop, the ta or sa call is chosen by
								' profile, and the leg runs only if CompareExchange still finds 3.
								If Single_axis_move_profile(intChoiceAxisNoa(axis_index)) = 0 AndAlso System.Threading.Interlocked.CompareExchange(in_move(axis_index), 1, 3) = 3 Then 
									cp = 1
									B_8158_start_ta_move(CShort(intChoiceAxisNoa(axis_index)), Single_axis_move_position_abs1(intChoiceAxisNoa(axis_index)), Single_axis_move_speed_min(intChoiceAxisNoa(axis_index)), Single_axis_move_speed_max(intChoiceAxisNoa(axis_index)), Single_axis_move_time_acc(intChoiceAxisNoa(axis_index)), Single_axis_move_time_dec(intChoiceAxisNoa(axis_index)))
									B_8158_get_target_pos(CShort(intChoiceAxisNoa(axis_index)), p)
									B_8158_get_position(CShort(intChoiceAxisNoa(axis_index)), k)
									If p > k Then
										move_direction(intChoiceAxisNoa(axis_index)) = 1
									Else
										move_direction(intChoiceAxisNoa(axis_index)) = - 1
									End If
								ElseIf Single_axis_move_profile(intChoiceAxisNoa(axis_index)) = 1 AndAlso System.Threading.Interlocked.CompareExchange(in_move(axis_index), 1, 3) = 3 Then 
									cp = 1
									B_8158_start_sa_move(CShort(intChoiceAxisNoa(axis_index)), Single_axis_move_position_abs1(intChoiceAxisNoa(axis_index)), Single_axis_move_speed_min(intChoiceAxisNoa(axis_index)), Single_axis_move_speed_max(intChoiceAxisNoa(axis_index)), Single_axis_move_time_acc(intChoiceAxisNoa(axis_index)), Single_axis_move_time_dec(intChoiceAxisNoa(axis_index)), Single_axis_move_s_vsacc(intChoiceAxisNoa(axis_index)), Single_axis_move_s_vsdec(intChoiceAxisNoa(axis_index)))
									B_8158_get_target_pos(CShort(intChoiceAxisNoa(axis_index)), p)
									B_8158_get_position(CShort(intChoiceAxisNoa(axis_index)), k)
									If p > k Then
										move_direction(intChoiceAxisNoa(axis_index)) = 1
									Else
										move_direction(intChoiceAxisNoa(axis_index)) = - 1
									End If
								End If
							ElseIf ck = 0 And cp = 1 Then 
								If in_move(axis_index) = 1 And Single_axis_move_delay(intChoiceAxisNoa(axis_index)) > 0 Then
									If Not (Single_axis_move_delay(intChoiceAxisNoa(axis_index)) = 0) Then
										Threading.Thread.Sleep(CInt(Single_axis_move_delay(intChoiceAxisNoa(axis_index))))
										If in_move(axis_index) <> 0 Then
											in_move(axis_index) = 3
										End If
									End If
								ElseIf in_move(axis_index) = 1 And Single_axis_move_delay(intChoiceAxisNoa(axis_index)) = 0 Then 
									in_move(axis_index) = 3
								End If
								If Single_axis_move_profile(intChoiceAxisNoa(axis_index)) = 0 AndAlso System.Threading.Interlocked.CompareExchange(in_move(axis_index), 1, 3) = 3 Then 
									cp = 2
									B_8158_start_ta_move(CShort(intChoiceAxisNoa(axis_index)), Single_axis_move_position_abs2(intChoiceAxisNoa(axis_index)), Single_axis_move_speed_min(intChoiceAxisNoa(axis_index)), Single_axis_move_speed_max(intChoiceAxisNoa(axis_index)), Single_axis_move_time_acc(intChoiceAxisNoa(axis_index)), Single_axis_move_time_dec(intChoiceAxisNoa(axis_index)))
									B_8158_get_target_pos(CShort(intChoiceAxisNoa(axis_index)), p)
									B_8158_get_position(CShort(intChoiceAxisNoa(axis_index)), k)
									If p > k Then
										move_direction(intChoiceAxisNoa(axis_index)) = 1
									Else
										move_direction(intChoiceAxisNoa(axis_index)) = - 1
									End If
								ElseIf Single_axis_move_profile(intChoiceAxisNoa(axis_index)) = 1 AndAlso System.Threading.Interlocked.CompareExchange(in_move(axis_index), 1, 3) = 3 Then 
									cp = 2
									B_8158_start_sa_move(CShort(intChoiceAxisNoa(axis_index)), Single_axis_move_position_abs2(intChoiceAxisNoa(axis_index)), Single_axis_move_speed_min(intChoiceAxisNoa(axis_index)), Single_axis_move_speed_max(intChoiceAxisNoa(axis_index)), Single_axis_move_time_acc(intChoiceAxisNoa(axis_index)), Single_axis_move_time_dec(intChoiceAxisNoa(axis_index)), Single_axis_move_s_vsacc(intChoiceAxisNoa(axis_index)), Single_axis_move_s_vsdec(intChoiceAxisNoa(axis_index)))
									B_8158_get_target_pos(CShort(intChoiceAxisNoa(axis_index)), p)
									B_8158_get_position(CShort(intChoiceAxisNoa(axis_index)), k)
									If p > k Then
										move_direction(intChoiceAxisNoa(axis_index)) = 1
									Else
										move_direction(intChoiceAxisNoa(axis_index)) = - 1
									End If
								End If
							End If
						End While
					ElseIf intSelectedIndexa(axis_index) = 1 Then 
						cp = 1
						While in_move(axis_index) > 0
							DoEventsOnUIThread(Me)
							ck = B_8158_motion_done(CShort(intChoiceAxisNoa(axis_index)))
							If ck = 0 And cp = 2 Then
								If in_move(axis_index) = 1 And Single_axis_move_delay(intChoiceAxisNoa(axis_index)) > 0 Then
									If Not (Single_axis_move_delay(intChoiceAxisNoa(axis_index)) = 0) Then
										Threading.Thread.Sleep(CInt(Single_axis_move_delay(intChoiceAxisNoa(axis_index))))
										If in_move(axis_index) <> 0 Then
											in_move(axis_index) = 3
										End If
									End If
								ElseIf in_move(axis_index) = 1 And Single_axis_move_delay(intChoiceAxisNoa(axis_index)) = 0 Then 
									in_move(axis_index) = 3
								End If
								If Single_axis_move_profile(intChoiceAxisNoa(axis_index)) = 0 AndAlso System.Threading.Interlocked.CompareExchange(in_move(axis_index), 1, 3) = 3 Then 
									cp = 1
									B_8158_start_tr_move(CShort(intChoiceAxisNoa(axis_index)), Single_axis_move_position_rel(intChoiceAxisNoa(axis_index)), Single_axis_move_speed_min(intChoiceAxisNoa(axis_index)), Single_axis_move_speed_max(intChoiceAxisNoa(axis_index)), Single_axis_move_time_acc(intChoiceAxisNoa(axis_index)), Single_axis_move_time_dec(intChoiceAxisNoa(axis_index)))
									If Single_axis_move_position_rel(intChoiceAxisNoa(axis_index)) > 0 Then
										move_direction(intChoiceAxisNoa(axis_index)) = 1
									Else
										move_direction(intChoiceAxisNoa(axis_index)) = - 1
									End If
								ElseIf Single_axis_move_profile(intChoiceAxisNoa(axis_index)) = 1 AndAlso System.Threading.Interlocked.CompareExchange(in_move(axis_index), 1, 3) = 3 Then 
									cp = 1
									B_8158_start_sr_move(CShort(intChoiceAxisNoa(axis_index)), Single_axis_move_position_rel(intChoiceAxisNoa(axis_index)), Single_axis_move_speed_min(intChoiceAxisNoa(axis_index)), Single_axis_move_speed_max(intChoiceAxisNoa(axis_index)), Single_axis_move_time_acc(intChoiceAxisNoa(axis_index)), Single_axis_move_time_dec(intChoiceAxisNoa(axis_index)), Single_axis_move_s_vsacc(intChoiceAxisNoa(axis_index)), Single_axis_move_s_vsdec(intChoiceAxisNoa(axis_index)))
									If Single_axis_move_position_rel(intChoiceAxisNoa(axis_index)) > 0 Then
										move_direction(intChoiceAxisNoa(axis_index)) = 1
									Else
										move_direction(intChoiceAxisNoa(axis_index)) = - 1
									End If
								End If
							ElseIf ck = 0 And cp = 1 Then 
								If in_move(axis_index) = 1 And Single_axis_move_delay(intChoiceAxisNoa(axis_index)) > 0 Then
									If Not (Single_axis_move_delay(intChoiceAxisNoa(axis_index)) = 0) Then
										Threading.Thread.Sleep(CInt(Single_axis_move_delay(intChoiceAxisNoa(axis_index))))
										If in_move(axis_index) <> 0 Then
											in_move(axis_index) = 3
										End If
									End If
								ElseIf in_move(axis_index) = 1 And Single_axis_move_delay(intChoiceAxisNoa(axis_index)) = 0 Then 
									in_move(axis_index) = 3
								End If
								If Single_axis_move_profile(intChoiceAxisNoa(axis_index)) = 0 AndAlso System.Threading.Interlocked.CompareExchange(in_move(axis_index), 1, 3) = 3 Then 
									cp = 2
									' Negated distance as in the first relative loop; with rel
									' -200 this leg moves +200 and direction is set to +1.
									B_8158_start_tr_move(CShort(intChoiceAxisNoa(axis_index)), (- 1 * Single_axis_move_position_rel(intChoiceAxisNoa(axis_index))), Single_axis_move_speed_min(intChoiceAxisNoa(axis_index)), Single_axis_move_speed_max(intChoiceAxisNoa(axis_index)), Single_axis_move_time_acc(intChoiceAxisNoa(axis_index)), Single_axis_move_time_dec(intChoiceAxisNoa(axis_index)))
									If Single_axis_move_position_rel(intChoiceAxisNoa(axis_index)) > 0 Then
										move_direction(intChoiceAxisNoa(axis_index)) = - 1
									Else
										move_direction(intChoiceAxisNoa(axis_index)) = 1
									End If
								ElseIf Single_axis_move_profile(intChoiceAxisNoa(axis_index)) = 1 AndAlso System.Threading.Interlocked.CompareExchange(in_move(axis_index), 1, 3) = 3 Then 
									cp = 2
									B_8158_start_sr_move(CShort(intChoiceAxisNoa(axis_index)), (- 1 * Single_axis_move_position_rel(intChoiceAxisNoa(axis_index))), Single_axis_move_speed_min(intChoiceAxisNoa(axis_index)), Single_axis_move_speed_max(intChoiceAxisNoa(axis_index)), Single_axis_move_time_acc(intChoiceAxisNoa(axis_index)), Single_axis_move_time_dec(intChoiceAxisNoa(axis_index)), Single_axis_move_s_vsacc(intChoiceAxisNoa(axis_index)), Single_axis_move_s_vsdec(intChoiceAxisNoa(axis_index)))
									If Single_axis_move_position_rel(intChoiceAxisNoa(axis_index)) > 0 Then
										move_direction(intChoiceAxisNoa(axis_index)) = - 1
									Else
										move_direction(intChoiceAxisNoa(axis_index)) = 1
									End If
								End If
							End If
						End While
					End If
				End If
			End If
			' Runs after every outer pass, including right after a cycle ends, so a new cycle is
			' noticed within about 100 ms; it does not run while an inner loop is polling.
			System.Threading.Thread.Sleep(100)
		End While
	End Sub
	
	''' <summary>
	''' Sets the position counter, command counter and target position of the first selected axis to
	''' 0 and resets its error counter, in that order.
	''' </summary>
	Private Sub Button1_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Button1.Click
		B_8158_set_position(CShort(intChoiceAxisNo1), 0)
		B_8158_set_command(CShort(intChoiceAxisNo1), 0)
		B_8158_reset_error_counter(CShort(intChoiceAxisNo1))
		B_8158_reset_target_pos(CShort(intChoiceAxisNo1), 0)
	End Sub
	
	''' <summary>
	''' Same four calls as Button1_Click, applied to the second selected axis.
	''' </summary>
	Private Sub Button2_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Button2.Click
		B_8158_set_position(CShort(intChoiceAxisNo2), 0)
		B_8158_set_command(CShort(intChoiceAxisNo2), 0)
		B_8158_reset_error_counter(CShort(intChoiceAxisNo2))
		B_8158_reset_target_pos(CShort(intChoiceAxisNo2), 0)
	End Sub
	
	Private Sub grp_SVON_logic_A_0_CheckedChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles grp_SVON_logic_A_0.CheckedChanged
		' These handlers act only while DefInstance.IsLoaded is True. Otherwise the change
		' is ignored and nothing is sent to the card.
		If DefInstance.IsLoaded Then
			' CheckedChanged fires for the button being cleared as well as the one being set, so
			' acting only when Checked is True gives one card call per change. eventSender is
			' typed Object, so .Checked is late bound and relies on Option Strict Off.
			If eventSender.Checked Then
				' The value is stored for axis 1 and sent at once to B_8158_set_servo, so the
				' array matches what was last sent.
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
	
	Private Sub grp_SVON_logic_B_0_CheckedChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles grp_SVON_logic_B_0.CheckedChanged
		If DefInstance.IsLoaded Then
			If eventSender.Checked Then
				' Same as the axis 1 handlers, for intChoiceAxisNo2.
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
	''' Only records the repeat mode for the first axis in Single_axis_move_repeat_mode; no card
	''' call is made here.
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
	''' Stores a typed start velocity for intChoiceAxisNo3 into Single_axis_move_speed_min, which
	''' later moves read as their minimum speed.
	''' </summary>
	Private Sub Start_Velocity_3_TextChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Start_Velocity_3.TextChanged
		If DefInstance.IsLoaded Then
			On Error GoTo ErrHandler
			' When para_flag is 1 the new text is ignored and the stored speed is left as it was.
			If para_flag = 1 Then Exit Sub
			' Numeric text such as 150.5 is stored as 150.5.
			If IsNumeric(Start_Velocity_3.Text) Then
				Single_axis_move_speed_min(intChoiceAxisNo3) = CDbl(Start_Velocity_3.Text)
			Else
				' Non-numeric text is replaced by the stored value; that assignment raises
				' TextChanged again, and since the restored text is numeric the re-entry stores
				' the same value and stops.
				Start_Velocity_3.Text = CStr(Single_axis_move_speed_min(intChoiceAxisNo3))
			End If
			Exit Sub
	' Any runtime error after On Error GoTo, such as a failed conversion, lands here; the stored
	' speed is left unchanged and only a message box is shown.
	ErrHandler: 
			MsgBox("Float Number required ")
		End If
	End Sub
	
	''' <summary>
	''' Same rules as Start_Velocity_3_TextChanged, applied to Start_Velocity_4 and
	''' intChoiceAxisNo4.
	''' </summary>
	Private Sub Start_Velocity_4_TextChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Start_Velocity_4.TextChanged
		If DefInstance.IsLoaded Then
			On Error GoTo ErrHandler
			If para_flag = 1 Then Exit Sub
			If IsNumeric(Start_Velocity_4.Text) Then
				Single_axis_move_speed_min(intChoiceAxisNo4) = CDbl(Start_Velocity_4.Text)
			Else
				' Restoring the text re-raises this handler, which then finds numeric text and
				' stores the same value back.
				Start_Velocity_4.Text = CStr(Single_axis_move_speed_min(intChoiceAxisNo4))
			End If
			Exit Sub
	ErrHandler: 
			MsgBox("Float Number required ")
		End If
	End Sub
End Class
