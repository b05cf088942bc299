' Edits, displays and saves the settings for a two-axis circular move on PCI-8154 cards, and
' clears both axes' command positions. Text boxes write into per-card arrays such as
' Two_axis_circular_move_end_pos1, indexed by intChoiceCardNo1 or intChoiceCardNo2. Option buttons
' set the per-axis velocity profile and the module-level direction srtDIR. Next_Card_Click moves
' the X/Y selection and refills every box through DisplayData while para_flag is 1, so the
' TextChanged handlers do not write the refill back. Save_Config54 copies the arrays into two INI
' files under WinDir through WritePrivateProfileString. C_Clear_Command_Click zeroes the command
' position of both selected axes through PCI_8154 and empties the Scope plot.
Option Strict Off
Option Explicit On
Imports VB = Microsoft.VisualBasic
Partial Friend Class TwoDMotion54
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Builds each INI entry by converting an array value with CStr and writing it under a
    ''' "System", "CardN" or "AxisN" section. The method makes two passes over the cards, one per
    ''' file. WritePrivateProfileString only adds or replaces the keys it is given, so sections for
    ''' cards whose status is False keep whatever the file already held.
    ''' </summary>
    Public Sub Save_Config54()
        Dim temp_str As String
        Dim DRIVER_Ver As Integer
        Dim Fw_Ver As Integer
        Dim Dll_Ver As Integer
        Dim i, j As Integer
        Dim SectionName As String
        Dim Success As Long
        Dim temp_cursor As System.Windows.Forms.Cursor

        ' The current cursor is kept so the wait cursor set next can be swapped back after both
        ' files are written.
        temp_cursor = Me.Cursor
        Me.Cursor = Windows.Forms.Cursors.WaitCursor

        ' DesFile is shared form state, not a local, so after this method it still holds the
        ' 8154MC.ini path set further down.
        DesFile = WinDir & "\8154.ini"
        ' The System section's versions are read from the card in intChoiceCardNo. Each card's
        ' Fw_Ver is read from that card and written as FIRMWARE_Ver under its section.
        PCI_8154.B_8154_get_version(intChoiceCardNo, Fw_Ver, DRIVER_Ver, Dll_Ver)

        SectionName = "System"
        ' MOTIONCREATOR_Ver is written as it is, while the numeric versions go through CStr first.
        ' A reader must look the keys up with exactly these strings.
        Success = WritePrivateProfileString(SectionName, "MOTIONCREATOR_Ver", MOTIONCREATOR_Ver, DesFile)
        temp_str = CStr(DRIVER_Ver)
        Success = WritePrivateProfileString(SectionName, "DRVIER_Ver", temp_str, DesFile)
        temp_str = CStr(Dll_Ver)
        Success = WritePrivateProfileString(SectionName, "DLL_Ver", temp_str, DesFile)
        ' Only card slots whose CARDS_PCI_8154_Status entry is True get a CardN section and axis
        ' sections.
        For j = 0 To MAX_CARDS_PCI_8154 - 1
            If CARDS_PCI_8154_Status(j) = True Then
                SectionName = "Card" & CStr(j)
                PCI_8154.B_8154_get_version(j, Fw_Ver, DRIVER_Ver, Dll_Ver)
                temp_str = CStr(Fw_Ver)
                Success = WritePrivateProfileString(SectionName, "FIRMWARE_Ver", temp_str, DesFile)
                ' Axis numbers follow the pattern 4 × card number, and only the first two axes of
                ' each card are written. For example, card 2 writes Axis8 and Axis9, and no
                ' sections are written for axes 10 and 11.
                For i = 4 * j To (4 * j + 1)

                    SectionName = "Axis" & CStr(i)
                    temp_str = CStr(alm_logic(i))
                    Success = WritePrivateProfileString(SectionName, "ALM_logic", temp_str, DesFile)
                    temp_str = CStr(alm_mode(i))
                    Success = WritePrivateProfileString(SectionName, "ALM_Mode", temp_str, DesFile)
                    temp_str = CStr(inp_enable(i))
                    Success = WritePrivateProfileString(SectionName, "INP_Enable", temp_str, DesFile)
                    temp_str = CStr(inp_logic(i))
                    Success = WritePrivateProfileString(SectionName, "INP_Logic", temp_str, DesFile)
                    temp_str = CStr(LIMIT_Logic(i))
                    Success = WritePrivateProfileString(SectionName, "LIMIT_Logic", temp_str, DesFile)
                    temp_str = CStr(pcs_logic(i))
                    Success = WritePrivateProfileString(SectionName, "PCS_Logic", temp_str, DesFile)
                    temp_str = CStr(ltc_logic(i))
                    Success = WritePrivateProfileString(SectionName, "LTC_Logic", temp_str, DesFile)
                    temp_str = CStr(erc_logic(i))
                    Success = WritePrivateProfileString(SectionName, "ERC_Logic", temp_str, DesFile)
                    temp_str = CStr(ERC_Pulse_Width(i))
                    Success = WritePrivateProfileString(SectionName, "ERC_Pulse_Width", temp_str, DesFile)
                    temp_str = CStr(erc_mode(i))
                    Success = WritePrivateProfileString(SectionName, "ERC_Mode", temp_str, DesFile)
                    temp_str = CStr(PLS_Iptmode(i))
                    Success = WritePrivateProfileString(SectionName, "PLS_Iptmode", temp_str, DesFile)
                    temp_str = CStr(PLS_logic(i))
                    Success = WritePrivateProfileString(SectionName, "PLS_logic", temp_str, DesFile)
                    temp_str = CStr(PLS_outmode(i))
                    Success = WritePrivateProfileString(SectionName, "PLS_outmode", temp_str, DesFile)
                    temp_str = CStr(move_ratio(i))
                    Success = WritePrivateProfileString(SectionName, "Move_Ratio", temp_str, DesFile)
                    temp_str = CStr(ltc_src(i))
                    Success = WritePrivateProfileString(SectionName, "LTC_Src", temp_str, DesFile)
                    temp_str = CStr(Feedback_Src(i))
                    Success = WritePrivateProfileString(SectionName, "Feedback_Src", temp_str, DesFile)
                    ' Home_mode is also written to 8154MC.ini in the second pass, so both files
                    ' carry the same value for each axis.
                    temp_str = CStr(Home_mode(i))
                    Success = WritePrivateProfileString(SectionName, "Home_mode", temp_str, DesFile)
                    temp_str = CStr(org_logic(i))
                    Success = WritePrivateProfileString(SectionName, "ORG_Logic", temp_str, DesFile)
                    temp_str = CStr(ez_logic(i))
                    Success = WritePrivateProfileString(SectionName, "EZ_Logic", temp_str, DesFile)
                    temp_str = CStr(ez_count(i))
                    Success = WritePrivateProfileString(SectionName, "EZ_Count", temp_str, DesFile)
                    temp_str = CStr(ERC_Out(i))
                    Success = WritePrivateProfileString(SectionName, "ERC_Out", temp_str, DesFile)
                    temp_str = CStr(PLUS_Limit(i))
                    Success = WritePrivateProfileString(SectionName, "PLUS_Limit", temp_str, DesFile)
                    temp_str = CStr(NEG_Limit(i))
                    Success = WritePrivateProfileString(SectionName, "NEG_Limit", temp_str, DesFile)
                    temp_str = CStr(FA_Speed(i))
                    Success = WritePrivateProfileString(SectionName, "FA_Speed", temp_str, DesFile)
                    temp_str = CStr(sd_mode(i))
                    Success = WritePrivateProfileString(SectionName, "SD_Mode", temp_str, DesFile)
                    temp_str = CStr(sd_logic(i))
                    Success = WritePrivateProfileString(SectionName, "SD_Logic", temp_str, DesFile)
                    temp_str = CStr(sd_latch(i))
                    Success = WritePrivateProfileString(SectionName, "SD_Latch", temp_str, DesFile)
                    temp_str = CStr(SVON_logic(i))
                    Success = WritePrivateProfileString(SectionName, "SVON_logic", temp_str, DesFile)
                    temp_str = CStr(Limit_mode(i))
                    Success = WritePrivateProfileString(SectionName, "Limit_mode", temp_str, DesFile)
                Next i
            End If
        Next j

        ' The second file reuses the same CardN and AxisN section names. The circular-move values
        ' here are indexed by card number j, while the values in the inner loop are indexed by
        ' axis number i.
        DesFile = WinDir & "\8154MC.ini"
        For j = 0 To MAX_CARDS_PCI_8154 - 1
            If CARDS_PCI_8154_Status(j) = True Then
                SectionName = "Card" & CStr(j)
                temp_str = CStr(Two_axis_circular_move_end_pos1(j))
                Success = WritePrivateProfileString(SectionName, "Two_axis_circular_move_end_pos1", temp_str, DesFile)
                temp_str = CStr(Two_axis_circular_move_end_pos2(j))
                Success = WritePrivateProfileString(SectionName, "Two_axis_circular_move_end_pos2", temp_str, DesFile)
                temp_str = CStr(Two_axis_circular_move_center_pos1(j))
                Success = WritePrivateProfileString(SectionName, "Two_axis_circular_move_center_pos1", temp_str, DesFile)
                temp_str = CStr(Two_axis_circular_move_center_pos2(j))
                Success = WritePrivateProfileString(SectionName, "Two_axis_circular_move_center_pos2", temp_str, DesFile)
                temp_str = CStr(Two_axis_circular_move_speed_min(j))
                Success = WritePrivateProfileString(SectionName, "Two_axis_circular_move_speed_min", temp_str, DesFile)
                temp_str = CStr(Two_axis_circular_move_speed_max(j))
                Success = WritePrivateProfileString(SectionName, "Two_axis_circular_move_speed_max", temp_str, DesFile)
                temp_str = CStr(Two_axis_circular_move_time_acc(j))
                Success = WritePrivateProfileString(SectionName, "Two_axis_circular_move_time_acc", temp_str, DesFile)
                temp_str = CStr(Two_axis_circular_move_time_dec(j))
                Success = WritePrivateProfileString(SectionName, "Two_axis_circular_move_time_dec", temp_str, DesFile)
                temp_str = CStr(Two_axis_circular_move_s_vsacc(j))
                Success = WritePrivateProfileString(SectionName, "Two_axis_circular_move_s_vsacc", temp_str, DesFile)
                temp_str = CStr(Two_axis_circular_move_s_vsdec(j))
                Success = WritePrivateProfileString(SectionName, "Two_axis_circular_move_s_vsdec", temp_str, DesFile)
                ' As in the first pass, only axes 4j and 4j+1 are written for each present card.
                For i = 4 * j To (4 * j + 1)
                    SectionName = "Axis" & CStr(i)
                    temp_str = CStr(int_factor(i))
                    Success = WritePrivateProfileString(SectionName, "int_factor", temp_str, DesFile)
                    temp_str = CStr(Soft_Limit_enable(i))
                    Success = WritePrivateProfileString(SectionName, "Soft_Limit_enable", temp_str, DesFile)
                    temp_str = CStr(Soft_Limit_mode(i))
                    Success = WritePrivateProfileString(SectionName, "Soft_Limit_mode", temp_str, DesFile)
                    temp_str = CStr(sd_enable(i))
                    Success = WritePrivateProfileString(SectionName, "sd_enable", temp_str, DesFile)
                    temp_str = CStr(Speed_range(i))
                    Success = WritePrivateProfileString(SectionName, "Speed_range", temp_str, DesFile)
                    temp_str = CStr(Single_axis_move_profile(i))
                    Success = WritePrivateProfileString(SectionName, "Single_axis_move_profile", temp_str, DesFile)
                    temp_str = CStr(Home_mode(i))
                    Success = WritePrivateProfileString(SectionName, "Home_mode", temp_str, DesFile)
                Next i
            End If
        Next j
        ' Restores the cursor that was captured before the wait cursor was set.
        Me.Cursor = temp_cursor
    End Sub

    ''' <summary>
    ''' This handler stores input only while IsLoaded is True. While Next_Card refills the
    ''' boxes, para_flag = 1 keeps the refill from being written back. Non-numeric text is replaced
    ''' by the stored value and a message is shown. Setting Text fires this handler again; that
    ''' second pass sees a number and stores the same value.
    ''' </summary>
    Private Sub Distance1_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Distance1.TextChanged
        If Not DefInstance.IsLoaded Then Exit Sub
        ' Any runtime error after this point jumps to keydata_err, for example an out-of-range
        ' card index when storing the value. Such an error also shows the "Float Number required"
        ' message.
        On Error GoTo keydata_err

        ' This check comes after the IsLoaded test, so both guards must pass before the text is
        ' read.
        If (para_flag = 1) Then Exit Sub
        If IsNumeric(Distance1.Text) Then
            ' The value is stored against the X-side card, intChoiceCardNo1.
            Two_axis_circular_move_end_pos1(intChoiceCardNo1) = CDbl(Distance1.Text)
        Else
            Distance1.Text = CStr(Two_axis_circular_move_end_pos1(intChoiceCardNo1))
            GoTo keydata_err
        End If
        Exit Sub
