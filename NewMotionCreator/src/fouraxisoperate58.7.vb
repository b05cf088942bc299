Option Strict Off
Option Explicit On

Partial Friend Class fouraxisoperate58
	Inherits System.Windows.Forms.Form
	''' <summary>
	''' Saves every per-axis setting held in the shared arrays to two INI files under WinDir.
	''' 8158.ini gets the shared version keys in the System section, then a firmware key per flagged
	''' card and the hardware settings for each of that card's axes. 8158MC.ini gets the move and
	''' soft-limit settings for the same axes. Values go out as text through
	''' WritePrivateProfileString, one key per call.
	''' </summary>
	Sub Save_Config58()
		Dim strTemp As String
		Dim i, Total_Cards, intDriverVer, CardNo, intDllVer As Integer
        ' WritePrivateProfileString returns nonzero on success and zero on failure. Each result is
        ' stored here and then overwritten by the next call.
        Dim Ret_Code As Long
        Dim strSession As String
        Dim strKey As String

        ' Cursor is the form's own property. The value in effect before the save is kept so that
        ' the last line of the method can put it back.
        Dim MyCursor As Cursor
		MyCursor = Cursor
		Cursor = System.Windows.Forms.Cursors.WaitCursor
		

		' DesFile is not declared in this method, so the path stays in shared state after it
		' returns. It is reassigned to the second file before the move settings are written.
		DesFile = WinDir & "\8158.ini"
		' Driver and DLL versions are read from intChoiceCardNo. They go into the shared System
		' section, not into one section per card.
		B_8158_get_version(intChoiceCardNo, Total_Cards, intDriverVer, intDllVer)
        ' The three System keys are written before the card loop. The later per-card calls to
        ' B_8158_get_version overwrite intDriverVer and intDllVer, and by then the System values
        ' are already saved.
        strSession = "System"
        strKey = "MOTIONCREATOR_Ver"
        ' WritePrivateProfileString adds the section and key if they are missing and replaces the
        ' value if present, so saving again overwrites the earlier values in place.
        Ret_Code = WritePrivateProfileString(strSession, strKey, MOTIONCREATOR_Ver, DesFile)
        ' The INI API stores only strings, so every value passes through CStr. It is written in
        ' its default text form, and any reader must parse it back the same way.
        strTemp = CStr(intDriverVer)
        strKey = "DRVIER_Ver"
        Ret_Code = WritePrivateProfileString(strSession, strKey, strTemp, DesFile)
        strTemp = CStr(intDllVer)
        strKey = "DLL_Ver"
        Ret_Code = WritePrivateProfileString(strSession, strKey, strTemp, DesFile)

        For CardNo = 0 To MAX_CARDS_PCI_8158 - 1
            ' Only cards flagged in CARDS_PCI_8158_Status are written. Sections already in the
            ' file for other cards are left as they are, since nothing here deletes keys.
            If CARDS_PCI_8158_Status(CardNo) Then
                ' In 8158.ini each flagged card gets one CardN section, named after its zero-based
                ' card index, holding only the firmware key.
                strSession = "Card" & CStr(CardNo)
                strKey = "FIRMWARE_Ver"
                ' FIRMWARE_Ver receives whatever this call returns in its second argument, held in
                ' Total_Cards. The driver and DLL values from this call are not written per card.
                B_8158_get_version(CardNo, Total_Cards, intDriverVer, intDllVer)
                strTemp = CStr(Total_Cards)
                Ret_Code = WritePrivateProfileString(strSession, strKey, strTemp, DesFile)
                ' Axis sections are numbered across all cards, not per card. With eight axes per
                ' card, card 1 writes Axis8 to Axis15.
                For i = CardNo * MAX_AXES_PER_CARD_PCI_8158 + 0 To CardNo * MAX_AXES_PER_CARD_PCI_8158 + MAX_AXES_PER_CARD_PCI_8158 - 1
                    ' All keys below go into the same AxisN section for index i, so each axis gets
                    ' exactly one section in this file.
                    strSession = "Axis" & CStr(i)
                    strTemp = CStr(alm_logic(i))
                    strKey = "ALM_logic"
                    Ret_Code = WritePrivateProfileString(strSession, strKey, strTemp, DesFile)
                    strTemp = CStr(alm_mode(i))
                    strKey = "ALM_Mode"
                    Ret_Code = WritePrivateProfileString(strSession, strKey, strTemp, DesFile)
                    strTemp = CStr(inp_enable(i))
                    strKey = "INP_Enable"
                    Ret_Code = WritePrivateProfileString(strSession, strKey, strTemp, DesFile)
                    strTemp = CStr(inp_logic(i))
                    strKey = "INP_Logic"
                    Ret_Code = WritePrivateProfileString(strSession, strKey, strTemp, DesFile)
                    strTemp = CStr(LIMIT_Logic(i))
                    strKey = "LIMIT_Logic"
                    Ret_Code = WritePrivateProfileString(strSession, strKey, strTemp, DesFile)
                    strTemp = CStr(pcs_logic(i))
                    strKey = "PCS_Logic"
                    Ret_Code = WritePrivateProfileString(strSession, strKey, strTemp, DesFile)
                    strTemp = CStr(ltc_logic(i))
                    strKey = "LTC_Logic"
                    Ret_Code = WritePrivateProfileString(strSession, strKey, strTemp, DesFile)
                    strTemp = CStr(erc_logic(i))
                    strKey = "ERC_Logic"
                    Ret_Code = WritePrivateProfileString(strSession, strKey, strTemp, DesFile)
                    strTemp = CStr(ERC_Pulse_Width(i))
                    strKey = "ERC_Pulse_Width"
                    Ret_Code = WritePrivateProfileString(strSession, strKey, strTemp, DesFile)
                    strTemp = CStr(erc_mode(i))
                    strKey = "ERC_Mode"
                    Ret_Code = WritePrivateProfileString(strSession, strKey, strTemp, DesFile)
                    strTemp = CStr(PLS_Iptmode(i))
                    strKey = "PLS_Iptmode"
                    Ret_Code = WritePrivateProfileString(strSession, strKey, strTemp, DesFile)
                    strTemp = CStr(PLS_logic(i))
                    strKey = "PLS_logic"
                    Ret_Code = WritePrivateProfileString(strSession, strKey, strTemp, DesFile)
                    strTemp = CStr(PLS_outmode(i))
                    strKey = "PLS_outmode"
                    Ret_Code = WritePrivateProfileString(strSession, strKey, strTemp, DesFile)
                    ' move_ratio is written the same way as the flag-like fields. Whatever CStr
                    ' produces for its type is what a later load will find.
                    strTemp = CStr(move_ratio(i))
                    strKey = "Move_Ratio"
                    Ret_Code = WritePrivateProfileString(strSession, strKey, strTemp, DesFile)
                    strTemp = CStr(ltc_src(i))
                    strKey = "LTC_Src"
                    Ret_Code = WritePrivateProfileString(strSession, strKey, strTemp, DesFile)
                    strTemp = CStr(Feedback_Src(i))
                    strKey = "Feedback_Src"
                    Ret_Code = WritePrivateProfileString(strSession, strKey, strTemp, DesFile)
                    ' Home_mode is also written to 8158MC.ini further down. Both copies come from
                    ' the same array element, so they match at the time of saving.
                    strTemp = CStr(Home_mode(i))
                    strKey = "Home_mode"
                    Ret_Code = WritePrivateProfileString(strSession, strKey, strTemp, DesFile)
                    strTemp = CStr(org_logic(i))
                    strKey = "ORG_Logic"
                    Ret_Code = WritePrivateProfileString(strSession, strKey, strTemp, DesFile)
                    strTemp = CStr(ez_logic(i))
                    strKey = "EZ_Logic"
                    Ret_Code = WritePrivateProfileString(strSession, strKey, strTemp, DesFile)
                    strTemp = CStr(ez_count(i))
                    strKey = "EZ_Count"
                    Ret_Code = WritePrivateProfileString(strSession, strKey, strTemp, DesFile)
                    strTemp = CStr(ERC_Out(i))
                    strKey = "ERC_Out"
                    Ret_Code = WritePrivateProfileString(strSession, strKey, strTemp, DesFile)
                    strTemp = CStr(PLUS_Limit(i))
                    strKey = "PLUS_Limit"
                    Ret_Code = WritePrivateProfileString(strSession, strKey, strTemp, DesFile)
                    strTemp = CStr(NEG_Limit(i))
                    strKey = "NEG_Limit"
                    Ret_Code = WritePrivateProfileString(strSession, strKey, strTemp, DesFile)
                    strTemp = CStr(FA_Speed(i))
                    strKey = "FA_Speed"
                    Ret_Code = WritePrivateProfileString(strSession, strKey, strTemp, DesFile)
                    strTemp = CStr(sd_mode(i))
                    strKey = "SD_Mode"
                    Ret_Code = WritePrivateProfileString(strSession, strKey, strTemp, DesFile)
                    strTemp = CStr(sd_logic(i))
                    strKey = "SD_Logic"
                    Ret_Code = WritePrivateProfileString(strSession, strKey, strTemp, DesFile)
                    strTemp = CStr(sd_latch(i))
                    strKey = "SD_Latch"
                    Ret_Code = WritePrivateProfileString(strSession, strKey, strTemp, DesFile)
                    strTemp = CStr(SVON_logic(i))
                    strKey = "SVON_logic"
                    Ret_Code = WritePrivateProfileString(strSession, strKey, strTemp, DesFile)
                    strTemp = CStr(Limit_mode(i))
                    strKey = "Limit_mode"
                    Ret_Code = WritePrivateProfileString(strSession, strKey, strTemp, DesFile)
                Next i
            End If
        Next CardNo

        ' The second file holds the move and soft-limit settings under the same global AxisN
        ' section names as 8158.ini.
        DesFile = WinDir & "\8158MC.ini"
        ' The card filter is the same as in the first loop, so both files hold sections for the
        ' same set of axes.
        For CardNo = 0 To MAX_CARDS_PCI_8158 - 1
            If CARDS_PCI_8158_Status(CardNo) Then
                ' No Card section is written to this file. The name set here is replaced by the
                ' Axis name before the first write.
                strSession = "Card" & CStr(CardNo)
                ' The axis range follows the same global numbering. If MAX_AXES_PER_CARD_PCI_8158
                ' were 4, card 2 would write Axis8 to Axis11.
                For i = CardNo * MAX_AXES_PER_CARD_PCI_8158 + 0 To CardNo * MAX_AXES_PER_CARD_PCI_8158 + MAX_AXES_PER_CARD_PCI_8158 - 1
                    strSession = "Axis" & CStr(i)
                    strTemp = CStr(int_factor(i))
                    strKey = "int_factor"
                    Ret_Code = WritePrivateProfileString(strSession, strKey, strTemp, DesFile)
                    strTemp = CStr(Soft_Limit_enable(i))
                    strKey = "Soft_Limit_enable"
                    Ret_Code = WritePrivateProfileString(strSession, strKey, strTemp, DesFile)
                    strTemp = CStr(Soft_Limit_mode(i))
                    strKey = "Soft_Limit_mode"
                    Ret_Code = WritePrivateProfileString(strSession, strKey, strTemp, DesFile)
                    strTemp = CStr(sd_enable(i))
                    strKey = "sd_enable"
                    Ret_Code = WritePrivateProfileString(strSession, strKey, strTemp, DesFile)
                    strTemp = CStr(Speed_range(i))
                    strKey = "Speed_range"
                    Ret_Code = WritePrivateProfileString(strSession, strKey, strTemp, DesFile)
                    strTemp = CStr(Fix_speed_flag(i))
                    strKey = "Fix_speed_flag"
                    Ret_Code = WritePrivateProfileString(strSession, strKey, strTemp, DesFile)
                    strTemp = CStr(Single_axis_move_profile(i))
                    strKey = "Single_axis_move_profile"
                    Ret_Code = WritePrivateProfileString(strSession, strKey, strTemp, DesFile)
                    strTemp = CStr(Single_axis_move_mode(i))
                    strKey = "Single_axis_move_mode"
                    Ret_Code = WritePrivateProfileString(strSession, strKey, strTemp, DesFile)
                    strTemp = CStr(Single_axis_move_repeat_mode(i))
                    strKey = "Single_axis_move_repeat_mode"
                    Ret_Code = WritePrivateProfileString(strSession, strKey, strTemp, DesFile)
                    strTemp = CStr(Single_axis_move_position_abs1(i))
                    strKey = "Single_axis_move_position_abs1"
                    Ret_Code = WritePrivateProfileString(strSession, strKey, strTemp, DesFile)
                    strTemp = CStr(Single_axis_move_position_abs2(i))
                    strKey = "Single_axis_move_position_abs2"
                    Ret_Code = WritePrivateProfileString(strSession, strKey, strTemp, DesFile)
                    ' Single_axis_move_position_rel receives CDbl results from the Distance boxes.
                    ' CStr writes them using the current culture's number format.
                    strTemp = CStr(Single_axis_move_position_rel(i))
                    strKey = "Single_axis_move_position_rel"
                    Ret_Code = WritePrivateProfileString(strSession, strKey, strTemp, DesFile)
                    strTemp = CStr(Single_axis_move_speed_min(i))
                    strKey = "Single_axis_move_speed_min"
                    Ret_Code = WritePrivateProfileString(strSession, strKey, strTemp, DesFile)
                    strTemp = CStr(Single_axis_move_speed_max(i))
                    strKey = "Single_axis_move_speed_max"
                    Ret_Code = WritePrivateProfileString(strSession, strKey, strTemp, DesFile)
                    strTemp = CStr(Single_axis_move_time_acc(i))
                    strKey = "Single_axis_move_time_acc"
                    Ret_Code = WritePrivateProfileString(strSession, strKey, strTemp, DesFile)
                    strTemp = CStr(Single_axis_move_time_dec(i))
                    strKey = "Single_axis_move_time_dec"
                    Ret_Code = WritePrivateProfileString(strSession, strKey, strTemp, DesFile)
                    strTemp = CStr(Single_axis_move_s_vsacc(i))
                    strKey = "Single_axis_move_s_vsacc"
                    Ret_Code = WritePrivateProfileString(strSession, strKey, strTemp, DesFile)
                    strTemp = CStr(Single_axis_move_s_vsdec(i))
                    strKey = "Single_axis_move_s_vsdec"
                    Ret_Code = WritePrivateProfileString(strSession, strKey, strTemp, DesFile)
                    ' Single_axis_move_delay holds the Move_Delay box value multiplied by 1000.
                    ' Typing 0.5 in Move_Delay_1 stores 500, and that is written here as 500.
                    strTemp = CStr(Single_axis_move_delay(i))
                    strKey = "Single_axis_move_delay"
                    Ret_Code = WritePrivateProfileString(strSession, strKey, strTemp, DesFile)
                    strTemp = CStr(Home_mode(i))
                    strKey = "Home_mode"
                    Ret_Code = WritePrivateProfileString(strSession, strKey, strTemp, DesFile)
                Next i
            End If
        Next CardNo

        ' The cursor saved at the start is restored only when the method reaches this line.
        Cursor = MyCursor
	End Sub
	Private Sub Save_Config_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Save_Config.Click
		' bolInRWData stays True until the message box below is dismissed, not just while the
		' files are written.
		bolInRWData = True
		' The save runs on the UI thread, so the form does not respond until both files are
		' written.
		Save_Config58()
        ' The ampersand inside the quotes is literal text. The message names both files whatever
        ' values the writes returned.
        MsgBox("Save to " & WinDir & "\8158.ini & 8158MC.ini")
        bolInRWData = False
	End Sub
	
	Private Sub Close_Renamed_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Close_Renamed.Click
		' Both flags are cleared before Close so handlers fired during closing take their early
		' exit.
		bolfouraxisoperate58a = False
		DefInstance.IsLoaded = False
		' Close is called only after both flags are False, so every handler that checks
		' DefInstance.IsLoaded ignores events raised from here on.
		Close()
	End Sub
	
	Private Sub Distance1_TextChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Distance1.TextChanged
		' Handlers do nothing unless DefInstance.IsLoaded is True. Close_Renamed_Click sets
		' it to False, so events raised while the form closes are ignored.
		If DefInstance.IsLoaded = False Then
			Exit Sub
		End If
		' If CDbl fails, for example on a number too large for Double, the stored value is left
		' unchanged and only the message is shown.
		On Error GoTo L0
		' para_flag is 1 while Next_Card_1_Click or Next_Axis_1_Click switches axis and
		' DisplayData refills the boxes. Skipping here stops those refills from being written back
		' into the arrays while the axis numbers are changing.
		If para_flag = 1 Then Exit Sub
		' IsNumeric runs on every keystroke. Partial text such as a lone minus sign is not
		' numeric, so it is replaced at once by the stored value.
		If IsNumeric(Distance1.Text) = True Then
			' Panel 1 always edits the axis in intChoiceAxisNo1. Switching axes must update that
			' variable before any text change is accepted.
			Single_axis_move_position_rel(intChoiceAxisNo1) = CDbl(Distance1.Text)
		Else
			' Non-numeric text, including an empty box, is replaced with the stored value. That
			' assignment raises TextChanged again, and the now-numeric text writes back the same
			' value.
			Distance1.Text = CStr(Single_axis_move_position_rel(intChoiceAxisNo1))
		End If
		Exit Sub
L0:
		MsgBox("Float Number required ")
	End Sub
	
	''' <summary>
	''' Mirrors Distance1_TextChanged for panel 2, reading and writing the element chosen by
	''' intChoiceAxisNo2. The same para_flag and IsLoaded guards apply.
	''' </summary>
	Private Sub Distance2_TextChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Distance2.TextChanged
		If DefInstance.IsLoaded = False Then
			Exit Sub
		End If
		On Error GoTo L0
		If para_flag = 1 Then Exit Sub
		If IsNumeric(Distance2.Text) = True Then
			Single_axis_move_position_rel(intChoiceAxisNo2) = CDbl(Distance2.Text)
		Else
			Distance2.Text = CStr(Single_axis_move_position_rel(intChoiceAxisNo2))
		End If
		Exit Sub
L0:
		MsgBox("Float Number required ")
	End Sub
	
	''' <summary>
	''' The Y axis is always symmetric about zero. A DChartMax of -300 or 300 both give a range of
	''' -300 to 300. Old plots are cleared first so they are not drawn against the new scale.
	''' </summary>
	Private Sub DChartMaxMin(ByVal DChartMax As Double)
		DChart1.ClearPlots()
		' Fix_speed_flag is read from Operate58a for intChoiceAxisNo, the shared axis index, not
		' from panel 1's or panel 2's own index.
		If (Operate58a.Fix_speed_flag(intChoiceAxisNo) = 0) Then
			DChart1.YAxis.Maximum = CObj(Math.Abs(DChartMax))
			DChart1.YAxis.Minimum = CObj(-1 * Math.Abs(DChartMax))
		Else
			DChart1.YAxis.Maximum = CObj(Math.Abs(DChartMax))
			DChart1.YAxis.Minimum = CObj(-1 * Math.Abs(DChartMax))
		End If
	End Sub
	
	''' <summary>
	''' Returns Nothing for Nothing. Otherwise Array.Clone makes a shallow copy, so element objects
	''' are shared with src.
	''' </summary>
	Shared Function CopyArray(ByVal src As System.Array) As System.Array
		If src Is Nothing Then
			CopyArray = Nothing
		Else
			CopyArray = CType(src.Clone, System.Array)
		End If
	End Function
	
	''' <summary>
	''' Makes the same ClearPlots call that DChartMaxMin makes, but does not change the Y axis
	''' range.
	''' </summary>
	Private Sub btnClearPlots_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles btnClearPlots.Click
		DChart1.ClearPlots()
	End Sub
	
	''' <summary>
	''' The box shows the stored delay divided by 1000, and an edit stores the typed value
	''' multiplied by 1000. Entering 2 stores 2000, and a non-numeric entry restores 2000 / 1000 =
	''' 2.
	''' </summary>
	Private Sub Move_Delay_1_TextChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Move_Delay_1.TextChanged
		If DefInstance.IsLoaded = False Then
			Exit Sub
		End If
		On Error GoTo L0
		If para_flag = 1 Then Exit Sub
		If IsNumeric(Move_Delay_1.Text) = True Then
			Single_axis_move_delay(intChoiceAxisNo1) = CDbl(Move_Delay_1.Text) * 1000
		Else
			' Writing the text raises TextChanged again. The restored text is numeric, so that
			' second call stores the same value times 1000.
			Move_Delay_1.Text = CStr(Single_axis_move_delay(intChoiceAxisNo1) / 1000)
		End If
		Exit Sub
