Option Strict Off
Option Explicit On

Partial Friend Class Operate58
	Inherits System.Windows.Forms.Form
    ''' <summary>
    ''' Declared WithEvents so the Handles clauses in this form can attach to these controls. Public
    ''' lets other code reach them through the form instance.
    ''' </summary>
    Public WithEvents CMD_Show_Vel As System.Windows.Forms.Button
    Public WithEvents Set_Position_Bn As System.Windows.Forms.Button
    Public WithEvents Check1 As System.Windows.Forms.CheckBox
    Public WithEvents _Label2_0 As System.Windows.Forms.Label
    Public WithEvents Label21 As System.Windows.Forms.Label
    Public WithEvents Label20 As System.Windows.Forms.Label
    Public WithEvents Label16 As System.Windows.Forms.Label
    Public WithEvents Label15 As System.Windows.Forms.Label
    Public WithEvents T_Deceleration As System.Windows.Forms.TextBox
    Public WithEvents T_Acceleration As System.Windows.Forms.TextBox
    Public WithEvents Maximum_Velocity As System.Windows.Forms.TextBox
    Public WithEvents Position1 As System.Windows.Forms.TextBox
    Public WithEvents Position2 As System.Windows.Forms.TextBox

    ''' <summary>
    ''' Runs on every change of the text, so each keystroke stores a new delay for the axis chosen
    ''' by intChoiceAxisNo. Typing "1.25" stores 1000 after the "1", then 1200 and 1250 as the later
    ''' digits arrive. Switching axes changes which array slot the next edit writes.
    ''' </summary>
    Private Sub Move_Delay_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Move_Delay.TextChanged
        ' Every handler in this form returns at once unless DefInstance.IsLoaded is True, so
        ' none of them changes a setting or opens help while it is False.
        If DefInstance.IsLoaded = False Then Exit Sub

        ' While para_flag is 1 the box is being filled from the stored arrays, so edits are not
        ' written back and the value being loaded is not overwritten.
        If para_flag = 1 Then Exit Sub

        ' Any run-time error below, such as a conversion that IsNumeric let through or an axis
        ' index outside the array, ends in the message below instead of an unhandled exception.
        On Error GoTo e
        ' IsNumeric is checked before CType, so most non-numeric text takes the restore branch
        ' rather than the error label. An empty box is not numeric, so clearing it puts the stored
        ' value back at once: with 1500 stored, the box shows "1.5" again.
        If IsNumeric(Move_Delay.Text) Then
            ' The box holds seconds and the stored value is in thousandths of them, so "0.5" is
            ' kept as 500 and "2" as 2000.
            Single_axis_move_delay(intChoiceAxisNo) = (CType(Move_Delay.Text, Double)) * 1000
        Else
            ' Text that IsNumeric rejects is put back to the last stored value shown in seconds,
            ' so 500 reappears as "0.5". This assignment raises TextChanged again, but the
            ' restored text is numeric and stores the same value.
            Move_Delay.Text = CType(Single_axis_move_delay(intChoiceAxisNo) / 1000, String)

        End If
        ' Exit Sub keeps the normal path from falling into the label below, which would otherwise
        ' show the message after every successful change.
        Exit Sub
' The label shares its name with the EventArgs parameter. Labels are looked up separately from
' variables, so On Error GoTo e jumps here and does not use the argument.
e:
        ' After the message the handler simply ends. The stored delay keeps whatever it held
        ' before the failing line, and the box keeps the text that raised the error, so the user
        ' sees the bad entry.
        MsgBox("Float Number required")

    End Sub

    ''' <summary>
    ''' This pair of radio buttons maps straight to the stored repeat mode for the current axis:
    ''' button 0 stores 0 and button 1 stores 1. Unlike the servo-logic pair, nothing is sent to the
    ''' card here. The value stays in Single_axis_move_repeat_mode until other code reads it. There
    ''' is no para_flag check, so setting Checked from code while the form is loaded also writes the
    ''' array. Setting it from the stored value writes that same value back.
    ''' </summary>
    Private Sub grp_Single_axis_move_repeat_mode_0_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles grp_Single_axis_move_repeat_mode_0.CheckedChanged
        If DefInstance.IsLoaded = False Then Exit Sub

        ' sender is typed Object, so .Checked is late-bound and compiles only because Option
        ' Strict is Off.
        If sender.Checked Then
            ' intChoiceAxisNo is read at the moment of the click, so the mode lands on whichever
            ' axis is selected then, not the axis shown when the form opened.
            Single_axis_move_repeat_mode(intChoiceAxisNo) = 0
        End If

    End Sub
    ''' <summary>
    ''' Counterpart of the handler above for value 1. The two handlers differ only in the constant
    ''' stored.
    ''' </summary>
    Private Sub grp_Single_axis_move_repeat_mode_1_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles grp_Single_axis_move_repeat_mode_1.CheckedChanged
        If DefInstance.IsLoaded = False Then Exit Sub

        If sender.Checked Then
            ' Only the newly checked button of the pair writes the repeat mode, so each change
            ' stores one value.
            Single_axis_move_repeat_mode(intChoiceAxisNo) = 1
        End If

    End Sub

	''' <summary>
	''' Stores profile 0 for the current axis and updates the S_Acceleration and S_Deceleration
	''' boxes to match. The other acceleration and deceleration boxes are not touched by either
	''' profile handler.
	''' </summary>
	Private Sub grp_Single_axis_move_profile_0_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles grp_Single_axis_move_profile_0.CheckedChanged
        If DefInstance.IsLoaded = False Then Exit Sub

        ' Profile 0 disables S_Acceleration and S_Deceleration; profile 1 enables them again. The
        ' boxes keep their text while disabled.
        If sender.Checked Then
			' The profile is written to the array first, and the Enabled state below is then
			' derived from the stored value rather than from the button. The boxes therefore
			' follow whatever the array holds for this axis after the write.
			Single_axis_move_profile(intChoiceAxisNo) = 0


			' Both Enabled properties are set together in each branch, so the two S boxes are
			' always either both on or both off after this handler.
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
	''' Stores profile 1 for the current axis, then derives the S box state from the array in the
	''' same way as the profile 0 handler.
	''' </summary>
	Private Sub grp_Single_axis_move_profile_1_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles grp_Single_axis_move_profile_1.CheckedChanged
        If DefInstance.IsLoaded = False Then Exit Sub

        ' Choosing profile 1 enables S_Acceleration and S_Deceleration again.
        If sender.Checked Then
			' As in the profile 0 handler, the array write comes before the test, so the branch
			' below reads the value just stored.
			Single_axis_move_profile(intChoiceAxisNo) = 1

			' Same test as in the profile 0 handler. Keeping both handlers identical here means
			' the box state depends only on the array value, whichever button raised the event.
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
	''' Stores the servo-logic value 0 for the axis in intChoiceAxisNo and passes that same number
	''' to PCI_8158.B_8158_set_servo. The axis index is used both as the array index and as the axis
	''' argument to the card. Any change to how axes are numbered therefore affects both the stored
	''' setting and the hardware call.
	''' </summary>
	Private Sub grp_SVON_logic_0_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles grp_SVON_logic_0.CheckedChanged
        If DefInstance.IsLoaded = False Then Exit Sub

        ' CheckedChanged fires on both buttons of the pair when the choice moves. Only the button
        ' that became checked acts, so the card gets one call per change, not two.
        If sender.Checked Then
            SVON_logic(intChoiceAxisNo) = 0
            ' The servo logic goes to the card as soon as the button is checked, not when the
            ' settings are saved. The array is written first, so the stored value always matches
            ' the one just sent for this axis.
            PCI_8158.B_8158_set_servo(intChoiceAxisNo, SVON_logic(intChoiceAxisNo))

        End If

	End Sub
    ''' <summary>
    ''' Counterpart of the handler above for servo-logic value 1. It sends the new value to the card
    ''' immediately as well.
    ''' </summary>
    Private Sub grp_SVON_logic_1_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles grp_SVON_logic_1.CheckedChanged
        If DefInstance.IsLoaded = False Then Exit Sub

        If sender.Checked Then
            ' Same as the handler for value 0: the new value is stored, then sent to the card for
            ' the current axis.
            SVON_logic(intChoiceAxisNo) = 1
            ' This call must stay after the assignment above, because its second argument is read
            ' back from the array rather than given as a literal.
            PCI_8158.B_8158_set_servo(intChoiceAxisNo, SVON_logic(intChoiceAxisNo))
        End If

    End Sub
	
    ''' <summary>
    ''' Like every help handler in this form, this acts on the press of the button rather than the
    ''' release. Each one passes its own control name as the key, so each control gets a separate
    ''' help entry.
    ''' </summary>
    Private Sub Command_Position_MouseDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Command_Position.MouseDown
        If DefInstance.IsLoaded = False Then Exit Sub

        ' Only the right button opens help, so left clicks still reach the field for normal
        ' editing.
        If e.Button = System.Windows.Forms.MouseButtons.Right Then
            ' The help key is the control's name written as a literal, so renaming the control
            ' leaves this key unchanged unless the string is changed too.
            frmhelp_txt("Command_Position")
        End If
	End Sub
	
    ''' <summary>
    ''' Text5_1, Text5_2 and Text5_3 each pass their own name, so three separate help entries are
    ''' looked up for the three boxes.
    ''' </summary>
    Private Sub Text5_1_MouseDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Text5_1.MouseDown
        If DefInstance.IsLoaded = False Then Exit Sub

        If e.Button = System.Windows.Forms.MouseButtons.Right Then
            frmhelp_txt("Text5_1")
        End If
	End Sub
	
    Private Sub Text5_2_MouseDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Text5_2.MouseDown
        If DefInstance.IsLoaded = False Then Exit Sub

        If e.Button = System.Windows.Forms.MouseButtons.Right Then
            frmhelp_txt("Text5_2")
        End If
	End Sub
	
    Private Sub Text5_3_MouseDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Text5_3.MouseDown
        If DefInstance.IsLoaded = False Then Exit Sub

        If e.Button = System.Windows.Forms.MouseButtons.Right Then
            frmhelp_txt("Text5_3")
        End If
	End Sub
	
	''' <summary>
	''' Same pattern as the other text-box help handlers: a right press opens help under the key
	''' "Text6", and other presses are ignored.
	''' </summary>
	Private Sub Text6_MouseDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Text6.MouseDown
        If DefInstance.IsLoaded = False Then Exit Sub

        If e.Button = System.Windows.Forms.MouseButtons.Right Then
            frmhelp_txt("Text6")
        End If
	End Sub
	
    ''' <summary>
    ''' The right-button test leaves left presses to the button's normal handling, so setting the
    ''' position still works as usual.
    ''' </summary>
    Private Sub Set_Position_Bn_MouseDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Set_Position_Bn.MouseDown
        If DefInstance.IsLoaded = False Then Exit Sub

        If e.Button = System.Windows.Forms.MouseButtons.Right Then
            frmhelp_txt("Set_Position_Bn")
        End If
	End Sub
	
	''' <summary>
	''' Right press opens help under "Text7". This handler has no other effect.
	''' </summary>
	Private Sub Text7_MouseDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Text7.MouseDown
        If DefInstance.IsLoaded = False Then Exit Sub

        If e.Button = System.Windows.Forms.MouseButtons.Right Then
            frmhelp_txt("Text7")
        End If
	End Sub
	
	Private Sub Text3_2_MouseDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs)
        If DefInstance.IsLoaded = False Then Exit Sub

        If e.Button = System.Windows.Forms.MouseButtons.Right Then
            frmhelp_txt("Text3_2")
        End If
	End Sub
	
	Private Sub Text3_1_MouseDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs)
        If DefInstance.IsLoaded = False Then Exit Sub

        If e.Button = System.Windows.Forms.MouseButtons.Right Then
            frmhelp_txt("Text3_1")
        End If
	End Sub
	
	Private Sub Text3_0_MouseDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs)
        If DefInstance.IsLoaded = False Then Exit Sub

        If e.Button = System.Windows.Forms.MouseButtons.Right Then
            frmhelp_txt("Text3_0")
        End If
	End Sub
	
	Private Sub CMDClearINT_MouseDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs)
        If DefInstance.IsLoaded = False Then Exit Sub

        If e.Button = System.Windows.Forms.MouseButtons.Right Then
            frmhelp_txt("CMDClearINT")
        End If
	End Sub
	
    ''' <summary>
    ''' Show_Vel and CMD_Show_Vel are separate controls with separate keys, so each can open its own
    ''' help text.
    ''' </summary>
    Private Sub Show_Vel_MouseDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Show_Vel.MouseDown
        If DefInstance.IsLoaded = False Then Exit Sub

        If e.Button = System.Windows.Forms.MouseButtons.Right Then
            frmhelp_txt("Show_Vel")
        End If
	End Sub
	
    ''' <summary>
    ''' Opens help for the CMD_Show_Vel button declared at the top of the class. Left presses go on
    ''' to the button's normal handling.
    ''' </summary>
    Private Sub CMD_Show_Vel_MouseDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles CMD_Show_Vel.MouseDown
        If DefInstance.IsLoaded = False Then Exit Sub

        If e.Button = System.Windows.Forms.MouseButtons.Right Then
            frmhelp_txt("CMD_Show_Vel")
        End If
	End Sub
	
    ''' <summary>
    ''' Right-clicking a servo-logic button only opens help. The card call is made only from
    ''' CheckedChanged, so this handler never sends anything to the card.
    ''' </summary>
    Private Sub grp_SVON_logic_0_MouseDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles grp_SVON_logic_0.MouseDown
        If DefInstance.IsLoaded = False Then Exit Sub

        If e.Button = System.Windows.Forms.MouseButtons.Right Then
            frmhelp_txt("grp_SVON_logic_0")
        End If
	End Sub
	
    ''' <summary>
    ''' Same as the handler for the value 0 button, with its own help key.
    ''' </summary>
    Private Sub grp_SVON_logic_1_MouseDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles grp_SVON_logic_1.MouseDown
        If DefInstance.IsLoaded = False Then Exit Sub

        If e.Button = System.Windows.Forms.MouseButtons.Right Then
            frmhelp_txt("grp_SVON_logic_1")
        End If
	End Sub
	
	Private Sub CMD_P_change_MouseDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs)
        If DefInstance.IsLoaded = False Then Exit Sub

        If e.Button = System.Windows.Forms.MouseButtons.Right Then
            frmhelp_txt("CMD_P_change")
        End If
	End Sub
	
	Private Sub CMD_V_Change_MouseDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs)
        If DefInstance.IsLoaded = False Then Exit Sub

        If e.Button = System.Windows.Forms.MouseButtons.Right Then
            frmhelp_txt("CMD_V_Change")
        End If
	End Sub
	
    ''' <summary>
    ''' The event arrives through the ActiveX wrapper's MouseDownEvent rather than the usual
    ''' MouseDown, so its argument type comes from that wrapper instead of System.Windows.Forms.
    ''' </summary>
    Private Sub DBoolean3_MouseDownEvent(ByVal sender As System.Object, ByVal e As AxBelbeLia._DDBooleanEvents_MouseDownEvent) Handles DBoolean3.MouseDownEvent
        If DefInstance.IsLoaded = False Then Exit Sub

        ' The ActiveX control reports the button as a plain number; 2 is its right button, so
        ' this matches a right click like the other help handlers.
        If e.button = 2 Then
            frmhelp_txt("DBoolean3")
        End If
	End Sub
	
    ''' <summary>
    ''' Labels have their own help keys, separate from the text boxes, so right-clicking a caption
    ''' looks up that label's own entry.
    ''' </summary>
    Private Sub Label15_MouseDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Label15.MouseDown
        If DefInstance.IsLoaded = False Then Exit Sub

        If e.Button = System.Windows.Forms.MouseButtons.Right Then
            frmhelp_txt("Label15")
        End If
	End Sub
	
    ''' <summary>
    ''' Same pattern as the Label15 handler, keyed "Label16".
    ''' </summary>
    Private Sub Label16_MouseDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Label16.MouseDown
        If DefInstance.IsLoaded = False Then Exit Sub

        If e.Button = System.Windows.Forms.MouseButtons.Right Then
            frmhelp_txt("Label16")
        End If
	End Sub
	
    ''' <summary>
    ''' Same pattern, keyed "Label20".
    ''' </summary>
    Private Sub Label20_MouseDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Label20.MouseDown
        If DefInstance.IsLoaded = False Then Exit Sub

        If e.Button = System.Windows.Forms.MouseButtons.Right Then
            frmhelp_txt("Label20")
        End If
	End Sub
	
    ''' <summary>
    ''' Same pattern, keyed "Label21".
    ''' </summary>
    Private Sub Label21_MouseDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Label21.MouseDown
        If DefInstance.IsLoaded = False Then Exit Sub

        If e.Button = System.Windows.Forms.MouseButtons.Right Then
            frmhelp_txt("Label21")
        End If
	End Sub
	
    ''' <summary>
    ''' The key keeps the leading underscore of the control name, so the help entry must be stored
    ''' under that exact string.
    ''' </summary>
    Private Sub _Label2_0_MouseDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles _Label2_0.MouseDown
        If DefInstance.IsLoaded = False Then Exit Sub

        If e.Button = System.Windows.Forms.MouseButtons.Right Then
            frmhelp_txt("_Label2_0")
        End If
	End Sub
	
    ''' <summary>
    ''' Position1 and Position2 each pass their own name, so the two position boxes have separate
    ''' help entries.
    ''' </summary>
    Private Sub Position1_MouseDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Position1.MouseDown
        If DefInstance.IsLoaded = False Then Exit Sub

        If e.Button = System.Windows.Forms.MouseButtons.Right Then
            frmhelp_txt("Position1")
        End If
	End Sub
	
    Private Sub Position2_MouseDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Position2.MouseDown
        If DefInstance.IsLoaded = False Then Exit Sub

        If e.Button = System.Windows.Forms.MouseButtons.Right Then
            frmhelp_txt("Position2")
        End If
	End Sub
	
    ''' <summary>
    ''' Opens help for the Distance box. The box's value is not read here.
    ''' </summary>
    Private Sub Distance_MouseDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Distance.MouseDown
        If DefInstance.IsLoaded = False Then Exit Sub

        If e.Button = System.Windows.Forms.MouseButtons.Right Then
            frmhelp_txt("Distance")
        End If
	End Sub
	
    ''' <summary>
    ''' The repeat-mode value is written only by CheckedChanged. This handler just opens help for
    ''' the button under the pointer.
    ''' </summary>
    Private Sub grp_Single_axis_move_repeat_mode_0_MouseDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles grp_Single_axis_move_repeat_mode_0.MouseDown
        If DefInstance.IsLoaded = False Then Exit Sub

        If e.Button = System.Windows.Forms.MouseButtons.Right Then
            frmhelp_txt("grp_Single_axis_move_repeat_mode_0")
        End If
	End Sub
	
    ''' <summary>
    ''' Help for the second repeat-mode button, with its own key.
    ''' </summary>
    Private Sub grp_Single_axis_move_repeat_mode_1_MouseDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles grp_Single_axis_move_repeat_mode_1.MouseDown
        If DefInstance.IsLoaded = False Then Exit Sub

        If e.Button = System.Windows.Forms.MouseButtons.Right Then
            frmhelp_txt("grp_Single_axis_move_repeat_mode_1")
        End If
	End Sub
	
    ''' <summary>
    ''' Opens help for Check1. Its checked state is neither read nor changed here.
    ''' </summary>
    Private Sub Check1_MouseDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Check1.MouseDown
        If DefInstance.IsLoaded = False Then Exit Sub

        If e.Button = System.Windows.Forms.MouseButtons.Right Then
            frmhelp_txt("Check1")
        End If
	End Sub
	
    ''' <summary>
    ''' Help only. The profile and the Enabled state of the S boxes are changed by CheckedChanged,
    ''' not by this handler.
    ''' </summary>
    Private Sub grp_Single_axis_move_profile_0_MouseDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles grp_Single_axis_move_profile_0.MouseDown
        If DefInstance.IsLoaded = False Then Exit Sub

        If e.Button = System.Windows.Forms.MouseButtons.Right Then
            frmhelp_txt("grp_Single_axis_move_profile_0")
        End If
	End Sub
	
    ''' <summary>
    ''' Help for the profile 1 button, keyed by its own name.
    ''' </summary>
    Private Sub grp_Single_axis_move_profile_1_MouseDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles grp_Single_axis_move_profile_1.MouseDown
        If DefInstance.IsLoaded = False Then Exit Sub

        If e.Button = System.Windows.Forms.MouseButtons.Right Then
            frmhelp_txt("grp_Single_axis_move_profile_1")
        End If
	End Sub
	
    ''' <summary>
    ''' Opens help for the start velocity box. Like the other velocity and acceleration handlers, it
    ''' reads no value.
    ''' </summary>
    Private Sub Start_Velocity_MouseDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Start_Velocity.MouseDown
        If DefInstance.IsLoaded = False Then Exit Sub

        If e.Button = System.Windows.Forms.MouseButtons.Right Then
            frmhelp_txt("Start_Velocity")
        End If
	End Sub
	
    ''' <summary>
    ''' Help for Maximum_Velocity, one of the text boxes declared at the top of the class.
    ''' </summary>
    Private Sub Maximum_Velocity_MouseDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Maximum_Velocity.MouseDown
        If DefInstance.IsLoaded = False Then Exit Sub

        If e.Button = System.Windows.Forms.MouseButtons.Right Then
            frmhelp_txt("Maximum_Velocity")
        End If
	End Sub
	
    ''' <summary>
    ''' Help for T_Acceleration. This box is never disabled by the profile handlers, so its help is
    ''' reachable under either profile.
    ''' </summary>
    Private Sub T_Acceleration_MouseDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles T_Acceleration.MouseDown
        If DefInstance.IsLoaded = False Then Exit Sub

        If e.Button = System.Windows.Forms.MouseButtons.Right Then
            frmhelp_txt("T_Acceleration")
        End If
	End Sub
	
    ''' <summary>
    ''' S_Acceleration is disabled under profile 0. A disabled control receives no mouse input, so
    ''' its help can be opened only while profile 1 is selected.
    ''' </summary>
    Private Sub S_Acceleration_MouseDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles S_Acceleration.MouseDown
        If DefInstance.IsLoaded = False Then Exit Sub

        If e.Button = System.Windows.Forms.MouseButtons.Right Then
            frmhelp_txt("S_Acceleration")
        End If
	End Sub
	
    ''' <summary>
    ''' Help for T_Deceleration, which stays enabled under both profiles.
    ''' </summary>
    Private Sub T_Deceleration_MouseDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles T_Deceleration.MouseDown
        If DefInstance.IsLoaded = False Then Exit Sub

        If e.Button = System.Windows.Forms.MouseButtons.Right Then
            frmhelp_txt("T_Deceleration")
        End If
	End Sub
	
    ''' <summary>
    ''' As with S_Acceleration, this help opens only while the box is enabled, which happens under
    ''' profile 1.
    ''' </summary>
    Private Sub S_Deceleration_MouseDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles S_Deceleration.MouseDown
        If DefInstance.IsLoaded = False Then Exit Sub

        If e.Button = System.Windows.Forms.MouseButtons.Right Then
            frmhelp_txt("S_Deceleration")
        End If
	End Sub
	
    ''' <summary>
    ''' Help for the delay box whose text-change handler is at the top of this class. A right press
    ''' does not change the text, so no delay is stored.
    ''' </summary>
    Private Sub Move_Delay_MouseDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Move_Delay.MouseDown
        If DefInstance.IsLoaded = False Then Exit Sub

        If e.Button = System.Windows.Forms.MouseButtons.Right Then
            frmhelp_txt("Move_Delay")
        End If
	End Sub
	
    Private Sub grp_Fix_speed_flag_1_MouseDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs)
        If DefInstance.IsLoaded = False Then Exit Sub

        If e.Button = System.Windows.Forms.MouseButtons.Right Then
            frmhelp_txt("grp_Fix_speed_flag_1")
        End If
	End Sub
	
    Private Sub Text4_MouseDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs)
        If DefInstance.IsLoaded = False Then Exit Sub

        If e.Button = System.Windows.Forms.MouseButtons.Right Then
            frmhelp_txt("Text4")
        End If
	End Sub
	
    Private Sub grp_Fix_speed_flag_0_MouseDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs)
        If DefInstance.IsLoaded = False Then Exit Sub

        If e.Button = System.Windows.Forms.MouseButtons.Right Then
            frmhelp_txt("grp_Fix_speed_flag_0")
        End If
	End Sub
	
    ''' <summary>
    ''' Opens help for Next_Card. The card selection is not changed by this handler.
    ''' </summary>
    Private Sub Next_Card_MouseDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Next_Card.MouseDown
        If DefInstance.IsLoaded = False Then Exit Sub

        If e.Button = System.Windows.Forms.MouseButtons.Right Then
            frmhelp_txt("Next_Card")
        End If
	End Sub
	
    ''' <summary>
    ''' Opens help for Next_Axis. intChoiceAxisNo is not changed here, so a right press leaves the
    ''' current axis and the settings written by the other handlers as they were.
    ''' </summary>
    Private Sub Next_Axis_MouseDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Next_Axis.MouseDown
        If DefInstance.IsLoaded = False Then Exit Sub

        If e.Button = System.Windows.Forms.MouseButtons.Right Then
            frmhelp_txt("Next_Axis")
        End If
	End Sub
End Class
