' Adds a help-text builder and two event handlers to the Operate02 form. frmhelp_txt turns a
' control name into a short listing of the statements that control runs, stores it in the shared
' txtfrmhelp string and shows it in frmhelpa's TextBox1. CMD_Speed_Profile_Click opens or closes a
' speed-profile window, using its own button caption as the only record of which state it is in.
' Set_FA_Speed_TextChanged parses the typed value into FA_Speed for the axis in intChoiceAxisNo
' and passes it to B_8102_set_fa_speed, so that array and index are shared with the rest of the
' form.
Option Strict Off
Option Explicit On
Partial Friend Class Operate02
	Inherits System.Windows.Forms.Form
	
    ''' <summary>
    ''' Button whose caption is the toggle state; the Click handler compares it against an exact
    ''' string, so changing the caption text here or in the designer changes behaviour.
    ''' </summary>
    Public WithEvents CMD_Speed_Profile As System.Windows.Forms.Button
    ''' <summary>
    ''' Text box whose every text change is written through to FA_Speed and B_8102_set_fa_speed for
    ''' the current axis.
    ''' </summary>
    Public WithEvents Set_FA_Speed As System.Windows.Forms.TextBox
	
    ''' <summary>
    ''' sendbox must match a case label exactly, including case; an unmatched name leaves txtfrmhelp
    ''' holding whatever the previous call put there, and that old text is still written to the help
    ''' box at the end.
    ''' </summary>
    Private Sub frmhelp_txt(ByVal sendbox As String)
        Select Case sendbox
            ' Each multi-line case first resets txtfrmhelp to an empty string, so the appended
            ' lines replace the previous help text instead of following it; the trailing spaces
            ' only pad the lines to line up in the box.
            Case "Command_Position"
                txtfrmhelp = ""
                txtfrmhelp = txtfrmhelp + " B_8102_get_command(intChoiceAxisNo, CMD)" & vbCrLf
                txtfrmhelp = txtfrmhelp + "Command_Position.Text = Str(CMD)         " & vbCrLf
            Case "Text5_1"
                txtfrmhelp = ""
                txtfrmhelp = txtfrmhelp + " B_8102_get_position(intChoiceAxisNo, Pos)" & vbCrLf
                txtfrmhelp = txtfrmhelp + "Text5_1.Text = Str(Pos)                   " & vbCrLf
            Case "Text5_2"
                txtfrmhelp = ""
                txtfrmhelp = txtfrmhelp + " B_8102_get_error_counter(intChoiceAxisNo, pos1)" & vbCrLf
                txtfrmhelp = txtfrmhelp + "Text5_2.Text = Str(pos1)                        " & vbCrLf
            Case "Text5_3"
                txtfrmhelp = ""
                txtfrmhelp = txtfrmhelp + " B_8102_get_target_pos(intChoiceAxisNo, Pos)" & vbCrLf
                txtfrmhelp = txtfrmhelp + "Text5_3.Text = Str(Pos)                     " & vbCrLf
            Case "Text6"
                ' Single-line cases assign the whole string at once, which replaces any earlier
                ' text without a reset.
                txtfrmhelp = "Pos = CDbl(Text6.Text)"
            Case "Set_Position_Bn"
                txtfrmhelp = ""
                txtfrmhelp = txtfrmhelp + " B_8102_set_position(intChoiceAxisNo, CDbl(Text6.Text))    " & vbCrLf
                txtfrmhelp = txtfrmhelp + " B_8102_set_command(intChoiceAxisNo, CDbl(Text6.Text))     " & vbCrLf
                txtfrmhelp = txtfrmhelp + " B_8102_reset_error_counter(intChoiceAxisNo)               " & vbCrLf
                txtfrmhelp = txtfrmhelp + " B_8102_reset_target_pos(intChoiceAxisNo, CDbl(Text6.Text))" & vbCrLf
            Case "Text7"
                txtfrmhelp = ""
                txtfrmhelp = txtfrmhelp + "io_sts =  B_8102_motion_done(intChoiceAxisNo)" & vbCrLf
                txtfrmhelp = txtfrmhelp + "Text7.Text = Check_io_sts(io_sts)                     " & vbCrLf
            Case "Text3_2"
                ' The listing records that these values are shown as hexadecimal text, so a factor
                ' of 255 would appear as FF.
                txtfrmhelp = "Text3_2.Text = Hex(Event_int_factor(intChoiceAxisNo))"
            Case "Text3_1"
                txtfrmhelp = "Text3_1.Text = Hex(Error_int_factor(intChoiceAxisNo))"
            Case "Text3_0"
                txtfrmhelp = "Text3_0.Text = CStr(Int_count(intChoiceAxisNo))"
            Case "CMDClearINT"
                txtfrmhelp = ""
                txtfrmhelp = txtfrmhelp + "Int_count(intChoiceAxisNo) = 0       " & vbCrLf
                txtfrmhelp = txtfrmhelp + "Event_int_factor(intChoiceAxisNo) = 0" & vbCrLf
                txtfrmhelp = txtfrmhelp + "Error_int_factor(intChoiceAxisNo) = 0" & vbCrLf
            Case "Show_Vel"
                txtfrmhelp = ""
                ' The listing records that a move mode of 3 skips the speed query and shows 0
                ' instead.
                txtfrmhelp = txtfrmhelp + "If Single_axis_move_mode(intChoiceAxisNo) <> 3 Then  " & vbCrLf
                txtfrmhelp = txtfrmhelp + "     B_8102_get_current_speed(intChoiceAxisNo, Speed)" & vbCrLf
                txtfrmhelp = txtfrmhelp + "Else                                                 " & vbCrLf
                txtfrmhelp = txtfrmhelp + "    Speed = 0.0#                                     " & vbCrLf
                txtfrmhelp = txtfrmhelp + "End If                                               " & vbCrLf
                txtfrmhelp = txtfrmhelp + "                                                     " & vbCrLf
                txtfrmhelp = txtfrmhelp + "Show_Vel.Text = Str(Speed)                           " & vbCrLf
            ' Empty text clears the help box for controls that have no listing, rather than
            ' leaving the last one visible.
            Case "CMD_Show_Vel"
                txtfrmhelp = ""
            Case "grp_SVON_logic_0"
                txtfrmhelp = ""
                txtfrmhelp = txtfrmhelp + "SVON_logic(intChoiceAxisNo) = 0                                " & vbCrLf
                txtfrmhelp = txtfrmhelp + "                                                               " & vbCrLf
                txtfrmhelp = txtfrmhelp + " B_8102_set_servo(intChoiceAxisNo, SVON_logic(intChoiceAxisNo))" & vbCrLf
            Case "grp_SVON_logic_1"
                txtfrmhelp = ""
                txtfrmhelp = txtfrmhelp + "SVON_logic(intChoiceAxisNo) = 1                                " & vbCrLf
                txtfrmhelp = txtfrmhelp + "                                                               " & vbCrLf
                txtfrmhelp = txtfrmhelp + " B_8102_set_servo(intChoiceAxisNo, SVON_logic(intChoiceAxisNo))" & vbCrLf
            Case "CMD_P_change"
                txtfrmhelp = " B_8102_p_change(intChoiceAxisNo, Single_axis_move_position_abs2(intChoiceAxisNo))"
            Case "CMD_V_Change"
                txtfrmhelp = " B_8102_v_change(intChoiceAxisNo, Single_axis_move_speed_max(intChoiceAxisNo), Single_axis_move_time_acc(intChoiceAxisNo))"
            Case "DBoolean3"
                txtfrmhelp = ""
                ' A doubled quote inside a literal yields one quote, so the help box reads If
                ' (Text7.Text = "Wait INP") Then.
                txtfrmhelp = txtfrmhelp + "If (Text7.Text = ""Wait INP"") Then                                                " & vbCrLf
                txtfrmhelp = txtfrmhelp + "    B_8102_emg_stop(intChoiceAxisNo)                                           " & vbCrLf
                txtfrmhelp = txtfrmhelp + "Else                                                                           " & vbCrLf
                txtfrmhelp = txtfrmhelp + "    B_8102_sd_stop(intChoiceAxisNo, Single_axis_move_time_dec(intChoiceAxisNo))" & vbCrLf
                txtfrmhelp = txtfrmhelp + "End If                                                                         " & vbCrLf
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
                txtfrmhelp = txtfrmhelp + "If Check1.CheckState = 0 Then                             " & vbCrLf
                txtfrmhelp = txtfrmhelp + "     B_8102_home_move(intChoiceAxisNo, Single_axis_move_speed_min(intChoiceAxisNo), Single_axis_move_speed_max(intChoiceAxisNo), Single_axis_move_time_acc(intChoiceAxisNo))" & vbCrLf
                txtfrmhelp = txtfrmhelp + "Else                                                      " & vbCrLf
                txtfrmhelp = txtfrmhelp + "     B_8102_home_search(intChoiceAxisNo, Single_axis_move_speed_min(intChoiceAxisNo), System.Math.Abs(Single_axis_move_speed_max(intChoiceAxisNo)), Single_axis_move_time_acc(intChoiceAxisNo), CDbl(HomeMove02.DefInstance.Text3.Text))" & vbCrLf
                txtfrmhelp = txtfrmhelp + "End If                                                    " & vbCrLf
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
                ' The listing shows the typed delay scaled by 1000, so an entry of 0.5 is stored
                ' as 500.
                txtfrmhelp = "Single_axis_move_delay(intChoiceAxisNo) = CDbl(Move_Delay.Text) * 1000.0#"
            Case "grp_Fix_speed_flag_1"
                txtfrmhelp = ""
                txtfrmhelp = txtfrmhelp + "Fix_speed_flag(intChoiceAxisNo) = 1           " & vbCrLf
                txtfrmhelp = txtfrmhelp + "                                              " & vbCrLf
                txtfrmhelp = txtfrmhelp + "Text4.Enabled = True                          " & vbCrLf
                ' The listing records that enabling Text4 is followed by calling its TextChanged
                ' handler directly, so the range already in the box is applied at once.
                txtfrmhelp = txtfrmhelp + "Text4_TextChanged(Text4, New System.EventArgs)" & vbCrLf
            Case "Text4"
                txtfrmhelp = ""
                txtfrmhelp = txtfrmhelp + "Speed_range(intChoiceAxisNo) = CDbl(Text4.Text)                       " & vbCrLf
                txtfrmhelp = txtfrmhelp + " B_8102_fix_speed_range(intChoiceAxisNo, Speed_range(intChoiceAxisNo))" & vbCrLf
            Case "grp_Fix_speed_flag_0"
                txtfrmhelp = ""
                txtfrmhelp = txtfrmhelp + "Fix_speed_flag(intChoiceAxisNo) = 0       " & vbCrLf
                txtfrmhelp = txtfrmhelp + "                                          " & vbCrLf
                txtfrmhelp = txtfrmhelp + "Text4.Enabled = False                     " & vbCrLf
                txtfrmhelp = txtfrmhelp + " B_8102_unfix_speed_range(intChoiceAxisNo)" & vbCrLf
            Case "Next_Card"
                txtfrmhelp = "intChoiceCardNo = intChoiceCardNo + 1"
            Case "Next_Axis"
                txtfrmhelp = "intChoiceAxisNo = intChoiceAxisNo + 1"
            Case "Set_FA_Speed"
                txtfrmhelp = ""
                txtfrmhelp = txtfrmhelp + "If IsNumeric(Set_FA_Speed.Text) Then                             " & vbCrLf
                txtfrmhelp = txtfrmhelp + "     FA_Speed(intChoiceAxisNo) = CDbl(Set_FA_Speed.Text)         " & vbCrLf
                txtfrmhelp = txtfrmhelp + "Else                                                             " & vbCrLf
                txtfrmhelp = txtfrmhelp + "    Set_FA_Speed.Text = CStr(FA_Speed(intChoiceAxisNo))          " & vbCrLf
                txtfrmhelp = txtfrmhelp + "End If                                                           " & vbCrLf
                txtfrmhelp = txtfrmhelp + "                                                                 " & vbCrLf
                txtfrmhelp = txtfrmhelp + "B_8102_set_fa_speed(intChoiceAxisNo, FA_Speed(intChoiceAxisNo))  " & vbCrLf
            ' This label names a handler rather than a control, so a caller must pass exactly
            ' "Button1_Click" to get this text.
            Case "Button1_Click"
                txtfrmhelp = ""
                txtfrmhelp = txtfrmhelp + "B_8102_set_gpio_int_factor(intChoiceAxisNo, int_factor(intChoiceAxisNo))                 " & vbCrLf
        End Select
        ' Runs after every case, including an unmatched name, so the help box always receives the
        ' current txtfrmhelp.
        frmhelpa.TextBox1.Text = txtfrmhelp
    End Sub

	''' <summary>
	''' Any caption other than exactly "Show Speed_Profile" takes the Else branch and closes the
	''' window, so the caption must start as that string for the first click to open it.
	''' </summary>
	Private Sub CMD_Speed_Profile_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles CMD_Speed_Profile.Click
		If CMD_Speed_Profile.Text = "Show Speed_Profile" Then
			' The window is shown before the caption changes; if Show raises an error the caption
			' keeps its old value.
			SpeedProfile02b.DefInstance.Show()
			CMD_Speed_Profile.Text = "Close Speed_Profile"
		Else
			' Closes the same DefInstance that was shown, then restores the caption so the next
			' click opens it again.
			SpeedProfile02b.DefInstance.Close()
			CMD_Speed_Profile.Text = "Show Speed_Profile"
		End If
	End Sub
	
	Private Sub Set_FA_Speed_TextChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Set_FA_Speed.TextChanged
        ' Returns without touching FA_Speed or calling B_8102_set_fa_speed until DefInstance
        ' reports it is loaded, so text set while the form is being built is not applied.
        If Not DefInstance.IsLoaded Then Exit Sub
		' Covers every statement below, both the CDbl conversion and the B_8102_set_fa_speed call,
		' so any error in either ends at the same message.
		On Error GoTo ErrHandler
		' IsNumeric accepts text such as "12.5", which is stored as 12.5; text such as "abc" is
		' rejected and the stored value is put back.
		If IsNumeric(Set_FA_Speed.Text) Then
			FA_Speed(intChoiceAxisNo) = CDbl(Set_FA_Speed.Text)
		Else
			' Assigning Text raises TextChanged again; the nested call finds numeric text, stores
			' the same value and makes the set call, and then this outer call makes the set call
			' once more.
			Set_FA_Speed.Text = CStr(FA_Speed(intChoiceAxisNo))
		End If
		' CShort narrows the axis index to a 16-bit value, so an index above 32767 overflows and
		' lands in the error handler.
		Call B_8102_set_fa_speed(CShort(intChoiceAxisNo), CDbl(FA_Speed(intChoiceAxisNo)))
		' Leaves before the label so a successful update does not fall through into the error
		' message.
		Exit Sub
ErrHandler: 
		' Shown for any runtime error in the handler body, including one raised by the set call,
		' not only for text that fails to convert.
		MsgBox("Float Number required ")
	End Sub
End Class
