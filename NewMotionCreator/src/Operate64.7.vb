' Builds a short text of code lines for a named form control and shows it in the help form's text
' box. frmhelp_txt matches the control name in sendbox against fixed names and writes the matching
' snippet into txtfrmhelp. The snippets describe axis and card calls, fields indexed by
' intChoiceAxisNo, and control updates; they are only shown, never run. txtfrmhelp is not a local
' variable, so it keeps its value between calls. The last step always copies that value into
' frmhelpa.TextBox1.
Option Strict Off
Option Explicit On
Imports VB = Microsoft.VisualBasic
Partial Friend Class Operate64
	Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' The Select Case has no Case Else. A name that matches no case leaves txtfrmhelp unchanged,
    ''' so the help box shows the snippet from the previous call again.
    ''' </summary>
    Private Sub frmhelp_txt(ByVal sendbox As String)

        Select Case sendbox
            Case "Command_Position"
                ' Multi-line cases clear txtfrmhelp before appending. Without this, the new lines
                ' would be added after the previous control's text, because txtfrmhelp keeps its
                ' value between calls.
                txtfrmhelp = ""
                ' Chr(13) & vbLf adds a CR LF pair, which puts each snippet line on its own line
                ' in the text box. The last line also ends with a break.
                txtfrmhelp = txtfrmhelp & "B_8164_get_command(intChoiceAxisNo, CMD)" & Chr(13) & vbLf
                txtfrmhelp = txtfrmhelp & "Command_Position.Text = Str(CMD)" & Chr(13) & vbLf
  
            Case "Text5_1"
                txtfrmhelp = ""
                txtfrmhelp = txtfrmhelp & "B_8164_get_position(intChoiceAxisNo, Pos)" & Chr(13) & vbLf
                txtfrmhelp = txtfrmhelp & "Text5_1.Text = Str(Pos)" & Chr(13) & vbLf

            Case "Text5_2"
                txtfrmhelp = ""
                txtfrmhelp = txtfrmhelp & "B_8164_get_error_counter(intChoiceAxisNo, pos1)" & Chr(13) & vbLf
                txtfrmhelp = txtfrmhelp & "Text5_2.Text = Str(pos1)" & Chr(13) & vbLf

            Case "Text5_3"
                txtfrmhelp = ""
                txtfrmhelp = txtfrmhelp & "B_8164_get_target_pos(intChoiceAxisNo, Pos)" & Chr(13) & vbLf
                txtfrmhelp = txtfrmhelp & "Text5_3.Text = Str(Pos)" & Chr(13) & vbLf

            Case "Text6"
                ' Single-line cases assign the whole text at once, so their text has no trailing
                ' line break.
                txtfrmhelp = "Pos = CDbl(Text6.Text)"

            Case "Set_Position_Bn"
                txtfrmhelp = ""
                ' The four calls are listed in this order. Three of them take the same
                ' CDbl(Text6.Text) value; reset_error_counter takes only the axis number.
                txtfrmhelp = txtfrmhelp & "B_8164_set_position(intChoiceAxisNo, CDbl(Text6.Text))" & Chr(13) & vbLf
                txtfrmhelp = txtfrmhelp & "B_8164_set_command(intChoiceAxisNo, CDbl(Text6.Text))" & Chr(13) & vbLf
                txtfrmhelp = txtfrmhelp & "B_8164_reset_error_counter(intChoiceAxisNo)" & Chr(13) & vbLf
                txtfrmhelp = txtfrmhelp & "B_8164_reset_target_pos(intChoiceAxisNo, CDbl(Text6.Text))" & Chr(13) & vbLf

            Case "Text7"
                txtfrmhelp = ""
                txtfrmhelp = txtfrmhelp & "io_sts = B_8164_motion_done(intChoiceAxisNo)" & Chr(13) & vbLf
                txtfrmhelp = txtfrmhelp & "Text7.Text = Str(io_sts)" & Chr(13) & vbLf

            Case "Text3_2"
                txtfrmhelp = "Text3_2.Text = Hex(Event_int_factor(intChoiceAxisNo))"
            Case "Text3_1"
                txtfrmhelp = "Text3_1.Text = Hex(Error_int_factor(intChoiceAxisNo))"
            Case "Text3_0"
                txtfrmhelp = "Text3_0.Text = CStr(Int_count(intChoiceAxisNo))"
            Case "CMDClearINT"
                txtfrmhelp = ""
                txtfrmhelp = txtfrmhelp & "Int_count(intChoiceAxisNo) = 0" & Chr(13) & vbLf
                txtfrmhelp = txtfrmhelp & "Event_int_factor(intChoiceAxisNo) = 0" & Chr(13) & vbLf
                txtfrmhelp = txtfrmhelp & "Error_int_factor(intChoiceAxisNo) = 0" & Chr(13) & vbLf

            Case "Show_Vel"
                txtfrmhelp = ""
                ' In this snippet, when the axis move mode is 3, the shown speed is 0.0 and no
                ' speed query is made.
                txtfrmhelp = txtfrmhelp & "If Single_axis_move_mode(intChoiceAxisNo) <> 3 Then" & Chr(13) & vbLf
                txtfrmhelp = txtfrmhelp & "    B_8164_get_current_speed(intChoiceAxisNo, Speed)" & Chr(13) & vbLf
                txtfrmhelp = txtfrmhelp & "Else" & Chr(13) & vbLf
                txtfrmhelp = txtfrmhelp & "    Speed = 0.0#" & Chr(13) & vbLf
                txtfrmhelp = txtfrmhelp & "End If" & Chr(13) & vbLf
                ' Appending an empty string plus a line break adds a blank line between the If
                ' block and the display line.
                txtfrmhelp = txtfrmhelp & "" & Chr(13) & vbLf
                txtfrmhelp = txtfrmhelp & "Show_Vel.Text = Str(Speed)" & Chr(13) & vbLf
 
            ' A case that sets txtfrmhelp to "" empties the help box instead of keeping the
            ' previous snippet. The same holds for the label and DBoolean3 cases below.
            Case "CMD_Show_Vel"
                txtfrmhelp = ""
            Case "grp_SVON_logic_0"
                txtfrmhelp = ""
                txtfrmhelp = txtfrmhelp & "SVON_logic(intChoiceAxisNo) = 0" & Chr(13) & vbLf
                txtfrmhelp = txtfrmhelp & "" & Chr(13) & vbLf
                txtfrmhelp = txtfrmhelp & "B_8164_set_servo(intChoiceAxisNo, SVON_logic(intChoiceAxisNo))" & Chr(13) & vbLf

            Case "grp_SVON_logic_1"
                txtfrmhelp = ""
                txtfrmhelp = txtfrmhelp & "SVON_logic(intChoiceAxisNo) = 1" & Chr(13) & vbLf
                txtfrmhelp = txtfrmhelp & "" & Chr(13) & vbLf
                txtfrmhelp = txtfrmhelp & "B_8164_set_servo(intChoiceAxisNo, SVON_logic(intChoiceAxisNo))" & Chr(13) & vbLf
            Case "CMD_P_change"
                txtfrmhelp = "B_8164_p_change(intChoiceAxisNo, Single_axis_move_position_abs2(intChoiceAxisNo))"
            Case "CMD_V_Change"
                txtfrmhelp = "B_8164_v_change(intChoiceAxisNo, Single_axis_move_speed_max(intChoiceAxisNo), Single_axis_move_time_acc(intChoiceAxisNo))"
            Case "DBoolean3"
                txtfrmhelp = ""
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
                ' Check1 shows two paths. With CheckState 0 it shows home_move; with any other
                ' state it shows home_search, which takes the absolute value of the max speed and
                ' an extra value read from HomeMove64's Text3.
                txtfrmhelp = txtfrmhelp & "If Check1.CheckState = 0 Then" & Chr(13) & vbLf
                txtfrmhelp = txtfrmhelp & "    B_8164_home_move(intChoiceAxisNo, Single_axis_move_speed_min(intChoiceAxisNo), Single_axis_move_speed_max(intChoiceAxisNo), Single_axis_move_time_acc(intChoiceAxisNo))" & Chr(13) & vbLf
                txtfrmhelp = txtfrmhelp & "Else" & Chr(13) & vbLf
                txtfrmhelp = txtfrmhelp & "    B_8164_home_search(intChoiceAxisNo, Single_axis_move_speed_min(intChoiceAxisNo), System.Math.Abs(Single_axis_move_speed_max(intChoiceAxisNo)), Single_axis_move_time_acc(intChoiceAxisNo), CDbl(HomeMove64.DefInstance.Text3.Text))" & Chr(13) & vbLf
                txtfrmhelp = txtfrmhelp & "End If" & Chr(13) & vbLf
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
                ' The Move_Delay snippet multiplies the entered number by 1000. For example, an
                ' entry of 1.5 gives a stored delay of 1500.
                txtfrmhelp = "Single_axis_move_delay(intChoiceAxisNo) = CDbl(Move_Delay.Text) * 1000.0#"
            Case "grp_Fix_speed_flag_1"
                txtfrmhelp = ""
                txtfrmhelp = txtfrmhelp & "Fix_speed_flag(intChoiceAxisNo) = 1" & Chr(13) & vbLf
                txtfrmhelp = txtfrmhelp & "" & Chr(13) & vbLf
                txtfrmhelp = txtfrmhelp & "Text4.Enabled = True" & Chr(13) & vbLf
                ' The snippet calls Text4_TextChanged directly so the speed range is applied as
                ' soon as the flag is set to 1. The Text4 case just below lists what that call
                ' does.
                txtfrmhelp = txtfrmhelp & "Text4_TextChanged(Text4, New System.EventArgs)" & Chr(13) & vbLf
            Case "Text4"
                txtfrmhelp = ""
                txtfrmhelp = txtfrmhelp & "Speed_range(intChoiceAxisNo) = CDbl(Text4.Text)" & Chr(13) & vbLf
                txtfrmhelp = txtfrmhelp & "B_8164_fix_speed_range(intChoiceAxisNo, Speed_range(intChoiceAxisNo))" & Chr(13) & vbLf
            Case "grp_Fix_speed_flag_0"
                txtfrmhelp = ""
                txtfrmhelp = txtfrmhelp & "Fix_speed_flag(intChoiceAxisNo) = 0" & Chr(13) & vbLf
                txtfrmhelp = txtfrmhelp & "" & Chr(13) & vbLf
                txtfrmhelp = txtfrmhelp & "Text4.Enabled = False" & Chr(13) & vbLf
                ' Clearing the flag (0) shows Text4 being disabled and unfix_speed_range being
                ' called, with no range value passed.
                txtfrmhelp = txtfrmhelp & "B_8164_unfix_speed_range(intChoiceAxisNo)" & Chr(13) & vbLf
            Case "Next_Card"
                ' The Next_Card and Next_Axis snippets show only a plain increment of the selected
                ' number; no upper limit or wrap is shown.
                txtfrmhelp = "intChoiceCardNo = intChoiceCardNo + 1"
            Case "Next_Axis"
                txtfrmhelp = "intChoiceAxisNo = intChoiceAxisNo + 1"
            Case "ErrorDetectSet"
                ' ErrorDetectSet and ErrorDetectOff show the same call with the ErrorDetect value
                ' converted by CInt. The only difference is the last argument: 1 here and 0 in the
                ' Off case.
                txtfrmhelp = "B_8164_set_error_counter_check(intChoiceAxisNo, CInt(ErrorDetect.Text), 1)"
            Case "ErrorDetectOff"
                txtfrmhelp = "B_8164_set_error_counter_check(intChoiceAxisNo, CInt(ErrorDetect.Text), 0)"
        End Select
        ' This line runs on every call, including names with no matching case. The help box
        ' therefore always shows whatever txtfrmhelp holds at this point.
        frmhelpa.TextBox1.Text = txtfrmhelp


    End Sub

End Class
