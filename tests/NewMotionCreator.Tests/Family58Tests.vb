
' Family 58: the PCI-8158 screens (8 axes per card), opened as the tree opens them on the second of
' two cards (axes 8..15) and driven through their own controls and handlers; the card stand-in
' (libcards.so) tells what reached the card.
Public Class Family58Tests
    Implements IDisposable

    Private Shared ReadOnly SysDir As String = StartCards()

    ' A system dir of this class's own with the marker file.
    Private Shared Function StartCards() As String
        ProgramStart.Started()
        Dim d As String = Path.Combine(Path.GetTempPath(), "nmc58" & Guid.NewGuid().ToString("N").Substring(0, 8))
        Directory.CreateDirectory(d)
        File.WriteAllText(Path.Combine(d, "8158.DLL"), "")
        Return d
    End Function

    Private ReadOnly Opened As New List(Of Form)
    Private ReadOnly Messages As New List(Of String)
    Private ReadOnly MsgCloser As New Timer With {.Interval = 30}

    ' Before each test, as MotionCreatorPro_Load does: two PCI-8158 cards detected.
    Public Sub New()
        Environment.SetEnvironmentVariable("NMC_CARDS_8158", "2")
        WinDir = SysDir
        B_8158_initial(Total_CARDS_PCI_8158, 0)
        Total_CARDS_PCI_8158 = CARDS_Status(Total_CARDS_PCI_8158, MAX_CARDS_PCI_8158, CARDS_PCI_8158_Status)
        ' What the tree sets for axis 0 of PCI-8158 card 1.
        ChoiceCardType = "PCI-8158"
        intMaxChoiceCard = MAX_CARDS_PCI_8158
        intMaxChoiceAxis = 8
        intChoiceCardNo = 1
        intChoiceAxisNo = 8
        ' MsgBox is modal: the test closes each message box it raises and keeps its text.
        AddHandler MsgCloser.Tick, AddressOf CloseMessageBoxes
        MsgCloser.Start()
    End Sub

    Private Sub CloseMessageBoxes(ByVal sender As Object, ByVal e As EventArgs)
        For Each f As Form In Application.OpenForms.Cast(Of Form)().ToArray()
            If f.GetType().Name.Contains("MessageBox") Then
                Messages.Add(CStr(f.GetType().GetField("msgbox_text", BindingFlags.NonPublic Or BindingFlags.Instance)?.GetValue(f)))
                f.Close()
            ElseIf f.Modal Then
                Messages.Add(f.GetType().Name)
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

    ' A click on cell i of a DBoolean (a set of alternatives): the others go off, the state is set
    ' and its ButtonClick handler runs.
    Private Shared Sub Press(ByVal form As Object, ByVal box As AxDBoolean, ByVal handler As String, ByVal cell As Short, ByVal state As Short)
        If state = 1 Then
            For i As Short = 0 To 4
                box.SetState(i, 0)
            Next
        End If
        box.SetState(cell, state)
        Raise(form, handler, box, New _DDBooleanEvents_ButtonClickEvent(cell, state))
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

    Private Shared Function Position(ByVal axis As Integer) As Double
        Dim p As Double
        B_8158_get_position(axis, p)
        Return p
    End Function

    ' The tree's 1-Axes node; the screen starts on the first axis of the last card (8) and Next Axis
    ' steps on to the axis the test uses.
    Private Function OpenOperate(Optional ByVal axis As Integer = 8) As Operate58
        Operate58a = Opens(New Operate58())
        bolOperate58a = True
        While intChoiceAxisNo <> axis
            Raise(Operate58a, "Next_Axis_Click", Operate58a, EventArgs.Empty)
        End While
        Return Operate58a
    End Function

    ' A setting reaches the card, Save writes 8158.ini / 8158MC.ini, a reopened screen shows it.
    <Fact>
    Public Sub Config58_SettingReachesCard_SaveAndReload()
        intChoiceAxisNo = 13
        Dim f = Opens(New Config58())
        f.grp_alm_logic_1.Checked = True
        f.set_soft_PLUS_Limit.Text = "5000"
        Assert.Equal(1.0, nmc_get("B_8158_set_alm", 13, 2))
        Assert.Equal(5000.0, nmc_get("B_8158_set_soft_limit", 13, 2))
        Raise(f, "Save_Config_Click", f, EventArgs.Empty)
        Assert.Equal("1", Ini("8158.ini", "Axis13", "ALM_logic"))
        Assert.Equal("5000", Ini("8158.ini", "Axis13", "PLUS_Limit"))
        f.Close()
        Dim g = Opens(New Config58())
        Assert.True(g.grp_alm_logic_1.Checked)
    End Sub

    ' Next Axis runs through the card's eight axes, Next Card moves on; the io lamps follow
    ' the io bits set in the stand-in.
    <Fact>
    Public Sub Config58_NextAxisNextCardAndIoLamps()
        intChoiceAxisNo = 15
        Dim f = Opens(New Config58())
        Raise(f, "Next_Axis_Click", f, EventArgs.Empty)
        Assert.Equal(0, intChoiceAxisNo)
        Raise(f, "Next_Card_Click", f, EventArgs.Empty)
        Assert.Equal(8, intChoiceAxisNo)
        nmc_set_io(8158, 1, 0, &H5)
        Raise(f, "Timer1_Tick", f, EventArgs.Empty)
        Assert.NotEqual(0, CInt(f.DBoolean4.GetState(14)))
        Assert.Equal(0, CInt(f.DBoolean4.GetState(13)))
    End Sub

    ' The move ratio takes no text that is not a number: the stored ratio comes back.
    <Fact>
    Public Sub Config58_NonNumericMoveRatioIsRefused()
        intChoiceAxisNo = 10
        Dim f = Opens(New Config58())
        f.txt_move_ratio.Text = "2"
        f.txt_move_ratio.Text = "abc"
        Assert.Equal("2", f.txt_move_ratio.Text)
        Assert.Equal(2.0, nmc_get("B_8158_set_move_ratio", 10, 2))
    End Sub

    ' Relative moves forward in the T profile and backward in the S profile, on axis 12.
    <Fact>
    Public Sub Operate58_RelativeMovesInTAndSProfile()
        Dim f = OpenOperate(12)
        f.Distance.Text = "250"
        Press(f, f.DBoolean1, "DBoolean1_ButtonClick", 3, 1)
        Press(f, f.DBoolean2, "DBoolean2_ButtonClick", 1, 1)
        Assert.Equal(250.0, nmc_get("B_8158_start_tr_move", 12, 2))
        Press(f, f.DBoolean2, "DBoolean2_ButtonClick", 1, 0)
        f.grp_Single_axis_move_profile_1.Checked = True
        Press(f, f.DBoolean2, "DBoolean2_ButtonClick", 0, 1)
        Assert.Equal(-250.0, nmc_get("B_8158_start_sr_move", 12, 2))
        Assert.Equal(0.0, Position(12))
    End Sub

    ' Absolute move to Position1, set position, stop.
    <Fact>
    Public Sub Operate58_AbsoluteMoveSetPositionAndStop()
        Dim f = OpenOperate(14)
        f.Position1.Text = "700"
        Press(f, f.DBoolean1, "DBoolean1_ButtonClick", 4, 1)
        Press(f, f.DBoolean2, "DBoolean2_ButtonClick", 1, 1)
        Assert.Equal(700.0, Position(14))
        f.Text6.Text = "42"
        f.Set_Position_Bn.PerformClick()
        Assert.Equal(42.0, Position(14))
        Press(f, f.DBoolean3, "DBoolean3_ButtonClick_1", 0, 1)
        Assert.Equal(0.1, nmc_get("B_8158_sd_stop", 14, 2))
        Assert.True(f.Next_Card.Enabled)
    End Sub

    ' A continuous move runs at its speed until Stop; a home move ends at 0.
    <Fact>
    Public Sub Operate58_ContinuousMoveUntilStopAndHome()
        Dim f = OpenOperate(10)
        f.Maximum_Velocity.Text = "3000"
        Press(f, f.DBoolean1, "DBoolean1_ButtonClick", 2, 1)
        Press(f, f.DBoolean2, "DBoolean2_ButtonClick", 0, 1)
        Assert.Equal(-3000.0, nmc_get("B_8158_tv_move", 10, 3))
        Assert.NotEqual(0, B_8158_motion_done(10))
        Press(f, f.DBoolean3, "DBoolean3_ButtonClick_1", 0, 1)
        Assert.Equal(0, B_8158_motion_done(10))
        Press(f, f.DBoolean2, "DBoolean2_ButtonClick", 0, 0)
        Press(f, f.DBoolean1, "DBoolean1_ButtonClick", 0, 1)
        Press(f, f.DBoolean2, "DBoolean2_ButtonClick", 1, 1)
        Assert.Equal(3000.0, nmc_get("B_8158_home_move", 10, 3))
        Assert.Equal(0.0, Position(10))
    End Sub

    ' A start before an operation mode is chosen is refused with the screen's message.
    <Fact>
    Public Sub Operate58_StartWithoutModeIsRefused()
        Dim f = OpenOperate(15)
        For i As Short = 0 To 4
            f.DBoolean1.SetState(i, 0)
        Next
        Press(f, f.DBoolean2, "DBoolean2_ButtonClick", 1, 1)
        Assert.Contains("Press 'Operation Mode' Button First", Messages)
        Assert.True(Double.IsNaN(nmc_get("B_8158_start_ta_move", 15, 2)))
    End Sub

    ' Operate58 saves the distance under the key its Load reads back; a reopened screen shows it.
    <Fact>
    Public Sub Operate58_SavedDistanceIsReadBack()
        Dim f = OpenOperate(11)
        f.Distance.Text = "321"
        Raise(f, "Save_Config_Click", f, EventArgs.Empty)
        Assert.Equal("321", Ini("8158MC.ini", "Axis11", "Single_axis_move_position_rel").Trim())
        f.Close()
        Dim g = OpenOperate(11)
        Assert.Equal("321", g.Distance.Text.Trim())
    End Sub

    ' An axis that 8158MC.ini holds no Speed_range for gets the range 100000, which Save writes.
    <Fact>
    Public Sub Operate58_MissingSpeedRangeBecomes100000()
        WritePrivateProfileString("Axis9", "Speed_range", 0, WinDir & "\8158MC.ini")
        Dim f = OpenOperate()
        Raise(f, "Save_Config_Click", f, EventArgs.Empty)
        Assert.Equal("100000", Ini("8158MC.ini", "Axis9", "Speed_range"))
    End Sub

    ' The speed profile and velocity windows open and close from their buttons.
    <Fact>
    Public Sub Operate58_SpeedProfileAndVelocityWindows()
        Dim f = OpenOperate()
        f.CMD_Speed_Profile.Enabled = True
        f.CMD_Speed_Profile.PerformClick()
        Assert.True(SpeedProfile58b.DefInstance.Visible)
        f.CMD_Speed_Profile.PerformClick()
        Assert.Equal("Show Speed_Profile", f.CMD_Speed_Profile.Text)
        f.CMD_Show_Vel.PerformClick()
        Assert.True(Velocity58.DefInstance.Visible)
        f.CMD_Show_Vel.PerformClick()
        Assert.Equal("Show Curve", f.CMD_Show_Vel.Text)
    End Sub

    ' The home and pulser modes open their setup dialogs.
    <Fact>
    Public Sub Operate58_HomeAndPulserModesOpenTheirDialogs()
        Dim f = OpenOperate()
        Press(f, f.DBoolean1, "DBoolean1_ButtonClick", 0, 1)
        Press(f, f.DBoolean1, "DBoolean1_ButtonClick", 1, 1)
        Assert.Contains("HomeMove58", Messages)
        Assert.Contains("MPconfig58", Messages)
    End Sub

    ' The Home Mode dialog, closed with its Close button or its window's close box,
    ' stops its timer from acting: an axis the 8158 arrays do not have, selected later in the tree,
    ' is not read.
    <Theory, InlineData(False), InlineData(True)>
    Public Sub HomeMove58_ClosedDialogTimerDoesNotAct(ByVal byItsBox As Boolean)
        Dim f = OpenOperate()
        Dim h = HomeMove58.DefInstance
        MsgCloser.Stop()                                            ' it would close the dialog by itself
        CloseWithItsButtonOrBox(byItsBox, h, Sub() Press(f, f.DBoolean1, "DBoolean1_ButtonClick", 0, 1))
        intChoiceAxisNo = 8 * MAX_CARDS_PCI_8158 + 1
        Raise(h, "Timer1_Tick", h, EventArgs.Empty)
        intChoiceAxisNo = 8
    End Sub

    ' A selection in the tree closes Operate58 before taking the new node's axis: its Closed stops
    ' its own axis 8 with that axis's deceleration, not axis 3 of the PCI-8164 node selected.
    <Fact>
    Public Sub Operate58_ClosedByTreeSelectionStopsItsOwnAxis()
        Dim f = OpenOperate()
        f.T_Deceleration.Text = "0.37"
        SelectNode("FENVEVIA\Motion\PCI-8164\Hardware\Card 0\Axis 3")
        Opened.Add(Config64a)
        Assert.Equal(0.37, nmc_get("B_8158_sd_stop", 8, 2))
    End Sub

    ' The two-axis screen moves its first axis (8) by its distance.
    <Fact>
    Public Sub TwoAxis58_GoMovesTheAxisByItsDistance()
        Dim f = Opens(New twoaxisoperate58())
        Dim before As Double = Position(8)
        f.Distance1.Text = "400"
        f.cmd_GO_UP_1.PerformClick()
        Assert.Equal(400.0, nmc_get("B_8158_start_tr_move", 8, 2))
        Assert.Equal(before + 400.0, Position(8))
    End Sub

    ' In repeat mode the second axis (9) runs forward, then back (-50), until STOP.
    <Fact>
    Public Sub TwoAxis58_RepeatModeRunsUntilStop()
        Dim f = Opens(New twoaxisoperate58())
        f.Distance2.Text = "50"
        f.Move_Delay_2.Text = "0"
        f.Repeat_Mode_ON_2.Checked = True
        f.cmd_GO_UP_2.PerformClick()
        Dim back As Boolean = False
        Dim until As Date = Now.AddSeconds(10)
        Do Until back Or Now > until
            Application.DoEvents()
            back = (nmc_get("B_8158_start_tr_move", 9, 2) = -50.0)
        Loop
        Assert.True(back)
        f.cmd_STOP_2.PerformClick()
        Assert.True(f.cmd_GO_UP_2.Enabled)
    End Sub

    ' The four-axis screen's fourth axis (11) reaches its absolute target.
    <Fact>
    Public Sub FourAxis58_FourthAxisReachesItsTarget()
        Dim f = Opens(New fouraxisoperate58())
        f.cbo_Operation_Mode_4.SelectedIndex = 0
        f.Position4_1.Text = "900"
        f.cmd_GO_UP_4.PerformClick()
        Assert.Equal(900.0, Position(11))
    End Sub

    ' An incremental jog on X (axis 8) moves it by the step; the timer shows the position.
    <Fact>
    Public Sub TwoD58_IncrementalJogMovesXAndTimerShowsIt()
        Dim f = Opens(New TwoDMotion58())
        f.B_IJog.Checked = True
        f.T_Step.Text = "30"
        Dim before As Double = Position(8)
        GetType(Control).GetMethod("OnMouseDown", BindingFlags.Instance Or BindingFlags.NonPublic).Invoke(f.C_XF, New Object() {New MouseEventArgs(MouseButtons.Left, 1, 1, 1, 0)})
        Assert.Equal(30.0, nmc_get("B_8158_start_tr_move", 8, 2))
        Raise(f, "Timer1_Tick", f, EventArgs.Empty)
        Assert.Equal(before + 30.0, CDbl(f.T_CurX.Text))
    End Sub

    ' A relative line of X and Y (axes 8, 9) by the set distances, then home of X.
    <Fact>
    Public Sub TwoD58_LineMoveAndHome()
        Dim f = Opens(New TwoDMotion58())
        f.O_Mode0.Checked = True
        f.Distance1.Text = "300"
        f.Distance2.Text = "400"
        Dim x As Double = Position(8), y As Double = Position(9)
        Raise(f, "DBoolean1_MouseDownEvent", f.DBoolean1, New _DDBooleanEvents_MouseDownEvent(1, 0, 0, 0))
        Assert.Equal(300.0, nmc_get("B_8158_start_tr_move_xy", 1, 2))
        Assert.Equal(x + 300.0, Position(8))
        Assert.Equal(y + 400.0, Position(9))
        f.Home_Forward.PerformClick()
        Assert.Equal(0.0, Position(8))
    End Sub

    ' Operation Mode of a line: Absolute names the values positions, Relative distances.
    <Fact>
    Public Sub TwoD58_OperationModeNamesTheValues()
        Dim f = Opens(New TwoDMotion58())
        f.O_Mode0.Checked = True
        f.cbo_Operation_Mode.SelectedIndex = 0
        Assert.Equal({"Position X :", "Position Y :"}, {f.labDistance1.Text, f.labDistance2.Text})
        f.cbo_Operation_Mode.SelectedIndex = 1
        Assert.Equal({"Distance X :", "Distance Y :"}, {f.labDistance1.Text, f.labDistance2.Text})
    End Sub

    ' The diagonal jog keys move X and Y together (a step, or a continuous jog that their
    ' release stops); the Run and Stop keys go dark when released.
    <Fact>
    Public Sub TwoD58_DiagonalJogAndKeyRelease()
        SelectNode("FENVEVIA\Motion\PCI-8158\Functions\2D-Motion")
        Dim f = TwoDMotion58a
        Opened.Add(f)
        Dim release = Sub(c As Control) GetType(Control).GetMethod("OnMouseUp", BindingFlags.Instance Or BindingFlags.NonPublic).Invoke(c, New Object() {New MouseEventArgs(MouseButtons.Left, 1, 1, 1, 0)})
        f.B_IJog.Checked = True
        f.T_Step.Text = "30"
        Dim x As Double = Position(8), y As Double = Position(9)
        PressOn(f.C_XBYF)
        Assert.Equal({x - 30.0, y + 30.0}, {Position(8), Position(9)})
        f.B_CJog.Checked = True
        PressOn(f.C_XFYB)
        Assert.True(nmc_get("B_8158_sv_move", 8, 3) > 0 And nmc_get("B_8158_sv_move", 9, 3) < 0)
        Dim vx, vy As Double
        B_8158_get_current_speed(8, vx)
        B_8158_get_current_speed(9, vy)
        Assert.True(vx > 0 And vy > 0)
        release(f.C_XFYB)
        B_8158_get_current_speed(8, vx)
        B_8158_get_current_speed(9, vy)
        Assert.Equal({0.0, 0.0}, {vx, vy})
        PressOn(f.DBoolean2)
        release(f.DBoolean2)
        Assert.Equal(0, CInt(f.DBoolean2.GetState(0)))
    End Sub

    ' Every bank shows all its cells: a click on the top cell of the DO bank sets output bit 7.
    ' The mode row is a radio group: after Next Axis only the new axis's mode (absolute) is lit.
    <Fact>
    Public Sub Operate58_DoBankHasAllCells_NextAxisLightsOneMode()
        Dim f = OpenOperate(8)
        Dim outputs As Integer
        PressOn(f.DO_B_Set)
        B_8158_get_gpio_output(1, outputs)
        Assert.Equal(128, outputs And 128)
        Press(f, f.DBoolean1, "DBoolean1_ButtonClick", 2, 1)
        Raise(f, "Next_Axis_Click", f, EventArgs.Empty)
        Assert.Equal(1, Enumerable.Range(0, 5).Count(Function(i) f.DBoolean1.GetState(CShort(i)) <> 0))
        Assert.Equal("Move to Position1", f.Play_Key1.Text)
    End Sub

    ' The card reports the speed without sign: a backward continuous move shows 2500.
    <Fact>
    Public Sub Operate58_BackwardMoveShowsSpeedWithoutSign()
        Dim f = OpenOperate(13)
        f.Maximum_Velocity.Text = "2500"
        Press(f, f.DBoolean1, "DBoolean1_ButtonClick", 2, 1)
        Press(f, f.DBoolean2, "DBoolean2_ButtonClick", 0, 1)
        Raise(f, "Timer1_Tick", f, EventArgs.Empty)
        Assert.Equal(2500.0, CDbl(f.Show_Vel.Text))
    End Sub

    ' Exit closes the screens the start created and nobody opened: their Closed runs without an
    ' exception. With Operate58 as the start leaves it (never loaded), 2-Axes and 4-Axes Operate
    ' open from the tree.
    <Fact>
    Public Sub UnloadedScreensClose_TwoAndFourAxisOpenBeforeOperate58()
        For Each f As Form In New Form() {twoaxisoperate58a, fouraxisoperate58a, twoaxisoperate54a, fouraxisoperate54a}
            Raise(f, f.GetType().Name & "_Closed", f, EventArgs.Empty)
        Next
        Operate58a = New Operate58()
        bolOperate58a = False
        SelectNode("FENVEVIA\Motion\PCI-8158\Functions\2-Axes Operate")
        Assert.True(twoaxisoperate58a.Visible)
        SelectNode("FENVEVIA\Motion\PCI-8158\Functions\4-Axes Operate")
        Opened.Add(fouraxisoperate58a)
        Assert.True(fouraxisoperate58a.Visible)
    End Sub

    ' Repeat Mode ON: a forward relative move on axis 13 runs back (-150) and forth until Stop.
    <Fact>
    Public Sub Operate58_RepeatModeRunsBackAndForthUntilStop()
        Dim f = OpenOperate(13)
        f.Distance.Text = "150"
        f.Move_Delay.Text = "0"
        f.grp_Single_axis_move_repeat_mode_1.Checked = True
        Press(f, f.DBoolean1, "DBoolean1_ButtonClick", 3, 1)
        Press(f, f.DBoolean2, "DBoolean2_ButtonClick", 1, 1)
        Dim back As Boolean = False
        Dim until As Date = Now.AddSeconds(10)
        Do Until back Or Now > until
            Application.DoEvents()
            back = (nmc_get("B_8158_start_tr_move", 13, 2) = -150.0)
        Loop
        Assert.True(back)
        Press(f, f.DBoolean3, "DBoolean3_ButtonClick_1", 0, 1)
        Assert.True(f.Next_Card.Enabled)
    End Sub

    ' In Circular mode Operation Mode names the arc's end and centre ABS or Dis, and going
    ' back to Linear names the line's values again.
    <Fact>
    Public Sub TwoD58_OperationModeNamesTheArcValues()
        Dim f = Opens(New TwoDMotion58())
        f.O_Mode1.Checked = True
        f.cbo_Operation_Mode.SelectedIndex = 0
        Assert.Equal({"ABS EndPos X :", "ABS EndPos Y :", "ABS Center X :", "ABS Center Y :"}, {f.labDistance1.Text, f.labDistance2.Text, f.labPos_Center_X.Text, f.labPos_Center_Y.Text})
        f.O_Mode0.Checked = True
        Assert.Equal({"Position X :", "Position Y :"}, {f.labDistance1.Text, f.labDistance2.Text})
    End Sub

    ' Save writes each card's own firmware version under its CardN section.
    <Fact>
    Public Sub TwoAxis58_SaveWritesEachCardsOwnFirmware()
        Dim f = Opens(New twoaxisoperate58())
        Raise(f, "Save_Config_Click", f, EventArgs.Empty)
        For card As Integer = 0 To 1
            Dim fw, drv, dll As Integer
            B_8158_get_version(card, fw, drv, dll)
            Assert.Equal(CStr(fw), Ini("8158.ini", "Card" & card, "FIRMWARE_Ver"))
        Next
    End Sub
End Class
