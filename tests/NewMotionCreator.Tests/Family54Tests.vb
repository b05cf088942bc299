
' Family 54: the PCI-8154 screens, opened as the tree opens them and driven through their own
' controls and handlers; the card stand-in (libcards.so) tells what reached the card.
Public Class Family54Tests
    Implements IDisposable

    Private Shared ReadOnly SysDir As String = StartCards()

    ' As MotionCreatorPro_Load does: system dir with the marker file, two PCI-8154 cards.
    Private Shared Function StartCards() As String
        ProgramStart.Started()
        Dim d As String = Path.Combine(Path.GetTempPath(), "nmc54" & Guid.NewGuid().ToString("N").Substring(0, 8))
        Directory.CreateDirectory(d)
        File.WriteAllText(Path.Combine(d, "8154.DLL"), "")
        Environment.SetEnvironmentVariable("NMC_SYSDIR", d)
        Environment.SetEnvironmentVariable("NMC_CARDS_8154", "2")
        WinDir = d
        B_8154_initial(Total_CARDS_PCI_8154, 0)
        Total_CARDS_PCI_8154 = CARDS_Status(Total_CARDS_PCI_8154, MAX_CARDS_PCI_8154, CARDS_PCI_8154_Status)
        Return d
    End Function

    Private ReadOnly Opened As New List(Of Form)
    Private ReadOnly Messages As New List(Of String)
    Private ReadOnly MsgCloser As New Timer With {.Interval = 30}

    Public Sub New()
        WinDir = SysDir
        Environment.SetEnvironmentVariable("NMC_SYSDIR", SysDir)
        ' What RenewChoiceCardAxis sets for a PCI-8154 axis node (card 0, axis 0).
        ChoiceCardType = "PCI-8154"
        intMaxChoiceCard = MAX_CARDS_PCI_8154
        intMaxChoiceAxis = 4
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

    Private Shared Function Field(ByVal target As Object, ByVal name As String) As Object
        Return target.GetType().GetField(name, BindingFlags.Instance Or BindingFlags.NonPublic).GetValue(target)
    End Function

    Private Shared Sub Tick(ByVal form As Object)
        Raise(form, "Timer1_Tick", form, EventArgs.Empty)
    End Sub

    ' Waits (pumping messages) until the stand-in's last call of entry for key has this argument.
    Private Shared Function Called(ByVal entry As String, ByVal key As Integer, ByVal argno As Integer, Optional ByVal value As Double = Double.NaN) As Double
        Dim until As Date = Now.AddSeconds(10)
        Do While Now < until
            Dim v As Double = nmc_get(entry, key, argno)
            If Double.IsNaN(value) And Not Double.IsNaN(v) Then Return v
            If v = value Then Return v
            Application.DoEvents()
            Threading.Thread.Sleep(10)
        Loop
        Return nmc_get(entry, key, argno)
    End Function

    Private Shared ReadOnly LeftClick As New MouseEventArgs(MouseButtons.Left, 1, 0, 0, 0)

    ' Each setting reaches the card, Save writes 8154.ini / 8154MC.ini, a reopened screen shows it.
    <Fact>
    Public Sub Config54_SettingsReachCard_SaveAndReload()
        Dim f = Opens(New Config54())
        f.grp_alm_logic_1.Checked = True
        f.grp_PLS_outmode_3.Checked = True
        f.set_soft_PLUS_Limit.Text = "5000"
        Assert.Equal(1.0, nmc_get("B_8154_set_alm", 0, 2))
        Assert.Equal(3.0, nmc_get("B_8154_set_pls_outmode", 0, 2))
        Assert.Equal(5000.0, nmc_get("B_8154_set_soft_limit", 0, 2))
        Raise(f, "Save_Config_Click", f, EventArgs.Empty)
        Assert.Equal("1", Ini("8154.ini", "Axis0", "ALM_logic"))
        Assert.Equal("5000", Ini("8154.ini", "Axis0", "PLUS_Limit"))
        f.Close()
        Dim g = Opens(New Config54())
        Assert.True(g.grp_alm_logic_1.Checked)
        Assert.True(g.grp_PLS_outmode_3.Checked)
        Assert.Equal("5000", g.set_soft_PLUS_Limit.Text)
    End Sub

    ' Next Card / Next Axis move on; the io lamps follow the io bits set in the stand-in.
    <Fact>
    Public Sub Config54_NextCardNextAxisAndIoLamps()
        Dim f = Opens(New Config54())
        Raise(f, "Next_Axis_Click", f, EventArgs.Empty)
        Assert.Equal(1, intChoiceAxisNo)
        Raise(f, "Next_Card_Click", f, EventArgs.Empty)
        Assert.Equal(1, intChoiceCardNo)
        Assert.Equal(5, intChoiceAxisNo)
        nmc_set_io(8154, 1, 1, &H5)
        Tick(f)
        Assert.NotEqual(0, CInt(f.DBoolean4.GetState(14)))
        Assert.Equal(0, CInt(f.DBoolean4.GetState(13)))
        Assert.NotEqual(0, CInt(f.DBoolean4.GetState(12)))
    End Sub

    ' Absolute, relative (S profile) and continuous moves, stop; the timer shows the command.
    <Fact>
    Public Sub Operate54_MovesAndStop()
        Operate54a = Opens(New Operate54())
        Dim f = Operate54a
        Dim ax As Integer = intChoiceAxisNo
        Assert.Equal((MAX_CARDS_PCI_8154 - 1) * 4, ax)
        f.grp_Single_axis_move_repeat_mode_0.Checked = True          ' single moves
        Press(f, f.DBoolean1, "DBoolean1_ButtonClick", 4, 1)          ' absolute
        f.Position1.Text = "1200"
        Press(f, f.DBoolean2, "DBoolean2_ButtonClick", 1, 1)          ' move to Position1
        Assert.Equal(1200.0, nmc_get("B_8154_start_ta_move", ax, 2))
        Press(f, f.DBoolean2, "DBoolean2_ButtonClick", 1, 0)
        Tick(f)
        Assert.Equal(1200, CInt(f.Command_Position.Text))
        f.DBoolean1.SetState(4, 0)
        Press(f, f.DBoolean1, "DBoolean1_ButtonClick", 3, 1)          ' relative
        f.grp_Single_axis_move_profile_1.Checked = True
        f.Distance.Text = "300"
        Press(f, f.DBoolean2, "DBoolean2_ButtonClick", 0, 1)          ' backward
        Assert.Equal(-300.0, nmc_get("B_8154_start_sr_move", ax, 2))
        Press(f, f.DBoolean2, "DBoolean2_ButtonClick", 0, 0)
        f.DBoolean1.SetState(3, 0)
        Press(f, f.DBoolean1, "DBoolean1_ButtonClick", 2, 1)          ' continuous, T profile
        f.grp_Single_axis_move_profile_0.Checked = True
        f.Maximum_Velocity.Text = "4000"
        Press(f, f.DBoolean2, "DBoolean2_ButtonClick", 1, 1)
        Assert.Equal(4000.0, nmc_get("B_8154_tv_move", ax, 3))
        Press(f, f.DBoolean3, "DBoolean3_ButtonClick", 0, 1)          ' stop
        Assert.False(Double.IsNaN(nmc_get("B_8154_sd_stop", ax, 2)))
    End Sub

    ' Repeat mode moves the axis back and forth until Stop; Close ends the repeat thread.
    <Fact>
    Public Sub Operate54_RepeatUntilStop()
        Operate54a = Opens(New Operate54())
        Dim f = Operate54a
        Dim ax As Integer = intChoiceAxisNo
        f.DBoolean1.SetState(4, 0)
        Press(f, f.DBoolean1, "DBoolean1_ButtonClick", 3, 1)          ' relative
        f.Distance.Text = "150"
        f.grp_Single_axis_move_repeat_mode_1.Checked = True
        Press(f, f.DBoolean2, "DBoolean2_ButtonClick", 1, 1)
        Assert.Equal(150.0, Called("B_8154_start_tr_move", ax, 2, 150.0))
        Assert.Equal(-150.0, Called("B_8154_start_tr_move", ax, 2, -150.0))
        Press(f, f.DBoolean3, "DBoolean3_ButtonClick", 0, 1)          ' stop
        Assert.True(f.Next_Card.Enabled)
        Dim t As Threading.Thread = Field(f, "Thread_0")
        f.Close()
        Assert.True(t.Join(3000))
    End Sub

    ' Set position; the speed profile and velocity chart windows open and close.
    <Fact>
    Public Sub Operate54_SetPosition_SpeedProfile_VelocityChart()
        Operate54a = Opens(New Operate54())
        Dim f = Operate54a
        f.Text6.Text = "750"
        Raise(f, "Set_Position_Bn_Click", f, EventArgs.Empty)
        Tick(f)
        Assert.Equal(750, CInt(f.Command_Position.Text))
        Assert.Equal(750, CInt(f.Text5_1.Text))
        Raise(f, "CMD_Speed_Profile_Click", f, EventArgs.Empty)
        Assert.True(SpeedProfile54b.DefInstance.Visible)
        Raise(f, "CMD_Speed_Profile_Click", f, EventArgs.Empty)
        Assert.Equal("Show Speed_Profile", f.CMD_Speed_Profile.Text)
        Raise(f, "CMD_Show_Vel_Click", f, EventArgs.Empty)
        Assert.True(Velocity54.DefInstance.Visible)
        Assert.Equal("Close Curve", f.CMD_Show_Vel.Text)
        Velocity54.DefInstance.Close()
        Assert.Equal("Show Curve", f.CMD_Show_Vel.Text)
    End Sub

    ' Rule: a value that is not a number is refused and the stored one is kept.
    <Fact>
    Public Sub Operate54_NonNumericPositionRefused()
        Operate54a = Opens(New Operate54())
        Dim f = Operate54a
        f.grp_Single_axis_move_repeat_mode_0.Checked = True
        f.Position1.Text = "800"
        f.Position1.Text = "abc"
        Assert.Equal(800, CInt(f.Position1.Text))
        Press(f, f.DBoolean1, "DBoolean1_ButtonClick", 4, 1)
        Press(f, f.DBoolean2, "DBoolean2_ButtonClick", 1, 1)
        Assert.Equal(800.0, nmc_get("B_8154_start_ta_move", intChoiceAxisNo, 2))
    End Sub

    ' Rule: a move button with no operation mode chosen starts nothing and says so.
    <Fact>
    Public Sub Operate54_MoveWithoutModeRefused()
        Operate54a = Opens(New Operate54())
        Dim f = Operate54a
        For i As Short = 0 To 4
            f.DBoolean1.SetState(i, 0)
        Next
        Press(f, f.DBoolean2, "DBoolean2_ButtonClick", 1, 1)
        Dim until As Date = Now.AddSeconds(10)
        Do While Messages.Count = 0 And Now < until
            Application.DoEvents()
        Loop
        Assert.Contains("Press 'Operation Mode' Button First", Messages)
        Assert.True(f.Next_Card.Enabled)
    End Sub

    ' The home and pulser setup dialogs send their mode to the card.
    <Fact>
    Public Sub HomeAndPulserDialogsApplyMode()
        Operate54a = Opens(New Operate54())
        Dim h = Opens(HomeMove54.DefInstance)
        Press(h, h.DBoolean1, "DBoolean1_ButtonClick", 2, 1)
        Assert.Equal(10.0, nmc_get("B_8154_set_home_config", intChoiceAxisNo, 2))    ' button 2 is mode 12 - 2
        Dim p = Opens(MPconfig54.DefInstance)
        p.grp_Manual_Pulser_move_input_mode_2.Checked = True
        Assert.Equal(2.0, nmc_get("B_8154_set_pulser_iptmode", intChoiceAxisNo, 2))
    End Sub

    ' A count above 32767 in the Home Mode dialog is refused with the message; a mode button then
    ' still reaches the card, with the count kept before.
    <Fact>
    Public Sub HomeMove54_CountAbove32767RefusedModeButtonStillApplies()
        Operate54a = Opens(New Operate54())
        HomeMove54.DefInstance = Nothing                                ' a new dialog, loaded afresh
        Dim h = Opens(HomeMove54.DefInstance)
        h.Text1.Text = "5"
        h.Text1.Text = "40000"
        Assert.Contains("Positive Integer Number required ", Messages)
        Press(h, h.DBoolean1, "DBoolean1_ButtonClick", 3, 1)
        Assert.Equal(9.0, nmc_get("B_8154_set_home_config", intChoiceAxisNo, 2))    ' button 3 is mode 12 - 3
        Assert.Equal(5.0, nmc_get("B_8154_set_home_config", intChoiceAxisNo, 5))
    End Sub

    ' Once Close or the window's close box has shut the modal Home Mode dialog,
    ' its timer no longer reads Home_mode, so a later selection of an axis the family lacks (another
    ' family's higher axis) does no harm.
    <Theory, InlineData(False), InlineData(True)>
    Public Sub HomeMove54_ClosedDialogTimerIdle(ByVal byItsBox As Boolean)
        Operate54a = Opens(New Operate54())
        Dim f = Operate54a
        Dim h = HomeMove54.DefInstance
        For i As Short = 1 To 4
            f.DBoolean1.SetState(i, 0)
        Next
        CloseWithItsButtonOrBox(byItsBox, h, Sub() Press(f, f.DBoolean1, "DBoolean1_ButtonClick", 0, 1))   ' home: ShowDialog until it is shut
        Dim ax As Integer = intChoiceAxisNo
        intChoiceAxisNo = 4 * MAX_CARDS_PCI_8154 + 1
        Tick(h)
        intChoiceAxisNo = ax
    End Sub

    ' A closed Operate54 leaves its handlers idle: opened again, its boxes fill without a message.
    <Fact>
    Public Sub Operate54_ClosedThenOpenedAgainShowsNoMessage()
        Opens(New Operate54()).Close()
        Messages.Clear()
        Operate54a = Opens(New Operate54())
        Application.DoEvents()
        Assert.Empty(Messages)
    End Sub

    ' Both axes reach their targets; repeat mode runs until stopped; Save writes the distance.
    <Fact>
    Public Sub TwoAxisOperate54_MovesRepeatAndSave()
        twoaxisoperate54a = Opens(New twoaxisoperate54())
        Dim f = twoaxisoperate54a
        Dim ax1 As Integer = (MAX_CARDS_PCI_8154 - 1) * 4
        f.Distance1.Text = "500"
        f.cbo_Operation_Mode_2.SelectedIndex = 0                     ' panel 2 absolute
        f.Position2_2.Text = "-700"
        Raise(f, "cmd_GO_UP_1_Click", f, EventArgs.Empty)
        Raise(f, "cmd_GO_DOWN_2_Click", f, EventArgs.Empty)
        Assert.Equal(500.0, nmc_get("B_8154_start_tr_move", ax1, 2))
        Assert.Equal(-700.0, nmc_get("B_8154_start_ta_move", ax1 + 1, 2))
        Tick(f)
        Assert.Equal(-700, CInt(f.Command_Position_2.Text))
        Assert.True(f.cmd_GO_UP_2.Enabled)
        f.Repeat_Mode_ON_1.Checked = True
        Raise(f, "cmd_GO_UP_1_Click", f, EventArgs.Empty)
        Assert.Equal(-500.0, Called("B_8154_start_tr_move", ax1, 2, -500.0))
        Raise(f, "cmd_STOP_1_Click", f, EventArgs.Empty)
        Assert.True(f.cmd_GO_UP_1.Enabled)
        Raise(f, "Save_Config_Click", f, EventArgs.Empty)
        Assert.Equal("500", Ini("8154MC.ini", "Axis" & ax1, "Single_axis_move_position_rel"))
    End Sub

    ' Four axes; a panel-3 move, then repeat mode on panel 1, stopped; Close ends the threads.
    <Fact>
    Public Sub FourAxisOperate54_MovesRepeatAndClose()
        fouraxisoperate54a = Opens(New fouraxisoperate54())
        Dim f = fouraxisoperate54a
        Dim ax1 As Integer = (MAX_CARDS_PCI_8154 - 1) * 4
        f.Distance3.Text = "400"
        Raise(f, "cmd_GO_UP_Click", f.cmd_GO_UP_3, EventArgs.Empty)
        Assert.Equal(400.0, nmc_get("B_8154_start_tr_move", ax1 + 2, 2))
        Tick(f)
        Assert.Equal(400, CInt(f.Command_Position_3.Text))
        f.Repeat_Mode_ON_1.Checked = True
        f.Distance1.Text = "250"
        Raise(f, "cmd_GO_UP_Click", f.cmd_GO_UP_1, EventArgs.Empty)
        Assert.Equal(-250.0, Called("B_8154_start_tr_move", ax1, 2, -250.0))
        Raise(f, "cmd_STOP_Click", f.cmd_STOP_1, EventArgs.Empty)
        Dim t As Threading.Thread = Field(f, "Thread_0")
        f.Close()
        Assert.True(t.Join(3000))
    End Sub

    ' Jog, line and arc moves, home; the XY plot takes the path; Close ends the threads.
    <Fact>
    Public Sub TwoDMotion54_JogLineArcHomeAndPlot()
        TwoDMotion54a = Opens(New TwoDMotion54())
        Dim f = TwoDMotion54a
        Dim ax1 As Integer = (MAX_CARDS_PCI_8154 - 1) * 4
        Dim card As Integer = MAX_CARDS_PCI_8154 - 1
        Raise(f, "C_XF_MouseDown", f.C_XF, LeftClick)               ' continuous jog X+
        Assert.False(Double.IsNaN(Called("B_8154_sv_move", ax1, 2)))
        Raise(f, "C_XF_MouseUp", f.C_XF, LeftClick)
        f.O_Mode0.Checked = True                                     ' line
        f.cbo_Operation_Mode.SelectedIndex = 1
        f.Distance1.Text = "2000"
        f.Distance2.Text = "1000"
        Raise(f, "DBoolean1_MouseDownEvent", f.DBoolean1, New _DDBooleanEvents_MouseDownEvent(1, 0, 0, 0))
        Assert.Equal(1000.0, Called("B_8154_start_tr_move_xy", card, 3))
        Raise(f, "DBoolean1_MouseUpEvent", f.DBoolean1, New _DDBooleanEvents_MouseUpEvent(1, 0, 0, 0))
        f.SSTab1.SelectedIndex = 1
        Tick(f)
        Assert.True(CInt(Field(f, "PPdataCount")) > 0)
        f.O_Mode1.Checked = True                                     ' arc
        f.Pos_Center_X.Text = "500"
        Raise(f, "DBoolean1_MouseDownEvent", f.DBoolean1, New _DDBooleanEvents_MouseDownEvent(1, 0, 0, 0))
        Assert.Equal(500.0, Called("B_8154_start_tr_arc_xy", card, 2))
        Raise(f, "DBoolean1_MouseUpEvent", f.DBoolean1, New _DDBooleanEvents_MouseUpEvent(1, 0, 0, 0))
        Raise(f, "Home_Forward_Click", f, EventArgs.Empty)
        Assert.False(Double.IsNaN(Called("B_8154_home_move", ax1, 2)))
        Dim jog As Threading.Thread = Field(f, "Thread_JogThread32")
        Dim inter As Threading.Thread = Field(f, "Thread_InterThread32")
        f.Close()
        Assert.True(jog.Join(3000))
        Assert.True(inter.Join(3000))
    End Sub

    ' A right click on a diagonal jog button shows that button's sample: +X+Y is Jog 1, -X+Y Jog 2.
    <Fact>
    Public Sub TwoDMotion54_DiagonalJogHelpShowsItsOwnSample()
        TwoDMotion54a = Opens(New TwoDMotion54())
        Dim f = TwoDMotion54a
        PressOn(f.C_XFYF, MouseButtons.Right)
        Assert.StartsWith("Jog = 1 ", frmhelpa.TextBox1.Text)
        PressOn(f.C_XBYF, MouseButtons.Right)
        Assert.StartsWith("Jog = 2 ", frmhelpa.TextBox1.Text)
    End Sub

    ' Rule: a held Run button starts its move once, also when the move ends before the next poll.
    <Fact>
    Public Sub TwoDMotion54_HeldRunStartsOneMove()
        TwoDMotion54a = Opens(New TwoDMotion54())
        Dim f = TwoDMotion54a
        f.O_Mode0.Checked = True                                     ' relative line
        f.cbo_Operation_Mode.SelectedIndex = 1
        f.Distance1.Text = "2000"
        f.Distance2.Text = "1000"
        Tick(f)
        Dim x0 As Integer = CInt(f.T_CmdX.Text)
        Raise(f, "DBoolean1_MouseDownEvent", f.DBoolean1, New _DDBooleanEvents_MouseDownEvent(1, 0, 0, 0))
        Dim until As Date = Now.AddMilliseconds(600)
        Do While Now < until
            Application.DoEvents()
            Threading.Thread.Sleep(10)
        Loop
        Raise(f, "DBoolean1_MouseUpEvent", f.DBoolean1, New _DDBooleanEvents_MouseUpEvent(1, 0, 0, 0))
        Tick(f)
        Assert.Equal(x0 + 2000, CInt(f.T_CmdX.Text))
    End Sub

    ' The speed profile window shows the opener's speeds and times; closing it resets
    ' the opener's caption.
    <Fact>
    Public Sub Operate54_SpeedProfileShowsTheOpenersProfile()
        Operate54a = Opens(New Operate54())
        Dim f = Operate54a
        f.Start_Velocity.Text = "1234"
        Raise(f, "CMD_Speed_Profile_Click", f, EventArgs.Empty)
        Dim p = SpeedProfile54b.DefInstance
        Dim shown As String = String.Join(vbLf, From c As Control In p.Controls Select c.Text)
        Assert.Contains("Start Velocity = 1234", shown)
        Assert.Contains("Axis Number = ", p.Text)
        p.Close()
        Assert.Equal("Show Speed_Profile", f.CMD_Speed_Profile.Text)
    End Sub

    ' The two- and four-axis screens light each driver lamp under its caption; a row
    ' counts from the right, so RDY (io bit 0) is cell 14 and SVON (bit 14) cell 0.
    <Fact>
    Public Sub TwoAndFourAxisOperate54_DriverLampsUnderTheirCaptions()
        nmc_set_io(8154, MAX_CARDS_PCI_8154 - 1, 0, &H1)                ' RDY of panel 1's axis
        twoaxisoperate54a = Opens(New twoaxisoperate54())
        Tick(twoaxisoperate54a)
        Assert.NotEqual(0, CInt(twoaxisoperate54a.DBoolean5.GetState(14)))
        Assert.Equal(0, CInt(twoaxisoperate54a.DBoolean5.GetState(0)))
        fouraxisoperate54a = Opens(New fouraxisoperate54())
        Tick(fouraxisoperate54a)
        Assert.NotEqual(0, CInt(fouraxisoperate54a.DBoolean5.GetState(14)))
        Assert.Equal(0, CInt(fouraxisoperate54a.DBoolean5.GetState(0)))
        nmc_set_io(8154, MAX_CARDS_PCI_8154 - 1, 0, 0)
    End Sub

    ' Save writes each card's own firmware version under its CardN section.
    <Fact>
    Public Sub OperateScreensSaveEachCardsOwnFirmware()
        Operate54a = Opens(New Operate54())
        twoaxisoperate54a = Opens(New twoaxisoperate54())
        fouraxisoperate54a = Opens(New fouraxisoperate54())
        For Each f As Form In {Operate54a, twoaxisoperate54a, fouraxisoperate54a}
            For card As Integer = 0 To 1
                WritePrivateProfileString("Card" & card, "FIRMWARE_Ver", "-", WinDir & "\8154.ini")
            Next
            Raise(f, "Save_Config_Click", f, EventArgs.Empty)
            For card As Integer = 0 To 1
                Dim fw, drv, dll As Integer
                B_8154_get_version(card, fw, drv, dll)
                Assert.Equal(CStr(fw), Ini("8154.ini", "Card" & card, "FIRMWARE_Ver"))
            Next
        Next
    End Sub
End Class
