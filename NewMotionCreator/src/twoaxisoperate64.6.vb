' Runs the event handlers for a form that operates two motion axes side by side. Controls whose
' names end in 1 or 2 are tied to the axis indexes intChoiceAxisNo1 and intChoiceAxisNo2.
' Right-clicking a parameter control sends its name to frmhelp_txt, which picks a fixed text
' showing the statement behind that control and copies it into frmhelpa.TextBox1 through the
' shared txtfrmhelp string. The four position boxes parse their text and write it into the
' per-axis position arrays as the user types, unless para_flag is 1. Closing the form stops both
' selected axes, aborts Thread_0 and Thread_1, and clears DefInstance.IsLoaded.
Option Strict Off
Option Explicit On

Imports VB = Microsoft.VisualBasic
Partial Friend Class twoaxisoperate64
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Declared WithEvents so that Handles clauses can attach to it. Its name is also a key that
    ''' frmhelp_txt recognises, and that key produces the stop-sequence help text for the first
    ''' selected axis.
    ''' </summary>
    Public WithEvents cmd_STOP_1 As System.Windows.Forms.Button
    ''' <summary>
    ''' Counterpart of cmd_STOP_1 for the second column. Its help key builds the same stop sequence,
    ''' with intChoiceAxisNo2 in place of intChoiceAxisNo1.
    ''' </summary>
    Public WithEvents cmd_STOP_2 As System.Windows.Forms.Button

    ''' <summary>
    ''' The MouseDown handlers act only on a right click and only while DefInstance.IsLoaded
    ''' is True. A left click, or any click after the screen closes, does nothing. The suffix 1 or 2
    ''' picks which axis selection the help text refers to.
    ''' </summary>
    Private Sub T_Deceleration_1_MouseDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles T_Deceleration_1.MouseDown
        If DefInstance.IsLoaded Then
            If e.Button = System.Windows.Forms.MouseButtons.Right Then 'press mouse right button
                ' The key is the control's own name and must match a Case label in frmhelp_txt
                ' exactly. String comparison is binary unless Option Compare says otherwise, so
                ' case and spelling both count. A name with no matching Case leaves the help box
                ' showing its previous text.
                Call frmhelp_txt("T_Deceleration_1")
            End If
        End If
    End Sub

    Private Sub S_Acceleration_1_MouseDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles S_Acceleration_1.MouseDown
        If DefInstance.IsLoaded Then
            If e.Button = System.Windows.Forms.MouseButtons.Right Then 'press mouse right button
                ' In the help texts, the S_ keys refer to the vsacc and vsdec arrays and the T_
                ' keys refer to time_acc and time_dec. The S and T boxes for one axis therefore
                ' describe separate stored values.
                Call frmhelp_txt("S_Acceleration_1")
            End If
        End If
    End Sub

    Private Sub S_Deceleration_1_MouseDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles S_Deceleration_1.MouseDown
        If DefInstance.IsLoaded Then
            If e.Button = System.Windows.Forms.MouseButtons.Right Then 'press mouse right button
                Call frmhelp_txt("S_Deceleration_1")
            End If
        End If
    End Sub

    Private Sub Distance1_MouseDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Distance1.MouseDown
        If DefInstance.IsLoaded Then
            If e.Button = System.Windows.Forms.MouseButtons.Right Then 'press mouse right button
                ' The key here is Distance1, with no underscore, unlike most other first-column
                ' keys. Its help text points at the relative-position array.
                Call frmhelp_txt("Distance1")
            End If
        End If
    End Sub

    Private Sub Next_Card_1_MouseDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Next_Card_1.MouseDown
        If DefInstance.IsLoaded Then
            If e.Button = System.Windows.Forms.MouseButtons.Right Then 'press mouse right button
                ' The Next_Card and Next_Axis keys produce a one-line increment of
                ' intChoiceCardNo1 or intChoiceAxisNo1, not an array assignment like the other
                ' keys.
                Call frmhelp_txt("Next_Card_1")
            End If
        End If
    End Sub

    Private Sub Next_Axis_1_MouseDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Next_Axis_1.MouseDown
        If DefInstance.IsLoaded Then
            If e.Button = System.Windows.Forms.MouseButtons.Right Then 'press mouse right button
                Call frmhelp_txt("Next_Axis_1")
            End If
        End If
    End Sub

    Private Sub Repeat_Mode_OFF_1_MouseDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Repeat_Mode_OFF_1.MouseDown
        If DefInstance.IsLoaded Then
            If e.Button = System.Windows.Forms.MouseButtons.Right Then 'press mouse right button
                ' The repeat-mode pair differs only in the value shown: OFF shows 0 and ON shows 1
                ' for the same array slot. The Vel_T and Vel_S pair follows the same 0 and 1
                ' pattern for the profile array.
                Call frmhelp_txt("Repeat_Mode_OFF_1")
            End If
        End If
    End Sub

    Private Sub Repeat_Mode_ON_1_MouseDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Repeat_Mode_ON_1.MouseDown
        If DefInstance.IsLoaded Then
            If e.Button = System.Windows.Forms.MouseButtons.Right Then 'press mouse right button
                Call frmhelp_txt("Repeat_Mode_ON_1")
            End If
        End If
    End Sub

    Private Sub Vel_T_Curve_1_MouseDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Vel_T_Curve_1.MouseDown
        If DefInstance.IsLoaded Then
            If e.Button = System.Windows.Forms.MouseButtons.Right Then 'press mouse right button
                Call frmhelp_txt("Vel_T_Curve_1")
            End If
        End If
    End Sub

    Private Sub Vel_S_Curve_1_MouseDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Vel_S_Curve_1.MouseDown
        If DefInstance.IsLoaded Then
            If e.Button = System.Windows.Forms.MouseButtons.Right Then 'press mouse right button
                Call frmhelp_txt("Vel_S_Curve_1")
            End If
        End If
    End Sub

    ''' <summary>
    ''' The handlers from here cover the second column. Each key ends in _2, or in 2 for Distance2,
    ''' so the matching text in frmhelp_txt is indexed with intChoiceAxisNo2.
    ''' </summary>
    Private Sub Start_Velocity_2_MouseDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Start_Velocity_2.MouseDown
        If DefInstance.IsLoaded Then
            If e.Button = System.Windows.Forms.MouseButtons.Right Then 'press mouse right button
                Call frmhelp_txt("Start_Velocity_2")
            End If
        End If
    End Sub

    Private Sub Maximum_Velocity_2_MouseDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Maximum_Velocity_2.MouseDown
        If DefInstance.IsLoaded Then
            If e.Button = System.Windows.Forms.MouseButtons.Right Then 'press mouse right button
                Call frmhelp_txt("Maximum_Velocity_2")
            End If
        End If
    End Sub

    Private Sub Move_Delay_2_MouseDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Move_Delay_2.MouseDown
        If DefInstance.IsLoaded Then
            If e.Button = System.Windows.Forms.MouseButtons.Right Then 'press mouse right button
                ' The Move_Delay help text shows the entered number multiplied by 1000.0 before it
                ' is stored. For example, an entry of 0.25 would appear in the delay array as 250.
                Call frmhelp_txt("Move_Delay_2")
            End If
        End If
    End Sub

    Private Sub T_Acceleration_2_MouseDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles T_Acceleration_2.MouseDown
        If DefInstance.IsLoaded Then
            If e.Button = System.Windows.Forms.MouseButtons.Right Then 'press mouse right button
                Call frmhelp_txt("T_Acceleration_2")
            End If
        End If
    End Sub

    Private Sub T_Deceleration_2_MouseDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles T_Deceleration_2.MouseDown
        If DefInstance.IsLoaded Then
            If e.Button = System.Windows.Forms.MouseButtons.Right Then 'press mouse right button
                Call frmhelp_txt("T_Deceleration_2")
            End If
        End If
    End Sub

    Private Sub S_Acceleration_2_MouseDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles S_Acceleration_2.MouseDown
        If DefInstance.IsLoaded Then
            If e.Button = System.Windows.Forms.MouseButtons.Right Then 'press mouse right button
                Call frmhelp_txt("S_Acceleration_2")
            End If
        End If
    End Sub

    Private Sub S_Deceleration_2_MouseDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles S_Deceleration_2.MouseDown
        If DefInstance.IsLoaded Then
            If e.Button = System.Windows.Forms.MouseButtons.Right Then 'press mouse right button
                Call frmhelp_txt("S_Deceleration_2")
            End If
        End If
    End Sub

    Private Sub Distance2_MouseDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Distance2.MouseDown
        If DefInstance.IsLoaded Then
            If e.Button = System.Windows.Forms.MouseButtons.Right Then 'press mouse right button
                ' The key must be spelled Distance2, not Distance_2, to match the Case label in
                ' frmhelp_txt.
                Call frmhelp_txt("Distance2")
            End If
        End If
    End Sub

    Private Sub Next_Card_2_MouseDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Next_Card_2.MouseDown
        If DefInstance.IsLoaded Then
            If e.Button = System.Windows.Forms.MouseButtons.Right Then 'press mouse right button
                ' Shows the increment of intChoiceCardNo2, the second column's card counter, which
                ' is separate from intChoiceCardNo1.
                Call frmhelp_txt("Next_Card_2")
            End If
        End If
    End Sub

    Private Sub Next_Axis_2_MouseDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Next_Axis_2.MouseDown
        If DefInstance.IsLoaded Then
            If e.Button = System.Windows.Forms.MouseButtons.Right Then 'press mouse right button
                Call frmhelp_txt("Next_Axis_2")
            End If
        End If
    End Sub

    Private Sub Repeat_Mode_OFF_2_MouseDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Repeat_Mode_OFF_2.MouseDown
        If DefInstance.IsLoaded Then
            If e.Button = System.Windows.Forms.MouseButtons.Right Then 'press mouse right button
                Call frmhelp_txt("Repeat_Mode_OFF_2")
            End If
        End If
    End Sub

    Private Sub Repeat_Mode_ON_2_MouseDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Repeat_Mode_ON_2.MouseDown
        If DefInstance.IsLoaded Then
            If e.Button = System.Windows.Forms.MouseButtons.Right Then 'press mouse right button
                Call frmhelp_txt("Repeat_Mode_ON_2")
            End If
        End If
    End Sub

    Private Sub Vel_T_Curve_2_MouseDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Vel_T_Curve_2.MouseDown
        If DefInstance.IsLoaded Then
            If e.Button = System.Windows.Forms.MouseButtons.Right Then 'press mouse right button
                Call frmhelp_txt("Vel_T_Curve_2")
            End If
        End If
    End Sub

    Private Sub Vel_S_Curve_2_MouseDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Vel_S_Curve_2.MouseDown
        If DefInstance.IsLoaded Then
            If e.Button = System.Windows.Forms.MouseButtons.Right Then 'press mouse right button
                Call frmhelp_txt("Vel_S_Curve_2")
            End If
        End If
    End Sub

    ''' <summary>
    ''' Maps a control name to a help string, stores it in the shared txtfrmhelp and copies it into
    ''' frmhelpa.TextBox1. Keys are compared literally. A key with no Case leaves txtfrmhelp holding
    ''' the text from the previous call, so the box shows that text again. This method only fills
    ''' the text box and does not open or show frmhelpa.
    ''' </summary>
    Private Sub frmhelp_txt(ByVal sendbox As String)
        Select Case sendbox
            Case "Start_Velocity_1"
                txtfrmhelp = "Single_axis_move_speed_min(intChoiceAxisNo1) = CDbl(Start_Velocity_1.Text)"
            Case "Maximum_Velocity_1"
                txtfrmhelp = "Single_axis_move_speed_max(intChoiceAxisNo1) = CDbl(Maximum_Velocity_1.Text)"
            Case "Move_Delay_1"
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
                ' Multi-line cases first reset txtfrmhelp to empty because the lines after it
                ' append with &. Without the reset, the new text would be added after the previous
                ' help text. Each appended line ends in vbCr & vbLf, which breaks the line in a
                ' multiline TextBox.
                txtfrmhelp = ""
                txtfrmhelp = txtfrmhelp & "Single_axis_move_position_rel(intChoiceAxisNo1) = CDbl(Distance1.Text)" & vbCr & vbLf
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
            ' Position keys follow Position<column>_<slot>: the digit before the underscore picks
            ' axis 1 or 2, and the digit after it picks the abs1 or abs2 array. For example,
            ' Position2_1 maps to abs1 indexed by intChoiceAxisNo2.
            Case "Position1_1"
                txtfrmhelp = ""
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
            Case "grp_SVON_logic_A_0"
                txtfrmhelp = ""
                ' The trailing spaces inside these literals are part of the displayed text. The
                ' servo help shows the logic value being stored in SVON_logic first and then
                ' passed to B_8164_set_servo.
                txtfrmhelp = txtfrmhelp & "SVON_logic(intChoiceAxisNo1) = 0                                 " & vbCr & vbLf
                txtfrmhelp = txtfrmhelp & "B_8164_set_servo(intChoiceAxisNo1, SVON_logic(intChoiceAxisNo1)) " & vbCr & vbLf
            Case "cmd_STOP_1"
                txtfrmhelp = ""
                ' The stop help shows a branch. When B_8164_motion_done returns 14, the text calls
                ' B_8164_emg_stop. Otherwise it calls B_8164_sd_stop with that axis's stored
                ' deceleration time.
                txtfrmhelp = txtfrmhelp & "If (B_8164_motion_done(intChoiceAxisNo1) = 14) Then" & vbCr & vbLf
                txtfrmhelp = txtfrmhelp & "B_8164_emg_stop(intChoiceAxisNo1)" & vbCr & vbLf
                txtfrmhelp = txtfrmhelp & "Else                                " & vbCr & vbLf
                txtfrmhelp = txtfrmhelp & "B_8164_sd_stop(intChoiceAxisNo1, Single_axis_move_time_dec(intChoiceAxisNo1)) " & vbCr & vbLf
                txtfrmhelp = txtfrmhelp & "End If " & vbCr & vbLf
            Case "cmd_STOP_2"
                txtfrmhelp = ""
                txtfrmhelp = txtfrmhelp & "If (B_8164_motion_done(intChoiceAxisNo2) = 14) Then" & vbCr & vbLf
                txtfrmhelp = txtfrmhelp & "B_8164_emg_stop(intChoiceAxisNo2)" & vbCr & vbLf
                txtfrmhelp = txtfrmhelp & "Else                                " & vbCr & vbLf
                txtfrmhelp = txtfrmhelp & "B_8164_sd_stop(intChoiceAxisNo2, Single_axis_move_time_dec(intChoiceAxisNo2)) " & vbCr & vbLf
                txtfrmhelp = txtfrmhelp & "End If " & vbCr & vbLf
            Case "Button1"
                txtfrmhelp = ""
                ' The Button1 and Button2 keys list four calls in order: zero the position
                ' counter, zero the command counter, reset the error counter, then reset the
                ' target position. Each call uses the axis index of its column.
                txtfrmhelp = txtfrmhelp & "B_8164_set_position(intChoiceAxisNo1, 0)" & vbCr & vbLf
                txtfrmhelp = txtfrmhelp & "B_8164_set_command(intChoiceAxisNo1, 0)" & vbCr & vbLf
                txtfrmhelp = txtfrmhelp & "B_8164_reset_error_counter(intChoiceAxisNo1)             " & vbCr & vbLf
                txtfrmhelp = txtfrmhelp & "B_8164_reset_target_pos(intChoiceAxisNo1, 0) " & vbCr & vbLf
            Case "Button2"
                txtfrmhelp = ""
                txtfrmhelp = txtfrmhelp & "B_8164_set_position(intChoiceAxisNo2, 0)" & vbCr & vbLf
                txtfrmhelp = txtfrmhelp & "B_8164_set_command(intChoiceAxisNo2, 0)" & vbCr & vbLf
                txtfrmhelp = txtfrmhelp & "B_8164_reset_error_counter(intChoiceAxisNo2)             " & vbCr & vbLf
                txtfrmhelp = txtfrmhelp & "B_8164_reset_target_pos(intChoiceAxisNo2, 0) " & vbCr & vbLf
            Case "grp_SVON_logic_A_1"
                txtfrmhelp = ""
                ' Same two-step servo text as grp_SVON_logic_A_0, but with logic value 1. The B_
                ' keys below repeat the pair for the second axis.
                txtfrmhelp = txtfrmhelp & "SVON_logic(intChoiceAxisNo1) = 1                                 " & vbCr & vbLf
                txtfrmhelp = txtfrmhelp & "B_8164_set_servo(intChoiceAxisNo1, SVON_logic(intChoiceAxisNo1)) " & vbCr & vbLf
            Case "grp_SVON_logic_B_0"
                txtfrmhelp = ""
                txtfrmhelp = txtfrmhelp & "SVON_logic(intChoiceAxisNo2) = 0                                 " & vbCr & vbLf
                txtfrmhelp = txtfrmhelp & "B_8164_set_servo(intChoiceAxisNo2, SVON_logic(intChoiceAxisNo2)) " & vbCr & vbLf
            Case "grp_SVON_logic_B_1"
                txtfrmhelp = ""
                txtfrmhelp = txtfrmhelp & "SVON_logic(intChoiceAxisNo2) = 1                                 " & vbCr & vbLf
                txtfrmhelp = txtfrmhelp & "B_8164_set_servo(intChoiceAxisNo2, SVON_logic(intChoiceAxisNo2)) " & vbCr & vbLf
        End Select
        ' Runs for every key, matched or not, so after any call the box holds whatever txtfrmhelp
        ' contains.
        frmhelpa.TextBox1.Text = txtfrmhelp
    End Sub

    ''' <summary>
    ''' Stores the first absolute position for the first axis on every keystroke. Handlers like this
    ''' act only while DefInstance.IsLoaded is True.
    ''' </summary>
    Private Sub Position1_1_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Position1_1.TextChanged
        If DefInstance.IsLoaded Then
            ' The error handler is armed before the para_flag test, so a conversion error in the
            ' assignment below jumps to ErrHandler. CDbl raises an error on empty or non-numeric
            ' text, such as a cleared box or a lone minus sign. In that case the message appears
            ' and the array keeps its previous value.
            On Error GoTo ErrHandler

            ' While para_flag is 1 the box's text is not stored, so code that sets that flag can
            ' change the text without writing it back into the arrays.
            If para_flag = 1 Then Exit Sub
            ' The value goes into the slot chosen by the current intChoiceAxisNo1. If the axis
            ' selection changes, later keystrokes go to a different axis's entry. For example,
            ' typing 12.5 stores 12.5 at abs1 for whichever axis is selected at that moment.
            Single_axis_move_position_abs1(intChoiceAxisNo1) = CDbl(Position1_1.Text)
