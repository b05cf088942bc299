' A Windows form that holds the settings of four motion axes; this part covers the column of boxes
' for the second selected axis and the routine that loads card settings. Each edit handler writes
' a valid number into a shared per-axis array at slot intChoiceAxisNo2, or puts the stored value
' back when the text is not a number. Load_Config58 reads 8158.ini and 8158MC.ini from WinDir into
' those arrays for every card whose CARDS_PCI_8158_Status entry is True. It then sends each axis's
' settings to the card through the B_8158_ calls. The handlers edit the Single_axis_move_* values
' that Load_Config58 fills.
Option Strict Off
Option Explicit On
Imports VB = Microsoft.VisualBasic
Partial Friend Class fouraxisoperate58
	Inherits System.Windows.Forms.Form

	''' <summary>
	''' Boxes for axis 2's start velocity and acceleration and deceleration times; the Handles
	''' clauses below tie their TextChanged events to the matching handlers.
	''' </summary>
	Public WithEvents Start_Velocity_2 As System.Windows.Forms.TextBox
	Public WithEvents T_Acceleration_2 As System.Windows.Forms.TextBox
	Public WithEvents T_Deceleration_2 As System.Windows.Forms.TextBox

    ''' <summary>
    ''' Numeric text is stored as a Double in Single_axis_move_speed_min(intChoiceAxisNo2). Any
    ''' other text, an empty box included, is replaced by the stored value. Setting Text raises
    ''' TextChanged again, and that nested call finds numeric text and stores the same value, so
    ''' "abc" over a stored 100 leaves the box showing "100".
    ''' </summary>
    Private Sub Start_Velocity_2_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Start_Velocity_2.TextChanged


        ' Every edit handler below returns at once unless DefInstance.IsLoaded is True, so
        ' edits count only while that flag holds.
        If DefInstance.IsLoaded = False Then Exit Sub
        ' Any runtime error from here to Exit Sub, such as a failed CDbl, jumps to MsgBoxErr,
        ' which shows the message and leaves the stored value unchanged.
        On Error GoTo MsgBoxErr

        ' While para_flag is 1, text changes neither update the array nor revert the box.
        If para_flag = 1 Then Exit Sub

        If IsNumeric(Start_Velocity_2.Text) Then
            Single_axis_move_speed_min(intChoiceAxisNo2) = CDbl(Start_Velocity_2.Text)
        Else
            Start_Velocity_2.Text = CStr(Single_axis_move_speed_min(intChoiceAxisNo2))
        End If

        ' Exit Sub keeps the normal path from running on into the error label below.
        Exit Sub
