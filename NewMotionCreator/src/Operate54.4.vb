Option Strict Off
Option Explicit On
Imports VB = Microsoft.VisualBasic
Imports Microsoft.VisualBasic.MsgBoxResult
Imports Microsoft.VisualBasic.MsgBoxStyle
Imports Microsoft.VisualBasic.Compatibility

Partial Friend Class Operate54
	Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' T_Deceleration, T_Acceleration and Maximum_Velocity are declared WithEvents so the Handles
    ''' clauses below can attach their MouseDown handlers. Their help text ties them to
    ''' Single_axis_move_time_dec, Single_axis_move_time_acc and Single_axis_move_speed_max of the
    ''' chosen axis.
    ''' </summary>
    Public WithEvents T_Deceleration As System.Windows.Forms.TextBox
    Public WithEvents T_Acceleration As System.Windows.Forms.TextBox
    Public WithEvents Maximum_Velocity As System.Windows.Forms.TextBox
    ''' <summary>
    ''' Each SVON radio button has two handlers below. CheckedChanged stores the logic and drives
    ''' the servo output, while MouseDown only fills the help box.
    ''' </summary>
    Public WithEvents grp_SVON_logic_1 As System.Windows.Forms.RadioButton
    Public WithEvents grp_SVON_logic_0 As System.Windows.Forms.RadioButton
    ''' <summary>
    ''' Check1 has only a help handler here. Its help text shows CheckState 0 choosing
    ''' B_8154_home_move and any other state choosing B_8154_home_search.
    ''' </summary>
    Public WithEvents Check1 As System.Windows.Forms.CheckBox
    ''' <summary>
    ''' By their help text, Position1 and Position2 fill the absolute targets abs1 and abs2. The
    ''' CMD_P_change help text passes abs2 to B_8154_p_change.
    ''' </summary>
    Public WithEvents Position1 As System.Windows.Forms.TextBox
    Public WithEvents Position2 As System.Windows.Forms.TextBox

    ''' <summary>
    ''' Copies the typed delay into the chosen axis's entry. When the text is not a number, it puts
    ''' the last stored value back into the box instead.
    ''' </summary>
    Private Sub Move_Delay_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Move_Delay.TextChanged
        ' While DefInstance reports the form as not loaded, this returns before anything is parsed
        ' or stored, so text changes raised before then leave Single_axis_move_delay untouched.
        ' Every handler below opens with the same guard.
        If DefInstance.IsLoaded = False Then
            Exit Sub
        End If

        ' Any runtime error from here on ends at the message box, not only a failed conversion.
        ' The stored delay is then left as it was.
        On Error GoTo NaNinput

        ' Checked before any parsing, so text set while the flag is 1 is neither stored nor
        ' replaced.
        If para_flag = 1 Then
            Exit Sub
        End If

        ' An empty box is not numeric, so clearing it restores the stored value at once rather
        ' than storing zero.
        If IsNumeric(Move_Delay.Text) Then
            ' The box holds the display value and the array holds a thousand times it. Typing 0.5
            ' stores 500, and the restore branch below divides 500 by 1000 to show 0.5 again. The
            ' slot is picked by intChoiceAxisNo, so after an axis switch the write goes to another
            ' entry.
            Single_axis_move_delay(intChoiceAxisNo) = CDbl(Move_Delay.Text) * 1000
        Else
            ' Setting Text raises this handler again. That second pass sees a number and stores
            ' the shown value again, so the exchange ends after one round.
            Move_Delay.Text = Single_axis_move_delay(intChoiceAxisNo) / 1000
        End If

        ' Keeps a good entry from falling through into the NaNinput label and showing the message.
        Exit Sub
