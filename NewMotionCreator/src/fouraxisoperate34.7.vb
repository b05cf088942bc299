' Keeps four position text boxes in step with the OM_Position1 and OM_Position2 arrays for two
' chosen axes, shows a code-like help snippet when a control is right-clicked, and halts motion
' and worker threads when the window closes. Each TextChanged handler writes a numeric entry into
' the array slot picked by intChoiceAxisNo1 or intChoiceAxisNo2, and puts the stored value back
' when the text is not numeric. The MouseDown handlers pass a literal control name to frmhelp_txt,
' which looks up a fixed string and copies it into frmhelpa.TextBox1. The close handler stops all
' four axes, aborts four threads and then clears DefInstance.IsLoaded, the flag the MouseDown
' handlers test first.
Option Strict Off
Option Explicit On
Partial Friend Class fouraxisoperate34
    Inherits System.Windows.Forms.Form
    ''' <summary>
    ''' Stop button for the first axis; WithEvents lets Handles clauses bind to it, and frmhelp_txt
    ''' keys its help text on this exact name.
    ''' </summary>
    Public WithEvents cmd_STOP_1 As System.Windows.Forms.Button
    ''' <summary>
    ''' Counterpart for the second axis; its help snippet shows the stop call aimed at
    ''' intChoiceAxisNo2.
    ''' </summary>
    Public WithEvents cmd_STOP_2 As System.Windows.Forms.Button

    ''' <summary>
    ''' Picks the help snippet by matching sendbox against literal control names, builds it in
    ''' txtfrmhelp and then shows it. Names ending _1, the _11 repeat-mode pair and the
    ''' grp_SVON_logic_A pair refer to intChoiceAxisNo1; names ending _2 and the grp_SVON_logic_B
    ''' pair refer to intChoiceAxisNo2. A name with no matching case leaves txtfrmhelp untouched, so
    ''' whatever the previous call built is shown again.
    ''' </summary>
    Private Sub frmhelp_txt(ByVal sendbox As String)
        Select Case sendbox
            Case "Start_Velocity_1"
                ' One-line snippets are assigned directly with no line break; the multi-line ones
                ' start from an empty string and end each line with a carriage return and line
                ' feed.
                txtfrmhelp = "Single_axis_move_speed_min(intChoiceAxisNo1) = CDbl(Start_Velocity_1.Text)"
            Case "Maximum_Velocity_1"
                txtfrmhelp = "Single_axis_move_speed_max(intChoiceAxisNo1) = CDbl(Maximum_Velocity_1.Text)"
            Case "Move_Delay_1"
                ' The delay snippet shows the entered value multiplied by 1000 before it is
                ' stored, unlike the other speed and time fields.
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
                ' Clearing first keeps text from an earlier call out of the appended line.
                txtfrmhelp = ""
                txtfrmhelp = txtfrmhelp & "Single_axis_move_position_rel(intChoiceAxisNo1) = CDbl(Distance1.Text)" & Chr(13) & Chr(10)
            Case "Next_Card_1"
                ' The card and axis snippets only describe a counter step; nothing here changes
                ' intChoiceCardNo1 or intChoiceAxisNo1.
                txtfrmhelp = "intChoiceCardNo1 = intChoiceCardNo1 + 1"
            Case "Next_Axis_1"
                txtfrmhelp = "intChoiceAxisNo1 = intChoiceAxisNo1 + 1"
            Case "Vel_T_Curve_1"
                ' Profile 0 goes with the T-curve option and 1 with the S-curve option; the second
                ' axis uses the same pairing.
                txtfrmhelp = "Single_axis_move_profile(intChoiceAxisNo1) = 0"
            Case "Vel_S_Curve_1"
                txtfrmhelp = "Single_axis_move_profile(intChoiceAxisNo1) = 1"
            Case "Position1_1"
                txtfrmhelp = ""
                txtfrmhelp = txtfrmhelp & "Single_axis_move_position_abs1(intChoiceAxisNo1) = CDbl(Distance1.Text)" & Chr(13) & Chr(10)
            Case "Position1_2"
                txtfrmhelp = ""
                txtfrmhelp = txtfrmhelp & "Single_axis_move_position_abs2(intChoiceAxisNo1) = CDbl(Distance1.Text)" & Chr(13) & Chr(10)

            ' From here the cases mirror the first-axis group with intChoiceAxisNo2, plus a
            ' repeat-mode pair that the _1 group does not have.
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
                txtfrmhelp = txtfrmhelp & "Single_axis_move_position_abs1(intChoiceAxisNo2) = CDbl(Distance2.Text)" & Chr(13) & Chr(10)
            Case "Position2_2"
                txtfrmhelp = ""
                txtfrmhelp = txtfrmhelp & "Single_axis_move_position_abs2(intChoiceAxisNo2) = CDbl(Distance2.Text)" & Chr(13) & Chr(10)
            Case "Repeat_Mode_OFF_11"
                txtfrmhelp = ""
                ' The trailing spaces pad each line to a common width so multi-line snippets line
                ' up in the help box.
                txtfrmhelp = txtfrmhelp & "Repeat_Mode(intChoiceAxisNo1) = 0                                    " & Chr(13) & Chr(10)
            Case "Repeat_Mode_ON_11"
                txtfrmhelp = ""
                txtfrmhelp = txtfrmhelp & "Repeat_Mode(intChoiceAxisNo1) = 1                                    " & Chr(13) & Chr(10)
            Case "grp_SVON_logic_B_0"
                txtfrmhelp = ""
                ' Each servo-on snippet has two lines, the stored state first and then the call
                ' that applies it to the axis, with the same 0 or 1 in both.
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
                ' The stop snippet shows the same arguments, the axis and 0.1, that the close
                ' handler passes to Pci_8134.v_stop.
                txtfrmhelp = txtfrmhelp & "B_8132_v_stop(intChoiceAxisNo1, 0.1)                                 " & Chr(13) & Chr(10)

            Case "cmd_STOP_2"
                txtfrmhelp = ""
                txtfrmhelp = txtfrmhelp & "B_8132_v_stop(intChoiceAxisNo2, 0.1)                                 " & Chr(13) & Chr(10)
            Case "Button1"
                txtfrmhelp = ""
                ' Button1 and Button2 show both the position and the command counters of one axis
                ' being set to zero.
                txtfrmhelp = txtfrmhelp & "B_8132_set_position(intChoiceAxisNo1, 0)                             " & Chr(13) & Chr(10)
                txtfrmhelp = txtfrmhelp & "B_8132_set_command(intChoiceAxisNo1, 0)                              " & Chr(13) & Chr(10)
            Case "Button2"
                txtfrmhelp = ""
                txtfrmhelp = txtfrmhelp & "B_8132_set_position(intChoiceAxisNo2, 0)                             " & Chr(13) & Chr(10)
                txtfrmhelp = txtfrmhelp & "B_8132_set_command(intChoiceAxisNo2, 0)                              " & Chr(13) & Chr(10)
            Case "Command_Position_1"
                txtfrmhelp = ""
                ' Read-out snippets show three steps: declare a local, fill it from the card, then
                ' write it into the matching display box with Str or CStr.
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
        ' Runs after every call, matched or not, so the help box is always overwritten.
        frmhelpa.TextBox1.Text = txtfrmhelp
    End Sub

    ''' <summary>
    ''' Stores an edit of the first position box for axis intChoiceAxisNo1 in OM_Position1. Example:
    ''' typing 12.5 stores 12.5; typing abc, or clearing the box, fails IsNumeric, so the box is
    ''' reset to the stored value, which raises TextChanged again with numeric text and writes that
    ''' same value back.
    ''' </summary>
    Private Sub Position1_1_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Position1_1.TextChanged
        ' Despite its name, IsLoaded must be True for an edit to be stored. The close
        ' handler sets it False, so these handlers ignore text changes after the screen closes.
        If IsLoaded = False Then Exit Sub
        ' The error handler is installed after the IsLoaded test, so only failures from here on,
        ' such as a failing CDbl or an axis index outside the array, reach the message box.
        On Error GoTo ErrHandler
        ' While para_flag is 1 the edit is neither stored nor reverted, so the box can hold text
        ' the array does not.
        If para_flag = 1 Then Exit Sub
        If (IsNumeric(Position1_1.Text)) Then
            OM_Position1(intChoiceAxisNo1) = CDbl(Position1_1.Text)
        Else
            Position1_1.Text = CStr(OM_Position1(intChoiceAxisNo1))
        End If
        ' Leaves before the label so a successful edit does not show the error message.
        Exit Sub
ErrHandler:
        MsgBox("Float Number required ")
    End Sub
    ''' <summary>
    ''' Same rules as the handler above, for the second position of axis intChoiceAxisNo1 in
    ''' OM_Position2.
    ''' </summary>
    Private Sub Position1_2_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Position1_2.TextChanged
        If IsLoaded = False Then Exit Sub
        On Error GoTo ErrHandler
        If para_flag = 1 Then Exit Sub
        If (IsNumeric(Position1_2.Text)) Then
            OM_Position2(intChoiceAxisNo1) = CDbl(Position1_2.Text)
        Else
            Position1_2.Text = CStr(OM_Position2(intChoiceAxisNo1))
        End If
        Exit Sub
ErrHandler:
        MsgBox("Float Number required ")
    End Sub
    ''' <summary>
    ''' Writes OM_Position1 at index intChoiceAxisNo2, so the first-axis and second-axis boxes share
    ''' one array, kept apart only by the index; if both choice variables hold the same axis, each
    ''' box overwrites the other's value.
    ''' </summary>
    Private Sub Position2_1_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Position2_1.TextChanged
        If IsLoaded = False Then Exit Sub
        On Error GoTo ErrHandler
        If para_flag = 1 Then Exit Sub
        If (IsNumeric(Position2_1.Text)) Then
            OM_Position1(intChoiceAxisNo2) = CDbl(Position2_1.Text)
        Else
            Position2_1.Text = CStr(OM_Position1(intChoiceAxisNo2))
        End If
        Exit Sub
