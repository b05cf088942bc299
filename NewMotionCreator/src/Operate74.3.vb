' Keeps the motion-card settings held in shared arrays indexed by axis number in step with two INI
' files and with this form's controls. Save_Config74 walks each card whose status flag is set and
' writes version data and that card's four axes through WritePrivateProfileString. DisplayData
' loads the selected axis (intChoiceAxisNo) into the controls, turning Single_axis_move_mode into
' a five-position selector and reading it back, and the TextChanged handlers parse each edited box
' into the matching array slot for the same axis. Edits are not stored while para_flag is 1 or
' DefInstance.IsLoaded is False.
Partial Class Operate74
    Inherits System.Windows.Forms.Form
#Region "Windows 窗體設計工具產生的程式碼"
    ''' <summary>
    ''' Writes two INI files: 8174.ini gets version numbers plus the hardware and I/O settings of
    ''' each axis, and 8174MC.ini gets the move and operation settings of the same axes.
    ''' WritePrivateProfileString creates the file, section and key as needed and replaces an
    ''' existing value under the same section and key.
    ''' </summary>
    Sub Save_Config74()
        Dim res As Long

        Dim DLL_Ver As Integer
        Dim Drvier_Ver As Integer
        Dim Fmver As Integer
        Dim Scanidx As String
        Dim ScanAxis As String
        Dim ipulse As Integer
        Dim jj As Integer
        Dim crsrSaved As Cursor
        ' The current cursor is kept so it can be put back once every write has run, with a wait
        ' cursor shown meanwhile.
        crsrSaved = Me.Cursor
        Me.Cursor = Cursors.WaitCursor
        ' DesFile is shared, so it is reassigned before each of the two write passes.
        DesFile = WinDir + "\8174.ini"
        'get version information
        B_8174_get_version(intChoiceCardNo, Fmver, Drvier_Ver, DLL_Ver)
        'save the version informations  SYSTEM
        res = WritePrivateProfileString("System", "MOTIONCREATOR_Ver", MOTIONCREATOR_Ver, DesFile)
        res = WritePrivateProfileString("System", "DRVIER_Ver", CStr(Drvier_Ver), DesFile)
        res = WritePrivateProfileString("System", "DLL_Ver", CStr(DLL_Ver), DesFile)
        'save cards informations
        For ipulse = 0 To MAX_CARDS_PCI_8174 - 1
            If CARDS_PCI_8174_Status(ipulse) Then
                Scanidx = "Card" + CStr(ipulse)
                ' Each card reports its own firmware version, stored under its own CardN section,
                ' e.g. card 1 writes to section Card1.
                B_8174_get_version(ipulse, Fmver, Drvier_Ver, DLL_Ver)
                res = WritePrivateProfileString(Scanidx, "FIRMWARE_Ver", CStr(Fmver), DesFile)

                'save each axis data   to the key worded  by axis+number, save to Axis0 ...Axis23
                For jj = 4 * ipulse To 4 * ipulse + 3
                    ScanAxis = "Axis" + CStr(jj)
                    ' Each value goes through CStr, so it is stored as text in the current
                    ' culture's number format.
                    res = WritePrivateProfileString(ScanAxis, "ALM_logic", CStr(alm_logic(jj)), DesFile)
                    res = WritePrivateProfileString(ScanAxis, "ALM_Mode", CStr(alm_mode(jj)), DesFile)
                    res = WritePrivateProfileString(ScanAxis, "INP_Enable", CStr(inp_enable(jj)), DesFile)
                    res = WritePrivateProfileString(ScanAxis, "INP_Logic", CStr(inp_logic(jj)), DesFile)
                    res = WritePrivateProfileString(ScanAxis, "LIMIT_Logic", CStr(LIMIT_Logic(jj)), DesFile)
                    res = WritePrivateProfileString(ScanAxis, "PCS_Logic", CStr(pcs_logic(jj)), DesFile)
                    res = WritePrivateProfileString(ScanAxis, "LTC_Logic", CStr(ltc_logic(jj)), DesFile)
                    res = WritePrivateProfileString(ScanAxis, "ERC_Logic", CStr(erc_logic(jj)), DesFile)
                    res = WritePrivateProfileString(ScanAxis, "ERC_Pulse_Width", CStr(ERC_Pulse_Width(jj)), DesFile)
                    res = WritePrivateProfileString(ScanAxis, "ERC_Mode", CStr(erc_mode(jj)), DesFile)
                    res = WritePrivateProfileString(ScanAxis, "PLS_Iptmode", CStr(PLS_Iptmode(jj)), DesFile)
                    res = WritePrivateProfileString(ScanAxis, "PLS_logic", CStr(PLS_logic(jj)), DesFile)
                    res = WritePrivateProfileString(ScanAxis, "PLS_outmode", CStr(PLS_outmode(jj)), DesFile)
                    res = WritePrivateProfileString(ScanAxis, "Move_Ratio", CStr(move_ratio(jj)), DesFile)
                    res = WritePrivateProfileString(ScanAxis, "LTC_Src", CStr(ltc_src(jj)), DesFile)
                    res = WritePrivateProfileString(ScanAxis, "Feedback_Src", CStr(Feedback_Src(jj)), DesFile)
                    ' Home_mode is written here and again into 8174MC.ini, so both files carry it.
                    res = WritePrivateProfileString(ScanAxis, "Home_mode", CStr(Home_mode(jj)), DesFile)
                    res = WritePrivateProfileString(ScanAxis, "ORG_Logic", CStr(org_logic(jj)), DesFile)
                    res = WritePrivateProfileString(ScanAxis, "EZ_Logic", CStr(ez_logic(jj)), DesFile)
                    res = WritePrivateProfileString(ScanAxis, "EZ_Count", CStr(ez_count(jj)), DesFile)
                    res = WritePrivateProfileString(ScanAxis, "ERC_Out", CStr(ERC_Out(jj)), DesFile)
                    res = WritePrivateProfileString(ScanAxis, "PLUS_Limit", CStr(PLUS_Limit(jj)), DesFile)
                    res = WritePrivateProfileString(ScanAxis, "NEG_Limit", CStr(NEG_Limit(jj)), DesFile)
                    res = WritePrivateProfileString(ScanAxis, "FA_Speed", CStr(FA_Speed(jj)), DesFile)
                    res = WritePrivateProfileString(ScanAxis, "SD_Mode", CStr(sd_mode(jj)), DesFile)
                    res = WritePrivateProfileString(ScanAxis, "SD_Logic", CStr(sd_logic(jj)), DesFile)
                    res = WritePrivateProfileString(ScanAxis, "SD_Latch", CStr(sd_latch(jj)), DesFile)
                    res = WritePrivateProfileString(ScanAxis, "SVON_logic", CStr(SVON_logic(jj)), DesFile)
                    res = WritePrivateProfileString(ScanAxis, "Limit_mode", CStr(Limit_mode(jj)), DesFile)
                Next
            End If
        Next
        ' Second pass over the same flagged cards and axis numbers, now writing move and operation
        ' settings to 8174MC.ini.
        DesFile = WinDir + "\8174MC.ini"
        For ipulse = 0 To MAX_CARDS_PCI_8174 - 1
            If CARDS_PCI_8174_Status(ipulse) Then
                Scanidx = "Card" + CStr(ipulse)
                'save each axis data   to the key worded  by axis+number, save to Axis0 ...Axis23
                For jj = 4 * ipulse To 4 * ipulse + 3
                    ScanAxis = "Axis" + CStr(jj)
                    res = WritePrivateProfileString(ScanAxis, "int_factor", CStr(int_factor(jj)), DesFile)
                    res = WritePrivateProfileString(ScanAxis, "Soft_Limit_enable", CStr(Soft_Limit_enable(jj)), DesFile)
                    res = WritePrivateProfileString(ScanAxis, "Soft_Limit_mode", CStr(Soft_Limit_mode(jj)), DesFile)
                    res = WritePrivateProfileString(ScanAxis, "sd_enable", CStr(sd_enable(jj)), DesFile)
                    res = WritePrivateProfileString(ScanAxis, "Speed_range", CStr(Speed_range(jj)), DesFile)
                    res = WritePrivateProfileString(ScanAxis, "Fix_speed_flag", CStr(Fix_speed_flag(jj)), DesFile)
                    res = WritePrivateProfileString(ScanAxis, "Single_axis_move_profile", CStr(Single_axis_move_profile(jj)), DesFile)
                    ' Operate
                    res = WritePrivateProfileString(ScanAxis, "Single_axis_move_mode", CStr(Single_axis_move_mode(jj)), DesFile)
                    res = WritePrivateProfileString(ScanAxis, "Single_axis_move_repeat_mode", CStr(Single_axis_move_repeat_mode(jj)), DesFile)
                    res = WritePrivateProfileString(ScanAxis, "Single_axis_move_position_abs1", CStr(Single_axis_move_position_abs1(jj)), DesFile)
                    res = WritePrivateProfileString(ScanAxis, "Single_axis_move_position_abs2", CStr(Single_axis_move_position_abs2(jj)), DesFile)
                    res = WritePrivateProfileString(ScanAxis, " Single_axis_move_position_rel", CStr(Single_axis_move_position_rel(jj)), DesFile)



                    ' Speeds, ramp times and S-curve values are written as entered in the
                    ' TextChanged handlers below.
                    res = WritePrivateProfileString(ScanAxis, "Single_axis_move_speed_min", CStr(Single_axis_move_speed_min(jj)), DesFile)
                    res = WritePrivateProfileString(ScanAxis, "Single_axis_move_speed_max", CStr(Single_axis_move_speed_max(jj)), DesFile)
                    res = WritePrivateProfileString(ScanAxis, "Single_axis_move_time_acc", CStr(Single_axis_move_time_acc(jj)), DesFile)

                    res = WritePrivateProfileString(ScanAxis, "Single_axis_move_time_dec", CStr(Single_axis_move_time_dec(jj)), DesFile)
                    res = WritePrivateProfileString(ScanAxis, "Single_axis_move_s_vsacc", CStr(Single_axis_move_s_vsacc(jj)), DesFile)
                    res = WritePrivateProfileString(ScanAxis, "Single_axis_move_s_vsdec", CStr(Single_axis_move_s_vsdec(jj)), DesFile)
                    ' The delay is stored in its raw unit; DisplayData shows it divided by 1000.
                    res = WritePrivateProfileString(ScanAxis, "Single_axis_move_delay", CStr(Single_axis_move_delay(jj)), DesFile)
                    ' add 068
                    res = WritePrivateProfileString(ScanAxis, "Manual_Pulser_move_input_mode", CStr(Manual_Pulser_move_input_mode(jj)), DesFile)
                    res = WritePrivateProfileString(ScanAxis, "Manual_Pulser_move_input_inverse", CStr(Manual_Pulser_move_input_inverse(jj)), DesFile)
                    'add 079
                    res = WritePrivateProfileString(ScanAxis, "Home_mode", CStr(Home_mode(jj)), DesFile)
                Next
            End If
        Next
        ' Puts back the cursor saved at the start of the method.
        Me.Cursor = crsrSaved
    End Sub
    ''' <summary>
    ''' Fills the operate panel from the arrays for the selected card and axis, and normalises
    ''' Single_axis_move_mode through the DBoolean1 selector so the button labels and the
    ''' speed-profile button match it.
    ''' </summary>
    Private Sub DisplayData()
        Dim i1 As Boolean
        Dim i2 As Boolean
        Dim i3 As Boolean
        Dim i4 As Boolean
        Dim i5 As Boolean
        ' The same call with the same argument is made on each of the four DBoolean controls
        ' before any state is set.
        DBoolean1.InternalTest(144020276)
        DBoolean2.InternalTest(144020276)
        DBoolean3.InternalTest(144020276)
        DBoolean4.InternalTest(144020276)

        ' The mode is reversed into a selector position: mode 4 selects position 0 and mode 0
        ' selects position 4. Every case also sets the same DBoolean2 mode and colours; a mode
        ' outside 0 to 4 matches no case and no position is set here.
        Select Case 4 - Single_axis_move_mode(intChoiceAxisNo)
            Case 0
                DBoolean1.SetState(0, -1)
                DBoolean2.ControlMode = BelbeLia.enumCtrlMode.dbControl
                DBoolean2.BackColor = Drawing.ColorTranslator.FromOle(&HFF8080)
                DBoolean2.TopColor = Drawing.ColorTranslator.FromOle(&HFFC0C0)
            Case 1
                DBoolean1.SetState(1, -1)
                DBoolean2.ControlMode = BelbeLia.enumCtrlMode.dbControl
                DBoolean2.BackColor = Drawing.ColorTranslator.FromOle(&HFF8080)
                DBoolean2.TopColor = Drawing.ColorTranslator.FromOle(&HFFC0C0)
            Case 2
                DBoolean1.SetState(2, -1)
                DBoolean2.ControlMode = BelbeLia.enumCtrlMode.dbControl
                DBoolean2.BackColor = Drawing.ColorTranslator.FromOle(&HFF8080)
                DBoolean2.TopColor = Drawing.ColorTranslator.FromOle(&HFFC0C0)
            Case 3
                DBoolean1.SetState(3, -1)
                DBoolean2.ControlMode = BelbeLia.enumCtrlMode.dbControl
                DBoolean2.BackColor = Drawing.ColorTranslator.FromOle(&HFF8080)
                DBoolean2.TopColor = Drawing.ColorTranslator.FromOle(&HFFC0C0)
            Case 4
                DBoolean1.SetState(4, -1)
                DBoolean2.ControlMode = BelbeLia.enumCtrlMode.dbControl
                DBoolean2.BackColor = Drawing.ColorTranslator.FromOle(&HFF8080)
                DBoolean2.TopColor = Drawing.ColorTranslator.FromOle(&HFFC0C0)
        End Select

        ' The five positions are read back and the mode is rebuilt only when exactly one is set;
        ' otherwise no branch runs and the mode, labels and button keep their earlier values.
        i1 = DBoolean1.GetState(0)
        i2 = DBoolean1.GetState(1)
        i3 = DBoolean1.GetState(2)
        i4 = DBoolean1.GetState(3)
        i5 = DBoolean1.GetState(4)
        ' Worked case: stored mode 1 gives 4 - 1 = 3, SetState(3, -1), so only i4 is True; the
        ' fourth branch then stores mode 1 again, labels the keys Forward and Backward Move, and
        ' enables CMD_Speed_Profile.
        If ((i1) And (Not i2) And (Not i3) And (Not i4) And (Not i5)) Then
            Play_Key2.Text = "Home Move"
            Play_Key1.Text = "Home Move"
            Single_axis_move_mode(intChoiceAxisNo) = 4
            CMD_Speed_Profile.Enabled = False
        ElseIf ((Not i1) And (i2) And (Not i3) And (Not i4) And (Not i5)) Then
            Single_axis_move_mode(intChoiceAxisNo) = 3
            CMD_Speed_Profile.Enabled = False
        ElseIf ((Not i1) And (Not i2) And (i3) And (Not i4) And (Not i5)) Then
            Single_axis_move_mode(intChoiceAxisNo) = 2
            Play_Key2.Text = "Backward Move"
            Play_Key1.Text = "Forward Move"
            CMD_Speed_Profile.Enabled = False
        ElseIf ((Not i1) And (Not i2) And (Not i3) And (i4) And (Not i5)) Then
            Play_Key2.Text = "Backward Move"
            Play_Key1.Text = "Forward Move"
            Single_axis_move_mode(intChoiceAxisNo) = 1
            CMD_Speed_Profile.Enabled = True
        ElseIf ((Not i1) And (Not i2) And (Not i3) And (Not i4) And (i5)) Then
            Play_Key2.Text = "Move to Position2"
            Play_Key1.Text = "Move to Position1"
            Single_axis_move_mode(intChoiceAxisNo) = 0
            CMD_Speed_Profile.Enabled = True
        End If


        DBoolean2.ControlMode = BelbeLia.enumCtrlMode.dbControl
        DBoolean1.ControlMode = BelbeLia.enumCtrlMode.dbControl
        DBoolean1.BackColor = Drawing.ColorTranslator.FromOle(&HFF8080)
        DBoolean1.TopColor = Drawing.ColorTranslator.FromOle(&HFFC0C0)
        DBoolean2.BackColor = Drawing.ColorTranslator.FromOle(&HFF8080)
        DBoolean2.TopColor = Drawing.ColorTranslator.FromOle(&HFFC0C0)
        ' Each radio pair reflects one stored value: any nonzero value checks the _1 button and
        ' zero checks the _0 button, so exactly one of each pair is checked.
        grp_Single_axis_move_repeat_mode_1.Checked = CBool(Single_axis_move_repeat_mode(intChoiceAxisNo))
        grp_Single_axis_move_repeat_mode_0.Checked = Not CBool(Single_axis_move_repeat_mode(intChoiceAxisNo))
        grp_Single_axis_move_profile_1.Checked = CBool(Single_axis_move_profile(intChoiceAxisNo))
        grp_Single_axis_move_profile_0.Checked = Not CBool(Single_axis_move_profile(intChoiceAxisNo))

        grp_SVON_logic_1.Checked = CBool(SVON_logic(intChoiceAxisNo))
        grp_SVON_logic_0.Checked = Not CBool(SVON_logic(intChoiceAxisNo))

        ' Setting Text raises the TextChanged handlers below, which store the parsed text back
        ' into the same slot unless para_flag is 1. Str puts a leading space before non-negative
        ' numbers, e.g. 100 shows as " 100", which IsNumeric still accepts.
        Position1.Text = Str(Single_axis_move_position_abs1(intChoiceAxisNo))
        Position2.Text = Str(Single_axis_move_position_abs2(intChoiceAxisNo))
        Distance.Text = Str(Single_axis_move_position_rel(intChoiceAxisNo))

        Start_Velocity.Text = Str(Single_axis_move_speed_min(intChoiceAxisNo))
        Maximum_Velocity.Text = Str(Single_axis_move_speed_max(intChoiceAxisNo))

        T_Acceleration.Text = Str(Single_axis_move_time_acc(intChoiceAxisNo))
        T_Deceleration.Text = Str(Single_axis_move_time_dec(intChoiceAxisNo))

        S_Acceleration.Text = Str(Single_axis_move_s_vsacc(intChoiceAxisNo))
        S_Deceleration.Text = Str(Single_axis_move_s_vsdec(intChoiceAxisNo))
        ' The stored delay is shown divided by 1000; a stored 1500 appears as " 1.5".
        Move_Delay.Text = Str(Single_axis_move_delay(intChoiceAxisNo) / 1000)
        Set_FA_Speed.Text = CStr(FA_Speed(intChoiceAxisNo))
        ' The S-curve boxes can be edited only when a nonzero profile is stored for the axis.
        If (Single_axis_move_profile(intChoiceAxisNo) = 0) Then
            S_Acceleration.Enabled = False
            S_Deceleration.Enabled = False
        Else
            S_Acceleration.Enabled = True
            S_Deceleration.Enabled = True
        End If

        ' Clears positions 0 and 1 of DBoolean2 each time the panel is refilled.
        DBoolean2.SetState(0, 0)
        DBoolean2.SetState(1, 0)
        ' Str adds its leading space here too, so card 0 reads "Card no : Card  0" with two
        ' spaces.
        Operate_Card_Label.Text = "Card no : Card " + Str(intChoiceCardNo)
        Operate_Axis_Label.Text = "Axis no : Axis " + Str(intChoiceAxisNo)

    End Sub


    Private Sub Position1_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Position1.TextChanged
        ' Edits are stored only while DefInstance.IsLoaded is True; at any other time the
        ' text change is ignored.
        If DefInstance.IsLoaded = True Then
            ' Any runtime error from here on, including an axis index outside the array, jumps to
            ' the message box below.
            On Error GoTo ErrHandler
            ' With para_flag at 1 the text change is not stored and the array keeps its old value.
            If (para_flag = 1) Then Exit Sub
            If (IsNumeric(Position1.Text)) Then
                Single_axis_move_position_abs1(intChoiceAxisNo) = CDbl(Position1.Text)
            Else
                ' Non-numeric text, including an empty box, is replaced by the stored value; that
                ' assignment raises TextChanged again, this time with numeric text, so the same
                ' value is stored back. Typing "12a" over a stored 12 restores "12".
                Position1.Text = CStr(Single_axis_move_position_abs1(intChoiceAxisNo))
            End If
            ' Leaves before the handler label so a successful edit shows no message.
            Exit Sub
ErrHandler: ' User-defined error handler.
            MsgBox("Float Number required ")
        End If
    End Sub
    ''' <summary>
    ''' Same rules as the Position1 handler, storing the second absolute position used by mode 0.
    ''' </summary>
    Private Sub Position2_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Position2.TextChanged
        If DefInstance.IsLoaded = True Then
            On Error GoTo ErrHandler
            If (para_flag = 1) Then Exit Sub
            If (IsNumeric(Position2.Text)) Then
                Single_axis_move_position_abs2(intChoiceAxisNo) = CDbl(Position2.Text)
            Else
                Position2.Text = CStr(Single_axis_move_position_abs2(intChoiceAxisNo))
            End If
            Exit Sub
