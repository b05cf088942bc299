' Saves the settings of every active PCI_8174 card to two INI files in the Windows directory, and
' lets the user edit the two-axis circular-move parameters for a chosen X/Y axis pair. The
' TextChanged and CheckedChanged handlers parse user input into shared arrays indexed by card or
' axis number. DisplayData copies those arrays back into the controls, and Next_Card_Click sets
' para_flag to 1 around that refill so the handlers do not write the displayed text back.
' Save_Config74 later reads the same arrays, putting per-axis hardware settings in 8174.ini and
' circular-move settings in 8174MC.ini. Right-clicking a control opens the help entry that has the
' control's name.
Option Strict Off
Option Explicit On
Imports VB = Microsoft.VisualBasic
Imports Microsoft.VisualBasic.Compatibility

Partial Friend Class TwoDMotion74
    Inherits System.Windows.Forms.Form

#Region "Save_Config_Sub"
    ''' <summary>
    ''' Writes one key at a time with WritePrivateProfileString, which creates the file, section or
    ''' key if it is absent and replaces a value that is already there. It never deletes anything,
    ''' so sections written earlier for cards that are now inactive stay in the files. All values
    ''' are written to 8174.ini first, then DesFile is switched to 8174MC.ini for the second pass.
    ''' Both passes select cards by the same CARDS_PCI_8174_Status test.
    ''' </summary>
    Public Sub Save_Config74()
        ' code_title, code_key and code_funStr are reused for every write as the section, key and
        ' value text.
        Dim code_funStr, code_title, code_key As String
        Dim C_No, Ax_No As Integer
        ' Receives the return value of each WritePrivateProfileString call. Each call overwrites
        ' it.
        Dim code_len As Long
        Dim VerForFirmware, VerForDev, VerForDll As Integer
        Dim OldCursor As System.Windows.Forms.Cursor
        'Save the cursor
        OldCursor = Me.Cursor
        'show the hourglass cursor
        Me.Cursor = System.Windows.Forms.Cursors.WaitCursor
        ' DesFile is shared state. It is reassigned at the start of each pass, and every write in
        ' a pass goes to the file set here.
        DesFile = WinDir & "\8174.ini"
        ' The System section's versions come from card intChoiceCardNo. Each active card's
        ' FIRMWARE_Ver below is read from that card.
        Call PCI_8174.B_8174_get_version(intChoiceCardNo, VerForFirmware, VerForDev, VerForDll)
        ' MOTIONCREATOR_Ver is passed as it is. The driver and DLL versions below are integers and
        ' are converted with CStr first.
        code_key = "MOTIONCREATOR_Ver"
        code_title = "System"
        code_len = WritePrivateProfileString(code_title, code_key, MOTIONCREATOR_Ver, DesFile)
        code_funStr = CStr(VerForDev)
        ' The key is written with this exact spelling, so anything that looks the value up must
        ' use the same text.
        code_key = "DRVIER_Ver"
        code_title = "System"
        code_len = WritePrivateProfileString(code_title, code_key, code_funStr, DesFile)
        code_funStr = CStr(VerForDll)
        code_key = "DLL_Ver"
        code_title = "System"
        code_len = WritePrivateProfileString(code_title, code_key, code_funStr, DesFile)
        ' Covers card indices 0 to MAX_CARDS_PCI_8174 - 1. A card gets a section only when its
        ' entry in CARDS_PCI_8174_Status is True.
        For C_No = 0 To MAX_CARDS_PCI_8174 - 1
            If CARDS_PCI_8174_Status(C_No) Then
                ' The section name is built from the card index, e.g. card 2 gives "Card2".
                code_title = "Card" & CStr(C_No)
                ' Only VerForFirmware is used from this call. VerForDev and VerForDll are
                ' overwritten, but the System section already holds the values read from
                ' intChoiceCardNo.
                Call PCI_8174.B_8174_get_version(C_No, VerForFirmware, VerForDev, VerForDll)
                code_funStr = CStr(VerForFirmware)
                code_key = "FIRMWARE_Ver"
                code_len = WritePrivateProfileString(code_title, code_key, code_funStr, DesFile)
                ' Each card owns a block of four axis numbers starting at 4 * C_No, and this loop
                ' writes the first two. For example, card 1 gives axes 4 and 5 in sections "Axis4"
                ' and "Axis5".
                For Ax_No = 4 * C_No To 4 * C_No + 1
                    code_title = "Axis" & CStr(Ax_No)
                    ' Each array is indexed by the global axis number, not by a position within
                    ' the card. Values are stored as CStr text, so a Boolean is written as "True"
                    ' or "False".
                    code_funStr = CStr(alm_logic(Ax_No))
                    code_key = "ALM_logic"
                    code_len = WritePrivateProfileString(code_title, code_key, code_funStr, DesFile)
                    code_funStr = CStr(alm_mode(Ax_No))
                    code_key = "ALM_Mode"
                    code_len = WritePrivateProfileString(code_title, code_key, code_funStr, DesFile)
                    code_funStr = CStr(inp_enable(Ax_No))
                    code_key = "INP_Enable"
                    code_len = WritePrivateProfileString(code_title, code_key, code_funStr, DesFile)
                    code_funStr = CStr(inp_logic(Ax_No))
                    code_key = "INP_Logic"
                    code_len = WritePrivateProfileString(code_title, code_key, code_funStr, DesFile)
                    code_funStr = CStr(LIMIT_Logic(Ax_No))
                    code_key = "LIMIT_Logic"
                    code_len = WritePrivateProfileString(code_title, code_key, code_funStr, DesFile)
                    code_funStr = CStr(pcs_logic(Ax_No))
                    code_key = "PCS_Logic"
                    code_len = WritePrivateProfileString(code_title, code_key, code_funStr, DesFile)
                    code_funStr = CStr(ltc_logic(Ax_No))
                    code_key = "LTC_Logic"
                    code_len = WritePrivateProfileString(code_title, code_key, code_funStr, DesFile)
                    code_funStr = CStr(erc_logic(Ax_No))
                    code_key = "ERC_Logic"
                    code_len = WritePrivateProfileString(code_title, code_key, code_funStr, DesFile)
                    code_funStr = CStr(ERC_Pulse_Width(Ax_No))
                    code_key = "ERC_Pulse_Width"
                    code_len = WritePrivateProfileString(code_title, code_key, code_funStr, DesFile)
                    code_funStr = CStr(erc_mode(Ax_No))
                    code_key = "ERC_Mode"
                    code_len = WritePrivateProfileString(code_title, code_key, code_funStr, DesFile)
                    code_funStr = CStr(PLS_Iptmode(Ax_No))
                    code_key = "PLS_Iptmode"
                    code_len = WritePrivateProfileString(code_title, code_key, code_funStr, DesFile)
                    code_funStr = CStr(PLS_logic(Ax_No))
                    code_key = "PLS_logic"
                    code_len = WritePrivateProfileString(code_title, code_key, code_funStr, DesFile)
                    code_funStr = CStr(PLS_outmode(Ax_No))
                    code_key = "PLS_outmode"
                    code_len = WritePrivateProfileString(code_title, code_key, code_funStr, DesFile)
                    code_funStr = CStr(move_ratio(Ax_No))
                    code_key = "Move_Ratio"
                    code_len = WritePrivateProfileString(code_title, code_key, code_funStr, DesFile)
                    code_funStr = CStr(ltc_src(Ax_No))
                    code_key = "LTC_Src"
                    code_len = WritePrivateProfileString(code_title, code_key, code_funStr, DesFile)
                    code_funStr = CStr(Feedback_Src(Ax_No))
                    code_key = "Feedback_Src"
                    code_len = WritePrivateProfileString(code_title, code_key, code_funStr, DesFile)
                    ' Home_mode is also written for the same axis under the same key in
                    ' 8174MC.ini, so both files hold the same value.
                    code_funStr = CStr(Home_mode(Ax_No))
                    code_key = "Home_mode"
                    code_len = WritePrivateProfileString(code_title, code_key, code_funStr, DesFile)
                    code_funStr = CStr(org_logic(Ax_No))
                    code_key = "ORG_Logic"
                    code_len = WritePrivateProfileString(code_title, code_key, code_funStr, DesFile)
                    code_funStr = CStr(ez_logic(Ax_No))
                    code_key = "EZ_Logic"
                    code_len = WritePrivateProfileString(code_title, code_key, code_funStr, DesFile)
                    code_funStr = CStr(ez_count(Ax_No))
                    code_key = "EZ_Count"
                    code_len = WritePrivateProfileString(code_title, code_key, code_funStr, DesFile)
                    code_funStr = CStr(ERC_Out(Ax_No))
                    code_key = "ERC_Out"
                    code_len = WritePrivateProfileString(code_title, code_key, code_funStr, DesFile)
                    code_funStr = CStr(PLUS_Limit(Ax_No))
                    code_key = "PLUS_Limit"
                    code_len = WritePrivateProfileString(code_title, code_key, code_funStr, DesFile)
                    code_funStr = CStr(NEG_Limit(Ax_No))
                    code_key = "NEG_Limit"
                    code_len = WritePrivateProfileString(code_title, code_key, code_funStr, DesFile)
                    code_funStr = CStr(FA_Speed(Ax_No))
                    code_key = "FA_Speed"
                    code_len = WritePrivateProfileString(code_title, code_key, code_funStr, DesFile)
                    code_funStr = CStr(sd_mode(Ax_No))
                    code_key = "SD_Mode"
                    code_len = WritePrivateProfileString(code_title, code_key, code_funStr, DesFile)
                    code_funStr = CStr(sd_logic(Ax_No))
                    code_key = "SD_Logic"
                    code_len = WritePrivateProfileString(code_title, code_key, code_funStr, DesFile)
                    code_funStr = CStr(sd_latch(Ax_No))
                    code_key = "SD_Latch"
                    code_len = WritePrivateProfileString(code_title, code_key, code_funStr, DesFile)
                    code_funStr = CStr(SVON_logic(Ax_No))
                    code_key = "SVON_logic"
                    code_len = WritePrivateProfileString(code_title, code_key, code_funStr, DesFile)
                    code_funStr = CStr(Limit_mode(Ax_No))
                    code_key = "Limit_mode"
                    code_len = WritePrivateProfileString(code_title, code_key, code_funStr, DesFile)
                Next
            End If
        Next
        ' Second pass: the circular-move and motion-profile settings go to a separate file, using
        ' the same card filter as the first pass.
        DesFile = WinDir & "\8174MC.ini"
        For C_No = 0 To MAX_CARDS_PCI_8174 - 1
            If CARDS_PCI_8174_Status(C_No) Then
                code_title = "Card" & CStr(C_No)
                ' These ten arrays are indexed by card number, so each card has a single set of
                ' circular-move values.
                code_funStr = CStr(Two_axis_circular_move_end_pos1(C_No))
                code_key = "Two_axis_circular_move_end_pos1"
                code_len = WritePrivateProfileString(code_title, code_key, code_funStr, DesFile)
                code_funStr = CStr(Two_axis_circular_move_end_pos2(C_No))
                code_key = "Two_axis_circular_move_end_pos2"
                code_len = WritePrivateProfileString(code_title, code_key, code_funStr, DesFile)
                code_funStr = CStr(Two_axis_circular_move_center_pos1(C_No))
                code_key = "Two_axis_circular_move_center_pos1"
                code_len = WritePrivateProfileString(code_title, code_key, code_funStr, DesFile)
                code_funStr = CStr(Two_axis_circular_move_center_pos2(C_No))
                code_key = "Two_axis_circular_move_center_pos2"
                code_len = WritePrivateProfileString(code_title, code_key, code_funStr, DesFile)
                code_funStr = CStr(Two_axis_circular_move_speed_min(C_No))
                code_key = "Two_axis_circular_move_speed_min"
                code_len = WritePrivateProfileString(code_title, code_key, code_funStr, DesFile)
                code_funStr = CStr(Two_axis_circular_move_speed_max(C_No))
                code_key = "Two_axis_circular_move_speed_max"
                code_len = WritePrivateProfileString(code_title, code_key, code_funStr, DesFile)
                code_funStr = CStr(Two_axis_circular_move_time_acc(C_No))
                code_key = "Two_axis_circular_move_time_acc"
                code_len = WritePrivateProfileString(code_title, code_key, code_funStr, DesFile)
                code_funStr = CStr(Two_axis_circular_move_time_dec(C_No))
                code_key = "Two_axis_circular_move_time_dec"
                code_len = WritePrivateProfileString(code_title, code_key, code_funStr, DesFile)
                code_funStr = CStr(Two_axis_circular_move_s_vsacc(C_No))
                code_key = "Two_axis_circular_move_s_vsacc"
                code_len = WritePrivateProfileString(code_title, code_key, code_funStr, DesFile)
                code_funStr = CStr(Two_axis_circular_move_s_vsdec(C_No))
                code_key = "Two_axis_circular_move_s_vsdec"
                code_len = WritePrivateProfileString(code_title, code_key, code_funStr, DesFile)

                ' Uses the same two axes per card as the first pass, e.g. card 0 writes sections
                ' "Axis0" and "Axis1".
                For Ax_No = 4 * C_No To 4 * C_No + 1
                    code_title = "Axis" & CStr(Ax_No)
                    code_funStr = CStr(int_factor(Ax_No))
                    code_key = "int_factor"
                    code_len = WritePrivateProfileString(code_title, code_key, code_funStr, DesFile)
                    code_funStr = CStr(Soft_Limit_enable(Ax_No))
                    code_key = "Soft_Limit_enable"
                    code_len = WritePrivateProfileString(code_title, code_key, code_funStr, DesFile)
                    code_funStr = CStr(Soft_Limit_mode(Ax_No))
                    code_key = "Soft_Limit_mode"
                    code_len = WritePrivateProfileString(code_title, code_key, code_funStr, DesFile)
                    code_funStr = CStr(sd_enable(Ax_No))
                    code_key = "sd_enable"
                    code_len = WritePrivateProfileString(code_title, code_key, code_funStr, DesFile)
                    code_funStr = CStr(Speed_range(Ax_No))
                    code_key = "Speed_range"
                    code_len = WritePrivateProfileString(code_title, code_key, code_funStr, DesFile)
                    code_funStr = CStr(Single_axis_move_profile(Ax_No))
                    code_key = "Single_axis_move_profile"
                    code_len = WritePrivateProfileString(code_title, code_key, code_funStr, DesFile)
                    ' The same Home_mode value as the one written to 8174.ini above.
                    code_funStr = CStr(Home_mode(Ax_No))
                    code_key = "Home_mode"
                    code_len = WritePrivateProfileString(code_title, code_key, code_funStr, DesFile)
                Next
            End If
        Next
        'restore the cursor
        Me.Cursor = OldCursor
    End Sub
#End Region

#Region "Enlargement_Reduce_Move_Def"
    ''' <summary>
    ''' Runs on every text change, including each keystroke. Numeric text is stored at once as a
    ''' Double in the end position for card intChoiceCardNo1. Non-numeric text, including an empty
    ''' box, is replaced with the last stored value and a message is shown. For example, typing
    ''' "12x" after "12" puts "12" back. That assignment raises this handler again with valid text,
    ''' which stores the same 12 before the message appears.
    ''' </summary>
    Private Sub Distance1_TextChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Distance1.TextChanged
        If DefInstance.IsLoaded Then
            ' Sends any run-time error in the parsing block to the same message as non-numeric
            ' input.
            On Error GoTo Distance1_VAL_err
            ' para_flag is 1 while DisplayData refills the boxes from the stored arrays, so text
            ' set by code is not parsed and written back. Handlers act only while
            ' DefInstance.IsLoaded is True.
            If para_flag <> 1 Then
                If IsNumeric(Distance1.Text) Then
                    ' CDbl converts using the current culture, which is the same rule IsNumeric
                    ' applied just above.
                    Two_axis_circular_move_end_pos1(intChoiceCardNo1) = CDbl(Distance1.Text)
                Else
                    ' Uses CStr, not Str, so the restored text has no leading space.
                    Distance1.Text = CStr(Two_axis_circular_move_end_pos1(intChoiceCardNo1))
                    GoTo Distance1_VAL_err
                End If
            End If
        End If
        ' Keeps the success path from falling through into the error label below.
        Exit Sub
