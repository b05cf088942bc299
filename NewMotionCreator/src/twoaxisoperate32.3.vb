' Drives two axes of a PCI-8132 motion card from one form. stratmove starts one absolute or
' relative move for either axis panel, or arms repeat mode by setting in_move and
' ABSOLUTE_Move_Repeat_Mode. Timer1_Tick polls both axes and turns card speed into signed values
' using the move_direction that stratmove recorded. It plots those speeds and re-enables a panel's
' controls once a non-repeat move finishes. DisplayData copies the per-axis parameter arrays,
' indexed by the axis numbers in intChoiceAxisNo1 and intChoiceAxisNo2, into the controls, and the
' TextChanged handlers write edits back into the same arrays. stratmove reads those arrays at call
' time, so an edit takes effect on the next move.
Partial Friend Class twoaxisoperate32
    Inherits System.Windows.Forms.Form
    ''' <summary>
    ''' Index picks the form panel: 0 for the first axis controls, 1 for the second. plus picks the
    ''' side: 1 uses OM_Position1 or +OM_Distance, and any other value uses OM_Position2 or
    ''' -OM_Distance. Operation mode 0 is an absolute move to a stored position and mode 1 is a
    ''' relative move by the stored distance. Any other selection, such as -1 with nothing chosen,
    ''' starts nothing. Both ByRef parameters are only read.
    ''' </summary>
    Public Sub stratmove(ByRef Index As Integer, ByRef plus As Integer)
        ' After each absolute start, dpul receives the command position and current_velocity9
        ' receives the position reading; relative moves use neither.
        Dim current_velocity9 As Double
        Dim dpul As Double
        If Index = 0 Then
            ' The axis number and mode are cached per panel before the busy check, so they are
            ' updated even when the call then returns without moving.
            intChoiceAxisNoa(Index) = intChoiceAxisNo1
            intSelectedIndexa(Index) = cbo_Operation_Mode_1.SelectedIndex
        Else
            intChoiceAxisNoa(Index) = intChoiceAxisNo2
            intSelectedIndexa(Index) = cbo_Operation_Mode_2.SelectedIndex
        End If
        ' in_move(Index) is set to 1 when repeat mode is armed below, and while it is nonzero this
        ' panel refuses a new move. Nothing in this code clears it.
        If in_move(Index) <> 0 Then
            MsgBox("In repreat mode moving")
            Exit Sub
        End If
        If plus = 1 Then
            ' Operation mode 0 on the plus side: absolute move to OM_Position1 of the chosen axis.
            If intSelectedIndexa(Index) = 0 Then
                ' With repeat off, ABSOLUTE_Move_Repeat_Mode is reset to 0 and exactly one profile
                ' call is issued for this axis now.
                If Repeat_Mode(intChoiceAxisNoa(Index)) = 0 Then
                    ABSOLUTE_Move_Repeat_Mode(intChoiceAxisNoa(Index)) = 0
                    If Curve_Mode(intChoiceAxisNoa(Index)) = 0 Then
                        ' Equality is tested on the signed values while the card receives
                        ' magnitudes. Acceleration -5 with deceleration 5 therefore takes the
                        ' two-rate ta_move branch, with both rates sent as 5.
                        If MP_Deceleration(intChoiceAxisNoa(Index)) = MP_Acceleration(intChoiceAxisNoa(Index)) Then
                            Call B_8132_start_a_move(intChoiceAxisNoa(Index), OM_Position1(intChoiceAxisNoa(Index)),
                                                     MP_Start_vel(intChoiceAxisNoa(Index)),
                                                     MP_Max_vel(intChoiceAxisNoa(Index)),
                                                     Math.Abs(MP_Acceleration(intChoiceAxisNoa(Index))))
                            ' Direction is decided by comparing the command position read just
                            ' after the start call with the position reading. Command 10000
                            ' against position 2000 gives +1, and equal values give -1.
                            Call B_8132_get_command(intChoiceAxisNoa(Index), dpul)
                            Call B_8132_get_position(intChoiceAxisNoa(Index), current_velocity9)
                            If dpul > current_velocity9 Then
                                move_direction(intChoiceAxisNoa(Index)) = 1
                            Else
                                move_direction(intChoiceAxisNoa(Index)) = -1
                            End If
                        Else
                            ' Unequal acceleration and deceleration use ta_move, which takes both
                            ' rates separately.
                            Call B_8132_start_ta_move(intChoiceAxisNoa(Index), OM_Position1(intChoiceAxisNoa(Index)),
                                                      MP_Start_vel(intChoiceAxisNoa(Index)),
                                                      MP_Max_vel(intChoiceAxisNoa(Index)),
                                                      Math.Abs(MP_Acceleration(intChoiceAxisNoa(Index))),
                                                      Math.Abs(MP_Deceleration(intChoiceAxisNoa(Index))))
                            Call B_8132_get_command(intChoiceAxisNoa(Index), dpul)
                            Call B_8132_get_position(intChoiceAxisNoa(Index), current_velocity9)
                            If dpul > current_velocity9 Then
                                move_direction(intChoiceAxisNoa(Index)) = 1
                            Else
                                move_direction(intChoiceAxisNoa(Index)) = -1
                            End If
                        End If
                    Else
                        ' S-curve absolute moves use the single-rate s_move only when the linear
                        ' rates match and the S rates match. One mismatch sends all four
                        ' magnitudes through tas_move.
                        If MP_Deceleration(intChoiceAxisNoa(Index)) = MP_Acceleration(intChoiceAxisNoa(Index)) And MP_S_Deceleration(
                                intChoiceAxisNoa(Index)) = MP_S_Acceleration(intChoiceAxisNoa(Index)) Then
                            Call B_8132_start_s_move(intChoiceAxisNoa(Index), OM_Position1(intChoiceAxisNoa(Index)),
                                                     MP_Start_vel(intChoiceAxisNoa(Index)),
                                                     MP_Max_vel(intChoiceAxisNoa(Index)),
                                                     Math.Abs(MP_Acceleration(intChoiceAxisNoa(Index))),
                                                     Math.Abs(MP_S_Acceleration(intChoiceAxisNoa(Index))))
                            Call B_8132_get_command(intChoiceAxisNoa(Index), dpul)
                            Call B_8132_get_position(intChoiceAxisNoa(Index), current_velocity9)
                            If dpul > current_velocity9 Then
                                move_direction(intChoiceAxisNoa(Index)) = 1
                            Else
                                move_direction(intChoiceAxisNoa(Index)) = -1
                            End If
                        Else
                            Call B_8132_start_tas_move(intChoiceAxisNoa(Index), OM_Position1(intChoiceAxisNoa(Index)),
                                                       MP_Start_vel(intChoiceAxisNoa(Index)),
                                                       MP_Max_vel(intChoiceAxisNoa(Index)),
                                                       Math.Abs(MP_Acceleration(intChoiceAxisNoa(Index))),
                                                       Math.Abs(MP_S_Acceleration(intChoiceAxisNoa(Index))),
                                                       Math.Abs(MP_Deceleration(intChoiceAxisNoa(Index))),
                                                       Math.Abs(MP_S_Deceleration(intChoiceAxisNoa(Index))))
                            Call B_8132_get_command(intChoiceAxisNoa(Index), dpul)
                            Call B_8132_get_position(intChoiceAxisNoa(Index), current_velocity9)
                            If dpul > current_velocity9 Then
                                move_direction(intChoiceAxisNoa(Index)) = 1
                            Else
                                move_direction(intChoiceAxisNoa(Index)) = -1
                            End If
                        End If
                    End If
                Else
                    ' Repeat mode starts no motion here. It sets mode 1 for this axis, clears
                    ' switch1 to switch4, and marks the panel busy. The switch flags are not
                    ' indexed, so arming either panel clears them for both.
                    ABSOLUTE_Move_Repeat_Mode(intChoiceAxisNoa(Index)) = 1
                    switch1 = False
                    switch2 = False
                    switch3 = False
                    switch4 = False
                    ' Only this absolute plus-side branch records plus in Thread0_plus or
                    ' Thread1_plus, chosen by panel.
                    If Index = 0 Then
                        Thread0_plus = plus
                    Else
                        Thread1_plus = plus
                    End If
                    ' in_move is indexed by panel (0 or 1), while the mode arrays are indexed by
                    ' card axis number.
                    in_move(Index) = 1
                End If
            ElseIf intSelectedIndexa(Index) = 1 Then
                ' Operation mode 1 on the plus side: relative move by OM_Distance.
                If Repeat_Mode(intChoiceAxisNoa(Index)) = 0 Then
                    ABSOLUTE_Move_Repeat_Mode(intChoiceAxisNoa(Index)) = 0
                    If Curve_Mode(intChoiceAxisNoa(Index)) = 0 Then
                        If MP_Deceleration(intChoiceAxisNoa(Index)) = MP_Acceleration(intChoiceAxisNoa(Index)) Then
                            ' The stored distance is sent unchanged (the *1 does nothing), and
                            ' direction follows its sign. A distance of 500 records +1, while 0 or
                            ' -300 record -1.
                            Call B_8132_start_r_move(intChoiceAxisNoa(Index),
                                                     OM_Distance(intChoiceAxisNoa(Index))*1,
                                                     MP_Start_vel(intChoiceAxisNoa(Index)),
                                                     MP_Max_vel(intChoiceAxisNoa(Index)),
                                                     Math.Abs(MP_Acceleration(intChoiceAxisNoa(Index))))
                            If OM_Distance(intChoiceAxisNoa(Index)) > 0 Then
                                move_direction(intChoiceAxisNoa(Index)) = 1
                            Else
                                move_direction(intChoiceAxisNoa(Index)) = -1
                            End If
                        Else
                            ' Unequal rates use t_move, with acceleration and deceleration passed
                            ' as separate magnitudes.
                            Call B_8132_start_t_move(intChoiceAxisNoa(Index),
                                                     OM_Distance(intChoiceAxisNoa(Index))*1,
                                                     MP_Start_vel(intChoiceAxisNoa(Index)),
                                                     MP_Max_vel(intChoiceAxisNoa(Index)),
                                                     Math.Abs(MP_Acceleration(intChoiceAxisNoa(Index))),
                                                     Math.Abs(MP_Deceleration(intChoiceAxisNoa(Index))))
                            If OM_Distance(intChoiceAxisNoa(Index)) > 0 Then
                                move_direction(intChoiceAxisNoa(Index)) = 1
                            Else
                                move_direction(intChoiceAxisNoa(Index)) = -1
                            End If
                        End If
                    Else
                        ' Relative S-curve moves always use rs_move with only the acceleration and
                        ' S-acceleration magnitudes. The deceleration fields play no part in this
                        ' branch, so no symmetry check is made.
                        Call B_8132_start_rs_move(intChoiceAxisNoa(Index),
                                                  OM_Distance(intChoiceAxisNoa(Index))*1,
                                                  MP_Start_vel(intChoiceAxisNoa(Index)),
                                                  MP_Max_vel(intChoiceAxisNoa(Index)),
                                                  Math.Abs(MP_Acceleration(intChoiceAxisNoa(Index))),
                                                  Math.Abs(MP_S_Acceleration(intChoiceAxisNoa(Index))))
                        If OM_Distance(intChoiceAxisNoa(Index)) > 0 Then
                            move_direction(intChoiceAxisNoa(Index)) = 1
                        Else
                            move_direction(intChoiceAxisNoa(Index)) = -1
                        End If
                    End If
                Else
                    ' Same arming as the absolute plus branch: mode 1, switches cleared, panel
                    ' busy. Thread0_plus and Thread1_plus are not written here.
                    ABSOLUTE_Move_Repeat_Mode(intChoiceAxisNoa(Index)) = 1
                    switch1 = False
                    switch2 = False
                    switch3 = False
                    switch4 = False
                    in_move(Index) = 1
                End If
            End If
        Else
            ' Minus side: this is the same decision tree, but absolute moves target OM_Position2
            ' and relative moves go the negated distance. Armed repeat mode is recorded as 2
            ' instead of 1.
            If intSelectedIndexa(Index) = 0 Then
                If Repeat_Mode(intChoiceAxisNoa(Index)) = 0 Then
                    ABSOLUTE_Move_Repeat_Mode(intChoiceAxisNoa(Index)) = 0
                    If Curve_Mode(intChoiceAxisNoa(Index)) = 0 Then
                        If MP_Deceleration(intChoiceAxisNoa(Index)) = MP_Acceleration(intChoiceAxisNoa(Index)) Then
                            ' Same profile choice as the plus side; only the target array differs.
                            Call B_8132_start_a_move(intChoiceAxisNoa(Index), OM_Position2(intChoiceAxisNoa(Index)),
                                                     MP_Start_vel(intChoiceAxisNoa(Index)),
                                                     MP_Max_vel(intChoiceAxisNoa(Index)),
                                                     Math.Abs(MP_Acceleration(intChoiceAxisNoa(Index))))

                            ' Direction again comes from comparing command with position reading,
                            ' not from which side was pressed.
                            Call B_8132_get_command(intChoiceAxisNoa(Index), dpul)
                            Call B_8132_get_position(intChoiceAxisNoa(Index), current_velocity9)
                            If dpul > current_velocity9 Then
                                move_direction(intChoiceAxisNoa(Index)) = 1
                            Else
                                move_direction(intChoiceAxisNoa(Index)) = -1
                            End If
                        Else
                            Call B_8132_start_ta_move(intChoiceAxisNoa(Index), OM_Position2(intChoiceAxisNoa(Index)),
                                                      MP_Start_vel(intChoiceAxisNoa(Index)),
                                                      MP_Max_vel(intChoiceAxisNoa(Index)),
                                                      Math.Abs(MP_Acceleration(intChoiceAxisNoa(Index))),
                                                      Math.Abs(MP_Deceleration(intChoiceAxisNoa(Index))))
                            Call B_8132_get_command(intChoiceAxisNoa(Index), dpul)
                            Call B_8132_get_position(intChoiceAxisNoa(Index), current_velocity9)
                            If dpul > current_velocity9 Then
                                move_direction(intChoiceAxisNoa(Index)) = 1
                            Else
                                move_direction(intChoiceAxisNoa(Index)) = -1
                            End If
                        End If
                    Else
                        ' Both rate pairs must match for s_move; otherwise tas_move gets all four
                        ' magnitudes.
                        If MP_Deceleration(intChoiceAxisNoa(Index)) = MP_Acceleration(intChoiceAxisNoa(Index)) And MP_S_Deceleration(
                                intChoiceAxisNoa(Index)) = MP_S_Acceleration(intChoiceAxisNoa(Index)) Then
                            Call B_8132_start_s_move(intChoiceAxisNoa(Index), OM_Position2(intChoiceAxisNoa(Index)),
                                                     MP_Start_vel(intChoiceAxisNoa(Index)),
                                                     MP_Max_vel(intChoiceAxisNoa(Index)),
                                                     Math.Abs(MP_Acceleration(intChoiceAxisNoa(Index))),
                                                     Math.Abs(MP_S_Acceleration(intChoiceAxisNoa(Index))))
                            Call B_8132_get_command(intChoiceAxisNoa(Index), dpul)
                            Call B_8132_get_position(intChoiceAxisNoa(Index), current_velocity9)
                            If dpul > current_velocity9 Then
                                move_direction(intChoiceAxisNoa(Index)) = 1
                            Else
                                move_direction(intChoiceAxisNoa(Index)) = -1
                            End If
                        Else
                            Call B_8132_start_tas_move(intChoiceAxisNoa(Index), OM_Position2(intChoiceAxisNoa(Index)),
                                                       MP_Start_vel(intChoiceAxisNoa(Index)),
                                                       MP_Max_vel(intChoiceAxisNoa(Index)),
                                                       Math.Abs(MP_Acceleration(intChoiceAxisNoa(Index))),
                                                       Math.Abs(MP_S_Acceleration(intChoiceAxisNoa(Index))),
                                                       Math.Abs(MP_Deceleration(intChoiceAxisNoa(Index))),
                                                       Math.Abs(MP_S_Deceleration(intChoiceAxisNoa(Index))))
                            Call B_8132_get_command(intChoiceAxisNoa(Index), dpul)
                            Call B_8132_get_position(intChoiceAxisNoa(Index), current_velocity9)
                            If dpul > current_velocity9 Then
                                move_direction(intChoiceAxisNoa(Index)) = 1
                            Else
                                move_direction(intChoiceAxisNoa(Index)) = -1
                            End If
                        End If
                    End If
                Else
                    ' Mode 2 marks repeat armed from the minus side. The switches and in_move are
                    ' handled as on the plus side.
                    ABSOLUTE_Move_Repeat_Mode(intChoiceAxisNoa(Index)) = 2
                    switch1 = False
                    switch2 = False
                    switch3 = False
                    switch4 = False
                    in_move(Index) = 1
                End If
            ElseIf intSelectedIndexa(Index) = 1 Then
                If Repeat_Mode(intChoiceAxisNoa(Index)) = 0 Then
                    ABSOLUTE_Move_Repeat_Mode(intChoiceAxisNoa(Index)) = 0
                    If Curve_Mode(intChoiceAxisNoa(Index)) = 0 Then
                        If MP_Deceleration(intChoiceAxisNoa(Index)) = MP_Acceleration(intChoiceAxisNoa(Index)) Then
                            ' The distance is negated and the recorded direction is the inverse of
                            ' its sign. OM_Distance 500 sends -500 and records -1, -200 sends 200
                            ' and records +1, and 0 sends 0 and records +1.
                            Call B_8132_start_r_move(intChoiceAxisNoa(Index),
                                                     OM_Distance(intChoiceAxisNoa(Index))*-1,
                                                     MP_Start_vel(intChoiceAxisNoa(Index)),
                                                     MP_Max_vel(intChoiceAxisNoa(Index)),
                                                     Math.Abs(MP_Acceleration(intChoiceAxisNoa(Index))))
                            If OM_Distance(intChoiceAxisNoa(Index)) > 0 Then
                                move_direction(intChoiceAxisNoa(Index)) = -1
                            Else
                                move_direction(intChoiceAxisNoa(Index)) = 1
                            End If
                        Else
                            Call B_8132_start_t_move(intChoiceAxisNoa(Index),
                                                     OM_Distance(intChoiceAxisNoa(Index))*-1,
                                                     MP_Start_vel(intChoiceAxisNoa(Index)),
                                                     MP_Max_vel(intChoiceAxisNoa(Index)),
                                                     Math.Abs(MP_Acceleration(intChoiceAxisNoa(Index))),
                                                     Math.Abs(MP_Deceleration(intChoiceAxisNoa(Index))))
                            If OM_Distance(intChoiceAxisNoa(Index)) > 0 Then
                                move_direction(intChoiceAxisNoa(Index)) = -1
                            Else
                                move_direction(intChoiceAxisNoa(Index)) = 1
                            End If
                        End If

                    Else
                        ' As on the plus side, only the acceleration and S-acceleration magnitudes
                        ' reach rs_move.
                        Call B_8132_start_rs_move(intChoiceAxisNoa(Index), OM_Distance(intChoiceAxisNoa(Index))*-1,
                                                  MP_Start_vel(intChoiceAxisNoa(Index)),
                                                  MP_Max_vel(intChoiceAxisNoa(Index)),
                                                  Math.Abs(MP_Acceleration(intChoiceAxisNoa(Index))),
                                                  Math.Abs(MP_S_Acceleration(intChoiceAxisNoa(Index))))
                        If OM_Distance(intChoiceAxisNoa(Index)) > 0 Then
                            move_direction(intChoiceAxisNoa(Index)) = -1
                        Else
                            move_direction(intChoiceAxisNoa(Index)) = 1
                        End If
                    End If
                Else
                    ' Relative minus-side arming also records mode 2 and leaves Thread0_plus and
                    ' Thread1_plus untouched.
                    ABSOLUTE_Move_Repeat_Mode(intChoiceAxisNoa(Index)) = 2
                    switch1 = False
                    switch2 = False
                    switch3 = False
                    switch4 = False
                    in_move(Index) = 1
                End If
            End If
        End If
    End Sub

    ''' <summary>
    ''' Polls the card on each tick: I/O state for both axes, signed speed for the labels and chart,
    ''' command positions, and the end of non-repeat moves. It does nothing unless the card type is
    ''' "PCI-8132", DefInstance.IsLoaded is True and bolInRWData is False.
    ''' </summary>
    Private Sub Timer1_Tick(eventSender As Object, eventArgs As EventArgs) Handles Timer1.Tick
        Dim DIO_DATA As Integer
        Dim DIO_DATA2 As Integer
        Dim current_position2 As Integer
        Dim current_velocity3 As Double
        Dim chart_velocity As Object

        ' Any error from a card call or control update jumps to timeerr, which only clears
        ' timer1go so that later ticks can poll again.
        On Error GoTo timeerr
        If ChoiceCardType <> "PCI-8132" Then Exit Sub

        If DefInstance.IsLoaded = False Then Exit Sub

        If bolInRWData Then Exit Sub
        ' timer1go guards the whole body against reentry. A tick that finds it set is skipped
        ' rather than queued, and both exits below clear it.
        If timer1go = True Then Exit Sub
        timer1go = True

        Call B_8132_get_io_status(intChoiceAxisNo1, DIO_DATA)
        process_io_status1(DIO_DATA)
        Call B_8132_get_io_status(intChoiceAxisNo2, DIO_DATA2)
        process_io_status2(DIO_DATA2)
        Call B_8132_get_current_speed(intChoiceAxisNo1, current_velocity3)
        ' Card speed is multiplied by the direction stratmove stored for this axis. A speed of
        ' 1200 after a minus-side relative move of a positive distance shows as -1200.
        velcityarray(0) = current_velocity3*move_direction(intChoiceAxisNo1)
        Show_Vel_1.Text = CStr(velcityarray(0))
        Call B_8132_get_current_speed(intChoiceAxisNo2, current_velocity3)
        velcityarray(1) = current_velocity3*move_direction(intChoiceAxisNo2)
        Show_Vel_2.Text = CStr(velcityarray(1))

        ' Both signed speeds go to PlotCharts together, through an Object variable and with the
        ' count 2.
        chart_velocity = velcityarray
        DChart1.PlotCharts(chart_velocity, 2)

        ' Command positions are read into an Integer here, while stratmove reads them into a
        ' Double.
        Call B_8132_get_command(intChoiceAxisNo1, current_position2)
        ' Str pads non-negative values with a leading space, so 1500 shows as " 1500".
        Command_Position_1.Text = Str(current_position2)
        Call B_8132_get_command(intChoiceAxisNo2, current_position2)
        Command_Position_2.Text = Str(current_position2) 'Axis Command Position
        If Repeat_Mode_OFF_11.Checked Then
            ' A disabled Frame6 is the condition for this block, and the block itself re-enables
            ' Frame6. It therefore runs once per finished move rather than on every tick. With
            ' repeat on, these controls are left as they are.
            If B_8132_motion_done(intChoiceAxisNo1) <> 0 And Frame6.Enabled = False Then 'if motion done
                Next_Card_1.Enabled = True
                Next_Axis_1.Enabled = True
                Frame6.Enabled = True
                cmd_GO_UP_1.Enabled = True
                cmd_GO_DOWN_1.Enabled = True
                ' Save_Config and Close_Renamed return only when the second panel's frame is also
                ' enabled, meaning neither axis is mid-move.
                If Frame8.Enabled Then
                    Save_Config.Enabled = True
                    Close_Renamed.Enabled = True
                End If
            End If
        End If

        ' Same one-shot re-enable for the second axis, keyed on Frame8. Save_Config and
        ' Close_Renamed are shared, so they come back only once neither axis moves.
        If Repeat_Mode_OFF_2.Checked Then
            If B_8132_motion_done(intChoiceAxisNo2) <> 0 And Frame8.Enabled = False Then 'if motion done
                Next_Card_2.Enabled = True
                Next_Axis_2.Enabled = True
                Frame8.Enabled = True
                cmd_GO_UP_2.Enabled = True
                cmd_GO_DOWN_2.Enabled = True
                If Frame6.Enabled Then
                    Save_Config.Enabled = True
                    Close_Renamed.Enabled = True
                End If
            End If
        End If
        timer1go = False
        Exit Sub
        ' The error path shows no message, so a failing card call leaves the displays at their
        ' last values until a later tick succeeds.
        timeerr:
        timer1go = False
        Exit Sub
    End Sub

    ''' <summary>
    ''' Copies the stored parameters of both chosen axes into the form and labels the panels with
    ''' their card and axis numbers. Each option pair is set from complementary tests on one value,
    ''' so exactly one of the pair is checked: Repeat_Mode 3 checks ON and 0 checks OFF. Setting the
    ''' text boxes raises their TextChanged handlers, which store the values back unless para_flag
    ''' is 1.
    ''' </summary>
    Private Sub DisplayData()
        Repeat_Mode_ON_11.Checked = Repeat_Mode(intChoiceAxisNo1) <> 0
        Repeat_Mode_OFF_11.Checked = (Repeat_Mode(intChoiceAxisNo1) = 0)
        Vel_S_Curve_1.Checked = Curve_Mode(intChoiceAxisNo1) <> 0
        Vel_T_Curve_1.Checked = Curve_Mode(intChoiceAxisNo1) = 0
        grp_SVON_logic_A_0.Checked = SVON_State(intChoiceAxisNo1) <> 0
        grp_SVON_logic_A_1.Checked = SVON_State(intChoiceAxisNo1) = 0
        ' Str gives non-negative numbers a leading space. The handlers still accept that text,
        ' since IsNumeric and CDbl ignore surrounding spaces.
        Distance1.Text = Str(OM_Distance(intChoiceAxisNo1))
        Position1_1.Text = Str(OM_Position1(intChoiceAxisNo1))
        Position1_2.Text = Str(OM_Position2(intChoiceAxisNo1))
        Start_Velocity_1.Text = Str(MP_Start_vel(intChoiceAxisNo1))
        Maximum_Velocity_1.Text = Str(MP_Max_vel(intChoiceAxisNo1))
        T_Acceleration_1.Text = Str(MP_Acceleration(intChoiceAxisNo1))
        T_Deceleration_1.Text = Str(MP_Deceleration(intChoiceAxisNo1))
        S_Acceleration_1.Text = Str(MP_S_Acceleration(intChoiceAxisNo1))
        S_Deceleration_1.Text = Str(MP_S_Deceleration(intChoiceAxisNo1))
        ' MP_Delay is shown divided by 1000, so a stored 2500 appears as " 2.5".
        Move_Delay_1.Text = Str(MP_Delay(intChoiceAxisNo1)/1000)

        ' The S-curve rate boxes are usable only for an S-curve axis. This matches stratmove,
        ' which reads the S rates only when Curve_Mode is nonzero.
        If Curve_Mode(intChoiceAxisNo1) = 0 Then
            S_Deceleration_1.Enabled = False
            S_Acceleration_1.Enabled = False
        Else
            S_Deceleration_1.Enabled = True
            S_Acceleration_1.Enabled = True
        End If

        Repeat_Mode_ON_2.Checked = Repeat_Mode(intChoiceAxisNo2) <> 0
        Repeat_Mode_OFF_2.Checked = (Repeat_Mode(intChoiceAxisNo2) = 0)
        Vel_S_Curve_2.Checked = Curve_Mode(intChoiceAxisNo2) <> 0
        Vel_T_Curve_2.Checked = Curve_Mode(intChoiceAxisNo2) = 0
        grp_SVON_logic_B_0.Checked = SVON_State(intChoiceAxisNo2) <> 0
        grp_SVON_logic_B_1.Checked = SVON_State(intChoiceAxisNo2) = 0
        Distance2.Text = Str(OM_Distance(intChoiceAxisNo2))
        Position2_1.Text = Str(OM_Position1(intChoiceAxisNo2))
        Position2_2.Text = Str(OM_Position2(intChoiceAxisNo2))
        Start_Velocity_2.Text = Str(MP_Start_vel(intChoiceAxisNo2))
        Maximum_Velocity_2.Text = Str(MP_Max_vel(intChoiceAxisNo2))
        T_Acceleration_2.Text = Str(MP_Acceleration(intChoiceAxisNo2))
        T_Deceleration_2.Text = Str(MP_Deceleration(intChoiceAxisNo2))
        S_Acceleration_2.Text = Str(MP_S_Acceleration(intChoiceAxisNo2))
        S_Deceleration_2.Text = Str(MP_S_Deceleration(intChoiceAxisNo2))
        Move_Delay_2.Text = Str(MP_Delay(intChoiceAxisNo2)/1000)

        If Curve_Mode(intChoiceAxisNo2) = 0 Then
            S_Deceleration_2.Enabled = False
            S_Acceleration_2.Enabled = False
        Else
            S_Deceleration_2.Enabled = True
            S_Acceleration_2.Enabled = True
        End If

        ' In this code the card numbers appear only in captions; all parameter arrays are indexed
        ' by axis number alone.
        Frame6.Text = "Card " & CStr(intChoiceCardNo1) & " Axis " & CStr(intChoiceAxisNo1)
        Frame8.Text = "Card " & CStr(intChoiceCardNo2) & " Axis " & CStr(intChoiceAxisNo2)

        Button1.Text = "Axis" & CStr(intChoiceAxisNo1) & " Reset"
        Button2.Text = "Axis" & CStr(intChoiceAxisNo2) & " Reset"
        Label20.Text = "Axis " & CStr(intChoiceAxisNo1) & ":"
        Label21.Text = "Axis " & CStr(intChoiceAxisNo2) & ":"
        Frame9.Text = "Axis " & CStr(intChoiceAxisNo1)
        Frame2.Text = "Axis " & CStr(intChoiceAxisNo2)
    End Sub

    ''' <summary>
    ''' Stores an edited start velocity for the first axis. It acts only while
    ''' DefInstance.IsLoaded is True and para_flag is not 1.
    ''' </summary>
    Private Sub Start_Velocity_1_TextChanged(sender As Object, e As EventArgs) Handles Start_Velocity_1.TextChanged
        If DefInstance.IsLoaded = False Then Exit Sub
        On Error GoTo err
        If para_flag = 1 Then Exit Sub
        ' Non-numeric text, including an empty box, is replaced with the stored value. That
        ' assignment raises TextChanged again, and the second pass finds numeric text and stores
        ' the same value.
        If IsNumeric(Start_Velocity_1.Text) Then
            MP_Start_vel(intChoiceAxisNo1) = CDbl(Start_Velocity_1.Text)
        Else
            Start_Velocity_1.Text = CStr(MP_Start_vel(intChoiceAxisNo1))
        End If
        Exit Sub
        ' Reached when any step above raises, such as a conversion that fails after IsNumeric
        ' accepted the text.
        err:
        MsgBox("Float Number required ")
    End Sub

    ''' <summary>
    ''' Stores an edited maximum velocity for the first axis, then rescales the chart to the larger
    ''' of the two axes' maxima. Boxes at 5000 and 8000 call DChartMaxMin(8000), and equal values
    ''' use the second axis's value.
    ''' </summary>
    Private Sub Maximum_Velocity_1_TextChanged(sender As Object, e As EventArgs) Handles Maximum_Velocity_1.TextChanged
        If DefInstance.IsLoaded = False Then Exit Sub

        On Error GoTo err
        If para_flag = 1 Then Exit Sub
        If IsNumeric(Maximum_Velocity_1.Text) Then
            MP_Max_vel(intChoiceAxisNo1) = CDbl(Maximum_Velocity_1.Text)
        Else
            Maximum_Velocity_1.Text = CStr(MP_Max_vel(intChoiceAxisNo1))
        End If
        ' The comparison reads both text boxes. Text in the second box that CDbl cannot convert
        ' ends in the error message, even though the first value was already stored.
        If CDbl(Maximum_Velocity_1.Text) > CDbl(Maximum_Velocity_2.Text) Then
            DChartMaxMin(MP_Max_vel(intChoiceAxisNo1))
        Else
            DChartMaxMin(MP_Max_vel(intChoiceAxisNo2))
        End If
        Exit Sub
        err:
        MsgBox("Float Number required ")
    End Sub

    Private Sub Distance21_TextChanged(sender As Object, e As EventArgs)
        If DefInstance.IsLoaded = False Then Exit Sub

        On Error GoTo err
        If para_flag = 1 Then Exit Sub
        Exit Sub
        err:
        MsgBox("Float Number required ")
    End Sub

    ''' <summary>
    ''' Stores the edited deceleration for the first axis. stratmove compares it with the
    ''' acceleration to choose between single-rate and two-rate profile calls, so making them differ
    ''' switches the call used.
    ''' </summary>
    Private Sub T_Deceleration_1_TextChanged(sender As Object, e As EventArgs) Handles T_Deceleration_1.TextChanged
        If DefInstance.IsLoaded = False Then Exit Sub

        On Error GoTo err
        If para_flag = 1 Then Exit Sub
        If IsNumeric(T_Deceleration_1.Text) Then
            MP_Deceleration(intChoiceAxisNo1) = CDbl(T_Deceleration_1.Text)
        Else
            T_Deceleration_1.Text = CStr(MP_Deceleration(intChoiceAxisNo1))
        End If
        Exit Sub
        err:
        MsgBox("Float Number required ")
    End Sub

    ''' <summary>
    ''' Stores the edited acceleration for the first axis. A negative entry is kept as typed, and
    ''' stratmove sends its magnitude to the card.
    ''' </summary>
    Private Sub T_Acceleration_1_TextChanged(sender As Object, e As EventArgs) Handles T_Acceleration_1.TextChanged
        If DefInstance.IsLoaded = False Then Exit Sub

        On Error GoTo err
        If para_flag = 1 Then Exit Sub
        If IsNumeric(T_Acceleration_1.Text) Then
            MP_Acceleration(intChoiceAxisNo1) = CDbl(T_Acceleration_1.Text)
        Else
            T_Acceleration_1.Text = CStr(MP_Acceleration(intChoiceAxisNo1))
        End If
        Exit Sub
        err:
        MsgBox("Float Number required ")
    End Sub

    ''' <summary>
    ''' Second-axis counterpart of Start_Velocity_1_TextChanged, writing MP_Start_vel at
    ''' intChoiceAxisNo2 with the same revert on non-numeric text.
    ''' </summary>
    Private Sub Start_Velocity_2_TextChanged(sender As Object, e As EventArgs) Handles Start_Velocity_2.TextChanged
        If DefInstance.IsLoaded = False Then Exit Sub

        On Error GoTo err
        If para_flag = 1 Then Exit Sub
        If IsNumeric(Start_Velocity_2.Text) Then
            MP_Start_vel(intChoiceAxisNo2) = CDbl(Start_Velocity_2.Text)
        Else
            Start_Velocity_2.Text = CStr(MP_Start_vel(intChoiceAxisNo2))
        End If
        Exit Sub
        err:
        MsgBox("Float Number required ")
    End Sub

    ''' <summary>
    ''' Second-axis counterpart of Maximum_Velocity_1_TextChanged with the same chart rescale, so
    ''' editing either box keeps DChartMaxMin at the larger maximum.
    ''' </summary>
    Private Sub Maximum_Velocity_2_TextChanged(sender As Object, e As EventArgs) Handles Maximum_Velocity_2.TextChanged
        If DefInstance.IsLoaded = False Then Exit Sub

        On Error GoTo err
        If para_flag = 1 Then Exit Sub
        If IsNumeric(Maximum_Velocity_2.Text) Then
            MP_Max_vel(intChoiceAxisNo2) = CDbl(Maximum_Velocity_2.Text)
        Else
            Maximum_Velocity_2.Text = CStr(MP_Max_vel(intChoiceAxisNo2))
        End If
        If CDbl(Maximum_Velocity_1.Text) > CDbl(Maximum_Velocity_2.Text) Then
            DChartMaxMin(MP_Max_vel(intChoiceAxisNo1))
        Else
            DChartMaxMin(MP_Max_vel(intChoiceAxisNo2))
        End If
        Exit Sub
        err:
        MsgBox("Float Number required ")
    End Sub

End Class
