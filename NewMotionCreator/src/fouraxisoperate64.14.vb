Option Strict Off
Option Explicit On
Partial Friend Class fouraxisoperate64
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Runs as an endless polling loop that shuttles logical axis 2 between two end points,
    ''' starting the next leg each time the card reports the previous one finished. On each pass
    ''' where bolInRWData is False and Thread2_go is 1, intSelectedIndexa(axis) picks absolute mode
    ''' (targets abs1 and abs2) or relative mode (+rel then -rel), and Thread2_plus picks which leg
    ''' runs first. The inner loops run while in_move(axis) is positive, and that array is the
    ''' handshake: 1 marks a leg started or dwelling, 3 marks ready to start, and a value of 0 or
    ''' below ends the cycling. Per-axis settings and move_direction are read and written through
    ''' intChoiceAxisNoa(axis), and every start records a direction. Each outer pass ends with a 50
    ''' ms sleep.
    ''' </summary>
    Sub Thread_repeat_mode_2()
        Dim axis As Integer
        ' Static, so i keeps the last B_8164_motion_done result between calls of this Sub; it is
        ' assigned before every read, so the kept value is not used.
        Static i As Integer
        Dim i_buttonend As Integer
        Dim p0, p1 As Double
        ' Static leg selector: 2 sends the next leg to abs1 (or +rel) and 1 sends it to abs2 (or
        ' -rel). Every branch that starts a leg flips it, so legs alternate, and each mode block
        ' resets it from Thread2_plus on entry.
        Static enablereverse_buttonend As Integer
        ' Has no exit condition; the sleep at the bottom paces the passes when no cycle is
        ' running.
        While (1)
            ' While bolInRWData is True no motion work is done, but the pass still reaches the 50
            ' ms sleep, so the flag is checked again shortly.
            If bolInRWData = False Then
                ' Thread2_plus is sampled once per pass: 1 starts the cycle on the abs1/+rel leg,
                ' any other value on the abs2/-rel leg.
                i_buttonend = Thread2_plus
                ' axis is the logical index into in_move, intSelectedIndexa and intChoiceAxisNoa;
                ' the move settings, move_direction and the card calls use the mapped number
                ' intChoiceAxisNoa(axis) instead.
                axis = 2
                ' Only Thread2_go = 1 arms the cycle; any other value leaves the axis untouched
                ' for this pass.
                If Thread2_go = 1 Then
                    If i_buttonend = 1 Then
                        ' Mode 0 uses Single_axis_move_position_abs1 and abs2 as absolute targets,
                        ' mode 1 below uses the relative distance, and any other value starts
                        ' nothing and falls through to the sleep.
                        If intSelectedIndexa(axis) = 0 Then
                            ' Selector 2 makes the first finished poll start the abs1 leg.
                            enablereverse_buttonend = 2
                            ' Keeps cycling while in_move(axis) is positive; there is no sleep
                            ' inside, so the card is polled continuously until in_move drops to 0
                            ' or below.
                            While in_move(axis) > 0
                                i = PCI_8164.B_8164_motion_done(intChoiceAxisNoa(axis))
                                ' Only a 0 result from B_8164_motion_done leads to a start; any
                                ' other result just polls again. The selector decides which of the
                                ' two branches takes it.
                                If i = 0 And enablereverse_buttonend = 2 Then
                                    ' Dwell between legs: after a leg was started (in_move 1) and
                                    ' a positive delay is set, sleep that delay and then mark the
                                    ' axis ready with 3. If in_move is already 3, for example on
                                    ' entry, neither branch runs and the leg starts at once.
                                    If in_move(axis) = 1 And Single_axis_move_delay(intChoiceAxisNoa(axis)) > 0 Then
                                        If Single_axis_move_delay(intChoiceAxisNoa(axis)) <> 0 Then
                                            System.Threading.Thread.Sleep(Single_axis_move_delay(intChoiceAxisNoa(axis)))
                                            ' Re-checked after the sleep so that an in_move set to
                                            ' 0 during the dwell stays 0 and the loop ends,
                                            ' instead of being overwritten with 3 and starting
                                            ' another leg.
                                            If in_move(axis) <> 0 Then
                                                in_move(axis) = 3
                                            End If
                                        End If
                                    ElseIf in_move(axis) = 1 And Single_axis_move_delay(intChoiceAxisNoa(axis)) = 0 Then
                                        ' With a zero delay the axis is marked ready immediately.
                                        ' A negative delay matches neither branch, so in_move
                                        ' stays 1, the exchange below fails and no further leg
                                        ' starts while the loop keeps polling.
                                        in_move(axis) = 3
                                    End If
                                    ' CompareExchange writes 1 into in_move(axis) only if it holds
                                    ' 3 and returns the old value, so the test and the claim
                                    ' happen as one atomic step and a leg starts once per ready
                                    ' mark. Profile 0 uses the _ta_ call and profile 1 the _sa_
                                    ' call; with any other profile nothing starts and in_move
                                    ' stays 3.
                                    If Single_axis_move_profile(intChoiceAxisNoa(axis)) = 0 AndAlso System.Threading.Interlocked.CompareExchange(in_move(axis), 1, 3) = 3 Then
                                        ' The selector is flipped before the start so that the
                                        ' next finished poll takes the abs2 branch.
                                        enablereverse_buttonend = 1
                                        Call PCI_8164.B_8164_start_ta_move(intChoiceAxisNoa(axis), Single_axis_move_position_abs1(intChoiceAxisNoa(axis)), Single_axis_move_speed_min(intChoiceAxisNoa(axis)), Single_axis_move_speed_max(intChoiceAxisNoa(axis)), Single_axis_move_time_acc(intChoiceAxisNoa(axis)), Single_axis_move_time_dec(intChoiceAxisNoa(axis)))
                                        ' Direction comes from the card: the target read back
                                        ' compared with the position read right after the start.
                                        ' Example: abs1 = 1000 with the axis at about 0 gives p1 =
                                        ' 1000 > p0, so 1; if the axis already sits at the target,
                                        ' p1 equals p0 and the result is -1.
                                        Call PCI_8164.B_8164_get_target_pos(intChoiceAxisNoa(axis), p1)
                                        Call PCI_8164.B_8164_get_position(intChoiceAxisNoa(axis), p0)
                                        If p1 > p0 Then
                                            move_direction(intChoiceAxisNoa(axis)) = 1
                                        Else
                                            move_direction(intChoiceAxisNoa(axis)) = -1
                                        End If
                                    ElseIf Single_axis_move_profile(intChoiceAxisNoa(axis)) = 1 AndAlso System.Threading.Interlocked.CompareExchange(in_move(axis), 1, 3) = 3 Then
                                        enablereverse_buttonend = 1
                                        ' The _sa_ start takes the same target, speeds and times
                                        ' as _ta_, plus Single_axis_move_s_vsacc and
                                        ' Single_axis_move_s_vsdec.
                                        Call PCI_8164.B_8164_start_sa_move(intChoiceAxisNoa(axis), Single_axis_move_position_abs1(intChoiceAxisNoa(axis)), Single_axis_move_speed_min(intChoiceAxisNoa(axis)), Single_axis_move_speed_max(intChoiceAxisNoa(axis)), Single_axis_move_time_acc(intChoiceAxisNoa(axis)), Single_axis_move_time_dec(intChoiceAxisNoa(axis)), Single_axis_move_s_vsacc(intChoiceAxisNoa(axis)), Single_axis_move_s_vsdec(intChoiceAxisNoa(axis)))
                                        Call PCI_8164.B_8164_get_target_pos(intChoiceAxisNoa(axis), p1)
                                        Call PCI_8164.B_8164_get_position(intChoiceAxisNoa(axis), p0)
                                        If p1 > p0 Then
                                            move_direction(intChoiceAxisNoa(axis)) = 1
                                        Else
                                            move_direction(intChoiceAxisNoa(axis)) = -1
                                        End If
                                    End If
                                ElseIf i = 0 And enablereverse_buttonend = 1 Then
                                    ' Return leg: the same dwell and ready handshake, but the
                                    ' start goes to abs2 and flips the selector back to 2.
                                    If in_move(axis) = 1 And Single_axis_move_delay(intChoiceAxisNoa(axis)) > 0 Then
                                        If Single_axis_move_delay(intChoiceAxisNoa(axis)) <> 0 Then
                                            System.Threading.Thread.Sleep(Single_axis_move_delay(intChoiceAxisNoa(axis)))
                                            If in_move(axis) <> 0 Then
                                                in_move(axis) = 3
                                            End If
                                        End If
                                    ElseIf in_move(axis) = 1 And Single_axis_move_delay(intChoiceAxisNoa(axis)) = 0 Then
                                        in_move(axis) = 3
                                    End If
                                    If Single_axis_move_profile(intChoiceAxisNoa(axis)) = 0 AndAlso System.Threading.Interlocked.CompareExchange(in_move(axis), 1, 3) = 3 Then
                                        enablereverse_buttonend = 2
                                        ' Direction for this leg is again derived from the card's
                                        ' target and position, not from comparing abs1 with abs2.
                                        Call PCI_8164.B_8164_start_ta_move(intChoiceAxisNoa(axis), Single_axis_move_position_abs2(intChoiceAxisNoa(axis)), Single_axis_move_speed_min(intChoiceAxisNoa(axis)), Single_axis_move_speed_max(intChoiceAxisNoa(axis)), Single_axis_move_time_acc(intChoiceAxisNoa(axis)), Single_axis_move_time_dec(intChoiceAxisNoa(axis)))
                                        Call PCI_8164.B_8164_get_target_pos(intChoiceAxisNoa(axis), p1)
                                        Call PCI_8164.B_8164_get_position(intChoiceAxisNoa(axis), p0)
                                        If p1 > p0 Then
                                            move_direction(intChoiceAxisNoa(axis)) = 1
                                        Else
                                            move_direction(intChoiceAxisNoa(axis)) = -1
                                        End If
                                    ElseIf Single_axis_move_profile(intChoiceAxisNoa(axis)) = 1 AndAlso System.Threading.Interlocked.CompareExchange(in_move(axis), 1, 3) = 3 Then
                                        enablereverse_buttonend = 2
                                        Call PCI_8164.B_8164_start_sa_move(intChoiceAxisNoa(axis), Single_axis_move_position_abs2(intChoiceAxisNoa(axis)), Single_axis_move_speed_min(intChoiceAxisNoa(axis)), Single_axis_move_speed_max(intChoiceAxisNoa(axis)), Single_axis_move_time_acc(intChoiceAxisNoa(axis)), Single_axis_move_time_dec(intChoiceAxisNoa(axis)), Single_axis_move_s_vsacc(intChoiceAxisNoa(axis)), Single_axis_move_s_vsdec(intChoiceAxisNoa(axis)))
                                        Call PCI_8164.B_8164_get_target_pos(intChoiceAxisNoa(axis), p1)
                                        Call PCI_8164.B_8164_get_position(intChoiceAxisNoa(axis), p0)
                                        If p1 > p0 Then
                                            move_direction(intChoiceAxisNoa(axis)) = 1
                                        Else
                                            move_direction(intChoiceAxisNoa(axis)) = -1
                                        End If
                                    End If
                                End If
                            End While
                        ElseIf intSelectedIndexa(axis) = 1 Then
                            ' Relative mode also begins at selector 2, so the first leg moves +rel
                            ' from wherever the axis stands.
                            enablereverse_buttonend = 2
                            While in_move(axis) > 0
                                i = PCI_8164.B_8164_motion_done(intChoiceAxisNoa(axis))
                                If i = 0 And enablereverse_buttonend = 2 Then
                                    If in_move(axis) = 1 And Single_axis_move_delay(intChoiceAxisNoa(axis)) > 0 Then
                                        If Single_axis_move_delay(intChoiceAxisNoa(axis)) <> 0 Then
                                            System.Threading.Thread.Sleep(Single_axis_move_delay(intChoiceAxisNoa(axis)))
                                            If in_move(axis) <> 0 Then
                                                in_move(axis) = 3
                                            End If
                                        End If
                                    ElseIf in_move(axis) = 1 And Single_axis_move_delay(intChoiceAxisNoa(axis)) = 0 Then
                                        in_move(axis) = 3
                                    End If
                                    If Single_axis_move_profile(intChoiceAxisNoa(axis)) = 0 AndAlso System.Threading.Interlocked.CompareExchange(in_move(axis), 1, 3) = 3 Then
                                        enablereverse_buttonend = 1
                                        ' _tr_ moves by Single_axis_move_position_rel from the
                                        ' current position, so a +rel leg followed by the -rel leg
                                        ' returns the axis to where the pair began.
                                        Call PCI_8164.B_8164_start_tr_move(intChoiceAxisNoa(axis), Single_axis_move_position_rel(intChoiceAxisNoa(axis)), Single_axis_move_speed_min(intChoiceAxisNoa(axis)), Single_axis_move_speed_max(intChoiceAxisNoa(axis)), Single_axis_move_time_acc(intChoiceAxisNoa(axis)), Single_axis_move_time_dec(intChoiceAxisNoa(axis)))

                                        ' Here direction follows the sign of rel rather than the
                                        ' card: rel = 500 gives 1, while rel = -500 and rel = 0
                                        ' both give -1.
                                        If (Single_axis_move_position_rel(intChoiceAxisNoa(axis)) > 0) Then
                                            move_direction(intChoiceAxisNoa(axis)) = 1
                                        Else
                                            move_direction(intChoiceAxisNoa(axis)) = -1
                                        End If
                                    ElseIf Single_axis_move_profile(intChoiceAxisNoa(axis)) = 1 AndAlso System.Threading.Interlocked.CompareExchange(in_move(axis), 1, 3) = 3 Then
                                        enablereverse_buttonend = 1
                                        ' _sr_ is the relative form of _sa_, taking the same two
                                        ' extra arguments.
                                        Call PCI_8164.B_8164_start_sr_move(intChoiceAxisNoa(axis), Single_axis_move_position_rel(intChoiceAxisNoa(axis)), Single_axis_move_speed_min(intChoiceAxisNoa(axis)), Single_axis_move_speed_max(intChoiceAxisNoa(axis)), Single_axis_move_time_acc(intChoiceAxisNoa(axis)), Single_axis_move_time_dec(intChoiceAxisNoa(axis)), Single_axis_move_s_vsacc(intChoiceAxisNoa(axis)), Single_axis_move_s_vsdec(intChoiceAxisNoa(axis)))

                                        If (Single_axis_move_position_rel(intChoiceAxisNoa(axis)) > 0) Then
                                            move_direction(intChoiceAxisNoa(axis)) = 1
                                        Else
                                            move_direction(intChoiceAxisNoa(axis)) = -1
                                        End If
                                    End If
                                ElseIf i = 0 And enablereverse_buttonend = 1 Then
                                    ' Return leg in relative mode: the starts below negate rel and
                                    ' flip the selector back to 2.
                                    If in_move(axis) = 1 And Single_axis_move_delay(intChoiceAxisNoa(axis)) > 0 Then
                                        If Single_axis_move_delay(intChoiceAxisNoa(axis)) <> 0 Then
                                            System.Threading.Thread.Sleep(Single_axis_move_delay(intChoiceAxisNoa(axis)))
                                            If in_move(axis) <> 0 Then
                                                in_move(axis) = 3
                                            End If
                                        End If
                                    ElseIf in_move(axis) = 1 And Single_axis_move_delay(intChoiceAxisNoa(axis)) = 0 Then
                                        in_move(axis) = 3
                                    End If
                                    If Single_axis_move_profile(intChoiceAxisNoa(axis)) = 0 AndAlso System.Threading.Interlocked.CompareExchange(in_move(axis), 1, 3) = 3 Then
                                        enablereverse_buttonend = 2
                                        ' (-1) * rel reverses the forward leg; for rel = 500 this
                                        ' moves by -500.
                                        Call PCI_8164.B_8164_start_tr_move(intChoiceAxisNoa(axis), (-1) * Single_axis_move_position_rel(intChoiceAxisNoa(axis)), Single_axis_move_speed_min(intChoiceAxisNoa(axis)), Single_axis_move_speed_max(intChoiceAxisNoa(axis)), Single_axis_move_time_acc(intChoiceAxisNoa(axis)), Single_axis_move_time_dec(intChoiceAxisNoa(axis)))

                                        ' The sign rule is inverted for this leg: rel = 500 gives
                                        ' -1, rel = -500 gives 1, and rel = 0 gives 1, so with rel
                                        ' = 0 the recorded direction still alternates although
                                        ' nothing moves.
                                        If (Single_axis_move_position_rel(intChoiceAxisNoa(axis)) > 0) Then
                                            move_direction(intChoiceAxisNoa(axis)) = -1
                                        Else
                                            move_direction(intChoiceAxisNoa(axis)) = 1
                                        End If
                                    ElseIf Single_axis_move_profile(intChoiceAxisNoa(axis)) = 1 AndAlso System.Threading.Interlocked.CompareExchange(in_move(axis), 1, 3) = 3 Then
                                        enablereverse_buttonend = 2
                                        ' _sr_ form of the same negated leg, with the selector
                                        ' reset to 2 so the next leg is +rel again.
                                        Call PCI_8164.B_8164_start_sr_move(intChoiceAxisNoa(axis), (-1) * Single_axis_move_position_rel(intChoiceAxisNoa(axis)), Single_axis_move_speed_min(intChoiceAxisNoa(axis)), Single_axis_move_speed_max(intChoiceAxisNoa(axis)), Single_axis_move_time_acc(intChoiceAxisNoa(axis)), Single_axis_move_time_dec(intChoiceAxisNoa(axis)), Single_axis_move_s_vsacc(intChoiceAxisNoa(axis)), Single_axis_move_s_vsdec(intChoiceAxisNoa(axis)))

                                        If (Single_axis_move_position_rel(intChoiceAxisNoa(axis)) > 0) Then
                                            move_direction(intChoiceAxisNoa(axis)) = -1
                                        Else
                                            move_direction(intChoiceAxisNoa(axis)) = 1
                                        End If
                                    End If
                                End If
                            End While
                        End If
                    Else
                        ' Thread2_plus other than 1: the same two modes, but the selector starts
                        ' at 1, so the first leg goes to abs2 (or -rel) and the order stays
                        ' swapped for the whole cycle.
                        If intSelectedIndexa(axis) = 0 Then
                            ' Selector 1 routes the first finished poll to the abs2 branch further
                            ' down.
                            enablereverse_buttonend = 1
                            While in_move(axis) > 0
                                i = PCI_8164.B_8164_motion_done(intChoiceAxisNoa(axis))
                                ' These branches match the abs1/abs2 pair in the first block; only
                                ' the starting selector differs.
                                If i = 0 And enablereverse_buttonend = 2 Then
                                    If in_move(axis) = 1 And Single_axis_move_delay(intChoiceAxisNoa(axis)) > 0 Then
                                        If Single_axis_move_delay(intChoiceAxisNoa(axis)) <> 0 Then
                                            System.Threading.Thread.Sleep(Single_axis_move_delay(intChoiceAxisNoa(axis)))
                                            If in_move(axis) <> 0 Then
                                                in_move(axis) = 3
                                            End If
                                        End If
                                    ElseIf in_move(axis) = 1 And Single_axis_move_delay(intChoiceAxisNoa(axis)) = 0 Then
                                        in_move(axis) = 3
                                    End If
                                    If Single_axis_move_profile(intChoiceAxisNoa(axis)) = 0 AndAlso System.Threading.Interlocked.CompareExchange(in_move(axis), 1, 3) = 3 Then
                                        enablereverse_buttonend = 1
                                        Call PCI_8164.B_8164_start_ta_move(intChoiceAxisNoa(axis), Single_axis_move_position_abs1(intChoiceAxisNoa(axis)), Single_axis_move_speed_min(intChoiceAxisNoa(axis)), Single_axis_move_speed_max(intChoiceAxisNoa(axis)), Single_axis_move_time_acc(intChoiceAxisNoa(axis)), Single_axis_move_time_dec(intChoiceAxisNoa(axis)))
                                        Call PCI_8164.B_8164_get_target_pos(intChoiceAxisNoa(axis), p1)
                                        Call PCI_8164.B_8164_get_position(intChoiceAxisNoa(axis), p0)
                                        If p1 > p0 Then
                                            move_direction(intChoiceAxisNoa(axis)) = 1
                                        Else
                                            move_direction(intChoiceAxisNoa(axis)) = -1
                                        End If
                                    ElseIf Single_axis_move_profile(intChoiceAxisNoa(axis)) = 1 AndAlso System.Threading.Interlocked.CompareExchange(in_move(axis), 1, 3) = 3 Then
                                        enablereverse_buttonend = 1
                                        Call PCI_8164.B_8164_start_sa_move(intChoiceAxisNoa(axis), Single_axis_move_position_abs1(intChoiceAxisNoa(axis)), Single_axis_move_speed_min(intChoiceAxisNoa(axis)), Single_axis_move_speed_max(intChoiceAxisNoa(axis)), Single_axis_move_time_acc(intChoiceAxisNoa(axis)), Single_axis_move_time_dec(intChoiceAxisNoa(axis)), Single_axis_move_s_vsacc(intChoiceAxisNoa(axis)), Single_axis_move_s_vsdec(intChoiceAxisNoa(axis)))
                                        Call PCI_8164.B_8164_get_target_pos(intChoiceAxisNoa(axis), p1)
                                        Call PCI_8164.B_8164_get_position(intChoiceAxisNoa(axis), p0)
                                        If p1 > p0 Then
                                            move_direction(intChoiceAxisNoa(axis)) = 1
                                        Else
                                            move_direction(intChoiceAxisNoa(axis)) = -1
                                        End If
                                    End If
                                ElseIf i = 0 And enablereverse_buttonend = 1 Then
                                    If in_move(axis) = 1 And Single_axis_move_delay(intChoiceAxisNoa(axis)) > 0 Then
                                        If Single_axis_move_delay(intChoiceAxisNoa(axis)) <> 0 Then
                                            ' Thread.Sleep takes milliseconds; with Option Strict
                                            ' Off a delay value that is not an Integer is
                                            ' converted implicitly and rounded to whole
                                            ' milliseconds.
                                            System.Threading.Thread.Sleep(Single_axis_move_delay(intChoiceAxisNoa(axis)))
                                            If in_move(axis) <> 0 Then
                                                in_move(axis) = 3
                                            End If
                                        End If
                                    ElseIf in_move(axis) = 1 And Single_axis_move_delay(intChoiceAxisNoa(axis)) = 0 Then
                                        in_move(axis) = 3
                                    End If
                                    If Single_axis_move_profile(intChoiceAxisNoa(axis)) = 0 AndAlso System.Threading.Interlocked.CompareExchange(in_move(axis), 1, 3) = 3 Then
                                        enablereverse_buttonend = 2
                                        ' With the selector starting at 1, this abs2 start is the
                                        ' first leg of the cycle, and it sets the selector to 2 so
                                        ' abs1 follows.
                                        Call PCI_8164.B_8164_start_ta_move(intChoiceAxisNoa(axis), Single_axis_move_position_abs2(intChoiceAxisNoa(axis)), Single_axis_move_speed_min(intChoiceAxisNoa(axis)), Single_axis_move_speed_max(intChoiceAxisNoa(axis)), Single_axis_move_time_acc(intChoiceAxisNoa(axis)), Single_axis_move_time_dec(intChoiceAxisNoa(axis)))
                                        Call PCI_8164.B_8164_get_target_pos(intChoiceAxisNoa(axis), p1)
                                        Call PCI_8164.B_8164_get_position(intChoiceAxisNoa(axis), p0)
                                        If p1 > p0 Then
                                            move_direction(intChoiceAxisNoa(axis)) = 1
                                        Else
                                            move_direction(intChoiceAxisNoa(axis)) = -1
                                        End If
                                    ElseIf Single_axis_move_profile(intChoiceAxisNoa(axis)) = 1 AndAlso System.Threading.Interlocked.CompareExchange(in_move(axis), 1, 3) = 3 Then
                                        enablereverse_buttonend = 2
                                        Call PCI_8164.B_8164_start_sa_move(intChoiceAxisNoa(axis), Single_axis_move_position_abs2(intChoiceAxisNoa(axis)), Single_axis_move_speed_min(intChoiceAxisNoa(axis)), Single_axis_move_speed_max(intChoiceAxisNoa(axis)), Single_axis_move_time_acc(intChoiceAxisNoa(axis)), Single_axis_move_time_dec(intChoiceAxisNoa(axis)), Single_axis_move_s_vsacc(intChoiceAxisNoa(axis)), Single_axis_move_s_vsdec(intChoiceAxisNoa(axis)))
                                        Call PCI_8164.B_8164_get_target_pos(intChoiceAxisNoa(axis), p1)
                                        Call PCI_8164.B_8164_get_position(intChoiceAxisNoa(axis), p0)
                                        If p1 > p0 Then
                                            move_direction(intChoiceAxisNoa(axis)) = 1
                                        Else
                                            move_direction(intChoiceAxisNoa(axis)) = -1
                                        End If
                                    End If
                                End If
                            End While
                        ElseIf intSelectedIndexa(axis) = 1 Then
                            ' Relative mode starting on the negative side: the first leg moves by
                            ' -rel from the current position, then +rel, and so on.
                            enablereverse_buttonend = 1
                            While in_move(axis) > 0
                                i = PCI_8164.B_8164_motion_done(intChoiceAxisNoa(axis))
                                If i = 0 And enablereverse_buttonend = 2 Then
                                    If in_move(axis) = 1 And Single_axis_move_delay(intChoiceAxisNoa(axis)) > 0 Then
                                        If Single_axis_move_delay(intChoiceAxisNoa(axis)) <> 0 Then
                                            System.Threading.Thread.Sleep(Single_axis_move_delay(intChoiceAxisNoa(axis)))
                                            If in_move(axis) <> 0 Then
                                                in_move(axis) = 3
                                            End If
                                        End If
                                    ElseIf in_move(axis) = 1 And Single_axis_move_delay(intChoiceAxisNoa(axis)) = 0 Then
                                        in_move(axis) = 3
                                    End If
                                    If Single_axis_move_profile(intChoiceAxisNoa(axis)) = 0 AndAlso System.Threading.Interlocked.CompareExchange(in_move(axis), 1, 3) = 3 Then
                                        enablereverse_buttonend = 1
                                        Call PCI_8164.B_8164_start_tr_move(intChoiceAxisNoa(axis), Single_axis_move_position_rel(intChoiceAxisNoa(axis)), Single_axis_move_speed_min(intChoiceAxisNoa(axis)), Single_axis_move_speed_max(intChoiceAxisNoa(axis)), Single_axis_move_time_acc(intChoiceAxisNoa(axis)), Single_axis_move_time_dec(intChoiceAxisNoa(axis)))

                                        ' Same sign rule as the first relative block: positive rel
                                        ' gives 1, zero or negative gives -1.
                                        If (Single_axis_move_position_rel(intChoiceAxisNoa(axis)) > 0) Then
                                            move_direction(intChoiceAxisNoa(axis)) = 1
                                        Else
                                            move_direction(intChoiceAxisNoa(axis)) = -1
                                        End If
                                    ElseIf Single_axis_move_profile(intChoiceAxisNoa(axis)) = 1 AndAlso System.Threading.Interlocked.CompareExchange(in_move(axis), 1, 3) = 3 Then
                                        enablereverse_buttonend = 1
                                        Call PCI_8164.B_8164_start_sr_move(intChoiceAxisNoa(axis), Single_axis_move_position_rel(intChoiceAxisNoa(axis)), Single_axis_move_speed_min(intChoiceAxisNoa(axis)), Single_axis_move_speed_max(intChoiceAxisNoa(axis)), Single_axis_move_time_acc(intChoiceAxisNoa(axis)), Single_axis_move_time_dec(intChoiceAxisNoa(axis)), Single_axis_move_s_vsacc(intChoiceAxisNoa(axis)), Single_axis_move_s_vsdec(intChoiceAxisNoa(axis)))

                                        If (Single_axis_move_position_rel(intChoiceAxisNoa(axis)) > 0) Then
                                            move_direction(intChoiceAxisNoa(axis)) = 1
                                        Else
                                            move_direction(intChoiceAxisNoa(axis)) = -1
                                        End If
                                    End If
                                ElseIf i = 0 And enablereverse_buttonend = 1 Then
                                    If in_move(axis) = 1 And Single_axis_move_delay(intChoiceAxisNoa(axis)) > 0 Then
                                        If Single_axis_move_delay(intChoiceAxisNoa(axis)) <> 0 Then
                                            System.Threading.Thread.Sleep(Single_axis_move_delay(intChoiceAxisNoa(axis)))
                                            If in_move(axis) <> 0 Then
                                                in_move(axis) = 3
                                            End If
                                        End If
                                    ElseIf in_move(axis) = 1 And Single_axis_move_delay(intChoiceAxisNoa(axis)) = 0 Then
                                        in_move(axis) = 3
                                    End If
                                    If Single_axis_move_profile(intChoiceAxisNoa(axis)) = 0 AndAlso System.Threading.Interlocked.CompareExchange(in_move(axis), 1, 3) = 3 Then
                                        enablereverse_buttonend = 2
                                        ' With the selector starting at 1, this -rel start is the
                                        ' first leg of the cycle; for rel = 500 it moves by -500
                                        ' and records -1.
                                        Call PCI_8164.B_8164_start_tr_move(intChoiceAxisNoa(axis), (-1) * Single_axis_move_position_rel(intChoiceAxisNoa(axis)), Single_axis_move_speed_min(intChoiceAxisNoa(axis)), Single_axis_move_speed_max(intChoiceAxisNoa(axis)), Single_axis_move_time_acc(intChoiceAxisNoa(axis)), Single_axis_move_time_dec(intChoiceAxisNoa(axis)))

                                        If (Single_axis_move_position_rel(intChoiceAxisNoa(axis)) > 0) Then
                                            move_direction(intChoiceAxisNoa(axis)) = -1
                                        Else
                                            move_direction(intChoiceAxisNoa(axis)) = 1
                                        End If
                                    ElseIf Single_axis_move_profile(intChoiceAxisNoa(axis)) = 1 AndAlso System.Threading.Interlocked.CompareExchange(in_move(axis), 1, 3) = 3 Then
                                        enablereverse_buttonend = 2
                                        ' _sr_ form of the same -rel leg; it also flips the
                                        ' selector to 2 so the next leg is +rel.
                                        Call PCI_8164.B_8164_start_sr_move(intChoiceAxisNoa(axis), (-1) * Single_axis_move_position_rel(intChoiceAxisNoa(axis)), Single_axis_move_speed_min(intChoiceAxisNoa(axis)), Single_axis_move_speed_max(intChoiceAxisNoa(axis)), Single_axis_move_time_acc(intChoiceAxisNoa(axis)), Single_axis_move_time_dec(intChoiceAxisNoa(axis)), Single_axis_move_s_vsacc(intChoiceAxisNoa(axis)), Single_axis_move_s_vsdec(intChoiceAxisNoa(axis)))

                                        If (Single_axis_move_position_rel(intChoiceAxisNoa(axis)) > 0) Then
                                            move_direction(intChoiceAxisNoa(axis)) = -1
                                        Else
                                            move_direction(intChoiceAxisNoa(axis)) = 1
                                        End If
                                    End If
                                End If
                            End While
                        End If
                    End If
                End If
            End If
            ' Reached on every outer pass, whether the gates were closed, the mode matched
            ' nothing, or a cycle ended with in_move no longer positive, so an idle axis is
            ' checked every 50 ms instead of in a tight loop.
            System.Threading.Thread.Sleep(50)
        End While

    End Sub
End Class
