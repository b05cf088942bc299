' Copies each edit on this four-axis form into shared per-axis arrays, using the slot numbers held
' in intChoiceAxisNo1 to intChoiceAxisNo4. Every text handler waits for DefInstance.IsLoaded, arms
' an error handler, skips while para_flag is 1, then stores the CDbl value of its box, so bad text
' shows one message box and stores nothing. The maximum speed handlers also find the largest of
' the four speed boxes and pass that axis's stored speed to DChartMaxMin. The check-box handlers
' write 0 or 1 only for the control that becomes checked. The profile handlers also enable or
' disable that axis's S-curve boxes.
Option Strict Off
Option Explicit On
Partial Friend Class fouraxisoperate64
	Inherits System.Windows.Forms.Form
	
	''' <summary>
	''' Stores axis 2's maximum speed, then rescales the speed chart to the largest of the four
	''' maximum speed boxes. The handler acts only while DefInstance.IsLoaded is True and
	''' para_flag is not 1. Otherwise the text is neither stored nor charted.
	''' </summary>
	Private Sub Maximum_Velocity_2_TextChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Maximum_Velocity_2.TextChanged
		' Returning before any work means TextChanged events raised while the form is still being
		' built never write to the arrays or redraw the chart.
		If Not DefInstance.IsLoaded Then Return
		Dim val1 As Double
		
		' The error handler is armed before the para_flag test, so any failed CDbl below jumps to
		' the message box, whether it is on this box or on any of the four compared boxes. If only
		' another speed box holds bad text, this axis's value has already been stored when the
		' jump happens.
		On Error GoTo control_value_Renamed
		If para_flag = 1 Then Exit Sub
		
		' CDbl raises on empty or non-numeric text, so clearing the box stores nothing and shows
		' the message instead.
		Single_axis_move_speed_max(intChoiceAxisNo2) = CDbl(Maximum_Velocity_2.Text)
		
		
		' val1 starts as axis 1's stored maximum, which the first branch charts directly. The
		' chart always gets the stored array value, while the comparisons below read the text
		' boxes.
		val1 = Single_axis_move_speed_max(intChoiceAxisNo1)
		
		' Each branch tests one box against the other three with >=, so a tie goes to the earlier
		' box. Example: boxes holding 50, 80, 80 and 10 fail this test, pass the next one, and
		' chart axis 2's stored 80. VB's And does not short-circuit, so every CDbl in a condition
		' runs and any bad box reaches the error label.
		If CDbl(Maximum_Velocity_1.Text) >= CDbl(Maximum_Velocity_2.Text) And CDbl(Maximum_Velocity_1.Text) >= CDbl(Maximum_Velocity_3.Text) And CDbl(Maximum_Velocity_1.Text) >= CDbl(Maximum_Velocity_4.Text) Then
			DChartMaxMin(val1)
		ElseIf CDbl(Maximum_Velocity_2.Text) >= CDbl(Maximum_Velocity_1.Text) And CDbl(Maximum_Velocity_2.Text) >= CDbl(Maximum_Velocity_3.Text) And CDbl(Maximum_Velocity_2.Text) >= CDbl(Maximum_Velocity_4.Text) Then 
			val1 = Single_axis_move_speed_max(intChoiceAxisNo2)
			' Here axis 2 is largest. Because this handler has just stored the box's value, the
			' chart scale follows the new text at once.
			DChartMaxMin(val1)
		ElseIf CDbl(Maximum_Velocity_3.Text) >= CDbl(Maximum_Velocity_1.Text) And CDbl(Maximum_Velocity_3.Text) >= CDbl(Maximum_Velocity_2.Text) And CDbl(Maximum_Velocity_3.Text) >= CDbl(Maximum_Velocity_4.Text) Then 
			val1 = Single_axis_move_speed_max(intChoiceAxisNo3)
			DChartMaxMin(val1)
		Else 
			' This branch is reached when none of boxes 1 to 3 is at least as large as all the
			' others, which leaves box 4 as the strict maximum.
			val1 = Single_axis_move_speed_max(intChoiceAxisNo4)
			DChartMaxMin(val1)
		End If
		' Exit Sub keeps the normal path from falling through into the message box below.
		Exit Sub
		
control_value_Renamed: 
		' Leaving the Sub after the message clears the error. The array keeps whatever was stored
		' before the failure, and the chart is not redrawn.
		MsgBox("Float Number required ", MsgBoxStyle.OkOnly)
		
	End Sub
	
	''' <summary>
	''' Stores box 3 into axis 3's slot, then runs the same largest-box selection as the axis 2
	''' handler. The three speed handlers repeat this rule, so any change to it must be made in each
	''' of them.
	''' </summary>
	Private Sub Maximum_Velocity_3_TextChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Maximum_Velocity_3.TextChanged
		If Not DefInstance.IsLoaded Then Return
		Dim val1 As Double
		
		On Error GoTo control_value_Renamed
		If para_flag = 1 Then Exit Sub
		
		Single_axis_move_speed_max(intChoiceAxisNo3) = CDbl(Maximum_Velocity_3.Text)
		
		
		val1 = Single_axis_move_speed_max(intChoiceAxisNo1)
		
		If CDbl(Maximum_Velocity_1.Text) >= CDbl(Maximum_Velocity_2.Text) And CDbl(Maximum_Velocity_1.Text) >= CDbl(Maximum_Velocity_3.Text) And CDbl(Maximum_Velocity_1.Text) >= CDbl(Maximum_Velocity_4.Text) Then
			DChartMaxMin(val1)
		ElseIf CDbl(Maximum_Velocity_2.Text) >= CDbl(Maximum_Velocity_1.Text) And CDbl(Maximum_Velocity_2.Text) >= CDbl(Maximum_Velocity_3.Text) And CDbl(Maximum_Velocity_2.Text) >= CDbl(Maximum_Velocity_4.Text) Then 
			val1 = Single_axis_move_speed_max(intChoiceAxisNo2)
			DChartMaxMin(val1)
		ElseIf CDbl(Maximum_Velocity_3.Text) >= CDbl(Maximum_Velocity_1.Text) And CDbl(Maximum_Velocity_3.Text) >= CDbl(Maximum_Velocity_2.Text) And CDbl(Maximum_Velocity_3.Text) >= CDbl(Maximum_Velocity_4.Text) Then 
			val1 = Single_axis_move_speed_max(intChoiceAxisNo3)
			DChartMaxMin(val1)
		Else 
			val1 = Single_axis_move_speed_max(intChoiceAxisNo4)
			DChartMaxMin(val1)
		End If
		Exit Sub
		
