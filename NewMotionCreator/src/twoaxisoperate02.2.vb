' Saves per-axis motion settings from shared arrays into two INI files in the Windows directory,
' and edits those arrays from a form with two axis panels, one for each selected axis. Text boxes
' and curve option buttons write into the arrays at index intChoiceAxisNo1 or intChoiceAxisNo2.
' The card and axis buttons change those indexes, using intChoiceCardNo and intChoiceAxisNo as
' working values. The handlers exit early when DefInstance.IsLoaded is False. The TextChanged
' handlers also ignore changes while para_flag is 1, which the selection code sets around
' DisplayData so that refilling the boxes does not write back into the arrays.
Option Strict Off
Option Explicit On
Imports VB = Microsoft.VisualBasic
Partial Friend Class twoaxisoperate02
	Inherits System.Windows.Forms.Form
	

    ''' <summary>
    ''' Writes two INI files through WritePrivateProfileString, so only keys it names are added or
    ''' replaced and other entries stay. 8102.ini gets a System section, a CardN section for each
    ''' card flagged True in CARDS_PCI_8102_Status, and an AxisN section with hardware and I/O
    ''' settings for each of that card's axes. 8102MC.ini gets the move settings for the same axes.
    ''' The return codes in crs are not checked.
    ''' </summary>
    Public Sub Save_Config02()
        Dim DataLine As String '字串資料
        Dim section As String '節名
        Dim LngValue As Integer
        Dim NameValue As Integer
        Dim FirmwareValue As Integer
        Dim crs As Long '傳回值
        Dim i, j As Integer '迴圈變數
        Dim OldCursour As System.Windows.Forms.Cursor 'Cursour
 
        ' The current cursor is kept so it can be put back after the writes. The wait cursor stays
        ' up for the whole save.
        OldCursour = Me.Cursor
        Me.Cursor = System.Windows.Forms.Cursors.WaitCursor
        ' DesFile is a shared target path. It is set again to 8102MC.ini partway through, so every
        ' write must follow the assignment it belongs to.
        DesFile = WinDir & "\8102.ini"
        '---儲存系統資料---
        Call B_8102_get_version(intChoiceCardNo, FirmwareValue, NameValue, LngValue)
        section = "System"
        crs = WritePrivateProfileString(section, "MOTIONCREATOR_Ver", MOTIONCREATOR_Ver, DesFile)
        DataLine = CStr(NameValue)
        section = "System"
        crs = WritePrivateProfileString(section, "DRVIER_Ver", DataLine, DesFile)
        DataLine = CStr(LngValue)
        section = "System"
        crs = WritePrivateProfileString(section, "DLL_Ver", DataLine, DesFile)
        '----------------------------------------------------------
        For i = 0 To MAX_CARDS_PCI_8102 - 1
            If CARDS_PCI_8102_Status(i) = True Then
                section = "Card" & CStr(i)
                ' Each card is queried again here so that its own firmware value goes into its
                ' CardN section.
                Call B_8102_get_version(i, FirmwareValue, NameValue, LngValue)
                crs = WritePrivateProfileString(section, "FIRMWARE_Ver", CStr(FirmwareValue), DesFile)
                ' Each card owns two consecutive axis indexes, 2*i and 2*i+1. For example, card 1
                ' writes sections Axis2 and Axis3, so the per-axis arrays must hold at least
                ' 2*MAX_CARDS_PCI_8102 entries.
                For j = (2 * i) To (2 * i + 1)
                    section = "Axis" & CStr(j)
                    DataLine = CStr(alm_logic(j))
                    crs = WritePrivateProfileString(section, "ALM_logic", DataLine, DesFile)
                    DataLine = CStr(alm_mode(j))
                    crs = WritePrivateProfileString(section, "ALM_Mode", DataLine, DesFile)
                    DataLine = CStr(inp_enable(j))
                    crs = WritePrivateProfileString(section, "INP_Enable", DataLine, DesFile)
                    DataLine = CStr(inp_logic(j))
                    crs = WritePrivateProfileString(section, "INP_Logic", DataLine, DesFile)
                    DataLine = CStr(LIMIT_Logic(j))
                    crs = WritePrivateProfileString(section, "LIMIT_Logic", DataLine, DesFile)
                    DataLine = CStr(pcs_logic(j))
                    crs = WritePrivateProfileString(section, "PCS_Logic", DataLine, DesFile)
                    DataLine = CStr(ltc_logic(j))
                    crs = WritePrivateProfileString(section, "LTC_Logic", DataLine, DesFile)
                    DataLine = CStr(erc_logic(j))
                    crs = WritePrivateProfileString(section, "ERC_Logic", DataLine, DesFile)
                    DataLine = CStr(ERC_Pulse_Width(j))
                    crs = WritePrivateProfileString(section, "ERC_Pulse_Width", DataLine, DesFile)
                    DataLine = CStr(PLS_Iptmode(j))
                    crs = WritePrivateProfileString(section, "PLS_Iptmode", DataLine, DesFile)
                    DataLine = CStr(PLS_logic(j))
                    crs = WritePrivateProfileString(section, "PLS_logic", DataLine, DesFile)
                    DataLine = CStr(PLS_outmode(j))
                    crs = WritePrivateProfileString(section, "PLS_outmode", DataLine, DesFile)
                    DataLine = CStr(move_ratio(j))
                    crs = WritePrivateProfileString(section, "Move_Ratio", DataLine, DesFile)
                    DataLine = CStr(ltc_src(j))
                    crs = WritePrivateProfileString(section, "LTC_Src", DataLine, DesFile)
                    DataLine = CStr(Feedback_Src(j))
                    crs = WritePrivateProfileString(section, "Feedback_Src", DataLine, DesFile)
                    DataLine = CStr(Home_mode(j))
                    crs = WritePrivateProfileString(section, "Home_mode", DataLine, DesFile)
                    DataLine = CStr(org_logic(j))
                    crs = WritePrivateProfileString(section, "ORG_Logic", DataLine, DesFile)
                    DataLine = CStr(ez_logic(j))
                    crs = WritePrivateProfileString(section, "EZ_Logic", DataLine, DesFile)
                    DataLine = CStr(ez_count(j))
                    crs = WritePrivateProfileString(section, "EZ_Count", DataLine, DesFile)
                    DataLine = CStr(ERC_Out(j))
                    crs = WritePrivateProfileString(section, "ERC_Out", DataLine, DesFile)
                    DataLine = CStr(PLUS_Limit(j))
                    crs = WritePrivateProfileString(section, "PLUS_Limit", DataLine, DesFile)
                    DataLine = CStr(NEG_Limit(j))
                    crs = WritePrivateProfileString(section, "NEG_Limit", DataLine, DesFile)
                    DataLine = CStr(FA_Speed(j))
                    crs = WritePrivateProfileString(section, "FA_Speed", DataLine, DesFile)
                    DataLine = CStr(sd_mode(j))
                    crs = WritePrivateProfileString(section, "SD_Mode", DataLine, DesFile)
                    DataLine = CStr(sd_logic(j))
                    crs = WritePrivateProfileString(section, "SD_Logic", DataLine, DesFile)
                    DataLine = CStr(sd_latch(j))
                    crs = WritePrivateProfileString(section, "SD_Latch", DataLine, DesFile)
                    DataLine = CStr(SVON_logic(j))
                    crs = WritePrivateProfileString(section, "SVON_logic", DataLine, DesFile)
                    DataLine = CStr(Limit_mode(j))
                    crs = WritePrivateProfileString(section, "Limit_mode", DataLine, DesFile)
                Next j
            End If
        Next i
        ' The second file holds the settings the form edits: move profile, positions, speeds,
        ' times and delay. It uses the same card-to-axis mapping as the first loop.
        DesFile = WinDir & "\8102MC.ini"
        For i = 0 To MAX_CARDS_PCI_8102 - 1
            If CARDS_PCI_8102_Status(i) = True Then
                section = "Card" & CStr(i)
                For j = (2 * i) To (2 * i + 1)
                    ' Only the AxisN section name is used for the writes that follow in this loop.
                    section = "Axis" & CStr(j)
                    DataLine = CStr(int_factor(j))
                    crs = WritePrivateProfileString(section, "int_factor", DataLine, DesFile)
                    DataLine = CStr(Soft_Limit_enable(j))
                    crs = WritePrivateProfileString(section, "Soft_Limit_enable", DataLine, DesFile)
                    DataLine = CStr(Soft_Limit_mode(j))
                    crs = WritePrivateProfileString(section, "Soft_Limit_mode", DataLine, DesFile)
                    DataLine = CStr(sd_enable(j))
                    crs = WritePrivateProfileString(section, "sd_enable", DataLine, DesFile)
                    DataLine = CStr(Speed_range(j))
                    crs = WritePrivateProfileString(section, "Speed_range", DataLine, DesFile)
                    DataLine = CStr(Fix_speed_flag(j))
                    crs = WritePrivateProfileString(section, "Fix_speed_flag", DataLine, DesFile)
                    DataLine = CStr(Single_axis_move_profile(j))
                    crs = WritePrivateProfileString(section, "Single_axis_move_profile", DataLine, DesFile)
                    DataLine = CStr(Single_axis_move_mode(j))
                    crs = WritePrivateProfileString(section, "Single_axis_move_mode", DataLine, DesFile)
                    DataLine = CStr(Single_axis_move_repeat_mode(j))
                    crs = WritePrivateProfileString(section, "Single_axis_move_repeat_mode", DataLine, DesFile)
                    DataLine = CStr(Single_axis_move_position_abs1(j))
                    crs = WritePrivateProfileString(section, "Single_axis_move_position_abs1", DataLine, DesFile)
                    DataLine = CStr(Single_axis_move_position_abs2(j))
                    crs = WritePrivateProfileString(section, "Single_axis_move_position_abs2", DataLine, DesFile)
                    DataLine = CStr(Single_axis_move_position_rel(j))
                    crs = WritePrivateProfileString(section, " Single_axis_move_position_rel", DataLine, DesFile)
                    DataLine = CStr(Single_axis_move_speed_min(j))
                    crs = WritePrivateProfileString(section, "Single_axis_move_speed_min", DataLine, DesFile)
                    DataLine = CStr(Single_axis_move_speed_max(j))
                    crs = WritePrivateProfileString(section, "Single_axis_move_speed_max", DataLine, DesFile)
                    DataLine = CStr(Single_axis_move_time_acc(j))
                    crs = WritePrivateProfileString(section, "Single_axis_move_time_acc", DataLine, DesFile)
                    DataLine = CStr(Single_axis_move_time_dec(j))
                    crs = WritePrivateProfileString(section, "Single_axis_move_time_dec", DataLine, DesFile)
                    DataLine = CStr(Single_axis_move_s_vsacc(j))
                    crs = WritePrivateProfileString(section, "Single_axis_move_s_vsacc", DataLine, DesFile)
                    DataLine = CStr(Single_axis_move_s_vsdec(j))
                    crs = WritePrivateProfileString(section, "Single_axis_move_s_vsdec", DataLine, DesFile)
                    ' Single_axis_move_delay is written as stored, which is the value after the
                    ' form's multiply by 1000. For example, typing 0.5 in a delay box writes 500.
                    DataLine = CStr(Single_axis_move_delay(j))
                    crs = WritePrivateProfileString(section, "Single_axis_move_delay", DataLine, DesFile)
                    ' Home_mode is written to both files under the same key, so the two files
                    ' carry the same value for each axis.
                    DataLine = CStr(Home_mode(j))
                    crs = WritePrivateProfileString(section, "Home_mode", DataLine, DesFile)
                Next j
            End If
        Next i
        ' The cursor is put back only after both files have been written.
        Me.Cursor = OldCursour
    End Sub
	
	''' <summary>
	''' bolInRWData stays True while the files are written and while the modal message box is open.
	''' It is cleared only after the user closes the box.
	''' </summary>
	Private Sub Save_Config_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Save_Config.Click
		bolInRWData = True
		Call Save_Config02()
        ' The message names both files in the Windows directory that Save_Config02 wrote.
        MsgBox("Save to " & WinDir & "\8102.ini & 8102MC.ini")
		
		bolInRWData = False
	End Sub
	
	Private Sub Close_Renamed_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Close_Renamed.Click
		' Both flags are cleared before Close. Events raised while the form closes then exit at
		' their IsLoaded check.
		boltwoaxisoperate02a = False
		DefInstance.IsLoaded = False
		Me.Close()
	End Sub
	
	Private Sub Distance1_TextChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Distance1.TextChanged
		' These handlers act only while DefInstance.IsLoaded is True. Close_Renamed_Click
		' clears it, so later events are ignored.
		If Not DefInstance.IsLoaded Then
			Exit Sub
		End If
		' An error raised while converting the text, for example a value that passes IsNumeric but
		' overflows CDbl, jumps to the message below. The stored value is then left unchanged.
		On Error GoTo Err_Renamed
		' para_flag is 1 while the selection code fills the boxes through DisplayData. Exiting
		' here stops those programmatic text changes from being stored as user edits.
		If para_flag = 1 Then
			Exit Sub
		End If
		' Text that is not a number is replaced with the stored value. IsNumeric("") is False, so
		' clearing the box also puts the value back at once. That assignment raises TextChanged
		' again with numeric text, which stores the same value.
		If IsNumeric(Distance1.Text) Then
			Single_axis_move_position_rel(intChoiceAxisNo1) = CDbl(Distance1.Text)
		Else
			Distance1.Text = CStr(Single_axis_move_position_rel(intChoiceAxisNo1))
		End If
		Exit Sub
Err_Renamed: 
		MsgBox("Float Number required ")
		
	End Sub
	
	''' <summary>
	''' Works like Distance1 but writes the relative position of the axis chosen for panel 2.
	''' </summary>
	Private Sub Distance2_TextChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Distance2.TextChanged
		If Not DefInstance.IsLoaded Then
			Exit Sub
		End If
		On Error GoTo Err_Renamed
		If para_flag = 1 Then
			Exit Sub
		End If
		If IsNumeric(Distance2.Text) Then
			Single_axis_move_position_rel(intChoiceAxisNo2) = CDbl(Distance2.Text)
		Else
			Distance2.Text = CStr(Single_axis_move_position_rel(intChoiceAxisNo2))
		End If
		Exit Sub
