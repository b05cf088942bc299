' Loads the motion settings of each installed card from 8102.ini and 8102MC.ini in the Windows
' directory into shared per-card and per-axis arrays, then passes each axis's values to the
' B_8102_ calls. Save_Config02 writes those arrays back under the same sections and key names that
' Load_Config02 reads. Cards are indexed by their position in CARDS_PCI_8102_Status, and each card
' owns two axis slots, 2*card and 2*card+1. Load_Config02 reads 8102.ini in full before it reads
' 8102MC.ini, and configures an axis only after both files are read, so every hardware call gets
' values from both files. The form is reached through the shared DefInstance, which builds a new
' one when the old one is missing or disposed.
Option Strict Off
Option Explicit On

Partial Friend Class Config02
	Inherits System.Windows.Forms.Form
#Region "Windows 表單設計工具產生的程式碼"
    ''' <summary>
    ''' Returns the shared form and creates it lazily. A new form is built when the field is Nothing
    ''' or the stored form has been disposed, so a closed form is never handed out again.
    ''' m_InitializingDefInstance is True only while that constructor runs. The setter replaces the
    ''' stored reference and does nothing to the previous form.
    ''' </summary>
    Public Shared Property DefInstance() As Config02
        Get
            If m_vb6FormDefInstance Is Nothing OrElse m_vb6FormDefInstance.IsDisposed Then
                m_InitializingDefInstance = True
                m_vb6FormDefInstance = New Config02()
                m_InitializingDefInstance = False
            End If
            DefInstance = m_vb6FormDefInstance
        End Get
        Set(ByVal value As Config02)
            m_vb6FormDefInstance = value
        End Set
    End Property

    ''' <summary>
    ''' Plain wrapper over m_IsLoaded. Close_Renamed_Click clears it on the shared instance.
    ''' </summary>
    Public Property IsLoaded() As Boolean
        Get
            Return m_IsLoaded
        End Get
        Set(ByVal value As Boolean)
            m_IsLoaded = value
        End Set
    End Property
#End Region

	''' <summary>
	''' Refreshes the form by delegating to DisplayData and passes no state of its own.
	''' </summary>
	Private Sub Command1_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs)
        DisplayData()
	End Sub
	
    ''' <summary>
    ''' Reads both INI files into the shared arrays and programs every axis of each installed card.
    ''' Any key that is missing yields the default "0", and that converts to 0. A value that CInt or
    ''' CDbl cannot parse, or one too large for CShort at a hardware call, throws and leaves the
    ''' rest of the cards unconfigured. The Finally block still restores the cursor, but the
    ''' exception reaches the caller.
    ''' </summary>
    Public Sub Load_Config02()
        Dim trim_string1 As String
        Dim inti, axisinti As Integer

        Dim YY As System.Windows.Forms.Cursor
        ' The caller's cursor is kept here and restored when loading ends, also when a read fails.
        YY = Me.Cursor
        Me.Cursor = System.Windows.Forms.Cursors.WaitCursor
        Try

        ' DesFile is a shared path. It is reassigned before each file's section of reads, so the
        ' order of the two blocks decides which file each key comes from.
        DesFile = WinDir & "\8102.ini"
        ' The API writes into this buffer, so a fresh fixed-length buffer is built before every
        ' read. That way no text from an earlier, longer value is left in it.
        trim_string1 = New String(Chr(0), 255)
        Dim b1 As Long
        Dim AxisName1, CardName1 As String

        b1 = GetPrivateProfileString("System", "MOTIONCREATOR_Ver", "0", trim_string1, 256, DesFile)
        trim_string1 = New String(Chr(0), 255)
        b1 = GetPrivateProfileString("System", "DRVIER_Ver", "0", trim_string1, 256, DesFile)
        trim_string1 = New String(Chr(0), 255)
        b1 = GetPrivateProfileString("System", "DLL_Ver", "0", trim_string1, 256, DesFile)

        ' Only cards flagged present in CARDS_PCI_8102_Status are read. Their arrays keep whatever
        ' values they held before.
        For inti = 0 To (MAX_CARDS_PCI_8102 - 1)
            If CARDS_PCI_8102_Status(inti) Then '判斷是否依ID號的卡存在
                CardName1 = "Card" & CStr(inti)
                trim_string1 = New String(Chr(0), 255)
                b1 = GetPrivateProfileString(CardName1, "FIRMWARE_Ver", "0", trim_string1, 256, DesFile)
                trim_string1 = New String(Chr(0), 255)
                b1 = GetPrivateProfileString(CardName1, "PIN23", "0", trim_string1, 256, DesFile)
                ' PIN23 and PIN57 are indexed by card number, but the values below are indexed by
                ' axis number.
                PIN23(inti) = CInt(trim_string1)
                trim_string1 = New String(Chr(0), 255)
                b1 = GetPrivateProfileString(CardName1, "PIN57", "0", trim_string1, 256, DesFile)
                PIN57(inti) = CInt(trim_string1)
                ' Card inti owns the axis pair 2*inti and 2*inti+1. For example, card 1 maps to
                ' sections Axis2 and Axis3 and to array slots 2 and 3.
                For axisinti = (2 * inti) To ((2 * inti) + 1)
                    AxisName1 = "Axis" & CStr(axisinti)
                    trim_string1 = New String(Chr(0), 255)
                    b1 = GetPrivateProfileString(AxisName1, "ALM_logic", "0", trim_string1, 256, DesFile)
                    alm_logic(axisinti) = CInt(trim_string1)
                    trim_string1 = New String(Chr(0), 255)
                    b1 = GetPrivateProfileString(AxisName1, "ALM_Mode", "0", trim_string1, 256, DesFile)
                    alm_mode(axisinti) = CInt(trim_string1)
                    trim_string1 = New String(Chr(0), 255)
                    b1 = GetPrivateProfileString(AxisName1, "INP_Enable", "0", trim_string1, 256, DesFile)
                    inp_enable(axisinti) = CInt(trim_string1)
                    trim_string1 = New String(Chr(0), 255)
                    b1 = GetPrivateProfileString(AxisName1, "INP_Logic", "0", trim_string1, 256, DesFile)
                    inp_logic(axisinti) = CInt(trim_string1)
                    trim_string1 = New String(Chr(0), 255)
                    b1 = GetPrivateProfileString(AxisName1, "LIMIT_Logic", "0", trim_string1, 256, DesFile)
                    LIMIT_Logic(axisinti) = CInt(trim_string1)
                    trim_string1 = New String(Chr(0), 255)
                    b1 = GetPrivateProfileString(AxisName1, "PCS_Logic", "0", trim_string1, 256, DesFile)
                    pcs_logic(axisinti) = CInt(trim_string1)
                    trim_string1 = New String(Chr(0), 255)
                    b1 = GetPrivateProfileString(AxisName1, "LTC_Logic", "0", trim_string1, 256, DesFile)
                    ltc_logic(axisinti) = CInt(trim_string1)
                    trim_string1 = New String(Chr(0), 255)
                    b1 = GetPrivateProfileString(AxisName1, "ERC_Logic", "0", trim_string1, 256, DesFile)
                    erc_logic(axisinti) = CInt(trim_string1)
                    trim_string1 = New String(Chr(0), 255)
                    b1 = GetPrivateProfileString(AxisName1, "ERC_Pulse_Width", "0", trim_string1, 256, DesFile)
                    ERC_Pulse_Width(axisinti) = CInt(trim_string1)
                    trim_string1 = New String(Chr(0), 255)
                    b1 = GetPrivateProfileString(AxisName1, "PLS_Iptmode", "0", trim_string1, 256, DesFile)
                    PLS_Iptmode(axisinti) = CInt(trim_string1)
                    trim_string1 = New String(Chr(0), 255)
                    b1 = GetPrivateProfileString(AxisName1, "PLS_logic", "0", trim_string1, 256, DesFile)
                    PLS_logic(axisinti) = CInt(trim_string1)
                    trim_string1 = New String(Chr(0), 255)
                    b1 = GetPrivateProfileString(AxisName1, "PLS_outmode", "0", trim_string1, 256, DesFile)
                    PLS_outmode(axisinti) = CInt(trim_string1)
                    trim_string1 = New String(Chr(0), 255)
                    b1 = GetPrivateProfileString(AxisName1, "Move_Ratio", "0", trim_string1, 256, DesFile)
                    ' Move_Ratio, PLUS_Limit, NEG_Limit and FA_Speed are parsed as Double. CDbl
                    ' uses the current culture, which matches the CStr that Save_Config02 uses to
                    ' write them.
                    move_ratio(axisinti) = CDbl(trim_string1)
                    trim_string1 = New String(Chr(0), 255)
                    b1 = GetPrivateProfileString(AxisName1, "LTC_Src", "0", trim_string1, 256, DesFile)
                    ltc_src(axisinti) = CInt(trim_string1)
                    trim_string1 = New String(Chr(0), 255)
                    b1 = GetPrivateProfileString(AxisName1, "Feedback_Src", "0", trim_string1, 256, DesFile)
                    Feedback_Src(axisinti) = CInt(trim_string1)
                    trim_string1 = New String(Chr(0), 255)
                    b1 = GetPrivateProfileString(AxisName1, "Home_mode", "0", trim_string1, 256, DesFile)
                    Home_mode(axisinti) = CInt(trim_string1)
                    trim_string1 = New String(Chr(0), 255)
                    b1 = GetPrivateProfileString(AxisName1, "ORG_Logic", "0", trim_string1, 256, DesFile)
                    org_logic(axisinti) = CInt(trim_string1)
                    trim_string1 = New String(Chr(0), 255)
                    b1 = GetPrivateProfileString(AxisName1, "EZ_Logic", "0", trim_string1, 256, DesFile)
                    ez_logic(axisinti) = CInt(trim_string1)
                    trim_string1 = New String(Chr(0), 255)
                    b1 = GetPrivateProfileString(AxisName1, "EZ_Count", "0", trim_string1, 256, DesFile)
                    ez_count(axisinti) = CInt(trim_string1)
                    trim_string1 = New String(Chr(0), 255)
                    b1 = GetPrivateProfileString(AxisName1, "ERC_Out", "0", trim_string1, 256, DesFile)
                    ERC_Out(axisinti) = CInt(trim_string1)
                    trim_string1 = New String(Chr(0), 255)
                    b1 = GetPrivateProfileString(AxisName1, "PLUS_Limit", "0", trim_string1, 256, DesFile)
                    PLUS_Limit(axisinti) = CDbl(trim_string1)
                    trim_string1 = New String(Chr(0), 255)
                    b1 = GetPrivateProfileString(AxisName1, "NEG_Limit", "0", trim_string1, 256, DesFile)
                    NEG_Limit(axisinti) = CDbl(trim_string1)
                    trim_string1 = New String(Chr(0), 255)
                    b1 = GetPrivateProfileString(AxisName1, "FA_Speed", "0", trim_string1, 256, DesFile)
                    FA_Speed(axisinti) = CDbl(trim_string1)
                    trim_string1 = New String(Chr(0), 255)
                    b1 = GetPrivateProfileString(AxisName1, "SD_Mode", "0", trim_string1, 256, DesFile)
                    sd_mode(axisinti) = CInt(trim_string1)
                    trim_string1 = New String(Chr(0), 255)
                    b1 = GetPrivateProfileString(AxisName1, "SD_Logic", "0", trim_string1, 256, DesFile)
                    sd_logic(axisinti) = CInt(trim_string1)
                    trim_string1 = New String(Chr(0), 255)
                    b1 = GetPrivateProfileString(AxisName1, "SD_Latch", "0", trim_string1, 256, DesFile)
                    sd_latch(axisinti) = CInt(trim_string1)
                    trim_string1 = New String(Chr(0), 255)
                    b1 = GetPrivateProfileString(AxisName1, "SVON_logic", "0", trim_string1, 256, DesFile)
                    SVON_logic(axisinti) = CInt(trim_string1)
                    trim_string1 = New String(Chr(0), 255)
                    b1 = GetPrivateProfileString(AxisName1, "Limit_mode", "0", trim_string1, 256, DesFile)
                    Limit_mode(axisinti) = CInt(trim_string1)
                    ' A missing or zero Move_Ratio becomes 1, so B_8102_set_move_ratio never
                    ' receives 0. For example, an absent key reads as "0", gives 0.0, and is
                    ' stored as 1.
                    If move_ratio(axisinti) = 0 Then move_ratio(axisinti) = 1
                    ' Speed_range is not read from 8102.ini. At this point it still holds its
                    ' earlier value, and a zero is replaced with 100000 until 8102MC.ini is read
                    ' below.
                    If Speed_range(axisinti) = 0 Then Speed_range(axisinti) = 100000
                Next
            End If
        Next

        ' Second file. It holds interrupt factor, soft-limit, slow-down enable, speed range and a
        ' second copy of Home_mode. The same card and axis loops apply.
        DesFile = WinDir & "\8102MC.ini"
        For inti = 0 To (MAX_CARDS_PCI_8102 - 1)
            If CARDS_PCI_8102_Status(inti) Then '判斷是否依ID號的卡存在
                CardName1 = "Card" & CStr(inti)
                For axisinti = (2 * inti) To ((2 * inti) + 1)
                    AxisName1 = "Axis" & CStr(axisinti)
                    trim_string1 = New String(Chr(0), 255)
                    b1 = GetPrivateProfileString(AxisName1, "int_factor", "0", trim_string1, 256, DesFile)
                    ' int_factor is parsed with CInt and is later passed unconverted to
                    ' B_8102_set_gpio_int_factor.
                    int_factor(axisinti) = CInt(trim_string1)
                    trim_string1 = New String(Chr(0), 255)
                    b1 = GetPrivateProfileString(AxisName1, "Soft_Limit_enable", "0", trim_string1, 256, DesFile)
                    Soft_Limit_enable(axisinti) = CInt(trim_string1)
                    trim_string1 = New String(Chr(0), 255)
                    b1 = GetPrivateProfileString(AxisName1, "Soft_Limit_mode", "0", trim_string1, 256, DesFile)
                    Soft_Limit_mode(axisinti) = CInt(trim_string1)
                    trim_string1 = New String(Chr(0), 255)
                    b1 = GetPrivateProfileString(AxisName1, "sd_enable", "0", trim_string1, 256, DesFile)
                    sd_enable(axisinti) = CInt(trim_string1)
                    trim_string1 = New String(Chr(0), 255)
                    b1 = GetPrivateProfileString(AxisName1, "Speed_range", "0", trim_string1, 256, DesFile)
                    Speed_range(axisinti) = CDbl(trim_string1)
                    ' A missing Speed_range key gives 0 here, and that becomes 100000. For
                    ' example, with no 8102MC.ini at all, every installed axis ends with a range
                    ' of 100000.
                    If Speed_range(axisinti) = 0 Then Speed_range(axisinti) = 100000
                    trim_string1 = New String(Chr(0), 255)
                    ' Home_mode is read from both files. This read comes second, so the 8102MC.ini
                    ' value, where that file has one, is the one passed to B_8102_set_home_config.
                    ' Save_Config02 writes the same value to both files.
                    b1 = GetPrivateProfileString(AxisName1, "Home_mode", CStr(Home_mode(axisinti)), trim_string1, 256, DesFile)
                    Home_mode(axisinti) = CInt(trim_string1)
                    ' All values from both files are now in the arrays for this axis, so the
                    ' hardware setup runs here. Each CShort conversion throws OverflowException if
                    ' a stored value is outside the Short range.
                    B_8102_set_limit_logic(CShort(axisinti), CShort(LIMIT_Logic(axisinti)))
                    B_8102_set_pcs_logic(CShort(axisinti), CShort(pcs_logic(axisinti)))
                    B_8102_set_ltc_logic(CShort(axisinti), CShort(ltc_logic(axisinti)))
                    B_8102_set_inp(CShort(axisinti), CShort(inp_enable(axisinti)), CShort(inp_logic(axisinti)))
                    B_8102_set_erc(CShort(axisinti), CShort(erc_logic(axisinti)), CShort(ERC_Pulse_Width(axisinti)))
                    B_8102_set_alm(CShort(axisinti), CShort(alm_logic(axisinti)), CShort(alm_mode(axisinti)))
                    B_8102_set_pls_iptmode(CShort(axisinti), CShort(PLS_Iptmode(axisinti)), CShort(PLS_logic(axisinti)))
                    B_8102_set_pls_outmode(CShort(axisinti), CShort(PLS_outmode(axisinti)))
                    B_8102_set_move_ratio(CShort(axisinti), move_ratio(axisinti))
                    B_8102_set_latch_source(CShort(axisinti), CShort(ltc_src(axisinti)))
                    B_8102_set_feedback_src(CShort(axisinti), CShort(Feedback_Src(axisinti)))
                    ' Home_mode comes from the 8102MC.ini read just above. The other homing fields
                    ' come from 8102.ini.
                    B_8102_set_home_config(CShort(axisinti), CShort(Home_mode(axisinti)), CShort(org_logic(axisinti)), CShort(ez_logic(axisinti)), CShort(ez_count(axisinti)), CShort(ERC_Out(axisinti)))
                    ' The limits are Doubles rounded by CInt to the nearest integer, with halves
                    ' going to the even neighbour. For example, 1000.5 becomes 1000 and 1001.5
                    ' becomes 1002.
                    B_8102_set_soft_limit(CShort(axisinti), CInt(PLUS_Limit(axisinti)), CInt(NEG_Limit(axisinti)))
                    B_8102_set_fa_speed(CShort(axisinti), FA_Speed(axisinti))
                    B_8102_set_sd(CShort(axisinti), CShort(sd_logic(axisinti)), CShort(sd_latch(axisinti)), CShort(sd_mode(axisinti)))
                    B_8102_set_limit_mode(CShort(axisinti), CShort(Limit_mode(axisinti)))
                    ' The soft limit is enabled only when the flag is exactly 1. Any other value
                    ' skips the enable call, and Soft_Limit_mode is then not sent.
                    If Soft_Limit_enable(axisinti) = 1 Then
                        B_8102_enable_soft_limit(CShort(axisinti), CShort(Soft_Limit_mode(axisinti)))
                    End If
                    ' Unlike the soft limit, B_8102_enable_sd is called for every axis, with the
                    ' stored sd_enable value as its argument.
                    B_8102_enable_sd(CShort(axisinti), CShort(sd_enable(axisinti)))
                    B_8102_set_gpio_int_factor(CShort(axisinti), int_factor(axisinti))
                Next
                ' Runs once per card, after both of its axes. The flag is stored in the slot of
                ' the card's first axis, 2*inti, but it is passed with the card number. For
                ' example, card 1 stores 1 at INT_enable(2) and calls B_8102_int_control(1, 1).
                INT_enable(2 * inti) = 1
                B_8102_int_control(CShort(inti), CShort(INT_enable((2 * inti))))
            End If
        Next
        Finally
        ' Runs on success and on any exception from the reads or conversions above.
        Me.Cursor = YY
        End Try
    End Sub

    ''' <summary>
    ''' Closing the form clears bolConfig02a and the shared instance's IsLoaded before the form
    ''' closes.
    ''' </summary>
    Private Sub Close_Renamed_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Close_Renamed.Click
        bolConfig02a = False

        ' Goes through DefInstance, so the flag is cleared on the shared form. If that form is
        ' gone, DefInstance builds a new one first.
        DefInstance.IsLoaded = False
        Me.Close()
    End Sub

    ''' <summary>
    ''' Writes the shared arrays to both INI files in the same sections and keys that Load_Config02
    ''' reads. Version numbers come from B_8102_get_version, not from the arrays. Nothing is sent to
    ''' the hardware here. WritePrivateProfileString creates the file or section when it is absent.
    ''' </summary>
    Public Sub Save_Config02()
        Dim trim_string1 As String
        Dim ldllver, vernum1, inti, axisinti As Integer

        Dim YY As System.Windows.Forms.Cursor
        YY = Me.Cursor
        ' The cursor stays on WaitCursor until the last write of 8102MC.ini finishes.
        Me.Cursor = System.Windows.Forms.Cursors.WaitCursor

        DesFile = WinDir & "\8102.ini"
        Dim AxisName1, CardName1 As String
        Dim b1 As Long
        Dim vdllver As Integer
        ' The System section's versions come from card intChoiceCardNo. Each installed card's
        ' FIRMWARE_Ver is read from that card in the loop below.
        B_8102_get_version(CShort(intChoiceCardNo), vernum1, ldllver, vdllver)

        ' MOTIONCREATOR_Ver is written as stored. The driver and DLL versions are converted with
        ' CStr from the integers that B_8102_get_version filled in.
        b1 = WritePrivateProfileString("System", "MOTIONCREATOR_Ver", MOTIONCREATOR_Ver, DesFile)
        trim_string1 = CStr(ldllver)
        b1 = WritePrivateProfileString("System", "DRVIER_Ver", trim_string1, DesFile)
        trim_string1 = CStr(vdllver)
        b1 = WritePrivateProfileString("System", "DLL_Ver", trim_string1, DesFile)

        For inti = 0 To (MAX_CARDS_PCI_8102 - 1)
            If CARDS_PCI_8102_Status(inti) Then '判斷是否依ID號的卡存在
                CardName1 = "Card" & CStr(inti)
                ' The version call is repeated for each installed card, so FIRMWARE_Ver is that
                ' card's own vernum1. The System section was written earlier from intChoiceCardNo.
                B_8102_get_version(CShort(inti), vernum1, ldllver, vdllver)
                trim_string1 = CStr(vernum1)
                b1 = WritePrivateProfileString(CardName1, "FIRMWARE_Ver", trim_string1, DesFile)

                ' Card-level keys use the card index inti. Axis keys below use axisinti.
                trim_string1 = CStr(PIN23(inti))
                b1 = WritePrivateProfileString(CardName1, "PIN23", trim_string1, DesFile)
                trim_string1 = CStr(PIN57(inti))
                b1 = WritePrivateProfileString(CardName1, "PIN57", trim_string1, DesFile)
                ' Same axis pairing as in Load_Config02. For example, card 0 writes Axis0 and
                ' Axis1.
                For axisinti = (2 * inti) To ((2 * inti) + 1)
                    AxisName1 = "Axis" & CStr(axisinti)
                    trim_string1 = CStr(alm_logic(axisinti))
                    b1 = WritePrivateProfileString(AxisName1, "ALM_logic", trim_string1, DesFile)
                    trim_string1 = CStr(alm_mode(axisinti))
                    b1 = WritePrivateProfileString(AxisName1, "ALM_Mode", trim_string1, DesFile)
                    trim_string1 = CStr(inp_enable(axisinti))
                    b1 = WritePrivateProfileString(AxisName1, "INP_Enable", trim_string1, DesFile)
                    trim_string1 = CStr(inp_logic(axisinti))
                    b1 = WritePrivateProfileString(AxisName1, "INP_Logic", trim_string1, DesFile)
                    trim_string1 = CStr(LIMIT_Logic(axisinti))
                    b1 = WritePrivateProfileString(AxisName1, "LIMIT_Logic", trim_string1, DesFile)
                    trim_string1 = CStr(pcs_logic(axisinti))
                    b1 = WritePrivateProfileString(AxisName1, "PCS_Logic", trim_string1, DesFile)
                    trim_string1 = CStr(ltc_logic(axisinti))
                    b1 = WritePrivateProfileString(AxisName1, "LTC_Logic", trim_string1, DesFile)
                    trim_string1 = CStr(erc_logic(axisinti))
                    b1 = WritePrivateProfileString(AxisName1, "ERC_Logic", trim_string1, DesFile)
                    trim_string1 = CStr(ERC_Pulse_Width(axisinti))
                    b1 = WritePrivateProfileString(AxisName1, "ERC_Pulse_Width", trim_string1, DesFile)
                    trim_string1 = CStr(PLS_Iptmode(axisinti))
                    b1 = WritePrivateProfileString(AxisName1, "PLS_Iptmode", trim_string1, DesFile)
                    trim_string1 = CStr(PLS_logic(axisinti))
                    b1 = WritePrivateProfileString(AxisName1, "PLS_logic", trim_string1, DesFile)
                    trim_string1 = CStr(PLS_outmode(axisinti))
                    b1 = WritePrivateProfileString(AxisName1, "PLS_outmode", trim_string1, DesFile)
                    ' CStr on a Double follows the current culture, so the text matches what CDbl
                    ' in Load_Config02 parses on the same machine.
                    trim_string1 = CStr(move_ratio(axisinti))
                    b1 = WritePrivateProfileString(AxisName1, "Move_Ratio", trim_string1, DesFile)
                    trim_string1 = CStr(ltc_src(axisinti))
                    b1 = WritePrivateProfileString(AxisName1, "LTC_Src", trim_string1, DesFile)
                    trim_string1 = CStr(Feedback_Src(axisinti))
                    b1 = WritePrivateProfileString(AxisName1, "Feedback_Src", trim_string1, DesFile)
                    ' Home_mode is written here and again to 8102MC.ini below, so both files hold
                    ' the same value after a save.
                    trim_string1 = CStr(Home_mode(axisinti))
                    b1 = WritePrivateProfileString(AxisName1, "Home_mode", trim_string1, DesFile)
                    trim_string1 = CStr(org_logic(axisinti))
                    b1 = WritePrivateProfileString(AxisName1, "ORG_Logic", trim_string1, DesFile)
                    trim_string1 = CStr(ez_logic(axisinti))
                    b1 = WritePrivateProfileString(AxisName1, "EZ_Logic", trim_string1, DesFile)
                    trim_string1 = CStr(ez_count(axisinti))
                    b1 = WritePrivateProfileString(AxisName1, "EZ_Count", trim_string1, DesFile)
                    trim_string1 = CStr(ERC_Out(axisinti))
                    b1 = WritePrivateProfileString(AxisName1, "ERC_Out", trim_string1, DesFile)
                    trim_string1 = CStr(PLUS_Limit(axisinti))
                    b1 = WritePrivateProfileString(AxisName1, "PLUS_Limit", trim_string1, DesFile)
                    trim_string1 = CStr(NEG_Limit(axisinti))
                    b1 = WritePrivateProfileString(AxisName1, "NEG_Limit", trim_string1, DesFile)
                    trim_string1 = CStr(FA_Speed(axisinti))
                    b1 = WritePrivateProfileString(AxisName1, "FA_Speed", trim_string1, DesFile)
                    trim_string1 = CStr(sd_mode(axisinti))
                    b1 = WritePrivateProfileString(AxisName1, "SD_Mode", trim_string1, DesFile)
                    trim_string1 = CStr(sd_logic(axisinti))
                    b1 = WritePrivateProfileString(AxisName1, "SD_Logic", trim_string1, DesFile)
                    trim_string1 = CStr(sd_latch(axisinti))
                    b1 = WritePrivateProfileString(AxisName1, "SD_Latch", trim_string1, DesFile)
                    trim_string1 = CStr(SVON_logic(axisinti))
                    b1 = WritePrivateProfileString(AxisName1, "SVON_logic", trim_string1, DesFile)
                    trim_string1 = CStr(Limit_mode(axisinti))
                    b1 = WritePrivateProfileString(AxisName1, "Limit_mode", trim_string1, DesFile)
                Next
            End If
        Next

        ' Only the keys that Load_Config02 reads from 8102MC.ini are written to it, under the same
        ' Axis sections.
        DesFile = WinDir & "\8102MC.ini"
        For inti = 0 To (MAX_CARDS_PCI_8102 - 1)
            If CARDS_PCI_8102_Status(inti) Then '判斷是否依ID號的卡存在
                CardName1 = "Card" & CStr(inti)
                For axisinti = (2 * inti) To ((2 * inti) + 1)
                    AxisName1 = "Axis" & CStr(axisinti)
                    trim_string1 = CStr(int_factor(axisinti))
                    b1 = WritePrivateProfileString(AxisName1, "int_factor", trim_string1, DesFile)
                    trim_string1 = CStr(Soft_Limit_enable(axisinti))
                    b1 = WritePrivateProfileString(AxisName1, "Soft_Limit_enable", trim_string1, DesFile)
                    trim_string1 = CStr(Soft_Limit_mode(axisinti))
                    b1 = WritePrivateProfileString(AxisName1, "Soft_Limit_mode", trim_string1, DesFile)
                    trim_string1 = CStr(sd_enable(axisinti))
                    b1 = WritePrivateProfileString(AxisName1, "sd_enable", trim_string1, DesFile)
                    ' The value written is the one in memory. After a load that replaced a zero,
                    ' this is 100000 rather than 0.
                    trim_string1 = CStr(Speed_range(axisinti))
                    b1 = WritePrivateProfileString(AxisName1, "Speed_range", trim_string1, DesFile)
                    trim_string1 = CStr(Home_mode(axisinti))
                    b1 = WritePrivateProfileString(AxisName1, "Home_mode", trim_string1, DesFile)
                Next
            End If
        Next

        Me.Cursor = YY
    End Sub


    ''' <summary>
    ''' bolInRWData is True for the whole save and stays True while the message box is open. It is
    ''' cleared only after the user dismisses the dialog.
    ''' </summary>
    Private Sub Save_Config_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Save_Config.Click
        bolInRWData = True
        Save_Config02()
        ' The message lists both files in WinDir and does not report whether any of the writes
        ' succeeded.
        MsgBox("Save to " & WinDir & "\8102.ini & 8102MC.ini")
        bolInRWData = False
    End Sub
End Class
