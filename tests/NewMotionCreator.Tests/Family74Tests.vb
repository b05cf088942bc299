' Family 74: the PCI-8174 screens, opened as the tree opens them and driven through their own
' controls and handlers; the card stand-in (libcards.so) tells what reached the card.
Public Class Family74Tests
    Implements IDisposable

    Private Shared ReadOnly SysDir As String = StartCards()

    ' A system dir of this class's own with the marker file.
    Private Shared Function StartCards() As String
        ProgramStart.Started()
        Dim d As String = Path.Combine(Path.GetTempPath(), "nmc74" & Guid.NewGuid().ToString("N").Substring(0, 8))
        Directory.CreateDirectory(d)
        File.WriteAllText(Path.Combine(d, "8174.DLL"), "")
        Return d
    End Function

    Private ReadOnly Opened As New List(Of Form)
    Private ReadOnly MsgCloser As New Timer With {.Interval = 30}

    ' Before each test, as MotionCreatorPro_Load does: two PCI-8174 cards detected.
    Public Sub New()
        Environment.SetEnvironmentVariable("NMC_CARDS_8174", "2")
        WinDir = SysDir
        B_8174_initial(Total_CARDS_PCI_8174, 0, 0)
        Total_CARDS_PCI_8174 = CARDS_Status(Total_CARDS_PCI_8174, MAX_CARDS_PCI_8174, CARDS_PCI_8174_Status)
        ' What RenewChoiceCardAxis sets for an axis node of the second PCI-8174 card.
        ChoiceCardType = "PCI-8174"
        intMaxChoiceCard = MAX_CARDS_PCI_8174
        intMaxChoiceAxis = 4
        intChoiceCardNo = 1
        intChoiceAxisNo = 4
        AddHandler MsgCloser.Tick, AddressOf CloseMessageBoxes
        MsgCloser.Start()
    End Sub

    Private Sub CloseMessageBoxes(ByVal sender As Object, ByVal e As EventArgs)
        For Each f As Form In Application.OpenForms.Cast(Of Form)().ToArray()
            If f.GetType().Name.Contains("MessageBox") Then f.Close()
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

    ' The points the XY graph stand-in was handed (its lists of PlotXY/AppendXY points).
    Private Shared Function PlottedPoints(ByVal graph As Object) As Integer
        Dim t As Type = graph.GetType()
        Do While t.GetField("xy", BindingFlags.Instance Or BindingFlags.NonPublic) Is Nothing
            t = t.BaseType
        Loop
        Dim n As Integer = 0
        For Each l As ICollection In CType(t.GetField("xy", BindingFlags.Instance Or BindingFlags.NonPublic).GetValue(graph), IEnumerable)
            n += l.Count
        Next
        Return n
    End Function

    Private Shared ReadOnly LeftClick As New MouseEventArgs(MouseButtons.Left, 1, 0, 0, 0)

    ' Settings reach the card, Save writes 8174.ini / 8174MC.ini, a reopened screen shows them.
    <Fact>
    Public Sub Config74_SettingsReachCard_SaveAndReload()
        Dim f = Opens(New Config74())
        f.grp_alm_logic_1.Checked = True
        f.grp_el_enable_1.Checked = True
        f.set_soft_PLUS_Limit.Text = "6000"
        Assert.Equal(1.0, nmc_get("B_8174_set_alm", 4, 2))
        Assert.False(Double.IsNaN(nmc_get("B_8174_enable_soft_limit", 4, 2)))
        Assert.Equal(6000.0, nmc_get("B_8174_set_soft_limit", 4, 2))
        Raise(f, "Save_Config_Click", f, EventArgs.Empty)
        Assert.Equal("1", Ini("8174.ini", "Axis4", "ALM_logic"))
        Assert.True(File.Exists(Path.Combine(SysDir, "8174MC.ini")))
        f.Close()
        Dim g = Opens(New Config74())
        Assert.True(g.grp_alm_logic_1.Checked)
        Assert.True(g.grp_el_enable_1.Checked)
    End Sub

    ' Next Axis / Next Card move on; the io lamps follow the io bits set in the stand-in.
    <Fact>
    Public Sub Config74_NextAxisNextCardAndIoLamps()
        Dim f = Opens(New Config74())
        Raise(f, "Next_Axis_Click", f, EventArgs.Empty)
        Assert.Equal(5, intChoiceAxisNo)
        nmc_set_io(8174, 1, 1, &H5)
        Tick(f)
        Assert.NotEqual(0, CInt(f.DBoolean4.GetState(14)))
        Assert.Equal(0, CInt(f.DBoolean4.GetState(13)))
        Assert.NotEqual(0, CInt(f.DBoolean4.GetState(12)))
        Raise(f, "Next_Card_Click", f, EventArgs.Empty)
        Assert.Equal(0, intChoiceCardNo)
    End Sub

    ' Absolute, relative (S profile) and continuous moves, stop, set position.
    <Fact>
    Public Sub Operate74_MovesStopAndSetPosition()
        Operate74a = Opens(New Operate74())
        Dim f = Operate74a
        Press(f, f.DBoolean1, "DBoolean1_ButtonClick", 4, 1)          ' absolute
        f.Position1.Text = "1200"
        Press(f, f.DBoolean2, "DBoolean2_ButtonClick", 1, 1)          ' to Position1
        Assert.Equal(1200.0, nmc_get("B_8174_start_ta_move", 4, 2))
        Press(f, f.DBoolean2, "DBoolean2_ButtonClick", 1, 0)
        Tick(f)
        Assert.Equal(1200, CInt(f.Command_Position.Text))
        f.DBoolean1.SetState(4, 0)
        Press(f, f.DBoolean1, "DBoolean1_ButtonClick", 3, 1)          ' relative
        f.grp_Single_axis_move_profile_1.Checked = True
        f.Distance.Text = "300"
        Press(f, f.DBoolean2, "DBoolean2_ButtonClick", 0, 1)          ' backward
        Assert.Equal(-300.0, nmc_get("B_8174_start_sr_move", 4, 2))
        Press(f, f.DBoolean2, "DBoolean2_ButtonClick", 0, 0)
        f.DBoolean1.SetState(3, 0)
        Press(f, f.DBoolean1, "DBoolean1_ButtonClick", 2, 1)          ' continuous
        f.grp_Single_axis_move_profile_0.Checked = True
        f.Maximum_Velocity.Text = "4000"
        Press(f, f.DBoolean2, "DBoolean2_ButtonClick", 1, 1)
        Assert.Equal(4000.0, nmc_get("B_8174_tv_move", 4, 3))
        Press(f, f.DBoolean3, "DBoolean3_ButtonClick_1", 0, 1)        ' stop
        Assert.False(Double.IsNaN(nmc_get("B_8174_sd_stop", 4, 2)))
        f.Text6.Text = "750"
        Raise(f, "Set_Position_Bn_Click", f, EventArgs.Empty)
        Tick(f)
        Assert.Equal(750, CInt(f.Command_Position.Text))
    End Sub

    ' The speed profile and velocity chart windows, the home and pulser setup dialogs.
    <Fact>
    Public Sub Operate74_SpeedProfileVelocityHomeAndPulser()
        Operate74a = Opens(New Operate74())
        Dim f = Operate74a
        Raise(f, "CMD_Speed_Profile_Click", f, EventArgs.Empty)
        Assert.True(SpeedProfile74b.DefInstance.Visible)
        Raise(f, "CMD_Speed_Profile_Click", f, EventArgs.Empty)
        Assert.Equal("Show Speed_Profile", f.CMD_Speed_Profile.Text)
        Raise(f, "CMD_Show_Vel_Click", f, EventArgs.Empty)
        Assert.True(Velocity74.DefInstance.Visible)
        Velocity74.DefInstance.Close()
        Dim h = Opens(New HomeMove74())
        Press(h, h.DBoolean1, "DBoolean1_ButtonClick", 2, 1)
        Assert.Equal(10.0, nmc_get("B_8174_set_home_config", 4, 2))    ' button 2 is mode 12 - 2
        Dim p = Opens(New MPconfig74())
        p.grp_Manual_Pulser_move_input_mode_2.Checked = True
        Assert.Equal(2.0, nmc_get("B_8174_set_pulser_iptmode", 4, 2))
    End Sub

    ' A count above 32767 in the Home Mode dialog is refused; a mode button then still reaches the
    ' card, with the count kept before.
    <Fact>
    Public Sub HomeMove74_CountAbove32767RefusedModeButtonStillApplies()
        Operate74a = Opens(New Operate74())
        HomeMove74.DefInstance = Nothing                                ' a new dialog, loaded afresh
        Dim h = HomeMove74.DefInstance
        h.Show()
        Try
            h.Text1.Text = "5"
            h.Text1.Text = "40000"
            Press(h, h.DBoolean1, "DBoolean1_ButtonClick", 3, 1)
            Assert.Equal(9.0, nmc_get("B_8174_set_home_config", 4, 2))    ' button 3 is mode 12 - 3
            Assert.Equal(5.0, nmc_get("B_8174_set_home_config", 4, 5))
        Finally
            h.Close()
            HomeMove74.DefInstance = Nothing                            ' no disposed default left behind
        End Try
    End Sub

    ' The Home Mode dialog, shown by Operate74 and closed with its Close button or
    ' its window's close box, stops acting, so a later selection of an axis this family has not
    ' (DB8152-ECAM's Next Card leaves -8) does not end the program from its timer.
    <Theory, InlineData(False), InlineData(True)>
    Public Sub HomeMove74_ClosedDialogTimerIgnoresOtherAxis(ByVal byItsBox As Boolean)
        Operate74a = Opens(New Operate74())
        Dim h = HomeMove74.DefInstance
        CloseWithItsButtonOrBox(byItsBox, h, Sub() Press(Operate74a, Operate74a.DBoolean1, "DBoolean1_ButtonClick", 0, 1))   ' Home Mode: ShowDialog
        intChoiceAxisNo = -8
        Try
            Tick(h)
        Finally
            intChoiceAxisNo = 4                                             ' for Operate74's Closed
        End Try
    End Sub

    ' Rule: a value that is not a number is refused and the stored one is kept.
    <Fact>
    Public Sub Operate74_NonNumericPositionRefused()
        Operate74a = Opens(New Operate74())
        Dim f = Operate74a
        f.Position1.Text = "800"
        f.Position1.Text = "abc"
        Press(f, f.DBoolean1, "DBoolean1_ButtonClick", 4, 1)
        Press(f, f.DBoolean2, "DBoolean2_ButtonClick", 1, 1)
        Assert.Equal(800.0, nmc_get("B_8174_start_ta_move", 4, 2))
    End Sub

    ' A right click on the Stop button shows its help, as on the other controls.
    <Fact>
    Public Sub Operate74_RightClickOnStopShowsItsHelp()
        Operate74a = Opens(New Operate74())
        frmhelpa.TextBox1.Text = ""
        PressOn(Operate74a.DBoolean3, MouseButtons.Right)
        Assert.Contains("B_8174_sd_stop", frmhelpa.TextBox1.Text)
    End Sub

    ' Jog, line to a point, arc, home; the XY plot shows the path.
    <Fact>
    Public Sub TwoDMotion74_JogLineArcHome()
        TwoDMotion74a = Opens(New TwoDMotion74())
        Dim f = TwoDMotion74a
        Dim card As Integer = MAX_CARDS_PCI_8174 - 1
        Dim ax1 As Integer = card * 4
        Raise(f, "C_XF_MouseDown", f.C_XF, LeftClick)               ' continuous jog X+
        Assert.False(Double.IsNaN(Called("B_8174_sv_move", ax1, 2)))
        Raise(f, "C_XF_MouseUp", f.C_XF, LeftClick)
        Raise(f, "C_Clear_Click", f, EventArgs.Empty)                ' positions to 0
        f.B_IJog.Checked = True                                      ' incremental jog X+ by 50
        f.T_Step.Text = "50"
        f.SSTab1.SelectedIndex = 1
        Raise(f, "C_XF_MouseDown", f.C_XF, LeftClick)
        Dim until As Date = Now.AddSeconds(10)
        Do While nmc_get("B_8174_start_tr_move", ax1, 2) <> 50.0 And Now < until
            Application.DoEvents()
            Threading.Thread.Sleep(10)
        Loop
        Assert.Equal(50.0, nmc_get("B_8174_start_tr_move", ax1, 2))
        Raise(f, "C_XF_MouseUp", f.C_XF, LeftClick)
        Tick(f)
        Assert.NotEqual(0, PlottedPoints(f.Scope))                   ' the XY plot shows the path
        f.O_Mode0.Checked = True                                     ' line
        f.cbo_Operation_Mode.SelectedIndex = 1
        f.Distance1.Text = "2000"
        f.Distance2.Text = "1000"
        Raise(f, "DBoolean1_MouseDownEvent", f.DBoolean1, New _DDBooleanEvents_MouseDownEvent(1, 0, 0, 0))
        Assert.Equal(1000.0, Called("B_8174_start_tr_move_xy", card, 3))
        Raise(f, "DBoolean1_MouseUpEvent", f.DBoolean1, New _DDBooleanEvents_MouseUpEvent(1, 0, 0, 0))
        f.O_Mode1.Checked = True                                     ' arc
        f.Pos_Center_X.Text = "500"
        Raise(f, "DBoolean1_MouseDownEvent", f.DBoolean1, New _DDBooleanEvents_MouseDownEvent(1, 0, 0, 0))
        Assert.Equal(500.0, Called("B_8174_start_tr_arc_xy", card, 2))
        Raise(f, "DBoolean1_MouseUpEvent", f.DBoolean1, New _DDBooleanEvents_MouseUpEvent(1, 0, 0, 0))
        f.O_Mode2.Checked = True
        f.O_Mode0.Checked = True
        Raise(f, "Home_Forward_Click", f, EventArgs.Empty)
        Assert.False(Double.IsNaN(Called("B_8174_home_move", ax1, 2)))
    End Sub
End Class
