Option Strict Off
Option Explicit On

Imports Microsoft.VisualBasic.Compatibility

Partial Friend Class twoaxisoperate32
    Inherits System.Windows.Forms.Form
    ''' <summary>
    ''' Each control below is declared WithEvents so the Handles clauses in this class can attach to
    ''' its events. Being Public, the fields can also be reached from outside the form.
    ''' </summary>
    Public WithEvents Command_Position_1 As System.Windows.Forms.TextBox
    ''' <summary>
    ''' The right-click help for cmd_STOP_1 shows a B_8132_v_stop call on intChoiceAxisNo1 with 0.1.
    ''' That is the same second argument the Closed handler passes when it stops both axes.
    ''' </summary>
    Public WithEvents cmd_STOP_1 As System.Windows.Forms.Button
    Public WithEvents Command_Position_2 As System.Windows.Forms.TextBox
    Public WithEvents cmd_STOP_2 As System.Windows.Forms.Button
    ''' <summary>
    ''' Controls ending in 1 go with intChoiceAxisNo1 in the help text, and those ending in 2 go
    ''' with intChoiceAxisNo2. Distance1 and Distance2 follow the same split without the underscore.
    ''' </summary>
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
    ''' Vel_T_Curve and Vel_S_Curve form a radio pair per panel. Their help text shows the profile
    ''' slot set to 0 for T and 1 for S.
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
    ''' The Position boxes are the only controls here whose TextChanged handlers write data. The
    ''' first digit is the panel and the second picks OM_Position1 or OM_Position2.
    ''' </summary>
    Public WithEvents Position1_1 As System.Windows.Forms.TextBox
    Public WithEvents Position1_2 As System.Windows.Forms.TextBox
    Public WithEvents Position2_1 As System.Windows.Forms.TextBox
    Public WithEvents Position2_2 As System.Windows.Forms.TextBox
    ''' <summary>
    ''' Button1 belongs to the first panel and Button2 to the second. Each help text shows both
    ''' position and command being set to 0 for that panel's axis.
    ''' </summary>
    Public WithEvents Button2 As System.Windows.Forms.Button
    Public WithEvents Button1 As System.Windows.Forms.Button
    ''' <summary>
    ''' The A pair goes with intChoiceAxisNo1 and the B pair with intChoiceAxisNo2. The trailing 0
    ''' or 1 is the value that the help text passes to B_8132_Set_SVON.
    ''' </summary>
    Public WithEvents grp_SVON_logic_A_1 As System.Windows.Forms.RadioButton
    Public WithEvents grp_SVON_logic_A_0 As System.Windows.Forms.RadioButton
    Public WithEvents grp_SVON_logic_B_1 As System.Windows.Forms.RadioButton
    Public WithEvents grp_SVON_logic_B_0 As System.Windows.Forms.RadioButton
    ''' <summary>
    ''' Despite the 11 suffix, this pair's help text refers to intChoiceAxisNo1 and a Repeat_Mode
    ''' array. The second panel's pair instead shows Single_axis_move_repeat_mode.
    ''' </summary>
    Public WithEvents Repeat_Mode_ON_11 As System.Windows.Forms.RadioButton
    Public WithEvents Repeat_Mode_OFF_11 As System.Windows.Forms.RadioButton

    Private Sub Next_Card_2_MouseDown(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.MouseEventArgs) Handles Next_Card_2.MouseDown
        ' Every handler guarded this way does nothing unless DefInstance.IsLoaded is True.
        ' Closing the form sets it False, so these handlers go quiet after close.
        If Not DefInstance.IsLoaded Then Exit Sub
        ' Only the right button opens help. The string passed must match a Case in frmhelp_txt
        ' exactly, or no new text is built.
        If eventArgs.Button = System.Windows.Forms.MouseButtons.Right Then frmhelp_txt("Next_Card_2")
    End Sub

    ''' <summary>
    ''' A right click shows the statement that steps the second panel's axis number up by one. The
    ''' shown text has no upper bound or wrap-around.
    ''' </summary>
    Private Sub Next_Axis_2_MouseDown(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.MouseEventArgs) Handles Next_Axis_2.MouseDown
        If Not DefInstance.IsLoaded Then Exit Sub
        If eventArgs.Button = System.Windows.Forms.MouseButtons.Right Then frmhelp_txt("Next_Axis_2")
    End Sub

    ''' <summary>
    ''' Repeat_Mode_OFF_2 maps to value 0 and Repeat_Mode_ON_2, below, to value 1, both on
    ''' intChoiceAxisNo2.
    ''' </summary>
    Private Sub Repeat_Mode_OFF_2_MouseDown(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.MouseEventArgs) Handles Repeat_Mode_OFF_2.MouseDown
        If Not DefInstance.IsLoaded Then Exit Sub
        If eventArgs.Button = System.Windows.Forms.MouseButtons.Right Then frmhelp_txt("Repeat_Mode_OFF_2")
    End Sub

    Private Sub Repeat_Mode_ON_2_MouseDown(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.MouseEventArgs) Handles Repeat_Mode_ON_2.MouseDown
        If Not DefInstance.IsLoaded Then Exit Sub
        If eventArgs.Button = System.Windows.Forms.MouseButtons.Right Then frmhelp_txt("Repeat_Mode_ON_2")
    End Sub

    ''' <summary>
    ''' The T-curve button maps to profile 0 and the S-curve button below maps to profile 1, both
    ''' for the second panel's axis.
    ''' </summary>
    Private Sub Vel_T_Curve_2_MouseDown(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.MouseEventArgs) Handles Vel_T_Curve_2.MouseDown
        If Not DefInstance.IsLoaded Then Exit Sub
        If eventArgs.Button = System.Windows.Forms.MouseButtons.Right Then frmhelp_txt("Vel_T_Curve_2")
    End Sub

    Private Sub Vel_S_Curve_2_MouseDown(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.MouseEventArgs) Handles Vel_S_Curve_2.MouseDown
        If Not DefInstance.IsLoaded Then Exit Sub
        If eventArgs.Button = System.Windows.Forms.MouseButtons.Right Then frmhelp_txt("Vel_S_Curve_2")
    End Sub

    ''' <summary>
    ''' Builds the driver call behind a control as text and puts it in the help window. The text is
    ''' only displayed and never executed.
    ''' </summary>
    Private Sub frmhelp_txt(ByVal sendbox As String)
        ' A name with no matching Case leaves txtfrmhelp as it was, so the help window shows the
        ' previous text again.
        Select Case sendbox
            ' Each Case label must equal the literal that some MouseDown handler passes in.
            ' Renaming a control without updating both places leaves its help showing stale text.
            Case "Start_Velocity_1"
                txtfrmhelp = "Single_axis_move_speed_min(intChoiceAxisNo1) = CDbl(Start_Velocity_1.Text)"
            Case "Maximum_Velocity_1"
                txtfrmhelp = "Single_axis_move_speed_max(intChoiceAxisNo1) = CDbl(Maximum_Velocity_1.Text)"
            Case "Move_Delay_1"
                ' The shown statement scales the box value by 1000. For example, a Move_Delay_1
                ' entry of 0.5 appears as stored 500.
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
                ' Cases that reset to an empty string and then append build multi-line text. For a
                ' single statement, the result is that statement followed by CR LF.
                txtfrmhelp = ""
                txtfrmhelp = txtfrmhelp & "Single_axis_move_position_rel(intChoiceAxisNo1) = CDbl(Distance1.Text)" & vbCr & vbLf
            Case "Next_Card_1"
                ' The card and axis counters are shown as plain increments. Nothing in the text
                ' bounds them.
                txtfrmhelp = "intChoiceCardNo1 = intChoiceCardNo1 + 1"
            Case "Next_Axis_1"
                txtfrmhelp = "intChoiceAxisNo1 = intChoiceAxisNo1 + 1"
            Case "Vel_T_Curve_1"
                txtfrmhelp = "Single_axis_move_profile(intChoiceAxisNo1) = 0"
            Case "Vel_S_Curve_1"
                txtfrmhelp = "Single_axis_move_profile(intChoiceAxisNo1) = 1"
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


            ' The trailing spaces inside these literals are part of the displayed text. They pad
            ' each statement to a similar width in the help box.
            Case "Repeat_Mode_OFF_11"
                txtfrmhelp = ""
                ' Each statement ends in CR LF so it sits on its own line in the help box.
                txtfrmhelp = txtfrmhelp & "Repeat_Mode(intChoiceAxisNo1) = 0                                    " & vbCr & vbLf
            Case "Repeat_Mode_ON_11"
                txtfrmhelp = ""
                txtfrmhelp = txtfrmhelp & "Repeat_Mode(intChoiceAxisNo1) = 1                                    " & vbCr & vbLf

            ' The SVON cases show two steps in order: record the state in SVON_State, then call
            ' B_8132_Set_SVON with the same 0 or 1.
            Case "grp_SVON_logic_B_0"
                txtfrmhelp = ""
                txtfrmhelp = txtfrmhelp & "SVON_State(intChoiceAxisNo2) = 0                                     " & vbCr & vbLf
                txtfrmhelp = txtfrmhelp & "B_8132_Set_SVON(intChoiceAxisNo2, 0)                                 " & vbCr & vbLf
            Case "grp_SVON_logic_B_1"
                txtfrmhelp = ""
                txtfrmhelp = txtfrmhelp & "SVON_State(intChoiceAxisNo2) = 1                                     " & vbCr & vbLf
                txtfrmhelp = txtfrmhelp & "B_8132_Set_SVON(intChoiceAxisNo2, 1)                                 " & vbCr & vbLf

            Case "grp_SVON_logic_A_0"
                txtfrmhelp = ""
                txtfrmhelp = txtfrmhelp & "SVON_State(intChoiceAxisNo1) = 0                                     " & vbCr & vbLf
                txtfrmhelp = txtfrmhelp & "B_8132_Set_SVON(intChoiceAxisNo1, 0)                                 " & vbCr & vbLf
            Case "grp_SVON_logic_A_1"
                txtfrmhelp = ""
                txtfrmhelp = txtfrmhelp & "SVON_State(intChoiceAxisNo1) = 1                                     " & vbCr & vbLf
                txtfrmhelp = txtfrmhelp & "B_8132_Set_SVON(intChoiceAxisNo1, 1)                                 " & vbCr & vbLf


            ' Both stop cases show the same 0.1 argument. They differ only in which panel's axis
            ' number they pass.
            Case "cmd_STOP_1"
                txtfrmhelp = ""
                txtfrmhelp = txtfrmhelp & "B_8132_v_stop(intChoiceAxisNo1, 0.1)                                 " & vbCr & vbLf
            Case "cmd_STOP_2"
                txtfrmhelp = ""
                txtfrmhelp = txtfrmhelp & "B_8132_v_stop(intChoiceAxisNo2, 0.1)                                 " & vbCr & vbLf

            ' Button1 shows two calls, set_position then set_command. Both are zeroed for the
            ' first panel's axis.
            Case "Button1"
                txtfrmhelp = ""
                txtfrmhelp = txtfrmhelp & "B_8132_set_position(intChoiceAxisNo1, 0)                             " & vbCr & vbLf
                txtfrmhelp = txtfrmhelp & "B_8132_set_command(intChoiceAxisNo1, 0)                              " & vbCr & vbLf
            Case "Button2"
                txtfrmhelp = ""
                txtfrmhelp = txtfrmhelp & "B_8132_set_position(intChoiceAxisNo2, 0)                             " & vbCr & vbLf
                txtfrmhelp = txtfrmhelp & "B_8132_set_command(intChoiceAxisNo2, 0)                              " & vbCr & vbLf
            ' The read-back pattern declares CMD, fills it through B_8132_get_position and writes
            ' it with Str. Str puts a leading space before non-negative numbers, so 250 shows as "
            ' 250".
            Case "Command_Position_1"
                txtfrmhelp = ""
                txtfrmhelp = txtfrmhelp & "Dim CMD As Integer                                                   " & vbCr & vbLf
                txtfrmhelp = txtfrmhelp & "B_8132_get_position(intChoiceAxisNo1, CMD)                           " & vbCr & vbLf
                txtfrmhelp = txtfrmhelp & "Command_Position_1.Text = Str(CMD)                                   " & vbCr & vbLf
            Case "Command_Position_2"
                txtfrmhelp = ""
                txtfrmhelp = txtfrmhelp & "Dim CMD As Integer                                                   " & vbCr & vbLf
                txtfrmhelp = txtfrmhelp & "B_8132_get_position(intChoiceAxisNo2, CMD)                           " & vbCr & vbLf
                txtfrmhelp = txtfrmhelp & "Command_Position_2.Text = Str(CMD)                                   " & vbCr & vbLf

            ' The speed read-back uses CStr rather than Str. A speed of 12.5 therefore shows as
            ' "12.5" with no leading space.
            Case "Show_Vel_1"
                txtfrmhelp = ""
                txtfrmhelp = txtfrmhelp & "Dim Speed As Double                                                  " & vbCr & vbLf
                txtfrmhelp = txtfrmhelp & "B_8132_get_current_speed(intChoiceAxisNo1, Speed)                    " & vbCr & vbLf
                txtfrmhelp = txtfrmhelp & "Show_Vel_1.Text = CStr(Speed)                                        " & vbCr & vbLf
            Case "Show_Vel_2"
                txtfrmhelp = ""
                txtfrmhelp = txtfrmhelp & "Dim Speed As Double                                                  " & vbCr & vbLf
                txtfrmhelp = txtfrmhelp & "B_8132_get_current_speed(intChoiceAxisNo2, Speed)                    " & vbCr & vbLf
                txtfrmhelp = txtfrmhelp & "Show_Vel_2.Text = CStr(Speed)                                        " & vbCr & vbLf

        End Select
        ' This runs on every call, even when no Case matched.
        frmhelpa.TextBox1.Text = txtfrmhelp
    End Sub

    ''' <summary>
    ''' TextChanged fires for typing and for text set in code, so the handler also runs when other
    ''' code fills the box.
    ''' </summary>
    Private Sub Position1_1_TextChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Position1_1.TextChanged
        If Not DefInstance.IsLoaded Then Exit Sub
        Dim outval As Double
        ' From here on, any runtime error jumps to ErrHandler instead of propagating out of the
        ' event.
        On Error GoTo ErrHandler
        ' This check comes after On Error, so it cannot raise an error of its own.
        If para_flag = 1 Then Exit Sub
        ' IsNumeric("") is False, so clearing the box puts the stored value back instead of
        ' storing zero.
        If IsNumeric(Position1_1.Text) Then
            ' Under Option Strict Off the text converts to Double implicitly.
            OM_Position1(intChoiceAxisNo1) = Position1_1.Text
        Else
            ' Writing the text back raises TextChanged again. The restored text is numeric, so the
            ' second pass stores the same value and the cycle stops there.
            Position1_1.Text = CStr(OM_Position1(intChoiceAxisNo1))
        End If
        ' Exit Sub stops the normal path from falling through into the ErrHandler block.
        Exit Sub
' Any error raised after On Error lands here and gets this message, not only a failed conversion.
' This includes an axis number outside the array. The array slot keeps its old value.
ErrHandler:
        ' There is no Resume, so the sub ends after the message. The box keeps whatever text it
        ' held, and the array slot is not updated.
        MsgBox("Float Number required ")
    End Sub

    ''' <summary>
    ''' This handler works like Position1_1_TextChanged: a guard, then the para_flag check, then
    ''' store or restore.
    ''' </summary>
    Private Sub Position1_2_TextChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Position1_2.TextChanged
        If Not DefInstance.IsLoaded Then Exit Sub
        Dim outval As Double
        On Error GoTo ErrHandler
        ' While para_flag is 1, text changes leave OM_Position2 untouched, so code can load the
        ' box without writing back.
        If para_flag = 1 Then Exit Sub
        ' Same rule as Position1_1, but for the second target of the first panel's axis.
        If IsNumeric(Position1_2.Text) Then
            ' This goes into OM_Position2 at the first panel's axis number.
            OM_Position2(intChoiceAxisNo1) = Position1_2.Text
        Else
            ' Suppose OM_Position2(2) holds 40 and the first panel's axis is 2. Typing "4x" puts
            ' "40" back, and the re-raised event then stores 40 again.
            Position1_2.Text = CStr(OM_Position2(intChoiceAxisNo1))
        End If
        Exit Sub
ErrHandler:
        MsgBox("Float Number required ")
    End Sub

    ''' <summary>
    ''' This is the second panel's copy of the first target handler. It differs only in reading
    ''' intChoiceAxisNo2.
    ''' </summary>
    Private Sub Position2_1_TextChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Position2_1.TextChanged
        If Not DefInstance.IsLoaded Then Exit Sub
        Dim outval As Double
        On Error GoTo ErrHandler
        ' The para_flag check is placed after On Error, just as in the first panel's handlers.
        If para_flag = 1 Then Exit Sub
        ' The second panel uses the same arrays as the first, indexed by its own axis number.
        If IsNumeric(Position2_1.Text) Then
            ' With intChoiceAxisNo2 = 3, this writes OM_Position1(3). The first panel also writes
            ' that slot when its axis is 3.
            OM_Position1(intChoiceAxisNo2) = Position2_1.Text
        Else
            ' The restore reads the slot selected by the second panel's axis number. If both
            ' panels point at the same axis, it shows the value the first panel last stored there.
            Position2_1.Text = CStr(OM_Position1(intChoiceAxisNo2))
        End If
        Exit Sub
ErrHandler:
        MsgBox("Float Number required ")
    End Sub

    ''' <summary>
    ''' This handler stores the second target for the second panel's axis into OM_Position2.
    ''' </summary>
    Private Sub Position2_2_TextChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Position2_2.TextChanged
        If Not DefInstance.IsLoaded Then Exit Sub
        Dim outval As Double
        On Error GoTo ErrHandler
        ' When para_flag is 1, the handler returns before IsNumeric is checked, so no restore
        ' happens either.
        If para_flag = 1 Then Exit Sub
        If IsNumeric(Position2_2.Text) Then
            ' This writes the second target of the second panel's axis.
            OM_Position2(intChoiceAxisNo2) = Position2_2.Text
        Else
            ' With intChoiceAxisNo2 = 1 and OM_Position2(1) = -15, a non-numeric entry is replaced
            ' by "-15".
            Position2_2.Text = CStr(OM_Position2(intChoiceAxisNo2))
        End If
        Exit Sub
