Option Strict Off
Option Explicit On
Imports DBGRAPHLib
Imports System.IO.Ports
Imports System.Threading
Imports System

Partial Friend Class twoaxisoperate32
    Inherits System.Windows.Forms.Form
#Region "Overflow"
    ''' <summary>
    ''' Read once at the top of every pass of Thread_repeat_mode_0. Setting it to True while a pass
    ''' is already past that check does not stop the command or dwell in progress. It takes effect
    ''' on the next pass, so the longest wait is one command, one dwell and the 100 ms sleep.
    ''' Setting it back to False lets the next pass resume from the phase that switch1 or switch2
    ''' last held, because the pause never changes them.
    ''' </summary>
    Public bolInRWData As Boolean
    ''' <summary>
    ''' Per axis number, 1 or -1 for the last commanded move.
    ''' </summary>
    Public move_direction() As Integer
#End Region

#Region "Share_Memory"

#End Region

    ''' <summary>
    ''' Maps a slot to the axis number that indexes every Share_Memory array and move_direction.
    ''' </summary>
    Dim intChoiceAxisNoa() As Integer
    ''' <summary>
    ''' Per-slot move kind, indexed by slot n directly rather than through intChoiceAxisNoa. The
    ''' absolute branch takes its targets from OM_Position1 and OM_Position2, and the relative
    ''' branch takes its step from OM_Distance. Both branches read the same repeat-mode, curve,
    ''' speed and dwell arrays for the chosen axis.
    ''' </summary>
    Dim intSelectedIndexa() As Integer
    ''' <summary>
    ''' Copied into the local plusIndex at the start of each pass that runs while bolInRWData is
    ''' False. The copy is taken again on every such pass, so a value written elsewhere is picked up
    ''' on the next pass.
    ''' </summary>
    Dim Thread0_plus As Integer

    ''' <summary>
    ''' Runs forever on its own thread and keeps one axis cycling. Each pass issues at most one move
    ''' command, flips a phase flag, waits the dwell, then sleeps 100 ms. Only slot 0 of in_move,
    ''' intChoiceAxisNoa and intSelectedIndexa is read, so this loop drives a single axis.
    ''' </summary>
    Sub Thread_repeat_mode_0()
        ' Actual position, read just before each absolute move in mode 1.
        Dim axis2 As Double
        ' Command position, read just before each absolute move in mode 2.
        Dim command2 As Double

        ' Slot index into in_move, intSelectedIndexa and intChoiceAxisNoa. The value held in
        ' intChoiceAxisNoa(0) must fall within the bounds of every per-axis array, move_direction
        ' included. Otherwise the first access throws IndexOutOfRangeException, which nothing in
        ' this method catches.
        Dim n As Integer
        Dim plusIndex As Integer
        ' Do While 1 is always true under Option Strict Off. The loop has no exit, so it ends only
        ' when its thread or the process ends.
        Do While 1
            ' While bolInRWData is True, no command is issued and no phase flag changes; the loop
            ' only polls every 100 ms.
            If bolInRWData = False Then
                plusIndex = Thread0_plus
                ' Fixed at slot 0. The per-axis arrays below are indexed by intChoiceAxisNoa(0),
                ' not by n.
                n = 0

                ' in_move(0) = 1 enables cycling. intSelectedIndexa 0 is absolute and 1 is
                ' relative, and any other value issues nothing. Repeat modes other than 1 and 2
                ' also issue nothing.
                If in_move(n) = 1 Then
                    ' Each pass re-reads in_move(0), the selector, the repeat mode, the curve mode
                    ' and the acceleration pairs. Changes to any of them made between passes
                    ' therefore apply to the very next command without restarting the thread. The
                    ' phase of a cycle is carried from one pass to the next only in switch1 and
                    ' switch2.
                    If intSelectedIndexa(n) = 0 Then
                        '絕對定位運動

                        If ABSOLUTE_Move_Repeat_Mode(intChoiceAxisNoa(n)) = 1 Then
                            '來回模式
                            If switch1 = False Then
                                ' Mode 1, first leg: the target is OM_Position1. switch1 is shared
                                ' with the relative branch, so changing intSelectedIndexa between
                                ' passes keeps the current phase instead of starting over.
                                If Curve_Mode(intChoiceAxisNoa(n)) = 0 Then
                                    ' Curve_Mode 0 gives a trapezoidal profile. Equal acceleration
                                    ' and deceleration use the symmetric a_move, and unequal
                                    ' values use ta_move with both.
                                    If MP_Deceleration(intChoiceAxisNoa(n)) = MP_Acceleration(intChoiceAxisNoa(n)) Then
                                        ' The direction comes from the actual position read just
                                        ' before the move. A target above it records 1 and
                                        ' anything else records -1, so a target equal to the
                                        ' current position records -1. Example: position 0 and
                                        ' OM_Position1 1000 record 1.
                                        Call Pci_8132.B_8132_get_position(intChoiceAxisNoa(n), axis2)
                                        ' axis2 is refreshed by get_position right before the
                                        ' comparison on each absolute mode-1 path. The recorded
                                        ' direction therefore reflects the position at this pass,
                                        ' not the previous target.
                                        If OM_Position1(intChoiceAxisNoa(n)) > axis2 Then
                                            move_direction(intChoiceAxisNoa(n)) = 1
                                        Else
                                            move_direction(intChoiceAxisNoa(n)) = -1
                                        End If
                                        ' In every a_move and t_move call of this method,
                                        ' MP_Acceleration is passed without System.Math.Abs.
                                        ' ta_move, s_move, tas_move, r_move and rs_move receive
                                        ' absolute values. A stored -2000 therefore reaches a_move
                                        ' as -2000 but reaches ta_move as 2000.
                                        Call Pci_8132.B_8132_a_move(intChoiceAxisNoa(n), OM_Position1(intChoiceAxisNoa(n)), MP_Start_vel(intChoiceAxisNoa(n)), MP_Max_vel(intChoiceAxisNoa(n)), MP_Acceleration(intChoiceAxisNoa(n)))
                                    Else
                                        ' This branch runs whenever the two values differ at all.
                                        ' The test is exact equality with no tolerance, so
                                        ' acceleration 2000 with deceleration 2001 already selects
                                        ' ta_move instead of a_move.
                                        Call Pci_8132.B_8132_get_position(intChoiceAxisNoa(n), axis2)
                                        If OM_Position1(intChoiceAxisNoa(n)) > axis2 Then
                                            move_direction(intChoiceAxisNoa(n)) = 1
                                        Else
                                            move_direction(intChoiceAxisNoa(n)) = -1
                                        End If
                                        ' ta_move takes acceleration first and deceleration
                                        ' second, each made non-negative. A stored -3000 and a
                                        ' stored 3000 are therefore passed alike on this path.
                                        Call Pci_8132.B_8132_ta_move(intChoiceAxisNoa(n), OM_Position1(intChoiceAxisNoa(n)), MP_Start_vel(intChoiceAxisNoa(n)), MP_Max_vel(intChoiceAxisNoa(n)), System.Math.Abs(MP_Acceleration(intChoiceAxisNoa(n))), System.Math.Abs(MP_Deceleration(intChoiceAxisNoa(n))))
                                    End If

                                Else
                                    ' Any nonzero Curve_Mode gives an S-curve. s_move is used only
                                    ' when both pairs match: acceleration with deceleration, and
                                    ' S-acceleration with S-deceleration. A mismatch in either
                                    ' pair selects tas_move with all four values.
                                    If (MP_Deceleration(intChoiceAxisNoa(n)) = MP_Acceleration(intChoiceAxisNoa(n))) And MP_S_Deceleration(intChoiceAxisNoa(n)) = MP_S_Acceleration(intChoiceAxisNoa(n)) Then
                                        Call Pci_8132.B_8132_get_position(intChoiceAxisNoa(n), axis2)
                                        If OM_Position1(intChoiceAxisNoa(n)) > axis2 Then
                                            move_direction(intChoiceAxisNoa(n)) = 1
                                        Else
                                            move_direction(intChoiceAxisNoa(n)) = -1
                                        End If
                                        ' s_move receives only the acceleration and
                                        ' S-acceleration. The both-pairs-equal test above is what
                                        ' makes leaving out the deceleration pair consistent with
                                        ' the configured values.
                                        Call Pci_8132.B_8132_s_move(intChoiceAxisNoa(n), OM_Position1(intChoiceAxisNoa(n)), MP_Start_vel(intChoiceAxisNoa(n)), MP_Max_vel(intChoiceAxisNoa(n)), System.Math.Abs(MP_Acceleration(intChoiceAxisNoa(n))), System.Math.Abs(MP_S_Acceleration(intChoiceAxisNoa(n))))
                                    Else
                                        Call Pci_8132.B_8132_get_position(intChoiceAxisNoa(n), axis2)
                                        If OM_Position1(intChoiceAxisNoa(n)) > axis2 Then
                                            move_direction(intChoiceAxisNoa(n)) = 1
                                        Else
                                            move_direction(intChoiceAxisNoa(n)) = -1
                                        End If
                                        ' The arguments run acceleration, S-acceleration,
                                        ' deceleration, S-deceleration, each through
                                        ' System.Math.Abs. The mirrored tas_move calls on the
                                        ' other absolute legs use the same order, so an edit here
                                        ' must be repeated in each.
                                        Call Pci_8132.B_8132_tas_move(intChoiceAxisNoa(n), OM_Position1(intChoiceAxisNoa(n)), MP_Start_vel(intChoiceAxisNoa(n)), MP_Max_vel(intChoiceAxisNoa(n)), System.Math.Abs(MP_Acceleration(intChoiceAxisNoa(n))), System.Math.Abs(MP_S_Acceleration(intChoiceAxisNoa(n))), System.Math.Abs(MP_Deceleration(intChoiceAxisNoa(n))), System.Math.Abs(MP_S_Deceleration(intChoiceAxisNoa(n))))
                                    End If

                                End If
                                ' The phase flips before the dwell, so the next pass targets
                                ' OM_Position2 even when the dwell is skipped.
                                switch1 = True
                                ' in_move is read again after the command is issued, so if it was
                                ' cleared meanwhile the dwell is skipped. CInt rounds MP_Delay
                                ' half to even, so 2.5 becomes 2 and 3.5 becomes 4. Thread.Sleep
                                ' throws for any negative value except -1, and -1 waits forever,
                                ' so MP_Delay must be 0 or more. CInt throws OverflowException
                                ' above Int32.MaxValue. With MP_Delay 500, the 100 ms sleep at the
                                ' loop end is added, so at least 600 ms of sleeping separates two
                                ' commands.
                                If in_move(n) = 1 Then
                                    ' No call in this loop checks whether the motion has finished.
                                    ' The spacing between commands comes only from this dwell and
                                    ' the 100 ms sleep. With MP_Delay 0, a new target can be sent
                                    ' roughly every 100 ms, whether or not the previous move has
                                    ' ended.
                                    System.Threading.Thread.Sleep(CInt(MP_Delay(intChoiceAxisNoa(n))))
                                End If
                            Else
                                ' Second leg: the target is OM_Position2, then switch1 goes back
                                ' to False. Mode 1 therefore alternates Position1, Position2,
                                ' Position1 and so on.
                                If Curve_Mode(intChoiceAxisNoa(n)) = 0 Then
                                    ' This selection mirrors the first leg exactly, with
                                    ' OM_Position2 as the target. The same four-way choice of
                                    ' a_move, ta_move, s_move or tas_move appears in all four
                                    ' absolute legs. A change to the selection rules has to be
                                    ' made in each of them.
                                    If MP_Deceleration(intChoiceAxisNoa(n)) = MP_Acceleration(intChoiceAxisNoa(n)) Then
                                        Call Pci_8132.B_8132_get_position(intChoiceAxisNoa(n), axis2)
                                        ' The direction is measured from wherever the axis reads
                                        ' at this moment. Suppose the first leg toward
                                        ' OM_Position1 at 1000 has not finished and axis2 reads
                                        ' 150. Then OM_Position2 200 records 1, even though the
                                        ' commanded path runs from a higher target back down.
                                        If OM_Position2(intChoiceAxisNoa(n)) > axis2 Then
                                            move_direction(intChoiceAxisNoa(n)) = 1
                                        Else
                                            move_direction(intChoiceAxisNoa(n)) = -1
                                        End If
                                        ' The second-leg a_move also passes MP_Acceleration
                                        ' unwrapped, the same as the first leg. The sign handling
                                        ' is the same on both legs of mode 1.
                                        Call Pci_8132.B_8132_a_move(intChoiceAxisNoa(n), OM_Position2(intChoiceAxisNoa(n)), MP_Start_vel(intChoiceAxisNoa(n)), MP_Max_vel(intChoiceAxisNoa(n)), MP_Acceleration(intChoiceAxisNoa(n)))
                                    Else
                                        Call Pci_8132.B_8132_get_position(intChoiceAxisNoa(n), axis2)
                                        If OM_Position2(intChoiceAxisNoa(n)) > axis2 Then
                                            move_direction(intChoiceAxisNoa(n)) = 1
                                        Else
                                            move_direction(intChoiceAxisNoa(n)) = -1
                                        End If
                                        Call Pci_8132.B_8132_ta_move(intChoiceAxisNoa(n), OM_Position2(intChoiceAxisNoa(n)), MP_Start_vel(intChoiceAxisNoa(n)), MP_Max_vel(intChoiceAxisNoa(n)), System.Math.Abs(MP_Acceleration(intChoiceAxisNoa(n))), System.Math.Abs(MP_Deceleration(intChoiceAxisNoa(n))))
                                    End If
                                Else
                                    ' And evaluates both comparisons, unlike AndAlso. Neither
                                    ' comparison has side effects, so the result is the same. A
                                    ' mismatch in only the S pair, for example S-acceleration 100
                                    ' and S-deceleration 120 with equal plain values, still
                                    ' selects tas_move.
                                    If (MP_Deceleration(intChoiceAxisNoa(n)) = MP_Acceleration(intChoiceAxisNoa(n))) And MP_S_Deceleration(intChoiceAxisNoa(n)) = MP_S_Acceleration(intChoiceAxisNoa(n)) Then
                                        Call Pci_8132.B_8132_get_position(intChoiceAxisNoa(n), axis2)
                                        If OM_Position2(intChoiceAxisNoa(n)) > axis2 Then
                                            move_direction(intChoiceAxisNoa(n)) = 1
                                        Else
                                            move_direction(intChoiceAxisNoa(n)) = -1
                                        End If
                                        ' Takes the same speed and S-curve arguments as the first
                                        ' leg's s_move. Only the target changes.
                                        Call Pci_8132.B_8132_s_move(intChoiceAxisNoa(n), OM_Position2(intChoiceAxisNoa(n)), MP_Start_vel(intChoiceAxisNoa(n)), MP_Max_vel(intChoiceAxisNoa(n)), System.Math.Abs(MP_Acceleration(intChoiceAxisNoa(n))), System.Math.Abs(MP_S_Acceleration(intChoiceAxisNoa(n))))
                                    Else
                                        Call Pci_8132.B_8132_get_position(intChoiceAxisNoa(n), axis2)
                                        If OM_Position2(intChoiceAxisNoa(n)) > axis2 Then
                                            move_direction(intChoiceAxisNoa(n)) = 1
                                        Else
                                            move_direction(intChoiceAxisNoa(n)) = -1
                                        End If
                                        Call Pci_8132.B_8132_tas_move(intChoiceAxisNoa(n), OM_Position2(intChoiceAxisNoa(n)), MP_Start_vel(intChoiceAxisNoa(n)), MP_Max_vel(intChoiceAxisNoa(n)), System.Math.Abs(MP_Acceleration(intChoiceAxisNoa(n))), System.Math.Abs(MP_S_Acceleration(intChoiceAxisNoa(n))), System.Math.Abs(MP_Deceleration(intChoiceAxisNoa(n))), System.Math.Abs(MP_S_Deceleration(intChoiceAxisNoa(n))))
                                    End If
                                End If
                                ' Resetting here makes the next pass start the first leg again.
                                ' switch1 is shared with the relative mode-1 branch, so if the
                                ' selector changes to relative before that pass, the relative
                                ' branch starts with its positive step.
                                switch1 = False
                                If in_move(n) = 1 Then
                                    System.Threading.Thread.Sleep(CInt(MP_Delay(intChoiceAxisNoa(n))))
                                End If
                            End If
                        ElseIf ABSOLUTE_Move_Repeat_Mode(intChoiceAxisNoa(n)) = 2 Then
                            '回原點重複
                            If switch2 = False Then
                                ' Mode 2 uses its own flag, switch2. It goes to OM_Position2 first
                                ' and OM_Position1 second, the reverse order of mode 1. Its
                                ' direction comes from the command position (get_command), not
                                ' from the actual position that mode 1 reads.
                                If Curve_Mode(intChoiceAxisNoa(n)) = 0 Then
                                    ' In mode 2 the direction is measured against command2 rather
                                    ' than the actual position. With command2 at 1000 and the axis
                                    ' reading 400, OM_Position2 600 records -1 here. Mode 1's rule
                                    ' would record 1 for the same numbers.
                                    If MP_Deceleration(intChoiceAxisNoa(n)) = MP_Acceleration(intChoiceAxisNoa(n)) Then
                                        ' A target equal to the command position records -1.
                                        Call Pci_8132.B_8132_get_command(intChoiceAxisNoa(n), command2)
                                        If OM_Position2(intChoiceAxisNoa(n)) > command2 Then
                                            move_direction(intChoiceAxisNoa(n)) = 1
                                        Else
                                            move_direction(intChoiceAxisNoa(n)) = -1
                                        End If
                                        Call Pci_8132.B_8132_a_move(intChoiceAxisNoa(n), OM_Position2(intChoiceAxisNoa(n)), MP_Start_vel(intChoiceAxisNoa(n)), MP_Max_vel(intChoiceAxisNoa(n)), MP_Acceleration(intChoiceAxisNoa(n)))
                                    Else
                                        ' command2 is read again on each mode-2 branch. The value
                                        ' from an earlier pass is never reused for the comparison.
                                        Call Pci_8132.B_8132_get_command(intChoiceAxisNoa(n), command2)
                                        If OM_Position2(intChoiceAxisNoa(n)) > command2 Then
                                            move_direction(intChoiceAxisNoa(n)) = 1
                                        Else
                                            move_direction(intChoiceAxisNoa(n)) = -1
                                        End If
                                        Call Pci_8132.B_8132_ta_move(intChoiceAxisNoa(n), OM_Position2(intChoiceAxisNoa(n)), MP_Start_vel(intChoiceAxisNoa(n)), MP_Max_vel(intChoiceAxisNoa(n)), System.Math.Abs(MP_Acceleration(intChoiceAxisNoa(n))), System.Math.Abs(MP_Deceleration(intChoiceAxisNoa(n))))
                                    End If
                                Else
                                    If (MP_Deceleration(intChoiceAxisNoa(n)) = MP_Acceleration(intChoiceAxisNoa(n))) And MP_S_Deceleration(intChoiceAxisNoa(n)) = MP_S_Acceleration(intChoiceAxisNoa(n)) Then
                                        ' The S-curve choice in mode 2 uses the same
                                        ' both-pairs-equal test as mode 1. Only the position
                                        ' source and the leg order differ.
                                        Call Pci_8132.B_8132_get_command(intChoiceAxisNoa(n), command2)
                                        If OM_Position2(intChoiceAxisNoa(n)) > command2 Then
                                            move_direction(intChoiceAxisNoa(n)) = 1
                                        Else
                                            move_direction(intChoiceAxisNoa(n)) = -1
                                        End If
                                        Call Pci_8132.B_8132_s_move(intChoiceAxisNoa(n), OM_Position2(intChoiceAxisNoa(n)), MP_Start_vel(intChoiceAxisNoa(n)), MP_Max_vel(intChoiceAxisNoa(n)), System.Math.Abs(MP_Acceleration(intChoiceAxisNoa(n))), System.Math.Abs(MP_S_Acceleration(intChoiceAxisNoa(n))))
                                    Else
                                        Call Pci_8132.B_8132_get_command(intChoiceAxisNoa(n), command2)
                                        If OM_Position2(intChoiceAxisNoa(n)) > command2 Then
                                            move_direction(intChoiceAxisNoa(n)) = 1
                                        Else
                                            move_direction(intChoiceAxisNoa(n)) = -1
                                        End If
                                        Call Pci_8132.B_8132_tas_move(intChoiceAxisNoa(n), OM_Position2(intChoiceAxisNoa(n)), MP_Start_vel(intChoiceAxisNoa(n)), MP_Max_vel(intChoiceAxisNoa(n)), System.Math.Abs(MP_Acceleration(intChoiceAxisNoa(n))), System.Math.Abs(MP_S_Acceleration(intChoiceAxisNoa(n))), System.Math.Abs(MP_Deceleration(intChoiceAxisNoa(n))), System.Math.Abs(MP_S_Deceleration(intChoiceAxisNoa(n))))
                                    End If
                                End If
                                ' switch2 is flipped only by mode-2 legs, and switch1 only by
                                ' mode-1 legs. Changing ABSOLUTE_Move_Repeat_Mode between passes
                                ' resumes the other mode at whatever phase it was left in. For
                                ' example, after one mode-1 leg (switch1 True), a switch to mode 2
                                ' with switch2 False still starts at OM_Position2.
                                switch2 = True
                                If in_move(n) = 1 Then
                                    System.Threading.Thread.Sleep(CInt(MP_Delay(intChoiceAxisNoa(n))))
                                End If
                            Else
                                ' The second leg of mode 2 targets OM_Position1, so each full
                                ' mode-2 cycle is Position2 then Position1. Each cycle therefore
                                ' ends at OM_Position1, while a mode-1 cycle ends at OM_Position2.
                                If Curve_Mode(intChoiceAxisNoa(n)) = 0 Then
                                    If MP_Deceleration(intChoiceAxisNoa(n)) = MP_Acceleration(intChoiceAxisNoa(n)) Then
                                        Call Pci_8132.B_8132_get_command(intChoiceAxisNoa(n), command2)
                                        ' Example: if the previous leg commanded OM_Position2 500,
                                        ' command2 reads 500. OM_Position1 0 then records -1 for
                                        ' this return leg.
                                        If OM_Position1(intChoiceAxisNoa(n)) > command2 Then
                                            move_direction(intChoiceAxisNoa(n)) = 1
                                        Else
                                            move_direction(intChoiceAxisNoa(n)) = -1
                                        End If
                                        Call Pci_8132.B_8132_a_move(intChoiceAxisNoa(n), OM_Position1(intChoiceAxisNoa(n)), MP_Start_vel(intChoiceAxisNoa(n)), MP_Max_vel(intChoiceAxisNoa(n)), MP_Acceleration(intChoiceAxisNoa(n)))
                                    Else
                                        Call Pci_8132.B_8132_get_command(intChoiceAxisNoa(n), command2)
                                        If OM_Position1(intChoiceAxisNoa(n)) > command2 Then
                                            move_direction(intChoiceAxisNoa(n)) = 1
                                        Else
                                            move_direction(intChoiceAxisNoa(n)) = -1
                                        End If
                                        Call Pci_8132.B_8132_ta_move(intChoiceAxisNoa(n), OM_Position1(intChoiceAxisNoa(n)), MP_Start_vel(intChoiceAxisNoa(n)), MP_Max_vel(intChoiceAxisNoa(n)), System.Math.Abs(MP_Acceleration(intChoiceAxisNoa(n))), System.Math.Abs(MP_Deceleration(intChoiceAxisNoa(n))))
                                    End If
                                Else
                                    If (MP_Deceleration(intChoiceAxisNoa(n)) = MP_Acceleration(intChoiceAxisNoa(n))) And MP_S_Deceleration(intChoiceAxisNoa(n)) = MP_S_Acceleration(intChoiceAxisNoa(n)) Then
                                        Call Pci_8132.B_8132_get_command(intChoiceAxisNoa(n), command2)
                                        If OM_Position1(intChoiceAxisNoa(n)) > command2 Then
                                            move_direction(intChoiceAxisNoa(n)) = 1
                                        Else
                                            move_direction(intChoiceAxisNoa(n)) = -1
                                        End If
                                        Call Pci_8132.B_8132_s_move(intChoiceAxisNoa(n), OM_Position1(intChoiceAxisNoa(n)), MP_Start_vel(intChoiceAxisNoa(n)), MP_Max_vel(intChoiceAxisNoa(n)), System.Math.Abs(MP_Acceleration(intChoiceAxisNoa(n))), System.Math.Abs(MP_S_Acceleration(intChoiceAxisNoa(n))))
                                    Else
                                        Call Pci_8132.B_8132_get_command(intChoiceAxisNoa(n), command2)
                                        If OM_Position1(intChoiceAxisNoa(n)) > command2 Then
                                            move_direction(intChoiceAxisNoa(n)) = 1
                                        Else
                                            move_direction(intChoiceAxisNoa(n)) = -1
                                        End If
                                        Call Pci_8132.B_8132_tas_move(intChoiceAxisNoa(n), OM_Position1(intChoiceAxisNoa(n)), MP_Start_vel(intChoiceAxisNoa(n)), MP_Max_vel(intChoiceAxisNoa(n)), System.Math.Abs(MP_Acceleration(intChoiceAxisNoa(n))), System.Math.Abs(MP_S_Acceleration(intChoiceAxisNoa(n))), System.Math.Abs(MP_Deceleration(intChoiceAxisNoa(n))), System.Math.Abs(MP_S_Deceleration(intChoiceAxisNoa(n))))
                                    End If
                                End If
                                ' Cleared so that the following pass repeats from OM_Position2,
                                ' provided in_move(0) is still 1 and bolInRWData is still False.
                                switch2 = False
                                If in_move(n) = 1 Then
                                    System.Threading.Thread.Sleep(CInt(MP_Delay(intChoiceAxisNoa(n))))
                                End If
                            End If
                        End If
                    ElseIf intSelectedIndexa(n) = 1 Then
                        '相對定位運動
                        If ABSOLUTE_Move_Repeat_Mode(intChoiceAxisNoa(n)) = 1 Then
                            '來回模式
                            If switch1 = False Then
                                ' Relative mode 1 moves by +OM_Distance on the first leg and by
                                ' -OM_Distance on the second, so each full cycle nets zero
                                ' commanded distance. Example: OM_Distance 500 from 0 goes to 500,
                                ' then back to 0.
                                If Curve_Mode(intChoiceAxisNoa(n)) = 0 Then
                                    ' Relative legs read no position. The direction comes from the
                                    ' sign of OM_Distance alone, so neither get_position nor
                                    ' get_command is called anywhere in the relative branch, and
                                    ' axis2 and command2 are left unchanged.
                                    If MP_Deceleration(intChoiceAxisNoa(n)) = MP_Acceleration(intChoiceAxisNoa(n)) Then
                                        ' The direction follows the sign of the distance. A zero
                                        ' distance records -1 on this leg and 1 on the reversed
                                        ' leg.
                                        If OM_Distance(intChoiceAxisNoa(n)) > 0 Then
                                            move_direction(intChoiceAxisNoa(n)) = 1
                                        Else
                                            move_direction(intChoiceAxisNoa(n)) = -1
                                        End If
                                        ' Multiplying by 1 passes OM_Distance with its own sign. A
                                        ' negative OM_Distance such as -300 sends this first leg
                                        ' toward lower positions and the reverse leg toward higher
                                        ' ones. The recorded directions, -1 then 1, still match
                                        ' the commanded steps.
                                        Call Pci_8132.B_8132_r_move(intChoiceAxisNoa(n), OM_Distance(intChoiceAxisNoa(n)) * 1, MP_Start_vel(intChoiceAxisNoa(n)), MP_Max_vel(intChoiceAxisNoa(n)), System.Math.Abs(MP_Acceleration(intChoiceAxisNoa(n))))
                                    Else
                                        If OM_Distance(intChoiceAxisNoa(n)) > 0 Then
                                            move_direction(intChoiceAxisNoa(n)) = 1
                                        Else
                                            move_direction(intChoiceAxisNoa(n)) = -1
                                        End If
                                        ' r_move above receives a single acceleration value.
                                        ' t_move receives acceleration and deceleration
                                        ' separately, both unwrapped, so their stored signs reach
                                        ' the call as they are.
                                        Call Pci_8132.B_8132_t_move(intChoiceAxisNoa(n), OM_Distance(intChoiceAxisNoa(n)) * 1, MP_Start_vel(intChoiceAxisNoa(n)), MP_Max_vel(intChoiceAxisNoa(n)), MP_Acceleration(intChoiceAxisNoa(n)), MP_Deceleration(intChoiceAxisNoa(n)))
                                    End If
                                Else
                                    ' Relative S-curve moves pass only acceleration and
                                    ' S-acceleration to rs_move. MP_Deceleration and
                                    ' MP_S_Deceleration have no effect on this path.
                                    If OM_Distance(intChoiceAxisNoa(n)) > 0 Then
                                        move_direction(intChoiceAxisNoa(n)) = 1
                                    Else
                                        move_direction(intChoiceAxisNoa(n)) = -1
                                    End If
                                    Call Pci_8132.B_8132_rs_move(intChoiceAxisNoa(n), OM_Distance(intChoiceAxisNoa(n)) * 1, MP_Start_vel(intChoiceAxisNoa(n)), MP_Max_vel(intChoiceAxisNoa(n)), System.Math.Abs(MP_Acceleration(intChoiceAxisNoa(n))), System.Math.Abs(MP_S_Acceleration(intChoiceAxisNoa(n))))
                                End If
                                switch1 = True
                                If in_move(n) = 1 Then
                                    System.Threading.Thread.Sleep(CInt(MP_Delay(intChoiceAxisNoa(n))))
                                End If
                            Else
                                ' Reverse leg: the distance is multiplied by -1 and the recorded
                                ' direction is flipped to match.
                                If Curve_Mode(intChoiceAxisNoa(n)) = 0 Then
                                    If MP_Deceleration(intChoiceAxisNoa(n)) = MP_Acceleration(intChoiceAxisNoa(n)) Then
                                        If OM_Distance(intChoiceAxisNoa(n)) > 0 Then
                                            move_direction(intChoiceAxisNoa(n)) = -1
                                        Else
                                            move_direction(intChoiceAxisNoa(n)) = 1
                                        End If
                                        ' Example: OM_Distance 500 is sent here as -500 and
                                        ' recorded as -1, returning the commanded position to
                                        ' where the first leg started.
                                        Call Pci_8132.B_8132_r_move(intChoiceAxisNoa(n), OM_Distance(intChoiceAxisNoa(n)) * -1, MP_Start_vel(intChoiceAxisNoa(n)), MP_Max_vel(intChoiceAxisNoa(n)), System.Math.Abs(MP_Acceleration(intChoiceAxisNoa(n))))
                                    Else
                                        If OM_Distance(intChoiceAxisNoa(n)) > 0 Then
                                            move_direction(intChoiceAxisNoa(n)) = -1
                                        Else
                                            move_direction(intChoiceAxisNoa(n)) = 1
                                        End If
                                        ' Same argument order as the first-leg t_move, with only
                                        ' the distance negated.
                                        Call Pci_8132.B_8132_t_move(intChoiceAxisNoa(n), OM_Distance(intChoiceAxisNoa(n)) * -1, MP_Start_vel(intChoiceAxisNoa(n)), MP_Max_vel(intChoiceAxisNoa(n)), MP_Acceleration(intChoiceAxisNoa(n)), MP_Deceleration(intChoiceAxisNoa(n)))
                                    End If
                                Else
                                    If OM_Distance(intChoiceAxisNoa(n)) > 0 Then
                                        move_direction(intChoiceAxisNoa(n)) = -1
                                    Else
                                        move_direction(intChoiceAxisNoa(n)) = 1
                                    End If
                                    Call Pci_8132.B_8132_rs_move(intChoiceAxisNoa(n), OM_Distance(intChoiceAxisNoa(n)) * -1, MP_Start_vel(intChoiceAxisNoa(n)), MP_Max_vel(intChoiceAxisNoa(n)), System.Math.Abs(MP_Acceleration(intChoiceAxisNoa(n))), System.Math.Abs(MP_S_Acceleration(intChoiceAxisNoa(n))))
                                End If

                                switch1 = False
                                If in_move(n) = 1 Then
                                    System.Threading.Thread.Sleep(CInt(MP_Delay(intChoiceAxisNoa(n))))
                                End If
                            End If
                        ElseIf ABSOLUTE_Move_Repeat_Mode(intChoiceAxisNoa(n)) = 2 Then
                            '回原點重複
                            If switch2 = False Then
                                ' Relative mode 2 takes the negative leg first and the positive
                                ' leg second. With OM_Distance 500 from 0 it goes to -500, then
                                ' back to 0.
                                If Curve_Mode(intChoiceAxisNoa(n)) = 0 Then
                                    If MP_Deceleration(intChoiceAxisNoa(n)) = MP_Acceleration(intChoiceAxisNoa(n)) Then
                                        ' The recorded direction follows the negated step. With a
                                        ' negative OM_Distance the pattern reverses: -500 sends
                                        ' +500 first (recorded 1), then -500 second (recorded -1).
                                        If OM_Distance(intChoiceAxisNoa(n)) > 0 Then
                                            move_direction(intChoiceAxisNoa(n)) = -1
                                        Else
                                            move_direction(intChoiceAxisNoa(n)) = 1
                                        End If
                                        Call Pci_8132.B_8132_r_move(intChoiceAxisNoa(n), OM_Distance(intChoiceAxisNoa(n)) * -1, MP_Start_vel(intChoiceAxisNoa(n)), MP_Max_vel(intChoiceAxisNoa(n)), System.Math.Abs(MP_Acceleration(intChoiceAxisNoa(n))))
                                    Else
                                        If OM_Distance(intChoiceAxisNoa(n)) > 0 Then
                                            move_direction(intChoiceAxisNoa(n)) = -1
                                        Else
                                            move_direction(intChoiceAxisNoa(n)) = 1
                                        End If
                                        ' The first-leg t_move of mode 2 matches the reverse-leg
                                        ' t_move of mode 1, argument for argument.
                                        Call Pci_8132.B_8132_t_move(intChoiceAxisNoa(n), OM_Distance(intChoiceAxisNoa(n)) * -1, MP_Start_vel(intChoiceAxisNoa(n)), MP_Max_vel(intChoiceAxisNoa(n)), MP_Acceleration(intChoiceAxisNoa(n)), MP_Deceleration(intChoiceAxisNoa(n)))
                                    End If
                                Else
                                    If OM_Distance(intChoiceAxisNoa(n)) > 0 Then
                                        move_direction(intChoiceAxisNoa(n)) = -1
                                    Else
                                        move_direction(intChoiceAxisNoa(n)) = 1
                                    End If
                                    Call Pci_8132.B_8132_rs_move(intChoiceAxisNoa(n), OM_Distance(intChoiceAxisNoa(n)) * -1, MP_Start_vel(intChoiceAxisNoa(n)), MP_Max_vel(intChoiceAxisNoa(n)), System.Math.Abs(MP_Acceleration(intChoiceAxisNoa(n))), System.Math.Abs(MP_S_Acceleration(intChoiceAxisNoa(n))))
                                End If
                                ' Set after the negative-first leg. The next pass takes the
                                ' positive leg if bolInRWData is still False, in_move(0) is still
                                ' 1 and the selector and repeat mode are unchanged.
                                switch2 = True
                                If in_move(n) = 1 Then
                                    System.Threading.Thread.Sleep(CInt(MP_Delay(intChoiceAxisNoa(n))))
                                End If
                            Else
                                If Curve_Mode(intChoiceAxisNoa(n)) = 0 Then
                                    If MP_Deceleration(intChoiceAxisNoa(n)) = MP_Acceleration(intChoiceAxisNoa(n)) Then
                                        If OM_Distance(intChoiceAxisNoa(n)) > 0 Then
                                            move_direction(intChoiceAxisNoa(n)) = 1
                                        Else
                                            move_direction(intChoiceAxisNoa(n)) = -1
                                        End If
                                        Call Pci_8132.B_8132_r_move(intChoiceAxisNoa(n), OM_Distance(intChoiceAxisNoa(n)) * 1, MP_Start_vel(intChoiceAxisNoa(n)), MP_Max_vel(intChoiceAxisNoa(n)), System.Math.Abs(MP_Acceleration(intChoiceAxisNoa(n))))
                                    Else
                                        If OM_Distance(intChoiceAxisNoa(n)) > 0 Then
                                            move_direction(intChoiceAxisNoa(n)) = 1
                                        Else
                                            move_direction(intChoiceAxisNoa(n)) = -1
                                        End If
                                        ' The positive leg of mode 2 uses the same t_move
                                        ' arguments as the first leg of mode 1.
                                        Call Pci_8132.B_8132_t_move(intChoiceAxisNoa(n), OM_Distance(intChoiceAxisNoa(n)) * 1, MP_Start_vel(intChoiceAxisNoa(n)), MP_Max_vel(intChoiceAxisNoa(n)), MP_Acceleration(intChoiceAxisNoa(n)), MP_Deceleration(intChoiceAxisNoa(n)))
                                    End If
                                Else
                                    If OM_Distance(intChoiceAxisNoa(n)) > 0 Then
                                        move_direction(intChoiceAxisNoa(n)) = 1
                                    Else
                                        move_direction(intChoiceAxisNoa(n)) = -1
                                    End If
                                    Call Pci_8132.B_8132_rs_move(intChoiceAxisNoa(n), OM_Distance(intChoiceAxisNoa(n)) * 1, MP_Start_vel(intChoiceAxisNoa(n)), MP_Max_vel(intChoiceAxisNoa(n)), System.Math.Abs(MP_Acceleration(intChoiceAxisNoa(n))), System.Math.Abs(MP_S_Acceleration(intChoiceAxisNoa(n))))
                                End If

                                ' Reset so that the next pass starts with the negative step again.
                                ' A full relative mode-2 cycle nets zero commanded distance, like
                                ' mode 1, only in the reverse order.
                                switch2 = False
                                If in_move(n) = 1 Then
                                    System.Threading.Thread.Sleep(CInt(MP_Delay(intChoiceAxisNoa(n))))
                                End If
                            End If
                        End If
                    End If
                End If

            End If
            ' This runs on every pass, moving or idle. It sets the polling rate and adds to each
            ' dwell.
            System.Threading.Thread.Sleep(100)
        Loop

    End Sub


End Class
