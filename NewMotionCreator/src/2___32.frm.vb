' Edits motion parameters for two selected axes side by side: boxes and buttons ending in 1 act on
' the axis at intChoiceAxisNo1, those ending in 2 on intChoiceAxisNo2, and each edit is written
' straight into shared per-axis arrays. Each TextChanged handler stores the box text when
' IsNumeric accepts it, or otherwise puts the stored value back into the box. The Next_Card_1 and
' Next_Axis_1 handlers raise para_flag while they repopulate the boxes, so those programmatic text
' changes are not stored. Load_Config32 fills 24-entry configuration arrays from a file in WinDir
' or with defaults, and Save_Config32 writes the edited arrays to another file. A right-click on
' most inputs opens help keyed by the control's name, and closing clears the loaded flag before
' the form is torn down.
Partial Friend Class twoaxisoperate32
	Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Every handler here does nothing unless DefInstance.IsLoaded is True; Close clears it
    ''' so that events raised during teardown write nothing.
    ''' </summary>
    Private Sub T_Acceleration_2_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles T_Acceleration_2.TextChanged
        If DefInstance.IsLoaded = False Then Exit Sub
        ' Any runtime error after this line jumps to error01, for example when the text cannot be
        ' converted to the array's element type. In that case the array keeps its old value.
        On Error GoTo error01
        ' Next_Card_1_Click and Next_Axis_1_Click set para_flag to 1 around ConfigurateData1 and
        ' DisplayData, so text they load into the boxes is not written back into the arrays.
        If para_flag = 1 Then Exit Sub
        ' Empty or non-numeric text such as "abc" fails this test. The stored value is then
        ' written back into the box, so the box never keeps text that could not be stored.
        If IsNumeric(T_Acceleration_2.Text) Then
            ' Under late binding the string is converted to the array's element type on
            ' assignment, so "1.5" is stored as a number, not as text.
            MP_Acceleration(intChoiceAxisNo2) = T_Acceleration_2.Text
        Else
            ' Setting Text raises TextChanged again. The restored text is numeric, so the second
            ' pass only stores the same value and stops.
            T_Acceleration_2.Text = MP_Acceleration(intChoiceAxisNo2)
        End If
        Exit Sub
' Reached only through On Error. The handler shows the message and ends, so the box keeps the
' rejected text.
error01:
        Dim errmeg As Integer
        errmeg = MsgBox("Float Number required ")
    End Sub

    Private Sub T_Deceleration_2_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles T_Deceleration_2.TextChanged
        If DefInstance.IsLoaded = False Then Exit Sub
        On Error GoTo error01
        If para_flag = 1 Then Exit Sub
        If IsNumeric(T_Deceleration_2.Text) Then
            ' Indexed by intChoiceAxisNo2, so every _2 box edits the second panel's axis. The _1
            ' boxes use intChoiceAxisNo1.
            MP_Deceleration(intChoiceAxisNo2) = T_Deceleration_2.Text
        Else
            T_Deceleration_2.Text = MP_Deceleration(intChoiceAxisNo2)
        End If
        Exit Sub
