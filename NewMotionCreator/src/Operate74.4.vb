Option Strict Off
Option Explicit On
Partial Friend Class Operate74
	Inherits System.Windows.Forms.Form

	''' <summary>
	''' WithEvents lets the Handles clauses in this class attach to these nine controls. Each of
	''' them has a right-click help handler further down, and the two grp_SVON_logic buttons also
	''' send the servo-on setting to the card.
	''' </summary>
	Public WithEvents Text5_3 As System.Windows.Forms.TextBox
	Public WithEvents Text5_2 As System.Windows.Forms.TextBox
	Public WithEvents Text5_1 As System.Windows.Forms.TextBox
	Public WithEvents Command_Position As System.Windows.Forms.TextBox
	''' <summary>
	''' These two radio buttons pick servo-on logic 1 or 0 for the axis in intChoiceAxisNo. Their
	''' CheckedChanged handlers store the choice and pass it straight to PCI_8174.B_8174_set_servo.
	''' </summary>
	Public WithEvents grp_SVON_logic_1 As System.Windows.Forms.RadioButton
	Public WithEvents grp_SVON_logic_0 As System.Windows.Forms.RadioButton
	Public WithEvents Check1 As System.Windows.Forms.CheckBox
	Public WithEvents Position1 As System.Windows.Forms.TextBox
	Public WithEvents Position2 As System.Windows.Forms.TextBox

	''' <summary>
	''' Turns the typed delay into the stored value by multiplying by 1000, and shows a stored value
	''' by dividing by 1000. For example, typing "2.5" stores 2500, and a stored 2500 reads back as
	''' "2.5".
	''' </summary>
	Private Sub Move_Delay_TextChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Move_Delay.TextChanged
		' Returns at once until the default instance reports it is loaded, so text changes raised
		' earlier do not reach the per-axis arrays.
		If Not DefInstance.IsLoaded Then Exit Sub
		
		' A runtime error anywhere below, such as an axis index outside the array, ends in the
		' message box. The stored delay keeps its earlier value if the error comes before the
		' assignment.
		On Error GoTo Move_Velocity_Err
		
		' While para_flag is 1, an edit is neither stored nor replaced, so the field can hold text
		' that differs from the stored delay.
		If para_flag = 1 Then Exit Sub
		
		' IsNumeric is False for an empty field, so clearing the field restores the last stored
		' delay rather than storing zero.
		If IsNumeric(Move_Delay.Text) Then
			' CDbl parses with the current culture, so the decimal separator the user types must
			' match that culture. The result goes only into the entry for the axis in
			' intChoiceAxisNo; the entries for other axes are left untouched.
			Single_axis_move_delay(intChoiceAxisNo) = CDbl(Move_Delay.Text) * 1000
		Else
			' Setting Text raises TextChanged again. The restored text is numeric, so the nested
			' call stores it back and the chain stops after one round.
			Move_Delay.Text = CStr(Single_axis_move_delay(intChoiceAxisNo) / 1000)
		End If
		' Without this exit, a successful store would fall through into the error label and show
		' the message box every time.
		Exit Sub
