' Event handlers of the four-axis form that copy each edited text box or radio-button choice into
' per-axis arrays indexed by intChoiceAxisNo1 through intChoiceAxisNo4. Every text handler follows
' one path: return unless DefInstance.IsLoaded, arm an error trap, return while para_flag equals
' 1, then either store the typed number or put the stored value back into the box. The
' maximum-velocity handlers also pass the largest of the four velocities to DChartMaxMin. The
' servo-logic buttons push their value at once through B_8158_set_servo.
Option Strict Off
Option Explicit On

Imports Microsoft.VisualBasic.Compatibility
Partial Friend Class fouraxisoperate58
	Inherits System.Windows.Forms.Form
	
	'軸速度(最大)
	Private Sub Maximum_Velocity_3_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Maximum_Velocity_3.TextChanged
		' This handler returns at once unless DefInstance.IsLoaded is True, so the value is
		' stored only while that flag is set.
		If Not DefInstance.IsLoaded Then Exit Sub
		
		' The trap is armed before the para_flag test, so any conversion error below, including
		' one raised by another velocity box during the comparison, ends in the message box rather
		' than an unhandled exception.
		On Error GoTo UserVel3
		' While para_flag equals 1, a change to the box neither updates the array nor gets
		' reverted, so code that sets the flag first can fill the boxes without these handlers
		' reacting.
		If para_flag = 1 Then Exit Sub
		
		
		' TextChanged fires on every keystroke, so text that IsNumeric rejects, such as a single
		' letter, is replaced by the stored value straight away.
		If IsNumeric(Maximum_Velocity_3.Text) Then
			Single_axis_move_speed_max(intChoiceAxisNo3) = CDbl(Maximum_Velocity_3.Text)
		Else
			' Setting Text raises TextChanged again; that second pass sees numeric text and stores
			' the same value, so the re-entry stops after one round.
			Maximum_Velocity_3.Text = CStr(Single_axis_move_speed_max(intChoiceAxisNo3))
		End If
		
		' And does not short-circuit, so all four boxes are converted and non-numeric text in any
		' of them jumps to UserVel3. The first box that is >= all the others wins, so ties go to
		' the lower box: 100, 200, 200, 50 picks box 2.
		If CDbl(Maximum_Velocity_1.Text) >= CDbl(Maximum_Velocity_2.Text) And CDbl(Maximum_Velocity_1.Text) >= CDbl(Maximum_Velocity_3.Text) And CDbl(Maximum_Velocity_1.Text) >= CDbl(Maximum_Velocity_4.Text) Then
			' The extra parentheses pass a copy of the array element, so DChartMaxMin cannot
			' change the stored maximum through a ByRef parameter; the value sent comes from the
			' array, not from the box text.
			Call DChartMaxMin((Single_axis_move_speed_max(intChoiceAxisNo1)))
		ElseIf CDbl(Maximum_Velocity_2.Text) >= CDbl(Maximum_Velocity_1.Text) And CDbl(Maximum_Velocity_2.Text) >= CDbl(Maximum_Velocity_3.Text) And CDbl(Maximum_Velocity_2.Text) >= CDbl(Maximum_Velocity_4.Text) Then 
			Call DChartMaxMin((Single_axis_move_speed_max(intChoiceAxisNo2)))
		ElseIf CDbl(Maximum_Velocity_3.Text) >= CDbl(Maximum_Velocity_1.Text) And CDbl(Maximum_Velocity_3.Text) >= CDbl(Maximum_Velocity_2.Text) And CDbl(Maximum_Velocity_3.Text) >= CDbl(Maximum_Velocity_4.Text) Then 
			Call DChartMaxMin((Single_axis_move_speed_max(intChoiceAxisNo3)))
		Else
			' Reached only when boxes 1 to 3 each lose some comparison, which leaves box 4 as the
			' strict maximum, for example 10, 20, 30, 40.
			Call DChartMaxMin((Single_axis_move_speed_max(intChoiceAxisNo4)))
		End If
		
		' Keeps the normal path from falling through into the error label.
		Exit Sub
