' Runs the operator form for one axis of a PCI-8102 card. On load it reads the saved
' configuration, shows it, starts a checking thread and three interrupt-wait threads, and then
' sets IsLoaded. A timer then polls the axis and GPIO and shows the threads' waiting flags and
' return codes on indicator controls. The flags bolInRWData, timer1go and DBoolean2go gate each
' poll, and para_flag marks when the text boxes are being filled by code. Closing the form stops
' the axis, closes the helper windows and aborts all four threads.
Option Strict Off
Option Explicit On
Imports System.Threading

Partial Friend Class Operate02
	Inherits System.Windows.Forms.Form
    '*******************************************
    '****reading * write card state flag****
    Dim bolInRWData As Boolean
    ''' <summary>
    ''' Motion flag; the stop, card/axis change and close paths all reset it to 0.
    ''' </summary>
    Dim in_move As Integer
    ''' <summary>
    ''' Guards the timer against overlapping polls: it is set at the start of a poll and cleared at
    ''' the end or on error.
    ''' </summary>
    Dim timer1go As Boolean
    ''' <summary>
    ''' While True the timer skips its poll; Next_Card and Next_Axis force it back to False.
    ''' </summary>
    Dim DBoolean2go As Boolean
    '*************************************************************
    'Check progrem
    Private Thread_0 As New Thread(AddressOf Thread_repeat_mode_0)
    '
    Dim DI_Data As Integer
    ''' <summary>
    ''' GPIO output and input words read on each tick; the indicators show output bits 0–1 and input
    ''' bits 0–3.
    ''' </summary>
    Dim Do_Data As Integer
    '****
    Dim bolwait_Error_interrupt As Boolean
    ''' <summary>
    ''' True while the matching interrupt thread is waiting; the timer shows these on INT_S.
    ''' </summary>
    Dim bolwait_Normal_interrupt As Boolean
    Dim bolwait_gpio_interrupt As Boolean
    ''' <summary>
    ''' Last return codes from the interrupt waits. The timer treats 0, &amp;H3E8 and any other
    ''' value as three different indicator states.
    ''' </summary>
    Dim retwait_Error_interrupt As Integer
    Dim retwait_Normal_interrupt As Integer
    Dim retwait_gpio_interrupt As Integer
    ''' <summary>
    ''' All three threads share the entry point Thread_wait_interrupt. They start in Load and are
    ''' aborted in Closed.
    ''' </summary>
    Dim Thread_normal_int As New Thread(AddressOf Thread_wait_interrupt)
    Dim Thread_error_int As New Thread(AddressOf Thread_wait_interrupt)
    Dim Thread_gpio_int As New Thread(AddressOf Thread_wait_interrupt)

	Public WithEvents Close_Renamed As System.Windows.Forms.Button
	Public WithEvents Save_Config As System.Windows.Forms.Button
	Public WithEvents DBoolean1 As AxBelbeLia.AxDBoolean
	Public WithEvents INT_S As AxBelbeLia.AxDBoolean
	Public WithEvents INT_B As AxBelbeLia.AxDBoolean
	Public WithEvents INT_E As AxBelbeLia.AxDBoolean
	Public WithEvents DI_B As AxBelbeLia.AxDBoolean
	Public WithEvents DO_B As AxBelbeLia.AxDBoolean
	Public WithEvents DBoolean2 As AxBelbeLia.AxDBoolean
	Public WithEvents DBoolean4 As AxBelbeLia.AxDBoolean


    Private Sub CMD_P_change_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs)

    End Sub


    ''' <summary>
    ''' The button caption serves as the open/closed state of the Velocity02 window, so Closed also
    ''' resets it to "Show Curve".
    ''' </summary>
    Private Sub CMD_Show_Vel_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles CMD_Show_Vel.Click
        If CMD_Show_Vel.Text = "Show Curve" Then
            Velocity02.DefInstance.Show()
            CMD_Show_Vel.Text = "Close Curve"
        Else
            Velocity02.DefInstance.Close()
            CMD_Show_Vel.Text = "Show Curve"
        End If
    End Sub

    Private Sub CMD_V_Change_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs)

    End Sub

    Private Sub Operate02_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Load
        ' Picks the last card and the first of its two axes. For example, if MAX_CARDS_PCI_8102 is
        ' 4, the card is 3 and the axis is 6.
        intChoiceCardNo = MAX_CARDS_PCI_8102 - 1
        intChoiceAxisNo = (MAX_CARDS_PCI_8102 - 1) * 2
        '*****************************************************
        Load_Config02()
        ' para_flag = 1 while DisplayData fills the fields, so Text6_TextChanged ignores text set
        ' by code.
        para_flag = 1
        Call DisplayData()
        para_flag = 0
        Thread_0.Start()
        Thread_normal_int.Start()
        Thread_error_int.Start()
        Thread_gpio_int.Start()
        ' IsLoaded is set last. The timer and the handlers exit while it is False, so they
        ' only act after the configuration is loaded and the threads are running.
        DefInstance.IsLoaded = True
    End Sub


    Private Sub Operate02_Closed(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Closed

        ' Text7 holds the motion-done text written by the timer. In the "Wait INP" state the axis
        ' gets an emergency stop; otherwise it decelerates over this axis's configured
        ' deceleration time.
        If Text7.Text = "Wait INP" Then
            Call B_8102_emg_stop(intChoiceAxisNo)
        Else
            Call B_8102_sd_stop(intChoiceAxisNo, Single_axis_move_time_dec(intChoiceAxisNo))
        End If
        Velocity02.DefInstance.Close()
        SpeedProfile02b.DefInstance.Close()
        CMD_Show_Vel.Text = "Show Curve"

        ' The threads are aborted only after the stop command has been issued.
        Thread_0.Abort()
        Thread_normal_int.Abort()
        Thread_error_int.Abort()
        Thread_gpio_int.Abort()
        '****
        bolOperate02a = False
        DefInstance.IsLoaded = False
    End Sub

    Private Sub Set_Position_Bn_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Set_Position_Bn.Click
        ' The value in Text6 becomes both the feedback and command position, and the error counter
        ' and target are reset to it. The next tick should then show a difference of 0 in Text5_2.
        Call B_8102_set_position(intChoiceAxisNo, CDbl(Text6.Text))
        Call B_8102_set_command(intChoiceAxisNo, CDbl(Text6.Text))
        '****
        Call B_8102_reset_error_counter(intChoiceAxisNo)
        Call B_8102_reset_target_pos(intChoiceAxisNo, CDbl(Text6.Text))
    End Sub

    ''' <summary>
    ''' old_num is a new local on every call, so non-numeric text is replaced by CStr(0), "0", not
    ''' by the previous value.
    ''' </summary>
    Private Sub Text6_TextChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Text6.TextChanged
        Dim old_num As Double
        If Not DefInstance.IsLoaded Then
            Exit Sub
        End If
        ' Any runtime error in the check jumps to old1 and shows the message.
        On Error GoTo old1
        '***************
        If para_flag = 1 Then
            Exit Sub
        End If
        '***************
        If IsNumeric(Text6.Text) = True Then
            old_num = CDbl(Text6.Text)
        Else
            Text6.Text = CStr(old_num)
        End If
        Exit Sub
old1:
        MsgBox("Float Number required ")

    End Sub

    ''' <summary>
    ''' Each poll needs the PCI-8102 card type, a loaded form, no config read/write in progress, and
    ''' neither timer1go nor DBoolean2go set.
    ''' </summary>
    Private Sub Timer1_Tick(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Timer1.Tick
        Dim CMD_POS As Integer
        Dim ENC_POS As Double
        Dim TARGET_POS As Double
        Dim Curr_speed As Double
        On Error GoTo Timer1_Tick_Error
        If ChoiceCardType = "PCI-8102" Then
            If Not DefInstance.IsLoaded Then
                Exit Sub
            End If
            If Not bolInRWData Then
                If Not timer1go And Not DBoolean2go Then
                    timer1go = True
                    '*****************

                    Call B_8102_get_io_status(intChoiceAxisNo, io_sts)
                    ' Status bit k lights DBoolean4 state 14−k and receives the masked value. For
                    ' example, io_sts = 5 (bits 0 and 2) gives nonzero values for states 14 and 12
                    ' only.
                    DBoolean4.SetState(14, (io_sts And 1))
                    DBoolean4.SetState(13, (io_sts And 2))
                    DBoolean4.SetState(12, (io_sts And 4))
                    DBoolean4.SetState(11, (io_sts And 8))
                    DBoolean4.SetState(10, (io_sts And 16))

                    DBoolean4.SetState(9, (io_sts And 32))
                    DBoolean4.SetState(8, (io_sts And 64))
                    DBoolean4.SetState(7, (io_sts And 128))
                    DBoolean4.SetState(6, (io_sts And 256))
                    DBoolean4.SetState(5, (io_sts And 512))

                    DBoolean4.SetState(4, (io_sts And 1024))
                    DBoolean4.SetState(3, (io_sts And 2048))
                    DBoolean4.SetState(2, (io_sts And 4096))
                    DBoolean4.SetState(1, (io_sts And 8192))
                    DBoolean4.SetState(0, (io_sts And 16384))

                    '***************************************
                    If (Single_axis_move_mode(intChoiceAxisNo) <> 3) Then
                        Call B_8102_get_current_speed(intChoiceAxisNo, Curr_speed)
                    Else
                        Curr_speed = 0
                    End If
                    Show_Vel.Text = Str(Curr_speed)
                    Call B_8102_get_command(intChoiceAxisNo, CMD_POS)
                    Command_Position.Text = Str(CMD_POS)

                    Call B_8102_get_position(intChoiceAxisNo, ENC_POS)
                    Text5_1.Text = Str(ENC_POS)
                    ' Shows command minus encoder position. For example, a command of 1000 and an
                    ' encoder reading of 998 shows 2.
                    Text5_2.Text = Str(CMD_POS - ENC_POS)

                    Call B_8102_get_target_pos(intChoiceAxisNo, TARGET_POS)
                    Text5_3.Text = Str(TARGET_POS)

                    '
                    io_sts = B_8102_motion_done(intChoiceAxisNo)
                    Text7.Text = Check_io_sts(io_sts)

                    ' In repeat mode 0, a motion-done code of 0 while Next_Card is disabled resets
                    ' both DBoolean2 buttons to state 0. It then calls their click handler
                    ' directly for buttons 0 and 1.
                    If grp_Single_axis_move_repeat_mode_0.Checked = True Then
                        If B_8102_motion_done(intChoiceAxisNo) = 0 And Next_Card.Enabled = False Then
                            DBoolean2.ControlMode = 1
                            DBoolean1.ControlMode = 1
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
                    Call B_8102_get_gpio_output(intChoiceCardNo, Do_Data)
                    Call B_8102_get_gpio_input(intChoiceCardNo, DI_Data)
                    '*************
                    DO_B.SetState(0, Do_Data And 1)
                    DO_B.SetState(1, Do_Data And 2)
                    '*************
                    DI_B.SetState(0, DI_Data And 1)
                    DI_B.SetState(1, DI_Data And 2)
                    DI_B.SetState(2, DI_Data And 4)
                    DI_B.SetState(3, DI_Data And 8)
                    '
                    If retwait_Normal_interrupt = 0 Then
                        INT_B.SetState(2, 1)
                        INT_E.SetState(2, 0)
                    ElseIf retwait_Normal_interrupt = &H3E8 Then             '1000
                        INT_B.SetState(2, 0)
                        INT_E.SetState(2, 0)
                    Else
                        INT_B.SetState(2, 0)
                        INT_E.SetState(2, 1)
                    End If
                    If retwait_Error_interrupt = 0 Then
                        INT_B.SetState(1, 1)
                        INT_E.SetState(1, 0)

                    ElseIf retwait_Error_interrupt = &H3E8 Then             '1000
                        INT_B.SetState(1, 0)
                        INT_E.SetState(1, 0)
                    Else
                        INT_B.SetState(1, 0)
                        INT_E.SetState(1, 1)
                    End If
                    If retwait_gpio_interrupt = 0 Then
                        INT_B.SetState(0, 1)
                        INT_E.SetState(0, 0)

                    ElseIf retwait_gpio_interrupt = &H3E8 Then              '1000
                        INT_B.SetState(0, 0)
                        INT_E.SetState(0, 0)
                    Else
                        INT_B.SetState(0, 0)
                        INT_E.SetState(0, 1)
                    End If
                    '*********************
                    If bolwait_Normal_interrupt Then
                        INT_S.SetState(2, 1)
                    Else
                        INT_S.SetState(2, 0)
                    End If
                    If bolwait_Error_interrupt Then
                        INT_S.SetState(1, 1)
                    Else
                        INT_S.SetState(1, 0)
                    End If
                    If bolwait_gpio_interrupt Then
                        INT_S.SetState(0, 1)
                    Else
                        INT_S.SetState(0, 0)
                    End If
                    ' Clearing the guard here, and in the error path below, keeps a failed tick
                    ' from blocking every later poll.
                    timer1go = False
                    '*****************
                End If
            End If
        End If
        Exit Sub

' Any error in the poll ends the tick silently; the next tick starts a fresh poll.
Timer1_Tick_Error:
        timer1go = False
    End Sub

    Private Sub DBoolean3_ButtonClick(ByVal sender As System.Object, ByVal e As AxBelbeLia._DDBooleanEvents_ButtonClickEvent) Handles DBoolean3.ButtonClick
        If Not DefInstance.IsLoaded Then
            Exit Sub
        End If
        ' Only a press (state 1) acts. It uses an emergency stop in the "Wait INP" state and
        ' otherwise a decelerating stop with time 0.1.
        If e.state = 1 Then
            If Text7.Text = "Wait INP" Then
                Call B_8102_emg_stop(intChoiceAxisNo)
            Else
                Call B_8102_sd_stop(intChoiceAxisNo, 0.1)
            End If
            '****************
            in_move = 0
            DBoolean2.SetState(0, 0)
            DBoolean2.SetState(1, 0)
            ' This pauses the UI thread 300 ms before the stop button is released and the controls
            ' locked during a move are enabled again.
            Call Thread.Sleep(300)
            DBoolean3.SetState(0, 0)

            Next_Card.Enabled = True
            Next_Axis.Enabled = True
            Save_Config.Enabled = True
            Close_Renamed.Enabled = True
            '***************************
            DBoolean1.ControlMode = 1
            DBoolean1.BackColor = System.Drawing.ColorTranslator.FromOle(&HFF8000)
            DBoolean1.TopColor = System.Drawing.ColorTranslator.FromOle(&HFFC0C0)
            '***************************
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

    ''' <summary>
    ''' Clears the poll guards and in_move so polling resumes for the new card. para_flag hides the
    ''' refill of the fields from Text6_TextChanged.
    ''' </summary>
    Private Sub Next_Card_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Next_Card.Click
        timer1go = False
        DBoolean2go = False
        in_move = 0
        '**
        para_flag = 1
        Call NextChoiceCardNo(CARDS_PCI_8102_Status)
        Call DisplayData()
        Call [Global].DisplayCardInfo()
        para_flag = 0
    End Sub

    Private Sub Next_Axis_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Next_Axis.Click
        timer1go = False
        DBoolean2go = False
        in_move = 0
        '**
        para_flag = 1
        Call NextCoiceAxisNo(CARDS_PCI_8102_Status)
        Call DisplayData()
        Call [Global].DisplayCardInfo()
        ' Only the axis change updates the Velocity02 title with the new card and axis numbers.
        Velocity02.DefInstance.Text = "PCI-8102 Card Number = " & Str(intChoiceCardNo) & "      Axis Number = " & Str(intChoiceAxisNo)
        para_flag = 0
    End Sub

    Private Sub Save_Config_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Save_Config.Click
        ' The timer skips polls while bolInRWData is True. The MsgBox blocks before the flag is
        ' cleared, so polling stays paused until the dialog is dismissed.
        bolInRWData = True
        Call Save_Config02()
        MsgBox("Save to " & WinDir & "\8102.ini & 8102MC.ini")
        bolInRWData = False
    End Sub

    ''' <summary>
    ''' IsLoaded is cleared before Close so the timer and handlers stop at once; the Closed handler
    ''' then stops the axis and aborts the threads.
    ''' </summary>
    Private Sub Close_Renamed_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Close_Renamed.Click
        bolOperate02a = False
        DefInstance.IsLoaded = False
        Close()
        in_move = 0
    End Sub

#Region "Upgrade Support "
    Private Shared m_vb6FormDefInstance As Operate02
    Private Shared m_InitializingDefInstance As Boolean
    ''' <summary>
    ''' Creates a new form when none exists or the last one is disposed, so access after a close
    ''' yields a fresh form.
    ''' </summary>
    Public Shared Property DefInstance() As Operate02
        Get
            If m_vb6FormDefInstance Is Nothing OrElse m_vb6FormDefInstance.IsDisposed Then
                m_InitializingDefInstance = True
                m_vb6FormDefInstance = New Operate02()
                m_InitializingDefInstance = False
            End If
            DefInstance = m_vb6FormDefInstance
        End Get
        Set(ByVal Value As Operate02)
            m_vb6FormDefInstance = Value
        End Set
    End Property
#End Region
    Private m_IsLoaded As Boolean
    ''' <summary>
    ''' Plain flag set at the end of Load and cleared on close; the timer and handlers check it
    ''' before acting.
    ''' </summary>
    Public Property IsLoaded() As Boolean
        Get
            Return m_IsLoaded
        End Get
        Set(ByVal Value As Boolean)
            m_IsLoaded = Value
        End Set
    End Property
End Class
