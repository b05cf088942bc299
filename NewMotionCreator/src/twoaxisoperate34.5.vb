' Backs a two-axis motion form: it shows help text on right-click, keeps four position boxes in
' step with two position arrays, and stops both axes when the form closes. Each MouseDown handler
' passes its own control's name to frmhelp_txt, which builds a code-like snippet for that control
' and puts it in frmhelpa.TextBox1. The TextChanged handlers store valid numbers into OM_Position1
' or OM_Position2 at the slot of the axis chosen by intChoiceAxisNo1 or intChoiceAxisNo2, and they
' put back the stored value when the text is invalid. The DefInstance.IsLoaded and para_flag
' checks let the Closed handler and any code that fills the boxes turn this syncing off.
Option Strict Off
Option Explicit On
Imports VB = Microsoft.VisualBasic
Partial Friend Class twoaxisoperate34
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' The controls are declared WithEvents so the Handles clauses below can bind to them. Names
    ''' ending in _1, or carrying A, go with intChoiceAxisNo1, and those ending in _2, or carrying
    ''' B, go with intChoiceAxisNo2. This matches how frmhelp_txt and the TextChanged handlers index
    ''' them.
    ''' </summary>
    Public WithEvents cmd_STOP_1 As System.Windows.Forms.Button
    Public WithEvents Command_Position_2 As System.Windows.Forms.TextBox
    Public WithEvents cmd_STOP_2 As System.Windows.Forms.Button
    Public WithEvents Distance2 As System.Windows.Forms.TextBox
    Public WithEvents Repeat_Mode_ON_2 As System.Windows.Forms.RadioButton
    Public WithEvents Repeat_Mode_OFF_2 As System.Windows.Forms.RadioButton
    Public WithEvents Start_Velocity_2 As System.Windows.Forms.TextBox
    Public WithEvents T_Acceleration_2 As System.Windows.Forms.TextBox
    Public WithEvents T_Deceleration_2 As System.Windows.Forms.TextBox
    Public WithEvents Distance1 As System.Windows.Forms.TextBox
    Public WithEvents T_Deceleration_1 As System.Windows.Forms.TextBox
    Public WithEvents T_Acceleration_1 As System.Windows.Forms.TextBox
    Public WithEvents S_Deceleration_1 As System.Windows.Forms.TextBox
    Public WithEvents S_Acceleration_1 As System.Windows.Forms.TextBox
    ''' <summary>
    ''' The T and S curve buttons come in pairs for each axis. In the help text, T shows profile 0
    ''' and S shows profile 1.
    ''' </summary>
    Public WithEvents Vel_S_Curve_1 As System.Windows.Forms.RadioButton
    Public WithEvents Vel_T_Curve_1 As System.Windows.Forms.RadioButton
    Public WithEvents Vel_S_Curve_2 As System.Windows.Forms.RadioButton
    Public WithEvents Vel_T_Curve_2 As System.Windows.Forms.RadioButton
    Public WithEvents S_Acceleration_2 As System.Windows.Forms.TextBox
    Public WithEvents S_Deceleration_2 As System.Windows.Forms.TextBox
    Public WithEvents Move_Delay_1 As System.Windows.Forms.TextBox
    Public WithEvents Move_Delay_2 As System.Windows.Forms.TextBox
    Public WithEvents Show_Vel_1 As System.Windows.Forms.TextBox
    Public WithEvents Show_Vel_2 As System.Windows.Forms.TextBox
    Public WithEvents Start_Velocity_1 As System.Windows.Forms.TextBox
    ''' <summary>
    ''' In the PositionX_Y boxes, X picks the axis (intChoiceAxisNo1 or intChoiceAxisNo2). Y picks
    ''' the array, OM_Position1 or OM_Position2, that the matching TextChanged handler writes to.
    ''' </summary>
    Public WithEvents Position1_1 As System.Windows.Forms.TextBox
    Public WithEvents Position1_2 As System.Windows.Forms.TextBox
    Public WithEvents Position2_1 As System.Windows.Forms.TextBox
    Public WithEvents Position2_2 As System.Windows.Forms.TextBox
    Public WithEvents Button2 As System.Windows.Forms.Button
    Public WithEvents Button1 As System.Windows.Forms.Button
    ''' <summary>
    ''' In the help text, grp_SVON_logic_A_* act on intChoiceAxisNo1 and grp_SVON_logic_B_* act on
    ''' intChoiceAxisNo2. The trailing 0 or 1 is the value that text shows being stored and passed.
    ''' </summary>
    Public WithEvents grp_SVON_logic_A_1 As System.Windows.Forms.RadioButton
    Public WithEvents grp_SVON_logic_A_0 As System.Windows.Forms.RadioButton
    Public WithEvents grp_SVON_logic_B_1 As System.Windows.Forms.RadioButton
    Public WithEvents grp_SVON_logic_B_0 As System.Windows.Forms.RadioButton
    ''' <summary>
    ''' In the help text, Repeat_Mode_ON_11 and Repeat_Mode_OFF_11 refer to intChoiceAxisNo1, even
    ''' though the other repeat buttons here end in _2.
    ''' </summary>
    Public WithEvents Repeat_Mode_ON_11 As System.Windows.Forms.RadioButton
    Public WithEvents Repeat_Mode_OFF_11 As System.Windows.Forms.RadioButton

    Private Sub Maximum_Velocity_2_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Maximum_Velocity_2.MouseDown
        ' A right click does nothing unless DefInstance.IsLoaded is True, the same guard
        ' every handler here uses.
        If Not DefInstance.IsLoaded Then Exit Sub
        ' Only the right button brings up help. Left clicks do nothing here, so typing in and
        ' selecting the control work as usual.
        If e.Button = MouseButtons.Right Then
            ' The key must match a Case in frmhelp_txt exactly. If it matches none, the help box
            ' shows again whatever text was last built.
            frmhelp_txt("Maximum_Velocity_2")
        End If
    End Sub

    Private Sub Move_Delay_2_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Move_Delay_2.MouseDown
        If Not DefInstance.IsLoaded Then Exit Sub
        If e.Button = MouseButtons.Right Then
            frmhelp_txt("Move_Delay_2")
        End If
    End Sub

    Private Sub T_Acceleration_2_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles T_Acceleration_2.MouseDown
        If Not DefInstance.IsLoaded Then Exit Sub
        If e.Button = MouseButtons.Right Then
            frmhelp_txt("T_Acceleration_2")
        End If
    End Sub

    Private Sub T_Deceleration_2_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles T_Deceleration_2.MouseDown
        If Not DefInstance.IsLoaded Then Exit Sub
        If e.Button = MouseButtons.Right Then
            frmhelp_txt("T_Deceleration_2")
        End If
    End Sub

    Private Sub S_Acceleration_2_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles S_Acceleration_2.MouseDown
        If Not DefInstance.IsLoaded Then Exit Sub
        If e.Button = MouseButtons.Right Then
            frmhelp_txt("S_Acceleration_2")
        End If
    End Sub

    Private Sub S_Deceleration_2_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles S_Deceleration_2.MouseDown
        If Not DefInstance.IsLoaded Then Exit Sub
        If e.Button = MouseButtons.Right Then
            frmhelp_txt("S_Deceleration_2")
        End If
    End Sub

    Private Sub Distance2_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Distance2.MouseDown
        If Not DefInstance.IsLoaded Then Exit Sub
        If e.Button = MouseButtons.Right Then
            frmhelp_txt("Distance2")
        End If
    End Sub

    ''' <summary>
    ''' The help for Next_Card_2 and Next_Axis_2 shows a counter going up by one. Nothing in this
    ''' handler changes the counter itself.
    ''' </summary>
    Private Sub Next_Card_2_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Next_Card_2.MouseDown
        If Not DefInstance.IsLoaded Then Exit Sub
        If e.Button = MouseButtons.Right Then
            frmhelp_txt("Next_Card_2")
        End If
    End Sub

    Private Sub Next_Axis_2_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Next_Axis_2.MouseDown
        If Not DefInstance.IsLoaded Then Exit Sub
        If e.Button = MouseButtons.Right Then
            frmhelp_txt("Next_Axis_2")
        End If
    End Sub

    Private Sub Repeat_Mode_OFF_2_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Repeat_Mode_OFF_2.MouseDown
        If Not DefInstance.IsLoaded Then Exit Sub
        If e.Button = MouseButtons.Right Then
            frmhelp_txt("Repeat_Mode_OFF_2")
        End If
    End Sub

    Private Sub Repeat_Mode_ON_2_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Repeat_Mode_ON_2.MouseDown
        If Not DefInstance.IsLoaded Then Exit Sub
        If e.Button = MouseButtons.Right Then
            frmhelp_txt("Repeat_Mode_ON_2")
        End If
    End Sub

    Private Sub Vel_T_Curve_2_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Vel_T_Curve_2.MouseDown
        If Not DefInstance.IsLoaded Then Exit Sub
        If e.Button = MouseButtons.Right Then
            frmhelp_txt("Vel_T_Curve_2")
        End If
    End Sub

    Private Sub Vel_S_Curve_2_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Vel_S_Curve_2.MouseDown
        If Not DefInstance.IsLoaded Then Exit Sub
        If e.Button = MouseButtons.Right Then
            frmhelp_txt("Vel_S_Curve_2")
        End If
    End Sub

    ''' <summary>
    ''' Turns a control name into help text held in txtfrmhelp, then always copies that text to
    ''' frmhelpa.TextBox1. The text is only shown. Nothing here runs the snippet or changes axis
    ''' state.
    ''' </summary>
    Private Sub frmhelp_txt(ByVal sendbox As String)
        ' Cases for axis 1 come first, then axis 2, then the extra buttons and read-back boxes.
        ' When adding a control, add its Case here and give it a MouseDown handler that passes the
        ' same string.
        Select Case sendbox
            Case "Start_Velocity_1"
                txtfrmhelp = "Single_axis_move_speed_min(intChoiceAxisNo1) = CDbl(Start_Velocity_1.Text)"
            Case "Maximum_Velocity_1"
                txtfrmhelp = "Single_axis_move_speed_max(intChoiceAxisNo1) = CDbl(Maximum_Velocity_1.Text)"
            Case "Move_Delay_1"
                ' The Move_Delay snippets multiply the box value by 1000. For example, an entry of
                ' 0.5 appears as 0.5 * 1000, which gives 500 in the shown expression.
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
                ' Multi-line entries start from an empty string and then append lines, each ending
                ' in a CR LF pair (Chr(13) & Chr(10)). Clearing first stops text from an earlier
                ' right-click from being carried into the new help.
                txtfrmhelp = ""
                txtfrmhelp = txtfrmhelp & "Single_axis_move_position_rel(intChoiceAxisNo1) = CDbl(Distance1.Text)" & Chr(13) & Chr(10)
            Case "Next_Card_1"
                txtfrmhelp = "intChoiceCardNo1 = intChoiceCardNo1 + 1"
            Case "Next_Axis_1"
                txtfrmhelp = "intChoiceAxisNo1 = intChoiceAxisNo1 + 1"
            Case "Vel_T_Curve_1"
                ' The profile snippets show 0 for the T curve and 1 for the S curve. Vel_T_Curve_2
                ' and Vel_S_Curve_2 below use the same pair of values.
                txtfrmhelp = "Single_axis_move_profile(intChoiceAxisNo1) = 0"
            Case "Vel_S_Curve_1"
                txtfrmhelp = "Single_axis_move_profile(intChoiceAxisNo1) = 1"
            Case "Position1_1"
                txtfrmhelp = ""
                txtfrmhelp = txtfrmhelp & "Single_axis_move_position_abs1(intChoiceAxisNo1) = CDbl(Position1_1.Text)" & Chr(13) & Chr(10)
            Case "Position1_2"
                txtfrmhelp = ""
                txtfrmhelp = txtfrmhelp & "Single_axis_move_position_abs2(intChoiceAxisNo1) = CDbl(Position1_2.Text)" & Chr(13) & Chr(10)
            Case "Start_Velocity_2"
                ' The axis 2 entries copy the axis 1 ones, with intChoiceAxisNo2 in place of
                ' intChoiceAxisNo1. Keep the two blocks in step when either one changes.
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
                txtfrmhelp = txtfrmhelp & "Single_axis_move_position_rel(intChoiceAxisNo2) = CDbl(Distance2.Text)" & Chr(13) & Chr(10)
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
                txtfrmhelp = txtfrmhelp & "Single_axis_move_position_abs1(intChoiceAxisNo2) = CDbl(Position2_1.Text)" & Chr(13) & Chr(10)
            Case "Position2_2"
                txtfrmhelp = ""
                txtfrmhelp = txtfrmhelp & "Single_axis_move_position_abs2(intChoiceAxisNo2) = CDbl(Position2_2.Text)" & Chr(13) & Chr(10)
            Case "Repeat_Mode_OFF_11"
                txtfrmhelp = ""
                ' Some lines are padded with trailing spaces. The spaces become part of the text
                ' shown in the help box.
                txtfrmhelp = txtfrmhelp & "Repeat_Mode(intChoiceAxisNo1) = 0                                    " & Chr(13) & Chr(10)
            Case "Repeat_Mode_ON_11"
                txtfrmhelp = ""
                txtfrmhelp = txtfrmhelp & "Repeat_Mode(intChoiceAxisNo1) = 1                                    " & Chr(13) & Chr(10)
            Case "grp_SVON_logic_B_0"
                txtfrmhelp = ""
                ' Each servo-on entry gives two lines: the SVON_State value being recorded, then
                ' the call that passes the same 0 or 1 for that axis.
                txtfrmhelp = txtfrmhelp & "SVON_State(intChoiceAxisNo2) = 0                                     " & Chr(13) & Chr(10)
                txtfrmhelp = txtfrmhelp & "B_8132_Set_SVON(intChoiceAxisNo2, 0)                                 " & Chr(13) & Chr(10)
            Case "grp_SVON_logic_B_1"
                txtfrmhelp = ""
                txtfrmhelp = txtfrmhelp & "SVON_State(intChoiceAxisNo2) = 1                                     " & Chr(13) & Chr(10)
                txtfrmhelp = txtfrmhelp & "B_8132_Set_SVON(intChoiceAxisNo2, 1)                                 " & Chr(13) & Chr(10)
            Case "grp_SVON_logic_A_0"
                txtfrmhelp = ""
                txtfrmhelp = txtfrmhelp & "SVON_State(intChoiceAxisNo1) = 0                                     " & Chr(13) & Chr(10)
                txtfrmhelp = txtfrmhelp & "B_8132_Set_SVON(intChoiceAxisNo1, 0)                                 " & Chr(13) & Chr(10)
            Case "grp_SVON_logic_A_1"
                txtfrmhelp = ""
                txtfrmhelp = txtfrmhelp & "SVON_State(intChoiceAxisNo1) = 1                                     " & Chr(13) & Chr(10)
                txtfrmhelp = txtfrmhelp & "B_8132_Set_SVON(intChoiceAxisNo1, 1)                                 " & Chr(13) & Chr(10)
            Case "cmd_STOP_1"
                txtfrmhelp = ""
                ' The stop snippets show 0.1 as the second argument. The Closed handler passes the
                ' same value when it stops both axes.
                txtfrmhelp = txtfrmhelp & "B_8132_v_stop(intChoiceAxisNo1, 0.1)                                 " & Chr(13) & Chr(10)
            Case "cmd_STOP_2"
                txtfrmhelp = ""
                txtfrmhelp = txtfrmhelp & "B_8132_v_stop(intChoiceAxisNo2, 0.1)                                 " & Chr(13) & Chr(10)
            Case "Button1"
                txtfrmhelp = ""
                ' Button1 and Button2 each show two calls that set one axis's position and command
                ' to 0.
                txtfrmhelp = txtfrmhelp & "B_8132_set_position(intChoiceAxisNo1, 0)                             " & Chr(13) & Chr(10)
                txtfrmhelp = txtfrmhelp & "B_8132_set_command(intChoiceAxisNo1, 0)                              " & Chr(13) & Chr(10)
            Case "Button2"
                txtfrmhelp = ""
                txtfrmhelp = txtfrmhelp & "B_8132_set_position(intChoiceAxisNo2, 0)                             " & Chr(13) & Chr(10)
                txtfrmhelp = txtfrmhelp & "B_8132_set_command(intChoiceAxisNo2, 0)                              " & Chr(13) & Chr(10)
            Case "Command_Position_1"
                txtfrmhelp = ""
                ' The Command_Position and Show_Vel entries each show three steps: declare a
                ' local, read the value for the axis into it, then write it to the box as text.
                txtfrmhelp = txtfrmhelp & "Dim CMD As Integer                                                   " & Chr(13) & Chr(10)
                txtfrmhelp = txtfrmhelp & "B_8132_get_position(intChoiceAxisNo1, CMD)                           " & Chr(13) & Chr(10)
                txtfrmhelp = txtfrmhelp & "Command_Position_1.Text = Str(CMD)                                   " & Chr(13) & Chr(10)
            Case "Command_Position_2"
                txtfrmhelp = ""
                txtfrmhelp = txtfrmhelp & "Dim CMD As Integer                                                   " & Chr(13) & Chr(10)
                txtfrmhelp = txtfrmhelp & "B_8132_get_position(intChoiceAxisNo2, CMD)                           " & Chr(13) & Chr(10)
                txtfrmhelp = txtfrmhelp & "Command_Position_2.Text = Str(CMD)                                   " & Chr(13) & Chr(10)
            Case "Show_Vel_1"
                txtfrmhelp = ""
                txtfrmhelp = txtfrmhelp & "Dim Speed As Double                                                  " & Chr(13) & Chr(10)
                txtfrmhelp = txtfrmhelp & "B_8132_get_current_speed(intChoiceAxisNo1, Speed)                    " & Chr(13) & Chr(10)
                txtfrmhelp = txtfrmhelp & "Show_Vel_1.Text = CStr(Speed)                                        " & Chr(13) & Chr(10)
            Case "Show_Vel_2"
                txtfrmhelp = ""
                txtfrmhelp = txtfrmhelp & "Dim Speed As Double                                                  " & Chr(13) & Chr(10)
                txtfrmhelp = txtfrmhelp & "B_8132_get_current_speed(intChoiceAxisNo2, Speed)                    " & Chr(13) & Chr(10)
                txtfrmhelp = txtfrmhelp & "Show_Vel_2.Text = CStr(Speed)                                        " & Chr(13) & Chr(10)
        End Select
        ' This runs for every key, matched or not. If no Case matched, txtfrmhelp still holds the
        ' text from the previous call, and that text is written again.
        frmhelpa.TextBox1.Text = txtfrmhelp
    End Sub

    Private Sub Position1_1_TextChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Position1_1.TextChanged
        ' The handler only runs while DefInstance.IsLoaded is True. The Closed handler sets
        ' it False, which turns every guarded handler on this form into a no-op.
        If Not DefInstance.IsLoaded Then Exit Sub
        ' Any runtime error after this point jumps to Err_Renamed and shows the same message. That
        ' includes intChoiceAxisNo1 falling outside OM_Position1's bounds.
        On Error GoTo Err_Renamed
        ' When para_flag is 1, syncing is skipped. So code that loads values into the boxes with
        ' the flag set does not write them straight back into OM_Position1.
        If para_flag = 1 Then Exit Sub
        ' IsNumeric returns False for an empty box, so clearing the box puts back the stored value
        ' instead of storing zero.
        If IsNumeric(Position1_1.Text) Then
            OM_Position1(intChoiceAxisNo1) = CDbl(Position1_1.Text)
        Else
            ' Writing the stored value back raises TextChanged again. That second pass sees
            ' numeric text and stores the same value, so it ends after one extra call. For
            ' example, with 5 stored, typing 5x puts the box back to 5 and OM_Position1 stays 5.
            Position1_1.Text = CStr(OM_Position1(intChoiceAxisNo1))
        End If

        ' Exit Sub stops the normal path from falling through into the error message below.
        Exit Sub
Err_Renamed:
        MsgBox("Float Number required ", MsgBoxStyle.OKOnly)
    End Sub

    ''' <summary>
    ''' This follows the same pattern as Position1_1, but writes OM_Position2 for axis
    ''' intChoiceAxisNo1.
    ''' </summary>
    Private Sub Position1_2_TextChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Position1_2.TextChanged
        If Not DefInstance.IsLoaded Then Exit Sub
        On Error GoTo Err_Renamed
        If para_flag = 1 Then Exit Sub
        If IsNumeric(Position1_2.Text) Then
            ' The axis index is read at the moment of each edit. Changing intChoiceAxisNo1 only
            ' changes where later edits go; values already stored stay in their old slots.
            OM_Position2(intChoiceAxisNo1) = CDbl(Position1_2.Text)
        Else
            Position1_2.Text = CStr(OM_Position2(intChoiceAxisNo1))
        End If
        Exit Sub
Err_Renamed:
        MsgBox("Float Number required ", MsgBoxStyle.OKOnly)
    End Sub

    ''' <summary>
    ''' This is the same pattern for axis intChoiceAxisNo2, writing OM_Position1.
    ''' </summary>
    Private Sub Position2_1_TextChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Position2_1.TextChanged
        If Not DefInstance.IsLoaded Then Exit Sub
        On Error GoTo Err_Renamed
        If para_flag = 1 Then Exit Sub
        If IsNumeric(Position2_1.Text) Then
            OM_Position1(intChoiceAxisNo2) = CDbl(Position2_1.Text)
        Else
            Position2_1.Text = CStr(OM_Position1(intChoiceAxisNo2))
        End If
        Exit Sub