control_value_Renamed: 
		MsgBox("Float Number required ", MsgBoxStyle.OkOnly)
		
	End Sub
	
	''' <summary>
	''' Stores box 4 into axis 4's slot, then rescales the chart by the same largest-of-four rule.
	''' </summary>
	Private Sub Maximum_Velocity_4_TextChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Maximum_Velocity_4.TextChanged
		If Not DefInstance.IsLoaded Then Return
		Dim val1 As Double
		
		On Error GoTo control_value_Renamed
		If para_flag = 1 Then Exit Sub
		
		Single_axis_move_speed_max(intChoiceAxisNo4) = CDbl(Maximum_Velocity_4.Text)
		
		
		val1 = Single_axis_move_speed_max(intChoiceAxisNo1)
		
		' Ties are settled in box order here as well: if boxes 1 and 4 both hold 100, the first
		' branch wins and axis 1's stored value is charted.
		If CDbl(Maximum_Velocity_1.Text) >= CDbl(Maximum_Velocity_2.Text) And CDbl(Maximum_Velocity_1.Text) >= CDbl(Maximum_Velocity_3.Text) And CDbl(Maximum_Velocity_1.Text) >= CDbl(Maximum_Velocity_4.Text) Then
			DChartMaxMin(val1)
		ElseIf CDbl(Maximum_Velocity_2.Text) >= CDbl(Maximum_Velocity_1.Text) And CDbl(Maximum_Velocity_2.Text) >= CDbl(Maximum_Velocity_3.Text) And CDbl(Maximum_Velocity_2.Text) >= CDbl(Maximum_Velocity_4.Text) Then 
			val1 = Single_axis_move_speed_max(intChoiceAxisNo2)
			DChartMaxMin(val1)
		ElseIf CDbl(Maximum_Velocity_3.Text) >= CDbl(Maximum_Velocity_1.Text) And CDbl(Maximum_Velocity_3.Text) >= CDbl(Maximum_Velocity_2.Text) And CDbl(Maximum_Velocity_3.Text) >= CDbl(Maximum_Velocity_4.Text) Then 
			val1 = Single_axis_move_speed_max(intChoiceAxisNo3)
			DChartMaxMin(val1)
		Else 
			val1 = Single_axis_move_speed_max(intChoiceAxisNo4)
			DChartMaxMin(val1)
		End If
		Exit Sub
		
control_value_Renamed: 
		MsgBox("Float Number required ", MsgBoxStyle.OkOnly)
		
	End Sub
	
	''' <summary>
	''' Stores axis 2's acceleration time. Unlike the maximum speed handlers, the time handlers
	''' never touch the chart.
	''' </summary>
	Private Sub T_Acceleration_2_TextChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles T_Acceleration_2.TextChanged
		If Not DefInstance.IsLoaded Then Return
		On Error GoTo control_value_Renamed
		If para_flag = 1 Then Exit Sub
		
		' A non-numeric box leaves the previous acceleration time in the array and shows the
		' message.
		Single_axis_move_time_acc(intChoiceAxisNo2) = CDbl(T_Acceleration_2.Text)
		
		Exit Sub
		
control_value_Renamed: 
		MsgBox("Float Number required ", MsgBoxStyle.OkOnly)
		
	End Sub
	
	''' <summary>
	''' Axis 3 version of the acceleration-time store. It uses the same guards and the same error
	''' message.
	''' </summary>
	Private Sub T_Acceleration_3_TextChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles T_Acceleration_3.TextChanged
		If Not DefInstance.IsLoaded Then Return
		On Error GoTo control_value_Renamed
		If para_flag = 1 Then Exit Sub
		
		Single_axis_move_time_acc(intChoiceAxisNo3) = CDbl(T_Acceleration_3.Text)
		
		Exit Sub
		
control_value_Renamed: 
		MsgBox("Float Number required ", MsgBoxStyle.OkOnly)
		
	End Sub
	
	''' <summary>
	''' Axis 4 version of the acceleration-time store.
	''' </summary>
	Private Sub T_Acceleration_4_TextChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles T_Acceleration_4.TextChanged
		If Not DefInstance.IsLoaded Then Return
		On Error GoTo control_value_Renamed
		If para_flag = 1 Then Exit Sub
		
		Single_axis_move_time_acc(intChoiceAxisNo4) = CDbl(T_Acceleration_4.Text)
		
		Exit Sub
		
