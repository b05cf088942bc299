' Saves per-axis motion settings for each installed card to two INI files in the Windows
' directory. It also fills the single-axis move panel from the shared per-axis arrays for the
' chosen axis, and writes panel edits back into those arrays. Save_Config54 writes the
' driver-level values to 8154.ini and the move-panel values to 8154MC.ini, keyed by card and axis
' number. DisplayData and the TextChanged handlers both read and write the same arrays, always at
' index intChoiceAxisNo. So changing intChoiceAxisNo before calling DisplayData switches which
' axis the handlers edit.
Option Strict Off
Option Explicit On
Imports BelbeLia
Partial Friend Class Operate54
	Inherits System.Windows.Forms.Form
	
    ''' <summary>
    ''' Saves the settings in two passes over the card slots, one per file, writing one key at a
    ''' time with WritePrivateProfileString. The wait cursor is shown for the whole save. Each
    ''' result goes into dwRet, which is overwritten by the next call and never read, so one failed
    ''' write does not stop the rest.
    ''' </summary>
    Public Sub Save_Config54()
        ' Every value assigned here is converted to text implicitly under Option Strict Off, so an
        ' integer 3 becomes "3" before it is written.
        Dim INI_IO As String
        Dim dwRet As Long

        ' The cursor in use on entry is kept so it can be put back after both files are written.
        Dim m_Cursor As System.Windows.Forms.Cursor
        m_Cursor = Me.Cursor
        Me.Cursor = System.Windows.Forms.Cursors.WaitCursor


        '=== Save Card ====
        Dim sSection As String
        ' DesFile is shared state, not a local, so it still holds the second file's path after
        ' this method returns.
        DesFile = WinDir & "\8154.ini"

        'Save Axis Information

        Dim FWVer, DLLVer, drvVer As Integer
        ' This version call, for intChoiceCardNo, supplies the System section's versions. Each
        ' installed card's firmware version is read again in the loop below.
        B_8154_get_version(intChoiceCardNo, FWVer, DLLVer, drvVer)

        ' The System section gets the MotionCreator version string plus the version pair read for
        ' intChoiceCardNo just above.
        sSection = "System"


        'SAVE MotionCreator Ver
        dwRet = WritePrivateProfileString(sSection, "MOTIONCREATOR_Ver", MOTIONCREATOR_Ver, DesFile)

        'SAVE DRVIER
        INI_IO = DLLVer
        ' DLLVer is stored under the DRVIER_Ver key, and drvVer under DLL_Ver below, exactly as
        ' assigned here.
        dwRet = WritePrivateProfileString(sSection, "DRVIER_Ver", INI_IO, DesFile)

        'SAVE DLL
        INI_IO = drvVer
        dwRet = WritePrivateProfileString(sSection, "DLL_Ver", INI_IO, DesFile)

        ' Only slots whose CARDS_PCI_8154_Status entry is True get Card and Axis sections, so an
        ' empty slot leaves no trace in the file.
        For CardNo As Integer = 0 To MAX_CARDS_PCI_8154 - 1
            If CARDS_PCI_8154_Status(CardNo) = True Then

                sSection = "Card" & CardNo
                ' The same call also overwrites DLLVer and drvVer, but only FWVer is written per
                ' card.
                B_8154_get_version(CardNo, FWVer, DLLVer, drvVer)
                INI_IO = FWVer
                dwRet = WritePrivateProfileString(sSection, "FIRMWARE_Ver", INI_IO, DesFile)

                'SAVE AXIS Part
                For AxisNo As Integer = 4 * CardNo To 4 * CardNo + 3

                    ' Card c owns global axes 4c through 4c+3; for example, card 2 writes sections
                    ' Axis8 to Axis11. The same global number indexes every per-axis array.
                    sSection = "Axis" & AxisNo
                    ' Each value is written under a key that differs from its array name only in
                    ' letter case, so the two can be matched one to one.
                    INI_IO = alm_logic(AxisNo)
                    dwRet = WritePrivateProfileString(sSection, "ALM_logic", INI_IO, DesFile)

                    INI_IO = alm_mode(AxisNo)
                    dwRet = WritePrivateProfileString(sSection, "ALM_Mode", INI_IO, DesFile)

                    INI_IO = inp_enable(AxisNo)
                    dwRet = WritePrivateProfileString(sSection, "INP_Enable", INI_IO, DesFile)

                    INI_IO = inp_logic(AxisNo)
                    dwRet = WritePrivateProfileString(sSection, "INP_Logic", INI_IO, DesFile)

                    INI_IO = LIMIT_Logic(AxisNo)
                    dwRet = WritePrivateProfileString(sSection, "LIMIT_Logic", INI_IO, DesFile)

                    INI_IO = pcs_logic(AxisNo)
                    dwRet = WritePrivateProfileString(sSection, "PCS_Logic", INI_IO, DesFile)


                    INI_IO = ltc_logic(AxisNo)
                    dwRet = WritePrivateProfileString(sSection, "LTC_Logic", INI_IO, DesFile)

                    INI_IO = erc_logic(AxisNo)
                    dwRet = WritePrivateProfileString(sSection, "ERC_Logic", INI_IO, DesFile)

                    INI_IO = ERC_Pulse_Width(AxisNo)
                    dwRet = WritePrivateProfileString(sSection, "ERC_Pulse_Width", INI_IO, DesFile)

                    INI_IO = erc_mode(AxisNo)
                    dwRet = WritePrivateProfileString(sSection, "ERC_Mode", INI_IO, DesFile)

                    INI_IO = PLS_Iptmode(AxisNo)
                    dwRet = WritePrivateProfileString(sSection, "PLS_Iptmode", INI_IO, DesFile)

                    INI_IO = PLS_logic(AxisNo)
                    dwRet = WritePrivateProfileString(sSection, "PLS_logic", INI_IO, DesFile)

                    INI_IO = PLS_outmode(AxisNo)
                    dwRet = WritePrivateProfileString(sSection, "PLS_outmode", INI_IO, DesFile)

                    INI_IO = move_ratio(AxisNo)
                    dwRet = WritePrivateProfileString(sSection, "Move_Ratio", INI_IO, DesFile)

                    INI_IO = ltc_src(AxisNo)
                    dwRet = WritePrivateProfileString(sSection, "LTC_Src", INI_IO, DesFile)

                    INI_IO = Feedback_Src(AxisNo)
                    dwRet = WritePrivateProfileString(sSection, "Feedback_Src", INI_IO, DesFile)

                    INI_IO = Home_mode(AxisNo)
                    dwRet = WritePrivateProfileString(sSection, "Home_mode", INI_IO, DesFile)

                    INI_IO = org_logic(AxisNo)
                    dwRet = WritePrivateProfileString(sSection, "ORG_Logic", INI_IO, DesFile)

                    INI_IO = ez_logic(AxisNo)
                    dwRet = WritePrivateProfileString(sSection, "EZ_Logic", INI_IO, DesFile)

                    INI_IO = ez_count(AxisNo)
                    dwRet = WritePrivateProfileString(sSection, "EZ_Count", INI_IO, DesFile)

                    INI_IO = ERC_Out(AxisNo)
                    dwRet = WritePrivateProfileString(sSection, "ERC_Out", INI_IO, DesFile)


                    INI_IO = PLUS_Limit(AxisNo)
                    dwRet = WritePrivateProfileString(sSection, "PLUS_Limit", INI_IO, DesFile)

                    INI_IO = NEG_Limit(AxisNo)
                    dwRet = WritePrivateProfileString(sSection, "NEG_Limit", INI_IO, DesFile)

                    INI_IO = FA_Speed(AxisNo)
                    dwRet = WritePrivateProfileString(sSection, "FA_Speed", INI_IO, DesFile)

                    INI_IO = sd_mode(AxisNo)
                    dwRet = WritePrivateProfileString(sSection, "SD_Mode", INI_IO, DesFile)

                    INI_IO = sd_logic(AxisNo)
                    dwRet = WritePrivateProfileString(sSection, "SD_Logic", INI_IO, DesFile)

                    INI_IO = sd_latch(AxisNo)
                    dwRet = WritePrivateProfileString(sSection, "SD_Latch", INI_IO, DesFile)


                    INI_IO = SVON_logic(AxisNo)
                    dwRet = WritePrivateProfileString(sSection, "SVON_logic", INI_IO, DesFile)

                    ' Limit_mode is the last key of an Axis section in 8154.ini; the section
                    ' closes when the axis loop moves on.
                    INI_IO = Limit_mode(AxisNo)
                    dwRet = WritePrivateProfileString(sSection, "Limit_mode", INI_IO, DesFile)


                Next

            End If
        Next

        '=== Save Card ====
        DesFile = WinDir & "\8154MC.ini"
        ' The second file uses the same installed-card test and the same 4-axes-per-card
        ' numbering, so its Axis sections line up with those in 8154.ini.
        For CardNo As Integer = 0 To MAX_CARDS_PCI_8154 - 1
            If CARDS_PCI_8154_Status(CardNo) = True Then

                ' This Card name is replaced by an Axis name before any write, so 8154MC.ini gets
                ' Axis sections only.
                sSection = "Card" & CardNo
                'SAVE AXIS Part
                For AxisNo As Integer = 4 * CardNo To 4 * CardNo + 3

                    '=== Save Axis ====
                    sSection = "Axis" & AxisNo


                    ' From here on the keys hold the values the move panel shows and edits, plus
                    ' int_factor and the soft-limit and speed options.
                    INI_IO = int_factor(AxisNo)
                    dwRet = WritePrivateProfileString(sSection, "int_factor", INI_IO, DesFile)

                    INI_IO = Soft_Limit_enable(AxisNo)
                    dwRet = WritePrivateProfileString(sSection, "Soft_Limit_enable", INI_IO, DesFile)

                    INI_IO = Soft_Limit_mode(AxisNo)
                    dwRet = WritePrivateProfileString(sSection, "Soft_Limit_mode", INI_IO, DesFile)

                    INI_IO = sd_enable(AxisNo)
                    dwRet = WritePrivateProfileString(sSection, "sd_enable", INI_IO, DesFile)

                    INI_IO = Speed_range(AxisNo)
                    dwRet = WritePrivateProfileString(sSection, "Speed_range", INI_IO, DesFile)

                    INI_IO = Fix_speed_flag(AxisNo)
                    dwRet = WritePrivateProfileString(sSection, "Fix_speed_flag", INI_IO, DesFile)


                    INI_IO = Single_axis_move_profile(AxisNo)
                    dwRet = WritePrivateProfileString(sSection, "Single_axis_move_profile", INI_IO, DesFile)

                    INI_IO = Single_axis_move_mode(AxisNo)
                    dwRet = WritePrivateProfileString(sSection, "Single_axis_move_mode", INI_IO, DesFile)

                    INI_IO = Single_axis_move_repeat_mode(AxisNo)
                    dwRet = WritePrivateProfileString(sSection, "Single_axis_move_repeat_mode", INI_IO, DesFile)

                    INI_IO = Single_axis_move_position_abs1(AxisNo)
                    dwRet = WritePrivateProfileString(sSection, "Single_axis_move_position_abs1", INI_IO, DesFile)

                    INI_IO = Single_axis_move_position_abs2(AxisNo)
                    dwRet = WritePrivateProfileString(sSection, "Single_axis_move_position_abs2", INI_IO, DesFile)

                    INI_IO = Single_axis_move_position_rel(AxisNo)
                    ' The key text here begins with a space, unlike its neighbours, and is passed
                    ' as written.
                    dwRet = WritePrivateProfileString(sSection, " Single_axis_move_position_rel", INI_IO, DesFile)

                    INI_IO = Single_axis_move_speed_min(AxisNo)
                    dwRet = WritePrivateProfileString(sSection, "Single_axis_move_speed_min", INI_IO, DesFile)

                    INI_IO = Single_axis_move_speed_max(AxisNo)
                    dwRet = WritePrivateProfileString(sSection, "Single_axis_move_speed_max", INI_IO, DesFile)

                    INI_IO = Single_axis_move_time_acc(AxisNo)
                    dwRet = WritePrivateProfileString(sSection, "Single_axis_move_time_acc", INI_IO, DesFile)

                    INI_IO = Single_axis_move_time_dec(AxisNo)
                    dwRet = WritePrivateProfileString(sSection, "Single_axis_move_time_dec", INI_IO, DesFile)

                    INI_IO = Single_axis_move_s_vsacc(AxisNo)
                    dwRet = WritePrivateProfileString(sSection, "Single_axis_move_s_vsacc", INI_IO, DesFile)

                    INI_IO = Single_axis_move_s_vsdec(AxisNo)
                    dwRet = WritePrivateProfileString(sSection, "Single_axis_move_s_vsdec", INI_IO, DesFile)

                    INI_IO = Single_axis_move_delay(AxisNo)
                    ' The delay is stored in raw units; DisplayData shows it divided by 1000, so a
                    ' stored 1500 appears as 1.5.
                    dwRet = WritePrivateProfileString(sSection, "Single_axis_move_delay", INI_IO, DesFile)


                    INI_IO = Manual_Pulser_move_input_mode(AxisNo)
                    dwRet = WritePrivateProfileString(sSection, "Manual_Pulser_move_input_mode", INI_IO, DesFile)

                    INI_IO = Manual_Pulser_move_input_inverse(AxisNo)
                    dwRet = WritePrivateProfileString(sSection, "Manual_Pulser_move_input_inverse", INI_IO, DesFile)

                    ' Home_mode is written here as well as in 8154.ini, so both files carry the
                    ' same value for each axis.
                    INI_IO = Home_mode(AxisNo)
                    dwRet = WritePrivateProfileString(sSection, "Home_mode", INI_IO, DesFile)


                Next

            End If
        Next

        ' The cursor saved on entry is put back only here, after both loops have finished.
        Me.Cursor = m_Cursor


    End Sub

    ''' <summary>
    ''' Refreshes the move panel for intChoiceAxisNo. It first syncs the five-way DBoolean1 selector
    ''' with the stored move mode. It then reads the selector back to set the mode, button captions
    ''' and profile button, and finally copies the numeric parameters into their text boxes.
    ''' </summary>
    Private Sub DisplayData()

        ' All four DBoolean controls get the same InternalTest call before any state is set.
        Me.DBoolean1.InternalTest(&H8959334)
        Me.DBoolean2.InternalTest(&H8959334)
        Me.DBoolean3.InternalTest(&H8959334)
        Me.DBoolean4.InternalTest(&H8959334)

        ' Mode m selects DBoolean1 index 4 - m; for example, mode 1 sets index 3 and mode 4 sets
        ' index 0. A value outside 0 to 4 leaves the selector as it was.
        Select Case Single_axis_move_mode(intChoiceAxisNo)
            Case 4
                DBoolean1.SetState(0, -1)
                DBoolean2.ControlMode = enumCtrlMode.dbControl
                DBoolean2.BackColor = System.Drawing.ColorTranslator.FromOle(&HFF8080)
                DBoolean2.TopColor = System.Drawing.ColorTranslator.FromOle(&HFFC0C0)
            Case 3
                DBoolean1.SetState(1, -1)
                DBoolean2.ControlMode = enumCtrlMode.dbControl
                DBoolean2.BackColor = System.Drawing.ColorTranslator.FromOle(&HFF8080)
                DBoolean2.TopColor = System.Drawing.ColorTranslator.FromOle(&HFFC0C0)
            Case 2
                DBoolean1.SetState(2, -1)
                DBoolean2.ControlMode = enumCtrlMode.dbControl
                DBoolean2.BackColor = System.Drawing.ColorTranslator.FromOle(&HFF8080)
                DBoolean2.TopColor = System.Drawing.ColorTranslator.FromOle(&HFFC0C0)
            Case 1
                DBoolean1.SetState(3, -1)
                DBoolean2.ControlMode = enumCtrlMode.dbControl
                DBoolean2.BackColor = System.Drawing.ColorTranslator.FromOle(&HFF8080)
                DBoolean2.TopColor = System.Drawing.ColorTranslator.FromOle(&HFFC0C0)
            Case 0
                DBoolean1.SetState(4, -1)
                DBoolean2.ControlMode = enumCtrlMode.dbControl
                DBoolean2.BackColor = System.Drawing.ColorTranslator.FromOle(&HFF8080)
                DBoolean2.TopColor = System.Drawing.ColorTranslator.FromOle(&HFFC0C0)
        End Select

        Dim bc_up, bc_down, bc_left, bc_right, bc_home As Boolean

        ' The states are read back as home (index 0), up, down, left and right (index 4). The If
        ' chain below maps them to modes 4, 3, 2, 1 and 0, which is the reverse of the mapping
        ' above.
        bc_home = Me.DBoolean1.GetState(0)
        bc_up = Me.DBoolean1.GetState(1)
        bc_down = Me.DBoolean1.GetState(2)
        bc_left = Me.DBoolean1.GetState(3)
        bc_right = Me.DBoolean1.GetState(4)

        ' A branch is taken only when exactly one state is set. With none or several set, the
        ' stored mode, the captions and the profile button all stay unchanged.
        If bc_home And Not bc_up And Not bc_down And Not bc_left And Not bc_right Then
            Me.Play_Key2.Text = "Home Move"
            Me.Play_Key1.Text = "Home Move"
            Single_axis_move_mode(intChoiceAxisNo) = 4
            Me.CMD_Speed_Profile.Enabled = False
        ElseIf Not bc_home And bc_up And Not bc_down And Not bc_left And Not bc_right Then
            ' Mode 3 leaves both Play_Key captions as they were, unlike the other four branches.
            Single_axis_move_mode(intChoiceAxisNo) = 3
            Me.CMD_Speed_Profile.Enabled = False
        ElseIf Not bc_home And Not bc_up And bc_down And Not bc_left And Not bc_right Then
            Single_axis_move_mode(intChoiceAxisNo) = 2
            Me.Play_Key2.Text = "Backward Move"
            Me.Play_Key1.Text = "Forward Move"
            Me.CMD_Speed_Profile.Enabled = False
        ElseIf Not bc_home And Not bc_up And Not bc_down And bc_left And Not bc_right Then
            Me.Play_Key2.Text = "Backward Move"
            Me.Play_Key1.Text = "Forward Move"
            Single_axis_move_mode(intChoiceAxisNo) = 1
            ' The speed profile button is enabled only for modes 1 and 0; the three other branches
            ' disable it.
            Me.CMD_Speed_Profile.Enabled = True
        ElseIf Not bc_home And Not bc_up And Not bc_down And Not bc_left And bc_right Then
            Me.Play_Key2.Text = "Move to Position2"
            Me.Play_Key1.Text = "Move to Position1"
            Single_axis_move_mode(intChoiceAxisNo) = 0
            Me.CMD_Speed_Profile.Enabled = True
        End If

        ' Control mode and colours are applied to both selectors again, whichever branch ran, so
        ' an out-of-range mode still gets the same look.
        Me.DBoolean2.ControlMode = enumCtrlMode.dbControl
        Me.DBoolean1.ControlMode = enumCtrlMode.dbControl
        Me.DBoolean1.BackColor = System.Drawing.ColorTranslator.FromOle(&HFF8080)
        Me.DBoolean1.TopColor = System.Drawing.ColorTranslator.FromOle(&HFFC0C0)
        Me.DBoolean2.BackColor = System.Drawing.ColorTranslator.FromOle(&HFF8080)
        Me.DBoolean2.TopColor = System.Drawing.ColorTranslator.FromOle(&HFFC0C0)


        ' Each radio pair reflects a zero/non-zero value: non-zero checks the _1 button and zero
        ' checks the _0 button.
        Me.grp_Single_axis_move_repeat_mode_1.Checked = (Single_axis_move_repeat_mode(intChoiceAxisNo) <> 0)
        Me.grp_Single_axis_move_repeat_mode_0.Checked = Not (Single_axis_move_repeat_mode(intChoiceAxisNo) <> 0)
        Me.grp_Single_axis_move_profile_1.Checked = (Single_axis_move_profile(intChoiceAxisNo) <> 0)
        Me.grp_Single_axis_move_profile_0.Checked = Not (Single_axis_move_profile(intChoiceAxisNo) <> 0)
        grp_SVON_logic_1.Checked = (SVON_logic(intChoiceAxisNo) <> 0)
        grp_SVON_logic_0.Checked = Not (SVON_logic(intChoiceAxisNo) <> 0)

        ' Str puts a leading space before a non-negative number, so 100 shows as " 100". Setting
        ' Text raises the TextChanged handlers below, which accept that text as numeric and store
        ' the same value back.
        Me.Position1.Text = Str(Single_axis_move_position_abs1(intChoiceAxisNo))
        Me.Position2.Text = Str(Single_axis_move_position_abs2(intChoiceAxisNo))
        Me.Distance.Text = Str(Single_axis_move_position_rel(intChoiceAxisNo))
        Me.Start_Velocity.Text = Str(Single_axis_move_speed_min(intChoiceAxisNo))
        Me.Maximum_Velocity.Text = Str(Single_axis_move_speed_max(intChoiceAxisNo))
        Me.T_Acceleration.Text = Str(Single_axis_move_time_acc(intChoiceAxisNo))
        Me.T_Deceleration.Text = Str(Single_axis_move_time_dec(intChoiceAxisNo))
        Me.S_Acceleration.Text = Str(Single_axis_move_s_vsacc(intChoiceAxisNo))
        Me.S_Deceleration.Text = Str(Single_axis_move_s_vsdec(intChoiceAxisNo))
        ' Divided by 1000 for display only; the Move_Delay box has no handler here, so the
        ' division is never undone in this file.
        Me.Move_Delay.Text = Str(Single_axis_move_delay(intChoiceAxisNo) / 1000)

        ' FA_Speed is assigned without Str, so a positive value shows with no leading space.
        Me.Set_FA_Speed.Text = FA_Speed(intChoiceAxisNo)


        ' The S-curve boxes are editable only when the profile value is non-zero. Their stored
        ' values are still written to the boxes just above in either case.
        If Single_axis_move_profile(intChoiceAxisNo) = 0 Then
            Me.S_Acceleration.Enabled = False
            Me.S_Deceleration.Enabled = False
        Else
            Me.S_Acceleration.Enabled = True
            Me.S_Deceleration.Enabled = True
        End If

        ' Both DBoolean2 states are cleared each time the panel is refreshed.
        DBoolean2.SetState(0, 0)
        DBoolean2.SetState(1, 0)

        ' Because Str adds a space, card 0 shows as "Card no : Card  0", with two spaces before
        ' the number.
        Me.Operate_Card_Label.Text = "Card no : Card " & Str(intChoiceCardNo)
        Me.Operate_Axis_Label.Text = "Axis no : Axis " & Str(intChoiceAxisNo)

    End Sub

    ''' <summary>
    ''' Copies a valid edit into the chosen axis's first absolute position. Any other text is
    ''' replaced at once with the stored value. This structure is shared by all eight handlers in
    ''' this file; each differs only in its text box and array.
    ''' </summary>
    Private Sub Position1_TextChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Position1.TextChanged
        ' The handler does nothing until the form's default instance is loaded, so text set while
        ' the form is being built is not parsed.
        If DefInstance.IsLoaded = False Then Return
        ' Any runtime error after this point, such as a failed conversion or array assignment,
        ' shows the message and ends the handler with the text left as typed.
        On Error GoTo Handler
        ' While para_flag is 1 the handler skips to the end with no message, so text set then does
        ' not reach the array.
        If para_flag = 1 Then GoTo exitHandler

        If IsNumeric(Me.Position1.Text) Then
            ' Only the element at intChoiceAxisNo changes; for example, typing "12.5" stores 12.5
            ' there.
            Single_axis_move_position_abs1(intChoiceAxisNo) = CDbl(Me.Position1.Text)
        Else
            ' Non-numeric text, including an empty box, is replaced by the stored value. CStr adds
            ' no leading space, and setting Text runs this handler again, which then stores the
            ' same value.
            Me.Position1.Text = CStr(Single_axis_move_position_abs1(intChoiceAxisNo))
        End If

        ' Ends the normal path here so it does not fall through into the error message below.
        Exit Sub

