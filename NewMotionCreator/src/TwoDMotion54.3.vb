' Two-axis motion panel for a "PCI-8154" card. A timer polls both chosen axes, shows their
' command, position, speed and done status, and keeps a 255-slot trail of positions that it plots
' or replays on Scope. Two endless worker loops run beside it. JogThread32 turns the shared Jog
' and JogType values into step or continuous moves. InterThread32 turns a RunButton request into
' one linear or arc move of both axes. All three pause while bolInRWData is True. InterThread32
' disables the mode, card, save and close controls, and only Timer1_Tick enables them again, once
' both axes report done.
Option Strict Off
Option Explicit On

Partial Friend Class TwoDMotion54
    Inherits System.Windows.Forms.Form

    ' ----------------------------------------------------------------------------------
    ' ----------------------------------------------------------------------------------

    Private Sub Timer1_Tick(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Timer1.Tick
        ' Polls both axes on each tick and does the trail recording or replay. It also enables or
        ' disables the panel controls. CurPos has two slots (X at 0, Y at 1), sized when the card
        ' branch runs.
        Dim CurPos() As Double
        Dim i As Integer
        ' Integer, because get_current_speed writes into this variable and it is shown with CStr.
        Dim speed As Integer

        ' Only "PCI-8154" is handled, so for any other ChoiceCardType each tick does nothing.
        Select Case ChoiceCardType
            Case "PCI-8154"
                ' The tick returns at once unless DefInstance.IsLoaded is True.
                If DefInstance.IsLoaded = False Then Exit Sub

                ' Skips the whole poll while data is being read or written, the same gate the two
                ' worker loops check.
                If bolInRWData = True Then Exit Sub

                ReDim CurPos(1)
                Call B_8154_get_command(intChoiceAxisNo1, CurPosX)
                Call B_8154_get_command(intChoiceAxisNo2, CurPosY)
                T_CmdX.Text = Str(CurPosX)
                T_CmdY.Text = Str(CurPosY)

                Call B_8154_get_position(intChoiceAxisNo1, CurPosX)
                Call B_8154_get_position(intChoiceAxisNo2, CurPosY)
                T_CurX.Text = Str(CurPosX)
                T_CurY.Text = Str(CurPosY)

                Call B_8154_get_current_speed(intChoiceAxisNo1, speed)
                Speed_X.Text = CStr(speed)

                Call B_8154_get_current_speed(intChoiceAxisNo2, speed)
                Speed_Y.Text = CStr(speed)

                ' io_sts is a shared field that InterThread32 also writes. Check_io_sts turns it
                ' into the status text.
                io_sts = B_8154_motion_done(intChoiceAxisNo1)
                Me.txtMostat1.Text = Check_io_sts(io_sts)
                io_sts = B_8154_motion_done(intChoiceAxisNo2)
                Me.txtMostat2.Text = Check_io_sts(io_sts)

                ' The trail is recorded or replayed only while the second tab is selected, so
                ' motion made while another tab is shown leaves no points.
                If SSTab1.SelectedIndex = 1 Then
                    CurPos(0) = CurPosX
                    CurPos(1) = CurPosY
                    ' While bolcenter is False, live points are recorded. When it is True, stored
                    ' points are replayed from RunPPdataCount instead.
                    If bolcenter = False Then
                        ' A point is stored only when the scaled position differs from the last
                        ' stored one, so a still axis adds nothing. Positions are divided by 1000:
                        ' CurPosX 12500 becomes 12.5.
                        If PPdataX(PPdataCount) <> CurPos(0) / 1000 Or PPdataY(PPdataCount) <> CurPos(1) / 1000 Then
                            PPdataCount = PPdataCount + 1

                            ' Ring wrap: when PPdataCount reaches 256 it is reset to 1 and older
                            ' points are overwritten. Slot 0 is never written by this path.
                            If PPdataCount > 255 Then
                                PPdataCount = 1
                            End If

                            PPdataX(PPdataCount) = CurPos(0) / 1000
                            PPdataY(PPdataCount) = CurPos(1) / 1000
                            ' The point is always stored but only plotted when both coordinates
                            ' lie inside the current Scope axis ranges. The third argument 0 marks
                            ' live points, while replayed points use 1.
                            If CurPos(0) / 1000 >= Scope.XAxis.Minimum And CurPos(0) / 1000 <= Scope.XAxis.Maximum And CurPos(1) / 1000 >= Scope.YAxis.Minimum And CurPos(1) / 1000 <= Scope.YAxis.Maximum Then

                                Scope.AppendXY(CurPos(0) / 1000, CurPos(1) / 1000, 0)

                            End If

                        End If
                    Else
                        ' Replay runs in two stages. The first tick with bolcenter2 False plots up
                        ' to six points and sets bolcenter2. Later ticks run PPdataCount - 5
                        ' iterations. Example: with PPdataCount 20 and RunPPdataCount 0, the first
                        ' tick reaches 6. The next tick advances to 20 in 14 iterations, and its
                        ' 15th iteration finds nothing left and clears both flags.
                        If bolcenter2 = True Then
                            ' When PPdataCount is 5 or less this range is empty, so that tick
                            ' plots nothing and leaves both flags set.
                            For i = 0 To PPdataCount - 6
                                If RunPPdataCount < PPdataCount Then
                                    RunPPdataCount = RunPPdataCount + 1
                                    If PPdataX(RunPPdataCount) >= Scope.XAxis.Minimum And PPdataX(RunPPdataCount) <= Scope.XAxis.Maximum And PPdataY(RunPPdataCount) >= Scope.YAxis.Minimum And PPdataY(RunPPdataCount) <= Scope.YAxis.Maximum Then

                                        Scope.AppendXY(PPdataX(RunPPdataCount), PPdataY(RunPPdataCount), 1)
                                        ' Called after each replayed point that is plotted, so a
                                        ' long replay does not block the form for the whole tick.
                                        DoEventsOnUIThread(Me)

                                    End If
                                Else
                                    ' Clearing both flags ends replay, and the next tick goes back
                                    ' to recording live points.
                                    bolcenter = False
                                    bolcenter2 = False

                                End If
                            Next i
                        Else
                            For i = 0 To 5
                                If RunPPdataCount < PPdataCount Then
                                    RunPPdataCount = RunPPdataCount + 1
                                    If PPdataX(RunPPdataCount) >= Scope.XAxis.Minimum And PPdataX(RunPPdataCount) <= Scope.XAxis.Maximum And PPdataY(RunPPdataCount) >= Scope.YAxis.Minimum And PPdataY(RunPPdataCount) <= Scope.YAxis.Maximum Then

                                        Scope.AppendXY(PPdataX(RunPPdataCount), PPdataY(RunPPdataCount), 1)
                                        DoEventsOnUIThread(Me)

                                    End If
                                    ' Set on each iteration that advances, so the following tick
                                    ' takes the longer loop above.
                                    bolcenter2 = True
                                Else
                                    bolcenter = False
                                    bolcenter2 = False
                                End If

                            Next i

                        End If


                    End If

                End If

                ' Runs on every tick whatever the tab: a motion_done result of 0 on both axes is
                ' treated as idle. This is where the controls disabled by InterThread32 are
                ' enabled again.
                If B_8154_motion_done(intChoiceAxisNo1) = 0 And B_8154_motion_done(intChoiceAxisNo2) = 0 Then
                    Frm_Mode.Enabled = True
                    Next_Card.Enabled = True
                    Save_Config.Enabled = True
                    Close_Renamed.Enabled = True
                Else
                    Frm_Mode.Enabled = False
                    Next_Card.Enabled = False
                    Save_Config.Enabled = False
                    Close_Renamed.Enabled = False
                End If
        End Select
    End Sub


    ''' <summary>
    ''' Endless jog loop. Each outer pass rereads the jog settings, then repeats the move chosen by
    ''' Jog every 200 ms until Jog returns to 0. JogStart is True for the length of each pass.
    ''' </summary>
    Public Sub JogThread32()
        ' In VB.NET all three names here are Double.
        Dim Jog_speed, Jog_ori_speed, Jog_acc As Double
        Dim Is_Vmoving As Boolean
        Dim Jog_step As Double
        Do

            DoEventsOnUIThread(Me)

            If bolInRWData = False Then

                JogStart = True
                Is_Vmoving = False
                ' Speeds, acceleration and step are reread on each outer pass, not while a key is
                ' held. Empty or non-numeric text skips jogging on that pass.
                If Double.TryParse(T_JogSVel.Text, Jog_speed) And Double.TryParse(T_JogMVel.Text, Jog_ori_speed) And Double.TryParse(T_JogTacc.Text, Jog_acc) And Double.TryParse(T_Step.Text, Jog_step) Then

                ' StepSize is shared state, updated on each pass from T_Step.
                StepSize = Jog_step
                While (Jog <> 0)
                    ' Jog 1 to 4 are diagonal moves of both axes with signs (+,+), (-,+), (-,-)
                    ' and (+,-). Jog 5 to 8 move one axis. Values outside 1 to 8 match no case and
                    ' just wait.
                    If Jog < 5 Then
                        Select Case Jog
                            Case 1
                                ' A new step starts only when both axes report done, so holding
                                ' the key chains steps one after another instead of stacking them.
                                If JogType = 1 And B_8154_motion_done(intChoiceAxisNo1) = 0 And B_8154_motion_done(intChoiceAxisNo2) = 0 Then
                                    Call B_8154_start_tr_move_xy(intChoiceCardNo1, StepSize, StepSize, Jog_speed, Jog_ori_speed, Jog_acc, Jog_acc)
                                ElseIf JogType = 2 And B_8154_motion_done(intChoiceAxisNo1) = 0 And B_8154_motion_done(intChoiceAxisNo2) = 0 Then
                                    ' JogType 2 scales the step by 1000 for diagonals: a step of
                                    ' 0.5 gives 500 on each axis.
                                    Call B_8154_start_tr_move_xy(intChoiceCardNo1, StepSize * 1000, StepSize * 1000, Jog_speed, Jog_ori_speed, Jog_acc, Jog_acc)
                                End If
                            Case 2
                                If JogType = 1 And B_8154_motion_done(intChoiceAxisNo1) = 0 And B_8154_motion_done(intChoiceAxisNo2) = 0 Then
                                    Call B_8154_start_tr_move_xy(intChoiceCardNo1, -StepSize, StepSize, Jog_speed, Jog_ori_speed, Jog_acc, Jog_acc)
                                ElseIf JogType = 2 And B_8154_motion_done(intChoiceAxisNo1) = 0 And B_8154_motion_done(intChoiceAxisNo2) = 0 Then
                                    Call B_8154_start_tr_move_xy(intChoiceCardNo1, -StepSize * 1000, StepSize * 1000, Jog_speed, Jog_ori_speed, Jog_acc, Jog_acc)
                                End If
                            Case 3
                                If JogType = 1 And B_8154_motion_done(intChoiceAxisNo1) = 0 And B_8154_motion_done(intChoiceAxisNo2) = 0 Then
                                    Call B_8154_start_tr_move_xy(intChoiceCardNo1, -StepSize, -StepSize, Jog_speed, Jog_ori_speed, Jog_acc, Jog_acc)
                                ElseIf JogType = 2 And B_8154_motion_done(intChoiceAxisNo1) = 0 And B_8154_motion_done(intChoiceAxisNo2) = 0 Then
                                    Call B_8154_start_tr_move_xy(intChoiceCardNo1, -StepSize * 1000, -StepSize * 1000, Jog_speed, Jog_ori_speed, Jog_acc, Jog_acc)
                                End If
                            Case 4
                                If JogType = 1 And B_8154_motion_done(intChoiceAxisNo1) = 0 And B_8154_motion_done(intChoiceAxisNo2) = 0 Then
                                    Call B_8154_start_tr_move_xy(intChoiceCardNo1, StepSize, -StepSize, Jog_speed, Jog_ori_speed, Jog_acc, Jog_acc)
                                ElseIf JogType = 2 And B_8154_motion_done(intChoiceAxisNo1) = 0 And B_8154_motion_done(intChoiceAxisNo2) = 0 Then
                                    Call B_8154_start_tr_move_xy(intChoiceCardNo1, StepSize * 1000, -StepSize * 1000, Jog_speed, Jog_ori_speed, Jog_acc, Jog_acc)
                                End If
                        End Select

                    Else
                        Select Case Jog
                            Case 5 ' X+
                                If JogType = 1 And B_8154_motion_done(intChoiceAxisNo1) = 0 And B_8154_motion_done(intChoiceAxisNo2) = 0 Then
                                    ' JogType 1 on a single axis starts one signed step of
                                    ' StepSize.
                                    Call B_8154_start_tr_move(intChoiceAxisNo1, StepSize, Jog_speed, Jog_ori_speed, Jog_acc, Jog_acc)
                                ElseIf JogType = 2 Then
                                    ' JogType 2 starts a continuous move once per hold. Is_Vmoving
                                    ' latches True and is only cleared at the start of the next
                                    ' outer pass, so repeated passes of this While do not restart
                                    ' it. Unlike the step moves, this start does not wait for the
                                    ' axes to be done.
                                    If Is_Vmoving = False Then
                                        Call B_8154_sv_move(intChoiceAxisNo1, Jog_speed, Jog_ori_speed, Jog_acc, Jog_acc)
                                    End If
                                    Is_Vmoving = True
                                End If
                            Case 6 ' Y+
                                If JogType = 1 And B_8154_motion_done(intChoiceAxisNo1) = 0 And B_8154_motion_done(intChoiceAxisNo2) = 0 Then
                                    Call B_8154_start_tr_move(intChoiceAxisNo2, StepSize, Jog_speed, Jog_ori_speed, Jog_acc, Jog_acc)
                                ElseIf JogType = 2 Then
                                    If Is_Vmoving = False Then
                                        Call B_8154_sv_move(intChoiceAxisNo2, Jog_speed, Jog_ori_speed, Jog_acc, Jog_acc)
                                    End If
                                    Is_Vmoving = True
                                End If
                            Case 7 ' X-
                                If JogType = 1 And B_8154_motion_done(intChoiceAxisNo1) = 0 And B_8154_motion_done(intChoiceAxisNo2) = 0 Then
                                    Call B_8154_start_tr_move(intChoiceAxisNo1, -StepSize, Jog_speed, Jog_ori_speed, Jog_acc, Jog_acc)
                                ElseIf JogType = 2 Then
                                    If Is_Vmoving = False Then
                                        ' The negative directions pass both speeds negated, while
                                        ' acceleration stays positive.
                                        Call B_8154_sv_move(intChoiceAxisNo1, -Jog_speed, -Jog_ori_speed, Jog_acc, Jog_acc)
                                    End If
                                    Is_Vmoving = True
                                End If
                            Case 8 ' Y-
                                If JogType = 1 And B_8154_motion_done(intChoiceAxisNo1) = 0 And B_8154_motion_done(intChoiceAxisNo2) = 0 Then
                                    Call B_8154_start_tr_move(intChoiceAxisNo2, -StepSize, Jog_speed, Jog_ori_speed, Jog_acc, Jog_acc)
                                ElseIf JogType = 2 Then
                                    If Is_Vmoving = False Then
                                        Call B_8154_sv_move(intChoiceAxisNo2, -Jog_speed, -Jog_ori_speed, Jog_acc, Jog_acc)
                                    End If
                                    Is_Vmoving = True
                                End If
                        End Select
                    End If
                    ' Sets the repeat rate while a jog value is held.
                    Threading.Thread.Sleep(200)
                End While
                End If
                ' Reached both after a hold ends and when the settings failed to parse.
                JogStart = False
            End If
            ' Poll interval between outer passes.
            Threading.Thread.Sleep(100)
        Loop
    End Sub
    ''' <summary>
    ''' Endless loop that starts one two-axis move per RunButton request. OpMode 0 gives a straight
    ''' move to the end positions and OpMode 1 gives an arc around the entered centre. Each mode
    ''' uses one of two profile families, chosen by Single_axis_move_profile, and one of two call
    ''' variants, chosen by the operation-mode combo. move_direction records the sign of each axis's
    ''' end position.
    ''' </summary>
    Public Sub InterThread32()

        Do

            DoEventsOnUIThread(Me)

            If bolInRWData = False Then
                ' RunButton is cleared on the failed checks below and, after a successful start,
                ' at err_exit, so each request starts at most one move.
                If RunButton = True Then

                    ' InterStart is True only while a request is being handled. The controls
                    ' disabled next stay disabled until Timer1_Tick sees both axes done.
                    InterStart = True

                    Frm_Mode.Enabled = False
                    Next_Card.Enabled = False
                    Save_Config.Enabled = False
                    Close_Renamed.Enabled = False

                    ' Any OpMode other than 0 or 1 starts nothing and falls through to err_exit.
                    If OpMode = 0 Then

                        ' The request is dropped without a message if either axis is still moving.
                        ' It is dropped with a message if in_move is nonzero.
                        io_sts = B_8154_motion_done(intChoiceAxisNo1)
                        If io_sts <> 0 Then
                            RunButton = False
                            GoTo err_exit
                        End If
                        io_sts = B_8154_motion_done(intChoiceAxisNo2)
                        If io_sts <> 0 Then
                            RunButton = False
                            GoTo err_exit
                        End If
                        If in_move <> 0 Then
                            MsgBox("In repreat mode moving")
                            RunButton = False
                            GoTo err_exit
                        End If

                        ' intChoiceCardNo and intChoiceAxisNo are shared and are set to the first
                        ' card and axis. Speeds, times and the profile are looked up through them.
                        ' The end positions are indexed by intChoiceCardNo1 and intChoiceCardNo2.
                        intChoiceCardNo = intChoiceCardNo1
                        intChoiceAxisNo = intChoiceAxisNo1

                        ' Profile 0 selects the ta/tr calls. Any other value selects the sa/sr
                        ' calls, which take the two extra s-curve values.
                        If (Single_axis_move_profile(intChoiceAxisNo) = 0) Then
                            ' Combo index 0 selects the ta (or sa) variant. Every other index
                            ' selects tr (or sr).
                            If cbo_Operation_Mode.SelectedIndex = 0 Then
                                Call B_8154_start_ta_move_xy(intChoiceCardNo, Two_axis_circular_move_end_pos1(intChoiceCardNo1), Two_axis_circular_move_end_pos2(intChoiceCardNo2), Two_axis_circular_move_speed_min(intChoiceCardNo), Two_axis_circular_move_speed_max(intChoiceCardNo), Two_axis_circular_move_time_acc(intChoiceCardNo), Two_axis_circular_move_time_dec(intChoiceCardNo))
                            Else
                                Call B_8154_start_tr_move_xy(intChoiceCardNo, Two_axis_circular_move_end_pos1(intChoiceCardNo1), Two_axis_circular_move_end_pos2(intChoiceCardNo2), Two_axis_circular_move_speed_min(intChoiceCardNo), Two_axis_circular_move_speed_max(intChoiceCardNo), Two_axis_circular_move_time_acc(intChoiceCardNo), Two_axis_circular_move_time_dec(intChoiceCardNo))
                            End If

                            ' Only a strictly positive end position counts as direction 1. An end
                            ' position of 0 gives -1, the same as a negative one.
                            If Two_axis_circular_move_end_pos1(intChoiceCardNo1) > 0 Then
                                move_direction(intChoiceAxisNo1) = 1
                            Else
                                move_direction(intChoiceAxisNo1) = -1
                            End If
                            If Two_axis_circular_move_end_pos2(intChoiceCardNo2) > 0 Then
                                move_direction(intChoiceAxisNo2) = 1
                            Else
                                move_direction(intChoiceAxisNo2) = -1
                            End If

                        Else ' s curve
                            If cbo_Operation_Mode.SelectedIndex = 0 Then
                                Call B_8154_start_sa_move_xy(intChoiceCardNo, Two_axis_circular_move_end_pos1(intChoiceCardNo1), Two_axis_circular_move_end_pos2(intChoiceCardNo2), Two_axis_circular_move_speed_min(intChoiceCardNo), Two_axis_circular_move_speed_max(intChoiceCardNo), Two_axis_circular_move_time_acc(intChoiceCardNo), Two_axis_circular_move_time_dec(intChoiceCardNo), Two_axis_circular_move_s_vsacc(intChoiceCardNo), Two_axis_circular_move_s_vsdec(intChoiceCardNo))
                            Else
                                Call B_8154_start_sr_move_xy(intChoiceCardNo, Two_axis_circular_move_end_pos1(intChoiceCardNo1), Two_axis_circular_move_end_pos2(intChoiceCardNo2), Two_axis_circular_move_speed_min(intChoiceCardNo), Two_axis_circular_move_speed_max(intChoiceCardNo), Two_axis_circular_move_time_acc(intChoiceCardNo), Two_axis_circular_move_time_dec(intChoiceCardNo), Two_axis_circular_move_s_vsacc(intChoiceCardNo), Two_axis_circular_move_s_vsdec(intChoiceCardNo))
                            End If

                            If Two_axis_circular_move_end_pos1(intChoiceCardNo1) > 0 Then
                                move_direction(intChoiceAxisNo1) = 1
                            Else
                                move_direction(intChoiceAxisNo1) = -1
                            End If
                            If Two_axis_circular_move_end_pos2(intChoiceCardNo2) > 0 Then
                                move_direction(intChoiceAxisNo2) = 1
                            Else
                                move_direction(intChoiceAxisNo2) = -1
                            End If
                        End If
                    ElseIf OpMode = 1 Then
                        io_sts = B_8154_motion_done(intChoiceAxisNo1)
                        If io_sts <> 0 Then
                            RunButton = False
                            GoTo err_exit
                        End If
                        io_sts = B_8154_motion_done(intChoiceAxisNo2)
                        If io_sts <> 0 Then
                            RunButton = False
                            GoTo err_exit
                        End If
                        If in_move <> 0 Then
                            MsgBox("In repreat mode moving")
                            RunButton = False
                            GoTo err_exit
                        End If

                        intChoiceCardNo = intChoiceCardNo1
                        intChoiceAxisNo = intChoiceAxisNo1

                        ' Single circular move
                        Two_axis_circular_move_center_pos1(intChoiceCardNo) = CDbl(Pos_Center_X.Text)
                        ' CDbl raises an exception on empty or non-numeric centre text. This is
                        ' unlike the TryParse checks used for jog settings, and nothing in this
                        ' loop catches it.
                        Two_axis_circular_move_center_pos2(intChoiceCardNo) = CDbl(Pos_Center_Y.Text)

                        If DIR_CW.Checked = True Then
                            srtDIR = 0 ' CW
                        Else
                            srtDIR = 1 ' CCW
                        End If

                        ' The same profile and variant choice as the linear case, now for arcs.
                        ' Each arc call takes the centre, the end position and srtDIR.
                        If (Single_axis_move_profile(intChoiceAxisNo) = 0) Then
                            If cbo_Operation_Mode.SelectedIndex = 0 Then
                                Call B_8154_start_ta_arc_xy(intChoiceCardNo, Two_axis_circular_move_center_pos1(intChoiceCardNo), Two_axis_circular_move_center_pos2(intChoiceCardNo), Two_axis_circular_move_end_pos1(intChoiceCardNo1), Two_axis_circular_move_end_pos2(intChoiceCardNo2), srtDIR, Two_axis_circular_move_speed_min(intChoiceCardNo), Two_axis_circular_move_speed_max(intChoiceCardNo), Two_axis_circular_move_time_acc(intChoiceCardNo), Two_axis_circular_move_time_dec(intChoiceCardNo))
                            Else
                                Call B_8154_start_tr_arc_xy(intChoiceCardNo, Two_axis_circular_move_center_pos1(intChoiceCardNo), Two_axis_circular_move_center_pos2(intChoiceCardNo), Two_axis_circular_move_end_pos1(intChoiceCardNo1), Two_axis_circular_move_end_pos2(intChoiceCardNo2), srtDIR, Two_axis_circular_move_speed_min(intChoiceCardNo), Two_axis_circular_move_speed_max(intChoiceCardNo), Two_axis_circular_move_time_acc(intChoiceCardNo), Two_axis_circular_move_time_dec(intChoiceCardNo))
                            End If

                            If Two_axis_circular_move_end_pos1(intChoiceCardNo1) > 0 Then
                                move_direction(intChoiceAxisNo1) = 1
                            Else
                                move_direction(intChoiceAxisNo1) = -1
                            End If
                            If Two_axis_circular_move_end_pos2(intChoiceCardNo2) > 0 Then
                                move_direction(intChoiceAxisNo2) = 1
                            Else
                                move_direction(intChoiceAxisNo2) = -1
                            End If
                        Else
                            If cbo_Operation_Mode.SelectedIndex = 0 Then
                                Call B_8154_start_sa_arc_xy(intChoiceCardNo, Two_axis_circular_move_center_pos1(intChoiceCardNo), Two_axis_circular_move_center_pos2(intChoiceCardNo), Two_axis_circular_move_end_pos1(intChoiceCardNo1), Two_axis_circular_move_end_pos2(intChoiceCardNo2), srtDIR, Two_axis_circular_move_speed_min(intChoiceCardNo), Two_axis_circular_move_speed_max(intChoiceCardNo), _
                                                                                    Two_axis_circular_move_time_acc(intChoiceCardNo), Two_axis_circular_move_time_dec(intChoiceCardNo), Two_axis_circular_move_s_vsacc(intChoiceCardNo), Two_axis_circular_move_s_vsdec(intChoiceCardNo))
                            Else
                                Call B_8154_start_sr_arc_xy(intChoiceCardNo, Two_axis_circular_move_center_pos1(intChoiceCardNo), Two_axis_circular_move_center_pos2(intChoiceCardNo), Two_axis_circular_move_end_pos1(intChoiceCardNo1), Two_axis_circular_move_end_pos2(intChoiceCardNo2), srtDIR, Two_axis_circular_move_speed_min(intChoiceCardNo), Two_axis_circular_move_speed_max(intChoiceCardNo), _
                                                                                    Two_axis_circular_move_time_acc(intChoiceCardNo), Two_axis_circular_move_time_dec(intChoiceCardNo), Two_axis_circular_move_s_vsacc(intChoiceCardNo), Two_axis_circular_move_s_vsdec(intChoiceCardNo))
                            End If

                            ' The direction is taken from the end position only, not from the
                            ' centre or srtDIR.
                            If Two_axis_circular_move_end_pos1(intChoiceCardNo1) > 0 Then
                                move_direction(intChoiceAxisNo1) = 1
                            Else
                                move_direction(intChoiceAxisNo1) = -1
                            End If
                            If Two_axis_circular_move_end_pos2(intChoiceCardNo2) > 0 Then
                                move_direction(intChoiceAxisNo2) = 1
                            Else
                                move_direction(intChoiceAxisNo2) = -1
                            End If
                        End If
                    End If


' Also reached after a successful start, so InterStart and RunButton are cleared on every path.
err_exit:
                    RunButton = False
                    InterStart = False
                End If
            End If
            ' Poll interval between checks for a new RunButton request.
            Threading.Thread.Sleep(100)
        Loop
    End Sub
End Class