control_value_Renamed: 
		MsgBox("Float Number required ", MsgBoxStyle.OkOnly)
		
	End Sub
	
	''' <summary>
	''' Stores axis 2's deceleration time into its own array, separate from the acceleration time.
	''' </summary>
	Private Sub T_Deceleration_2_TextChanged_1(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles T_Deceleration_2.TextChanged
		If Not DefInstance.IsLoaded Then Return
		On Error GoTo control_value_Renamed
		If para_flag = 1 Then Exit Sub
		
		Single_axis_move_time_dec(intChoiceAxisNo2) = CDbl(T_Deceleration_2.Text)
		
		Exit Sub
		
control_value_Renamed: 
		MsgBox("Float Number required ", MsgBoxStyle.OkOnly)
		
	End Sub
	
	''' <summary>
	''' Axis 3 version of the deceleration-time store.
	''' </summary>
	Private Sub T_Deceleration_3_TextChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles T_Deceleration_3.TextChanged
		If Not DefInstance.IsLoaded Then Return
		On Error GoTo control_value_Renamed
		If para_flag = 1 Then Exit Sub
		
		Single_axis_move_time_dec(intChoiceAxisNo3) = CDbl(T_Deceleration_3.Text)
		
		Exit Sub
		
control_value_Renamed: 
		MsgBox("Float Number required ", MsgBoxStyle.OkOnly)
		
	End Sub
	
	''' <summary>
	''' Axis 4 version of the deceleration-time store.
	''' </summary>
	Private Sub T_Deceleration_4_TextChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles T_Deceleration_4.TextChanged
		If Not DefInstance.IsLoaded Then Return
		On Error GoTo control_value_Renamed
		If para_flag = 1 Then Exit Sub
		
		Single_axis_move_time_dec(intChoiceAxisNo4) = CDbl(T_Deceleration_4.Text)
		
		Exit Sub
		
control_value_Renamed: 
		MsgBox("Float Number required ", MsgBoxStyle.OkOnly)
		
	End Sub

	''' <summary>
	''' Stores axis 2's move delay. It is the only group of handlers here that scales the typed
	''' value before storing it.
	''' </summary>
	Private Sub Move_Delay_2_TextChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Move_Delay_2.TextChanged
		If Not DefInstance.IsLoaded Then Return
		On Error GoTo control_value_Renamed
		If para_flag = 1 Then Exit Sub

		' The text is multiplied by 1000 before it is stored, so 0.5 in the box stores 500 and 2
		' stores 2000. Code that reads this array back into the box must divide by the same
		' factor.
		Single_axis_move_delay(intChoiceAxisNo2) = CDbl(Move_Delay_2.Text) * 1000

		Exit Sub

control_value_Renamed:
		MsgBox("Float Number required ", MsgBoxStyle.OkOnly)

	End Sub

	''' <summary>
	''' Axis 3 move delay, scaled by 1000 like axis 2.
	''' </summary>
	Private Sub Move_Delay_3_TextChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Move_Delay_3.TextChanged
		If Not DefInstance.IsLoaded Then Return
		On Error GoTo control_value_Renamed
		If para_flag = 1 Then Exit Sub

		Single_axis_move_delay(intChoiceAxisNo3) = CDbl(Move_Delay_3.Text) * 1000

		Exit Sub

