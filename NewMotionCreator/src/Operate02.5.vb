Option Strict Off
Option Explicit On
Imports System.Threading

Partial Friend Class Operate02
    Inherits System.Windows.Forms.Form
    ' Direction of the last move per axis (1 forward, -1 backward, 0 none); Velocity02 signs the plotted speed with it.
    Public move_direction(32) As Integer
    ' Button of DBoolean2 that started the repeat run (1 forward / Position1, 0 backward / Position2).
    Dim Thread0_plus As Integer

    ''' <summary>
    ''' Handles the operation-mode buttons. Button state 1 turns DBoolean2 into live move buttons.
    ''' Any other state greys them back to an indicator and returns before any mode is read. The
    ''' mode is stored per axis in Single_axis_move_mode(intChoiceAxisNo).
    ''' </summary>
    Private Sub DBoolean1_ButtonClick(ByVal sender As System.Object, ByVal e As AxBelbeLia._DDBooleanEvents_ButtonClickEvent) Handles DBoolean1.ButtonClick
        If Not DefInstance.IsLoaded Then Exit Sub
        ' para_flag is 1 while DisplayData fills the form, so clicks raised by that refresh are
        ' ignored.
        If para_flag = 1 Then Exit Sub
        '** Select operation mode
        If (e.state = 1) Then
            DBoolean2.ControlMode = BelbeLia.enumCtrlMode.dbControl
            DBoolean2.BackColor = System.Drawing.ColorTranslator.FromOle(&HFF8080)
            DBoolean2.TopColor = System.Drawing.ColorTranslator.FromOle(&HFFC0C0)
        Else
            DBoolean2.ControlMode = BelbeLia.enumCtrlMode.dbIndicator
            DBoolean2.BackColor = System.Drawing.ColorTranslator.FromOle(&HC0C0C0)
            DBoolean2.TopColor = System.Drawing.ColorTranslator.FromOle(&HC0C0C0)
            Exit Sub
        End If
        ' Buttons above 4 still change DBoolean2's look but never change the mode.
        If (e.buttonNo > 4) Then Exit Sub
        Dim bo0, bo1, bo2, bo3, bo4 As Boolean
        bo0 = DBoolean1.GetState(0)
        bo1 = DBoolean1.GetState(1)
        bo2 = DBoolean1.GetState(2)
        bo3 = DBoolean1.GetState(3)
        bo4 = DBoolean1.GetState(4)
        ' Mode codes: home 4, pulser 3, continuous 2, relative 1, absolute 0 (button k is mode 4 - k).
        If (bo0 And (Not bo1) And (Not bo2) And (Not bo3) And (Not bo4)) Then
            ' A mode is set only when exactly one of the five buttons is down. If none or several
            ' are down, the previous mode and labels stay.
            CMD_Speed_Profile.Enabled = False
            Play_Key2.Text = "Home Move"
            Play_Key1.Text = "Home Move"
            Single_axis_move_mode(intChoiceAxisNo) = 4
            ' ShowDialog blocks this handler until the home dialog closes. Its Text3 is read later
            ' by Start_Move for a home search.
            HomeMove02.DefInstance.ShowDialog()
        ElseIf ((Not bo0) And (bo1) And (Not bo2) And (Not bo3) And (Not bo4)) Then
            CMD_Speed_Profile.Enabled = False
            Single_axis_move_mode(intChoiceAxisNo) = 3
            MPconfig02.DefInstance.ShowDialog()
        ElseIf ((Not bo0) And (Not bo1) And (bo2) And (Not bo3) And (Not bo4)) Then
            CMD_Speed_Profile.Enabled = False
            Single_axis_move_mode(intChoiceAxisNo) = 2
            Play_Key2.Text = "Backward Move"
            Play_Key1.Text = "Forward Move"
        ElseIf ((Not bo0) And (Not bo1) And (Not bo2) And (bo3) And (Not bo4)) Then
            ' The speed profile button is enabled only in relative and absolute modes.
            CMD_Speed_Profile.Enabled = True
            Play_Key2.Text = "Backward Move"
            Play_Key1.Text = "Forward Move"
            Single_axis_move_mode(intChoiceAxisNo) = 1
        ElseIf ((Not bo0) And (Not bo1) And (Not bo2) And (Not bo3) And (bo4)) Then
            CMD_Speed_Profile.Enabled = True
            Play_Key2.Text = "Move to Position2"
            Play_Key1.Text = "Move to Position1"
            Single_axis_move_mode(intChoiceAxisNo) = 0
        End If
    End Sub

    ''' <summary>
    ''' Handles the two move buttons. DBoolean2go blocks re-entry, and Timer1 skips its poll while
    ''' it is True. Every exit path clears it again.
    ''' </summary>
    Private Sub DBoolean2_ButtonClick(ByVal sender As System.Object, ByVal e As AxBelbeLia._DDBooleanEvents_ButtonClickEvent) Handles DBoolean2.ButtonClick
        If Not DefInstance.IsLoaded Then Exit Sub
        If (DBoolean2go = True) Then Exit Sub
        DBoolean2go = True
        If (e.buttonNo > 1) Then
            DBoolean2go = False
            Exit Sub
        End If
        ' Releasing a move button unlocks the settings and ends a repeat run.
        If (e.state = 0) Then
            in_move = 0
            Next_Card.Enabled = True
            Next_Axis.Enabled = True
            Save_Config.Enabled = True
            Close_Renamed.Enabled = True
            DBoolean1.ControlMode = BelbeLia.enumCtrlMode.dbControl
            DBoolean1.BackColor = System.Drawing.ColorTranslator.FromOle(&HFF8080)
            DBoolean1.TopColor = System.Drawing.ColorTranslator.FromOle(&HFFC0C0)
            grp_Single_axis_move_repeat_mode_0.Enabled = True
            grp_Single_axis_move_repeat_mode_1.Enabled = True
            grp_Single_axis_move_profile_0.Enabled = True
            grp_Single_axis_move_profile_1.Enabled = True
            Move_Delay.Enabled = True
            Distance.Enabled = True
            Start_Velocity.Enabled = True
            S_Acceleration.Enabled = True
            S_Deceleration.Enabled = True
            DBoolean2go = False
            Exit Sub
        End If

        ' A press locks the setup controls so the configuration cannot change during a move. The
        ' release branch above and DBoolean3 unlock them.
        Next_Card.Enabled = False
        Next_Axis.Enabled = False
        Save_Config.Enabled = False
        Close_Renamed.Enabled = False
        DBoolean1.ControlMode = BelbeLia.enumCtrlMode.dbIndicator
        DBoolean1.BackColor = System.Drawing.ColorTranslator.FromOle(&HC0C0C0)
        DBoolean1.TopColor = System.Drawing.ColorTranslator.FromOle(&HC0C0C0)
        grp_Single_axis_move_repeat_mode_0.Enabled = False
        grp_Single_axis_move_repeat_mode_1.Enabled = False
        grp_Single_axis_move_profile_0.Enabled = False
        grp_Single_axis_move_profile_1.Enabled = False
        Move_Delay.Enabled = False
        Distance.Enabled = False
        Start_Velocity.Enabled = False
        S_Acceleration.Enabled = False
        S_Deceleration.Enabled = False

        '** Check operation finish (8102: 0 when stopped)
        If (B_8102_motion_done(intChoiceAxisNo) <> 0) Then
            MsgBox("Axis is Not Ready or In moving")
            ' Both move buttons are shown released, so the rejected press does not look active.
            DBoolean2.SetState(0, 0)
            DBoolean2.SetState(1, 0)
            DBoolean2go = False
            Exit Sub
        End If
        ' in_move is nonzero while Thread_0 runs a repeat cycle, so a second press cannot start
        ' another move.
        If (in_move) Then
            MsgBox("In repreat mode moving")
            DBoolean2go = False
            Exit Sub
        End If

        ' Repeat applies only to absolute and relative modes (0 and 1). Thread0_plus is written
        ' before in_move because Thread_0 polls in_move and then reads the button to move with.
        If (Single_axis_move_mode(intChoiceAxisNo) <= 1) And (Single_axis_move_repeat_mode(intChoiceAxisNo) <> 0) Then
            ' Repeat mode: Thread_0 starts the moves, turning back after each one.
            Thread0_plus = e.buttonNo
            in_move = 1
        ElseIf (DBoolean1.GetState(0) = 0) And (DBoolean1.GetState(1) = 0) And (DBoolean1.GetState(2) = 0) And (DBoolean1.GetState(3) = 0) And (DBoolean1.GetState(4) = 0) Then
            MsgBox("Press 'Operation Mode' Button First")
            DBoolean2.SetState(0, 0)
            DBoolean2.SetState(1, 0)
            DBoolean2go = False
            ' DBoolean2go was just cleared, so this replayed release runs the state-0 branch and
            ' re-enables the locked controls.
            DBoolean2_ButtonClick(DBoolean2, New AxBelbeLia._DDBooleanEvents_ButtonClickEvent(e.buttonNo, 0))
        Else
            Call Start_Move(e.buttonNo)
        End If
        DBoolean2go = False
    End Sub

    ''' <summary>
    ''' Starts one move of the selected axis in the current mode: button 1 forward (Position1), button 0
    ''' backward (Position2).
    ''' </summary>
    Private Sub Start_Move(ByVal buttonNo As Integer)
        Dim Para_OK As Integer
        Dim para_temp, target_old, sign As Double
        Dim ax As Integer = intChoiceAxisNo
        ' Button 1 gives +1. Any other button gives -1.
        If buttonNo = 1 Then sign = 1 Else sign = -1
        Select Case Single_axis_move_mode(ax)
            Case 0
                Dim pos As Double
                If buttonNo = 1 Then pos = Single_axis_move_position_abs1(ax) Else pos = Single_axis_move_position_abs2(ax)
                ' Profile 0 uses the ta call. Any other profile uses the sa call, which also
                ' passes s_vsacc and s_vsdec.
                If (Single_axis_move_profile(ax) = 0) Then
                    Para_OK = B_8102_start_ta_move(ax, pos, Single_axis_move_speed_min(ax), Single_axis_move_speed_max(ax), Single_axis_move_time_acc(ax), Single_axis_move_time_dec(ax))
                Else
                    Para_OK = B_8102_start_sa_move(ax, pos, Single_axis_move_speed_min(ax), Single_axis_move_speed_max(ax), Single_axis_move_time_acc(ax), Single_axis_move_time_dec(ax), Single_axis_move_s_vsacc(ax), Single_axis_move_s_vsdec(ax))
                End If
                ' Direction comes from the target set by the move just started, compared with the
                ' encoder position. For example, target 500 and position 200 give 1. Equal values
                ' give -1.
                Para_OK = B_8102_get_target_pos(ax, target_old)
                Para_OK = B_8102_get_position(ax, para_temp)
                If (target_old > para_temp) Then move_direction(ax) = 1 Else move_direction(ax) = -1
            Case 1
                If (Single_axis_move_profile(ax) = 0) Then
                    Para_OK = B_8102_start_tr_move(ax, sign * Single_axis_move_position_rel(ax), Single_axis_move_speed_min(ax), Single_axis_move_speed_max(ax), Single_axis_move_time_acc(ax), Single_axis_move_time_dec(ax))
                Else
                    Para_OK = B_8102_start_sr_move(ax, sign * Single_axis_move_position_rel(ax), Single_axis_move_speed_min(ax), Single_axis_move_speed_max(ax), Single_axis_move_time_acc(ax), Single_axis_move_time_dec(ax), Single_axis_move_s_vsacc(ax), Single_axis_move_s_vsdec(ax))
                End If
                ' Button 0 with distance 300 sends -300 and sets direction -1. A negative stored
                ' distance flips the direction of both buttons.
                If (sign * Single_axis_move_position_rel(ax) > 0) Then move_direction(ax) = 1 Else move_direction(ax) = -1
            Case 2
                If (Single_axis_move_profile(ax) = 0) Then
                    ' Both speeds carry the sign, so button 0 runs the axis backward continuously.
                    Para_OK = B_8102_tv_move(ax, sign * Single_axis_move_speed_min(ax), sign * Single_axis_move_speed_max(ax), Single_axis_move_time_acc(ax))
                Else
                    Para_OK = B_8102_sv_move(ax, sign * Single_axis_move_speed_min(ax), sign * Single_axis_move_speed_max(ax), Single_axis_move_time_acc(ax), Single_axis_move_s_vsacc(ax))
                End If
                move_direction(ax) = sign
            Case 3
                ' Pulser mode records no direction, and Timer1 shows speed 0 in this mode.
                Para_OK = B_8102_pulser_vmove(ax, Single_axis_move_speed_max(ax))
                move_direction(ax) = 0
            Case 4
                If (Check1.CheckState = 0) Then
                    Para_OK = B_8102_home_move(ax, Single_axis_move_speed_min(ax), Single_axis_move_speed_max(ax), Single_axis_move_time_acc(ax))
                Else
                    ' The search speed uses the magnitude of the max speed, with its sign taken
                    ' from the button. CDbl throws if HomeMove02's Text3 is not numeric.
                    Para_OK = B_8102_home_search(ax, Single_axis_move_speed_min(ax), sign * System.Math.Abs(Single_axis_move_speed_max(ax)), Single_axis_move_time_acc(ax), CDbl(HomeMove02.DefInstance.Text3.Text))
                End If
                ' Without the check box, the direction follows the sign of the max speed. With it,
                ' the direction follows the button.
                If (IIf(Check1.CheckState = 0, Single_axis_move_speed_max(ax), sign) > 0) Then move_direction(ax) = 1 Else move_direction(ax) = -1
        End Select
    End Sub

    ''' <summary>
    ''' Repeat mode (Thread_0): while in_move is 1, waits for the axis to stop, waits Move_Delay, then
    ''' starts the move the other way.
    ''' </summary>
    Private Sub Thread_repeat_mode_0()
        ' Loops until Operate02_Closed aborts the thread. It runs Start_Move off the UI thread.
        Do
            ' bolInRWData pauses repeat moves while Save_Config writes the files.
            If in_move = 1 And Not bolInRWData Then
                If B_8102_motion_done(intChoiceAxisNo) = 0 Then
                    Call Start_Move(Thread0_plus)
                    ' Alternates between 1 and 0, so a run started forward goes forward, backward,
                    ' forward, and so on.
                    Thread0_plus = 1 - Thread0_plus
                    ' The delay is in milliseconds and starts right after the move is launched.
                    ' The next move waits for both this sleep and motion_done = 0.
                    Thread.Sleep(CInt(Single_axis_move_delay(intChoiceAxisNo)))
                End If
            End If
            ' Polls every 10 ms, whether or not a move was started.
            Thread.Sleep(10)
        Loop
    End Sub

    ''' <summary>
    ''' Body of the three interrupt threads. The card module has no 8102 interrupt wait call, so each
    ''' status stays "no interrupt" (1000, the time-out code the timer reads).
    ''' </summary>
    Private Sub Thread_wait_interrupt()
        ' All three interrupt threads run this and finish at once. Timer1 reads 1000 as neither
        ' interrupt nor error, so INT_B and INT_E stay off.
        retwait_Normal_interrupt = &H3E8
        retwait_Error_interrupt = &H3E8
        retwait_gpio_interrupt = &H3E8
    End Sub

    Private Sub DO_B_Set_ButtonClick(ByVal sender As System.Object, ByVal e As AxBelbeLia._DDBooleanEvents_ButtonClickEvent) Handles DO_B_Set.ButtonClick
        If Not DefInstance.IsLoaded Then Exit Sub
        ' Button n drives general output bit n of the card.
        Call B_8102_get_gpio_output(intChoiceCardNo, Do_Data)
        If e.state = 0 Then
            ' For example, releasing button 1 clears bit value 2 and keeps the other bits.
            Do_Data = Do_Data And Not (2 ^ e.buttonNo)
        Else
            Do_Data = Do_Data Or (2 ^ e.buttonNo)
        End If
        Call B_8102_set_gpio_output(intChoiceCardNo, Do_Data)
    End Sub

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        ' Sets the interrupt factor bit typed beside the button for the selected axis.
        If Not DefInstance.IsLoaded Then Exit Sub
        If IsNumeric(txtint_factor.Text) Then
            ' For example, text 3 stores factor 8. CInt rounds fractional text, and a negative
            ' value gives a fraction that is converted on storing.
            int_factor(intChoiceAxisNo) = 2 ^ CInt(txtint_factor.Text)
            Call B_8102_set_gpio_int_factor(intChoiceAxisNo, int_factor(intChoiceAxisNo))
        Else
            MsgBox("Integer Number required ")
        End If
    End Sub

    Private Sub Button1_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Button1.MouseDown
        If Not DefInstance.IsLoaded Then Exit Sub
        ' A right click opens help text keyed by the click handler's name instead of running it.
        If e.Button = System.Windows.Forms.MouseButtons.Right Then frmhelp_txt("Button1_Click")
    End Sub

    Private Sub Set_FA_Speed_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Set_FA_Speed.MouseDown
        If Not DefInstance.IsLoaded Then Exit Sub
        ' A right click opens help for Set_FA_Speed. A left click does nothing here.
        If e.Button = System.Windows.Forms.MouseButtons.Right Then frmhelp_txt("Set_FA_Speed")
    End Sub
End Class
