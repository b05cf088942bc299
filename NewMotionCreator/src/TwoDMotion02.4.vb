Option Strict Off
Option Explicit On
Imports VB = Microsoft.VisualBasic
Imports System.IO
Imports System.math
Partial Friend Class TwoDMotion02
    Inherits System.Windows.Forms.Form

    '-------------------------------------------------------------------------------------------------------------------------------------------
    ' File Write
    Sub Save_Config02()
        Dim tmpStr As String
        Dim Driver_Version As Integer
        Dim DLL_Version As Integer
        Dim FW_Version As Integer
        ' ret receives each WritePrivateProfileString return value and is replaced by the next
        ' call.
        Dim AxisNo As Integer, ret As Long
        Dim TmpKey, TmpSection As String
        '---------------------------------------------
        Dim AxisNo1, AxisNo2, CardNo As Integer
        Dim TmpCursor As System.Windows.Forms.Cursor

        TmpCursor = Me.Cursor
        ' The caller's cursor is saved above and put back at the end of the method.
        Me.Cursor = System.Windows.Forms.Cursors.WaitCursor

        '-------------------------------------
        DesFile = WinDir & "\8102.ini"
        '-------------------------------------

        HSL_Motion.B_8102_get_version(CShort(intChoiceCardNo), FW_Version, Driver_Version, DLL_Version)

        ' The System section holds versions only and is written even when no card is installed.
        TmpSection = "System"
        TmpKey = "MOTIONCREATOR_Ver"
        ' MOTIONCREATOR_Ver is written as it is held, while the driver and DLL versions are
        ' integers turned into text with CStr.
        ret = WritePrivateProfileString(TmpSection, TmpKey, MOTIONCREATOR_Ver, DesFile)

        tmpStr = CStr(Driver_Version)
        TmpSection = "System"
        ' Each key name must match the one Load_Config02 reads, spelling included. Otherwise the
        ' value is stored under a key that the reader never looks up.
        TmpKey = "DRVIER_Ver"
        ret = WritePrivateProfileString(TmpSection, TmpKey, tmpStr, DesFile)

        tmpStr = CStr(DLL_Version)
        TmpSection = "System"
        TmpKey = "DLL_Ver"
        ret = WritePrivateProfileString(TmpSection, TmpKey, tmpStr, DesFile)

        For CardNo = 0 To MAX_CARDS_PCI_8102 - 1
            ' Only installed cards are written. Sections already in the file for other cards are
            ' left as they were.
            If CARDS_PCI_8102_Status(CardNo) = True Then
                TmpSection = "Card" & CStr(CardNo)
                ' Each installed card section receives the firmware version of that card.
                HSL_Motion.B_8102_get_version(CShort(CardNo), FW_Version, Driver_Version, DLL_Version)
                tmpStr = CStr(FW_Version)
                TmpKey = "FIRMWARE_Ver"
                ret = WritePrivateProfileString(TmpSection, TmpKey, tmpStr, DesFile)

                ' The pin values go to the Card section because PIN23 and PIN57 hold one entry per
                ' card.
                tmpStr = CStr(PIN23(CardNo))
                TmpKey = "PIN23"
                ret = WritePrivateProfileString(TmpSection, TmpKey, tmpStr, DesFile)

                tmpStr = CStr(PIN57(CardNo))
                TmpKey = "PIN57"
                ret = WritePrivateProfileString(TmpSection, TmpKey, tmpStr, DesFile)

                ' Each card owns two consecutive axes, so card 3 writes sections Axis6 and Axis7.
                AxisNo1 = 2 * CardNo
                AxisNo2 = 2 * CardNo + 1
                ' The inner loop covers exactly two axes for each card, AxisNo1 and then AxisNo2.
                For AxisNo = AxisNo1 To AxisNo2
                    TmpSection = "Axis" & CStr(AxisNo)
                    ' CStr turns each Integer setting into plain digits, for example 0 or 1. That
                    ' is the form CInt expects when Load_Config02 reads it back.
                    tmpStr = CStr(alm_logic(AxisNo))
                    TmpKey = "ALM_logic"
                    ret = WritePrivateProfileString(TmpSection, TmpKey, tmpStr, DesFile)

                    tmpStr = CStr(alm_mode(AxisNo))
                    TmpKey = "ALM_Mode"
                    ret = WritePrivateProfileString(TmpSection, TmpKey, tmpStr, DesFile)

                    tmpStr = CStr(inp_enable(AxisNo))
                    TmpKey = "INP_Enable"
                    ret = WritePrivateProfileString(TmpSection, TmpKey, tmpStr, DesFile)

                    tmpStr = CStr(inp_logic(AxisNo))
                    TmpKey = "INP_Logic"
                    ret = WritePrivateProfileString(TmpSection, TmpKey, tmpStr, DesFile)

                    tmpStr = CStr(LIMIT_Logic(AxisNo))
                    TmpKey = "LIMIT_Logic"
                    ret = WritePrivateProfileString(TmpSection, TmpKey, tmpStr, DesFile)

                    tmpStr = CStr(pcs_logic(AxisNo))
                    TmpKey = "PCS_Logic"
                    ret = WritePrivateProfileString(TmpSection, TmpKey, tmpStr, DesFile)

                    tmpStr = CStr(ltc_logic(AxisNo))
                    TmpKey = "LTC_Logic"
                    ret = WritePrivateProfileString(TmpSection, TmpKey, tmpStr, DesFile)

                    tmpStr = CStr(erc_logic(AxisNo))
                    TmpKey = "ERC_Logic"
                    ret = WritePrivateProfileString(TmpSection, TmpKey, tmpStr, DesFile)

                    tmpStr = CStr(ERC_Pulse_Width(AxisNo))
                    TmpKey = "ERC_Pulse_Width"
                    ret = WritePrivateProfileString(TmpSection, TmpKey, tmpStr, DesFile)

                    tmpStr = CStr(PLS_Iptmode(AxisNo))
                    TmpKey = "PLS_Iptmode"
                    ret = WritePrivateProfileString(TmpSection, TmpKey, tmpStr, DesFile)

                    tmpStr = CStr(PLS_logic(AxisNo))
                    TmpKey = "PLS_logic"
                    ret = WritePrivateProfileString(TmpSection, TmpKey, tmpStr, DesFile)

                    tmpStr = CStr(PLS_outmode(AxisNo))
                    TmpKey = "PLS_outmode"
                    ret = WritePrivateProfileString(TmpSection, TmpKey, tmpStr, DesFile)

                    ' CStr writes the Double in the current culture's format, and CDbl in
                    ' Load_Config02 reads it in the same format. On the same machine settings, a
                    ' ratio of 0.5 is therefore read back as 0.5.
                    tmpStr = CStr(move_ratio(AxisNo))
                    TmpKey = "Move_Ratio"
                    ret = WritePrivateProfileString(TmpSection, TmpKey, tmpStr, DesFile)

                    tmpStr = CStr(ltc_src(AxisNo))
                    TmpKey = "LTC_Src"
                    ret = WritePrivateProfileString(TmpSection, TmpKey, tmpStr, DesFile)

                    tmpStr = CStr(Feedback_Src(AxisNo))
                    TmpKey = "Feedback_Src"
                    ret = WritePrivateProfileString(TmpSection, TmpKey, tmpStr, DesFile)


                    '--------------------------------------------------------------------------------------------
                    tmpStr = CStr(Home_mode(AxisNo))
                    TmpKey = "Home_mode"
                    ' Home_mode is written here and again to 8102MC.ini. Load_Config02 gives the
                    ' 8102MC.ini copy priority, and after a save both copies hold the same number.
                    ret = WritePrivateProfileString(TmpSection, TmpKey, tmpStr, DesFile)

                    tmpStr = CStr(org_logic(AxisNo))
                    TmpKey = "ORG_Logic"
                    ret = WritePrivateProfileString(TmpSection, TmpKey, tmpStr, DesFile)

                    tmpStr = CStr(ez_logic(AxisNo))
                    TmpKey = "EZ_Logic"
                    ret = WritePrivateProfileString(TmpSection, TmpKey, tmpStr, DesFile)

                    tmpStr = CStr(ez_count(AxisNo))
                    TmpKey = "EZ_Count"
                    ret = WritePrivateProfileString(TmpSection, TmpKey, tmpStr, DesFile)

                    tmpStr = CStr(ERC_Out(AxisNo))
                    TmpKey = "ERC_Out"
                    ret = WritePrivateProfileString(TmpSection, TmpKey, tmpStr, DesFile)
                    '.....................................................................
                    tmpStr = CStr(PLUS_Limit(AxisNo))
                    TmpKey = "PLUS_Limit"
                    ret = WritePrivateProfileString(TmpSection, TmpKey, tmpStr, DesFile)

                    tmpStr = CStr(NEG_Limit(AxisNo))
                    TmpKey = "NEG_Limit"
                    ret = WritePrivateProfileString(TmpSection, TmpKey, tmpStr, DesFile)

                    tmpStr = CStr(FA_Speed(AxisNo))
                    TmpKey = "FA_Speed"
                    ret = WritePrivateProfileString(TmpSection, TmpKey, tmpStr, DesFile)

                    ' The SD keys are written in the order mode, logic, latch. The reader looks
                    ' keys up by name within a section, so their order in the file does not
                    ' matter.
                    tmpStr = CStr(sd_mode(AxisNo))
                    TmpKey = "SD_Mode"
                    ret = WritePrivateProfileString(TmpSection, TmpKey, tmpStr, DesFile)

                    tmpStr = CStr(sd_logic(AxisNo))
                    TmpKey = "SD_Logic"
                    ret = WritePrivateProfileString(TmpSection, TmpKey, tmpStr, DesFile)

                    tmpStr = CStr(sd_latch(AxisNo))
                    TmpKey = "SD_Latch"
                    ret = WritePrivateProfileString(TmpSection, TmpKey, tmpStr, DesFile)

                    tmpStr = CStr(Limit_mode(AxisNo))
                    TmpKey = "Limit_mode"
                    ret = WritePrivateProfileString(TmpSection, TmpKey, tmpStr, DesFile)

                Next AxisNo
            End If
        Next CardNo
        '----------------------------------------------------------------------------
        DesFile = WinDir & "\8102MC.ini"
        '----------------------------------------------------------------------------
        For CardNo = 0 To MAX_CARDS_PCI_8102 - 1
            If CARDS_PCI_8102_Status(CardNo) = True Then
                ' Move parameters are stored per card, while the settings in the inner loop are
                ' stored per axis.
                TmpSection = "Card" & CStr(CardNo)
                '-----------------------------------------------------------------------------
                tmpStr = CStr(Two_axis_circular_move_end_pos1(CardNo))
                TmpKey = "Two_axis_circular_move_end_pos1"
                ret = WritePrivateProfileString(TmpSection, TmpKey, tmpStr, DesFile)
                '=====================================================================================
                tmpStr = CStr(Two_axis_circular_move_end_pos2(CardNo))
                TmpKey = "Two_axis_circular_move_end_pos2"
                ret = WritePrivateProfileString(TmpSection, TmpKey, tmpStr, DesFile)
                '----------------------------------------------------------------------
                tmpStr = CStr(Two_axis_circular_move_center_pos1(CardNo))
                TmpKey = "Two_axis_circular_move_center_pos1"
                ret = WritePrivateProfileString(TmpSection, TmpKey, tmpStr, DesFile)
                '------------------------------------------------------------------------------
                tmpStr = CStr(Two_axis_circular_move_center_pos2(CardNo))
                TmpKey = "Two_axis_circular_move_center_pos2"
                ret = WritePrivateProfileString(TmpSection, TmpKey, tmpStr, DesFile)
                '-------------------------------------------------------------------------
                tmpStr = CStr(Two_axis_circular_move_speed_min(CardNo))
                TmpKey = "Two_axis_circular_move_speed_min"
                ret = WritePrivateProfileString(TmpSection, TmpKey, tmpStr, DesFile)
                '=====================================================================================
                tmpStr = CStr(Two_axis_circular_move_speed_max(CardNo))
                TmpKey = "Two_axis_circular_move_speed_max"
                ret = WritePrivateProfileString(TmpSection, TmpKey, tmpStr, DesFile)
                '----------------------------------------------------------------------
                tmpStr = CStr(Two_axis_circular_move_time_acc(CardNo))
                TmpKey = "Two_axis_circular_move_time_acc"
                ret = WritePrivateProfileString(TmpSection, TmpKey, tmpStr, DesFile)
                '------------------------------------------------------------------------------
                tmpStr = CStr(Two_axis_circular_move_time_dec(CardNo))
                TmpKey = "Two_axis_circular_move_time_dec"
                ret = WritePrivateProfileString(TmpSection, TmpKey, tmpStr, DesFile)
                '-------------------------------------------------------------------------
                tmpStr = CStr(Two_axis_circular_move_s_vsacc(CardNo))
                TmpKey = "Two_axis_circular_move_s_vsacc"
                ret = WritePrivateProfileString(TmpSection, TmpKey, tmpStr, DesFile)
                '=====================================================================================
                tmpStr = CStr(Two_axis_circular_move_s_vsdec(CardNo))
                TmpKey = "Two_axis_circular_move_s_vsdec"
                ret = WritePrivateProfileString(TmpSection, TmpKey, tmpStr, DesFile)
                '----------------------------------------------------------------------
                AxisNo1 = 2 * CardNo
                AxisNo2 = 2 * CardNo + 1
                For AxisNo = AxisNo1 To AxisNo2
                    TmpSection = "Axis" & CStr(AxisNo)
                    ' int_factor is saved per axis, but INT_enable has no key, because
                    ' Load_Config02 always sets it itself.
                    tmpStr = CStr(int_factor(AxisNo))
                    TmpKey = "int_factor"
                    ret = WritePrivateProfileString(TmpSection, TmpKey, tmpStr, DesFile)

                    ' Soft_Limit_enable is saved as it is held. A value other than 0 or 1 that was
                    ' read earlier is therefore kept in the file unchanged.
                    tmpStr = CStr(Soft_Limit_enable(AxisNo))
                    TmpKey = "Soft_Limit_enable"
                    ret = WritePrivateProfileString(TmpSection, TmpKey, tmpStr, DesFile)

                    tmpStr = CStr(Soft_Limit_mode(AxisNo))
                    TmpKey = "Soft_Limit_mode"
                    ret = WritePrivateProfileString(TmpSection, TmpKey, tmpStr, DesFile)

                    tmpStr = CStr(sd_enable(AxisNo))
                    TmpKey = "sd_enable"
                    ret = WritePrivateProfileString(TmpSection, TmpKey, tmpStr, DesFile)

                    ' If Load_Config02 defaulted an axis's Speed_range, that axis is saved as
                    ' 100000 here.
                    tmpStr = CStr(Speed_range(AxisNo))
                    TmpKey = "Speed_range"
                    ret = WritePrivateProfileString(TmpSection, TmpKey, tmpStr, DesFile)

                    tmpStr = CStr(Single_axis_move_profile(AxisNo))
                    TmpKey = "Single_axis_move_profile"
                    ret = WritePrivateProfileString(TmpSection, TmpKey, tmpStr, DesFile)

                    ' Same value as Home_mode in 8102.ini.
                    tmpStr = CStr(Home_mode(AxisNo))
                    TmpKey = "Home_mode"
                    ret = WritePrivateProfileString(TmpSection, TmpKey, tmpStr, DesFile)

                Next AxisNo
            End If
        Next CardNo

        Me.Cursor = TmpCursor

    End Sub

    '-----------------------------------------------------------
    Private Sub Distance1_TextChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Distance1.TextChanged

        Dim TmpValue As Double

        ' The handler acts only while DefInstance.IsLoaded is True. Otherwise the typed text
        ' stays in the box and the array keeps its old value.
        If Not DefInstance.IsLoaded Then Exit Sub
        ' On Error is set up after the loaded check and before the para_flag check, so it covers
        ' every statement that follows in the handler.
        On Error GoTo Distance1_TextChanged_Error

        ' Set to 1 by Next_Card_Click while the fields are being refilled.
        If para_flag = 1 Then Exit Sub

        If IsNumeric(Distance1.Text) Then
            ' Converting into TmpValue before the assignment means a failed CDbl jumps to the
            ' error handler while the stored end position is still unchanged.
            TmpValue = CDbl(Distance1.Text)
            ' End position 1 is kept per card and indexed by the X card, while Distance2 uses the
            ' Y card. Next_Card_Click keeps both card numbers equal.
            Two_axis_circular_move_end_pos1(intChoiceCardNo1) = CDbl(Distance1.Text)
        Else
            ' Text that is not numeric, including an empty field or a lone minus sign while
            ' typing, is replaced at once by the stored value. That assignment raises TextChanged
            ' again with numeric text, which stores the same value back.
            Distance1.Text = CStr(Two_axis_circular_move_end_pos1(intChoiceCardNo1))
        End If
        ' Exit Sub stops the normal path from running on into the error label and its message box.
        Exit Sub
