' Saves the per-axis motion settings to two binary files under WinDir, and handles the edits,
' option buttons, card stepping, layout switching and right-click help of the form's first panel.
' Edits write straight into shared arrays at the index held in intChoiceAxisNo1. DisplayData
' refills the controls from those arrays, so callers set para_flag to 1 around it to keep the
' change handlers from writing the refilled text back. DefInstance.IsLoaded gates the handlers,
' and bolInRWData is raised only while a save runs. Save_Config64 writes values purely by
' position, so anything that reads these files must use the same order, counts and element types.
Imports Microsoft.VisualBasic.Compatibility

Partial Friend Class fouraxisoperate64
    Inherits System.Windows.Forms.Form
    ''' <summary>
    ''' Writes two files with FilePut in binary mode. Each value takes the byte size of its declared
    ''' type, with no separators or names, so a file's layout is nothing but the sequence of loops
    ''' below. Adding, removing or reordering a loop, or changing an array's element type, shifts
    ''' every later value for any reader. Per-axis groups write 48 entries each (0 To 47); two-axis
    ''' groups write 12 (0 To 11). Each array must hold at least that many elements, or FilePut
    ''' raises an index error partway through and leaves the file half written.
    ''' </summary>
    Public Sub Save_Config64()

        ' DesFile is shared state, and it is overwritten again before the second file is opened.
        DesFile = WinDir & "\8164.ini"

        ' File numbers 3 and 1 are hard-coded, and the click handler's Catch closes exactly these
        ' two numbers, so they must change together. Binary mode does not empty an existing file,
        ' so writing overwrites it in place from the first byte.
        FileOpen(3, DesFile, OpenMode.Binary)
        ' Binary-mode positions start at 1, so this places the first value at the very start of
        ' the file.
        Seek(3, 1)
        Dim j As Integer
        For j = 0 To 47
            FilePut(3, hEvent(j))
        Next
        For j = 0 To 47
            FilePut(3, Int_count(j))
        Next
        For j = 0 To 47
            FilePut(3, Event_int_factor(j))
        Next
        For j = 0 To 47
            FilePut(3, Error_int_factor(j))
        Next
        For j = 0 To 47
            FilePut(3, alm_logic(j))
        Next
        For j = 0 To 47
            FilePut(3, alm_mode(j))
        Next
        For j = 0 To 47
            FilePut(3, inp_logic(j))
        Next
        For j = 0 To 47
            FilePut(3, inp_enable(j))
        Next
        For j = 0 To 47
            FilePut(3, SVON_logic(j))
        Next
        For j = 0 To 47
            FilePut(3, el_mode(j))
        Next
        For j = 0 To 47
            FilePut(3, org_logic(j))
        Next
        For j = 0 To 47
            FilePut(3, ez_logic(j))
        Next
        For j = 0 To 47
            FilePut(3, ez_count(j))
        Next
        For j = 0 To 47
            ' home_move_mode goes into this file and also into 8164MC.ini, so both files carry a
            ' copy of the same 48 values.
            FilePut(3, home_move_mode(j))
        Next
        For j = 0 To 47
            FilePut(3, ERC_output(j))
        Next
        For j = 0 To 47
            FilePut(3, ltc_logic(j))
        Next
        For j = 0 To 47
            FilePut(3, erc_logic(j))
        Next
        For j = 0 To 47
            FilePut(3, ERC_time(j))
        Next
        For j = 0 To 47
            FilePut(3, sd_logic(j))
        Next
        For j = 0 To 47
            FilePut(3, sd_enable(j))
        Next
        For j = 0 To 47
            FilePut(3, sd_mode(j))
        Next
        For j = 0 To 47
            FilePut(3, sd_latch(j))
        Next
        For j = 0 To 47
            FilePut(3, Pulse_output_mode(j))
        Next
        For j = 0 To 47
            FilePut(3, Pulse_input_source(j))
        Next
        For j = 0 To 47
            FilePut(3, Pulse_input_mode(j))
        Next
        For j = 0 To 47
            FilePut(3, Pulse_input_logic(j))
        Next
        For j = 0 To 47
            FilePut(3, move_ratio(j))
        Next
        For j = 0 To 47
            FilePut(3, INT_enable(j))
        Next
        For j = 0 To 47
            FilePut(3, int_factor(j))
        Next
        ' This line is reached only if every FilePut above succeeded; on an exception, file 3 is
        ' left open for the caller's Catch to close.
        FileClose(3)

        '*********************************************************************************


        DesFile = WinDir & "\8164MC.ini"
        ' The second file reuses the same positional scheme, starting again at byte 1.
        FileOpen(1, DesFile, OpenMode.Binary)
        Seek(1, 1)
        For j = 0 To 47
            FilePut(1, Speed_range(j))
        Next
        For j = 0 To 47
            FilePut(1, Fix_speed_flag(j))
        Next
        For j = 0 To 47
            FilePut(1, Single_axis_move_profile(j))
        Next
        For j = 0 To 47
            FilePut(1, Single_axis_move_mode(j))
        Next
        For j = 0 To 47
            FilePut(1, Single_axis_move_repeat_mode(j))
        Next
        For j = 0 To 47
            FilePut(1, Single_axis_move_position_abs1(j))
        Next
        For j = 0 To 47
            FilePut(1, Single_axis_move_position_abs2(j))
        Next
        For j = 0 To 47
            FilePut(1, Single_axis_move_position_rel(j))
        Next
        For j = 0 To 47
            FilePut(1, Single_axis_move_speed_min(j))
        Next
        For j = 0 To 47
            FilePut(1, Single_axis_move_speed_max(j))
        Next
        For j = 0 To 47
            FilePut(1, Single_axis_move_time_acc(j))
        Next
        For j = 0 To 47
            FilePut(1, Single_axis_move_time_dec(j))
        Next
        For j = 0 To 47
            FilePut(1, Single_axis_move_s_vsacc(j))
        Next
        For j = 0 To 47
            FilePut(1, Single_axis_move_s_vsdec(j))
        Next
        For j = 0 To 47
            FilePut(1, Single_axis_move_delay(j))
        Next
        For j = 0 To 47
            FilePut(1, Manual_Pulser_move_input_mode(j))
        Next
        For j = 0 To 47
            FilePut(1, Manual_Pulser_move_input_inverse(j))
        Next
        For j = 0 To 47
            ' This is the second copy of home_move_mode, placed after the manual-pulser groups.
            ' Its position in this file differs from its position in 8164.ini.
            FilePut(1, home_move_mode(j))
        Next
        ' From here on, each group holds 12 entries rather than 48, so a reader must switch its
        ' counts at this point.
        For j = 0 To 11
            FilePut(1, Two_axis_linear_axis_select(j))
        Next
        For j = 0 To 11
            FilePut(1, Two_axis_linear_move_profile(j))
        Next
        For j = 0 To 11
            FilePut(1, Two_axis_linear_move_mode(j))
        Next
        For j = 0 To 11
            FilePut(1, Two_axis_linear_move_position1(j))
        Next
        For j = 0 To 11
            FilePut(1, Two_axis_linear_move_position2(j))
        Next
        For j = 0 To 11
            FilePut(1, Two_axis_linear_move_speed_min(j))
        Next
        For j = 0 To 11
            FilePut(1, Two_axis_linear_move_speed_max(j))
        Next
        For j = 0 To 11
            FilePut(1, Two_axis_linear_move_time_acc(j))
        Next
        For j = 0 To 11
            FilePut(1, Two_axis_linear_move_time_dec(j))
        Next
        For j = 0 To 11
            FilePut(1, Two_axis_linear_move_s_vsacc(j))
        Next
        For j = 0 To 11
            FilePut(1, Two_axis_linear_move_s_vsdec(j))
        Next

        ' The circular groups follow the linear groups with no marker between them. The circular
        ' block has three more groups than the linear one (direction and two center positions), so
        ' each circular entry set is wider.
        For j = 0 To 11
            FilePut(1, Two_axis_circular_axis_select(j))
        Next
        For j = 0 To 11
            FilePut(1, Two_axis_circular_move_profile(j))
        Next
        For j = 0 To 11
            FilePut(1, Two_axis_circular_move_mode(j))
        Next
        For j = 0 To 11
            FilePut(1, Two_axis_circular_move_direction(j))
        Next
        For j = 0 To 11
            FilePut(1, Two_axis_circular_move_end_pos1(j))
        Next
        For j = 0 To 11
            FilePut(1, Two_axis_circular_move_end_pos2(j))
        Next
        For j = 0 To 11
            FilePut(1, Two_axis_circular_move_center_pos1(j))
        Next
        For j = 0 To 11
            FilePut(1, Two_axis_circular_move_center_pos2(j))
        Next
        For j = 0 To 11
            FilePut(1, Two_axis_circular_move_speed_min(j))
        Next
        For j = 0 To 11
            FilePut(1, Two_axis_circular_move_speed_max(j))
        Next
        For j = 0 To 11
            FilePut(1, Two_axis_circular_move_time_acc(j))
        Next
        For j = 0 To 11
            FilePut(1, Two_axis_circular_move_time_dec(j))
        Next
        For j = 0 To 11
            FilePut(1, Two_axis_circular_move_s_vsacc(j))
        Next
        For j = 0 To 11
            FilePut(1, Two_axis_circular_move_s_vsdec(j))
        Next
        ' If an earlier FilePut threw, control leaves before this line and the Catch in
        ' Save_Config_Click closes file 1.
        FileClose(1)
    End Sub

    ''' <summary>
    ''' Raises bolInRWData for the whole save, and the Finally lowers it again whether the save
    ''' succeeded or threw. On failure, the Catch closes both file numbers Save_Config64 may have
    ''' left open, then reports the exception message.
    ''' </summary>
    Private Sub Save_Config_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Save_Config.Click
        bolInRWData = True
        Try
            Save_Config64()
            ' The message names both files, but it appears only after both were written in full.
            MsgBox("Save to " & WinDir & "\8164.ini & 8164MC.ini")
        Catch ex As Exception
            FileClose(3, 1)
            MsgBox("Save failed: " & ex.Message)
        Finally
            bolInRWData = False
        End Try
    End Sub

    ''' <summary>
    ''' The axis arrays keep whatever values were set before closing; nothing is saved here.
    ''' </summary>
    Private Sub Close_Renamed_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Close_Renamed.Click
        ' Clearing IsLoaded before Close makes every change and mouse handler below return
        ' at once, so nothing writes into the arrays while the form is torn down.
        bolfouraxisoperate64a = False
        DefInstance.IsLoaded = False
        ' Close runs after IsLoaded is cleared, so events raised while the form is torn down are
        ' ignored.
        Close()
    End Sub


    Private Sub Distance1_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Distance1.TextChanged
        ' All handlers on this form act only while IsLoaded is True.
        If DefInstance.IsLoaded = False Then Exit Sub
        ' CDbl failures, such as empty text or "1.2x", jump to ChkErr. The array entry then keeps
        ' its previous value while the box shows the bad text.
        On Error GoTo ChkErr
        ' para_flag is 1 while DisplayData refills the controls, so programmatic text changes are
        ' not written back as user edits.
        If para_flag = 1 Then Exit Sub
        ' The value goes to the entry of whichever axis panel 1 currently shows, so changing
        ' intChoiceAxisNo1 redirects later edits.
        Single_axis_move_position_rel(intChoiceAxisNo1) = CDbl(Distance1.Text)
        Exit Sub
