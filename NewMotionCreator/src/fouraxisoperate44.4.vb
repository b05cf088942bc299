' Event handlers for a four-panel axis operation form. Each panel N is bound to a card/axis pair
' held in intChoiceCardNoN and intChoiceAxisNoN. Selector buttons move a panel's pair through the
' shared working pair intChoiceCardNo/intChoiceAxisNo, skip pairs already held by other panels,
' and refresh the screen through DisplayData while para_flag is 1. Text boxes and radio buttons
' write the panel's motion settings into per-axis arrays indexed by that panel's axis number. GO
' buttons lock the panel and the form-wide Save/Close controls, STOP halts the axis and unlocks
' them, and right-clicking a control opens help text keyed by its name.
Option Strict Off
Option Explicit On
Imports VB = Microsoft.VisualBasic
Partial Friend Class fouraxisoperate44
	Inherits System.Windows.Forms.Form
	
	''' <summary>
	''' Moves panel 2 to another card. The panel's pair is copied into the working pair first
	''' because NextChoiceCardNo receives only the card status table; the new pair is read back from
	''' intChoiceCardNo/intChoiceAxisNo after the calls.
	''' </summary>
	Private Sub Next_Card_2_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Next_Card_2.Click
		' Ignores events raised while the form is still being built, so designer-time changes do
		' not run selection logic.
		If DefInstance.IsLoaded = False Then Exit Sub
		Dim i2 As Integer
		' While para_flag is 1, every text-change handler below exits at once, so the values
		' DisplayData puts into the boxes are not written back into the arrays. It must return to
		' 0 at the end, or later user edits would be ignored.
		para_flag = 1
		intChoiceCardNo = intChoiceCardNo2
		intChoiceAxisNo = intChoiceAxisNo2
		Call NextChoiceCardNo(CARDS_PCI_8144_Status)
		' Three passes, one for each other panel. Each pass advances again if the working pair now
		' equals the pair of panel 1, 3 or 4. For example, if the first step lands on panel 3's
		' pair, pass 0 advances; if that lands on panel 4's pair, pass 1 advances again; pass 2
		' covers a third collision.
		For i2 = 0 To 2
			If intChoiceCardNo1 = intChoiceCardNo And intChoiceAxisNo1 = intChoiceAxisNo Then
				Call NextChoiceCardNo(CARDS_PCI_8144_Status)
			ElseIf intChoiceCardNo3 = intChoiceCardNo And intChoiceAxisNo3 = intChoiceAxisNo Then 
				Call NextChoiceCardNo(CARDS_PCI_8144_Status)
			ElseIf intChoiceCardNo4 = intChoiceCardNo And intChoiceAxisNo4 = intChoiceAxisNo Then 
				Call NextChoiceCardNo(CARDS_PCI_8144_Status)
			End If
		Next 
		' Only now does panel 2 take the new pair, so the collision checks above compared against
		' its old pair, never against itself.
		intChoiceCardNo2 = intChoiceCardNo
		intChoiceAxisNo2 = intChoiceAxisNo
		' DisplayData fills the panel's fields from the arrays for the newly chosen axis while
		' para_flag still suppresses write-back.
		Call DisplayData()
		para_flag = 0
	End Sub
	
	''' <summary>
	''' Same card stepping as panel 2, but for panel 3, skipping pairs held by panels 1, 2 and 4.
	''' </summary>
	Private Sub Next_Card_3_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Next_Card_3.Click
		If DefInstance.IsLoaded = False Then Exit Sub
		Dim i2 As Integer
		para_flag = 1
		intChoiceCardNo = intChoiceCardNo3
		intChoiceAxisNo = intChoiceAxisNo3
		Call NextChoiceCardNo(CARDS_PCI_8144_Status)
		' Up to three extra advances, one per other panel, as in the panel 2 handler.
		For i2 = 0 To 2
			If intChoiceCardNo1 = intChoiceCardNo And intChoiceAxisNo1 = intChoiceAxisNo Then
				Call NextChoiceCardNo(CARDS_PCI_8144_Status)
			ElseIf intChoiceCardNo2 = intChoiceCardNo And intChoiceAxisNo2 = intChoiceAxisNo Then 
				Call NextChoiceCardNo(CARDS_PCI_8144_Status)
			ElseIf intChoiceCardNo4 = intChoiceCardNo And intChoiceAxisNo4 = intChoiceAxisNo Then 
				Call NextChoiceCardNo(CARDS_PCI_8144_Status)
			End If
		Next 
		intChoiceCardNo3 = intChoiceCardNo
		intChoiceAxisNo3 = intChoiceAxisNo
		Call DisplayData()
		para_flag = 0
	End Sub
	
	''' <summary>
	''' Card stepping for panel 4, skipping pairs held by panels 1, 2 and 3.
	''' </summary>
	Private Sub Next_Card_4_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Next_Card_4.Click
		If DefInstance.IsLoaded = False Then Exit Sub
		Dim i2 As Integer
		para_flag = 1
		intChoiceCardNo = intChoiceCardNo4
		intChoiceAxisNo = intChoiceAxisNo4
		Call NextChoiceCardNo(CARDS_PCI_8144_Status)
		For i2 = 0 To 2
			If intChoiceCardNo1 = intChoiceCardNo And intChoiceAxisNo1 = intChoiceAxisNo Then
				Call NextChoiceCardNo(CARDS_PCI_8144_Status)
			ElseIf intChoiceCardNo2 = intChoiceCardNo And intChoiceAxisNo2 = intChoiceAxisNo Then 
				Call NextChoiceCardNo(CARDS_PCI_8144_Status)
			ElseIf intChoiceCardNo3 = intChoiceCardNo And intChoiceAxisNo3 = intChoiceAxisNo Then 
				Call NextChoiceCardNo(CARDS_PCI_8144_Status)
			End If
		Next 
		' Panel 4 stores its new pair only after the collision passes finish.
		intChoiceCardNo4 = intChoiceCardNo
		intChoiceAxisNo4 = intChoiceAxisNo
		Call DisplayData()
		para_flag = 0
	End Sub
	
	''' <summary>
	''' Writes panel 2's start velocity text into Single_axis_move_speed_min at panel 2's axis
	''' index. The write happens on every keystroke, so the array follows the box as it is typed.
	''' </summary>
	Private Sub Start_Velocity_2_TextChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Start_Velocity_2.TextChanged
		If DefInstance.IsLoaded = False Then Exit Sub
		
		' Any error raised by the assignment, such as text that cannot be converted (an empty box
		' while the user clears it, or a lone "-"), jumps to err_Renamed. The array keeps its
		' previous value and a message box is shown.
		On Error GoTo err_Renamed
		' Set during card/axis changes so DisplayData's refresh is not stored back.
		If para_flag = 1 Then Exit Sub
		Single_axis_move_speed_min(intChoiceAxisNo2) = Start_Velocity_2.Text
		Exit Sub
err_Renamed: 
		MsgBox("Float Number required ")
	End Sub
	
	''' <summary>
	''' Start velocity for panel 3, stored at intChoiceAxisNo3 with the same guard and error path.
	''' </summary>
	Private Sub Start_Velocity_3_TextChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Start_Velocity_3.TextChanged
		If DefInstance.IsLoaded = False Then Exit Sub
		
		On Error GoTo err_Renamed
		If para_flag = 1 Then Exit Sub
		Single_axis_move_speed_min(intChoiceAxisNo3) = Start_Velocity_3.Text
		Exit Sub