Distance1_VAL_err:
        MsgBox("Float Number required ")
    End Sub

    ''' <summary>
    ''' Same pattern as Distance1, but indexed by intChoiceCardNo2. Next_Card_Click sets both card
    ''' numbers to the same card, so both ends of the pair land in one card's entries.
    ''' </summary>
    Private Sub Distance2_TextChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Distance2.TextChanged
        If DefInstance.IsLoaded Then
            On Error GoTo Distance2_VAL_err
            If para_flag <> 1 Then
                If IsNumeric(Distance2.Text) Then
                    Two_axis_circular_move_end_pos2(intChoiceCardNo2) = CDbl(Distance2.Text)
                Else
                    Distance2.Text = CStr(Two_axis_circular_move_end_pos2(intChoiceCardNo2))
                    GoTo Distance2_VAL_err
                End If
            End If
        End If
        Exit Sub
Distance2_VAL_err:
        MsgBox("Float Number required ")
    End Sub

    ''' <summary>
    ''' The X center is stored for card intChoiceCardNo1, like Distance1.
    ''' </summary>
    Private Sub Pos_Center_X_TextChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Pos_Center_X.TextChanged
        If DefInstance.IsLoaded Then
            On Error GoTo Pos_Center_X_VAL_err
            If para_flag <> 1 Then
                If IsNumeric(Pos_Center_X.Text) Then
                    Two_axis_circular_move_center_pos1(intChoiceCardNo1) = CDbl(Pos_Center_X.Text)
                Else
                    Pos_Center_X.Text = CStr(Two_axis_circular_move_center_pos1(intChoiceCardNo1))
                    GoTo Pos_Center_X_VAL_err
                End If
            End If
        End If
        Exit Sub
Pos_Center_X_VAL_err:
        MsgBox("Float Number required ")
    End Sub

    ''' <summary>
    ''' The Y center is stored for card intChoiceCardNo2, like Distance2.
    ''' </summary>
    Private Sub Pos_Center_Y_TextChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Pos_Center_Y.TextChanged
        If DefInstance.IsLoaded Then
            On Error GoTo Pos_Center_Y_VAL_err
            If para_flag <> 1 Then
                If IsNumeric(Pos_Center_Y.Text) Then
                    Two_axis_circular_move_center_pos2(intChoiceCardNo2) = CDbl(Pos_Center_Y.Text)
                Else
                    Pos_Center_Y.Text = CStr(Two_axis_circular_move_center_pos2(intChoiceCardNo2))
                    GoTo Pos_Center_Y_VAL_err
                End If
            End If
        End If
        Exit Sub
