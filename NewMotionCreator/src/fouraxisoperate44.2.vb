' Drives four motion axes from one form. Each of four panels shows one axis's move settings, lets
' the user start a move in either direction or stop it, and shows live input and motion status.
' Load picks the last card's four axes, loads the stored config into shared per-axis arrays, fills
' the controls through DisplayData under para_flag, starts four threads and then marks the form
' loaded. Go buttons lock their panel and call stratmove, which either starts a single move or
' sets shared per-panel flags (ThreadN_go, ThreadN_plus, in_move) for repeat mode, and Stop
' buttons clear those flags. Timer1 polls status and unlocks a panel when its non-repeat move is
' done, while Save_Config and Close are unlocked only when AllPanelsIdle finds every panel frame
' enabled.
Partial Friend Class fouraxisoperate44
    Inherits System.Windows.Forms.Form
#Region "Windows Form Designer generated code "
    ''' <summary>
    ''' Returns the one shared form and creates a new one when none exists or the last one was
    ''' disposed. m_InitializingDefInstance is True only while that constructor runs. Set replaces
    ''' the shared instance outright.
    ''' </summary>
    Public Shared Property DefInstance() As fouraxisoperate44
        Get
            If m_vb6FormDefInstance Is Nothing OrElse m_vb6FormDefInstance.IsDisposed Then
                m_InitializingDefInstance = True
                m_vb6FormDefInstance = New fouraxisoperate44()
                m_InitializingDefInstance = False
            End If
            DefInstance = m_vb6FormDefInstance
        End Get
        Set(ByVal Value As fouraxisoperate44)
            m_vb6FormDefInstance = Value
        End Set
    End Property
#Disable Warning BC42105 ' 函数并非所有的路径都返回值
#Disable Warning BC42105 ' 函数并非所有的路径都返回值
    ''' <summary>
    ''' Set True only at the end of Load. Timer1 and the TextChanged handlers read it through
    ''' DefInstance so they ignore events until loading has finished.
    ''' </summary>
    Public Property IsLoaded() As Boolean
        Get
            Return m_IsLoaded
        End Get
        Set(ByVal Value As Boolean)
            m_IsLoaded = Value
        End Set
    End Property
#Enable Warning BC42105 ' 函数并非所有的路径都返回值
#Enable Warning BC42105 ' 函数并非所有的路径都返回值

#End Region

    ''' <summary>
    ''' Locks panel 1's selectors, frame and direction buttons, plus the shared mode, save and close
    ''' controls, so nothing changes mid-move. They come back through Stop, or through Timer1 once a
    ''' non-repeat move is done. plus = 1 means positive direction.
    ''' </summary>
    Private Sub cmd_GO_UP_1_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmd_GO_UP_1.Click
        Next_Card_1.Enabled = False
        Next_Axis_1.Enabled = False
        Frame6.Enabled = False
        cmd_GO_UP_1.Enabled = False
        cmd_GO_DOWN_1.Enabled = False
        cbo_Operation_Mode.Enabled = False
        Save_Config.Enabled = False
        Close_Renamed.Enabled = False
        ' If stratmove returns without moving (axis busy, repeat already running, or a mode index
        ' other than 0), these controls stay locked until Stop or the Timer1 unlock.
        Call stratmove(0, 1)
    End Sub
    ''' <summary>
    ''' Clears panel 0's in_move and Thread0_go flags, which stratmove sets for repeat mode, then
    ''' calls the emergency-stop routine for the axis and unlocks the panel.
    ''' </summary>
    Private Sub cmd_STOP_1_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmd_STOP_1.Click
        in_move(0) = 0
        Thread0_go = 0
        Call B_8144_emg_stop(intChoiceAxisNo1)
        Next_Card_1.Enabled = True
        ' Next_Axis_1 returns only in operation mode 0, the same rule Timer1 applies to panel 1.
        ' Panel 2's Stop re-enables its Next_Axis in every mode.
        If cbo_Operation_Mode.SelectedIndex = 0 Then
            Next_Axis_1.Enabled = True
        End If
        Frame6.Enabled = True
        cmd_GO_UP_1.Enabled = True
        cmd_GO_DOWN_1.Enabled = True
        cbo_Operation_Mode.Enabled = True
        ' Save and Close return only if the other panels are idle too. Frame6 was re-enabled just
        ' above, so panel 1 already counts as idle.
        If AllPanelsIdle() Then
            Save_Config.Enabled = True
            Close_Renamed.Enabled = True
        End If
    End Sub
    ''' <summary>
    ''' Same lock sequence as the Up button, with plus = 0 for the negative direction.
    ''' </summary>
    Private Sub cmd_GO_DOWN_1_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmd_GO_DOWN_1.Click
        Next_Card_1.Enabled = False
        Next_Axis_1.Enabled = False
        Frame6.Enabled = False
        cmd_GO_UP_1.Enabled = False
        cmd_GO_DOWN_1.Enabled = False
        cbo_Operation_Mode.Enabled = False
        Save_Config.Enabled = False
        Close_Renamed.Enabled = False
        Call stratmove(0, 0)
    End Sub
    ''' <summary>
    ''' Panel 2 (Index 1), negative direction: locks Frame8 and its own buttons plus the shared
    ''' mode, save and close controls.
    ''' </summary>
    Private Sub cmd_GO_DOWN_2_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmd_GO_DOWN_2.Click
        Next_Card_2.Enabled = False
        Next_Axis_2.Enabled = False
        Frame8.Enabled = False
        cmd_GO_UP_2.Enabled = False
        cmd_GO_DOWN_2.Enabled = False
        cbo_Operation_Mode.Enabled = False
        Save_Config.Enabled = False
        Close_Renamed.Enabled = False
        Call stratmove(1, 0)
    End Sub
    ''' <summary>
    ''' Panel 2's version of Stop 1: clears in_move(1) and Thread1_go before stopping the axis.
    ''' </summary>
    Private Sub cmd_STOP_2_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmd_STOP_2.Click
        in_move(1) = 0
        Thread1_go = 0
        Call B_8144_emg_stop(intChoiceAxisNo2)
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
    End Sub
    ''' <summary>
    ''' Panel 2 (Index 1), positive direction, with the same locking as its Down button.
    ''' </summary>
    Private Sub cmd_GO_UP_2_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmd_GO_UP_2.Click
        Next_Card_2.Enabled = False
        Next_Axis_2.Enabled = False
        Frame8.Enabled = False
        cmd_GO_UP_2.Enabled = False
        cmd_GO_DOWN_2.Enabled = False
        cbo_Operation_Mode.Enabled = False
        Save_Config.Enabled = False
        Close_Renamed.Enabled = False
        Call stratmove(1, 1)
    End Sub
    ''' <summary>
    ''' Order matters here: the axis numbers must be set before the config is loaded and displayed,
    ''' and IsLoaded comes last.
    ''' </summary>
    Private Sub frmtwoaxesoperate_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Load
        cbo_Operation_Mode_1.SelectedIndex = 0
        cbo_Operation_Mode_2.SelectedIndex = 0
        cbo_Operation_Mode_3.SelectedIndex = 0
        cbo_Operation_Mode_4.SelectedIndex = 0
        cbo_Operation_Mode.SelectedIndex = 0
        ' Axes are numbered four per card, so card index c owns axes 4c to 4c+3. With
        ' MAX_CARDS_PCI_8144 = 2, card 1 gets axes 4, 5, 6 and 7.
        intChoiceCardNo1 = MAX_CARDS_PCI_8144 - 1
        intChoiceAxisNo1 = (MAX_CARDS_PCI_8144 - 1) * 4
        intChoiceCardNo2 = MAX_CARDS_PCI_8144 - 1
        intChoiceAxisNo2 = (MAX_CARDS_PCI_8144 - 1) * 4 + 1
        intChoiceCardNo3 = MAX_CARDS_PCI_8144 - 1
        intChoiceAxisNo3 = (MAX_CARDS_PCI_8144 - 1) * 4 + 2
        intChoiceCardNo4 = MAX_CARDS_PCI_8144 - 1
        intChoiceAxisNo4 = (MAX_CARDS_PCI_8144 - 1) * 4 + 3
        ' The config must be loaded before DisplayData, which reads the per-axis arrays at these
        ' axis numbers.
        Call Load_Config44()
        ' para_flag = 1 makes the TextChanged handlers skip writing back while DisplayData sets
        ' the text boxes.
        para_flag = 1
        DisplayData()
        para_flag = 0
        ' The four threads start only after the axis numbers and config are in place.
        Thread_0.Start()
        Thread_1.Start()
        Thread_2.Start()
        Thread_3.Start()
        ' Set last, so Timer1 and the TextChanged handlers stay inactive throughout Load.
        DefInstance.IsLoaded = True
    End Sub
    ''' <summary>
    ''' Index selects panel 0 to 3, and any other value falls through to panel 4's axis; plus is 1
    ''' for positive and 0 for negative. Nothing moves unless both the overall operation mode and
    ''' the panel's own mode are index 0. Both parameters are ByRef but are never reassigned.
    ''' </summary>
    Public Sub stratmove(ByRef Index As Integer, ByRef plus As Integer)
        Dim done_status As Integer
        If cbo_Operation_Mode.SelectedIndex = 0 Then
            If Index = 0 Then
                ' Copies the panel's axis and mode into intChoiceAxisNoa and intSelectedIndexa, so
                ' the rest of the method works through one index.
                intChoiceAxisNoa(Index) = intChoiceAxisNo1
                intSelectedIndexa(Index) = cbo_Operation_Mode_1.SelectedIndex
            ElseIf Index = 1 Then
                intChoiceAxisNoa(Index) = intChoiceAxisNo2
                intSelectedIndexa(Index) = cbo_Operation_Mode_2.SelectedIndex
            ElseIf Index = 2 Then
                intChoiceAxisNoa(Index) = intChoiceAxisNo3
                intSelectedIndexa(Index) = cbo_Operation_Mode_3.SelectedIndex
            Else
                intChoiceAxisNoa(Index) = intChoiceAxisNo4
                intSelectedIndexa(Index) = cbo_Operation_Mode_4.SelectedIndex
            End If
            ' Any nonzero done_status is treated as busy. The call's return value lands in da and
            ' is not checked; only done_status decides.
            da = B_8144_motion_done(intChoiceAxisNoa(Index), done_status)
            If done_status <> 0 Then
                MsgBox("Axis is Not Ready or In moving")
                Exit Sub
            End If
            ' Refuses a second start while this panel's repeat mode is active. Stop clears
            ' in_move.
            If in_move(Index) <> 0 Then
                MsgBox("In repreat mode moving")
                Exit Sub
            End If

            If plus = 1 Then 'plus direction
                If intSelectedIndexa(Index) = 0 Then
                    ' Repeat mode 0 issues one move now. Profile 0 selects the T-curve call and
                    ' any other value the S-curve call, matching the radio buttons DisplayData
                    ' sets.
                    If Single_axis_move_repeat_mode(intChoiceAxisNoa(Index)) = 0 Then
                        If Single_axis_move_profile(intChoiceAxisNoa(Index)) = 0 Then
                            Call B_8144_start_tr_move(intChoiceAxisNoa(Index), Single_axis_move_position_rel(intChoiceAxisNoa(Index)), Single_axis_move_speed_min(intChoiceAxisNoa(Index)), Single_axis_move_speed_max(intChoiceAxisNoa(Index)), Single_axis_move_time_acc(intChoiceAxisNoa(Index)))
                            ' move_direction records the sign of the distance actually commanded:
                            ' 500 gives 1, -500 gives -1, and 0 also gives -1.
                            If Single_axis_move_position_rel(intChoiceAxisNoa(Index)) > 0 Then
                                move_direction(intChoiceAxisNoa(Index)) = 1
                            Else
                                move_direction(intChoiceAxisNoa(Index)) = -1
                            End If

                        Else
                            Call B_8144_start_sr_move(intChoiceAxisNoa(Index), Single_axis_move_position_rel(intChoiceAxisNoa(Index)), Single_axis_move_speed_min(intChoiceAxisNoa(Index)), Single_axis_move_speed_max(intChoiceAxisNoa(Index)), Single_axis_move_time_acc(intChoiceAxisNoa(Index)))
                            If Single_axis_move_position_rel(intChoiceAxisNoa(Index)) > 0 Then
                                move_direction(intChoiceAxisNoa(Index)) = 1
                            Else
                                move_direction(intChoiceAxisNoa(Index)) = -1
                            End If
                        End If
                    Else
                        ' For repeat mode, in_move is cleared, the panel's go and direction flags
                        ' are set, and only then is in_move set to 1, so in_move reads 1 only once
                        ' both flags hold.
                        in_move(Index) = 0
                        If Index = 0 Then
                            Thread0_go = 1
                            Thread0_plus = plus
                        ElseIf Index = 1 Then
                            Thread1_go = 1
                            Thread1_plus = plus
                        ElseIf Index = 2 Then
                            Thread2_go = 1
                            Thread2_plus = plus
                        Else
                            Thread3_go = 1
                            Thread3_plus = plus
                        End If
                        in_move(Index) = 1
                    End If
                End If
            Else 'negative direction 
                If intSelectedIndexa(Index) = 0 Then
                    If Single_axis_move_repeat_mode(intChoiceAxisNoa(Index)) = 0 Then
                        If Single_axis_move_profile(intChoiceAxisNoa(Index)) = 0 Then
                            ' The negative branch commands the negated distance, so move_direction
                            ' is flipped: 500 sends -500 and records -1, -500 sends 500 and
                            ' records 1, and 0 records 1.
                            Call B_8144_start_tr_move(intChoiceAxisNoa(Index), -1 * Single_axis_move_position_rel(intChoiceAxisNoa(Index)), Single_axis_move_speed_min(intChoiceAxisNoa(Index)), Single_axis_move_speed_max(intChoiceAxisNoa(Index)), Single_axis_move_time_acc(intChoiceAxisNoa(Index)))
                            If Single_axis_move_position_rel(intChoiceAxisNoa(Index)) > 0 Then
                                move_direction(intChoiceAxisNoa(Index)) = -1
                            Else
                                move_direction(intChoiceAxisNoa(Index)) = 1
                            End If
                        Else
                            Call B_8144_start_sr_move(intChoiceAxisNoa(Index), -1 * Single_axis_move_position_rel(intChoiceAxisNoa(Index)), Single_axis_move_speed_min(intChoiceAxisNoa(Index)), Single_axis_move_speed_max(intChoiceAxisNoa(Index)), Single_axis_move_time_acc(intChoiceAxisNoa(Index)))
                            If Single_axis_move_position_rel(intChoiceAxisNoa(Index)) > 0 Then
                                move_direction(intChoiceAxisNoa(Index)) = -1
                            Else
                                move_direction(intChoiceAxisNoa(Index)) = 1
                            End If
                        End If
                    Else
                        ' Same repeat handoff as in the positive branch, with plus = 0 stored for
                        ' the panel.
                        in_move(Index) = 0
                        If Index = 0 Then
                            Thread0_go = 1
                            Thread0_plus = plus
                        ElseIf Index = 1 Then
                            Thread1_go = 1
                            Thread1_plus = plus
                        ElseIf Index = 2 Then
                            Thread2_go = 1
                            Thread2_plus = plus
                        Else
                            Thread3_go = 1
                            Thread3_plus = plus
                        End If
                        in_move(Index) = 1
                    End If
                End If
            End If
        End If
    End Sub
    ''' <summary>
    ''' Polls all four axes on each tick, refreshes the indicators and remaining-pulse boxes, and
    ''' unlocks panels whose single moves are done.
    ''' </summary>
    Private Sub Timer1_Tick(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Timer1.Tick
        Dim mio, mdd, da As Integer
        Dim mds As Short
        Dim remainpulse As Integer
        ' Any error jumps to the handler, which clears timer1go so the next tick can poll again;
        ' the rest of that tick is skipped.
        On Error GoTo Timer1_Tick_Error

        ' For any other card type the tick does nothing.
        If ChoiceCardType = "PCI-8144" Then


            ' IsLoaded is set True only at the end of Load, so every tick before the form
            ' has finished loading returns here and polls nothing.
            If DefInstance.IsLoaded = False Then Exit Sub
            ' timer1go stops a tick from starting while another is still running. It must be
            ' cleared on every exit after this point, which the end of the block and the error
            ' handler both do.
            If timer1go = True Then Exit Sub
            timer1go = True
            ' Bits 0 to 6 of mio drive indicators 6 down to 0, so a mio of 5 (weights 1 and 4)
            ' sets indicators 6 and 4. SetState receives the masked value (0 or the bit's weight),
            ' not a Boolean.
            Call B_8144_get_mio_status(intChoiceAxisNo1, mio)
            DBoolean5.SetState(6, mio And 1)
            DBoolean5.SetState(5, mio And 2)
            DBoolean5.SetState(4, mio And 4)
            DBoolean5.SetState(3, mio And 8)
            DBoolean5.SetState(2, mio And 16)
            DBoolean5.SetState(1, mio And 32)
            DBoolean5.SetState(0, mio And 64)
            Call B_8144_get_mio_status(intChoiceAxisNo2, mio)
            DBoolean8.SetState(6, mio And 1)
            DBoolean8.SetState(5, mio And 2)
            DBoolean8.SetState(4, mio And 4)
            DBoolean8.SetState(3, mio And 8)
            DBoolean8.SetState(2, mio And 16)
            DBoolean8.SetState(1, mio And 32)
            DBoolean8.SetState(0, mio And 64)
            Call B_8144_get_mio_status(intChoiceAxisNo3, mio)
            DBoolean9.SetState(6, mio And 1)
            DBoolean9.SetState(5, mio And 2)
            DBoolean9.SetState(4, mio And 4)
            DBoolean9.SetState(3, mio And 8)
            DBoolean9.SetState(2, mio And 16)
            DBoolean9.SetState(1, mio And 32)
            DBoolean9.SetState(0, mio And 64)
            Call B_8144_get_mio_status(intChoiceAxisNo4, mio)
            DBoolean10.SetState(6, mio And 1)
            DBoolean10.SetState(5, mio And 2)
            DBoolean10.SetState(4, mio And 4)
            DBoolean10.SetState(3, mio And 8)
            DBoolean10.SetState(2, mio And 16)
            DBoolean10.SetState(1, mio And 32)
            DBoolean10.SetState(0, mio And 64)
            ' VB applies Not before And, so indicator 4 shows bit 0 inverted: mds 0 lights it and
            ' mds 1 clears it. The bits weighted 2, 4, 8 and 16 go to indicators 3 down to 0.
            da = B_8144_motion_status(intChoiceAxisNo1, mds)
            DBoolean11.SetState(4, Not mds And 1)
            DBoolean11.SetState(3, mds And 2)
            DBoolean11.SetState(2, mds And 4)
            DBoolean11.SetState(1, mds And 8)
            DBoolean11.SetState(0, mds And 16)
            da = B_8144_motion_status(intChoiceAxisNo2, mds)
            DBoolean12.SetState(4, Not mds And 1)
            DBoolean12.SetState(3, mds And 2)
            DBoolean12.SetState(2, mds And 4)
            DBoolean12.SetState(1, mds And 8)
            DBoolean12.SetState(0, mds And 16)
            da = B_8144_motion_status(intChoiceAxisNo3, mds)
            DBoolean13.SetState(4, Not mds And 1)
            DBoolean13.SetState(3, mds And 2)
            DBoolean13.SetState(2, mds And 4)
            DBoolean13.SetState(1, mds And 8)
            DBoolean13.SetState(0, mds And 16)
            da = B_8144_motion_status(intChoiceAxisNo4, mds)
            DBoolean14.SetState(4, Not mds And 1)
            DBoolean14.SetState(3, mds And 2)
            DBoolean14.SetState(2, mds And 4)
            DBoolean14.SetState(1, mds And 8)
            DBoolean14.SetState(0, mds And 16)
            ' A panel is unlocked when its repeat-off option is checked, the done check gives 0,
            ' and its frame is still disabled; the frame test makes this run once per move. In
            ' repeat mode only Stop unlocks the panel.
            da = B_8144_motion_done(intChoiceAxisNo1, mdd)
            If Repeat_Mode_OFF_1.Checked = True AndAlso (mdd = 0 And Frame6.Enabled = False) Then
                Next_Card_1.Enabled = True
                ' Same mode-0 rule for Next_Axis_1 as in Stop 1.
                If cbo_Operation_Mode.SelectedIndex = 0 Then
                    Next_Axis_1.Enabled = True
                End If
                Frame6.Enabled = True
                cmd_GO_UP_1.Enabled = True
                cmd_GO_DOWN_1.Enabled = True
                cbo_Operation_Mode.Enabled = True
                If AllPanelsIdle() Then
                    Save_Config.Enabled = True
                    Close_Renamed.Enabled = True
                End If
            End If
            da = B_8144_motion_done(intChoiceAxisNo2, mdd)
            If Repeat_Mode_OFF_2.Checked = True AndAlso (mdd = 0 And Frame8.Enabled = False) Then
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
            ' Panels 3 and 4 follow the same unlock rule, keyed on Frame10 and Frame12.
            da = B_8144_motion_done(intChoiceAxisNo3, mdd)
            If Repeat_Mode_OFF_3.Checked = True AndAlso (mdd = 0 And Frame10.Enabled = False) Then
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
            da = B_8144_motion_done(intChoiceAxisNo4, mdd)
            If Repeat_Mode_OFF_4.Checked = True AndAlso (mdd = 0 And Frame12.Enabled = False) Then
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
            ' Each integer count is converted to text implicitly when assigned to the box.
            Call B_8144_get_remaining_pulse(intChoiceAxisNo1, remainpulse)
            RemainingPulse0.Text = remainpulse
            Call B_8144_get_remaining_pulse(intChoiceAxisNo2, remainpulse)
            RemainingPulse1.Text = remainpulse
            Call B_8144_get_remaining_pulse(intChoiceAxisNo3, remainpulse)
            RemainingPulse2.Text = remainpulse
            Call B_8144_get_remaining_pulse(intChoiceAxisNo4, remainpulse)
            RemainingPulse3.Text = remainpulse
            ' Cleared here on the normal path; the error path clears it at the label below.
            timer1go = False
        End If

        Exit Sub


