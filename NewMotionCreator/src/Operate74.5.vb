' Part of a form for operating one axis of a motion card through B_8174_ driver calls, working on
' per-axis arrays indexed by the shared intChoiceAxisNo. frmhelp_txt maps a control name to a text
' snippet showing the code that control runs, builds it in the shared txtfrmhelp and writes it
' into frmhelpa.TextBox1. CMD_Speed_Profile_Click opens or closes the SpeedProfile74b window,
' using its own caption as the only record of which one happened last. Set_FA_Speed_TextChanged
' checks and stores the typed value in FA_Speed for the chosen axis and then sends that value to
' the driver.
Option Strict Off
Option Explicit On
Imports VB = Microsoft.VisualBasic
Partial Friend Class Operate74
	Inherits System.Windows.Forms.Form

#Region "Windows Form 設計工具產生的程式碼 "
	''' <summary>
	''' Declared WithEvents so that the Handles clause on Set_FA_Speed_TextChanged can attach to
	''' this box's TextChanged event.
	''' </summary>
	Public WithEvents Set_FA_Speed As System.Windows.Forms.TextBox
#End Region

	''' <summary>
	''' sendbox is compared against literal control names. A name with no Case leaves txtfrmhelp
	''' unassigned, so the text from the previous call stays in place and is written to the help box
	''' again.
	''' </summary>
	Private Sub frmhelp_txt(ByVal sendbox As String)

		Select Case sendbox
			' Multi-line snippets start by clearing txtfrmhelp and then append lines, each ending
			' in vbCr & vbLf. The trailing spaces pad the lines of one snippet to about the same
			' width.
			Case "Command_Position"
				txtfrmhelp = ""
				txtfrmhelp = txtfrmhelp & " B_8174_get_command(intChoiceAxisNo, CMD)" & vbCr & vbLf
				txtfrmhelp = txtfrmhelp & "Command_Position.Text = Str(CMD)         " & vbCr & vbLf
			Case "Text5_1"
				txtfrmhelp = ""
				txtfrmhelp = txtfrmhelp & " B_8174_get_position(intChoiceAxisNo, Pos)" & vbCr & vbLf
				txtfrmhelp = txtfrmhelp & "Text5_1.Text = Str(Pos)                   " & vbCr & vbLf
			Case "Text5_2"
				txtfrmhelp = ""
				txtfrmhelp = txtfrmhelp & " B_8174_get_error_counter(intChoiceAxisNo, pos1)" & vbCr & vbLf
				txtfrmhelp = txtfrmhelp & "Text5_2.Text = Str(pos1)                        " & vbCr & vbLf
			Case "Text5_3"
				txtfrmhelp = ""
				txtfrmhelp = txtfrmhelp & " B_8174_get_target_pos(intChoiceAxisNo, Pos)" & vbCr & vbLf
				txtfrmhelp = txtfrmhelp & "Text5_3.Text = Str(Pos)                     " & vbCr & vbLf
			Case "Text6"
				' Single-line snippets replace txtfrmhelp in one assignment and have no closing
				' line break.
				txtfrmhelp = "Pos = CDbl(Text6.Text)"
			Case "Set_Position_Bn"
				txtfrmhelp = ""
				txtfrmhelp = txtfrmhelp & " B_8174_set_position(intChoiceAxisNo, CDbl(Text6.Text))    " & vbCr & vbLf
				txtfrmhelp = txtfrmhelp & " B_8174_set_command(intChoiceAxisNo, CDbl(Text6.Text))     " & vbCr & vbLf
				txtfrmhelp = txtfrmhelp & " B_8174_reset_error_counter(intChoiceAxisNo)               " & vbCr & vbLf
				txtfrmhelp = txtfrmhelp & " B_8174_reset_target_pos(intChoiceAxisNo, CDbl(Text6.Text))" & vbCr & vbLf
			Case "Text7"
				txtfrmhelp = ""
				txtfrmhelp = txtfrmhelp & "io_sts =  B_8174_motion_done(intChoiceAxisNo)" & vbCr & vbLf
				txtfrmhelp = txtfrmhelp & "Text7.Text = Check_io_sts(io_sts)                     " & vbCr & vbLf
			Case "Text3_2"
				txtfrmhelp = "Text3_2.Text = Hex(Event_int_factor(intChoiceAxisNo))"
			Case "Text3_1"
				txtfrmhelp = "Text3_1.Text = Hex(Error_int_factor(intChoiceAxisNo))"
			Case "Text3_0"
				txtfrmhelp = "Text3_0.Text = CStr(Int_count(intChoiceAxisNo))"
			Case "CMDClearINT"
				txtfrmhelp = ""
				txtfrmhelp = txtfrmhelp & "Int_count(intChoiceAxisNo) = 0       " & vbCr & vbLf
				txtfrmhelp = txtfrmhelp & "Event_int_factor(intChoiceAxisNo) = 0" & vbCr & vbLf
				txtfrmhelp = txtfrmhelp & "Error_int_factor(intChoiceAxisNo) = 0" & vbCr & vbLf
			Case "Show_Vel"
				txtfrmhelp = ""
				txtfrmhelp = txtfrmhelp & "If Single_axis_move_mode(intChoiceAxisNo) <> 3 Then  " & vbCr & vbLf
				txtfrmhelp = txtfrmhelp & "     B_8174_get_current_speed(intChoiceAxisNo, Speed)" & vbCr & vbLf
				txtfrmhelp = txtfrmhelp & "Else                                                 " & vbCr & vbLf
				txtfrmhelp = txtfrmhelp & "    Speed = 0.0#                                     " & vbCr & vbLf
				txtfrmhelp = txtfrmhelp & "End If                                               " & vbCr & vbLf
				txtfrmhelp = txtfrmhelp & "                                                     " & vbCr & vbLf
				txtfrmhelp = txtfrmhelp & "Show_Vel.Text = Str(Speed)                           " & vbCr & vbLf
			' These cases set the text to empty on purpose, so the help box clears for these
			' controls instead of keeping the previous snippet.
			Case "CMD_Show_Vel"
				txtfrmhelp = ""
			Case "grp_SVON_logic_0"
				txtfrmhelp = ""
				txtfrmhelp = txtfrmhelp & "SVON_logic(intChoiceAxisNo) = 0                                " & vbCr & vbLf
				txtfrmhelp = txtfrmhelp & "                                                               " & vbCr & vbLf
				txtfrmhelp = txtfrmhelp & " B_8174_set_servo(intChoiceAxisNo, SVON_logic(intChoiceAxisNo))" & vbCr & vbLf
			Case "grp_SVON_logic_1"
				txtfrmhelp = ""
				txtfrmhelp = txtfrmhelp & "SVON_logic(intChoiceAxisNo) = 1                                " & vbCr & vbLf
				txtfrmhelp = txtfrmhelp & "                                                               " & vbCr & vbLf
				txtfrmhelp = txtfrmhelp & " B_8174_set_servo(intChoiceAxisNo, SVON_logic(intChoiceAxisNo))" & vbCr & vbLf
			Case "CMD_P_change"
				txtfrmhelp = " B_8174_p_change(intChoiceAxisNo, Single_axis_move_position_abs2(intChoiceAxisNo))"
			Case "CMD_V_Change"
				txtfrmhelp = " B_8174_v_change(intChoiceAxisNo, Single_axis_move_speed_max(intChoiceAxisNo), Single_axis_move_time_acc(intChoiceAxisNo))"
			Case "DBoolean3"
				txtfrmhelp = ""
				' The doubled quotes inside the literal become single quotes, so the shown line
				' reads If (Text7.Text = "Wait INP") Then.
				txtfrmhelp = txtfrmhelp & "If (Text7.Text = ""Wait INP"") Then                                                " & vbCr & vbLf
				txtfrmhelp = txtfrmhelp & "    B_8174_emg_stop(intChoiceAxisNo)                                           " & vbCr & vbLf
				txtfrmhelp = txtfrmhelp & "Else                                                                           " & vbCr & vbLf
				txtfrmhelp = txtfrmhelp & "    B_8174_sd_stop(intChoiceAxisNo, Single_axis_move_time_dec(intChoiceAxisNo))" & vbCr & vbLf
				txtfrmhelp = txtfrmhelp & "End If                                                                         " & vbCr & vbLf
			Case "Label15"
				txtfrmhelp = ""
			Case "Label16"
				txtfrmhelp = ""
			Case "Label20"
				txtfrmhelp = ""
			Case "Label21"
				txtfrmhelp = ""
			Case "_Label2_0"
				txtfrmhelp = ""
			Case "Position1"
				txtfrmhelp = "Single_axis_move_position_abs1(intChoiceAxisNo) = CDbl(Position1.Text)"
			Case "Position2"
				txtfrmhelp = "Single_axis_move_position_abs2(intChoiceAxisNo) = CDbl(Position2.Text)"
			Case "Distance"
				txtfrmhelp = "Single_axis_move_position_rel(intChoiceAxisNo) = CDbl(Distance.Text)"
			Case "grp_Single_axis_move_repeat_mode_0"
				txtfrmhelp = "Single_axis_move_repeat_mode(intChoiceAxisNo) = 0"
			Case "grp_Single_axis_move_repeat_mode_1"
				txtfrmhelp = "Single_axis_move_repeat_mode(intChoiceAxisNo) = 1"
			Case "Check1"
				txtfrmhelp = ""
				txtfrmhelp = txtfrmhelp & "If Check1.CheckState = 0 Then                             " & vbCr & vbLf
				txtfrmhelp = txtfrmhelp & "     B_8174_home_move(intChoiceAxisNo, Single_axis_move_speed_min(intChoiceAxisNo), Single_axis_move_speed_max(intChoiceAxisNo), Single_axis_move_time_acc(intChoiceAxisNo))" & vbCr & vbLf
				txtfrmhelp = txtfrmhelp & "Else                                                      " & vbCr & vbLf
				' This snippet refers to a value read from the Text3 box on the HomeMove74 form,
				' so the text shown depends on two forms.
				txtfrmhelp = txtfrmhelp & "     B_8174_home_search(intChoiceAxisNo, Single_axis_move_speed_min(intChoiceAxisNo), System.Math.Abs(Single_axis_move_speed_max(intChoiceAxisNo)), Single_axis_move_time_acc(intChoiceAxisNo), CDbl(HomeMove74.DefInstance.Text3.Text))" & vbCr & vbLf
				txtfrmhelp = txtfrmhelp & "End If                                                    " & vbCr & vbLf
			Case "grp_Single_axis_move_profile_0"
				txtfrmhelp = "Single_axis_move_profile(intChoiceAxisNo) = 0"
			Case "grp_Single_axis_move_profile_1"
				txtfrmhelp = "Single_axis_move_profile(intChoiceAxisNo) = 1"
			Case "Start_Velocity"
				txtfrmhelp = "Single_axis_move_speed_min(intChoiceAxisNo) = CDbl(Start_Velocity.Text)"
			Case "Maximum_Velocity"
				txtfrmhelp = "Single_axis_move_speed_max(intChoiceAxisNo) = CDbl(Maximum_Velocity.Text)"
			Case "T_Acceleration"
				txtfrmhelp = "Single_axis_move_time_acc(intChoiceAxisNo) = CDbl(T_Acceleration.Text)"
			Case "S_Acceleration"
				txtfrmhelp = "Single_axis_move_s_vsacc(intChoiceAxisNo) = CDbl(S_Acceleration.Text)"
			Case "T_Deceleration"
				txtfrmhelp = "Single_axis_move_time_dec(intChoiceAxisNo) = CDbl(T_Deceleration.Text)"
			Case "S_Deceleration"
				txtfrmhelp = "Single_axis_move_s_vsdec(intChoiceAxisNo) = CDbl(S_Deceleration.Text)"
			Case "Move_Delay"
				' The snippet shows the entered delay multiplied by 1000. For example, an entry of
				' 0.5 would be stored as 500.
				txtfrmhelp = "Single_axis_move_delay(intChoiceAxisNo) = CDbl(Move_Delay.Text) * 1000.0#"
			Case "grp_Fix_speed_flag_1"
				txtfrmhelp = ""
				txtfrmhelp = txtfrmhelp & "Fix_speed_flag(intChoiceAxisNo) = 1           " & vbCr & vbLf
				txtfrmhelp = txtfrmhelp & "                                              " & vbCr & vbLf
				txtfrmhelp = txtfrmhelp & "Text4.Enabled = True                          " & vbCr & vbLf
				txtfrmhelp = txtfrmhelp & "Text4_TextChanged(Text4, New System.EventArgs)" & vbCr & vbLf
			Case "Text4"
				txtfrmhelp = ""
				txtfrmhelp = txtfrmhelp & "Speed_range(intChoiceAxisNo) = CDbl(Text4.Text)                       " & vbCr & vbLf
				txtfrmhelp = txtfrmhelp & " B_8174_fix_speed_range(intChoiceAxisNo, Speed_range(intChoiceAxisNo))" & vbCr & vbLf
			Case "grp_Fix_speed_flag_0"
				txtfrmhelp = ""
				txtfrmhelp = txtfrmhelp & "Fix_speed_flag(intChoiceAxisNo) = 0       " & vbCr & vbLf
				txtfrmhelp = txtfrmhelp & "                                          " & vbCr & vbLf
				txtfrmhelp = txtfrmhelp & "Text4.Enabled = False                     " & vbCr & vbLf
				txtfrmhelp = txtfrmhelp & " B_8174_unfix_speed_range(intChoiceAxisNo)" & vbCr & vbLf
			Case "Next_Card"
				' The Next_Card and Next_Axis snippets show only the increment. They include no
				' wrap-around or range check.
				txtfrmhelp = "intChoiceCardNo = intChoiceCardNo + 1"
			Case "Next_Axis"
				txtfrmhelp = "intChoiceAxisNo = intChoiceAxisNo + 1"
			Case "Set_FA_Speed"
				txtfrmhelp = ""
				txtfrmhelp = txtfrmhelp & "If IsNumeric(Set_FA_Speed.Text) Then                             " & vbCr & vbLf
				txtfrmhelp = txtfrmhelp & "     FA_Speed(intChoiceAxisNo) = CDbl(Set_FA_Speed.Text)         " & vbCr & vbLf
				txtfrmhelp = txtfrmhelp & "Else                                                             " & vbCr & vbLf
				txtfrmhelp = txtfrmhelp & "    Set_FA_Speed.Text = CStr(FA_Speed(intChoiceAxisNo))          " & vbCr & vbLf
				txtfrmhelp = txtfrmhelp & "End If                                                           " & vbCr & vbLf
				txtfrmhelp = txtfrmhelp & "                                                                 " & vbCr & vbLf
				txtfrmhelp = txtfrmhelp & "B_8174_set_fa_speed(intChoiceAxisNo, FA_Speed(intChoiceAxisNo))  " & vbCr & vbLf
		End Select
		' This runs after the Select for every sendbox, including unmatched names, so the help box
		' always shows the current txtfrmhelp.
		frmhelpa.TextBox1.Text = txtfrmhelp
	End Sub

	''' <summary>
	''' The button caption is the toggle state. Only the exact text "Show Speed_Profile" opens the
	''' window, and any other caption takes the close path.
	''' </summary>
	Private Sub CMD_Speed_Profile_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles CMD_Speed_Profile.Click
		If CMD_Speed_Profile.Text = "Show Speed_Profile" Then
			SpeedProfile74b.DefInstance.Show()
			CMD_Speed_Profile.Text = "Close Speed_Profile"
		Else
			' The window is closed through its DefInstance. The caption then switches back so the
			' next click opens it again.
			SpeedProfile74b.DefInstance.Close()
			CMD_Speed_Profile.Text = "Show Speed_Profile"
		End If
	End Sub

	Private Sub Set_FA_Speed_TextChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Set_FA_Speed.TextChanged
		' This handler carries on only while DefInstance.IsLoaded is true; in every other
		' state it returns before reading the text.
		If Not DefInstance.IsLoaded Then Exit Sub
		' From here on, an error raised by CDbl, by the array indexing or by the driver call jumps
		' to err1.
		On Error GoTo err1
		' Only text that IsNumeric accepts reaches CDbl, so ordinary non-numeric typing goes down
		' the restore branch instead of raising an error.
		If IsNumeric(Set_FA_Speed.Text) = True Then
			FA_Speed(intChoiceAxisNo) = CDbl(Set_FA_Speed.Text)
		Else
			' Setting Text raises TextChanged again, so the handler runs again inside itself.
			' Example: FA_Speed is 100 and the user types "abc". The text becomes "100", the
			' nested call stores 100 and sends it, and then this outer call sends 100 a second
			' time.
			Set_FA_Speed.Text = CStr(FA_Speed(intChoiceAxisNo))
		End If
		' This runs on both branches, so the driver always receives FA_Speed as it now stands,
		' whether newly typed or restored.
		B_8174_set_fa_speed(intChoiceAxisNo, FA_Speed(intChoiceAxisNo))
		' Exit Sub keeps a successful pass from falling into the err1 message.
		Exit Sub
err1:
		' Any error that reaches err1 shows this message, not only failed conversions. If the
		' error happens before the driver call, the new speed is not sent.
		MsgBox("Float Number required ")
	End Sub
End Class
