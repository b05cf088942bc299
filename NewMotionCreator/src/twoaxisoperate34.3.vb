' Runs two motion axes side by side from one form through the PCI_8134 card calls. stratmove turns
' a start request for either panel into one card move, using an absolute target or a signed
' distance and a T- or S-curve call built from the per-axis parameter arrays. In repeat mode it
' only raises shared flags and starts no move. Timer1_Tick polls both axes, plots their signed
' speed using the move_direction values that stratmove left, shows command positions, and
' re-enables a panel once its axis reports done. DisplayData fills both panels from the arrays,
' and the TextChanged handlers write edited boxes back into them, except while para_flag is 1.
Option Strict Off
Option Explicit On
Imports System.Math
Partial Friend Class twoaxisoperate34
    Inherits System.Windows.Forms.Form
    ''' <summary>
    ''' Index picks the panel: 0 uses the first axis and mode box, and any other value uses the
    ''' second. plus = 1 moves toward Position1, or by +OM_Distance in mode 1. Any other plus moves
    ''' toward Position2, or by -OM_Distance. All parameters are read through
    ''' intChoiceAxisNoa(Index), so each per-axis array must have an entry for the chosen axis
    ''' number. A mode index other than 0 or 1 (for example -1 with nothing selected) starts
    ''' nothing.
    ''' </summary>
    Public Sub stratmove(ByRef Index As Integer, ByRef plus As Integer)
        If Index = 0 Then
            ' The axis and mode are stored before the busy check, so these arrays are updated even
            ' when the method exits early below.
            intChoiceAxisNoa(Index) = intChoiceAxisNo1
            intSelectedIndexa(Index) = cbo_Operation_Mode_1.SelectedIndex
        Else
            intChoiceAxisNoa(Index) = intChoiceAxisNo2
            intSelectedIndexa(Index) = cbo_Operation_Mode_2.SelectedIndex
        End If

        ' A panel already marked as moving in repeat mode refuses a new start and shows a message.
        ' In_move for that panel is set to 1 further down, only by the repeat-mode branches.
        If in_move(Index) <> 0 Then
            MsgBox("In repreat mode moving")
            Exit Sub
        End If
        Dim current_position, command_position As Double

        If plus = 1 Then
            '1st stope
            If intSelectedIndexa(Index) = 0 Then
                ' With Repeat_Mode 0 the card is told to move now. Otherwise the request is only
                ' recorded in shared state.
                If Repeat_Mode(intChoiceAxisNoa(Index)) = 0 Then
                    ABSOLUTE_Move_Repeat_Mode(intChoiceAxisNoa(Index)) = 0
                    If Curve_Mode(intChoiceAxisNoa(Index)) = 0 Then
                        ' Equality is tested on the raw values, but the card receives Abs() of
                        ' each. With acceleration 0.2 and deceleration -0.2 the test fails, so
                        ' start_ta_move runs with 0.2 for both.
                        If MP_Deceleration(intChoiceAxisNoa(Index)) = MP_Acceleration(intChoiceAxisNoa(Index)) Then
                            PCI_8134.start_a_move(intChoiceAxisNoa(Index), OM_Position1(intChoiceAxisNoa(Index)), MP_Start_vel(intChoiceAxisNoa(Index)), MP_Max_vel(intChoiceAxisNoa(Index)), Abs(MP_Acceleration(intChoiceAxisNoa(Index))))
                            ' Direction is taken after the move starts, from the command position
                            ' against the actual position. A target equal to the current position
                            ' gives -1. Timer1_Tick multiplies the read speed by this sign.
                            PCI_8134.get_command(intChoiceAxisNoa(Index), command_position)
                            PCI_8134.get_position(intChoiceAxisNoa(Index), current_position)
                            If command_position > current_position Then
                                move_direction(intChoiceAxisNoa(Index)) = 1
                            Else
                                move_direction(intChoiceAxisNoa(Index)) = -1
                            End If
                        Else
                            PCI_8134.start_ta_move(intChoiceAxisNoa(Index), OM_Position1(intChoiceAxisNoa(Index)), MP_Start_vel(intChoiceAxisNoa(Index)), MP_Max_vel(intChoiceAxisNoa(Index)), Abs(MP_Acceleration(intChoiceAxisNoa(Index))), Abs(MP_Deceleration(intChoiceAxisNoa(Index))))
                            PCI_8134.get_command(intChoiceAxisNoa(Index), command_position)
                            PCI_8134.get_position(intChoiceAxisNoa(Index), current_position)
                            If command_position > current_position Then
                                move_direction(intChoiceAxisNoa(Index)) = 1
                            Else
                                move_direction(intChoiceAxisNoa(Index)) = -1
                            End If
                        End If
                    Else
                        ' For S-curves, the single-rate start_s_move is used only when both the T
                        ' and the S deceleration equal their acceleration. Otherwise
                        ' start_tas_move gets all four magnitudes.
                        If MP_Deceleration(intChoiceAxisNoa(Index)) = MP_Acceleration(intChoiceAxisNoa(Index)) And MP_S_Deceleration(intChoiceAxisNoa(Index)) = MP_S_Acceleration(intChoiceAxisNoa(Index)) Then
                            PCI_8134.start_s_move(intChoiceAxisNoa(Index), OM_Position1(intChoiceAxisNoa(Index)), MP_Start_vel(intChoiceAxisNoa(Index)), MP_Max_vel(intChoiceAxisNoa(Index)), Abs(MP_Acceleration(intChoiceAxisNoa(Index))), Abs(MP_S_Acceleration(intChoiceAxisNoa(Index))))
                            PCI_8134.get_command(intChoiceAxisNoa(Index), command_position)
                            PCI_8134.get_position(intChoiceAxisNoa(Index), current_position)
                            If command_position > current_position Then
                                move_direction(intChoiceAxisNoa(Index)) = 1
                            Else
                                move_direction(intChoiceAxisNoa(Index)) = -1
                            End If
                        Else
                            PCI_8134.start_tas_move(intChoiceAxisNoa(Index), OM_Position1(intChoiceAxisNoa(Index)), MP_Start_vel(intChoiceAxisNoa(Index)), MP_Max_vel(intChoiceAxisNoa(Index)), Abs(MP_Acceleration(intChoiceAxisNoa(Index))), Abs(MP_S_Acceleration(intChoiceAxisNoa(Index))), Abs(MP_Deceleration(intChoiceAxisNoa(Index))), Abs(MP_S_Deceleration(intChoiceAxisNoa(Index))))
                            PCI_8134.get_command(intChoiceAxisNoa(Index), command_position)
                            PCI_8134.get_position(intChoiceAxisNoa(Index), current_position)
                            If command_position > current_position Then
                                move_direction(intChoiceAxisNoa(Index)) = 1
                            Else
                                move_direction(intChoiceAxisNoa(Index)) = -1
                            End If
                        End If
                    End If
                Else
                    ' Repeat mode starts no card move here. It sets this axis flag to 1 for the
                    ' plus side (2 is used for the other side), clears the four switch flags so
                    ' the cycle starts from a known state, and marks the panel busy.
                    ABSOLUTE_Move_Repeat_Mode(intChoiceAxisNoa(Index)) = 1

                    switch1 = False
                    switch2 = False
                    switch3 = False
                    switch4 = False


                    ' Thread0_plus or Thread1_plus is recorded only in this absolute, plus-side,
                    ' repeat branch. The other repeat branches leave it unchanged.
                    If Index = 0 Then
                        Thread0_plus = plus
                    Else
                        Thread1_plus = plus
                    End If
                    In_move(Index) = 1
                End If
            ElseIf intSelectedIndexa(Index) = 1 Then
                ' Mode 1 moves by the signed OM_Distance from wherever the axis is, so the
                ' direction comes from the sign of the distance, not from positions.
                If Repeat_Mode(intChoiceAxisNoa(Index)) = 0 Then
                    ABSOLUTE_Move_Repeat_Mode(intChoiceAxisNoa(Index)) = 0
                    If Curve_Mode(intChoiceAxisNoa(Index)) = 0 Then
                        If MP_Deceleration(intChoiceAxisNoa(Index)) = MP_Acceleration(intChoiceAxisNoa(Index)) Then
                            ' With Curve_Mode 0 the choice between start_r_move and start_t_move
                            ' follows the same acceleration-equals-deceleration test as the
                            ' absolute case. A distance of 0 is sent as a zero move and records
                            ' direction -1.
                            PCI_8134.start_r_move(intChoiceAxisNoa(Index), (OM_Distance(intChoiceAxisNoa(Index)) * 1), MP_Start_vel(intChoiceAxisNoa(Index)), MP_Max_vel(intChoiceAxisNoa(Index)), Abs(MP_Acceleration(intChoiceAxisNoa(Index))))
                            If OM_Distance(intChoiceAxisNoa(Index)) > 0 Then
                                move_direction(intChoiceAxisNoa(Index)) = 1
                            Else
                                move_direction(intChoiceAxisNoa(Index)) = -1
                            End If
                        Else
                            PCI_8134.start_t_move(intChoiceAxisNoa(Index), (OM_Distance(intChoiceAxisNoa(Index)) * 1), MP_Start_vel(intChoiceAxisNoa(Index)), MP_Max_vel(intChoiceAxisNoa(Index)), Abs(MP_Acceleration(intChoiceAxisNoa(Index))), Abs(MP_Deceleration(intChoiceAxisNoa(Index))))
                            If OM_Distance(intChoiceAxisNoa(Index)) > 0 Then
                                move_direction(intChoiceAxisNoa(Index)) = 1
                            Else
                                move_direction(intChoiceAxisNoa(Index)) = -1
                            End If
                        End If
                    Else
                        ' The relative S-curve move passes only the acceleration and S
                        ' acceleration magnitudes. The deceleration fields are not read on this
                        ' path.
                        PCI_8134.start_rs_move(intChoiceAxisNoa(Index), (OM_Distance(intChoiceAxisNoa(Index)) * 1), MP_Start_vel(intChoiceAxisNoa(Index)), MP_Max_vel(intChoiceAxisNoa(Index)), Abs(MP_Acceleration(intChoiceAxisNoa(Index))), Abs(MP_S_Acceleration(intChoiceAxisNoa(Index))))
                        If OM_Distance(intChoiceAxisNoa(Index)) > 0 Then
                            move_direction(intChoiceAxisNoa(Index)) = 1
                        Else
                            move_direction(intChoiceAxisNoa(Index)) = -1
                        End If
                    End If
                Else
                    ABSOLUTE_Move_Repeat_Mode(intChoiceAxisNoa(Index)) = 1

                    switch1 = False
                    switch2 = False
                    switch3 = False
                    switch4 = False


                    ' The busy mark is set here without recording Thread0_plus or Thread1_plus.
                    In_move(Index) = 1
                End If

            End If
        Else
            'fanxiang stoper
            If intSelectedIndexa(Index) = 0 Then
                ' The reverse side mirrors the plus side, but the absolute target is OM_Position2
                ' instead of OM_Position1.
                If Repeat_Mode(intChoiceAxisNoa(Index)) = 0 Then
                    ABSOLUTE_Move_Repeat_Mode(intChoiceAxisNoa(Index)) = 0
                    If Curve_Mode(intChoiceAxisNoa(Index)) = 0 Then
                        If MP_Deceleration(intChoiceAxisNoa(Index)) = MP_Acceleration(intChoiceAxisNoa(Index)) Then
                            PCI_8134.start_a_move(intChoiceAxisNoa(Index), OM_Position2(intChoiceAxisNoa(Index)), MP_Start_vel(intChoiceAxisNoa(Index)), MP_Max_vel(intChoiceAxisNoa(Index)), Abs(MP_Acceleration(intChoiceAxisNoa(Index))))
                            PCI_8134.get_command(intChoiceAxisNoa(Index), command_position)
                            PCI_8134.get_position(intChoiceAxisNoa(Index), current_position)
                            If command_position > current_position Then
                                move_direction(intChoiceAxisNoa(Index)) = 1
                            Else
                                move_direction(intChoiceAxisNoa(Index)) = -1
                            End If
                        Else
                            PCI_8134.start_ta_move(intChoiceAxisNoa(Index), OM_Position2(intChoiceAxisNoa(Index)), MP_Start_vel(intChoiceAxisNoa(Index)), MP_Max_vel(intChoiceAxisNoa(Index)), Abs(MP_Acceleration(intChoiceAxisNoa(Index))), Abs(MP_Deceleration(intChoiceAxisNoa(Index))))
                            PCI_8134.get_command(intChoiceAxisNoa(Index), command_position)
                            PCI_8134.get_position(intChoiceAxisNoa(Index), current_position)
                            If command_position > current_position Then
                                move_direction(intChoiceAxisNoa(Index)) = 1
                            Else
                                move_direction(intChoiceAxisNoa(Index)) = -1
                            End If
                        End If
                    Else
                        If MP_Deceleration(intChoiceAxisNoa(Index)) = MP_Acceleration(intChoiceAxisNoa(Index)) And MP_S_Deceleration(intChoiceAxisNoa(Index)) = MP_S_Acceleration(intChoiceAxisNoa(Index)) Then
                            PCI_8134.start_s_move(intChoiceAxisNoa(Index), OM_Position2(intChoiceAxisNoa(Index)), MP_Start_vel(intChoiceAxisNoa(Index)), MP_Max_vel(intChoiceAxisNoa(Index)), Abs(MP_Acceleration(intChoiceAxisNoa(Index))), Abs(MP_S_Acceleration(intChoiceAxisNoa(Index))))
                            PCI_8134.get_command(intChoiceAxisNoa(Index), command_position)
                            PCI_8134.get_position(intChoiceAxisNoa(Index), current_position)
                            If command_position > current_position Then
                                move_direction(intChoiceAxisNoa(Index)) = 1
                            Else
                                move_direction(intChoiceAxisNoa(Index)) = -1
                            End If
                        Else
                            PCI_8134.start_tas_move(intChoiceAxisNoa(Index), OM_Position2(intChoiceAxisNoa(Index)), MP_Start_vel(intChoiceAxisNoa(Index)), MP_Max_vel(intChoiceAxisNoa(Index)), Abs(MP_Acceleration(intChoiceAxisNoa(Index))), Abs(MP_S_Acceleration(intChoiceAxisNoa(Index))), Abs(MP_Deceleration(intChoiceAxisNoa(Index))), Abs(MP_S_Deceleration(intChoiceAxisNoa(Index))))
                            PCI_8134.get_command(intChoiceAxisNoa(Index), command_position)
                            PCI_8134.get_position(intChoiceAxisNoa(Index), current_position)
                            If command_position > current_position Then
                                move_direction(intChoiceAxisNoa(Index)) = 1
                            Else
                                move_direction(intChoiceAxisNoa(Index)) = -1
                            End If
                        End If
                    End If
                Else
                    ' The value 2 marks a reverse-side repeat request, as opposed to 1 for the
                    ' plus side.
                    ABSOLUTE_Move_Repeat_Mode(intChoiceAxisNoa(Index)) = 2

                    switch1 = False
                    switch2 = False
                    switch3 = False
                    switch4 = False


                    In_move(Index) = 1

                End If
            ElseIf intSelectedIndexa(Index) = 1 Then
                If Repeat_Mode(intChoiceAxisNoa(Index)) = 0 Then
                    ABSOLUTE_Move_Repeat_Mode(intChoiceAxisNoa(Index)) = 0
                    If Curve_Mode(intChoiceAxisNoa(Index)) = 0 Then
                        If MP_Deceleration(intChoiceAxisNoa(Index)) = MP_Acceleration(intChoiceAxisNoa(Index)) Then
                            ' The distance is negated, so OM_Distance 50 is sent as -50 and the
                            ' direction is set to -1. The sign test below is inverted to match.
                            PCI_8134.start_r_move(intChoiceAxisNoa(Index), (OM_Distance(intChoiceAxisNoa(Index)) * -1), MP_Start_vel(intChoiceAxisNoa(Index)), MP_Max_vel(intChoiceAxisNoa(Index)), Abs(MP_Acceleration(intChoiceAxisNoa(Index))))
                            ' A zero distance records +1 here, the opposite of the plus side.
                            If OM_Distance(intChoiceAxisNoa(Index)) > 0 Then
                                move_direction(intChoiceAxisNoa(Index)) = -1
                            Else
                                move_direction(intChoiceAxisNoa(Index)) = 1
                            End If
                        Else
                            PCI_8134.start_t_move(intChoiceAxisNoa(Index), (OM_Distance(intChoiceAxisNoa(Index)) * -1), MP_Start_vel(intChoiceAxisNoa(Index)), MP_Max_vel(intChoiceAxisNoa(Index)), Abs(MP_Acceleration(intChoiceAxisNoa(Index))), Abs(MP_Deceleration(intChoiceAxisNoa(Index))))
                            If OM_Distance(intChoiceAxisNoa(Index)) > 0 Then
                                move_direction(intChoiceAxisNoa(Index)) = -1
                            Else
                                move_direction(intChoiceAxisNoa(Index)) = 1
                            End If
                        End If
                    Else
                        PCI_8134.start_rs_move(intChoiceAxisNoa(Index), (OM_Distance(intChoiceAxisNoa(Index)) * -1), MP_Start_vel(intChoiceAxisNoa(Index)), MP_Max_vel(intChoiceAxisNoa(Index)), Abs(MP_Acceleration(intChoiceAxisNoa(Index))), Abs(MP_S_Acceleration(intChoiceAxisNoa(Index))))
                        If OM_Distance(intChoiceAxisNoa(Index)) > 0 Then
                            move_direction(intChoiceAxisNoa(Index)) = -1
                        Else
                            move_direction(intChoiceAxisNoa(Index)) = 1
                        End If
                    End If
                Else
                    ABSOLUTE_Move_Repeat_Mode(intChoiceAxisNoa(Index)) = 2

                    switch1 = False
                    switch2 = False
                    switch3 = False
                    switch4 = False


                    In_move(Index) = 1
                End If

            End If
        End If
    End Sub

    ''' <summary>
    ''' Each tick reads I/O status, signed speed and command position for both axes. It then
    ''' restores a panel's controls once that axis is done, but only for panels with repeat mode
    ''' off.
    ''' </summary>
    Private Sub Timer1_Tick(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Timer1.Tick
        Dim value As Integer
        Dim dr As Double
        ' On any runtime error the handler jumps to the end and clears timer1go. Without that, a
        ' failed tick would leave the guard set and every later tick would exit at once.
        On Error GoTo Exit_Renamed
        ' Only the PCI-8134 card is polled. Work is done only while DefInstance.IsLoaded is
        ' True and bolInRWData is False.
        If ChoiceCardType = "PCI-8134" Then
            If Not DefInstance.IsLoaded Then Return
            If bolInRWData = False Then
                ' timer1go keeps overlapping ticks from running while one is still polling. A tick
                ' that finds it set simply leaves.
                If timer1go = False Then
                    timer1go = True
                    Dim intCardStatus1, intCardStatus2 As Integer

                    PCI_8134.get_io_status(intChoiceAxisNo1, intCardStatus1)
                    Call process_io_status1(intCardStatus1)

                    PCI_8134.get_io_status(intChoiceAxisNo2, intCardStatus2)
                    Call process_io_status2(intCardStatus2)


                    PCI_8134.B_8134_get_current_speed(intChoiceAxisNo1, dr)
                    ' The card speed is multiplied by the sign stratmove stored. A speed of 500 on
                    ' an axis last moved with direction -1 is shown and plotted as -500.
                    velcityarray(0) = dr * move_direction(intChoiceAxisNo1)
                    Show_Vel_1.Text = velcityarray(0)

                    PCI_8134.B_8134_get_current_speed(intChoiceAxisNo2, dr)
                    velcityarray(1) = dr * move_direction(intChoiceAxisNo2)
                    Show_Vel_2.Text = velcityarray(1)

                    ' The two-element array is passed to PlotCharts through an untyped variable,
                    ' with 2 as the count of series.
                    Dim velcity_array
                    velcity_array = velcityarray
                    DChart1.PlotCharts(velcity_array, 2)


                    ' Command positions are read into an Integer here, while stratmove reads them
                    ' into a Double. Str puts a leading space before positive numbers, so 1200
                    ' appears as " 1200".
                    PCI_8134.get_command(intChoiceAxisNo1, value)
                    Command_Position_1.Text = Str(value)
                    PCI_8134.get_command(intChoiceAxisNo2, value)
                    Command_Position_2.Text = Str(value)


                    If Repeat_Mode_OFF_11.Checked Then
                        ' The check on Frame6 being disabled makes this block run once per
                        ' finished move. After the frame is re-enabled, later ticks skip it even
                        ' though motion_done stays nonzero.
                        If PCI_8134.motion_done(intChoiceAxisNo1) <> 0 And Frame6.Enabled = False Then
                            Next_Card_1.Enabled = True
                            Next_Axis_1.Enabled = True
                            Frame6.Enabled = True
                            cmd_GO_UP_1.Enabled = True
                            cmd_GO_DOWN_1.Enabled = True
                            ' Save_Config and Close_Renamed come back only if the second panel's
                            ' start button is already enabled, meaning that axis is idle too.
                            If cmd_GO_UP_2.Enabled Then
                                Save_Config.Enabled = True
                                Close_Renamed.Enabled = True
                            End If
                        End If
                    End If

                    ' Same as for the first panel, keyed on Frame8. Save_Config and Close_Renamed
                    ' are shared, so they come back only once neither axis moves.
                    If Repeat_Mode_OFF_2.Checked Then
                        If PCI_8134.motion_done(intChoiceAxisNo2) <> 0 And Frame8.Enabled = False Then
                            Next_Card_2.Enabled = True
                            Next_Axis_2.Enabled = True
                            Frame8.Enabled = True
                            cmd_GO_UP_2.Enabled = True
                            cmd_GO_DOWN_2.Enabled = True
                            If cmd_GO_UP_1.Enabled Then
                                Save_Config.Enabled = True
                                Close_Renamed.Enabled = True
                            End If
                        End If
                    End If

                    ' The guard is cleared only at the end of a full pass. Early exits on other
                    ' paths never set it.
                    timer1go = False
                Else
                    Exit Sub
                End If
            End If
        End If
        Exit Sub
Exit_Renamed:
        ' The error path clears the guard too, but the controls that were not yet updated in this
        ' tick stay as they were.
        timer1go = False
    End Sub
    ''' <summary>
    ''' Copies the stored settings of intChoiceAxisNo1 and intChoiceAxisNo2 into the two panels and
    ''' labels frames and buttons with the card and axis numbers. Each value goes into a watched
    ''' text box, so this raises the TextChanged handlers, which skip their work when para_flag is
    ''' 1.
    ''' </summary>
    Private Sub DisplayData()


        ' With Option Strict Off the Byte mode converts to Boolean, so any nonzero value checks
        ' the ON button.
        Repeat_Mode_ON_11.Checked = Repeat_Mode(intChoiceAxisNo1)
        ' Each pair of radio buttons is set from one value, with the second always the inverse of
        ' the first, so exactly one shows checked.
        Repeat_Mode_OFF_11.Checked = Not CBool(Repeat_Mode(intChoiceAxisNo1))

        Vel_S_Curve_1.Checked = Curve_Mode(intChoiceAxisNo1)
        Vel_T_Curve_1.Checked = Not CBool(Curve_Mode(intChoiceAxisNo1))

        grp_SVON_logic_A_0.Checked = SVON_State(intChoiceAxisNo1)
        grp_SVON_logic_A_1.Checked = Not CBool(SVON_State(intChoiceAxisNo1))

        Distance1.Text = Str(OM_Distance(intChoiceAxisNo1))

        Position1_1.Text = Str(OM_Position1(intChoiceAxisNo1))
        Position1_2.Text = Str(OM_Position2(intChoiceAxisNo1))

        Start_Velocity_1.Text = Str(MP_Start_vel(intChoiceAxisNo1))

        Maximum_Velocity_1.Text = Str(MP_Max_vel(intChoiceAxisNo1))

        T_Acceleration_1.Text = Str(MP_Acceleration(intChoiceAxisNo1))
        T_Deceleration_1.Text = Str(MP_Deceleration(intChoiceAxisNo1))
        S_Acceleration_1.Text = Str(MP_S_Acceleration(intChoiceAxisNo1))
        S_Deceleration_1.Text = Str(MP_S_Deceleration(intChoiceAxisNo1))

        ' The stored delay is divided by 1000 for display, so 1500 shows as " 1.5".
        Move_Delay_1.Text = Str(MP_Delay(intChoiceAxisNo1) / 1000)

        ' The S-rate boxes are enabled only for S-curves, matching stratmove, which reads the S
        ' values only when Curve_Mode is nonzero.
        If Curve_Mode(intChoiceAxisNo1) = 0 Then
            S_Acceleration_1.Enabled = False
            S_Deceleration_1.Enabled = False
        Else
            S_Acceleration_1.Enabled = True
            S_Deceleration_1.Enabled = True
        End If

        Repeat_Mode_ON_2.Checked = Repeat_Mode(intChoiceAxisNo2)
        Repeat_Mode_OFF_2.Checked = Not CBool(Repeat_Mode(intChoiceAxisNo2))

        Vel_S_Curve_2.Checked = Curve_Mode(intChoiceAxisNo2)
        Vel_T_Curve_2.Checked = Not CBool(Curve_Mode(intChoiceAxisNo2))

        grp_SVON_logic_B_0.Checked = SVON_State(intChoiceAxisNo2)
        grp_SVON_logic_B_1.Checked = Not CBool(SVON_State(intChoiceAxisNo2))

        Distance2.Text = Str(OM_Distance(intChoiceAxisNo2))

        Position2_1.Text = Str(OM_Position1(intChoiceAxisNo2))
        Position2_2.Text = Str(OM_Position2(intChoiceAxisNo2))
        Start_Velocity_2.Text = Str(MP_Start_vel(intChoiceAxisNo2))
        Maximum_Velocity_2.Text = Str(MP_Max_vel(intChoiceAxisNo2))

        T_Acceleration_2.Text = Str(MP_Acceleration(intChoiceAxisNo2))
        T_Deceleration_2.Text = Str(MP_Deceleration(intChoiceAxisNo2))
        S_Acceleration_2.Text = Str(MP_S_Acceleration(intChoiceAxisNo2))
        S_Deceleration_2.Text = Str(MP_S_Deceleration(intChoiceAxisNo2))

        Move_Delay_2.Text = Str(MP_Delay(intChoiceAxisNo2) / 1000)

        If Curve_Mode(intChoiceAxisNo2) = 0 Then
            S_Acceleration_2.Enabled = False
            S_Deceleration_2.Enabled = False
        Else
            S_Acceleration_2.Enabled = True
            S_Deceleration_2.Enabled = True
        End If

        ' Frame captions name both card and axis, while the reset buttons and labels below name
        ' only the axis.
        Dim instring As String
        instring = "Card " & intChoiceCardNo1 & " Axis " & intChoiceAxisNo1
        Frame6.Text = instring


        instring = "Card " & intChoiceCardNo2 & " Axis " & intChoiceAxisNo2

        Frame8.Text = instring

        Button1.Text = "Axis" & CStr(intChoiceAxisNo1) & " Reset"
        Button2.Text = "Axis" & CStr(intChoiceAxisNo2) & " Reset"

        Label20.Text = "Axis " & CStr(intChoiceAxisNo1) & ":"
        Label21.Text = "Axis " & CStr(intChoiceAxisNo2) & ":"

        instring = "Axis " & CStr(intChoiceAxisNo1)
        Frame9.Text = instring

        instring = "Axis " & CStr(intChoiceAxisNo2)
        Frame2.Text = instring
    End Sub
    ''' <summary>
    ''' A numeric entry goes straight into MP_Start_vel for the first axis. A non-numeric entry,
    ''' including an empty box, is replaced by the stored value.
    ''' </summary>
    Private Sub Start_Velocity_1_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Start_Velocity_1.TextChanged
        If Not DefInstance.IsLoaded Then Return
        On Error GoTo Exit_Renamed

        ' While para_flag is 1 the box text is not copied into the array, so text set by code does
        ' not write back.
        If para_flag = 1 Then Exit Sub


        If IsNumeric(Start_Velocity_1.Text) Then
            MP_Start_vel(intChoiceAxisNo1) = CDbl(Start_Velocity_1.Text)

        Else
            ' Setting Text raises TextChanged again. The restored text is numeric, so the second
            ' pass just stores the same value.
            Start_Velocity_1.Text = CStr(MP_Start_vel(intChoiceAxisNo1))

        End If

        Exit Sub
' A value that IsNumeric accepts but CDbl cannot convert to Double ends up here with a message,
' and the array keeps its old value.
Exit_Renamed:
        MsgBox("Float Number required ")
    End Sub

    Private Sub Maximum_Velocity_1_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Maximum_Velocity_1.TextChanged
        If Not DefInstance.IsLoaded Then Return
        On Error GoTo Exit_Renamed
        If para_flag = 1 Then Exit Sub
        If IsNumeric(Maximum_Velocity_1.Text) Then
            MP_Max_vel(intChoiceAxisNo1) = CDbl(Maximum_Velocity_1.Text)
        Else
            Maximum_Velocity_1.Text = CStr(MP_Max_vel(intChoiceAxisNo1))

        End If
        ' The chart scale follows the larger of the two maximum velocities. With 800 and 1200 it
        ' calls DChartMaxMin(1200), and equal values take the second axis's value. If the other
        ' panel's box is not numeric, CDbl fails and the error message is shown even though this
        ' box was valid.
        If CDbl(Maximum_Velocity_1.Text) > CDbl(Maximum_Velocity_2.Text) Then
            DChartMaxMin(MP_Max_vel(intChoiceAxisNo1))
        Else
            DChartMaxMin(MP_Max_vel(intChoiceAxisNo2))
        End If
        Exit Sub
Exit_Renamed:
        MsgBox("Float Number required ")
    End Sub
    ''' <summary>
    ''' Returns on every path without reading any box or changing any value.
    ''' </summary>
    Private Sub Distance21_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)
        If Not DefInstance.IsLoaded Then Return
        On Error GoTo Exit_Renamed
        If para_flag = 1 Then Exit Sub
        Exit Sub
