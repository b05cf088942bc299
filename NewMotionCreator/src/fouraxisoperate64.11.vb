Option Strict Off
Option Explicit On
Imports VB = Microsoft.VisualBasic
Imports Microsoft.VisualBasic.Compatibility
Imports System.Threading
Partial Friend Class fouraxisoperate64
	Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Declared WithEvents so that the Handles clause on Start_Velocity_3_TextChanged binds to it.
    ''' Each change to its text is parsed into the start speed of slot 3's card axis.
    ''' </summary>
    Public WithEvents Start_Velocity_3 As System.Windows.Forms.TextBox

    ''' <summary>
    ''' Background repeat loop for panel slot 3 only. It never returns, so it must run on its own
    ''' thread. Each outer pass samples the control flags, runs at most one repeat session and then
    ''' pauses 50 ms.
    ''' </summary>
    Sub Thread_repeat_mode_3()
        ' Set to 3 on every active pass. It is a slot number, not a card axis, so it indexes
        ' in_move and intSelectedIndexa directly and reaches the axis settings only through
        ' intChoiceAxisNoa(axis).
        Dim axis As Integer
        ' Receives each B_8164_motion_done return value. Being Static, it keeps its value for the
        ' life of the form instance, but every poll overwrites it before it is tested, so a value
        ' from an earlier poll is never read.
        Static i As Integer
        ' A copy of Thread3_plus taken at the top of each active pass. Only the value 1 picks the
        ' sessions whose first leg heads for abs1 or +rel; every other value picks the opposite
        ' start.
        Dim i_buttonend As Integer
        ' In absolute mode, p1 receives the card's target position and p0 its current position
        ' once a leg has started. Relative legs never read them and take the direction from the
        ' sign of rel instead.
        Dim p0, p1 As Double
        ' Static, so it survives from one session to the next. Each of the four session branches
        ' assigns it before entering its inner loop, so a value left over from a previous session
        ' never steers the first leg.
        Static enablereverse_buttonend As Integer
        ' Endless loop: the method leaves only when its thread ends.
        While (1)
            ' Runs once per outer pass, including passes that do nothing further because
            ' bolInRWData is True or Thread3_go is not 1.
            DoEventsOnUIThread(Me)
            ' Checked only here, between sessions. Once an inner loop is running, bolInRWData
            ' becoming True does not pause it; only in_move(axis) dropping to 0 or below ends the
            ' session.
            If bolInRWData = False Then
                ' Thread3_plus is sampled once per outer pass. A change made while a session is
                ' running takes effect only after in_move drops to 0.
                i_buttonend = Thread3_plus
                ' Only slot 3 is served. in_move and intSelectedIndexa are indexed by this slot
                ' number, while every motion parameter is indexed by the card axis number in
                ' intChoiceAxisNoa(axis).
                axis = 3
                ' Also read only before a session starts. Changing Thread3_go mid-session leaves
                ' the current session running until in_move(axis) ends it, and then keeps the next
                ' session from starting.
                If Thread3_go = 1 Then
                    ' If in_move(axis) is 0 or below, the chosen inner loop exits at once. An
                    ' enabled pass with no active move therefore falls straight through to the 50
                    ' ms sleep and tries again.
                    If i_buttonend = 1 Then
                        ' Absolute mode: legs alternate between abs1 and abs2.
                        If intSelectedIndexa(axis) = 0 Then
                            ' A value of 2 means the next leg goes to abs1 (or +rel in relative
                            ' mode), and 1 means abs2 (or -rel). Starting at 2 makes the first leg
                            ' of this branch head for abs1.
                            enablereverse_buttonend = 2
                            ' The session lasts until in_move(axis) is set to 0 elsewhere. This
                            ' inner loop has no sleep of its own and polls continuously.
                            While in_move(axis) > 0
                                DoEventsOnUIThread(Me)
                                ' Leg handling below runs only on passes where B_8164_motion_done
                                ' returns 0. Any other value just polls again.
                                i = PCI_8164.B_8164_motion_done(intChoiceAxisNoa(axis))
                                ' Worked trace with delay 200, profile 0 and in_move 1 on entry.
                                ' The first poll with motion_done at 0 sleeps 200 ms and sets
                                ' in_move to 3. The CompareExchange turns it back to 1, the flag
                                ' becomes 1 and the move to abs1 starts. The next poll on which
                                ' motion_done returns 0 lands in the flag-1 branch below, which
                                ' dwells again and sends the axis to abs2.
                                If i = 0 And enablereverse_buttonend = 2 Then
                                    ' Dwell before the next leg. Thread.Sleep takes milliseconds,
                                    ' and the Double is converted to Integer implicitly under
                                    ' Option Strict Off. A negative delay matches neither branch,
                                    ' so in_move stays 1 and no further leg starts.
                                    If in_move(axis) = 1 And Single_axis_move_delay(intChoiceAxisNoa(axis)) > 0 Then
                                        If Single_axis_move_delay(intChoiceAxisNoa(axis)) <> 0 Then
                                            ' The thread blocks for the whole dwell, so no polling
                                            ' and no DoEventsOnUIThread call happen until it ends.
                                            ' The implicit Double-to-Integer conversion rounds
                                            ' half to even, so a delay of 10.5 sleeps 10 ms and
                                            ' 11.5 sleeps 12 ms.
                                            Thread.Sleep(Single_axis_move_delay(intChoiceAxisNoa(axis)))
                                            ' in_move may have been set to 0 during the sleep.
                                            ' Re-checking keeps that stop request from being
                                            ' overwritten, so the loop exits instead of starting
                                            ' another leg.
                                            If in_move(axis) <> 0 Then
                                                ' The value 3 marks a leg as armed. It is consumed
                                                ' by the CompareExchange tests below, which are the
                                                ' only place in this loop that starts a leg.
                                                in_move(axis) = 3
                                            End If
                                        End If
                                    ElseIf in_move(axis) = 1 And Single_axis_move_delay(intChoiceAxisNoa(axis)) = 0 Then
                                        ' With no dwell, the next leg is armed at once.
                                        in_move(axis) = 3
                                    End If
                                    ' If in_move was already 3 on entry, the first leg starts with
                                    ' no dwell. A profile value other than 0 or 1 starts nothing
                                    ' and leaves in_move at 3.
                                    If Single_axis_move_profile(intChoiceAxisNoa(axis)) = 0 AndAlso System.Threading.Interlocked.CompareExchange(in_move(axis), 1, 3) = 3 Then
                                        ' The direction flag and in_move = 1 are set before the
                                        ' move starts, so later polls wait for this leg and then
                                        ' take the other branch.
                                        enablereverse_buttonend = 1
                                        ' The abs1 target, the speeds and the times are read from
                                        ' the arrays when the leg starts. If speed_min for this
                                        ' axis changes during the move to abs2, the following move
                                        ' to abs1 already uses the new value.
                                        Call PCI_8164.B_8164_start_ta_move(intChoiceAxisNoa(axis), Single_axis_move_position_abs1(intChoiceAxisNoa(axis)), Single_axis_move_speed_min(intChoiceAxisNoa(axis)), Single_axis_move_speed_max(intChoiceAxisNoa(axis)), Single_axis_move_time_acc(intChoiceAxisNoa(axis)), Single_axis_move_time_dec(intChoiceAxisNoa(axis)))
                                        ' Direction comes from target against current position,
                                        ' read right after the start call. When the axis already
                                        ' sits at abs1 the two are equal and the result is -1.
                                        Call PCI_8164.B_8164_get_target_pos(intChoiceAxisNoa(axis), p1)
                                        Call PCI_8164.B_8164_get_position(intChoiceAxisNoa(axis), p0)
                                        If p1 > p0 Then
                                            ' move_direction is indexed by card axis and is
                                            ' written only when a leg starts. Nothing in this loop
                                            ' resets it, so after a session ends it keeps the
                                            ' direction of the last leg.
                                            move_direction(intChoiceAxisNoa(axis)) = 1
                                        Else
                                            move_direction(intChoiceAxisNoa(axis)) = -1
                                        End If
                                    ElseIf Single_axis_move_profile(intChoiceAxisNoa(axis)) = 1 AndAlso System.Threading.Interlocked.CompareExchange(in_move(axis), 1, 3) = 3 Then
                                        enablereverse_buttonend = 1
                                        ' The profile 1 call passes the same target, speeds and
                                        ' times as the profile 0 call, and adds this axis's
                                        ' s_vsacc and s_vsdec values as the last two arguments.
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
                                    ' This branch serves the return leg. It is reached only after
                                    ' a leg to abs1 has set the flag to 1, and it runs the same
                                    ' dwell-then-arm steps before heading for abs2.
                                    If in_move(axis) = 1 And Single_axis_move_delay(intChoiceAxisNoa(axis)) > 0 Then
                                        If Single_axis_move_delay(intChoiceAxisNoa(axis)) <> 0 Then
                                            Thread.Sleep(Single_axis_move_delay(intChoiceAxisNoa(axis)))
                                            If in_move(axis) <> 0 Then
                                                in_move(axis) = 3
                                            End If
                                        End If
                                    ElseIf in_move(axis) = 1 And Single_axis_move_delay(intChoiceAxisNoa(axis)) = 0 Then
                                        in_move(axis) = 3
                                    End If
                                    ' CompareExchange writes 1 only if in_move(axis) still holds
                                    ' 3, and it returns the old value. If a 0 was written after
                                    ' the dwell, the test fails, no move starts and the While
                                    ' condition ends the session. When the profile is 0 and the
                                    ' exchange fails, the ElseIf also fails because the profile is
                                    ' not 1.
                                    If Single_axis_move_profile(intChoiceAxisNoa(axis)) = 0 AndAlso System.Threading.Interlocked.CompareExchange(in_move(axis), 1, 3) = 3 Then
                                        enablereverse_buttonend = 2
                                        ' The flag is set to 2 first, so the next poll with
                                        ' motion_done at 0 sends the axis back to abs1. This gives
                                        ' the repeating abs1, abs2, abs1 cycle.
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
                                        ' The profile 1 version of the abs2 leg, with the same two
                                        ' extra values as the abs1 call above.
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
                            ' Relative mode starts with the flag at 2, so the first leg moves by
                            ' +rel from wherever the axis stands.
                            enablereverse_buttonend = 2
                            ' Ends on the same in_move(axis) condition as the absolute loop. The
                            ' card axis is reread from intChoiceAxisNoa(axis) on every poll, so a
                            ' change to that entry mid-session redirects the polling and the next
                            ' leg.
                            While in_move(axis) > 0
                                DoEventsOnUIThread(Me)
                                i = PCI_8164.B_8164_motion_done(intChoiceAxisNoa(axis))
                                ' The same gate as the absolute loop: motion_done must be 0 and
                                ' the flag must match. Because the flag is only ever set to 1 or
                                ' 2, at most one branch runs per poll.
                                If i = 0 And enablereverse_buttonend = 2 Then
                                    If in_move(axis) = 1 And Single_axis_move_delay(intChoiceAxisNoa(axis)) > 0 Then
                                        If Single_axis_move_delay(intChoiceAxisNoa(axis)) <> 0 Then
                                            Thread.Sleep(Single_axis_move_delay(intChoiceAxisNoa(axis)))
                                            If in_move(axis) <> 0 Then
                                                in_move(axis) = 3
                                            End If
                                        End If
                                    ElseIf in_move(axis) = 1 And Single_axis_move_delay(intChoiceAxisNoa(axis)) = 0 Then
                                        ' With zero delay the leg is armed and then started by the
                                        ' CompareExchange below on this same poll, with no pause
                                        ' between legs.
                                        in_move(axis) = 3
                                    End If
                                    If Single_axis_move_profile(intChoiceAxisNoa(axis)) = 0 AndAlso System.Threading.Interlocked.CompareExchange(in_move(axis), 1, 3) = 3 Then
                                        enablereverse_buttonend = 1
                                        ' Worked trace with rel = -200, starting at 1000. This leg
                                        ' moves by -200 to 800 and records -1, because -200 is not
                                        ' above 0. The return leg below moves by +200 back to 1000
                                        ' and records +1.
                                        Call PCI_8164.B_8164_start_tr_move(intChoiceAxisNoa(axis), Single_axis_move_position_rel(intChoiceAxisNoa(axis)), Single_axis_move_speed_min(intChoiceAxisNoa(axis)), Single_axis_move_speed_max(intChoiceAxisNoa(axis)), Single_axis_move_time_acc(intChoiceAxisNoa(axis)), Single_axis_move_time_dec(intChoiceAxisNoa(axis)))

                                        ' Direction follows the sign of rel. A rel of 0 gives -1
                                        ' on this leg.
                                        If (Single_axis_move_position_rel(intChoiceAxisNoa(axis)) > 0) Then
                                            move_direction(intChoiceAxisNoa(axis)) = 1
                                        Else
                                            move_direction(intChoiceAxisNoa(axis)) = -1
                                        End If
                                    ElseIf Single_axis_move_profile(intChoiceAxisNoa(axis)) = 1 AndAlso System.Threading.Interlocked.CompareExchange(in_move(axis), 1, 3) = 3 Then
                                        enablereverse_buttonend = 1
                                        ' The profile 1 version of the +rel leg, passing s_vsacc
                                        ' and s_vsdec after the decel time.
                                        Call PCI_8164.B_8164_start_sr_move(intChoiceAxisNoa(axis), Single_axis_move_position_rel(intChoiceAxisNoa(axis)), Single_axis_move_speed_min(intChoiceAxisNoa(axis)), Single_axis_move_speed_max(intChoiceAxisNoa(axis)), Single_axis_move_time_acc(intChoiceAxisNoa(axis)), Single_axis_move_time_dec(intChoiceAxisNoa(axis)), Single_axis_move_s_vsacc(intChoiceAxisNoa(axis)), Single_axis_move_s_vsdec(intChoiceAxisNoa(axis)))

                                        If (Single_axis_move_position_rel(intChoiceAxisNoa(axis)) > 0) Then
                                            move_direction(intChoiceAxisNoa(axis)) = 1
                                        Else
                                            move_direction(intChoiceAxisNoa(axis)) = -1
                                        End If
                                    End If
                                ElseIf i = 0 And enablereverse_buttonend = 1 Then
                                    ' The dwell before the -rel leg, entered only after the +rel
                                    ' leg has set the flag to 1.
                                    If in_move(axis) = 1 And Single_axis_move_delay(intChoiceAxisNoa(axis)) > 0 Then
                                        If Single_axis_move_delay(intChoiceAxisNoa(axis)) <> 0 Then
                                            Thread.Sleep(Single_axis_move_delay(intChoiceAxisNoa(axis)))
                                            If in_move(axis) <> 0 Then
                                                in_move(axis) = 3
                                            End If
                                        End If
                                    ElseIf in_move(axis) = 1 And Single_axis_move_delay(intChoiceAxisNoa(axis)) = 0 Then
                                        in_move(axis) = 3
                                    End If
                                    If Single_axis_move_profile(intChoiceAxisNoa(axis)) = 0 AndAlso System.Threading.Interlocked.CompareExchange(in_move(axis), 1, 3) = 3 Then
                                        enablereverse_buttonend = 2
                                        ' The return leg negates rel, and the direction flag is
                                        ' inverted to match. A rel of 0 gives +1 here.
                                        Call PCI_8164.B_8164_start_tr_move(intChoiceAxisNoa(axis), (-1) * Single_axis_move_position_rel(intChoiceAxisNoa(axis)), Single_axis_move_speed_min(intChoiceAxisNoa(axis)), Single_axis_move_speed_max(intChoiceAxisNoa(axis)), Single_axis_move_time_acc(intChoiceAxisNoa(axis)), Single_axis_move_time_dec(intChoiceAxisNoa(axis)))

                                        ' In relative mode the direction comes from the sign of
                                        ' rel alone. No target or position is read from the card.
                                        If (Single_axis_move_position_rel(intChoiceAxisNoa(axis)) > 0) Then
                                            move_direction(intChoiceAxisNoa(axis)) = -1
                                        Else
                                            move_direction(intChoiceAxisNoa(axis)) = 1
                                        End If
                                    ElseIf Single_axis_move_profile(intChoiceAxisNoa(axis)) = 1 AndAlso System.Threading.Interlocked.CompareExchange(in_move(axis), 1, 3) = 3 Then
                                        enablereverse_buttonend = 2
                                        ' The profile 1 version of the -rel leg, which negates rel
                                        ' in the same way.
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
                        ' Thread3_plus other than 1: the same two modes run, but each starts with
                        ' the flag at 1, so the first leg heads for abs2 or -rel.
                        If intSelectedIndexa(axis) = 0 Then
                            ' In absolute mode this start sends the axis to abs2 first. The abs1
                            ' legs follow only after the first leg to abs2 has started and
                            ' completed.
                            enablereverse_buttonend = 1
                            While in_move(axis) > 0
                                DoEventsOnUIThread(Me)
                                i = PCI_8164.B_8164_motion_done(intChoiceAxisNoa(axis))
                                ' Here the flag-2 branch handles the second and later abs1 legs.
                                ' Its steps match the same branch in the session that starts at
                                ' abs1.
                                If i = 0 And enablereverse_buttonend = 2 Then
                                    If in_move(axis) = 1 And Single_axis_move_delay(intChoiceAxisNoa(axis)) > 0 Then
                                        If Single_axis_move_delay(intChoiceAxisNoa(axis)) <> 0 Then
                                            Thread.Sleep(Single_axis_move_delay(intChoiceAxisNoa(axis)))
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
                                    ' This branch runs first in this session. With in_move(axis)
                                    ' at 1 and a positive delay, the dwell happens before the very
                                    ' first move, just as it does with the other start order.
                                    If in_move(axis) = 1 And Single_axis_move_delay(intChoiceAxisNoa(axis)) > 0 Then
                                        If Single_axis_move_delay(intChoiceAxisNoa(axis)) <> 0 Then
                                            Thread.Sleep(Single_axis_move_delay(intChoiceAxisNoa(axis)))
                                            If in_move(axis) <> 0 Then
                                                in_move(axis) = 3
                                            End If
                                        End If
                                    ElseIf in_move(axis) = 1 And Single_axis_move_delay(intChoiceAxisNoa(axis)) = 0 Then
                                        in_move(axis) = 3
                                    End If
                                    If Single_axis_move_profile(intChoiceAxisNoa(axis)) = 0 AndAlso System.Threading.Interlocked.CompareExchange(in_move(axis), 1, 3) = 3 Then
                                        enablereverse_buttonend = 2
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
                            ' Worked trace with rel = 300, starting at 0. The first leg moves by
                            ' -300 to -300 and records -1; the next moves by +300 back to 0 and
                            ' records +1. The cycle repeats while in_move(axis) stays above 0.
                            enablereverse_buttonend = 1
                            While in_move(axis) > 0
                                DoEventsOnUIThread(Me)
                                i = PCI_8164.B_8164_motion_done(intChoiceAxisNoa(axis))
                                ' In this session the +rel legs come second. Their steps are the
                                ' same as in the relative session that starts with +rel.
                                If i = 0 And enablereverse_buttonend = 2 Then
                                    If in_move(axis) = 1 And Single_axis_move_delay(intChoiceAxisNoa(axis)) > 0 Then
                                        If Single_axis_move_delay(intChoiceAxisNoa(axis)) <> 0 Then
                                            Thread.Sleep(Single_axis_move_delay(intChoiceAxisNoa(axis)))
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
                                            Thread.Sleep(Single_axis_move_delay(intChoiceAxisNoa(axis)))
                                            If in_move(axis) <> 0 Then
                                                in_move(axis) = 3
                                            End If
                                        End If
                                    ElseIf in_move(axis) = 1 And Single_axis_move_delay(intChoiceAxisNoa(axis)) = 0 Then
                                        in_move(axis) = 3
                                    End If
                                    If Single_axis_move_profile(intChoiceAxisNoa(axis)) = 0 AndAlso System.Threading.Interlocked.CompareExchange(in_move(axis), 1, 3) = 3 Then
                                        enablereverse_buttonend = 2
                                        ' This -rel leg is the one the session starts with.
                                        ' Afterwards the flag is 2, so the next poll with
                                        ' motion_done at 0 moves the axis by +rel.
                                        Call PCI_8164.B_8164_start_tr_move(intChoiceAxisNoa(axis), (-1) * Single_axis_move_position_rel(intChoiceAxisNoa(axis)), Single_axis_move_speed_min(intChoiceAxisNoa(axis)), Single_axis_move_speed_max(intChoiceAxisNoa(axis)), Single_axis_move_time_acc(intChoiceAxisNoa(axis)), Single_axis_move_time_dec(intChoiceAxisNoa(axis)))

                                        If (Single_axis_move_position_rel(intChoiceAxisNoa(axis)) > 0) Then
                                            move_direction(intChoiceAxisNoa(axis)) = -1
                                        Else
                                            move_direction(intChoiceAxisNoa(axis)) = 1
                                        End If
                                    ElseIf Single_axis_move_profile(intChoiceAxisNoa(axis)) = 1 AndAlso System.Threading.Interlocked.CompareExchange(in_move(axis), 1, 3) = 3 Then
                                        enablereverse_buttonend = 2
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
            ' Idle pause between outer passes. It also covers the case where bolInRWData is True
            ' or Thread3_go is not 1.
            Thread.Sleep(50)
        End While

    End Sub

	''' <summary>
	''' Zeroes slot 1's axis.
	''' </summary>
	Private Sub Button1_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Button1.Click

        ' Position, command, error counter and target are cleared together, so the
        ' target-against-position check in the repeat loop starts from one common zero.
        Call PCI_8164.B_8164_set_position(intChoiceAxisNo1, 0)
        ' Unlike the other handlers, this one has no IsLoaded check, so it acts on the card as
        ' soon as the button is clicked. The return values of all four calls are discarded, so
        ' nothing on the form shows whether any of them failed.
        Call PCI_8164.B_8164_set_command(intChoiceAxisNo1, 0)
        Call PCI_8164.B_8164_reset_error_counter(intChoiceAxisNo1)
        Call PCI_8164.B_8164_reset_target_pos(intChoiceAxisNo1, 0)
	End Sub
	
	''' <summary>
	''' Same zeroing as Button1, for slot 2's axis.
	''' </summary>
	Private Sub Button2_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Button2.Click

        ' Uses intChoiceAxisNo2, so after Next_Card_2 changes the slot's choice, this button
        ' zeroes the newly chosen axis.
        Call PCI_8164.B_8164_set_position(intChoiceAxisNo2, 0)
        Call PCI_8164.B_8164_set_command(intChoiceAxisNo2, 0)
        Call PCI_8164.B_8164_reset_error_counter(intChoiceAxisNo2)
        Call PCI_8164.B_8164_reset_target_pos(intChoiceAxisNo2, 0)
	End Sub
	
	''' <summary>
	''' Servo-on logic 0 for slot 1's axis.
	''' </summary>
	Private Sub grp_SVON_logic_A_0_CheckedChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles grp_SVON_logic_A_0.CheckedChanged
		' The handler proceeds only while DefInstance.IsLoaded is True. Otherwise the event
		' is ignored.
		If DefInstance.IsLoaded = False Then Exit Sub
		
		' CheckedChanged fires for both the button being cleared and the one being set. Only the
		' newly checked one writes. Checked is resolved late-bound under Option Strict Off.
		If eventSender.Checked Then
            ' The logic value is stored per card axis before it is sent. SVON_logic therefore
            ' keeps the last value sent for that axis even after slot 1 moves on to another axis.
            SVON_logic(intChoiceAxisNo1) = 0
            Call PCI_8164.B_8164_set_servo(intChoiceAxisNo1, SVON_logic(intChoiceAxisNo1))
		End If
	End Sub
	
	''' <summary>
	''' Servo-on logic 1 for slot 1's axis. The same rules apply as for the 0 button.
	''' </summary>
	Private Sub grp_SVON_logic_A_1_CheckedChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles grp_SVON_logic_A_1.CheckedChanged
		If DefInstance.IsLoaded = False Then Exit Sub
		
		If eventSender.Checked Then
            ' The same store-then-send pairing as the 0 button, with the value 1.
            SVON_logic(intChoiceAxisNo1) = 1
            Call PCI_8164.B_8164_set_servo(intChoiceAxisNo1, SVON_logic(intChoiceAxisNo1))
		End If
	End Sub
	
	''' <summary>
	''' Advances slot 2 to the next card and axis that no other slot holds, then refreshes the
	''' display.
	''' </summary>
	Private Sub Next_Card_2_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Next_Card_2.Click
        ' Only counts the clash-check passes; it has no part in choosing the card or axis.
        Dim i As Integer
		
		' The guard comes before para_flag is set, so an early exit leaves para_flag unchanged.
		If DefInstance.IsLoaded = False Then Exit Sub
		
        ' Blocks the Start_Velocity handlers while DisplayData rewrites the text boxes, so
        ' refreshed values are not stored back as operator input.
        para_flag = 1
        ' intChoiceCardNo and intChoiceAxisNo are shared work values that NextChoiceCardNo
        ' advances. They are loaded from this slot and copied back afterwards.
        intChoiceCardNo = intChoiceCardNo2
        intChoiceAxisNo = intChoiceAxisNo2
        ' This first advance is unconditional, so a click always moves the slot off its current
        ' card and axis, even when the next choice clashes with no other slot.
        Call NextChoiceCardNo(CARDS_PCI_8164_Status)
        ' Each pass advances again if the current choice equals another slot's card and axis.
        ' Three passes allow for all three other slots being hit in a row.
        For i = 0 To 2
            ' The ElseIf chain advances at most once per pass. For example, if slots 1 and 3 hold
            ' the next two choices in turn, pass 0 matches slot 1 and advances, pass 1 matches
            ' slot 3 and advances, and pass 2 finds no clash and changes nothing.
            If intChoiceCardNo1 = intChoiceCardNo And intChoiceAxisNo1 = intChoiceAxisNo Then
                Call NextChoiceCardNo(CARDS_PCI_8164_Status)
            ElseIf intChoiceCardNo3 = intChoiceCardNo And intChoiceAxisNo3 = intChoiceAxisNo Then
                Call NextChoiceCardNo(CARDS_PCI_8164_Status)
            ElseIf intChoiceCardNo4 = intChoiceCardNo And intChoiceAxisNo4 = intChoiceAxisNo Then
                Call NextChoiceCardNo(CARDS_PCI_8164_Status)
            End If
        Next i
        ' Only the result after all passes is written back to slot 2. The shared work values are
        ' left holding that same card and axis.
        intChoiceCardNo2 = intChoiceCardNo
        intChoiceAxisNo2 = intChoiceAxisNo
        Call DisplayData()
        ' Cleared only after DisplayData, so the handlers resume on real edits.
        para_flag = 0

    End Sub

    ''' <summary>
    ''' Same as Next_Card_2, for slot 3, skipping the choices of slots 1, 2 and 4.
    ''' </summary>
    Private Sub Next_Card_3_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Next_Card_3.Click
        Dim i As Integer

        If DefInstance.IsLoaded = False Then Exit Sub

        para_flag = 1
        intChoiceCardNo = intChoiceCardNo3
        intChoiceAxisNo = intChoiceAxisNo3
        ' The same unconditional first advance as Next_Card_2, starting from slot 3's current
        ' choice.
        Call NextChoiceCardNo(CARDS_PCI_8164_Status)
        For i = 0 To 2
            ' Slot 3 checks slots 1, 2 and 4 in that order, with at most one advance per pass.
            If intChoiceCardNo1 = intChoiceCardNo And intChoiceAxisNo1 = intChoiceAxisNo Then
                Call NextChoiceCardNo(CARDS_PCI_8164_Status)
            ElseIf intChoiceCardNo2 = intChoiceCardNo And intChoiceAxisNo2 = intChoiceAxisNo Then
                Call NextChoiceCardNo(CARDS_PCI_8164_Status)
            ElseIf intChoiceCardNo4 = intChoiceCardNo And intChoiceAxisNo4 = intChoiceAxisNo Then
                Call NextChoiceCardNo(CARDS_PCI_8164_Status)
            End If
        Next i
        intChoiceCardNo3 = intChoiceCardNo
        intChoiceAxisNo3 = intChoiceAxisNo
        Call DisplayData()
        para_flag = 0

    End Sub

    ''' <summary>
    ''' Same as Next_Card_2, for slot 4, skipping the choices of slots 1, 2 and 3.
    ''' </summary>
    Private Sub Next_Card_4_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Next_Card_4.Click
        Dim i As Integer

        If DefInstance.IsLoaded = False Then Exit Sub

        para_flag = 1
        intChoiceCardNo = intChoiceCardNo4
        intChoiceAxisNo = intChoiceAxisNo4
        ' The same pattern for slot 4, starting from its current choice.
        Call NextChoiceCardNo(CARDS_PCI_8164_Status)
        For i = 0 To 2
            ' Slot 4 checks slots 1, 2 and 3 in that order, with at most one advance per pass.
            If intChoiceCardNo1 = intChoiceCardNo And intChoiceAxisNo1 = intChoiceAxisNo Then
                Call NextChoiceCardNo(CARDS_PCI_8164_Status)
            ElseIf intChoiceCardNo2 = intChoiceCardNo And intChoiceAxisNo2 = intChoiceAxisNo Then
                Call NextChoiceCardNo(CARDS_PCI_8164_Status)
            ElseIf intChoiceCardNo3 = intChoiceCardNo And intChoiceAxisNo3 = intChoiceAxisNo Then
                Call NextChoiceCardNo(CARDS_PCI_8164_Status)
            End If
        Next i
        intChoiceCardNo4 = intChoiceCardNo
        intChoiceAxisNo4 = intChoiceAxisNo
        Call DisplayData()
        para_flag = 0
    End Sub

    ''' <summary>
    ''' Stores slot 2's start velocity on every text change.
    ''' </summary>
    Private Sub Start_Velocity_2_TextChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Start_Velocity_2.TextChanged

        ' The IsLoaded guard runs before On Error is set, so an early exit here never reaches the
        ' message.
        If DefInstance.IsLoaded = False Then Exit Sub
        ' Text that CDbl cannot convert jumps to the message and leaves the stored value
        ' unchanged. CDbl parses with the current culture.
        On Error GoTo error_proc

        ' Ignores text written while a Next_Card handler refreshes the display.
        If para_flag = 1 Then Exit Sub

        ' Stored by card axis number, the same entry the repeat loop reads at each leg start for
        ' that axis.
        Single_axis_move_speed_min(intChoiceAxisNo2) = CDbl(Start_Velocity_2.Text)

        ' Exit Sub keeps a successful parse from falling through into error_proc and showing the
        ' message.
        Exit Sub