control_value_Renamed:
		MsgBox("Float Number required ", MsgBoxStyle.OkOnly)

	End Sub

	''' <summary>
	''' Axis 4 move delay, scaled by 1000 like the others.
	''' </summary>
	Private Sub Move_Delay_4_TextChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Move_Delay_4.TextChanged
		If Not DefInstance.IsLoaded Then Return
		On Error GoTo control_value_Renamed
		If para_flag = 1 Then Exit Sub

		Single_axis_move_delay(intChoiceAxisNo4) = CDbl(Move_Delay_4.Text) * 1000

		Exit Sub

control_value_Renamed:
		MsgBox("Float Number required ", MsgBoxStyle.OkOnly)

	End Sub
	
	''' <summary>
	''' Stores axis 2's relative move distance. The sign and size are kept exactly as CDbl returns
	''' them, with no scaling.
	''' </summary>
	Private Sub Distance2_TextChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Distance2.TextChanged
		If Not DefInstance.IsLoaded Then Return
		On Error GoTo control_value_Renamed
		If para_flag = 1 Then Exit Sub
		
		Single_axis_move_position_rel(intChoiceAxisNo2) = CDbl(Distance2.Text)
		
		Exit Sub
		
control_value_Renamed: 
		MsgBox("Float Number required ", MsgBoxStyle.OkOnly)
		
	End Sub
	
	''' <summary>
	''' Axis 3 version of the relative-distance store.
	''' </summary>
	Private Sub Distance3_TextChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Distance3.TextChanged
		If Not DefInstance.IsLoaded Then Return
		On Error GoTo control_value_Renamed
		If para_flag = 1 Then Exit Sub
		
		Single_axis_move_position_rel(intChoiceAxisNo3) = CDbl(Distance3.Text)
		
		Exit Sub
		
