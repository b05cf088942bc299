Option Strict Off
Option Explicit On
Imports VB = Microsoft.VisualBasic
Imports System
Partial Friend Class twoaxisoperate58
    Inherits System.Windows.Forms.Form
    '---------------------------------------------------------------------------------------
    Sub Save_Config58()
        Dim firmware_ver As Integer
        Dim required_firmware_on_8158, DLL_Distribution_File_Ver As Integer
        ' WritePrivateProfileString returns nonzero when a write succeeds and zero when it fails;
        ' each call below replaces result with its own outcome.
        Dim result As Long
        Dim old_Cursor As System.Windows.Forms.Cursor = Cursor

        Cursor = System.Windows.Forms.Cursors.WaitCursor
        ' DesFile is not local: it is set here to the first file and reassigned further down to
        ' the second, so after Save_Config58 returns it holds the 8158MC.ini path.
        DesFile = WinDir & "\8158.ini"

        ' The three version values are filled in by this call for the selected card only. The
        ' firmware value of each active card is read again below and written to its own section.
        PCI_8158.B_8158_get_version(intChoiceCardNo, firmware_ver, required_firmware_on_8158, DLL_Distribution_File_Ver) 'Get the firmware version

        ' The System keys must be written before the card loop, because the per-card call inside
        ' that loop refills the same version variables. WritePrivateProfileString creates the file
        ' and section if they are missing and replaces an existing key's value, so repeated saves
        ' overwrite keys in place rather than adding duplicates.
        result = WritePrivateProfileString("System", "MOTIONCREATOR_Ver", MOTIONCREATOR_Ver, DesFile)
        Dim cardregsvalue As String
        cardregsvalue = CStr(required_firmware_on_8158)
        result = WritePrivateProfileString("System", "DRVIER_Ver", cardregsvalue, DesFile)

        cardregsvalue = CStr(DLL_Distribution_File_Ver)
        result = WritePrivateProfileString("System", "DLL_Ver", cardregsvalue, DesFile)
        Dim Card_Name, Axis_Name As String
        ' card_number and axis serve both passes: the one below and the second pass over the same
        ' cards and axes for the other file.
        Dim card_number, axis As Integer
        '-- change every card
        For card_number = 0 To MAX_CARDS_PCI_8158 - 1
            ' Only cards whose status entry is True get Card and Axis sections. Sections already
            ' in the file for other cards are not removed, so they keep whatever an earlier save
            ' left there.
            If CARDS_PCI_8158_Status(card_number) = True Then
                Card_Name = "Card" & CStr(card_number)
                ' The firmware value read here belongs to card_number. The other two values this
                ' call returns are not written again, since the System keys were already set
                ' above.
                PCI_8158.B_8158_get_version(card_number, firmware_ver, required_firmware_on_8158, DLL_Distribution_File_Ver)
                result = WritePrivateProfileString(Card_Name, "FIRMWARE_Ver", CStr(firmware_ver), DesFile)

                '-- change every axis
                For axis = (card_number * 8) To ((card_number * 8) + 7)
                    Axis_Name = "Axis" & CStr(axis)

                    ' CStr formats numbers with the current culture, so a Double such as 0.5 is
                    ' written as "0.5" or "0,5" depending on the system's decimal separator.
                    ' Reading it back needs the same separator.
                    cardregsvalue = CStr(alm_logic(axis))
                    result = WritePrivateProfileString(Axis_Name, "ALM_logic", cardregsvalue, DesFile)

                    cardregsvalue = CStr(alm_mode(axis))
                    result = WritePrivateProfileString(Axis_Name, "ALM_Mode", cardregsvalue, DesFile)

                    cardregsvalue = CStr(inp_enable(axis))
                    result = WritePrivateProfileString(Axis_Name, "INP_Enable", cardregsvalue, DesFile)

                    cardregsvalue = CStr(inp_logic(axis))
                    result = WritePrivateProfileString(Axis_Name, "INP_Logic", cardregsvalue, DesFile)

                    cardregsvalue = CStr(LIMIT_Logic(axis))
                    result = WritePrivateProfileString(Axis_Name, "LIMIT_Logic", cardregsvalue, DesFile)

                    cardregsvalue = CStr(pcs_logic(axis))
                    result = WritePrivateProfileString(Axis_Name, "PCS_Logic", cardregsvalue, DesFile)

                    cardregsvalue = CStr(ltc_logic(axis))
                    result = WritePrivateProfileString(Axis_Name, "LTC_Logic", cardregsvalue, DesFile)

                    cardregsvalue = CStr(erc_logic(axis))
                    result = WritePrivateProfileString(Axis_Name, "ERC_Logic", cardregsvalue, DesFile)

                    cardregsvalue = CStr(ERC_Pulse_Width(axis))
                    result = WritePrivateProfileString(Axis_Name, "ERC_Pulse_Width", cardregsvalue, DesFile)

                    cardregsvalue = CStr(erc_mode(axis))
                    result = WritePrivateProfileString(Axis_Name, "ERC_Mode", cardregsvalue, DesFile)

                    cardregsvalue = CStr(PLS_Iptmode(axis))
                    result = WritePrivateProfileString(Axis_Name, "PLS_Iptmode", cardregsvalue, DesFile)

                    cardregsvalue = CStr(PLS_logic(axis))
                    result = WritePrivateProfileString(Axis_Name, "PLS_logic", cardregsvalue, DesFile)

                    cardregsvalue = CStr(PLS_outmode(axis))
                    result = WritePrivateProfileString(Axis_Name, "PLS_outmode", cardregsvalue, DesFile)

                    cardregsvalue = CStr(move_ratio(axis))
                    result = WritePrivateProfileString(Axis_Name, "Move_Ratio", cardregsvalue, DesFile)

                    cardregsvalue = CStr(ltc_src(axis))
                    result = WritePrivateProfileString(Axis_Name, "LTC_Src", cardregsvalue, DesFile)

                    cardregsvalue = CStr(Feedback_Src(axis))
                    result = WritePrivateProfileString(Axis_Name, "Feedback_Src", cardregsvalue, DesFile)

                    cardregsvalue = CStr(Home_mode(axis))
                    result = WritePrivateProfileString(Axis_Name, "Home_mode", cardregsvalue, DesFile)

                    cardregsvalue = CStr(org_logic(axis))
                    result = WritePrivateProfileString(Axis_Name, "ORG_Logic", cardregsvalue, DesFile)
                    cardregsvalue = CStr(ez_logic(axis))
                    result = WritePrivateProfileString(Axis_Name, "EZ_Logic", cardregsvalue, DesFile)
                    cardregsvalue = CStr(ez_count(axis))
                    result = WritePrivateProfileString(Axis_Name, "EZ_Count", cardregsvalue, DesFile)

                    cardregsvalue = CStr(ERC_Out(axis))
                    result = WritePrivateProfileString(Axis_Name, "ERC_Out", cardregsvalue, DesFile)
                    '-------------------------------------------------------------------
                    cardregsvalue = CStr(PLUS_Limit(axis))
                    result = WritePrivateProfileString(Axis_Name, "PLUS_Limit", cardregsvalue, DesFile)
                    cardregsvalue = CStr(NEG_Limit(axis))
                    result = WritePrivateProfileString(Axis_Name, "NEG_Limit", cardregsvalue, DesFile)
                    cardregsvalue = CStr(FA_Speed(axis))
                    result = WritePrivateProfileString(Axis_Name, "FA_Speed", cardregsvalue, DesFile)
                    '-------------------------------------------------------------------
                    cardregsvalue = CStr(sd_mode(axis))
                    result = WritePrivateProfileString(Axis_Name, "SD_Mode", cardregsvalue, DesFile)
                    cardregsvalue = CStr(sd_logic(axis))
                    result = WritePrivateProfileString(Axis_Name, "SD_Logic", cardregsvalue, DesFile)
                    cardregsvalue = CStr(sd_latch(axis))
                    result = WritePrivateProfileString(Axis_Name, "SD_Latch", cardregsvalue, DesFile)
                    '--------------------------------------------------------------------
                    cardregsvalue = CStr(SVON_logic(axis))
                    result = WritePrivateProfileString(Axis_Name, "SVON_logic", cardregsvalue, DesFile)
                    '--------------------------------------------------------------------
                    cardregsvalue = CStr(Limit_mode(axis))
                    ' Each axis section holds one key per array in this fixed list. A setting left
                    ' out of the list is not saved to the first file at all.
                    result = WritePrivateProfileString(Axis_Name, "Limit_mode", cardregsvalue, DesFile)
                Next axis
            End If
        Next card_number
        ' From here on the same axes are written to a second file, holding the per-axis move
        ' settings used by this screen.
        DesFile = WinDir & "\8158MC.ini"
        ' The second file gets no System or Card sections, only Axis sections for the active
        ' cards, keyed by the same global axis numbers as the first file.
        For card_number = 0 To MAX_CARDS_PCI_8158 - 1
            If CARDS_PCI_8158_Status(card_number) = True Then
                Card_Name = "Card" & CStr(card_number)
                For axis = (card_number * 8) To ((card_number * 8) + 7)
                    Axis_Name = "Axis" & CStr(axis)
                    cardregsvalue = CStr(int_factor(axis))
                    result = WritePrivateProfileString(Axis_Name, "int_factor", cardregsvalue, DesFile)

                    cardregsvalue = CStr(Soft_Limit_enable(axis))
                    result = WritePrivateProfileString(Axis_Name, "Soft_Limit_enable", cardregsvalue, DesFile)
                    cardregsvalue = CStr(Soft_Limit_mode(axis))
                    result = WritePrivateProfileString(Axis_Name, "Soft_Limit_mode", cardregsvalue, DesFile)
                    cardregsvalue = CStr(sd_enable(axis))
                    result = WritePrivateProfileString(Axis_Name, "sd_enable", cardregsvalue, DesFile)
                    cardregsvalue = CStr(Speed_range(axis))
                    result = WritePrivateProfileString(Axis_Name, "Speed_range", cardregsvalue, DesFile)

                    cardregsvalue = CStr(Fix_speed_flag(axis))
                    result = WritePrivateProfileString(Axis_Name, "Fix_speed_flag", cardregsvalue, DesFile)
                    ' The profile is written as "0" for a T-curve and "1" for an S-curve, the
                    ' values that the Vel_T_Curve and Vel_S_Curve handlers store.
                    cardregsvalue = CStr(Single_axis_move_profile(axis))
                    result = WritePrivateProfileString(Axis_Name, "Single_axis_move_profile", cardregsvalue, DesFile)
                    cardregsvalue = CStr(Single_axis_move_mode(axis))
                    result = WritePrivateProfileString(Axis_Name, "Single_axis_move_mode", cardregsvalue, DesFile)
                    ' DisplayData shows a repeat mode of 0 as OFF and any other value as ON.
                    cardregsvalue = CStr(Single_axis_move_repeat_mode(axis))
                    result = WritePrivateProfileString(Axis_Name, "Single_axis_move_repeat_mode", cardregsvalue, DesFile)
                    cardregsvalue = CStr(Single_axis_move_position_abs1(axis))
                    result = WritePrivateProfileString(Axis_Name, "Single_axis_move_position_abs1", cardregsvalue, DesFile)
                    cardregsvalue = CStr(Single_axis_move_position_abs2(axis))
                    result = WritePrivateProfileString(Axis_Name, "Single_axis_move_position_abs2", cardregsvalue, DesFile)
                    cardregsvalue = CStr(Single_axis_move_position_rel(axis))
                    result = WritePrivateProfileString(Axis_Name, "Single_axis_move_position_rel", cardregsvalue, DesFile)
                    cardregsvalue = CStr(Single_axis_move_speed_min(axis))
                    result = WritePrivateProfileString(Axis_Name, "Single_axis_move_speed_min", cardregsvalue, DesFile)
                    cardregsvalue = CStr(Single_axis_move_speed_max(axis))
                    result = WritePrivateProfileString(Axis_Name, "Single_axis_move_speed_max", cardregsvalue, DesFile)
                    cardregsvalue = CStr(Single_axis_move_time_acc(axis))
                    result = WritePrivateProfileString(Axis_Name, "Single_axis_move_time_acc", cardregsvalue, DesFile)
                    cardregsvalue = CStr(Single_axis_move_time_dec(axis))
                    result = WritePrivateProfileString(Axis_Name, "Single_axis_move_time_dec", cardregsvalue, DesFile)
                    cardregsvalue = CStr(Single_axis_move_s_vsacc(axis))
                    result = WritePrivateProfileString(Axis_Name, "Single_axis_move_s_vsacc", cardregsvalue, DesFile)
                    cardregsvalue = CStr(Single_axis_move_s_vsdec(axis))
                    result = WritePrivateProfileString(Axis_Name, "Single_axis_move_s_vsdec", cardregsvalue, DesFile)
                    ' The delay is written in its stored, scaled form. A delay typed as 0.5 in
                    ' Move_Delay_1 is held as 500 and written as "500", not "0.5".
                    cardregsvalue = CStr(Single_axis_move_delay(axis))
                    result = WritePrivateProfileString(Axis_Name, "Single_axis_move_delay", cardregsvalue, DesFile)
                    ' Home_mode is stored in both files, so the two copies match after every save.
                    cardregsvalue = CStr(Home_mode(axis))
                    result = WritePrivateProfileString(Axis_Name, "Home_mode", cardregsvalue, DesFile)
                Next axis
            End If
        Next card_number

        ' The cursor saved at entry is put back only here, after both files have been written.
        Cursor = old_Cursor
    End Sub

    ''' <summary>
    ''' Writes both files, then tells the user where they went. The message box is modal, so the
    ''' handler does not return until it is dismissed.
    ''' </summary>
    Private Sub Save_Config_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Save_Config.Click
        ' bolInRWData stays True until the modal message box is dismissed, covering the whole
        ' save.
        bolInRWData = True
        Save_Config58()
        ' The paths in this message are built separately from the ones Save_Config58 writes to, so
        ' changing a file name there also means changing this text.
        MsgBox("Save to " & WinDir & "\8158.ini" & " & 8158MC.ini")
        bolInRWData = False
    End Sub
    '-----------------------------------------------------------------------------------
    Private Sub Close_Renamed_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Close_Renamed.Click
        ' Both flags are cleared before closing, so no handler on this form acts during teardown.
        boltwoaxisoperate58a = False
        DefInstance.IsLoaded = False
        Me.Close()
    End Sub
    ''' <summary>
    ''' Copies the relative distance typed in panel 1 into Single_axis_move_position_rel for panel
    ''' 1's axis. The value lives only in memory until Save_Config58 writes it to the second file.
    ''' </summary>
    Private Sub Distance1_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Distance1.TextChanged


        ' Edits are taken only while IsLoaded is True. Otherwise the handler returns at
        ' once.
        If DefInstance.IsLoaded = False Then Exit Sub
        On Error GoTo err_renamed
        ' para_flag is 1 while DisplayData fills the boxes, so programmatic text is not written
        ' back into the arrays.
        If para_flag = 1 Then Exit Sub
        ' Text that is not numeric, including an empty box, is replaced by the stored value. That
        ' assignment raises TextChanged again, which then stores the same value.
        If IsNumeric(Distance1.Text) = True Then
            ' IsNumeric accepts forms such as " 12 " or "1e3", which CDbl turns into 12 and 1000.
            Single_axis_move_position_rel(intChoiceAxisNo1) = CDbl(Distance1.Text)
        Else
            Distance1.Text = CStr(Single_axis_move_position_rel(intChoiceAxisNo1))
        End If
        ' Without this Exit Sub, every successful edit would fall through into err_renamed and
        ' show the error message.
        Exit Sub