' Exit Sub keeps a successful store from falling through into ErrHandler and showing the message.
Exit Sub
ErrHandler: 
            ' The invalid text stays in the box. The next keystroke fires TextChanged again and
            ' retries the conversion on the new text.
            MsgBox("Float Number required ")
        End If
    End Sub

    Private Sub Position1_2_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Position1_2.TextChanged
        If DefInstance.IsLoaded Then
            On Error GoTo ErrHandler

            If para_flag = 1 Then Exit Sub
            ' Same pattern as Position1_1, but it stores into the abs2 array for the first
            ' selected axis.
            Single_axis_move_position_abs2(intChoiceAxisNo1) = CDbl(Position1_2.Text)
Exit Sub
ErrHandler: 
            MsgBox("Float Number required ")
        End If
    End Sub

    Private Sub Position2_1_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Position2_1.TextChanged
        If DefInstance.IsLoaded Then
            On Error GoTo ErrHandler

            If para_flag = 1 Then Exit Sub
            ' The second-column boxes index with intChoiceAxisNo2. This one writes abs1, and
            ' Position2_2 writes abs2.
            Single_axis_move_position_abs1(intChoiceAxisNo2) = CDbl(Position2_1.Text)
Exit Sub
ErrHandler: 
            MsgBox("Float Number required ")
        End If
    End Sub

    Private Sub Position2_2_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Position2_2.TextChanged
        If DefInstance.IsLoaded Then
            On Error GoTo ErrHandler

            If para_flag = 1 Then Exit Sub
            ' A failed conversion here leaves abs2 for the second axis unchanged and shows the
            ' same message as the other position boxes.
            Single_axis_move_position_abs2(intChoiceAxisNo2) = CDbl(Position2_2.Text)
