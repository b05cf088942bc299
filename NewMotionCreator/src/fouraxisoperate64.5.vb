' Polls a PCI-8164 motion card on a timer for four chosen axes, mirroring each axis's I/O status
' bits onto lamps, its signed speed onto labels and a chart, and its command position onto text
' boxes. The same tick re-enables an axis's control panel once a move with repeat off has
' finished. DisplayData copies the per-axis parameter arrays, indexed by intChoiceAxisNo1 to
' intChoiceAxisNo4, into the controls. The TextChanged and CheckedChanged handlers write edited
' values back into those same arrays unless para_flag is 1. timer1go stops a tick from running
' while another is still in progress, and DefInstance.IsLoaded keeps every handler idle until the
' form is loaded.
Option Strict Off
Option Explicit On
Partial Friend Class fouraxisoperate64
	Inherits System.Windows.Forms.Form


    'Check the state of DI Point of Card 1
    Private Sub Timer1_Tick(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Timer1.Tick

        ' status is reused for the I/O word of each axis in turn, and pulse is reused for each
        ' command position, so each value must be consumed before the next driver call overwrites
        ' it.
        Dim status As Integer
        Dim pulse As Integer
        Dim Current_Vel As Double

        ' Any failure in a driver call or a control update jumps to Errsub, which clears timer1go;
        ' without that, the flag would stay True and the guard below would block every later tick.
        On Error GoTo Errsub
        ' Only the PCI-8164 card type is polled; for any other value of ChoiceCardType the tick
        ' exits without touching the display.
        If ChoiceCardType = "PCI-8164" Then
            ' This handler, like every handler in this form, returns at once unless
            ' DefInstance.IsLoaded is True.
            If Not DefInstance.IsLoaded Then
                Exit Sub
            End If

            ' timer1go acts as a busy flag: it is set here and cleared at the end of the branch or
            ' in Errsub, so a tick that starts while another is still running leaves at once.
            If timer1go Then Exit Sub
            timer1go = True

            'Display DI Point Status Change 
            B_8164_get_io_status(intChoiceAxisNo1, status)

            ' The lamps count from the right under RDY, ALM, +EL, -EL, ORG, ERC, EZ, CMP, SD, INP:
            ' status bit 12 goes to lamp 9, bits 0-2 and 4 to lamps 8-5, bit 11 to lamp 4 and bits 8
            ' and 9 to lamps 1 and 0; EMG (bit 3) and bit 13 have no lamp. The value passed is the
            ' masked bit itself, not 0 or 1. For example, &H10 passes 16 when that bit is set.
            DBoolean5.SetState(8, status And &H1)
            DBoolean5.SetState(7, status And &H2)
            DBoolean5.SetState(6, status And &H4)
            DBoolean5.SetState(5, status And &H10)
            DBoolean5.SetState(1, status And &H100)
            DBoolean5.SetState(0, status And &H200)
            DBoolean5.SetState(4, status And &H800)
            DBoolean5.SetState(9, status And &H1000)

            ' Axes 2 to 4 use the same bit-to-lamp map as axis 1, on DBoolean8, DBoolean9 and
            ' DBoolean10.
            B_8164_get_io_status(intChoiceAxisNo2, status)
            DBoolean8.SetState(8, status And &H1)
            DBoolean8.SetState(7, status And &H2)
            DBoolean8.SetState(6, status And &H4)
            DBoolean8.SetState(5, status And &H10)
            DBoolean8.SetState(1, status And &H100)
            DBoolean8.SetState(0, status And &H200)
            DBoolean8.SetState(4, status And &H800)
            DBoolean8.SetState(9, status And &H1000)

            B_8164_get_io_status(intChoiceAxisNo3, status)
            DBoolean9.SetState(8, status And &H1)
            DBoolean9.SetState(7, status And &H2)
            DBoolean9.SetState(6, status And &H4)
            DBoolean9.SetState(5, status And &H10)
            DBoolean9.SetState(1, status And &H100)
            DBoolean9.SetState(0, status And &H200)
            DBoolean9.SetState(4, status And &H800)
            DBoolean9.SetState(9, status And &H1000)

            B_8164_get_io_status(intChoiceAxisNo4, status)
            DBoolean10.SetState(8, status And &H1)
            DBoolean10.SetState(7, status And &H2)
            DBoolean10.SetState(6, status And &H4)
            DBoolean10.SetState(5, status And &H10)
            DBoolean10.SetState(1, status And &H100)
            DBoolean10.SetState(0, status And &H200)
            DBoolean10.SetState(4, status And &H800)
            DBoolean10.SetState(9, status And &H1000)

            ' The driver speed is multiplied by the axis's move_direction entry to give a signed
            ' value; for example, a direction of -1 with a speed of 5000 stores and shows -5000.
            B_8164_get_current_speed(intChoiceAxisNo1, Current_Vel)
            velcityarray(0) = Current_Vel * move_direction(intChoiceAxisNo1)
            ' Under Option Strict Off the Double is converted implicitly to text for the label.
            Show_Vel_1.Text = velcityarray(0)

            B_8164_get_current_speed(intChoiceAxisNo2, Current_Vel)
            velcityarray(1) = Current_Vel * move_direction(intChoiceAxisNo2)
            Show_Vel_2.Text = velcityarray(1)

            B_8164_get_current_speed(intChoiceAxisNo3, Current_Vel)
            velcityarray(2) = Current_Vel * move_direction(intChoiceAxisNo3)
            Show_Vel_3.Text = velcityarray(2)

            B_8164_get_current_speed(intChoiceAxisNo4, Current_Vel)
            velcityarray(3) = Current_Vel * move_direction(intChoiceAxisNo4)
            Show_Vel_4.Text = velcityarray(3)

            ' Assigning the array to an Object passes the same array reference, so PlotCharts
            ' receives the four values just written, in axis order.
            Dim value As Object = velcityarray

            DChart1.PlotCharts(value, 4)

            B_8164_get_command(intChoiceAxisNo1, pulse)
            ' Str puts a leading space before non-negative numbers, so 1200 shows as " 1200" and
            ' -5 shows as "-5".
            Command_Position_1.Text = Str(pulse)

            B_8164_get_command(intChoiceAxisNo2, pulse)
            Command_Position_2.Text = Str(pulse)

            B_8164_get_command(intChoiceAxisNo3, pulse)
            Command_Position_3.Text = Str(pulse)

            B_8164_get_command(intChoiceAxisNo4, pulse)
            Command_Position_4.Text = Str(pulse)

            ' B_8164_motion_done is queried only when repeat off is checked, because AndAlso
            ' short-circuits. Requiring Frame6 to be disabled makes this block run once per
            ' finished move, since it re-enables Frame6 and later ticks then skip it.
            If Repeat_Mode_OFF_1.Checked = True AndAlso (B_8164_motion_done(intChoiceAxisNo1) = 0 And Frame6.Enabled = False) Then
                Next_Card_1.Enabled = True
                ' For axis 1 the Next_Axis button returns only when operation mode index 0 is
                ' selected, whereas axes 2 to 4 always re-enable their Next_Axis button.
                If cbo_Operation_Mode.SelectedIndex = 0 Then Next_Axis_1.Enabled = True
                Frame6.Enabled = True
                cmd_GO_UP_1.Enabled = True
                cmd_GO_DOWN_1.Enabled = True
                ' cbo_Operation_Mode comes back as soon as any one axis with repeat off finishes;
                ' Save_Config and Close_Renamed only once no other axis moves.
                cbo_Operation_Mode.Enabled = True
                If AllPanelsIdle() Then
                    Save_Config.Enabled = True
                    Close_Renamed.Enabled = True
                End If
            End If

            ' Axis 2 unlocks the same way as axis 1, keyed on Frame8 and Repeat_Mode_OFF_2.
            If Repeat_Mode_OFF_2.Checked = True AndAlso (B_8164_motion_done(intChoiceAxisNo2) = 0 And Frame8.Enabled = False) Then
                Next_Card_2.Enabled = True
                Next_Axis_2.Enabled = True
                Frame8.Enabled = True
                cmd_GO_UP_2.Enabled = True
                cmd_GO_DOWN_2.Enabled = True
                cbo_Operation_Mode.Enabled = True
                If AllPanelsIdle() Then
                    Save_Config.Enabled = True
                    Close_Renamed.Enabled = True
                End If
            End If

            ' Axis 3 unlocks the same way, keyed on Frame10 and Repeat_Mode_OFF_3.
            If Repeat_Mode_OFF_3.Checked = True AndAlso (B_8164_motion_done(intChoiceAxisNo3) = 0 And Frame10.Enabled = False) Then
                Next_Card_3.Enabled = True
                Next_Axis_3.Enabled = True
                Frame10.Enabled = True
                cmd_GO_UP_3.Enabled = True
                cmd_GO_DOWN_3.Enabled = True
                cbo_Operation_Mode.Enabled = True
                If AllPanelsIdle() Then
                    Save_Config.Enabled = True
                    Close_Renamed.Enabled = True
                End If
            End If

            ' Axis 4 unlocks the same way, keyed on Frame12 and Repeat_Mode_OFF_4.
            If Repeat_Mode_OFF_4.Checked = True AndAlso (B_8164_motion_done(intChoiceAxisNo4) = 0 And Frame12.Enabled = False) Then
                Next_Card_4.Enabled = True
                Next_Axis_4.Enabled = True
                Frame12.Enabled = True
                cmd_GO_UP_4.Enabled = True
                cmd_GO_DOWN_4.Enabled = True
                cbo_Operation_Mode.Enabled = True
                If AllPanelsIdle() Then
                    Save_Config.Enabled = True
                    Close_Renamed.Enabled = True
                End If
            End If

            ' The busy flag is cleared only after every display and unlock step for this tick has
            ' run.
            timer1go = False
        Else
            Exit Sub
        End If
        Exit Sub
' The error is dropped without a message; the only recovery is clearing timer1go so that the next
' tick polls again.
Errsub:
        timer1go = False

        Exit Sub

    End Sub

    'Display Parameter
    Private Sub DisplayData()
        ' Each option pair is set from one array value: any nonzero value checks the ON, S-curve
        ' or logic-1 button, and zero checks the other, so exactly one button of each pair ends up
        ' checked. Once the form is loaded, a change to Checked fires the repeat-mode handlers, so
        ' a stored 3 that checks Repeat_Mode_ON_1 is written back as 1.
        Repeat_Mode_ON_1.Checked = (Single_axis_move_repeat_mode(intChoiceAxisNo1) <> 0)
        Repeat_Mode_OFF_1.Checked = (Single_axis_move_repeat_mode(intChoiceAxisNo1) = 0)
        Vel_S_Curve_1.Checked = (Single_axis_move_profile(intChoiceAxisNo1) <> 0)
        Vel_T_Curve_1.Checked = (Single_axis_move_profile(intChoiceAxisNo1) = 0)
        grp_SVON_logic_A_1.Checked = (SVON_logic(intChoiceAxisNo1) <> 0)
        grp_SVON_logic_A_0.Checked = (SVON_logic(intChoiceAxisNo1) = 0)
        ' Setting Text raises the TextChanged handlers, which store the parsed text back into the
        ' arrays unless para_flag is 1 or the IsLoaded guard returns.
        Distance1.Text = Str(Single_axis_move_position_rel(intChoiceAxisNo1))
        Position1_1.Text = Str(Single_axis_move_position_abs1(intChoiceAxisNo1))
        Position1_2.Text = Str(Single_axis_move_position_abs2(intChoiceAxisNo1))
        Start_Velocity_1.Text = Str(Single_axis_move_speed_min(intChoiceAxisNo1))
        Maximum_Velocity_1.Text = Str(Single_axis_move_speed_max(intChoiceAxisNo1))
        T_Acceleration_1.Text = Str(Single_axis_move_time_acc(intChoiceAxisNo1))
        T_Deceleration_1.Text = Str(Single_axis_move_time_dec(intChoiceAxisNo1))
        S_Acceleration_1.Text = Str(Single_axis_move_s_vsacc(intChoiceAxisNo1))
        S_Deceleration_1.Text = Str(Single_axis_move_s_vsdec(intChoiceAxisNo1))
        ' The stored delay is shown divided by 1000; for example, a stored 2500 displays as "
        ' 2.5".
        Move_Delay_1.Text = Str(Single_axis_move_delay(intChoiceAxisNo1) / 1000)
        ' The S-curve fields are editable only for a nonzero profile; a profile of 0 disables
        ' them.
        If Single_axis_move_profile(intChoiceAxisNo1) = 0 Then
            S_Acceleration_1.Enabled = False
            S_Deceleration_1.Enabled = False
        Else
            S_Acceleration_1.Enabled = True
            S_Deceleration_1.Enabled = True
        End If


        ' Axis 2 is filled the same way from the intChoiceAxisNo2 slot, using the grp_SVON_logic_B
        ' pair.
        Repeat_Mode_ON_2.Checked = (Single_axis_move_repeat_mode(intChoiceAxisNo2) <> 0)
        Repeat_Mode_OFF_2.Checked = (Single_axis_move_repeat_mode(intChoiceAxisNo2) = 0)
        Vel_S_Curve_2.Checked = (Single_axis_move_profile(intChoiceAxisNo2) <> 0)
        Vel_T_Curve_2.Checked = (Single_axis_move_profile(intChoiceAxisNo2) = 0)
        grp_SVON_logic_B_1.Checked = (SVON_logic(intChoiceAxisNo2) <> 0)
        grp_SVON_logic_B_0.Checked = (SVON_logic(intChoiceAxisNo2) = 0)
        Distance2.Text = Str(Single_axis_move_position_rel(intChoiceAxisNo2))
        Position2_1.Text = Str(Single_axis_move_position_abs1(intChoiceAxisNo2))
        Position2_2.Text = Str(Single_axis_move_position_abs2(intChoiceAxisNo2))
        Start_Velocity_2.Text = Str(Single_axis_move_speed_min(intChoiceAxisNo2))
        Maximum_Velocity_2.Text = Str(Single_axis_move_speed_max(intChoiceAxisNo2))
        T_Acceleration_2.Text = Str(Single_axis_move_time_acc(intChoiceAxisNo2))
        T_Deceleration_2.Text = Str(Single_axis_move_time_dec(intChoiceAxisNo2))
        S_Acceleration_2.Text = Str(Single_axis_move_s_vsacc(intChoiceAxisNo2))
        S_Deceleration_2.Text = Str(Single_axis_move_s_vsdec(intChoiceAxisNo2))
        Move_Delay_2.Text = Str(Single_axis_move_delay(intChoiceAxisNo2) / 1000)
        If Single_axis_move_profile(intChoiceAxisNo2) = 0 Then
            S_Acceleration_2.Enabled = False
            S_Deceleration_2.Enabled = False
        Else
            S_Acceleration_2.Enabled = True
            S_Deceleration_2.Enabled = True
        End If

        ' Axis 3 is filled from the intChoiceAxisNo3 slot, using the grp_SVON_logic_C pair.
        Repeat_Mode_ON_3.Checked = (Single_axis_move_repeat_mode(intChoiceAxisNo3) <> 0)
        Repeat_Mode_OFF_3.Checked = (Single_axis_move_repeat_mode(intChoiceAxisNo3) = 0)
        Vel_S_Curve_3.Checked = (Single_axis_move_profile(intChoiceAxisNo3) <> 0)
        Vel_T_Curve_3.Checked = (Single_axis_move_profile(intChoiceAxisNo3) = 0)
        grp_SVON_logic_C_1.Checked = (SVON_logic(intChoiceAxisNo3) <> 0)
        grp_SVON_logic_C_0.Checked = (SVON_logic(intChoiceAxisNo3) = 0)
        Distance3.Text = Str(Single_axis_move_position_rel(intChoiceAxisNo3))
        Position3_1.Text = Str(Single_axis_move_position_abs1(intChoiceAxisNo3))
        Position3_2.Text = Str(Single_axis_move_position_abs2(intChoiceAxisNo3))
        Start_Velocity_3.Text = Str(Single_axis_move_speed_min(intChoiceAxisNo3))
        Maximum_Velocity_3.Text = Str(Single_axis_move_speed_max(intChoiceAxisNo3))
        T_Acceleration_3.Text = Str(Single_axis_move_time_acc(intChoiceAxisNo3))
        T_Deceleration_3.Text = Str(Single_axis_move_time_dec(intChoiceAxisNo3))
        S_Acceleration_3.Text = Str(Single_axis_move_s_vsacc(intChoiceAxisNo3))
        S_Deceleration_3.Text = Str(Single_axis_move_s_vsdec(intChoiceAxisNo3))
        Move_Delay_3.Text = Str(Single_axis_move_delay(intChoiceAxisNo3) / 1000)
        If Single_axis_move_profile(intChoiceAxisNo3) = 0 Then
            S_Acceleration_3.Enabled = False
            S_Deceleration_3.Enabled = False
        Else
            S_Acceleration_3.Enabled = True
            S_Deceleration_3.Enabled = True
        End If


        ' Axis 4 is filled from the intChoiceAxisNo4 slot, using the grp_SVON_logic_D pair.
        Repeat_Mode_ON_4.Checked = (Single_axis_move_repeat_mode(intChoiceAxisNo4) <> 0)
        Repeat_Mode_OFF_4.Checked = (Single_axis_move_repeat_mode(intChoiceAxisNo4) = 0)
        Vel_S_Curve_4.Checked = (Single_axis_move_profile(intChoiceAxisNo4) <> 0)
        Vel_T_Curve_4.Checked = (Single_axis_move_profile(intChoiceAxisNo4) = 0)
        grp_SVON_logic_D_1.Checked = (SVON_logic(intChoiceAxisNo4) <> 0)
        grp_SVON_logic_D_0.Checked = (SVON_logic(intChoiceAxisNo4) = 0)
        Distance4.Text = Str(Single_axis_move_position_rel(intChoiceAxisNo4))
        Position4_1.Text = Str(Single_axis_move_position_abs1(intChoiceAxisNo4))
        Position4_2.Text = Str(Single_axis_move_position_abs2(intChoiceAxisNo4))
        Start_Velocity_4.Text = Str(Single_axis_move_speed_min(intChoiceAxisNo4))
        Maximum_Velocity_4.Text = Str(Single_axis_move_speed_max(intChoiceAxisNo4))
        T_Acceleration_4.Text = Str(Single_axis_move_time_acc(intChoiceAxisNo4))
        T_Deceleration_4.Text = Str(Single_axis_move_time_dec(intChoiceAxisNo4))
        S_Acceleration_4.Text = Str(Single_axis_move_s_vsacc(intChoiceAxisNo4))
        S_Deceleration_4.Text = Str(Single_axis_move_s_vsdec(intChoiceAxisNo4))
        Move_Delay_4.Text = Str(Single_axis_move_delay(intChoiceAxisNo4) / 1000)
        If Single_axis_move_profile(intChoiceAxisNo4) = 0 Then
            S_Acceleration_4.Enabled = False
            S_Deceleration_4.Enabled = False
        Else
            S_Acceleration_4.Enabled = True
            S_Deceleration_4.Enabled = True
        End If

        'display all axis label
        Frame6.Text = "Card " & intChoiceCardNo1 & " Axis " & intChoiceAxisNo1
        Frame8.Text = "Card " & intChoiceCardNo2 & " Axis " & intChoiceAxisNo2
        Frame10.Text = "Card " & intChoiceCardNo3 & " Axis " & intChoiceAxisNo3
        Frame12.Text = "Card " & intChoiceCardNo4 & " Axis " & intChoiceAxisNo4

        ' No space follows "Axis" here, so axis 3 gives "Axis3 Reset".
        Button1.Text = "Axis" & intChoiceAxisNo1 & " Reset"
        Button2.Text = "Axis" & intChoiceAxisNo2 & " Reset"
        Button3.Text = "Axis" & intChoiceAxisNo3 & " Reset"
        Button4.Text = "Axis" & intChoiceAxisNo4 & " Reset"

        Label20.Text = "Axis " & intChoiceAxisNo1 & ":"
        Label21.Text = "Axis " & intChoiceAxisNo2 & ":"
        Label94.Text = "Axis " & intChoiceAxisNo3 & ":"
        Label95.Text = "Axis " & intChoiceAxisNo4 & ":"

        Frame9.Text = "Axis " & intChoiceAxisNo1
        Frame2.Text = "Axis " & intChoiceAxisNo2
        Frame4.Text = "Axis " & intChoiceAxisNo3
        Frame5.Text = "Axis " & intChoiceAxisNo4

    End Sub

    'Input Start Velocity of Axis 1
    Private Sub Start_Velocity_1_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Start_Velocity_1.TextChanged
        If Not DefInstance.IsLoaded Then
            Exit Sub
        End If

        On Error GoTo Errsub

        ' Code that fills the boxes itself can set para_flag to 1 first, so that the text it
        ' writes is not copied back into the arrays.
        If para_flag = 1 Then Exit Sub

        ' The text is converted implicitly to the array's element type under Option Strict Off. If
        ' that conversion fails, control jumps to Errsub, which shows the message and leaves the
        ' stored value unchanged.
        Single_axis_move_speed_min(intChoiceAxisNo1) = Start_Velocity_1.Text
        Exit Sub
Errsub:
        MsgBox("Float Number required ")
    End Sub

    'Input Maximum Velocity of Axis 1
    Private Sub Maximum_Velocity_1_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Maximum_Velocity_1.TextChanged
        If Not DefInstance.IsLoaded Then
            Exit Sub
        End If

        On Error GoTo Errsub

        If para_flag = 1 Then Exit Sub

        ' The new maximum is stored before the comparison below. An empty or non-numeric entry in
        ' another axis's box then raises the message but still keeps this axis's new value.
        Single_axis_move_speed_max(intChoiceAxisNo1) = Maximum_Velocity_1.Text

        ' Picks the axis whose maximum-velocity text is largest and passes that axis's stored
        ' maximum to DChartMaxMin. Ties go to the earliest axis: with 5000, 8000, 8000 and 3000
        ' the second branch wins. Axis 4 is chosen only when none of the first three is at least
        ' as large as all the others.
        If CDbl(Maximum_Velocity_1.Text) >= CDbl(Maximum_Velocity_2.Text) And CDbl(Maximum_Velocity_1.Text) >= CDbl(Maximum_Velocity_3.Text) And CDbl(Maximum_Velocity_1.Text) >= CDbl(Maximum_Velocity_4.Text) Then
            DChartMaxMin(Single_axis_move_speed_max(intChoiceAxisNo1))
        ElseIf CDbl(Maximum_Velocity_2.Text) >= CDbl(Maximum_Velocity_1.Text) And CDbl(Maximum_Velocity_2.Text) >= CDbl(Maximum_Velocity_3.Text) And CDbl(Maximum_Velocity_2.Text) >= CDbl(Maximum_Velocity_4.Text) Then
            DChartMaxMin(Single_axis_move_speed_max(intChoiceAxisNo2))
        ElseIf CDbl(Maximum_Velocity_3.Text) >= CDbl(Maximum_Velocity_1.Text) And CDbl(Maximum_Velocity_3.Text) >= CDbl(Maximum_Velocity_2.Text) And CDbl(Maximum_Velocity_3.Text) >= CDbl(Maximum_Velocity_4.Text) Then
            DChartMaxMin(Single_axis_move_speed_max(intChoiceAxisNo3))
        Else
            DChartMaxMin(Single_axis_move_speed_max(intChoiceAxisNo4))
        End If

        Exit Sub
Errsub:
        MsgBox("Float Number required ")
    End Sub


    Private Sub Distance21_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs)
        If Not DefInstance.IsLoaded Then
            Exit Sub
        End If

        On Error GoTo Errsub

        If para_flag = 1 Then Exit Sub

        Exit Sub
