' Runs a two-panel motion form in which each panel works on one axis, chosen by its own axis
' index, and both panels write into per-axis arrays that are indexed by those axis numbers.
' Right-clicking a control sends that control's name to frmhelp_txt, which puts a code-like
' description of the control's action into the help form's text box. The four Position text boxes
' check what the user types and copy numeric values into the absolute-position arrays for the
' selected axis. Every event handler returns early unless DefInstance.IsLoaded is set. Closing the
' form stops both axes, aborts both worker threads and clears the loaded flags, so later events do
' nothing.
Option Strict Off
Option Explicit On
Partial Friend Class twoaxisoperate02
	Inherits System.Windows.Forms.Form
	''' <summary>
	''' Holds 33 Integer entries, indices 0 through 32. The Show_Vel help text multiplies an axis's
	''' speed by its entry here, so this array supplies the sign of a displayed velocity.
	''' </summary>
	Dim move_direction(32) As Integer
	''' <summary>
	''' The card and axis numbers for panel 1. The axis number is the index that every panel-1 array
	''' access in this form uses.
	''' </summary>
	Dim intChoiceCardNo1 As Integer
	Dim intChoiceAxisNo1 As Integer
	''' <summary>
	''' The card and axis numbers for panel 2. If intChoiceAxisNo2 equals intChoiceAxisNo1, both
	''' panels read and write the same array slots.
	''' </summary>
	Dim intChoiceCardNo2 As Integer
	Dim intChoiceAxisNo2 As Integer
	''' <summary>
	''' While this flag is 1, the Position TextChanged handlers return before validating, so text
	''' placed in those boxes is neither checked nor stored.
	''' </summary>
	Dim para_flag As Integer
	''' <summary>
	''' Two slots: index 0 holds the signed velocity for panel 1 and index 1 holds it for panel 2,
	''' as the Show_Vel help text describes.
	''' </summary>
	Dim velcityarray(1) As Double
	''' <summary>
	''' Both threads are built with their entry delegates when the form instance is created. The
	''' Closed handler aborts both, so each field must still refer to its thread at that point.
	''' </summary>
	Dim Thread_0 As New System.Threading.Thread(AddressOf Thread_repeat_mode_0)
	Dim Thread_1 As New System.Threading.Thread(AddressOf Thread_repeat_mode_1)

    Public WithEvents Command_Position_1 As System.Windows.Forms.TextBox
    Public WithEvents cmd_STOP_1 As System.Windows.Forms.Button
    Public WithEvents Command_Position_2 As System.Windows.Forms.TextBox
    Public WithEvents cmd_STOP_2 As System.Windows.Forms.Button
    Public WithEvents Next_Axis_2 As System.Windows.Forms.Button
    Public WithEvents Next_Card_2 As System.Windows.Forms.Button
    Public WithEvents Distance2 As System.Windows.Forms.TextBox
    Public WithEvents Repeat_Mode_ON_2 As System.Windows.Forms.RadioButton
    Public WithEvents Repeat_Mode_OFF_2 As System.Windows.Forms.RadioButton
    Public WithEvents Start_Velocity_2 As System.Windows.Forms.TextBox
    Public WithEvents Maximum_Velocity_2 As System.Windows.Forms.TextBox
    Public WithEvents T_Acceleration_2 As System.Windows.Forms.TextBox
    Public WithEvents T_Deceleration_2 As System.Windows.Forms.TextBox
    Public WithEvents Distance1 As System.Windows.Forms.TextBox
    Public WithEvents T_Deceleration_1 As System.Windows.Forms.TextBox
    Public WithEvents T_Acceleration_1 As System.Windows.Forms.TextBox
    Public WithEvents Maximum_Velocity_1 As System.Windows.Forms.TextBox
    Public WithEvents Repeat_Mode_ON_1 As System.Windows.Forms.RadioButton
    Public WithEvents Repeat_Mode_OFF_1 As System.Windows.Forms.RadioButton
    Public WithEvents S_Deceleration_1 As System.Windows.Forms.TextBox
    Public WithEvents S_Acceleration_1 As System.Windows.Forms.TextBox
    Public WithEvents Vel_S_Curve_1 As System.Windows.Forms.RadioButton
    Public WithEvents Vel_T_Curve_1 As System.Windows.Forms.RadioButton
    Public WithEvents Vel_S_Curve_2 As System.Windows.Forms.RadioButton
    Public WithEvents Vel_T_Curve_2 As System.Windows.Forms.RadioButton
    Public WithEvents S_Acceleration_2 As System.Windows.Forms.TextBox
    Public WithEvents S_Deceleration_2 As System.Windows.Forms.TextBox
    Public WithEvents Next_Axis_1 As System.Windows.Forms.Button
    Public WithEvents Next_Card_1 As System.Windows.Forms.Button
    Public WithEvents Move_Delay_1 As System.Windows.Forms.TextBox
    Public WithEvents Move_Delay_2 As System.Windows.Forms.TextBox
    Public WithEvents Show_Vel_1 As System.Windows.Forms.TextBox
    Public WithEvents Show_Vel_2 As System.Windows.Forms.TextBox
    Public WithEvents Start_Velocity_1 As System.Windows.Forms.TextBox
    Public WithEvents Position1_1 As System.Windows.Forms.TextBox
    Public WithEvents Position1_2 As System.Windows.Forms.TextBox
    Public WithEvents Position2_1 As System.Windows.Forms.TextBox
    Public WithEvents Position2_2 As System.Windows.Forms.TextBox
    Public WithEvents Button2 As System.Windows.Forms.Button
    Public WithEvents Button1 As System.Windows.Forms.Button
    Public WithEvents grp_SVON_logic_A_1 As System.Windows.Forms.RadioButton
    Public WithEvents grp_SVON_logic_A_0 As System.Windows.Forms.RadioButton
    Public WithEvents grp_SVON_logic_B_1 As System.Windows.Forms.RadioButton
    Public WithEvents grp_SVON_logic_B_0 As System.Windows.Forms.RadioButton

    ''' <summary>
    ''' The right-click help handlers below all work the same way: the IsLoaded guard comes first,
    ''' then only a right button press forwards a hard-coded control name to frmhelp_txt. Other
    ''' mouse buttons are ignored.
    ''' </summary>
    Private Sub S_Acceleration_1_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles S_Acceleration_1.MouseDown
        ' Returns at once if the form is no longer marked loaded, for example after the Closed
        ' handler has cleared the flag.
        If Not DefInstance.IsLoaded Then Exit Sub
        ' The literal passed to frmhelp_txt must match a Case label exactly. A misspelled name
        ' matches no case and shows stale help text.
        If e.Button = Windows.Forms.MouseButtons.Right Then
            frmhelp_txt("S_Acceleration_1")
        End If
    End Sub

    Private Sub S_Deceleration_1_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles S_Deceleration_1.MouseDown
        If Not DefInstance.IsLoaded Then Exit Sub
        If e.Button = Windows.Forms.MouseButtons.Right Then
            frmhelp_txt("S_Deceleration_1")
        End If
    End Sub

    Private Sub Distance1_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Distance1.MouseDown
        If Not DefInstance.IsLoaded Then Exit Sub
        If e.Button = Windows.Forms.MouseButtons.Right Then
            frmhelp_txt("Distance1")
        End If
    End Sub


    ''' <summary>
    ''' The help text describes a Next button as adding 1 to the panel's card number.
    ''' </summary>
    Private Sub Next_Card_1_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Next_Card_1.MouseDown
        If Not DefInstance.IsLoaded Then Exit Sub
        If e.Button = Windows.Forms.MouseButtons.Right Then
            frmhelp_txt("Next_Card_1")
        End If
    End Sub

    Private Sub Next_Axis_1_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Next_Axis_1.MouseDown
        If Not DefInstance.IsLoaded Then Exit Sub
        If e.Button = Windows.Forms.MouseButtons.Right Then
            frmhelp_txt("Next_Axis_1")
        End If
    End Sub

    Private Sub Repeat_Mode_OFF_1_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Repeat_Mode_OFF_1.MouseDown
        If Not DefInstance.IsLoaded Then Exit Sub
        If e.Button = Windows.Forms.MouseButtons.Right Then
            frmhelp_txt("Repeat_Mode_OFF_1")
        End If
    End Sub

    Private Sub Repeat_Mode_ON_1_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Repeat_Mode_ON_1.MouseDown
        If Not DefInstance.IsLoaded Then Exit Sub
        If e.Button = Windows.Forms.MouseButtons.Right Then
            frmhelp_txt("Repeat_Mode_ON_1")
        End If
    End Sub

    ''' <summary>
    ''' The help text maps the T-curve button to a profile value of 0 and the S-curve button to 1.
    ''' </summary>
    Private Sub Vel_T_Curve_1_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Vel_T_Curve_1.MouseDown
        If Not DefInstance.IsLoaded Then Exit Sub
        If e.Button = Windows.Forms.MouseButtons.Right Then
            frmhelp_txt("Vel_T_Curve_1")
        End If
    End Sub

    Private Sub Vel_S_Curve_1_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Vel_S_Curve_1.MouseDown
        If Not DefInstance.IsLoaded Then Exit Sub
        If e.Button = Windows.Forms.MouseButtons.Right Then
            frmhelp_txt("Vel_S_Curve_1")
        End If
    End Sub

    ''' <summary>
    ''' The panel-2 handlers mirror the panel-1 handlers. The only difference is the control name
    ''' they pass, whose help text uses intChoiceAxisNo2.
    ''' </summary>
    Private Sub Start_Velocity_2_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Start_Velocity_2.MouseDown
        If Not DefInstance.IsLoaded Then Exit Sub
        If e.Button = Windows.Forms.MouseButtons.Right Then
            frmhelp_txt("Start_Velocity_2")
        End If
    End Sub

    Private Sub Maximum_Velocity_2_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Maximum_Velocity_2.MouseDown
        If Not DefInstance.IsLoaded Then Exit Sub
        If e.Button = Windows.Forms.MouseButtons.Right Then
            frmhelp_txt("Maximum_Velocity_2")
        End If
    End Sub

    Private Sub Move_Delay_2_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Move_Delay_2.MouseDown
        If Not DefInstance.IsLoaded Then Exit Sub
        If e.Button = Windows.Forms.MouseButtons.Right Then
            frmhelp_txt("Move_Delay_2")
        End If
    End Sub

    Private Sub T_Acceleration_2_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles T_Acceleration_2.MouseDown
        If Not DefInstance.IsLoaded Then Exit Sub
        If e.Button = Windows.Forms.MouseButtons.Right Then
            frmhelp_txt("T_Acceleration_2")
        End If
    End Sub

    Private Sub T_Deceleration_2_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles T_Deceleration_2.MouseDown
        If Not DefInstance.IsLoaded Then Exit Sub
        If e.Button = Windows.Forms.MouseButtons.Right Then
            frmhelp_txt("T_Deceleration_2")
        End If
    End Sub

    Private Sub S_Acceleration_2_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles S_Acceleration_2.MouseDown
        If Not DefInstance.IsLoaded Then Exit Sub
        If e.Button = Windows.Forms.MouseButtons.Right Then
            frmhelp_txt("S_Acceleration_2")
        End If
    End Sub

    Private Sub S_Deceleration_2_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles S_Deceleration_2.MouseDown
        If Not DefInstance.IsLoaded Then Exit Sub
        If e.Button = Windows.Forms.MouseButtons.Right Then
            frmhelp_txt("S_Deceleration_2")
        End If
    End Sub

    Private Sub Distance2_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Distance2.MouseDown
        If Not DefInstance.IsLoaded Then Exit Sub
        If e.Button = Windows.Forms.MouseButtons.Right Then
            frmhelp_txt("Distance2")
        End If
    End Sub

    Private Sub Next_Card_2_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Next_Card_2.MouseDown
        If Not DefInstance.IsLoaded Then Exit Sub
        If e.Button = Windows.Forms.MouseButtons.Right Then
            frmhelp_txt("Next_Card_2")
        End If
    End Sub

    Private Sub Next_Axis_2_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Next_Axis_2.MouseDown
        If Not DefInstance.IsLoaded Then Exit Sub
        If e.Button = Windows.Forms.MouseButtons.Right Then
            frmhelp_txt("Next_Axis_2")
        End If
    End Sub

    Private Sub Repeat_Mode_OFF_2_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Repeat_Mode_OFF_2.MouseDown
        If Not DefInstance.IsLoaded Then Exit Sub
        If e.Button = Windows.Forms.MouseButtons.Right Then
            frmhelp_txt("Repeat_Mode_OFF_2")
        End If
    End Sub

    Private Sub Repeat_Mode_ON_2_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Repeat_Mode_ON_2.MouseDown
        If Not DefInstance.IsLoaded Then Exit Sub
        If e.Button = Windows.Forms.MouseButtons.Right Then
            frmhelp_txt("Repeat_Mode_ON_2")
        End If
    End Sub

    Private Sub Vel_T_Curve_2_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Vel_T_Curve_2.MouseDown
        If Not DefInstance.IsLoaded Then Exit Sub
        If e.Button = Windows.Forms.MouseButtons.Right Then
            frmhelp_txt("Vel_T_Curve_2")
        End If
    End Sub

    Private Sub Vel_S_Curve_2_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Vel_S_Curve_2.MouseDown
        If Not DefInstance.IsLoaded Then Exit Sub
        If e.Button = Windows.Forms.MouseButtons.Right Then
            frmhelp_txt("Vel_S_Curve_2")
        End If
    End Sub

    ''' <summary>
    ''' Builds a multi-line description of the statements tied to the named control, stores it in
    ''' txtfrmhelp, and then copies it into the help form's TextBox1. Only txtfrmhelp's text changes
    ''' here; the form's arrays are left as they are.
    ''' </summary>
    Private Sub frmhelp_txt(ByVal sendbox As String)
        ' If sendbox matches no Case, txtfrmhelp keeps the text from the previous call, and that
        ' old text is written to the help box again.
        Select Case sendbox

            ' Single-line cases assign the whole string, which replaces any earlier contents
            ' without a trailing line break.
            Case "Start_Velocity_1"
                txtfrmhelp = "Single_axis_move_speed_min(intChoiceAxisNo1) = CDbl(Start_Velocity_1.Text)"
            Case "Maximum_Velocity_1"
                txtfrmhelp = "Single_axis_move_speed_max(intChoiceAxisNo1) = CDbl(Maximum_Velocity_1.Text)"
            Case "Move_Delay_1"
                ' The delay help text shows the box value multiplied by 1000 before it is stored.
                ' For example, an entry of 0.5 becomes 500 in the array.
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
                ' Multi-line cases start from an empty string so nothing from an earlier call
                ' carries over. Each appended statement then ends with vbCr & vbLf, a CR-LF pair,
                ' so each statement shows on its own line in the help box.
                txtfrmhelp = ""
                txtfrmhelp = txtfrmhelp & "Single_axis_move_position_rel(intChoiceAxisNo1) = CDbl(Distance1.Text)" & vbCr & vbLf
            Case "Next_Card_1"
                txtfrmhelp = "intChoiceCardNo1 = intChoiceCardNo1 + 1"
            Case "Next_Axis_1"
                txtfrmhelp = "intChoiceAxisNo1 = intChoiceAxisNo1 + 1"
            Case "Repeat_Mode_OFF_1"
                ' The repeat-mode radio buttons map to values 0 (off) and 1 (on) in the
                ' repeat-mode array for the panel's axis.
                txtfrmhelp = "Single_axis_move_repeat_mode(intChoiceAxisNo1) = 0"
            Case "Repeat_Mode_ON_1"
                txtfrmhelp = "Single_axis_move_repeat_mode(intChoiceAxisNo1) = 1"
            Case "Vel_T_Curve_1"
                txtfrmhelp = "Single_axis_move_profile(intChoiceAxisNo1) = 0"
            Case "Vel_S_Curve_1"
                txtfrmhelp = "Single_axis_move_profile(intChoiceAxisNo1) = 1"
            Case "Position1_1"
                txtfrmhelp = ""
                ' These Position strings match the assignments that the Position TextChanged
                ' handlers below actually make.
                txtfrmhelp = txtfrmhelp & "Single_axis_move_position_abs1(intChoiceAxisNo1) = CDbl(Position1_1.Text)" & vbCr & vbLf
            Case "Position1_2"
                txtfrmhelp = ""
                txtfrmhelp = txtfrmhelp & "Single_axis_move_position_abs2(intChoiceAxisNo1) = CDbl(Position1_2.Text)" & vbCr & vbLf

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
                txtfrmhelp = txtfrmhelp & "Single_axis_move_position_rel(intChoiceAxisNo2) = CDbl(Distance2.Text)" & vbCr & vbLf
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
                txtfrmhelp = txtfrmhelp & "Single_axis_move_position_abs1(intChoiceAxisNo2) = CDbl(Position2_1.Text)" & vbCr & vbLf
            Case "Position2_2"
                txtfrmhelp = ""
                txtfrmhelp = txtfrmhelp & "Single_axis_move_position_abs2(intChoiceAxisNo2) = CDbl(Position2_2.Text)" & vbCr & vbLf

            ' The SVON cases describe two steps in order: the logic value is stored for the axis
            ' first, and then B_8102_set_servo is called with that stored value. Group A uses
            ' panel 1's axis and group B uses panel 2's axis.
            Case "grp_SVON_logic_A_0"
                txtfrmhelp = ""
                txtfrmhelp = txtfrmhelp & "SVON_logic(intChoiceAxisNo1) = 0" & vbCr & vbLf
                txtfrmhelp = txtfrmhelp & "B_8102_set_servo(intChoiceAxisNo1, SVON_logic(intChoiceAxisNo1))" & vbCr & vbLf
            Case "grp_SVON_logic_A_1"
                txtfrmhelp = ""
                txtfrmhelp = txtfrmhelp & "SVON_logic(intChoiceAxisNo1) = 1" & vbCr & vbLf
                txtfrmhelp = txtfrmhelp & "B_8102_set_servo(intChoiceAxisNo1, SVON_logic(intChoiceAxisNo1))" & vbCr & vbLf
            Case "grp_SVON_logic_B_0"
                txtfrmhelp = ""
                txtfrmhelp = txtfrmhelp & "SVON_logic(intChoiceAxisNo2) = 0" & vbCr & vbLf
                txtfrmhelp = txtfrmhelp & "B_8102_set_servo(intChoiceAxisNo2, SVON_logic(intChoiceAxisNo2))" & vbCr & vbLf
            Case "grp_SVON_logic_B_1"
                txtfrmhelp = ""
                txtfrmhelp = txtfrmhelp & "SVON_logic(intChoiceAxisNo2) = 1" & vbCr & vbLf
                txtfrmhelp = txtfrmhelp & "B_8102_set_servo(intChoiceAxisNo2, SVON_logic(intChoiceAxisNo2))" & vbCr & vbLf

            ' Describes reading the axis position into CMD through B_8102_get_position, then
            ' showing it as text with Str. Str puts a leading space before non-negative numbers.
            Case "Command_Position_1"
                txtfrmhelp = ""
                txtfrmhelp = txtfrmhelp & "B_8102_get_position(intChoiceAxisNo1, CMD)" & vbCr & vbLf
                txtfrmhelp = txtfrmhelp & "Command_Position_1.Text = Str(CMD)" & vbCr & vbLf
            Case "Command_Position_2"
                txtfrmhelp = ""
                txtfrmhelp = txtfrmhelp & "B_8102_get_position(intChoiceAxisNo2, CMD)" & vbCr & vbLf
                txtfrmhelp = txtfrmhelp & "Command_Position_2.Text = Str(CMD)" & vbCr & vbLf
            Case "Show_Vel_1"
                txtfrmhelp = ""
                txtfrmhelp = txtfrmhelp & "B_8102_get_current_speed(intChoiceAxisNo1, Speed)" & vbCr & vbLf
                ' The displayed velocity is the speed reading times the axis's move_direction
                ' entry. For example, a speed of 500 with an entry of -1 shows -500, and an entry
                ' of 0 shows 0 whatever the speed.
                txtfrmhelp = txtfrmhelp & "velcityarray(0) = Speed * CDbl(move_direction(intChoiceAxisNo1))" & vbCr & vbLf
                txtfrmhelp = txtfrmhelp & "Show_Vel_1.Text = CStr(velcityarray(0))" & vbCr & vbLf
            Case "Show_Vel_2"
                txtfrmhelp = ""
                txtfrmhelp = txtfrmhelp & "B_8102_get_current_speed(intChoiceAxisNo2, Speed)" & vbCr & vbLf
                txtfrmhelp = txtfrmhelp & "velcityarray(1) = Speed * CDbl(move_direction(intChoiceAxisNo2))" & vbCr & vbLf
                txtfrmhelp = txtfrmhelp & "Show_Vel_2.Text = CStr(velcityarray(1))" & vbCr & vbLf
            Case "cmd_STOP_1"
                txtfrmhelp = ""
                ' The stop text picks between two calls based on the motion_done result. When it
                ' equals 14, B_8102_emg_stop is used; otherwise B_8102_sd_stop is used with that
                ' axis's deceleration time.
                txtfrmhelp = txtfrmhelp & "If (B_8102_motion_done(intChoiceAxisNo1) = 14) Then" & vbCr & vbLf
                txtfrmhelp = txtfrmhelp & "B_8102_emg_stop(intChoiceAxisNo1)" & vbCr & vbLf
                txtfrmhelp = txtfrmhelp & "Else" & vbCr & vbLf
                txtfrmhelp = txtfrmhelp & "B_8102_sd_stop(intChoiceAxisNo1, Single_axis_move_time_dec(intChoiceAxisNo1))" & vbCr & vbLf
                txtfrmhelp = txtfrmhelp & "End If" & vbCr & vbLf
            Case "cmd_STOP_2"
                txtfrmhelp = ""
                txtfrmhelp = txtfrmhelp & "If (B_8102_motion_done(intChoiceAxisNo2) = 14) Then" & vbCr & vbLf
                txtfrmhelp = txtfrmhelp & "B_8102_emg_stop(intChoiceAxisNo2)" & vbCr & vbLf
                txtfrmhelp = txtfrmhelp & "Else" & vbCr & vbLf
                txtfrmhelp = txtfrmhelp & "B_8102_sd_stop(intChoiceAxisNo2, Single_axis_move_time_dec(intChoiceAxisNo2))" & vbCr & vbLf
                txtfrmhelp = txtfrmhelp & "End If" & vbCr & vbLf
            Case "Button1"
                txtfrmhelp = ""
                ' Describes four resets in a fixed order: position, command, error counter and
                ' target position, each set to zero or cleared for panel 1's axis. The
                ' reset_target_pos line begins with a space.
                txtfrmhelp = txtfrmhelp & "B_8102_set_position(intChoiceAxisNo1, 0)" & vbCr & vbLf
                txtfrmhelp = txtfrmhelp & "B_8102_set_command(intChoiceAxisNo1, 0)" & vbCr & vbLf
                txtfrmhelp = txtfrmhelp & "B_8102_reset_error_counter(intChoiceAxisNo1)" & vbCr & vbLf
                txtfrmhelp = txtfrmhelp & " B_8102_reset_target_pos(intChoiceAxisNo1, 0)" & vbCr & vbLf
            Case "Button2"
                txtfrmhelp = ""
                txtfrmhelp = txtfrmhelp & "B_8102_set_position(intChoiceAxisNo2, 0)" & vbCr & vbLf
                txtfrmhelp = txtfrmhelp & "B_8102_set_command(intChoiceAxisNo2, 0)" & vbCr & vbLf
                txtfrmhelp = txtfrmhelp & "B_8102_reset_error_counter(intChoiceAxisNo2)" & vbCr & vbLf
                txtfrmhelp = txtfrmhelp & " B_8102_reset_target_pos(intChoiceAxisNo2, 0)" & vbCr & vbLf
        End Select

        ' The help form is reached through the frmhelpa reference, so that reference must be valid
        ' whenever a right-click reaches this line.
        frmhelpa.TextBox1.Text = txtfrmhelp

    End Sub
    ''' <summary>
    ''' Validates the panel-1 first absolute position and copies it into
    ''' Single_axis_move_position_abs1 at intChoiceAxisNo1 each time the text changes.
    ''' </summary>
    Private Sub Position1_1_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Position1_1.TextChanged
        If Not DefInstance.IsLoaded Then Exit Sub
        ' Any run-time error from here on jumps to the same message, such as an overflow in CDbl
        ' or an axis index outside the array's bounds. In that case the array keeps its old value.
        On Error GoTo err_Renamed
        ' Returning here skips the store, so while para_flag is 1 the array and the box can
        ' differ.
        If para_flag = 1 Then Exit Sub
        ' IsNumeric accepts text that CDbl can convert. An empty box or a lone minus sign fails
        ' here and takes the Else branch.
        If IsNumeric(Position1_1.Text) = True Then
            Single_axis_move_position_abs1(intChoiceAxisNo1) = CDbl(Position1_1.Text)
        Else
            ' Writing the stored value back into the box raises TextChanged again. That nested
            ' call sees numeric text, stores the same value and returns before this line finishes.
            ' For example, typing "12a" over a stored 12 puts back "12".
            Position1_1.Text = CStr(Single_axis_move_position_abs1(intChoiceAxisNo1))
            ' The jump reuses the error label, so invalid text and run-time errors end with the
            ' same message box.
            GoTo err_Renamed
        End If

        Exit Sub