Handler:
        MsgBox("Float Number required ")
' Target of the para_flag jump; the handler ends with no message and no change.
exitHandler:
    End Sub

    ''' <summary>
    ''' Same as Position1_TextChanged, for the second absolute position.
    ''' </summary>
    Private Sub Position2_TextChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Position2.TextChanged
        If DefInstance.IsLoaded = False Then Return
        On Error GoTo Handler
        If para_flag = 1 Then GoTo exitHandler

        If IsNumeric(Me.Position2.Text) Then
            Single_axis_move_position_abs2(intChoiceAxisNo) = CDbl(Me.Position2.Text)
        Else
            Me.Position2.Text = CStr(Single_axis_move_position_abs2(intChoiceAxisNo))
        End If

        Exit Sub

Handler:
        MsgBox("Float Number required ")
exitHandler:
    End Sub

    ''' <summary>
    ''' Same as Position1_TextChanged, for the relative distance.
    ''' </summary>
    Private Sub Distance_TextChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Distance.TextChanged
        If DefInstance.IsLoaded = False Then Return
        On Error GoTo Handler
        If para_flag = 1 Then GoTo exitHandler

        If IsNumeric(Me.Distance.Text) Then
            Single_axis_move_position_rel(intChoiceAxisNo) = CDbl(Me.Distance.Text)
        Else
            Me.Distance.Text = CStr(Single_axis_move_position_rel(intChoiceAxisNo))
        End If

        Exit Sub