NaNinput:
        ' After the message the handler ends without touching the box, so the text that caused the
        ' error stays shown until the next edit.
        MsgBox("Float Number required ")

    End Sub

    ''' <summary>
    ''' Stores repeat mode 0 for the chosen axis. The handler below stores 1 in the same way.
    ''' </summary>
    Private Sub grp_Single_axis_move_repeat_mode_0_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles grp_Single_axis_move_repeat_mode_0.CheckedChanged
        ' The repeat-mode buttons write Single_axis_move_repeat_mode only after the form is
        ' loaded.
        If DefInstance.IsLoaded = False Then
            Exit Sub
        End If
        ' CheckedChanged fires both for the button being cleared and for the one being set.
        ' Testing Checked lets only the newly selected button write its value, so the two handlers
        ' never both write for one click.
        If sender.Checked Then
            ' Indexed by intChoiceAxisNo with no error trap, so an index outside the array raises
            ' out of this handler instead of showing a message.
            Single_axis_move_repeat_mode(intChoiceAxisNo) = 0
        End If
    End Sub

    ''' <summary>
    ''' Twin of the handler above. With both buttons in one radio group, only the newly checked one
    ''' stores a value for each selection change.
    ''' </summary>
    Private Sub grp_Single_axis_move_repeat_mode_1_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles grp_Single_axis_move_repeat_mode_1.CheckedChanged
        If DefInstance.IsLoaded = False Then
            Exit Sub
        End If
        If sender.Checked Then
            ' Stores 1 for the chosen axis. Picking the other button later overwrites it with 0.
            Single_axis_move_repeat_mode(intChoiceAxisNo) = 1
        End If
    End Sub
    '*****************************************************************************************
    '*****************************************************************************************
    '*****************************************************************************************
    Private Sub grp_Single_axis_move_profile_0_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles grp_Single_axis_move_profile_0.CheckedChanged
        ' The profile is stored per axis, but the two S_ boxes whose Enabled state is set here are
        ' single controls for the whole form.
        If DefInstance.IsLoaded = False Then
            Exit Sub
        End If

        ' Choosing profile 0 greys out S_Acceleration and S_Deceleration. Disabling a box does not
        ' clear its text, so the values typed there stay visible.
        If sender.Checked Then
            Single_axis_move_profile(intChoiceAxisNo) = 0

            If Single_axis_move_profile(intChoiceAxisNo) = 0 Then
                ' By the help text, these two boxes set Single_axis_move_s_vsacc and
                ' Single_axis_move_s_vsdec. They are the only settings greyed for profile 0.
                S_Acceleration.Enabled = False
                S_Deceleration.Enabled = False
            Else
                S_Acceleration.Enabled = True
                S_Deceleration.Enabled = True
            End If

        End If

    End Sub

    ''' <summary>
    ''' Mirror of the profile 0 handler. Only the newly checked button passes the sender.Checked
    ''' test, so one click writes the profile once.
    ''' </summary>
    Private Sub grp_Single_axis_move_profile_1_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles grp_Single_axis_move_profile_1.CheckedChanged
        If DefInstance.IsLoaded = False Then
            Exit Sub
        End If
        If sender.Checked Then

            ' Profile 1 makes the two S_ boxes editable again. Between them, the two profile
            ' handlers keep the boxes' Enabled state in step with the stored profile.
            Single_axis_move_profile(intChoiceAxisNo) = 1

            If Single_axis_move_profile(intChoiceAxisNo) = 0 Then
                S_Acceleration.Enabled = False
                S_Deceleration.Enabled = False
            Else
                ' Re-enabling keeps whatever text the boxes held while greyed, so the values typed
                ' before profile 0 was chosen reappear for editing.
                S_Acceleration.Enabled = True
                S_Deceleration.Enabled = True
            End If

        End If

    End Sub
    '*****************************************************************************************
    '*****************************************************************************************
    '*****************************************************************************************


    Private Sub grp_SVON_logic_0_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles grp_SVON_logic_0.CheckedChanged
        ' Guarded like the others, so the servo output is not switched while the form is not
        ' loaded, even if the button's Checked state changes then.
        If DefInstance.IsLoaded = False Then
            Exit Sub
        End If
        ' The new logic is stored before the card call. If B_8154_set_servo raises, the array
        ' already holds the new value while the card output may still be in its old state.
        If sender.Checked Then
            SVON_logic(intChoiceAxisNo) = 0
            ' Sent on every change, so picking a radio button switches the servo output of the
            ' chosen axis straight away, with no separate apply step. The axis number and the 0/1
            ' logic are passed through unchanged.
            PCI_8154.B_8154_set_servo(intChoiceAxisNo, SVON_logic(intChoiceAxisNo))
        End If
    End Sub

    ''' <summary>
    ''' Same order as the logic 0 handler: store 1 for the axis, then send it to the card for that
    ''' axis.
    ''' </summary>
    Private Sub grp_SVON_logic_1_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles grp_SVON_logic_1.CheckedChanged
        If DefInstance.IsLoaded = False Then
            Exit Sub
        End If
        If sender.Checked Then
            SVON_logic(intChoiceAxisNo) = 1
            ' Sends the stored value rather than a literal, so after the call returns the card and
            ' SVON_logic hold the same logic.
            PCI_8154.B_8154_set_servo(intChoiceAxisNo, SVON_logic(intChoiceAxisNo))
        End If
    End Sub



    ''' <summary>
    ''' Each MouseDown handler below reacts only to the right mouse button and passes frmhelp_txt a
    ''' literal key that matches the control's name. The key is a fixed string, so it does not
    ''' follow a renamed control.
    ''' </summary>
    Private Sub Command_Position_MouseDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Command_Position.MouseDown
        If DefInstance.IsLoaded = False Then
            Exit Sub
        End If
        ' Only the right button shows help. The handler ignores every other button, so left clicks
        ' keep the control's usual behaviour.
        If e.Button = System.Windows.Forms.MouseButtons.Right Then
            ' frmhelp_txt builds text from this key and writes it into frmhelpa.TextBox1. For this
            ' key it lists B_8154_get_command and the line that shows the result in
            ' Command_Position.
            frmhelp_txt("Command_Position")
        End If
    End Sub

    Private Sub Text5_1_MouseDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Text5_1.MouseDown
        If DefInstance.IsLoaded = False Then
            Exit Sub
        End If
        If e.Button = System.Windows.Forms.MouseButtons.Right Then
            ' The key gives the help lines in which B_8154_get_position fills Text5_1 for the
            ' chosen axis.
            frmhelp_txt("Text5_1")
        End If
    End Sub

    Private Sub Text5_2_MouseDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Text5_2.MouseDown
        If DefInstance.IsLoaded = False Then
            Exit Sub
        End If
        If e.Button = System.Windows.Forms.MouseButtons.Right Then
            ' The key gives the help lines in which B_8154_get_error_counter fills Text5_2.
            frmhelp_txt("Text5_2")
        End If
    End Sub

    Private Sub Text5_3_MouseDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Text5_3.MouseDown
        If DefInstance.IsLoaded = False Then
            Exit Sub
        End If
        If e.Button = System.Windows.Forms.MouseButtons.Right Then
            ' The key gives the help lines in which B_8154_get_target_pos fills Text5_3.
            frmhelp_txt("Text5_3")
        End If
    End Sub

    Private Sub Text6_MouseDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Text6.MouseDown
        If DefInstance.IsLoaded = False Then
            Exit Sub
        End If
        If e.Button = System.Windows.Forms.MouseButtons.Right Then
            ' Text6 is the input that the Set_Position_Bn help text passes through CDbl to
            ' set_position, set_command and reset_target_pos.
            frmhelp_txt("Text6")
        End If
    End Sub

    Private Sub Set_Position_Bn_MouseDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Set_Position_Bn.MouseDown
        If DefInstance.IsLoaded = False Then
            Exit Sub
        End If
        If e.Button = System.Windows.Forms.MouseButtons.Right Then
            ' The Set_Position_Bn key gives four lines in order: set position, set command, reset
            ' error counter and reset target position, all for the chosen axis.
            frmhelp_txt("Set_Position_Bn")
        End If
    End Sub

    Private Sub Text7_MouseDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Text7.MouseDown
        If DefInstance.IsLoaded = False Then
            Exit Sub
        End If
        If e.Button = System.Windows.Forms.MouseButtons.Right Then
            ' Text7's help shows the B_8154_motion_done status turned into text by Check_io_sts.
            ' The DBoolean3 help text also reads this box.
            frmhelp_txt("Text7")
        End If
    End Sub


    ''' <summary>
    ''' The three Text3_ keys show the hex Event_int_factor (2), the hex Error_int_factor (1) and
    ''' the decimal Int_count (0) for the chosen axis.
    ''' </summary>
    Private Sub Text3_2_MouseDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs)
        If DefInstance.IsLoaded = False Then
            Exit Sub
        End If
        If e.Button = System.Windows.Forms.MouseButtons.Right Then
            frmhelp_txt("Text3_2")
        End If
    End Sub

    Private Sub Text3_1_MouseDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs)
        If DefInstance.IsLoaded = False Then
            Exit Sub
        End If
        If e.Button = System.Windows.Forms.MouseButtons.Right Then
            frmhelp_txt("Text3_1")
        End If
    End Sub

    Private Sub Text3_0_MouseDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs)
        If DefInstance.IsLoaded = False Then
            Exit Sub
        End If
        If e.Button = System.Windows.Forms.MouseButtons.Right Then
            frmhelp_txt("Text3_0")
        End If
    End Sub

    ''' <summary>
    ''' The CMDClearINT help lists the three values shown in Text3_0 to Text3_2, each set back to 0.
    ''' </summary>
    Private Sub CMDClearINT_MouseDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs)
        If DefInstance.IsLoaded = False Then
            Exit Sub
        End If
        If e.Button = System.Windows.Forms.MouseButtons.Right Then
            frmhelp_txt("CMDClearINT")
        End If
    End Sub

    ''' <summary>
    ''' The Show_Vel key gives seven help lines, with a blank spacer line before the line that shows
    ''' the speed.
    ''' </summary>
    Private Sub Show_Vel_MouseDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Show_Vel.MouseDown
        If DefInstance.IsLoaded = False Then
            Exit Sub
        End If
        If e.Button = System.Windows.Forms.MouseButtons.Right Then
            frmhelp_txt("Show_Vel")
        End If
    End Sub

    ''' <summary>
    ''' The CMD_Show_Vel key sets empty help text, so a right-click here clears the help box rather
    ''' than leaving the last entry.
    ''' </summary>
    Private Sub CMD_Show_Vel_MouseDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles CMD_Show_Vel.MouseDown
        If DefInstance.IsLoaded = False Then
            Exit Sub
        End If
        If e.Button = System.Windows.Forms.MouseButtons.Right Then
            frmhelp_txt("CMD_Show_Vel")
        End If
    End Sub


    ''' <summary>
    ''' This only fills the help box. Storing SVON_logic and calling B_8154_set_servo happen in the
    ''' CheckedChanged handlers above.
    ''' </summary>
    Private Sub grp_SVON_logic_0_MouseDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles grp_SVON_logic_0.MouseDown
        If DefInstance.IsLoaded = False Then
            Exit Sub
        End If
        If e.Button = System.Windows.Forms.MouseButtons.Right Then
            frmhelp_txt("grp_SVON_logic_0")
        End If
    End Sub

    Private Sub grp_SVON_logic_1_MouseDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles grp_SVON_logic_1.MouseDown
        If DefInstance.IsLoaded = False Then
            Exit Sub
        End If
        If e.Button = System.Windows.Forms.MouseButtons.Right Then
            frmhelp_txt("grp_SVON_logic_1")
        End If
    End Sub

    ''' <summary>
    ''' The CMD_P_change help shows B_8154_p_change fed with Single_axis_move_position_abs2, the
    ''' value the Position2 help text fills.
    ''' </summary>
    Private Sub CMD_P_change_MouseDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs)
        If DefInstance.IsLoaded = False Then
            Exit Sub
        End If
        If e.Button = System.Windows.Forms.MouseButtons.Right Then
            frmhelp_txt("CMD_P_change")
        End If
    End Sub

    ''' <summary>
    ''' The CMD_V_Change help shows B_8154_v_change using the axis's maximum speed and acceleration
    ''' time. By their help text, Maximum_Velocity and T_Acceleration fill those same arrays.
    ''' </summary>
    Private Sub CMD_V_Change_MouseDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs)
        If DefInstance.IsLoaded = False Then
            Exit Sub
        End If
        If e.Button = System.Windows.Forms.MouseButtons.Right Then
            frmhelp_txt("CMD_V_Change")
        End If
    End Sub

    ''' <summary>
    ''' The ActiveX control raises its own event type, so the button is read from
    ''' AxBelbeLia._DDBooleanEvents_MouseDownEvent rather than from a Windows Forms MouseEventArgs.
    ''' </summary>
    Private Sub DBoolean3_MouseDownEvent(ByVal sender As System.Object, ByVal e As AxBelbeLia._DDBooleanEvents_MouseDownEvent) Handles DBoolean3.MouseDownEvent
        ' Same load guard as the Windows Forms handlers.
        If DefInstance.IsLoaded = False Then
            Exit Sub
        End If

        ' The ActiveX event reports the button as a number, and 2 is the right button, which
        ' matches the MouseButtons.Right test used elsewhere.
        If e.button = 2 Then
            frmhelp_txt("DBoolean3")
        End If
    End Sub

    ''' <summary>
    ''' The keys for Label15, Label16, Label20, Label21 and _Label2_0 all set empty help text, so
    ''' right-clicking any of these labels clears the help box.
    ''' </summary>
    Private Sub Label15_MouseDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Label15.MouseDown
        If DefInstance.IsLoaded = False Then
            Exit Sub
        End If
        If e.Button = System.Windows.Forms.MouseButtons.Right Then
            frmhelp_txt("Label15")
        End If
    End Sub

    Private Sub Label16_MouseDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Label16.MouseDown
        If DefInstance.IsLoaded = False Then
            Exit Sub
        End If
        If e.Button = System.Windows.Forms.MouseButtons.Right Then
            frmhelp_txt("Label16")
        End If
    End Sub

    Private Sub Label20_MouseDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Label20.MouseDown
        If DefInstance.IsLoaded = False Then
            Exit Sub
        End If
        If e.Button = System.Windows.Forms.MouseButtons.Right Then
            frmhelp_txt("Label20")
        End If
    End Sub

    Private Sub Label21_MouseDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Label21.MouseDown
        If DefInstance.IsLoaded = False Then
            Exit Sub
        End If
        If e.Button = System.Windows.Forms.MouseButtons.Right Then
            frmhelp_txt("Label21")
        End If
    End Sub

    ''' <summary>
    ''' The key keeps the leading underscore because Select Case in frmhelp_txt matches the string
    ''' exactly.
    ''' </summary>
    Private Sub _Label2_0_MouseDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles _Label2_0.MouseDown
        If DefInstance.IsLoaded = False Then
            Exit Sub
        End If
        If e.Button = System.Windows.Forms.MouseButtons.Right Then
            frmhelp_txt("_Label2_0")
        End If
    End Sub


    ''' <summary>
    ''' The help line shows CDbl of this box stored into Single_axis_move_position_abs1 for the
    ''' chosen axis.
    ''' </summary>
    Private Sub Position1_MouseDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Position1.MouseDown
        If DefInstance.IsLoaded = False Then
            Exit Sub
        End If
        If e.Button = System.Windows.Forms.MouseButtons.Right Then
            frmhelp_txt("Position1")
        End If
    End Sub

    Private Sub Position2_MouseDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Position2.MouseDown
        If DefInstance.IsLoaded = False Then
            Exit Sub
        End If
        If e.Button = System.Windows.Forms.MouseButtons.Right Then
            frmhelp_txt("Position2")
        End If
    End Sub

    ''' <summary>
    ''' Distance's help text stores the box into Single_axis_move_position_rel, the relative
    ''' counterpart of the two absolute targets.
    ''' </summary>
    Private Sub Distance_MouseDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Distance.MouseDown
        If DefInstance.IsLoaded = False Then
            Exit Sub
        End If
        If e.Button = System.Windows.Forms.MouseButtons.Right Then
            frmhelp_txt("Distance")
        End If
    End Sub

    ''' <summary>
    ''' The help shows the same 0 and 1 values that the repeat-mode CheckedChanged handlers store.
    ''' </summary>
    Private Sub grp_Single_axis_move_repeat_mode_0_MouseDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles grp_Single_axis_move_repeat_mode_0.MouseDown
        If DefInstance.IsLoaded = False Then
            Exit Sub
        End If
        If e.Button = System.Windows.Forms.MouseButtons.Right Then
            frmhelp_txt("grp_Single_axis_move_repeat_mode_0")
        End If
    End Sub

    Private Sub grp_Single_axis_move_repeat_mode_1_MouseDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles grp_Single_axis_move_repeat_mode_1.MouseDown
        If DefInstance.IsLoaded = False Then
            Exit Sub
        End If
        If e.Button = System.Windows.Forms.MouseButtons.Right Then
            frmhelp_txt("grp_Single_axis_move_repeat_mode_1")
        End If
    End Sub

    ''' <summary>
    ''' The Check1 help keeps the If, Else and End If lines so the home_move and home_search
    ''' branches read as code.
    ''' </summary>
    Private Sub Check1_MouseDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Check1.MouseDown
        If DefInstance.IsLoaded = False Then
            Exit Sub
        End If
        If e.Button = System.Windows.Forms.MouseButtons.Right Then
            frmhelp_txt("Check1")
        End If
    End Sub

    ''' <summary>
    ''' The profile help keys show the same 0 and 1 assignments the profile CheckedChanged handlers
    ''' make.
    ''' </summary>
    Private Sub grp_Single_axis_move_profile_0_MouseDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles grp_Single_axis_move_profile_0.MouseDown
        If DefInstance.IsLoaded = False Then
            Exit Sub
        End If
        If e.Button = System.Windows.Forms.MouseButtons.Right Then
            frmhelp_txt("grp_Single_axis_move_profile_0")
        End If
    End Sub

    Private Sub grp_Single_axis_move_profile_1_MouseDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles grp_Single_axis_move_profile_1.MouseDown
        If DefInstance.IsLoaded = False Then
            Exit Sub
        End If
        If e.Button = System.Windows.Forms.MouseButtons.Right Then
            frmhelp_txt("grp_Single_axis_move_profile_1")
        End If
    End Sub


    ''' <summary>
    ''' The Start_Velocity help shows its value going to Single_axis_move_speed_min, which the
    ''' Check1 help text passes to both home calls.
    ''' </summary>
    Private Sub Start_Velocity_MouseDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Start_Velocity.MouseDown
        If DefInstance.IsLoaded = False Then
            Exit Sub
        End If
        If e.Button = System.Windows.Forms.MouseButtons.Right Then
            frmhelp_txt("Start_Velocity")
        End If
    End Sub

    Private Sub Maximum_Velocity_MouseDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Maximum_Velocity.MouseDown
        If DefInstance.IsLoaded = False Then
            Exit Sub
        End If
        If e.Button = System.Windows.Forms.MouseButtons.Right Then
            frmhelp_txt("Maximum_Velocity")
        End If
    End Sub

    Private Sub T_Acceleration_MouseDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles T_Acceleration.MouseDown
        If DefInstance.IsLoaded = False Then
            Exit Sub
        End If
        If e.Button = System.Windows.Forms.MouseButtons.Right Then
            frmhelp_txt("T_Acceleration")
        End If
    End Sub

    ''' <summary>
    ''' While profile 0 has greyed this box it is disabled, and a disabled control receives no mouse
    ''' events, so its help appears only under profile 1.
    ''' </summary>
    Private Sub S_Acceleration_MouseDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles S_Acceleration.MouseDown
        If DefInstance.IsLoaded = False Then
            Exit Sub
        End If
        If e.Button = System.Windows.Forms.MouseButtons.Right Then
            frmhelp_txt("S_Acceleration")
        End If
    End Sub

    Private Sub T_Deceleration_MouseDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles T_Deceleration.MouseDown
        If DefInstance.IsLoaded = False Then
            Exit Sub
        End If
        If e.Button = System.Windows.Forms.MouseButtons.Right Then
            frmhelp_txt("T_Deceleration")
        End If
    End Sub

    Private Sub S_Deceleration_MouseDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles S_Deceleration.MouseDown
        If DefInstance.IsLoaded = False Then
            Exit Sub
        End If
        If e.Button = System.Windows.Forms.MouseButtons.Right Then
            frmhelp_txt("S_Deceleration")
        End If
    End Sub

    ''' <summary>
    ''' The Move_Delay help text shows the same times-1000 conversion that the TextChanged handler
    ''' at the top applies.
    ''' </summary>
    Private Sub Move_Delay_MouseDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Move_Delay.MouseDown
        If DefInstance.IsLoaded = False Then
            Exit Sub
        End If
        If e.Button = System.Windows.Forms.MouseButtons.Right Then
            frmhelp_txt("Move_Delay")
        End If
    End Sub

    ''' <summary>
    ''' Per the help text, fix-speed flag 1 enables Text4 and reapplies its range. Flag 0 disables
    ''' Text4 and calls B_8154_unfix_speed_range.
    ''' </summary>
    Private Sub grp_Fix_speed_flag_1_MouseDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs)
        If DefInstance.IsLoaded = False Then
            Exit Sub
        End If
        If e.Button = System.Windows.Forms.MouseButtons.Right Then
            frmhelp_txt("grp_Fix_speed_flag_1")
        End If
    End Sub

    ''' <summary>
    ''' The Text4 help shows its value stored in Speed_range and sent with B_8154_fix_speed_range.
    ''' </summary>
    Private Sub Text4_MouseDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs)
        If DefInstance.IsLoaded = False Then
            Exit Sub
        End If
        If e.Button = System.Windows.Forms.MouseButtons.Right Then
            frmhelp_txt("Text4")
        End If
    End Sub

    Private Sub grp_Fix_speed_flag_0_MouseDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs)
        If DefInstance.IsLoaded = False Then
            Exit Sub
        End If
        If e.Button = System.Windows.Forms.MouseButtons.Right Then
            frmhelp_txt("grp_Fix_speed_flag_0")
        End If
    End Sub


    ''' <summary>
    ''' The Next_Card help shows intChoiceCardNo increased by one.
    ''' </summary>
    Private Sub Next_Card_MouseDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Next_Card.MouseDown
        If DefInstance.IsLoaded = False Then
            Exit Sub
        End If
        If e.Button = System.Windows.Forms.MouseButtons.Right Then
            frmhelp_txt("Next_Card")
        End If
    End Sub

    ''' <summary>
    ''' The Next_Axis help shows intChoiceAxisNo increased by one. Every array write and card call
    ''' in this form is indexed by that number, so an axis change redirects all of them.
    ''' </summary>
    Private Sub Next_Axis_MouseDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Next_Axis.MouseDown
        If DefInstance.IsLoaded = False Then
            Exit Sub
        End If
        If e.Button = System.Windows.Forms.MouseButtons.Right Then
            frmhelp_txt("Next_Axis")
        End If
    End Sub
End Class
