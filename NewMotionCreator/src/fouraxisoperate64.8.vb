' A form that binds text boxes and radio buttons for two axis groups to shared per-axis motion
' arrays, indexed by intChoiceAxisNo1 and intChoiceAxisNo2. Right-clicking a control passes its
' name to frmhelp_txt, which picks a matching assignment statement and shows it in
' frmhelpa.TextBox1. Editing Position1_1 parses the text into Single_axis_move_position_abs1,
' unless para_flag is 1. Closing the form issues a slowdown stop to the four selected axes, using
' each axis's stored deceleration time. It then aborts Thread_0 to Thread_3 and clears the loaded
' flags, so the guarded handlers return early.
Partial Friend Class fouraxisoperate64
	Inherits System.Windows.Forms.Form
	''' <summary>
	''' WithEvents lets the Handles clauses below attach to these controls; frmhelp_txt ties names
	''' ending in _1 to intChoiceAxisNo1 and names ending in _2 to intChoiceAxisNo2.
	''' </summary>
	Public WithEvents Distance1 As System.Windows.Forms.TextBox
	Public WithEvents T_Deceleration_1 As System.Windows.Forms.TextBox
	Public WithEvents T_Acceleration_1 As System.Windows.Forms.TextBox
	Public WithEvents Start_Velocity_1 As System.Windows.Forms.TextBox
	Public WithEvents Repeat_Mode_ON_1 As System.Windows.Forms.RadioButton
	Public WithEvents Repeat_Mode_OFF_1 As System.Windows.Forms.RadioButton
	Public WithEvents Vel_S_Curve_1 As System.Windows.Forms.RadioButton
	Public WithEvents Vel_T_Curve_1 As System.Windows.Forms.RadioButton
	Public WithEvents Move_Delay_1 As System.Windows.Forms.TextBox
	Public WithEvents Position1_1 As System.Windows.Forms.TextBox
	Public WithEvents Position1_2 As System.Windows.Forms.TextBox
	Public WithEvents S_Deceleration_1 As System.Windows.Forms.TextBox
	Public WithEvents S_Acceleration_1 As System.Windows.Forms.TextBox
	Public WithEvents Move_Delay_2 As System.Windows.Forms.TextBox
	
	Private Sub Repeat_Mode_ON_2_MouseDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Repeat_Mode_ON_2.MouseDown
		' The handler acts only while DefInstance.IsLoaded is True; the Closed handler sets
		' it False.
		If Not DefInstance.IsLoaded Then Return
		' Only a right click opens help, so left clicks keep their normal focus and editing
		' behaviour.
		If e.Button = Windows.Forms.MouseButtons.Right Then
			' The string passed must match a Case label in frmhelp_txt exactly, including case and
			' underscores.
			frmhelp_txt("Repeat_Mode_ON_2")
		End If
	End Sub
	
	Private Sub Vel_T_Curve_2_MouseDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Vel_T_Curve_2.MouseDown
		If Not DefInstance.IsLoaded Then Return
		If e.Button = Windows.Forms.MouseButtons.Right Then
			frmhelp_txt("Vel_T_Curve_2")
		End If
	End Sub
	
	Private Sub Vel_S_Curve_2_MouseDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Vel_S_Curve_2.MouseDown
		If Not DefInstance.IsLoaded Then Return
		If e.Button = Windows.Forms.MouseButtons.Right Then
			frmhelp_txt("Vel_S_Curve_2")
		End If
	End Sub
	
	''' <summary>
	''' Maps a control name to a readable statement of the assignment that control stands for, for
	''' example "Vel_S_Curve_2" gives "Single_axis_move_profile(intChoiceAxisNo2) = 1". The text
	''' goes into the shared txtfrmhelp and then onto frmhelpa's text box; nothing in the arrays is
	''' changed here.
	''' </summary>
	Private Sub frmhelp_txt(ByVal sendbox As String)
		Dim strthelp As String
		strthelp = sendbox
		' When no Case matches, txtfrmhelp is not reassigned, so the help box shows again whatever
		' text the previous call left in it.
		Select Case strthelp
			Case "Start_Velocity_1"
				txtfrmhelp = "Single_axis_move_speed_min(intChoiceAxisNo1) = CDbl(Start_Velocity_1.Text)"
			Case "Maximum_Velocity_1"
				txtfrmhelp = "Single_axis_move_speed_max(intChoiceAxisNo1) = CDbl(Maximum_Velocity_1.Text)"
			Case "Move_Delay_1"
				' The help text describes the delay entry as scaled by 1000, so an entry of 0.5
				' reads as 500 in the stored delay.
				txtfrmhelp = "Single_axis_move_delay(intChoiceAxisNo1) = CDbl(Move_Delay_1.Text) * 1000.0#"
			Case "T_Acceleration_1"
				txtfrmhelp = "Single_axis_move_time_acc(intChoiceAxisNo1) = CDbl(T_Acceleration_1.Text)"
			Case "T_Deceleration_1"
				txtfrmhelp = "Single_axis_move_time_dec(intChoiceAxisNo1) = CDbl(T_Deceleration_1.Text)"
			Case "S_Acceleration_1"
				txtfrmhelp = "Single_axis_move_s_vsacc(intChoiceAxisNo1) = CDbl(S_Acceleration_1.Text)"
			Case "S_Deceleration_1"
				txtfrmhelp = "Single_axis_move_s_vsdec(intChoiceAxisNo1) = CDbl(S_Deceleration_1.Text)"
			Case "Distance1"
				txtfrmhelp = ""
				' The value is cleared first and then joined with vbCrLf, so these
				' position-related help texts end with a line break, unlike the single-line cases.
				txtfrmhelp = txtfrmhelp & "Single_axis_move_position_rel(intChoiceAxisNo1) = CDbl(Distance1.Text)" & vbCrLf
			Case "Next_Card_1"
				txtfrmhelp = "intChoiceCardNo1 = intChoiceCardNo1 + 1"
			Case "Next_Axis_1"
				txtfrmhelp = "intChoiceAxisNo1 = intChoiceAxisNo1 + 1"
			Case "Repeat_Mode_OFF_1"
				txtfrmhelp = "Single_axis_move_repeat_mode(intChoiceAxisNo1) = 0"
			Case "Repeat_Mode_ON_1"
				txtfrmhelp = "Single_axis_move_repeat_mode(intChoiceAxisNo1) = 1"
			Case "Vel_T_Curve_1"
				txtfrmhelp = "Single_axis_move_profile(intChoiceAxisNo1) = 0"
			Case "Vel_S_Curve_1"
				txtfrmhelp = "Single_axis_move_profile(intChoiceAxisNo1) = 1"
			Case "Position1_1"
				txtfrmhelp = ""
				txtfrmhelp = txtfrmhelp & "Single_axis_move_position_abs1(intChoiceAxisNo1) = CDbl(Distance1.Text)" & vbCrLf
			Case "Position1_2"
				txtfrmhelp = ""
				txtfrmhelp = txtfrmhelp & "Single_axis_move_position_abs2(intChoiceAxisNo1) = CDbl(Distance1.Text)" & vbCrLf
				
			' The second group repeats the first group's keys with suffix _2, each indexed by
			' intChoiceAxisNo2 instead of intChoiceAxisNo1.
			Case "Start_Velocity_2"
				txtfrmhelp = "Single_axis_move_speed_min(intChoiceAxisNo2) = CDbl(Start_Velocity_2.Text)"
			Case "Maximum_Velocity_2"
				txtfrmhelp = "Single_axis_move_speed_max(intChoiceAxisNo2) = CDbl(Maximum_Velocity_2.Text)"
			Case "Move_Delay_2"
				txtfrmhelp = "Single_axis_move_delay(intChoiceAxisNo2) = CDbl(Move_Delay_2.Text) * 1000.0#"
			Case "T_Acceleration_2"
				txtfrmhelp = "Single_axis_move_time_acc(intChoiceAxisNo2) = CDbl(T_Acceleration_2.Text)"
			Case "T_Deceleration_2"
				txtfrmhelp = "Single_axis_move_time_dec(intChoiceAxisNo2) = CDbl(T_Deceleration_2.Text)"
			Case "S_Acceleration_2"
				txtfrmhelp = "Single_axis_move_s_vsacc(intChoiceAxisNo2) = CDbl(S_Acceleration_2.Text)"
			Case "S_Deceleration_2"
				txtfrmhelp = "Single_axis_move_s_vsdec(intChoiceAxisNo2) = CDbl(S_Deceleration_2.Text)"
			Case "Distance2"
				txtfrmhelp = ""
				txtfrmhelp = txtfrmhelp & "Single_axis_move_position_rel(intChoiceAxisNo2) = CDbl(Distance2.Text)" & vbCrLf
			Case "Next_Card_2"
				txtfrmhelp = "intChoiceCardNo2 = intChoiceCardNo2 + 1"
			Case "Next_Axis_2"
				txtfrmhelp = "intChoiceAxisNo2 = intChoiceAxisNo2 + 1"
			Case "Repeat_Mode_OFF_2"
				txtfrmhelp = "Single_axis_move_repeat_mode(intChoiceAxisNo2) = 0"
			Case "Repeat_Mode_ON_2"
				txtfrmhelp = "Single_axis_move_repeat_mode(intChoiceAxisNo2) = 1"
			Case "Vel_T_Curve_2"
				txtfrmhelp = "Single_axis_move_profile(intChoiceAxisNo2) = 0"
			Case "Vel_S_Curve_2"
				txtfrmhelp = "Single_axis_move_profile(intChoiceAxisNo2) = 1"
			Case "Position2_1"
				txtfrmhelp = ""
				txtfrmhelp = txtfrmhelp & "Single_axis_move_position_abs1(intChoiceAxisNo2) = CDbl(Distance2.Text)" & vbCrLf
			Case "Position2_2"
				txtfrmhelp = ""
				txtfrmhelp = txtfrmhelp & "Single_axis_move_position_abs2(intChoiceAxisNo2) = CDbl(Distance2.Text)" & vbCrLf
		End Select
		' This runs after every Select, matched or not, so each right click refreshes the help
		' form's text box.
		frmhelpa.TextBox1.Text = txtfrmhelp
	End Sub
	
	''' <summary>
	''' TextChanged fires on every edit, including each keystroke, so the value is parsed and stored
	''' repeatedly while the user types.
	''' </summary>
	Private Sub Position1_1_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Position1_1.TextChanged
		If Not DefInstance.IsLoaded Then Return
		' A failed CDbl jumps to errorhandler and the array keeps its previous value; for example,
		' clearing the box gives an empty string, which CDbl rejects with a message.
		On Error GoTo errorhandler
		' While para_flag is 1, text changes are ignored and the array entry is left untouched.
		If para_flag = 1 Then Exit Sub
		' The entry written is the one for whichever axis intChoiceAxisNo1 currently selects, so
		' changing that index redirects later edits.
		Single_axis_move_position_abs1(intChoiceAxisNo1) = CDbl(Position1_1.Text)
		' Without this exit, a successful parse would fall through into errorhandler and still
		' show the error message.
		Exit Sub
