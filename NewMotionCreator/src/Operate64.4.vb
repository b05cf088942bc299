' Loads per-axis motion settings from two binary files in the Windows directory and then applies
' the signal and pulse settings to every axis of every card through the PCI_8164 calls.
' Load_Config64 handles each file the same way. If the file is absent, it is created from whatever
' the module-level arrays hold at that moment. The file is then rewound and every array is read
' back in one fixed order. The first file (8164.ini) supplies the settings sent to the hardware at
' the end, and the second (8164MC.ini) supplies single-axis, manual pulser and two-axis move
' parameters that are only loaded here. The files carry no field names or lengths, so the write
' order, the read order and each array's element type must stay identical, or every later field is
' read from the wrong offset.
Partial Friend Class Operate64
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' The order inside matters: 8164.ini is loaded first, the zero defaults for move_ratio and
    ''' Speed_range are applied next, then 8164MC.ini is loaded, and the cards are configured only
    ''' after both files are closed. File numbers 3 and 1 are fixed, so neither may already be open
    ''' when this runs, or FileOpen raises an error.
    ''' </summary>
    Public Sub Load_Config64()
        Dim ii As Integer

        '------------------------ Load Configure File --------------------------------
        DesFile = WinDir & "\8164.ini"

        ' Dir returns an empty string when nothing matches the path, so this branch runs only when
        ' the file does not exist yet. It seeds the new file with the current array contents so
        ' that the shared read below has a full record set to load.
        If Dir(DesFile) = "" Then
            ' Binary mode creates the missing file and opens it for both reading and writing, so
            ' the same file number serves the writes here and the reads after the If.
            FileOpen(3, DesFile, OpenMode.Binary)
            ' Binary file positions are 1-based, so position 1 is the first byte.
            Seek(3, 1)

            ' Each group writes 48 entries, indices 0 to 47. FilePut writes each element at the
            ' width of its declared type, so the byte offset of every later group depends on the
            ' types of all earlier ones.
            For ii = 0 To 47
                FilePut(3, hEvent64(ii)) '為了使用到MODSample 所做的更動
            Next ii
            ' Int_count, Event_int_factor and Error_int_factor are stored even though the read
            ' path clears them, so their slots only keep the later fields at their offsets.
            For ii = 0 To 47
                FilePut(3, Int_count(ii))
            Next ii
            For ii = 0 To 47
                FilePut(3, Event_int_factor(ii))
            Next
            For ii = 0 To 47
                FilePut(3, Error_int_factor(ii))
            Next
            For ii = 0 To 47
                FilePut(3, alm_logic(ii))
            Next
            For ii = 0 To 47
                FilePut(3, alm_mode(ii))
            Next
            For ii = 0 To 47
                FilePut(3, inp_logic(ii))
            Next
            For ii = 0 To 47
                FilePut(3, inp_enable(ii))
            Next
            For ii = 0 To 47
                FilePut(3, SVON_logic(ii))
            Next
            For ii = 0 To 47
                FilePut(3, el_mode(ii))
            Next
            For ii = 0 To 47
                FilePut(3, org_logic(ii))
            Next
            For ii = 0 To 47
                FilePut(3, ez_logic(ii))
            Next
            For ii = 0 To 47
                FilePut(3, ez_count(ii))
            Next
            For ii = 0 To 47
                ' home_move_mode is stored here and again in 8164MC.ini, and both copies must be
                ' written to keep each file's layout intact.
                FilePut(3, home_move_mode(ii))
            Next
            For ii = 0 To 47
                FilePut(3, ERC_output(ii))
            Next
            For ii = 0 To 47
                FilePut(3, ltc_logic(ii))
            Next
            For ii = 0 To 47
                FilePut(3, erc_logic(ii))
            Next
            For ii = 0 To 47
                FilePut(3, ERC_time(ii))
            Next
            For ii = 0 To 47
                FilePut(3, sd_logic(ii))
            Next
            For ii = 0 To 47
                FilePut(3, sd_enable(ii))
            Next
            For ii = 0 To 47
                FilePut(3, sd_mode(ii))
            Next
            For ii = 0 To 47
                FilePut(3, sd_latch(ii))
            Next
            For ii = 0 To 47
                FilePut(3, Pulse_output_mode(ii))
            Next
            For ii = 0 To 47
                FilePut(3, Pulse_input_source(ii))
            Next
            For ii = 0 To 47
                FilePut(3, Pulse_input_mode(ii))
            Next
            For ii = 0 To 47
                FilePut(3, Pulse_input_logic(ii))
            Next
            For ii = 0 To 47
                ' A 0 still held in move_ratio is stored as 0. The check after loading turns it
                ' into 1 in memory, but the file keeps the 0.
                FilePut(3, move_ratio(ii))
            Next
            For ii = 0 To 47
                FilePut(3, INT_enable(ii))
            Next
            For ii = 0 To 47
                FilePut(3, int_factor(ii))
            Next

        Else
            ' An existing file is left as it is and read with the same layout that the create
            ' branch writes.
            FileOpen(3, DesFile, OpenMode.Binary)
        End If
        ' The rewind is required after the create branch, because its writes leave the position at
        ' the end of the file and the reads would otherwise start past the data.
        Seek(3, 1)
        For ii = 0 To 47
            FileGet(3, hEvent64(ii))
        Next ii
        For ii = 0 To 47
            FileGet(3, Int_count(ii))
            ' The stored value is read only to move past its bytes, and the counter is then reset
            ' to 0, so counts do not carry over from an earlier run.
            Int_count(ii) = 0
        Next ii
        ' The two factor arrays follow the same pattern: they are read to skip their bytes and
        ' then cleared.
        For ii = 0 To 47
            FileGet(3, Event_int_factor(ii))
            Event_int_factor(ii) = 0
        Next ii
        For ii = 0 To 47
            FileGet(3, Error_int_factor(ii))
            Error_int_factor(ii) = 0
        Next ii
        For ii = 0 To 47
            FileGet(3, alm_logic(ii))
        Next
        For ii = 0 To 47
            FileGet(3, alm_mode(ii))
        Next
        For ii = 0 To 47
            FileGet(3, inp_logic(ii))
        Next
        For ii = 0 To 47
            FileGet(3, inp_enable(ii))
        Next
        For ii = 0 To 47
            FileGet(3, SVON_logic(ii))
        Next
        For ii = 0 To 47
            FileGet(3, el_mode(ii))
        Next
        For ii = 0 To 47
            FileGet(3, org_logic(ii))
        Next
        For ii = 0 To 47
            FileGet(3, ez_logic(ii))
        Next
        For ii = 0 To 47
            FileGet(3, ez_count(ii))
        Next
        For ii = 0 To 47
            FileGet(3, home_move_mode(ii))
        Next
        For ii = 0 To 47
            FileGet(3, ERC_output(ii))
        Next
        For ii = 0 To 47
            FileGet(3, ltc_logic(ii))
        Next
        For ii = 0 To 47
            FileGet(3, erc_logic(ii))
        Next
        For ii = 0 To 47
            FileGet(3, ERC_time(ii))
        Next
        For ii = 0 To 47
            FileGet(3, sd_logic(ii))
        Next
        For ii = 0 To 47
            FileGet(3, sd_enable(ii))
        Next
        For ii = 0 To 47
            FileGet(3, sd_mode(ii))
        Next
        For ii = 0 To 47
            FileGet(3, sd_latch(ii))
        Next
        For ii = 0 To 47
            FileGet(3, Pulse_output_mode(ii))
        Next
        For ii = 0 To 47
            FileGet(3, Pulse_input_source(ii))
        Next
        For ii = 0 To 47
            FileGet(3, Pulse_input_mode(ii))
        Next
        For ii = 0 To 47
            FileGet(3, Pulse_input_logic(ii))
        Next
        For ii = 0 To 47
            FileGet(3, move_ratio(ii))
        Next
        For ii = 0 To 47
            FileGet(3, INT_enable(ii))
        Next
        For ii = 0 To 47
            FileGet(3, int_factor(ii))
        Next

        ' Closing here frees file number 3, and from this point the method works only from the
        ' arrays.
        FileClose(3)
        '------------------------ Load Configure File --------------------------------
        For ii = 0 To 47
            ' A zero ratio is replaced by 1 in memory. For example, a file holding 0 for index 5
            ' leaves move_ratio(5) = 1, which is the value set_move_ratio receives below.
            If move_ratio(ii) = 0 Then move_ratio(ii) = 1
            ' This default matters mainly when 8164MC.ini is created below, because 100000 is then
            ' written into it. When that file already exists, its first read group replaces this
            ' default with the stored value, including a stored 0.
            If Speed_range(ii) = 0 Then Speed_range(ii) = 100000
        Next ii

        'Restore Data from 8164MC.INI 
        '---------------------------------------------------
        DesFile = WinDir & "\8164MC.ini"

        '------------------------ Load Configure File --------------------------------
        If Dir(DesFile) = "" Then
            ' This is the first-use branch for the second file and works the same way: it seeds
            ' the file from the current arrays and then falls through to the shared read.
            FileOpen(1, DesFile, OpenMode.Binary)
            Seek(1, 1)
            For ii = 0 To 47
                ' Speed_Range and Speed_range are the same array, because Visual Basic names are
                ' not case sensitive.
                FilePut(1, Speed_Range(ii))
            Next
            For ii = 0 To 47
                FilePut(1, Fix_speed_flag(ii))
            Next ii
            For ii = 0 To 47
                FilePut(1, Single_axis_move_profile(ii))
            Next ii
            For ii = 0 To 47
                FilePut(1, Single_axis_move_mode(ii))
            Next ii
            For ii = 0 To 47
                FilePut(1, Single_axis_move_repeat_mode(ii))    'add 1/31
            Next ii
            For ii = 0 To 47
                FilePut(1, Single_axis_move_position_abs1(ii))
            Next ii
            For ii = 0 To 47
                FilePut(1, Single_axis_move_position_abs2(ii))
            Next ii
            For ii = 0 To 47
                FilePut(1, Single_axis_move_position_rel(ii))
            Next ii
            For ii = 0 To 47
                FilePut(1, Single_axis_move_speed_min(ii))
            Next ii
            For ii = 0 To 47
                FilePut(1, Single_axis_move_speed_max(ii))
            Next ii
            For ii = 0 To 47
                FilePut(1, Single_axis_move_time_acc(ii))
            Next ii
            For ii = 0 To 47
                FilePut(1, Single_axis_move_time_dec(ii))
            Next ii
            For ii = 0 To 47
                FilePut(1, Single_axis_move_s_vsacc(ii))
            Next ii
            For ii = 0 To 47
                FilePut(1, Single_axis_move_s_vsdec(ii))
            Next ii
            For ii = 0 To 47
                FilePut(1, Single_axis_move_delay(ii))
            Next ii
            For ii = 0 To 47
                FilePut(1, Manual_Pulser_move_input_mode(ii))
            Next ii
            For ii = 0 To 47
                FilePut(1, Manual_Pulser_move_input_inverse(ii))
            Next ii
            For ii = 0 To 47
                ' home_move_mode is written again here, so this file holds its own copy, separate
                ' from the one in 8164.ini.
                FilePut(1, home_move_mode(ii))
            Next ii
            ' The two-axis groups, linear and circular, hold 12 entries each (indices 0 to 11)
            ' instead of 48, so their offsets follow directly after the 48-entry groups.
            For ii = 0 To 11
                FilePut(1, Two_axis_linear_axis_select(ii))
            Next ii
            For ii = 0 To 11
                FilePut(1, Two_axis_linear_move_profile(ii))
            Next ii
            For ii = 0 To 11
                FilePut(1, Two_axis_linear_move_mode(ii))
            Next ii
            For ii = 0 To 11
                FilePut(1, Two_axis_linear_move_position1(ii))
            Next ii
            For ii = 0 To 11
                FilePut(1, Two_axis_linear_move_position2(ii))
            Next ii
            For ii = 0 To 11
                FilePut(1, Two_axis_linear_move_speed_min(ii))
            Next ii
            For ii = 0 To 11
                FilePut(1, Two_axis_linear_move_speed_max(ii))
            Next ii
            For ii = 0 To 11
                FilePut(1, Two_axis_linear_move_time_acc(ii))
            Next ii
            For ii = 0 To 11
                FilePut(1, Two_axis_linear_move_time_dec(ii))
            Next ii
            For ii = 0 To 11
                FilePut(1, Two_axis_linear_move_s_vsacc(ii))
            Next ii
            For ii = 0 To 11
                FilePut(1, Two_axis_linear_move_s_vsdec(ii))
            Next ii
            For ii = 0 To 11
                FilePut(1, Two_axis_circular_axis_select(ii))
            Next ii
            For ii = 0 To 11
                FilePut(1, Two_axis_circular_move_profile(ii))
            Next ii
            For ii = 0 To 11
                FilePut(1, Two_axis_circular_move_mode(ii))
            Next ii
            For ii = 0 To 11
                FilePut(1, Two_axis_circular_move_direction(ii))                        '  1/25
            Next ii
            For ii = 0 To 11
                FilePut(1, Two_axis_circular_move_end_pos1(ii))
            Next ii
            For ii = 0 To 11
                FilePut(1, Two_axis_circular_move_end_pos2(ii))
            Next ii
            For ii = 0 To 11
                FilePut(1, Two_axis_circular_move_center_pos1(ii))
            Next ii
            For ii = 0 To 11
                FilePut(1, Two_axis_circular_move_center_pos2(ii))
            Next ii
            For ii = 0 To 11
                FilePut(1, Two_axis_circular_move_speed_min(ii))
            Next ii
            For ii = 0 To 11
                FilePut(1, Two_axis_circular_move_speed_max(ii))
            Next ii
            For ii = 0 To 11
                FilePut(1, Two_axis_circular_move_time_acc(ii))
            Next ii
            For ii = 0 To 11
                FilePut(1, Two_axis_circular_move_time_dec(ii))
            Next ii
            For ii = 0 To 11
                FilePut(1, Two_axis_circular_move_s_vsacc(ii))
            Next ii
            For ii = 0 To 11
                FilePut(1, Two_axis_circular_move_s_vsdec(ii))
            Next ii

        Else
            FileOpen(1, DesFile, OpenMode.Binary)
        End If
        ' This rewind is needed for the same reason as the one before the 8164.ini reads.
        Seek(1, 1)
        For ii = 0 To 47
            FileGet(1, Speed_range(ii))
        Next
        For ii = 0 To 47
            FileGet(1, Fix_speed_flag(ii))
        Next ii
        For ii = 0 To 47
            FileGet(1, Single_axis_move_profile(ii))
        Next ii
        For ii = 0 To 47
            FileGet(1, Single_axis_move_mode(ii))
        Next ii
        For ii = 0 To 47
            FileGet(1, Single_axis_move_repeat_mode(ii))   'add 1/31
        Next ii
        For ii = 0 To 47
            FileGet(1, Single_axis_move_position_abs1(ii))
        Next ii
        For ii = 0 To 47
            FileGet(1, Single_axis_move_position_abs2(ii))
        Next ii
        For ii = 0 To 47
            FileGet(1, Single_axis_move_position_rel(ii))
        Next ii
        For ii = 0 To 47
            FileGet(1, Single_axis_move_speed_min(ii))
        Next ii
        For ii = 0 To 47
            FileGet(1, Single_axis_move_speed_max(ii))
        Next ii
        For ii = 0 To 47
            FileGet(1, Single_axis_move_time_acc(ii))
        Next ii
        For ii = 0 To 47
            FileGet(1, Single_axis_move_time_dec(ii))
        Next ii
        For ii = 0 To 47
            FileGet(1, Single_axis_move_s_vsacc(ii))
        Next ii
        For ii = 0 To 47
            FileGet(1, Single_axis_move_s_vsdec(ii))
        Next ii
        For ii = 0 To 47
            FileGet(1, Single_axis_move_delay(ii))
        Next ii
        For ii = 0 To 47
            FileGet(1, Manual_Pulser_move_input_mode(ii))
        Next ii
        For ii = 0 To 47
            FileGet(1, Manual_Pulser_move_input_inverse(ii))
        Next ii
        For ii = 0 To 47
            ' This read overwrites the home_move_mode values loaded from 8164.ini, so the copy
            ' from 8164MC.ini is the one passed to set_home_config below.
            FileGet(1, home_move_mode(ii))
        Next ii
        For ii = 0 To 11
            FileGet(1, Two_axis_linear_axis_select(ii))
        Next ii
        For ii = 0 To 11
            FileGet(1, Two_axis_linear_move_profile(ii))
        Next ii
        For ii = 0 To 11
            FileGet(1, Two_axis_linear_move_mode(ii))
        Next ii
        For ii = 0 To 11
            FileGet(1, Two_axis_linear_move_position1(ii))
        Next ii
        For ii = 0 To 11
            FileGet(1, Two_axis_linear_move_position2(ii))
        Next ii
        For ii = 0 To 11
            FileGet(1, Two_axis_linear_move_speed_min(ii))
        Next ii
        For ii = 0 To 11
            FileGet(1, Two_axis_linear_move_speed_max(ii))
        Next ii
        For ii = 0 To 11
            FileGet(1, Two_axis_linear_move_time_acc(ii))
        Next ii
        For ii = 0 To 11
            FileGet(1, Two_axis_linear_move_time_dec(ii))
        Next ii
        For ii = 0 To 11
            FileGet(1, Two_axis_linear_move_s_vsacc(ii))
        Next ii
        For ii = 0 To 11
            FileGet(1, Two_axis_linear_move_s_vsdec(ii))
        Next ii
        For ii = 0 To 11
            FileGet(1, Two_axis_circular_axis_select(ii))
        Next ii
        For ii = 0 To 11
            FileGet(1, Two_axis_circular_move_profile(ii))
        Next ii
        For ii = 0 To 11
            FileGet(1, Two_axis_circular_move_mode(ii))
        Next ii
        For ii = 0 To 11
            FileGet(1, Two_axis_circular_move_direction(ii))
        Next ii
        For ii = 0 To 11
            FileGet(1, Two_axis_circular_move_end_pos1(ii))
        Next ii
        For ii = 0 To 11
            FileGet(1, Two_axis_circular_move_end_pos2(ii))
        Next ii
        For ii = 0 To 11
            FileGet(1, Two_axis_circular_move_center_pos1(ii))
        Next ii
        For ii = 0 To 11
            FileGet(1, Two_axis_circular_move_center_pos2(ii))
        Next ii
        For ii = 0 To 11
            FileGet(1, Two_axis_circular_move_speed_min(ii))
        Next ii
        For ii = 0 To 11
            FileGet(1, Two_axis_circular_move_speed_max(ii))
        Next ii
        For ii = 0 To 11
            FileGet(1, Two_axis_circular_move_time_acc(ii))
        Next ii
        For ii = 0 To 11
            FileGet(1, Two_axis_circular_move_time_dec(ii))
        Next ii
        For ii = 0 To 11
            FileGet(1, Two_axis_circular_move_s_vsacc(ii))
        Next ii
        For ii = 0 To 11
            FileGet(1, Two_axis_circular_move_s_vsdec(ii))
        Next ii

        ' Nothing in this second file feeds the hardware calls below except home_move_mode, which
        ' is read in both files.
        FileClose(1)
        '---------------------------------------------------

        Dim id_8164 As Integer
        Dim axis As Integer
        ' The arrays are flat across cards: card id_8164 owns indices 4*id_8164 to 4*id_8164+3, so
        ' card 2 axis 3 uses index 3 + 8 = 11. With 48 slots, the indices stay within 0 to 47 for
        ' up to 12 cards.
        For id_8164 = 0 To MAX_CARDS_PCI_8164 - 1
            For axis = 0 To 3
                '---------------------------------------------------
                PCI_8164.B_8164_set_el(CShort(axis + 4 * id_8164), CShort(el_mode(axis + 4 * id_8164)))
                ' The home mode goes out in a single call together with org_logic, ez_logic,
                ' ez_count and ERC_output for the same axis.
                PCI_8164.B_8164_set_home_config(CShort(axis + 4 * id_8164), CShort(home_move_mode(axis + 4 * id_8164)), CShort(org_logic(axis + 4 * id_8164)), CShort(ez_logic(axis + 4 * id_8164)), CShort(ez_count(axis + 4 * id_8164)), CShort(ERC_output(axis + 4 * id_8164)))
                ' Only axes 2 and 3 of each card receive ltc_logic, so the values loaded for axes
                ' 0 and 1 are not applied.
                If (axis > 1) Then
                    PCI_8164.B_8164_set_ltc_logic(CShort(axis + 4 * id_8164), CShort(ltc_logic(axis + 4 * id_8164)))
                End If

                ' erc_logic and ERC_time are sent together here, while ERC_output has already gone
                ' out through set_home_config.
                PCI_8164.B_8164_set_erc(CShort(axis + 4 * id_8164), CShort(erc_logic(axis + 4 * id_8164)), CShort(ERC_time(axis + 4 * id_8164)))
                PCI_8164.B_8164_set_sd(CShort(axis + 4 * id_8164), CShort(sd_enable(axis + 4 * id_8164)), CShort(sd_logic(axis + 4 * id_8164)), CShort(sd_latch(axis + 4 * id_8164)), CShort(sd_mode(axis + 4 * id_8164)))
                PCI_8164.B_8164_set_servo(CShort(axis + 4 * id_8164), CShort(SVON_logic(axis + 4 * id_8164)))
                PCI_8164.B_8164_set_alm(CShort(axis + 4 * id_8164), CShort(alm_logic(axis + 4 * id_8164)), CShort(alm_mode(axis + 4 * id_8164)))

                PCI_8164.B_8164_set_inp(CShort(axis + 4 * id_8164), CShort(inp_enable(axis + 4 * id_8164)), CShort(inp_logic(axis + 4 * id_8164)))
                ' The four pulse arrays loaded last from 8164.ini are applied in this call and the
                ' next two.
                PCI_8164.B_8164_set_pls_outmode(CShort(axis + 4 * id_8164), CShort(Pulse_output_mode(axis + 4 * id_8164)))
                PCI_8164.B_8164_set_feedback_src(CShort(axis + 4 * id_8164), CShort(Pulse_input_source(axis + 4 * id_8164)))
                PCI_8164.B_8164_set_pls_iptmode(CShort(axis + 4 * id_8164), CShort(Pulse_input_mode(axis + 4 * id_8164)), CShort(Pulse_input_logic(axis + 4 * id_8164)))
                ' move_ratio is passed without CShort, in its declared type. After the default
                ' check above, it is never 0 for any index from 0 to 47.
                PCI_8164.B_8164_set_move_ratio(CShort(axis + 4 * id_8164), move_ratio(axis + 4 * id_8164))

                '---------------------------------------------------
            Next axis
        Next id_8164
    End Sub

End Class