' Reached when CDbl fails, for example on a number too large for a Double. The stored value is
' left as it was.
err_renamed:
        MsgBox("Float Number required ")
    End Sub

    ''' <summary>
    ''' Panel-2 counterpart of Distance1_TextChanged. Both panels index the same arrays, and only
    ''' the axis number, intChoiceAxisNo2 here, tells their slots apart.
    ''' </summary>
    Private Sub Distance2_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Distance2.TextChanged


        If DefInstance.IsLoaded = False Then Exit Sub
        On Error GoTo err_renamed
        If para_flag = 1 Then Exit Sub
        If IsNumeric(Distance2.Text) = True Then
            Single_axis_move_position_rel(intChoiceAxisNo2) = CDbl(Distance2.Text)
        Else
            Distance2.Text = CStr(Single_axis_move_position_rel(intChoiceAxisNo2))
        End If

        Exit Sub
err_renamed:
        MsgBox("Float Number required ")

    End Sub
    ''' <summary>
    ''' Fits the chart's vertical axis to a range symmetric about zero. A DChartMax of 0 sets both
    ''' limits to 0.
    ''' </summary>
    Private Sub DChartMaxMin(ByVal DChartMax As Double)
        ' Old plots are cleared before the scale changes, so earlier data is never shown against
        ' the new range.
        DChart1.ClearPlots()
        ' Both branches set the same range: symmetric about zero, using the magnitude. For
        ' example, -2000 gives -2000 to 2000.
        If Operate58a.Fix_speed_flag(intChoiceAxisNo) = 0 Then
            DChart1.YAxis.Maximum = System.Math.Abs(DChartMax)
            DChart1.YAxis.Minimum = (-1 * System.Math.Abs(DChartMax))
        Else
            DChart1.YAxis.Maximum = System.Math.Abs(DChartMax)
            DChart1.YAxis.Minimum = (-1 * System.Math.Abs(DChartMax))
        End If
    End Sub

    ''' <summary>
    ''' Returns a shallow copy, so element objects are shared with src. Nothing in gives Nothing
    ''' out.
    ''' </summary>
    Shared Function CopyArray(ByVal src As System.Array) As System.Array
        ' if the source array reference is null
        ' then copy nothing and return
        If src Is Nothing Then
            ' Returning before the Clone call keeps Clone from being invoked on a null reference.
            Return Nothing
        End If
        ' Clone returns Object, so the cast is needed for the Array return type. The copy has the
        ' same element type and length as src, and assigning to its slots leaves src unchanged.
        Return CType(src.Clone(), System.Array)
    End Function
    Private Sub btnClearPlots_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnClearPlots.Click
        'empty the Dchart so it is ready for new data
        DChart1.ClearPlots()
    End Sub

    ''' <summary>
    ''' Stores the panel-1 S-curve acceleration. The box is enabled only while panel 1's profile is
    ''' nonzero, but this handler stores any numeric text that arrives, whatever the profile.
    ''' </summary>
    Private Sub S_Acceleration_1_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles S_Acceleration_1.TextChanged


        ' The same guards apply as in the distance handlers: IsLoaded, para_flag, and
        ' restoring the stored value on non-numeric text.
        If DefInstance.IsLoaded = False Then Exit Sub
        On Error GoTo err_renamed
        If para_flag = 1 Then Exit Sub
        If IsNumeric(S_Acceleration_1.Text) = True Then
            ' The value is stored for the axis shown in panel 1. Panel 2 uses intChoiceAxisNo2.
            Single_axis_move_s_vsacc(intChoiceAxisNo1) = CDbl(S_Acceleration_1.Text)
        Else
            S_Acceleration_1.Text = CStr(Single_axis_move_s_vsacc(intChoiceAxisNo1))
        End If
        Exit Sub