UserVel3: 
		' This message is the only response to any error; values stored before the failing
		' statement are kept.
		MsgBox("Float Number required ")
		
	End Sub
	
	''' <summary>
	''' Same steps as the box-3 handler, for box 4 and intChoiceAxisNo4; raising this value can
	''' change which axis's maximum goes to DChartMaxMin.
	''' </summary>
	Private Sub Maximum_Velocity_4_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Maximum_Velocity_4.TextChanged
		If Not DefInstance.IsLoaded Then Exit Sub
		
		On Error GoTo UserVel4
		If para_flag = 1 Then Exit Sub
		
		
		If IsNumeric(Maximum_Velocity_4.Text) Then
			Single_axis_move_speed_max(intChoiceAxisNo4) = CDbl(Maximum_Velocity_4.Text)
		Else
			Maximum_Velocity_4.Text = CStr(Single_axis_move_speed_max(intChoiceAxisNo4))
		End If
		
		' Same selection order as in the box-3 handler: 10, 40, 40, 40 picks box 2 because it is
		' tested first.
		If CDbl(Maximum_Velocity_1.Text) >= CDbl(Maximum_Velocity_2.Text) And CDbl(Maximum_Velocity_1.Text) >= CDbl(Maximum_Velocity_3.Text) And CDbl(Maximum_Velocity_1.Text) >= CDbl(Maximum_Velocity_4.Text) Then
			Call DChartMaxMin((Single_axis_move_speed_max(intChoiceAxisNo1)))
		ElseIf CDbl(Maximum_Velocity_2.Text) >= CDbl(Maximum_Velocity_1.Text) And CDbl(Maximum_Velocity_2.Text) >= CDbl(Maximum_Velocity_3.Text) And CDbl(Maximum_Velocity_2.Text) >= CDbl(Maximum_Velocity_4.Text) Then 
			Call DChartMaxMin((Single_axis_move_speed_max(intChoiceAxisNo2)))
		ElseIf CDbl(Maximum_Velocity_3.Text) >= CDbl(Maximum_Velocity_1.Text) And CDbl(Maximum_Velocity_3.Text) >= CDbl(Maximum_Velocity_2.Text) And CDbl(Maximum_Velocity_3.Text) >= CDbl(Maximum_Velocity_4.Text) Then 
			Call DChartMaxMin((Single_axis_move_speed_max(intChoiceAxisNo3)))
		Else
			Call DChartMaxMin((Single_axis_move_speed_max(intChoiceAxisNo4)))
		End If
		
		Exit Sub
UserVel4: 
		MsgBox("Float Number required ")
	End Sub
	
	'加速時間
	Private Sub T_Acceleration_3_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles T_Acceleration_3.TextChanged
		' Stores the acceleration time for the axis in intChoiceAxisNo3 as typed; unlike the
		' velocity handlers, nothing else is recalculated.
		If Not DefInstance.IsLoaded Then Exit Sub
		
		On Error GoTo Taccel3
		If para_flag = 1 Then Exit Sub
		If IsNumeric(T_Acceleration_3.Text) Then
			Single_axis_move_time_acc(intChoiceAxisNo3) = CDbl(T_Acceleration_3.Text)
		Else
			T_Acceleration_3.Text = CStr(Single_axis_move_time_acc(intChoiceAxisNo3))
		End If
		
		Exit Sub
