' Runs an endless repeat motion for one axis slot, moving the axis back and forth through the
' PCI_8164 calls. An outer loop, throttled to 50 ms per pass, checks the shared flags bolInRWData,
' Thread1_go and Thread1_plus, then enters an inner loop that keeps running while in_move(1) stays
' positive. Each time motion_done returns 0, the inner loop waits out the axis dwell, atomically
' swaps in_move(1) from 3 to 1, and starts the next leg. A leg runs either between two absolute
' targets or forward and back by a relative distance, through a ta/tr or sa/sr call. The cd field
' alternates the leg, and move_direction(axis) gets the sign of each leg just started.
Option Strict Off
Option Explicit On
Imports Microsoft.VisualBasic.Compatibility
Partial Friend Class fouraxisoperate64
	Inherits System.Windows.Forms.Form

	''' <summary>
	''' Holds the last value returned by B_8164_motion_done for the polled axis; only a 0 lets a new
	''' leg start.
	''' </summary>
	Dim bx As Integer
	''' <summary>
	''' Names the leg to start at the next completion: 2 means the next leg goes to abs1 (or +rel),
	''' 1 means it goes to abs2 (or -rel); each start flips it.
	''' </summary>
	Dim cd As Integer

	''' <summary>
	''' Never returns, so it must run on its own thread; the only exit from an inner loop is
	''' in_move(1) dropping to 0 or below, after which the outer loop polls the flags again.
	''' </summary>
	Sub Thread_repeat_mode_1()
		'連續運動迴圈
		Dim i, time_done As Integer
		' position receives the target from get_target_pos and atime the value from get_position;
		' they are compared right after each start to set move_direction.
		Dim atime, position As Double
		' Outer polling loop with no exit condition; each pass ends with the 50 ms sleep at the
		' bottom.
		Do
			DoEventsOnUIThread(Me)
			' While bolInRWData is True the whole pass is skipped, so no leg starts and in_move is
			' not read.
			If bolInRWData = False Then

				' Thread1_plus is read once per outer pass; it decides only which leg the inner
				' loop starts with, not anything inside it.
				time_done = Thread1_plus

				' Only slot 1 of the per-slot arrays (intSelectedIndexa, intChoiceAxisNoa,
				' in_move) is served; intChoiceAxisNoa(1) maps the slot to the axis number used by
				' the card calls and by the per-axis Single_axis_move_* arrays.
				i = 1
				' Nothing moves unless Thread1_go is exactly 1; any other value just sleeps and
				' polls again.
				If Thread1_go = 1 Then
					If time_done = 1 Then


						' Mode 0 alternates between the absolute targets abs1 and abs2, and mode 1
						' goes out and back by position_rel; other values run no inner loop.
						If intSelectedIndexa(i) = 0 Then
							' Starting with cd = 2 means the first completion sends the axis to
							' abs1. With abs1 = 100 and abs2 = 0 the order is 100, 0, 100, and so
							' on.
							cd = 2
							' If the caller sets in_move(1) to 3 before entry, the first leg
							' starts at the first completion without a dwell; if it sets 1, the
							' dwell comes first.
							Do While in_move(i) > 0

								DoEventsOnUIThread(Me)

								' Polled on every pass with no sleep while the axis is still
								' moving, so this loop spins as fast as DoEventsOnUIThread
								' returns.
								bx = PCI_8164.B_8164_motion_done(CShort(intChoiceAxisNoa(i)))

								' A completion with cd = 2 leads to the abs1 leg; the cd = 1
								' branch below handles the abs2 leg.
								If bx = 0 And cd = 2 Then
									' The dwell happens only when in_move is 1, that is, right
									' after a leg was started. The sleep blocks this thread, and
									' CInt rounds the delay to whole milliseconds, so a delay of
									' 200 pauses 200 ms before in_move becomes 3.
									If in_move(i) = 1 And Single_axis_move_delay(intChoiceAxisNoa(i)) > 0 Then 'delay
										If Single_axis_move_delay(intChoiceAxisNoa(i)) <> 0 Then
											System.Threading.Thread.Sleep(CInt(Single_axis_move_delay(intChoiceAxisNoa(i))))
											' If other code wrote 0 into in_move during the sleep,
											' it stays 0. The exchange below then fails, no leg
											' starts, and the loop condition ends the loop.
											If in_move(i) <> 0 Then in_move(i) = 3
										End If
									ElseIf in_move(i) = 1 And Single_axis_move_delay(intChoiceAxisNoa(i)) = 0 Then
										' With zero delay the state moves straight to 3, so the
										' next leg starts on this same pass.
										in_move(i) = 3
									End If

									' CompareExchange writes 1 only if in_move still holds 3, and
									' returns the old value, so a stop written by another thread
									' is never overwritten. Profile 0 uses the ta call and profile
									' 1 the sa call. Any other profile value leaves in_move at 3
									' and starts nothing.
									If Single_axis_move_profile(intChoiceAxisNoa(i)) = 0 AndAlso System.Threading.Interlocked.CompareExchange(in_move(i), 1, 3) = 3 Then
										cd = 1
										' in_move went back to 1 in the test above, so the next
										' completion runs the dwell again before the opposite leg.
										PCI_8164.B_8164_start_ta_move(CShort(intChoiceAxisNoa(i)), _
											Single_axis_move_position_abs1(intChoiceAxisNoa(i)), _
											Single_axis_move_speed_min(intChoiceAxisNoa(i)), _
											Single_axis_move_speed_max(intChoiceAxisNoa(i)), _
											Single_axis_move_time_acc(intChoiceAxisNoa(i)), _
											Single_axis_move_time_dec(intChoiceAxisNoa(i)))

										' Both reads follow the start call, so the target is the
										' new leg's end point and the axis has barely left the old
										' one.
										PCI_8164.B_8164_get_target_pos(CShort(intChoiceAxisNoa(i)), position)
										PCI_8164.B_8164_get_position(CShort(intChoiceAxisNoa(i)), atime)

										' With target 100 and a reading of 0, direction is 1.
										' Equal values give -1, for instance when abs1 and abs2
										' coincide.
										If position > atime Then
											move_direction(intChoiceAxisNoa(i)) = 1
										Else
											move_direction(intChoiceAxisNoa(i)) = -1
										End If

									ElseIf Single_axis_move_profile(intChoiceAxisNoa(i)) = 1 AndAlso System.Threading.Interlocked.CompareExchange(in_move(i), 1, 3) = 3 Then
										cd = 1
										' Same abs1 leg as above, through the sa call, which also
										' takes the vsacc and vsdec values; speeds and times come
										' from the same per-axis arrays.
										PCI_8164.B_8164_start_sa_move(CShort(intChoiceAxisNoa(i)), _
											Single_axis_move_position_abs1(intChoiceAxisNoa(i)), _
											Single_axis_move_speed_min(intChoiceAxisNoa(i)), _
											Single_axis_move_speed_max(intChoiceAxisNoa(i)), _
											Single_axis_move_time_acc(intChoiceAxisNoa(i)), _
											Single_axis_move_time_dec(intChoiceAxisNoa(i)), _
											Single_axis_move_s_vsacc(intChoiceAxisNoa(i)), _
											Single_axis_move_s_vsdec(intChoiceAxisNoa(i)))

										PCI_8164.B_8164_get_target_pos(CShort(intChoiceAxisNoa(i)), position)
										PCI_8164.B_8164_get_position(CShort(intChoiceAxisNoa(i)), atime)

										If position > atime Then
											move_direction(intChoiceAxisNoa(i)) = 1
										Else
											move_direction(intChoiceAxisNoa(i)) = -1
										End If
									End If
								ElseIf bx = 0 And cd = 1 Then
									' Mirror of the cd = 2 branch: same dwell and stop handling,
									' but the leg it starts goes to abs2.
									If in_move(i) = 1 And Single_axis_move_delay(intChoiceAxisNoa(i)) > 0 Then 'delay
										If Single_axis_move_delay(intChoiceAxisNoa(i)) <> 0 Then
											System.Threading.Thread.Sleep(CInt(Single_axis_move_delay(intChoiceAxisNoa(i))))
											If in_move(i) <> 0 Then in_move(i) = 3
										End If
									ElseIf in_move(i) = 1 And Single_axis_move_delay(intChoiceAxisNoa(i)) = 0 Then
										in_move(i) = 3
									End If

									' Starting the abs2 leg sets cd back to 2, so legs strictly
									' alternate while in_move stays positive.
									If Single_axis_move_profile(intChoiceAxisNoa(i)) = 0 AndAlso System.Threading.Interlocked.CompareExchange(in_move(i), 1, 3) = 3 Then
										cd = 2
										PCI_8164.B_8164_start_ta_move(CShort(intChoiceAxisNoa(i)), _
											Single_axis_move_position_abs2(intChoiceAxisNoa(i)), _
											Single_axis_move_speed_min(intChoiceAxisNoa(i)), _
											Single_axis_move_speed_max(intChoiceAxisNoa(i)), _
											Single_axis_move_time_acc(intChoiceAxisNoa(i)), _
											Single_axis_move_time_dec(intChoiceAxisNoa(i)))

										' Direction is derived exactly as for the abs1 leg. Going
										' from 100 back to 0 gives -1.
										PCI_8164.B_8164_get_target_pos(CShort(intChoiceAxisNoa(i)), position)
										PCI_8164.B_8164_get_position(CShort(intChoiceAxisNoa(i)), atime)
										If position > atime Then
											move_direction(intChoiceAxisNoa(i)) = 1
										Else
											move_direction(intChoiceAxisNoa(i)) = -1
										End If

									ElseIf Single_axis_move_profile(intChoiceAxisNoa(i)) = 1 AndAlso System.Threading.Interlocked.CompareExchange(in_move(i), 1, 3) = 3 Then
										cd = 2
										' S-profile version of the abs2 leg.
										PCI_8164.B_8164_start_sa_move(CShort(intChoiceAxisNoa(i)), _
											Single_axis_move_position_abs2(intChoiceAxisNoa(i)), _
											Single_axis_move_speed_min(intChoiceAxisNoa(i)), _
											Single_axis_move_speed_max(intChoiceAxisNoa(i)), _
											Single_axis_move_time_acc(intChoiceAxisNoa(i)), _
											Single_axis_move_time_dec(intChoiceAxisNoa(i)), _
											Single_axis_move_s_vsacc(intChoiceAxisNoa(i)), _
											Single_axis_move_s_vsdec(intChoiceAxisNoa(i)))

										PCI_8164.B_8164_get_target_pos(CShort(intChoiceAxisNoa(i)), position)
										PCI_8164.B_8164_get_position(CShort(intChoiceAxisNoa(i)), atime)
										If position > atime Then
											move_direction(intChoiceAxisNoa(i)) = 1
										Else
											move_direction(intChoiceAxisNoa(i)) = -1
										End If
									End If
								End If
							Loop
						ElseIf intSelectedIndexa(i) = 1 Then
							' Relative mode beginning with cd = 2, so the first leg moves by
							' +position_rel.
							cd = 2
							Do While in_move(i) > 0

								DoEventsOnUIThread(Me)

								bx = PCI_8164.B_8164_motion_done(CShort(intChoiceAxisNoa(i)))

								If bx = 0 And cd = 2 Then
									If in_move(i) = 1 And Single_axis_move_delay(intChoiceAxisNoa(i)) > 0 Then 'delay
										If Single_axis_move_delay(intChoiceAxisNoa(i)) <> 0 Then
											System.Threading.Thread.Sleep(CInt(Single_axis_move_delay(intChoiceAxisNoa(i))))
											If in_move(i) <> 0 Then in_move(i) = 3
										End If
									ElseIf in_move(i) = 1 And Single_axis_move_delay(intChoiceAxisNoa(i)) = 0 Then
										in_move(i) = 3
									End If

									If Single_axis_move_profile(intChoiceAxisNoa(i)) = 0 AndAlso System.Threading.Interlocked.CompareExchange(in_move(i), 1, 3) = 3 Then
										cd = 1
										' tr_move moves by position_rel from wherever the axis
										' stopped. The axis returns to its start only because the
										' next leg uses the negated distance.
										PCI_8164.B_8164_start_tr_move(CShort(intChoiceAxisNoa(i)), _
											Single_axis_move_position_rel(intChoiceAxisNoa(i)), _
											Single_axis_move_speed_min(intChoiceAxisNoa(i)), _
											Single_axis_move_speed_max(intChoiceAxisNoa(i)), _
											Single_axis_move_time_acc(intChoiceAxisNoa(i)), _
											Single_axis_move_time_dec(intChoiceAxisNoa(i)))

										' Direction comes from the sign of the distance, not from
										' position reads. position_rel = 50 gives 1, while 0 or a
										' negative value gives -1.
										If Single_axis_move_position_rel(intChoiceAxisNoa(i)) > 0 Then
											move_direction(intChoiceAxisNoa(i)) = 1
										Else
											move_direction(intChoiceAxisNoa(i)) = -1
										End If

									ElseIf Single_axis_move_profile(intChoiceAxisNoa(i)) = 1 AndAlso System.Threading.Interlocked.CompareExchange(in_move(i), 1, 3) = 3 Then
										cd = 1
										' sr version of the outward relative leg, with the extra
										' vsacc and vsdec values.
										PCI_8164.B_8164_start_sr_move(CShort(intChoiceAxisNoa(i)), _
											Single_axis_move_position_rel(intChoiceAxisNoa(i)), _
											Single_axis_move_speed_min(intChoiceAxisNoa(i)), _
											Single_axis_move_speed_max(intChoiceAxisNoa(i)), _
											Single_axis_move_time_acc(intChoiceAxisNoa(i)), _
											Single_axis_move_time_dec(intChoiceAxisNoa(i)), _
											Single_axis_move_s_vsacc(intChoiceAxisNoa(i)), _
											Single_axis_move_s_vsdec(intChoiceAxisNoa(i)))

										If Single_axis_move_position_rel(intChoiceAxisNoa(i)) > 0 Then
											move_direction(intChoiceAxisNoa(i)) = 1
										Else
											move_direction(intChoiceAxisNoa(i)) = -1
										End If
									End If
								ElseIf bx = 0 And cd = 1 Then
									' Same dwell gate as the outward branch; in_move is shared
									' across all four inner loops, so the states 1 and 3 mean the
									' same everywhere.
									If in_move(i) = 1 And Single_axis_move_delay(intChoiceAxisNoa(i)) > 0 Then 'delay
										If Single_axis_move_delay(intChoiceAxisNoa(i)) <> 0 Then
											System.Threading.Thread.Sleep(CInt(Single_axis_move_delay(intChoiceAxisNoa(i))))
											If in_move(i) <> 0 Then in_move(i) = 3
										End If
									ElseIf in_move(i) = 1 And Single_axis_move_delay(intChoiceAxisNoa(i)) = 0 Then
										in_move(i) = 3
									End If

									If Single_axis_move_profile(intChoiceAxisNoa(i)) = 0 AndAlso System.Threading.Interlocked.CompareExchange(in_move(i), 1, 3) = 3 Then
										cd = 2
										' The return leg negates the distance. With position_rel =
										' 50 the pair of legs is +50 then -50, so each cycle ends
										' where it began.
										PCI_8164.B_8164_start_tr_move(CShort(intChoiceAxisNoa(i)), _
											-1 * Single_axis_move_position_rel(intChoiceAxisNoa(i)), _
											Single_axis_move_speed_min(intChoiceAxisNoa(i)), _
											Single_axis_move_speed_max(intChoiceAxisNoa(i)), _
											Single_axis_move_time_acc(intChoiceAxisNoa(i)), _
											Single_axis_move_time_dec(intChoiceAxisNoa(i)))

										' The sign is flipped to match the negated distance:
										' position_rel = 50 gives -1 here, and 0 gives 1.
										If Single_axis_move_position_rel(intChoiceAxisNoa(i)) > 0 Then
											move_direction(intChoiceAxisNoa(i)) = -1
										Else
											move_direction(intChoiceAxisNoa(i)) = 1
										End If

									ElseIf Single_axis_move_profile(intChoiceAxisNoa(i)) = 1 AndAlso System.Threading.Interlocked.CompareExchange(in_move(i), 1, 3) = 3 Then
										cd = 2
										' S-profile return leg, also by -position_rel.
										PCI_8164.B_8164_start_sr_move(CShort(intChoiceAxisNoa(i)), _
											-1 * Single_axis_move_position_rel(intChoiceAxisNoa(i)), _
											Single_axis_move_speed_min(intChoiceAxisNoa(i)), _
											Single_axis_move_speed_max(intChoiceAxisNoa(i)), _
											Single_axis_move_time_acc(intChoiceAxisNoa(i)), _
											Single_axis_move_time_dec(intChoiceAxisNoa(i)), _
											Single_axis_move_s_vsacc(intChoiceAxisNoa(i)), _
											Single_axis_move_s_vsdec(intChoiceAxisNoa(i)))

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
						' When Thread1_plus was not 1, the same two modes run but start on the
						' opposite leg.
						If intSelectedIndexa(i) = 0 Then
							' cd = 1 makes the first completion go to abs2. With abs1 = 100 and
							' abs2 = 0 the order becomes 0, 100, 0.
							cd = 1
							Do While in_move(i) > 0

								DoEventsOnUIThread(Me)

								bx = PCI_8164.B_8164_motion_done(CShort(intChoiceAxisNoa(i)))

								If bx = 0 And cd = 2 Then
									If in_move(i) = 1 And Single_axis_move_delay(intChoiceAxisNoa(i)) > 0 Then 'delay
										If Single_axis_move_delay(intChoiceAxisNoa(i)) <> 0 Then
											System.Threading.Thread.Sleep(CInt(Single_axis_move_delay(intChoiceAxisNoa(i))))
											If in_move(i) <> 0 Then in_move(i) = 3
										End If
									ElseIf in_move(i) = 1 And Single_axis_move_delay(intChoiceAxisNoa(i)) = 0 Then
										in_move(i) = 3
									End If

									' Identical to the first absolute branch apart from the
									' starting leg; a change to one copy must be repeated in all
									' four inner loops.
									If Single_axis_move_profile(intChoiceAxisNoa(i)) = 0 AndAlso System.Threading.Interlocked.CompareExchange(in_move(i), 1, 3) = 3 Then
										cd = 1
										' abs1 leg; it still flips cd to 1 so the next completion
										' takes abs2.
										PCI_8164.B_8164_start_ta_move(CShort(intChoiceAxisNoa(i)), _
											Single_axis_move_position_abs1(intChoiceAxisNoa(i)), _
											Single_axis_move_speed_min(intChoiceAxisNoa(i)), _
											Single_axis_move_speed_max(intChoiceAxisNoa(i)), _
											Single_axis_move_time_acc(intChoiceAxisNoa(i)), _
											Single_axis_move_time_dec(intChoiceAxisNoa(i)))

										PCI_8164.B_8164_get_target_pos(CShort(intChoiceAxisNoa(i)), position)
										PCI_8164.B_8164_get_position(CShort(intChoiceAxisNoa(i)), atime)
										If position > atime Then
											move_direction(intChoiceAxisNoa(i)) = 1
										Else
											move_direction(intChoiceAxisNoa(i)) = -1
										End If


									ElseIf Single_axis_move_profile(intChoiceAxisNoa(i)) = 1 AndAlso System.Threading.Interlocked.CompareExchange(in_move(i), 1, 3) = 3 Then
										cd = 1
										PCI_8164.B_8164_start_sa_move(CShort(intChoiceAxisNoa(i)), _
											Single_axis_move_position_abs1(intChoiceAxisNoa(i)), _
											Single_axis_move_speed_min(intChoiceAxisNoa(i)), _
											Single_axis_move_speed_max(intChoiceAxisNoa(i)), _
											Single_axis_move_time_acc(intChoiceAxisNoa(i)), _
											Single_axis_move_time_dec(intChoiceAxisNoa(i)), _
											Single_axis_move_s_vsacc(intChoiceAxisNoa(i)), _
											Single_axis_move_s_vsdec(intChoiceAxisNoa(i)))

										PCI_8164.B_8164_get_target_pos(CShort(intChoiceAxisNoa(i)), position)
										PCI_8164.B_8164_get_position(CShort(intChoiceAxisNoa(i)), atime)
										If position > atime Then
											move_direction(intChoiceAxisNoa(i)) = 1
										Else
											move_direction(intChoiceAxisNoa(i)) = -1
										End If

									End If
								ElseIf bx = 0 And cd = 1 Then

									' Dwell for the leg toward abs2; the 0 check after the sleep
									' again lets a stop end the loop.
									If in_move(i) = 1 And Single_axis_move_delay(intChoiceAxisNoa(i)) > 0 Then 'delay
										If Single_axis_move_delay(intChoiceAxisNoa(i)) <> 0 Then
											System.Threading.Thread.Sleep(CInt(Single_axis_move_delay(intChoiceAxisNoa(i))))
											If in_move(i) <> 0 Then in_move(i) = 3
										End If
									ElseIf in_move(i) = 1 And Single_axis_move_delay(intChoiceAxisNoa(i)) = 0 Then
										in_move(i) = 3
									End If

									' abs2 leg for the ta profile; cd returns to 2 so the
									' following leg goes to abs1.
									If Single_axis_move_profile(intChoiceAxisNoa(i)) = 0 AndAlso System.Threading.Interlocked.CompareExchange(in_move(i), 1, 3) = 3 Then
										cd = 2
										PCI_8164.B_8164_start_ta_move(CShort(intChoiceAxisNoa(i)), _
											Single_axis_move_position_abs2(intChoiceAxisNoa(i)), _
											Single_axis_move_speed_min(intChoiceAxisNoa(i)), _
											Single_axis_move_speed_max(intChoiceAxisNoa(i)), _
											Single_axis_move_time_acc(intChoiceAxisNoa(i)), _
											Single_axis_move_time_dec(intChoiceAxisNoa(i)))

										PCI_8164.B_8164_get_target_pos(CShort(intChoiceAxisNoa(i)), position)
										PCI_8164.B_8164_get_position(CShort(intChoiceAxisNoa(i)), atime)
										If position > atime Then
											move_direction(intChoiceAxisNoa(i)) = 1
										Else
											move_direction(intChoiceAxisNoa(i)) = -1
										End If

									ElseIf Single_axis_move_profile(intChoiceAxisNoa(i)) = 1 AndAlso System.Threading.Interlocked.CompareExchange(in_move(i), 1, 3) = 3 Then
										cd = 2
										PCI_8164.B_8164_start_sa_move(CShort(intChoiceAxisNoa(i)), _
											Single_axis_move_position_abs2(intChoiceAxisNoa(i)), _
											Single_axis_move_speed_min(intChoiceAxisNoa(i)), _
											Single_axis_move_speed_max(intChoiceAxisNoa(i)), _
											Single_axis_move_time_acc(intChoiceAxisNoa(i)), _
											Single_axis_move_time_dec(intChoiceAxisNoa(i)), _
											Single_axis_move_s_vsacc(intChoiceAxisNoa(i)), _
											Single_axis_move_s_vsdec(intChoiceAxisNoa(i)))

										PCI_8164.B_8164_get_target_pos(CShort(intChoiceAxisNoa(i)), position)
										PCI_8164.B_8164_get_position(CShort(intChoiceAxisNoa(i)), atime)
										If position > atime Then
											move_direction(intChoiceAxisNoa(i)) = 1
										Else
											move_direction(intChoiceAxisNoa(i)) = -1
										End If
									End If
								End If
							Loop
						ElseIf intSelectedIndexa(i) = 1 Then
							' Relative mode with cd = 1, so the first leg moves by -position_rel.
							' With position_rel = 50 the sequence is -50, +50, -50.
							cd = 1
							Do While in_move(i) > 0

								DoEventsOnUIThread(Me)

								bx = PCI_8164.B_8164_motion_done(CShort(intChoiceAxisNoa(i)))

								If bx = 0 And cd = 2 Then
									If in_move(i) = 1 And Single_axis_move_delay(intChoiceAxisNoa(i)) > 0 Then 'delay
										If Single_axis_move_delay(intChoiceAxisNoa(i)) <> 0 Then
											System.Threading.Thread.Sleep(CInt(Single_axis_move_delay(intChoiceAxisNoa(i))))
											If in_move(i) <> 0 Then in_move(i) = 3
										End If
									ElseIf in_move(i) = 1 And Single_axis_move_delay(intChoiceAxisNoa(i)) = 0 Then
										in_move(i) = 3
									End If

									If Single_axis_move_profile(intChoiceAxisNoa(i)) = 0 AndAlso System.Threading.Interlocked.CompareExchange(in_move(i), 1, 3) = 3 Then
										cd = 1
										' Outward relative leg, taken here on the second and later
										' completions because of the cd = 1 start.
										PCI_8164.B_8164_start_tr_move(CShort(intChoiceAxisNoa(i)), _
											Single_axis_move_position_rel(intChoiceAxisNoa(i)), _
											Single_axis_move_speed_min(intChoiceAxisNoa(i)), _
											Single_axis_move_speed_max(intChoiceAxisNoa(i)), _
											Single_axis_move_time_acc(intChoiceAxisNoa(i)), _
											Single_axis_move_time_dec(intChoiceAxisNoa(i)))

										If Single_axis_move_position_rel(intChoiceAxisNoa(i)) > 0 Then
											move_direction(intChoiceAxisNoa(i)) = 1
										Else
											move_direction(intChoiceAxisNoa(i)) = -1
										End If

									ElseIf Single_axis_move_profile(intChoiceAxisNoa(i)) = 1 AndAlso System.Threading.Interlocked.CompareExchange(in_move(i), 1, 3) = 3 Then
										cd = 1
										PCI_8164.B_8164_start_sr_move(CShort(intChoiceAxisNoa(i)), _
											Single_axis_move_position_rel(intChoiceAxisNoa(i)), _
											Single_axis_move_speed_min(intChoiceAxisNoa(i)), _
											Single_axis_move_speed_max(intChoiceAxisNoa(i)), _
											Single_axis_move_time_acc(intChoiceAxisNoa(i)), _
											Single_axis_move_time_dec(intChoiceAxisNoa(i)), _
											Single_axis_move_s_vsacc(intChoiceAxisNoa(i)), _
											Single_axis_move_s_vsdec(intChoiceAxisNoa(i)))

										If Single_axis_move_position_rel(intChoiceAxisNoa(i)) > 0 Then
											move_direction(intChoiceAxisNoa(i)) = 1
										Else
											move_direction(intChoiceAxisNoa(i)) = -1
										End If
									End If
								ElseIf bx = 0 And cd = 1 Then
									If in_move(i) = 1 And Single_axis_move_delay(intChoiceAxisNoa(i)) > 0 Then 'delay
										If Single_axis_move_delay(intChoiceAxisNoa(i)) <> 0 Then
											System.Threading.Thread.Sleep(CInt(Single_axis_move_delay(intChoiceAxisNoa(i))))
											If in_move(i) <> 0 Then in_move(i) = 3
										End If
									ElseIf in_move(i) = 1 And Single_axis_move_delay(intChoiceAxisNoa(i)) = 0 Then
										in_move(i) = 3
									End If

									If Single_axis_move_profile(intChoiceAxisNoa(i)) = 0 AndAlso System.Threading.Interlocked.CompareExchange(in_move(i), 1, 3) = 3 Then
										cd = 2
										' Negated-distance leg, which in this branch runs first.
										PCI_8164.B_8164_start_tr_move(CShort(intChoiceAxisNoa(i)), _
											-1 * Single_axis_move_position_rel(intChoiceAxisNoa(i)), _
											Single_axis_move_speed_min(intChoiceAxisNoa(i)), _
											Single_axis_move_speed_max(intChoiceAxisNoa(i)), _
											Single_axis_move_time_acc(intChoiceAxisNoa(i)), _
											Single_axis_move_time_dec(intChoiceAxisNoa(i)))

										' As in the other return legs, a positive position_rel
										' gives -1 and zero or negative gives 1.
										If Single_axis_move_position_rel(intChoiceAxisNoa(i)) > 0 Then
											move_direction(intChoiceAxisNoa(i)) = -1
										Else
											move_direction(intChoiceAxisNoa(i)) = 1
										End If

									ElseIf Single_axis_move_profile(intChoiceAxisNoa(i)) = 1 AndAlso System.Threading.Interlocked.CompareExchange(in_move(i), 1, 3) = 3 Then
										cd = 2
										PCI_8164.B_8164_start_sr_move(CShort(intChoiceAxisNoa(i)), _
											-1 * Single_axis_move_position_rel(intChoiceAxisNoa(i)), _
											Single_axis_move_speed_min(intChoiceAxisNoa(i)), _
											Single_axis_move_speed_max(intChoiceAxisNoa(i)), _
											Single_axis_move_time_acc(intChoiceAxisNoa(i)), _
											Single_axis_move_time_dec(intChoiceAxisNoa(i)), _
											Single_axis_move_s_vsacc(intChoiceAxisNoa(i)), _
											Single_axis_move_s_vsdec(intChoiceAxisNoa(i)))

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

			' Throttles the outer polling to about 20 passes per second while idle, gated off, or
			' after an inner loop exits.
			System.Threading.Thread.Sleep(50)

		Loop

	End Sub

End Class