ErrHandler: ' User-defined error handler.
            MsgBox("Float Number required ")
        End If
    End Sub
    ''' <summary>
    ''' Same pattern, storing the relative distance for the selected axis.
    ''' </summary>
    Private Sub Distance_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Distance.TextChanged
        If DefInstance.IsLoaded = True Then
            On Error GoTo ErrHandler
            If (para_flag = 1) Then Exit Sub
            If (IsNumeric(Distance.Text)) Then
                Single_axis_move_position_rel(intChoiceAxisNo) = CDbl(Distance.Text)
            Else
                Distance.Text = CStr(Single_axis_move_position_rel(intChoiceAxisNo))
            End If
            Exit Sub
ErrHandler: ' User-defined error handler.
            MsgBox("Float Number required ")
        End If
    End Sub
    ''' <summary>
    ''' Stores the start velocity; no check against the maximum velocity is made here.
    ''' </summary>
    Private Sub Start_Velocity_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Start_Velocity.TextChanged
        If DefInstance.IsLoaded = True Then
            On Error GoTo ErrHandler
            If (para_flag = 1) Then Exit Sub
            If (IsNumeric(Start_Velocity.Text)) Then
                Single_axis_move_speed_min(intChoiceAxisNo) = CDbl(Start_Velocity.Text)
            Else
                Start_Velocity.Text = CStr(Single_axis_move_speed_min(intChoiceAxisNo))
            End If
            Exit Sub