Taccel3: 
		MsgBox("Float Number required ")
		
	End Sub
	
	
	''' <summary>
	''' Same as the box-3 acceleration handler, writing to the slot of intChoiceAxisNo4.
	''' </summary>
	Private Sub T_Acceleration_4_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles T_Acceleration_4.TextChanged
		If Not DefInstance.IsLoaded Then Exit Sub
		
		On Error GoTo Taccel4
		If para_flag = 1 Then Exit Sub
		If IsNumeric(T_Acceleration_4.Text) Then
			Single_axis_move_time_acc(intChoiceAxisNo4) = CDbl(T_Acceleration_4.Text)
		Else
			T_Acceleration_4.Text = CStr(Single_axis_move_time_acc(intChoiceAxisNo4))
		End If
		
		Exit Sub
Taccel4: 
		MsgBox("Float Number required ")
		
	End Sub
	
	'減速時間
	Private Sub T_Deceleration_3_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles T_Deceleration_3.TextChanged
		' Deceleration time for intChoiceAxisNo3, stored as typed, with the same revert and error
		' handling as the acceleration boxes.
		If Not DefInstance.IsLoaded Then Exit Sub
		
		On Error GoTo Tdecel3
		If para_flag = 1 Then Exit Sub
		If IsNumeric(T_Deceleration_3.Text) Then
			Single_axis_move_time_dec(intChoiceAxisNo3) = CDbl(T_Deceleration_3.Text)
		Else
			T_Deceleration_3.Text = CStr(Single_axis_move_time_dec(intChoiceAxisNo3))
		End If
		
		Exit Sub
Tdecel3: 
		MsgBox("Float Number required ")
		
	End Sub
	
	''' <summary>
	''' Deceleration time for intChoiceAxisNo4, stored as typed.
	''' </summary>
	Private Sub T_Deceleration_4_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles T_Deceleration_4.TextChanged
		If Not DefInstance.IsLoaded Then Exit Sub
		
		On Error GoTo Tdecel4
		If para_flag = 1 Then Exit Sub
		If IsNumeric(T_Deceleration_4.Text) Then
			Single_axis_move_time_dec(intChoiceAxisNo4) = CDbl(T_Deceleration_4.Text)
		Else
			T_Deceleration_4.Text = CStr(Single_axis_move_time_dec(intChoiceAxisNo4))
		End If
		
		Exit Sub
Tdecel4: 
		MsgBox("Float Number required ")
		
	End Sub
	
	'待ち時間
	Private Sub Move_Delay_3_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Move_Delay_3.TextChanged
		If Not DefInstance.IsLoaded Then Exit Sub
		
		On Error GoTo Tmove_del3
		If para_flag = 1 Then Exit Sub
		If IsNumeric(Move_Delay_3.Text) Then
			' The array holds the box value times 1000: typing 0.25 stores 250.
			Single_axis_move_delay(intChoiceAxisNo3) = CDbl(Move_Delay_3.Text) * 1000
		Else
			' Reverting divides by 1000, so a stored 250 shows as 0.25 and the box and array stay
			' on their separate scales.
			Move_Delay_3.Text = CStr(Single_axis_move_delay(intChoiceAxisNo3) / 1000)
		End If
		
		Exit Sub
Tmove_del3: 
		MsgBox("Float Number required ")
		
	End Sub
	
	Private Sub Move_Delay_4_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Move_Delay_4.TextChanged
		If Not DefInstance.IsLoaded Then Exit Sub
		
		On Error GoTo Tmove_del4
		If para_flag = 1 Then Exit Sub
		If IsNumeric(Move_Delay_4.Text) Then
			' Same scaling for axis 4: typing 2 stores 2000.
			Single_axis_move_delay(intChoiceAxisNo4) = CDbl(Move_Delay_4.Text) * 1000
		Else
			Move_Delay_4.Text = CStr(Single_axis_move_delay(intChoiceAxisNo4) / 1000)
		End If
		
		Exit Sub
Tmove_del4: 
		MsgBox("Float Number required ")
	End Sub
	
	'移動距離
	Private Sub Distance3_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Distance3.TextChanged
		If Not DefInstance.IsLoaded Then Exit Sub
		
		On Error GoTo Rel3
		If para_flag = 1 Then Exit Sub
		If IsNumeric(Distance3.Text) Then
			' The relative distance is stored unscaled, unlike the wait time.
			Single_axis_move_position_rel(intChoiceAxisNo3) = CDbl(Distance3.Text)
		Else
			Distance3.Text = CStr(Single_axis_move_position_rel(intChoiceAxisNo3))
		End If
		
		Exit Sub
