' A partial form class that shows code snippets as help text and handles two controls for the
' selected axis. frmhelp_txt looks up a control name and builds a text snippet in the shared
' txtfrmhelp variable, then copies it into frmhelpa.TextBox1. CMD_Speed_Profile_Click opens or
' closes the SpeedProfile54b window and uses the button caption to remember which one to do.
' Set_FA_Speed_TextChanged checks the typed value, stores it in FA_Speed for intChoiceAxisNo and
' passes it to B_8154_set_fa_speed.
Option Strict Off
Option Explicit On
Partial Friend Class Operate54
	Inherits System.Windows.Forms.Form
	
	''' <summary>
	''' Declared WithEvents so that the Handles clause on CMD_Speed_Profile_Click can wire up its
	''' Click event.
	''' </summary>
	Public WithEvents CMD_Speed_Profile As System.Windows.Forms.Button
    ''' <summary>
    ''' Declared WithEvents so that Set_FA_Speed_TextChanged receives each edit of this box.
    ''' </summary>
    Public WithEvents Set_FA_Speed As System.Windows.Forms.TextBox
	
	
	''' <summary>
	''' Each matched Case resets txtfrmhelp to empty and then appends lines ending in Chr(13) &amp;
	''' Chr(10), a CR LF pair, so each line shows on its own row. There is no Case Else, so a name
	''' not listed here leaves txtfrmhelp as it was, and the last snippet is shown again.
	''' </summary>
	Private Sub frmhelp_txt(ByVal sendbox As String)
		
		Select Case sendbox
			Case "Command_Position"
				txtfrmhelp = ""
				' The trailing spaces inside these literals are part of the displayed text and pad
				' the snippet lines to matching widths.
				txtfrmhelp = txtfrmhelp & " B_8154_get_command(intChoiceAxisNo, CMD)" & Chr(13) & Chr(10)
				txtfrmhelp = txtfrmhelp & "Command_Position.Text = Str(CMD)         " & Chr(13) & Chr(10)
			Case "Text5_1"
				txtfrmhelp = ""
				txtfrmhelp = txtfrmhelp & " B_8154_get_position(intChoiceAxisNo, Pos)" & Chr(13) & Chr(10)
				txtfrmhelp = txtfrmhelp & "Text5_1.Text = Str(Pos)                   " & Chr(13) & Chr(10)
			Case "Text5_2"
				txtfrmhelp = ""
				txtfrmhelp = txtfrmhelp & " B_8154_get_error_counter(intChoiceAxisNo, pos1)" & Chr(13) & Chr(10)
				txtfrmhelp = txtfrmhelp & "Text5_2.Text = Str(pos1)                        " & Chr(13) & Chr(10)
			Case "Text5_3"
				txtfrmhelp = ""
				txtfrmhelp = txtfrmhelp & " B_8154_get_target_pos(intChoiceAxisNo, Pos)" & Chr(13) & Chr(10)
				txtfrmhelp = txtfrmhelp & "Text5_3.Text = Str(Pos)                     " & Chr(13) & Chr(10)
			Case "Text6"
				' Single-statement snippets are assigned whole, with no CR LF pair added.
				txtfrmhelp = "Pos = CDbl(Text6.Text)"
			Case "Set_Position_Bn"
				txtfrmhelp = ""
				txtfrmhelp = txtfrmhelp & " B_8154_set_position(intChoiceAxisNo, CDbl(Text6.Text))    " & Chr(13) & Chr(10)
				txtfrmhelp = txtfrmhelp & " B_8154_set_command(intChoiceAxisNo, CDbl(Text6.Text))     " & Chr(13) & Chr(10)
				txtfrmhelp = txtfrmhelp & " B_8154_reset_error_counter(intChoiceAxisNo)               " & Chr(13) & Chr(10)
				txtfrmhelp = txtfrmhelp & " B_8154_reset_target_pos(intChoiceAxisNo, CDbl(Text6.Text))" & Chr(13) & Chr(10)
			Case "Text7"
				txtfrmhelp = ""
				txtfrmhelp = txtfrmhelp & "io_sts =  B_8154_motion_done(intChoiceAxisNo)" & Chr(13) & Chr(10)
				txtfrmhelp = txtfrmhelp & "Text7.Text = Check_io_sts(io_sts)                     " & Chr(13) & Chr(10)
			Case "Text3_2"
				txtfrmhelp = "Text3_2.Text = Hex(Event_int_factor(intChoiceAxisNo))"
			Case "Text3_1"
				txtfrmhelp = "Text3_1.Text = Hex(Error_int_factor(intChoiceAxisNo))"
			Case "Text3_0"
				txtfrmhelp = "Text3_0.Text = CStr(Int_count(intChoiceAxisNo))"
			Case "CMDClearINT"
				txtfrmhelp = ""
				txtfrmhelp = txtfrmhelp & "Int_count(intChoiceAxisNo) = 0       " & Chr(13) & Chr(10)
				txtfrmhelp = txtfrmhelp & "Event_int_factor(intChoiceAxisNo) = 0" & Chr(13) & Chr(10)
				txtfrmhelp = txtfrmhelp & "Error_int_factor(intChoiceAxisNo) = 0" & Chr(13) & Chr(10)
			Case "Show_Vel"
				txtfrmhelp = ""
				txtfrmhelp = txtfrmhelp & "If Single_axis_move_mode(intChoiceAxisNo) <> 3 Then  " & Chr(13) & Chr(10)
				txtfrmhelp = txtfrmhelp & "     B_8154_get_current_speed(intChoiceAxisNo, Speed)" & Chr(13) & Chr(10)
				txtfrmhelp = txtfrmhelp & "Else                                                 " & Chr(13) & Chr(10)
				txtfrmhelp = txtfrmhelp & "    Speed = 0.0#                                     " & Chr(13) & Chr(10)
				txtfrmhelp = txtfrmhelp & "End If                                               " & Chr(13) & Chr(10)
				txtfrmhelp = txtfrmhelp & "                                                     " & Chr(13) & Chr(10)
				txtfrmhelp = txtfrmhelp & "Show_Vel.Text = Str(Speed)                           " & Chr(13) & Chr(10)
			' This name, and the Label names further down, set the text to empty, so the help box
			' is cleared rather than left showing an older snippet.
			Case "CMD_Show_Vel"
				txtfrmhelp = ""
				
				
			Case "grp_SVON_logic_0"
				txtfrmhelp = ""
				txtfrmhelp = txtfrmhelp & "SVON_logic(intChoiceAxisNo) = 0                                " & Chr(13) & Chr(10)
				txtfrmhelp = txtfrmhelp & "                                                               " & Chr(13) & Chr(10)
				txtfrmhelp = txtfrmhelp & " B_8154_set_servo(intChoiceAxisNo, SVON_logic(intChoiceAxisNo))" & Chr(13) & Chr(10)
			Case "grp_SVON_logic_1"
				txtfrmhelp = ""
				txtfrmhelp = txtfrmhelp & "SVON_logic(intChoiceAxisNo) = 1                                " & Chr(13) & Chr(10)
				txtfrmhelp = txtfrmhelp & "                                                               " & Chr(13) & Chr(10)
				txtfrmhelp = txtfrmhelp & " B_8154_set_servo(intChoiceAxisNo, SVON_logic(intChoiceAxisNo))" & Chr(13) & Chr(10)
				
				
			Case "CMD_P_change"
				txtfrmhelp = " B_8154_p_change(intChoiceAxisNo, Single_axis_move_position_abs2(intChoiceAxisNo))"
			Case "CMD_V_Change"
				txtfrmhelp = " B_8154_v_change(intChoiceAxisNo, Single_axis_move_speed_max(intChoiceAxisNo), Single_axis_move_time_acc(intChoiceAxisNo))"
			Case "DBoolean3"
				txtfrmhelp = ""
				' The doubled quotes inside the literal produce real quote characters, so the help
				' box shows "Wait INP" in quotes.
				txtfrmhelp = txtfrmhelp & "If (Text7.Text = ""Wait INP"") Then                                                " & Chr(13) & Chr(10)
				txtfrmhelp = txtfrmhelp & "    B_8154_emg_stop(intChoiceAxisNo)                                           " & Chr(13) & Chr(10)
				txtfrmhelp = txtfrmhelp & "Else                                                                           " & Chr(13) & Chr(10)
				txtfrmhelp = txtfrmhelp & "    B_8154_sd_stop(intChoiceAxisNo, Single_axis_move_time_dec(intChoiceAxisNo))" & Chr(13) & Chr(10)
				txtfrmhelp = txtfrmhelp & "End If                                                                         " & Chr(13) & Chr(10)
				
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
				txtfrmhelp = txtfrmhelp & "If Check1.CheckState = 0 Then                             " & Chr(13) & Chr(10)
				txtfrmhelp = txtfrmhelp & "     B_8154_home_move(intChoiceAxisNo, Single_axis_move_speed_min(intChoiceAxisNo), Single_axis_move_speed_max(intChoiceAxisNo), Single_axis_move_time_acc(intChoiceAxisNo))" & Chr(13) & Chr(10)
				txtfrmhelp = txtfrmhelp & "Else                                                      " & Chr(13) & Chr(10)
				txtfrmhelp = txtfrmhelp & "     B_8154_home_search(intChoiceAxisNo, Single_axis_move_speed_min(intChoiceAxisNo), System.Math.Abs(Single_axis_move_speed_max(intChoiceAxisNo)), Single_axis_move_time_acc(intChoiceAxisNo), CDbl(HomeMove54.DefInstance.Text3.Text))" & Chr(13) & Chr(10)
				txtfrmhelp = txtfrmhelp & "End If                                                    " & Chr(13) & Chr(10)
				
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
				' This is only display text. As written, the snippet scales the typed delay by
				' 1000, so an entry of 0.5 would be shown becoming 500.
				txtfrmhelp = "Single_axis_move_delay(intChoiceAxisNo) = CDbl(Move_Delay.Text) * 1000.0#"
				
			Case "grp_Fix_speed_flag_1"
				txtfrmhelp = ""
				txtfrmhelp = txtfrmhelp & "Fix_speed_flag(intChoiceAxisNo) = 1           " & Chr(13) & Chr(10)
				txtfrmhelp = txtfrmhelp & "                                              " & Chr(13) & Chr(10)
				txtfrmhelp = txtfrmhelp & "Text4.Enabled = True                          " & Chr(13) & Chr(10)
				' The snippet shows Text4_TextChanged being called directly, so the speed range
				' would be applied when the flag is set, not only when Text4 is next edited.
				txtfrmhelp = txtfrmhelp & "Text4_TextChanged(Text4, New System.EventArgs)" & Chr(13) & Chr(10)
			Case "Text4"
				txtfrmhelp = ""
				txtfrmhelp = txtfrmhelp & "Speed_range(intChoiceAxisNo) = CDbl(Text4.Text)                       " & Chr(13) & Chr(10)
				txtfrmhelp = txtfrmhelp & " B_8154_fix_speed_range(intChoiceAxisNo, Speed_range(intChoiceAxisNo))" & Chr(13) & Chr(10)
			Case "grp_Fix_speed_flag_0"
				txtfrmhelp = ""
				txtfrmhelp = txtfrmhelp & "Fix_speed_flag(intChoiceAxisNo) = 0       " & Chr(13) & Chr(10)
				txtfrmhelp = txtfrmhelp & "                                          " & Chr(13) & Chr(10)
				txtfrmhelp = txtfrmhelp & "Text4.Enabled = False                     " & Chr(13) & Chr(10)
				txtfrmhelp = txtfrmhelp & " B_8154_unfix_speed_range(intChoiceAxisNo)" & Chr(13) & Chr(10)
			Case "Next_Card"
				' The card and axis snippets only show an increment. Nothing in this method
				' changes intChoiceCardNo or intChoiceAxisNo.
				txtfrmhelp = "intChoiceCardNo = intChoiceCardNo + 1"
			Case "Next_Axis"
				txtfrmhelp = "intChoiceAxisNo = intChoiceAxisNo + 1"
				
			Case "Set_FA_Speed"
				txtfrmhelp = ""
				txtfrmhelp = txtfrmhelp & "If IsNumeric(Set_FA_Speed.Text) Then                             " & Chr(13) & Chr(10)
				txtfrmhelp = txtfrmhelp & "     FA_Speed(intChoiceAxisNo) = CDbl(Set_FA_Speed.Text)         " & Chr(13) & Chr(10)
				txtfrmhelp = txtfrmhelp & "Else                                                             " & Chr(13) & Chr(10)
				txtfrmhelp = txtfrmhelp & "    Set_FA_Speed.Text = CStr(FA_Speed(intChoiceAxisNo))          " & Chr(13) & Chr(10)
				txtfrmhelp = txtfrmhelp & "End If                                                           " & Chr(13) & Chr(10)
				txtfrmhelp = txtfrmhelp & "                                                                 " & Chr(13) & Chr(10)
				txtfrmhelp = txtfrmhelp & "B_8154_set_fa_speed(intChoiceAxisNo, FA_Speed(intChoiceAxisNo))  " & Chr(13) & Chr(10)
				
				
				
			Case "txtint_factor"
				txtfrmhelp = ""
				txtfrmhelp = txtfrmhelp & "B_8154_set_motion_int_factor(intChoiceAxisNo, int_factor(intChoiceAxisNo))                 " & Chr(13) & Chr(10)
				
				
		End Select
		
		' This is the only output of the method. Whatever txtfrmhelp holds, including a value kept
		' over for an unmatched name, replaces the help box text.
		frmhelpa.TextBox1.Text = txtfrmhelp
	End Sub
	
	
	''' <summary>
	''' The button caption is the only record of whether the profile window is open. Any caption
	''' other than the exact "Show Speed_Profile" string leads to Close.
	''' </summary>
	Private Sub CMD_Speed_Profile_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles CMD_Speed_Profile.Click
		
		If CMD_Speed_Profile.Text = "Show Speed_Profile" Then
			SpeedProfile54b.DefInstance.Show()
			' The caption is swapped after Show, so the next click takes the Close branch.
			CMD_Speed_Profile.Text = "Close Speed_Profile"
		Else
			SpeedProfile54b.DefInstance.Close()
			CMD_Speed_Profile.Text = "Show Speed_Profile"
		End If
		
		
	End Sub
	
	
	Private Sub Set_FA_Speed_TextChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Set_FA_Speed.TextChanged
		' TextChanged can fire while the form is still being built. Returning early until
		' DefInstance reports it is loaded avoids writing FA_Speed or calling the hardware
		' function during setup.
		If DefInstance.IsLoaded = False Then
			Exit Sub
		End If
		
		' From here on, any runtime error goes to dbhandler. This includes CDbl overflow, an array
		' index outside FA_Speed, the CShort narrowing and a failure inside B_8154_set_fa_speed.
		On Error GoTo dbhandler
		
		' IsNumeric accepts text such as "12.5", which is stored as 12.5. Text such as "abc" or an
		' empty box takes the Else branch.
		If IsNumeric(Set_FA_Speed.Text) Then
			FA_Speed(intChoiceAxisNo) = CDbl(Set_FA_Speed.Text)
		Else
			' Setting Text raises TextChanged again, this time with numeric text. Example: typing
			' "abc" while FA_Speed holds 100 makes the inner call store 100 and call
			' B_8154_set_fa_speed. The outer call then continues to the line below and sends 100 a
			' second time.
			Set_FA_Speed.Text = CStr(FA_Speed(intChoiceAxisNo))
		End If
		
		' CShort narrows the axis number for the call. A value outside the Short range raises an
		' overflow, which goes to dbhandler.
		B_8154_set_fa_speed(CShort(intChoiceAxisNo), FA_Speed(intChoiceAxisNo))
		
		' Without this Exit Sub, a successful update would fall through into the error message.
		Exit Sub
dbhandler: 
		' The same message appears for every trapped error, including hardware-call failures that
		' have nothing to do with number format.
		MsgBox("Float Number required ")
		Exit Sub
	End Sub
End Class
