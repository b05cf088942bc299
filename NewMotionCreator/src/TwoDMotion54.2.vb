' Runs a two-axis jog and homing panel for a PCI_8154 motion card. It picks two axes on the last
' card and lets the user jog them by buttons or keys, home one of them, stop both and edit speed
' and acceleration values. Handlers mostly write shared variables such as Jog, JogType, OpMode,
' HomeSel, RunButton and StopButton, or call the card's stop, home and position functions
' directly. Load sets the axes, fills the parameter boxes under para_flag, applies jog-mode
' defaults and starts two threads; only then does it set IsLoaded, which gates most input
' handlers. Closing stops both axes, aborts the threads and clears the flags.
Option Strict Off
Option Explicit On
Imports VB = Microsoft.VisualBasic
Imports Microsoft.VisualBasic.Compatibility

Partial Friend Class TwoDMotion54
    Inherits System.Windows.Forms.Form
#Region "Windows Form Designer generated code "
    ''' <summary>
    ''' Returns one shared form instance, creating a new one when none exists or the stored one was
    ''' disposed. m_InitializingDefInstance is True only while that constructor runs. Assigning
    ''' replaces the stored instance and does nothing to the old one.
    ''' </summary>
    Public Shared Property DefInstance() As TwoDMotion54
        Get
            If (m_vb6FormDefInstance Is Nothing) OrElse (m_vb6FormDefInstance.IsDisposed) Then
                m_InitializingDefInstance = True
                m_vb6FormDefInstance = New TwoDMotion54
                m_InitializingDefInstance = False
            End If
            DefInstance = m_vb6FormDefInstance
        End Get
        Set(ByVal Value As TwoDMotion54)
            m_vb6FormDefInstance = Value
        End Set
    End Property
    Public Property IsLoaded() As Boolean
        Get
            Return m_IsLoaded
        End Get
        Set(ByVal Value As Boolean)
            m_IsLoaded = Value
        End Set
    End Property
#End Region

    ''' <summary>
    ''' Selects continuous jog (JogType 2). The mouse-up and key-up handlers issue a slow-down stop
    ''' only in this type, and the step box is disabled.
    ''' </summary>
    Private Sub B_CJog_CheckedChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles B_CJog.CheckedChanged
        If eventSender.Checked Then
            JogType = 2
            T_Step.Enabled = False
        End If
    End Sub

    ''' <summary>
    ''' Selects incremental jog (JogType 1). T_Step is enabled so StepSize can be edited, and
    ''' releasing a jog button or key sends no stop.
    ''' </summary>
    Private Sub B_IJog_CheckedChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles B_IJog.CheckedChanged
        If eventSender.Checked Then
            JogType = 1
            T_Step.Enabled = True
        End If
    End Sub


    ''' <summary>
    ''' Zeroes the position counters of both axes and restarts the plot by resetting PPdataCount and
    ''' clearing the scope. This handler is not gated by IsLoaded.
    ''' </summary>
    Private Sub C_Clear_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles C_Clear.Click

        PCI_8154.B_8154_set_position(intChoiceAxisNo1, 0)
        PCI_8154.B_8154_set_position(intChoiceAxisNo2, 0)
        PPdataCount = 0
        Scope.ClearPlots()
    End Sub

    Private Sub Home_Forward_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Home_Forward.Click
        ' IsLoaded works as an "active" flag here. It only becomes True at the end of Load
        ' and goes False on close, so clicks and text changes during setup or teardown are
        ' ignored.
        If Not DefInstance.IsLoaded Then Exit Sub
        ' HomeSel is 0 or 1, so homing targets axis1 or axis1 + 1, which is intChoiceAxisNo2 as
        ' set in Load. A home move is sent only while motion_done returns 0 for that axis.
        If PCI_8154.B_8154_motion_done(intChoiceAxisNo1 + HomeSel) = 0 Then
            ' Abs makes both speeds positive for the forward direction whatever their stored sign;
            ' for example, -200 and 1000 become 200 and 1000.
            PCI_8154.B_8154_home_move(intChoiceAxisNo1 + HomeSel, System.Math.Abs(Two_axis_circular_move_speed_min(intChoiceCardNo1)), System.Math.Abs(Two_axis_circular_move_speed_max(intChoiceCardNo1)), Two_axis_circular_move_time_acc(intChoiceCardNo1))
        End If
    End Sub

    Private Sub Home_Backward_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Home_Backward.Click
        If Not DefInstance.IsLoaded Then Exit Sub
        If PCI_8154.B_8154_motion_done(intChoiceAxisNo1 + HomeSel) = 0 Then
            ' Makes the same call with both speeds negated, so direction is carried only by the
            ' sign: 200 and 1000 become -200 and -1000. The acceleration time is passed unchanged.
            PCI_8154.B_8154_home_move(intChoiceAxisNo1 + HomeSel, -System.Math.Abs(Two_axis_circular_move_speed_min(intChoiceCardNo1)), -System.Math.Abs(Two_axis_circular_move_speed_max(intChoiceCardNo1)), Two_axis_circular_move_time_acc(intChoiceCardNo1))
        End If
    End Sub

    ''' <summary>
    ''' Start button latch: the position at the press is stored in StartX and StartY, and RunButton
    ''' is set only if both axes return motion_done 0. RunButton stays True until mouse-up, so
    ''' further presses while it is set change nothing.
    ''' </summary>
    Private Sub DBoolean1_MouseDownEvent(ByVal sender As Object, ByVal e As AxBelbeLia._DDBooleanEvents_MouseDownEvent) Handles DBoolean1.MouseDownEvent

        If RunButton = False Then
            StartX = CurPosX
            StartY = CurPosY

            If OpMode < 2 Then
            End If

            If (PCI_8154.B_8154_motion_done(intChoiceAxisNo1) = 0 And PCI_8154.B_8154_motion_done(intChoiceAxisNo2) = 0) Then
                RunButton = True
            End If
            ' Shows the pressed state, which mouse-up resets to state 0.
            DBoolean1.SetState(0, -1)
        End If

    End Sub

    Private Sub DBoolean1_MouseUpEvent(ByVal sender As Object, ByVal e As AxBelbeLia._DDBooleanEvents_MouseUpEvent) Handles DBoolean1.MouseUpEvent

        ' Releasing always clears RunButton, whether or not the press had set it.
        RunButton = False
        DBoolean1.SetState(0, 0)

    End Sub

    ''' <summary>
    ''' Stop button: Jog is cleared first so no jog request remains. Each axis then gets an
    ''' emergency stop when motion_done returns 10 and a slow-down stop otherwise. StopButton blocks
    ''' repeat stops until mouse-up clears it.
    ''' </summary>
    Private Sub DBoolean2_MouseDownEvent(ByVal sender As Object, ByVal e As AxBelbeLia._DDBooleanEvents_MouseDownEvent) Handles DBoolean2.MouseDownEvent

        If StopButton = False Then
            Jog = 0

            If PCI_8154.B_8154_motion_done(intChoiceAxisNo1) = 10 Then
                Call PCI_8154.B_8154_emg_stop(intChoiceAxisNo1)
            Else
                ' The deceleration time is read from T_Tdec at the moment of the press; CDbl
                ' raises an exception if that text is not numeric, for example "" or "abc".
                Call PCI_8154.B_8154_sd_stop(intChoiceAxisNo1, CDbl(T_Tdec.Text))
            End If

            If PCI_8154.B_8154_motion_done(intChoiceAxisNo2) = 10 Then
                Call PCI_8154.B_8154_emg_stop(intChoiceAxisNo2)
            Else
                Call PCI_8154.B_8154_sd_stop(intChoiceAxisNo2, CDbl(T_Tdec.Text))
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

        ' Both axes are on the last card and are numbered four per card by this formula. With
        ' MAX_CARDS_PCI_8154 = 2, that gives card 1 and axes 4 and 5. They are set before
        ' Load_Config54 and DisplayData run.
        intChoiceCardNo1 = [Global].MAX_CARDS_PCI_8154 - 1
        intChoiceAxisNo1 = ([Global].MAX_CARDS_PCI_8154 - 1) * 4
        intChoiceCardNo2 = [Global].MAX_CARDS_PCI_8154 - 1
        intChoiceAxisNo2 = ([Global].MAX_CARDS_PCI_8154 - 1) * 4 + 1
        Load_Config54()

        ' para_flag = 1 makes the speed and acceleration TextChanged handlers return early while
        ' DisplayData and Button1_Click fill the boxes. It goes back to 0 once filling is done.
        ' bolInRWData is held True only around Button1_Click.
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

        ' Starts in jog mode (OpMode 2) with the same frame layout that O_Mode2 applies. Page
        ' starts at 0 for the tab toggle.
        StepSize = 5
        Page = 0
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
        ' Index 1 makes modes 0 and 1, when selected later, use the distance labels rather than
        ' the absolute-position ones.
        cbo_Operation_Mode.SelectedIndex = 1
        Frm_Operation_Mode.Enabled = False

        HomeSel = 0
        CmdX = CDbl(T_CmdX.Text)
        CmdY = CDbl(T_CmdX.Text)

        StopButton = False
        RunButton = False
        InterStart = False
        ' Continuous jog is the default type, so releasing a jog button or key sends a slow-down
        ' stop.
        JogType = 2


        ' CmdX and CmdY are taken from their boxes here, and after that the TextChanged handlers
        ' keep them in step.
        CmdX = CDbl(T_CmdX.Text)
        CmdY = CDbl(T_CmdY.Text)

        ' Both threads start before IsLoaded is set, so they are already running while the gated
        ' handlers still ignore input.
        Thread_InterThread32.Start()
        Thread_JogThread32.Start()

        ' Set last, so every handler gated on IsLoaded stays inert until the defaults above
        ' are in place.
        DefInstance.IsLoaded = True
    End Sub


    'UPGRADE_WARNING: 事件 JogWindow.Closed 可能會在表單終止時觸發。 ---- 建議的佈局模式: ---- "表單事件範例的 ""Closing"" 及 "Unload"
    Private Sub JogWindow_Closed(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Me.Closed

        ' Both axes get a 0.1 slow-down stop before the threads are aborted. Thread.Abort raises
        ' ThreadAbortException inside each thread.
        Call PCI_8154.B_8154_sd_stop(intChoiceAxisNo1, 0.1)
        Call PCI_8154.B_8154_sd_stop(intChoiceAxisNo2, 0.1)
        Thread_InterThread32.Abort()
        Thread_JogThread32.Abort()
        ' Clearing bolTwoDMotion54a and IsLoaded here also covers closing by the window's own
        ' close box, which bypasses Close_Renamed.
        [Global].bolTwoDMotion54a = False
        DefInstance.IsLoaded = False
    End Sub

    ''' <summary>
    ''' Chooses the homing axis: 0 for axis1, 1 for the next axis number. Only the newly checked
    ''' option acts; uncheck events change nothing.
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
    ''' Mode 0 enables the homing, velocity profile and distance frames and disables the jog
    ''' controls. Combo index 0 labels the inputs as positions, and any other index labels them as
    ''' distances. The labels are set only here, when the radio becomes checked.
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
    ''' Mode 1 also enables the direction and center frames. Combo index 0 gives the ABS labels and
    ''' any other index gives the Dis labels. Like the other mode handlers, this one is not gated by
    ''' IsLoaded.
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
    ''' Mode 2 is jog mode, and this layout matches the one Load applies.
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

    Private Sub SSTab1_SelectedIndexChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles SSTab1.SelectedIndexChanged
        If Not DefInstance.IsLoaded Then Exit Sub
        Static l As Integer = SSTab1.SelectedIndex


        ' Page flips between 0 and 1 on every selection change instead of being read from
        ' SelectedIndex. It therefore follows the tab only while switches alternate between two
        ' tabs, starting from Page 0.
        If Page = 0 Then
            Page = 1
        Else
            Page = 0
        End If
        l = SSTab1.SelectedIndex

    End Sub


    ''' <summary>
    ''' Clears the global flag and IsLoaded before Close, so the IsLoaded-gated handlers ignore
    ''' input at once. The Closed handler then stops the axes and aborts the threads.
    ''' </summary>
    Private Sub Close_Renamed_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Close_Renamed.Click
        [Global].bolTwoDMotion54a = False
        DefInstance.IsLoaded = False
        Me.Close()

    End Sub


    ''' <summary>
    ''' The mouse jog buttons set the same Jog codes as keys, and only in OpMode 2: C_XB gives 7
    ''' (A), C_XF 5 (D), C_YB 8 (X) and C_YF 6 (W). A right click also opens help text for the
    ''' control and, in mode 2, still sets the code.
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
    ''' Release clears Jog for every jog type, but only continuous jog sends a 0.1 slow-down stop to
    ''' intChoiceAxisNo1.
    ''' </summary>
    Private Sub C_XF_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles C_XF.MouseUp

        Jog = 0

        If JogType = 2 Then
            Call PCI_8154.B_8154_sd_stop(intChoiceAxisNo1, 0.1)
        End If
    End Sub


    ''' <summary>
    ''' Y-direction buttons stop intChoiceAxisNo2 on release in continuous jog.
    ''' </summary>
    Private Sub C_YF_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles C_YF.MouseUp

        Jog = 0

        If JogType = 2 Then
            Call PCI_8154.B_8154_sd_stop(intChoiceAxisNo2, 0.1)
        End If
    End Sub


    Private Sub C_XB_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles C_XB.MouseUp

        Jog = 0

        If JogType = 2 Then
            Call PCI_8154.B_8154_sd_stop(intChoiceAxisNo1, 0.1)
        End If
    End Sub


    Private Sub C_YB_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles C_YB.MouseUp

        Jog = 0

        If JogType = 2 Then
            Call PCI_8154.B_8154_sd_stop(intChoiceAxisNo2, 0.1)
        End If

    End Sub


    Private Sub JogWindow_KeyDown(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown

        ' Jog is cleared first, so each key press replaces the current code. An unmapped key, or
        ' any key outside OpMode 2, leaves Jog at 0.
        Jog = 0

        If OpMode = 2 AndAlso Jog = 0 Then
            ' Codes 1 to 4 (E, Q, Z, C) involve both axes, since KeyUp stops both for them. D and
            ' A (5, 7) use intChoiceAxisNo1, and W and X (6, 8) use intChoiceAxisNo2.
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


    Private Sub JogWindow_KeyUp(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyEventArgs) Handles Me.KeyUp

        ' Acts only if a jog code is set, and any key release clears it, even a key other than the
        ' one pressed. In continuous jog the released key picks which axes get a 0.1 slow-down
        ' stop.
        If Jog <> 0 Then
            Jog = 0
            If JogType = 2 Then
                Select Case eventArgs.KeyCode
                    Case System.Windows.Forms.Keys.E
                        Call PCI_8154.B_8154_sd_stop(intChoiceAxisNo1, 0.1)
                        Call PCI_8154.B_8154_sd_stop(intChoiceAxisNo2, 0.1)

                    Case System.Windows.Forms.Keys.Q
                        Call PCI_8154.B_8154_sd_stop(intChoiceAxisNo1, 0.1)
                        Call PCI_8154.B_8154_sd_stop(intChoiceAxisNo2, 0.1)

                    Case System.Windows.Forms.Keys.Z
                        Call PCI_8154.B_8154_sd_stop(intChoiceAxisNo1, 0.1)
                        Call PCI_8154.B_8154_sd_stop(intChoiceAxisNo2, 0.1)

                    Case System.Windows.Forms.Keys.C
                        Call PCI_8154.B_8154_sd_stop(intChoiceAxisNo1, 0.1)
                        Call PCI_8154.B_8154_sd_stop(intChoiceAxisNo2, 0.1)

                    Case System.Windows.Forms.Keys.D
                        Call PCI_8154.B_8154_sd_stop(intChoiceAxisNo1, 0.1)
                    Case System.Windows.Forms.Keys.W
                        Call PCI_8154.B_8154_sd_stop(intChoiceAxisNo2, 0.1)
                    Case System.Windows.Forms.Keys.A
                        Call PCI_8154.B_8154_sd_stop(intChoiceAxisNo1, 0.1)

                    Case System.Windows.Forms.Keys.X
                        Call PCI_8154.B_8154_sd_stop(intChoiceAxisNo2, 0.1)

                End Select
            End If
        End If

    End Sub


    Private Sub T_CmdX_TextChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles T_CmdX.TextChanged
        ' Non-numeric or empty text keeps the previous CmdX. This handler is not gated by
        ' IsLoaded, so it also runs while the form loads.
        If VB.IsNumeric(T_CmdX.Text) = True Then
            CmdX = CDbl(T_CmdX.Text)
        End If
    End Sub


    Private Sub T_CmdY_TextChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles T_CmdY.TextChanged

        ' Same rule for CmdY: only numeric text replaces the stored value.
        If VB.IsNumeric(T_CmdY.Text) = True Then
            CmdY = CDbl(T_CmdY.Text)
        End If
    End Sub


    ''' <summary>
    ''' Stores the maximum speed for card intChoiceCardNo1. Non-numeric text, including an empty
    ''' box, is replaced by the stored value. That replacement raises TextChanged again with numeric
    ''' text, which stores the same value. Any runtime error jumps to L0 and shows the message.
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
    ''' Has no para_flag check. Non-numeric text is replaced by the current StepSize; with the load
    ''' default, typing "abc" turns back to "5".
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
    ''' Stores the start speed with the same pattern. This is the minimum speed the home buttons
    ''' pass, after Abs or negation.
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
    ''' Stores the acceleration time with the same pattern. The home buttons pass this value as the
    ''' last home_move argument.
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


End Class
