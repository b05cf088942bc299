' Saves and displays per-axis motion settings kept in shared arrays indexed by axis number, for
' the card and axis chosen in intChoiceCardNo and intChoiceAxisNo. Save_Config58 writes the
' hardware settings of every active card to 8158.ini and the motion settings to 8158MC.ini, both
' in WinDir, through WritePrivateProfileString. DisplayData copies the chosen axis's values into
' the form's controls and turns the move-mode keys back into Single_axis_move_mode. The
' TextChanged handlers work the other way: each parses its edited box into the matching array
' entry, or reverts the box when the text is not numeric.
Option Strict Off
Option Explicit On
Partial Friend Class Operate58
	Inherits System.Windows.Forms.Form



	''' <summary>
	''' Writes every active card's settings to two INI files. Each card owns eight consecutive axis
	''' slots in the shared arrays, so card n covers axes n*8 through n*8+7. A card whose
	''' CARDS_PCI_8158_Status entry is False gets no sections written, and any sections already in
	''' the files for it are left as they were.
	''' </summary>
	Sub Save_Config58()

		Dim i As short
		Dim intCardNo As Integer
		Dim intAxisNo As Integer
		Dim intAxisID_F As Integer
		Dim intAxisID_S As Integer
		Dim strAxisID_Selected As String
		Dim str As String
		Dim lreturn As Long

		Dim cardno As short
		Dim A_version As Integer
		Dim D_version As Integer
		Dim F_version As Integer
		' Holds the cursor in use before saving so it can be put back once both files are written.
		Dim oldCursor As System.Windows.Forms.Cursor = Cursor

		Cursor = System.Windows.Forms.Cursors.WaitCursor


		' DesFile is switched only before the second loop, so every write until then goes to
		' 8158.ini.
		DesFile = WinDir & "\8158.ini"

		cardno = intChoiceCardNo
		' The System section's versions come from the card chosen in intChoiceCardNo. The
		' firmware value written below under each active card is read from that card.
		PCI_8158.B_8158_get_version(cardno, F_version, D_version, A_version)

		' WritePrivateProfileString creates the file and section if they are missing and replaces
		' an existing key's value, so saving again overwrites keys instead of duplicating them.
		lreturn = WritePrivateProfileString("System", "MOTIONCREATOR_Ver", MOTIONCREATOR_Ver, DesFile)

		' The versions come back from B_8158_get_version as integers and are written as their
		' decimal text.
		str = CStr(D_version)
		lreturn = WritePrivateProfileString("System", "DRVIER_Ver", str, DesFile)
		str = CStr(A_version)
		lreturn = WritePrivateProfileString("System", "DLL_Ver", str, DesFile)


		' Visits card numbers 0 to MAX_CARDS_PCI_8158 - 1, and only cards flagged True produce
		' sections.
		For intCardNo = 0 To MAX_CARDS_PCI_8158 - 1


			If CARDS_PCI_8158_Status(intCardNo) = True Then

				strAxisID_Selected = "Card" & intCardNo

				' F_version, D_version and A_version are reused as output buffers, and only
				' F_version from this per-card call is written.
				PCI_8158.B_8158_get_version(intCardNo, F_version, D_version, A_version)
				str = CStr(F_version)
				lreturn = WritePrivateProfileString(strAxisID_Selected, "FIRMWARE_Ver", str, DesFile)


				' For card 2 this gives intAxisID_F = 16 and intAxisID_S = 23, so sections
				' "Axis16" through "Axis23" are written.
				intAxisID_F = intCardNo * 8
				intAxisID_S = intCardNo * 8 + 7

				For intAxisNo = intAxisID_F To intAxisID_S


					' Section names carry the global axis number rather than the index within the
					' card, so "Axis9" is the second axis of card 1.
					strAxisID_Selected = "Axis" & intAxisNo


					' CStr formats with the current culture, so the text written for any
					' fractional value follows the machine's regional number format.
					str = CStr(alm_logic(intAxisNo))
					lreturn = WritePrivateProfileString(strAxisID_Selected, "ALM_logic", str, DesFile)

					str = CStr(alm_mode(intAxisNo))
					lreturn = WritePrivateProfileString(strAxisID_Selected, "ALM_Mode", str, DesFile)

					str = CStr(inp_enable(intAxisNo))
					lreturn = WritePrivateProfileString(strAxisID_Selected, "INP_Enable", str, DesFile)

					str = CStr(inp_logic(intAxisNo))
					lreturn = WritePrivateProfileString(strAxisID_Selected, "INP_Logic", str, DesFile)

					str = CStr(LIMIT_Logic(intAxisNo))
					lreturn = WritePrivateProfileString(strAxisID_Selected, "LIMIT_Logic", str, DesFile)

					str = CStr(pcs_logic(intAxisNo))
					lreturn = WritePrivateProfileString(strAxisID_Selected, "PCS_Logic", str, DesFile)

					str = CStr(ltc_logic(intAxisNo))
					lreturn = WritePrivateProfileString(strAxisID_Selected, "LTC_Logic", str, DesFile)

					str = CStr(erc_logic(intAxisNo))
					lreturn = WritePrivateProfileString(strAxisID_Selected, "ERC_Logic", str, DesFile)

					str = CStr(ERC_Pulse_Width(intAxisNo))
					lreturn = WritePrivateProfileString(strAxisID_Selected, "ERC_Pulse_Width", str, DesFile)


					str = CStr(erc_mode(intAxisNo))
					lreturn = WritePrivateProfileString(strAxisID_Selected, "ERC_Mode", str, DesFile)

					str = CStr(PLS_Iptmode(intAxisNo))
					lreturn = WritePrivateProfileString(strAxisID_Selected, "PLS_Iptmode", str, DesFile)


					str = CStr(PLS_logic(intAxisNo))
					lreturn = WritePrivateProfileString(strAxisID_Selected, "PLS_logic", str, DesFile)

					str = CStr(PLS_outmode(intAxisNo))
					lreturn = WritePrivateProfileString(strAxisID_Selected, "PLS_outmode", str, DesFile)

					str = CStr(move_ratio(intAxisNo))
					lreturn = WritePrivateProfileString(strAxisID_Selected, "Move_Ratio", str, DesFile)

					str = CStr(ltc_src(intAxisNo))
					lreturn = WritePrivateProfileString(strAxisID_Selected, "LTC_Src", str, DesFile)


					str = CStr(Feedback_Src(intAxisNo))
					lreturn = WritePrivateProfileString(strAxisID_Selected, "Feedback_Src", str, DesFile)


					' Home_mode is written again to 8158MC.ini in the second loop under the same
					' axis section, so both files carry it.
					str = CStr(Home_mode(intAxisNo))
					lreturn = WritePrivateProfileString(strAxisID_Selected, "Home_mode", str, DesFile)


					str = CStr(org_logic(intAxisNo))
					lreturn = WritePrivateProfileString(strAxisID_Selected, "ORG_Logic", str, DesFile)

					str = CStr(ez_logic(intAxisNo))
					lreturn = WritePrivateProfileString(strAxisID_Selected, "EZ_Logic", str, DesFile)

					str = CStr(ez_count(intAxisNo))
					lreturn = WritePrivateProfileString(strAxisID_Selected, "EZ_Count", str, DesFile)

					str = CStr(ERC_Out(intAxisNo))
					lreturn = WritePrivateProfileString(strAxisID_Selected, "ERC_Out", str, DesFile)


					str = CStr(PLUS_Limit(intAxisNo))
					lreturn = WritePrivateProfileString(strAxisID_Selected, "PLUS_Limit", str, DesFile)

					str = CStr(NEG_Limit(intAxisNo))
					lreturn = WritePrivateProfileString(strAxisID_Selected, "NEG_Limit", str, DesFile)


					str = CStr(FA_Speed(intAxisNo))
					lreturn = WritePrivateProfileString(strAxisID_Selected, "FA_Speed", str, DesFile)

					str = CStr(sd_mode(intAxisNo))
					lreturn = WritePrivateProfileString(strAxisID_Selected, "SD_Mode", str, DesFile)

					str = CStr(sd_logic(intAxisNo))
					lreturn = WritePrivateProfileString(strAxisID_Selected, "SD_Logic", str, DesFile)

					str = CStr(sd_latch(intAxisNo))
					lreturn = WritePrivateProfileString(strAxisID_Selected, "SD_Latch", str, DesFile)

					str = CStr(SVON_logic(intAxisNo))
					lreturn = WritePrivateProfileString(strAxisID_Selected, "SVON_logic", str, DesFile)

					str = CStr(Limit_mode(intAxisNo))
					lreturn = WritePrivateProfileString(strAxisID_Selected, "Limit_mode", str, DesFile)

				Next


			End If


		Next



		' From here the motion-creator settings go to a separate file, using the same card test
		' and the same eight-axis ranges as the first loop.
		DesFile = WinDir & "\8158MC.ini"

		For intCardNo = 0 To MAX_CARDS_PCI_8158 - 1


			If CARDS_PCI_8158_Status(intCardNo) = True Then

				strAxisID_Selected = "Card" & intCardNo


				intAxisID_F = intCardNo * 8
				intAxisID_S = intCardNo * 8 + 7



				' Uses the same range as the first loop, so card 0 gives sections "Axis0" to
				' "Axis7".
				For intAxisNo = intAxisID_F To intAxisID_S


					strAxisID_Selected = "Axis" & intAxisNo


					str = CStr(int_factor(intAxisNo))
					lreturn = WritePrivateProfileString(strAxisID_Selected, "int_factor", str, DesFile)

					str = CStr(Soft_Limit_enable(intAxisNo))
					lreturn = WritePrivateProfileString(strAxisID_Selected, "Soft_Limit_enable", str, DesFile)

					str = CStr(Soft_Limit_mode(intAxisNo))
					lreturn = WritePrivateProfileString(strAxisID_Selected, "Soft_Limit_mode", str, DesFile)

					str = CStr(sd_enable(intAxisNo))
					lreturn = WritePrivateProfileString(strAxisID_Selected, "sd_enable", str, DesFile)

					str = CStr(Speed_range(intAxisNo))
					lreturn = WritePrivateProfileString(strAxisID_Selected, "Speed_range", str, DesFile)

					str = CStr(Fix_speed_flag(intAxisNo))
					lreturn = WritePrivateProfileString(strAxisID_Selected, "Fix_speed_flag", str, DesFile)


					' DisplayData treats 0 as a T-curve and any other value as an S-curve, and
					' that choice decides whether the S-curve boxes are editable.
					str = CStr(Single_axis_move_profile(intAxisNo))
					lreturn = WritePrivateProfileString(strAxisID_Selected, "Single_axis_move_profile", str, DesFile)

					' DisplayData maps the stored values 0 to 4 onto the five move-mode keys and
					' the Play_Key captions.
					str = CStr(Single_axis_move_mode(intAxisNo))
					lreturn = WritePrivateProfileString(strAxisID_Selected, "Single_axis_move_mode", str, DesFile)


					str = CStr(Single_axis_move_repeat_mode(intAxisNo))
					lreturn = WritePrivateProfileString(strAxisID_Selected, "Single_axis_move_repeat_mode", str, DesFile)

					str = CStr(Single_axis_move_position_abs1(intAxisNo))
					lreturn = WritePrivateProfileString(strAxisID_Selected, "Single_axis_move_position_abs1", str, DesFile)

					str = CStr(Single_axis_move_position_abs2(intAxisNo))
					lreturn = WritePrivateProfileString(strAxisID_Selected, "Single_axis_move_position_abs2", str, DesFile)

					str = CStr(Single_axis_move_position_rel(intAxisNo))
					lreturn = WritePrivateProfileString(strAxisID_Selected, "Single_axis_move_position_rel", str, DesFile)

					str = CStr(Single_axis_move_speed_min(intAxisNo))
					lreturn = WritePrivateProfileString(strAxisID_Selected, "Single_axis_move_speed_min", str, DesFile)

					str = CStr(Single_axis_move_speed_max(intAxisNo))
					lreturn = WritePrivateProfileString(strAxisID_Selected, "Single_axis_move_speed_max", str, DesFile)

					str = CStr(Single_axis_move_time_acc(intAxisNo))
					lreturn = WritePrivateProfileString(strAxisID_Selected, "Single_axis_move_time_acc", str, DesFile)

					str = CStr(Single_axis_move_time_dec(intAxisNo))
					lreturn = WritePrivateProfileString(strAxisID_Selected, "Single_axis_move_time_dec", str, DesFile)

					str = CStr(Single_axis_move_s_vsacc(intAxisNo))
					lreturn = WritePrivateProfileString(strAxisID_Selected, "Single_axis_move_s_vsacc", str, DesFile)


					str = CStr(Single_axis_move_s_vsdec(intAxisNo))
					lreturn = WritePrivateProfileString(strAxisID_Selected, "Single_axis_move_s_vsdec", str, DesFile)

					' Stored in the array's own unit. DisplayData shows it divided by 1000, so a
					' stored 1500 appears as 1.5.
					str = CStr(Single_axis_move_delay(intAxisNo))
					lreturn = WritePrivateProfileString(strAxisID_Selected, "Single_axis_move_delay", str, DesFile)

					str = CStr(Manual_Pulser_move_input_mode(intAxisNo))
					lreturn = WritePrivateProfileString(strAxisID_Selected, "Manual_Pulser_move_input_mode", str, DesFile)

					str = CStr(Manual_Pulser_move_input_inverse(intAxisNo))
					lreturn = WritePrivateProfileString(strAxisID_Selected, "Manual_Pulser_move_input_inverse", str, DesFile)


					str = CStr(Home_mode(intAxisNo))
					lreturn = WritePrivateProfileString(strAxisID_Selected, "Home_mode", str, DesFile)


				Next

			End If


		Next

		' Puts back the cursor saved on entry.
		Cursor = oldCursor


	End Sub

	''' <summary>
	''' Loads the chosen axis's settings into the form. The move mode is shown on DBoolean1's five
	''' keys, where key index k stands for mode 4 - k. The keys are then read back to set the mode,
	''' the captions and whether CMD_Speed_Profile is enabled. The other fields are filled from the
	''' arrays at intChoiceAxisNo.
	''' </summary>
	Private Sub DisplayData()
		Dim Play_key1_status As Boolean
		Dim Play_key2_status As Boolean
		Dim Play_key3_status As Boolean
		Dim Play_key4_status As Boolean
		Dim Play_key5_status As Boolean


		Me.DBoolean1.InternalTest(&H8959334)
		Me.DBoolean2.InternalTest(&H8959334)
		Me.DBoolean3.InternalTest(&H8959334)
		Me.DBoolean4.InternalTest(&H8959334)

		' Turns the stored mode into a key index: mode 4 selects key 0 and mode 0 selects key 4. A
		' stored mode outside 0 to 4 matches no case, so DBoolean1's keys keep whatever state they
		' already had.
		Select Case 4 - Single_axis_move_mode(intChoiceAxisNo)
			Case 0
				Me.DBoolean1.SetState(0, True)
				Me.DBoolean2.ControlMode = BelbeLia.enumCtrlMode.dbControl
				Me.DBoolean2.BackColor = System.Drawing.ColorTranslator.FromOle(CInt(&HFF8080))
				Me.DBoolean2.TopColor = System.Drawing.ColorTranslator.FromOle(CInt(&HFFC0C0))
			Case 1
				Me.DBoolean1.SetState(1, True)
				Me.DBoolean2.ControlMode = BelbeLia.enumCtrlMode.dbControl
				Me.DBoolean2.BackColor = System.Drawing.ColorTranslator.FromOle(CInt(&HFF8080))
				Me.DBoolean2.TopColor = System.Drawing.ColorTranslator.FromOle(CInt(&HFFC0C0))
			Case 2
				Me.DBoolean1.SetState(2, True)
				Me.DBoolean2.ControlMode = BelbeLia.enumCtrlMode.dbControl
				Me.DBoolean2.BackColor = System.Drawing.ColorTranslator.FromOle(CInt(&HFF8080))
				Me.DBoolean2.TopColor = System.Drawing.ColorTranslator.FromOle(CInt(&HFFC0C0))
			Case 3
				Me.DBoolean1.SetState(3, True)
				Me.DBoolean2.ControlMode = BelbeLia.enumCtrlMode.dbControl
				Me.DBoolean2.BackColor = System.Drawing.ColorTranslator.FromOle(CInt(&HFF8080))
				Me.DBoolean2.TopColor = System.Drawing.ColorTranslator.FromOle(CInt(&HFFC0C0))
			Case 4
				Me.DBoolean1.SetState(4, True)
				Me.DBoolean2.ControlMode = BelbeLia.enumCtrlMode.dbControl
				Me.DBoolean2.BackColor = System.Drawing.ColorTranslator.FromOle(CInt(&HFF8080))
				Me.DBoolean2.TopColor = System.Drawing.ColorTranslator.FromOle(CInt(&HFFC0C0))

		End Select

		'change display
		Play_key1_status = (Me.DBoolean1.GetState(0) <> 0)
		' All five keys are read back. The chain below acts only when exactly one key is set, so
		' with none or several set, Single_axis_move_mode, the captions and CMD_Speed_Profile stay
		' unchanged.
		Play_key2_status = (Me.DBoolean1.GetState(1) <> 0)
		Play_key3_status = (Me.DBoolean1.GetState(2) <> 0)
		Play_key4_status = (Me.DBoolean1.GetState(3) <> 0)
		Play_key5_status = (Me.DBoolean1.GetState(4) <> 0)

		' Key 0 on its own means mode 4, and both Play_Key buttons get the same caption.
		If (Play_key1_status = True) And (Play_key2_status = False) And (Play_key3_status = False) And (Play_key4_status = False) And (Play_key5_status = False) Then
			Play_Key2.Text = "Home Move"
			Play_Key1.Text = "Home Move"
			Single_axis_move_mode(intChoiceAxisNo) = 4
			CMD_Speed_Profile.Enabled = False
		ElseIf (Play_key1_status = False) And (Play_key2_status = True) And (Play_key3_status = False) And (Play_key4_status = False) And (Play_key5_status = False) Then
			' Mode 3 sets no captions, so the Play_Key buttons keep whatever text the previous
			' mode left.
			Single_axis_move_mode(intChoiceAxisNo) = 3
			CMD_Speed_Profile.Enabled = False
		ElseIf (Play_key1_status = False) And (Play_key2_status = False) And (Play_key3_status = True) And (Play_key4_status = False) And (Play_key5_status = False) Then
			Single_axis_move_mode(intChoiceAxisNo) = 2
			Play_Key2.Text = "Backward Move"
			Play_Key1.Text = "Forward Move"
			CMD_Speed_Profile.Enabled = False
		ElseIf (Play_key1_status = False) And (Play_key2_status = False) And (Play_key3_status = False) And (Play_key4_status = True) And (Play_key5_status = False) Then
			Play_Key2.Text = "Backward Move"
			Play_Key1.Text = "Forward Move"
			Single_axis_move_mode(intChoiceAxisNo) = 1
			' CMD_Speed_Profile is enabled only in modes 1 and 0. Modes 2, 3 and 4 disable it.
			CMD_Speed_Profile.Enabled = True
		ElseIf (Play_key1_status = False) And (Play_key2_status = False) And (Play_key3_status = False) And (Play_key4_status = False) And (Play_key5_status = True) Then
			Play_Key2.Text = "Move to Position2"
			Play_Key1.Text = "Move to Position1"
			Single_axis_move_mode(intChoiceAxisNo) = 0
			CMD_Speed_Profile.Enabled = True
		End If
		' Control mode and colours are set again after the branches, so both controls end up the
		' same whichever case ran.
		DBoolean2.ControlMode = BelbeLia.enumCtrlMode.dbControl
		DBoolean1.ControlMode = BelbeLia.enumCtrlMode.dbControl
		Me.DBoolean1.BackColor = System.Drawing.ColorTranslator.FromOle(CInt(&HFF8080))
		Me.DBoolean1.TopColor = System.Drawing.ColorTranslator.FromOle(CInt(&HFFC0C0))
		Me.DBoolean2.BackColor = System.Drawing.ColorTranslator.FromOle(CInt(&HFF8080))
		Me.DBoolean2.TopColor = System.Drawing.ColorTranslator.FromOle(CInt(&HFFC0C0))
		' Each radio pair is driven by one value: any nonzero entry checks the _1 button and zero
		' checks the _0 button.
		grp_Single_axis_move_repeat_mode_1.Checked = (Single_axis_move_repeat_mode(intChoiceAxisNo) <> 0)
		grp_Single_axis_move_repeat_mode_0.Checked = Not (Single_axis_move_repeat_mode(intChoiceAxisNo) <> 0)

		grp_Single_axis_move_profile_1.Checked = (Single_axis_move_profile(intChoiceAxisNo) <> 0)
		grp_Single_axis_move_profile_0.Checked = Not (Single_axis_move_profile(intChoiceAxisNo) <> 0)

		grp_SVON_logic_1.Checked = (SVON_logic(intChoiceAxisNo) <> 0)
		grp_SVON_logic_0.Checked = Not (SVON_logic(intChoiceAxisNo) <> 0)


		' Str puts a leading space before non-negative numbers, so 100 shows as " 100", and
		' IsNumeric in the handlers accepts that text. Setting Text raises each box's TextChanged
		' handler, which stores the parsed value back unless IsLoaded is False or para_flag is 1.
		Me.Position1.Text = Str(Single_axis_move_position_abs1(intChoiceAxisNo))
		Me.Position2.Text = Str(Single_axis_move_position_abs2(intChoiceAxisNo))
		Me.Distance.Text = Str(Single_axis_move_position_rel(intChoiceAxisNo))
		Me.Start_Velocity.Text = Str(Single_axis_move_speed_min(intChoiceAxisNo))
		Me.Maximum_Velocity.Text = Str(Single_axis_move_speed_max(intChoiceAxisNo))
		Me.T_Acceleration.Text = Str(Single_axis_move_time_acc(intChoiceAxisNo))
		Me.T_Deceleration.Text = Str(Single_axis_move_time_dec(intChoiceAxisNo))
		Me.S_Acceleration.Text = Str(Single_axis_move_s_vsacc(intChoiceAxisNo))
		Me.S_Deceleration.Text = Str(Single_axis_move_s_vsdec(intChoiceAxisNo))
		' Shows the delay divided by 1000, so a stored 250 is displayed as 0.25.
		Me.Move_Delay.Text = Str(Single_axis_move_delay(intChoiceAxisNo) / 1000)
		' Uses CStr instead of Str, so this box gets no leading space.
		Me.Set_FA_Speed.Text = CStr(FA_Speed(intChoiceAxisNo))
		' The S-curve acceleration and deceleration boxes are editable only when the profile is
		' nonzero. Their text is still filled in above either way.
		If (Single_axis_move_profile(intChoiceAxisNo) = 0) Then ' T-curve
			S_Acceleration.Enabled = False
			S_Deceleration.Enabled = False

		Else ' S-curve
			S_Acceleration.Enabled = True
			S_Deceleration.Enabled = True

		End If

		' Both DBoolean2 states are cleared on every refresh, whatever move mode was chosen.
		Me.DBoolean2.SetState(0, 0)
		Me.DBoolean2.SetState(1, 0)


		' Str adds its own leading space, so card 0 reads "Card no : Card  0" with two spaces
		' before the digit.
		Operate_Card_Label.Text = "Card no : Card " & Str(intChoiceCardNo)
		Operate_Axis_Label.Text = "Axis no : Axis " & Str(intChoiceAxisNo)


	End Sub

	''' <summary>
	''' Copies the edited text into Single_axis_move_position_abs1 for the chosen axis. Non-numeric
	''' text, including an empty box or a lone minus sign, is replaced with the stored value. That
	''' replacement raises this handler again, which parses the restored text and stores the same
	''' value.
	''' </summary>
	Private Sub Position1_TextChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Position1.TextChanged
		' The handler does its work only while IsLoaded is True; at any other time typing
		' leaves the array unchanged.
		If Not Me.IsLoaded Then Exit Sub
		' A runtime error during the conversion or assignment jumps to the message box, and the
		' array keeps its previous value.
		On Error GoTo ErrHandler

		' While para_flag is 1, an edit is neither stored nor reverted.
		If para_flag = 1 Then GoTo EventExitSub
		If (IsNumeric(Position1.Text)) Then
			Single_axis_move_position_abs1(intChoiceAxisNo) = CDbl(Position1.Text)
		Else
			' Changing Text here raises TextChanged again before this call returns.
			Position1.Text = Str(Single_axis_move_position_abs1(intChoiceAxisNo))
		End If
		' Leaving here keeps the success path from falling into the error message.
		Exit Sub
