' Handles events for a Windows Forms window that edits motion parameters for two axis groups,
' whose axis indices are held in intChoiceAxisNo1 and intChoiceAxisNo2. A right-click on a control
' goes through frmhelp_txt, which writes the matching parameter assignment as text into a shared
' help window. Position boxes parse typed numbers into shared position arrays indexed by the
' chosen axis, skip this while para_flag is 1, and put back the stored value when the text is not
' numeric. Closing the form sends stop commands to four axes through PCI_8154, aborts four threads
' and resets two loaded flags.
Partial Friend Class fouraxisoperate54
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' The controls ending in _1 belong to the first axis group, and each one's help text in
    ''' frmhelp_txt indexes by intChoiceAxisNo1; WithEvents lets handlers attach to them through
    ''' Handles clauses.
    ''' </summary>
    Public WithEvents Repeat_Mode_ON_1 As System.Windows.Forms.RadioButton
    Public WithEvents Repeat_Mode_OFF_1 As System.Windows.Forms.RadioButton
    Public WithEvents Move_Delay_1 As System.Windows.Forms.TextBox
    Public WithEvents Next_Axis_1 As System.Windows.Forms.Button
    Public WithEvents Next_Card_1 As System.Windows.Forms.Button
    Public WithEvents Vel_S_Curve_1 As System.Windows.Forms.RadioButton
    Public WithEvents Vel_T_Curve_1 As System.Windows.Forms.RadioButton
    Public WithEvents S_Deceleration_1 As System.Windows.Forms.TextBox
    Public WithEvents S_Acceleration_1 As System.Windows.Forms.TextBox
    Public WithEvents Position1_1 As System.Windows.Forms.TextBox
    Public WithEvents Position1_2 As System.Windows.Forms.TextBox
    Public WithEvents Distance1 As System.Windows.Forms.TextBox
    Public WithEvents T_Deceleration_1 As System.Windows.Forms.TextBox
    Public WithEvents T_Acceleration_1 As System.Windows.Forms.TextBox
    Public WithEvents Start_Velocity_1 As System.Windows.Forms.TextBox

#Region "Interface Drive variable"
#End Region

#Region "Local Drive variable"
#End Region

#Region "Thread we used in this form"
#End Region

    Private Sub T_Deceleration_2_MouseDown(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.MouseEventArgs) Handles T_Deceleration_2.MouseDown
        ' Every handler here acts only while DefInstance.IsLoaded is True. The Closed
        ' handler sets it to False, so events that arrive after closing do nothing.
        If Not DefInstance.IsLoaded Then Exit Sub
        ' Only the right button shows help, so left clicks used for normal editing and selection
        ' pass through with no side effect here.
        If eventArgs.Button = System.Windows.Forms.MouseButtons.Right Then
            frmhelp_txt("T_Deceleration_2")
        End If
    End Sub


    ''' <summary>
    ''' The string passed must match a Case label in frmhelp_txt exactly, character for character,
    ''' or no case runs and the help box shows whatever text it held before.
    ''' </summary>
    Private Sub S_Acceleration_2_MouseDown(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.MouseEventArgs) Handles S_Acceleration_2.MouseDown
        If Not DefInstance.IsLoaded Then Exit Sub
        If eventArgs.Button = System.Windows.Forms.MouseButtons.Right Then
            frmhelp_txt("S_Acceleration_2")
        End If
    End Sub


    Private Sub S_Deceleration_2_MouseDown(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.MouseEventArgs) Handles S_Deceleration_2.MouseDown
        If Not DefInstance.IsLoaded Then Exit Sub
        If eventArgs.Button = System.Windows.Forms.MouseButtons.Right Then
            frmhelp_txt("S_Deceleration_2")
        End If
    End Sub

    Private Sub Distance2_MouseDown(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.MouseEventArgs) Handles Distance2.MouseDown
        If Not DefInstance.IsLoaded Then Exit Sub
        If eventArgs.Button = System.Windows.Forms.MouseButtons.Right Then
            frmhelp_txt("Distance2")
        End If
    End Sub


    ''' <summary>
    ''' This handler only displays help text; it does not change intChoiceCardNo2 itself.
    ''' </summary>
    Private Sub Next_Card_2_MouseDown(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.MouseEventArgs) Handles Next_Card_2.MouseDown
        If Not DefInstance.IsLoaded Then Exit Sub
        If eventArgs.Button = System.Windows.Forms.MouseButtons.Right Then
            frmhelp_txt("Next_Card_2")
        End If
    End Sub


    Private Sub Next_Axis_2_MouseDown(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.MouseEventArgs) Handles Next_Axis_2.MouseDown
        If Not DefInstance.IsLoaded Then Exit Sub
        If eventArgs.Button = System.Windows.Forms.MouseButtons.Right Then
            frmhelp_txt("Next_Axis_2")
        End If
    End Sub


    ''' <summary>
    ''' The OFF and ON buttons describe the same array slot, with 0 for OFF and 1 for ON.
    ''' </summary>
    Private Sub Repeat_Mode_OFF_2_MouseDown(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.MouseEventArgs) Handles Repeat_Mode_OFF_2.MouseDown
        If Not DefInstance.IsLoaded Then Exit Sub
        If eventArgs.Button = System.Windows.Forms.MouseButtons.Right Then
            frmhelp_txt("Repeat_Mode_OFF_2")
        End If
    End Sub


    Private Sub Repeat_Mode_ON_2_MouseDown(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.MouseEventArgs) Handles Repeat_Mode_ON_2.MouseDown
        If Not DefInstance.IsLoaded Then Exit Sub
        If eventArgs.Button = System.Windows.Forms.MouseButtons.Right Then
            frmhelp_txt("Repeat_Mode_ON_2")
        End If
    End Sub


    ''' <summary>
    ''' The T and S curve buttons describe the same profile slot, with 0 for the T curve and 1 for
    ''' the S curve.
    ''' </summary>
    Private Sub Vel_T_Curve_2_MouseDown(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.MouseEventArgs) Handles Vel_T_Curve_2.MouseDown
        If Not DefInstance.IsLoaded Then Exit Sub
        If eventArgs.Button = System.Windows.Forms.MouseButtons.Right Then
            frmhelp_txt("Vel_T_Curve_2")
        End If
    End Sub

    Private Sub Vel_S_Curve_2_MouseDown(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.MouseEventArgs) Handles Vel_S_Curve_2.MouseDown
        If Not DefInstance.IsLoaded Then Exit Sub
        If eventArgs.Button = System.Windows.Forms.MouseButtons.Right Then
            frmhelp_txt("Vel_S_Curve_2")
        End If
    End Sub

    ''' <summary>
    ''' Builds the help text for a control by matching its name against fixed labels and stores it
    ''' in [Global].txtfrmhelp, a shared field. Names ending in 1 refer to intChoiceAxisNo1 and
    ''' names ending in 2 refer to intChoiceAxisNo2. For example, "Next_Axis_2" yields
    ''' "intChoiceAxisNo2 = intChoiceAxisNo2 + 1". There is no Case Else, so an unmatched name
    ''' leaves the previous text in place.
    ''' </summary>
    Private Sub frmhelp_txt(ByVal sendbox As String)
        Select Case sendbox
            Case "Start_Velocity_1"
                [Global].txtfrmhelp = "Single_axis_move_speed_min(intChoiceAxisNo1) = CDbl(Start_Velocity_1.Text)"
            Case "Maximum_Velocity_1"
                [Global].txtfrmhelp = "Single_axis_move_speed_max(intChoiceAxisNo1) = CDbl(Maximum_Velocity_1.Text)"
            Case "Move_Delay_1"
                ' The shown assignment multiplies the delay box value by 1000.0, unlike the other
                ' entries, which are stored as typed.
                [Global].txtfrmhelp = "Single_axis_move_delay(intChoiceAxisNo1) = CDbl(Move_Delay_1.Text) * 1000.0#"
            Case "T_Acceleration_1"
                [Global].txtfrmhelp = "Single_axis_move_time_acc(intChoiceAxisNo1) = CDbl(T_Acceleration_1.Text)"
            Case "T_Deceleration_1"
                [Global].txtfrmhelp = "Single_axis_move_time_dec(intChoiceAxisNo1) = CDbl(T_Deceleration_1.Text)"
            Case "S_Acceleration_1"
                [Global].txtfrmhelp = "Single_axis_move_s_vsacc(intChoiceAxisNo1) = CDbl(S_Acceleration_1.Text)"
            Case "S_Deceleration_1"
                [Global].txtfrmhelp = "Single_axis_move_s_vsdec(intChoiceAxisNo1) = CDbl(S_Deceleration_1.Text)"
            Case "Distance1"
                ' The distance and position entries clear the field first and then append a CR LF
                ' pair, so their help text ends with a line break while the others do not.
                [Global].txtfrmhelp = ""
                [Global].txtfrmhelp = [Global].txtfrmhelp & "Single_axis_move_position_rel(intChoiceAxisNo1) = CDbl(Distance1.Text)" & Chr(13) & Chr(10)
            Case "Next_Card_1"
                [Global].txtfrmhelp = "intChoiceCardNo1 = intChoiceCardNo1 + 1"
            Case "Next_Axis_1"
                [Global].txtfrmhelp = "intChoiceAxisNo1 = intChoiceAxisNo1 + 1"
            Case "Repeat_Mode_OFF_1"
                [Global].txtfrmhelp = "Single_axis_move_repeat_mode(intChoiceAxisNo1) = 0"
            Case "Repeat_Mode_ON_1"
                [Global].txtfrmhelp = "Single_axis_move_repeat_mode(intChoiceAxisNo1) = 1"
            Case "Vel_T_Curve_1"
                [Global].txtfrmhelp = "Single_axis_move_profile(intChoiceAxisNo1) = 0"
            Case "Vel_S_Curve_1"
                [Global].txtfrmhelp = "Single_axis_move_profile(intChoiceAxisNo1) = 1"
            Case "Position1_1"
                [Global].txtfrmhelp = ""
                [Global].txtfrmhelp = [Global].txtfrmhelp & "Single_axis_move_position_abs1(intChoiceAxisNo1) = CDbl(Distance1.Text)" & Chr(13) & Chr(10)
            Case "Position1_2"
                [Global].txtfrmhelp = ""
                [Global].txtfrmhelp = [Global].txtfrmhelp & "Single_axis_move_position_abs2(intChoiceAxisNo1) = CDbl(Distance1.Text)" & Chr(13) & Chr(10)
            Case "Start_Velocity_2"
                [Global].txtfrmhelp = "Single_axis_move_speed_min(intChoiceAxisNo2) = CDbl(Start_Velocity_2.Text)"
            Case "Maximum_Velocity_2"
                [Global].txtfrmhelp = "Single_axis_move_speed_max(intChoiceAxisNo2) = CDbl(Maximum_Velocity_2.Text)"
            Case "Move_Delay_2"
                [Global].txtfrmhelp = "Single_axis_move_delay(intChoiceAxisNo2) = CDbl(Move_Delay_2.Text) * 1000.0#"
            Case "T_Acceleration_2"
                [Global].txtfrmhelp = "Single_axis_move_time_acc(intChoiceAxisNo2) = CDbl(T_Acceleration_2.Text)"
            Case "T_Deceleration_2"
                [Global].txtfrmhelp = "Single_axis_move_time_dec(intChoiceAxisNo2) = CDbl(T_Deceleration_2.Text)"
            Case "S_Acceleration_2"
                [Global].txtfrmhelp = "Single_axis_move_s_vsacc(intChoiceAxisNo2) = CDbl(S_Acceleration_2.Text)"
            Case "S_Deceleration_2"
                [Global].txtfrmhelp = "Single_axis_move_s_vsdec(intChoiceAxisNo2) = CDbl(S_Deceleration_2.Text)"
            Case "Distance2"
                [Global].txtfrmhelp = ""
                [Global].txtfrmhelp = [Global].txtfrmhelp & "Single_axis_move_position_rel(intChoiceAxisNo2) = CDbl(Distance2.Text)" & Chr(13) & Chr(10)
            Case "Next_Card_2"
                [Global].txtfrmhelp = "intChoiceCardNo2 = intChoiceCardNo2 + 1"
            Case "Next_Axis_2"
                [Global].txtfrmhelp = "intChoiceAxisNo2 = intChoiceAxisNo2 + 1"
            Case "Repeat_Mode_OFF_2"
                [Global].txtfrmhelp = "Single_axis_move_repeat_mode(intChoiceAxisNo2) = 0"
            Case "Repeat_Mode_ON_2"
                [Global].txtfrmhelp = "Single_axis_move_repeat_mode(intChoiceAxisNo2) = 1"
            Case "Vel_T_Curve_2"
                [Global].txtfrmhelp = "Single_axis_move_profile(intChoiceAxisNo2) = 0"
            Case "Vel_S_Curve_2"
                [Global].txtfrmhelp = "Single_axis_move_profile(intChoiceAxisNo2) = 1"
            Case "Position2_1"
                [Global].txtfrmhelp = ""
                [Global].txtfrmhelp = [Global].txtfrmhelp & "Single_axis_move_position_abs1(intChoiceAxisNo2) = CDbl(Distance2.Text)" & Chr(13) & Chr(10)
            Case "Position2_2"
                [Global].txtfrmhelp = ""
                [Global].txtfrmhelp = [Global].txtfrmhelp & "Single_axis_move_position_abs2(intChoiceAxisNo2) = CDbl(Distance2.Text)" & Chr(13) & Chr(10)
        End Select
        ' Runs after the Select for every call, matched or not, so the help window's TextBox1
        ' always shows the current value of the shared field; [Global].frmhelpa must already refer
        ' to a form at this point.
        [Global].frmhelpa.TextBox1.Text = [Global].txtfrmhelp
    End Sub

    Private Sub Position1_1_TextChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Position1_1.TextChanged
        If Not DefInstance.IsLoaded Then Exit Sub
        On Error GoTo error_case
        ' While para_flag is 1, text changes never reach the arrays; the check comes after On
        ' Error, so it is also covered by the error handler.
        If para_flag = 1 Then Exit Sub
        ' VB's IsNumeric returns False for an empty string, so clearing the box makes it revert at
        ' once to the stored value rather than storing zero.
        If IsNumeric(Position1_1.Text) Then
            ' The value goes into the slot for the currently chosen axis, so after the axis index
            ' changes, later edits write to a different element of the same array.
            Single_axis_move_position_abs1(intChoiceAxisNo1) = CDbl(Position1_1.Text)
        Else
            ' Setting Text here raises TextChanged again. Trace: the stored value is 5 and the
            ' user types "12a"; the text is reset to "5", the nested call finds it numeric and
            ' writes 5 back, and the recursion ends there.
            Position1_1.Text = CStr(Single_axis_move_position_abs1(intChoiceAxisNo1))
        End If
        Exit Sub
