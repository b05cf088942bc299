' Holds the save, close and edit logic of a two-panel form that drives two axes at once. Each
' panel edits the per-axis parameter arrays at the slot named by intChoiceAxisNo1 or
' intChoiceAxisNo2, and Save_Config64 writes those arrays to two binary files under WinDir. Edit
' handlers act only while DefInstance.IsLoaded is True and para_flag is not 1, so callers set
' para_flag to 1 around DisplayData; the control updates it makes then do not write back into the
' arrays. The operation-mode combo can tie panel 2 to the axis after panel 1 and lock panel 2's
' controls.
Option Strict Off
Option Explicit On

Imports DBGRAPHLib
Partial Friend Class twoaxisoperate64
	Inherits System.Windows.Forms.Form
	''' <summary>
	''' Writes every parameter array in a fixed order, element by element, with no headers or
	''' counts, so the position of a value in the file is fixed only by this order. A reader must
	''' use the same order and element types. Changing, inserting or removing a block moves every
	''' value after it.
	''' </summary>
	Public Sub Save_Config64()
        DesFile = WinDir & "\8164.ini"

        ' File number 3 is also closed by the Catch in Save_Config_Click, so it must stay in step
        ' with that handler.
        FileOpen(3, DesFile, OpenMode.Binary)

        ' Position 1 is the first byte in VB file I/O, so writing starts at the beginning of the
        ' file.
        Seek(3, 1)

        ' The first file holds 29 blocks of 48 entries each, one entry per axis slot 0 to 47, all
        ' indexed by the same axis number.
        For n As Integer = 0 To 47
            FilePut(3, hEvent(n))
        Next

        For n As Integer = 0 To 47
            FilePut(3, Int_count(n))
        Next

        For n As Integer = 0 To 47
            FilePut(3, Event_int_factor(n))
        Next

        For n As Integer = 0 To 47
            FilePut(3, Error_int_factor(n))
        Next

        For n As Integer = 0 To 47
            FilePut(3, alm_logic(n))
        Next

        For n As Integer = 0 To 47
            FilePut(3, alm_mode(n))
        Next

        For n As Integer = 0 To 47
            FilePut(3, inp_logic(n))
        Next

        For n As Integer = 0 To 47
            FilePut(3, inp_enable(n))
        Next

        For n As Integer = 0 To 47
            FilePut(3, SVON_logic(n))
        Next

        For n As Integer = 0 To 47
            FilePut(3, el_mode(n))
        Next

        For n As Integer = 0 To 47
            FilePut(3, org_logic(n))
        Next

        For n As Integer = 0 To 47
            FilePut(3, ez_logic(n))
        Next

        For n As Integer = 0 To 47
            FilePut(3, ez_count(n))
        Next

        ' home_move_mode is written here and again in the second file at the end of its per-axis
        ' blocks, so it appears in both files.
        For n As Integer = 0 To 47
            FilePut(3, home_move_mode(n))
        Next

        For n As Integer = 0 To 47
            FilePut(3, ERC_output(n))
        Next

        For n As Integer = 0 To 47
            FilePut(3, ltc_logic(n))
        Next

        For n As Integer = 0 To 47
            FilePut(3, erc_logic(n))
        Next

        For n As Integer = 0 To 47
            FilePut(3, ERC_time(n))
        Next
        For n As Integer = 0 To 47
            FilePut(3, sd_logic(n))
        Next

        For n As Integer = 0 To 47
            FilePut(3, sd_enable(n))
        Next

        For n As Integer = 0 To 47
            FilePut(3, sd_mode(n))
        Next

        For n As Integer = 0 To 47
            FilePut(3, sd_latch(n))
        Next

        For n As Integer = 0 To 47
            FilePut(3, Pulse_output_mode(n))
        Next

        For n As Integer = 0 To 47
            FilePut(3, Pulse_input_source(n))
        Next

        For n As Integer = 0 To 47
            FilePut(3, Pulse_input_mode(n))
        Next

        For n As Integer = 0 To 47
            FilePut(3, Pulse_input_logic(n))
        Next

        For n As Integer = 0 To 47
            FilePut(3, move_ratio(n))
        Next

        For n As Integer = 0 To 47
            FilePut(3, INT_enable(n))
        Next

        For n As Integer = 0 To 47
            FilePut(3, int_factor(n))
        Next

        FileClose(3)

        ' The second file holds the motion settings: 18 per-axis blocks of 48 entries, then the
        ' two-axis linear and circular blocks.
        DesFile = WinDir & "\8164MC.ini"

        ' File number 1 is the other handle closed by the Catch in Save_Config_Click.
        FileOpen(1, DesFile, OpenMode.Binary)

        Seek(1, 1)

        For n As Integer = 0 To 47
            FilePut(1, Speed_range(n))
        Next

        For n As Integer = 0 To 47
            FilePut(1, Fix_speed_flag(n))
        Next

        For n As Integer = 0 To 47
            FilePut(1, Single_axis_move_profile(n))
        Next

        For n As Integer = 0 To 47
            FilePut(1, Single_axis_move_mode(n))
        Next

        For n As Integer = 0 To 47
            FilePut(1, Single_axis_move_repeat_mode(n))
        Next

        ' Like the other position blocks, this array is written here and, for rel, set by the
        ' Distance handlers.
        For n As Integer = 0 To 47
            FilePut(1, Single_axis_move_position_abs1(n))
        Next

        For n As Integer = 0 To 47
            FilePut(1, Single_axis_move_position_abs2(n))
        Next

        For n As Integer = 0 To 47
            FilePut(1, Single_axis_move_position_rel(n))
        Next

        For n As Integer = 0 To 47
            FilePut(1, Single_axis_move_speed_min(n))
        Next

        For n As Integer = 0 To 47
            FilePut(1, Single_axis_move_speed_max(n))
        Next

        For n As Integer = 0 To 47
            FilePut(1, Single_axis_move_time_acc(n))
        Next

        For n As Integer = 0 To 47
            FilePut(1, Single_axis_move_time_dec(n))
        Next

        For n As Integer = 0 To 47
            FilePut(1, Single_axis_move_s_vsacc(n))
        Next

        For n As Integer = 0 To 47
            FilePut(1, Single_axis_move_s_vsdec(n))
        Next

        ' Values here were stored multiplied by 1000 by the Move_Delay handlers, so the file holds
        ' the scaled number.
        For n As Integer = 0 To 47
            FilePut(1, Single_axis_move_delay(n))
        Next

        For n As Integer = 0 To 47
            FilePut(1, Manual_Pulser_move_input_mode(n))
        Next

        For n As Integer = 0 To 47
            FilePut(1, Manual_Pulser_move_input_inverse(n))
        Next

        For n As Integer = 0 To 47
            FilePut(1, home_move_mode(n))
        Next

        ' The two-axis blocks use 12 entries each (0 to 11), not 48. There are 11 linear blocks
        ' followed by 14 circular blocks.
        For n As Integer = 0 To 11
            FilePut(1, Two_axis_linear_axis_select(n))
        Next

        For n As Integer = 0 To 11
            FilePut(1, Two_axis_linear_move_profile(n))
        Next

        For n As Integer = 0 To 11
            FilePut(1, Two_axis_linear_move_mode(n))
        Next

        For n As Integer = 0 To 11
            FilePut(1, Two_axis_linear_move_position1(n))
        Next

        For n As Integer = 0 To 11
            FilePut(1, Two_axis_linear_move_position2(n))
        Next

        For n As Integer = 0 To 11
            FilePut(1, Two_axis_linear_move_speed_min(n))
        Next

        For n As Integer = 0 To 11
            FilePut(1, Two_axis_linear_move_speed_max(n))
        Next

        For n As Integer = 0 To 11
            FilePut(1, Two_axis_linear_move_time_acc(n))
        Next

        For n As Integer = 0 To 11
            FilePut(1, Two_axis_linear_move_time_dec(n))
        Next

        For n As Integer = 0 To 11
            FilePut(1, Two_axis_linear_move_s_vsacc(n))
        Next

        For n As Integer = 0 To 11
            FilePut(1, Two_axis_linear_move_s_vsdec(n))
        Next

        ' Circular blocks add direction, end position and center position for each of the two
        ' axes, on top of the fields the linear blocks have.
        For n As Integer = 0 To 11
            FilePut(1, Two_axis_circular_axis_select(n))
        Next

        For n As Integer = 0 To 11
            FilePut(1, Two_axis_circular_move_profile(n))
        Next

        For n As Integer = 0 To 11
            FilePut(1, Two_axis_circular_move_mode(n))
        Next

        For n As Integer = 0 To 11
            FilePut(1, Two_axis_circular_move_direction(n))
        Next

        For n As Integer = 0 To 11
            FilePut(1, Two_axis_circular_move_end_pos1(n))
        Next

        For n As Integer = 0 To 11
            FilePut(1, Two_axis_circular_move_end_pos2(n))
        Next

        For n As Integer = 0 To 11
            FilePut(1, Two_axis_circular_move_center_pos1(n))
        Next

        For n As Integer = 0 To 11
            FilePut(1, Two_axis_circular_move_center_pos2(n))
        Next

        For n As Integer = 0 To 11
            FilePut(1, Two_axis_circular_move_speed_min(n))
        Next

        For n As Integer = 0 To 11
            FilePut(1, Two_axis_circular_move_speed_max(n))
        Next

        For n As Integer = 0 To 11
            FilePut(1, Two_axis_circular_move_time_acc(n))
        Next

        For n As Integer = 0 To 11
            FilePut(1, Two_axis_circular_move_time_dec(n))
        Next

        For n As Integer = 0 To 11
            FilePut(1, Two_axis_circular_move_s_vsacc(n))
        Next

        For n As Integer = 0 To 11
            FilePut(1, Two_axis_circular_move_s_vsdec(n))
        Next

        ' The file is closed only after the last block; an exception before this point leaves
        ' handle 1 to the caller's Catch.
        FileClose(1)


    End Sub
    Private Sub Save_Config_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Save_Config.Click
        ' bolInRWData is set only for the duration of the save.
        bolInRWData = True
        ' Both files are written inside one call, so a failure in the second file leaves the first
        ' already rewritten.
        Try
            Save_Config64()


            ' The message names both files because Save_Config64 writes both in one call.
            MsgBox("Save to " & WinDir & "\8164.ini & 8164MC.ini")
        Catch ex As Exception
            ' Closes both handles because the exception may come from either file's section of
            ' Save_Config64.
            FileClose(3, 1)
            MsgBox("Save failed: " & ex.Message)
        Finally
            ' Runs on success and on failure, so the flag never stays set after the click.
            bolInRWData = False
        End Try

    End Sub
    Private Sub Close_Renamed_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Close_Renamed.Click

        ' The edit handlers act only while IsLoaded is True. Clearing it before Close keeps
        ' events raised during teardown from writing into the axis arrays.
        boltwoaxisoperate64a = False
        ' Cleared on the shared default instance, which is the flag that every handler below
        ' checks.
        DefInstance.IsLoaded = False

        Me.Close()


    End Sub
    Private Sub Distance1_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Distance1.TextChanged

        ' Handlers in this form return unless IsLoaded is True.
        If Not DefInstance.IsLoaded Then
            Return
        End If

        ' A failing CDbl on text such as "abc" jumps to the message box and leaves the array entry
        ' unchanged.
        On Error GoTo errors
        ' para_flag is 1 while code fills the boxes through DisplayData; returning here keeps that
        ' fill from being parsed and stored back.
        If para_flag = 1 Then Return
        ' Panel 1 writes to the slot for intChoiceAxisNo1; Distance2 does the same for
        ' intChoiceAxisNo2.
        Single_axis_move_position_rel(intChoiceAxisNo1) = (CDbl(Distance1.Text))
        ' Exit Sub is needed so a successful parse does not fall through into the error label.
        Exit Sub
