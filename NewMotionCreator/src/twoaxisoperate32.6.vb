Imports System.Threading

Partial Friend Class twoaxisoperate32
    Inherits System.Windows.Forms.Form
#Region "Global Variables"

#End Region
    ''' <summary>
    ''' Axis number kept on the form. Each pass of Thread_repeat_mode_1 copies it into a local, so
    ''' the pass sees the value written before that pass began. The moves themselves are addressed
    ''' through intChoiceAxisNoa(t), not through this field.
    ''' </summary>
    Private Thread1_plus As Integer
    ''' <summary>
    ''' Runs forever on a background thread, alternating one axis between two legs. Every parameter
    ''' is read again at the start of each leg, so edits from the form take effect on the next leg
    ''' without locking.
    ''' </summary>
    Public Sub Thread_repeat_mode_1()
        ' Receives the feedback counter from B_8132_get_position in the absolute repeat-mode-1
        ' legs. It keeps its value across passes, but each comparison in those legs comes right
        ' after a fresh read, so no comparison uses an old reading.
        Dim tmp_position_for_change_position_repeat_move As Double
        ' Receives the command counter from B_8132_get_command in the absolute repeat-mode-2 legs.
        ' The relative modes read neither counter, because their direction comes from the sign of
        ' OM_Distance.
        Dim tmp_command_for_change_position_repeat_move As Double
        ' Never exits; the thread must be stopped from outside.
        While (1)
            ' While bolInRWData is True the whole pass is skipped: no move is issued, no switch
            ' flips and no dwell runs. The 100 ms poll still runs, so motion resumes at the same
            ' leg within about 100 ms of the flag clearing. A leg or dwell that has already
            ' started is not interrupted by the flag.
            If bolInRWData = False Then
                ''''''Interface 11 MOVE'''''''''''''
                Dim Thread1_plus1 As Integer = Thread1_plus  ' Axis
                ' Only slot 1 is served.
                Dim t = 1
                ' Clearing in_move(1) stops new legs after the current one, and also skips the
                ' dwell if it is cleared before the leg's dwell check.
                If in_move(t) = 1 Then
                    ' Selector 0 runs absolute legs between two stored positions and 1 runs
                    ' relative legs of OM_Distance. Any other selector, or a repeat mode other
                    ' than 1 or 2, issues nothing, and the pass only sleeps. switch3 serves repeat
                    ' mode 1 in both the absolute and relative branches, and switch4 serves repeat
                    ' mode 2 in both. Changing the selector mid-pair therefore continues at the
                    ' second leg: after an absolute leg to OM_Position1, switching to relative
                    ' next moves by -OM_Distance.
                    If intSelectedIndexa(t) = 0 Then
                        ' Absolute ping-pong. Example: OM_Position1 = 0, OM_Position2 = 50, axis
                        ' at 20: first leg goes to 0 with direction -1, second to 50 with
                        ' direction +1, then it repeats.
                        If ABSOLUTE_Move_Repeat_Mode(intChoiceAxisNoa(t)) = 1 Then
                            ' First leg of repeat mode 1 targets OM_Position1.
                            If switch3 = False Then

                                ' Curve_Mode 0 is trapezoidal; equal acceleration and deceleration
                                ' use the symmetric a_move, otherwise ta_move takes both ramps.
                                If Curve_Mode(intChoiceAxisNoa(t)) = 0 Then
                                    ' The equality is tested on signed values, while ta_move
                                    ' receives magnitudes. So acceleration 2000 with deceleration
                                    ' -2000 takes the ta_move path, with both ramps sent as 2000.
                                    If MP_Deceleration(intChoiceAxisNoa(t)) = MP_Acceleration(intChoiceAxisNoa(t)) Then
                                        ' Mode 1 compares the target with the feedback position
                                        ' counter; mode 2 compares with the command counter. The
                                        ' two can differ while following error or slip exists.
                                        Pci_8132.B_8132_get_position(intChoiceAxisNoa(t), tmp_position_for_change_position_repeat_move)
                                        ' Strict comparison: a target equal to the reading records
                                        ' direction -1.
                                        If OM_Position1(intChoiceAxisNoa(t)) > tmp_position_for_change_position_repeat_move Then
                                            ' Recorded when the target lies above the reading, for
                                            ' example OM_Position1 = 50 against a reading of 20.
                                            move_direction(intChoiceAxisNoa(t)) = 1
                                        Else
                                            ' Covers a target below the reading and also an exact
                                            ' match, for example target 20 with a reading of 20.
                                            move_direction(intChoiceAxisNoa(t)) = -1
                                        End If
                                        ' The acceleration goes to a_move as entered, without
                                        ' Math.Abs, unlike the ta_move, s_move and tas_move calls.
                                        ' Its sign reaches the card unchanged.
                                        Call Pci_8132.B_8132_a_move(intChoiceAxisNoa(t), OM_Position1(intChoiceAxisNoa(t)), MP_Start_vel(intChoiceAxisNoa(t)), MP_Max_vel(intChoiceAxisNoa(t)), MP_Acceleration(intChoiceAxisNoa(t)))
                                    Else
                                        ' This is the same feedback read and direction test as the
                                        ' symmetric branch; only the profile call after it
                                        ' differs.
                                        Pci_8132.B_8132_get_position(intChoiceAxisNoa(t), tmp_position_for_change_position_repeat_move)
                                        If OM_Position1(intChoiceAxisNoa(t)) > tmp_position_for_change_position_repeat_move Then
                                            move_direction(intChoiceAxisNoa(t)) = 1
                                        Else
                                            move_direction(intChoiceAxisNoa(t)) = -1
                                        End If
                                        ' Both ramps pass through Math.Abs, so a negative entry
                                        ' becomes its magnitude. For example, a deceleration of
                                        ' -500 is sent as 500.
                                        Call Pci_8132.B_8132_ta_move(intChoiceAxisNoa(t), OM_Position1(intChoiceAxisNoa(t)), MP_Start_vel(intChoiceAxisNoa(t)), MP_Max_vel(intChoiceAxisNoa(t)), System.Math.Abs(MP_Acceleration(intChoiceAxisNoa(t))), System.Math.Abs(MP_Deceleration(intChoiceAxisNoa(t))))
                                    End If

                                Else

                                    ' Symmetric s_move is used only when both the linear and S
                                    ' ramps match; if either pair differs, tas_move takes all four
                                    ' values.
                                    If MP_Deceleration(intChoiceAxisNoa(t)) = MP_Acceleration(intChoiceAxisNoa(t)) And MP_S_Deceleration(intChoiceAxisNoa(t)) = MP_S_Acceleration(intChoiceAxisNoa(t)) Then
                                        ' Reached when both pairs match on signed values. With
                                        ' acceleration 1000 and S acceleration 200 entered on both
                                        ' sides, s_move receives 1000 and 200.
                                        Pci_8132.B_8132_get_position(intChoiceAxisNoa(t), tmp_position_for_change_position_repeat_move)
                                        If OM_Position1(intChoiceAxisNoa(t)) > tmp_position_for_change_position_repeat_move Then
                                            move_direction(intChoiceAxisNoa(t)) = 1
                                        Else
                                            move_direction(intChoiceAxisNoa(t)) = -1
                                        End If
                                        ' s_move receives only the acceleration pair, so the
                                        ' deceleration values reach the card here only by being
                                        ' equal to them.
                                        Call Pci_8132.B_8132_s_move(intChoiceAxisNoa(t), OM_Position1(intChoiceAxisNoa(t)), MP_Start_vel(intChoiceAxisNoa(t)), MP_Max_vel(intChoiceAxisNoa(t)), System.Math.Abs(MP_Acceleration(intChoiceAxisNoa(t))), System.Math.Abs(MP_S_Acceleration(intChoiceAxisNoa(t))))
                                    Else
                                        ' A mismatch in either pair lands here, for example equal
                                        ' linear ramps but S acceleration 200 against S
                                        ' deceleration 300.
                                        Pci_8132.B_8132_get_position(intChoiceAxisNoa(t), tmp_position_for_change_position_repeat_move)
                                        If OM_Position1(intChoiceAxisNoa(t)) > tmp_position_for_change_position_repeat_move Then
                                            move_direction(intChoiceAxisNoa(t)) = 1
                                        Else
                                            move_direction(intChoiceAxisNoa(t)) = -1
                                        End If
                                        ' tas_move receives the ramps in the order acceleration, S
                                        ' acceleration, deceleration, S deceleration, each through
                                        ' Math.Abs.
                                        Call Pci_8132.B_8132_tas_move(intChoiceAxisNoa(t), OM_Position1(intChoiceAxisNoa(t)), MP_Start_vel(intChoiceAxisNoa(t)), MP_Max_vel(intChoiceAxisNoa(t)), System.Math.Abs(MP_Acceleration(intChoiceAxisNoa(t))), System.Math.Abs(MP_S_Acceleration(intChoiceAxisNoa(t))), System.Math.Abs(MP_Deceleration(intChoiceAxisNoa(t))), System.Math.Abs(MP_S_Deceleration(intChoiceAxisNoa(t))))
                                    End If
                                End If

                                ' Flipped before the dwell, so the next pass moves to the other
                                ' end even if in_move was cleared meanwhile.
                                switch3 = True

                                ' in_move is read again after the move call, so clearing it while
                                ' the call runs skips this dwell. The next pass then finds in_move
                                ' cleared and issues no further leg.
                                If in_move(t) = 1 Then
                                    ' The dwell is in milliseconds. CInt rounds to the nearest
                                    ' integer with ties to even, so 250.5 gives 250 and 251.5
                                    ' gives 252. Thread.Sleep throws on a negative value other
                                    ' than -1, and -1 waits indefinitely.
                                    Thread.Sleep(CInt(MP_Delay(intChoiceAxisNoa(t))))
                                End If
                            Else
                                ' Second leg of repeat mode 1 targets OM_Position2.
                                If Curve_Mode(intChoiceAxisNoa(t)) = 0 Then
                                    ' The second leg mirrors the first with OM_Position2 as the
                                    ' target; the feedback counter is still the reference.
                                    If MP_Deceleration(intChoiceAxisNoa(t)) = MP_Acceleration(intChoiceAxisNoa(t)) Then
                                        Pci_8132.B_8132_get_position(intChoiceAxisNoa(t), tmp_position_for_change_position_repeat_move)
                                        ' Example: OM_Position2 = 50 with the axis reading 0 after
                                        ' the first leg records +1.
                                        If OM_Position2(intChoiceAxisNoa(t)) > tmp_position_for_change_position_repeat_move Then
                                            move_direction(intChoiceAxisNoa(t)) = 1
                                        Else
                                            move_direction(intChoiceAxisNoa(t)) = -1
                                        End If
                                        ' As in the first leg, the acceleration goes to a_move
                                        ' without Math.Abs.
                                        Call Pci_8132.B_8132_a_move(intChoiceAxisNoa(t), OM_Position2(intChoiceAxisNoa(t)), MP_Start_vel(intChoiceAxisNoa(t)), MP_Max_vel(intChoiceAxisNoa(t)), MP_Acceleration(intChoiceAxisNoa(t)))
                                    Else

                                        Pci_8132.B_8132_get_position(intChoiceAxisNoa(t), tmp_position_for_change_position_repeat_move)
                                        If OM_Position2(intChoiceAxisNoa(t)) > tmp_position_for_change_position_repeat_move Then
                                            move_direction(intChoiceAxisNoa(t)) = 1
                                        Else
                                            move_direction(intChoiceAxisNoa(t)) = -1
                                        End If
                                        ' ta_move receives both ramps as magnitudes, the same as
                                        ' in the first leg.
                                        Call Pci_8132.B_8132_ta_move(intChoiceAxisNoa(t), OM_Position2(intChoiceAxisNoa(t)), MP_Start_vel(intChoiceAxisNoa(t)), MP_Max_vel(intChoiceAxisNoa(t)), System.Math.Abs(MP_Acceleration(intChoiceAxisNoa(t))), System.Math.Abs(MP_Deceleration(intChoiceAxisNoa(t))))

                                    End If

                                Else

                                    ' Only the target differs from the matching first-leg branch;
                                    ' the same signed equality chooses between s_move and
                                    ' tas_move.
                                    If MP_Deceleration(intChoiceAxisNoa(t)) = MP_Acceleration(intChoiceAxisNoa(t)) And MP_S_Deceleration(intChoiceAxisNoa(t)) = MP_S_Acceleration(intChoiceAxisNoa(t)) Then
                                        Pci_8132.B_8132_get_position(intChoiceAxisNoa(t), tmp_position_for_change_position_repeat_move)
                                        If OM_Position2(intChoiceAxisNoa(t)) > tmp_position_for_change_position_repeat_move Then
                                            move_direction(intChoiceAxisNoa(t)) = 1
                                        Else
                                            move_direction(intChoiceAxisNoa(t)) = -1
                                        End If
                                        Call Pci_8132.B_8132_s_move(intChoiceAxisNoa(t), OM_Position2(intChoiceAxisNoa(t)), MP_Start_vel(intChoiceAxisNoa(t)), MP_Max_vel(intChoiceAxisNoa(t)), System.Math.Abs(MP_Acceleration(intChoiceAxisNoa(t))), System.Math.Abs(MP_S_Acceleration(intChoiceAxisNoa(t))))
                                    Else
                                        Pci_8132.B_8132_get_position(intChoiceAxisNoa(t), tmp_position_for_change_position_repeat_move)
                                        If OM_Position2(intChoiceAxisNoa(t)) > tmp_position_for_change_position_repeat_move Then
                                            move_direction(intChoiceAxisNoa(t)) = 1
                                        Else
                                            move_direction(intChoiceAxisNoa(t)) = -1
                                        End If
                                        ' Each of the four ramp values goes through Math.Abs, so
                                        ' this branch is reached by a sign difference alone, for
                                        ' example S acceleration 200 against S deceleration -200.
                                        Call Pci_8132.B_8132_tas_move(intChoiceAxisNoa(t), OM_Position2(intChoiceAxisNoa(t)), MP_Start_vel(intChoiceAxisNoa(t)), MP_Max_vel(intChoiceAxisNoa(t)), System.Math.Abs(MP_Acceleration(intChoiceAxisNoa(t))), System.Math.Abs(MP_S_Acceleration(intChoiceAxisNoa(t))), System.Math.Abs(MP_Deceleration(intChoiceAxisNoa(t))), System.Math.Abs(MP_S_Deceleration(intChoiceAxisNoa(t))))
                                    End If

                                End If

                                ' Completes the pair; the next pass goes back to OM_Position1.
                                switch3 = False
                                ' switch3 is already False here. If in_move is cleared now and set
                                ' again later, the next leg goes to OM_Position1 first.
                                If in_move(t) = 1 Then
                                    ' This dwell follows the same rounding and range rules as the
                                    ' others.
                                    Thread.Sleep(CInt(MP_Delay(intChoiceAxisNoa(t))))
                                End If

                            End If
                        ElseIf ABSOLUTE_Move_Repeat_Mode(intChoiceAxisNoa(t)) = 2 Then
                            ' Repeat mode 2 mirrors mode 1 with the ends swapped: first
                            ' OM_Position2, then OM_Position1.
                            If switch4 = False Then

                                ' Curve and ramp selection match repeat mode 1; only the reference
                                ' counter and the order of the two ends differ.
                                If Curve_Mode(intChoiceAxisNoa(t)) = 0 Then
                                    If MP_Deceleration(intChoiceAxisNoa(t)) = MP_Acceleration(intChoiceAxisNoa(t)) Then
                                        ' Direction here is judged against the command counter,
                                        ' not the feedback position.
                                        Pci_8132.B_8132_get_command(intChoiceAxisNoa(t), tmp_command_for_change_position_repeat_move)
                                        ' Example: with the command counter at 0 and OM_Position2
                                        ' = 50, direction is +1. With the command counter at 50 it
                                        ' is -1, even if the feedback counter reads 48.
                                        If OM_Position2(intChoiceAxisNoa(t)) > tmp_command_for_change_position_repeat_move Then
                                            move_direction(intChoiceAxisNoa(t)) = 1
                                        Else
                                            move_direction(intChoiceAxisNoa(t)) = -1
                                        End If
                                        ' The acceleration is passed without Math.Abs, as in the
                                        ' a_move calls of mode 1.
                                        Call Pci_8132.B_8132_a_move(intChoiceAxisNoa(t), OM_Position2(intChoiceAxisNoa(t)), MP_Start_vel(intChoiceAxisNoa(t)), MP_Max_vel(intChoiceAxisNoa(t)), MP_Acceleration(intChoiceAxisNoa(t)))
                                    Else
                                        Pci_8132.B_8132_get_command(intChoiceAxisNoa(t), tmp_command_for_change_position_repeat_move)
                                        If OM_Position2(intChoiceAxisNoa(t)) > tmp_command_for_change_position_repeat_move Then
                                            move_direction(intChoiceAxisNoa(t)) = 1
                                        Else
                                            move_direction(intChoiceAxisNoa(t)) = -1
                                        End If
                                        ' Both ramps are sent as magnitudes.
                                        Call Pci_8132.B_8132_ta_move(intChoiceAxisNoa(t), OM_Position2(intChoiceAxisNoa(t)), MP_Start_vel(intChoiceAxisNoa(t)), MP_Max_vel(intChoiceAxisNoa(t)), System.Math.Abs(MP_Acceleration(intChoiceAxisNoa(t))), System.Math.Abs(MP_Deceleration(intChoiceAxisNoa(t))))

                                    End If

                                Else

                                    If MP_Deceleration(intChoiceAxisNoa(t)) = MP_Acceleration(intChoiceAxisNoa(t)) And MP_S_Deceleration(intChoiceAxisNoa(t)) = MP_S_Acceleration(intChoiceAxisNoa(t)) Then
                                        ' Command counter again; repeat mode 2 never reads the
                                        ' feedback counter.
                                        Pci_8132.B_8132_get_command(intChoiceAxisNoa(t), tmp_command_for_change_position_repeat_move)
                                        If OM_Position2(intChoiceAxisNoa(t)) > tmp_command_for_change_position_repeat_move Then
                                            move_direction(intChoiceAxisNoa(t)) = 1
                                        Else
                                            move_direction(intChoiceAxisNoa(t)) = -1
                                        End If
                                        Call Pci_8132.B_8132_s_move(intChoiceAxisNoa(t), OM_Position2(intChoiceAxisNoa(t)), MP_Start_vel(intChoiceAxisNoa(t)), MP_Max_vel(intChoiceAxisNoa(t)), System.Math.Abs(MP_Acceleration(intChoiceAxisNoa(t))), System.Math.Abs(MP_S_Acceleration(intChoiceAxisNoa(t))))
                                    Else
                                        Pci_8132.B_8132_get_command(intChoiceAxisNoa(t), tmp_command_for_change_position_repeat_move)
                                        If OM_Position2(intChoiceAxisNoa(t)) > tmp_command_for_change_position_repeat_move Then
                                            move_direction(intChoiceAxisNoa(t)) = 1
                                        Else
                                            move_direction(intChoiceAxisNoa(t)) = -1
                                        End If
                                        ' The same four-value order as the tas_move calls of mode
                                        ' 1.
                                        Call Pci_8132.B_8132_tas_move(intChoiceAxisNoa(t), OM_Position2(intChoiceAxisNoa(t)), MP_Start_vel(intChoiceAxisNoa(t)), MP_Max_vel(intChoiceAxisNoa(t)), System.Math.Abs(MP_Acceleration(intChoiceAxisNoa(t))), System.Math.Abs(MP_S_Acceleration(intChoiceAxisNoa(t))), System.Math.Abs(MP_Deceleration(intChoiceAxisNoa(t))), System.Math.Abs(MP_S_Deceleration(intChoiceAxisNoa(t))))
                                    End If

                                End If

                                ' Flipped before the dwell, so the next pass heads for
                                ' OM_Position1.
                                switch4 = True
                                ' switch4 is separate from switch3. Leaving repeat mode 2 and
                                ' returning later resumes this mode at the leg it reached,
                                ' independent of mode 1's progress.
                                If in_move(t) = 1 Then
                                    ' With MP_Delay = 0 the next leg is issued after only the 100
                                    ' ms poll at the end of the pass.
                                    Thread.Sleep(CInt(MP_Delay(intChoiceAxisNoa(t))))
                                End If

                            Else
                                ' The second leg of mode 2 returns to OM_Position1, judged against
                                ' the command counter as in the first leg.
                                If Curve_Mode(intChoiceAxisNoa(t)) = 0 Then
                                    If MP_Deceleration(intChoiceAxisNoa(t)) = MP_Acceleration(intChoiceAxisNoa(t)) Then
                                        Pci_8132.B_8132_get_command(intChoiceAxisNoa(t), tmp_command_for_change_position_repeat_move)
                                        ' Example: OM_Position1 = 0 with the command counter at 50
                                        ' records -1.
                                        If OM_Position1(intChoiceAxisNoa(t)) > tmp_command_for_change_position_repeat_move Then
                                            move_direction(intChoiceAxisNoa(t)) = 1
                                        Else
                                            move_direction(intChoiceAxisNoa(t)) = -1
                                        End If
                                        ' The acceleration is again passed to a_move without
                                        ' Math.Abs.
                                        Call Pci_8132.B_8132_a_move(intChoiceAxisNoa(t), OM_Position1(intChoiceAxisNoa(t)), MP_Start_vel(intChoiceAxisNoa(t)), MP_Max_vel(intChoiceAxisNoa(t)), MP_Acceleration(intChoiceAxisNoa(t)))
                                    Else
                                        Pci_8132.B_8132_get_command(intChoiceAxisNoa(t), tmp_command_for_change_position_repeat_move)
                                        If OM_Position1(intChoiceAxisNoa(t)) > tmp_command_for_change_position_repeat_move Then
                                            move_direction(intChoiceAxisNoa(t)) = 1
                                        Else
                                            move_direction(intChoiceAxisNoa(t)) = -1
                                        End If
                                        Call Pci_8132.B_8132_ta_move(intChoiceAxisNoa(t), OM_Position1(intChoiceAxisNoa(t)), MP_Start_vel(intChoiceAxisNoa(t)), MP_Max_vel(intChoiceAxisNoa(t)), System.Math.Abs(MP_Acceleration(intChoiceAxisNoa(t))), System.Math.Abs(MP_Deceleration(intChoiceAxisNoa(t))))

                                    End If

                                Else

                                    If MP_Deceleration(intChoiceAxisNoa(t)) = MP_Acceleration(intChoiceAxisNoa(t)) And MP_S_Deceleration(intChoiceAxisNoa(t)) = MP_S_Acceleration(intChoiceAxisNoa(t)) Then
                                        Pci_8132.B_8132_get_command(intChoiceAxisNoa(t), tmp_command_for_change_position_repeat_move)
                                        ' Example: OM_Position1 = 100 with the command counter at
                                        ' 100 records -1, because the test is strict.
                                        If OM_Position1(intChoiceAxisNoa(t)) > tmp_command_for_change_position_repeat_move Then
                                            move_direction(intChoiceAxisNoa(t)) = 1
                                        Else
                                            move_direction(intChoiceAxisNoa(t)) = -1
                                        End If
                                        Call Pci_8132.B_8132_s_move(intChoiceAxisNoa(t), OM_Position1(intChoiceAxisNoa(t)), MP_Start_vel(intChoiceAxisNoa(t)), MP_Max_vel(intChoiceAxisNoa(t)), System.Math.Abs(MP_Acceleration(intChoiceAxisNoa(t))), System.Math.Abs(MP_S_Acceleration(intChoiceAxisNoa(t))))
                                    Else
                                        Pci_8132.B_8132_get_command(intChoiceAxisNoa(t), tmp_command_for_change_position_repeat_move)
                                        If OM_Position1(intChoiceAxisNoa(t)) > tmp_command_for_change_position_repeat_move Then
                                            move_direction(intChoiceAxisNoa(t)) = 1
                                        Else
                                            move_direction(intChoiceAxisNoa(t)) = -1
                                        End If
                                        ' The same magnitudes as every tas_move call in this loop.
                                        Call Pci_8132.B_8132_tas_move(intChoiceAxisNoa(t), OM_Position1(intChoiceAxisNoa(t)), MP_Start_vel(intChoiceAxisNoa(t)), MP_Max_vel(intChoiceAxisNoa(t)), System.Math.Abs(MP_Acceleration(intChoiceAxisNoa(t))), System.Math.Abs(MP_S_Acceleration(intChoiceAxisNoa(t))), System.Math.Abs(MP_Deceleration(intChoiceAxisNoa(t))), System.Math.Abs(MP_S_Deceleration(intChoiceAxisNoa(t))))
                                    End If
                                End If

                                ' Resetting switch4 closes the pair, so the next pass starts again
                                ' at OM_Position2.
                                switch4 = False
                                If in_move(t) = 1 Then
                                    ' This dwell follows the same rounding and range rules as the
                                    ' others.
                                    Thread.Sleep(CInt(MP_Delay(intChoiceAxisNoa(t))))
                                End If
                            End If
                        End If

                    ElseIf intSelectedIndexa(t) = 1 Then

                        ' Relative ping-pong with zero net travel per pair. Example: OM_Distance =
                        ' 5, axis at 100: mode 1 moves +5 to 105, then -5 back to 100; mode 2
                        ' moves -5 to 95, then +5 back.
                        If ABSOLUTE_Move_Repeat_Mode(intChoiceAxisNoa(t)) = 1 Then
                            ' First leg of relative mode 1 moves by +OM_Distance.
                            If switch3 = False Then
                                ' Profile choice for relative legs: trapezoid with equal signed
                                ' ramps uses r_move, unequal ramps use t_move, and any non-zero
                                ' Curve_Mode uses rs_move.
                                If Curve_Mode(intChoiceAxisNoa(t)) = 0 Then
                                    If MP_Deceleration(intChoiceAxisNoa(t)) = MP_Acceleration(intChoiceAxisNoa(t)) Then
                                        ' The sign follows OM_Distance itself, not a position
                                        ' reading; a distance of 0 records direction -1 here and
                                        ' +1 on the return leg.
                                        If OM_Distance(intChoiceAxisNoa(t)) > 0 Then
                                            ' Example: OM_Distance = 5 records +1. OM_Distance =
                                            ' -5 records -1, and the first leg moves down.
                                            move_direction(intChoiceAxisNoa(t)) = 1
                                        Else
                                            move_direction(intChoiceAxisNoa(t)) = -1
                                        End If
                                        ' Multiplying by 1 passes the distance unchanged; r_move
                                        ' receives the acceleration as a magnitude.
                                        Call Pci_8132.B_8132_r_move(intChoiceAxisNoa(t), OM_Distance(intChoiceAxisNoa(t)) * 1, MP_Start_vel(intChoiceAxisNoa(t)), MP_Max_vel(intChoiceAxisNoa(t)), Math.Abs(MP_Acceleration(intChoiceAxisNoa(t))))
                                    Else
                                        If OM_Distance(intChoiceAxisNoa(t)) > 0 Then
                                            move_direction(intChoiceAxisNoa(t)) = 1
                                        Else
                                            move_direction(intChoiceAxisNoa(t)) = -1
                                        End If

                                        ' t_move receives both ramps as entered, without Math.Abs,
                                        ' while r_move and rs_move receive magnitudes.
                                        Call Pci_8132.B_8132_t_move(intChoiceAxisNoa(t), OM_Distance(intChoiceAxisNoa(t)) * 1, MP_Start_vel(intChoiceAxisNoa(t)), MP_Max_vel(intChoiceAxisNoa(t)), MP_Acceleration(intChoiceAxisNoa(t)), MP_Deceleration(intChoiceAxisNoa(t)))

                                    End If

                                Else
                                    ' S-curve relative moves always use the symmetric rs_move, so
                                    ' deceleration values have no effect in this branch.
                                    If OM_Distance(intChoiceAxisNoa(t)) > 0 Then
                                        move_direction(intChoiceAxisNoa(t)) = 1
                                    Else
                                        move_direction(intChoiceAxisNoa(t)) = -1
                                    End If

                                    ' rs_move receives acceleration and S acceleration as
                                    ' magnitudes. MP_S_Deceleration is not read in any relative
                                    ' branch.
                                    Call Pci_8132.B_8132_rs_move(intChoiceAxisNoa(t), OM_Distance(intChoiceAxisNoa(t)) * 1, MP_Start_vel(intChoiceAxisNoa(t)), MP_Max_vel(intChoiceAxisNoa(t)), Math.Abs(MP_Acceleration(intChoiceAxisNoa(t))), Math.Abs(MP_S_Acceleration(intChoiceAxisNoa(t))))

                                End If

                                ' Flipped before the dwell, as in the absolute legs. The same
                                ' switch3 drives absolute repeat mode 1, so a later change of
                                ' selector continues from this state.
                                switch3 = True

                                If in_move(t) = 1 Then
                                    ' This dwell follows the same rounding and range rules as the
                                    ' others.
                                    Thread.Sleep(CInt(MP_Delay(intChoiceAxisNoa(t))))
                                End If

                            Else

                                ' Return leg: the sign of the distance and of move_direction is
                                ' inverted so the axis comes back to where the pair began.
                                If Curve_Mode(intChoiceAxisNoa(t)) = 0 Then
                                    ' The ramp values are read again here, so an edit between the
                                    ' two legs can select a different profile call for the return.
                                    If MP_Deceleration(intChoiceAxisNoa(t)) = MP_Acceleration(intChoiceAxisNoa(t)) Then
                                        If OM_Distance(intChoiceAxisNoa(t)) > 0 Then
                                            ' Example: OM_Distance = 5 records -1 for the -5
                                            ' return move.
                                            move_direction(intChoiceAxisNoa(t)) = -1
                                        Else
                                            ' OM_Distance = 0 records +1 on this leg, the opposite
                                            ' of the -1 recorded on the first leg.
                                            move_direction(intChoiceAxisNoa(t)) = 1
                                        End If

                                        ' Multiplying by -1 reverses the leg. A negative
                                        ' OM_Distance therefore starts the pair in the negative
                                        ' direction.
                                        Call Pci_8132.B_8132_r_move(intChoiceAxisNoa(t), OM_Distance(intChoiceAxisNoa(t)) * -1, MP_Start_vel(intChoiceAxisNoa(t)), MP_Max_vel(intChoiceAxisNoa(t)), Math.Abs(MP_Acceleration(intChoiceAxisNoa(t))))

                                    Else
                                        If OM_Distance(intChoiceAxisNoa(t)) > 0 Then
                                            move_direction(intChoiceAxisNoa(t)) = -1
                                        Else
                                            move_direction(intChoiceAxisNoa(t)) = 1
                                        End If
                                        ' Only the distance is negated; the ramp values keep their
                                        ' entered signs.
                                        Call Pci_8132.B_8132_t_move(intChoiceAxisNoa(t), OM_Distance(intChoiceAxisNoa(t)) * -1, MP_Start_vel(intChoiceAxisNoa(t)), MP_Max_vel(intChoiceAxisNoa(t)), MP_Acceleration(intChoiceAxisNoa(t)), MP_Deceleration(intChoiceAxisNoa(t)))

                                    End If

                                Else

                                    If OM_Distance(intChoiceAxisNoa(t)) > 0 Then
                                        move_direction(intChoiceAxisNoa(t)) = -1
                                    Else
                                        move_direction(intChoiceAxisNoa(t)) = 1
                                    End If

                                    ' rs_move receives the negated distance with the same
                                    ' magnitude ramps as the first leg.
                                    Call Pci_8132.B_8132_rs_move(intChoiceAxisNoa(t), OM_Distance(intChoiceAxisNoa(t)) * -1, MP_Start_vel(intChoiceAxisNoa(t)), MP_Max_vel(intChoiceAxisNoa(t)), Math.Abs(MP_Acceleration(intChoiceAxisNoa(t))), Math.Abs(MP_S_Acceleration(intChoiceAxisNoa(t))))

                                End If

                                ' The pair is complete. Net travel is zero only if OM_Distance did
                                ' not change between the legs: +5 followed by an edit to 3 gives
                                ' -3, leaving the axis 2 higher.
                                switch3 = False

                                If in_move(t) = 1 Then
                                    ' This dwell follows the same rounding and range rules as the
                                    ' others.
                                    Thread.Sleep(CInt(MP_Delay(intChoiceAxisNoa(t))))
                                End If

                            End If
                        ElseIf ABSOLUTE_Move_Repeat_Mode(intChoiceAxisNoa(t)) = 2 Then
                            ' Relative mode 2 starts with the reversed leg -OM_Distance, then
                            ' returns with +OM_Distance.
                            If switch4 = False Then

                                ' Direction values here are the negation of mode 1's first leg:
                                ' OM_Distance = 5 records -1, and 0 records +1.
                                If Curve_Mode(intChoiceAxisNoa(t)) = 0 Then
                                    If MP_Deceleration(intChoiceAxisNoa(t)) = MP_Acceleration(intChoiceAxisNoa(t)) Then
                                        If OM_Distance(intChoiceAxisNoa(t)) > 0 Then
                                            move_direction(intChoiceAxisNoa(t)) = -1
                                        Else
                                            move_direction(intChoiceAxisNoa(t)) = 1
                                        End If

                                        ' The distance is negated while the acceleration is sent
                                        ' as a magnitude.
                                        Call Pci_8132.B_8132_r_move(intChoiceAxisNoa(t), OM_Distance(intChoiceAxisNoa(t)) * -1, MP_Start_vel(intChoiceAxisNoa(t)), MP_Max_vel(intChoiceAxisNoa(t)), Math.Abs(MP_Acceleration(intChoiceAxisNoa(t))))

                                    Else
                                        If OM_Distance(intChoiceAxisNoa(t)) > 0 Then
                                            move_direction(intChoiceAxisNoa(t)) = -1
                                        Else
                                            move_direction(intChoiceAxisNoa(t)) = 1
                                        End If

                                        ' t_move again receives the ramps with their entered
                                        ' signs.
                                        Call Pci_8132.B_8132_t_move(intChoiceAxisNoa(t), OM_Distance(intChoiceAxisNoa(t)) * -1, MP_Start_vel(intChoiceAxisNoa(t)), MP_Max_vel(intChoiceAxisNoa(t)), MP_Acceleration(intChoiceAxisNoa(t)), MP_Deceleration(intChoiceAxisNoa(t)))

                                    End If

                                Else
                                    If OM_Distance(intChoiceAxisNoa(t)) > 0 Then
                                        move_direction(intChoiceAxisNoa(t)) = -1
                                    Else
                                        move_direction(intChoiceAxisNoa(t)) = 1
                                    End If

                                    ' The S-curve first leg of mode 2 also moves by the negated
                                    ' distance.
                                    Call Pci_8132.B_8132_rs_move(intChoiceAxisNoa(t), OM_Distance(intChoiceAxisNoa(t)) * -1, MP_Start_vel(intChoiceAxisNoa(t)), MP_Max_vel(intChoiceAxisNoa(t)), Math.Abs(MP_Acceleration(intChoiceAxisNoa(t))), Math.Abs(MP_S_Acceleration(intChoiceAxisNoa(t))))

                                End If

                                ' switch4 is shared with absolute repeat mode 2. A change of
                                ' selector after this leg continues with the absolute leg to
                                ' OM_Position1.
                                switch4 = True
                                If in_move(t) = 1 Then
                                    ' This dwell follows the same rounding and range rules as the
                                    ' others.
                                    Thread.Sleep(CInt(MP_Delay(intChoiceAxisNoa(t))))
                                End If

                            Else
                                ' Return leg of mode 2 uses the distance as entered.
                                If Curve_Mode(intChoiceAxisNoa(t)) = 0 Then
                                    ' The return leg of mode 2 issues the same call as mode 1's
                                    ' first leg.
                                    If MP_Deceleration(intChoiceAxisNoa(t)) = MP_Acceleration(intChoiceAxisNoa(t)) Then
                                        If OM_Distance(intChoiceAxisNoa(t)) > 0 Then
                                            ' Example: OM_Distance = 5 records +1 for the +5
                                            ' return.
                                            move_direction(intChoiceAxisNoa(t)) = 1
                                        Else
                                            move_direction(intChoiceAxisNoa(t)) = -1
                                        End If

                                        Call Pci_8132.B_8132_r_move(intChoiceAxisNoa(t), OM_Distance(intChoiceAxisNoa(t)) * 1, MP_Start_vel(intChoiceAxisNoa(t)), MP_Max_vel(intChoiceAxisNoa(t)), Math.Abs(MP_Acceleration(intChoiceAxisNoa(t))))
                                    Else
                                        If OM_Distance(intChoiceAxisNoa(t)) > 0 Then
                                            move_direction(intChoiceAxisNoa(t)) = 1
                                        Else
                                            move_direction(intChoiceAxisNoa(t)) = -1
                                        End If

                                        ' The distance passes unchanged, and the ramps keep their
                                        ' entered signs.
                                        Call Pci_8132.B_8132_t_move(intChoiceAxisNoa(t), OM_Distance(intChoiceAxisNoa(t)) * 1, MP_Start_vel(intChoiceAxisNoa(t)), MP_Max_vel(intChoiceAxisNoa(t)), MP_Acceleration(intChoiceAxisNoa(t)), MP_Deceleration(intChoiceAxisNoa(t)))

                                    End If

                                Else
                                    If OM_Distance(intChoiceAxisNoa(t)) > 0 Then
                                        move_direction(intChoiceAxisNoa(t)) = 1
                                    Else
                                        move_direction(intChoiceAxisNoa(t)) = -1
                                    End If

                                    ' rs_move receives the distance as entered, with magnitude
                                    ' ramps.
                                    Call Pci_8132.B_8132_rs_move(intChoiceAxisNoa(t), OM_Distance(intChoiceAxisNoa(t)) * 1, MP_Start_vel(intChoiceAxisNoa(t)), MP_Max_vel(intChoiceAxisNoa(t)), Math.Abs(MP_Acceleration(intChoiceAxisNoa(t))), Math.Abs(MP_S_Acceleration(intChoiceAxisNoa(t))))
                                End If

                                ' Closing the pair, so the next pass starts with the -OM_Distance
                                ' leg again.
                                switch4 = False
                                If in_move(t) = 1 Then
                                    ' This dwell follows the same rounding and range rules as the
                                    ' others.
                                    Thread.Sleep(CInt(MP_Delay(intChoiceAxisNoa(t))))
                                End If
                            End If
                        End If


                    End If
                End If
            End If

            ' Poll interval between passes; also keeps the thread from spinning while idle or
            ' paused by bolInRWData.
            Thread.Sleep(100)
        End While
    End Sub

