' Runs a form that drives two axes through the Pci_8134 card calls: a background loop sends
' repeated back-and-forth moves, and event handlers zero counters, switch servo-on and set the
' repeat flag. Per-axis settings live in arrays indexed by the axis number, such as
' intChoiceAxisNoa(1), intChoiceAxisNo1 and intChoiceAxisNo2. The loop keeps its progress in
' switch3 and switch4, which remember which end of the stroke comes next. Option Strict Off is
' what lets the handlers read eventSender.Checked on a plain Object through late binding.
Option Strict Off
Option Explicit On
Partial Friend Class twoaxisoperate34
	Inherits System.Windows.Forms.Form
	
    ''' <summary>
    ''' Never returns, so it has to run on its own thread. On each pass it sends at most one move
    ''' command, for axis intChoiceAxisNoa(1), and only when in_move(1) is 1. It then flips switch3
    ''' or switch4 so that the next pass drives toward the other end of the stroke.
    ''' </summary>
    Public Sub Thread_repeat_mode_1()
        ' Filled by reference from get_position with the feedback position. Only repeat mode 1
        ' with absolute targets uses it to pick the direction.
        Dim real As Double
        ' Filled by reference from get_command with the commanded position. Repeat mode 2 with
        ' absolute targets uses it in place of the feedback value.
        Dim real1 As Double
        ' Fixed at slot 1. It indexes in_move, intSelectedIndexa and intChoiceAxisNoa by slot;
        ' every other array is indexed by the axis number that intChoiceAxisNoa(1) returns.
        Dim loop_index As Integer
        Dim n, m As Integer

        ' Loop Until False never ends, so only ending the thread stops this method. Every pass
        ' ends with the 50 ms sleep at the bottom.
        Do
            ' While bolInRWData is True, no command is sent and the pass does nothing but the 50
            ' ms sleep.
            If bolInRWData = False Then
                n = Thread1_plus
                loop_index = 1
                ' in_move(1) gates the whole pass. It is checked again after each command, so
                ' clearing it also skips the dwell.
                If in_move(loop_index) = 1 Then
                    ' intSelectedIndexa 0 moves between the absolute targets OM_Position1 and
                    ' OM_Position2. A value of 1 moves by the relative OM_Distance. Any other
                    ' value sends nothing.
                    If intSelectedIndexa(loop_index) = 0 Then '連續運動
                        ' Repeat mode 1 goes to OM_Position1 first and compares against feedback
                        ' position. Mode 2 goes to OM_Position2 first and compares against command
                        ' position. Other mode values send nothing.
                        If ABSOLUTE_Move_Repeat_Mode(intChoiceAxisNoa(loop_index)) = 1 Then
                            ' When switch3 is False, this pass targets OM_Position1 and then sets
                            ' switch3 True, so the next enabled pass targets OM_Position2. The two
                            ' ends alternate for as long as in_move(1) stays 1.
                            If switch3 = False Then
                                ' Curve_Mode 0 selects the trapezoid calls. Any nonzero value
                                ' selects the S-curve calls.
                                If Curve_Mode(intChoiceAxisNoa(loop_index)) = 0 Then      '梯型
                                    ' If acceleration and deceleration are equal, the single-rate
                                    ' a_move is used and the acceleration is passed as stored.
                                    ' Otherwise ta_move gets both rates with their signs removed.
                                    If MP_Deceleration(intChoiceAxisNoa(loop_index)) = MP_Acceleration(intChoiceAxisNoa(loop_index)) Then
                                        ' The position is read just before commanding, so
                                        ' move_direction describes this move and not the one
                                        ' before.
                                        Pci_8134.get_position(intChoiceAxisNoa(loop_index), real)     '現在之值535 up right
                                        ' Example: target 1000 with feedback 200 gives 1. A target
                                        ' equal to the current position is not greater, so it
                                        ' gives -1.
                                        If OM_Position1(intChoiceAxisNoa(loop_index)) > real Then
                                            move_direction(intChoiceAxisNoa(loop_index)) = 1
                                        Else
                                            move_direction(intChoiceAxisNoa(loop_index)) = -1
                                        End If
                                        ' Arguments in order are axis, absolute target, start
                                        ' velocity, maximum velocity and acceleration.
                                        Pci_8134.a_move(intChoiceAxisNoa(loop_index), OM_Position1(intChoiceAxisNoa(loop_index)), MP_Start_vel(intChoiceAxisNoa(loop_index)), MP_Max_vel(intChoiceAxisNoa(loop_index)), MP_Acceleration(intChoiceAxisNoa(loop_index)))
                                    Else
                                        Pci_8134.get_position(intChoiceAxisNoa(loop_index), real)     '現在之值535 up right
                                        If OM_Position1(intChoiceAxisNoa(loop_index)) > real Then
                                            move_direction(intChoiceAxisNoa(loop_index)) = 1
                                        Else
                                            move_direction(intChoiceAxisNoa(loop_index)) = -1
                                        End If
                                        ' Math.Abs strips the sign, so a negative entry in the
                                        ' acceleration or deceleration arrays still yields a
                                        ' positive rate.
                                        Pci_8134.ta_move(intChoiceAxisNoa(loop_index), OM_Position1(intChoiceAxisNoa(loop_index)), MP_Start_vel(intChoiceAxisNoa(loop_index)), MP_Max_vel(intChoiceAxisNoa(loop_index)), System.Math.Abs(MP_Acceleration(intChoiceAxisNoa(loop_index))), System.Math.Abs(MP_Deceleration(intChoiceAxisNoa(loop_index))))
                                    End If
                                Else
                                    ' The symmetric s_move is used only when both the linear rates
                                    ' and the S-curve rates match. If either pair differs,
                                    ' tas_move is used.
                                    If MP_Deceleration(intChoiceAxisNoa(loop_index)) = MP_Acceleration(intChoiceAxisNoa(loop_index)) And MP_S_Deceleration(intChoiceAxisNoa(loop_index)) = MP_S_Acceleration(intChoiceAxisNoa(loop_index)) Then
                                        Pci_8134.get_position(intChoiceAxisNoa(loop_index), real)     '現在之值535 up right
                                        If OM_Position1(intChoiceAxisNoa(loop_index)) > real Then
                                            move_direction(intChoiceAxisNoa(loop_index)) = 1
                                        Else
                                            move_direction(intChoiceAxisNoa(loop_index)) = -1
                                        End If
                                        ' s_move gets only the acceleration side: acceleration and
                                        ' S acceleration, both without sign.
                                        Pci_8134.s_move(intChoiceAxisNoa(loop_index), OM_Position1(intChoiceAxisNoa(loop_index)), MP_Start_vel(intChoiceAxisNoa(loop_index)), MP_Max_vel(intChoiceAxisNoa(loop_index)), System.Math.Abs(MP_Acceleration(intChoiceAxisNoa(loop_index))), System.Math.Abs(MP_S_Acceleration(intChoiceAxisNoa(loop_index))))
                                    Else
                                        Pci_8134.get_position(intChoiceAxisNoa(loop_index), real)     '現在之值535 up right
                                        If OM_Position1(intChoiceAxisNoa(loop_index)) > real Then
                                            move_direction(intChoiceAxisNoa(loop_index)) = 1
                                        Else
                                            move_direction(intChoiceAxisNoa(loop_index)) = -1
                                        End If
                                        ' The tas_move rate order is acceleration, S acceleration,
                                        ' deceleration, S deceleration, all passed through
                                        ' Math.Abs.
                                        Pci_8134.tas_move(intChoiceAxisNoa(loop_index), OM_Position1(intChoiceAxisNoa(loop_index)), MP_Start_vel(intChoiceAxisNoa(loop_index)), MP_Max_vel(intChoiceAxisNoa(loop_index)), System.Math.Abs(MP_Acceleration(intChoiceAxisNoa(loop_index))), System.Math.Abs(MP_S_Acceleration(intChoiceAxisNoa(loop_index))), System.Math.Abs(MP_Deceleration(intChoiceAxisNoa(loop_index))), System.Math.Abs(MP_S_Deceleration(intChoiceAxisNoa(loop_index))))
                                    End If
                                End If
                                ' Sets up the return leg: the next enabled pass takes the Else
                                ' branch and heads for OM_Position2.
                                switch3 = True
                                ' Waits MP_Delay milliseconds for this axis. This dwell and the 50
                                ' ms tick are the only waits before the next command, and this
                                ' loop does not poll for motion completion.
                                If in_move(loop_index) = 1 Then
                                    System.Threading.Thread.Sleep(MP_Delay(intChoiceAxisNoa(loop_index)))
                                End If
                            Else
                                ' Return leg of repeat mode 1. It uses the same profile choice as
                                ' the outgoing leg, with OM_Position2 as the target.
                                If Curve_Mode(intChoiceAxisNoa(loop_index)) = 0 Then      '梯型
                                    If MP_Deceleration(intChoiceAxisNoa(loop_index)) = MP_Acceleration(intChoiceAxisNoa(loop_index)) Then
                                        Pci_8134.get_position(intChoiceAxisNoa(loop_index), real)    '現在之值535 up right
                                        ' The direction is taken against the freshly read feedback
                                        ' position, with the same tie rule: equal gives -1.
                                        If OM_Position2(intChoiceAxisNoa(loop_index)) > real Then
                                            move_direction(intChoiceAxisNoa(loop_index)) = 1
                                        Else
                                            move_direction(intChoiceAxisNoa(loop_index)) = -1
                                        End If
                                        ' Same a_move call as the outgoing leg, but with
                                        ' OM_Position2 as the absolute target.
                                        Pci_8134.a_move(intChoiceAxisNoa(loop_index), OM_Position2(intChoiceAxisNoa(loop_index)), MP_Start_vel(intChoiceAxisNoa(loop_index)), MP_Max_vel(intChoiceAxisNoa(loop_index)), MP_Acceleration(intChoiceAxisNoa(loop_index)))
                                    Else
                                        Pci_8134.get_position(intChoiceAxisNoa(loop_index), real)     '現在之值535 up right
                                        If OM_Position2(intChoiceAxisNoa(loop_index)) > real Then
                                            move_direction(intChoiceAxisNoa(loop_index)) = 1
                                        Else
                                            move_direction(intChoiceAxisNoa(loop_index)) = -1
                                        End If
                                        Pci_8134.ta_move(intChoiceAxisNoa(loop_index), OM_Position2(intChoiceAxisNoa(loop_index)), MP_Start_vel(intChoiceAxisNoa(loop_index)), MP_Max_vel(intChoiceAxisNoa(loop_index)), System.Math.Abs(MP_Acceleration(intChoiceAxisNoa(loop_index))), System.Math.Abs(MP_Deceleration(intChoiceAxisNoa(loop_index))))
                                    End If
                                Else
                                    If MP_Deceleration(intChoiceAxisNoa(loop_index)) = MP_Acceleration(intChoiceAxisNoa(loop_index)) And MP_S_Deceleration(intChoiceAxisNoa(loop_index)) = MP_S_Acceleration(intChoiceAxisNoa(loop_index)) Then
                                        Pci_8134.get_position(intChoiceAxisNoa(loop_index), real)     '現在之值535 up right
                                        If OM_Position2(intChoiceAxisNoa(loop_index)) > real Then
                                            move_direction(intChoiceAxisNoa(loop_index)) = 1
                                        Else
                                            move_direction(intChoiceAxisNoa(loop_index)) = -1
                                        End If
                                        Pci_8134.s_move(intChoiceAxisNoa(loop_index), OM_Position2(intChoiceAxisNoa(loop_index)), MP_Start_vel(intChoiceAxisNoa(loop_index)), MP_Max_vel(intChoiceAxisNoa(loop_index)), System.Math.Abs(MP_Acceleration(intChoiceAxisNoa(loop_index))), System.Math.Abs(MP_S_Acceleration(intChoiceAxisNoa(loop_index))))
                                    Else
                                        Pci_8134.get_position(intChoiceAxisNoa(loop_index), real)     '現在之值535 up right
                                        If OM_Position2(intChoiceAxisNoa(loop_index)) > real Then
                                            move_direction(intChoiceAxisNoa(loop_index)) = 1
                                        Else
                                            move_direction(intChoiceAxisNoa(loop_index)) = -1
                                        End If
                                        Pci_8134.tas_move(intChoiceAxisNoa(loop_index), OM_Position2(intChoiceAxisNoa(loop_index)), MP_Start_vel(intChoiceAxisNoa(loop_index)), MP_Max_vel(intChoiceAxisNoa(loop_index)), System.Math.Abs(MP_Acceleration(intChoiceAxisNoa(loop_index))), System.Math.Abs(MP_S_Acceleration(intChoiceAxisNoa(loop_index))), System.Math.Abs(MP_Deceleration(intChoiceAxisNoa(loop_index))), System.Math.Abs(MP_S_Deceleration(intChoiceAxisNoa(loop_index))))
                                    End If
                                End If
                                ' Clearing switch3 makes the next enabled pass head back to
                                ' OM_Position1, which closes the cycle.
                                switch3 = False
                                If in_move(loop_index) = 1 Then
                                    System.Threading.Thread.Sleep(MP_Delay(intChoiceAxisNoa(loop_index)))
                                End If
                            End If
                        ElseIf ABSOLUTE_Move_Repeat_Mode(intChoiceAxisNoa(loop_index)) = 2 Then
                            ' switch4 is kept apart from switch3, so each repeat mode remembers
                            ' its own next end. When switch4 is False, this mode goes to
                            ' OM_Position2 first.
                            If switch4 = False Then
                                If Curve_Mode(intChoiceAxisNoa(loop_index)) = 0 Then      '梯型
                                    If MP_Deceleration(intChoiceAxisNoa(loop_index)) = MP_Acceleration(intChoiceAxisNoa(loop_index)) Then
                                        ' get_command reads the commanded position rather than the
                                        ' encoder feedback. The direction here therefore follows
                                        ' where the card was last told to be.
                                        Pci_8134.get_command(intChoiceAxisNoa(loop_index), real1)    '現在之值535 up right
                                        If OM_Position2(intChoiceAxisNoa(loop_index)) > real1 Then
                                            move_direction(intChoiceAxisNoa(loop_index)) = 1
                                        Else
                                            move_direction(intChoiceAxisNoa(loop_index)) = -1
                                        End If
                                        ' Outgoing leg of mode 2: an absolute move to OM_Position2
                                        ' with the single-rate trapezoid.
                                        Pci_8134.a_move(intChoiceAxisNoa(loop_index), OM_Position2(intChoiceAxisNoa(loop_index)), MP_Start_vel(intChoiceAxisNoa(loop_index)), MP_Max_vel(intChoiceAxisNoa(loop_index)), MP_Acceleration(intChoiceAxisNoa(loop_index)))
                                    Else
                                        Pci_8134.get_command(intChoiceAxisNoa(loop_index), real1)     '現在之值535 up right
                                        If OM_Position2(intChoiceAxisNoa(loop_index)) > real1 Then
                                            move_direction(intChoiceAxisNoa(loop_index)) = 1
                                        Else
                                            move_direction(intChoiceAxisNoa(loop_index)) = -1
                                        End If
                                        ' Unequal rates: ta_move with the signs of acceleration
                                        ' and deceleration removed, just as in mode 1.
                                        Pci_8134.ta_move(intChoiceAxisNoa(loop_index), OM_Position2(intChoiceAxisNoa(loop_index)), MP_Start_vel(intChoiceAxisNoa(loop_index)), MP_Max_vel(intChoiceAxisNoa(loop_index)), System.Math.Abs(MP_Acceleration(intChoiceAxisNoa(loop_index))), System.Math.Abs(MP_Deceleration(intChoiceAxisNoa(loop_index))))
                                    End If
                                Else
                                    If MP_Deceleration(intChoiceAxisNoa(loop_index)) = MP_Acceleration(intChoiceAxisNoa(loop_index)) And MP_S_Deceleration(intChoiceAxisNoa(loop_index)) = MP_S_Acceleration(intChoiceAxisNoa(loop_index)) Then
                                        Pci_8134.get_command(intChoiceAxisNoa(loop_index), real1)     '現在之值535 up right
                                        If OM_Position2(intChoiceAxisNoa(loop_index)) > real1 Then
                                            move_direction(intChoiceAxisNoa(loop_index)) = 1
                                        Else
                                            move_direction(intChoiceAxisNoa(loop_index)) = -1
                                        End If
                                        ' Symmetric S-curve toward OM_Position2, using only the
                                        ' acceleration-side rates.
                                        Pci_8134.s_move(intChoiceAxisNoa(loop_index), OM_Position2(intChoiceAxisNoa(loop_index)), MP_Start_vel(intChoiceAxisNoa(loop_index)), MP_Max_vel(intChoiceAxisNoa(loop_index)), System.Math.Abs(MP_Acceleration(intChoiceAxisNoa(loop_index))), System.Math.Abs(MP_S_Acceleration(intChoiceAxisNoa(loop_index))))
                                    Else
                                        Pci_8134.get_command(intChoiceAxisNoa(loop_index), real1)     '現在之值535 up right
                                        If OM_Position2(intChoiceAxisNoa(loop_index)) > real1 Then
                                            move_direction(intChoiceAxisNoa(loop_index)) = 1
                                        Else
                                            move_direction(intChoiceAxisNoa(loop_index)) = -1
                                        End If
                                        Pci_8134.tas_move(intChoiceAxisNoa(loop_index), OM_Position2(intChoiceAxisNoa(loop_index)), MP_Start_vel(intChoiceAxisNoa(loop_index)), MP_Max_vel(intChoiceAxisNoa(loop_index)), System.Math.Abs(MP_Acceleration(intChoiceAxisNoa(loop_index))), System.Math.Abs(MP_S_Acceleration(intChoiceAxisNoa(loop_index))), System.Math.Abs(MP_Deceleration(intChoiceAxisNoa(loop_index))), System.Math.Abs(MP_S_Deceleration(intChoiceAxisNoa(loop_index))))
                                    End If
                                End If
                                ' After this, the next enabled pass in mode 2 takes the Else
                                ' branch toward OM_Position1.
                                switch4 = True
                                If in_move(loop_index) = 1 Then
                                    System.Threading.Thread.Sleep(MP_Delay(intChoiceAxisNoa(loop_index)))
                                End If
                            Else
                                ' Return leg of mode 2. It targets OM_Position1 and still compares
                                ' against the command position.
                                If Curve_Mode(intChoiceAxisNoa(loop_index)) = 0 Then      '梯型
                                    If MP_Deceleration(intChoiceAxisNoa(loop_index)) = MP_Acceleration(intChoiceAxisNoa(loop_index)) Then
                                        Pci_8134.get_command(intChoiceAxisNoa(loop_index), real1)     '現在之值535 up right
                                        ' Example: command position 1000 with OM_Position1 at 0
                                        ' gives -1, because the target is not greater.
                                        If OM_Position1(intChoiceAxisNoa(loop_index)) > real1 Then
                                            move_direction(intChoiceAxisNoa(loop_index)) = 1
                                        Else
                                            move_direction(intChoiceAxisNoa(loop_index)) = -1
                                        End If
                                        Pci_8134.a_move(intChoiceAxisNoa(loop_index), OM_Position1(intChoiceAxisNoa(loop_index)), MP_Start_vel(intChoiceAxisNoa(loop_index)), MP_Max_vel(intChoiceAxisNoa(loop_index)), MP_Acceleration(intChoiceAxisNoa(loop_index)))
                                    Else
                                        Pci_8134.get_command(intChoiceAxisNoa(loop_index), real1)     '現在之值535 up right
                                        If OM_Position1(intChoiceAxisNoa(loop_index)) > real1 Then
                                            move_direction(intChoiceAxisNoa(loop_index)) = 1
                                        Else
                                            move_direction(intChoiceAxisNoa(loop_index)) = -1
                                        End If
                                        Pci_8134.ta_move(intChoiceAxisNoa(loop_index), OM_Position1(intChoiceAxisNoa(loop_index)), MP_Start_vel(intChoiceAxisNoa(loop_index)), MP_Max_vel(intChoiceAxisNoa(loop_index)), System.Math.Abs(MP_Acceleration(intChoiceAxisNoa(loop_index))), System.Math.Abs(MP_Deceleration(intChoiceAxisNoa(loop_index))))
                                    End If
                                Else
                                    If MP_Deceleration(intChoiceAxisNoa(loop_index)) = MP_Acceleration(intChoiceAxisNoa(loop_index)) And MP_S_Deceleration(intChoiceAxisNoa(loop_index)) = MP_S_Acceleration(intChoiceAxisNoa(loop_index)) Then
                                        Pci_8134.get_command(intChoiceAxisNoa(loop_index), real1)     '現在之值535 up right
                                        If OM_Position1(intChoiceAxisNoa(loop_index)) > real1 Then
                                            move_direction(intChoiceAxisNoa(loop_index)) = 1
                                        Else
                                            move_direction(intChoiceAxisNoa(loop_index)) = -1
                                        End If
                                        Pci_8134.s_move(intChoiceAxisNoa(loop_index), OM_Position1(intChoiceAxisNoa(loop_index)), MP_Start_vel(intChoiceAxisNoa(loop_index)), MP_Max_vel(intChoiceAxisNoa(loop_index)), System.Math.Abs(MP_Acceleration(intChoiceAxisNoa(loop_index))), System.Math.Abs(MP_S_Acceleration(intChoiceAxisNoa(loop_index))))
                                    Else
                                        Pci_8134.get_command(intChoiceAxisNoa(loop_index), real1)     '現在之值535 up right
                                        If OM_Position1(intChoiceAxisNoa(loop_index)) > real1 Then
                                            move_direction(intChoiceAxisNoa(loop_index)) = 1
                                        Else
                                            move_direction(intChoiceAxisNoa(loop_index)) = -1
                                        End If
                                        Pci_8134.tas_move(intChoiceAxisNoa(loop_index), OM_Position1(intChoiceAxisNoa(loop_index)), MP_Start_vel(intChoiceAxisNoa(loop_index)), MP_Max_vel(intChoiceAxisNoa(loop_index)), System.Math.Abs(MP_Acceleration(intChoiceAxisNoa(loop_index))), System.Math.Abs(MP_S_Acceleration(intChoiceAxisNoa(loop_index))), System.Math.Abs(MP_Deceleration(intChoiceAxisNoa(loop_index))), System.Math.Abs(MP_S_Deceleration(intChoiceAxisNoa(loop_index))))
                                    End If
                                End If
                                ' Clearing switch4 sends the next mode 2 pass back to
                                ' OM_Position2.
                                switch4 = False
                                If in_move(loop_index) = 1 Then
                                    System.Threading.Thread.Sleep(MP_Delay(intChoiceAxisNoa(loop_index)))
                                End If
                            End If
                        End If
                    ElseIf intSelectedIndexa(loop_index) = 1 Then '獨立運動
                        ' Relative moves of OM_Distance. Mode 1 moves by +OM_Distance first and
                        ' then by -OM_Distance, so each full cycle ends where it began.
                        If ABSOLUTE_Move_Repeat_Mode(intChoiceAxisNoa(loop_index)) = 1 Then
                            ' This branch shares switch3 with the absolute branch of mode 1.
                            ' Switching intSelectedIndexa partway through a cycle carries the
                            ' pending leg over.
                            If switch3 = False Then
                                If Curve_Mode(intChoiceAxisNoa(loop_index)) = 0 Then      '梯型
                                    If MP_Deceleration(intChoiceAxisNoa(loop_index)) = MP_Acceleration(intChoiceAxisNoa(loop_index)) Then
                                        ' The direction comes from the sign of the distance alone;
                                        ' no position is read. A distance of 0 gives -1.
                                        If OM_Distance(intChoiceAxisNoa(loop_index)) > 0 Then
                                            move_direction(intChoiceAxisNoa(loop_index)) = 1
                                        Else
                                            move_direction(intChoiceAxisNoa(loop_index)) = -1
                                        End If
                                        ' Multiplying by 1 keeps the signed distance, so the
                                        ' outgoing leg moves the way OM_Distance points.
                                        Pci_8134.r_move(intChoiceAxisNoa(loop_index), OM_Distance(intChoiceAxisNoa(loop_index)) * 1, MP_Start_vel(intChoiceAxisNoa(loop_index)), MP_Max_vel(intChoiceAxisNoa(loop_index)), System.Math.Abs(MP_Acceleration(intChoiceAxisNoa(loop_index))))
                                    Else
                                        If OM_Distance(intChoiceAxisNoa(loop_index)) > 0 Then   '正9
                                            move_direction(intChoiceAxisNoa(loop_index)) = 1
                                        Else
                                            move_direction(intChoiceAxisNoa(loop_index)) = -1   '負90
                                        End If
                                        ' Unlike the absolute ta_move calls, t_move receives
                                        ' acceleration and deceleration without Math.Abs.
                                        Pci_8134.t_move(intChoiceAxisNoa(loop_index), OM_Distance(intChoiceAxisNoa(loop_index)) * 1, MP_Start_vel(intChoiceAxisNoa(loop_index)), MP_Max_vel(intChoiceAxisNoa(loop_index)), MP_Acceleration(intChoiceAxisNoa(loop_index)), MP_Deceleration(intChoiceAxisNoa(loop_index)))
                                    End If
                                Else
                                    ' For a relative S-curve the deceleration fields are not
                                    ' compared. rs_move always gets only the acceleration and S
                                    ' acceleration.
                                    If OM_Distance(intChoiceAxisNoa(loop_index)) > 0 Then
                                        move_direction(intChoiceAxisNoa(loop_index)) = 1
                                    Else
                                        move_direction(intChoiceAxisNoa(loop_index)) = -1
                                    End If
                                    Pci_8134.rs_move(intChoiceAxisNoa(loop_index), OM_Distance(intChoiceAxisNoa(loop_index)) * 1, MP_Start_vel(intChoiceAxisNoa(loop_index)), MP_Max_vel(intChoiceAxisNoa(loop_index)), System.Math.Abs(MP_Acceleration(intChoiceAxisNoa(loop_index))), System.Math.Abs(MP_S_Acceleration(intChoiceAxisNoa(loop_index))))
                                End If
                                ' The next enabled pass takes the Else branch and moves by
                                ' -OM_Distance.
                                switch3 = True
                                If in_move(loop_index) = 1 Then
                                    System.Threading.Thread.Sleep(MP_Delay(intChoiceAxisNoa(loop_index)))
                                End If
                            Else
                                ' Return leg: the distance is negated. Example: OM_Distance 500
                                ' moves by -500 with direction -1, and OM_Distance -300 moves by
                                ' +300 with direction 1.
                                If Curve_Mode(intChoiceAxisNoa(loop_index)) = 0 Then      '梯型
                                    If MP_Deceleration(intChoiceAxisNoa(loop_index)) = MP_Acceleration(intChoiceAxisNoa(loop_index)) Then
                                        ' The sign test is inverted to match the negated distance.
                                        ' A distance of 0 here gives 1.
                                        If OM_Distance(intChoiceAxisNoa(loop_index)) > 0 Then
                                            move_direction(intChoiceAxisNoa(loop_index)) = -1
                                        Else
                                            move_direction(intChoiceAxisNoa(loop_index)) = 1
                                        End If
                                        ' Multiplying by -1 reverses the stored distance, which
                                        ' undoes the outgoing leg.
                                        Pci_8134.r_move(intChoiceAxisNoa(loop_index), OM_Distance(intChoiceAxisNoa(loop_index)) * -1, MP_Start_vel(intChoiceAxisNoa(loop_index)), MP_Max_vel(intChoiceAxisNoa(loop_index)), System.Math.Abs(MP_Acceleration(intChoiceAxisNoa(loop_index))))
                                    Else
                                        If OM_Distance(intChoiceAxisNoa(loop_index)) > 0 Then
                                            move_direction(intChoiceAxisNoa(loop_index)) = -1
                                        Else
                                            move_direction(intChoiceAxisNoa(loop_index)) = 1
                                        End If
                                        Pci_8134.t_move(intChoiceAxisNoa(loop_index), OM_Distance(intChoiceAxisNoa(loop_index)) * -1, MP_Start_vel(intChoiceAxisNoa(loop_index)), MP_Max_vel(intChoiceAxisNoa(loop_index)), MP_Acceleration(intChoiceAxisNoa(loop_index)), MP_Deceleration(intChoiceAxisNoa(loop_index)))
                                    End If
                                Else
                                    If OM_Distance(intChoiceAxisNoa(loop_index)) > 0 Then
                                        move_direction(intChoiceAxisNoa(loop_index)) = -1
                                    Else
                                        move_direction(intChoiceAxisNoa(loop_index)) = 1
                                    End If
                                    ' The S-curve return leg uses the same rs_move rates as the
                                    ' outgoing leg, with the distance negated.
                                    Pci_8134.rs_move(intChoiceAxisNoa(loop_index), OM_Distance(intChoiceAxisNoa(loop_index)) * -1, MP_Start_vel(intChoiceAxisNoa(loop_index)), MP_Max_vel(intChoiceAxisNoa(loop_index)), System.Math.Abs(MP_Acceleration(intChoiceAxisNoa(loop_index))), System.Math.Abs(MP_S_Acceleration(intChoiceAxisNoa(loop_index))))
                                End If
                                ' Cleared so the next enabled pass repeats the +OM_Distance leg.
                                switch3 = False
                                If in_move(loop_index) = 1 Then
                                    System.Threading.Thread.Sleep(MP_Delay(intChoiceAxisNoa(loop_index)))
                                End If
                            End If
                        ElseIf ABSOLUTE_Move_Repeat_Mode(intChoiceAxisNoa(loop_index)) = 2 Then
                            ' Mode 2 reverses the order: when switch4 is False it moves by
                            ' -OM_Distance first.
                            If switch4 = False Then
                                If Curve_Mode(intChoiceAxisNoa(loop_index)) = 0 Then      '梯型
                                    If MP_Deceleration(intChoiceAxisNoa(loop_index)) = MP_Acceleration(intChoiceAxisNoa(loop_index)) Then
                                        ' A positive distance gives -1 here because this leg moves
                                        ' against the stored sign.
                                        If OM_Distance(intChoiceAxisNoa(loop_index)) > 0 Then
                                            move_direction(intChoiceAxisNoa(loop_index)) = -1
                                        Else
                                            move_direction(intChoiceAxisNoa(loop_index)) = 1
                                        End If
                                        ' The first leg of mode 2 is the negated distance.
                                        ' Example: OM_Distance 200 moves by -200.
                                        Pci_8134.r_move(intChoiceAxisNoa(loop_index), OM_Distance(intChoiceAxisNoa(loop_index)) * -1, MP_Start_vel(intChoiceAxisNoa(loop_index)), MP_Max_vel(intChoiceAxisNoa(loop_index)), System.Math.Abs(MP_Acceleration(intChoiceAxisNoa(loop_index))))
                                    Else
                                        If OM_Distance(intChoiceAxisNoa(loop_index)) > 0 Then
                                            move_direction(intChoiceAxisNoa(loop_index)) = -1
                                        Else
                                            move_direction(intChoiceAxisNoa(loop_index)) = 1
                                        End If
                                        Pci_8134.t_move(intChoiceAxisNoa(loop_index), OM_Distance(intChoiceAxisNoa(loop_index)) * -1, MP_Start_vel(intChoiceAxisNoa(loop_index)), MP_Max_vel(intChoiceAxisNoa(loop_index)), MP_Acceleration(intChoiceAxisNoa(loop_index)), MP_Deceleration(intChoiceAxisNoa(loop_index)))
                                    End If
                                Else
                                    If OM_Distance(intChoiceAxisNoa(loop_index)) > 0 Then
                                        move_direction(intChoiceAxisNoa(loop_index)) = -1
                                    Else
                                        move_direction(intChoiceAxisNoa(loop_index)) = 1
                                    End If
                                    Pci_8134.rs_move(intChoiceAxisNoa(loop_index), OM_Distance(intChoiceAxisNoa(loop_index)) * -1, MP_Start_vel(intChoiceAxisNoa(loop_index)), MP_Max_vel(intChoiceAxisNoa(loop_index)), System.Math.Abs(MP_Acceleration(intChoiceAxisNoa(loop_index))), System.Math.Abs(MP_S_Acceleration(intChoiceAxisNoa(loop_index))))
                                End If
                                ' The next enabled pass in mode 2 takes the Else branch and moves
                                ' by +OM_Distance.
                                switch4 = True
                                If in_move(loop_index) = 1 Then
                                    System.Threading.Thread.Sleep(MP_Delay(intChoiceAxisNoa(loop_index)))
                                End If
                            Else
                                ' Second leg of mode 2: moves by the stored signed distance, which
                                ' brings the axis back to where the cycle began.
                                If Curve_Mode(intChoiceAxisNoa(loop_index)) = 0 Then      '梯型
                                    If MP_Deceleration(intChoiceAxisNoa(loop_index)) = MP_Acceleration(intChoiceAxisNoa(loop_index)) Then
                                        If OM_Distance(intChoiceAxisNoa(loop_index)) > 0 Then
                                            ' The direction follows the sign of OM_Distance. Zero
                                            ' gives -1.
                                            move_direction(intChoiceAxisNoa(loop_index)) = 1
                                        Else
                                            move_direction(intChoiceAxisNoa(loop_index)) = -1
                                        End If
                                        Pci_8134.r_move(intChoiceAxisNoa(loop_index), OM_Distance(intChoiceAxisNoa(loop_index)) * 1, MP_Start_vel(intChoiceAxisNoa(loop_index)), MP_Max_vel(intChoiceAxisNoa(loop_index)), System.Math.Abs(MP_Acceleration(intChoiceAxisNoa(loop_index))))
                                    Else
                                        If OM_Distance(intChoiceAxisNoa(loop_index)) > 0 Then   '正9
                                            move_direction(intChoiceAxisNoa(loop_index)) = 1
                                        Else
                                            move_direction(intChoiceAxisNoa(loop_index)) = -1   '負90
                                        End If
                                        Pci_8134.t_move(intChoiceAxisNoa(loop_index), OM_Distance(intChoiceAxisNoa(loop_index)) * 1, MP_Start_vel(intChoiceAxisNoa(loop_index)), MP_Max_vel(intChoiceAxisNoa(loop_index)), MP_Acceleration(intChoiceAxisNoa(loop_index)), MP_Deceleration(intChoiceAxisNoa(loop_index)))
                                    End If
                                Else
                                    If OM_Distance(intChoiceAxisNoa(loop_index)) > 0 Then
                                        move_direction(intChoiceAxisNoa(loop_index)) = 1
                                    Else
                                        move_direction(intChoiceAxisNoa(loop_index)) = -1
                                    End If
                                    ' The S-curve second leg uses the same rs_move rates, with the
                                    ' distance sign kept.
                                    Pci_8134.rs_move(intChoiceAxisNoa(loop_index), OM_Distance(intChoiceAxisNoa(loop_index)) * 1, MP_Start_vel(intChoiceAxisNoa(loop_index)), MP_Max_vel(intChoiceAxisNoa(loop_index)), System.Math.Abs(MP_Acceleration(intChoiceAxisNoa(loop_index))), System.Math.Abs(MP_S_Acceleration(intChoiceAxisNoa(loop_index))))
                                End If
                                ' Cleared so the next mode 2 pass starts again with the
                                ' -OM_Distance leg.
                                switch4 = False
                                If in_move(loop_index) = 1 Then
                                    System.Threading.Thread.Sleep(MP_Delay(intChoiceAxisNoa(loop_index)))
                                End If
                            End If
                        End If
                    End If
                End If
            End If
            ' Paces every pass by 50 ms, including passes where bolInRWData or in_move(1) blocked
            ' the command. This keeps the loop from spinning.
            System.Threading.Thread.Sleep(50)
        Loop Until False

    End Sub

    ''' <summary>
    ''' Zeroes both counters of axis intChoiceAxisNo1 without moving it, so later absolute targets
    ''' are measured from the present spot.
    ''' </summary>
    Private Sub Button1_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Button1.Click
        ' The feedback counter is what get_position returns; repeat mode 1 compares against it.
        Pci_8134.set_position(intChoiceAxisNo1, 0)
        ' The command counter is also set to 0, so get_command in repeat mode 2 agrees with the
        ' feedback counter after the reset.
        Pci_8134.set_command(intChoiceAxisNo1, 0)
    End Sub

    ''' <summary>
    ''' Same zeroing as Button1, applied to axis intChoiceAxisNo2.
    ''' </summary>
    Private Sub Button2_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Button2.Click
        Pci_8134.set_position(intChoiceAxisNo2, 0)
        Pci_8134.set_command(intChoiceAxisNo2, 0)
    End Sub

    ''' <summary>
    ''' Changes apply only while DefInstance.IsLoaded is True; otherwise the click writes
    ''' nothing.
    ''' </summary>
    Private Sub grp_SVON_logic_A_0_CheckedChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles grp_SVON_logic_A_0.CheckedChanged
        If DefInstance.IsLoaded Then
            ' CheckedChanged fires on the button being cleared as well as on the one being set.
            ' Testing Checked lets only the newly selected button act. The late-bound read relies
            ' on Option Strict Off.
            If CBool(eventSender.Checked) Then
                'UPGRADE_WARNING: Lower bound of array SVON_State was changed from 1 to 0. Click for more: 'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="0F1C9BE1-AE7C-46E6-B9E5-8B99DE8A4FCE"'
                SVON_State(intChoiceAxisNo1) = 1
                ' The servo-on state 1 is recorded in SVON_State and then written to the card for
                ' axis 1.
                Pci_8134.W_8134_Set_SVON(intChoiceAxisNo1, 1)
            End If
        End If
    End Sub
    ''' <summary>
    ''' The partner of grp_SVON_logic_A_0 for axis intChoiceAxisNo1: selecting it turns servo-on
    ''' off.
    ''' </summary>
    Private Sub grp_SVON_logic_A_1_CheckedChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles grp_SVON_logic_A_1.CheckedChanged
        If DefInstance.IsLoaded Then
            ' Acts only for the button that became checked, not for its partner's clearing.
            If CBool(eventSender.Checked) Then
                'UPGRADE_WARNING: Lower bound of array SVON_State was changed from 1 to 0. Click for more: 'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="0F1C9BE1-AE7C-46E6-B9E5-8B99DE8A4FCE"'
                SVON_State(intChoiceAxisNo1) = 0
                ' Stores 0 in SVON_State before telling the card, so the array holds the last
                ' value sent.
                Pci_8134.W_8134_Set_SVON(intChoiceAxisNo1, 0)
            End If
        End If
    End Sub

    ''' <summary>
    ''' Axis intChoiceAxisNo2 counterpart of grp_SVON_logic_A_1: selecting it writes servo-on 0.
    ''' </summary>
    Private Sub grp_SVON_logic_B_1_CheckedChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles grp_SVON_logic_B_1.CheckedChanged
        ' Does nothing until DefInstance reports it is loaded, so setting controls during startup
        ' writes nothing to the card.
        If DefInstance.IsLoaded Then
            If CBool(eventSender.Checked) Then
                'UPGRADE_WARNING: Lower bound of array SVON_State was changed from 1 to 0. Click for more: 'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="0F1C9BE1-AE7C-46E6-B9E5-8B99DE8A4FCE"'
                SVON_State(intChoiceAxisNo2) = 0
                ' Sends servo-on 0 for axis 2 after recording it in SVON_State.
                Pci_8134.W_8134_Set_SVON(intChoiceAxisNo2, 0)
            End If
        End If
    End Sub
    ''' <summary>
    ''' Axis intChoiceAxisNo2 counterpart of grp_SVON_logic_A_0: selecting it writes servo-on 1.
    ''' </summary>
    Private Sub grp_SVON_logic_B_0_CheckedChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles grp_SVON_logic_B_0.CheckedChanged
        If DefInstance.IsLoaded Then
            ' The Checked filter keeps the clearing of grp_SVON_logic_B_1 from running this body.
            If CBool(eventSender.Checked) Then
                'UPGRADE_WARNING: Lower bound of array SVON_State was changed from 1 to 0. Click for more: 'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="0F1C9BE1-AE7C-46E6-B9E5-8B99DE8A4FCE"'
                SVON_State(intChoiceAxisNo2) = 1
                ' Sends servo-on 1 for axis 2, matching the value just stored in SVON_State.
                Pci_8134.W_8134_Set_SVON(intChoiceAxisNo2, 1)
            End If
        End If
    End Sub

    ''' <summary>
    ''' Selecting this button sets Repeat_Mode for axis intChoiceAxisNo1 to 0. Only the array entry
    ''' changes; nothing is sent to the card.
    ''' </summary>
    Private Sub Repeat_Mode_OFF_11_CheckedChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Repeat_Mode_OFF_11.CheckedChanged
        ' Skips the update until DefInstance reports it is loaded.
        If DefInstance.IsLoaded Then
            If CBool(eventSender.Checked) Then
                'UPGRADE_WARNING: Lower bound of array Repeat_Mode was changed from 1 to 0. Click for more: 'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="0F1C9BE1-AE7C-46E6-B9E5-8B99DE8A4FCE"'
                Repeat_Mode(intChoiceAxisNo1) = 0
            End If
        End If
    End Sub

    ''' <summary>
    ''' Selecting this button sets Repeat_Mode for axis intChoiceAxisNo1 to 1. As with the OFF
    ''' button, no card call is made.
    ''' </summary>
    Private Sub Repeat_Mode_ON_11_CheckedChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Repeat_Mode_ON_11.CheckedChanged
        If DefInstance.IsLoaded Then
            ' Only the newly checked button writes. The CheckedChanged event from the partner
            ' button being cleared is ignored.
            If CBool(eventSender.Checked) Then
                'UPGRADE_WARNING: Lower bound of array Repeat_Mode was changed from 1 to 0. Click for more: 'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="0F1C9BE1-AE7C-46E6-B9E5-8B99DE8A4FCE"'
                Repeat_Mode(intChoiceAxisNo1) = 1
            End If
        End If
    End Sub

End Class