errors:
        MsgBox("Float Number required ")

    End Sub
    Private Sub Distance2_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Distance2.TextChanged

        If Not DefInstance.IsLoaded Then
            Return
        End If

        On Error GoTo errors
        If para_flag = 1 Then Return
        Single_axis_move_position_rel(intChoiceAxisNo2) = (CDbl(Distance2.Text))
        Exit Sub
errors:
        MsgBox("Float Number required ")

    End Sub
    Private Sub DChartMaxMin(ByVal DChartMax As Double)

        ' Plots are cleared before the axis range changes, so old traces are not redrawn against
        ' the new scale.
        DChart1.ClearPlots()

        ' Reads the flag from the Operate64a form for the shared intChoiceAxisNo, not for either
        ' panel's axis. Both branches set the same range.
        If Operate64a.Fix_speed_flag(intChoiceAxisNo) = 0 Then

            ' The range is symmetric around zero. For example, DChartMax of -200 gives a Y range
            ' of -200 to 200.
            DChart1.YAxis.Maximum = Math.Abs(DChartMax)
            DChart1.YAxis.Minimum = -1 * Math.Abs(DChartMax)
        Else
            DChart1.YAxis.Maximum = Math.Abs(DChartMax)
            DChart1.YAxis.Minimum = -1 * Math.Abs(DChartMax)
        End If
    End Sub

    ''' <summary>
    ''' Returns a shallow copy: a new array of the same type and length, with reference-type
    ''' elements still shared with src.
    ''' </summary>
    Public Shared Function CopyArray(ByVal src As System.Array) As System.Array
        ' A Nothing source returns Nothing instead of raising, so callers must handle that result.
        If src Is Nothing Then Return Nothing
        Return CType(src.Clone(), System.Array)
    End Function

    Private Sub btnClearPlots_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnClearPlots.Click
        DChart1.ClearPlots()

    End Sub
    Private Sub S_Acceleration_1_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles S_Acceleration_1.TextChanged

        If Not DefInstance.IsLoaded Then
            Return
        End If

        On Error GoTo errors
        If para_flag = 1 Then Return
        ' Both S-curve fields of a panel are enabled only while the S-curve profile is selected,
        ' so these values are normally typed with profile 1 active.
        Single_axis_move_s_vsacc(intChoiceAxisNo1) = CDbl(S_Acceleration_1.Text)
        Exit Sub
