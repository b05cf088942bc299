' Lets the user edit the second selected axis's single-axis move settings: start and maximum
' velocity, acceleration and deceleration times, and repeat mode. Each valid entry is stored in
' shared per-axis arrays at index intChoiceAxisNo2, and non-numeric text is replaced with the
' stored value. Changing the maximum velocity also rescales the chart through DChartMaxMin, using
' the largest of the four maximum-velocity boxes. Load_Config54 reads per-axis settings for each
' present card from 8154.ini and then 8154MC.ini, and sends the combined values to the card with
' B_8154_* calls. The handlers do nothing until DefInstance.IsLoaded is True.
Option Strict Off
Option Explicit On

Partial Friend Class fouraxisoperate54
	Inherits System.Windows.Forms.Form

	''' <summary>
	''' The chart-scaling comparison in Maximum_Velocity_2_TextChanged reads this box's text, so
	''' non-numeric text here makes that handler show its error message instead of rescaling.
	''' </summary>
	Public WithEvents Maximum_Velocity_1 As System.Windows.Forms.TextBox

	''' <summary>
	''' Acts only while DefInstance.IsLoaded is True and para_flag is not 1; otherwise the
	''' typed text is not copied into the array.
	''' </summary>
	Private Sub Start_Velocity_2_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Start_Velocity_2.TextChanged
		If DefInstance.IsLoaded = False Then Exit Sub
		' Any runtime error after this point jumps to Here and shows the message instead of
		' leaving the event handler, for example a failed conversion or an intChoiceAxisNo2
		' outside the array bounds.
		On Error GoTo Here
		If para_flag = 1 Then Exit Sub
		' IsNumeric is False for an empty box, so clearing the text immediately refills it with
		' the stored value.
		If IsNumeric(Start_Velocity_2.Text) = True Then
			Single_axis_move_speed_min(intChoiceAxisNo2) = CDbl(Start_Velocity_2.Text)
		Else
			' Setting Text raises this handler again. The restored text is CStr of a Double, so
			' the nested call takes the numeric branch and stores the same value back. Typing
			' "abc" over 500 ends with the box showing 500 and the array still holding 500.
			Start_Velocity_2.Text = CStr(Single_axis_move_speed_min(intChoiceAxisNo2))
		End If
		Exit Sub
Here: 
		MsgBox("Float Number required ")
	End Sub
	Private Sub Maximum_Velocity_2_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Maximum_Velocity_2.TextChanged
		If DefInstance.IsLoaded = False Then Exit Sub
		On Error GoTo Here
		If para_flag = 1 Then Exit Sub
		' The same store-or-restore step as the start-velocity handler, here on the maximum-speed
		' array. On the restore path, the nested TextChanged call runs the chart update below
		' before this call does.
		If IsNumeric(Maximum_Velocity_2.Text) = True Then
			Single_axis_move_speed_max(intChoiceAxisNo2) = CDbl(Maximum_Velocity_2.Text)
		Else
			Maximum_Velocity_2.Text = CStr(Single_axis_move_speed_max(intChoiceAxisNo2))
		End If
		' Picks the box with the largest maximum velocity. Ties go to the lower-numbered box,
		' because the earlier test passes first. With boxes 5000, 8000, 8000 and 2000, the first
		' test fails and the second passes, so axis 2's value is used. The And operator does not
		' short-circuit, so all four texts are converted, and a non-numeric one in any box jumps
		' to Here.
		If CDbl(Maximum_Velocity_1.Text) >= CDbl(Maximum_Velocity_2.Text) And CDbl(Maximum_Velocity_1.Text) >= CDbl(Maximum_Velocity_3.Text) And CDbl(Maximum_Velocity_1.Text) >= CDbl(Maximum_Velocity_4.Text) Then
			' The value passed comes from the speed array of the chosen axis, not from the text,
			' so the chart follows what is stored for that axis.
			Call DChartMaxMin(Single_axis_move_speed_max(intChoiceAxisNo1))
		ElseIf CDbl(Maximum_Velocity_2.Text) >= CDbl(Maximum_Velocity_1.Text) And CDbl(Maximum_Velocity_2.Text) >= CDbl(Maximum_Velocity_3.Text) And CDbl(Maximum_Velocity_2.Text) >= CDbl(Maximum_Velocity_4.Text) Then 
			Call DChartMaxMin(Single_axis_move_speed_max(intChoiceAxisNo2))
		ElseIf CDbl(Maximum_Velocity_3.Text) >= CDbl(Maximum_Velocity_1.Text) And CDbl(Maximum_Velocity_3.Text) >= CDbl(Maximum_Velocity_2.Text) And CDbl(Maximum_Velocity_3.Text) >= CDbl(Maximum_Velocity_4.Text) Then 
			Call DChartMaxMin(Single_axis_move_speed_max(intChoiceAxisNo3))
		Else
			' This branch is reached only when none of boxes 1 to 3 is at least as large as all
			' the others, which leaves box 4 as the largest.
			Call DChartMaxMin(Single_axis_move_speed_max(intChoiceAxisNo4))
		End If
		Exit Sub
