' Handles a two-axis motion form's right-click help and its absolute-position entry boxes.
' Right-clicking a parameter control passes that control's name to frmhelp_txt. That method picks
' a fixed text of VB statements and writes it into frmhelpa's TextBox1. The statements name the
' per-axis arrays, selection counters and B_8154_ calls tied to that control. The four position
' boxes store typed numbers into Single_axis_move_position_abs1 or abs2, at the axis index chosen
' for panel 1 (intChoiceAxisNo1) or panel 2 (intChoiceAxisNo2), and put the stored value back when
' the text is not numeric. All handlers depend on DefInstance.IsLoaded, which the Closed handler
' clears only after it has stopped both axes and aborted Thread_0 and Thread_1.
Option Strict Off
Option Explicit On
Partial Friend Class twoaxisoperate54
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Each MouseDown handler below follows one pattern: it acts only while
    ''' DefInstance.IsLoaded is True, and only on the right button, passing its own field name
    ''' as the help key. The Closed handler sets IsLoaded to False, so after closing, none of
    ''' these handlers show help. A new handler needs a matching Case in frmhelp_txt, with the exact
    ''' same spelling.
    ''' </summary>
    Private Sub T_Deceleration_1_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles T_Deceleration_1.MouseDown
        If DefInstance.IsLoaded = False Then Exit Sub

        If e.Button = System.Windows.Forms.MouseButtons.Right Then
            ' The key selects the Case whose text names Single_axis_move_time_dec at index
            ' intChoiceAxisNo1; a left or middle click leaves the help box holding whatever it
            ' showed before.
            frmhelp_txt("T_Deceleration_1")
        End If

    End Sub

    Private Sub S_Acceleration_1_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles S_Acceleration_1.MouseDown
        If DefInstance.IsLoaded = False Then Exit Sub

        If e.Button = System.Windows.Forms.MouseButtons.Right Then
            ' The _1 suffix on every key in this group is what ties its help text to
            ' intChoiceAxisNo1; here the text names Single_axis_move_s_vsacc for that axis.
            frmhelp_txt("S_Acceleration_1")
        End If

    End Sub

    Private Sub S_Deceleration_1_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles S_Deceleration_1.MouseDown
        If DefInstance.IsLoaded = False Then Exit Sub

        If e.Button = System.Windows.Forms.MouseButtons.Right Then
            frmhelp_txt("S_Deceleration_1")
        End If

    End Sub

    Private Sub Distance1_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Distance1.MouseDown
        If DefInstance.IsLoaded = False Then Exit Sub

        If e.Button = System.Windows.Forms.MouseButtons.Right Then
            ' The Distance1 Case builds its text by appending to an emptied string, so the shown
            ' text ends with a CR LF pair, unlike the single-statement keys above.
            frmhelp_txt("Distance1")
        End If

    End Sub

    Private Sub Next_Card_1_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Next_Card_1.MouseDown
        If DefInstance.IsLoaded = False Then Exit Sub

        If e.Button = System.Windows.Forms.MouseButtons.Right Then
            ' This key's help text is an increment of intChoiceCardNo1 rather than an array
            ' assignment, and the Next_Axis_1 key below does the same for intChoiceAxisNo1.
            frmhelp_txt("Next_Card_1")
        End If

    End Sub

    Private Sub Next_Axis_1_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Next_Axis_1.MouseDown
        If DefInstance.IsLoaded = False Then Exit Sub

        If e.Button = System.Windows.Forms.MouseButtons.Right Then
            frmhelp_txt("Next_Axis_1")
        End If

    End Sub

    Private Sub Repeat_Mode_OFF_1_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Repeat_Mode_OFF_1.MouseDown
        If DefInstance.IsLoaded = False Then Exit Sub

        If e.Button = System.Windows.Forms.MouseButtons.Right Then
            ' The OFF and ON keys select texts that differ only in the value, 0 or 1, written to
            ' Single_axis_move_repeat_mode for the panel 1 axis.
            frmhelp_txt("Repeat_Mode_OFF_1")
        End If

    End Sub

    Private Sub Repeat_Mode_ON_1_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Repeat_Mode_ON_1.MouseDown
        If DefInstance.IsLoaded = False Then Exit Sub

        If e.Button = System.Windows.Forms.MouseButtons.Right Then
            frmhelp_txt("Repeat_Mode_ON_1")
        End If

    End Sub

    Private Sub Vel_T_Curve_1_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Vel_T_Curve_1.MouseDown
        If DefInstance.IsLoaded = False Then Exit Sub

        If e.Button = System.Windows.Forms.MouseButtons.Right Then
            ' The T and S curve keys likewise differ only in the value written to
            ' Single_axis_move_profile: 0 for the T key and 1 for the S key.
            frmhelp_txt("Vel_T_Curve_1")
        End If

    End Sub

    Private Sub Vel_S_Curve_1_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Vel_S_Curve_1.MouseDown
        If DefInstance.IsLoaded = False Then Exit Sub

        If e.Button = System.Windows.Forms.MouseButtons.Right Then
            frmhelp_txt("Vel_S_Curve_1")
        End If

    End Sub

    Private Sub Start_Velocity_2_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Start_Velocity_2.MouseDown
        If DefInstance.IsLoaded = False Then Exit Sub

        If e.Button = System.Windows.Forms.MouseButtons.Right Then
            ' From here on the keys end in _2, and their Cases name the same arrays indexed by
            ' intChoiceAxisNo2 instead of intChoiceAxisNo1.
            frmhelp_txt("Start_Velocity_2")
        End If

    End Sub

    Private Sub Maximum_Velocity_2_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Maximum_Velocity_2.MouseDown
        If DefInstance.IsLoaded = False Then Exit Sub

        If e.Button = System.Windows.Forms.MouseButtons.Right Then
            frmhelp_txt("Maximum_Velocity_2")
        End If

    End Sub

    Private Sub Move_Delay_2_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Move_Delay_2.MouseDown
        If DefInstance.IsLoaded = False Then Exit Sub

        If e.Button = System.Windows.Forms.MouseButtons.Right Then
            ' The Move_Delay_2 help text shows the entry multiplied by 1000 before it is stored,
            ' so an entry of 0.25 would be stored as 250.
            frmhelp_txt("Move_Delay_2")
        End If

    End Sub

    Private Sub T_Acceleration_2_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles T_Acceleration_2.MouseDown
        If DefInstance.IsLoaded = False Then Exit Sub

        If e.Button = System.Windows.Forms.MouseButtons.Right Then
            frmhelp_txt("T_Acceleration_2")
        End If

    End Sub

    Private Sub T_Deceleration_2_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles T_Deceleration_2.MouseDown
        If DefInstance.IsLoaded = False Then Exit Sub

        If e.Button = System.Windows.Forms.MouseButtons.Right Then
            frmhelp_txt("T_Deceleration_2")
        End If

    End Sub

    Private Sub S_Acceleration_2_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles S_Acceleration_2.MouseDown
        If DefInstance.IsLoaded = False Then Exit Sub

        If e.Button = System.Windows.Forms.MouseButtons.Right Then
            frmhelp_txt("S_Acceleration_2")
        End If

    End Sub

    Private Sub S_Deceleration_2_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles S_Deceleration_2.MouseDown
        If DefInstance.IsLoaded = False Then Exit Sub

        If e.Button = System.Windows.Forms.MouseButtons.Right Then
            frmhelp_txt("S_Deceleration_2")
        End If

    End Sub

    Private Sub Distance2_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Distance2.MouseDown
        If DefInstance.IsLoaded = False Then Exit Sub

        If e.Button = System.Windows.Forms.MouseButtons.Right Then
            frmhelp_txt("Distance2")
        End If

    End Sub

    Private Sub Next_Card_2_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Next_Card_2.MouseDown
        If DefInstance.IsLoaded = False Then Exit Sub

        If e.Button = System.Windows.Forms.MouseButtons.Right Then
            frmhelp_txt("Next_Card_2")
        End If

    End Sub

    Private Sub Next_Axis_2_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Next_Axis_2.MouseDown
        If DefInstance.IsLoaded = False Then Exit Sub

        If e.Button = System.Windows.Forms.MouseButtons.Right Then
            frmhelp_txt("Next_Axis_2")
        End If

    End Sub

    Private Sub Repeat_Mode_OFF_2_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Repeat_Mode_OFF_2.MouseDown
        If DefInstance.IsLoaded = False Then Exit Sub

        If e.Button = System.Windows.Forms.MouseButtons.Right Then
            frmhelp_txt("Repeat_Mode_OFF_2")
        End If

    End Sub

    Private Sub Repeat_Mode_ON_2_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Repeat_Mode_ON_2.MouseDown
        If DefInstance.IsLoaded = False Then Exit Sub

        If e.Button = System.Windows.Forms.MouseButtons.Right Then
            frmhelp_txt("Repeat_Mode_ON_2")
        End If

    End Sub

    Private Sub Vel_T_Curve_2_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Vel_T_Curve_2.MouseDown
        If DefInstance.IsLoaded = False Then Exit Sub

        If e.Button = System.Windows.Forms.MouseButtons.Right Then
            frmhelp_txt("Vel_T_Curve_2")
        End If

    End Sub

    Private Sub Vel_S_Curve_2_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Vel_S_Curve_2.MouseDown
        If DefInstance.IsLoaded = False Then Exit Sub

        If e.Button = System.Windows.Forms.MouseButtons.Right Then
            frmhelp_txt("Vel_S_Curve_2")
        End If

    End Sub

    ''' <summary>
    ''' Looks up a fixed help text by control name and writes it to frmhelpa.TextBox1. txtfrmhelp is
    ''' not cleared before the Select, so a key with no matching Case leaves the previous text in
    ''' txtfrmhelp, and that text is shown again.
    ''' </summary>
    Private Sub frmhelp_txt(ByVal sendbox As String)
        ' Single-statement Cases assign one line with no line break. Multi-statement Cases start
        ' from an empty string and append each line followed by Chr(13) & Chr(10), so their text
        ' always ends with a line break.
        Select Case sendbox
            Case "Start_Velocity_1"
                txtfrmhelp = "Single_axis_move_speed_min(intChoiceAxisNo1) = CDbl(Start_Velocity_1.Text)"
            Case "Maximum_Velocity_1"
                txtfrmhelp = "Single_axis_move_speed_max(intChoiceAxisNo1) = CDbl(Maximum_Velocity_1.Text)"
            Case "Move_Delay_1"
                ' The shown statement scales the delay entry by 1000, for example 1.5 typed in
                ' Move_Delay_1 becomes 1500 in Single_axis_move_delay.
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
                ' Resetting to an empty string before appending keeps text from an earlier key out
                ' of the result.
                txtfrmhelp = ""
                txtfrmhelp = txtfrmhelp & "Single_axis_move_position_rel(intChoiceAxisNo1) = CDbl(Distance1.Text)" & Chr(13) & Chr(10)
            Case "Next_Card_1"
                txtfrmhelp = "intChoiceCardNo1 = intChoiceCardNo1 + 1"
            Case "Next_Axis_1"
                txtfrmhelp = "intChoiceAxisNo1 = intChoiceAxisNo1 + 1"
            Case "Repeat_Mode_OFF_1"
                txtfrmhelp = "Single_axis_move_repeat_mode(intChoiceAxisNo1) = 0"
            Case "Repeat_Mode_ON_1"
                txtfrmhelp = "Single_axis_move_repeat_mode(intChoiceAxisNo1) = 1"
            Case "Vel_T_Curve_1"
                txtfrmhelp = "Single_axis_move_profile(intChoiceAxisNo1) = 0"
            Case "Vel_S_Curve_1"
                txtfrmhelp = "Single_axis_move_profile(intChoiceAxisNo1) = 1"
            Case "Position1_1"
                txtfrmhelp = ""
                ' This text is the same statement that Position1_1_TextChanged runs when the box
                ' holds a number; the other three position Cases match their own TextChanged
                ' handlers in the same way.
                txtfrmhelp = txtfrmhelp & "Single_axis_move_position_abs1(intChoiceAxisNo1) = CDbl(Position1_1.Text)" & Chr(13) & Chr(10)
            Case "Position1_2"
                txtfrmhelp = ""
                txtfrmhelp = txtfrmhelp & "Single_axis_move_position_abs2(intChoiceAxisNo1) = CDbl(Position1_2.Text)" & Chr(13) & Chr(10)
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
            ' The grp_SVON_logic keys pair a store into SVON_logic with a B_8154_set_servo call
            ' that passes the stored value back for the same axis. Keys ending in A use
            ' intChoiceAxisNo1, and keys ending in B use intChoiceAxisNo2.
            Case "grp_SVON_logic_A_0"
                txtfrmhelp = ""
                txtfrmhelp = txtfrmhelp & "SVON_logic(intChoiceAxisNo1) = 0" & Chr(13) & Chr(10)
                txtfrmhelp = txtfrmhelp & "B_8154_set_servo(intChoiceAxisNo1, SVON_logic(intChoiceAxisNo1))" & Chr(13) & Chr(10)
            Case "grp_SVON_logic_A_1"
                txtfrmhelp = ""
                txtfrmhelp = txtfrmhelp & "SVON_logic(intChoiceAxisNo1) = 1" & Chr(13) & Chr(10)

                txtfrmhelp = txtfrmhelp & "B_8154_set_servo(intChoiceAxisNo1, SVON_logic(intChoiceAxisNo1))" & Chr(13) & Chr(10)

            Case "grp_SVON_logic_B_0"
                txtfrmhelp = ""
                txtfrmhelp = txtfrmhelp & "SVON_logic(intChoiceAxisNo2) = 0" & Chr(13) & Chr(10)
                txtfrmhelp = txtfrmhelp & "B_8154_set_servo(intChoiceAxisNo2, SVON_logic(intChoiceAxisNo2))" & Chr(13) & Chr(10)
            Case "grp_SVON_logic_B_1"
                txtfrmhelp = ""
                txtfrmhelp = txtfrmhelp & "SVON_logic(intChoiceAxisNo2) = 1" & Chr(13) & Chr(10)
                txtfrmhelp = txtfrmhelp & "B_8154_set_servo(intChoiceAxisNo2, SVON_logic(intChoiceAxisNo2))" & Chr(13) & Chr(10)
            Case "Command_Position_1"
                txtfrmhelp = ""
                ' The text reads the position into CMD, then displays it with Str, which puts a
                ' leading space before a non-negative number.
                txtfrmhelp = txtfrmhelp & "B_8154_get_position(intChoiceAxisNo1, CMD)" & Chr(13) & Chr(10)
                txtfrmhelp = txtfrmhelp & "Command_Position_1.Text = Str(CMD)" & Chr(13) & Chr(10)
            Case "Command_Position_2"
                txtfrmhelp = ""
                txtfrmhelp = txtfrmhelp & "B_8154_get_position(intChoiceAxisNo2, CMD)" & Chr(13) & Chr(10)
                txtfrmhelp = txtfrmhelp & "Command_Position_2.Text = Str(CMD)" & Chr(13) & Chr(10)
            Case "Show_Vel_1"
                txtfrmhelp = ""
                txtfrmhelp = txtfrmhelp & "B_8154_get_current_speed(intChoiceAxisNo1, Speed)" & Chr(13) & Chr(10)
                ' The shown speed gets its sign by multiplying by move_direction for the axis.
                ' Panel 1 uses slot 0 of velcityarray, and panel 2 uses slot 1.
                txtfrmhelp = txtfrmhelp & "velcityarray(0) = Speed * CDbl(move_direction(intChoiceAxisNo1))" & Chr(13) & Chr(10)
                txtfrmhelp = txtfrmhelp & "Show_Vel_1.Text = CStr(velcityarray(0))" & Chr(13) & Chr(10)
            Case "Show_Vel_2"
                txtfrmhelp = ""
                txtfrmhelp = txtfrmhelp & "B_8154_get_current_speed(intChoiceAxisNo2, Speed)" & Chr(13) & Chr(10)
                txtfrmhelp = txtfrmhelp & "velcityarray(1) = Speed * CDbl(move_direction(intChoiceAxisNo2))" & Chr(13) & Chr(10)
                txtfrmhelp = txtfrmhelp & "Show_Vel_2.Text = CStr(velcityarray(1))" & Chr(13) & Chr(10)
            Case "cmd_STOP_1"
                txtfrmhelp = ""
                ' The text branches on B_8154_motion_done returning 14: that result calls
                ' B_8154_emg_stop, and any other result calls a decelerating stop using that
                ' axis's Single_axis_move_time_dec.
                txtfrmhelp = txtfrmhelp & "If (B_8154_motion_done(intChoiceAxisNo1) = 14) Then" & Chr(13) & Chr(10)
                txtfrmhelp = txtfrmhelp & "B_8154_emg_stop(intChoiceAxisNo1)" & Chr(13) & Chr(10)
                txtfrmhelp = txtfrmhelp & "Else" & Chr(13) & Chr(10)
                txtfrmhelp = txtfrmhelp & "B_8154_sd_stop(intChoiceAxisNo1, Single_axis_move_time_dec(intChoiceAxisNo1))" & Chr(13) & Chr(10)
                txtfrmhelp = txtfrmhelp & "End If" & Chr(13) & Chr(10)
            Case "cmd_STOP_2"
                txtfrmhelp = ""
                txtfrmhelp = txtfrmhelp & "If (B_8154_motion_done(intChoiceAxisNo2) = 14) Then" & Chr(13) & Chr(10)
                txtfrmhelp = txtfrmhelp & "B_8154_emg_stop(intChoiceAxisNo2)" & Chr(13) & Chr(10)
                txtfrmhelp = txtfrmhelp & "Else" & Chr(13) & Chr(10)
                txtfrmhelp = txtfrmhelp & "B_8154_sd_stop(intChoiceAxisNo2, Single_axis_move_time_dec(intChoiceAxisNo2))" & Chr(13) & Chr(10)
                txtfrmhelp = txtfrmhelp & "End If" & Chr(13) & Chr(10)
            Case "Button1"
                txtfrmhelp = ""
                ' The Button1 and Button2 texts zero the position and the command, reset the error
                ' counter and then reset the target position to 0, for the panel 1 and panel 2
                ' axis respectively.
                txtfrmhelp = txtfrmhelp & "B_8154_set_position(intChoiceAxisNo1, 0)" & Chr(13) & Chr(10)
                txtfrmhelp = txtfrmhelp & "B_8154_set_command(intChoiceAxisNo1, 0)" & Chr(13) & Chr(10)
                txtfrmhelp = txtfrmhelp & "B_8154_reset_error_counter(intChoiceAxisNo1)" & Chr(13) & Chr(10)
                txtfrmhelp = txtfrmhelp & " B_8154_reset_target_pos(intChoiceAxisNo1, 0)" & Chr(13) & Chr(10)
            Case "Button2"
                txtfrmhelp = ""
                txtfrmhelp = txtfrmhelp & "B_8154_set_position(intChoiceAxisNo2, 0)" & Chr(13) & Chr(10)
                txtfrmhelp = txtfrmhelp & "B_8154_set_command(intChoiceAxisNo2, 0)" & Chr(13) & Chr(10)
                txtfrmhelp = txtfrmhelp & "B_8154_reset_error_counter(intChoiceAxisNo2)" & Chr(13) & Chr(10)
                txtfrmhelp = txtfrmhelp & " B_8154_reset_target_pos(intChoiceAxisNo2, 0)" & Chr(13) & Chr(10)
        End Select

        ' Runs after every call, whether a Case matched or not; this method only sets the text and
        ' does not itself show frmhelpa.
        frmhelpa.TextBox1.Text = txtfrmhelp
    End Sub

    ''' <summary>
    ''' Stores a numeric entry into Single_axis_move_position_abs1 at the panel 1 axis, or puts the
    ''' stored value back into the box when the text is not numeric.
    ''' </summary>
    Private Sub Position1_1_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Position1_1.TextChanged
        If DefInstance.IsLoaded = False Then Exit Sub
        ' From here on, any runtime error jumps to ErrHandler, which shows a message and ends the
        ' handler; one example is intChoiceAxisNo1 lying outside the array bounds.
        On Error GoTo ErrHandler

        ' While para_flag is 1, text put into the box reaches neither the array nor the revert
        ' step below.
        If para_flag = 1 Then Exit Sub

        ' IsNumeric is False for an empty box, so clearing the text puts the stored value back
        ' rather than storing zero.
        If IsNumeric(Position1_1.Text) Then
            Single_axis_move_position_abs1(intChoiceAxisNo1) = CDbl(Position1_1.Text)
            Exit Sub
        End If

        ' Setting Text raises TextChanged again, and the inner call sees the numeric CStr output
        ' and stores the same value. Example: with 12 stored, typing a letter to make 12a reverts
        ' the box to 12, and the inner pass writes 12 again.
        Position1_1.Text = CStr(Single_axis_move_position_abs1(intChoiceAxisNo1))
        Exit Sub