Rel3: 
		MsgBox("Float Number required ")
	End Sub
	
	Private Sub Distance4_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Distance4.TextChanged
		If Not DefInstance.IsLoaded Then Exit Sub
		
		On Error GoTo Rel4
		If para_flag = 1 Then Exit Sub
		If IsNumeric(Distance4.Text) Then
			' Relative distance for intChoiceAxisNo4, stored unscaled.
			Single_axis_move_position_rel(intChoiceAxisNo4) = CDbl(Distance4.Text)
		Else
			Distance4.Text = CStr(Single_axis_move_position_rel(intChoiceAxisNo4))
		End If
		
		Exit Sub
Rel4: 
		MsgBox("Float Number required ")
	End Sub
	
	'絶対位置
	Private Sub Position3_1_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Position3_1.TextChanged
		If Not DefInstance.IsLoaded Then Exit Sub
		
		On Error GoTo PosAbs3
		If para_flag = 1 Then Exit Sub
		If IsNumeric(Position3_1.Text) Then
			' Boxes named _1 fill the abs1 array and boxes named _2 fill abs2, each for the axis
			' given by the box number.
			Single_axis_move_position_abs1(intChoiceAxisNo3) = CDbl(Position3_1.Text)
		Else
			Position3_1.Text = CStr(Single_axis_move_position_abs1(intChoiceAxisNo3))
		End If
		
		Exit Sub
PosAbs3: 
		MsgBox("Float Number required ")
	End Sub
	
	Private Sub Position4_1_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Position4_1.TextChanged
		If Not DefInstance.IsLoaded Then Exit Sub
		
		On Error GoTo PosAbs4
		If para_flag = 1 Then Exit Sub
		If IsNumeric(Position4_1.Text) Then
			' First absolute position for intChoiceAxisNo4.
			Single_axis_move_position_abs1(intChoiceAxisNo4) = CDbl(Position4_1.Text)
		Else
			Position4_1.Text = CStr(Single_axis_move_position_abs1(intChoiceAxisNo4))
		End If
		
		Exit Sub
PosAbs4: 
		MsgBox("Float Number required ")
	End Sub
	
	Private Sub Position3_2_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Position3_2.TextChanged
		If Not DefInstance.IsLoaded Then Exit Sub
		
		On Error GoTo PosInpo3
		If para_flag = 1 Then Exit Sub
		If IsNumeric(Position3_2.Text) Then
			' Second absolute position for intChoiceAxisNo3, kept in abs2 separately from the abs1
			' value.
			Single_axis_move_position_abs2(intChoiceAxisNo3) = CDbl(Position3_2.Text)
		Else
			Position3_2.Text = CStr(Single_axis_move_position_abs2(intChoiceAxisNo3))
		End If
		
		Exit Sub
PosInpo3: 
		MsgBox("Float Number required ")
		
	End Sub
	
	Private Sub Position4_2_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Position4_2.TextChanged
		If Not DefInstance.IsLoaded Then Exit Sub
		
		On Error GoTo PosInpo4
		If para_flag = 1 Then Exit Sub
		If IsNumeric(Position4_2.Text) Then
			' Second absolute position for intChoiceAxisNo4.
			Single_axis_move_position_abs2(intChoiceAxisNo4) = CDbl(Position4_2.Text)
		Else
			Position4_2.Text = CStr(Single_axis_move_position_abs2(intChoiceAxisNo4))
		End If
		
		Exit Sub
PosInpo4: 
		MsgBox("Float Number required ")
	End Sub
	
	Private Sub S_Acceleration_1_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles S_Acceleration_1.TextChanged
		If Not DefInstance.IsLoaded Then Exit Sub
		
		On Error GoTo S_Acc_VS1
		If para_flag = 1 Then Exit Sub
		
		' The S-curve acceleration for intChoiceAxisNo1 is stored even when the profile is not an
		' S-curve; the value stays in the array either way.
		If IsNumeric(S_Acceleration_1.Text) Then
			Single_axis_move_s_vsacc(intChoiceAxisNo1) = CDbl(S_Acceleration_1.Text)
		Else
			S_Acceleration_1.Text = CStr(Single_axis_move_s_vsacc(intChoiceAxisNo1))
		End If
		
		
		Exit Sub