ErrHandler: ' User-defined error handler.
            MsgBox("Float Number required ")
        End If
    End Sub
    ''' <summary>
    ''' Stores the maximum velocity under the same IsNumeric and revert rules.
    ''' </summary>
    Private Sub Maximum_Velocity_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Maximum_Velocity.TextChanged
        If DefInstance.IsLoaded = True Then
            On Error GoTo ErrHandler
            If (para_flag = 1) Then Exit Sub
            If (IsNumeric(Maximum_Velocity.Text)) Then
                Single_axis_move_speed_max(intChoiceAxisNo) = CDbl(Maximum_Velocity.Text)
            Else
                Maximum_Velocity.Text = CStr(Single_axis_move_speed_max(intChoiceAxisNo))
            End If
            Exit Sub
ErrHandler: ' User-defined error handler.
            MsgBox("Float Number required ")
        End If
    End Sub
    ''' <summary>
    ''' Stores the acceleration time as typed, with no range check.
    ''' </summary>
    Private Sub T_Acceleration_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles T_Acceleration.TextChanged
        If DefInstance.IsLoaded = True Then
            On Error GoTo ErrHandler
            If (para_flag = 1) Then Exit Sub
            If (IsNumeric(T_Acceleration.Text)) Then
                Single_axis_move_time_acc(intChoiceAxisNo) = CDbl(T_Acceleration.Text)
            Else
                T_Acceleration.Text = CStr(Single_axis_move_time_acc(intChoiceAxisNo))
            End If
            Exit Sub
