' Saves the current per-card and per-axis motion settings, held in shared arrays, into two INI
' files in the Windows folder, with one WritePrivateProfileString call per value. The first file,
' 8102.ini, gets a System section with program, driver and DLL versions. It then gets, for each
' installed card, a CardK section with firmware and pin values and an AxisN section for each of
' that card's two axes, holding signal logic, homing, limit and slow-down settings. The second
' file, 8102MC.ini, gets the move parameters: two-axis linear and circular settings per card, and
' single-axis, pulser and speed settings per axis. The shared DesFile field picks the target file
' and is left pointing at 8102MC.ini when the method returns.
Imports System.Math
Imports VB = Microsoft.VisualBasic
Partial Friend Class XYInterpolation02
    Inherits System.Windows.Forms.Form
    '**************** Define to form parameter file ***********************

    Public Sub Save_Config02()
        ' msg usually carries the section name (System, CardK or AxisN), but in the driver-version
        ' write it carries the value text instead.
        Dim msg As String
        ' The firmware value from the first version call is never written; only the firmware
        ' values from the per-card calls in the first loop reach the file.
        Dim Firmware_Ver1 As Integer
        Dim RetVal As Integer
        ' Whatever the per-card version calls later place in Driver_Ver1 and DLL_Ver1 is not
        ' saved, because the System entries are written before that loop starts.
        Dim Driver_Ver1, DLL_Ver1 As Integer
        '====================================
        Dim wStr As Long
        '20120309
        Dim Ax2 As Integer
        ' TmpFile never holds a file name here: it carries INI key names, and once, for the
        ' driver-version write, the section name.
        Dim TmpFile As String
        Dim K As Integer
        ' Key mostly carries the value text, but it holds the section name for the program-version
        ' write and the key name for the driver-version write.
        Dim Key As String
        ' The caller's cursor is kept so it can be put back at the end; the wait cursor shows
        ' while the many synchronous file writes run.
        Dim OldCursor As Cursor = Me.Cursor

        Me.Cursor = Cursors.WaitCursor
        ' DesFile is shared state, not a local, and every write below names it, so this assignment
        ' sends every entry up to the second assignment into 8102.ini.
        DesFile = WinDir & "\8102.ini"

        ' The System section's versions come from the card in intChoiceCardNo. RetVal is never
        ' read. The locals start at 0, so 0 is written unless the call sets them.
        RetVal = B_8102_get_version(intChoiceCardNo, Firmware_Ver1, Driver_Ver1, DLL_Ver1)


        '<== 需將 Driver_Ver1 宣告為 Integer 而非String
        Key = "System"  'Add 20120309
        TmpFile = "MOTIONCREATOR_Ver"  'Add 20120309
        ' WritePrivateProfileString creates the file, section and key when they are absent and
        ' replaces an existing value, so saving again updates entries rather than adding
        ' duplicates. Its status goes into wStr and is never checked, so a failed write neither
        ' stops the save nor reports an error.
        wStr = WritePrivateProfileString(Key, TmpFile, MOTIONCREATOR_Ver, DesFile) 'Add 20120309

        TmpFile = "System"
        Key = "DRVIER_Ver"
        msg = CStr(Driver_Ver1)
        ' The arguments are section, key, value, file; here TmpFile is the section and Key the key
        ' name, so the entry still lands under System as DRVIER_Ver, spelled as it stands.
        wStr = WritePrivateProfileString(TmpFile, Key, msg, DesFile)

        msg = "System"
        TmpFile = "DLL_Ver"
        Key = CStr(DLL_Ver1)
        ' Here the roles rotate again: msg is the section, TmpFile the key name and Key the value.
        wStr = WritePrivateProfileString(msg, TmpFile, Key, DesFile)

        ' Card indices run from 0 to MAX_CARDS_PCI_8102 - 1, and only cards flagged True in
        ' CARDS_PCI_8102_Status are written. Section names use the array index, so with only cards
        ' 0 and 2 installed the file gets Card0 and Card2 and no Card1.
        For K = 0 To (MAX_CARDS_PCI_8102 - 1)
            If CARDS_PCI_8102_Status(K) = True Then 'Add 20110322
                'Add 20120309
                msg = "Card" & CStr(K)
                ' Every installed card's section gets the firmware value read from that card.
                RetVal = B_8102_get_version(K, Firmware_Ver1, Driver_Ver1, DLL_Ver1)
                TmpFile = "FIRMWARE_Ver"
                Key = CStr(Firmware_Ver1)
                ' Firmware_Ver1 is shared across the loop, so if a card's version call leaves it
                ' unset, that card is saved with the value left from the previous call.
                wStr = WritePrivateProfileString(msg, TmpFile, Key, DesFile)
                'Add 20120309

                'Add 20110315
                msg = "Card" & CStr(K)
                ' PIN23 and PIN57 are indexed by card number K, unlike the axis arrays below,
                ' which are indexed by the global axis number.
                TmpFile = "PIN23"
                Key = CStr(PIN23(K))
                wStr = WritePrivateProfileString(msg, TmpFile, Key, DesFile)

                msg = "Card" & CStr(K)
                TmpFile = "PIN57"
                Key = CStr(PIN57(K))
                wStr = WritePrivateProfileString(msg, TmpFile, Key, DesFile)

                ' Each card owns two consecutive axis numbers, 2K and 2K+1: card 0 writes Axis0
                ' and Axis1, and card 3 writes Axis6 and Axis7. Axis sections are numbered across
                ' all cards rather than restarting per card, so for the highest installed card the
                ' axis arrays are read at index 2 * K + 1.
                For Ax2 = (2 * K) To ((2 * K) + 1)
                    msg = "Axis" & CStr(Ax2)
                    TmpFile = "ALM_logic"
                    ' Each setting is one group of three steps: set the section, set the key name,
                    ' and write CStr of this axis's array element. A new setting needs another
                    ' such group, and any code reading the file back has to use the same section
                    ' and key spelling.
                    Key = CStr(alm_logic(Ax2))
                    wStr = WritePrivateProfileString(msg, TmpFile, Key, DesFile)
                    msg = "Axis" & CStr(Ax2)
                    TmpFile = "ALM_Mode"
                    Key = CStr(alm_mode(Ax2))
                    wStr = WritePrivateProfileString(msg, TmpFile, Key, DesFile)
                    msg = "Axis" & CStr(Ax2)
                    TmpFile = "INP_Enable"
                    Key = CStr(inp_enable(Ax2))
                    wStr = WritePrivateProfileString(msg, TmpFile, Key, DesFile)
                    msg = "Axis" & CStr(Ax2)
                    TmpFile = "INP_Logic"
                    Key = CStr(inp_logic(Ax2))
                    wStr = WritePrivateProfileString(msg, TmpFile, Key, DesFile)
                    msg = "Axis" & CStr(Ax2)
                    TmpFile = "LIMIT_Logic"
                    Key = CStr(LIMIT_Logic(Ax2))
                    wStr = WritePrivateProfileString(msg, TmpFile, Key, DesFile)
                    msg = "Axis" & CStr(Ax2)
                    TmpFile = "PCS_Logic"
                    Key = CStr(pcs_logic(Ax2))
                    wStr = WritePrivateProfileString(msg, TmpFile, Key, DesFile)
                    msg = "Axis" & CStr(Ax2)
                    TmpFile = "LTC_Logic"
                    Key = CStr(ltc_logic(Ax2))
                    wStr = WritePrivateProfileString(msg, TmpFile, Key, DesFile)
                    msg = "Axis" & CStr(Ax2)
                    TmpFile = "ERC_Logic"
                    Key = CStr(erc_logic(Ax2))
                    wStr = WritePrivateProfileString(msg, TmpFile, Key, DesFile)
                    msg = "Axis" & CStr(Ax2)
                    TmpFile = "ERC_Pulse_Width"
                    Key = CStr(ERC_Pulse_Width(Ax2))
                    wStr = WritePrivateProfileString(msg, TmpFile, Key, DesFile)
                    msg = "Axis" & CStr(Ax2)
                    TmpFile = "PLS_Iptmode"
                    Key = CStr(PLS_Iptmode(Ax2))
                    wStr = WritePrivateProfileString(msg, TmpFile, Key, DesFile)
                    msg = "Axis" & CStr(Ax2)
                    TmpFile = "PLS_logic"
                    Key = CStr(PLS_logic(Ax2))
                    wStr = WritePrivateProfileString(msg, TmpFile, Key, DesFile)
                    msg = "Axis" & CStr(Ax2)
                    TmpFile = "PLS_outmode"
                    Key = CStr(PLS_outmode(Ax2))
                    wStr = WritePrivateProfileString(msg, TmpFile, Key, DesFile)
                    msg = "Axis" & CStr(Ax2)
                    TmpFile = "Move_Ratio"
                    Key = CStr(move_ratio(Ax2))
                    wStr = WritePrivateProfileString(msg, TmpFile, Key, DesFile)
                    msg = "Axis" & CStr(Ax2)
                    TmpFile = "LTC_Src"
                    Key = CStr(ltc_src(Ax2))
                    wStr = WritePrivateProfileString(msg, TmpFile, Key, DesFile)
                    msg = "Axis" & CStr(Ax2)
                    TmpFile = "Feedback_Src"
                    Key = CStr(Feedback_Src(Ax2))
                    wStr = WritePrivateProfileString(msg, TmpFile, Key, DesFile)
                    'Add Add 20101217 
                    msg = "Axis" & CStr(Ax2)
                    TmpFile = "Home_mode"
                    Key = CStr(Home_mode(Ax2))
                    wStr = WritePrivateProfileString(msg, TmpFile, Key, DesFile)
                    msg = "Axis" & CStr(Ax2)
                    TmpFile = "ORG_Logic"
                    Key = CStr(org_logic(Ax2))
                    wStr = WritePrivateProfileString(msg, TmpFile, Key, DesFile)
                    msg = "Axis" & CStr(Ax2)
                    TmpFile = "EZ_Logic"
                    Key = CStr(ez_logic(Ax2))
                    wStr = WritePrivateProfileString(msg, TmpFile, Key, DesFile)
                    msg = "Axis" & CStr(Ax2)
                    TmpFile = "EZ_Count"
                    Key = CStr(ez_count(Ax2))
                    wStr = WritePrivateProfileString(msg, TmpFile, Key, DesFile)
                    msg = "Axis" & CStr(Ax2)
                    TmpFile = "ERC_Out"
                    Key = CStr(ERC_Out(Ax2))
                    wStr = WritePrivateProfileString(msg, TmpFile, Key, DesFile)
                    '================================================================
                    'Add 20110323
                    msg = "Axis" & CStr(Ax2)
                    TmpFile = "PLUS_Limit"
                    Key = CStr(PLUS_Limit(Ax2))
                    wStr = WritePrivateProfileString(msg, TmpFile, Key, DesFile)
                    msg = "Axis" & CStr(Ax2)
                    TmpFile = "NEG_Limit"
                    Key = CStr(NEG_Limit(Ax2))
                    wStr = WritePrivateProfileString(msg, TmpFile, Key, DesFile)

                    msg = "Axis" & CStr(Ax2)
                    TmpFile = "FA_Speed"
                    Key = CStr(FA_Speed(Ax2))
                    wStr = WritePrivateProfileString(msg, TmpFile, Key, DesFile)

                    'Add 20110324
                    msg = "Axis" & CStr(Ax2)
                    ' The slow-down mode, logic and latch settings go to 8102.ini, while sd_enable
                    ' for the same axis is written later into 8102MC.ini.
                    TmpFile = "SD_Mode"
                    Key = CStr(sd_mode(Ax2))
                    wStr = WritePrivateProfileString(msg, TmpFile, Key, DesFile)
                    msg = "Axis" & CStr(Ax2)
                    TmpFile = "SD_Logic"
                    Key = CStr(sd_logic(Ax2))
                    wStr = WritePrivateProfileString(msg, TmpFile, Key, DesFile)
                    msg = "Axis" & CStr(Ax2)
                    TmpFile = "SD_Latch"
                    Key = CStr(sd_latch(Ax2))
                    wStr = WritePrivateProfileString(msg, TmpFile, Key, DesFile)
                Next Ax2
            End If
        Next K

        ' Reassigning the shared DesFile switches every later write to 8102MC.ini. The CardK and
        ' AxisN sections there are separate from the same-named sections in 8102.ini.
        DesFile = WinDir & "\8102MC.ini"

        ' This uses the same installed-card filter as the first loop, so both files cover the same
        ' set of cards and the same axis numbers.
        For K = 0 To (MAX_CARDS_PCI_8102 - 1)
            If CARDS_PCI_8102_Status(K) = True Then

                msg = "Card" & CStr(K)
                TmpFile = "Two_axis_linear_axis_select"
                ' The two-axis linear and circular settings are stored once per card, in arrays
                ' indexed by K rather than by axis number.
                Key = CStr(Two_axis_linear_axis_select(K))
                wStr = WritePrivateProfileString(msg, TmpFile, Key, DesFile)

                msg = "Card" & CStr(K)
                TmpFile = "Two_axis_linear_move_profile"
                Key = CStr(Two_axis_linear_move_profile(K))
                wStr = WritePrivateProfileString(msg, TmpFile, Key, DesFile)

                msg = "Card" & CStr(K)
                TmpFile = "Two_axis_linear_move_mode"
                Key = CStr(Two_axis_linear_move_mode(K))
                wStr = WritePrivateProfileString(msg, TmpFile, Key, DesFile)


                msg = "Card" & CStr(K)
                TmpFile = "Two_axis_linear_move_position1"
                Key = CStr(Two_axis_linear_move_position1(K))
                wStr = WritePrivateProfileString(msg, TmpFile, Key, DesFile)

                msg = "Card" & CStr(K)
                TmpFile = "Two_axis_linear_move_position2"
                Key = CStr(Two_axis_linear_move_position2(K))
                wStr = WritePrivateProfileString(msg, TmpFile, Key, DesFile)
                'Add 20110302
                msg = "Card" & CStr(K)
                TmpFile = "Two_axis_linear_move_speed_min"
                Key = CStr(Two_axis_linear_move_speed_min(K))
                wStr = WritePrivateProfileString(msg, TmpFile, Key, DesFile)

                msg = "Card" & CStr(K)
                TmpFile = "Two_axis_linear_move_speed_max"
                Key = CStr(Two_axis_linear_move_speed_max(K))
                wStr = WritePrivateProfileString(msg, TmpFile, Key, DesFile)

                msg = "Card" & CStr(K)
                TmpFile = "Two_axis_linear_move_time_acc"
                Key = CStr(Two_axis_linear_move_time_acc(K))
                wStr = WritePrivateProfileString(msg, TmpFile, Key, DesFile)

                msg = "Card" & CStr(K)
                TmpFile = "Two_axis_linear_move_time_dec"
                Key = CStr(Two_axis_linear_move_time_dec(K))
                wStr = WritePrivateProfileString(msg, TmpFile, Key, DesFile)
                'Add 20110329 
                msg = "Card" & CStr(K)
                TmpFile = "Two_axis_linear_move_s_vsacc"
                Key = CStr(Two_axis_linear_move_s_vsacc(K))
                wStr = WritePrivateProfileString(msg, TmpFile, Key, DesFile)

                msg = "Card" & CStr(K)
                ' This key name is passed with a leading space, exactly as written; the same holds
                ' for the circular profile key, the circular direction key and the single-axis
                ' relative-position key.
                TmpFile = " Two_axis_linear_move_s_vsdec"
                Key = CStr(Two_axis_linear_move_s_vsdec(K))
                wStr = WritePrivateProfileString(msg, TmpFile, Key, DesFile)

                msg = "Card" & CStr(K)
                ' The circular block follows the same per-card pattern as the linear block above,
                ' with end and center positions kept as separate keys suffixed 1 and 2.
                TmpFile = "Two_axis_circular_axis_select"
                Key = CStr(Two_axis_circular_axis_select(K))
                wStr = WritePrivateProfileString(msg, TmpFile, Key, DesFile)

                msg = "Card" & CStr(K)
                TmpFile = " Two_axis_circular_move_profile"
                Key = CStr(Two_axis_circular_move_profile(K))
                wStr = WritePrivateProfileString(msg, TmpFile, Key, DesFile)

                msg = "Card" & CStr(K)
                TmpFile = "Two_axis_circular_move_mode"
                Key = CStr(Two_axis_circular_move_mode(K))
                wStr = WritePrivateProfileString(msg, TmpFile, Key, DesFile)

                msg = "Card" & CStr(K)
                TmpFile = " Two_axis_circular_move_direction"
                Key = CStr(Two_axis_circular_move_direction(K))
                wStr = WritePrivateProfileString(msg, TmpFile, Key, DesFile)
                msg = "Card" & CStr(K)
                TmpFile = "Two_axis_circular_move_end_pos1"
                Key = CStr(Two_axis_circular_move_end_pos1(K))
                wStr = WritePrivateProfileString(msg, TmpFile, Key, DesFile)

                msg = "Card" & CStr(K)
                TmpFile = "Two_axis_circular_move_end_pos2"
                Key = CStr(Two_axis_circular_move_end_pos2(K))
                wStr = WritePrivateProfileString(msg, TmpFile, Key, DesFile)

                msg = "Card" & CStr(K)
                TmpFile = "Two_axis_circular_move_center_pos1"
                Key = CStr(Two_axis_circular_move_center_pos1(K))
                wStr = WritePrivateProfileString(msg, TmpFile, Key, DesFile)

                msg = "Card" & CStr(K)
                TmpFile = "Two_axis_circular_move_center_pos2"
                Key = CStr(Two_axis_circular_move_center_pos2(K))
                wStr = WritePrivateProfileString(msg, TmpFile, Key, DesFile)

                msg = "Card" & CStr(K)
                TmpFile = "Two_axis_circular_move_speed_min"
                Key = CStr(Two_axis_circular_move_speed_min(K))
                wStr = WritePrivateProfileString(msg, TmpFile, Key, DesFile)

                msg = "Card" & CStr(K)
                TmpFile = "Two_axis_circular_move_speed_max"
                Key = CStr(Two_axis_circular_move_speed_max(K))
                wStr = WritePrivateProfileString(msg, TmpFile, Key, DesFile)

                msg = "Card" & CStr(K)
                TmpFile = "Two_axis_circular_move_time_acc"
                Key = CStr(Two_axis_circular_move_time_acc(K))
                wStr = WritePrivateProfileString(msg, TmpFile, Key, DesFile)

                msg = "Card" & CStr(K)
                TmpFile = "Two_axis_circular_move_time_dec"
                Key = CStr(Two_axis_circular_move_time_dec(K))
                wStr = WritePrivateProfileString(msg, TmpFile, Key, DesFile)
                'Add 20110329
                msg = "Card" & CStr(K)
                TmpFile = "Two_axis_circular_move_s_vsacc"
                Key = CStr(Two_axis_circular_move_s_vsacc(K))
                wStr = WritePrivateProfileString(msg, TmpFile, Key, DesFile)
                msg = "Card" & CStr(K)
                TmpFile = "Two_axis_circular_move_s_vsdec"
                Key = CStr(Two_axis_circular_move_s_vsdec(K))
                wStr = WritePrivateProfileString(msg, TmpFile, Key, DesFile)


                'END Add 20101217 
                For Ax2 = (2 * K) To ((2 * K) + 1)
                    ' This is the second pass over card K's two axes, now writing into 8102MC.ini;
                    ' for card 2 it fills Axis4 and Axis5 in that file.
                    msg = "Axis" & CStr(Ax2)
                    TmpFile = "int_factor"
                    Key = CStr(int_factor(Ax2))
                    wStr = WritePrivateProfileString(msg, TmpFile, Key, DesFile)

                    'Add 20120309    
                    msg = "Axis" & CStr(Ax2)
                    TmpFile = "Soft_Limit_enable"
                    Key = CStr(Soft_Limit_enable(Ax2))
                    wStr = WritePrivateProfileString(msg, TmpFile, Key, DesFile)

                    msg = "Axis" & CStr(Ax2)
                    TmpFile = "Soft_Limit_mode"
                    Key = CStr(Soft_Limit_mode(Ax2))
                    wStr = WritePrivateProfileString(msg, TmpFile, Key, DesFile)

                    msg = "Axis" & CStr(Ax2)
                    TmpFile = "sd_enable"
                    Key = CStr(sd_enable(Ax2))
                    wStr = WritePrivateProfileString(msg, TmpFile, Key, DesFile)
                    'Add 20120309  

                    msg = "Axis" & CStr(Ax2)
                    TmpFile = "Speed_range"
                    Key = CStr(Speed_range(Ax2))
                    wStr = WritePrivateProfileString(msg, TmpFile, Key, DesFile)
                    msg = "Axis" & CStr(Ax2)
                    TmpFile = "Fix_speed_flag"
                    Key = CStr(Fix_speed_flag(Ax2))
                    wStr = WritePrivateProfileString(msg, TmpFile, Key, DesFile)
                    msg = "Axis" & CStr(Ax2)
                    ' The single-axis move settings are stored per axis number, so the two axes of
                    ' a card can hold different profiles, positions, speeds and delays.
                    TmpFile = "Single_axis_move_profile"
                    Key = CStr(Single_axis_move_profile(Ax2))
                    wStr = WritePrivateProfileString(msg, TmpFile, Key, DesFile)
                    msg = "Axis" & CStr(Ax2)
                    TmpFile = "Single_axis_move_mode"
                    Key = CStr(Single_axis_move_mode(Ax2))
                    wStr = WritePrivateProfileString(msg, TmpFile, Key, DesFile)

                    msg = "Axis" & CStr(Ax2)
                    TmpFile = "Single_axis_move_repeat_mode"
                    Key = CStr(Single_axis_move_repeat_mode(Ax2))
                    wStr = WritePrivateProfileString(msg, TmpFile, Key, DesFile)

                    msg = "Axis" & CStr(Ax2)
                    TmpFile = "Single_axis_move_position_abs1"
                    Key = CStr(Single_axis_move_position_abs1(Ax2))
                    wStr = WritePrivateProfileString(msg, TmpFile, Key, DesFile)

                    msg = "Axis" & CStr(Ax2)
                    TmpFile = "Single_axis_move_position_abs2"
                    Key = CStr(Single_axis_move_position_abs2(Ax2))
                    wStr = WritePrivateProfileString(msg, TmpFile, Key, DesFile)

                    msg = "Axis" & CStr(Ax2)
                    TmpFile = " Single_axis_move_position_rel"
                    Key = CStr(Single_axis_move_position_rel(Ax2))
                    wStr = WritePrivateProfileString(msg, TmpFile, Key, DesFile)

                    msg = "Axis" & CStr(Ax2)
                    TmpFile = "Single_axis_move_speed_min"
                    Key = CStr(Single_axis_move_speed_min(Ax2))
                    wStr = WritePrivateProfileString(msg, TmpFile, Key, DesFile)

                    msg = "Axis" & CStr(Ax2)
                    TmpFile = "Single_axis_move_speed_max"
                    Key = CStr(Single_axis_move_speed_max(Ax2))
                    wStr = WritePrivateProfileString(msg, TmpFile, Key, DesFile)
                    msg = "Axis" & CStr(Ax2)
                    TmpFile = "Single_axis_move_time_acc"
                    Key = CStr(Single_axis_move_time_acc(Ax2))
                    wStr = WritePrivateProfileString(msg, TmpFile, Key, DesFile)
                    msg = "Axis" & CStr(Ax2)
                    TmpFile = "Single_axis_move_time_dec"
                    Key = CStr(Single_axis_move_time_dec(Ax2))
                    wStr = WritePrivateProfileString(msg, TmpFile, Key, DesFile)
                    msg = "Axis" & CStr(Ax2)
                    TmpFile = "Single_axis_move_s_vsacc"
                    Key = CStr(Single_axis_move_s_vsacc(Ax2))
                    wStr = WritePrivateProfileString(msg, TmpFile, Key, DesFile)

                    msg = "Axis" & CStr(Ax2)
                    TmpFile = "Single_axis_move_s_vsdec"
                    Key = CStr(Single_axis_move_s_vsdec(Ax2))
                    wStr = WritePrivateProfileString(msg, TmpFile, Key, DesFile)

                    msg = "Axis" & CStr(Ax2)
                    TmpFile = "Single_axis_move_delay"
                    Key = CStr(Single_axis_move_delay(Ax2))
                    wStr = WritePrivateProfileString(msg, TmpFile, Key, DesFile)

                    msg = "Axis" & CStr(Ax2)
                    ' The manual pulser input mode and inversion flag are kept per axis as well,
                    ' under the same AxisN section as that axis's single-axis move settings.
                    TmpFile = "Manual_Pulser_move_input_mode"
                    Key = CStr(Manual_Pulser_move_input_mode(Ax2))
                    wStr = WritePrivateProfileString(msg, TmpFile, Key, DesFile)

                    msg = "Axis" & CStr(Ax2)
                    TmpFile = "Manual_Pulser_move_input_inverse"
                    Key = CStr(Manual_Pulser_move_input_inverse(Ax2))
                    wStr = WritePrivateProfileString(msg, TmpFile, Key, DesFile)
                    'Add 20101217 
                    msg = "Axis" & CStr(Ax2)
                    ' This is the same Home_mode element already written to 8102.ini, so both
                    ' files get an identical value from each save.
                    TmpFile = "Home_mode"
                    Key = CStr(Home_mode(Ax2))
                    wStr = WritePrivateProfileString(msg, TmpFile, Key, DesFile)
                    'end Add 20101217
                Next Ax2
            End If
        Next K

        ' The cursor is put back only when the method reaches this line; an exception thrown by
        ' any call above leaves the wait cursor showing, because no Try/Finally surrounds the
        ' writes.
        Me.Cursor = OldCursor
    End Sub

End Class
