' Polls a PCI-8158 motion card on each timer tick for the four axes held in intChoiceAxisNo1 to
' intChoiceAxisNo4. Each tick mirrors every axis's fifteen IO status bits into an indicator
' control, its signed speed into a text box and a shared chart, and its command position into a
' text box. Per-axis settings are kept in shared arrays indexed by axis number. DisplayData copies
' these arrays into the four panels, and the TextChanged handlers write edits back, ignoring them
' while IsLoaded is 0 or para_flag is 1. When a slot's repeat mode is off and B_8158_motion_done
' returns 0, the tick unlocks that slot's disabled panel.
Partial Friend Class fouraxisoperate58
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Returns early unless the card type is "PCI-8158", the form is loaded, no data read or write
    ''' is in progress and no tick is already running. After that it reads IO, speed and command
    ''' position for the four slots in the same order every time. It finishes by unlocking any panel
    ''' whose conditions are met.
    ''' </summary>
    Private Sub Timer1_Tick(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Timer1.Tick
        Dim I As Long
        Dim Axis_IO0, Axis_IO1, Axis_IO2, Axis_IO3, Axis_IO4, Axis_IO5, Axis_IO6, Axis_IO7 As Integer
        Dim Axis_IO8, Axis_IO9, Axis_IO10, Axis_IO11, Axis_IO12, Axis_IO13, Axis_IO14 As Integer
        Dim Axis_Vel As Double

        ' The error label clears timer1go, so a driver or control failure skips the rest of this
        ' tick without blocking later ticks.
        On Error GoTo err_Timer1_Tick
        If ChoiceCardType <> "PCI-8158" Then Exit Sub
        If IsLoaded = 0 Then Exit Sub
        If bolInRWData = True Then Exit Sub
        ' timer1go marks a tick in progress. Both the normal end and the error label clear it; if
        ' either path left it True, every later tick would exit here.
        If timer1go = True Then Exit Sub
        timer1go = True

        'read IO status
        PCI_8158.B_8158_get_io_status(intChoiceAxisNo1, I)
        ' Each mask keeps one bit, so the result is 0 or the bit's own value, not 0 or 1. For
        ' example, I = 5 gives Axis_IO0 = 1, Axis_IO1 = 0 and Axis_IO2 = 4. Bits above bit 14 are
        ' never read.
        Axis_IO0 = I And 1
        Axis_IO1 = I And 2
        Axis_IO2 = I And 4
        Axis_IO3 = I And 8
        Axis_IO4 = I And 16
        Axis_IO5 = I And 32
        Axis_IO6 = I And 64
        Axis_IO7 = I And 128
        Axis_IO8 = I And 256
        Axis_IO9 = I And 512
        Axis_IO10 = I And 1024
        Axis_IO11 = I And 2048
        Axis_IO12 = I And 4096
        Axis_IO13 = I And 8192
        Axis_IO14 = I And 16384

        ' The order is reversed: bit 0 goes to index 14 and bit 14 to index 0, so the highest bit
        ' fills the first indicator position.
        DBoolean5.SetState(14, Axis_IO0)
        DBoolean5.SetState(13, Axis_IO1)
        DBoolean5.SetState(12, Axis_IO2)
        DBoolean5.SetState(11, Axis_IO3)
        DBoolean5.SetState(10, Axis_IO4)
        DBoolean5.SetState(9, Axis_IO5)
        DBoolean5.SetState(8, Axis_IO6)
        DBoolean5.SetState(7, Axis_IO7)
        DBoolean5.SetState(6, Axis_IO8)
        DBoolean5.SetState(5, Axis_IO9)
        DBoolean5.SetState(4, Axis_IO10)
        DBoolean5.SetState(3, Axis_IO11)
        DBoolean5.SetState(2, Axis_IO12)
        DBoolean5.SetState(1, Axis_IO13)
        DBoolean5.SetState(0, Axis_IO14)

        ' Same decoding and reversed mapping for slot 2, written to DBoolean8.
        PCI_8158.B_8158_get_io_status(intChoiceAxisNo2, I)
        Axis_IO0 = I And 1
        Axis_IO1 = I And 2
        Axis_IO2 = I And 4
        Axis_IO3 = I And 8
        Axis_IO4 = I And 16
        Axis_IO5 = I And 32
        Axis_IO6 = I And 64
        Axis_IO7 = I And 128
        Axis_IO8 = I And 256
        Axis_IO9 = I And 512
        Axis_IO10 = I And 1024
        Axis_IO11 = I And 2048
        Axis_IO12 = I And 4096
        Axis_IO13 = I And 8192
        Axis_IO14 = I And 16384
        DBoolean8.SetState(14, Axis_IO0)
        DBoolean8.SetState(13, Axis_IO1)
        DBoolean8.SetState(12, Axis_IO2)
        DBoolean8.SetState(11, Axis_IO3)
        DBoolean8.SetState(10, Axis_IO4)
        DBoolean8.SetState(9, Axis_IO5)
        DBoolean8.SetState(8, Axis_IO6)
        DBoolean8.SetState(7, Axis_IO7)
        DBoolean8.SetState(6, Axis_IO8)
        DBoolean8.SetState(5, Axis_IO9)
        DBoolean8.SetState(4, Axis_IO10)
        DBoolean8.SetState(3, Axis_IO11)
        DBoolean8.SetState(2, Axis_IO12)
        DBoolean8.SetState(1, Axis_IO13)
        DBoolean8.SetState(0, Axis_IO14)

        PCI_8158.B_8158_get_io_status(intChoiceAxisNo3, I)
        ' Hex masks carry the same values as the decimal ones used for the other slots, for
        ' example &H10 = 16 and &H4000 = 16384.
        Axis_IO0 = I And &H1
        Axis_IO1 = I And &H2
        Axis_IO2 = I And &H4
        Axis_IO3 = I And &H8
        Axis_IO4 = I And &H10
        Axis_IO5 = I And &H20
        Axis_IO6 = I And &H40
        Axis_IO7 = I And &H80
        Axis_IO8 = I And &H100
        Axis_IO9 = I And &H200
        Axis_IO10 = I And &H400
        Axis_IO11 = I And &H800
        Axis_IO12 = I And &H1000
        Axis_IO13 = I And &H2000
        Axis_IO14 = I And &H4000
        DBoolean9.SetState(14, Axis_IO0)
        DBoolean9.SetState(13, Axis_IO1)
        DBoolean9.SetState(12, Axis_IO2)
        DBoolean9.SetState(11, Axis_IO3)
        DBoolean9.SetState(10, Axis_IO4)
        DBoolean9.SetState(9, Axis_IO5)
        DBoolean9.SetState(8, Axis_IO6)
        DBoolean9.SetState(7, Axis_IO7)
        DBoolean9.SetState(6, Axis_IO8)
        DBoolean9.SetState(5, Axis_IO9)
        DBoolean9.SetState(4, Axis_IO10)
        DBoolean9.SetState(3, Axis_IO11)
        DBoolean9.SetState(2, Axis_IO12)
        DBoolean9.SetState(1, Axis_IO13)
        DBoolean9.SetState(0, Axis_IO14)

        ' Same decoding and reversed mapping for slot 4, written to DBoolean10.
        PCI_8158.B_8158_get_io_status(intChoiceAxisNo4, I)
        Axis_IO0 = I And 1
        Axis_IO1 = I And 2
        Axis_IO2 = I And 4
        Axis_IO3 = I And 8
        Axis_IO4 = I And 16
        Axis_IO5 = I And 32
        Axis_IO6 = I And 64
        Axis_IO7 = I And 128
        Axis_IO8 = I And 256
        Axis_IO9 = I And 512
        Axis_IO10 = I And 1024
        Axis_IO11 = I And 2048
        Axis_IO12 = I And 4096
        Axis_IO13 = I And 8192
        Axis_IO14 = I And 16384

        DBoolean10.SetState(14, Axis_IO0)
        DBoolean10.SetState(13, Axis_IO1)
        DBoolean10.SetState(12, Axis_IO2)
        DBoolean10.SetState(11, Axis_IO3)
        DBoolean10.SetState(10, Axis_IO4)
        DBoolean10.SetState(9, Axis_IO5)
        DBoolean10.SetState(8, Axis_IO6)
        DBoolean10.SetState(7, Axis_IO7)
        DBoolean10.SetState(6, Axis_IO8)
        DBoolean10.SetState(5, Axis_IO9)
        DBoolean10.SetState(4, Axis_IO10)
        DBoolean10.SetState(3, Axis_IO11)
        DBoolean10.SetState(2, Axis_IO12)
        DBoolean10.SetState(1, Axis_IO13)
        DBoolean10.SetState(0, Axis_IO14)

        ' The raw speed is multiplied by that axis's move_direction entry to give it a sign. For
        ' example, a speed of 2000 with a direction of -1 stores -2000. velcityarray keeps slots 1
        ' to 4 at indexes 0 to 3 for the chart call below.
        PCI_8158.B_8158_get_current_speed(intChoiceAxisNo1, Axis_Vel)
        velcityarray(0) = Axis_Vel * CDbl(move_direction(intChoiceAxisNo1))
        Show_Vel_1.Text = CStr(velcityarray(0))
        PCI_8158.B_8158_get_current_speed(intChoiceAxisNo2, Axis_Vel)
        velcityarray(1) = Axis_Vel * CDbl(move_direction(intChoiceAxisNo2))
        Show_Vel_2.Text = CStr(velcityarray(1))
        PCI_8158.B_8158_get_current_speed(intChoiceAxisNo3, Axis_Vel)
        velcityarray(2) = Axis_Vel * CDbl(move_direction(intChoiceAxisNo3))
        Show_Vel_3.Text = CStr(velcityarray(2))
        PCI_8158.B_8158_get_current_speed(intChoiceAxisNo4, Axis_Vel)
        velcityarray(3) = Axis_Vel * CDbl(move_direction(intChoiceAxisNo4))
        Show_Vel_4.Text = CStr(velcityarray(3))

        ' Plots all four signed speeds at once, so every slot's velcityarray entry must already
        ' hold this tick's value.
        DChart1.PlotCharts(velcityarray, 4)

        ' Str reserves a leading space for the sign, so 100 shows as " 100" and -100 as "-100".
        PCI_8158.B_8158_get_command(intChoiceAxisNo1, I)
        Command_Position_1.Text = Str(I)

        PCI_8158.B_8158_get_command(intChoiceAxisNo2, I)
        Command_Position_2.Text = Str(I)

        PCI_8158.B_8158_get_command(intChoiceAxisNo3, I)
        Command_Position_3.Text = Str(I)

        PCI_8158.B_8158_get_command(intChoiceAxisNo4, I)
        Command_Position_4.Text = Str(I)


        ' VB's And does not short-circuit, so B_8158_motion_done is called on every tick even when
        ' repeat mode is on. Frame6.Enabled = False is the lock marker: setting it back to True
        ' makes this condition fail on later ticks, so the unlock runs once per locked move.
        If Repeat_Mode_OFF_1.Checked = True And PCI_8158.B_8158_motion_done(intChoiceAxisNo1) = 0 And Frame6.Enabled = False Then
            Next_Card_1.Enabled = True
            Next_Axis_1.Enabled = True
            Frame6.Enabled = True
            cmd_GO_UP_1.Enabled = True
            cmd_GO_DOWN_1.Enabled = True
            ' Save_Config and Close_Renamed are shared by all four slots, so they come back only
            ' once no slot moves.
            If AllPanelsIdle() Then
                Save_Config.Enabled = True
                Close_Renamed.Enabled = True
            End If
        End If

        ' Same unlock rule for slot 2, keyed on Frame8.
        If Repeat_Mode_OFF_2.Checked = True And PCI_8158.B_8158_motion_done(intChoiceAxisNo2) = 0 And Frame8.Enabled = False Then
            Next_Card_2.Enabled = True
            Next_Axis_2.Enabled = True
            Frame8.Enabled = True
            cmd_GO_UP_2.Enabled = True
            cmd_GO_DOWN_2.Enabled = True
            If AllPanelsIdle() Then
                Save_Config.Enabled = True
                Close_Renamed.Enabled = True
            End If
        End If
        ' Same unlock rule for slot 3, keyed on Frame10.
        If Repeat_Mode_OFF_3.Checked = True And PCI_8158.B_8158_motion_done(intChoiceAxisNo3) = 0 And Frame10.Enabled = False Then
            Next_Card_3.Enabled = True
            Next_Axis_3.Enabled = True
            Frame10.Enabled = True
            cmd_GO_UP_3.Enabled = True
            cmd_GO_DOWN_3.Enabled = True
            If AllPanelsIdle() Then
                Save_Config.Enabled = True
                Close_Renamed.Enabled = True
            End If
        End If
        ' Same unlock rule for slot 4, keyed on Frame12.
        If Repeat_Mode_OFF_4.Checked = True And PCI_8158.B_8158_motion_done(intChoiceAxisNo4) = 0 And Frame12.Enabled = False Then
            Next_Card_4.Enabled = True
            Next_Axis_4.Enabled = True
            Frame12.Enabled = True
            cmd_GO_UP_4.Enabled = True
            cmd_GO_DOWN_4.Enabled = True
            If AllPanelsIdle() Then
                Save_Config.Enabled = True
                Close_Renamed.Enabled = True
            End If
        End If
        timer1go = False


        Exit Sub
' Reached on any runtime error in the tick. Controls already updated keep this tick's values, and
' the rest keep the previous tick's values.
err_Timer1_Tick:
        timer1go = False
    End Sub

    ''' <summary>
    ''' Fills all four parameter panels from the shared per-axis arrays, using each slot's current
    ''' axis number as the index. It then retitles the frames, reset buttons and labels with those
    ''' axis numbers, so it must run again whenever a slot's card or axis changes.
    ''' </summary>
    Private Sub DisplayData()


        ' A stored repeat mode of 0 selects OFF; any other value selects ON. The Tick handler
        ' reads this radio to decide whether to unlock the panel.
        If Single_axis_move_repeat_mode(intChoiceAxisNo1) = 0 Then
            Repeat_Mode_ON_1.Checked = False
            Repeat_Mode_OFF_1.Checked = True
        Else
            Repeat_Mode_ON_1.Checked = True
            Repeat_Mode_OFF_1.Checked = False
        End If
        ' A profile of 0 selects the T curve; any nonzero value selects the S curve.
        If Single_axis_move_profile(intChoiceAxisNo1) = 0 Then
            Vel_S_Curve_1.Checked = False
            Vel_T_Curve_1.Checked = True
        Else
            Vel_S_Curve_1.Checked = True
            Vel_T_Curve_1.Checked = False
        End If
        ' An SVON_logic of 0 checks the _0 radio button; any other value checks the _1 button.
        If SVON_logic(intChoiceAxisNo1) = 0 Then
            grp_SVON_logic_A_1.Checked = False
            grp_SVON_logic_A_0.Checked = True
        Else
            grp_SVON_logic_A_1.Checked = True
            grp_SVON_logic_A_0.Checked = False
        End If

        Distance1.Text = Str(Single_axis_move_position_rel(intChoiceAxisNo1))
        Position1_1.Text = Str(Single_axis_move_position_abs1(intChoiceAxisNo1))
        Position1_2.Text = Str(Single_axis_move_position_abs2(intChoiceAxisNo1))
        Start_Velocity_1.Text = Str(Single_axis_move_speed_min(intChoiceAxisNo1))
        Maximum_Velocity_1.Text = Str(Single_axis_move_speed_max(intChoiceAxisNo1))
        T_Acceleration_1.Text = Str(Single_axis_move_time_acc(intChoiceAxisNo1))
        T_Deceleration_1.Text = Str(Single_axis_move_time_dec(intChoiceAxisNo1))
        S_Acceleration_1.Text = Str(Single_axis_move_s_vsacc(intChoiceAxisNo1))
        S_Deceleration_1.Text = Str(Single_axis_move_s_vsdec(intChoiceAxisNo1))

        ' The stored delay is divided by 1000 for display. For example, a stored 2500 shows as "
        ' 2.5".
        Move_Delay_1.Text = Str(Single_axis_move_delay(intChoiceAxisNo1) / 1000)

        ' The S-curve boxes are usable only when the profile is nonzero, matching the curve radios
        ' set above.
        If Single_axis_move_profile(intChoiceAxisNo1) = 0 Then
            S_Acceleration_1.Enabled = False
            S_Deceleration_1.Enabled = False
        Else
            S_Acceleration_1.Enabled = True
            S_Deceleration_1.Enabled = True
        End If


        ' Slot 2 repeats the slot 1 mapping with the _2 and _B controls.
        If Single_axis_move_repeat_mode(intChoiceAxisNo2) = 0 Then
            Repeat_Mode_ON_2.Checked = False
            Repeat_Mode_OFF_2.Checked = True
        Else
            Repeat_Mode_ON_2.Checked = True
            Repeat_Mode_OFF_2.Checked = False
        End If
        If Single_axis_move_profile(intChoiceAxisNo2) = 0 Then
            Vel_S_Curve_2.Checked = False
            Vel_T_Curve_2.Checked = True
        Else
            Vel_S_Curve_2.Checked = True
            Vel_T_Curve_2.Checked = False
        End If
        If SVON_logic(intChoiceAxisNo2) = 0 Then
            grp_SVON_logic_B_1.Checked = False
            grp_SVON_logic_B_0.Checked = True
        Else
            grp_SVON_logic_B_1.Checked = True
            grp_SVON_logic_B_0.Checked = False
        End If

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


        ' Slot 3 repeats the same mapping with the _3 and _C controls.
        If Single_axis_move_repeat_mode(intChoiceAxisNo3) = 0 Then
            Repeat_Mode_ON_3.Checked = False
            Repeat_Mode_OFF_3.Checked = True
        Else
            Repeat_Mode_ON_3.Checked = True
            Repeat_Mode_OFF_3.Checked = False
        End If
        If Single_axis_move_profile(intChoiceAxisNo3) = 0 Then
            Vel_S_Curve_3.Checked = False
            Vel_T_Curve_3.Checked = True
        Else
            Vel_S_Curve_3.Checked = True
            Vel_T_Curve_3.Checked = False
        End If
        If SVON_logic(intChoiceAxisNo3) = 0 Then
            grp_SVON_logic_C_1.Checked = False
            grp_SVON_logic_C_0.Checked = True
        Else
            grp_SVON_logic_C_1.Checked = True
            grp_SVON_logic_C_0.Checked = False
        End If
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


        ' Slot 4 repeats the same mapping with the _4 and _D controls.
        If Single_axis_move_repeat_mode(intChoiceAxisNo4) = 0 Then
            Repeat_Mode_ON_4.Checked = False
            Repeat_Mode_OFF_4.Checked = True
        Else
            Repeat_Mode_ON_4.Checked = True
            Repeat_Mode_OFF_4.Checked = False
        End If

        If Single_axis_move_profile(intChoiceAxisNo4) = 0 Then
            Vel_S_Curve_4.Checked = False
            Vel_T_Curve_4.Checked = True
        Else
            Vel_S_Curve_4.Checked = True
            Vel_T_Curve_4.Checked = False
        End If
        If SVON_logic(intChoiceAxisNo4) = 0 Then
            grp_SVON_logic_D_1.Checked = False
            grp_SVON_logic_D_0.Checked = True
        Else
            grp_SVON_logic_D_1.Checked = True
            grp_SVON_logic_D_0.Checked = False
        End If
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

        ' Frame captions show both card and axis numbers. The reset buttons, labels and smaller
        ' frames below show only the axis number.
        Frame6.Text = "Card " & intChoiceCardNo1 & " Axis " & intChoiceAxisNo1
        Frame8.Text = "Card " & intChoiceCardNo2 & " Axis " & intChoiceAxisNo2
        Frame10.Text = "Card " & intChoiceCardNo3 & " Axis " & intChoiceAxisNo3
        Frame12.Text = "Card " & intChoiceCardNo4 & " Axis " & intChoiceAxisNo4


        Button1.Text = "Axis" & intChoiceAxisNo1 & " Reset"
        Button2.Text = "Axis" & intChoiceAxisNo2 & " Reset"
        Button3.Text = "Axis" & intChoiceAxisNo3 & " Reset"
        Button4.Text = "Axis" & intChoiceAxisNo4 & " Reset"

        Label20.Text = "Axis " & intChoiceAxisNo1 & ":"
        Label21.Text = "Axis " & intChoiceAxisNo2 & ":"
        Label110.Text = "Axis " & intChoiceAxisNo3 & ":"
        Label112.Text = "Axis " & intChoiceAxisNo4 & ":"
        Frame9.Text = "Axis " & intChoiceAxisNo1
        Frame2.Text = "Axis " & intChoiceAxisNo2
        Frame4.Text = "Axis " & intChoiceAxisNo3
        Frame5.Text = "Axis " & intChoiceAxisNo4
    End Sub


    ''' <summary>
    ''' Stores an edited start velocity for slot 1. Input is ignored until IsLoaded is
    ''' nonzero and while para_flag is 1.
    ''' </summary>
    Private Sub Start_Velocity_1_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Start_Velocity_1.TextChanged
        ' The IsLoaded check runs before On Error is set, so changes during form setup return
        ' without ever reaching the message box.
        If IsLoaded = 0 Then Exit Sub
        On Error GoTo err_Start_Velocity1
        If (para_flag = 1) Then Exit Sub
        ' Non-numeric text is replaced with the stored value. That assignment raises TextChanged
        ' again, which then finds numeric text and stores the same value back.
        If IsNumeric(Start_Velocity_1.Text) Then
            Single_axis_move_speed_min(intChoiceAxisNo1) = CDbl(Start_Velocity_1.Text)
        Else
            Start_Velocity_1.Text = Single_axis_move_speed_min(intChoiceAxisNo1)
        End If
        Exit Sub
' Any conversion or assignment failure above ends here with a message, and the stored value keeps
' its previous contents.
err_Start_Velocity1:
        MsgBox("Float Number required ")
    End Sub

    ''' <summary>
    ''' Stores the edited maximum velocity for slot 1, then rescales the chart to the largest
    ''' maximum velocity among the four slots.
    ''' </summary>
    Private Sub Maximum_Velocity_1_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Maximum_Velocity_1.TextChanged
        If IsLoaded = 0 Then Exit Sub
        On Error GoTo err_Maximum_Velocity1
        If para_flag = 1 Then Exit Sub
        If IsNumeric(Maximum_Velocity_1.Text) Then
            Single_axis_move_speed_max(intChoiceAxisNo1) = CDbl(Maximum_Velocity_1.Text)
        Else
            Maximum_Velocity_1.Text = Single_axis_move_speed_max(intChoiceAxisNo1)
        End If
        ' Compares the four box texts and passes the winning slot's stored maximum to
        ' DChartMaxMin. Because the tests use >=, ties go to the earliest slot. For example, 100,
        ' 300, 300 and 50 select slot 2. If any of the four boxes holds non-numeric text, CDbl
        ' raises an error and the message box below appears.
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

' This message is also shown when another slot's box, not this one, fails the CDbl conversion in
' the comparison.
err_Maximum_Velocity1:
        MsgBox("Float Number required ")
    End Sub

    Private Sub Distance21_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)
        If IsLoaded = 0 Then Exit Sub
        On Error GoTo err_Distance_1
        If (para_flag = 1) Then Exit Sub

        Exit Sub
err_Distance_1:
        MsgBox("Float Number required ")
    End Sub

    ''' <summary>
    ''' Same store-or-restore pattern as the start velocity handler, writing slot 1's deceleration
    ''' time.
    ''' </summary>
    Private Sub T_Deceleration_1_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles T_Deceleration_1.TextChanged
        If IsLoaded = 0 Then Exit Sub
        On Error GoTo err_T_Deceleration1
        If (para_flag = 1) Then Exit Sub
        If IsNumeric(T_Deceleration_1.Text) Then
            Single_axis_move_time_dec(intChoiceAxisNo1) = CDbl(T_Deceleration_1.Text)
        Else
            T_Deceleration_1.Text = Single_axis_move_time_dec(intChoiceAxisNo1)
        End If
        Exit Sub
err_T_Deceleration1:
        MsgBox("Float Number required ")
    End Sub

    ''' <summary>
    ''' Same store-or-restore pattern, writing slot 1's acceleration time. Non-numeric text is
    ''' overwritten with the stored value, which raises this handler once more.
    ''' </summary>
    Private Sub T_Acceleration_1_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles T_Acceleration_1.TextChanged
        If IsLoaded = 0 Then Exit Sub
        On Error GoTo err_T_Acceleration1
        If (para_flag = 1) Then Exit Sub
        If IsNumeric(T_Acceleration_1.Text) Then
            Single_axis_move_time_acc(intChoiceAxisNo1) = CDbl(T_Acceleration_1.Text)
        Else
            T_Acceleration_1.Text = Single_axis_move_time_acc(intChoiceAxisNo1)
        End If
        Exit Sub
err_T_Acceleration1:
        MsgBox("Float Number required ")
    End Sub


End Class