ErrHandler:
        MsgBox("Float Number required ")
    End Sub

    Private Sub Position1_2_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Position1_2.TextChanged
        If DefInstance.IsLoaded = False Then Exit Sub
        On Error GoTo ErrHandler

        If para_flag = 1 Then Exit Sub

        If IsNumeric(Position1_2.Text) Then
            ' Position1_2 feeds Single_axis_move_position_abs2 rather than abs1, still at the
            ' panel 1 axis index.
            Single_axis_move_position_abs2(intChoiceAxisNo1) = CDbl(Position1_2.Text)
            Exit Sub
        End If

        Position1_2.Text = CStr(Single_axis_move_position_abs2(intChoiceAxisNo1))
        Exit Sub

ErrHandler:
        MsgBox("Float Number required ")
    End Sub

    Private Sub Position2_1_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Position2_1.TextChanged
        If DefInstance.IsLoaded = False Then Exit Sub
        On Error GoTo ErrHandler

        If para_flag = 1 Then Exit Sub

        If IsNumeric(Position2_1.Text) Then
            ' Panel 2 writes the same arrays as panel 1 but at intChoiceAxisNo2. If both panels
            ' select the same axis number, their matching boxes share one stored value, and the
            ' last edit wins.
            Single_axis_move_position_abs1(intChoiceAxisNo2) = CDbl(Position2_1.Text)
            Exit Sub
        End If

        Position2_1.Text = CStr(Single_axis_move_position_abs1(intChoiceAxisNo2))
        Exit Sub