Pos_Center_Y_VAL_err:
        MsgBox("Float Number required ")
    End Sub

    ''' <summary>
    ''' Deceleration time, stored per card under intChoiceCardNo1, with the same restore-and-warn
    ''' behaviour on bad input.
    ''' </summary>
    Private Sub T_Tdec_TextChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles T_Tdec.TextChanged
        If DefInstance.IsLoaded Then
            On Error GoTo T_Tdec_VAL_err
            If para_flag <> 1 Then
                If IsNumeric(T_Tdec.Text) Then
                    Two_axis_circular_move_time_dec(intChoiceCardNo1) = CDbl(T_Tdec.Text)
                Else
                    T_Tdec.Text = CStr(Two_axis_circular_move_time_dec(intChoiceCardNo1))
                    GoTo T_Tdec_VAL_err
                End If
            End If
        End If
        Exit Sub
T_Tdec_VAL_err:
        MsgBox("Float Number required ")
    End Sub

    ''' <summary>
    ''' Stores the S-curve acceleration value. This box is enabled only while the X axis profile is
    ''' 1 (S-curve).
    ''' </summary>
    Private Sub S_Sacc_TextChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles S_Sacc.TextChanged
        If DefInstance.IsLoaded Then
            On Error GoTo S_Sacc_VAL_err
            If para_flag <> 1 Then
                If IsNumeric(S_Sacc.Text) Then
                    Two_axis_circular_move_s_vsacc(intChoiceCardNo1) = CDbl(S_Sacc.Text)
                Else
                    S_Sacc.Text = CStr(Two_axis_circular_move_s_vsacc(intChoiceCardNo1))
                    GoTo S_Sacc_VAL_err
                End If
            End If
        End If
        Exit Sub
