' Holds part of a form that edits and saves per-axis motion settings, with two single-axis panels
' whose control names end in 1 and 2. Settings live in arrays indexed by global axis number, and
' Save_Config54 writes every enabled card's axes into two INI files under WinDir. Text and option
' handlers write edits into the Single_axis_move_* arrays for the axis each panel has selected
' (intChoiceAxisNo1 or intChoiceAxisNo2). They return early when DefInstance.IsLoaded is False or
' para_flag is 1. The next-card and next-axis buttons set para_flag to 1 while DisplayData
' refreshes the boxes, so those handlers don't write the refreshed text back into the arrays.
Partial Friend Class fouraxisoperate54
	Inherits System.Windows.Forms.Form

    'to save configs to ini files
    Public Sub Save_Config54()
        Dim DriverName As String
        ' Length receives the first value filled in by the version call, and each card section
        ' later records it as its firmware version.
        Dim Length, DriverVersion, DLLVersion As Integer
        Dim Cardid, Axisid As Integer
        Dim STR_NAME, Str_Value As String
        Dim ret As Long
        ' The wait cursor stays up for the whole two-file write, and the saved cursor is put back
        ' at the end.
        Dim original_cursor As System.Windows.Forms.Cursor = Cursor
        Cursor = System.Windows.Forms.Cursors.WaitCursor

        'Load Params's Values from Form
        DesFile = WinDir & "\8154.ini"

        'check the software and manual version, dirver version, firmware  version
        PCI_8154.B_8154_get_version(intChoiceCardNo, Length, DriverVersion, DLLVersion)
        ' The System section uses the versions read for intChoiceCardNo only, so it reflects the
        ' currently chosen card rather than every card. WritePrivateProfileString creates the
        ' file, section or key when missing and replaces an existing key's value.
        ret = WritePrivateProfileString("System", "MOTIONCREATOR_Ver", MOTIONCREATOR_Ver, DesFile)
        STR_NAME = CType(DriverVersion, String)
        ret = WritePrivateProfileString("System", "DRVIER_Ver", STR_NAME, DesFile)
        STR_NAME = CType(DLLVersion, String)
        ret = WritePrivateProfileString("System", "DLL_Ver", STR_NAME, DesFile)

        ' Only cards whose CARDS_PCI_8154_Status entry is True get sections. Nothing here deletes
        ' keys, so sections from an earlier save for a now-disabled card stay in the file.
        For Cardid = 0 To MAX_CARDS_PCI_8154 - 1
            If CARDS_PCI_8154_Status(Cardid) Then
                DriverName = "Card" & CStr(Cardid)
                ' Versions are read again for each card so each Card section records that card's
                ' own values.
                PCI_8154.B_8154_get_version(Cardid, Length, DriverVersion, DLLVersion)
                ret = WritePrivateProfileString(DriverName, "FIRMWARE_Ver", CStr(Length), DesFile)
                ' Each card owns four consecutive global axis numbers: card 2 gives Axis8 through
                ' Axis11. Every per-axis array must therefore have at least 4 * MAX_CARDS_PCI_8154
                ' entries.
                For Axisid = 4 * Cardid To 4 * Cardid + 3
                    STR_NAME = "Axis" & CStr(Axisid)

                    'Insert parameters
                    'alarm and limit
                    Str_Value = CType(alm_logic(Axisid), String)
                    ret = WritePrivateProfileString(STR_NAME, "ALM_logic", Str_Value, DesFile)
                    Str_Value = CType(alm_mode(Axisid), String)
                    ret = WritePrivateProfileString(STR_NAME, "ALM_Mode", Str_Value, DesFile)
                    Str_Value = CType(inp_enable(Axisid), String)
                    ret = WritePrivateProfileString(STR_NAME, "INP_Enable", Str_Value, DesFile)
                    Str_Value = CType(inp_logic(Axisid), String)
                    ret = WritePrivateProfileString(STR_NAME, "INP_Logic", Str_Value, DesFile)
                    Str_Value = CType(LIMIT_Logic(Axisid), String)
                    ret = WritePrivateProfileString(STR_NAME, "LIMIT_Logic", Str_Value, DesFile)
                    Str_Value = CType(pcs_logic(Axisid), String)
                    ret = WritePrivateProfileString(STR_NAME, "PCS_Logic", Str_Value, DesFile)
                    Str_Value = CType(ltc_logic(Axisid), String)
                    ret = WritePrivateProfileString(STR_NAME, "LTC_Logic", Str_Value, DesFile)
                    Str_Value = CType(erc_logic(Axisid), String)
                    ret = WritePrivateProfileString(STR_NAME, "ERC_Logic", Str_Value, DesFile)
                    Str_Value = CType(ERC_Pulse_Width(Axisid), String)
                    ret = WritePrivateProfileString(STR_NAME, "ERC_Pulse_Width", Str_Value, DesFile)
                    Str_Value = CType(erc_mode(Axisid), String)
                    ret = WritePrivateProfileString(STR_NAME, "ERC_Mode", Str_Value, DesFile)
                    'pulse input and out mode
                    Str_Value = CType(PLS_Iptmode(Axisid), String)
                    ret = WritePrivateProfileString(STR_NAME, "PLS_Iptmode", Str_Value, DesFile)
                    Str_Value = CType(PLS_logic(Axisid), String)
                    ret = WritePrivateProfileString(STR_NAME, "PLS_logic", Str_Value, DesFile)
                    Str_Value = CType(PLS_outmode(Axisid), String)
                    ret = WritePrivateProfileString(STR_NAME, "PLS_outmode", Str_Value, DesFile)
                    Str_Value = CType(move_ratio(Axisid), String)
                    ret = WritePrivateProfileString(STR_NAME, "Move_Ratio", Str_Value, DesFile)
                    Str_Value = CType(ltc_src(Axisid), String)
                    ret = WritePrivateProfileString(STR_NAME, "LTC_Src", Str_Value, DesFile)
                    Str_Value = CType(Feedback_Src(Axisid), String)
                    ret = WritePrivateProfileString(STR_NAME, "Feedback_Src", Str_Value, DesFile)
                    'high level
                    Str_Value = CType(Home_mode(Axisid), String)
                    ret = WritePrivateProfileString(STR_NAME, "Home_mode", Str_Value, DesFile)
                    Str_Value = CType(org_logic(Axisid), String)
                    ret = WritePrivateProfileString(STR_NAME, "ORG_Logic", Str_Value, DesFile)
                    Str_Value = CType(ez_logic(Axisid), String)
                    ret = WritePrivateProfileString(STR_NAME, "EZ_Logic", Str_Value, DesFile)
                    Str_Value = CType(ez_count(Axisid), String)
                    ret = WritePrivateProfileString(STR_NAME, "EZ_Count", Str_Value, DesFile)
                    Str_Value = CType(ERC_Out(Axisid), String)
                    ret = WritePrivateProfileString(STR_NAME, "ERC_Out", Str_Value, DesFile)

                    ' Limits and FA_Speed are stored with the same string conversion, so their
                    ' precision in the file is whatever CType produces.
                    Str_Value = CType(PLUS_Limit(Axisid), String)
                    ret = WritePrivateProfileString(STR_NAME, "PLUS_Limit", Str_Value, DesFile)
                    Str_Value = CType(NEG_Limit(Axisid), String)
                    ret = WritePrivateProfileString(STR_NAME, "NEG_Limit", Str_Value, DesFile)
                    Str_Value = CType(FA_Speed(Axisid), String)
                    ret = WritePrivateProfileString(STR_NAME, "FA_Speed", Str_Value, DesFile)
                    Str_Value = CType(sd_mode(Axisid), String)
                    ret = WritePrivateProfileString(STR_NAME, "SD_Mode", Str_Value, DesFile)
                    Str_Value = CType(sd_logic(Axisid), String)
                    ret = WritePrivateProfileString(STR_NAME, "SD_Logic", Str_Value, DesFile)
                    Str_Value = CType(sd_latch(Axisid), String)
                    ret = WritePrivateProfileString(STR_NAME, "SD_Latch", Str_Value, DesFile)
                    Str_Value = CType(SVON_logic(Axisid), String)
                    ret = WritePrivateProfileString(STR_NAME, "SVON_logic", Str_Value, DesFile)
                    Str_Value = CType(Limit_mode(Axisid), String)
                    ret = WritePrivateProfileString(STR_NAME, "Limit_mode", Str_Value, DesFile)
                Next Axisid
            End If
        Next Cardid

        ' DesFile is reused for the second file, so after a save it is left pointing at 8154MC.ini
        ' for any code that reads it next.
        DesFile = WinDir & "\8154MC.ini"
        For Cardid = 0 To MAX_CARDS_PCI_8154 - 1
            If CARDS_PCI_8154_Status(Cardid) Then
                DriverName = "Card" & CStr(Cardid)

                For Axisid = 4 * Cardid To 4 * Cardid + 3
                    STR_NAME = "Axis" & CStr(Axisid)
                    'Insert parameters
                    'top-level


                    Str_Value = CType(int_factor(Axisid), String)
                    ret = WritePrivateProfileString(STR_NAME, "int_factor", Str_Value, DesFile)
                    Str_Value = CType(Soft_Limit_enable(Axisid), String)
                    ret = WritePrivateProfileString(STR_NAME, "Soft_Limit_enable", Str_Value, DesFile)
                    Str_Value = CType(Soft_Limit_mode(Axisid), String)
                    ret = WritePrivateProfileString(STR_NAME, "Soft_Limit_mode", Str_Value, DesFile)
                    Str_Value = CType(sd_enable(Axisid), String)
                    ret = WritePrivateProfileString(STR_NAME, "sd_enable", Str_Value, DesFile)
                    Str_Value = CType(Speed_range(Axisid), String)
                    ret = WritePrivateProfileString(STR_NAME, "Speed_range", Str_Value, DesFile)
                    Str_Value = CType(Fix_speed_flag(Axisid), String)
                    ret = WritePrivateProfileString(STR_NAME, "Fix_speed_flag", Str_Value, DesFile)
                    'Single axis move
                    Str_Value = CType(Single_axis_move_profile(Axisid), String)
                    ret = WritePrivateProfileString(STR_NAME, "Single_axis_move_profile", Str_Value, DesFile)
                    Str_Value = CType(Single_axis_move_mode(Axisid), String)
                    ret = WritePrivateProfileString(STR_NAME, "Single_axis_move_mode", Str_Value, DesFile)
                    Str_Value = CType(Single_axis_move_repeat_mode(Axisid), String)
                    ret = WritePrivateProfileString(STR_NAME, "Single_axis_move_repeat_mode", Str_Value, DesFile)
                    Str_Value = CType(Single_axis_move_position_abs1(Axisid), String)
                    ret = WritePrivateProfileString(STR_NAME, "Single_axis_move_position_abs1", Str_Value, DesFile)
                    Str_Value = CType(Single_axis_move_position_abs2(Axisid), String)
                    ret = WritePrivateProfileString(STR_NAME, "Single_axis_move_position_abs2", Str_Value, DesFile)
                    Str_Value = CType(Single_axis_move_position_rel(Axisid), String)
                    ret = WritePrivateProfileString(STR_NAME, " Single_axis_move_position_rel", Str_Value, DesFile)

                    ' Speed, acceleration-time and S-curve values are copied straight from the
                    ' arrays, with no range check at save time.
                    Str_Value = CType(Single_axis_move_speed_min(Axisid), String)
                    ret = WritePrivateProfileString(STR_NAME, "Single_axis_move_speed_min", Str_Value, DesFile)
                    Str_Value = CType(Single_axis_move_speed_max(Axisid), String)
                    ret = WritePrivateProfileString(STR_NAME, "Single_axis_move_speed_max", Str_Value, DesFile)
                    Str_Value = CType(Single_axis_move_time_acc(Axisid), String)
                    ret = WritePrivateProfileString(STR_NAME, "Single_axis_move_time_acc", Str_Value, DesFile)
                    Str_Value = CType(Single_axis_move_time_dec(Axisid), String)
                    ret = WritePrivateProfileString(STR_NAME, "Single_axis_move_time_dec", Str_Value, DesFile)
                    Str_Value = CType(Single_axis_move_s_vsacc(Axisid), String)
                    ret = WritePrivateProfileString(STR_NAME, "Single_axis_move_s_vsacc", Str_Value, DesFile)
                    Str_Value = CType(Single_axis_move_s_vsdec(Axisid), String)
                    ret = WritePrivateProfileString(STR_NAME, "Single_axis_move_s_vsdec", Str_Value, DesFile)
                    ' The delay is saved as stored, which is 1000 times the number typed in a
                    ' Move_Delay box (see the delay handlers).
                    Str_Value = CType(Single_axis_move_delay(Axisid), String)
                    ret = WritePrivateProfileString(STR_NAME, "Single_axis_move_delay", Str_Value, DesFile)

                    Str_Value = CType(Home_mode(Axisid), String)
                    ret = WritePrivateProfileString(STR_NAME, "Home_mode", Str_Value, DesFile)
                Next Axisid
            End If
        Next Cardid

        ' The cursor is restored only after both files are written.
        Cursor = original_cursor
    End Sub

    Private Sub Save_Config_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Save_Config.Click
        ' bolInRWData stays True through both the save and the message box, so it is cleared only
        ' after the user dismisses the message.
        bolInRWData = True
        Save_Config54()
        ' The message names both files, matching the two DesFile paths used by Save_Config54.
        MsgBox("Save to " & WinDir & "\8154.ini & 8154MC.ini")
        bolInRWData = False
    End Sub

    ''' <summary>
    ''' The button is named Close_Renamed, and clicking it clears the form's loaded flags before
    ''' closing.
    ''' </summary>
    Private Sub Close_Renamed_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Close_Renamed.Click
        ' Clearing IsLoaded here makes every handler on this form that checks it return at
        ' once from now on.
        bolfouraxisoperate54a = False

        DefInstance.IsLoaded = False
        ' Me.Close runs after both flags are cleared, so events raised while the form closes
        ' return early.
        Me.Close()
    End Sub

    ''' <summary>
    ''' Stores panel 1's relative distance for the axis in intChoiceAxisNo1.
    ''' </summary>
    Private Sub Distance1_TextChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Distance1.TextChanged
        ' Edits are applied only while DefInstance.IsLoaded is True.
        If DefInstance.IsLoaded = False Then Return
        ' Any runtime error in the conversion or assignment jumps to TestErr and shows the message
        ' instead of propagating.
        On Error GoTo TestErr
        ' para_flag is 1 while Next_Card_1 and Next_Axis_1 refresh the boxes, so text set by the
        ' program is not stored back.
        If para_flag = 1 Then Exit Sub

        If IsNumeric(Distance1.Text) Then
            Single_axis_move_position_rel(intChoiceAxisNo1) = CDbl(Distance1.Text)
        Else
            ' Non-numeric text is replaced by the stored value. That assignment raises TextChanged
            ' again with numeric text, which writes back the value already stored.
            Distance1.Text = CType(Single_axis_move_position_rel(intChoiceAxisNo1), String)
        End If
        Exit Sub

TestErr:
        MsgBox("Float Number required ")
    End Sub
    ''' <summary>
    ''' Does the same job as Distance1_TextChanged, for panel 2's axis in intChoiceAxisNo2.
    ''' </summary>
    Private Sub Distance2_TextChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Distance2.TextChanged
        If DefInstance.IsLoaded = False Then Return
        On Error GoTo TestErr

        If para_flag = 1 Then Exit Sub

        If IsNumeric(Distance2.Text) Then
            Single_axis_move_position_rel(intChoiceAxisNo2) = CDbl(Distance2.Text)
        Else
            Distance2.Text = CStr(Single_axis_move_position_rel(intChoiceAxisNo2))
        End If
        Exit Sub