' Reached only through GoTo, because the success path leaves through Exit Sub just above.
err_Renamed:
        MsgBox("Float Number required ")
    End Sub

    ''' <summary>
    ''' Same steps as Position1_1, but it uses the second absolute-position array,
    ''' Single_axis_move_position_abs2, for panel 1's axis.
    ''' </summary>
    Private Sub Position1_2_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Position1_2.TextChanged
        If Not DefInstance.IsLoaded Then Exit Sub
        On Error GoTo err_Renamed
        If para_flag = 1 Then Exit Sub
        If IsNumeric(Position1_2.Text) = True Then
            Single_axis_move_position_abs2(intChoiceAxisNo1) = CDbl(Position1_2.Text)
        Else
            Position1_2.Text = CStr(Single_axis_move_position_abs2(intChoiceAxisNo1))
            GoTo err_Renamed
        End If

        Exit Sub
err_Renamed:
        MsgBox("Float Number required ")
    End Sub

    ''' <summary>
    ''' Panel-2 version of the first absolute position. It is indexed by intChoiceAxisNo2, so it
    ''' writes the same slot as Position1_1 when both panels select the same axis.
    ''' </summary>
    Private Sub Position2_1_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Position2_1.TextChanged
        If Not DefInstance.IsLoaded Then Exit Sub
        On Error GoTo err_Renamed
        If para_flag = 1 Then Exit Sub
        If IsNumeric(Position2_1.Text) = True Then
            Single_axis_move_position_abs1(intChoiceAxisNo2) = CDbl(Position2_1.Text)
        Else
            Position2_1.Text = CStr(Single_axis_move_position_abs1(intChoiceAxisNo2))
            GoTo err_Renamed
        End If

        Exit Sub
