' Keeps per-axis motion settings in shared arrays, writes them to two binary files under WinDir,
' and ties a form's controls to the settings of the axis in intChoiceAxisNo. Save_Config64 writes
' each array as a block in a fixed order, so the file layout is set entirely by the order of the
' loops. DisplayData copies the selected axis's values into the controls. The TextChanged and
' CheckedChanged handlers copy user edits back into the same arrays, so Save_Config64 writes what
' the user last entered. The handlers do nothing until DefInstance.IsLoaded is true, and the text
' handlers also do nothing while para_flag is 1.
Option Strict Off
Option Explicit On

Partial Friend Class Operate64
    Inherits System.Windows.Forms.Form
    ''' <summary>
    ''' Writes the arrays as raw values with no headers, counts or separators, so each block is
    ''' found only by its position. Inserting, removing or reordering a loop, or changing an array's
    ''' element type, moves every later block, and any code that reads these files must follow the
    ''' same order.
    ''' </summary>
    Public Sub Save_Config64()
        Dim i As Integer

        ' File numbers 3 and 1 are fixed, so this fails if either number is already open
        ' elsewhere. Binary mode does not truncate an existing file: bytes past the last value
        ' written keep their old contents.
        DesFile = WinDir & "\8164.ini"
        FileOpen(3, DesFile, OpenMode.Binary)
        ' VB file positions are 1-based, so position 1 is the first byte and each run starts
        ' writing from the beginning of the file.
        Seek(3, 1)
        ' Each per-axis block in this file has 48 entries, indices 0 through 47, with one entry
        ' per axis.
        For i = 0 To 47
            FilePut(3, hEvent64(i))
        Next

        For i = 0 To 47
            FilePut(3, Int_count(i))
        Next

        For i = 0 To 47
            FilePut(3, Event_int_factor(i))
        Next

        For i = 0 To 47
            FilePut(3, Error_int_factor(i))
        Next

        For i = 0 To 47
            FilePut(3, alm_logic(i))
        Next

        For i = 0 To 47
            FilePut(3, alm_mode(i))
        Next

        For i = 0 To 47
            FilePut(3, inp_logic(i))
        Next

        For i = 0 To 47
            FilePut(3, inp_enable(i))
        Next

        For i = 0 To 47
            FilePut(3, SVON_logic(i))
        Next

        For i = 0 To 47
            FilePut(3, el_mode(i))
        Next

        For i = 0 To 47
            FilePut(3, org_logic(i))
        Next

        For i = 0 To 47
            FilePut(3, ez_logic(i))
        Next

        For i = 0 To 47
            FilePut(3, ez_count(i))
        Next

        For i = 0 To 47
            ' home_move_mode is written here and again in the second file, so it appears in both.
            FilePut(3, home_move_mode(i))
        Next

        For i = 0 To 47
            FilePut(3, ERC_output(i))
        Next

        For i = 0 To 47
            FilePut(3, ltc_logic(i))
        Next

        For i = 0 To 47
            FilePut(3, erc_logic(i))
        Next

        For i = 0 To 47
            FilePut(3, ERC_time(i))
        Next

        For i = 0 To 47
            FilePut(3, sd_logic(i))
        Next

        For i = 0 To 47
            FilePut(3, sd_enable(i))
        Next

        For i = 0 To 47
            FilePut(3, sd_mode(i))
        Next

        For i = 0 To 47
            FilePut(3, sd_latch(i))
        Next

        For i = 0 To 47
            FilePut(3, Pulse_output_mode(i))
        Next

        For i = 0 To 47
            FilePut(3, Pulse_input_source(i))
        Next

        For i = 0 To 47
            FilePut(3, Pulse_input_mode(i))
        Next

        For i = 0 To 47
            FilePut(3, Pulse_input_logic(i))
        Next

        For i = 0 To 47
            FilePut(3, move_ratio(i))
        Next

        For i = 0 To 47
            FilePut(3, INT_enable(i))
        Next

        For i = 0 To 47
            FilePut(3, int_factor(i))
        Next

        ' The first file is closed before the second is opened because each uses its own file
        ' number.
        FileClose(3)

        ' The second file holds the motion parameters. It starts with 48-entry per-axis blocks and
        ' then has 12-entry group blocks.
        DesFile = WinDir & "\8164MC.ini"
        FileOpen(1, DesFile, OpenMode.Binary)
        Seek(1, 1)
        For i = 0 To 47
            FilePut(1, Speed_range(i))
        Next

        For i = 0 To 47
            FilePut(1, Fix_speed_flag(i))
        Next

        For i = 0 To 47
            FilePut(1, Single_axis_move_profile(i))
        Next

        For i = 0 To 47
            FilePut(1, Single_axis_move_mode(i))
        Next

        For i = 0 To 47
            FilePut(1, Single_axis_move_repeat_mode(i))
        Next

        For i = 0 To 47
            FilePut(1, Single_axis_move_position_abs1(i))
        Next

        For i = 0 To 47
            FilePut(1, Single_axis_move_position_abs2(i))
        Next

        For i = 0 To 47
            FilePut(1, Single_axis_move_position_rel(i))
        Next

        For i = 0 To 47
            FilePut(1, Single_axis_move_speed_min(i))
        Next

        For i = 0 To 47
            FilePut(1, Single_axis_move_speed_max(i))
        Next

        For i = 0 To 47
            FilePut(1, Single_axis_move_time_acc(i))
        Next

        For i = 0 To 47
            FilePut(1, Single_axis_move_time_dec(i))
        Next

        For i = 0 To 47
            FilePut(1, Single_axis_move_s_vsacc(i))
        Next

        For i = 0 To 47
            FilePut(1, Single_axis_move_s_vsdec(i))
        Next

        For i = 0 To 47
            FilePut(1, Single_axis_move_delay(i))
        Next

        For i = 0 To 47
            FilePut(1, Manual_Pulser_move_input_mode(i))
        Next

        For i = 0 To 47
            FilePut(1, Manual_Pulser_move_input_inverse(i))
        Next

        For i = 0 To 47
            ' This is the second copy of home_move_mode. It sits between the single-axis blocks
            ' and the group blocks, so removing it would shift every block that follows.
            FilePut(1, home_move_mode(i))
        Next

        ' Group two-axis move Param Define
        For i = 0 To 11
            ' From here on each block has 12 entries, indices 0 through 11. All linear-move blocks
            ' come before all circular-move blocks.
            FilePut(1, Two_axis_linear_axis_select(i))
        Next

        For i = 0 To 11
            FilePut(1, Two_axis_linear_move_profile(i))
        Next

        For i = 0 To 11
            FilePut(1, Two_axis_linear_move_mode(i))
        Next

        For i = 0 To 11
            FilePut(1, Two_axis_linear_move_position1(i))
        Next

        For i = 0 To 11
            FilePut(1, Two_axis_linear_move_position2(i))
        Next

        For i = 0 To 11
            FilePut(1, Two_axis_linear_move_speed_min(i))
        Next

        For i = 0 To 11
            FilePut(1, Two_axis_linear_move_speed_max(i))
        Next

        For i = 0 To 11
            FilePut(1, Two_axis_linear_move_time_acc(i))
        Next

        For i = 0 To 11
            FilePut(1, Two_axis_linear_move_time_dec(i))
        Next

        For i = 0 To 11
            FilePut(1, Two_axis_linear_move_s_vsacc(i))
        Next

        For i = 0 To 11
            FilePut(1, Two_axis_linear_move_s_vsdec(i))
        Next

        ' The circular-move blocks start here, in the same order as the linear ones plus direction
        ' and center positions.
        For i = 0 To 11
            FilePut(1, Two_axis_circular_axis_select(i))
        Next

        For i = 0 To 11
            FilePut(1, Two_axis_circular_move_profile(i))
        Next

        For i = 0 To 11
            FilePut(1, Two_axis_circular_move_mode(i))
        Next

        For i = 0 To 11
            FilePut(1, Two_axis_circular_move_direction(i))
        Next

        For i = 0 To 11
            FilePut(1, Two_axis_circular_move_end_pos1(i))
        Next

        For i = 0 To 11
            FilePut(1, Two_axis_circular_move_end_pos2(i))
        Next

        For i = 0 To 11
            FilePut(1, Two_axis_circular_move_center_pos1(i))
        Next

        For i = 0 To 11
            FilePut(1, Two_axis_circular_move_center_pos2(i))
        Next

        For i = 0 To 11
            FilePut(1, Two_axis_circular_move_speed_min(i))
        Next

        For i = 0 To 11
            FilePut(1, Two_axis_circular_move_speed_max(i))
        Next

        For i = 0 To 11
            FilePut(1, Two_axis_circular_move_time_acc(i))
        Next

        For i = 0 To 11
            FilePut(1, Two_axis_circular_move_time_dec(i))
        Next

        For i = 0 To 11
            FilePut(1, Two_axis_circular_move_s_vsacc(i))
        Next

        For i = 0 To 11
            FilePut(1, Two_axis_circular_move_s_vsdec(i))
        Next

        FileClose(1)
    End Sub
    ''' <summary>
    ''' Shows the selected axis's settings on the form. It first selects one of five states from the
    ''' stored mode, then reads those states back to set the button captions, the mode and whether
    ''' CMD_Speed_Profile is enabled.
    ''' </summary>
    Private Sub DisplayData()
        DBoolean1.InternalTest(144020276)
        DBoolean2.InternalTest(144020276)
        DBoolean3.InternalTest(144020276)
        DBoolean4.InternalTest(144020276)

        ' The state index is 4 minus the mode. For example, mode 1 gives 4 - 1 = 3, so SetState(3,
        ' -1) runs, and mode 4 gives index 0. A mode outside 0 to 4 matches no branch, so no state
        ' is set.
        If 4 - Single_axis_move_mode(intChoiceAxisNo) = 0 Then
            DBoolean1.SetState(0, -1)

            DBoolean2.ControlMode = BelbeLia.enumCtrlMode.dbControl
            DBoolean2.BackColor = System.Drawing.ColorTranslator.FromOle(&HFF8080)
            DBoolean2.TopColor = System.Drawing.ColorTranslator.FromOle(&HFFC0C0)
        ElseIf 4 - Single_axis_move_mode(intChoiceAxisNo) = 1 Then
            DBoolean1.SetState(1, -1)

            DBoolean2.ControlMode = BelbeLia.enumCtrlMode.dbControl
            DBoolean2.BackColor = System.Drawing.ColorTranslator.FromOle(&HFF8080)
            DBoolean2.TopColor = System.Drawing.ColorTranslator.FromOle(&HFFC0C0)
        ElseIf 4 - Single_axis_move_mode(intChoiceAxisNo) = 2 Then
            DBoolean1.SetState(2, -1)

            DBoolean2.ControlMode = BelbeLia.enumCtrlMode.dbControl
            DBoolean2.BackColor = System.Drawing.ColorTranslator.FromOle(&HFF8080)
            DBoolean2.TopColor = System.Drawing.ColorTranslator.FromOle(&HFFC0C0)
        ElseIf 4 - Single_axis_move_mode(intChoiceAxisNo) = 3 Then
            DBoolean1.SetState(3, -1)

            DBoolean2.ControlMode = BelbeLia.enumCtrlMode.dbControl
            DBoolean2.BackColor = System.Drawing.ColorTranslator.FromOle(&HFF8080)
            DBoolean2.TopColor = System.Drawing.ColorTranslator.FromOle(&HFFC0C0)
        ElseIf 4 - Single_axis_move_mode(intChoiceAxisNo) = 4 Then
            DBoolean1.SetState(4, -1)
            DBoolean2.ControlMode = BelbeLia.enumCtrlMode.dbControl
            DBoolean2.BackColor = System.Drawing.ColorTranslator.FromOle(&HFF8080)
            DBoolean2.TopColor = System.Drawing.ColorTranslator.FromOle(&HFFC0C0)
        End If

        Dim Ab As Boolean
        Dim Bb As Boolean
        Dim Cb As Boolean
        Dim Db As Boolean
        Dim Eb As Boolean
        ' The states are read back rather than taken from the mode. The chain below acts only when
        ' exactly one of the five is set. Any other combination leaves the mode, the captions and
        ' CMD_Speed_Profile as they were.
        Ab = CBool(DBoolean1.GetState(0))
        Bb = CBool(DBoolean1.GetState(1))
        Cb = CBool(DBoolean1.GetState(2))
        Db = CBool(DBoolean1.GetState(3))
        Eb = CBool(DBoolean1.GetState(4))
        ' The mapping is the reverse of the one above. State 0 gives mode 4, state 1 gives mode 3,
        ' state 2 gives mode 2, state 3 gives mode 1 and state 4 gives mode 0. Following the
        ' earlier example, state 3 writes mode 1, sets the Forward and Backward captions and
        ' enables CMD_Speed_Profile.
        If Ab = True And Bb = False And Cb = False And Db = False And Eb = False Then
            Play_Key2.Text = "Home Move"
            Play_Key1.Text = "Home Move"
            Single_axis_move_mode(intChoiceAxisNo) = 4
            CMD_Speed_Profile.Enabled = False
        ElseIf Ab = False And Bb = True And Cb = False And Db = False And Eb = False Then
            Single_axis_move_mode(intChoiceAxisNo) = 3
            CMD_Speed_Profile.Enabled = False
        ElseIf Ab = False And Bb = False And Cb = True And Db = False And Eb = False Then
            Single_axis_move_mode(intChoiceAxisNo) = 2
            Play_Key2.Text = "Backward Move"
            Play_Key1.Text = "Forward Move"
            CMD_Speed_Profile.Enabled = False
        ElseIf Ab = False And Bb = False And Cb = False And Db = True And Eb = False Then
            Play_Key2.Text = "Backward Move"
            Play_Key1.Text = "Forward Move"
            Single_axis_move_mode(intChoiceAxisNo) = 1
            CMD_Speed_Profile.Enabled = True
        ElseIf Ab = False And Bb = False And Cb = False And Db = False And Eb = True Then
            Play_Key2.Text = "Move to Position2"
            Play_Key1.Text = "Move to Position1"
            Single_axis_move_mode(intChoiceAxisNo) = 0
            CMD_Speed_Profile.Enabled = True

        End If

        DBoolean2.ControlMode = BelbeLia.enumCtrlMode.dbControl
        DBoolean1.ControlMode = BelbeLia.enumCtrlMode.dbControl
        DBoolean1.BackColor = System.Drawing.ColorTranslator.FromOle(&HFF8080)
        DBoolean1.TopColor = System.Drawing.ColorTranslator.FromOle(&HFFC0C0)
        DBoolean2.BackColor = System.Drawing.ColorTranslator.FromOle(&HFF8080)
        DBoolean2.TopColor = System.Drawing.ColorTranslator.FromOle(&HFFC0C0)

        ' Each setting drives a pair of radio buttons. Any nonzero value checks the "_1" button
        ' and zero checks the "_0" button, so exactly one of the pair is checked.
        grp_Single_axis_move_repeat_mode_1.Checked = (Single_axis_move_repeat_mode(intChoiceAxisNo) <> 0)

        grp_Single_axis_move_repeat_mode_0.Checked = Not (Single_axis_move_repeat_mode(intChoiceAxisNo) <> 0)

        grp_Single_axis_move_profile_1.Checked = (Single_axis_move_profile(intChoiceAxisNo) <> 0)

        grp_Single_axis_move_profile_0.Checked = Not (Single_axis_move_profile(intChoiceAxisNo) <> 0)

        grp_SVON_logic_1.Checked = (SVON_logic(intChoiceAxisNo) <> 0)

        grp_SVON_logic_0.Checked = Not (SVON_logic(intChoiceAxisNo) <> 0)

        ' Setting Text raises the matching TextChanged handler, which parses the text back into
        ' the same array unless para_flag is 1. Str adds a leading space for non-negative numbers;
        ' for example, 1.5 becomes " 1.5", which CDbl reads back as 1.5.
        Position1.Text = Str(Single_axis_move_position_abs1(intChoiceAxisNo))
        Position2.Text = Str(Single_axis_move_position_abs2(intChoiceAxisNo))
        Distance.Text = Str(Single_axis_move_position_rel(intChoiceAxisNo))
        Start_Velocity.Text = Str(Single_axis_move_speed_min(intChoiceAxisNo))
        Maximum_Velocity.Text = Str(Single_axis_move_speed_max(intChoiceAxisNo))
        T_Acceleration.Text = Str(Single_axis_move_time_acc(intChoiceAxisNo))
        T_Deceleration.Text = Str(Single_axis_move_time_dec(intChoiceAxisNo))
        S_Acceleration.Text = Str(Single_axis_move_s_vsacc(intChoiceAxisNo))
        S_Deceleration.Text = Str(Single_axis_move_s_vsdec(intChoiceAxisNo))
        ' The delay is stored in thousandths and shown in whole units. A stored 2500 shows as "
        ' 2.5", and Move_Delay_TextChanged multiplies by 1000 to store it again.
        Move_Delay.Text = Str(Single_axis_move_delay(intChoiceAxisNo) / 1000)
        Text4.Text = Str(Speed_range(intChoiceAxisNo))

        ' The S-curve fields can be edited only when the profile value is nonzero. This matches
        ' grp_Single_axis_move_profile_0_CheckedChanged, which disables them when profile 0 is
        ' chosen.
        If Single_axis_move_profile(intChoiceAxisNo) = 0 Then
            S_Acceleration.Enabled = False
            S_Deceleration.Enabled = False
        Else
            S_Acceleration.Enabled = True
            S_Deceleration.Enabled = True
        End If

        grp_Fix_speed_flag_1.Checked = (Fix_speed_flag(intChoiceAxisNo) <> 0)
        grp_Fix_speed_flag_0.Checked = Not (Fix_speed_flag(intChoiceAxisNo) <> 0)

        ' Clears states 0 and 1 of DBoolean2 each time the display is refreshed.
        DBoolean2.SetState(0, 0)
        DBoolean2.SetState(1, 0)
        ' Str adds a leading space to non-negative numbers, so card 0 shows as "Card  0" with two
        ' spaces.
        Operate_Card_Label.Text = "Card N0 : Card " & Str(intChoiceCardNo)
        Operate_Axis_Label.Text = "Axis N0 : Axis " & Str(intChoiceAxisNo)
    End Sub
    Private Sub Position1_TextChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Position1.TextChanged
        ' Edits are stored only while DefInstance.IsLoaded is true and para_flag is not 1.
        ' Otherwise the text changes but the array keeps its old value.
        If Not DefInstance.IsLoaded Then Return
        ' If CDbl cannot parse the text, for example because it is empty or contains letters,
        ' control jumps to the message and the array keeps its previous value. Clearing the box to
        ' retype a number therefore shows the message once.
        On Error GoTo Position1_Error

        If para_flag = 1 Then Exit Sub
        ' The value goes to the axis selected when the event fires. If intChoiceAxisNo changes,
        ' DisplayData must rewrite the boxes so that later edits go to the right axis.
        Single_axis_move_position_abs1(intChoiceAxisNo) = CDbl(Position1.Text)

        Exit Sub

Position1_Error:

        MsgBox("Float Number required ")
    End Sub
    ''' <summary>
    ''' Same pattern as Position1_TextChanged, storing into Single_axis_move_position_abs2.
    ''' </summary>
    Private Sub Position2_TextChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Position2.TextChanged
        If Not DefInstance.IsLoaded Then Return
        On Error GoTo Position2_Error

        If para_flag = 1 Then Exit Sub
        Single_axis_move_position_abs2(intChoiceAxisNo) = CDbl(Position2.Text)

        Exit Sub