TestErr:
        MsgBox("Float Number required ")
    End Sub
    ''' <summary>
    ''' Clears the chart and sets a Y range symmetric about zero from the magnitude of DChartMax.
    ''' For example, -300 gives -300 to 300. Both branches set the same range, so Fix_speed_flag
    ''' does not change the result.
    ''' </summary>
    Private Sub DChartMaxMin(ByVal DChartMax As Double)
        '选定轴为非定长运动,脉冲数正好用来表示速度，
        DChart1.ClearPlots()
        If Fix_speed_flag(intChoiceAxisNo) = 0 Then 'select the speed option
            DChart1.YAxis.Maximum = Math.Abs(DChartMax)
            DChart1.YAxis.Minimum = -1 * Math.Abs(DChartMax)
            '如果允许负运动，则坐标系中会有负假设
        Else
            DChart1.YAxis.Maximum = Math.Abs(DChartMax)
            DChart1.YAxis.Minimum = -1 * Math.Abs(DChartMax)
        End If
    End Sub



    ''' <summary>
    ''' Returns a shallow copy made by Array.Clone: element references are shared, not duplicated.
    ''' Nothing in gives Nothing out.
    ''' </summary>
    Public Shared Function CopyArray(ByVal src As System.Array) As System.Array
        If src Is Nothing Then
            Return Nothing
        End If
        Return CType(src.Clone(), System.Array)
    End Function
    ''' <summary>
    ''' Removes every plot from DChart1 without changing its axis range.
    ''' </summary>
    Private Sub btnClearPlots_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles btnClearPlots.Click
        DChart1.ClearPlots()
    End Sub
    ''' <summary>
    ''' Panel 1's delay box shows 1/1000 of the stored value. Typing 2.5 stores 2500, and the box
    ''' later shows 2500 / 1000 = 2.5.
    ''' </summary>
    Private Sub Move_Delay_1_TextChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Move_Delay_1.TextChanged
        If DefInstance.IsLoaded = False Then Return

        On Error GoTo TestErr

        If para_flag = 1 Then Exit Sub
        If IsNumeric(Move_Delay_1.Text) Then
            ' The factor of 1000 must match the division used when the box is reset, or the shown
            ' value drifts from what is stored.
            Single_axis_move_delay(intChoiceAxisNo1) = CDbl(Move_Delay_1.Text) * 1000
        Else
            ' The Double is converted implicitly to text. As with the distance boxes, this raises
            ' TextChanged once more and stores the same value again.
            Move_Delay_1.Text = CDbl(Single_axis_move_delay(intChoiceAxisNo1) / 1000)
        End If
        Exit Sub