Err_Renamed: 
		MsgBox("Float Number required ")
		
	End Sub
	
	''' <summary>
	''' Clears the chart and sets a Y range symmetric about zero. For example, an input of -2000 or
	''' 2000 gives a maximum of 2000 and a minimum of -2000. Both branches of the Fix_speed_flag
	''' test set the same range.
	''' </summary>
	Private Sub DChartMaxMin(ByVal DChartMax As Double)
		
		DChart1.ClearPlots()
		If Operate02a.Fix_speed_flag(intChoiceAxisNo) = 0 Then
			DChart1.YAxis.Maximum = Math.Abs(DChartMax)
			DChart1.YAxis.Minimum = -1 * Math.Abs(DChartMax)
		Else
			DChart1.YAxis.Maximum = Math.Abs(DChartMax)
			DChart1.YAxis.Minimum = -1 * Math.Abs(DChartMax)
		End If
		
	End Sub
	
	''' <summary>
	''' Returns a shallow copy of any array, or Nothing for Nothing. For an array of references, the
	''' copy shares its elements with the source.
	''' </summary>
	Public Shared Function CopyArray(ByVal src As System.Array) As System.Array
		If src Is Nothing Then
			Return Nothing
		End If
		Return CType(src.Clone, System.Array)
	End Function
	
	Private Sub btnClearPlots_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles btnClearPlots.Click
		DChart1.ClearPlots()
	End Sub
	
	''' <summary>
	''' Stores the S-curve acceleration value for the panel 1 axis. It follows the same guard,
	''' revert and error path as the distance boxes.
	''' </summary>
	Private Sub S_Acceleration_1_TextChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles S_Acceleration_1.TextChanged
		If Not DefInstance.IsLoaded Then
			Exit Sub
		End If
		On Error GoTo Err_Renamed
		If para_flag = 1 Then
			Exit Sub
		End If
		If IsNumeric(S_Acceleration_1.Text) Then
			Single_axis_move_s_vsacc(intChoiceAxisNo1) = CDbl(S_Acceleration_1.Text)
		Else
			S_Acceleration_1.Text = CStr(Single_axis_move_s_vsacc(intChoiceAxisNo1))
		End If
		Exit Sub
Err_Renamed: 
		MsgBox("Float Number required ")
		
	End Sub
	
	Private Sub S_Deceleration_1_TextChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles S_Deceleration_1.TextChanged
		If Not DefInstance.IsLoaded Then
			Exit Sub
		End If
		On Error GoTo Err_Renamed
		If para_flag = 1 Then
			Exit Sub
		End If
		If IsNumeric(S_Deceleration_1.Text) Then
			Single_axis_move_s_vsdec(intChoiceAxisNo1) = CDbl(S_Deceleration_1.Text)
		Else
			S_Deceleration_1.Text = CStr(Single_axis_move_s_vsdec(intChoiceAxisNo1))
		End If
		Exit Sub
Err_Renamed: 
		MsgBox("Float Number required ")
		
	End Sub
	
	''' <summary>
	''' Panel 2 version of the S-curve acceleration box. It writes to index intChoiceAxisNo2.
	''' </summary>
	Private Sub S_Acceleration_2_TextChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles S_Acceleration_2.TextChanged
		If Not DefInstance.IsLoaded Then
			Exit Sub
		End If
		On Error GoTo Err_Renamed
		If para_flag = 1 Then
			Exit Sub
		End If
		If IsNumeric(S_Acceleration_2.Text) Then
			Single_axis_move_s_vsacc(intChoiceAxisNo2) = CDbl(S_Acceleration_2.Text)
		Else
			S_Acceleration_2.Text = CStr(Single_axis_move_s_vsacc(intChoiceAxisNo2))
		End If
		Exit Sub
