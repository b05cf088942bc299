' Runs an endless background cycle that drives the axis given by intChoiceAxisNoa(2) back and
' forth between two targets while Thread2_go is 1. Each outer pass ends with a 100 ms sleep. When
' no data read or write is flagged and the cycle is enabled, an inner loop polls
' B_8158_motion_done. Once that returns 0, the loop waits the stroke delay, starts the next stroke
' and flips con_cou so that strokes alternate. in_move(2) is the handshake: the code sets it to 3
' once the delay has passed and back to 1 when it starts a stroke, and the inner loop runs only
' while it is above zero. intSelectedIndexa(2) picks absolute strokes (abs1/abs2) or relative
' strokes (+rel/-rel), Single_axis_move_profile picks which start call is used, and each started
' stroke records +1 or -1 in move_direction.
Option Strict Off
Option Explicit On
Partial Friend Class fouraxisoperate58
	Inherits System.Windows.Forms.Form

	''' <summary>
	''' Slot 3 of the four (index 2): the same repeat cycle as Thread_repeat_mode_1 on intChoiceAxisNoa(2).
	''' </summary>
	Public Sub Thread_repeat_mode_2()
		' i is fixed at 2 to select this slot in the per-slot arrays; j holds a copy of
		' Thread2_plus that is read once per outer pass.
		Dim i, j As Integer
		' Static, so ret keeps its last B_8158_motion_done result between calls; only a value of 0
		' lets a stroke start.
		Static ret As Integer


		' After an absolute start, pos_count receives the target position and vel_count the
		' current position; they are compared only to set move_direction. Example: target 5000 and
		' current 1200 gives +1, while a target equal to the current position gives -1.
		Dim pos_count, vel_count As Double
		' con_cou selects the next stroke: 2 means abs1 or +rel, 1 means abs2 or -rel. Each branch
		' sets it before its loop, so the Static value carried between calls never decides the
		' first stroke.
		Static con_cou As Integer


		'***************************************************************************************************************
		' 「運動程式」
		'***************************************************************************************************************

		While True

            ' Called once per outer pass before the flag checks, and again on every inner poll.
            DoEventsOnUIThread(Me)

			' While bolInRWData is True the pass does nothing but the 100 ms sleep, so no stroke
			' starts during a data read or write.
			If bolInRWData = False Then

                '再生運動開始
                j = Thread2_plus
                ' Slot index 2 addresses in_move and intSelectedIndexa directly, while the axis
                ' number from intChoiceAxisNoa(2) indexes the Single_axis_move_* and
                ' move_direction arrays.
                i = 2
                ' Any value of Thread2_go other than 1 leaves the axis untouched and only idles.
                If Thread2_go = 1 Then
                    ' Thread2_plus = 1 makes the first stroke go to abs1 (or +rel). Any other
                    ' value makes it go to abs2 (or -rel).
                    If j = 1 Then
                        ' Mode 0 alternates absolute strokes between
                        ' Single_axis_move_position_abs1 and abs2; a mode other than 0 or 1 starts
                        ' nothing on this pass.
                        If intSelectedIndexa(i) = 0 Then
                            ' 2 makes the first stroke the abs1 one, matching Thread2_plus = 1.
                            con_cou = 2
                            ' If in_move(2) is 0 or below on entry, no stroke starts and the pass
                            ' just sleeps. This method only ever writes 1 or 3 to it, so it never
                            ' ends the loop by itself.
                            Do While in_move(i) > 0
                                DoEventsOnUIThread(Me)
                                ' The result is only compared with 0; any other value skips this
                                ' poll, so the loop keeps polling until the axis reports 0.
                                ret = B_8158_motion_done(intChoiceAxisNoa(i))
                                ' And evaluates both sides. With con_cou at 2 this poll starts the
                                ' abs1 stroke; with 1 the branch below starts the abs2 stroke.
                                If ret = 0 And con_cou = 2 Then
                                    ' The dwell runs only in state 1, so it happens once per
                                    ' stroke, because in_move(2) then becomes 3 and later polls
                                    ' skip it. A negative delay matches neither branch, so
                                    ' in_move(2) stays 1 and no stroke starts.
                                    If in_move(i) = 1 And Single_axis_move_delay(intChoiceAxisNoa(i)) > 0 Then
                                        If Single_axis_move_delay(intChoiceAxisNoa(i)) <> 0 Then
                                            ' Thread.Sleep blocks this thread for the delay in
                                            ' milliseconds, so polling and DoEventsOnUIThread also
                                            ' pause for that time.
                                            Threading.Thread.Sleep(Single_axis_move_delay(intChoiceAxisNoa(i)))
                                            in_move(i) = 3
                                        End If
                                    ElseIf in_move(i) = 1 And Single_axis_move_delay(intChoiceAxisNoa(i)) = 0 Then
                                        ' With a zero delay the stroke is armed at once, on the
                                        ' same poll.
                                        in_move(i) = 3
                                    End If
                                    ' CompareExchange swaps 3 for 1 atomically and returns the old
                                    ' value, so a stroke starts only if in_move(2) was still 3,
                                    ' and the state returns to 1 in the same step. AndAlso skips
                                    ' the exchange when the profile does not match. A profile
                                    ' other than 0 or 1 leaves in_move(2) at 3, and the loop keeps
                                    ' polling without moving.
                                    If Single_axis_move_profile(intChoiceAxisNoa(i)) = 0 AndAlso System.Threading.Interlocked.CompareExchange(in_move(i), 1, 3) = 3 Then
                                        ' Flipped before the start call so that the next completed
                                        ' stroke goes to abs2.
                                        con_cou = 1
                                        B_8158_start_ta_move(intChoiceAxisNoa(i), Single_axis_move_position_abs1(intChoiceAxisNoa(i)), Single_axis_move_speed_min(intChoiceAxisNoa(i)), Single_axis_move_speed_max(intChoiceAxisNoa(i)), Single_axis_move_time_acc(intChoiceAxisNoa(i)), Single_axis_move_time_dec(intChoiceAxisNoa(i)))
                                        ' Target and current positions are read right after the
                                        ' start to derive the stroke direction.
                                        B_8158_get_target_pos(intChoiceAxisNoa(i), pos_count)
                                        B_8158_get_position(intChoiceAxisNoa(i), vel_count)
                                        ' Equal positions give -1, so a stroke that does not move
                                        ' the axis is still recorded as negative.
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
                                        ' Set back to 2 so the next stroke returns to abs1,
                                        ' closing the abs1/abs2 alternation.
                                        con_cou = 2
                                        B_8158_start_ta_move(intChoiceAxisNoa(i), Single_axis_move_position_abs2(intChoiceAxisNoa(i)), Single_axis_move_speed_min(intChoiceAxisNoa(i)), Single_axis_move_speed_max(intChoiceAxisNoa(i)), Single_axis_move_time_acc(intChoiceAxisNoa(i)), Single_axis_move_time_dec(intChoiceAxisNoa(i)))
                                        B_8158_get_target_pos(intChoiceAxisNoa(i), pos_count)
                                        B_8158_get_position(intChoiceAxisNoa(i), vel_count)
                                        ' Direction again comes from target versus current
                                        ' position, so a stroke to an abs2 below the current
                                        ' position records -1.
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
                                        ' The relative stroke uses Single_axis_move_position_rel
                                        ' as given; no position read-back is needed because the
                                        ' sign of rel fixes the direction.
                                        B_8158_start_tr_move(intChoiceAxisNoa(i), Single_axis_move_position_rel(intChoiceAxisNoa(i)), Single_axis_move_speed_min(intChoiceAxisNoa(i)), Single_axis_move_speed_max(intChoiceAxisNoa(i)), Single_axis_move_time_acc(intChoiceAxisNoa(i)), Single_axis_move_time_dec(intChoiceAxisNoa(i)))
                                        ' Example: rel = 300 records +1, rel = -300 records -1,
                                        ' and rel = 0 records -1.
                                        If Single_axis_move_position_rel(intChoiceAxisNoa(i)) > 0 Then
                                            move_direction(intChoiceAxisNoa(i)) = 1
                                        Else
                                            move_direction(intChoiceAxisNoa(i)) = -1
                                        End If
                                    ElseIf Single_axis_move_profile(intChoiceAxisNoa(i)) = 1 AndAlso System.Threading.Interlocked.CompareExchange(in_move(i), 1, 3) = 3 Then
                                        con_cou = 1
                                        ' Profile 1 relative start, using B_8158_start_sr_move
                                        ' with the extra s_vsacc and s_vsdec values; direction is
                                        ' set from the sign of rel just as for profile 0.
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
                                        ' (-1) * rel reverses the first stroke; for example, rel =
                                        ' 300 moves -300.
                                        B_8158_start_tr_move(intChoiceAxisNoa(i), (-1) * Single_axis_move_position_rel(intChoiceAxisNoa(i)), Single_axis_move_speed_min(intChoiceAxisNoa(i)), Single_axis_move_speed_max(intChoiceAxisNoa(i)), Single_axis_move_time_acc(intChoiceAxisNoa(i)), Single_axis_move_time_dec(intChoiceAxisNoa(i)))
                                        ' Direction is inverted relative to the forward stroke:
                                        ' rel = 300 records -1 here, and rel = 0 records +1.
                                        If Single_axis_move_position_rel(intChoiceAxisNoa(i)) > 0 Then
                                            move_direction(intChoiceAxisNoa(i)) = -1
                                        Else
                                            move_direction(intChoiceAxisNoa(i)) = 1
                                        End If
                                    ElseIf Single_axis_move_profile(intChoiceAxisNoa(i)) = 1 AndAlso System.Threading.Interlocked.CompareExchange(in_move(i), 1, 3) = 3 Then
                                        con_cou = 2
                                        ' Profile 1 return stroke with the negated distance and
                                        ' the extra s_vsacc and s_vsdec arguments.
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
                        ' Thread2_plus other than 1 gives the same absolute mode, but the selector
                        ' starts at 1 so the first stroke goes to abs2.
                        If intSelectedIndexa(i) = 0 Then
                            ' 1 makes the first ret = 0 poll take the abs2 branch below.
                            con_cou = 1
                            Do While in_move(i) > 0
                                DoEventsOnUIThread(Me)
                                ret = B_8158_motion_done(intChoiceAxisNoa(i))
                                ' Reached only after an abs2 stroke has set con_cou to 2; this
                                ' branch starts the abs1 stroke.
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
                                        ' Set to 1 so that the following stroke goes back to abs2.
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
                                        ' abs2 stroke; con_cou = 2 above sends the next stroke to
                                        ' abs1.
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
                            ' Relative mode with a -rel first stroke: starting at 1 runs the
                            ' negated distance first.
                            con_cou = 1
                            Do While in_move(i) > 0
                                DoEventsOnUIThread(Me)
                                ret = B_8158_motion_done(intChoiceAxisNoa(i))
                                ' Runs after a -rel stroke and moves by +rel, so each pair again
                                ' nets to zero.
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
                                        ' +rel stroke with direction taken from the sign of rel;
                                        ' for example, rel = 300 gives +1.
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
                                        ' For example, rel = 300 moves -300 and records -1 below.
                                        B_8158_start_tr_move(intChoiceAxisNoa(i), (-1) * Single_axis_move_position_rel(intChoiceAxisNoa(i)), Single_axis_move_speed_min(intChoiceAxisNoa(i)), Single_axis_move_speed_max(intChoiceAxisNoa(i)), Single_axis_move_time_acc(intChoiceAxisNoa(i)), Single_axis_move_time_dec(intChoiceAxisNoa(i)))
                                        If Single_axis_move_position_rel(intChoiceAxisNoa(i)) > 0 Then
                                            move_direction(intChoiceAxisNoa(i)) = -1
                                        Else
                                            move_direction(intChoiceAxisNoa(i)) = 1
                                        End If
                                    ElseIf Single_axis_move_profile(intChoiceAxisNoa(i)) = 1 AndAlso System.Threading.Interlocked.CompareExchange(in_move(i), 1, 3) = 3 Then
                                        con_cou = 2
                                        ' Profile 1 version of the -rel stroke, with the same
                                        ' inverted direction rule.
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

			' A fixed 100 ms pause per outer pass keeps the idle loop from spinning. After the
			' inner loop exits, the next pass rereads bolInRWData, Thread2_go and Thread2_plus, so
			' a changed Thread2_plus only takes effect in a new cycle.
			Threading.Thread.Sleep(100)

		End While

		'再生運動終了

	End Sub
End Class
