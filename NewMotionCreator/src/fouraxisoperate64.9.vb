Partial Friend Class fouraxisoperate64
    Inherits System.Windows.Forms.Form
    ''' <summary>
    ''' Holds the last result of B_8164_motion_done. Only 0 lets the loop start the next move; any
    ''' other value just keeps polling.
    ''' </summary>
    Dim bw As Integer
    ''' <summary>
    ''' in_move: 0 stops cycling, 1 means a move is issued and awaited, 3 means the next move is
    ''' due. cc picks the next leg: 2 starts the abs1/+rel leg and 1 starts the abs2/-rel leg.
    ''' </summary>
    Dim cc As Integer
    ''' <summary>
    ''' Runs forever, cycling axis intChoiceAxisNoa(0) back and forth until in_move(0) drops to 0.
    ''' All per-axis arrays must be long enough to be indexed by that axis number.
    ''' </summary>
    Sub Thread_repeat_mode_0()
        ' ii holds a copy of Thread0_plus for this outer pass, and ii0 is the slot index into the
        ' per-thread arrays. m_TargetPosition and m_CurrPosition are passed to
        ' B_8164_get_target_pos and B_8164_get_position and then compared. They matter only in
        ' absolute mode, because relative mode never reads them.
        Dim ii0, ii As Integer, m_CurrPosition, m_TargetPosition As Double
        ' The condition converts 1 to True, so nothing in this method ever ends the loop.
        While 1
            ' Pumps pending window messages for the calling thread, so a form running this loop
            ' stays responsive.
            DoEventsOnUIThread(Me)
            ' While bolInRWData is True, the whole pass is skipped and the thread only reaches the
            ' 50 ms sleep, so no card call is made from here. The flag is checked only at this
            ' point and not inside the inner loops, so setting it while a cycle runs does not
            ' pause that cycle.
            If bolInRWData = True Then
            Else
                ' Thread0_plus is read once per outer pass. A change to it while an inner loop
                ' runs has no effect until in_move(0) drops to 0 and a new pass starts. The value
                ' 1 picks the abs1 or +rel leg first, and any other value picks the abs2 or -rel
                ' leg first.
                ii = Thread0_plus
                ' Only slot 0 of in_move, intChoiceAxisNoa and intSelectedIndexa is ever used.
                ii0 = 0
                ' Thread0_go is tested only here. Any value other than 1 makes the pass idle. Once
                ' an inner loop has begun, clearing Thread0_go does not stop it; only in_move(0)
                ' dropping to 0 ends the cycle.
                If Thread0_go = 1 Then
                    ' cc is reset on every outer pass, so after a stop and restart the cycle
                    ' begins again from the leg chosen by Thread0_plus. It does not continue from
                    ' where it stopped.
                    If ii = 1 Then
                        ' Mode 0 moves between two absolute positions. Mode 1 moves by a relative
                        ' distance. Any other value starts nothing.
                        If intSelectedIndexa(ii0) = 0 Then
                            'WZSD模式
                            cc = 2
                            ' If in_move(0) is already 0 here, no move is started. The inner loop
                            ' has no sleep of its own and polls as fast as DoEvents returns.
                            Do While in_move(ii0) > 0
                                ' Handlers run during this call can change in_move(0) or the
                                ' per-axis arrays. Those arrays are read fresh on every pass, so
                                ' an edit to a position, speed, profile or delay takes effect on
                                ' the next leg that starts, not on the move already running.
                                DoEventsOnUIThread(Me)
                                ' Asked on every pass. While this returns nonzero, neither branch
                                ' runs.
                                bw = PCI_8164.B_8164_motion_done(intChoiceAxisNoa(ii0))
                                ' Only bw = 0 reaches either branch, and cc is always 1 or 2 here,
                                ' so each finished move is handled by exactly one branch. If
                                ' in_move(0) is already 3 on entry, neither delay test matches and
                                ' the exchange below starts the move at once, with no delay. Any
                                ' in_move value other than 0, 1 or 3 keeps this loop polling
                                ' without ever starting a move.
                                If bw = 0 And cc = 2 Then
                                    ' On entry with in_move(0) = 1 and an idle axis, the delay
                                    ' also applies before the very first move. A negative delay
                                    ' matches neither branch, so in_move stays 1 and no further
                                    ' move starts.
                                    If in_move(ii0) = 1 And Single_axis_move_delay(intChoiceAxisNoa(ii0)) > 0 Then
                                        ' Sleep takes the stored delay as milliseconds, so a
                                        ' stored 250 pauses a quarter second between legs. A
                                        ' stored value outside the Integer range fails the
                                        ' narrowing conversion with an OverflowException, which
                                        ' this method does not catch.
                                        If Single_axis_move_delay(intChoiceAxisNoa(ii0)) <> 0 Then
                                            ' The Double is narrowed to Integer milliseconds using
                                            ' banker's rounding: 2.5 becomes 2 and 3.5 becomes 4.
                                            ' No messages are pumped during the sleep.
                                            System.Threading.Thread.Sleep(Single_axis_move_delay(intChoiceAxisNoa(ii0)))
                                            ' in_move(0) may be set to 0 elsewhere while this
                                            ' thread sleeps. Re-checking it keeps a stop request
                                            ' from being overwritten with 3.
                                            If in_move(ii0) <> 0 Then
                                                ' This plain write only arms the next leg. The
                                                ' CompareExchange below is what claims it and sets
                                                ' in_move(0) back to 1.
                                                in_move(ii0) = 3
                                            End If
                                        End If
                                    ElseIf in_move(ii0) = 1 And Single_axis_move_delay(intChoiceAxisNoa(ii0)) = 0 Then
                                        ' With no delay, the next move is armed on the same pass
                                        ' that sees the previous one finish.
                                        in_move(ii0) = 3
                                    End If
                                    ' cc is switched and in_move is set to 1 before the move
                                    ' starts. This way the next pass waits for this move and then
                                    ' takes the other leg.
                                    If Single_axis_move_profile(intChoiceAxisNoa(ii0)) = 0 AndAlso System.Threading.Interlocked.CompareExchange(in_move(ii0), 1, 3) = 3 Then
                                        ' Worked trace, with Thread0_plus = 1, abs1 = 0, abs2 =
                                        ' 1000, delay 500 and in_move(0) = 1. The first done poll
                                        ' sleeps 500 ms and sets 3. The exchange turns 3 into 1,
                                        ' cc becomes 1 and the axis heads to 0. After it stops,
                                        ' the cc = 1 branch sleeps again and sends the axis to
                                        ' 1000 with cc = 2. The exchange succeeds only from 3, so
                                        ' a 0 written elsewhere just before it prevents the start.
                                        ' A profile other than 0 or 1 leaves in_move at 3, and the
                                        ' loop polls without moving.
                                        cc = 1
                                        ' B_8164_start_ta_move takes the absolute target abs1,
                                        ' followed by the start speed, maximum speed, acceleration
                                        ' time and deceleration time of the same axis. Its return
                                        ' value is discarded, so the next step depends only on
                                        ' what B_8164_motion_done later reports.
                                        PCI_8164.B_8164_start_ta_move(intChoiceAxisNoa(ii0), Single_axis_move_position_abs1(intChoiceAxisNoa(ii0)), Single_axis_move_speed_min(intChoiceAxisNoa(ii0)), Single_axis_move_speed_max(intChoiceAxisNoa(ii0)), Single_axis_move_time_acc(intChoiceAxisNoa(ii0)), Single_axis_move_time_dec(intChoiceAxisNoa(ii0)))
                                        ' The direction of an absolute move depends on where the
                                        ' axis starts, so target and position are read just after
                                        ' the move begins.
                                        PCI_8164.B_8164_get_target_pos(intChoiceAxisNoa(ii0), m_TargetPosition)
                                        ' Both reads, and the move_direction write below, use the
                                        ' axis number rather than slot 0. The recorded direction
                                        ' is therefore kept per axis, not per thread slot.
                                        PCI_8164.B_8164_get_position(intChoiceAxisNoa(ii0), m_CurrPosition)
                                        ' A zero-length move, with target equal to current
                                        ' position, is recorded as -1.
                                        If m_TargetPosition > m_CurrPosition Then
                                            ' For example, an axis at 200 sent to abs1 = 500 reads
                                            ' back a target of 500. That is greater than 200, so
                                            ' the direction is 1.
                                            move_direction(intChoiceAxisNoa(ii0)) = 1
                                        Else
                                            ' For example, an axis at 200 sent to abs1 = -100
                                            ' reads back -100. That is not greater than 200, so
                                            ' the direction is -1.
                                            move_direction(intChoiceAxisNoa(ii0)) = -1
                                        End If
                                    ElseIf Single_axis_move_profile(intChoiceAxisNoa(ii0)) = 1 AndAlso System.Threading.Interlocked.CompareExchange(in_move(ii0), 1, 3) = 3 Then
                                        ' The S-curve branch sets cc the same way as the T-curve
                                        ' branch, so the order of legs does not depend on the
                                        ' profile. Only the start call differs.
                                        cc = 1
                                        ' B_8164_start_sa_move takes the same arguments as the
                                        ' T-curve call plus s_vsacc and s_vsdec. Those two arrays
                                        ' are read only in the profile 1 branches.
                                        PCI_8164.B_8164_start_sa_move(intChoiceAxisNoa(ii0), Single_axis_move_position_abs1(intChoiceAxisNoa(ii0)), Single_axis_move_speed_min(intChoiceAxisNoa(ii0)), Single_axis_move_speed_max(intChoiceAxisNoa(ii0)), Single_axis_move_time_acc(intChoiceAxisNoa(ii0)), Single_axis_move_time_dec(intChoiceAxisNoa(ii0)), Single_axis_move_s_vsacc(intChoiceAxisNoa(ii0)), Single_axis_move_s_vsdec(intChoiceAxisNoa(ii0)))
                                        ' As in the T-curve branch, the target is read back from
                                        ' the card rather than taken from abs1, and the position
                                        ' is read after the move has begun.
                                        PCI_8164.B_8164_get_target_pos(intChoiceAxisNoa(ii0), m_TargetPosition)
                                        PCI_8164.B_8164_get_position(intChoiceAxisNoa(ii0), m_CurrPosition)
                                        If m_TargetPosition > m_CurrPosition Then
                                            move_direction(intChoiceAxisNoa(ii0)) = 1
                                        Else
                                            move_direction(intChoiceAxisNoa(ii0)) = -1
                                        End If
                                    End If
                                ElseIf bw = 0 And cc = 1 Then
                                    ' This is the mirror of the branch above, sending the axis to
                                    ' abs2 and handing the next leg back to cc = 2.
                                    If in_move(ii0) = 1 And Single_axis_move_delay(intChoiceAxisNoa(ii0)) > 0 Then
                                        ' This branch sleeps on the way back from abs1 before
                                        ' heading to abs2. It uses the same stored delay as the
                                        ' other leg, so both ends of the stroke wait equally.
                                        If Single_axis_move_delay(intChoiceAxisNoa(ii0)) <> 0 Then
                                            System.Threading.Thread.Sleep(Single_axis_move_delay(intChoiceAxisNoa(ii0)))
                                            If in_move(ii0) <> 0 Then
                                                ' If a stop lands during the sleep, in_move stays 0.
                                                ' The exchange below then fails, and the Do While
                                                ' ends on its next test without starting the abs2
                                                ' leg.
                                                in_move(ii0) = 3
                                            End If
                                        End If
                                    ElseIf in_move(ii0) = 1 And Single_axis_move_delay(intChoiceAxisNoa(ii0)) = 0 Then
                                        in_move(ii0) = 3
                                    End If
                                    ' A successful exchange here flips cc to 2, so the next
                                    ' finished move is handled by the abs1 branch again. The two
                                    ' branches keep alternating for as long as in_move(0) stays
                                    ' above 0.
                                    If Single_axis_move_profile(intChoiceAxisNoa(ii0)) = 0 AndAlso System.Threading.Interlocked.CompareExchange(in_move(ii0), 1, 3) = 3 Then
                                        cc = 2
                                        ' This T-curve leg goes to abs2. If abs1 and abs2 are
                                        ' equal, the loop keeps issuing moves to the same place,
                                        ' still alternating cc and still waiting the delay on each
                                        ' leg.
                                        PCI_8164.B_8164_start_ta_move(intChoiceAxisNoa(ii0), Single_axis_move_position_abs2(intChoiceAxisNoa(ii0)), Single_axis_move_speed_min(intChoiceAxisNoa(ii0)), Single_axis_move_speed_max(intChoiceAxisNoa(ii0)), Single_axis_move_time_acc(intChoiceAxisNoa(ii0)), Single_axis_move_time_dec(intChoiceAxisNoa(ii0)))
                                        PCI_8164.B_8164_get_target_pos(intChoiceAxisNoa(ii0), m_TargetPosition)
                                        PCI_8164.B_8164_get_position(intChoiceAxisNoa(ii0), m_CurrPosition)
                                        If m_TargetPosition > m_CurrPosition Then
                                            ' For example, with abs2 = 1000 and the axis at 0
                                            ' after the first leg, the target 1000 exceeds 0 and
                                            ' the direction is 1.
                                            move_direction(intChoiceAxisNoa(ii0)) = 1
                                        Else
                                            move_direction(intChoiceAxisNoa(ii0)) = -1
                                        End If
                                    ElseIf Single_axis_move_profile(intChoiceAxisNoa(ii0)) = 1 AndAlso System.Threading.Interlocked.CompareExchange(in_move(ii0), 1, 3) = 3 Then
                                        cc = 2
                                        ' This is the same abs2 leg using the S-curve call, with
                                        ' s_vsacc and s_vsdec passed after the deceleration time.
                                        PCI_8164.B_8164_start_sa_move(intChoiceAxisNoa(ii0), Single_axis_move_position_abs2(intChoiceAxisNoa(ii0)), Single_axis_move_speed_min(intChoiceAxisNoa(ii0)), Single_axis_move_speed_max(intChoiceAxisNoa(ii0)), Single_axis_move_time_acc(intChoiceAxisNoa(ii0)), Single_axis_move_time_dec(intChoiceAxisNoa(ii0)), Single_axis_move_s_vsacc(intChoiceAxisNoa(ii0)), Single_axis_move_s_vsdec(intChoiceAxisNoa(ii0)))
                                        PCI_8164.B_8164_get_target_pos(intChoiceAxisNoa(ii0), m_TargetPosition)
                                        PCI_8164.B_8164_get_position(intChoiceAxisNoa(ii0), m_CurrPosition)
                                        If m_TargetPosition > m_CurrPosition Then
                                            move_direction(intChoiceAxisNoa(ii0)) = 1
                                        Else
                                            move_direction(intChoiceAxisNoa(ii0)) = -1
                                        End If
                                    End If
                                End If
                            Loop
                        ElseIf intSelectedIndexa(ii0) = 1 Then
                            'WZSR模式
                            cc = 2
                            ' Relative mode. The direction comes from the sign of the distance
                            ' instead of a position read.
                            Do While in_move(ii0) > 0
                                ' In relative mode, an edit to rel made between legs changes only
                                ' the next leg. The forward and return legs can then differ in
                                ' length, and the axis need not come back to where it started.
                                DoEventsOnUIThread(Me)
                                bw = PCI_8164.B_8164_motion_done(intChoiceAxisNoa(ii0))
                                ' Here cc = 2 selects the forward leg by +rel. Starting from
                                ' position 0 with rel = 100, the axis goes from 0 to 100 on this
                                ' branch and from 100 back to 0 on the cc = 1 branch.
                                If bw = 0 And cc = 2 Then
                                    If in_move(ii0) = 1 And Single_axis_move_delay(intChoiceAxisNoa(ii0)) > 0 Then
                                        If Single_axis_move_delay(intChoiceAxisNoa(ii0)) <> 0 Then
                                            System.Threading.Thread.Sleep(Single_axis_move_delay(intChoiceAxisNoa(ii0)))
                                            If in_move(ii0) <> 0 Then
                                                in_move(ii0) = 3
                                            End If
                                        End If
                                    ElseIf in_move(ii0) = 1 And Single_axis_move_delay(intChoiceAxisNoa(ii0)) = 0 Then
                                        in_move(ii0) = 3
                                    End If
                                    If Single_axis_move_profile(intChoiceAxisNoa(ii0)) = 0 AndAlso System.Threading.Interlocked.CompareExchange(in_move(ii0), 1, 3) = 3 Then
                                        cc = 1
                                        ' Forward leg. For example, with rel = 100 the axis moves
                                        ' +100 and direction is 1; with rel = -50 it moves -50 and
                                        ' direction is -1.
                                        PCI_8164.B_8164_start_tr_move(intChoiceAxisNoa(ii0), Single_axis_move_position_rel(intChoiceAxisNoa(ii0)), Single_axis_move_speed_min(intChoiceAxisNoa(ii0)), Single_axis_move_speed_max(intChoiceAxisNoa(ii0)), Single_axis_move_time_acc(intChoiceAxisNoa(ii0)), Single_axis_move_time_dec(intChoiceAxisNoa(ii0)))
                                        ' rel = 0 is recorded as -1 here and as +1 on the return
                                        ' leg, even though the axis does not move.
                                        If Single_axis_move_position_rel(intChoiceAxisNoa(ii0)) > 0 Then
                                            move_direction(intChoiceAxisNoa(ii0)) = 1
                                        Else
                                            move_direction(intChoiceAxisNoa(ii0)) = -1
                                        End If
                                    ElseIf Single_axis_move_profile(intChoiceAxisNoa(ii0)) = 1 AndAlso System.Threading.Interlocked.CompareExchange(in_move(ii0), 1, 3) = 3 Then
                                        cc = 1
                                        ' B_8164_start_sr_move passes rel unchanged, plus the two
                                        ' S-curve values. The direction test below matches the one
                                        ' in the T-curve branch.
                                        PCI_8164.B_8164_start_sr_move(intChoiceAxisNoa(ii0), Single_axis_move_position_rel(intChoiceAxisNoa(ii0)), Single_axis_move_speed_min(intChoiceAxisNoa(ii0)), Single_axis_move_speed_max(intChoiceAxisNoa(ii0)), Single_axis_move_time_acc(intChoiceAxisNoa(ii0)), Single_axis_move_time_dec(intChoiceAxisNoa(ii0)), Single_axis_move_s_vsacc(intChoiceAxisNoa(ii0)), Single_axis_move_s_vsdec(intChoiceAxisNoa(ii0)))
                                        If Single_axis_move_position_rel(intChoiceAxisNoa(ii0)) > 0 Then
                                            move_direction(intChoiceAxisNoa(ii0)) = 1
                                        Else
                                            move_direction(intChoiceAxisNoa(ii0)) = -1
                                        End If
                                    End If
                                ElseIf bw = 0 And cc = 1 Then
                                    ' This is the return leg of relative mode. In this block it is
                                    ' reached only after a finished forward leg, because only the
                                    ' forward branch sets cc to 1 here.
                                    If in_move(ii0) = 1 And Single_axis_move_delay(intChoiceAxisNoa(ii0)) > 0 Then
                                        If Single_axis_move_delay(intChoiceAxisNoa(ii0)) <> 0 Then
                                            System.Threading.Thread.Sleep(Single_axis_move_delay(intChoiceAxisNoa(ii0)))
                                            If in_move(ii0) <> 0 Then
                                                in_move(ii0) = 3
                                            End If
                                        End If
                                    ElseIf in_move(ii0) = 1 And Single_axis_move_delay(intChoiceAxisNoa(ii0)) = 0 Then
                                        in_move(ii0) = 3
                                    End If
                                    If Single_axis_move_profile(intChoiceAxisNoa(ii0)) = 0 AndAlso System.Threading.Interlocked.CompareExchange(in_move(ii0), 1, 3) = 3 Then
                                        cc = 2
                                        ' Return leg. The distance is negated, so rel = 100 gives
                                        ' a -100 move that brings the axis back to where the
                                        ' forward leg began.
                                        PCI_8164.B_8164_start_tr_move(intChoiceAxisNoa(ii0), -1 * Single_axis_move_position_rel(intChoiceAxisNoa(ii0)), Single_axis_move_speed_min(intChoiceAxisNoa(ii0)), Single_axis_move_speed_max(intChoiceAxisNoa(ii0)), Single_axis_move_time_acc(intChoiceAxisNoa(ii0)), Single_axis_move_time_dec(intChoiceAxisNoa(ii0)))
                                        ' The sign test is inverted because the move is the
                                        ' negation of rel.
                                        If Single_axis_move_position_rel(intChoiceAxisNoa(ii0)) > 0 Then
                                            move_direction(intChoiceAxisNoa(ii0)) = -1
                                        Else
                                            ' For example, with rel = -50 the return move is -1 *
                                            ' -50 = 50, so the direction recorded is 1.
                                            move_direction(intChoiceAxisNoa(ii0)) = 1
                                        End If
                                    ElseIf Single_axis_move_profile(intChoiceAxisNoa(ii0)) = 1 AndAlso System.Threading.Interlocked.CompareExchange(in_move(ii0), 1, 3) = 3 Then
                                        cc = 2
                                        ' The S-curve return leg also negates rel. With rel = 100
                                        ' it moves -100 and records a direction of -1.
                                        PCI_8164.B_8164_start_sr_move(intChoiceAxisNoa(ii0), -1 * Single_axis_move_position_rel(intChoiceAxisNoa(ii0)), Single_axis_move_speed_min(intChoiceAxisNoa(ii0)), Single_axis_move_speed_max(intChoiceAxisNoa(ii0)), Single_axis_move_time_acc(intChoiceAxisNoa(ii0)), Single_axis_move_time_dec(intChoiceAxisNoa(ii0)), Single_axis_move_s_vsacc(intChoiceAxisNoa(ii0)), Single_axis_move_s_vsdec(intChoiceAxisNoa(ii0)))
                                        If Single_axis_move_position_rel(intChoiceAxisNoa(ii0)) > 0 Then
                                            move_direction(intChoiceAxisNoa(ii0)) = -1
                                        Else
                                            move_direction(intChoiceAxisNoa(ii0)) = 1
                                        End If
                                    End If
                                End If
                            Loop
                        End If
                    Else
                        ' Same as the blocks above, except cc starts at 1. The first move
                        ' therefore goes to abs2 in absolute mode, or by -rel in relative mode.
                        If intSelectedIndexa(ii0) = 0 Then
                            'WZSD模式
                            cc = 1
                            ' This loop runs when Thread0_plus is not 1. With abs1 = 0 and abs2 =
                            ' 1000, the first move goes to 1000 and the next to 0, the reverse of
                            ' the order in the block above.
                            Do While in_move(ii0) > 0
                                DoEventsOnUIThread(Me)
                                bw = PCI_8164.B_8164_motion_done(intChoiceAxisNoa(ii0))
                                ' Because cc starts at 1 in this block, this abs1 branch runs only
                                ' after the first abs2 move has finished.
                                If bw = 0 And cc = 2 Then
                                    If in_move(ii0) = 1 And Single_axis_move_delay(intChoiceAxisNoa(ii0)) > 0 Then
                                        If Single_axis_move_delay(intChoiceAxisNoa(ii0)) <> 0 Then
                                            System.Threading.Thread.Sleep(Single_axis_move_delay(intChoiceAxisNoa(ii0)))
                                            If in_move(ii0) <> 0 Then
                                                in_move(ii0) = 3
                                            End If
                                        End If
                                    ElseIf in_move(ii0) = 1 And Single_axis_move_delay(intChoiceAxisNoa(ii0)) = 0 Then
                                        in_move(ii0) = 3
                                    End If
                                    ' Once the first leg has set cc to 2, this leg returns the
                                    ' axis to abs1 and hands the next leg back to the abs2 branch.
                                    If Single_axis_move_profile(intChoiceAxisNoa(ii0)) = 0 AndAlso System.Threading.Interlocked.CompareExchange(in_move(ii0), 1, 3) = 3 Then
                                        cc = 1
                                        PCI_8164.B_8164_start_ta_move(intChoiceAxisNoa(ii0), Single_axis_move_position_abs1(intChoiceAxisNoa(ii0)), Single_axis_move_speed_min(intChoiceAxisNoa(ii0)), Single_axis_move_speed_max(intChoiceAxisNoa(ii0)), Single_axis_move_time_acc(intChoiceAxisNoa(ii0)), Single_axis_move_time_dec(intChoiceAxisNoa(ii0)))
                                        PCI_8164.B_8164_get_target_pos(intChoiceAxisNoa(ii0), m_TargetPosition)
                                        PCI_8164.B_8164_get_position(intChoiceAxisNoa(ii0), m_CurrPosition)
                                        If m_TargetPosition > m_CurrPosition Then
                                            move_direction(intChoiceAxisNoa(ii0)) = 1
                                        Else
                                            ' For example, with the axis at 1000 returning to abs1
                                            ' = 0, the target read back is less than the position,
                                            ' so the direction is -1.
                                            move_direction(intChoiceAxisNoa(ii0)) = -1
                                        End If
                                    ElseIf Single_axis_move_profile(intChoiceAxisNoa(ii0)) = 1 AndAlso System.Threading.Interlocked.CompareExchange(in_move(ii0), 1, 3) = 3 Then
                                        cc = 1
                                        PCI_8164.B_8164_start_sa_move(intChoiceAxisNoa(ii0), Single_axis_move_position_abs1(intChoiceAxisNoa(ii0)), Single_axis_move_speed_min(intChoiceAxisNoa(ii0)), Single_axis_move_speed_max(intChoiceAxisNoa(ii0)), Single_axis_move_time_acc(intChoiceAxisNoa(ii0)), Single_axis_move_time_dec(intChoiceAxisNoa(ii0)), Single_axis_move_s_vsacc(intChoiceAxisNoa(ii0)), Single_axis_move_s_vsdec(intChoiceAxisNoa(ii0)))
                                        PCI_8164.B_8164_get_target_pos(intChoiceAxisNoa(ii0), m_TargetPosition)
                                        PCI_8164.B_8164_get_position(intChoiceAxisNoa(ii0), m_CurrPosition)
                                        If m_TargetPosition > m_CurrPosition Then
                                            move_direction(intChoiceAxisNoa(ii0)) = 1
                                        Else
                                            move_direction(intChoiceAxisNoa(ii0)) = -1
                                        End If
                                    End If
                                ElseIf bw = 0 And cc = 1 Then
                                    ' The very first move of this block starts from here. With
                                    ' in_move(0) = 1 and a positive delay, the thread sleeps
                                    ' before going to abs2, even though the axis has not moved
                                    ' yet.
                                    If in_move(ii0) = 1 And Single_axis_move_delay(intChoiceAxisNoa(ii0)) > 0 Then
                                        If Single_axis_move_delay(intChoiceAxisNoa(ii0)) <> 0 Then
                                            System.Threading.Thread.Sleep(Single_axis_move_delay(intChoiceAxisNoa(ii0)))
                                            If in_move(ii0) <> 0 Then
                                                in_move(ii0) = 3
                                            End If
                                        End If
                                    ElseIf in_move(ii0) = 1 And Single_axis_move_delay(intChoiceAxisNoa(ii0)) = 0 Then
                                        in_move(ii0) = 3
                                    End If
                                    If Single_axis_move_profile(intChoiceAxisNoa(ii0)) = 0 AndAlso System.Threading.Interlocked.CompareExchange(in_move(ii0), 1, 3) = 3 Then
                                        cc = 2
                                        ' This is the first leg's target. For example, with the
                                        ' axis at 0 and abs2 = 1000, a target of 1000 is read back
                                        ' and the direction is 1.
                                        PCI_8164.B_8164_start_ta_move(intChoiceAxisNoa(ii0), Single_axis_move_position_abs2(intChoiceAxisNoa(ii0)), Single_axis_move_speed_min(intChoiceAxisNoa(ii0)), Single_axis_move_speed_max(intChoiceAxisNoa(ii0)), Single_axis_move_time_acc(intChoiceAxisNoa(ii0)), Single_axis_move_time_dec(intChoiceAxisNoa(ii0)))
                                        PCI_8164.B_8164_get_target_pos(intChoiceAxisNoa(ii0), m_TargetPosition)
                                        PCI_8164.B_8164_get_position(intChoiceAxisNoa(ii0), m_CurrPosition)
                                        If m_TargetPosition > m_CurrPosition Then
                                            move_direction(intChoiceAxisNoa(ii0)) = 1
                                        Else
                                            move_direction(intChoiceAxisNoa(ii0)) = -1
                                        End If
                                    ElseIf Single_axis_move_profile(intChoiceAxisNoa(ii0)) = 1 AndAlso System.Threading.Interlocked.CompareExchange(in_move(ii0), 1, 3) = 3 Then
                                        cc = 2
                                        ' This is the S-curve version of the first leg to abs2.
                                        ' After it, cc = 2 sends the following leg to abs1.
                                        PCI_8164.B_8164_start_sa_move(intChoiceAxisNoa(ii0), Single_axis_move_position_abs2(intChoiceAxisNoa(ii0)), Single_axis_move_speed_min(intChoiceAxisNoa(ii0)), Single_axis_move_speed_max(intChoiceAxisNoa(ii0)), Single_axis_move_time_acc(intChoiceAxisNoa(ii0)), Single_axis_move_time_dec(intChoiceAxisNoa(ii0)), Single_axis_move_s_vsacc(intChoiceAxisNoa(ii0)), Single_axis_move_s_vsdec(intChoiceAxisNoa(ii0)))
                                        PCI_8164.B_8164_get_target_pos(intChoiceAxisNoa(ii0), m_TargetPosition)
                                        PCI_8164.B_8164_get_position(intChoiceAxisNoa(ii0), m_CurrPosition)
                                        If m_TargetPosition > m_CurrPosition Then
                                            move_direction(intChoiceAxisNoa(ii0)) = 1
                                        Else
                                            move_direction(intChoiceAxisNoa(ii0)) = -1
                                        End If
                                    End If
                                End If
                            Loop
                        ElseIf intSelectedIndexa(ii0) = 1 Then
                            'WZSR模式
                            cc = 1
                            ' Relative mode starting with the return leg. The first move is -rel,
                            ' followed by +rel.
                            Do While in_move(ii0) > 0
                                DoEventsOnUIThread(Me)
                                bw = PCI_8164.B_8164_motion_done(intChoiceAxisNoa(ii0))
                                ' In this block, the +rel branch is reached only after the first
                                ' -rel leg has finished.
                                If bw = 0 And cc = 2 Then
                                    If in_move(ii0) = 1 And Single_axis_move_delay(intChoiceAxisNoa(ii0)) > 0 Then
                                        If Single_axis_move_delay(intChoiceAxisNoa(ii0)) <> 0 Then
                                            System.Threading.Thread.Sleep(Single_axis_move_delay(intChoiceAxisNoa(ii0)))
                                            If in_move(ii0) <> 0 Then
                                                in_move(ii0) = 3
                                            End If
                                        End If
                                    ElseIf in_move(ii0) = 1 And Single_axis_move_delay(intChoiceAxisNoa(ii0)) = 0 Then
                                        in_move(ii0) = 3
                                    End If
                                    If Single_axis_move_profile(intChoiceAxisNoa(ii0)) = 0 AndAlso System.Threading.Interlocked.CompareExchange(in_move(ii0), 1, 3) = 3 Then
                                        cc = 1
                                        ' For example, with rel = 100 and the axis starting at 0,
                                        ' the first leg went to -100, so this leg brings the axis
                                        ' back to 0. The stroke therefore lies on the negative
                                        ' side of the starting point.
                                        PCI_8164.B_8164_start_tr_move(intChoiceAxisNoa(ii0), Single_axis_move_position_rel(intChoiceAxisNoa(ii0)), Single_axis_move_speed_min(intChoiceAxisNoa(ii0)), Single_axis_move_speed_max(intChoiceAxisNoa(ii0)), Single_axis_move_time_acc(intChoiceAxisNoa(ii0)), Single_axis_move_time_dec(intChoiceAxisNoa(ii0)))
                                        If Single_axis_move_position_rel(intChoiceAxisNoa(ii0)) > 0 Then
                                            move_direction(intChoiceAxisNoa(ii0)) = 1
                                        Else
                                            move_direction(intChoiceAxisNoa(ii0)) = -1
                                        End If
                                    ElseIf Single_axis_move_profile(intChoiceAxisNoa(ii0)) = 1 AndAlso System.Threading.Interlocked.CompareExchange(in_move(ii0), 1, 3) = 3 Then
                                        cc = 1
                                        PCI_8164.B_8164_start_sr_move(intChoiceAxisNoa(ii0), Single_axis_move_position_rel(intChoiceAxisNoa(ii0)), Single_axis_move_speed_min(intChoiceAxisNoa(ii0)), Single_axis_move_speed_max(intChoiceAxisNoa(ii0)), Single_axis_move_time_acc(intChoiceAxisNoa(ii0)), Single_axis_move_time_dec(intChoiceAxisNoa(ii0)), Single_axis_move_s_vsacc(intChoiceAxisNoa(ii0)), Single_axis_move_s_vsdec(intChoiceAxisNoa(ii0)))
                                        If Single_axis_move_position_rel(intChoiceAxisNoa(ii0)) > 0 Then
                                            move_direction(intChoiceAxisNoa(ii0)) = 1
                                        Else
                                            move_direction(intChoiceAxisNoa(ii0)) = -1
                                        End If
                                    End If
                                ElseIf bw = 0 And cc = 1 Then
                                    ' The first move of this relative block is issued from here:
                                    ' after any delay, the axis moves by -rel.
                                    If in_move(ii0) = 1 And Single_axis_move_delay(intChoiceAxisNoa(ii0)) > 0 Then
                                        If Single_axis_move_delay(intChoiceAxisNoa(ii0)) <> 0 Then
                                            System.Threading.Thread.Sleep(Single_axis_move_delay(intChoiceAxisNoa(ii0)))
                                            If in_move(ii0) <> 0 Then
                                                in_move(ii0) = 3
                                            End If
                                        End If
                                    ElseIf in_move(ii0) = 1 And Single_axis_move_delay(intChoiceAxisNoa(ii0)) = 0 Then
                                        in_move(ii0) = 3
                                    End If
                                    If Single_axis_move_profile(intChoiceAxisNoa(ii0)) = 0 AndAlso System.Threading.Interlocked.CompareExchange(in_move(ii0), 1, 3) = 3 Then
                                        cc = 2
                                        ' For example, with rel = 100 the first move is -100 and
                                        ' the direction below is -1. With rel = -50 the first move
                                        ' is +50 and the direction is 1.
                                        PCI_8164.B_8164_start_tr_move(intChoiceAxisNoa(ii0), -1 * Single_axis_move_position_rel(intChoiceAxisNoa(ii0)), Single_axis_move_speed_min(intChoiceAxisNoa(ii0)), Single_axis_move_speed_max(intChoiceAxisNoa(ii0)), Single_axis_move_time_acc(intChoiceAxisNoa(ii0)), Single_axis_move_time_dec(intChoiceAxisNoa(ii0)))
                                        If Single_axis_move_position_rel(intChoiceAxisNoa(ii0)) > 0 Then
                                            move_direction(intChoiceAxisNoa(ii0)) = -1
                                        Else
                                            move_direction(intChoiceAxisNoa(ii0)) = 1
                                        End If
                                    ElseIf Single_axis_move_profile(intChoiceAxisNoa(ii0)) = 1 AndAlso System.Threading.Interlocked.CompareExchange(in_move(ii0), 1, 3) = 3 Then
                                        cc = 2
                                        ' This is the S-curve form of the same negated leg. It
                                        ' sets cc to 2, just as the T-curve form does.
                                        PCI_8164.B_8164_start_sr_move(intChoiceAxisNoa(ii0), -1 * Single_axis_move_position_rel(intChoiceAxisNoa(ii0)), Single_axis_move_speed_min(intChoiceAxisNoa(ii0)), Single_axis_move_speed_max(intChoiceAxisNoa(ii0)), Single_axis_move_time_acc(intChoiceAxisNoa(ii0)), Single_axis_move_time_dec(intChoiceAxisNoa(ii0)), Single_axis_move_s_vsacc(intChoiceAxisNoa(ii0)), Single_axis_move_s_vsdec(intChoiceAxisNoa(ii0)))
                                        If Single_axis_move_position_rel(intChoiceAxisNoa(ii0)) > 0 Then
                                            move_direction(intChoiceAxisNoa(ii0)) = -1
                                        Else
                                            ' After this leg is issued, cc is 2, so the cycle
                                            ' alternates -rel and +rel until in_move(0) is set to
                                            ' 0. The loop then exits to the 50 ms throttle and the
                                            ' next outer pass.
                                            move_direction(intChoiceAxisNoa(ii0)) = 1
                                        End If
                                    End If
                                End If
                            Loop
                        End If
                    End If
                End If
            End If
            ' Throttles the outer loop to about one pass per 50 ms while idle, paused, or after a
            ' cycle stops.
            System.Threading.Thread.Sleep(50)
        End While
    End Sub
End Class
