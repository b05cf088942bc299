' Lets the user edit motion parameters for two chosen axes of PCI-8154 cards, and saves the
' settings of every axis on each present card to two INI files in the Windows directory. Text
' boxes and option buttons write straight into shared per-axis arrays indexed by intChoiceAxisNo1
' or intChoiceAxisNo2. Save_Config54 later reads those same arrays. Control refreshes through
' DisplayData are wrapped in para_flag = 1 … 0 so the TextChanged handlers do not write the loaded
' values back. Most handlers first check DefInstance.IsLoaded, which the Close button clears
' before the form closes.
Option Strict Off
Option Explicit On

Partial Friend Class twoaxisoperate54
	Inherits System.Windows.Forms.Form
	''' <summary>
	''' Writes two INI files. 8154.ini holds version data plus the I/O and homing settings of each
	''' axis. 8154MC.ini holds the move-profile settings of each axis. Both are read from the shared
	''' per-axis arrays, and a wait cursor shows while it runs. WritePrivateProfileString creates
	''' missing sections and keys and overwrites existing ones, so saving twice leaves one copy of
	''' each key.
	''' </summary>
	Public Sub Save_Config54()
		Dim strTmp As String
		
		Dim intTmpA As Integer ' 板卡編號
		Dim intTmpB As Integer ' 驅動程式版本
		Dim intTmpC As Integer ' DLL檔案版本
		Dim intTmpD As Integer ' 板卡韌體版本
		Dim strTmp1 As String
		Dim n As Integer
		Dim lngBytes As Long
		Dim OldCursor As System.Windows.Forms.Cursor = Me.Cursor
		
		Me.Cursor = System.Windows.Forms.Cursors.WaitCursor
		
		' DesFile is shared, so it is reassigned before each file is written. Both files sit
		' directly under WinDir.
		DesFile = WinDir + "\8154.ini"
		' Version data comes from the currently chosen card. The driver and DLL versions go into
		' the single System section, while each card's firmware version is read again inside the
		' loop below.
		PCI_8154.B_8154_get_version(intChoiceCardNo, intTmpD, intTmpB, intTmpC) '取得韌體版本函式，並將資訊寫入INI 檔
		lngBytes = WritePrivateProfileString("System", "MOTIONCREATOR_Ver", MOTIONCREATOR_Ver, DesFile)
		strTmp = CStr(intTmpB)
		lngBytes = WritePrivateProfileString("System", "DRVIER_Ver", strTmp, DesFile)
		strTmp = CStr(intTmpC)
		lngBytes = WritePrivateProfileString("System", "DLL_Ver", strTmp, DesFile)
		
		' Only card slots whose status is True are written. Sections for absent cards are neither
		' written nor removed, so values from an earlier save stay in the file.
		For intTmpA = 0 To MAX_CARDS_PCI_8154 - 1
			If CARDS_PCI_8154_Status(intTmpA) Then
				strTmp1 = "Card" & CStr(intTmpA)
				' Each present card gets the firmware value read from that card.
				PCI_8154.B_8154_get_version(intTmpA, intTmpD, intTmpB, intTmpC)
				lngBytes = WritePrivateProfileString(strTmp1, "FIRMWARE_Ver", CStr(intTmpD), DesFile)
				' Each card owns four consecutive global axis numbers. For example, card 1 writes
				' sections Axis4 to Axis7, so section names stay unique across cards in one file.
				For n = 4 * intTmpA To 4 * intTmpA + 3
					strTmp = "Axis" & CStr(n)
					lngBytes = WritePrivateProfileString(strTmp, "ALM_logic", CStr(alm_logic(n)), DesFile)
					lngBytes = WritePrivateProfileString(strTmp, "ALM_Mode", CStr(alm_mode(n)), DesFile)
					lngBytes = WritePrivateProfileString(strTmp, "INP_Enable", CStr(inp_enable(n)), DesFile)
					lngBytes = WritePrivateProfileString(strTmp, "INP_Logic", CStr(inp_logic(n)), DesFile)
					lngBytes = WritePrivateProfileString(strTmp, "LIMIT_Logic", CStr(LIMIT_Logic(n)), DesFile)
					
					lngBytes = WritePrivateProfileString(strTmp, "PCS_Logic", CStr(pcs_logic(n)), DesFile)
					lngBytes = WritePrivateProfileString(strTmp, "LTC_Logic", CStr(ltc_logic(n)), DesFile)
					lngBytes = WritePrivateProfileString(strTmp, "ERC_Logic", CStr(erc_logic(n)), DesFile)
					lngBytes = WritePrivateProfileString(strTmp, "ERC_Pulse_Width", CStr(ERC_Pulse_Width(n)), DesFile)
					lngBytes = WritePrivateProfileString(strTmp, "ERC_Mode", CStr(erc_mode(n)), DesFile)
					lngBytes = WritePrivateProfileString(strTmp, "PLS_Iptmode", CStr(PLS_Iptmode(n)), DesFile)
					lngBytes = WritePrivateProfileString(strTmp, "PLS_logic", CStr(PLS_logic(n)), DesFile)
					lngBytes = WritePrivateProfileString(strTmp, "PLS_outmode", CStr(PLS_outmode(n)), DesFile)
					
					lngBytes = WritePrivateProfileString(strTmp, "Move_Ratio", CStr(move_ratio(n)), DesFile)
					lngBytes = WritePrivateProfileString(strTmp, "LTC_Src", CStr(ltc_src(n)), DesFile)
					lngBytes = WritePrivateProfileString(strTmp, "Feedback_Src", CStr(Feedback_Src(n)), DesFile)
					lngBytes = WritePrivateProfileString(strTmp, "Home_mode", CStr(Home_mode(n)), DesFile)
					lngBytes = WritePrivateProfileString(strTmp, "ORG_Logic", CStr(org_logic(n)), DesFile)
					lngBytes = WritePrivateProfileString(strTmp, "EZ_Logic", CStr(ez_logic(n)), DesFile)
					
					lngBytes = WritePrivateProfileString(strTmp, "EZ_Count", CStr(ez_count(n)), DesFile)
					lngBytes = WritePrivateProfileString(strTmp, "ERC_Out", CStr(ERC_Out(n)), DesFile)
					lngBytes = WritePrivateProfileString(strTmp, "PLUS_Limit", CStr(PLUS_Limit(n)), DesFile)
					lngBytes = WritePrivateProfileString(strTmp, "NEG_Limit", CStr(NEG_Limit(n)), DesFile)
					lngBytes = WritePrivateProfileString(strTmp, "FA_Speed", CStr(FA_Speed(n)), DesFile)
					lngBytes = WritePrivateProfileString(strTmp, "SD_Mode", CStr(sd_mode(n)), DesFile)
					lngBytes = WritePrivateProfileString(strTmp, "SD_Logic", CStr(sd_logic(n)), DesFile)
					lngBytes = WritePrivateProfileString(strTmp, "SD_Latch", CStr(sd_latch(n)), DesFile)
					lngBytes = WritePrivateProfileString(strTmp, "SVON_logic", CStr(SVON_logic(n)), DesFile)
					lngBytes = WritePrivateProfileString(strTmp, "Limit_mode", CStr(Limit_mode(n)), DesFile)
				Next n
			End If
		Next intTmpA
		' The second file uses the same card and axis numbering but stores motion-profile values.
		' Home_mode is written to both files.
		DesFile = WinDir + "\8154MC.ini"
		
		For intTmpA = 0 To MAX_CARDS_PCI_8154 - 1
			If CARDS_PCI_8154_Status(intTmpA) Then
				strTmp1 = "Card" & CStr(intTmpA)
				For n = 4 * intTmpA To 4 * intTmpA + 3
					strTmp = "Axis" & CStr(n)
					lngBytes = WritePrivateProfileString(strTmp, "int_factor", CStr(int_factor(n)), DesFile)
					lngBytes = WritePrivateProfileString(strTmp, "Soft_Limit_enable", CStr(Soft_Limit_enable(n)), DesFile)
					lngBytes = WritePrivateProfileString(strTmp, "Soft_Limit_mode", CStr(Soft_Limit_mode(n)), DesFile)
					lngBytes = WritePrivateProfileString(strTmp, "sd_enable", CStr(sd_enable(n)), DesFile)
					
					lngBytes = WritePrivateProfileString(strTmp, "Speed_range", CStr(Speed_range(n)), DesFile)
					lngBytes = WritePrivateProfileString(strTmp, "Fix_speed_flag", CStr(Fix_speed_flag(n)), DesFile)
					
					lngBytes = WritePrivateProfileString(strTmp, "Single_axis_move_profile", CStr(Single_axis_move_profile(n)), DesFile)
					lngBytes = WritePrivateProfileString(strTmp, "Single_axis_move_mode", CStr(Single_axis_move_mode(n)), DesFile)
					lngBytes = WritePrivateProfileString(strTmp, "Single_axis_move_repeat_mode", CStr(Single_axis_move_repeat_mode(n)), DesFile)
					lngBytes = WritePrivateProfileString(strTmp, "Single_axis_move_position_abs1", CStr(Single_axis_move_position_abs1(n)), DesFile)
					lngBytes = WritePrivateProfileString(strTmp, "Single_axis_move_position_abs2", CStr(Single_axis_move_position_abs2(n)), DesFile)
					lngBytes = WritePrivateProfileString(strTmp, "Single_axis_move_position_rel", CStr(Single_axis_move_position_rel(n)), DesFile)
					lngBytes = WritePrivateProfileString(strTmp, "Single_axis_move_speed_min", CStr(Single_axis_move_speed_min(n)), DesFile)
					lngBytes = WritePrivateProfileString(strTmp, "Single_axis_move_speed_max", CStr(Single_axis_move_speed_max(n)), DesFile)
					lngBytes = WritePrivateProfileString(strTmp, "Single_axis_move_time_acc", CStr(Single_axis_move_time_acc(n)), DesFile)
					lngBytes = WritePrivateProfileString(strTmp, "Single_axis_move_time_dec", CStr(Single_axis_move_time_dec(n)), DesFile)
					lngBytes = WritePrivateProfileString(strTmp, "Single_axis_move_s_vsacc", CStr(Single_axis_move_s_vsacc(n)), DesFile)
					lngBytes = WritePrivateProfileString(strTmp, "Single_axis_move_s_vsdec", CStr(Single_axis_move_s_vsdec(n)), DesFile)
					lngBytes = WritePrivateProfileString(strTmp, "Single_axis_move_delay", CStr(Single_axis_move_delay(n)), DesFile)
					lngBytes = WritePrivateProfileString(strTmp, "Home_mode", CStr(Home_mode(n)), DesFile)
				Next n
			End If
		Next intTmpA
		
		' Puts back the cursor captured at entry, so a caller that had its own cursor set keeps
		' it.
		Me.Cursor = OldCursor
	End Sub
	Private Sub Save_Config_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Save_Config.Click
		' bolInRWData stays True for the whole save and until the modal message box is dismissed.
		bolInRWData = True
		Call Save_Config54()
		MsgBox("Save to " & WinDir & "\8154.ini & 8154MC.ini")
		bolInRWData = False
	End Sub
	
	Private Sub Close_Renamed_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Close_Renamed.Click
		' Both flags are cleared before Close, so handlers raised during closing see IsLoaded
		' False and return at once.
		boltwoaxisoperate54a = False
		DefInstance.IsLoaded = False
		Me.Close()
	End Sub
	
	Private Sub Distance1_TextChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Distance1.TextChanged
		' Handlers act only while IsLoaded is True. Close sets it to False first, so events
		' raised while the form closes change nothing.
		If Not DefInstance.IsLoaded Then Exit Sub
		On Error GoTo W_error
		' para_flag is 1 while DisplayData fills the controls, so text loaded from the arrays is
		' not stored back into them.
		If para_flag = 1 Then Exit Sub
		
		' Non-numeric text is replaced with the stored value. That raises TextChanged again, and
		' the second pass finds numeric text and stores the same value, so the array keeps its
		' last valid number.
		If IsNumeric(Distance1.Text) Then
			Single_axis_move_position_rel(intChoiceAxisNo1) = CDbl(Distance1.Text)
		Else
			Distance1.Text = CStr(Single_axis_move_position_rel(intChoiceAxisNo1))
		End If
		
		Exit Sub
' Reached when a conversion raises an error. The array and the box are left as they were.
W_error: 
		MsgBox("Float Number required ")
	End Sub
	
	Private Sub Distance2_TextChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Distance2.TextChanged
		If Not DefInstance.IsLoaded Then Exit Sub
		On Error GoTo W_error
		If para_flag = 1 Then Exit Sub
		
		If IsNumeric(Distance2.Text) Then
			' Same logic as the axis-1 box, but it writes the entry of the second chosen axis in
			' the same shared array.
			Single_axis_move_position_rel(intChoiceAxisNo2) = CDbl(Distance2.Text)
		Else
			Distance2.Text = CStr(Single_axis_move_position_rel(intChoiceAxisNo2))
		End If
		
		Exit Sub
W_error: 
		MsgBox("Float Number required ")
	End Sub
	''' <summary>
	''' Clears the chart and sets a Y range symmetric about zero from the magnitude of DChartMax.
	''' For example, -300 gives Maximum 300 and Minimum -300, whichever branch Fix_speed_flag of the
	''' current axis selects.
	''' </summary>
	Private Sub DChartMaxMin(ByVal DChartMax As Double)
		DChart1.ClearPlots()
		If Fix_speed_flag(intChoiceAxisNo) = 0 Then
			DChart1.YAxis.Maximum = System.Math.Abs(DChartMax)
			DChart1.YAxis.Minimum = -1 * System.Math.Abs(DChartMax)
		Else
			DChart1.YAxis.Maximum = System.Math.Abs(DChartMax)
			DChart1.YAxis.Minimum = -1 * System.Math.Abs(DChartMax)
		End If
	End Sub
	''' <summary>
	''' Array.Clone makes a shallow copy, so for arrays of reference types the copy and the source
	''' share the same element objects.
	''' </summary>
	Public Shared Function CopyArray(ByVal src As System.Array) As System.Array
		' If srcArray is nothing then return nothing.
		If src Is Nothing Then
			Return Nothing
		End If
		' Call the Clone method to copy srcArray.
		' Clone returns an object that needs to be cast to System.Array.
		Return CType(src.Clone, System.Array)
	End Function 'CopyArray
	
	Private Sub btnClearPlots_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles btnClearPlots.Click
		DChart1.ClearPlots()
	End Sub
	
	Private Sub S_Acceleration_1_TextChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles S_Acceleration_1.TextChanged
		If Not DefInstance.IsLoaded Then Exit Sub
		On Error GoTo W_error
		If para_flag = 1 Then Exit Sub
		
		If IsNumeric(S_Acceleration_1.Text) Then
			Single_axis_move_s_vsacc(intChoiceAxisNo1) = CDbl(S_Acceleration_1.Text)
		Else
			S_Acceleration_1.Text = CStr(Single_axis_move_s_vsacc(intChoiceAxisNo1))
		End If
		
		Exit Sub
