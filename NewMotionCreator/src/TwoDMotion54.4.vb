' Loads motion-card settings from two INI files in the Windows directory and programs each present
' PCI-8154 card with them. The first pass reads 8154.ini: the System section, then per-card
' firmware keys and a block of per-axis signal, homing, limit and speed keys into shared arrays
' indexed by axis number. The second pass reads 8154MC.ini: per-card circular-move parameters
' indexed by card number and further per-axis keys, some of which replace first-pass values. Only
' after both files are read for an axis does it push the merged settings to the hardware through
' the B_8154 calls. It then turns on interrupt control for the card. The wait cursor shown during
' loading is restored however the method exits.
Option Strict Off
Option Explicit On
Imports VB = Microsoft.VisualBasic
Imports System.IO
Partial Friend Class TwoDMotion54
	Inherits System.Windows.Forms.Form
	''' <summary>
	''' Fills the shared per-axis and per-card arrays and then configures the hardware, so those
	''' arrays must be sized for every axis and card index reached by the loops. Cards whose entry
	''' in CARDS_PCI_8154_Status is False are skipped in both passes and keep whatever their array
	''' slots held before.
	''' </summary>
	Public Sub Load_Config54()
		Dim retval As Long
		Dim strbuff As String
		Dim sNo As Integer, Card_No As Integer
		' Default is bracketed because it is a Visual Basic keyword; it holds the text
		' GetPrivateProfileString returns when a key is missing.
		Dim AxisName, SectionName1, KeyName1, [Default] As String
		
        ' The current cursor is saved so the Finally block can put it back even if a conversion
        ' below throws.
        Dim temp_cursor As Cursor = Me.Cursor
        Me.Cursor = Cursors.WaitCursor
        ' The Try has no Catch, so an exception from any read or conversion leaves the method
        ' after the Finally runs. Axes before the failing one stay programmed, and later ones are
        ' not touched.
        Try

		'load MC file
		DesFile = WinDir & "\8154.ini"
		
		' Each read starts from a fresh buffer of null characters that receives the value text.
		' DesFile is assigned here and reassigned before the second pass, so it names the file
		' currently being read.
		strbuff = New String(Chr(0), 255)
		
		'---抓值出来
		SectionName1 = "System"
		' These System-section reads fall back to "0" when a key is absent; their results are only
		' held in strbuff and retval.
		KeyName1 = "MOTIONCREATOR_Ver"
		[Default] = "0"
		retval = GetPrivateProfileString(SectionName1, KeyName1, [Default], strbuff, 256, DesFile)
		
		strbuff = New String(Chr(0), 255)
		SectionName1 = "System"
		KeyName1 = "DRVIER_Ver"
		[Default] = "0"
		retval = GetPrivateProfileString(SectionName1, KeyName1, [Default], strbuff, 256, DesFile)
		
		strbuff = New String(Chr(0), 255)
		SectionName1 = "System"
		KeyName1 = "DLL_Ver"
		[Default] = "0"
		retval = GetPrivateProfileString(SectionName1, KeyName1, [Default], strbuff, 256, DesFile)
		
        ' The first pass covers every card slot but reads only cards flagged as present. Card N's
        ' section is named "Card" followed by N, for example Card0.
        For Card_No = 0 To MAX_CARDS_PCI_8154 - 1 Step 1
            If CARDS_PCI_8154_Status(Card_No) = True Then
                SectionName1 = "Card" & CStr(Card_No)
                KeyName1 = "FIRMWARE_Ver"
                strbuff = New String(Chr(0), 255)
                [Default] = "0"
                retval = GetPrivateProfileString(SectionName1, KeyName1, [Default], strbuff, 256, DesFile)

                ' Card N owns axis numbers 4N and 4N+1, which are both array indexes and section
                ' names. For example, card 2 reads Axis8 and Axis9.
                For sNo = 4 * Card_No To 4 * Card_No + 1
                    AxisName = "Axis" & CStr(sNo)

                    strbuff = New String(Chr(0), 255)
                    KeyName1 = "ALM_logic"
                    [Default] = "0"
                    retval = GetPrivateProfileString(AxisName, KeyName1, [Default], strbuff, 256, DesFile)
                    ' CInt parses the returned text. A missing key yields the default "0", but
                    ' non-numeric text in the file makes CInt throw and ends the whole load.
                    alm_logic(sNo) = CInt(strbuff)

                    strbuff = New String(Chr(0), 255)
                    KeyName1 = "ALM_Mode"
                    [Default] = "0"
                    retval = GetPrivateProfileString(AxisName, KeyName1, [Default], strbuff, 256, DesFile)
                    alm_mode(sNo) = CInt(strbuff)

                    strbuff = New String(Chr(0), 255)
                    KeyName1 = "INP_Enable"
                    [Default] = "0"
                    retval = GetPrivateProfileString(AxisName, KeyName1, [Default], strbuff, 256, DesFile)
                    inp_enable(sNo) = CInt(strbuff)

                    strbuff = New String(Chr(0), 255)
                    KeyName1 = "INP_Logic"
                    [Default] = "0"
                    retval = GetPrivateProfileString(AxisName, KeyName1, [Default], strbuff, 256, DesFile)
                    inp_logic(sNo) = CInt(strbuff)

                    strbuff = New String(Chr(0), 255)
                    KeyName1 = "LIMIT_Logic"
                    [Default] = "0"
                    retval = GetPrivateProfileString(AxisName, KeyName1, [Default], strbuff, 256, DesFile)
                    LIMIT_Logic(sNo) = CInt(strbuff)

                    strbuff = New String(Chr(0), 255)
                    KeyName1 = "PCS_Logic"
                    [Default] = "0"
                    retval = GetPrivateProfileString(AxisName, KeyName1, [Default], strbuff, 256, DesFile)
                    pcs_logic(sNo) = CInt(strbuff)

                    strbuff = New String(Chr(0), 255)
                    KeyName1 = "LTC_Logic"
                    [Default] = "0"
                    retval = GetPrivateProfileString(AxisName, KeyName1, [Default], strbuff, 256, DesFile)
                    ltc_logic(sNo) = CInt(strbuff)

                    strbuff = New String(Chr(0), 255)
                    KeyName1 = "ERC_Logic"
                    [Default] = "0"
                    retval = GetPrivateProfileString(AxisName, KeyName1, [Default], strbuff, 256, DesFile)
                    erc_logic(sNo) = CInt(strbuff)

                    strbuff = New String(Chr(0), 255)
                    KeyName1 = "ERC_Pulse_Width"
                    [Default] = "0"
                    retval = GetPrivateProfileString(AxisName, KeyName1, [Default], strbuff, 256, DesFile)
                    ERC_Pulse_Width(sNo) = CInt(strbuff)

                    strbuff = New String(Chr(0), 255)
                    KeyName1 = "ERC_Mode"
                    [Default] = "0"
                    retval = GetPrivateProfileString(AxisName, KeyName1, [Default], strbuff, 256, DesFile)
                    erc_mode(sNo) = CInt(strbuff)

                    strbuff = New String(Chr(0), 255)
                    KeyName1 = "PLS_Iptmode"
                    [Default] = "0"
                    retval = GetPrivateProfileString(AxisName, KeyName1, [Default], strbuff, 256, DesFile)
                    PLS_Iptmode(sNo) = CInt(strbuff)

                    strbuff = New String(Chr(0), 255)
                    KeyName1 = "PLS_logic"
                    [Default] = "0"
                    retval = GetPrivateProfileString(AxisName, KeyName1, [Default], strbuff, 256, DesFile)
                    PLS_logic(sNo) = CInt(strbuff)

                    strbuff = New String(Chr(0), 255)
                    KeyName1 = "PLS_outmode"
                    [Default] = "0"
                    retval = GetPrivateProfileString(AxisName, KeyName1, [Default], strbuff, 256, DesFile)
                    PLS_outmode(sNo) = CInt(strbuff)

                    strbuff = New String(Chr(0), 255)
                    KeyName1 = "Move_Ratio"
                    [Default] = "0"
                    retval = GetPrivateProfileString(AxisName, KeyName1, [Default], strbuff, 256, DesFile)
                    ' The ratio is read as a Double so fractional values survive. A missing key
                    ' reads as 0, which the check after this block replaces.
                    move_ratio(sNo) = CDbl(strbuff)

                    strbuff = New String(Chr(0), 255)
                    KeyName1 = "LTC_Src"
                    [Default] = "0"
                    retval = GetPrivateProfileString(AxisName, KeyName1, [Default], strbuff, 256, DesFile)
                    ltc_src(sNo) = CInt(strbuff)

                    strbuff = New String(Chr(0), 255)
                    KeyName1 = "Feedback_Src"
                    [Default] = "0"
                    retval = GetPrivateProfileString(AxisName, KeyName1, [Default], strbuff, 256, DesFile)
                    Feedback_Src(sNo) = CInt(strbuff)

                    strbuff = New String(Chr(0), 255)
                    KeyName1 = "Home_mode"
                    [Default] = "0"
                    retval = GetPrivateProfileString(AxisName, KeyName1, [Default], strbuff, 256, DesFile)
                    Home_mode(sNo) = CInt(strbuff)

                    strbuff = New String(Chr(0), 255)
                    KeyName1 = "ORG_Logic"
                    [Default] = "0"
                    retval = GetPrivateProfileString(AxisName, KeyName1, [Default], strbuff, 256, DesFile)
                    org_logic(sNo) = CInt(strbuff)

                    strbuff = New String(Chr(0), 255)
                    KeyName1 = "EZ_Logic"
                    [Default] = "0"
                    retval = GetPrivateProfileString(AxisName, KeyName1, [Default], strbuff, 256, DesFile)
                    ez_logic(sNo) = CInt(strbuff)

                    strbuff = New String(Chr(0), 255)
                    KeyName1 = "EZ_Count"
                    [Default] = "0"
                    retval = GetPrivateProfileString(AxisName, KeyName1, [Default], strbuff, 256, DesFile)
                    ez_count(sNo) = CInt(strbuff)

                    strbuff = New String(Chr(0), 255)
                    KeyName1 = "ERC_Out"
                    [Default] = "0"
                    retval = GetPrivateProfileString(AxisName, KeyName1, [Default], strbuff, 256, DesFile)
                    ERC_Out(sNo) = CInt(strbuff)

                    strbuff = New String(Chr(0), 255)
                    KeyName1 = "PLUS_Limit"
                    [Default] = "0"
                    retval = GetPrivateProfileString(AxisName, KeyName1, [Default], strbuff, 256, DesFile)
                    ' The soft limits are stored as Doubles here but are narrowed with CInt when
                    ' sent to the card.
                    PLUS_Limit(sNo) = CDbl(strbuff)

                    strbuff = New String(Chr(0), 255)
                    KeyName1 = "NEG_Limit"
                    [Default] = "0"
                    retval = GetPrivateProfileString(AxisName, KeyName1, [Default], strbuff, 256, DesFile)
                    NEG_Limit(sNo) = CDbl(strbuff)

                    strbuff = New String(Chr(0), 255)
                    KeyName1 = "FA_Speed"
                    [Default] = "0"
                    retval = GetPrivateProfileString(AxisName, KeyName1, [Default], strbuff, 256, DesFile)
                    FA_Speed(sNo) = CDbl(strbuff)

                    strbuff = New String(Chr(0), 255)
                    KeyName1 = "SD_Mode"
                    [Default] = "0"
                    retval = GetPrivateProfileString(AxisName, KeyName1, [Default], strbuff, 256, DesFile)
                    sd_mode(sNo) = CInt(strbuff)

                    strbuff = New String(Chr(0), 255)
                    KeyName1 = "SD_Logic"
                    [Default] = "0"
                    retval = GetPrivateProfileString(AxisName, KeyName1, [Default], strbuff, 256, DesFile)
                    sd_logic(sNo) = CInt(strbuff)

                    strbuff = New String(Chr(0), 255)
                    KeyName1 = "SD_Latch"
                    [Default] = "0"
                    retval = GetPrivateProfileString(AxisName, KeyName1, [Default], strbuff, 256, DesFile)
                    sd_latch(sNo) = CInt(strbuff)

                    strbuff = New String(Chr(0), 255)
                    KeyName1 = "SVON_logic"
                    [Default] = "0"
                    retval = GetPrivateProfileString(AxisName, KeyName1, [Default], strbuff, 256, DesFile)
                    SVON_logic(sNo) = CInt(strbuff)

                    strbuff = New String(Chr(0), 255)
                    KeyName1 = "Limit_mode"
                    [Default] = "0"
                    retval = GetPrivateProfileString(AxisName, KeyName1, [Default], strbuff, 256, DesFile)
                    Limit_mode(sNo) = CInt(strbuff)

                    ' A ratio of 0, including a missing key, becomes 1 before it is sent to
                    ' B_8154_set_move_ratio.
                    If move_ratio(sNo) = 0 Then move_ratio(sNo) = 1
                    ' Speed_range is not read from 8154.ini, so this checks whatever value the
                    ' array already holds. The second pass reads it from 8154MC.ini and checks it
                    ' again.
                    If Speed_range(sNo) = 0 Then Speed_range(sNo) = 100000
                Next sNo
            End If
        Next Card_No

        'MC檔先載了 而且要另外讀 到8154MC.ini
        DesFile = WinDir & "\8154MC.ini"

        ' The second pass walks the same present cards, now against 8154MC.ini, which holds the
        ' settings that still need to be merged in.
        For Card_No = 0 To MAX_CARDS_PCI_8154 - 1
            If CARDS_PCI_8154_Status(Card_No) = True Then
                SectionName1 = "Card" & CStr(Card_No)
                strbuff = New String(Chr(0), 255)
                KeyName1 = "Two_axis_circular_move_end_pos1"
                [Default] = "0"
                retval = GetPrivateProfileString(SectionName1, KeyName1, [Default], strbuff, 256, DesFile)
                ' The circular-move values are stored per card, not per axis, so card 1's end
                ' position goes to index 1 of each array.
                Two_axis_circular_move_end_pos1(Card_No) = CDbl(strbuff)

                strbuff = New String(Chr(0), 255)
                KeyName1 = "Two_axis_circular_move_end_pos2"
                [Default] = "0"
                retval = GetPrivateProfileString(SectionName1, KeyName1, [Default], strbuff, 256, DesFile)
                Two_axis_circular_move_end_pos2(Card_No) = CDbl(strbuff)

                strbuff = New String(Chr(0), 255)
                KeyName1 = "Two_axis_circular_move_center_pos1"
                [Default] = "0"
                retval = GetPrivateProfileString(SectionName1, KeyName1, [Default], strbuff, 256, DesFile)
                Two_axis_circular_move_center_pos1(Card_No) = CDbl(strbuff)

                strbuff = New String(Chr(0), 255)
                KeyName1 = "Two_axis_circular_move_center_pos2"
                [Default] = "0"
                retval = GetPrivateProfileString(SectionName1, KeyName1, [Default], strbuff, 256, DesFile)
                Two_axis_circular_move_center_pos2(Card_No) = CDbl(strbuff)

                strbuff = New String(Chr(0), 255)
                KeyName1 = "Two_axis_circular_move_speed_min"
                [Default] = "0"
                retval = GetPrivateProfileString(SectionName1, KeyName1, [Default], strbuff, 256, DesFile)
                Two_axis_circular_move_speed_min(Card_No) = CDbl(strbuff)

                strbuff = New String(Chr(0), 255)
                KeyName1 = "Two_axis_circular_move_speed_max"
                [Default] = "0"
                retval = GetPrivateProfileString(SectionName1, KeyName1, [Default], strbuff, 256, DesFile)
                Two_axis_circular_move_speed_max(Card_No) = CDbl(strbuff)

                strbuff = New String(Chr(0), 255)
                KeyName1 = "Two_axis_circular_move_time_acc"
                [Default] = "0"
                retval = GetPrivateProfileString(SectionName1, KeyName1, [Default], strbuff, 256, DesFile)
                Two_axis_circular_move_time_acc(Card_No) = CDbl(strbuff)

                strbuff = New String(Chr(0), 255)
                KeyName1 = "Two_axis_circular_move_time_dec"
                [Default] = "0"
                retval = GetPrivateProfileString(SectionName1, KeyName1, [Default], strbuff, 256, DesFile)
                Two_axis_circular_move_time_dec(Card_No) = CDbl(strbuff)

                strbuff = New String(Chr(0), 255)
                KeyName1 = "Two_axis_circular_move_s_vsacc"
                [Default] = "0"
                retval = GetPrivateProfileString(SectionName1, KeyName1, [Default], strbuff, 256, DesFile)
                Two_axis_circular_move_s_vsacc(Card_No) = CDbl(strbuff)

                strbuff = New String(Chr(0), 255)
                KeyName1 = "Two_axis_circular_move_s_vsdec"
                [Default] = "0"
                retval = GetPrivateProfileString(SectionName1, KeyName1, [Default], strbuff, 256, DesFile)
                Two_axis_circular_move_s_vsdec(Card_No) = CDbl(strbuff)

                ' This pass uses the same two-axis range per card as the first pass, so the
                ' settings read there and here meet in the same array slots before the card is
                ' programmed.
                For sNo = 4 * Card_No To 4 * Card_No + 1
                    AxisName = "Axis" & CStr(sNo)

                    strbuff = New String(Chr(0), 255)
                    KeyName1 = "int_factor"
                    [Default] = "0"
                    retval = GetPrivateProfileString(AxisName, KeyName1, [Default], strbuff, 256, DesFile)
                    ' The interrupt factor read here is sent to the card last, through
                    ' B_8154_set_motion_int_factor.
                    int_factor(sNo) = CInt(strbuff)

                    strbuff = New String(Chr(0), 255)
                    KeyName1 = "Soft_Limit_enable"
                    [Default] = "0"
                    retval = GetPrivateProfileString(AxisName, KeyName1, [Default], strbuff, 256, DesFile)
                    ' Only the value 1 enables the soft limit further down; any other value leaves
                    ' the enable call out.
                    Soft_Limit_enable(sNo) = CInt(strbuff)

                    strbuff = New String(Chr(0), 255)
                    KeyName1 = "Soft_Limit_mode"
                    [Default] = "0"
                    retval = GetPrivateProfileString(AxisName, KeyName1, [Default], strbuff, 256, DesFile)
                    Soft_Limit_mode(sNo) = CInt(strbuff)

                    strbuff = New String(Chr(0), 255)
                    KeyName1 = "sd_enable"
                    [Default] = "0"
                    retval = GetPrivateProfileString(AxisName, KeyName1, [Default], strbuff, 256, DesFile)
                    sd_enable(sNo) = CInt(strbuff)

                    strbuff = New String(Chr(0), 255)
                    KeyName1 = "Speed_range"
                    [Default] = "0"
                    retval = GetPrivateProfileString(AxisName, KeyName1, [Default], strbuff, 256, DesFile)
                    ' A Speed_range of 0 or a missing key becomes 100000. For example, an empty
                    ' entry reads as "0", then CDbl gives 0, then the check sets 100000.
                    Speed_range(sNo) = CDbl(strbuff)
                    If Speed_range(sNo) = 0 Then Speed_range(sNo) = 100000

                    strbuff = New String(Chr(0), 255)
                    KeyName1 = "Single_axis_move_profile"
                    [Default] = "0"
                    retval = GetPrivateProfileString(AxisName, KeyName1, [Default], strbuff, 256, DesFile)
                    Single_axis_move_profile(sNo) = CInt(strbuff)

                    strbuff = New String(Chr(0), 255)
                    ' Home_mode was already read from 8154.ini in the first pass. This read from
                    ' 8154MC.ini replaces it, and if the key is missing here the 8154.ini value
                    ' stays.
                    KeyName1 = "Home_mode"
                    ' Using the current value as the default means the lookup returns that value's
                    ' text when 8154MC.ini lacks the key.
                    [Default] = CStr(Home_mode(sNo))
                    retval = GetPrivateProfileString(AxisName, KeyName1, [Default], strbuff, 256, DesFile)
                    Home_mode(sNo) = CInt(strbuff)

                    'PAC program to card
                    B_8154_set_limit_logic(sNo, LIMIT_Logic(sNo))
                    ' From here on each setting is sent for this axis only after both files have
                    ' been read. This way the hardware receives merged values, such as a Home_mode
                    ' overridden by 8154MC.ini.
                    B_8154_set_pcs_logic(sNo, pcs_logic(sNo))
                    B_8154_set_ltc_logic(sNo, ltc_logic(sNo))
                    ' The in-position signal takes its enable flag and logic level together, both
                    ' from the first pass.
                    B_8154_set_inp(sNo, inp_enable(sNo), inp_logic(sNo))
                    ' The ERC output is configured with its logic, pulse width and mode in one
                    ' call.
                    B_8154_set_erc(sNo, erc_logic(sNo), ERC_Pulse_Width(sNo), erc_mode(sNo))
                    B_8154_set_alm(sNo, alm_logic(sNo), alm_mode(sNo))
                    B_8154_set_pls_iptmode(sNo, PLS_Iptmode(sNo), PLS_logic(sNo))
                    B_8154_set_pls_outmode(sNo, PLS_outmode(sNo))
                    B_8154_set_move_ratio(sNo, move_ratio(sNo))
                    B_8154_set_latch_source(sNo, ltc_src(sNo))
                    B_8154_set_feedback_src(sNo, Feedback_Src(sNo))
                    ' The homing setup combines the possibly replaced Home_mode with the ORG and
                    ' EZ settings and ERC_Out from the first pass.
                    B_8154_set_home_config(sNo, Home_mode(sNo), org_logic(sNo), ez_logic(sNo), ez_count(sNo), ERC_Out(sNo))
                    ' CInt rounds to the nearest even integer on a .5 tie. For example, 10.5
                    ' becomes 10 and 11.5 becomes 12. A limit outside the Integer range throws an
                    ' OverflowException.
                    B_8154_set_soft_limit(sNo, CInt(PLUS_Limit(sNo)), CInt(NEG_Limit(sNo)))
                    ' FA_Speed is passed as the Double read from 8154.ini, without rounding.
                    B_8154_set_fa_speed(sNo, FA_Speed(sNo))
                    ' The slow-down input is configured with logic, latch and mode here, and
                    ' enabled separately below.
                    B_8154_set_sd(sNo, sd_logic(sNo), sd_latch(sNo), sd_mode(sNo))
                    B_8154_set_limit_mode(sNo, Limit_mode(sNo))

                    ' Enabling happens only after B_8154_set_soft_limit has already stored the
                    ' limits. When the flag is not 1 there is no call at all, so this method never
                    ' disables a soft limit.
                    If Soft_Limit_enable(sNo) = 1 Then
                        B_8154_enable_soft_limit(sNo, Soft_Limit_mode(sNo))
                    End If
                    ' Unlike the soft limit, the sd_enable value goes to the card as read, so 0
                    ' and 1 are both sent.
                    B_8154_enable_sd(sNo, sd_enable(sNo))
                    ' The servo-on output is set from the logic value read in the first pass.
                    B_8154_set_servo(sNo, SVON_logic(sNo))
                    B_8154_set_motion_int_factor(sNo, int_factor(sNo))
                Next sNo

                ' The interrupt flag slot for a card is twice its card number, so card 1 uses
                ' index 2. It is set to 1 each time this runs, whatever it held before.
                INT_enable(2 * Card_No) = 1
                ' Interrupt control is applied once per card, after both of its axes have been
                ' configured.
                B_8154_int_control(Card_No, INT_enable(2 * Card_No))

            End If
        Next Card_No

        Finally
            ' The saved cursor is restored on both a normal return and an exception, so a failed
            ' load does not leave the wait cursor showing.
            Me.Cursor = temp_cursor
        End Try
    End Sub
End Class