ErrHandler:
        MsgBox("Float Number required ")
    End Sub

    Private Sub Position2_2_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Position2_2.TextChanged
        If DefInstance.IsLoaded = False Then Exit Sub
        On Error GoTo ErrHandler

        If para_flag = 1 Then Exit Sub

        If IsNumeric(Position2_2.Text) Then
            Single_axis_move_position_abs2(intChoiceAxisNo2) = CDbl(Position2_2.Text)
            Exit Sub
        End If

        Position2_2.Text = CStr(Single_axis_move_position_abs2(intChoiceAxisNo2))
        Exit Sub

ErrHandler:
        MsgBox("Float Number required ")
    End Sub

    Private Sub Position1_1_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Position1_1.MouseDown
        If DefInstance.IsLoaded = False Then Exit Sub

        If e.Button = System.Windows.Forms.MouseButtons.Right Then
            frmhelp_txt("Position1_1")
        End If

    End Sub

    Private Sub Position1_2_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Position1_2.MouseDown
        If DefInstance.IsLoaded = False Then Exit Sub

        If e.Button = System.Windows.Forms.MouseButtons.Right Then
            frmhelp_txt("Position1_2")
        End If

    End Sub

    Private Sub Position2_1_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Position2_1.MouseDown
        If DefInstance.IsLoaded = False Then Exit Sub

        If e.Button = System.Windows.Forms.MouseButtons.Right Then
            frmhelp_txt("Position2_1")
        End If

    End Sub

    Private Sub Position2_2_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Position2_2.MouseDown
        If DefInstance.IsLoaded = False Then Exit Sub

        If e.Button = System.Windows.Forms.MouseButtons.Right Then
            frmhelp_txt("Position2_2")
        End If

    End Sub

    ''' <summary>
    ''' Shutdown order on close. Both axes first get a decelerating stop, each with its own
    ''' deceleration time. Next both worker threads are aborted, then the open flag is cleared.
    ''' IsLoaded is cleared last, so the field handlers stop responding.
    ''' </summary>
    Private Sub twoaxisoperate54_Closed(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Closed

        ' Axis numbers and deceleration times are read as they stand at close. The stops therefore
        ' go to whichever axes the two panels last selected.
        Call B_8154_sd_stop(intChoiceAxisNo1, Single_axis_move_time_dec(intChoiceAxisNo1))
        Call B_8154_sd_stop(intChoiceAxisNo2, Single_axis_move_time_dec(intChoiceAxisNo2))

        ' Thread.Abort raises a ThreadAbortException inside each worker. Nothing here catches an
        ' exception thrown by either call, so such an exception would skip the remaining lines and
        ' leave boltwoaxisoperate54a and IsLoaded unchanged.
        Thread_0.Abort()
        Thread_1.Abort()
        boltwoaxisoperate54a = False

        DefInstance.IsLoaded = False
    End Sub
End Class
