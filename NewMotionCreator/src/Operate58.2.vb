' Reads per-axis motion settings from two INI files in the Windows directory and sends them to the
' card driver through the B_8158_* calls. Load_Config58 makes two passes over the same cards and
' axes. The first pass fills the hardware arrays from 8158.ini. The second pass reads 8158MC.ini,
' then applies both files' values to each axis and finally turns on interrupts for the card. The
' fields are the store shared by both passes: each is indexed by the global axis number, so both
' passes must walk the same card and axis range.
Option Strict Off
Option Explicit On
Imports VB = Microsoft.VisualBasic
Partial Friend Class Operate58
	Inherits System.Windows.Forms.Form
	''' <summary>
	''' These arrays are declared without bounds, so they must be sized to cover every axis index
	''' before Load_Config58 writes to them. Otherwise the first assignment throws, and the Finally
	''' block only restores the cursor.
	''' </summary>
	Dim alm_logic() As Integer
	Dim alm_mode() As Integer
	Dim inp_logic() As Integer
	Dim inp_enable() As Integer
	Dim SVON_logic() As Integer
	Dim LIMIT_Logic() As Integer
	''' <summary>
	''' A Public array with upper bound 128 has 129 slots, indexes 0 to 128. Axis index k is 8 *
	''' card + axis, so card 15 uses 120 to 127, while card 16 would need 128 to 135.
	''' </summary>
	Public org_logic(128) As Integer
	Public ez_logic(128) As Integer
	Public ez_count(128) As Integer
	''' <summary>
	''' Filled twice per axis: first from 8158.ini, then replaced from 8158MC.ini, where the first
	''' value is the default.
	''' </summary>
	Public Home_mode(128) As Integer
	Public ERC_Out(128) As Integer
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
	Dim move_ratio() As Double
	Dim INT_enable() As Integer
	Dim int_factor() As Integer
	Dim Soft_Limit_enable() As Integer
	Dim Soft_Limit_mode() As Integer
	Dim Limit_mode() As Integer
	Dim PLUS_Limit() As Double
	Dim NEG_Limit() As Double
	Dim FA_Speed() As Double
	''' <summary>
	''' A zero here is never kept after loading: both passes replace 0 with 100000.
	''' </summary>
	Public Speed_range(128) As Double
	Public Fix_speed_flag(128) As Integer
	Public Single_axis_move_profile(128) As Integer
	Dim Single_axis_move_repeat_mode() As Integer
	Dim Single_axis_move_position_abs1() As Double
	Dim Single_axis_move_position_abs2() As Double
	Dim Single_axis_move_position_rel() As Double
	Dim Single_axis_move_speed_min() As Double
	Public Single_axis_move_speed_max(128) As Double
	Dim Single_axis_move_time_acc() As Double
	Dim Single_axis_move_time_dec() As Double
	Dim Single_axis_move_s_vsacc() As Double
	Dim Single_axis_move_s_vsdec() As Double
	Dim Single_axis_move_delay() As Double
	Public Manual_Pulser_move_input_mode(128) As Integer
	Public Manual_Pulser_move_input_inverse(128) As Integer
	''' <summary>
	''' Requires WinDir and CARDS_PCI_8158_Status to be set before the call. Only cards flagged True
	''' are read and configured. A key missing from either file reads as "0" and converts to 0,
	''' apart from the replacements for move_ratio, Speed_range and Home_mode.
	''' </summary>
	Sub Load_Config58()
		Dim lRet As Long
		Dim strServer As String
		Dim k As Integer
		Dim strSection As String
		Dim strKey As String
		Dim OldCursor As System.Windows.Forms.Cursor
		
		' The cursor is restored at the end, also when a key value that CInt or CDbl cannot
		' convert throws.
		OldCursor = Me.Cursor
		' The wait cursor stays on through both file passes and every driver call, until the
		' Finally block.
		Me.Cursor = System.Windows.Forms.Cursors.WaitCursor
		Try
		' DesFile is shared outside this method. After the method it points at 8158MC.ini, because
		' the second pass reassigns it.
		DesFile = WinDir & "\8158.ini"
		' Each read starts from a fresh buffer of 255 null characters for the API to write the
		' value into.
		strServer = New String(Chr(0), 255)
		Dim wCardCount As Integer
		' The System section holds version keys. GetPrivateProfileString copies the default "0"
		' into the buffer when a key or the file is missing.
		lRet = GetPrivateProfileString("System", "MOTIONCREATOR_Ver", "0", strServer, 256, DesFile)
		strServer = New String(Chr(0), 255)
		lRet = GetPrivateProfileString("System", "DRVIER_Ver", "0", strServer, 256, DesFile)
		strServer = New String(Chr(0), 255)
		lRet = GetPrivateProfileString("System", "DLL_Ver", "0", strServer, 256, DesFile)
		' Card slots run from 0 to MAX_CARDS_PCI_8158 - 1. A slot whose status is not True is
		' skipped entirely, so its axes keep whatever values they held.
		For wCardCount = 0 To MAX_CARDS_PCI_8158 - 1
			If CARDS_PCI_8158_Status(wCardCount) = True Then
				strSection = "Card" & wCardCount
				' Each card owns eight consecutive axis numbers: card 0 gets 0 to 7, and card 2
				' gets 16 to 23.
				For k = 8 * wCardCount To 8 * wCardCount + 7
					' The section is per axis, not per card, so the "Card" name above is replaced
					' at once. For example, card 1 reads sections Axis8 to Axis15.
					strSection = "Axis" & k
					strServer = New String(Chr(0), 255)
					lRet = GetPrivateProfileString(strSection, "ALM_logic", "0", strServer, 256, DesFile)
					' CInt throws on text it cannot parse, which ends the load for every later
					' axis and card.
					alm_logic(k) = CInt(strServer)
					strServer = New String(Chr(0), 255)
					lRet = GetPrivateProfileString(strSection, "ALM_Mode", "0", strServer, 256, DesFile)
					alm_mode(k) = CInt(strServer)
					strServer = New String(Chr(0), 255)
					lRet = GetPrivateProfileString(strSection, "INP_Enable", "0", strServer, 256, DesFile)
					inp_enable(k) = CInt(strServer)
					strServer = New String(Chr(0), 255)
					lRet = GetPrivateProfileString(strSection, "INP_Logic", "0", strServer, 256, DesFile)
					inp_logic(k) = CInt(strServer)
					strServer = New String(Chr(0), 255)
					lRet = GetPrivateProfileString(strSection, "LIMIT_Logic", "0", strServer, 256, DesFile)
					LIMIT_Logic(k) = CInt(strServer)
					strServer = New String(Chr(0), 255)
					lRet = GetPrivateProfileString(strSection, "PCS_Logic", "0", strServer, 256, DesFile)
					pcs_logic(k) = CInt(strServer)
					strServer = New String(Chr(0), 255)
					lRet = GetPrivateProfileString(strSection, "LTC_Logic", "0", strServer, 256, DesFile)
					ltc_logic(k) = CInt(strServer)
					strServer = New String(Chr(0), 255)
					lRet = GetPrivateProfileString(strSection, "ERC_Logic", "0", strServer, 256, DesFile)
					erc_logic(k) = CInt(strServer)
					strServer = New String(Chr(0), 255)
					lRet = GetPrivateProfileString(strSection, "ERC_Pulse_Width", "0", strServer, 256, DesFile)
					ERC_Pulse_Width(k) = CInt(strServer)
					strServer = New String(Chr(0), 255)
					lRet = GetPrivateProfileString(strSection, "ERC_Mode", "0", strServer, 256, DesFile)
					erc_mode(k) = CInt(strServer)
					strServer = New String(Chr(0), 255)
					lRet = GetPrivateProfileString(strSection, "PLS_Iptmode", "0", strServer, 256, DesFile)
					PLS_Iptmode(k) = CInt(strServer)
					strServer = New String(Chr(0), 255)
					lRet = GetPrivateProfileString(strSection, "PLS_logic", "0", strServer, 256, DesFile)
					PLS_logic(k) = CInt(strServer)
					strServer = New String(Chr(0), 255)
					lRet = GetPrivateProfileString(strSection, "PLS_outmode", "0", strServer, 256, DesFile)
					PLS_outmode(k) = CInt(strServer)
					strServer = New String(Chr(0), 255)
					lRet = GetPrivateProfileString(strSection, "Move_Ratio", "0", strServer, 256, DesFile)
					move_ratio(k) = CDbl(strServer)
					strServer = New String(Chr(0), 255)
					lRet = GetPrivateProfileString(strSection, "LTC_Src", "0", strServer, 256, DesFile)
					ltc_src(k) = CInt(strServer)
					strServer = New String(Chr(0), 255)
					lRet = GetPrivateProfileString(strSection, "Feedback_Src", "0", strServer, 256, DesFile)
					Feedback_Src(k) = CInt(strServer)
					strServer = New String(Chr(0), 255)
					lRet = GetPrivateProfileString(strSection, "Home_mode", "0", strServer, 256, DesFile)
					Home_mode(k) = CInt(strServer)
					strServer = New String(Chr(0), 255)
					lRet = GetPrivateProfileString(strSection, "ORG_Logic", "0", strServer, 256, DesFile)
					org_logic(k) = CInt(strServer)
					strServer = New String(Chr(0), 255)
					lRet = GetPrivateProfileString(strSection, "EZ_Logic", "0", strServer, 256, DesFile)
					ez_logic(k) = CInt(strServer)
					strServer = New String(Chr(0), 255)
					lRet = GetPrivateProfileString(strSection, "EZ_Count", "0", strServer, 256, DesFile)
					ez_count(k) = CInt(strServer)
					strServer = New String(Chr(0), 255)
					lRet = GetPrivateProfileString(strSection, "ERC_Out", "0", strServer, 256, DesFile)
					ERC_Out(k) = CInt(strServer)
					strServer = New String(Chr(0), 255)
					lRet = GetPrivateProfileString(strSection, "PLUS_Limit", "0", strServer, 256, DesFile)
					PLUS_Limit(k) = CDbl(strServer)
					strServer = New String(Chr(0), 255)
					lRet = GetPrivateProfileString(strSection, "NEG_Limit", "0", strServer, 256, DesFile)
					NEG_Limit(k) = CDbl(strServer)
					strServer = New String(Chr(0), 255)
					lRet = GetPrivateProfileString(strSection, "FA_Speed", "0", strServer, 256, DesFile)
					FA_Speed(k) = CDbl(strServer)
					strServer = New String(Chr(0), 255)
					lRet = GetPrivateProfileString(strSection, "SD_Mode", "0", strServer, 256, DesFile)
					sd_mode(k) = CInt(strServer)
					strServer = New String(Chr(0), 255)
					lRet = GetPrivateProfileString(strSection, "SD_Logic", "0", strServer, 256, DesFile)
					sd_logic(k) = CInt(strServer)
					strServer = New String(Chr(0), 255)
					lRet = GetPrivateProfileString(strSection, "SD_Latch", "0", strServer, 256, DesFile)
					sd_latch(k) = CInt(strServer)
					strServer = New String(Chr(0), 255)
					strKey = "SVON_logic"
					lRet = GetPrivateProfileString(strSection, strKey, "0", strServer, 256, DesFile)
					SVON_logic(k) = CInt(strServer)
					strServer = New String(Chr(0), 255)
					strKey = "Limit_mode"
					lRet = GetPrivateProfileString(strSection, strKey, "0", strServer, 256, DesFile)
					Limit_mode(k) = CInt(strServer)
					' A missing or zero ratio becomes 1 before it reaches B_8158_set_move_ratio.
					' For example, an absent Move_Ratio key yields "0", then 0, then 1.
					If move_ratio(k) = 0 Then move_ratio(k) = 1
					' Speed_range has no key in 8158.ini. The second pass reads it and applies the
					' same default of 100000.
					If Speed_range(k) = 0 Then Speed_range(k) = 100000
				Next 
			End If
		Next wCardCount
		' The second pass walks the same cards and axes in the same order. Driver calls happen
		' only here because some of them need values from 8158MC.ini, such as sd_enable,
		' soft-limit state and the final Home_mode.
		DesFile = WinDir & "\8158MC.ini"
		For wCardCount = 0 To MAX_CARDS_PCI_8158 - 1
			If CARDS_PCI_8158_Status(wCardCount) = True Then
				strSection = "Card" & wCardCount
				For k = 8 * wCardCount To 8 * wCardCount + 7
					strSection = "Axis" & k
					strServer = New String(Chr(0), 255)
					lRet = GetPrivateProfileString(strSection, "int_factor", "0", strServer, 256, DesFile)
					int_factor(k) = CInt(strServer)
					strServer = New String(Chr(0), 255)
					lRet = GetPrivateProfileString(strSection, "Soft_Limit_enable", "0", strServer, 256, DesFile)
					Soft_Limit_enable(k) = CInt(strServer)
					strServer = New String(Chr(0), 255)
					lRet = GetPrivateProfileString(strSection, "Soft_Limit_mode", "0", strServer, 256, DesFile)
					Soft_Limit_mode(k) = CInt(strServer)
					strServer = New String(Chr(0), 255)
					lRet = GetPrivateProfileString(strSection, "sd_enable", "0", strServer, 256, DesFile)
					sd_enable(k) = CInt(strServer)
					strServer = New String(Chr(0), 255)
					lRet = GetPrivateProfileString(strSection, "Speed_range", "0", strServer, 256, DesFile)
					Speed_range(k) = CDbl(strServer)
					' A missing or zero speed range becomes 100000. For example, "0" gives 0,
					' which gives 100000.
					If Speed_range(k) = 0 Then Speed_range(k) = 100000
					strServer = New String(Chr(0), 255)
					lRet = GetPrivateProfileString(strSection, "Fix_speed_flag", "0", strServer, 256, DesFile)
					Fix_speed_flag(k) = CInt(strServer)
					strServer = New String(Chr(0), 255)
					lRet = GetPrivateProfileString(strSection, "Single_axis_move_profile", "0", strServer, 256, DesFile)
					Single_axis_move_profile(k) = CInt(strServer)
					strServer = New String(Chr(0), 255)
					lRet = GetPrivateProfileString(strSection, "Single_axis_move_mode", "0", strServer, 256, DesFile)
					Single_axis_move_mode(k) = CInt(strServer)
					strServer = New String(Chr(0), 255)
					lRet = GetPrivateProfileString(strSection, "Single_axis_move_repeat_mode", "0", strServer, 256, DesFile)
					Single_axis_move_repeat_mode(k) = CInt(strServer)
					strServer = New String(Chr(0), 255)
					lRet = GetPrivateProfileString(strSection, "Single_axis_move_position_abs1", "0", strServer, 256, DesFile)
					Single_axis_move_position_abs1(k) = CDbl(strServer)
					strServer = New String(Chr(0), 255)
					lRet = GetPrivateProfileString(strSection, "Single_axis_move_position_abs2", "0", strServer, 256, DesFile)
					Single_axis_move_position_abs2(k) = CDbl(strServer)
					strServer = New String(Chr(0), 255)
					lRet = GetPrivateProfileString(strSection, "Single_axis_move_position_rel", "0", strServer, 256, DesFile)
					Single_axis_move_position_rel(k) = CDbl(strServer)
					strServer = New String(Chr(0), 255)
					lRet = GetPrivateProfileString(strSection, "Single_axis_move_speed_min", "0", strServer, 256, DesFile)
					Single_axis_move_speed_min(k) = CDbl(strServer)
					strServer = New String(Chr(0), 255)
					lRet = GetPrivateProfileString(strSection, "Single_axis_move_speed_max", "0", strServer, 256, DesFile)
					Single_axis_move_speed_max(k) = CDbl(strServer)
					strServer = New String(Chr(0), 255)
					lRet = GetPrivateProfileString(strSection, "Single_axis_move_time_acc", "0", strServer, 256, DesFile)
					Single_axis_move_time_acc(k) = CDbl(strServer)
					strServer = New String(Chr(0), 255)
					lRet = GetPrivateProfileString(strSection, "Single_axis_move_time_dec", "0", strServer, 256, DesFile)
					Single_axis_move_time_dec(k) = CDbl(strServer)
					strServer = New String(Chr(0), 255)
					lRet = GetPrivateProfileString(strSection, "Single_axis_move_s_vsacc", "0", strServer, 256, DesFile)
					Single_axis_move_s_vsacc(k) = CDbl(strServer)
					strServer = New String(Chr(0), 255)
					lRet = GetPrivateProfileString(strSection, "Single_axis_move_s_vsdec", "0", strServer, 256, DesFile)
					Single_axis_move_s_vsdec(k) = CDbl(strServer)
					strServer = New String(Chr(0), 255)
					lRet = GetPrivateProfileString(strSection, "Single_axis_move_delay", "0", strServer, 256, DesFile)
					Single_axis_move_delay(k) = CDbl(strServer)
					strServer = New String(Chr(0), 255)
					lRet = GetPrivateProfileString(strSection, "Manual_Pulser_move_input_mode", "0", strServer, 256, DesFile)
					Manual_Pulser_move_input_mode(k) = CInt(strServer)
					strServer = New String(Chr(0), 255)
					lRet = GetPrivateProfileString(strSection, "Manual_Pulser_move_input_inverse", "0", strServer, 256, DesFile)
					Manual_Pulser_move_input_inverse(k) = CInt(strServer)
					strServer = New String(Chr(0), 255)
					' Home_mode was already read from the first file. This read replaces it, so
					' set_home_config gets the second file's value, or the first's if the key is
					' absent.
					lRet = GetPrivateProfileString(strSection, "Home_mode", CStr(Home_mode(k)), strServer, 256, DesFile)
					Home_mode(k) = CInt(strServer)
					' By this point both files have been read for axis k, so each setter gets the
					' merged values. The axis is fully configured before the loop moves on to axis
					' k + 1.
					Call B_8158_set_limit_logic(k, LIMIT_Logic(k))
					Call B_8158_set_pcs_logic(k, pcs_logic(k))
					Call B_8158_set_ltc_logic(k, ltc_logic(k))
					Call B_8158_set_inp(k, inp_enable(k), inp_logic(k))
					Call B_8158_set_erc(k, erc_logic(k), ERC_Pulse_Width(k), erc_mode(k))
					Call B_8158_set_alm(k, alm_logic(k), alm_mode(k))
					Call B_8158_set_pls_iptmode(k, PLS_Iptmode(k), PLS_logic(k))
					Call B_8158_set_pls_outmode(k, PLS_outmode(k))
					Call B_8158_set_move_ratio(k, move_ratio(k))
					Call B_8158_set_latch_source(k, ltc_src(k))
					Call B_8158_set_feedback_src(k, Feedback_Src(k))
					' Passes Home_mode after the 8158MC.ini read, while the origin, EZ and ERC
					' values come from 8158.ini.
					Call B_8158_set_home_config(k, Home_mode(k), org_logic(k), ez_logic(k), ez_count(k), ERC_Out(k))
					' CInt rounds to the nearest even integer at a half: 2.5 gives 2 and 3.5 gives
					' 4. A limit outside the Integer range throws an OverflowException before the
					' limits are sent.
					Call B_8158_set_soft_limit(k, CInt(PLUS_Limit(k)), CInt(NEG_Limit(k)))
					Call B_8158_set_fa_speed(k, FA_Speed(k))
					Call B_8158_set_sd(k, sd_logic(k), sd_latch(k), sd_mode(k))
					Call B_8158_set_limit_mode(k, Limit_mode(k))
					' Only the value 1 triggers a call. With 0 or any other value, no soft-limit
					' enable or disable is sent for the axis.
					If Soft_Limit_enable(k) = 1 Then
						Call B_8158_enable_soft_limit(k, Soft_Limit_mode(k))
					End If
					' sd_enable goes to the driver exactly as read, so a missing key sends 0.
					Call B_8158_enable_sd(k, sd_enable(k))
					' The servo call comes after all other settings for the axis have been sent.
					Call B_8158_set_servo(k, SVON_logic(k))
					Call B_8158_set_motion_int_factor(k, int_factor(k))
				Next 
				' Interrupts are switched on once per card, after all eight axes are set up. The
				' flag is stored at index 2 * card, so card 3 uses INT_enable(6).
				INT_enable(2 * wCardCount) = 1
				Call B_8158_int_control(wCardCount, INT_enable(2 * wCardCount))
			End If
		Next wCardCount
		Finally
		' Runs on normal exit and on any exception from parsing or a driver call, so the form
		' never keeps the wait cursor.
		Me.Cursor = OldCursor
		End Try
	End Sub
End Class
