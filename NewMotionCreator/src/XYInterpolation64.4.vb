' Loads motion-card settings from two binary files in the WinDir folder into shared arrays, then
' programs axis registers through PCI_8164 calls. Each file is handled the same way: if the file
' is missing it is written from the arrays in memory, then it is rewound and read back into those
' same arrays, so one fixed sequence of arrays sets the byte layout. Zero move ratios and speed
' ranges get defaults between the two files. The card calls run only after both files are closed,
' so they always see loaded values.
Option Strict Off
Option Explicit On
Partial Friend Class XYInterpolation64
	Inherits System.Windows.Forms.Form
    ''' <summary>
    ''' Reads two binary files of settings into the shared arrays, then pushes the axis
    ''' settings to every card. A missing file is first created from the values currently held in
    ''' memory, so on a first run the arrays are stored and applied unchanged.
    ''' </summary>
    Sub Load_Config64()
        ' i indexes array elements in the file loops and cards in the final loop. j picks an axis
        ' within a card.
        Dim i As Integer
        Dim j As Integer

        ' This file holds 29 arrays of 48 entries each, 1392 values in all. In Binary mode each
        ' value takes the byte size of its element type, so changing an array's declared type also
        ' shifts every later value.
        DesFile = WinDir & "\8164.ini"

        ' When Dir finds no match, the file is created here and filled from whatever the arrays
        ' hold now. On a first run those are the in-memory defaults.
        If Dir(DesFile) = "" Then
            ' FilePut without a position writes each value right after the previous one,
            ' so these loops define the file layout. They must stay in the same order as
            ' the FileGet loops below. Inserting, removing or reordering one array shifts every
            ' later value.
            FileOpen(3, DesFile, OpenMode.Binary)
            ' VB file positions start at 1, so this is the first byte of the new file.
            Seek(3, 1)

            ' Each 48-entry array is written as indices 0 to 47, one array after another. The file
            ' is not interleaved per axis.
            For i = 0 To 47
                FilePut(3, hEvent(i))
            Next i
            For i = 0 To 47
                FilePut(3, Int_count(i))
            Next i
            For i = 0 To 47
                FilePut(3, Event_int_factor(i))
            Next i
            For i = 0 To 47
                FilePut(3, Error_int_factor(i))
            Next i
            For i = 0 To 47
                FilePut(3, alm_logic(i))
            Next i
            For i = 0 To 47
                FilePut(3, alm_mode(i))
            Next i
            For i = 0 To 47
                FilePut(3, inp_logic(i))
            Next i
            For i = 0 To 47
                FilePut(3, inp_enable(i))
            Next i
            For i = 0 To 47
                FilePut(3, SVON_logic(i))
            Next i
            For i = 0 To 47
                FilePut(3, el_mode(i))
            Next i
            For i = 0 To 47
                FilePut(3, org_logic(i))
            Next i
            For i = 0 To 47
                FilePut(3, ez_logic(i))
            Next i
            For i = 0 To 47
                FilePut(3, ez_count(i))
            Next i
            For i = 0 To 47
                FilePut(3, home_move_mode(i))
            Next i
            For i = 0 To 47
                FilePut(3, ERC_output(i))
            Next i
            For i = 0 To 47
                FilePut(3, ltc_logic(i))
            Next i
            For i = 0 To 47
                FilePut(3, erc_logic(i))
            Next i
            For i = 0 To 47
                FilePut(3, ERC_time(i))
            Next i
            For i = 0 To 47
                FilePut(3, sd_logic(i))
            Next i
            For i = 0 To 47
                FilePut(3, sd_enable(i))
            Next i
            For i = 0 To 47
                FilePut(3, sd_mode(i))
            Next i
            For i = 0 To 47
                FilePut(3, sd_latch(i))
            Next i

            ' The pulse, ratio and interrupt arrays follow the signal-logic arrays directly.
            ' Nothing separates the groups in the file, so the gap in the code has no effect on
            ' the layout.
            For i = 0 To 47
                FilePut(3, Pulse_output_mode(i))
            Next i
            For i = 0 To 47
                FilePut(3, Pulse_input_source(i))
            Next i
            For i = 0 To 47
                FilePut(3, Pulse_input_mode(i))
            Next i
            For i = 0 To 47
                FilePut(3, Pulse_input_logic(i))
            Next i
            For i = 0 To 47
                ' A zero move_ratio is stored as zero here on first run. The replacement with 1
                ' happens only after the read-back, so the file keeps the zero.
                FilePut(3, move_ratio(i))
            Next i
            For i = 0 To 47
                FilePut(3, INT_enable(i))
            Next i
            For i = 0 To 47
                FilePut(3, int_factor(i))
            Next i
        Else
            ' An existing file is only opened, never rewritten, so this method never stores
            ' changes to an existing settings file.
            FileOpen(3, DesFile, OpenMode.Binary)
        End If

        ' Rewind to the first byte, because after a fresh write the position is past the last
        ' value and the reads would not line up with the layout.
        Seek(3, 1)
        For i = 0 To 47
            ' The read loops must follow the write loops array for array. Otherwise each value
            ' lands in the wrong array.
            FileGet(3, hEvent(i))
        Next i
        For i = 0 To 47
            ' The stored counts are read only to keep the read position in step with the layout,
            ' then discarded. The same happens for the two interrupt factor arrays below, so all
            ' three always start at zero after a load.
            FileGet(3, Int_count(i))
            Int_count(i) = 0
        Next i
        For i = 0 To 47
            FileGet(3, Event_int_factor(i))
            Event_int_factor(i) = 0
        Next i
        For i = 0 To 47
            FileGet(3, Error_int_factor(i))
            Error_int_factor(i) = 0
        Next i
        For i = 0 To 47
            ' From here on, each array keeps the value read from the file without change.
            FileGet(3, alm_logic(i))
        Next i
        For i = 0 To 47
            FileGet(3, alm_mode(i))
        Next i
        For i = 0 To 47
            FileGet(3, inp_logic(i))
        Next i
        For i = 0 To 47
            FileGet(3, inp_enable(i))
        Next i
        For i = 0 To 47
            FileGet(3, SVON_logic(i))
        Next i
        For i = 0 To 47
            FileGet(3, el_mode(i))
        Next i
        For i = 0 To 47
            FileGet(3, org_logic(i))
        Next i
        For i = 0 To 47
            FileGet(3, ez_logic(i))
        Next i
        For i = 0 To 47
            FileGet(3, ez_count(i))
        Next i
        For i = 0 To 47
            ' home_move_mode is also stored in 8164MC.ini and read again from there. The value
            ' read here is therefore replaced by that later read.
            FileGet(3, home_move_mode(i))
        Next i
        For i = 0 To 47
            FileGet(3, ERC_output(i))
        Next i
        For i = 0 To 47
            FileGet(3, ltc_logic(i))
        Next i
        For i = 0 To 47
            FileGet(3, erc_logic(i))
        Next i
        For i = 0 To 47
            FileGet(3, ERC_time(i))
        Next i
        For i = 0 To 47
            FileGet(3, sd_logic(i))
        Next i
        For i = 0 To 47
            FileGet(3, sd_enable(i))
        Next i
        For i = 0 To 47
            FileGet(3, sd_mode(i))
        Next i
        For i = 0 To 47
            FileGet(3, sd_latch(i))
        Next i
        For i = 0 To 47
            FileGet(3, Pulse_output_mode(i))
        Next i
        For i = 0 To 47
            FileGet(3, Pulse_input_source(i))
        Next i
        For i = 0 To 47
            FileGet(3, Pulse_input_mode(i))
        Next i
        For i = 0 To 47
            FileGet(3, Pulse_input_logic(i))
        Next i
        For i = 0 To 47
            FileGet(3, move_ratio(i))
        Next i
        For i = 0 To 47
            FileGet(3, INT_enable(i))
        Next i
        For i = 0 To 47
            FileGet(3, int_factor(i))
        Next i
        ' The file is closed before the defaults pass, which works only on the arrays in memory.
        FileClose(3)
        ' Defaults cover all 48 entries. For example, an axis whose stored move_ratio is 0 ends up
        ' with 1, while a stored 2 stays 2.
        For i = 0 To 47
            If move_ratio(i) = 0 Then
                move_ratio(i) = 1
            End If
            ' The 100000 default is applied before 8164MC.ini is handled. If that file is missing,
            ' the defaulted values are what get written to it. If it exists, the read below
            ' replaces Speed_range with the stored values.
            If Speed_range(i) = 0 Then
                Speed_range(i) = 100000
            End If
        Next i

        ' This second file holds 18 arrays of 48 entries and 25 arrays of 12 entries, 864 plus
        ' 300, so 1164 values. The same ordering rule applies: write and read loops must match one
        ' for one.
        DesFile = WinDir & "\8164MC.ini"

        If Dir(DesFile) = "" Then
            ' File number 1 is used here. Number 3 is already closed, but the two numbers stay
            ' distinct, so the first file's handle is never reused by mistake.
            FileOpen(1, DesFile, OpenMode.Binary)
            Seek(1, 1)

            For i = 0 To 47
                ' On first creation this writes Speed_range after the zero-to-100000 replacement
                ' above.
                FilePut(1, Speed_range(i))
            Next i
            For i = 0 To 47
                FilePut(1, Fix_speed_flag(i))
            Next i
            For i = 0 To 47
                FilePut(1, Single_axis_move_profile(i))
            Next i
            For i = 0 To 47
                FilePut(1, Single_axis_move_mode(i))
            Next i
            For i = 0 To 47
                FilePut(1, Single_axis_move_repeat_mode(i))
            Next i
            For i = 0 To 47
                FilePut(1, Single_axis_move_position_abs1(i))
            Next i
            For i = 0 To 47
                FilePut(1, Single_axis_move_position_abs2(i))
            Next i
            For i = 0 To 47
                FilePut(1, Single_axis_move_position_rel(i))
            Next i
            For i = 0 To 47
                FilePut(1, Single_axis_move_speed_min(i))
            Next i
            For i = 0 To 47
                FilePut(1, Single_axis_move_speed_max(i))
            Next i
            For i = 0 To 47
                FilePut(1, Single_axis_move_time_acc(i))
            Next i
            For i = 0 To 47
                FilePut(1, Single_axis_move_time_dec(i))
            Next i
            For i = 0 To 47
                FilePut(1, Single_axis_move_s_vsacc(i))
            Next i
            For i = 0 To 47
                FilePut(1, Single_axis_move_s_vsdec(i))
            Next i
            For i = 0 To 47
                FilePut(1, Single_axis_move_delay(i))
            Next i
            For i = 0 To 47
                FilePut(1, Manual_Pulser_move_input_mode(i))
            Next i
            For i = 0 To 47
                FilePut(1, Manual_Pulser_move_input_inverse(i))
            Next i
            For i = 0 To 47
                ' home_move_mode is written a second time here, as the last 48-entry array before
                ' the 12-entry arrays.
                FilePut(1, home_move_mode(i))
            Next i
            ' The linear and circular two-axis settings use 12 entries each, indices 0 to 11, not
            ' 48.
            For i = 0 To 11
                FilePut(1, Two_axis_linear_axis_select(i))
            Next i
            For i = 0 To 11
                FilePut(1, Two_axis_linear_move_profile(i))
            Next i
            For i = 0 To 11
                FilePut(1, Two_axis_linear_move_mode(i))
            Next i
            For i = 0 To 11
                FilePut(1, Two_axis_linear_move_position1(i))
            Next i
            For i = 0 To 11
                FilePut(1, Two_axis_linear_move_position2(i))
            Next i
            For i = 0 To 11
                FilePut(1, Two_axis_linear_move_speed_min(i))
            Next i
            For i = 0 To 11
                FilePut(1, Two_axis_linear_move_speed_max(i))
            Next i
            For i = 0 To 11
                FilePut(1, Two_axis_linear_move_time_acc(i))
            Next i
            For i = 0 To 11
                FilePut(1, Two_axis_linear_move_time_dec(i))
            Next i
            For i = 0 To 11
                FilePut(1, Two_axis_linear_move_s_vsacc(i))
            Next i
            For i = 0 To 11
                FilePut(1, Two_axis_linear_move_s_vsdec(i))
            Next i
            ' The circular arrays come after all eleven linear arrays. Within each group the order
            ' is axis select, profile, mode, then positions, speeds, times and s-curve values.
            For i = 0 To 11
                FilePut(1, Two_axis_circular_axis_select(i))
            Next i
            For i = 0 To 11
                FilePut(1, Two_axis_circular_move_profile(i))
            Next i
            For i = 0 To 11
                FilePut(1, Two_axis_circular_move_mode(i))
            Next i
            For i = 0 To 11
                FilePut(1, Two_axis_circular_move_direction(i))
            Next i
            For i = 0 To 11
                FilePut(1, Two_axis_circular_move_end_pos1(i))
            Next i
            For i = 0 To 11
                FilePut(1, Two_axis_circular_move_end_pos2(i))
            Next i
            For i = 0 To 11
                FilePut(1, Two_axis_circular_move_center_pos1(i))
            Next i
            For i = 0 To 11
                FilePut(1, Two_axis_circular_move_center_pos2(i))
            Next i
            For i = 0 To 11
                FilePut(1, Two_axis_circular_move_speed_min(i))
            Next i
            For i = 0 To 11
                FilePut(1, Two_axis_circular_move_speed_max(i))
            Next i
            For i = 0 To 11
                FilePut(1, Two_axis_circular_move_time_acc(i))
            Next i
            For i = 0 To 11
                FilePut(1, Two_axis_circular_move_time_dec(i))
            Next i
            For i = 0 To 11
                FilePut(1, Two_axis_circular_move_s_vsacc(i))
            Next i
            For i = 0 To 11
                FilePut(1, Two_axis_circular_move_s_vsdec(i))
            Next i
        Else
            ' As with the first file, an existing file is read as it stands.
            FileOpen(1, DesFile, OpenMode.Binary)
        End If

        ' Needed in both branches. After a fresh write the position sits past the last value, and
        ' reads from there would not line up.
        Seek(1, 1)

        For i = 0 To 47
            ' This read replaces the Speed_range values prepared above with the file's values.
            FileGet(1, Speed_range(i))
        Next i
        For i = 0 To 47
            FileGet(1, Fix_speed_flag(i))
        Next i
        For i = 0 To 47
            FileGet(1, Single_axis_move_profile(i))
        Next i
        For i = 0 To 47
            FileGet(1, Single_axis_move_mode(i))
        Next i
        For i = 0 To 47
            FileGet(1, Single_axis_move_repeat_mode(i))
        Next i
        For i = 0 To 47
            FileGet(1, Single_axis_move_position_abs1(i))
        Next i
        For i = 0 To 47
            FileGet(1, Single_axis_move_position_abs2(i))
        Next i
        For i = 0 To 47
            FileGet(1, Single_axis_move_position_rel(i))
        Next i
        For i = 0 To 47
            FileGet(1, Single_axis_move_speed_min(i))
        Next i
        For i = 0 To 47
            FileGet(1, Single_axis_move_speed_max(i))
        Next i
        For i = 0 To 47
            FileGet(1, Single_axis_move_time_acc(i))
        Next i
        For i = 0 To 47
            FileGet(1, Single_axis_move_time_dec(i))
        Next i
        For i = 0 To 47
            FileGet(1, Single_axis_move_s_vsacc(i))
        Next i
        For i = 0 To 47
            FileGet(1, Single_axis_move_s_vsdec(i))
        Next i
        For i = 0 To 47
            FileGet(1, Single_axis_move_delay(i))
        Next i
        For i = 0 To 47
            FileGet(1, Manual_Pulser_move_input_mode(i))
        Next i
        For i = 0 To 47
            FileGet(1, Manual_Pulser_move_input_inverse(i))
        Next i
        For i = 0 To 47
            ' This copy of home_move_mode is the one the card receives in the home configuration
            ' call below.
            FileGet(1, home_move_mode(i))
        Next i
        For i = 0 To 11
            ' From here the reads switch to 12-entry arrays, matching the switch in the write
            ' loops.
            FileGet(1, Two_axis_linear_axis_select(i))
        Next i
        For i = 0 To 11
            FileGet(1, Two_axis_linear_move_profile(i))
        Next i
        For i = 0 To 11
            FileGet(1, Two_axis_linear_move_mode(i))
        Next i
        For i = 0 To 11
            FileGet(1, Two_axis_linear_move_position1(i))
        Next i
        For i = 0 To 11
            FileGet(1, Two_axis_linear_move_position2(i))
        Next i
        For i = 0 To 11
            FileGet(1, Two_axis_linear_move_speed_min(i))
        Next i
        For i = 0 To 11
            FileGet(1, Two_axis_linear_move_speed_max(i))
        Next i
        For i = 0 To 11
            FileGet(1, Two_axis_linear_move_time_acc(i))
        Next i
        For i = 0 To 11
            FileGet(1, Two_axis_linear_move_time_dec(i))
        Next i
        For i = 0 To 11
            FileGet(1, Two_axis_linear_move_s_vsacc(i))
        Next i
        For i = 0 To 11
            FileGet(1, Two_axis_linear_move_s_vsdec(i))
        Next i
        For i = 0 To 11
            FileGet(1, Two_axis_circular_axis_select(i))
        Next i
        For i = 0 To 11
            FileGet(1, Two_axis_circular_move_profile(i))
        Next i
        For i = 0 To 11
            FileGet(1, Two_axis_circular_move_mode(i))
        Next i
        For i = 0 To 11
            FileGet(1, Two_axis_circular_move_direction(i))
        Next i
        For i = 0 To 11
            FileGet(1, Two_axis_circular_move_end_pos1(i))
        Next i
        For i = 0 To 11
            FileGet(1, Two_axis_circular_move_end_pos2(i))
        Next i
        For i = 0 To 11
            FileGet(1, Two_axis_circular_move_center_pos1(i))
        Next i
        For i = 0 To 11
            FileGet(1, Two_axis_circular_move_center_pos2(i))
        Next i
        For i = 0 To 11
            FileGet(1, Two_axis_circular_move_speed_min(i))
        Next i
        For i = 0 To 11
            FileGet(1, Two_axis_circular_move_speed_max(i))
        Next i
        For i = 0 To 11
            FileGet(1, Two_axis_circular_move_time_acc(i))
        Next i
        For i = 0 To 11
            FileGet(1, Two_axis_circular_move_time_dec(i))
        Next i
        For i = 0 To 11
            FileGet(1, Two_axis_circular_move_s_vsacc(i))
        Next i
        For i = 0 To 11
            FileGet(1, Two_axis_circular_move_s_vsdec(i))
        Next i

        ' Both files are closed before any card is touched, so a failed card call leaves no file
        ' open.
        FileClose(1)

        ' The axis number is j + 4 * i, with j taking only 0 and 1. For card i = 2 the axes set
        ' are 8 and 9, and axes 10 and 11 get no calls in this loop. The upper bound comes from
        ' MAX_CARDS_PCI_8164, so array entries beyond that card count are never applied.
        For i = 0 To MAX_CARDS_PCI_8164 - 1
            For j = 0 To 1
                ' Each call passes the same axis number as both the card axis and the array index,
                ' so the array entry for axis n configures axis n.
                Call PCI_8164.B_8164_set_el(j + 4 * i, el_mode(j + 4 * i))
                ' The home configuration takes five per-axis values together: home mode, ORG
                ' logic, EZ logic, EZ count and ERC output.
                Call PCI_8164.B_8164_set_home_config(j + 4 * i, home_move_mode(j + 4 * i), org_logic(j + 4 * i), ez_logic(j + 4 * i), ez_count(j + 4 * i), ERC_output(j + 4 * i))
                If j > 1 Then
                    Call PCI_8164.B_8164_set_ltc_logic(j + 4 * i, ltc_logic(j + 4 * i)) '# LTC
                End If

                ' The ERC logic and ERC time are passed together, both taken from the loaded
                ' arrays.
                Call PCI_8164.B_8164_set_erc(j + 4 * i, erc_logic(j + 4 * i), ERC_time(j + 4 * i)) '# ERC
                ' The argument order is enable, logic, latch, mode, which differs from the order
                ' of the arrays in the file.
                Call PCI_8164.B_8164_set_sd(j + 4 * i, sd_enable(j + 4 * i), sd_logic(j + 4 * i), sd_latch(j + 4 * i), sd_mode(j + 4 * i))
                Call PCI_8164.B_8164_set_servo(j + 4 * i, SVON_logic(j + 4 * i)) '# SVON
                Call PCI_8164.B_8164_set_alm(j + 4 * i, alm_logic(j + 4 * i), alm_mode(j + 4 * i)) '# ALARM
                Call PCI_8164.B_8164_set_inp(j + 4 * i, inp_enable(j + 4 * i), inp_logic(j + 4 * i)) '# INP
                ' int_factor is applied as read from the file. The three interrupt arrays zeroed
                ' after loading are not passed to the card here.
                Call PCI_8164.B_8164_set_int_factor(j + 4 * i, int_factor(j + 4 * i))
                Call PCI_8164.B_8164_set_pls_outmode(j + 4 * i, Pulse_output_mode(j + 4 * i)) '# PLS OUT
                Call PCI_8164.B_8164_set_feedback_src(j + 4 * i, Pulse_input_source(j + 4 * i)) '# FEEDBACK DATA SOURCE
                ' The input pulse mode and logic are sent in one call, after the feedback source
                ' for that axis has been set.
                Call PCI_8164.B_8164_set_pls_iptmode(j + 4 * i, Pulse_input_mode(j + 4 * i), Pulse_input_logic(j + 4 * i)) '# PLS IN
                ' move_ratio here is never zero, because the defaults pass replaced every zero
                ' with 1 before this loop.
                Call PCI_8164.B_8164_set_move_ratio(j + 4 * i, move_ratio(j + 4 * i))
            Next j
        Next i

    End Sub
End Class