MsgBoxErr:
        MsgBox("Float Number required ")

    End Sub
    ''' <summary>
    ''' Stores axis 2's maximum velocity in the same way as the start velocity, then passes the
    ''' largest of the four maximum velocities to DChartMaxMin.
    ''' </summary>
    Private Sub Maximum_Velocity_2_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Maximum_Velocity_2.TextChanged
        If DefInstance.IsLoaded = False Then Exit Sub
        On Error GoTo MsgBoxErr

        If para_flag = 1 Then Exit Sub

        If IsNumeric(Maximum_Velocity_2.Text) Then
            Single_axis_move_speed_max(intChoiceAxisNo2) = CDbl(Maximum_Velocity_2.Text)
        Else
            Maximum_Velocity_2.Text = CStr(Single_axis_move_speed_max(intChoiceAxisNo2))
        End If


        ' All four boxes are parsed, and And evaluates every comparison, so a non-numeric text in
        ' any of the other three boxes raises an error and shows the message. On ties the earliest
        ' box wins: with 5000, 8000, 8000 and 3000, box 1 fails and box 2 is chosen.
        If CDbl(Maximum_Velocity_1.Text) >= CDbl(Maximum_Velocity_2.Text) And _
           CDbl(Maximum_Velocity_1.Text) >= CDbl(Maximum_Velocity_3.Text) And _
           CDbl(Maximum_Velocity_1.Text) >= CDbl(Maximum_Velocity_4.Text) Then
            ' DChartMaxMin gets the stored array value of the winning axis, read through its
            ' intChoiceAxisNo index, not the box text.
            DChartMaxMin(Single_axis_move_speed_max(intChoiceAxisNo1))

        ElseIf CDbl(Maximum_Velocity_2.Text) >= CDbl(Maximum_Velocity_1.Text) And _
               CDbl(Maximum_Velocity_2.Text) >= CDbl(Maximum_Velocity_3.Text) And _
               CDbl(Maximum_Velocity_2.Text) >= CDbl(Maximum_Velocity_4.Text) Then
            DChartMaxMin(Single_axis_move_speed_max(intChoiceAxisNo2))

        ElseIf CDbl(Maximum_Velocity_3.Text) >= CDbl(Maximum_Velocity_1.Text) And _
               CDbl(Maximum_Velocity_3.Text) >= CDbl(Maximum_Velocity_2.Text) And _
               CDbl(Maximum_Velocity_3.Text) >= CDbl(Maximum_Velocity_4.Text) Then
            DChartMaxMin(Single_axis_move_speed_max(intChoiceAxisNo3))

        Else
            ' Box 4 is reached only when none of boxes 1 to 3 is at least as large as every other
            ' box, so box 4 is then strictly the largest.
            DChartMaxMin(Single_axis_move_speed_max(intChoiceAxisNo4))
        End If
        Exit Sub
MsgBoxErr:
        MsgBox("Float Number required ")

    End Sub
    ''' <summary>
    ''' Stores axis 2's acceleration time in Single_axis_move_time_acc. Non-numeric text is reset to
    ''' the stored value, as in the velocity handlers.
    ''' </summary>
    Private Sub T_Acceleration_2_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles T_Acceleration_2.TextChanged
        If DefInstance.IsLoaded = False Then Exit Sub
        On Error GoTo MsgBoxErr

        If para_flag = 1 Then Exit Sub

        If IsNumeric(T_Acceleration_2.Text) Then
            Single_axis_move_time_acc(intChoiceAxisNo2) = CDbl(T_Acceleration_2.Text)
        Else
            T_Acceleration_2.Text = CStr(Single_axis_move_time_acc(intChoiceAxisNo2))
        End If

        Exit Sub
MsgBoxErr:
        MsgBox("Float Number required ")

    End Sub
	''' <summary>
	''' Stores axis 2's deceleration time in Single_axis_move_time_dec, with the same reset of
	''' non-numeric text.
	''' </summary>
	Private Sub T_Deceleration_2_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles T_Deceleration_2.TextChanged
		If DefInstance.IsLoaded = False Then Exit Sub
		On Error GoTo MsgBoxErr

		If para_flag = 1 Then Exit Sub

		If IsNumeric(T_Deceleration_2.Text) Then
			Single_axis_move_time_dec(intChoiceAxisNo2) = CDbl(T_Deceleration_2.Text)
		Else
			T_Deceleration_2.Text = CStr(Single_axis_move_time_dec(intChoiceAxisNo2))
		End If

		Exit Sub