ChkErr:
        MsgBox("Float Number required ")
        Exit Sub
    End Sub

    ''' <summary>
    ''' Clears the chart and sets a Y range symmetric about zero from the absolute value of the
    ''' argument: -300 and 300 both give a range of -300 to 300. Both branches of the Fix_speed_flag
    ''' test set the same range, so the flag does not change the result.
    ''' </summary>
    Private Sub DChartMaxMin(ByVal DChartMax As Double)

        DChart1.ClearPlots()
        If (Operate64a.Fix_speed_flag(intChoiceAxisNo) = 0) Then
            DChart1.YAxis.Maximum = Math.Abs(DChartMax)
            DChart1.YAxis.Minimum = -1 * Math.Abs(DChartMax)
        Else
            DChart1.YAxis.Maximum = Math.Abs(DChartMax)
            DChart1.YAxis.Minimum = -1 * Math.Abs(DChartMax)
        End If

    End Sub

    ''' <summary>
    ''' Returns Nothing for Nothing, and otherwise a new array from Array.Clone. The clone is
    ''' shallow: for arrays of reference types, the elements are shared with the source.
    ''' </summary>
    Public Shared Function CopyArray(ByVal src As System.Array) As System.Array
        If src Is Nothing Then
            Return Nothing
        Else
            Return CType(src.Clone(), System.Array)
        End If
    End Function

    Private Sub btnClearPlots_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnClearPlots.Click
        Me.DChart1.ClearPlots()
    End Sub


    ''' <summary>
    ''' The text is stored multiplied by 1000: "1.5" becomes 1500 and "0" stays 0. A non-numeric
    ''' entry goes to ChkErr and leaves the previous value in place.
    ''' </summary>
    Private Sub Move_Delay_1_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Move_Delay_1.TextChanged
        If DefInstance.IsLoaded = False Then Exit Sub
        On Error GoTo ChkErr
        If para_flag = 1 Then Exit Sub
        Single_axis_move_delay(intChoiceAxisNo1) = CDbl(Move_Delay_1.Text) * 1000
        Exit Sub
ChkErr:
        MsgBox("Float Number required ")
        Exit Sub
    End Sub
    ''' <summary>
    ''' Selecting the T curve sets profile 0 for panel 1's axis. The test that follows then always
    ''' takes the first branch, which disables the two S-curve fields.
    ''' </summary>
    Private Sub Vel_T_Curve_1_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Vel_T_Curve_1.CheckedChanged
        If DefInstance.IsLoaded = False Then Exit Sub
        ' CheckedChanged also fires when the control is cleared; this test lets only the change to
        ' checked write the profile. sender is an Object, so Checked is resolved at run time.
        If sender.Checked Then
            Single_axis_move_profile(intChoiceAxisNo1) = 0
            If (Single_axis_move_profile(intChoiceAxisNo1)) = 0 Then
                S_Deceleration_1.Enabled = False
                S_Acceleration_1.Enabled = False
            Else
                S_Deceleration_1.Enabled = True
                S_Acceleration_1.Enabled = True
            End If

        End If
    End Sub
    ''' <summary>
    ''' The S-curve counterpart: it stores profile 1, so the test falls to the Else branch and
    ''' enables the S-curve fields.
    ''' </summary>
    Private Sub Vel_S_Curve_1_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Vel_S_Curve_1.CheckedChanged
        If DefInstance.IsLoaded = False Then Exit Sub
        If sender.Checked Then
            Single_axis_move_profile(intChoiceAxisNo1) = 1
            If (Single_axis_move_profile(intChoiceAxisNo1)) = 0 Then
                S_Deceleration_1.Enabled = False
                S_Acceleration_1.Enabled = False
            Else
                S_Deceleration_1.Enabled = True
                S_Acceleration_1.Enabled = True
            End If

        End If
    End Sub
    ''' <summary>
    ''' Index 0 means one axis; any other index pairs the panels. This handler has no IsLoaded
    ''' check, so it also acts while the form is loading.
    ''' </summary>
    Private Sub cbo_Operation_Mode_SelectedIndexChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cbo_Operation_Mode.SelectedIndexChanged
        If cbo_Operation_Mode.SelectedIndex <> 0 Then 'two axes
            ' Paired mode moves both panels to the last card, at axes card*4+0 and card*4+1. For
            ' example, with MAX_CARDS_PCI_8164 = 2, the card is 1 and the axes are 4 and 5. Any
            ' earlier choices on either panel are discarded.
            intChoiceCardNo1 = MAX_CARDS_PCI_8164 - 1
            intChoiceAxisNo1 = (MAX_CARDS_PCI_8164 - 1) * 4 + 0

            intChoiceCardNo2 = MAX_CARDS_PCI_8164 - 1
            intChoiceAxisNo2 = (MAX_CARDS_PCI_8164 - 1) * 4 + 1
            ' Locks axis 2's own controls and every picker but panel 1's card picker, whose step
            ' panel 2 follows, so the pair stays fixed while paired mode is on.
            GroupBox2.Enabled = False
            _Frame5_0.Enabled = False
            _Frame5_1.Enabled = False
            S_Acceleration_2.Enabled = False
            S_Deceleration_2.Enabled = False
            Move_Delay_2.Enabled = False
            Start_Velocity_2.Enabled = False
            Maximum_Velocity_2.Enabled = False
            T_Acceleration_2.Enabled = False
            T_Deceleration_2.Enabled = False
            cbo_Operation_Mode_2.Enabled = False
            cmd_GO_DOWN_2.Enabled = False
            cmd_STOP_2.Enabled = False
            cmd_GO_UP_2.Enabled = False
            Next_Axis_1.Enabled = False
            Next_Card_2.Enabled = False
            Next_Axis_2.Enabled = False
        Else 'one axis
            ' Returning to one axis re-enables every control locked above, but it keeps the card
            ' and axis numbers the paired branch chose.
            GroupBox2.Enabled = True
            _Frame5_0.Enabled = True
            _Frame5_1.Enabled = True
            S_Acceleration_2.Enabled = True
            S_Deceleration_2.Enabled = True
            Move_Delay_2.Enabled = True
            Start_Velocity_2.Enabled = True
            Maximum_Velocity_2.Enabled = True
            T_Acceleration_2.Enabled = True
            T_Deceleration_2.Enabled = True
            cbo_Operation_Mode_2.Enabled = True
            cmd_GO_DOWN_2.Enabled = True
            cmd_STOP_2.Enabled = True
            cmd_GO_UP_2.Enabled = True
            Next_Axis_1.Enabled = True
            Next_Card_2.Enabled = True
            Next_Axis_2.Enabled = True
        End If
        ' DisplayData runs with para_flag at 1, so the text-change handlers do not write the
        ' refilled values back into the arrays.
        para_flag = 1
        DisplayData()
        para_flag = 0
    End Sub


    ''' <summary>
    ''' Steps panel 1 to another card. NextChoiceCardNo works on the shared intChoiceCardNo and
    ''' intChoiceAxisNo, so panel 1's choice is copied there first and copied back afterwards.
    ''' para_flag stays at 1 from start to end, covering the DisplayData refill.
    ''' </summary>
    Private Sub Next_Card_1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Next_Card_1.Click
        If DefInstance.IsLoaded = False Then Exit Sub
        para_flag = 1
        intChoiceCardNo = intChoiceCardNo1
        intChoiceAxisNo = intChoiceAxisNo1
        NextChoiceCardNo(CARDS_PCI_8164_Status)
        Dim i As Integer
        ' Each pass compares the current choice with panels 2, 3 and 4 in that order and steps
        ' once on the first match. This allows up to three extra steps to move off a selection
        ' another panel already holds.
        For i = 0 To 2
            If (intChoiceCardNo2 = intChoiceCardNo) And (intChoiceAxisNo2 = intChoiceAxisNo) Then
                NextChoiceCardNo(CARDS_PCI_8164_Status)
            ElseIf (intChoiceCardNo3 = intChoiceCardNo) And (intChoiceAxisNo3 = intChoiceAxisNo) Then
                NextChoiceCardNo(CARDS_PCI_8164_Status)
            ElseIf (intChoiceCardNo4 = intChoiceCardNo) And (intChoiceAxisNo4 = intChoiceAxisNo) Then
                NextChoiceCardNo(CARDS_PCI_8164_Status)
            End If
        Next
        ' The final choice, after any skips, becomes panel 1's choice.
        intChoiceCardNo1 = intChoiceCardNo
        intChoiceAxisNo1 = intChoiceAxisNo
        ' In paired mode panel 2 follows onto the same card at the next axis number.
        If cbo_Operation_Mode.SelectedIndex <> 0 Then
            intChoiceCardNo2 = intChoiceCardNo
            ' For example, if panel 1 lands on axis 8 of card 2, panel 2 gets card 2, axis 9.
            intChoiceAxisNo2 = intChoiceAxisNo + 1
        End If
        DisplayData()
        para_flag = 0
    End Sub

    ''' <summary>
    ''' In paired mode, copies panel 1's mode selection onto panel 2 and refreshes the display; in
    ''' one-axis mode it does nothing. Neither this method nor its mirror below sets para_flag
    ''' around DisplayData.
    ''' </summary>
    Private Sub ChoiceAxisNo1_DataChanged()
        If cbo_Operation_Mode.SelectedIndex <> 0 Then 'two axes
            cbo_Operation_Mode_2.SelectedIndex = cbo_Operation_Mode_1.SelectedIndex
            DisplayData()
        End If
    End Sub
    ''' <summary>
    ''' The mirror of the method above: in paired mode, panel 2's mode selection is copied onto
    ''' panel 1.
    ''' </summary>
    Private Sub ChoiceAxisNo2_DataChanged()
        If cbo_Operation_Mode.SelectedIndex <> 0 Then 'two axes
            cbo_Operation_Mode_1.SelectedIndex = cbo_Operation_Mode_2.SelectedIndex
            DisplayData()
        End If
    End Sub
    ''' <summary>
    ''' Each MouseDown handler from here on acts only on the right button. It passes its control's
    ''' name as the key to frmhelp_txt, so renaming a control means updating the key string too.
    ''' Left clicks pass through unchanged.
    ''' </summary>
    Private Sub Start_Velocity_1_MouseDown(ByVal sender As System.Object, ByVal eventArgs As System.Windows.Forms.MouseEventArgs) Handles Start_Velocity_1.MouseDown
        If DefInstance.IsLoaded = False Then Exit Sub
        If eventArgs.Button = System.Windows.Forms.MouseButtons.Right Then frmhelp_txt("Start_Velocity_1")
    End Sub

    Private Sub Maximum_Velocity_1_MouseDown(ByVal sender As System.Object, ByVal eventArgs As System.Windows.Forms.MouseEventArgs) Handles Maximum_Velocity_1.MouseDown
        If DefInstance.IsLoaded = False Then Exit Sub
        If eventArgs.Button = System.Windows.Forms.MouseButtons.Right Then frmhelp_txt("Maximum_Velocity_1")
    End Sub

    Private Sub Move_Delay_1_MouseDown(ByVal sender As System.Object, ByVal eventArgs As System.Windows.Forms.MouseEventArgs) Handles Move_Delay_1.MouseDown
        If DefInstance.IsLoaded = False Then Exit Sub
        If eventArgs.Button = System.Windows.Forms.MouseButtons.Right Then frmhelp_txt("Move_Delay_1")
    End Sub

    Private Sub T_Acceleration_1_MouseDown(ByVal sender As System.Object, ByVal eventArgs As System.Windows.Forms.MouseEventArgs) Handles T_Acceleration_1.MouseDown
        If DefInstance.IsLoaded = False Then Exit Sub
        If eventArgs.Button = System.Windows.Forms.MouseButtons.Right Then frmhelp_txt("T_Acceleration_1")
    End Sub

    Private Sub T_Deceleration_1_MouseDown(ByVal sender As System.Object, ByVal eventArgs As System.Windows.Forms.MouseEventArgs) Handles T_Deceleration_1.MouseDown
        If DefInstance.IsLoaded = False Then Exit Sub
        If eventArgs.Button = System.Windows.Forms.MouseButtons.Right Then frmhelp_txt("T_Deceleration_1")
    End Sub

    Private Sub S_Acceleration_1_MouseDown(ByVal sender As System.Object, ByVal eventArgs As System.Windows.Forms.MouseEventArgs) Handles S_Acceleration_1.MouseDown
        If DefInstance.IsLoaded = False Then Exit Sub
        If eventArgs.Button = System.Windows.Forms.MouseButtons.Right Then frmhelp_txt("S_Acceleration_1")
    End Sub

    Private Sub S_Deceleration_1_MouseDown(ByVal sender As System.Object, ByVal eventArgs As System.Windows.Forms.MouseEventArgs) Handles S_Deceleration_1.MouseDown
        If DefInstance.IsLoaded = False Then Exit Sub
        If eventArgs.Button = System.Windows.Forms.MouseButtons.Right Then frmhelp_txt("S_Deceleration_1")
    End Sub
    Private Sub Distance1_MouseDown(ByVal sender As System.Object, ByVal eventArgs As System.Windows.Forms.MouseEventArgs) Handles Distance1.MouseDown
        If DefInstance.IsLoaded = False Then Exit Sub
        If eventArgs.Button = System.Windows.Forms.MouseButtons.Right Then frmhelp_txt("Distance1")
    End Sub

    Private Sub Next_Card_1_MouseDown(ByVal sender As System.Object, ByVal eventArgs As System.Windows.Forms.MouseEventArgs) Handles Next_Card_1.MouseDown
        If DefInstance.IsLoaded = False Then Exit Sub
        If eventArgs.Button = System.Windows.Forms.MouseButtons.Right Then frmhelp_txt("Next_Card_1")
    End Sub
    '***************************************************************************
    Private Sub Next_Axis_1_MouseDown(ByVal sender As System.Object, ByVal eventArgs As System.Windows.Forms.MouseEventArgs) Handles Next_Axis_1.MouseDown
        ' Paired mode disables Next_Axis_1, and a disabled control raises no mouse events, so this
        ' help is reachable only in one-axis mode.
        If DefInstance.IsLoaded = False Then Exit Sub
        If eventArgs.Button = System.Windows.Forms.MouseButtons.Right Then frmhelp_txt("Next_Axis_1")
    End Sub
    Private Sub Repeat_Mode_OFF_1_MouseDown(ByVal sender As System.Object, ByVal eventArgs As System.Windows.Forms.MouseEventArgs) Handles Repeat_Mode_OFF_1.MouseDown
        If DefInstance.IsLoaded = False Then Exit Sub
        If eventArgs.Button = System.Windows.Forms.MouseButtons.Right Then frmhelp_txt("Repeat_Mode_OFF_1")
    End Sub

    Private Sub Repeat_Mode_ON_1_MouseDown(ByVal sender As System.Object, ByVal eventArgs As System.Windows.Forms.MouseEventArgs) Handles Repeat_Mode_ON_1.MouseDown
        If DefInstance.IsLoaded = False Then Exit Sub
        If eventArgs.Button = System.Windows.Forms.MouseButtons.Right Then frmhelp_txt("Repeat_Mode_ON_1")
    End Sub

    Private Sub Vel_T_Curve_1_MouseDown(ByVal sender As System.Object, ByVal eventArgs As System.Windows.Forms.MouseEventArgs) Handles Vel_T_Curve_1.MouseDown
        If DefInstance.IsLoaded = False Then Exit Sub
        If eventArgs.Button = System.Windows.Forms.MouseButtons.Right Then frmhelp_txt("Vel_T_Curve_1")
    End Sub

    Private Sub Vel_S_Curve_1_MouseDown(ByVal sender As System.Object, ByVal eventArgs As System.Windows.Forms.MouseEventArgs) Handles Vel_S_Curve_1.MouseDown
        If DefInstance.IsLoaded = False Then Exit Sub
        If eventArgs.Button = System.Windows.Forms.MouseButtons.Right Then frmhelp_txt("Vel_S_Curve_1")
    End Sub

    ''' <summary>
    ''' Panel 2's help handlers follow the same pattern, keyed by names ending in _2.
    ''' </summary>
    Private Sub Start_Velocity_2_MouseDown(ByVal sender As System.Object, ByVal eventArgs As System.Windows.Forms.MouseEventArgs) Handles Start_Velocity_2.MouseDown
        If DefInstance.IsLoaded = False Then Exit Sub
        If eventArgs.Button = System.Windows.Forms.MouseButtons.Right Then frmhelp_txt("Start_Velocity_2")
    End Sub

    Private Sub Maximum_Velocity_2_MouseDown(ByVal sender As System.Object, ByVal eventArgs As System.Windows.Forms.MouseEventArgs) Handles Maximum_Velocity_2.MouseDown
        If DefInstance.IsLoaded = False Then Exit Sub
        If eventArgs.Button = System.Windows.Forms.MouseButtons.Right Then frmhelp_txt("Maximum_Velocity_2")
    End Sub

    ''' <summary>
    ''' Move_Delay_2 is disabled in paired mode, so its help shows only when one axis is selected.
    ''' </summary>
    Private Sub Move_Delay_2_MouseDown(ByVal sender As System.Object, ByVal eventArgs As System.Windows.Forms.MouseEventArgs) Handles Move_Delay_2.MouseDown
        If DefInstance.IsLoaded = False Then Exit Sub
        If eventArgs.Button = System.Windows.Forms.MouseButtons.Right Then frmhelp_txt("Move_Delay_2")
    End Sub

    Private Sub T_Acceleration_2_MouseDown(ByVal sender As System.Object, ByVal eventArgs As System.Windows.Forms.MouseEventArgs) Handles T_Acceleration_2.MouseDown
        If DefInstance.IsLoaded = False Then Exit Sub
        If eventArgs.Button = System.Windows.Forms.MouseButtons.Right Then frmhelp_txt("T_Acceleration_2")
    End Sub

    Private Sub T_Deceleration_2_MouseDown(ByVal sender As System.Object, ByVal eventArgs As System.Windows.Forms.MouseEventArgs) Handles T_Deceleration_2.MouseDown
        If DefInstance.IsLoaded = False Then Exit Sub
        If eventArgs.Button = System.Windows.Forms.MouseButtons.Right Then frmhelp_txt("T_Deceleration_2")
    End Sub

    Private Sub S_Acceleration_2_MouseDown(ByVal sender As System.Object, ByVal eventArgs As System.Windows.Forms.MouseEventArgs) Handles S_Acceleration_2.MouseDown
        If DefInstance.IsLoaded = False Then Exit Sub
        If eventArgs.Button = System.Windows.Forms.MouseButtons.Right Then frmhelp_txt("S_Acceleration_2")
    End Sub

    Private Sub S_Deceleration_2_MouseDown(ByVal sender As System.Object, ByVal eventArgs As System.Windows.Forms.MouseEventArgs) Handles S_Deceleration_2.MouseDown
        If DefInstance.IsLoaded = False Then Exit Sub
        If eventArgs.Button = System.Windows.Forms.MouseButtons.Right Then frmhelp_txt("S_Deceleration_2")
    End Sub

    Private Sub Distance2_MouseDown(ByVal sender As System.Object, ByVal eventArgs As System.Windows.Forms.MouseEventArgs) Handles Distance2.MouseDown
        If DefInstance.IsLoaded = False Then Exit Sub
        If eventArgs.Button = System.Windows.Forms.MouseButtons.Right Then frmhelp_txt("Distance2")
    End Sub

    ''' <summary>
    ''' Next_Card_2 is disabled in paired mode, so this right-click help fires only in one-axis
    ''' mode.
    ''' </summary>
    Private Sub Next_Card_2_MouseDown(ByVal sender As System.Object, ByVal eventArgs As System.Windows.Forms.MouseEventArgs) Handles Next_Card_2.MouseDown
        If DefInstance.IsLoaded = False Then Exit Sub
        If eventArgs.Button = System.Windows.Forms.MouseButtons.Right Then frmhelp_txt("Next_Card_2")
    End Sub

    Private Sub Next_Axis_2_MouseDown(ByVal sender As System.Object, ByVal eventArgs As System.Windows.Forms.MouseEventArgs) Handles Next_Axis_2.MouseDown
        If DefInstance.IsLoaded = False Then Exit Sub
        If eventArgs.Button = System.Windows.Forms.MouseButtons.Right Then frmhelp_txt("Next_Axis_2")
    End Sub

    ''' <summary>
    ''' Repeat_Mode_OFF_2 is not among the controls the mode switch disables, but it sits inside
    ''' GroupBox2 or one of the _Frame5 frames if those contain it, and a disabled container also
    ''' blocks its children's mouse events.
    ''' </summary>
    Private Sub Repeat_Mode_OFF_2_MouseDown(ByVal sender As System.Object, ByVal eventArgs As System.Windows.Forms.MouseEventArgs) Handles Repeat_Mode_OFF_2.MouseDown
        If DefInstance.IsLoaded = False Then Exit Sub
        If eventArgs.Button = System.Windows.Forms.MouseButtons.Right Then frmhelp_txt("Repeat_Mode_OFF_2")
    End Sub

End Class
