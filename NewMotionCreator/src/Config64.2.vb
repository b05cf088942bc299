' Loads per-axis motion-card settings from two binary files in the Windows directory and then
' applies them to every card's axes. For each file, a missing file is first created and filled
' with the current in-memory arrays, and then the file is read back from its first byte. The byte
' layout is set only by the order and declared types of the FilePut and FileGet loops, so the
' write block and the read block must stay in step. The arrays are shared state indexed by global
' axis number. The hardware calls at the end use whatever values the two reads leave behind.
Imports ADLINK.PCI_8164
Imports VB = Microsoft.VisualBasic
Partial Friend Class Config64
    Inherits System.Windows.Forms.Form
    Public Sub Load_Config64()
        Dim a As Integer
        Dim cardID As Integer
        Dim axisID As Integer

        ' WinDir and DesFile are not declared in this procedure, so they are shared with other
        ' code. DesFile is reused below for the second file.
        DesFile = WinDir + "\8164.ini"
        ' Dir returns an empty string when no normal file matches the path, so this branch runs
        ' only on first use. It seeds the file with whatever the arrays currently hold.
        If (Dir(DesFile, vbNormal) = "") Then
            ' Binary mode creates the file if it does not exist. File number 3 is the handle that
            ' every Seek, FilePut, FileGet and FileClose below uses for this file.
            FileOpen(3, DesFile, VB.OpenMode.Binary)
            ' VB file positions are 1-based, so position 1 is the first byte.
            Seek(3, 1)
            For a = 0 To 47
                ' Each FilePut writes the value at the current position and then advances by that
                ' value's size in bytes. The next loop therefore continues directly after this
                ' one, with no separators or field names in the file.
                FilePut(3, hEvent(a))
            Next a
            For a = 0 To 47
                FilePut(3, Int_count(a))
            Next a
            For a = 0 To 47
                FilePut(3, Event_int_factor(a))
            Next a
            For a = 0 To 47
                FilePut(3, Error_int_factor(a))
            Next a

            For a = 0 To 47
                FilePut(3, alm_logic(a))
            Next
            For a = 0 To 47
                FilePut(3, alm_mode(a))
            Next
            For a = 0 To 47
                FilePut(3, inp_logic(a))
            Next
            For a = 0 To 47
                FilePut(3, inp_enable(a))
            Next
            For a = 0 To 47
                FilePut(3, SVON_logic(a))
            Next
            For a = 0 To 47
                FilePut(3, el_mode(a))
            Next
            For a = 0 To 47
                FilePut(3, org_logic(a))
            Next
            For a = 0 To 47
                FilePut(3, ez_logic(a))
            Next
            For a = 0 To 47
                FilePut(3, ez_count(a))
            Next
            For a = 0 To 47
                FilePut(3, home_move_mode(a))
            Next
            For a = 0 To 47
                FilePut(3, ERC_output(a))
            Next
            For a = 0 To 47
                FilePut(3, ltc_logic(a))
            Next
            For a = 0 To 47
                FilePut(3, erc_logic(a))
            Next
            For a = 0 To 47
                FilePut(3, ERC_time(a))
            Next
            For a = 0 To 47
                FilePut(3, sd_logic(a))
            Next
            For a = 0 To 47
                FilePut(3, sd_enable(a))
            Next
            For a = 0 To 47
                FilePut(3, sd_mode(a))
            Next
            For a = 0 To 47
                FilePut(3, sd_latch(a))
            Next
            For a = 0 To 47
                FilePut(3, Pulse_output_mode(a))
            Next
            For a = 0 To 47
                FilePut(3, Pulse_input_source(a))
            Next
            For a = 0 To 47
                FilePut(3, Pulse_input_mode(a))
            Next
            For a = 0 To 47
                FilePut(3, Pulse_input_logic(a))
            Next
            For a = 0 To 47
                FilePut(3, move_ratio(a))
            Next
            For a = 0 To 47
                FilePut(3, INT_enable(a))
            Next
            For a = 0 To 47
                FilePut(3, int_factor(a))
            Next
        Else
            ' An existing file is opened without being written, so its stored values replace the
            ' in-memory ones in the read block below.
            FileOpen(3, DesFile, VB.OpenMode.Binary)
        End If


        ' This rewind is needed in the just-created case, because writing left the position at the
        ' end of the file. Without it, FileGet would read past the data.
        Seek(3, 1)
        For a = 0 To 47
            FileGet(3, hEvent(a))
        Next a
        ' Each value is read to move the position past its bytes and is then cleared. The stored
        ' count is therefore never used, but the slot must stay in the layout so the later fields
        ' line up.
        For a = 0 To 47
            FileGet(3, Int_count(a))
            Int_count(a) = 0
        Next a
        ' Like Int_count, these two arrays are read to keep the layout aligned and are then reset
        ' to 0.
        For a = 0 To 47
            FileGet(3, Event_int_factor(a))
            Event_int_factor(a) = 0
        Next a
        For a = 0 To 47
            FileGet(3, Error_int_factor(a))
            Error_int_factor(a) = 0
        Next a


        ' From here the read order mirrors the write order exactly. Reordering or retyping any one
        ' array shifts every later field and corrupts the values read from existing files.
        For a = 0 To 47
            FileGet(3, alm_logic(a))
        Next
        For a = 0 To 47
            FileGet(3, alm_mode(a))
        Next
        For a = 0 To 47
            FileGet(3, inp_logic(a))
        Next
        For a = 0 To 47
            FileGet(3, inp_enable(a))
        Next
        For a = 0 To 47
            FileGet(3, SVON_logic(a))
        Next
        For a = 0 To 47
            FileGet(3, el_mode(a))
        Next
        For a = 0 To 47
            FileGet(3, org_logic(a))
        Next
        For a = 0 To 47
            FileGet(3, ez_logic(a))
        Next
        For a = 0 To 47
            FileGet(3, ez_count(a))
        Next
        For a = 0 To 47
            FileGet(3, home_move_mode(a))
        Next
        For a = 0 To 47
            FileGet(3, ERC_output(a))
        Next
        For a = 0 To 47
            FileGet(3, ltc_logic(a))
        Next
        For a = 0 To 47
            FileGet(3, erc_logic(a))
        Next
        For a = 0 To 47
            FileGet(3, ERC_time(a))
        Next
        For a = 0 To 47
            FileGet(3, sd_logic(a))
        Next
        For a = 0 To 47
            FileGet(3, sd_enable(a))
        Next
        For a = 0 To 47
            FileGet(3, sd_mode(a))
        Next
        For a = 0 To 47
            FileGet(3, sd_latch(a))
        Next
        For a = 0 To 47
            FileGet(3, Pulse_output_mode(a))
        Next
        For a = 0 To 47
            FileGet(3, Pulse_input_source(a))
        Next
        For a = 0 To 47
            FileGet(3, Pulse_input_mode(a))
        Next
        For a = 0 To 47
            FileGet(3, Pulse_input_logic(a))
        Next
        For a = 0 To 47
            FileGet(3, move_ratio(a))
        Next
        For a = 0 To 47
            FileGet(3, INT_enable(a))
        Next
        For a = 0 To 47
            FileGet(3, int_factor(a))
        Next
        ' Closing releases file number 3 before file number 1 is used for the second file.
        FileClose(3)

        ' This pass runs after the first file is read but before the second one. It replaces a
        ' zero move_ratio with 1 before the value reaches B_8164_set_move_ratio.
        For a = 0 To 47
            If (move_ratio(a) = 0) Then
                move_ratio(a) = 1
            End If
            ' Speed_range is stored in the second file, not this one. When 8164MC.ini is missing,
            ' this default of 100000 is written into it for any zero entry. When the file exists,
            ' the stored value overwrites this default at the read below.
            If (Speed_range(a) = 0) Then
                Speed_range(a) = 100000
            End If
        Next

        ''''''' for NMC use '''''''
        DesFile = WinDir + "\8164MC.ini"
        ' The pattern is the same as for 8164.ini, using file number 1 for the second file.
        If (Dir(DesFile, vbNormal) = "") Then
            FileOpen(1, DesFile, VB.OpenMode.Binary)
            Seek(1, 1)
            For a = 0 To 47
                ' The first 18 blocks hold 48 per-axis entries each, in the same global axis
                ' numbering as the first file.
                FilePut(1, Speed_range(a))
            Next
            For a = 0 To 47
                FilePut(1, Fix_speed_flag(a))
            Next
            For a = 0 To 47
                FilePut(1, Single_axis_move_profile(a))
            Next
            For a = 0 To 47
                FilePut(1, Single_axis_move_mode(a))
            Next
            For a = 0 To 47
                FilePut(1, Single_axis_move_repeat_mode(a))
            Next
            For a = 0 To 47
                FilePut(1, Single_axis_move_position_abs1(a))
            Next
            For a = 0 To 47
                FilePut(1, Single_axis_move_position_abs2(a))
            Next
            For a = 0 To 47
                FilePut(1, Single_axis_move_position_rel(a))
            Next
            For a = 0 To 47
                FilePut(1, Single_axis_move_speed_min(a))
            Next
            For a = 0 To 47
                FilePut(1, Single_axis_move_speed_max(a))
            Next
            For a = 0 To 47
                FilePut(1, Single_axis_move_time_acc(a))
            Next
            For a = 0 To 47
                FilePut(1, Single_axis_move_time_dec(a))
            Next
            For a = 0 To 47
                FilePut(1, Single_axis_move_s_vsacc(a))
            Next
            For a = 0 To 47
                FilePut(1, Single_axis_move_s_vsdec(a))
            Next
            For a = 0 To 47
                FilePut(1, Single_axis_move_delay(a))
            Next
            For a = 0 To 47
                FilePut(1, Manual_Pulser_move_input_mode(a))
            Next
            For a = 0 To 47
                FilePut(1, Manual_Pulser_move_input_inverse(a))
            Next
            For a = 0 To 47
                ' home_move_mode is also stored in 8164.ini. Because this file is read second, its
                ' copy is the one that reaches B_8164_set_home_config.
                FilePut(1, home_move_mode(a))
            Next

            ' The two-axis linear and circular blocks have 12 entries each, indexed 0 to 11. Their
            ' length must match between writing and reading, like the per-axis blocks.
            For a = 0 To 11
                FilePut(1, Two_axis_linear_axis_select(a))
            Next
            For a = 0 To 11
                FilePut(1, Two_axis_linear_move_profile(a))
            Next
            For a = 0 To 11
                FilePut(1, Two_axis_linear_move_mode(a))
            Next
            For a = 0 To 11
                FilePut(1, Two_axis_linear_move_position1(a))
            Next
            For a = 0 To 11
                FilePut(1, Two_axis_linear_move_position2(a))
            Next
            For a = 0 To 11
                FilePut(1, Two_axis_linear_move_speed_min(a))
            Next
            For a = 0 To 11
                FilePut(1, Two_axis_linear_move_speed_max(a))
            Next
            For a = 0 To 11
                FilePut(1, Two_axis_linear_move_time_acc(a))
            Next
            For a = 0 To 11
                FilePut(1, Two_axis_linear_move_time_dec(a))
            Next
            For a = 0 To 11
                FilePut(1, Two_axis_linear_move_s_vsacc(a))
            Next
            For a = 0 To 11
                FilePut(1, Two_axis_linear_move_s_vsdec(a))
            Next

            For a = 0 To 11
                FilePut(1, Two_axis_circular_axis_select(a))
            Next
            For a = 0 To 11
                FilePut(1, Two_axis_circular_move_profile(a))
            Next
            For a = 0 To 11
                FilePut(1, Two_axis_circular_move_mode(a))
            Next
            For a = 0 To 11
                FilePut(1, Two_axis_circular_move_direction(a))
            Next
            For a = 0 To 11
                FilePut(1, Two_axis_circular_move_end_pos1(a))
            Next
            For a = 0 To 11
                FilePut(1, Two_axis_circular_move_end_pos2(a))
            Next
            For a = 0 To 11
                FilePut(1, Two_axis_circular_move_center_pos1(a))
            Next
            For a = 0 To 11
                FilePut(1, Two_axis_circular_move_center_pos2(a))
            Next
            For a = 0 To 11
                FilePut(1, Two_axis_circular_move_speed_min(a))
            Next
            For a = 0 To 11
                FilePut(1, Two_axis_circular_move_speed_max(a))
            Next
            For a = 0 To 11
                FilePut(1, Two_axis_circular_move_time_acc(a))
            Next
            For a = 0 To 11
                FilePut(1, Two_axis_circular_move_time_dec(a))
            Next
            For a = 0 To 11
                FilePut(1, Two_axis_circular_move_s_vsacc(a))
            Next
            For a = 0 To 11
                FilePut(1, Two_axis_circular_move_s_vsdec(a))
            Next
        Else
            ' The existing file is opened for reading only. Its contents are not checked against
            ' the expected length before the reads.
            FileOpen(1, DesFile, VB.OpenMode.Binary)
        End If

        ' The rewind serves the same purpose as for file 3: after a fresh write the position sits
        ' at the end of the file.
        Seek(1, 1)
        For a = 0 To 47
            FileGet(1, Speed_range(a))
        Next
        For a = 0 To 47
            FileGet(1, Fix_speed_flag(a))
        Next
        For a = 0 To 47
            FileGet(1, Single_axis_move_profile(a))
        Next
        For a = 0 To 47
            FileGet(1, Single_axis_move_mode(a))
        Next
        For a = 0 To 47
            FileGet(1, Single_axis_move_repeat_mode(a))
        Next
        For a = 0 To 47
            FileGet(1, Single_axis_move_position_abs1(a))
        Next
        For a = 0 To 47
            FileGet(1, Single_axis_move_position_abs2(a))
        Next
        For a = 0 To 47
            FileGet(1, Single_axis_move_position_rel(a))
        Next
        For a = 0 To 47
            FileGet(1, Single_axis_move_speed_min(a))
        Next
        For a = 0 To 47
            FileGet(1, Single_axis_move_speed_max(a))
        Next
        For a = 0 To 47
            FileGet(1, Single_axis_move_time_acc(a))
        Next
        For a = 0 To 47
            FileGet(1, Single_axis_move_time_dec(a))
        Next
        For a = 0 To 47
            FileGet(1, Single_axis_move_s_vsacc(a))
        Next
        For a = 0 To 47
            FileGet(1, Single_axis_move_s_vsdec(a))
        Next

        For a = 0 To 47
            FileGet(1, Single_axis_move_delay(a))
        Next
        For a = 0 To 47
            FileGet(1, Manual_Pulser_move_input_mode(a))
        Next
        For a = 0 To 47
            FileGet(1, Manual_Pulser_move_input_inverse(a))
        Next
        For a = 0 To 47
            ' This read overwrites the home_move_mode values taken from 8164.ini.
            FileGet(1, home_move_mode(a))
        Next

        ' The 12-entry reads must follow the per-axis reads in this same order, because the linear
        ' block starts right after the last per-axis block.
        For a = 0 To 11
            FileGet(1, Two_axis_linear_axis_select(a))
        Next
        For a = 0 To 11
            FileGet(1, Two_axis_linear_move_profile(a))
        Next
        For a = 0 To 11
            FileGet(1, Two_axis_linear_move_mode(a))
        Next
        For a = 0 To 11
            FileGet(1, Two_axis_linear_move_position1(a))
        Next
        For a = 0 To 11
            FileGet(1, Two_axis_linear_move_position2(a))
        Next
        For a = 0 To 11
            FileGet(1, Two_axis_linear_move_speed_min(a))
        Next
        For a = 0 To 11
            FileGet(1, Two_axis_linear_move_speed_max(a))
        Next
        For a = 0 To 11
            FileGet(1, Two_axis_linear_move_time_acc(a))
        Next
        For a = 0 To 11
            FileGet(1, Two_axis_linear_move_time_dec(a))
        Next
        For a = 0 To 11
            FileGet(1, Two_axis_linear_move_s_vsacc(a))
        Next
        For a = 0 To 11
            FileGet(1, Two_axis_linear_move_s_vsdec(a))
        Next

        For a = 0 To 11
            FileGet(1, Two_axis_circular_axis_select(a))
        Next
        For a = 0 To 11
            FileGet(1, Two_axis_circular_move_profile(a))
        Next
        For a = 0 To 11
            FileGet(1, Two_axis_circular_move_mode(a))
        Next
        For a = 0 To 11
            FileGet(1, Two_axis_circular_move_direction(a))
        Next
        For a = 0 To 11
            FileGet(1, Two_axis_circular_move_end_pos1(a))
        Next
        For a = 0 To 11
            FileGet(1, Two_axis_circular_move_end_pos2(a))
        Next
        For a = 0 To 11
            FileGet(1, Two_axis_circular_move_center_pos1(a))
        Next
        For a = 0 To 11
            FileGet(1, Two_axis_circular_move_center_pos2(a))
        Next
        For a = 0 To 11
            FileGet(1, Two_axis_circular_move_speed_min(a))
        Next
        For a = 0 To 11
            FileGet(1, Two_axis_circular_move_speed_max(a))
        Next
        For a = 0 To 11
            FileGet(1, Two_axis_circular_move_time_acc(a))
        Next
        For a = 0 To 11
            FileGet(1, Two_axis_circular_move_time_dec(a))
        Next
        For a = 0 To 11
            FileGet(1, Two_axis_circular_move_s_vsacc(a))
        Next
        For a = 0 To 11
            FileGet(1, Two_axis_circular_move_s_vsdec(a))
        Next

        ' Closing here releases file number 1. Every setting used by the hardware loop is now held
        ' in the arrays.
        FileClose(1)
        For cardID = 0 To MAX_CARDS_PCI_8164 - 1
        Next

        ' Each card owns four consecutive global axis numbers, cardID * 4 + axisID. For example,
        ' card 2, axis 3 uses index 11 in every per-axis array.
        For cardID = 0 To MAX_CARDS_PCI_8164 - 1

            ' Only the first axis of each card has INT_enable forced to 1 in memory, whatever the
            ' file held. B_8164_int_control is then called with the card number, not an axis
            ' number.
            INT_enable(cardID * 4) = 1
            Call B_8164_int_control(cardID, 1)
            For axisID = 0 To 3


                ' The results of these calls are discarded through Call, so a failing call does
                ' not stop the remaining axes from being configured.
                Call B_8164_set_el(cardID * 4 + axisID, el_mode(cardID * 4 + axisID))
                ' This call passes the home mode, origin logic, EZ logic, EZ count and ERC output
                ' together. It uses the home_move_mode value read last, from 8164MC.ini.
                Call B_8164_set_home_config(cardID * 4 + axisID, home_move_mode(cardID * 4 + axisID), org_logic(cardID * 4 + axisID), ez_logic(cardID * 4 + axisID), ez_count(cardID * 4 + axisID), ERC_output(cardID * 4 + axisID))
                ' Latch logic is set only for local axes 2 and 3 of each card. The ltc_logic
                ' values for axes 0 and 1 are loaded and saved but never applied here.
                If (axisID > 1) Then
                    Call B_8164_set_ltc_logic(cardID * 4 + axisID, ltc_logic(cardID * 4 + axisID))
                End If
                ' The ERC logic and ERC time are passed as a pair for the same global axis. Both
                ' come from 8164.ini.
                Call B_8164_set_erc(cardID * 4 + axisID, erc_logic(cardID * 4 + axisID), ERC_time(cardID * 4 + axisID))
                ' The argument order here is enable, logic, latch, then mode. This differs from
                ' the order in which the arrays are stored in the file, so the order must be kept
                ' as written.
                Call B_8164_set_sd(cardID * 4 + axisID, sd_enable(cardID * 4 + axisID), sd_logic(cardID * 4 + axisID), sd_latch(cardID * 4 + axisID), sd_mode(cardID * 4 + axisID))
                Call B_8164_set_servo(cardID * 4 + axisID, SVON_logic(cardID * 4 + axisID))
                Call B_8164_set_alm(cardID * 4 + axisID, alm_logic(cardID * 4 + axisID), alm_mode(cardID * 4 + axisID))
                Call B_8164_set_inp(cardID * 4 + axisID, inp_enable(cardID * 4 + axisID), inp_logic(cardID * 4 + axisID))

                ' The interrupt factor is applied per axis after the card-level interrupt setting
                ' made above.
                Call B_8164_set_int_factor(cardID * 4 + axisID, int_factor(cardID * 4 + axisID))

                Call B_8164_set_pls_outmode(cardID * 4 + axisID, Pulse_output_mode(cardID * 4 + axisID))
                Call B_8164_set_feedback_src(cardID * 4 + axisID, Pulse_input_source(cardID * 4 + axisID))
                Call B_8164_set_pls_iptmode(cardID * 4 + axisID, Pulse_input_mode(cardID * 4 + axisID), Pulse_input_logic(cardID * 4 + axisID))
                ' move_ratio has already had zeros replaced by 1, so this call receives only
                ' nonzero values.
                Call B_8164_set_move_ratio(cardID * 4 + axisID, move_ratio(cardID * 4 + axisID))
            Next
        Next
        ''''''' end of for NMC use '''''''
    End Sub
End Class