' Any runtime error after the On Error line lands here, whether it comes from parsing or from
' indexing the array, so the message does not say which one failed.
Move_Velocity_Err: 
		MsgBox("Float Number required ")
	End Sub
	
	''' <summary>
	''' Writes only this axis's entry in Single_axis_move_repeat_mode. Switching to another axis
	''' does not change the value kept here.
	''' </summary>
	Private Sub grp_Single_axis_move_repeat_mode_0_CheckedChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles grp_Single_axis_move_repeat_mode_0.CheckedChanged
		If Not DefInstance.IsLoaded Then Exit Sub
		' CheckedChanged fires on both the button being cleared and the one being set. Testing
		' Checked keeps only the newly selected option, so the array gets exactly one write per
		' change.
		If eventSender.Checked Then
			Single_axis_move_repeat_mode(intChoiceAxisNo) = 0
		End If
		
	End Sub
	
	''' <summary>
	''' Mirrors the mode 0 handler and writes 1 to the same array entry, so the last option checked
	''' for an axis decides its repeat mode.
	''' </summary>
	Private Sub grp_Single_axis_move_repeat_mode_1_CheckedChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles grp_Single_axis_move_repeat_mode_1.CheckedChanged
		If Not DefInstance.IsLoaded Then Exit Sub
		If eventSender.Checked Then
			Single_axis_move_repeat_mode(intChoiceAxisNo) = 1
		End If
	End Sub
	
	''' <summary>
	''' Each of the two profile handlers stores its value first and then sets the S_Acceleration and
	''' S_Deceleration fields from that same array entry. Keep both handlers in step when changing
	''' either one.
	''' </summary>
	Private Sub grp_Single_axis_move_profile_0_CheckedChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles grp_Single_axis_move_profile_0.CheckedChanged
		If Not DefInstance.IsLoaded Then Exit Sub
		' Choosing profile 0 stores 0 for this axis and disables the S_Acceleration and
		' S_Deceleration fields.
		If eventSender.Checked Then
			' The store comes before the test, so the enabled state follows the array value just
			' written for this axis.
			Single_axis_move_profile(intChoiceAxisNo) = 0
			If Single_axis_move_profile(intChoiceAxisNo) = 0 Then
				S_Acceleration.Enabled = False
				S_Deceleration.Enabled = False
			Else
				S_Acceleration.Enabled = True
				S_Deceleration.Enabled = True
			End If
		End If
	End Sub
	
	''' <summary>
	''' Selecting profile 1 after profile 0 turns the S fields back on, which makes their
	''' right-click help reachable again.
	''' </summary>
	Private Sub grp_Single_axis_move_profile_1_CheckedChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles grp_Single_axis_move_profile_1.CheckedChanged
		If Not DefInstance.IsLoaded Then Exit Sub
		' Choosing profile 1 stores 1 for this axis and enables the S_Acceleration and
		' S_Deceleration fields again.
		If eventSender.Checked Then
			Single_axis_move_profile(intChoiceAxisNo) = 1
			If Single_axis_move_profile(intChoiceAxisNo) = 0 Then
				S_Acceleration.Enabled = False
				S_Deceleration.Enabled = False
			Else
				S_Acceleration.Enabled = True
				S_Deceleration.Enabled = True
			End If
		End If
	End Sub
	
	''' <summary>
	''' The hardware call sits inside the Checked test. When the selection moves from 1 to 0, the
	''' card gets one call, for the newly checked button, not two.
	''' </summary>
	Private Sub grp_SVON_logic_0_CheckedChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles grp_SVON_logic_0.CheckedChanged
		If Not DefInstance.IsLoaded Then Exit Sub
		' Unlike the profile and repeat settings, which are only stored here, the servo-on logic
		' is sent to the card as soon as it is chosen. The value sent is the one just stored for
		' this axis.
		If eventSender.Checked Then
			SVON_logic(intChoiceAxisNo) = 0
			' The card gets the axis index and the value just stored, so the array entry and the
			' card setting match after this call.
			PCI_8174.B_8174_set_servo(intChoiceAxisNo, SVON_logic(intChoiceAxisNo))
		End If
	End Sub
	
	''' <summary>
	''' Mirrors the logic 0 handler; the last option chosen is both the stored value and the one
	''' last sent to the card for that axis.
	''' </summary>
	Private Sub grp_SVON_logic_1_CheckedChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles grp_SVON_logic_1.CheckedChanged
		If Not DefInstance.IsLoaded Then Exit Sub
		' The card is updated at once with logic 1 for the axis in intChoiceAxisNo, so changing
		' that index first sends the setting to a different axis.
		If eventSender.Checked Then
			SVON_logic(intChoiceAxisNo) = 1
			PCI_8174.B_8174_set_servo(intChoiceAxisNo, SVON_logic(intChoiceAxisNo))
		End If
	End Sub
	
	''' <summary>
	''' Every help handler from here on has the same shape: load guard, right-button test, then
	''' frmhelp_txt with a fixed key. A new control added to the form needs its own handler of this
	''' shape before right-click help works on it.
	''' </summary>
	Private Sub Command_Position_MouseDown(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.MouseEventArgs) Handles Command_Position.MouseDown
		If Not DefInstance.IsLoaded Then Exit Sub
		
		' Only the right button opens help; left clicks go on to the control's normal behaviour.
		If eventArgs.Button = System.Windows.Forms.MouseButtons.Right Then
			' The help key is a string literal equal to the control's name. Renaming the control
			' leaves this key unchanged, so the two have to be kept matched by hand.
			frmhelp_txt("Command_Position") '設定一般檔案使用說明功能
		End If
	End Sub
	
	''' <summary>
	''' Keyed "Text5_1". Like the other five-series fields, it uses its own key, so each of the
	''' three fields can have separate help text.
	''' </summary>
	Private Sub Text5_1_MouseDown(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.MouseEventArgs) Handles Text5_1.MouseDown
		If Not DefInstance.IsLoaded Then Exit Sub
		
		If eventArgs.Button = System.Windows.Forms.MouseButtons.Right Then
			frmhelp_txt("Text5_1") '設定一般檔案使用說明功能
		End If
	End Sub
	
	''' <summary>
	''' Same pattern for the second field of the Text5 group; the key differs from its neighbours
	''' only in the final digit.
	''' </summary>
	Private Sub Text5_2_MouseDown(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.MouseEventArgs) Handles Text5_2.MouseDown
		If Not DefInstance.IsLoaded Then Exit Sub
		
		If eventArgs.Button = System.Windows.Forms.MouseButtons.Right Then
			frmhelp_txt("Text5_2") '設定一般檔案使用說明功能
		End If
	End Sub
	
	''' <summary>
	''' Same pattern for the third field of the Text5 group.
	''' </summary>
	Private Sub Text5_3_MouseDown(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.MouseEventArgs) Handles Text5_3.MouseDown
		If Not DefInstance.IsLoaded Then Exit Sub
		
		If eventArgs.Button = System.Windows.Forms.MouseButtons.Right Then
			frmhelp_txt("Text5_3") '設定一般檔案使用說明功能
		End If
	End Sub
	
	''' <summary>
	''' Text6 only has a help handler here; nothing in this class reads or writes its text.
	''' </summary>
	Private Sub Text6_MouseDown(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.MouseEventArgs) Handles Text6.MouseDown
		If Not DefInstance.IsLoaded Then Exit Sub
		
		If eventArgs.Button = System.Windows.Forms.MouseButtons.Right Then
			frmhelp_txt("Text6") '設定一般檔案使用說明功能
		End If
	End Sub
	
	''' <summary>
	''' A right click on a button does not raise Click, so asking for help on Set_Position_Bn does
	''' not also run its action.
	''' </summary>
	Private Sub Set_Position_Bn_MouseDown(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.MouseEventArgs) Handles Set_Position_Bn.MouseDown
		If Not DefInstance.IsLoaded Then Exit Sub
		
		If eventArgs.Button = System.Windows.Forms.MouseButtons.Right Then
			frmhelp_txt("Set_Position_Bn") '設定一般檔案使用說明功能
		End If
	End Sub
	
	Private Sub Text7_MouseDown(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.MouseEventArgs) Handles Text7.MouseDown
		If Not DefInstance.IsLoaded Then Exit Sub
		
		If eventArgs.Button = System.Windows.Forms.MouseButtons.Right Then
			frmhelp_txt("Text7") '設定一般檔案使用說明功能
		End If
	End Sub
	
	Private Sub Text3_2_MouseDown(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.MouseEventArgs)
		If Not DefInstance.IsLoaded Then Exit Sub
		
		If eventArgs.Button = System.Windows.Forms.MouseButtons.Right Then
			frmhelp_txt("Text3_2") '設定一般檔案使用說明功能
		End If
	End Sub
	
	Private Sub Text3_1_MouseDown(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.MouseEventArgs)
		If Not DefInstance.IsLoaded Then Exit Sub
		
		If eventArgs.Button = System.Windows.Forms.MouseButtons.Right Then
			frmhelp_txt("Text3_1") '設定一般檔案使用說明功能
		End If
	End Sub
	
	Private Sub Text3_0_MouseDown(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.MouseEventArgs)
		If Not DefInstance.IsLoaded Then Exit Sub
		
		If eventArgs.Button = System.Windows.Forms.MouseButtons.Right Then
			frmhelp_txt("Text3_0") '設定一般檔案使用說明功能
		End If
	End Sub
	
	Private Sub CMDClearINT_MouseDown(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.MouseEventArgs)
		If Not DefInstance.IsLoaded Then Exit Sub
		
		If eventArgs.Button = System.Windows.Forms.MouseButtons.Right Then
			frmhelp_txt("CMDClearINT") '設定一般檔案使用說明功能
		End If
	End Sub
	
	''' <summary>
	''' Show_Vel and CMD_Show_Vel each get their own help key, so the display and its command can be
	''' explained separately.
	''' </summary>
	Private Sub Show_Vel_MouseDown(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.MouseEventArgs) Handles Show_Vel.MouseDown
		If Not DefInstance.IsLoaded Then Exit Sub
		
		If eventArgs.Button = System.Windows.Forms.MouseButtons.Right Then
			frmhelp_txt("Show_Vel") '設定一般檔案使用說明功能
		End If
	End Sub
	
	Private Sub CMD_Show_Vel_MouseDown(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.MouseEventArgs) Handles CMD_Show_Vel.MouseDown
		If Not DefInstance.IsLoaded Then Exit Sub
		
		If eventArgs.Button = System.Windows.Forms.MouseButtons.Right Then
			frmhelp_txt("CMD_Show_Vel") '設定一般檔案使用說明功能
		End If
	End Sub
	
	''' <summary>
	''' A right click does not select a radio button, so opening help here leaves the servo logic
	''' unchanged and sends nothing to the card.
	''' </summary>
	Private Sub grp_SVON_logic_0_MouseDown(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.MouseEventArgs) Handles grp_SVON_logic_0.MouseDown
		If Not DefInstance.IsLoaded Then Exit Sub
		
		If eventArgs.Button = System.Windows.Forms.MouseButtons.Right Then
			frmhelp_txt("grp_SVON_logic_0") '設定一般檔案使用說明功能
		End If
	End Sub
	
	''' <summary>
	''' As with option 0, asking for help does not change SVON_logic or call B_8174_set_servo.
	''' </summary>
	Private Sub grp_SVON_logic_1_MouseDown(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.MouseEventArgs) Handles grp_SVON_logic_1.MouseDown
		If Not DefInstance.IsLoaded Then Exit Sub
		
		If eventArgs.Button = System.Windows.Forms.MouseButtons.Right Then
			frmhelp_txt("grp_SVON_logic_1") '設定一般檔案使用說明功能
		End If
	End Sub
	
	Private Sub CMD_P_change_MouseDown(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.MouseEventArgs)
		If Not DefInstance.IsLoaded Then Exit Sub
		
		If eventArgs.Button = System.Windows.Forms.MouseButtons.Right Then
			frmhelp_txt("CMD_P_change") '設定一般檔案使用說明功能
		End If
	End Sub
	
	Private Sub CMD_V_Change_MouseDown(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.MouseEventArgs)
		If Not DefInstance.IsLoaded Then Exit Sub
		
		If eventArgs.Button = System.Windows.Forms.MouseButtons.Right Then
			frmhelp_txt("CMD_V_Change") '設定一般檔案使用說明功能
		End If
	End Sub
	
	Private Sub DBoolean3_MouseDownEvent(ByVal eventSender As System.Object, ByVal eventArgs As AxBelbeLia._DDBooleanEvents_MouseDownEvent) Handles DBoolean3.MouseDownEvent
		If Not DefInstance.IsLoaded Then Exit Sub
		
		' This ActiveX event passes the button as a plain number rather than a MouseButtons value.
		' The value 2 is the legacy right-button code, so this matches the right-click
		' test in the other handlers.
		If eventArgs.button = 2 Then
			frmhelp_txt("DBoolean3") '設定一般檔案使用說明功能
		End If
	End Sub
	
	''' <summary>
	''' A label cannot take focus but still raises MouseDown, so right-click help works on captions
	''' as well as on input fields.
	''' </summary>
	Private Sub Label15_MouseDown(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.MouseEventArgs) Handles Label15.MouseDown
		If Not DefInstance.IsLoaded Then Exit Sub
		
		If eventArgs.Button = System.Windows.Forms.MouseButtons.Right Then
			frmhelp_txt("Label15") '設定一般檔案使用說明功能
		End If
	End Sub
	
	''' <summary>
	''' Same label pattern, keyed "Label16".
	''' </summary>
	Private Sub Label16_MouseDown(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.MouseEventArgs) Handles Label16.MouseDown
		If Not DefInstance.IsLoaded Then Exit Sub
		
		If eventArgs.Button = System.Windows.Forms.MouseButtons.Right Then
			frmhelp_txt("Label16") '設定一般檔案使用說明功能
		End If
	End Sub
	
	''' <summary>
	''' Same label pattern, keyed "Label20".
	''' </summary>
	Private Sub Label20_MouseDown(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.MouseEventArgs) Handles Label20.MouseDown
		If Not DefInstance.IsLoaded Then Exit Sub
		
		If eventArgs.Button = System.Windows.Forms.MouseButtons.Right Then
			frmhelp_txt("Label20") '設定一般檔案使用說明功能
		End If
	End Sub
	
	''' <summary>
	''' Same label pattern, keyed "Label21".
	''' </summary>
	Private Sub Label21_MouseDown(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.MouseEventArgs) Handles Label21.MouseDown
		If Not DefInstance.IsLoaded Then Exit Sub
		
		If eventArgs.Button = System.Windows.Forms.MouseButtons.Right Then
			frmhelp_txt("Label21") '設定一般檔案使用說明功能
		End If
	End Sub
	
	''' <summary>
	''' The key keeps the leading underscore of the control name, so the help entry must use the
	''' same spelling.
	''' </summary>
	Private Sub _Label2_0_MouseDown(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.MouseEventArgs) Handles _Label2_0.MouseDown
		If Not DefInstance.IsLoaded Then Exit Sub
		
		If eventArgs.Button = System.Windows.Forms.MouseButtons.Right Then
			frmhelp_txt("_Label2_0") '設定一般檔案使用說明功能
		End If
	End Sub
	
	''' <summary>
	''' Position1 and Position2 have separate keys, so the two position fields can carry different
	''' help text.
	''' </summary>
	Private Sub Position1_MouseDown(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.MouseEventArgs) Handles Position1.MouseDown
		If Not DefInstance.IsLoaded Then Exit Sub
		
		If eventArgs.Button = System.Windows.Forms.MouseButtons.Right Then
			frmhelp_txt("Position1") '設定一般檔案使用說明功能
		End If
	End Sub
	
	Private Sub Position2_MouseDown(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.MouseEventArgs) Handles Position2.MouseDown
		If Not DefInstance.IsLoaded Then Exit Sub
		
		If eventArgs.Button = System.Windows.Forms.MouseButtons.Right Then
			frmhelp_txt("Position2") '設定一般檔案使用說明功能
		End If
	End Sub
	
	''' <summary>
	''' Distance only has a help handler here; its value is not read or stored by anything in this
	''' class.
	''' </summary>
	Private Sub Distance_MouseDown(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.MouseEventArgs) Handles Distance.MouseDown
		If Not DefInstance.IsLoaded Then Exit Sub
		
		If eventArgs.Button = System.Windows.Forms.MouseButtons.Right Then
			frmhelp_txt("Distance") '設定一般檔案使用說明功能
		End If
	End Sub
	
	''' <summary>
	''' A right click does not check the radio button, so help on the repeat options leaves
	''' Single_axis_move_repeat_mode as it was.
	''' </summary>
	Private Sub grp_Single_axis_move_repeat_mode_0_MouseDown(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.MouseEventArgs) Handles grp_Single_axis_move_repeat_mode_0.MouseDown
		If Not DefInstance.IsLoaded Then Exit Sub
		
		If eventArgs.Button = System.Windows.Forms.MouseButtons.Right Then
			frmhelp_txt("grp_Single_axis_move_repeat_mode_0") '設定一般檔案使用說明功能
		End If
	End Sub
	
	''' <summary>
	''' Same as option 0; help on option 1 does not raise CheckedChanged.
	''' </summary>
	Private Sub grp_Single_axis_move_repeat_mode_1_MouseDown(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.MouseEventArgs) Handles grp_Single_axis_move_repeat_mode_1.MouseDown
		If Not DefInstance.IsLoaded Then Exit Sub
		
		If eventArgs.Button = System.Windows.Forms.MouseButtons.Right Then
			frmhelp_txt("grp_Single_axis_move_repeat_mode_1") '設定一般檔案使用說明功能
		End If
	End Sub
	
	''' <summary>
	''' A right click does not toggle a check box, so asking for help on Check1 keeps its state.
	''' </summary>
	Private Sub Check1_MouseDown(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.MouseEventArgs) Handles Check1.MouseDown
		If Not DefInstance.IsLoaded Then Exit Sub
		
		If eventArgs.Button = System.Windows.Forms.MouseButtons.Right Then
			frmhelp_txt("Check1") '設定一般檔案使用說明功能
		End If
	End Sub
	
	''' <summary>
	''' Right-clicking the profile option does not select it, so the S fields keep their enabled
	''' state while help is shown.
	''' </summary>
	Private Sub grp_Single_axis_move_profile_0_MouseDown(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.MouseEventArgs) Handles grp_Single_axis_move_profile_0.MouseDown
		If Not DefInstance.IsLoaded Then Exit Sub
		
		If eventArgs.Button = System.Windows.Forms.MouseButtons.Right Then
			frmhelp_txt("grp_Single_axis_move_profile_0") '設定一般檔案使用說明功能
		End If
	End Sub
	
	''' <summary>
	''' Same as the profile 0 help; only a left click runs the profile handler above.
	''' </summary>
	Private Sub grp_Single_axis_move_profile_1_MouseDown(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.MouseEventArgs) Handles grp_Single_axis_move_profile_1.MouseDown
		If Not DefInstance.IsLoaded Then Exit Sub
		
		If eventArgs.Button = System.Windows.Forms.MouseButtons.Right Then
			frmhelp_txt("grp_Single_axis_move_profile_1") '設定一般檔案使用說明功能
		End If
	End Sub
	
	''' <summary>
	''' Start_Velocity only has a help handler here; this class does not store its value.
	''' </summary>
	Private Sub Start_Velocity_MouseDown(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.MouseEventArgs) Handles Start_Velocity.MouseDown
		If Not DefInstance.IsLoaded Then Exit Sub
		
		If eventArgs.Button = System.Windows.Forms.MouseButtons.Right Then
			frmhelp_txt("Start_Velocity") '設定一般檔案使用說明功能
		End If
	End Sub
	
	''' <summary>
	''' Same pattern for Maximum_Velocity, which has no store or validation handler here.
	''' </summary>
	Private Sub Maximum_Velocity_MouseDown(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.MouseEventArgs) Handles Maximum_Velocity.MouseDown
		If Not DefInstance.IsLoaded Then Exit Sub
		
		If eventArgs.Button = System.Windows.Forms.MouseButtons.Right Then
			frmhelp_txt("Maximum_Velocity") '設定一般檔案使用說明功能
		End If
	End Sub
	
	''' <summary>
	''' T_Acceleration stays enabled whichever profile is chosen, so its help is always reachable.
	''' </summary>
	Private Sub T_Acceleration_MouseDown(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.MouseEventArgs) Handles T_Acceleration.MouseDown
		If Not DefInstance.IsLoaded Then Exit Sub
		
		If eventArgs.Button = System.Windows.Forms.MouseButtons.Right Then
			frmhelp_txt("T_Acceleration") '設定一般檔案使用說明功能
		End If
	End Sub
	
	''' <summary>
	''' Disabled controls raise no mouse events. While profile 0 is selected, this field is disabled
	''' by the profile handler, so its help cannot be opened until profile 1 is chosen.
	''' </summary>
	Private Sub S_Acceleration_MouseDown(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.MouseEventArgs) Handles S_Acceleration.MouseDown
		If Not DefInstance.IsLoaded Then Exit Sub
		
		If eventArgs.Button = System.Windows.Forms.MouseButtons.Right Then
			frmhelp_txt("S_Acceleration") '設定一般檔案使用說明功能
		End If
	End Sub
	
	''' <summary>
	''' T_Deceleration, like T_Acceleration, is never disabled here, so its help is always
	''' reachable.
	''' </summary>
	Private Sub T_Deceleration_MouseDown(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.MouseEventArgs) Handles T_Deceleration.MouseDown
		If Not DefInstance.IsLoaded Then Exit Sub
		
		If eventArgs.Button = System.Windows.Forms.MouseButtons.Right Then
			frmhelp_txt("T_Deceleration") '設定一般檔案使用說明功能
		End If
	End Sub
	
	''' <summary>
	''' Subject to the same rule as S_Acceleration: no help while profile 0 keeps this field
	''' disabled.
	''' </summary>
	Private Sub S_Deceleration_MouseDown(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.MouseEventArgs) Handles S_Deceleration.MouseDown
		If Not DefInstance.IsLoaded Then Exit Sub
		
		If eventArgs.Button = System.Windows.Forms.MouseButtons.Right Then
			frmhelp_txt("S_Deceleration") '設定一般檔案使用說明功能
		End If
	End Sub
	
	''' <summary>
	''' A mouse press does not change the text, so right-click help never triggers
	''' Move_Delay_TextChanged or alters the stored delay.
	''' </summary>
	Private Sub Move_Delay_MouseDown(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.MouseEventArgs) Handles Move_Delay.MouseDown
		If Not DefInstance.IsLoaded Then Exit Sub
		
		If eventArgs.Button = System.Windows.Forms.MouseButtons.Right Then
			frmhelp_txt("Move_Delay") '設定一般檔案使用說明功能
		End If
	End Sub
	
	Private Sub grp_Fix_speed_flag_1_MouseDown(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.MouseEventArgs)
		If Not DefInstance.IsLoaded Then Exit Sub
		
		If eventArgs.Button = System.Windows.Forms.MouseButtons.Right Then
			frmhelp_txt("grp_Fix_speed_flag_1") '設定一般檔案使用說明功能
		End If
	End Sub
	
	Private Sub Text4_MouseDown(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.MouseEventArgs)
		If Not DefInstance.IsLoaded Then Exit Sub
		
		If eventArgs.Button = System.Windows.Forms.MouseButtons.Right Then
			frmhelp_txt("Text4") '設定一般檔案使用說明功能
		End If
	End Sub
	
	Private Sub grp_Fix_speed_flag_0_MouseDown(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.MouseEventArgs)
		If Not DefInstance.IsLoaded Then Exit Sub
		
		If eventArgs.Button = System.Windows.Forms.MouseButtons.Right Then
			frmhelp_txt("grp_Fix_speed_flag_0") '設定一般檔案使用說明功能
		End If
	End Sub
	
	''' <summary>
	''' A right click on Next_Card raises no Click, so help opens without moving to another card.
	''' </summary>
	Private Sub Next_Card_MouseDown(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.MouseEventArgs) Handles Next_Card.MouseDown
		If Not DefInstance.IsLoaded Then Exit Sub
		
		If eventArgs.Button = System.Windows.Forms.MouseButtons.Right Then
			frmhelp_txt("Next_Card") '設定一般檔案使用說明功能
		End If
	End Sub
	
	''' <summary>
	''' Likewise, help on Next_Axis opens without changing intChoiceAxisNo, so the per-axis handlers
	''' above keep writing to the same axis.
	''' </summary>
	Private Sub Next_Axis_MouseDown(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.MouseEventArgs) Handles Next_Axis.MouseDown
		If Not DefInstance.IsLoaded Then Exit Sub
		
		If eventArgs.Button = System.Windows.Forms.MouseButtons.Right Then
			frmhelp_txt("Next_Axis") '設定一般檔案使用說明功能
		End If
	End Sub
End Class
