Option Strict Off
Option Explicit On
Partial Friend Class twoaxisoperate02
    Inherits System.Windows.Forms.Form

	''' <summary>
	''' DisplayData copies the stored settings of the two chosen axes into the two panels. Load and
	''' the Next_Card_2/Next_Axis_2 handlers set para_flag to 1 around this call, so the TextChanged
	''' handlers that fire as the boxes are filled do not write the text back into the arrays.
	''' </summary>
	Private Sub DisplayData()
		Dim i As Short
		
		' Both buttons of each radio pair are set explicitly. Any nonzero stored value shows as
		' on, and only zero shows as off.
		If Single_axis_move_repeat_mode(intChoiceAxisNo1) Then
			Repeat_Mode_ON_1.Checked = True
			Repeat_Mode_OFF_1.Checked = False
		Else
			Repeat_Mode_ON_1.Checked = False
			Repeat_Mode_OFF_1.Checked = True
		End If
		
		If Single_axis_move_profile(intChoiceAxisNo1) Then
			Vel_S_Curve_1.Checked = True
			Vel_T_Curve_1.Checked = False
		Else
			Vel_S_Curve_1.Checked = False
			Vel_T_Curve_1.Checked = True
		End If
		
		If SVON_logic(intChoiceAxisNo1) Then
			grp_SVON_logic_A_1.Checked = True
			grp_SVON_logic_A_0.Checked = False
		Else
			grp_SVON_logic_A_1.Checked = False
			grp_SVON_logic_A_0.Checked = True
		End If
		
		
		' Str puts a leading space before non-negative numbers, so Str(100) gives " 100".
		' IsNumeric in the change handlers still accepts that text.
		Distance1.Text = Str(Single_axis_move_position_rel(intChoiceAxisNo1))
		Position1_1.Text = Str(Single_axis_move_position_abs1(intChoiceAxisNo1))
		Position1_2.Text = Str(Single_axis_move_position_abs2(intChoiceAxisNo1))
		Start_Velocity_1.Text = Str(Single_axis_move_speed_min(intChoiceAxisNo1))
		Maximum_Velocity_1.Text = Str(Single_axis_move_speed_max(intChoiceAxisNo1))
		T_Acceleration_1.Text = Str(Single_axis_move_time_acc(intChoiceAxisNo1))
		T_Deceleration_1.Text = Str(Single_axis_move_time_dec(intChoiceAxisNo1))
		S_Acceleration_1.Text = Str(Single_axis_move_s_vsacc(intChoiceAxisNo1))
		S_Deceleration_1.Text = Str(Single_axis_move_s_vsdec(intChoiceAxisNo1))
		' The stored delay is shown divided by 1000, so a stored 1500 shows as 1.5. repeat_panel
		' sleeps for the stored value itself.
		Move_Delay_1.Text = Str(Single_axis_move_delay(intChoiceAxisNo1) / 1000)
		' The S-curve fields can be edited only when the profile is nonzero, which is the case in
		' which start_one_move calls the S-curve start functions.
		If Single_axis_move_profile(intChoiceAxisNo1) = 0 Then
			S_Acceleration_1.Enabled = False
			S_Deceleration_1.Enabled = False
		Else
			S_Acceleration_1.Enabled = True
			S_Deceleration_1.Enabled = True
		End If

		' The second panel repeats the same steps for intChoiceAxisNo2.
		If Single_axis_move_repeat_mode(intChoiceAxisNo2) Then
			Repeat_Mode_ON_2.Checked = True
			Repeat_Mode_OFF_2.Checked = False
		Else
			Repeat_Mode_ON_2.Checked = False
			Repeat_Mode_OFF_2.Checked = True
		End If
		
		If Single_axis_move_profile(intChoiceAxisNo2) Then
			Vel_S_Curve_2.Checked = True
			Vel_T_Curve_2.Checked = False
		Else
			Vel_S_Curve_2.Checked = False
			Vel_T_Curve_2.Checked = True
		End If
		
		If SVON_logic(intChoiceAxisNo2) Then
			grp_SVON_logic_B_1.Checked = True
			grp_SVON_logic_B_0.Checked = False
		Else
			grp_SVON_logic_B_1.Checked = False
			grp_SVON_logic_B_0.Checked = True
		End If
		
		
		Distance2.Text = Str(Single_axis_move_position_rel(intChoiceAxisNo2))
		Position2_1.Text = Str(Single_axis_move_position_abs1(intChoiceAxisNo2))
		Position2_2.Text = Str(Single_axis_move_position_abs2(intChoiceAxisNo2))
		Start_Velocity_2.Text = Str(Single_axis_move_speed_min(intChoiceAxisNo2))
		Maximum_Velocity_2.Text = Str(Single_axis_move_speed_max(intChoiceAxisNo2))
		T_Acceleration_2.Text = Str(Single_axis_move_time_acc(intChoiceAxisNo2))
		T_Deceleration_2.Text = Str(Single_axis_move_time_dec(intChoiceAxisNo2))
		S_Acceleration_2.Text = Str(Single_axis_move_s_vsacc(intChoiceAxisNo2))
		S_Deceleration_2.Text = Str(Single_axis_move_s_vsdec(intChoiceAxisNo2))
		Move_Delay_2.Text = Str(Single_axis_move_delay(intChoiceAxisNo2) / 1000)
		If Single_axis_move_profile(intChoiceAxisNo2) = 0 Then
			S_Acceleration_2.Enabled = False
			S_Deceleration_2.Enabled = False
		Else
			S_Acceleration_2.Enabled = True
			S_Deceleration_2.Enabled = True
		End If
		
		' Frame6 and Frame8 are also the frames the GO handlers disable while an axis moves, and
		' Save/Close are re-enabled by checking their Enabled state.
		Frame6.Text = "Card " & CStr(intChoiceCardNo1) & " Axis " & CStr(intChoiceAxisNo1)
		Frame8.Text = "Card " & CStr(intChoiceCardNo2) & " Axis " & CStr(intChoiceAxisNo2)
		
		' The reset buttons and labels name the axis they act on, so they must be renamed whenever
		' an axis selection changes.
		Button1.Text = "Axis" & CStr(intChoiceAxisNo1) & " Reset"
		Button2.Text = "Axis" & CStr(intChoiceAxisNo2) & " Reset"
		Label20.Text = "Axis " & CStr(intChoiceAxisNo1) & ":"
		Label21.Text = "Axis " & CStr(intChoiceAxisNo2) & ":"
		Frame9.Text = "Axis " & CStr(intChoiceAxisNo1)
		Frame2.Text = "Axis " & CStr(intChoiceAxisNo2)
		
	End Sub
End Class
