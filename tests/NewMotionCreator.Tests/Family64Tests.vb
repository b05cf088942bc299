Imports System.Reflection
Imports System.Runtime.InteropServices
Imports AxBelbeLia

' Family 64: the PCI-8164 screens, opened from the tree of the started program (two 8164 cards,
' axes 0..7) and driven through their own controls and handlers; the card stand-in (libcards.so)
' tells what reached the card, the 8164 files what was saved.
Public Class Family64Tests
    Implements IDisposable

    Private Const Tree As String = "FENVEVIA\Motion\PCI-8164\"
    Private ReadOnly Messages As New List(Of String)
    Private ReadOnly MsgCloser As New Timer With {.Interval = 30}

    Public Sub New()
        ProgramStart.Started()
        ' MsgBox and the mode dialogs are modal: the test closes each one and keeps its text.
        AddHandler MsgCloser.Tick, AddressOf CloseModals
        MsgCloser.Start()
    End Sub

    Private Sub CloseModals(ByVal sender As Object, ByVal e As EventArgs)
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
        For Each f As Form In New Form() {Config64a, Operate64a, twoaxisoperate64a, fouraxisoperate64a, XYInterpolation64a}
            If f IsNot Nothing AndAlso f.Visible Then f.Close()
        Next
    End Sub

    ' Opens a screen as a click on its tree node does (the family node first, so that a node
    ' selected by an earlier test is selected anew).
    Private Shared Sub Open(ByVal node As String)
        SelectNode("FENVEVIA\Motion\PCI-8164")
        SelectNode(Tree & node)
    End Sub

    Private Shared Sub Click(ByVal form As Object, ByVal handler As String)
        Raise(form, handler, form, EventArgs.Empty)
    End Sub

    ' Operate64's mode buttons: cell 4 absolute, 3 relative, 2 continuous, 1 pulser, 0 home.
    Private Shared Sub Mode(ByVal f As Operate64, ByVal cell As Short)
        For i As Short = 0 To 4
            f.DBoolean1.SetState(i, 0)
        Next
        Press(f, f.DBoolean1, "DBoolean1_ButtonClick", cell, 1)
    End Sub

    ' Waits (pumping messages) until the last call of entry for key passed value as argument argno.
    Private Shared Function Called(ByVal entry As String, ByVal key As Integer, ByVal argno As Integer, ByVal value As Double) As Boolean
        Dim until As Date = Now.AddSeconds(5)
        Do
            If nmc_get(entry, key, argno) = value Then Return True
            Application.DoEvents()
            Threading.Thread.Sleep(5)
        Loop While Now < until
        Return False
    End Function

    ' The Integer at index of array number k (48 entries each) of the binary 8164.ini.
    Private Shared Function IniInt(ByVal k As Integer, ByVal index As Integer) As Integer
        Dim n As Integer = FreeFile()
        Dim v As Integer
        FileOpen(n, WinDir & "\8164.ini", OpenMode.Binary)
        FileGet(n, v, k * 192 + index * 4 + 1)
        FileClose(n)
        Return v
    End Function

    ' A setting reaches the card, Save writes 8164.ini, the screen opened again shows it.
    <Fact>
    Public Sub Config64_SettingReachesCard_SaveAndReload()
        Open("Hardware\Card 1\Axis 5")
        Config64a.grp_alm_logic_1.Checked = True
        Config64a.grp_Pulse_output_mode_6.Checked = True
        Assert.Equal(1.0, nmc_get("B_8164_set_alm", 5, 2))
        Assert.Equal(6.0, nmc_get("B_8164_set_pls_outmode", 5, 2))
        Click(Config64a, "Save_Config_Click")
        Assert.Equal(1, IniInt(4, 5))                 ' alm_logic, axis 5
        Assert.Equal(6, IniInt(22, 5))                ' Pulse_output_mode, axis 5
        Open("Hardware\Card 1\Axis 6")
        Open("Hardware\Card 1\Axis 5")
        Assert.True(Config64a.grp_alm_logic_1.Checked)
        Assert.True(Config64a.grp_Pulse_output_mode_6.Checked)
    End Sub

    ' Next Axis / Next Card move on; the io lamps follow the axis' io bits.
    <Fact>
    Public Sub Config64_NextAxisNextCardAndIoLamps()
        Open("Hardware\Card 1\Axis 6")
        Click(Config64a, "Next_Axis_Click")
        Assert.Equal(7, intChoiceAxisNo)
        Assert.Equal("Axis no : Axis  7", Config64a.Configurate_Axis_Label.Text)
        nmc_set_io(8164, 1, 3, &H11)                  ' ALM and ORG of axis 7
        Click(Config64a, "Timer1_Tick")
        Assert.NotEqual(0, CInt(Config64a.DBoolean4.GetState(9)))
        Assert.NotEqual(0, CInt(Config64a.DBoolean4.GetState(5)))
        Assert.Equal(0, CInt(Config64a.DBoolean4.GetState(8)))
        Click(Config64a, "Next_Card_Click")
        Assert.Equal(0, intChoiceCardNo)
        Assert.Equal(3, intChoiceAxisNo)
    End Sub

    ' Absolute, relative (S profile) and continuous moves, speed change and stop.
    <Fact>
    Public Sub Operate64_MovesSpeedChangeAndStop()
        Open("Functions\1-Axes Operate")
        Dim f = Operate64a
        Dim ax As Integer = intChoiceAxisNo
        f.Start_Velocity.Text = "100"
        f.Maximum_Velocity.Text = "4000"
        Mode(f, 4)
        f.Position1.Text = "1200"
        Press(f, f.DBoolean2, "DBoolean2_ButtonClick", 1, 1)        ' Move to Position1
        Assert.Equal(1200.0, nmc_get("B_8164_start_ta_move", ax, 2))
        Press(f, f.DBoolean2, "DBoolean2_ButtonClick", 1, 0)
        Click(f, "Timer1_Tick")
        Assert.Equal(1200, CInt(f.Command_Position.Text))
        Mode(f, 3)
        f.grp_Single_axis_move_profile_1.Checked = True
        f.Distance.Text = "300"
        Press(f, f.DBoolean2, "DBoolean2_ButtonClick", 0, 1)        ' Backward
        Assert.Equal(-300.0, nmc_get("B_8164_start_sr_move", ax, 2))
        Press(f, f.DBoolean2, "DBoolean2_ButtonClick", 0, 0)
        Mode(f, 2)
        f.grp_Single_axis_move_profile_0.Checked = True
        Press(f, f.DBoolean2, "DBoolean2_ButtonClick", 1, 1)        ' Forward
        Assert.Equal(4000.0, nmc_get("B_8164_tv_move", ax, 3))
        f.Maximum_Velocity.Text = "5000"
        Click(f, "CMD_V_Change_Click")
        Assert.Equal(5000.0, nmc_get("B_8164_v_change", ax, 2))
        Click(f, "Timer1_Tick")
        Press(f, f.DBoolean3, "DBoolean3_ButtonClick_1", 0, 1)      ' stop
        Assert.Equal(0.1, nmc_get("B_8164_sd_stop", ax, 2))
    End Sub

    ' Home with HomeMove64's mode, pulser move with MPconfig64, set position.
    <Fact>
    Public Sub Operate64_HomePulserAndSetPosition()
        Open("Functions\1-Axes Operate")
        Dim f = Operate64a
        Dim ax As Integer = intChoiceAxisNo
        Mode(f, 0)
        Assert.Contains("HomeMove64", Messages)
        f.Text6.Text = "750"
        Click(f, "Set_Position_Bn_Click")
        Press(f, f.DBoolean2, "DBoolean2_ButtonClick", 1, 1)
        Assert.False(Double.IsNaN(nmc_get("B_8164_home_move", ax, 2)))
        Press(f, f.DBoolean2, "DBoolean2_ButtonClick", 1, 0)
        f.Check1.Checked = True                                     ' home search, ORG distance from HomeMove64
        Press(f, f.DBoolean2, "DBoolean2_ButtonClick", 1, 1)
        Assert.Equal(CDbl(HomeMove64.DefInstance.Text3.Text), nmc_get("B_8164_home_search", ax, 5))
        Press(f, f.DBoolean2, "DBoolean2_ButtonClick", 1, 0)
        Mode(f, 1)
        Assert.Contains("MPconfig64", Messages)
        Press(f, f.DBoolean2, "DBoolean2_ButtonClick", 1, 1)
        Assert.False(Double.IsNaN(nmc_get("B_8164_pulser_vmove", ax, 2)))
        Press(f, f.DBoolean2, "DBoolean2_ButtonClick", 1, 0)
        Click(f, "Set_Position_Bn_Click")
        Click(f, "Timer1_Tick")
        Assert.Equal(750, CInt(f.Text5_1.Text))
    End Sub

    ' Rule: a start with no operation mode, and Set Position with a position that is not a
    ' number, are refused with a message; the screen stays usable.
    <Fact>
    Public Sub Operate64_StartWithoutModeAndBadPositionRefused()
        Open("Functions\1-Axes Operate")
        Dim f = Operate64a
        Dim ax As Integer = intChoiceAxisNo
        f.grp_Single_axis_move_repeat_mode_1.Checked = True
        For i As Short = 0 To 4
            f.DBoolean1.SetState(i, 0)
        Next
        Press(f, f.DBoolean2, "DBoolean2_ButtonClick", 1, 1)
        Click(f, "Timer1_Tick")
        Assert.Contains("Press 'Operation Mode' Button First", Messages)
        Assert.True(f.Next_Card.Enabled)
        Assert.True(f.Close_Renamed.Enabled)
        Dim before As Double = nmc_get("B_8164_set_position", ax, 2)
        f.Text6.Text = "12x"
        Click(f, "Set_Position_Bn_Click")
        Assert.Equal(before, nmc_get("B_8164_set_position", ax, 2))
    End Sub

    ' Error-counter check on and off, velocity chart and speed profile windows.
    <Fact>
    Public Sub Operate64_ErrorCheck_VelocityChart_SpeedProfile()
        Open("Functions\1-Axes Operate")
        Dim f = Operate64a
        Dim ax As Integer = intChoiceAxisNo
        f.ErrorDetect.Text = "250"
        Click(f, "ErrorDetectSet_Click")
        Assert.Equal(250.0, nmc_get("B_8164_set_error_counter_check", ax, 2))
        Assert.Equal(1.0, nmc_get("B_8164_set_error_counter_check", ax, 3))
        Click(f, "ErrorDetectOff_Click")
        Assert.Equal(0.0, nmc_get("B_8164_set_error_counter_check", ax, 3))
        Click(f, "CMD_Show_Vel_Click")
        Assert.True(Velocity64.DefInstance.Visible)
        Click(f, "CMD_Show_Vel_Click")
        Assert.Equal("Show Curve", f.CMD_Show_Vel.Text)
        Mode(f, 4)
        Click(f, "CMD_Speed_Profile_Click")
        Assert.True(SpeedProfile64b.DefInstance.Visible)
        Click(f, "CMD_Speed_Profile_Click")
        Assert.Equal("Show Speed_Profile", f.CMD_Speed_Profile.Text)
    End Sub

    ' The two-axis screen moves its axis and runs a repeat until STOP.
    <Fact>
    Public Sub TwoAxis64_MoveAndRepeatMode()
        Open("Functions\2-Axes Operate")
        Dim f = twoaxisoperate64a
        Dim ax As Integer = intChoiceAxisNo1Of(f)
        f.Start_Velocity_1.Text = "100"
        f.Maximum_Velocity_1.Text = "1000"
        f.Distance1.Text = "2000"
        Click(f, "cmd_GO_UP_1_Click")
        Assert.Equal(2000.0, nmc_get("B_8164_start_tr_move", ax, 2))
        Click(f, "cmd_STOP_1_Click")
        f.Repeat_Mode_ON_1.Checked = True
        Click(f, "cmd_GO_UP_1_Click")
        Assert.True(Called("B_8164_start_tr_move", ax, 2, -2000.0))   ' the repeat leg back
        Assert.True(Called("B_8164_start_tr_move", ax, 2, 2000.0))
        Click(f, "cmd_STOP_1_Click")
        Assert.False(Double.IsNaN(nmc_get("B_8164_sd_stop", ax, 2)))
        nmc_set_io(8164, 1, 0, &H1)                   ' ALM of axis 4
        Click(f, "Timer1_Tick")
        Assert.NotEqual(0, CInt(f.DBoolean5.GetState(twoaxisoperate64.tagDBoolean.INP_ALM)))
        Assert.Equal(0, CInt(f.DBoolean5.GetState(twoaxisoperate64.tagDBoolean.INP_PEL)))
    End Sub

    ' Opening the four-axis screen sets all four axes of each card from the saved settings, the
    ' latch logic of axes 2 and 3 included, whatever the card held before.
    <Fact>
    Public Sub FourAxis64_LoadConfiguresAllFourAxesOfEachCard()
        PCI_8164.B_8164_set_el(6, 5)
        PCI_8164.B_8164_set_ltc_logic(7, 5)
        Open("Functions\4-Axes Operate")
        Dim f = fouraxisoperate64a
        Assert.Equal(CDbl(f.el_mode(6)), nmc_get("B_8164_set_el", 6, 2))
        Assert.Equal(CDbl(f.ltc_logic(7)), nmc_get("B_8164_set_ltc_logic", 7, 2))
    End Sub

    ' The two-axis screen's ERC lamp shows the ERC bit (bit 11) of its axis.
    <Fact>
    Public Sub TwoAxis64_ErcLampShowsTheErcBit()
        Open("Functions\2-Axes Operate")
        Dim f = twoaxisoperate64a
        nmc_set_io(8164, 1, 0, &H800)                 ' ERC of axis 4
        Click(f, "Timer1_Tick")
        nmc_set_io(8164, 1, 0, 0)
        Assert.NotEqual(0, CInt(f.DBoolean5.GetState(twoaxisoperate64.tagDBoolean.INP_ERC)))
    End Sub

    Private Shared Function intChoiceAxisNo1Of(ByVal f As Object) As Integer
        Return CInt(f.GetType().GetField("intChoiceAxisNo1", BindingFlags.Instance Or BindingFlags.NonPublic).GetValue(f))
    End Function

    ' The four-axis screen's second panel (axis 5) reaches its axis; its lamps show the io bits.
    <Fact>
    Public Sub FourAxis64_SecondPanelMovesAndShowsIo()
        Open("Functions\4-Axes Operate")
        Dim f = fouraxisoperate64a
        Assert.True(f.Frame8.Contains(f.Distance2))
        f.Start_Velocity_2.Text = "100"
        f.Maximum_Velocity_2.Text = "1000"
        f.Distance2.Text = "3000"
        Click(f, "cmd_GO_UP_2_Click")
        Assert.Equal(3000.0, nmc_get("B_8164_start_tr_move", 5, 2))
        nmc_set_io(8164, 1, 1, &H2)                   ' +EL of axis 5, third lamp from the left
        Click(f, "Timer1_Tick")
        Assert.NotEqual(0, CInt(f.DBoolean8.GetState(7)))
    End Sub

    ' XY interpolation, a line and an arc on the card's X/Y axes; the graph is replotted.
    <Fact>
    Public Sub XYInterpolation64_LineAndArc()
        Open("Functions\XY-Interpolation")
        Dim f = XYInterpolation64a
        f.Vel_T_Curve.Checked = True
        f.Start_Velocity.Text = "100"
        f.Maximum_Velocity.Text = "1000"
        f.Distance1.Text = "8000"
        f.Distance2.Text = "6000"
        Click(f, "cmd_GO_UP_Click")
        Assert.Equal(8000.0, nmc_get("B_8164_start_ta_move_xy", 1, 2))
        Assert.Equal(6000.0, nmc_get("B_8164_start_ta_move_xy", 1, 3))
        Click(f, "Timer1_Tick")
        Assert.Equal(8000, CInt(f.Command_Position_1.Text))
        f.cbo_Operation_Mode.SelectedIndex = 1
        f.Pos_Center_X.Text = "6000"
        f.Distance1.Text = "4000"
        f.Distance2.Text = "0"
        Click(f, "cmd_GO_UP_Click")
        Assert.Equal(6000.0, nmc_get("B_8164_start_ta_arc_xy", 1, 2))
        Assert.Equal(4000.0, nmc_get("B_8164_start_ta_arc_xy", 1, 4))
        Click(f, "Timer1_Tick")
        Click(f, "XY_Move_Def_Click")
        Assert.Equal(12.0, f.DXYGraph1.XAxis.Maximum)
    End Sub

    ' Going back (GO DOWN) along a relative arc sends its centre and end negated, as the line's
    ' way back negates its distances; an empty centre box is refused with the screen's message.
    <Fact>
    Public Sub XYInterpolation64_RelativeArcBackAndEmptyCentre()
        Open("Functions\XY-Interpolation")
        Dim f = XYInterpolation64a
        f.Vel_T_Curve.Checked = True
        f.cbo_Operation_Mode.SelectedIndex = 1                      ' arc
        f.cbo_Operation_Mode_1.SelectedIndex = 1                    ' relative
        f.Pos_Center_X.Text = "3000"
        f.Pos_Center_Y.Text = "0"
        f.Distance1.Text = "6000"
        f.Distance2.Text = "0"
        Click(f, "cmd_GO_DOWN_Click")
        Assert.Equal(-3000.0, nmc_get("B_8164_start_tr_arc_xy", 1, 2))
        Assert.Equal(-6000.0, nmc_get("B_8164_start_tr_arc_xy", 1, 4))
        Click(f, "cmd_STOP_Click")
        f.Pos_Center_X.Text = ""
        Messages.Clear()
        Click(f, "cmd_GO_UP_Click")
        Assert.Contains("Float Number required ", Messages)
    End Sub

    ' Rule: every 8164 screen reads the binary file the configuration screen writes.
    <Fact>
    Public Sub TwoAxisScreenReadsTheSettingsConfigSaved()
        Open("Hardware\Card 1\Axis 4")
        Config64a.grp_el_mode_1.Checked = True
        Click(Config64a, "Save_Config_Click")
        Open("Functions\2-Axes Operate")
        Assert.Equal(1, twoaxisoperate64a.el_mode(4))
    End Sub

    ' Errors: text that is not a number is refused with the screen's message.
    <Fact>
    Public Sub NonNumericEntriesAreRefused()
        Open("Hardware\Card 1\Axis 4")
        Config64a.txt_move_ratio.Text = "2"
        Config64a.txt_move_ratio.Text = "x"
        Assert.Equal("2", Config64a.txt_move_ratio.Text.Trim())
        Assert.Equal(2.0, nmc_get("B_8164_set_move_ratio", 4, 2))
        Open("Functions\1-Axes Operate")
        Operate64a.ErrorDetect.Text = "abc"
        Click(Operate64a, "ErrorDetectSet_Click")
        Assert.Contains("Integer Number required ", Messages)
    End Sub

    ' The two-axis screen's AxisN Reset zeroes its axis; Servo On Low/High reach the card.
    <Fact>
    Public Sub TwoAxis64_ResetAndServoOn()
        Open("Functions\2-Axes Operate")
        Dim f = twoaxisoperate64a
        Dim ax As Integer = intChoiceAxisNo1Of(f)
        f.Start_Velocity_1.Text = "100"
        f.Maximum_Velocity_1.Text = "1000"
        f.Distance1.Text = "700"
        Click(f, "cmd_GO_UP_1_Click")
        f.Button1.PerformClick()
        Dim p, t As Double, c As Integer
        PCI_8164.B_8164_get_position(ax, p)
        PCI_8164.B_8164_get_command(ax, c)
        PCI_8164.B_8164_get_target_pos(ax, t)
        Assert.Equal({0.0, 0.0, 0.0}, {p, CDbl(c), t})
        f.grp_SVON_logic_A_0.Checked = True
        f.grp_SVON_logic_A_1.Checked = True
        Assert.Equal(1.0, nmc_get("B_8164_set_servo", ax, 2))
        f.grp_SVON_logic_A_0.Checked = True
        Assert.Equal(0.0, nmc_get("B_8164_set_servo", ax, 2))
        f.grp_SVON_logic_B_0.Checked = True
        f.grp_SVON_logic_B_1.Checked = True
        Assert.Equal(1.0, nmc_get("B_8164_set_servo", ax + 1, 2))
    End Sub

    ' The two-axis screen's driver lamps light under their captions, a row counted from
    ' the right: RDY cell 9, ALM (bit 0) cell 8, +EL (bit 1) cell 7, INP (bit 9) cell 0.
    <Fact>
    Public Sub TwoAxis64_DriverLampsUnderTheirCaptions()
        Open("Functions\2-Axes Operate")
        Dim f = twoaxisoperate64a
        nmc_set_io(8164, 1, 0, &H1 Or &H200)          ' ALM and INP of axis 4
        Click(f, "Timer1_Tick")
        Assert.NotEqual(0, CInt(f.DBoolean5.GetState(8)))
        Assert.NotEqual(0, CInt(f.DBoolean5.GetState(0)))
        Assert.Equal(0, CInt(f.DBoolean5.GetState(9)))
        Assert.Equal(0, CInt(f.DBoolean5.GetState(7)))
    End Sub

    ' Next Card in Absolute mode pairs Y with X on the new card, and the
    ' stored T-curve is shown as T when the screen comes back to the axis.
    <Fact>
    Public Sub XYInterpolation64_NextCard_PairsBothAxesAndShowsTheStoredCurve()
        Open("Functions\XY-Interpolation")
        Dim f = XYInterpolation64a
        f.cbo_Operation_Mode_1.SelectedIndex = 0                   ' Absolute
        f.Vel_T_Curve.Checked = True
        Dim x As String = f.TextBox9.Text
        Click(f, "Next_Card_Click")
        Assert.Equal("Axis " & (CInt(Mid(f.TextBox9.Text, 6)) + 1), f.Show_Vel_20.Text)
        Click(f, "Next_Card_Click")
        Assert.Equal(x, f.TextBox9.Text)
        Assert.True(f.Vel_T_Curve.Checked)
    End Sub

    ' Config64 and Operate64 open at (260, 0), where the tree places them, beside it.
    <Fact>
    Public Sub Config64AndOperate64_OpenBesideTheTree()
        Open("Hardware\Card 1\Axis 5")
        Assert.Equal(New Point(260, 0), Config64a.Location)
        Open("Functions\1-Axes Operate")
        Assert.Equal(New Point(260, 0), Operate64a.Location)
    End Sub

    ' HomeMove64 closed with its Close button or its window's close box no longer
    ' acts on its timer, which would read home_move_mode at an axis of another family (DB8152-ECAM's
    ' Next Card leaves -8).
    <Theory, InlineData(False), InlineData(True)>
    Public Sub HomeMove64_ClosedDialogsTimerIgnoresAnotherFamilysAxis(ByVal byItsBox As Boolean)
        Open("Functions\1-Axes Operate")
        Dim h As HomeMove64 = HomeMove64.DefInstance
        MsgCloser.Stop()                                            ' it would close the dialog by itself
        CloseWithItsButtonOrBox(byItsBox, h, Sub() Mode(Operate64a, 0))
        MsgCloser.Start()
        Dim ax As Integer = intChoiceAxisNo
        intChoiceAxisNo = -8
        Try
            Click(h, "Timer1_Tick")
        Finally
            intChoiceAxisNo = ax
        End Try
    End Sub
End Class