Distance1_TextChanged_Error:

        ' Reached only when the conversion or the assignment raises an error. The stored value is
        ' left as it was.
        MsgBox("Float Number required ")
    End Sub

    ''' <summary>
    ''' Uses the same loaded, para_flag and numeric checks as Distance1_TextChanged, and stores the
    ''' typed Y end position.
    ''' </summary>
    Private Sub Distance2_TextChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Distance2.TextChanged

        Dim TmpValue As Double

        If Not DefInstance.IsLoaded Then Exit Sub
        On Error GoTo Distance2_TextChanged_Error
        If para_flag = 1 Then Exit Sub
        If IsNumeric(Distance2.Text) Then
            TmpValue = CDbl(Distance2.Text)
            ' Indexed by the Y card number, unlike the X-side fields.
            Two_axis_circular_move_end_pos2(intChoiceCardNo2) = CDbl(Distance2.Text)
        Else
            Distance2.Text = CStr(Two_axis_circular_move_end_pos2(intChoiceCardNo2))
        End If
        Exit Sub
Distance2_TextChanged_Error:

        MsgBox("Float Number required ")
    End Sub

    '=======================================================================================================
    Private Sub Pos_Center_X_TextChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Pos_Center_X.TextChanged

        Dim TmpValue As Double

        If Not DefInstance.IsLoaded Then Exit Sub
        On Error GoTo Pos_Center_X_TextChanged_Error

        If para_flag = 1 Then Exit Sub

        If IsNumeric(Pos_Center_X.Text) Then
            TmpValue = CDbl(Pos_Center_X.Text)
            Two_axis_circular_move_center_pos1(intChoiceCardNo1) = CDbl(Pos_Center_X.Text)
        Else
            Pos_Center_X.Text = CStr(Two_axis_circular_move_center_pos1(intChoiceCardNo1))
        End If
        Exit Sub
