' Edits and saves the two-axis circular-move settings for the PCI_8158 cards chosen on this form.
' The TextChanged and CheckedChanged handlers copy what the user enters into shared arrays:
' per-card arrays hold the move values and per-axis arrays hold the profile. DisplayData copies
' those arrays back into the controls. Save_Config58 writes the arrays to two INI files in WinDir
' through WritePrivateProfileString. Next_Card_Click sets para_flag to 1 while it refills the
' controls, so the TextChanged handlers do not write back during the refill. A right-click on most
' controls opens help text looked up by the control's name.
Option Strict Off
Option Explicit On
Partial Friend Class TwoDMotion58
	Inherits System.Windows.Forms.Form
	''' <summary>
	''' Writes the whole configuration to two INI files. The first file gets a System section, then
	''' one CardN section for each card whose CARDS_PCI_8158_Status flag is True, then AxisJ
	''' sections for that card's two axes. The second file gets the circular-move values per card
	''' and further per-axis values. Cards whose status is False are skipped, so any sections they
	''' already have in the file are left as they were. The Rtn results are assigned but never
	''' checked.
	''' </summary>
	Public Sub Save_Config58()
		Dim DllVer_integer, DriverVer_integer, j, CardNo As Integer
		Dim FirmwareVer_integer As Integer
		Dim sec, sKey, sValue As String
		Dim Rtn As Long
		Dim OldCursor As System.Windows.Forms.Cursor
		
		' The cursor is saved here so the last line can restore it after the file writes finish.
		OldCursor = Me.Cursor
		Me.Cursor = System.Windows.Forms.Cursors.WaitCursor
		
		' DesFile is set here to the first file and set again further down to the second file, so
		' every write between those two points goes to 8158.ini. WritePrivateProfileString creates
		' the file, section or key if it is missing and replaces the value of a key that already
		' exists.
		DesFile = WinDir & "\8158.ini"
		' DriverVer_integer and DllVer_integer receive the values written below as DRVIER_Ver and
		' DLL_Ver.
		PCI_8158.B_8158_get_version(intChoiceCardNo, FirmwareVer_integer, DriverVer_integer, DllVer_integer)
		
		
		sec = "System"
		sKey = "MOTIONCREATOR_Ver"
		' MOTIONCREATOR_Ver is passed as it is, with no CStr conversion.
		Rtn = WritePrivateProfileString(sec, sKey, MOTIONCREATOR_Ver, DesFile)
		sValue = CStr(DriverVer_integer)
		sKey = "DRVIER_Ver"
		Rtn = WritePrivateProfileString(sec, sKey, sValue, DesFile)
		sValue = CStr(DllVer_integer)
		sKey = "DLL_Ver"
		Rtn = WritePrivateProfileString(sec, sKey, sValue, DesFile)
		
		' Card slots run from 0 to MAX_CARDS_PCI_8158 - 1. The version call inside the loop reuses
		' the same variables, overwriting the values read for the System section.
		For CardNo = 0 To MAX_CARDS_PCI_8158 - 1 Step 1
			If CARDS_PCI_8158_Status(CardNo) = True Then
				sec = "Card" & CStr(CardNo)
				PCI_8158.B_8158_get_version(CardNo, FirmwareVer_integer, DriverVer_integer, DllVer_integer)
				sValue = CStr(FirmwareVer_integer)
				sKey = "FIRMWARE_Ver"
				Rtn = WritePrivateProfileString(sec, sKey, sValue, DesFile)
				' Only two axis sections are written per card, and axis numbers step by 8 per
				' card: card 0 writes Axis0 and Axis1, and card 2 writes Axis16 and Axis17.
				For j = 8 * CardNo To 8 * CardNo + 1
					sec = "Axis" & CStr(j)
					' CStr formats numbers using the current culture, so a fractional value may be
					' written with a comma as the decimal separator on some systems.
					sValue = CStr(alm_logic(j))
					sKey = "ALM_logic"
					Rtn = WritePrivateProfileString(sec, sKey, sValue, DesFile)
					sValue = CStr(alm_mode(j))
					sKey = "ALM_Mode"
					Rtn = WritePrivateProfileString(sec, sKey, sValue, DesFile)
					sValue = CStr(inp_enable(j))
					sKey = "INP_Enable"
					Rtn = WritePrivateProfileString(sec, sKey, sValue, DesFile)
					sValue = CStr(inp_logic(j))
					sKey = "INP_Logic"
					Rtn = WritePrivateProfileString(sec, sKey, sValue, DesFile)
					sValue = CStr(LIMIT_Logic(j))
					sKey = "LIMIT_Logic"
					Rtn = WritePrivateProfileString(sec, sKey, sValue, DesFile)
					sValue = CStr(pcs_logic(j))
					sKey = "PCS_Logic"
					Rtn = WritePrivateProfileString(sec, sKey, sValue, DesFile)
					sValue = CStr(ltc_logic(j))
					sKey = "LTC_Logic"
					Rtn = WritePrivateProfileString(sec, sKey, sValue, DesFile)
					sValue = CStr(erc_logic(j))
					sKey = "ERC_Logic"
					Rtn = WritePrivateProfileString(sec, sKey, sValue, DesFile)
					sValue = CStr(ERC_Pulse_Width(j))
					sKey = "ERC_Pulse_Width"
					Rtn = WritePrivateProfileString(sec, sKey, sValue, DesFile)
					sValue = CStr(erc_mode(j))
					sKey = "ERC_Mode"
					Rtn = WritePrivateProfileString(sec, sKey, sValue, DesFile)
                    sValue = CStr(PLS_Iptmode(j))
                    sKey = "PLS_Iptmode"
                    Rtn = WritePrivateProfileString(sec, sKey, sValue, DesFile)
					sValue = CStr(PLS_logic(j))
					sKey = "PLS_logic"
					Rtn = WritePrivateProfileString(sec, sKey, sValue, DesFile)
					sValue = CStr(PLS_outmode(j))
					sKey = "PLS_outmode"
					Rtn = WritePrivateProfileString(sec, sKey, sValue, DesFile)
					sValue = CStr(move_ratio(j))
					sKey = "Move_Ratio"
					Rtn = WritePrivateProfileString(sec, sKey, sValue, DesFile)
					sValue = CStr(ltc_src(j))
					sKey = "LTC_Src"
					Rtn = WritePrivateProfileString(sec, sKey, sValue, DesFile)
					sValue = CStr(Feedback_Src(j))
					sKey = "Feedback_Src"
					Rtn = WritePrivateProfileString(sec, sKey, sValue, DesFile)
					' Home_mode is also written to the second file under the same key name, so
					' both files hold the same value.
					sValue = CStr(Home_mode(j))
					sKey = "Home_mode"
					Rtn = WritePrivateProfileString(sec, sKey, sValue, DesFile)
					sValue = CStr(org_logic(j))
					sKey = "ORG_Logic"
					Rtn = WritePrivateProfileString(sec, sKey, sValue, DesFile)
					sValue = CStr(ez_logic(j))
					sKey = "EZ_Logic"
					Rtn = WritePrivateProfileString(sec, sKey, sValue, DesFile)
					sValue = CStr(ez_count(j))
					sKey = "EZ_Count"
					Rtn = WritePrivateProfileString(sec, sKey, sValue, DesFile)
					sValue = CStr(ERC_Out(j))
					sKey = "ERC_Out"
					Rtn = WritePrivateProfileString(sec, sKey, sValue, DesFile)
					sValue = CStr(PLUS_Limit(j))
					sKey = "PLUS_Limit"
					Rtn = WritePrivateProfileString(sec, sKey, sValue, DesFile)
					sValue = CStr(NEG_Limit(j))
					sKey = "NEG_Limit"
					Rtn = WritePrivateProfileString(sec, sKey, sValue, DesFile)
					sValue = CStr(FA_Speed(j))
					sKey = "FA_Speed"
					Rtn = WritePrivateProfileString(sec, sKey, sValue, DesFile)
					sValue = CStr(sd_mode(j))
					sKey = "SD_Mode"
					Rtn = WritePrivateProfileString(sec, sKey, sValue, DesFile)
                    sValue = CStr(sd_logic(j))
                    sKey = "SD_Logic"
                    Rtn = WritePrivateProfileString(sec, sKey, sValue, DesFile)
                    sValue = CStr(sd_latch(j))
                    sKey = "SD_Latch"
                    Rtn = WritePrivateProfileString(sec, sKey, sValue, DesFile)
					sValue = CStr(SVON_logic(j))
					sKey = "SVON_logic"
					Rtn = WritePrivateProfileString(sec, sKey, sValue, DesFile)
					sValue = CStr(Limit_mode(j))
					sKey = "Limit_mode"
					Rtn = WritePrivateProfileString(sec, sKey, sValue, DesFile)
				Next 
			End If
        Next CardNo
		' The second file holds the circular-move values, indexed by card number, and the extra
		' per-axis values.
		DesFile = WinDir & "\8158MC.ini"
		For CardNo = 0 To MAX_CARDS_PCI_8158 - 1 Step 1
			If CARDS_PCI_8158_Status(CardNo) = True Then
				sec = "Card" & CStr(CardNo)
                ' The arrays are indexed by CardNo here. The TextChanged handlers store end_pos1
                ' and center_pos1 at intChoiceCardNo1 and the ...pos2 values at intChoiceCardNo2,
                ' so a value is saved under the card index it was stored at.
                sValue = CStr(Two_axis_circular_move_end_pos1(CardNo))
				sKey = "Two_axis_circular_move_end_pos1"
				Rtn = WritePrivateProfileString(sec, sKey, sValue, DesFile)
                sValue = CStr(Two_axis_circular_move_end_pos2(CardNo))
				sKey = "Two_axis_circular_move_end_pos2"
				Rtn = WritePrivateProfileString(sec, sKey, sValue, DesFile)
				sValue = CStr(Two_axis_circular_move_center_pos1(CardNo))
				sKey = "Two_axis_circular_move_center_pos1"
				Rtn = WritePrivateProfileString(sec, sKey, sValue, DesFile)
				sValue = CStr(Two_axis_circular_move_center_pos2(CardNo))
				sKey = "Two_axis_circular_move_center_pos2"
				Rtn = WritePrivateProfileString(sec, sKey, sValue, DesFile)
                sValue = CStr(Two_axis_circular_move_speed_min(CardNo))
				sKey = "Two_axis_circular_move_speed_min"
				Rtn = WritePrivateProfileString(sec, sKey, sValue, DesFile)
                sValue = CStr(Two_axis_circular_move_speed_max(CardNo))
				sKey = "Two_axis_circular_move_speed_max"
				Rtn = WritePrivateProfileString(sec, sKey, sValue, DesFile)
                sValue = CStr(Two_axis_circular_move_time_acc(CardNo))
				sKey = "Two_axis_circular_move_time_acc"
				Rtn = WritePrivateProfileString(sec, sKey, sValue, DesFile)
                sValue = CStr(Two_axis_circular_move_time_dec(CardNo))
                sKey = "Two_axis_circular_move_time_dec"
                Rtn = WritePrivateProfileString(sec, sKey, sValue, DesFile)
                sValue = CStr(Two_axis_circular_move_s_vsacc(CardNo))
                sKey = "Two_axis_circular_move_s_vsacc"
                Rtn = WritePrivateProfileString(sec, sKey, sValue, DesFile)
                sValue = CStr(Two_axis_circular_move_s_vsdec(CardNo))
                sKey = "Two_axis_circular_move_s_vsdec"
                Rtn = WritePrivateProfileString(sec, sKey, sValue, DesFile)
				' Uses the same two-axes-per-card numbering as the first file, so each AxisJ
				' section name matches between the two files.
				For j = 8 * CardNo To 8 * CardNo + 1
					sec = "Axis" & CStr(j)
					sValue = CStr(int_factor(j))
					sKey = "int_factor"
					Rtn = WritePrivateProfileString(sec, sKey, sValue, DesFile)
					sValue = CStr(Soft_Limit_enable(j))
					sKey = "Soft_Limit_enable"
					Rtn = WritePrivateProfileString(sec, sKey, sValue, DesFile)
					sValue = CStr(Soft_Limit_mode(j))
					sKey = "Soft_Limit_mode"
					Rtn = WritePrivateProfileString(sec, sKey, sValue, DesFile)
					sValue = CStr(sd_enable(j))
					sKey = "sd_enable"
					Rtn = WritePrivateProfileString(sec, sKey, sValue, DesFile)
                    sValue = CStr(Speed_range(j))
                    sKey = "Speed_range"
                    Rtn = WritePrivateProfileString(sec, sKey, sValue, DesFile)
                    sValue = CStr(Single_axis_move_profile(j))
                    sKey = "Single_axis_move_profile"
                    Rtn = WritePrivateProfileString(sec, sKey, sValue, DesFile)
                    sValue = CStr(Home_mode(j))
                    sKey = "Home_mode"
                    Rtn = WritePrivateProfileString(sec, sKey, sValue, DesFile)
				Next 
			End If
		Next CardNo
		' Restores the cursor saved at the start, after both files have been written.
		Me.Cursor = OldCursor
	End Sub
	''' <summary>
	''' Runs on every change to the text, including each keystroke. Numeric text is stored in the
	''' card's end_pos1 entry. Any other text is replaced with the last stored value. For example,
	''' typing "12a" over a stored 12 puts "12" back. Clearing the box or typing a lone "-" also
	''' reverts it, because IsNumeric returns False for both.
	''' </summary>
	Private Sub Distance1_TextChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Distance1.TextChanged
        Dim Distance1_Text As String
        ' The handler acts only while DefInstance.IsLoaded is True.
        If Not DefInstance.IsLoaded Then Exit Sub
		' Any runtime error from here on, such as a card index outside the array, jumps to the
		' message box instead of propagating.
		On Error GoTo Err_Renamed
		' para_flag is 1 while Next_Card_Click refills the controls, so the refill does not write
		' back into the arrays.
		If para_flag = 1 Then Exit Sub
		Distance1_Text = Distance1.Text
		If IsNumeric(Distance1_Text) Then
			Two_axis_circular_move_end_pos1(intChoiceCardNo1) = CDbl(Distance1_Text)
            
		Else
			' Setting Text raises TextChanged again. The restored text is numeric, so the nested
			' call stores the same value and returns.
			Distance1.Text = CStr(Two_axis_circular_move_end_pos1(intChoiceCardNo1))
			Exit Sub
		End If
		Exit Sub