S_Acc_VS1: 
		MsgBox("Float Number required ")
		
	End Sub
	
	Private Sub S_Acceleration_2_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles S_Acceleration_2.TextChanged
		If Not DefInstance.IsLoaded Then Exit Sub
		
		On Error GoTo S_Acc_VS2
		If para_flag = 1 Then Exit Sub
		
		If IsNumeric(S_Acceleration_2.Text) Then
			' S-curve acceleration for intChoiceAxisNo2.
			Single_axis_move_s_vsacc(intChoiceAxisNo2) = CDbl(S_Acceleration_2.Text)
		Else
			S_Acceleration_2.Text = CStr(Single_axis_move_s_vsacc(intChoiceAxisNo2))
		End If
		
		
		Exit Sub
S_Acc_VS2: 
		MsgBox("Float Number required ")
	End Sub
	
	Private Sub S_Acceleration_3_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles S_Acceleration_3.TextChanged
		If Not DefInstance.IsLoaded Then Exit Sub
		
		On Error GoTo S_Acc_VS3
		If para_flag = 1 Then Exit Sub
		
		' For axes 3 and 4 these S-curve boxes are enabled only while the matching profile is 1,
		' as set by the Vel_S_Curve handlers below.
		If IsNumeric(S_Acceleration_3.Text) Then
			Single_axis_move_s_vsacc(intChoiceAxisNo3) = CDbl(S_Acceleration_3.Text)
		Else
			S_Acceleration_3.Text = CStr(Single_axis_move_s_vsacc(intChoiceAxisNo3))
		End If
		
		
		Exit Sub
S_Acc_VS3: 
		MsgBox("Float Number required ")
	End Sub
	
	Private Sub S_Acceleration_4_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles S_Acceleration_4.TextChanged
		If Not DefInstance.IsLoaded Then Exit Sub
		
		On Error GoTo S_Acc_VS4
		If para_flag = 1 Then Exit Sub
		
		If IsNumeric(S_Acceleration_4.Text) Then
			Single_axis_move_s_vsacc(intChoiceAxisNo4) = CDbl(S_Acceleration_4.Text)
		Else
			S_Acceleration_4.Text = CStr(Single_axis_move_s_vsacc(intChoiceAxisNo4))
		End If
		
		Exit Sub
S_Acc_VS4: 
		MsgBox("Float Number required ")
	End Sub
	
	Private Sub S_Deceleration_1_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles S_Deceleration_1.TextChanged
		If Not DefInstance.IsLoaded Then Exit Sub
		
		On Error GoTo S_Decel_Vs1
		If para_flag = 1 Then Exit Sub
		
		If IsNumeric(S_Deceleration_1.Text) Then
			' S-curve deceleration values go to the vsdec array, separate from the vsacc array of
			' the acceleration boxes.
			Single_axis_move_s_vsdec(intChoiceAxisNo1) = CDbl(S_Deceleration_1.Text)
		Else
			S_Deceleration_1.Text = CStr(Single_axis_move_s_vsdec(intChoiceAxisNo1))
		End If
		
		
		Exit Sub
S_Decel_Vs1: 
		MsgBox("Float Number required ")
	End Sub
	
	Private Sub S_Deceleration_2_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles S_Deceleration_2.TextChanged
		If Not DefInstance.IsLoaded Then Exit Sub
		
		On Error GoTo S_Decel_Vs2
		If para_flag = 1 Then Exit Sub
		
		If IsNumeric(S_Deceleration_2.Text) Then
			Single_axis_move_s_vsdec(intChoiceAxisNo2) = CDbl(S_Deceleration_2.Text)
		Else
			S_Deceleration_2.Text = CStr(Single_axis_move_s_vsdec(intChoiceAxisNo2))
		End If
		
		Exit Sub