err_Renamed: 
		MsgBox("Float Number required ")
	End Sub
	
	''' <summary>
	''' Start velocity for panel 4, stored at intChoiceAxisNo4.
	''' </summary>
	Private Sub Start_Velocity_4_TextChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Start_Velocity_4.TextChanged
		If DefInstance.IsLoaded = False Then Exit Sub
		
		On Error GoTo err_Renamed
		If para_flag = 1 Then Exit Sub
		Single_axis_move_speed_min(intChoiceAxisNo4) = Start_Velocity_4.Text
		Exit Sub
err_Renamed: 
		MsgBox("Float Number required ")
	End Sub
	
	''' <summary>
	''' Maximum velocity for panel 2 goes into Single_axis_move_speed_max, indexed by axis, not by
	''' panel number.
	''' </summary>
	Private Sub Maximum_Velocity_2_TextChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Maximum_Velocity_2.TextChanged
		If DefInstance.IsLoaded = False Then Exit Sub
		
		On Error GoTo err_Renamed
		If para_flag = 1 Then Exit Sub
		Single_axis_move_speed_max(intChoiceAxisNo2) = Maximum_Velocity_2.Text
		Exit Sub
err_Renamed: 
		MsgBox("Float Number required ")
	End Sub
	
	''' <summary>
	''' Panel 3 maximum velocity, same conversion-error handling.
	''' </summary>
	Private Sub Maximum_Velocity_3_TextChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Maximum_Velocity_3.TextChanged
		If DefInstance.IsLoaded = False Then Exit Sub
		
		On Error GoTo err_Renamed
		If para_flag = 1 Then Exit Sub
		Single_axis_move_speed_max(intChoiceAxisNo3) = Maximum_Velocity_3.Text
		Exit Sub