' Errors are swallowed without a message, and only the reentrancy flag is reset.
Timer1_Tick_Error:
        timer1go = False
    End Sub
    ''' <summary>
    ''' Copies the stored parameters of the four selected axes into the panels. Callers set
    ''' para_flag = 1 first so the TextChanged handlers do not write the formatted text back.
    ''' </summary>
    Private Sub DisplayData()

        ' Each ON/OFF pair comes from one value: nonzero repeat mode checks ON and clears OFF, and
        ' zero does the reverse. Profile works the same way, with nonzero selecting S-curve and
        ' zero selecting T-curve.
        If Single_axis_move_repeat_mode(intChoiceAxisNo1) <> 0 Then
            Repeat_Mode_ON_1.Checked = True
        Else
            Repeat_Mode_ON_1.Checked = False
        End If

        If Single_axis_move_repeat_mode(intChoiceAxisNo1) = 0 Then
            Repeat_Mode_OFF_1.Checked = True
        Else
            Repeat_Mode_OFF_1.Checked = False
        End If

        If Single_axis_move_profile(intChoiceAxisNo1) <> 0 Then
            Vel_S_Curve_1.Checked = True
        Else
            Vel_S_Curve_1.Checked = False
        End If

        If Single_axis_move_profile(intChoiceAxisNo1) = 0 Then
            Vel_T_Curve_1.Checked = True
        Else
            Vel_T_Curve_1.Checked = False
        End If

        ' Str puts a leading space before nonnegative numbers, so 500 shows as " 500".
        Distance1.Text = Str(Single_axis_move_position_rel(intChoiceAxisNo1))
        Start_Velocity_1.Text = Str(Single_axis_move_speed_min(intChoiceAxisNo1))
        Maximum_Velocity_1.Text = Str(Single_axis_move_speed_max(intChoiceAxisNo1))
        T_Acceleration_1.Text = Str(Single_axis_move_time_acc(intChoiceAxisNo1))
        ' The stored delay is divided by 1000 for display, so 1500 shows as " 1.5".
        Move_Delay_1.Text = Str(Single_axis_move_delay(intChoiceAxisNo1) / 1000)


        If Single_axis_move_repeat_mode(intChoiceAxisNo2) <> 0 Then
            Repeat_Mode_ON_2.Checked = True
        Else
            Repeat_Mode_ON_2.Checked = False
        End If

        If Single_axis_move_repeat_mode(intChoiceAxisNo2) = 0 Then
            Repeat_Mode_OFF_2.Checked = True
        Else
            Repeat_Mode_OFF_2.Checked = False
        End If

        If Single_axis_move_profile(intChoiceAxisNo2) <> 0 Then
            Vel_S_Curve_2.Checked = True
        Else
            Vel_S_Curve_2.Checked = False
        End If

        If Single_axis_move_profile(intChoiceAxisNo2) = 0 Then
            Vel_T_Curve_2.Checked = True
        Else
            Vel_T_Curve_2.Checked = False
        End If

        Distance2.Text = Str(Single_axis_move_position_rel(intChoiceAxisNo2))
        Start_Velocity_2.Text = Str(Single_axis_move_speed_min(intChoiceAxisNo2))
        Maximum_Velocity_2.Text = Str(Single_axis_move_speed_max(intChoiceAxisNo2))
        T_Acceleration_2.Text = Str(Single_axis_move_time_acc(intChoiceAxisNo2))
        Move_Delay_2.Text = Str(Single_axis_move_delay(intChoiceAxisNo2) / 1000)

        If Single_axis_move_repeat_mode(intChoiceAxisNo3) <> 0 Then
            Repeat_Mode_ON_3.Checked = True
        Else
            Repeat_Mode_ON_3.Checked = False
        End If

        If Single_axis_move_repeat_mode(intChoiceAxisNo3) = 0 Then
            Repeat_Mode_OFF_3.Checked = True
        Else
            Repeat_Mode_OFF_3.Checked = False
        End If

        If Single_axis_move_profile(intChoiceAxisNo3) <> 0 Then
            Vel_S_Curve_3.Checked = True
        Else
            Vel_S_Curve_3.Checked = False
        End If

        If Single_axis_move_profile(intChoiceAxisNo3) = 0 Then
            Vel_T_Curve_3.Checked = True
        Else
            Vel_T_Curve_3.Checked = False
        End If

        Distance3.Text = Str(Single_axis_move_position_rel(intChoiceAxisNo3))
        Start_Velocity_3.Text = Str(Single_axis_move_speed_min(intChoiceAxisNo3))
        Maximum_Velocity_3.Text = Str(Single_axis_move_speed_max(intChoiceAxisNo3))
        T_Acceleration_3.Text = Str(Single_axis_move_time_acc(intChoiceAxisNo3))
        Move_Delay_3.Text = Str(Single_axis_move_delay(intChoiceAxisNo3) / 1000)

        If Single_axis_move_repeat_mode(intChoiceAxisNo4) <> 0 Then
            Repeat_Mode_ON_4.Checked = True
        Else
            Repeat_Mode_ON_4.Checked = False
        End If

        If Single_axis_move_repeat_mode(intChoiceAxisNo4) = 0 Then
            Repeat_Mode_OFF_4.Checked = True
        Else
            Repeat_Mode_OFF_4.Checked = False
        End If

        If Single_axis_move_profile(intChoiceAxisNo4) <> 0 Then
            Vel_S_Curve_4.Checked = True
        Else
            Vel_S_Curve_4.Checked = False
        End If

        If Single_axis_move_profile(intChoiceAxisNo4) = 0 Then
            Vel_T_Curve_4.Checked = True
        Else
            Vel_T_Curve_4.Checked = False
        End If

        Distance4.Text = Str(Single_axis_move_position_rel(intChoiceAxisNo4))
        Start_Velocity_4.Text = Str(Single_axis_move_speed_min(intChoiceAxisNo4))
        Maximum_Velocity_4.Text = Str(Single_axis_move_speed_max(intChoiceAxisNo4))
        T_Acceleration_4.Text = Str(Single_axis_move_time_acc(intChoiceAxisNo4))
        Move_Delay_4.Text = Str(Single_axis_move_delay(intChoiceAxisNo4) / 1000)

        ' With card 1 and axis 4, the title reads "Card 1 Axis 4".
        Frame6.Text = "Card " + CStr(intChoiceCardNo1) + " Axis " + CStr(intChoiceAxisNo1)
        Frame8.Text = "Card " + CStr(intChoiceCardNo2) + " Axis " + CStr(intChoiceAxisNo2)
        Frame10.Text = "Card " + CStr(intChoiceCardNo3) + " Axis " + CStr(intChoiceAxisNo3)
        Frame12.Text = "Card " + CStr(intChoiceCardNo4) + " Axis " + CStr(intChoiceAxisNo4)

        Frame9.Text = "Axis " + CStr(intChoiceAxisNo1)
        Frame2.Text = "Axis " + CStr(intChoiceAxisNo2)
        Frame4.Text = "Axis " + CStr(intChoiceAxisNo3)
        Frame5.Text = "Axis " + CStr(intChoiceAxisNo4)
    End Sub

    ''' <summary>
    ''' Writes the edited start velocity back into the axis's shared array on every text change. The
    ''' guards skip events during Load and while DisplayData fills the box.
    ''' </summary>
    Private Sub Start_Velocity_1_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Start_Velocity_1.TextChanged
        If DefInstance.IsLoaded = False Then Exit Sub

        On Error GoTo L0
        If para_flag = 1 Then Exit Sub
        ' CDbl fails on partial input such as an empty box or a lone "-", so clearing the box or
        ' typing a leading minus shows the message and leaves the stored value unchanged.
        Single_axis_move_speed_min(intChoiceAxisNo1) = CDbl(Start_Velocity_1.Text)
        Exit Sub