control_value_Renamed: 
		MsgBox("Float Number required ", MsgBoxStyle.OkOnly)
		
	End Sub
	
	''' <summary>
	''' Axis 4 version of the relative-distance store.
	''' </summary>
	Private Sub Distance4_TextChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Distance4.TextChanged
		If Not DefInstance.IsLoaded Then Return
		On Error GoTo control_value_Renamed
		If para_flag = 1 Then Exit Sub
		
		Single_axis_move_position_rel(intChoiceAxisNo4) = CDbl(Distance4.Text)
		
		Exit Sub
		
control_value_Renamed: 
		MsgBox("Float Number required ", MsgBoxStyle.OkOnly)
		
	End Sub
	
	''' <summary>
	''' Boxes named PositionN_1 write the first absolute-position array for axis N. Here box 3 fills
	''' axis 3's slot.
	''' </summary>
	Private Sub Position3_1_TextChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Position3_1.TextChanged
		If Not DefInstance.IsLoaded Then Return
		On Error GoTo control_value_Renamed
		If para_flag = 1 Then Exit Sub
		
		Single_axis_move_position_abs1(intChoiceAxisNo3) = CDbl(Position3_1.Text)
		
		Exit Sub
		
control_value_Renamed: 
		MsgBox("Float Number required ", MsgBoxStyle.OkOnly)
		
	End Sub
	
	''' <summary>
	''' The first absolute position for axis 4, from box Position4_1.
	''' </summary>
	Private Sub Position4_1_TextChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Position4_1.TextChanged
		If Not DefInstance.IsLoaded Then Return
		On Error GoTo control_value_Renamed
		If para_flag = 1 Then Exit Sub
		
		Single_axis_move_position_abs1(intChoiceAxisNo4) = CDbl(Position4_1.Text)
		
		Exit Sub
		
control_value_Renamed: 
		MsgBox("Float Number required ", MsgBoxStyle.OkOnly)
		
	End Sub
	
	''' <summary>
	''' The first absolute position for axis 2, from box Position2_1.
	''' </summary>
	Private Sub Position2_1_TextChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Position2_1.TextChanged
		If Not DefInstance.IsLoaded Then Return
		On Error GoTo control_value_Renamed
		If para_flag = 1 Then Exit Sub
		
		Single_axis_move_position_abs1(intChoiceAxisNo2) = CDbl(Position2_1.Text)
		
		Exit Sub
		
control_value_Renamed: 
		MsgBox("Float Number required ", MsgBoxStyle.OkOnly)
		
	End Sub
	
	''' <summary>
	''' Boxes named PositionN_2 write the second absolute-position array. Each axis therefore keeps
	''' two independent absolute targets.
	''' </summary>
	Private Sub Position1_2_TextChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Position1_2.TextChanged
		If Not DefInstance.IsLoaded Then Return
		On Error GoTo control_value_Renamed
		If para_flag = 1 Then Exit Sub
		
		Single_axis_move_position_abs2(intChoiceAxisNo1) = CDbl(Position1_2.Text)
		
		Exit Sub
		
control_value_Renamed: 
		MsgBox("Float Number required ", MsgBoxStyle.OkOnly)
		
	End Sub
	
	''' <summary>
	''' The second absolute position for axis 2.
	''' </summary>
	Private Sub Position2_2_TextChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Position2_2.TextChanged
		If Not DefInstance.IsLoaded Then Return
		On Error GoTo control_value_Renamed
		If para_flag = 1 Then Exit Sub
		
		Single_axis_move_position_abs2(intChoiceAxisNo2) = CDbl(Position2_2.Text)
		
		Exit Sub
		