err_Renamed: 
		MsgBox("Float Number required ")
	End Sub
	
	''' <summary>
	''' Panel 4 maximum velocity.
	''' </summary>
	Private Sub Maximum_Velocity_4_TextChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Maximum_Velocity_4.TextChanged
		If DefInstance.IsLoaded = False Then Exit Sub
		
		On Error GoTo err_Renamed
		If para_flag = 1 Then Exit Sub
		Single_axis_move_speed_max(intChoiceAxisNo4) = Maximum_Velocity_4.Text
		Exit Sub
err_Renamed: 
		MsgBox("Float Number required ")
	End Sub
	
	''' <summary>
	''' Acceleration time for panel 2 goes into Single_axis_move_time_acc at panel 2's axis.
	''' </summary>
	Private Sub T_Acceleration_2_TextChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles T_Acceleration_2.TextChanged
		If DefInstance.IsLoaded = False Then Exit Sub
		
		On Error GoTo err_Renamed
		If para_flag = 1 Then Exit Sub
		Single_axis_move_time_acc(intChoiceAxisNo2) = T_Acceleration_2.Text
		Exit Sub
err_Renamed: 
		MsgBox("Float Number required ")
	End Sub
	
	''' <summary>
	''' Panel 3 acceleration time.
	''' </summary>
	Private Sub T_Acceleration_3_TextChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles T_Acceleration_3.TextChanged
		If DefInstance.IsLoaded = False Then Exit Sub
		
		On Error GoTo err_Renamed
		If para_flag = 1 Then Exit Sub
		Single_axis_move_time_acc(intChoiceAxisNo3) = T_Acceleration_3.Text
		Exit Sub
err_Renamed: 
		MsgBox("Float Number required ")
	End Sub
	
	''' <summary>
	''' Panel 4 acceleration time.
	''' </summary>
	Private Sub T_Acceleration_4_TextChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles T_Acceleration_4.TextChanged
		If DefInstance.IsLoaded = False Then Exit Sub
		
		On Error GoTo err_Renamed
		If para_flag = 1 Then Exit Sub
		Single_axis_move_time_acc(intChoiceAxisNo4) = T_Acceleration_4.Text
		Exit Sub
err_Renamed: 
		MsgBox("Float Number required ")
	End Sub
	
	''' <summary>
	''' Move delay for panel 2. Unlike the other fields, the text is scaled by 1000 before storing,
	''' so "0.25" is stored as 250.
	''' </summary>
	Private Sub Move_Delay_2_TextChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Move_Delay_2.TextChanged
		If DefInstance.IsLoaded = False Then Exit Sub
		
		On Error GoTo err_Renamed
		If para_flag = 1 Then Exit Sub
		' Multiplying the Text string forces a numeric conversion under Option Strict Off;
		' non-numeric or empty text raises and goes to err_Renamed.
		Single_axis_move_delay(intChoiceAxisNo2) = Move_Delay_2.Text * 1000
		Exit Sub
err_Renamed: 
		MsgBox("Float Number required ")
	End Sub
	
	''' <summary>
	''' Panel 3 move delay, also scaled by 1000.
	''' </summary>
	Private Sub Move_Delay_3_TextChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Move_Delay_3.TextChanged
		If DefInstance.IsLoaded = False Then Exit Sub
		
		On Error GoTo err_Renamed
		If para_flag = 1 Then Exit Sub
		Single_axis_move_delay(intChoiceAxisNo3) = Move_Delay_3.Text * 1000
		Exit Sub
err_Renamed: 
		MsgBox("Float Number required ")
	End Sub
	
	''' <summary>
	''' Panel 4 move delay, also scaled by 1000.
	''' </summary>
	Private Sub Move_Delay_4_TextChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Move_Delay_4.TextChanged
		If DefInstance.IsLoaded = False Then Exit Sub
		
		On Error GoTo err_Renamed
		If para_flag = 1 Then Exit Sub
		Single_axis_move_delay(intChoiceAxisNo4) = Move_Delay_4.Text * 1000
		Exit Sub
err_Renamed: 
		MsgBox("Float Number required ")
	End Sub
	
	''' <summary>
	''' Relative move distance for panel 3 goes into Single_axis_move_position_rel at panel 3's
	''' axis.
	''' </summary>
	Private Sub Distance3_TextChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Distance3.TextChanged
		If DefInstance.IsLoaded = False Then Exit Sub
		
		On Error GoTo err_Renamed
		If para_flag = 1 Then Exit Sub
		Single_axis_move_position_rel(intChoiceAxisNo3) = Distance3.Text
		Exit Sub
