
' Family 02: the PCI-8102 screens, opened as the tree opens them and driven through their own
' controls and handlers; the card stand-in (libcards.so) tells what reached the card.
Public Class Family02Tests
    Implements IDisposable

    Private Shared ReadOnly SysDir As String = StartCards()

    ' A system dir of this class's own with the marker file.
    Private Shared Function StartCards() As String
        ProgramStart.Started()
        Dim d As String = Path.Combine(Path.GetTempPath(), "nmc02" & Guid.NewGuid().ToString("N").Substring(0, 8))
        Directory.CreateDirectory(d)
        File.WriteAllText(Path.Combine(d, "8102.DLL"), "")
        Return d
    End Function

    Private ReadOnly Opened As New List(Of Form)
    Private ReadOnly Messages As New List(Of String)
    Private ReadOnly MsgCloser As New Timer With {.Interval = 30}

    ' Before each test, as MotionCreatorPro_Load does: two PCI-8102 cards detected (the shared
    ' program start of the other tests has none).
    Public Sub New()
        Environment.SetEnvironmentVariable("NMC_CARDS_8102", "2")
        WinDir = SysDir
        B_8102_initial(Total_CARDS_PCI_8102, 0)
        Total_CARDS_PCI_8102 = CARDS_Status(Total_CARDS_PCI_8102, MAX_CARDS_PCI_8102, CARDS_PCI_8102_Status)
        ' What RenewChoiceCardAxis sets for a PCI-8102 node.
        ChoiceCardType = "PCI-8102"
        intMaxChoiceCard = MAX_CARDS_PCI_8102
        intMaxChoiceAxis = 2
        intChoiceCardNo = 0
        intChoiceAxisNo = 0
        ' MsgBox is modal: the test closes each message box it raises and keeps its text.
        AddHandler MsgCloser.Tick, AddressOf CloseMessageBoxes
        MsgCloser.Start()
    End Sub

    Private Sub CloseMessageBoxes(ByVal sender As Object, ByVal e As EventArgs)
        For Each f As Form In Application.OpenForms.Cast(Of Form)().ToArray()
            If f.GetType().Name.Contains("MessageBox") Then
                Messages.Add(CStr(f.GetType().GetField("msgbox_text", BindingFlags.NonPublic Or BindingFlags.Instance)?.GetValue(f)))
                f.Close()
            End If
        Next
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        MsgCloser.Stop()
        For Each f As Form In Opened
            f.Close()
        Next
    End Sub

    Private Function Opens(Of T As Form)(ByVal f As T) As T
        Opened.Add(f)
        f.Show()
        Application.DoEvents()
        Return f
    End Function

    Private Shared Sub Tick(ByVal form As Object)
        Raise(form, "Timer1_Tick", form, EventArgs.Empty)
    End Sub

    ' Waits (pumping messages) until the stand-in has seen a call of entry for key.
    Private Shared Function Called(ByVal entry As String, ByVal key As Integer, ByVal argno As Integer) As Double
        Dim until As Date = Now.AddSeconds(10)
        Do While Double.IsNaN(nmc_get(entry, key, argno)) And Now < until
            Application.DoEvents()
            Threading.Thread.Sleep(10)
        Loop
        Return nmc_get(entry, key, argno)
    End Function

    Private Shared ReadOnly LeftClick As New MouseEventArgs(MouseButtons.Left, 1, 0, 0, 0)

    ' Each setting reaches the card, Save writes 8102.ini / 8102MC.ini, a reopened screen shows it.
    <Fact>
    Public Sub Config02_SettingsReachCard_SaveAndReload()
        Dim f = Opens(New Config02())
        f.grp_alm_logic_1.Checked = True
        f.grp_LIMIT_Logic_1.Checked = True
        f.grp_PLS_outmode_3.Checked = True
        f.set_soft_PLUS_Limit.Text = "5000"
        Assert.Equal(1.0, nmc_get("B_8102_set_alm", 0, 2))
        Assert.Equal(1.0, nmc_get("B_8102_set_limit_logic", 0, 2))
        Assert.Equal(3.0, nmc_get("B_8102_set_pls_outmode", 0, 2))
        Assert.Equal(5000.0, nmc_get("B_8102_set_soft_limit", 0, 2))
        Raise(f, "Save_Config_Click", f, EventArgs.Empty)
        Assert.Equal("1", Ini("8102.ini", "Axis0", "ALM_logic"))
        f.Close()
        Dim g = Opens(New Config02())
        Assert.True(g.grp_alm_logic_1.Checked)
        Assert.True(g.grp_PLS_outmode_3.Checked)
    End Sub

    ' Next Axis moves on; the io lamps follow the io bits set in the stand-in.
    <Fact>
    Public Sub Config02_NextAxisAndIoLamps()
        Dim f = Opens(New Config02())
        Raise(f, "Next_Axis_Click", f, EventArgs.Empty)
        Assert.Equal(1, intChoiceAxisNo)
        nmc_set_io(8102, 0, 1, &H5)
        Tick(f)
        Assert.NotEqual(0, CInt(f.DBoolean4.GetState(14)))
        Assert.Equal(0, CInt(f.DBoolean4.GetState(13)))
        Assert.NotEqual(0, CInt(f.DBoolean4.GetState(12)))
    End Sub

    ' Absolute, relative (S profile) and continuous moves, stop; the timer shows the command.
    <Fact>
    Public Sub Operate02_MovesAndStop()
        Operate02a = Opens(New Operate02())
        Dim f = Operate02a
        Dim ax As Integer = intChoiceAxisNo
        Press(f, f.DBoolean1, "DBoolean1_ButtonClick", 4, 1)          ' absolute
        f.Position1.Text = "1200"
        Press(f, f.DBoolean2, "DBoolean2_ButtonClick", 1, 1)          ' move to Position1
        Assert.Equal(1200.0, nmc_get("B_8102_start_ta_move", ax, 2))
        Press(f, f.DBoolean2, "DBoolean2_ButtonClick", 1, 0)
        Tick(f)
        Assert.Equal(1200, CInt(f.Command_Position.Text))
        f.DBoolean1.SetState(4, 0)
        Press(f, f.DBoolean1, "DBoolean1_ButtonClick", 3, 1)          ' relative
        f.grp_Single_axis_move_profile_1.Checked = True
        f.Distance.Text = "300"
        Press(f, f.DBoolean2, "DBoolean2_ButtonClick", 0, 1)          ' backward
        Assert.Equal(-300.0, nmc_get("B_8102_start_sr_move", ax, 2))
        Press(f, f.DBoolean2, "DBoolean2_ButtonClick", 0, 0)
        f.DBoolean1.SetState(3, 0)
        Press(f, f.DBoolean1, "DBoolean1_ButtonClick", 2, 1)          ' continuous
        f.grp_Single_axis_move_profile_0.Checked = True
        f.Maximum_Velocity.Text = "4000"
        Press(f, f.DBoolean2, "DBoolean2_ButtonClick", 1, 1)
        Assert.Equal(4000.0, nmc_get("B_8102_tv_move", ax, 3))
        Press(f, f.DBoolean3, "DBoolean3_ButtonClick", 0, 1)          ' stop
        Assert.False(Double.IsNaN(nmc_get("B_8102_sd_stop", ax, 2)))
    End Sub

    ' Set position; the speed profile and velocity chart windows open and close.
    <Fact>
    Public Sub Operate02_SetPosition_SpeedProfile_VelocityChart()
        Operate02a = Opens(New Operate02())
        Dim f = Operate02a
        f.Text6.Text = "750"
        Raise(f, "Set_Position_Bn_Click", f, EventArgs.Empty)
        Tick(f)
        Assert.Equal(750, CInt(f.Command_Position.Text))
        Assert.Equal(750, CInt(f.Text5_1.Text))
        Raise(f, "CMD_Speed_Profile_Click", f, EventArgs.Empty)
        Assert.True(SpeedProfile02b.DefInstance.Visible)
        Raise(f, "CMD_Speed_Profile_Click", f, EventArgs.Empty)
        Assert.Equal("Show Speed_Profile", f.CMD_Speed_Profile.Text)
        Raise(f, "CMD_Show_Vel_Click", f, EventArgs.Empty)
        Assert.True(Velocity02.DefInstance.Visible)
        Assert.Equal("Close Curve", f.CMD_Show_Vel.Text)
        Velocity02.DefInstance.Close()
    End Sub

    ' Rule: a value that is not a number is refused and the stored one is kept.
    <Fact>
    Public Sub Operate02_NonNumericPositionRefused()
        Operate02a = Opens(New Operate02())
        Dim f = Operate02a
        f.Position1.Text = "800"
        f.Position1.Text = "abc"
        Press(f, f.DBoolean1, "DBoolean1_ButtonClick", 4, 1)
        Press(f, f.DBoolean2, "DBoolean2_ButtonClick", 1, 1)
        Assert.Equal(800.0, nmc_get("B_8102_start_ta_move", intChoiceAxisNo, 2))
    End Sub

    ' An axis that 8102MC.ini holds no Home_mode or Speed_range for keeps the home mode of
    ' 8102.ini and gets the speed range 100000.
    <Fact>
    Public Sub Operate02_KeysMissingFromMCFile()
        WritePrivateProfileString("Axis1", "Home_mode", "3", WinDir & "\8102.ini")
        WritePrivateProfileString("Axis1", "Home_mode", 0, WinDir & "\8102MC.ini")
        WritePrivateProfileString("Axis1", "Speed_range", 0, WinDir & "\8102MC.ini")
        Operate02a = Opens(New Operate02())
        Assert.Equal(3.0, nmc_get("B_8102_set_home_config", 1, 2))
        Raise(Operate02a, "Save_Config_Click", Operate02a, EventArgs.Empty)
        Assert.Equal("100000", Ini("8102MC.ini", "Axis1", "Speed_range"))
    End Sub

    ' The home and pulser setup dialogs send their mode to the card.
    <Fact>
    Public Sub HomeAndPulserDialogsApplyMode()
        Operate02a = Opens(New Operate02())
        Dim h = Opens(New HomeMove02())
        Press(h, h.DBoolean1, "DBoolean1_ButtonClick", 2, 1)
        Assert.Equal(10.0, nmc_get("B_8102_set_home_config", intChoiceAxisNo, 2))    ' button 2 is mode 12 - 2
        Dim p = Opens(New MPconfig02())
        p.grp_Manual_Pulser_move_input_mode_2.Checked = True
        Assert.Equal(2.0, nmc_get("B_8102_set_pulser_iptmode", intChoiceAxisNo, 2))
    End Sub

    ' The Home Mode dialog, shown modally by Operate02 and closed with its Close
    ' button or its window's close box, does not act on its timer's tick once an axis outside 8102's
    ' arrays is selected (DB8152-ECAM's Next Card leaves -8).
    <Theory, InlineData(False), InlineData(True)>
    Public Sub HomeMove02_ClosedDialogsTimerIgnoresOtherAxes(ByVal byItsBox As Boolean)
        Operate02a = Opens(New Operate02())
        Dim f = Operate02a
        Dim h = HomeMove02.DefInstance
        For i As Short = 1 To 4
            f.DBoolean1.SetState(i, 0)
        Next
        CloseWithItsButtonOrBox(byItsBox, h, Sub() Press(f, f.DBoolean1, "DBoolean1_ButtonClick", 0, 1))   ' home: the dialog until it is shut
        intChoiceAxisNo = -8
        Tick(h)
        intChoiceAxisNo = 0                                         ' back to the selection Operate02's Closed reads
    End Sub

    ' Both axes move to their targets; repeat mode runs until stopped; plots clear.
    <Fact>
    Public Sub TwoAxisOperate02_MovesRepeatAndClear()
        twoaxisoperate02a = Opens(New twoaxisoperate02())
        Dim f = twoaxisoperate02a
        Dim ax1 As Integer = (MAX_CARDS_PCI_8102 - 1) * 2
        f.Distance1.Text = "500"
        f.Distance2.Text = "700"
        Raise(f, "cmd_GO_UP_1_Click", f, EventArgs.Empty)
        Raise(f, "cmd_GO_DOWN_2_Click", f, EventArgs.Empty)
        Assert.Equal(500.0, nmc_get("B_8102_start_tr_move", ax1, 2))
        Assert.Equal(-700.0, nmc_get("B_8102_start_tr_move", ax1 + 1, 2))
        Tick(f)
        Assert.Equal(-700, CInt(f.Command_Position_2.Text))
        f.Repeat_Mode_ON_1.Checked = True
        Raise(f, "cmd_GO_UP_1_Click", f, EventArgs.Empty)
        Dim until As Date = Now.AddSeconds(10)
        Do While nmc_get("B_8102_start_tr_move", ax1, 2) <> -500.0 And Now < until
            Threading.Thread.Sleep(10)
        Loop
        Assert.Equal(-500.0, nmc_get("B_8102_start_tr_move", ax1, 2))
        Raise(f, "cmd_STOP_1_Click", f, EventArgs.Empty)
        Assert.True(f.cmd_GO_UP_1.Enabled)
        Raise(f, "btnClearPlots_Click", f, EventArgs.Empty)
    End Sub

    ' Jog, line to a point, arc, home.
    <Fact>
    Public Sub TwoDMotion02_JogLineArcHome()
        TwoDMotion02a = Opens(New TwoDMotion02())
        Dim f = TwoDMotion02a
        Dim ax1 As Integer = (MAX_CARDS_PCI_8102 - 1) * 2
        Dim card As Integer = MAX_CARDS_PCI_8102 - 1
        Raise(f, "C_XF_MouseDown", f.C_XF, LeftClick)               ' continuous jog X+
        Assert.False(Double.IsNaN(Called("B_8102_sv_move", ax1, 2)))
        Raise(f, "C_XF_MouseUp", f.C_XF, LeftClick)
        f.O_Mode0.Checked = True                                     ' line
        f.cbo_Operation_Mode.SelectedIndex = 1
        f.Distance1.Text = "2000"
        f.Distance2.Text = "1000"
        Raise(f, "DBoolean1_MouseDownEvent", f.DBoolean1, New _DDBooleanEvents_MouseDownEvent(1, 0, 0, 0))
        Assert.Equal(1000.0, Called("B_8102_start_tr_move_xy", card, 3))
        Raise(f, "DBoolean1_MouseUpEvent", f.DBoolean1, New _DDBooleanEvents_MouseUpEvent(1, 0, 0, 0))
        f.O_Mode1.Checked = True                                     ' arc
        f.Pos_Center_X.Text = "500"
        Raise(f, "DBoolean1_MouseDownEvent", f.DBoolean1, New _DDBooleanEvents_MouseDownEvent(1, 0, 0, 0))
        Assert.Equal(500.0, Called("B_8102_start_tr_arc_xy", card, 2))
        Raise(f, "DBoolean1_MouseUpEvent", f.DBoolean1, New _DDBooleanEvents_MouseUpEvent(1, 0, 0, 0))
        f.O_Mode2.Checked = True
        f.O_Mode0.Checked = True
        Raise(f, "Home_Forward_Click", f, EventArgs.Empty)
        Assert.False(Double.IsNaN(Called("B_8102_home_move", ax1, 2)))
    End Sub

    ' In Circular mode Operation Mode names the arc's end and centre ABS or Dis, and going
    ' back to Linear names the line's values again.
    <Fact>
    Public Sub TwoD02_OperationModeNamesTheArcValues()
        TwoDMotion02a = Opens(New TwoDMotion02())
        Dim f = TwoDMotion02a
        f.O_Mode1.Checked = True
        f.cbo_Operation_Mode.SelectedIndex = 0
        Assert.Equal({"ABS EndPos X:", "ABS EndPos Y:", "ABS Center X:", "ABS Center Y:"}, {f.labDistance1.Text, f.labDistance2.Text, f.labPos_Center_X.Text, f.labPos_Center_Y.Text})
        f.O_Mode0.Checked = True
        Assert.Equal({"Position X:", "Position Y:"}, {f.labDistance1.Text, f.labDistance2.Text})
    End Sub

    ' The tree's XY-Interpolation node; line and arc moves.
    <Fact>
    Public Sub XYInterpolation02_LineAndArc()
        XYInterpolation02a = Opens(New XYInterpolation02())
        bolXYInterpolation02a = True
        Dim f = XYInterpolation02a
        f.cbo_Operation_Mode.SelectedIndex = 0
        f.cbo_Operation_Mode_1.SelectedIndex = 0
        Raise(f, "cmd_GO_UP_Click", f, EventArgs.Empty)
        Assert.False(Double.IsNaN(nmc_get("B_8102_start_ta_move_xy", intChoiceCardNo, 2)))
        Raise(f, "cmd_STOP_Click", f, EventArgs.Empty)
        f.cbo_Operation_Mode.SelectedIndex = 1
        Raise(f, "cmd_GO_UP_Click", f, EventArgs.Empty)
        Assert.False(Double.IsNaN(nmc_get("B_8102_start_ta_arc_xy", intChoiceCardNo, 2)))
        f.Close()
        Assert.False(bolXYInterpolation02a)
    End Sub

    ' Going back (GO DOWN) along a relative arc sends its centre and end negated, as the line's
    ' way back negates its distances; an empty centre box is refused with the screen's message.
    ' (On card 0: TwoDMotion02's arc test reads card 1's last arc.)
    <Fact>
    Public Sub XYInterpolation02_RelativeArcBackAndEmptyCentre()
        XYInterpolation02a = Opens(New XYInterpolation02())
        Dim f = XYInterpolation02a
        Raise(f, "Next_Card_Click", f, EventArgs.Empty)
        f.Vel_T_Curve.Checked = True
        f.cbo_Operation_Mode.SelectedIndex = 1                      ' arc
        f.cbo_Operation_Mode_1.SelectedIndex = 1                    ' relative
        f.Pos_Center_X.Text = "300"
        f.Pos_Center_Y.Text = "0"
        f.Distance1.Text = "600"
        f.Distance2.Text = "0"
        Raise(f, "cmd_GO_DOWN_Click", f, EventArgs.Empty)
        Assert.Equal(-300.0, nmc_get("B_8102_start_tr_arc_xy", intChoiceCardNo, 2))
        Assert.Equal(-600.0, nmc_get("B_8102_start_tr_arc_xy", intChoiceCardNo, 4))
        Raise(f, "cmd_STOP_Click", f, EventArgs.Empty)
        f.Pos_Center_X.Text = ""
        Messages.Clear()
        Raise(f, "cmd_GO_UP_Click", f, EventArgs.Empty)
        Assert.Contains("Float Number required ", Messages)
    End Sub

    ' The stored T-curve is shown as T when Next Card comes back to the axis.
    <Fact>
    Public Sub XYInterpolation02_NextCard_ShowsTheStoredCurve()
        XYInterpolation02a = Opens(New XYInterpolation02())
        Dim f = XYInterpolation02a
        f.Vel_T_Curve.Checked = True
        Raise(f, "Next_Card_Click", f, EventArgs.Empty)
        Raise(f, "Next_Card_Click", f, EventArgs.Empty)
        Assert.True(f.Vel_T_Curve.Checked)
        Assert.False(f.Vel_S_Curve.Checked)
    End Sub

    ' Next Card in Absolute mode pairs Y with X on the new card.
    <Fact>
    Public Sub XYInterpolation02_NextCard_PairsBothAxes()
        XYInterpolation02a = Opens(New XYInterpolation02())
        Dim f = XYInterpolation02a
        f.cbo_Operation_Mode_1.SelectedIndex = 0                   ' Absolute
        Raise(f, "Next_Card_Click", f, EventArgs.Empty)
        Assert.Equal("Axis " & (CInt(Mid(f.TextBox9.Text, 6)) + 1), f.Show_Vel_20.Text)
    End Sub
End Class