MsgBoxErr: 
		MsgBox("Float Number required ")

	End Sub
	''' <summary>
	''' Of the two repeat-mode buttons, only the one becoming checked writes, because the other
	''' one's handler sees Checked as False. OFF stores 0 and ON stores 1.
	''' </summary>
	Private Sub Repeat_Mode_OFF_2_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Repeat_Mode_OFF_2.CheckedChanged
		If DefInstance.IsLoaded = False Then Exit Sub
		' sender is typed Object, so .Checked is resolved late-bound, which Option Strict Off
		' permits.
		If CBool(sender.Checked) = True Then Single_axis_move_repeat_mode(intChoiceAxisNo2) = 0
	End Sub
	Private Sub Repeat_Mode_ON_2_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Repeat_Mode_ON_2.CheckedChanged
		If DefInstance.IsLoaded = False Then Exit Sub
		' Stores 1 in Single_axis_move_repeat_mode for the axis at intChoiceAxisNo2.
		If CBool(sender.Checked) = True Then Single_axis_move_repeat_mode(intChoiceAxisNo2) = 1
	End Sub
    '-----------------------------------------------------------------------------------------------
    ' Purpose:  Load parameters
    ' Inputs:   None
    ' Outputs:  None
    '-----------------------------------------------------------------------------------------------
    Public Sub Load_Config58()

        Dim OldCursor As System.Windows.Forms.Cursor
        Dim buffer As String
        Dim myTemp As Long
        ' In VB.NET all three of these names are String. i carries each key name and j its default
        ' text.
        Dim i, j, SectionName As String
        Dim AxisName As String

        Dim ic, k As Integer


 
        ' The wait cursor is shown for the whole load. The Finally block puts the saved cursor
        ' back.
        OldCursor = Me.Cursor
        Me.Cursor = System.Windows.Forms.Cursors.WaitCursor
        Try

        '8158.ini
        'SYSTEM
        DesFile = WinDir & "\8158.ini"

        ' GetPrivateProfileString writes the value into this preallocated buffer, so a fresh
        ' buffer is made before every read.
        buffer = New String(Chr(0), 255)
        SectionName = "System"
        i = "MOTIONCREATOR_Ver" : j = "0"
        ' The return value is the count of characters copied. With default "0", a missing key
        ' reads as 0.
        myTemp = GetPrivateProfileString(SectionName, i, j, buffer, 256, DesFile)
        buffer = New String(Chr(0), 255)
        SectionName = "System"
        i = "DRVIER_Ver" : j = "0"
        myTemp = GetPrivateProfileString(SectionName, i, j, buffer, 256, DesFile)
        buffer = New String(Chr(0), 255)
        SectionName = "System"
        i = "DLL_Ver" : j = "0"
        myTemp = GetPrivateProfileString(SectionName, i, j, buffer, 256, DesFile)

        ' Only cards whose status entry is True are read. Other cards keep whatever their arrays
        ' already hold.
        For ic = 0 To MAX_CARDS_PCI_8158 - 1

            If CARDS_PCI_8158_Status(ic) = True Then

                SectionName = "Card" & ic

                ' Each card owns eight consecutive axis numbers, so card 1 covers Axis8 through
                ' Axis15. Each axis is read from the INI section named "Axis" plus that number.
                For k = 8 * ic To 8 * ic + 7
                    AxisName = "Axis" & k

                    buffer = New String(Chr(0), 255)
                    i = "ALM_logic" : j = "0"
                    myTemp = GetPrivateProfileString(AxisName, i, j, buffer, 256, DesFile)
                    ' CInt converts the buffer text. A value that is not numeric, or is beyond
                    ' Integer range, throws, and the exception leaves Load_Config58 through the
                    ' Finally block.
                    alm_logic(k) = CInt(buffer)

                    buffer = New String(Chr(0), 255)
                    i = "ALM_Mode" : j = "0"
                    myTemp = GetPrivateProfileString(AxisName, i, j, buffer, 256, DesFile)
                    alm_mode(k) = CInt(buffer)

                    buffer = New String(Chr(0), 255)
                    i = "INP_Enable" : j = "0"
                    myTemp = GetPrivateProfileString(AxisName, i, j, buffer, 256, DesFile)
                    inp_enable(k) = CInt(buffer)

                    buffer = New String(Chr(0), 255)
                    i = "INP_Logic" : j = "0"
                    myTemp = GetPrivateProfileString(AxisName, i, j, buffer, 256, DesFile)
                    inp_logic(k) = CInt(buffer)

                    buffer = New String(Chr(0), 255)
                    i = "LIMIT_Logic" : j = "0"
                    myTemp = GetPrivateProfileString(AxisName, i, j, buffer, 256, DesFile)
                    LIMIT_Logic(k) = CInt(buffer)

                    buffer = New String(Chr(0), 255)
                    i = "PCS_Logic" : j = "0"
                    myTemp = GetPrivateProfileString(AxisName, i, j, buffer, 256, DesFile)
                    pcs_logic(k) = CInt(buffer)

                    buffer = New String(Chr(0), 255)
                    i = "LTC_Logic" : j = "0"
                    myTemp = GetPrivateProfileString(AxisName, i, j, buffer, 256, DesFile)
                    ltc_logic(k) = CInt(buffer)

                    buffer = New String(Chr(0), 255)
                    i = "ERC_Logic" : j = "0"
                    myTemp = GetPrivateProfileString(AxisName, i, j, buffer, 256, DesFile)
                    erc_logic(k) = CInt(buffer)

                    buffer = New String(Chr(0), 255)
                    i = "ERC_Pulse_Width" : j = "0"
                    myTemp = GetPrivateProfileString(AxisName, i, j, buffer, 256, DesFile)
                    ERC_Pulse_Width(k) = CInt(buffer)

                    buffer = New String(Chr(0), 255)
                    i = "ERC_Mode" : j = "0"
                    myTemp = GetPrivateProfileString(AxisName, i, j, buffer, 256, DesFile)
                    erc_mode(k) = CInt(buffer)

                    buffer = New String(Chr(0), 255)
                    i = "PLS_Iptmode" : j = "0"
                    myTemp = GetPrivateProfileString(AxisName, i, j, buffer, 256, DesFile)
                    PLS_Iptmode(k) = CInt(buffer)

                    buffer = New String(Chr(0), 255)
                    i = "PLS_logic" : j = "0"
                    myTemp = GetPrivateProfileString(AxisName, i, j, buffer, 256, DesFile)
                    PLS_logic(k) = CInt(buffer)

                    buffer = New String(Chr(0), 255)
                    i = "PLS_outmode" : j = "0"
                    myTemp = GetPrivateProfileString(AxisName, i, j, buffer, 256, DesFile)
                    PLS_outmode(k) = CInt(buffer)

                    buffer = New String(Chr(0), 255)
                    i = "Move_Ratio" : j = "0"
                    myTemp = GetPrivateProfileString(AxisName, i, j, buffer, 256, DesFile)
                    ' Move_Ratio is kept as a Double, so fractional ratios are read as written.
                    move_ratio(k) = CDbl(buffer)

                    buffer = New String(Chr(0), 255)
                    i = "LTC_Src" : j = "0"
                    myTemp = GetPrivateProfileString(AxisName, i, j, buffer, 256, DesFile)
                    ltc_src(k) = CInt(buffer)

                    buffer = New String(Chr(0), 255)
                    i = "Feedback_Src" : j = "0"
                    myTemp = GetPrivateProfileString(AxisName, i, j, buffer, 256, DesFile)
                    Feedback_Src(k) = CInt(buffer)

                    buffer = New String(Chr(0), 255)
                    i = "Home_mode" : j = "0"
                    myTemp = GetPrivateProfileString(AxisName, i, j, buffer, 256, DesFile)
                    Home_mode(k) = CInt(buffer)

                    buffer = New String(Chr(0), 255)
                    i = "ORG_Logic" : j = "0"
                    myTemp = GetPrivateProfileString(AxisName, i, j, buffer, 256, DesFile)
                    org_logic(k) = CInt(buffer)

                    buffer = New String(Chr(0), 255)
                    i = "EZ_Logic" : j = "0"
                    myTemp = GetPrivateProfileString(AxisName, i, j, buffer, 256, DesFile)
                    ez_logic(k) = CInt(buffer)

                    buffer = New String(Chr(0), 255)
                    i = "EZ_Count" : j = "0"
                    myTemp = GetPrivateProfileString(AxisName, i, j, buffer, 256, DesFile)
                    ez_count(k) = CInt(buffer)

                    buffer = New String(Chr(0), 255)
                    i = "ERC_Out" : j = "0"
                    myTemp = GetPrivateProfileString(AxisName, i, j, buffer, 256, DesFile)
                    ERC_Out(k) = CInt(buffer)

                    buffer = New String(Chr(0), 255)
                    i = "PLUS_Limit" : j = "0"
                    myTemp = GetPrivateProfileString(AxisName, i, j, buffer, 256, DesFile)
                    ' The soft limits are read as Doubles here and narrowed with CInt only when
                    ' they are passed to the card.
                    PLUS_Limit(k) = CDbl(buffer)

                    buffer = New String(Chr(0), 255)
                    i = "NEG_Limit" : j = "0"
                    myTemp = GetPrivateProfileString(AxisName, i, j, buffer, 256, DesFile)
                    NEG_Limit(k) = CDbl(buffer)

                    buffer = New String(Chr(0), 255)
                    i = "FA_Speed" : j = "0"
                    myTemp = GetPrivateProfileString(AxisName, i, j, buffer, 256, DesFile)
                    FA_Speed(k) = CDbl(buffer)


                    buffer = New String(Chr(0), 255)
                    i = "SD_Mode" : j = "0"
                    myTemp = GetPrivateProfileString(AxisName, i, j, buffer, 256, DesFile)
                    sd_mode(k) = CInt(buffer)

                    buffer = New String(Chr(0), 255)
                    i = "SD_Logic" : j = "0"
                    myTemp = GetPrivateProfileString(AxisName, i, j, buffer, 256, DesFile)
                    sd_logic(k) = CInt(buffer)

                    buffer = New String(Chr(0), 255)
                    i = "SD_Latch" : j = "0"
                    myTemp = GetPrivateProfileString(AxisName, i, j, buffer, 256, DesFile)
                    sd_latch(k) = CInt(buffer)

                    buffer = New String(Chr(0), 255)
                    i = "SVON_logic" : j = "0"
                    myTemp = GetPrivateProfileString(AxisName, i, j, buffer, 256, DesFile)
                    SVON_logic(k) = CInt(buffer)

                    buffer = New String(Chr(0), 255)
                    i = "Limit_mode" : j = "0"
                    myTemp = GetPrivateProfileString(AxisName, i, j, buffer, 256, DesFile)
                    Limit_mode(k) = CInt(buffer)

                    ' A ratio of 0, such as from a missing key, becomes 1.
                    If move_ratio(k) = 0 Then move_ratio(k) = 1
                    If Speed_range(k) = 0 Then Speed_range(k) = 100000
                Next k

            End If

        Next ic


        '8158MC.ini
        'SYSTEM
        DesFile = WinDir & "\8158MC.ini"
        ' The second pass covers the same cards and axes again and reads 8158MC.ini. It also sends
        ' each axis's settings to the card, so the values read in the first pass are used here.
        For ic = 0 To MAX_CARDS_PCI_8158 - 1

            If CARDS_PCI_8158_Status(ic) = True Then

                SectionName = "Card" & ic


                For k = 8 * ic To 8 * ic + 7

                    AxisName = "Axis" & k

                    buffer = New String(Chr(0), 255)
                    i = "int_factor" : j = "0"
                    myTemp = GetPrivateProfileString(AxisName, i, j, buffer, 256, DesFile)
                    ' int_factor is later passed to B_8158_set_motion_int_factor for this axis.
                    int_factor(k) = CInt(buffer)

                    buffer = New String(Chr(0), 255)
                    i = "Soft_Limit_enable" : j = "0"
                    myTemp = GetPrivateProfileString(AxisName, i, j, buffer, 256, DesFile)
                    Soft_Limit_enable(k) = CInt(buffer)


                    buffer = New String(Chr(0), 255)
                    i = "Soft_Limit_mode" : j = "0"
                    myTemp = GetPrivateProfileString(AxisName, i, j, buffer, 256, DesFile)
                    Soft_Limit_mode(k) = CInt(buffer)


                    buffer = New String(Chr(0), 255)
                    i = "sd_enable" : j = "0"
                    myTemp = GetPrivateProfileString(AxisName, i, j, buffer, 256, DesFile)
                    sd_enable(k) = CInt(buffer)

                    buffer = New String(Chr(0), 255)
                    i = "Speed_range" : j = "0"
                    myTemp = GetPrivateProfileString(AxisName, i, j, buffer, 256, DesFile)
                    Speed_range(k) = CDbl(buffer)
                    ' A missing or zero Speed_range becomes 100000.
                    If Speed_range(k) = 0 Then Speed_range(k) = 100000

					buffer = New String(Chr(0), 255)
					i = "Fix_speed_flag" : j = "0"
					myTemp = GetPrivateProfileString(AxisName, i, j, buffer, 256, DesFile)
					Fix_speed_flag(k) = CInt(buffer)

					buffer = New String(Chr(0), 255)
					i = "Single_axis_move_profile" : j = "0"
					myTemp = GetPrivateProfileString(AxisName, i, j, buffer, 256, DesFile)
					Single_axis_move_profile(k) = CInt(buffer)

					buffer = New String(Chr(0), 255)
					i = "Single_axis_move_mode" : j = "0"
					myTemp = GetPrivateProfileString(AxisName, i, j, buffer, 256, DesFile)
					Single_axis_move_mode(k) = CInt(buffer)

					buffer = New String(Chr(0), 255)
					i = "Single_axis_move_repeat_mode" : j = "0"
					myTemp = GetPrivateProfileString(AxisName, i, j, buffer, 256, DesFile)
					Single_axis_move_repeat_mode(k) = CInt(buffer)

					buffer = New String(Chr(0), 255)
					i = "Single_axis_move_position_abs1" : j = "0"
					myTemp = GetPrivateProfileString(AxisName, i, j, buffer, 256, DesFile)
					Single_axis_move_position_abs1(k) = CDbl(buffer)

					buffer = New String(Chr(0), 255)
					i = "Single_axis_move_position_abs2" : j = "0"
					myTemp = GetPrivateProfileString(AxisName, i, j, buffer, 256, DesFile)
					Single_axis_move_position_abs2(k) = CDbl(buffer)

					buffer = New String(Chr(0), 255)
					i = "Single_axis_move_position_rel" : j = "0"
					myTemp = GetPrivateProfileString(AxisName, i, j, buffer, 256, DesFile)
					Single_axis_move_position_rel(k) = CDbl(buffer)

					buffer = New String(Chr(0), 255)
					i = "Single_axis_move_speed_min" : j = "0"
					myTemp = GetPrivateProfileString(AxisName, i, j, buffer, 256, DesFile)
					' These Single_axis_move_* values are the ones the edit handlers overwrite, so
					' an axis shown in the form starts from the file values.
					Single_axis_move_speed_min(k) = CDbl(buffer)

					buffer = New String(Chr(0), 255)
					i = "Single_axis_move_speed_max" : j = "0"
					myTemp = GetPrivateProfileString(AxisName, i, j, buffer, 256, DesFile)
					Single_axis_move_speed_max(k) = CDbl(buffer)

					buffer = New String(Chr(0), 255)
					i = "Single_axis_move_time_acc" : j = "0"
					myTemp = GetPrivateProfileString(AxisName, i, j, buffer, 256, DesFile)
					Single_axis_move_time_acc(k) = CDbl(buffer)

					buffer = New String(Chr(0), 255)
					i = "Single_axis_move_time_dec" : j = "0"
					myTemp = GetPrivateProfileString(AxisName, i, j, buffer, 256, DesFile)
					Single_axis_move_time_dec(k) = CDbl(buffer)

					buffer = New String(Chr(0), 255)
					i = "Single_axis_move_s_vsacc" : j = "0"
					myTemp = GetPrivateProfileString(AxisName, i, j, buffer, 256, DesFile)
					Single_axis_move_s_vsacc(k) = CDbl(buffer)

					buffer = New String(Chr(0), 255)
					i = "Single_axis_move_s_vsdec" : j = "0"
					myTemp = GetPrivateProfileString(AxisName, i, j, buffer, 256, DesFile)
					Single_axis_move_s_vsdec(k) = CDbl(buffer)

					buffer = New String(Chr(0), 255)
					i = "Single_axis_move_delay" : j = "0"
					myTemp = GetPrivateProfileString(AxisName, i, j, buffer, 256, DesFile)
					Single_axis_move_delay(k) = CDbl(buffer)

					buffer = New String(Chr(0), 255)
					' This Home_mode replaces the one read from 8158.ini, so the 8158MC.ini value,
					' where that file has one, is the one passed to B_8158_set_home_config.
					i = "Home_mode" : j = CStr(Home_mode(k))
					myTemp = GetPrivateProfileString(AxisName, i, j, buffer, 256, DesFile)
					Home_mode(k) = CInt(buffer)

					' * * * * * * * * * * * * * * * * * * * * * * * * * * * * * * * * * * * * *
                    'part 2 for configuration (setup)

					B_8158_set_limit_logic(k, LIMIT_Logic(k))
					' The set calls run for each axis in this order, after both files are read. A
					' read error for a later axis stops the loop, and the axes already handled
					' keep what was sent to them.
					B_8158_set_pcs_logic(k, pcs_logic(k))
                    B_8158_set_ltc_logic(k, ltc_logic(k))
                    B_8158_set_inp(k, inp_enable(k), inp_logic(k))
					B_8158_set_erc(k, erc_logic(k), ERC_Pulse_Width(k), erc_mode(k))
                    B_8158_set_alm(k, alm_logic(k), alm_mode(k))

					B_8158_set_pls_iptmode(k, PLS_Iptmode(k), PLS_logic(k))
					B_8158_set_pls_outmode(k, PLS_outmode(k))

					B_8158_set_move_ratio(k, move_ratio(k))
					B_8158_set_latch_source(k, ltc_src(k))
					B_8158_set_feedback_src(k, Feedback_Src(k))

					' Takes the Home_mode chosen above together with the origin, EZ and ERC
					' settings read from 8158.ini.
					B_8158_set_home_config(k, Home_mode(k), org_logic(k), ez_logic(k), ez_count(k), ERC_Out(k))
					' CInt rounds half to even, so a limit of 2.5 is sent as 2 and 3.5 as 4. A
					' limit outside Integer range throws.
					B_8158_set_soft_limit(k, CInt(PLUS_Limit(k)), CInt(NEG_Limit(k)))

					B_8158_set_fa_speed(k, FA_Speed(k))

                    B_8158_set_sd(k, sd_logic(k), sd_latch(k), sd_mode(k))
                    B_8158_set_limit_mode(k, Limit_mode(k))

                    ' The enable call is made only when Soft_Limit_enable is exactly 1, passing
                    ' Soft_Limit_mode. Any other value makes no soft-limit enable call here.
                    If (Soft_Limit_enable(k) = 1) Then
                        B_8158_enable_soft_limit(k, Soft_Limit_mode(k))
                    End If

                    ' sd_enable is passed as read, so 0 and 1 both reach the card.
                    B_8158_enable_sd(k, sd_enable(k))


                    ' Passes the SVON_logic value read from 8158.ini.
                    B_8158_set_servo(k, SVON_logic(k))

                    B_8158_set_motion_int_factor(k, int_factor(k))

                Next k

                ' The flag is kept at index 2*ic, so card 0 uses slot 0 and card 1 uses slot 2.
                INT_enable(2 * ic) = 1
                ' Runs once per active card, after all eight of its axes are set, with the card
                ' number and the flag just set to 1.
                B_8158_int_control(ic, INT_enable(2 * ic))

            End If

        Next ic

        Finally
        ' The cursor is restored when loading ends, also when a read fails.
        Me.Cursor = OldCursor
        End Try

    End Sub
End Class