Exit Sub
ErrHandler: 
            MsgBox("Float Number required ")
        End If
    End Sub

    Private Sub Position1_1_MouseDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Position1_1.MouseDown
        If DefInstance.IsLoaded Then
            If e.Button = System.Windows.Forms.MouseButtons.Right Then 'press mouse right button
                ' Right-clicking a position box shows the assignment that its TextChanged handler
                ' performs, because the help key and the handler use the same array and index.
                Call frmhelp_txt("Position1_1")
            End If
        End If
    End Sub

    Private Sub Position1_2_MouseDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Position1_2.MouseDown
        If DefInstance.IsLoaded Then
            If e.Button = System.Windows.Forms.MouseButtons.Right Then 'press mouse right button
                Call frmhelp_txt("Position1_2")
            End If
        End If
    End Sub

    Private Sub Position2_1_MouseDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Position2_1.MouseDown
        If DefInstance.IsLoaded Then
            If e.Button = System.Windows.Forms.MouseButtons.Right Then 'press mouse right button
                Call frmhelp_txt("Position2_1")
            End If
        End If
    End Sub

    Private Sub Position2_2_MouseDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Position2_2.MouseDown
        If DefInstance.IsLoaded Then
            If e.Button = System.Windows.Forms.MouseButtons.Right Then 'press mouse right button
                Call frmhelp_txt("Position2_2")
            End If
        End If
    End Sub

    Private Sub twoaxisoperate64_Closed(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Closed
        ' Each axis gets a slowdown stop using its own stored deceleration time, and both stops
        ' are issued before the worker threads are aborted. If both selections hold the same axis
        ' index, that axis is stopped twice.
        B_8164_sd_stop(intChoiceAxisNo1, Single_axis_move_time_dec(intChoiceAxisNo1))
        B_8164_sd_stop(intChoiceAxisNo2, Single_axis_move_time_dec(intChoiceAxisNo2))
        ' Thread.Abort raises ThreadAbortException inside each thread. Both variables must refer
        ' to Thread objects here, because calling Abort through Nothing raises
        ' NullReferenceException and the steps after it would not run.
        Thread_0.Abort()
        Thread_1.Abort()
        ' Sets boltwoaxisoperate64a to False before IsLoaded is cleared, so any code that reads
        ' this flag sees False once the form has closed.
        boltwoaxisoperate64a = False
        ' From here on, every handler guarded by DefInstance.IsLoaded does nothing, so
        ' events arriving after close cannot store values or open help.
        DefInstance.IsLoaded = False
    End Sub

End Class