S_Decel_Vs2: 
		MsgBox("Float Number required ")
	End Sub
	
	Private Sub S_Deceleration_3_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles S_Deceleration_3.TextChanged
		If Not DefInstance.IsLoaded Then Exit Sub
		
		On Error GoTo S_Decel_Vs3
		If para_flag = 1 Then Exit Sub
		
		If IsNumeric(S_Deceleration_3.Text) Then
			Single_axis_move_s_vsdec(intChoiceAxisNo3) = CDbl(S_Deceleration_3.Text)
		Else
			S_Deceleration_3.Text = CStr(Single_axis_move_s_vsdec(intChoiceAxisNo3))
		End If
		
		Exit Sub
S_Decel_Vs3: 
		MsgBox("Float Number required ")
	End Sub
	
	Private Sub S_Deceleration_4_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles S_Deceleration_4.TextChanged
		If Not DefInstance.IsLoaded Then Exit Sub
		
		On Error GoTo S_Decel_Vs4
		If para_flag = 1 Then Exit Sub
		
		If IsNumeric(S_Deceleration_4.Text) Then
			' S-curve deceleration for intChoiceAxisNo4.
			Single_axis_move_s_vsdec(intChoiceAxisNo4) = CDbl(S_Deceleration_4.Text)
		Else
			S_Deceleration_4.Text = CStr(Single_axis_move_s_vsdec(intChoiceAxisNo4))
		End If
		
		Exit Sub