keydata_err:
        MsgBox("Float Number required ", 0)
    End Sub

    ''' <summary>
    ''' Follows the same pattern as Distance1_TextChanged, but stores into end_pos2 of the Y-side
    ''' card, intChoiceCardNo2. Next_Card_Click sets both card numbers equal, so after it runs both
    ''' distances belong to the same card.
    ''' </summary>
    Private Sub Distance2_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Distance2.TextChanged
        If Not DefInstance.IsLoaded Then Exit Sub
        On Error GoTo keydata_err

        If (para_flag = 1) Then Exit Sub
        If IsNumeric(Distance2.Text) Then
            Two_axis_circular_move_end_pos2(intChoiceCardNo2) = CDbl(Distance2.Text)
        Else
            Distance2.Text = CStr(Two_axis_circular_move_end_pos2(intChoiceCardNo2))
            GoTo keydata_err
        End If
        Exit Sub
keydata_err:
        MsgBox("Float Number required ", 0)
    End Sub

    ''' <summary>
    ''' Stores the arc centre's first coordinate for the X-side card, with the same
    ''' reject-and-restore handling as Distance1.
    ''' </summary>
    Private Sub Pos_Center_X_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Pos_Center_X.TextChanged
        If Not DefInstance.IsLoaded Then Exit Sub
        On Error GoTo keydata_err

        If (para_flag = 1) Then Exit Sub
        If IsNumeric(Pos_Center_X.Text) Then
            Two_axis_circular_move_center_pos1(intChoiceCardNo1) = CDbl(Pos_Center_X.Text)
        Else
            Pos_Center_X.Text = CStr(Two_axis_circular_move_center_pos1(intChoiceCardNo1))
            GoTo keydata_err
        End If
        Exit Sub
keydata_err:
        MsgBox("Float Number required ", 0)
    End Sub

    ''' <summary>
    ''' Stores the arc centre's second coordinate, indexed by the Y-side card intChoiceCardNo2 like
    ''' Distance2.
    ''' </summary>
    Private Sub Pos_Center_Y_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Pos_Center_Y.TextChanged
        If Not DefInstance.IsLoaded Then Exit Sub
        On Error GoTo keydata_err

        If (para_flag = 1) Then Exit Sub
        If IsNumeric(Pos_Center_Y.Text) Then
            Two_axis_circular_move_center_pos2(intChoiceCardNo2) = CDbl(Pos_Center_Y.Text)
        Else
            Pos_Center_Y.Text = CStr(Two_axis_circular_move_center_pos2(intChoiceCardNo2))
            GoTo keydata_err
        End If
        Exit Sub
keydata_err:
        MsgBox("Float Number required ", 0)
    End Sub

    ''' <summary>
    ''' Stores the deceleration time for the X-side card. A non-numeric entry is replaced by the
    ''' stored value, and a message is shown.
    ''' </summary>
    Private Sub T_Tdec_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles T_Tdec.TextChanged
        If Not DefInstance.IsLoaded Then Exit Sub
        On Error GoTo keydata_err

        If (para_flag = 1) Then Exit Sub
        If IsNumeric(T_Tdec.Text) Then
            Two_axis_circular_move_time_dec(intChoiceCardNo1) = CDbl(T_Tdec.Text)
        Else
            T_Tdec.Text = CStr(Two_axis_circular_move_time_dec(intChoiceCardNo1))
            GoTo keydata_err
        End If
        Exit Sub
keydata_err:
        MsgBox("Float Number required ", 0)
    End Sub

    ''' <summary>
    ''' Stores the S-curve acceleration value for the X-side card. Vel_T_Curve disables this box
    ''' while profile 0 is selected.
    ''' </summary>
    Private Sub S_Sacc_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles S_Sacc.TextChanged
        If Not DefInstance.IsLoaded Then Exit Sub
        On Error GoTo keydata_err

        If (para_flag = 1) Then Exit Sub
        If IsNumeric(S_Sacc.Text) Then
            Two_axis_circular_move_s_vsacc(intChoiceCardNo1) = CDbl(S_Sacc.Text)
        Else
            S_Sacc.Text = CStr(Two_axis_circular_move_s_vsacc(intChoiceCardNo1))
            GoTo keydata_err
        End If
        Exit Sub
keydata_err:
        MsgBox("Float Number required ", 0)
    End Sub

    ''' <summary>
    ''' Stores the S-curve deceleration value for the X-side card, and is enabled and disabled
    ''' together with S_Sacc.
    ''' </summary>
    Private Sub S_Sdec_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles S_Sdec.TextChanged
        If Not DefInstance.IsLoaded Then Exit Sub
        On Error GoTo keydata_err

        If (para_flag = 1) Then Exit Sub
        If IsNumeric(S_Sdec.Text) Then
            Two_axis_circular_move_s_vsdec(intChoiceCardNo1) = CDbl(S_Sdec.Text)
        Else
            S_Sdec.Text = CStr(Two_axis_circular_move_s_vsdec(intChoiceCardNo1))
            GoTo keydata_err
        End If
        Exit Sub
keydata_err:
        MsgBox("Float Number required ", 0)
    End Sub

    ''' <summary>
    ''' The profile is stored per axis and only for the X axis, intChoiceAxisNo1. The Y axis entry
    ''' in Single_axis_move_profile is left as it is.
    ''' </summary>
    Private Sub Vel_T_Curve_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Vel_T_Curve.CheckedChanged
        If Not DefInstance.IsLoaded Then Exit Sub
        ' sender is typed Object, so reading .Checked is a late-bound call that relies on Option
        ' Strict Off. Only the control becoming checked acts; the one being cleared passes through
        ' without changes.
        If sender.Checked Then
            Single_axis_move_profile(intChoiceAxisNo1) = 0
            ' Because the profile was just set to 0, this always takes the first branch and
            ' disables S_Sacc and S_Sdec.
            If Single_axis_move_profile(intChoiceAxisNo1) = 0 Then
                S_Sacc.Enabled = False
                S_Sdec.Enabled = False
            Else
                S_Sacc.Enabled = True
                S_Sdec.Enabled = True
            End If
        End If
    End Sub

    Private Sub Vel_S_Curve_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Vel_S_Curve.CheckedChanged
        If Not DefInstance.IsLoaded Then Exit Sub
        If sender.Checked Then
            ' Sets profile 1, so the test below always takes the Else branch and enables both
            ' S-curve boxes.
            Single_axis_move_profile(intChoiceAxisNo1) = 1
            If Single_axis_move_profile(intChoiceAxisNo1) = 0 Then
                S_Sacc.Enabled = False
                S_Sdec.Enabled = False
            Else
                S_Sacc.Enabled = True
                S_Sdec.Enabled = True
            End If
        End If
    End Sub

    ''' <summary>
    ''' srtDIR is one value for the whole form, not per card or per axis: 0 when DIR_CW is checked,
    ''' 1 when DIR_CCW is checked.
    ''' </summary>
    Private Sub DIR_CW_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles DIR_CW.CheckedChanged
        If Not DefInstance.IsLoaded Then Exit Sub
        If sender.Checked Then srtDIR = 0
    End Sub

    Private Sub DIR_CCW_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles DIR_CCW.CheckedChanged
        If Not DefInstance.IsLoaded Then Exit Sub
        If sender.Checked Then srtDIR = 1
    End Sub

    ''' <summary>
    ''' Refills every control from the shared arrays for the current selection. Next_Card_Click
    ''' calls it while para_flag is 1, so the TextChanged handlers fired by these assignments return
    ''' without storing anything.
    ''' </summary>
    Private Sub DisplayData()


        ' para_flag does not gate the CheckedChanged handlers. When these assignments change a
        ' button's state, its handler runs, writes the same profile value back and sets the
        ' enabled state of S_Sacc and S_Sdec.
        Vel_T_Curve.Checked = (Single_axis_move_profile(intChoiceAxisNo1) = 0)
        Vel_S_Curve.Checked = (Single_axis_move_profile(intChoiceAxisNo1) <> 0)


        ' Str puts a leading space before non-negative numbers, so 100 shows as " 100". IsNumeric
        ' accepts that leading space, so a later edit of the box still parses.
        Distance1.Text = Str(Two_axis_circular_move_end_pos1(intChoiceCardNo1))
        T_SVel.Text = Str(Two_axis_circular_move_speed_min(intChoiceCardNo1))
        T_MVel.Text = Str(Two_axis_circular_move_speed_max(intChoiceCardNo1))
        T_Tacc.Text = Str(Two_axis_circular_move_time_acc(intChoiceCardNo1))
        T_Tdec.Text = Str(Two_axis_circular_move_time_dec(intChoiceCardNo1))
        S_Sacc.Text = Str(Two_axis_circular_move_s_vsacc(intChoiceCardNo1))
        S_Sdec.Text = Str(Two_axis_circular_move_s_vsdec(intChoiceCardNo1))
        ' Distance2 and Pos_Center_Y read from the Y-side card, intChoiceCardNo2. The other boxes
        ' read from intChoiceCardNo1.
        Distance2.Text = Str(Two_axis_circular_move_end_pos2(intChoiceCardNo2))
        Pos_Center_X.Text = Str(Two_axis_circular_move_center_pos1(intChoiceCardNo1))
        Pos_Center_Y.Text = Str(Two_axis_circular_move_center_pos2(intChoiceCardNo2))

        ' CStr adds no padding, but Str does. For card 1 with axes 4 and 5, the label reads ">>
        ' Card 1 : Axis  4 (X) , Axis  5 (Y)", with two spaces before each axis number.
        Jog_Axis_Lable.Text = ">> Card " & CStr(intChoiceCardNo1) & " : Axis " & Str(intChoiceAxisNo1) & " (X) , Axis " & Str(intChoiceAxisNo2) & " (Y)"

    End Sub

    ''' <summary>
    ''' PPdataCount is reset together with the plot, so the plotted data starts again from zero.
    ''' </summary>
    Private Sub btnClearPlots_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnClearPlots.Click
        PPdataCount = 0
        Scope.ClearPlots()
    End Sub

    Private Sub XY_Enlargement_Click(ByVal sender As Object, ByVal e As System.EventArgs)
        bolInRWData = True
        bolInRWData = False
    End Sub

    Private Sub XY_Reduce_Click(ByVal sender As Object, ByVal e As System.EventArgs)
        bolInRWData = True
        bolInRWData = False
    End Sub

    Private Sub XY_Move_Def_Click(ByVal sender As Object, ByVal e As System.EventArgs)
        bolInRWData = True
        bolInRWData = False
    End Sub

    ''' <summary>
    ''' The X axis is advanced with NextChoiceCardNo, and the Y axis is then set to the next axis on
    ''' the same card.
    ''' </summary>
    Private Sub Next_Card_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Next_Card.Click
        If Not DefInstance.IsLoaded Then Exit Sub
        ' Holding para_flag at 1 until DisplayData finishes stops the TextChanged handlers from
        ' storing the refilled text.
        para_flag = 1
        ' NextChoiceCardNo works on intChoiceCardNo and intChoiceAxisNo, so the current X
        ' selection is copied into them first. The result is read back from the same two
        ' variables.
        intChoiceCardNo = intChoiceCardNo1
        intChoiceAxisNo = intChoiceAxisNo1
        NextChoiceCardNo(CARDS_PCI_8154_Status)

        ' If the new X selection lands on the current Y pair, it is advanced once more. For
        ' example, when the new selection equals card 1 axis 5 and Y is already card 1 axis 5, a
        ' second call is made.
        If intChoiceCardNo2 = intChoiceCardNo And intChoiceAxisNo2 = intChoiceAxisNo Then NextChoiceCardNo(CARDS_PCI_8154_Status)

        intChoiceCardNo1 = intChoiceCardNo
        intChoiceAxisNo1 = intChoiceAxisNo

        ' Y always takes the same card as X and the following axis number. For example, X on axis
        ' 4 gives Y on axis 5.
        intChoiceCardNo2 = intChoiceCardNo
        intChoiceAxisNo2 = intChoiceAxisNo + 1

        ' DisplayData runs before para_flag is cleared, so none of the refilled values are written
        ' back through the TextChanged handlers.
        DisplayData()
        para_flag = 0
    End Sub

    Private Sub Save_Config_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Save_Config.Click
        ' bolInRWData stays True through the whole save and until the modal MsgBox below is
        ' dismissed.
        bolInRWData = True
        Save_Config54()
        MsgBox("Save to " & WinDir & "\8154.ini & 8154MC.ini")
        bolInRWData = False
    End Sub

    Private Sub C_Clear_Command_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles C_Clear_Command.Click
        ' Sets the command position of both the X and Y axes to 0. The plot count is then reset
        ' and the Scope cleared, so the trace restarts from the zeroed positions.
        PCI_8154.B_8154_set_command(intChoiceAxisNo1, 0)
        PCI_8154.B_8154_set_command(intChoiceAxisNo2, 0)
        PPdataCount = 0
        Scope.ClearPlots()
    End Sub

    ''' <summary>
    ''' A right-click opens help for the control through frmhelp_txt, keyed by the control's name as
    ''' a string. Other buttons do nothing here.
    ''' </summary>
    Private Sub Vel_T_Curve_MouseDown(ByVal sender As Object, ByVal eventArgs As System.Windows.Forms.MouseEventArgs) Handles Vel_T_Curve.MouseDown
        If Not DefInstance.IsLoaded Then Exit Sub
        If eventArgs.Button = System.Windows.Forms.MouseButtons.Right Then
            Call frmhelp_txt("Vel_T_Curve")

        End If
    End Sub

    Private Sub Vel_S_Curve_MouseDown(ByVal sender As Object, ByVal eventArgs As System.Windows.Forms.MouseEventArgs) Handles Vel_S_Curve.MouseDown
        If Not DefInstance.IsLoaded Then Exit Sub
        If eventArgs.Button = System.Windows.Forms.MouseButtons.Right Then
            Call frmhelp_txt("Vel_S_Curve")

        End If
    End Sub

    Private Sub DIR_CW_MouseDown(ByVal sender As Object, ByVal eventArgs As System.Windows.Forms.MouseEventArgs) Handles DIR_CW.MouseDown
        If Not DefInstance.IsLoaded Then Exit Sub
        If eventArgs.Button = System.Windows.Forms.MouseButtons.Right Then
            Call frmhelp_txt("DIR_CW")

        End If
    End Sub

    Private Sub DIR_CCW_MouseDown(ByVal sender As Object, ByVal eventArgs As System.Windows.Forms.MouseEventArgs) Handles DIR_CCW.MouseDown
        If Not DefInstance.IsLoaded Then Exit Sub
        If eventArgs.Button = System.Windows.Forms.MouseButtons.Right Then
            Call frmhelp_txt("DIR_CCW")

        End If
    End Sub

    ''' <summary>
    ''' Shows help under the key "T_SVel". Each MouseDown handler below follows the same pattern,
    ''' using its own control's name as the help key.
    ''' </summary>
    Private Sub T_SVel_MouseDown(ByVal sender As Object, ByVal eventArgs As System.Windows.Forms.MouseEventArgs) Handles T_SVel.MouseDown
        If Not DefInstance.IsLoaded Then Exit Sub
        If eventArgs.Button = System.Windows.Forms.MouseButtons.Right Then
            Call frmhelp_txt("T_SVel")

        End If
    End Sub

    Private Sub T_MVel_MouseDown(ByVal sender As Object, ByVal eventArgs As System.Windows.Forms.MouseEventArgs) Handles T_MVel.MouseDown
        If Not DefInstance.IsLoaded Then Exit Sub
        If eventArgs.Button = System.Windows.Forms.MouseButtons.Right Then
            Call frmhelp_txt("T_MVel")

        End If
    End Sub

    Private Sub Pos_Center_X_MouseDown(ByVal sender As Object, ByVal eventArgs As System.Windows.Forms.MouseEventArgs) Handles Pos_Center_X.MouseDown
        If Not DefInstance.IsLoaded Then Exit Sub
        If eventArgs.Button = System.Windows.Forms.MouseButtons.Right Then
            Call frmhelp_txt("Pos_Center_X")

        End If
    End Sub

    Private Sub Pos_Center_Y_MouseDown(ByVal sender As Object, ByVal eventArgs As System.Windows.Forms.MouseEventArgs) Handles Pos_Center_Y.MouseDown
        If Not DefInstance.IsLoaded Then Exit Sub
        If eventArgs.Button = System.Windows.Forms.MouseButtons.Right Then
            Call frmhelp_txt("Pos_Center_Y")

        End If
    End Sub

    Private Sub T_Tacc_MouseDown(ByVal sender As Object, ByVal eventArgs As System.Windows.Forms.MouseEventArgs) Handles T_Tacc.MouseDown
        If Not DefInstance.IsLoaded Then Exit Sub
        If eventArgs.Button = System.Windows.Forms.MouseButtons.Right Then
            Call frmhelp_txt("T_Tacc")

        End If
    End Sub

    Private Sub T_Tdec_MouseDown(ByVal sender As Object, ByVal eventArgs As System.Windows.Forms.MouseEventArgs) Handles T_Tdec.MouseDown
        If Not DefInstance.IsLoaded Then Exit Sub
        If eventArgs.Button = System.Windows.Forms.MouseButtons.Right Then
            Call frmhelp_txt("T_Tdec")

        End If
    End Sub

    Private Sub S_Sacc_MouseDown(ByVal sender As Object, ByVal eventArgs As System.Windows.Forms.MouseEventArgs) Handles S_Sacc.MouseDown
        If Not DefInstance.IsLoaded Then Exit Sub
        If eventArgs.Button = System.Windows.Forms.MouseButtons.Right Then
            Call frmhelp_txt("S_Sacc")

        End If
    End Sub

    Private Sub S_Sdec_MouseDown(ByVal sender As Object, ByVal eventArgs As System.Windows.Forms.MouseEventArgs) Handles S_Sdec.MouseDown
        If Not DefInstance.IsLoaded Then Exit Sub
        If eventArgs.Button = System.Windows.Forms.MouseButtons.Right Then
            Call frmhelp_txt("S_Sdec")

        End If
    End Sub

    Private Sub Distance1_MouseDown(ByVal sender As Object, ByVal eventArgs As System.Windows.Forms.MouseEventArgs) Handles Distance1.MouseDown
        If Not DefInstance.IsLoaded Then Exit Sub
        If eventArgs.Button = System.Windows.Forms.MouseButtons.Right Then
            Call frmhelp_txt("Distance1")

        End If
    End Sub

    Private Sub Distance2_MouseDown(ByVal sender As Object, ByVal eventArgs As System.Windows.Forms.MouseEventArgs) Handles Distance2.MouseDown
        If Not DefInstance.IsLoaded Then Exit Sub
        If eventArgs.Button = System.Windows.Forms.MouseButtons.Right Then
            Call frmhelp_txt("Distance2")

        End If
    End Sub

    ''' <summary>
    ''' Opens help under the key "XY_Enlargement" on a right-click, with the same IsLoaded guard as
    ''' the other MouseDown handlers.
    ''' </summary>
    Private Sub XY_Enlargement_MouseDown(ByVal sender As Object, ByVal eventArgs As System.Windows.Forms.MouseEventArgs)
        If Not DefInstance.IsLoaded Then Exit Sub
        If eventArgs.Button = System.Windows.Forms.MouseButtons.Right Then
            Call frmhelp_txt("XY_Enlargement")
        End If
    End Sub

End Class