ErrHandler:
        MsgBox("Float Number required ")
    End Sub
    ''' <summary>
    ''' Second position of axis intChoiceAxisNo2, stored in OM_Position2 under the same rules.
    ''' </summary>
    Private Sub Position2_2_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Position2_2.TextChanged
        If IsLoaded = False Then Exit Sub
        On Error GoTo ErrHandler
        If para_flag = 1 Then Exit Sub
        If (IsNumeric(Position2_2.Text)) Then
            OM_Position2(intChoiceAxisNo2) = CDbl(Position2_2.Text)
        Else
            Position2_2.Text = CStr(OM_Position2(intChoiceAxisNo2))
        End If
        Exit Sub
ErrHandler:
        MsgBox("Float Number required ")
    End Sub


    ''' <summary>
    ''' Only a right-button press asks for help; the literal name passed must match a Case in
    ''' frmhelp_txt exactly, or the previous help text is shown again.
    ''' </summary>
    Private Sub Position1_1_MouseDown(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.MouseEventArgs) Handles Position1_1.MouseDown
        If DefInstance.IsLoaded = False Then Exit Sub

        If eventArgs.Button = System.Windows.Forms.MouseButtons.Right Then
            Call frmhelp_txt("Position1_1")
        End If
    End Sub

    ''' <summary>
    ''' Same as above for the second position box of the first axis.
    ''' </summary>
    Private Sub Position1_2_MouseDown(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.MouseEventArgs) Handles Position1_2.MouseDown
        If DefInstance.IsLoaded = False Then Exit Sub

        If eventArgs.Button = System.Windows.Forms.MouseButtons.Right Then
            Call frmhelp_txt("Position1_2")
        End If
    End Sub

    ''' <summary>
    ''' Help for the second axis's boxes is keyed by the Position2_ names.
    ''' </summary>
    Private Sub Position2_1_MouseDown(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.MouseEventArgs) Handles Position2_1.MouseDown
        If DefInstance.IsLoaded = False Then Exit Sub

        If eventArgs.Button = System.Windows.Forms.MouseButtons.Right Then
            Call frmhelp_txt("Position2_1")
        End If
    End Sub

    Private Sub Position2_2_MouseDown(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.MouseEventArgs) Handles Position2_2.MouseDown
        If DefInstance.IsLoaded = False Then Exit Sub

        If eventArgs.Button = System.Windows.Forms.MouseButtons.Right Then
            Call frmhelp_txt("Position2_2")
        End If
    End Sub


    ''' <summary>
    ''' The order matters here: stop requests go out before the threads are aborted and the flags
    ''' are cleared, so the axes are told to halt even if an Abort call fails and ends the handler
    ''' early.
    ''' </summary>
    Private Sub fouraxisoperate34_Closed(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Closed
        ' All four axis variables are stopped, including intChoiceAxisNo3 and intChoiceAxisNo4,
        ' which no other handler here uses, each with the same 0.1 argument.
        Call Pci_8134.v_stop(intChoiceAxisNo1, 0.1)
        Call Pci_8134.v_stop(intChoiceAxisNo2, 0.1)
        Call Pci_8134.v_stop(intChoiceAxisNo3, 0.1)
        Call Pci_8134.v_stop(intChoiceAxisNo4, 0.1)
        '關閉thread
        Thread_0.Abort()
        ' Each of the four threads is aborted in turn; Thread.Abort raises ThreadAbortException
        ' inside the target thread rather than waiting for it to finish its work.
        Thread_1.Abort()
        Thread_2.Abort()
        Thread_3.Abort()
        '-----------
        bolfouraxisoperate34a = False
        ' Clearing DefInstance.IsLoaded last makes the MouseDown handlers ignore clicks from here
        ' on; bolfouraxisoperate34a is reset just above in the same step.
        DefInstance.IsLoaded = False
    End Sub
End Class
