Partial Friend Class Config74
    Inherits System.Windows.Forms.Form
#Region "Windows Form Designer generated code "
	''' <summary>
	''' Builds the help text for the option named by sendbox and shows it in the help window. Most
	''' cases produce three lines: the assignment of the chosen value, a spacer line, and the driver
	''' call that applies it. The text is only displayed and never run, so the array names and
	''' intChoiceAxisNo appear as written, with no real values filled in. A key with no matching
	''' Case leaves txtfrmhelp unchanged. Nothing and an empty string also match no Case.
	''' </summary>
	Private Sub frmhelp_txt(ByVal sendbox As String)

		' Each Case string must match the name the caller sends exactly. A renamed control or
		' option needs its Case renamed too, or its help quietly stops updating.
		Select Case sendbox
			' The two alarm-logic cases and the two alarm-mode cases all show the same
			' B_8174_set_alm call, because that one call carries both settings. Only the first
			' line tells them apart.
			Case "grp_alm_logic_0"
				' txtfrmhelp keeps its value between calls, so it is cleared before appending.
				' Without this, the new text would be added after the previous option's help.
				txtfrmhelp = ""
				' The trailing spaces are part of the displayed text. The + joins text here only
				' because both operands are String, and & binds after +, so vbCrLf is added to the
				' joined result. Every line ends with vbCrLf, so the finished text always ends
				' with a line break.
				txtfrmhelp = txtfrmhelp + "alm_logic(intChoiceAxisNo) = 0                                                         " & vbCrLf
				' This line holds only spaces. It separates the assignment from the driver call in
				' the help window.
				txtfrmhelp = txtfrmhelp + "                                                                                       " & vbCrLf
				txtfrmhelp = txtfrmhelp + " B_8174_set_alm(intChoiceAxisNo, alm_logic(intChoiceAxisNo), alm_mode(intChoiceAxisNo))" & vbCrLf
			' With sendbox "grp_alm_logic_1", the finished text has three lines, each closed by
			' vbCrLf: "alm_logic(intChoiceAxisNo) = 1" with its padding, a line of spaces, then
			' the B_8174_set_alm line. That whole string is what the help window receives once the
			' Select ends.
			Case "grp_alm_logic_1"
				txtfrmhelp = ""
				txtfrmhelp = txtfrmhelp + "alm_logic(intChoiceAxisNo) = 1                                                         " & vbCrLf
				txtfrmhelp = txtfrmhelp + "                                                                                       " & vbCrLf
				' This is the same B_8174_set_alm line as in grp_alm_logic_0. The string is
				' written out again in each of the four alarm Cases rather than shared. A change
				' to the displayed call therefore has to be made in every one of them, or the four
				' alarm choices will start to show different calls for the same setting.
				txtfrmhelp = txtfrmhelp + " B_8174_set_alm(intChoiceAxisNo, alm_logic(intChoiceAxisNo), alm_mode(intChoiceAxisNo))" & vbCrLf
			' The mode Cases assign alm_mode on the first line. The displayed call keeps the same
			' argument order as the logic Cases: the axis, then alm_logic, then alm_mode.
			Case "grp_alm_mode_0"
				txtfrmhelp = ""
				txtfrmhelp = txtfrmhelp + "alm_mode(intChoiceAxisNo) = 0                                                          " & vbCrLf
				txtfrmhelp = txtfrmhelp + "                                                                                       " & vbCrLf
				txtfrmhelp = txtfrmhelp + " B_8174_set_alm(intChoiceAxisNo, alm_logic(intChoiceAxisNo), alm_mode(intChoiceAxisNo))" & vbCrLf
			Case "grp_alm_mode_1"
				txtfrmhelp = ""
				txtfrmhelp = txtfrmhelp + "alm_mode(intChoiceAxisNo) = 1                                                          " & vbCrLf
				txtfrmhelp = txtfrmhelp + "                                                                                       " & vbCrLf
				' Apart from the digit on the first line, this Case builds exactly the same text
				' as grp_alm_mode_0. The help for the two mode choices therefore differs by one
				' character.
				txtfrmhelp = txtfrmhelp + " B_8174_set_alm(intChoiceAxisNo, alm_logic(intChoiceAxisNo), alm_mode(intChoiceAxisNo))" & vbCrLf
			' Changing either inp_logic or inp_enable is shown with the same B_8174_set_inp call,
			' which passes both values together.
			Case "grp_inp_logic_0"
				' The displayed call lists inp_enable before inp_logic, the reverse of the order
				' the Cases appear in here. That argument order is the same in all four inp Cases,
				' whichever setting the key names.
				txtfrmhelp = ""
				txtfrmhelp = txtfrmhelp + "inp_logic(intChoiceAxisNo) = 0                                                           " & vbCrLf
				txtfrmhelp = txtfrmhelp + "                                                                                         " & vbCrLf
				txtfrmhelp = txtfrmhelp + " B_8174_set_inp(intChoiceAxisNo, inp_enable(intChoiceAxisNo), inp_logic(intChoiceAxisNo))" & vbCrLf
			' Same three-line pattern as grp_inp_logic_0, with 1 in place of 0 on the first line.
			Case "grp_inp_logic_1"
				txtfrmhelp = ""
				txtfrmhelp = txtfrmhelp + "inp_logic(intChoiceAxisNo) = 1                                                           " & vbCrLf
				txtfrmhelp = txtfrmhelp + "                                                                                         " & vbCrLf
				txtfrmhelp = txtfrmhelp + " B_8174_set_inp(intChoiceAxisNo, inp_enable(intChoiceAxisNo), inp_logic(intChoiceAxisNo))" & vbCrLf
			' The enable Cases pad their lines to a wider width than the logic Cases. The extra
			' spaces only change trailing whitespace in the help window, not the call text shown.
			Case "grp_inp_enable_0"
				txtfrmhelp = ""
				txtfrmhelp = txtfrmhelp + "inp_enable(intChoiceAxisNo) = 0                                                                           " & vbCrLf
				txtfrmhelp = txtfrmhelp + "                                                                                                          " & vbCrLf
				txtfrmhelp = txtfrmhelp + " B_8174_set_inp(intChoiceAxisNo, inp_enable(intChoiceAxisNo), inp_logic(intChoiceAxisNo))                 " & vbCrLf
			' Choosing 1 here shows inp_enable set to 1 with the same B_8174_set_inp call as the
			' value-0 Case. The help for enabling and disabling therefore differs only in the
			' final digit of the first line.
			Case "grp_inp_enable_1"
				txtfrmhelp = ""
				txtfrmhelp = txtfrmhelp + "inp_enable(intChoiceAxisNo) = 1                                                                           " & vbCrLf
				txtfrmhelp = txtfrmhelp + "                                                                                                          " & vbCrLf
				txtfrmhelp = txtfrmhelp + " B_8174_set_inp(intChoiceAxisNo, inp_enable(intChoiceAxisNo), inp_logic(intChoiceAxisNo))                 " & vbCrLf
			' The erc_logic cases show the call with all three ERC settings read from their
			' arrays. The pulse-width and mode cases below write their own value as a literal
			' instead.
			Case "grp_erc_logic_0"
				' erc_logic is the first setting after the axis in the displayed call. The value
				' assigned on the first line therefore corresponds to the call's second argument.
				txtfrmhelp = ""
				txtfrmhelp = txtfrmhelp + "erc_logic(intChoiceAxisNo) = 0                                                                                               " & vbCrLf
				txtfrmhelp = txtfrmhelp + "                                                                                                                             " & vbCrLf
				txtfrmhelp = txtfrmhelp + " B_8174_set_erc(intChoiceAxisNo, erc_logic(intChoiceAxisNo), ERC_Pulse_Width(intChoiceAxisNo), erc_mode(intChoiceAxisNo))    " & vbCrLf
			' With sendbox "grp_erc_logic_1", the window shows erc_logic set to 1 and a
			' B_8174_set_erc call whose three ERC values are all array reads. The pulse-width and
			' mode Cases further down differ from this by putting a literal in one argument.
			Case "grp_erc_logic_1"
				txtfrmhelp = ""
				txtfrmhelp = txtfrmhelp + "erc_logic(intChoiceAxisNo) = 1                                                                                               " & vbCrLf
				txtfrmhelp = txtfrmhelp + "                                                                                                                             " & vbCrLf
				' The call line is the same string as in grp_erc_logic_0, including its trailing
				' spaces.
				txtfrmhelp = txtfrmhelp + " B_8174_set_erc(intChoiceAxisNo, erc_logic(intChoiceAxisNo), ERC_Pulse_Width(intChoiceAxisNo), erc_mode(intChoiceAxisNo))    " & vbCrLf
			' In cases 0 to 6, the pulse width appears twice: in the assignment and as the third
			' argument of the call. Adding or editing a width means changing both places in that
			' Case.
			Case "grp_ERC_Pulse_Width_0"
				' Width 0 is shown twice: in the array assignment and as the literal 0 third
				' argument. The displayed call therefore does not read ERC_Pulse_Width back from
				' the array.
				txtfrmhelp = ""
				txtfrmhelp = txtfrmhelp + "ERC_Pulse_Width(intChoiceAxisNo) = 0                                                                             " & vbCrLf
				txtfrmhelp = txtfrmhelp + "                                                                                                          " & vbCrLf
				txtfrmhelp = txtfrmhelp + " B_8174_set_erc(intChoiceAxisNo, erc_logic(intChoiceAxisNo), 0, erc_mode(intChoiceAxisNo))                " & vbCrLf
			' Widths 1 to 6 use narrower padding than width 0. Only trailing spaces differ, and
			' the visible call text follows the same pattern.
			Case "grp_ERC_Pulse_Width_1"
				txtfrmhelp = ""
				txtfrmhelp = txtfrmhelp + "ERC_Pulse_Width(intChoiceAxisNo) = 1                                                             " & vbCrLf
				txtfrmhelp = txtfrmhelp + "                                                                                                 " & vbCrLf
				txtfrmhelp = txtfrmhelp + " B_8174_set_erc(intChoiceAxisNo, erc_logic(intChoiceAxisNo), 1, erc_mode(intChoiceAxisNo))       " & vbCrLf
			' For width 2 the call line reads "B_8174_set_erc(intChoiceAxisNo,
			' erc_logic(intChoiceAxisNo), 2, erc_mode(intChoiceAxisNo))" plus padding. erc_logic
			' and erc_mode stay as array reads.
			Case "grp_ERC_Pulse_Width_2"
				txtfrmhelp = ""
				txtfrmhelp = txtfrmhelp + "ERC_Pulse_Width(intChoiceAxisNo) = 2                                                             " & vbCrLf
				txtfrmhelp = txtfrmhelp + "                                                                                                 " & vbCrLf
				txtfrmhelp = txtfrmhelp + " B_8174_set_erc(intChoiceAxisNo, erc_logic(intChoiceAxisNo), 2, erc_mode(intChoiceAxisNo))       " & vbCrLf
			Case "grp_ERC_Pulse_Width_3"
				txtfrmhelp = ""
				txtfrmhelp = txtfrmhelp + "ERC_Pulse_Width(intChoiceAxisNo) = 3                                                             " & vbCrLf
				txtfrmhelp = txtfrmhelp + "                                                                                                 " & vbCrLf
				txtfrmhelp = txtfrmhelp + " B_8174_set_erc(intChoiceAxisNo, erc_logic(intChoiceAxisNo), 3, erc_mode(intChoiceAxisNo))       " & vbCrLf
			' Only the digit in the first line and the third call argument change from one width
			' Case to the next. The spacer line is identical across widths 1 to 6.
			Case "grp_ERC_Pulse_Width_4"
				txtfrmhelp = ""
				txtfrmhelp = txtfrmhelp + "ERC_Pulse_Width(intChoiceAxisNo) = 4                                                             " & vbCrLf
				txtfrmhelp = txtfrmhelp + "                                                                                                 " & vbCrLf
				txtfrmhelp = txtfrmhelp + " B_8174_set_erc(intChoiceAxisNo, erc_logic(intChoiceAxisNo), 4, erc_mode(intChoiceAxisNo))       " & vbCrLf
			Case "grp_ERC_Pulse_Width_5"
				txtfrmhelp = ""
				txtfrmhelp = txtfrmhelp + "ERC_Pulse_Width(intChoiceAxisNo) = 5                                                             " & vbCrLf
				txtfrmhelp = txtfrmhelp + "                                                                                                 " & vbCrLf
				txtfrmhelp = txtfrmhelp + " B_8174_set_erc(intChoiceAxisNo, erc_logic(intChoiceAxisNo), 5, erc_mode(intChoiceAxisNo))       " & vbCrLf
			' Six is the highest width handled here. A key such as "grp_ERC_Pulse_Width_7" matches
			' no Case, and the earlier help text is shown again.
			Case "grp_ERC_Pulse_Width_6"
				txtfrmhelp = ""
				txtfrmhelp = txtfrmhelp + "ERC_Pulse_Width(intChoiceAxisNo) = 6                                                             " & vbCrLf
				txtfrmhelp = txtfrmhelp + "                                                                                                 " & vbCrLf
				txtfrmhelp = txtfrmhelp + " B_8174_set_erc(intChoiceAxisNo, erc_logic(intChoiceAxisNo), 6, erc_mode(intChoiceAxisNo))       " & vbCrLf
			' For erc_mode 0 to 3, the chosen value is written as a literal fourth argument. The
			' other two ERC settings are still read from their arrays.
			Case "grp_erc_mode_0"
				' The mode literal sits in the last argument position. erc_logic and
				' ERC_Pulse_Width before it are both shown as array reads.
				txtfrmhelp = ""
				txtfrmhelp = txtfrmhelp + "erc_mode(intChoiceAxisNo) = 0                                                                        " & vbCrLf
				txtfrmhelp = txtfrmhelp + "                                                                                                     " & vbCrLf
				txtfrmhelp = txtfrmhelp + " B_8174_set_erc(intChoiceAxisNo, erc_logic(intChoiceAxisNo), ERC_Pulse_Width(intChoiceAxisNo), 0)    " & vbCrLf
			Case "grp_erc_mode_1"
				txtfrmhelp = ""
				txtfrmhelp = txtfrmhelp + "erc_mode(intChoiceAxisNo) = 1                                                                        " & vbCrLf
				txtfrmhelp = txtfrmhelp + "                                                                                                     " & vbCrLf
				txtfrmhelp = txtfrmhelp + " B_8174_set_erc(intChoiceAxisNo, erc_logic(intChoiceAxisNo), ERC_Pulse_Width(intChoiceAxisNo), 1)    " & vbCrLf
			' Mode 2 follows the same pattern as modes 0 and 1, with the literal 2 in both the
			' assignment and the last argument.
			Case "grp_erc_mode_2"
				txtfrmhelp = ""
				txtfrmhelp = txtfrmhelp + "erc_mode(intChoiceAxisNo) = 2                                                                        " & vbCrLf
				txtfrmhelp = txtfrmhelp + "                                                                                                     " & vbCrLf
				txtfrmhelp = txtfrmhelp + " B_8174_set_erc(intChoiceAxisNo, erc_logic(intChoiceAxisNo), ERC_Pulse_Width(intChoiceAxisNo), 2)    " & vbCrLf
			' Mode 3 is the highest erc_mode value covered. Any other erc_mode key finds no Case.
			Case "grp_erc_mode_3"
				txtfrmhelp = ""
				txtfrmhelp = txtfrmhelp + "erc_mode(intChoiceAxisNo) = 3                                                                        " & vbCrLf
				txtfrmhelp = txtfrmhelp + "                                                                                                     " & vbCrLf
				txtfrmhelp = txtfrmhelp + " B_8174_set_erc(intChoiceAxisNo, erc_logic(intChoiceAxisNo), ERC_Pulse_Width(intChoiceAxisNo), 3)    " & vbCrLf
			' Limit logic, latch logic, latch source, PCS logic, pulse output mode and feedback
			' source each map to a call with one setting. Only the first line differs between the
			' value choices.
			Case "grp_LIMIT_Logic_0"
				' Limit logic has two choices and a call taking only the axis and LIMIT_Logic.
				' Unlike the grouped calls above, no other setting is sent with it.
				txtfrmhelp = ""
				txtfrmhelp = txtfrmhelp + "LIMIT_Logic(intChoiceAxisNo) = 0                             " & vbCrLf
				txtfrmhelp = txtfrmhelp + "                                                         " & vbCrLf
				txtfrmhelp = txtfrmhelp + " B_8174_set_limit_logic(intChoiceAxisNo, LIMIT_Logic(intChoiceAxisNo))" & vbCrLf
			Case "grp_LIMIT_Logic_1"
				txtfrmhelp = ""
				txtfrmhelp = txtfrmhelp + "LIMIT_Logic(intChoiceAxisNo) = 1                             " & vbCrLf
				txtfrmhelp = txtfrmhelp + "                                                         " & vbCrLf
				' Identical to grp_LIMIT_Logic_0 except for the digit assigned on the first line.
				txtfrmhelp = txtfrmhelp + " B_8174_set_limit_logic(intChoiceAxisNo, LIMIT_Logic(intChoiceAxisNo))" & vbCrLf
			' The org_logic and ez_logic cases all show the same B_8174_set_home_config call. Home
			' mode, both logics, ez_count and ERC_Out are set through that single call, so
			' changing any one of them is applied by sending all five.
			Case "grp_org_logic_0"
				' org_logic is the third argument of the displayed set_home_config call, after the
				' axis and Home_mode. No Case in this method assigns Home_mode, ez_count or
				' ERC_Out, so those three appear only as array reads in the call text.
				txtfrmhelp = ""
				txtfrmhelp = txtfrmhelp + "org_logic(intChoiceAxisNo) = 0                           " & vbCrLf
				txtfrmhelp = txtfrmhelp + "                                                         " & vbCrLf
				txtfrmhelp = txtfrmhelp + " B_8174_set_home_config(intChoiceAxisNo, Home_mode(intChoiceAxisNo), org_logic(intChoiceAxisNo), ez_logic(intChoiceAxisNo), ez_count(intChoiceAxisNo), ERC_Out(intChoiceAxisNo))" & vbCrLf
			' Selecting 1 yields the same five-setting call as selecting 0. Only the first line
			' changes.
			Case "grp_org_logic_1"
				txtfrmhelp = ""
				txtfrmhelp = txtfrmhelp + "org_logic(intChoiceAxisNo) = 1                           " & vbCrLf
				txtfrmhelp = txtfrmhelp + "                                                         " & vbCrLf
				txtfrmhelp = txtfrmhelp + " B_8174_set_home_config(intChoiceAxisNo, Home_mode(intChoiceAxisNo), org_logic(intChoiceAxisNo), ez_logic(intChoiceAxisNo), ez_count(intChoiceAxisNo), ERC_Out(intChoiceAxisNo))" & vbCrLf
			' The Case key spells EZ in capitals while the displayed array name is ez_logic. The
			' key and the displayed text are separate strings, and only the key has to match what
			' the caller sends.
			Case "grp_EZ_logic_0"
				txtfrmhelp = ""
				txtfrmhelp = txtfrmhelp + "ez_logic(intChoiceAxisNo) = 0                            " & vbCrLf
				txtfrmhelp = txtfrmhelp + "                                                         " & vbCrLf
				txtfrmhelp = txtfrmhelp + " B_8174_set_home_config(intChoiceAxisNo, Home_mode(intChoiceAxisNo), org_logic(intChoiceAxisNo), ez_logic(intChoiceAxisNo), ez_count(intChoiceAxisNo), ERC_Out(intChoiceAxisNo))" & vbCrLf
			' ez_logic is the fourth argument of the call, directly after org_logic.
			Case "grp_EZ_logic_1"
				txtfrmhelp = ""
				txtfrmhelp = txtfrmhelp + "ez_logic(intChoiceAxisNo) = 1                            " & vbCrLf
				txtfrmhelp = txtfrmhelp + "                                                         " & vbCrLf
				txtfrmhelp = txtfrmhelp + " B_8174_set_home_config(intChoiceAxisNo, Home_mode(intChoiceAxisNo), org_logic(intChoiceAxisNo), ez_logic(intChoiceAxisNo), ez_count(intChoiceAxisNo), ERC_Out(intChoiceAxisNo))" & vbCrLf
			' All eight SD cases share one B_8174_set_sd call text. Only the assignment line tells
			' which option was picked.
			Case "grp_sd_enable_0"
				' The displayed set_sd call lists sd_logic, sd_latch and sd_mode, in that order,
				' after the axis. The Cases here run enable, logic, mode, latch, so the Case order
				' does not follow the argument order.
				txtfrmhelp = ""
				txtfrmhelp = txtfrmhelp + "sd_enable(intChoiceAxisNo) = 0                           " & vbCrLf
				txtfrmhelp = txtfrmhelp + "                                                         " & vbCrLf
				txtfrmhelp = txtfrmhelp + " B_8174_set_sd(intChoiceAxisNo, sd_logic(intChoiceAxisNo), sd_latch(intChoiceAxisNo), sd_mode(intChoiceAxisNo))" & vbCrLf
			' Value 1 gives the same call line as value 0, with the digit on the first line
			' changed.
			Case "grp_sd_enable_1"
				txtfrmhelp = ""
				txtfrmhelp = txtfrmhelp + "sd_enable(intChoiceAxisNo) = 1                           " & vbCrLf
				txtfrmhelp = txtfrmhelp + "                                                         " & vbCrLf
				txtfrmhelp = txtfrmhelp + " B_8174_set_sd(intChoiceAxisNo, sd_logic(intChoiceAxisNo), sd_latch(intChoiceAxisNo), sd_mode(intChoiceAxisNo))" & vbCrLf
			' sd_logic appears as the second argument of the call, right after the axis.
			Case "grp_sd_logic_0"
				txtfrmhelp = ""
				txtfrmhelp = txtfrmhelp + "sd_logic(intChoiceAxisNo) = 0                            " & vbCrLf
				txtfrmhelp = txtfrmhelp + "                                                         " & vbCrLf
				txtfrmhelp = txtfrmhelp + " B_8174_set_sd(intChoiceAxisNo, sd_logic(intChoiceAxisNo), sd_latch(intChoiceAxisNo), sd_mode(intChoiceAxisNo))" & vbCrLf
			Case "grp_sd_logic_1"
				txtfrmhelp = ""
				txtfrmhelp = txtfrmhelp + "sd_logic(intChoiceAxisNo) = 1                            " & vbCrLf
				txtfrmhelp = txtfrmhelp + "                                                         " & vbCrLf
				txtfrmhelp = txtfrmhelp + " B_8174_set_sd(intChoiceAxisNo, sd_logic(intChoiceAxisNo), sd_latch(intChoiceAxisNo), sd_mode(intChoiceAxisNo))" & vbCrLf
			' sd_mode is the last argument of the displayed call.
			Case "grp_sd_mode_0"
				txtfrmhelp = ""
				txtfrmhelp = txtfrmhelp + "sd_mode(intChoiceAxisNo) = 0                             " & vbCrLf
				txtfrmhelp = txtfrmhelp + "                                                         " & vbCrLf
				txtfrmhelp = txtfrmhelp + " B_8174_set_sd(intChoiceAxisNo, sd_logic(intChoiceAxisNo), sd_latch(intChoiceAxisNo), sd_mode(intChoiceAxisNo))" & vbCrLf
			Case "grp_sd_mode_1"
				txtfrmhelp = ""
				txtfrmhelp = txtfrmhelp + "sd_mode(intChoiceAxisNo) = 1                             " & vbCrLf
				txtfrmhelp = txtfrmhelp + "                                                         " & vbCrLf
				txtfrmhelp = txtfrmhelp + " B_8174_set_sd(intChoiceAxisNo, sd_logic(intChoiceAxisNo), sd_latch(intChoiceAxisNo), sd_mode(intChoiceAxisNo))" & vbCrLf
			' sd_latch is the third argument, between sd_logic and sd_mode.
			Case "grp_sd_latch_0"
				txtfrmhelp = ""
				txtfrmhelp = txtfrmhelp + "sd_latch(intChoiceAxisNo) = 0                            " & vbCrLf
				txtfrmhelp = txtfrmhelp + "                                                         " & vbCrLf
				txtfrmhelp = txtfrmhelp + " B_8174_set_sd(intChoiceAxisNo, sd_logic(intChoiceAxisNo), sd_latch(intChoiceAxisNo), sd_mode(intChoiceAxisNo))" & vbCrLf
			Case "grp_sd_latch_1"
				txtfrmhelp = ""
				txtfrmhelp = txtfrmhelp + "sd_latch(intChoiceAxisNo) = 1                            " & vbCrLf
				txtfrmhelp = txtfrmhelp + "                                                         " & vbCrLf
				txtfrmhelp = txtfrmhelp + " B_8174_set_sd(intChoiceAxisNo, sd_logic(intChoiceAxisNo), sd_latch(intChoiceAxisNo), sd_mode(intChoiceAxisNo))" & vbCrLf
			' Latch logic and latch source are separate driver calls, even though both concern
			' latching.
			Case "grp_ltc_logic_0"
				' ltc_logic goes through B_8174_set_ltc_logic, a call with just the axis and the
				' one value.
				txtfrmhelp = ""
				txtfrmhelp = txtfrmhelp + "ltc_logic(intChoiceAxisNo) = 0                                    " & vbCrLf
				txtfrmhelp = txtfrmhelp + "                                                                  " & vbCrLf
				txtfrmhelp = txtfrmhelp + " B_8174_set_ltc_logic(intChoiceAxisNo, ltc_logic(intChoiceAxisNo))" & vbCrLf
			Case "grp_ltc_logic_1"
				txtfrmhelp = ""
				txtfrmhelp = txtfrmhelp + "ltc_logic(intChoiceAxisNo) = 1                                    " & vbCrLf
				txtfrmhelp = txtfrmhelp + "                                                                  " & vbCrLf
				txtfrmhelp = txtfrmhelp + " B_8174_set_ltc_logic(intChoiceAxisNo, ltc_logic(intChoiceAxisNo))" & vbCrLf
			' The latch source call is named B_8174_set_latch_source rather than following the
			' ltc_ prefix of the array. A text search for "ltc" finds the assignment line but not
			' the call.
			Case "grp_ltc_src_0"
				txtfrmhelp = ""
				txtfrmhelp = txtfrmhelp + "ltc_src(intChoiceAxisNo) = 0                                    " & vbCrLf
				txtfrmhelp = txtfrmhelp + "                                                                  " & vbCrLf
				txtfrmhelp = txtfrmhelp + " B_8174_set_latch_source(intChoiceAxisNo, ltc_src(intChoiceAxisNo))" & vbCrLf
			Case "grp_ltc_src_1"
				txtfrmhelp = ""
				txtfrmhelp = txtfrmhelp + "ltc_src(intChoiceAxisNo) = 1                                    " & vbCrLf
				txtfrmhelp = txtfrmhelp + "                                                                  " & vbCrLf
				txtfrmhelp = txtfrmhelp + " B_8174_set_latch_source(intChoiceAxisNo, ltc_src(intChoiceAxisNo))" & vbCrLf
			' pcs_logic has two choices, 0 and 1, each shown with the single-value
			' B_8174_set_pcs_logic call.
			Case "grp_pcs_logic_0"
				txtfrmhelp = ""
				txtfrmhelp = txtfrmhelp + "pcs_logic(intChoiceAxisNo) = 0                                    " & vbCrLf
				txtfrmhelp = txtfrmhelp + "                                                                  " & vbCrLf
				txtfrmhelp = txtfrmhelp + " B_8174_set_pcs_logic(intChoiceAxisNo, pcs_logic(intChoiceAxisNo))" & vbCrLf
			Case "grp_pcs_logic_1"
				txtfrmhelp = ""
				txtfrmhelp = txtfrmhelp + "pcs_logic(intChoiceAxisNo) = 1                                    " & vbCrLf
				txtfrmhelp = txtfrmhelp + "                                                                  " & vbCrLf
				txtfrmhelp = txtfrmhelp + " B_8174_set_pcs_logic(intChoiceAxisNo, pcs_logic(intChoiceAxisNo))" & vbCrLf
			' The card and axis step cases assign a single line directly, with no clearing, spacer
			' or trailing vbCrLf. Their help text is therefore one line with no final line break,
			' unlike every other case.
			Case "Next_Card"
				' Assigning the whole string at once replaces any earlier help text, so these two
				' Cases need no separate clearing step. The text only shows the increment; this
				' method does not change intChoiceCardNo itself.
				txtfrmhelp = "intChoiceCardNo = intChoiceCardNo + 1"
			Case "Next_Axis"
				' With sendbox "Next_Axis", TextBox1 ends up holding exactly "intChoiceAxisNo =
				' intChoiceAxisNo + 1" and nothing more.
				txtfrmhelp = "intChoiceAxisNo = intChoiceAxisNo + 1"
			' Pulse output mode has eight choices, 0 to 7. All eight show the same
			' B_8174_set_pls_outmode call.
			Case "grp_PLS_outmode_0"
				' Pulse output mode takes the values 0 to 7. A key such as "grp_PLS_outmode_8"
				' matches none of these Cases.
				txtfrmhelp = ""
				txtfrmhelp = txtfrmhelp + "PLS_outmode(intChoiceAxisNo) = 0                                      " & vbCrLf
				txtfrmhelp = txtfrmhelp + "                                                                            " & vbCrLf
				txtfrmhelp = txtfrmhelp + " B_8174_set_pls_outmode(intChoiceAxisNo, PLS_outmode(intChoiceAxisNo))" & vbCrLf
			' Each PLS_outmode Case differs from its neighbours mainly in the digit on the first
			' line. The call line is written out again in each Case, so an edit to it has to be
			' repeated eight times.
			Case "grp_PLS_outmode_1"
				txtfrmhelp = ""
				txtfrmhelp = txtfrmhelp + "PLS_outmode(intChoiceAxisNo) = 1                                       " & vbCrLf
				txtfrmhelp = txtfrmhelp + "                                                                             " & vbCrLf
				txtfrmhelp = txtfrmhelp + "  B_8174_set_pls_outmode(intChoiceAxisNo, PLS_outmode(intChoiceAxisNo))" & vbCrLf
			Case "grp_PLS_outmode_2"
				txtfrmhelp = ""
				txtfrmhelp = txtfrmhelp + "PLS_outmode(intChoiceAxisNo) = 2                                      " & vbCrLf
				txtfrmhelp = txtfrmhelp + "                                                                            " & vbCrLf
				txtfrmhelp = txtfrmhelp + " B_8174_set_pls_outmode(intChoiceAxisNo, PLS_outmode(intChoiceAxisNo))" & vbCrLf
			Case "grp_PLS_outmode_3"
				txtfrmhelp = ""
				txtfrmhelp = txtfrmhelp + "PLS_outmode(intChoiceAxisNo) = 3                                      " & vbCrLf
				txtfrmhelp = txtfrmhelp + "                                                                            " & vbCrLf
				txtfrmhelp = txtfrmhelp + " B_8174_set_pls_outmode(intChoiceAxisNo, PLS_outmode(intChoiceAxisNo))" & vbCrLf
			Case "grp_PLS_outmode_4"
				txtfrmhelp = ""
				txtfrmhelp = txtfrmhelp + "PLS_outmode(intChoiceAxisNo) = 4                                      " & vbCrLf
				txtfrmhelp = txtfrmhelp + "                                                                            " & vbCrLf
				txtfrmhelp = txtfrmhelp + " B_8174_set_pls_outmode(intChoiceAxisNo, PLS_outmode(intChoiceAxisNo))" & vbCrLf
			' Mode 5 follows the same layout as the other pulse output modes.
			Case "grp_PLS_outmode_5"
				txtfrmhelp = ""
				txtfrmhelp = txtfrmhelp + "PLS_outmode(intChoiceAxisNo) = 5                                      " & vbCrLf
				txtfrmhelp = txtfrmhelp + "                                                                            " & vbCrLf
				txtfrmhelp = txtfrmhelp + " B_8174_set_pls_outmode(intChoiceAxisNo, PLS_outmode(intChoiceAxisNo))" & vbCrLf
			Case "grp_PLS_outmode_6"
				txtfrmhelp = ""
				txtfrmhelp = txtfrmhelp + "PLS_outmode(intChoiceAxisNo) = 6                                      " & vbCrLf
				txtfrmhelp = txtfrmhelp + "                                                                            " & vbCrLf
				txtfrmhelp = txtfrmhelp + " B_8174_set_pls_outmode(intChoiceAxisNo, PLS_outmode(intChoiceAxisNo))" & vbCrLf
			' Seven is the highest pulse output mode handled.
			Case "grp_PLS_outmode_7"
				txtfrmhelp = ""
				txtfrmhelp = txtfrmhelp + "PLS_outmode(intChoiceAxisNo) = 7                                      " & vbCrLf
				txtfrmhelp = txtfrmhelp + "                                                                            " & vbCrLf
				txtfrmhelp = txtfrmhelp + " B_8174_set_pls_outmode(intChoiceAxisNo, PLS_outmode(intChoiceAxisNo))" & vbCrLf
			' Feedback source has two values, 0 and 1, shown with B_8174_set_feedback_src, which
			' takes only the axis and that value.
			Case "grp_Feedback_Src_0"
				txtfrmhelp = ""
				txtfrmhelp = txtfrmhelp + "Feedback_Src(intChoiceAxisNo) = 0                                       " & vbCrLf
				txtfrmhelp = txtfrmhelp + "                                                                              " & vbCrLf
				txtfrmhelp = txtfrmhelp + " B_8174_set_feedback_src(intChoiceAxisNo, Feedback_Src(intChoiceAxisNo))" & vbCrLf
			Case "grp_Feedback_Src_1"
				txtfrmhelp = ""
				txtfrmhelp = txtfrmhelp + "Feedback_Src(intChoiceAxisNo) = 1                                       " & vbCrLf
				txtfrmhelp = txtfrmhelp + "                                                                              " & vbCrLf
				txtfrmhelp = txtfrmhelp + " B_8174_set_feedback_src(intChoiceAxisNo, Feedback_Src(intChoiceAxisNo))" & vbCrLf
			' The text-box cases show a CDbl conversion of the box's text. Because that is only
			' displayed here, whatever the user has typed cannot cause a conversion error in this
			' method.
			Case "txt_move_ratio"
				' The call line passes move_ratio(intChoiceAxisNo), the stored array element,
				' rather than the text box. The shown sequence is therefore to convert and store
				' first, then send the stored value.
				txtfrmhelp = ""
				txtfrmhelp = txtfrmhelp + "move_ratio(intChoiceAxisNo) = CDbl(txt_move_ratio.Text)             " & vbCrLf
				txtfrmhelp = txtfrmhelp + "                                                                    " & vbCrLf
				txtfrmhelp = txtfrmhelp + " B_8174_set_move_ratio(intChoiceAxisNo, move_ratio(intChoiceAxisNo))" & vbCrLf
			' PLS_Iptmode and PLS_logic are applied through the same B_8174_set_pls_iptmode call.
			' Changing either one is shown with the call that passes both.
			Case "grp_PLS_Iptmode_0"
				' PLS_Iptmode has four choices, 0 to 3. In the displayed call it is the second
				' argument and PLS_logic the third.
				txtfrmhelp = ""
				txtfrmhelp = txtfrmhelp + "PLS_Iptmode(intChoiceAxisNo) = 0                                                                          " & vbCrLf
				txtfrmhelp = txtfrmhelp + "                                                                                                               " & vbCrLf
				txtfrmhelp = txtfrmhelp + " B_8174_set_pls_iptmode(intChoiceAxisNo, PLS_Iptmode(intChoiceAxisNo), PLS_logic(intChoiceAxisNo))" & vbCrLf
			Case "grp_PLS_Iptmode_1"
				txtfrmhelp = ""
				txtfrmhelp = txtfrmhelp + "PLS_Iptmode(intChoiceAxisNo) = 1                                                                          " & vbCrLf
				txtfrmhelp = txtfrmhelp + "                                                                                                               " & vbCrLf
				txtfrmhelp = txtfrmhelp + " B_8174_set_pls_iptmode(intChoiceAxisNo, PLS_Iptmode(intChoiceAxisNo), PLS_logic(intChoiceAxisNo))" & vbCrLf
			Case "grp_PLS_Iptmode_2"
				txtfrmhelp = ""
				txtfrmhelp = txtfrmhelp + "PLS_Iptmode(intChoiceAxisNo) = 2                                                                          " & vbCrLf
				txtfrmhelp = txtfrmhelp + "                                                                                                               " & vbCrLf
				txtfrmhelp = txtfrmhelp + " B_8174_set_pls_iptmode(intChoiceAxisNo, PLS_Iptmode(intChoiceAxisNo), PLS_logic(intChoiceAxisNo))" & vbCrLf
			' Mode 3 is the highest PLS_Iptmode value covered. Beyond it only the two PLS_logic
			' keys use this call.
			Case "grp_PLS_Iptmode_3"
				txtfrmhelp = ""
				txtfrmhelp = txtfrmhelp + "PLS_Iptmode(intChoiceAxisNo) = 3                                                                          " & vbCrLf
				txtfrmhelp = txtfrmhelp + "                                                                                                               " & vbCrLf
				txtfrmhelp = txtfrmhelp + " B_8174_set_pls_iptmode(intChoiceAxisNo, PLS_Iptmode(intChoiceAxisNo), PLS_logic(intChoiceAxisNo))" & vbCrLf
			' For the PLS_logic choices, the assigned value corresponds to the last argument of
			' the same B_8174_set_pls_iptmode call.
			Case "grp_PLS_logic_0"
				txtfrmhelp = ""
				txtfrmhelp = txtfrmhelp + "PLS_logic(intChoiceAxisNo) = 0                                                                         " & vbCrLf
				txtfrmhelp = txtfrmhelp + "                                                                                                               " & vbCrLf
				txtfrmhelp = txtfrmhelp + " B_8174_set_pls_iptmode(intChoiceAxisNo, PLS_Iptmode(intChoiceAxisNo), PLS_logic(intChoiceAxisNo))" & vbCrLf
			Case "grp_PLS_logic_1"
				txtfrmhelp = ""
				txtfrmhelp = txtfrmhelp + "PLS_logic(intChoiceAxisNo) = 1                                                                         " & vbCrLf
				txtfrmhelp = txtfrmhelp + "                                                                                                               " & vbCrLf
				txtfrmhelp = txtfrmhelp + " B_8174_set_pls_iptmode(intChoiceAxisNo, PLS_Iptmode(intChoiceAxisNo), PLS_logic(intChoiceAxisNo))" & vbCrLf
			' Editing either soft limit shows the same B_8174_set_soft_limit call with both the
			' plus and negative limits. Both values are sent each time.
			Case "set_soft_PLUS_Limit"
				' The displayed call lists PLUS_Limit before NEG_Limit, whichever of the two boxes
				' the key names.
				txtfrmhelp = ""
				txtfrmhelp = txtfrmhelp + "PLUS_Limit(intChoiceAxisNo) = CDbl(set_soft_PLUS_Limit.Text)                                   " & vbCrLf
				txtfrmhelp = txtfrmhelp + "                                                                                               " & vbCrLf
				txtfrmhelp = txtfrmhelp + "B_8174_set_soft_limit(intChoiceAxisNo, PLUS_Limit(intChoiceAxisNo), NEG_Limit(intChoiceAxisNo))" & vbCrLf
			' The call text is the same as in the plus case. Only the first line names NEG_Limit
			' and its own text box.
			Case "set_soft_NEG_Limit"
				txtfrmhelp = ""
				txtfrmhelp = txtfrmhelp + "NEG_Limit(intChoiceAxisNo) = CDbl(set_soft_NEG_Limit.Text)                                   " & vbCrLf
				txtfrmhelp = txtfrmhelp + "                                                                                               " & vbCrLf
				txtfrmhelp = txtfrmhelp + "B_8174_set_soft_limit(intChoiceAxisNo, PLUS_Limit(intChoiceAxisNo), NEG_Limit(intChoiceAxisNo))" & vbCrLf
			' FA_Speed follows the text-box pattern: the box text is converted with CDbl into the
			' axis element, then a call is shown with the axis and that one value.
			Case "Set_FA_Speed"
				txtfrmhelp = ""
				txtfrmhelp = txtfrmhelp + "FA_Speed(intChoiceAxisNo) = CDbl(Set_FA_Speed.Text)               " & vbCrLf
				txtfrmhelp = txtfrmhelp + "                                                                  " & vbCrLf
				txtfrmhelp = txtfrmhelp + "B_8174_set_fa_speed(intChoiceAxisNo, FA_Speed(intChoiceAxisNo))" & vbCrLf
			' The pin23 and pin57 inputs are indexed by intChoiceCardNo rather than
			' intChoiceAxisNo, and their driver calls take the card number.
			Case "pin23_input"
				' The displayed select call takes the card number and the stored value, with no
				' axis number. The same help text therefore applies whichever axis is selected.
				txtfrmhelp = ""
				txtfrmhelp = txtfrmhelp + "PIN32(intChoiceCardNo) = CDbl(pin23_input.Text)               " & vbCrLf
				txtfrmhelp = txtfrmhelp + "                                                                  " & vbCrLf
				txtfrmhelp = txtfrmhelp + "B_8174_select_pin23_input(intChoiceCardNo, PIN32(intChoiceCardNo))" & vbCrLf
			' pin57 mirrors the pin23 case with its own array, text box and select call.
			Case "pin57_input"
				txtfrmhelp = ""
				txtfrmhelp = txtfrmhelp + "PIN57(intChoiceCardNo) = CDbl(pin57_input.Text)               " & vbCrLf
				txtfrmhelp = txtfrmhelp + "                                                                  " & vbCrLf
				txtfrmhelp = txtfrmhelp + "B_8174_select_pin57_input(intChoiceCardNo, PIN57(intChoiceCardNo))" & vbCrLf
			' Turning the soft limit off shows a disable call that takes only the axis. Turning it
			' on shows the enable call, which also needs Soft_Limit_mode.
			Case "grp_el_enable_0"
				' The disable call is shown with the axis alone, so Soft_Limit_mode is not part of
				' the text for this choice.
				txtfrmhelp = ""
				txtfrmhelp = txtfrmhelp + "Soft_Limit_enable(intChoiceAxisNo) = 0                            " & vbCrLf
				txtfrmhelp = txtfrmhelp + "                                                                  " & vbCrLf
				txtfrmhelp = txtfrmhelp + "B_8174_disable_soft_limit(intChoiceAxisNo)                        " & vbCrLf
			' Enabling shows Soft_Limit_mode as the second argument, read from its array rather
			' than written as a literal.
			Case "grp_el_enable_1"
				txtfrmhelp = ""
				txtfrmhelp = txtfrmhelp + "Soft_Limit_enable(intChoiceAxisNo) = 1                            " & vbCrLf
				txtfrmhelp = txtfrmhelp + "                                                                  " & vbCrLf
				txtfrmhelp = txtfrmhelp + "B_8174_enable_soft_limit(intChoiceAxisNo, Soft_Limit_mode(intChoiceAxisNo))                       " & vbCrLf
			' The three Soft_Limit_mode choices show the enable call, since the mode is passed
			' when the soft limit is enabled.
			Case "set_Soft_Limit_mode_0"
				' The three mode Cases show the same enable call as grp_el_enable_1, apart from
				' the first line. The help for picking a mode thus reads as enabling the soft
				' limit with that mode.
				txtfrmhelp = ""
				txtfrmhelp = txtfrmhelp + "Soft_Limit_mode(intChoiceAxisNo) = 0                            " & vbCrLf
				txtfrmhelp = txtfrmhelp + "                                                                  " & vbCrLf
				txtfrmhelp = txtfrmhelp + "B_8174_enable_soft_limit(intChoiceAxisNo, Soft_Limit_mode(intChoiceAxisNo))" & vbCrLf
			Case "set_Soft_Limit_mode_1"
				txtfrmhelp = ""
				txtfrmhelp = txtfrmhelp + "Soft_Limit_mode(intChoiceAxisNo) = 1                            " & vbCrLf
				txtfrmhelp = txtfrmhelp + "                                                                  " & vbCrLf
				txtfrmhelp = txtfrmhelp + "B_8174_enable_soft_limit(intChoiceAxisNo, Soft_Limit_mode(intChoiceAxisNo))" & vbCrLf
			' Mode 2 is the highest Soft_Limit_mode value covered here.
			Case "set_Soft_Limit_mode_2"
				txtfrmhelp = ""
				txtfrmhelp = txtfrmhelp + "Soft_Limit_mode(intChoiceAxisNo) = 2                            " & vbCrLf
				txtfrmhelp = txtfrmhelp + "                                                                  " & vbCrLf
				txtfrmhelp = txtfrmhelp + "B_8174_enable_soft_limit(intChoiceAxisNo, Soft_Limit_mode(intChoiceAxisNo))" & vbCrLf
			' GPIO input choices 0 to 5 and the two gpio_logic choices all share one
			' B_8174_set_gpio_input_function call text, which takes both the card and the axis
			' number.
			Case "Set_gpio_input_0"
				' The Set_gpio_input keys end in 0 to 5. The first line writes that number to the
				' card-indexed PIN23 element.
				txtfrmhelp = ""
				txtfrmhelp = txtfrmhelp + "PIN23(intChoiceCardNo) = 0                           " & vbCrLf
				txtfrmhelp = txtfrmhelp + "                                                                  " & vbCrLf
				txtfrmhelp = txtfrmhelp + "B_8174_set_gpio_input_function(intChoiceCardNo, intChoiceAxisNo, PIN23(intChoiceAxisNo), gpio_logic)" & vbCrLf
			Case "Set_gpio_input_1"
				txtfrmhelp = ""
				txtfrmhelp = txtfrmhelp + "PIN23(intChoiceCardNo) = 1                           " & vbCrLf
				txtfrmhelp = txtfrmhelp + "                                                                  " & vbCrLf
				txtfrmhelp = txtfrmhelp + "B_8174_set_gpio_input_function(intChoiceCardNo, intChoiceAxisNo, PIN23(intChoiceAxisNo), gpio_logic)" & vbCrLf
			Case "Set_gpio_input_2"
				txtfrmhelp = ""
				txtfrmhelp = txtfrmhelp + "PIN23(intChoiceCardNo) = 2                           " & vbCrLf
				txtfrmhelp = txtfrmhelp + "                                                                  " & vbCrLf
				txtfrmhelp = txtfrmhelp + "B_8174_set_gpio_input_function(intChoiceCardNo, intChoiceAxisNo, PIN23(intChoiceAxisNo), gpio_logic)" & vbCrLf
			' Values 1 to 5 repeat this layout, with only the assigned number changing.
			Case "Set_gpio_input_3"
				txtfrmhelp = ""
				txtfrmhelp = txtfrmhelp + "PIN23(intChoiceCardNo) = 3                           " & vbCrLf
				txtfrmhelp = txtfrmhelp + "                                                                  " & vbCrLf
				txtfrmhelp = txtfrmhelp + "B_8174_set_gpio_input_function(intChoiceCardNo, intChoiceAxisNo, PIN23(intChoiceAxisNo), gpio_logic)" & vbCrLf
			Case "Set_gpio_input_4"
				txtfrmhelp = ""
				txtfrmhelp = txtfrmhelp + "PIN23(intChoiceCardNo) = 4                           " & vbCrLf
				txtfrmhelp = txtfrmhelp + "                                                                  " & vbCrLf
				txtfrmhelp = txtfrmhelp + "B_8174_set_gpio_input_function(intChoiceCardNo, intChoiceAxisNo, PIN23(intChoiceAxisNo), gpio_logic)" & vbCrLf
			' Five is the highest GPIO input choice handled. Any other Set_gpio_input key matches
			' no Case.
			Case "Set_gpio_input_5"
				txtfrmhelp = ""
				txtfrmhelp = txtfrmhelp + "PIN23(intChoiceCardNo) = 5                           " & vbCrLf
				txtfrmhelp = txtfrmhelp + "                                                                  " & vbCrLf
				txtfrmhelp = txtfrmhelp + "B_8174_set_gpio_input_function(intChoiceCardNo, intChoiceAxisNo, PIN23(intChoiceAxisNo), gpio_logic)" & vbCrLf

			' The gpio_logic keys write an axis-indexed gpio_logic element on the first line. They
			' then show the same set_gpio_input_function call text as the six Set_gpio_input
			' Cases.
			Case "grp_gpio_logic_0"
				txtfrmhelp = ""
				txtfrmhelp = txtfrmhelp + "gpio_logic(intChoiceAxisNo) = 0                           " & vbCrLf
				txtfrmhelp = txtfrmhelp + "                                                                  " & vbCrLf
				txtfrmhelp = txtfrmhelp + "B_8174_set_gpio_input_function(intChoiceCardNo, intChoiceAxisNo, PIN23(intChoiceAxisNo), gpio_logic)" & vbCrLf
			' This Case builds the same text as grp_gpio_logic_0 apart from the assigned digit,
			' and it is the last Case before the text is pushed to the help window.
			Case "grp_gpio_logic_1"
				txtfrmhelp = ""
				txtfrmhelp = txtfrmhelp + "gpio_logic(intChoiceAxisNo) = 1                           " & vbCrLf
				txtfrmhelp = txtfrmhelp + "                                                                  " & vbCrLf
				txtfrmhelp = txtfrmhelp + "B_8174_set_gpio_input_function(intChoiceCardNo, intChoiceAxisNo, PIN23(intChoiceAxisNo), gpio_logic)" & vbCrLf
		End Select
		' The help window's text box is written on every call. When no Case matched, the previous
		' help text is written again.
		frmhelpa.TextBox1.Text = txtfrmhelp


	End Sub

#End Region
End Class