S_Sacc_VAL_err:
        MsgBox("Float Number required ")
    End Sub

    ''' <summary>
    ''' Stores the S-curve deceleration value, following the same enable rule as S_Sacc.
    ''' </summary>
    Private Sub S_Sdec_TextChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles S_Sdec.TextChanged
        If DefInstance.IsLoaded Then
            On Error GoTo S_Sdec_VAL_err
            If para_flag <> 1 Then
                If IsNumeric(S_Sdec.Text) Then
                    Two_axis_circular_move_s_vsdec(intChoiceCardNo1) = CDbl(S_Sdec.Text)
                Else
                    S_Sdec.Text = CStr(Two_axis_circular_move_s_vsdec(intChoiceCardNo1))
                    GoTo S_Sdec_VAL_err
                End If
            End If
        End If
        Exit Sub
S_Sdec_VAL_err:
        MsgBox("Float Number required ")
    End Sub

    ''' <summary>
    ''' Only the newly checked button acts, so the event for the button being unchecked does
    ''' nothing. Setting profile 0 on the X axis always takes the first branch, which disables both
    ''' S-curve boxes. The Y axis profile entry is not changed here.
    ''' </summary>
    Private Sub Vel_T_Curve_CheckedChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Vel_T_Curve.CheckedChanged
        If DefInstance.IsLoaded Then
            If eventSender.Checked Then
                Single_axis_move_profile(intChoiceAxisNo1) = 0
                If Single_axis_move_profile(intChoiceAxisNo1) = 0 Then
                    S_Sacc.Enabled = False
                    S_Sdec.Enabled = False
                Else
                    S_Sacc.Enabled = True
                    S_Sdec.Enabled = True
                End If
            End If
        End If
    End Sub

    ''' <summary>
    ''' Sets profile 1 on the X axis, so the test always takes the Else branch and enables both
    ''' S-curve boxes.
    ''' </summary>
    Private Sub Vel_S_Curve_CheckedChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Vel_S_Curve.CheckedChanged
        If DefInstance.IsLoaded Then
            If eventSender.Checked Then
                Single_axis_move_profile(intChoiceAxisNo1) = 1
                If Single_axis_move_profile(intChoiceAxisNo1) = 0 Then
                    S_Sacc.Enabled = False
                    S_Sdec.Enabled = False
                Else
                    S_Sacc.Enabled = True
                    S_Sdec.Enabled = True
                End If
            End If
        End If
    End Sub

    ''' <summary>
    ''' srtDIR is a single shared direction value, 0 for CW and 1 for CCW. It is not indexed by card
    ''' or axis, and Save_Config74 does not write it.
    ''' </summary>
    Private Sub DIR_CW_CheckedChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles DIR_CW.CheckedChanged
        If DefInstance.IsLoaded Then
            If eventSender.Checked Then
                srtDIR = 0
            End If
        End If
    End Sub

    Private Sub DIR_CCW_CheckedChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles DIR_CCW.CheckedChanged
        If DefInstance.IsLoaded Then
            If eventSender.Checked Then
                srtDIR = 1
            End If
        End If
    End Sub

    ''' <summary>
    ''' Fills the controls from the arrays for the current pair. Setting Checked on the curve
    ''' buttons raises their CheckedChanged handlers, which store the same profile value again and
    ''' update the S-curve boxes' Enabled state. Str always uses "." as the decimal separator and
    ''' puts a leading space before non-negative numbers, e.g. 2.5 becomes " 2.5". IsNumeric accepts
    ''' that text when it is handled later.
    ''' </summary>
    Private Sub DisplayData()
        ' The two buttons are set to opposite states, so any non-zero profile value shows as
        ' S-curve.
        Vel_T_Curve.Checked = Not CBool(Single_axis_move_profile(intChoiceAxisNo1))
        Vel_S_Curve.Checked = CBool(Single_axis_move_profile(intChoiceAxisNo1))
        Distance1.Text = Str(Two_axis_circular_move_end_pos1(intChoiceCardNo1))
        T_SVel.Text = Str(Two_axis_circular_move_speed_min(intChoiceCardNo1))
        T_MVel.Text = Str(Two_axis_circular_move_speed_max(intChoiceCardNo1))
        T_Tacc.Text = Str(Two_axis_circular_move_time_acc(intChoiceCardNo1))
        T_Tdec.Text = Str(Two_axis_circular_move_time_dec(intChoiceCardNo1))
        S_Sacc.Text = Str(Two_axis_circular_move_s_vsacc(intChoiceCardNo1))
        S_Sdec.Text = Str(Two_axis_circular_move_s_vsdec(intChoiceCardNo1))
        Distance2.Text = Str(Two_axis_circular_move_end_pos2(intChoiceCardNo2))
        Pos_Center_X.Text = Str(Two_axis_circular_move_center_pos1(intChoiceCardNo1))
        Pos_Center_Y.Text = Str(Two_axis_circular_move_center_pos2(intChoiceCardNo2))
        ' Str adds a leading space, so card 1 with axes 4 and 5 shows ">> Card 1 : Axis  4 (X) ,
        ' Axis  5 (Y)" with two spaces before each axis number.
        Jog_Axis_Lable.Text = ">> Card " & CStr(intChoiceCardNo1) & " : Axis " & Str(intChoiceAxisNo1) & " (X) , Axis " & Str(intChoiceAxisNo2) & " (Y)"

    End Sub

    ''' <summary>
    ''' Resets PPdataCount to 0 together with clearing the scope, so the counter and the plot start
    ''' empty at the same time.
    ''' </summary>
    Private Sub btnClearPlots_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles btnClearPlots.Click
        PPdataCount = 0
        Scope.ClearPlots()
    End Sub

    ''' <summary>
    ''' Has no Handles clause, so it runs only if attached with AddHandler. It sets bolInRWData and
    ''' clears it again straight away.
    ''' </summary>
    Private Sub XY_Enlargement_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        bolInRWData = True
        bolInRWData = False
    End Sub

    Private Sub XY_Reduce_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        bolInRWData = True
        bolInRWData = False
    End Sub

    Private Sub XY_Move_Def_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        bolInRWData = True
        bolInRWData = False
    End Sub

    ''' <summary>
    ''' Steps to the next card. Pair 1 is copied into intChoiceCardNo and intChoiceAxisNo,
    ''' NextChoiceCardNo is called with the card status array, and the result is read back from
    ''' those two variables.
    ''' </summary>
    Private Sub Next_Card_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Next_Card.Click
        If DefInstance.IsLoaded Then
            ' Set before any control is refilled, so the TextChanged handlers skip their
            ' write-back until para_flag returns to 0 at the end.
            para_flag = 1
            intChoiceCardNo = intChoiceCardNo1
            intChoiceAxisNo = intChoiceAxisNo1
            Call NextChoiceCardNo(CARDS_PCI_8174_Status)
            ' If the step lands exactly on the current Y selection, NextChoiceCardNo is called
            ' once more.
            If intChoiceCardNo2 = intChoiceCardNo And intChoiceAxisNo2 = intChoiceAxisNo Then
                Call NextChoiceCardNo(CARDS_PCI_8174_Status)
            End If
            ' Both pairs are placed on the same card, with Y as the axis after X. For example, a
            ' result of card 1 and axis 4 gives X = axis 4 and Y = axis 5 on card 1.
            intChoiceCardNo1 = intChoiceCardNo
            intChoiceAxisNo1 = intChoiceAxisNo
            intChoiceCardNo2 = intChoiceCardNo
            intChoiceAxisNo2 = intChoiceAxisNo + 1

            Call DisplayData()
            para_flag = 0
        End If
    End Sub

    ''' <summary>
    ''' bolInRWData stays True for the whole save and while the message box is open, and is cleared
    ''' only after the user dismisses it.
    ''' </summary>
    Private Sub Save_Config_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Save_Config.Click
        bolInRWData = True
        Call Save_Config74()
        ' The message names both files, matching the two passes in Save_Config74.
        MsgBox("Save to " & WinDir & "\8174.ini & 8174MC.ini")
        bolInRWData = False
    End Sub

    ''' <summary>
    ''' Calls B_8174_set_command with 0 for the X axis and then the Y axis, then resets PPdataCount
    ''' and clears the scope in the same way as btnClearPlots_Click.
    ''' </summary>
    Private Sub C_Clear_Command_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles C_Clear_Command.Click
        Call PCI_8174.B_8174_set_command(intChoiceAxisNo1, 0)
        Call PCI_8174.B_8174_set_command(intChoiceAxisNo2, 0)
        PPdataCount = 0
        Scope.ClearPlots()
    End Sub