Err_Renamed:
        MsgBox("Float Number required ", MsgBoxStyle.OKOnly)
    End Sub

    ''' <summary>
    ''' This is the same pattern for axis intChoiceAxisNo2, writing OM_Position2.
    ''' </summary>
    Private Sub Position2_2_TextChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Position2_2.TextChanged
        If Not DefInstance.IsLoaded Then Exit Sub
        On Error GoTo Err_Renamed
        If para_flag = 1 Then Exit Sub
        If IsNumeric(Position2_2.Text) Then
            OM_Position2(intChoiceAxisNo2) = CDbl(Position2_2.Text)
        Else
            Position2_2.Text = CStr(OM_Position2(intChoiceAxisNo2))
        End If
        Exit Sub
Err_Renamed:
        MsgBox("Float Number required ", MsgBoxStyle.OKOnly)
    End Sub

    ''' <summary>
    ''' A right-click on a position box only builds help text. It does not change the box's text, so
    ''' no TextChanged handler runs.
    ''' </summary>
    Private Sub Position1_1_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Position1_1.MouseDown
        If Not DefInstance.IsLoaded Then Exit Sub
        If e.Button = MouseButtons.Right Then
            frmhelp_txt("Position1_1")
        End If
    End Sub

    Private Sub Position1_2_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Position1_2.MouseDown
        If Not DefInstance.IsLoaded Then Exit Sub
        If e.Button = MouseButtons.Right Then
            frmhelp_txt("Position1_2")
        End If
    End Sub

    Private Sub Position2_1_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Position2_1.MouseDown
        If Not DefInstance.IsLoaded Then Exit Sub
        If e.Button = MouseButtons.Right Then
            frmhelp_txt("Position2_1")
        End If
    End Sub

    Private Sub Position2_2_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Position2_2.MouseDown
        If Not DefInstance.IsLoaded Then Exit Sub
        If e.Button = MouseButtons.Right Then
            frmhelp_txt("Position2_2")
        End If
    End Sub

    ''' <summary>
    ''' Runs once the form has closed. It stops both chosen axes, aborts the two worker threads, and
    ''' then clears the two flags.
    ''' </summary>
    Private Sub twoaxisoperate34_Closed(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Me.Closed
        ' Both axes get the same 0.1 argument. The stops are issued before the threads are
        ' aborted, so both stop requests go out no matter what the aborts do.
        Pci_8134.v_stop(intChoiceAxisNo1, 0.1)
        Pci_8134.v_stop(intChoiceAxisNo2, 0.1)
        ' Thread.Abort raises a ThreadAbortException inside the target thread and returns without
        ' waiting. Thread_1 may still be unwinding after the lines below have run.
        Thread_0.Abort()

        Thread_1.Abort()
        ' These flags are reset only after both stops and both aborts have been issued. Once
        ' IsLoaded is False, the handlers above all return at their first check.
        boltwoaxisoperate34a = False
        DefInstance.IsLoaded = False
    End Sub
End Class
