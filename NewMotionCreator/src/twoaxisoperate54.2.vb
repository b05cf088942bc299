' Reads per-axis motion settings for the cards counted by MAX_CARDS_PCI_8154 from two INI files in
' the Windows directory and sends them to the hardware through the PCI_8154 driver calls. Each
' setting is kept in an array indexed by a global axis number, four axes per card, so card i owns
' elements 4*i through 4*i+3. Load_Config54 makes two passes over the cards whose
' CARDS_PCI_8154_Status entry is True. The first pass fills arrays from 8154.ini. The second fills
' more arrays from 8154MC.ini and then writes every setting of each axis to the card, so both
' files' values are in place before any driver call. Nothing here resizes the arrays, so they must
' already hold at least 4*MAX_CARDS_PCI_8154 elements before the load runs.
Partial Friend Class twoaxisoperate54
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Per-axis settings read from 8154.ini; a key missing from the file comes back as the default
    ''' text "0" and is stored as zero.
    ''' </summary>
    Private alm_logic() As Integer
    Private alm_mode() As Integer
    Private inp_logic() As Integer
    Private inp_enable() As Integer
    Private LIMIT_Logic() As Integer
    Private org_logic() As Integer
    Private ez_logic() As Integer
    Private ez_count() As Integer
    Private Home_mode() As Integer
    Private ERC_Out() As Integer
    Private ltc_logic() As Integer
    Private ltc_src() As Integer
    Private pcs_logic() As Integer
    Private erc_logic() As Integer
    Private ERC_Pulse_Width() As Integer
    Private erc_mode() As Integer
    Private sd_logic() As Integer
    Private sd_enable() As Integer
    Private sd_mode() As Integer
    Private sd_latch() As Integer
    Private PLS_outmode() As Integer
    Private Feedback_Src() As Integer
    Private PLS_Iptmode() As Integer
    Private PLS_logic() As Integer
    ''' <summary>
    ''' Read as Double, unlike most settings. A value of 0 is replaced by 1 before it reaches
    ''' B_8154_set_move_ratio.
    ''' </summary>
    Private move_ratio() As Double
    ''' <summary>
    ''' Indexed per card at element 2*i, not per axis; only the element for each present card is
    ''' written, always with 1.
    ''' </summary>
    Private INT_enable() As Integer
    ''' <summary>
    ''' Per-axis settings read from 8154MC.ini in the second pass, again with "0" as the default for
    ''' missing keys.
    ''' </summary>
    Private int_factor() As Integer
    Private Soft_Limit_enable() As Integer
    Private Soft_Limit_mode() As Integer
    Private Limit_mode() As Integer
    ''' <summary>
    ''' Software limits are kept as Double but sent to the card as Integer via CInt, so fractional
    ''' positions are rounded.
    ''' </summary>
    Private PLUS_Limit() As Double
    Private NEG_Limit() As Double
    Private FA_Speed() As Double
    ''' <summary>
    ''' Zero is replaced by 100000 in both passes. This value is stored only and is not sent to the
    ''' driver in this method.
    ''' </summary>
    Private Speed_range() As Double
    Private Fix_speed_flag() As Integer

    ''' <summary>
    ''' Read from 8154MC.ini together with the other single-axis move parameters; it is stored only
    ''' and not used by any driver call here.
    ''' </summary>
    Private Single_axis_move_mode() As Integer
    '*************************************************************************************************
    '*************************************************************************************************
    Public Sub Load_Config54()
        ' Get_string is the receive buffer for GetPrivateProfileString. It is refilled with null
        ' characters before every read, so text from a previous, longer value cannot remain behind
        ' a shorter new one.
        Dim Get_string As String
        ' t receives the character count returned by each read; it is never tested, so a missing
        ' key shows up only as the default text.
        Dim t As Long
        Dim iSection, iitem As String
        Dim i, j As Integer
        Dim CursorX As Windows.Forms.Cursor
        ' The caller's cursor is saved so the Finally block can put it back even when a conversion
        ' or driver call throws.
        CursorX = Cursor
        Cursor = Cursors.WaitCursor
        ' There is no Catch. A non-numeric INI value makes CInt or CDbl throw, and an Integer
        ' outside -32768..32767 makes CShort throw OverflowException. In either case the exception
        ' leaves this method after the cursor is restored. Axes already written in the second pass
        ' keep their new settings, while later axes are left unconfigured.
        Try

        '==========================================================
        '   8154.ini
        '==========================================================
        DesFile = winDir & "\8154.ini"
        Get_string = New String(Chr(0), 255)

        t = GetPrivateProfileString("System", "MOTIONCREATOR_Ver", "0", Get_string, 256, DesFile)
        Get_string = New String(Chr(0), 255)
        t = GetPrivateProfileString("System", "DRVIER_Ver", "0", Get_string, 256, DesFile)
        Get_string = New String(Chr(0), 255)
        t = GetPrivateProfileString("System", "DLL_Ver", "0", Get_string, 256, DesFile)

        ' Only cards marked present are read; for an absent card the arrays keep whatever they
        ' already held and nothing is sent to it.
        For i = 0 To MAX_CARDS_PCI_8154 - 1
            If CARDS_PCI_8154_Status(i) = True Then
                iSection = "Card" & CStr(i)
                ' Axis numbers continue across cards. For example, card 1 gives j = 4..7 and reads
                ' sections Axis4 to Axis7, not Axis0 to Axis3.
                For j = 4 * i To 4 * i + 3
                    '----------------------
                    iitem = "Axis" & CStr(j)
                    Get_string = New String(Chr(0), 255)
                    t = GetPrivateProfileString(iitem, "ALM_logic", "0", Get_string, 256, DesFile)
                    alm_logic(j) = CInt(Get_string)
                    Get_string = New String(Chr(0), 255)
                    t = GetPrivateProfileString(iitem, "ALM_Mode", "0", Get_string, 256, DesFile)
                    alm_mode(j) = CInt(Get_string)
                    Get_string = New String(Chr(0), 255)
                    t = GetPrivateProfileString(iitem, "INP_Enable", "0", Get_string, 256, DesFile)
                    inp_enable(j) = CInt(Get_string)
                    Get_string = New String(Chr(0), 255)
                    t = GetPrivateProfileString(iitem, "INP_Logic", "0", Get_string, 256, DesFile)
                    inp_logic(j) = CInt(Get_string)
                    Get_string = New String(Chr(0), 255)
                    t = GetPrivateProfileString(iitem, "LIMIT_Logic", "0", Get_string, 256, DesFile)
                    LIMIT_Logic(j) = CInt(Get_string)
                    Get_string = New String(Chr(0), 255)
                    t = GetPrivateProfileString(iitem, "PCS_Logic", "0", Get_string, 256, DesFile)
                    pcs_logic(j) = CInt(Get_string)
                    Get_string = New String(Chr(0), 255)
                    t = GetPrivateProfileString(iitem, "LTC_Logic", "0", Get_string, 256, DesFile)
                    ltc_logic(j) = CInt(Get_string)
                    Get_string = New String(Chr(0), 255)
                    t = GetPrivateProfileString(iitem, "ERC_Logic", "0", Get_string, 256, DesFile)
                    erc_logic(j) = CInt(Get_string)
                    Get_string = New String(Chr(0), 255)
                    t = GetPrivateProfileString(iitem, "ERC_Pulse_Width", "0", Get_string, 256, DesFile)
                    ERC_Pulse_Width(j) = CInt(Get_string)
                    Get_string = New String(Chr(0), 255)
                    t = GetPrivateProfileString(iitem, "ERC_Mode", "0", Get_string, 256, DesFile)
                    erc_mode(j) = CInt(Get_string)
                    Get_string = New String(Chr(0), 255)
                    t = GetPrivateProfileString(iitem, "PLS_Iptmode", "0", Get_string, 256, DesFile)
                    PLS_Iptmode(j) = CInt(Get_string)
                    Get_string = New String(Chr(0), 255)
                    t = GetPrivateProfileString(iitem, "PLS_logic", "0", Get_string, 256, DesFile)
                    PLS_logic(j) = CInt(Get_string)
                    Get_string = New String(Chr(0), 255)
                    t = GetPrivateProfileString(iitem, "PLS_outmode", "0", Get_string, 256, DesFile)
                    PLS_outmode(j) = CInt(Get_string)
                    Get_string = New String(Chr(0), 255)
                    t = GetPrivateProfileString(iitem, "Move_Ratio", "0", Get_string, 256, DesFile)
                    ' Parsed with CDbl so a fractional ratio such as 0.5 is kept; a missing key
                    ' gives 0, which is corrected to 1 below.
                    move_ratio(j) = CDbl(Get_string)
                    Get_string = New String(Chr(0), 255)
                    t = GetPrivateProfileString(iitem, "LTC_Src", "0", Get_string, 256, DesFile)
                    ltc_src(j) = CInt(Get_string)
                    Get_string = New String(Chr(0), 255)
                    t = GetPrivateProfileString(iitem, "Feedback_Src", "0", Get_string, 256, DesFile)
                    Feedback_Src(j) = CInt(Get_string)
                    Get_string = New String(Chr(0), 255)
                    t = GetPrivateProfileString(iitem, "Home_mode", "0", Get_string, 256, DesFile)
                    ' This is only a provisional homing mode; the second pass may replace it from
                    ' 8154MC.ini before it reaches B_8154_set_home_config.
                    Home_mode(j) = CInt(Get_string)

                    Get_string = New String(Chr(0), 255)
                    t = GetPrivateProfileString(iitem, "ORG_Logic", "0", Get_string, 256, DesFile)
                    org_logic(j) = CInt(Get_string)
                    Get_string = New String(Chr(0), 255)
                    t = GetPrivateProfileString(iitem, "EZ_Logic", "0", Get_string, 256, DesFile)
                    ez_logic(j) = CInt(Get_string)
                    Get_string = New String(Chr(0), 255)
                    t = GetPrivateProfileString(iitem, "EZ_Count", "0", Get_string, 256, DesFile)
                    ez_count(j) = CInt(Get_string)

                    Get_string = New String(Chr(0), 255)
                    t = GetPrivateProfileString(iitem, "ERC_Out", "0", Get_string, 256, DesFile)
                    ERC_Out(j) = CInt(Get_string)
                    Get_string = New String(Chr(0), 255)
                    t = GetPrivateProfileString(iitem, "PLUS_Limit", "0", Get_string, 256, DesFile)
                    PLUS_Limit(j) = CDbl(Get_string)
                    Get_string = New String(Chr(0), 255)
                    t = GetPrivateProfileString(iitem, "NEG_Limit", "0", Get_string, 256, DesFile)
                    NEG_Limit(j) = CDbl(Get_string)
                    Get_string = New String(Chr(0), 255)
                    t = GetPrivateProfileString(iitem, "FA_Speed", "0", Get_string, 256, DesFile)
                    FA_Speed(j) = CDbl(Get_string)
                    Get_string = New String(Chr(0), 255)
                    t = GetPrivateProfileString(iitem, "SD_Mode", "0", Get_string, 256, DesFile)
                    sd_mode(j) = CInt(Get_string)
                    Get_string = New String(Chr(0), 255)
                    t = GetPrivateProfileString(iitem, "SD_Logic", "0", Get_string, 256, DesFile)
                    sd_logic(j) = CInt(Get_string)
                    Get_string = New String(Chr(0), 255)
                    t = GetPrivateProfileString(iitem, "SD_Latch", "0", Get_string, 256, DesFile)
                    sd_latch(j) = CInt(Get_string)

                    '----------------------
                    '**************************
                    Get_string = New String(Chr(0), 255)
                    t = GetPrivateProfileString(iitem, "SVON_logic", "0", Get_string, 256, DesFile)
                    ' Stored per axis and sent to the card later through B_8154_set_servo.
                    SVON_logic(j) = CInt(Get_string)
                    Get_string = New String(Chr(0), 255)
                    t = GetPrivateProfileString(iitem, "Limit_mode", "0", Get_string, 256, DesFile)
                    Limit_mode(j) = CInt(Get_string)
                    '*******************************
                    If move_ratio(j) = 0 Then
                        ' A missing or zero Move_Ratio would otherwise be passed to the driver as
                        ' 0; with this step the ratio becomes 1.
                        move_ratio(j) = 1
                    End If
                    ' Speed_range is not read from 8154.ini, so this test sees the array's
                    ' existing value. On a first load that is 0 and becomes 100000, and the second
                    ' pass then reads the key from 8154MC.ini and applies the same default again.
                    If Speed_range(j) = 0 Then
                        Speed_range(j) = 100000
                    End If
                Next j
            End If
        Next i
        '
        ' <<8154MC.ini>>
        '

        DesFile = winDir & "\8154MC.ini"
        ' The second pass walks the same present cards and axes in the same order; all driver
        ' writes for an axis happen here, after its values from both files are loaded.
        For i = 0 To MAX_CARDS_PCI_8154 - 1
            If CARDS_PCI_8154_Status(i) = True Then
                iSection = "Card" & CStr(i)
                For j = 4 * i To 4 * i + 3

                    iitem = "Axis" & CStr(j)
                    Get_string = New String(Chr(0), 255)
                    t = GetPrivateProfileString(iitem, "int_factor", "0", Get_string, 256, DesFile)
                    int_factor(j) = CInt(Get_string)
                    '-----
                    Get_string = New String(Chr(0), 255)
                    t = GetPrivateProfileString(iitem, "Soft_Limit_enable", "0", Get_string, 256, DesFile)
                    Soft_Limit_enable(j) = CInt(Get_string)
                    Get_string = New String(Chr(0), 255)
                    t = GetPrivateProfileString(iitem, "Soft_Limit_mode", "0", Get_string, 256, DesFile)
                    Soft_Limit_mode(j) = CInt(Get_string)
                    Get_string = New String(Chr(0), 255)
                    t = GetPrivateProfileString(iitem, "sd_enable", "0", Get_string, 256, DesFile)
                    sd_enable(j) = CInt(Get_string)
                    Get_string = New String(Chr(0), 255)
                    t = GetPrivateProfileString(iitem, "Speed_range", "0", Get_string, 256, DesFile)
                    Speed_range(j) = CDbl(Get_string)
                    ' Worked case: a missing Speed_range key returns "0", CDbl gives 0, and the
                    ' axis ends with 100000.
                    If Speed_range(j) = 0 Then Speed_range(j) = 100000
                    '-----
                    Get_string = New String(Chr(0), 255)
                    t = GetPrivateProfileString(iitem, "Fix_speed_flag", "0", Get_string, 256, DesFile)
                    Fix_speed_flag(j) = CInt(Get_string)
                    '-----------single axis-----------------------

                    Get_string = New String(Chr(0), 255)
                    t = GetPrivateProfileString(iitem, "Single_axis_move_profile", "0", Get_string, 256, DesFile)
                    ' The single-axis move parameters are only loaded into per-axis arrays here;
                    ' no driver call below uses them.
                    Single_axis_move_profile(j) = CInt(Get_string)
                    Get_string = New String(Chr(0), 255)
                    t = GetPrivateProfileString(iitem, "Single_axis_move_mode", "0", Get_string, 256, DesFile)
                    Single_axis_move_mode(j) = CInt(Get_string)
                    Get_string = New String(Chr(0), 255)
                    t = GetPrivateProfileString(iitem, "Single_axis_move_repeat_mode", "0", Get_string, 256, DesFile)
                    Single_axis_move_repeat_mode(j) = CInt(Get_string)

                    Get_string = New String(Chr(0), 255)
                    t = GetPrivateProfileString(iitem, "Single_axis_move_position_abs1", "0", Get_string, 256, DesFile)
                    Single_axis_move_position_abs1(j) = CDbl(Get_string)
                    Get_string = New String(Chr(0), 255)
                    t = GetPrivateProfileString(iitem, "Single_axis_move_position_abs2", "0", Get_string, 256, DesFile)
                    Single_axis_move_position_abs2(j) = CDbl(Get_string)
                    Get_string = New String(Chr(0), 255)
                    t = GetPrivateProfileString(iitem, "Single_axis_move_position_rel", "0", Get_string, 256, DesFile)
                    Single_axis_move_position_rel(j) = CDbl(Get_string)

                    Get_string = New String(Chr(0), 255)
                    t = GetPrivateProfileString(iitem, "Single_axis_move_speed_min", "0", Get_string, 256, DesFile)
                    Single_axis_move_speed_min(j) = CDbl(Get_string)
                    Get_string = New String(Chr(0), 255)
                    t = GetPrivateProfileString(iitem, "Single_axis_move_speed_max", "0", Get_string, 256, DesFile)
                    Single_axis_move_speed_max(j) = CDbl(Get_string)

                    Get_string = New String(Chr(0), 255)
                    t = GetPrivateProfileString(iitem, "Single_axis_move_time_acc", "0", Get_string, 256, DesFile)
                    Single_axis_move_time_acc(j) = CDbl(Get_string)
                    Get_string = New String(Chr(0), 255)
                    t = GetPrivateProfileString(iitem, "Single_axis_move_time_dec", "0", Get_string, 256, DesFile)
                    Single_axis_move_time_dec(j) = CDbl(Get_string)

                    Get_string = New String(Chr(0), 255)
                    t = GetPrivateProfileString(iitem, "Single_axis_move_s_vsacc", "0", Get_string, 256, DesFile)
                    Single_axis_move_s_vsacc(j) = CDbl(Get_string)
                    Get_string = New String(Chr(0), 255)
                    t = GetPrivateProfileString(iitem, "Single_axis_move_s_vsdec", "0", Get_string, 256, DesFile)
                    Single_axis_move_s_vsdec(j) = CDbl(Get_string)

                    Get_string = New String(Chr(0), 255)
                    t = GetPrivateProfileString(iitem, "Single_axis_move_delay", "0", Get_string, 256, DesFile)
                    Single_axis_move_delay(j) = CDbl(Get_string)

                    '-----------

                    Get_string = New String(Chr(0), 255)
                    ' This value from 8154MC.ini replaces the Home_mode read from 8154.ini; a
                    ' missing key here keeps the 8154.ini value.
                    t = GetPrivateProfileString(iitem, "Home_mode", CStr(Home_mode(j)), Get_string, 256, DesFile)
                    ' CStr of the 8154.ini value is passed as the default text, so when the key is
                    ' absent CInt reads back the same number.
                    Home_mode(j) = CInt(Get_string)
                    ' From here each axis is configured with a fixed series of driver calls whose
                    ' return codes are ignored, so a call the card rejects does not stop the load.
                    ' Every Integer is narrowed with CShort, which throws for values outside the
                    ' Int16 range.
                    PCI_8154.B_8154_set_limit_logic(CShort(j), CShort(LIMIT_Logic(j)))
                    PCI_8154.B_8154_set_pcs_logic(CShort(j), CShort(pcs_logic(j)))
                    PCI_8154.B_8154_set_ltc_logic(CShort(j), CShort(ltc_logic(j)))
                    PCI_8154.B_8154_set_inp(CShort(j), CShort(inp_enable(j)), CShort(inp_logic(j)))
                    PCI_8154.B_8154_set_erc(CShort(j), CShort(erc_logic(j)), CShort(ERC_Pulse_Width(j)), CShort(erc_mode(j)))
                    PCI_8154.B_8154_set_alm(CShort(j), CShort(alm_logic(j)), CShort(alm_mode(j)))

                    PCI_8154.B_8154_set_pls_iptmode(CShort(j), CShort(PLS_Iptmode(j)), CShort(PLS_logic(j)))
                    PCI_8154.B_8154_set_pls_outmode(CShort(j), CShort(PLS_outmode(j)))
                    ' The Double ratio, already forced to be nonzero in the first pass, is passed
                    ' without narrowing.
                    PCI_8154.B_8154_set_move_ratio(CShort(j), move_ratio(j))
                    PCI_8154.B_8154_set_latch_source(CShort(j), CShort(ltc_src(j)))
                    PCI_8154.B_8154_set_feedback_src(CShort(j), CShort(Feedback_Src(j)))
                    ' Uses the Home_mode after the 8154MC.ini override above, together with the
                    ' origin, index and ERC settings from 8154.ini.
                    PCI_8154.B_8154_set_home_config(CShort(j), CShort(Home_mode(j)), CShort(org_logic(j)), CShort(ez_logic(j)), CShort(ez_count(j)), CShort(ERC_Out(j)))
                    ' CInt rounds to the nearest integer with halves going to even, so 1000.5
                    ' becomes 1000 and 1001.5 becomes 1002. A limit beyond the Int32 range throws
                    ' OverflowException.
                    PCI_8154.B_8154_set_soft_limit(CShort(j), CInt(PLUS_Limit(j)), CInt(NEG_Limit(j)))
                    ' FA_Speed is passed as a Double without narrowing; a missing key sends 0.
                    PCI_8154.B_8154_set_fa_speed(CShort(j), FA_Speed(j))
                    PCI_8154.B_8154_set_sd(CShort(j), CShort(sd_logic(j)), CShort(sd_latch(j)), CShort(sd_mode(j)))

                    ' The limit mode is written before any soft-limit enable call for the same
                    ' axis.
                    PCI_8154.B_8154_set_limit_mode(CShort(j), CShort(Limit_mode(j)))
                    ' The enable call is made only when the flag is exactly 1. Any other value,
                    ' including a missing key, results in no soft-limit call at all for that axis.
                    If Soft_Limit_enable(j) = 1 Then
                        PCI_8154.B_8154_enable_soft_limit(CShort(j), CShort(Soft_Limit_mode(j)))
                    End If

                    ' Unlike the soft limit, the slow-down enable flag is always sent, so a 0 from
                    ' a missing key is written to the card as well.
                    PCI_8154.B_8154_enable_sd(CShort(j), CShort(sd_enable(j)))
                    ' Servo output follows all other axis settings in this sequence, so it is set
                    ' last for each axis.
                    PCI_8154.B_8154_set_servo(CShort(j), CShort(SVON_logic(j)))
                    ' int_factor is passed as Integer without narrowing to Int16.
                    PCI_8154.B_8154_set_motion_int_factor(CShort(j), int_factor(j))

                Next j
                ' Interrupts are switched on once per present card, after all four of its axes are
                ' configured. The flag is stored at element 2*i, so card 1 uses INT_enable(2), and
                ' is sent with card number i rather than an axis number.
                INT_enable(2 * i) = 1
                PCI_8154.B_8154_int_control(CShort(i), CShort(INT_enable(2 * i)))

            End If
        Next i
        Finally
        ' Restores the cursor saved at entry, whether the load finished normally or an exception
        ' is leaving the method.
        Cursor = CursorX
        End Try
    End Sub

End Class