#End Region

#Region "Mouse_Down_Event"

    Private Sub Vel_T_Curve_MouseDown(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.MouseEventArgs) Handles Vel_T_Curve.MouseDown
        ' A right-click opens the help entry named after the control. Nothing happens unless
        ' DefInstance.IsLoaded is True.
        If Not DefInstance.IsLoaded Then Exit Sub
        If eventArgs.Button = System.Windows.Forms.MouseButtons.Right Then Call frmhelp_txt("Vel_T_Curve")

    End Sub

    ''' <summary>
    ''' Like the handlers around it, this passes the control's own name to frmhelp_txt as the help
    ''' key.
    ''' </summary>
    Private Sub Vel_S_Curve_MouseDown(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.MouseEventArgs) Handles Vel_S_Curve.MouseDown
        If Not DefInstance.IsLoaded Then Exit Sub
        If eventArgs.Button = System.Windows.Forms.MouseButtons.Right Then Call frmhelp_txt("Vel_S_Curve")

    End Sub

    Private Sub DIR_CW_MouseDown(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.MouseEventArgs) Handles DIR_CW.MouseDown
        If Not DefInstance.IsLoaded Then Exit Sub
        If eventArgs.Button = System.Windows.Forms.MouseButtons.Right Then Call frmhelp_txt("DIR_CW")

    End Sub

    Private Sub DIR_CCW_MouseDown(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.MouseEventArgs) Handles DIR_CCW.MouseDown
        If Not DefInstance.IsLoaded Then Exit Sub
        If eventArgs.Button = System.Windows.Forms.MouseButtons.Right Then Call frmhelp_txt("DIR_CCW")

    End Sub

    Private Sub T_SVel_MouseDown(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.MouseEventArgs) Handles T_SVel.MouseDown
        If Not DefInstance.IsLoaded Then Exit Sub
        If eventArgs.Button = System.Windows.Forms.MouseButtons.Right Then Call frmhelp_txt("T_SVel")

    End Sub

    Private Sub T_MVel_MouseDown(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.MouseEventArgs) Handles T_MVel.MouseDown
        If Not DefInstance.IsLoaded Then Exit Sub
        If eventArgs.Button = System.Windows.Forms.MouseButtons.Right Then Call frmhelp_txt("T_MVel")

    End Sub

    Private Sub Pos_Center_X_MouseDown(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.MouseEventArgs) Handles Pos_Center_X.MouseDown
        If Not DefInstance.IsLoaded Then Exit Sub
        If eventArgs.Button = System.Windows.Forms.MouseButtons.Right Then Call frmhelp_txt("Pos_Center_X")

    End Sub

    Private Sub Pos_Center_Y_MouseDown(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.MouseEventArgs) Handles Pos_Center_Y.MouseDown
        If Not DefInstance.IsLoaded Then Exit Sub
        If eventArgs.Button = System.Windows.Forms.MouseButtons.Right Then Call frmhelp_txt("Pos_Center_Y")

    End Sub

    Private Sub T_Tacc_MouseDown(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.MouseEventArgs) Handles T_Tacc.MouseDown
        If Not DefInstance.IsLoaded Then Exit Sub
        If eventArgs.Button = System.Windows.Forms.MouseButtons.Right Then Call frmhelp_txt("T_Tacc")

    End Sub

    Private Sub T_Tdec_MouseDown(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.MouseEventArgs) Handles T_Tdec.MouseDown
        If Not DefInstance.IsLoaded Then Exit Sub
        If eventArgs.Button = System.Windows.Forms.MouseButtons.Right Then Call frmhelp_txt("T_Tdec")

    End Sub

    Private Sub S_Sacc_MouseDown(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.MouseEventArgs) Handles S_Sacc.MouseDown
        If Not DefInstance.IsLoaded Then Exit Sub
        If eventArgs.Button = System.Windows.Forms.MouseButtons.Right Then Call frmhelp_txt("S_Sacc")

    End Sub

    Private Sub S_Sdec_MouseDown(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.MouseEventArgs) Handles S_Sdec.MouseDown
        If Not DefInstance.IsLoaded Then Exit Sub
        If eventArgs.Button = System.Windows.Forms.MouseButtons.Right Then Call frmhelp_txt("S_Sdec")

    End Sub

    Private Sub Distance1_MouseDown(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.MouseEventArgs) Handles Distance1.MouseDown
        If Not DefInstance.IsLoaded Then Exit Sub
        If eventArgs.Button = System.Windows.Forms.MouseButtons.Right Then Call frmhelp_txt("Distance1")

    End Sub

    Private Sub Distance2_MouseDown(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.MouseEventArgs) Handles Distance2.MouseDown
        If Not DefInstance.IsLoaded Then Exit Sub
        If eventArgs.Button = System.Windows.Forms.MouseButtons.Right Then Call frmhelp_txt("Distance2")

    End Sub

    ''' <summary>
    ''' Has no Handles clause, so it responds only if attached with AddHandler. The help key follows
    ''' the same naming rule as the other handlers.
    ''' </summary>
    Private Sub XY_Enlargement_MouseDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs)
        If Not DefInstance.IsLoaded Then Exit Sub
        If e.Button = System.Windows.Forms.MouseButtons.Right Then Call frmhelp_txt("XY_Enlargement")

    End Sub

#End Region

End Class