L0:
        MsgBox("Float Number required ")
    End Sub

    ''' <summary>
    ''' Same write-back pattern for panel 1's maximum velocity.
    ''' </summary>
    Private Sub Maximum_Velocity_1_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Maximum_Velocity_1.TextChanged
        If DefInstance.IsLoaded = False Then Exit Sub
        On Error GoTo L0
        If para_flag = 1 Then Exit Sub
        Single_axis_move_speed_max(intChoiceAxisNo1) = CDbl(Maximum_Velocity_1.Text)
        Exit Sub
L0:
        MsgBox("Float Number required ")
    End Sub

    ''' <summary>
    ''' Same pattern for acceleration time, stored exactly as typed, unlike the move delay, which
    ''' DisplayData divides by 1000.
    ''' </summary>
    Private Sub T_Acceleration_1_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles T_Acceleration_1.TextChanged
        If DefInstance.IsLoaded = False Then Exit Sub
        On Error GoTo L0
        If para_flag = 1 Then Exit Sub
        Single_axis_move_time_acc(intChoiceAxisNo1) = CDbl(T_Acceleration_1.Text)
        Exit Sub
L0:
        MsgBox("Float Number required ")
    End Sub

    ' True once no panel moves: each panel's frame is disabled while its axis moves.
    Private Function AllPanelsIdle() As Boolean
        ' And does not short-circuit, so all four frames are read. The result gates Save_Config
        ' and Close_Renamed in the Stop handlers and in Timer1.
        Return Frame6.Enabled And Frame8.Enabled And Frame10.Enabled And Frame12.Enabled
    End Function
End Class
