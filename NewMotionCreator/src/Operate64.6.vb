' Handles events for a per-axis motion settings form, writing choices into arrays indexed by
' intChoiceAxisNo and passing them on to B_8164_ routines. Radio-button CheckedChanged handlers
' store a profile, fixed-speed or SVON value for the selected axis and update which input boxes
' are enabled. The many MouseDown handlers share one pattern: a right click passes the control's
' own name as a string to frmhelp_txt. Every handler first returns when DefInstance.IsLoaded is
' false, so events raised before the form finishes loading do nothing. Option Strict Off is needed
' because the handlers read sender.Checked late-bound on a System.Object.
Option Strict Off
Option Explicit On
Imports VB = Microsoft.VisualBasic
Partial Friend Class Operate64
	Inherits System.Windows.Forms.Form

#Region "Windows Form Designer generated code "
	''' <summary>
	''' Declared WithEvents so that the Handles clauses below can bind to its events; the same holds
	''' for the labels that follow.
	''' </summary>
	Public WithEvents Set_Position_Bn As System.Windows.Forms.Button
	Public WithEvents _Label2_0 As System.Windows.Forms.Label
	Public WithEvents Label21 As System.Windows.Forms.Label
	Public WithEvents Label20 As System.Windows.Forms.Label
	Public WithEvents Label16 As System.Windows.Forms.Label
	Public WithEvents Label15 As System.Windows.Forms.Label
