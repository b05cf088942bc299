Option Strict Off
Option Explicit On

Imports System.Threading

Partial Friend Class Operate44
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' GPIO output: lamp i of DO_B_Set is output bit i of the card, as the help text of DO_B_Set shows.
    ''' </summary>
    Private Sub DO_B_Set_ButtonClick(ByVal sender As System.Object, ByVal e As AxBelbeLia._DDBooleanEvents_ButtonClickEvent) Handles DO_B_Set.ButtonClick
        ' Events raised before the default instance reports IsLoaded are ignored, so no output
        ' word is written to the card then.
        If Not DefInstance.IsLoaded Then Exit Sub
        If e.state <> 0 Then
            ' 2 ^ buttonNo is the mask for that lamp. For button 3 it is 8, so a Do_Data of 5
            ' (0101) becomes 13 (1101).
            Do_Data = Do_Data Or (2 ^ e.buttonNo)
        Else
            ' And Not clears only that bit and keeps the others. For button 3, a Do_Data of 13
            ' goes back to 5.
            Do_Data = Do_Data And Not (2 ^ e.buttonNo)
        End If
        ' The whole output word is written each time, so Do_Data must hold the state of every
        ' lamp, not only the one clicked.
        B_8144_set_gpio_output(intChoiceCardNo, Do_Data)
    End Sub

    ''' <summary>
    ''' Set (Set/Get Command): the command position of the axis; Timer1 shows it in Get_Command_Position.
    ''' </summary>
    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        ' IsNumeric also accepts decimal text, which CInt then rounds, with halves going to the
        ' even neighbour: 12.7 is sent as 13 and 12.5 as 12. A value outside the Integer range
        ' throws.
        If IsNumeric(Set_Command_Position.Text) = False Then
            MsgBox("Integer Number required ")
            Exit Sub
        End If
        B_8144_set_command(intChoiceAxisNo, CInt(Set_Command_Position.Text))
    End Sub

    ''' <summary>
    ''' Repeat mode: while a move button is held (in_move = 1), moves the axis by Distance, first in
    ''' the direction pressed (Thread0_plus: 1 forward, 0 backward), then back, and so on; each move
    ''' starts once the previous one is done and Move_Delay has passed.
    ''' </summary>
    Sub Thread_repeat_mode_0()
        Dim sign As Integer
        Dim done_status As Integer
        Do
            ' Nothing happens until all three conditions hold. Until then the outer loop checks
            ' again every 100 ms.
            If Thread0_go = 1 And in_move = 1 And bolInRWData = False Then
                If Thread0_plus = 1 Then sign = 1 Else sign = -1
                Do While in_move = 1
                    ' The next move starts only when motion_done reports 0 for the axis. Otherwise
                    ' the thread sleeps 10 ms and asks again.
                    PCI_8144.B_8144_motion_done(intChoiceAxisNoa, done_status)
                    If done_status = 0 Then
                        ' Thread.Sleep takes milliseconds, so Single_axis_move_delay is used in
                        ' that unit, and CInt rounds a fractional delay.
                        Thread.Sleep(CInt(Single_axis_move_delay(intChoiceAxisNoa)))
                        ' in_move is checked again after the delay, so releasing the button during
                        ' the pause starts no further move.
                        If in_move <> 1 Then Exit Do
                        ' Profile 0 starts a trapezoidal move and any other value starts an
                        ' S-curve move. Both use the same distance, speeds and acceleration time.
                        If Single_axis_move_profile(intChoiceAxisNoa) = 0 Then     'T-curve
                            PCI_8144.B_8144_start_tr_move(intChoiceAxisNoa, sign * Single_axis_move_position_rel(intChoiceAxisNoa), Single_axis_move_speed_min(intChoiceAxisNoa), _
                                                           Single_axis_move_speed_max(intChoiceAxisNoa), Single_axis_move_time_acc(intChoiceAxisNoa))
                        Else    'S-curve
                            PCI_8144.B_8144_start_sr_move(intChoiceAxisNoa, sign * Single_axis_move_position_rel(intChoiceAxisNoa), Single_axis_move_speed_min(intChoiceAxisNoa), _
                                                           Single_axis_move_speed_max(intChoiceAxisNoa), Single_axis_move_time_acc(intChoiceAxisNoa))
                        End If
                        ' move_direction records the real travel direction. With Thread0_plus 1
                        ' and a distance of 500, the first move is +500 (direction 1) and the next
                        ' is -500 (-1). With a distance of -500, the first move goes -500 and
                        ' records -1.
                        If Single_axis_move_position_rel(intChoiceAxisNoa) > 0 Then
                            move_direction(intChoiceAxisNoa) = sign
                        Else
                            move_direction(intChoiceAxisNoa) = -sign
                        End If
                        ' Flipping sign after each start makes the axis shuttle back and forth for
                        ' as long as in_move stays 1.
                        sign = -sign
                    End If
                    Thread.Sleep(10)
                Loop
                ' Clearing Thread0_go means something must set it again before another run starts.
                Thread0_go = 0
            End If
            Thread.Sleep(100)
        Loop
    End Sub

    ''' <summary>
    ''' Called before each single move: starts a wait for the axis's motion interrupt of factor bit
    ''' Int_Bit_No (txtint_factor), as the help text of txtint_factor shows.
    ''' </summary>
    Private Sub Start_Wait_Interrupt()
        ' 1000 is neither the success code 0 nor the timeout code 258, so Show_Int_Status leaves
        ' IntOccur alone until this wait ends.
        retwait_Normal_interrupt = 1000
        ' Thread_wait_normal_interrupt polls for this flag and starts timing on its next 10 ms
        ' pass.
        bolwait_Normal_interrupt = True
    End Sub

    ''' <summary>
    ''' The 8144 calls declared give no wait for an interrupt, so the wait watches the axis: when the
    ''' factor bit is set and the move ends within TempTimeOut seconds the interrupt counts as
    ''' occurred (0); otherwise the wait times out (258).
    ''' </summary>
    Private Sub Thread_wait_normal_interrupt()
        Dim done_status As Integer
        Dim t As Integer
        Do
            If bolwait_Normal_interrupt Then
                ' t counts only the sleeps, 10 ms per pass, so the real wait runs somewhat longer
                ' than TempTimeOut seconds. With the default of 10, the wait runs at most 1000
                ' passes.
                t = 0
                Do
                    Thread.Sleep(10)
                    t = t + 10
                    ' The loop ends when the axis reports 0 and bit Int_Bit_No of its int_factor
                    ' is set. For example, Int_Bit_No 2 with int_factor 5 (binary 101) gives 5 And
                    ' 4 = 4. If that bit is clear, the wait always runs to the timeout.
                    PCI_8144.B_8144_motion_done(intChoiceAxisNoa, done_status)
                Loop Until (done_status = 0 And (int_factor(intChoiceAxisNoa) And (2 ^ Int_Bit_No)) <> 0) Or t >= TempTimeOut * 1000
                ' A t below the limit means the loop ended on the condition. If the condition is
                ' met on the same pass that t reaches the limit, it still counts as a timeout.
                If t < TempTimeOut * 1000 Then
                    retwait_Normal_interrupt = 0
                    int_count_number = int_count_number + 1
                Else
                    retwait_Normal_interrupt = 258
                End If
                ' The flag is cleared after the result and counter are stored. The thread then
                ' returns to idle polling until Start_Wait_Interrupt sets the flag again.
                bolwait_Normal_interrupt = False
                Show_Int_Status()
            End If
            Thread.Sleep(10)
        Loop
    End Sub

    ''' <summary>
    ''' Waits, GPIOTempTimeOut seconds at a time, for input bit GPIOInt_Bit_No of the card to come on
    ''' while that bit is set in the card's GPIO interrupt factor.
    ''' </summary>
    Private Sub Thread_wait_gpio_interrupt()
        Dim di_old, di_new As Integer
        Dim t As Integer
        Do
            ' This thread needs no start flag. It runs windows of GPIOTempTimeOut seconds back to
            ' back, which is 200 passes of 10 ms with the default of 2.
            t = 0
            ' di_old is read once per window, so an input edge is judged against the inputs as
            ' they were at the start of the window.
            PCI_8144.B_8144_get_gpio_input(intChoiceCardNo, di_old)
            Do
                Thread.Sleep(10)
                t = t + 10
                ' A bit counts when it is on now, was off in di_old and is set in the card's
                ' di_int_factor. For example, di_old 0001, di_new 0101, factor 0100 and bit 2 give
                ' 0100, so the wait ends.
                PCI_8144.B_8144_get_gpio_input(intChoiceCardNo, di_new)
            Loop Until ((di_new And Not di_old And di_int_factor(intChoiceCardNo)) And (2 ^ GPIOInt_Bit_No)) <> 0 Or t >= GPIOTempTimeOut * 1000
            ' On a timeout the status display is not refreshed, and the next window takes a fresh
            ' snapshot of the inputs.
            If t < GPIOTempTimeOut * 1000 Then
                retwait_gpio_interrupt = 0
                GPIO_int_count_number = GPIO_int_count_number + 1
                Show_Int_Status()
            Else
                retwait_gpio_interrupt = 258
            End If
        Loop
    End Sub

    ''' <summary>
    ''' Shows what the wait threads saw: Int Occur and Int Count of both groups.
    ''' </summary>
    Private Sub Show_Int_Status()
        ' The wait threads call this directly. When called off the UI thread, it posts itself with
        ' BeginInvoke and returns without waiting.
        If Me.InvokeRequired Then
            ' BeginInvoke needs a window handle, and a disposed form has nothing to update, so in
            ' either case the update is dropped.
            If Me.IsHandleCreated And Not Me.IsDisposed Then Me.BeginInvoke(New MethodInvoker(AddressOf Show_Int_Status))
            Exit Sub
        End If
        ' Only 0 turns a label to Yes. Nothing here sets it back to No; that is left to
        ' IntOccurClear and GPIOIntOccurClear.
        If retwait_Normal_interrupt = 0 Then IntOccur.Text = "Yes"
        IntCount.Text = CStr(int_count_number)
        If retwait_gpio_interrupt = 0 Then GPIOIntOccur.Text = "Yes"
        GPIOIntCount.Text = CStr(GPIO_int_count_number)
    End Sub

    Private Sub txtint_factor_TextChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles txtint_factor.TextChanged
        If Not DefInstance.IsLoaded Then Exit Sub
        If IsNumeric(txtint_factor.Text) = True Then
            ' CInt rounds before the range check, so 2.4 is taken as bit 2, while 15.5 becomes 16
            ' and fails.
            If CInt(txtint_factor.Text) >= 0 And CInt(txtint_factor.Text) <= 15 Then
                Int_Bit_No = CInt(txtint_factor.Text)
                Exit Sub
            End If
        End If
        ' Empty, non-numeric and out-of-range text all reach this message, including clearing the
        ' box before typing a new digit.
        MsgBox("Integer 0~15 required ")
        ' Writing the old value back raises TextChanged again. That value passes the check, so the
        ' message is not shown twice.
        txtint_factor.Text = CStr(Int_Bit_No)
    End Sub

    Private Sub GPIO_txtint_factor_TextChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles GPIO_txtint_factor.TextChanged
        If Not DefInstance.IsLoaded Then Exit Sub
        If IsNumeric(GPIO_txtint_factor.Text) = True Then
            If CInt(GPIO_txtint_factor.Text) >= 0 And CInt(GPIO_txtint_factor.Text) <= 15 Then
                GPIOInt_Bit_No = CInt(GPIO_txtint_factor.Text)
                Exit Sub
            End If
        End If
        MsgBox("Integer 0~15 required ")
        GPIO_txtint_factor.Text = CStr(GPIOInt_Bit_No)
    End Sub

    Private Sub IntOccurClear_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles IntOccurClear.Click
        ' Resetting to 1000 keeps Show_Int_Status from showing Yes again until a later wait ends
        ' with 0.
        retwait_Normal_interrupt = 1000
        IntOccur.Text = "No"
    End Sub

    Private Sub IntCounterClear_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles IntCounterClear.Click
        ' The wait thread keeps adding to this same field, so the count restarts from zero on the
        ' next occurrence.
        int_count_number = 0
        IntCount.Text = CStr(int_count_number)
    End Sub

    Private Sub GPIOIntOccurClear_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles GPIOIntOccurClear.Click
        retwait_gpio_interrupt = 1000
        GPIOIntOccur.Text = "No"
    End Sub

    Private Sub GPIOIntCounterClear_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles GPIOIntCounterClear.Click
        ' The GPIO wait thread increments this same field, so counting resumes from zero on the
        ' next detected edge.
        GPIO_int_count_number = 0
        GPIOIntCount.Text = CStr(GPIO_int_count_number)
    End Sub

    ''' <summary>
    ''' Set (Remaining Pulses): the remaining pulses of the axis, as the help text of Button1 shows.
    ''' </summary>
    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        ' This is the same check as for the command position: decimal text is rounded by CInt, and
        ' a value outside the Integer range throws.
        If IsNumeric(Set_Remain_Pulse.Text) = False Then
            MsgBox("Integer Number required ")
            Exit Sub
        End If
        PCI_8144.B_8144_set_remaining_pulse(intChoiceAxisNo, CInt(Set_Remain_Pulse.Text))
    End Sub

    Private Sub CMD_Speed_Profile_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles CMD_Speed_Profile.Click
        ' The caption holds the toggle state, so it must match these exact strings for the window
        ' to open and close in turn.
        If CMD_Speed_Profile.Text = "Show Speed_Profile" Then
            SpeedProfile44b.DefInstance.Show()
            CMD_Speed_Profile.Text = "Close Speed_Profile"
        Else
            SpeedProfile44b.DefInstance.Close()
            CMD_Speed_Profile.Text = "Show Speed_Profile"
        End If
    End Sub

    Private Sub DBoolean4_MouseDownEvent(ByVal eventSender As System.Object, ByVal eventArgs As AxBelbeLia._DDBooleanEvents_MouseDownEvent) Handles DBoolean4.MouseDownEvent
        If Not DefInstance.IsLoaded Then Exit Sub
        ' In these ActiveX events a button value of 2 is the right button. It opens the help text
        ' stored under the control's own name.
        If eventArgs.button = 2 Then frmhelp_txt("DBoolean4")
    End Sub

    Private Sub DBoolean5_MouseDownEvent(ByVal eventSender As System.Object, ByVal eventArgs As AxBelbeLia._DDBooleanEvents_MouseDownEvent) Handles DBoolean5.MouseDownEvent
        If Not DefInstance.IsLoaded Then Exit Sub
        If eventArgs.button = 2 Then frmhelp_txt("DBoolean5")
    End Sub

    Private Sub DI_B_MouseDownEvent(ByVal eventSender As System.Object, ByVal eventArgs As AxBelbeLia._DDBooleanEvents_MouseDownEvent) Handles DI_B.MouseDownEvent
        If Not DefInstance.IsLoaded Then Exit Sub
        If eventArgs.button = 2 Then frmhelp_txt("DI_B")
    End Sub

    Private Sub DO_B_Set_MouseDownEvent(ByVal eventSender As System.Object, ByVal eventArgs As AxBelbeLia._DDBooleanEvents_MouseDownEvent) Handles DO_B_Set.MouseDownEvent
        If Not DefInstance.IsLoaded Then Exit Sub
        If eventArgs.button = 2 Then frmhelp_txt("DO_B_Set")
    End Sub

    Private Sub Remain_Pulses_MouseDown(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.MouseEventArgs) Handles Remain_Pulses.MouseDown
        If Not DefInstance.IsLoaded Then Exit Sub
        ' Windows Forms controls test MouseButtons.Right instead. The key passed to frmhelp_txt is
        ' again the control's own name.
        If eventArgs.Button = System.Windows.Forms.MouseButtons.Right Then frmhelp_txt("Remain_Pulses")
    End Sub

    Private Sub Button1_MouseDown(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.MouseEventArgs) Handles Button1.MouseDown
        If Not DefInstance.IsLoaded Then Exit Sub
        If eventArgs.Button = System.Windows.Forms.MouseButtons.Right Then frmhelp_txt("Button1")
    End Sub

    Private Sub txtint_factor_MouseDown(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.MouseEventArgs) Handles txtint_factor.MouseDown
        If Not DefInstance.IsLoaded Then Exit Sub
        If eventArgs.Button = System.Windows.Forms.MouseButtons.Right Then frmhelp_txt("txtint_factor")
    End Sub

    Private Sub IntOccurClear_MouseDown(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.MouseEventArgs) Handles IntOccurClear.MouseDown
        If Not DefInstance.IsLoaded Then Exit Sub
        If eventArgs.Button = System.Windows.Forms.MouseButtons.Right Then frmhelp_txt("IntOccurClear")
    End Sub

    Private Sub IntCounterClear_MouseDown(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.MouseEventArgs) Handles IntCounterClear.MouseDown
        If Not DefInstance.IsLoaded Then Exit Sub
        If eventArgs.Button = System.Windows.Forms.MouseButtons.Right Then frmhelp_txt("IntCounterClear")
    End Sub

    Private Sub GPIO_txtint_factor_MouseDown(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.MouseEventArgs) Handles GPIO_txtint_factor.MouseDown
        If Not DefInstance.IsLoaded Then Exit Sub
        If eventArgs.Button = System.Windows.Forms.MouseButtons.Right Then frmhelp_txt("GPIO_txtint_factor")
    End Sub

    Private Sub GPIOIntOccurClear_MouseDown(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.MouseEventArgs) Handles GPIOIntOccurClear.MouseDown
        If Not DefInstance.IsLoaded Then Exit Sub
        If eventArgs.Button = System.Windows.Forms.MouseButtons.Right Then frmhelp_txt("GPIOIntOccurClear")
    End Sub

    Private Sub GPIOIntCounterClear_MouseDown(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.MouseEventArgs) Handles GPIOIntCounterClear.MouseDown
        If Not DefInstance.IsLoaded Then Exit Sub
        If eventArgs.Button = System.Windows.Forms.MouseButtons.Right Then frmhelp_txt("GPIOIntCounterClear")
    End Sub
End Class