error01:
        Dim errmeg As Integer
        errmeg = MsgBox("Float Number required ")
    End Sub

    Private Sub Repeat_Mode_OFF_2_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Repeat_Mode_OFF_2.CheckedChanged
        If DefInstance.IsLoaded = False Then Exit Sub
        ' sender is Object, so .Checked is late-bound. Only the button that becomes checked writes
        ' a value, so unchecking its partner does not overwrite it: OFF stores 0 and ON stores 1.
        If sender.Checked Then Repeat_Mode(intChoiceAxisNo2) = 0
    End Sub

    Private Sub Repeat_Mode_ON_2_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Repeat_Mode_ON_2.CheckedChanged
        If DefInstance.IsLoaded = False Then Exit Sub
        If sender.Checked Then Repeat_Mode(intChoiceAxisNo2) = 1
    End Sub


    ''' <summary>
    ''' Reads 17 arrays of 24 entries each, 408 values in all. The file is laid out field by field:
    ''' all 24 axes of one setting come before the next setting.
    ''' </summary>
    Public Sub Load_Config32()
        Dim AxisNo As Byte
        Dim i As Byte
        ' DesFile is shared state and is overwritten here. Save_Config32 later sets it to a
        ' different file name.
        DesFile = WinDir & "\8132.cfg"
        ' Dir returns an empty string when the file does not exist, and that case selects the
        ' defaults branch below.
        If Dir(DesFile) <> "" Then
            ' File number 1 is fixed, so this must not run while another open file uses number 1.
            FileOpen(1, DesFile, OpenMode.Input, OpenAccess.Read)
            ' Finally releases file number 1 even when Input fails, for instance on a file with
            ' fewer than 408 values. The exception still reaches the caller, and arrays already
            ' read keep their new values.
            Try
            ' The first 24 values in the file belong to PLS_outmode_320 for axes 0 to 23, the next
            ' 24 to PLS_iptmode_320, and so on in the order of these loops.
            For AxisNo = 0 To 23
                Input(1, PLS_outmode_320(AxisNo))
            Next AxisNo
            For AxisNo = 0 To 23
                Input(1, PLS_iptmode_320(AxisNo))
            Next AxisNo
            For AxisNo = 0 To 23
                Input(1, CNT_src_320(AxisNo))
            Next AxisNo
            For AxisNo = 0 To 23
                Input(1, HOME_mode_320(AxisNo))
            Next AxisNo
            For AxisNo = 0 To 23
                Input(1, ORG_logic_320(AxisNo))
            Next AxisNo
            For AxisNo = 0 To 23
                Input(1, ORG_Latch_320(AxisNo))
            Next AxisNo
            For AxisNo = 0 To 23
                Input(1, EZ_logic_320(AxisNo))
            Next AxisNo
            For AxisNo = 0 To 23
                Input(1, SD_logic_320(AxisNo))
            Next AxisNo
            For AxisNo = 0 To 23
                Input(1, SD_Enable_320(AxisNo))
            Next AxisNo
            For AxisNo = 0 To 23
                Input(1, INP_logic_320(AxisNo))
            Next AxisNo
            For AxisNo = 0 To 23
                Input(1, INP_Enable_320(AxisNo))
            Next AxisNo
            For AxisNo = 0 To 23
                Input(1, ALM_logic_320(AxisNo))
            Next AxisNo
            For AxisNo = 0 To 23
                Input(1, ALM_mode_320(AxisNo))
            Next AxisNo
            For AxisNo = 0 To 23
                Input(1, MANU_iptmode_320(AxisNo))
            Next AxisNo
            For AxisNo = 0 To 23
                Input(1, OP_mode_320(AxisNo))
            Next AxisNo
            For AxisNo = 0 To 23
                Input(1, INT_factor_320(AxisNo))
            Next AxisNo
            For AxisNo = 0 To 23
                ' SCALING_factor_ratio_320 is read last, so it takes values 385 to 408 of the
                ' file.
                Input(1, SCALING_factor_ratio_320(AxisNo))
            Next AxisNo
            Finally
                FileClose(1)
            End Try
        Else
            ' Twelve pairs of two give indices 0 to 23 through AxisNo * 2 + i, the same range the
            ' file branch fills. For example, AxisNo 5 and i 1 give index 11.
            For AxisNo = 0 To 11
                For i = 0 To 1
                    PLS_outmode_320(AxisNo * 2 + i) = 0 ' Normal Direction Output
                    ' Pulse input mode defaults to 2, while most other settings in this branch
                    ' default to 0.
                    PLS_iptmode_320(AxisNo * 2 + i) = 2
                    CNT_src_320(AxisNo * 2 + i) = 0
                    'HOME Config
                    HOME_mode_320(AxisNo * 2 + i) = 0
                    ORG_logic_320(AxisNo * 2 + i) = 0
                    ORG_Latch_320(AxisNo * 2 + i) = 0
                    EZ_logic_320(AxisNo * 2 + i) = 0
                    'SD INP ALM EL 
                    SD_logic_320(AxisNo * 2 + i) = 0
                    SD_Enable_320(AxisNo * 2 + i) = 0
                    INP_logic_320(AxisNo * 2 + i) = 0
                    INP_Enable_320(AxisNo * 2 + i) = 0
                    ALM_logic_320(AxisNo * 2 + i) = 0
                    ALM_mode_320(AxisNo * 2 + i) = 0
                    'joystick
                    MANU_iptmode_320(AxisNo * 2 + i) = 0
                    'Override
                    OP_mode_320(AxisNo * 2 + i) = 0
                    INT_factor_320(AxisNo * 2 + i) = 0
                    ' Scaling ratio defaults to 1 rather than 0.
                    SCALING_factor_ratio_320(AxisNo * 2 + i) = 1
                Next i
            Next AxisNo
        End If

    End Sub
    ''' <summary>
    ''' Writes 15 parameters for 12 axis pairs, 180 lines in all. Each line holds the values of an
    ''' even axis and the next odd axis. The layout is pair by pair: all 15 lines for axes 0 and 1,
    ''' then all 15 lines for axes 2 and 3, and so on.
    ''' </summary>
    Public Sub Save_Config32()
        Dim AxisNo As Integer

        DesFile = WinDir & "\8132.par"
        ' OpenMode.Output replaces any existing file. There is no Try here, so when a write fails,
        ' Save_Config_Click's Catch closes file number 2.
        FileOpen(2, DesFile, OpenMode.Output)
        For AxisNo = 0 To 11
            ' PrintLine with two arguments puts both values on one line, separated by a print
            ' zone.
            PrintLine(2, Pos_Err_Range(AxisNo * 2 + 0), Pos_Err_Range(AxisNo * 2 + 1))
            PrintLine(2, Move_Mode(AxisNo * 2 + 0), Move_Mode(AxisNo * 2 + 1))
            PrintLine(2, Repeat_Mode(AxisNo * 2 + 0), Repeat_Mode(AxisNo * 2 + 1))
            PrintLine(2, Curve_Mode(AxisNo * 2 + 0), Curve_Mode(AxisNo * 2 + 1))
            PrintLine(2, SVON_State(AxisNo * 2 + 0), SVON_State(AxisNo * 2 + 1))
            PrintLine(2, OM_Position1(AxisNo * 2 + 0), OM_Position1(AxisNo * 2 + 1))
            PrintLine(2, OM_Position2(AxisNo * 2 + 0), OM_Position2(AxisNo * 2 + 1))
            PrintLine(2, OM_Distance(AxisNo * 2 + 0), OM_Distance(AxisNo * 2 + 1))
            PrintLine(2, MP_Start_vel(AxisNo * 2 + 0), MP_Start_vel(AxisNo * 2 + 1))
            PrintLine(2, MP_Max_vel(AxisNo * 2 + 0), MP_Max_vel(AxisNo * 2 + 1))
            PrintLine(2, MP_Acceleration(AxisNo * 2 + 0), MP_Acceleration(AxisNo * 2 + 1))
            PrintLine(2, MP_Deceleration(AxisNo * 2 + 0), MP_Deceleration(AxisNo * 2 + 1))
            PrintLine(2, MP_S_Acceleration(AxisNo * 2 + 0), MP_S_Acceleration(AxisNo * 2 + 1))
            PrintLine(2, MP_S_Deceleration(AxisNo * 2 + 0), MP_S_Deceleration(AxisNo * 2 + 1))
            ' MP_Delay is written as stored, which is the Move_Delay box value multiplied by 1000.
            PrintLine(2, MP_Delay(AxisNo * 2 + 0), MP_Delay(AxisNo * 2 + 1))
        Next
        FileClose(2)
        ' Shown only when every write and the close have succeeded, because any exception skips to
        ' the caller's Catch.
        MsgBox("Save to " & WinDir & "\8132.par")
    End Sub

    ''' <summary>
    ''' Wraps the save so that bolInRWData stays True only while the file is being written. A
    ''' failure shows the exception's message instead of ending the handler.
    ''' </summary>
    Private Sub Save_Config_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Save_Config.Click
        'System Configuration
        bolInRWData = True
        Try
            Save_Config32()
        Catch ex As Exception
            ' Releases file number 2 if the exception came after FileOpen, so a later save can
            ' open it again.
            FileClose(2)
            MsgBox("Save failed: " & ex.Message)
        Finally
            ' Finally resets the flag on success and on failure alike.
            bolInRWData = False
        End Try
    End Sub

    ''' <summary>
    ''' The flags are cleared before Close, so handlers raised while the form is torn down do
    ''' nothing. The in_move entries are reset after Close returns.
    ''' </summary>
    Private Sub Close_Renamed_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Close_Renamed.Click
        'System Configuration
        boltwoaxisoperate32a = False
        DefInstance.IsLoaded = False
        Close()
        'To stop moving in page Manual Move
        in_move(0) = 0
        ' Only entries 0 and 1 of in_move are reset here.
        in_move(1) = 0

    End Sub

    Private Sub Distance1_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Distance1.TextChanged
        If DefInstance.IsLoaded = False Then Exit Sub
        On Error GoTo error01
        If para_flag = 1 Then Exit Sub
        If IsNumeric(Distance1.Text) Then
            ' Distance1 uses the first panel's axis and Distance2 uses the second's. Both write
            ' the same OM_Distance array that Save_Config32 writes out.
            OM_Distance(intChoiceAxisNo1) = Distance1.Text
        Else
            Distance1.Text = OM_Distance(intChoiceAxisNo1)
        End If
        Exit Sub
error01:
        Dim errmeg As Integer
        errmeg = MsgBox("Float Number required ")
    End Sub

    Private Sub Distance2_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Distance2.TextChanged
        If DefInstance.IsLoaded = False Then Exit Sub
        On Error GoTo error01
        If para_flag = 1 Then Exit Sub
        If IsNumeric(Distance2.Text) Then
            OM_Distance(intChoiceAxisNo2) = Distance2.Text
        Else
            Distance2.Text = OM_Distance(intChoiceAxisNo2)
        End If
        Exit Sub
error01:
        Dim errmeg As Integer
        errmeg = MsgBox("Float Number required ")
    End Sub

    ''' <summary>
    ''' Clears existing plots and makes the Y axis symmetric around zero using the magnitude of the
    ''' argument. For example, -3000 gives a range from -3000 to 3000. An argument of 0 gives a
    ''' range of 0 to 0.
    ''' </summary>
    Private Sub DChartMaxMin(ByVal DChartMax As Double)
        DChart1.ClearPlots()
        DChart1.YAxis.Maximum = Math.Abs(DChartMax)
        DChart1.YAxis.Minimum = -1 * Math.Abs(DChartMax)
    End Sub

    ''' <summary>
    ''' Returns Nothing for Nothing. Otherwise it returns Array.Clone, a shallow copy: for reference
    ''' elements, the new array points to the same objects.
    ''' </summary>
    Public Shared Function CopyArray(ByVal src As System.Array) As System.Array
        If src Is Nothing Then Return Nothing
        Return CType(src.Clone(), System.Array)
    End Function

    ''' <summary>
    ''' Removes the plotted data only. The Y range set by DChartMaxMin stays as it was.
    ''' </summary>
    Private Sub btnClearPlots_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnClearPlots.Click
        DChart1.ClearPlots()
    End Sub

    Private Sub S_Acceleration_1_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles S_Acceleration_1.TextChanged
        If DefInstance.IsLoaded = False Then Exit Sub
        On Error GoTo error01
        If para_flag = 1 Then Exit Sub
        If IsNumeric(S_Acceleration_1.Text) Then
            ' S-curve values are editable only while Curve_Mode is 1, because the T-curve handlers
            ' disable these boxes.
            MP_S_Acceleration(intChoiceAxisNo1) = S_Acceleration_1.Text
        Else
            S_Acceleration_1.Text = MP_S_Acceleration(intChoiceAxisNo1)
        End If
        Exit Sub
error01:
        Dim errmeg As Integer
        errmeg = MsgBox("Float Number required ")
    End Sub

    Private Sub S_Deceleration_1_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles S_Deceleration_1.TextChanged
        If DefInstance.IsLoaded = False Then Exit Sub
        On Error GoTo error01
        If para_flag = 1 Then Exit Sub
        If IsNumeric(S_Deceleration_1.Text) Then
            MP_S_Deceleration(intChoiceAxisNo1) = S_Deceleration_1.Text
        Else
            S_Deceleration_1.Text = MP_S_Deceleration(intChoiceAxisNo1)
        End If
        Exit Sub
error01:
        Dim errmeg As Integer
        errmeg = MsgBox("Float Number required ")
    End Sub

    Private Sub S_Acceleration_2_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles S_Acceleration_2.TextChanged
        If DefInstance.IsLoaded = False Then Exit Sub
        On Error GoTo error01
        If para_flag = 1 Then Exit Sub
        If IsNumeric(S_Acceleration_2.Text) Then
            MP_S_Acceleration(intChoiceAxisNo2) = S_Acceleration_2.Text
        Else
            S_Acceleration_2.Text = MP_S_Acceleration(intChoiceAxisNo2)
        End If
        Exit Sub
error01:
        Dim errmeg As Integer
        errmeg = MsgBox("Float Number required ")
    End Sub

    Private Sub S_Deceleration_2_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles S_Deceleration_2.TextChanged
        If DefInstance.IsLoaded = False Then Exit Sub
        On Error GoTo error01
        If para_flag = 1 Then Exit Sub
        If IsNumeric(S_Deceleration_2.Text) Then
            MP_S_Deceleration(intChoiceAxisNo2) = S_Deceleration_2.Text
        Else
            S_Deceleration_2.Text = MP_S_Deceleration(intChoiceAxisNo2)
        End If
        Exit Sub
error01:
        Dim errmeg As Integer
        errmeg = MsgBox("Float Number required ")
    End Sub

    Private Sub Move_Delay_1_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Move_Delay_1.TextChanged
        If DefInstance.IsLoaded = False Then Exit Sub
        On Error GoTo error01
        If para_flag = 1 Then Exit Sub
        If IsNumeric(Move_Delay_1.Text) Then
            ' The box value is scaled by 1000 before storing. For example, text "0.5" stores 500.
            MP_Delay(intChoiceAxisNo1) = Move_Delay_1.Text * 1000
        Else
            ' Restoring divides by 1000, so a stored 500 comes back as "0.5", the same scale the
            ' user typed.
            Move_Delay_1.Text = MP_Delay(intChoiceAxisNo1) / 1000
        End If
        Exit Sub
error01:
        Dim errmeg As Integer
        errmeg = MsgBox("Float Number required ")
    End Sub

    Private Sub Move_Delay_2_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Move_Delay_2.TextChanged
        If DefInstance.IsLoaded = False Then Exit Sub
        On Error GoTo error01
        If para_flag = 1 Then Exit Sub
        If IsNumeric(Move_Delay_2.Text) Then
            ' Same scaling for the second axis, so MP_Delay is always held at 1000 times the
            ' displayed value.
            MP_Delay(intChoiceAxisNo2) = Move_Delay_2.Text * 1000
        Else
            Move_Delay_2.Text = MP_Delay(intChoiceAxisNo2) / 1000
        End If
        Exit Sub
error01:
        Dim errmeg As Integer
        errmeg = MsgBox("Float Number required ")
    End Sub

    Private Sub Vel_T_Curve_1_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Vel_T_Curve_1.CheckedChanged
        If DefInstance.IsLoaded = False Then Exit Sub
        ' Mode 0 disables both S-curve boxes of this panel. The S-curve handlers set mode 1 and
        ' enable them.
        If sender.Checked Then
            Curve_Mode(intChoiceAxisNo1) = 0
            If Curve_Mode(intChoiceAxisNo1) = 0 Then
                S_Deceleration_1.Enabled = False
                S_Acceleration_1.Enabled = False
            Else
                S_Deceleration_1.Enabled = True
                S_Acceleration_1.Enabled = True
            End If
        End If
    End Sub

    Private Sub Vel_T_Curve_2_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Vel_T_Curve_2.CheckedChanged
        If DefInstance.IsLoaded = False Then Exit Sub
        If sender.Checked Then
            ' Writes the mode for the second panel's axis only. The first panel's axis keeps its
            ' own Curve_Mode.
            Curve_Mode(intChoiceAxisNo2) = 0
            If Curve_Mode(intChoiceAxisNo2) = 0 Then
                S_Acceleration_2.Enabled = False
                S_Deceleration_2.Enabled = False
            Else
                S_Acceleration_2.Enabled = True
                S_Deceleration_2.Enabled = True
            End If
        End If
    End Sub


    Private Sub Vel_S_Curve_1_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Vel_S_Curve_1.CheckedChanged
        If DefInstance.IsLoaded = False Then Exit Sub
        If sender.Checked Then
            ' Mode 1 makes the S-acceleration and S-deceleration boxes editable for the first
            ' panel.
            Curve_Mode(intChoiceAxisNo1) = 1
            If Curve_Mode(intChoiceAxisNo1) = 0 Then
                S_Deceleration_1.Enabled = False
                S_Acceleration_1.Enabled = False
            Else
                S_Deceleration_1.Enabled = True
                S_Acceleration_1.Enabled = True
            End If
        End If
    End Sub

    Private Sub Vel_S_Curve_2_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Vel_S_Curve_2.CheckedChanged
        If DefInstance.IsLoaded = False Then Exit Sub
        If sender.Checked Then
            ' Mode 1 enables the second panel's S-curve boxes, which feed MP_S_Acceleration and
            ' MP_S_Deceleration at intChoiceAxisNo2.
            Curve_Mode(intChoiceAxisNo2) = 1
            If Curve_Mode(intChoiceAxisNo2) = 0 Then
                S_Acceleration_2.Enabled = False
                S_Deceleration_2.Enabled = False
            Else
                S_Acceleration_2.Enabled = True
                S_Deceleration_2.Enabled = True
            End If
        End If
    End Sub

    Private Sub Next_Card_1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Next_Card_1.Click
        If DefInstance.IsLoaded = False Then Exit Sub
        ' Blocks the TextChanged handlers from storing values while the boxes are reloaded for the
        ' new selection.
        para_flag = 1
        ' Copies the first panel's selection into the shared intChoiceCardNo and intChoiceAxisNo.
        ' The code reads these back after NextChoiceCardNo to get the advanced selection.
        intChoiceCardNo = intChoiceCardNo1
        intChoiceAxisNo = intChoiceAxisNo1
        NextChoiceCardNo(CARDS_PCI_8132_Status)
        ' If the new selection equals the second panel's card and axis, it advances once more, so
        ' the two panels normally show different axes. The check is made only once.
        If intChoiceCardNo2 = intChoiceCardNo And intChoiceAxisNo2 = intChoiceAxisNo Then NextChoiceCardNo(CARDS_PCI_8132_Status)
        intChoiceCardNo1 = intChoiceCardNo
        intChoiceAxisNo1 = intChoiceAxisNo
        ' ConfigurateData1 and DisplayData run after the new selection is stored in
        ' intChoiceCardNo1 and intChoiceAxisNo1.
        ConfigurateData1()
        DisplayData()
        para_flag = 0
    End Sub

    Private Sub Next_Axis_1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Next_Axis_1.Click
        If DefInstance.IsLoaded = False Then Exit Sub
        para_flag = 1
        intChoiceCardNo = intChoiceCardNo1
        intChoiceAxisNo = intChoiceAxisNo1
        NextCoiceAxisNo(CARDS_PCI_8132_Status)
        ' Same collision check as Next_Card_1_Click, but it steps the axis instead of the card.
        If intChoiceCardNo2 = intChoiceCardNo And intChoiceAxisNo2 = intChoiceAxisNo Then NextCoiceAxisNo(CARDS_PCI_8132_Status)
        intChoiceCardNo1 = intChoiceCardNo
        intChoiceAxisNo1 = intChoiceAxisNo
        ConfigurateData1()
        DisplayData()
        ' para_flag returns to 0 only after DisplayData, so user edits are stored again from here
        ' on.
        para_flag = 0
    End Sub

    Private Sub Start_Velocity_1_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Start_Velocity_1.MouseDown
        If DefInstance.IsLoaded = False Then Exit Sub
        ' Only the right button opens help. The string passed is the control's own name.
        If e.Button = MouseButtons.Right Then Call frmhelp_txt("Start_Velocity_1")
    End Sub

    Private Sub Maximum_Velocity_1_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Maximum_Velocity_1.MouseDown
        If DefInstance.IsLoaded = False Then Exit Sub
        If e.Button = MouseButtons.Right Then Call frmhelp_txt("Maximum_Velocity_1")
    End Sub

    Private Sub Move_Delay_1_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Move_Delay_1.MouseDown
        If DefInstance.IsLoaded = False Then Exit Sub
        If e.Button = MouseButtons.Right Then Call frmhelp_txt("Move_Delay_1")
    End Sub

    Private Sub T_Acceleration_1_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles T_Acceleration_1.MouseDown
        If DefInstance.IsLoaded = False Then Exit Sub
        If e.Button = MouseButtons.Right Then Call frmhelp_txt("T_Acceleration_1")
    End Sub

    Private Sub T_Deceleration_1_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles T_Deceleration_1.MouseDown
        If DefInstance.IsLoaded = False Then Exit Sub
        If e.Button = MouseButtons.Right Then Call frmhelp_txt("T_Deceleration_1")
    End Sub

    Private Sub S_Acceleration_1_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles S_Acceleration_1.MouseDown
        If DefInstance.IsLoaded = False Then Exit Sub
        If e.Button = MouseButtons.Right Then Call frmhelp_txt("S_Acceleration_1")
    End Sub

    Private Sub S_Deceleration_1_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles S_Deceleration_1.MouseDown
        If DefInstance.IsLoaded = False Then Exit Sub
        If e.Button = MouseButtons.Right Then Call frmhelp_txt("S_Deceleration_1")
    End Sub

    Private Sub Distance1_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Distance1.MouseDown
        If DefInstance.IsLoaded = False Then Exit Sub
        If e.Button = MouseButtons.Right Then Call frmhelp_txt("Distance1")
    End Sub

    ''' <summary>
    ''' The selection buttons also give help on right-click. A left click only runs their Click
    ''' handler.
    ''' </summary>
    Private Sub Next_Card_1_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Next_Card_1.MouseDown
        If DefInstance.IsLoaded = False Then Exit Sub
        If e.Button = MouseButtons.Right Then Call frmhelp_txt("Next_Card_1")
    End Sub

    Private Sub Next_Axis_1_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Next_Axis_1.MouseDown
        If DefInstance.IsLoaded = False Then Exit Sub
        If e.Button = MouseButtons.Right Then Call frmhelp_txt("Next_Axis_1")
    End Sub

    Private Sub Vel_T_Curve_1_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Vel_T_Curve_1.MouseDown
        If DefInstance.IsLoaded = False Then Exit Sub
        If e.Button = MouseButtons.Right Then Call frmhelp_txt("Vel_T_Curve_1")
    End Sub

    Private Sub Vel_S_Curve_1_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Vel_S_Curve_1.MouseDown
        If DefInstance.IsLoaded = False Then Exit Sub
        If e.Button = MouseButtons.Right Then Call frmhelp_txt("Vel_S_Curve_1")
    End Sub


    ''' <summary>
    ''' The second panel's help handlers mirror the first panel's, passing names ending in _2.
    ''' </summary>
    Private Sub Start_Velocity_2_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Start_Velocity_2.MouseDown
        If DefInstance.IsLoaded = False Then Exit Sub
        If e.Button = MouseButtons.Right Then Call frmhelp_txt("Start_Velocity_2")
    End Sub

    Private Sub Maximum_Velocity_2_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Maximum_Velocity_2.MouseDown
        If DefInstance.IsLoaded = False Then Exit Sub
        If e.Button = MouseButtons.Right Then Call frmhelp_txt("Maximum_Velocity_2")
    End Sub

    Private Sub Move_Delay_2_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Move_Delay_2.MouseDown
        If DefInstance.IsLoaded = False Then Exit Sub
        If e.Button = MouseButtons.Right Then Call frmhelp_txt("Move_Delay_2")
    End Sub

    Private Sub T_Acceleration_2_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles T_Acceleration_2.MouseDown
        If DefInstance.IsLoaded = False Then Exit Sub
        If e.Button = MouseButtons.Right Then Call frmhelp_txt("T_Acceleration_2")
    End Sub

    Private Sub T_Deceleration_2_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles T_Deceleration_2.MouseDown
        If DefInstance.IsLoaded = False Then Exit Sub
        If e.Button = MouseButtons.Right Then Call frmhelp_txt("T_Deceleration_2")
    End Sub

    Private Sub S_Acceleration_2_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles S_Acceleration_2.MouseDown
        If DefInstance.IsLoaded = False Then Exit Sub
        If e.Button = MouseButtons.Right Then Call frmhelp_txt("S_Acceleration_2")
    End Sub

    Private Sub S_Deceleration_2_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles S_Deceleration_2.MouseDown
        If DefInstance.IsLoaded = False Then Exit Sub
        If e.Button = MouseButtons.Right Then Call frmhelp_txt("S_Deceleration_2")
    End Sub

    ''' <summary>
    ''' Distance2 help uses the same pattern. Of the _2 handlers in this form, only the two radio
    ''' button pairs and their selection controls have no right-click help.
    ''' </summary>
    Private Sub Distance2_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Distance2.MouseDown
        If DefInstance.IsLoaded = False Then Exit Sub
        If e.Button = MouseButtons.Right Then Call frmhelp_txt("Distance2")
    End Sub

End Class
