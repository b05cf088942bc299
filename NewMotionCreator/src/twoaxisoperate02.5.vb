Option Strict Off
Option Explicit On
Imports System.Threading
Partial Friend Class twoaxisoperate02
    Inherits System.Windows.Forms.Form
    ' Repeat run of each panel (0 = axis 1, 1 = axis 2): in_move is 1 while the panel repeats, Thread_plus is
    ' the direction of its next move (1 up / Position?_1, 0 down / Position?_2).
    Dim in_move(1) As Integer
    Dim Thread_plus(1) As Integer
    ''' <summary>
    ''' timer1go is the re-entry guard for Timer1_Tick. It is set while a tick reads the card and
    ''' cleared on both the normal and the error exit.
    ''' </summary>
    Dim timer1go As Boolean

    Private Sub twoaxisoperate02_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Load
        ' Both operation modes start at index 1, Relative, which start_one_move treats as a move
        ' by +/- Distance.
        cbo_Operation_Mode_1.SelectedIndex = 1
        cbo_Operation_Mode_2.SelectedIndex = 1
        ' Both panels start on the last card slot, with its even axis on panel 1 and the next axis
        ' on panel 2. For example, if MAX_CARDS_PCI_8102 were 2, this gives card 1 with axes 2 and
        ' 3.
        intChoiceCardNo1 = MAX_CARDS_PCI_8102 - 1
        intChoiceAxisNo1 = (MAX_CARDS_PCI_8102 - 1) * 2
        intChoiceCardNo2 = MAX_CARDS_PCI_8102 - 1
        intChoiceAxisNo2 = (MAX_CARDS_PCI_8102 - 1) * 2 + 1
        ' The settings are loaded before DisplayData shows them. para_flag stays 1 until the chart
        ' is scaled, so the boxes being filled do not trigger write-backs.
        Load_Config02()
        para_flag = 1
        DisplayData()
        ' The chart range uses the larger of the two maximum speeds. With 5000 on axis 1 and 8000
        ' on axis 2, DChartMaxMin receives 8000.
        If Single_axis_move_speed_max(intChoiceAxisNo1) > Single_axis_move_speed_max(intChoiceAxisNo2) Then
            DChartMaxMin(Single_axis_move_speed_max(intChoiceAxisNo1))
        Else
            DChartMaxMin(Single_axis_move_speed_max(intChoiceAxisNo2))
        End If
        para_flag = 0
        ' Thread_0 and Thread_1 are started only after the axis numbers and settings exist,
        ' because a repeat run reads intChoiceAxisNo1/2 and the move arrays.
        Thread_0.Start()
        Thread_1.Start()
        ' IsLoaded is set last. Every handler exits while it is false, so the events raised by the
        ' setup above are ignored.
        DefInstance.IsLoaded = True
    End Sub

    ' Starts one move of panel Index (0 = axis 1, 1 = axis 2); plus 1 is the up button, 0 the down button.
    ' In repeat mode it only hands the panel to its repeat thread.
    Sub stratmove(ByVal Index As Integer, ByVal plus As Integer)
        Dim ax, SelectedIndex As Integer
        If Index = 0 Then
            ax = intChoiceAxisNo1
            SelectedIndex = cbo_Operation_Mode_1.SelectedIndex
        Else
            ax = intChoiceAxisNo2
            SelectedIndex = cbo_Operation_Mode_2.SelectedIndex
        End If
        ' Any nonzero motion-done code refuses the start. The GO buttons were already disabled by
        ' the caller and are re-enabled only by STOP or by Timer1_Tick once the code returns to 0.
        If B_8102_motion_done(ax) <> 0 Then
            MsgBox("Axis is Not Ready or In moving")
            Exit Sub
        End If
        ' A nonzero in_move means the repeat loop owns this panel, so a second start is refused.
        If in_move(Index) Then
            MsgBox("In repreat mode moving")
            Exit Sub
        End If
        ' In repeat mode no move is started here. repeat_panel picks up the flag on its next pass,
        ' within about 10 ms, and makes the first move in the chosen direction.
        If Single_axis_move_repeat_mode(ax) <> 0 Then
            Thread_plus(Index) = plus
            in_move(Index) = 1
        Else
            Call start_one_move(ax, SelectedIndex, plus)
        End If
    End Sub

    ' Operation mode 0 (Absolute) moves to Position?_1 (up) or Position?_2 (down); 1 (Relative) moves by
    ' +/- Distance?.
    Private Sub start_one_move(ByVal ax As Integer, ByVal SelectedIndex As Integer, ByVal plus As Integer)
        Dim target, pos, dist As Double
        If SelectedIndex = 0 Then
            If plus = 1 Then target = Single_axis_move_position_abs1(ax) Else target = Single_axis_move_position_abs2(ax)
            ' Profile 0 uses the T-curve calls (ta/tr). Any other value uses the S-curve calls,
            ' which also take the two S values.
            If Single_axis_move_profile(ax) = 0 Then
                B_8102_start_ta_move(ax, target, Single_axis_move_speed_min(ax), Single_axis_move_speed_max(ax), Single_axis_move_time_acc(ax), Single_axis_move_time_dec(ax))
            Else
                B_8102_start_sa_move(ax, target, Single_axis_move_speed_min(ax), Single_axis_move_speed_max(ax), Single_axis_move_time_acc(ax), Single_axis_move_time_dec(ax), Single_axis_move_s_vsacc(ax), Single_axis_move_s_vsdec(ax))
            End If
            ' target is overwritten with the card's target position and compared with the current
            ' position to set the sign. For example, target 1000 at position 200 gives
            ' move_direction +1. Timer1_Tick uses this sign to plot the speed.
            Call B_8102_get_target_pos(ax, target)
            Call B_8102_get_position(ax, pos)
            If target > pos Then move_direction(ax) = 1 Else move_direction(ax) = -1
        Else
            If plus = 1 Then dist = Single_axis_move_position_rel(ax) Else dist = -Single_axis_move_position_rel(ax)
            If Single_axis_move_profile(ax) = 0 Then
                B_8102_start_tr_move(ax, dist, Single_axis_move_speed_min(ax), Single_axis_move_speed_max(ax), Single_axis_move_time_acc(ax), Single_axis_move_time_dec(ax))
            Else
                B_8102_start_sr_move(ax, dist, Single_axis_move_speed_min(ax), Single_axis_move_speed_max(ax), Single_axis_move_time_acc(ax), Single_axis_move_time_dec(ax), Single_axis_move_s_vsacc(ax), Single_axis_move_s_vsdec(ax))
            End If
            ' A relative move takes its sign from dist. A dist of 0 gives -1.
            If dist > 0 Then move_direction(ax) = 1 Else move_direction(ax) = -1
        End If
    End Sub

    ' Repeat run of one panel: while in_move is set, each time its axis has stopped it starts the move the
    ' other way, then waits the move delay.
    Private Sub repeat_panel(ByVal Index As Integer)
        Dim ax, SelectedIndex As Integer
        Do
            ' The loop does nothing while bolInRWData is set, the same flag that makes Timer1_Tick
            ' skip a tick. The axis and the mode are re-read on each pass.
            If in_move(Index) = 1 And Not bolInRWData Then
                If Index = 0 Then ax = intChoiceAxisNo1 Else ax = intChoiceAxisNo2
                If Index = 0 Then SelectedIndex = cbo_Operation_Mode_1.SelectedIndex Else SelectedIndex = cbo_Operation_Mode_2.SelectedIndex
                ' A new leg starts only when the axis reports code 0. Until then the loop just
                ' polls every 10 ms.
                If B_8102_motion_done(ax) = 0 Then
                    Call start_one_move(ax, SelectedIndex, Thread_plus(Index))
                    ' The direction flips 1 to 0 or 0 to 1 after each leg, so legs alternate up,
                    ' down, up and so on until STOP clears in_move.
                    Thread_plus(Index) = 1 - Thread_plus(Index)
                    ' The stored delay is passed to Sleep as milliseconds. During the sleep, this
                    ' panel's STOP only takes effect after the delay ends.
                    Thread.Sleep(CInt(Single_axis_move_delay(ax)))
                End If
            End If
            ' The loop has no exit and polls about every 10 ms.
            Thread.Sleep(10)
        Loop
    End Sub

    ''' <summary>
    ''' These parameterless wrappers bind a fixed panel index, so each can serve as the entry of its
    ''' own thread.
    ''' </summary>
    Sub Thread_repeat_mode_0()
        repeat_panel(0)
    End Sub

    Sub Thread_repeat_mode_1()
        repeat_panel(1)
    End Sub

    ''' <summary>
    ''' The panel's selectors, its GO buttons and Save/Close are locked before starting. They are
    ''' unlocked by cmd_STOP_1, or by Timer1_Tick once axis 1 has stopped and is not repeating.
    ''' </summary>
    Private Sub cmd_GO_UP_1_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmd_GO_UP_1.Click
        If Not DefInstance.IsLoaded Then Exit Sub
        Next_Card_1.Enabled = False
        Next_Axis_1.Enabled = False
        Frame6.Enabled = False
        cmd_GO_UP_1.Enabled = False
        cmd_GO_DOWN_1.Enabled = False
        Save_Config.Enabled = False
        Close_Renamed.Enabled = False
        Me.stratmove(0, 1)
    End Sub

    ''' <summary>
    ''' This is the down button of panel 1. plus 0 selects Position1_2 in absolute mode or
    ''' -Distance1 in relative mode.
    ''' </summary>
    Private Sub cmd_GO_DOWN_1_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmd_GO_DOWN_1.Click
        If Not DefInstance.IsLoaded Then Exit Sub
        Next_Card_1.Enabled = False
        Next_Axis_1.Enabled = False
        Frame6.Enabled = False
        cmd_GO_UP_1.Enabled = False
        cmd_GO_DOWN_1.Enabled = False
        Save_Config.Enabled = False
        Close_Renamed.Enabled = False
        Me.stratmove(0, 0)
    End Sub

    Private Sub cmd_STOP_1_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmd_STOP_1.Click
        If Not DefInstance.IsLoaded Then Exit Sub
        ' in_move is cleared first, so the repeat loop starts no further leg even while this stop
        ' is still decelerating.
        in_move(0) = 0
        ' Motion-done code 14 takes an emergency stop. Any other code gets a decelerating stop
        ' using this axis's deceleration time.
        If B_8102_motion_done(intChoiceAxisNo1) = 14 Then
            B_8102_emg_stop(intChoiceAxisNo1)
        Else
            B_8102_sd_stop(intChoiceAxisNo1, Single_axis_move_time_dec(intChoiceAxisNo1))
        End If
        Next_Card_1.Enabled = True
        Next_Axis_1.Enabled = True
        Frame6.Enabled = True
        cmd_GO_UP_1.Enabled = True
        cmd_GO_DOWN_1.Enabled = True
        ' Save and Close come back only if panel 2 is also unlocked, so they stay disabled while
        ' either axis is busy.
        If Frame8.Enabled Then
            Save_Config.Enabled = True
            Close_Renamed.Enabled = True
        End If
    End Sub

    ''' <summary>
    ''' This writes the value on every keystroke. Text that is not a number, including an empty box,
    ''' leaves the stored value unchanged and shows a message each time.
    ''' </summary>
    Private Sub Start_Velocity_1_TextChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Start_Velocity_1.TextChanged
        If Not DefInstance.IsLoaded Then Exit Sub
        If para_flag = 1 Then Exit Sub
        If IsNumeric(Start_Velocity_1.Text) Then
            Single_axis_move_speed_min(intChoiceAxisNo1) = CDbl(Start_Velocity_1.Text)
        Else
            MsgBox("Float Number required ")
        End If
    End Sub

    ''' <summary>
    ''' Changes to the maximum speed do not rescale the chart, which is scaled only in Load.
    ''' </summary>
    Private Sub Maximum_Velocity_1_TextChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Maximum_Velocity_1.TextChanged
        If Not DefInstance.IsLoaded Then Exit Sub
        If para_flag = 1 Then Exit Sub
        If IsNumeric(Maximum_Velocity_1.Text) Then
            Single_axis_move_speed_max(intChoiceAxisNo1) = CDbl(Maximum_Velocity_1.Text)
        Else
            MsgBox("Float Number required ")
        End If
    End Sub

    Private Sub T_Acceleration_1_TextChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles T_Acceleration_1.TextChanged
        If Not DefInstance.IsLoaded Then Exit Sub
        If para_flag = 1 Then Exit Sub
        If IsNumeric(T_Acceleration_1.Text) Then
            Single_axis_move_time_acc(intChoiceAxisNo1) = CDbl(T_Acceleration_1.Text)
        Else
            MsgBox("Float Number required ")
        End If
    End Sub

    Private Sub T_Deceleration_1_TextChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles T_Deceleration_1.TextChanged
        If Not DefInstance.IsLoaded Then Exit Sub
        If para_flag = 1 Then Exit Sub
        If IsNumeric(T_Deceleration_1.Text) Then
            Single_axis_move_time_dec(intChoiceAxisNo1) = CDbl(T_Deceleration_1.Text)
        Else
            MsgBox("Float Number required ")
        End If
    End Sub

    ''' <summary>
    ''' Only the button that becomes checked writes the value, so the uncheck event of its partner
    ''' does not overwrite it.
    ''' </summary>
    Private Sub Repeat_Mode_ON_1_CheckedChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Repeat_Mode_ON_1.CheckedChanged
        If Not DefInstance.IsLoaded Then Exit Sub
        If eventSender.Checked Then Single_axis_move_repeat_mode(intChoiceAxisNo1) = 1
    End Sub

    Private Sub Repeat_Mode_OFF_1_CheckedChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Repeat_Mode_OFF_1.CheckedChanged
        If Not DefInstance.IsLoaded Then Exit Sub
        If eventSender.Checked Then Single_axis_move_repeat_mode(intChoiceAxisNo1) = 0
    End Sub

    ''' <summary>
    ''' The new servo-on logic is stored and applied to the axis at once through B_8102_set_servo,
    ''' not on the next move.
    ''' </summary>
    Private Sub grp_SVON_logic_A_0_CheckedChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles grp_SVON_logic_A_0.CheckedChanged
        If Not DefInstance.IsLoaded Then Exit Sub
        If eventSender.Checked Then
            SVON_logic(intChoiceAxisNo1) = 0
            B_8102_set_servo(intChoiceAxisNo1, SVON_logic(intChoiceAxisNo1))
        End If
    End Sub

    Private Sub grp_SVON_logic_A_1_CheckedChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles grp_SVON_logic_A_1.CheckedChanged
        If Not DefInstance.IsLoaded Then Exit Sub
        If eventSender.Checked Then
            SVON_logic(intChoiceAxisNo1) = 1
            B_8102_set_servo(intChoiceAxisNo1, SVON_logic(intChoiceAxisNo1))
        End If
    End Sub

    ''' <summary>
    ''' This zeroes the position, command, error counter and target position of axis 1. It does not
    ''' check whether the axis is moving.
    ''' </summary>
    Private Sub Button1_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Button1.Click
        If Not DefInstance.IsLoaded Then Exit Sub
        B_8102_set_position(intChoiceAxisNo1, 0)
        B_8102_set_command(intChoiceAxisNo1, 0)
        B_8102_reset_error_counter(intChoiceAxisNo1)
        B_8102_reset_target_pos(intChoiceAxisNo1, 0)
    End Sub

    ''' <summary>
    ''' Panel 2 mirrors panel 1, locking Frame8 and its own selectors.
    ''' </summary>
    Private Sub cmd_GO_UP_2_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmd_GO_UP_2.Click
        If Not DefInstance.IsLoaded Then Exit Sub
        Next_Card_2.Enabled = False
        Next_Axis_2.Enabled = False
        Frame8.Enabled = False
        cmd_GO_UP_2.Enabled = False
        cmd_GO_DOWN_2.Enabled = False
        Save_Config.Enabled = False
        Close_Renamed.Enabled = False
        Me.stratmove(1, 1)
    End Sub

    Private Sub cmd_GO_DOWN_2_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmd_GO_DOWN_2.Click
        If Not DefInstance.IsLoaded Then Exit Sub
        Next_Card_2.Enabled = False
        Next_Axis_2.Enabled = False
        Frame8.Enabled = False
        cmd_GO_UP_2.Enabled = False
        cmd_GO_DOWN_2.Enabled = False
        Save_Config.Enabled = False
        Close_Renamed.Enabled = False
        Me.stratmove(1, 0)
    End Sub

    Private Sub cmd_STOP_2_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmd_STOP_2.Click
        If Not DefInstance.IsLoaded Then Exit Sub
        ' Save and Close come back only if Frame6 is enabled, that is, when panel 1 is idle.
        in_move(1) = 0
        If B_8102_motion_done(intChoiceAxisNo2) = 14 Then
            B_8102_emg_stop(intChoiceAxisNo2)
        Else
            B_8102_sd_stop(intChoiceAxisNo2, Single_axis_move_time_dec(intChoiceAxisNo2))
        End If
        Next_Card_2.Enabled = True
        Next_Axis_2.Enabled = True
        Frame8.Enabled = True
        cmd_GO_UP_2.Enabled = True
        cmd_GO_DOWN_2.Enabled = True
        If Frame6.Enabled Then
            Save_Config.Enabled = True
            Close_Renamed.Enabled = True
        End If
    End Sub

    ''' <summary>
    ''' The panel 2 edit handlers follow the same para_flag and IsNumeric rules, writing to
    ''' intChoiceAxisNo2.
    ''' </summary>
    Private Sub Start_Velocity_2_TextChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Start_Velocity_2.TextChanged
        If Not DefInstance.IsLoaded Then Exit Sub
        If para_flag = 1 Then Exit Sub
        If IsNumeric(Start_Velocity_2.Text) Then
            Single_axis_move_speed_min(intChoiceAxisNo2) = CDbl(Start_Velocity_2.Text)
        Else
            MsgBox("Float Number required ")
        End If
    End Sub

    Private Sub Maximum_Velocity_2_TextChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Maximum_Velocity_2.TextChanged
        If Not DefInstance.IsLoaded Then Exit Sub
        If para_flag = 1 Then Exit Sub
        If IsNumeric(Maximum_Velocity_2.Text) Then
            Single_axis_move_speed_max(intChoiceAxisNo2) = CDbl(Maximum_Velocity_2.Text)
        Else
            MsgBox("Float Number required ")
        End If
    End Sub

    Private Sub T_Acceleration_2_TextChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles T_Acceleration_2.TextChanged
        If Not DefInstance.IsLoaded Then Exit Sub
        If para_flag = 1 Then Exit Sub
        If IsNumeric(T_Acceleration_2.Text) Then
            Single_axis_move_time_acc(intChoiceAxisNo2) = CDbl(T_Acceleration_2.Text)
        Else
            MsgBox("Float Number required ")
        End If
    End Sub

    Private Sub T_Deceleration_2_TextChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles T_Deceleration_2.TextChanged
        If Not DefInstance.IsLoaded Then Exit Sub
        If para_flag = 1 Then Exit Sub
        If IsNumeric(T_Deceleration_2.Text) Then
            Single_axis_move_time_dec(intChoiceAxisNo2) = CDbl(T_Deceleration_2.Text)
        Else
            MsgBox("Float Number required ")
        End If
    End Sub

    Private Sub Repeat_Mode_ON_2_CheckedChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Repeat_Mode_ON_2.CheckedChanged
        If Not DefInstance.IsLoaded Then Exit Sub
        If eventSender.Checked Then Single_axis_move_repeat_mode(intChoiceAxisNo2) = 1
    End Sub

    Private Sub Repeat_Mode_OFF_2_CheckedChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Repeat_Mode_OFF_2.CheckedChanged
        If Not DefInstance.IsLoaded Then Exit Sub
        If eventSender.Checked Then Single_axis_move_repeat_mode(intChoiceAxisNo2) = 0
    End Sub

    ''' <summary>
    ''' This applies the servo-on logic to axis 2 immediately, as for panel 1.
    ''' </summary>
    Private Sub grp_SVON_logic_B_0_CheckedChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles grp_SVON_logic_B_0.CheckedChanged
        If Not DefInstance.IsLoaded Then Exit Sub
        If eventSender.Checked Then
            SVON_logic(intChoiceAxisNo2) = 0
            B_8102_set_servo(intChoiceAxisNo2, SVON_logic(intChoiceAxisNo2))
        End If
    End Sub

    Private Sub grp_SVON_logic_B_1_CheckedChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles grp_SVON_logic_B_1.CheckedChanged
        If Not DefInstance.IsLoaded Then Exit Sub
        If eventSender.Checked Then
            SVON_logic(intChoiceAxisNo2) = 1
            B_8102_set_servo(intChoiceAxisNo2, SVON_logic(intChoiceAxisNo2))
        End If
    End Sub

    ''' <summary>
    ''' This zeroes the counters and target position of axis 2.
    ''' </summary>
    Private Sub Button2_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Button2.Click
        If Not DefInstance.IsLoaded Then Exit Sub
        B_8102_set_position(intChoiceAxisNo2, 0)
        B_8102_set_command(intChoiceAxisNo2, 0)
        B_8102_reset_error_counter(intChoiceAxisNo2)
        B_8102_reset_target_pos(intChoiceAxisNo2, 0)
    End Sub

    Private Sub Next_Card_2_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Next_Card_2.Click
        If Not DefInstance.IsLoaded Then Exit Sub
        ' The shared intChoiceCardNo/intChoiceAxisNo pair serves as input and output of
        ' NextChoiceCardNo. It is loaded from panel 2, and the result is copied back to panel 2.
        para_flag = 1
        intChoiceCardNo = intChoiceCardNo2
        intChoiceAxisNo = intChoiceAxisNo2
        Call NextChoiceCardNo(CARDS_PCI_8102_Status)
        ' If the step lands on panel 1's card and axis, the selection advances once more so that
        ' panel 2 skips it.
        If intChoiceCardNo1 = intChoiceCardNo And intChoiceAxisNo1 = intChoiceAxisNo Then
            Call NextChoiceCardNo(CARDS_PCI_8102_Status)
        End If
        intChoiceCardNo2 = intChoiceCardNo
        intChoiceAxisNo2 = intChoiceAxisNo
        Call DisplayData()
        para_flag = 0
    End Sub

    Private Sub Next_Axis_2_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Next_Axis_2.Click
        If Not DefInstance.IsLoaded Then Exit Sub
        ' This works like Next_Card_2 but steps the axis through NextCoiceAxisNo.
        para_flag = 1
        intChoiceCardNo = intChoiceCardNo2
        intChoiceAxisNo = intChoiceAxisNo2
        Call NextCoiceAxisNo(CARDS_PCI_8102_Status)
        If intChoiceCardNo1 = intChoiceCardNo And intChoiceAxisNo1 = intChoiceAxisNo Then
            Call NextCoiceAxisNo(CARDS_PCI_8102_Status)
        End If
        intChoiceCardNo2 = intChoiceCardNo
        intChoiceAxisNo2 = intChoiceAxisNo
        Call DisplayData()
        para_flag = 0
    End Sub

    ' Shows both axes: io lamps (bit k lights state 14 - k, as on Config02), signed speeds plotted on the
    ' chart, command positions and motion status; a panel that is not repeating is unlocked once its axis
    ' has stopped.
    Private Sub Timer1_Tick(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Timer1.Tick
        Dim ioStatus, Cpos, k As Integer
        Dim AxisVelocity As Double
        On Error GoTo merror
        If Not DefInstance.IsLoaded Then Exit Sub
        ' A tick is skipped while the previous one is still running or while bolInRWData is set.
        If timer1go Or bolInRWData Then Exit Sub
        timer1go = True
        Call B_8102_get_io_status(intChoiceAxisNo1, ioStatus)
        ' Bit k of the io status lights lamp 14 - k. For example, ioStatus 5 (bits 0 and 2) lights
        ' lamps 14 and 12.
        For k = 0 To 14
            DBoolean5.SetState(14 - k, ioStatus And (2 ^ k))
        Next k
        Call B_8102_get_io_status(intChoiceAxisNo2, ioStatus)
        For k = 0 To 14
            DBoolean8.SetState(14 - k, ioStatus And (2 ^ k))
        Next k
        Call B_8102_get_current_speed(intChoiceAxisNo1, AxisVelocity)
        ' The card's speed is multiplied by the sign from the last start_one_move, so 300 with
        ' direction -1 is plotted and shown as -300.
        velcityarray(0) = AxisVelocity * move_direction(intChoiceAxisNo1)
        Show_Vel_1.Text = CStr(velcityarray(0))
        Call B_8102_get_current_speed(intChoiceAxisNo2, AxisVelocity)
        velcityarray(1) = AxisVelocity * move_direction(intChoiceAxisNo2)
        Show_Vel_2.Text = CStr(velcityarray(1))
        DChart1.PlotCharts(velcityarray, 2)
        Call B_8102_get_command(intChoiceAxisNo1, Cpos)
        Command_Position_1.Text = Str(Cpos)
        Call B_8102_get_command(intChoiceAxisNo2, Cpos)
        Command_Position_2.Text = Str(Cpos)
        ' Check_io_sts turns each axis's motion-done code into the status text.
        txtMostat1.Text = Check_io_sts(B_8102_motion_done(intChoiceAxisNo1))
        txtMostat2.Text = Check_io_sts(B_8102_motion_done(intChoiceAxisNo2))
        ' A locked panel is unlocked only when it is not repeating and its axis reports code 0.
        ' Save/Close also need the other panel to be unlocked.
        If in_move(0) = 0 And B_8102_motion_done(intChoiceAxisNo1) = 0 And Not Frame6.Enabled Then
            Next_Card_1.Enabled = True
            Next_Axis_1.Enabled = True
            Frame6.Enabled = True
            cmd_GO_UP_1.Enabled = True
            cmd_GO_DOWN_1.Enabled = True
            If Frame8.Enabled Then
                Save_Config.Enabled = True
                Close_Renamed.Enabled = True
            End If
        End If
        If in_move(1) = 0 And B_8102_motion_done(intChoiceAxisNo2) = 0 And Not Frame8.Enabled Then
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
        timer1go = False
        Exit Sub
' Any error ends the tick and clears timer1go. Without this, later ticks would keep skipping.
merror:
        timer1go = False
    End Sub

    ''' <summary>
    ''' A right click opens the help text keyed by the control's name. The handlers below do the
    ''' same for their own controls.
    ''' </summary>
    Private Sub Command_Position_1_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Command_Position_1.MouseDown
        If Not DefInstance.IsLoaded Then Exit Sub
        If e.Button = Windows.Forms.MouseButtons.Right Then frmhelp_txt("Command_Position_1")
    End Sub

    Private Sub Command_Position_2_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Command_Position_2.MouseDown
        If Not DefInstance.IsLoaded Then Exit Sub
        If e.Button = Windows.Forms.MouseButtons.Right Then frmhelp_txt("Command_Position_2")
    End Sub

    Private Sub Show_Vel_1_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Show_Vel_1.MouseDown
        If Not DefInstance.IsLoaded Then Exit Sub
        If e.Button = Windows.Forms.MouseButtons.Right Then frmhelp_txt("Show_Vel_1")
    End Sub

    Private Sub Show_Vel_2_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Show_Vel_2.MouseDown
        If Not DefInstance.IsLoaded Then Exit Sub
        If e.Button = Windows.Forms.MouseButtons.Right Then frmhelp_txt("Show_Vel_2")
    End Sub

    Private Sub cmd_STOP_1_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles cmd_STOP_1.MouseDown
        If Not DefInstance.IsLoaded Then Exit Sub
        If e.Button = Windows.Forms.MouseButtons.Right Then frmhelp_txt("cmd_STOP_1")
    End Sub

    Private Sub cmd_STOP_2_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles cmd_STOP_2.MouseDown
        If Not DefInstance.IsLoaded Then Exit Sub
        If e.Button = Windows.Forms.MouseButtons.Right Then frmhelp_txt("cmd_STOP_2")
    End Sub

    Private Sub Button1_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Button1.MouseDown
        If Not DefInstance.IsLoaded Then Exit Sub
        If e.Button = Windows.Forms.MouseButtons.Right Then frmhelp_txt("Button1")
    End Sub

    Private Sub Button2_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Button2.MouseDown
        If Not DefInstance.IsLoaded Then Exit Sub
        If e.Button = Windows.Forms.MouseButtons.Right Then frmhelp_txt("Button2")
    End Sub

    Private Sub grp_SVON_logic_A_0_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles grp_SVON_logic_A_0.MouseDown
        If Not DefInstance.IsLoaded Then Exit Sub
        If e.Button = Windows.Forms.MouseButtons.Right Then frmhelp_txt("grp_SVON_logic_A_0")
    End Sub

    Private Sub grp_SVON_logic_A_1_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles grp_SVON_logic_A_1.MouseDown
        If Not DefInstance.IsLoaded Then Exit Sub
        If e.Button = Windows.Forms.MouseButtons.Right Then frmhelp_txt("grp_SVON_logic_A_1")
    End Sub

    Private Sub grp_SVON_logic_B_0_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles grp_SVON_logic_B_0.MouseDown
        If Not DefInstance.IsLoaded Then Exit Sub
        If e.Button = Windows.Forms.MouseButtons.Right Then frmhelp_txt("grp_SVON_logic_B_0")
    End Sub

    ''' <summary>
    ''' The help key is the control name as a literal string, so renaming a control needs the
    ''' matching help entry renamed as well.
    ''' </summary>
    Private Sub grp_SVON_logic_B_1_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles grp_SVON_logic_B_1.MouseDown
        If Not DefInstance.IsLoaded Then Exit Sub
        If e.Button = Windows.Forms.MouseButtons.Right Then frmhelp_txt("grp_SVON_logic_B_1")
    End Sub

End Class