ErrHandler: 
		MsgBox("Float Number required ")
' Common exit for the para_flag skip, and the error path also falls through to it.
EventExitSub: 

	End Sub

	''' <summary>
	''' Works the same way as Position1_TextChanged, but stores into Single_axis_move_position_abs2.
	''' </summary>
	Private Sub Position2_TextChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Position2.TextChanged
		If Not Me.IsLoaded Then Exit Sub
		On Error GoTo ErrHandler

		If para_flag = 1 Then GoTo EventExitSub
		If (IsNumeric(Position2.Text)) Then
			Single_axis_move_position_abs2(intChoiceAxisNo) = CDbl(Position2.Text)
		Else
			' Reverting to the stored text raises this handler again with numeric text.
			Position2.Text = Str(Single_axis_move_position_abs2(intChoiceAxisNo))
		End If
		Exit Sub
ErrHandler: 
		MsgBox("Float Number required ")
EventExitSub: 
	End Sub

	''' <summary>
	''' Stores the relative move distance for the chosen axis. Non-numeric text is reverted to the
	''' stored value.
	''' </summary>
	Private Sub Distance_TextChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Distance.TextChanged
		If Not Me.IsLoaded Then Exit Sub
		On Error GoTo ErrHandler

		If para_flag = 1 Then GoTo EventExitSub
		If (IsNumeric(Distance.Text)) Then
			Single_axis_move_position_rel(intChoiceAxisNo) = CDbl(Distance.Text)
		Else
			Distance.Text = Str(Single_axis_move_position_rel(intChoiceAxisNo))
		End If
		Exit Sub
ErrHandler: 
		MsgBox("Float Number required ")
EventExitSub: 
	End Sub

	''' <summary>
	''' Stores the start velocity for the chosen axis. Nothing here checks it against
	''' Maximum_Velocity, so any numeric value is accepted.
	''' </summary>
	Private Sub Start_Velocity_TextChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Start_Velocity.TextChanged
		If Not Me.IsLoaded Then Exit Sub
		On Error GoTo ErrHandler

		If para_flag = 1 Then GoTo EventExitSub
		If (IsNumeric(Start_Velocity.Text)) Then
			Single_axis_move_speed_min(intChoiceAxisNo) = CDbl(Start_Velocity.Text)
		Else
			Start_Velocity.Text = Str(Single_axis_move_speed_min(intChoiceAxisNo))
		End If
		Exit Sub
ErrHandler: 
		MsgBox("Float Number required ")
EventExitSub: 

	End Sub

	''' <summary>
	''' Stores the maximum velocity for the chosen axis. Any value that IsNumeric accepts is kept,
	''' including negatives.
	''' </summary>
	Private Sub Maximum_Velocity_TextChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Maximum_Velocity.TextChanged
		If Not Me.IsLoaded Then Exit Sub
		On Error GoTo ErrHandler

		If para_flag = 1 Then GoTo EventExitSub
		If (IsNumeric(Maximum_Velocity.Text)) Then
			Single_axis_move_speed_max(intChoiceAxisNo) = CDbl(Maximum_Velocity.Text)
		Else
			Maximum_Velocity.Text = Str(Single_axis_move_speed_max(intChoiceAxisNo))
		End If
		Exit Sub
ErrHandler: 
		MsgBox("Float Number required ")
EventExitSub: 
	End Sub

	''' <summary>
	''' Stores the acceleration time for the chosen axis, with the same revert-on-invalid rule as
	''' the other boxes.
	''' </summary>
	Private Sub T_Acceleration_TextChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles T_Acceleration.TextChanged
		If Not Me.IsLoaded Then Exit Sub
		On Error GoTo ErrHandler

		If para_flag = 1 Then GoTo EventExitSub
		If (IsNumeric(T_Acceleration.Text)) Then
			Single_axis_move_time_acc(intChoiceAxisNo) = CDbl(T_Acceleration.Text)
		Else
			T_Acceleration.Text = Str(Single_axis_move_time_acc(intChoiceAxisNo))
		End If
		Exit Sub
ErrHandler: 
		MsgBox("Float Number required ")
EventExitSub: 
	End Sub

	''' <summary>
	''' Stores the deceleration time for the chosen axis. An empty box is reverted, because
	''' IsNumeric rejects empty text.
	''' </summary>
	Private Sub T_Deceleration_TextChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles T_Deceleration.TextChanged
		If Not Me.IsLoaded Then Exit Sub
		On Error GoTo ErrHandler

		If para_flag = 1 Then GoTo EventExitSub
		If (IsNumeric(T_Deceleration.Text)) Then
			Single_axis_move_time_dec(intChoiceAxisNo) = CDbl(T_Deceleration.Text)
		Else
			T_Deceleration.Text = Str(Single_axis_move_time_dec(intChoiceAxisNo))
		End If
		Exit Sub
ErrHandler: 
		MsgBox("Float Number required ")
EventExitSub: 
	End Sub

	''' <summary>
	''' Stores the S-curve acceleration value. DisplayData sets this box's text even for T-curve
	''' profiles, so the handler can still run while the box is disabled.
	''' </summary>
	Private Sub S_Acceleration_TextChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles S_Acceleration.TextChanged
		If Not Me.IsLoaded Then Exit Sub
		On Error GoTo ErrHandler

		If para_flag = 1 Then GoTo EventExitSub
		If (IsNumeric(S_Acceleration.Text)) Then
			Single_axis_move_s_vsacc(intChoiceAxisNo) = CDbl(S_Acceleration.Text)
		Else
			S_Acceleration.Text = Str(Single_axis_move_s_vsacc(intChoiceAxisNo))
		End If
		Exit Sub
ErrHandler: 
		MsgBox("Float Number required ")
EventExitSub: 
	End Sub

	''' <summary>
	''' Stores the S-curve deceleration value. It is reached the same way as
	''' S_Acceleration_TextChanged, including from DisplayData while the box is disabled.
	''' </summary>
	Private Sub S_Deceleration_TextChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles S_Deceleration.TextChanged
		If Not Me.IsLoaded Then Exit Sub
		On Error GoTo ErrHandler

		If para_flag = 1 Then GoTo EventExitSub
		If (IsNumeric(S_Deceleration.Text)) Then
			Single_axis_move_s_vsdec(intChoiceAxisNo) = CDbl(S_Deceleration.Text)
		Else
			S_Deceleration.Text = Str(Single_axis_move_s_vsdec(intChoiceAxisNo))
		End If
		Exit Sub
ErrHandler: 
		MsgBox("Float Number required ")
EventExitSub: 
	End Sub
End Class