control_value_Renamed: 
		MsgBox("Float Number required ", MsgBoxStyle.OkOnly)
		
	End Sub
	
	''' <summary>
	''' The second absolute position for axis 3.
	''' </summary>
	Private Sub Position3_2_TextChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Position3_2.TextChanged
		If Not DefInstance.IsLoaded Then Return
		On Error GoTo control_value_Renamed
		If para_flag = 1 Then Exit Sub
		
		Single_axis_move_position_abs2(intChoiceAxisNo3) = CDbl(Position3_2.Text)
		
		Exit Sub
		
control_value_Renamed: 
		MsgBox("Float Number required ", MsgBoxStyle.OkOnly)
		
	End Sub
	
	''' <summary>
	''' The second absolute position for axis 4.
	''' </summary>
	Private Sub Position4_2_TextChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Position4_2.TextChanged
		If Not DefInstance.IsLoaded Then Return
		On Error GoTo control_value_Renamed
		If para_flag = 1 Then Exit Sub
		
		Single_axis_move_position_abs2(intChoiceAxisNo4) = CDbl(Position4_2.Text)
		
		Exit Sub
		
control_value_Renamed: 
		MsgBox("Float Number required ", MsgBoxStyle.OkOnly)
		
	End Sub
	
	''' <summary>
	''' Stores axis 1's S-curve acceleration value. The T-curve handlers disable these S boxes, but
	''' setting Enabled to False does not clear a value already stored here.
	''' </summary>
	Private Sub S_Acceleration_1_TextChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles S_Acceleration_1.TextChanged
		If Not DefInstance.IsLoaded Then Return
		On Error GoTo control_value_Renamed
		If para_flag = 1 Then Exit Sub
		
		Single_axis_move_s_vsacc(intChoiceAxisNo1) = CDbl(S_Acceleration_1.Text)
		
		Exit Sub
		
control_value_Renamed: 
		MsgBox("Float Number required ", MsgBoxStyle.OkOnly)
		
	End Sub
	
	''' <summary>
	''' Axis 2 S-curve acceleration. Vel_T_Curve_2 disables this box and Vel_S_Curve_2 enables it
	''' again.
	''' </summary>
	Private Sub S_Acceleration_2_TextChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles S_Acceleration_2.TextChanged
		If Not DefInstance.IsLoaded Then Return
		On Error GoTo control_value_Renamed
		If para_flag = 1 Then Exit Sub
		
		Single_axis_move_s_vsacc(intChoiceAxisNo2) = CDbl(S_Acceleration_2.Text)
		
		Exit Sub
		
control_value_Renamed: 
		MsgBox("Float Number required ", MsgBoxStyle.OkOnly)
		
	End Sub
	
	''' <summary>
	''' Axis 3 S-curve acceleration.
	''' </summary>
	Private Sub S_Acceleration_3_TextChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles S_Acceleration_3.TextChanged
		If Not DefInstance.IsLoaded Then Return
		On Error GoTo control_value_Renamed
		If para_flag = 1 Then Exit Sub
		
		Single_axis_move_s_vsacc(intChoiceAxisNo3) = CDbl(S_Acceleration_3.Text)
		
		Exit Sub
		
control_value_Renamed: 
		MsgBox("Float Number required ", MsgBoxStyle.OkOnly)
		
	End Sub
	
	''' <summary>
	''' Axis 4 S-curve acceleration.
	''' </summary>
	Private Sub S_Acceleration_4_TextChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles S_Acceleration_4.TextChanged
		If Not DefInstance.IsLoaded Then Return
		On Error GoTo control_value_Renamed
		If para_flag = 1 Then Exit Sub
		
		Single_axis_move_s_vsacc(intChoiceAxisNo4) = CDbl(S_Acceleration_4.Text)
		
		Exit Sub
		