#End Region

    ''' <summary>
    ''' Selecting this button stores profile 1 for the chosen axis and sets whether the
    ''' S_Acceleration and S_Deceleration boxes can be edited.
    ''' </summary>
    Private Sub grp_Single_axis_move_profile_1_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles grp_Single_axis_move_profile_1.CheckedChanged
        ' CheckedChanged can fire while designer code sets initial check states; this guard keeps
        ' those early events from writing the arrays or enabling boxes.
        If Not DefInstance.IsLoaded Then Return
        ' CheckedChanged fires for the button being cleared as well as the one being set, so only
        ' the newly checked button acts on the settings.
        If sender.Checked Then
            '設定單軸運動方式
            Single_axis_move_profile(intChoiceAxisNo) = 1
            ' Branches on the stored array value, not the button; with the value 1 written just
            ' above, the Else branch runs and both S_ boxes become editable.
            If Single_axis_move_profile(intChoiceAxisNo) = 0 Then '點對點運動
                S_Acceleration.Enabled = False
                S_Deceleration.Enabled = False
            Else '在事先自定歸零速度 連續移動
                S_Acceleration.Enabled = True
                S_Deceleration.Enabled = True
            End If
        End If
    End Sub

    ''' <summary>
    ''' Selecting this button sets the fixed-speed flag to 1 for the chosen axis and puts Text4 to
    ''' use.
    ''' </summary>
    Private Sub grp_Fix_speed_flag_1_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles grp_Fix_speed_flag_1.CheckedChanged
        If Not DefInstance.IsLoaded Then Return
        If sender.Checked Then
            Fix_speed_flag(intChoiceAxisNo) = 1
            ' Same branch as in the flag-0 handler; with 1 stored here the Else branch runs.
            If Fix_speed_flag(intChoiceAxisNo) = 0 Then 'Disable
                Text4.Enabled = False
                B_8164_unfix_speed_range(intChoiceAxisNo)
            Else 'Enable
                Text4.Enabled = True
                ' Calls the Text4 TextChanged handler directly so the text already in the box is
                ' handled as if just typed, without the user editing it.
                Text4_TextChanged(Text4, New System.EventArgs())
            End If
        End If
    End Sub

    ''' <summary>
    ''' Selecting this button sets the fixed-speed flag to 0 for the chosen axis, making Text4
    ''' read-only and calling B_8164_unfix_speed_range.
    ''' </summary>
    Private Sub grp_Fix_speed_flag_0_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles grp_Fix_speed_flag_0.CheckedChanged
        If Not DefInstance.IsLoaded Then Return
        If sender.Checked Then
            Fix_speed_flag(intChoiceAxisNo) = 0
            ' With 0 stored just above, this branch disables Text4 and calls
            ' B_8164_unfix_speed_range for the same axis index.
            If Fix_speed_flag(intChoiceAxisNo) = 0 Then 'Disable
                Text4.Enabled = False
                B_8164_unfix_speed_range(intChoiceAxisNo)
            Else 'Enable
                Text4.Enabled = True
                Text4_TextChanged(Text4, New System.EventArgs())
            End If
        End If
    End Sub

    ''' <summary>
    ''' Stores SVON logic 0 for the chosen axis and passes it straight to B_8164_set_servo.
    ''' </summary>
    Private Sub grp_SVON_logic_0_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles grp_SVON_logic_0.CheckedChanged
        If Not DefInstance.IsLoaded Then Return
        If sender.Checked Then
            SVON_logic(intChoiceAxisNo) = 0
            ' The value passed is read back from the array, so the array and the call stay in
            ' step; intChoiceAxisNo must already name the intended axis.
            B_8164_set_servo(intChoiceAxisNo, SVON_logic(intChoiceAxisNo))
        End If
    End Sub

    ''' <summary>
    ''' Same as the logic-0 handler but stores and sends 1.
    ''' </summary>
    Private Sub grp_SVON_logic_1_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles grp_SVON_logic_1.CheckedChanged
        If Not DefInstance.IsLoaded Then Return
        If sender.Checked Then
            SVON_logic(intChoiceAxisNo) = 1
            B_8164_set_servo(intChoiceAxisNo, SVON_logic(intChoiceAxisNo))
        End If
    End Sub
	''' <summary>
	''' Context help: a right click calls frmhelp_txt with this control's name, and other buttons
	''' are ignored. The string is a literal, so renaming the control leaves the old name in the
	''' call.
	''' </summary>
	Private Sub Command_Position_MouseDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Command_Position.MouseDown
        If Not DefInstance.IsLoaded Then Return
        ' Left and middle clicks fall through, so normal clicks on the control work as usual.
        If e.Button = System.Windows.Forms.MouseButtons.Right Then
            Call frmhelp_txt("Command_Position")
        End If
	End Sub
	''' <summary>
	''' Text5_1 through Text5_3 each pass their own name, so one help routine can tell the boxes
	''' apart.
	''' </summary>
	Private Sub Text5_1_MouseDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Text5_1.MouseDown
        If Not DefInstance.IsLoaded Then Return
        If e.Button = System.Windows.Forms.MouseButtons.Right Then
            Call frmhelp_txt("Text5_1")
        End If
	End Sub
	Private Sub Text5_2_MouseDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Text5_2.MouseDown
        If Not DefInstance.IsLoaded Then Return
        If e.Button = System.Windows.Forms.MouseButtons.Right Then
            Call frmhelp_txt("Text5_2")
        End If
	End Sub
	Private Sub Text5_3_MouseDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Text5_3.MouseDown
        If Not DefInstance.IsLoaded Then Return
        If e.Button = System.Windows.Forms.MouseButtons.Right Then
            Call frmhelp_txt("Text5_3")
        End If
	End Sub
	Private Sub Text6_MouseDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Text6.MouseDown
        If Not DefInstance.IsLoaded Then Return
        If e.Button = System.Windows.Forms.MouseButtons.Right Then
            Call frmhelp_txt("Text6")
        End If
	End Sub
	Private Sub Set_Position_Bn_MouseDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Set_Position_Bn.MouseDown
        If Not DefInstance.IsLoaded Then Return
        If e.Button = System.Windows.Forms.MouseButtons.Right Then
            Call frmhelp_txt("Set_Position_Bn")
        End If
	End Sub
	Private Sub Text7_MouseDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Text7.MouseDown
        If Not DefInstance.IsLoaded Then Return
        If e.Button = System.Windows.Forms.MouseButtons.Right Then
            Call frmhelp_txt("Text7")
        End If
	End Sub
	Private Sub Text3_2_MouseDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Text3_2.MouseDown
        If Not DefInstance.IsLoaded Then Return
        If e.Button = System.Windows.Forms.MouseButtons.Right Then
            Call frmhelp_txt("Text3_2")
        End If
	End Sub
	Private Sub Text3_1_MouseDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Text3_1.MouseDown
        If Not DefInstance.IsLoaded Then Return
        If e.Button = System.Windows.Forms.MouseButtons.Right Then
            Call frmhelp_txt("Text3_1")
        End If
	End Sub
	Private Sub Text3_0_MouseDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Text3_0.MouseDown
        If Not DefInstance.IsLoaded Then Return
        If e.Button = System.Windows.Forms.MouseButtons.Right Then
            Call frmhelp_txt("Text3_0")
        End If
	End Sub
	''' <summary>
	''' Help for CMDClearINT; the button's click action is handled apart from this MouseDown.
	''' </summary>
	Private Sub CMDClearINT_MouseDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles CMDClearINT.MouseDown
        If Not DefInstance.IsLoaded Then Return
        If e.Button = System.Windows.Forms.MouseButtons.Right Then
            Call frmhelp_txt("CMDClearINT")
        End If
	End Sub
	''' <summary>
	''' Show_Vel and CMD_Show_Vel each send their own name, so they get separate help calls.
	''' </summary>
	Private Sub Show_Vel_MouseDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Show_Vel.MouseDown
        If Not DefInstance.IsLoaded Then Return
        If e.Button = System.Windows.Forms.MouseButtons.Right Then
            Call frmhelp_txt("Show_Vel")
        End If
	End Sub
	Private Sub CMD_Show_Vel_MouseDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles CMD_Show_Vel.MouseDown
        If Not DefInstance.IsLoaded Then Return
        If e.Button = System.Windows.Forms.MouseButtons.Right Then
            Call frmhelp_txt("CMD_Show_Vel")
        End If
	End Sub
	''' <summary>
	''' Right-clicking a radio button shows help; this MouseDown handler does not change the SVON
	''' setting.
	''' </summary>
	Private Sub grp_SVON_logic_0_MouseDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles grp_SVON_logic_0.MouseDown
        If Not DefInstance.IsLoaded Then Return
        If e.Button = System.Windows.Forms.MouseButtons.Right Then
            Call frmhelp_txt("grp_SVON_logic_0")
        End If
	End Sub
	Private Sub grp_SVON_logic_1_MouseDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles grp_SVON_logic_1.MouseDown
        If Not DefInstance.IsLoaded Then Return
        If e.Button = System.Windows.Forms.MouseButtons.Right Then
            Call frmhelp_txt("grp_SVON_logic_1")
        End If
	End Sub
	''' <summary>
	''' CMD_P_change and CMD_V_Change each send their own control name.
	''' </summary>
	Private Sub CMD_P_change_MouseDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles CMD_P_change.MouseDown
        If Not DefInstance.IsLoaded Then Return
        If e.Button = System.Windows.Forms.MouseButtons.Right Then
            Call frmhelp_txt("CMD_P_change")
        End If
	End Sub
	Private Sub CMD_V_Change_MouseDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles CMD_V_Change.MouseDown
        If Not DefInstance.IsLoaded Then Return
        If e.Button = System.Windows.Forms.MouseButtons.Right Then
            Call frmhelp_txt("CMD_V_Change")
        End If
	End Sub
	''' <summary>
	''' The ActiveX control raises its own MouseDownEvent, whose argument holds the button as a
	''' number rather than a MouseButtons value, so the test uses the literal 2.
	''' </summary>
	Private Sub DBoolean3_MouseDownEvent(ByVal sender As System.Object, ByVal e As AxBelbeLia._DDBooleanEvents_MouseDownEvent) Handles DBoolean3.MouseDownEvent
        If Not DefInstance.IsLoaded Then Return
        If e.button = 2 Then
            Call frmhelp_txt("DBoolean3")
        End If
	End Sub
	''' <summary>
	''' Labels also take right clicks, so the help can cover their captions as well as the input
	''' controls.
	''' </summary>
	Private Sub Label15_MouseDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Label15.MouseDown
        If Not DefInstance.IsLoaded Then Return
        If e.Button = System.Windows.Forms.MouseButtons.Right Then
            Call frmhelp_txt("Label15")
        End If
	End Sub
	Private Sub Label16_MouseDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Label16.MouseDown
        If Not DefInstance.IsLoaded Then Return
        If e.Button = System.Windows.Forms.MouseButtons.Right Then
            Call frmhelp_txt("Label16")
        End If
	End Sub
	Private Sub Label20_MouseDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Label20.MouseDown
        If Not DefInstance.IsLoaded Then Return
        If e.Button = System.Windows.Forms.MouseButtons.Right Then
            Call frmhelp_txt("Label20")
        End If
	End Sub
	Private Sub Label21_MouseDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Label21.MouseDown
        If Not DefInstance.IsLoaded Then Return
        If e.Button = System.Windows.Forms.MouseButtons.Right Then
            Call frmhelp_txt("Label21")
        End If
	End Sub
	''' <summary>
	''' The leading underscore is part of the control's name, so the help string carries it too.
	''' </summary>
	Private Sub _Label2_0_MouseDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles _Label2_0.MouseDown
        If Not DefInstance.IsLoaded Then Return
        If e.Button = System.Windows.Forms.MouseButtons.Right Then
            Call frmhelp_txt("_Label2_0")
        End If
	End Sub
	''' <summary>
	''' Position1, Position2 and Distance each send their own name to frmhelp_txt.
	''' </summary>
	Private Sub Position1_MouseDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Position1.MouseDown
        If Not DefInstance.IsLoaded Then Return
        If e.Button = System.Windows.Forms.MouseButtons.Right Then
            Call frmhelp_txt("Position1")
        End If
	End Sub
	Private Sub Position2_MouseDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Position2.MouseDown
        If Not DefInstance.IsLoaded Then Return
        If e.Button = System.Windows.Forms.MouseButtons.Right Then
            Call frmhelp_txt("Position2")
        End If
	End Sub
	Private Sub Distance_MouseDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Distance.MouseDown
        If Not DefInstance.IsLoaded Then Return
        If e.Button = System.Windows.Forms.MouseButtons.Right Then
            Call frmhelp_txt("Distance")
        End If
	End Sub
	''' <summary>
	''' Right-clicking either repeat-mode radio button shows help only; no CheckedChanged handler
	''' for them appears in this code.
	''' </summary>
	Private Sub grp_Single_axis_move_repeat_mode_0_MouseDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles grp_Single_axis_move_repeat_mode_0.MouseDown
        If Not DefInstance.IsLoaded Then Return
        If e.Button = System.Windows.Forms.MouseButtons.Right Then
            Call frmhelp_txt("grp_Single_axis_move_repeat_mode_0")
        End If
	End Sub
	Private Sub grp_Single_axis_move_repeat_mode_1_MouseDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles grp_Single_axis_move_repeat_mode_1.MouseDown
        If Not DefInstance.IsLoaded Then Return
        If e.Button = System.Windows.Forms.MouseButtons.Right Then
            Call frmhelp_txt("grp_Single_axis_move_repeat_mode_1")
        End If
	End Sub
	''' <summary>
	''' Help for Check1; no other handler for it appears in this code.
	''' </summary>
	Private Sub Check1_MouseDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Check1.MouseDown
        If Not DefInstance.IsLoaded Then Return
        If e.Button = System.Windows.Forms.MouseButtons.Right Then
            Call frmhelp_txt("Check1")
        End If
	End Sub

	''' <summary>
	''' Help for the profile-0 radio button; right-clicking does not run the profile CheckedChanged
	''' logic.
	''' </summary>
	Private Sub grp_Single_axis_move_profile_0_MouseDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles grp_Single_axis_move_profile_0.MouseDown
        If Not DefInstance.IsLoaded Then Return
        If e.Button = System.Windows.Forms.MouseButtons.Right Then
            Call frmhelp_txt("grp_Single_axis_move_profile_0")
        End If
	End Sub
	Private Sub grp_Single_axis_move_profile_1_MouseDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles grp_Single_axis_move_profile_1.MouseDown
        If Not DefInstance.IsLoaded Then Return
        If e.Button = System.Windows.Forms.MouseButtons.Right Then
            Call frmhelp_txt("grp_Single_axis_move_profile_1")
        End If
	End Sub
	''' <summary>
	''' The speed and ramp inputs from Start_Velocity through Move_Delay each pass their own name,
	''' one handler per box.
	''' </summary>
	Private Sub Start_Velocity_MouseDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Start_Velocity.MouseDown
        If Not DefInstance.IsLoaded Then Return
        If e.Button = System.Windows.Forms.MouseButtons.Right Then
            Call frmhelp_txt("Start_Velocity")
        End If
	End Sub
	Private Sub Maximum_Velocity_MouseDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Maximum_Velocity.MouseDown
        If Not DefInstance.IsLoaded Then Return
        If e.Button = System.Windows.Forms.MouseButtons.Right Then
            Call frmhelp_txt("Maximum_Velocity")
        End If
	End Sub
	Private Sub T_Acceleration_MouseDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles T_Acceleration.MouseDown
        If Not DefInstance.IsLoaded Then Return
        If e.Button = System.Windows.Forms.MouseButtons.Right Then
            Call frmhelp_txt("T_Acceleration")
        End If
	End Sub
	''' <summary>
	''' S_Acceleration can be disabled by the profile handler; this right-click handler only opens
	''' help for it.
	''' </summary>
	Private Sub S_Acceleration_MouseDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles S_Acceleration.MouseDown
        If Not DefInstance.IsLoaded Then Return
        If e.Button = System.Windows.Forms.MouseButtons.Right Then
            Call frmhelp_txt("S_Acceleration")
        End If
	End Sub
	Private Sub T_Deceleration_MouseDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles T_Deceleration.MouseDown
        If Not DefInstance.IsLoaded Then Return
        If e.Button = System.Windows.Forms.MouseButtons.Right Then
            Call frmhelp_txt("T_Deceleration")
        End If
	End Sub
	Private Sub S_Deceleration_MouseDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles S_Deceleration.MouseDown
        If Not DefInstance.IsLoaded Then Return
        If e.Button = System.Windows.Forms.MouseButtons.Right Then
            Call frmhelp_txt("S_Deceleration")
        End If
	End Sub
	Private Sub Move_Delay_MouseDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Move_Delay.MouseDown
        If Not DefInstance.IsLoaded Then Return
        If e.Button = System.Windows.Forms.MouseButtons.Right Then
            Call frmhelp_txt("Move_Delay")
        End If
	End Sub


	''' <summary>
	''' Help for the fixed-speed radio buttons and Text4; the help calls do not change
	''' Fix_speed_flag.
	''' </summary>
	Private Sub grp_Fix_speed_flag_1_MouseDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles grp_Fix_speed_flag_1.MouseDown
        If Not DefInstance.IsLoaded Then Return
        If e.Button = System.Windows.Forms.MouseButtons.Right Then
            Call frmhelp_txt("grp_Fix_speed_flag_1")
        End If
	End Sub
	''' <summary>
	''' Text4 may be disabled by the fixed-speed handlers; this handler only opens help for it.
	''' </summary>
	Private Sub Text4_MouseDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Text4.MouseDown
        If Not DefInstance.IsLoaded Then Return
        If e.Button = System.Windows.Forms.MouseButtons.Right Then
            Call frmhelp_txt("Text4")
        End If
	End Sub
	Private Sub grp_Fix_speed_flag_0_MouseDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles grp_Fix_speed_flag_0.MouseDown
        If Not DefInstance.IsLoaded Then Return
        If e.Button = System.Windows.Forms.MouseButtons.Right Then
            Call frmhelp_txt("grp_Fix_speed_flag_0")
        End If
	End Sub
	''' <summary>
	''' Help for Next_Card; changing cards is handled elsewhere.
	''' </summary>
	Private Sub Next_Card_MouseDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Next_Card.MouseDown
        If Not DefInstance.IsLoaded Then Return
        If e.Button = System.Windows.Forms.MouseButtons.Right Then
            Call frmhelp_txt("Next_Card")
        End If
	End Sub

	''' <summary>
	''' Help for Next_Axis; the handlers above use intChoiceAxisNo as the axis index, and this one
	''' only opens help.
	''' </summary>
	Private Sub Next_Axis_MouseDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Next_Axis.MouseDown
        If Not DefInstance.IsLoaded Then Return
        If e.Button = System.Windows.Forms.MouseButtons.Right Then
            Call frmhelp_txt("Next_Axis")
        End If
	End Sub

End Class