Err_Renamed: 
		MsgBox("Float Number required ")
		
	End Sub
	
	Private Sub S_Deceleration_2_TextChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles S_Deceleration_2.TextChanged
		If Not DefInstance.IsLoaded Then
			Exit Sub
		End If
		On Error GoTo Err_Renamed
		If para_flag = 1 Then
			Exit Sub
		End If
		If IsNumeric(S_Deceleration_2.Text) Then
			Single_axis_move_s_vsdec(intChoiceAxisNo2) = CDbl(S_Deceleration_2.Text)
		Else
			S_Deceleration_2.Text = CStr(Single_axis_move_s_vsdec(intChoiceAxisNo2))
		End If
		Exit Sub
Err_Renamed: 
		MsgBox("Float Number required ")
		
	End Sub
	
	''' <summary>
	''' The box shows the delay divided by 1000 and the array stores it times 1000. For example,
	''' typing 1.5 stores 1500, and reverting bad text shows 1500/1000 = 1.5 again.
	''' </summary>
	Private Sub Move_Delay_1_TextChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Move_Delay_1.TextChanged
		If Not DefInstance.IsLoaded Then
			Exit Sub
		End If
		On Error GoTo Err_Renamed
		If para_flag = 1 Then
			Exit Sub
		End If
		If IsNumeric(Move_Delay_1.Text) Then
			Single_axis_move_delay(intChoiceAxisNo1) = CDbl(Move_Delay_1.Text) * 1000
		Else
			Move_Delay_1.Text = CStr(Single_axis_move_delay(intChoiceAxisNo1) / 1000)
		End If
		Exit Sub
