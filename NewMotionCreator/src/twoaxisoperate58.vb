' Holds one shared default instance of a Windows form and, through Load_Config58, sets up motion
' cards from two INI files in the Windows directory. Load_Config58 first reads per-axis signal,
' pulse, homing, limit and speed settings from 8158.ini into the form's arrays. It then reads
' soft-limit, interrupt and move settings from 8158MC.ini and, in the same loop, sends each axis's
' stored values to the card through the B_8158_ routines. Both passes walk the same cards and axis
' numbers, so the second pass depends on the first having already filled the arrays for each axis
' index.
Option Strict Off
Option Explicit On
Imports VB = Microsoft.VisualBasic
Partial Friend Class twoaxisoperate58
	Inherits System.Windows.Forms.Form
    Private intChoiceCardNo1 As Integer
    Private intChoiceAxisNo1 As Integer
    Private intChoiceCardNo2 As Integer
    Private intChoiceAxisNo2 As Integer
    Private para_flag As Integer
    ''' <summary>
    ''' Each thread object is created with its entry method when the form is constructed, but
    ''' nothing here starts it. A .NET Thread can be started only once, so running a repeat mode
    ''' again needs a new Thread object.
    ''' </summary>
    Private Thread_0 As New System.Threading.Thread(AddressOf Thread_repeat_mode_0)
    Private Thread_1 As New System.Threading.Thread(AddressOf Thread_repeat_mode_1)
    Private components As System.ComponentModel.IContainer
    ''' <summary>
    ''' This is the backing field for DefInstance. It stays Nothing until the getter first runs, and
    ''' it is replaced whenever the form it holds has been disposed.
    ''' </summary>
    Private Shared m_vb6FormDefInstance As twoaxisoperate58
    ''' <summary>
    ''' This flag is True only while the DefInstance getter is running the constructor. Code that
    ''' runs during construction can read it to tell a default-instance creation apart from a plain
    ''' New.
    ''' </summary>
    Private Shared m_InitializingDefInstance As Boolean
    Private m_IsLoaded As Boolean = False

    ''' <summary>
    ''' Gives lazy, shared access to a single form. Every caller gets the same object until it is
    ''' disposed, for example after the form is closed. The next Get then builds a fresh form with
    ''' empty fields.
    ''' </summary>
    Public Shared Property DefInstance() As twoaxisoperate58
        Get
            ' OrElse skips the IsDisposed check when the field is Nothing, so the first call never
            ' touches a null reference.
            If m_vb6FormDefInstance Is Nothing OrElse m_vb6FormDefInstance.IsDisposed Then
                m_InitializingDefInstance = True
                m_vb6FormDefInstance = New twoaxisoperate58()
                m_InitializingDefInstance = False
            End If
            ' In a VB property getter, assigning to the property's own name sets the value that
            ' Get returns.
            DefInstance = m_vb6FormDefInstance
        End Get
        Set(ByVal Value As twoaxisoperate58)
            ' The setter stores any form given to it, including Nothing. When Nothing is stored,
            ' the next Get builds a new instance.
            m_vb6FormDefInstance = Value
        End Set
    End Property
    Public Property IsLoaded() As Boolean
        Get
            Return m_IsLoaded
        End Get
        Set(ByVal Value As Boolean)
            m_IsLoaded = Value
        End Set
    End Property
	
	
	
	''' <summary>
	''' These arrays are indexed by a global axis number j = 8 * card + axis on card. For example,
	''' axis 3 of card 2 is stored at index 19. Load_Config58 fills each one from the INI files and
	''' then passes it to the driver.
	''' </summary>
	Dim alm_logic() As Integer
	Dim alm_mode() As Integer
	Dim inp_logic() As Integer
	Dim inp_enable() As Integer
	Dim SVON_logic() As Integer
	Dim LIMIT_Logic() As Integer
	Dim org_logic() As Integer
	Dim ez_logic() As Integer
	Dim ez_count() As Integer
	Dim Home_mode() As Integer
	Dim ERC_Out() As Integer
	Dim ltc_logic() As Integer
	Dim ltc_src() As Integer
	Dim pcs_logic() As Integer
	Dim erc_logic() As Integer
    Dim ERC_Pulse_Width() As Integer
	Dim erc_mode() As Integer
	Dim sd_logic() As Integer
	Dim sd_enable() As Integer
	Dim sd_mode() As Integer
	Dim sd_latch() As Integer
	
	
	Dim PLS_outmode() As Integer
    Dim Feedback_Src() As Integer
    Dim PLS_Iptmode() As Integer
    Dim PLS_logic() As Integer
    ''' <summary>
    ''' The move ratio is kept as a Double so a fractional ratio from the file is preserved.
    ''' Load_Config58 replaces a ratio of 0 with 1.
    ''' </summary>
    Dim move_ratio() As Double
	
	''' <summary>
	''' INT_enable is indexed by 2 * card number, not by axis. Load_Config58 sets only the even
	''' entries.
	''' </summary>
	Dim INT_enable() As Integer '中断使能
	Dim int_factor() As Integer
	Dim Soft_Limit_enable() As Integer
	Dim Soft_Limit_mode() As Integer
	Dim Limit_mode() As Integer
    ''' <summary>
    ''' The soft limits are read as Double but are rounded to Integer with CInt before they are sent
    ''' to the card.
    ''' </summary>
    Dim PLUS_Limit() As Double
    Dim NEG_Limit() As Double
	Dim FA_Speed() As Double
	Dim Speed_range() As Double
	Dim Fix_speed_flag() As Integer
	
	Dim Single_axis_move_profile() As Integer
	Dim Single_axis_move_mode() As Integer
	Dim Single_axis_move_repeat_mode() As Integer
    Dim Single_axis_move_position_abs1() As Double
    Dim Single_axis_move_position_abs2() As Double
    Dim Single_axis_move_position_rel() As Double
    Dim Single_axis_move_speed_min() As Double
    Dim Single_axis_move_speed_max() As Double

    Dim Single_axis_move_time_acc() As Double
    ''' <summary>
    ''' With an upper bound of 128 this array holds indices 0 to 128. That covers axis numbers up to
    ''' 127, which are the eight axes of each card from 0 to 15.
    ''' </summary>
    Dim Single_axis_move_time_dec(128) As Double
    Dim Single_axis_move_s_vsacc() As Double
    Dim Single_axis_move_s_vsdec() As Double
    Dim Single_axis_move_delay() As Double

    ''' <summary>
    ''' Configures every card whose status flag is True, in two passes over the same cards and axes.
    ''' The first pass only reads 8158.ini into the arrays. The second pass reads 8158MC.ini and
    ''' then issues the driver calls for that axis. Any conversion or driver exception ends the
    ''' method early, and the Finally block still runs.
    ''' </summary>
    Public Sub Load_Config58()
        Dim i, j, k As Integer
        Dim lpFileInfo As String
        ' The current cursor is saved so it can be put back after the wait cursor has been shown
        ' for the whole load.
        Dim previousCursor As System.Windows.Forms.Cursor = Me.Cursor

        Me.Cursor = System.Windows.Forms.Cursors.WaitCursor
        Try

        ' DesFile is reassigned later to 8158MC.ini, so every read before that point uses this
        ' first file.
        DesFile = WinDir & "\" & "8158.ini"
        ' A fresh buffer of 255 null characters is made before each read. This stops text from a
        ' previous, longer value from staying after the new one.
        lpFileInfo = New String(Chr(0), 255)
        Dim temp As Long
        Dim section As String
        Dim Tempstr As String
        Dim BUF As String
        Dim default_ As String
        BUF = "System"
        Tempstr = "MOTIONCREATOR_Ver"
        default_ = "0"
        ' When the key is missing, GetPrivateProfileString copies the default "0" into the buffer.
        ' This is why an absent setting becomes 0 after conversion.
        temp = GetPrivateProfileString(BUF, Tempstr, default_, lpFileInfo, 256, DesFile)
        lpFileInfo = New String(Chr(0), 255)
        BUF = "System"
        Tempstr = "DRVIER_Ver"
        default_ = "0"
        temp = GetPrivateProfileString(BUF, Tempstr, default_, lpFileInfo, 256, DesFile)
        lpFileInfo = New String(Chr(0), 255)
        BUF = "System"
        Tempstr = "DLL_Ver"
        default_ = "0"
        temp = GetPrivateProfileString(BUF, Tempstr, default_, lpFileInfo, 256, DesFile)
        'load card config in DLL
        For i = 0 To MAX_CARDS_PCI_8158 - 1
            ' Cards whose status is not True are skipped in both passes. Their axis entries are
            ' neither read nor sent to any card.
            If CARDS_PCI_8158_Status(i) = True Then
                section = "Card" & CStr(i)
                ' Each card owns eight consecutive axis numbers. For card 1, j runs from 8 to 15,
                ' and the keys are read from sections Axis8 to Axis15. The Card section name built
                ' above is not used for the lookup.
                For j = 8 * i To 8 * i + 7
                    Tempstr = "Axis" & CStr(j)
                    lpFileInfo = New String(Chr(0), 255)
                    BUF = "ALM_logic"
                    default_ = "0"
                    temp = GetPrivateProfileString(Tempstr, BUF, default_, lpFileInfo, 256, DesFile)
                    ' CInt throws if the text is not numeric, for example "abc". That stops the
                    ' whole load at this axis, so later axes and cards are not configured.
                    alm_logic(j) = CInt(lpFileInfo)
                    lpFileInfo = New String(Chr(0), 255)
                    BUF = "ALM_Mode"
                    default_ = "0"
                    temp = GetPrivateProfileString(Tempstr, BUF, default_, lpFileInfo, 256, DesFile)
                    alm_mode(j) = CInt(lpFileInfo)
                    lpFileInfo = New String(Chr(0), 255)
                    BUF = "INP_Enable"
                    default_ = "0"
                    temp = GetPrivateProfileString(Tempstr, BUF, default_, lpFileInfo, 256, DesFile)
                    inp_enable(j) = CInt(lpFileInfo)
                    lpFileInfo = New String(Chr(0), 255)
                    BUF = "INP_Logic"
                    default_ = "0"
                    temp = GetPrivateProfileString(Tempstr, BUF, default_, lpFileInfo, 256, DesFile)
                    inp_logic(j) = CInt(lpFileInfo)
                    lpFileInfo = New String(Chr(0), 255)
                    BUF = "LIMIT_Logic"
                    default_ = "0"
                    temp = GetPrivateProfileString(Tempstr, BUF, default_, lpFileInfo, 256, DesFile)
                    LIMIT_Logic(j) = CInt(lpFileInfo)
                    lpFileInfo = New String(Chr(0), 255)
                    BUF = "PCS_Logic"
                    default_ = "0"
                    temp = GetPrivateProfileString(Tempstr, BUF, default_, lpFileInfo, 256, DesFile)
                    pcs_logic(j) = CInt(lpFileInfo)
                    lpFileInfo = New String(Chr(0), 255)
                    BUF = "LTC_Logic"
                    default_ = "0"
                    temp = GetPrivateProfileString(Tempstr, BUF, default_, lpFileInfo, 256, DesFile)
                    ltc_logic(j) = CInt(lpFileInfo)
                    lpFileInfo = New String(Chr(0), 255)
                    BUF = "ERC_Logic"
                    default_ = "0"
                    temp = GetPrivateProfileString(Tempstr, BUF, default_, lpFileInfo, 256, DesFile)
                    erc_logic(j) = CInt(lpFileInfo)
                    lpFileInfo = New String(Chr(0), 255)
                    BUF = "ERC_Pulse_Width"
                    default_ = "0"
                    temp = GetPrivateProfileString(Tempstr, BUF, default_, lpFileInfo, 256, DesFile)
                    ERC_Pulse_Width(j) = CInt(lpFileInfo)
                    lpFileInfo = New String(Chr(0), 255)
                    BUF = "ERC_Mode"
                    default_ = "0"
                    temp = GetPrivateProfileString(Tempstr, BUF, default_, lpFileInfo, 256, DesFile)
                    erc_mode(j) = CInt(lpFileInfo)


                    lpFileInfo = New String(Chr(0), 255)
                    BUF = "PLS_Iptmode"
                    default_ = "0"
                    temp = GetPrivateProfileString(Tempstr, BUF, default_, lpFileInfo, 256, DesFile)
                    PLS_Iptmode(j) = CInt(lpFileInfo)
                    lpFileInfo = New String(Chr(0), 255)
                    BUF = "PLS_logic"
                    default_ = "0"
                    temp = GetPrivateProfileString(Tempstr, BUF, default_, lpFileInfo, 256, DesFile)
                    PLS_logic(j) = CInt(lpFileInfo)
                    lpFileInfo = New String(Chr(0), 255)
                    BUF = "PLS_outmode"
                    default_ = "0"
                    temp = GetPrivateProfileString(Tempstr, BUF, default_, lpFileInfo, 256, DesFile)
                    PLS_outmode(j) = CInt(lpFileInfo)
                    lpFileInfo = New String(Chr(0), 255)
                    BUF = "Move_Ratio"
                    default_ = "0"
                    temp = GetPrivateProfileString(Tempstr, BUF, default_, lpFileInfo, 256, DesFile)
                    ' CDbl keeps any decimal part here, while the signal settings around it are
                    ' read as Integer with CInt.
                    move_ratio(j) = CDbl(lpFileInfo)

                    lpFileInfo = New String(Chr(0), 255)
                    BUF = "LTC_Src"
                    default_ = "0"
                    temp = GetPrivateProfileString(Tempstr, BUF, default_, lpFileInfo, 256, DesFile)
                    ltc_src(j) = CInt(lpFileInfo)
                    lpFileInfo = New String(Chr(0), 255)
                    BUF = "Feedback_Src"
                    default_ = "0"
                    temp = GetPrivateProfileString(Tempstr, BUF, default_, lpFileInfo, 256, DesFile)
                    Feedback_Src(j) = CInt(lpFileInfo)
                    lpFileInfo = New String(Chr(0), 255)
                    BUF = "Home_mode"
                    default_ = "0"
                    temp = GetPrivateProfileString(Tempstr, BUF, default_, lpFileInfo, 256, DesFile)
                    Home_mode(j) = CInt(lpFileInfo)
                    lpFileInfo = New String(Chr(0), 255)
                    BUF = "ORG_Logic"
                    default_ = "0"
                    temp = GetPrivateProfileString(Tempstr, BUF, default_, lpFileInfo, 256, DesFile)
                    org_logic(j) = CInt(lpFileInfo)
                    lpFileInfo = New String(Chr(0), 255)
                    BUF = "EZ_Logic"
                    default_ = "0"
                    temp = GetPrivateProfileString(Tempstr, BUF, default_, lpFileInfo, 256, DesFile)
                    ez_logic(j) = CInt(lpFileInfo)
                    lpFileInfo = New String(Chr(0), 255)
                    BUF = "EZ_Count"
                    default_ = "0"
                    temp = GetPrivateProfileString(Tempstr, BUF, default_, lpFileInfo, 256, DesFile)
                    ez_count(j) = CInt(lpFileInfo)
                    lpFileInfo = New String(Chr(0), 255)
                    BUF = "ERC_Out"
                    default_ = "0"
                    temp = GetPrivateProfileString(Tempstr, BUF, default_, lpFileInfo, 256, DesFile)
                    ERC_Out(j) = CInt(lpFileInfo)

                    lpFileInfo = New String(Chr(0), 255)
                    BUF = "PLUS_Limit"
                    default_ = "0"
                    temp = GetPrivateProfileString(Tempstr, BUF, default_, lpFileInfo, 256, DesFile)
                    ' The limits are read with CDbl, so a value such as 1000.5 is accepted here.
                    ' The rounding to Integer happens only when the limit is sent to the card.
                    PLUS_Limit(j) = CDbl(lpFileInfo)
                    lpFileInfo = New String(Chr(0), 255)
                    BUF = "NEG_Limit"
                    default_ = "0"
                    temp = GetPrivateProfileString(Tempstr, BUF, default_, lpFileInfo, 256, DesFile)
                    NEG_Limit(j) = CDbl(lpFileInfo)
                    lpFileInfo = New String(Chr(0), 255)
                    BUF = "FA_Speed"
                    default_ = "0"
                    temp = GetPrivateProfileString(Tempstr, BUF, default_, lpFileInfo, 256, DesFile)
                    FA_Speed(j) = CDbl(lpFileInfo)

                    lpFileInfo = New String(Chr(0), 255)
                    BUF = "SD_Mode"
                    default_ = "0"
                    temp = GetPrivateProfileString(Tempstr, BUF, default_, lpFileInfo, 256, DesFile)
                    sd_mode(j) = CInt(lpFileInfo)
                    lpFileInfo = New String(Chr(0), 255)
                    BUF = "SD_Logic"
                    default_ = "0"
                    temp = GetPrivateProfileString(Tempstr, BUF, default_, lpFileInfo, 256, DesFile)
                    sd_logic(j) = CInt(lpFileInfo)
                    lpFileInfo = New String(Chr(0), 255)
                    BUF = "SD_Latch"
                    default_ = "0"
                    temp = GetPrivateProfileString(Tempstr, BUF, default_, lpFileInfo, 256, DesFile)
                    sd_latch(j) = CInt(lpFileInfo)
                    lpFileInfo = New String(Chr(0), 255)
                    BUF = "SVON_logic"
                    default_ = "0"
                    temp = GetPrivateProfileString(Tempstr, BUF, default_, lpFileInfo, 256, DesFile)
                    SVON_logic(j) = CInt(lpFileInfo)
                    lpFileInfo = New String(Chr(0), 255)
                    BUF = "Limit_mode"
                    default_ = "0"
                    temp = GetPrivateProfileString(Tempstr, BUF, default_, lpFileInfo, 256, DesFile)
                    Limit_mode(j) = CInt(lpFileInfo)


                    ' A missing or zero Move_Ratio key is sent to the card as 1 rather than 0.
                    If move_ratio(j) = 0 Then move_ratio(j) = 1
                    If Speed_range(j) = 0 Then Speed_range(j) = 100000
                Next
            End If
        Next


        ' From here on, every read uses the second file. The section names are still Axis<j>, with
        ' the same j values as in the first pass.
        DesFile = WinDir & "\" & "8158MC.ini"


        For i = 0 To MAX_CARDS_PCI_8158 - 1
            If CARDS_PCI_8158_Status(i) = True Then
                section = "Card" & CStr(i)
                ' For each axis, this pass relies on the first pass having already filled the
                ' signal, pulse and limit arrays at index j. All of those are read before any
                ' driver call is made for that axis.
                For j = 8 * i To 8 * i + 7
                    Tempstr = "Axis" & CStr(j)
                    lpFileInfo = New String(Chr(0), 255)
                    BUF = "int_factor"
                    default_ = "0"
                    temp = GetPrivateProfileString(Tempstr, BUF, default_, lpFileInfo, 256, DesFile)
                    int_factor(j) = CInt(lpFileInfo)
                    lpFileInfo = New String(Chr(0), 255)
                    BUF = "Soft_Limit_enable"
                    default_ = "0"
                    temp = GetPrivateProfileString(Tempstr, BUF, default_, lpFileInfo, 256, DesFile)
                    Soft_Limit_enable(j) = CInt(lpFileInfo)
                    lpFileInfo = New String(Chr(0), 255)
                    BUF = "Soft_Limit_mode"
                    default_ = "0"
                    temp = GetPrivateProfileString(Tempstr, BUF, default_, lpFileInfo, 256, DesFile)
                    Soft_Limit_mode(j) = CInt(lpFileInfo)


                    lpFileInfo = New String(Chr(0), 255)
                    BUF = "sd_enable"
                    default_ = "0"
                    temp = GetPrivateProfileString(Tempstr, BUF, default_, lpFileInfo, 256, DesFile)
                    sd_enable(j) = CInt(lpFileInfo)

                    lpFileInfo = New String(Chr(0), 255)
                    BUF = "Speed_range"
                    default_ = "0"
                    temp = GetPrivateProfileString(Tempstr, BUF, default_, lpFileInfo, 256, DesFile)
                    ' Speed_range is read again from this file. A missing key or a value of 0
                    ' becomes 100000, so this value is the one left after the load.
                    Speed_range(j) = CDbl(lpFileInfo)
                    If Speed_range(j) = 0 Then Speed_range(j) = 100000

                    lpFileInfo = New String(Chr(0), 255)
                    BUF = "Fix_speed_flag"
                    default_ = "0"
                    temp = GetPrivateProfileString(Tempstr, BUF, default_, lpFileInfo, 256, DesFile)
                    Fix_speed_flag(j) = CInt(lpFileInfo)

                    lpFileInfo = New String(Chr(0), 255)
                    BUF = "Single_axis_move_profile"
                    default_ = "0"
                    temp = GetPrivateProfileString(Tempstr, BUF, default_, lpFileInfo, 256, DesFile)
                    Single_axis_move_profile(j) = CInt(lpFileInfo)

                    lpFileInfo = New String(Chr(0), 255)
                    BUF = "Single_axis_move_mode"
                    default_ = "0"
                    temp = GetPrivateProfileString(Tempstr, BUF, default_, lpFileInfo, 256, DesFile)
                    Single_axis_move_mode(j) = CInt(lpFileInfo)

                    lpFileInfo = New String(Chr(0), 255)
                    BUF = "Single_axis_move_repeat_mode"
                    default_ = "0"
                    temp = GetPrivateProfileString(Tempstr, BUF, default_, lpFileInfo, 256, DesFile)
                    Single_axis_move_repeat_mode(j) = CInt(lpFileInfo)

                    lpFileInfo = New String(Chr(0), 255)
                    BUF = "Single_axis_move_position_abs1"
                    default_ = "0"
                    temp = GetPrivateProfileString(Tempstr, BUF, default_, lpFileInfo, 256, DesFile)
                    Single_axis_move_position_abs1(j) = CDbl(lpFileInfo)
                    lpFileInfo = New String(Chr(0), 255)
                    BUF = "Single_axis_move_position_abs2"
                    default_ = "0"
                    temp = GetPrivateProfileString(Tempstr, BUF, default_, lpFileInfo, 256, DesFile)
                    Single_axis_move_position_abs2(j) = CDbl(lpFileInfo)
                    lpFileInfo = New String(Chr(0), 255)
                    BUF = "Single_axis_move_position_rel"
                    default_ = "0"
                    temp = GetPrivateProfileString(Tempstr, BUF, default_, lpFileInfo, 256, DesFile)
                    Single_axis_move_position_rel(j) = CDbl(lpFileInfo)

                    lpFileInfo = New String(Chr(0), 255)
                    BUF = "Single_axis_move_speed_min"
                    default_ = "0"
                    temp = GetPrivateProfileString(Tempstr, BUF, default_, lpFileInfo, 256, DesFile)
                    Single_axis_move_speed_min(j) = CDbl(lpFileInfo)
                    lpFileInfo = New String(Chr(0), 255)
                    BUF = "Single_axis_move_speed_max"
                    default_ = "0"
                    temp = GetPrivateProfileString(Tempstr, BUF, default_, lpFileInfo, 256, DesFile)
                    Single_axis_move_speed_max(j) = CDbl(lpFileInfo)

                    lpFileInfo = New String(Chr(0), 255)
                    BUF = "Single_axis_move_time_acc"
                    default_ = "0"
                    temp = GetPrivateProfileString(Tempstr, BUF, default_, lpFileInfo, 256, DesFile)
                    Single_axis_move_time_acc(j) = CDbl(lpFileInfo)
                    lpFileInfo = New String(Chr(0), 255)
                    BUF = "Single_axis_move_time_dec"
                    default_ = "0"
                    temp = GetPrivateProfileString(Tempstr, BUF, default_, lpFileInfo, 256, DesFile)
                    Single_axis_move_time_dec(j) = CDbl(lpFileInfo)

                    lpFileInfo = New String(Chr(0), 255)
                    BUF = "Single_axis_move_s_vsacc"
                    default_ = "0"
                    temp = GetPrivateProfileString(Tempstr, BUF, default_, lpFileInfo, 256, DesFile)
                    Single_axis_move_s_vsacc(j) = CDbl(lpFileInfo)
                    lpFileInfo = New String(Chr(0), 255)
                    BUF = "Single_axis_move_s_vsdec"
                    default_ = "0"
                    temp = GetPrivateProfileString(Tempstr, BUF, default_, lpFileInfo, 256, DesFile)
                    Single_axis_move_s_vsdec(j) = CDbl(lpFileInfo)

                    lpFileInfo = New String(Chr(0), 255)
                    BUF = "Single_axis_move_delay"
                    default_ = "0"
                    temp = GetPrivateProfileString(Tempstr, BUF, default_, lpFileInfo, 256, DesFile)
                    Single_axis_move_delay(j) = CDbl(lpFileInfo)

                    lpFileInfo = New String(Chr(0), 255)
                    BUF = "Home_mode"
                    ' The value from 8158.ini is used as the default here, so a missing key in
                    ' this file keeps that mode.
                    default_ = CStr(Home_mode(j))
                    temp = GetPrivateProfileString(Tempstr, BUF, default_, lpFileInfo, 256, DesFile)
                    ' This second read of Home_mode from 8158MC.ini replaces the value read from
                    ' 8158.ini, so only this one reaches B_8158_set_home_config. If the key is
                    ' missing here, the mode read from the first file stays.
                    Home_mode(j) = CInt(lpFileInfo)


                    ' The driver calls start only after both files have been read for axis j, and
                    ' each call passes the axis number as its first argument.
                    B_8158_set_limit_logic(j, LIMIT_Logic(j)) '设定各轴限位输入的逻辑
                    B_8158_set_pcs_logic(j, pcs_logic(j))
                    B_8158_set_ltc_logic(j, ltc_logic(j))
                    B_8158_set_inp(j, inp_enable(j), inp_logic(j))
                    B_8158_set_erc(j, erc_logic(j), ERC_Pulse_Width(j), erc_mode(j))
                    B_8158_set_alm(j, alm_logic(j), alm_mode(j))
                    B_8158_set_pls_iptmode(j, PLS_Iptmode(j), PLS_logic(j))

                    B_8158_set_pls_outmode(j, PLS_outmode(j))
                    B_8158_set_move_ratio(j, move_ratio(j))
                    B_8158_set_latch_source(j, ltc_src(j))
                    B_8158_set_feedback_src(j, Feedback_Src(j))

                    ' Only Home_mode comes from 8158MC.ini. The origin logic, EZ logic, EZ count
                    ' and ERC output all come from the first file.
                    B_8158_set_home_config(j, Home_mode(j), org_logic(j), ez_logic(j), ez_count(j), ERC_Out(j))


                    ' CInt rounds to the nearest Integer, and halves go to the even number. For
                    ' example, 1000.5 becomes 1000 and 1001.5 becomes 1002. A value outside the
                    ' Integer range throws OverflowException and ends the load.
                    B_8158_set_soft_limit(j, CInt(PLUS_Limit(j)), CInt(NEG_Limit(j)))
                    B_8158_set_fa_speed(j, FA_Speed(j))
                    B_8158_set_sd(j, sd_logic(j), sd_latch(j), sd_mode(j))
                    B_8158_set_limit_mode(j, Limit_mode(j))

                    ' The soft limit is enabled only when the flag is exactly 1. For any other
                    ' value no call is made, so the card's existing soft-limit state is left
                    ' unchanged.
                    If Soft_Limit_enable(j) = 1 Then B_8158_enable_soft_limit(j, Soft_Limit_mode(j))
                    ' Unlike the soft limit, enable_sd is always called, with whatever value was
                    ' read, including 0.
                    B_8158_enable_sd(j, sd_enable(j))
                    ' The servo output is set only after all signal, homing and limit settings for
                    ' this axis have been sent.
                    B_8158_set_servo(j, SVON_logic(j))
                    B_8158_set_motion_int_factor(j, int_factor(j))

                Next

                ' This runs once per card, after all eight axes are configured. It turns
                ' interrupts on for every present card, whatever the int_factor values are. For
                ' card 1, the flag is stored at INT_enable(2).
                INT_enable(2 * i) = 1
                B_8158_int_control(i, INT_enable(2 * i))

            End If
        Next
        Finally
        ' This puts back the cursor saved on entry, also when a read or conversion fails.
        Me.Cursor = previousCursor
        End Try
    End Sub
End Class
