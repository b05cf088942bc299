Option Strict Off
Option Explicit On

Imports System.Math
Imports System.Threading
Imports Microsoft.VisualBasic.Compatibility
Partial Friend Class twoaxisoperate34
    Inherits System.Windows.Forms.Form
    '###################################
    'parameters sent to form
    '###################################

    '###################################
    'used global parameters for all forms
    '###################################

    '###################################



    ''' <summary>
    ''' Drives the back-and-forth cycle for one axis. Each pass sends at most one leg, then waits.
    ''' </summary>
    Public Sub Thread_repeat_mode_0()
        ' Declared outside the loop, so it keeps its value across passes. Only mode-1 absolute
        ' legs pass it to get_position, and each of those legs calls get_position just before it
        ' compares the target with this value.
        Dim position_act As Double
        ' Counterpart of position_act for mode-2 absolute legs, which pass it to get_command.
        ' Relative legs touch neither variable, because their direction comes from the sign of
        ' OM_Distance.
        Dim position_cmd As Double
        ' The loop has no exit, so it blocks whatever thread calls it and ends only when that
        ' thread is stopped.
        Do
            ' While bolInRWData is True a pass sends nothing and only waits the 50 ms. The toggle
            ' state is kept, so the cycle resumes with the next leg once the flag clears.
            If bolInRWData = True Then
            Else
                ' i picks a slot in the per-slot arrays in_move and intSelectedIndexa.
                ' intChoiceAxisNoa(i) then turns that slot into an axis number. That axis number
                ' indexes every per-axis array below (OM_Position1, MP_Max_vel, move_direction and
                ' the rest) and is the axis passed to each Pci_8134 call.
                Dim i As Integer
                Dim n As Integer
                n = Thread0_plus
                ' Only slot 0 is ever read, so only the first chosen axis moves.
                i = 0
                ' Clearing in_move(0) stops new legs from being sent. Nothing in this loop cancels
                ' a move already commanded.
                If in_move(i) = 1 Then
                    ' A value other than 0 or 1 falls through to the 50 ms wait, so the loop idles
                    ' without error.
                    If intSelectedIndexa(i) = 0 Then
                        ' Mode 1 sets the direction from the feedback position (get_position).
                        ' Mode 2 uses the command position (get_command) instead.
                        If ABSOLUTE_Move_Repeat_Mode(intChoiceAxisNoa(i)) = 1 Then
                            ' When switch1 is False the leg goes to OM_Position1 and switch1
                            ' becomes True. When it is True the leg goes to OM_Position2 and
                            ' switch1 becomes False.
                            If switch1 = False Then
                                ' Curve_Mode 0 selects a_move or ta_move. Any other value, not
                                ' only 1, selects s_move or tas_move. Within each pair, the call
                                ' depends on whether the rates match.
                                If Curve_Mode(intChoiceAxisNoa(i)) = 0 Then
                                    ' This is an exact Double comparison, so 1000 against
                                    ' 1000.0001 counts as unequal and selects the two-rate
                                    ' ta_move. a_move gets the acceleration as stored, while
                                    ' ta_move gets absolute values.
                                    If MP_Deceleration(intChoiceAxisNoa(i)) = MP_Acceleration(intChoiceAxisNoa(i)) Then
                                        ' A target equal to the current position records -1.
                                        Call Pci_8134.get_position(intChoiceAxisNoa(i), position_act)
                                        ' Worked case: OM_Position1 = 5000 with the axis at 1200
                                        ' records 1, and OM_Position1 = 0 with the axis at 1200
                                        ' records -1. move_direction is written before the move
                                        ' call, so it already holds the new leg's sign while the
                                        ' command goes out.
                                        If OM_Position1(intChoiceAxisNoa(i)) > position_act Then
                                            ' The same 1 / -1 convention is used by every branch
                                            ' below, absolute and relative alike.
                                            move_direction(intChoiceAxisNoa(i)) = 1
                                        Else
                                            move_direction(intChoiceAxisNoa(i)) = -1
                                        End If
                                        ' The arguments are axis, target, start velocity, maximum
                                        ' velocity and acceleration. One rate covers both ramps
                                        ' because this branch runs only when deceleration equals
                                        ' acceleration. A negative stored acceleration reaches the
                                        ' card with its sign kept.
                                        Call Pci_8134.a_move(intChoiceAxisNoa(i), OM_Position1(intChoiceAxisNoa(i)), MP_Start_vel(intChoiceAxisNoa(i)), _
                                            MP_Max_vel(intChoiceAxisNoa(i)), MP_Acceleration(intChoiceAxisNoa(i)))
                                    Else
                                        ' Reached when the two rates differ, for example
                                        ' acceleration 20000 and deceleration 40000. The feedback
                                        ' read and the direction rule are the same as in the
                                        ' equal-rate branch above.
                                        Call Pci_8134.get_position(intChoiceAxisNoa(i), position_act)
                                        If OM_Position1(intChoiceAxisNoa(i)) > position_act Then
                                            move_direction(intChoiceAxisNoa(i)) = 1
                                        Else
                                            move_direction(intChoiceAxisNoa(i)) = -1
                                        End If
                                        ' ta_move takes acceleration first and deceleration
                                        ' second, so exchanging the two MP arrays here would
                                        ' exchange the ramps. Abs sends a stored -20000 as 20000.
                                        Call Pci_8134.ta_move(intChoiceAxisNoa(i), OM_Position1(intChoiceAxisNoa(i)), MP_Start_vel(intChoiceAxisNoa(i)), _
                                            MP_Max_vel(intChoiceAxisNoa(i)), System.Math.Abs(MP_Acceleration(intChoiceAxisNoa(i))), System.Math.Abs(MP_Deceleration(intChoiceAxisNoa(i))))
                                    End If
                                Else
                                    ' The single-rate s_move is used only when both the rate pair
                                    ' and the S-curve pair match exactly. Otherwise tas_move gets
                                    ' all four values.
                                    If MP_Deceleration(intChoiceAxisNoa(i)) = MP_Acceleration(intChoiceAxisNoa(i)) And MP_S_Deceleration(intChoiceAxisNoa(i)) = MP_S_Acceleration(intChoiceAxisNoa(i)) Then
                                        ' Reached only with a nonzero Curve_Mode and both
                                        ' equalities true, for example acceleration 20000 =
                                        ' deceleration 20000 and S-acceleration 5000 =
                                        ' S-deceleration 5000. VB And does not short-circuit, so
                                        ' both comparisons are evaluated on every pass.
                                        Call Pci_8134.get_position(intChoiceAxisNoa(i), position_act)
                                        If OM_Position1(intChoiceAxisNoa(i)) > position_act Then
                                            move_direction(intChoiceAxisNoa(i)) = 1
                                        Else
                                            move_direction(intChoiceAxisNoa(i)) = -1
                                        End If
                                        ' s_move gets the acceleration and the S-curve
                                        ' acceleration as magnitudes. The deceleration pair is
                                        ' left out because this branch requires it to equal the
                                        ' acceleration pair.
                                        Call Pci_8134.s_move(intChoiceAxisNoa(i), OM_Position1(intChoiceAxisNoa(i)), MP_Start_vel(intChoiceAxisNoa(i)), _
                                            MP_Max_vel(intChoiceAxisNoa(i)), System.Math.Abs(MP_Acceleration(intChoiceAxisNoa(i))), System.Math.Abs(MP_S_Acceleration(intChoiceAxisNoa(i))))
                                    Else
                                        ' Reached when either pair differs, for example rates
                                        ' 20000/20000 with S values 5000/8000. One mismatch is
                                        ' enough to move to tas_move.
                                        Call Pci_8134.get_position(intChoiceAxisNoa(i), position_act)
                                        If OM_Position1(intChoiceAxisNoa(i)) > position_act Then
                                            move_direction(intChoiceAxisNoa(i)) = 1
                                        Else
                                            move_direction(intChoiceAxisNoa(i)) = -1
                                        End If
                                        ' tas_move gets four magnitudes in the order acceleration,
                                        ' S-acceleration, deceleration, S-deceleration. Keep that
                                        ' order if the argument list is edited, or the ramps will
                                        ' be swapped.
                                        Call Pci_8134.tas_move(intChoiceAxisNoa(i), OM_Position1(intChoiceAxisNoa(i)), MP_Start_vel(intChoiceAxisNoa(i)), _
                                            MP_Max_vel(intChoiceAxisNoa(i)), System.Math.Abs(MP_Acceleration(intChoiceAxisNoa(i))), System.Math.Abs(MP_S_Acceleration(intChoiceAxisNoa(i))), _
                                            System.Math.Abs(MP_Deceleration(intChoiceAxisNoa(i))), System.Math.Abs(MP_S_Deceleration(intChoiceAxisNoa(i))))
                                    End If
                                End If
                                ' The toggle flips once the move call returns, whatever that call
                                ' reported, so the next pass takes the other leg.
                                switch1 = True
                                ' in_move(0) is checked again so that a stop set while the move
                                ' was being sent skips the pause.
                                If in_move(i) = 1 Then
                                    ' This thread is blocked for the whole pause, so a change to
                                    ' in_move or bolInRWData takes effect only after it ends.
                                    Call Thread.Sleep(MP_Delay(intChoiceAxisNoa(i)))
                                End If
                            Else
                                ' The return leg of mode 1 goes through the same four-way profile
                                ' choice. Curve_Mode and the rates are read again here, so a
                                ' change made to them during the pause applies to this leg.
                                If Curve_Mode(intChoiceAxisNoa(i)) = 0 Then
                                    If MP_Deceleration(intChoiceAxisNoa(i)) = MP_Acceleration(intChoiceAxisNoa(i)) Then
                                        ' Feedback is read again instead of reusing the value from
                                        ' the previous leg. The direction therefore reflects where
                                        ' the axis is after the pause, not where it was when the
                                        ' first leg was sent.
                                        Call Pci_8134.get_position(intChoiceAxisNoa(i), position_act)
                                        ' Example: with OM_Position1 = 0 and OM_Position2 = 8000,
                                        ' a finished first leg leaves the axis near 0. 8000 > 0
                                        ' then records 1, meaning travel toward higher positions.
                                        If OM_Position2(intChoiceAxisNoa(i)) > position_act Then
                                            move_direction(intChoiceAxisNoa(i)) = 1
                                        Else
                                            move_direction(intChoiceAxisNoa(i)) = -1
                                        End If
                                        ' Same argument order as the first leg's a_move. Only the
                                        ' target changes, to OM_Position2, and the acceleration is
                                        ' again sent as stored.
                                        Call Pci_8134.a_move(intChoiceAxisNoa(i), OM_Position2(intChoiceAxisNoa(i)), MP_Start_vel(intChoiceAxisNoa(i)), _
                                            MP_Max_vel(intChoiceAxisNoa(i)), MP_Acceleration(intChoiceAxisNoa(i)))
                                    Else
                                        ' With unequal rates the return leg also uses ta_move,
                                        ' with the same feedback read and the same direction rule.
                                        Call Pci_8134.get_position(intChoiceAxisNoa(i), position_act)
                                        If OM_Position2(intChoiceAxisNoa(i)) > position_act Then
                                            move_direction(intChoiceAxisNoa(i)) = 1
                                        Else
                                            move_direction(intChoiceAxisNoa(i)) = -1
                                        End If
                                        ' As on the first leg, acceleration comes before
                                        ' deceleration and both are sent as magnitudes. The ramps
                                        ' are not exchanged for the reverse direction.
                                        Call Pci_8134.ta_move(intChoiceAxisNoa(i), OM_Position2(intChoiceAxisNoa(i)), MP_Start_vel(intChoiceAxisNoa(i)), _
                                            MP_Max_vel(intChoiceAxisNoa(i)), System.Math.Abs(MP_Acceleration(intChoiceAxisNoa(i))), System.Math.Abs(MP_Deceleration(intChoiceAxisNoa(i))))
                                    End If
                                Else
                                    ' S-curve return leg. The same combined equality test chooses
                                    ' between s_move and tas_move, so both legs always use the
                                    ' same profile type for a given parameter set.
                                    If MP_Deceleration(intChoiceAxisNoa(i)) = MP_Acceleration(intChoiceAxisNoa(i)) And MP_S_Deceleration(intChoiceAxisNoa(i)) = MP_S_Acceleration(intChoiceAxisNoa(i)) Then
                                        Call Pci_8134.get_position(intChoiceAxisNoa(i), position_act)
                                        If OM_Position2(intChoiceAxisNoa(i)) > position_act Then
                                            move_direction(intChoiceAxisNoa(i)) = 1
                                        Else
                                            move_direction(intChoiceAxisNoa(i)) = -1
                                        End If
                                        ' s_move toward OM_Position2 with the acceleration and
                                        ' S-acceleration magnitudes, the same as the first leg
                                        ' apart from the target.
                                        Call Pci_8134.s_move(intChoiceAxisNoa(i), OM_Position2(intChoiceAxisNoa(i)), MP_Start_vel(intChoiceAxisNoa(i)), _
                                            MP_Max_vel(intChoiceAxisNoa(i)), System.Math.Abs(MP_Acceleration(intChoiceAxisNoa(i))), System.Math.Abs(MP_S_Acceleration(intChoiceAxisNoa(i))))
                                    Else
                                        Call Pci_8134.get_position(intChoiceAxisNoa(i), position_act)
                                        If OM_Position2(intChoiceAxisNoa(i)) > position_act Then
                                            move_direction(intChoiceAxisNoa(i)) = 1
                                        Else
                                            move_direction(intChoiceAxisNoa(i)) = -1
                                        End If
                                        ' Four-rate S-curve move toward OM_Position2. The argument
                                        ' order matches the first leg's tas_move.
                                        Call Pci_8134.tas_move(intChoiceAxisNoa(i), OM_Position2(intChoiceAxisNoa(i)), MP_Start_vel(intChoiceAxisNoa(i)), _
                                            MP_Max_vel(intChoiceAxisNoa(i)), System.Math.Abs(MP_Acceleration(intChoiceAxisNoa(i))), System.Math.Abs(MP_S_Acceleration(intChoiceAxisNoa(i))), _
                                            System.Math.Abs(MP_Deceleration(intChoiceAxisNoa(i))), System.Math.Abs(MP_S_Deceleration(intChoiceAxisNoa(i))))
                                    End If
                                End If
                                ' The second leg also uses its own profile choice, so both legs
                                ' share the same start, maximum and rate values.
                                switch1 = False
                                If in_move(i) = 1 Then
                                    ' MP_Delay is passed to Thread.Sleep as milliseconds.
                                    ' Thread.Sleep throws for a negative value other than -1 and
                                    ' waits forever for -1, so MP_Delay must be zero or more for
                                    ' the cycle to continue. A value of 0 only gives up the rest
                                    ' of the time slice.
                                    Call Thread.Sleep(MP_Delay(intChoiceAxisNoa(i)))
                                End If
                            End If
                        ElseIf ABSOLUTE_Move_Repeat_Mode(intChoiceAxisNoa(i)) = 2 Then
                            ' Mode 2 goes to OM_Position2 first and then OM_Position1, the reverse
                            ' order of mode 1.
                            If switch2 = False Then
                                ' switch2 is a separate toggle from switch1, so a mode-2 run keeps
                                ' its own leg state. If ABSOLUTE_Move_Repeat_Mode changes mid-run,
                                ' the cycle resumes with whichever leg that mode's toggle last
                                ' left pending.
                                If Curve_Mode(intChoiceAxisNoa(i)) = 0 Then
                                    If MP_Deceleration(intChoiceAxisNoa(i)) = MP_Acceleration(intChoiceAxisNoa(i)) Then
                                        ' Comparing with the command position gives the direction
                                        ' toward the target even if the axis has not settled on
                                        ' the last commanded point.
                                        Call Pci_8134.get_command(intChoiceAxisNoa(i), position_cmd)
                                        ' Example: after a leg commanded to 8000, the command
                                        ' position reads 8000 even if feedback lags at 7990. With
                                        ' OM_Position2 = 8000, 8000 > 8000 is false, so -1 is
                                        ' recorded.
                                        If OM_Position2(intChoiceAxisNoa(i)) > position_cmd Then
                                            move_direction(intChoiceAxisNoa(i)) = 1
                                        Else
                                            move_direction(intChoiceAxisNoa(i)) = -1
                                        End If
                                        ' Like the mode-1 equal-rate call, a_move gets the stored
                                        ' acceleration without Abs. The only difference is that
                                        ' the direction came from the command position.
                                        Call Pci_8134.a_move(intChoiceAxisNoa(i), OM_Position2(intChoiceAxisNoa(i)), MP_Start_vel(intChoiceAxisNoa(i)), _
                                            MP_Max_vel(intChoiceAxisNoa(i)), MP_Acceleration(intChoiceAxisNoa(i)))
                                    Else
                                        ' Unequal rates in mode 2: the command position is read
                                        ' the same way, and ta_move then gets both rate
                                        ' magnitudes.
                                        Call Pci_8134.get_command(intChoiceAxisNoa(i), position_cmd)
                                        If OM_Position2(intChoiceAxisNoa(i)) > position_cmd Then
                                            move_direction(intChoiceAxisNoa(i)) = 1
                                        Else
                                            move_direction(intChoiceAxisNoa(i)) = -1
                                        End If
                                        Call Pci_8134.ta_move(intChoiceAxisNoa(i), OM_Position2(intChoiceAxisNoa(i)), MP_Start_vel(intChoiceAxisNoa(i)), _
                                        MP_Max_vel(intChoiceAxisNoa(i)), System.Math.Abs(MP_Acceleration(intChoiceAxisNoa(i))), System.Math.Abs(MP_Deceleration(intChoiceAxisNoa(i))))
                                    End If
                                Else
                                    ' Mode 2 uses the same combined rate and S-curve test as mode
                                    ' 1 to choose between s_move and tas_move.
                                    If MP_Deceleration(intChoiceAxisNoa(i)) = MP_Acceleration(intChoiceAxisNoa(i)) And MP_S_Deceleration(intChoiceAxisNoa(i)) = MP_S_Acceleration(intChoiceAxisNoa(i)) Then
                                        Call Pci_8134.get_command(intChoiceAxisNoa(i), position_cmd)
                                        If OM_Position2(intChoiceAxisNoa(i)) > position_cmd Then
                                            move_direction(intChoiceAxisNoa(i)) = 1
                                        Else
                                            move_direction(intChoiceAxisNoa(i)) = -1
                                        End If
                                        ' s_move toward OM_Position2, with the acceleration and
                                        ' S-acceleration sent as magnitudes.
                                        Call Pci_8134.s_move(intChoiceAxisNoa(i), OM_Position2(intChoiceAxisNoa(i)), MP_Start_vel(intChoiceAxisNoa(i)), _
                                            MP_Max_vel(intChoiceAxisNoa(i)), System.Math.Abs(MP_Acceleration(intChoiceAxisNoa(i))), System.Math.Abs(MP_S_Acceleration(intChoiceAxisNoa(i))))
                                    Else
                                        Call Pci_8134.get_command(intChoiceAxisNoa(i), position_cmd)
                                        If OM_Position2(intChoiceAxisNoa(i)) > position_cmd Then
                                            move_direction(intChoiceAxisNoa(i)) = 1
                                        Else
                                            move_direction(intChoiceAxisNoa(i)) = -1
                                        End If
                                        ' Four-magnitude S-curve move to OM_Position2, in the same
                                        ' argument order as every other tas_move call.
                                        Call Pci_8134.tas_move(intChoiceAxisNoa(i), OM_Position2(intChoiceAxisNoa(i)), MP_Start_vel(intChoiceAxisNoa(i)), _
                                            MP_Max_vel(intChoiceAxisNoa(i)), System.Math.Abs(MP_Acceleration(intChoiceAxisNoa(i))), System.Math.Abs(MP_S_Acceleration(intChoiceAxisNoa(i))), _
                                            System.Math.Abs(MP_Deceleration(intChoiceAxisNoa(i))), System.Math.Abs(MP_S_Deceleration(intChoiceAxisNoa(i))))
                                    End If
                                End If
                                ' With in_move(0) still 1, the next pass that sends a leg takes
                                ' the OM_Position1 branch below.
                                switch2 = True
                                If in_move(i) = 1 Then
                                    Call Thread.Sleep(MP_Delay(intChoiceAxisNoa(i)))
                                End If
                            Else
                                ' The second mode-2 leg targets OM_Position1 and compares it
                                ' against the command position rather than feedback.
                                If Curve_Mode(intChoiceAxisNoa(i)) = 0 Then
                                    If MP_Deceleration(intChoiceAxisNoa(i)) = MP_Acceleration(intChoiceAxisNoa(i)) Then
                                        Call Pci_8134.get_command(intChoiceAxisNoa(i), position_cmd)
                                        ' Example: with the last command at 8000 and OM_Position1
                                        ' = 0, 0 > 8000 is false, so -1 is recorded for the move
                                        ' back toward 0.
                                        If OM_Position1(intChoiceAxisNoa(i)) > position_cmd Then
                                            move_direction(intChoiceAxisNoa(i)) = 1
                                        Else
                                            move_direction(intChoiceAxisNoa(i)) = -1
                                        End If
                                        ' Equal-rate return to OM_Position1, with the acceleration
                                        ' sent as stored.
                                        Call Pci_8134.a_move(intChoiceAxisNoa(i), OM_Position1(intChoiceAxisNoa(i)), MP_Start_vel(intChoiceAxisNoa(i)), _
                                            MP_Max_vel(intChoiceAxisNoa(i)), MP_Acceleration(intChoiceAxisNoa(i)))
                                    Else
                                        Call Pci_8134.get_command(intChoiceAxisNoa(i), position_cmd)
                                        If OM_Position1(intChoiceAxisNoa(i)) > position_cmd Then
                                            move_direction(intChoiceAxisNoa(i)) = 1
                                        Else
                                            move_direction(intChoiceAxisNoa(i)) = -1
                                        End If
                                        ' Unequal-rate return to OM_Position1. Acceleration and
                                        ' deceleration are sent as magnitudes in that order.
                                        Call Pci_8134.ta_move(intChoiceAxisNoa(i), OM_Position1(intChoiceAxisNoa(i)), MP_Start_vel(intChoiceAxisNoa(i)), _
                                        MP_Max_vel(intChoiceAxisNoa(i)), System.Math.Abs(MP_Acceleration(intChoiceAxisNoa(i))), System.Math.Abs(MP_Deceleration(intChoiceAxisNoa(i))))
                                    End If
                                Else
                                    ' S-curve return leg for mode 2. The same equality test
                                    ' applies.
                                    If MP_Deceleration(intChoiceAxisNoa(i)) = MP_Acceleration(intChoiceAxisNoa(i)) And MP_S_Deceleration(intChoiceAxisNoa(i)) = MP_S_Acceleration(intChoiceAxisNoa(i)) Then
                                        Call Pci_8134.get_command(intChoiceAxisNoa(i), position_cmd)
                                        If OM_Position1(intChoiceAxisNoa(i)) > position_cmd Then
                                            move_direction(intChoiceAxisNoa(i)) = 1
                                        Else
                                            move_direction(intChoiceAxisNoa(i)) = -1
                                        End If
                                        Call Pci_8134.s_move(intChoiceAxisNoa(i), OM_Position1(intChoiceAxisNoa(i)), MP_Start_vel(intChoiceAxisNoa(i)), _
                                            MP_Max_vel(intChoiceAxisNoa(i)), System.Math.Abs(MP_Acceleration(intChoiceAxisNoa(i))), System.Math.Abs(MP_S_Acceleration(intChoiceAxisNoa(i))))
                                    Else
                                        Call Pci_8134.get_command(intChoiceAxisNoa(i), position_cmd)
                                        If OM_Position1(intChoiceAxisNoa(i)) > position_cmd Then
                                            move_direction(intChoiceAxisNoa(i)) = 1
                                        Else
                                            move_direction(intChoiceAxisNoa(i)) = -1
                                        End If
                                        ' Four-magnitude S-curve move back to OM_Position1.
                                        Call Pci_8134.tas_move(intChoiceAxisNoa(i), OM_Position1(intChoiceAxisNoa(i)), MP_Start_vel(intChoiceAxisNoa(i)), _
                                            MP_Max_vel(intChoiceAxisNoa(i)), System.Math.Abs(MP_Acceleration(intChoiceAxisNoa(i))), System.Math.Abs(MP_S_Acceleration(intChoiceAxisNoa(i))), _
                                            System.Math.Abs(MP_Deceleration(intChoiceAxisNoa(i))), System.Math.Abs(MP_S_Deceleration(intChoiceAxisNoa(i))))
                                    End If
                                End If
                                ' Resetting switch2 sends the cycle back to the OM_Position2 leg,
                                ' so mode 2 repeats the targets in the order 2, 1, 2, 1.
                                switch2 = False
                                If in_move(i) = 1 Then
                                    Call Thread.Sleep(MP_Delay(intChoiceAxisNoa(i)))
                                End If
                            End If
                        End If
                    ElseIf intSelectedIndexa(i) = 1 Then
                        ' Relative legs read no position. The direction comes only from the sign
                        ' of OM_Distance.
                        If ABSOLUTE_Move_Repeat_Mode(intChoiceAxisNoa(i)) = 1 Then
                            If switch1 = False Then
                                If Curve_Mode(intChoiceAxisNoa(i)) = 0 Then
                                    ' The rate check still chooses between r_move and t_move here.
                                    ' In this branch r_move takes a single rate, because the two
                                    ' rates are equal.
                                    If MP_Deceleration(intChoiceAxisNoa(i)) = MP_Acceleration(intChoiceAxisNoa(i)) Then
                                        ' A distance of 0 records -1 on this leg and 1 on the
                                        ' return leg.
                                        If OM_Distance(intChoiceAxisNoa(i)) > 0 Then
                                            ' Example: OM_Distance = 300 records 1 and sends +300.
                                            ' OM_Distance = -300 records -1 and sends -300. The
                                            ' recorded sign therefore always matches the distance
                                            ' actually sent.
                                            move_direction(intChoiceAxisNoa(i)) = 1
                                        Else
                                            move_direction(intChoiceAxisNoa(i)) = -1
                                        End If
                                        ' Multiplying by 1 sends the distance unchanged. The
                                        ' return leg multiplies by -1, so both legs cover the same
                                        ' length.
                                        Call Pci_8134.r_move(intChoiceAxisNoa(i), OM_Distance(intChoiceAxisNoa(i)) * 1, MP_Start_vel(intChoiceAxisNoa(i)), _
                                        MP_Max_vel(intChoiceAxisNoa(i)), System.Math.Abs(MP_Acceleration(intChoiceAxisNoa(i))))
                                    Else
                                        ' With unequal rates t_move is chosen. The direction rule
                                        ' is the same as for r_move above.
                                        If OM_Distance(intChoiceAxisNoa(i)) > 0 Then
                                            move_direction(intChoiceAxisNoa(i)) = 1
                                        Else
                                            move_direction(intChoiceAxisNoa(i)) = -1
                                        End If
                                        ' Unlike the other relative calls, t_move gets the
                                        ' acceleration and deceleration as stored.
                                        Call Pci_8134.t_move(intChoiceAxisNoa(i), OM_Distance(intChoiceAxisNoa(i)) * 1, MP_Start_vel(intChoiceAxisNoa(i)), _
                                        MP_Max_vel(intChoiceAxisNoa(i)), MP_Acceleration(intChoiceAxisNoa(i)), MP_Deceleration(intChoiceAxisNoa(i)))
                                    End If
                                Else
                                    ' In S-curve mode the relative legs always use rs_move with
                                    ' only the acceleration pair. The deceleration values are
                                    ' never sent on this path.
                                    If OM_Distance(intChoiceAxisNoa(i)) > 0 Then
                                        move_direction(intChoiceAxisNoa(i)) = 1
                                    Else
                                        move_direction(intChoiceAxisNoa(i)) = -1
                                    End If
                                    ' rs_move gets the distance, the start and maximum velocities,
                                    ' and then the acceleration and S-curve acceleration as
                                    ' magnitudes.
                                    Call Pci_8134.rs_move(intChoiceAxisNoa(i), OM_Distance(intChoiceAxisNoa(i)) * 1, MP_Start_vel(intChoiceAxisNoa(i)), _
                                    MP_Max_vel(intChoiceAxisNoa(i)), System.Math.Abs(MP_Acceleration(intChoiceAxisNoa(i))), System.Math.Abs(MP_S_Acceleration(intChoiceAxisNoa(i))))
                                End If
                                ' switch1 is shared with the absolute branch, so a run started
                                ' there continues here with the matching leg.
                                switch1 = True
                                If in_move(i) = 1 Then
                                    Call Thread.Sleep(MP_Delay(intChoiceAxisNoa(i)))
                                End If
                            Else
                                ' The return leg undoes the first. With OM_Distance = 300, the
                                ' first leg sends +300 and this leg sends -300, so a full cycle
                                ' ends where it began if both moves finish as commanded.
                                If Curve_Mode(intChoiceAxisNoa(i)) = 0 Then
                                    If MP_Deceleration(intChoiceAxisNoa(i)) = MP_Acceleration(intChoiceAxisNoa(i)) Then
                                        If OM_Distance(intChoiceAxisNoa(i)) > 0 Then
                                            ' The signs are the reverse of the first leg because
                                            ' the distance sent is negated. OM_Distance = 300
                                            ' records -1 for the -300 move.
                                            move_direction(intChoiceAxisNoa(i)) = -1
                                        Else
                                            move_direction(intChoiceAxisNoa(i)) = 1
                                        End If
                                        ' The return leg negates OM_Distance, so a negative
                                        ' distance goes out as positive here.
                                        Call Pci_8134.r_move(intChoiceAxisNoa(i), OM_Distance(intChoiceAxisNoa(i)) * -1, MP_Start_vel(intChoiceAxisNoa(i)), _
                                        MP_Max_vel(intChoiceAxisNoa(i)), System.Math.Abs(MP_Acceleration(intChoiceAxisNoa(i))))
                                    Else
                                        ' Unequal-rate return leg. It uses the same reversed
                                        ' direction rule as the r_move branch above.
                                        If OM_Distance(intChoiceAxisNoa(i)) > 0 Then
                                            move_direction(intChoiceAxisNoa(i)) = -1
                                        Else
                                            move_direction(intChoiceAxisNoa(i)) = 1
                                        End If
                                        ' The negated distance is sent with the stored
                                        ' acceleration and deceleration unchanged. The two ramps
                                        ' are not swapped for the reverse direction.
                                        Call Pci_8134.t_move(intChoiceAxisNoa(i), OM_Distance(intChoiceAxisNoa(i)) * -1, MP_Start_vel(intChoiceAxisNoa(i)), _
                                         MP_Max_vel(intChoiceAxisNoa(i)), MP_Acceleration(intChoiceAxisNoa(i)), MP_Deceleration(intChoiceAxisNoa(i)))
                                    End If
                                Else
                                    ' S-curve return leg. Its rs_move arguments match the first
                                    ' leg's except for the sign of the distance.
                                    If OM_Distance(intChoiceAxisNoa(i)) > 0 Then
                                        move_direction(intChoiceAxisNoa(i)) = -1
                                    Else
                                        move_direction(intChoiceAxisNoa(i)) = 1
                                    End If
                                    Call Pci_8134.rs_move(intChoiceAxisNoa(i), OM_Distance(intChoiceAxisNoa(i)) * -1, MP_Start_vel(intChoiceAxisNoa(i)), _
                                    MP_Max_vel(intChoiceAxisNoa(i)), System.Math.Abs(MP_Acceleration(intChoiceAxisNoa(i))), System.Math.Abs(MP_S_Acceleration(intChoiceAxisNoa(i))))
                                End If
                                ' With switch1 cleared, the next relative leg sends +OM_Distance
                                ' again.
                                switch1 = False
                                If in_move(i) = 1 Then
                                    Call Thread.Sleep(MP_Delay(intChoiceAxisNoa(i)))
                                End If
                            End If
                        ElseIf ABSOLUTE_Move_Repeat_Mode(intChoiceAxisNoa(i)) = 2 Then
                            ' Mode 2 sends the negated distance first and the plain distance
                            ' second. The direction signs here are reversed to match.
                            If switch2 = False Then
                                ' First relative leg of mode 2. OM_Distance = 300 sends -300 and
                                ' records -1, and the following leg then sends +300 and records 1.
                                If Curve_Mode(intChoiceAxisNoa(i)) = 0 Then
                                    If MP_Deceleration(intChoiceAxisNoa(i)) = MP_Acceleration(intChoiceAxisNoa(i)) Then
                                        If OM_Distance(intChoiceAxisNoa(i)) > 0 Then
                                            move_direction(intChoiceAxisNoa(i)) = -1
                                        Else
                                            move_direction(intChoiceAxisNoa(i)) = 1
                                        End If
                                        ' r_move with the negated distance and the acceleration
                                        ' magnitude. This is the single-rate case because the two
                                        ' rates are equal.
                                        Call Pci_8134.r_move(intChoiceAxisNoa(i), OM_Distance(intChoiceAxisNoa(i)) * -1, MP_Start_vel(intChoiceAxisNoa(i)), _
                                        MP_Max_vel(intChoiceAxisNoa(i)), System.Math.Abs(MP_Acceleration(intChoiceAxisNoa(i))))
                                    Else
                                        If OM_Distance(intChoiceAxisNoa(i)) > 0 Then
                                            move_direction(intChoiceAxisNoa(i)) = -1
                                        Else
                                            move_direction(intChoiceAxisNoa(i)) = 1
                                        End If
                                        ' t_move with the negated distance. The acceleration and
                                        ' deceleration go as stored, as in the other t_move calls.
                                        Call Pci_8134.t_move(intChoiceAxisNoa(i), OM_Distance(intChoiceAxisNoa(i)) * -1, MP_Start_vel(intChoiceAxisNoa(i)), _
                                        MP_Max_vel(intChoiceAxisNoa(i)), MP_Acceleration(intChoiceAxisNoa(i)), MP_Deceleration(intChoiceAxisNoa(i)))
                                    End If
                                Else
                                    If OM_Distance(intChoiceAxisNoa(i)) > 0 Then
                                        move_direction(intChoiceAxisNoa(i)) = -1
                                    Else
                                        move_direction(intChoiceAxisNoa(i)) = 1
                                    End If
                                    ' S-curve variant of the first mode-2 relative leg. It sends
                                    ' only the acceleration pair, as magnitudes.
                                    Call Pci_8134.rs_move(intChoiceAxisNoa(i), OM_Distance(intChoiceAxisNoa(i)) * -1, MP_Start_vel(intChoiceAxisNoa(i)), _
                                    MP_Max_vel(intChoiceAxisNoa(i)), System.Math.Abs(MP_Acceleration(intChoiceAxisNoa(i))), System.Math.Abs(MP_S_Acceleration(intChoiceAxisNoa(i))))
                                End If
                                ' switch2 is also read by the absolute mode-2 branch. Changing
                                ' intSelectedIndexa(0) between 0 and 1 mid-run therefore continues
                                ' with the leg this toggle points to.
                                switch2 = True
                                If in_move(i) = 1 Then
                                    Call Thread.Sleep(MP_Delay(intChoiceAxisNoa(i)))
                                End If
                            Else
                                ' The second mode-2 relative leg sends OM_Distance as stored,
                                ' which undoes the negated first leg.
                                If Curve_Mode(intChoiceAxisNoa(i)) = 0 Then
                                    If MP_Deceleration(intChoiceAxisNoa(i)) = MP_Acceleration(intChoiceAxisNoa(i)) Then
                                        ' Example: OM_Distance = -150 records -1 here and sends
                                        ' -150. The first leg before it sent +150 and recorded 1.
                                        If OM_Distance(intChoiceAxisNoa(i)) > 0 Then
                                            move_direction(intChoiceAxisNoa(i)) = 1
                                        Else
                                            move_direction(intChoiceAxisNoa(i)) = -1
                                        End If
                                        Call Pci_8134.r_move(intChoiceAxisNoa(i), OM_Distance(intChoiceAxisNoa(i)) * 1, MP_Start_vel(intChoiceAxisNoa(i)), _
                                        MP_Max_vel(intChoiceAxisNoa(i)), System.Math.Abs(MP_Acceleration(intChoiceAxisNoa(i))))
                                    Else
                                        If OM_Distance(intChoiceAxisNoa(i)) > 0 Then
                                            move_direction(intChoiceAxisNoa(i)) = 1
                                        Else
                                            move_direction(intChoiceAxisNoa(i)) = -1
                                        End If
                                        ' Unequal-rate t_move with the plain distance and the
                                        ' stored rates.
                                        Call Pci_8134.t_move(intChoiceAxisNoa(i), OM_Distance(intChoiceAxisNoa(i)) * 1, MP_Start_vel(intChoiceAxisNoa(i)), _
                                        MP_Max_vel(intChoiceAxisNoa(i)), MP_Acceleration(intChoiceAxisNoa(i)), MP_Deceleration(intChoiceAxisNoa(i)))
                                    End If
                                Else
                                    If OM_Distance(intChoiceAxisNoa(i)) > 0 Then
                                        move_direction(intChoiceAxisNoa(i)) = 1
                                    Else
                                        move_direction(intChoiceAxisNoa(i)) = -1
                                    End If
                                    ' S-curve rs_move with the plain distance. This completes the
                                    ' mode-2 relative pair.
                                    Call Pci_8134.rs_move(intChoiceAxisNoa(i), OM_Distance(intChoiceAxisNoa(i)) * 1, MP_Start_vel(intChoiceAxisNoa(i)), _
                                    MP_Max_vel(intChoiceAxisNoa(i)), System.Math.Abs(MP_Acceleration(intChoiceAxisNoa(i))), System.Math.Abs(MP_S_Acceleration(intChoiceAxisNoa(i))))
                                End If
                                ' With switch2 cleared, the next mode-2 leg sends the negated
                                ' distance again.
                                switch2 = False
                                If in_move(i) = 1 Then
                                    Call Thread.Sleep(MP_Delay(intChoiceAxisNoa(i)))
                                End If
                            End If
                        End If
                    End If
                End If
            End If
            ' This wait runs on every pass. While in_move(0) stays 1, consecutive legs are
            ' therefore at least MP_Delay plus 50 ms apart: a delay of 200 gives 250 ms or more.
            Call Thread.Sleep(50)
        Loop
    End Sub

End Class
