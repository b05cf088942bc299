' Builds help text for the motion test form, shows or hides the speed profile window, and applies
' the FA speed typed for the selected axis. For a given control name, frmhelp_txt puts a snippet
' of the code that control runs into the shared txtfrmhelp string and shows it in
' frmhelpa.TextBox1. The FA speed handler reads its text box, keeps the value in FA_Speed at index
' intChoiceAxisNo and passes it to B_8158_set_fa_speed. That same axis index also appears inside
' most of the help snippets.
Option Strict Off
Option Explicit On
Imports VB = Microsoft.VisualBasic
Partial Friend Class Operate58
	Inherits System.Windows.Forms.Form
	
	Private Sub frmhelp_txt(ByVal sendbox As String)
		Select Case sendbox
			Case "Command_Position"
				' Clearing first matters because the appends below build on the current value, so
				' without it the new lines would follow the last snippet shown.
				txtfrmhelp = ""
				txtfrmhelp = txtfrmhelp & " B_8158_get_command(intChoiceAxisNo, CMD)" & vbCrLf
				txtfrmhelp = txtfrmhelp & "Command_Position.Text = Str(CMD)         " & vbCrLf
			Case "Text5_1"
				txtfrmhelp = ""
				txtfrmhelp = txtfrmhelp & " B_8158_get_position(intChoiceAxisNo, Pos)" & vbCrLf
				txtfrmhelp = txtfrmhelp & "Text5_1.Text = Str(Pos)                   " & vbCrLf
			Case "Text5_2"
				txtfrmhelp = ""
				txtfrmhelp = txtfrmhelp & " B_8158_get_error_counter(intChoiceAxisNo, pos1)" & vbCrLf
				txtfrmhelp = txtfrmhelp & "Text5_2.Text = Str(pos1)                        " & vbCrLf
			Case "Text5_3"
				txtfrmhelp = ""
				txtfrmhelp = txtfrmhelp & " B_8158_get_target_pos(intChoiceAxisNo, Pos)" & vbCrLf
				txtfrmhelp = txtfrmhelp & "Text5_3.Text = Str(Pos)                     " & vbCrLf
			Case "Text6"
				' One-line cases replace txtfrmhelp outright, so they need no clearing step.
				txtfrmhelp = "Pos = CDbl(Text6.Text)"
			Case "Set_Position_Bn"
				txtfrmhelp = ""
				' The four listed calls all use the same entered value, so position, command,
				' error counter and target are described as reset together.
				txtfrmhelp = txtfrmhelp & " B_8158_set_position(intChoiceAxisNo, CDbl(Text6.Text))    " & vbCrLf
				txtfrmhelp = txtfrmhelp & " B_8158_set_command(intChoiceAxisNo, CDbl(Text6.Text))     " & vbCrLf
				txtfrmhelp = txtfrmhelp & " B_8158_reset_error_counter(intChoiceAxisNo)               " & vbCrLf
				txtfrmhelp = txtfrmhelp & " B_8158_reset_target_pos(intChoiceAxisNo, CDbl(Text6.Text))" & vbCrLf
				
			Case "Text7"
				txtfrmhelp = ""
				txtfrmhelp = txtfrmhelp & "io_sts =  B_8158_motion_done(intChoiceAxisNo)" & vbCrLf
				txtfrmhelp = txtfrmhelp & "Text7.Text = Check_io_sts(io_sts)                     " & vbCrLf
			Case "Text3_2"
				
				txtfrmhelp = "Text3_2.Text = Hex(Event_int_factor(intChoiceAxisNo))"
			Case "Text3_1"
				
				txtfrmhelp = "Text3_1.Text = Hex(Error_int_factor(intChoiceAxisNo))"
			Case "Text3_0"
				
				txtfrmhelp = "Text3_0.Text = CStr(Int_count(intChoiceAxisNo))"
			Case "CMDClearINT"
				
				txtfrmhelp = ""
				txtfrmhelp = txtfrmhelp & "Int_count(intChoiceAxisNo) = 0       " & vbCrLf
				txtfrmhelp = txtfrmhelp & "Event_int_factor(intChoiceAxisNo) = 0" & vbCrLf
				txtfrmhelp = txtfrmhelp & "Error_int_factor(intChoiceAxisNo) = 0" & vbCrLf
			Case "Show_Vel"
				txtfrmhelp = ""
				' The shown logic reports a speed of 0 when move mode 3 is set, instead of reading
				' the current speed.
				txtfrmhelp = txtfrmhelp & "If Single_axis_move_mode(intChoiceAxisNo) <> 3 Then  " & vbCrLf
				txtfrmhelp = txtfrmhelp & "     B_8158_get_current_speed(intChoiceAxisNo, Speed)" & vbCrLf
				txtfrmhelp = txtfrmhelp & "Else                                                 " & vbCrLf
				txtfrmhelp = txtfrmhelp & "    Speed = 0.0#                                     " & vbCrLf
				txtfrmhelp = txtfrmhelp & "End If                                               " & vbCrLf
				txtfrmhelp = txtfrmhelp & "                                                     " & vbCrLf
				txtfrmhelp = txtfrmhelp & "Show_Vel.Text = Str(Speed)                           " & vbCrLf
				
			' Cases that assign an empty string blank the help box rather than keep old text.
			Case "CMD_Show_Vel"
				txtfrmhelp = ""
			Case "grp_SVON_logic_0"
				txtfrmhelp = ""
				txtfrmhelp = txtfrmhelp & "SVON_logic(intChoiceAxisNo) = 0                                " & vbCrLf
				txtfrmhelp = txtfrmhelp & "                                                               " & vbCrLf
				txtfrmhelp = txtfrmhelp & " B_8158_set_servo(intChoiceAxisNo, SVON_logic(intChoiceAxisNo))" & vbCrLf
			Case "grp_SVON_logic_1"
				txtfrmhelp = ""
				txtfrmhelp = txtfrmhelp & "SVON_logic(intChoiceAxisNo) = 1                                " & vbCrLf
				txtfrmhelp = txtfrmhelp & "                                                               " & vbCrLf
				txtfrmhelp = txtfrmhelp & " B_8158_set_servo(intChoiceAxisNo, SVON_logic(intChoiceAxisNo))" & vbCrLf
			Case "CMD_P_change"
				
				txtfrmhelp = " B_8158_p_change(intChoiceAxisNo, Single_axis_move_position_abs2(intChoiceAxisNo))"
				
			Case "CMD_V_Change"
				
				txtfrmhelp = " B_8158_v_change(intChoiceAxisNo, Single_axis_move_speed_max(intChoiceAxisNo), Single_axis_move_time_acc(intChoiceAxisNo))"
				
			Case "DBoolean3"
				txtfrmhelp = ""
				' A doubled quote inside a VB string literal produces one quote character, so the
				' user sees "Wait INP" in quotes.
				txtfrmhelp = txtfrmhelp & "If (Text7.Text = ""Wait INP"") Then                                                " & vbCrLf
				txtfrmhelp = txtfrmhelp & "    B_8158_emg_stop(intChoiceAxisNo)                                           " & vbCrLf
				txtfrmhelp = txtfrmhelp & "Else                                                                           " & vbCrLf
				txtfrmhelp = txtfrmhelp & "    B_8158_sd_stop(intChoiceAxisNo, Single_axis_move_time_dec(intChoiceAxisNo))" & vbCrLf
				txtfrmhelp = txtfrmhelp & "End If                                                                         " & vbCrLf
				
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
				txtfrmhelp = txtfrmhelp & "If Check1.CheckState = 0 Then                             " & vbCrLf
				' Trailing spaces pad each line and do not change the meaning of the shown
				' snippet.
				txtfrmhelp = txtfrmhelp & "     B_8158_home_move(intChoiceAxisNo, Single_axis_move_speed_min(intChoiceAxisNo), Single_axis_move_speed_max(intChoiceAxisNo), Single_axis_move_time_acc(intChoiceAxisNo))" & vbCrLf
				txtfrmhelp = txtfrmhelp & "Else                                                      " & vbCrLf
				' This snippet refers to a text box on HomeMove58, so the help text depends on
				' that form as well as this one.
				txtfrmhelp = txtfrmhelp & "     B_8158_home_search(intChoiceAxisNo, Single_axis_move_speed_min(intChoiceAxisNo), System.Math.Abs(Single_axis_move_speed_max(intChoiceAxisNo)), Single_axis_move_time_acc(intChoiceAxisNo), CDbl(HomeMove58.DefInstance.Text3.Text))" & vbCrLf
				txtfrmhelp = txtfrmhelp & "End If                                                    " & vbCrLf
				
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
				
				' As shown, the delay text is scaled by 1000, so entering 0.5 would be stored as
				' 500.
				txtfrmhelp = "Single_axis_move_delay(intChoiceAxisNo) = CDbl(Move_Delay.Text) * 1000.0#"
				
			Case "grp_Fix_speed_flag_1"
				txtfrmhelp = ""
				txtfrmhelp = txtfrmhelp & "Fix_speed_flag(intChoiceAxisNo) = 1           " & vbCrLf
				txtfrmhelp = txtfrmhelp & "                                              " & vbCrLf
				txtfrmhelp = txtfrmhelp & "Text4.Enabled = True                          " & vbCrLf
				' The snippet shows that choosing fixed speed mode runs the Text4 handler, which
				' is why the Text4 case lists the fix_speed_range call.
				txtfrmhelp = txtfrmhelp & "Text4_TextChanged(Text4, New System.EventArgs)" & vbCrLf
				
			Case "Text4"
				txtfrmhelp = ""
				txtfrmhelp = txtfrmhelp & "Speed_range(intChoiceAxisNo) = CDbl(Text4.Text)                       " & vbCrLf
				txtfrmhelp = txtfrmhelp & " B_8158_fix_speed_range(intChoiceAxisNo, Speed_range(intChoiceAxisNo))" & vbCrLf
				
			Case "grp_Fix_speed_flag_0"
				txtfrmhelp = ""
				txtfrmhelp = txtfrmhelp & "Fix_speed_flag(intChoiceAxisNo) = 0       " & vbCrLf
				txtfrmhelp = txtfrmhelp & "                                          " & vbCrLf
				txtfrmhelp = txtfrmhelp & "Text4.Enabled = False                     " & vbCrLf
				txtfrmhelp = txtfrmhelp & " B_8158_unfix_speed_range(intChoiceAxisNo)" & vbCrLf
				
			Case "Next_Card"
				txtfrmhelp = "intChoiceCardNo = intChoiceCardNo + 1"
			Case "Next_Axis"
				txtfrmhelp = "intChoiceAxisNo = intChoiceAxisNo + 1"
			Case "Set_FA_Speed"
				txtfrmhelp = ""
				txtfrmhelp = txtfrmhelp & "If IsNumeric(Set_FA_Speed.Text) Then                             " & vbCrLf
				txtfrmhelp = txtfrmhelp & "     FA_Speed(intChoiceAxisNo) = CDbl(Set_FA_Speed.Text)         " & vbCrLf
				txtfrmhelp = txtfrmhelp & "Else                                                             " & vbCrLf
				txtfrmhelp = txtfrmhelp & "    Set_FA_Speed.Text = CStr(FA_Speed(intChoiceAxisNo))          " & vbCrLf
				txtfrmhelp = txtfrmhelp & "End If                                                           " & vbCrLf
				txtfrmhelp = txtfrmhelp & "                                                                 " & vbCrLf
				txtfrmhelp = txtfrmhelp & "B_8158_set_fa_speed(intChoiceAxisNo, FA_Speed(intChoiceAxisNo))  " & vbCrLf
				
			Case "txtint_factor"
				txtfrmhelp = ""
				txtfrmhelp = txtfrmhelp & "B_8158_set_motion_int_factor(intChoiceAxisNo, int_factor(intChoiceAxisNo))                 " & vbCrLf
		End Select
		' Runs for every sendbox value, including ones with no matching case, so the text box
		' always gets the current txtfrmhelp.
		frmhelpa.TextBox1.Text = txtfrmhelp
	End Sub
	
	''' <summary>
	''' The button caption is the only record of whether the profile window is open. Any caption
	''' other than "Show Speed_Profile" takes the close branch.
	''' </summary>
	Private Sub CMD_Speed_Profile_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles CMD_Speed_Profile.Click
		If CMD_Speed_Profile.Text = "Show Speed_Profile" Then
			' Uses the form's shared default instance, so repeated clicks act on the same window.
			SpeedProfile58b.DefInstance.Show()
			CMD_Speed_Profile.Text = "Close Speed_Profile"
		Else
			' After the caption is reset, the next click shows the default instance again.
			SpeedProfile58b.DefInstance.Close()
			CMD_Speed_Profile.Text = "Show Speed_Profile"
		End If
		
	End Sub
	
	' TextBox event - TextChanged
    Private Sub Set_FA_Speed_TextChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Set_FA_Speed.TextChanged
        ' Text can be set while the form is still being built, which fires this event early.
        ' Returning here keeps that from writing FA_Speed or calling the card.
        If Not DefInstance.IsLoaded Then Exit Sub
        ' Any runtime error from here to Exit Sub jumps to the label and shows the message.
        On Error GoTo TextChangedErr113108
        If IsNumeric(Set_FA_Speed.Text) Then
            FA_Speed(intChoiceAxisNo) = CDbl(Set_FA_Speed.Text)
        Else
            ' Non-numeric input puts back the last stored value. For example, typing "12a" after
            ' "12" shows "12" again. Setting Text fires this handler again with numeric text, so
            ' set_fa_speed runs in that nested call and once more when this call continues.
            Set_FA_Speed.Text = CStr(FA_Speed(intChoiceAxisNo))
        End If
        Dim intReturnCode As Short
        ' CShort narrows the axis index, and a value outside the Short range raises an error that
        ' the handler catches.
        intReturnCode = B_8158_set_fa_speed(CShort(intChoiceAxisNo), FA_Speed(intChoiceAxisNo))
        ' Without this exit, control would fall through into the error label and always show the
        ' message.
        Exit Sub
TextChangedErr113108:
        ' If the error came from the card call, FA_Speed already holds the new value even though
        ' the message appears.
        MsgBox("Float Number required ")
    End Sub
	
End Class