control_value_Renamed: 
		MsgBox("Float Number required ", MsgBoxStyle.OkOnly)
		
	End Sub
	
	''' <summary>
	''' Stores axis 1's S-curve deceleration value, kept separately from the acceleration value.
	''' </summary>
	Private Sub S_Deceleration_1_TextChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles S_Deceleration_1.TextChanged
		If Not DefInstance.IsLoaded Then Return
		On Error GoTo control_value_Renamed
		If para_flag = 1 Then Exit Sub
		
		Single_axis_move_s_vsdec(intChoiceAxisNo1) = CDbl(S_Deceleration_1.Text)
		
		Exit Sub
		
control_value_Renamed: 
		MsgBox("Float Number required ", MsgBoxStyle.OkOnly)
		
	End Sub
	
	''' <summary>
	''' Axis 2 S-curve deceleration.
	''' </summary>
	Private Sub S_Deceleration_2_TextChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles S_Deceleration_2.TextChanged
		If Not DefInstance.IsLoaded Then Return
		On Error GoTo control_value_Renamed
		If para_flag = 1 Then Exit Sub
		
		Single_axis_move_s_vsdec(intChoiceAxisNo2) = CDbl(S_Deceleration_2.Text)
		
		Exit Sub
		
control_value_Renamed: 
		MsgBox("Float Number required ", MsgBoxStyle.OkOnly)
		
	End Sub
	
	''' <summary>
	''' Axis 3 S-curve deceleration.
	''' </summary>
	Private Sub S_Deceleration_3_TextChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles S_Deceleration_3.TextChanged
		If Not DefInstance.IsLoaded Then Return
		On Error GoTo control_value_Renamed
		If para_flag = 1 Then Exit Sub
		
		Single_axis_move_s_vsdec(intChoiceAxisNo3) = CDbl(S_Deceleration_3.Text)
		
		Exit Sub
		
control_value_Renamed: 
		MsgBox("Float Number required ", MsgBoxStyle.OkOnly)
		
	End Sub
	
	''' <summary>
	''' Axis 4 S-curve deceleration.
	''' </summary>
	Private Sub S_Deceleration_4_TextChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles S_Deceleration_4.TextChanged
		If Not DefInstance.IsLoaded Then Return
		On Error GoTo control_value_Renamed
		If para_flag = 1 Then Exit Sub
		
		Single_axis_move_s_vsdec(intChoiceAxisNo4) = CDbl(S_Deceleration_4.Text)
		
		Exit Sub
		