Exit_Renamed:
        MsgBox("Float Number required ")
    End Sub

    ''' <summary>
    ''' Uses the same store-or-restore pattern as Start_Velocity_1. stratmove compares this value
    ''' with the acceleration to choose between a single-rate move and one with separate
    ''' acceleration and deceleration.
    ''' </summary>
    Private Sub T_Deceleration_1_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles T_Deceleration_1.TextChanged
        If Not DefInstance.IsLoaded Then Return
        On Error GoTo Exit_Renamed
        If para_flag = 1 Then Exit Sub
        If IsNumeric(T_Deceleration_1.Text) Then
            MP_Deceleration(intChoiceAxisNo1) = CDbl(T_Deceleration_1.Text)
        Else
            T_Deceleration_1.Text = CStr(MP_Deceleration(intChoiceAxisNo1))

        End If

        Exit Sub
Exit_Renamed:
        MsgBox("Float Number required ")
    End Sub

    ''' <summary>
    ''' Same pattern, for MP_Acceleration of the first axis. A negative entry is stored as typed,
    ''' but stratmove sends only its magnitude to the card.
    ''' </summary>
    Private Sub T_Acceleration_1_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles T_Acceleration_1.TextChanged
        If Not DefInstance.IsLoaded Then Return
        On Error GoTo Exit_Renamed
        If para_flag = 1 Then Exit Sub
        If IsNumeric(T_Acceleration_1.Text) Then
            MP_Acceleration(intChoiceAxisNo1) = CDbl(T_Acceleration_1.Text)
        Else
            T_Acceleration_1.Text = CStr(MP_Acceleration(intChoiceAxisNo1))

        End If

        Exit Sub
Exit_Renamed:
        MsgBox("Float Number required ")
    End Sub

    ''' <summary>
    ''' Same store-or-restore pattern, applied to the second axis's start velocity.
    ''' </summary>
    Private Sub Start_Velocity_2_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Start_Velocity_2.TextChanged
        If Not DefInstance.IsLoaded Then Return
        On Error GoTo Exit_Renamed
        If para_flag = 1 Then Exit Sub

        If IsNumeric(Start_Velocity_2.Text) Then
            MP_Start_vel(intChoiceAxisNo2) = CDbl(Start_Velocity_2.Text)
        Else
            Start_Velocity_2.Text = CStr(MP_Start_vel(intChoiceAxisNo2))

        End If
        Exit Sub