errors:
        MsgBox("Float Number required ")

    End Sub
    Private Sub S_Deceleration_1_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles S_Deceleration_1.TextChanged

        If Not DefInstance.IsLoaded Then
            Return
        End If

        On Error GoTo errors
        If para_flag = 1 Then Return
        Single_axis_move_s_vsdec(intChoiceAxisNo1) = CDbl(S_Deceleration_1.Text)
        Exit Sub
errors:
        MsgBox("Float Number required ")

    End Sub
    Private Sub S_Acceleration_2_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles S_Acceleration_2.TextChanged

        If Not DefInstance.IsLoaded Then
            Return
        End If

        On Error GoTo errors
        If para_flag = 1 Then Return
        Single_axis_move_s_vsacc(intChoiceAxisNo2) = CDbl(S_Acceleration_2.Text)
        Exit Sub
errors:
        MsgBox("Float Number required ")

    End Sub
    Private Sub S_Deceleration_2_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles S_Deceleration_2.TextChanged

        If Not DefInstance.IsLoaded Then
            Return
        End If

        On Error GoTo errors
        If para_flag = 1 Then Return
        Single_axis_move_s_vsdec(intChoiceAxisNo2) = CDbl(S_Deceleration_2.Text)
        Exit Sub
errors:
        MsgBox("Float Number required ")

    End Sub
    Private Sub Move_Delay_1_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Move_Delay_1.TextChanged

        If Not DefInstance.IsLoaded Then
            Return
        End If

        On Error GoTo errors
        If para_flag = 1 Then Return
        ' The typed value is scaled by 1000 before storing, so "0.5" is stored as 500 and "2" as
        ' 2000.
        Single_axis_move_delay(intChoiceAxisNo1) = CDbl(Move_Delay_1.Text) * 1000
        Exit Sub
