' Reads per-axis motion settings for each PCI-8102 card marked present from two INI files in the
' Windows directory, then pushes them to the card through HSL_Motion calls. Load_Config02 makes
' two passes over the present cards. The first pass fills the signal and pulse arrays from
' 8102.ini. The second fills the operating and single-axis move arrays from 8102MC.ini and then
' configures each axis on the hardware. The arrays are fields indexed by global axis number, so
' the second pass relies on the first having run over the same cards, and each card's interrupt is
' switched on once both its axes are set.
Partial Friend Class twoaxisoperate02
    Inherits System.Windows.Forms.Form
    ''' <summary>
    ''' Each field array is indexed by global axis number, which is card index times two plus 0 or
    ''' 1; an upper bound of 32 gives 33 slots, axes 0 through 32, which covers cards 0 through 16.
    ''' </summary>
    Private alm_logic(32) As Integer
    Private alm_mode(32) As Integer
    Private inp_logic(32) As Integer
    Private inp_enable(32) As Integer
    Private SVON_logic(32) As Integer
    Private LIMIT_Logic(32) As Integer
    Private org_logic(32) As Integer
    Private ez_logic(32) As Integer
    Private ez_count(32) As Integer
    Private Home_mode(32) As Integer
    Private ERC_Out(32) As Integer
    Private ltc_logic(32) As Integer
    Private ltc_src(32) As Integer
    Private pcs_logic(32) As Integer
    Private erc_logic(32) As Integer
    Private ERC_Pulse_Width(32) As Integer
    Private sd_logic(32) As Integer
    Private sd_enable(32) As Integer
    Private sd_mode(32) As Integer
    Private sd_latch(32) As Integer

    ''' <summary>
    ''' Pulse output and input settings are filled from 8102.ini and passed to set_pls_outmode,
    ''' set_pls_iptmode and set_feedback_src.
    ''' </summary>
    Private PLS_outmode(32) As Integer
    Private Feedback_Src(32) As Integer
    Private PLS_Iptmode(32) As Integer
    Private PLS_logic(32) As Integer

    ''' <summary>
    ''' Ratio passed to B_8102_set_move_ratio; a stored 0, which is also what a missing key
    ''' produces, is replaced by 1 during loading.
    ''' </summary>
    Private move_ratio(32) As Double

    ''' <summary>
    ''' Only the slot of each card's first axis (2 * i) is written, and it is set to 1 just before
    ''' B_8102_int_control is called with card index i.
    ''' </summary>
    Private INT_enable(32) As Integer
    Private int_factor(32) As Integer
    Private Soft_Limit_enable(32) As Integer
    Private Soft_Limit_mode(32) As Integer
    Private Limit_mode(32) As Integer
    ''' <summary>
    ''' Software limit positions are given to B_8102_set_soft_limit, but they are only switched on
    ''' through B_8102_enable_soft_limit when Soft_Limit_enable is exactly 1.
    ''' </summary>
    Private PLUS_Limit(32) As Double
    Private NEG_Limit(32) As Double
    Private FA_Speed(32) As Double
    ''' <summary>
    ''' Read only from 8102MC.ini, and a value of 0 is turned into 100000 in both passes; this
    ''' method does not send it to the card.
    ''' </summary>
    Private Speed_range(32) As Double
    Private Fix_speed_flag(32) As Integer

    ''' <summary>
    ''' Single-axis move parameters are loaded from 8102MC.ini in the second pass; none of them is
    ''' sent to the card in this method.
    ''' </summary>
    Private Single_axis_move_profile(32) As Integer
    'axis control mode
    Private Single_axis_move_mode(32) As Integer
    Private Single_axis_move_repeat_mode(32) As Integer
    Private Single_axis_move_position_abs1(32) As Double
    Private Single_axis_move_position_abs2(32) As Double
    Private Single_axis_move_position_rel(32) As Double
    'speed
    Private Single_axis_move_speed_min(32) As Double
    Private Single_axis_move_speed_max(32) As Double
    'acc
    Private Single_axis_move_time_acc(32) As Double
    Private Single_axis_move_time_dec(32) As Double
    'vs acc
    Private Single_axis_move_s_vsacc(32) As Double
    Private Single_axis_move_s_vsdec(32) As Double
    Private Single_axis_move_delay(32) As Double
    ''' <summary>
    ''' Absent cards are skipped by their CARDS_PCI_8102_Status entry. Each call re-reads both files
    ''' and reconfigures every present axis, so calling it again reapplies the current file
    ''' contents.
    ''' </summary>
    Public Sub Load_Config02()
        Dim temp_str As String
        Dim OldCursor As System.Windows.Forms.Cursor
        OldCursor = Me.Cursor
        Me.Cursor = System.Windows.Forms.Cursors.WaitCursor
        ' There is no Catch, so a value that CInt or CDbl cannot convert throws out of the method
        ' to the caller; in the second pass, axes handled before the bad value are already
        ' configured on the card.
        Try
        Dim ReturnCode As Long
        Dim axis, i As Integer
        Dim str1, str2 As String
        ' Despite the names, these hold the first and last axis number of the current card, not
        ' card numbers.
        Dim Start_card_no, end_card_no As Integer


        'system parameter 
        DesFile = WinDir + "\8102.ini"
        ' Each read gets a fresh null-filled buffer for the API to write the value into, and the
        ' result is then converted with CInt or CDbl.
        temp_str = New String(Chr(0), 255)
        ReturnCode = GetPrivateProfileString("System", "MOTIONCREATOR_Ver", "0", temp_str, 256, DesFile)
        temp_str = New String(Chr(0), 255)
        ReturnCode = GetPrivateProfileString("System", "DRVIER_Ver", "0", temp_str, 256, DesFile)
        temp_str = New String(Chr(0), 255)
        ReturnCode = GetPrivateProfileString("System", "DLL_Ver", "0", temp_str, 256, DesFile)

        ' First pass: only cards whose status is True are read, and cards count from 0, each
        ' owning two consecutive axes.
        For i = 0 To MAX_CARDS_PCI_8102 - 1
            If CARDS_PCI_8102_Status(i) = True Then
                str1 = "Card" & i
                ' Card i maps to axes 2i and 2i+1; for example, card 3 reads sections Axis6 and
                ' Axis7.
                Start_card_no = 2 * i
                end_card_no = 2 * i + 1
                For axis = Start_card_no To end_card_no
                    str2 = "Axis" & axis
                    temp_str = New String(Chr(0), 255)
                    ' A missing key yields the default "0", so an axis with no section in 8102.ini
                    ' gets 0 for every setting read here.
                    ReturnCode = GetPrivateProfileString(str2, "ALM_logic", "0", temp_str, 256, DesFile)
                    alm_logic(axis) = CInt(temp_str)
                    temp_str = New String(Chr(0), 255)
                    ReturnCode = GetPrivateProfileString(str2, "ALM_Mode", "0", temp_str, 256, DesFile)
                    alm_mode(axis) = CInt(temp_str)
                    temp_str = New String(Chr(0), 255)
                    ReturnCode = GetPrivateProfileString(str2, "INP_Enable", "0", temp_str, 256, DesFile)
                    inp_enable(axis) = CInt(temp_str)
                    temp_str = New String(Chr(0), 255)
                    ReturnCode = GetPrivateProfileString(str2, "INP_Logic", "0", temp_str, 256, DesFile)
                    inp_logic(axis) = CInt(temp_str)
                    temp_str = New String(Chr(0), 255)
                    ReturnCode = GetPrivateProfileString(str2, "LIMIT_Logic", "0", temp_str, 256, DesFile)
                    LIMIT_Logic(axis) = CInt(temp_str)
                    temp_str = New String(Chr(0), 255)
                    ReturnCode = GetPrivateProfileString(str2, "PCS_Logic", "0", temp_str, 256, DesFile)
                    pcs_logic(axis) = CInt(temp_str)
                    temp_str = New String(Chr(0), 255)
                    ReturnCode = GetPrivateProfileString(str2, "LTC_Logic", "0", temp_str, 256, DesFile)
                    ltc_logic(axis) = CInt(temp_str)
                    temp_str = New String(Chr(0), 255)
                    ReturnCode = GetPrivateProfileString(str2, "ERC_Logic", "0", temp_str, 256, DesFile)
                    erc_logic(axis) = CInt(temp_str)
                    temp_str = New String(Chr(0), 255)
                    ReturnCode = GetPrivateProfileString(str2, "ERC_Pulse_Width", "0", temp_str, 256, DesFile)
                    ERC_Pulse_Width(axis) = CInt(temp_str)
                    'Pulse out
                    temp_str = New String(Chr(0), 255)
                    ReturnCode = GetPrivateProfileString(str2, "PLS_Iptmode", "0", temp_str, 256, DesFile)
                    PLS_Iptmode(axis) = CInt(temp_str)
                    temp_str = New String(Chr(0), 255)
                    ReturnCode = GetPrivateProfileString(str2, "PLS_logic", "0", temp_str, 256, DesFile)
                    PLS_logic(axis) = CInt(temp_str)
                    temp_str = New String(Chr(0), 255)
                    ReturnCode = GetPrivateProfileString(str2, "PLS_outmode", "0", temp_str, 256, DesFile)
                    PLS_outmode(axis) = CInt(temp_str)
                    temp_str = New String(Chr(0), 255)
                    ReturnCode = GetPrivateProfileString(str2, "Move_Ratio", "0", temp_str, 256, DesFile)
                    ' Read with CDbl because the ratio may be fractional; the 0 default is handled
                    ' by the check after the reads.
                    move_ratio(axis) = CDbl(temp_str)
                    temp_str = New String(Chr(0), 255)
                    ReturnCode = GetPrivateProfileString(str2, "LTC_Src", "0", temp_str, 256, DesFile)
                    ltc_src(axis) = CInt(temp_str)
                    temp_str = New String(Chr(0), 255)
                    ReturnCode = GetPrivateProfileString(str2, "Feedback_Src", "0", temp_str, 256, DesFile)
                    Feedback_Src(axis) = CInt(temp_str)
                    temp_str = New String(Chr(0), 255)
                    ' This Home_mode is replaced by the one read from 8102MC.ini before it reaches
                    ' the card. If that file lacks the key, this one is used.
                    ReturnCode = GetPrivateProfileString(str2, "Home_mode", "0", temp_str, 256, DesFile)
                    Home_mode(axis) = CInt(temp_str)
                    temp_str = New String(Chr(0), 255)
                    ReturnCode = GetPrivateProfileString(str2, "ORG_Logic", "0", temp_str, 256, DesFile)
                    org_logic(axis) = CInt(temp_str)
                    temp_str = New String(Chr(0), 255)
                    ReturnCode = GetPrivateProfileString(str2, "EZ_Logic", "0", temp_str, 256, DesFile)
                    ez_logic(axis) = CInt(temp_str)
                    temp_str = New String(Chr(0), 255)
                    ReturnCode = GetPrivateProfileString(str2, "EZ_Count", "0", temp_str, 256, DesFile)
                    ez_count(axis) = CInt(temp_str)
                    temp_str = New String(Chr(0), 255)
                    ReturnCode = GetPrivateProfileString(str2, "ERC_Out", "0", temp_str, 256, DesFile)
                    ERC_Out(axis) = CInt(temp_str)
                    temp_str = New String(Chr(0), 255)
                    ReturnCode = GetPrivateProfileString(str2, "PLUS_Limit", "0", temp_str, 256, DesFile)
                    ' The soft limit positions come from 8102.ini, while the flag that switches
                    ' them on comes from 8102MC.ini.
                    PLUS_Limit(axis) = CDbl(temp_str)
                    temp_str = New String(Chr(0), 255)
                    ReturnCode = GetPrivateProfileString(str2, "NEG_Limit", "0", temp_str, 256, DesFile)
                    NEG_Limit(axis) = CDbl(temp_str)
                    'FA speed
                    temp_str = New String(Chr(0), 255)
                    ReturnCode = GetPrivateProfileString(str2, "FA_Speed", "0", temp_str, 256, DesFile)
                    FA_Speed(axis) = CDbl(temp_str)
                    'sd mode
                    temp_str = New String(Chr(0), 255)
                    ReturnCode = GetPrivateProfileString(str2, "SD_Mode", "0", temp_str, 256, DesFile)
                    sd_mode(axis) = CInt(temp_str)
                    temp_str = New String(Chr(0), 255)
                    ReturnCode = GetPrivateProfileString(str2, "SD_Logic", "0", temp_str, 256, DesFile)
                    sd_logic(axis) = CInt(temp_str)
                    temp_str = New String(Chr(0), 255)
                    ReturnCode = GetPrivateProfileString(str2, "SD_Latch", "0", temp_str, 256, DesFile)
                    sd_latch(axis) = CInt(temp_str)

                    temp_str = New String(Chr(0), 255)
                    ReturnCode = GetPrivateProfileString(str2, "SVON_logic", "0", temp_str, 256, DesFile)
                    SVON_logic(axis) = CInt(temp_str)
                    temp_str = New String(Chr(0), 255)
                    ReturnCode = GetPrivateProfileString(str2, "Limit_mode", "0", temp_str, 256, DesFile)
                    Limit_mode(axis) = CInt(temp_str)

                    ' Whether the ratio is missing or explicitly 0, it becomes 1, so the value
                    ' passed to set_move_ratio in the second pass is never 0.
                    If move_ratio(axis) = 0 Then
                        '防止用户忘了设置
                        move_ratio(axis) = 1
                    End If
                    ' Speed_range is not read in this pass, so this only fills a 0 with 100000;
                    ' the second pass overwrites it from 8102MC.ini and applies the same fallback.
                    If Speed_range(axis) = 0 Then
                        '防止用户忘了设置
                        Speed_range(axis) = 100000
                    End If
                Next axis
            End If
        Next i

        'automatic loading all operation parameter from 8102MC.ini
        DesFile = WinDir + "\8102MC.ini"
        ' Second pass over the same present cards: it reads 8102MC.ini and configures the hardware
        ' axis by axis.
        For i = 0 To MAX_CARDS_PCI_8102 - 1
            If CARDS_PCI_8102_Status(i) = True Then
                str1 = "Card" & i
                Start_card_no = 2 * i
                end_card_no = 2 * i + 1
                For axis = Start_card_no To end_card_no

                    str2 = "Axis" & axis
                    temp_str = New String(Chr(0), 255)
                    ReturnCode = GetPrivateProfileString(str2, "int_factor", "0", temp_str, 256, DesFile)
                    int_factor(axis) = CInt(temp_str)
                    temp_str = New String(Chr(0), 255)
                    ReturnCode = GetPrivateProfileString(str2, "Soft_Limit_enable", "0", temp_str, 256, DesFile)
                    Soft_Limit_enable(axis) = CInt(temp_str)
                    temp_str = New String(Chr(0), 255)
                    ReturnCode = GetPrivateProfileString(str2, "Soft_Limit_mode", "0", temp_str, 256, DesFile)
                    Soft_Limit_mode(axis) = CInt(temp_str)
                    temp_str = New String(Chr(0), 255)
                    ReturnCode = GetPrivateProfileString(str2, "sd_enable", "0", temp_str, 256, DesFile)
                    sd_enable(axis) = CInt(temp_str)
                    temp_str = New String(Chr(0), 255)
                    ReturnCode = GetPrivateProfileString(str2, "Speed_range", "0", temp_str, 256, DesFile)
                    Speed_range(axis) = CDbl(temp_str)
                    ' For example, a missing Speed_range key reads "0", converts to 0.0 and is
                    ' replaced by 100000.
                    If Speed_range(axis) = 0 Then
                        Speed_range(axis) = 100000
                    End If
                    temp_str = New String(Chr(0), 255)
                    ReturnCode = GetPrivateProfileString(str2, "Fix_speed_flag", "0", temp_str, 256, DesFile)
                    Fix_speed_flag(axis) = CInt(temp_str)
                    'single axis move parameter
                    temp_str = New String(Chr(0), 255)
                    ReturnCode = GetPrivateProfileString(str2, "Single_axis_move_profile", "0", temp_str, 256, DesFile)
                    Single_axis_move_profile(axis) = CInt(temp_str)
                    temp_str = New String(Chr(0), 255)
                    ReturnCode = GetPrivateProfileString(str2, "Single_axis_move_mode", "0", temp_str, 256, DesFile)
                    Single_axis_move_mode(axis) = CInt(temp_str)
                    temp_str = New String(Chr(0), 255)
                    ReturnCode = GetPrivateProfileString(str2, "Single_axis_move_repeat_mode", "0", temp_str, 256, DesFile)
                    Single_axis_move_repeat_mode(axis) = CInt(temp_str)
                    'single_axis_move_position
                    temp_str = New String(Chr(0), 255)
                    ReturnCode = GetPrivateProfileString(str2, "Single_axis_move_position_abs1", "0", temp_str, 256, DesFile)
                    Single_axis_move_position_abs1(axis) = CDbl(temp_str)
                    temp_str = New String(Chr(0), 255)
                    ReturnCode = GetPrivateProfileString(str2, "Single_axis_move_position_abs2", "0", temp_str, 256, DesFile)
                    Single_axis_move_position_abs2(axis) = CDbl(temp_str)
                    temp_str = New String(Chr(0), 255)
                    ReturnCode = GetPrivateProfileString(str2, "Single_axis_move_position_rel", "0", temp_str, 256, DesFile)
                    Single_axis_move_position_rel(axis) = CDbl(temp_str)
                    'single_axis_move_speed
                    temp_str = New String(Chr(0), 255)
                    ReturnCode = GetPrivateProfileString(str2, "Single_axis_move_speed_min", "0", temp_str, 256, DesFile)
                    Single_axis_move_speed_min(axis) = CDbl(temp_str)
                    temp_str = New String(Chr(0), 255)
                    ReturnCode = GetPrivateProfileString(str2, "Single_axis_move_speed_max", "0", temp_str, 256, DesFile)
                    Single_axis_move_speed_max(axis) = CDbl(temp_str)
                    'single_axis_move_acc
                    temp_str = New String(Chr(0), 255)
                    ReturnCode = GetPrivateProfileString(str2, "Single_axis_move_time_acc", "0", temp_str, 256, DesFile)
                    Single_axis_move_time_acc(axis) = CDbl(temp_str)
                    temp_str = New String(Chr(0), 255)
                    ReturnCode = GetPrivateProfileString(str2, "Single_axis_move_time_dec", "0", temp_str, 256, DesFile)
                    Single_axis_move_time_dec(axis) = CDbl(temp_str)
                    'single_axis_move_s_vsacc
                    temp_str = New String(Chr(0), 255)
                    ReturnCode = GetPrivateProfileString(str2, "Single_axis_move_s_vsacc", "0", temp_str, 256, DesFile)
                    Single_axis_move_s_vsacc(axis) = CDbl(temp_str)
                    temp_str = New String(Chr(0), 255)
                    ReturnCode = GetPrivateProfileString(str2, "Single_axis_move_s_vsdec", "0", temp_str, 256, DesFile)
                    Single_axis_move_s_vsdec(axis) = CDbl(temp_str)
                    temp_str = New String(Chr(0), 255)
                    ReturnCode = GetPrivateProfileString(str2, "Single_axis_move_delay", "0", temp_str, 256, DesFile)
                    Single_axis_move_delay(axis) = CDbl(temp_str)
                    'home mode parameter
                    temp_str = New String(Chr(0), 255)
                    ' This value, where 8102MC.ini has one, supersedes the Home_mode from 8102.ini
                    ' and is the one passed to B_8102_set_home_config.
                    ReturnCode = GetPrivateProfileString(str2, "Home_mode", CStr(Home_mode(axis)), temp_str, 256, DesFile)
                    Home_mode(axis) = CInt(temp_str)
                    'End parameter loading for each axis

                    'Hardware configuration
                    HSL_Motion.B_8102_set_limit_logic(axis, LIMIT_Logic(axis))
                    HSL_Motion.B_8102_set_pcs_logic(axis, pcs_logic(axis))
                    HSL_Motion.B_8102_set_ltc_logic(axis, ltc_logic(axis))
                    HSL_Motion.B_8102_set_inp(axis, inp_enable(axis), inp_logic(axis))
                    HSL_Motion.B_8102_set_erc(axis, erc_logic(axis), ERC_Pulse_Width(axis))
                    HSL_Motion.B_8102_set_alm(axis, alm_logic(axis), alm_mode(axis))
                    'Select pulse input mode
                    HSL_Motion.B_8102_set_pls_iptmode(axis, PLS_Iptmode(axis), PLS_logic(axis))

                    'set pulse out mode
                    HSL_Motion.B_8102_set_pls_outmode(axis, PLS_outmode(axis))
                    HSL_Motion.B_8102_set_move_ratio(axis, move_ratio(axis))
                    'Configure latch input signal
                    HSL_Motion.B_8102_set_latch_source(axis, ltc_src(axis))
                    HSL_Motion.B_8102_set_feedback_src(axis, Feedback_Src(axis))

                    ' The ORG, EZ and ERC values come only from 8102.ini, so this call combines
                    ' settings from both files.
                    HSL_Motion.B_8102_set_home_config(axis, Home_mode(axis), org_logic(axis), ez_logic(axis), ez_count(axis), ERC_Out(axis))

                    'Limit signal configuriation
                    HSL_Motion.B_8102_set_soft_limit(axis, PLUS_Limit(axis), NEG_Limit(axis))
                    HSL_Motion.B_8102_set_fa_speed(axis, FA_Speed(axis))
                    HSL_Motion.B_8102_set_sd(axis, sd_logic(axis), sd_latch(axis), sd_mode(axis))
                    HSL_Motion.B_8102_set_limit_mode(axis, Limit_mode(axis))
                    ' Only a value of exactly 1 enables soft limits; any other value skips the
                    ' call, and no disable call is made here.
                    If Soft_Limit_enable(axis) = 1 Then
                        HSL_Motion.B_8102_enable_soft_limit(axis, Soft_Limit_mode(axis))
                    End If

                    'sd enable
                    HSL_Motion.B_8102_enable_sd(axis, sd_enable(axis))
                    HSL_Motion.B_8102_set_servo(axis, SVON_logic(axis))
                    ' int_factor comes from 8102MC.ini and is set per axis, while the interrupt
                    ' switch below is per card.
                    HSL_Motion.B_8102_set_gpio_int_factor(axis, int_factor(axis))
                Next axis
                ' Runs once per card after both of its axes are configured; card index i goes to
                ' int_control, while the flag is stored in the first axis's slot, so card 1 stores
                ' it in INT_enable(2).
                INT_enable(2 * i) = 1
                HSL_Motion.B_8102_int_control(i, INT_enable(2 * i))
            End If
        Next i
        Finally
        ' The cursor is restored when the method ends, also on an exception.
        Me.Cursor = OldCursor
        End Try
    End Sub

End Class