Err_Renamed: 
		MsgBox("Float Number required ")
		
	End Sub
	
	''' <summary>
	''' Same scaling as Move_Delay_1, applied to the panel 2 axis.
	''' </summary>
	Private Sub Move_Delay_2_TextChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Move_Delay_2.TextChanged
		If Not DefInstance.IsLoaded Then
			Exit Sub
		End If
		On Error GoTo Err_Renamed
		If para_flag = 1 Then
			Exit Sub
		End If
		If IsNumeric(Move_Delay_2.Text) Then
			Single_axis_move_delay(intChoiceAxisNo2) = CDbl(Move_Delay_2.Text) * 1000
		Else
			Move_Delay_2.Text = CStr(Single_axis_move_delay(intChoiceAxisNo2) / 1000)
		End If
		Exit Sub
Err_Renamed: 
		MsgBox("Float Number required ")
		
	End Sub
	
	''' <summary>
	''' CheckedChanged fires both when a button gains its check and when it loses it. Only the newly
	''' checked button acts, so a switch between the T and S options writes the profile once.
	''' </summary>
	Private Sub Vel_T_Curve_1_CheckedChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Vel_T_Curve_1.CheckedChanged
		If Not DefInstance.IsLoaded Then
			Exit Sub
		End If
		' eventSender is read late-bound through Option Strict Off, so the sender must expose a
		' Checked property.
		If CBool(eventSender.Checked) Then
			' Profile 0 is the T-curve setting. The S-curve acceleration and deceleration boxes
			' are turned off for it, so their values stay in the arrays but cannot be edited.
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
		If Not DefInstance.IsLoaded Then
			Exit Sub
		End If
		If CBool(eventSender.Checked) Then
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
	''' Profile 1 is the S-curve setting, which turns on the S acceleration and deceleration boxes
	''' for panel 1.
	''' </summary>
	Private Sub Vel_S_Curve_1_CheckedChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Vel_S_Curve_1.CheckedChanged
		If Not DefInstance.IsLoaded Then
			Exit Sub
		End If
		If CBool(eventSender.Checked) Then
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
	''' Same as Vel_S_Curve_1, but for the panel 2 axis and its boxes.
	''' </summary>
	Private Sub Vel_S_Curve_2_CheckedChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Vel_S_Curve_2.CheckedChanged
		If Not DefInstance.IsLoaded Then
			Exit Sub
		End If
		If CBool(eventSender.Checked) Then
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
	''' Turns on every panel 2 control and the axis and card buttons, then refills the form.
	''' para_flag is 1 during DisplayData so the TextChanged handlers do not write the filled values
	''' back.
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
		Call DisplayData()
		para_flag = 0
	End Sub
	
	''' <summary>
	''' Moves panel 1 to the next card. The selection routine works on intChoiceCardNo and
	''' intChoiceAxisNo, so panel 1's values are copied in first and read back afterward.
	''' </summary>
	Private Sub Next_Card_1_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Next_Card_1.Click
		If Not DefInstance.IsLoaded Then
			Exit Sub
		End If
		para_flag = 1
		intChoiceCardNo = intChoiceCardNo1
		intChoiceAxisNo = intChoiceAxisNo1
		Call NextChoiceCardNo(CARDS_PCI_8102_Status)
		' If the new choice matches panel 2's card and axis, it advances once more so both panels
		' do not edit the same array entries. Only one extra step is taken.
		If intChoiceCardNo2 = intChoiceCardNo And intChoiceAxisNo2 = intChoiceAxisNo Then
			Call NextChoiceCardNo(CARDS_PCI_8102_Status)
		End If
		intChoiceCardNo1 = intChoiceCardNo
		intChoiceAxisNo1 = intChoiceAxisNo
		' The boxes are refilled for the new axis while para_flag is still 1, so their TextChanged
		' events are ignored. para_flag must be cleared afterward, or later user edits would be
		' dropped.
		Call DisplayData()
		para_flag = 0
	End Sub
	
	''' <summary>
	''' Moves panel 1 to the next axis using the same pattern as Next_Card_1: copy in, advance, skip
	''' panel 2's axis once if it matches, copy back, then refill.
	''' </summary>
	Private Sub Next_Axis_1_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Next_Axis_1.Click
		If Not DefInstance.IsLoaded Then
			Exit Sub
		End If
		para_flag = 1
		intChoiceCardNo = intChoiceCardNo1
		intChoiceAxisNo = intChoiceAxisNo1
		Call NextCoiceAxisNo(CARDS_PCI_8102_Status)
		If intChoiceCardNo2 = intChoiceCardNo And intChoiceAxisNo2 = intChoiceAxisNo Then
			Call NextCoiceAxisNo(CARDS_PCI_8102_Status)
		End If
		intChoiceCardNo1 = intChoiceCardNo
		intChoiceAxisNo1 = intChoiceAxisNo
		Call DisplayData()
		para_flag = 0
	End Sub
	
	''' <summary>
	''' A right click opens help text keyed by the control's name. Other mouse buttons do nothing.
	''' </summary>
	Private Sub Start_Velocity_1_MouseDown(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.MouseEventArgs) Handles Start_Velocity_1.MouseDown
		If Not DefInstance.IsLoaded Then
			Exit Sub
		End If
		If eventArgs.Button = System.Windows.Forms.MouseButtons.Right Then
			Call frmhelp_txt("Start_Velocity_1")
		End If
	End Sub
	
	Private Sub Maximum_Velocity_1_MouseDown(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.MouseEventArgs) Handles Maximum_Velocity_1.MouseDown
		If Not DefInstance.IsLoaded Then
			Exit Sub
		End If
		If eventArgs.Button = System.Windows.Forms.MouseButtons.Right Then
			Call frmhelp_txt("Maximum_Velocity_1")
		End If
	End Sub
	
	''' <summary>
	''' Right-click help for the panel 1 delay box, which shares its control with
	''' Move_Delay_1_TextChanged.
	''' </summary>
	Private Sub Move_Delay_1_MouseDown(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.MouseEventArgs) Handles Move_Delay_1.MouseDown
		If Not DefInstance.IsLoaded Then
			Exit Sub
		End If
		If eventArgs.Button = System.Windows.Forms.MouseButtons.Right Then
			Call frmhelp_txt("Move_Delay_1")
		End If
	End Sub
	
	''' <summary>
	''' Right-click help for the panel 1 T-curve acceleration time box.
	''' </summary>
	Private Sub T_Acceleration_1_MouseDown(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.MouseEventArgs) Handles T_Acceleration_1.MouseDown
		If Not DefInstance.IsLoaded Then
			Exit Sub
		End If
		If eventArgs.Button = System.Windows.Forms.MouseButtons.Right Then
			Call frmhelp_txt("T_Acceleration_1")
		End If
	End Sub
	
	''' <summary>
	''' Right-click help for the panel 1 T-curve deceleration time box.
	''' </summary>
	Private Sub T_Deceleration_1_MouseDown(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.MouseEventArgs) Handles T_Deceleration_1.MouseDown
		If Not DefInstance.IsLoaded Then
			Exit Sub
		End If
		If eventArgs.Button = System.Windows.Forms.MouseButtons.Right Then
			Call frmhelp_txt("T_Deceleration_1")
		End If
	End Sub

End Class