Exit_Renamed:
        MsgBox("Float Number required ")
    End Sub

    ''' <summary>
    ''' The second-panel version of Maximum_Velocity_1_TextChanged, with the same rule for rescaling
    ''' the chart.
    ''' </summary>
    Private Sub Maximum_Velocity_2_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Maximum_Velocity_2.TextChanged
        If Not DefInstance.IsLoaded Then Return
        On Error GoTo Exit_Renamed
        If para_flag = 1 Then Exit Sub
        If IsNumeric(Maximum_Velocity_2.Text) Then
            MP_Max_vel(intChoiceAxisNo2) = CDbl(Maximum_Velocity_2.Text)
        Else
            Maximum_Velocity_2.Text = CStr(MP_Max_vel(intChoiceAxisNo2))

        End If
        ' The two boxes are compared in the same order as in the first handler, so either handler
        ' picks the same scale for the same pair of values.
        If CDbl(Maximum_Velocity_1.Text) > CDbl(Maximum_Velocity_2.Text) Then
            DChartMaxMin(MP_Max_vel(intChoiceAxisNo1))
        Else
            DChartMaxMin(MP_Max_vel(intChoiceAxisNo2))
        End If
        Exit Sub
Exit_Renamed:
        MsgBox("Float Number required ")
    End Sub

End Class