ErrHandler: ' User-defined error handler.
            MsgBox("Float Number required ")
        End If
    End Sub

    ''' <summary>
    ''' Stores the deceleration time as typed, with no range check.
    ''' </summary>
    Private Sub T_Deceleration_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles T_Deceleration.TextChanged
        If DefInstance.IsLoaded = True Then
            On Error GoTo ErrHandler
            If (para_flag = 1) Then Exit Sub
            If (IsNumeric(T_Deceleration.Text)) Then
                Single_axis_move_time_dec(intChoiceAxisNo) = CDbl(T_Deceleration.Text)
            Else
                T_Deceleration.Text = CStr(Single_axis_move_time_dec(intChoiceAxisNo))
            End If
            Exit Sub
ErrHandler: ' User-defined error handler.
            MsgBox("Float Number required ")
        End If
    End Sub

    ''' <summary>
    ''' Stores the S-curve acceleration value; DisplayData enables this box only when a nonzero
    ''' profile is stored.
    ''' </summary>
    Private Sub S_Acceleration_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles S_Acceleration.TextChanged
        If DefInstance.IsLoaded = True Then
            On Error GoTo ErrHandler
            If (para_flag = 1) Then Exit Sub
            If (IsNumeric(S_Acceleration.Text)) Then
                Single_axis_move_s_vsacc(intChoiceAxisNo) = CDbl(S_Acceleration.Text)
            Else
                S_Acceleration.Text = CStr(Single_axis_move_s_vsacc(intChoiceAxisNo))
            End If
            Exit Sub
ErrHandler: ' User-defined error handler.
            MsgBox("Float Number required ")
        End If
    End Sub

    ''' <summary>
    ''' Stores the S-curve deceleration value under the same conditions as S_Acceleration.
    ''' </summary>
    Private Sub S_Deceleration_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles S_Deceleration.TextChanged
        If DefInstance.IsLoaded = True Then
            On Error GoTo ErrHandler
            If (para_flag = 1) Then Exit Sub
            If (IsNumeric(S_Deceleration.Text)) Then
                Single_axis_move_s_vsdec(intChoiceAxisNo) = CDbl(S_Deceleration.Text)
            Else
                S_Deceleration.Text = CStr(Single_axis_move_s_vsdec(intChoiceAxisNo))
            End If
            Exit Sub
ErrHandler: ' User-defined error handler.
            MsgBox("Float Number required ")
        End If
    End Sub

#End Region
End Class
