' Loads per-axis motion-card settings from two binary files in the Windows directory, then applies
' them to the card driver. Each file is handled the same way: if it is absent, it is created by
' writing the current in-memory arrays, and then the same arrays are read back in the same order,
' so the write and read sequences together define the file format. Between the two files,
' interrupt counters are cleared and zero move ratios and speed ranges get defaults. A final
' nested loop over cards and their four axis slots passes each axis's values to PCI_8164 calls.
' These arrays are shared with the rest of the form, and the hardware step relies on both files
' having been read first.
Option Strict Off
Option Explicit On
Imports VB = Microsoft.VisualBasic
Partial Friend Class fouraxisoperate64
    Inherits System.Windows.Forms.Form
	
	''' <summary>
	''' Fills the form's per-axis arrays from disk and applies them to every configured card. There
	''' is no error handler, so file I/O or conversion exceptions propagate to the caller.
	''' </summary>
	Public Sub Load_Config64()
        Dim m As Integer
        Dim k As Integer
		
        ' DesFile is a shared field reused for both paths; it is overwritten before the second
        ' file, so after this method it holds the 8164MC.ini path.
        [Global].DesFile = [Global].WinDir & "\8164.ini"
        If (Dir([Global].DesFile)) = "" Then 'If File doesn't exist create a File
            ' On a first run the file is seeded with whatever the arrays hold right now, so those
            ' in-memory values act as the defaults. Seek(3, 1) places the position at the first
            ' byte, since VB file positions are 1-based. File number 3 must not already be open,
            ' or FileOpen throws.
            FileOpen(3, [Global].DesFile, OpenMode.Binary) : Seek(3, 1)
            ' Each block writes 48 entries (indexes 0 to 47), one per axis, back to back with no
            ' separators. The byte width of each entry comes from the array's element type, so
            ' changing a type or the order of blocks shifts every later value in the file.
            For k = 0 To 47
                FilePut(3, hEvent(k))
            Next k
            For k = 0 To 47
                FilePut(3, Int_count(k))
            Next k
            For k = 0 To 47
                FilePut(3, Event_int_factor(k))
            Next k
            For k = 0 To 47
                FilePut(3, Error_int_factor(k))
            Next k
            For k = 0 To 47
                FilePut(3, alm_logic(k))
            Next k
            For k = 0 To 47
                FilePut(3, alm_mode(k))
            Next k
            For k = 0 To 47
                FilePut(3, inp_logic(k))
            Next k
            For k = 0 To 47
                FilePut(3, inp_enable(k))
            Next k
            For k = 0 To 47
                FilePut(3, SVON_logic(k))
            Next k
            For k = 0 To 47
                FilePut(3, el_mode(k))
            Next k
            For k = 0 To 47
                FilePut(3, org_logic(k))
            Next k
            For k = 0 To 47
                FilePut(3, ez_logic(k))
            Next k
            For k = 0 To 47
                FilePut(3, ez_count(k))
            Next k
            For k = 0 To 47
                FilePut(3, home_move_mode(k))
            Next k
            For k = 0 To 47
                FilePut(3, ERC_output(k))
            Next k
            For k = 0 To 47
                FilePut(3, ltc_logic(k))
            Next k
            For k = 0 To 47
                FilePut(3, erc_logic(k))
            Next k
            For k = 0 To 47
                FilePut(3, ERC_time(k))
            Next k
            For k = 0 To 47
                FilePut(3, sd_logic(k))
            Next k
            For k = 0 To 47
                FilePut(3, sd_enable(k))
            Next k
            For k = 0 To 47
                FilePut(3, sd_mode(k))
            Next k
            For k = 0 To 47
                FilePut(3, sd_latch(k))
            Next k
            For k = 0 To 47
                FilePut(3, Pulse_output_mode(k))
            Next k
            For k = 0 To 47
                FilePut(3, Pulse_input_source(k))
            Next k
            For k = 0 To 47
                FilePut(3, Pulse_input_mode(k))
            Next k
            For k = 0 To 47
                FilePut(3, Pulse_input_logic(k))
            Next k
            For k = 0 To 47
                FilePut(3, move_ratio(k))
            Next k
            For k = 0 To 47
                FilePut(3, INT_enable(k))
            Next k
            For k = 0 To 47
                FilePut(3, int_factor(k))
            Next k
        Else
            ' An existing file is opened without writing, so its stored values are what the reads
            ' below load.
            FileOpen(3, [Global].DesFile, OpenMode.Binary)
        End If
		
        ' Rewinds to the first byte so both paths read from the start; on the creation path the
        ' position would otherwise sit past the data just written.
        Seek(3, 1)
        ' The read blocks mirror the write blocks above one for one. A block added, removed or
        ' reordered on only one side would make every following array load bytes that belong to a
        ' different setting.
        For k = 0 To 47
            FileGet(3, hEvent(k))
        Next k
        For k = 0 To 47
            FileGet(3, Int_count(k))
            ' The stored counter is read only to advance the file position past it, then cleared,
            ' so Int_count starts at zero whatever the file holds. The two interrupt-factor arrays
            ' below are treated the same way.
            Int_count(k) = 0
        Next k
        For k = 0 To 47
            FileGet(3, Event_int_factor(k))
            Event_int_factor(k) = 0
        Next k
        For k = 0 To 47
            FileGet(3, Error_int_factor(k))
            Error_int_factor(k) = 0
        Next k
        For k = 0 To 47
            FileGet(3, alm_logic(k))
        Next k
        For k = 0 To 47
            FileGet(3, alm_mode(k))
        Next k
        For k = 0 To 47
            FileGet(3, inp_logic(k))
        Next k
        For k = 0 To 47
            FileGet(3, inp_enable(k))
        Next k
        For k = 0 To 47
            FileGet(3, SVON_logic(k))
        Next k
        For k = 0 To 47
            FileGet(3, el_mode(k))
        Next k
        For k = 0 To 47
            FileGet(3, org_logic(k))
        Next k
        For k = 0 To 47
            FileGet(3, ez_logic(k))
        Next k
        For k = 0 To 47
            FileGet(3, ez_count(k))
        Next k
        For k = 0 To 47
            FileGet(3, home_move_mode(k))
        Next k
        For k = 0 To 47
            FileGet(3, ERC_output(k))
        Next k
        For k = 0 To 47
            FileGet(3, ltc_logic(k))
        Next k
        For k = 0 To 47
            FileGet(3, erc_logic(k))
        Next k
        For k = 0 To 47
            FileGet(3, ERC_time(k))
        Next k
        For k = 0 To 47
            FileGet(3, sd_logic(k))
        Next k
        For k = 0 To 47
            FileGet(3, sd_enable(k))
        Next k
        For k = 0 To 47
            FileGet(3, sd_mode(k))
        Next k
        For k = 0 To 47
            FileGet(3, sd_latch(k))
        Next k
        For k = 0 To 47
            FileGet(3, Pulse_output_mode(k))
        Next k
        For k = 0 To 47
            FileGet(3, Pulse_input_source(k))
        Next k
        For k = 0 To 47
            FileGet(3, Pulse_input_mode(k))
        Next k
        For k = 0 To 47
            FileGet(3, Pulse_input_logic(k))
        Next k
        For k = 0 To 47
            FileGet(3, move_ratio(k))
        Next k
        For k = 0 To 47
            FileGet(3, INT_enable(k))
        Next k
        For k = 0 To 47
            FileGet(3, int_factor(k))
        Next k
        ' Closing here frees file number 3 before the second file is opened under number 1.
        FileClose(3)
		
        ' These defaults are applied after 8164.ini and before 8164MC.ini, and that order decides
        ' which of them last.
        For k = 0 To 47
            ' A ratio of 0 becomes 1. move_ratio is not stored in 8164MC.ini, so this value
            ' reaches B_8164_set_move_ratio below unchanged.
            If move_ratio(k) = 0 Then move_ratio(k) = 1
            ' Speed_range is not in 8164.ini. This default matters when 8164MC.ini is being
            ' created, since the file then receives 100000 for every zero entry. When 8164MC.ini
            ' exists, the read below replaces these values with the stored ones, zeros included.
            If Speed_range(k) = 0 Then Speed_range(k) = 100000
        Next k
		
        '8164
        [Global].DesFile = [Global].WinDir & "\8164MC.ini"
        If (Dir([Global].DesFile)) = "" Then 'If File doesn't exist create a File
            ' Same creation pattern using file number 1. The current arrays, including the
            ' just-defaulted Speed_range, become the file's initial contents.
            FileOpen(1, [Global].DesFile, OpenMode.Binary) : Seek(1, 1)
            For k = 0 To 47
                FilePut(1, Speed_range(k))
            Next k
            For k = 0 To 47
                FilePut(1, Fix_speed_flag(k))
            Next k
            'single axis
            For k = 0 To 47
                ' The single-axis move blocks are also 48 entries each, one per axis, in the same
                ' order as the read loops further down.
                FilePut(1, Single_axis_move_profile(k))
            Next k
            For k = 0 To 47
                FilePut(1, Single_axis_move_mode(k))
            Next k
            For k = 0 To 47
                FilePut(1, Single_axis_move_repeat_mode(k))
            Next k
            For k = 0 To 47
                FilePut(1, Single_axis_move_position_abs1(k))
            Next k
            For k = 0 To 47
                FilePut(1, Single_axis_move_position_abs2(k))
            Next k
            For k = 0 To 47
                FilePut(1, Single_axis_move_position_rel(k))
            Next k
            For k = 0 To 47
                FilePut(1, Single_axis_move_speed_min(k))
            Next k
            For k = 0 To 47
                FilePut(1, Single_axis_move_speed_max(k))
            Next k
            For k = 0 To 47
                FilePut(1, Single_axis_move_time_acc(k))
            Next k
            For k = 0 To 47
                FilePut(1, Single_axis_move_time_dec(k))
            Next k
            For k = 0 To 47
                FilePut(1, Single_axis_move_s_vsacc(k))
            Next k
            For k = 0 To 47
                FilePut(1, Single_axis_move_s_vsdec(k))
            Next k
            For k = 0 To 47
                FilePut(1, Single_axis_move_delay(k))
            Next k
            For k = 0 To 47
                FilePut(1, Manual_Pulser_move_input_mode(k))
            Next k
            For k = 0 To 47
                FilePut(1, Manual_Pulser_move_input_inverse(k))
            Next k
            For k = 0 To 47
                ' home_move_mode is written to both files. Because this file is read second, its
                ' values overwrite those loaded from 8164.ini and are the ones passed to
                ' B_8164_set_home_config.
                FilePut(1, home_move_mode(k))
            Next k
            'line
            For k = 0 To 11
                ' The two-axis linear and circular groups hold 12 entries each (0 to 11) rather
                ' than 48, so this file mixes 48-entry and 12-entry blocks.
                FilePut(1, Two_axis_linear_axis_select(k))
            Next k
            For k = 0 To 11
                FilePut(1, Two_axis_linear_move_profile(k))
            Next k
            For k = 0 To 11
                FilePut(1, Two_axis_linear_move_mode(k))
            Next k
            For k = 0 To 11
                FilePut(1, Two_axis_linear_move_position1(k))
            Next k
            For k = 0 To 11
                FilePut(1, Two_axis_linear_move_position2(k))
            Next k
            For k = 0 To 11
                FilePut(1, Two_axis_linear_move_speed_min(k))
            Next k
            For k = 0 To 11
                FilePut(1, Two_axis_linear_move_speed_max(k))
            Next k
            For k = 0 To 11
                FilePut(1, Two_axis_linear_move_time_acc(k))
            Next k
            For k = 0 To 11
                FilePut(1, Two_axis_linear_move_time_dec(k))
            Next k
            For k = 0 To 11
                FilePut(1, Two_axis_linear_move_s_vsacc(k))
            Next k
            For k = 0 To 11
                FilePut(1, Two_axis_linear_move_s_vsdec(k))
            Next k
            'arc
            For k = 0 To 11
                FilePut(1, Two_axis_circular_axis_select(k))
            Next k
            For k = 0 To 11
                FilePut(1, Two_axis_circular_move_profile(k))
            Next k
            For k = 0 To 11
                FilePut(1, Two_axis_circular_move_mode(k))
            Next k
            For k = 0 To 11
                FilePut(1, Two_axis_circular_move_direction(k))
            Next k
            For k = 0 To 11
                FilePut(1, Two_axis_circular_move_end_pos1(k))
            Next k
            For k = 0 To 11
                FilePut(1, Two_axis_circular_move_end_pos2(k))
            Next k
            For k = 0 To 11
                FilePut(1, Two_axis_circular_move_center_pos1(k))
            Next k
            For k = 0 To 11
                FilePut(1, Two_axis_circular_move_center_pos2(k))
            Next k
            For k = 0 To 11
                FilePut(1, Two_axis_circular_move_speed_min(k))
            Next k
            For k = 0 To 11
                FilePut(1, Two_axis_circular_move_speed_max(k))
            Next k
            For k = 0 To 11
                FilePut(1, Two_axis_circular_move_time_acc(k))
            Next k
            For k = 0 To 11
                FilePut(1, Two_axis_circular_move_time_dec(k))
            Next k
            For k = 0 To 11
                FilePut(1, Two_axis_circular_move_s_vsacc(k))
            Next k
            For k = 0 To 11
                FilePut(1, Two_axis_circular_move_s_vsdec(k))
            Next k
        Else
            ' An existing 8164MC.ini is opened for reading only; nothing in memory is written to
            ' it here.
            FileOpen(1, [Global].DesFile, OpenMode.Binary)
        End If
        ' Rewinds to the first byte, as for file 3, so reading starts at Speed_range on both
        ' paths.
        Seek(1, 1)
        For k = 0 To 47
            FileGet(1, Speed_range(k))
        Next k
        For k = 0 To 47
            FileGet(1, Fix_speed_flag(k))
        Next k
        For k = 0 To 47
            FileGet(1, Single_axis_move_profile(k))
        Next k
        For k = 0 To 47
            FileGet(1, Single_axis_move_mode(k))
        Next k
        For k = 0 To 47
            FileGet(1, Single_axis_move_repeat_mode(k))
        Next k
        For k = 0 To 47
            FileGet(1, Single_axis_move_position_abs1(k))
        Next k
        For k = 0 To 47
            FileGet(1, Single_axis_move_position_abs2(k))
        Next k
        For k = 0 To 47
            FileGet(1, Single_axis_move_position_rel(k))
        Next k
        For k = 0 To 47
            FileGet(1, Single_axis_move_speed_min(k))
        Next k
        For k = 0 To 47
            FileGet(1, Single_axis_move_speed_max(k))
        Next k
        For k = 0 To 47
            FileGet(1, Single_axis_move_time_acc(k))
        Next k
        For k = 0 To 47
            FileGet(1, Single_axis_move_time_dec(k))
        Next k
        For k = 0 To 47
            FileGet(1, Single_axis_move_s_vsacc(k))
        Next k
        For k = 0 To 47
            FileGet(1, Single_axis_move_s_vsdec(k))
        Next k
        For k = 0 To 47
            FileGet(1, Single_axis_move_delay(k))
        Next k
        For k = 0 To 47
            FileGet(1, Manual_Pulser_move_input_mode(k))
        Next k
        For k = 0 To 47
            FileGet(1, Manual_Pulser_move_input_inverse(k))
        Next k
        For k = 0 To 47
            ' This read replaces the home_move_mode values taken from 8164.ini earlier in the
            ' method.
            FileGet(1, home_move_mode(k))
        Next k
        ' The 0 to 11 range must match the write loops. A count mismatch in any block would
        ' misalign every block after it, including all the circular-move settings.
        For k = 0 To 11
            FileGet(1, Two_axis_linear_axis_select(k))
        Next k
        For k = 0 To 11
            FileGet(1, Two_axis_linear_move_profile(k))
        Next k
        For k = 0 To 11
            FileGet(1, Two_axis_linear_move_mode(k))
        Next k
        For k = 0 To 11
            FileGet(1, Two_axis_linear_move_position1(k))
        Next k
        For k = 0 To 11
            FileGet(1, Two_axis_linear_move_position2(k))
        Next k
        For k = 0 To 11
            FileGet(1, Two_axis_linear_move_speed_min(k))
        Next k
        For k = 0 To 11
            FileGet(1, Two_axis_linear_move_speed_max(k))
        Next k
        For k = 0 To 11
            FileGet(1, Two_axis_linear_move_time_acc(k))
        Next k
        For k = 0 To 11
            FileGet(1, Two_axis_linear_move_time_dec(k))
        Next k
        For k = 0 To 11
            FileGet(1, Two_axis_linear_move_s_vsacc(k))
        Next k
        For k = 0 To 11
            FileGet(1, Two_axis_linear_move_s_vsdec(k))
        Next k
        For k = 0 To 11
            FileGet(1, Two_axis_circular_axis_select(k))
        Next k
        For k = 0 To 11
            FileGet(1, Two_axis_circular_move_profile(k))
        Next k
        For k = 0 To 11
            FileGet(1, Two_axis_circular_move_mode(k))
        Next k
        For k = 0 To 11
            FileGet(1, Two_axis_circular_move_direction(k))
        Next k
        For k = 0 To 11
            FileGet(1, Two_axis_circular_move_end_pos1(k))
        Next k
        For k = 0 To 11
            FileGet(1, Two_axis_circular_move_end_pos2(k))
        Next k
        For k = 0 To 11
            FileGet(1, Two_axis_circular_move_center_pos1(k))
        Next k
        For k = 0 To 11
            FileGet(1, Two_axis_circular_move_center_pos2(k))
        Next k
        For k = 0 To 11
            FileGet(1, Two_axis_circular_move_speed_min(k))
        Next k
        For k = 0 To 11
            FileGet(1, Two_axis_circular_move_speed_max(k))
        Next k
        For k = 0 To 11
            FileGet(1, Two_axis_circular_move_time_acc(k))
        Next k
        For k = 0 To 11
            FileGet(1, Two_axis_circular_move_time_dec(k))
        Next k
        For k = 0 To 11
            FileGet(1, Two_axis_circular_move_s_vsacc(k))
        Next k
        For k = 0 To 11
            FileGet(1, Two_axis_circular_move_s_vsdec(k))
        Next k
        ' Both files are closed before any driver call, so hardware setup works only from values
        ' already in memory.
        FileClose(1)
		
        'Define H/W parameters for PCI-8164/8(s)
        For k = 0 To [Global].MAX_CARDS_PCI_8164 - 1
            ' Indexes m + 4 * k stay within the 48-entry arrays only while MAX_CARDS_PCI_8164 is
            ' 12 or less; with 12 cards the highest axis is 3 + 4 * 11 = 47.
            For m = 0 To 3
                ' Axis number is m + 4 * k, four axis slots per card. For example, card 2 with m =
                ' 1 gives axis 9. With m running 0 to 3, all four slots of each card are
                ' configured here.
                PCI_8164.B_8164_set_el(CShort(m + 4 * k), CShort(el_mode(m + 4 * k)))
                ' CShort throws OverflowException if a stored value lies outside the Short range,
                ' which stops setup for every remaining axis. The home_move_mode passed here comes
                ' from 8164MC.ini.
                PCI_8164.B_8164_set_home_config(CShort(m + 4 * k), CShort(home_move_mode(m + 4 * k)), CShort(org_logic(m + 4 * k)), CShort(ez_logic(m + 4 * k)), CShort(ez_count(m + 4 * k)), CShort(ERC_output(m + 4 * k)))
                ' Latch logic is set only for slots 2 and 3 of each card. For example, card 1
                ' configures latch on axes 6 and 7 and skips axes 4 and 5.
                If m > 1 Then
                    PCI_8164.B_8164_set_ltc_logic(CShort(m + 4 * k), CShort(ltc_logic(m + 4 * k)))
                End If
                ' The ERC and SD calls take their values straight from the arrays loaded out of
                ' 8164.ini, with each one narrowed by CShort.
                PCI_8164.B_8164_set_erc(CShort(m + 4 * k), CShort(erc_logic(m + 4 * k)), CShort(ERC_time(m + 4 * k)))
                PCI_8164.B_8164_set_sd(CShort(m + 4 * k), CShort(sd_enable(m + 4 * k)), CShort(sd_logic(m + 4 * k)), CShort(sd_latch(m + 4 * k)), CShort(sd_mode(m + 4 * k)))
                PCI_8164.B_8164_set_servo(CShort(m + 4 * k), CShort(SVON_logic(m + 4 * k)))
                PCI_8164.B_8164_set_alm(CShort(m + 4 * k), CShort(alm_logic(m + 4 * k)), CShort(alm_mode(m + 4 * k)))
                PCI_8164.B_8164_set_inp(CShort(m + 4 * k), CShort(inp_enable(m + 4 * k)), CShort(inp_logic(m + 4 * k)))
                ' int_factor is passed without CShort, in its array type; with Option Strict Off,
                ' any conversion the driver signature needs happens implicitly at the call.
                PCI_8164.B_8164_set_int_factor(CShort(m + 4 * k), int_factor(m + 4 * k))
                PCI_8164.B_8164_set_pls_outmode(CShort(m + 4 * k), CShort(Pulse_output_mode(m + 4 * k)))
                PCI_8164.B_8164_set_feedback_src(CShort(m + 4 * k), CShort(Pulse_input_source(m + 4 * k)))
                PCI_8164.B_8164_set_pls_iptmode(CShort(m + 4 * k), CShort(Pulse_input_mode(m + 4 * k)), CShort(Pulse_input_logic(m + 4 * k)))
                ' move_ratio is likewise passed unconverted, and because of the earlier default,
                ' no entry of 0 loaded from 8164.ini reaches this call.
                PCI_8164.B_8164_set_move_ratio(CShort(m + 4 * k), move_ratio(m + 4 * k))
            Next
        Next
        
    End Sub
	
End Class