control_value_Renamed: 
		MsgBox("Float Number required ", MsgBoxStyle.OkOnly)
		
	End Sub
	
	''' <summary>
	''' CheckedChanged fires both when a control is checked and when it is unchecked. These handlers
	''' have no para_flag test, so a programmatic change of Checked after loading still writes the
	''' array.
	''' </summary>
	Private Sub Repeat_Mode_OFF_2_CheckedChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Repeat_Mode_OFF_2.CheckedChanged
		If Not DefInstance.IsLoaded Then Return
		' Acting only when Checked is True means the ON handler and the OFF handler never
		' overwrite each other. Reading Checked from the untyped sender compiles only because
		' Option Strict is Off.
		If eventSender.Checked Then
			Single_axis_move_repeat_mode(intChoiceAxisNo2) = 0
		End If
	End Sub
	
	Private Sub Repeat_Mode_OFF_3_CheckedChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Repeat_Mode_OFF_3.CheckedChanged
		If Not DefInstance.IsLoaded Then Return
		' Axis 3 repeat mode is set to 0 when its OFF control becomes checked.
		If eventSender.Checked Then
			Single_axis_move_repeat_mode(intChoiceAxisNo3) = 0
		End If
	End Sub
	
	Private Sub Repeat_Mode_OFF_4_CheckedChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Repeat_Mode_OFF_4.CheckedChanged
		If Not DefInstance.IsLoaded Then Return
		' Axis 4 repeat mode is set to 0 when its OFF control becomes checked.
		If eventSender.Checked Then
			Single_axis_move_repeat_mode(intChoiceAxisNo4) = 0
		End If
	End Sub
	
	Private Sub Repeat_Mode_ON_2_CheckedChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Repeat_Mode_ON_2.CheckedChanged
		If Not DefInstance.IsLoaded Then Return
		' The ON control writes 1. Together with the OFF control, this keeps axis 2's repeat mode
		' at 0 or 1 after any user choice.
		If eventSender.Checked Then
			Single_axis_move_repeat_mode(intChoiceAxisNo2) = 1
		End If
	End Sub
	
	Private Sub Repeat_Mode_ON_3_CheckedChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Repeat_Mode_ON_3.CheckedChanged
		If Not DefInstance.IsLoaded Then Return
		' Axis 3 repeat mode is set to 1 when its ON control becomes checked.
		If eventSender.Checked Then
			Single_axis_move_repeat_mode(intChoiceAxisNo3) = 1
		End If
	End Sub
	
	Private Sub Repeat_Mode_ON_4_CheckedChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Repeat_Mode_ON_4.CheckedChanged
		If Not DefInstance.IsLoaded Then Return
		' Axis 4 repeat mode is set to 1 when its ON control becomes checked.
		If eventSender.Checked Then
			Single_axis_move_repeat_mode(intChoiceAxisNo4) = 1
		End If
	End Sub
	
	Private Sub Vel_T_Curve_2_CheckedChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Vel_T_Curve_2.CheckedChanged
		If Not DefInstance.IsLoaded Then Return
		If eventSender.Checked Then
			' The T-curve choice writes profile 0 for axis 2, and the S-curve choice writes 1.
			Single_axis_move_profile(intChoiceAxisNo2) = 0
			' The test reads back the 0 just written, so this handler always disables axis 2's
			' S-curve boxes. The Else branch is reached only through the S-curve handler's
			' identical block.
			If Single_axis_move_profile(intChoiceAxisNo2) = 0 Then
				S_Acceleration_2.Enabled = False
				S_Deceleration_2.Enabled = False
			Else
				S_Acceleration_2.Enabled = True
				S_Deceleration_2.Enabled = True
			End If
		End If
	End Sub
	
	Private Sub Vel_T_Curve_3_CheckedChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Vel_T_Curve_3.CheckedChanged
		If Not DefInstance.IsLoaded Then Return
		If eventSender.Checked Then
			' Axis 3 gets profile 0, which then disables its two S-curve boxes.
			Single_axis_move_profile(intChoiceAxisNo3) = 0
			If Single_axis_move_profile(intChoiceAxisNo3) = 0 Then
				S_Acceleration_3.Enabled = False
				S_Deceleration_3.Enabled = False
			Else
				S_Acceleration_3.Enabled = True
				S_Deceleration_3.Enabled = True
			End If
		End If
	End Sub
	
	Private Sub Vel_T_Curve_4_CheckedChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Vel_T_Curve_4.CheckedChanged
		If Not DefInstance.IsLoaded Then Return
		If eventSender.Checked Then
			' Axis 4 gets profile 0, which then disables its two S-curve boxes.
			Single_axis_move_profile(intChoiceAxisNo4) = 0
			If Single_axis_move_profile(intChoiceAxisNo4) = 0 Then
				S_Acceleration_4.Enabled = False
				S_Deceleration_4.Enabled = False
			Else
				S_Acceleration_4.Enabled = True
				S_Deceleration_4.Enabled = True
			End If
		End If
	End Sub
	
	Private Sub Vel_S_Curve_2_CheckedChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Vel_S_Curve_2.CheckedChanged
		If Not DefInstance.IsLoaded Then Return
		If eventSender.Checked Then
			' Writing 1 makes the following test fail, so axis 2's S-curve boxes are enabled
			' again. This reverses what Vel_T_Curve_2 did.
			Single_axis_move_profile(intChoiceAxisNo2) = 1
			If Single_axis_move_profile(intChoiceAxisNo2) = 0 Then
				S_Acceleration_2.Enabled = False
				S_Deceleration_2.Enabled = False
			Else
				S_Acceleration_2.Enabled = True
				S_Deceleration_2.Enabled = True
			End If
		End If
	End Sub
	
End Class
