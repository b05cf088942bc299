' Holds the per-axis and per-card motion settings for a form that drives PCI_8158 cards, and loads
' them from two INI files in the Windows directory into the hardware. A single shared instance is
' created on demand through DefInstance. Load_Config58 fills the public arrays, first from
' 8158.ini and then from 8158MC.ini. Per-axis values are indexed by axis number and circular-move
' values by card number. Only the second pass writes each axis's settings to the driver and turns
' on the card's interrupt. The arrays must already be dimensioned before Load_Config58 runs, and
' only cards whose CARDS_PCI_8158_Status entry is true are read or configured.
Partial Class TwoDMotion58
    Inherits System.Windows.Forms.Form

    Public bolInRWData As Boolean = False
    Private intChoiceCardNo1 As Integer = 0
    Private intChoiceAxisNo1 As Integer = 0
    Private intChoiceCardNo2 As Integer = 0
    Private intChoiceAxisNo2 As Integer = 0
    Private srtDIR As Integer = 0
    Private para_flag As Integer
    Private PPdataCount As Integer = 0
    Private components As System.ComponentModel.IContainer
    ''' <summary>
    ''' Backing store for DefInstance; it may still reference a form that has been disposed, which
    ''' the getter detects and replaces.
    ''' </summary>
    Private Shared m_vb6FormDefInstance As TwoDMotion58
    ''' <summary>
    ''' True only while the getter below is running the constructor for a new shared instance, and
    ''' false again once New returns.
    ''' </summary>
    Private Shared m_InitializingDefInstance As Boolean
    Private m_IsLoaded As Boolean = False

    Public Shared Property DefInstance() As TwoDMotion58
        Get
            ' A disposed form counts the same as a missing one, so after the form is closed the
            ' next read builds a fresh instance instead of handing back the dead object.
            If m_vb6FormDefInstance Is Nothing OrElse m_vb6FormDefInstance.IsDisposed Then
                m_InitializingDefInstance = True
                m_vb6FormDefInstance = New TwoDMotion58()
                m_InitializingDefInstance = False
            End If
            ' Assigning to the property name sets the getter's return value, so every caller
            ' receives the same cached instance until it is disposed or replaced.
            DefInstance = m_vb6FormDefInstance
        End Get
        Set(ByVal Value As TwoDMotion58)
            ' Only swaps the reference and does not dispose the previous form; assigning Nothing
            ' makes the next read of DefInstance construct a new one.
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

    '************************************
    'Define the motion IC
    '************************************
    'The input of abnormal stop signal
    Public alm_logic() As Integer
    ''' <summary>
    ''' This array and the other per-axis arrays are indexed by global axis number, 8 * card + local
    ''' axis. They must therefore be allocated past the highest such index before Load_Config58
    ''' writes into them, or the first assignment throws.
    ''' </summary>
    Public alm_mode() As Integer 'the digital input and output config
    Public inp_logic() As Integer
    Public inp_enable() As Integer
    Public SVON_logic() As Integer 'the digital input and output config
    'Software and hardware limit(+/-) switch of each axis
    Public LIMIT_Logic() As Integer
    Public org_logic() As Integer
    Public ez_logic() As Integer
    Public ez_count() As Integer
    Public Home_mode() As Integer
    Public ERC_Out() As Integer

    Public ltc_logic() As Integer
    Public ltc_src() As Integer
    'pulse source setting
    Public pcs_logic() As Integer
    'Deviation error counter clear 
    Public erc_logic() As Integer
    'Define the erc pulse length
    Public ERC_Pulse_Width() As Integer
    'Define the erc signal mode
    Public erc_mode() As Integer
    'define the servor input configuration
    Public sd_logic() As Integer
    Public sd_enable() As Integer
    Public sd_mode() As Integer
    Public sd_latch() As Integer
    'define the pulse out mode
    Public PLS_outmode() As Integer
    'define the encoder input 
    Public Feedback_Src() As Integer
    Public PLS_Iptmode() As Integer
    Public PLS_logic() As Integer
    'Unit rate of move
    Public move_ratio() As Double
    'Interrupt enable
    Public INT_enable() As Integer

    'Define interrupt table
    Public int_factor() As Integer
    'Define for hardware limit and software limit
    Public Soft_Limit_enable() As Integer
    Public Soft_Limit_mode() As Integer
    ''' <summary>
    ''' Unlike its neighbours this array is private. It is filled from the Limit_mode key of
    ''' 8158.ini and handed to B_8158_set_limit_mode for each configured axis.
    ''' </summary>
    Dim Limit_mode() As Integer 'The option of limit stop mode
    ''' <summary>
    ''' Positive and negative soft-limit positions are always sent to the card with
    ''' B_8158_set_soft_limit. Enforcement is switched on only when Soft_Limit_enable for that axis
    ''' is 1.
    ''' </summary>
    Public PLUS_Limit() As Double
    Public NEG_Limit() As Double
    'define the profile mode for single axis move
    Public FA_Speed() As Double
    ''' <summary>
    ''' Filled from 8158MC.ini with a zero value replaced by 100000; Load_Config58 stores it but
    ''' does not pass it to the driver.
    ''' </summary>
    Public Speed_range() As Double
    '***********************************************************************
    'Define the single axis move parameters
    '***********************************************************************
    Public Single_axis_move_profile() As Integer
    '***********************************************************************
    'Define the interpolation paremeters
    '***********************************************************************
    Public Two_axis_circular_move_end_pos1() As Double
    ''' <summary>
    ''' This and the other Two_axis_circular_move arrays are indexed by card number j, not by axis,
    ''' because each card contributes one axis pair here. For example, card 1 uses slot 1, while its
    ''' axes sit at 8 and 9.
    ''' </summary>
    Public Two_axis_circular_move_end_pos2() As Double
    Public Two_axis_circular_move_center_pos1() As Double
    Public Two_axis_circular_move_center_pos2() As Double
    'Define the interpolation curve speed
    Public Two_axis_circular_move_speed_min() As Double
    ''' <summary>
    ''' Speed limits, ramp times and S-curve values for the circular move are only read and stored
    ''' by Load_Config58; no driver call in it uses them.
    ''' </summary>
    Public Two_axis_circular_move_speed_max() As Double
    Public Two_axis_circular_move_time_acc() As Double
    Public Two_axis_circular_move_time_dec() As Double
    'Define the interpolation curve acceleration 
    Public Two_axis_circular_move_s_vsacc() As Double
    Public Two_axis_circular_move_s_vsdec() As Double

    ''' <summary>
    ''' Reads every axis setting from 8158.ini, then the circular-move values and the remaining axis
    ''' settings from 8158MC.ini. Only then does it push the complete configuration to each present
    ''' card. Because of this order, the driver sees values from both files together.
    ''' </summary>
    Public Sub Load_Config58()
        Dim DesSection_Axis, DesSection_Card, tempstring As String
        Dim temp As Long
        Dim i, j As Integer

        ' The current cursor is kept so the Finally block can put it back after the wait cursor is
        ' shown.
        Dim temp_cursor As System.Windows.Forms.Cursor = Me.Cursor
        Cursor = System.Windows.Forms.Cursors.WaitCursor
        Try
        ' DesFile is reassigned later to the second file, so after this method returns it names
        ' 8158MC.ini, not this one.
        DesFile = WinDir & "\8158.ini"
        ' Each read starts from a fresh buffer because GetPrivateProfileString writes the value
        ' into the string in place. When a key or the file is missing the default "0" is copied,
        ' so CInt and CDbl then yield 0.
        tempstring = New String(Chr(0), 255)
        'Open the System
        temp = GetPrivateProfileString("System", "MOTIONCREATOR_Ver", "0", tempstring, 256, DesFile)
        tempstring = New String(Chr(0), 255)
        temp = GetPrivateProfileString("System", "DRVIER_Ver", "0", tempstring, 256, DesFile)
        tempstring = New String(Chr(0), 255)
        temp = GetPrivateProfileString("System", "DLL_Ver", "0", tempstring, 256, DesFile)
        'Load the config of each axis
        For j = 0 To MAX_CARDS_PCI_8158 - 1
            If CARDS_PCI_8158_Status(j) Then
                DesSection_Card = "Card" & j.ToString
                tempstring = New String(Chr(0), 255)
                temp = GetPrivateProfileString(DesSection_Card, "FIRMWARE_Ver", "0", tempstring, 256, DesFile)
                ' Each card uses only the first two axes of its block of eight. Card 0 covers axes
                ' 0 and 1, and card 2 covers axes 16 and 17.
                For i = 8 * j To 8 * j + 1
                    DesSection_Axis = "Axis" & i.ToString
                    'Load the stop mode
                    tempstring = New String(Chr(0), 255)
                    ' In this first pass values are only stored; nothing reaches the card until
                    ' the second loop, so the order of these reads does not matter.
                    temp = GetPrivateProfileString(DesSection_Axis, "ALM_logic", "0", tempstring, 256, DesFile)
                    alm_logic(i) = CInt(tempstring)
                    tempstring = New String(Chr(0), 255)
                    temp = GetPrivateProfileString(DesSection_Axis, "ALM_Mode", "0", tempstring, 256, DesFile)
                    alm_mode(i) = CInt(tempstring)

                    tempstring = New String(Chr(0), 255)
                    temp = GetPrivateProfileString(DesSection_Axis, "INP_Enable", "0", tempstring, 256, DesFile)
                    inp_enable(i) = CInt(tempstring)
                    tempstring = New String(Chr(0), 255)
                    temp = GetPrivateProfileString(DesSection_Axis, "INP_Logic", "0", tempstring, 256, DesFile)
                    inp_logic(i) = CInt(tempstring)
                    tempstring = New String(Chr(0), 255)
                    temp = GetPrivateProfileString(DesSection_Axis, "LIMIT_Logic", "0", tempstring, 256, DesFile)
                    LIMIT_Logic(i) = CInt(tempstring)
                    tempstring = New String(Chr(0), 255)
                    temp = GetPrivateProfileString(DesSection_Axis, "PCS_Logic", "0", tempstring, 256, DesFile)
                    pcs_logic(i) = CInt(tempstring)
                    tempstring = New String(Chr(0), 255)
                    temp = GetPrivateProfileString(DesSection_Axis, "LTC_Logic", "0", tempstring, 256, DesFile)
                    ltc_logic(i) = CInt(tempstring)
                    tempstring = New String(Chr(0), 255)
                    temp = GetPrivateProfileString(DesSection_Axis, "ERC_Logic", "0", tempstring, 256, DesFile)
                    erc_logic(i) = CInt(tempstring)
                    tempstring = New String(Chr(0), 255)
                    temp = GetPrivateProfileString(DesSection_Axis, "ERC_Pulse_Width", "0", tempstring, 256, DesFile)
                    ERC_Pulse_Width(i) = CInt(tempstring)
                    tempstring = New String(Chr(0), 255)
                    temp = GetPrivateProfileString(DesSection_Axis, "ERC_Mode", "0", tempstring, 256, DesFile)
                    erc_mode(i) = CInt(tempstring)

                    tempstring = New String(Chr(0), 255)
                    temp = GetPrivateProfileString(DesSection_Axis, "PLS_Iptmode", "0", tempstring, 256, DesFile)
                    PLS_Iptmode(i) = CInt(tempstring)
                    tempstring = New String(Chr(0), 255)
                    temp = GetPrivateProfileString(DesSection_Axis, "PLS_logic", "0", tempstring, 256, DesFile)
                    PLS_logic(i) = CInt(tempstring)
                    tempstring = New String(Chr(0), 255)
                    temp = GetPrivateProfileString(DesSection_Axis, "PLS_outmode", "0", tempstring, 256, DesFile)
                    PLS_outmode(i) = CInt(tempstring)

                    tempstring = New String(Chr(0), 255)
                    temp = GetPrivateProfileString(DesSection_Axis, "Move_Ratio", "0", tempstring, 256, DesFile)
                    ' CDbl and CInt throw InvalidCastException on non-numeric text. The exception
                    ' leaves the method after the Finally block restores the cursor, and any
                    ' arrays already filled keep their new values.
                    move_ratio(i) = CDbl(tempstring)

                    tempstring = New String(Chr(0), 255)
                    temp = GetPrivateProfileString(DesSection_Axis, "LTC_Src", "0", tempstring, 256, DesFile)
                    ltc_src(i) = CInt(tempstring)
                    tempstring = New String(Chr(0), 255)
                    temp = GetPrivateProfileString(DesSection_Axis, "Feedback_Src", "0", tempstring, 256, DesFile)
                    Feedback_Src(i) = CInt(tempstring)
                    tempstring = New String(Chr(0), 255)
                    temp = GetPrivateProfileString(DesSection_Axis, "Home_mode", "0", tempstring, 256, DesFile)
                    Home_mode(i) = CInt(tempstring)
                    tempstring = New String(Chr(0), 255)
                    temp = GetPrivateProfileString(DesSection_Axis, "ORG_Logic", "0", tempstring, 256, DesFile)
                    org_logic(i) = CInt(tempstring)

                    tempstring = New String(Chr(0), 255)
                    temp = GetPrivateProfileString(DesSection_Axis, "EZ_Logic", "0", tempstring, 256, DesFile)
                    ez_logic(i) = CInt(tempstring)
                    tempstring = New String(Chr(0), 255)
                    temp = GetPrivateProfileString(DesSection_Axis, "EZ_Count", "0", tempstring, 256, DesFile)
                    ez_count(i) = CInt(tempstring)
                    tempstring = New String(Chr(0), 255)
                    temp = GetPrivateProfileString(DesSection_Axis, "ERC_Out", "0", tempstring, 256, DesFile)
                    ERC_Out(i) = CInt(tempstring)
                    tempstring = New String(Chr(0), 255)
                    temp = GetPrivateProfileString(DesSection_Axis, "PLUS_Limit", "0", tempstring, 256, DesFile)
                    PLUS_Limit(i) = CDbl(tempstring)
                    tempstring = New String(Chr(0), 255)
                    temp = GetPrivateProfileString(DesSection_Axis, "NEG_Limit", "0", tempstring, 256, DesFile)
                    NEG_Limit(i) = CDbl(tempstring)

                    tempstring = New String(Chr(0), 255)
                    temp = GetPrivateProfileString(DesSection_Axis, "FA_Speed", "0", tempstring, 256, DesFile)
                    FA_Speed(i) = CDbl(tempstring)
                    tempstring = New String(Chr(0), 255)
                    temp = GetPrivateProfileString(DesSection_Axis, "SD_Mode", "0", tempstring, 256, DesFile)
                    sd_mode(i) = CInt(tempstring)
                    tempstring = New String(Chr(0), 255)
                    temp = GetPrivateProfileString(DesSection_Axis, "SD_Logic", "0", tempstring, 256, DesFile)
                    sd_logic(i) = CInt(tempstring)
                    tempstring = New String(Chr(0), 255)
                    temp = GetPrivateProfileString(DesSection_Axis, "SD_Latch", "0", tempstring, 256, DesFile)
                    sd_latch(i) = CInt(tempstring)
                    tempstring = New String(Chr(0), 255)
                    temp = GetPrivateProfileString(DesSection_Axis, "SVON_logic", "0", tempstring, 256, DesFile)
                    SVON_logic(i) = CInt(tempstring)
                    tempstring = New String(Chr(0), 255)
                    temp = GetPrivateProfileString(DesSection_Axis, "Limit_mode", "0", tempstring, 256, DesFile)
                    Limit_mode(i) = CInt(tempstring)
                    ' A zero ratio, including the "0" default for a missing key, is replaced by
                    ' 1.0 before it is sent with B_8158_set_move_ratio.
                    If move_ratio(i) = 0.0 Then
                        move_ratio(i) = 1.0
                    End If
                    ' Speed_range is not read from this file, so this check only guards the
                    ' current array value. The value read later from 8158MC.ini replaces it for
                    ' every configured axis.
                    If Speed_range(i) = 0.0 Then
                        Speed_range(i) = 100000
                    End If

                Next i
            End If
        Next j
        ' The second pass uses a different file and sends settings to the hardware. It depends on
        ' the arrays filled above, so it must run after the first loop.
        DesFile = WinDir & "\8158MC.ini"
        For j = 0 To MAX_CARDS_PCI_8158 - 1
            If CARDS_PCI_8158_Status(j) Then
                DesSection_Card = "Card" & j.ToString
                'read two axis interpolation parameters
                'End Point of circular move
                tempstring = New String(Chr(0), 255)
                temp = GetPrivateProfileString(DesSection_Card, "Two_axis_circular_move_end_pos1", "0", tempstring, 256, DesFile)
                ' Circular-move values are read once per card from a CardN section and stored at
                ' index j.
                Two_axis_circular_move_end_pos1(j) = CDbl(tempstring)

                tempstring = New String(Chr(0), 255)
                temp = GetPrivateProfileString(DesSection_Card, "Two_axis_circular_move_end_pos2", "0", tempstring, 256, DesFile)
                Two_axis_circular_move_end_pos2(j) = CDbl(tempstring)

                'Center Point of circular move
                tempstring = New String(Chr(0), 255)
                temp = GetPrivateProfileString(DesSection_Card, "Two_axis_circular_move_center_pos1", "0", tempstring, 256, DesFile)
                Two_axis_circular_move_center_pos1(j) = CDbl(tempstring)

                tempstring = New String(Chr(0), 255)
                temp = GetPrivateProfileString(DesSection_Card, "Two_axis_circular_move_center_pos2", "0", tempstring, 256, DesFile)
                Two_axis_circular_move_center_pos2(j) = CDbl(tempstring)

                'Minimum Moving Speed of circular move
                tempstring = New String(Chr(0), 255)
                temp = GetPrivateProfileString(DesSection_Card, "Two_axis_circular_move_speed_min", "0", tempstring, 256, DesFile)
                Two_axis_circular_move_speed_min(j) = CDbl(tempstring)

                'Maximum Moving Speed of circular move
                tempstring = New String(Chr(0), 255)
                temp = GetPrivateProfileString(DesSection_Card, "Two_axis_circular_move_speed_max", "0", tempstring, 256, DesFile)
                Two_axis_circular_move_speed_max(j) = CDbl(tempstring)

                'time of acceleration of circular move
                tempstring = New String(Chr(0), 255)
                temp = GetPrivateProfileString(DesSection_Card, "Two_axis_circular_move_time_acc", "0", tempstring, 256, DesFile)
                Two_axis_circular_move_time_acc(j) = CDbl(tempstring)

                'time of deceleration of circular move
                tempstring = New String(Chr(0), 255)
                temp = GetPrivateProfileString(DesSection_Card, "Two_axis_circular_move_time_dec", "0", tempstring, 256, DesFile)
                Two_axis_circular_move_time_dec(j) = CDbl(tempstring)

                'value of S-acceleration of circular move
                tempstring = New String(Chr(0), 255)
                temp = GetPrivateProfileString(DesSection_Card, "Two_axis_circular_move_s_vsacc", "0", tempstring, 256, DesFile)
                Two_axis_circular_move_s_vsacc(j) = CDbl(tempstring)

                'value of S-deceleration of circular move
                tempstring = New String(Chr(0), 255)
                temp = GetPrivateProfileString(DesSection_Card, "Two_axis_circular_move_s_vsdec", "0", tempstring, 256, DesFile)
                Two_axis_circular_move_s_vsdec(j) = CDbl(tempstring)

                ' Same two axes per card as in the first pass; the Axis sections here are those of
                ' 8158MC.ini.
                For i = 8 * j To 8 * j + 1
                    DesSection_Axis = "Axis" & i.ToString
                    'read int factor
                    tempstring = New String(Chr(0), 255)
                    ' A missing key gives 0. The value is sent with B_8158_set_motion_int_factor
                    ' after the servo call for this axis.
                    temp = GetPrivateProfileString(DesSection_Axis, "int_factor", "0", tempstring, 256, DesFile)
                    int_factor(i) = CInt(tempstring)
                    'read hardware/soft limit check
                    tempstring = New String(Chr(0), 255)
                    temp = GetPrivateProfileString(DesSection_Axis, "Soft_Limit_enable", "0", tempstring, 256, DesFile)
                    Soft_Limit_enable(i) = CInt(tempstring)
                    tempstring = New String(Chr(0), 255)
                    temp = GetPrivateProfileString(DesSection_Axis, "Soft_Limit_mode", "0", tempstring, 256, DesFile)
                    Soft_Limit_mode(i) = CInt(tempstring)
                    tempstring = New String(Chr(0), 255)
                    temp = GetPrivateProfileString(DesSection_Axis, "sd_enable", "0", tempstring, 256, DesFile)
                    sd_enable(i) = CInt(tempstring)

                    tempstring = New String(Chr(0), 255)
                    temp = GetPrivateProfileString(DesSection_Axis, "Speed_range", "0", tempstring, 256, DesFile)
                    Speed_range(i) = CDbl(tempstring)
                    ' The same zero-to-100000 default as in the first pass, applied again because
                    ' this read can bring back 0.
                    If Speed_range(i) = 0.0 Then
                        Speed_range(i) = 100000
                    End If
                    'profile mode
                    tempstring = New String(Chr(0), 255)
                    temp = GetPrivateProfileString(DesSection_Axis, "Single_axis_move_profile", "0", tempstring, 256, DesFile)
                    Single_axis_move_profile(i) = CInt(tempstring)
                    tempstring = New String(Chr(0), 255)
                    ' This read overwrites the Home_mode value loaded from 8158.ini, so the value
                    ' from 8158MC.ini is the one passed to B_8158_set_home_config. A missing key
                    ' here keeps the 8158.ini value.
                    temp = GetPrivateProfileString(DesSection_Axis, "Home_mode", CStr(Home_mode(i)), tempstring, 256, DesFile)
                    ' Once this value is stored, every setting for axis i is final. The card is
                    ' then configured in a fixed order: signal logic and I/O modes, ratio and
                    ' sources, home, soft limits and speed, stop modes, the two enables, servo,
                    ' and finally the interrupt factor.
                    Home_mode(i) = CInt(tempstring)
                    'set limit logic
                    PCI_8158.B_8158_set_limit_logic(i, LIMIT_Logic(i))
                    'set position countor source
                    PCI_8158.B_8158_set_pcs_logic(i, pcs_logic(i))

                    'set latch logic
                    PCI_8158.B_8158_set_ltc_logic(i, ltc_logic(i))

                    'set inp
                    PCI_8158.B_8158_set_inp(i, inp_enable(i), inp_logic(i))
                    'set erc
                    PCI_8158.B_8158_set_erc(i, erc_logic(i), ERC_Pulse_Width(i), erc_mode(i))
                    'set ALM
                    PCI_8158.B_8158_set_alm(i, alm_logic(i), alm_mode(i))

                    'set input
                    PCI_8158.B_8158_set_pls_iptmode(i, PLS_Iptmode(i), PLS_logic(i))


                    'set output
                    PCI_8158.B_8158_set_pls_outmode(i, PLS_outmode(i))
                    'set unit 
                    PCI_8158.B_8158_set_move_ratio(i, move_ratio(i))
                    'set ltc source 
                    PCI_8158.B_8158_set_latch_source(i, ltc_src(i))
                    'set feedback source 
                    PCI_8158.B_8158_set_feedback_src(i, Feedback_Src(i))

                    'set home config
                    PCI_8158.B_8158_set_home_config(i, Home_mode(i), org_logic(i), ez_logic(i), ez_count(i), ERC_Out(i))


                    'set soft limit
                    PCI_8158.B_8158_set_soft_limit(i, PLUS_Limit(i), NEG_Limit(i))

                    'set fa speed 
                    PCI_8158.B_8158_set_fa_speed(i, FA_Speed(i))
                    'set servor input 

                    PCI_8158.B_8158_set_sd(i, sd_logic(i), sd_latch(i), sd_mode(i))

                    'set limit stop mode
                    PCI_8158.B_8158_set_limit_mode(i, Limit_mode(i))

                    ' Only the exact value 1 calls the enable function; any other value skips it,
                    ' and nothing in this method disables soft limits.
                    If Soft_Limit_enable(i) = 1 Then
                        PCI_8158.B_8158_enable_soft_limit(i, Soft_Limit_mode(i))
                    End If

                    ' Unlike soft limits, the SD enable value goes to the driver as read, whether
                    ' it is 0, 1 or anything else.
                    PCI_8158.B_8158_enable_sd(i, sd_enable(i))

                    'operating the servo on/off
                    PCI_8158.B_8158_set_servo(i, SVON_logic(i))

                    ' Set last for the axis, after servo state, so the interrupt factor is applied
                    ' to an axis whose other settings are already in place.
                    PCI_8158.B_8158_set_motion_int_factor(i, int_factor(i))

                Next

                ' Runs once per card, after both of its axes are configured. Only even slots are
                ' written: card 0 sets index 0, card 1 index 2 and card 3 index 6, so INT_enable
                ' must be allocated to at least 2 * (MAX_CARDS_PCI_8158 - 1) + 1 entries.
                INT_enable((2 * j)) = 1
                ' The first argument is the card number j, not an axis number, and the value
                ' passed is always the 1 just stored.
                PCI_8158.B_8158_int_control(j, INT_enable(2 * j))
            End If
        Next j
        Finally
        ' The saved cursor is restored when loading ends, also when a read fails.
        Cursor = temp_cursor
        End Try
    End Sub

End Class