Errsub:
        MsgBox("Float Number required ")
    End Sub

    'Input T-Curve Deceleration Time of Axis 1
    Private Sub T_Deceleration_1_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles T_Deceleration_1.TextChanged
        If Not DefInstance.IsLoaded Then
            Exit Sub
        End If

        On Error GoTo Errsub

        If para_flag = 1 Then Exit Sub
        ' The deceleration time for axis 1 is stored through the same implicit conversion and
        ' error path as the velocity inputs.
        Single_axis_move_time_dec(intChoiceAxisNo1) = T_Deceleration_1.Text
        Exit Sub
Errsub:
        MsgBox("Float Number required ")
    End Sub

    'Input T-Curve Acceleration Time of Axis 1
    Private Sub T_Acceleration_1_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles T_Acceleration_1.TextChanged
        If Not DefInstance.IsLoaded Then
            Exit Sub
        End If

        On Error GoTo Errsub

        If para_flag = 1 Then Exit Sub
        ' The acceleration time for axis 1 is stored the same way; a failed conversion shows the
        ' message and leaves the old value in place.
        Single_axis_move_time_acc(intChoiceAxisNo1) = T_Acceleration_1.Text
        Exit Sub
Errsub:
        MsgBox("Float Number required ")
    End Sub

    'Select Repeat Mode OFF of Axis 1
    Private Sub Repeat_Mode_OFF_1_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Repeat_Mode_OFF_1.CheckedChanged
        If Not DefInstance.IsLoaded Then
            Exit Sub
        End If
        ' sender is late-bound under Option Strict Off. Only the button that becomes checked
        ' writes a value, so the unchecking event of its partner changes nothing and the array
        ' ends up holding 0 or 1.
        If sender.Checked Then
            Single_axis_move_repeat_mode(intChoiceAxisNo1) = 0
        End If
    End Sub

    'Select Repeat Mode ON of Axis 1
    Private Sub Repeat_Mode_ON_1_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Repeat_Mode_ON_1.CheckedChanged
        If Not DefInstance.IsLoaded Then
            Exit Sub
        End If
        If sender.Checked Then
            ' This writes 1 whenever ON becomes checked, whatever nonzero value was stored before.
            Single_axis_move_repeat_mode(intChoiceAxisNo1) = 1
        End If
    End Sub

    'Input T-Curve Deceleration Time of Axis 2
    Private Sub T_Deceleration_2_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs)
        If Not DefInstance.IsLoaded Then
            Exit Sub
        End If

        On Error GoTo Errsub

        If para_flag = 1 Then Exit Sub
        ' The text is written into the intChoiceAxisNo2 slot, not the axis 1 slot, with the same
        ' para_flag guard and conversion-error message as the other inputs.
        Single_axis_move_time_dec(intChoiceAxisNo2) = T_Deceleration_2.Text
        Exit Sub
Errsub:
        MsgBox("Float Number required ")
    End Sub

End Class
