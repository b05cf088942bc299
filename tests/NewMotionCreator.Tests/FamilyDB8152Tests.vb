' Family DB8152: the DB-8152 screens of the PCI-8154 and PCI-8158 cards, driven through their own
' controls and handlers; the card stand-in (libcards.so) tells what reached the card.
Public Class FamilyDB8152Tests
    Implements IDisposable

    Private Shared ReadOnly SysDir As String = StartCards()

    ' As MotionCreatorPro_Load does: system dir with the marker files, two cards of each family.
    Private Shared Function StartCards() As String
        ProgramStart.Started()
        Dim d As String = System.IO.Path.Combine(System.IO.Path.GetTempPath(), "nmcdb" & Guid.NewGuid().ToString("N").Substring(0, 8))
        System.IO.Directory.CreateDirectory(d)
        System.IO.File.WriteAllText(System.IO.Path.Combine(d, "8154.DLL"), "")
        System.IO.File.WriteAllText(System.IO.Path.Combine(d, "8158.DLL"), "")
        Environment.SetEnvironmentVariable("NMC_SYSDIR", d)
        Environment.SetEnvironmentVariable("NMC_CARDS_8154", "2")
        Environment.SetEnvironmentVariable("NMC_CARDS_8158", "2")
        WinDir = d
        B_8154_initial(Total_CARDS_PCI_8154, 0)
        Total_CARDS_PCI_8154 = CARDS_Status(Total_CARDS_PCI_8154, MAX_CARDS_PCI_8154, CARDS_PCI_8154_Status)
        B_8158_initial(Total_CARDS_PCI_8158, 0)
        Total_CARDS_PCI_8158 = CARDS_Status(Total_CARDS_PCI_8158, MAX_CARDS_PCI_8158, CARDS_PCI_8158_Status)
        Return d
    End Function

    Private ReadOnly Opened As New System.Collections.Generic.List(Of Form)
    Private ReadOnly Messages As New System.Collections.Generic.List(Of String)
    Private ReadOnly MsgCloser As New Timer With {.Interval = 30}

    Public Sub New()
        Assert.Equal(SysDir, WinDir)
        ' MsgBox is modal: the test closes each message box it raises and keeps its text.
        AddHandler MsgCloser.Tick, AddressOf CloseMessageBoxes
        MsgCloser.Start()
    End Sub

    Private Sub CloseMessageBoxes(ByVal sender As Object, ByVal e As EventArgs)
        Dim open(Application.OpenForms.Count - 1) As Form
        CType(Application.OpenForms, ICollection).CopyTo(open, 0)
        For Each f As Form In open
            If f.GetType().Name.Contains("MessageBox") Then
                Messages.Add(CStr(f.GetType().GetField("msgbox_text", System.Reflection.BindingFlags.NonPublic Or System.Reflection.BindingFlags.Instance)?.GetValue(f)))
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

    ' The tree's DB8152-ECAM node of a PCI-8154 / PCI-8158.
    Private Function OpenOperate54() As DB8152Operate54
        ChoiceCardType = "PCI-8154"
        DB8152Operate54a = Opens(New DB8152Operate54())
        bolDB8152Operate54a = True
        Return DB8152Operate54a
    End Function

    Private Function OpenOperate58() As DB8152Operate58
        ChoiceCardType = "PCI-8158"
        DB8152Operate58a = Opens(New DB8152Operate58())
        bolDB8152Operate58a = True
        Return DB8152Operate58a
    End Function

    ' A click on cell i of a DBoolean: that cell alone is on and its ButtonClick handler runs.
    Private Shared Sub Press(ByVal form As Object, ByVal box As AxBelbeLia.AxDBoolean, ByVal handler As String, ByVal cell As Short, ByVal state As Short)
        For i As Short = 0 To 2
            box.SetState(i, 0)
        Next
        box.SetState(cell, state)
        Raise(form, handler, box, New AxBelbeLia._DDBooleanEvents_ButtonClickEvent(cell, state))
    End Sub

    Private Shared Function Card(ByVal entry As String, ByVal argno As Integer) As Double
        Return nmc_get(entry, intChoiceCardNo, argno)
    End Function

    Private Shared Function Column(ByVal table(,) As Integer, ByVal count As Integer) As Integer()
        Dim v(count - 1) As Integer
        For i As Integer = 0 To count - 1
            v(i) = table(intChoiceCardNo, i)
        Next
        Return v
    End Function

    ' Slave run mode, relative then velocity moves, stop; the timer shows the positions.
    <Fact>
    Public Sub Operate54_SlaveMovesStopAndPositions()
        Dim f = OpenOperate54()
        Raise(f, "Timer1_Tick", f, EventArgs.Empty)
        Dim before = CInt(f.Get_Slave_Position.Text)
        f.Velocity.Text = "1500"
        f.Distance.Text = "2500"
        Press(f, f.DBoolean6, "DBoolean6_ButtonClick", 0, 1)          ' slave run mode
        Press(f, f.DBoolean1, "DBoolean1_ButtonClick", 1, 1)          ' relative move
        Press(f, f.DBoolean2, "DBoolean2_ButtonClick", 1, 1)          ' forward
        Assert.Equal(2500.0, Card("B_8154_db52_slave_r_move", 2))
        Assert.Equal(1500.0, Card("B_8154_db52_slave_r_move", 3))
        Press(f, f.DBoolean1, "DBoolean1_ButtonClick", 2, 1)          ' velocity move
        Press(f, f.DBoolean2, "DBoolean2_ButtonClick", 0, 1)          ' backward
        Assert.Equal(-1500.0, Card("B_8154_db52_slave_v_move", 2))
        Press(f, f.DBoolean3, "DBoolean3_ButtonClick_1", 0, 1)        ' stop
        Assert.Equal(CDbl(intChoiceCardNo), Card("B_8154_db52_slave_stop", 1))
        Raise(f, "Timer1_Tick", f, EventArgs.Empty)
        Assert.Equal(before + 2500, CInt(f.Get_Slave_Position.Text))
    End Sub

    ' Master run mode in SRST mode sends the start point, then starts and stops the E-cam.
    <Fact>
    Public Sub Operate58_MasterSrstStartStop()
        Dim f = OpenOperate58()
        f.SRST_Point.Text = "120"
        Press(f, f.DBoolean6, "DBoolean6_ButtonClick", 1, 1)          ' master run mode
        Press(f, f.DBoolean5, "DBoolean5_ButtonClick", 1, 1)          ' SRST mode
        Press(f, f.DBoolean2, "DBoolean2_ButtonClick", 1, 1)
        Assert.Equal(120.0, Card("B_8158_db52_set_start_position", 2))
        Assert.Equal(2.0, Card("B_8158_db52_start_ecam", 2))
        Press(f, f.DBoolean3, "DBoolean3_ButtonClick_1", 0, 1)
        Assert.Equal(2.0, Card("B_8158_db52_stop_ecam", 2))
    End Sub

    ' The operate screen's buttons open the setup, E-cam table and comparator screens.
    <Fact>
    Public Sub Operate54_ButtonsOpenTheirScreens()
        Dim f = OpenOperate54()
        f.Setup_Config.PerformClick()
        f.Set_ECAM_Tab_Bn.PerformClick()
        f.Set_Comp_data_Bn.PerformClick()
        Assert.Equal({"DB8152Config54", "DB8152EcamTab54", "DB8152CompTab54"}, Messages.ToArray())
    End Sub

    ' Set beside the slave position box: the card takes the typed position; the timer shows it.
    <Fact>
    Public Sub Operate58_SetSlavePosition()
        Dim f = OpenOperate58()
        f.Set_Slave_Position.Text = "-7321"
        f.Set_Slave_Position_Bn.PerformClick()
        Raise(f, "Timer1_Tick", f, EventArgs.Empty)
        Assert.Equal(-7321, CInt(f.Get_Slave_Position.Text))
    End Sub

    ' A non-numeric velocity is refused: the box gets the stored value back.
    <Fact>
    Public Sub Operate54_NonNumericVelocityRefused()
        Dim f = OpenOperate54()
        f.Velocity.Text = "800"
        f.Velocity.Text = "fast"
        Assert.Equal(800, CInt(f.Velocity.Text))
    End Sub

    ' A velocity past the Integer range fails the start; a later start with a good one still moves.
    <Fact>
    Public Sub Operate54_StartAfterOversizeVelocity()
        Dim f = OpenOperate54()
        Press(f, f.DBoolean6, "DBoolean6_ButtonClick", 0, 1)          ' slave run mode
        Press(f, f.DBoolean1, "DBoolean1_ButtonClick", 2, 1)          ' velocity move
        f.Velocity.Text = "3000000000"
        Assert.ThrowsAny(Of Exception)(Sub() Press(f, f.DBoolean2, "DBoolean2_ButtonClick", 1, 1))
        f.Velocity.Text = "1200"
        Press(f, f.DBoolean2, "DBoolean2_ButtonClick", 1, 1)
        Assert.Equal(1200.0, Card("B_8154_db52_slave_v_move", 2))
    End Sub

    <Fact>
    Public Sub Operate58_StartAfterOversizeVelocity()
        Dim f = OpenOperate58()
        Press(f, f.DBoolean6, "DBoolean6_ButtonClick", 0, 1)
        Press(f, f.DBoolean1, "DBoolean1_ButtonClick", 2, 1)
        f.Velocity.Text = "3000000000"
        Press(f, f.DBoolean2, "DBoolean2_ButtonClick", 1, 1)
        Assert.True(f.Setup_Config.Enabled)
        f.Velocity.Text = "1200"
        Press(f, f.DBoolean2, "DBoolean2_ButtonClick", 1, 1)
        Assert.Equal(1200.0, Card("B_8158_db52_slave_v_move", 2))
    End Sub

    ' Save Config writes the E-cam settings to 8154MC.ini; Load reads them back.
    <Fact>
    Public Sub Operate54_SaveConfigWritesIni()
        Dim f = OpenOperate54()
        f.Velocity.Text = "4321"
        f.Save_Config.PerformClick()
        Assert.Contains("DB8152_Velocity=4321", System.IO.File.ReadAllText(System.IO.Path.Combine(SysDir, "8154MC.ini")).Replace(" ", ""))
    End Sub

    ' Setup Config opens the signal dialog; Set applies the logic to the card.
    <Fact>
    Public Sub Config54_SetAppliesSignalLogic()
        OpenOperate54()
        Dim c = Opens(DB8152Config54.DefInstance)
        c.grp_EMG_logic_0.Checked = True
        c.grp_ORG_logic_1.Checked = True
        c.grp_Slave_Iptmode_2.Checked = True
        c.Btn_Set.PerformClick()
        Assert.Equal(0.0, Card("B_8154_db52_set_EMG_logic", 2))
        Assert.Equal(1.0, Card("B_8154_db52_set_ORG_logic", 2))
        Assert.Equal(2.0, Card("B_8154_db52_set_slave_pls_iptmode", 2))
    End Sub

    <Fact>
    Public Sub Config58_SetAppliesSignalLogic()
        OpenOperate58()
        Dim c = Opens(DB8152Config58.DefInstance)
        c.grp_ALM_logic_1.Checked = True
        c.grp_INP_logic_0.Checked = True
        c.Btn_Set.PerformClick()
        Assert.Equal(1.0, Card("B_8158_db52_set_ALM_logic", 2))
        Assert.Equal(0.0, Card("B_8158_db52_set_INP_logic", 2))
    End Sub

    ' A point is added, the table saved to a file, changed, loaded back and built on the card.
    <Fact>
    Public Sub EcamTab54_EditSaveLoadBuild()
        OpenOperate54()
        Dim t = Opens(DB8152EcamTab54.DefInstance)
        t.Btn_Default.PerformClick()
        t.Set_Master_axis.Text = "37"
        t.Set_Slave_axis.Text = "4444"
        t.Button1.PerformClick()
        Dim n = DB8152Operate54a.DB8152_Ecam_Table_Count(intChoiceCardNo)
        Assert.Equal(SysDir & "\Ecamtab.txt", t.txtFileName.Text)
        t.Btn_Save_files.PerformClick()
        DB8152Operate54a.DB8152_Ecam_Table_Count(intChoiceCardNo) = 1
        t.Btn_Load_files.PerformClick()
        Assert.Equal(n, DB8152Operate54a.DB8152_Ecam_Table_Count(intChoiceCardNo))
        Dim k = Array.IndexOf(Column(DB8152Operate54a.DB8152_Ecam_Table_Master, n), 37)
        Assert.Equal(4444, DB8152Operate54a.DB8152_Ecam_Table_Slave(intChoiceCardNo, k))
        t.Btn_Set.PerformClick()
        Assert.Equal(CDbl(n), Card("B_8154_db52_build_ecam_table", 4))
        Assert.Equal(360.0, Card("B_8154_db52_build_ecam_table", 2))
    End Sub

    <Fact>
    Public Sub EcamTab58_SaveLoadSameValues()
        OpenOperate58()
        Dim t = Opens(DB8152EcamTab58.DefInstance)
        t.Btn_Default.PerformClick()
        Dim before = Column(DB8152Operate58a.DB8152_Ecam_Table_Slave, 128)
        t.Btn_Save_files.PerformClick()
        DB8152Operate58a.DB8152_Ecam_Table_Slave(intChoiceCardNo, 3) = -1
        t.Btn_Load_files.PerformClick()
        Assert.Equal(before, Column(DB8152Operate58a.DB8152_Ecam_Table_Slave, 128))
        t.Btn_Set.PerformClick()
        Assert.Equal(CDbl(DB8152Operate58a.DB8152_Ecam_Table_Count(intChoiceCardNo)), Card("B_8158_db52_build_ecam_table", 4))
    End Sub

    ' A new point with an empty slave box, or past 128 rows, leaves the table as it was.
    <Fact>
    Public Sub EcamTab54_AddPointRefusedKeepsTable()
        OpenOperate54()
        Dim t = Opens(DB8152EcamTab54.DefInstance)
        t.Btn_Default.PerformClick()
        Dim before = Column(DB8152Operate54a.DB8152_Ecam_Table_Master, 128)
        t.Set_Master_axis.Text = "37"
        t.Set_Slave_axis.Text = ""
        Assert.Throws(Of InvalidCastException)(Sub() t.Button1.PerformClick())
        Assert.Equal(120, DB8152Operate54a.DB8152_Ecam_Table_Count(intChoiceCardNo))
        Assert.Equal(before, Column(DB8152Operate54a.DB8152_Ecam_Table_Master, 128))
        DB8152Operate54a.DB8152_Ecam_Table_Count(intChoiceCardNo) = 128
        t.Set_Slave_axis.Text = "4444"
        t.Button1.PerformClick()
        Assert.Equal(128, DB8152Operate54a.DB8152_Ecam_Table_Count(intChoiceCardNo))
    End Sub

    <Fact>
    Public Sub EcamTab58_AddPointRefusedKeepsTable()
        OpenOperate58()
        Dim t = Opens(DB8152EcamTab58.DefInstance)
        t.Btn_Default.PerformClick()
        Dim before = Column(DB8152Operate58a.DB8152_Ecam_Table_Master, 128)
        t.Set_Master_axis.Text = "37"
        t.Set_Slave_axis.Text = ""
        Assert.Throws(Of InvalidCastException)(Sub() t.Button1.PerformClick())
        Assert.Equal(120, DB8152Operate58a.DB8152_Ecam_Table_Count(intChoiceCardNo))
        Assert.Equal(before, Column(DB8152Operate58a.DB8152_Ecam_Table_Master, 128))
        DB8152Operate58a.DB8152_Ecam_Table_Count(intChoiceCardNo) = 128
        t.Set_Slave_axis.Text = "4444"
        t.Button1.PerformClick()
        Assert.Equal(128, DB8152Operate58a.DB8152_Ecam_Table_Count(intChoiceCardNo))
    End Sub

    ' Two pairs of equal masters in a loaded table: one point of each pair goes, the last point stays.
    <Fact>
    Public Sub EcamTab54_LoadDropsOnlyDuplicates()
        OpenOperate54()
        Dim t = Opens(DB8152EcamTab54.DefInstance)
        t.txtFileName.Text = System.IO.Path.Combine(SysDir, "dup.txt")
        System.IO.File.WriteAllLines(t.txtFileName.Text, {"5", "360", "1", "10", "2", "10", "3", "20", "4", "20", "5"})
        t.Btn_Load_files.PerformClick()
        Assert.Equal(3, DB8152Operate54a.DB8152_Ecam_Table_Count(intChoiceCardNo))
        Assert.Equal({360, 10, 20}, Column(DB8152Operate54a.DB8152_Ecam_Table_Master, 3))
    End Sub

    ' A table file that is not there is refused with the code's message.
    <Fact>
    Public Sub EcamTab54_MissingFileRefused()
        OpenOperate54()
        Dim t = Opens(DB8152EcamTab54.DefInstance)
        t.txtFileName.Text = System.IO.Path.Combine(SysDir, "none.txt")
        t.Btn_Load_files.PerformClick()
        Application.DoEvents()
        Assert.Contains("Read Error!!!", Messages)
    End Sub

    ' The enabled comparators' data, modes and logic reach the card.
    <Fact>
    Public Sub CompTab54_SetSendsEnabledComparators()
        OpenOperate54()
        Dim c = Opens(DB8152CompTab54.DefInstance)
        c.chk_cmp2.Checked = True
        c.grp_cmp2_logic_1.Checked = True
        c.Btn_Set.PerformClick()
        Assert.Equal(1.0, Card("B_8154_db52_set_comparator_do", 3))
        Assert.Equal(CDbl(DB8152Operate54a.DB8152_rcmpb(intChoiceCardNo, 2)), Card("B_8154_db52_set_comparator_data", 4))
        ' Unchecked after being set, comparator 7 (the loop's last) is turned off: mode 0.
        c.chk_cmp7.Checked = True
        c.cbo_rcmpb7.SelectedIndex = 1
        c.Btn_Set.PerformClick()
        c.chk_cmp7.Checked = False
        c.Btn_Set.PerformClick()
        Assert.Equal(7.0, Card("B_8154_db52_set_comparator_mode", 2))
        Assert.Equal(0.0, Card("B_8154_db52_set_comparator_mode", 4))
    End Sub

    ' An empty compare value is refused before any setting is stored.
    <Fact>
    Public Sub CompTab54_EmptyValueRefused()
        OpenOperate54()
        Dim c = Opens(DB8152CompTab54.DefInstance)
        Dim before = DB8152Operate54a.DB8152_cmp_enable(intChoiceCardNo, 6)
        c.chk_cmp6.Checked = (before <> 1)
        c.rcmpa6.Text = ""
        c.Btn_Set.PerformClick()
        Assert.Equal(before, DB8152Operate54a.DB8152_cmp_enable(intChoiceCardNo, 6))
    End Sub

    <Fact>
    Public Sub CompTab58_SetSendsEnabledComparators()
        OpenOperate58()
        Dim c = Opens(DB8152CompTab58.DefInstance)
        c.chk_cmp5.Checked = True
        c.grp_cmp5_logic_1.Checked = True
        c.Btn_Set.PerformClick()
        Assert.Equal(5.0, Card("B_8158_db52_set_comparator_do", 2))
        Assert.Equal(1.0, Card("B_8158_db52_set_comparator_do", 3))
        ' Unchecked after being set, comparator 7 (the loop's last) is turned off: mode 0.
        c.chk_cmp7.Checked = True
        c.cbo_rcmpb7.SelectedIndex = 1
        c.Btn_Set.PerformClick()
        c.chk_cmp7.Checked = False
        c.Btn_Set.PerformClick()
        Assert.Equal(7.0, Card("B_8158_db52_set_comparator_mode", 2))
        Assert.Equal(0.0, Card("B_8158_db52_set_comparator_mode", 4))
    End Sub

    ' A table file cut short fails to load but leaves no file open: a save and load follow.
    <Fact>
    Public Sub EcamTab58_ShortFileLeavesNoFileOpen()
        OpenOperate58()
        Dim t = Opens(DB8152EcamTab58.DefInstance)
        t.txtFileName.Text = System.IO.Path.Combine(SysDir, "short.txt")
        System.IO.File.WriteAllText(t.txtFileName.Text, "3" & vbCrLf & "360" & vbCrLf)
        Assert.ThrowsAny(Of Exception)(Sub() t.Btn_Load_files.PerformClick())
        t.Btn_Default.PerformClick()
        Dim n = DB8152Operate58a.DB8152_Ecam_Table_Count(intChoiceCardNo)
        t.Btn_Save_files.PerformClick()
        DB8152Operate58a.DB8152_Ecam_Table_Count(intChoiceCardNo) = 1
        t.Btn_Load_files.PerformClick()
        Assert.Equal(n, DB8152Operate58a.DB8152_Ecam_Table_Count(intChoiceCardNo))
    End Sub
End Class