TestErr:
        MsgBox("Float Number required ")
    End Sub
    ''' <summary>
    ''' Does the same job as Move_Delay_1_TextChanged, for panel 2's axis in intChoiceAxisNo2.
    ''' </summary>
    Private Sub Move_Delay_2_TextChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Move_Delay_2.TextChanged
        If DefInstance.IsLoaded = False Then Return

        On Error GoTo TestErr


        If para_flag = 1 Then Exit Sub

        If IsNumeric(Move_Delay_2.Text) Then

            Single_axis_move_delay(intChoiceAxisNo2) = CDbl(Move_Delay_2.Text) * 1000
        Else
            Move_Delay_2.Text = CDbl(Single_axis_move_delay(intChoiceAxisNo2) / 1000)
        End If
        Exit Sub

TestErr:
        MsgBox("Float Number required ")
    End Sub
    ''' <summary>
    ''' Selecting the T-curve option for panel 1 sets profile 0 and disables the S-curve
    ''' acceleration and deceleration boxes.
    ''' </summary>
    Private Sub Vel_T_Curve_1_CheckedChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Vel_T_Curve_1.CheckedChanged
        If DefInstance.IsLoaded = False Then Return

        ' Checked is read late-bound through Object. Only the newly checked button acts, because
        ' the one being unchecked also raises CheckedChanged.
        If CType(eventSender, Object).Checked Then

            ' Profile 0 is assigned just before the test, so the first branch runs and both
            ' S-curve boxes are disabled.
            Single_axis_move_profile(intChoiceAxisNo1) = 0
            If Single_axis_move_profile(intChoiceAxisNo1) = 0 Then
                CType(S_Deceleration_1, System.Windows.Forms.Control).Enabled = False
                CType(S_Acceleration_1, System.Windows.Forms.Control).Enabled = False
            Else
                CType(S_Deceleration_1, System.Windows.Forms.Control).Enabled = True

                CType(S_Acceleration_1, System.Windows.Forms.Control).Enabled = True
            End If
        End If
    End Sub
    ''' <summary>
    ''' Does the same job as Vel_T_Curve_1_CheckedChanged for panel 2, disabling its S-curve boxes.
    ''' </summary>
    Private Sub Vel_T_Curve_2_CheckedChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Vel_T_Curve_2.CheckedChanged
        If DefInstance.IsLoaded = False Then Return

        If CType(eventSender, Object).Checked Then

            Single_axis_move_profile(intChoiceAxisNo2) = 0
            If Single_axis_move_profile(intChoiceAxisNo2) = 0 Then
                CType(S_Acceleration_2, System.Windows.Forms.Control).Enabled = False
                CType(S_Deceleration_2, System.Windows.Forms.Control).Enabled = False
            Else
                CType(S_Acceleration_2, System.Windows.Forms.Control).Enabled = True


                CType(S_Deceleration_2, System.Windows.Forms.Control).Enabled = True
            End If
        End If
    End Sub
    ''' <summary>
    ''' Selecting the S-curve option for panel 1 sets profile 1, which enables both S-curve boxes.
    ''' </summary>
    Private Sub Vel_S_Curve_1_CheckedChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Vel_S_Curve_1.CheckedChanged
        If DefInstance.IsLoaded = False Then Return

        If CType(eventSender, Object).Checked Then

            ' With profile 1 just assigned, the Else branch runs and the S-curve boxes become
            ' editable.
            Single_axis_move_profile(intChoiceAxisNo1) = 1

            If Single_axis_move_profile(intChoiceAxisNo1) = 0 Then
                CType(S_Deceleration_1, System.Windows.Forms.Control).Enabled = False
                CType(S_Acceleration_1, System.Windows.Forms.Control).Enabled = False
            Else
                CType(S_Deceleration_1, System.Windows.Forms.Control).Enabled = True
                CType(S_Acceleration_1, System.Windows.Forms.Control).Enabled = True
            End If
        End If
    End Sub
    ''' <summary>
    ''' Does the same job as Vel_S_Curve_1_CheckedChanged for panel 2, setting profile 1 for
    ''' intChoiceAxisNo2.
    ''' </summary>
    Private Sub Vel_S_Curve_2_CheckedChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Vel_S_Curve_2.CheckedChanged
        If DefInstance.IsLoaded = False Then Return

        If CType(eventSender, Object).Checked Then
            Single_axis_move_profile(intChoiceAxisNo2) = 1

            If Single_axis_move_profile(intChoiceAxisNo2) = 0 Then
                CType(S_Acceleration_2, System.Windows.Forms.Control).Enabled = False
                CType(S_Deceleration_2, System.Windows.Forms.Control).Enabled = False
            Else
                CType(S_Acceleration_2, System.Windows.Forms.Control).Enabled = True
                CType(S_Deceleration_2, System.Windows.Forms.Control).Enabled = True
            End If
        End If
    End Sub
    Private Sub cbo_Operation_Mode_SelectedIndexChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs)
    End Sub
    ''' <summary>
    ''' Moves panel 1 to another card while avoiding the card and axis pairs already held by panels
    ''' 2, 3 and 4.
    ''' </summary>
    Private Sub Next_Card_1_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Next_Card_1.Click
        If DefInstance.IsLoaded = False Then Return

        Dim InnerLoop1 As Integer

        ' para_flag is set before DisplayData fills the boxes, so the TextChanged handlers exit
        ' instead of storing the refreshed text.
        para_flag = 1

        intChoiceCardNo = intChoiceCardNo1
        intChoiceAxisNo = intChoiceAxisNo1
        ' The advance works on the shared intChoiceCardNo and intChoiceAxisNo pair. That is why
        ' panel 1's selection is copied in before the call and copied back after it.
        NextChoiceCardNo(CARDS_PCI_8154_Status)
        ' There are three passes, one per other panel, and each pass advances at most once on a
        ' clash. For example, if panel 2 holds card 0 axis 1 and the advance lands there, the next
        ' pass moves on again.
        For InnerLoop1 = 0 To 2
            If intChoiceCardNo2 = intChoiceCardNo And intChoiceAxisNo2 = intChoiceAxisNo Then
                NextChoiceCardNo(CARDS_PCI_8154_Status)
            ElseIf intChoiceCardNo3 = intChoiceCardNo And intChoiceAxisNo3 = intChoiceAxisNo Then
                NextChoiceCardNo(CARDS_PCI_8154_Status)
            ElseIf intChoiceCardNo4 = intChoiceCardNo And intChoiceAxisNo4 = intChoiceAxisNo Then
                NextChoiceCardNo(CARDS_PCI_8154_Status)
            End If
        Next InnerLoop1

        ' Panel 1 keeps the adjusted pair only after every clash check has run.
        intChoiceCardNo1 = intChoiceCardNo
        intChoiceAxisNo1 = intChoiceAxisNo

        DisplayData()
        ' para_flag returns to 0 only after DisplayData, so user edits are accepted again from
        ' then on.
        para_flag = 0
    End Sub
    ''' <summary>
    ''' Steps panel 1 to another axis. It uses the same copy-in, three-pass clash check and
    ''' copy-back as Next_Card_1_Click, but calls NextCoiceAxisNo.
    ''' </summary>
    Private Sub Next_Axis_1_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Next_Axis_1.Click
        If DefInstance.IsLoaded = False Then Return

        Dim InnerLoop1 As Integer

        ' As in Next_Card_1_Click, this keeps the TextChanged handlers from writing while
        ' DisplayData refreshes.
        para_flag = 1

        intChoiceCardNo = intChoiceCardNo1
        intChoiceAxisNo = intChoiceAxisNo1
        NextCoiceAxisNo(CARDS_PCI_8154_Status)
        For InnerLoop1 = 0 To 2
            If intChoiceCardNo2 = intChoiceCardNo And intChoiceAxisNo2 = intChoiceAxisNo Then
                NextCoiceAxisNo(CARDS_PCI_8154_Status)
            ElseIf intChoiceCardNo3 = intChoiceCardNo And intChoiceAxisNo3 = intChoiceAxisNo Then
                NextCoiceAxisNo(CARDS_PCI_8154_Status)
            ElseIf intChoiceCardNo4 = intChoiceCardNo And intChoiceAxisNo4 = intChoiceAxisNo Then
                NextCoiceAxisNo(CARDS_PCI_8154_Status)
            End If
        Next InnerLoop1

        intChoiceCardNo1 = intChoiceCardNo
        intChoiceAxisNo1 = intChoiceAxisNo

        DisplayData()
        para_flag = 0
    End Sub
    ''' <summary>
    ''' A right-click on panel 1's start velocity box passes the control's name to frmhelp_txt.
    ''' Other mouse buttons are ignored.
    ''' </summary>
    Private Sub Start_Velocity_1_MouseDown(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.MouseEventArgs) Handles Start_Velocity_1.MouseDown
        If DefInstance.IsLoaded = False Then Return

        If eventArgs.Button = System.Windows.Forms.MouseButtons.Right Then

            frmhelp_txt("Start_Velocity_1")

        End If
    End Sub
    ''' <summary>
    ''' The help key for panel 1's maximum velocity box is its control name. Renaming the control
    ''' without changing this string would break the match.
    ''' </summary>
    Private Sub Maximum_Velocity_1_MouseDown(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.MouseEventArgs) Handles Maximum_Velocity_1.MouseDown
        If DefInstance.IsLoaded = False Then Return

        If eventArgs.Button = System.Windows.Forms.MouseButtons.Right Then

            frmhelp_txt("Maximum_Velocity_1")
        End If
    End Sub

    ''' <summary>
    ''' A right-click here opens help for panel 1's delay box. Editing the box is still handled by
    ''' Move_Delay_1_TextChanged.
    ''' </summary>
    Private Sub Move_Delay_1_MouseDown(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.MouseEventArgs) Handles Move_Delay_1.MouseDown
        If DefInstance.IsLoaded = False Then Return

        If eventArgs.Button = System.Windows.Forms.MouseButtons.Right Then

            frmhelp_txt("Move_Delay_1")
        End If
    End Sub
    ''' <summary>
    ''' Passes "T_Acceleration_1" to frmhelp_txt on a right-click, and only while the form is
    ''' loaded.
    ''' </summary>
    Private Sub T_Acceleration_1_MouseDown(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.MouseEventArgs) Handles T_Acceleration_1.MouseDown
        If DefInstance.IsLoaded = False Then Return

        If eventArgs.Button = System.Windows.Forms.MouseButtons.Right Then

            frmhelp_txt("T_Acceleration_1")
        End If
    End Sub
    ''' <summary>
    ''' Passes "T_Deceleration_1" to frmhelp_txt on a right-click.
    ''' </summary>
    Private Sub T_Deceleration_1_MouseDown(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.MouseEventArgs) Handles T_Deceleration_1.MouseDown
        If DefInstance.IsLoaded = False Then Return

        If eventArgs.Button = System.Windows.Forms.MouseButtons.Right Then

            frmhelp_txt("T_Deceleration_1")
        End If
    End Sub
    ''' <summary>
    ''' Help is keyed to panel 1's S-curve acceleration box. Its MouseDown still fires while the
    ''' T-curve option has the box disabled.
    ''' </summary>
    Private Sub S_Acceleration_1_MouseDown(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.MouseEventArgs) Handles S_Acceleration_1.MouseDown
        If DefInstance.IsLoaded = False Then Return

        If eventArgs.Button = System.Windows.Forms.MouseButtons.Right Then

            frmhelp_txt("S_Acceleration_1")
        End If
    End Sub
    ''' <summary>
    ''' Passes "S_Deceleration_1" to frmhelp_txt on a right-click, and only while the form is
    ''' loaded.
    ''' </summary>
    Private Sub S_Deceleration_1_MouseDown(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.MouseEventArgs) Handles S_Deceleration_1.MouseDown
        If DefInstance.IsLoaded = False Then Return

        If eventArgs.Button = System.Windows.Forms.MouseButtons.Right Then

            frmhelp_txt("S_Deceleration_1")
        End If
    End Sub
    ''' <summary>
    ''' A right-click opens help for the distance box. Text changes in that box are stored by
    ''' Distance1_TextChanged.
    ''' </summary>
    Private Sub Distance1_MouseDown(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.MouseEventArgs) Handles Distance1.MouseDown
        If DefInstance.IsLoaded = False Then Return

        If eventArgs.Button = System.Windows.Forms.MouseButtons.Right Then

            frmhelp_txt("Distance1")
        End If
    End Sub
    ''' <summary>
    ''' A right-click on the next-card button opens help. A left-click still raises Click, which
    ''' changes the selection.
    ''' </summary>
    Private Sub Next_Card_1_MouseDown(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.MouseEventArgs) Handles Next_Card_1.MouseDown
        If DefInstance.IsLoaded = False Then Return

        If eventArgs.Button = System.Windows.Forms.MouseButtons.Right Then

            frmhelp_txt("Next_Card_1")
        End If
    End Sub
    ''' <summary>
    ''' Passes "Next_Axis_1" to frmhelp_txt on a right-click, separate from the axis-stepping Click
    ''' handler.
    ''' </summary>
    Private Sub Next_Axis_1_MouseDown(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.MouseEventArgs) Handles Next_Axis_1.MouseDown
        If DefInstance.IsLoaded = False Then Return

        If eventArgs.Button = System.Windows.Forms.MouseButtons.Right Then

            frmhelp_txt("Next_Axis_1")
        End If
    End Sub
    ''' <summary>
    ''' Passes "Repeat_Mode_OFF_1" to frmhelp_txt on a right-click.
    ''' </summary>
    Private Sub Repeat_Mode_OFF_1_MouseDown(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.MouseEventArgs) Handles Repeat_Mode_OFF_1.MouseDown
        If DefInstance.IsLoaded = False Then Return

        If eventArgs.Button = System.Windows.Forms.MouseButtons.Right Then

            frmhelp_txt("Repeat_Mode_OFF_1")
        End If
    End Sub
    ''' <summary>
    ''' Passes "Repeat_Mode_ON_1" to frmhelp_txt on a right-click.
    ''' </summary>
    Private Sub Repeat_Mode_ON_1_MouseDown(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.MouseEventArgs) Handles Repeat_Mode_ON_1.MouseDown
        If DefInstance.IsLoaded = False Then Return

        If eventArgs.Button = System.Windows.Forms.MouseButtons.Right Then

            frmhelp_txt("Repeat_Mode_ON_1")
        End If
    End Sub
    ''' <summary>
    ''' A right-click on the T-curve option opens help. Selecting it is handled by
    ''' Vel_T_Curve_1_CheckedChanged.
    ''' </summary>
    Private Sub Vel_T_Curve_1_MouseDown(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.MouseEventArgs) Handles Vel_T_Curve_1.MouseDown
        If DefInstance.IsLoaded = False Then Return

        If eventArgs.Button = System.Windows.Forms.MouseButtons.Right Then

            frmhelp_txt("Vel_T_Curve_1")
        End If
    End Sub
    ''' <summary>
    ''' A right-click on the S-curve option opens help. Selecting it is handled by
    ''' Vel_S_Curve_1_CheckedChanged.
    ''' </summary>
    Private Sub Vel_S_Curve_1_MouseDown(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.MouseEventArgs) Handles Vel_S_Curve_1.MouseDown
        If DefInstance.IsLoaded = False Then Return

        If eventArgs.Button = System.Windows.Forms.MouseButtons.Right Then

            frmhelp_txt("Vel_S_Curve_1")
        End If
    End Sub
    ''' <summary>
    ''' Help for panel 2's start velocity box. Panel 2's help keys end in 2, matching its control
    ''' names.
    ''' </summary>
    Private Sub Start_Velocity_2_MouseDown(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.MouseEventArgs) Handles Start_Velocity_2.MouseDown
        If DefInstance.IsLoaded = False Then Return

        If eventArgs.Button = System.Windows.Forms.MouseButtons.Right Then

            frmhelp_txt("Start_Velocity_2")
        End If
    End Sub
    ''' <summary>
    ''' Passes "Maximum_Velocity_2" to frmhelp_txt on a right-click, and only while the form is
    ''' loaded.
    ''' </summary>
    Private Sub Maximum_Velocity_2_MouseDown(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.MouseEventArgs) Handles Maximum_Velocity_2.MouseDown
        If DefInstance.IsLoaded = False Then Return

        If eventArgs.Button = System.Windows.Forms.MouseButtons.Right Then

            frmhelp_txt("Maximum_Velocity_2")
        End If
    End Sub

    ''' <summary>
    ''' A right-click opens help for panel 2's delay box. Its value is stored by
    ''' Move_Delay_2_TextChanged with the same factor of 1000.
    ''' </summary>
    Private Sub Move_Delay_2_MouseDown(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.MouseEventArgs) Handles Move_Delay_2.MouseDown
        If DefInstance.IsLoaded = False Then Return

        If eventArgs.Button = System.Windows.Forms.MouseButtons.Right Then

            frmhelp_txt("Move_Delay_2")
        End If
    End Sub
    ''' <summary>
    ''' Passes "T_Acceleration_2" to frmhelp_txt on a right-click, the last help handler in this
    ''' part of the form.
    ''' </summary>
    Private Sub T_Acceleration_2_MouseDown(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.MouseEventArgs) Handles T_Acceleration_2.MouseDown
        If DefInstance.IsLoaded = False Then Return

        If eventArgs.Button = System.Windows.Forms.MouseButtons.Right Then

            frmhelp_txt("T_Acceleration_2")
        End If
    End Sub
End Class