W_error: 
		MsgBox("Float Number required ")
	End Sub
	
	Private Sub S_Deceleration_1_TextChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles S_Deceleration_1.TextChanged
		If Not DefInstance.IsLoaded Then Exit Sub
		On Error GoTo W_error
		If para_flag = 1 Then Exit Sub
		
		If IsNumeric(S_Deceleration_1.Text) Then
			Single_axis_move_s_vsdec(intChoiceAxisNo1) = CDbl(S_Deceleration_1.Text)
		Else
			S_Deceleration_1.Text = CStr(Single_axis_move_s_vsdec(intChoiceAxisNo1))
		End If
		
		Exit Sub
W_error: 
		MsgBox("Float Number required ")
	End Sub
	
	Private Sub S_Acceleration_2_TextChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles S_Acceleration_2.TextChanged
		If Not DefInstance.IsLoaded Then Exit Sub
		On Error GoTo W_error
		If para_flag = 1 Then Exit Sub
		
		If IsNumeric(S_Acceleration_2.Text) Then
			Single_axis_move_s_vsacc(intChoiceAxisNo2) = CDbl(S_Acceleration_2.Text)
		Else
			S_Acceleration_2.Text = CStr(Single_axis_move_s_vsacc(intChoiceAxisNo2))
		End If
		
		Exit Sub
