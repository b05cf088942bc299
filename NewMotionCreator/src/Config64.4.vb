' Builds a short help text for one setting of the Config64 form and shows it in TextBox1 on
' frmhelpa. The method maps a key string, such as "grp_alm_logic_1" or "Next_Axis", to text made
' of Visual Basic statements. For most keys these are the array assignment for the axis in
' intChoiceAxisNo, followed by the B_8164_ call that receives the value. The text is gathered in
' txtfrmhelp, a class member rather than a local, and copied to the text box as the single last
' step. Nothing here changes an array, a card or an axis; the statements are only displayed as
' text.
Option Strict Off
Option Explicit On
Imports VB = Microsoft.VisualBasic
Imports Microsoft.Win32
Imports System
Partial Friend Class Config64
	Inherits System.Windows.Forms.Form
	
	''' <summary>
	''' Takes the key by value; the key names a control group plus an option index. Every matching
	''' Case replaces the help text with the statements for that choice, and the shared display step
	''' at the end then shows it. A key that matches no Case leaves txtfrmhelp as the previous call
	''' left it, so that older text is shown again.
	''' </summary>
	Private Sub frmhelp_txt(ByVal sendbox As String)
		
		' Holds a local copy of the key; the Select Case below tests only this value, so sendbox
		' is not read again after the copy.
		Dim Data_Set As String
		
		' Because sendbox is passed ByVal, the caller's string is unaffected either way, so
		' Data_Set and sendbox are interchangeable here.
		Data_Set = sendbox
		
		' Keys are matched exactly as written under Option Compare Binary, so letter case matters.
		' The ERC time keys use "grp_ERC_time_" while the ERC logic keys use "grp_erc_logic_", and
		' the home keys mix "grp_EZ_logic_" with "grp_org_logic_". There is no Case Else, and each
		' key appears in only one Case.
		Select Case Data_Set
			
			' The four alm keys, logic 0 and 1 and mode 0 and 1, all end in the same call line,
			' because B_8164_set_alm takes both alm_logic and alm_mode for the axis. Only the
			' first line, the assignment, differs between them.
			Case "grp_alm_logic_0"
				
				' Clearing first matters: the lines below append with &, so without this reset the
				' new text would follow whatever the previous call left in txtfrmhelp.
				txtfrmhelp = ""
				
				' The first shown line sets the array element for the current axis to the option
				' index, which is the number at the end of the key, here 0.
				txtfrmhelp = txtfrmhelp & "alm_logic(intChoiceAxisNo) = 0                                                        " & vbCrLf
				' A line of spaces ending in vbCrLf shows as an empty line between the assignment
				' and the call. Its spaces match the padded width of the line above.
				txtfrmhelp = txtfrmhelp & "                                                                                      " & vbCrLf
				' The call passes array elements rather than a literal, so the shown order is
				' assign first, then call. The other argument, alm_mode, is read with whatever
				' value that axis already holds.
				txtfrmhelp = txtfrmhelp & "B_8164_set_alm(intChoiceAxisNo, alm_logic(intChoiceAxisNo), alm_mode(intChoiceAxisNo))" & vbCrLf
				
			' Same three lines as the previous case, with the value 1 in the assignment; the call
			' line is unchanged.
			Case "grp_alm_logic_1"
				
				txtfrmhelp = ""
				
				' For example, with intChoiceAxisNo at 2 the snippet would store 1 in alm_logic(2)
				' and pass alm_logic(2) and alm_mode(2) to the call.
				txtfrmhelp = txtfrmhelp & "alm_logic(intChoiceAxisNo) = 1                                                        " & vbCrLf
				txtfrmhelp = txtfrmhelp & "                                                                                      " & vbCrLf
				txtfrmhelp = txtfrmhelp & "B_8164_set_alm(intChoiceAxisNo, alm_logic(intChoiceAxisNo), alm_mode(intChoiceAxisNo))" & vbCrLf
				
			' Mode keys change alm_mode and leave alm_logic in the shown call as it stands; the
			' call text is identical to the logic cases.
			Case "grp_alm_mode_0"
				
				txtfrmhelp = ""
				
				txtfrmhelp = txtfrmhelp & "alm_mode(intChoiceAxisNo) = 0                                                         " & vbCrLf
				txtfrmhelp = txtfrmhelp & "                                                                                      " & vbCrLf
				txtfrmhelp = txtfrmhelp & "B_8164_set_alm(intChoiceAxisNo, alm_logic(intChoiceAxisNo), alm_mode(intChoiceAxisNo))" & vbCrLf
				
			' alm_mode with the value 1; same call line as the three cases above.
			Case "grp_alm_mode_1"
				
				txtfrmhelp = ""
				
				txtfrmhelp = txtfrmhelp & "alm_mode(intChoiceAxisNo) = 1                                                         " & vbCrLf
				txtfrmhelp = txtfrmhelp & "                                                                                      " & vbCrLf
				txtfrmhelp = txtfrmhelp & "B_8164_set_alm(intChoiceAxisNo, alm_logic(intChoiceAxisNo), alm_mode(intChoiceAxisNo))" & vbCrLf
				
			' Every inp case shows the same call, which passes inp_enable before inp_logic, even
			' though the logic keys are handled first here.
			Case "grp_inp_logic_0"
				
				txtfrmhelp = ""
				
				txtfrmhelp = txtfrmhelp & "inp_logic(intChoiceAxisNo) = 0                                                          " & vbCrLf
				txtfrmhelp = txtfrmhelp & "                                                                                        " & vbCrLf
				txtfrmhelp = txtfrmhelp & "B_8164_set_inp(intChoiceAxisNo, inp_enable(intChoiceAxisNo), inp_logic(intChoiceAxisNo))" & vbCrLf
				
			' inp_logic with the value 1; only the assignment differs from the case above.
			Case "grp_inp_logic_1"
				
				txtfrmhelp = ""
				
				txtfrmhelp = txtfrmhelp & "inp_logic(intChoiceAxisNo) = 1                                                          " & vbCrLf
				txtfrmhelp = txtfrmhelp & "                                                                                        " & vbCrLf
				txtfrmhelp = txtfrmhelp & "B_8164_set_inp(intChoiceAxisNo, inp_enable(intChoiceAxisNo), inp_logic(intChoiceAxisNo))" & vbCrLf
				
			' Enable keys reuse the call line of the logic keys; only the array named in the
			' assignment changes.
			Case "grp_inp_enable_0"
				
				txtfrmhelp = ""
				
				txtfrmhelp = txtfrmhelp & "inp_enable(intChoiceAxisNo) = 0                                                         " & vbCrLf
				txtfrmhelp = txtfrmhelp & "                                                                                        " & vbCrLf
				txtfrmhelp = txtfrmhelp & "B_8164_set_inp(intChoiceAxisNo, inp_enable(intChoiceAxisNo), inp_logic(intChoiceAxisNo))" & vbCrLf
				
			' inp_enable with the value 1, followed by the shared inp call.
			Case "grp_inp_enable_1"
				
				txtfrmhelp = ""
				
				txtfrmhelp = txtfrmhelp & "inp_enable(intChoiceAxisNo) = 1                                                         " & vbCrLf
				txtfrmhelp = txtfrmhelp & "                                                                                        " & vbCrLf
				txtfrmhelp = txtfrmhelp & "B_8164_set_inp(intChoiceAxisNo, inp_enable(intChoiceAxisNo), inp_logic(intChoiceAxisNo))" & vbCrLf
				
			' ERC logic cases show a call that reads both erc_logic and ERC_time from the arrays
			' for the axis.
			Case "grp_erc_logic_0"
				
				txtfrmhelp = ""
				
				txtfrmhelp = txtfrmhelp & "erc_logic(intChoiceAxisNo) = 0                                                        " & vbCrLf
				txtfrmhelp = txtfrmhelp & "                                                                                      " & vbCrLf
				txtfrmhelp = txtfrmhelp & "B_8164_set_erc(intChoiceAxisNo, erc_logic(intChoiceAxisNo), ERC_time(intChoiceAxisNo))" & vbCrLf
				
			' erc_logic with the value 1; the call still reads ERC_time from its array.
			Case "grp_erc_logic_1"
				
				txtfrmhelp = ""
				
				txtfrmhelp = txtfrmhelp & "erc_logic(intChoiceAxisNo) = 1                                                        " & vbCrLf
				txtfrmhelp = txtfrmhelp & "                                                                                      " & vbCrLf
				txtfrmhelp = txtfrmhelp & "B_8164_set_erc(intChoiceAxisNo, erc_logic(intChoiceAxisNo), ERC_time(intChoiceAxisNo))" & vbCrLf
				
			' The ERC time keys run from 0 through 6, and they differ from the logic cases. The
			' shown call has the chosen number written as a literal third argument instead of
			' ERC_time(intChoiceAxisNo), so the value appears twice. For example, key
			' "grp_ERC_time_3" shows ERC_time(intChoiceAxisNo) = 3 and a call ending in ", 3)".
			Case "grp_ERC_time_0"
				
				txtfrmhelp = ""
				
				' The assignment line still names the array element, so each ERC time text pairs a
				' stored value on this line with a literal in the call below.
				txtfrmhelp = txtfrmhelp & "ERC_time(intChoiceAxisNo) = 0                                 " & vbCrLf
				txtfrmhelp = txtfrmhelp & "                                                              " & vbCrLf
				txtfrmhelp = txtfrmhelp & "B_8164_set_erc(intChoiceAxisNo, erc_logic(intChoiceAxisNo), 0)" & vbCrLf
				
			' Value 1; the literal in the call line matches the number in the assignment.
			Case "grp_ERC_time_1"
				
				txtfrmhelp = ""
				
				txtfrmhelp = txtfrmhelp & "ERC_time(intChoiceAxisNo) = 1                                 " & vbCrLf
				txtfrmhelp = txtfrmhelp & "                                                              " & vbCrLf
				txtfrmhelp = txtfrmhelp & "B_8164_set_erc(intChoiceAxisNo, erc_logic(intChoiceAxisNo), 1)" & vbCrLf
				
			' Value 2, same layout as the other ERC time cases.
			Case "grp_ERC_time_2"
				
				txtfrmhelp = ""
				
				txtfrmhelp = txtfrmhelp & "ERC_time(intChoiceAxisNo) = 2                                 " & vbCrLf
				txtfrmhelp = txtfrmhelp & "                                                              " & vbCrLf
				txtfrmhelp = txtfrmhelp & "B_8164_set_erc(intChoiceAxisNo, erc_logic(intChoiceAxisNo), 2)" & vbCrLf
				
			' Value 3, literal 3 in the call.
			Case "grp_ERC_time_3"
				
				txtfrmhelp = ""
				
				txtfrmhelp = txtfrmhelp & "ERC_time(intChoiceAxisNo) = 3                                 " & vbCrLf
				txtfrmhelp = txtfrmhelp & "                                                              " & vbCrLf
				txtfrmhelp = txtfrmhelp & "B_8164_set_erc(intChoiceAxisNo, erc_logic(intChoiceAxisNo), 3)" & vbCrLf
				
			' Value 4, literal 4 in the call.
			Case "grp_ERC_time_4"
				
				txtfrmhelp = ""
				
				txtfrmhelp = txtfrmhelp & "ERC_time(intChoiceAxisNo) = 4                                 " & vbCrLf
				txtfrmhelp = txtfrmhelp & "                                                              " & vbCrLf
				txtfrmhelp = txtfrmhelp & "B_8164_set_erc(intChoiceAxisNo, erc_logic(intChoiceAxisNo), 4)" & vbCrLf
				
			' Value 5, literal 5 in the call.
			Case "grp_ERC_time_5"
				
				txtfrmhelp = ""
				
				txtfrmhelp = txtfrmhelp & "ERC_time(intChoiceAxisNo) = 5                                 " & vbCrLf
				txtfrmhelp = txtfrmhelp & "                                                              " & vbCrLf
				txtfrmhelp = txtfrmhelp & "B_8164_set_erc(intChoiceAxisNo, erc_logic(intChoiceAxisNo), 5)" & vbCrLf
				
			' Value 6 is the highest ERC time key handled; any higher number matches no Case and
			' re-shows the previous text.
			Case "grp_ERC_time_6"
				
				txtfrmhelp = ""
				
				txtfrmhelp = txtfrmhelp & "ERC_time(intChoiceAxisNo) = 6                                 " & vbCrLf
				txtfrmhelp = txtfrmhelp & "                                                              " & vbCrLf
				txtfrmhelp = txtfrmhelp & "B_8164_set_erc(intChoiceAxisNo, erc_logic(intChoiceAxisNo), 6)" & vbCrLf
				
			' el_mode takes one value per axis, so the shown call passes only el_mode besides the
			' axis number.
			Case "grp_el_mode_0"
				
				txtfrmhelp = ""
				
				txtfrmhelp = txtfrmhelp & "el_mode(intChoiceAxisNo) = 0                            " & vbCrLf
				txtfrmhelp = txtfrmhelp & "                                                        " & vbCrLf
				txtfrmhelp = txtfrmhelp & "B_8164_set_el(intChoiceAxisNo, el_mode(intChoiceAxisNo))" & vbCrLf
				
			' el_mode with the value 1; same single-value call.
			Case "grp_el_mode_1"
				
				txtfrmhelp = ""
				
				txtfrmhelp = txtfrmhelp & "el_mode(intChoiceAxisNo) = 1                            " & vbCrLf
				txtfrmhelp = txtfrmhelp & "                                                        " & vbCrLf
				txtfrmhelp = txtfrmhelp & "B_8164_set_el(intChoiceAxisNo, el_mode(intChoiceAxisNo))" & vbCrLf
				
			' The origin logic and EZ logic keys show the same six-argument call. Changing one
			' value still shows all of home_move_mode, org_logic, ez_logic, ez_count and
			' ERC_output, since the call takes them together.
			Case "grp_org_logic_0"
				
				txtfrmhelp = ""
				
				txtfrmhelp = txtfrmhelp & "org_logic(intChoiceAxisNo) = 0                          " & vbCrLf
				txtfrmhelp = txtfrmhelp & "                                                        " & vbCrLf
				' Every argument after the axis comes from a per-axis array indexed by
				' intChoiceAxisNo, so the text is the same for every axis; only the array contents
				' would differ.
				txtfrmhelp = txtfrmhelp & "B_8164_set_home_config(intChoiceAxisNo, home_move_mode(intChoiceAxisNo), org_logic(intChoiceAxisNo), ez_logic(intChoiceAxisNo), ez_count(intChoiceAxisNo), ERC_output(intChoiceAxisNo))" & vbCrLf
				
			' org_logic with the value 1; the call line is copied unchanged.
			Case "grp_org_logic_1"
				
				txtfrmhelp = ""
				
				txtfrmhelp = txtfrmhelp & "org_logic(intChoiceAxisNo) = 1                          " & vbCrLf
				txtfrmhelp = txtfrmhelp & "                                                        " & vbCrLf
				txtfrmhelp = txtfrmhelp & "B_8164_set_home_config(intChoiceAxisNo, home_move_mode(intChoiceAxisNo), org_logic(intChoiceAxisNo), ez_logic(intChoiceAxisNo), ez_count(intChoiceAxisNo), ERC_output(intChoiceAxisNo))" & vbCrLf
				
			' Only the assignment line differs from the org_logic cases; the six-argument call is
			' repeated as is.
			Case "grp_EZ_logic_0"
				
				txtfrmhelp = ""
				
				txtfrmhelp = txtfrmhelp & "ez_logic(intChoiceAxisNo) = 0                           " & vbCrLf
				txtfrmhelp = txtfrmhelp & "                                                        " & vbCrLf
				txtfrmhelp = txtfrmhelp & "B_8164_set_home_config(intChoiceAxisNo, home_move_mode(intChoiceAxisNo), org_logic(intChoiceAxisNo), ez_logic(intChoiceAxisNo), ez_count(intChoiceAxisNo), ERC_output(intChoiceAxisNo))" & vbCrLf
				
			' ez_logic with the value 1, followed by the same home configuration call.
			Case "grp_EZ_logic_1"
				
				txtfrmhelp = ""
				
				txtfrmhelp = txtfrmhelp & "ez_logic(intChoiceAxisNo) = 1                           " & vbCrLf
				txtfrmhelp = txtfrmhelp & "                                                        " & vbCrLf
				txtfrmhelp = txtfrmhelp & "B_8164_set_home_config(intChoiceAxisNo, home_move_mode(intChoiceAxisNo), org_logic(intChoiceAxisNo), ez_logic(intChoiceAxisNo), ez_count(intChoiceAxisNo), ERC_output(intChoiceAxisNo))" & vbCrLf
				
			' The four sd settings, enable, logic, mode and latch, each have keys 0 and 1. All
			' eight cases show the same call, which passes the four arrays in the order enable,
			' logic, latch, mode, while the keys here come in the order enable, logic, mode,
			' latch.
			Case "grp_sd_enable_0"
				
				txtfrmhelp = ""
				
				txtfrmhelp = txtfrmhelp & "sd_enable(intChoiceAxisNo) = 0                          " & vbCrLf
				txtfrmhelp = txtfrmhelp & "                                                        " & vbCrLf
				' The argument order in the shown call is axis, sd_enable, sd_logic, sd_latch,
				' sd_mode.
				txtfrmhelp = txtfrmhelp & "B_8164_set_sd(intChoiceAxisNo, sd_enable(intChoiceAxisNo), sd_logic(intChoiceAxisNo), sd_latch(intChoiceAxisNo), sd_mode(intChoiceAxisNo))" & vbCrLf
				
			' sd_enable with the value 1; same four-array call.
			Case "grp_sd_enable_1"
				
				txtfrmhelp = ""
				
				txtfrmhelp = txtfrmhelp & "sd_enable(intChoiceAxisNo) = 1                          " & vbCrLf
				txtfrmhelp = txtfrmhelp & "                                                        " & vbCrLf
				txtfrmhelp = txtfrmhelp & "B_8164_set_sd(intChoiceAxisNo, sd_enable(intChoiceAxisNo), sd_logic(intChoiceAxisNo), sd_latch(intChoiceAxisNo), sd_mode(intChoiceAxisNo))" & vbCrLf
				
			' sd_logic keys change only the second array in the call.
			Case "grp_sd_logic_0"
				
				txtfrmhelp = ""
				
				txtfrmhelp = txtfrmhelp & "sd_logic(intChoiceAxisNo) = 0                           " & vbCrLf
				txtfrmhelp = txtfrmhelp & "                                                        " & vbCrLf
				txtfrmhelp = txtfrmhelp & "B_8164_set_sd(intChoiceAxisNo, sd_enable(intChoiceAxisNo), sd_logic(intChoiceAxisNo), sd_latch(intChoiceAxisNo), sd_mode(intChoiceAxisNo))" & vbCrLf
				
			Case "grp_sd_logic_1"
				
				txtfrmhelp = ""
				
				txtfrmhelp = txtfrmhelp & "sd_logic(intChoiceAxisNo) = 1                           " & vbCrLf
				txtfrmhelp = txtfrmhelp & "                                                        " & vbCrLf
				txtfrmhelp = txtfrmhelp & "B_8164_set_sd(intChoiceAxisNo, sd_enable(intChoiceAxisNo), sd_logic(intChoiceAxisNo), sd_latch(intChoiceAxisNo), sd_mode(intChoiceAxisNo))" & vbCrLf
				
			' sd_mode keys change the last argument of the call, even though they are handled
			' before the latch keys.
			Case "grp_sd_mode_0"
				
				txtfrmhelp = ""
				
				txtfrmhelp = txtfrmhelp & "sd_mode(intChoiceAxisNo) = 0                            " & vbCrLf
				txtfrmhelp = txtfrmhelp & "                                                        " & vbCrLf
				txtfrmhelp = txtfrmhelp & "B_8164_set_sd(intChoiceAxisNo, sd_enable(intChoiceAxisNo), sd_logic(intChoiceAxisNo), sd_latch(intChoiceAxisNo), sd_mode(intChoiceAxisNo))" & vbCrLf
				
			Case "grp_sd_mode_1"
				
				txtfrmhelp = ""
				
				txtfrmhelp = txtfrmhelp & "sd_mode(intChoiceAxisNo) = 1                            " & vbCrLf
				txtfrmhelp = txtfrmhelp & "                                                        " & vbCrLf
				txtfrmhelp = txtfrmhelp & "B_8164_set_sd(intChoiceAxisNo, sd_enable(intChoiceAxisNo), sd_logic(intChoiceAxisNo), sd_latch(intChoiceAxisNo), sd_mode(intChoiceAxisNo))" & vbCrLf
				
			' sd_latch keys change the third argument of the call.
			Case "grp_sd_latch_0"
				
				txtfrmhelp = ""
				
				txtfrmhelp = txtfrmhelp & "sd_latch(intChoiceAxisNo) = 0                           " & vbCrLf
				txtfrmhelp = txtfrmhelp & "                                                        " & vbCrLf
				txtfrmhelp = txtfrmhelp & "B_8164_set_sd(intChoiceAxisNo, sd_enable(intChoiceAxisNo), sd_logic(intChoiceAxisNo), sd_latch(intChoiceAxisNo), sd_mode(intChoiceAxisNo))" & vbCrLf
				
			Case "grp_sd_latch_1"
				
				txtfrmhelp = ""
				
				txtfrmhelp = txtfrmhelp & "sd_latch(intChoiceAxisNo) = 1                           " & vbCrLf
				txtfrmhelp = txtfrmhelp & "                                                        " & vbCrLf
				txtfrmhelp = txtfrmhelp & "B_8164_set_sd(intChoiceAxisNo, sd_enable(intChoiceAxisNo), sd_logic(intChoiceAxisNo), sd_latch(intChoiceAxisNo), sd_mode(intChoiceAxisNo))" & vbCrLf
				
			' ltc_logic has keys 0 and 1 and a call that takes only the axis and that one value.
			Case "grp_ltc_logic_0"
				
				txtfrmhelp = ""
				
				txtfrmhelp = txtfrmhelp & "ltc_logic(intChoiceAxisNo) = 0                                   " & vbCrLf
				txtfrmhelp = txtfrmhelp & "                                                                 " & vbCrLf
				txtfrmhelp = txtfrmhelp & "B_8164_set_ltc_logic(intChoiceAxisNo, ltc_logic(intChoiceAxisNo))" & vbCrLf
				
			' ltc_logic with the value 1; same call line.
			Case "grp_ltc_logic_1"
				
				txtfrmhelp = ""
				
				txtfrmhelp = txtfrmhelp & "ltc_logic(intChoiceAxisNo) = 1                                   " & vbCrLf
				txtfrmhelp = txtfrmhelp & "                                                                 " & vbCrLf
				txtfrmhelp = txtfrmhelp & "B_8164_set_ltc_logic(intChoiceAxisNo, ltc_logic(intChoiceAxisNo))" & vbCrLf
				
			' Unlike the setting cases, the text is assigned directly, so it needs no reset and
			' ends without vbCrLf. The shown statement moves to the next card by adding 1, and no
			' wrap-around or limit is shown.
			Case "Next_Card"
				
				' A single line that replaces any text from a previous key in one assignment.
				txtfrmhelp = "intChoiceCardNo = intChoiceCardNo + 1"
				
			' Same form as the card key, but it advances intChoiceAxisNo, the index every other
			' snippet uses.
			Case "Next_Axis"
				
				txtfrmhelp = "intChoiceAxisNo = intChoiceAxisNo + 1"
				
			' Pulse output mode keys run from 0 to 7, eight cases with the same layout; only the
			' number in the assignment changes.
			Case "grp_Pulse_output_mode_0"
				
				txtfrmhelp = ""
				
				txtfrmhelp = txtfrmhelp & "Pulse_output_mode(intChoiceAxisNo) = 0                                     " & vbCrLf
				txtfrmhelp = txtfrmhelp & "                                                                           " & vbCrLf
				' Besides the axis, the call takes only Pulse_output_mode, read back from the
				' array after the assignment above.
				txtfrmhelp = txtfrmhelp & "B_8164_set_pls_outmode(intChoiceAxisNo, Pulse_output_mode(intChoiceAxisNo))" & vbCrLf
				
			' In this case the call line begins with one extra space and the padded lines are one
			' column wider, so this text shows one column further right than modes 0 and 2 to 7.
			Case "grp_Pulse_output_mode_1"
				
				txtfrmhelp = ""
				
				txtfrmhelp = txtfrmhelp & "Pulse_output_mode(intChoiceAxisNo) = 1                                      " & vbCrLf
				txtfrmhelp = txtfrmhelp & "                                                                            " & vbCrLf
				txtfrmhelp = txtfrmhelp & " B_8164_set_pls_outmode(intChoiceAxisNo, Pulse_output_mode(intChoiceAxisNo))" & vbCrLf
				
			' Pulse output mode 2; same call as mode 0.
			Case "grp_Pulse_output_mode_2"
				
				txtfrmhelp = ""
				
				txtfrmhelp = txtfrmhelp & "Pulse_output_mode(intChoiceAxisNo) = 2                                     " & vbCrLf
				txtfrmhelp = txtfrmhelp & "                                                                           " & vbCrLf
				txtfrmhelp = txtfrmhelp & "B_8164_set_pls_outmode(intChoiceAxisNo, Pulse_output_mode(intChoiceAxisNo))" & vbCrLf
				
			' Mode 3, same layout.
			Case "grp_Pulse_output_mode_3"
				
				txtfrmhelp = ""
				
				txtfrmhelp = txtfrmhelp & "Pulse_output_mode(intChoiceAxisNo) = 3                                     " & vbCrLf
				txtfrmhelp = txtfrmhelp & "                                                                           " & vbCrLf
				txtfrmhelp = txtfrmhelp & "B_8164_set_pls_outmode(intChoiceAxisNo, Pulse_output_mode(intChoiceAxisNo))" & vbCrLf
				
			' Mode 4, same layout.
			Case "grp_Pulse_output_mode_4"
				
				txtfrmhelp = ""
				
				txtfrmhelp = txtfrmhelp & "Pulse_output_mode(intChoiceAxisNo) = 4                                     " & vbCrLf
				txtfrmhelp = txtfrmhelp & "                                                                           " & vbCrLf
				txtfrmhelp = txtfrmhelp & "B_8164_set_pls_outmode(intChoiceAxisNo, Pulse_output_mode(intChoiceAxisNo))" & vbCrLf
				
			' Mode 5, same layout.
			Case "grp_Pulse_output_mode_5"
				
				txtfrmhelp = ""
				
				txtfrmhelp = txtfrmhelp & "Pulse_output_mode(intChoiceAxisNo) = 5                                     " & vbCrLf
				txtfrmhelp = txtfrmhelp & "                                                                           " & vbCrLf
				txtfrmhelp = txtfrmhelp & "B_8164_set_pls_outmode(intChoiceAxisNo, Pulse_output_mode(intChoiceAxisNo))" & vbCrLf
				
			' Mode 6, same layout.
			Case "grp_Pulse_output_mode_6"
				
				txtfrmhelp = ""
				
				txtfrmhelp = txtfrmhelp & "Pulse_output_mode(intChoiceAxisNo) = 6                                     " & vbCrLf
				txtfrmhelp = txtfrmhelp & "                                                                           " & vbCrLf
				txtfrmhelp = txtfrmhelp & "B_8164_set_pls_outmode(intChoiceAxisNo, Pulse_output_mode(intChoiceAxisNo))" & vbCrLf
				
			' Mode 7 is the highest output mode handled; any other number matches no Case.
			Case "grp_Pulse_output_mode_7"
				
				txtfrmhelp = ""
				
				txtfrmhelp = txtfrmhelp & "Pulse_output_mode(intChoiceAxisNo) = 7                                     " & vbCrLf
				txtfrmhelp = txtfrmhelp & "                                                                           " & vbCrLf
				txtfrmhelp = txtfrmhelp & "B_8164_set_pls_outmode(intChoiceAxisNo, Pulse_output_mode(intChoiceAxisNo))" & vbCrLf
				
			' Choices 0 and 1 for Pulse_input_source show B_8164_set_feedback_src with that array
			' element for the axis.
			Case "grp_Pulse_input_source_0"
				
				txtfrmhelp = ""
				
				txtfrmhelp = txtfrmhelp & "Pulse_input_source(intChoiceAxisNo) = 0                                      " & vbCrLf
				txtfrmhelp = txtfrmhelp & "                                                                             " & vbCrLf
				txtfrmhelp = txtfrmhelp & "B_8164_set_feedback_src(intChoiceAxisNo, Pulse_input_source(intChoiceAxisNo))" & vbCrLf
				
			' Pulse_input_source with the value 1; same call.
			Case "grp_Pulse_input_source_1"
				
				txtfrmhelp = ""
				
				txtfrmhelp = txtfrmhelp & "Pulse_input_source(intChoiceAxisNo) = 1                                      " & vbCrLf
				txtfrmhelp = txtfrmhelp & "                                                                             " & vbCrLf
				txtfrmhelp = txtfrmhelp & "B_8164_set_feedback_src(intChoiceAxisNo, Pulse_input_source(intChoiceAxisNo))" & vbCrLf
				
			' This key comes from a text box rather than a numbered choice, so its snippet
			' converts txt_move_ratio.Text with CDbl before the call. The method only builds the
			' text; it neither reads that box nor converts anything, so a non-numeric entry causes
			' no error here.
			Case "txt_move_ratio"
				
				txtfrmhelp = ""
				
				' txt_move_ratio appears here only as text inside the string; no control is
				' touched by this line.
				txtfrmhelp = txtfrmhelp & "move_ratio(intChoiceAxisNo) = CDbl(txt_move_ratio.Text)            " & vbCrLf
				txtfrmhelp = txtfrmhelp & "                                                                   " & vbCrLf
				' move_ratio is passed from the array, so the shown snippet stores the converted
				' value before the call uses it.
				txtfrmhelp = txtfrmhelp & "B_8164_set_move_ratio(intChoiceAxisNo, move_ratio(intChoiceAxisNo))" & vbCrLf
				
			' The Pulse input mode keys 0 to 3 and the Pulse input logic keys 0 and 1 below all
			' show one call that takes both Pulse_input_mode and Pulse_input_logic.
			Case "grp_Pulse_input_mode_0"
				
				txtfrmhelp = ""
				
				txtfrmhelp = txtfrmhelp & "Pulse_input_mode(intChoiceAxisNo) = 0                              " & vbCrLf
				txtfrmhelp = txtfrmhelp & "                                                                   " & vbCrLf
				' The call text is longer than the padded lines above it, so it does not line up
				' with them.
				txtfrmhelp = txtfrmhelp & "B_8164_set_pls_iptmode(intChoiceAxisNo, Pulse_input_mode(intChoiceAxisNo), Pulse_input_logic(intChoiceAxisNo))" & vbCrLf
				
			' Input mode 1; same two-array call.
			Case "grp_Pulse_input_mode_1"
				
				txtfrmhelp = ""
				
				txtfrmhelp = txtfrmhelp & "Pulse_input_mode(intChoiceAxisNo) = 1                              " & vbCrLf
				txtfrmhelp = txtfrmhelp & "                                                                   " & vbCrLf
				txtfrmhelp = txtfrmhelp & "B_8164_set_pls_iptmode(intChoiceAxisNo, Pulse_input_mode(intChoiceAxisNo), Pulse_input_logic(intChoiceAxisNo))" & vbCrLf
				
			' Input mode 2; same call.
			Case "grp_Pulse_input_mode_2"
				
				txtfrmhelp = ""
				
				txtfrmhelp = txtfrmhelp & "Pulse_input_mode(intChoiceAxisNo) = 2                              " & vbCrLf
				txtfrmhelp = txtfrmhelp & "                                                                   " & vbCrLf
				txtfrmhelp = txtfrmhelp & "B_8164_set_pls_iptmode(intChoiceAxisNo, Pulse_input_mode(intChoiceAxisNo), Pulse_input_logic(intChoiceAxisNo))" & vbCrLf
				
			' Input mode 3 is the highest input mode handled.
			Case "grp_Pulse_input_mode_3"
				
				txtfrmhelp = ""
				
				txtfrmhelp = txtfrmhelp & "Pulse_input_mode(intChoiceAxisNo) = 3                              " & vbCrLf
				txtfrmhelp = txtfrmhelp & "                                                                   " & vbCrLf
				txtfrmhelp = txtfrmhelp & "B_8164_set_pls_iptmode(intChoiceAxisNo, Pulse_input_mode(intChoiceAxisNo), Pulse_input_logic(intChoiceAxisNo))" & vbCrLf
				
			' Logic keys change only the assignment line; the call repeats the one from the mode
			' cases.
			Case "grp_Pulse_input_logic_0"
				
				txtfrmhelp = ""
				
				txtfrmhelp = txtfrmhelp & "Pulse_input_logic(intChoiceAxisNo) = 0                             " & vbCrLf
				txtfrmhelp = txtfrmhelp & "                                                                   " & vbCrLf
				txtfrmhelp = txtfrmhelp & "B_8164_set_pls_iptmode(intChoiceAxisNo, Pulse_input_mode(intChoiceAxisNo), Pulse_input_logic(intChoiceAxisNo))" & vbCrLf
				
			' Pulse_input_logic with the value 1; same call line.
			Case "grp_Pulse_input_logic_1"
				
				txtfrmhelp = ""
				
				txtfrmhelp = txtfrmhelp & "Pulse_input_logic(intChoiceAxisNo) = 1                             " & vbCrLf
				txtfrmhelp = txtfrmhelp & "                                                                   " & vbCrLf
				txtfrmhelp = txtfrmhelp & "B_8164_set_pls_iptmode(intChoiceAxisNo, Pulse_input_mode(intChoiceAxisNo), Pulse_input_logic(intChoiceAxisNo))" & vbCrLf
				
			' Checkboxes 0 to 12 each stand for one bit of int_factor. The shown snippet picks the
			' bit with temp = 2 ^ n, clears it when the box is unchecked (CheckState 0), sets it
			' when checked (CheckState 1), then passes the whole mask. The exponent is not the box
			' index: boxes 0 to 2 use 0 to 2, boxes 3 to 6 use 4 to 7, boxes 7 to 9 use 10 to 12,
			' and boxes 10 to 12 use 14 to 16. As a result, bits 3, 8, 9 and 13 have no box.
			Case "grp_chk_int_factor_0"
				
				txtfrmhelp = ""
				
				' For box 0, temp = 2 ^ 0 = 1, the lowest bit.
				txtfrmhelp = txtfrmhelp & "temp = 2 ^ 0                                                                                              " & vbCrLf
				txtfrmhelp = txtfrmhelp & "                                                                                                          " & vbCrLf
				' Clearing subtracts int_factor And temp. The And gives either 0 or temp, so the
				' bit is removed only when it is set. For example, int_factor 5 (bits 0 and 2)
				' with temp 1 gives 5 - 1 = 4, while int_factor 4 gives 4 - 0 = 4, unchanged.
				txtfrmhelp = txtfrmhelp & "If grp_chk_int_factor_0.CheckState = 0 Then                                                               " & vbCrLf
				txtfrmhelp = txtfrmhelp & "    int_factor(intChoiceAxisNo) = int_factor(intChoiceAxisNo) - cint(int_factor(intChoiceAxisNo) And temp)" & vbCrLf
				' Setting uses Or, which changes nothing when the bit is already 1; for example, 4
				' Or 1 = 5 and 5 Or 1 = 5. A CheckState of 2, Indeterminate in Windows Forms,
				' matches neither branch and leaves int_factor as it was.
				txtfrmhelp = txtfrmhelp & "ElseIf grp_chk_int_factor_0.CheckState = 1 Then                                                           " & vbCrLf
				txtfrmhelp = txtfrmhelp & "    int_factor(intChoiceAxisNo) = int_factor(intChoiceAxisNo) Or temp                                     " & vbCrLf
				txtfrmhelp = txtfrmhelp & "End If                                                                                                    " & vbCrLf
				txtfrmhelp = txtfrmhelp & "                                                                                                          " & vbCrLf
				' The call takes the whole mask, so the bits of all other boxes are passed as they
				' stand, not only the bit just changed.
				txtfrmhelp = txtfrmhelp & "B_8164_set_int_factor(intChoiceAxisNo, int_factor(intChoiceAxisNo))                                       " & vbCrLf
				
			Case "grp_chk_int_factor_1"
				
				txtfrmhelp = ""
				
				' Box 1: temp = 2 ^ 1 = 2.
				txtfrmhelp = txtfrmhelp & "temp = 2 ^ 1                                                                                              " & vbCrLf
				txtfrmhelp = txtfrmhelp & "                                                                                                          " & vbCrLf
				txtfrmhelp = txtfrmhelp & "If grp_chk_int_factor_1.CheckState = 0 Then                                                               " & vbCrLf
				txtfrmhelp = txtfrmhelp & "    int_factor(intChoiceAxisNo) = int_factor(intChoiceAxisNo) - cint(int_factor(intChoiceAxisNo) And temp)" & vbCrLf
				txtfrmhelp = txtfrmhelp & "ElseIf grp_chk_int_factor_1.CheckState = 1 Then                                                           " & vbCrLf
				txtfrmhelp = txtfrmhelp & "    int_factor(intChoiceAxisNo) = int_factor(intChoiceAxisNo) Or temp                                     " & vbCrLf
				txtfrmhelp = txtfrmhelp & "End If                                                                                                    " & vbCrLf
				txtfrmhelp = txtfrmhelp & "                                                                                                          " & vbCrLf
				txtfrmhelp = txtfrmhelp & "B_8164_set_int_factor(intChoiceAxisNo, int_factor(intChoiceAxisNo))                                       " & vbCrLf
				
			Case "grp_chk_int_factor_2"
				
				txtfrmhelp = ""
				
				' Box 2: temp = 2 ^ 2 = 4.
				txtfrmhelp = txtfrmhelp & "temp = 2 ^ 2                                                                                              " & vbCrLf
				txtfrmhelp = txtfrmhelp & "                                                                                                          " & vbCrLf
				txtfrmhelp = txtfrmhelp & "If grp_chk_int_factor_2.CheckState = 0 Then                                                               " & vbCrLf
				txtfrmhelp = txtfrmhelp & "    int_factor(intChoiceAxisNo) = int_factor(intChoiceAxisNo) - cint(int_factor(intChoiceAxisNo) And temp)" & vbCrLf
				txtfrmhelp = txtfrmhelp & "ElseIf grp_chk_int_factor_2.CheckState = 1 Then                                                           " & vbCrLf
				txtfrmhelp = txtfrmhelp & "    int_factor(intChoiceAxisNo) = int_factor(intChoiceAxisNo) Or temp                                     " & vbCrLf
				txtfrmhelp = txtfrmhelp & "End If                                                                                                    " & vbCrLf
				txtfrmhelp = txtfrmhelp & "                                                                                                          " & vbCrLf
				txtfrmhelp = txtfrmhelp & "B_8164_set_int_factor(intChoiceAxisNo, int_factor(intChoiceAxisNo))                                       " & vbCrLf
				
			' Here the exponent jumps from 2 to 4, so box 3 gives temp = 16 and bit 3, value 8, is
			' never shown for any box.
			Case "grp_chk_int_factor_3"
				
				txtfrmhelp = ""
				
				txtfrmhelp = txtfrmhelp & "temp = 2 ^ 4                                                                                              " & vbCrLf
				txtfrmhelp = txtfrmhelp & "                                                                                                          " & vbCrLf
				txtfrmhelp = txtfrmhelp & "If grp_chk_int_factor_3.CheckState = 0 Then                                                               " & vbCrLf
				txtfrmhelp = txtfrmhelp & "    int_factor(intChoiceAxisNo) = int_factor(intChoiceAxisNo) - cint(int_factor(intChoiceAxisNo) And temp)" & vbCrLf
				txtfrmhelp = txtfrmhelp & "ElseIf grp_chk_int_factor_3.CheckState = 1 Then                                                           " & vbCrLf
				txtfrmhelp = txtfrmhelp & "    int_factor(intChoiceAxisNo) = int_factor(intChoiceAxisNo) Or temp                                     " & vbCrLf
				txtfrmhelp = txtfrmhelp & "End If                                                                                                    " & vbCrLf
				txtfrmhelp = txtfrmhelp & "                                                                                                          " & vbCrLf
				txtfrmhelp = txtfrmhelp & "B_8164_set_int_factor(intChoiceAxisNo, int_factor(intChoiceAxisNo))                                       " & vbCrLf
				
			Case "grp_chk_int_factor_4"
				
				txtfrmhelp = ""
				
				' Box 4: temp = 2 ^ 5 = 32.
				txtfrmhelp = txtfrmhelp & "temp = 2 ^ 5                                                                                              " & vbCrLf
				txtfrmhelp = txtfrmhelp & "                                                                                                          " & vbCrLf
				txtfrmhelp = txtfrmhelp & "If grp_chk_int_factor_4.CheckState = 0 Then                                                               " & vbCrLf
				txtfrmhelp = txtfrmhelp & "    int_factor(intChoiceAxisNo) = int_factor(intChoiceAxisNo) - cint(int_factor(intChoiceAxisNo) And temp)" & vbCrLf
				txtfrmhelp = txtfrmhelp & "ElseIf grp_chk_int_factor_4.CheckState = 1 Then                                                           " & vbCrLf
				txtfrmhelp = txtfrmhelp & "    int_factor(intChoiceAxisNo) = int_factor(intChoiceAxisNo) Or temp                                     " & vbCrLf
				txtfrmhelp = txtfrmhelp & "End If                                                                                                    " & vbCrLf
				txtfrmhelp = txtfrmhelp & "                                                                                                          " & vbCrLf
				txtfrmhelp = txtfrmhelp & "B_8164_set_int_factor(intChoiceAxisNo, int_factor(intChoiceAxisNo))                                       " & vbCrLf
				
			Case "grp_chk_int_factor_5"
				
				txtfrmhelp = ""
				
				' Box 5: temp = 2 ^ 6 = 64.
				txtfrmhelp = txtfrmhelp & "temp = 2 ^ 6                                                                                              " & vbCrLf
				txtfrmhelp = txtfrmhelp & "                                                                                                          " & vbCrLf
				txtfrmhelp = txtfrmhelp & "If grp_chk_int_factor_5.CheckState = 0 Then                                                               " & vbCrLf
				txtfrmhelp = txtfrmhelp & "    int_factor(intChoiceAxisNo) = int_factor(intChoiceAxisNo) - cint(int_factor(intChoiceAxisNo) And temp)" & vbCrLf
				txtfrmhelp = txtfrmhelp & "ElseIf grp_chk_int_factor_5.CheckState = 1 Then                                                           " & vbCrLf
				txtfrmhelp = txtfrmhelp & "    int_factor(intChoiceAxisNo) = int_factor(intChoiceAxisNo) Or temp                                     " & vbCrLf
				txtfrmhelp = txtfrmhelp & "End If                                                                                                    " & vbCrLf
				txtfrmhelp = txtfrmhelp & "                                                                                                          " & vbCrLf
				txtfrmhelp = txtfrmhelp & "B_8164_set_int_factor(intChoiceAxisNo, int_factor(intChoiceAxisNo))                                       " & vbCrLf
				
			Case "grp_chk_int_factor_6"
				
				txtfrmhelp = ""
				
				' Box 6: temp = 2 ^ 7 = 128.
				txtfrmhelp = txtfrmhelp & "temp = 2 ^ 7                                                                                              " & vbCrLf
				txtfrmhelp = txtfrmhelp & "                                                                                                          " & vbCrLf
				txtfrmhelp = txtfrmhelp & "If grp_chk_int_factor_6.CheckState = 0 Then                                                               " & vbCrLf
				txtfrmhelp = txtfrmhelp & "    int_factor(intChoiceAxisNo) = int_factor(intChoiceAxisNo) - cint(int_factor(intChoiceAxisNo) And temp)" & vbCrLf
				txtfrmhelp = txtfrmhelp & "ElseIf grp_chk_int_factor_6.CheckState = 1 Then                                                           " & vbCrLf
				txtfrmhelp = txtfrmhelp & "    int_factor(intChoiceAxisNo) = int_factor(intChoiceAxisNo) Or temp                                     " & vbCrLf
				txtfrmhelp = txtfrmhelp & "End If                                                                                                    " & vbCrLf
				txtfrmhelp = txtfrmhelp & "                                                                                                          " & vbCrLf
				txtfrmhelp = txtfrmhelp & "B_8164_set_int_factor(intChoiceAxisNo, int_factor(intChoiceAxisNo))                                       " & vbCrLf
				
			Case "grp_chk_int_factor_7"
				
				txtfrmhelp = ""
				
				' The exponent jumps from 7 to 10, so box 7 gives temp = 1024 and bits 8 and 9,
				' values 256 and 512, have no box. For example, with int_factor 1029 and the box
				' unchecked, the snippet gives 1029 - (1029 And 1024) = 5.
				txtfrmhelp = txtfrmhelp & "temp = 2 ^ 10                                                                                             " & vbCrLf
				txtfrmhelp = txtfrmhelp & "                                                                                                          " & vbCrLf
				txtfrmhelp = txtfrmhelp & "If grp_chk_int_factor_7.CheckState = 0 Then                                                               " & vbCrLf
				txtfrmhelp = txtfrmhelp & "    int_factor(intChoiceAxisNo) = int_factor(intChoiceAxisNo) - cint(int_factor(intChoiceAxisNo) And temp)" & vbCrLf
				txtfrmhelp = txtfrmhelp & "ElseIf grp_chk_int_factor_7.CheckState = 1 Then                                                           " & vbCrLf
				txtfrmhelp = txtfrmhelp & "    int_factor(intChoiceAxisNo) = int_factor(intChoiceAxisNo) Or temp                                     " & vbCrLf
				txtfrmhelp = txtfrmhelp & "End If                                                                                                    " & vbCrLf
				txtfrmhelp = txtfrmhelp & "                                                                                                          " & vbCrLf
				txtfrmhelp = txtfrmhelp & "B_8164_set_int_factor(intChoiceAxisNo, int_factor(intChoiceAxisNo))                                       " & vbCrLf
				
			Case "grp_chk_int_factor_8"
				
				txtfrmhelp = ""
				
				' Box 8: temp = 2 ^ 11 = 2048.
				txtfrmhelp = txtfrmhelp & "temp = 2 ^ 11                                                                                             " & vbCrLf
				txtfrmhelp = txtfrmhelp & "                                                                                                          " & vbCrLf
				txtfrmhelp = txtfrmhelp & "If grp_chk_int_factor_8.CheckState = 0 Then                                                               " & vbCrLf
				txtfrmhelp = txtfrmhelp & "    int_factor(intChoiceAxisNo) = int_factor(intChoiceAxisNo) - cint(int_factor(intChoiceAxisNo) And temp)" & vbCrLf
				txtfrmhelp = txtfrmhelp & "ElseIf grp_chk_int_factor_8.CheckState = 1 Then                                                           " & vbCrLf
				txtfrmhelp = txtfrmhelp & "    int_factor(intChoiceAxisNo) = int_factor(intChoiceAxisNo) Or temp                                     " & vbCrLf
				txtfrmhelp = txtfrmhelp & "End If                                                                                                    " & vbCrLf
				txtfrmhelp = txtfrmhelp & "                                                                                                          " & vbCrLf
				txtfrmhelp = txtfrmhelp & "B_8164_set_int_factor(intChoiceAxisNo, int_factor(intChoiceAxisNo))                                       " & vbCrLf
				
			Case "grp_chk_int_factor_9"
				
				txtfrmhelp = ""
				
				' Box 9: temp = 2 ^ 12 = 4096.
				txtfrmhelp = txtfrmhelp & "temp = 2 ^ 12                                                                                             " & vbCrLf
				txtfrmhelp = txtfrmhelp & "                                                                                                          " & vbCrLf
				txtfrmhelp = txtfrmhelp & "If grp_chk_int_factor_9.CheckState = 0 Then                                                               " & vbCrLf
				txtfrmhelp = txtfrmhelp & "    int_factor(intChoiceAxisNo) = int_factor(intChoiceAxisNo) - cint(int_factor(intChoiceAxisNo) And temp)" & vbCrLf
				txtfrmhelp = txtfrmhelp & "ElseIf grp_chk_int_factor_9.CheckState = 1 Then                                                           " & vbCrLf
				txtfrmhelp = txtfrmhelp & "    int_factor(intChoiceAxisNo) = int_factor(intChoiceAxisNo) Or temp                                     " & vbCrLf
				txtfrmhelp = txtfrmhelp & "End If                                                                                                    " & vbCrLf
				txtfrmhelp = txtfrmhelp & "                                                                                                          " & vbCrLf
				txtfrmhelp = txtfrmhelp & "B_8164_set_int_factor(intChoiceAxisNo, int_factor(intChoiceAxisNo))                                       " & vbCrLf
				
			Case "grp_chk_int_factor_10"
				
				txtfrmhelp = ""
				
				' The exponent jumps from 12 to 14, so box 10 gives temp = 16384 and bit 13, value
				' 8192, has no box.
				txtfrmhelp = txtfrmhelp & "temp = 2 ^ 14                                                                                             " & vbCrLf
				txtfrmhelp = txtfrmhelp & "                                                                                                          " & vbCrLf
				txtfrmhelp = txtfrmhelp & "If grp_chk_int_factor_10.CheckState = 0 Then                                                              " & vbCrLf
				txtfrmhelp = txtfrmhelp & "    int_factor(intChoiceAxisNo) = int_factor(intChoiceAxisNo) - cint(int_factor(intChoiceAxisNo) And temp)" & vbCrLf
				txtfrmhelp = txtfrmhelp & "ElseIf grp_chk_int_factor_10.CheckState = 1 Then                                                          " & vbCrLf
				txtfrmhelp = txtfrmhelp & "    int_factor(intChoiceAxisNo) = int_factor(intChoiceAxisNo) Or temp                                     " & vbCrLf
				txtfrmhelp = txtfrmhelp & "End If                                                                                                    " & vbCrLf
				txtfrmhelp = txtfrmhelp & "                                                                                                          " & vbCrLf
				txtfrmhelp = txtfrmhelp & "B_8164_set_int_factor(intChoiceAxisNo, int_factor(intChoiceAxisNo))                                       " & vbCrLf
				
			Case "grp_chk_int_factor_11"
				
				txtfrmhelp = ""
				
				' Box 11: temp = 2 ^ 15 = 32768.
				txtfrmhelp = txtfrmhelp & "temp = 2 ^ 15                                                                                             " & vbCrLf
				txtfrmhelp = txtfrmhelp & "                                                                                                          " & vbCrLf
				txtfrmhelp = txtfrmhelp & "If grp_chk_int_factor_11.CheckState = 0 Then                                                              " & vbCrLf
				txtfrmhelp = txtfrmhelp & "    int_factor(intChoiceAxisNo) = int_factor(intChoiceAxisNo) - cint(int_factor(intChoiceAxisNo) And temp)" & vbCrLf
				txtfrmhelp = txtfrmhelp & "ElseIf grp_chk_int_factor_11.CheckState = 1 Then                                                          " & vbCrLf
				txtfrmhelp = txtfrmhelp & "    int_factor(intChoiceAxisNo) = int_factor(intChoiceAxisNo) Or temp                                     " & vbCrLf
				txtfrmhelp = txtfrmhelp & "End If                                                                                                    " & vbCrLf
				txtfrmhelp = txtfrmhelp & "                                                                                                          " & vbCrLf
				txtfrmhelp = txtfrmhelp & "B_8164_set_int_factor(intChoiceAxisNo, int_factor(intChoiceAxisNo))                                       " & vbCrLf
				
			Case "grp_chk_int_factor_12"
				
				txtfrmhelp = ""
				
				' Box 12: temp = 2 ^ 16 = 65536, the highest bit shown. With every box checked,
				' the mask is 1+2+4+16+32+64+128+1024+2048+4096+16384+32768+65536 = 122103, above
				' the 16-bit range.
				txtfrmhelp = txtfrmhelp & "temp = 2 ^ 16                                                                                             " & vbCrLf
				txtfrmhelp = txtfrmhelp & "                                                                                                          " & vbCrLf
				txtfrmhelp = txtfrmhelp & "If grp_chk_int_factor_12.CheckState = 0 Then                                                              " & vbCrLf
				txtfrmhelp = txtfrmhelp & "    int_factor(intChoiceAxisNo) = int_factor(intChoiceAxisNo) - cint(int_factor(intChoiceAxisNo) And temp)" & vbCrLf
				txtfrmhelp = txtfrmhelp & "ElseIf grp_chk_int_factor_12.CheckState = 1 Then                                                          " & vbCrLf
				txtfrmhelp = txtfrmhelp & "    int_factor(intChoiceAxisNo) = int_factor(intChoiceAxisNo) Or temp                                     " & vbCrLf
				txtfrmhelp = txtfrmhelp & "End If                                                                                                    " & vbCrLf
				txtfrmhelp = txtfrmhelp & "                                                                                                          " & vbCrLf
				txtfrmhelp = txtfrmhelp & "B_8164_set_int_factor(intChoiceAxisNo, int_factor(intChoiceAxisNo))                                       " & vbCrLf
				
		End Select
		
		' Every key, matched or not, ends here: txtfrmhelp is copied into frmhelpa.TextBox1,
		' replacing its previous text. The vbCrLf breaks show as separate lines only when that
		' text box is multiline.
		frmhelpa.TextBox1.Text = txtfrmhelp
		
	End Sub
End Class