Position2_Error:

        MsgBox("Float Number required ")
    End Sub
    ''' <summary>
    ''' Same pattern, storing the relative distance for the selected axis.
    ''' </summary>
    Private Sub Distance_TextChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Distance.TextChanged
        If Not DefInstance.IsLoaded Then Return
        On Error GoTo Distance_Error

        If para_flag = 1 Then Exit Sub
        Single_axis_move_position_rel(intChoiceAxisNo) = CDbl(Distance.Text)

        Exit Sub

Distance_Error:

        MsgBox("Float Number required ")
    End Sub
    ''' <summary>
    ''' Same pattern for the start velocity. No range check is made here against the maximum
    ''' velocity.
    ''' </summary>
    Private Sub Start_Velocity_TextChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Start_Velocity.TextChanged
        If Not DefInstance.IsLoaded Then Return
        On Error GoTo Start_Velocity_Error

        If para_flag = 1 Then Exit Sub
        Single_axis_move_speed_min(intChoiceAxisNo) = CDbl(Start_Velocity.Text)

        Exit Sub

Start_Velocity_Error:

        MsgBox("Float Number required ")
    End Sub
    ''' <summary>
    ''' Same pattern for the maximum velocity. Any number CDbl accepts is stored, including negative
    ''' values.
    ''' </summary>
    Private Sub Maximum_Velocity_TextChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Maximum_Velocity.TextChanged
        If Not DefInstance.IsLoaded Then Return
        On Error GoTo Maximum_Velocity_Error

        If para_flag = 1 Then Exit Sub
        Single_axis_move_speed_max(intChoiceAxisNo) = CDbl(Maximum_Velocity.Text)

        Exit Sub

Maximum_Velocity_Error:

        MsgBox("Float Number required ")
    End Sub
    ''' <summary>
    ''' Same pattern for the acceleration time.
    ''' </summary>
    Private Sub T_Acceleration_TextChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles T_Acceleration.TextChanged
        If Not DefInstance.IsLoaded Then Return
        On Error GoTo T_Acceleration_Error
        If para_flag = 1 Then Exit Sub
        Single_axis_move_time_acc(intChoiceAxisNo) = CDbl(T_Acceleration.Text)

        Exit Sub