Handler:
        MsgBox("Float Number required ")
exitHandler:
    End Sub

    ''' <summary>
    ''' Same as Position1_TextChanged, for the start velocity. No check against the maximum velocity
    ''' is made here.
    ''' </summary>
    Private Sub Start_Velocity_TextChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Start_Velocity.TextChanged
        If DefInstance.IsLoaded = False Then Return
        On Error GoTo Handler
        If para_flag = 1 Then GoTo exitHandler

        If IsNumeric(Me.Start_Velocity.Text) Then
            Single_axis_move_speed_min(intChoiceAxisNo) = CDbl(Me.Start_Velocity.Text)
        Else
            Me.Start_Velocity.Text = CStr(Single_axis_move_speed_min(intChoiceAxisNo))
        End If

        Exit Sub

Handler:
        MsgBox("Float Number required ")
exitHandler:

    End Sub

    ''' <summary>
    ''' Same as Position1_TextChanged, for the maximum velocity.
    ''' </summary>
    Private Sub Maximum_Velocity_TextChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Maximum_Velocity.TextChanged
        If DefInstance.IsLoaded = False Then Return
        On Error GoTo Handler
        If para_flag = 1 Then GoTo exitHandler

        If IsNumeric(Me.Maximum_Velocity.Text) Then
            Single_axis_move_speed_max(intChoiceAxisNo) = CDbl(Me.Maximum_Velocity.Text)
        Else
            Me.Maximum_Velocity.Text = CStr(Single_axis_move_speed_max(intChoiceAxisNo))
        End If

        Exit Sub

Handler:
        MsgBox("Float Number required ")
exitHandler:

    End Sub

    ''' <summary>
    ''' Same as Position1_TextChanged, for the acceleration time.
    ''' </summary>
    Private Sub T_Acceleration_TextChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles T_Acceleration.TextChanged
        If DefInstance.IsLoaded = False Then Return
        On Error GoTo Handler
        If para_flag = 1 Then GoTo exitHandler

        If IsNumeric(Me.T_Acceleration.Text) Then
            Single_axis_move_time_acc(intChoiceAxisNo) = CDbl(Me.T_Acceleration.Text)
        Else
            Me.T_Acceleration.Text = CStr(Single_axis_move_time_acc(intChoiceAxisNo))
        End If

        Exit Sub

