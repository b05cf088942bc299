' Reads motion settings for installed PCI-8174 cards from two INI files in WinDir and applies them
' to each axis through the B_8174_* calls. Load_Config74 makes two passes over the same present
' cards. The first reads 8174.ini into the per-axis arrays. The second reads 8174MC.ini into the
' per-card circular-move arrays and more per-axis arrays, then sends every stored value to the
' card. Because the card is only written in that second pass, each setter sees values from both
' files. Every array must be sized before Load_Config74 runs, since an array that was never sized
' is Nothing and indexing it throws.
Option Strict Off
Option Explicit On

Partial Friend Class TwoDMotion74
	Inherits System.Windows.Forms.Form
    ''' <summary>
    ''' Per-axis settings indexed by axis number j, not card number. Through Limit_mode, each array
    ''' is filled from the "Axis&lt;j&gt;" section of 8174.ini.
    ''' </summary>
    Public alm_logic() As Integer
    Public alm_mode() As Integer
    Public inp_logic() As Integer
    Public inp_enable() As Integer
    Public SVON_logic() As Integer
    Public LIMIT_Logic() As Integer
    Public org_logic() As Integer
    Public ez_logic() As Integer
    Public ez_count() As Integer
    Public Home_mode() As Integer
    Public ERC_Out() As Integer
    Public ltc_logic() As Integer
    Public ltc_src() As Integer
    Public pcs_logic() As Integer
    Public erc_logic() As Integer
    Public ERC_Pulse_Width() As Integer
    Public erc_mode() As Integer
    Public sd_logic() As Integer
    Public sd_enable() As Integer
    Public sd_mode() As Integer
    Public sd_latch() As Integer
    Public PLS_outmode() As Integer
    Public Feedback_Src() As Integer
    Public PLS_Iptmode() As Integer
    Public PLS_logic() As Integer
    Public move_ratio() As Double
    ''' <summary>
    ''' int_factor, the two soft-limit arrays, sd_enable, Speed_range and Single_axis_move_profile
    ''' come from "Axis&lt;j&gt;" sections of 8174MC.ini instead.
    ''' </summary>
    Public int_factor() As Integer
    Public Soft_Limit_enable() As Integer
    Public Soft_Limit_mode() As Integer
    ''' <summary>
    ''' Limit_mode is the only private array; Load_Config74 both fills it and sends it to
    ''' B_8174_set_limit_mode.
    ''' </summary>
    Private Limit_mode() As Integer
	Public PLUS_Limit() As Double
	Public NEG_Limit() As Double
	''' <summary>
	''' FA_Speed and Speed_range are Doubles; FA_Speed is handed to B_8174_set_fa_speed without
	''' integer conversion.
	''' </summary>
	Public FA_Speed() As Double
	Public Speed_range() As Double
	Public Single_axis_move_profile() As Integer
	''' <summary>
	''' Per-card arrays indexed by card number i, read from the "Card&lt;i&gt;" section of
	''' 8174MC.ini.
	''' </summary>
	Public Two_axis_circular_move_end_pos1() As Double
	Public Two_axis_circular_move_end_pos2() As Double
	Public Two_axis_circular_move_center_pos1() As Double
	Public Two_axis_circular_move_center_pos2() As Double
	Public Two_axis_circular_move_speed_min() As Double
	Public Two_axis_circular_move_speed_max() As Double
	Public Two_axis_circular_move_time_acc() As Double
	Public Two_axis_circular_move_time_dec() As Double
	Public Two_axis_circular_move_s_vsacc() As Double
	Public Two_axis_circular_move_s_vsdec() As Double
	
	''' <summary>
	''' Each key is read with GetPrivateProfileString into a buffer and converted with CInt or CDbl.
	''' Text that cannot be converted throws, and so does a value outside Short range when it is
	''' later passed through CShort. Only Finally handles such an exception, so it leaves the
	''' method. At that point, axes handled earlier in the second pass have already been written to
	''' the card.
	''' </summary>
	Public Sub Load_Config74()
		Dim i As Integer
		Dim j As Integer
		Dim retval As Long
		Dim Inbuf As String
		Dim Secname As String
		Dim Keyname As String
		
        Dim LoadbyteBuf As String

        ' The cursor in use on entry is saved so that Finally can restore it whatever happens.
        Dim Cur As System.Windows.Forms.Cursor = Cursor
        Cursor = Windows.Forms.Cursors.WaitCursor
        Try


        ' DesFile is not declared in this method, so it keeps the 8174MC.ini path after the call
        ' returns.
        DesFile = WinDir & "\8174.ini"

		' Inbuf is refilled with null characters before every read, so each call starts from a
		' fresh buffer.
		Inbuf = New String(Chr(0), 255)
        Dim Tag As String
        Tag = "System"

        Keyname = "MOTIONCREATOR_Ver"

        LoadbyteBuf = "0"
        ' When the key is absent, GetPrivateProfileString copies the default text "0" into Inbuf
        ' and returns its length.
        retval = GetPrivateProfileString(Tag, Keyname, LoadbyteBuf, Inbuf, 256, DesFile)

        Inbuf = New String(Chr(0), 255)
        LoadbyteBuf = "System"
        Keyname = "DRVIER_Ver"
        Tag = "0"
        ' In this call and the next one, LoadbyteBuf carries the section name and Tag carries the
        ' default value, the reverse of the call above. The argument order to
        ' GetPrivateProfileString is unchanged, so the same section and default are used.
        retval = GetPrivateProfileString(LoadbyteBuf, Keyname, Tag, Inbuf, 256, DesFile)

        Inbuf = New String(Chr(0), 255)
        LoadbyteBuf = "System"
        Keyname = "DLL_Ver"
        Tag = "0"
        retval = GetPrivateProfileString(LoadbyteBuf, Keyname, Tag, Inbuf, 256, DesFile)

        'Load Board Setting
		For i = 0 To MAX_CARDS_PCI_8174 - 1
			' Only cards whose status entry is True are read. Array slots for the axes of absent
			' cards keep whatever values they already held.
			If CARDS_PCI_8174_Status(i) Then
				Secname = "Card" & CStr(i)
				Inbuf = New String(Chr(0), 255)
                LoadbyteBuf = "FIRMWARE_Ver"
                Tag = "0"
                retval = GetPrivateProfileString(Secname, LoadbyteBuf, Tag, Inbuf, 256, DesFile)

                ' Each card handles two axes, 4*i and 4*i+1. For example, card 2 reads sections
                ' Axis8 and Axis9, while Axis10 and Axis11 are not touched.
                For j = 4 * i To 4 * i + 1
                    Secname = "Axis" & CStr(j)

                    'ALM Logic
                    Inbuf = New String(Chr(0), 255)
                    LoadbyteBuf = "ALM_logic"
                    Tag = "0"
                    retval = GetPrivateProfileString(Secname, LoadbyteBuf, Tag, Inbuf, 256, DesFile)
                    ' Every per-axis key below uses the default "0", so a missing key stores 0 in
                    ' its array.
                    alm_logic(j) = CInt(Inbuf)

                    'ALM Mode
                    Inbuf = New String(Chr(0), 255)
                    LoadbyteBuf = "ALM_Mode"
                    Tag = "0"
                    retval = GetPrivateProfileString(Secname, LoadbyteBuf, Tag, Inbuf, 256, DesFile)
                    alm_mode(j) = CInt(Inbuf)

                    'INP Enable
                    Inbuf = New String(Chr(0), 255)
                    LoadbyteBuf = "INP_Enable"
                    Tag = "0"
                    retval = GetPrivateProfileString(Secname, LoadbyteBuf, Tag, Inbuf, 256, DesFile)
                    inp_enable(j) = CInt(Inbuf)

                    'INP Logic
                    Inbuf = New String(Chr(0), 255)
                    LoadbyteBuf = "INP_Logic"
                    Tag = "0"
                    retval = GetPrivateProfileString(Secname, LoadbyteBuf, Tag, Inbuf, 256, DesFile)
                    inp_logic(j) = CInt(Inbuf)

                    'LIMIT Logic
                    Inbuf = New String(Chr(0), 255)
                    LoadbyteBuf = "LIMIT_Logic"
                    Tag = "0"
                    retval = GetPrivateProfileString(Secname, LoadbyteBuf, Tag, Inbuf, 256, DesFile)
                    LIMIT_Logic(j) = CInt(Inbuf)

                    'PCS Logic
                    Inbuf = New String(Chr(0), 255)
                    LoadbyteBuf = "PCS_Logic"
                    Tag = "0"
                    retval = GetPrivateProfileString(Secname, LoadbyteBuf, Tag, Inbuf, 256, DesFile)
                    pcs_logic(j) = CInt(Inbuf)

                    'LTC Logic
                    Inbuf = New String(Chr(0), 255)
                    LoadbyteBuf = "LTC_Logic"
                    Tag = "0"
                    retval = GetPrivateProfileString(Secname, LoadbyteBuf, Tag, Inbuf, 256, DesFile)
                    ltc_logic(j) = CInt(Inbuf)

                    'ERC Logic
                    Inbuf = New String(Chr(0), 255)
                    LoadbyteBuf = "ERC_Logic"
                    Tag = "0"
                    retval = GetPrivateProfileString(Secname, LoadbyteBuf, Tag, Inbuf, 256, DesFile)
                    erc_logic(j) = CInt(Inbuf)

                    'ERC Pulse Width
                    Inbuf = New String(Chr(0), 255)
                    LoadbyteBuf = "ERC_Pulse_Width"
                    Tag = "0"
                    retval = GetPrivateProfileString(Secname, LoadbyteBuf, Tag, Inbuf, 256, DesFile)
                    ERC_Pulse_Width(j) = CInt(Inbuf)

                    'ERC MODE
                    Inbuf = New String(Chr(0), 255)
                    LoadbyteBuf = "ERC_Mode"
                    Tag = "0"
                    retval = GetPrivateProfileString(Secname, LoadbyteBuf, Tag, Inbuf, 256, DesFile)
                    erc_mode(j) = CInt(Inbuf)

                    'PLS_IPTMODE
                    Inbuf = New String(Chr(0), 255)
                    LoadbyteBuf = "PLS_Iptmode"
                    Tag = "0"
                    retval = GetPrivateProfileString(Secname, LoadbyteBuf, Tag, Inbuf, 256, DesFile)
                    PLS_Iptmode(j) = CInt(Inbuf)

                    'PLS_Logic
                    Inbuf = New String(Chr(0), 255)
                    LoadbyteBuf = "PLS_logic"
                    Tag = "0"
                    retval = GetPrivateProfileString(Secname, LoadbyteBuf, Tag, Inbuf, 256, DesFile)
                    PLS_logic(j) = CInt(Inbuf)

                    'PLS_OUTMODE
                    Inbuf = New String(Chr(0), 255)
                    LoadbyteBuf = "PLS_outmode"
                    Tag = "0"
                    retval = GetPrivateProfileString(Secname, LoadbyteBuf, Tag, Inbuf, 256, DesFile)
                    PLS_outmode(j) = CInt(Inbuf)

                    'Move_Ratio
                    Inbuf = New String(Chr(0), 255)
                    LoadbyteBuf = "Move_Ratio"
                    Tag = "0"
                    retval = GetPrivateProfileString(Secname, LoadbyteBuf, Tag, Inbuf, 256, DesFile)
                    ' CDbl parses with the current culture, so the decimal separator in the file
                    ' has to match the system locale.
                    move_ratio(j) = CDbl(Inbuf)

                    'LTC Source
                    Inbuf = New String(Chr(0), 255)
                    LoadbyteBuf = "LTC_Src"
                    Tag = "0"
                    retval = GetPrivateProfileString(Secname, LoadbyteBuf, Tag, Inbuf, 256, DesFile)
                    ltc_src(j) = CInt(Inbuf)

                    'Feedback_Src
                    Inbuf = New String(Chr(0), 255)
                    LoadbyteBuf = "Feedback_Src"
                    Tag = "0"
                    retval = GetPrivateProfileString(Secname, LoadbyteBuf, Tag, Inbuf, 256, DesFile)
                    Feedback_Src(j) = CInt(Inbuf)

                    'HOME-mode
                    Inbuf = New String(Chr(0), 255)
                    LoadbyteBuf = "Home_mode"
                    Tag = "0"
                    retval = GetPrivateProfileString(Secname, LoadbyteBuf, Tag, Inbuf, 256, DesFile)
                    ' Home_mode read here can be replaced by the Home_mode key of 8174MC.ini in
                    ' the second pass.
                    Home_mode(j) = CInt(Inbuf)

                    'orginal logic
                    Inbuf = New String(Chr(0), 255)
                    LoadbyteBuf = "ORG_Logic"
                    Tag = "0"
                    retval = GetPrivateProfileString(Secname, LoadbyteBuf, Tag, Inbuf, 256, DesFile)
                    org_logic(j) = CInt(Inbuf)

                    'ez logic
                    Inbuf = New String(Chr(0), 255)
                    LoadbyteBuf = "EZ_Logic"
                    Tag = "0"
                    retval = GetPrivateProfileString(Secname, LoadbyteBuf, Tag, Inbuf, 256, DesFile)
                    ez_logic(j) = CInt(Inbuf)

                    'ez count
                    Inbuf = New String(Chr(0), 255)
                    LoadbyteBuf = "EZ_Count"
                    Tag = "0"
                    retval = GetPrivateProfileString(Secname, LoadbyteBuf, Tag, Inbuf, 256, DesFile)
                    ez_count(j) = CInt(Inbuf)

                    'ERC Output
                    Inbuf = New String(Chr(0), 255)
                    LoadbyteBuf = "ERC_Out"
                    Tag = "0"
                    retval = GetPrivateProfileString(Secname, LoadbyteBuf, Tag, Inbuf, 256, DesFile)
                    ERC_Out(j) = CInt(Inbuf)


                    'PLUS_Limit
                    Inbuf = New String(Chr(0), 255)
                    LoadbyteBuf = "PLUS_Limit"
                    Tag = "0"
                    retval = GetPrivateProfileString(Secname, LoadbyteBuf, Tag, Inbuf, 256, DesFile)
                    ' PLUS_Limit and NEG_Limit are stored as Doubles but are converted with CInt
                    ' when sent to the card in the second pass.
                    PLUS_Limit(j) = CDbl(Inbuf)


                    'NEG_LIMIT
                    Inbuf = New String(Chr(0), 255)
                    LoadbyteBuf = "NEG_Limit"
                    Tag = "0"
                    retval = GetPrivateProfileString(Secname, LoadbyteBuf, Tag, Inbuf, 256, DesFile)
                    NEG_Limit(j) = CDbl(Inbuf)

                    'Manual speed
                    Inbuf = New String(Chr(0), 255)
                    LoadbyteBuf = "FA_Speed"
                    Tag = "0"
                    retval = GetPrivateProfileString(Secname, LoadbyteBuf, Tag, Inbuf, 256, DesFile)
                    FA_Speed(j) = CDbl(Inbuf)

                    'sd-mode
                    Inbuf = New String(Chr(0), 255)
                    LoadbyteBuf = "SD_Mode"
                    Tag = "0"
                    retval = GetPrivateProfileString(Secname, LoadbyteBuf, Tag, Inbuf, 256, DesFile)
                    sd_mode(j) = CInt(Inbuf)

                    'sd_logic
                    Inbuf = New String(Chr(0), 255)
                    LoadbyteBuf = "SD_Logic"
                    Tag = "0"
                    retval = GetPrivateProfileString(Secname, LoadbyteBuf, Tag, Inbuf, 256, DesFile)
                    sd_logic(j) = CInt(Inbuf)

                    'sd_latch
                    Inbuf = New String(Chr(0), 255)
                    LoadbyteBuf = "SD_Latch"
                    Tag = "0"
                    retval = GetPrivateProfileString(Secname, LoadbyteBuf, Tag, Inbuf, 256, DesFile)
                    sd_latch(j) = CInt(Inbuf)

                    'servo on logic
                    Inbuf = New String(Chr(0), 255)
                    LoadbyteBuf = "SVON_logic"
                    Tag = "0"
                    retval = GetPrivateProfileString(Secname, LoadbyteBuf, Tag, Inbuf, 256, DesFile)
                    SVON_logic(j) = CInt(Inbuf)


                    'Limit Event 
                    Inbuf = New String(Chr(0), 255)
                    LoadbyteBuf = "Limit_mode"
                    Tag = "0"
                    retval = GetPrivateProfileString(Secname, LoadbyteBuf, Tag, Inbuf, 256, DesFile)
                    ' Limit_mode is read from the same "Axis<j>" section of 8174.ini as the keys
                    ' above and is sent to the card later by B_8174_set_limit_mode.
                    Limit_mode(j) = CInt(Inbuf)

                    ' A missing or zero Move_Ratio becomes 1, so B_8174_set_move_ratio never
                    ' receives 0 from this method.
                    If move_ratio(j) = 0 Then
                        move_ratio(j) = 1 'default is one
                    End If

                    ' Speed_range is only checked here, not read. It is read again from 8174MC.ini
                    ' and given the same 100000 default in the second pass.
                    If Speed_range(j) = 0 Then
                        Speed_range(j) = 100000 'default is 100000
                    End If

                Next j
			End If
		Next i
		
        ' The second pass opens a different file but uses the same card loop and the same status
        ' check, so it covers the same axes the first pass filled.
        DesFile = WinDir & "\8174MC.ini"
        For i = 0 To MAX_CARDS_PCI_8174 - 1
            If CARDS_PCI_8174_Status(i) Then
                ' Circular-move settings are read once per card, from "Card<i>", not from the axis
                ' sections.
                Secname = "Card" & CStr(i)

                '2 circular end pos1
                Inbuf = New String(Chr(0), 255)
                LoadbyteBuf = "Two_axis_circular_move_end_pos1"
                Tag = "0"
                retval = GetPrivateProfileString(Secname, LoadbyteBuf, Tag, Inbuf, 256, DesFile)
                ' These ten values are stored per card i. The axis arrays use index j.
                Two_axis_circular_move_end_pos1(i) = CDbl(Inbuf)

                '2 circular end pos2
                Inbuf = New String(Chr(0), 255)
                LoadbyteBuf = "Two_axis_circular_move_end_pos2"
                Tag = "0"
                retval = GetPrivateProfileString(Secname, LoadbyteBuf, Tag, Inbuf, 256, DesFile)
                Two_axis_circular_move_end_pos2(i) = CDbl(Inbuf)

                '2 circular center pos1
                Inbuf = New String(Chr(0), 255)
                LoadbyteBuf = "Two_axis_circular_move_center_pos1"
                Tag = "0"
                retval = GetPrivateProfileString(Secname, LoadbyteBuf, Tag, Inbuf, 256, DesFile)
                Two_axis_circular_move_center_pos1(i) = CDbl(Inbuf)

                '2 circular center pos2
                Inbuf = New String(Chr(0), 255)
                LoadbyteBuf = "Two_axis_circular_move_center_pos2"
                Tag = "0"
                retval = GetPrivateProfileString(Secname, LoadbyteBuf, Tag, Inbuf, 256, DesFile)
                Two_axis_circular_move_center_pos2(i) = CDbl(Inbuf)

                '2 circular Speed_min
                Inbuf = New String(Chr(0), 255)
                LoadbyteBuf = "Two_axis_circular_move_speed_min"
                Tag = "0"
                retval = GetPrivateProfileString(Secname, LoadbyteBuf, Tag, Inbuf, 256, DesFile)
                Two_axis_circular_move_speed_min(i) = CDbl(Inbuf)

                '2 circular Speed_max
                Inbuf = New String(Chr(0), 255)
                LoadbyteBuf = "Two_axis_circular_move_speed_max"
                Tag = "0"
                retval = GetPrivateProfileString(Secname, LoadbyteBuf, Tag, Inbuf, 256, DesFile)
                Two_axis_circular_move_speed_max(i) = CDbl(Inbuf)


                '2 circular time_acc
                Inbuf = New String(Chr(0), 255)
                LoadbyteBuf = "Two_axis_circular_move_time_acc"
                Tag = "0"
                retval = GetPrivateProfileString(Secname, LoadbyteBuf, Tag, Inbuf, 256, DesFile)
                Two_axis_circular_move_time_acc(i) = CDbl(Inbuf)

                '2 circular time_dec
                Inbuf = New String(Chr(0), 255)
                LoadbyteBuf = "Two_axis_circular_move_time_dec"
                Tag = "0"
                retval = GetPrivateProfileString(Secname, LoadbyteBuf, Tag, Inbuf, 256, DesFile)
                Two_axis_circular_move_time_dec(i) = CDbl(Inbuf)

                '2 circular s_vsacc
                Inbuf = New String(Chr(0), 255)
                LoadbyteBuf = "Two_axis_circular_move_s_vsacc"
                Tag = "0"
                retval = GetPrivateProfileString(Secname, LoadbyteBuf, Tag, Inbuf, 256, DesFile)
                Two_axis_circular_move_s_vsacc(i) = CDbl(Inbuf)

                '2 circular s_vsdec
                Inbuf = New String(Chr(0), 255)
                LoadbyteBuf = "Two_axis_circular_move_s_vsdec"
                Tag = "0"
                retval = GetPrivateProfileString(Secname, LoadbyteBuf, Tag, Inbuf, 256, DesFile)
                Two_axis_circular_move_s_vsdec(i) = CDbl(Inbuf)


                ' The axis range matches the first pass: card i covers axes 4*i and 4*i+1.
                For j = 4 * i To 4 * i + 1
                    Secname = "Axis" & CStr(j)

                    'interpolation factor
                    Inbuf = New String(Chr(0), 255)
                    LoadbyteBuf = "int_factor"
                    Tag = "0"
                    retval = GetPrivateProfileString(Secname, LoadbyteBuf, Tag, Inbuf, 256, DesFile)
                    ' Like the first pass, each key here defaults to "0" when it is missing.
                    int_factor(j) = CInt(Inbuf)

                    'soft limit enable
                    Inbuf = New String(Chr(0), 255)
                    LoadbyteBuf = "Soft_Limit_enable"
                    Tag = "0"
                    retval = GetPrivateProfileString(Secname, LoadbyteBuf, Tag, Inbuf, 256, DesFile)
                    Soft_Limit_enable(j) = CInt(Inbuf)

                    'soft limit action mode
                    Inbuf = New String(Chr(0), 255)
                    LoadbyteBuf = "Soft_Limit_mode"
                    Tag = "0"
                    retval = GetPrivateProfileString(Secname, LoadbyteBuf, Tag, Inbuf, 256, DesFile)
                    Soft_Limit_mode(j) = CInt(Inbuf)

                    Inbuf = New String(Chr(0), 255)
                    LoadbyteBuf = "sd_enable"
                    Tag = "0"
                    retval = GetPrivateProfileString(Secname, LoadbyteBuf, Tag, Inbuf, 256, DesFile)
                    ' sd_enable has no test for 1 and is always passed unchanged to
                    ' B_8174_enable_sd below.
                    sd_enable(j) = CInt(Inbuf)

                    'Speed_range
                    Inbuf = New String(Chr(0), 255)
                    LoadbyteBuf = "Speed_range"
                    Tag = "0"
                    retval = GetPrivateProfileString(Secname, LoadbyteBuf, Tag, Inbuf, 256, DesFile)
                    ' Unlike Move_Ratio, a zero Speed_range is replaced with 100000 right after it
                    ' is read. A missing key therefore gives 100000, not 0.
                    Speed_range(j) = CDbl(Inbuf)
                    If Speed_range(j) = 0 Then
                        Speed_range(j) = 100000 'default is 100000
                    End If

                    'Single_axis_move_profile
                    Inbuf = New String(Chr(0), 255)
                    LoadbyteBuf = "Single_axis_move_profile"
                    Tag = "0"
                    retval = GetPrivateProfileString(Secname, LoadbyteBuf, Tag, Inbuf, 256, DesFile)
                    Single_axis_move_profile(j) = CInt(Inbuf)

                    'Home_mode
                    Inbuf = New String(Chr(0), 255)
                    LoadbyteBuf = "Home_mode"
                    ' The default for this read is the value already taken from 8174.ini. If that
                    ' file gave 2 and 8174MC.ini has no Home_mode key, "2" comes back and
                    ' Home_mode stays 2.
                    Tag = CStr(Home_mode(j))
                    ' The Home_mode read has to finish before the hardware calls that follow,
                    ' because B_8174_set_home_config uses it.
                    retval = GetPrivateProfileString(Secname, LoadbyteBuf, Tag, Inbuf, 256, DesFile)
                    ' This value overrides the Home_mode read from 8174.ini, unless the key is
                    ' missing here, and is the one passed to B_8174_set_home_config.
                    Home_mode(j) = CInt(Inbuf)


                    'Set IO Logic Mode
                    B_8174_set_limit_logic(CShort(j), CShort(LIMIT_Logic(j)))
                    ' Every setter gets its arguments through CShort. The values read from the
                    ' files must fit in -32768..32767, or an OverflowException stops the load at
                    ' this axis. Return codes are not checked, so a setting the card rejects does
                    ' not stop loading.
                    B_8174_set_pcs_logic(CShort(j), CShort(pcs_logic(j)))
                    B_8174_set_ltc_logic(CShort(j), CShort(ltc_logic(j)))
                    ' B_8174_set_inp gets both the enable flag and the logic for the in-position
                    ' input in one call.
                    B_8174_set_inp(CShort(j), CShort(inp_enable(j)), CShort(inp_logic(j)))
                    B_8174_set_erc(CShort(j), CShort(erc_logic(j)), CShort(ERC_Pulse_Width(j)), CShort(erc_mode(j)))
                    B_8174_set_alm(CShort(j), CShort(alm_logic(j)), CShort(alm_mode(j)))

                    ' The pulse input mode and pulse logic are sent together. The output mode is
                    ' set on its own.
                    B_8174_set_pls_iptmode(CShort(j), CShort(PLS_Iptmode(j)), CShort(PLS_logic(j)))
                    B_8174_set_pls_outmode(CShort(j), CShort(PLS_outmode(j)))

                    'Set Move Ratio
                    B_8174_set_move_ratio(CShort(j), move_ratio(j))

                    'Set LTC Source
                    B_8174_set_latch_source(CShort(j), CShort(ltc_src(j)))
                    ' Feedback_Src and ltc_src come from 8174.ini and are sent unchanged apart
                    ' from the CShort conversion.
                    B_8174_set_feedback_src(CShort(j), CShort(Feedback_Src(j)))

                    ' The home configuration combines Home_mode, which may have been overridden
                    ' from 8174MC.ini, with the org, EZ and ERC values read from 8174.ini.
                    B_8174_set_home_config(CShort(j), CShort(Home_mode(j)), CShort(org_logic(j)), CShort(ez_logic(j)), CShort(ez_count(j)), CShort(ERC_Out(j)))

                    'soft limit plus minus

                    B_8174_set_soft_limit(CShort(j), CInt(PLUS_Limit(j)), CInt(NEG_Limit(j)))

                    'Set FA_Speed 
                    B_8174_set_fa_speed(CShort(j), FA_Speed(j))

                    'sd mode and sd Logic
                    B_8174_set_sd(CShort(j), CShort(sd_logic(j)), CShort(sd_latch(j)), CShort(sd_mode(j)))

                    'limit mode
                    B_8174_set_limit_mode(CShort(j), CShort(Limit_mode(j)))

                    ' The soft limits sent just above go through CInt, which rounds halves to
                    ' even: 100.5 becomes 100 and 101.5 becomes 102. They are only enabled when
                    ' Soft_Limit_enable is exactly 1. Any other value makes no enable call, and
                    ' nothing here disables limits that were already active.
                    If Soft_Limit_enable(j) = 1 Then
                        B_8174_enable_soft_limit(CShort(j), CShort(Soft_Limit_mode(j)))
                    End If
                    ' SD is enabled or disabled every time with the raw sd_enable value, after
                    ' B_8174_set_sd has set its logic, latch and mode.
                    B_8174_enable_sd(CShort(j), CShort(sd_enable(j)))
                    'servo on logic
                    B_8174_set_servo(CShort(j), CShort(SVON_logic(j)))

                Next j
            End If
        Next i

        Finally
        ' The cursor saved on entry is put back once loading ends, including when a read
        ' fails.
        Cursor = Cur
        End Try
	End Sub

End Class
