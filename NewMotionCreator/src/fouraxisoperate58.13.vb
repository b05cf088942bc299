' Runs the third and fourth axis panels of a four-axis operation form: each panel picks a card and
' axis, starts an up or down move, stops it, zeroes its counters, and one servo-logic option
' writes to panel 4's axis. Card and axis selection goes through the shared scratch pair
' intChoiceCardNo/intChoiceAxisNo, which a handler loads from its panel, advances, checks against
' the other panels' pairs, then copies back before DisplayData refreshes the form. Panel 3 uses
' index 2 and panel 4 uses index 3 in stratmove, in_move and the Thread2_go/Thread3_go flags.
' Option Strict Off is what allows late-bound calls such as sender.Checked.
Option Strict Off
Option Explicit On
Partial Friend Class fouraxisoperate58
	Inherits System.Windows.Forms.Form
	
	''' <summary>
	''' Selection, up and down buttons for panels 3 and 4, bound WithEvents so the Handles clauses
	''' below can attach to them.
	''' </summary>
	Public WithEvents Next_Axis_3 As System.Windows.Forms.Button
	Public WithEvents Next_Card_3 As System.Windows.Forms.Button
	Public WithEvents Next_Axis_4 As System.Windows.Forms.Button
	Public WithEvents Next_Card_4 As System.Windows.Forms.Button
	Public WithEvents cmd_GO_UP_3 As System.Windows.Forms.Button
	Public WithEvents cmd_GO_DOWN_3 As System.Windows.Forms.Button
	Public WithEvents cmd_GO_UP_4 As System.Windows.Forms.Button
	Public WithEvents cmd_GO_DOWN_4 As System.Windows.Forms.Button
	
	''' <summary>
	''' Only the checked state acts: it stores logic 1 for panel 4's axis and sends it to the servo.
	''' Unchecking this option changes nothing here.
	''' </summary>
	Private Sub grp_SVON_logic_D_1_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles grp_SVON_logic_D_1.CheckedChanged
		If Not DefInstance.IsLoaded Then Exit Sub
		If sender.Checked Then
			SVON_logic(intChoiceAxisNo4) = 1
			B_8158_set_servo(intChoiceAxisNo4, SVON_logic(intChoiceAxisNo4))
		End If
	End Sub

	''' <summary>
	''' Moves panel 3 to the next card while keeping a card/axis pair that differs from panels 1, 2
	''' and 4.
	''' </summary>
	Private Sub Next_Card_3_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Next_Card_3.Click
		Dim i As Integer
		If Not DefInstance.IsLoaded Then Exit Sub
		' para_flag stays at 1 from here until DisplayData has finished redrawing the new
		' selection.
		para_flag = 1
		intChoiceCardNo = intChoiceCardNo3
		intChoiceAxisNo = intChoiceAxisNo3
		NextChoiceCardNo(CARDS_PCI_8158_Status)
		' Each of the three passes advances once more when the current pair equals another panel's
		' pair. For example, if the first advance lands on panel 1's pair, pass 0 advances again
		' and later passes check the new pair.
		For i = 0 To 2
			If intChoiceCardNo1 = intChoiceCardNo And intChoiceAxisNo1 = intChoiceAxisNo Then
				NextChoiceCardNo(CARDS_PCI_8158_Status)
			ElseIf intChoiceCardNo2 = intChoiceCardNo And intChoiceAxisNo2 = intChoiceAxisNo Then 
				NextChoiceCardNo(CARDS_PCI_8158_Status)
			ElseIf intChoiceCardNo4 = intChoiceCardNo And intChoiceAxisNo4 = intChoiceAxisNo Then 
				NextChoiceCardNo(CARDS_PCI_8158_Status)
			End If
		Next i
		' The result is written back to panel 3's own pair before the display reads it.
		intChoiceCardNo3 = intChoiceCardNo
		intChoiceAxisNo3 = intChoiceAxisNo
		DisplayData()
		para_flag = 0
	End Sub
	
	''' <summary>
	''' Same steps as Next_Card_3, but for panel 4, checked against panels 1, 2 and 3.
	''' </summary>
	Private Sub Next_Card_4_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Next_Card_4.Click
		Dim i As Integer
		If Not DefInstance.IsLoaded Then Exit Sub
		para_flag = 1
		intChoiceCardNo = intChoiceCardNo4
		intChoiceAxisNo = intChoiceAxisNo4
		NextChoiceCardNo(CARDS_PCI_8158_Status)
		For i = 0 To 2
			If intChoiceCardNo1 = intChoiceCardNo And intChoiceAxisNo1 = intChoiceAxisNo Then
				NextChoiceCardNo(CARDS_PCI_8158_Status)
			ElseIf intChoiceCardNo2 = intChoiceCardNo And intChoiceAxisNo2 = intChoiceAxisNo Then 
				NextChoiceCardNo(CARDS_PCI_8158_Status)
			ElseIf intChoiceCardNo3 = intChoiceCardNo And intChoiceAxisNo3 = intChoiceAxisNo Then 
				NextChoiceCardNo(CARDS_PCI_8158_Status)
			End If
		Next i
		intChoiceCardNo4 = intChoiceCardNo
		intChoiceAxisNo4 = intChoiceAxisNo
		DisplayData()
		para_flag = 0
	End Sub
	
	''' <summary>
	''' Advances panel 3's axis instead of its card, with the same collision passes against panels
	''' 1, 2 and 4.
	''' </summary>
	Private Sub Next_Axis_3_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Next_Axis_3.Click
		Dim i As Integer
		If Not DefInstance.IsLoaded Then Exit Sub
		para_flag = 1
		intChoiceCardNo = intChoiceCardNo3
		intChoiceAxisNo = intChoiceAxisNo3
		NextCoiceAxisNo(CARDS_PCI_8158_Status)
		For i = 0 To 2
			If intChoiceCardNo1 = intChoiceCardNo And intChoiceAxisNo1 = intChoiceAxisNo Then
				NextCoiceAxisNo(CARDS_PCI_8158_Status)
			ElseIf intChoiceCardNo2 = intChoiceCardNo And intChoiceAxisNo2 = intChoiceAxisNo Then 
				NextCoiceAxisNo(CARDS_PCI_8158_Status)
			ElseIf intChoiceCardNo4 = intChoiceCardNo And intChoiceAxisNo4 = intChoiceAxisNo Then 
				NextCoiceAxisNo(CARDS_PCI_8158_Status)
			End If
		Next i
		intChoiceCardNo3 = intChoiceCardNo
		intChoiceAxisNo3 = intChoiceAxisNo
		DisplayData()
		para_flag = 0
	End Sub
	
	''' <summary>
	''' Panel 4's version of the axis step, checked against panels 1, 2 and 3.
	''' </summary>
	Private Sub Next_Axis_4_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Next_Axis_4.Click
		Dim i As Integer
		If Not DefInstance.IsLoaded Then Exit Sub
		para_flag = 1
		intChoiceCardNo = intChoiceCardNo4
		intChoiceAxisNo = intChoiceAxisNo4
		NextCoiceAxisNo(CARDS_PCI_8158_Status)
		For i = 0 To 2
			If intChoiceCardNo1 = intChoiceCardNo And intChoiceAxisNo1 = intChoiceAxisNo Then
				NextCoiceAxisNo(CARDS_PCI_8158_Status)
			ElseIf intChoiceCardNo2 = intChoiceCardNo And intChoiceAxisNo2 = intChoiceAxisNo Then 
				NextCoiceAxisNo(CARDS_PCI_8158_Status)
			ElseIf intChoiceCardNo3 = intChoiceCardNo And intChoiceAxisNo3 = intChoiceAxisNo Then 
				NextCoiceAxisNo(CARDS_PCI_8158_Status)
			End If
		Next i
		intChoiceCardNo4 = intChoiceCardNo
		intChoiceAxisNo4 = intChoiceAxisNo
		DisplayData()
		para_flag = 0
		
	End Sub   

	''' <summary>
	''' Locks panel 3's selection, both direction buttons, Save_Config and Close while its move
	''' runs. The panel's stop handler unlocks them again.
	''' </summary>
	Private Sub cmd_GO_UP_3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmd_GO_UP_3.Click
		Next_Card_3.Enabled = False
		Next_Axis_3.Enabled = False
		Frame10.Enabled = False
		cmd_GO_UP_3.Enabled = False
		cmd_GO_DOWN_3.Enabled = False
		'In the excute data

		Save_Config.Enabled = False
		Close_Renamed.Enabled = False
		
		' Panel index 2 is panel 3. The second argument is 1 here for up and 0 in cmd_GO_DOWN_3.
		stratmove(2, 1)
		
	End Sub
	
	Private Sub cmd_GO_UP_4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmd_GO_UP_4.Click
		Next_Card_4.Enabled = False
		Next_Axis_4.Enabled = False
		Frame12.Enabled = False
		cmd_GO_UP_4.Enabled = False
		cmd_GO_DOWN_4.Enabled = False
		'In the excute data
		
		Save_Config.Enabled = False
		Close_Renamed.Enabled = False
		
		stratmove(3, 1)
		
	End Sub

	''' <summary>
	''' Clears panel 3's move and thread flags first, then halts its axis.
	''' </summary>
	Private Sub cmd_STOP_3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmd_STOP_3.Click
		in_move(2) = 0
		Thread2_go = 0
		' A motion_done result of 14 gets an emergency stop. Any other result gets a slowdown stop
		' using the axis's deceleration time.
		If B_8158_motion_done(intChoiceAxisNo3) = 14 Then
			Call B_8158_emg_stop(intChoiceAxisNo3)
		Else
			Call B_8158_sd_stop(intChoiceAxisNo3, Single_axis_move_time_dec(intChoiceAxisNo3))
		End If
		' Panel 3's own controls are always unlocked again.
		Next_Card_3.Enabled = True
		Next_Axis_3.Enabled = True
		Frame10.Enabled = True
		cmd_GO_UP_3.Enabled = True
		cmd_GO_DOWN_3.Enabled = True
		
		
		'In the excute data
		
		If AllPanelsIdle() Then
			' Save_Config and Close unlock only when AllPanelsIdle reports that no other panel is
			' still moving.
			Save_Config.Enabled = True
			Close_Renamed.Enabled = True
		End If
	End Sub
	
	''' <summary>
	''' Panel 4's stop, using index 3 and Thread3_go.
	''' </summary>
	Private Sub cmd_STOP_4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmd_STOP_4.Click
		in_move(3) = 0
		Thread3_go = 0
		If B_8158_motion_done(intChoiceAxisNo4) = 14 Then
			Call B_8158_emg_stop(intChoiceAxisNo4)
		Else
			Call B_8158_sd_stop(intChoiceAxisNo4, Single_axis_move_time_dec(intChoiceAxisNo4))
		End If
		Next_Card_4.Enabled = True
		Next_Axis_4.Enabled = True
		Frame12.Enabled = True
		cmd_GO_UP_4.Enabled = True
		cmd_GO_DOWN_4.Enabled = True
		
		
		'In the excute data
		
		If AllPanelsIdle() Then
			Save_Config.Enabled = True
			Close_Renamed.Enabled = True
		End If
	End Sub
	
	'-----------------------------------------
	'轴3
	Private Sub cmd_GO_DOWN_3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmd_GO_DOWN_3.Click
		' Locks the same controls as cmd_GO_UP_3 before starting the downward move.
		Next_Card_3.Enabled = False
		Next_Axis_3.Enabled = False
		Frame10.Enabled = False
		
		cmd_GO_UP_3.Enabled = False
		cmd_GO_DOWN_3.Enabled = False
		'In the excute data
		
		Save_Config.Enabled = False
		Close_Renamed.Enabled = False
		
		' Direction 0 starts panel 3's downward move.
		stratmove(2, 0)
		
	End Sub
	'轴4
	Private Sub cmd_GO_DOWN_4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmd_GO_DOWN_4.Click
		Next_Card_4.Enabled = False
		Next_Axis_4.Enabled = False
		Frame12.Enabled = False
		
		cmd_GO_UP_4.Enabled = False
		cmd_GO_DOWN_4.Enabled = False
		'In the excute data
		
		Save_Config.Enabled = False
		Close_Renamed.Enabled = False
		
		' Panel index 3 with direction 0 starts panel 4's downward move.
		stratmove(3, 0)
		
	End Sub

	''' <summary>
	''' Zeroes panel 3's axis: feedback position, command, error counter and target position. Only
	''' the axis number is passed, not the card number.
	''' </summary>
	Private Sub Button3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button3.Click
		B_8158_set_position(intChoiceAxisNo3, 0.0)
		B_8158_set_command(intChoiceAxisNo3, 0)
		B_8158_reset_error_counter(intChoiceAxisNo3)
		B_8158_reset_target_pos(intChoiceAxisNo3, 0.0)
	End Sub

	''' <summary>
	''' Performs the same four zeroing calls for panel 4's axis.
	''' </summary>
	Private Sub Button4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button4.Click
		B_8158_set_position(intChoiceAxisNo4, 0.0)
		B_8158_set_command(intChoiceAxisNo4, 0)
		B_8158_reset_error_counter(intChoiceAxisNo4)
		B_8158_reset_target_pos(intChoiceAxisNo4, 0.0)
	End Sub
End Class