W_error: 
		MsgBox("Float Number required ")
	End Sub
	
	Private Sub S_Deceleration_2_TextChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles S_Deceleration_2.TextChanged
		If Not DefInstance.IsLoaded Then Exit Sub
		On Error GoTo W_error
		If para_flag = 1 Then Exit Sub
		
		If IsNumeric(S_Deceleration_2.Text) Then
			Single_axis_move_s_vsdec(intChoiceAxisNo2) = CDbl(S_Deceleration_2.Text)
		Else
			S_Deceleration_2.Text = CStr(Single_axis_move_s_vsdec(intChoiceAxisNo2))
		End If
		
		Exit Sub
W_error: 
		MsgBox("Float Number required ")
	End Sub
	
	Private Sub Move_Delay_1_TextChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Move_Delay_1.TextChanged
		If Not DefInstance.IsLoaded Then Exit Sub
		On Error GoTo W_error
		If para_flag = 1 Then Exit Sub
		
		If IsNumeric(Move_Delay_1.Text) Then
			' The box shows the delay in seconds, but the array stores it multiplied by 1000. For
			' example, typing 0.5 stores 500.
			Single_axis_move_delay(intChoiceAxisNo1) = CDbl(Move_Delay_1.Text) * 1000
		Else
			' Divides by 1000 to show the stored value in the box's units again. For example, a
			' stored 500 is shown as 0.5.
			Move_Delay_1.Text = CStr(Single_axis_move_delay(intChoiceAxisNo1) / 1000)
		End If
		
		Exit Sub
