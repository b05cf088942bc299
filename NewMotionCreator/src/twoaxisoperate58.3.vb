Imports Microsoft.VisualBasic.Compatibility
Imports Microsoft.Win32

Partial Friend Class twoaxisoperate58
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Help lookup runs only while DefInstance.IsLoaded is True and only for the right
    ''' button. Left clicks and clicks after the form is closed do nothing here.
    ''' </summary>
    Private Sub T_Deceleration_1_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles T_Deceleration_1.MouseDown
        If DefInstance.IsLoaded Then
            If e.Button = System.Windows.Forms.MouseButtons.Right Then
                ' The string passed here must match a Case label in frmhelp_txt exactly. The call
                ' only fills in the help text and never changes a motion setting or a stored
                ' value.
                Call frmhelp_txt("T_Deceleration_1")
            End If
        End If

    End Sub

    ''' <summary>
    ''' This handler follows the same right-click rule as T_Deceleration_1. The help text is chosen
    ''' by the literal string, not by sender, so a copied handler that keeps an old string shows the
    ''' old control's help.
    ''' </summary>
    Private Sub S_Acceleration_1_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles S_Acceleration_1.MouseDown
        If DefInstance.IsLoaded Then
            If e.Button = System.Windows.Forms.MouseButtons.Right Then
                Call frmhelp_txt("S_Acceleration_1")
            End If
        End If
    End Sub

    ''' <summary>
    ''' A right-click only shows the help for the S-curve deceleration entry of axis 1. Pressing the
    ''' mouse here never reads or changes the box's text.
    ''' </summary>
    Private Sub S_Deceleration_1_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles S_Deceleration_1.MouseDown
        If DefInstance.IsLoaded Then
            If e.Button = System.Windows.Forms.MouseButtons.Right Then
                Call frmhelp_txt("S_Deceleration_1")
            End If
        End If
    End Sub

    ''' <summary>
    ''' The help for Distance1 is built by appending, so it ends with a CR LF pair. The single-line
    ''' velocity entries carry no trailing line break.
    ''' </summary>
    Private Sub Distance1_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Distance1.MouseDown
        If DefInstance.IsLoaded Then
            If e.Button = System.Windows.Forms.MouseButtons.Right Then
                Call frmhelp_txt("Distance1")
            End If
        End If
    End Sub

    ''' <summary>
    ''' A right-click shows the line that increments intChoiceCardNo1. The increment itself is not
    ''' run by this handler, so the selected card stays the same.
    ''' </summary>
    Private Sub Next_Card_1_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Next_Card_1.MouseDown
        If DefInstance.IsLoaded Then
            If e.Button = System.Windows.Forms.MouseButtons.Right Then
                Call frmhelp_txt("Next_Card_1")
            End If
        End If
    End Sub

    ''' <summary>
    ''' As with Next_Card_1, only the text of the increment is shown. intChoiceAxisNo1 keeps its
    ''' value, so every help line for axis 1 still refers to the same index.
    ''' </summary>
    Private Sub Next_Axis_1_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Next_Axis_1.MouseDown
        If DefInstance.IsLoaded Then
            If e.Button = System.Windows.Forms.MouseButtons.Right Then
                Call frmhelp_txt("Next_Axis_1")
            End If
        End If
    End Sub

    ''' <summary>
    ''' The string matches the first Repeat_Mode_OFF_1 label in frmhelp_txt. Because Select Case
    ''' stops at the first match, that first label's text is the one displayed.
    ''' </summary>
    Private Sub Repeat_Mode_OFF_1_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Repeat_Mode_OFF_1.MouseDown
        If DefInstance.IsLoaded Then
            If e.Button = System.Windows.Forms.MouseButtons.Right Then
                Call frmhelp_txt("Repeat_Mode_OFF_1")
            End If
        End If
    End Sub

    ''' <summary>
    ''' The ON and OFF help texts differ only in the stored value, 1 against 0, written into the
    ''' same repeat-mode slot of axis 1.
    ''' </summary>
    Private Sub Repeat_Mode_ON_1_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Repeat_Mode_ON_1.MouseDown
        If DefInstance.IsLoaded Then
            If e.Button = System.Windows.Forms.MouseButtons.Right Then
                Call frmhelp_txt("Repeat_Mode_ON_1")
            End If
        End If
    End Sub

    ''' <summary>
    ''' The T-curve help shows profile value 0 and the S-curve help shows value 1. Both write the
    ''' same Single_axis_move_profile element for axis 1.
    ''' </summary>
    Private Sub Vel_T_Curve_1_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Vel_T_Curve_1.MouseDown
        If DefInstance.IsLoaded Then
            If e.Button = System.Windows.Forms.MouseButtons.Right Then
                Call frmhelp_txt("Vel_T_Curve_1")
            End If
        End If
    End Sub

    Private Sub Vel_S_Curve_1_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Vel_S_Curve_1.MouseDown
        If DefInstance.IsLoaded Then
            If e.Button = System.Windows.Forms.MouseButtons.Right Then
                Call frmhelp_txt("Vel_S_Curve_1")
            End If
        End If
    End Sub

    ''' <summary>
    ''' From here on the handlers serve the second group of controls. Their help lines index the
    ''' arrays with intChoiceAxisNo2 instead of intChoiceAxisNo1.
    ''' </summary>
    Private Sub Start_Velocity_2_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Start_Velocity_2.MouseDown
        If DefInstance.IsLoaded Then
            If e.Button = System.Windows.Forms.MouseButtons.Right Then
                Call frmhelp_txt("Start_Velocity_2")
            End If
        End If
    End Sub

    Private Sub Maximum_Velocity_2_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Maximum_Velocity_2.MouseDown
        If DefInstance.IsLoaded Then
            If e.Button = System.Windows.Forms.MouseButtons.Right Then
                Call frmhelp_txt("Maximum_Velocity_2")
            End If
        End If
    End Sub

    ''' <summary>
    ''' The help for Move_Delay_2 shows the same 1000 times scaling as axis 1. For example, typing 2
    ''' would store 2000 at index intChoiceAxisNo2.
    ''' </summary>
    Private Sub Move_Delay_2_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Move_Delay_2.MouseDown
        If DefInstance.IsLoaded Then
            If e.Button = System.Windows.Forms.MouseButtons.Right Then
                Call frmhelp_txt("Move_Delay_2")
            End If
        End If
    End Sub

    Private Sub T_Acceleration_2_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles T_Acceleration_2.MouseDown
        If DefInstance.IsLoaded Then
            If e.Button = System.Windows.Forms.MouseButtons.Right Then
                Call frmhelp_txt("T_Acceleration_2")
            End If
        End If
    End Sub

    Private Sub T_Deceleration_2_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles T_Deceleration_2.MouseDown
        If DefInstance.IsLoaded Then
            If e.Button = System.Windows.Forms.MouseButtons.Right Then
                Call frmhelp_txt("T_Deceleration_2")
            End If
        End If
    End Sub

    Private Sub S_Acceleration_2_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles S_Acceleration_2.MouseDown
        If DefInstance.IsLoaded Then
            If e.Button = System.Windows.Forms.MouseButtons.Right Then
                Call frmhelp_txt("S_Acceleration_2")
            End If
        End If
    End Sub

    Private Sub S_Deceleration_2_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles S_Deceleration_2.MouseDown
        If DefInstance.IsLoaded Then
            If e.Button = System.Windows.Forms.MouseButtons.Right Then
                Call frmhelp_txt("S_Deceleration_2")
            End If
        End If
    End Sub

    Private Sub Distance2_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Distance2.MouseDown
        If DefInstance.IsLoaded Then
            If e.Button = System.Windows.Forms.MouseButtons.Right Then
                Call frmhelp_txt("Distance2")
            End If
        End If
    End Sub

    ''' <summary>
    ''' Only the line that increments intChoiceCardNo2 is shown. The card counter for axis 2 is not
    ''' advanced by a right-click.
    ''' </summary>
    Private Sub Next_Card_2_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Next_Card_2.MouseDown
        If DefInstance.IsLoaded Then
            If e.Button = System.Windows.Forms.MouseButtons.Right Then
                Call frmhelp_txt("Next_Card_2")
            End If
        End If

    End Sub

    Private Sub Next_Axis_2_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Next_Axis_2.MouseDown
        If DefInstance.IsLoaded Then
            If e.Button = System.Windows.Forms.MouseButtons.Right Then
                Call frmhelp_txt("Next_Axis_2")
            End If
        End If
    End Sub

    ''' <summary>
    ''' The string matches the Repeat_Mode_OFF_2 label. That label has only one Case, so its
    ''' single-line text is the one shown.
    ''' </summary>
    Private Sub Repeat_Mode_OFF_2_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Repeat_Mode_OFF_2.MouseDown
        If DefInstance.IsLoaded Then
            If e.Button = System.Windows.Forms.MouseButtons.Right Then
                Call frmhelp_txt("Repeat_Mode_OFF_2")
            End If
        End If
    End Sub

    Private Sub Repeat_Mode_ON_2_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Repeat_Mode_ON_2.MouseDown
        If DefInstance.IsLoaded Then
            If e.Button = System.Windows.Forms.MouseButtons.Right Then
                Call frmhelp_txt("Repeat_Mode_ON_2")
            End If
        End If
    End Sub

    ''' <summary>
    ''' Vel_T_Curve_2 and Vel_S_Curve_2 show the values 0 and 1 for the profile element at
    ''' intChoiceAxisNo2.
    ''' </summary>
    Private Sub Vel_T_Curve_2_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Vel_T_Curve_2.MouseDown
        If DefInstance.IsLoaded Then
            If e.Button = System.Windows.Forms.MouseButtons.Right Then
                Call frmhelp_txt("Vel_T_Curve_2")
            End If
        End If
    End Sub

    Private Sub Vel_S_Curve_2_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Vel_S_Curve_2.MouseDown
        If DefInstance.IsLoaded Then
            If e.Button = System.Windows.Forms.MouseButtons.Right Then
                Call frmhelp_txt("Vel_S_Curve_2")
            End If
        End If
    End Sub

    ''' <summary>
    ''' Maps a control name to the code line that the control drives, as text for the help window.
    ''' Axis-1 controls refer to intChoiceAxisNo1 and axis-2 controls to intChoiceAxisNo2. Select
    ''' Case runs only the first Case whose label matches.
    ''' </summary>
    Private Sub frmhelp_txt(ByVal sendbox As String)
        ' sendbox is compared against each label from the top, and only the first match runs.
        ' Every matching branch replaces txtfrmhelp completely, either by direct assignment or by
        ' clearing it and then appending.
        Select Case sendbox
            Case "Start_Velocity_1"
                ' A single-line branch assigns the whole text at once. The previous help text is
                ' discarded, and no line break is added.
                txtfrmhelp = "Single_axis_move_speed_min(intChoiceAxisNo1) = CDbl(Start_Velocity_1.Text)"
            Case "Maximum_Velocity_1"
                txtfrmhelp = "Single_axis_move_speed_max(intChoiceAxisNo1) = CDbl(Maximum_Velocity_1.Text)"
            Case "Move_Delay_1"
                ' The shown line scales the typed delay by 1000, so 0.5 is stored as 500.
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
                ' Clearing first matters because txtfrmhelp is shared between calls. Without this
                ' line, the new text would be appended after whatever the last right-click left
                ' there.
                txtfrmhelp = ""
                txtfrmhelp = txtfrmhelp & "Single_axis_move_position_rel(intChoiceAxisNo1) = CDbl(Distance1.Text)" & vbCr & vbLf
            Case "Next_Card_1"
                ' As a worked example, if intChoiceCardNo1 is 0, the shown line would make it 1.
                ' The help names the next card and does not wrap the value.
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
            ' This branch serves Position1_1_MouseDown. The help shows the first absolute target
            ' being stored at index intChoiceAxisNo1.
            Case "Position1_1"
                txtfrmhelp = ""
                txtfrmhelp = txtfrmhelp & "Single_axis_move_position_abs1(intChoiceAxisNo1) = CDbl(Position1_1.Text)" & vbCr & vbLf
            Case "Position1_2"
                txtfrmhelp = ""
                txtfrmhelp = txtfrmhelp & "Single_axis_move_position_abs2(intChoiceAxisNo1) = CDbl(Position1_2.Text)" & vbCr & vbLf
            ' Each axis-2 branch mirrors its axis-1 counterpart above. Only the index variable and
            ' the control name in the text change.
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
            ' Each servo-logic branch builds two lines in order. The logic value is stored first,
            ' and that stored value is then passed to B_8158_set_servo for the same index.
            Case "grp_SVON_logic_A_0"
                txtfrmhelp = ""
                txtfrmhelp = txtfrmhelp & "SVON_logic(intChoiceAxisNo1) = 0" & vbCr & vbLf
                txtfrmhelp = txtfrmhelp & "B_8158_set_servo(intChoiceAxisNo1, SVON_logic(intChoiceAxisNo1))" & vbCr & vbLf
            Case "grp_SVON_logic_A_1"
                txtfrmhelp = ""
                txtfrmhelp = txtfrmhelp & "SVON_logic(intChoiceAxisNo1) = 1" & vbCr & vbLf
                txtfrmhelp = txtfrmhelp & "B_8158_set_servo(intChoiceAxisNo1, SVON_logic(intChoiceAxisNo1))" & vbCr & vbLf
            Case "grp_SVON_logic_B_0"
                txtfrmhelp = ""
                txtfrmhelp = txtfrmhelp & "SVON_logic(intChoiceAxisNo2) = 0" & vbCr & vbLf
                txtfrmhelp = txtfrmhelp & "B_8158_set_servo(intChoiceAxisNo2, SVON_logic(intChoiceAxisNo2))" & vbCr & vbLf
            Case "grp_SVON_logic_B_1"
                txtfrmhelp = ""
                txtfrmhelp = txtfrmhelp & "SVON_logic(intChoiceAxisNo2) = 1" & vbCr & vbLf
                txtfrmhelp = txtfrmhelp & "B_8158_set_servo(intChoiceAxisNo2, SVON_logic(intChoiceAxisNo2))" & vbCr & vbLf
            ' CMD is filled by the get call and then written to the box with Str. Str puts a
            ' leading space before a non-negative number, so 100 appears as " 100".
            Case "Command_Position_1"
                txtfrmhelp = ""
                txtfrmhelp = txtfrmhelp & "B_8158_get_position(intChoiceAxisNo1, CMD)" & vbCr & vbLf
                txtfrmhelp = txtfrmhelp & "Command_Position_1.Text = Str(CMD)" & vbCr & vbLf
            Case "Command_Position_2"
                txtfrmhelp = ""
                txtfrmhelp = txtfrmhelp & "B_8158_get_position(intChoiceAxisNo2, CMD)" & vbCr & vbLf
                txtfrmhelp = txtfrmhelp & "Command_Position_2.Text = Str(CMD)" & vbCr & vbLf
            Case "Show_Vel_1"
                txtfrmhelp = ""
                txtfrmhelp = txtfrmhelp & "B_8158_get_current_speed(intChoiceAxisNo1, Speed)" & vbCr & vbLf
                ' The shown line gives the speed its sign from move_direction for the axis. For
                ' example, a speed of 200 with direction -1 is displayed as -200.
                txtfrmhelp = txtfrmhelp & "velcityarray(0) = Speed * CDbl(move_direction(intChoiceAxisNo1))" & vbCr & vbLf
                ' Here CStr is used instead of Str, so no leading space is added. For example,
                ' -200 appears as "-200".
                txtfrmhelp = txtfrmhelp & "Show_Vel_1.Text = CStr(velcityarray(0))" & vbCr & vbLf
            Case "Show_Vel_2"
                txtfrmhelp = ""
                txtfrmhelp = txtfrmhelp & "B_8158_get_current_speed(intChoiceAxisNo2, Speed)" & vbCr & vbLf
                ' Axis 2 uses slot 1 of velcityarray while axis 1 uses slot 0, so the two speed
                ' readouts never share an element.
                txtfrmhelp = txtfrmhelp & "velcityarray(1) = Speed * CDbl(move_direction(intChoiceAxisNo2))" & vbCr & vbLf
                txtfrmhelp = txtfrmhelp & "Show_Vel_2.Text = CStr(velcityarray(1))" & vbCr & vbLf
            Case "cmd_STOP_1"
                txtfrmhelp = ""
                ' The stop help shows two branches. When motion_done returns 14 the axis gets an
                ' emergency stop. For any other value it gets a decelerating stop using that
                ' axis's deceleration time.
                txtfrmhelp = txtfrmhelp & "If (B_8158_motion_done(intChoiceAxisNo1) = 14) Then" & vbCr & vbLf
                txtfrmhelp = txtfrmhelp & "B_8158_emg_stop(intChoiceAxisNo1)" & vbCr & vbLf
                txtfrmhelp = txtfrmhelp & "Else" & vbCr & vbLf
                txtfrmhelp = txtfrmhelp & "B_8158_sd_stop(intChoiceAxisNo1, Single_axis_move_time_dec(intChoiceAxisNo1))" & vbCr & vbLf
                txtfrmhelp = txtfrmhelp & "End If" & vbCr & vbLf
            Case "cmd_STOP_2"
                txtfrmhelp = ""
                ' This has the same two-branch logic as cmd_STOP_1, but the motion_done check, the
                ' emergency stop and the decelerating stop all target intChoiceAxisNo2.
                txtfrmhelp = txtfrmhelp & "If (B_8158_motion_done(intChoiceAxisNo2) = 14) Then" & vbCr & vbLf
                txtfrmhelp = txtfrmhelp & "B_8158_emg_stop(intChoiceAxisNo2)" & vbCr & vbLf
                txtfrmhelp = txtfrmhelp & "Else" & vbCr & vbLf
                txtfrmhelp = txtfrmhelp & "B_8158_sd_stop(intChoiceAxisNo2, Single_axis_move_time_dec(intChoiceAxisNo2))" & vbCr & vbLf
                txtfrmhelp = txtfrmhelp & "End If" & vbCr & vbLf
            Case "Button1" '復歸零點
                txtfrmhelp = ""
                ' Position, command and target are all set to 0 and the error counter is cleared,
                ' so the help lists four steps rather than one.
                txtfrmhelp = txtfrmhelp & "B_8158_set_position(intChoiceAxisNo1, 0)" & vbCr & vbLf
                txtfrmhelp = txtfrmhelp & "B_8158_set_command(intChoiceAxisNo1, 0)" & vbCr & vbLf
                txtfrmhelp = txtfrmhelp & "B_8158_reset_error_counter(intChoiceAxisNo1)" & vbCr & vbLf
                ' The leading space inside the string is kept in the help text, so this last line
                ' appears offset by one character.
                txtfrmhelp = txtfrmhelp & " B_8158_reset_target_pos(intChoiceAxisNo1, 0)" & vbCr & vbLf
            Case "Button2" '復歸零點
                txtfrmhelp = ""
                ' This repeats the four reset steps for axis 2 in the same order: position,
                ' command, error counter, then target.
                txtfrmhelp = txtfrmhelp & "B_8158_set_position(intChoiceAxisNo2, 0)" & vbCr & vbLf
                txtfrmhelp = txtfrmhelp & "B_8158_set_command(intChoiceAxisNo2, 0)" & vbCr & vbLf
                txtfrmhelp = txtfrmhelp & "B_8158_reset_error_counter(intChoiceAxisNo2)" & vbCr & vbLf
                txtfrmhelp = txtfrmhelp & " B_8158_reset_target_pos(intChoiceAxisNo2, 0)" & vbCr & vbLf
            Case "Repeat_Mode_OFF_1"
                txtfrmhelp = ""
                txtfrmhelp = txtfrmhelp & "Single_axis_move_repeat_mode(intChoiceAxisNo1) = 0" & vbCr & vbLf
            Case "Repeat_Mode_ON_1"
                txtfrmhelp = ""
                txtfrmhelp = txtfrmhelp & "Single_axis_move_repeat_mode(intChoiceAxisNo1) = 1" & vbCr & vbLf
        End Select
        ' A name with no matching Case leaves txtfrmhelp unchanged, so the help window shows the
        ' text from the previous right-click.
        frmhelpa.TextBox1.Text = txtfrmhelp
    End Sub

    Private Sub Position1_1_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Position1_1.TextChanged
        ' Text set while IsLoaded is False is neither checked nor stored. That includes text set
        ' before the form is marked loaded and text set after Closed clears the flag.
        If Not DefInstance.IsLoaded Then
            Exit Sub
        End If
        ' The handler is armed only after the IsLoaded check. From here on, any runtime
        ' error in the conversion or in the array store jumps to the message, and the stored
        ' position keeps its old value.
        On Error GoTo Exit_Renamed

        ' While para_flag is 1, text put into the box is shown but not stored, so the array is not
        ' overwritten from the box.
        If para_flag = 1 Then
            ' Leaving here skips the IsNumeric check as well. While para_flag is 1, non-numeric
            ' text also stays in the box without being reset.
            Exit Sub
        End If

        ' Only text that IsNumeric accepts reaches CDbl. Axis 1's first absolute target is kept at
        ' index intChoiceAxisNo1, so changing that index points this box at a different axis
        ' entry.
        If IsNumeric(Position1_1.Text) Then
            ' As a worked example, text "12.5" stores 12.5 and the handler exits. Text "abc" fails
            ' IsNumeric and goes to the Else branch instead.
            Single_axis_move_position_abs1(intChoiceAxisNo1) = CDbl(Position1_1.Text)
            ' Leaving here keeps a successful store from running on into the Exit_Renamed message.
            Exit Sub
        Else
            ' Setting the box back to the stored value raises TextChanged again. That second pass
            ' sees numeric text and stores the same value, so a rejected entry leaves the array
            ' unchanged. IsNumeric("") is False, so clearing the box also restores the stored
            ' value straight away.
            Position1_1.Text = CStr(Single_axis_move_position_abs1(intChoiceAxisNo1))
        End If
        ' Without this exit, a rejected entry would fall through into Exit_Renamed. The message
        ' would then appear even though no runtime error occurred.
        Exit Sub

