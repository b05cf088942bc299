Imports System.Threading
Imports System.Math

Partial Friend Class fouraxisoperate34
    Inherits System.Windows.Forms.Form
#Region "宣告區"

#End Region

#Region "thread"
    ''' <summary>
    ''' The loop has no exit, so this method returns only if an exception ends it. Nothing here
    ''' checks whether the previous move has finished. The gap between two commands is the time
    ''' spent in the Pci_8134 call, plus MP_Delay, plus the 100 ms pause at the end of each pass.
    ''' </summary>
    Public Sub Thread_repeat_mode_0()
        ' x_Position is declared outside the Do loop and reused on every pass. Each absolute mode
        ' 1 branch reads it only right after its own get_position call, and the relative and mode
        ' 2 branches never read it.
        Dim x_Position As Double
        ' o_command serves absolute mode 2 only. Each branch there fills it with get_command just
        ' before comparing it with OM_Position1 or OM_Position2, and the relative branches leave
        ' it as it was.
        Dim o_command As Double
        ' bolInRWData and in_move(0) are tested once near the start of each pass. Setting either
        ' of them after that test does not stop the command this pass issues. Only the dwell check
        ' looks at in_move again afterwards.
        Do
            ' While bolInRWData is True, no command is issued and no phase flag changes. The loop
            ' keeps polling every 100 ms until it is False again.
            If bolInRWData = False Then
                ' Only slot 0 of in_move, intChoiceAxisNoa and intSelectedIndexa is served. Other
                ' slots are never read by this loop.
                For i As Integer = 0 To 0
                    ' Only the value 1 starts motion. Any other value leaves the phase flags
                    ' untouched, so a later restart continues the same cycle.
                    If in_move(i) = 1 Then
                        ' 0 commands the absolute targets OM_Position1 and OM_Position2, and 1
                        ' commands relative moves of OM_Distance. Any other value makes the pass
                        ' do nothing.
                        If intSelectedIndexa(i) = 0 Then
                            ' Mode 1 goes to OM_Position1 first, then OM_Position2, and repeats.
                            ' Mode 2 starts at OM_Position2. Any other value issues no move while
                            ' in_move stays 1, and the loop only idles.
                            If ABSOLUTE_Move_Repeat_Mode(intChoiceAxisNoa(i)) = 1 Then
                                ' switch1 is the phase flag for mode 1 in both the absolute and
                                ' the relative branch. Changing intSelectedIndexa(0) between 0 and
                                ' 1 mid-cycle keeps the phase. For example, after an absolute move
                                ' to OM_Position1 has set it True, the next relative move is
                                ' -OM_Distance.
                                If switch1 = False Then
                                    ' Curve_Mode 0 selects a_move or ta_move. Any other value
                                    ' selects s_move when deceleration equals acceleration and
                                    ' S-deceleration equals S-acceleration, and tas_move
                                    ' otherwise.
                                    If Curve_Mode(intChoiceAxisNoa(i)) = 0 Then
                                        ' Acceleration and deceleration are compared as exact
                                        ' Doubles. A setting of 1000 against 1000.0001 counts as
                                        ' different and selects ta_move with separate rates.
                                        If MP_Deceleration(intChoiceAxisNoa(i)) = MP_Acceleration(intChoiceAxisNoa(i)) Then
                                            ' Absolute mode 1 picks the direction from
                                            ' get_position, while mode 2 below uses get_command.
                                            ' In both modes a target equal to the current value
                                            ' gives -1.
                                            Pci_8134.get_position(intChoiceAxisNoa(i), x_Position)
                                            ' Example: with OM_Position1 = 1000 and the axis at
                                            ' 250, the direction is 1. At 1000 or beyond, it is
                                            ' -1.
                                            If OM_Position1(intChoiceAxisNoa(i)) > x_Position Then
                                                ' move_direction is indexed by axis number, not by
                                                ' slot. It holds the last direction this loop
                                                ' recorded for the axis in intChoiceAxisNoa(0), and
                                                ' entries for other axes are never written here.
                                                move_direction(intChoiceAxisNoa(i)) = 1
                                            Else
                                                move_direction(intChoiceAxisNoa(i)) = -1
                                            End If
                                            ' move_direction is set before the command is issued,
                                            ' so it already holds the new direction while this
                                            ' move is being commanded.
                                            Pci_8134.a_move(intChoiceAxisNoa(i), OM_Position1(intChoiceAxisNoa(i)), MP_Start_vel(intChoiceAxisNoa(i)), MP_Max_vel(intChoiceAxisNoa(i)), MP_Acceleration(intChoiceAxisNoa(i)))
                                        Else
                                            ' Every per-axis setting is looked up through
                                            ' intChoiceAxisNoa(i), which is read again at each
                                            ' use. A change to it during a pass therefore takes
                                            ' effect at the next read, not at the next pass. This
                                            ' branch runs when Curve_Mode is 0 and deceleration
                                            ' differs from acceleration, for example 1000 and 800.
                                            Pci_8134.get_position(intChoiceAxisNoa(i), x_Position)
                                            If OM_Position1(intChoiceAxisNoa(i)) > x_Position Then
                                                move_direction(intChoiceAxisNoa(i)) = 1
                                            Else
                                                move_direction(intChoiceAxisNoa(i)) = -1
                                            End If
                                            ' The equality test above compares signed values.
                                            ' Acceleration 1000 with deceleration -1000 reaches
                                            ' this call, which then receives 1000 for both through
                                            ' Abs.
                                            Pci_8134.ta_move(intChoiceAxisNoa(i), OM_Position1(intChoiceAxisNoa(i)), MP_Start_vel(intChoiceAxisNoa(i)), MP_Max_vel(intChoiceAxisNoa(i)), Abs(MP_Acceleration(intChoiceAxisNoa(i))), Abs(MP_Deceleration(intChoiceAxisNoa(i))))
                                        End If

                                    ElseIf MP_Deceleration(intChoiceAxisNoa(i)) = MP_Acceleration(intChoiceAxisNoa(i)) And MP_S_Deceleration(intChoiceAxisNoa(i)) = MP_S_Acceleration(intChoiceAxisNoa(i)) Then
                                        ' The two tests are joined with And, not AndAlso, so both
                                        ' comparisons are always evaluated. With acceleration and
                                        ' deceleration at 1000 and both S-values at 200, s_move is
                                        ' chosen.
                                        Pci_8134.get_position(intChoiceAxisNoa(i), x_Position)
                                        If OM_Position1(intChoiceAxisNoa(i)) > x_Position Then
                                            move_direction(intChoiceAxisNoa(i)) = 1
                                        Else
                                            move_direction(intChoiceAxisNoa(i)) = -1
                                        End If
                                        ' s_move receives only acceleration and S-acceleration.
                                        ' The test above has just required the deceleration pair
                                        ' to equal these values exactly, and Abs removes a
                                        ' negative sign before the call.
                                        Pci_8134.s_move(intChoiceAxisNoa(i), OM_Position1(intChoiceAxisNoa(i)), MP_Start_vel(intChoiceAxisNoa(i)), MP_Max_vel(intChoiceAxisNoa(i)), Abs(MP_Acceleration(intChoiceAxisNoa(i))), Abs(MP_S_Acceleration(intChoiceAxisNoa(i))))
                                    Else
                                        ' A mismatch in either pair lands here. For example,
                                        ' acceleration and deceleration of 1000 with
                                        ' S-acceleration 200 and S-deceleration 300 select
                                        ' tas_move even though the linear rates agree.
                                        Pci_8134.get_position(intChoiceAxisNoa(i), x_Position)
                                        If OM_Position1(intChoiceAxisNoa(i)) > x_Position Then
                                            move_direction(intChoiceAxisNoa(i)) = 1
                                        Else
                                            move_direction(intChoiceAxisNoa(i)) = -1
                                        End If
                                        ' tas_move takes the four rates in the order acceleration,
                                        ' S-acceleration, deceleration, S-deceleration, each
                                        ' passed through Abs. A rate of -500 and a rate of 500
                                        ' therefore give the same call.
                                        Pci_8134.tas_move(intChoiceAxisNoa(i), OM_Position1(intChoiceAxisNoa(i)), MP_Start_vel(intChoiceAxisNoa(i)), MP_Max_vel(intChoiceAxisNoa(i)), Abs(MP_Acceleration(intChoiceAxisNoa(i))), Abs(MP_S_Acceleration(intChoiceAxisNoa(i))), Abs(MP_Deceleration(intChoiceAxisNoa(i))), Abs(MP_S_Deceleration(intChoiceAxisNoa(i))))
                                    End If
                                    ' The flag is flipped only after the command has been issued,
                                    ' so the next pass takes the other target. While bolInRWData
                                    ' is True or in_move(0) is not 1, the flag keeps its value and
                                    ' the cycle resumes at the same phase.
                                    switch1 = True
                                    ' in_move is read again after the command, so clearing it
                                    ' during the call skips the dwell. The move already issued is
                                    ' not cancelled by this method.
                                    If in_move(i) = 1 Then
                                        ' CInt rounds MP_Delay to whole milliseconds with banker's
                                        ' rounding, so 2.5 becomes 2 and 3.5 becomes 4. A value
                                        ' above Int32.MaxValue throws OverflowException. A value
                                        ' of -1 makes the thread sleep forever. Any other negative
                                        ' value makes Thread.Sleep throw. None of these exceptions
                                        ' is caught here.
                                        Thread.Sleep(CInt(MP_Delay(intChoiceAxisNoa(i))))
                                    End If
                                Else
                                    ' The second phase of mode 1 repeats the profile selection of
                                    ' the first, with OM_Position2 as the target. The commanded
                                    ' targets thus run OM_Position1, OM_Position2, OM_Position1
                                    ' and so on.
                                    If Curve_Mode(intChoiceAxisNoa(i)) = 0 Then
                                        If MP_Deceleration(intChoiceAxisNoa(i)) = MP_Acceleration(intChoiceAxisNoa(i)) Then
                                            ' Like the first phase, mode 1 reads the measured
                                            ' position here. With OM_Position2 = 0 and the axis at
                                            ' 1000, the direction becomes -1.
                                            Pci_8134.get_position(intChoiceAxisNoa(i), x_Position)
                                            If OM_Position2(intChoiceAxisNoa(i)) > x_Position Then
                                                move_direction(intChoiceAxisNoa(i)) = 1
                                            Else
                                                move_direction(intChoiceAxisNoa(i)) = -1
                                            End If
                                            ' a_move is given MP_Acceleration without Abs, unlike
                                            ' ta_move, s_move and tas_move in the neighbouring
                                            ' branches. A setting of -2000 reaches a_move as -2000
                                            ' but reaches ta_move as 2000.
                                            Pci_8134.a_move(intChoiceAxisNoa(i), OM_Position2(intChoiceAxisNoa(i)), MP_Start_vel(intChoiceAxisNoa(i)), MP_Max_vel(intChoiceAxisNoa(i)), MP_Acceleration(intChoiceAxisNoa(i)))
                                        Else
                                            Pci_8134.get_position(intChoiceAxisNoa(i), x_Position)
                                            If OM_Position2(intChoiceAxisNoa(i)) > x_Position Then
                                                move_direction(intChoiceAxisNoa(i)) = 1
                                            Else
                                                move_direction(intChoiceAxisNoa(i)) = -1
                                            End If
                                            Pci_8134.ta_move(intChoiceAxisNoa(i), OM_Position2(intChoiceAxisNoa(i)), MP_Start_vel(intChoiceAxisNoa(i)), MP_Max_vel(intChoiceAxisNoa(i)), Abs(MP_Acceleration(intChoiceAxisNoa(i))), Abs(MP_Deceleration(intChoiceAxisNoa(i))))
                                        End If

                                    ElseIf MP_Deceleration(intChoiceAxisNoa(i)) = MP_Acceleration(intChoiceAxisNoa(i)) And MP_S_Deceleration(intChoiceAxisNoa(i)) = MP_S_Acceleration(intChoiceAxisNoa(i)) Then
                                        Pci_8134.get_position(intChoiceAxisNoa(i), x_Position)
                                        If OM_Position2(intChoiceAxisNoa(i)) > x_Position Then
                                            move_direction(intChoiceAxisNoa(i)) = 1
                                        Else
                                            move_direction(intChoiceAxisNoa(i)) = -1
                                        End If
                                        Pci_8134.s_move(intChoiceAxisNoa(i), OM_Position2(intChoiceAxisNoa(i)), MP_Start_vel(intChoiceAxisNoa(i)), MP_Max_vel(intChoiceAxisNoa(i)), Abs(MP_Acceleration(intChoiceAxisNoa(i))), Abs(MP_S_Acceleration(intChoiceAxisNoa(i))))
                                    Else
                                        Pci_8134.get_position(intChoiceAxisNoa(i), x_Position)
                                        If OM_Position2(intChoiceAxisNoa(i)) > x_Position Then
                                            move_direction(intChoiceAxisNoa(i)) = 1
                                        Else
                                            move_direction(intChoiceAxisNoa(i)) = -1
                                        End If
                                        Pci_8134.tas_move(intChoiceAxisNoa(i), OM_Position2(intChoiceAxisNoa(i)), MP_Start_vel(intChoiceAxisNoa(i)), MP_Max_vel(intChoiceAxisNoa(i)), Abs(MP_Acceleration(intChoiceAxisNoa(i))), Abs(MP_S_Acceleration(intChoiceAxisNoa(i))), Abs(MP_Deceleration(intChoiceAxisNoa(i))), Abs(MP_S_Deceleration(intChoiceAxisNoa(i))))
                                    End If
                                    ' Resetting the flag after the OM_Position2 command closes one
                                    ' mode 1 cycle. The next pass that finds bolInRWData False and
                                    ' in_move(0) equal to 1 commands OM_Position1.
                                    switch1 = False
                                    ' Both phases use the same MP_Delay entry of the selected
                                    ' axis. The pause after OM_Position1 and the pause after
                                    ' OM_Position2 are therefore always equal.
                                    If in_move(i) = 1 Then
                                        Thread.Sleep(CInt(MP_Delay(intChoiceAxisNoa(i))))
                                    End If
                                End If
                            ElseIf ABSOLUTE_Move_Repeat_Mode(intChoiceAxisNoa(i)) = 2 Then
                                ' Mode 2 keeps its own phase in switch2, independent of switch1.
                                ' Both flags start False, so each mode begins with its own first
                                ' target.
                                If switch2 = False Then
                                    ' The first phase of mode 2 targets OM_Position2, the reverse
                                    ' of mode 1's order. It leaves switch2 True, so the next
                                    ' serving pass targets OM_Position1.
                                    If Curve_Mode(intChoiceAxisNoa(i)) = 0 Then
                                        If MP_Deceleration(intChoiceAxisNoa(i)) = MP_Acceleration(intChoiceAxisNoa(i)) Then
                                            ' Mode 2 compares the target with the commanded
                                            ' position from get_command, not with get_position.
                                            Pci_8134.get_command(intChoiceAxisNoa(i), o_command)
                                            ' Example: OM_Position2 = 2000 with a commanded
                                            ' position of 1500 gives direction 1. With the
                                            ' commanded position at 2000 or above, the direction
                                            ' is -1.
                                            If OM_Position2(intChoiceAxisNoa(i)) > o_command Then
                                                move_direction(intChoiceAxisNoa(i)) = 1
                                            Else
                                                move_direction(intChoiceAxisNoa(i)) = -1
                                            End If
                                            Pci_8134.a_move(intChoiceAxisNoa(i), OM_Position2(intChoiceAxisNoa(i)), MP_Start_vel(intChoiceAxisNoa(i)), MP_Max_vel(intChoiceAxisNoa(i)), MP_Acceleration(intChoiceAxisNoa(i)))
                                        Else
                                            ' The profile choice in mode 2 matches mode 1 case for
                                            ' case. Only the order of targets and the source of
                                            ' the comparison value, get_command, differ.
                                            Pci_8134.get_command(intChoiceAxisNoa(i), o_command)
                                            If OM_Position2(intChoiceAxisNoa(i)) > o_command Then
                                                move_direction(intChoiceAxisNoa(i)) = 1
                                            Else
                                                move_direction(intChoiceAxisNoa(i)) = -1
                                            End If
                                            Pci_8134.ta_move(intChoiceAxisNoa(i), OM_Position2(intChoiceAxisNoa(i)), MP_Start_vel(intChoiceAxisNoa(i)), MP_Max_vel(intChoiceAxisNoa(i)), Abs(MP_Acceleration(intChoiceAxisNoa(i))), Abs(MP_Deceleration(intChoiceAxisNoa(i))))
                                        End If
                                    ElseIf MP_Deceleration(intChoiceAxisNoa(i)) = MP_Acceleration(intChoiceAxisNoa(i)) And MP_S_Deceleration(intChoiceAxisNoa(i)) = MP_S_Acceleration(intChoiceAxisNoa(i)) Then
                                        Pci_8134.get_command(intChoiceAxisNoa(i), o_command)
                                        If OM_Position2(intChoiceAxisNoa(i)) > o_command Then
                                            move_direction(intChoiceAxisNoa(i)) = 1
                                        Else
                                            move_direction(intChoiceAxisNoa(i)) = -1
                                        End If
                                        Pci_8134.s_move(intChoiceAxisNoa(i), OM_Position2(intChoiceAxisNoa(i)), MP_Start_vel(intChoiceAxisNoa(i)), MP_Max_vel(intChoiceAxisNoa(i)), Abs(MP_Acceleration(intChoiceAxisNoa(i))), Abs(MP_S_Acceleration(intChoiceAxisNoa(i))))
                                    Else
                                        ' tas_move again receives all four rates through Abs. This
                                        ' path is taken whenever Curve_Mode is nonzero and either
                                        ' the linear pair or the S-curve pair differs.
                                        Pci_8134.get_command(intChoiceAxisNoa(i), o_command)
                                        If OM_Position2(intChoiceAxisNoa(i)) > o_command Then
                                            move_direction(intChoiceAxisNoa(i)) = 1
                                        Else
                                            move_direction(intChoiceAxisNoa(i)) = -1
                                        End If
                                        Pci_8134.tas_move(intChoiceAxisNoa(i), OM_Position2(intChoiceAxisNoa(i)), MP_Start_vel(intChoiceAxisNoa(i)), MP_Max_vel(intChoiceAxisNoa(i)), Abs(MP_Acceleration(intChoiceAxisNoa(i))), Abs(MP_S_Acceleration(intChoiceAxisNoa(i))), Abs(MP_Deceleration(intChoiceAxisNoa(i))), Abs(MP_S_Deceleration(intChoiceAxisNoa(i))))
                                    End If
                                    ' switch2 changes only inside mode 2 branches, absolute or
                                    ' relative. Switching ABSOLUTE_Move_Repeat_Mode between 1 and
                                    ' 2 therefore leaves each mode's phase where it stopped.
                                    switch2 = True
                                    ' As in mode 1, the dwell is skipped when in_move(0) was
                                    ' cleared during the command. The 100 ms pause at the end of
                                    ' the pass still runs.
                                    If in_move(i) = 1 Then
                                        Thread.Sleep(CInt(MP_Delay(intChoiceAxisNoa(i))))
                                    End If
                                Else
                                    ' In the second phase of mode 2, OM_Position1 is the target
                                    ' and the direction comes from get_command. For example,
                                    ' OM_Position1 = 0 with the command at 2000 gives -1.
                                    If Curve_Mode(intChoiceAxisNoa(i)) = 0 Then
                                        If MP_Deceleration(intChoiceAxisNoa(i)) = MP_Acceleration(intChoiceAxisNoa(i)) Then
                                            Pci_8134.get_command(intChoiceAxisNoa(i), o_command)
                                            If OM_Position1(intChoiceAxisNoa(i)) > o_command Then
                                                move_direction(intChoiceAxisNoa(i)) = 1
                                            Else
                                                move_direction(intChoiceAxisNoa(i)) = -1
                                            End If
                                            Pci_8134.a_move(intChoiceAxisNoa(i), OM_Position1(intChoiceAxisNoa(i)), MP_Start_vel(intChoiceAxisNoa(i)), MP_Max_vel(intChoiceAxisNoa(i)), MP_Acceleration(intChoiceAxisNoa(i)))
                                        Else
                                            Pci_8134.get_command(intChoiceAxisNoa(i), o_command)
                                            If OM_Position1(intChoiceAxisNoa(i)) > o_command Then
                                                move_direction(intChoiceAxisNoa(i)) = 1
                                            Else
                                                move_direction(intChoiceAxisNoa(i)) = -1
                                            End If
                                            Pci_8134.ta_move(intChoiceAxisNoa(i), OM_Position1(intChoiceAxisNoa(i)), MP_Start_vel(intChoiceAxisNoa(i)), MP_Max_vel(intChoiceAxisNoa(i)), Abs(MP_Acceleration(intChoiceAxisNoa(i))), Abs(MP_Deceleration(intChoiceAxisNoa(i))))
                                        End If
                                    ElseIf MP_Deceleration(intChoiceAxisNoa(i)) = MP_Acceleration(intChoiceAxisNoa(i)) And MP_S_Deceleration(intChoiceAxisNoa(i)) = MP_S_Acceleration(intChoiceAxisNoa(i)) Then
                                        Pci_8134.get_command(intChoiceAxisNoa(i), o_command)
                                        If OM_Position1(intChoiceAxisNoa(i)) > o_command Then
                                            move_direction(intChoiceAxisNoa(i)) = 1
                                        Else
                                            move_direction(intChoiceAxisNoa(i)) = -1
                                        End If
                                        Pci_8134.s_move(intChoiceAxisNoa(i), OM_Position1(intChoiceAxisNoa(i)), MP_Start_vel(intChoiceAxisNoa(i)), MP_Max_vel(intChoiceAxisNoa(i)), Abs(MP_Acceleration(intChoiceAxisNoa(i))), Abs(MP_S_Acceleration(intChoiceAxisNoa(i))))
                                    Else
                                        Pci_8134.get_command(intChoiceAxisNoa(i), o_command)
                                        If OM_Position1(intChoiceAxisNoa(i)) > o_command Then
                                            move_direction(intChoiceAxisNoa(i)) = 1
                                        Else
                                            move_direction(intChoiceAxisNoa(i)) = -1
                                        End If
                                        Pci_8134.tas_move(intChoiceAxisNoa(i), OM_Position1(intChoiceAxisNoa(i)), MP_Start_vel(intChoiceAxisNoa(i)), MP_Max_vel(intChoiceAxisNoa(i)), Abs(MP_Acceleration(intChoiceAxisNoa(i))), Abs(MP_S_Acceleration(intChoiceAxisNoa(i))), Abs(MP_Deceleration(intChoiceAxisNoa(i))), Abs(MP_S_Deceleration(intChoiceAxisNoa(i))))
                                    End If
                                    ' With switch2 False again, the cycle restarts at
                                    ' OM_Position2, giving OM_Position2, OM_Position1,
                                    ' OM_Position2 and so on.
                                    switch2 = False
                                    If in_move(i) = 1 Then
                                        Thread.Sleep(CInt(MP_Delay(intChoiceAxisNoa(i))))
                                    End If
                                End If
                            End If
                        ElseIf intSelectedIndexa(i) = 1 Then
                            ' The relative branch never reads the axis position or the command.
                            ' Direction comes only from the sign of OM_Distance and the phase, so
                            ' x_Position and o_command keep whatever they last held.
                            If ABSOLUTE_Move_Repeat_Mode(intChoiceAxisNoa(i)) = 1 Then
                                ' Relative mode 1 moves by +OM_Distance when switch1 is False and
                                ' by -OM_Distance when it is True, reading the same flag as
                                ' absolute mode 1.
                                If switch1 = False Then
                                    If Curve_Mode(intChoiceAxisNoa(i)) = 0 Then
                                        If MP_Deceleration(intChoiceAxisNoa(i)) = MP_Acceleration(intChoiceAxisNoa(i)) Then
                                            ' A zero distance is recorded as direction -1. With
                                            ' OM_Distance = 500, mode 1 first moves +500 with
                                            ' direction 1, then -500 with direction -1, so each
                                            ' pair of moves returns to the starting point.
                                            If OM_Distance(intChoiceAxisNoa(i)) > 0 Then
                                                ' Example with OM_Distance = -300: this phase
                                                ' records direction -1 and moves -300. The next
                                                ' phase records 1 and moves +300, so the sign of the
                                                ' configured distance decides which way the first
                                                ' move goes.
                                                move_direction(intChoiceAxisNoa(i)) = 1
                                            Else
                                                move_direction(intChoiceAxisNoa(i)) = -1
                                            End If
                                            ' Multiplying by 1 keeps the configured sign for the
                                            ' first phase of mode 1. The second phase multiplies
                                            ' by -1 to come back.
                                            Pci_8134.r_move(intChoiceAxisNoa(i), OM_Distance(intChoiceAxisNoa(i)) * 1, MP_Start_vel(intChoiceAxisNoa(i)), MP_Max_vel(intChoiceAxisNoa(i)), Abs(MP_Acceleration(intChoiceAxisNoa(i))))
                                        Else
                                            ' This branch is taken when Curve_Mode is 0 and
                                            ' deceleration differs from acceleration, the same
                                            ' condition as in the absolute path.
                                            If OM_Distance(intChoiceAxisNoa(i)) > 0 Then
                                                move_direction(intChoiceAxisNoa(i)) = 1
                                            Else
                                                move_direction(intChoiceAxisNoa(i)) = -1
                                            End If
                                            ' t_move receives MP_Acceleration and MP_Deceleration
                                            ' without Abs, while r_move and rs_move wrap
                                            ' acceleration in Abs. A negative setting reaches
                                            ' t_move with its sign.
                                            Pci_8134.t_move(intChoiceAxisNoa(i), OM_Distance(intChoiceAxisNoa(i)) * 1, MP_Start_vel(intChoiceAxisNoa(i)), MP_Max_vel(intChoiceAxisNoa(i)), MP_Acceleration(intChoiceAxisNoa(i)), MP_Deceleration(intChoiceAxisNoa(i)))
                                        End If
                                    Else
                                        ' For relative moves, any nonzero Curve_Mode always uses
                                        ' rs_move with acceleration and S-acceleration only. The
                                        ' deceleration settings are not passed and do not affect
                                        ' the choice.
                                        If OM_Distance(intChoiceAxisNoa(i)) > 0 Then
                                            move_direction(intChoiceAxisNoa(i)) = 1
                                        Else
                                            move_direction(intChoiceAxisNoa(i)) = -1
                                        End If
                                        ' The relative S-curve call takes acceleration and
                                        ' S-acceleration through Abs, as s_move does in the
                                        ' absolute path.
                                        Pci_8134.rs_move(intChoiceAxisNoa(i), OM_Distance(intChoiceAxisNoa(i)) * 1, MP_Start_vel(intChoiceAxisNoa(i)), MP_Max_vel(intChoiceAxisNoa(i)), Abs(MP_Acceleration(intChoiceAxisNoa(i))), Abs(MP_S_Acceleration(intChoiceAxisNoa(i))))
                                    End If
                                    switch1 = True
                                    If in_move(i) = 1 Then
                                        Thread.Sleep(CInt(MP_Delay(intChoiceAxisNoa(i))))
                                    End If
                                Else
                                    ' The second relative phase mirrors the first with the sign
                                    ' reversed, so move_direction gets the opposite of the first
                                    ' phase's value.
                                    If Curve_Mode(intChoiceAxisNoa(i)) = 0 Then
                                        If MP_Deceleration(intChoiceAxisNoa(i)) = MP_Acceleration(intChoiceAxisNoa(i)) Then
                                            ' A zero OM_Distance falls to the Else here and
                                            ' records direction 1. move_direction then alternates
                                            ' -1 and 1 across the two phases, while each command
                                            ' carries a distance of 0.
                                            If OM_Distance(intChoiceAxisNoa(i)) > 0 Then
                                                move_direction(intChoiceAxisNoa(i)) = -1
                                            Else
                                                move_direction(intChoiceAxisNoa(i)) = 1
                                            End If
                                            ' Example: OM_Distance = 500 becomes -500 here,
                                            ' undoing the +500 of the first phase.
                                            Pci_8134.r_move(intChoiceAxisNoa(i), OM_Distance(intChoiceAxisNoa(i)) * -1, MP_Start_vel(intChoiceAxisNoa(i)), MP_Max_vel(intChoiceAxisNoa(i)), Abs(MP_Acceleration(intChoiceAxisNoa(i))))
                                        Else
                                            If OM_Distance(intChoiceAxisNoa(i)) > 0 Then
                                                move_direction(intChoiceAxisNoa(i)) = -1
                                            Else
                                                move_direction(intChoiceAxisNoa(i)) = 1
                                            End If
                                            Pci_8134.t_move(intChoiceAxisNoa(i), OM_Distance(intChoiceAxisNoa(i)) * -1, MP_Start_vel(intChoiceAxisNoa(i)), MP_Max_vel(intChoiceAxisNoa(i)), MP_Acceleration(intChoiceAxisNoa(i)), MP_Deceleration(intChoiceAxisNoa(i)))
                                        End If
                                    Else
                                        If OM_Distance(intChoiceAxisNoa(i)) > 0 Then
                                            move_direction(intChoiceAxisNoa(i)) = -1
                                        Else
                                            move_direction(intChoiceAxisNoa(i)) = 1
                                        End If
                                        Pci_8134.rs_move(intChoiceAxisNoa(i), OM_Distance(intChoiceAxisNoa(i)) * -1, MP_Start_vel(intChoiceAxisNoa(i)), MP_Max_vel(intChoiceAxisNoa(i)), Abs(MP_Acceleration(intChoiceAxisNoa(i))), Abs(MP_S_Acceleration(intChoiceAxisNoa(i))))
                                    End If
                                    ' Resetting switch1 ends one relative mode 1 cycle of
                                    ' +OM_Distance then -OM_Distance. Because the flag is shared,
                                    ' an absolute mode 1 pass taken next would target
                                    ' OM_Position1.
                                    switch1 = False
                                    If in_move(i) = 1 Then
                                        Thread.Sleep(CInt(MP_Delay(intChoiceAxisNoa(i))))
                                    End If
                                End If
                            ElseIf ABSOLUTE_Move_Repeat_Mode(intChoiceAxisNoa(i)) = 2 Then
                                ' Mode 2 reverses the relative order: -OM_Distance first, then
                                ' +OM_Distance. With 500, direction is -1 and then 1.
                                If switch2 = False Then
                                    ' The first phase of relative mode 2 moves by -OM_Distance.
                                    ' The profile is chosen exactly as in relative mode 1.
                                    If Curve_Mode(intChoiceAxisNoa(i)) = 0 Then
                                        If MP_Deceleration(intChoiceAxisNoa(i)) = MP_Acceleration(intChoiceAxisNoa(i)) Then
                                            If OM_Distance(intChoiceAxisNoa(i)) > 0 Then
                                                move_direction(intChoiceAxisNoa(i)) = -1
                                            Else
                                                move_direction(intChoiceAxisNoa(i)) = 1
                                            End If
                                            Pci_8134.r_move(intChoiceAxisNoa(i), OM_Distance(intChoiceAxisNoa(i)) * -1, MP_Start_vel(intChoiceAxisNoa(i)), MP_Max_vel(intChoiceAxisNoa(i)), Abs(MP_Acceleration(intChoiceAxisNoa(i))))
                                        Else

                                            If OM_Distance(intChoiceAxisNoa(i)) > 0 Then
                                                move_direction(intChoiceAxisNoa(i)) = -1
                                            Else
                                                move_direction(intChoiceAxisNoa(i)) = 1
                                            End If
                                            Pci_8134.t_move(intChoiceAxisNoa(i), OM_Distance(intChoiceAxisNoa(i)) * -1, MP_Start_vel(intChoiceAxisNoa(i)), MP_Max_vel(intChoiceAxisNoa(i)), MP_Acceleration(intChoiceAxisNoa(i)), MP_Deceleration(intChoiceAxisNoa(i)))
                                        End If
                                    Else
                                        If OM_Distance(intChoiceAxisNoa(i)) > 0 Then
                                            move_direction(intChoiceAxisNoa(i)) = -1
                                        Else
                                            move_direction(intChoiceAxisNoa(i)) = 1
                                        End If
                                        Pci_8134.rs_move(intChoiceAxisNoa(i), OM_Distance(intChoiceAxisNoa(i)) * -1, MP_Start_vel(intChoiceAxisNoa(i)), MP_Max_vel(intChoiceAxisNoa(i)), Abs(MP_Acceleration(intChoiceAxisNoa(i))), Abs(MP_S_Acceleration(intChoiceAxisNoa(i))))
                                    End If
                                    ' With switch2 True, the next relative mode 2 pass moves by
                                    ' +OM_Distance.
                                    switch2 = True
                                    If in_move(i) = 1 Then
                                        Thread.Sleep(CInt(MP_Delay(intChoiceAxisNoa(i))))
                                    End If
                                Else
                                    ' The second phase of relative mode 2 moves by +OM_Distance.
                                    ' With 500 the pair is -500 then +500, ending where the cycle
                                    ' began.
                                    If Curve_Mode(intChoiceAxisNoa(i)) = 0 Then
                                        If MP_Deceleration(intChoiceAxisNoa(i)) = MP_Acceleration(intChoiceAxisNoa(i)) Then
                                            If OM_Distance(intChoiceAxisNoa(i)) > 0 Then
                                                move_direction(intChoiceAxisNoa(i)) = 1
                                            Else
                                                move_direction(intChoiceAxisNoa(i)) = -1
                                            End If
                                            Pci_8134.r_move(intChoiceAxisNoa(i), OM_Distance(intChoiceAxisNoa(i)) * 1, MP_Start_vel(intChoiceAxisNoa(i)), MP_Max_vel(intChoiceAxisNoa(i)), Abs(MP_Acceleration(intChoiceAxisNoa(i))))
                                        Else
                                            If OM_Distance(intChoiceAxisNoa(i)) > 0 Then
                                                move_direction(intChoiceAxisNoa(i)) = 1
                                            Else
                                                move_direction(intChoiceAxisNoa(i)) = -1
                                            End If
                                            Pci_8134.t_move(intChoiceAxisNoa(i), OM_Distance(intChoiceAxisNoa(i)) * 1, MP_Start_vel(intChoiceAxisNoa(i)), MP_Max_vel(intChoiceAxisNoa(i)), MP_Acceleration(intChoiceAxisNoa(i)), MP_Deceleration(intChoiceAxisNoa(i)))
                                        End If
                                    Else
                                        If OM_Distance(intChoiceAxisNoa(i)) > 0 Then
                                            move_direction(intChoiceAxisNoa(i)) = 1
                                        Else
                                            move_direction(intChoiceAxisNoa(i)) = -1
                                        End If
                                        Pci_8134.rs_move(intChoiceAxisNoa(i), OM_Distance(intChoiceAxisNoa(i)) * 1, MP_Start_vel(intChoiceAxisNoa(i)), MP_Max_vel(intChoiceAxisNoa(i)), Abs(MP_Acceleration(intChoiceAxisNoa(i))), Abs(MP_S_Acceleration(intChoiceAxisNoa(i))))
                                    End If
                                    ' Resetting switch2 returns relative mode 2 to its
                                    ' -OM_Distance phase. Absolute mode 2 also reads this flag, so
                                    ' its next pass would target OM_Position2.
                                    switch2 = False
                                    If in_move(i) = 1 Then
                                        ' With MP_Delay = 0, Thread.Sleep(0) only yields the time
                                        ' slice. The 100 ms pause at the end of the pass then sets
                                        ' the minimum gap between commands.
                                        Thread.Sleep(CInt(MP_Delay(intChoiceAxisNoa(i))))
                                    End If
                                End If
                            End If
                        End If
                    End If
                Next
            End If
            ' This pause runs on every pass, idle or not. It keeps the loop from spinning and also
            ' adds to each dwell, so MP_Delay = 400 gives at least 500 ms between commands.
            System.Threading.Thread.Sleep(100)
        Loop
    End Sub

#End Region

End Class
