Option Strict Off
Option Explicit On
Partial Friend Class fouraxisoperate34
	Inherits System.Windows.Forms.Form


    ''' <summary>
    ''' Runs on the UI thread and does not check bolInRWData or in_move, so it can zero the counters
    ''' while Thread_repeat_mode_3 is issuing moves, if intChoiceAxisNoa(3) holds the same axis.
    ''' Only the position branch of that loop reads these counters to pick move_direction. The
    ''' distance branch never reads them, so its legs are unaffected.
    ''' </summary>
    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        ' Both the position and the command counters are zeroed. The repeat loop reads the actual
        ' position in mode 1 and the command position in mode 2, so clearing only one would leave
        ' the two modes judging direction from different origins.
        Pci_8134.set_position(intChoiceAxisNo1, 0)
        ' The axis comes from intChoiceAxisNo1 at the moment of the click, so whichever axis that
        ' field holds then is the one cleared. Zeroing it does not change OM_Position1 or
        ' OM_Position2.
        Pci_8134.set_command(intChoiceAxisNo1, 0)
    End Sub

    ''' <summary>
    ''' Like Button1, it skips the bolInRWData and in_move checks and may run while the repeat loop
    ''' is active.
    ''' </summary>
    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        ' Same as Button1, for the axis in intChoiceAxisNo2.
        Pci_8134.set_position(intChoiceAxisNo2, 0)
        ' After both calls, a later mode 1 or mode 2 leg on this axis compares its target against
        ' 0. A target of 0 then records move_direction -1.
        Pci_8134.set_command(intChoiceAxisNo2, 0)
    End Sub

    ''' <summary>
    ''' With Option Strict Off, sender.Checked is late-bound and resolved at run time. Any sender
    ''' exposing Checked works, and one without it raises MissingMemberException at this point.
    ''' </summary>
    Private Sub grp_SVON_logic_A_0_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles grp_SVON_logic_A_0.CheckedChanged
        ' Returns until the form reports itself loaded, so CheckedChanged events raised while the
        ' controls are first set up neither write SVON_State nor reach the card.
        If DefInstance.IsLoaded = False Then
            ' Leaving early skips both the array write and the card call, so SVON_State and the
            ' card stay as they were before loading.
            Exit Sub
        End If
        ' Only a change to checked is acted on; a change to unchecked leaves both SVON_State and
        ' the card as they are.
        If sender.Checked Then
            ' SVON_State is written alongside the card call so it records the last level sent for
            ' that axis.
            SVON_State(intChoiceAxisNo1) = 1
            ' The array entry is set before this call and no result is read, so SVON_State reads 1
            ' whatever the card call does.
            Pci_8134.W_8134_Set_SVON(intChoiceAxisNo1, 1)
        End If
    End Sub

    ''' <summary>
    ''' Counterpart of grp_SVON_logic_A_0: checking this one sends level 0 to the same axis. If the
    ''' two buttons share a group, switching between them raises CheckedChanged on both, but only
    ''' the newly checked one passes the Checked test, so exactly one card call results.
    ''' </summary>
    Private Sub grp_SVON_logic_A_1_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles grp_SVON_logic_A_1.CheckedChanged
        ' Same load guard as the other SVON handlers. Events during initialisation leave
        ' SVON_State untouched.
        If DefInstance.IsLoaded = False Then
            ' Exits before SVON_State or the card is touched.
            Exit Sub
        End If
        ' Unchecking this button does nothing here; the level changes only when its partner
        ' becomes checked and runs its own handler.
        If sender.Checked Then
            'SERVO ON 为0. 为高电平
            SVON_State(intChoiceAxisNo1) = 0
            ' Sent after the array write, so SVON_State(intChoiceAxisNo1) holds 0 even if the card
            ' rejects the call.
            Pci_8134.W_8134_Set_SVON(intChoiceAxisNo1, 0)
        End If
    End Sub

    ''' <summary>
    ''' Acts on intChoiceAxisNo2, read at event time. If both axis fields hold the same number, the
    ''' A and B pairs write the same SVON_State entry and the same card axis, and the last checked
    ''' button wins.
    ''' </summary>
    Private Sub grp_SVON_logic_B_1_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles grp_SVON_logic_B_1.CheckedChanged
        ' Load guard, as for the A pair.
        If DefInstance.IsLoaded = False Then
            ' Returns without any state change.
            Exit Sub
        End If
        ' Same rule as the A pair, for the axis in intChoiceAxisNo2.
        If sender.Checked Then
            ' Records level 0 for the B axis before sending it.
            SVON_State(intChoiceAxisNo2) = 0
            ' The card receives 0 for intChoiceAxisNo2. No return value is read.
            Pci_8134.W_8134_Set_SVON(intChoiceAxisNo2, 0)
        End If
    End Sub

    ''' <summary>
    ''' Partner of grp_SVON_logic_B_1. Checking this one sends level 1 to the axis in
    ''' intChoiceAxisNo2.
    ''' </summary>
    Private Sub grp_SVON_logic_B_0_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles grp_SVON_logic_B_0.CheckedChanged
        ' Load guard; initial Checked values set before load do not reach the card.
        If DefInstance.IsLoaded = False Then
            ' Exits before anything is written.
            Exit Sub
        End If
        ' A change to unchecked leaves SVON_State and the card as they are.
        If sender.Checked Then
            ' Array written first, so it reflects the requested level regardless of the card
            ' call's outcome.
            SVON_State(intChoiceAxisNo2) = 1
            ' Level 1 goes to the card for intChoiceAxisNo2.
            Pci_8134.W_8134_Set_SVON(intChoiceAxisNo2, 1)
        End If
    End Sub

    ''' <summary>
    ''' Unlike the SVON handlers, nothing is sent to the card; the value only lands in Repeat_Mode
    ''' for other code to read. The axis index is taken from intChoiceAxisNo1 when the event fires.
    ''' </summary>
    Private Sub Repeat_Mode_OFF_11_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Repeat_Mode_OFF_11.CheckedChanged
        ' Load guard, so a default Checked state set during initialisation does not overwrite
        ' Repeat_Mode.
        If DefInstance.IsLoaded = False Then
            ' Returns with Repeat_Mode unchanged.
            Exit Sub
        End If
        ' Only a change to checked is acted on, and Repeat_Mode is written for the axis in
        ' intChoiceAxisNo1 only.
        If sender.Checked Then
            ' Writes 0 for this axis only. Other axes' entries keep their values.
            Repeat_Mode(intChoiceAxisNo1) = 0
        End If
    End Sub

    ''' <summary>
    ''' Partner of Repeat_Mode_OFF_11. Checking it stores 1 for the axis in intChoiceAxisNo1, and
    ''' unchecking it stores nothing.
    ''' </summary>
    Private Sub Repeat_Mode_ON_11_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Repeat_Mode_ON_11.CheckedChanged
        ' Same load guard as the OFF handler.
        If DefInstance.IsLoaded = False Then
            ' Exits before Repeat_Mode is written.
            Exit Sub
        End If

        ' Only the button that became checked writes, so toggling the pair produces one write per
        ' change.
        If sender.Checked Then
            ' Writes 1 for this axis, and no card call follows.
            Repeat_Mode(intChoiceAxisNo1) = 1
        End If
    End Sub


    ''' <summary>
    ''' Background loop that never returns. It moves one axis back and forth using slot 3 of
    ''' in_move, intSelectedIndexa and intChoiceAxisNoa, and every per-axis array is indexed by the
    ''' axis number held in intChoiceAxisNoa(3), not by 3. Each pass issues at most one move, flips
    ''' switch7 or switch8 so the next pass takes the other leg, then sleeps.
    ''' </summary>
    Sub Thread_repeat_mode_3()


        ' Receives the actual position from get_position in the mode 1 position legs and is
        ' compared right after that call. It is declared outside the loop, so it keeps the last
        ' value read between passes, but every use is preceded by a fresh read.
        Dim dblActpos As Double
        ' Receives the command position from get_command in the mode 2 position legs. Like
        ' dblActpos, it is read immediately after being filled on the same pass.
        Dim dblcommand As Double

        ' The condition is constant, so the loop has no exit of its own. Only an exception thrown
        ' inside it, such as one from CInt or Sleep on MP_Delay, ends the method.
        While 1 = 1

            ' While bolInRWData is True no move is issued and neither leg flag changes, so the
            ' back-and-forth resumes on the same leg once it clears.
            If bolInRWData = False Then

                ' The slot number is fixed at 3 for in_move, intSelectedIndexa and
                ' intChoiceAxisNoa. The leg flags switch7 and switch8 are single fields and are
                ' not indexed by n.
                Dim n As Integer = 3

                ' Any value of in_move(3) other than 1 skips every branch, so the pass issues no
                ' move and only the 100 ms sleep at the end runs. Both leg flags keep their
                ' values, and the sequence resumes on the same leg when in_move(3) returns to 1.
                If in_move(n) = 1 Then
                    ' intSelectedIndexa(3) chooses the kind of target: 0 uses the absolute
                    ' positions OM_Position1 and OM_Position2, 1 uses the relative OM_Distance.
                    ' Any other value issues nothing on this pass.
                    If intSelectedIndexa(n) = 0 Then

                        ' Mode 1 runs the leg to OM_Position1 first and then the leg to
                        ' OM_Position2; mode 2 below starts with OM_Position2. Any other value
                        ' issues nothing and the loop only sleeps.
                        If ABSOLUTE_Move_Repeat_Mode(intChoiceAxisNoa(n)) = 1 Then


                            ' switch7 False means the next leg is the first one. It is a single
                            ' field shared by the position branch and the distance branch of mode
                            ' 1, so changing intSelectedIndexa mid-run keeps the leg order.
                            If switch7 = False Then
                                ' Curve_Mode 0 selects trapezoidal calls, any other value S-curve
                                ' calls. Equal acceleration and deceleration pick the single-rate
                                ' call, otherwise the call with separate rates is used. The test
                                ' is exact Double equality, so 100 and 100.0001 take the
                                ' separate-rate call.
                                If Curve_Mode(intChoiceAxisNoa(n)) = 0 Then
                                    ' Example: acceleration 100 and deceleration 100 take a_move.
                                    ' Acceleration -100 and deceleration 100 are not equal, so
                                    ' ta_move runs and receives 100 and 100 after Math.Abs.
                                    If MP_Deceleration(intChoiceAxisNoa(n)) = MP_Acceleration(intChoiceAxisNoa(n)) Then

                                        ' In mode 1 direction is judged against the actual
                                        ' position; in mode 2 against the command position. When
                                        ' the target equals the position, move_direction is set to
                                        ' -1.
                                        Pci_8134.get_position(intChoiceAxisNoa(n), dblActpos)

                                        ' Example: OM_Position1 500 with the actual position at
                                        ' 200 gives 1. With the axis already at 500, or at 800, it
                                        ' gives -1.
                                        If OM_Position1(intChoiceAxisNoa(n)) > dblActpos Then
                                            ' Target above the position read, so the leg runs in
                                            ' the positive direction.
                                            move_direction(intChoiceAxisNoa(n)) = 1
                                        Else
                                            ' Covers both a target below the position read and a
                                            ' target equal to it.
                                            move_direction(intChoiceAxisNoa(n)) = -1
                                        End If
                                        ' Arguments are axis, target, start velocity, maximum
                                        ' velocity and one rate. Unlike ta_move, s_move and
                                        ' tas_move, the rate is passed as stored, without
                                        ' Math.Abs.
                                        Pci_8134.a_move(intChoiceAxisNoa(n), OM_Position1(intChoiceAxisNoa(n)), MP_Start_vel(intChoiceAxisNoa(n)), MP_Max_vel(intChoiceAxisNoa(n)), MP_Acceleration(intChoiceAxisNoa(n)))
                                    Else
                                        ' Fresh actual-position read for the ta_move leg, taken
                                        ' just before the direction test.
                                        Pci_8134.get_position(intChoiceAxisNoa(n), dblActpos)

                                        ' Same direction rule as the a_move case above; only the
                                        ' move call differs.
                                        If OM_Position1(intChoiceAxisNoa(n)) > dblActpos Then
                                            move_direction(intChoiceAxisNoa(n)) = 1
                                        Else
                                            move_direction(intChoiceAxisNoa(n)) = -1
                                        End If
                                        ' Acceleration and deceleration are each passed through
                                        ' Math.Abs. A stored pair of -50 and 80 therefore reaches
                                        ' the card as 50 and 80.
                                        Pci_8134.ta_move(intChoiceAxisNoa(n), OM_Position1(intChoiceAxisNoa(n)), MP_Start_vel(intChoiceAxisNoa(n)), MP_Max_vel(intChoiceAxisNoa(n)), Math.Abs(MP_Acceleration(intChoiceAxisNoa(n))), Math.Abs(MP_Deceleration(intChoiceAxisNoa(n))))
                                    End If
                                Else
                                    ' Both pairs must match for s_move; if either the acceleration
                                    ' or the S-acceleration differs from its deceleration
                                    ' counterpart, tas_move gets all four rates.
                                    If MP_Deceleration(intChoiceAxisNoa(n)) = MP_Acceleration(intChoiceAxisNoa(n)) And MP_S_Deceleration(intChoiceAxisNoa(n)) = MP_S_Acceleration(intChoiceAxisNoa(n)) Then
                                        ' Reached only when both pairs of rates are equal as
                                        ' stored, signs included.
                                        Pci_8134.get_position(intChoiceAxisNoa(n), dblActpos)

                                        ' Direction is judged against the actual position, as in
                                        ' every mode 1 position leg.
                                        If OM_Position1(intChoiceAxisNoa(n)) > dblActpos Then
                                            move_direction(intChoiceAxisNoa(n)) = 1
                                        Else
                                            move_direction(intChoiceAxisNoa(n)) = -1
                                        End If
                                        ' Only acceleration and S-acceleration are passed, which
                                        ' the test above has shown equal their deceleration
                                        ' counterparts.
                                        Pci_8134.s_move(intChoiceAxisNoa(n), OM_Position1(intChoiceAxisNoa(n)), MP_Start_vel(intChoiceAxisNoa(n)), MP_Max_vel(intChoiceAxisNoa(n)), Math.Abs(MP_Acceleration(intChoiceAxisNoa(n))), Math.Abs(MP_S_Acceleration(intChoiceAxisNoa(n))))
                                    Else
                                        ' Reached when either pair differs. Example: acceleration
                                        ' 100 equals deceleration 100, but S-acceleration 20 and
                                        ' S-deceleration 30 differ, so this branch runs.
                                        Pci_8134.get_position(intChoiceAxisNoa(n), dblActpos)

                                        If OM_Position1(intChoiceAxisNoa(n)) > dblActpos Then
                                            move_direction(intChoiceAxisNoa(n)) = 1
                                        Else
                                            move_direction(intChoiceAxisNoa(n)) = -1
                                        End If
                                        ' The four rates are passed in the order acceleration,
                                        ' S-acceleration, deceleration, S-deceleration, each made
                                        ' non-negative by Math.Abs.
                                        Pci_8134.tas_move(intChoiceAxisNoa(n), OM_Position1(intChoiceAxisNoa(n)), MP_Start_vel(intChoiceAxisNoa(n)), MP_Max_vel(intChoiceAxisNoa(n)), Math.Abs(MP_Acceleration(intChoiceAxisNoa(n))), Math.Abs(MP_S_Acceleration(intChoiceAxisNoa(n))), Math.Abs(MP_Deceleration(intChoiceAxisNoa(n))), Math.Abs(MP_S_Deceleration(intChoiceAxisNoa(n))))
                                    End If
                                End If
                                ' Set after whichever of the four calls ran, and no call result is
                                ' read. The next pass in mode 1 therefore takes the OM_Position2
                                ' leg.
                                switch7 = True

                                ' in_move(3) is read again after the move call, so if it was
                                ' cleared meanwhile the dwell is skipped and the loop goes
                                ' straight to the 100 ms poll.
                                If in_move(n) = 1 Then
                                    ' MP_Delay is taken as milliseconds and rounded by CInt. A
                                    ' value of -1 makes Sleep wait forever, a value below -1 makes
                                    ' Sleep throw, and a value beyond the Integer range makes CInt
                                    ' throw an OverflowException; with no handler here either
                                    ' exception ends this loop.
                                    Threading.Thread.Sleep(CInt(MP_Delay(intChoiceAxisNoa(n))))
                                End If
                            Else
                                ' Second leg of mode 1. It targets OM_Position2 and still judges
                                ' direction against the actual position.
                                If Curve_Mode(intChoiceAxisNoa(n)) = 0 Then
                                    ' Same exact-equality choice between the single-rate and
                                    ' separate-rate calls as on the first leg.
                                    If MP_Deceleration(intChoiceAxisNoa(n)) = MP_Acceleration(intChoiceAxisNoa(n)) Then
                                        ' Reads the actual position, which may still be changing,
                                        ' since nothing waits for the first leg to finish.
                                        Pci_8134.get_position(intChoiceAxisNoa(n), dblActpos)

                                        ' Example: OM_Position2 0 with the axis read at 350 gives
                                        ' -1.
                                        If OM_Position2(intChoiceAxisNoa(n)) > dblActpos Then
                                            move_direction(intChoiceAxisNoa(n)) = 1
                                        Else
                                            move_direction(intChoiceAxisNoa(n)) = -1
                                        End If
                                        ' Same argument layout as the first-leg a_move, with
                                        ' OM_Position2 as the target and the rate passed
                                        ' unsigned-unadjusted.
                                        Pci_8134.a_move(intChoiceAxisNoa(n), OM_Position2(intChoiceAxisNoa(n)), MP_Start_vel(intChoiceAxisNoa(n)), MP_Max_vel(intChoiceAxisNoa(n)), MP_Acceleration(intChoiceAxisNoa(n)))

                                    Else
                                        ' Fresh read for the separate-rate leg.
                                        Pci_8134.get_position(intChoiceAxisNoa(n), dblActpos)

                                        ' Equal target and position record -1, as elsewhere.
                                        If OM_Position2(intChoiceAxisNoa(n)) > dblActpos Then
                                            move_direction(intChoiceAxisNoa(n)) = 1
                                        Else
                                            move_direction(intChoiceAxisNoa(n)) = -1
                                        End If
                                        ' Rates are taken by absolute value, as in the first-leg
                                        ' ta_move.
                                        Pci_8134.ta_move(intChoiceAxisNoa(n), OM_Position2(intChoiceAxisNoa(n)), MP_Start_vel(intChoiceAxisNoa(n)), MP_Max_vel(intChoiceAxisNoa(n)), Math.Abs(MP_Acceleration(intChoiceAxisNoa(n))), Math.Abs(MP_Deceleration(intChoiceAxisNoa(n))))
                                    End If
                                Else
                                    ' Both rate pairs must be equal for the single-rate S-curve
                                    ' call.
                                    If MP_Deceleration(intChoiceAxisNoa(n)) = MP_Acceleration(intChoiceAxisNoa(n)) And MP_S_Deceleration(intChoiceAxisNoa(n)) = MP_S_Acceleration(intChoiceAxisNoa(n)) Then
                                        ' Actual-position read for the s_move leg.
                                        Pci_8134.get_position(intChoiceAxisNoa(n), dblActpos)

                                        ' Direction test against OM_Position2.
                                        If OM_Position2(intChoiceAxisNoa(n)) > dblActpos Then
                                            move_direction(intChoiceAxisNoa(n)) = 1
                                        Else
                                            move_direction(intChoiceAxisNoa(n)) = -1
                                        End If
                                        ' Same two rates as the first-leg s_move, with
                                        ' OM_Position2 as the target.
                                        Pci_8134.s_move(intChoiceAxisNoa(n), OM_Position2(intChoiceAxisNoa(n)), MP_Start_vel(intChoiceAxisNoa(n)), MP_Max_vel(intChoiceAxisNoa(n)), Math.Abs(MP_Acceleration(intChoiceAxisNoa(n))), Math.Abs(MP_S_Acceleration(intChoiceAxisNoa(n))))
                                    Else
                                        ' Fresh read before the four-rate call.
                                        Pci_8134.get_position(intChoiceAxisNoa(n), dblActpos)

                                        ' Same comparison as the other OM_Position2 legs.
                                        If OM_Position2(intChoiceAxisNoa(n)) > dblActpos Then
                                            move_direction(intChoiceAxisNoa(n)) = 1
                                        Else
                                            move_direction(intChoiceAxisNoa(n)) = -1
                                        End If
                                        ' Rate order matches the first-leg tas_move.
                                        Pci_8134.tas_move(intChoiceAxisNoa(n), OM_Position2(intChoiceAxisNoa(n)), MP_Start_vel(intChoiceAxisNoa(n)), MP_Max_vel(intChoiceAxisNoa(n)), Math.Abs(MP_Acceleration(intChoiceAxisNoa(n))), Math.Abs(MP_S_Acceleration(intChoiceAxisNoa(n))), Math.Abs(MP_Deceleration(intChoiceAxisNoa(n))), Math.Abs(MP_S_Deceleration(intChoiceAxisNoa(n))))
                                    End If


                                End If
                                ' Returns mode 1 to its first leg, giving the target sequence
                                ' OM_Position1, OM_Position2, OM_Position1 and so on.
                                switch7 = False

                                ' Skips the dwell if in_move(3) was cleared while the move call
                                ' ran.
                                If in_move(n) = 1 Then
                                    ' Same MP_Delay dwell as after the first leg. Its limits and
                                    ' exceptions apply here too.
                                    Threading.Thread.Sleep(CInt(MP_Delay(intChoiceAxisNoa(n))))
                                End If

                            End If


                        ElseIf ABSOLUTE_Move_Repeat_Mode(intChoiceAxisNoa(n)) = 2 Then


                            ' switch8 False selects the first mode 2 leg, which targets
                            ' OM_Position2, the opposite order to mode 1.
                            If switch8 = False Then
                                ' Curve_Mode 0 selects the trapezoidal family here as well.
                                If Curve_Mode(intChoiceAxisNoa(n)) = 0 Then
                                    ' Single-rate or separate-rate choice by exact equality, as in
                                    ' mode 1.
                                    If MP_Deceleration(intChoiceAxisNoa(n)) = MP_Acceleration(intChoiceAxisNoa(n)) Then
                                        ' Mode 2 reads the command position instead of the actual
                                        ' one. Direction is therefore judged from where the card
                                        ' was last told to go, not from where the axis is.
                                        Pci_8134.get_command(intChoiceAxisNoa(n), dblcommand)


                                        ' Example: OM_Position2 1000 with the command position at
                                        ' 0 gives 1. A command of 1000 gives -1.
                                        If OM_Position2(intChoiceAxisNoa(n)) > dblcommand Then
                                            move_direction(intChoiceAxisNoa(n)) = 1
                                        Else
                                            move_direction(intChoiceAxisNoa(n)) = -1
                                        End If

                                        ' Rate passed as stored, as in the mode 1 a_move calls.
                                        Pci_8134.a_move(intChoiceAxisNoa(n), OM_Position2(intChoiceAxisNoa(n)), MP_Start_vel(intChoiceAxisNoa(n)), MP_Max_vel(intChoiceAxisNoa(n)), MP_Acceleration(intChoiceAxisNoa(n)))


                                    Else
                                        ' Command-position read for the ta_move leg.
                                        Pci_8134.get_command(intChoiceAxisNoa(n), dblcommand)

                                        ' Direction against the command position.
                                        If OM_Position2(intChoiceAxisNoa(n)) > dblcommand Then
                                            move_direction(intChoiceAxisNoa(n)) = 1
                                        Else
                                            move_direction(intChoiceAxisNoa(n)) = -1
                                        End If
                                        ' Rates passed through Math.Abs.
                                        Pci_8134.ta_move(intChoiceAxisNoa(n), OM_Position2(intChoiceAxisNoa(n)), MP_Start_vel(intChoiceAxisNoa(n)), MP_Max_vel(intChoiceAxisNoa(n)), Math.Abs(MP_Acceleration(intChoiceAxisNoa(n))), Math.Abs(MP_Deceleration(intChoiceAxisNoa(n))))

                                    End If


                                Else
                                    ' Both the ordinary and the S pair must match to use s_move.
                                    If MP_Deceleration(intChoiceAxisNoa(n)) = MP_Acceleration(intChoiceAxisNoa(n)) And MP_S_Deceleration(intChoiceAxisNoa(n)) = MP_S_Acceleration(intChoiceAxisNoa(n)) Then

                                        ' Command-position read for the s_move leg.
                                        Pci_8134.get_command(intChoiceAxisNoa(n), dblcommand)

                                        ' Same comparison against OM_Position2.
                                        If OM_Position2(intChoiceAxisNoa(n)) > dblcommand Then
                                            move_direction(intChoiceAxisNoa(n)) = 1
                                        Else
                                            move_direction(intChoiceAxisNoa(n)) = -1
                                        End If
                                        ' Acceleration and S-acceleration only, both made
                                        ' non-negative.
                                        Pci_8134.s_move(intChoiceAxisNoa(n), OM_Position2(intChoiceAxisNoa(n)), MP_Start_vel(intChoiceAxisNoa(n)), MP_Max_vel(intChoiceAxisNoa(n)), Math.Abs(MP_Acceleration(intChoiceAxisNoa(n))), Math.Abs(MP_S_Acceleration(intChoiceAxisNoa(n))))

                                    Else
                                        ' Reached when either rate pair differs.
                                        Pci_8134.get_command(intChoiceAxisNoa(n), dblcommand)

                                        ' Direction against the command position.
                                        If OM_Position2(intChoiceAxisNoa(n)) > dblcommand Then
                                            move_direction(intChoiceAxisNoa(n)) = 1
                                        Else
                                            move_direction(intChoiceAxisNoa(n)) = -1
                                        End If
                                        ' Four rates in the same order as the mode 1 tas_move
                                        ' calls.
                                        Pci_8134.tas_move(intChoiceAxisNoa(n), OM_Position2(intChoiceAxisNoa(n)), MP_Start_vel(intChoiceAxisNoa(n)), MP_Max_vel(intChoiceAxisNoa(n)), Math.Abs(MP_Acceleration(intChoiceAxisNoa(n))), Math.Abs(MP_S_Acceleration(intChoiceAxisNoa(n))), Math.Abs(MP_Deceleration(intChoiceAxisNoa(n))), Math.Abs(MP_S_Deceleration(intChoiceAxisNoa(n))))

                                    End If
                                End If
                                ' Next mode 2 pass takes the OM_Position1 leg. Mode 1's switch7 is
                                ' left as it was.
                                switch8 = True

                                ' Dwell only if in_move(3) is still 1 after the call.
                                If in_move(n) = 1 Then
                                    ' Same MP_Delay conversion and limits as in mode 1.
                                    Threading.Thread.Sleep(CInt(MP_Delay(intChoiceAxisNoa(n))))
                                End If

                            Else
                                ' Second mode 2 leg, targeting OM_Position1 and still judged
                                ' against the command position.
                                If Curve_Mode(intChoiceAxisNoa(n)) = 0 Then
                                    ' Exact-equality test chooses between a_move and ta_move.
                                    If MP_Deceleration(intChoiceAxisNoa(n)) = MP_Acceleration(intChoiceAxisNoa(n)) Then
                                        ' Command position read just before the comparison.
                                        Pci_8134.get_command(intChoiceAxisNoa(n), dblcommand)
                                        ' Example: OM_Position1 0 with the command at 1000 gives
                                        ' -1.
                                        If OM_Position1(intChoiceAxisNoa(n)) > dblcommand Then
                                            move_direction(intChoiceAxisNoa(n)) = 1
                                        Else
                                            move_direction(intChoiceAxisNoa(n)) = -1
                                        End If
                                        ' Rate passed as stored.
                                        Pci_8134.a_move(intChoiceAxisNoa(n), OM_Position1(intChoiceAxisNoa(n)), MP_Start_vel(intChoiceAxisNoa(n)), MP_Max_vel(intChoiceAxisNoa(n)), MP_Acceleration(intChoiceAxisNoa(n)))

                                    Else
                                        ' Command-position read for the separate-rate case.
                                        Pci_8134.get_command(intChoiceAxisNoa(n), dblcommand)
                                        ' Equal target and command record -1.
                                        If OM_Position1(intChoiceAxisNoa(n)) > dblcommand Then
                                            move_direction(intChoiceAxisNoa(n)) = 1
                                        Else
                                            move_direction(intChoiceAxisNoa(n)) = -1
                                        End If
                                        ' Both rates made non-negative.
                                        Pci_8134.ta_move(intChoiceAxisNoa(n), OM_Position1(intChoiceAxisNoa(n)), MP_Start_vel(intChoiceAxisNoa(n)), MP_Max_vel(intChoiceAxisNoa(n)), Math.Abs(MP_Acceleration(intChoiceAxisNoa(n))), Math.Abs(MP_Deceleration(intChoiceAxisNoa(n))))

                                    End If

                                Else
                                    ' s_move only when both pairs match.
                                    If MP_Deceleration(intChoiceAxisNoa(n)) = MP_Acceleration(intChoiceAxisNoa(n)) And MP_S_Deceleration(intChoiceAxisNoa(n)) = MP_S_Acceleration(intChoiceAxisNoa(n)) Then
                                        ' Command-position read for the S-curve leg.
                                        Pci_8134.get_command(intChoiceAxisNoa(n), dblcommand)
                                        ' Same direction rule.
                                        If OM_Position1(intChoiceAxisNoa(n)) > dblcommand Then
                                            move_direction(intChoiceAxisNoa(n)) = 1
                                        Else
                                            move_direction(intChoiceAxisNoa(n)) = -1
                                        End If
                                        ' Acceleration and S-acceleration only.
                                        Pci_8134.s_move(intChoiceAxisNoa(n), OM_Position1(intChoiceAxisNoa(n)), MP_Start_vel(intChoiceAxisNoa(n)), MP_Max_vel(intChoiceAxisNoa(n)), Math.Abs(MP_Acceleration(intChoiceAxisNoa(n))), Math.Abs(MP_S_Acceleration(intChoiceAxisNoa(n))))
                                    Else
                                        ' Reached when either pair differs.
                                        Pci_8134.get_command(intChoiceAxisNoa(n), dblcommand)
                                        ' Direction against the command position.
                                        If OM_Position1(intChoiceAxisNoa(n)) > dblcommand Then
                                            move_direction(intChoiceAxisNoa(n)) = 1
                                        Else
                                            move_direction(intChoiceAxisNoa(n)) = -1
                                        End If
                                        ' All four rates passed by absolute value.
                                        Pci_8134.tas_move(intChoiceAxisNoa(n), OM_Position1(intChoiceAxisNoa(n)), MP_Start_vel(intChoiceAxisNoa(n)), MP_Max_vel(intChoiceAxisNoa(n)), Math.Abs(MP_Acceleration(intChoiceAxisNoa(n))), Math.Abs(MP_S_Acceleration(intChoiceAxisNoa(n))), Math.Abs(MP_Deceleration(intChoiceAxisNoa(n))), Math.Abs(MP_S_Deceleration(intChoiceAxisNoa(n))))
                                    End If
                                End If
                                ' Back to the OM_Position2 leg on the next mode 2 pass.
                                switch8 = False

                                ' Dwell skipped if in_move(3) was cleared during the move call.
                                If in_move(n) = 1 Then
                                    ' Same MP_Delay conversion as the other dwells.
                                    Threading.Thread.Sleep(CInt(MP_Delay(intChoiceAxisNoa(n))))
                                End If

                            End If

                        End If
                    ElseIf intSelectedIndexa(n) = 1 Then


                        ' Distance mode: the first leg moves by +OM_Distance and the second by
                        ' -OM_Distance, so each pair of legs returns the axis to where it started.
                        ' With OM_Distance 1000 from position 0 the axis goes to 1000 and back to
                        ' 0. Mode 2 below runs the negative leg first.
                        If ABSOLUTE_Move_Repeat_Mode(intChoiceAxisNoa(n)) = 1 Then


                            ' Shares switch7 with the mode 1 position branch. A run that switches
                            ' from positions to distance continues on whichever leg switch7 last
                            ' indicated.
                            If switch7 = False Then
                                ' Curve_Mode 0 uses r_move or t_move, any other value uses
                                ' rs_move.
                                If Curve_Mode(intChoiceAxisNoa(n)) = 0 Then
                                    ' Exact equality of the stored rates decides between r_move
                                    ' and t_move.
                                    If MP_Deceleration(intChoiceAxisNoa(n)) = MP_Acceleration(intChoiceAxisNoa(n)) Then
                                        ' move_direction follows the sign of the distance actually
                                        ' sent. A distance of exactly 0 records -1 on the positive
                                        ' leg and +1 on the return leg.
                                        If OM_Distance(intChoiceAxisNoa(n)) > 0.0# Then
                                            ' Positive distance sent unchanged, so the leg is
                                            ' positive.
                                            move_direction(intChoiceAxisNoa(n)) = 1
                                        Else
                                            ' Zero or negative distance. Example: OM_Distance -50
                                            ' sends -50 and records -1.
                                            move_direction(intChoiceAxisNoa(n)) = -1
                                        End If
                                        ' Multiplying by 1 leaves the distance as is; the return
                                        ' leg uses -1. The acceleration is passed through
                                        ' Math.Abs.
                                        Pci_8134.r_move(intChoiceAxisNoa(n), OM_Distance(intChoiceAxisNoa(n)) * 1, MP_Start_vel(intChoiceAxisNoa(n)), MP_Max_vel(intChoiceAxisNoa(n)), Math.Abs(MP_Acceleration(intChoiceAxisNoa(n))))


                                    Else
                                        ' Separate-rate case, with the same sign rule for
                                        ' move_direction.
                                        If OM_Distance(intChoiceAxisNoa(n)) > 0.0# Then
                                            move_direction(intChoiceAxisNoa(n)) = 1
                                        Else
                                            ' Zero or negative distance records -1.
                                            move_direction(intChoiceAxisNoa(n)) = -1
                                        End If
                                        ' Unlike r_move and rs_move, acceleration and deceleration
                                        ' are passed as stored, without Math.Abs.
                                        Pci_8134.t_move(intChoiceAxisNoa(n), OM_Distance(intChoiceAxisNoa(n)) * 1, MP_Start_vel(intChoiceAxisNoa(n)), MP_Max_vel(intChoiceAxisNoa(n)), MP_Acceleration(intChoiceAxisNoa(n)), MP_Deceleration(intChoiceAxisNoa(n)))

                                    End If
                                Else 'curve

                                    ' The distance-mode S-curve leg always uses rs_move with
                                    ' acceleration and S-acceleration only; MP_Deceleration and
                                    ' MP_S_Deceleration do not affect it, unlike the position
                                    ' branch.
                                    If OM_Distance(intChoiceAxisNoa(n)) > 0.0# Then
                                        ' Positive distance, positive leg.
                                        move_direction(intChoiceAxisNoa(n)) = 1
                                    Else
                                        ' Zero or negative distance records -1.
                                        move_direction(intChoiceAxisNoa(n)) = -1
                                    End If
                                    ' Distance sent unchanged, with acceleration and
                                    ' S-acceleration by absolute value.
                                    Pci_8134.rs_move(intChoiceAxisNoa(n), OM_Distance(intChoiceAxisNoa(n)) * 1, MP_Start_vel(intChoiceAxisNoa(n)), MP_Max_vel(intChoiceAxisNoa(n)), Math.Abs(MP_Acceleration(intChoiceAxisNoa(n))), Math.Abs(MP_S_Acceleration(intChoiceAxisNoa(n))))

                                End If
                                ' Next mode 1 pass takes the return leg.
                                switch7 = True

                                ' Dwell only while in_move(3) is still 1.
                                If in_move(n) = 1 Then
                                    ' Same MP_Delay rounding and limits as the position legs.
                                    Threading.Thread.Sleep(CInt(MP_Delay(intChoiceAxisNoa(n))))
                                End If

                            Else
                                ' Return leg of mode 1, sending the negated distance.
                                If Curve_Mode(intChoiceAxisNoa(n)) = 0 Then
                                    ' Same exact-equality test on the stored rates.
                                    If MP_Deceleration(intChoiceAxisNoa(n)) = MP_Acceleration(intChoiceAxisNoa(n)) Then
                                        ' Signs are inverted relative to the first leg because the
                                        ' distance is negated. OM_Distance 1000 sends -1000 and
                                        ' records -1.
                                        If OM_Distance(intChoiceAxisNoa(n)) > 0.0# Then
                                            move_direction(intChoiceAxisNoa(n)) = -1
                                        Else
                                            ' Zero or negative distance. OM_Distance -50 sends +50
                                            ' and records 1.
                                            move_direction(intChoiceAxisNoa(n)) = 1
                                        End If
                                        ' The -1 factor negates the distance. The acceleration
                                        ' goes through Math.Abs.
                                        Pci_8134.r_move(intChoiceAxisNoa(n), OM_Distance(intChoiceAxisNoa(n)) * -1, MP_Start_vel(intChoiceAxisNoa(n)), MP_Max_vel(intChoiceAxisNoa(n)), Math.Abs(MP_Acceleration(intChoiceAxisNoa(n))))

                                    Else

                                        ' Same inverted sign rule for the separate-rate case.
                                        If OM_Distance(intChoiceAxisNoa(n)) > 0.0# Then
                                            move_direction(intChoiceAxisNoa(n)) = -1
                                        Else
                                            ' Zero or negative distance records 1.
                                            move_direction(intChoiceAxisNoa(n)) = 1
                                        End If
                                        ' Negated distance, with acceleration and deceleration
                                        ' passed as stored.
                                        Pci_8134.t_move(intChoiceAxisNoa(n), OM_Distance(intChoiceAxisNoa(n)) * -1, MP_Start_vel(intChoiceAxisNoa(n)), MP_Max_vel(intChoiceAxisNoa(n)), MP_Acceleration(intChoiceAxisNoa(n)), MP_Deceleration(intChoiceAxisNoa(n)))

                                    End If
                                Else 'curve

                                    ' Inverted sign rule for the S-curve return leg.
                                    If OM_Distance(intChoiceAxisNoa(n)) > 0.0# Then
                                        move_direction(intChoiceAxisNoa(n)) = -1
                                    Else
                                        ' Zero or negative distance records 1.
                                        move_direction(intChoiceAxisNoa(n)) = 1
                                    End If
                                    ' Negated distance, with both rates by absolute value.
                                    Pci_8134.rs_move(intChoiceAxisNoa(n), OM_Distance(intChoiceAxisNoa(n)) * -1, MP_Start_vel(intChoiceAxisNoa(n)), MP_Max_vel(intChoiceAxisNoa(n)), Math.Abs(MP_Acceleration(intChoiceAxisNoa(n))), Math.Abs(MP_S_Acceleration(intChoiceAxisNoa(n))))

                                End If
                                ' Next mode 1 pass sends the positive leg again.
                                switch7 = False

                                ' Dwell skipped if in_move(3) was cleared.
                                If in_move(n) = 1 Then
                                    ' Same dwell as the other legs.
                                    Threading.Thread.Sleep(CInt(MP_Delay(intChoiceAxisNoa(n))))
                                End If

                            End If


                        ElseIf ABSOLUTE_Move_Repeat_Mode(intChoiceAxisNoa(n)) = 2 Then


                            ' switch8 does for mode 2 what switch7 does for mode 1. The two flags
                            ' are independent, so switching ABSOLUTE_Move_Repeat_Mode mid-run
                            ' resumes the other mode at whatever leg it last reached.
                            If switch8 = False Then
                                ' Trapezoidal versus S-curve choice for mode 2's first, negated
                                ' leg.
                                If Curve_Mode(intChoiceAxisNoa(n)) = 0 Then
                                    ' Exact equality selects r_move.
                                    If MP_Deceleration(intChoiceAxisNoa(n)) = MP_Acceleration(intChoiceAxisNoa(n)) Then

                                        ' First mode 2 leg sends -OM_Distance. OM_Distance 1000
                                        ' records -1.
                                        If OM_Distance(intChoiceAxisNoa(n)) > 0.0# Then
                                            move_direction(intChoiceAxisNoa(n)) = -1
                                        Else
                                            ' Zero or negative distance records 1.
                                            move_direction(intChoiceAxisNoa(n)) = 1
                                        End If
                                        ' Negated distance, with acceleration by absolute value.
                                        Pci_8134.r_move(intChoiceAxisNoa(n), OM_Distance(intChoiceAxisNoa(n)) * -1, MP_Start_vel(intChoiceAxisNoa(n)), MP_Max_vel(intChoiceAxisNoa(n)), Math.Abs(MP_Acceleration(intChoiceAxisNoa(n))))

                                    Else
                                        ' Same inverted sign rule for the t_move case.
                                        If OM_Distance(intChoiceAxisNoa(n)) > 0.0# Then
                                            move_direction(intChoiceAxisNoa(n)) = -1
                                        Else
                                            ' Zero or negative distance records 1.
                                            move_direction(intChoiceAxisNoa(n)) = 1
                                        End If
                                        ' Acceleration and deceleration passed as stored.
                                        Pci_8134.t_move(intChoiceAxisNoa(n), OM_Distance(intChoiceAxisNoa(n)) * -1, MP_Start_vel(intChoiceAxisNoa(n)), MP_Max_vel(intChoiceAxisNoa(n)), MP_Acceleration(intChoiceAxisNoa(n)), MP_Deceleration(intChoiceAxisNoa(n)))

                                    End If
                                Else 'curve

                                    ' Inverted sign rule for the S-curve leg.
                                    If OM_Distance(intChoiceAxisNoa(n)) > 0.0# Then
                                        move_direction(intChoiceAxisNoa(n)) = -1
                                    Else
                                        ' Zero or negative distance records 1.
                                        move_direction(intChoiceAxisNoa(n)) = 1
                                    End If
                                    ' Negated distance to rs_move.
                                    Pci_8134.rs_move(intChoiceAxisNoa(n), OM_Distance(intChoiceAxisNoa(n)) * -1, MP_Start_vel(intChoiceAxisNoa(n)), MP_Max_vel(intChoiceAxisNoa(n)), Math.Abs(MP_Acceleration(intChoiceAxisNoa(n))), Math.Abs(MP_S_Acceleration(intChoiceAxisNoa(n))))

                                End If
                                ' Next mode 2 pass sends +OM_Distance.
                                switch8 = True

                                ' Dwell only while in_move(3) is still 1.
                                If in_move(n) = 1 Then
                                    ' Same MP_Delay dwell as the other legs.
                                    Threading.Thread.Sleep(CInt(MP_Delay(intChoiceAxisNoa(n))))
                                End If

                            Else
                                ' Second mode 2 leg, sending the distance unchanged.
                                If Curve_Mode(intChoiceAxisNoa(n)) = 0 Then
                                    ' Exact equality picks r_move.
                                    If MP_Deceleration(intChoiceAxisNoa(n)) = MP_Acceleration(intChoiceAxisNoa(n)) Then
                                        ' Positive distance records 1.
                                        If OM_Distance(intChoiceAxisNoa(n)) > 0.0# Then
                                            move_direction(intChoiceAxisNoa(n)) = 1
                                        Else
                                            ' Zero or negative distance records -1.
                                            move_direction(intChoiceAxisNoa(n)) = -1
                                        End If
                                        ' Distance sent as is, with acceleration by absolute
                                        ' value.
                                        Pci_8134.r_move(intChoiceAxisNoa(n), OM_Distance(intChoiceAxisNoa(n)) * 1, MP_Start_vel(intChoiceAxisNoa(n)), MP_Max_vel(intChoiceAxisNoa(n)), Math.Abs(MP_Acceleration(intChoiceAxisNoa(n))))

                                    Else
                                        ' Same sign rule for the t_move case.
                                        If OM_Distance(intChoiceAxisNoa(n)) > 0.0# Then
                                            move_direction(intChoiceAxisNoa(n)) = 1
                                        Else
                                            ' Zero or negative distance records -1.
                                            move_direction(intChoiceAxisNoa(n)) = -1
                                        End If
                                        ' Acceleration and deceleration passed as stored, as in
                                        ' the other t_move calls.
                                        Pci_8134.t_move(intChoiceAxisNoa(n), OM_Distance(intChoiceAxisNoa(n)) * 1, MP_Start_vel(intChoiceAxisNoa(n)), MP_Max_vel(intChoiceAxisNoa(n)), MP_Acceleration(intChoiceAxisNoa(n)), MP_Deceleration(intChoiceAxisNoa(n)))

                                    End If
                                Else 'curve

                                    ' Sign rule for the S-curve leg.
                                    If OM_Distance(intChoiceAxisNoa(n)) > 0.0# Then
                                        move_direction(intChoiceAxisNoa(n)) = 1
                                    Else
                                        ' Zero or negative distance records -1.
                                        move_direction(intChoiceAxisNoa(n)) = -1
                                    End If
                                    ' Distance unchanged, with both rates by absolute value.
                                    Pci_8134.rs_move(intChoiceAxisNoa(n), OM_Distance(intChoiceAxisNoa(n)) * 1, MP_Start_vel(intChoiceAxisNoa(n)), MP_Max_vel(intChoiceAxisNoa(n)), Math.Abs(MP_Acceleration(intChoiceAxisNoa(n))), Math.Abs(MP_S_Acceleration(intChoiceAxisNoa(n))))

                                End If
                                ' Mode 2 returns to its negated first leg. From position 0 with
                                ' OM_Distance 1000, the axis goes to -1000 and back to 0.
                                switch8 = False

                                ' Dwell skipped if in_move(3) was cleared.
                                If in_move(n) = 1 Then
                                    ' Same dwell as the other legs.
                                    Threading.Thread.Sleep(CInt(MP_Delay(intChoiceAxisNoa(n))))
                                End If

                            End If
                        End If
                    End If
                End If
            End If

            ' This sleep runs on every pass, including passes that issue nothing, so an idle loop
            ' polls about ten times a second. No call in this loop waits for the previous move to
            ' finish; the gap between two commands is only MP_Delay plus these 100 ms, e.g.
            ' MP_Delay 500 gives roughly 600 ms.
            Threading.Thread.Sleep(100)
        End While
    End Sub


End Class