T_Acceleration_Error:

        MsgBox("Float Number required ")
    End Sub
    ''' <summary>
    ''' Same pattern for the deceleration time.
    ''' </summary>
    Private Sub T_Deceleration_TextChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles T_Deceleration.TextChanged
        If Not DefInstance.IsLoaded Then Return
        On Error GoTo T_Deceleration_Error
        If para_flag = 1 Then Exit Sub
        Single_axis_move_time_dec(intChoiceAxisNo) = CDbl(T_Deceleration.Text)

        Exit Sub

T_Deceleration_Error:

        MsgBox("Float Number required ")
    End Sub
    ''' <summary>
    ''' Same pattern for the S-curve acceleration value. It can also run while the box is disabled,
    ''' because DisplayData still sets its Text.
    ''' </summary>
    Private Sub S_Acceleration_TextChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles S_Acceleration.TextChanged
        If Not DefInstance.IsLoaded Then Return
        On Error GoTo S_Acceleration_Error
        If para_flag = 1 Then Exit Sub
        Single_axis_move_s_vsacc(intChoiceAxisNo) = CDbl(S_Acceleration.Text)

        Exit Sub

S_Acceleration_Error:

        MsgBox("Float Number required ")
    End Sub
    ''' <summary>
    ''' Same pattern for the S-curve deceleration value.
    ''' </summary>
    Private Sub S_Deceleration_TextChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles S_Deceleration.TextChanged
        If Not DefInstance.IsLoaded Then Return
        On Error GoTo S_Deceleration_Error
        If para_flag = 1 Then Exit Sub
        Single_axis_move_s_vsdec(intChoiceAxisNo) = CDbl(S_Deceleration.Text)

        Exit Sub

