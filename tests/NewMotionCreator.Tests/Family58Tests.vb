Imports System.IO
Imports System.Reflection
Imports System.Runtime.InteropServices

' PCI-8158 (family 58) screens, each created as the tree creates it, on card 1 of two 8-axis
' cards (axes 8..15), acted on through their controls and handlers; checked against what the card
' stand-in received (nmc_get) and what the INI files hold.
Public Module Family58Card
    <DllImport("libcards.so", CallingConvention:=CallingConvention.Cdecl)>
    Public Function nmc_get(ByVal entry As String, ByVal key As Integer, ByVal argno As Integer) As Double
    End Function

    Private ready As Boolean

    ' Two PCI-8158 cards, card 1 selected, INI files in a temp folder of this family.
    Public Sub Setup58(Optional ByVal axis As Integer = 8)
        If Not ready Then
            Dim dir As String = Path.Combine(Path.GetTempPath(), "nmc-f58-" & Guid.NewGuid().ToString("N"))
            Directory.CreateDirectory(dir)
            Environment.SetEnvironmentVariable("NMC_SYSDIR", dir)
            Environment.SetEnvironmentVariable("NMC_CARDS_8158", "2")
            [Global].WinDir = dir
            ready = True
        End If
        [Global].MAX_CARDS_PCI_8158 = 2
        [Global].CARDS_PCI_8158_Status(0) = True
        [Global].CARDS_PCI_8158_Status(1) = True
        [Global].ChoiceCardType = "PCI-8158"
        [Global].intMaxChoiceCard = 2
        [Global].intMaxChoiceAxis = 8
        [Global].intChoiceCardNo = axis \ 8
        [Global].intChoiceAxisNo = axis
    End Sub

    Public Function Ini(ByVal file As String) As String
        Return System.IO.File.ReadAllText(Path.Combine([Global].WinDir, file))
    End Function

    ' Calls a screen's own (private) event handler, as its control would.
    Public Sub Raise(ByVal form As Object, ByVal handler As String, ByVal sender As Object, ByVal e As Object)
        form.GetType().GetMethod(handler, BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(form, New Object() {sender, e})
    End Sub

    Public Function Press(ByVal button As Integer) As AxBelbeLia._DDBooleanEvents_ButtonClickEvent
        Return New AxBelbeLia._DDBooleanEvents_ButtonClickEvent(CShort(button), 1)
    End Function
End Module

Public Class Family58Tests
    ' Job 1: a setting reaches the card, Save writes 8158.ini, a new screen shows it again.
    <Fact>
    Public Sub Config58_setting_reaches_card_and_is_saved_and_reloaded()
        Setup58(9)
        Dim f As New Config58()
        f.Show()
        f.grp_alm_logic_1.Checked = True
        Assert.Equal(1.0, nmc_get("B_8158_set_alm", 9, 2))
        f.Save_Config58()
        Assert.Contains("[Axis9]", Ini("8158.ini"))
        f.Close()
        Dim g As New Config58()
        g.Show()
        Assert.True(g.grp_alm_logic_1.Checked)
        g.Close()
    End Sub

    <Fact>
    Public Sub Config58_next_axis_steps_through_the_eight_axes_of_the_card()
        Setup58(15)
        Dim f As New Config58()
        f.Show()
        f.Next_Axis.PerformClick()
        Assert.Equal(0, [Global].intChoiceAxisNo)
        f.Next_Card.PerformClick()
        Assert.Equal(8, [Global].intChoiceAxisNo)
        f.Close()
    End Sub

    ' The move ratio box refuses text that is no number and puts the stored ratio back.
    <Fact>
    Public Sub Config58_non_numeric_move_ratio_is_refused()
        Setup58(10)
        Dim f As New Config58()
        f.Show()
        f.txt_move_ratio.Text = "2"
        f.txt_move_ratio.Text = "abc"
        Assert.Equal("2", f.txt_move_ratio.Text)
        Assert.Equal(2.0, nmc_get("B_8158_set_move_ratio", 10, 2))
        f.Close()
    End Sub

    ' Job 2: relative move in the T profile, then the S profile, on axis 12.
    <Fact>
    Public Sub Operate58_relative_moves_in_T_and_S_profile()
        Setup58(8)
        Dim f As New Operate58()
        [Global].Operate58a = f
        f.Show()
        [Global].intChoiceAxisNo = 12
        f.Distance.Text = "250"
        f.DBoolean1.SetState(3, True)
        Raise(f, "DBoolean1_ButtonClick", f.DBoolean1, Press(3))
        Raise(f, "DBoolean2_ButtonClick", f.DBoolean2, Press(1))
        Assert.Equal(250.0, nmc_get("B_8158_start_tr_move", 12, 2))
        Raise(f, "DBoolean2_ButtonClick", f.DBoolean2, New AxBelbeLia._DDBooleanEvents_ButtonClickEvent(1, 0))
        f.grp_Single_axis_move_profile_1.Checked = True
        Raise(f, "DBoolean2_ButtonClick", f.DBoolean2, Press(0))
        Assert.Equal(-250.0, nmc_get("B_8158_start_sr_move", 12, 2))
        f.Close()
    End Sub

    <Fact>
    Public Sub Operate58_absolute_move_then_set_position()
        Setup58(13)
        Dim f As New Operate58()
        [Global].Operate58a = f
        f.Show()
        f.Position1.Text = "700"
        f.DBoolean1.SetState(4, True)
        Raise(f, "DBoolean1_ButtonClick", f.DBoolean1, Press(4))
        Raise(f, "DBoolean2_ButtonClick", f.DBoolean2, Press(1))
        Dim pos As Double
        PCI_8158.B_8158_get_position(13, pos)
        Assert.Equal(700.0, pos)
        f.Text6.Text = "42"
        f.Set_Position_Bn.PerformClick()
        PCI_8158.B_8158_get_position(13, pos)
        Assert.Equal(42.0, pos)
        f.Close()
    End Sub

    ' Operate58 saves the relative distance under the key its Load reads back.
    <Fact>
    Public Sub Operate58_saved_distance_is_read_back()
        Setup58(14)
        Dim f As New Operate58()
        [Global].Operate58a = f
        f.Show()
        f.Distance.Text = "321"
        f.Save_Config58()
        f.Close()
        Assert.Contains("Single_axis_move_position_rel=321", Ini("8158MC.ini").Replace(" ", ""))
        Dim g As New Operate58()
        [Global].Operate58a = g
        [Global].intChoiceAxisNo = 14
        g.Show()
        Assert.Equal("321", g.Distance.Text.Trim())
        g.Close()
    End Sub

    <Fact>
    Public Sub Operate58_speed_profile_and_velocity_windows_open_and_close()
        Setup58(8)
        Dim f As New Operate58()
        [Global].Operate58a = f
        f.Show()
        f.CMD_Speed_Profile.Enabled = True
        f.CMD_Speed_Profile.PerformClick()
        Assert.True(SpeedProfile58b.DefInstance.Visible)
        f.CMD_Speed_Profile.PerformClick()
        Assert.Equal("Show Speed_Profile", f.CMD_Speed_Profile.Text)
        f.CMD_Show_Vel.PerformClick()
        Assert.True(Velocity58.DefInstance.Visible)
        f.CMD_Show_Vel.PerformClick()
        Assert.Equal("Show Curve", f.CMD_Show_Vel.Text)
        f.Close()
    End Sub

    ' Job 3: the two-axis screen moves its first axis by the relative distance.
    <Fact>
    Public Sub twoaxisoperate58_go_moves_the_axis_by_its_distance()
        Setup58(8)
        Dim f As New twoaxisoperate58()
        f.Show()
        f.Distance1.Text = "400"
        f.cmd_GO_UP_1.PerformClick()
        Assert.Equal(400.0, nmc_get("B_8158_start_tr_move", 8, 2))
        f.Close()
    End Sub

    <Fact>
    Public Sub twoaxisoperate58_repeat_mode_runs_until_stop()
        Setup58(8)
        Dim f As New twoaxisoperate58()
        f.Show()
        f.Distance2.Text = "50"
        f.Move_Delay_2.Text = "0"
        f.Repeat_Mode_ON_2.Checked = True
        f.cmd_GO_UP_2.PerformClick()
        Dim t0 As DateTime = DateTime.Now
        While Double.IsNaN(nmc_get("B_8158_start_tr_move", 9, 2)) AndAlso (DateTime.Now - t0).TotalSeconds < 5
            Application.DoEvents()
        End While
        Assert.False(Double.IsNaN(nmc_get("B_8158_start_tr_move", 9, 2)))
        f.cmd_STOP_2.PerformClick()
        Assert.True(f.cmd_GO_UP_2.Enabled)
        f.Close()
    End Sub

    ' Job 3: the four-axis screen's fourth axis (axis 11) reaches its absolute target.
    <Fact>
    Public Sub fouraxisoperate58_fourth_axis_reaches_its_target()
        Setup58(8)
        Dim f As New fouraxisoperate58()
        f.Show()
        f.cbo_Operation_Mode_4.SelectedIndex = 0
        f.Position4_1.Text = "900"
        f.cmd_GO_UP_4.PerformClick()
        Dim pos As Double
        PCI_8158.B_8158_get_position(11, pos)
        Assert.Equal(900.0, pos)
        f.Close()
    End Sub
End Class
