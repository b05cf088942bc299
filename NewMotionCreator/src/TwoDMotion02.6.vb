' Drives a two-axis jog and interpolation window for a PCI-8102 card, using the last card's two
' axes as X and Y. UI handlers set request fields (Jog, RunButton, OpMode, JogType, HomeSel). Two
' background loops started in Load poll those fields every 100 ms and issue the card calls. Timer1
' copies command, position, speed and status back into the text boxes and the plot. JogThread32
' turns a nonzero Jog code into step or continuous moves, InterThread32 turns one RunButton
' request into a straight or arc move, and mouse-up or key-up handlers stop continuous jogs.
' bolInRWData pauses both loops and the timer, para_flag mutes the parameter boxes while they are
' filled, and DefInstance.IsLoaded gates most handlers until Load has finished.
Option Strict Off
Option Explicit On
Imports VB = Microsoft.VisualBasic

Partial Friend Class TwoDMotion02
    Inherits System.Windows.Forms.Form
    Private RunSX As Boolean = False
    Private RunSY As Boolean = False
    Private RunSXO As Boolean = False
    Private RunSYO As Boolean = False
    Private posx_c As Double
    Private posy_c As Double
    Private varx As Object
    Private vary As Object
    Private posarray(1) As Double
    Private max(1) As Double
    Private min(1) As Double
    Public move_direction(128) As Integer
    Public erc_mode(128) As Integer
    Private timer1go As Boolean = False
    Private in_move As Integer
    Private velcityarray(1) As Double
    ''' <summary>
    ''' Stored trace of plotted points, in position / 1000 units. Timer1 fills slots 1 to 255 as a
    ''' ring and replays them while bolcenter is set.
    ''' </summary>
    Private PPdataX(255) As Double
    Private PPdataY(255) As Double
    Private bolcenter As Boolean = False
    Private bolcenter2 As Boolean = False
    Private RunPPdataCount As Integer = 0
    Private Page As Integer
    Private XRatio As Object
    Private YRatio As Double
    Private RoomFactor As Integer
    ''' <summary>
    ''' Latches the stop button while it is held, so the stop calls are issued once per press.
    ''' </summary>
    Private StopButton As Object
    ''' <summary>
    ''' Run request set by the run button. InterThread32 consumes it and clears it on every path.
    ''' </summary>
    Private RunButton As Boolean
	Private StartX As Object
	Private StartY As Double
	''' <summary>
	''' 0 makes the Home buttons act on X, and 1 makes them act on Y.
	''' </summary>
	Private HomeSel As Integer
    Public Total_Card As Integer
    ''' <summary>
    ''' Jog is the request code that the handlers write and JogThread32 reads. 0 means no jog, 1 to
    ''' 4 are diagonals (1 +X+Y, 2 -X+Y, 3 -X-Y, 4 +X-Y), and 5 to 8 are single axes (5 X+, 6 Y+, 7
    ''' X-, 8 Y-).
    ''' </summary>
    Public Jog, hJogThread, hInterThread, hThreadID, iThreadID, ThreadID As Integer 'Jog, Thread Control
    ''' <summary>
    ''' Timer1 rewrites CurPosX and CurPosY on each tick, first with the command and then with the
    ''' feedback position, so between ticks they hold the position. JogThread32 refreshes StepSize
    ''' from T_Step.
    ''' </summary>
    Public CurPosX, CurPosY, StepSize As Double
    ''' <summary>
    ''' 0 runs a straight two-axis move, 1 runs an arc and 2 jogs. Load starts the window in 2.
    ''' </summary>
    Public OpMode As Integer 'Operation Mode
    ''' <summary>
    ''' These follow T_CmdX and T_CmdY through their TextChanged handlers, which Timer1 feeds with
    ''' the command position on each tick.
    ''' </summary>
    Public CmdX As Object, CmdY As Double
    ''' <summary>
    ''' The two loops set these while they act on a request and clear them when they finish.
    ''' </summary>
    Public InterStart, JogStart As Boolean
    ''' <summary>
    ''' 1 is step jog (fixed moves repeated while held) and 2 is continuous jog (a velocity move
    ''' stopped on release). B_IJog and B_CJog set it, and Load defaults it to 2.
    ''' </summary>
    Public JogType As Integer
    Public MaxSpeedLimit As Double

    ''' <summary>
    ''' Created with the form and started once in Load. A Thread object cannot be started a second
    ''' time, so Load must not run twice on the same instance. Both loops run until the Closed
    ''' handler aborts them.
    ''' </summary>
    Private Thread_InterThread32 As Threading.Thread = _
           New Threading.Thread(AddressOf InterThread32)

    Private Thread_JogThread32 As Threading.Thread = _
         New Threading.Thread(AddressOf JogThread32)


    ''' <summary>
    ''' Continuous jog runs until release, so the step box is disabled.
    ''' </summary>
    Private Sub B_CJog_CheckedChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles B_CJog.CheckedChanged
        If eventSender.Checked Then
            JogType = 2
            T_Step.Enabled = False
        End If
    End Sub

    Private Sub B_IJog_CheckedChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles B_IJog.CheckedChanged
        If eventSender.Checked Then
            JogType = 1
            T_Step.Enabled = True
        End If
    End Sub


    ''' <summary>
    ''' Zeroes the position of both axes and restarts the plotted trace. With PPdataCount at 0,
    ''' Timer1 stores the next point in slot 1 once the position differs from slot 0.
    ''' </summary>
    Private Sub C_Clear_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles C_Clear.Click

        B_8102_set_position(intChoiceAxisNo1, 0)
        B_8102_set_position(intChoiceAxisNo2, 0)
        PPdataCount = 0
        Scope.ClearPlots()
    End Sub

    ''' <summary>
    ''' Adding HomeSel (0 or 1) to the first axis makes homing run on X or on Y, and the move is
    ''' issued only when the card reports 0 for that axis. Speeds come from the interpolation
    ''' settings and are forced positive here, while Home_Backward negates them.
    ''' </summary>
    Private Sub Home_Forward_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Home_Forward.Click
        ' IsLoaded works as an "active" flag here. It only becomes True at the end of Load
        ' and goes False on close, so clicks and text changes during setup or teardown are
        ' ignored.
        If Not DefInstance.IsLoaded Then Exit Sub
        If B_8102_motion_done(intChoiceAxisNo1 + HomeSel) = 0 Then
            B_8102_home_move(intChoiceAxisNo1 + HomeSel, System.Math.Abs(Two_axis_circular_move_speed_min(intChoiceCardNo1)), System.Math.Abs(Two_axis_circular_move_speed_max(intChoiceCardNo1)), Two_axis_circular_move_time_acc(intChoiceCardNo1))
        End If
    End Sub

    ''' <summary>
    ''' Mirror of Home_Forward with both speeds negated. For example, stored speeds of 1000 and 5000
    ''' become -1000 and -5000.
    ''' </summary>
    Private Sub Home_Backward_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Home_Backward.Click
        If Not DefInstance.IsLoaded Then Exit Sub
        If B_8102_motion_done(intChoiceAxisNo1 + HomeSel) = 0 Then
            B_8102_home_move(intChoiceAxisNo1 + HomeSel, -System.Math.Abs(Two_axis_circular_move_speed_min(intChoiceCardNo1)), -System.Math.Abs(Two_axis_circular_move_speed_max(intChoiceCardNo1)), Two_axis_circular_move_time_acc(intChoiceCardNo1))
        End If
    End Sub

    ''' <summary>
    ''' Run button. It records the start point and raises RunButton only if both axes report 0, and
    ''' InterThread32 picks that up on its next pass. The lamp shows -1 while the button is pressed.
    ''' Mouse-up resets the lamp and clears RunButton.
    ''' </summary>
    Private Sub DBoolean1_MouseDownEvent(ByVal sender As Object, ByVal e As AxBelbeLia._DDBooleanEvents_MouseDownEvent) Handles DBoolean1.MouseDownEvent

        If RunButton = False Then
            ' After a Timer1 tick, CurPosX and CurPosY hold the feedback position, so these are
            ' the position at the press.
            StartX = CurPosX
            StartY = CurPosY

            If OpMode < 2 Then
            End If

            If (B_8102_motion_done(intChoiceAxisNo1) = 0 And B_8102_motion_done(intChoiceAxisNo2) = 0) Then
                RunButton = True
            End If
            DBoolean1.SetState(0, -1)
        End If

    End Sub

    Private Sub DBoolean1_MouseUpEvent(ByVal sender As Object, ByVal e As AxBelbeLia._DDBooleanEvents_MouseUpEvent) Handles DBoolean1.MouseUpEvent

        RunButton = False
        DBoolean1.SetState(0, 0)

    End Sub

    ''' <summary>
    ''' Stop button. Clearing Jog ends JogThread32's inner loop, then each axis is stopped: emg_stop
    ''' when motion_done returns 10, otherwise sd_stop with the T_Tdec deceleration time. StopButton
    ''' stays latched until mouse-up.
    ''' </summary>
    Private Sub DBoolean2_MouseDownEvent(ByVal sender As Object, ByVal e As AxBelbeLia._DDBooleanEvents_MouseDownEvent) Handles DBoolean2.MouseDownEvent

        If StopButton = False Then
            Jog = 0

            If B_8102_motion_done(intChoiceAxisNo1) = 10 Then
                Call B_8102_emg_stop(intChoiceAxisNo1)
            Else
                ' CDbl raises an error here if T_Tdec does not hold a number.
                Call B_8102_sd_stop(intChoiceAxisNo1, CDbl(T_Tdec.Text))
            End If

            If B_8102_motion_done(intChoiceAxisNo2) = 10 Then
                Call B_8102_emg_stop(intChoiceAxisNo2)
            Else
                Call B_8102_sd_stop(intChoiceAxisNo2, CDbl(T_Tdec.Text))
            End If

            StopButton = True
            DBoolean2.SetState(0, -1)

        End If
    End Sub

    Private Sub DBoolean2_MouseUpEvent(ByVal sender As Object, ByVal e As AxBelbeLia._DDBooleanEvents_MouseUpEvent) Handles DBoolean2.MouseUpEvent

        StopButton = False
        DBoolean2.SetState(0, 0)

    End Sub

    'UPGRADE_WARNING: 事件 JogWindow.Load 可能會在表單初始化期間觸發。 ---- 建議的佈局模式: ---- "表單事件範例的 ""Activate"" 及 "Load"
    Private Sub JogWindow_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Load

        ' The card and axis indices are set first, and every later card call in this form goes
        ' through them.
        intChoiceCardNo1 = [Global].MAX_CARDS_PCI_8102 - 1
        ' Uses the last card, with two axes per card. For example, if MAX_CARDS_PCI_8102 is 2,
        ' the card index is 1 and the axes are 2 and 3.
        intChoiceAxisNo1 = ([Global].MAX_CARDS_PCI_8102 - 1) * 2
        ' Both axes are on the same card, so the two card indices are equal.
        intChoiceCardNo2 = [Global].MAX_CARDS_PCI_8102 - 1
        intChoiceAxisNo2 = ([Global].MAX_CARDS_PCI_8102 - 1) * 2 + 1
        Load_Config02()

        ' para_flag = 1 keeps the T_MVel, T_SVel and T_Tacc handlers from writing back while
        ' DisplayData fills the boxes. bolInRWData = True keeps Timer1 and both loops idle during
        ' Button1_Click. Both flags are cleared afterwards.
        para_flag = 1
        DisplayData()
        bolInRWData = True
        Button1_Click(eventSender, eventArgs)
        bolcenter = False
        bolInRWData = False
        para_flag = 0

        DBoolean1.InternalTest(144020276)
        DBoolean2.InternalTest(144020276)

        XRatio = 0.5
        YRatio = 0.5

        StepSize = 5
        Page = 0
        ' These defaults put the window in jog mode, with the same frame layout that
        ' O_Mode2_CheckedChanged sets, and select combo index 1 (distances).
        OpMode = 2
        Frm_Home.Enabled = False
        Frm_Jog_Command.Enabled = True
        Frm_Jog_Type.Enabled = True


        Frm_Vel_Profile.Enabled = False
        Frm_DIR.Enabled = False
        Frm_Jog_Setting.Enabled = True
        Frm_Interpolation_Parameters.Enabled = False
        Frm_Distance.Enabled = False
        Frm_Pos_Dist.Enabled = False
        cbo_Operation_Mode.SelectedIndex = 1
        Frm_Operation_Mode.Enabled = False

        ' The Home buttons act on X until O_HY is chosen.
        HomeSel = 0
        CmdX = CDbl(T_CmdX.Text)
        CmdY = CDbl(T_CmdX.Text)

        StopButton = False
        RunButton = False
        InterStart = False
        JogType = 2


        ' CmdX and CmdY read the boxes once more, just before the loops start.
        CmdX = CDbl(T_CmdX.Text)
        CmdY = CDbl(T_CmdY.Text)

        ' Both loops start before IsLoaded is set. They check bolInRWData, RunButton and Jog
        ' rather than IsLoaded.
        Thread_InterThread32.Start()
        Thread_JogThread32.Start()

        ' Set last, so every handler gated on IsLoaded stays inert until the defaults above
        ' are in place.
        DefInstance.IsLoaded = True
    End Sub


    'UPGRADE_WARNING: 事件 JogWindow.Closed 可能會在表單終止時觸發。 ---- 建議的佈局模式: ---- "表單事件範例的 ""Closing"" 及 "Unload"
    Private Sub JogWindow_Closed(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Me.Closed

        ' Both axes are decelerated over 0.1 before the loops are aborted. Then the global open
        ' flag and IsLoaded are cleared, so handlers that still fire during teardown do nothing.
        Call B_8102_sd_stop(intChoiceAxisNo1, 0.1)
        Call B_8102_sd_stop(intChoiceAxisNo2, 0.1)
        Thread_InterThread32.Abort()
        Thread_JogThread32.Abort()
        [Global].bolTwoDMotion02a = False
        DefInstance.IsLoaded = False
    End Sub

    ''' <summary>
    ''' HomeSel picks the axis the Home buttons act on. 0 gives intChoiceAxisNo1 (X), and 1 gives
    ''' intChoiceAxisNo1 + 1, which Load makes equal to intChoiceAxisNo2 (Y).
    ''' </summary>
    Private Sub O_HX_CheckedChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles O_HX.CheckedChanged
        If Not DefInstance.IsLoaded Then Exit Sub
        If eventSender.Checked Then
            HomeSel = 0
        End If
    End Sub

    Private Sub O_HY_CheckedChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles O_HY.CheckedChanged
        If Not DefInstance.IsLoaded Then Exit Sub
        If eventSender.Checked Then
            HomeSel = 1
        End If
    End Sub

    ''' <summary>
    ''' Straight-line mode enables the home, velocity profile and target frames and disables the jog
    ''' frames. The target labels follow the combo.
    ''' </summary>
    Private Sub O_Mode0_CheckedChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles O_Mode0.CheckedChanged
        If eventSender.Checked Then
            OpMode = 0
            Frm_Home.Enabled = True
            Frm_Jog_Command.Enabled = False
            Frm_Jog_Type.Enabled = False
            Frm_Vel_Profile.Enabled = True
            Frm_Operation_Mode.Enabled = True
            Frm_DIR.Enabled = False
            Frm_Jog_Setting.Enabled = False
            Frm_Interpolation_Parameters.Enabled = True
            Frm_Distance.Enabled = True
            Frm_Pos_Dist.Enabled = False
            ' Combo index 0 means absolute targets, any other index means relative distances.
            If (cbo_Operation_Mode.SelectedIndex = 0) Then
                labDistance1.Text = "Position X:"
                labDistance2.Text = "Position Y:"
            Else
                labDistance1.Text = "Distance X:"
                labDistance2.Text = "Distance Y:"
            End If
        End If
    End Sub

    ''' <summary>
    ''' Arc mode works like mode 0 and also enables the direction and center boxes, whose labels
    ''' read ABS or Dis by the same combo rule. InterThread32 reads the center boxes and DIR_CW when
    ''' the move starts, so edits apply to the next run.
    ''' </summary>
    Private Sub O_Mode1_CheckedChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles O_Mode1.CheckedChanged
        If eventSender.Checked Then
            OpMode = 1
            Frm_Home.Enabled = True
            Frm_Jog_Command.Enabled = False
            Frm_Jog_Type.Enabled = False
            Frm_Vel_Profile.Enabled = True
            Frm_Operation_Mode.Enabled = True
            Frm_DIR.Enabled = True
            Frm_Jog_Setting.Enabled = False
            Frm_Interpolation_Parameters.Enabled = True
            Frm_Distance.Enabled = True
            Frm_Pos_Dist.Enabled = True
            If cbo_Operation_Mode.SelectedIndex = 0 Then
                labDistance1.Text = "ABS EndPos X:"
                labDistance2.Text = "ABS EndPos Y:"
                labPos_Center_X.Text = "ABS Center X:"
                labPos_Center_Y.Text = "ABS Center Y:"
            Else
                labDistance1.Text = "Dis EndPos X:"
                labDistance2.Text = "Dis EndPos Y:"
                labPos_Center_X.Text = "Dis Center X:"
                labPos_Center_Y.Text = "Dis Center Y:"
            End If
        End If
    End Sub

    ''' <summary>
    ''' Jog mode leaves only the jog command, type and setting frames enabled. The jog code does not
    ''' read the operation-mode combo, so its frame is disabled.
    ''' </summary>
    Private Sub O_Mode2_CheckedChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles O_Mode2.CheckedChanged
        If eventSender.Checked Then
            OpMode = 2
            Frm_Home.Enabled = False
            Frm_Jog_Command.Enabled = True
            Frm_Jog_Type.Enabled = True
            Frm_Vel_Profile.Enabled = False
            Frm_Operation_Mode.Enabled = False
            Frm_DIR.Enabled = False
            Frm_Jog_Setting.Enabled = True
            Frm_Interpolation_Parameters.Enabled = False
            Frm_Distance.Enabled = False
            Frm_Pos_Dist.Enabled = False
        End If
    End Sub

    ''' <summary>
    ''' Page flips between 0 and 1 on each tab change, whichever tab was picked. Timer1 draws the
    ''' trace only while tab index 1 is selected.
    ''' </summary>
    Private Sub SSTab1_SelectedIndexChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles SSTab1.SelectedIndexChanged
        If Not DefInstance.IsLoaded Then Exit Sub
        Static l As Integer = SSTab1.SelectedIndex


        If Page = 0 Then
            Page = 1
        Else
            Page = 0
        End If
        l = SSTab1.SelectedIndex

    End Sub


    ''' <summary>
    ''' IsLoaded is cleared before Close, so handlers raised while the form closes are ignored.
    ''' JogWindow_Closed still runs and stops the axes.
    ''' </summary>
    Private Sub Close_Renamed_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Close_Renamed.Click
        [Global].bolTwoDMotion02a = False
        DefInstance.IsLoaded = False
        Me.Close()

    End Sub


    ''' <summary>
    ''' Mouse-down on a jog button sets a single-axis code only in jog mode: C_XB is X- (7), C_XF is
    ''' X+ (5), C_YB is Y- (8) and C_YF is Y+ (6). A right click also opens the button's help text.
    ''' </summary>
    Private Sub C_XB_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles C_XB.MouseDown

        If OpMode = 2 Then
            Jog = 7
        End If
        If e.Button = System.Windows.Forms.MouseButtons.Right Then
            Call frmhelp_txt("C_XB")
        End If
    End Sub


    Private Sub C_XF_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles C_XF.MouseDown

        If OpMode = 2 Then
            Jog = 5
        End If
        If e.Button = System.Windows.Forms.MouseButtons.Right Then
            Call frmhelp_txt("C_XF")
        End If

    End Sub


    Private Sub C_YB_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles C_YB.MouseDown

        If OpMode = 2 Then
            Jog = 8
        End If
        If e.Button = System.Windows.Forms.MouseButtons.Right Then
            Call frmhelp_txt("C_YB")
        End If
    End Sub


    Private Sub C_YF_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles C_YF.MouseDown

        If OpMode = 2 Then
            Jog = 6
        End If
        If e.Button = System.Windows.Forms.MouseButtons.Right Then
            Call frmhelp_txt("C_YF")
        End If
    End Sub


    ''' <summary>
    ''' Release clears Jog, so JogThread32 leaves its inner loop. In continuous jog, the velocity
    ''' move started on this axis is stopped here. In step jog, the step already under way is left
    ''' to finish.
    ''' </summary>
    Private Sub C_XF_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles C_XF.MouseUp

        Jog = 0

        If JogType = 2 Then
            Call B_8102_sd_stop(intChoiceAxisNo1, 0.1)
        End If
    End Sub


    Private Sub C_YF_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles C_YF.MouseUp

        Jog = 0

        If JogType = 2 Then
            Call B_8102_sd_stop(intChoiceAxisNo2, 0.1)
        End If
    End Sub


    Private Sub C_XB_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles C_XB.MouseUp

        Jog = 0

        If JogType = 2 Then
            Call B_8102_sd_stop(intChoiceAxisNo1, 0.1)
        End If
    End Sub


    Private Sub C_YB_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles C_YB.MouseUp

        Jog = 0

        If JogType = 2 Then
            Call B_8102_sd_stop(intChoiceAxisNo2, 0.1)
        End If

    End Sub


    ''' <summary>
    ''' In jog mode, keys E, Q, Z and C map to the diagonals 1 to 4, and D, W, A and X map to X+,
    ''' Y+, X- and Y- (5 to 8). Jog is cleared first, so a new key replaces any current code and a
    ''' key outside the table leaves Jog at 0.
    ''' </summary>
    Private Sub JogWindow_KeyDown(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown

        Jog = 0

        If OpMode = 2 AndAlso Jog = 0 Then
            Select Case eventArgs.KeyCode
                Case System.Windows.Forms.Keys.E
                    Jog = 1

                Case System.Windows.Forms.Keys.Q
                    Jog = 2

                Case System.Windows.Forms.Keys.Z
                    Jog = 3

                Case System.Windows.Forms.Keys.C
                    Jog = 4

                Case System.Windows.Forms.Keys.D
                    Jog = 5

                Case System.Windows.Forms.Keys.W
                    Jog = 6

                Case System.Windows.Forms.Keys.A
                    Jog = 7

                Case System.Windows.Forms.Keys.X
                    Jog = 8
            End Select
        End If

    End Sub


    ''' <summary>
    ''' Key release acts only if a jog was running, and it clears Jog whatever key was released. In
    ''' continuous jog, the diagonal keys stop both axes and the single-axis keys stop only their
    ''' own axis. For example, releasing D stops only X.
    ''' </summary>
    Private Sub JogWindow_KeyUp(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyEventArgs) Handles Me.KeyUp

        If Jog <> 0 Then
            Jog = 0
            If JogType = 2 Then
                Select Case eventArgs.KeyCode
                    Case System.Windows.Forms.Keys.E
                        Call B_8102_sd_stop(intChoiceAxisNo1, 0.1)
                        Call B_8102_sd_stop(intChoiceAxisNo2, 0.1)

                    Case System.Windows.Forms.Keys.Q
                        Call B_8102_sd_stop(intChoiceAxisNo1, 0.1)
                        Call B_8102_sd_stop(intChoiceAxisNo2, 0.1)

                    Case System.Windows.Forms.Keys.Z
                        Call B_8102_sd_stop(intChoiceAxisNo1, 0.1)
                        Call B_8102_sd_stop(intChoiceAxisNo2, 0.1)

                    Case System.Windows.Forms.Keys.C
                        Call B_8102_sd_stop(intChoiceAxisNo1, 0.1)
                        Call B_8102_sd_stop(intChoiceAxisNo2, 0.1)

                    Case System.Windows.Forms.Keys.D
                        Call B_8102_sd_stop(intChoiceAxisNo1, 0.1)
                    Case System.Windows.Forms.Keys.W
                        Call B_8102_sd_stop(intChoiceAxisNo2, 0.1)
                    Case System.Windows.Forms.Keys.A
                        Call B_8102_sd_stop(intChoiceAxisNo1, 0.1)

                    Case System.Windows.Forms.Keys.X
                        Call B_8102_sd_stop(intChoiceAxisNo2, 0.1)

                End Select
            End If
        End If

    End Sub


    ''' <summary>
    ''' Timer1 writes Str of the command position here on each tick. Str puts a leading space before
    ''' non-negative numbers, which IsNumeric accepts. Non-numeric text leaves CmdX unchanged.
    ''' </summary>
    Private Sub T_CmdX_TextChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles T_CmdX.TextChanged
        If VB.IsNumeric(T_CmdX.Text) = True Then
            CmdX = CDbl(T_CmdX.Text)
        End If
    End Sub


    Private Sub T_CmdY_TextChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles T_CmdY.TextChanged

        If VB.IsNumeric(T_CmdY.Text) = True Then
            CmdY = CDbl(T_CmdY.Text)
        End If
    End Sub


    ''' <summary>
    ''' Stores the maximum speed of the interpolation settings for the current card. Non-numeric
    ''' text is replaced with the stored value, which raises this handler again with numeric text.
    ''' For example, with 5000 stored, typing 5k turns the box back to 5000. An error after On Error
    ''' jumps to L0 and shows a message.
    ''' </summary>
    Private Sub T_MVel_TextChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles T_MVel.TextChanged
        If Not DefInstance.IsLoaded Then Exit Sub
        On Error GoTo L0
        ' Besides IsLoaded, para_flag blocks writes while the boxes are being filled
        ' programmatically.
        If para_flag = 1 Then Exit Sub
        If VB.IsNumeric(T_MVel.Text) = True Then
            Two_axis_circular_move_speed_max(intChoiceCardNo1) = CDbl(T_MVel.Text)
        Else
            T_MVel.Text = VB6.Format(Two_axis_circular_move_speed_max(intChoiceCardNo1))
        End If
        Exit Sub
L0:
        MsgBox("Float Number required ")
    End Sub

    ''' <summary>
    ''' StepSize falls back to its last value on non-numeric text. JogThread32 also refreshes it
    ''' from this box on every pass.
    ''' </summary>
    Private Sub T_Step_TextChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles T_Step.TextChanged
        If Not DefInstance.IsLoaded Then Exit Sub
        If VB.IsNumeric(T_Step.Text) = True Then
            StepSize = CDbl(T_Step.Text)
        Else
            T_Step.Text = CStr(StepSize)
        End If
    End Sub

    ''' <summary>
    ''' Same pattern as T_MVel, for the start speed.
    ''' </summary>
    Private Sub T_SVel_TextChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles T_SVel.TextChanged
        If Not DefInstance.IsLoaded Then Exit Sub
        On Error GoTo L0
        If para_flag = 1 Then Exit Sub
        If VB.IsNumeric(T_SVel.Text) = True Then
            Two_axis_circular_move_speed_min(intChoiceCardNo1) = CDbl(T_SVel.Text)
        Else
            T_SVel.Text = VB6.Format(Two_axis_circular_move_speed_min(intChoiceCardNo1))
        End If
        Exit Sub
L0:
        MsgBox("Float Number required ")
    End Sub

    ''' <summary>
    ''' Same pattern as T_MVel, for the acceleration time.
    ''' </summary>
    Private Sub T_Tacc_TextChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles T_Tacc.TextChanged
        If Not DefInstance.IsLoaded Then Exit Sub
        On Error GoTo L0
        If para_flag = 1 Then Exit Sub
        If VB.IsNumeric(T_Tacc.Text) = True Then
            Two_axis_circular_move_time_acc(intChoiceCardNo1) = CDbl(T_Tacc.Text)
        Else
            T_Tacc.Text = VB6.Format(Two_axis_circular_move_time_acc(intChoiceCardNo1))
        End If
        Exit Sub
L0:
        MsgBox("Float Number required ")
    End Sub





    ' ----------------------------------------------------------------------------------
    ' ----------------------------------------------------------------------------------

    Private Sub Timer1_Tick(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Timer1.Tick
        ' Runs only for the PCI-8102 card type. Each tick copies the command, feedback position,
        ' speed and status of both axes to the boxes. It extends the plotted trace while tab 1 is
        ' shown. It enables the mode, card, save and close controls only while both axes report 0.
        Dim CurPos() As Double
        Dim i As Integer
        Dim speed As Integer

        Select Case ChoiceCardType
            Case "PCI-8102"
                ' The tick returns at once unless DefInstance.IsLoaded is True.
                If DefInstance.IsLoaded = False Then Exit Sub

                ' Skipped while bolInRWData is set, as during Button1_Click in Load.
                If bolInRWData = True Then Exit Sub

                ReDim CurPos(1)
                ' The command values go to T_CmdX and T_CmdY, whose handlers copy them into CmdX
                ' and CmdY. CurPosX and CurPosY are then reused for the feedback position.
                Call B_8102_get_command(intChoiceAxisNo1, CurPosX)
                Call B_8102_get_command(intChoiceAxisNo2, CurPosY)
                T_CmdX.Text = Str(CurPosX)
                T_CmdY.Text = Str(CurPosY)

                Call B_8102_get_position(intChoiceAxisNo1, CurPosX)
                Call B_8102_get_position(intChoiceAxisNo2, CurPosY)
                T_CurX.Text = Str(CurPosX)
                T_CurY.Text = Str(CurPosY)

                Call B_8102_get_current_speed(intChoiceAxisNo1, speed)
                Speed_X.Text = CStr(speed)

                Call B_8102_get_current_speed(intChoiceAxisNo2, speed)
                Speed_Y.Text = CStr(speed)

                io_sts = B_8102_motion_done(intChoiceAxisNo1)
                Me.txtMostat1.Text = Check_io_sts(io_sts)
                io_sts = B_8102_motion_done(intChoiceAxisNo2)
                Me.txtMostat2.Text = Check_io_sts(io_sts)

                If SSTab1.SelectedIndex = 1 Then
                    CurPos(0) = CurPosX
                    CurPos(1) = CurPosY
                    ' Live path: append the current point. Replay path (bolcenter set): redraw
                    ' stored points with plot index 1 instead of 0 until RunPPdataCount reaches
                    ' PPdataCount.
                    If bolcenter = False Then
                        ' Points are kept in position / 1000, so a position of 12500 is stored and
                        ' plotted as 12.5. A point is added only when it differs from the last
                        ' stored one, so a standing axis adds nothing.
                        If PPdataX(PPdataCount) <> CurPos(0) / 1000 Or PPdataY(PPdataCount) <> CurPos(1) / 1000 Then
                            PPdataCount = PPdataCount + 1

                            ' PPdataX and PPdataY have slots 0 to 255. After 255 the index wraps
                            ' to 1 and overwrites the oldest points, and slot 0 is not written
                            ' again until C_Clear resets the count.
                            If PPdataCount > 255 Then
                                PPdataCount = 1
                            End If

                            PPdataX(PPdataCount) = CurPos(0) / 1000
                            PPdataY(PPdataCount) = CurPos(1) / 1000
                            ' Points outside the scope's current axis ranges are stored but not
                            ' drawn.
                            If CurPos(0) / 1000 >= Scope.XAxis.Minimum And CurPos(0) / 1000 <= Scope.XAxis.Maximum And CurPos(1) / 1000 >= Scope.YAxis.Minimum And CurPos(1) / 1000 <= Scope.YAxis.Maximum Then

                                Scope.AppendXY(CurPos(0) / 1000, CurPos(1) / 1000, 0)

                            End If

                        End If
                    Else
                        ' Later replay passes run PPdataCount - 5 iterations. For example, with
                        ' PPdataCount 20 and points 1 to 6 already drawn, this pass draws points 7
                        ' to 20 and clears both flags on its fifteenth iteration, which resumes
                        ' live plotting.
                        If bolcenter2 = True Then
                            For i = 0 To PPdataCount - 6
                                If RunPPdataCount < PPdataCount Then
                                    RunPPdataCount = RunPPdataCount + 1
                                    If PPdataX(RunPPdataCount) >= Scope.XAxis.Minimum And PPdataX(RunPPdataCount) <= Scope.XAxis.Maximum And PPdataY(RunPPdataCount) >= Scope.YAxis.Minimum And PPdataY(RunPPdataCount) <= Scope.YAxis.Maximum Then

                                        Scope.AppendXY(PPdataX(RunPPdataCount), PPdataY(RunPPdataCount), 1)
                                        DoEventsOnUIThread(Me)

                                    End If
                                Else
                                    bolcenter = False
                                    bolcenter2 = False

                                End If
                            Next i
                        Else
                            ' The first replay pass draws up to six stored points and sets
                            ' bolcenter2, so the next tick takes the longer loop above.
                            For i = 0 To 5
                                If RunPPdataCount < PPdataCount Then
                                    RunPPdataCount = RunPPdataCount + 1
                                    If PPdataX(RunPPdataCount) >= Scope.XAxis.Minimum And PPdataX(RunPPdataCount) <= Scope.XAxis.Maximum And PPdataY(RunPPdataCount) >= Scope.YAxis.Minimum And PPdataY(RunPPdataCount) <= Scope.YAxis.Maximum Then

                                        Scope.AppendXY(PPdataX(RunPPdataCount), PPdataY(RunPPdataCount), 1)
                                        DoEventsOnUIThread(Me)

                                    End If
                                    bolcenter2 = True
                                Else
                                    bolcenter = False
                                    bolcenter2 = False
                                End If

                            Next i

                        End If


                    End If

                End If

                ' Mode, card, save and close are usable only while both axes report 0.
                ' InterThread32 also disables them when it takes a run request.
                If B_8102_motion_done(intChoiceAxisNo1) = 0 And B_8102_motion_done(intChoiceAxisNo2) = 0 Then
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
    ''' Background jog loop. Every 100 ms, unless bolInRWData is set, it reads the jog speeds,
    ''' acceleration and step from their boxes and, while Jog is nonzero, repeats the requested move
    ''' every 200 ms. Diagonal codes always use two-axis xy moves, started only when both axes
    ''' report 0. Single-axis codes use a step move in step jog and one velocity move per hold in
    ''' continuous jog.
    ''' </summary>
    Public Sub JogThread32()
        Dim Jog_speed, Jog_ori_speed, Jog_acc As Double
        Dim Is_Vmoving As Boolean
        Dim Jog_step As Double
        Do

            DoEventsOnUIThread(Me)

            If bolInRWData = False Then

                JogStart = True
                ' Is_Vmoving is reset on each outer pass, so after a release returns Jog to 0, the
                ' next hold starts a new velocity move.
                Is_Vmoving = False
                ' Speeds, acceleration and step are reread on each outer pass, not while a key is
                ' held. Empty or non-numeric text skips jogging on that pass.
                If Double.TryParse(T_JogSVel.Text, Jog_speed) And Double.TryParse(T_JogMVel.Text, Jog_ori_speed) And Double.TryParse(T_JogTacc.Text, Jog_acc) And Double.TryParse(T_Step.Text, Jog_step) Then

                StepSize = Jog_step
                While (Jog <> 0)
                    If Jog < 5 Then
                        Select Case Jog
                            Case 1
                                ' Step jog moves StepSize on each axis. Continuous jog on a
                                ' diagonal moves StepSize * 1000 (5 becomes 5000) as repeated xy
                                ' moves rather than a velocity move.
                                If JogType = 1 And B_8102_motion_done(intChoiceAxisNo1) = 0 And B_8102_motion_done(intChoiceAxisNo2) = 0 Then
                                    Call B_8102_start_tr_move_xy(intChoiceCardNo1, StepSize, StepSize, Jog_speed, Jog_ori_speed, Jog_acc, Jog_acc)
                                ElseIf JogType = 2 And B_8102_motion_done(intChoiceAxisNo1) = 0 And B_8102_motion_done(intChoiceAxisNo2) = 0 Then
                                    Call B_8102_start_tr_move_xy(intChoiceCardNo1, StepSize * 1000, StepSize * 1000, Jog_speed, Jog_ori_speed, Jog_acc, Jog_acc)
                                End If
                            Case 2
                                If JogType = 1 And B_8102_motion_done(intChoiceAxisNo1) = 0 And B_8102_motion_done(intChoiceAxisNo2) = 0 Then
                                    Call B_8102_start_tr_move_xy(intChoiceCardNo1, -StepSize, StepSize, Jog_speed, Jog_ori_speed, Jog_acc, Jog_acc)
                                ElseIf JogType = 2 And B_8102_motion_done(intChoiceAxisNo1) = 0 And B_8102_motion_done(intChoiceAxisNo2) = 0 Then
                                    Call B_8102_start_tr_move_xy(intChoiceCardNo1, -StepSize * 1000, StepSize * 1000, Jog_speed, Jog_ori_speed, Jog_acc, Jog_acc)
                                End If
                            Case 3
                                If JogType = 1 And B_8102_motion_done(intChoiceAxisNo1) = 0 And B_8102_motion_done(intChoiceAxisNo2) = 0 Then
                                    Call B_8102_start_tr_move_xy(intChoiceCardNo1, -StepSize, -StepSize, Jog_speed, Jog_ori_speed, Jog_acc, Jog_acc)
                                ElseIf JogType = 2 And B_8102_motion_done(intChoiceAxisNo1) = 0 And B_8102_motion_done(intChoiceAxisNo2) = 0 Then
                                    Call B_8102_start_tr_move_xy(intChoiceCardNo1, -StepSize * 1000, -StepSize * 1000, Jog_speed, Jog_ori_speed, Jog_acc, Jog_acc)
                                End If
                            Case 4
                                If JogType = 1 And B_8102_motion_done(intChoiceAxisNo1) = 0 And B_8102_motion_done(intChoiceAxisNo2) = 0 Then
                                    Call B_8102_start_tr_move_xy(intChoiceCardNo1, StepSize, -StepSize, Jog_speed, Jog_ori_speed, Jog_acc, Jog_acc)
                                ElseIf JogType = 2 And B_8102_motion_done(intChoiceAxisNo1) = 0 And B_8102_motion_done(intChoiceAxisNo2) = 0 Then
                                    Call B_8102_start_tr_move_xy(intChoiceCardNo1, StepSize * 1000, -StepSize * 1000, Jog_speed, Jog_ori_speed, Jog_acc, Jog_acc)
                                End If
                        End Select

                    Else
                        Select Case Jog
                            Case 5 ' X+
                                If JogType = 1 And B_8102_motion_done(intChoiceAxisNo1) = 0 And B_8102_motion_done(intChoiceAxisNo2) = 0 Then
                                    ' A step is issued again every 200 ms once both axes report 0,
                                    ' so holding the button gives a series of steps.
                                    Call B_8102_start_tr_move(intChoiceAxisNo1, StepSize, Jog_speed, Jog_ori_speed, Jog_acc, Jog_acc)
                                ElseIf JogType = 2 Then
                                    ' sv_move is issued once per hold, and the axis keeps moving
                                    ' until a mouse-up or key-up handler stops it. The X- and Y-
                                    ' cases pass negated speeds.
                                    If Is_Vmoving = False Then
                                        Call B_8102_sv_move(intChoiceAxisNo1, Jog_speed, Jog_ori_speed, Jog_acc, Jog_acc)
                                    End If
                                    Is_Vmoving = True
                                End If
                            Case 6 ' Y+
                                If JogType = 1 And B_8102_motion_done(intChoiceAxisNo1) = 0 And B_8102_motion_done(intChoiceAxisNo2) = 0 Then
                                    Call B_8102_start_tr_move(intChoiceAxisNo2, StepSize, Jog_speed, Jog_ori_speed, Jog_acc, Jog_acc)
                                ElseIf JogType = 2 Then
                                    If Is_Vmoving = False Then
                                        Call B_8102_sv_move(intChoiceAxisNo2, Jog_speed, Jog_ori_speed, Jog_acc, Jog_acc)
                                    End If
                                    Is_Vmoving = True
                                End If
                            Case 7 ' X-
                                If JogType = 1 And B_8102_motion_done(intChoiceAxisNo1) = 0 And B_8102_motion_done(intChoiceAxisNo2) = 0 Then
                                    Call B_8102_start_tr_move(intChoiceAxisNo1, -StepSize, Jog_speed, Jog_ori_speed, Jog_acc, Jog_acc)
                                ElseIf JogType = 2 Then
                                    If Is_Vmoving = False Then
                                        Call B_8102_sv_move(intChoiceAxisNo1, -Jog_speed, -Jog_ori_speed, Jog_acc, Jog_acc)
                                    End If
                                    Is_Vmoving = True
                                End If
                            Case 8 ' Y-
                                If JogType = 1 And B_8102_motion_done(intChoiceAxisNo1) = 0 And B_8102_motion_done(intChoiceAxisNo2) = 0 Then
                                    Call B_8102_start_tr_move(intChoiceAxisNo2, -StepSize, Jog_speed, Jog_ori_speed, Jog_acc, Jog_acc)
                                ElseIf JogType = 2 Then
                                    If Is_Vmoving = False Then
                                        Call B_8102_sv_move(intChoiceAxisNo2, -Jog_speed, -Jog_ori_speed, Jog_acc, Jog_acc)
                                    End If
                                    Is_Vmoving = True
                                End If
                        End Select
                    End If
                    ' The pause between repeats also sets how often a release is noticed.
                    Threading.Thread.Sleep(200)
                End While
                End If
                JogStart = False
            End If
            Threading.Thread.Sleep(100)
        Loop
    End Sub
    ''' <summary>
    ''' Background run loop. Every 100 ms, unless bolInRWData is set, it takes a RunButton request
    ''' and locks the mode, card, save and close controls. In OpMode 0 it starts a straight two-axis
    ''' move, in OpMode 1 an arc, and then it clears the request. A move is refused if either axis
    ''' does not report 0 or in_move is nonzero. In OpMode 2 a request only locks the controls
    ''' before being cleared, and Timer1 unlocks them when both axes report 0.
    ''' </summary>
    Public Sub InterThread32()

        Do

            DoEventsOnUIThread(Me)

            If bolInRWData = False Then
                ' RunButton is cleared on the failed checks below and, after a successful start,
                ' at err_exit, so each request starts at most one move.
                If RunButton = True Then

                    InterStart = True

                    Frm_Mode.Enabled = False
                    Next_Card.Enabled = False
                    Save_Config.Enabled = False
                    Close_Renamed.Enabled = False

                    If OpMode = 0 Then

                        io_sts = B_8102_motion_done(intChoiceAxisNo1)
                        If io_sts <> 0 Then
                            RunButton = False
                            GoTo err_exit
                        End If
                        io_sts = B_8102_motion_done(intChoiceAxisNo2)
                        If io_sts <> 0 Then
                            RunButton = False
                            GoTo err_exit
                        End If
                        If in_move <> 0 Then
                            MsgBox("In repreat mode moving")
                            RunButton = False
                            GoTo err_exit
                        End If

                        ' The selected card and axis point at the first axis, so the profile
                        ' lookup and the settings below use X's entries.
                        intChoiceCardNo = intChoiceCardNo1
                        intChoiceAxisNo = intChoiceAxisNo1

                        ' Profile 0 picks the T-curve call (ta or tr), and any other value picks
                        ' the S-curve call (sa or sr) with the extra VSacc and VSdec terms. Combo
                        ' index 0 picks the a form and any other index the r form.
                        If (Single_axis_move_profile(intChoiceAxisNo) = 0) Then
                            If cbo_Operation_Mode.SelectedIndex = 0 Then
                                Call B_8102_start_ta_move_xy(intChoiceCardNo, Two_axis_circular_move_end_pos1(intChoiceCardNo1), Two_axis_circular_move_end_pos2(intChoiceCardNo2), Two_axis_circular_move_speed_min(intChoiceCardNo), Two_axis_circular_move_speed_max(intChoiceCardNo), Two_axis_circular_move_time_acc(intChoiceCardNo), Two_axis_circular_move_time_dec(intChoiceCardNo))
                            Else
                                Call B_8102_start_tr_move_xy(intChoiceCardNo, Two_axis_circular_move_end_pos1(intChoiceCardNo1), Two_axis_circular_move_end_pos2(intChoiceCardNo2), Two_axis_circular_move_speed_min(intChoiceCardNo), Two_axis_circular_move_speed_max(intChoiceCardNo), Two_axis_circular_move_time_acc(intChoiceCardNo), Two_axis_circular_move_time_dec(intChoiceCardNo))
                            End If

                            ' move_direction records the sign of each end value: above 0 gives 1,
                            ' and zero or below gives -1. For example, end values 300 and 0 give 1
                            ' and -1.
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
                                Call B_8102_start_sa_move_xy(intChoiceCardNo, Two_axis_circular_move_end_pos1(intChoiceCardNo1), Two_axis_circular_move_end_pos2(intChoiceCardNo2), Two_axis_circular_move_speed_min(intChoiceCardNo), Two_axis_circular_move_speed_max(intChoiceCardNo), Two_axis_circular_move_time_acc(intChoiceCardNo), Two_axis_circular_move_time_dec(intChoiceCardNo), Two_axis_circular_move_s_vsacc(intChoiceCardNo), Two_axis_circular_move_s_vsdec(intChoiceCardNo))
                            Else
                                Call B_8102_start_sr_move_xy(intChoiceCardNo, Two_axis_circular_move_end_pos1(intChoiceCardNo1), Two_axis_circular_move_end_pos2(intChoiceCardNo2), Two_axis_circular_move_speed_min(intChoiceCardNo), Two_axis_circular_move_speed_max(intChoiceCardNo), Two_axis_circular_move_time_acc(intChoiceCardNo), Two_axis_circular_move_time_dec(intChoiceCardNo), Two_axis_circular_move_s_vsacc(intChoiceCardNo), Two_axis_circular_move_s_vsdec(intChoiceCardNo))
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
                        io_sts = B_8102_motion_done(intChoiceAxisNo1)
                        If io_sts <> 0 Then
                            RunButton = False
                            GoTo err_exit
                        End If
                        io_sts = B_8102_motion_done(intChoiceAxisNo2)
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
                        Two_axis_circular_move_center_pos2(intChoiceCardNo) = CDbl(Pos_Center_Y.Text)

                        ' srtDIR 0 is clockwise and 1 is counter-clockwise, as passed to the arc
                        ' calls.
                        If DIR_CW.Checked = True Then
                            srtDIR = 0 ' CW
                        Else
                            srtDIR = 1 ' CCW
                        End If

                        ' Same profile and combo selection as the straight move, with center, end
                        ' and direction passed to the arc call.
                        If (Single_axis_move_profile(intChoiceAxisNo) = 0) Then
                            If cbo_Operation_Mode.SelectedIndex = 0 Then
                                Call B_8102_start_ta_arc_xy(intChoiceCardNo, Two_axis_circular_move_center_pos1(intChoiceCardNo), Two_axis_circular_move_center_pos2(intChoiceCardNo), Two_axis_circular_move_end_pos1(intChoiceCardNo1), Two_axis_circular_move_end_pos2(intChoiceCardNo2), srtDIR, Two_axis_circular_move_speed_min(intChoiceCardNo), Two_axis_circular_move_speed_max(intChoiceCardNo), Two_axis_circular_move_time_acc(intChoiceCardNo), Two_axis_circular_move_time_dec(intChoiceCardNo))
                            Else
                                Call B_8102_start_tr_arc_xy(intChoiceCardNo, Two_axis_circular_move_center_pos1(intChoiceCardNo), Two_axis_circular_move_center_pos2(intChoiceCardNo), Two_axis_circular_move_end_pos1(intChoiceCardNo1), Two_axis_circular_move_end_pos2(intChoiceCardNo2), srtDIR, Two_axis_circular_move_speed_min(intChoiceCardNo), Two_axis_circular_move_speed_max(intChoiceCardNo), Two_axis_circular_move_time_acc(intChoiceCardNo), Two_axis_circular_move_time_dec(intChoiceCardNo))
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
                                Call B_8102_start_sa_arc_xy(intChoiceCardNo, Two_axis_circular_move_center_pos1(intChoiceCardNo), Two_axis_circular_move_center_pos2(intChoiceCardNo), Two_axis_circular_move_end_pos1(intChoiceCardNo1), Two_axis_circular_move_end_pos2(intChoiceCardNo2), srtDIR, Two_axis_circular_move_speed_min(intChoiceCardNo), Two_axis_circular_move_speed_max(intChoiceCardNo), _
                                                                                    Two_axis_circular_move_time_acc(intChoiceCardNo), Two_axis_circular_move_time_dec(intChoiceCardNo), Two_axis_circular_move_s_vsacc(intChoiceCardNo), Two_axis_circular_move_s_vsdec(intChoiceCardNo))
                            Else
                                Call B_8102_start_sr_arc_xy(intChoiceCardNo, Two_axis_circular_move_center_pos1(intChoiceCardNo), Two_axis_circular_move_center_pos2(intChoiceCardNo), Two_axis_circular_move_end_pos1(intChoiceCardNo1), Two_axis_circular_move_end_pos2(intChoiceCardNo2), srtDIR, Two_axis_circular_move_speed_min(intChoiceCardNo), Two_axis_circular_move_speed_max(intChoiceCardNo), _
                                                                                    Two_axis_circular_move_time_acc(intChoiceCardNo), Two_axis_circular_move_time_dec(intChoiceCardNo), Two_axis_circular_move_s_vsacc(intChoiceCardNo), Two_axis_circular_move_s_vsdec(intChoiceCardNo))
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
                    End If


' Also reached after a successful start, so InterStart and RunButton are cleared on every path.
err_exit:
                    RunButton = False
                    InterStart = False
                End If
            End If
            ' Polling interval. A run request waits up to about 100 ms before it is taken.
            Threading.Thread.Sleep(100)
        Loop
    End Sub

End Class
