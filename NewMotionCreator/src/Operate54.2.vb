' Loads per-axis settings for PCI-8154 cards from two INI files in the Windows directory and
' applies them to the hardware through B_8154_* calls. Load_Config54 visits each card slot whose
' flag in CARDS_PCI_8154_Status is True and handles that card's four axes, numbered 4*i to 4*i+3.
' For each axis it reads signal-logic and mode keys from 8154.ini into the field arrays, then
' reads soft-limit, speed and move keys from 8154MC.ini. Only after both files are read for an
' axis does it call the driver setters, so every setter gets values from both files. Each array is
' indexed by global axis number and needs at least 4 * MAX_CARDS_PCI_8154 entries.
Partial Friend Class Operate54
	Inherits System.Windows.Forms.Form
    ''' <summary>
    ''' Each per-axis array below is indexed by global axis number k = 4 * card + axis on that card;
    ''' Integer arrays are filled with CInt and Double arrays with CDbl from the INI text.
    ''' </summary>
    Dim alm_logic() As Integer
    Dim alm_mode() As Integer
    Dim inp_logic() As Integer
    Dim inp_enable() As Integer
    Dim SVON_logic() As Integer
    Dim LIMIT_Logic() As Integer
    Public org_logic() As Integer
    Public ez_logic() As Integer
    Public ez_count() As Integer
    ''' <summary>
    ''' Filled from 8154.ini and then read again from 8154MC.ini, with the first value as that
    ''' read's default, so the second file wins only where it has the key.
    ''' </summary>
    Public Home_mode() As Integer
    Public ERC_Out() As Integer
    Dim ltc_logic() As Integer
    Dim ltc_src() As Integer
    Dim pcs_logic() As Integer
    Dim erc_logic() As Integer
    Dim erc_mode() As Integer
    Dim ERC_Pulse_Width() As Integer
    Dim sd_logic() As Integer
    Dim sd_enable() As Integer
    Dim sd_mode() As Integer
    Dim sd_latch() As Integer
    Dim PLS_outmode() As Integer
    Dim Feedback_Src() As Integer
    Dim PLS_Iptmode() As Integer
    Dim PLS_logic() As Integer
    ''' <summary>
    ''' A stored ratio of 0, including a missing key, is replaced by 1 before it is passed to
    ''' B_8154_set_move_ratio.
    ''' </summary>
    Dim move_ratio() As Double
    ''' <summary>
    ''' Indexed by 2 * card number rather than by axis, e.g. card 1 uses entry 2; only those even
    ''' entries are set during the load.
    ''' </summary>
    Dim INT_enable() As Integer
    Dim int_factor() As Integer
    ''' <summary>
    ''' Only the value 1 leads to a B_8154_enable_soft_limit call; any other value makes no
    ''' soft-limit enable call for that axis.
    ''' </summary>
    Dim Soft_Limit_enable() As Integer
    Dim Soft_Limit_mode() As Integer
    Dim Limit_mode() As Integer
    ''' <summary>
    ''' The limits are kept as Double but reach B_8154_set_soft_limit through CInt, so fractional
    ''' values are rounded there.
    ''' </summary>
    Dim PLUS_Limit() As Double
    Dim NEG_Limit() As Double
    Dim FA_Speed() As Double
    ''' <summary>
    ''' Read only from 8154MC.ini; a value of 0, which is also what a missing key gives, becomes
    ''' 100000.
    ''' </summary>
    Public Speed_range() As Double
    Public Fix_speed_flag() As Integer
    Public Single_axis_move_profile() As Integer
    Dim Single_axis_move_repeat_mode() As Integer
    Dim Single_axis_move_position_abs1() As Double
    Dim Single_axis_move_position_abs2() As Double
    Dim Single_axis_move_position_rel() As Double
    Dim Single_axis_move_speed_min() As Double
    Public Single_axis_move_speed_max() As Double
    Dim Single_axis_move_time_acc() As Double
    Dim Single_axis_move_time_dec() As Double
    Dim Single_axis_move_s_vsacc() As Double
    Dim Single_axis_move_s_vsdec() As Double
    Dim Single_axis_move_delay() As Double
    Public Manual_Pulser_move_input_mode() As Integer
    Public Manual_Pulser_move_input_inverse() As Integer

    ''' <summary>
    ''' Reads both INI files card by card and axis by axis and pushes the results to the card; cards
    ''' whose status flag is not True are skipped entirely, and their array entries keep whatever
    ''' they held before.
    ''' </summary>
    Public Sub Load_Config54()

        ' Text buffer for GetPrivateProfileString; it is refilled with Chr(0) before every read so
        ' no characters from an earlier, longer value remain after the new one.
        Dim temp As String
        Dim axis As String
        Dim Card As String
        Dim k, i As Integer
        Dim bytesRead As Long
        Dim oldCursor As System.Windows.Forms.Cursor
        ' The wait cursor is shown for the whole load, and the previous cursor is restored at the
        ' end, also when a read fails.
        oldCursor = Me.Cursor
        Me.Cursor = System.Windows.Forms.Cursors.WaitCursor
        ' There is no Catch: a failed parse or driver call ends the load and the exception reaches
        ' the caller after the cursor is restored, while axes already configured keep their new
        ' settings.
        Try

        ' Every key below is read with default "0", so a missing key converts to 0 rather than
        ' failing.
        DesFile = WinDir & "\8154.ini"
        temp = New String(Chr(0), 255)

        bytesRead = GetPrivateProfileString("System", "MOTIONCREATOR_Ver", "0", temp, 256, DesFile)
        temp = New String(Chr(0), 255)

        bytesRead = GetPrivateProfileString("System", "DRVIER_Ver", "0", temp, 256, DesFile)
        temp = New String(Chr(0), 255)

        bytesRead = GetPrivateProfileString("System", "DLL_Ver", "0", temp, 256, DesFile)
        '按組態初始化軸參數
        For i = 0 To MAX_CARDS_PCI_8154 - 1
            If CARDS_PCI_8154_Status(i) = True Then
                Card = "Card" & (i)
                ' Card i owns four consecutive axes and INI sections, e.g. card 1 covers Axis4 to
                ' Axis7.
                For k = 4 * i To 4 * i + 3
                    axis = "Axis" & (k)
                    temp = New String(Chr(0), 255)
                    bytesRead = GetPrivateProfileString(axis, "ALM_logic", "0", temp, 256, DesFile)
                    ' CInt and CDbl throw InvalidCastException on text that is not a number, so
                    ' one malformed value stops the whole load.
                    alm_logic(k) = CInt(temp)
                    temp = New String(Chr(0), 255)
                    bytesRead = GetPrivateProfileString(axis, "ALM_Mode", "0", temp, 256, DesFile)
                    alm_mode(k) = CInt(temp)
                    temp = New String(Chr(0), 255)
                    bytesRead = GetPrivateProfileString(axis, "INP_Enable", "0", temp, 256, DesFile)
                    inp_enable(k) = CInt(temp)
                    temp = New String(Chr(0), 255)
                    bytesRead = GetPrivateProfileString(axis, "INP_Logic", "0", temp, 256, DesFile)
                    inp_logic(k) = CInt(temp)
                    temp = New String(Chr(0), 255)
                    bytesRead = GetPrivateProfileString(axis, "LIMIT_Logic", "0", temp, 256, DesFile)
                    LIMIT_Logic(k) = CInt(temp)
                    temp = New String(Chr(0), 255)
                    bytesRead = GetPrivateProfileString(axis, "PCS_Logic", "0", temp, 256, DesFile)
                    pcs_logic(k) = CInt(temp)
                    temp = New String(Chr(0), 255)
                    bytesRead = GetPrivateProfileString(axis, "LTC_Logic", "0", temp, 256, DesFile)
                    ltc_logic(k) = CInt(temp)
                    temp = New String(Chr(0), 255)
                    bytesRead = GetPrivateProfileString(axis, "ERC_Logic", "0", temp, 256, DesFile)
                    erc_logic(k) = CInt(temp)
                    temp = New String(Chr(0), 255)
                    bytesRead = GetPrivateProfileString(axis, "ERC_Pulse_Width", "0", temp, 256, DesFile)
                    ERC_Pulse_Width(k) = CInt(temp)
                    temp = New String(Chr(0), 255)
                    bytesRead = GetPrivateProfileString(axis, "ERC_Mode", "0", temp, 256, DesFile)
                    erc_mode(k) = CInt(temp)
                    temp = New String(Chr(0), 255)
                    bytesRead = GetPrivateProfileString(axis, "PLS_Iptmode", "0", temp, 256, DesFile)
                    PLS_Iptmode(k) = CInt(temp)
                    temp = New String(Chr(0), 255)
                    bytesRead = GetPrivateProfileString(axis, "PLS_logic", "0", temp, 256, DesFile)
                    PLS_logic(k) = CInt(temp)
                    temp = New String(Chr(0), 255)
                    bytesRead = GetPrivateProfileString(axis, "PLS_outmode", "0", temp, 256, DesFile)
                    PLS_outmode(k) = CInt(temp)
                    temp = New String(Chr(0), 255)
                    bytesRead = GetPrivateProfileString(axis, "Move_Ratio", "0", temp, 256, DesFile)
                    move_ratio(k) = CDbl(temp)
                    temp = New String(Chr(0), 255)
                    bytesRead = GetPrivateProfileString(axis, "LTC_Src", "0", temp, 256, DesFile)
                    ltc_src(k) = CInt(temp)
                    temp = New String(Chr(0), 255)
                    bytesRead = GetPrivateProfileString(axis, "Feedback_Src", "0", temp, 256, DesFile)
                    Feedback_Src(k) = CInt(temp)
                    temp = New String(Chr(0), 255)
                    bytesRead = GetPrivateProfileString(axis, "Home_mode", "0", temp, 256, DesFile)
                    Home_mode(k) = CInt(temp)
                    temp = New String(Chr(0), 255)
                    bytesRead = GetPrivateProfileString(axis, "ORG_Logic", "0", temp, 256, DesFile)
                    org_logic(k) = CInt(temp)
                    temp = New String(Chr(0), 255)
                    bytesRead = GetPrivateProfileString(axis, "EZ_Logic", "0", temp, 256, DesFile)
                    ez_logic(k) = CInt(temp)
                    temp = New String(Chr(0), 255)
                    bytesRead = GetPrivateProfileString(axis, "EZ_Count", "0", temp, 256, DesFile)
                    ez_count(k) = CInt(temp)
                    temp = New String(Chr(0), 255)
                    bytesRead = GetPrivateProfileString(axis, "ERC_Out", "0", temp, 256, DesFile)
                    ERC_Out(k) = CInt(temp)
                    temp = New String(Chr(0), 255)
                    bytesRead = GetPrivateProfileString(axis, "PLUS_Limit", "0", temp, 256, DesFile)
                    PLUS_Limit(k) = CDbl(temp)
                    temp = New String(Chr(0), 255)
                    bytesRead = GetPrivateProfileString(axis, "NEG_Limit", "0", temp, 256, DesFile)
                    NEG_Limit(k) = CDbl(temp)
                    temp = New String(Chr(0), 255)
                    bytesRead = GetPrivateProfileString(axis, "FA_Speed", "0", temp, 256, DesFile)
                    FA_Speed(k) = CDbl(temp)
                    temp = New String(Chr(0), 255)
                    bytesRead = GetPrivateProfileString(axis, "SD_Mode", "0", temp, 256, DesFile)
                    sd_mode(k) = CInt(temp)
                    temp = New String(Chr(0), 255)
                    bytesRead = GetPrivateProfileString(axis, "SD_Logic", "0", temp, 256, DesFile)
                    sd_logic(k) = CInt(temp)
                    temp = New String(Chr(0), 255)
                    bytesRead = GetPrivateProfileString(axis, "SD_Latch", "0", temp, 256, DesFile)
                    sd_latch(k) = CInt(temp)
                    temp = New String(Chr(0), 255)
                    bytesRead = GetPrivateProfileString(axis, "SVON_logic", "0", temp, 256, DesFile)
                    SVON_logic(k) = CInt(temp)
                    temp = New String(Chr(0), 255)
                    bytesRead = GetPrivateProfileString(axis, "Limit_mode", "0", temp, 256, DesFile)
                    Limit_mode(k) = CInt(temp)
                    '初始設定
                    If move_ratio(k) = 0 Then move_ratio(k) = 1
                    ' Speed_range is not read from this file, so this tests the value left from
                    ' earlier; on a first load it is 0 and becomes 100000, and the second pass
                    ' below sets it again.
                    If Speed_range(k) = 0 Then Speed_range(k) = 100000
                Next
            End If
        Next
        ' The second file uses the same card and axis loop, so its Axis sections line up with the
        ' first file's, and the values read above are still in the arrays.
        DesFile = WinDir & "\8154MC.ini"
        For i = 0 To MAX_CARDS_PCI_8154 - 1
            If CARDS_PCI_8154_Status(i) = True Then
                Card = "Card" & (i)
                For k = 4 * i To 4 * i + 3
                    axis = "Axis" & (k)
                    temp = New String(Chr(0), 255)
                    ' int_factor stays Integer and is passed to B_8154_set_motion_int_factor
                    ' without a Short conversion.
                    bytesRead = GetPrivateProfileString(axis, "int_factor", "0", temp, 256, DesFile)
                    int_factor(k) = CInt(temp)
                    temp = New String(Chr(0), 255)
                    bytesRead = GetPrivateProfileString(axis, "Soft_Limit_enable", "0", temp, 256, DesFile)
                    Soft_Limit_enable(k) = CInt(temp)
                    temp = New String(Chr(0), 255)
                    bytesRead = GetPrivateProfileString(axis, "Soft_Limit_mode", "0", temp, 256, DesFile)
                    Soft_Limit_mode(k) = CInt(temp)
                    temp = New String(Chr(0), 255)
                    bytesRead = GetPrivateProfileString(axis, "sd_enable", "0", temp, 256, DesFile)
                    sd_enable(k) = CInt(temp)
                    temp = New String(Chr(0), 255)
                    bytesRead = GetPrivateProfileString(axis, "Speed_range", "0", temp, 256, DesFile)
                    Speed_range(k) = CDbl(temp)
                    ' Same fallback as in the first pass: a missing or zero Speed_range becomes
                    ' 100000.
                    If Speed_range(k) = 0 Then Speed_range(k) = 100000
                    temp = New String(Chr(0), 255)
                    bytesRead = GetPrivateProfileString(axis, "Fix_speed_flag", "0", temp, 256, DesFile)
                    Fix_speed_flag(k) = CInt(temp)
                    temp = New String(Chr(0), 255)
                    bytesRead = GetPrivateProfileString(axis, "Single_axis_move_profile", "0", temp, 256, DesFile)
                    Single_axis_move_profile(k) = CInt(temp)
                    temp = New String(Chr(0), 255)
                    bytesRead = GetPrivateProfileString(axis, "Single_axis_move_mode", "0", temp, 256, DesFile)
                    Single_axis_move_mode(k) = CInt(temp)
                    temp = New String(Chr(0), 255)
                    bytesRead = GetPrivateProfileString(axis, "Single_axis_move_repeat_mode", "0", temp, 256, DesFile)
                    Single_axis_move_repeat_mode(k) = CInt(temp)
                    temp = New String(Chr(0), 255)
                    bytesRead = GetPrivateProfileString(axis, "Single_axis_move_position_abs1", "0", temp, 256, DesFile)
                    Single_axis_move_position_abs1(k) = CDbl(temp)
                    temp = New String(Chr(0), 255)
                    bytesRead = GetPrivateProfileString(axis, "Single_axis_move_position_abs2", "0", temp, 256, DesFile)
                    Single_axis_move_position_abs2(k) = CDbl(temp)
                    temp = New String(Chr(0), 255)
                    bytesRead = GetPrivateProfileString(axis, "Single_axis_move_position_rel", "0", temp, 256, DesFile)
                    Single_axis_move_position_rel(k) = CDbl(temp)
                    temp = New String(Chr(0), 255)
                    bytesRead = GetPrivateProfileString(axis, "Single_axis_move_speed_min", "0", temp, 256, DesFile)
                    Single_axis_move_speed_min(k) = CDbl(temp)
                    temp = New String(Chr(0), 255)
                    bytesRead = GetPrivateProfileString(axis, "Single_axis_move_speed_max", "0", temp, 256, DesFile)
                    Single_axis_move_speed_max(k) = CDbl(temp)
                    temp = New String(Chr(0), 255)
                    bytesRead = GetPrivateProfileString(axis, "Single_axis_move_time_acc", "0", temp, 256, DesFile)
                    Single_axis_move_time_acc(k) = CDbl(temp)
                    temp = New String(Chr(0), 255)
                    bytesRead = GetPrivateProfileString(axis, "Single_axis_move_time_dec", "0", temp, 256, DesFile)
                    Single_axis_move_time_dec(k) = CDbl(temp)
                    temp = New String(Chr(0), 255)
                    bytesRead = GetPrivateProfileString(axis, "Single_axis_move_s_vsacc", "0", temp, 256, DesFile)
                    Single_axis_move_s_vsacc(k) = CDbl(temp)
                    temp = New String(Chr(0), 255)
                    bytesRead = GetPrivateProfileString(axis, "Single_axis_move_s_vsdec", "0", temp, 256, DesFile)
                    Single_axis_move_s_vsdec(k) = CDbl(temp)
                    temp = New String(Chr(0), 255)
                    bytesRead = GetPrivateProfileString(axis, "Single_axis_move_delay", "0", temp, 256, DesFile)
                    Single_axis_move_delay(k) = CDbl(temp)
                    temp = New String(Chr(0), 255)
                    bytesRead = GetPrivateProfileString(axis, "Manual_Pulser_move_input_mode", "0", temp, 256, DesFile)
                    Manual_Pulser_move_input_mode(k) = CInt(temp)
                    temp = New String(Chr(0), 255)
                    bytesRead = GetPrivateProfileString(axis, "Manual_Pulser_move_input_inverse", "0", temp, 256, DesFile)
                    Manual_Pulser_move_input_inverse(k) = CInt(temp)
                    temp = New String(Chr(0), 255)
                    ' Home_mode is read again from 8154MC.ini and, where that file has it, overrides
                    ' the value taken from 8154.ini. The result is passed to set_home_config.
                    bytesRead = GetPrivateProfileString(axis, "Home_mode", CStr(Home_mode(k)), temp, 256, DesFile)
                    Home_mode(k) = CInt(temp)
                    ' Each setter takes the axis and most settings as Short, so with integer
                    ' overflow checks on, CShort throws OverflowException for a stored value
                    ' outside -32768 to 32767.
                    Call B_8154_set_limit_logic(CShort(k), CShort(LIMIT_Logic(k)))
                    Call B_8154_set_pcs_logic(CShort(k), CShort(pcs_logic(k)))
                    Call B_8154_set_ltc_logic(CShort(k), CShort(ltc_logic(k)))
                    Call B_8154_set_inp(CShort(k), CShort(inp_enable(k)), CShort(inp_logic(k)))
                    Call B_8154_set_erc(CShort(k), CShort(erc_logic(k)), CShort(ERC_Pulse_Width(k)), CShort(erc_mode(k)))
                    Call B_8154_set_alm(CShort(k), CShort(alm_logic(k)), CShort(alm_mode(k)))
                    Call B_8154_set_pls_iptmode(CShort(k), CShort(PLS_Iptmode(k)), CShort(PLS_logic(k)))
                    Call B_8154_set_pls_outmode(CShort(k), CShort(PLS_outmode(k)))
                    ' move_ratio is already at least nonzero here because of the fallback in the
                    ' first pass.
                    Call B_8154_set_move_ratio(CShort(k), move_ratio(k))
                    Call B_8154_set_latch_source(CShort(k), CShort(ltc_src(k)))
                    Call B_8154_set_feedback_src(CShort(k), CShort(Feedback_Src(k)))
                    ' Home_mode here is the value after the 8154MC.ini override, while org, EZ and
                    ' ERC_Out values come from 8154.ini.
                    Call B_8154_set_home_config(CShort(k), CShort(Home_mode(k)), CShort(org_logic(k)), CShort(ez_logic(k)), CShort(ez_count(k)), CShort(ERC_Out(k)))
                    ' CInt rounds to the nearest whole number with ties to even, e.g. 2.5 becomes
                    ' 2 and 3.5 becomes 4, and throws for limits outside the Integer range.
                    Call B_8154_set_soft_limit(CShort(k), CInt(PLUS_Limit(k)), CInt(NEG_Limit(k)))
                    Call B_8154_set_fa_speed(CShort(k), FA_Speed(k))
                    Call B_8154_set_sd(CShort(k), CShort(sd_logic(k)), CShort(sd_latch(k)), CShort(sd_mode(k)))
                    Call B_8154_set_limit_mode(CShort(k), CShort(Limit_mode(k)))
                    ' Limits are set for every axis, but enabled only when Soft_Limit_enable is
                    ' exactly 1, using Soft_Limit_mode as the mode.
                    If Soft_Limit_enable(k) = 1 Then Call B_8154_enable_soft_limit(CShort(k), CShort(Soft_Limit_mode(k)))
                    ' Unlike the soft limit, this is called for every axis, with the sd_enable
                    ' value itself as the on/off argument.
                    Call B_8154_enable_sd(CShort(k), CShort(sd_enable(k)))
                    ' The servo output is set last among the signal settings, from the SVON_logic
                    ' value read in the first pass.
                    Call B_8154_set_servo(CShort(k), CShort(SVON_logic(k)))
                    Call B_8154_set_motion_int_factor(CShort(k), int_factor(k))
                Next
                ' After its four axes are configured, each present card gets its interrupt entry
                ' set to 1, e.g. card 2 sets entry 4, and B_8154_int_control is called with the
                ' card number, not an axis number.
                INT_enable(2 * i) = 1
                Call B_8154_int_control(CShort(i), CShort(INT_enable(2 * i)))
            End If
        Next
        Finally
        ' Restores the cursor captured before the load, whether the load finished or threw.
        Me.Cursor = oldCursor
        End Try
    End Sub

End Class