err_renamed:
        MsgBox("Float Number required ")

    End Sub

    ''' <summary>
    ''' Panel-1 S-curve deceleration, stored into Single_axis_move_s_vsdec with the same guards and
    ''' restore as the acceleration handler.
    ''' </summary>
    Private Sub S_Deceleration_1_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles S_Deceleration_1.TextChanged


        If DefInstance.IsLoaded = False Then Exit Sub
        On Error GoTo err_renamed
        If para_flag = 1 Then Exit Sub
        If IsNumeric(S_Deceleration_1.Text) = True Then
            Single_axis_move_s_vsdec(intChoiceAxisNo1) = CDbl(S_Deceleration_1.Text)
        Else
            S_Deceleration_1.Text = CStr(Single_axis_move_s_vsdec(intChoiceAxisNo1))
        End If
        Exit Sub
err_renamed:
        MsgBox("Float Number required ")

    End Sub

    ''' <summary>
    ''' Panel-2 counterpart of S_Acceleration_1_TextChanged, indexed by intChoiceAxisNo2.
    ''' </summary>
    Private Sub S_Acceleration_2_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles S_Acceleration_2.TextChanged


        If DefInstance.IsLoaded = False Then Exit Sub
        On Error GoTo err_renamed
        If para_flag = 1 Then Exit Sub
        If IsNumeric(S_Acceleration_2.Text) = True Then
            Single_axis_move_s_vsacc(intChoiceAxisNo2) = CDbl(S_Acceleration_2.Text)
        Else
            S_Acceleration_2.Text = CStr(Single_axis_move_s_vsacc(intChoiceAxisNo2))
        End If

        Exit Sub
err_renamed:
        MsgBox("Float Number required ")

    End Sub

    ''' <summary>
    ''' Panel-2 counterpart of S_Deceleration_1_TextChanged, indexed by intChoiceAxisNo2.
    ''' </summary>
    Private Sub S_Deceleration_2_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles S_Deceleration_2.TextChanged


        If DefInstance.IsLoaded = False Then Exit Sub
        On Error GoTo err_renamed
        If para_flag = 1 Then Exit Sub
        If IsNumeric(S_Deceleration_2.Text) = True Then
            Single_axis_move_s_vsdec(intChoiceAxisNo2) = CDbl(S_Deceleration_2.Text)
        Else
            S_Deceleration_2.Text = CStr(Single_axis_move_s_vsdec(intChoiceAxisNo2))
        End If

        Exit Sub
