' Keeps per-axis settings for the 8154 cards in shared arrays, loads them from two INI files under
' WinDir, applies them to each card that CARDS_PCI_8154_Status marks present, and writes them back
' on request. On form load the arrays are sized first. Load_Config54 then reads 8154.ini, reads
' 8154MC.ini while issuing the B_8154_ setup calls, and DisplayData shows the result.
' Save_Config54 writes the same arrays to both files but sends nothing to a card, so saved values
' reach the hardware only on the next Load_Config54. One default form instance is reached through
' DefInstance, and IsLoaded tracks whether it is open.
Option Strict Off
Option Explicit On
Partial Friend Class Config54
    Inherits System.Windows.Forms.Form

    '8154

    '---------------------------------

    Public Shared Property DefInstance() As Config54
        Get
            ' A new form is built when none exists or the stored one has been disposed.
            ' m_InitializingDefInstance is True only while the constructor call runs.
            If m_vb6FormDefInstance Is Nothing OrElse m_vb6FormDefInstance.IsDisposed Then
                m_InitializingDefInstance = True
                m_vb6FormDefInstance = New Config54
                m_InitializingDefInstance = False
            End If
            ' Assigning to the property name sets the Get's result, which is the stored shared
            ' instance.
            DefInstance = m_vb6FormDefInstance
        End Get
        Set(ByVal Value As Config54)
            ' Replaces the shared instance without disposing the old one. Setting Nothing makes
            ' the next Get build a fresh form.
            m_vb6FormDefInstance = Value
        End Set
    End Property

    ''' <summary>
    ''' Backed by m_IsLoaded. The form's load and close handlers set it through DefInstance.
    ''' </summary>
    Public Property IsLoaded() As Boolean
        Get
            Return m_IsLoaded
        End Get
        Set(ByVal Value As Boolean)
            m_IsLoaded = Value
        End Set
    End Property

    Private Sub Command1_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs)
        DisplayData()
    End Sub

    ''' <summary>
    ''' Runs each time the form is opened. ReDim without Preserve discards contents, so every
    ''' opening resets the arrays to zero and rebuilds them from the INI files before anything is
    ''' displayed.
    ''' </summary>
    Private Sub Config54_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' The per-axis arrays are declared without bounds (Config54.vb:111); four axes per card.
        ReDim alm_logic(4 * MAX_CARDS_PCI_8154)
        ' ReDim's argument is an upper bound, so each array holds 4 * MAX_CARDS_PCI_8154 + 1
        ' elements. With a value of 2 that is indexes 0 to 8, and the loops use only 0 to 7.
        ReDim alm_mode(4 * MAX_CARDS_PCI_8154)
        ReDim inp_logic(4 * MAX_CARDS_PCI_8154)
        ReDim inp_enable(4 * MAX_CARDS_PCI_8154)
        ReDim SVON_logic(4 * MAX_CARDS_PCI_8154)
        ReDim LIMIT_Logic(4 * MAX_CARDS_PCI_8154)
        ReDim org_logic(4 * MAX_CARDS_PCI_8154)
        ReDim ez_logic(4 * MAX_CARDS_PCI_8154)
        ReDim ez_count(4 * MAX_CARDS_PCI_8154)
        ReDim Home_mode(4 * MAX_CARDS_PCI_8154)
        ReDim ERC_Out(4 * MAX_CARDS_PCI_8154)
        ReDim ltc_logic(4 * MAX_CARDS_PCI_8154)
        ReDim ltc_src(4 * MAX_CARDS_PCI_8154)
        ReDim pcs_logic(4 * MAX_CARDS_PCI_8154)
        ReDim erc_logic(4 * MAX_CARDS_PCI_8154)
        ReDim erc_mode(4 * MAX_CARDS_PCI_8154)
        ReDim ERC_Pulse_Width(4 * MAX_CARDS_PCI_8154)
        ReDim sd_logic(4 * MAX_CARDS_PCI_8154)
        ReDim sd_enable(4 * MAX_CARDS_PCI_8154)
        ReDim sd_mode(4 * MAX_CARDS_PCI_8154)
        ReDim sd_latch(4 * MAX_CARDS_PCI_8154)
        ReDim PLS_outmode(4 * MAX_CARDS_PCI_8154)
        ReDim Feedback_Src(4 * MAX_CARDS_PCI_8154)
        ReDim PLS_Iptmode(4 * MAX_CARDS_PCI_8154)
        ReDim PLS_logic(4 * MAX_CARDS_PCI_8154)
        ReDim move_ratio(4 * MAX_CARDS_PCI_8154)
        ReDim INT_enable(4 * MAX_CARDS_PCI_8154)
        ReDim int_factor(4 * MAX_CARDS_PCI_8154)
        ReDim Soft_Limit_enable(4 * MAX_CARDS_PCI_8154)
        ReDim Soft_Limit_mode(4 * MAX_CARDS_PCI_8154)
        ReDim Soft_Limit_value_P(4 * MAX_CARDS_PCI_8154)
        ReDim Soft_Limit_value_N(4 * MAX_CARDS_PCI_8154)
        ReDim gpio_logic(4 * MAX_CARDS_PCI_8154)
        ReDim Limit_mode(4 * MAX_CARDS_PCI_8154)
        ReDim PLUS_Limit(4 * MAX_CARDS_PCI_8154)
        ReDim NEG_Limit(4 * MAX_CARDS_PCI_8154)
        ReDim FA_Speed(4 * MAX_CARDS_PCI_8154)
        ReDim Speed_range(4 * MAX_CARDS_PCI_8154)
        ReDim PIN23(4 * MAX_CARDS_PCI_8154)
        ' This call must follow the ReDims, because Load_Config54 stores into these arrays by axis
        ' index and fails on arrays that were never allocated.
        Load_Config54()
        ' Display comes after loading, so the controls show the values just read and sent to the
        ' cards.
        DisplayData()

        ' This line is reached only if Load_Config54 returns normally. An exception from a
        ' conversion there leaves this handler before IsLoaded is set.
        DefInstance.IsLoaded = True
    End Sub

    Private Sub Close_Renamed_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Close_Renamed.Click
        ' Both flags are cleared before Close, so code that reads them sees the form as closed.
        ' Once the form is disposed, DefInstance builds a new one on its next access.
        bolConfig54a = False
        DefInstance.IsLoaded = False
        Me.Close()
    End Sub
    Private Sub Save_Config_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Save_Config.Click
        ' bolInRWData stays True for the whole save, including while the message box is open.
        bolInRWData = True
        Save_Config54()

        ' The message names both files Save_Config54 writes: 8154.ini for most keys and 8154MC.ini
        ' for the rest.
        MsgBox("Save to " & WinDir & "\8154.ini & 8154MC.ini")
        bolInRWData = False
    End Sub
    Public Sub Load_Config54()
        Dim OldCursor As System.Windows.Forms.Cursor
        Dim I As Integer, J As Integer
        OldCursor = Me.Cursor
        Me.Cursor = System.Windows.Forms.Cursors.WaitCursor
        Try
        ' The reads sit inside Try so the Finally can restore the cursor even if a CInt or CDbl
        ' conversion throws on text that is not a number.
        DesFile = WinDir & "\8154.ini"
        Dim retVal As Long
        Dim Section As String
        ' strResult is rebuilt as a null-filled buffer before every call, so each read starts from
        ' the same empty buffer.
        Dim strResult As String = New String(Chr(0), 255)
        ' When a key is missing, the API returns the supplied default "0". Every numeric read
        ' below uses the same default.
        retVal = GetPrivateProfileString("System", "MOTIONCREATOR_Ver", "0", strResult, 256, DesFile)
        strResult = New String(Chr(0), 255)
        retVal = GetPrivateProfileString("System", "DRVIER_Ver", "0", strResult, 256, DesFile)
        strResult = New String(Chr(0), 255)
        retVal = GetPrivateProfileString("System", "DLL_Ver", "0", strResult, 256, DesFile)
        ' Only cards flagged in CARDS_PCI_8154_Status are read. Axes of absent cards keep the zero
        ' values left by ReDim.
        For I = 0 To MAX_CARDS_PCI_8154 - 1
            If CARDS_PCI_8154_Status(I) Then
                Section = "Card" & I
                strResult = New String(Chr(0), 255)
                retVal = GetPrivateProfileString(Section, "FIRMWARE_Ver", "0", strResult, 256, DesFile)
                ' Axes are numbered across cards, four per card. For example, card 1 covers J = 4
                ' to 7 and reads sections Axis4 to Axis7.
                For J = 4 * I To 4 * I + 3
                    Section = "Axis" & J

                    strResult = New String(Chr(0), 255)
                    retVal = GetPrivateProfileString(Section, "ALM_logic", "0", strResult, 256, DesFile)
                    ' CInt rounds fractional text to a whole number and throws
                    ' InvalidCastException on text that is not a number. Such an exception leaves
                    ' Load_Config54 after the Finally restores the cursor.
                    alm_logic(J) = CInt(strResult)

                    strResult = New String(Chr(0), 255)
                    retVal = GetPrivateProfileString(Section, "ALM_Mode", "0", strResult, 256, DesFile)
                    alm_mode(J) = CInt(strResult)

                    strResult = New String(Chr(0), 255)
                    retVal = GetPrivateProfileString(Section, "INP_Enable", "0", strResult, 256, DesFile)
                    inp_enable(J) = CInt(strResult)

                    strResult = New String(Chr(0), 255)
                    retVal = GetPrivateProfileString(Section, "INP_Logic", "0", strResult, 256, DesFile)
                    inp_logic(J) = CInt(strResult)

                    strResult = New String(Chr(0), 255)
                    retVal = GetPrivateProfileString(Section, "LIMIT_Logic", "0", strResult, 256, DesFile)
                    LIMIT_Logic(J) = CInt(strResult)

                    strResult = New String(Chr(0), 255)
                    retVal = GetPrivateProfileString(Section, "PCS_Logic", "0", strResult, 256, DesFile)
                    pcs_logic(J) = CInt(strResult)

                    strResult = New String(Chr(0), 255)
                    retVal = GetPrivateProfileString(Section, "LTC_Logic", "0", strResult, 256, DesFile)
                    ltc_logic(J) = CInt(strResult)

                    strResult = New String(Chr(0), 255)
                    retVal = GetPrivateProfileString(Section, "ERC_Logic", "0", strResult, 256, DesFile)
                    erc_logic(J) = CInt(strResult)

                    strResult = New String(Chr(0), 255)
                    retVal = GetPrivateProfileString(Section, "ERC_Pulse_Width", "0", strResult, 256, DesFile)
                    ERC_Pulse_Width(J) = CInt(strResult)

                    strResult = New String(Chr(0), 255)
                    retVal = GetPrivateProfileString(Section, "ERC_Mode", "0", strResult, 256, DesFile)
                    erc_mode(J) = CInt(strResult)

                    strResult = New String(Chr(0), 255)
                    retVal = GetPrivateProfileString(Section, "PLS_Iptmode", "0", strResult, 256, DesFile)
                    PLS_Iptmode(J) = CInt(strResult)

                    strResult = New String(Chr(0), 255)
                    retVal = GetPrivateProfileString(Section, "PLS_logic", "0", strResult, 256, DesFile)
                    PLS_logic(J) = CInt(strResult)

                    strResult = New String(Chr(0), 255)
                    retVal = GetPrivateProfileString(Section, "PLS_outmode", "0", strResult, 256, DesFile)
                    PLS_outmode(J) = CInt(strResult)

                    strResult = New String(Chr(0), 255)
                    retVal = GetPrivateProfileString(Section, "Move_Ratio", "0", strResult, 256, DesFile)
                    ' Move_Ratio, the two limits and FA_Speed are read as Double with CDbl. CDbl
                    ' parses by the current culture, the same culture the implicit conversion in
                    ' Save_Config54 formats with.
                    move_ratio(J) = CDbl(strResult)

                    strResult = New String(Chr(0), 255)
                    retVal = GetPrivateProfileString(Section, "LTC_Src", "0", strResult, 256, DesFile)
                    ltc_src(J) = CInt(strResult)

                    strResult = New String(Chr(0), 255)
                    retVal = GetPrivateProfileString(Section, "Feedback_Src", "0", strResult, 256, DesFile)
                    Feedback_Src(J) = CInt(strResult)

                    strResult = New String(Chr(0), 255)
                    retVal = GetPrivateProfileString(Section, "Home_mode", "0", strResult, 256, DesFile)
                    Home_mode(J) = CInt(strResult)

                    strResult = New String(Chr(0), 255)
                    retVal = GetPrivateProfileString(Section, "ORG_Logic", "0", strResult, 256, DesFile)
                    org_logic(J) = CInt(strResult)

                    strResult = New String(Chr(0), 255)
                    retVal = GetPrivateProfileString(Section, "EZ_Logic", "0", strResult, 256, DesFile)
                    ez_logic(J) = CInt(strResult)

                    strResult = New String(Chr(0), 255)
                    retVal = GetPrivateProfileString(Section, "EZ_Count", "0", strResult, 256, DesFile)
                    ez_count(J) = CInt(strResult)

                    strResult = New String(Chr(0), 255)
                    retVal = GetPrivateProfileString(Section, "ERC_Out", "0", strResult, 256, DesFile)
                    ERC_Out(J) = CInt(strResult)

                    strResult = New String(Chr(0), 255)
                    retVal = GetPrivateProfileString(Section, "PLUS_Limit", "0", strResult, 256, DesFile)
                    PLUS_Limit(J) = CDbl(strResult)

                    strResult = New String(Chr(0), 255)
                    retVal = GetPrivateProfileString(Section, "NEG_Limit", "0", strResult, 256, DesFile)
                    NEG_Limit(J) = CDbl(strResult)

                    strResult = New String(Chr(0), 255)
                    retVal = GetPrivateProfileString(Section, "FA_Speed", "0", strResult, 256, DesFile)
                    FA_Speed(J) = CDbl(strResult)

                    strResult = New String(Chr(0), 255)
                    retVal = GetPrivateProfileString(Section, "SD_Mode", "0", strResult, 256, DesFile)
                    sd_mode(J) = CInt(strResult)

                    strResult = New String(Chr(0), 255)
                    retVal = GetPrivateProfileString(Section, "SD_Logic", "0", strResult, 256, DesFile)
                    sd_logic(J) = CInt(strResult)

                    strResult = New String(Chr(0), 255)
                    retVal = GetPrivateProfileString(Section, "SD_Latch", "0", strResult, 256, DesFile)
                    sd_latch(J) = CInt(strResult)

                    strResult = New String(Chr(0), 255)
                    retVal = GetPrivateProfileString(Section, "SVON_logic", "0", strResult, 256, DesFile)
                    SVON_logic(J) = CInt(strResult)

                    strResult = New String(Chr(0), 255)
                    retVal = GetPrivateProfileString(Section, "gpio_logic", "0", strResult, 256, DesFile)
                    gpio_logic(J) = CInt(strResult)

                    strResult = New String(Chr(0), 255)
                    retVal = GetPrivateProfileString(Section, "PIN23", "0", strResult, 256, DesFile)
                    PIN23(J) = CInt(strResult)

                    strResult = New String(Chr(0), 255)
                    retVal = GetPrivateProfileString(Section, "Limit_mode", "0", strResult, 256, DesFile)
                    Limit_mode(J) = CInt(strResult)

                    ' A ratio of 0, which is what a missing key yields, becomes 1 before it is
                    ' passed to B_8154_set_move_ratio.
                    If move_ratio(J) = 0 Then move_ratio(J) = 1
                    ' Speed_range has no key in 8154.ini. Here it still holds the zero from ReDim,
                    ' so this sets 100000, and the 8154MC.ini loop below replaces it.
                    If Speed_range(J) = 0 Then Speed_range(J) = 100000
                Next J
            End If
        Next I
        ' The second file is read only after every present card's 8154.ini values are in the
        ' arrays. This loop also sends the settings to the hardware, so values from both files are
        ' in place when they are applied.
        DesFile = WinDir & "\8154MC.ini"
        For I = 0 To MAX_CARDS_PCI_8154 - 1
            If CARDS_PCI_8154_Status(I) Then
                Section = "Card" & I
                ' The same axis range as the first loop, so each axis reads the same section name
                ' in both files.
                For J = 4 * I To 4 * I + 3
                    Section = "Axis" & J

                    strResult = New String(Chr(0), 255)
                    retVal = GetPrivateProfileString(Section, "int_factor", "0", strResult, 256, DesFile)
                    ' int_factor is applied last for each axis, through
                    ' B_8154_set_motion_int_factor.
                    int_factor(J) = CInt(strResult)

                    'soft limit
                    strResult = New String(Chr(0), 255)
                    retVal = GetPrivateProfileString(Section, "Soft_Limit_enable", "0", strResult, 256, DesFile)
                    Soft_Limit_enable(J) = CInt(strResult)

                    strResult = New String(Chr(0), 255)
                    retVal = GetPrivateProfileString(Section, "Soft_Limit_mode", "0", strResult, 256, DesFile)
                    Soft_Limit_mode(J) = CInt(strResult)

                    'sd_enable
                    strResult = New String(Chr(0), 255)
                    retVal = GetPrivateProfileString(Section, "sd_enable", "0", strResult, 256, DesFile)
                    sd_enable(J) = CInt(strResult)


                    'Speed range
                    strResult = New String(Chr(0), 255)
                    retVal = GetPrivateProfileString(Section, "Speed_range", "0", strResult, 256, DesFile)
                    Speed_range(J) = CDbl(strResult)
                    ' Example: with no Speed_range key, the read returns "0", CDbl gives 0, and
                    ' the axis gets 100000.
                    If Speed_range(J) = 0 Then Speed_range(J) = 100000

                    strResult = New String(Chr(0), 255)
                    retVal = GetPrivateProfileString(Section, "Home_mode", CStr(Home_mode(J)), strResult, 256, DesFile)
                    ' Home_mode is in both files. This read replaces the one from 8154.ini, so
                    ' 8154MC.ini, where it has the key, decides the value applied to the card.
                    Home_mode(J) = CInt(strResult)

                    ' Each axis is configured right after its 8154MC.ini keys are read. Every call
                    ' takes the global axis number J, not the card number.
                    B_8154_set_limit_logic(J, LIMIT_Logic(J))

                    B_8154_set_pcs_logic(J, pcs_logic(J))

                    B_8154_set_ltc_logic(J, ltc_logic(J))

                    B_8154_set_inp(J, inp_enable(J), inp_logic(J))
                    B_8154_set_erc(J, erc_logic(J), ERC_Pulse_Width(J), erc_mode(J))

                    B_8154_set_alm(J, alm_logic(J), alm_mode(J))
                    B_8154_set_pls_iptmode(J, PLS_Iptmode(J), PLS_logic(J))
                    B_8154_set_pls_outmode(J, PLS_outmode(J))
                    B_8154_set_move_ratio(J, move_ratio(J))

                    B_8154_set_latch_source(J, ltc_src(J))
                    B_8154_set_feedback_src(J, Feedback_Src(J))

                    ' Home configuration uses Home_mode after the 8154MC.ini read above has
                    ' replaced it.
                    B_8154_set_home_config(J, Home_mode(J), org_logic(J), ez_logic(J), ez_count(J), ERC_Out(J))
                    ' This only passes the limit values. Whether soft limits are enabled is
                    ' decided further down.
                    B_8154_set_soft_limit(J, PLUS_Limit(J), NEG_Limit(J))
                    B_8154_set_fa_speed(J, FA_Speed(J))

                    B_8154_set_sd(J, sd_logic(J), sd_latch(J), sd_mode(J))

                    B_8154_set_gpio_input_function(I, J, PIN23(J), gpio_logic(J))
                    B_8154_set_limit_mode(J, Limit_mode(J))

                    ' Soft limits are enabled only when the stored flag is exactly 1. Any other
                    ' value sends no call here, so the card's soft-limit enable state is left as
                    ' it was.
                    If (Soft_Limit_enable(J) = 1) Then
                        B_8154_enable_soft_limit(J, Soft_Limit_mode(J))
                    End If

                    ' sd_enable is passed exactly as stored, so both 0 and 1 reach the card.
                    B_8154_enable_sd(J, sd_enable(J))

                    B_8154_set_motion_int_factor(J, int_factor(J))
                Next J

                ' Interrupt enable is kept in the card's first axis slot, I * 4 (8 for card 2). It
                ' is set to 1 for every present card, after all four axes have their interrupt
                ' factors.
                INT_enable(I * 4) = 1
                B_8154_int_control(I, INT_enable(I * 4))

            End If
        Next I
        Finally
        ' Restores the cursor saved on entry, whether the loads finished or threw.
        Me.Cursor = OldCursor
        End Try
    End Sub


    Public Sub Save_Config54()
        Dim OldCursor As System.Windows.Forms.Cursor
        Dim I As Integer, J As Integer
        Dim strValue As String
        OldCursor = Me.Cursor
        Me.Cursor = System.Windows.Forms.Cursors.WaitCursor
        ' WritePrivateProfileString creates missing sections and keys as it writes. Nothing is
        ' sent to the cards here.
        DesFile = WinDir & "\8154.ini"
        Dim retVal As Long
        Dim Section As String

        Dim firmware_ver, drv_ver, dll_ver As Integer

        ' The System section's versions are queried from the card numbered intChoiceCardNo. Each
        ' present card's section gets the dll_ver text queried from that card.
        B_8154_get_version(intChoiceCardNo, dll_ver, firmware_ver, drv_ver)
        ' MOTIONCREATOR_Ver is written as the text it already holds, with no query to the card.
        retVal = WritePrivateProfileString("System", "MOTIONCREATOR_Ver", MOTIONCREATOR_Ver, DesFile)
        ' Option Strict Off allows a number to be assigned to strValue. The implicit conversion
        ' turns it into text, for example 3 becomes "3".
        strValue = firmware_ver
        retVal = WritePrivateProfileString("System", "DRVIER_Ver", strValue, DesFile)
        strValue = drv_ver
        retVal = WritePrivateProfileString("System", "DLL_Ver", strValue, DesFile)
        ' Same present-card loop as Load_Config54, so the written sections match the ones that
        ' method reads.
        For I = 0 To MAX_CARDS_PCI_8154 - 1
            If CARDS_PCI_8154_Status(I) Then
                Section = "Card" & I
                B_8154_get_version(I, dll_ver, firmware_ver, drv_ver)
                strValue = dll_ver
                retVal = WritePrivateProfileString(Section, "FIRMWARE_Ver", strValue, DesFile)
                For J = 4 * I To 4 * I + 3
                    Section = "Axis" & J

                    ' Key names and their split across the two files mirror Load_Config54, so a
                    ' save followed by a load gives the same values. INT_enable is not written,
                    ' and Load_Config54 sets it to 1 anyway.
                    strValue = alm_logic(J)
                    retVal = WritePrivateProfileString(Section, "ALM_logic", strValue, DesFile)
                    strValue = alm_mode(J)
                    retVal = WritePrivateProfileString(Section, "ALM_Mode", strValue, DesFile)
                    strValue = inp_enable(J)
                    retVal = WritePrivateProfileString(Section, "INP_Enable", strValue, DesFile)
                    strValue = inp_logic(J)
                    retVal = WritePrivateProfileString(Section, "INP_Logic", strValue, DesFile)
                    strValue = LIMIT_Logic(J)
                    retVal = WritePrivateProfileString(Section, "LIMIT_Logic", strValue, DesFile)
                    strValue = pcs_logic(J)
                    retVal = WritePrivateProfileString(Section, "PCS_Logic", strValue, DesFile)
                    strValue = ltc_logic(J)
                    retVal = WritePrivateProfileString(Section, "LTC_Logic", strValue, DesFile)
                    strValue = erc_logic(J)
                    retVal = WritePrivateProfileString(Section, "ERC_Logic", strValue, DesFile)
                    strValue = ERC_Pulse_Width(J)
                    retVal = WritePrivateProfileString(Section, "ERC_Pulse_Width", strValue, DesFile)
                    strValue = erc_mode(J)
                    retVal = WritePrivateProfileString(Section, "ERC_Mode", strValue, DesFile)
                    strValue = PLS_Iptmode(J)
                    retVal = WritePrivateProfileString(Section, "PLS_Iptmode", strValue, DesFile)
                    strValue = PLS_logic(J)
                    retVal = WritePrivateProfileString(Section, "PLS_logic", strValue, DesFile)
                    strValue = PLS_outmode(J)
                    retVal = WritePrivateProfileString(Section, "PLS_outmode", strValue, DesFile)
                    ' Doubles are formatted in the current culture, which CDbl in Load_Config54
                    ' parses back.
                    strValue = move_ratio(J)
                    retVal = WritePrivateProfileString(Section, "Move_Ratio", strValue, DesFile)
                    strValue = ltc_src(J)
                    retVal = WritePrivateProfileString(Section, "LTC_Src", strValue, DesFile)
                    strValue = Feedback_Src(J)
                    retVal = WritePrivateProfileString(Section, "Feedback_Src", strValue, DesFile)

                    ' Home_mode is written here and again to 8154MC.ini below. After a save both
                    ' files agree, so the 8154MC.ini read in Load_Config54 gives the same value.
                    strValue = Home_mode(J)
                    retVal = WritePrivateProfileString(Section, "Home_mode", strValue, DesFile)
                    strValue = org_logic(J)
                    retVal = WritePrivateProfileString(Section, "ORG_Logic", strValue, DesFile)
                    strValue = ez_logic(J)
                    retVal = WritePrivateProfileString(Section, "EZ_Logic", strValue, DesFile)
                    strValue = ez_count(J)
                    retVal = WritePrivateProfileString(Section, "EZ_Count", strValue, DesFile)
                    strValue = ERC_Out(J)
                    retVal = WritePrivateProfileString(Section, "ERC_Out", strValue, DesFile)

                    strValue = PLUS_Limit(J)
                    retVal = WritePrivateProfileString(Section, "PLUS_Limit", strValue, DesFile)
                    strValue = NEG_Limit(J)
                    retVal = WritePrivateProfileString(Section, "NEG_Limit", strValue, DesFile)
                    strValue = FA_Speed(J)
                    retVal = WritePrivateProfileString(Section, "FA_Speed", strValue, DesFile)

                    strValue = sd_mode(J)
                    retVal = WritePrivateProfileString(Section, "SD_Mode", strValue, DesFile)
                    strValue = sd_logic(J)
                    retVal = WritePrivateProfileString(Section, "SD_Logic", strValue, DesFile)
                    strValue = sd_latch(J)
                    retVal = WritePrivateProfileString(Section, "SD_Latch", strValue, DesFile)
                    strValue = SVON_logic(J)
                    retVal = WritePrivateProfileString(Section, "SVON_logic", strValue, DesFile)
                    strValue = gpio_logic(J)
                    retVal = WritePrivateProfileString(Section, "gpio_logic", strValue, DesFile)
                    strValue = PIN23(J)
                    retVal = WritePrivateProfileString(Section, "PIN23", strValue, DesFile)
                    strValue = Limit_mode(J)
                    retVal = WritePrivateProfileString(Section, "Limit_mode", strValue, DesFile)

                Next J
            End If
        Next I
        ' The second file holds int_factor, the two soft-limit flags, sd_enable, Speed_range and a
        ' copy of Home_mode.
        DesFile = WinDir & "\8154MC.ini"

        For I = 0 To MAX_CARDS_PCI_8154 - 1
            If CARDS_PCI_8154_Status(I) Then
                Section = "Card" & I
                For J = 4 * I To 4 * I + 3
                    Section = "Axis" & J

                    strValue = int_factor(J)
                    retVal = WritePrivateProfileString(Section, "int_factor", strValue, DesFile)

                    strValue = Soft_Limit_enable(J)
                    retVal = WritePrivateProfileString(Section, "Soft_Limit_enable", strValue, DesFile)

                    strValue = Soft_Limit_mode(J)
                    retVal = WritePrivateProfileString(Section, "Soft_Limit_mode", strValue, DesFile)

                    'sd_enable
                    strValue = sd_enable(J)
                    retVal = WritePrivateProfileString(Section, "sd_enable", strValue, DesFile)


                    'Speed range
                    strValue = Speed_range(J)
                    ' Speed_range is saved only to this file. A 100000 set by the load default is
                    ' written out as an explicit value.
                    retVal = WritePrivateProfileString(Section, "Speed_range", strValue, DesFile)

                    strValue = Home_mode(J)
                    retVal = WritePrivateProfileString(Section, "Home_mode", strValue, DesFile)


                Next J
            End If
        Next I

        Me.Cursor = OldCursor
    End Sub
End Class
