' Stores per-axis motion settings in two binary files, shows the settings of two chosen axes on
' the form, moves either axis choice to another axis, and locks the form during a move.
' Save_Config64 writes shared arrays in a fixed order, so each value's place in a file depends
' only on that order and on the element types. The two axis buttons advance one choice through
' shared card and axis variables, keep it apart from the other choice, and then call DisplayData.
' Both GO buttons disable the form and call stratmove; STOP issues a decelerating stop and
' re-enables the same controls.
Option Strict Off
Option Explicit On
Partial Friend Class XYInterpolation64
	Inherits System.Windows.Forms.Form
	'*****************************************
	'******** I/O 設定參數
	'*****************************************
	'*************** 變數設定数 ********************
	'*****************************************
	'*** Manual Pulser Move  *****************
	'*****************************************************************************************************************************************************
	'*** 2軸定義
	'*****************************************
	'*** 2軸線性駆動  *****************
	'*****************************************
	'*** 2軸 円弧運動 ********************
	Public WithEvents cbo_Operation_Mode_1 As System.Windows.Forms.ComboBox
	''' <summary>
	''' DisplayData fills the velocity and acceleration boxes in these group boxes from the arrays
	''' of the first chosen axis only.
	''' </summary>
	Public WithEvents Frame3 As System.Windows.Forms.GroupBox
	Public WithEvents T_Deceleration As System.Windows.Forms.TextBox
	Public WithEvents T_Acceleration As System.Windows.Forms.TextBox
	Public WithEvents Frame2 As System.Windows.Forms.GroupBox
	Public WithEvents Maximum_Velocity As System.Windows.Forms.TextBox
	Public WithEvents Start_Velocity As System.Windows.Forms.TextBox
	Public WithEvents Frame1 As System.Windows.Forms.GroupBox
	'***************************************************************************************************
	Public Sub Save_Config64()
		Dim intNum As Integer
		' Binary mode does not truncate an existing file; writing starts at byte 1 and overwrites
		' bytes in place.
		DesFile = WinDir & "\8164.ini"
		' File number 3 must not already be open, because FileOpen raises an error for a file
		' number in use.
		FileOpen(3, DesFile, OpenMode.Binary)
		Seek(3, 1)
		' Each block writes 48 entries, indices 0 to 47. FilePut writes each value at its declared
		' type's size, so offsets follow from element types: with 4-byte Integer entries a block
		' takes 192 bytes and the next one starts at byte 193.
		For intNum = 0 To 47
			FilePut(3, hEvent(intNum))
		Next 
		For intNum = 0 To 47
			FilePut(3, Int_count(intNum))
		Next 
		For intNum = 0 To 47
			FilePut(3, Event_int_factor(intNum))
		Next 
		For intNum = 0 To 47
			FilePut(3, Error_int_factor(intNum))
		Next 
		For intNum = 0 To 47
			FilePut(3, alm_logic(intNum))
		Next 
		For intNum = 0 To 47
			FilePut(3, alm_mode(intNum))
		Next 
		For intNum = 0 To 47
			FilePut(3, inp_logic(intNum))
		Next 
		For intNum = 0 To 47
			FilePut(3, inp_enable(intNum))
		Next 
		For intNum = 0 To 47
			FilePut(3, SVON_logic(intNum))
		Next 
		For intNum = 0 To 47
			FilePut(3, el_mode(intNum))
		Next 
		For intNum = 0 To 47
			FilePut(3, org_logic(intNum))
		Next 
		For intNum = 0 To 47
			FilePut(3, ez_logic(intNum))
		Next 
		For intNum = 0 To 47
			FilePut(3, ez_count(intNum))
		Next 
		For intNum = 0 To 47
			FilePut(3, home_move_mode(intNum))
		Next 
		For intNum = 0 To 47
			FilePut(3, ERC_output(intNum))
		Next 
		For intNum = 0 To 47
			FilePut(3, ltc_logic(intNum))
		Next 
		For intNum = 0 To 47
			FilePut(3, erc_logic(intNum))
		Next 
		For intNum = 0 To 47
			FilePut(3, ERC_time(intNum))
		Next 
		For intNum = 0 To 47
			FilePut(3, sd_logic(intNum))
		Next 
		For intNum = 0 To 47
			FilePut(3, sd_enable(intNum))
		Next 
		For intNum = 0 To 47
			FilePut(3, sd_mode(intNum))
		Next 
		For intNum = 0 To 47
			FilePut(3, sd_latch(intNum))
		Next 
		For intNum = 0 To 47
			FilePut(3, Pulse_output_mode(intNum))
		Next 
		For intNum = 0 To 47
			FilePut(3, Pulse_input_source(intNum))
		Next 
		For intNum = 0 To 47
			FilePut(3, Pulse_input_mode(intNum))
		Next 
		For intNum = 0 To 47
			FilePut(3, Pulse_input_logic(intNum))
		Next 
		For intNum = 0 To 47
			FilePut(3, move_ratio(intNum))
		Next 
		For intNum = 0 To 47
			FilePut(3, INT_enable(intNum))
		Next 
		For intNum = 0 To 47
			FilePut(3, int_factor(intNum))
		Next 
		' The file is closed before DesFile is reassigned and a second file is opened under
		' another file number.
		FileClose(3)
		''*******************************************************************************************************************************
		DesFile = WinDir & "\8164MC.ini"
		' The second file uses the same Binary, seek-to-1 pattern, so it is also overwritten in
		' place from its first byte.
		FileOpen(1, DesFile, OpenMode.Binary)
		Seek(1, 1)
		For intNum = 0 To 47
			FilePut(1, Speed_range(intNum))
		Next 
		For intNum = 0 To 47
			FilePut(1, Fix_speed_flag(intNum))
		Next 
		For intNum = 0 To 47
			FilePut(1, Single_axis_move_profile(intNum))
		Next 
		For intNum = 0 To 47
			FilePut(1, Single_axis_move_mode(intNum))
		Next 
		For intNum = 0 To 47
			FilePut(1, Single_axis_move_repeat_mode(intNum))
		Next 
		For intNum = 0 To 47
			FilePut(1, Single_axis_move_position_abs1(intNum))
		Next 
		For intNum = 0 To 47
			FilePut(1, Single_axis_move_position_abs2(intNum))
		Next 
		For intNum = 0 To 47
			FilePut(1, Single_axis_move_position_rel(intNum))
		Next 
		For intNum = 0 To 47
			FilePut(1, Single_axis_move_speed_min(intNum))
		Next 
		For intNum = 0 To 47
			FilePut(1, Single_axis_move_speed_max(intNum))
		Next 
		For intNum = 0 To 47
			FilePut(1, Single_axis_move_time_acc(intNum))
		Next 
		For intNum = 0 To 47
			FilePut(1, Single_axis_move_time_dec(intNum))
		Next 
		For intNum = 0 To 47
			FilePut(1, Single_axis_move_s_vsacc(intNum))
		Next 
		For intNum = 0 To 47
			FilePut(1, Single_axis_move_s_vsdec(intNum))
		Next 
		For intNum = 0 To 47
			FilePut(1, Single_axis_move_delay(intNum))
		Next 
		For intNum = 0 To 47
			FilePut(1, Manual_Pulser_move_input_mode(intNum))
		Next 
		For intNum = 0 To 47
			FilePut(1, Manual_Pulser_move_input_inverse(intNum))
		Next 
		For intNum = 0 To 47
			' home_move_mode is also written to the first file, so the same 48 values are stored
			' in both files.
			FilePut(1, home_move_mode(intNum))
		Next 
		'******************************************************************************************************************************************
		For intNum = 0 To 11
			' The two-axis linear blocks hold 12 entries each, indices 0 to 11, rather than 48.
			' They follow the single-axis blocks directly in the same file.
			FilePut(1, Two_axis_linear_axis_select(intNum))
		Next 
		For intNum = 0 To 11
			FilePut(1, Two_axis_linear_move_profile(intNum))
		Next 
		For intNum = 0 To 11
			FilePut(1, Two_axis_linear_move_mode(intNum))
		Next 
		For intNum = 0 To 11
			FilePut(1, Two_axis_linear_move_position1(intNum))
		Next 
		For intNum = 0 To 11
			FilePut(1, Two_axis_linear_move_position2(intNum))
		Next 
		For intNum = 0 To 11
			FilePut(1, Two_axis_linear_move_speed_min(intNum))
		Next 
		For intNum = 0 To 11
			FilePut(1, Two_axis_linear_move_speed_max(intNum))
		Next 
		For intNum = 0 To 11
			FilePut(1, Two_axis_linear_move_time_acc(intNum))
		Next 
		For intNum = 0 To 11
			FilePut(1, Two_axis_linear_move_time_dec(intNum))
		Next 
		For intNum = 0 To 11
			FilePut(1, Two_axis_linear_move_s_vsacc(intNum))
		Next 
		For intNum = 0 To 11
			FilePut(1, Two_axis_linear_move_s_vsdec(intNum))
		Next 
		'****************************************************************************************************************************
		For intNum = 0 To 11
			' The circular blocks also hold 12 entries. Direction, end positions and center
			' positions sit between the mode and speed blocks, and this order sets their file
			' offsets.
			FilePut(1, Two_axis_circular_axis_select(intNum))
		Next 
		For intNum = 0 To 11
			FilePut(1, Two_axis_circular_move_profile(intNum))
		Next 
		For intNum = 0 To 11
			FilePut(1, Two_axis_circular_move_mode(intNum))
		Next 
		For intNum = 0 To 11
			FilePut(1, Two_axis_circular_move_direction(intNum))
		Next 
		For intNum = 0 To 11
			FilePut(1, Two_axis_circular_move_end_pos1(intNum))
		Next 
		For intNum = 0 To 11
			FilePut(1, Two_axis_circular_move_end_pos2(intNum))
		Next 
		For intNum = 0 To 11
			FilePut(1, Two_axis_circular_move_center_pos1(intNum))
		Next 
		For intNum = 0 To 11
			FilePut(1, Two_axis_circular_move_center_pos2(intNum))
		Next 
		For intNum = 0 To 11
			FilePut(1, Two_axis_circular_move_speed_min(intNum))
		Next 
		For intNum = 0 To 11
			FilePut(1, Two_axis_circular_move_speed_max(intNum))
		Next 
		For intNum = 0 To 11
			FilePut(1, Two_axis_circular_move_time_acc(intNum))
		Next 
		For intNum = 0 To 11
			FilePut(1, Two_axis_circular_move_time_dec(intNum))
		Next 
		For intNum = 0 To 11
			FilePut(1, Two_axis_circular_move_s_vsacc(intNum))
		Next 
		For intNum = 0 To 11
			FilePut(1, Two_axis_circular_move_s_vsdec(intNum))
		Next 
		' Closing the file flushes the writes and releases file number 1.
		FileClose(1)
		'***********************************************************************************
	End Sub
	Private Sub DisplayData()
		' A nonzero profile selects the S-curve and zero selects the T-curve, so exactly one of
		' the two radio buttons ends up checked.
		If Single_axis_move_profile(intChoiceAxisNo1) Then
			Vel_T_Curve.Checked = False
		Else
			Vel_T_Curve.Checked = True
		End If
		If Single_axis_move_profile(intChoiceAxisNo1) Then
			Vel_S_Curve.Checked = True
		Else
			Vel_S_Curve.Checked = False
		End If
		' Str adds a leading space for non-negative numbers: Str(500) gives " 500", and Str(-5)
		' gives "-5".
		Distance1.Text = Str(Single_axis_move_position_rel(intChoiceAxisNo1))
		Start_Velocity.Text = Str(Single_axis_move_speed_min(intChoiceAxisNo1))
		Maximum_Velocity.Text = Str(Single_axis_move_speed_max(intChoiceAxisNo1))
		T_Acceleration.Text = Str(Single_axis_move_time_acc(intChoiceAxisNo1))
		T_Deceleration.Text = Str(Single_axis_move_time_dec(intChoiceAxisNo1))
		S_Acceleration.Text = Str(Single_axis_move_s_vsacc(intChoiceAxisNo1))
		S_Deceleration.Text = Str(Single_axis_move_s_vsdec(intChoiceAxisNo1))
		' Distance2 is the only value on the form taken from the second chosen axis.
		Distance2.Text = Str(Single_axis_move_position_rel(intChoiceAxisNo2))
		S_Acceleration.Text = Str(Single_axis_move_s_vsacc(intChoiceAxisNo1))
		S_Deceleration.Text = Str(Single_axis_move_s_vsdec(intChoiceAxisNo1))
		' These two boxes label which axis number each column of values belongs to.
		TextBox9.Text = "Axis " & intChoiceAxisNo1
		Show_Vel_20.Text = "Axis " & intChoiceAxisNo2
	End Sub
	Private Sub btnAxis_1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
		' para_flag stays 1 while the selection and the display are being changed, and returns to
		' 0 at the end of the handler.
		para_flag = 1
		intChoiceCardNo = intChoiceCardNo1
		intChoiceAxisNo = intChoiceAxisNo1
		' NextCoiceAxisNo works on the shared intChoiceCardNo and intChoiceAxisNo, so they are
		' loaded from the first choice before the call and read back after it.
		NextCoiceAxisNo(CARDS_PCI_8164_Status)
		' If the advanced card and axis equal the second choice, they are advanced once more. For
		' example, if axis 1 is at 0, axis 2 is at 1, and a step moves to 1, the second call moves
		' past the collision.
		If intChoiceCardNo2 = intChoiceCardNo And intChoiceAxisNo2 = intChoiceAxisNo Then
			NextCoiceAxisNo(CARDS_PCI_8164_Status)
		End If
		' The result is copied back so the first choice keeps the new card and axis after the
		' shared variables are reused.
		intChoiceCardNo1 = intChoiceCardNo
		intChoiceAxisNo1 = intChoiceAxisNo
		DisplayData()
		para_flag = 0
	End Sub
	Private Sub btnAxis_2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
		para_flag = 1
		' This handler mirrors btnAxis_1_Click with the roles swapped: it advances the second
		' choice and skips over the first.
		intChoiceCardNo = intChoiceCardNo2
		intChoiceAxisNo = intChoiceAxisNo2
		NextCoiceAxisNo(CARDS_PCI_8164_Status)
		' The collision check compares against the first choice, so the two chosen axes stay
		' distinct whenever the second call lands on a free axis.
		If intChoiceCardNo1 = intChoiceCardNo And intChoiceAxisNo1 = intChoiceAxisNo Then
			NextCoiceAxisNo(CARDS_PCI_8164_Status)
		End If
		intChoiceCardNo2 = intChoiceCardNo
		intChoiceAxisNo2 = intChoiceAxisNo
		DisplayData()
		para_flag = 0
	End Sub
	Private Sub Close_Renamed_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Close_Renamed.Click
		' Clearing the flag and IsLoaded marks the default instance as not loaded before the form
		' closes.
		bolXYInterpolation64a = False
		DefInstance.IsLoaded = False
		Me.Close()
	End Sub
	Private Sub cmd_GO_UP_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmd_GO_UP.Click
		' Every input and navigation control is disabled so settings cannot change during the
		' move. cmd_STOP is left enabled, and it is the handler here that turns these controls
		' back on.
		cbo_Operation_Mode.Enabled = False
		cbo_Operation_Mode_1.Enabled = False
		cmd_GO_UP.Enabled = False
		cmd_GO_DOWN.Enabled = False
		GroupBox1.Enabled = False
		GroupBox2.Enabled = False
		GroupBox3.Enabled = False
		GroupBox5.Enabled = False
		Frame1.Enabled = False
		Frame2.Enabled = False
		Frame3.Enabled = False
		Next_Card.Enabled = False
		Save_Config.Enabled = False
		Close_Renamed.Enabled = False
		' The two GO handlers are identical except for stratmove's second argument: 1 here and 0
		' in cmd_GO_DOWN_Click.
		stratmove(0, 1)
	End Sub
	Private Sub cmd_GO_DOWN_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmd_GO_DOWN.Click
		cbo_Operation_Mode.Enabled = False
		cbo_Operation_Mode_1.Enabled = False
		cmd_GO_UP.Enabled = False
		cmd_GO_DOWN.Enabled = False
		GroupBox1.Enabled = False
		GroupBox2.Enabled = False
		GroupBox3.Enabled = False
		GroupBox5.Enabled = False
		Frame1.Enabled = False
		Frame2.Enabled = False
		Frame3.Enabled = False
		Next_Card.Enabled = False
		Save_Config.Enabled = False
		Close_Renamed.Enabled = False
		' Same lockout as cmd_GO_UP_Click, followed by stratmove with 0 as its second argument.
		stratmove(0, 0)
	End Sub
	Private Sub cmd_STOP_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmd_STOP.Click
		' The stop is issued for the first chosen axis only, using that axis's stored deceleration
		' time as the stop argument.
		B_8164_sd_stop(CShort(intChoiceAxisNo1), Single_axis_move_time_dec(intChoiceAxisNo1))
		' Controls are re-enabled right after the stop call returns, not after motion is seen to
		' end.
		cbo_Operation_Mode.Enabled = True
		cbo_Operation_Mode_1.Enabled = True
		cmd_GO_UP.Enabled = True
		cmd_GO_DOWN.Enabled = True
		GroupBox1.Enabled = True
		GroupBox2.Enabled = True
		GroupBox3.Enabled = True
		GroupBox5.Enabled = True
		Frame1.Enabled = True
		Frame2.Enabled = True
		Frame3.Enabled = True
		Next_Card.Enabled = True
		Save_Config.Enabled = True
		Close_Renamed.Enabled = True
	End Sub
End Class