Here: 
		MsgBox("Float Number required ")
	End Sub
	Private Sub T_Acceleration_2_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles T_Acceleration_2.TextChanged
		If DefInstance.IsLoaded = False Then Exit Sub
		On Error GoTo Here
		If para_flag = 1 Then Exit Sub
		' Stores the acceleration time for the second axis, or restores the stored value when the
		' text is not numeric. The nested TextChanged raised by the restore then stores that same
		' value.
		If IsNumeric(T_Acceleration_2.Text) = True Then
			Single_axis_move_time_acc(intChoiceAxisNo2) = CDbl(T_Acceleration_2.Text)
		Else
			T_Acceleration_2.Text = CStr(Single_axis_move_time_acc(intChoiceAxisNo2))
		End If
		Exit Sub
Here: 
		MsgBox("Float Number required ")
	End Sub
	Private Sub T_Deceleration_2_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles T_Deceleration_2.TextChanged
		If DefInstance.IsLoaded = False Then Exit Sub
		On Error GoTo Here
		If para_flag = 1 Then Exit Sub
		' The same store-or-restore pattern, applied to the deceleration-time array.
		If IsNumeric(T_Deceleration_2.Text) = True Then
			Single_axis_move_time_dec(intChoiceAxisNo2) = CDbl(T_Deceleration_2.Text)
		Else
			T_Deceleration_2.Text = CStr(Single_axis_move_time_dec(intChoiceAxisNo2))
		End If
		Exit Sub