err_renamed:
        MsgBox("Float Number required ")

    End Sub

    ''' <summary>
    ''' The text and the array use different scales, so the conversion has to be applied in both
    ''' directions, here and in DisplayData. Dropping either side shows or stores values that are
    ''' off by a factor of 1000.
    ''' </summary>
    Private Sub Move_Delay_1_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Move_Delay_1.TextChanged


        If DefInstance.IsLoaded = False Then Exit Sub
        On Error GoTo err_renamed
        If para_flag = 1 Then Exit Sub
        If IsNumeric(Move_Delay_1.Text) = True Then
            ' The typed value is stored multiplied by 1000. For example, "0.5" is kept as 500.
            Single_axis_move_delay(intChoiceAxisNo1) = CDbl(Move_Delay_1.Text) * 1000
        Else
            ' Restoring divides by 1000, so 500 is shown again as "0.5".
            Move_Delay_1.Text = CStr(Single_axis_move_delay(intChoiceAxisNo1) / 1000)
        End If
        Exit Sub
err_renamed:
        MsgBox("Float Number required ")

    End Sub

    Private Sub Move_Delay_2_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Move_Delay_2.TextChanged

        If DefInstance.IsLoaded = False Then Exit Sub
        On Error GoTo err_renamed
        If para_flag = 1 Then Exit Sub
        If IsNumeric(Move_Delay_2.Text) = True Then
            ' Same scaling as panel 1: the stored value is the text times 1000.
            Single_axis_move_delay(intChoiceAxisNo2) = CDbl(Move_Delay_2.Text) * 1000
        Else
            Move_Delay_2.Text = CStr(Single_axis_move_delay(intChoiceAxisNo2) / 1000)
        End If

        Exit Sub
err_renamed:
        MsgBox("Float Number required ")


    End Sub

    ''' <summary>
    ''' Reads sender.Checked through late binding, which Option Strict Off allows, so Checked comes
    ''' from whichever control raised the event. There is no para_flag check: when DisplayData
    ''' checks this button, this handler runs and writes 0 into the profile it just read as 0.
    ''' </summary>
    Private Sub Vel_T_Curve_1_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Vel_T_Curve_1.CheckedChanged

        If DefInstance.IsLoaded = False Then Exit Sub
        ' CheckedChanged fires on both the button losing and the one gaining the check. Only the
        ' newly checked one acts.
        If sender.Checked Then
            ' Profile 0 is the T-curve. The S-curve acceleration and deceleration boxes are
            ' disabled for it.
            Single_axis_move_profile(intChoiceAxisNo1) = 0
            If Single_axis_move_profile(intChoiceAxisNo1) = 0 Then
                S_Deceleration_1.Enabled = False
                S_Acceleration_1.Enabled = False
            Else
                S_Deceleration_1.Enabled = True
                S_Acceleration_1.Enabled = True
            End If
        End If
    End Sub

    ''' <summary>
    ''' Panel-2 T-curve handler. It sets the profile of intChoiceAxisNo2 to 0 and disables panel 2's
    ''' S-curve boxes.
    ''' </summary>
    Private Sub Vel_T_Curve_2_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Vel_T_Curve_2.CheckedChanged


        If DefInstance.IsLoaded = False Then Exit Sub
        If sender.Checked Then
            Single_axis_move_profile(intChoiceAxisNo2) = 0
            If Single_axis_move_profile(intChoiceAxisNo2) = 0 Then
                S_Acceleration_2.Enabled = False
                S_Deceleration_2.Enabled = False
            Else
                S_Acceleration_2.Enabled = True
                S_Deceleration_2.Enabled = True
            End If
        End If


    End Sub

    ''' <summary>
    ''' When DisplayData checks this button for a stored profile other than 0, this handler runs and
    ''' stores 1. A stored 1 stays 1, while any other nonzero value is changed to 1.
    ''' </summary>
    Private Sub Vel_S_Curve_1_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Vel_S_Curve_1.CheckedChanged

        If DefInstance.IsLoaded = False Then Exit Sub
        If sender.Checked Then
            ' Profile 1 is the S-curve, which enables the S acceleration and deceleration boxes.
            Single_axis_move_profile(intChoiceAxisNo1) = 1
            If Single_axis_move_profile(intChoiceAxisNo1) = 0 Then
                S_Deceleration_1.Enabled = False
                S_Acceleration_1.Enabled = False
            Else
                S_Deceleration_1.Enabled = True
                S_Acceleration_1.Enabled = True
            End If
        End If
    End Sub

    ''' <summary>
    ''' Panel-2 S-curve handler. It sets the profile of intChoiceAxisNo2 to 1 and enables panel 2's
    ''' S-curve boxes.
    ''' </summary>
    Private Sub Vel_S_Curve_2_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Vel_S_Curve_2.CheckedChanged

        If DefInstance.IsLoaded = False Then Exit Sub
        If sender.Checked Then
            Single_axis_move_profile(intChoiceAxisNo2) = 1
            If Single_axis_move_profile(intChoiceAxisNo2) = 0 Then
                S_Acceleration_2.Enabled = False
                S_Deceleration_2.Enabled = False
            Else
                S_Acceleration_2.Enabled = True
                S_Deceleration_2.Enabled = True
            End If
        End If

    End Sub

    Private Sub Frame6_Enter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Frame6.Enter

    End Sub

    Private Sub cbo_Operation_Mode_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)

        ' All panel-2 controls and the card/axis stepping buttons are enabled here, whatever mode
        ' was picked.
        GroupBox2.Enabled = True
        _Frame5_0.Enabled = True
        _Frame5_1.Enabled = True
        ' The S boxes are switched on here whatever the profile. DisplayData below sets them again
        ' from panel 2's profile, so for a T-curve axis they end up disabled; reversing that order
        ' would leave them enabled.
        S_Acceleration_2.Enabled = True
        S_Deceleration_2.Enabled = True
        Move_Delay_2.Enabled = True
        Start_Velocity_2.Enabled = True
        Maximum_Velocity_2.Enabled = True
        T_Acceleration_2.Enabled = True
        T_Deceleration_2.Enabled = True
        cbo_Operation_Mode_2.Enabled = True
        cmd_GO_DOWN_2.Enabled = True
        cmd_STOP_2.Enabled = True
        cmd_GO_UP_2.Enabled = True

        Next_Axis_1.Enabled = True
        Next_Card_2.Enabled = True
        Next_Axis_2.Enabled = True

        ' DisplayData is wrapped in para_flag = 1 so the text handlers ignore the values it writes
        ' into the boxes.
        para_flag = 1
        DisplayData()
        para_flag = 0


    End Sub

    ''' <summary>
    ''' Moves panel 1 to the next card. DisplayData then refreshes both panels and every title.
    ''' </summary>
    Private Sub Next_Card_1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Next_Card_1.Click

        If DefInstance.IsLoaded = False Then Exit Sub

        ' para_flag stays 1 until DisplayData has refreshed the boxes for the new selection.
        para_flag = 1

        ' The shared selection is loaded from panel 1 before stepping and copied back to panel 1
        ' afterwards.
        intChoiceCardNo = intChoiceCardNo1
        intChoiceAxisNo = intChoiceAxisNo1

        ' The result is read back from intChoiceCardNo and intChoiceAxisNo below, so the stepping
        ' routine's output reaches panel 1 only through those two fields.
        NextChoiceCardNo(CARDS_PCI_8158_Status)
        ' If stepping lands on the card and axis shown in panel 2, it steps once more so the two
        ' panels differ.
        If (intChoiceCardNo2 = intChoiceCardNo And intChoiceAxisNo2 = intChoiceAxisNo) Then NextChoiceCardNo(CARDS_PCI_8158_Status)

        ' After this copy, intChoiceCardNo and intChoiceAxisNo match panel 1, so code that reads
        ' intChoiceAxisNo, such as DChartMaxMin, sees panel 1's axis.
        intChoiceCardNo1 = intChoiceCardNo
        intChoiceAxisNo1 = intChoiceAxisNo

        DisplayData()
        para_flag = 0
    End Sub
    ''' <summary>
    ''' Same flow as Next_Card_1_Click, but the axis is stepped instead of the card. Both card and
    ''' axis are copied back, so whatever the step changes reaches panel 1.
    ''' </summary>
    Private Sub Next_Axis_1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Next_Axis_1.Click

        If DefInstance.IsLoaded = False Then Exit Sub

        para_flag = 1
        intChoiceCardNo = intChoiceCardNo1
        intChoiceAxisNo = intChoiceAxisNo1

        NextCoiceAxisNo(CARDS_PCI_8158_Status)
        ' Same rule as for cards: panel 1 is moved past the axis shown in panel 2.
        If (intChoiceCardNo2 = intChoiceCardNo And intChoiceAxisNo2 = intChoiceAxisNo) Then NextCoiceAxisNo(CARDS_PCI_8158_Status)

        intChoiceCardNo1 = intChoiceCardNo
        intChoiceAxisNo1 = intChoiceAxisNo

        DisplayData()
        para_flag = 0
    End Sub

    Private Sub Start_Velocity_1_MouseDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Start_Velocity_1.MouseDown
        If DefInstance.IsLoaded = False Then Exit Sub
        ' Only the right button opens help, keyed by the control's name. Other clicks pass
        ' through.
        If e.Button = System.Windows.Forms.MouseButtons.Right Then

            frmhelp_txt("Start_Velocity_1")
        End If
    End Sub
    Private Sub Maximum_Velocity_1_MouseDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Maximum_Velocity_1.MouseDown
        If DefInstance.IsLoaded = False Then Exit Sub
        If e.Button = System.Windows.Forms.MouseButtons.Right Then
            frmhelp_txt("Maximum_Velocity_1")
        End If
    End Sub

    Private Sub Move_Delay_1_MouseDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Move_Delay_1.MouseDown
        If DefInstance.IsLoaded = False Then Exit Sub
        If e.Button = System.Windows.Forms.MouseButtons.Right Then
            frmhelp_txt("Move_Delay_1")
        End If
    End Sub

    ''' <summary>
    ''' These MouseDown handlers act only on the right button, so left clicks still place the caret
    ''' and edit the box as usual.
    ''' </summary>
    Private Sub T_Acceleration_1_MouseDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles T_Acceleration_1.MouseDown
        If DefInstance.IsLoaded = False Then Exit Sub
        If e.Button = System.Windows.Forms.MouseButtons.Right Then
            frmhelp_txt("T_Acceleration_1")
        End If
    End Sub

    ''' <summary>
    ''' Fills both panels from the per-axis arrays, panel 1 at intChoiceAxisNo1 and panel 2 at
    ''' intChoiceAxisNo2, then retitles the frames, labels and reset buttons. Callers set para_flag
    ''' to 1 around it so the TextChanged handlers ignore these writes. The CheckedChanged handlers
    ''' have no such check and do run.
    ''' </summary>
    Private Sub DisplayData()


        ' A repeat mode of 0 means OFF. Any other value checks ON.
        If Single_axis_move_repeat_mode(intChoiceAxisNo1) = 0 Then
            Repeat_Mode_ON_1.Checked = False
            Repeat_Mode_OFF_1.Checked = True
        Else
            Repeat_Mode_ON_1.Checked = True
            Repeat_Mode_OFF_1.Checked = False
        End If
        ' A profile of 0 selects the T-curve. Any other value selects the S-curve.
        If Single_axis_move_profile(intChoiceAxisNo1) = 0 Then
            Vel_S_Curve_1.Checked = False
            Vel_T_Curve_1.Checked = True
        Else
            Vel_S_Curve_1.Checked = True
            Vel_T_Curve_1.Checked = False
        End If
        ' An SVON_logic of 0 checks the "_0" button. Any other value checks "_1".
        If SVON_logic(intChoiceAxisNo1) = 0 Then
            grp_SVON_logic_A_1.Checked = False
            grp_SVON_logic_A_0.Checked = True
        Else
            grp_SVON_logic_A_1.Checked = True
            grp_SVON_logic_A_0.Checked = False
        End If

        ' Str always uses a period as the decimal separator and puts a leading space before
        ' non-negative numbers, so 12.5 appears as " 12.5" and -3 as "-3".
        Distance1.Text = Str(Single_axis_move_position_rel(intChoiceAxisNo1))
        Position1_1.Text = Str(Single_axis_move_position_abs1(intChoiceAxisNo1))
        Position1_2.Text = Str(Single_axis_move_position_abs2(intChoiceAxisNo1))
        Start_Velocity_1.Text = Str(Single_axis_move_speed_min(intChoiceAxisNo1))
        Maximum_Velocity_1.Text = Str(Single_axis_move_speed_max(intChoiceAxisNo1))
        T_Acceleration_1.Text = Str(Single_axis_move_time_acc(intChoiceAxisNo1))
        T_Deceleration_1.Text = Str(Single_axis_move_time_dec(intChoiceAxisNo1))
        S_Acceleration_1.Text = Str(Single_axis_move_s_vsacc(intChoiceAxisNo1))
        S_Deceleration_1.Text = Str(Single_axis_move_s_vsdec(intChoiceAxisNo1))

        ' The stored delay is divided by 1000 for display, so 2500 shows as 2.5.
        Move_Delay_1.Text = Str(Single_axis_move_delay(intChoiceAxisNo1) / 1000)

        ' The S-curve fields are only editable when the profile is nonzero. This must match
        ' the T/S choice above.
        If Single_axis_move_profile(intChoiceAxisNo1) = 0 Then
            S_Acceleration_1.Enabled = False
            S_Deceleration_1.Enabled = False
        Else
            S_Acceleration_1.Enabled = True
            S_Deceleration_1.Enabled = True
        End If


        ' Panel 2 applies the same mappings to the axis in intChoiceAxisNo2, using the _2 and B
        ' controls.
        If Single_axis_move_repeat_mode(intChoiceAxisNo2) = 0 Then
            Repeat_Mode_ON_2.Checked = False
            Repeat_Mode_OFF_2.Checked = True
        Else
            Repeat_Mode_ON_2.Checked = True
            Repeat_Mode_OFF_2.Checked = False
        End If
        If Single_axis_move_profile(intChoiceAxisNo2) = 0 Then
            Vel_S_Curve_2.Checked = False
            Vel_T_Curve_2.Checked = True
        Else
            Vel_S_Curve_2.Checked = True
            Vel_T_Curve_2.Checked = False
        End If
        If SVON_logic(intChoiceAxisNo2) = 0 Then
            grp_SVON_logic_B_1.Checked = False
            grp_SVON_logic_B_0.Checked = True
        Else
            grp_SVON_logic_B_1.Checked = True
            grp_SVON_logic_B_0.Checked = False
        End If

        Distance2.Text = Str(Single_axis_move_position_rel(intChoiceAxisNo2))
        Position2_1.Text = Str(Single_axis_move_position_abs1(intChoiceAxisNo2))
        Position2_2.Text = Str(Single_axis_move_position_abs2(intChoiceAxisNo2))
        Start_Velocity_2.Text = Str(Single_axis_move_speed_min(intChoiceAxisNo2))
        Maximum_Velocity_2.Text = Str(Single_axis_move_speed_max(intChoiceAxisNo2))
        T_Acceleration_2.Text = Str(Single_axis_move_time_acc(intChoiceAxisNo2))
        T_Deceleration_2.Text = Str(Single_axis_move_time_dec(intChoiceAxisNo2))
        S_Acceleration_2.Text = Str(Single_axis_move_s_vsacc(intChoiceAxisNo2))
        S_Deceleration_2.Text = Str(Single_axis_move_s_vsdec(intChoiceAxisNo2))

        Move_Delay_2.Text = Str(Single_axis_move_delay(intChoiceAxisNo2) / 1000)

        If Single_axis_move_profile(intChoiceAxisNo2) = 0 Then
            S_Acceleration_2.Enabled = False
            S_Deceleration_2.Enabled = False
        Else
            S_Acceleration_2.Enabled = True
            S_Deceleration_2.Enabled = True
        End If


        ' Titles show the global axis number. Card 1 with its first axis shows "Card 1 Axis 8",
        ' and the labels and reset buttons below use the same number.
        Frame6.Text = "Card " & intChoiceCardNo1 & " Axis " & intChoiceAxisNo1
        Frame8.Text = "Card " & intChoiceCardNo2 & " Axis " & intChoiceAxisNo2


        Button1.Text = "Axis" & intChoiceAxisNo1 & " Reset"
        Button2.Text = "Axis" & intChoiceAxisNo2 & " Reset"

        Label20.Text = "Axis " & intChoiceAxisNo1 & ":"
        Label21.Text = "Axis " & intChoiceAxisNo2 & ":"
        Frame9.Text = "Axis " & intChoiceAxisNo1
        Frame2.Text = "Axis " & intChoiceAxisNo2
    End Sub
End Class
