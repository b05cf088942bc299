' Family 44: the PCI-8144 screens, opened as the tree opens them and driven through their own
' controls and handlers; the card stand-in (libcards.so) tells what reached the card.
Public Class Family44Tests
    Implements IDisposable

    Private Shared ReadOnly SysDir As String = StartCards()

    ' A system dir of this class's own with the marker file.
    Private Shared Function StartCards() As String
        ProgramStart.Started()
        Dim d As String = Path.Combine(Path.GetTempPath(), "nmc44" & Guid.NewGuid().ToString("N").Substring(0, 8))
        Directory.CreateDirectory(d)
        File.WriteAllText(Path.Combine(d, "8144.DLL"), "")
        Return d
    End Function

    Private ReadOnly Opened As New List(Of Form)
    Private ReadOnly Messages As New List(Of String)
    Private ReadOnly MsgCloser As New Timer With {.Interval = 30}

    ' Before each test, as MotionCreatorPro_Load does: two PCI-8144 cards detected.
    Public Sub New()
        Environment.SetEnvironmentVariable("NMC_CARDS_8144", "2")
        WinDir = SysDir
        B_8144_initial(Total_CARDS_PCI_8144, 0)
        Total_CARDS_PCI_8144 = CARDS_Status(Total_CARDS_PCI_8144, MAX_CARDS_PCI_8144, CARDS_PCI_8144_Status)
        ' What RenewChoiceCardAxis sets for an axis node of the second PCI-8144 card.
        ChoiceCardType = "PCI-8144"
        intMaxChoiceCard = MAX_CARDS_PCI_8144
        intMaxChoiceAxis = 4
        intChoiceCardNo = 1
        intChoiceAxisNo = 4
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

    ' Waits (pumping messages) until the stand-in's last call of entry for key has value in argno.
    Private Shared Function Called(ByVal entry As String, ByVal key As Integer, ByVal argno As Integer, ByVal value As Double) As Double
        Dim until As Date = Now.AddSeconds(10)
        Do While nmc_get(entry, key, argno) <> value And Now < until
            Application.DoEvents()
            Threading.Thread.Sleep(10)
        Loop
        Return nmc_get(entry, key, argno)
    End Function

    ' Settings reach the card, Save writes 8144.ini / 8144MC.ini, a reopened screen shows them.
    <Fact>
    Public Sub Config44_SettingsReachCard_SaveAndReload()
        Dim f = Opens(New Config44())
        f.grp_LIMIT_Logic_1.Checked = True
        f.grp_ORG_Stop_Enable_1.Checked = True
        Assert.Equal(1.0, nmc_get("B_8144_set_limit_logic", 4, 2))
        Assert.Equal(1.0, nmc_get("B_8144_enable_org_stop", 4, 2))
        Raise(f, "Save_Config_Click", f, EventArgs.Empty)
        Assert.Equal("1", Ini("8144.ini", "Axis4", "LIMIT_Logic"))
        Assert.Equal("1", Ini("8144.ini", "Axis4", "ORG_Enable"))
        Assert.True(File.Exists(Path.Combine(SysDir, "8144MC.ini")))
        f.Close()
        Dim g = Opens(New Config44())
        Assert.True(g.grp_LIMIT_Logic_1.Checked)
        Assert.True(g.grp_ORG_Stop_Enable_1.Checked)
    End Sub

    ' The io lamps follow the io bits set in the stand-in.
    <Fact>
    Public Sub Config44_IoLamps()
        Dim f = Opens(New Config44())
        nmc_set_io(8144, 1, 0, &H5)
        Tick(f)
        Assert.NotEqual(0, CInt(f.DBoolean4.GetState(6)))
        Assert.Equal(0, CInt(f.DBoolean4.GetState(5)))
        Assert.NotEqual(0, CInt(f.DBoolean4.GetState(4)))
    End Sub

    ' Relative moves with T and S profiles, continuous move, stop; the timer shows the command.
    <Fact>
    Public Sub Operate44_MovesAndStop()
        Operate44a = Opens(New Operate44())
        Dim f = Operate44a
        Press(f, f.DBoolean1, "DBoolean1_ButtonClick", 1, 1)          ' relative
        f.Distance.Text = "500"
        f.Maximum_Velocity.Text = "3000"
        Tick(f)
        Dim before As Integer = CInt(f.Get_Command_Position.Text)
        Press(f, f.DBoolean2, "DBoolean2_ButtonClick", 1, 1)          ' forward, T profile
        Assert.Equal(500.0, nmc_get("B_8144_start_tr_move", 4, 2))
        Press(f, f.DBoolean2, "DBoolean2_ButtonClick", 1, 0)
        Tick(f)
        Assert.Equal(before + 500, CInt(f.Get_Command_Position.Text))
        f.grp_Single_axis_move_profile_1.Checked = True
        Press(f, f.DBoolean2, "DBoolean2_ButtonClick", 0, 1)          ' backward, S profile
        Assert.Equal(-500.0, nmc_get("B_8144_start_sr_move", 4, 2))
        Press(f, f.DBoolean2, "DBoolean2_ButtonClick", 0, 0)
        f.DBoolean1.SetState(1, 0)
        Press(f, f.DBoolean1, "DBoolean1_ButtonClick", 0, 1)          ' continuous
        Press(f, f.DBoolean2, "DBoolean2_ButtonClick", 1, 1)
        Assert.Equal(3000.0, nmc_get("B_8144_sv_move", 4, 3))
        Press(f, f.DBoolean3, "DBoolean3_ButtonClick", 0, 1)          ' stop
        Assert.False(Double.IsNaN(nmc_get("B_8144_emg_stop", 4, 1)))
    End Sub

    ' Remaining pulses set and shown, GPIO output set and input shown, interrupt counters
    ' cleared, the speed profile window.
    <Fact>
    Public Sub Operate44_RemainingPulses_Gpio_Interrupts_SpeedProfile()
        Operate44a = Opens(New Operate44())
        Dim f = Operate44a
        f.Set_Remain_Pulse.Text = "77"
        Raise(f, "Button1_Click", f, EventArgs.Empty)
        Tick(f)
        Assert.Equal(77, CInt(f.Remain_Pulses.Text))
        Press(f, f.DO_B_Set, "DO_B_Set_ButtonClick", 2, 1)
        Assert.Equal(4.0, nmc_get("B_8144_set_gpio_output", 1, 2))
        nmc_set_io(8144, 1, -1, &H3)
        Tick(f)
        Assert.NotEqual(0, CInt(f.DI_B.GetState(1)))
        Assert.Equal(0, CInt(f.DI_B.GetState(2)))
        f.IntCount.Text = "5"
        Raise(f, "IntCounterClear_Click", f, EventArgs.Empty)
        Assert.Equal("0", f.IntCount.Text)
        f.GPIOIntOccur.Text = "Yes"
        Raise(f, "GPIOIntOccurClear_Click", f, EventArgs.Empty)
        Assert.Equal("No", f.GPIOIntOccur.Text)
        Raise(f, "CMD_Speed_Profile_Click", f, EventArgs.Empty)
        Assert.True(SpeedProfile44b.DefInstance.Visible)
        Raise(f, "CMD_Speed_Profile_Click", f, EventArgs.Empty)
        Assert.Equal("Show Speed_Profile", f.CMD_Speed_Profile.Text)
    End Sub

    ' Rule: a motion interrupt counts when the axis's factor bit is set and the move ends.
    <Fact>
    Public Sub Operate44_MotionInterruptCounted()
        Operate44a = Opens(New Operate44())
        Dim f = Operate44a
        Dim fac = f.GetType().GetField("int_factor", BindingFlags.Instance Or BindingFlags.NonPublic)
        CType(fac.GetValue(f), Integer())(4) = 1
        f.txtint_factor.Text = "0"
        Press(f, f.DBoolean1, "DBoolean1_ButtonClick", 1, 1)
        Press(f, f.DBoolean2, "DBoolean2_ButtonClick", 1, 1)
        Dim until As Date = Now.AddSeconds(10)
        Do While f.IntCount.Text = "0" And Now < until
            Application.DoEvents()
            Threading.Thread.Sleep(10)
        Loop
        Assert.Equal("1", f.IntCount.Text)
        Assert.Equal("Yes", f.IntOccur.Text)
    End Sub

    ' Rule: a factor bit outside 0~15 and a non-numeric distance are refused; the stored values stay.
    <Fact>
    Public Sub Operate44_BadEntriesRefused()
        Operate44a = Opens(New Operate44())
        Dim f = Operate44a
        f.txtint_factor.Text = "3"
        f.txtint_factor.Text = "16"
        Assert.Equal("3", f.txtint_factor.Text)
        f.Distance.Text = "250"
        f.Distance.Text = "abc"
        Assert.Equal(250, CInt(f.Distance.Text))
        Application.DoEvents()
        Assert.Contains(Messages, Function(m) m IsNot Nothing AndAlso m.StartsWith("Integer 0~15 required"))
    End Sub

    ' Each axis moves, repeat mode goes back and forth, remaining pulses reset per axis.
    <Fact>
    Public Sub FourAxisOperate44_MovesRepeatAndReset()
        fouraxisoperate44a = Opens(New fouraxisoperate44())
        Dim f = fouraxisoperate44a
        f.Distance1.Text = "400"
        f.Distance4.Text = "900"
        Raise(f, "cmd_GO_UP_1_Click", f, EventArgs.Empty)
        Raise(f, "cmd_GO_DOWN_4_Click", f, EventArgs.Empty)
        Assert.Equal(400.0, nmc_get("B_8144_start_tr_move", 4, 2))
        Assert.Equal(-900.0, nmc_get("B_8144_start_tr_move", 7, 2))
        Raise(f, "cmd_STOP_1_Click", f, EventArgs.Empty)
        f.Repeat_Mode_ON_1.Checked = True
        Raise(f, "cmd_GO_UP_1_Click", f, EventArgs.Empty)
        Assert.Equal(-400.0, Called("B_8144_start_tr_move", 4, 2, -400.0))
        Raise(f, "cmd_STOP_1_Click", f, EventArgs.Empty)
        Raise(f, "Reset_RemainingPulse3_Click", f, EventArgs.Empty)
        Assert.Equal(0.0, nmc_get("B_8144_set_remaining_pulse", 7, 2))
    End Sub

    ' GPIO interrupt bit 14 goes to the chosen card's mask, on the card and in the file.
    <Fact>
    Public Sub Config44_GpioInterruptBit14_ReachesTheCard()
        Dim f = Opens(New Config44())
        f.grp_di_int_factor_14.Checked = True
        Assert.Equal(&H4000, CInt(nmc_get("B_8144_set_gpio_interrupt_factor", 1, 2)) And &H4000)
        Raise(f, "Save_Config_Click", f, EventArgs.Empty)
        Assert.Equal(&H4000, CInt(Ini("8144MC.ini", "Card1", "di_int_factor")) And &H4000)
    End Sub
End Class