' Any runtime error after On Error, such as an axis index outside the array bounds, lands here. It
' shows the message and exits, and the array element is not written.
error_case:
        MsgBox("Float Number required ")
        Exit Sub
    End Sub


    Private Sub Position1_2_TextChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Position1_2.TextChanged
        If Not DefInstance.IsLoaded Then Exit Sub
        On Error GoTo error_case
        If para_flag = 1 Then Exit Sub
        If IsNumeric(Position1_2.Text) Then
            ' Same flow as Position1_1 but targets the second absolute position array for the
            ' first group's axis.
            Single_axis_move_position_abs2(intChoiceAxisNo1) = CDbl(Position1_2.Text)
        Else
            Position1_2.Text = CStr(Single_axis_move_position_abs2(intChoiceAxisNo1))
        End If
        Exit Sub
error_case:
        MsgBox("Float Number required ")
        Exit Sub
    End Sub

    ''' <summary>
    ''' The second group writes the same arrays as the first, using intChoiceAxisNo2. If both
    ''' indices are equal, for example both 0, then Position1_1 and Position2_1 read and write
    ''' Single_axis_move_position_abs1(0).
    ''' </summary>
    Private Sub Position2_1_TextChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Position2_1.TextChanged
        If Not DefInstance.IsLoaded Then Exit Sub
        On Error GoTo error_case
        If para_flag = 1 Then Exit Sub
        If IsNumeric(Position2_1.Text) Then
            Single_axis_move_position_abs1(intChoiceAxisNo2) = CDbl(Position2_1.Text)
        Else
            Position2_1.Text = CStr(Single_axis_move_position_abs1(intChoiceAxisNo2))
        End If
        Exit Sub
error_case:
        MsgBox("Float Number required ")
        Exit Sub
    End Sub

    Private Sub Position2_2_TextChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Position2_2.TextChanged
        If Not DefInstance.IsLoaded Then Exit Sub
        On Error GoTo error_case
        If para_flag = 1 Then Exit Sub
        If IsNumeric(Position2_2.Text) Then
            ' Each of the four position handlers differs only in which array and which axis index
            ' it uses; a change to the validation in one should be made in all four.
            Single_axis_move_position_abs2(intChoiceAxisNo2) = CDbl(Position2_2.Text)
        Else
            Position2_2.Text = CStr(Single_axis_move_position_abs2(intChoiceAxisNo2))
        End If
        Exit Sub
error_case:
        MsgBox("Float Number required ")
        Exit Sub
    End Sub

    ''' <summary>
    ''' Right-click help for the position boxes follows the same pattern as the other controls; the
    ''' label strings here match the Position cases in frmhelp_txt.
    ''' </summary>
    Private Sub Position1_1_MouseDown(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.MouseEventArgs) Handles Position1_1.MouseDown
        If Not DefInstance.IsLoaded Then Exit Sub
        If eventArgs.Button = System.Windows.Forms.MouseButtons.Right Then
            frmhelp_txt("Position1_1")
        End If
    End Sub


    Private Sub Position1_2_MouseDown(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.MouseEventArgs) Handles Position1_2.MouseDown
        If Not DefInstance.IsLoaded Then Exit Sub
        If eventArgs.Button = System.Windows.Forms.MouseButtons.Right Then
            frmhelp_txt("Position1_2")
        End If
    End Sub

    Private Sub Position2_1_MouseDown(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.MouseEventArgs) Handles Position2_1.MouseDown
        If Not DefInstance.IsLoaded Then Exit Sub
        If eventArgs.Button = System.Windows.Forms.MouseButtons.Right Then
            frmhelp_txt("Position2_1")
        End If
    End Sub


    Private Sub Position2_2_MouseDown(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.MouseEventArgs) Handles Position2_2.MouseDown
        If Not DefInstance.IsLoaded Then Exit Sub
        If eventArgs.Button = System.Windows.Forms.MouseButtons.Right Then
            frmhelp_txt("Position2_2")
        End If
    End Sub


    ''' <summary>
    ''' Runs without checking IsLoaded, since it is the handler that clears it. The hardware stop
    ''' commands come first, then the thread aborts, then the flag resets.
    ''' </summary>
    Private Sub fouraxisoperate54_Closed(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Closed
        ' Each axis number is converted to Short for the call and paired with that axis's own
        ' deceleration time. For example, if intChoiceAxisNo2 is 3, the call stops axis 3 using
        ' Single_axis_move_time_dec(3).
        Call PCI_8154.B_8154_sd_stop(CShort(intChoiceAxisNo1), Single_axis_move_time_dec(intChoiceAxisNo1))
        Call PCI_8154.B_8154_sd_stop(CShort(intChoiceAxisNo2), Single_axis_move_time_dec(intChoiceAxisNo2))
        Call PCI_8154.B_8154_sd_stop(CShort(intChoiceAxisNo3), Single_axis_move_time_dec(intChoiceAxisNo3))
        Call PCI_8154.B_8154_sd_stop(CShort(intChoiceAxisNo4), Single_axis_move_time_dec(intChoiceAxisNo4))
        ' All four threads are aborted in turn, and each Thread_n must refer to a thread object at
        ' this point for its Abort call to run.
        Thread_0.Abort()
        Thread_1.Abort()
        Thread_2.Abort()
        Thread_3.Abort()
        ' The shared flag and IsLoaded are reset only after the stops and aborts have been issued.
        [Global].bolfouraxisoperate54a = False
        DefInstance.IsLoaded = False
    End Sub
End Class
