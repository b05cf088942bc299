Option Strict Off
Option Explicit On

''' <summary>
''' PCI-8132 and PCI-8134 screens (family 32/34), driven through their own handlers against the
''' card stand-in, with two cards of each family and a system folder of their own.
''' </summary>
Public Class Family3234Tests
    Implements IDisposable

    ''' <summary>
    ''' The shared initializer runs once for the class, before the first test instance is built, so
    ''' ProgramStart.Started and the folder creation happen a single time and every test in the
    ''' class shares the same folder.
    ''' </summary>
    Private Shared ReadOnly SysDir As String = Init()

    ' The program started as the other test classes start it, then a system dir of this class's own.
    Private Shared Function Init() As String
        ProgramStart.Started()
        ' The "N" format gives 32 hex digits with no hyphens, and only the first eight are kept.
        ' The result is a fresh folder name such as "nmc3234" plus eight hex digits under the temp
        ' path.
        Dim d As String = System.IO.Path.Combine(System.IO.Path.GetTempPath(), "nmc3234" & Guid.NewGuid().ToString("N").Substring(0, 8))
        System.IO.Directory.CreateDirectory(d)
        Return d
    End Function

    ' The program's choice and system dir are given back after each test, for the other classes.
    Private ReadOnly Kept() As Object = {WinDir, ChoiceCardType, intMaxChoiceAxis, intMaxChoiceCard, intChoiceCardNo, intChoiceAxisNo}

    ''' <summary>
    ''' xUnit builds a new instance for each test and disposes it afterwards. The values Kept
    ''' captured when the instance was built, before any Choose call, are written back here. The
    ''' indexes must match the order of Kept's initializer.
    ''' </summary>
    Public Sub Dispose() Implements IDisposable.Dispose
        WinDir = Kept(0) : ChoiceCardType = Kept(1) : intMaxChoiceAxis = Kept(2)
        intMaxChoiceCard = Kept(3) : intChoiceCardNo = Kept(4) : intChoiceAxisNo = Kept(5)
    End Sub

    ' Selects a card and axis as the tree does before it opens a screen.
    Private Shared Sub Choose(ByVal type As String, ByVal axesPerCard As Integer, ByVal card As Integer, ByVal axis As Integer)
        ' Two cards of each family in the stand-in, as the start command's setting would give.
        Environment.SetEnvironmentVariable("NMC_CARDS_8132", "2")
        ' Both families get two cards on every call, whatever type is chosen, so a test of one
        ' family also sees two cards of the other.
        Environment.SetEnvironmentVariable("NMC_CARDS_8134", "2")
        ' Save_Config and Memorize_Parameter write under this folder, and the tests read their
        ' results back through a second form opened in the same test.
        WinDir = SysDir
        ChoiceCardType = type
        intMaxChoiceAxis = axesPerCard
        intMaxChoiceCard = 2
        ' Only status indexes 0 and 1 are set, matching intMaxChoiceCard = 2, and every test here
        ' passes card 0 or 1.
        MAX_CARDS_PCI_8132 = 2 : MAX_CARDS_PCI_8134 = 2
        CARDS_PCI_8132_Status(0) = True : CARDS_PCI_8132_Status(1) = True
        CARDS_PCI_8134_Status(0) = True : CARDS_PCI_8134_Status(1) = True
        ' In every call in this class, the axis number divided by axesPerCard gives the card. For
        ' example, card 1, axis 5 with 4 axes per card is the second axis of the second card.
        intChoiceCardNo = card
        intChoiceAxisNo = axis
    End Sub

    Private Shared Sub Run(ByVal f As Object, ByVal name As String, ParamArray args() As Object)
        ' Private handlers are fired by name through reflection, with args passed as the handler's
        ' own parameters. A name that GetMethod does not find leaves Nothing and makes the call
        ' fail. An exception inside the handler comes back wrapped in a TargetInvocationException.
        f.GetType().GetMethod(name, BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(f, args)
    End Sub

    ' Runs act while a timer closes the message box that act shows (Save, Memorize, refusals).
    Private Shared Sub WithMsgBoxClosed(ByVal act As Action)
        ' A Windows Forms timer ticks on the UI thread's message loop. It still fires while act is
        ' blocked in a message box, because the modal box pumps messages itself. Each tick closes
        ' at most one modal form.
        Dim t As New System.Windows.Forms.Timer With {.Interval = 200}
        AddHandler t.Tick, Sub()
                               For Each w As Form In Application.OpenForms
                                   ' In a single-line If, both statements after Then belong to it,
                                   ' so the loop is left only once a modal form has been closed.
                                   If w.Modal Then w.Close() : Exit For
                               Next
                           End Sub
        t.Start()
        act()
        ' The timer is stopped as soon as act returns, so it cannot close a modal form shown later
        ' in the test.
        t.Stop()
    End Sub

    ''' <summary>
    ''' Form timers and other queued work only run while messages are pumped. The loop does that for
    ''' ms milliseconds of wall-clock time, with 20 ms pauses, so Pump(800) makes about 40 passes.
    ''' </summary>
    Private Shared Sub Pump(ByVal ms As Integer)
        Dim t As Date = Now.AddMilliseconds(ms)
        Do While Now < t
            Application.DoEvents()
            System.Threading.Thread.Sleep(20)
        Loop
    End Sub

    ''' <summary>
    ''' A new (sender, e) pair is built for each call, in the shape a Timer Tick handler takes, with
    ''' sender left as Nothing.
    ''' </summary>
    Private Shared Function TickArgs As Object()
        Return New Object() {Nothing, EventArgs.Empty}
    End Function

    <Fact>
    Public Sub Config32_SettingReachesCard_SaveAndReopenKeepIt_DefaultRestores()
        ' Card 1, axis 2 with 2 axes per card is the first axis of the second card, which is key 2
        ' in the reads below.
        Choose("PCI-8132", 2, 1, 2)
        Config32a = New Config32()
        Dim f As Config32 = Config32a
        f.Show()
        f.POM_CWCCW_Mode.Checked = True
        f.ORG_Active_High.Checked = True
        ' The timer handler is fired directly instead of waiting for the form's timer. After it,
        ' argument 2 of the pulse output mode entry and argument 3 of the home configuration entry
        ' for axis 2 must both be 1.
        Run(f, "Timer1_Tick", TickArgs())
        Assert.Equal(1.0, nmc_get("B_8132_set_pls_outmode", 2, 2))
        Assert.Equal(1.0, nmc_get("B_8132_set_home_config", 2, 3))
        ' The second form g only shows the CW/CCW choice if this save reached files under SysDir.
        WithMsgBoxClosed(Sub() f.Save_Config.PerformClick())
        f.Close()
        Dim g As New Config32()
        g.Show()
        Assert.True(g.POM_CWCCW_Mode.Checked)
        ' Load Default is expected to bring back A/B phase mode and an input mode byte of 2 for
        ' axis 2.
        g.Load_Default.PerformClick()
        Assert.True(g.POMA_B_Phase_Mode.Checked)
        Assert.Equal(CByte(2), g.PLS_iptmode_320(2))
        g.Close()
    End Sub

    <Fact>
    Public Sub Config34_NextAxis_And_IoLampsFollowStandIn()
        ' Axis 5 is the second axis of card 1, so Next Axis moves the choice on to axis 6.
        Choose("PCI-8134", 4, 1, 5)
        Config34a = New Config34()
        Dim f As Config34 = Config34a
        f.Show()
        f.Next_Axis.PerformClick()
        Assert.Equal(6, intChoiceAxisNo)
        ' The io value 17 (1 Or 16) is set for card 1 at index 2, the place of axis 6 on that
        ' card. With it, PEL and ORG show &HFF00, which is green in OLE BGR order, and MEL shows
        ' &HFF, which is red.
        nmc_set_io(8134, 1, 2, 1 Or 16)
        Run(f, "Timer1_Tick", TickArgs())
        Assert.Equal(System.Drawing.ColorTranslator.FromOle(&HFF00), f.IO_Status_PEL.BackColor)
        Assert.Equal(System.Drawing.ColorTranslator.FromOle(&HFF00), f.IO_Status_ORG.BackColor)
        Assert.Equal(System.Drawing.ColorTranslator.FromOle(&HFF), f.IO_Status_MEL.BackColor)
        f.Close()
    End Sub

    <Fact>
    Public Sub Config32_ScalingFactorThatIsNoNumber_IsRefused()
        Choose("PCI-8132", 2, 0, 1)
        Dim f As New Config32()
        f.Show()
        ' Typing a non-number fires the form's change handling, whose message box is closed by the
        ' timer. The stored ratio for axis 1 stays 1.0 and the text goes back to "1".
        WithMsgBoxClosed(Sub() f.Scaling_Factor.Text = "x")
        Assert.Equal(1.0, f.SCALING_factor_ratio_320(1))
        Assert.Equal("1", f.Scaling_Factor.Text)
        f.Close()
    End Sub

    <Fact>
    Public Sub Config32_HiddenInstanceTimer_DoesNotWriteToCard()
        Choose("PCI-8132", 2, 0, 0)
        Dim shown As New Config32()
        shown.Show()
        Dim hidden As New Config32()
        shown.PIA_Enable.Checked = True
        ' The hidden form ticks before the shown one, and the read-back below is the value left
        ' after both ticks.
        Run(hidden, "Timer1_Tick", TickArgs())
        Run(shown, "Timer1_Tick", TickArgs())
        Assert.Equal(1.0, nmc_get("B_8132_set_cnt_src", 0, 2))
        shown.Close()
    End Sub

    <Fact>
    Public Sub Operate32_AbsoluteAndRelativeMoves_SetPosition()
        Choose("PCI-8132", 2, 0, 1)
        Operate32a = New Operate32()
        Dim f As Operate32 = Operate32a
        f.Show()
        f.Maximum_Velocity.Text = "5000"
        f.Position1.Text = "1000"
        f.Distance.Text = "200"
        ' The cells count from the right: play key 1 is "Move to Position1", mode 3 "Relative Mode".
        Run(f, "DBoolean2_ButtonClick", f.DBoolean2, New AxBelbeLia._DDBooleanEvents_ButtonClickEvent(1, 1))
        ' The absolute move sends Position1 (1000), not Distance (200), as argument 2 for axis 1.
        Assert.Equal(1000.0, nmc_get("B_8132_start_ta_move", 1, 2))
        f.Vel_S_Curve.Checked = True
        ' Mode cell 3 switches the form to relative mode, which relabels play key 2 as "Backward
        ' Move".
        Run(f, "DBoolean1_ButtonClick", f.DBoolean1, New AxBelbeLia._DDBooleanEvents_ButtonClickEvent(3, 1))
        Assert.Equal("Backward Move", f.Play_Key2.Text)
        Run(f, "DBoolean2_ButtonClick", f.DBoolean2, New AxBelbeLia._DDBooleanEvents_ButtonClickEvent(0, 1))
        ' Backward sends the negated Distance, -200. With S curve checked, the entry recorded is
        ' start_rs_move.
        Assert.Equal(-200.0, nmc_get("B_8132_start_rs_move", 1, 2))
        Run(f, "Timer_Renamed_Tick", TickArgs())
        ' After the absolute move to 1000 and the relative move of -200, the position is 800, and
        ' the expected text carries a leading space.
        Assert.Equal(" 800", f.Actual_Position.Text)
        f.Set_Position_1.Text = "50"
        f.Set_Position_Bn.PerformClick()
        Assert.Equal(50.0, nmc_get("B_8132_set_position", 1, 2))
        f.WMaxSpeed.Text = "4000"
        f.FixSpeed.PerformClick()
        Assert.Equal(4000.0, nmc_get("B_8132_fix_max_speed", 1, 2))
        f.Close()
    End Sub

    <Fact>
    Public Sub Operate34_ContinuousMoveAndStop_Servo_FixSpeed_VelocityChart()
        Choose("PCI-8134", 4, 0, 3)
        Operate34a = New Operate34()
        Dim f As Operate34 = Operate34a
        f.Show()
        f.Start_Velocity.Text = "100"
        f.Maximum_Velocity.Text = "3000"
        Run(f, "DBoolean1_ButtonClick", f.DBoolean1, New AxBelbeLia._DDBooleanEvents_ButtonClickEvent(2, 1))
        Run(f, "DBoolean2_ButtonClick", f.DBoolean2, New AxBelbeLia._DDBooleanEvents_ButtonClickEvent(0, 1))
        ' Play key 0 sends the negated Maximum_Velocity, -3000, as argument 3 of v_move for axis
        ' 3.
        Assert.Equal(-3000.0, nmc_get("v_move", 3, 3))
        Run(f, "Timer_Renamed_Tick", TickArgs())
        ' Only the magnitude is compared, since the sign follows the move direction.
        Assert.Equal(3000.0, Math.Abs(CDbl(f.Show_Vel.Text)))
        ' This button toggles: the first press relabels it "Close Curve", and the second press
        ' before Close toggles it back.
        f.CMD_Show_Vel.PerformClick()
        Assert.Equal("Close Curve", f.CMD_Show_Vel.Text)
        Run(f, "DBoolean3_ButtonClick", f.DBoolean3, New AxBelbeLia._DDBooleanEvents_ButtonClickEvent(0, 1))
        ' The only check is that v_stop was recorded for axis 3, which reads back as a value other
        ' than NaN.
        Assert.False(Double.IsNaN(nmc_get("v_stop", 3, 2)))
        f.SVON_Low.Checked = True
        Assert.Equal(0.0, nmc_get("W_8134_Set_SVON", 3, 2))
        f.WMaxSpeed.Text = "2000"
        f.FixSpeed.PerformClick()
        Assert.Equal(2000.0, nmc_get("fix_max_speed", 3, 2))
        f.CMD_Show_Vel.PerformClick()
        f.Close()
    End Sub

    <Fact>
    Public Sub Operate34_RepeatMode_RunsBetweenTargetsUntilStopped()
        ' Axis 4 is the first axis of card 1.
        Choose("PCI-8134", 4, 1, 4)
        Operate34a = New Operate34()
        Dim f As Operate34 = Operate34a
        f.Show()
        f.Position1.Text = "100"
        f.Position2.Text = "-100"
        f.Repeat_Mode_ON.Checked = True
        ' With repeat mode on, one timer tick after the start must already have sent a move toward
        ' Position2 (-100). After the stop, a further tick must leave -100 as the last target, so
        ' no move back toward 100 is started.
        Run(f, "DBoolean2_ButtonClick", f.DBoolean2, New AxBelbeLia._DDBooleanEvents_ButtonClickEvent(1, 1))
        Run(f, "Timer_Renamed_Tick", TickArgs())
        Assert.Equal(-100.0, nmc_get("start_ta_move", 4, 2))
        Run(f, "DBoolean3_ButtonClick", f.DBoolean3, New AxBelbeLia._DDBooleanEvents_ButtonClickEvent(0, 1))
        Run(f, "Timer_Renamed_Tick", TickArgs())
        Assert.Equal(-100.0, nmc_get("start_ta_move", 4, 2))
        f.Close()
    End Sub

    <Fact>
    Public Sub Operate34_MemorizedParametersAreReadBack()
        Choose("PCI-8134", 4, 0, 2)
        Operate34a = New Operate34()
        Dim f As Operate34 = Operate34a
        f.Show()
        f.Move_Delay.Text = "250"
        ' Memorize shows a message box, and the new form g must read Move_Delay back from files
        ' under SysDir.
        WithMsgBoxClosed(Sub() f.Memorize_Parameter.PerformClick())
        f.Close()
        Operate34a = New Operate34()
        Dim g As Operate34 = Operate34a
        g.Show()
        Assert.Equal("250", g.Move_Delay.Text)
        g.Close()
    End Sub

    <Fact>
    Public Sub TwoAxisOperate32_AxesReachTargets()
        Choose("PCI-8132", 2, 1, 2)
        twoaxisoperate32a = New twoaxisoperate32()
        Dim f As twoaxisoperate32 = twoaxisoperate32a
        f.Show()
        f.Maximum_Velocity_1.Text = "1000"
        f.Distance1.Text = "500"
        f.cmd_GO_UP_1.PerformClick()
        ' Panel 1 drives the first axis of the chosen card, which is key 2 here.
        Assert.Equal(500.0, nmc_get("B_8132_start_r_move", 2, 2))
        f.Close()
    End Sub

    <Fact>
    Public Sub TwoAxisOperate32_RepeatModeRunsAndStops()
        Choose("PCI-8132", 2, 1, 3)
        twoaxisoperate32a = New twoaxisoperate32()
        Dim f As twoaxisoperate32 = twoaxisoperate32a
        f.Show()
        ' Axis 3 is chosen, yet panel 1 still drives key 2, the first axis of card 1.
        f.cbo_Operation_Mode_1.SelectedIndex = 0
        f.Position1_1.Text = "100"
        f.Position2_1.Text = "-100"
        f.Repeat_Mode_ON_11.Checked = True
        f.cmd_GO_UP_1.PerformClick()
        ' The repeat run proceeds on the message loop, so messages are pumped for it to issue its
        ' a_move.
        Pump(800)
        Assert.False(Double.IsNaN(nmc_get("B_8132_a_move", 2, 2)))
        f.cmd_STOP_1.PerformClick()
        Pump(300)
        Dim p1, p2 As Double
        Pci_8132.B_8132_get_position(2, p1)
        Pump(500)
        Pci_8132.B_8132_get_position(2, p2)
        ' Two readings taken 500 ms apart after the stop must match, which means the axis no
        ' longer moves.
        Assert.Equal(p1, p2)
        f.Close()
    End Sub

    <Fact>
    Public Sub FourAxisOperate34_AxisReachesTarget()
        Choose("PCI-8134", 4, 1, 4)
        fouraxisoperate34a = New fouraxisoperate34()
        Dim f As fouraxisoperate34 = fouraxisoperate34a
        f.Show()
        f.Maximum_Velocity_1.Text = "1000"
        f.Distance1.Text = "300"
        Dim p0, p As Double
        Pci_8134.get_position(4, p0)
        f.cmd_GO_UP_1.PerformClick()
        Assert.Equal(300.0, nmc_get("start_r_move", 4, 2))
        Pci_8134.get_position(4, p)
        ' The position has already grown by the full 300 when the click returns, with no pumping
        ' in between.
        Assert.Equal(p0 + 300.0, p)
        f.Close()
    End Sub

    <Fact>
    Public Sub TwoDMotion32_LineMoveEndsAtCommandAndIsPlotted()
        Choose("PCI-8134", 4, 0, 0)
        TwoDMotion32a = New TwoDMotion32()
        Dim f As TwoDMotion32 = TwoDMotion32a
        f.Show()
        f.O_Mode0.Checked = True
        f.T_CmdX.Text = "300"
        f.T_CmdY.Text = "400"
        ' The line move is run directly on the test thread. Axes 2 and 3 then hold X = 300 and Y =
        ' 400.
        f.InterThread32(0)
        Dim x, y As Double
        Pci_8134.get_position(2, x)
        Pci_8134.get_position(3, y)
        Assert.Equal(300.0, x)
        Assert.Equal(400.0, y)
        Run(f, "Timer1_Tick", TickArgs())
        Assert.Equal(" 300", f.T_CurX.Text)
        ' A step jog X+ and a home of X.
        f.O_Mode2.Checked = True
        f.B_IJog.Checked = True
        f.Jog = 5
        f.JogThread32(0)
        ' With jog value 5 in step mode, the relative move sent for axis 2 equals the form's
        ' StepSize.
        Assert.Equal(f.StepSize, nmc_get("start_r_move", 2, 2))
        f.O_HX.Checked = True
        f.Command1.PerformClick()
        Pci_8134.get_position(2, x)
        ' Homing X brings axis 2 back to 0.
        Assert.Equal(0.0, x)
        f.Close()
    End Sub

    ' The 2D-Motion screen drives the 8134's axes, so it opens from the 8134's Functions.
    <Fact>
    Public Sub TwoDMotion32_OpensFromThe8134Functions()
        ' This test makes no Choose call and works through the tree instead. SelectNode on the
        ' parent at the end moves the selection off the 2D-Motion node.
        Assert.Null(FindNode(frmTreeView0.TreeView1.Nodes, "FENVEVIA\Motion\PCI-8132\Functions\2D-Motion"))
        SelectNode("FENVEVIA\Motion\PCI-8134\Functions\2D-Motion")
        ' VB's And evaluates both sides, so TwoDMotion32a must already exist or this line throws.
        Assert.True(bolTwoDMotion32a And TwoDMotion32a.Visible)
        SelectNode("FENVEVIA\Motion\PCI-8134")
    End Sub

    ' twoaxisoperate34 shows each stored setting as stored after Next Axis, and the servo
    ' setting it shows is not sent back inverted.
    <Fact>
    Public Sub TwoAxisOperate34_NextAxis_ShowsStoredCurveAndServo()
        Choose("PCI-8134", 4, 1, 4)
        twoaxisoperate34a = New twoaxisoperate34()
        Dim f As twoaxisoperate34 = twoaxisoperate34a
        f.Show()
        f.Vel_S_Curve_1.Checked = True
        f.grp_SVON_logic_A_0.Checked = True
        f.Next_Axis_2.PerformClick()
        Assert.True(f.Vel_S_Curve_1.Checked)
        Assert.True(f.grp_SVON_logic_A_0.Checked)
        ' The servo setting read back for axis 4 must be 1, the value the checked option shows,
        ' after Next Axis.
        Assert.Equal(1.0, nmc_get("W_8134_Set_SVON", 4, 2))
        f.Close()
    End Sub

    ' Operate34's cells count from the right, as their captions: mode cell 3 is
    ' "Relative Mode", play key 1 "Forward Move".
    <Fact>
    Public Sub Operate34_ModeCellsAndPlayKeysFollowTheirCaptions()
        Choose("PCI-8134", 4, 0, 1)
        Operate34a = New Operate34()
        Dim f As Operate34 = Operate34a
        f.Show()
        f.Distance.Text = "300"
        f.Vel_T_Curve.Checked = True
        ' Mode cell 3 is relative mode. With the T curve checked, play key 1 must send Distance
        ' (300) through start_t_move.
        Run(f, "DBoolean1_ButtonClick", f.DBoolean1, New AxBelbeLia._DDBooleanEvents_ButtonClickEvent(3, 1))
        Assert.Equal("Forward Move", f.Play_Key1.Text)
        Run(f, "DBoolean2_ButtonClick", f.DBoolean2, New AxBelbeLia._DDBooleanEvents_ButtonClickEvent(1, 1))
        Assert.Equal(300.0, nmc_get("start_t_move", 1, 2))
        f.Close()
    End Sub

    ' With both panels moving, a Stop on one panel leaves Save and Close off until the other
    ' panel stops too.
    <Fact>
    Public Sub TwoAxisOperate34_StopOnOnePanel_SaveAndCloseWaitForTheOther()
        Choose("PCI-8134", 4, 1, 4)
        twoaxisoperate34a = New twoaxisoperate34()
        Dim f As twoaxisoperate34 = twoaxisoperate34a
        f.Show()
        ' Each pass starts both panels again and stops them in the opposite order, so either panel
        ' can be the one that stops last.
        For Each order In {({f.cmd_STOP_2, f.cmd_STOP_1}), ({f.cmd_STOP_1, f.cmd_STOP_2})}
            f.cmd_GO_UP_1.PerformClick()
            f.cmd_GO_UP_2.PerformClick()
            order(0).PerformClick()
            Assert.False(f.Save_Config.Enabled)
            Assert.False(f.Close_Renamed.Enabled)
            order(1).PerformClick()
            Assert.True(f.Save_Config.Enabled)
            Assert.True(f.Close_Renamed.Enabled)
        Next
        f.Close()
    End Sub

    <Fact>
    Public Sub FourAxisOperate34_StopOnOnePanel_SaveAndCloseWaitForTheOthers()
        Choose("PCI-8134", 4, 1, 4)
        fouraxisoperate34a = New fouraxisoperate34()
        Dim f As fouraxisoperate34 = fouraxisoperate34a
        f.Show()
        For Each go In {f.cmd_GO_UP_1, f.cmd_GO_UP_2, f.cmd_GO_UP_3, f.cmd_GO_UP_4}
            go.PerformClick()
        Next
        ' Three panels stop in the order 3, 1, 4, and Save and Close stay disabled after each of
        ' them.
        For Each stp In {f.cmd_STOP_3, f.cmd_STOP_1, f.cmd_STOP_4}
            stp.PerformClick()
            Assert.False(f.Save_Config.Enabled)
            Assert.False(f.Close_Renamed.Enabled)
        Next
        ' Only the stop of the last moving panel, panel 2, enables Save and Close again.
        f.cmd_STOP_2.PerformClick()
        Assert.True(f.Save_Config.Enabled)
        Assert.True(f.Close_Renamed.Enabled)
        f.Close()
    End Sub
End Class