ErrHandler:
        MsgBox("Float Number required ")
    End Sub

    ''' <summary>
    ''' The MouseDown handlers differ only in the control name they pass to frmhelp_txt.
    ''' </summary>
    Private Sub Position1_1_MouseDown(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.MouseEventArgs) Handles Position1_1.MouseDown
        ' A left or middle click does nothing here. Only the right button reaches frmhelp_txt,
        ' which refreshes the help window every time.
        If Not DefInstance.IsLoaded Then Exit Sub
        If eventArgs.Button = System.Windows.Forms.MouseButtons.Right Then frmhelp_txt("Position1_1")
    End Sub

    ''' <summary>
    ''' This passes "Position1_2", which selects the Position1_2 case in frmhelp_txt.
    ''' </summary>
    Private Sub Position1_2_MouseDown(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.MouseEventArgs) Handles Position1_2.MouseDown
        If Not DefInstance.IsLoaded Then Exit Sub
        If eventArgs.Button = System.Windows.Forms.MouseButtons.Right Then frmhelp_txt("Position1_2")
    End Sub

    ''' <summary>
    ''' The help for this box names intChoiceAxisNo2, which matches the index its TextChanged
    ''' handler uses.
    ''' </summary>
    Private Sub Position2_1_MouseDown(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.MouseEventArgs) Handles Position2_1.MouseDown
        If Not DefInstance.IsLoaded Then Exit Sub
        If eventArgs.Button = System.Windows.Forms.MouseButtons.Right Then frmhelp_txt("Position2_1")
    End Sub

    ''' <summary>
    ''' This right-click handler is the last of the four for the Position boxes. Each passes its own
    ''' control name as the lookup key.
    ''' </summary>
    Private Sub Position2_2_MouseDown(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.MouseEventArgs) Handles Position2_2.MouseDown
        If Not DefInstance.IsLoaded Then Exit Sub
        If eventArgs.Button = System.Windows.Forms.MouseButtons.Right Then frmhelp_txt("Position2_2")
    End Sub

    ''' <summary>
    ''' Runs once when the form closes.
    ''' </summary>
    Private Sub twoaxisoperate32_Closed(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Closed

        ' Both axes are told to stop before the threads are aborted.
        Pci_8132.B_8132_v_stop(intChoiceAxisNo1, 0.1)
        ' This stops the second panel's axis with the same 0.1 argument as the first. Both stop
        ' calls come before anything else in the shutdown.
        Pci_8132.B_8132_v_stop(intChoiceAxisNo2, 0.1)
        ' Neither thread is joined, so a thread may still be unwinding when the flags below are
        ' cleared. Abort raises ThreadAbortException inside the thread.
        Thread_0.Abort()
        ' Thread_1 is aborted right after Thread_0, with no wait between them or after them.
        Thread_1.Abort()
        ' Clearing IsLoaded turns every handler guarded on it into a no-op.
        boltwoaxisoperate32a = False
        ' The flag is cleared only after the stop calls and aborts. Any guarded handler that runs
        ' before this line still passes its check.
        DefInstance.IsLoaded = False
    End Sub
End Class