Here: 
		MsgBox("Float Number required ")
	End Sub
	''' <summary>
	''' Unlike the text handlers, the radio handlers do not check para_flag, so checking this button
	''' from code while the form is loaded also writes the array.
	''' </summary>
	Private Sub Repeat_Mode_OFF_2_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Repeat_Mode_OFF_2.CheckedChanged
		If DefInstance.IsLoaded = False Then Exit Sub
		' The button that becomes unchecked also raises CheckedChanged. Only the one that becomes
		' checked writes, so each switch stores exactly one value. OFF stores 0.
		If sender.Checked Then
			Single_axis_move_repeat_mode(intChoiceAxisNo2) = 0
		End If
	End Sub
	Private Sub Repeat_Mode_ON_2_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Repeat_Mode_ON_2.CheckedChanged
		If DefInstance.IsLoaded = False Then Exit Sub
		' ON stores 1 for the second axis. Together with the OFF handler, this keeps the array
		' matching the checked radio button.
		If sender.Checked Then
			Single_axis_move_repeat_mode(intChoiceAxisNo2) = 1
		End If
	End Sub
    ''' <summary>
    ''' Fills the per-axis setting arrays for every card marked present, first from 8154.ini and
    ''' then from 8154MC.ini. Each axis is configured on the card only after both files have been
    ''' read for it, because the card calls combine values from both files.
    ''' </summary>
    Sub Load_Config54()
        Dim retStr As String
        Dim no As Integer
        Dim k As Integer

        Dim oldCursor As System.Windows.Forms.Cursor = Me.Cursor
        ' The wait cursor stays on for all file reads and card calls. It is restored at the end,
        ' also when one of them fails.
        Me.Cursor = System.Windows.Forms.Cursors.WaitCursor
        ' If a read, a conversion or a card call throws, the remaining axes and cards are skipped
        ' and the exception reaches the caller. The cursor is still restored in Finally.
        Try

        ' Both settings files are looked up under the folder held in WinDir.
        DesFile = WinDir & "\8154.ini"

        ' Each read is given a freshly null-filled buffer, so characters left from a longer
        ' earlier value are not carried into the next conversion.
        retStr = New String(Chr(0), 255)

        Dim ret As Long
        'sec is the section name in ini file;
        'ent is the key in ini file
        'def is the default value if the ent key does not exist in the ini file
        Dim sec As String
        Dim ent As String
        Dim def As String

        'Version of Controller and library
        sec = "System"
        ent = "MOTIONCREATOR_Ver"
        def = "0"
        ret = GetPrivateProfileString(sec, ent, def, retStr, 256, DesFile)

        retStr = New String(Chr(0), 255)
        sec = "System"
        ent = "DRVIER_Ver"
        def = "0"
        ret = GetPrivateProfileString(sec, ent, def, retStr, 256, DesFile)

        retStr = New String(Chr(0), 255)
        sec = "System"
        ent = "DLL_Ver"
        def = "0"
        ret = GetPrivateProfileString(sec, ent, def, retStr, 256, DesFile)

        ' Cards whose CARDS_PCI_8154_Status entry is not True are skipped entirely. Their axes
        ' keep whatever values the arrays already hold.
        For no = 0 To MAX_CARDS_PCI_8154 - 1
            If CARDS_PCI_8154_Status(no) = True Then
                ent = "Card" & CStr(no)

                ' Each card owns four consecutive axis numbers. Card 2 covers axes 8 to 11 and
                ' reads sections "Axis8" to "Axis11".
                For k = 4 * no To 4 * no + 3
                    sec = "Axis" & CStr(k)

                    retStr = New String(Chr(0), 255)
                    ent = "ALM_logic"
                    def = "0"
                    ret = GetPrivateProfileString(sec, ent, def, retStr, 256, DesFile)
                    ' A missing key returns the default "0", so the setting becomes 0. A value in
                    ' the file that CInt cannot convert throws and ends the whole load.
                    alm_logic(k) = CInt(retStr)

                    retStr = New String(Chr(0), 255)
                    ent = "ALM_Mode"
                    def = "0"
                    ret = GetPrivateProfileString(sec, ent, def, retStr, 256, DesFile)
                    alm_mode(k) = CInt(retStr)


                    retStr = New String(Chr(0), 255)
                    ent = "INP_Enable"
                    def = "0"
                    ret = GetPrivateProfileString(sec, ent, def, retStr, 256, DesFile)
                    inp_enable(k) = CInt(retStr)

                    retStr = New String(Chr(0), 255)
                    ent = "INP_Logic"
                    def = "0"
                    ret = GetPrivateProfileString(sec, ent, def, retStr, 256, DesFile)
                    inp_logic(k) = CInt(retStr)

                    retStr = New String(Chr(0), 255)
                    ent = "LIMIT_Logic"
                    def = "0"
                    ret = GetPrivateProfileString(sec, ent, def, retStr, 256, DesFile)
                    LIMIT_Logic(k) = CInt(retStr)

                    retStr = New String(Chr(0), 255)
                    ent = "PCS_Logic"
                    def = "0"
                    ret = GetPrivateProfileString(sec, ent, def, retStr, 256, DesFile)
                    pcs_logic(k) = CInt(retStr)


                    retStr = New String(Chr(0), 255)
                    ent = "LTC_Logic"
                    def = "0"
                    ret = GetPrivateProfileString(sec, ent, def, retStr, 256, DesFile)
                    ltc_logic(k) = CInt(retStr)

                    retStr = New String(Chr(0), 255)
                    ent = "ERC_Logic"
                    def = "0"
                    ret = GetPrivateProfileString(sec, ent, def, retStr, 256, DesFile)
                    erc_logic(k) = CInt(retStr)

                    retStr = New String(Chr(0), 255)
                    ent = "ERC_Pulse_Width"
                    def = "0"
                    ret = GetPrivateProfileString(sec, ent, def, retStr, 256, DesFile)
                    ERC_Pulse_Width(k) = CInt(retStr)

                    retStr = New String(Chr(0), 255)
                    ent = "ERC_Mode"
                    def = "0"
                    ret = GetPrivateProfileString(sec, ent, def, retStr, 256, DesFile)
                    erc_mode(k) = CInt(retStr)

                    retStr = New String(Chr(0), 255)
                    ent = "PLS_Iptmode"
                    def = "0"
                    ret = GetPrivateProfileString(sec, ent, def, retStr, 256, DesFile)
                    PLS_Iptmode(k) = CInt(retStr)

                    retStr = New String(Chr(0), 255)
                    ent = "PLS_logic"
                    def = "0"
                    ret = GetPrivateProfileString(sec, ent, def, retStr, 256, DesFile)
                    PLS_logic(k) = CInt(retStr)

                    retStr = New String(Chr(0), 255)
                    ent = "PLS_outmode"
                    def = "0"
                    ret = GetPrivateProfileString(sec, ent, def, retStr, 256, DesFile)
                    PLS_outmode(k) = CInt(retStr)

                    retStr = New String(Chr(0), 255)
                    ent = "Move_Ratio"
                    def = "0"
                    ret = GetPrivateProfileString(sec, ent, def, retStr, 256, DesFile)
                    ' Read as a Double, so fractional ratios are kept. A zero here is replaced
                    ' further down, before the ratio is sent to the card.
                    move_ratio(k) = CDbl(retStr)

                    retStr = New String(Chr(0), 255)
                    ent = "LTC_Src"
                    def = "0"
                    ret = GetPrivateProfileString(sec, ent, def, retStr, 256, DesFile)
                    ltc_src(k) = CInt(retStr)

                    retStr = New String(Chr(0), 255)
                    ent = "Feedback_Src"
                    def = "0"
                    ret = GetPrivateProfileString(sec, ent, def, retStr, 256, DesFile)
                    Feedback_Src(k) = CInt(retStr)

                    retStr = New String(Chr(0), 255)
                    ent = "Home_mode"
                    def = "0"
                    ret = GetPrivateProfileString(sec, ent, def, retStr, 256, DesFile)
                    Home_mode(k) = CInt(retStr)


                    retStr = New String(Chr(0), 255)
                    ent = "ORG_Logic"
                    def = "0"
                    ret = GetPrivateProfileString(sec, ent, def, retStr, 256, DesFile)
                    org_logic(k) = CInt(retStr)

                    retStr = New String(Chr(0), 255)
                    ent = "EZ_Logic"
                    def = "0"
                    ret = GetPrivateProfileString(sec, ent, def, retStr, 256, DesFile)
                    ez_logic(k) = CInt(retStr)

                    retStr = New String(Chr(0), 255)
                    ent = "EZ_Count"
                    def = "0"
                    ret = GetPrivateProfileString(sec, ent, def, retStr, 256, DesFile)
                    ez_count(k) = CInt(retStr)

                    retStr = New String(Chr(0), 255)
                    ent = "ERC_Out"
                    def = "0"
                    ret = GetPrivateProfileString(sec, ent, def, retStr, 256, DesFile)
                    ERC_Out(k) = CInt(retStr)

                    retStr = New String(Chr(0), 255)
                    ent = "PLUS_Limit"
                    def = "0"
                    ret = GetPrivateProfileString(sec, ent, def, retStr, 256, DesFile)
                    ' Stored as a Double, but converted with CInt when sent to the card. CInt
                    ' rounds halves to even, so 1000.5 becomes 1000 and 1001.5 becomes 1002, and a
                    ' value outside the Integer range throws.
                    PLUS_Limit(k) = CDbl(retStr)

                    retStr = New String(Chr(0), 255)
                    ent = "NEG_Limit"
                    def = "0"
                    ret = GetPrivateProfileString(sec, ent, def, retStr, 256, DesFile)
                    NEG_Limit(k) = CDbl(retStr)

                    retStr = New String(Chr(0), 255)
                    ent = "FA_Speed"
                    def = "0"
                    ret = GetPrivateProfileString(sec, ent, def, retStr, 256, DesFile)
                    FA_Speed(k) = CDbl(retStr)

                    retStr = New String(Chr(0), 255)
                    ent = "SD_Mode"
                    def = "0"
                    ret = GetPrivateProfileString(sec, ent, def, retStr, 256, DesFile)
                    sd_mode(k) = CInt(retStr)

                    retStr = New String(Chr(0), 255)
                    ent = "SD_Logic"
                    def = "0"
                    ret = GetPrivateProfileString(sec, ent, def, retStr, 256, DesFile)
                    sd_logic(k) = CInt(retStr)

                    retStr = New String(Chr(0), 255)
                    ent = "SD_Latch"
                    def = "0"
                    ret = GetPrivateProfileString(sec, ent, def, retStr, 256, DesFile)
                    sd_latch(k) = CInt(retStr)


                    retStr = New String(Chr(0), 255)
                    ent = "SVON_logic"
                    def = "0"
                    ret = GetPrivateProfileString(sec, ent, def, retStr, 256, DesFile)
                    SVON_logic(k) = CInt(retStr)

                    retStr = New String(Chr(0), 255)
                    ent = "Limit_mode"
                    def = "0"
                    ret = GetPrivateProfileString(sec, ent, def, retStr, 256, DesFile)
                    Limit_mode(k) = CInt(retStr)

                    'protect the move_ratio;
                    If move_ratio(k) = 0 Then
                        ' A missing Move_Ratio key reads as 0 and ends up as 1 here.
                        move_ratio(k) = 1
                    End If

                    'protect the speed range
                    If Speed_range(k) = 0 Then
                        Speed_range(k) = 100000
                    End If

                Next

            End If
        Next

        ' The second file uses the same "AxisN" section names for the same cards and axes as the
        ' first.
        DesFile = WinDir & "\8154MC.ini"

        For no = 0 To MAX_CARDS_PCI_8154 - 1
            If CARDS_PCI_8154_Status(no) = True Then
                ent = "Card" & CStr(no)

                For k = 4 * no To 4 * no + 3
                    sec = "Axis" & CStr(k)

                    retStr = New String(Chr(0), 255)
                    ent = "int_factor"
                    def = "0"
                    ret = GetPrivateProfileString(sec, ent, def, retStr, 256, DesFile)
                    int_factor(k) = CInt(retStr)

                    retStr = New String(Chr(0), 255)
                    ent = "Soft_Limit_enable"
                    def = "0"
                    ret = GetPrivateProfileString(sec, ent, def, retStr, 256, DesFile)
                    Soft_Limit_enable(k) = CInt(retStr)


                    retStr = New String(Chr(0), 255)
                    ent = "Soft_Limit_mode"
                    def = "0"
                    ret = GetPrivateProfileString(sec, ent, def, retStr, 256, DesFile)
                    Soft_Limit_mode(k) = CInt(retStr)


                    retStr = New String(Chr(0), 255)
                    ent = "sd_enable"
                    def = "0"
                    ret = GetPrivateProfileString(sec, ent, def, retStr, 256, DesFile)
                    sd_enable(k) = CInt(retStr)

                    retStr = New String(Chr(0), 255)
                    ent = "Speed_range"
                    def = "0"
                    ret = GetPrivateProfileString(sec, ent, def, retStr, 256, DesFile)
                    ' Speed_range is taken from this file, so the value checked against 0 in the
                    ' first loop is replaced here.
                    Speed_range(k) = CDbl(retStr)
                    If Speed_range(k) = 0 Then
                        ' A missing or zero Speed_range becomes 100000, so no axis is left with a
                        ' range of 0.
                        Speed_range(k) = 100000
                    End If

                    retStr = New String(Chr(0), 255)
                    ent = "Fix_speed_flag"
                    def = "0"
                    ret = GetPrivateProfileString(sec, ent, def, retStr, 256, DesFile)
                    Fix_speed_flag(k) = CInt(retStr)

                    retStr = New String(Chr(0), 255)
                    ent = "Single_axis_move_profile"
                    def = "0"
                    ret = GetPrivateProfileString(sec, ent, def, retStr, 256, DesFile)
                    Single_axis_move_profile(k) = CInt(retStr)

                    retStr = New String(Chr(0), 255)
                    ent = "Single_axis_move_mode"
                    def = "0"
                    ret = GetPrivateProfileString(sec, ent, def, retStr, 256, DesFile)
                    Single_axis_move_mode(k) = CInt(retStr)

                    retStr = New String(Chr(0), 255)
                    ent = "Single_axis_move_repeat_mode"
                    def = "0"
                    ret = GetPrivateProfileString(sec, ent, def, retStr, 256, DesFile)
                    Single_axis_move_repeat_mode(k) = CInt(retStr)

                    retStr = New String(Chr(0), 255)
                    ent = "Single_axis_move_position_abs1"
                    def = "0"
                    ret = GetPrivateProfileString(sec, ent, def, retStr, 256, DesFile)
                    Single_axis_move_position_abs1(k) = CDbl(retStr)

                    retStr = New String(Chr(0), 255)
                    ent = "Single_axis_move_position_abs2"
                    def = "0"
                    ret = GetPrivateProfileString(sec, ent, def, retStr, 256, DesFile)
                    Single_axis_move_position_abs2(k) = CDbl(retStr)

                    retStr = New String(Chr(0), 255)
                    ent = "Single_axis_move_position_rel"
                    def = "0"
                    ret = GetPrivateProfileString(sec, ent, def, retStr, 256, DesFile)
                    Single_axis_move_position_rel(k) = CDbl(retStr)

                    retStr = New String(Chr(0), 255)
                    ent = "Single_axis_move_speed_min"
                    def = "0"
                    ret = GetPrivateProfileString(sec, ent, def, retStr, 256, DesFile)
                    Single_axis_move_speed_min(k) = CDbl(retStr)

                    retStr = New String(Chr(0), 255)
                    ent = "Single_axis_move_speed_max"
                    def = "0"
                    ret = GetPrivateProfileString(sec, ent, def, retStr, 256, DesFile)
                    Single_axis_move_speed_max(k) = CDbl(retStr)

                    retStr = New String(Chr(0), 255)
                    ent = "Single_axis_move_time_acc"
                    def = "0"
                    ret = GetPrivateProfileString(sec, ent, def, retStr, 256, DesFile)
                    Single_axis_move_time_acc(k) = CDbl(retStr)

                    retStr = New String(Chr(0), 255)
                    ent = "Single_axis_move_time_dec"
                    def = "0"
                    ret = GetPrivateProfileString(sec, ent, def, retStr, 256, DesFile)
                    Single_axis_move_time_dec(k) = CDbl(retStr)

                    retStr = New String(Chr(0), 255)
                    ent = "Single_axis_move_s_vsacc"
                    def = "0"
                    ret = GetPrivateProfileString(sec, ent, def, retStr, 256, DesFile)
                    Single_axis_move_s_vsacc(k) = CDbl(retStr)

                    retStr = New String(Chr(0), 255)
                    ent = "Single_axis_move_s_vsdec"
                    def = "0"
                    ret = GetPrivateProfileString(sec, ent, def, retStr, 256, DesFile)
                    Single_axis_move_s_vsdec(k) = CDbl(retStr)

                    retStr = New String(Chr(0), 255)
                    ent = "Single_axis_move_delay"
                    def = "0"
                    ret = GetPrivateProfileString(sec, ent, def, retStr, 256, DesFile)
                    Single_axis_move_delay(k) = CDbl(retStr)

                    retStr = New String(Chr(0), 255)
                    ent = "Home_mode"
                    ' The default is the value already read from 8154.ini. If this file lacks the
                    ' key, that same number comes back: 8154.ini giving 2 and no Home_mode here
                    ' leaves 2.
                    def = CStr(Home_mode(k))
                    ret = GetPrivateProfileString(sec, ent, def, retStr, 256, DesFile)
                    ' Replaces the Home_mode read from 8154.ini for this axis, if the key is here.
                    Home_mode(k) = CInt(retStr)

                    ' From here on, both files have been read for axis k, so each call gets the
                    ' final merged value. Values are narrowed with CShort, and a setting outside
                    ' the Short range throws.
                    B_8154_set_limit_logic(CShort(k), CShort(LIMIT_Logic(k)))
                    B_8154_set_pcs_logic(CShort(k), CShort(pcs_logic(k)))
                    B_8154_set_ltc_logic(CShort(k), CShort(ltc_logic(k)))
                    ' One call sets both the in-position enable and its logic level.
                    B_8154_set_inp(CShort(k), CShort(inp_enable(k)), CShort(inp_logic(k)))
                    ' One call sets the ERC logic, pulse width and mode together.
                    B_8154_set_erc(CShort(k), CShort(erc_logic(k)), CShort(ERC_Pulse_Width(k)), CShort(erc_mode(k)))

                    B_8154_set_alm(CShort(k), CShort(alm_logic(k)), CShort(alm_mode(k)))

                    B_8154_set_pls_iptmode(CShort(k), CShort(PLS_Iptmode(k)), CShort(PLS_logic(k)))
                    B_8154_set_pls_outmode(CShort(k), CShort(PLS_outmode(k)))
                    B_8154_set_move_ratio(CShort(k), CDbl(move_ratio(k)))
                    B_8154_set_latch_source(CShort(k), CShort(ltc_src(k)))
                    B_8154_set_feedback_src(CShort(k), CShort(Feedback_Src(k)))
                    ' Uses Home_mode after any override from 8154MC.ini, together with the origin
                    ' and EZ settings, which come only from 8154.ini.
                    B_8154_set_home_config(CShort(k), CShort(Home_mode(k)), CShort(org_logic(k)), CShort(ez_logic(k)), CShort(ez_count(k)), CShort(ERC_Out(k)))

                    ' The limit values are always sent. Whether the soft limit is switched on is
                    ' decided separately below.
                    B_8154_set_soft_limit(CShort(k), CInt(PLUS_Limit(k)), CInt(NEG_Limit(k)))
                    B_8154_set_fa_speed(CShort(k), CDbl(FA_Speed(k)))
                    B_8154_set_sd(CShort(k), CShort(sd_logic(k)), CShort(sd_latch(k)), CShort(sd_mode(k)))
                    B_8154_set_limit_mode(CShort(k), CShort(Limit_mode(k)))
                    ' Only a flag of exactly 1 enables the soft limit. Any other value makes no
                    ' enable call, so this method leaves the card's soft-limit on/off state
                    ' unchanged.
                    If Soft_Limit_enable(k) = 1 Then
                        B_8154_enable_soft_limit(CShort(k), CShort(Soft_Limit_mode(k)))
                    End If
                    ' Unlike the soft limit, the SD enable value is always passed on as read, so 0
                    ' disables SD on the card.
                    B_8154_enable_sd(CShort(k), CShort(sd_enable(k)))
                    B_8154_set_servo(CShort(k), CShort(SVON_logic(k)))
                    ' int_factor is passed without a Short conversion, unlike the other settings.
                    B_8154_set_motion_int_factor(CShort(k), int_factor(k))

                Next k

                ' One interrupt setting per present card, stored at index 2 * no. Card 1 uses
                ' index 2 and card 3 uses index 6. The odd indices are left as they were.
                INT_enable(2 * no) = 1

                ' Runs once per present card, after all four of its axes have been configured.
                B_8154_int_control(CShort(no), CShort(INT_enable(2 * no)))
            End If
        Next no

        Finally
        ' Restores the cursor saved at entry.
        Me.Cursor = oldCursor
        End Try
    End Sub

End Class
