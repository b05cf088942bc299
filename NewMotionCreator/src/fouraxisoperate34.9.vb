' Runs an endless polling loop that makes one axis travel back and forth between two endpoints.
' Slot 1 of the selection arrays picks the axis through intChoiceAxisNoa. On each pass it reads
' from the shared form arrays whether to move absolutely or relatively, which endpoint to start
' from, and which velocity profile to use (trapezoidal or S-curve, symmetric or asymmetric). It
' then issues at most one Pci_8134 move command. The flags switch3 and switch4 hold the phase of
' the back-and-forth and are flipped after each command, so the next pass aims at the opposite
' endpoint. The loop issues nothing while bolInRWData is True or in_move(1) is not 1, but it keeps
' polling every 100 ms.
Option Strict Off
Option Explicit On
Partial Friend Class fouraxisoperate34
	Inherits System.Windows.Forms.Form
	
	
	'2011/03/16 UT4-0018376‘Î‰ž
    ''' <summary>
    ''' The background loop that repeatedly issues one move per pass for the selected axis. The form
    ''' state it reads must be filled in before the thread starts, and later changes are picked up
    ''' on the next pass.
    ''' </summary>
    Public Sub Thread_repeat_mode_1()
        ' Receives the actual position from get_position in the absolute mode 1 branch. It is a
        ' Double so it compares directly with the OM_Position targets.
        Dim lngEncPos As Double
        ' Receives the command position from get_command. Only the absolute mode 2 branch uses it
        ' to choose the direction.
        Dim pos_now2 As Double
        ' Index into the per-slot arrays in_move, intSelectedIndexa and intChoiceAxisNoa. The For
        ' loop below fixes it at 1, so only slot 1 is ever served.
        Dim k As Integer

        ' Do...Loop has no exit condition, so the method returns only if an exception escapes.
        ' Each pass rereads every array and flag it uses rather than caching them.
        Do
            '–{ƒvƒƒOƒ‰ƒ€“à‚ÅRW‚³‚ê‚Ä‚¢‚éê‡‚Í‰½‚à‚µ‚È‚¢
            If bolInRWData = False Then
                ' Runs exactly once with k = 1. Every array access in the body goes through k, and
                ' each per-axis array is indexed by intChoiceAxisNoa(k).
                For k = 1 To 1
                    ' in_move(k) = 1 is the run flag for the slot. Any other value skips straight
                    ' to the 100 ms sleep, which pauses the repetition without ending the thread.
                    If (in_move(k) = 1) Then
                        ' 0 selects absolute moves to OM_Position1/OM_Position2 and 1 selects
                        ' relative moves of plus or minus OM_Distance. Any other value, or an
                        ' ABSOLUTE_Move_Repeat_Mode other than 1 or 2, issues no command on that
                        ' pass.
                        If intSelectedIndexa(k) = 0 Then
                            ' ’ÀsÚ“®
                            If ABSOLUTE_Move_Repeat_Mode(intChoiceAxisNoa(k)) = 1 Then
                                ' switch3 is the phase of repeat mode 1: False sends the next
                                ' command to OM_Position1 and True sends it to OM_Position2.
                                ' Relative mode 1 shares the same flag, so changing between
                                ' absolute and relative while running keeps the current phase.
                                If switch3 = False Then
                                    ' Curve_Mode 0 selects a trapezoidal profile (a_move or
                                    ' ta_move). Any non-zero value selects an S-curve profile
                                    ' (s_move or tas_move).
                                    If Curve_Mode(intChoiceAxisNoa(k)) = 0 Then
                                        ' When acceleration equals deceleration, the single-ramp
                                        ' call a_move is enough. Otherwise ta_move receives the
                                        ' two rates separately.
                                        If MP_Deceleration(intChoiceAxisNoa(k)) = MP_Acceleration(intChoiceAxisNoa(k)) Then
                                            ' ’ÀsÚ“®(ƒOƒ‰ƒtA)
                                            Call Pci_8134.get_position(intChoiceAxisNoa(k), lngEncPos)
                                            ' Direction is the sign of target minus encoder
                                            ' position, and a tie counts as negative. Target 1000
                                            ' with encoder 250 gives 1; target 250 with encoder
                                            ' 250 gives -1. It is written before the command so
                                            ' move_direction for this axis matches the move just
                                            ' started.
                                            If OM_Position1(intChoiceAxisNoa(k)) > lngEncPos Then
                                                move_direction(intChoiceAxisNoa(k)) = 1
                                            Else
                                                move_direction(intChoiceAxisNoa(k)) = -1
                                            End If
                                            ' Start velocity, maximum velocity and the ramp rate
                                            ' all come from the per-axis arrays at this moment, so
                                            ' edits made between passes apply to the next command.
                                            Call Pci_8134.a_move(intChoiceAxisNoa(k), OM_Position1(intChoiceAxisNoa(k)), MP_Start_vel(intChoiceAxisNoa(k)), MP_Max_vel(intChoiceAxisNoa(k)), MP_Acceleration(intChoiceAxisNoa(k)))
                                        Else
                                            ' ’ÀsÚ“®(ƒOƒ‰ƒtB)
                                            Call Pci_8134.get_position(intChoiceAxisNoa(k), lngEncPos)
                                            If OM_Position1(intChoiceAxisNoa(k)) > lngEncPos Then
                                                move_direction(intChoiceAxisNoa(k)) = 1
                                            Else
                                                move_direction(intChoiceAxisNoa(k)) = -1
                                            End If
                                            ' Math.Abs makes both rates non-negative, so a sign
                                            ' typed into them cannot change the ramps. The
                                            ' direction of travel comes only from the target
                                            ' position.
                                            Call Pci_8134.ta_move(intChoiceAxisNoa(k), OM_Position1(intChoiceAxisNoa(k)), MP_Start_vel(intChoiceAxisNoa(k)), MP_Max_vel(intChoiceAxisNoa(k)), System.Math.Abs(MP_Acceleration(intChoiceAxisNoa(k))), System.Math.Abs(MP_Deceleration(intChoiceAxisNoa(k))))
                                        End If
                                    Else
                                        ' The symmetric S-curve call is chosen only when both
                                        ' pairs match: linear acceleration with deceleration, and
                                        ' S-acceleration with S-deceleration. Acceleration 5000
                                        ' and deceleration 5000 but S-acceleration 200 and
                                        ' S-deceleration 400 falls through to tas_move.
                                        If MP_Deceleration(intChoiceAxisNoa(k)) = MP_Acceleration(intChoiceAxisNoa(k)) And MP_S_Deceleration(intChoiceAxisNoa(k)) = MP_S_Acceleration(intChoiceAxisNoa(k)) Then
                                            ' ’ÀsÚ“®(ƒOƒ‰ƒtC)
                                            Call Pci_8134.get_position(intChoiceAxisNoa(k), lngEncPos)
                                            If OM_Position1(intChoiceAxisNoa(k)) > lngEncPos Then
                                                move_direction(intChoiceAxisNoa(k)) = 1
                                            Else
                                                move_direction(intChoiceAxisNoa(k)) = -1
                                            End If
                                            ' s_move takes one linear rate and one S-section rate
                                            ' and applies them to both ends of the move.
                                            Call Pci_8134.s_move(intChoiceAxisNoa(k), OM_Position1(intChoiceAxisNoa(k)), MP_Start_vel(intChoiceAxisNoa(k)), MP_Max_vel(intChoiceAxisNoa(k)), System.Math.Abs(MP_Acceleration(intChoiceAxisNoa(k))), System.Math.Abs(MP_S_Acceleration(intChoiceAxisNoa(k))))
                                        Else
                                            ' ’ÀsÚ“®(ƒOƒ‰ƒtD)
                                            Call Pci_8134.get_position(intChoiceAxisNoa(k), lngEncPos)
                                            If OM_Position1(intChoiceAxisNoa(k)) > lngEncPos Then
                                                move_direction(intChoiceAxisNoa(k)) = 1
                                            Else
                                                move_direction(intChoiceAxisNoa(k)) = -1
                                            End If
                                            ' tas_move takes the four rates separately in the
                                            ' order acceleration, S-acceleration, deceleration,
                                            ' S-deceleration, each made non-negative with
                                            ' Math.Abs.
                                            Call Pci_8134.tas_move(intChoiceAxisNoa(k), OM_Position1(intChoiceAxisNoa(k)), MP_Start_vel(intChoiceAxisNoa(k)), MP_Max_vel(intChoiceAxisNoa(k)), System.Math.Abs(MP_Acceleration(intChoiceAxisNoa(k))), System.Math.Abs(MP_S_Acceleration(intChoiceAxisNoa(k))), System.Math.Abs(MP_Deceleration(intChoiceAxisNoa(k))), System.Math.Abs(MP_S_Deceleration(intChoiceAxisNoa(k))))
                                        End If
                                    End If
                                    ' Flipping the phase after the command makes the next pass
                                    ' take the Else branch and head for OM_Position2.
                                    switch3 = True
                                    ' The pause runs only if in_move(k) is still 1 after the
                                    ' command, so a stop requested meanwhile is not held up by it.
                                    ' CInt rounds MP_Delay to whole milliseconds. With MP_Delay
                                    ' 500, the next command follows about 600 ms later (500 here
                                    ' plus the 100 ms loop sleep), plus however long the move call
                                    ' takes to return.
                                    If in_move(k) = 1 Then System.Threading.Thread.Sleep(CInt(MP_Delay(intChoiceAxisNoa(k))))
                                Else
                                    ' Second half of the mode 1 cycle: the same four-way profile
                                    ' choice as above, now aimed at OM_Position2.
                                    If Curve_Mode(intChoiceAxisNoa(k)) = 0 Then
                                        If MP_Deceleration(intChoiceAxisNoa(k)) = MP_Acceleration(intChoiceAxisNoa(k)) Then
                                            ' ’ÀsÚ“®(ƒOƒ‰ƒtA)
                                            Call Pci_8134.get_position(intChoiceAxisNoa(k), lngEncPos)
                                            ' The encoder reading is now compared with
                                            ' OM_Position2. Target 0 with encoder 1000 gives
                                            ' direction -1.
                                            If OM_Position2(intChoiceAxisNoa(k)) > lngEncPos Then
                                                move_direction(intChoiceAxisNoa(k)) = 1
                                            Else
                                                move_direction(intChoiceAxisNoa(k)) = -1
                                            End If
                                            Call Pci_8134.a_move(intChoiceAxisNoa(k), OM_Position2(intChoiceAxisNoa(k)), MP_Start_vel(intChoiceAxisNoa(k)), MP_Max_vel(intChoiceAxisNoa(k)), MP_Acceleration(intChoiceAxisNoa(k)))
                                        Else
                                            ' ’ÀsÚ“®(ƒOƒ‰ƒtB)
                                            Call Pci_8134.get_position(intChoiceAxisNoa(k), lngEncPos)
                                            If OM_Position2(intChoiceAxisNoa(k)) > lngEncPos Then
                                                move_direction(intChoiceAxisNoa(k)) = 1
                                            Else
                                                move_direction(intChoiceAxisNoa(k)) = -1
                                            End If
                                            Call Pci_8134.ta_move(intChoiceAxisNoa(k), OM_Position2(intChoiceAxisNoa(k)), MP_Start_vel(intChoiceAxisNoa(k)), MP_Max_vel(intChoiceAxisNoa(k)), System.Math.Abs(MP_Acceleration(intChoiceAxisNoa(k))), System.Math.Abs(MP_Deceleration(intChoiceAxisNoa(k))))
                                        End If
                                    Else
                                        If MP_Deceleration(intChoiceAxisNoa(k)) = MP_Acceleration(intChoiceAxisNoa(k)) And MP_S_Deceleration(intChoiceAxisNoa(k)) = MP_S_Acceleration(intChoiceAxisNoa(k)) Then
                                            ' ’ÀsÚ“®(ƒOƒ‰ƒtC)
                                            Call Pci_8134.get_position(intChoiceAxisNoa(k), lngEncPos)
                                            If OM_Position2(intChoiceAxisNoa(k)) > lngEncPos Then
                                                move_direction(intChoiceAxisNoa(k)) = 1
                                            Else
                                                move_direction(intChoiceAxisNoa(k)) = -1
                                            End If
                                            Call Pci_8134.s_move(intChoiceAxisNoa(k), OM_Position2(intChoiceAxisNoa(k)), MP_Start_vel(intChoiceAxisNoa(k)), MP_Max_vel(intChoiceAxisNoa(k)), System.Math.Abs(MP_Acceleration(intChoiceAxisNoa(k))), System.Math.Abs(MP_S_Acceleration(intChoiceAxisNoa(k))))
                                        Else
                                            ' ’ÀsÚ“®(ƒOƒ‰ƒtD)
                                            Call Pci_8134.get_position(intChoiceAxisNoa(k), lngEncPos)
                                            If OM_Position2(intChoiceAxisNoa(k)) > lngEncPos Then
                                                move_direction(intChoiceAxisNoa(k)) = 1
                                            Else
                                                move_direction(intChoiceAxisNoa(k)) = -1
                                            End If
                                            Call Pci_8134.tas_move(intChoiceAxisNoa(k), OM_Position2(intChoiceAxisNoa(k)), MP_Start_vel(intChoiceAxisNoa(k)), MP_Max_vel(intChoiceAxisNoa(k)), System.Math.Abs(MP_Acceleration(intChoiceAxisNoa(k))), System.Math.Abs(MP_S_Acceleration(intChoiceAxisNoa(k))), System.Math.Abs(MP_Deceleration(intChoiceAxisNoa(k))), System.Math.Abs(MP_S_Deceleration(intChoiceAxisNoa(k))))
                                        End If
                                    End If
                                    ' Resetting switch3 closes the cycle, so the following pass
                                    ' goes to OM_Position1 again.
                                    switch3 = False
                                    ' Same conditional MP_Delay pause as after the first half, so
                                    ' both legs of the cycle are spaced alike.
                                    If in_move(k) = 1 Then System.Threading.Thread.Sleep(CInt(MP_Delay(intChoiceAxisNoa(k))))
                                End If
                            ElseIf ABSOLUTE_Move_Repeat_Mode(intChoiceAxisNoa(k)) = 2 Then
                                ' Repeat mode 2 runs the cycle in the opposite order with its own
                                ' flag switch4: while False the next target is OM_Position2, then
                                ' OM_Position1. Relative mode 2 shares switch4.
                                If switch4 = False Then
                                    ' Profile selection is the same as in mode 1. Only the target
                                    ' order and the source of the current position differ.
                                    If Curve_Mode(intChoiceAxisNoa(k)) = 0 Then
                                        If MP_Deceleration(intChoiceAxisNoa(k)) = MP_Acceleration(intChoiceAxisNoa(k)) Then
                                            ' ’ÀsÚ“®(ƒOƒ‰ƒtA)
                                            Call Pci_8134.get_command(intChoiceAxisNoa(k), pos_now2)
                                            ' Mode 2 compares with the command position from
                                            ' get_command, not the encoder. With command position
                                            ' 300 and target 800, the direction is 1 whatever the
                                            ' encoder reads.
                                            If OM_Position2(intChoiceAxisNoa(k)) > pos_now2 Then
                                                move_direction(intChoiceAxisNoa(k)) = 1
                                            Else
                                                move_direction(intChoiceAxisNoa(k)) = -1
                                            End If
                                            ' a_move with OM_Position2 as target opens the mode 2
                                            ' cycle.
                                            Call Pci_8134.a_move(intChoiceAxisNoa(k), OM_Position2(intChoiceAxisNoa(k)), MP_Start_vel(intChoiceAxisNoa(k)), MP_Max_vel(intChoiceAxisNoa(k)), MP_Acceleration(intChoiceAxisNoa(k)))
                                        Else
                                            ' ’ÀsÚ“®(ƒOƒ‰ƒtB)
                                            Call Pci_8134.get_command(intChoiceAxisNoa(k), pos_now2)
                                            If OM_Position2(intChoiceAxisNoa(k)) > pos_now2 Then
                                                move_direction(intChoiceAxisNoa(k)) = 1
                                            Else
                                                move_direction(intChoiceAxisNoa(k)) = -1
                                            End If
                                            Call Pci_8134.ta_move(intChoiceAxisNoa(k), OM_Position2(intChoiceAxisNoa(k)), MP_Start_vel(intChoiceAxisNoa(k)), MP_Max_vel(intChoiceAxisNoa(k)), System.Math.Abs(MP_Acceleration(intChoiceAxisNoa(k))), System.Math.Abs(MP_Deceleration(intChoiceAxisNoa(k))))
                                        End If
                                    Else
                                        ' Both pairs must match for s_move; otherwise tas_move
                                        ' gets the four rates separately.
                                        If MP_Deceleration(intChoiceAxisNoa(k)) = MP_Acceleration(intChoiceAxisNoa(k)) And MP_S_Deceleration(intChoiceAxisNoa(k)) = MP_S_Acceleration(intChoiceAxisNoa(k)) Then
                                            ' ’ÀsÚ“®(ƒOƒ‰ƒtC)
                                            Call Pci_8134.get_command(intChoiceAxisNoa(k), pos_now2)
                                            If OM_Position2(intChoiceAxisNoa(k)) > pos_now2 Then
                                                move_direction(intChoiceAxisNoa(k)) = 1
                                            Else
                                                move_direction(intChoiceAxisNoa(k)) = -1
                                            End If
                                            Call Pci_8134.s_move(intChoiceAxisNoa(k), OM_Position2(intChoiceAxisNoa(k)), MP_Start_vel(intChoiceAxisNoa(k)), MP_Max_vel(intChoiceAxisNoa(k)), System.Math.Abs(MP_Acceleration(intChoiceAxisNoa(k))), System.Math.Abs(MP_S_Acceleration(intChoiceAxisNoa(k))))
                                        Else
                                            ' ’ÀsÚ“®(ƒOƒ‰ƒtD)
                                            Call Pci_8134.get_command(intChoiceAxisNoa(k), pos_now2)
                                            If OM_Position2(intChoiceAxisNoa(k)) > pos_now2 Then
                                                move_direction(intChoiceAxisNoa(k)) = 1
                                            Else
                                                move_direction(intChoiceAxisNoa(k)) = -1
                                            End If
                                            Call Pci_8134.tas_move(intChoiceAxisNoa(k), OM_Position2(intChoiceAxisNoa(k)), MP_Start_vel(intChoiceAxisNoa(k)), MP_Max_vel(intChoiceAxisNoa(k)), System.Math.Abs(MP_Acceleration(intChoiceAxisNoa(k))), System.Math.Abs(MP_S_Acceleration(intChoiceAxisNoa(k))), System.Math.Abs(MP_Deceleration(intChoiceAxisNoa(k))), System.Math.Abs(MP_S_Deceleration(intChoiceAxisNoa(k))))
                                        End If
                                    End If
                                    ' After this leg the flag is True, so the next pass takes the
                                    ' Else branch and targets OM_Position1.
                                    switch4 = True
                                    ' The delay is skipped if the run flag was cleared while the
                                    ' command was being issued.
                                    If in_move(k) = 1 Then System.Threading.Thread.Sleep(CInt(MP_Delay(intChoiceAxisNoa(k))))
                                Else
                                    ' Return leg of mode 2, choosing the profile the same way but
                                    ' heading for OM_Position1.
                                    If Curve_Mode(intChoiceAxisNoa(k)) = 0 Then
                                        If MP_Deceleration(intChoiceAxisNoa(k)) = MP_Acceleration(intChoiceAxisNoa(k)) Then
                                            ' ’ÀsÚ“®(ƒOƒ‰ƒtA)
                                            Call Pci_8134.get_command(intChoiceAxisNoa(k), pos_now2)
                                            ' Command position 800 with target OM_Position1 of 0
                                            ' gives direction -1; equal values also give -1.
                                            If OM_Position1(intChoiceAxisNoa(k)) > pos_now2 Then
                                                move_direction(intChoiceAxisNoa(k)) = 1
                                            Else
                                                move_direction(intChoiceAxisNoa(k)) = -1
                                            End If
                                            Call Pci_8134.a_move(intChoiceAxisNoa(k), OM_Position1(intChoiceAxisNoa(k)), MP_Start_vel(intChoiceAxisNoa(k)), MP_Max_vel(intChoiceAxisNoa(k)), MP_Acceleration(intChoiceAxisNoa(k)))
                                        Else
                                            ' ’ÀsÚ“®(ƒOƒ‰ƒtB)
                                            Call Pci_8134.get_command(intChoiceAxisNoa(k), pos_now2)
                                            If OM_Position1(intChoiceAxisNoa(k)) > pos_now2 Then
                                                move_direction(intChoiceAxisNoa(k)) = 1
                                            Else
                                                move_direction(intChoiceAxisNoa(k)) = -1
                                            End If
                                            Call Pci_8134.ta_move(intChoiceAxisNoa(k), OM_Position1(intChoiceAxisNoa(k)), MP_Start_vel(intChoiceAxisNoa(k)), MP_Max_vel(intChoiceAxisNoa(k)), System.Math.Abs(MP_Acceleration(intChoiceAxisNoa(k))), System.Math.Abs(MP_Deceleration(intChoiceAxisNoa(k))))
                                        End If
                                    Else
                                        If MP_Deceleration(intChoiceAxisNoa(k)) = MP_Acceleration(intChoiceAxisNoa(k)) And MP_S_Deceleration(intChoiceAxisNoa(k)) = MP_S_Acceleration(intChoiceAxisNoa(k)) Then
                                            ' ’ÀsÚ“®(ƒOƒ‰ƒtC)
                                            Call Pci_8134.get_command(intChoiceAxisNoa(k), pos_now2)
                                            If OM_Position1(intChoiceAxisNoa(k)) > pos_now2 Then
                                                move_direction(intChoiceAxisNoa(k)) = 1
                                            Else
                                                move_direction(intChoiceAxisNoa(k)) = -1
                                            End If
                                            Call Pci_8134.s_move(intChoiceAxisNoa(k), OM_Position1(intChoiceAxisNoa(k)), MP_Start_vel(intChoiceAxisNoa(k)), MP_Max_vel(intChoiceAxisNoa(k)), System.Math.Abs(MP_Acceleration(intChoiceAxisNoa(k))), System.Math.Abs(MP_S_Acceleration(intChoiceAxisNoa(k))))
                                        Else
                                            ' ’ÀsÚ“®(ƒOƒ‰ƒtD)
                                            Call Pci_8134.get_command(intChoiceAxisNoa(k), pos_now2)
                                            If OM_Position1(intChoiceAxisNoa(k)) > pos_now2 Then
                                                move_direction(intChoiceAxisNoa(k)) = 1
                                            Else
                                                move_direction(intChoiceAxisNoa(k)) = -1
                                            End If
                                            Call Pci_8134.tas_move(intChoiceAxisNoa(k), OM_Position1(intChoiceAxisNoa(k)), MP_Start_vel(intChoiceAxisNoa(k)), MP_Max_vel(intChoiceAxisNoa(k)), System.Math.Abs(MP_Acceleration(intChoiceAxisNoa(k))), System.Math.Abs(MP_S_Acceleration(intChoiceAxisNoa(k))), System.Math.Abs(MP_Deceleration(intChoiceAxisNoa(k))), System.Math.Abs(MP_S_Deceleration(intChoiceAxisNoa(k))))
                                        End If
                                    End If
                                    ' Resetting switch4 means the pass after this one aims at
                                    ' OM_Position2 again.
                                    switch4 = False
                                    ' Same conditional pause as the other legs.
                                    If in_move(k) = 1 Then System.Threading.Thread.Sleep(CInt(MP_Delay(intChoiceAxisNoa(k))))
                                End If
                            End If
                        ElseIf intSelectedIndexa(k) = 1 Then
                            'ƒŠƒ‰ƒeƒBƒu‹——£
                            If ABSOLUTE_Move_Repeat_Mode(intChoiceAxisNoa(k)) = 1 Then
                                ' Relative mode 1 uses switch3: False moves by +OM_Distance and
                                ' True by -OM_Distance. The two legs add up to zero net
                                ' displacement per cycle.
                                If switch3 = False Then
                                    ' Relative moves have three profile choices: r_move, t_move
                                    ' when the ramps differ, and rs_move for any non-zero
                                    ' Curve_Mode. The S-deceleration value is not consulted on
                                    ' this path.
                                    If Curve_Mode(intChoiceAxisNoa(k)) = 0 Then
                                        If MP_Deceleration(intChoiceAxisNoa(k)) = MP_Acceleration(intChoiceAxisNoa(k)) Then
                                            ' Direction follows the sign of OM_Distance, and a
                                            ' distance of 0 counts as -1. OM_Distance -200 gives
                                            ' direction -1 and a move of -200.
                                            If OM_Distance(intChoiceAxisNoa(k)) > 0 Then
                                                move_direction(intChoiceAxisNoa(k)) = 1
                                            Else
                                                move_direction(intChoiceAxisNoa(k)) = -1
                                            End If
                                            ' Multiplying by 1 sends the distance as entered. The
                                            ' opposite leg multiplies by -1 to come back.
                                            Call Pci_8134.r_move(intChoiceAxisNoa(k), OM_Distance(intChoiceAxisNoa(k)) * 1, MP_Start_vel(intChoiceAxisNoa(k)), MP_Max_vel(intChoiceAxisNoa(k)), (System.Math.Abs(MP_Acceleration(intChoiceAxisNoa(k)))))
                                        Else
                                            If OM_Distance(intChoiceAxisNoa(k)) > 0 Then
                                                move_direction(intChoiceAxisNoa(k)) = 1
                                            Else
                                                move_direction(intChoiceAxisNoa(k)) = -1
                                            End If
                                            ' t_move receives acceleration and deceleration as
                                            ' stored, without Math.Abs, so any sign in them
                                            ' reaches the call unchanged.
                                            Call Pci_8134.t_move(intChoiceAxisNoa(k), OM_Distance(intChoiceAxisNoa(k)) * 1, MP_Start_vel(intChoiceAxisNoa(k)), MP_Max_vel(intChoiceAxisNoa(k)), MP_Acceleration(intChoiceAxisNoa(k)), MP_Deceleration(intChoiceAxisNoa(k)))
                                        End If
                                    Else
                                        If OM_Distance(intChoiceAxisNoa(k)) > 0 Then
                                            move_direction(intChoiceAxisNoa(k)) = 1
                                        Else
                                            move_direction(intChoiceAxisNoa(k)) = -1
                                        End If
                                        ' rs_move uses the absolute acceleration and
                                        ' S-acceleration for both ends. MP_Deceleration does not
                                        ' affect this call.
                                        Call Pci_8134.rs_move(intChoiceAxisNoa(k), OM_Distance(intChoiceAxisNoa(k)) * 1, MP_Start_vel(intChoiceAxisNoa(k)), MP_Max_vel(intChoiceAxisNoa(k)), (System.Math.Abs(MP_Acceleration(intChoiceAxisNoa(k)))), (System.Math.Abs(MP_S_Acceleration(intChoiceAxisNoa(k)))))
                                    End If
                                    ' Setting switch3 makes the next pass take the negated leg.
                                    switch3 = True
                                    If in_move(k) = 1 Then System.Threading.Thread.Sleep(CInt(MP_Delay(intChoiceAxisNoa(k))))
                                Else
                                    ' Return leg of relative mode 1, with the same profile choice
                                    ' as the outgoing leg.
                                    If Curve_Mode(intChoiceAxisNoa(k)) = 0 Then
                                        If MP_Deceleration(intChoiceAxisNoa(k)) = MP_Acceleration(intChoiceAxisNoa(k)) Then
                                            ' Direction is inverted to match the negated distance.
                                            ' OM_Distance 500 gives direction -1 and a move of
                                            ' -500; a distance of 0 gives direction 1.
                                            If OM_Distance(intChoiceAxisNoa(k)) > 0 Then
                                                move_direction(intChoiceAxisNoa(k)) = -1
                                            Else
                                                move_direction(intChoiceAxisNoa(k)) = 1
                                            End If
                                            ' The distance is negated, so this leg undoes the
                                            ' previous +OM_Distance move.
                                            Call Pci_8134.r_move(intChoiceAxisNoa(k), OM_Distance(intChoiceAxisNoa(k)) * (-1), MP_Start_vel(intChoiceAxisNoa(k)), MP_Max_vel(intChoiceAxisNoa(k)), (System.Math.Abs(MP_Acceleration(intChoiceAxisNoa(k)))))
                                        Else
                                            If OM_Distance(intChoiceAxisNoa(k)) > 0 Then
                                                move_direction(intChoiceAxisNoa(k)) = -1
                                            Else
                                                move_direction(intChoiceAxisNoa(k)) = 1
                                            End If
                                            ' As on the outgoing leg, t_move receives the stored
                                            ' rates without Math.Abs.
                                            Call Pci_8134.t_move(intChoiceAxisNoa(k), OM_Distance(intChoiceAxisNoa(k)) * (-1), MP_Start_vel(intChoiceAxisNoa(k)), MP_Max_vel(intChoiceAxisNoa(k)), MP_Acceleration(intChoiceAxisNoa(k)), MP_Deceleration(intChoiceAxisNoa(k)))
                                        End If
                                    Else
                                        If OM_Distance(intChoiceAxisNoa(k)) > 0 Then
                                            move_direction(intChoiceAxisNoa(k)) = -1
                                        Else
                                            move_direction(intChoiceAxisNoa(k)) = 1
                                        End If
                                        ' The S-curve return leg also negates the distance and
                                        ' uses the same absolute rates.
                                        Call Pci_8134.rs_move(intChoiceAxisNoa(k), OM_Distance(intChoiceAxisNoa(k)) * (-1), MP_Start_vel(intChoiceAxisNoa(k)), MP_Max_vel(intChoiceAxisNoa(k)), (System.Math.Abs(MP_Acceleration(intChoiceAxisNoa(k)))), (System.Math.Abs(MP_S_Acceleration(intChoiceAxisNoa(k)))))
                                    End If
                                    ' Clearing switch3 makes the following pass move by
                                    ' +OM_Distance again.
                                    switch3 = False
                                    ' Conditional pause, skipped once in_move(k) has been cleared.
                                    If in_move(k) = 1 Then System.Threading.Thread.Sleep(CInt(MP_Delay(intChoiceAxisNoa(k))))
                                End If
                            ElseIf ABSOLUTE_Move_Repeat_Mode(intChoiceAxisNoa(k)) = 2 Then
                                ' Relative mode 2 starts with the negative leg: while switch4 is
                                ' False the move is -OM_Distance, then +OM_Distance. This mirrors
                                ' absolute mode 2 starting at OM_Position2.
                                If switch4 = False Then
                                    If Curve_Mode(intChoiceAxisNoa(k)) = 0 Then
                                        If MP_Deceleration(intChoiceAxisNoa(k)) = MP_Acceleration(intChoiceAxisNoa(k)) Then
                                            ' OM_Distance 500 gives direction -1 here because the
                                            ' move is -500. A distance of 0 gives direction 1.
                                            If OM_Distance(intChoiceAxisNoa(k)) > 0 Then
                                                move_direction(intChoiceAxisNoa(k)) = -1
                                            Else
                                                move_direction(intChoiceAxisNoa(k)) = 1
                                            End If
                                            ' Negated distance with the single-ramp profile.
                                            Call Pci_8134.r_move(intChoiceAxisNoa(k), OM_Distance(intChoiceAxisNoa(k)) * (-1), MP_Start_vel(intChoiceAxisNoa(k)), MP_Max_vel(intChoiceAxisNoa(k)), (System.Math.Abs(MP_Acceleration(intChoiceAxisNoa(k)))))
                                        Else
                                            If OM_Distance(intChoiceAxisNoa(k)) > 0 Then
                                                move_direction(intChoiceAxisNoa(k)) = -1
                                            Else
                                                move_direction(intChoiceAxisNoa(k)) = 1
                                            End If
                                            ' Negated distance with separate acceleration and
                                            ' deceleration, passed without Math.Abs.
                                            Call Pci_8134.t_move(intChoiceAxisNoa(k), OM_Distance(intChoiceAxisNoa(k)) * (-1), MP_Start_vel(intChoiceAxisNoa(k)), MP_Max_vel(intChoiceAxisNoa(k)), MP_Acceleration(intChoiceAxisNoa(k)), MP_Deceleration(intChoiceAxisNoa(k)))
                                        End If
                                    Else
                                        If OM_Distance(intChoiceAxisNoa(k)) > 0 Then
                                            move_direction(intChoiceAxisNoa(k)) = -1
                                        Else
                                            move_direction(intChoiceAxisNoa(k)) = 1
                                        End If
                                        ' Negated distance with the S-curve profile built from the
                                        ' absolute acceleration and S-acceleration.
                                        Call Pci_8134.rs_move(intChoiceAxisNoa(k), OM_Distance(intChoiceAxisNoa(k)) * (-1), MP_Start_vel(intChoiceAxisNoa(k)), MP_Max_vel(intChoiceAxisNoa(k)), (System.Math.Abs(MP_Acceleration(intChoiceAxisNoa(k)))), (System.Math.Abs(MP_S_Acceleration(intChoiceAxisNoa(k)))))
                                    End If
                                    ' Setting switch4 sends the next pass to the positive leg.
                                    switch4 = True
                                    If in_move(k) = 1 Then System.Threading.Thread.Sleep(CInt(MP_Delay(intChoiceAxisNoa(k))))
                                Else
                                    ' Positive leg of relative mode 2, with the same three-way
                                    ' profile choice.
                                    If Curve_Mode(intChoiceAxisNoa(k)) = 0 Then
                                        If MP_Deceleration(intChoiceAxisNoa(k)) = MP_Acceleration(intChoiceAxisNoa(k)) Then
                                            If OM_Distance(intChoiceAxisNoa(k)) > 0 Then
                                                ' Direction matches the sign of OM_Distance again,
                                                ' and 0 counts as -1.
                                                move_direction(intChoiceAxisNoa(k)) = 1
                                            Else
                                                move_direction(intChoiceAxisNoa(k)) = -1
                                            End If
                                            Call Pci_8134.r_move(intChoiceAxisNoa(k), OM_Distance(intChoiceAxisNoa(k)) * 1, MP_Start_vel(intChoiceAxisNoa(k)), MP_Max_vel(intChoiceAxisNoa(k)), (System.Math.Abs(MP_Acceleration(intChoiceAxisNoa(k)))))
                                        Else
                                            If OM_Distance(intChoiceAxisNoa(k)) > 0 Then
                                                move_direction(intChoiceAxisNoa(k)) = 1
                                            Else
                                                move_direction(intChoiceAxisNoa(k)) = -1
                                            End If
                                            Call Pci_8134.t_move(intChoiceAxisNoa(k), OM_Distance(intChoiceAxisNoa(k)) * 1, MP_Start_vel(intChoiceAxisNoa(k)), MP_Max_vel(intChoiceAxisNoa(k)), MP_Acceleration(intChoiceAxisNoa(k)), MP_Deceleration(intChoiceAxisNoa(k)))
                                        End If
                                    Else
                                        If OM_Distance(intChoiceAxisNoa(k)) > 0 Then
                                            move_direction(intChoiceAxisNoa(k)) = 1
                                        Else
                                            move_direction(intChoiceAxisNoa(k)) = -1
                                        End If
                                        ' The S-curve positive leg returns the axis by
                                        ' +OM_Distance.
                                        Call Pci_8134.rs_move(intChoiceAxisNoa(k), OM_Distance(intChoiceAxisNoa(k)) * 1, MP_Start_vel(intChoiceAxisNoa(k)), MP_Max_vel(intChoiceAxisNoa(k)), (System.Math.Abs(MP_Acceleration(intChoiceAxisNoa(k)))), (System.Math.Abs(MP_S_Acceleration(intChoiceAxisNoa(k)))))
                                    End If
                                    ' Clearing switch4 restarts the mode 2 cycle with the negative
                                    ' leg.
                                    switch4 = False
                                    ' Final conditional pause for this leg.
                                    If in_move(k) = 1 Then System.Threading.Thread.Sleep(CInt(MP_Delay(intChoiceAxisNoa(k))))
                                End If
                            End If
                        End If
                    End If
                Next
            End If
            ' A fixed 100 ms wait on every pass, including passes that issue nothing. It keeps the
            ' idle loop from spinning and sets how quickly changes to in_move, bolInRWData and the
            ' mode arrays are seen.
            System.Threading.Thread.Sleep(100)
        Loop
    End Sub
End Class
