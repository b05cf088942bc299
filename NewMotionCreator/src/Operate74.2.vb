' Part of a Windows Forms dialog that stops a running single-axis move, moves the selection to the
' next card or axis, saves settings, closes the dialog, and loads per-axis settings from two INI
' files into shared arrays and then onto the motion cards. The handlers mostly change shared state
' (in_move, timer1go, para_flag, bolInRWData, IsLoaded) and re-enable the controls a move uses.
' Load_Config74 reads 8174.ini for every present card first, then reads 8174MC.ini in a second
' pass. Only that second pass calls the B_8174_set_* functions, so each axis is configured with
' values from both files.
Option Strict Off
Option Explicit On
Imports VB = Microsoft.VisualBasic
Partial Friend Class Operate74
	Inherits System.Windows.Forms.Form
	
	''' <summary>
	''' These three ActiveX boolean controls are tied together by DBoolean3_ButtonClick_1. A stop
	''' resets both states of DBoolean2 and state 0 of DBoolean3, and puts DBoolean1 back into
	''' dbControl mode with new colours.
	''' </summary>
	Public WithEvents DBoolean2 As AxBelbeLia.AxDBoolean
	Public WithEvents DBoolean3 As AxBelbeLia.AxDBoolean
	Public WithEvents DBoolean1 As AxBelbeLia.AxDBoolean
	Public WithEvents Distance As System.Windows.Forms.TextBox
	Public WithEvents grp_Single_axis_move_profile_1 As System.Windows.Forms.RadioButton
	Public WithEvents grp_Single_axis_move_profile_0 As System.Windows.Forms.RadioButton
	Public WithEvents grp_Single_axis_move_repeat_mode_1 As System.Windows.Forms.RadioButton
	
	Private Sub DBoolean3_ButtonClick_1(ByVal eventSender As System.Object, ByVal eventArgs As AxBelbeLia._DDBooleanEvents_ButtonClickEvent) Handles DBoolean3.ButtonClick
		' The event's state decides whether anything happens; only state 1 triggers the stop
		' sequence below.
		Dim state As Short = eventArgs.state
		
		' The handler acts only while IsLoaded is True. Close_Renamed_Click sets it False
		' before closing, so clicks after that are ignored.
		If Not Operate74.DefInstance.IsLoaded Then Exit Sub
		
		' Any other state value, such as 0 when the button is released, leaves the axis and the
		' controls untouched.
		If state = 1 Then
			' The exact text "Wait INP" in Text7 selects the emergency stop. Any other text,
			' including an empty box, gives a slow-down stop with 0.1 as its second argument.
			If Text7.Text = "Wait INP" Then
				B_8174_emg_stop(intChoiceAxisNo)
			Else
				B_8174_sd_stop(intChoiceAxisNo, 0.1)
			End If
			
			' Clearing in_move right after the stop call lets the shared code see the axis as idle
			' before the controls are turned back on.
			in_move = 0
			
			DBoolean2.SetState(0, 0)
			DBoolean2.SetState(1, 0)
			' Sleep runs on the UI thread, so the form handles no events for these 300 ms between
			' resetting DBoolean2 and DBoolean3.
			System.Threading.Thread.Sleep(300)
			DBoolean3.SetState(0, 0)
			
			' The navigation, save and close buttons are enabled again here, so a new card or axis
			' can be chosen only after a stop has been processed.
			Next_Card.Enabled = True
			Next_Axis.Enabled = True
			Save_Config.Enabled = True
			Close_Renamed.Enabled = True
			
			DBoolean1.ControlMode = BelbeLia.enumCtrlMode.dbControl
			
			' FromOle reads the value as 0x00BBGGRR. &HFF8080 gives R=0x80, G=0x80, B=0xFF and
			' &HFFC0C0 gives R=0xC0, G=0xC0, B=0xFF, so both the back and top colours are blues,
			' the top one lighter.
			DBoolean1.BackColor = System.Drawing.ColorTranslator.FromOle(&HFF8080)
			DBoolean1.TopColor = System.Drawing.ColorTranslator.FromOle(&HFFC0C0)
			
			' Re-enables the repeat-mode and profile choices and the motion parameter boxes for
			' the next move.
			grp_Single_axis_move_repeat_mode_0.Enabled = True
			grp_Single_axis_move_repeat_mode_1.Enabled = True
			grp_Single_axis_move_profile_0.Enabled = True
			grp_Single_axis_move_profile_1.Enabled = True
			Move_Delay.Enabled = True
			Distance.Enabled = True
			Start_Velocity.Enabled = True
			S_Acceleration.Enabled = True
			S_Deceleration.Enabled = True
			
		End If
	End Sub
	
	
	Private Sub Next_Card_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Next_Card.Click
		' timer1go, DBoolean2go and in_move are cleared before the selection changes, so no move
		' state carries over to the new card.
		timer1go = False
		Me.DBoolean2go = False
		in_move = 0
		' para_flag is 1 only while the new selection is picked and shown by DisplayData and
		' DisplayCardInfo, and is set back to 0 afterwards.
		para_flag = 1
		' The card status array is passed so that the next card can be picked from the cards
		' marked as present.
		NextChoiceCardNo(CARDS_PCI_8174_Status)
		Call DisplayData()
		Call DisplayCardInfo()
		para_flag = 0
	End Sub
	
	Private Sub Next_Axis_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Next_Axis.Click
		' Same sequence as Next_Card_Click, except that NextCoiceAxisNo advances the axis instead
		' of the card.
		timer1go = False
		Me.DBoolean2go = False
		in_move = 0
		para_flag = 1
		NextCoiceAxisNo(CARDS_PCI_8174_Status)
		Call DisplayData()
		Call DisplayCardInfo()
		para_flag = 0
	End Sub
	
	Private Sub Save_Config_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Save_Config.Click
		' bolInRWData stays True through Save_Config74 and the modal MsgBox. It is cleared only
		' after the user dismisses the message.
		bolInRWData = True
		Call Save_Config74()
		' The message shows both file names joined by a literal "&", for example
		' "<WinDir>\8174.ini & 8174MC.ini".
		MsgBox("Save to " & WinDir & "\8174.ini & 8174MC.ini")
		bolInRWData = False
	End Sub
	
	
	Private Sub Close_Renamed_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Close_Renamed.Click
		' The shared flag bolOperate74a is cleared before the form closes.
		bolOperate74a = False
		' IsLoaded is cleared before Close so that DBoolean3_ButtonClick_1 stops acting on
		' this instance.
		Operate74.DefInstance.IsLoaded = False
		Me.Close()
		' in_move is cleared after Close returns, so the move flag is reset even though the form
		' is already closing.
		in_move = 0
	End Sub

    ''' <summary>
    ''' Reads every setting for each axis of each present card, with "0" as the default for any
    ''' missing key. It then sends the settings to the hardware in a fixed order. A value that CInt
    ''' or CDbl cannot convert throws, and any axes not yet handled keep their old settings.
    ''' </summary>
    Sub Load_Config74()
        Dim s, Item As String
        Dim ret As Long
        Dim i, j As Integer
        Dim TmpValue As String
        Dim Cur174 As Windows.Forms.Cursor

        ' The cursor is restored at the end of the method, also when a conversion throws.
        Cur174 = Me.Cursor
        ' The wait cursor covers both file passes and all hardware calls.
        Me.Cursor = Cursors.WaitCursor
        Try

        ' DesFile is shared state rather than a local, so after this method it holds the
        ' 8174MC.ini path.
        DesFile = WinDir & "\8174.ini"
        ' Each read gets a fresh buffer of 255 null characters, so text from an earlier, longer
        ' value is not left in s.
        s = New String(Microsoft.VisualBasic.ChrW(0), 255)
        ret = GetPrivateProfileString("System", "MOTIONCREATOR_Ver", "0", s, 255 + 1, DesFile)
        s = New String(Microsoft.VisualBasic.ChrW(0), 255)
        ret = GetPrivateProfileString("System", "DRVIER_Ver", "0", s, 255 + 1, DesFile)
        s = New String(Microsoft.VisualBasic.ChrW(0), 255)
        ret = GetPrivateProfileString("System", "DLL_Ver", "0", s, 255 + 1, DesFile)
        ' Cards whose status entry is False are skipped completely; their axis arrays keep
        ' whatever values they held before.
        For i = 0 To MAX_CARDS_PCI_8174 - 1
            If CARDS_PCI_8174_Status(i) Then
                TmpValue = "Card" & CStr(i)
                ' Each card owns four consecutive axis numbers. For example, card 2 covers axes 8
                ' to 11, which are read from the sections "Axis8" through "Axis11".
                For j = 4 * i To 4 * i + 3
                    Item = "Axis" & CStr(j)
                    s = New String(Microsoft.VisualBasic.ChrW(0), 255)
                    ret = GetPrivateProfileString(Item, "ALM_logic", "0", s, 255 + 1, DesFile)
                    ' CInt converts the returned text. A non-numeric value raises an exception
                    ' that ends the whole load.
                    alm_logic(j) = CInt(s)

                    s = New String(Microsoft.VisualBasic.ChrW(0), 255)
                    ret = GetPrivateProfileString(Item, "ALM_Mode", "0", s, 255 + 1, DesFile)
                    alm_mode(j) = CInt(s)

                    s = New String(Microsoft.VisualBasic.ChrW(0), 255)
                    ret = GetPrivateProfileString(Item, "INP_Enable", "0", s, 255 + 1, DesFile)
                    inp_enable(j) = CInt(s)

                    s = New String(Microsoft.VisualBasic.ChrW(0), 255)
                    ret = GetPrivateProfileString(Item, "INP_Logic", "0", s, 255 + 1, DesFile)
                    inp_logic(j) = CInt(s)

                    s = New String(Microsoft.VisualBasic.ChrW(0), 255)
                    ret = GetPrivateProfileString(Item, "LIMIT_Logic", "0", s, 255 + 1, DesFile)
                    LIMIT_Logic(j) = CInt(s)

                    s = New String(Microsoft.VisualBasic.ChrW(0), 255)
                    ret = GetPrivateProfileString(Item, "PCS_Logic", "0", s, 255 + 1, DesFile)
                    pcs_logic(j) = CInt(s)

                    s = New String(Microsoft.VisualBasic.ChrW(0), 255)
                    ret = GetPrivateProfileString(Item, "LTC_Logic", "0", s, 255 + 1, DesFile)
                    ltc_logic(j) = CInt(s)

                    s = New String(Microsoft.VisualBasic.ChrW(0), 255)
                    ret = GetPrivateProfileString(Item, "ERC_Logic", "0", s, 255 + 1, DesFile)
                    erc_logic(j) = CInt(s)

                    s = New String(Microsoft.VisualBasic.ChrW(0), 255)
                    ret = GetPrivateProfileString(Item, "ERC_Pulse_Width", "0", s, 255 + 1, DesFile)
                    ERC_Pulse_Width(j) = CInt(s)

                    s = New String(Microsoft.VisualBasic.ChrW(0), 255)
                    ret = GetPrivateProfileString(Item, "ERC_Mode", "0", s, 255 + 1, DesFile)
                    erc_mode(j) = CInt(s)

                    s = New String(Microsoft.VisualBasic.ChrW(0), 255)
                    ret = GetPrivateProfileString(Item, "PLS_Iptmode", "0", s, 255 + 1, DesFile)
                    PLS_Iptmode(j) = CInt(s)

                    s = New String(Microsoft.VisualBasic.ChrW(0), 255)
                    ret = GetPrivateProfileString(Item, "PLS_logic", "0", s, 255 + 1, DesFile)
                    PLS_logic(j) = CInt(s)

                    s = New String(Microsoft.VisualBasic.ChrW(0), 255)
                    ret = GetPrivateProfileString(Item, "PLS_outmode", "0", s, 255 + 1, DesFile)
                    PLS_outmode(j) = CInt(s)

                    s = New String(Microsoft.VisualBasic.ChrW(0), 255)
                    ret = GetPrivateProfileString(Item, "Move_Ratio", "0", s, 255 + 1, DesFile)
                    ' move_ratio, the limits and FA_Speed are read with CDbl, so they can hold
                    ' fractional values.
                    move_ratio(j) = CDbl(s)

                    s = New String(Microsoft.VisualBasic.ChrW(0), 255)
                    ret = GetPrivateProfileString(Item, "LTC_Src", "0", s, 255 + 1, DesFile)
                    ltc_src(j) = CInt(s)

                    s = New String(Microsoft.VisualBasic.ChrW(0), 255)
                    ret = GetPrivateProfileString(Item, "Feedback_Src", "0", s, 255 + 1, DesFile)
                    Feedback_Src(j) = CInt(s)

                    s = New String(Microsoft.VisualBasic.ChrW(0), 255)
                    ret = GetPrivateProfileString(Item, "Home_mode", "0", s, 255 + 1, DesFile)
                    Home_mode(j) = CInt(s)

                    s = New String(Microsoft.VisualBasic.ChrW(0), 255)
                    ret = GetPrivateProfileString(Item, "ORG_Logic", "0", s, 255 + 1, DesFile)
                    org_logic(j) = CInt(s)

                    s = New String(Microsoft.VisualBasic.ChrW(0), 255)
                    ret = GetPrivateProfileString(Item, "EZ_Logic", "0", s, 255 + 1, DesFile)
                    ez_logic(j) = CInt(s)

                    s = New String(Microsoft.VisualBasic.ChrW(0), 255)
                    ret = GetPrivateProfileString(Item, "EZ_Count", "0", s, 255 + 1, DesFile)
                    ez_count(j) = CInt(s)

                    s = New String(Microsoft.VisualBasic.ChrW(0), 255)
                    ret = GetPrivateProfileString(Item, "ERC_Out", "0", s, 255 + 1, DesFile)
                    ERC_Out(j) = CInt(s)

                    s = New String(Microsoft.VisualBasic.ChrW(0), 255)
                    ret = GetPrivateProfileString(Item, "PLUS_Limit", "0", s, 255 + 1, DesFile)
                    PLUS_Limit(j) = CDbl(s)

                    s = New String(Microsoft.VisualBasic.ChrW(0), 255)
                    ret = GetPrivateProfileString(Item, "NEG_Limit", "0", s, 255 + 1, DesFile)
                    NEG_Limit(j) = CDbl(s)

                    s = New String(Microsoft.VisualBasic.ChrW(0), 255)
                    ret = GetPrivateProfileString(Item, "FA_Speed", "0", s, 255 + 1, DesFile)
                    FA_Speed(j) = CDbl(s)

                    s = New String(Microsoft.VisualBasic.ChrW(0), 255)
                    ret = GetPrivateProfileString(Item, "SD_Mode", "0", s, 255 + 1, DesFile)
                    sd_mode(j) = CInt(s)

                    s = New String(Microsoft.VisualBasic.ChrW(0), 255)
                    ret = GetPrivateProfileString(Item, "SD_Logic", "0", s, 255 + 1, DesFile)
                    sd_logic(j) = CInt(s)

                    s = New String(Microsoft.VisualBasic.ChrW(0), 255)
                    ret = GetPrivateProfileString(Item, "SD_Latch", "0", s, 255 + 1, DesFile)
                    sd_latch(j) = CInt(s)

                    s = New String(Microsoft.VisualBasic.ChrW(0), 255)
                    ret = GetPrivateProfileString(Item, "SVON_logic", "0", s, 255 + 1, DesFile)
                    SVON_logic(j) = CInt(s)

                    s = New String(Microsoft.VisualBasic.ChrW(0), 255)
                    ret = GetPrivateProfileString(Item, "Limit_mode", "0", s, 255 + 1, DesFile)
                    Limit_mode(j) = CInt(s)

                    ' A ratio of 0, whether written in the file or from a missing key, becomes 1
                    ' before B_8174_set_move_ratio sends it to the card.
                    If move_ratio(j) = 0 Then move_ratio(j) = 1

                    ' This fills in Speed_range only from its current array value. The second pass
                    ' reads Speed_range again for the same axis and replaces it.
                    If (Speed_range(j)) = 0 Then Speed_range(j) = 100000
                Next j
            End If
        Next i


        '8174MC.ini
        DesFile = WinDir & "\8174MC.ini"
        ' The second pass walks the same present cards and the same axis numbers, so the
        ' first-pass arrays for axis j are already filled when they are sent to the hardware
        ' below.
        For i = 0 To MAX_CARDS_PCI_8174 - 1
            If CARDS_PCI_8174_Status(i) Then
                TmpValue = "Card" & CStr(i)
                For j = 4 * i To 4 * i + 3
                    Item = "Axis" & CStr(j)
                    s = New String(Microsoft.VisualBasic.ChrW(0), 255)
                    ret = GetPrivateProfileString(Item, "int_factor", "0", s, 255 + 1, DesFile)
                    ' These keys come from 8174MC.ini and hold the software-limit, slow-down and
                    ' single-axis move settings, as well as the pulser input settings for each
                    ' axis.
                    int_factor(j) = CInt(s)

                    s = New String(Microsoft.VisualBasic.ChrW(0), 255)
                    ret = GetPrivateProfileString(Item, "Soft_Limit_enable", "0", s, 255 + 1, DesFile)
                    Soft_Limit_enable(j) = CInt(s)

                    s = New String(Microsoft.VisualBasic.ChrW(0), 255)
                    ret = GetPrivateProfileString(Item, "Soft_Limit_mode", "0", s, 255 + 1, DesFile)
                    Soft_Limit_mode(j) = CInt(s)

                    s = New String(Microsoft.VisualBasic.ChrW(0), 255)
                    ret = GetPrivateProfileString(Item, "sd_enable", "0", s, 255 + 1, DesFile)
                    sd_enable(j) = CInt(s)

                    s = New String(Microsoft.VisualBasic.ChrW(0), 255)
                    ret = GetPrivateProfileString(Item, "Speed_range", "0", s, 255 + 1, DesFile)
                    Speed_range(j) = CDbl(s)
                    ' Both a missing key and an explicit 0 give 100000, because the default "0"
                    ' converts to 0.
                    If (Speed_range(j)) = 0 Then Speed_range(j) = 100000

                    s = New String(Microsoft.VisualBasic.ChrW(0), 255)
                    ret = GetPrivateProfileString(Item, "Fix_speed_flag", "0", s, 255 + 1, DesFile)
                    Fix_speed_flag(j) = CInt(s)

                    s = New String(Microsoft.VisualBasic.ChrW(0), 255)
                    ret = GetPrivateProfileString(Item, "Single_axis_move_profile", "0", s, 255 + 1, DesFile)
                    Single_axis_move_profile(j) = CInt(s)

                    s = New String(Microsoft.VisualBasic.ChrW(0), 255)
                    ret = GetPrivateProfileString(Item, "Single_axis_move_mode", "0", s, 255 + 1, DesFile)
                    Single_axis_move_mode(j) = CInt(s)

                    s = New String(Microsoft.VisualBasic.ChrW(0), 255)
                    ret = GetPrivateProfileString(Item, "Single_axis_move_repeat_mode", "0", s, 255 + 1, DesFile)
                    Single_axis_move_repeat_mode(j) = CInt(s)

                    s = New String(Microsoft.VisualBasic.ChrW(0), 255)
                    ret = GetPrivateProfileString(Item, "Single_axis_move_position_abs1", "0", s, 255 + 1, DesFile)
                    Single_axis_move_position_abs1(j) = CDbl(s)

                    s = New String(Microsoft.VisualBasic.ChrW(0), 255)
                    ret = GetPrivateProfileString(Item, "Single_axis_move_position_abs2", "0", s, 255 + 1, DesFile)
                    Single_axis_move_position_abs2(j) = CDbl(s)

                    s = New String(Microsoft.VisualBasic.ChrW(0), 255)
                    ret = GetPrivateProfileString(Item, "Single_axis_move_position_rel", "0", s, 255 + 1, DesFile)
                    Single_axis_move_position_rel(j) = CDbl(s)

                    s = New String(Microsoft.VisualBasic.ChrW(0), 255)
                    ret = GetPrivateProfileString(Item, "Single_axis_move_speed_min", "0", s, 255 + 1, DesFile)
                    Single_axis_move_speed_min(j) = CDbl(s)

                    s = New String(Microsoft.VisualBasic.ChrW(0), 255)
                    ret = GetPrivateProfileString(Item, "Single_axis_move_speed_max", "0", s, 255 + 1, DesFile)
                    Single_axis_move_speed_max(j) = CDbl(s)

                    s = New String(Microsoft.VisualBasic.ChrW(0), 255)
                    ret = GetPrivateProfileString(Item, "Single_axis_move_time_acc", "0", s, 255 + 1, DesFile)
                    Single_axis_move_time_acc(j) = CDbl(s)

                    s = New String(Microsoft.VisualBasic.ChrW(0), 255)
                    ret = GetPrivateProfileString(Item, "Single_axis_move_time_dec", "0", s, 255 + 1, DesFile)
                    Single_axis_move_time_dec(j) = CDbl(s)

                    s = New String(Microsoft.VisualBasic.ChrW(0), 255)
                    ret = GetPrivateProfileString(Item, "Single_axis_move_s_vsacc", "0", s, 255 + 1, DesFile)
                    Single_axis_move_s_vsacc(j) = CDbl(s)

                    s = New String(Microsoft.VisualBasic.ChrW(0), 255)
                    ret = GetPrivateProfileString(Item, "Single_axis_move_s_vsdec", "0", s, 255 + 1, DesFile)
                    Single_axis_move_s_vsdec(j) = CDbl(s)

                    s = New String(Microsoft.VisualBasic.ChrW(0), 255)
                    ret = GetPrivateProfileString(Item, "Single_axis_move_delay", "0", s, 255 + 1, DesFile)
                    Single_axis_move_delay(j) = CDbl(s)

                    s = New String(Microsoft.VisualBasic.ChrW(0), 255)
                    ret = GetPrivateProfileString(Item, "Manual_Pulser_move_input_mode", "0", s, 255 + 1, DesFile)
                    Manual_Pulser_move_input_mode(j) = CInt(s)

                    s = New String(Microsoft.VisualBasic.ChrW(0), 255)
                    ret = GetPrivateProfileString(Item, "Manual_Pulser_move_input_inverse", "0", s, 255 + 1, DesFile)
                    Manual_Pulser_move_input_inverse(j) = CInt(s)

                    s = New String(Microsoft.VisualBasic.ChrW(0), 255)
                    ' Home_mode was already read from 8174.ini above. This read overwrites it, so
                    ' the 8174MC.ini value is the one applied; a missing key here keeps the
                    ' 8174.ini value.
                    ret = GetPrivateProfileString(Item, "Home_mode", CStr(Home_mode(j)), s, 255 + 1, DesFile)
                    Home_mode(j) = CInt(s)

                    ' The hardware is configured only after both files have been read for axis j.
                    ' Each call takes values from the arrays filled above, so a failed conversion
                    ' earlier in the axis stops all of these calls for it.
                    B_8174_set_limit_logic(j, LIMIT_Logic(j))
                    B_8174_set_pcs_logic(j, pcs_logic(j))
                    B_8174_set_ltc_logic(j, ltc_logic(j))
                    B_8174_set_inp(j, inp_enable(j), inp_logic(j))
                    B_8174_set_erc(j, erc_logic(j), ERC_Pulse_Width(j), erc_mode(j))
                    B_8174_set_alm(j, alm_logic(j), alm_mode(j))
                    B_8174_set_pls_iptmode(j, PLS_Iptmode(j), PLS_logic(j))
                    B_8174_set_pls_outmode(j, PLS_outmode(j))
                    B_8174_set_move_ratio(j, move_ratio(j))
                    B_8174_set_latch_source(j, ltc_src(j))
                    B_8174_set_feedback_src(j, Feedback_Src(j))
                    B_8174_set_home_config(j, Home_mode(j), org_logic(j), ez_logic(j), ez_count(j), ERC_Out(j))
                    ' The limits are stored as Double but passed through CInt, which rounds half
                    ' to even. For example, 2.5 becomes 2 and 3.5 becomes 4, and a value outside
                    ' the Integer range throws OverflowException.
                    B_8174_set_soft_limit(j, CInt(PLUS_Limit(j)), CInt(NEG_Limit(j)))
                    B_8174_set_fa_speed(j, FA_Speed(j))
                    B_8174_set_sd(j, sd_logic(j), sd_latch(j), sd_mode(j))
                    B_8174_set_limit_mode(j, Limit_mode(j))

                    ' Only a value of exactly 1 enables the soft limit. Any other value makes no
                    ' call, so the soft-limit state on the card is left as it was.
                    If Soft_Limit_enable(j) = 1 Then
                        B_8174_enable_soft_limit(j, Soft_Limit_mode(j))
                    End If

                    ' Unlike the soft limit, slow-down enabling is always called, with the file
                    ' value passed as it stands.
                    B_8174_enable_sd(j, sd_enable(j))
                    ' The servo output is set last for each axis, after all of its signal and
                    ' motion settings have been sent.
                    B_8174_set_servo(j, SVON_logic(j))
                Next j
            End If
        Next i

        Finally
        ' Runs on success and on a conversion or overflow exception, and puts back the cursor
        ' saved before the load started.
        Me.Cursor = Cur174
        End Try
    End Sub

End Class
