' Reads per-axis motion settings for the active PCI-8174 cards from two INI files in the Windows
' directory, sends them to the card through the B_8174_* calls, and writes them back on request.
' On form load, Load_Config74 fills shared arrays indexed by global axis number, with four axes
' per card. It reads 8174.ini for all cards first, then reads 8174MC.ini, configuring each axis as
' it goes; only after that is DisplayData called. Save_Config74 writes the same arrays back,
' putting each key in the file and section the loader reads it from, so a saved value returns from
' where it was written. A lazily created shared instance and an IsLoaded flag give other code
' access to the one open form.
Option Strict Off
Option Explicit On
Partial Friend Class Config74
    Inherits System.Windows.Forms.Form
#Region "Upgrade Support "
    ''' <summary>
    ''' Returns the shared form, building a new one when none exists or the previous one was
    ''' disposed (for example after Close), so a caller never receives a disposed form.
    ''' m_InitializingDefInstance is True only while the constructor runs.
    ''' </summary>
    Public Shared Property DefInstance() As Config74
        Get
            If m_vb6FormDefInstance Is Nothing OrElse m_vb6FormDefInstance.IsDisposed Then
                m_InitializingDefInstance = True
                m_vb6FormDefInstance = New Config74()
                m_InitializingDefInstance = False
            End If
            DefInstance = m_vb6FormDefInstance
        End Get
        Set(ByVal Value As Config74)
            ' Replaces the stored form without disposing the old one; assigning Nothing makes the
            ' next Get build a fresh form.
            m_vb6FormDefInstance = Value
        End Set
    End Property
#End Region



#Region "Upgrade Support "
    ''' <summary>
    ''' Within this class it is set True only at the end of Config74_Load and False only when Close
    ''' is clicked.
    ''' </summary>
    Public Property IsLoaded() As Boolean
        Get
            Return m_IsLoaded
        End Get
        Set(ByVal Value As Boolean)
            m_IsLoaded = Value
        End Set
    End Property
#End Region
    ''' <summary>
    ''' Refreshes the display from the shared arrays as they stand, without rereading either INI
    ''' file or touching the card.
    ''' </summary>
    Private Sub Command1_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs)
        DisplayData()
    End Sub
    Private Sub Config74_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Configuration must be read and sent to the card before DisplayData so the controls show
        ' the values just loaded. An exception from Load_Config74 reaches this handler uncaught,
        ' so DisplayData and the IsLoaded assignment are skipped.
        Load_Config74()
        DisplayData()
        DefInstance.IsLoaded = True
    End Sub

    Private Sub Close_Renamed_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Close_Renamed.Click
        ' Clears the shared bolConfig74a flag and IsLoaded before closing, so code that checks
        ' either sees the form as gone.
        bolConfig74a = False
        DefInstance.IsLoaded = False
        Me.Close()
    End Sub
    Private Sub Save_Config_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Save_Config.Click
        ' bolInRWData stays True for the whole save, including while the modal confirmation box is
        ' open, and is cleared only after the user dismisses it.
        bolInRWData = True
        Call Save_Config74()
        ' The message names both files because Save_Config74 writes to each of them.
        MsgBox("Save to " & WinDir & "\8174.ini & 8174MC.ini")
        bolInRWData = False
    End Sub

    ''' <summary>
    ''' Reads 8174.ini for every active card's axes into the shared arrays, then reads 8174MC.ini
    ''' and, axis by axis, sends the combined settings to the card. Axes of cards whose
    ''' CARDS_PCI_8174_Status entry is False are neither read nor configured, so their array entries
    ''' keep whatever values they already held.
    ''' </summary>
    Sub Load_Config74()
        Dim section As String
        Dim strTemp As String
        Dim strCase, strKey As String
        Dim r As Object
        Dim i, j, ktemp As Integer
        Dim iX, iY, iZ, ibd As Integer
        Dim MyCursor As System.Windows.Forms.Cursor

        ' Restored at the end, also when a conversion below throws and the rest is skipped.
        MyCursor = Me.Cursor
        Me.Cursor = System.Windows.Forms.Cursors.WaitCursor
        Try

        ' OPEN CONFIG FILE
        DesFile = WinDir + "\8174.ini"

        ' Each read gets a fresh buffer of null characters that the API fills in place. The key's
        ' text, or the default "0" when the key or section is missing, is what CInt or CDbl then
        ' converts, so an absent key yields 0.
        section = New String(Chr(0), 255)
        strCase = "System"
        strKey = "MOTIONCREATOR_Ver"
        strTemp = "0"
        r = GetPrivateProfileString(strCase, strKey, strTemp, section, 256, DesFile)

        section = New String(Chr(0), 255)
        strCase = "System"
        strKey = "DRVIER_Ver"
        strTemp = "0"
        r = GetPrivateProfileString(strCase, strKey, strTemp, section, 256, DesFile)

        section = New String(Chr(0), 255)
        strCase = "System"
        strKey = "DLL_Ver"
        strTemp = "0"
        r = GetPrivateProfileString(strCase, strKey, strTemp, section, 256, DesFile)

        ' Cards are numbered 0 to MAX_CARDS_PCI_8174 - 1, and only those flagged in
        ' CARDS_PCI_8174_Status are read.
        For ktemp = 0 To MAX_CARDS_PCI_8174 - 1
            If (CARDS_PCI_8174_Status(ktemp)) Then
                ' The Card section holds only the firmware version; every other setting lives in a
                ' per-axis section.
                strCase = "Card" & CStr(ktemp)
                section = New String(Chr(0), 255)
                strKey = "FIRMWARE_Ver"
                strTemp = "0"
                r = GetPrivateProfileString(strCase, strKey, strTemp, section, 256, DesFile)
                ' Each card owns four consecutive global axis numbers, so card 2 uses sections
                ' Axis8 to Axis11 and array slots 8 to 11. The arrays are shared by all cards and
                ' indexed by these global numbers.
                For i = 4 * ktemp To 4 * ktemp + 3
                    strCase = "Axis" & CStr(i)

                    section = New String(Chr(0), 255)
                    strKey = "ALM_logic"
                    strTemp = "0"
                    r = GetPrivateProfileString(strCase, strKey, strTemp, section, 256, DesFile)
                    ' A non-numeric value makes CInt throw. No Catch exists here or in
                    ' Config74_Load, so the exception propagates out of the load.
                    alm_logic(i) = CInt(section)


                    section = New String(Chr(0), 255)
                    strKey = "ALM_Mode"
                    strTemp = "0"
                    r = GetPrivateProfileString(strCase, strKey, strTemp, section, 256, DesFile)
                    alm_mode(i) = CInt(section)


                    section = New String(Chr(0), 255)
                    strKey = "INP_Enable"
                    strTemp = "0"
                    r = GetPrivateProfileString(strCase, strKey, strTemp, section, 256, DesFile)
                    inp_enable(i) = CInt(section)


                    section = New String(Chr(0), 255)
                    strKey = "INP_Logic"
                    strTemp = "0"
                    r = GetPrivateProfileString(strCase, strKey, strTemp, section, 256, DesFile)
                    inp_logic(i) = CInt(section)

                    section = New String(Chr(0), 255)
                    strKey = "LIMIT_Logic"
                    strTemp = "0"
                    r = GetPrivateProfileString(strCase, strKey, strTemp, section, 256, DesFile)
                    LIMIT_Logic(i) = CInt(section)


                    section = New String(Chr(0), 255)
                    strKey = "PCS_Logic"
                    strTemp = "0"
                    r = GetPrivateProfileString(strCase, strKey, strTemp, section, 256, DesFile)
                    pcs_logic(i) = CInt(section)


                    section = New String(Chr(0), 255)
                    strKey = "LTC_Logic"
                    strTemp = "0"
                    r = GetPrivateProfileString(strCase, strKey, strTemp, section, 256, DesFile)
                    ltc_logic(i) = CInt(section)

                    section = New String(Chr(0), 255)
                    strKey = "ERC_Logic"
                    strTemp = "0"
                    r = GetPrivateProfileString(strCase, strKey, strTemp, section, 256, DesFile)
                    erc_logic(i) = CInt(section)

                    section = New String(Chr(0), 255)
                    strKey = "ERC_Pulse_Width"
                    strTemp = "0"
                    r = GetPrivateProfileString(strCase, strKey, strTemp, section, 256, DesFile)
                    ERC_Pulse_Width(i) = CInt(section)


                    section = New String(Chr(0), 255)
                    strKey = "ERC_Mode"
                    strTemp = "0"
                    r = GetPrivateProfileString(strCase, strKey, strTemp, section, 256, DesFile)
                    erc_mode(i) = CInt(section)


                    section = New String(Chr(0), 255)
                    strKey = "PLS_Iptmode"
                    strTemp = "0"
                    r = GetPrivateProfileString(strCase, strKey, strTemp, section, 256, DesFile)
                    PLS_Iptmode(i) = CInt(section)


                    section = New String(Chr(0), 255)
                    strKey = "PLS_logic"
                    strTemp = "0"
                    r = GetPrivateProfileString(strCase, strKey, strTemp, section, 256, DesFile)
                    PLS_logic(i) = CInt(section)

                    section = New String(Chr(0), 255)
                    strKey = "PLS_outmode"
                    strTemp = "0"
                    r = GetPrivateProfileString(strCase, strKey, strTemp, section, 256, DesFile)
                    PLS_outmode(i) = CInt(section)

                    section = New String(Chr(0), 255)
                    strKey = "Move_Ratio"
                    strTemp = "0"
                    r = GetPrivateProfileString(strCase, strKey, strTemp, section, 256, DesFile)
                    ' Move_Ratio is parsed with CDbl, so fractional ratios are kept. CDbl and the
                    ' CStr used when saving both follow the current culture's decimal separator.
                    move_ratio(i) = CDbl(section)


                    section = New String(Chr(0), 255)
                    strKey = "LTC_Src"
                    strTemp = "0"
                    r = GetPrivateProfileString(strCase, strKey, strTemp, section, 256, DesFile)
                    ltc_src(i) = CInt(section)

                    section = New String(Chr(0), 255)
                    strKey = "Feedback_Src"
                    strTemp = "0"
                    r = GetPrivateProfileString(strCase, strKey, strTemp, section, 256, DesFile)
                    Feedback_Src(i) = CInt(section)


                    section = New String(Chr(0), 255)
                    strKey = "Home_mode"
                    strTemp = "0"
                    r = GetPrivateProfileString(strCase, strKey, strTemp, section, 256, DesFile)
                    ' This value is replaced by the Home_mode read from 8174MC.ini, where that
                    ' file has one, before it reaches the card.
                    Home_mode(i) = CInt(section)


                    section = New String(Chr(0), 255)
                    strKey = "ORG_Logic"
                    strTemp = "0"
                    r = GetPrivateProfileString(strCase, strKey, strTemp, section, 256, DesFile)
                    org_logic(i) = CInt(section)

                    section = New String(Chr(0), 255)
                    strKey = "EZ_Logic"
                    strTemp = "0"
                    r = GetPrivateProfileString(strCase, strKey, strTemp, section, 256, DesFile)
                    ez_logic(i) = CInt(section)

                    section = New String(Chr(0), 255)
                    strKey = "EZ_Count"
                    strTemp = "0"
                    r = GetPrivateProfileString(strCase, strKey, strTemp, section, 256, DesFile)
                    ez_count(i) = CInt(section)

                    section = New String(Chr(0), 255)
                    strKey = "ERC_Out"
                    strTemp = "0"
                    r = GetPrivateProfileString(strCase, strKey, strTemp, section, 256, DesFile)
                    ERC_Out(i) = CInt(section)


                    section = New String(Chr(0), 255)
                    strKey = "PLUS_Limit"
                    strTemp = "0"
                    r = GetPrivateProfileString(strCase, strKey, strTemp, section, 256, DesFile)
                    ' The soft limit positions and FA speed are Doubles. They reach the card in
                    ' the second pass through B_8174_set_soft_limit and B_8174_set_fa_speed.
                    PLUS_Limit(i) = CDbl(section)


                    section = New String(Chr(0), 255)
                    strKey = "NEG_Limit"
                    strTemp = "0"
                    r = GetPrivateProfileString(strCase, strKey, strTemp, section, 256, DesFile)
                    NEG_Limit(i) = CDbl(section)

                    section = New String(Chr(0), 255)
                    strKey = "FA_Speed"
                    strTemp = "0"
                    r = GetPrivateProfileString(strCase, strKey, strTemp, section, 256, DesFile)
                    FA_Speed(i) = CDbl(section)


                    section = New String(Chr(0), 255)
                    strKey = "SD_Mode"
                    strTemp = "0"
                    r = GetPrivateProfileString(strCase, strKey, strTemp, section, 256, DesFile)
                    sd_mode(i) = CInt(section)


                    section = New String(Chr(0), 255)
                    strKey = "SD_Logic"
                    strTemp = "0"
                    r = GetPrivateProfileString(strCase, strKey, strTemp, section, 256, DesFile)
                    sd_logic(i) = CInt(section)


                    section = New String(Chr(0), 255)
                    strKey = "SD_Latch"
                    strTemp = "0"
                    r = GetPrivateProfileString(strCase, strKey, strTemp, section, 256, DesFile)
                    sd_latch(i) = CInt(section)

                    section = New String(Chr(0), 255)
                    strKey = "SVON_logic"
                    strTemp = "0"
                    r = GetPrivateProfileString(strCase, strKey, strTemp, section, 256, DesFile)
                    SVON_logic(i) = CInt(section)

                    section = New String(Chr(0), 255)
                    strKey = "gpio_logic"
                    strTemp = "0"
                    r = GetPrivateProfileString(strCase, strKey, strTemp, section, 256, DesFile)
                    gpio_logic(i) = CInt(section)

                    section = New String(Chr(0), 255)
                    strKey = "PIN23"
                    strTemp = "0"
                    r = GetPrivateProfileString(strCase, strKey, strTemp, section, 256, DesFile)
                    PIN23(i) = CInt(section)

                    section = New String(Chr(0), 255)
                    strKey = "Limit_mode"
                    strTemp = "0"
                    r = GetPrivateProfileString(strCase, strKey, strTemp, section, 256, DesFile)
                    Limit_mode(i) = CInt(section)

                    ' A stored ratio of 0, which includes a missing key, becomes 1 before
                    ' B_8174_set_move_ratio sends it.
                    If (move_ratio(i) = 0) Then
                        move_ratio(i) = 1
                    End If
                    ' Speed_range has no key in 8174.ini, so this check applies to whatever the
                    ' array already holds. The value is read again from 8174MC.ini below.
                    If (Speed_range(i) = 0) Then
                        Speed_range(i) = 100000
                    End If

                Next
            End If
        Next ' Card loop    

        ' This file is read only after every active card's 8174.ini values are in the arrays. This
        ' pass also configures the hardware, so each axis is set up with values from both files.
        DesFile = WinDir + "\8174MC.ini"
        For ktemp = 0 To MAX_CARDS_PCI_8174 - 1
            If (CARDS_PCI_8174_Status(ktemp)) Then
                strCase = "Card" & CStr(ktemp)

                ' Uses the same axis numbering as the first pass, so the Axis sections in
                ' 8174MC.ini match those in 8174.ini.
                For i = 4 * ktemp To 4 * ktemp + 3
                    strCase = "Axis" & CStr(i)


                    ' int_factor, Soft_Limit_enable, Soft_Limit_mode and sd_enable come only from
                    ' this file, and each defaults to 0 when absent.
                    section = New String(Chr(0), 255)
                    strKey = "int_factor"
                    strTemp = "0"
                    r = GetPrivateProfileString(strCase, strKey, strTemp, section, 256, DesFile)
                    int_factor(i) = CInt(section)

                    section = New String(Chr(0), 255)
                    strKey = "Soft_Limit_enable"
                    strTemp = "0"
                    r = GetPrivateProfileString(strCase, strKey, strTemp, section, 256, DesFile)
                    Soft_Limit_enable(i) = CInt(section)

                    section = New String(Chr(0), 255)
                    strKey = "Soft_Limit_mode"
                    strTemp = "0"
                    r = GetPrivateProfileString(strCase, strKey, strTemp, section, 256, DesFile)
                    Soft_Limit_mode(i) = CInt(section)

                    section = New String(Chr(0), 255)
                    strKey = "sd_enable"
                    strTemp = "0"
                    r = GetPrivateProfileString(strCase, strKey, strTemp, section, 256, DesFile)
                    sd_enable(i) = CInt(section)

                    section = New String(Chr(0), 255)
                    strKey = "Speed_range"
                    strTemp = "0"
                    r = GetPrivateProfileString(strCase, strKey, strTemp, section, 256, DesFile)
                    ' Speed_range is read only from this file; a missing key or 0 gives 100000.
                    Speed_range(i) = CDbl(section)
                    If (Speed_range(i) = 0) Then
                        Speed_range(i) = 100000
                    End If

                    section = New String(Chr(0), 255)
                    strKey = "Home_mode"
                    strTemp = CStr(Home_mode(i))
                    r = GetPrivateProfileString(strCase, strKey, strTemp, section, 256, DesFile)
                    ' Overwrites the Home_mode read from 8174.ini. If the key is missing here the
                    ' 8174.ini value stays.
                    Home_mode(i) = CInt(section)

                    ' From here the axis's settings go to the card. Each call takes the global
                    ' axis number i, and the arrays must already hold values from both files at
                    ' this point.
                    B_8174_set_limit_logic(i, LIMIT_Logic(i))

                    B_8174_set_pcs_logic(i, pcs_logic(i))

                    B_8174_set_ltc_logic(i, ltc_logic(i))

                    B_8174_set_inp(i, inp_enable(i), inp_logic(i))

                    B_8174_set_erc(i, erc_logic(i), ERC_Pulse_Width(i), erc_mode(i))

                    B_8174_set_alm(i, alm_logic(i), alm_mode(i))

                    B_8174_set_pls_iptmode(i, PLS_Iptmode(i), PLS_logic(i))

                    B_8174_set_pls_outmode(i, PLS_outmode(i))

                    B_8174_set_move_ratio(i, move_ratio(i))


                    B_8174_set_latch_source(i, ltc_src(i))

                    B_8174_set_feedback_src(i, Feedback_Src(i))

                    ' Uses the Home_mode taken from 8174MC.ini (or 8174.ini) together with ORG, EZ
                    ' and ERC values from 8174.ini.
                    B_8174_set_home_config(i, Home_mode(i), org_logic(i), ez_logic(i), ez_count(i), ERC_Out(i))

                    B_8174_set_soft_limit(i, PLUS_Limit(i), NEG_Limit(i))

                    B_8174_set_fa_speed(i, FA_Speed(i))

                    B_8174_set_sd(i, sd_logic(i), sd_latch(i), sd_mode(i))

                    ' Unlike the other calls, the GPIO setup takes the card number ktemp alongside
                    ' the axis and is reached through the PCI_8174 qualifier.
                    PCI_8174.B_8174_set_gpio_input_function(ktemp, i, PIN23(i), gpio_logic(i))
                    B_8174_set_limit_mode(i, Limit_mode(i))
                    ' Soft limits are switched on only when the flag is exactly 1, and this
                    ' happens after B_8174_set_soft_limit has given the card the limit positions.
                    ' Any other value skips the enable call.
                    If (Soft_Limit_enable(i) = 1) Then
                        Call B_8174_enable_soft_limit(i, Soft_Limit_mode(i))
                    End If

                    ' The sd enable call is made for every axis with whatever value was read, so 0
                    ' is passed as well as nonzero values.
                    Call B_8174_enable_sd(i, sd_enable(i))

                Next

            End If
        Next
        Finally
        Me.Cursor = MyCursor
        End Try

    End Sub

    ''' <summary>
    ''' Writes the shared arrays back to 8174.ini and 8174MC.ini, for active cards only, using the
    ''' sections and keys that Load_Config74 reads. The card is only queried for versions here, not
    ''' reconfigured. WritePrivateProfileString changes just the named keys, so sections for
    ''' inactive cards and any other keys in the files stay as they are.
    ''' </summary>
    Sub Save_Config74()
        Dim section As String
        Dim lpAlpha As String
        Dim MyCursor As System.Windows.Forms.Cursor
        Dim bm_8174_fw_ver, bm_8174_driver_ver, bm_8174_dll_ver As Integer
        Dim strCase, strKey As String
        Dim r As Object
        Dim i, j, ktemp As Integer
        Dim iX, iY, iZ, ibd As Integer

        MyCursor = Me.Cursor
        Me.Cursor = System.Windows.Forms.Cursors.WaitCursor
        DesFile = WinDir + "\8174.ini"
        ' The System section receives the driver and DLL versions reported for the currently
        ' chosen card, intChoiceCardNo. The firmware value from this call is replaced per card
        ' below.
        B_8174_get_version(intChoiceCardNo, bm_8174_fw_ver, bm_8174_driver_ver, bm_8174_dll_ver)

        strCase = "System"
        strKey = "MOTIONCREATOR_Ver"
        ' MOTIONCREATOR_Ver is written from the program's own version string, not from anything
        ' reported by the card.
        r = WritePrivateProfileString(strCase, strKey, MOTIONCREATOR_Ver, DesFile)

        section = CStr(bm_8174_driver_ver)
        strKey = "DRVIER_Ver"
        strCase = "System"
        r = WritePrivateProfileString(strCase, strKey, section, DesFile)

        section = CStr(bm_8174_dll_ver)
        strKey = "DLL_Ver"
        strCase = "System"
        r = WritePrivateProfileString(strCase, strKey, section, DesFile)

        For ktemp = 0 To MAX_CARDS_PCI_8174 - 1
            If (CARDS_PCI_8174_Status(ktemp)) Then
                strCase = "Card" & CStr(ktemp)

                ' Every active card's section receives the firmware version of that card.
                B_8174_get_version(ktemp, bm_8174_fw_ver, bm_8174_driver_ver, bm_8174_dll_ver)
                section = CStr(bm_8174_fw_ver)
                strKey = "FIRMWARE_Ver"
                r = WritePrivateProfileString(strCase, strKey, section, DesFile)

                ' The axis numbering matches the loader's: card ktemp writes sections
                ' Axis(4*ktemp) to Axis(4*ktemp+3).
                For i = 4 * ktemp To 4 * ktemp + 3
                    strCase = "Axis" & CStr(i)

                    section = CStr(alm_logic(i))
                    strKey = "ALM_logic"
                    r = WritePrivateProfileString(strCase, strKey, section, DesFile)

                    section = CStr(alm_mode(i))
                    strKey = "ALM_Mode"
                    r = WritePrivateProfileString(strCase, strKey, section, DesFile)

                    section = CStr(inp_enable(i))
                    strKey = "INP_Enable"
                    r = WritePrivateProfileString(strCase, strKey, section, DesFile)

                    section = CStr(inp_logic(i))
                    strKey = "INP_Logic"
                    r = WritePrivateProfileString(strCase, strKey, section, DesFile)

                    section = CStr(LIMIT_Logic(i))
                    strKey = "LIMIT_Logic"
                    r = WritePrivateProfileString(strCase, strKey, section, DesFile)

                    section = CStr(pcs_logic(i))
                    strKey = "PCS_Logic"
                    r = WritePrivateProfileString(strCase, strKey, section, DesFile)


                    section = CStr(ltc_logic(i))
                    strKey = "LTC_Logic"
                    r = WritePrivateProfileString(strCase, strKey, section, DesFile)


                    section = CStr(erc_logic(i))
                    strKey = "ERC_Logic"
                    r = WritePrivateProfileString(strCase, strKey, section, DesFile)

                    section = CStr(ERC_Pulse_Width(i))
                    strKey = "ERC_Pulse_Width"
                    r = WritePrivateProfileString(strCase, strKey, section, DesFile)


                    section = CStr(erc_mode(i))
                    strKey = "ERC_Mode"
                    r = WritePrivateProfileString(strCase, strKey, section, DesFile)

                    section = CStr(PLS_Iptmode(i))
                    strKey = "PLS_Iptmode"
                    r = WritePrivateProfileString(strCase, strKey, section, DesFile)


                    section = CStr(PLS_logic(i))
                    strKey = "PLS_logic"
                    r = WritePrivateProfileString(strCase, strKey, section, DesFile)

                    section = CStr(PLS_outmode(i))
                    strKey = "PLS_outmode"
                    r = WritePrivateProfileString(strCase, strKey, section, DesFile)

                    ' Doubles are written with CStr, which drops trailing zeros; for example, a
                    ' ratio of 1.0 is stored as "1" and reads back as the same value.
                    section = CStr(move_ratio(i))
                    strKey = "Move_Ratio"
                    r = WritePrivateProfileString(strCase, strKey, section, DesFile)

                    section = CStr(ltc_src(i))
                    strKey = "LTC_Src"
                    r = WritePrivateProfileString(strCase, strKey, section, DesFile)

                    section = CStr(Feedback_Src(i))
                    strKey = "Feedback_Src"
                    r = WritePrivateProfileString(strCase, strKey, section, DesFile)

                    ' Home_mode is written to both files with the same value, so after a save the
                    ' 8174MC.ini copy, which the loader prefers, agrees with 8174.ini.
                    section = CStr(Home_mode(i))
                    strKey = "Home_mode"
                    r = WritePrivateProfileString(strCase, strKey, section, DesFile)

                    section = CStr(org_logic(i))
                    strKey = "ORG_Logic"
                    r = WritePrivateProfileString(strCase, strKey, section, DesFile)

                    section = CStr(ez_logic(i))
                    strKey = "EZ_Logic"
                    r = WritePrivateProfileString(strCase, strKey, section, DesFile)

                    section = CStr(ez_count(i))
                    strKey = "EZ_Count"
                    r = WritePrivateProfileString(strCase, strKey, section, DesFile)

                    section = CStr(ERC_Out(i))
                    strKey = "ERC_Out"
                    r = WritePrivateProfileString(strCase, strKey, section, DesFile)

                    section = CStr(PLUS_Limit(i))
                    strKey = "PLUS_Limit"
                    r = WritePrivateProfileString(strCase, strKey, section, DesFile)

                    section = CStr(NEG_Limit(i))
                    strKey = "NEG_Limit"
                    r = WritePrivateProfileString(strCase, strKey, section, DesFile)

                    section = CStr(FA_Speed(i))
                    strKey = "FA_Speed"
                    r = WritePrivateProfileString(strCase, strKey, section, DesFile)

                    section = CStr(sd_mode(i))
                    strKey = "SD_Mode"
                    r = WritePrivateProfileString(strCase, strKey, section, DesFile)

                    section = CStr(sd_logic(i))
                    strKey = "SD_Logic"
                    r = WritePrivateProfileString(strCase, strKey, section, DesFile)

                    section = CStr(sd_latch(i))
                    strKey = "SD_Latch"
                    r = WritePrivateProfileString(strCase, strKey, section, DesFile)

                    section = CStr(SVON_logic(i))
                    strKey = "SVON_logic"
                    r = WritePrivateProfileString(strCase, strKey, section, DesFile)

                    section = CStr(gpio_logic(i))
                    strKey = "gpio_logic"
                    r = WritePrivateProfileString(strCase, strKey, section, DesFile)

                    section = CStr(PIN23(i))
                    strKey = "PIN23"
                    r = WritePrivateProfileString(strCase, strKey, section, DesFile)

                    section = CStr(Limit_mode(i))
                    strKey = "Limit_mode"
                    r = WritePrivateProfileString(strCase, strKey, section, DesFile)

                Next i

            End If
        Next ktemp
        ' The second file receives the keys Load_Config74 reads from 8174MC.ini, including
        ' Speed_range and a second copy of Home_mode.
        DesFile = WinDir + "\8174MC.ini"

        For ktemp = 0 To MAX_CARDS_PCI_8174 - 1
            If (CARDS_PCI_8174_Status(ktemp)) Then
                strCase = "Card" & CStr(ktemp)

                For i = 4 * ktemp To 4 * ktemp + 3
                    strCase = "Axis" & CStr(i)


                    section = CStr(int_factor(i))
                    strKey = "int_factor"
                    r = WritePrivateProfileString(strCase, strKey, section, DesFile)

                    section = CStr(Soft_Limit_enable(i))
                    strKey = "Soft_Limit_enable"
                    r = WritePrivateProfileString(strCase, strKey, section, DesFile)

                    section = CStr(Soft_Limit_mode(i))
                    strKey = "Soft_Limit_mode"
                    r = WritePrivateProfileString(strCase, strKey, section, DesFile)

                    section = CStr(sd_enable(i))
                    strKey = "sd_enable"
                    r = WritePrivateProfileString(strCase, strKey, section, DesFile)


                    ' Speed_range is saved as it stands; a 0 written here becomes 100000 again on
                    ' the next load.
                    section = CStr(Speed_range(i))
                    strKey = "Speed_range"
                    r = WritePrivateProfileString(strCase, strKey, section, DesFile)


                    section = CStr(Home_mode(i))
                    strKey = "Home_mode"
                    r = WritePrivateProfileString(strCase, strKey, section, DesFile)

                Next i

            End If
        Next ktemp

        Me.Cursor = MyCursor

    End Sub

End Class