S_Deceleration_Error:

        MsgBox("Float Number required ")
    End Sub
    Private Sub Move_Delay_TextChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Move_Delay.TextChanged
        If Not DefInstance.IsLoaded Then Return
        On Error GoTo Move_Delay_Error
        If para_flag = 1 Then Exit Sub
        ' The entry is in whole units and stored in thousandths. For example, "0.25" becomes 0.25
        ' * 1000 = 250, matching the division by 1000 in DisplayData.
        Single_axis_move_delay(intChoiceAxisNo) = CDbl(Move_Delay.Text) * 1000

        Exit Sub

Move_Delay_Error:

        MsgBox("Float Number required ")
    End Sub
    ''' <summary>
    ''' When the user switches buttons, both buttons of the pair raise CheckedChanged. Only the one
    ''' whose Checked is now true writes, so the value set depends only on the newly selected
    ''' button.
    ''' </summary>
    Private Sub grp_Single_axis_move_repeat_mode_0_CheckedChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles grp_Single_axis_move_repeat_mode_0.CheckedChanged
        If Not DefInstance.IsLoaded Then Return
        ' eventSender is declared as Object. Option Strict Off allows Checked to be read through
        ' late binding, so this fails at run time if the sender has no Checked property.
        If eventSender.Checked Then
            Single_axis_move_repeat_mode(intChoiceAxisNo) = 0
        End If
    End Sub
    ''' <summary>
    ''' This is the partner of the "_0" handler and stores 1 for the selected axis when its button
    ''' becomes checked.
    ''' </summary>
    Private Sub grp_Single_axis_move_repeat_mode_1_CheckedChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles grp_Single_axis_move_repeat_mode_1.CheckedChanged
        If Not DefInstance.IsLoaded Then Return
        If eventSender.Checked Then
            Single_axis_move_repeat_mode(intChoiceAxisNo) = 1
        End If
    End Sub
    ''' <summary>
    ''' Stores profile 0 and disables the S-curve fields, keeping the form consistent with the rule
    ''' DisplayData uses.
    ''' </summary>
    Private Sub grp_Single_axis_move_profile_0_CheckedChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles grp_Single_axis_move_profile_0.CheckedChanged
        If Not DefInstance.IsLoaded Then Return
        If eventSender.Checked Then
            Single_axis_move_profile(intChoiceAxisNo) = 0
            If Single_axis_move_profile(intChoiceAxisNo) = 0 Then
                S_Acceleration.Enabled = False
                S_Deceleration.Enabled = False
            Else
                S_Acceleration.Enabled = True
                S_Deceleration.Enabled = True
            End If
        End If
    End Sub
End Class
