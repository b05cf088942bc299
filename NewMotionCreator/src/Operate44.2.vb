' Drives one axis of a PCI-8144 motion card from a form. It reads per-axis settings from two INI
' files into shared arrays and writes them to the card. DBoolean1 picks the operating mode,
' DBoolean2 starts and releases moves, DBoolean3 performs an emergency stop, and Timer1 polls
' pulses, position, IO, motion status and digital inputs. The DBoolean2go and timer1go flags keep
' the move handler and the timer tick from working at the same time. para_flag mutes DBoolean1
' while DisplayData refreshes controls, and IsLoaded keeps every handler inert until Load has
' finished.
Option Strict Off
Option Explicit On

Imports System.Threading

Partial Friend Class Operate44
    Inherits System.Windows.Forms.Form


    Private Sub CMD_P_change_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs)

    End Sub

    Private Sub CMD_V_Change_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs)

    End Sub

    ''' <summary>
    ''' DBoolean1 is the operation-mode selector. While it is pressed it turns DBoolean2 into a
    ''' usable control; when released it makes DBoolean2 an indicator and stops. Its two buttons
    ''' then set the axis move mode: button 0 alone selects mode 1 and disables the speed-profile
    ''' button, and button 1 alone selects mode 0 and enables it.
    ''' </summary>
    Private Sub DBoolean1_ButtonClick(ByVal sender As System.Object, ByVal e As AxBelbeLia._DDBooleanEvents_ButtonClickEvent) Handles DBoolean1.ButtonClick

        ' IsLoaded is set True only as the last step of Operate44_Load and False on close.
        ' Clicks before loading finishes, or after closing, are ignored.
        If DefInstance.IsLoaded = False Then Exit Sub
        ' Load, Next_Card and Next_Axis set para_flag to 1 around DisplayData, so mode changes
        ' made by the code during a refresh do not rewrite the axis settings.
        If para_flag = 1 Then Exit Sub
        If e.state = 1 Then
            DBoolean2.ControlMode = BelbeLia.enumCtrlMode.dbControl
            DBoolean2.BackColor = System.Drawing.ColorTranslator.FromOle(&HFF8080)
            DBoolean2.TopColor = System.Drawing.ColorTranslator.FromOle(&HFFC0C0)
        Else
            DBoolean2.ControlMode = BelbeLia.enumCtrlMode.dbIndicator
            DBoolean2.BackColor = System.Drawing.ColorTranslator.FromOle(&HC0C0C0)
            DBoolean2.TopColor = System.Drawing.ColorTranslator.FromOle(&HC0C0C0)
            Exit Sub
        End If
        ' Buttons 0 to 2 pass this check, but only the states of buttons 0 and 1 are read below.
        If e.buttonNo > 2 Then Exit Sub
        Dim state0 As Boolean
        Dim state1 As Boolean
        state0 = DBoolean1.GetState(0)
        state1 = DBoolean1.GetState(1)

        ' Exactly one button must be on. With both on or both off, neither branch runs and the
        ' stored mode and captions are left as they were.
        If state0 = True And state1 = False Then
            CMD_Speed_Profile.Enabled = False
            Single_axis_move_mode(intChoiceAxisNo) = 1
            Play_Key2.Text = "Backward Move"
            Play_Key1.Text = "Forward Move"
        ElseIf state0 = False And state1 = True Then
            CMD_Speed_Profile.Enabled = True
            Play_Key2.Text = "Backward Move"
            Play_Key1.Text = "Forward Move"
            Single_axis_move_mode(intChoiceAxisNo) = 0
        End If
    End Sub

    ''' <summary>
    ''' DBoolean2 starts or releases a move. Button 1 is the plus direction and button 0 is the
    ''' minus direction. State 0 unlocks the configuration controls. State 1 locks them, checks that
    ''' the axis is ready, and then branches on DBoolean1's mode, the repeat setting and the T or S
    ''' profile to start a relative move, a velocity move, or a repeat run on the worker thread.
    ''' </summary>
    Private Sub DBoolean2_ButtonClick(ByVal sender As System.Object, ByVal e As AxBelbeLia._DDBooleanEvents_ButtonClickEvent) Handles DBoolean2.ButtonClick
        If DefInstance.IsLoaded = False Then Exit Sub

        Dim MotionDone As Short
        ' This guard also makes Timer1_Tick skip its polling. Every exit path below resets it to
        ' False, so a missed reset would freeze both the move handler and the status display.
        If DBoolean2go = False Then
            DBoolean2go = True 'Global sub reenterance

            If e.buttonNo > 1 Then
                DBoolean2go = False
                Exit Sub
            End If
            ' The release branch. It clears in_move and re-enables everything that the press
            ' branch disables, including DBoolean1 with its active colour pair.
            If e.state = 0 Then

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
                DBoolean2go = False
                Exit Sub


            Else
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

                ' A nonzero MotionDone is treated as not ready. The message adds the text that
                ' Check_io_sts gives for the call's return code, and both direction buttons are
                ' popped back up.
                io_sts = PCI_8144.B_8144_motion_done(intChoiceAxisNo, MotionDone)
                If MotionDone Then
                    MsgBox("Axis " & CStr(intChoiceAxisNo) & " is Not Ready or In moving:" & _
                    Check_io_sts(io_sts))
                    DBoolean2.SetState(0, 0)
                    DBoolean2.SetState(1, 0)
                    DBoolean2go = False
                    Exit Sub
                End If

                ' A nonzero in_move means a repeat run handed to the worker thread is still in
                ' progress, so a second start is refused.
                If in_move Then
                    MsgBox("In repreat mode moving")
                    DBoolean2go = False
                    Exit Sub
                End If
                ' Copies the axis index into intChoiceAxisNoa before any move starts.
                intChoiceAxisNoa = intChoiceAxisNo
                If e.buttonNo = 1 Then    '+
                    If DBoolean1.GetState(1) = 1 Then     '++
                        ' A value of 0 starts one relative move directly. Any other value hands
                        ' the move to the worker thread in the Else branch.
                        If Single_axis_move_repeat_mode(intChoiceAxisNo) = 0 Then    'Repeat-mode
                            If Single_axis_move_profile(intChoiceAxisNo) = 0 Then     'T-curve
                                ' Start_Wait_Interrupt is called before each relative move is
                                ' started, but it is not called for velocity moves.
                                Start_Wait_Interrupt()

                                PCI_8144.B_8144_start_tr_move(intChoiceAxisNo, Single_axis_move_position_rel(intChoiceAxisNo), Single_axis_move_speed_min(intChoiceAxisNo), _
                                                               Single_axis_move_speed_max(intChoiceAxisNo), Single_axis_move_time_acc(intChoiceAxisNo))
                                ' move_direction follows the sign of the distance. For example,
                                ' 1000 gives +1 and -500 gives -1, while 0 also gives -1.
                                If Single_axis_move_position_rel(intChoiceAxisNo) > 0 Then
                                    move_direction(intChoiceAxisNo) = 1
                                Else
                                    move_direction(intChoiceAxisNo) = -1
                                End If
                            Else    'S-curve
                                Start_Wait_Interrupt()
                                PCI_8144.B_8144_start_sr_move(intChoiceAxisNo, Single_axis_move_position_rel(intChoiceAxisNo), Single_axis_move_speed_min(intChoiceAxisNo), _
                                                               Single_axis_move_speed_max(intChoiceAxisNo), Single_axis_move_time_acc(intChoiceAxisNo))
                                If Single_axis_move_position_rel(intChoiceAxisNo) > 0 Then
                                    move_direction(intChoiceAxisNo) = 1
                                Else
                                    move_direction(intChoiceAxisNo) = -1
                                End If
                            End If
                        Else
                            ' Repeat mode. in_move is cleared, then the go flag and the pressed
                            ' button number are set (1 means plus), and in_move is raised last to
                            ' mark the run as active.
                            in_move = 0
                            Thread0_go = 1
                            Thread0_plus = e.buttonNo
                            intSelectedIndexa = 1
                            in_move = 1
                        End If
                    ElseIf DBoolean1.GetState(0) = 1 Then   '+-
                        ' Velocity move in the plus direction. No distance is passed, only the
                        ' start speed, the maximum speed and the acceleration time.
                        If Single_axis_move_profile(intChoiceAxisNo) = 0 Then     'T-curve
                            PCI_8144.B_8144_tv_move(intChoiceAxisNo, Single_axis_move_speed_min(intChoiceAxisNo), _
                                                Single_axis_move_speed_max(intChoiceAxisNo), Single_axis_move_time_acc(intChoiceAxisNo))
                            move_direction(intChoiceAxisNo) = 1
                        Else    'S-curve
                            PCI_8144.B_8144_sv_move(intChoiceAxisNo, Single_axis_move_speed_min(intChoiceAxisNo), _
                                            Single_axis_move_speed_max(intChoiceAxisNo), Single_axis_move_time_acc(intChoiceAxisNo))
                            move_direction(intChoiceAxisNo) = 1
                        End If
                    Else
                        ' No mode is selected. The buttons are reset, the guard is cleared, and
                        ' the handler calls itself with state 0 to run the release branch. That
                        ' re-enables the controls locked above, and the guard is cleared again at
                        ' the end.
                        MsgBox("Press 'Operation Mode' Button First")
                        DBoolean2.SetState(0, 0)
                        DBoolean2.SetState(1, 0)
                        DBoolean2go = False
                        DBoolean2_ButtonClick(DBoolean2, New AxBelbeLia._DDBooleanEvents_ButtonClickEvent(e.buttonNo, 0))
                    End If
                Else
                    If DBoolean1.GetState(1) = 1 Then     '-+
                        If Single_axis_move_repeat_mode(intChoiceAxisNo) = 0 Then    'Repeat-mode
                            If Single_axis_move_profile(intChoiceAxisNo) = 0 Then     'T-curve
                                Start_Wait_Interrupt()
                                ' For the minus button the stored distance is negated, so the
                                ' direction flips. A stored 1000 moves -1000 and sets
                                ' move_direction to -1, while a stored -500 moves +500 and sets it
                                ' to +1.
                                PCI_8144.B_8144_start_tr_move(intChoiceAxisNo, -1.0# * Single_axis_move_position_rel(intChoiceAxisNo), Single_axis_move_speed_min(intChoiceAxisNo), _
                                                               Single_axis_move_speed_max(intChoiceAxisNo), Single_axis_move_time_acc(intChoiceAxisNo))
                                If Single_axis_move_position_rel(intChoiceAxisNo) > 0 Then
                                    move_direction(intChoiceAxisNo) = -1
                                Else
                                    move_direction(intChoiceAxisNo) = 1
                                End If
                            Else    'S-curve
                                Start_Wait_Interrupt()
                                PCI_8144.B_8144_start_sr_move(intChoiceAxisNo, -1.0# * Single_axis_move_position_rel(intChoiceAxisNo), Single_axis_move_speed_min(intChoiceAxisNo), Single_axis_move_speed_max(intChoiceAxisNo), Single_axis_move_time_acc(intChoiceAxisNo))
                                If Single_axis_move_position_rel(intChoiceAxisNo) > 0 Then
                                    move_direction(intChoiceAxisNo) = -1
                                Else
                                    move_direction(intChoiceAxisNo) = 1
                                End If
                            End If
                        Else    'Repeat mode
                            in_move = 0
                            Thread0_go = 1
                            Thread0_plus = e.buttonNo
                            intSelectedIndexa = 1
                            in_move = 1
                        End If
                    ElseIf DBoolean1.GetState(0) = 1 Then   '--
                        If Single_axis_move_profile(intChoiceAxisNo) = 0 Then     'T-curve
                            ' For a minus velocity move, both the start speed and the maximum
                            ' speed are negated. The acceleration time stays positive.
                            PCI_8144.B_8144_tv_move(intChoiceAxisNo, -1 * Single_axis_move_speed_min(intChoiceAxisNo),
                                                    -1 * Single_axis_move_speed_max(intChoiceAxisNo), Single_axis_move_time_acc(intChoiceAxisNo))
                            move_direction(intChoiceAxisNo) = -1
                        Else    'S-curve
                            PCI_8144.B_8144_sv_move(intChoiceAxisNo, -1 * Single_axis_move_speed_min(intChoiceAxisNo), _
                                                            -1 * Single_axis_move_speed_max(intChoiceAxisNo), Single_axis_move_time_acc(intChoiceAxisNo))
                            move_direction(intChoiceAxisNo) = -1
                        End If
                    Else
                        MsgBox("Press 'Operation Mode' Button First")
                        DBoolean2.SetState(0, 0)
                        DBoolean2.SetState(1, 0)
                        DBoolean2go = False
                        DBoolean2_ButtonClick(DBoolean2, New AxBelbeLia._DDBooleanEvents_ButtonClickEvent(e.buttonNo, 0))
                    End If
                End If
            End If
            ' Normal completion of the press branch releases the guard so that Timer1 resumes
            ' polling.
            DBoolean2go = False
        End If
    End Sub

    ''' <summary>
    ''' The form starts on the last card slot and that card's first axis, since each card has four
    ''' axes. For example, if MAX_CARDS_PCI_8144 were 4, it would start on card 3, axis 12. The
    ''' configuration is loaded and sent to the card before DisplayData shows it.
    ''' </summary>
    Private Sub Operate44_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Load
        intChoiceCardNo = MAX_CARDS_PCI_8144 - 1
        intChoiceAxisNo = (MAX_CARDS_PCI_8144 - 1) * 4
        Load_Config44()
        para_flag = 1
        DisplayData()
        para_flag = 0

        ' The threads start before IsLoaded is set, and handlers stay inert until the last
        ' line.
        Thread_0.Start()
        Thread_normal_int.Start()
        Thread_gpio_int.Start()

        DefInstance.IsLoaded = True
    End Sub

    ''' <summary>
    ''' An emergency stop is applied to the selected axis before the speed-profile form is closed
    ''' and the three worker threads are aborted. Both flags that Close_Renamed_Click clears are
    ''' cleared here too.
    ''' </summary>
    Private Sub Operate44_Closed(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Me.Closed
        PCI_8144.B_8144_emg_stop(intChoiceAxisNo)
        SpeedProfile44b.DefInstance.Close()

        Thread_0.Abort()
        Thread_normal_int.Abort()
        Thread_gpio_int.Abort()

        bolOperate44a = False
        DefInstance.IsLoaded = False
    End Sub

    ''' <summary>
    ''' Polls the selected axis and card on every tick. It skips the tick for other card types,
    ''' before loading finishes, while the configuration is being saved, and while either reentrance
    ''' flag is set. Any runtime error jumps to goterr1, which clears timer1go so that the next tick
    ''' can try again.
    ''' </summary>
    Private Sub Timer1_Tick(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Timer1.Tick
        Dim dblRemainPulses As Double
        Dim command_position As Integer
        Dim ms_sts As Integer
        Dim mo_sts As Integer
        Dim abc As Integer
        Dim di_data As Integer
        On Error GoTo goterr1

        If ChoiceCardType = "PCI-8144" Then
            If DefInstance.IsLoaded = False Then Exit Sub
            'Check Data in
            If bolInRWData = True Then Exit Sub

            If timer1go = False And DBoolean2go = False Then
                timer1go = True    'Global sub reenterance

                '1) Check remaining pulses
                PCI_8144.B_8144_get_remaining_pulse(intChoiceAxisNo, dblRemainPulses)
                ' Remaining pulses and command position are assigned straight to the Text
                ' properties, which relies on Option Strict Off for the implicit conversion.
                Remain_Pulses.Text = dblRemainPulses

                '2) Get position
                PCI_8144.B_8144_get_command(intChoiceAxisNo, command_position)
                Get_Command_Position.Text = command_position
                '3) Check IO status
                PCI_8144.B_8144_get_mio_status(intChoiceAxisNo, io_sts)

                ' IO status bits 0 to 6 light lamps 6 down to 0, in reverse order. For example,
                ' io_sts = 5 (bits 0 and 2) lights lamps 6 and 4. The masked value itself is
                ' passed on, so a set bit gives a state such as 4 rather than 1.
                DBoolean4.SetState(6, CShort(io_sts And 1))
                DBoolean4.SetState(5, CShort(io_sts And 2))
                DBoolean4.SetState(4, CShort(io_sts And 4))
                DBoolean4.SetState(3, CShort(io_sts And 8))

                DBoolean4.SetState(2, CShort(io_sts And 16))
                DBoolean4.SetState(1, CShort(io_sts And 32))
                DBoolean4.SetState(0, CShort(io_sts And 64))
                ' io_sts is a shared variable that the move handler also uses for a return code;
                ' here it holds the status word read above.
                abc = PCI_8144.B_8144_motion_status(intChoiceAxisNo, ms_sts)
                ' Lamp 4 shows bit 0 inverted. An ms_sts of 0 gives state 1 and an ms_sts of 1
                ' gives state 0, while lamps 3 to 0 show bits 1 to 4 directly.
                DBoolean5.SetState(4, CShort((Not ms_sts) And 1))
                DBoolean5.SetState(3, CShort(ms_sts And 2))
                DBoolean5.SetState(2, CShort(ms_sts And 4))
                DBoolean5.SetState(1, CShort(ms_sts And 8))
                DBoolean5.SetState(0, CShort(ms_sts And 16))

                ' When the first repeat-mode option is checked, a finished move (mo_sts = 0) while
                ' Next_Card is still disabled means a move started from DBoolean2 was never
                ' released. Both controls are restored, and the release branch is run for buttons
                ' 0 and 1. DBoolean2go is known to be False here, so those calls are not blocked
                ' by the guard.
                If grp_Single_axis_move_repeat_mode_0.Checked Then
                    abc = PCI_8144.B_8144_motion_done(intChoiceAxisNo, mo_sts)
                    If mo_sts = 0 And Next_Card.Enabled = False Then
                        DBoolean2.ControlMode = BelbeLia.enumCtrlMode.dbControl
                        DBoolean1.ControlMode = BelbeLia.enumCtrlMode.dbControl
                        DBoolean1.BackColor = System.Drawing.ColorTranslator.FromOle(&HFF8080)
                        DBoolean1.TopColor = System.Drawing.ColorTranslator.FromOle(&HFFC0C0)
                        DBoolean2.BackColor = System.Drawing.ColorTranslator.FromOle(&HFF8080)
                        DBoolean2.TopColor = System.Drawing.ColorTranslator.FromOle(&HFFC0C0)
                        DBoolean2.SetState(0, 0)
                        DBoolean2.SetState(1, 0)
                        DBoolean2_ButtonClick(DBoolean2, New AxBelbeLia._DDBooleanEvents_ButtonClickEvent(0, 0))
                        DBoolean2_ButtonClick(DBoolean2, New AxBelbeLia._DDBooleanEvents_ButtonClickEvent(1, 0))
                    End If
                End If

                '5) Input DI
                PCI_8144.B_8144_get_gpio_input(intChoiceCardNo, di_data)
                ' Digital inputs 0 to 7 light lamps 0 to 7 in the same order, unlike the IO lamps
                ' above. As there, the masked value is passed as the state.
                DI_B.SetState(0, CShort(1 And di_data))
                DI_B.SetState(1, CShort(2 And di_data))
                DI_B.SetState(2, CShort(4 And di_data))
                DI_B.SetState(3, CShort(8 And di_data))

                DI_B.SetState(4, CShort(16 And di_data))
                DI_B.SetState(5, CShort(32 And di_data))
                DI_B.SetState(6, CShort(64 And di_data))
                DI_B.SetState(7, CShort(128 And di_data))

                timer1go = False
            End If
        End If
        ' Normal exit, which skips the error handler.
        Exit Sub
goterr1:
        timer1go = False
    End Sub



    ''' <summary>
    ''' Emergency stop for the selected axis. It stops the axis, clears in_move, pops up the
    ''' direction buttons and its own button, and unlocks the same controls as DBoolean2's release
    ''' branch. It does not change the DBoolean2go or timer1go flags.
    ''' </summary>
    Private Sub DBoolean3_ButtonClick(ByVal sender As System.Object, ByVal e As AxBelbeLia._DDBooleanEvents_ButtonClickEvent) Handles DBoolean3.ButtonClick
        If DefInstance.IsLoaded = False Then Exit Sub
        If e.state = 1 Then ' Emergency stop clicked
            PCI_8144.B_8144_emg_stop(intChoiceAxisNo)
            in_move = 0
            DBoolean2.SetState(0, 0)
            DBoolean2.SetState(1, 0)
            ' Blocks the UI thread for 300 ms, so no timer ticks or repaints happen before the
            ' stop button is reset.
            Thread.Sleep(300)
            DBoolean3.SetState(0, 0)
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
        End If
    End Sub

    ''' <summary>
    ''' Both reentrance flags and in_move are cleared first, so a stale flag cannot keep blocking
    ''' the handlers for the newly selected card. para_flag brackets the refresh for the same reason
    ''' as in Load.
    ''' </summary>
    Private Sub Next_Card_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Next_Card.Click
        timer1go = False
        DBoolean2go = False
        in_move = 0
        para_flag = 1
        NextChoiceCardNo(CARDS_PCI_8144_Status)
        Call DisplayData()
        DisplayCardInfo()
        para_flag = 0
    End Sub

    ''' <summary>
    ''' Same sequence as Next_Card_Click, except that it advances the axis instead of the card.
    ''' </summary>
    Private Sub Next_Axis_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Next_Axis.Click
        timer1go = False
        DBoolean2go = False
        in_move = 0
        para_flag = 1
        NextCoiceAxisNo(CARDS_PCI_8144_Status)
        Call DisplayData()
        DisplayCardInfo()
        para_flag = 0
    End Sub

    ''' <summary>
    ''' bolInRWData makes Timer1_Tick skip polling while the two INI files are written. The message
    ''' names both files under WinDir.
    ''' </summary>
    Private Sub Save_Config_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Save_Config.Click
        bolInRWData = True
        Save_Config44()
        MsgBox("Save to " & WinDir & "\8144.ini & 8144MC.ini")
        bolInRWData = False
    End Sub

    ''' <summary>
    ''' The loaded flags are cleared before Close, so handlers that fire during closing exit at
    ''' once. The Closed handler clears them again and stops the axis and the threads.
    ''' </summary>
    Private Sub Close_Renamed_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Close_Renamed.Click
        bolOperate44a = False
        DefInstance.IsLoaded = False
        Me.Close()
        in_move = 0
    End Sub

    ''' <summary>
    ''' Reads 8144.ini and then 8144MC.ini from WinDir, covering only the cards whose
    ''' CARDS_PCI_8144_Status entry is set. Card i owns axes i*4 to i*4+3, so card 2 owns Axis8 to
    ''' Axis11. The second pass writes every setting to the card. The wait cursor is shown for the
    ''' whole load and restored in Finally.
    ''' </summary>
    Public Sub Load_Config44()
        Dim OldCursor As System.Windows.Forms.Cursor
        Dim bin As String
        Dim i As Integer
        Dim j As Integer
        Dim iret As Long
        Dim cardname As String
        Dim modename As String
        OldCursor = Me.Cursor
        Me.Cursor = System.Windows.Forms.Cursors.WaitCursor
        Try

        DesFile = WinDir & "\8144.ini"
        ' A missing key is returned as its default "0", so every setting absent from the file
        ' loads as 0.
        bin = New String(Chr(0), 255)
        iret = GetPrivateProfileString("System", "MOTIONCREATOR_Ver", "0", bin, 256, DesFile)

        bin = New String(Chr(0), 255)
        iret = GetPrivateProfileString("System", "DRVIER_Ver", "0", bin, 256, DesFile)

        bin = New String(Chr(0), 255)
        iret = GetPrivateProfileString("System", "DLL_Ver", "0", bin, 256, DesFile)

        bin = New String(Chr(0), 255)
        iret = GetPrivateProfileString("System", "DLL_Ver2", "0", bin, 256, DesFile)

        For i = 0 To MAX_CARDS_PCI_8144 - 1
            If CARDS_PCI_8144_Status(i) Then

                cardname = "Card" & CStr(i)

                bin = New String(Chr(0), 255)
                iret = GetPrivateProfileString(cardname, "FIRMWARE_Ver", "0", bin, 256, DesFile)

                '2) Axisi
                For j = (i * 4) To (i * 4 + 3)
                    modename = "Axis" & CStr(j)

                    'a ) LIMIT_logic
                    bin = New String(Chr(0), 255)
                    iret = GetPrivateProfileString(modename, "LIMIT_Logic", "0", bin, 256, DesFile)
                    LIMIT_Logic(j) = CInt(bin)

                    'b ) IO_Sensitivity
                    bin = New String(Chr(0), 255)
                    iret = GetPrivateProfileString(modename, "IO_sensitivity", "0", bin, 256, DesFile)
                    io_sensitivity(j) = CInt(bin)

                    'c ) PLS_output_logic
                    bin = New String(Chr(0), 255)
                    iret = GetPrivateProfileString(modename, "PLS_output_logic", "0", bin, 256, DesFile)
                    PLS_output_logic(j) = CInt(bin)

                    bin = New String(Chr(0), 255)
                    iret = GetPrivateProfileString(modename, "ORG_Enable", "0", bin, 256, DesFile)
                    org_enable(j) = CInt(bin)

                    'c ) PLS_outmode
                    bin = New String(Chr(0), 255)
                    iret = GetPrivateProfileString(modename, "PLS_outmode", "0", bin, 256, DesFile)
                    PLS_outmode(j) = CInt(bin)

                Next j
            End If
        Next i
        ' The first loop must finish before this one, because the hardware calls below send values
        ' from both files. Logic, sensitivity, origin and pulse settings come from 8144.ini, and
        ' the interrupt factor comes from 8144MC.ini.
        DesFile = WinDir & "\8144MC.ini"
        For i = 0 To MAX_CARDS_PCI_8144 - 1
            If CARDS_PCI_8144_Status(i) Then

                cardname = "Card" & CStr(i)
                bin = New String(Chr(0), 255)
                iret = GetPrivateProfileString(cardname, "di_int_factor", "0", bin, 256, DesFile)
                di_int_factor(i) = CInt(bin)


                For j = (i * 4) To (i * 4 + 3)
                    modename = "Axis" & CStr(j)

                    bin = New String(Chr(0), 255)
                    iret = GetPrivateProfileString(modename, "int_factor", "0", bin, 256, DesFile)
                    int_factor(j) = CInt(bin)

                    bin = New String(Chr(0), 255)
                    iret = GetPrivateProfileString(modename, "Single_axis_move_profile", "0", bin, 256, DesFile)
                    Single_axis_move_profile(j) = CInt(bin)

                    bin = New String(Chr(0), 255)
                    iret = GetPrivateProfileString(modename, "Single_axis_move_mode", "0", bin, 256, DesFile)
                    Single_axis_move_mode(j) = CInt(bin)

                    bin = New String(Chr(0), 255)
                    iret = GetPrivateProfileString(modename, "Single_axis_move_repeat_mode", "0", bin, 256, DesFile)
                    Single_axis_move_repeat_mode(j) = CInt(bin)

                    bin = New String(Chr(0), 255)
                    iret = GetPrivateProfileString(modename, "Single_axis_move_position_rel", "0", bin, 256, DesFile)
                    Single_axis_move_position_rel(j) = CDbl(bin)

                    bin = New String(Chr(0), 255)
                    iret = GetPrivateProfileString(modename, "Single_axis_move_speed_min", "0", bin, 256, DesFile)
                    Single_axis_move_speed_min(j) = CDbl(bin)

                    bin = New String(Chr(0), 255)
                    iret = GetPrivateProfileString(modename, "Single_axis_move_speed_max", "0", bin, 256, DesFile)
                    Single_axis_move_speed_max(j) = CDbl(bin)

                    bin = New String(Chr(0), 255)
                    iret = GetPrivateProfileString(modename, "Single_axis_move_time_acc", "0", bin, 256, DesFile)
                    Single_axis_move_time_acc(j) = CDbl(bin)

                    bin = New String(Chr(0), 255)
                    iret = GetPrivateProfileString(modename, "Single_axis_move_delay", "0", bin, 256, DesFile)
                    Single_axis_move_delay(j) = CDbl(bin)

                    ' Each axis receives its settings as soon as its MC values are read.
                    ' PLS_output_logic is passed both to set_pls_outmode and, with PLS_outmode, to
                    ' set_pls_outmode2.
                    PCI_8144.B_8144_set_limit_logic(CShort(j), CShort(LIMIT_Logic(j)))
                    PCI_8144.B_8144_enable_org_stop(CShort(j), CShort(org_enable(j)))
                    PCI_8144.B_8144_set_mio_sensitivity(CShort(j), CShort(io_sensitivity(j)))
                    PCI_8144.B_8144_set_pls_outmode(CShort(j), CShort(PLS_output_logic(j)))
                    PCI_8144.B_8144_set_motion_interrupt_factor(CShort(j), CShort(int_factor(j)))
                    PCI_8144.B_8144_set_pls_outmode2(CShort(j), CShort(PLS_outmode(j)), CShort(PLS_output_logic(j)))
                Next j
                ' The card's GPIO interrupt factor is set once, after its four axes.
                PCI_8144.B_8144_set_gpio_interrupt_factor(CShort(i), di_int_factor(i))
            End If
        Next i
        Finally
        ' The cursor is restored even when a conversion fails, but the exception still reaches the
        ' caller.
        Me.Cursor = OldCursor
        End Try
    End Sub


    Public Property IsLoaded() As Boolean
        Get
            Return m_IsLoaded
        End Get
        Set(ByVal value As Boolean)
            m_IsLoaded = value
        End Set
    End Property
#Region "Upgrade Support "
    ''' <summary>
    ''' A new form is created whenever none exists or the old one was disposed. A new instance keeps
    ''' IsLoaded False until its Load runs.
    ''' </summary>
    Public Shared Property DefInstance() As Operate44
        Get
            If m_vb6FormDefInstance Is Nothing OrElse m_vb6FormDefInstance.IsDisposed Then
                ' m_InitializingDefInstance is True only while the constructor runs inside this
                ' getter.
                m_InitializingDefInstance = True
                m_vb6FormDefInstance = New Operate44()
                m_InitializingDefInstance = False
            End If
            ' Assigning to the property name sets the getter's return value.
            DefInstance = m_vb6FormDefInstance
        End Get
        Set(ByVal Value As Operate44)
            m_vb6FormDefInstance = Value
        End Set
    End Property
#End Region

End Class