error_proc:
        ' TextChanged fires on every edit, so clearing the box to retype a value makes CDbl fail
        ' and shows this message. The stored speed keeps its previous value until the text parses
        ' again.
        MsgBox("Float Number required ")
    End Sub
	
	''' <summary>
	''' Same as Start_Velocity_2, for slot 3's axis.
	''' </summary>
	Private Sub Start_Velocity_3_TextChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Start_Velocity_3.TextChanged
        ' The same order as Start_Velocity_2: the load guard, then the error handler, then the
        ' para_flag check, then the parse.
        If DefInstance.IsLoaded = False Then Exit Sub
        On Error GoTo error_proc

        If para_flag = 1 Then Exit Sub

        ' Stored under slot 3's card axis number. Text such as "1500" is stored as 1500.0, and
        ' text that CDbl rejects leaves the old value in place.
        Single_axis_move_speed_min(intChoiceAxisNo3) = CDbl(Start_Velocity_3.Text)

        Exit Sub
error_proc:
        ' The same message as for slot 2; the stored value is not touched on this path.
        MsgBox("Float Number required ")
	End Sub
	
	''' <summary>
	''' Same as Start_Velocity_2, for slot 4's axis.
	''' </summary>
	Private Sub Start_Velocity_4_TextChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Start_Velocity_4.TextChanged
        If DefInstance.IsLoaded = False Then Exit Sub
        On Error GoTo error_proc

        If para_flag = 1 Then Exit Sub

        ' Stored under slot 4's card axis number, with the same parse and failure behaviour as
        ' slots 2 and 3.
        Single_axis_move_speed_min(intChoiceAxisNo4) = CDbl(Start_Velocity_4.Text)

        Exit Sub
error_proc:
        ' Reached only when CDbl rejects the text, after the para_flag check has passed.
        MsgBox("Float Number required ")
	End Sub
	
End Class
