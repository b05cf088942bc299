Partial Friend Class TwoDMotion02
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Arrays from here to Single_axis_move_profile are indexed by axis number (card * 2 + axis).
    ''' They hold 33 entries (0 to 32), of which Load_Config02 uses 2 * MAX_CARDS_PCI_8102.
    ''' </summary>
    Dim alm_logic(32) As Integer
    Dim alm_mode(32) As Integer
    Dim inp_logic(32) As Integer
    Dim inp_enable(32) As Integer

    ''' <summary>
    ''' Save_Config02 writes no SVON_logic key, so this value never passes through either ini file.
    ''' Load_Config02 only forwards the entry to set_servo for each configured axis.
    ''' </summary>
    Dim SVON_logic(32) As Integer

    Dim LIMIT_Logic(32) As Integer
    Dim org_logic(32) As Integer
    Dim ez_logic(32) As Integer
    Dim ez_count(32) As Integer
    ''' <summary>
    ''' Home_mode is the one axis setting kept in both files. Save_Config02 writes the same value to
    ''' 8102.ini and 8102MC.ini, and Load_Config02 reads 8102.ini first and then lets 8102MC.ini
    ''' override it.
    ''' </summary>
    Dim Home_mode(32) As Integer
    Dim ERC_Out(32) As Integer
    Dim ltc_logic(32) As Integer
    Dim ltc_src(32) As Integer
    Dim pcs_logic(32) As Integer
    Dim erc_logic(32) As Integer
    Dim ERC_Pulse_Width(32) As Integer
    Dim sd_logic(32) As Integer
    Dim sd_enable(32) As Integer
    Dim sd_mode(32) As Integer
    Dim sd_latch(32) As Integer
    'move
    Dim PLS_outmode(32) As Integer
    Dim Feedback_Src(32) As Integer
    Dim PLS_Iptmode(32) As Integer
    Dim PLS_logic(32) As Integer
    ''' <summary>
    ''' Kept as Double and passed to set_move_ratio without narrowing. CDbl reads the text and CStr
    ''' writes it, both in the current culture's number format, so a ratio such as 0.5 keeps its
    ''' fraction.
    ''' </summary>
    Dim move_ratio(32) As Double
    'int
    Dim INT_enable(32) As Integer
    Dim int_factor(32) As Integer
    Dim Soft_Limit_enable(32) As Integer
    Dim Soft_Limit_mode(32) As Integer
    Dim Limit_mode(32) As Integer
    ''' <summary>
    ''' The soft limits stay Double in memory and in the files, but they reach set_soft_limit as
    ''' Integer through CInt. For example, 1000.7 is applied as 1001 while 1000.7 is still what gets
    ''' saved.
    ''' </summary>
    Dim PLUS_Limit(32) As Double
    Dim NEG_Limit(32) As Double
    ''' <summary>
    ''' Passed to set_fa_speed as a Double. A missing FA_Speed key gives 0, and this value gets no
    ''' default.
    ''' </summary>
    Dim FA_Speed(32) As Double
    ''' <summary>
    ''' Load_Config02 turns a zero here into 100000, so Save_Config02 writes 100000 for an axis
    ''' whose key was missing or zero. The default then becomes an explicit entry in the file.
    ''' </summary>
    Dim Speed_range(32) As Double
    ''' <summary>
    ''' The Vel_T_Curve and Vel_S_Curve handlers store 0 for the T profile and 1 for the S profile.
    ''' DisplayData treats any nonzero value as S, so a file value such as 2 shows as S.
    ''' </summary>
    Dim Single_axis_move_profile(32) As Integer
    ''' <summary>
    ''' PIN23, PIN57 and the Two_axis_circular_move arrays are indexed by card number, so
    ''' MAX_CARDS_PCI_8102 entries are enough.
    ''' </summary>
    Dim PIN23(32) As Integer
    Dim PIN57(32) As Integer
    ''' <summary>
    ''' Each circular-move array holds one value per card, stored in the Card section of 8102MC.ini.
    ''' Load_Config02 only stores these values, and the form's text boxes edit them.
    ''' </summary>
    Dim Two_axis_circular_move_end_pos1(32) As Double
    Dim Two_axis_circular_move_end_pos2(32) As Double
    Dim Two_axis_circular_move_center_pos1(32) As Double
    Dim Two_axis_circular_move_center_pos2(32) As Double
    ''' <summary>
    ''' speed_min and speed_max are what DisplayData shows in T_SVel and T_MVel.
    ''' </summary>
    Dim Two_axis_circular_move_speed_min(32) As Double
    Dim Two_axis_circular_move_speed_max(32) As Double
    Dim Two_axis_circular_move_time_acc(32) As Double
    Dim Two_axis_circular_move_time_dec(32) As Double
    Dim Two_axis_circular_move_s_vsacc(32) As Double
    Dim Two_axis_circular_move_s_vsdec(32) As Double
    ''' <summary>
    ''' Reads per-card and per-axis settings from two ini files under WinDir, then applies them to
    ''' every card whose status flag is set. Cards without that flag are skipped, so their array
    ''' entries keep earlier values.
    ''' </summary>
    Sub Load_Config02()
        ' i counts cards and j counts axes. With MAX_CARDS_PCI_8102 cards, j runs from 0 up to 2 *
        ' MAX_CARDS_PCI_8102 - 1.
        Dim i As Integer
        Dim j As Integer
        Dim tempstr As String
        ' Each GetPrivateProfileString return value is stored here and then replaced by the next
        ' call.
        Dim rc As Long
        Dim sec As String
        Dim Oldc As System.Windows.Forms.Cursor

        ' The old cursor is put back when the method ends, also on an exception from a
        ' conversion below.
        Oldc = Cursor
        Cursor = System.Windows.Forms.Cursors.WaitCursor
        Try

        ' DesFile is a field shared with Save_Config02. When this method finishes, it names
        ' 8102MC.ini, the second file read.
        DesFile = WinDir & "\8102.ini"

        ' Before every read, tempstr is refilled with 255 null characters, so each call gets a new
        ' buffer of the same size.
        tempstr = New String(Chr(0), 255)
        rc = GetPrivateProfileString("System", "MOTIONCREATOR_Ver", "0", tempstr, 256, DesFile)

        tempstr = New String(Chr(0), 255)
        rc = GetPrivateProfileString("System", "DRVIER_Ver", "0", tempstr, 256, DesFile)

        tempstr = New String(Chr(0), 255)
        rc = GetPrivateProfileString("System", "DLL_Ver", "0", tempstr, 256, DesFile)

        ' A key missing from the file yields the default "0", so absent settings load as zero.
        ' Text that is not numeric makes CInt or CDbl throw.
        For i = 0 To MAX_CARDS_PCI_8102 - 1
            If (CARDS_PCI_8102_Status(i)) Then
                ' Section names are built from the numbers. Card 2 reads section Card2, and its
                ' axes read Axis4 and Axis5.
                sec = "Card" & CStr(i)

                tempstr = New String(Chr(0), 255)
                rc = GetPrivateProfileString(sec, "FIRMWARE_Ver", "0", tempstr, 256, DesFile)

                tempstr = New String(Chr(0), 255)
                rc = GetPrivateProfileString(sec, "PIN23", "0", tempstr, 256, DesFile)
                ' A fractional entry does not throw here. CInt rounds it, so the text 1.5 stores
                ' 2.
                PIN23(i) = CInt(tempstr)
                tempstr = New String(Chr(0), 255)
                rc = GetPrivateProfileString(sec, "PIN57", "0", tempstr, 256, DesFile)
                PIN57(i) = CInt(tempstr)

                ' Each card owns two consecutive axes. For example, card 1 maps to axes 2 and 3.
                For j = 2 * i To (2 * i + 1)
                    sec = "Axis" & CStr(j)

                    tempstr = New String(Chr(0), 255)
                    rc = GetPrivateProfileString(sec, "ALM_logic", "0", tempstr, 256, DesFile)
                    alm_logic(j) = CInt(tempstr)

                    tempstr = New String(Chr(0), 255)
                    rc = GetPrivateProfileString(sec, "ALM_Mode", "0", tempstr, 256, DesFile)
                    alm_mode(j) = CInt(tempstr)

                    tempstr = New String(Chr(0), 255)
                    rc = GetPrivateProfileString(sec, "INP_Enable", "0", tempstr, 256, DesFile)
                    inp_enable(j) = CInt(tempstr)

                    tempstr = New String(Chr(0), 255)
                    rc = GetPrivateProfileString(sec, "INP_Logic", "0", tempstr, 256, DesFile)
                    inp_logic(j) = CInt(tempstr)

                    tempstr = New String(Chr(0), 255)
                    rc = GetPrivateProfileString(sec, "LIMIT_Logic", "0", tempstr, 256, DesFile)
                    LIMIT_Logic(j) = CInt(tempstr)

                    tempstr = New String(Chr(0), 255)
                    rc = GetPrivateProfileString(sec, "PCS_Logic", "0", tempstr, 256, DesFile)
                    pcs_logic(j) = CInt(tempstr)

                    tempstr = New String(Chr(0), 255)
                    rc = GetPrivateProfileString(sec, "LTC_Logic", "0", tempstr, 256, DesFile)
                    ltc_logic(j) = CInt(tempstr)

                    tempstr = New String(Chr(0), 255)
                    rc = GetPrivateProfileString(sec, "ERC_Logic", "0", tempstr, 256, DesFile)
                    erc_logic(j) = CInt(tempstr)

                    tempstr = New String(Chr(0), 255)
                    rc = GetPrivateProfileString(sec, "ERC_Pulse_Width", "0", tempstr, 256, DesFile)
                    ERC_Pulse_Width(j) = CInt(tempstr)

                    tempstr = New String(Chr(0), 255)
                    rc = GetPrivateProfileString(sec, "PLS_Iptmode", "0", tempstr, 256, DesFile)
                    PLS_Iptmode(j) = CInt(tempstr)

                    tempstr = New String(Chr(0), 255)
                    rc = GetPrivateProfileString(sec, "PLS_logic", "0", tempstr, 256, DesFile)
                    PLS_logic(j) = CInt(tempstr)

                    tempstr = New String(Chr(0), 255)
                    rc = GetPrivateProfileString(sec, "PLS_outmode", "0", tempstr, 256, DesFile)
                    PLS_outmode(j) = CInt(tempstr)

                    tempstr = New String(Chr(0), 255)
                    rc = GetPrivateProfileString(sec, "Move_Ratio", "0", tempstr, 256, DesFile)
                    ' Move_Ratio, PLUS_Limit, NEG_Limit and FA_Speed are the axis keys of 8102.ini
                    ' converted with CDbl. Every other axis key there goes through CInt.
                    move_ratio(j) = CDbl(tempstr)

                    tempstr = New String(Chr(0), 255)
                    rc = GetPrivateProfileString(sec, "LTC_Src", "0", tempstr, 256, DesFile)
                    ltc_src(j) = CInt(tempstr)

                    tempstr = New String(Chr(0), 255)
                    rc = GetPrivateProfileString(sec, "Feedback_Src", "0", tempstr, 256, DesFile)
                    Feedback_Src(j) = CInt(tempstr)

                    tempstr = New String(Chr(0), 255)
                    rc = GetPrivateProfileString(sec, "Home_mode", "0", tempstr, 256, DesFile)
                    Home_mode(j) = CInt(tempstr)

                    tempstr = New String(Chr(0), 255)
                    rc = GetPrivateProfileString(sec, "ORG_Logic", "0", tempstr, 256, DesFile)
                    org_logic(j) = CInt(tempstr)

                    tempstr = New String(Chr(0), 255)
                    rc = GetPrivateProfileString(sec, "EZ_Logic", "0", tempstr, 256, DesFile)
                    ez_logic(j) = CInt(tempstr)

                    tempstr = New String(Chr(0), 255)
                    rc = GetPrivateProfileString(sec, "EZ_Count", "0", tempstr, 256, DesFile)
                    ez_count(j) = CInt(tempstr)

                    tempstr = New String(Chr(0), 255)
                    rc = GetPrivateProfileString(sec, "ERC_Out", "0", tempstr, 256, DesFile)
                    ERC_Out(j) = CInt(tempstr)

                    tempstr = New String(Chr(0), 255)
                    rc = GetPrivateProfileString(sec, "PLUS_Limit", "0", tempstr, 256, DesFile)
                    PLUS_Limit(j) = CDbl(tempstr)

                    tempstr = New String(Chr(0), 255)
                    rc = GetPrivateProfileString(sec, "NEG_Limit", "0", tempstr, 256, DesFile)
                    NEG_Limit(j) = CDbl(tempstr)

                    tempstr = New String(Chr(0), 255)
                    rc = GetPrivateProfileString(sec, "FA_Speed", "0", tempstr, 256, DesFile)
                    FA_Speed(j) = CDbl(tempstr)

                    tempstr = New String(Chr(0), 255)
                    rc = GetPrivateProfileString(sec, "SD_Mode", "0", tempstr, 256, DesFile)
                    sd_mode(j) = CInt(tempstr)

                    tempstr = New String(Chr(0), 255)
                    rc = GetPrivateProfileString(sec, "SD_Logic", "0", tempstr, 256, DesFile)
                    sd_logic(j) = CInt(tempstr)

                    tempstr = New String(Chr(0), 255)
                    rc = GetPrivateProfileString(sec, "SD_Latch", "0", tempstr, 256, DesFile)
                    sd_latch(j) = CInt(tempstr)

                    tempstr = New String(Chr(0), 255)
                    rc = GetPrivateProfileString(sec, "Limit_mode", "0", tempstr, 256, DesFile)
                    Limit_mode(j) = CInt(tempstr)

                    ' A missing Move_Ratio reads as 0, which is replaced by 1 before
                    ' set_move_ratio receives it.
                    If move_ratio(j) = 0 Then
                        move_ratio(j) = 1
                    End If
                    ' Speed_range is read only from 8102MC.ini, later in the method, so this test
                    ' sees the value held from before the call. The later read applies the same
                    ' 100000 default again.
                    If Speed_range(j) = 0 Then
                        Speed_range(j) = 100000
                    End If
                Next
            End If
        Next

        ' The second file is read only after the first loop has filled every axis array. The calls
        ' below use values from both files.
        DesFile = WinDir & "\8102MC.ini"
        For i = 0 To MAX_CARDS_PCI_8102 - 1
            If (CARDS_PCI_8102_Status(i)) Then
                sec = "Card" & CStr(i)

                tempstr = New String(Chr(0), 255)
                rc = GetPrivateProfileString(sec, "Two_axis_circular_move_end_pos1", "0", tempstr, 256, DesFile)
                ' The ten circular-move keys are read once per card, before either of its axes.
                ' None of them is passed to the hardware in this method.
                Two_axis_circular_move_end_pos1(i) = CDbl(tempstr)

                tempstr = New String(Chr(0), 255)
                rc = GetPrivateProfileString(sec, "Two_axis_circular_move_end_pos2", "0", tempstr, 256, DesFile)
                Two_axis_circular_move_end_pos2(i) = CDbl(tempstr)

                tempstr = New String(Chr(0), 255)
                rc = GetPrivateProfileString(sec, "Two_axis_circular_move_center_pos1", "0", tempstr, 256, DesFile)
                Two_axis_circular_move_center_pos1(i) = CDbl(tempstr)

                tempstr = New String(Chr(0), 255)
                rc = GetPrivateProfileString(sec, "Two_axis_circular_move_center_pos2", "0", tempstr, 256, DesFile)
                Two_axis_circular_move_center_pos2(i) = CDbl(tempstr)

                tempstr = New String(Chr(0), 255)
                rc = GetPrivateProfileString(sec, "Two_axis_circular_move_speed_min", "0", tempstr, 256, DesFile)
                Two_axis_circular_move_speed_min(i) = CDbl(tempstr)

                tempstr = New String(Chr(0), 255)
                rc = GetPrivateProfileString(sec, "Two_axis_circular_move_speed_max", "0", tempstr, 256, DesFile)
                Two_axis_circular_move_speed_max(i) = CDbl(tempstr)

                tempstr = New String(Chr(0), 255)
                rc = GetPrivateProfileString(sec, "Two_axis_circular_move_time_acc", "0", tempstr, 256, DesFile)
                Two_axis_circular_move_time_acc(i) = CDbl(tempstr)

                tempstr = New String(Chr(0), 255)
                rc = GetPrivateProfileString(sec, "Two_axis_circular_move_time_dec", "0", tempstr, 256, DesFile)
                Two_axis_circular_move_time_dec(i) = CDbl(tempstr)

                tempstr = New String(Chr(0), 255)
                rc = GetPrivateProfileString(sec, "Two_axis_circular_move_s_vsacc", "0", tempstr, 256, DesFile)
                Two_axis_circular_move_s_vsacc(i) = CDbl(tempstr)

                tempstr = New String(Chr(0), 255)
                rc = GetPrivateProfileString(sec, "Two_axis_circular_move_s_vsdec", "0", tempstr, 256, DesFile)
                Two_axis_circular_move_s_vsdec(i) = CDbl(tempstr)

                ' Same two-axis mapping as above. The hardware calls for an axis come after all of
                ' that axis's keys from both files are read.
                For j = 2 * i To (2 * i + 1)
                    sec = "Axis" & CStr(j)

                    tempstr = New String(Chr(0), 255)
                    rc = GetPrivateProfileString(sec, "int_factor", "0", tempstr, 256, DesFile)
                    ' int_factor is read from 8102MC.ini, while most of the signal settings for
                    ' the same axis come from 8102.ini.
                    int_factor(j) = CInt(tempstr)

                    tempstr = New String(Chr(0), 255)
                    rc = GetPrivateProfileString(sec, "Soft_Limit_enable", "0", tempstr, 256, DesFile)
                    Soft_Limit_enable(j) = CInt(tempstr)

                    tempstr = New String(Chr(0), 255)
                    rc = GetPrivateProfileString(sec, "Soft_Limit_mode", "0", tempstr, 256, DesFile)
                    Soft_Limit_mode(j) = CInt(tempstr)

                    tempstr = New String(Chr(0), 255)
                    rc = GetPrivateProfileString(sec, "sd_enable", "0", tempstr, 256, DesFile)
                    sd_enable(j) = CInt(tempstr)

                    tempstr = New String(Chr(0), 255)
                    rc = GetPrivateProfileString(sec, "Speed_range", "0", tempstr, 256, DesFile)
                    ' A missing key and the text 0 both give 0 here, and both end as 100000. The
                    ' form can therefore never receive a zero Speed_range from this method.
                    Speed_range(j) = CDbl(tempstr)
                    If Speed_range(j) = 0 Then
                        Speed_range(j) = 100000
                    End If

                    tempstr = New String(Chr(0), 255)
                    rc = GetPrivateProfileString(sec, "Single_axis_move_profile", "0", tempstr, 256, DesFile)
                    ' The form handlers store only 0 or 1 here, but any integer found in the file
                    ' is taken as it is.
                    Single_axis_move_profile(j) = CInt(tempstr)

                    tempstr = New String(Chr(0), 255)
                    ' This second read of Home_mode replaces the value from 8102.ini. A missing
                    ' key here keeps the 8102.ini value.
                    rc = GetPrivateProfileString(sec, "Home_mode", CStr(Home_mode(j)), tempstr, 256, DesFile)
                    Home_mode(j) = CInt(tempstr)

                    ' Every CShort conversion throws OverflowException for values outside -32768
                    ' to 32767.
                    HSL_Motion.B_8102_set_limit_logic(CShort(j), CShort(LIMIT_Logic(j)))
                    ' For axis 2i, the hardware calls run in this fixed order before any key of
                    ' axis 2i + 1 is read. A conversion error on the second axis therefore leaves
                    ' the first axis already applied.
                    HSL_Motion.B_8102_set_pcs_logic(CShort(j), CShort(pcs_logic(j)))
                    HSL_Motion.B_8102_set_ltc_logic(CShort(j), CShort(ltc_logic(j)))
                    ' set_inp, set_erc, set_alm and set_pls_iptmode each take two values read from
                    ' separate keys, so the two keys of each pair are applied together in one
                    ' call.
                    HSL_Motion.B_8102_set_inp(CShort(j), CShort(inp_enable(j)), CShort(inp_logic(j)))
                    HSL_Motion.B_8102_set_erc(CShort(j), CShort(erc_logic(j)), CShort(ERC_Pulse_Width(j)))
                    HSL_Motion.B_8102_set_alm(CShort(j), CShort(alm_logic(j)), CShort(alm_mode(j)))
                    HSL_Motion.B_8102_set_pls_iptmode(CShort(j), CShort(PLS_Iptmode(j)), CShort(PLS_logic(j)))
                    HSL_Motion.B_8102_set_pls_outmode(CShort(j), CShort(PLS_outmode(j)))
                    HSL_Motion.B_8102_set_move_ratio(CShort(j), move_ratio(j))
                    HSL_Motion.B_8102_set_latch_source(CShort(j), CShort(ltc_src(j)))
                    HSL_Motion.B_8102_set_feedback_src(CShort(j), CShort(Feedback_Src(j)))
                    ' The home configuration combines Home_mode, taken from 8102MC.ini when that
                    ' key exists, with org_logic, ez_logic, ez_count and ERC_Out from 8102.ini.
                    HSL_Motion.B_8102_set_home_config(CShort(j), CShort(Home_mode(j)), CShort(org_logic(j)), CShort(ez_logic(j)), CShort(ez_count(j)), CShort(ERC_Out(j)))
                    ' CInt rounds the Double limits half to even, so 2.5 becomes 2 and 3.5 becomes
                    ' 4. Values beyond the Integer range throw.
                    HSL_Motion.B_8102_set_soft_limit(CShort(j), CInt(PLUS_Limit(j)), CInt(NEG_Limit(j)))
                    HSL_Motion.B_8102_set_fa_speed(CShort(j), FA_Speed(j))
                    ' set_sd takes logic, then latch, then mode. This differs from the order in
                    ' which the SD keys are read, so the arguments are matched by array, not by
                    ' read order.
                    HSL_Motion.B_8102_set_sd(CShort(j), CShort(sd_logic(j)), CShort(sd_latch(j)), CShort(sd_mode(j)))

                    HSL_Motion.B_8102_set_limit_mode(CShort(j), CShort(Limit_mode(j)))

                    ' Only a value of exactly 1 enables the soft limit. Any other value skips the
                    ' call, and nothing here turns an enabled limit off.
                    If Soft_Limit_enable(j) = 1 Then
                        HSL_Motion.B_8102_enable_soft_limit(CShort(j), CShort(Soft_Limit_mode(j)))
                    End If

                    ' enable_sd is called for every axis with whatever sd_enable holds, so 0 is
                    ' sent as well. The soft limit, by contrast, is enabled only for a value of 1.
                    HSL_Motion.B_8102_enable_sd(CShort(j), CShort(sd_enable(j)))
                    ' SVON_logic is not read from either file in this method, so it carries
                    ' whatever it held before.
                    HSL_Motion.B_8102_set_servo(CShort(j), CShort(SVON_logic(j)))
                    ' int_factor is passed as a full Integer, not narrowed to Short.
                    HSL_Motion.B_8102_set_gpio_int_factor(CShort(j), int_factor(j))
                Next
                ' The card's interrupt flag is stored at its first axis index, 2 * i, and set to 1
                ' no matter what the files contain. int_control takes the card number, not the
                ' axis number.
                INT_enable(2 * i) = 1
                ' int_control runs once per installed card, after both of its axes are fully
                ' configured.
                HSL_Motion.B_8102_int_control(CShort(i), CShort(INT_enable(2 * i)))
            End If
        Next

        Finally
        Cursor = Oldc
        End Try

    End Sub

End Class