S_Decel_Vs4: 
		MsgBox("Float Number required ")
	End Sub
	
	''' <summary>
	''' CheckedChanged fires for both buttons of a pair, including the one losing its check, so only
	''' the newly checked button writes; OFF stores 0 and ON stores 1.
	''' </summary>
	Private Sub Repeat_Mode_OFF_3_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Repeat_Mode_OFF_3.CheckedChanged
		If Not DefInstance.IsLoaded Then Exit Sub
		
		' sender is typed as Object, so Checked is reached by late binding, which Option Strict
		' Off allows.
		If sender.Checked Then
			Single_axis_move_repeat_mode(intChoiceAxisNo3) = 0
		End If
	End Sub
	
	Private Sub Repeat_Mode_OFF_4_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Repeat_Mode_OFF_4.CheckedChanged
		If Not DefInstance.IsLoaded Then Exit Sub
		
		If sender.Checked Then
			Single_axis_move_repeat_mode(intChoiceAxisNo4) = 0
		End If
	End Sub
	
	Private Sub Repeat_Mode_ON_3_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Repeat_Mode_ON_3.CheckedChanged
		If Not DefInstance.IsLoaded Then Exit Sub
		
		If sender.Checked Then
			' ON stores 1 for the axis in intChoiceAxisNo3.
			Single_axis_move_repeat_mode(intChoiceAxisNo3) = 1
		End If
	End Sub
	
	Private Sub Repeat_Mode_ON_4_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Repeat_Mode_ON_4.CheckedChanged
		If Not DefInstance.IsLoaded Then Exit Sub
		
		If sender.Checked Then
			Single_axis_move_repeat_mode(intChoiceAxisNo4) = 1
		End If
	End Sub
	
	''' <summary>
	''' Choosing the T-curve stores profile 0 and disables both S-curve boxes of axis 3; their array
	''' values are left as they were.
	''' </summary>
	Private Sub Vel_T_Curve_3_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Vel_T_Curve_3.CheckedChanged
		If Not DefInstance.IsLoaded Then Exit Sub
		
		If sender.Checked Then
			Single_axis_move_profile(intChoiceAxisNo3) = 0
			
			If Single_axis_move_profile(intChoiceAxisNo3) = 0 Then
				S_Deceleration_3.Enabled = False
				S_Acceleration_3.Enabled = False
			Else
				S_Deceleration_3.Enabled = True
				S_Acceleration_3.Enabled = True
			End If
		End If
	End Sub
	
	Private Sub Vel_T_Curve_4_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Vel_T_Curve_4.CheckedChanged
		If Not DefInstance.IsLoaded Then Exit Sub
		
		If sender.Checked Then
			' Profile 0 for intChoiceAxisNo4 grays out S_Acceleration_4 and S_Deceleration_4.
			Single_axis_move_profile(intChoiceAxisNo4) = 0
			
			If Single_axis_move_profile(intChoiceAxisNo4) = 0 Then
				S_Deceleration_4.Enabled = False
				S_Acceleration_4.Enabled = False
			Else
				S_Deceleration_4.Enabled = True
				S_Acceleration_4.Enabled = True
			End If
		End If
	End Sub
	
	''' <summary>
	''' Choosing the S-curve stores profile 1 and enables the two S-curve boxes so their values can
	''' be edited again.
	''' </summary>
	Private Sub Vel_S_Curve_3_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Vel_S_Curve_3.CheckedChanged
		If Not DefInstance.IsLoaded Then Exit Sub
		
		If sender.Checked Then
			Single_axis_move_profile(intChoiceAxisNo3) = 1
			
			If Single_axis_move_profile(intChoiceAxisNo3) = 0 Then
				S_Deceleration_3.Enabled = False
				S_Acceleration_3.Enabled = False
			Else
				S_Deceleration_3.Enabled = True
				S_Acceleration_3.Enabled = True
			End If
		End If
	End Sub
	
	Private Sub Vel_S_Curve_4_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Vel_S_Curve_4.CheckedChanged
		If Not DefInstance.IsLoaded Then Exit Sub
		
		If sender.Checked Then
			' Profile 1 for intChoiceAxisNo4 re-enables S_Acceleration_4 and S_Deceleration_4.
			Single_axis_move_profile(intChoiceAxisNo4) = 1
			
			If Single_axis_move_profile(intChoiceAxisNo4) = 0 Then
				S_Deceleration_4.Enabled = False
				S_Acceleration_4.Enabled = False
			Else
				S_Deceleration_4.Enabled = True
				S_Acceleration_4.Enabled = True
			End If
		End If
	End Sub
	
	''' <summary>
	''' Group C drives intChoiceAxisNo3 and group D drives intChoiceAxisNo4; buttons ending in _0
	''' store 0 and those ending in _1 store 1.
	''' </summary>
	Private Sub grp_SVON_logic_C_0_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles grp_SVON_logic_C_0.CheckedChanged
		If Not DefInstance.IsLoaded Then Exit Sub
		
		If sender.Checked Then
			SVON_logic(intChoiceAxisNo3) = 0
			
			' Unlike the other handlers, which only store values, this one passes the axis number
			' and the new 0 or 1 to B_8158_set_servo at once. It has no para_flag test, so
			' checking the button from code while the form is loaded also makes this call.
			Call B_8158_set_servo(intChoiceAxisNo3, SVON_logic(intChoiceAxisNo3))
		End If
	End Sub
	
	Private Sub grp_SVON_logic_D_0_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles grp_SVON_logic_D_0.CheckedChanged
		If Not DefInstance.IsLoaded Then Exit Sub
		
		If sender.Checked Then
			SVON_logic(intChoiceAxisNo4) = 0
			
			' Same immediate B_8158_set_servo call, for intChoiceAxisNo4 with logic 0.
			Call B_8158_set_servo(intChoiceAxisNo4, SVON_logic(intChoiceAxisNo4))
		End If
	End Sub
	
	Private Sub grp_SVON_logic_C_1_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles grp_SVON_logic_C_1.CheckedChanged
		If Not DefInstance.IsLoaded Then Exit Sub
		
		If sender.Checked Then
			SVON_logic(intChoiceAxisNo3) = 1
			
			' Logic 1 for intChoiceAxisNo3 is stored and then sent through B_8158_set_servo in the
			' same click.
			Call B_8158_set_servo(intChoiceAxisNo3, SVON_logic(intChoiceAxisNo3))
		End If
	End Sub
End Class