err_Renamed: 
		MsgBox("Float Number required ")
	End Sub
	
	''' <summary>
	''' CheckedChanged fires both for the radio being selected and for the one being cleared.
	''' Writing only when Checked means the cleared sibling cannot overwrite the value. Repeat mode
	''' is 0 for OFF and 1 for ON.
	''' </summary>
	Private Sub Repeat_Mode_OFF_2_CheckedChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Repeat_Mode_OFF_2.CheckedChanged
		If DefInstance.IsLoaded = False Then Exit Sub
		' These radio handlers have no para_flag check, so when DisplayData sets a radio the
		' matching value is written again for the displayed axis.
		If eventSender.Checked Then
			Single_axis_move_repeat_mode(intChoiceAxisNo2) = 0
		End If
	End Sub
	
	''' <summary>
	''' Panel 3 repeat OFF, value 0.
	''' </summary>
	Private Sub Repeat_Mode_OFF_3_CheckedChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Repeat_Mode_OFF_3.CheckedChanged
		If DefInstance.IsLoaded = False Then Exit Sub
		If eventSender.Checked Then
			Single_axis_move_repeat_mode(intChoiceAxisNo3) = 0
		End If
	End Sub
	
	''' <summary>
	''' Panel 4 repeat OFF, value 0.
	''' </summary>
	Private Sub Repeat_Mode_OFF_4_CheckedChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Repeat_Mode_OFF_4.CheckedChanged
		If DefInstance.IsLoaded = False Then Exit Sub
		If eventSender.Checked Then
			Single_axis_move_repeat_mode(intChoiceAxisNo4) = 0
		End If
	End Sub
	
	''' <summary>
	''' Panel 2 repeat ON writes 1 at panel 2's axis.
	''' </summary>
	Private Sub Repeat_Mode_ON_2_CheckedChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Repeat_Mode_ON_2.CheckedChanged
		If DefInstance.IsLoaded = False Then Exit Sub
		If eventSender.Checked Then
			Single_axis_move_repeat_mode(intChoiceAxisNo2) = 1
		End If
	End Sub
	
	''' <summary>
	''' Panel 3 repeat ON, value 1.
	''' </summary>
	Private Sub Repeat_Mode_ON_3_CheckedChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Repeat_Mode_ON_3.CheckedChanged
		If DefInstance.IsLoaded = False Then Exit Sub
		If eventSender.Checked Then
			Single_axis_move_repeat_mode(intChoiceAxisNo3) = 1
		End If
	End Sub
	
	''' <summary>
	''' Panel 4 repeat ON, value 1.
	''' </summary>
	Private Sub Repeat_Mode_ON_4_CheckedChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Repeat_Mode_ON_4.CheckedChanged
		If DefInstance.IsLoaded = False Then Exit Sub
		If eventSender.Checked Then
			Single_axis_move_repeat_mode(intChoiceAxisNo4) = 1
		End If
	End Sub
	
	''' <summary>
	''' Velocity profile selection: the T-curve radio stores 0 and the S-curve radio stores 1 in
	''' Single_axis_move_profile, only for the radio that became checked.
	''' </summary>
	Private Sub Vel_T_Curve_2_CheckedChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Vel_T_Curve_2.CheckedChanged
		If DefInstance.IsLoaded = False Then Exit Sub
		If eventSender.Checked Then
			Single_axis_move_profile(intChoiceAxisNo2) = 0
		End If
	End Sub
	
	''' <summary>
	''' Panel 3 T-curve, profile 0.
	''' </summary>
	Private Sub Vel_T_Curve_3_CheckedChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Vel_T_Curve_3.CheckedChanged
		If DefInstance.IsLoaded = False Then Exit Sub
		If eventSender.Checked Then
			Single_axis_move_profile(intChoiceAxisNo3) = 0
		End If
	End Sub
	
	''' <summary>
	''' Panel 4 T-curve, profile 0.
	''' </summary>
	Private Sub Vel_T_Curve_4_CheckedChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Vel_T_Curve_4.CheckedChanged
		If DefInstance.IsLoaded = False Then Exit Sub
		If eventSender.Checked Then
			Single_axis_move_profile(intChoiceAxisNo4) = 0
		End If
	End Sub
	
	''' <summary>
	''' Panel 2 S-curve, profile 1.
	''' </summary>
	Private Sub Vel_S_Curve_2_CheckedChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Vel_S_Curve_2.CheckedChanged
		If DefInstance.IsLoaded = False Then Exit Sub
		If eventSender.Checked Then
			Single_axis_move_profile(intChoiceAxisNo2) = 1
		End If
	End Sub
	
	''' <summary>
	''' Panel 3 S-curve, profile 1.
	''' </summary>
	Private Sub Vel_S_Curve_3_CheckedChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Vel_S_Curve_3.CheckedChanged
		If DefInstance.IsLoaded = False Then Exit Sub
		If eventSender.Checked Then
			Single_axis_move_profile(intChoiceAxisNo3) = 1
		End If
	End Sub
	
	''' <summary>
	''' Panel 4 S-curve, profile 1.
	''' </summary>
	Private Sub Vel_S_Curve_4_CheckedChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Vel_S_Curve_4.CheckedChanged
		If DefInstance.IsLoaded = False Then Exit Sub
		If eventSender.Checked Then
			Single_axis_move_profile(intChoiceAxisNo4) = 1
		End If
	End Sub
	
	''' <summary>
	''' Before starting, this locks every control that could change panel 3's card, axis or
	''' parameters, along with the shared mode combo, Save_Config and Close. The settings then stay
	''' fixed until STOP unlocks them. stratmove takes the zero-based panel index (2 for panel 3)
	''' and a direction flag, 0 here for down.
	''' </summary>
	Private Sub cmd_GO_DOWN_3_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmd_GO_DOWN_3.Click
		Next_Card_3.Enabled = False
		Next_Axis_3.Enabled = False
		Frame10.Enabled = False
		cmd_GO_UP_3.Enabled = False
		cmd_GO_DOWN_3.Enabled = False
		cbo_Operation_Mode.Enabled = False
		Save_Config.Enabled = False
		Close_Renamed.Enabled = False
		' The controls are disabled before the call, so they are already locked when the move
		' begins.
		Call stratmove(2, 0)
	End Sub
	
	''' <summary>
	''' Panel 4 downward move: zero-based index 3, direction 0.
	''' </summary>
	Private Sub cmd_GO_DOWN_4_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmd_GO_DOWN_4.Click
		Next_Card_4.Enabled = False
		Next_Axis_4.Enabled = False
		Frame12.Enabled = False
		cmd_GO_UP_4.Enabled = False
		cmd_GO_DOWN_4.Enabled = False
		cbo_Operation_Mode.Enabled = False
		Save_Config.Enabled = False
		Close_Renamed.Enabled = False
		Call stratmove(3, 0)
	End Sub
	
	''' <summary>
	''' Stops panel 3. in_move(2) and Thread2_go use the same zero-based index as stratmove(2, ...).
	''' They are cleared before the emergency stop so panel 3 is already marked idle when
	''' AllPanelsIdle is checked below.
	''' </summary>
	Private Sub cmd_STOP_3_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmd_STOP_3.Click
		in_move(2) = 0
		Thread2_go = 0
		Call B_8144_emg_stop(intChoiceAxisNo3)
		Next_Card_3.Enabled = True
		' The axis selector comes back only in operation mode index 0; in any other mode it stays
		' disabled after the stop.
		If cbo_Operation_Mode.SelectedIndex = 0 Then
			Next_Axis_3.Enabled = True
		End If
		Frame10.Enabled = True
		cmd_GO_UP_3.Enabled = True
		cmd_GO_DOWN_3.Enabled = True
		cbo_Operation_Mode.Enabled = True
		' Save and Close, which are shared by all panels, are re-enabled only when AllPanelsIdle
		' returns True. They stay locked while another panel is still moving.
		If AllPanelsIdle() Then
			Save_Config.Enabled = True
			Close_Renamed.Enabled = True
		End If
	End Sub
	
	''' <summary>
	''' Stops panel 4 with index 3, matching stratmove(3, ...) and Thread3_go.
	''' </summary>
	Private Sub cmd_STOP_4_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmd_STOP_4.Click
		in_move(3) = 0
		Thread3_go = 0
		Call B_8144_emg_stop(intChoiceAxisNo4)
		Next_Card_4.Enabled = True
		If cbo_Operation_Mode.SelectedIndex = 0 Then
			Next_Axis_4.Enabled = True
		End If
		Frame12.Enabled = True
		cmd_GO_UP_4.Enabled = True
		cmd_GO_DOWN_4.Enabled = True
		cbo_Operation_Mode.Enabled = True
		' Same shared-control rule as panel 3: Save and Close wait for AllPanelsIdle.
		If AllPanelsIdle() Then
			Save_Config.Enabled = True
			Close_Renamed.Enabled = True
		End If
	End Sub
	
	''' <summary>
	''' Panel 3 upward move: same locking as the down button, with direction 1.
	''' </summary>
	Private Sub cmd_GO_UP_3_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmd_GO_UP_3.Click
		Next_Card_3.Enabled = False
		Next_Axis_3.Enabled = False
		Frame10.Enabled = False
		cmd_GO_UP_3.Enabled = False
		cmd_GO_DOWN_3.Enabled = False
		cbo_Operation_Mode.Enabled = False
		Save_Config.Enabled = False
		Close_Renamed.Enabled = False
		Call stratmove(2, 1)
	End Sub
	
	''' <summary>
	''' Panel 4 upward move: index 3, direction 1.
	''' </summary>
	Private Sub cmd_GO_UP_4_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmd_GO_UP_4.Click
		Next_Card_4.Enabled = False
		Next_Axis_4.Enabled = False
		Frame12.Enabled = False
		cmd_GO_UP_4.Enabled = False
		cmd_GO_DOWN_4.Enabled = False
		cbo_Operation_Mode.Enabled = False
		Save_Config.Enabled = False
		Close_Renamed.Enabled = False
		Call stratmove(3, 1)
	End Sub
	
	''' <summary>
	''' Right-click help for Distance1. Dividing the MouseButtons value by &amp;H100000 turns Left
	''' (&amp;H100000) into 1 and Right (&amp;H200000) into 2, so only a right click opens help.
	''' </summary>
	Private Sub Distance1_MouseDown1(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.MouseEventArgs) Handles Distance1.MouseDown
		If DefInstance.IsLoaded = False Then Exit Sub
		' Integer division gives 0 for Middle (&H400000 \ &H100000 = 4) and for X buttons, except
		' the ones that map to exactly 2, so only Right matches.
		Dim Button As Short = eventArgs.Button \ &H100000
		Dim Shift As Short = System.Windows.Forms.Control.ModifierKeys \ &H10000
		Dim X As Single = eventArgs.X
		Dim Y As Single = eventArgs.Y
		If Button = 2 Then Call frmhelp_txt("Distance1")
	End Sub
	
	''' <summary>
	''' Help keyed "Distance2", opened only on right click.
	''' </summary>
	Private Sub Distance2_MouseDown1(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.MouseEventArgs) Handles Distance2.MouseDown
		If DefInstance.IsLoaded = False Then Exit Sub
		Dim Button As Short = eventArgs.Button \ &H100000
		Dim Shift As Short = System.Windows.Forms.Control.ModifierKeys \ &H10000
		Dim X As Single = eventArgs.X
		Dim Y As Single = eventArgs.Y
		If Button = 2 Then Call frmhelp_txt("Distance2")
	End Sub
	
	''' <summary>
	''' Help keyed "Distance3".
	''' </summary>
	Private Sub Distance3_MouseDown1(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.MouseEventArgs) Handles Distance3.MouseDown
		If DefInstance.IsLoaded = False Then Exit Sub
		Dim Button As Short = eventArgs.Button \ &H100000
		Dim Shift As Short = System.Windows.Forms.Control.ModifierKeys \ &H10000
		Dim X As Single = eventArgs.X
		Dim Y As Single = eventArgs.Y
		If Button = 2 Then Call frmhelp_txt("Distance3")
	End Sub
	
	''' <summary>
	''' Help keyed "Distance4".
	''' </summary>
	Private Sub Distance4_MouseDown1(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.MouseEventArgs) Handles Distance4.MouseDown
		If DefInstance.IsLoaded = False Then Exit Sub
		Dim Button As Short = eventArgs.Button \ &H100000
		Dim Shift As Short = System.Windows.Forms.Control.ModifierKeys \ &H10000
		Dim X As Single = eventArgs.X
		Dim Y As Single = eventArgs.Y
		If Button = 2 Then Call frmhelp_txt("Distance4")
	End Sub
	
	''' <summary>
	''' Right-click help on a STOP button. MouseDown does not raise Click for the right button, so
	''' this does not stop the axis.
	''' </summary>
	Private Sub cmd_STOP_3_MouseDown(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.MouseEventArgs) Handles cmd_STOP_3.MouseDown
		If DefInstance.IsLoaded = False Then Exit Sub
		Dim Button As Short = eventArgs.Button \ &H100000
		Dim Shift As Short = System.Windows.Forms.Control.ModifierKeys \ &H10000
		Dim X As Single = eventArgs.X
		Dim Y As Single = eventArgs.Y
		If Button = 2 Then Call frmhelp_txt("cmd_STOP_3")
	End Sub
	
	''' <summary>
	''' Help for panel 1's STOP button, keyed by its name.
	''' </summary>
	Private Sub cmd_STOP_1_MouseDown(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.MouseEventArgs) Handles cmd_STOP_1.MouseDown
		If DefInstance.IsLoaded = False Then Exit Sub
		Dim Button As Short = eventArgs.Button \ &H100000
		Dim Shift As Short = System.Windows.Forms.Control.ModifierKeys \ &H10000
		Dim X As Single = eventArgs.X
		Dim Y As Single = eventArgs.Y
		If Button = 2 Then Call frmhelp_txt("cmd_STOP_1")
	End Sub
	
	''' <summary>
	''' Help for panel 2's STOP button.
	''' </summary>
	Private Sub cmd_STOP_2_MouseDown(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.MouseEventArgs) Handles cmd_STOP_2.MouseDown
		If DefInstance.IsLoaded = False Then Exit Sub
		Dim Button As Short = eventArgs.Button \ &H100000
		Dim Shift As Short = System.Windows.Forms.Control.ModifierKeys \ &H10000
		Dim X As Single = eventArgs.X
		Dim Y As Single = eventArgs.Y
		If Button = 2 Then Call frmhelp_txt("cmd_STOP_2")
	End Sub
	
	''' <summary>
	''' Help for panel 4's STOP button.
	''' </summary>
	Private Sub cmd_STOP_4_MouseDown(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.MouseEventArgs) Handles cmd_STOP_4.MouseDown
		If DefInstance.IsLoaded = False Then Exit Sub
		Dim Button As Short = eventArgs.Button \ &H100000
		Dim Shift As Short = System.Windows.Forms.Control.ModifierKeys \ &H10000
		Dim X As Single = eventArgs.X
		Dim Y As Single = eventArgs.Y
		If Button = 2 Then Call frmhelp_txt("cmd_STOP_4")
	End Sub
	
	''' <summary>
	''' One handler serves all four Next_Card buttons, so every panel shows the same help key
	''' "Next_Card".
	''' </summary>
	Private Sub Next_Card_MouseDown(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.MouseEventArgs) Handles Next_Card_1.MouseDown, Next_Card_2.MouseDown, Next_Card_3.MouseDown, Next_Card_4.MouseDown
		If DefInstance.IsLoaded = False Then Exit Sub
		Dim Button As Short = eventArgs.Button \ &H100000
		Dim Shift As Short = System.Windows.Forms.Control.ModifierKeys \ &H10000
		Dim X As Single = eventArgs.X
		Dim Y As Single = eventArgs.Y
		If Button = 2 Then Call frmhelp_txt("Next_Card")
	End Sub
	
	''' <summary>
	''' Remaining-pulse buttons are numbered from 0, so Reset_RemainingPulse0 acts on panel 1's
	''' axis. Each sets that axis's remaining pulse count to 0 and has no IsLoaded guard.
	''' </summary>
	Private Sub Reset_RemainingPulse0_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Reset_RemainingPulse0.Click
		Call B_8144_set_remaining_pulse(intChoiceAxisNo1, 0)
	End Sub
	
	''' <summary>
	''' Reset_RemainingPulse1 acts on panel 2's axis.
	''' </summary>
	Private Sub Reset_RemainingPulse1_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Reset_RemainingPulse1.Click
		Call B_8144_set_remaining_pulse(intChoiceAxisNo2, 0)
	End Sub
	
	''' <summary>
	''' Reset_RemainingPulse2 acts on panel 3's axis.
	''' </summary>
	Private Sub Reset_RemainingPulse2_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Reset_RemainingPulse2.Click
		Call B_8144_set_remaining_pulse(intChoiceAxisNo3, 0)
	End Sub
	
	''' <summary>
	''' Reset_RemainingPulse3 acts on panel 4's axis.
	''' </summary>
	Private Sub Reset_RemainingPulse3_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Reset_RemainingPulse3.Click
		Call B_8144_set_remaining_pulse(intChoiceAxisNo4, 0)
	End Sub
	
	''' <summary>
	''' Help keys match the control names, so each reset button gets its own help entry.
	''' </summary>
	Private Sub Reset_RemainingPulse0_MouseDown(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.MouseEventArgs) Handles Reset_RemainingPulse0.MouseDown
		If DefInstance.IsLoaded = False Then Exit Sub
		Dim Button As Short = eventArgs.Button \ &H100000
		Dim Shift As Short = System.Windows.Forms.Control.ModifierKeys \ &H10000
		Dim X As Single = eventArgs.X
		Dim Y As Single = eventArgs.Y
		If Button = 2 Then Call frmhelp_txt("Reset_RemainingPulse0")
	End Sub
	
	Private Sub Reset_RemainingPulse1_MouseDown(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.MouseEventArgs) Handles Reset_RemainingPulse1.MouseDown
		If DefInstance.IsLoaded = False Then Exit Sub
		Dim Button As Short = eventArgs.Button \ &H100000
		Dim Shift As Short = System.Windows.Forms.Control.ModifierKeys \ &H10000
		Dim X As Single = eventArgs.X
		Dim Y As Single = eventArgs.Y
		If Button = 2 Then Call frmhelp_txt("Reset_RemainingPulse1")
	End Sub
	
	Private Sub Reset_RemainingPulse2_MouseDown(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.MouseEventArgs) Handles Reset_RemainingPulse2.MouseDown
		If DefInstance.IsLoaded = False Then Exit Sub
		Dim Button As Short = eventArgs.Button \ &H100000
		Dim Shift As Short = System.Windows.Forms.Control.ModifierKeys \ &H10000
		Dim X As Single = eventArgs.X
		Dim Y As Single = eventArgs.Y
		If Button = 2 Then Call frmhelp_txt("Reset_RemainingPulse2")
	End Sub
	
	Private Sub Reset_RemainingPulse3_MouseDown(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.MouseEventArgs) Handles Reset_RemainingPulse3.MouseDown
		If DefInstance.IsLoaded = False Then Exit Sub
		Dim Button As Short = eventArgs.Button \ &H100000
		Dim Shift As Short = System.Windows.Forms.Control.ModifierKeys \ &H10000
		Dim X As Single = eventArgs.X
		Dim Y As Single = eventArgs.Y
		If Button = 2 Then Call frmhelp_txt("Reset_RemainingPulse3")
	End Sub
	
	''' <summary>
	''' Help for the remaining-pulse display of the fourth panel (zero-based name 3).
	''' </summary>
	Private Sub RemainingPulse3_MouseDown(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.MouseEventArgs) Handles RemainingPulse3.MouseDown
		If DefInstance.IsLoaded = False Then Exit Sub
		Dim Button As Short = eventArgs.Button \ &H100000
		Dim Shift As Short = System.Windows.Forms.Control.ModifierKeys \ &H10000
		Dim X As Single = eventArgs.X
		Dim Y As Single = eventArgs.Y
		If Button = 2 Then Call frmhelp_txt("RemainingPulse3")
	End Sub
	
	''' <summary>
	''' Help for the first panel's remaining-pulse display.
	''' </summary>
	Private Sub RemainingPulse0_MouseDown(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.MouseEventArgs) Handles RemainingPulse0.MouseDown
		If DefInstance.IsLoaded = False Then Exit Sub
		Dim Button As Short = eventArgs.Button \ &H100000
		Dim Shift As Short = System.Windows.Forms.Control.ModifierKeys \ &H10000
		Dim X As Single = eventArgs.X
		Dim Y As Single = eventArgs.Y
		If Button = 2 Then Call frmhelp_txt("RemainingPulse0")
	End Sub
	
	Private Sub RemainingPulse1_MouseDown(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.MouseEventArgs) Handles RemainingPulse1.MouseDown
		If DefInstance.IsLoaded = False Then Exit Sub
		Dim Button As Short = eventArgs.Button \ &H100000
		Dim Shift As Short = System.Windows.Forms.Control.ModifierKeys \ &H10000
		Dim X As Single = eventArgs.X
		Dim Y As Single = eventArgs.Y
		If Button = 2 Then Call frmhelp_txt("RemainingPulse1")
	End Sub
	
	Private Sub RemainingPulse2_MouseDown(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.MouseEventArgs) Handles RemainingPulse2.MouseDown
		If DefInstance.IsLoaded = False Then Exit Sub
		Dim Button As Short = eventArgs.Button \ &H100000
		Dim Shift As Short = System.Windows.Forms.Control.ModifierKeys \ &H10000
		Dim X As Single = eventArgs.X
		Dim Y As Single = eventArgs.Y
		If Button = 2 Then Call frmhelp_txt("RemainingPulse2")
	End Sub
	
	''' <summary>
	''' Panel 1 repeat OFF follows the same Checked-only rule as the other panels and stores 0 at
	''' intChoiceAxisNo1.
	''' </summary>
	Private Sub Repeat_Mode_OFF_1_CheckedChanged_1(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Repeat_Mode_OFF_1.CheckedChanged
		If DefInstance.IsLoaded = False Then Exit Sub
		If eventSender.Checked Then
			Single_axis_move_repeat_mode(intChoiceAxisNo1) = 0
		End If
	End Sub
	
	''' <summary>
	''' Panel 1 repeat ON stores 1.
	''' </summary>
	Private Sub Repeat_Mode_ON_1_CheckedChanged_1(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Repeat_Mode_ON_1.CheckedChanged
		If DefInstance.IsLoaded = False Then Exit Sub
		If eventSender.Checked Then
			Single_axis_move_repeat_mode(intChoiceAxisNo1) = 1
		End If
	End Sub
	
	''' <summary>
	''' Moves panel 1 to another axis instead of another card, through NextCoiceAxisNo. It uses the
	''' same working-pair handoff and para_flag suppression as the card buttons.
	''' </summary>
	Private Sub Next_Axis_1_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Next_Axis_1.Click
		If DefInstance.IsLoaded = False Then Exit Sub
		Dim i2 As Integer
		para_flag = 1
		intChoiceCardNo = intChoiceCardNo1
		intChoiceAxisNo = intChoiceAxisNo1
		Call NextCoiceAxisNo(CARDS_PCI_8144_Status)
		' Three passes, one per other panel (2, 3 and 4). Each advances the axis again if it
		' collides with a pair those panels hold.
		For i2 = 0 To 2
			If intChoiceCardNo2 = intChoiceCardNo And intChoiceAxisNo2 = intChoiceAxisNo Then
				Call NextCoiceAxisNo(CARDS_PCI_8144_Status)
			ElseIf intChoiceCardNo3 = intChoiceCardNo And intChoiceAxisNo3 = intChoiceAxisNo Then 
				Call NextCoiceAxisNo(CARDS_PCI_8144_Status)
			ElseIf intChoiceCardNo4 = intChoiceCardNo And intChoiceAxisNo4 = intChoiceAxisNo Then 
				Call NextCoiceAxisNo(CARDS_PCI_8144_Status)
			End If
		Next 
		' Panel 1 takes the new pair only after the collision passes, and DisplayData then shows
		' the stored settings for that axis.
		intChoiceCardNo1 = intChoiceCardNo
		intChoiceAxisNo1 = intChoiceAxisNo
		Call DisplayData()
		para_flag = 0
	End Sub
End Class