#Region "Global Code"
    ''' <summary>
    ''' Zeroes both counters of the first axis so the feedback and command readings agree at 0; the
    ''' two repeat modes read different counters. Absolute targets are measured from this new zero
    ''' afterward.
    ''' </summary>
    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        ' Feedback position counter.
        Call Pci_8132.B_8132_set_position(intChoiceAxisNo1, 0)
        ' Command counter; zeroing only one of the two would leave them offset by the old
        ' difference.
        Call Pci_8132.B_8132_set_command(intChoiceAxisNo1, 0)
    End Sub

    ''' <summary>
    ''' Same reset for the second axis.
    ''' </summary>
    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        ' Same order as for the first axis: feedback counter first, then command counter.
        Call Pci_8132.B_8132_set_position(intChoiceAxisNo2, 0)
        ' With both counters at 0, the first absolute leg to OM_Position2 = 50 on this axis
        ' records +1 in either repeat mode.
        Call Pci_8132.B_8132_set_command(intChoiceAxisNo2, 0)
    End Sub
#End Region


    ''' <summary>
    ''' The radio pair raises CheckedChanged for both the control being checked and the one being
    ''' unchecked; only the newly checked one acts. sender is read late-bound, so this compiles only
    ''' with Option Strict Off.
    ''' </summary>
    Private Sub grp_SVON_logic_A_0_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles grp_SVON_logic_A_0.CheckedChanged
        ' Acts only while DefInstance.IsLoaded is True; otherwise the change reaches neither
        ' SVON_State nor the card.
        If DefInstance.IsLoaded Then
            ' Nothing runs for the option losing its check; the paired handler writes the new
            ' state.
            If sender.Checked Then
                ' SVON_State records the value sent to the card, 1 for servo on.
                SVON_State(intChoiceAxisNo1) = 1
                ' Call discards any return value of Set_SVON, so SVON_State holds 1 whatever the
                ' card reports.
                Call Pci_8132.B_8132_Set_SVON(intChoiceAxisNo1, 1)
            End If
        End If
    End Sub

    ''' <summary>
    ''' Servo off for the first axis: writes 0 to both SVON_State and the card.
    ''' </summary>
    Private Sub grp_SVON_logic_A_1_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles grp_SVON_logic_A_1.CheckedChanged
        ' Same IsLoaded condition as the servo-on handler, so before the form is loaded the
        ' option's initial state is not sent to the card.
        If DefInstance.IsLoaded Then
            ' Only the option becoming checked writes, so one click gives one write of 0.
            If sender.Checked Then
                ' SVON_State is written before the card call, so it reads 0 even if the call
                ' fails.
                SVON_State(intChoiceAxisNo1) = 0
                Call Pci_8132.B_8132_Set_SVON(intChoiceAxisNo1, 0)
            End If
        End If
    End Sub

    ''' <summary>
    ''' Servo off for the second axis, which is intChoiceAxisNo2.
    ''' </summary>
    Private Sub grp_SVON_logic_B_1_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles grp_SVON_logic_B_1.CheckedChanged
        ' Same IsLoaded and Checked conditions as the first axis's servo handlers.
        If DefInstance.IsLoaded Then
            If sender.Checked Then
                ' intChoiceAxisNo2 is read at click time, so the state and the command go to
                ' whichever axis it holds then.
                SVON_State(intChoiceAxisNo2) = 0
                ' Any return value is discarded, as with the other Set_SVON calls.
                Call Pci_8132.B_8132_Set_SVON(intChoiceAxisNo2, 0)
            End If
        End If
    End Sub

    ''' <summary>
    ''' Servo on for the second axis.
    ''' </summary>
    Private Sub grp_SVON_logic_B_0_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles grp_SVON_logic_B_0.CheckedChanged
        ' Nothing is written before the form is loaded, so the initial option state is not sent to
        ' the card.
        If DefInstance.IsLoaded Then
            If sender.Checked Then
                ' Recorded before the card call, so SVON_State reads 1 even if Set_SVON fails.
                SVON_State(intChoiceAxisNo2) = 1
                ' Paired with grp_SVON_logic_B_1: after load, the option checked last decides both
                ' SVON_State and the card's servo state for this axis.
                Call Pci_8132.B_8132_Set_SVON(intChoiceAxisNo2, 1)
            End If
        End If
    End Sub


    ''' <summary>
    ''' Clears Repeat_Mode for the first axis only; the thread shown keeps its own in_move and
    ''' ABSOLUTE_Move_Repeat_Mode flags.
    ''' </summary>
    Private Sub Repeat_Mode_OFF_11_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Repeat_Mode_OFF_11.CheckedChanged
        ' Writes only when the form is loaded and this option becomes checked; unchecking it
        ' leaves the write to Repeat_Mode_ON_11.
        If DefInstance.IsLoaded Then
            If sender.Checked Then
                ' A leg pair already running continues, because the repeat loop tests in_move, not
                ' Repeat_Mode.
                Repeat_Mode(intChoiceAxisNo1) = 0
            End If
        End If
    End Sub


    ''' <summary>
    ''' Sets Repeat_Mode for the first axis, under the same IsLoaded condition as the servo
    ''' options.
    ''' </summary>
    Private Sub Repeat_Mode_ON_11_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Repeat_Mode_ON_11.CheckedChanged
        ' Unchecking this option does nothing; Repeat_Mode_OFF_11 writes 0 when it becomes
        ' checked.
        If DefInstance.IsLoaded Then
            If sender.Checked Then
                ' Together with the OFF handler, this keeps Repeat_Mode for the first axis at 0 or
                ' 1, matching the option checked last after load.
                Repeat_Mode(intChoiceAxisNo1) = 1
            End If
        End If
    End Sub

End Class
