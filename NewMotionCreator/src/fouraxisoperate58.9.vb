' Runs an endless polling loop that shuttles one axis back and forth on a PCI_8158 board, using
' the axis number held in intChoiceAxisNoa(0) and that axis's entries in the Single_axis_move_*
' settings arrays. intSelectedIndexa(0) picks the mode: 0 alternates absolute moves between the
' abs1 and abs2 positions, and 1 alternates relative moves of +rel and -rel. Legs are paced
' through a handshake on in_move(0). A value of 1 means a leg is running or finished and awaiting
' its dwell, 3 means the next leg may start, and 0 ends the shuttle. Each started leg also records
' its travel sign in move_direction.
Partial Friend Class fouraxisoperate58
    Inherits System.Windows.Forms.Form


#Region " 单轴单步,单轴单个 "

    '----单轴单步,单轴单个
    '方向

    '读取PCI-8392(H)界面数据的标志


    '电机运动标志（0表示电机停止状态，1表示电机运动状态，2表示电机暂停)

    ' 返回数值数组

    '相对定位、绝对定位标识（0=绝对；1=相对）

    '线程工作标识

    '线程工作标识

    Dim ch As Integer
    ''' <summary>
    ''' Leg selector shared across the loop's passes. When it is 2, the next leg goes to abs1 (or
    ''' +rel) and cm is then set to 1. When it is 1, the next leg goes to abs2 (or -rel) and cm is
    ''' then set back to 2. It is reset on each entry into a shuttle, so the starting leg depends
    ''' only on Thread0_plus.
    ''' </summary>
    Dim cm As Integer

    ''' <summary>
    ''' Has no exit condition, so a call never returns. It is meant to run for the life of whatever
    ''' thread invokes it. All hardware calls use the axis number from intChoiceAxisNoa(0), and
    ''' their return codes are not checked.
    ''' </summary>
    Public Sub Thread_repeat_mode_0()
        ' tar_pos and cur_pos are filled only by the absolute-mode branches, which read back the
        ' board's target and actual position just after a move starts to work out its direction.
        Dim tar_pos As Double
        Dim cur_pos As Double

        ' j is always 0 below, so only the first entry of intSelectedIndexa, in_move and
        ' intChoiceAxisNoa is ever used.
        Dim j As Integer
        Dim i As Integer
        ' An outer pass runs whether or not bolInRWData is set. While that flag is True, the pass
        ' only pumps events and then sleeps for 100 ms.
        While (1)
            ' DoEventsOnUIThread is given a turn on every outer pass, so form activity can change
            ' the shared flags read on the next lines.
            DoEventsOnUIThread(Me)
            '在处理读取PCI-8392(H)界面数据时,不能执行该程序(3-5ms)
            If bolInRWData = False Then

            ' Thread0_plus and Thread0_go are read again on every outer pass. After a shuttle
            ' ends, a changed value takes effect the next time in_move(0) becomes positive.
            i = Thread0_plus
            ' Only slot 0 is handled, so this loop drives exactly one axis.
            j = 0
            '按下"电机运行"按钮
            If Thread0_go = 1 Then
                ' When Thread0_plus is 1, cm starts at 2, so the first leg goes to abs1 or +rel.
                ' Any other value takes the Else branch, where cm starts at 1 and the first leg
                ' goes to abs2 or -rel.
                If i = 1 Then

                    '单轴单步
                    If (intSelectedIndexa(j) = 0) Then
                        '运动方向标识cm=2,是指下一个运动是往正向(增大)，反之
                        cm = 2
                        ' The shuttle continues while in_move(0) is positive. The guards below
                        ' never overwrite a 0, so setting it to 0 ends the loop once the current
                        ' poll finishes.
                        While in_move(j) > 0
                            DoEventsOnUIThread(Me)
                            ' The code acts only when motion_done returns 0. Any other value skips
                            ' both branches, so the loop just polls again.
                            ch = PCI_8158.B_8158_motion_done(intChoiceAxisNoa(j))

                            ' Since cm changes only after a leg starts, this branch and the cm = 1
                            ' branch below alternate, one leg per completed motion.
                            If ch = 0 And cm = 2 Then
                                ' Dwell step. It acts only while in_move(0) is 1, meaning a leg
                                ' was started and has now completed. A positive delay sleeps and
                                ' then arms the next leg, a zero delay arms it at once, and a
                                ' negative delay matches neither branch. In that last case in_move
                                ' stays 1 and no further leg is started.
                                If in_move(j) = 1 And Single_axis_move_delay(intChoiceAxisNoa(j)) > 0 Then

                                    If Single_axis_move_delay(intChoiceAxisNoa(j)) <> 0 Then
                                        ' This blocks the polling thread for the delay in
                                        ' milliseconds. No UI events are pumped and motion_done is
                                        ' not read during the sleep.
                                        System.Threading.Thread.Sleep(Single_axis_move_delay(intChoiceAxisNoa(j)))
                                        ' If in_move(0) was set to 0 during the sleep, it is left
                                        ' at 0. The exchange below then fails, no new leg starts,
                                        ' and the While ends.
                                        If in_move(j) <> 0 Then in_move(j) = 3
                                    End If

                                ElseIf in_move(j) = 1 And Single_axis_move_delay(intChoiceAxisNoa(j)) = 0 Then
                                    ' With no dwell configured, the next leg is armed on the same
                                    ' poll that saw the motion complete.
                                    in_move(j) = 3
                                End If


                                ' CompareExchange swaps in_move(0) from 3 to 1 atomically and
                                ' returns the old value, so a leg starts only if the value was
                                ' exactly 3. Profile 0 chooses the trapezoidal absolute move. A
                                ' profile other than 0 or 1 starts nothing and leaves in_move at
                                ' 3, so the loop keeps polling without moving.
                                If Single_axis_move_profile(intChoiceAxisNoa(j)) = 0 AndAlso System.Threading.Interlocked.CompareExchange(in_move(j), 1, 3) = 3 Then
                                    '采用梯形加速的运动方式
                                    cm = 1   '方向标识cm=2, 表示下一个运动是往正向运动，反之 
                                    ' The test above set in_move to 1 before the start call, so the
                                    ' next poll waits for this leg to finish before dwelling again.
                                    PCI_8158.B_8158_start_ta_move(intChoiceAxisNoa(j), Single_axis_move_position_abs1(intChoiceAxisNoa(j)), Single_axis_move_speed_min(intChoiceAxisNoa(j)), Single_axis_move_speed_max(intChoiceAxisNoa(j)), Single_axis_move_time_acc(intChoiceAxisNoa(j)), Single_axis_move_time_dec(intChoiceAxisNoa(j)))
                                    ' Reading the target back after the start call lets the
                                    ' direction reflect where the board is actually heading, not
                                    ' just the configured number.
                                    PCI_8158.B_8158_get_target_pos(intChoiceAxisNoa(j), tar_pos)
                                    PCI_8158.B_8158_get_position(intChoiceAxisNoa(j), cur_pos)
                                    ' For example, a target of 500 and a current position of 120
                                    ' give 1. A target of 0 from 120 gives -1, and a target equal
                                    ' to the current position also gives -1.
                                    If tar_pos > cur_pos Then move_direction(intChoiceAxisNoa(j)) = 1 Else move_direction(intChoiceAxisNoa(j)) = -1

                                ElseIf Single_axis_move_profile(intChoiceAxisNoa(j)) = 1 AndAlso System.Threading.Interlocked.CompareExchange(in_move(j), 1, 3) = 3 Then
                                    '采用S形加速的运动方式
                                    cm = 1   '方向标识cm=2, 表示下一个运动是往正向运动，反之 
                                    ' The S-curve call takes the same position, speeds and times
                                    ' as the trapezoidal one, plus the two s_vsacc and s_vsdec
                                    ' values.
                                    PCI_8158.B_8158_start_sa_move(intChoiceAxisNoa(j), Single_axis_move_position_abs1(intChoiceAxisNoa(j)), Single_axis_move_speed_min(intChoiceAxisNoa(j)), Single_axis_move_speed_max(intChoiceAxisNoa(j)), Single_axis_move_time_acc(intChoiceAxisNoa(j)), Single_axis_move_time_dec(intChoiceAxisNoa(j)), Single_axis_move_s_vsacc(intChoiceAxisNoa(j)), Single_axis_move_s_vsdec(intChoiceAxisNoa(j)))
                                    PCI_8158.B_8158_get_target_pos(intChoiceAxisNoa(j), tar_pos)
                                    PCI_8158.B_8158_get_position(intChoiceAxisNoa(j), cur_pos)
                                    ' Same direction rule as the trapezoidal branch: 1 only when
                                    ' the target is strictly greater than the position read just
                                    ' after the start.
                                    If tar_pos > cur_pos Then move_direction(intChoiceAxisNoa(j)) = 1 Else move_direction(intChoiceAxisNoa(j)) = -1
                                End If
                            ElseIf ch = 0 And cm = 1 Then

                                ' This mirrors the cm = 2 dwell logic. The only difference is the
                                ' leg that follows, which goes to abs2 and sets cm back to 2.
                                If in_move(j) = 1 And Single_axis_move_delay(intChoiceAxisNoa(j)) > 0 Then

                                    If Single_axis_move_delay(intChoiceAxisNoa(j)) <> 0 Then
                                        System.Threading.Thread.Sleep(Single_axis_move_delay(intChoiceAxisNoa(j)))
                                        If in_move(j) <> 0 Then in_move(j) = 3
                                    End If
                                ElseIf in_move(j) = 1 And Single_axis_move_delay(intChoiceAxisNoa(j)) = 0 Then
                                    in_move(j) = 3
                                End If


                                If Single_axis_move_profile(intChoiceAxisNoa(j)) = 0 AndAlso System.Threading.Interlocked.CompareExchange(in_move(j), 1, 3) = 3 Then
                                    '采用梯形加速的运动方式
                                    cm = 2   '方向标识cm=2, 表示下一个运动是往正向运动，反之 
                                    ' Trace with abs1 = 0, abs2 = 1000 and Thread0_plus = 1: the
                                    ' legs run to 0, 1000, 0, 1000, and so on. Each leg starts
                                    ' only after the previous one reports done and its dwell has
                                    ' elapsed.
                                    PCI_8158.B_8158_start_ta_move(intChoiceAxisNoa(j), Single_axis_move_position_abs2(intChoiceAxisNoa(j)), Single_axis_move_speed_min(intChoiceAxisNoa(j)), Single_axis_move_speed_max(intChoiceAxisNoa(j)), Single_axis_move_time_acc(intChoiceAxisNoa(j)), Single_axis_move_time_dec(intChoiceAxisNoa(j)))
                                    PCI_8158.B_8158_get_target_pos(intChoiceAxisNoa(j), tar_pos)
                                    PCI_8158.B_8158_get_position(intChoiceAxisNoa(j), cur_pos)
                                    If tar_pos > cur_pos Then move_direction(intChoiceAxisNoa(j)) = 1 Else move_direction(intChoiceAxisNoa(j)) = -1

                                ElseIf Single_axis_move_profile(intChoiceAxisNoa(j)) = 1 AndAlso System.Threading.Interlocked.CompareExchange(in_move(j), 1, 3) = 3 Then
                                    '采用S形加速的运动方式
                                    cm = 2   '方向标识cm=2, 表示下一个运动是往正向运动，反之 
                                    ' S-curve leg to abs2 that uses the shared speed and time
                                    ' settings, so both ends of the shuttle share one profile.
                                    PCI_8158.B_8158_start_sa_move(intChoiceAxisNoa(j), Single_axis_move_position_abs2(intChoiceAxisNoa(j)), Single_axis_move_speed_min(intChoiceAxisNoa(j)), Single_axis_move_speed_max(intChoiceAxisNoa(j)), Single_axis_move_time_acc(intChoiceAxisNoa(j)), Single_axis_move_time_dec(intChoiceAxisNoa(j)), Single_axis_move_s_vsacc(intChoiceAxisNoa(j)), Single_axis_move_s_vsdec(intChoiceAxisNoa(j)))
                                    PCI_8158.B_8158_get_target_pos(intChoiceAxisNoa(j), tar_pos)
                                    PCI_8158.B_8158_get_position(intChoiceAxisNoa(j), cur_pos)
                                    If tar_pos > cur_pos Then move_direction(intChoiceAxisNoa(j)) = 1 Else move_direction(intChoiceAxisNoa(j)) = -1
                                End If
                            End If
                        End While
                        '单轴单个
                    ElseIf (intSelectedIndexa(j) = 1) Then
                        '运动方向标识cm=2,是指下一个运动是往正向(增大)，反之
                        cm = 2
                        ' Relative mode uses the same handshake and dwell rules as absolute mode.
                        ' Each leg moves by Single_axis_move_position_rel from wherever the axis
                        ' stopped, not to fixed positions.
                        While in_move(j) > 0
                            DoEventsOnUIThread(Me)
                            ' As in absolute mode, a nonzero return skips both branches and the
                            ' loop polls again.
                            ch = PCI_8158.B_8158_motion_done(intChoiceAxisNoa(j))
                            If ch = 0 And cm = 2 Then
                                ' A negative delay again leaves in_move at 1, so no further
                                ' relative leg starts.
                                If in_move(j) = 1 And Single_axis_move_delay(intChoiceAxisNoa(j)) > 0 Then

                                    If Single_axis_move_delay(intChoiceAxisNoa(j)) <> 0 Then
                                        System.Threading.Thread.Sleep(Single_axis_move_delay(intChoiceAxisNoa(j)))
                                        If in_move(j) <> 0 Then in_move(j) = 3
                                    End If
                                ElseIf in_move(j) = 1 And Single_axis_move_delay(intChoiceAxisNoa(j)) = 0 Then
                                    in_move(j) = 3
                                End If


                                ' Only a profile of 0 or 1 can start a leg, and the atomic 3-to-1
                                ' swap guarantees at most one start per armed leg.
                                If Single_axis_move_profile(intChoiceAxisNoa(j)) = 0 AndAlso System.Threading.Interlocked.CompareExchange(in_move(j), 1, 3) = 3 Then
                                    '采用梯形加速的运动方式
                                    cm = 1   '方向标识cm=2, 表示下一个运动是往正向运动，反之 
                                    ' This forward leg moves by +rel. With rel = 200 the axis
                                    ' travels +200, and move_direction becomes 1.
                                    PCI_8158.B_8158_start_tr_move(intChoiceAxisNoa(j), Single_axis_move_position_rel(intChoiceAxisNoa(j)), Single_axis_move_speed_min(intChoiceAxisNoa(j)), Single_axis_move_speed_max(intChoiceAxisNoa(j)), Single_axis_move_time_acc(intChoiceAxisNoa(j)), Single_axis_move_time_dec(intChoiceAxisNoa(j)))
                                    ' The direction comes from the sign of the setting rather than
                                    ' a position read. A rel of 0 records -1 even though nothing
                                    ' moves.
                                    If Single_axis_move_position_rel(intChoiceAxisNoa(j)) > 0 Then
                                        move_direction(intChoiceAxisNoa(j)) = 1
                                    Else
                                        move_direction(intChoiceAxisNoa(j)) = -1
                                    End If

                                ElseIf Single_axis_move_profile(intChoiceAxisNoa(j)) = 1 AndAlso System.Threading.Interlocked.CompareExchange(in_move(j), 1, 3) = 3 Then
                                    '采用S形加速的运动方式
                                    cm = 1   '方向标识cm=2, 表示下一个运动是往正向运动，反之 
                                    ' S-curve variant of the forward relative leg, with the same
                                    ' direction rule following it.
                                    PCI_8158.B_8158_start_sr_move(intChoiceAxisNoa(j), Single_axis_move_position_rel(intChoiceAxisNoa(j)), Single_axis_move_speed_min(intChoiceAxisNoa(j)), Single_axis_move_speed_max(intChoiceAxisNoa(j)), Single_axis_move_time_acc(intChoiceAxisNoa(j)), Single_axis_move_time_dec(intChoiceAxisNoa(j)), Single_axis_move_s_vsacc(intChoiceAxisNoa(j)), Single_axis_move_s_vsdec(intChoiceAxisNoa(j)))
                                    If Single_axis_move_position_rel(intChoiceAxisNoa(j)) > 0 Then
                                        move_direction(intChoiceAxisNoa(j)) = 1
                                    Else
                                        move_direction(intChoiceAxisNoa(j)) = -1
                                    End If
                                End If
                            ElseIf ch = 0 And cm = 1 Then
                                If in_move(j) = 1 And Single_axis_move_delay(intChoiceAxisNoa(j)) > 0 Then

                                    If Single_axis_move_delay(intChoiceAxisNoa(j)) <> 0 Then
                                        System.Threading.Thread.Sleep(Single_axis_move_delay(intChoiceAxisNoa(j)))
                                        If in_move(j) <> 0 Then in_move(j) = 3
                                    End If
                                ElseIf in_move(j) = 1 And Single_axis_move_delay(intChoiceAxisNoa(j)) = 0 Then
                                    in_move(j) = 3
                                End If


                                If Single_axis_move_profile(intChoiceAxisNoa(j)) = 0 AndAlso System.Threading.Interlocked.CompareExchange(in_move(j), 1, 3) = 3 Then
                                    '采用梯形加速的运动方式
                                    cm = 2   '方向标识cm=2, 表示下一个运动是往正向运动，反之 
                                    ' The return leg negates rel, so the net travel over a pair of
                                    ' legs is zero. With rel = 200 the axis moves -200 and the
                                    ' direction is -1. With rel = -50 it moves +50 and the
                                    ' direction is 1.
                                    PCI_8158.B_8158_start_tr_move(intChoiceAxisNoa(j), (-1) * Single_axis_move_position_rel(intChoiceAxisNoa(j)), Single_axis_move_speed_min(intChoiceAxisNoa(j)), Single_axis_move_speed_max(intChoiceAxisNoa(j)), Single_axis_move_time_acc(intChoiceAxisNoa(j)), Single_axis_move_time_dec(intChoiceAxisNoa(j)))
                                    ' The direction mirrors the forward leg's rule. A rel of 0
                                    ' here records 1.
                                    If Single_axis_move_position_rel(intChoiceAxisNoa(j)) > 0 Then
                                        move_direction(intChoiceAxisNoa(j)) = -1
                                    Else
                                        move_direction(intChoiceAxisNoa(j)) = 1
                                    End If

                                ElseIf Single_axis_move_profile(intChoiceAxisNoa(j)) = 1 AndAlso System.Threading.Interlocked.CompareExchange(in_move(j), 1, 3) = 3 Then
                                    '采用S形加速的运动方式
                                    cm = 2   '方向标识cm=2, 表示下一个运动是往正向运动，反之 
                                    ' S-curve return leg, which negates rel in the same way as the
                                    ' trapezoidal call above.
                                    PCI_8158.B_8158_start_sr_move(intChoiceAxisNoa(j), (-1) * Single_axis_move_position_rel(intChoiceAxisNoa(j)), Single_axis_move_speed_min(intChoiceAxisNoa(j)), Single_axis_move_speed_max(intChoiceAxisNoa(j)), Single_axis_move_time_acc(intChoiceAxisNoa(j)), Single_axis_move_time_dec(intChoiceAxisNoa(j)), Single_axis_move_s_vsacc(intChoiceAxisNoa(j)), Single_axis_move_s_vsdec(intChoiceAxisNoa(j)))
                                    If Single_axis_move_position_rel(intChoiceAxisNoa(j)) > 0 Then
                                        move_direction(intChoiceAxisNoa(j)) = -1
                                    Else
                                        move_direction(intChoiceAxisNoa(j)) = 1
                                    End If
                                End If
                            End If
                        End While
                    End If
                Else

                    '单轴单步
                    If (intSelectedIndexa(j) = 0) Then
                        '运动方向标识cm=2,是指下一个运动是往正向(增大)，反之
                        cm = 1
                        ' Here the shuttle enters with cm = 1, so the first completed poll starts
                        ' a leg to abs2 instead of abs1. Beyond that, the sequence matches the
                        ' Thread0_plus = 1 branch.
                        While in_move(j) > 0
                            DoEventsOnUIThread(Me)
                            ch = PCI_8158.B_8158_motion_done(intChoiceAxisNoa(j))

                            If ch = 0 And cm = 2 Then
                                ' Dwell and arming follow the same rules as the first absolute
                                ' block, including the negative-delay case where no leg is armed.
                                If in_move(j) = 1 And Single_axis_move_delay(intChoiceAxisNoa(j)) > 0 Then

                                    If Single_axis_move_delay(intChoiceAxisNoa(j)) <> 0 Then
                                        System.Threading.Thread.Sleep(Single_axis_move_delay(intChoiceAxisNoa(j)))
                                        If in_move(j) <> 0 Then in_move(j) = 3
                                    End If

                                ElseIf in_move(j) = 1 And Single_axis_move_delay(intChoiceAxisNoa(j)) = 0 Then
                                    in_move(j) = 3
                                End If


                                ' Only the 3-to-1 swap can start a leg, so a poll that finds
                                ' in_move at 1 with no dwell pending does nothing.
                                If Single_axis_move_profile(intChoiceAxisNoa(j)) = 0 AndAlso System.Threading.Interlocked.CompareExchange(in_move(j), 1, 3) = 3 Then
                                    '采用梯形加速的运动方式
                                    cm = 1   '方向标识cm=2, 表示下一个运动是往正向运动，反之 
                                    PCI_8158.B_8158_start_ta_move(intChoiceAxisNoa(j), Single_axis_move_position_abs1(intChoiceAxisNoa(j)), Single_axis_move_speed_min(intChoiceAxisNoa(j)), Single_axis_move_speed_max(intChoiceAxisNoa(j)), Single_axis_move_time_acc(intChoiceAxisNoa(j)), Single_axis_move_time_dec(intChoiceAxisNoa(j)))
                                    PCI_8158.B_8158_get_target_pos(intChoiceAxisNoa(j), tar_pos)
                                    PCI_8158.B_8158_get_position(intChoiceAxisNoa(j), cur_pos)
                                    ' The rule is the same as before: 1 only when the read-back
                                    ' target exceeds the current position, otherwise -1.
                                    If tar_pos > cur_pos Then move_direction(intChoiceAxisNoa(j)) = 1 Else move_direction(intChoiceAxisNoa(j)) = -1

                                ElseIf Single_axis_move_profile(intChoiceAxisNoa(j)) = 1 AndAlso System.Threading.Interlocked.CompareExchange(in_move(j), 1, 3) = 3 Then
                                    '采用S形加速的运动方式
                                    cm = 1   '方向标识cm=2, 表示下一个运动是往正向运动，反之 
                                    PCI_8158.B_8158_start_sa_move(intChoiceAxisNoa(j), Single_axis_move_position_abs1(intChoiceAxisNoa(j)), Single_axis_move_speed_min(intChoiceAxisNoa(j)), Single_axis_move_speed_max(intChoiceAxisNoa(j)), Single_axis_move_time_acc(intChoiceAxisNoa(j)), Single_axis_move_time_dec(intChoiceAxisNoa(j)), Single_axis_move_s_vsacc(intChoiceAxisNoa(j)), Single_axis_move_s_vsdec(intChoiceAxisNoa(j)))
                                    PCI_8158.B_8158_get_target_pos(intChoiceAxisNoa(j), tar_pos)
                                    PCI_8158.B_8158_get_position(intChoiceAxisNoa(j), cur_pos)
                                    If tar_pos > cur_pos Then move_direction(intChoiceAxisNoa(j)) = 1 Else move_direction(intChoiceAxisNoa(j)) = -1
                                End If
                            ElseIf ch = 0 And cm = 1 Then

                                ' The first leg of this variant comes through here, because cm was
                                ' set to 1 on entry.
                                If in_move(j) = 1 And Single_axis_move_delay(intChoiceAxisNoa(j)) > 0 Then

                                    If Single_axis_move_delay(intChoiceAxisNoa(j)) <> 0 Then
                                        System.Threading.Thread.Sleep(Single_axis_move_delay(intChoiceAxisNoa(j)))
                                        If in_move(j) <> 0 Then in_move(j) = 3
                                    End If
                                ElseIf in_move(j) = 1 And Single_axis_move_delay(intChoiceAxisNoa(j)) = 0 Then
                                    in_move(j) = 3
                                End If


                                If Single_axis_move_profile(intChoiceAxisNoa(j)) = 0 AndAlso System.Threading.Interlocked.CompareExchange(in_move(j), 1, 3) = 3 Then
                                    '采用梯形加速的运动方式
                                    cm = 2   '方向标识cm=2, 表示下一个运动是往正向运动，反之 
                                    ' With abs1 = 0 and abs2 = 1000, this variant runs 1000, 0,
                                    ' 1000, and so on.
                                    PCI_8158.B_8158_start_ta_move(intChoiceAxisNoa(j), Single_axis_move_position_abs2(intChoiceAxisNoa(j)), Single_axis_move_speed_min(intChoiceAxisNoa(j)), Single_axis_move_speed_max(intChoiceAxisNoa(j)), Single_axis_move_time_acc(intChoiceAxisNoa(j)), Single_axis_move_time_dec(intChoiceAxisNoa(j)))
                                    PCI_8158.B_8158_get_target_pos(intChoiceAxisNoa(j), tar_pos)
                                    PCI_8158.B_8158_get_position(intChoiceAxisNoa(j), cur_pos)
                                    If tar_pos > cur_pos Then move_direction(intChoiceAxisNoa(j)) = 1 Else move_direction(intChoiceAxisNoa(j)) = -1

                                ElseIf Single_axis_move_profile(intChoiceAxisNoa(j)) = 1 AndAlso System.Threading.Interlocked.CompareExchange(in_move(j), 1, 3) = 3 Then
                                    '采用S形加速的运动方式
                                    cm = 2   '方向标识cm=2, 表示下一个运动是往正向运动，反之 
                                    PCI_8158.B_8158_start_sa_move(intChoiceAxisNoa(j), Single_axis_move_position_abs2(intChoiceAxisNoa(j)), Single_axis_move_speed_min(intChoiceAxisNoa(j)), Single_axis_move_speed_max(intChoiceAxisNoa(j)), Single_axis_move_time_acc(intChoiceAxisNoa(j)), Single_axis_move_time_dec(intChoiceAxisNoa(j)), Single_axis_move_s_vsacc(intChoiceAxisNoa(j)), Single_axis_move_s_vsdec(intChoiceAxisNoa(j)))
                                    PCI_8158.B_8158_get_target_pos(intChoiceAxisNoa(j), tar_pos)
                                    PCI_8158.B_8158_get_position(intChoiceAxisNoa(j), cur_pos)
                                    If tar_pos > cur_pos Then move_direction(intChoiceAxisNoa(j)) = 1 Else move_direction(intChoiceAxisNoa(j)) = -1
                                End If
                            End If
                        End While
                    ElseIf (intSelectedIndexa(j) = 1) Then
                        '运动方向标识cm=2,是指下一个运动是往正向(增大)，反之
                        cm = 1
                        ' The relative shuttle starting with cm = 1, so its first leg moves by
                        ' -rel.
                        While in_move(j) > 0
                            DoEventsOnUIThread(Me)
                            ch = PCI_8158.B_8158_motion_done(intChoiceAxisNoa(j))
                            ' A forward (+rel) leg is started here only after a -rel leg has
                            ' completed.
                            If ch = 0 And cm = 2 Then
                                If in_move(j) = 1 And Single_axis_move_delay(intChoiceAxisNoa(j)) > 0 Then

                                    If Single_axis_move_delay(intChoiceAxisNoa(j)) <> 0 Then
                                        System.Threading.Thread.Sleep(Single_axis_move_delay(intChoiceAxisNoa(j)))
                                        If in_move(j) <> 0 Then in_move(j) = 3
                                    End If
                                ElseIf in_move(j) = 1 And Single_axis_move_delay(intChoiceAxisNoa(j)) = 0 Then
                                    in_move(j) = 3
                                End If


                                If Single_axis_move_profile(intChoiceAxisNoa(j)) = 0 AndAlso System.Threading.Interlocked.CompareExchange(in_move(j), 1, 3) = 3 Then
                                    '采用梯形加速的运动方式
                                    cm = 1   '方向标识cm=2, 表示下一个运动是往正向运动，反之 
                                    ' Same +rel leg and sign-based direction as the first relative
                                    ' block.
                                    PCI_8158.B_8158_start_tr_move(intChoiceAxisNoa(j), Single_axis_move_position_rel(intChoiceAxisNoa(j)), Single_axis_move_speed_min(intChoiceAxisNoa(j)), Single_axis_move_speed_max(intChoiceAxisNoa(j)), Single_axis_move_time_acc(intChoiceAxisNoa(j)), Single_axis_move_time_dec(intChoiceAxisNoa(j)))
                                    If Single_axis_move_position_rel(intChoiceAxisNoa(j)) > 0 Then
                                        move_direction(intChoiceAxisNoa(j)) = 1
                                    Else
                                        move_direction(intChoiceAxisNoa(j)) = -1
                                    End If

                                ElseIf Single_axis_move_profile(intChoiceAxisNoa(j)) = 1 AndAlso System.Threading.Interlocked.CompareExchange(in_move(j), 1, 3) = 3 Then
                                    '采用S形加速的运动方式
                                    cm = 1   '方向标识cm=2, 表示下一个运动是往正向运动，反之 
                                    PCI_8158.B_8158_start_sr_move(intChoiceAxisNoa(j), Single_axis_move_position_rel(intChoiceAxisNoa(j)), Single_axis_move_speed_min(intChoiceAxisNoa(j)), Single_axis_move_speed_max(intChoiceAxisNoa(j)), Single_axis_move_time_acc(intChoiceAxisNoa(j)), Single_axis_move_time_dec(intChoiceAxisNoa(j)), Single_axis_move_s_vsacc(intChoiceAxisNoa(j)), Single_axis_move_s_vsdec(intChoiceAxisNoa(j)))
                                    If Single_axis_move_position_rel(intChoiceAxisNoa(j)) > 0 Then
                                        move_direction(intChoiceAxisNoa(j)) = 1
                                    Else
                                        move_direction(intChoiceAxisNoa(j)) = -1
                                    End If
                                End If
                            ElseIf ch = 0 And cm = 1 Then
                                ' The first poll that sees motion done lands here and starts the
                                ' -rel leg.
                                If in_move(j) = 1 And Single_axis_move_delay(intChoiceAxisNoa(j)) > 0 Then

                                    If Single_axis_move_delay(intChoiceAxisNoa(j)) <> 0 Then
                                        System.Threading.Thread.Sleep(Single_axis_move_delay(intChoiceAxisNoa(j)))
                                        If in_move(j) <> 0 Then in_move(j) = 3
                                    End If
                                ElseIf in_move(j) = 1 And Single_axis_move_delay(intChoiceAxisNoa(j)) = 0 Then
                                    in_move(j) = 3
                                End If


                                If Single_axis_move_profile(intChoiceAxisNoa(j)) = 0 AndAlso System.Threading.Interlocked.CompareExchange(in_move(j), 1, 3) = 3 Then
                                    '采用梯形加速的运动方式
                                    cm = 2   '方向标识cm=2, 表示下一个运动是往正向运动，反之 
                                    ' With rel = 200 the first leg moves -200 and records
                                    ' direction -1. The next leg then moves +200.
                                    PCI_8158.B_8158_start_tr_move(intChoiceAxisNoa(j), (-1) * Single_axis_move_position_rel(intChoiceAxisNoa(j)), Single_axis_move_speed_min(intChoiceAxisNoa(j)), Single_axis_move_speed_max(intChoiceAxisNoa(j)), Single_axis_move_time_acc(intChoiceAxisNoa(j)), Single_axis_move_time_dec(intChoiceAxisNoa(j)))
                                    If Single_axis_move_position_rel(intChoiceAxisNoa(j)) > 0 Then
                                        move_direction(intChoiceAxisNoa(j)) = -1
                                    Else
                                        move_direction(intChoiceAxisNoa(j)) = 1
                                    End If

                                ElseIf Single_axis_move_profile(intChoiceAxisNoa(j)) = 1 AndAlso System.Threading.Interlocked.CompareExchange(in_move(j), 1, 3) = 3 Then
                                    '采用S形加速的运动方式
                                    cm = 2   '方向标识cm=2, 表示下一个运动是往正向运动，反之 
                                    ' S-curve return leg. As in the trapezoidal case, a rel of 0
                                    ' records direction 1.
                                    PCI_8158.B_8158_start_sr_move(intChoiceAxisNoa(j), (-1) * Single_axis_move_position_rel(intChoiceAxisNoa(j)), Single_axis_move_speed_min(intChoiceAxisNoa(j)), Single_axis_move_speed_max(intChoiceAxisNoa(j)), Single_axis_move_time_acc(intChoiceAxisNoa(j)), Single_axis_move_time_dec(intChoiceAxisNoa(j)), Single_axis_move_s_vsacc(intChoiceAxisNoa(j)), Single_axis_move_s_vsdec(intChoiceAxisNoa(j)))
                                    If Single_axis_move_position_rel(intChoiceAxisNoa(j)) > 0 Then
                                        move_direction(intChoiceAxisNoa(j)) = -1
                                    Else
                                        move_direction(intChoiceAxisNoa(j)) = 1
                                    End If
                                End If
                            End If
                        End While
                    End If
                End If
            End If
            End If
            ' Sets the outer poll rate. When no shuttle is active, or bolInRWData is set, the loop
            ' wakes every 100 ms to re-check the flags.
            System.Threading.Thread.Sleep(100)
        End While
    End Sub

#End Region

End Class