errors:
        MsgBox("Float Number required ")

    End Sub
    Private Sub Move_Delay_2_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Move_Delay_2.TextChanged

        If Not DefInstance.IsLoaded Then
            Return
        End If

        On Error GoTo errors
        If para_flag = 1 Then Return
        ' Same scaling as panel 1, applied to the slot of panel 2's axis.
        Single_axis_move_delay(intChoiceAxisNo2) = CDbl(Move_Delay_2.Text) * 1000
        Exit Sub
errors:
        MsgBox("Float Number required ")

    End Sub
    Private Sub Vel_T_Curve_1_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Vel_T_Curve_1.CheckedChanged

        If Not DefInstance.IsLoaded Then
            Return
        End If

        ' CheckedChanged also fires on the button being unchecked; this test acts only on the one
        ' that became checked. Sender is late-bound, which Option Strict Off allows.
        If CBool(sender.Checked) Then
            ' Profile 0 is the T-curve. Setting it makes the test below take the branch that
            ' disables the S-curve fields.
            Single_axis_move_profile(intChoiceAxisNo1) = 0
            If Single_axis_move_profile(intChoiceAxisNo1) = 0 Then
                S_Deceleration_1.Enabled = False
                S_Acceleration_1.Enabled = False
            Else
                S_Deceleration_1.Enabled = True
                S_Acceleration_1.Enabled = True
            End If
        End If

    End Sub
    Private Sub Vel_T_Curve_2_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Vel_T_Curve_2.CheckedChanged

        If Not DefInstance.IsLoaded Then
            Return
        End If

        ' Panel 2 uses the same rule as panel 1 for its own axis slot.
        If CBool(sender.Checked) Then
            Single_axis_move_profile(intChoiceAxisNo2) = 0
            If Single_axis_move_profile(intChoiceAxisNo2) = 0 Then
                S_Acceleration_2.Enabled = False
                S_Deceleration_2.Enabled = False
            Else
                S_Acceleration_2.Enabled = True
                S_Deceleration_2.Enabled = True
            End If
        End If


    End Sub
    Private Sub Vel_S_Curve_1_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Vel_S_Curve_1.CheckedChanged

        If Not DefInstance.IsLoaded Then
            Return
        End If

        If CBool(sender.Checked) Then
            ' Profile 1 is the S-curve, which enables the S acceleration and deceleration fields
            ' of panel 1.
            Single_axis_move_profile(intChoiceAxisNo1) = 1
            If Single_axis_move_profile(intChoiceAxisNo1) = 0 Then
                S_Deceleration_1.Enabled = False
                S_Acceleration_1.Enabled = False
            Else
                S_Deceleration_1.Enabled = True
                S_Acceleration_1.Enabled = True
            End If
        End If


    End Sub
    Private Sub Vel_S_Curve_2_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Vel_S_Curve_2.CheckedChanged

        If Not DefInstance.IsLoaded Then
            Return
        End If

        If CBool(sender.Checked) Then
            ' Same as panel 1, for intChoiceAxisNo2.
            Single_axis_move_profile(intChoiceAxisNo2) = 1
            If Single_axis_move_profile(intChoiceAxisNo2) = 0 Then
                S_Acceleration_2.Enabled = False
                S_Deceleration_2.Enabled = False
            Else
                S_Acceleration_2.Enabled = True
                S_Deceleration_2.Enabled = True
            End If
        End If


    End Sub
    Private Sub cbo_Operation_Mode_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cbo_Operation_Mode.SelectedIndexChanged

        'Determine operation mode
        If cbo_Operation_Mode.SelectedIndex <> 0 Then
            intChoiceCardNo1 = MAX_CARDS_PCI_8164 - 1
            intChoiceAxisNo1 = (MAX_CARDS_PCI_8164 - 1) * 4
            intChoiceCardNo2 = MAX_CARDS_PCI_8164 - 1
            intChoiceAxisNo2 = (MAX_CARDS_PCI_8164 - 1) * 4 + 1

            ' In coupled mode, panel 2 and the buttons that choose an axis independently are
            ' disabled, so the user cannot pull the two axes apart.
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

            ' Next_Axis_1 is disabled because it changes only panel 1's axis and would break the
            ' axis-plus-one pairing.
            Next_Axis_1.Enabled = False
            Next_Card_2.Enabled = False
            Next_Axis_2.Enabled = False

        Else
            ' Index 0 gives each panel free choice of card and axis again. The card and axis
            ' numbers set by coupled mode are kept until the user changes them.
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

        ' para_flag brackets DisplayData so the edit handlers ignore the text it loads into the
        ' controls.
        para_flag = 1
        DisplayData()
        para_flag = 0


    End Sub
    Private Sub Next_Card_1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Next_Card_1.Click

        If Not DefInstance.IsLoaded Then
            Return
        End If

        para_flag = 1

        ' NextChoiceCardNo works on the shared intChoiceCardNo/intChoiceAxisNo pair, so panel 1's
        ' selection is loaded into it first and read back afterward.
        intChoiceCardNo = intChoiceCardNo1
        intChoiceAxisNo = intChoiceAxisNo1


        NextChoiceCardNo(CARDS_PCI_8164_Status)
        'If the axis is equal to the axis in the Second control filter it out
        If (intChoiceCardNo2 = intChoiceCardNo And intChoiceAxisNo2 = intChoiceAxisNo) Then
            NextChoiceCardNo(CARDS_PCI_8164_Status)
        End If
        intChoiceCardNo1 = intChoiceCardNo
        intChoiceAxisNo1 = intChoiceAxisNo

        ' In coupled mode panel 2 follows to the next axis on the same card. For example, panel 1
        ' on axis 4 puts panel 2 on axis 5.
        If cbo_Operation_Mode.SelectedIndex <> 0 Then
            intChoiceCardNo2 = intChoiceCardNo

            intChoiceAxisNo2 = intChoiceAxisNo + 1
        End If

        ' Runs while para_flag is still 1, so reloading the controls stores nothing.
        DisplayData()
        para_flag = 0


    End Sub
    Private Sub Next_Axis_1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Next_Axis_1.Click

        If Not DefInstance.IsLoaded Then
            Return
        End If

        para_flag = 1

        intChoiceCardNo = intChoiceCardNo1
        intChoiceAxisNo = intChoiceAxisNo1

        ' Uses the same shared pair as Next_Card_1 and the same skip over panel 2's axis. Panel 2
        ' is not moved here, since this button is disabled in coupled mode.
        NextCoiceAxisNo(CARDS_PCI_8164_Status)

        'If the axis is equal to the axis in the Second control filter it out
        If (intChoiceCardNo2 = intChoiceCardNo And intChoiceAxisNo2 = intChoiceAxisNo) Then
            NextCoiceAxisNo(CARDS_PCI_8164_Status)
        End If

        intChoiceCardNo1 = intChoiceCardNo
        intChoiceAxisNo1 = intChoiceAxisNo
      
        DisplayData()
        para_flag = 0


    End Sub
    ''' <summary>
    ''' Not attached to any event through Handles. In coupled mode it copies panel 1's mode
    ''' selection to panel 2 and refreshes the display.
    ''' </summary>
    Private Sub ChoiceAxisNo1_DataChanged()

        If cbo_Operation_Mode.SelectedIndex <> 0 Then
            ' Setting SelectedIndex raises panel 2's SelectedIndexChanged, if one is attached,
            ' before DisplayData runs. para_flag is not set around either step.
            cbo_Operation_Mode_2.SelectedIndex = cbo_Operation_Mode_1.SelectedIndex
            DisplayData()

        End If

    End Sub
    Private Sub ChoiceAxisNo2_DataChanged()


        ' Mirror of ChoiceAxisNo1_DataChanged: panel 2's mode selection is copied to panel 1.
        If cbo_Operation_Mode.SelectedIndex <> 0 Then
            cbo_Operation_Mode_1.SelectedIndex = cbo_Operation_Mode_2.SelectedIndex
            DisplayData()

        End If

    End Sub
    Private Sub Start_Velocity_1_MouseDown(ByVal sender As System.Object, ByVal eventArgs As System.Windows.Forms.MouseEventArgs) Handles Start_Velocity_1.MouseDown

        If Not DefInstance.IsLoaded Then
            Return
        End If

        ' Only a right-click opens help. The key passed is the control's name as a string, so
        ' renaming the control also needs this string changed.
        If eventArgs.Button = System.Windows.Forms.MouseButtons.Right Then
            frmhelp_txt("Start_Velocity_1")
        End If
    End Sub
    Private Sub Maximum_Velocity_1_MouseDown(ByVal sender As System.Object, ByVal eventArgs As System.Windows.Forms.MouseEventArgs) Handles Maximum_Velocity_1.MouseDown

        If Not DefInstance.IsLoaded Then
            Return
        End If

        ' Same right-click help rule, keyed by this control's name.
        If eventArgs.Button = System.Windows.Forms.MouseButtons.Right Then
            frmhelp_txt("Maximum_Velocity_1")
        End If
    End Sub
    Private Sub Move_Delay_1_MouseDown(ByVal sender As System.Object, ByVal eventArgs As System.Windows.Forms.MouseEventArgs) Handles Move_Delay_1.MouseDown

        If Not DefInstance.IsLoaded Then
            Return
        End If

        ' Right-click help for panel 1's delay field. The handler runs alongside Move_Delay_1's
        ' TextChanged handler and does not change the stored delay.
        If eventArgs.Button = System.Windows.Forms.MouseButtons.Right Then
            frmhelp_txt("Move_Delay_1")
        End If
    End Sub
    Private Sub T_Acceleration_1_MouseDown(ByVal sender As System.Object, ByVal eventArgs As System.Windows.Forms.MouseEventArgs) Handles T_Acceleration_1.MouseDown

        If Not DefInstance.IsLoaded Then
            Return
        End If

        ' Right-click help for panel 1's T-curve acceleration field, under the same IsLoaded guard
        ' as the other handlers.
        If eventArgs.Button = System.Windows.Forms.MouseButtons.Right Then
            frmhelp_txt("T_Acceleration_1")
        End If
    End Sub

End Class
