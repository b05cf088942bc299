Option Strict Off
Option Explicit On
Partial Friend Class Config64
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' DisplayData sets this to 1 only while it copies int_factor bits into the grp_chk_int_factor
    ''' boxes. It resets it to 0 straight afterward, so at any other time it reads 0.
    ''' </summary>
    Dim check1_flag As Integer
    ''' <summary>
    ''' Each per-axis array here is declared with upper bound 48, giving 49 slots (0 to 48) indexed
    ''' by intChoiceAxisNo. Save_Config64 writes only slots 0 to 47, so slot 48 is never stored.
    ''' hEvent through int_factor go to 8164.ini in exactly this declared order.
    ''' </summary>
    Dim hEvent(48) As Integer
    Dim Int_count(48) As Integer
    Dim Event_int_factor(48) As Integer
    Dim Error_int_factor(48) As Integer
    Dim alm_logic(48) As Integer
    Dim alm_mode(48) As Integer
    Dim inp_logic(48) As Integer
    Dim inp_enable(48) As Integer
    Dim SVON_logic(48) As Integer
    Dim el_mode(48) As Integer
    Dim org_logic(48) As Integer
    Dim ez_logic(48) As Integer
    Dim ez_count(48) As Integer
    ''' <summary>
    ''' home_move_mode is the only array that Save_Config64 writes to both files: as the fourteenth
    ''' block of 8164.ini and as the last per-axis block of 8164MC.ini.
    ''' </summary>
    Dim home_move_mode(48) As Integer
    Dim ERC_output(48) As Integer
    Dim ltc_logic(48) As Integer
    Dim erc_logic(48) As Integer
    Dim ERC_time(48) As Integer
    Dim sd_logic(48) As Integer
    Dim sd_enable(48) As Integer
    Dim sd_mode(48) As Integer
    Dim sd_latch(48) As Integer
    Dim Pulse_output_mode(48) As Integer
    Dim Pulse_input_source(48) As Integer
    Dim Pulse_input_mode(48) As Integer
    Dim Pulse_input_logic(48) As Integer
    ''' <summary>
    ''' move_ratio is the only Double among the 8164.ini arrays, so its block takes 8 bytes per slot
    ''' instead of 4.
    ''' </summary>
    Dim move_ratio(48) As Double
    Dim INT_enable(48) As Integer
    Dim int_factor(48) As Integer
    ''' <summary>
    ''' Speed_range through Manual_Pulser_move_input_inverse are saved to 8164MC.ini in this
    ''' declared order. A copy of home_move_mode follows them, then the two-axis arrays.
    ''' </summary>
    Dim Speed_range(48) As Double
    Dim Fix_speed_flag(48) As Integer
    Dim Single_axis_move_profile(48) As Integer
    Dim Single_axis_move_mode(48) As Integer
    Dim Single_axis_move_repeat_mode(48) As Integer
    Dim Single_axis_move_position_abs1(48) As Double
    Dim Single_axis_move_position_abs2(48) As Double
    Dim Single_axis_move_position_rel(48) As Double
    Dim Single_axis_move_speed_min(48) As Double
    Dim Single_axis_move_speed_max(48) As Double
    Dim Single_axis_move_time_acc(48) As Double
    Dim Single_axis_move_time_dec(48) As Double
    Dim Single_axis_move_s_vsacc(48) As Double
    Dim Single_axis_move_s_vsdec(48) As Double
    Dim Single_axis_move_delay(48) As Double
    Dim Manual_Pulser_move_input_mode(48) As Integer
    Dim Manual_Pulser_move_input_inverse(48) As Integer
    ''' <summary>
    ''' The two-axis arrays are declared with upper bound 12, giving 13 slots, but only slots 0 to
    ''' 11 are saved. In this class, nothing but Save_Config64 touches them.
    ''' </summary>
    Dim Two_axis_linear_axis_select(12) As Integer
    Dim Two_axis_linear_move_profile(12) As Integer
    Dim Two_axis_linear_move_mode(12) As Integer
    Dim Two_axis_linear_move_position1(12) As Double
    Dim Two_axis_linear_move_position2(12) As Double
    Dim Two_axis_linear_move_speed_min(12) As Double
    Dim Two_axis_linear_move_speed_max(12) As Double
    Dim Two_axis_linear_move_time_acc(12) As Double
    Dim Two_axis_linear_move_time_dec(12) As Double
    Dim Two_axis_linear_move_s_vsacc(12) As Double
    Dim Two_axis_linear_move_s_vsdec(12) As Double
    Dim Two_axis_circular_axis_select(12) As Integer
    Dim Two_axis_circular_move_profile(12) As Integer
    Dim Two_axis_circular_move_mode(12) As Integer
    Dim Two_axis_circular_move_direction(12) As Integer
    Dim Two_axis_circular_move_end_pos1(12) As Double
    Dim Two_axis_circular_move_end_pos2(12) As Double
    Dim Two_axis_circular_move_center_pos1(12) As Double
    Dim Two_axis_circular_move_center_pos2(12) As Double
    Dim Two_axis_circular_move_speed_min(12) As Double
    Dim Two_axis_circular_move_speed_max(12) As Double
    Dim Two_axis_circular_move_time_acc(12) As Double
    Dim Two_axis_circular_move_time_dec(12) As Double
    Dim Two_axis_circular_move_s_vsacc(12) As Double
    Dim Two_axis_circular_move_s_vsdec(12) As Double

    ''' <summary>
    ''' Order matters: Load_Config64 has to fill the arrays before DisplayData copies them into the
    ''' controls. IsLoaded is set only afterward.
    ''' </summary>
    Private Sub Config64_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Load_Config64()
        DisplayData()
        ' Until this flag is set, every CheckedChanged and TextChanged handler exits at its guard.
        ' So the controls DisplayData just filled send nothing to the card on first display.
        DefInstance.IsLoaded = True
    End Sub

    ''' <summary>
    ''' Writes every setting array to two binary files under WinDir with FilePut. FilePut stores
    ''' each value raw, with no names, separators or counts: 4 bytes per Integer and 8 per Double.
    ''' Values are therefore identified only by position. Any reader must use this same block order,
    ''' these element counts and these types, and adding, removing or reordering a loop shifts every
    ''' later value. Changes made through the handlers live only in the arrays and on the card until
    ''' this runs.
    ''' </summary>
    Public Sub Save_Config64()
        Dim i As Integer

        ' 8164.ini receives 28 Integer blocks and one Double block, each of 48 values. That is 28
        ' × 192 + 384 = 5760 bytes.
        DesFile = WinDir & "\8164.ini"
        ' FileOpen raises an error if file number 3 is already open. Binary mode opens the file or
        ' creates it without truncating.
        FileOpen(3, DesFile, OpenMode.Binary)
        ' Binary file positions are 1-based, so seeking to 1 starts writing at the first byte and
        ' replaces the previous contents in place.
        Seek(3, 1)
        ' The hEvent block fills bytes 1 to 192. Each later Integer block starts 192 bytes after
        ' the one before.
        For i = 0 To 47
            FilePut(3, hEvent(i))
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

        ' As the fourteenth block, home_move_mode starts at byte 13 × 192 + 1 = 2497.
        For i = 0 To 47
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

        ' The 26 Integer blocks before it occupy 26 × 192 = 4992 bytes, so move_ratio fills bytes
        ' 4993 to 5376. INT_enable and int_factor then start at 5377 and 5569.
        For i = 0 To 47
            FilePut(3, move_ratio(i))
        Next

        For i = 0 To 47
            FilePut(3, INT_enable(i))
        Next

        For i = 0 To 47
            FilePut(3, int_factor(i))
        Next

        ' Closing here flushes the data and frees file number 3 before the second file is opened
        ' under number 1.
        FileClose(3)

        ' 8164MC.ini is laid out as follows. One Double block (384 bytes), four Integer blocks
        ' (768), ten Double blocks (3840), three Integer blocks (576). Then 12-value blocks: three
        ' Integer (144), eight Double (768), four Integer (192) and ten Double (960). That totals
        ' 7632 bytes.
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

        ' After Speed_range and the four Integer blocks, 384 + 768 = 1152 bytes are used, so this
        ' first position block starts at byte 1153.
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
            ' The ten Double blocks end at byte 4992, so the two Manual_Pulser blocks occupy bytes
            ' 4993 to 5376.
            FilePut(1, Manual_Pulser_move_input_mode(i))
        Next

        For i = 0 To 47
            FilePut(1, Manual_Pulser_move_input_inverse(i))
        Next

        ' This is the same 48 home_move_mode values already written to 8164.ini, placed here as
        ' the last per-axis block at byte 5377.
        For i = 0 To 47
            FilePut(1, home_move_mode(i))
        Next

        ' From here on, each block holds 12 entries, indices 0 to 11. The linear blocks come
        ' first, 912 bytes starting at byte 5569.
        For i = 0 To 11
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

        ' The circular blocks begin after the linear ones, at byte 5568 + 912 + 1 = 6481, and run
        ' to the end of the file at byte 7632.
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
    ''' Copies the stored settings of the axis in intChoiceAxisNo into the radio buttons, checkboxes
    ''' and text box, then relabels the card and axis. Two-way settings use a pair of radios. Under
    ''' Option Strict Off the Integer converts to Boolean, so 0 checks the _0 button and any nonzero
    ''' value, not just 1, checks the _1 button. Multi-way settings check only the button whose
    ''' number equals the stored value.
    ''' </summary>
    Private Sub DisplayData()
        ' After load (via Next_Card or Next_Axis), each button whose Checked state actually
        ' changes raises its handler. The newly checked button writes the same value back and
        ' resends it to the card for the new axis. The button being unchecked sends nothing.
        grp_alm_logic_1.Checked = alm_logic(intChoiceAxisNo)
        grp_alm_logic_0.Checked = Not CBool(alm_logic(intChoiceAxisNo))
        grp_alm_mode_1.Checked = alm_mode(intChoiceAxisNo)
        grp_alm_mode_0.Checked = Not CBool(alm_mode(intChoiceAxisNo))
        grp_inp_logic_1.Checked = inp_logic(intChoiceAxisNo)
        grp_inp_logic_0.Checked = Not CBool(inp_logic(intChoiceAxisNo))
        grp_inp_enable_1.Checked = inp_enable(intChoiceAxisNo)
        grp_inp_enable_0.Checked = Not CBool(inp_enable(intChoiceAxisNo))
        grp_erc_logic_1.Checked = erc_logic(intChoiceAxisNo)
        grp_erc_logic_0.Checked = Not CBool(erc_logic(intChoiceAxisNo))
        grp_el_mode_1.Checked = el_mode(intChoiceAxisNo)
        grp_el_mode_0.Checked = Not CBool(el_mode(intChoiceAxisNo))
        grp_org_logic_1.Checked = org_logic(intChoiceAxisNo)
        grp_org_logic_0.Checked = Not CBool(org_logic(intChoiceAxisNo))
        grp_EZ_logic_1.Checked = ez_logic(intChoiceAxisNo)
        grp_EZ_logic_0.Checked = Not CBool(ez_logic(intChoiceAxisNo))
        grp_sd_logic_1.Checked = sd_logic(intChoiceAxisNo)
        grp_sd_logic_0.Checked = Not CBool(sd_logic(intChoiceAxisNo))
        grp_sd_enable_1.Checked = sd_enable(intChoiceAxisNo)
        grp_sd_enable_0.Checked = Not CBool(sd_enable(intChoiceAxisNo))
        grp_sd_mode_1.Checked = sd_mode(intChoiceAxisNo)
        grp_sd_mode_0.Checked = Not CBool(sd_mode(intChoiceAxisNo))
        grp_sd_latch_1.Checked = sd_latch(intChoiceAxisNo)
        grp_sd_latch_0.Checked = Not CBool(sd_latch(intChoiceAxisNo))
        grp_ltc_logic_1.Checked = ltc_logic(intChoiceAxisNo)
        grp_ltc_logic_0.Checked = Not CBool(ltc_logic(intChoiceAxisNo))
        grp_Pulse_input_source_1.Checked = Pulse_input_source(intChoiceAxisNo)
        grp_Pulse_input_source_0.Checked = Not CBool(Pulse_input_source(intChoiceAxisNo))
        grp_Pulse_input_logic_1.Checked = Pulse_input_logic(intChoiceAxisNo)
        grp_Pulse_input_logic_0.Checked = Not CBool(Pulse_input_logic(intChoiceAxisNo))
        ' A stored ERC_time of 3 leaves only grp_ERC_time_3 checked. A value outside 0 to 6 leaves
        ' no ERC_time button checked.
        grp_ERC_time_0.Checked = (ERC_time(intChoiceAxisNo) = 0)
        grp_ERC_time_1.Checked = (ERC_time(intChoiceAxisNo) = 1)
        grp_ERC_time_2.Checked = (ERC_time(intChoiceAxisNo) = 2)
        grp_ERC_time_3.Checked = (ERC_time(intChoiceAxisNo) = 3)
        grp_ERC_time_4.Checked = (ERC_time(intChoiceAxisNo) = 4)
        grp_ERC_time_5.Checked = (ERC_time(intChoiceAxisNo) = 5)
        grp_ERC_time_6.Checked = (ERC_time(intChoiceAxisNo) = 6)
        ' There are eight output-mode buttons, matching stored values 0 to 7. Any other value
        ' checks none of them.
        grp_Pulse_output_mode_0.Checked = (Pulse_output_mode(intChoiceAxisNo) = 0)
        grp_Pulse_output_mode_1.Checked = (Pulse_output_mode(intChoiceAxisNo) = 1)
        grp_Pulse_output_mode_2.Checked = (Pulse_output_mode(intChoiceAxisNo) = 2)
        grp_Pulse_output_mode_3.Checked = (Pulse_output_mode(intChoiceAxisNo) = 3)
        grp_Pulse_output_mode_4.Checked = (Pulse_output_mode(intChoiceAxisNo) = 4)
        grp_Pulse_output_mode_5.Checked = (Pulse_output_mode(intChoiceAxisNo) = 5)
        grp_Pulse_output_mode_6.Checked = (Pulse_output_mode(intChoiceAxisNo) = 6)
        grp_Pulse_output_mode_7.Checked = (Pulse_output_mode(intChoiceAxisNo) = 7)
        ' The input mode has four buttons, for values 0 to 3.
        grp_Pulse_input_mode_0.Checked = (Pulse_input_mode(intChoiceAxisNo) = 0)
        grp_Pulse_input_mode_1.Checked = (Pulse_input_mode(intChoiceAxisNo) = 1)
        grp_Pulse_input_mode_2.Checked = (Pulse_input_mode(intChoiceAxisNo) = 2)
        grp_Pulse_input_mode_3.Checked = (Pulse_input_mode(intChoiceAxisNo) = 3)
        ' Str puts a leading space before non-negative numbers and always uses a period, so 1.5
        ' shows as " 1.5". Setting Text raises txt_move_ratio_TextChanged, which after load parses
        ' the text again and resends the ratio.
        txt_move_ratio.Text = Str(move_ratio(intChoiceAxisNo))
        check1_flag = 1
        ' Boxes 0 to 12 follow the bit values 1, 2, 4, 16, 32, 64, 128, 1024, 2048, 4096, 16384,
        ' 32768 and 65536. Bits 8, 256, 512 and 8192 have no box and are neither shown nor changed
        ' here. For example, int_factor 1041 = 1024 + 16 + 1 checks boxes 0, 3 and 7 and clears
        ' the rest.
        If (int_factor(intChoiceAxisNo) And 1) > 0 Then
            grp_chk_int_factor_0.CheckState = System.Windows.Forms.CheckState.Checked
        Else
            grp_chk_int_factor_0.CheckState = System.Windows.Forms.CheckState.Unchecked
        End If
        If (int_factor(intChoiceAxisNo) And 2) > 0 Then
            grp_chk_int_factor_1.CheckState = System.Windows.Forms.CheckState.Checked
        Else
            grp_chk_int_factor_1.CheckState = System.Windows.Forms.CheckState.Unchecked
        End If
        If (int_factor(intChoiceAxisNo) And 4) > 0 Then
            grp_chk_int_factor_2.CheckState = System.Windows.Forms.CheckState.Checked
        Else
            grp_chk_int_factor_2.CheckState = System.Windows.Forms.CheckState.Unchecked
        End If
        If (int_factor(intChoiceAxisNo) And 16) > 0 Then
            grp_chk_int_factor_3.CheckState = System.Windows.Forms.CheckState.Checked
        Else
            grp_chk_int_factor_3.CheckState = System.Windows.Forms.CheckState.Unchecked
        End If
        If (int_factor(intChoiceAxisNo) And 32) > 0 Then
            grp_chk_int_factor_4.CheckState = System.Windows.Forms.CheckState.Checked
        Else
            grp_chk_int_factor_4.CheckState = System.Windows.Forms.CheckState.Unchecked
        End If
        If (int_factor(intChoiceAxisNo) And 64) > 0 Then
            grp_chk_int_factor_5.CheckState = System.Windows.Forms.CheckState.Checked
        Else
            grp_chk_int_factor_5.CheckState = System.Windows.Forms.CheckState.Unchecked
        End If
        If (int_factor(intChoiceAxisNo) And 128) > 0 Then
            grp_chk_int_factor_6.CheckState = System.Windows.Forms.CheckState.Checked
        Else
            grp_chk_int_factor_6.CheckState = System.Windows.Forms.CheckState.Unchecked
        End If
        If (int_factor(intChoiceAxisNo) And 1024) > 0 Then
            grp_chk_int_factor_7.CheckState = System.Windows.Forms.CheckState.Checked
        Else
            grp_chk_int_factor_7.CheckState = System.Windows.Forms.CheckState.Unchecked
        End If
        If (int_factor(intChoiceAxisNo) And 2048) > 0 Then
            grp_chk_int_factor_8.CheckState = System.Windows.Forms.CheckState.Checked
        Else
            grp_chk_int_factor_8.CheckState = System.Windows.Forms.CheckState.Unchecked
        End If
        If (int_factor(intChoiceAxisNo) And 4096) > 0 Then
            grp_chk_int_factor_9.CheckState = System.Windows.Forms.CheckState.Checked
        Else
            grp_chk_int_factor_9.CheckState = System.Windows.Forms.CheckState.Unchecked
        End If
        If (int_factor(intChoiceAxisNo) And 16384) > 0 Then
            grp_chk_int_factor_10.CheckState = System.Windows.Forms.CheckState.Checked
        Else
            grp_chk_int_factor_10.CheckState = System.Windows.Forms.CheckState.Unchecked
        End If
        If (int_factor(intChoiceAxisNo) And 32768) > 0 Then
            grp_chk_int_factor_11.CheckState = System.Windows.Forms.CheckState.Checked
        Else
            grp_chk_int_factor_11.CheckState = System.Windows.Forms.CheckState.Unchecked
        End If
        If (int_factor(intChoiceAxisNo) And 65536) > 0 Then
            grp_chk_int_factor_12.CheckState = System.Windows.Forms.CheckState.Checked
        Else
            grp_chk_int_factor_12.CheckState = System.Windows.Forms.CheckState.Unchecked
        End If
        check1_flag = 0
        ' Str adds a leading space, so card 0 reads "Card no : Card  0", with two spaces before
        ' the digit.
        Configurate_Card_Label.Text = "Card no : Card " & Str(intChoiceCardNo)
        Configurate_Axis_Label.Text = "Axis no : Axis " & Str(intChoiceAxisNo)
    End Sub

    ''' <summary>
    ''' The card selection has to move before DisplayData runs, so the controls show the newly
    ''' selected axis. IsLoaded is already true here, so every changed button also resends that
    ''' axis's stored value to the card. DisplayCardInfo runs last.
    ''' </summary>
    Private Sub Next_Card_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Next_Card.Click
        Call NextChoiceCardNo(CARDS_PCI_8164_Status)
        Call DisplayData()
        Call DisplayCardInfo()
    End Sub

    ''' <summary>
    ''' Same sequence as Next_Card, but the axis moves through NextCoiceAxisNo. Stored values for
    ''' the new axis reach the card only for buttons whose state differs from the previous axis.
    ''' </summary>
    Private Sub Next_Axis_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Next_Axis.Click
        Call NextCoiceAxisNo(CARDS_PCI_8164_Status)
        Call DisplayData()
        Call DisplayCardInfo()
    End Sub

    ''' <summary>
    ''' Every radio handler below follows this pattern. The IsLoaded guard drops events raised while
    ''' DisplayData fills controls during Load. The Checked test ignores the event from the button
    ''' being unchecked, so one click yields one driver call. The array is set before the call
    ''' because the call takes all its arguments from the arrays.
    ''' </summary>
    Private Sub grp_alm_logic_0_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles grp_alm_logic_0.CheckedChanged
        If Not DefInstance.IsLoaded Then Exit Sub
        If sender.Checked Then
            alm_logic(intChoiceAxisNo) = 0
            Call B_8164_set_alm(intChoiceAxisNo, alm_logic(intChoiceAxisNo), alm_mode(intChoiceAxisNo))
        End If
    End Sub
    Private Sub grp_alm_logic_1_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles grp_alm_logic_1.CheckedChanged
        If Not DefInstance.IsLoaded Then Exit Sub
        If sender.Checked Then
            alm_logic(intChoiceAxisNo) = 1
            Call B_8164_set_alm(intChoiceAxisNo, alm_logic(intChoiceAxisNo), alm_mode(intChoiceAxisNo))
        End If
    End Sub
    ''' <summary>
    ''' B_8164_set_alm takes logic and mode together, so changing the mode also resends the stored
    ''' logic for this axis.
    ''' </summary>
    Private Sub grp_alm_mode_0_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles grp_alm_mode_0.CheckedChanged
        If Not DefInstance.IsLoaded Then Exit Sub
        If sender.Checked Then
            alm_mode(intChoiceAxisNo) = 0
            Call B_8164_set_alm(intChoiceAxisNo, alm_logic(intChoiceAxisNo), alm_mode(intChoiceAxisNo))
        End If
    End Sub
    Private Sub grp_alm_mode_1_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles grp_alm_mode_1.CheckedChanged
        If Not DefInstance.IsLoaded Then Exit Sub
        If sender.Checked Then
            alm_mode(intChoiceAxisNo) = 1
            Call B_8164_set_alm(intChoiceAxisNo, alm_logic(intChoiceAxisNo), alm_mode(intChoiceAxisNo))
        End If
    End Sub
    ''' <summary>
    ''' B_8164_set_inp takes enable before logic. All four inp buttons end in this call with both
    ''' values read from the arrays.
    ''' </summary>
    Private Sub grp_inp_logic_0_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles grp_inp_logic_0.CheckedChanged
        If Not DefInstance.IsLoaded Then Exit Sub
        If sender.Checked Then
            inp_logic(intChoiceAxisNo) = 0
            Call B_8164_set_inp(intChoiceAxisNo, inp_enable(intChoiceAxisNo), inp_logic(intChoiceAxisNo))
        End If
    End Sub
    Private Sub grp_inp_logic_1_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles grp_inp_logic_1.CheckedChanged
        If Not DefInstance.IsLoaded Then Exit Sub
        If sender.Checked Then
            inp_logic(intChoiceAxisNo) = 1
            Call B_8164_set_inp(intChoiceAxisNo, inp_enable(intChoiceAxisNo), inp_logic(intChoiceAxisNo))
        End If
    End Sub
    Private Sub grp_inp_enable_0_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles grp_inp_enable_0.CheckedChanged
        If Not DefInstance.IsLoaded Then Exit Sub
        If sender.Checked Then
            inp_enable(intChoiceAxisNo) = 0
            Call B_8164_set_inp(intChoiceAxisNo, inp_enable(intChoiceAxisNo), inp_logic(intChoiceAxisNo))
        End If
    End Sub
    Private Sub grp_inp_enable_1_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles grp_inp_enable_1.CheckedChanged
        If Not DefInstance.IsLoaded Then Exit Sub
        If sender.Checked Then
            inp_enable(intChoiceAxisNo) = 1
            Call B_8164_set_inp(intChoiceAxisNo, inp_enable(intChoiceAxisNo), inp_logic(intChoiceAxisNo))
        End If
    End Sub
    ''' <summary>
    ''' B_8164_set_erc takes erc_logic and ERC_time together, so the two logic buttons and the seven
    ''' time buttons all feed this one call.
    ''' </summary>
    Private Sub grp_erc_logic_0_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles grp_erc_logic_0.CheckedChanged
        If Not DefInstance.IsLoaded Then Exit Sub
        If sender.Checked Then
            erc_logic(intChoiceAxisNo) = 0
            Call B_8164_set_erc(intChoiceAxisNo, erc_logic(intChoiceAxisNo), ERC_time(intChoiceAxisNo))
        End If
    End Sub
    Private Sub grp_erc_logic_1_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles grp_erc_logic_1.CheckedChanged
        If Not DefInstance.IsLoaded Then Exit Sub
        If sender.Checked Then
            erc_logic(intChoiceAxisNo) = 1
            Call B_8164_set_erc(intChoiceAxisNo, erc_logic(intChoiceAxisNo), ERC_time(intChoiceAxisNo))
        End If
    End Sub
    ''' <summary>
    ''' The time value stored and sent is simply the button's number, 0 to 6. For example,
    ''' grp_ERC_time_4 stores and sends 4.
    ''' </summary>
    Private Sub grp_ERC_time_0_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles grp_ERC_time_0.CheckedChanged
        If Not DefInstance.IsLoaded Then Exit Sub
        If sender.Checked Then
            ERC_time(intChoiceAxisNo) = 0
            Call B_8164_set_erc(intChoiceAxisNo, erc_logic(intChoiceAxisNo), ERC_time(intChoiceAxisNo))
        End If
    End Sub
    Private Sub grp_ERC_time_1_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles grp_ERC_time_1.CheckedChanged
        If Not DefInstance.IsLoaded Then Exit Sub
        If sender.Checked Then
            ERC_time(intChoiceAxisNo) = 1
            Call B_8164_set_erc(intChoiceAxisNo, erc_logic(intChoiceAxisNo), ERC_time(intChoiceAxisNo))
        End If
    End Sub
    Private Sub grp_ERC_time_2_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles grp_ERC_time_2.CheckedChanged
        If Not DefInstance.IsLoaded Then Exit Sub
        If sender.Checked Then
            ERC_time(intChoiceAxisNo) = 2
            Call B_8164_set_erc(intChoiceAxisNo, erc_logic(intChoiceAxisNo), ERC_time(intChoiceAxisNo))
        End If
    End Sub
    Private Sub grp_ERC_time_3_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles grp_ERC_time_3.CheckedChanged
        If Not DefInstance.IsLoaded Then Exit Sub
        If sender.Checked Then
            ERC_time(intChoiceAxisNo) = 3
            Call B_8164_set_erc(intChoiceAxisNo, erc_logic(intChoiceAxisNo), ERC_time(intChoiceAxisNo))
        End If
    End Sub
    Private Sub grp_ERC_time_4_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles grp_ERC_time_4.CheckedChanged
        If Not DefInstance.IsLoaded Then Exit Sub
        If sender.Checked Then
            ERC_time(intChoiceAxisNo) = 4
            Call B_8164_set_erc(intChoiceAxisNo, erc_logic(intChoiceAxisNo), ERC_time(intChoiceAxisNo))
        End If
    End Sub
    Private Sub grp_ERC_time_5_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles grp_ERC_time_5.CheckedChanged
        If Not DefInstance.IsLoaded Then Exit Sub
        If sender.Checked Then
            ERC_time(intChoiceAxisNo) = 5
            Call B_8164_set_erc(intChoiceAxisNo, erc_logic(intChoiceAxisNo), ERC_time(intChoiceAxisNo))
        End If
    End Sub
    Private Sub grp_ERC_time_6_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles grp_ERC_time_6.CheckedChanged
        If Not DefInstance.IsLoaded Then Exit Sub
        If sender.Checked Then
            ERC_time(intChoiceAxisNo) = 6
            Call B_8164_set_erc(intChoiceAxisNo, erc_logic(intChoiceAxisNo), ERC_time(intChoiceAxisNo))
        End If
    End Sub
    ''' <summary>
    ''' B_8164_set_el takes only el_mode, so this pair is independent of every other setting.
    ''' </summary>
    Private Sub grp_el_mode_0_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles grp_el_mode_0.CheckedChanged
        If Not DefInstance.IsLoaded Then Exit Sub
        If sender.Checked Then
            el_mode(intChoiceAxisNo) = 0
            Call B_8164_set_el(intChoiceAxisNo, el_mode(intChoiceAxisNo))
        End If
    End Sub
    Private Sub grp_el_mode_1_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles grp_el_mode_1.CheckedChanged
        If Not DefInstance.IsLoaded Then Exit Sub
        If sender.Checked Then
            el_mode(intChoiceAxisNo) = 1
            Call B_8164_set_el(intChoiceAxisNo, el_mode(intChoiceAxisNo))
        End If
    End Sub
    ''' <summary>
    ''' The home configuration needs five values. Only org_logic and ez_logic have buttons in this
    ''' form. home_move_mode, ez_count and ERC_output go to the card as they currently sit in the
    ''' arrays.
    ''' </summary>
    Private Sub grp_org_logic_0_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles grp_org_logic_0.CheckedChanged
        If Not DefInstance.IsLoaded Then Exit Sub
        If sender.Checked Then
            org_logic(intChoiceAxisNo) = 0
            Call B_8164_set_home_config(intChoiceAxisNo, home_move_mode(intChoiceAxisNo), org_logic(intChoiceAxisNo), ez_logic(intChoiceAxisNo), ez_count(intChoiceAxisNo), ERC_output(intChoiceAxisNo))
        End If
    End Sub
    Private Sub grp_org_logic_1_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles grp_org_logic_1.CheckedChanged
        If Not DefInstance.IsLoaded Then Exit Sub
        If sender.Checked Then
            org_logic(intChoiceAxisNo) = 1
            Call B_8164_set_home_config(intChoiceAxisNo, home_move_mode(intChoiceAxisNo), org_logic(intChoiceAxisNo), ez_logic(intChoiceAxisNo), ez_count(intChoiceAxisNo), ERC_output(intChoiceAxisNo))
        End If
    End Sub
    ''' <summary>
    ''' Like org_logic, this sends the whole five-value home configuration again. Changing either
    ''' logic repeats the other three stored values.
    ''' </summary>
    Private Sub grp_EZ_logic_0_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles grp_EZ_logic_0.CheckedChanged
        If Not DefInstance.IsLoaded Then Exit Sub
        If sender.Checked Then
            ez_logic(intChoiceAxisNo) = 0
            Call B_8164_set_home_config(intChoiceAxisNo, home_move_mode(intChoiceAxisNo), org_logic(intChoiceAxisNo), ez_logic(intChoiceAxisNo), ez_count(intChoiceAxisNo), ERC_output(intChoiceAxisNo))
        End If
    End Sub
    Private Sub grp_EZ_logic_1_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles grp_EZ_logic_1.CheckedChanged
        If Not DefInstance.IsLoaded Then Exit Sub
        If sender.Checked Then
            ez_logic(intChoiceAxisNo) = 1
            Call B_8164_set_home_config(intChoiceAxisNo, home_move_mode(intChoiceAxisNo), org_logic(intChoiceAxisNo), ez_logic(intChoiceAxisNo), ez_count(intChoiceAxisNo), ERC_output(intChoiceAxisNo))
        End If
    End Sub
    ''' <summary>
    ''' B_8164_set_sd takes enable, logic, latch and mode in that order, with latch before mode.
    ''' Eight buttons feed this same call.
    ''' </summary>
    Private Sub grp_sd_enable_0_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles grp_sd_enable_0.CheckedChanged
        If Not DefInstance.IsLoaded Then Exit Sub
        If sender.Checked Then
            sd_enable(intChoiceAxisNo) = 0
            Call B_8164_set_sd(intChoiceAxisNo, sd_enable(intChoiceAxisNo), sd_logic(intChoiceAxisNo), sd_latch(intChoiceAxisNo), sd_mode(intChoiceAxisNo))
        End If
    End Sub
    Private Sub grp_sd_enable_1_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles grp_sd_enable_1.CheckedChanged
        If Not DefInstance.IsLoaded Then Exit Sub
        If sender.Checked Then
            sd_enable(intChoiceAxisNo) = 1
            Call B_8164_set_sd(intChoiceAxisNo, sd_enable(intChoiceAxisNo), sd_logic(intChoiceAxisNo), sd_latch(intChoiceAxisNo), sd_mode(intChoiceAxisNo))
        End If
    End Sub
    Private Sub grp_sd_logic_0_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles grp_sd_logic_0.CheckedChanged
        If Not DefInstance.IsLoaded Then Exit Sub
        If sender.Checked Then
            sd_logic(intChoiceAxisNo) = 0
            Call B_8164_set_sd(intChoiceAxisNo, sd_enable(intChoiceAxisNo), sd_logic(intChoiceAxisNo), sd_latch(intChoiceAxisNo), sd_mode(intChoiceAxisNo))
        End If
    End Sub
    Private Sub grp_sd_logic_1_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles grp_sd_logic_1.CheckedChanged
        If Not DefInstance.IsLoaded Then Exit Sub
        If sender.Checked Then
            sd_logic(intChoiceAxisNo) = 1
            Call B_8164_set_sd(intChoiceAxisNo, sd_enable(intChoiceAxisNo), sd_logic(intChoiceAxisNo), sd_latch(intChoiceAxisNo), sd_mode(intChoiceAxisNo))
        End If
    End Sub
    Private Sub grp_sd_mode_0_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles grp_sd_mode_0.CheckedChanged
        If Not DefInstance.IsLoaded Then Exit Sub
        If sender.Checked Then
            sd_mode(intChoiceAxisNo) = 0
            Call B_8164_set_sd(intChoiceAxisNo, sd_enable(intChoiceAxisNo), sd_logic(intChoiceAxisNo), sd_latch(intChoiceAxisNo), sd_mode(intChoiceAxisNo))
        End If
    End Sub
    Private Sub grp_sd_mode_1_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles grp_sd_mode_1.CheckedChanged
        If Not DefInstance.IsLoaded Then Exit Sub
        If sender.Checked Then
            sd_mode(intChoiceAxisNo) = 1
            Call B_8164_set_sd(intChoiceAxisNo, sd_enable(intChoiceAxisNo), sd_logic(intChoiceAxisNo), sd_latch(intChoiceAxisNo), sd_mode(intChoiceAxisNo))
        End If
    End Sub
    Private Sub grp_sd_latch_0_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles grp_sd_latch_0.CheckedChanged
        If Not DefInstance.IsLoaded Then Exit Sub
        If sender.Checked Then
            sd_latch(intChoiceAxisNo) = 0
            Call B_8164_set_sd(intChoiceAxisNo, sd_enable(intChoiceAxisNo), sd_logic(intChoiceAxisNo), sd_latch(intChoiceAxisNo), sd_mode(intChoiceAxisNo))
        End If
    End Sub
    Private Sub grp_sd_latch_1_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles grp_sd_latch_1.CheckedChanged
        If Not DefInstance.IsLoaded Then Exit Sub
        If sender.Checked Then
            sd_latch(intChoiceAxisNo) = 1
            Call B_8164_set_sd(intChoiceAxisNo, sd_enable(intChoiceAxisNo), sd_logic(intChoiceAxisNo), sd_latch(intChoiceAxisNo), sd_mode(intChoiceAxisNo))
        End If
    End Sub
    ''' <summary>
    ''' The value sent is the button number, 0 to 7. This matches DisplayData, which checks the
    ''' button whose number equals Pulse_output_mode.
    ''' </summary>
    Private Sub grp_Pulse_output_mode_0_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles grp_Pulse_output_mode_0.CheckedChanged
        If Not DefInstance.IsLoaded Then Exit Sub
        If sender.Checked Then
            Pulse_output_mode(intChoiceAxisNo) = 0
            Call B_8164_set_pls_outmode(intChoiceAxisNo, Pulse_output_mode(intChoiceAxisNo))
        End If
    End Sub
    Private Sub grp_Pulse_output_mode_1_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles grp_Pulse_output_mode_1.CheckedChanged
        If Not DefInstance.IsLoaded Then Exit Sub
        If sender.Checked Then
            Pulse_output_mode(intChoiceAxisNo) = 1
            Call B_8164_set_pls_outmode(intChoiceAxisNo, Pulse_output_mode(intChoiceAxisNo))
        End If
    End Sub
    Private Sub grp_Pulse_output_mode_2_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles grp_Pulse_output_mode_2.CheckedChanged
        If Not DefInstance.IsLoaded Then Exit Sub
        If sender.Checked Then
            Pulse_output_mode(intChoiceAxisNo) = 2
            Call B_8164_set_pls_outmode(intChoiceAxisNo, Pulse_output_mode(intChoiceAxisNo))
        End If
    End Sub
    Private Sub grp_Pulse_output_mode_3_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles grp_Pulse_output_mode_3.CheckedChanged
        If Not DefInstance.IsLoaded Then Exit Sub
        If sender.Checked Then
            Pulse_output_mode(intChoiceAxisNo) = 3
            Call B_8164_set_pls_outmode(intChoiceAxisNo, Pulse_output_mode(intChoiceAxisNo))
        End If
    End Sub
    Private Sub grp_Pulse_output_mode_4_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles grp_Pulse_output_mode_4.CheckedChanged
        If Not DefInstance.IsLoaded Then Exit Sub
        If sender.Checked Then
            Pulse_output_mode(intChoiceAxisNo) = 4
            Call B_8164_set_pls_outmode(intChoiceAxisNo, Pulse_output_mode(intChoiceAxisNo))
        End If
    End Sub
    Private Sub grp_Pulse_output_mode_5_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles grp_Pulse_output_mode_5.CheckedChanged
        If Not DefInstance.IsLoaded Then Exit Sub
        If sender.Checked Then
            Pulse_output_mode(intChoiceAxisNo) = 5
            Call B_8164_set_pls_outmode(intChoiceAxisNo, Pulse_output_mode(intChoiceAxisNo))
        End If
    End Sub
    Private Sub grp_Pulse_output_mode_6_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles grp_Pulse_output_mode_6.CheckedChanged
        If Not DefInstance.IsLoaded Then Exit Sub
        If sender.Checked Then
            Pulse_output_mode(intChoiceAxisNo) = 6
            Call B_8164_set_pls_outmode(intChoiceAxisNo, Pulse_output_mode(intChoiceAxisNo))
        End If
    End Sub
    Private Sub grp_Pulse_output_mode_7_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles grp_Pulse_output_mode_7.CheckedChanged
        If Not DefInstance.IsLoaded Then Exit Sub
        If sender.Checked Then
            Pulse_output_mode(intChoiceAxisNo) = 7
            Call B_8164_set_pls_outmode(intChoiceAxisNo, Pulse_output_mode(intChoiceAxisNo))
        End If
    End Sub
    ''' <summary>
    ''' The feedback source is a two-way choice, 0 or 1, sent alone through B_8164_set_feedback_src.
    ''' </summary>
    Private Sub grp_Pulse_input_source_0_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles grp_Pulse_input_source_0.CheckedChanged
        If Not DefInstance.IsLoaded Then Exit Sub
        If sender.Checked Then
            Pulse_input_source(intChoiceAxisNo) = 0
            Call B_8164_set_feedback_src(intChoiceAxisNo, Pulse_input_source(intChoiceAxisNo))
        End If
    End Sub
    Private Sub grp_Pulse_input_source_1_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles grp_Pulse_input_source_1.CheckedChanged
        If Not DefInstance.IsLoaded Then Exit Sub
        If sender.Checked Then
            Pulse_input_source(intChoiceAxisNo) = 1
            Call B_8164_set_feedback_src(intChoiceAxisNo, Pulse_input_source(intChoiceAxisNo))
        End If
    End Sub
    ''' <summary>
    ''' B_8164_set_pls_iptmode takes mode and logic together. The four mode buttons and two logic
    ''' buttons all end in this call.
    ''' </summary>
    Private Sub grp_Pulse_input_mode_0_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles grp_Pulse_input_mode_0.CheckedChanged
        If Not DefInstance.IsLoaded Then Exit Sub
        If sender.Checked Then
            Pulse_input_mode(intChoiceAxisNo) = 0
            Call B_8164_set_pls_iptmode(intChoiceAxisNo, Pulse_input_mode(intChoiceAxisNo), Pulse_input_logic(intChoiceAxisNo))
        End If
    End Sub
    Private Sub grp_Pulse_input_mode_1_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles grp_Pulse_input_mode_1.CheckedChanged
        If Not DefInstance.IsLoaded Then Exit Sub
        If sender.Checked Then
            Pulse_input_mode(intChoiceAxisNo) = 1
            Call B_8164_set_pls_iptmode(intChoiceAxisNo, Pulse_input_mode(intChoiceAxisNo), Pulse_input_logic(intChoiceAxisNo))
        End If
    End Sub
    Private Sub grp_Pulse_input_mode_2_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles grp_Pulse_input_mode_2.CheckedChanged
        If Not DefInstance.IsLoaded Then Exit Sub
        If sender.Checked Then
            Pulse_input_mode(intChoiceAxisNo) = 2
            Call B_8164_set_pls_iptmode(intChoiceAxisNo, Pulse_input_mode(intChoiceAxisNo), Pulse_input_logic(intChoiceAxisNo))
        End If
    End Sub
    Private Sub grp_Pulse_input_mode_3_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles grp_Pulse_input_mode_3.CheckedChanged
        If Not DefInstance.IsLoaded Then Exit Sub
        If sender.Checked Then
            Pulse_input_mode(intChoiceAxisNo) = 3
            Call B_8164_set_pls_iptmode(intChoiceAxisNo, Pulse_input_mode(intChoiceAxisNo), Pulse_input_logic(intChoiceAxisNo))
        End If
    End Sub
    Private Sub grp_Pulse_input_logic_0_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles grp_Pulse_input_logic_0.CheckedChanged
        If Not DefInstance.IsLoaded Then Exit Sub
        If sender.Checked Then
            Pulse_input_logic(intChoiceAxisNo) = 0
            Call B_8164_set_pls_iptmode(intChoiceAxisNo, Pulse_input_mode(intChoiceAxisNo), Pulse_input_logic(intChoiceAxisNo))
        End If
    End Sub
    Private Sub grp_Pulse_input_logic_1_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles grp_Pulse_input_logic_1.CheckedChanged
        If Not DefInstance.IsLoaded Then Exit Sub
        If sender.Checked Then
            Pulse_input_logic(intChoiceAxisNo) = 1
            Call B_8164_set_pls_iptmode(intChoiceAxisNo, Pulse_input_mode(intChoiceAxisNo), Pulse_input_logic(intChoiceAxisNo))
        End If
    End Sub
    ''' <summary>
    ''' The latch logic is sent alone through B_8164_set_ltc_logic once the 0 button becomes
    ''' checked.
    ''' </summary>
    Private Sub grp_ltc_logic_0_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles grp_ltc_logic_0.CheckedChanged
        If Not DefInstance.IsLoaded Then Exit Sub
        If sender.Checked Then
            ltc_logic(intChoiceAxisNo) = 0
            Call B_8164_set_ltc_logic(intChoiceAxisNo, ltc_logic(intChoiceAxisNo))
        End If
    End Sub

    ''' <summary>
    ''' Runs on every keystroke and on every program change of Text, including the one DisplayData
    ''' makes. For example, typing "2.5" stores 2.5 and calls B_8164_set_move_ratio for the current
    ''' axis with 2.5. Typing "2.5x" puts the text back to the stored value instead.
    ''' </summary>
    Private Sub txt_move_ratio_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txt_move_ratio.TextChanged
        If DefInstance.IsLoaded Then
            ' Any runtime error in the conversion or the driver call jumps to ERROR_HANDLER. If
            ' the conversion is what failed, the array keeps its previous value.
            On Error GoTo ERROR_HANDLER
            ' A lone minus sign gets a message and changes neither the array nor the card. The
            ' user can still keep typing a number after it.
            If txt_move_ratio.Text = "-" Then
                MsgBox("Move Ratio must be grater than '0' ")
            Else
                ' Under Option Strict Off the numeric text converts straight to Double on
                ' assignment.
                If IsNumeric(txt_move_ratio.Text) Then
                    move_ratio(intChoiceAxisNo) = txt_move_ratio.Text
                Else
                    ' Non-numeric or empty text is replaced by the stored ratio. That assignment
                    ' raises this handler again. The inner run finds numeric text and sends it,
                    ' and the outer run then sends the same value once more.
                    txt_move_ratio.Text = Format(move_ratio(intChoiceAxisNo), "")
                End If
                Call B_8164_set_move_ratio(intChoiceAxisNo, move_ratio(intChoiceAxisNo))
            End If
            ' Exit Sub keeps the successful path from falling into the error message below.
            Exit Sub
ERROR_HANDLER:
            ' Shown for any error trapped above, whether it came from the conversion or from the
            ' driver call.
            MsgBox("Float Number required ")
        End If
    End Sub
End Class