Pos_Center_X_TextChanged_Error:

        MsgBox("Float Number required ")
    End Sub

    ''' <summary>
    ''' Edits the Y coordinate of the arc centre, with the same checks and error message as
    ''' Pos_Center_X.
    ''' </summary>
    Private Sub Pos_Center_Y_TextChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Pos_Center_Y.TextChanged

        Dim TmpValue As Double

        If Not DefInstance.IsLoaded Then Exit Sub
        On Error GoTo Pos_Center_Y_TextChanged_Error
        If para_flag = 1 Then Exit Sub
        If IsNumeric(Pos_Center_Y.Text) Then
            TmpValue = CDbl(Pos_Center_Y.Text)
            ' Indexed by the Y card number, as Distance2 is.
            Two_axis_circular_move_center_pos2(intChoiceCardNo2) = CDbl(Pos_Center_Y.Text)
        Else
            Pos_Center_Y.Text = CStr(Two_axis_circular_move_center_pos2(intChoiceCardNo2))
        End If
        Exit Sub
Pos_Center_Y_TextChanged_Error:

        MsgBox("Float Number required ")
    End Sub

    '=========================================================================================================
    Private Sub T_Tdec_TextChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles T_Tdec.TextChanged

        Dim TmpValue As Double

        If Not DefInstance.IsLoaded Then Exit Sub
        On Error GoTo T_Tdec_TextChanged_Error
        If para_flag = 1 Then Exit Sub
        If IsNumeric(T_Tdec.Text) Then
            TmpValue = CDbl(T_Tdec.Text)
            ' Timing and curve values are kept once per card and indexed by the X card, so they
            ' apply to the whole circular move.
            Two_axis_circular_move_time_dec(intChoiceCardNo1) = CDbl(T_Tdec.Text)
        Else
            T_Tdec.Text = CStr(Two_axis_circular_move_time_dec(intChoiceCardNo1))
        End If
        Exit Sub
