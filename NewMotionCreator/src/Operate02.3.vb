Option Strict Off
Option Explicit On
Partial Friend Class Operate02
	Inherits System.Windows.Forms.Form
	
    ''' <summary>
    ''' While this is 1, edits to Move_Delay are not copied into Single_axis_move_delay, so the box
    ''' can be filled from the array without writing back.
    ''' </summary>
    Dim para_flag As Integer

    ''' <summary>
    ''' Every control here is declared WithEvents, so the Handles clauses in this class attach to
    ''' whatever control the field currently holds. Assigning a new control to one of these fields
    ''' moves its handlers to the new control.
    ''' </summary>
    Public WithEvents Show_Vel As System.Windows.Forms.TextBox
    Public WithEvents CMD_Show_Vel As System.Windows.Forms.Button
    Public WithEvents Text7 As System.Windows.Forms.TextBox
    Public WithEvents Text6 As System.Windows.Forms.TextBox
    Public WithEvents Set_Position_Bn As System.Windows.Forms.Button
    Public WithEvents Check1 As System.Windows.Forms.CheckBox
    Public WithEvents _Label2_0 As System.Windows.Forms.Label
    Public WithEvents Label21 As System.Windows.Forms.Label
    Public WithEvents Label20 As System.Windows.Forms.Label
    Public WithEvents Label16 As System.Windows.Forms.Label
    Public WithEvents Label15 As System.Windows.Forms.Label
    Public WithEvents Next_Card As System.Windows.Forms.Button
    Public WithEvents Next_Axis As System.Windows.Forms.Button
    ''' <summary>
    ''' Move_Delay shows the selected axis's delay in the typed unit, while Single_axis_move_delay
    ''' holds that number multiplied by 1000. The TextChanged handler below keeps the two in step.
    ''' </summary>
    Public WithEvents Move_Delay As System.Windows.Forms.TextBox
    ''' <summary>
    ''' S_Deceleration and S_Acceleration are enabled or disabled by the two profile radio handlers,
    ''' following Single_axis_move_profile for the selected axis.
    ''' </summary>
    Public WithEvents S_Deceleration As System.Windows.Forms.TextBox
    Public WithEvents S_Acceleration As System.Windows.Forms.TextBox
    Public WithEvents T_Deceleration As System.Windows.Forms.TextBox
    Public WithEvents T_Acceleration As System.Windows.Forms.TextBox
    Public WithEvents Maximum_Velocity As System.Windows.Forms.TextBox
    Public WithEvents Distance As System.Windows.Forms.TextBox
    Public WithEvents Position1 As System.Windows.Forms.TextBox
    Public WithEvents Position2 As System.Windows.Forms.TextBox
    Public WithEvents Text5_3 As System.Windows.Forms.TextBox
    Public WithEvents Text5_2 As System.Windows.Forms.TextBox
    Public WithEvents Text5_1 As System.Windows.Forms.TextBox
    Public WithEvents Command_Position As System.Windows.Forms.TextBox
    ''' <summary>
    ''' Each radio pair writes 0 or 1, matching its suffix, into the per-axis array its name points
    ''' to. The index is always [Global].intChoiceAxisNo.
    ''' </summary>
    Public WithEvents grp_Single_axis_move_repeat_mode_1 As System.Windows.Forms.RadioButton
    Public WithEvents grp_Single_axis_move_repeat_mode_0 As System.Windows.Forms.RadioButton
    Public WithEvents grp_Single_axis_move_profile_1 As System.Windows.Forms.RadioButton
    Public WithEvents grp_Single_axis_move_profile_0 As System.Windows.Forms.RadioButton
    Public WithEvents grp_SVON_logic_1 As System.Windows.Forms.RadioButton
    Public WithEvents grp_SVON_logic_0 As System.Windows.Forms.RadioButton
    Public WithEvents Start_Velocity As System.Windows.Forms.TextBox
    ''' <summary>
    ''' DBoolean3 is an AxBelbeLia ActiveX wrapper, so its mouse event arrives through
    ''' MouseDownEvent with that library's argument type rather than MouseEventArgs.
    ''' </summary>
    Public WithEvents DBoolean3 As AxBelbeLia.AxDBoolean

    ''' <summary>
    ''' Copies the Move_Delay text into the selected axis's delay entry, scaled by 1000. Non-numeric
    ''' text is replaced by the last stored value, so the box and the array stay in step.
    ''' </summary>
    Private Sub Move_Delay_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Move_Delay.TextChanged
        ' Events raised before the form counts as loaded, such as text set while it is being
        ' built, return here and write nothing to Single_axis_move_delay.
        If Not DefInstance.IsLoaded Then Exit Sub
		' The trap is armed after the load check, so only the steps below it are covered by Err1.
		On Error GoTo Err1
		' This check comes before any array access, so a guarded update never touches
		' Single_axis_move_delay.
		If para_flag = 1 Then Exit Sub
        '為了檢查輸入的數值是否為數字
        If IsNumeric(Move_Delay.Text) Then
            '把輸入的數字變數值到Single_axis_move_delay[Global.intChoiceAxisNo] array
            Single_axis_move_delay([Global].intChoiceAxisNo) = CDbl(Move_Delay.Text) * 1000
        Else
            ' Turns the stored value back into the typed unit, so 500 shows as "0.5". Setting Text
            ' raises TextChanged again where the event is wired. The new text is numeric, so that
            ' second pass only stores the same value.
            Move_Delay.Text = CStr(Single_axis_move_delay([Global].intChoiceAxisNo) / 1000)
        End If
        ' Leaving here keeps a successful store from running on into the error message.
        Exit Sub
' Every runtime error in this handler lands here, including a bad axis index or a failed CDbl. So
' this message can appear for input that IsNumeric accepted.
Err1: 
        ' After a failure the array entry keeps its old value and the box keeps whatever was
        ' typed. The two can then differ until the next edit.
        MsgBox("Float Number required ")
    End Sub		
	
	''' <summary>
	''' Both repeat-mode buttons use the same guard and write pattern. This one stores 0 and its
	''' partner below stores 1.
	''' </summary>
	Private Sub grp_Single_axis_move_repeat_mode_0_CheckedChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles grp_Single_axis_move_repeat_mode_0.CheckedChanged
        ' If Checked is set while the form loads, CheckedChanged fires at that moment. This check
        ' keeps that from overwriting the selected axis's stored mode.
        If Not DefInstance.IsLoaded Then Exit Sub
        ' CheckedChanged fires on both buttons of the group, on the one losing the check and on
        ' the one gaining it. Only the newly checked button writes, so the array gets exactly one
        ' value per change. eventSender is Object, and reading .Checked relies on late binding
        ' under Option Strict Off.
        If eventSender.Checked Then
            ' The index is read when the event fires, so the value goes to whichever axis is
            ' selected at that moment. Selecting another axis and then clicking writes to the new
            ' axis's entry.
            Single_axis_move_repeat_mode([Global].intChoiceAxisNo) = 0
        End If
    End Sub

    Private Sub grp_Single_axis_move_repeat_mode_1_CheckedChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles grp_Single_axis_move_repeat_mode_1.CheckedChanged
        If Not DefInstance.IsLoaded Then Exit Sub
        If eventSender.Checked Then
            ' Stores 1 for the selected axis. The button losing the check runs its own handler,
            ' sees Checked False and writes nothing.
            Single_axis_move_repeat_mode([Global].intChoiceAxisNo) = 1
        End If
    End Sub

    ''' <summary>
    ''' The profile handlers store the choice, then set the S-curve boxes' enable state from the
    ''' stored array value rather than from the button.
    ''' </summary>
    Private Sub grp_Single_axis_move_profile_0_CheckedChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles grp_Single_axis_move_profile_0.CheckedChanged
        If Not DefInstance.IsLoaded Then Exit Sub
        ' Selecting profile 0 turns off the S-curve boxes. Their contents are left as they are;
        ' only editing is blocked.
        If eventSender.Checked Then
            ' The value is written before the test below, so the test reads 0 and both S-curve
            ' boxes are disabled.
            Single_axis_move_profile([Global].intChoiceAxisNo) = 0
            ' The enable state follows the value just stored, so the boxes and
            ' Single_axis_move_profile cannot disagree for the selected axis.
            If Single_axis_move_profile([Global].intChoiceAxisNo) = 0 Then
                ' Disabled boxes keep their text, and nothing here clears any stored S-curve
                ' value. Numbers entered earlier therefore stay in place and reappear for editing
                ' when profile 1 is chosen.
                S_Acceleration.Enabled = False
                S_Deceleration.Enabled = False
            Else
                S_Acceleration.Enabled = True
                S_Deceleration.Enabled = True
            End If
        End If

    End Sub
    ''' <summary>
    ''' Mirrors the profile-0 handler. It stores 1, so the test below takes the Else branch and
    ''' re-enables both S-curve boxes.
    ''' </summary>
    Private Sub grp_Single_axis_move_profile_1_CheckedChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles grp_Single_axis_move_profile_1.CheckedChanged
        If Not DefInstance.IsLoaded Then Exit Sub
        ' Selecting profile 1 turns the S-curve boxes back on.
        If eventSender.Checked Then
            Single_axis_move_profile([Global].intChoiceAxisNo) = 1
            If Single_axis_move_profile([Global].intChoiceAxisNo) = 0 Then
                S_Acceleration.Enabled = False
                S_Deceleration.Enabled = False
            Else
                S_Acceleration.Enabled = True
                S_Deceleration.Enabled = True
            End If
        End If

    End Sub
	
	''' <summary>
	''' The servo-on level handlers write the level for the selected axis and immediately send it to
	''' the card through HSL_Motion.B_8102_set_servo.
	''' </summary>
	Private Sub grp_SVON_logic_0_CheckedChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles grp_SVON_logic_0.CheckedChanged
        ' The load check matters more here than in the other radio handlers. Without it, a Checked
        ' change during loading would send a level to the card, not just update an array.
        If Not DefInstance.IsLoaded Then Exit Sub
        ' The level goes to the card as soon as the button is checked, with no separate apply
        ' step. The array entry is written first because the call passes the array value, not a
        ' literal.
        If eventSender.Checked Then
            ' Because the stored entry is what gets passed, the card receives exactly the value
            ' written here for the same axis index.
            SVON_logic([Global].intChoiceAxisNo) = 0
            ' -- SET_SERVO_ON_LEVEL
            HSL_Motion.B_8102_set_servo([Global].intChoiceAxisNo, SVON_logic([Global].intChoiceAxisNo))
        End If
    End Sub

    Private Sub grp_SVON_logic_1_CheckedChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles grp_SVON_logic_1.CheckedChanged
        If Not DefInstance.IsLoaded Then Exit Sub
        ' Same as the level-0 handler: store the level for the selected axis, then send that
        ' stored value straight to the card.
        If eventSender.Checked Then
            ' Stores 1. The call that follows sends that 1 for the same axis.
            SVON_logic([Global].intChoiceAxisNo) = 1
            ' -- SET_SERVO_ON_LEVEL
            HSL_Motion.B_8102_set_servo([Global].intChoiceAxisNo, SVON_logic([Global].intChoiceAxisNo))
        End If
    End Sub
	
	
    ''' <summary>
    ''' Right-click help handlers: each one passes frmhelp_txt a literal key that matches the
    ''' control's name. The key is not read from the control's Name property, so renaming a control
    ''' leaves its key unchanged. Other mouse buttons do nothing.
    ''' </summary>
    Private Sub Command_Position_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Command_Position.MouseDown
        ' Right-click help works only once the form is loaded. Before that, every one of these
        ' handlers returns without touching the help box.
        If Not DefInstance.IsLoaded Then Exit Sub
        ' frmhelp_txt fills frmhelpa.TextBox1 with the sample for this key. The key must match a
        ' Case label there exactly, character for character, or the help box shows the previous
        ' sample again.
        If e.Button = System.Windows.Forms.MouseButtons.Right Then frmhelp_txt("Command_Position")
    End Sub
	
    ''' <summary>
    ''' This handler has no Handles clause, so it runs only for controls that are attached to it
    ''' elsewhere. The same holds for every handler below that lacks one.
    ''' </summary>
    Private Sub Text5_1_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Text5_1.MouseDown
        ' In frmhelp_txt, Text5_1, Text5_2 and Text5_3 map to readback samples for the selected
        ' axis's position, error counter and target position.
        If Not DefInstance.IsLoaded Then Exit Sub
        If e.Button = System.Windows.Forms.MouseButtons.Right Then frmhelp_txt("Text5_1")
    End Sub
    Private Sub Text5_2_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Text5_2.MouseDown
        If Not DefInstance.IsLoaded Then Exit Sub
        If e.Button = System.Windows.Forms.MouseButtons.Right Then frmhelp_txt("Text5_2")
    End Sub
    Private Sub Text5_3_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Text5_3.MouseDown
        If Not DefInstance.IsLoaded Then Exit Sub
        If e.Button = System.Windows.Forms.MouseButtons.Right Then frmhelp_txt("Text5_3")
    End Sub
    ''' <summary>
    ''' Text6's sample only converts its text. Set_Position_Bn's sample passes that same value to
    ''' set_position, set_command and reset_target_pos, and also resets the error counter.
    ''' </summary>
    Private Sub Text6_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Text6.MouseDown
        If Not DefInstance.IsLoaded Then Exit Sub
        If e.Button = System.Windows.Forms.MouseButtons.Right Then frmhelp_txt("Text6")
    End Sub
    Private Sub Set_Position_Bn_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Set_Position_Bn.MouseDown
        If Not DefInstance.IsLoaded Then Exit Sub
        If e.Button = System.Windows.Forms.MouseButtons.Right Then frmhelp_txt("Set_Position_Bn")
    End Sub
    ''' <summary>
    ''' Text7's sample shows the motion-done status text. DBoolean3's sample compares that text with
    ''' "Wait INP" to choose between two stop calls.
    ''' </summary>
    Private Sub Text7_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Text7.MouseDown
        If Not DefInstance.IsLoaded Then Exit Sub
        If e.Button = System.Windows.Forms.MouseButtons.Right Then frmhelp_txt("Text7")
    End Sub

    ''' <summary>
    ''' The samples for Text3_2, Text3_1, Text3_0 and CMDClearINT all refer to per-axis interrupt
    ''' data: two factors shown in hex, a count, and the reset of all three to zero.
    ''' </summary>
    Private Sub Text3_2_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs)
        If Not DefInstance.IsLoaded Then Exit Sub
        If e.Button = System.Windows.Forms.MouseButtons.Right Then frmhelp_txt("Text3_2")
    End Sub
    Private Sub Text3_1_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs)
        If Not DefInstance.IsLoaded Then Exit Sub
        If e.Button = System.Windows.Forms.MouseButtons.Right Then frmhelp_txt("Text3_1")
    End Sub
    Private Sub Text3_0_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs)
        If Not DefInstance.IsLoaded Then Exit Sub
        If e.Button = System.Windows.Forms.MouseButtons.Right Then frmhelp_txt("Text3_0")
    End Sub

    Private Sub CMDClearINT_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs)
        If Not DefInstance.IsLoaded Then Exit Sub
        If e.Button = System.Windows.Forms.MouseButtons.Right Then frmhelp_txt("CMDClearINT")
    End Sub

    Private Sub Show_Vel_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Show_Vel.MouseDown
        If Not DefInstance.IsLoaded Then Exit Sub
        If e.Button = System.Windows.Forms.MouseButtons.Right Then frmhelp_txt("Show_Vel")
    End Sub
    ''' <summary>
    ''' CMD_Show_Vel has an empty sample. For example, right-clicking Show_Vel and then CMD_Show_Vel
    ''' takes the help box from the seven-line speed sample to blank.
    ''' </summary>
    Private Sub CMD_Show_Vel_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles CMD_Show_Vel.MouseDown
        If Not DefInstance.IsLoaded Then Exit Sub
        If e.Button = System.Windows.Forms.MouseButtons.Right Then frmhelp_txt("CMD_Show_Vel")
    End Sub
    ''' <summary>
    ''' The SVON help samples repeat the two steps of the CheckedChanged handlers above: store the
    ''' level, then call B_8102_set_servo with the stored value.
    ''' </summary>
    Private Sub grp_SVON_logic_0_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles grp_SVON_logic_0.MouseDown
        If Not DefInstance.IsLoaded Then Exit Sub
        If e.Button = System.Windows.Forms.MouseButtons.Right Then frmhelp_txt("grp_SVON_logic_0")
    End Sub
    Private Sub grp_SVON_logic_1_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles grp_SVON_logic_1.MouseDown
        If Not DefInstance.IsLoaded Then Exit Sub
        If e.Button = System.Windows.Forms.MouseButtons.Right Then frmhelp_txt("grp_SVON_logic_1")
    End Sub
    ''' <summary>
    ''' CMD_P_change's sample sends Single_axis_move_position_abs2, the value Position2's sample
    ''' stores. CMD_V_Change's sample sends the stored maximum speed and acceleration time.
    ''' </summary>
    Private Sub CMD_P_change_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs)
        If Not DefInstance.IsLoaded Then Exit Sub
        If e.Button = System.Windows.Forms.MouseButtons.Right Then frmhelp_txt("CMD_P_change")
    End Sub
    Private Sub CMD_V_Change_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs)
        If Not DefInstance.IsLoaded Then Exit Sub
        If e.Button = System.Windows.Forms.MouseButtons.Right Then frmhelp_txt("CMD_V_Change")
    End Sub

    ''' <summary>
    ''' The ActiveX control raises its own event type, so the button value comes from AxBelbeLia's
    ''' event arguments rather than from a Windows Forms MouseEventArgs.
    ''' </summary>
    Private Sub DBoolean3_MouseDownEvent(ByVal sender As Object, ByVal e As AxBelbeLia._DDBooleanEvents_MouseDownEvent) Handles DBoolean3.MouseDownEvent
        ' The same load guard as the Windows Forms handlers, applied here to the ActiveX event.
        If Not DefInstance.IsLoaded Then Exit Sub
        ' The ActiveX event reports the button as a number, so 2 is tested here where the other
        ' handlers test MouseButtons.Right.
        If e.button = 2 Then frmhelp_txt("DBoolean3")
    End Sub

    ''' <summary>
    ''' Each label key has an empty sample, so right-clicking any of these labels blanks the help
    ''' box.
    ''' </summary>
    Private Sub Label15_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Label15.MouseDown
        If Not DefInstance.IsLoaded Then Exit Sub
        If e.Button = System.Windows.Forms.MouseButtons.Right Then frmhelp_txt("Label15")
    End Sub
    Private Sub Label16_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Label16.MouseDown
        If Not DefInstance.IsLoaded Then Exit Sub
        If e.Button = System.Windows.Forms.MouseButtons.Right Then frmhelp_txt("Label16")
    End Sub
    Private Sub Label20_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Label20.MouseDown
        If Not DefInstance.IsLoaded Then Exit Sub
        If e.Button = System.Windows.Forms.MouseButtons.Right Then frmhelp_txt("Label20")
    End Sub
    Private Sub Label21_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Label21.MouseDown
        If Not DefInstance.IsLoaded Then Exit Sub
        If e.Button = System.Windows.Forms.MouseButtons.Right Then frmhelp_txt("Label21")
    End Sub
    Private Sub _Label2_0_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles _Label2_0.MouseDown
        If Not DefInstance.IsLoaded Then Exit Sub
        If e.Button = System.Windows.Forms.MouseButtons.Right Then frmhelp_txt("_Label2_0")
    End Sub
    ''' <summary>
    ''' The Position1 and Position2 samples store two separate absolute targets per axis, and
    ''' Distance's sample stores a relative one. All three convert the box text with CDbl.
    ''' </summary>
    Private Sub Position1_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Position1.MouseDown
        If Not DefInstance.IsLoaded Then Exit Sub
        If e.Button = System.Windows.Forms.MouseButtons.Right Then frmhelp_txt("Position1")
    End Sub
    Private Sub Position2_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Position2.MouseDown
        If Not DefInstance.IsLoaded Then Exit Sub
        If e.Button = System.Windows.Forms.MouseButtons.Right Then frmhelp_txt("Position2")
    End Sub
    Private Sub Distance_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Distance.MouseDown
        If Not DefInstance.IsLoaded Then Exit Sub
        If e.Button = System.Windows.Forms.MouseButtons.Right Then frmhelp_txt("Distance")
    End Sub
    ''' <summary>
    ''' These help samples match the values the repeat-mode CheckedChanged handlers above actually
    ''' store.
    ''' </summary>
    Private Sub grp_Single_axis_move_repeat_mode_0_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles grp_Single_axis_move_repeat_mode_0.MouseDown
        If Not DefInstance.IsLoaded Then Exit Sub
        If e.Button = System.Windows.Forms.MouseButtons.Right Then frmhelp_txt("grp_Single_axis_move_repeat_mode_0")
    End Sub
    Private Sub grp_Single_axis_move_repeat_mode_1_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles grp_Single_axis_move_repeat_mode_1.MouseDown
        If Not DefInstance.IsLoaded Then Exit Sub
        If e.Button = System.Windows.Forms.MouseButtons.Right Then frmhelp_txt("grp_Single_axis_move_repeat_mode_1")
    End Sub
    ''' <summary>
    ''' Check1's sample chooses home_move when the box is unchecked and home_search otherwise. Both
    ''' calls use the stored start speed, maximum speed and acceleration time.
    ''' </summary>
    Private Sub Check1_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Check1.MouseDown
        If Not DefInstance.IsLoaded Then Exit Sub
        If e.Button = System.Windows.Forms.MouseButtons.Right Then frmhelp_txt("Check1")
    End Sub
    ''' <summary>
    ''' The profile help samples show only the stored 0 or 1. They leave out the S-curve enable
    ''' switching that the CheckedChanged handlers also perform.
    ''' </summary>
    Private Sub grp_Single_axis_move_profile_0_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles grp_Single_axis_move_profile_0.MouseDown
        If Not DefInstance.IsLoaded Then Exit Sub
        If e.Button = System.Windows.Forms.MouseButtons.Right Then frmhelp_txt("grp_Single_axis_move_profile_0")
    End Sub
    Private Sub grp_Single_axis_move_profile_1_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles grp_Single_axis_move_profile_1.MouseDown
        If Not DefInstance.IsLoaded Then Exit Sub
        If e.Button = System.Windows.Forms.MouseButtons.Right Then frmhelp_txt("grp_Single_axis_move_profile_1")
    End Sub
    ''' <summary>
    ''' The Start_Velocity and Maximum_Velocity samples fill Single_axis_move_speed_min and
    ''' Single_axis_move_speed_max. Check1's and CMD_V_Change's samples pass those same values to
    ''' the driver.
    ''' </summary>
    Private Sub Start_Velocity_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Start_Velocity.MouseDown
        If Not DefInstance.IsLoaded Then Exit Sub
        If e.Button = System.Windows.Forms.MouseButtons.Right Then frmhelp_txt("Start_Velocity")
    End Sub
    Private Sub Maximum_Velocity_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Maximum_Velocity.MouseDown
        If Not DefInstance.IsLoaded Then Exit Sub
        If e.Button = System.Windows.Forms.MouseButtons.Right Then frmhelp_txt("Maximum_Velocity")
    End Sub
    Private Sub T_Acceleration_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles T_Acceleration.MouseDown
        If Not DefInstance.IsLoaded Then Exit Sub
        If e.Button = System.Windows.Forms.MouseButtons.Right Then frmhelp_txt("T_Acceleration")
    End Sub
    ''' <summary>
    ''' A disabled Windows Forms control receives no mouse input. While profile 0 has this box
    ''' disabled, its right-click help cannot be reached.
    ''' </summary>
    Private Sub S_Acceleration_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles S_Acceleration.MouseDown
        If Not DefInstance.IsLoaded Then Exit Sub
        If e.Button = System.Windows.Forms.MouseButtons.Right Then frmhelp_txt("S_Acceleration")
    End Sub
    Private Sub T_Deceleration_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles T_Deceleration.MouseDown
        If Not DefInstance.IsLoaded Then Exit Sub
        If e.Button = System.Windows.Forms.MouseButtons.Right Then frmhelp_txt("T_Deceleration")
    End Sub
    ''' <summary>
    ''' As with S_Acceleration, this help is unreachable by right-click while profile 0 keeps the
    ''' box disabled.
    ''' </summary>
    Private Sub S_Deceleration_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles S_Deceleration.MouseDown
        If Not DefInstance.IsLoaded Then Exit Sub
        If e.Button = System.Windows.Forms.MouseButtons.Right Then frmhelp_txt("S_Deceleration")
    End Sub
    ''' <summary>
    ''' Move_Delay's sample shows the same multiply-by-1000 store that Move_Delay_TextChanged
    ''' performs above.
    ''' </summary>
    Private Sub Move_Delay_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Move_Delay.MouseDown
        If Not DefInstance.IsLoaded Then Exit Sub
        If e.Button = System.Windows.Forms.MouseButtons.Right Then frmhelp_txt("Move_Delay")
    End Sub
    ''' <summary>
    ''' grp_Fix_speed_flag_1, Text4 and grp_Fix_speed_flag_0 have no Handles clause. Their samples
    ''' show fixing the speed range from Text4 or unfixing it.
    ''' </summary>
    Private Sub grp_Fix_speed_flag_1_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs)
        If Not DefInstance.IsLoaded Then Exit Sub
        If e.Button = System.Windows.Forms.MouseButtons.Right Then frmhelp_txt("grp_Fix_speed_flag_1")
    End Sub
    Private Sub Text4_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs)
        If Not DefInstance.IsLoaded Then Exit Sub
        If e.Button = System.Windows.Forms.MouseButtons.Right Then frmhelp_txt("Text4")
    End Sub

    Private Sub grp_Fix_speed_flag_0_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs)
        If Not DefInstance.IsLoaded Then Exit Sub
        If e.Button = System.Windows.Forms.MouseButtons.Right Then frmhelp_txt("grp_Fix_speed_flag_0")
    End Sub
    ''' <summary>
    ''' This handler only shows help. It does not change intChoiceCardNo itself.
    ''' </summary>
    Private Sub Next_Card_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Next_Card.MouseDown
        If Not DefInstance.IsLoaded Then Exit Sub
        If e.Button = System.Windows.Forms.MouseButtons.Right Then frmhelp_txt("Next_Card")
    End Sub
    ''' <summary>
    ''' Likewise this only shows help. It leaves intChoiceAxisNo, the index every handler above
    ''' reads, unchanged.
    ''' </summary>
    Private Sub Next_Axis_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Next_Axis.MouseDown
        If Not DefInstance.IsLoaded Then Exit Sub
        If e.Button = System.Windows.Forms.MouseButtons.Right Then frmhelp_txt("Next_Axis")
    End Sub

End Class