Handler:
        MsgBox("Float Number required ")
exitHandler:

    End Sub

    ''' <summary>
    ''' Same as Position1_TextChanged, for the deceleration time.
    ''' </summary>
    Private Sub T_Deceleration_TextChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles T_Deceleration.TextChanged
        If DefInstance.IsLoaded = False Then Return
        On Error GoTo Handler
        If para_flag = 1 Then GoTo exitHandler

        If IsNumeric(Me.T_Deceleration.Text) Then
            Single_axis_move_time_dec(intChoiceAxisNo) = CDbl(Me.T_Deceleration.Text)
        Else
            Me.T_Deceleration.Text = CStr(Single_axis_move_time_dec(intChoiceAxisNo))
        End If

        Exit Sub

Handler:
        MsgBox("Float Number required ")
exitHandler:

    End Sub

    ''' <summary>
    ''' Same as Position1_TextChanged, for the S-curve acceleration value. The handler still runs
    ''' when DisplayData sets the text while the box is disabled.
    ''' </summary>
    Private Sub S_Acceleration_TextChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles S_Acceleration.TextChanged
        If DefInstance.IsLoaded = False Then Return
        On Error GoTo Handler
        If para_flag = 1 Then GoTo exitHandler

        If IsNumeric(Me.S_Acceleration.Text) Then
            Single_axis_move_s_vsacc(intChoiceAxisNo) = CDbl(Me.S_Acceleration.Text)
        Else
            Me.S_Acceleration.Text = CStr(Single_axis_move_s_vsacc(intChoiceAxisNo))
        End If

        Exit Sub

Handler:
        MsgBox("Float Number required ")
exitHandler:
    End Sub

    ''' <summary>
    ''' Same as Position1_TextChanged, for the S-curve deceleration value, and like the acceleration
    ''' box it still accepts text set while disabled.
    ''' </summary>
    Private Sub S_Deceleration_TextChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles S_Deceleration.TextChanged
        If DefInstance.IsLoaded = False Then Return
        On Error GoTo Handler
        If para_flag = 1 Then GoTo exitHandler

        If IsNumeric(Me.S_Deceleration.Text) Then
            Single_axis_move_s_vsdec(intChoiceAxisNo) = CDbl(Me.S_Deceleration.Text)
        Else
            Me.S_Deceleration.Text = CStr(Single_axis_move_s_vsdec(intChoiceAxisNo))
        End If


        Exit Sub

Handler:
        MsgBox("Float Number required ")
exitHandler:
    End Sub

End Class