T_Tdec_TextChanged_Error:

        MsgBox("Float Number required ")
    End Sub

    ''' <summary>
    ''' Vel_T_Curve disables this box and Vel_S_Curve enables it. The handler itself does not look
    ''' at the profile before it stores an edit.
    ''' </summary>
    Private Sub S_Sacc_TextChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles S_Sacc.TextChanged

        Dim TmpValue As Double

        If Not DefInstance.IsLoaded Then Exit Sub
        On Error GoTo S_Sacc_TextChanged_Error
        If para_flag = 1 Then Exit Sub
        If IsNumeric(S_Sacc.Text) Then
            TmpValue = CDbl(S_Sacc.Text)
            Two_axis_circular_move_s_vsacc(intChoiceCardNo1) = CDbl(S_Sacc.Text)
        Else
            S_Sacc.Text = CStr(Two_axis_circular_move_s_vsacc(intChoiceCardNo1))
        End If
        Exit Sub
S_Sacc_TextChanged_Error:

        MsgBox("Float Number required ")
    End Sub

    ''' <summary>
    ''' Edits the S-curve deceleration value in the same way as S_Sacc, indexed by the X card.
    ''' </summary>
    Private Sub S_Sdec_TextChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles S_Sdec.TextChanged

        Dim TmpValue As Double

        If Not DefInstance.IsLoaded Then Exit Sub
        On Error GoTo S_Sdec_TextChanged_Error
        If para_flag = 1 Then Exit Sub
        If IsNumeric(S_Sdec.Text) Then
            TmpValue = CDbl(S_Sdec.Text)
            Two_axis_circular_move_s_vsdec(intChoiceCardNo1) = CDbl(S_Sdec.Text)
        Else
            S_Sdec.Text = CStr(Two_axis_circular_move_s_vsdec(intChoiceCardNo1))

        End If
        Exit Sub
S_Sdec_TextChanged_Error:
        MsgBox("Float Number required ")
    End Sub

    '====================================================================================================================
    Private Sub Vel_T_Curve_CheckedChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Vel_T_Curve.CheckedChanged
        If Not DefInstance.IsLoaded Then Exit Sub
        ' eventSender is typed Object, so Checked is looked up at run time, which Option Strict
        ' Off allows.
        If eventSender.Checked Then
            ' 實際之 ACC/DEC 曲線控制
            Single_axis_move_profile(intChoiceAxisNo1) = 0 ' T
            ' The test sees the value set just above, so T disables the two S-curve fields.
            If (Single_axis_move_profile(intChoiceAxisNo1) = 0) Then
                S_Sacc.Enabled = False
                S_Sdec.Enabled = False
            Else
                S_Sacc.Enabled = True
                S_Sdec.Enabled = True
            End If
        End If
    End Sub

    ''' <summary>
    ''' Mirrors Vel_T_Curve_CheckedChanged, but stores 1 for the S profile at the X axis.
    ''' </summary>
    Private Sub Vel_S_Curve_CheckedChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Vel_S_Curve.CheckedChanged
        If Not DefInstance.IsLoaded Then Exit Sub
        If eventSender.Checked Then
            ' 實際之 ACC/DEC 曲線控制
            Single_axis_move_profile(intChoiceAxisNo1) = 1 ' S
            ' The test sees the value set just above, so S enables the two S-curve fields.
            If (Single_axis_move_profile(intChoiceAxisNo1) = 0) Then
                S_Sacc.Enabled = False
                S_Sdec.Enabled = False
            Else
                S_Sacc.Enabled = True
                S_Sdec.Enabled = True
            End If
        End If
    End Sub

    Private Sub DIR_CW_CheckedChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles DIR_CW.CheckedChanged
        If Not DefInstance.IsLoaded Then Exit Sub
        ' Only the button that becomes checked writes srtDIR, so the last direction checked
        ' decides the value.
        If eventSender.Checked Then
            ' srtDIR is 0 for clockwise and 1 for counter-clockwise.
            srtDIR = 0
        End If
    End Sub

    Private Sub DIR_CCW_CheckedChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles DIR_CCW.CheckedChanged
        If Not DefInstance.IsLoaded Then Exit Sub
        If eventSender.Checked Then
            srtDIR = 1
        End If
    End Sub

    ''' <summary>
    ''' Fills the controls from the arrays. The profile comes from the X axis, the Y end and centre
    ''' values come from the Y card, and everything else comes from the X card. For card 1 with axes
    ''' 2 and 3, the label reads "&gt;&gt; Card 1 : Axis  2 (X) , Axis  3 (Y)".
    ''' </summary>
    Private Sub DisplayData()

        ' Setting Checked raises CheckedChanged, which writes the same profile value back.
        Vel_T_Curve.Checked = (Single_axis_move_profile(intChoiceAxisNo1) = 0)
        ' Vel_S_Curve gets the opposite test, so exactly one of the two controls is set to
        ' checked.
        Vel_S_Curve.Checked = Not (Single_axis_move_profile(intChoiceAxisNo1) = 0)

        ' Str puts a leading space before non-negative numbers, so Str(5) gives " 5", and
        ' IsNumeric still accepts such text. Str always writes a period as the decimal mark.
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
        ' Str adds a leading space, so each axis number appears after two spaces.
        Jog_Axis_Lable.Text = ">> Card " & CStr(intChoiceCardNo1) & " : Axis " & Str(intChoiceAxisNo1) & " (X) , " & "Axis " & Str(intChoiceAxisNo2) & " (Y)"
    End Sub

    Private Sub btnClearPlots_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles btnClearPlots.Click
        ' The sample count is reset together with the plot so the next data starts from zero.
        PPdataCount = 0
        Scope.ClearPlots()
    End Sub

    ''' <summary>
    ''' No Handles clause attaches this method to a control event. When it returns, bolInRWData is
    ''' False.
    ''' </summary>
    Private Sub XY_Enlargement_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs)
        bolInRWData = True

        bolInRWData = False

    End Sub
    Private Sub XY_Reduce_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs)
        bolInRWData = True

        bolInRWData = False

    End Sub

    Private Sub XY_Move_Def_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs)
        bolInRWData = True


        bolInRWData = False

    End Sub

    ''' <summary>
    ''' Moves the X/Y pair to the next axis choice, then refills the form for the new pair.
    ''' </summary>
    Private Sub Next_Card_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Next_Card.Click
        If Not DefInstance.IsLoaded Then Exit Sub
        ' para_flag stays 1 while DisplayData rewrites the fields, so the TextChanged handlers do
        ' not store those programmatic texts into the arrays of the new card.
        para_flag = 1
        ' intChoiceCardNo and intChoiceAxisNo are form fields. When this handler ends, they are
        ' left holding the new X selection.
        intChoiceCardNo = intChoiceCardNo1
        intChoiceAxisNo = intChoiceAxisNo1

        NextChoiceCardNo(CARDS_PCI_8102_Status)

        ' NextChoiceCardNo reads and updates intChoiceCardNo and intChoiceAxisNo, which were
        ' loaded from the X selection above. If the step lands on the axis now used as Y, it is
        ' stepped once more so X does not take over the old Y axis.
        If (intChoiceCardNo2 = intChoiceCardNo And intChoiceAxisNo2 = intChoiceAxisNo) Then NextChoiceCardNo(CARDS_PCI_8102_Status)

        intChoiceCardNo1 = intChoiceCardNo
        intChoiceAxisNo1 = intChoiceAxisNo

        ' Y always follows X on the same card, one axis higher. For example, X on axis 4 gives Y
        ' on axis 5.
        intChoiceCardNo2 = intChoiceCardNo
        intChoiceAxisNo2 = intChoiceAxisNo + 1

        DisplayData()
        ' From here on, user edits are stored again.
        para_flag = 0

    End Sub

    ''' <summary>
    ''' Both files are written into WinDir, but the message names the folder only once, before
    ''' 8102.ini.
    ''' </summary>
    Private Sub Save_Config_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Save_Config.Click
        ' bolInRWData stays True for the whole save and for the message box that follows.
        bolInRWData = True
        Save_Config02()
        MsgBox("Save to " + WinDir + "\8102.ini & 8102MC.ini")
        bolInRWData = False
    End Sub

    Private Sub C_Clear_Command_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles C_Clear_Command.Click
        ' Both axes of the pair are set to command position 0, and the plot is cleared along with
        ' them.
        HSL_Motion.B_8102_set_command(CShort(intChoiceAxisNo1), 0)
        HSL_Motion.B_8102_set_command(CShort(intChoiceAxisNo2), 0)
        PPdataCount = 0
        Scope.ClearPlots()
    End Sub
    ''' <summary>
    ''' A right click opens the help text for this control. Other buttons do nothing in this
    ''' handler.
    ''' </summary>
    Private Sub Vel_T_Curve_MouseDown(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.MouseEventArgs) Handles Vel_T_Curve.MouseDown
        If Not DefInstance.IsLoaded Then Exit Sub
        If eventArgs.Button = System.Windows.Forms.MouseButtons.Right Then
            ' The help key passed is the control's own name.
            frmhelp_txt("Vel_T_Curve")
        End If
    End Sub
    ''' <summary>
    ''' Each MouseDown handler below follows this pattern: frmhelp_txt runs only for the right
    ''' button and a loaded form.
    ''' </summary>
    Private Sub Vel_S_Curve_MouseDown(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.MouseEventArgs) Handles Vel_S_Curve.MouseDown
        If Not DefInstance.IsLoaded Then Exit Sub
        If eventArgs.Button = System.Windows.Forms.MouseButtons.Right Then
            frmhelp_txt("Vel_S_Curve")
        End If
    End Sub

    Private Sub DIR_CW_MouseDown(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.MouseEventArgs) Handles DIR_CW.MouseDown
        If Not DefInstance.IsLoaded Then Exit Sub
        If eventArgs.Button = System.Windows.Forms.MouseButtons.Right Then
            frmhelp_txt("DIR_CW")
        End If
    End Sub

    Private Sub DIR_CCW_MouseDown(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.MouseEventArgs) Handles DIR_CCW.MouseDown
        If Not DefInstance.IsLoaded Then Exit Sub
        If eventArgs.Button = System.Windows.Forms.MouseButtons.Right Then
            frmhelp_txt("DIR_CCW")
        End If
    End Sub

    Private Sub T_SVel_MouseDown(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.MouseEventArgs) Handles T_SVel.MouseDown
        If Not DefInstance.IsLoaded Then Exit Sub
        If eventArgs.Button = System.Windows.Forms.MouseButtons.Right Then
            frmhelp_txt("T_SVel")
        End If
    End Sub

    Private Sub T_MVel_MouseDown(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.MouseEventArgs) Handles T_MVel.MouseDown
        If Not DefInstance.IsLoaded Then Exit Sub
        If eventArgs.Button = System.Windows.Forms.MouseButtons.Right Then
            frmhelp_txt("T_MVel")
        End If
    End Sub

    Private Sub Pos_Center_X_MouseDown(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.MouseEventArgs) Handles Pos_Center_X.MouseDown
        If Not DefInstance.IsLoaded Then Exit Sub
        If eventArgs.Button = System.Windows.Forms.MouseButtons.Right Then
            frmhelp_txt("Pos_Center_X")
        End If
    End Sub
    Private Sub Pos_Center_Y_MouseDown(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.MouseEventArgs) Handles Pos_Center_Y.MouseDown
        If Not DefInstance.IsLoaded Then Exit Sub
        If eventArgs.Button = System.Windows.Forms.MouseButtons.Right Then
            frmhelp_txt("Pos_Center_Y")
        End If
    End Sub

    Private Sub T_Tacc_MouseDown(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.MouseEventArgs) Handles T_Tacc.MouseDown
        If Not DefInstance.IsLoaded Then Exit Sub
        If eventArgs.Button = System.Windows.Forms.MouseButtons.Right Then
            frmhelp_txt("T_Tacc")
        End If
    End Sub


    Private Sub T_Tdec_MouseDown(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.MouseEventArgs) Handles T_Tdec.MouseDown
        If Not DefInstance.IsLoaded Then Exit Sub
        If eventArgs.Button = System.Windows.Forms.MouseButtons.Right Then
            frmhelp_txt("T_Tdec")
        End If
    End Sub
    Private Sub S_Sacc_MouseDown(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.MouseEventArgs) Handles S_Sacc.MouseDown
        If Not DefInstance.IsLoaded Then Exit Sub
        If eventArgs.Button = System.Windows.Forms.MouseButtons.Right Then
            frmhelp_txt("S_Sacc")
        End If
    End Sub
    Private Sub S_Sdec_MouseDown(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.MouseEventArgs) Handles S_Sdec.MouseDown
        If Not DefInstance.IsLoaded Then Exit Sub
        If eventArgs.Button = System.Windows.Forms.MouseButtons.Right Then
            frmhelp_txt("S_Sdec")
        End If
    End Sub
    Private Sub Distance1_MouseDown(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.MouseEventArgs) Handles Distance1.MouseDown
        If Not DefInstance.IsLoaded Then Exit Sub
        If eventArgs.Button = System.Windows.Forms.MouseButtons.Right Then
            frmhelp_txt("Distance1")
        End If
    End Sub

    Private Sub Distance2_MouseDown(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.MouseEventArgs) Handles Distance2.MouseDown
        If Not DefInstance.IsLoaded Then Exit Sub
        If eventArgs.Button = System.Windows.Forms.MouseButtons.Right Then
            frmhelp_txt("Distance2")
        End If
    End Sub

    ''' <summary>
    ''' Unlike the other MouseDown handlers, this one has no Handles clause tying it to a control
    ''' event.
    ''' </summary>
    Private Sub XY_Enlargement_MouseDown(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.MouseEventArgs)
        If Not DefInstance.IsLoaded Then Exit Sub
        If eventArgs.Button = System.Windows.Forms.MouseButtons.Right Then
            frmhelp_txt("XY_Enlargement")
        End If
    End Sub

End Class
