' Loads and saves the per-axis settings of PCI-8158 motion cards, moving them between arrays
' declared outside this class and two INI files in the Windows folder, and sends the loaded
' settings to the cards. Load_Config58 first reads 8158.ini for the eight axes of every installed
' card. It then reads 8158MC.ini and, axis by axis, passes the combined values to the card through
' PCI_8158 calls before turning on that card's interrupt control. Save_Config58 writes the same
' arrays back to both files, together with version numbers queried from the cards. DefInstance
' keeps one shared form, and the Close and Save buttons act on it.
Option Strict Off
Option Explicit On
Partial Friend Class Config58
	Inherits System.Windows.Forms.Form
	
	
	
	
	
	
	''' <summary>
	''' Returns one shared form, creating it on first use and again whenever the previous one has
	''' been disposed, so code that reaches the form after it was closed gets a new instance instead
	''' of a disposed one. m_InitializingDefInstance is True only while the constructor runs inside
	''' this getter. The setter swaps the shared reference without disposing the form it replaces.
	''' </summary>
	Public Shared Property DefInstance() As Config58
		Get
			If m_vb6FormDefInstance Is Nothing OrElse m_vb6FormDefInstance.IsDisposed Then
				m_InitializingDefInstance = True
				m_vb6FormDefInstance = New Config58()
				m_InitializingDefInstance = False
			End If
			DefInstance = m_vb6FormDefInstance
		End Get
		Set(ByVal Value As Config58)
			m_vb6FormDefInstance = Value
		End Set
	End Property
	
	''' <summary>
	''' Plain wrapper over m_IsLoaded; Close_Renamed_Click sets it to False on the shared instance
	''' when the form is closed.
	''' </summary>
	Public Property IsLoaded() As Boolean
		Get
			IsLoaded = m_IsLoaded
		End Get
		Set(ByVal Value As Boolean)
			m_IsLoaded = Value
		End Set
	End Property
	
    Private Sub Command1_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs)
		DisplayData()
	End Sub
	Private Sub Close_Renamed_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Close_Renamed.Click
        
        ' Cleared before the form closes, and IsLoaded is reset on the shared instance, not
        ' necessarily on this one.
        bolConfig58a = False
		DefInstance.IsLoaded = False

        Close()
	End Sub
	''' <summary>
	''' bolInRWData stays True for the whole save, so anything that checks it can tell that the INI
	''' files are being written. The message then names both files, built from WinDir the same way
	''' Save_Config58 builds DesFile.
	''' </summary>
	Private Sub Save_Config_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Save_Config.Click
		bolInRWData = True
		
		Save_Config58()
		
		MsgBox("Save to " & WinDir & "\8158.ini & 8158MC.ini")
        bolInRWData = False
	End Sub
	''' <summary>
	''' Reads every axis setting of each installed card from 8158.ini and 8158MC.ini into the
	''' arrays, indexed by global axis number, then programs the card with them. Keys missing from a
	''' file fall back to "0", except Home_mode in the second file, which falls back to the value
	''' already read. All file reads for 8158.ini finish before any card call is made, and each axis
	''' is programmed right after its 8158MC.ini keys are read.
	''' </summary>
	Public Sub Load_Config58()
		Dim strTemp As String
		Dim intTemp As Long
		Dim CardNo As Integer
		Dim CIndex As Integer
		Dim Axis_No As Integer
		Dim Start_Axis_ID As Integer
		Dim End_Axis_ID As Integer
		
		Dim MCrtl_ClassName As String
		Dim KeyName As String
		Dim KeyDefault As String
		Dim KeyValue As String
		Dim KeyLen As Integer
		
		
		' The current cursor is kept so the Finally block can restore it after the wait cursor,
		' even if a conversion or card call throws.
		Dim MouseCursor As System.Windows.Forms.Cursor
		MouseCursor = Cursor
		Cursor = System.Windows.Forms.Cursors.WaitCursor
		Try
		
		
		' DesFile is a field outside this method, and it is reassigned here. Its value after the
		' method ends is the second file's path.
		DesFile = WinDir & "\8158.ini"
		
		' Each read starts from a fresh 255-character buffer of null characters, so the API has
		' room to copy the value into the string.
		strTemp = New String(Chr(0), 255)
		
        intTemp = GetPrivateProfileString("System", "MOTIONCREATOR_Ver", "0", strTemp, 256, DesFile)
        strTemp = New String(Chr(0), 255)
        intTemp = GetPrivateProfileString("System", "DRVIER_Ver", "0", strTemp, 256, DesFile)
        strTemp = New String(Chr(0), 255)
        intTemp = GetPrivateProfileString("System", "DLL_Ver", "0", strTemp, 256, DesFile)

        ' Only card slots marked installed in CARDS_PCI_8158_Status are read; other slots keep
        ' whatever their axis entries already held.
        For CIndex = 0 To MAX_CARDS_PCI_8158 - 1
            If CARDS_PCI_8158_Status(CIndex) = True Then
                MCrtl_ClassName = "Card" & CStr(CIndex)
                strTemp = New String(Chr(0), 255)
                intTemp = GetPrivateProfileString(MCrtl_ClassName, "FIRMWARE_Ver", "0", strTemp, 256, DesFile)
                ' Each card owns eight consecutive global axis numbers. For example, card 2 covers
                ' axes 16 to 23, and its INI sections are Axis16 to Axis23.
                Start_Axis_ID = 8 * CIndex
                End_Axis_ID = 8 * CIndex + 7
                For Axis_No = Start_Axis_ID To End_Axis_ID
                    MCrtl_ClassName = "Axis" & CStr(Axis_No)

                    strTemp = New String(Chr(0), 255)
                    intTemp = GetPrivateProfileString(MCrtl_ClassName, "ALM_logic", "0", strTemp, 256, DesFile)
                    ' A missing key yields the default "0", so the axis gets 0. A value that is
                    ' not numeric makes CInt throw, which ends the load at this axis, and the
                    ' Finally block still restores the cursor.
                    alm_logic(Axis_No) = CInt(strTemp)

                    strTemp = New String(Chr(0), 255)
                    intTemp = GetPrivateProfileString(MCrtl_ClassName, "ALM_Mode", "0", strTemp, 256, DesFile)
                    alm_mode(Axis_No) = CInt(strTemp)

                    strTemp = New String(Chr(0), 255)
                    intTemp = GetPrivateProfileString(MCrtl_ClassName, "INP_Enable", "0", strTemp, 256, DesFile)
                    inp_enable(Axis_No) = CInt(strTemp)

                    strTemp = New String(Chr(0), 255)
                    intTemp = GetPrivateProfileString(MCrtl_ClassName, "INP_Logic", "0", strTemp, 256, DesFile)
                    inp_logic(Axis_No) = CInt(strTemp)

                    strTemp = New String(Chr(0), 255)
                    intTemp = GetPrivateProfileString(MCrtl_ClassName, "LIMIT_Logic", "0", strTemp, 256, DesFile)
                    LIMIT_Logic(Axis_No) = CInt(strTemp)

                    strTemp = New String(Chr(0), 255)
                    intTemp = GetPrivateProfileString(MCrtl_ClassName, "PCS_Logic", "0", strTemp, 256, DesFile)
                    pcs_logic(Axis_No) = CInt(strTemp)


                    strTemp = New String(Chr(0), 255)
                    intTemp = GetPrivateProfileString(MCrtl_ClassName, "LTC_Logic", "0", strTemp, 256, DesFile)
                    ltc_logic(Axis_No) = CInt(strTemp)

                    strTemp = New String(Chr(0), 255)
                    intTemp = GetPrivateProfileString(MCrtl_ClassName, "ERC_Logic", "0", strTemp, 256, DesFile)
                    erc_logic(Axis_No) = CInt(strTemp)

                    strTemp = New String(Chr(0), 255)
                    intTemp = GetPrivateProfileString(MCrtl_ClassName, "ERC_Pulse_Width", "0", strTemp, 256, DesFile)
                    ERC_Pulse_Width(Axis_No) = CInt(strTemp)

                    strTemp = New String(Chr(0), 255)
                    intTemp = GetPrivateProfileString(MCrtl_ClassName, "ERC_Mode", "0", strTemp, 256, DesFile)
                    erc_mode(Axis_No) = CInt(strTemp)

                    strTemp = New String(Chr(0), 255)
                    intTemp = GetPrivateProfileString(MCrtl_ClassName, "PLS_Iptmode", "0", strTemp, 256, DesFile)
                    PLS_Iptmode(Axis_No) = CInt(strTemp)


                    strTemp = New String(Chr(0), 255)
                    intTemp = GetPrivateProfileString(MCrtl_ClassName, "PLS_logic", "0", strTemp, 256, DesFile)
                    PLS_logic(Axis_No) = CInt(strTemp)

                    strTemp = New String(Chr(0), 255)
                    intTemp = GetPrivateProfileString(MCrtl_ClassName, "PLS_outmode", "0", strTemp, 256, DesFile)
                    PLS_outmode(Axis_No) = CInt(strTemp)

                    strTemp = New String(Chr(0), 255)
                    intTemp = GetPrivateProfileString(MCrtl_ClassName, "Move_Ratio", "0", strTemp, 256, DesFile)
                    ' Move_Ratio is read as a Double through CDbl, which follows the current
                    ' culture. Save_Config58 writes it with CStr, which also follows the current
                    ' culture.
                    move_ratio(Axis_No) = CDbl(strTemp)

                    strTemp = New String(Chr(0), 255)
                    intTemp = GetPrivateProfileString(MCrtl_ClassName, "LTC_Src", "0", strTemp, 256, DesFile)
                    ltc_src(Axis_No) = CInt(strTemp)


                    strTemp = New String(Chr(0), 255)
                    intTemp = GetPrivateProfileString(MCrtl_ClassName, "Feedback_Src", "0", strTemp, 256, DesFile)
                    Feedback_Src(Axis_No) = CInt(strTemp)

                    strTemp = New String(Chr(0), 255)
                    intTemp = GetPrivateProfileString(MCrtl_ClassName, "Home_mode", "0", strTemp, 256, DesFile)
                    Home_mode(Axis_No) = CInt(strTemp)


                    strTemp = New String(Chr(0), 255)
                    intTemp = GetPrivateProfileString(MCrtl_ClassName, "ORG_Logic", "0", strTemp, 256, DesFile)
                    org_logic(Axis_No) = CInt(strTemp)

                    strTemp = New String(Chr(0), 255)
                    intTemp = GetPrivateProfileString(MCrtl_ClassName, "EZ_Logic", "0", strTemp, 256, DesFile)
                    ez_logic(Axis_No) = CInt(strTemp)

                    strTemp = New String(Chr(0), 255)
                    intTemp = GetPrivateProfileString(MCrtl_ClassName, "EZ_Count", "0", strTemp, 256, DesFile)
                    ez_count(Axis_No) = CInt(strTemp)

                    strTemp = New String(Chr(0), 255)
                    intTemp = GetPrivateProfileString(MCrtl_ClassName, "ERC_Out", "0", strTemp, 256, DesFile)
                    ERC_Out(Axis_No) = CInt(strTemp)

                    strTemp = New String(Chr(0), 255)
                    intTemp = GetPrivateProfileString(MCrtl_ClassName, "PLUS_Limit", "0", strTemp, 256, DesFile)
                    ' The soft limits are stored as Doubles here but rounded to Integer when they
                    ' are sent to the card further down.
                    PLUS_Limit(Axis_No) = CDbl(strTemp)

                    strTemp = New String(Chr(0), 255)
                    intTemp = GetPrivateProfileString(MCrtl_ClassName, "NEG_Limit", "0", strTemp, 256, DesFile)
                    NEG_Limit(Axis_No) = CDbl(strTemp)

                    strTemp = New String(Chr(0), 255)
                    intTemp = GetPrivateProfileString(MCrtl_ClassName, "FA_Speed", "0", strTemp, 256, DesFile)
                    FA_Speed(Axis_No) = CDbl(strTemp)

                    strTemp = New String(Chr(0), 255)
                    intTemp = GetPrivateProfileString(MCrtl_ClassName, "SD_Mode", "0", strTemp, 256, DesFile)
                    sd_mode(Axis_No) = CInt(strTemp)

                    strTemp = New String(Chr(0), 255)
                    intTemp = GetPrivateProfileString(MCrtl_ClassName, "SD_Logic", "0", strTemp, 256, DesFile)
                    sd_logic(Axis_No) = CInt(strTemp)


                    strTemp = New String(Chr(0), 255)
                    intTemp = GetPrivateProfileString(MCrtl_ClassName, "SD_Latch", "0", strTemp, 256, DesFile)
                    sd_latch(Axis_No) = CInt(strTemp)

                    'GPIO
                    strTemp = New String(Chr(0), 255)
                    intTemp = GetPrivateProfileString(MCrtl_ClassName, "SVON_logic", "0", strTemp, 256, DesFile)
                    SVON_logic(Axis_No) = CInt(strTemp)

                    strTemp = New String(Chr(0), 255)
                    intTemp = GetPrivateProfileString(MCrtl_ClassName, "gpio_logic", "0", strTemp, 256, DesFile)
                    gpio_logic(Axis_No) = CInt(strTemp)

                    strTemp = New String(Chr(0), 255)
                    intTemp = GetPrivateProfileString(MCrtl_ClassName, "PIN23", "0", strTemp, 256, DesFile)
                    PIN23(Axis_No) = CInt(strTemp)

                    ' Limit_mode goes through KeyName and KeyDefault variables rather than
                    ' literals, but it reads the same way as the keys above.
                    KeyName = "Limit_mode"
                    KeyDefault = "0"

                    strTemp = New String(Chr(0), 255)
                    intTemp = GetPrivateProfileString(MCrtl_ClassName, KeyName, KeyDefault, strTemp, 256, DesFile)
                    Limit_mode(Axis_No) = CInt(strTemp)

                    ' A zero ratio, which includes a missing Move_Ratio key, becomes 1. For
                    ' example, an empty Axis3 section gives move_ratio(3) = 1 before
                    ' set_move_ratio is called.
                    If move_ratio(Axis_No) = 0 Then
                        move_ratio(Axis_No) = 1
                    End If

                    If Speed_range(Axis_No) = 0 Then
                        Speed_range(Axis_No) = 100000
                    End If

                Next

            End If

        Next
		
		'************************************************
		DesFile = WinDir & "\8158MC.ini"
		
        ' Second pass, over the same installed cards and axis ranges. The card is programmed
        ' inside this loop because only here are the values from both files available for an axis.
        For CIndex = 0 To MAX_CARDS_PCI_8158 - 1
            If CARDS_PCI_8158_Status(CIndex) = True Then
                MCrtl_ClassName = "Card" & CStr(CIndex)
                Start_Axis_ID = 8 * CIndex
                End_Axis_ID = 8 * CIndex + 7
                For Axis_No = Start_Axis_ID To End_Axis_ID
                    MCrtl_ClassName = "Axis" & CStr(Axis_No)

                    strTemp = New String(Chr(0), 255)
                    intTemp = GetPrivateProfileString(MCrtl_ClassName, "int_factor", "0", strTemp, 256, DesFile)
                    ' int_factor is read here and sent to the card last for this axis, through
                    ' set_motion_int_factor.
                    int_factor(Axis_No) = CInt(strTemp)

                    strTemp = New String(Chr(0), 255)
                    intTemp = GetPrivateProfileString(MCrtl_ClassName, "Soft_Limit_enable", "0", strTemp, 256, DesFile)
                    Soft_Limit_enable(Axis_No) = CInt(strTemp)

                    strTemp = New String(Chr(0), 255)
                    intTemp = GetPrivateProfileString(MCrtl_ClassName, "Soft_Limit_mode", "0", strTemp, 256, DesFile)
                    Soft_Limit_mode(Axis_No) = CInt(strTemp)

                    strTemp = New String(Chr(0), 255)
                    intTemp = GetPrivateProfileString(MCrtl_ClassName, "sd_enable", "0", strTemp, 256, DesFile)
                    sd_enable(Axis_No) = CInt(strTemp)


                    strTemp = New String(Chr(0), 255)
                    intTemp = GetPrivateProfileString(MCrtl_ClassName, "Speed_range", "0", strTemp, 256, DesFile)
                    Speed_range(Axis_No) = CDbl(strTemp)
                    ' A missing Speed_range key reads as "0" and becomes 100000. A stored value
                    ' such as 50000 is kept as it is.
                    If Speed_range(Axis_No) = 0 Then Speed_range(Axis_No) = 100000

                    strTemp = New String(Chr(0), 255)
                    ' Home_mode is stored in both files. This read replaces the value from
                    ' 8158.ini, so 8158MC.ini, where it has the key, decides the homing mode sent
                    ' to the card. Save writes the same value to both files to keep them equal.
                    intTemp = GetPrivateProfileString(MCrtl_ClassName, "Home_mode", CStr(Home_mode(Axis_No)), strTemp, 256, DesFile)
                    Home_mode(Axis_No) = CInt(strTemp)

                    ' Programs the axis with the values just read from both files. The calls
                    ' follow the order below, and set_limit_mode, the soft-limit enable, the SD
                    ' enable and the interrupt factor come after the basic signal settings.
                    PCI_8158.B_8158_set_limit_logic(Axis_No, LIMIT_Logic(Axis_No))
                    PCI_8158.B_8158_set_pcs_logic(Axis_No, pcs_logic(Axis_No))
                    PCI_8158.B_8158_set_ltc_logic(Axis_No, ltc_logic(Axis_No))
                    PCI_8158.B_8158_set_inp(Axis_No, inp_enable(Axis_No), inp_logic(Axis_No))
                    PCI_8158.B_8158_set_erc(Axis_No, erc_logic(Axis_No), ERC_Pulse_Width(Axis_No), erc_mode(Axis_No))
                    PCI_8158.B_8158_set_alm(Axis_No, alm_logic(Axis_No), alm_mode(Axis_No))

                    PCI_8158.B_8158_set_pls_iptmode(Axis_No, PLS_Iptmode(Axis_No), PLS_logic(Axis_No))
                    PCI_8158.B_8158_set_pls_outmode(Axis_No, PLS_outmode(Axis_No))
                    PCI_8158.B_8158_set_move_ratio(Axis_No, move_ratio(Axis_No))
                    PCI_8158.B_8158_set_latch_source(Axis_No, ltc_src(Axis_No))
                    PCI_8158.B_8158_set_feedback_src(Axis_No, Feedback_Src(Axis_No))
                    ' Home configuration uses Home_mode as finally set by the 8158MC.ini read
                    ' above, together with the ORG, EZ and ERC values from 8158.ini.
                    PCI_8158.B_8158_set_home_config(Axis_No, Home_mode(Axis_No), org_logic(Axis_No), ez_logic(Axis_No), ez_count(Axis_No), ERC_Out(Axis_No))
                    ' CInt rounds half to even and throws OverflowException outside the Integer
                    ' range. For example, a stored PLUS_Limit of 2.5 is sent as 2, and 3.5 is sent
                    ' as 4.
                    PCI_8158.B_8158_set_soft_limit(Axis_No, CInt(PLUS_Limit(Axis_No)), CInt(NEG_Limit(Axis_No)))
                    PCI_8158.B_8158_set_fa_speed(Axis_No, FA_Speed(Axis_No))
                    PCI_8158.B_8158_set_sd(Axis_No, sd_logic(Axis_No), sd_latch(Axis_No), sd_mode(Axis_No))

                    ' The GPIO input function is the one call here that takes the card number as
                    ' well as the global axis number.
                    PCI_8158.B_8158_set_gpio_input_function(CIndex, Axis_No, PIN23(Axis_No), gpio_logic(Axis_No))

                    PCI_8158.B_8158_set_limit_mode(Axis_No, Limit_mode(Axis_No))

                    ' The soft limit is enabled only when Soft_Limit_enable is exactly 1; any
                    ' other value sends no call, so the load itself never turns it off.
                    If Soft_Limit_enable(Axis_No) = 1 Then
                        PCI_8158.B_8158_enable_soft_limit(Axis_No, Soft_Limit_mode(Axis_No))
                    End If

                    ' SD enable is always sent, with whatever value sd_enable holds, including 0.
                    PCI_8158.B_8158_enable_sd(Axis_No, sd_enable(Axis_No))
                    PCI_8158.B_8158_set_motion_int_factor(Axis_No, int_factor(Axis_No))
                Next

                ' The interrupt flag for a card is kept at the array slot of that card's first
                ' axis; for example, card 1 uses INT_enable(8). It is set to 1 and sent to the
                ' card after all eight of its axes are configured.
                INT_enable(8 * CIndex) = 1
                PCI_8158.B_8158_int_control(CIndex, INT_enable(8 * CIndex))

            End If

        Next

        Finally
        ' Put back the cursor saved on entry, also when a read or card call above fails.
        Cursor = MouseCursor
        End Try
	End Sub
	
	''' <summary>
	''' Writes the arrays for every installed card back to 8158.ini and 8158MC.ini, using the same
	''' sections and keys that Load_Config58 reads, plus System and per-card version entries queried
	''' from the cards. Nothing is sent to the card here except version queries. No values are read
	''' back, so a write that fails leaves no trace in the arrays.
	''' </summary>
	Public Sub Save_Config58()
		Dim strTemp As String
		Dim intTemp As Long

        Dim CardNo As Integer
        Dim CIndex As Integer
		Dim Axis_No As Integer
		Dim Start_Axis_ID As Integer
		Dim End_Axis_ID As Integer
		
		Dim MCrtl_ClassName As String
		Dim KeyName As String
		Dim KeyDefault As String
		Dim KeyValue As String
		Dim KeyLen As Integer
		
		'===============================================
        Dim ISubClass As Integer
        Dim IID As Short
        Dim Version As Integer
        Dim DriverVersion As Integer
        Dim DLLVersion As Integer
        Dim test_string As String
        Dim test_string1 As String
		'================================================
		
		Dim MouseCursor As System.Windows.Forms.Cursor
		MouseCursor = Cursor
		Cursor = System.Windows.Forms.Cursors.WaitCursor
		' Turn on hourglass icon
		
		
		DesFile = WinDir & "\8158.ini"
		
        ' The System section's versions are queried from the card numbered intChoiceCardNo. Each
        ' card's FIRMWARE_Ver is queried from that card in the loop.
        PCI_8158.B_8158_get_version(intChoiceCardNo, ISubClass, Version, DLLVersion)
        ' DRVIER_Ver gets the Version output of the query. That key spelling is the one
        ' Load_Config58 reads, so both methods must keep it.
        test_string = CStr(Version)

        ' MOTIONCREATOR_Ver comes from a value held outside this method, not from the card. In
        ' these blocks KeyDefault carries the section name passed first to
        ' WritePrivateProfileString; it is not a default value.
        KeyValue = MOTIONCREATOR_Ver
        KeyName = "MOTIONCREATOR_Ver"
        KeyDefault = "System"
        intTemp = WritePrivateProfileString(KeyDefault, KeyName, KeyValue, DesFile)

        KeyValue = test_string
        KeyName = "DRVIER_Ver"
        KeyDefault = "System"
        intTemp = WritePrivateProfileString(KeyDefault, KeyName, KeyValue, DesFile)

        test_string1 = CStr(DLLVersion)
        KeyValue = test_string1
        KeyName = "DLL_Ver"
        KeyDefault = "System"
        intTemp = WritePrivateProfileString(KeyDefault, KeyName, KeyValue, DesFile)

        ' Only installed cards are written, so the sections of cards that are absent are left in
        ' the file unchanged.
        For CIndex = 0 To MAX_CARDS_PCI_8158 - 1
            If CARDS_PCI_8158_Status(CIndex) = True Then

                MCrtl_ClassName = "Card" & CStr(CIndex)

                ' Every installed card gets its own FIRMWARE_Ver, the subclass number returned by
                ' the version query of that card.
                PCI_8158.B_8158_get_version(CIndex, ISubClass, Version, DLLVersion)
                ' ISubClass from this card's own query is written as its FIRMWARE_Ver. Version and
                ' DLLVersion from this call are not written.
                test_string = CStr(ISubClass)

                KeyValue = test_string
                KeyName = "FIRMWARE_Ver"
                KeyDefault = MCrtl_ClassName
                intTemp = WritePrivateProfileString(KeyDefault, KeyName, KeyValue, DesFile)
                Start_Axis_ID = 8 * CIndex
                End_Axis_ID = 8 * CIndex + 7

                ' Same range of eight axes per card as in the load. Each key here has a matching
                ' read in Load_Config58, under the same name and the same section.
                For Axis_No = Start_Axis_ID To End_Axis_ID
                    MCrtl_ClassName = "Axis" & CStr(Axis_No)

                    KeyValue = CStr(alm_logic(Axis_No))
                    KeyName = "ALM_logic"
                    KeyDefault = MCrtl_ClassName
                    intTemp = WritePrivateProfileString(KeyDefault, KeyName, KeyValue, DesFile)
		
                    KeyValue = CStr(alm_mode(Axis_No))
                    KeyName = "ALM_Mode"
                    KeyDefault = MCrtl_ClassName
                    intTemp = WritePrivateProfileString(KeyDefault, KeyName, KeyValue, DesFile)

                    KeyValue = CStr(inp_enable(Axis_No))
                    KeyName = "INP_Enable"
                    KeyDefault = MCrtl_ClassName
                    intTemp = WritePrivateProfileString(KeyDefault, KeyName, KeyValue, DesFile)
		
                    KeyValue = CStr(inp_logic(Axis_No))
                    KeyName = "INP_Logic"
                    KeyDefault = MCrtl_ClassName
                    intTemp = WritePrivateProfileString(KeyDefault, KeyName, KeyValue, DesFile)
		
                    KeyValue = CStr(LIMIT_Logic(Axis_No))
                    KeyName = "LIMIT_Logic"
                    KeyDefault = MCrtl_ClassName
                    intTemp = WritePrivateProfileString(KeyDefault, KeyName, KeyValue, DesFile)
	
                    KeyValue = CStr(pcs_logic(Axis_No))
                    KeyName = "PCS_Logic"
                    KeyDefault = MCrtl_ClassName
                    intTemp = WritePrivateProfileString(KeyDefault, KeyName, KeyValue, DesFile)
		
                    KeyValue = CStr(ltc_logic(Axis_No))
                    KeyName = "LTC_Logic"
                    KeyDefault = MCrtl_ClassName
                    intTemp = WritePrivateProfileString(KeyDefault, KeyName, KeyValue, DesFile)

                    KeyValue = CStr(erc_logic(Axis_No))
                    KeyName = "ERC_Logic"
                    KeyDefault = MCrtl_ClassName
                    intTemp = WritePrivateProfileString(KeyDefault, KeyName, KeyValue, DesFile)

                    KeyValue = CStr(ERC_Pulse_Width(Axis_No))
                    KeyName = "ERC_Pulse_Width"
                    KeyDefault = MCrtl_ClassName
                    intTemp = WritePrivateProfileString(KeyDefault, KeyName, KeyValue, DesFile)

                    KeyValue = CStr(erc_mode(Axis_No))
                    KeyName = "ERC_Mode"
                    KeyDefault = MCrtl_ClassName
                    intTemp = WritePrivateProfileString(KeyDefault, KeyName, KeyValue, DesFile)

                    KeyValue = CStr(PLS_Iptmode(Axis_No))
                    KeyName = "PLS_Iptmode"
                    KeyDefault = MCrtl_ClassName
                    intTemp = WritePrivateProfileString(KeyDefault, KeyName, KeyValue, DesFile)
			
                    KeyValue = CStr(PLS_logic(Axis_No))
                    KeyName = "PLS_logic"
                    KeyDefault = MCrtl_ClassName
                    intTemp = WritePrivateProfileString(KeyDefault, KeyName, KeyValue, DesFile)
		
                    KeyValue = CStr(PLS_outmode(Axis_No))
                    KeyName = "PLS_outmode"
                    KeyDefault = MCrtl_ClassName
                    intTemp = WritePrivateProfileString(KeyDefault, KeyName, KeyValue, DesFile)
			
                    ' CStr follows the current culture, as CDbl does on load, so a ratio such as
                    ' 1.5 reads back the same under one culture setting.
                    KeyValue = CStr(move_ratio(Axis_No))
                    KeyName = "Move_Ratio"
                    KeyDefault = MCrtl_ClassName
                    intTemp = WritePrivateProfileString(KeyDefault, KeyName, KeyValue, DesFile)
			
                    KeyValue = CStr(ltc_src(Axis_No))
                    KeyName = "LTC_Src"
                    KeyDefault = MCrtl_ClassName
                    intTemp = WritePrivateProfileString(KeyDefault, KeyName, KeyValue, DesFile)

                    KeyValue = CStr(Feedback_Src(Axis_No))
                    KeyName = "Feedback_Src"
                    KeyDefault = MCrtl_ClassName
                    intTemp = WritePrivateProfileString(KeyDefault, KeyName, KeyValue, DesFile)

                    ' Home_mode is written here to 8158.ini and again below to 8158MC.ini, so both
                    ' files hold the same homing mode after a save.
                    KeyValue = CStr(Home_mode(Axis_No))
                    KeyName = "Home_mode"
                    KeyDefault = MCrtl_ClassName
                    intTemp = WritePrivateProfileString(KeyDefault, KeyName, KeyValue, DesFile)
			
			
                    KeyValue = CStr(org_logic(Axis_No))
                    KeyName = "ORG_Logic"
                    KeyDefault = MCrtl_ClassName
                    intTemp = WritePrivateProfileString(KeyDefault, KeyName, KeyValue, DesFile)
		
                    KeyValue = CStr(ez_logic(Axis_No))
                    KeyName = "EZ_Logic"
                    KeyDefault = MCrtl_ClassName
                    intTemp = WritePrivateProfileString(KeyDefault, KeyName, KeyValue, DesFile)

                    KeyValue = CStr(ez_count(Axis_No))
                    KeyName = "EZ_Count"
                    KeyDefault = MCrtl_ClassName
                    intTemp = WritePrivateProfileString(KeyDefault, KeyName, KeyValue, DesFile)
			
                    KeyValue = CStr(ERC_Out(Axis_No))
                    KeyName = "ERC_Out"
                    KeyDefault = MCrtl_ClassName
                    intTemp = WritePrivateProfileString(KeyDefault, KeyName, KeyValue, DesFile)
				

                    ' The limits are written with their full Double value. The rounding to Integer
                    ' happens only when Load_Config58 sends them to the card.
                    KeyValue = CStr(PLUS_Limit(Axis_No))
                    KeyName = "PLUS_Limit"
                    KeyDefault = MCrtl_ClassName
                    intTemp = WritePrivateProfileString(KeyDefault, KeyName, KeyValue, DesFile)
			
                    KeyValue = CStr(NEG_Limit(Axis_No))
                    KeyName = "NEG_Limit"
                    KeyDefault = MCrtl_ClassName
                    intTemp = WritePrivateProfileString(KeyDefault, KeyName, KeyValue, DesFile)

                    KeyValue = CStr(FA_Speed(Axis_No))
                    KeyName = "FA_Speed"
                    KeyDefault = MCrtl_ClassName
                    intTemp = WritePrivateProfileString(KeyDefault, KeyName, KeyValue, DesFile)
			
                    KeyValue = CStr(sd_mode(Axis_No))
                    KeyName = "SD_Mode"
                    KeyDefault = MCrtl_ClassName
                    intTemp = WritePrivateProfileString(KeyDefault, KeyName, KeyValue, DesFile)

                    KeyValue = CStr(sd_logic(Axis_No))
                    KeyName = "SD_Logic"
                    KeyDefault = MCrtl_ClassName
                    intTemp = WritePrivateProfileString(KeyDefault, KeyName, KeyValue, DesFile)
			

                    KeyValue = CStr(sd_latch(Axis_No))
                    KeyName = "SD_Latch"
                    KeyDefault = MCrtl_ClassName
                    intTemp = WritePrivateProfileString(KeyDefault, KeyName, KeyValue, DesFile)

                    ' SVON_logic is saved and loaded with the other keys, but the load sends no
                    ' card call that uses it.
                    KeyValue = CStr(SVON_logic(Axis_No))
                    KeyName = "SVON_logic"
                    KeyDefault = MCrtl_ClassName
                    intTemp = WritePrivateProfileString(KeyDefault, KeyName, KeyValue, DesFile)

                    'GPIO
                    KeyValue = CStr(gpio_logic(Axis_No))
                    KeyName = "gpio_logic"
                    KeyDefault = MCrtl_ClassName
                    intTemp = WritePrivateProfileString(KeyDefault, KeyName, KeyValue, DesFile)

                    KeyValue = CStr(PIN23(Axis_No))
                    KeyName = "PIN23"
                    KeyDefault = MCrtl_ClassName
                    intTemp = WritePrivateProfileString(KeyDefault, KeyName, KeyValue, DesFile)

                    KeyValue = CStr(Limit_mode(Axis_No))
                    KeyName = "Limit_mode"
                    KeyDefault = MCrtl_ClassName
                    intTemp = WritePrivateProfileString(KeyDefault, KeyName, KeyValue, DesFile)

                Next


            End If

        Next
		
		'************************************************
		DesFile = WinDir & "\8158MC.ini"
		

        ' The second file holds the interrupt factor, the soft-limit and SD enables, the speed
        ' range and a second copy of Home_mode, for the same installed cards.
        For CIndex = 0 To MAX_CARDS_PCI_8158 - 1
            If CARDS_PCI_8158_Status(CIndex) = True Then

                MCrtl_ClassName = "Card" & CStr(CIndex)

                Start_Axis_ID = 8 * CIndex
                End_Axis_ID = 8 * CIndex + 7

                For Axis_No = Start_Axis_ID To End_Axis_ID
                    MCrtl_ClassName = "Axis" & CStr(Axis_No)

                    KeyValue = CStr(int_factor(Axis_No))
                    KeyName = "int_factor"
                    KeyDefault = MCrtl_ClassName
                    intTemp = WritePrivateProfileString(KeyDefault, KeyName, KeyValue, DesFile)

                    KeyValue = CStr(Soft_Limit_enable(Axis_No))
                    KeyName = "Soft_Limit_enable"
                    KeyDefault = MCrtl_ClassName
                    intTemp = WritePrivateProfileString(KeyDefault, KeyName, KeyValue, DesFile)

                    KeyValue = CStr(Soft_Limit_mode(Axis_No))
                    KeyName = "Soft_Limit_mode"
                    KeyDefault = MCrtl_ClassName
                    intTemp = WritePrivateProfileString(KeyDefault, KeyName, KeyValue, DesFile)

                    KeyValue = CStr(sd_enable(Axis_No))
                    KeyName = "sd_enable"
                    KeyDefault = MCrtl_ClassName
                    intTemp = WritePrivateProfileString(KeyDefault, KeyName, KeyValue, DesFile)

                    ' The saved value is whatever the array holds. After a load it is the value
                    ' read from 8158MC.ini, or 100000 when that file lacks the key or holds 0.
                    KeyValue = CStr(Speed_range(Axis_No))
                    KeyName = "Speed_range"
                    KeyDefault = MCrtl_ClassName
                    intTemp = WritePrivateProfileString(KeyDefault, KeyName, KeyValue, DesFile)

                    KeyValue = CStr(Home_mode(Axis_No))
                    KeyName = "Home_mode"
                    KeyDefault = MCrtl_ClassName
                    intTemp = WritePrivateProfileString(KeyDefault, KeyName, KeyValue, DesFile)
                Next

            End If

        Next

        ' Restores the cursor saved on entry. This is reached only when every write and version
        ' query above returns without throwing.
        Cursor = MouseCursor
	End Sub
	
End Class