Err_Renamed: 
		MsgBox("Float Number required ")
	End Sub
	''' <summary>
	''' Uses intChoiceCardNo2, unlike Distance1, which uses intChoiceCardNo1. Next_Card_Click sets
	''' both to the same card, so both values land on the same card index.
	''' </summary>
	Private Sub Distance2_TextChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Distance2.TextChanged
        Dim Distance2_Text As String
        If Not DefInstance.IsLoaded Then Exit Sub
		On Error GoTo Err_Renamed
		If para_flag = 1 Then Exit Sub
		Distance2_Text = Distance2.Text
		If IsNumeric(Distance2_Text) Then
            Two_axis_circular_move_end_pos2(intChoiceCardNo2) = CDbl(Distance2_Text)
			
		Else
            Distance2.Text = CStr(Two_axis_circular_move_end_pos2(intChoiceCardNo2))
			Exit Sub
		End If
		Exit Sub
Err_Renamed: 
		MsgBox("Float Number required ")
	End Sub
	''' <summary>
	''' Uses the same store-or-revert pattern as Distance1, writing the center X value at
	''' intChoiceCardNo1.
	''' </summary>
	Private Sub Pos_Center_X_TextChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Pos_Center_X.TextChanged
        Dim Pos_Center_X_Text As String
        If Not DefInstance.IsLoaded Then Exit Sub
		On Error GoTo Err_Renamed
		If para_flag = 1 Then Exit Sub
		Pos_Center_X_Text = Pos_Center_X.Text
		If IsNumeric(Pos_Center_X_Text) Then
            Two_axis_circular_move_center_pos1(intChoiceCardNo1) = CDbl(Pos_Center_X_Text)
			
		Else
			Pos_Center_X.Text = CStr(Two_axis_circular_move_center_pos1(intChoiceCardNo1))
			Exit Sub
		End If
		Exit Sub