W_error: 
		MsgBox("Float Number required ")
	End Sub
	
	Private Sub Move_Delay_2_TextChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Move_Delay_2.TextChanged
		If Not DefInstance.IsLoaded Then Exit Sub
		On Error GoTo W_error
		If para_flag = 1 Then Exit Sub
		
		If IsNumeric(Move_Delay_2.Text) Then
			Single_axis_move_delay(intChoiceAxisNo2) = CDbl(Move_Delay_2.Text) * 1000
		Else
			Move_Delay_2.Text = CStr(Single_axis_move_delay(intChoiceAxisNo2) / 1000)
		End If
		
		Exit Sub
W_error: 
		MsgBox("Float Number required ")
	End Sub
	
	Private Sub Vel_T_Curve_1_CheckedChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Vel_T_Curve_1.CheckedChanged
		If Not DefInstance.IsLoaded Then Exit Sub
		' CheckedChanged fires for the button being unchecked as well, so only the newly checked
		' button acts. Checked is read late-bound from eventSender, which Option Strict Off
		' permits.
		If eventSender.Checked Then
			' Profile 0 disables the S-curve acceleration and deceleration boxes of axis 1. The
			' S-curve handlers set 1 and enable them.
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
	
	Private Sub Vel_T_Curve_2_CheckedChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Vel_T_Curve_2.CheckedChanged
		If Not DefInstance.IsLoaded Then Exit Sub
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
	
	Private Sub Vel_S_Curve_1_CheckedChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Vel_S_Curve_1.CheckedChanged
		If Not DefInstance.IsLoaded Then Exit Sub
		If eventSender.Checked Then
			' Profile 1 enables the S-curve boxes so their values can be edited and then saved as
			' Single_axis_move_s_vsacc and s_vsdec.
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
	
	Private Sub Vel_S_Curve_2_CheckedChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Vel_S_Curve_2.CheckedChanged
		If Not DefInstance.IsLoaded Then Exit Sub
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
	
	Private Sub Frame6_Enter(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Frame6.Enter
		
	End Sub
	
	''' <summary>
	''' Enables every axis-2 control and the next-card and next-axis buttons, then reloads the
	''' displayed values with para_flag held at 1 so the refresh does not write into the arrays.
	''' </summary>
	Private Sub cbo_Operation_Mode_SelectedIndexChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs)
		GroupBox2.Enabled = True
		_Frame5_0.Enabled = True
		_Frame5_1.Enabled = True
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
		para_flag = 1
		DisplayData()
		para_flag = 0
	End Sub
	
	Private Sub Next_Card_1_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Next_Card_1.Click
		If Not DefInstance.IsLoaded Then Exit Sub
		para_flag = 1
		' The selection routines work on the shared intChoiceCardNo and intChoiceAxisNo. Axis 1's
		' choice is copied in first, and the result is read back afterwards.
		intChoiceCardNo = intChoiceCardNo1
		intChoiceAxisNo = intChoiceAxisNo1
		
		Call NextChoiceCardNo(CARDS_PCI_8154_Status)
		' If the new choice matches the axis-2 panel, the selection advances one more step so both
		' panels do not show the same card and axis. Only one extra step is taken.
		If intChoiceCardNo2 = intChoiceCardNo And intChoiceAxisNo2 = intChoiceAxisNo Then
			Call NextChoiceCardNo(CARDS_PCI_8154_Status)
		End If
		intChoiceCardNo1 = intChoiceCardNo
		intChoiceAxisNo1 = intChoiceAxisNo
		DisplayData()
		para_flag = 0
	End Sub
	
	Private Sub Next_Axis_1_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Next_Axis_1.Click
		If Not DefInstance.IsLoaded Then Exit Sub
		para_flag = 1
		intChoiceCardNo = intChoiceCardNo1
		intChoiceAxisNo = intChoiceAxisNo1
		
		' Same pattern as Next_Card_1, but steps the axis instead of the card, again skipping once
		' past the axis shown in panel 2.
		Call NextCoiceAxisNo(CARDS_PCI_8154_Status)
		If intChoiceCardNo2 = intChoiceCardNo And intChoiceAxisNo2 = intChoiceAxisNo Then
			Call NextCoiceAxisNo(CARDS_PCI_8154_Status)
		End If
		intChoiceCardNo1 = intChoiceCardNo
		intChoiceAxisNo1 = intChoiceAxisNo
		DisplayData()
		para_flag = 0
	End Sub
	
	Private Sub Start_Velocity_1_MouseDown(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.MouseEventArgs) Handles Start_Velocity_1.MouseDown
		If Not DefInstance.IsLoaded Then Exit Sub
		' MouseButtons values are bit flags. Dividing by &H100000 turns Left (&H100000) into 1 and
		' Right (&H200000) into 2, so help opens only on a right click.
		Dim Button As Short = eventArgs.Button \ &H100000
		If Button = 2 Then
			Call frmhelp_txt("Start_Velocity_1")
		End If
	End Sub
	Private Sub Maximum_Velocity_1_MouseDown(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.MouseEventArgs) Handles Maximum_Velocity_1.MouseDown
		If Not DefInstance.IsLoaded Then Exit Sub
		Dim Button As Short = eventArgs.Button \ &H100000
		If Button = 2 Then
			Call frmhelp_txt("Maximum_Velocity_1")
		End If
	End Sub
	Private Sub Move_Delay_1_MouseDown(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.MouseEventArgs) Handles Move_Delay_1.MouseDown
		If Not DefInstance.IsLoaded Then Exit Sub
		Dim Button As Short = eventArgs.Button \ &H100000
		If Button = 2 Then
			Call frmhelp_txt("Move_Delay_1")
		End If
	End Sub
	Private Sub T_Acceleration_1_MouseDown(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.MouseEventArgs) Handles T_Acceleration_1.MouseDown
		If Not DefInstance.IsLoaded Then Exit Sub
		Dim Button As Short = eventArgs.Button \ &H100000
		If Button = 2 Then
			Call frmhelp_txt("T_Acceleration_1")
		End If
	End Sub
End Class