err_Renamed:
        MsgBox("Float Number required ")
    End Sub

    ''' <summary>
    ''' Panel-2 version of the second absolute position. It stores into
    ''' Single_axis_move_position_abs2 at intChoiceAxisNo2, with the same revert-and-message
    ''' handling on bad input.
    ''' </summary>
    Private Sub Position2_2_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Position2_2.TextChanged
        If Not DefInstance.IsLoaded Then Exit Sub
        On Error GoTo err_Renamed
        If para_flag = 1 Then Exit Sub
        If IsNumeric(Position2_2.Text) = True Then
            Single_axis_move_position_abs2(intChoiceAxisNo2) = CDbl(Position2_2.Text)
        Else
            Position2_2.Text = CStr(Single_axis_move_position_abs2(intChoiceAxisNo2))
            GoTo err_Renamed
        End If

        Exit Sub
err_Renamed:
        MsgBox("Float Number required ")
    End Sub
    ''' <summary>
    ''' The right-click handlers for the four Position boxes follow the same pattern as the handlers
    ''' above and produce the single assignment lines built in frmhelp_txt.
    ''' </summary>
    Private Sub Position1_1_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Position1_1.MouseDown
        If Not DefInstance.IsLoaded Then Exit Sub
        If e.Button = Windows.Forms.MouseButtons.Right Then
            frmhelp_txt("Position1_1")
        End If
    End Sub

    Private Sub Position1_2_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Position1_2.MouseDown
        If Not DefInstance.IsLoaded Then Exit Sub
        If e.Button = Windows.Forms.MouseButtons.Right Then
            frmhelp_txt("Position1_2")
        End If
    End Sub

    Private Sub Position2_1_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Position2_1.MouseDown
        If Not DefInstance.IsLoaded Then Exit Sub
        If e.Button = Windows.Forms.MouseButtons.Right Then
            frmhelp_txt("Position2_1")
        End If
    End Sub

    Private Sub Position2_2_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Position2_2.MouseDown
        If Not DefInstance.IsLoaded Then Exit Sub
        If e.Button = Windows.Forms.MouseButtons.Right Then
            frmhelp_txt("Position2_2")
        End If
    End Sub

    ''' <summary>
    ''' Runs after the form closes. Its order matters: it stops motion first, then ends the worker
    ''' threads, and only then clears the flags that the handlers check.
    ''' </summary>
    Private Sub twoaxisoperate02_Closed(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Closed
        ' Each axis gets a decelerating stop using its own stored deceleration time. CShort raises
        ' an OverflowException if an axis number falls outside the Short range, and that would
        ' keep the later steps from running.
        Call HSL_Motion.B_8102_sd_stop(CShort(intChoiceAxisNo1), Single_axis_move_time_dec(intChoiceAxisNo1))
        Call HSL_Motion.B_8102_sd_stop(CShort(intChoiceAxisNo2), Single_axis_move_time_dec(intChoiceAxisNo2))
        ' Thread.Abort raises a ThreadAbortException inside each worker thread. Both fields are
        ' aborted whatever state their threads are in.
        Thread_0.Abort()
        Thread_1.Abort()
        ' Clearing IsLoaded makes every handler guarded by DefInstance.IsLoaded do
        ' nothing after the form closes.
        boltwoaxisoperate02a = False
        ' After this line, every handler that checks DefInstance.IsLoaded exits at its first line,
        ' including the right-click and Position handlers.
        DefInstance.IsLoaded = False
    End Sub

End Class