Err_Renamed: 
		MsgBox("Float Number required ")
	End Sub
	''' <summary>
	''' Writes the center Y value at intChoiceCardNo2, the same card index that Distance2 uses.
	''' </summary>
	Private Sub Pos_Center_Y_TextChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Pos_Center_Y.TextChanged
        Dim Pos_Center_Y_Text As String
        If Not DefInstance.IsLoaded Then Exit Sub
		On Error GoTo Err_Renamed
		If para_flag = 1 Then Exit Sub
		Pos_Center_Y_Text = Pos_Center_Y.Text
		If IsNumeric(Pos_Center_Y_Text) Then
            Two_axis_circular_move_center_pos2(intChoiceCardNo2) = CDbl(Pos_Center_Y_Text)
			
		Else
            Pos_Center_Y.Text = CStr(Two_axis_circular_move_center_pos2(intChoiceCardNo2))
			Exit Sub
		End If
		Exit Sub
Err_Renamed: 
		MsgBox("Float Number required ")
	End Sub
	''' <summary>
	''' Stores the deceleration time for the X card, using the same revert-on-non-numeric rule.
	''' </summary>
	Private Sub T_Tdec_TextChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles T_Tdec.TextChanged
        Dim T_Tdec_Text As String
        If Not DefInstance.IsLoaded Then Exit Sub
		On Error GoTo Err_Renamed
		If para_flag = 1 Then Exit Sub
		T_Tdec_Text = T_Tdec.Text
		If IsNumeric(T_Tdec_Text) Then
            Two_axis_circular_move_time_dec(intChoiceCardNo1) = CDbl(T_Tdec_Text)
			
		Else
            T_Tdec.Text = CStr(Two_axis_circular_move_time_dec(intChoiceCardNo1))
			Exit Sub
		End If
		Exit Sub
