Imports System.Threading
Partial Friend Class fouraxisoperate34
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Background loop for the Z slot. Each pass issues at most one leg of a two-leg repeat cycle,
    ''' then waits. In absolute mode the legs alternate between two targets; in relative mode the
    ''' axis moves by a distance and back. The card call depends on Curve_Mode and on whether the
    ''' deceleration values equal the acceleration values.
    ''' </summary>
    Public Sub Thread_repeat_mode_2()
        '循环模式
        Dim test_position As Double
        ' test_position receives the get_position reading used by repeat mode 1 absolute legs, and
        ' position receives the get_command reading used by repeat mode 2 absolute legs. Both are
        ' declared outside the loop, so a value survives from one pass to the next. Each branch
        ' still reads the card again just before comparing, so a stale value is never what decides
        ' a direction.
        Dim position As Double
        ' There is no exit condition; the loop runs until the thread itself is ended.
        While (1)
            ' While this flag is True, the pass issues nothing and only sleeps.
            If bolInRWData = False Then
                ' Only slot 2 (Z) is served. in_move, intSelectedIndexa and intChoiceAxisNoa are
                ' indexed by this slot, but every motion parameter is indexed by the card axis
                ' number intChoiceAxisNoa(2). Each set of arrays must be long enough for its own
                ' index.
                Dim k As Integer = 2 'Z
                ' Only 1 starts legs; any other value leaves the axis idle. The toggles are not
                ' reset here, so the next start resumes at the phase where the last one stopped.
                If in_move(k) = 1 Then
                    ' 0 selects absolute legs between OM_Position1 and OM_Position2, and 1 selects
                    ' relative legs of OM_Distance. Any other value issues nothing.
                    If intSelectedIndexa(k) = 0 Then
                        ' Mode 1 starts with Position1 and mode 2 with Position2. Any other value
                        ' issues nothing, though the loop keeps polling.
                        If ABSOLUTE_Move_Repeat_Mode(intChoiceAxisNoa(k)) = 1 Then
                            ' switch5 is the phase toggle for repeat mode 1, and the relative
                            ' branch below uses the same field. Here, False means the Position1
                            ' leg. Because the field is shared, switching intSelectedIndexa from 0
                            ' to 1 mid-cycle makes the relative path continue from the phase the
                            ' absolute path left. After a Position1 leg, switch5 is True, so the
                            ' next relative leg is -OM_Distance. bolInRWData and in_move(k) are
                            ' read once at the top of a pass, so a change made during the pass
                            ' takes effect on the following pass.
                            If switch5 = False Then
                                ' 0 selects the linear profile; any other Byte value selects
                                ' S-curve.
                                If Curve_Mode(intChoiceAxisNoa(k)) = 0 Then
                                    ' This is an exact Double comparison. Acceleration 20000 with
                                    ' deceleration 20000 gives the symmetric a_move, but 20000
                                    ' against 20000.5 already switches to ta_move with both
                                    ' values.
                                    If MP_Deceleration(intChoiceAxisNoa(k)) = MP_Acceleration(intChoiceAxisNoa(k)) Then
                                        ' Example: with OM_Position1 = 1000, a reading of 250
                                        ' makes the comparison true and 1 is recorded. A reading
                                        ' of 1200 makes it false and -1 is recorded.
                                        Call Pci_8134.get_position(intChoiceAxisNoa(k), test_position)
                                        ' The direction is taken from the reading before the leg
                                        ' is issued, and the comparison is strict. If the axis
                                        ' already reads exactly Position1, the recorded direction
                                        ' is -1 even though no travel is needed.
                                        If OM_Position1(intChoiceAxisNoa(k)) > test_position Then '运动方向为正时，（方便位置锁定）
                                            ' move_direction is indexed by card axis number, like
                                            ' the motion parameters, not by slot k. It is written
                                            ' before the card call, so it already holds the new
                                            ' leg's direction when the move is issued.
                                            move_direction(intChoiceAxisNoa(k)) = 1
                                        Else                                                       '运动方向为负时
                                            ' The Else covers a target below the reading as well
                                            ' as a target equal to it. Only a strictly greater
                                            ' target counts as a positive direction.
                                            move_direction(intChoiceAxisNoa(k)) = -1
                                        End If
                                        ' a_move takes the axis, the absolute target, start
                                        ' velocity, maximum velocity and a single acceleration
                                        ' value. No separate deceleration is needed, because this
                                        ' branch is reached only when deceleration equals
                                        ' acceleration.
                                        Call Pci_8134.a_move(intChoiceAxisNoa(k), CDbl(OM_Position1(intChoiceAxisNoa(k))), CDbl(MP_Start_vel(intChoiceAxisNoa(k))), CDbl(MP_Max_vel(intChoiceAxisNoa(k))), CDbl(MP_Acceleration(intChoiceAxisNoa(k))))
                                    Else
                                        ' The unequal-ramp branch repeats the same reading and
                                        ' direction steps, and only the card call below differs. A
                                        ' change to the direction rule has to be made in every
                                        ' copy of this block across both targets and all profiles.
                                        Call Pci_8134.get_position(intChoiceAxisNoa(k), test_position)
                                        If OM_Position1(intChoiceAxisNoa(k)) > test_position Then
                                            move_direction(intChoiceAxisNoa(k)) = 1
                                        Else
                                            ' The recorded direction depends only on the target
                                            ' and the reading, never on which profile call
                                            ' follows.
                                            move_direction(intChoiceAxisNoa(k)) = -1
                                        End If
                                        ' Negative entries are passed as their magnitude: an
                                        ' acceleration of -30000 becomes 30000.
                                        Call Pci_8134.ta_move(intChoiceAxisNoa(k), CDbl(OM_Position1(intChoiceAxisNoa(k))), CDbl(MP_Start_vel(intChoiceAxisNoa(k))), CDbl(MP_Max_vel(intChoiceAxisNoa(k))), System.Math.Abs(CDbl(MP_Acceleration(intChoiceAxisNoa(k)))), System.Math.Abs(CDbl(MP_Deceleration(intChoiceAxisNoa(k)))))
                                    End If
                                Else
                                    ' Both pairs must match exactly to get the symmetric s_move.
                                    ' Acceleration 50000 and deceleration 50000, with
                                    ' S-acceleration 1000 and S-deceleration 2000, goes to
                                    ' tas_move.
                                    If MP_Deceleration(intChoiceAxisNoa(k)) = MP_Acceleration(intChoiceAxisNoa(k)) And MP_S_Deceleration(intChoiceAxisNoa(k)) = MP_S_Acceleration(intChoiceAxisNoa(k)) Then
                                        ' When S-curve is selected and both pairs match, the
                                        ' symmetric S-profile call below is used. The reading and
                                        ' direction steps are the same as in the linear branches.
                                        Call Pci_8134.get_position(intChoiceAxisNoa(k), test_position)
                                        If OM_Position1(intChoiceAxisNoa(k)) > test_position Then
                                            move_direction(intChoiceAxisNoa(k)) = 1
                                        Else
                                            move_direction(intChoiceAxisNoa(k)) = -1
                                        End If
                                        ' s_move gets the axis, target, start and maximum
                                        ' velocity, then the magnitudes of acceleration and
                                        ' S-acceleration. The deceleration pair is not passed,
                                        ' since on this branch it equals the acceleration pair.
                                        Call Pci_8134.s_move(intChoiceAxisNoa(k), CDbl(OM_Position1(intChoiceAxisNoa(k))), CDbl(MP_Start_vel(intChoiceAxisNoa(k))), CDbl(MP_Max_vel(intChoiceAxisNoa(k))), System.Math.Abs(CDbl(MP_Acceleration(intChoiceAxisNoa(k)))), System.Math.Abs(CDbl(MP_S_Acceleration(intChoiceAxisNoa(k)))))
                                    Else
                                        ' This branch takes every S-curve case where either pair
                                        ' differs, including the case where only the two S values
                                        ' differ.
                                        Call Pci_8134.get_position(intChoiceAxisNoa(k), test_position)
                                        If OM_Position1(intChoiceAxisNoa(k)) > test_position Then
                                            move_direction(intChoiceAxisNoa(k)) = 1
                                        Else
                                            move_direction(intChoiceAxisNoa(k)) = -1
                                        End If
                                        ' tas_move receives four magnitudes in this order:
                                        ' acceleration, S-acceleration, deceleration,
                                        ' S-deceleration. All four are plain Doubles, so a swapped
                                        ' order would still compile.
                                        Call Pci_8134.tas_move(intChoiceAxisNoa(k), CDbl(OM_Position1(intChoiceAxisNoa(k))), CDbl(MP_Start_vel(intChoiceAxisNoa(k))), CDbl(MP_Max_vel(intChoiceAxisNoa(k))), System.Math.Abs(CDbl(MP_Acceleration(intChoiceAxisNoa(k)))), System.Math.Abs(CDbl(MP_S_Acceleration(intChoiceAxisNoa(k)))), System.Math.Abs(CDbl(MP_Deceleration(intChoiceAxisNoa(k)))), System.Math.Abs(CDbl(MP_S_Deceleration(intChoiceAxisNoa(k)))))
                                    End If
                                End If
                                ' The toggle flips only after the leg is issued, so the next pass
                                ' takes the other target.
                                switch5 = True
                                ' in_move is read again, so if it has been cleared since the check
                                ' above, the dwell is skipped.
                                If in_move(k) = 1 Then
                                    ' The dwell is in milliseconds, and nothing here waits for the
                                    ' issued move to finish. The next leg follows after MP_Delay
                                    ' plus the 100 ms poll. CInt rounds half to even (2.5 becomes
                                    ' 2, 3.5 becomes 4). A value beyond Int32 range throws
                                    ' OverflowException. -1 blocks forever, and other negative
                                    ' values make Thread.Sleep throw. Nothing in this method
                                    ' catches these exceptions.
                                    Thread.Sleep(CInt(MP_Delay(intChoiceAxisNoa(k))))
                                End If
                            Else
                                ' This is the second leg of mode 1. switch5 is True after a
                                ' Position1 leg, so the same profile selection now runs against
                                ' OM_Position2. Curve_Mode and the ramp values are read again
                                ' here, so a setting changed between legs applies from this leg
                                ' on.
                                If Curve_Mode(intChoiceAxisNoa(k)) = 0 Then
                                    If MP_Deceleration(intChoiceAxisNoa(k)) = MP_Acceleration(intChoiceAxisNoa(k)) Then
                                        Call Pci_8134.get_position(intChoiceAxisNoa(k), test_position)
                                        ' Example: with OM_Position2 = 5000, a reading of 1000
                                        ' records 1, and a reading of exactly 5000 records -1.
                                        If OM_Position2(intChoiceAxisNoa(k)) > test_position Then
                                            move_direction(intChoiceAxisNoa(k)) = 1
                                        Else
                                            move_direction(intChoiceAxisNoa(k)) = -1
                                        End If
                                        ' Apart from the target, the arguments match the Position1
                                        ' call. Both legs of a cycle therefore use the speed and
                                        ' ramp settings as they stand when each leg is issued.
                                        Call Pci_8134.a_move(intChoiceAxisNoa(k), CDbl(OM_Position2(intChoiceAxisNoa(k))), CDbl(MP_Start_vel(intChoiceAxisNoa(k))), CDbl(MP_Max_vel(intChoiceAxisNoa(k))), CDbl(MP_Acceleration(intChoiceAxisNoa(k))))
                                    Else
                                        Call Pci_8134.get_position(intChoiceAxisNoa(k), test_position)
                                        If OM_Position2(intChoiceAxisNoa(k)) > test_position Then
                                            move_direction(intChoiceAxisNoa(k)) = 1
                                        Else
                                            move_direction(intChoiceAxisNoa(k)) = -1
                                        End If
                                        ' Here too both ramp magnitudes are passed, the
                                        ' acceleration first and the deceleration second.
                                        Call Pci_8134.ta_move(intChoiceAxisNoa(k), CDbl(OM_Position2(intChoiceAxisNoa(k))), CDbl(MP_Start_vel(intChoiceAxisNoa(k))), CDbl(MP_Max_vel(intChoiceAxisNoa(k))), System.Math.Abs(CDbl(MP_Acceleration(intChoiceAxisNoa(k)))), System.Math.Abs(CDbl(MP_Deceleration(intChoiceAxisNoa(k)))))
                                    End If
                                Else
                                    ' The And evaluates both comparisons. Both must hold for the
                                    ' symmetric S-profile.
                                    If MP_Deceleration(intChoiceAxisNoa(k)) = MP_Acceleration(intChoiceAxisNoa(k)) And MP_S_Deceleration(intChoiceAxisNoa(k)) = MP_S_Acceleration(intChoiceAxisNoa(k)) Then
                                        Call Pci_8134.get_position(intChoiceAxisNoa(k), test_position)
                                        If OM_Position2(intChoiceAxisNoa(k)) > test_position Then
                                            move_direction(intChoiceAxisNoa(k)) = 1
                                        Else
                                            move_direction(intChoiceAxisNoa(k)) = -1
                                        End If
                                        Call Pci_8134.s_move(intChoiceAxisNoa(k), CDbl(OM_Position2(intChoiceAxisNoa(k))), CDbl(MP_Start_vel(intChoiceAxisNoa(k))), CDbl(MP_Max_vel(intChoiceAxisNoa(k))), System.Math.Abs(CDbl(MP_Acceleration(intChoiceAxisNoa(k)))), System.Math.Abs(CDbl(MP_S_Acceleration(intChoiceAxisNoa(k)))))
                                    Else
                                        Call Pci_8134.get_position(intChoiceAxisNoa(k), test_position)
                                        If OM_Position2(intChoiceAxisNoa(k)) > test_position Then
                                            move_direction(intChoiceAxisNoa(k)) = 1
                                        Else
                                            move_direction(intChoiceAxisNoa(k)) = -1
                                        End If
                                        ' This is the fully asymmetric S-profile toward Position2,
                                        ' with the same argument order as the Position1 call.
                                        Call Pci_8134.tas_move(intChoiceAxisNoa(k), CDbl(OM_Position2(intChoiceAxisNoa(k))), CDbl(MP_Start_vel(intChoiceAxisNoa(k))), CDbl(MP_Max_vel(intChoiceAxisNoa(k))), System.Math.Abs(CDbl(MP_Acceleration(intChoiceAxisNoa(k)))), System.Math.Abs(CDbl(MP_S_Acceleration(intChoiceAxisNoa(k)))), System.Math.Abs(CDbl(MP_Deceleration(intChoiceAxisNoa(k)))), System.Math.Abs(CDbl(MP_S_Deceleration(intChoiceAxisNoa(k)))))
                                    End If
                                End If
                                ' Resetting switch5 closes the two-pass cycle. With MP_Delay at
                                ' 500, the sequence is a Position1 leg, at least 600 ms counting
                                ' the 100 ms poll, a Position2 leg, another 600 ms or more, then
                                ' Position1 again.
                                switch5 = False
                                ' This is the same re-check as after the first leg. If in_move(k)
                                ' was cleared during the card call, the loop goes straight to the
                                ' 100 ms poll and then issues no further legs.
                                If in_move(k) = 1 Then
                                    ' Each dwell reads MP_Delay at that moment, so a new delay
                                    ' takes effect from the next leg.
                                    Thread.Sleep(CInt(MP_Delay(intChoiceAxisNoa(k))))
                                End If
                            End If
                        ElseIf ABSOLUTE_Move_Repeat_Mode(intChoiceAxisNoa(k)) = 2 Then
                            ' Repeat mode 2 uses switch6, a toggle separate from switch5, so each
                            ' mode keeps its own phase. Switching between modes 1 and 2 resumes
                            ' each one where it last stopped. Here, False means the Position2 leg,
                            ' which reverses mode 1's order.
                            If switch6 = False Then
                                If Curve_Mode(intChoiceAxisNoa(k)) = 0 Then
                                    If MP_Deceleration(intChoiceAxisNoa(k)) = MP_Acceleration(intChoiceAxisNoa(k)) Then
                                        ' Repeat mode 2 compares against get_command, while mode 1
                                        ' uses get_position. The recorded direction can differ
                                        ' between the modes whenever those two readings differ
                                        ' near the target.
                                        Call Pci_8134.get_command(intChoiceAxisNoa(k), position)
                                        ' Example: with OM_Position2 = 5000, a command reading of
                                        ' 4999.5 records 1, and a reading equal to 5000 records
                                        ' -1.
                                        If OM_Position2(intChoiceAxisNoa(k)) > position Then
                                            move_direction(intChoiceAxisNoa(k)) = 1
                                        Else
                                            move_direction(intChoiceAxisNoa(k)) = -1
                                        End If
                                        ' This call and its siblings pass the same argument list
                                        ' as in mode 1. Only the reading used for the direction
                                        ' differs between the modes.
                                        Call Pci_8134.a_move(intChoiceAxisNoa(k), CDbl(OM_Position2(intChoiceAxisNoa(k))), CDbl(MP_Start_vel(intChoiceAxisNoa(k))), CDbl(MP_Max_vel(intChoiceAxisNoa(k))), CDbl(MP_Acceleration(intChoiceAxisNoa(k))))
                                    Else
                                        ' The unequal-ramp branch takes the command reading in the
                                        ' same way before calling ta_move.
                                        Call Pci_8134.get_command(intChoiceAxisNoa(k), position)
                                        If OM_Position2(intChoiceAxisNoa(k)) > position Then
                                            move_direction(intChoiceAxisNoa(k)) = 1
                                        Else
                                            move_direction(intChoiceAxisNoa(k)) = -1
                                        End If
                                        Call Pci_8134.ta_move(intChoiceAxisNoa(k), CDbl(OM_Position2(intChoiceAxisNoa(k))), CDbl(MP_Start_vel(intChoiceAxisNoa(k))), CDbl(MP_Max_vel(intChoiceAxisNoa(k))), System.Math.Abs(CDbl(MP_Acceleration(intChoiceAxisNoa(k)))), System.Math.Abs(CDbl(MP_Deceleration(intChoiceAxisNoa(k)))))
                                    End If
                                Else
                                    ' The S-curve selection in mode 2 follows the same two-pair
                                    ' rule as in mode 1.
                                    If MP_Deceleration(intChoiceAxisNoa(k)) = MP_Acceleration(intChoiceAxisNoa(k)) And MP_S_Deceleration(intChoiceAxisNoa(k)) = MP_S_Acceleration(intChoiceAxisNoa(k)) Then
                                        Call Pci_8134.get_command(intChoiceAxisNoa(k), position)
                                        If OM_Position2(intChoiceAxisNoa(k)) > position Then
                                            move_direction(intChoiceAxisNoa(k)) = 1
                                        Else
                                            move_direction(intChoiceAxisNoa(k)) = -1
                                        End If
                                        Call Pci_8134.s_move(intChoiceAxisNoa(k), CDbl(OM_Position2(intChoiceAxisNoa(k))), CDbl(MP_Start_vel(intChoiceAxisNoa(k))), CDbl(MP_Max_vel(intChoiceAxisNoa(k))), System.Math.Abs(CDbl(MP_Acceleration(intChoiceAxisNoa(k)))), System.Math.Abs(CDbl(MP_S_Acceleration(intChoiceAxisNoa(k)))))
                                    Else
                                        Call Pci_8134.get_command(intChoiceAxisNoa(k), position)
                                        If OM_Position2(intChoiceAxisNoa(k)) > position Then
                                            move_direction(intChoiceAxisNoa(k)) = 1
                                        Else
                                            move_direction(intChoiceAxisNoa(k)) = -1
                                        End If
                                        ' The fully asymmetric S-profile toward Position2 takes
                                        ' four ramp magnitudes in the same order as everywhere
                                        ' else.
                                        Call Pci_8134.tas_move(intChoiceAxisNoa(k), CDbl(OM_Position2(intChoiceAxisNoa(k))), CDbl(MP_Start_vel(intChoiceAxisNoa(k))), CDbl(MP_Max_vel(intChoiceAxisNoa(k))), System.Math.Abs(CDbl(MP_Acceleration(intChoiceAxisNoa(k)))), System.Math.Abs(CDbl(MP_S_Acceleration(intChoiceAxisNoa(k)))), System.Math.Abs(CDbl(MP_Deceleration(intChoiceAxisNoa(k)))), System.Math.Abs(CDbl(MP_S_Deceleration(intChoiceAxisNoa(k)))))
                                    End If
                                End If
                                ' After the Position2 leg, switch6 flips so the next mode 2 pass
                                ' targets Position1.
                                switch6 = True
                                If in_move(k) = 1 Then
                                    Thread.Sleep(CInt(MP_Delay(intChoiceAxisNoa(k))))
                                End If
                            Else
                                ' This is the second mode 2 leg. The selection tree is unchanged,
                                ' but the target is OM_Position1.
                                If Curve_Mode(intChoiceAxisNoa(k)) = 0 Then
                                    If MP_Deceleration(intChoiceAxisNoa(k)) = MP_Acceleration(intChoiceAxisNoa(k)) Then
                                        Call Pci_8134.get_command(intChoiceAxisNoa(k), position)
                                        ' Example: with OM_Position1 = 0 and a command reading of
                                        ' 5000, the comparison is false and -1 is recorded for the
                                        ' return toward Position1.
                                        If OM_Position1(intChoiceAxisNoa(k)) > position Then
                                            move_direction(intChoiceAxisNoa(k)) = 1
                                        Else
                                            move_direction(intChoiceAxisNoa(k)) = -1
                                        End If
                                        ' The target is Position1 for this leg. The acceleration
                                        ' is passed through CDbl, as in the other a_move calls.
                                        Call Pci_8134.a_move(intChoiceAxisNoa(k), CDbl(OM_Position1(intChoiceAxisNoa(k))), CDbl(MP_Start_vel(intChoiceAxisNoa(k))), CDbl(MP_Max_vel(intChoiceAxisNoa(k))), CDbl(MP_Acceleration(intChoiceAxisNoa(k))))
                                    Else
                                        Call Pci_8134.get_command(intChoiceAxisNoa(k), position)
                                        If OM_Position1(intChoiceAxisNoa(k)) > position Then
                                            move_direction(intChoiceAxisNoa(k)) = 1
                                        Else
                                            move_direction(intChoiceAxisNoa(k)) = -1
                                        End If
                                        Call Pci_8134.ta_move(intChoiceAxisNoa(k), CDbl(OM_Position1(intChoiceAxisNoa(k))), CDbl(MP_Start_vel(intChoiceAxisNoa(k))), CDbl(MP_Max_vel(intChoiceAxisNoa(k))), System.Math.Abs(CDbl(MP_Acceleration(intChoiceAxisNoa(k)))), System.Math.Abs(CDbl(MP_Deceleration(intChoiceAxisNoa(k)))))
                                    End If
                                Else
                                    ' This is the two-pair check again, this time for the
                                    ' Position1 leg of mode 2.
                                    If MP_Deceleration(intChoiceAxisNoa(k)) = MP_Acceleration(intChoiceAxisNoa(k)) And MP_S_Deceleration(intChoiceAxisNoa(k)) = MP_S_Acceleration(intChoiceAxisNoa(k)) Then
                                        Call Pci_8134.get_command(intChoiceAxisNoa(k), position)
                                        If OM_Position1(intChoiceAxisNoa(k)) > position Then
                                            move_direction(intChoiceAxisNoa(k)) = 1
                                        Else
                                            move_direction(intChoiceAxisNoa(k)) = -1
                                        End If
                                        Call Pci_8134.s_move(intChoiceAxisNoa(k), CDbl(OM_Position1(intChoiceAxisNoa(k))), CDbl(MP_Start_vel(intChoiceAxisNoa(k))), CDbl(MP_Max_vel(intChoiceAxisNoa(k))), System.Math.Abs(CDbl(MP_Acceleration(intChoiceAxisNoa(k)))), System.Math.Abs(CDbl(MP_S_Acceleration(intChoiceAxisNoa(k)))))
                                    Else
                                        Call Pci_8134.get_command(intChoiceAxisNoa(k), position)
                                        If OM_Position1(intChoiceAxisNoa(k)) > position Then
                                            move_direction(intChoiceAxisNoa(k)) = 1
                                        Else
                                            move_direction(intChoiceAxisNoa(k)) = -1
                                        End If
                                        ' Asymmetric S-profile toward Position1: acceleration,
                                        ' S-acceleration, deceleration, S-deceleration, each as a
                                        ' magnitude.
                                        Call Pci_8134.tas_move(intChoiceAxisNoa(k), CDbl(OM_Position1(intChoiceAxisNoa(k))), CDbl(MP_Start_vel(intChoiceAxisNoa(k))), CDbl(MP_Max_vel(intChoiceAxisNoa(k))), System.Math.Abs(CDbl(MP_Acceleration(intChoiceAxisNoa(k)))), System.Math.Abs(CDbl(MP_S_Acceleration(intChoiceAxisNoa(k)))), System.Math.Abs(CDbl(MP_Deceleration(intChoiceAxisNoa(k)))), System.Math.Abs(CDbl(MP_S_Deceleration(intChoiceAxisNoa(k)))))
                                    End If
                                End If
                                ' Clearing switch6 makes the next mode 2 pass return to Position2,
                                ' so the order is Position2, Position1, Position2 and so on.
                                switch6 = False
                                If in_move(k) = 1 Then
                                    ' The dwell for this leg, like every other, is skipped when
                                    ' in_move(k) no longer equals 1.
                                    Thread.Sleep(CInt(MP_Delay(intChoiceAxisNoa(k))))
                                End If
                            End If
                        End If
                    ElseIf intSelectedIndexa(k) = 1 Then 'Z轴相对运动
                        ' Relative repeat mode 1 shares switch5 with the absolute branch. The same
                        ' mode value 1 means the +OM_Distance leg comes first here.
                        If ABSOLUTE_Move_Repeat_Mode(intChoiceAxisNoa(k)) = 1 Then
                            If switch5 = False Then
                                If Curve_Mode(intChoiceAxisNoa(k)) = 0 Then
                                    ' With equal ramps, r_move is used with a single acceleration
                                    ' magnitude. Unequal ramps select t_move, which takes both
                                    ' values.
                                    If MP_Deceleration(intChoiceAxisNoa(k)) = MP_Acceleration(intChoiceAxisNoa(k)) Then
                                        ' Relative legs take their direction from the sign of
                                        ' OM_Distance, not from a position reading. A zero
                                        ' distance records -1 on this +distance leg.
                                        If CDbl(OM_Distance(intChoiceAxisNoa(k))) > 0 Then                 '运动方向为正时，（方便位置锁定）
                                            move_direction(intChoiceAxisNoa(k)) = 1
                                        Else                                                       '运动方向为负时
                                            move_direction(intChoiceAxisNoa(k)) = -1
                                        End If
                                        ' The *1 and *-1 factors give each leg its sign. Both legs
                                        ' use the same OM_Distance, so they cancel exactly: with
                                        ' 2000, the legs are +2000 then -2000.
                                        Call Pci_8134.r_move(intChoiceAxisNoa(k), CDbl((OM_Distance(intChoiceAxisNoa(k))) * 1), CDbl(MP_Start_vel(intChoiceAxisNoa(k))), CDbl(MP_Max_vel(intChoiceAxisNoa(k))), System.Math.Abs(CDbl(MP_Acceleration(intChoiceAxisNoa(k)))))
                                    Else
                                        ' Example: with OM_Distance = -2000, this outgoing leg
                                        ' moves -2000 and records -1. The return leg then moves
                                        ' +2000 and records 1.
                                        If CDbl(OM_Distance(intChoiceAxisNoa(k))) > 0 Then                     '运动方向为正时，（方便位置锁定）
                                            move_direction(intChoiceAxisNoa(k)) = 1
                                        Else                                                       '运动方向为负时
                                            move_direction(intChoiceAxisNoa(k)) = -1
                                        End If
                                        ' t_move takes the axis, the signed distance, start and
                                        ' maximum velocity, then acceleration and deceleration in
                                        ' that order.
                                        Call Pci_8134.t_move(intChoiceAxisNoa(k), CDbl((OM_Distance(intChoiceAxisNoa(k))) * 1), CDbl(MP_Start_vel(intChoiceAxisNoa(k))), CDbl(MP_Max_vel(intChoiceAxisNoa(k))), CDbl(MP_Acceleration(intChoiceAxisNoa(k))), CDbl(MP_Deceleration(intChoiceAxisNoa(k))))
                                    End If
                                Else
                                    ' On the S-curve side there is no ramp comparison at all, so
                                    ' the direction step sits directly under the Curve_Mode test.
                                    If CDbl(OM_Distance(intChoiceAxisNoa(k))) > 0 Then                         '运动方向为正时，（方便位置锁定）
                                        move_direction(intChoiceAxisNoa(k)) = 1
                                    Else                                                       '运动方向为负时
                                        move_direction(intChoiceAxisNoa(k)) = -1
                                    End If
                                    ' The relative S-curve path has no deceleration comparison.
                                    ' rs_move receives only acceleration and S-acceleration,
                                    ' whatever the deceleration settings are.
                                    Call Pci_8134.rs_move(intChoiceAxisNoa(k), CDbl((OM_Distance(intChoiceAxisNoa(k))) * 1), CDbl(MP_Start_vel(intChoiceAxisNoa(k))), CDbl(MP_Max_vel(intChoiceAxisNoa(k))), System.Math.Abs(CDbl(MP_Acceleration(intChoiceAxisNoa(k)))), System.Math.Abs(CDbl(MP_S_Acceleration(intChoiceAxisNoa(k)))))
                                End If
                                ' Setting switch5 makes the next mode 1 pass run the return leg by
                                ' -OM_Distance.
                                switch5 = True
                                If in_move(k) = 1 Then
                                    Thread.Sleep(CInt(MP_Delay(intChoiceAxisNoa(k))))
                                End If
                            Else
                                ' This is the return leg of relative mode 1. It uses the same
                                ' profile selection with the distance negated.
                                If Curve_Mode(intChoiceAxisNoa(k)) = 0 Then
                                    If MP_Deceleration(intChoiceAxisNoa(k)) = MP_Acceleration(intChoiceAxisNoa(k)) Then
                                        ' This return leg moves by -OM_Distance, so its recorded
                                        ' direction is the opposite of the outgoing leg. A zero
                                        ' distance records +1 here.
                                        If CDbl(OM_Distance(intChoiceAxisNoa(k))) > 0 Then
                                            move_direction(intChoiceAxisNoa(k)) = -1
                                        Else
                                            move_direction(intChoiceAxisNoa(k)) = 1
                                        End If
                                        ' OM_Distance is read again for this leg. If it changes
                                        ' from 2000 to 1500 between legs, the cycle moves +2000
                                        ' then -1500, and the axis ends 500 further along. The
                                        ' legs cancel only while the value stays the same.
                                        Call Pci_8134.r_move(intChoiceAxisNoa(k), CDbl((OM_Distance(intChoiceAxisNoa(k))) * -1), CDbl(MP_Start_vel(intChoiceAxisNoa(k))), CDbl(MP_Max_vel(intChoiceAxisNoa(k))), System.Math.Abs(CDbl(MP_Acceleration(intChoiceAxisNoa(k)))))
                                    Else
                                        ' The direction is inverted on this leg, just as in the
                                        ' r_move branch above.
                                        If CDbl(OM_Distance(intChoiceAxisNoa(k))) > 0 Then
                                            move_direction(intChoiceAxisNoa(k)) = -1
                                        Else
                                            move_direction(intChoiceAxisNoa(k)) = 1
                                        End If
                                        ' The negated distance goes to t_move together with both
                                        ' ramp values.
                                        Call Pci_8134.t_move(intChoiceAxisNoa(k), CDbl((OM_Distance(intChoiceAxisNoa(k))) * -1), CDbl(MP_Start_vel(intChoiceAxisNoa(k))), CDbl(MP_Max_vel(intChoiceAxisNoa(k))), CDbl(MP_Acceleration(intChoiceAxisNoa(k))), CDbl(MP_Deceleration(intChoiceAxisNoa(k))))
                                    End If
                                Else
                                    ' With a distance of zero, this return leg records 1, the
                                    ' opposite of the outgoing leg's -1.
                                    If CDbl(OM_Distance(intChoiceAxisNoa(k))) > 0 Then
                                        move_direction(intChoiceAxisNoa(k)) = -1
                                    Else
                                        move_direction(intChoiceAxisNoa(k)) = 1
                                    End If
                                    ' rs_move receives the negated distance and the two
                                    ' acceleration magnitudes, and nothing else.
                                    Call Pci_8134.rs_move(intChoiceAxisNoa(k), CDbl((OM_Distance(intChoiceAxisNoa(k))) * -1), CDbl(MP_Start_vel(intChoiceAxisNoa(k))), CDbl(MP_Max_vel(intChoiceAxisNoa(k))), System.Math.Abs(CDbl(MP_Acceleration(intChoiceAxisNoa(k)))), System.Math.Abs(CDbl(MP_S_Acceleration(intChoiceAxisNoa(k)))))
                                End If
                                ' Clearing switch5 makes the next relative mode 1 pass move by
                                ' +OM_Distance again.
                                switch5 = False
                                If in_move(k) = 1 Then
                                    Thread.Sleep(CInt(MP_Delay(intChoiceAxisNoa(k))))
                                End If
                            End If
                        ElseIf ABSOLUTE_Move_Repeat_Mode(intChoiceAxisNoa(k)) = 2 Then
                            ' Relative repeat mode 2 uses switch6, shared with absolute mode 2.
                            ' Here, False selects the negative leg first, the reverse of mode 1.
                            If switch6 = False Then
                                If Curve_Mode(intChoiceAxisNoa(k)) = 0 Then
                                    If MP_Deceleration(intChoiceAxisNoa(k)) = MP_Acceleration(intChoiceAxisNoa(k)) Then
                                        ' A positive distance records -1 because this leg moves by
                                        ' its negation. A zero distance records 1.
                                        If CDbl(OM_Distance(intChoiceAxisNoa(k))) > 0 Then
                                            move_direction(intChoiceAxisNoa(k)) = -1
                                        Else
                                            move_direction(intChoiceAxisNoa(k)) = 1
                                        End If
                                        ' Mode 2 starts with the negative leg. With OM_Distance =
                                        ' 2000, it moves -2000 first and records -1, then moves
                                        ' +2000 and records 1.
                                        Call Pci_8134.r_move(intChoiceAxisNoa(k), CDbl((OM_Distance(intChoiceAxisNoa(k))) * -1), CDbl(MP_Start_vel(intChoiceAxisNoa(k))), CDbl(MP_Max_vel(intChoiceAxisNoa(k))), System.Math.Abs(CDbl(MP_Acceleration(intChoiceAxisNoa(k)))))
                                    Else
                                        ' The unequal-ramp case records the direction the same way
                                        ' before calling t_move.
                                        If CDbl(OM_Distance(intChoiceAxisNoa(k))) > 0 Then                     '运动方向为正时，（方便位置锁定）
                                            move_direction(intChoiceAxisNoa(k)) = -1
                                        Else                                                       '运动方向为负时
                                            move_direction(intChoiceAxisNoa(k)) = 1
                                        End If
                                        ' t_move receives -OM_Distance with acceleration and then
                                        ' deceleration.
                                        Call Pci_8134.t_move(intChoiceAxisNoa(k), CDbl((OM_Distance(intChoiceAxisNoa(k))) * -1), CDbl(MP_Start_vel(intChoiceAxisNoa(k))), CDbl(MP_Max_vel(intChoiceAxisNoa(k))), CDbl(MP_Acceleration(intChoiceAxisNoa(k))), CDbl(MP_Deceleration(intChoiceAxisNoa(k))))
                                    End If
                                Else
                                    ' The S-curve branch has no ramp comparison here either, and
                                    ' the direction logic is the same as in the linear branches.
                                    If CDbl(OM_Distance(intChoiceAxisNoa(k))) > 0 Then
                                        move_direction(intChoiceAxisNoa(k)) = -1
                                    Else
                                        move_direction(intChoiceAxisNoa(k)) = 1
                                    End If
                                    ' The first leg of mode 2 on the S-curve side also moves by
                                    ' -OM_Distance.
                                    Call Pci_8134.rs_move(intChoiceAxisNoa(k), CDbl((OM_Distance(intChoiceAxisNoa(k))) * -1), CDbl(MP_Start_vel(intChoiceAxisNoa(k))), CDbl(MP_Max_vel(intChoiceAxisNoa(k))), System.Math.Abs(CDbl(MP_Acceleration(intChoiceAxisNoa(k)))), System.Math.Abs(CDbl(MP_S_Acceleration(intChoiceAxisNoa(k)))))
                                End If
                                ' Setting switch6 makes the next mode 2 pass move by +OM_Distance.
                                switch6 = True
                                If in_move(k) = 1 Then
                                    Thread.Sleep(CInt(MP_Delay(intChoiceAxisNoa(k))))
                                End If
                            Else
                                ' This is the second leg of relative mode 2. It moves by
                                ' +OM_Distance with the same profile selection.
                                If Curve_Mode(intChoiceAxisNoa(k)) = 0 Then
                                    If MP_Deceleration(intChoiceAxisNoa(k)) = MP_Acceleration(intChoiceAxisNoa(k)) Then
                                        ' Example: with OM_Distance = 2000, this leg records 1.
                                        ' With -2000 or 0, it records -1.
                                        If CDbl(OM_Distance(intChoiceAxisNoa(k))) > 0 Then
                                            move_direction(intChoiceAxisNoa(k)) = 1
                                        Else
                                            move_direction(intChoiceAxisNoa(k)) = -1
                                        End If
                                        ' r_move gets the positive-signed distance and a single
                                        ' acceleration magnitude.
                                        Call Pci_8134.r_move(intChoiceAxisNoa(k), CDbl((OM_Distance(intChoiceAxisNoa(k))) * 1), CDbl(MP_Start_vel(intChoiceAxisNoa(k))), CDbl(MP_Max_vel(intChoiceAxisNoa(k))), System.Math.Abs(CDbl(MP_Acceleration(intChoiceAxisNoa(k)))))
                                    Else
                                        If CDbl(OM_Distance(intChoiceAxisNoa(k))) > 0 Then                     '运动方向为正时，（方便位置锁定）
                                            move_direction(intChoiceAxisNoa(k)) = 1
                                        Else                                                       '运动方向为负时
                                            move_direction(intChoiceAxisNoa(k)) = -1
                                        End If
                                        ' t_move receives both ramp values together with
                                        ' +OM_Distance.
                                        Call Pci_8134.t_move(intChoiceAxisNoa(k), CDbl((OM_Distance(intChoiceAxisNoa(k))) * 1), CDbl(MP_Start_vel(intChoiceAxisNoa(k))), CDbl(MP_Max_vel(intChoiceAxisNoa(k))), CDbl(MP_Acceleration(intChoiceAxisNoa(k))), CDbl(MP_Deceleration(intChoiceAxisNoa(k))))
                                    End If
                                Else
                                    ' On the S-curve side, the direction again follows the sign of
                                    ' OM_Distance.
                                    If CDbl(OM_Distance(intChoiceAxisNoa(k))) > 0 Then
                                        move_direction(intChoiceAxisNoa(k)) = 1
                                    Else
                                        move_direction(intChoiceAxisNoa(k)) = -1
                                    End If
                                    ' rs_move completes the mode 2 cycle with +OM_Distance.
                                    Call Pci_8134.rs_move(intChoiceAxisNoa(k), CDbl((OM_Distance(intChoiceAxisNoa(k))) * 1), CDbl(MP_Start_vel(intChoiceAxisNoa(k))), CDbl(MP_Max_vel(intChoiceAxisNoa(k))), System.Math.Abs(CDbl(MP_Acceleration(intChoiceAxisNoa(k)))), System.Math.Abs(CDbl(MP_S_Acceleration(intChoiceAxisNoa(k)))))
                                End If
                                ' Clearing switch6 sends the next mode 2 pass back to the
                                ' -OM_Distance leg.
                                switch6 = False
                                If in_move(k) = 1 Then
                                    ' The final dwell of the cycle also waits only on MP_Delay and
                                    ' not on the move itself.
                                    Thread.Sleep(CInt(MP_Delay(intChoiceAxisNoa(k))))
                                End If
                            End If
                        End If
                    End If
                End If
            End If
            ' This runs on every pass, including passes that issue nothing, so an idle loop polls
            ' every 100 ms instead of spinning. It also adds 100 ms between legs.
            Thread.Sleep(100)
        End While

    End Sub


End Class