errorhandler: 
		MsgBox("Float Number required ")
	End Sub
	
	Private Sub Position1_1_MouseDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Position1_1.MouseDown
		If Not DefInstance.IsLoaded Then Return
		If e.Button = Windows.Forms.MouseButtons.Right Then
			frmhelp_txt("Position1_1")
		End If
	End Sub
	
	Private Sub Position1_2_MouseDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Position1_2.MouseDown
		If Not DefInstance.IsLoaded Then Return
		If e.Button = Windows.Forms.MouseButtons.Right Then
			frmhelp_txt("Position1_2")
		End If
	End Sub
	
	Private Sub Position2_1_MouseDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Position2_1.MouseDown
		If Not DefInstance.IsLoaded Then Return
		If e.Button = Windows.Forms.MouseButtons.Right Then
			frmhelp_txt("Position2_1")
		End If
	End Sub
	
	Private Sub Position2_2_MouseDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Position2_2.MouseDown
		If Not DefInstance.IsLoaded Then Return
		If e.Button = Windows.Forms.MouseButtons.Right Then
			frmhelp_txt("Position2_2")
		End If
	End Sub
	
	Private Sub fouraxisoperate64_Closed(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Closed
		' Each selected axis gets a slowdown stop that takes its own stored deceleration time from
		' Single_axis_move_time_dec; the four calls cover intChoiceAxisNo1 through
		' intChoiceAxisNo4.
		Call PCI_8164.B_8164_sd_stop(intChoiceAxisNo1, Single_axis_move_time_dec(intChoiceAxisNo1))
		Call PCI_8164.B_8164_sd_stop(intChoiceAxisNo2, Single_axis_move_time_dec(intChoiceAxisNo2))
		Call PCI_8164.B_8164_sd_stop(intChoiceAxisNo3, Single_axis_move_time_dec(intChoiceAxisNo3))
		Call PCI_8164.B_8164_sd_stop(intChoiceAxisNo4, Single_axis_move_time_dec(intChoiceAxisNo4))
		
		' The threads are aborted only after all four stop calls have been issued.
		Thread_0.Abort()
		Thread_1.Abort()
		Thread_2.Abort()
		Thread_3.Abort()
		
		bolfouraxisoperate64a = False
		
		' Clearing this flag makes every handler guarded by DefInstance.IsLoaded return at
		' once from now on, so help and position edits do nothing after close.
		DefInstance.IsLoaded = False
		
	End Sub
End Class
