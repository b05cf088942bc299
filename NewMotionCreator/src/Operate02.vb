' Reads per-axis motion settings for every card marked present from two INI files in the WinDir
' folder and sends them to the card driver. A first pass over 8102.ini fills this form's arrays
' with signal logic, pulse, home, limit and speed-down values. A second pass over 8102MC.ini adds
' interrupt, soft-limit, speed and single-axis move values, then applies both passes' settings
' through the B_8102 calls and turns on the card's interrupts. Card n owns axes 2n and 2n+1, which
' index every array, so CARDS_PCI_8102_Status must be filled before Load_Config02 runs. Option
' Strict Off lets the INI text be assigned straight to the numeric arrays.
Option Strict Off
Option Explicit On
Imports Microsoft.VisualBasic.Compatibility

Partial Friend Class Operate02
	Inherits System.Windows.Forms.Form
    ''' <summary>
    ''' Loads and applies all axis settings. The card loop runs twice: one card's 8102MC.ini values
    ''' and its hardware setup follow every card's 8102.ini reads, so the second pass always sees
    ''' complete first-pass data.
    ''' </summary>
    Public Sub Load_Config02()
        Dim Card, Axis As Integer
        Dim NO_Axis As String
        Dim buf As String
        Dim status As Long
        Dim mycursor As Cursor

        ' The current cursor is kept so it can be put back once loading ends, also when a read
        ' fails.
        mycursor = Cursor
        ' The wait cursor stays up for the whole load, which includes every driver call in the
        ' second pass.
        Cursor = Cursors.WaitCursor
        ' There is no Catch: a read or a number conversion that throws still reaches Finally, and
        ' then the exception goes on to the caller with later axes left unset.
        Try

        ' DesFile is shared state; it is set again before the second pass, so each
        ' GetPrivateProfileString call reads whichever file was assigned last.
        DesFile = WinDir & "\8102.ini"


        ' Each read gets a fresh 255-character buffer filled with Chr(0) before
        ' GetPrivateProfileString writes into it.
        buf = New String(Chr(0), 255)

        ''Load motion system version


        status = GetPrivateProfileString("System", "MOTIONCREATOR_Ver", "0", buf, 256, DesFile)

        buf = New String(Chr(0), 255)

        status = GetPrivateProfileString("System", "DRVIER_Ver", "0", buf, 256, DesFile)

        buf = New String(Chr(0), 255)

        status = GetPrivateProfileString("System", "DLL_Ver", "0", buf, 256, DesFile)

        ''End of reading




        ''Load pci-8102 configure file

        For Card = 0 To MAX_CARDS_PCI_8102 - 1

            ' Cards not marked present are skipped in both passes, so their array slots keep their
            ' earlier values, zero on a first load.
            If CARDS_PCI_8102_Status(Card) = True Then

                NO_Axis = "Card" & Card

                ' Two axes per card: card 0 gives axes 0 and 1, card 3 gives axes 6 and 7. The
                ' arrays are declared (32), which is indexes 0 to 32, so a card number above 15
                ' would index past them.
                For Axis = 2 * Card To 2 * Card + 1

                    Dim NO_Axis2 As String = "Axis" & Axis

                    buf = New String(Chr(0), 255)
                    ' The section name is "Axis" plus the axis number, for example [Axis5]. A
                    ' missing key or section yields the default "0", so absent settings load as 0;
                    ' the returned status is not checked.
                    status = GetPrivateProfileString(NO_Axis2, "ALM_logic", "0", buf, 256, DesFile)

                    ' The buffer text is converted implicitly to the array's numeric type; text
                    ' that is not a number raises an exception here.
                    alm_logic(Axis) = buf

                    buf = New String(Chr(0), 255)
                    status = GetPrivateProfileString(NO_Axis2, "ALM_Mode", "0", buf, 256, DesFile)
                    alm_mode(Axis) = buf

                    buf = New String(Chr(0), 255)
                    status = GetPrivateProfileString(NO_Axis2, "INP_Enable", "0", buf, 256, DesFile)
                    inp_enable(Axis) = buf

                    buf = New String(Chr(0), 255)
                    status = GetPrivateProfileString(NO_Axis2, "INP_Logic", "0", buf, 256, DesFile)
                    inp_logic(Axis) = buf

                    'Load limit logic
                    buf = New String(Chr(0), 255)
                    status = GetPrivateProfileString(NO_Axis2, "LIMIT_Logic", "0", buf, 256, DesFile)
                    LIMIT_Logic(Axis) = buf


                    'Load pcs logic
                    buf = New String(Chr(0), 255)
                    status = GetPrivateProfileString(NO_Axis2, "PCS_Logic", "0", buf, 256, DesFile)
                    pcs_logic(Axis) = buf

                    'Load ltc logic
                    buf = New String(Chr(0), 255)
                    status = GetPrivateProfileString(NO_Axis2, "LTC_Logic", "0", buf, 256, DesFile)
                    ltc_logic(Axis) = buf

                    'Load erc logic
                    buf = New String(Chr(0), 255)
                    status = GetPrivateProfileString(NO_Axis2, "ERC_Logic", "0", buf, 256, DesFile)
                    erc_logic(Axis) = buf


                    'Load erc pulse width
                    buf = New String(Chr(0), 255)
                    status = GetPrivateProfileString(NO_Axis2, "ERC_Pulse_Width", "0", buf, 256, DesFile)
                    ERC_Pulse_Width(Axis) = buf

                    'Load pulse input mode
                    buf = New String(Chr(0), 255)
                    status = GetPrivateProfileString(NO_Axis2, "PLS_Iptmode", "0", buf, 256, DesFile)
                    PLS_Iptmode(Axis) = buf


                    'Load pulse input logic
                    buf = New String(Chr(0), 255)
                    status = GetPrivateProfileString(NO_Axis2, "PLS_logic", "0", buf, 256, DesFile)
                    PLS_logic(Axis) = buf

                    'Load pulse output mode
                    buf = New String(Chr(0), 255)
                    status = GetPrivateProfileString(NO_Axis2, "PLS_outmode", "0", buf, 256, DesFile)
                    PLS_outmode(Axis) = buf

                    'Load command to move ratio
                    buf = New String(Chr(0), 255)
                    status = GetPrivateProfileString(NO_Axis2, "Move_Ratio", "0", buf, 256, DesFile)
                    ' move_ratio is a Double, so a fractional ratio from the file is kept.
                    move_ratio(Axis) = buf


                    'Load latch source
                    buf = New String(Chr(0), 255)
                    status = GetPrivateProfileString(NO_Axis2, "LTC_Src", "0", buf, 256, DesFile)
                    ltc_src(Axis) = buf


                    'Load feedback source
                    buf = New String(Chr(0), 255)
                    status = GetPrivateProfileString(NO_Axis2, "Feedback_Src", "0", buf, 256, DesFile)
                    Feedback_Src(Axis) = buf


                    'Load home mode
                    buf = New String(Chr(0), 255)
                    status = GetPrivateProfileString(NO_Axis2, "Home_mode", "0", buf, 256, DesFile)
                    Home_mode(Axis) = buf

                    'Load org logic
                    buf = New String(Chr(0), 255)
                    status = GetPrivateProfileString(NO_Axis2, "ORG_Logic", "0", buf, 256, DesFile)
                    org_logic(Axis) = buf

                    'Load ez logic
                    buf = New String(Chr(0), 255)
                    status = GetPrivateProfileString(NO_Axis2, "EZ_Logic", "0", buf, 256, DesFile)
                    ez_logic(Axis) = buf

                    'Load ez count
                    buf = New String(Chr(0), 255)
                    status = GetPrivateProfileString(NO_Axis2, "EZ_Count", "0", buf, 256, DesFile)
                    ez_count(Axis) = buf

                    'Load ERC_out
                    buf = New String(Chr(0), 255)
                    status = GetPrivateProfileString(NO_Axis2, "ERC_Out", "0", buf, 256, DesFile)
                    ERC_Out(Axis) = buf

                    'Load soft limit positions
                    buf = New String(Chr(0), 255)
                    status = GetPrivateProfileString(NO_Axis2, "PLUS_Limit", "0", buf, 256, DesFile)
                    PLUS_Limit(Axis) = buf

                    buf = New String(Chr(0), 255)
                    status = GetPrivateProfileString(NO_Axis2, "NEG_Limit", "0", buf, 256, DesFile)
                    NEG_Limit(Axis) = buf

                    'Load FA Speed
                    buf = New String(Chr(0), 255)
                    status = GetPrivateProfileString(NO_Axis2, "FA_Speed", "0", buf, 256, DesFile)
                    FA_Speed(Axis) = buf


                    'Load SD mode
                    buf = New String(Chr(0), 255)
                    status = GetPrivateProfileString(NO_Axis2, "SD_Mode", "0", buf, 256, DesFile)
                    sd_mode(Axis) = buf


                    'Load Sd logic
                    buf = New String(Chr(0), 255)
                    status = GetPrivateProfileString(NO_Axis2, "SD_Logic", "0", buf, 256, DesFile)
                    sd_logic(Axis) = buf

                    'Load SD latch
                    buf = New String(Chr(0), 255)
                    status = GetPrivateProfileString(NO_Axis2, "SD_Latch", "0", buf, 256, DesFile)
                    sd_latch(Axis) = buf

                    'Load SVON_logic
                    buf = New String(Chr(0), 255)
                    status = GetPrivateProfileString(NO_Axis2, "SVON_logic", "0", buf, 256, DesFile)
                    SVON_logic(Axis) = buf


                    'Load limit_mode
                    buf = New String(Chr(0), 255)
                    status = GetPrivateProfileString(NO_Axis2, "Limit_mode", "0", buf, 256, DesFile)
                    Limit_mode(Axis) = buf


                    ' A ratio of 0, which is also the result for a missing key, is replaced by 1
                    ' before it reaches B_8102_set_move_ratio.
                    If move_ratio(Axis) = 0 Then
                        move_ratio(Axis) = 1
                    End If

                    ' Speed_range is not read in this pass; this only fills a 0 slot with 100000,
                    ' and the second pass sets the value again from 8102MC.ini.
                    If Speed_range(Axis) = 0 Then
                        Speed_range(Axis) = 100000
                    End If

                Next Axis
            End If

        Next Card


        ' The second pass reads 8102MC.ini with the same [AxisN] sections.
        DesFile = WinDir & "\8102MC.ini"


        For Card = 0 To MAX_CARDS_PCI_8102 - 1

            If CARDS_PCI_8102_Status(Card) = True Then

                NO_Axis = "Card" & Card

                For Axis = 2 * Card To 2 * Card + 1

                    Dim NO_Axis2 As String = "Axis" & Axis

                    buf = New String(Chr(0), 255)
                    status = GetPrivateProfileString(NO_Axis2, "int_factor", "0", buf, 256, DesFile)

                    ' int_factor is only stored here; it is sent to the card later by
                    ' B_8102_set_gpio_int_factor.
                    int_factor(Axis) = buf


                    'Load soft limit enable
                    buf = New String(Chr(0), 255)
                    status = GetPrivateProfileString(NO_Axis2, "Soft_Limit_enable", "0", buf, 256, DesFile)
                    Soft_Limit_enable(Axis) = buf


                    'Load soft limit mode
                    buf = New String(Chr(0), 255)
                    status = GetPrivateProfileString(NO_Axis2, "Soft_Limit_mode", "0", buf, 256, DesFile)
                    Soft_Limit_mode(Axis) = buf


                    'Load sd enable
                    buf = New String(Chr(0), 255)
                    status = GetPrivateProfileString(NO_Axis2, "sd_enable", "0", buf, 256, DesFile)
                    sd_enable(Axis) = buf

                    'Load speed range
                    buf = New String(Chr(0), 255)
                    status = GetPrivateProfileString(NO_Axis2, "Speed_range", "0", buf, 256, DesFile)
                    ' This overwrites the value set in the first pass; a missing key or 0 gives
                    ' 100000.
                    Speed_range(Axis) = buf
                    If Speed_range(Axis) = 0 Then
                        Speed_range(Axis) = 100000
                    End If

                    'Load speed mode flag
                    buf = New String(Chr(0), 255)
                    ' Fix_speed_flag and the Single_axis_move and Manual_Pulser values below are
                    ' only stored in this method; none of them is sent to the card here.
                    status = GetPrivateProfileString(NO_Axis2, "Fix_speed_flag", "0", buf, 256, DesFile)
                    Fix_speed_flag(Axis) = buf

                    'Load Single_axis_move_profile
                    buf = New String(Chr(0), 255)
                    status = GetPrivateProfileString(NO_Axis2, "Single_axis_move_profile", "0", buf, 256, DesFile)
                    Single_axis_move_profile(Axis) = buf


                    'Load Single_axis_move_mode
                    buf = New String(Chr(0), 255)
                    status = GetPrivateProfileString(NO_Axis2, "Single_axis_move_mode", "0", buf, 256, DesFile)
                    Single_axis_move_mode(Axis) = buf

                    'Load Single_axis_move_repeat_mode
                    buf = New String(Chr(0), 255)
                    status = GetPrivateProfileString(NO_Axis2, "Single_axis_move_repeat_mode", "0", buf, 256, DesFile)
                    Single_axis_move_repeat_mode(Axis) = buf

                    'Load Single_axis_move_abs1
                    buf = New String(Chr(0), 255)
                    status = GetPrivateProfileString(NO_Axis2, "Single_axis_move_position_abs1", "0", buf, 256, DesFile)
                    Single_axis_move_position_abs1(Axis) = buf


                    'Load Single_axis_move_abs2
                    buf = New String(Chr(0), 255)
                    status = GetPrivateProfileString(NO_Axis2, "Single_axis_move_position_abs2", "0", buf, 256, DesFile)
                    Single_axis_move_position_abs2(Axis) = buf


                    'Load Single_axis_move_rel
                    buf = New String(Chr(0), 255)
                    status = GetPrivateProfileString(NO_Axis2, "Single_axis_move_position_rel", "0", buf, 256, DesFile)
                    Single_axis_move_position_rel(Axis) = buf

                    'Load Single_axis_move_speed_min
                    buf = New String(Chr(0), 255)
                    status = GetPrivateProfileString(NO_Axis2, "Single_axis_move_speed_min", "0", buf, 256, DesFile)
                    Single_axis_move_speed_min(Axis) = buf

                    'Load Single_axis_move_speed_max
                    buf = New String(Chr(0), 255)
                    status = GetPrivateProfileString(NO_Axis2, "Single_axis_move_speed_max", "0", buf, 256, DesFile)
                    Single_axis_move_speed_max(Axis) = buf


                    'Load Single_axis_move_Tacc
                    buf = New String(Chr(0), 255)
                    status = GetPrivateProfileString(NO_Axis2, "Single_axis_move_time_acc", "0", buf, 256, DesFile)
                    Single_axis_move_time_acc(Axis) = buf

                    'Load Single_axis_move_Tdec
                    buf = New String(Chr(0), 255)
                    status = GetPrivateProfileString(NO_Axis2, "Single_axis_move_time_dec", "0", buf, 256, DesFile)
                    Single_axis_move_time_dec(Axis) = buf

                    'Load  Single_axis_move  S_vsacc
                    buf = New String(Chr(0), 255)
                    status = GetPrivateProfileString(NO_Axis2, "Single_axis_move_s_vsacc", "0", buf, 256, DesFile)
                    Single_axis_move_s_vsacc(Axis) = buf

                    'Load  Single_axis_move  S_vsdec
                    buf = New String(Chr(0), 255)
                    status = GetPrivateProfileString(NO_Axis2, "Single_axis_move_s_vsdec", "0", buf, 256, DesFile)
                    Single_axis_move_s_vsdec(Axis) = buf

                    'Load  Single_axis_move_delay
                    buf = New String(Chr(0), 255)
                    status = GetPrivateProfileString(NO_Axis2, "Single_axis_move_delay", "0", buf, 256, DesFile)
                    Single_axis_move_delay(Axis) = buf


                    'Load Manual_Pulser_move input mode
                    buf = New String(Chr(0), 255)
                    status = GetPrivateProfileString(NO_Axis2, "Manual_Pulser_move_input_mode", "0", buf, 256, DesFile)
                    Manual_Pulser_move_input_mode(Axis) = buf

                    'Load Manual_Pulser_move input inverse
                    buf = New String(Chr(0), 255)
                    status = GetPrivateProfileString(NO_Axis2, "Manual_Pulser_move_input_inverse", "0", buf, 256, DesFile)
                    Manual_Pulser_move_input_inverse(Axis) = buf

                    'Load home mode
                    buf = New String(Chr(0), 255)
                    ' The default here is the Home_mode already read from 8102.ini, so 8102MC.ini
                    ' overrides it only when it has the key. For example, 8102.ini Home_mode=2 and
                    ' no key in 8102MC.ini gives "2" back and the value stays 2.
                    status = GetPrivateProfileString(NO_Axis2, "Home_mode", CStr(Home_mode(Axis)), buf, 256, DesFile)
                    Home_mode(Axis) = buf

                    ' From this call on, the axis's settings from both files are written to the
                    ' card. Every call runs for each axis, so a setting missing from both files is
                    ' sent as 0, except move_ratio, which is sent as 1.
                    Call B_8102_set_limit_logic(Axis, LIMIT_Logic(Axis))
                    Call B_8102_set_pcs_logic(Axis, pcs_logic(Axis))
                    Call B_8102_set_ltc_logic(Axis, ltc_logic(Axis))
                    Call B_8102_set_inp(Axis, inp_enable(Axis), inp_logic(Axis))

                    ' The pulse width and alarm mode are sent together with their logic values in
                    ' the same call.
                    Call B_8102_set_erc(Axis, erc_logic(Axis), ERC_Pulse_Width(Axis))
                    Call B_8102_set_alm(Axis, alm_logic(Axis), alm_mode(Axis))


                    Call B_8102_set_pls_iptmode(Axis, PLS_Iptmode(Axis), PLS_logic(Axis))
                    Call B_8102_set_pls_outmode(Axis, PLS_outmode(Axis))
                    Call B_8102_set_move_ratio(Axis, move_ratio(Axis))
                    Call B_8102_set_latch_source(Axis, ltc_src(Axis))
                    Call B_8102_set_feedback_src(Axis, Feedback_Src(Axis))
                    ' All of the home setup goes out in one call; only Home_mode can come from
                    ' 8102MC.ini, and the other four values come from 8102.ini.
                    Call B_8102_set_home_config(Axis, Home_mode(Axis), org_logic(Axis), ez_logic(Axis), ez_count(Axis), ERC_Out(Axis))
                    ' The soft-limit positions are set on every axis, but they are switched on
                    ' only by the check below.
                    Call B_8102_set_soft_limit(Axis, PLUS_Limit(Axis), NEG_Limit(Axis))

                    'setup fa speed
                    Call B_8102_set_fa_speed(Axis, FA_Speed(Axis))

                    Call B_8102_set_sd(Axis, sd_logic(Axis), sd_latch(Axis), sd_mode(Axis))
                    Call B_8102_set_limit_mode(Axis, Limit_mode(Axis))

                    ' Only the value 1 enables soft limits; 0 or any other value skips the call
                    ' and leaves them as the driver has them.
                    If Soft_Limit_enable(Axis) = 1 Then
                        Call B_8102_enable_soft_limit(Axis, Soft_Limit_mode(Axis))
                    End If

                    ' B_8102_enable_sd is called on every axis, with the sd_enable value passed
                    ' through as read, unlike the soft-limit check above.
                    Call B_8102_enable_sd(Axis, sd_enable(Axis))
                    ' The servo call comes after all the signal and limit settings of the axis
                    ' have been written.
                    Call B_8102_set_servo(Axis, SVON_logic(Axis))
                    Call B_8102_set_gpio_int_factor(Axis, int_factor(Axis))

                Next Axis

                ' The interrupt flag is stored in the slot of the card's first axis, for example
                ' slot 2 for card 1. It is set to 1 whatever the files hold, then sent once per
                ' card after both of its axes are configured.
                INT_enable(2 * Card) = 1
                Call B_8102_int_control(Card, INT_enable(2 * Card))

            End If

        Next Card

        Finally
        ' The cursor is put back on both normal and exception exits.
        Cursor = mycursor
        End Try

    End Sub

    ''' <summary>
    ''' Per-axis settings indexed by axis number (0 to 32). The Integer and Double arrays receive
    ''' INI text through implicit conversion; Public arrays can also be read outside this form.
    ''' </summary>
    Private alm_logic(32) As Integer
    Private alm_mode(32) As Integer
    Private inp_logic(32) As Integer
    Private inp_enable(32) As Integer
    Private SVON_logic(32) As Integer
	Private LIMIT_Logic(32) As Integer
	''' <summary>
	''' org_logic, ez_logic, ez_count, Home_mode and ERC_Out are the five values of
	''' B_8102_set_home_config. Home_mode may come from either file; the other four come from
	''' 8102.ini.
	''' </summary>
	Public org_logic(32) As Integer
	Public ez_logic(32) As Integer
	Public ez_count(32) As Integer
	Public Home_mode(32) As Integer
	Public ERC_Out(32) As Integer
	Private ltc_logic(32) As Integer
	Private ltc_src(32) As Integer
	Private pcs_logic(32) As Integer
	Private erc_logic(32) As Integer
	Private ERC_Pulse_Width(32) As Integer
	Private sd_logic(32) As Integer
	Private sd_enable(32) As Integer
	Private sd_mode(32) As Integer
	''' <summary>
	''' sd_latch, sd_logic and sd_mode are sent in one B_8102_set_sd call, while sd_enable comes
	''' from 8102MC.ini and is sent separately.
	''' </summary>
	Private sd_latch(32) As Integer

	Private PLS_outmode(32) As Integer
	Private Feedback_Src(32) As Integer
	Private PLS_Iptmode(32) As Integer
	Private PLS_logic(32) As Integer
	''' <summary>
	''' Never 0 after a load of a present card, because 0 is replaced by 1.
	''' </summary>
	Private move_ratio(32) As Double
	''' <summary>
	''' Only the entry at each card's first axis index (0, 2, 4 and so on) is set by Load_Config02.
	''' </summary>
	Private INT_enable(32) As Integer
	Private int_factor(32) As Integer
	''' <summary>
	''' Load_Config02 acts only on the value 1 of Soft_Limit_enable.
	''' </summary>
	Private Soft_Limit_enable(32) As Integer
	Private Soft_Limit_mode(32) As Integer
	Private Limit_mode(32) As Integer
	''' <summary>
	''' Soft-limit positions are Doubles and are passed as read to B_8102_set_soft_limit.
	''' </summary>
	Private PLUS_Limit(32) As Double
	Private NEG_Limit(32) As Double
	Private FA_Speed(32) As Double

	''' <summary>
	''' Never 0 after a load of a present card: a missing key or 0 in 8102MC.ini becomes 100000.
	''' </summary>
	Public Speed_range(32) As Double
	Public Fix_speed_flag(32) As Integer
	Public Single_axis_move_profile(32) As Integer
	''' <summary>
	''' The Single_axis_move arrays hold profile, position, speed, timing and delay values read from
	''' 8102MC.ini; Load_Config02 only stores them, and some are Private, so only this form's code
	''' uses those.
	''' </summary>
	Private Single_axis_move_mode(32) As Integer
	Private Single_axis_move_repeat_mode(32) As Integer
    Private Single_axis_move_position_abs1(32) As Double
	Private Single_axis_move_position_abs2(32) As Double
	Private Single_axis_move_position_rel(32) As Double
	Private Single_axis_move_speed_min(32) As Double
    Public Single_axis_move_speed_max(32) As Double
    Private Single_axis_move_time_acc(32) As Double
	Private Single_axis_move_time_dec(32) As Double
	Private Single_axis_move_s_vsacc(32) As Double
	Private Single_axis_move_s_vsdec(32) As Double
	Private Single_axis_move_delay(32) As Double
	''' <summary>
	''' The Manual_Pulser arrays are Public and are filled from 8102MC.ini without being sent to the
	''' card by Load_Config02.
	''' </summary>
	Public Manual_Pulser_move_input_mode(32) As Integer
	Public Manual_Pulser_move_input_inverse(32) As Integer

End Class