' This label is reached only through the On Error jump. One example is a store where
' intChoiceAxisNo1 lies outside the bounds of Single_axis_move_position_abs1.
Exit_Renamed:
        ' After the message the handler ends. The box keeps whatever text caused the error, and
        ' the array element keeps its earlier value.
        MsgBox("Float Number required ")
    End Sub

    ''' <summary>
    ''' Same rules as Position1_1, but the value goes to the second absolute target of axis 1.
    ''' </summary>
    Private Sub Position1_2_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Position1_2.TextChanged
        If Not DefInstance.IsLoaded Then
            Exit Sub
        End If
        ' As in Position1_1, errors are trapped only after the IsLoaded check has passed.
        On Error GoTo Exit_Renamed

        ' While para_flag is 1, the box can be filled from Single_axis_move_position_abs2 without
        ' that text being written back.
        If para_flag = 1 Then
            Exit Sub
        End If

        If IsNumeric(Position1_2.Text) Then
            ' Position1_1 and Position1_2 share the index intChoiceAxisNo1 but write to different
            ' arrays. Typing 30 here leaves the abs1 target of axis 1 as it was.
            Single_axis_move_position_abs2(intChoiceAxisNo1) = CDbl(Position1_2.Text)
            Exit Sub
        Else
            ' Assigning the stored value back raises TextChanged again. That nested pass finds
            ' numeric text and stores the same number.
            Position1_2.Text = CStr(Single_axis_move_position_abs2(intChoiceAxisNo1))
        End If
        Exit Sub

Exit_Renamed:
        MsgBox("Float Number required ")
    End Sub

    ''' <summary>
    ''' Same rules as Position1_1, but the value goes to the first absolute target at index
    ''' intChoiceAxisNo2.
    ''' </summary>
    Private Sub Position2_1_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Position2_1.TextChanged
        ' This handler follows the same sequence as the other position boxes: the IsLoaded guard,
        ' then error trapping, then the para_flag check, then validation.
        If Not DefInstance.IsLoaded Then
            Exit Sub
        End If
        On Error GoTo Exit_Renamed

        If para_flag = 1 Then
            Exit Sub
        End If

        If IsNumeric(Position2_1.Text) Then
            ' This writes the same array as Position1_1 but at intChoiceAxisNo2. If both index
            ' variables hold the same value, the two boxes write one shared element, and the later
            ' edit wins.
            Single_axis_move_position_abs1(intChoiceAxisNo2) = CDbl(Position2_1.Text)
            Exit Sub
        Else
            ' The rejected text is replaced with the stored value for intChoiceAxisNo2. The nested
            ' TextChanged pass then leaves that value in place.
            Position2_1.Text = CStr(Single_axis_move_position_abs1(intChoiceAxisNo2))
        End If
        Exit Sub

Exit_Renamed:
        MsgBox("Float Number required ")
    End Sub

    ''' <summary>
    ''' Same rules as Position1_1, but the value goes to the second absolute target at index
    ''' intChoiceAxisNo2.
    ''' </summary>
    Private Sub Position2_2_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Position2_2.TextChanged
        If Not DefInstance.IsLoaded Then
            Exit Sub
        End If
        ' Errors from the conversion or from the array store at intChoiceAxisNo2 jump to
        ' Exit_Renamed below.
        On Error GoTo Exit_Renamed

        If para_flag = 1 Then
            Exit Sub
        End If

        If IsNumeric(Position2_2.Text) Then
            ' The value shares Single_axis_move_position_abs2 with Position1_2. Only the index,
            ' intChoiceAxisNo2, keeps the two axes apart.
            Single_axis_move_position_abs2(intChoiceAxisNo2) = CDbl(Position2_2.Text)
            Exit Sub
        Else
            ' As in the other position boxes, clearing the box or typing a non-number brings back
            ' the last stored value straight away.
            Position2_2.Text = CStr(Single_axis_move_position_abs2(intChoiceAxisNo2))
        End If
        Exit Sub

' This label can be reached only after the On Error statement above it has run. The IsLoaded and
' para_flag exits never reach it.
Exit_Renamed:
        MsgBox("Float Number required ")
    End Sub

    ''' <summary>
    ''' The help key matches the control name, so renaming the control also requires renaming its
    ''' Case in frmhelp_txt.
    ''' </summary>
    Private Sub Position1_1_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Position1_1.MouseDown
        If DefInstance.IsLoaded Then
            If e.Button = System.Windows.Forms.MouseButtons.Right Then
                Call frmhelp_txt("Position1_1")
            End If
        End If
    End Sub
    ''' <summary>
    ''' A right-click on Position1_2 shows the line that stores into Single_axis_move_position_abs2
    ''' at index intChoiceAxisNo1.
    ''' </summary>
    Private Sub Position1_2_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Position1_2.MouseDown
        If DefInstance.IsLoaded Then
            If e.Button = System.Windows.Forms.MouseButtons.Right Then
                Call frmhelp_txt("Position1_2")
            End If
        End If
    End Sub

    ''' <summary>
    ''' The axis-2 position boxes pass their own names. Those names select the Position2_1 and
    ''' Position2_2 branches, which use intChoiceAxisNo2.
    ''' </summary>
    Private Sub Position2_1_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Position2_1.MouseDown
        If DefInstance.IsLoaded Then
            If e.Button = System.Windows.Forms.MouseButtons.Right Then
                Call frmhelp_txt("Position2_1")
            End If
        End If
    End Sub
    ''' <summary>
    ''' Like the other MouseDown handlers, this one ignores the left button. Left clicks reach only
    ''' the normal text-box behaviour.
    ''' </summary>
    Private Sub Position2_2_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Position2_2.MouseDown
        If DefInstance.IsLoaded Then
            If e.Button = System.Windows.Forms.MouseButtons.Right Then
                Call frmhelp_txt("Position2_2")
            End If
        End If
    End Sub

    ''' <summary>
    ''' Both axes get a decelerating stop before the worker threads are aborted, so the card is told
    ''' to stop even if a thread dies mid-command. Each axis decelerates over its own
    ''' Single_axis_move_time_dec value.
    ''' </summary>
    Private Sub twoaxisoperate58_Closed(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Closed
        B_8158_sd_stop(intChoiceAxisNo1, Single_axis_move_time_dec(intChoiceAxisNo1))
        ' If intChoiceAxisNo1 and intChoiceAxisNo2 hold the same value, that one axis receives two
        ' decelerating stop calls.
        B_8158_sd_stop(intChoiceAxisNo2, Single_axis_move_time_dec(intChoiceAxisNo2))

        ' Thread.Abort raises ThreadAbortException inside each worker. Anything after the stop
        ' calls that a thread was doing is cut off at that point.
        Thread_0.Abort()
        ' Thread_1 is aborted only after Thread_0.Abort has returned. An exception from the first
        ' call would leave the rest of this handler unrun, including the IsLoaded reset.
        Thread_1.Abort()
        ' This flag is cleared only after both abort calls have returned. Any code that reads it
        ' sees False only once both threads have been told to abort.
        boltwoaxisoperate58a = False
        ' With IsLoaded False, every MouseDown and TextChanged handler on this form returns
        ' without acting.
        DefInstance.IsLoaded = False
    End Sub

End Class
