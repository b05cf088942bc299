' Loads motion settings for 48 per-axis slots and 12 two-axis slots from two binary files in the
' folder held in WinDir, then applies the per-axis settings card by card through the PCI_8164 set
' calls. Each file is handled the same way: if it is absent, it is created by writing the arrays'
' current in-memory values in a fixed order, and then it is read back from the start in that same
' order. 8164.ini holds the signal, homing, pulse and interrupt arrays. 8164MC.ini holds speed,
' single-axis, manual-pulser and two-axis move arrays. Because home_move_mode is stored in both
' files, the value applied to the cards is the one read last, from 8164MC.ini.
Option Strict Off
Option Explicit On
Imports VB = Microsoft.VisualBasic
Partial Friend Class twoaxisoperate64
	Inherits System.Windows.Forms.Form

	''' <summary>
	''' Uses the fixed file channel 3 for 8164.ini and then channel 1 for 8164MC.ini, closing each
	''' before moving on. The card loop at the end runs only after both files have been read, so
	''' every value it sends is a loaded value.
	''' </summary>
	Public Sub Load_Config64()
        ' j walks either the 48 per-axis slots (0 to 47) or the 12 two-axis slots (0 to 11),
        ' depending on the block. CardSeq is used only in the final card loop.
        Dim j, CardSeq As Integer

        desFile = WinDir & "\8164.ini"
        ' When Dir finds no file at this path, opening it in Binary mode creates it. The arrays'
        ' current values are then written as the file's first contents, so the read-back below
        ' always finds every field it expects.
        If Dir(desFile) = "" Then
            FileOpen(3, desFile, OpenMode.Binary)

            ' Seeking to byte 1 puts the write position at the start. Each FilePut without a
            ' record number writes at the current position and advances it, so the blocks are
            ' packed back to back in loop order, with no header or separators.
            Seek(3, 1)
            j = 0
            ' Each block writes all 48 elements of one array, with j running from 0 to 47. A
            ' block's byte width comes from its array's declared element type, so changing a type,
            ' or inserting a block anywhere but the end, shifts every later field in files already
            ' on disk.
            Do While Not j > 47
                FilePut(3, hEvent(j),  )
                j = j + 1
            Loop
            j = 0
            Do While Not j > 47
                FilePut(3, Int_count(j),  )
                j = j + 1
            Loop
            j = 0
            Do While Not j > 47
                FilePut(3, Event_int_factor(j),  )
                j = j + 1
            Loop
            j = 0
            Do While Not j > 47
                FilePut(3, Error_int_factor(j),  )
                j = j + 1
            Loop
            j = 0
            Do While Not j > 47
                FilePut(3, alm_logic(j),  )
                j = j + 1
            Loop
            j = 0
            Do While Not j > 47
                FilePut(3, alm_mode(j),  )
                j = j + 1
            Loop
            j = 0
            Do While Not j > 47
                FilePut(3, inp_logic(j),  )
                j = j + 1
            Loop
            j = 0
            Do While Not j > 47
                FilePut(3, inp_enable(j),  )
                j = j + 1
            Loop
            j = 0
            Do While Not j > 47
                FilePut(3, SVON_logic(j),  )
                j = j + 1
            Loop
            j = 0
            Do While Not j > 47
                FilePut(3, el_mode(j),  )
                j = j + 1
            Loop
            j = 0
            Do While Not j > 47
                FilePut(3, org_logic(j),  )
                j = j + 1
            Loop
            j = 0
            Do While Not j > 47
                FilePut(3, ez_logic(j),  )
                j = j + 1
            Loop
            j = 0
            Do While Not j > 47
                FilePut(3, ez_count(j),  )
                j = j + 1
            Loop
            j = 0
            Do While Not j > 47
                FilePut(3, home_move_mode(j),  )
                j = j + 1
            Loop
            j = 0
            Do While Not j > 47
                FilePut(3, ERC_output(j),  )
                j = j + 1
            Loop
            j = 0
            Do While Not j > 47
                FilePut(3, ltc_logic(j),  )
                j = j + 1
            Loop
            j = 0
            Do While Not j > 47
                FilePut(3, erc_logic(j),  )
                j = j + 1
            Loop
            j = 0
            Do While Not j > 47
                FilePut(3, ERC_time(j),  )
                j = j + 1
            Loop
            j = 0
            Do While Not j > 47
                FilePut(3, sd_logic(j),  )
                j = j + 1
            Loop

            ' The sd, pulse and interrupt blocks follow the same packing, and their order here
            ' must stay identical to the read order further down.
            j = 0
            Do While Not j > 47
                FilePut(3, sd_enable(j),  )
                j = j + 1
            Loop
            j = 0
            Do While Not j > 47
                FilePut(3, sd_mode(j),  )
                j = j + 1
            Loop
            j = 0
            Do While Not j > 47
                FilePut(3, sd_latch(j),  )
                j = j + 1
            Loop
            j = 0
            Do While Not j > 47
                FilePut(3, Pulse_output_mode(j),  )
                j = j + 1
            Loop
            j = 0
            Do While Not j > 47
                FilePut(3, Pulse_input_source(j),  )
                j = j + 1
            Loop
            j = 0
            Do While Not j > 47
                FilePut(3, Pulse_input_mode(j),  )
                j = j + 1
            Loop
            j = 0
            Do While Not j > 47
                FilePut(3, Pulse_input_logic(j),  )
                j = j + 1
            Loop


            ' move_ratio is written as it stands, even when it is 0. The 0-to-1 substitution
            ' happens only after the read-back.
            j = 0
            Do While Not j > 47
                FilePut(3, move_ratio(j),  )
                j = j + 1
            Loop
            j = 0
            Do While Not j > 47
                FilePut(3, INT_enable(j),  )
                j = j + 1
            Loop
            j = 0
            Do While Not j > 47
                FilePut(3, int_factor(j),  )
                j = j + 1
            Loop
        Else
            ' An existing file is opened as it is, and nothing is written to it in this method.
            FileOpen(3, desFile, OpenMode.Binary)
        End If

        ' Both paths restart at byte 1. After creation, the position sits past the last written
        ' field, so without this Seek the reads would start beyond the data.
        Seek(3, 1)
        j = 0
        Do While Not j > 47
            FileGet(3, hEvent(j),  )
            j = j + 1
        Loop
        ' Int_count, Event_int_factor and Error_int_factor are still read, so that the position
        ' advances past their bytes. Each element is set to 0 right after it is read, so these
        ' three arrays always start at zero whatever the file holds.
        j = 0
        Do While Not j > 47
            FileGet(3, Int_count(j),  )
            Int_count(j) = 0
            j = j + 1
        Loop
        j = 0
        Do While Not j > 47
            FileGet(3, Event_int_factor(j),  )
            Event_int_factor(j) = 0
            j = j + 1
        Loop
        j = 0
        Do While Not j > 47
            FileGet(3, Error_int_factor(j),  )
            Error_int_factor(j) = 0
            j = j + 1
        Loop
        j = 0
        ' From here on, each value is kept as read. Most of these arrays are later passed to the
        ' card, indexed by axis, in the loop at the end.
        Do While Not j > 47
            FileGet(3, alm_logic(j),  )
            j = j + 1
        Loop
        j = 0
        Do While Not j > 47
            FileGet(3, alm_mode(j),  )
            j = j + 1
        Loop
        j = 0
        Do While Not j > 47
            FileGet(3, inp_logic(j),  )
            j = j + 1
        Loop
        j = 0
        Do While Not j > 47
            FileGet(3, inp_enable(j),  )
            j = j + 1
        Loop
        j = 0
        Do While Not j > 47
            FileGet(3, SVON_logic(j),  )
            j = j + 1
        Loop
        j = 0
        Do While Not j > 47
            FileGet(3, el_mode(j),  )
            j = j + 1
        Loop
        j = 0
        Do While Not j > 47
            FileGet(3, org_logic(j),  )
            j = j + 1
        Loop
        j = 0
        Do While Not j > 47
            FileGet(3, ez_logic(j),  )
            j = j + 1
        Loop
        j = 0
        Do While Not j > 47
            FileGet(3, ez_count(j),  )
            j = j + 1
        Loop
        j = 0
        Do While Not j > 47
            ' The home_move_mode loaded here does not last: 8164MC.ini stores the same array
            ' again, and that later read replaces it.
            FileGet(3, home_move_mode(j),  )
            j = j + 1
        Loop
        j = 0
        Do While Not j > 47
            FileGet(3, ERC_output(j),  )
            j = j + 1
        Loop
        j = 0
        Do While Not j > 47
            FileGet(3, ltc_logic(j),  )
            j = j + 1
        Loop
        j = 0
        Do While Not j > 47
            FileGet(3, erc_logic(j),  )
            j = j + 1
        Loop
        j = 0
        Do While Not j > 47
            FileGet(3, ERC_time(j),  )
            j = j + 1
        Loop
        j = 0
        Do While Not j > 47
            FileGet(3, sd_logic(j),  )
            j = j + 1
        Loop

        j = 0
        Do While Not j > 47
            FileGet(3, sd_enable(j),  )
            j = j + 1
        Loop
        j = 0
        Do While Not j > 47
            FileGet(3, sd_mode(j),  )
            j = j + 1
        Loop
        j = 0
        Do While Not j > 47
            FileGet(3, sd_latch(j),  )
            j = j + 1
        Loop
        j = 0
        Do While Not j > 47
            FileGet(3, Pulse_output_mode(j),  )
            j = j + 1
        Loop
        j = 0
        Do While Not j > 47
            FileGet(3, Pulse_input_source(j),  )
            j = j + 1
        Loop
        j = 0
        Do While Not j > 47
            FileGet(3, Pulse_input_mode(j),  )
            j = j + 1
        Loop
        j = 0
        Do While Not j > 47
            FileGet(3, Pulse_input_logic(j),  )
            j = j + 1
        Loop


        ' move_ratio may come back as 0 here. The loop after FileClose turns any such 0 into 1.
        j = 0
        Do While Not j > 47
            FileGet(3, move_ratio(j),  )
            j = j + 1
        Loop
        j = 0
        Do While Not j > 47
            FileGet(3, INT_enable(j),  )
            j = j + 1
        Loop
        j = 0
        Do While Not j > 47
            FileGet(3, int_factor(j),  )
            j = j + 1
        Loop

        ' Channel 3 is released here. 8164.ini is not touched again in this method.
        FileClose(3)
        j = 0
        ' This Do...Loop Until covers j = 0 to 47, the same range as the read loops. For example,
        ' an axis whose move_ratio was stored as 0 is sent to B_8164_set_move_ratio as 1, so the
        ' ratio the card receives is never 0.
        Do
            If move_ratio(j) = 0 Then move_ratio(j) = 1
            ' Speed_range is not part of 8164.ini. This 100000 default ends up on disk only when
            ' 8164MC.ini is created below, because the default is the value first written into the
            ' new file. When that file already exists, the read below replaces Speed_range with
            ' the stored values, zeros included.
            If Speed_range(j) = 0 Then Speed_range(j) = 100000.0#
            j = j + 1
        Loop Until j > 47

        ' The second file follows the same create-then-read pattern on channel 1. Its 48-slot
        ' single-axis and manual-pulser blocks come first, followed by the 12-slot two-axis linear
        ' and circular blocks.
        desFile = WinDir & "\8164MC.ini"
        If Dir(desFile) = "" Then
            FileOpen(1, desFile, OpenMode.Binary)

            ' As with the first file, fields are packed in loop order starting at byte 1, and the
            ' read section must mirror this sequence exactly.
            Seek(1, 1)
            j = 0
            Do While Not j > 47
                ' On first creation, this block stores the Speed_range values after the
                ' zero-to-100000 default above has been applied.
                FilePut(1, Speed_range(j),  )
                j = j + 1
            Loop
            j = 0
            Do While Not j > 47
                FilePut(1, Fix_speed_flag(j),  )
                j = j + 1
            Loop
            j = 0
            Do While Not j > 47
                FilePut(1, Single_axis_move_profile(j),  )
                j = j + 1
            Loop
            j = 0
            Do While Not j > 47
                FilePut(1, Single_axis_move_mode(j),  )
                j = j + 1
            Loop
            j = 0
            Do While Not j > 47
                FilePut(1, Single_axis_move_repeat_mode(j),  )
                j = j + 1
            Loop

            j = 0
            Do While Not j > 47
                FilePut(1, Single_axis_move_position_abs1(j),  )
                j = j + 1
            Loop
            j = 0
            Do While Not j > 47
                FilePut(1, Single_axis_move_position_abs2(j),  )
                j = j + 1
            Loop
            j = 0
            Do While Not j > 47
                FilePut(1, Single_axis_move_position_rel(j),  )
                j = j + 1
            Loop
            j = 0
            Do While Not j > 47
                FilePut(1, Single_axis_move_speed_min(j),  )
                j = j + 1
            Loop
            j = 0
            Do While Not j > 47
                FilePut(1, Single_axis_move_speed_max(j),  )
                j = j + 1
            Loop
            j = 0
            Do While Not j > 47
                FilePut(1, Single_axis_move_time_acc(j),  )
                j = j + 1
            Loop
            j = 0
            Do While Not j > 47
                FilePut(1, Single_axis_move_time_dec(j),  )
                j = j + 1
            Loop
            j = 0
            Do While Not j > 47
                FilePut(1, Single_axis_move_s_vsacc(j),  )
                j = j + 1
            Loop
            j = 0
            Do While Not j > 47
                FilePut(1, Single_axis_move_s_vsdec(j),  )
                j = j + 1
            Loop

            j = 0
            Do While Not j > 47
                FilePut(1, Single_axis_move_delay(j),  )
                j = j + 1
            Loop

            j = 0
            Do While Not j > 47
                FilePut(1, Manual_Pulser_move_input_mode(j),  )
                j = j + 1
            Loop
            j = 0
            Do While Not j > 47
                FilePut(1, Manual_Pulser_move_input_inverse(j),  )
                j = j + 1
            Loop
            ' home_move_mode also appears in 8164.ini. On creation, this writes the values just
            ' loaded from that file, so both files start out holding the same homing modes.
            j = 0
            Do While Not j > 47
                FilePut(1, home_move_mode(j),  )
                j = j + 1
            Loop

            ' The two-axis arrays have 12 slots, with j running from 0 to 11, not 48. The bounds
            ' of these blocks must match the read section, or every later field would be read from
            ' the wrong offset.
            j = 0
            Do While Not j > 11
                FilePut(1, Two_axis_linear_axis_select(j),  )
                j = j + 1
            Loop

            j = 0
            Do While Not j > 11
                FilePut(1, Two_axis_linear_move_profile(j),  )
                j = j + 1
            Loop
            j = 0
            Do While Not j > 11
                FilePut(1, Two_axis_linear_move_mode(j),  )
                j = j + 1
            Loop

            j = 0
            Do While Not j > 11
                FilePut(1, Two_axis_linear_move_position1(j),  )
                j = j + 1
            Loop
            j = 0
            Do While Not j > 11
                FilePut(1, Two_axis_linear_move_position2(j),  )
                j = j + 1
            Loop
            j = 0
            Do While Not j > 11
                FilePut(1, Two_axis_linear_move_speed_min(j),  )
                j = j + 1
            Loop
            j = 0
            Do While Not j > 11
                FilePut(1, Two_axis_linear_move_speed_max(j),  )
                j = j + 1
            Loop
            j = 0
            Do While Not j > 11
                FilePut(1, Two_axis_linear_move_time_acc(j),  )
                j = j + 1
            Loop
            j = 0
            Do While Not j > 11
                FilePut(1, Two_axis_linear_move_time_dec(j),  )
                j = j + 1
            Loop
            j = 0
            Do While Not j > 11
                FilePut(1, Two_axis_linear_move_s_vsacc(j),  )
                j = j + 1
            Loop
            j = 0
            Do While Not j > 11
                FilePut(1, Two_axis_linear_move_s_vsdec(j),  )
                j = j + 1
            Loop

            ' The circular-move blocks start here. Like the linear ones, they use 12 slots each,
            ' ending with the acceleration, deceleration and S-curve values.
            j = 0
            Do While Not j > 11
                FilePut(1, Two_axis_circular_axis_select(j),  )
                j = j + 1
            Loop

            j = 0
            Do While Not j > 11
                FilePut(1, Two_axis_circular_move_profile(j),  )
                j = j + 1
            Loop
            j = 0
            Do While Not j > 11
                FilePut(1, Two_axis_circular_move_mode(j),  )
                j = j + 1
            Loop
            j = 0
            Do While Not j > 11
                FilePut(1, Two_axis_circular_move_direction(j),  )
                j = j + 1
            Loop

            j = 0
            Do While Not j > 11
                FilePut(1, Two_axis_circular_move_end_pos1(j),  )
                j = j + 1
            Loop
            j = 0
            Do While Not j > 11
                FilePut(1, Two_axis_circular_move_end_pos2(j),  )
                j = j + 1
            Loop
            j = 0
            Do While Not j > 11
                FilePut(1, Two_axis_circular_move_center_pos1(j),  )
                j = j + 1
            Loop
            j = 0
            Do While Not j > 11
                FilePut(1, Two_axis_circular_move_center_pos2(j),  )
                j = j + 1
            Loop
            j = 0
            Do While Not j > 11
                FilePut(1, Two_axis_circular_move_speed_min(j),  )
                j = j + 1
            Loop
            j = 0
            Do While Not j > 11
                FilePut(1, Two_axis_circular_move_speed_max(j),  )
                j = j + 1
            Loop

            j = 0
            Do While Not j > 11
                FilePut(1, Two_axis_circular_move_time_acc(j),  )
                j = j + 1
            Loop
            j = 0
            Do While Not j > 11
                FilePut(1, Two_axis_circular_move_time_dec(j),  )
                j = j + 1
            Loop
            j = 0
            Do While Not j > 11
                FilePut(1, Two_axis_circular_move_s_vsacc(j),  )
                j = j + 1
            Loop
            j = 0
            Do While Not j > 11
                FilePut(1, Two_axis_circular_move_s_vsdec(j),  )
                j = j + 1
            Loop
        Else
            ' As with 8164.ini, an existing 8164MC.ini is only opened here, and its stored values
            ' are what the read section loads.
            FileOpen(1, desFile, OpenMode.Binary)
        End If

        ' Reading restarts at byte 1 and follows the write order above: the 48-slot blocks first,
        ' then the 12-slot two-axis blocks.
        Seek(1, 1)
        j = 0
        Do While Not j > 47
            FileGet(1, Speed_range(j),  )
            j = j + 1
        Loop
        j = 0
        Do While Not j > 47
            FileGet(1, Fix_speed_flag(j),  )
            j = j + 1
        Loop
        j = 0
        Do While Not j > 47
            FileGet(1, Single_axis_move_profile(j),  )
            j = j + 1
        Loop
        j = 0
        Do While Not j > 47
            FileGet(1, Single_axis_move_mode(j),  )
            j = j + 1
        Loop
        j = 0
        Do While Not j > 47
            FileGet(1, Single_axis_move_repeat_mode(j),  )
            j = j + 1
        Loop
        j = 0
        Do While Not j > 47
            FileGet(1, Single_axis_move_position_abs1(j),  )
            j = j + 1
        Loop
        j = 0
        Do While Not j > 47
            FileGet(1, Single_axis_move_position_abs2(j),  )
            j = j + 1
        Loop
        j = 0
        Do While Not j > 47
            FileGet(1, Single_axis_move_position_rel(j),  )
            j = j + 1
        Loop
        j = 0
        Do While Not j > 47
            FileGet(1, Single_axis_move_speed_min(j),  )
            j = j + 1
        Loop
        j = 0
        Do While Not j > 47
            FileGet(1, Single_axis_move_speed_max(j),  )
            j = j + 1
        Loop
        j = 0
        Do While Not j > 47
            FileGet(1, Single_axis_move_time_acc(j),  )
            j = j + 1
        Loop
        j = 0
        Do While Not j > 47
            FileGet(1, Single_axis_move_time_dec(j),  )
            j = j + 1
        Loop
        j = 0
        Do While Not j > 47
            FileGet(1, Single_axis_move_s_vsacc(j),  )
            j = j + 1
        Loop
        j = 0
        Do While Not j > 47
            FileGet(1, Single_axis_move_s_vsdec(j),  )
            j = j + 1
        Loop
        j = 0
        Do While Not j > 47
            FileGet(1, Single_axis_move_delay(j),  )
            j = j + 1
        Loop

        j = 0
        Do While Not j > 47
            FileGet(1, Manual_Pulser_move_input_mode(j),  )
            j = j + 1
        Loop
        j = 0
        Do While Not j > 47
            FileGet(1, Manual_Pulser_move_input_inverse(j),  )
            j = j + 1
        Loop
        ' This read overwrites the home_move_mode values taken from 8164.ini. As a result,
        ' B_8164_set_home_config receives the 8164MC.ini values.
        j = 0
        Do While Not j > 47
            FileGet(1, home_move_mode(j),  )
            j = j + 1
        Loop

        ' From here on, each block reads 12 elements, matching the 12-slot writes in the creation
        ' branch.
        j = 0
        Do While Not j > 11
            FileGet(1, Two_axis_linear_axis_select(j),  )
            j = j + 1
        Loop

        j = 0
        Do While Not j > 11
            FileGet(1, Two_axis_linear_move_profile(j),  )
            j = j + 1
        Loop
        j = 0
        Do While Not j > 11
            FileGet(1, Two_axis_linear_move_mode(j),  )
            j = j + 1
        Loop

        j = 0
        Do While Not j > 11
            FileGet(1, Two_axis_linear_move_position1(j),  )
            j = j + 1
        Loop
        j = 0
        Do While Not j > 11
            FileGet(1, Two_axis_linear_move_position2(j),  )
            j = j + 1
        Loop
        j = 0
        Do While Not j > 11
            FileGet(1, Two_axis_linear_move_speed_min(j),  )
            j = j + 1
        Loop
        j = 0
        Do While Not j > 11
            FileGet(1, Two_axis_linear_move_speed_max(j),  )
            j = j + 1
        Loop
        j = 0
        Do While Not j > 11
            FileGet(1, Two_axis_linear_move_time_acc(j),  )
            j = j + 1
        Loop
        j = 0
        Do While Not j > 11
            FileGet(1, Two_axis_linear_move_time_dec(j),  )
            j = j + 1
        Loop
        j = 0
        Do While Not j > 11
            FileGet(1, Two_axis_linear_move_s_vsacc(j),  )
            j = j + 1
        Loop
        j = 0
        Do While Not j > 11
            FileGet(1, Two_axis_linear_move_s_vsdec(j),  )
            j = j + 1
        Loop

        ' The circular-move reads mirror the circular writes one block at a time. A block skipped
        ' here would shift all the following values.
        j = 0
        Do While Not j > 11
            FileGet(1, Two_axis_circular_axis_select(j),  )
            j = j + 1
        Loop

        j = 0
        Do While Not j > 11
            FileGet(1, Two_axis_circular_move_profile(j),  )
            j = j + 1
        Loop
        j = 0
        Do While Not j > 11
            FileGet(1, Two_axis_circular_move_mode(j),  )
            j = j + 1
        Loop
        j = 0
        Do While Not j > 11
            FileGet(1, Two_axis_circular_move_direction(j),  )
            j = j + 1
        Loop

        j = 0
        Do While Not j > 11
            FileGet(1, Two_axis_circular_move_end_pos1(j),  )
            j = j + 1
        Loop
        j = 0
        Do While Not j > 11
            FileGet(1, Two_axis_circular_move_end_pos2(j),  )
            j = j + 1
        Loop

        j = 0
        Do While Not j > 11
            FileGet(1, Two_axis_circular_move_center_pos1(j),  )
            j = j + 1
        Loop
        j = 0
        Do While Not j > 11
            FileGet(1, Two_axis_circular_move_center_pos2(j),  )
            j = j + 1
        Loop
        j = 0
        Do While Not j > 11
            FileGet(1, Two_axis_circular_move_speed_min(j),  )
            j = j + 1
        Loop
        j = 0
        Do While Not j > 11
            FileGet(1, Two_axis_circular_move_speed_max(j),  )
            j = j + 1
        Loop
        j = 0
        Do While Not j > 11
            FileGet(1, Two_axis_circular_move_time_acc(j),  )
            j = j + 1
        Loop
        j = 0
        Do While Not j > 11
            FileGet(1, Two_axis_circular_move_time_dec(j),  )
            j = j + 1
        Loop
        j = 0
        Do While Not j > 11
            FileGet(1, Two_axis_circular_move_s_vsacc(j),  )
            j = j + 1
        Loop
        j = 0
        Do While Not j > 11
            FileGet(1, Two_axis_circular_move_s_vsdec(j),  )
            j = j + 1
        Loop
        ' After this close, every loaded array is in memory. The card loop below uses only the
        ' 48-slot per-axis arrays, not the two-axis ones.
        FileClose(1)

        ' Axis number is j + 4 * CardSeq. Each card uses four slots, and all four are
        ' configured. For example, CardSeq 2 with j = 1 gives axis 9. The highest index is 4 *
        ' (MAX_CARDS_PCI_8164 - 1) + 3, which stays within 0 to 47 only while MAX_CARDS_PCI_8164
        ' is at most 12.
        For CardSeq = 0 To MAX_CARDS_PCI_8164 - 1
            For j = 0 To 3
                ' The same computed index selects both the target axis and its entries in every
                ' array. A card's four calls for el_mode, homing, erc and the rest therefore
                ' always use one consistent slot.
                PCI_8164.B_8164_set_el(j + 4 * CardSeq, el_mode(j + 4 * CardSeq))

                ' ERC_output here is a separate array from erc_logic and ERC_time, which go to
                ' B_8164_set_erc below. Changing one of these does not affect the others.
                PCI_8164.B_8164_set_home_config(j + 4 * CardSeq, home_move_mode(j + 4 * CardSeq), org_logic(j + 4 * CardSeq), ez_logic(j + 4 * CardSeq), ez_count(j + 4 * CardSeq), ERC_output(j + 4 * CardSeq))

                ' Only j = 2 and j = 3, the third and fourth slot of each card, get the latch
                ' logic. For example, with CardSeq 1, axes 6 and 7 receive ltc_logic, while the
                ' calls for axes 4 and 5 skip it.
                If (j > 1) Then
                    PCI_8164.B_8164_set_ltc_logic(j + 4 * CardSeq, ltc_logic(j + 4 * CardSeq))
                End If
                PCI_8164.B_8164_set_erc(j + 4 * CardSeq, erc_logic(j + 4 * CardSeq), ERC_time(j + 4 * CardSeq))

                ' The argument order here (enable, logic, latch, mode) differs from the storage
                ' order in 8164.ini (logic, enable, mode, latch). The call's order therefore
                ' cannot be taken from the file layout.
                PCI_8164.B_8164_set_sd(j + 4 * CardSeq, sd_enable(j + 4 * CardSeq), sd_logic(j + 4 * CardSeq), sd_latch(j + 4 * CardSeq), sd_mode(j + 4 * CardSeq))

                ' SVON_logic, alm_logic/alm_mode and inp_enable/inp_logic come straight from
                ' 8164.ini as read, with no defaults applied.
                PCI_8164.B_8164_set_servo(j + 4 * CardSeq, SVON_logic(j + 4 * CardSeq))
                PCI_8164.B_8164_set_alm(j + 4 * CardSeq, alm_logic(j + 4 * CardSeq), alm_mode(j + 4 * CardSeq))
                PCI_8164.B_8164_set_inp(j + 4 * CardSeq, inp_enable(j + 4 * CardSeq), inp_logic(j + 4 * CardSeq))
                ' int_factor is sent exactly as read. Unlike Event_int_factor and
                ' Error_int_factor, it is not zeroed on load.
                PCI_8164.B_8164_set_int_factor(j + 4 * CardSeq, int_factor(j + 4 * CardSeq))

                ' The pulse output mode, feedback source and pulse input mode and logic are
                ' applied in sequence, all taken from the 8164.ini blocks of the same slot.
                PCI_8164.B_8164_set_pls_outmode(j + 4 * CardSeq, Pulse_output_mode(j + 4 * CardSeq))
                PCI_8164.B_8164_set_feedback_src(j + 4 * CardSeq, Pulse_input_source(j + 4 * CardSeq))
                PCI_8164.B_8164_set_pls_iptmode(j + 4 * CardSeq, Pulse_input_mode(j + 4 * CardSeq), Pulse_input_logic(j + 4 * CardSeq))
                ' move_ratio is applied last. After the normalization above, every slot sent here
                ' holds a nonzero ratio.
                PCI_8164.B_8164_set_move_ratio(j + 4 * CardSeq, move_ratio(j + 4 * CardSeq))
            Next j
        Next CardSeq

    End Sub
End Class