L0:
		MsgBox("Float Number required ")
	End Sub
	
	''' <summary>
	''' Panel 2 version of Move_Delay_1_TextChanged, using intChoiceAxisNo2 and the same 1000
	''' factor.
	''' </summary>
	Private Sub Move_Delay_2_TextChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Move_Delay_2.TextChanged
		If DefInstance.IsLoaded = False Then
			Exit Sub
		End If
		On Error GoTo L0
		If para_flag = 1 Then Exit Sub
		If IsNumeric(Move_Delay_2.Text) = True Then
			Single_axis_move_delay(intChoiceAxisNo2) = CDbl(Move_Delay_2.Text) * 1000
		Else
			Move_Delay_2.Text = CStr(Single_axis_move_delay(intChoiceAxisNo2) / 1000)
		End If
		Exit Sub
L0:
		MsgBox("Float Number required ")
	End Sub
	
	''' <summary>
	''' The profile radio handlers check DefInstance.IsLoaded but not para_flag. A Checked change
	''' made while para_flag is 1 is still stored for the axis currently in intChoiceAxisNo1.
	''' </summary>
	Private Sub Vel_T_Curve_1_CheckedChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Vel_T_Curve_1.CheckedChanged
		If DefInstance.IsLoaded = False Then
			Exit Sub
		End If
		' CheckedChanged fires on both the button being checked and the one being unchecked.
		' Acting only when Checked means the profile is set once per switch. Option Strict Off
		' allows the late-bound Checked call on eventSender.
		If eventSender.Checked Then
			' Profile 0 selects the T-curve, and the S-curve acceleration and deceleration fields
			' are disabled because they do not apply.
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
	''' Panel 2 T-curve handler. It stores profile 0 for intChoiceAxisNo2 and disables panel 2's
	''' S-curve fields.
	''' </summary>
	Private Sub Vel_T_Curve_2_CheckedChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Vel_T_Curve_2.CheckedChanged
		If DefInstance.IsLoaded = False Then
			Exit Sub
		End If
		If eventSender.Checked Then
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
	''' The S-curve button pairs with Vel_T_Curve_1. Whichever of the two becomes checked writes its
	''' own profile number, and the later write wins.
	''' </summary>
	Private Sub Vel_S_Curve_1_CheckedChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Vel_S_Curve_1.CheckedChanged
		If DefInstance.IsLoaded = False Then
			Exit Sub
		End If
		If eventSender.Checked Then
			' Profile 1 selects the S-curve, and its acceleration and deceleration fields are
			' enabled.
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
	''' Panel 2 S-curve handler. It stores profile 1 for intChoiceAxisNo2 and enables panel 2's
	''' S-curve fields.
	''' </summary>
	Private Sub Vel_S_Curve_2_CheckedChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Vel_S_Curve_2.CheckedChanged
		If DefInstance.IsLoaded = False Then
			Exit Sub
		End If
		If eventSender.Checked Then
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
	
	Private Sub cbo_Operation_Mode_SelectedIndexChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs)
	End Sub
	
	''' <summary>
	''' Moves panel 1 to another card while avoiding the card/axis pairs held by slots 2, 3 and 4,
	''' then refreshes the display.
	''' </summary>
	Private Sub Next_Card_1_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Next_Card_1.Click
		If DefInstance.IsLoaded = False Then
			Exit Sub
		End If

		Dim Cards_No As Integer
		' Set before any change, and cleared only after DisplayData, so TextChanged handlers skip
		' every update made during the switch.
		para_flag = 1
		' The collision checks and the copy back to slot 1 read intChoiceCardNo and
		' intChoiceAxisNo after each NextChoiceCardNo call, so panel 1's pair is loaded into them
		' first. These shared values stay set afterwards. Save_Config58 later reads the versions
		' for intChoiceCardNo, the card last chosen here.
		intChoiceCardNo = intChoiceCardNo1
		intChoiceAxisNo = intChoiceAxisNo1
		NextChoiceCardNo(CARDS_PCI_8158_Status)
		' Each of the three passes advances the choice at most once, and only when the card/axis
		' pair equals the one held by slot 2, 3 or 4. So up to three collisions with the other
		' slots can be stepped over.
		For Cards_No = 0 To 2
			' Example: slot 2 holds card 1 axis 0, and the first step lands on card 1 axis 0. Pass
			' one steps again, and passes two and three check the new pair against all three
			' slots.
			If intChoiceCardNo2 = intChoiceCardNo And intChoiceAxisNo2 = intChoiceAxisNo Then
				NextChoiceCardNo(CARDS_PCI_8158_Status)
			ElseIf intChoiceCardNo3 = intChoiceCardNo And intChoiceAxisNo3 = intChoiceAxisNo Then 
				NextChoiceCardNo(CARDS_PCI_8158_Status)
			ElseIf intChoiceCardNo4 = intChoiceCardNo And intChoiceAxisNo4 = intChoiceAxisNo Then 
				NextChoiceCardNo(CARDS_PCI_8158_Status)
			End If
		Next Cards_No
		' Only the pair left after the skip passes becomes slot 1's selection.
		intChoiceCardNo1 = intChoiceCardNo
		intChoiceAxisNo1 = intChoiceAxisNo
		' DisplayData runs while para_flag is still 1, so the text it loads into the boxes is not
		' written back into the arrays.
		DisplayData()
		para_flag = 0
	End Sub
	
	Private Sub Next_Axis_1_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Next_Axis_1.Click
		If DefInstance.IsLoaded = False Then
			Exit Sub
		End If

		Dim Cards_No As Integer
		para_flag = 1
		' The panel 1 pair is loaded into the shared variables for the same reason as in
		' Next_Card_1_Click.
		intChoiceCardNo = intChoiceCardNo1
		intChoiceAxisNo = intChoiceAxisNo1
		' This works the same as Next_Card_1_Click but steps the axis instead of the card,
		' skipping pairs held by slots 2 to 4.
		NextCoiceAxisNo(CARDS_PCI_8158_Status)
		For Cards_No = 0 To 2
			If intChoiceCardNo2 = intChoiceCardNo And intChoiceAxisNo2 = intChoiceAxisNo Then
				NextCoiceAxisNo(CARDS_PCI_8158_Status)
			ElseIf intChoiceCardNo3 = intChoiceCardNo And intChoiceAxisNo3 = intChoiceAxisNo Then 
				NextCoiceAxisNo(CARDS_PCI_8158_Status)
			ElseIf intChoiceCardNo4 = intChoiceCardNo And intChoiceAxisNo4 = intChoiceAxisNo Then 
				NextCoiceAxisNo(CARDS_PCI_8158_Status)
			End If
		Next Cards_No
		intChoiceCardNo1 = intChoiceCardNo
		intChoiceAxisNo1 = intChoiceAxisNo
		' para_flag is cleared only after DisplayData, as in the card switch.
		DisplayData()
		para_flag = 0
	End Sub
	
	Private Sub Start_Velocity_1_MouseDown(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.MouseEventArgs) Handles Start_Velocity_1.MouseDown
		' MouseButtons keeps its button flags in the upper bits, with Left at &H100000, Right at
		' &H200000 and Middle at &H400000. Integer division by &H100000 turns these into 1, 2 and
		' 4, so Button = 2 below means the right button. The same test is repeated in every
		' MouseDown handler in this form.
		Dim Button As Short = eventArgs.Button \ &H100000
		If DefInstance.IsLoaded = False Then
			Exit Sub
		End If
		If Button = 2 Then
			' Each MouseDown handler passes its own control's name as a literal. Renaming a
			' control therefore needs this string changed to match.
			frmhelp_txt("Start_Velocity_1")
		End If
	End Sub
	
	Private Sub Maximum_Velocity_1_MouseDown(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.MouseEventArgs) Handles Maximum_Velocity_1.MouseDown
		Dim Button As Short = eventArgs.Button \ &H100000
		If DefInstance.IsLoaded = False Then
			Exit Sub
		End If
		If Button = 2 Then
			frmhelp_txt("Maximum_Velocity_1")
		End If
	End Sub
	
	''' <summary>
	''' Right-click help for the delay box. Its TextChanged handler works separately and is not
	''' affected.
	''' </summary>
	Private Sub Move_Delay_1_MouseDown(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.MouseEventArgs) Handles Move_Delay_1.MouseDown
		Dim Button As Short = eventArgs.Button \ &H100000
		If DefInstance.IsLoaded = False Then
			Exit Sub
		End If
		If Button = 2 Then
			frmhelp_txt("Move_Delay_1")
		End If
	End Sub
	
	Private Sub T_Acceleration_1_MouseDown(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.MouseEventArgs) Handles T_Acceleration_1.MouseDown
		Dim Button As Short = eventArgs.Button \ &H100000
		If DefInstance.IsLoaded = False Then
			Exit Sub
		End If
		If Button = 2 Then
			frmhelp_txt("T_Acceleration_1")
		End If
	End Sub
	
	Private Sub T_Deceleration_1_MouseDown(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.MouseEventArgs) Handles T_Deceleration_1.MouseDown
		Dim Button As Short = eventArgs.Button \ &H100000
		If DefInstance.IsLoaded = False Then
			Exit Sub
		End If
		If Button = 2 Then
			frmhelp_txt("T_Deceleration_1")
		End If
	End Sub
	
	Private Sub S_Acceleration_1_MouseDown(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.MouseEventArgs) Handles S_Acceleration_1.MouseDown
		Dim Button As Short = eventArgs.Button \ &H100000
		If DefInstance.IsLoaded = False Then
			Exit Sub
		End If
		If Button = 2 Then
			frmhelp_txt("S_Acceleration_1")
		End If
	End Sub
	
	Private Sub S_Deceleration_1_MouseDown(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.MouseEventArgs) Handles S_Deceleration_1.MouseDown
		Dim Button As Short = eventArgs.Button \ &H100000
		If DefInstance.IsLoaded = False Then
			Exit Sub
		End If
		If Button = 2 Then
			frmhelp_txt("S_Deceleration_1")
		End If
	End Sub
	
	''' <summary>
	''' Right-click help for panel 1's distance box. It uses the same button test as the other
	''' MouseDown handlers.
	''' </summary>
	Private Sub Distance1_MouseDown(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.MouseEventArgs) Handles Distance1.MouseDown
		Dim Button As Short = eventArgs.Button \ &H100000
		If DefInstance.IsLoaded = False Then
			Exit Sub
		End If
		If Button = 2 Then
			frmhelp_txt("Distance1")
		End If
	End Sub
	
	''' <summary>
	''' A right click here only opens help. Next_Card_1_Click, which runs on a normal click, is a
	''' separate handler.
	''' </summary>
	Private Sub Next_Card_1_MouseDown(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.MouseEventArgs) Handles Next_Card_1.MouseDown
		Dim Button As Short = eventArgs.Button \ &H100000
		If DefInstance.IsLoaded = False Then
			Exit Sub
		End If
		If Button = 2 Then
			frmhelp_txt("Next_Card_1")
		End If
	End Sub
	
	Private Sub Next_Axis_1_MouseDown(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.MouseEventArgs) Handles Next_Axis_1.MouseDown
		Dim Button As Short = eventArgs.Button \ &H100000
		If DefInstance.IsLoaded = False Then
			Exit Sub
		End If
		If Button = 2 Then
			frmhelp_txt("Next_Axis_1")
		End If
	End Sub
	
	Private Sub Repeat_Mode_OFF_1_MouseDown(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.MouseEventArgs) Handles Repeat_Mode_OFF_1.MouseDown
		Dim Button As Short = eventArgs.Button \ &H100000
		If DefInstance.IsLoaded = False Then
			Exit Sub
		End If
		If Button = 2 Then
			frmhelp_txt("Repeat_Mode_OFF_1")
		End If
	End Sub
	
	Private Sub Repeat_Mode_ON_1_MouseDown(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.MouseEventArgs) Handles Repeat_Mode_ON_1.MouseDown
		Dim Button As Short = eventArgs.Button \ &H100000
		If DefInstance.IsLoaded = False Then
			Exit Sub
		End If
		If Button = 2 Then
			frmhelp_txt("Repeat_Mode_ON_1")
		End If
	End Sub
	
	''' <summary>
	''' Right-click help for the T-curve radio button. The profile itself is stored by
	''' Vel_T_Curve_1_CheckedChanged.
	''' </summary>
	Private Sub Vel_T_Curve_1_MouseDown(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.MouseEventArgs) Handles Vel_T_Curve_1.MouseDown
		Dim Button As Short = eventArgs.Button \ &H100000
		If DefInstance.IsLoaded = False Then
			Exit Sub
		End If
		If Button = 2 Then
			frmhelp_txt("Vel_T_Curve_1")
		End If
	End Sub
	
	Private Sub Vel_S_Curve_1_MouseDown(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.MouseEventArgs) Handles Vel_S_Curve_1.MouseDown
		Dim Button As Short = eventArgs.Button \ &H100000
		If DefInstance.IsLoaded = False Then
			Exit Sub
		End If
		If Button = 2 Then
			frmhelp_txt("Vel_S_Curve_1")
		End If
	End Sub
	
	''' <summary>
	''' The panel 2 help handlers follow the same pattern, with control names ending in _2.
	''' </summary>
	Private Sub Start_Velocity_2_MouseDown(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.MouseEventArgs) Handles Start_Velocity_2.MouseDown
		Dim Button As Short = eventArgs.Button \ &H100000
		If DefInstance.IsLoaded = False Then
			Exit Sub
		End If
		If Button = 2 Then
			frmhelp_txt("Start_Velocity_2")
		End If
	End Sub
	
	Private Sub Maximum_Velocity_2_MouseDown(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.MouseEventArgs) Handles Maximum_Velocity_2.MouseDown
		Dim Button As Short = eventArgs.Button \ &H100000
		If DefInstance.IsLoaded = False Then
			Exit Sub
		End If
		If Button = 2 Then
			frmhelp_txt("Maximum_Velocity_2")
		End If
	End Sub
	
	Private Sub Move_Delay_2_MouseDown(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.MouseEventArgs) Handles Move_Delay_2.MouseDown
		Dim Button As Short = eventArgs.Button \ &H100000
		If DefInstance.IsLoaded = False Then
			Exit Sub
		End If
		If Button = 2 Then
			frmhelp_txt("Move_Delay_2")
		End If
	End Sub
	
	''' <summary>
	''' Right-click help for panel 2's T acceleration box. It uses the same button test and IsLoaded
	''' guard as the rest.
	''' </summary>
	Private Sub T_Acceleration_2_MouseDown(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.MouseEventArgs) Handles T_Acceleration_2.MouseDown
		Dim Button As Short = eventArgs.Button \ &H100000
		If DefInstance.IsLoaded = False Then
			Exit Sub
		End If
		If Button = 2 Then
			frmhelp_txt("T_Acceleration_2")
		End If
	End Sub
End Class