Err_Renamed: 
		MsgBox("Float Number required ")
	End Sub
	''' <summary>
	''' Stores the S-curve acceleration value. The box is disabled while the T-curve profile is
	''' selected, so it only takes input under the S-curve profile.
	''' </summary>
	Private Sub S_Sacc_TextChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles S_Sacc.TextChanged
        Dim S_Sacc_Text As String
        If Not DefInstance.IsLoaded Then Exit Sub
		On Error GoTo Err_Renamed
		If para_flag = 1 Then Exit Sub
		S_Sacc_Text = S_Sacc.Text
		If IsNumeric(S_Sacc_Text) Then
            Two_axis_circular_move_s_vsacc(intChoiceCardNo1) = CDbl(S_Sacc_Text)
			
		Else
            S_Sacc.Text = CStr(Two_axis_circular_move_s_vsacc(intChoiceCardNo1))
			Exit Sub
		End If
		Exit Sub
Err_Renamed: 
		MsgBox("Float Number required ")
	End Sub
	''' <summary>
	''' Stores the S-curve deceleration value under the same rules as S_Sacc.
	''' </summary>
	Private Sub S_Sdec_TextChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles S_Sdec.TextChanged
        Dim S_Sdec_Text As String
        If Not DefInstance.IsLoaded Then Exit Sub
		On Error GoTo Err_Renamed
		If para_flag = 1 Then Exit Sub
		S_Sdec_Text = S_Sdec.Text
		If IsNumeric(S_Sdec_Text) Then
            Two_axis_circular_move_s_vsdec(intChoiceCardNo1) = CDbl(S_Sdec_Text)
			
		Else
            S_Sdec.Text = CStr(Two_axis_circular_move_s_vsdec(intChoiceCardNo1))
			Exit Sub
		End If
		Exit Sub
Err_Renamed: 
		MsgBox("Float Number required ")
	End Sub
	
	''' <summary>
	''' CheckedChanged fires both for the radio button that loses the check and for the one that
	''' gains it, so the Checked test limits the work to the button being selected. eventSender is
	''' read late-bound, which Option Strict Off allows. Profile 0 disables the S-curve boxes.
	''' </summary>
	Private Sub Vel_T_Curve_CheckedChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Vel_T_Curve.CheckedChanged
		If Not DefInstance.IsLoaded Then Exit Sub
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
	End Sub
	
	''' <summary>
	''' Selecting the S curve sets the X axis profile to 1, which enables both S-curve boxes.
	''' </summary>
	Private Sub Vel_S_Curve_CheckedChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Vel_S_Curve.CheckedChanged
		If Not DefInstance.IsLoaded Then Exit Sub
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
	End Sub
	
	''' <summary>
	''' srtDIR is set to 0 when CW is selected and to 1 when CCW is selected, and it is shared with
	''' the code that reads it.
	''' </summary>
	Private Sub DIR_CW_CheckedChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles DIR_CW.CheckedChanged
		If Not DefInstance.IsLoaded Then Exit Sub
		If eventSender.Checked Then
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
	''' Copies the stored values into the controls. Setting Checked raises the CheckedChanged
	''' handlers, which write the profile back and set whether the S-curve boxes are enabled.
	''' Setting Text raises TextChanged, which also stores the parsed value back unless para_flag is
	''' 1. Str always uses a period as the decimal separator and adds a leading space before
	''' non-negative numbers, so 5 is shown as " 5". IsNumeric accepts that form.
	''' </summary>
	Private Sub DisplayData()
        Vel_T_Curve.Checked = Single_axis_move_profile(intChoiceAxisNo1) = 0
		Vel_S_Curve.Checked = Single_axis_move_profile(intChoiceAxisNo1) <> 0
        Distance1.text = Str(Two_axis_circular_move_end_pos1(intChoiceCardNo1))
        T_SVel.text = Str(Two_axis_circular_move_speed_min(intChoiceCardNo1))
        T_MVel.text = Str(Two_axis_circular_move_speed_max(intChoiceCardNo1))
        T_Tacc.text = Str(Two_axis_circular_move_time_acc(intChoiceCardNo1))
        T_Tdec.text = Str(Two_axis_circular_move_time_dec(intChoiceCardNo1))
        S_Sacc.text = Str(Two_axis_circular_move_s_vsacc(intChoiceCardNo1))
        S_Sdec.text = Str(Two_axis_circular_move_s_vsdec(intChoiceCardNo1))
        Distance2.text = Str(Two_axis_circular_move_end_pos2(intChoiceCardNo2))
        Pos_Center_X.text = Str(Two_axis_circular_move_center_pos1(intChoiceCardNo1))
        Pos_Center_Y.text = Str(Two_axis_circular_move_center_pos2(intChoiceCardNo2))
		' Because CStr and Str are mixed, the label reads, for example, ">> Card 0 : Axis  0 (X) ,
		' Axis  1 (Y)", with two spaces before each axis number.
		Jog_Axis_Lable.Text = ">> Card " & CStr(intChoiceCardNo1) & " : Axis " & Str(intChoiceAxisNo1) & " (X) , Axis " & Str(intChoiceAxisNo2) & " (Y)"
	End Sub
	
	''' <summary>
	''' Resets PPdataCount together with clearing the scope, so the point count and the plot start
	''' empty together.
	''' </summary>
	Private Sub btnClearPlots_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles btnClearPlots.Click
		
		PPdataCount = 0
		Scope.ClearPlots()
	End Sub
	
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
	''' Picks the next X axis and puts the Y axis on the same card at the following axis number.
	''' NextChoiceCardNo works on intChoiceCardNo and intChoiceAxisNo, so the current X choice is
	''' copied there first.
	''' </summary>
	Private Sub Next_Card_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Next_Card.Click
		If Not DefInstance.IsLoaded Then Exit Sub
		para_flag = 1
		intChoiceCardNo = intChoiceCardNo1
		intChoiceAxisNo = intChoiceAxisNo1
		NextChoiceCardNo(CARDS_PCI_8158_Status)
		' If the advance lands on the current Y axis, it is advanced once more. For example, with
		' X at card 0 axis 0 and Y at card 0 axis 1, a first result of axis 1 triggers a second
		' call.
		If (intChoiceCardNo2 = intChoiceCardNo) And (intChoiceAxisNo2 = intChoiceAxisNo) Then
			NextChoiceCardNo(CARDS_PCI_8158_Status)
		End If
		intChoiceCardNo1 = intChoiceCardNo
		intChoiceAxisNo1 = intChoiceAxisNo
		intChoiceCardNo2 = intChoiceCardNo
		' The Y axis number is always the X axis number plus one, on the same card.
		intChoiceAxisNo2 = intChoiceAxisNo + 1
		' DisplayData runs while para_flag is still 1, so the refilled text boxes do not overwrite
		' the arrays.
		DisplayData()
		' Clearing the flag here lets typing update the arrays again.
		para_flag = 0
	End Sub
	
	''' <summary>
	''' bolInRWData stays True for the whole save, including the time the confirmation box is open.
	''' </summary>
	Private Sub Save_Config_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Save_Config.Click
		bolInRWData = True
		Save_Config58()
        MsgBox("Save to " & WinDir & "\8158.ini & 8158MC.ini")
		bolInRWData = False
	End Sub
	
	
	''' <summary>
	''' Sets the command position of both chosen axes to zero. The axis numbers are converted to
	''' Short with CShort for the library call. The plot and point count are then cleared so the
	''' display matches the new positions.
	''' </summary>
	Private Sub C_Clear_Command_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles C_Clear_Command.Click
        PCI_8158.B_8158_set_command(CShort(intChoiceAxisNo1), 0)
		
		PCI_8158.B_8158_set_command(CShort(intChoiceAxisNo2), 0)
		
		PPdataCount = 0
		Scope.ClearPlots()
		
	End Sub
	
	
	''' <summary>
	''' Only a right-click opens help. frmhelp_txt receives the control's name as the lookup key,
	''' and the other MouseDown handlers below follow the same pattern.
	''' </summary>
	Private Sub Vel_T_Curve_MouseDown(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.MouseEventArgs) Handles Vel_T_Curve.MouseDown
		If Not DefInstance.IsLoaded Then Exit Sub
		If eventArgs.Button = System.Windows.Forms.MouseButtons.Right Then
            frmhelp_txt("Vel_T_Curve")
		End If
	End Sub
	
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
	''' Like XY_Enlargement_Click above, this has no Handles clause, so it runs only if the handler
	''' is attached elsewhere.
	''' </summary>
	Private Sub XY_Enlargement_MouseDown(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.MouseEventArgs)
		If Not DefInstance.IsLoaded Then Exit Sub
		If eventArgs.Button = System.Windows.Forms.MouseButtons.Right Then
			frmhelp_txt("XY_Enlargement")
		End If
	End Sub
End Class
