' Code-behind for a single-axis operation screen on a PCI-8164 card. A timer polls the selected
' axis and copies its I/O bits, speed, interrupt values, positions and motion-done code into lamps
' and text boxes. It also enables or disables the position-change and velocity-change buttons. The
' shared flags timer1go and DBoolean2go stop a tick from starting while an earlier tick or
' DBoolean2 handling is still running. The stop button halts the axis and unlocks the selection
' and parameter controls. The card and axis buttons clear the flags and reload the display, Save
' writes the configuration, and Close clears IsLoaded.
Option Strict Off
Option Explicit On

Imports System.Threading

Partial Friend Class Operate64
	Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' DBoolean3 raises ButtonClick, which is handled below as the stop button, and the timer
    ''' writes DBoolean4's states as I/O lamps.
    ''' </summary>
    Public WithEvents DBoolean3 As AxBelbeLia.AxDBoolean
    Public WithEvents DBoolean4 As AxBelbeLia.AxDBoolean

    Private Sub Timer1_Tick(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Timer1.Tick
        ' Any error jumps to err_, which clears timer1go. Without that, one failed card call would
        ' leave the flag set, and every later tick would exit at the guard below.
        On Error GoTo err_
        Dim tmp_cmd_pulses As Integer
        Dim act_pulses As Integer
        Dim io_status As Integer

        Dim errCount As Short
        Dim act_vel As Double
        If (ChoiceCardType = "PCI-8164") Then
            ' IsLoaded is cleared on close, so from then on every tick returns before
            ' touching the card.
            If Not DefInstance.IsLoaded Then
                Exit Sub
            End If

            ' Skips this tick while an earlier tick or DBoolean2 handling is still in progress, so
            ' card reads never overlap.
            If (timer1go) Or (DBoolean2go) Then Exit Sub

            timer1go = True ''上一个Event(Timer1...) 还没有执行完成时才能进入下步执行

            ' Later checks override earlier ones. With done code 12, lamp 4 on and lamp 0 off,
            ' both buttons are enabled. With lamp 0 also on, both are disabled. With any code
            ' other than 12, both are disabled.
            If (B_8164_motion_done(intChoiceAxisNo) = 12) Then CMD_V_Change.Enabled = True
            If (DBoolean1.GetState(4) = 1) Then
                CMD_P_change.Enabled = True
            Else
                CMD_P_change.Enabled = False
            End If

            If (B_8164_motion_done(intChoiceAxisNo) <> 12) Then
                CMD_P_change.Enabled = False
                CMD_V_Change.Enabled = False
            End If

            If (DBoolean1.GetState(0) = 1) Then
                CMD_P_change.Enabled = False
                CMD_V_Change.Enabled = False
            End If

            B_8164_get_io_status(intChoiceAxisNo, io_status)
            ' I/O bits map to lamps in reverse order. Bits 0 to 4 go to lamps 9 to 5, bits 8 and 9
            ' go to lamps 4 and 3, bit 11 to lamp 2, and bits 12 and 13 go to lamps 1 and 0.
            DBoolean4.SetState(9, (io_status And &H1))
            DBoolean4.SetState(8, (io_status And &H2))
            DBoolean4.SetState(7, (io_status And &H4))
            DBoolean4.SetState(6, (io_status And &H8))
            DBoolean4.SetState(5, (io_status And &H10))
            ' Bits 5 to 7 and bit 10 go to no lamp. For io_status = &H201, only lamps 9 and 3 get
            ' a nonzero value.
            DBoolean4.SetState(4, (io_status And &H100))
            DBoolean4.SetState(3, (io_status And &H200))

            DBoolean4.SetState(2, (io_status And &H800))

            DBoolean4.SetState(1, (io_status And &H1000))
            DBoolean4.SetState(0, (io_status And &H2000))

            ' In move mode 3 the card is not asked for speed and 0 is shown.
            If (Single_axis_move_mode(intChoiceAxisNo) <> 3) Then
                B_8164_get_current_speed(intChoiceAxisNo, act_vel)
            Else
                act_vel = 0
            End If
            Show_Vel.Text = Str(act_vel)

            ' Interrupt factors are shown in hexadecimal and the interrupt count in decimal, all
            ' taken from per-axis arrays indexed by the selected axis.
            Text3_2.Text = Hex(Event_int_factor(intChoiceAxisNo))
            Text3_1.Text = Hex(Error_int_factor(intChoiceAxisNo))
            Text3_0.Text = CStr(Int_count(intChoiceAxisNo))
            B_8164_get_command(intChoiceAxisNo, tmp_cmd_pulses)
            Command_Position.Text = Str(tmp_cmd_pulses)
            B_8164_get_position(intChoiceAxisNo, act_pulses)
            Text5_1.Text = Str(act_pulses)

            ' The error counter is read only when the selected card's intCards_AxisNum entry is 1.
            ' Otherwise Text5_2 keeps its old text.
            If intCards_AxisNum(intChoiceCardNo) = 1 Then
                B_8164_get_error_counter(intChoiceAxisNo, errCount)
                Text5_2.Text = Str(errCount)

            End If

            B_8164_get_target_pos(intChoiceAxisNo, act_pulses)
            Text5_3.Text = Str(act_pulses)

            B_8164_motion_done(intChoiceAxisNo)
            Text7.Text = Str(B_8164_motion_done(intChoiceAxisNo))

            ' In repeat mode 0, once the done code is 0 and Next_Card is disabled, this restores
            ' both controls to mode 1 and resets their colors. It clears both DBoolean2 states and
            ' calls DBoolean2_ButtonClick for indexes 0 and 1 with state 0, just as real clicks
            ' would.
            If (grp_Single_axis_move_repeat_mode_0.Checked = True) Then
                If ((B_8164_motion_done(intChoiceAxisNo) = 0) And (Not Next_Card.Enabled)) Then
                    DBoolean2.ControlMode = CType(1, BelbeLia.enumCtrlMode)
                    DBoolean1.ControlMode = CType(1, BelbeLia.enumCtrlMode)
                    DBoolean1.BackColor = System.Drawing.ColorTranslator.FromOle(&HFF8000)
                    DBoolean1.TopColor = System.Drawing.ColorTranslator.FromOle(&HFFC0C0)

                    DBoolean2.BackColor = System.Drawing.ColorTranslator.FromOle(&HFF8000)
                    DBoolean2.TopColor = System.Drawing.ColorTranslator.FromOle(&HFFC0C0)
                    DBoolean2.SetState(0, 0)
                    DBoolean2.SetState(1, 0)
                    DBoolean2_ButtonClick(DBoolean2, New AxBelbeLia._DDBooleanEvents_ButtonClickEvent(0, 0))
                    DBoolean2_ButtonClick(DBoolean2, New AxBelbeLia._DDBooleanEvents_ButtonClickEvent(1, 0))
                End If
            End If

            timer1go = False '把全局变量设置为false，意味着本例程已执行完成


        End If
        Exit Sub
err_:
        timer1go = False


    End Sub

    Private Sub DBoolean3_ButtonClick_1(ByVal sender As System.Object, ByVal e As AxBelbeLia._DDBooleanEvents_ButtonClickEvent) Handles DBoolean3.ButtonClick
        If Not DefInstance.IsLoaded Then
            Exit Sub
        End If

        ' Only a click that reports state 1 stops the axis, and any other state does nothing.
        If (e.state = 1) Then

            ' Text7 holds the done code written by the last tick and must be numeric for CInt.
            ' Code 14 leads to emg_stop, and any other code leads to sd_stop with 0.1.
            If (CInt(Text7.Text) = 14) Then
                B_8164_emg_stop(intChoiceAxisNo)
            Else
                B_8164_sd_stop(intChoiceAxisNo, 0.1)
            End If
            in_move = 0
            DBoolean2.SetState(0, 0)
            DBoolean2.SetState(1, 0)
            ' This blocks the UI thread for 300 ms, so no ticks or repaints happen before the stop
            ' lamp is cleared.
            System.Threading.Thread.Sleep(300)
            DBoolean3.SetState(0, 0)
            Next_Card.Enabled = True
            Next_Axis.Enabled = True
            Save_Config.Enabled = True
            Close_Renamed.Enabled = True
            ' DBoolean1 gets the same mode and colors the timer's repeat path sets.
            DBoolean1.ControlMode = CType(1, BelbeLia.enumCtrlMode)
            DBoolean1.BackColor = System.Drawing.ColorTranslator.FromOle(&HFF8000)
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
        End If
    End Sub

    Private Sub Next_Card_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Next_Card.Click
        ' Clearing both guards lets ticks run for the new selection even if an earlier tick left a
        ' flag set.
        timer1go = False
        DBoolean2go = False
        in_move = 0

        ' para_flag stays at 1 only while the new card's data is loaded and displayed.
        para_flag = 1
        NextChoiceCardNo(CARDS_PCI_8164_Status)
        DisplayData()
        DisplayCardInfo()
        para_flag = 0

    End Sub

    Private Sub Next_Axis_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Next_Axis.Click
        timer1go = False
        DBoolean2go = False
        in_move = 0

        para_flag = 1
        NextCoiceAxisNo(CARDS_PCI_8164_Status)
        DisplayData()
        DisplayCardInfo()
        ' Str puts a leading space before non-negative numbers, so the title shows a double gap
        ' before each value.
        Velocity64.DefInstance.Text = "PCI-8164 Card Number = " & Str(intChoiceCardNo) & "      Axis Number = " & Str(intChoiceAxisNo)
        para_flag = 0

    End Sub

    Private Sub Save_Config_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Save_Config.Click
        ' bolInRWData stays True for the whole save and is cleared in Finally, whether the save
        ' succeeds or fails.
        bolInRWData = True
        Try
            Save_Config64()

            MsgBox("Save to " & WinDir & "\8164.ini & 8164MC.ini")
        Catch ex As Exception
            ' On failure, file numbers 3 and 1 are closed before the message is shown.
            FileClose(3, 1)
            MsgBox("Save failed: " & ex.Message)
        Finally
            bolInRWData = False
        End Try

    End Sub

    Private Sub Close_Renamed_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Close_Renamed.Click
        bolOperate64a = False
        ' Clearing IsLoaded makes Timer1_Tick and the stop-button handler exit from now on.
        DefInstance.IsLoaded = False
        Me.Close()
        ' in_move is reset after Close returns.
        in_move = 0
    End Sub

End Class
