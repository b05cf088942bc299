Option Strict Off
Option Explicit On
Partial Friend Class Config54
	Inherits System.Windows.Forms.Form
	
	''' <summary>
	''' Builds the help text for one control and shows it in frmhelpa. The control is named by
	''' sendbox. Each case writes a sample assignment to the per-axis or per-card array, then the
	''' driver call that applies it. The text is only displayed; this method changes no setting and
	''' makes no call to the card.
	''' </summary>
	Private Sub frmhelp_txt(ByVal sendbox As String)
		
		' There is no Case Else. If a name matches no case, txtfrmhelp keeps its old value and the
		' box below shows the previous help text again instead of clearing. A new control needs a
		' case with its exact name, or its help will show stale text.
		Select Case sendbox
			
			' Each case sets txtfrmhelp to "" before appending with &. txtfrmhelp is not declared
			' in this method, so it keeps its value between calls. Without this reset, the
			' previous selection's text would come before the new one.
			Case "grp_alm_logic_0"
				
				' Because the text starts empty, the help shown for this option opens with its
				' sample assignment, and the first row the user reads names the per-axis element
				' that this control changes.
				txtfrmhelp = ""
				
				' Trailing spaces pad the lines of a case to about one width, and they are part of
				' the shown text. vbCrLf is the Windows line break that ends each line.
				txtfrmhelp = txtfrmhelp & "alm_logic(intChoiceAxisNo) = 0                                                         " & vbCrLf
				' This row holds only spaces before its break, so the text box shows it as an
				' empty row between the sample assignment and the driver call.
				txtfrmhelp = txtfrmhelp & "                                                                                       " & vbCrLf
				' B_8154_set_alm takes both alm_logic and alm_mode. The sample for either option
				' therefore sends the other one's current value for the axis as well. The four
				' grp_alm_* cases differ only in which element they set first.
				txtfrmhelp = txtfrmhelp & " B_8154_set_alm(intChoiceAxisNo, alm_logic(intChoiceAxisNo), alm_mode(intChoiceAxisNo))" & vbCrLf

				
			' A case label must equal the string the caller passes, character for character, so it
			' has to match the control's name exactly. The suffix _1 is the same value that the
			' sample below writes into alm_logic.
			Case "grp_alm_logic_1"
				
				txtfrmhelp = ""
				
				' Only the digit differs from the grp_alm_logic_0 sample. The two help texts
				' therefore look the same apart from the value being chosen.
				txtfrmhelp = txtfrmhelp & "alm_logic(intChoiceAxisNo) = 1                                                         " & vbCrLf
				txtfrmhelp = txtfrmhelp & "                                                                                       " & vbCrLf
				' The argument order here is axis, logic, mode. This case changes the second
				' argument, and the third carries whatever alm_mode already holds for the axis.
				txtfrmhelp = txtfrmhelp & " B_8154_set_alm(intChoiceAxisNo, alm_logic(intChoiceAxisNo), alm_mode(intChoiceAxisNo))" & vbCrLf

				
			' This pair writes the third argument of the alarm call. Picking an alm_mode option
			' resends alm_logic(intChoiceAxisNo) as it stands.
			Case "grp_alm_mode_0"
				
				txtfrmhelp = ""
				
				txtfrmhelp = txtfrmhelp & "alm_mode(intChoiceAxisNo) = 0                                                          " & vbCrLf
				txtfrmhelp = txtfrmhelp & "                                                                                       " & vbCrLf
				' The call text is the same across all four alarm cases. If the driver call's form
				' changes, all four strings must be edited together.
				txtfrmhelp = txtfrmhelp & " B_8154_set_alm(intChoiceAxisNo, alm_logic(intChoiceAxisNo), alm_mode(intChoiceAxisNo))" & vbCrLf

				
			' Value 1 for alm_mode. Together with grp_alm_mode_0, these are the only two
			' alarm-mode choices this method has text for.
			Case "grp_alm_mode_1"
				
				txtfrmhelp = ""
				
				txtfrmhelp = txtfrmhelp & "alm_mode(intChoiceAxisNo) = 1                                                          " & vbCrLf
				txtfrmhelp = txtfrmhelp & "                                                                                       " & vbCrLf
				txtfrmhelp = txtfrmhelp & " B_8154_set_alm(intChoiceAxisNo, alm_logic(intChoiceAxisNo), alm_mode(intChoiceAxisNo))" & vbCrLf

				
			' The input pair works like the alarm pair. One per-axis element is set, and a shared
			' two-value call is shown.
			Case "grp_inp_logic_0"
				
				txtfrmhelp = ""
				
				' B_8154_set_inp takes enable before logic. The inp_logic cases here and the
				' inp_enable cases below show the same call.
				txtfrmhelp = txtfrmhelp & "inp_logic(intChoiceAxisNo) = 0                                                           " & vbCrLf
				txtfrmhelp = txtfrmhelp & "                                                                                         " & vbCrLf
				' In this call inp_logic is the third argument. The value chosen in this case is
				' therefore the last value passed.
				txtfrmhelp = txtfrmhelp & " B_8154_set_inp(intChoiceAxisNo, inp_enable(intChoiceAxisNo), inp_logic(intChoiceAxisNo))" & vbCrLf
				
			' Value 1 for inp_logic. Only the digit in the assignment row differs from the _0
			' case.
			Case "grp_inp_logic_1"
				
				txtfrmhelp = ""
				
				txtfrmhelp = txtfrmhelp & "inp_logic(intChoiceAxisNo) = 1                                                           " & vbCrLf
				txtfrmhelp = txtfrmhelp & "                                                                                         " & vbCrLf
				txtfrmhelp = txtfrmhelp & " B_8154_set_inp(intChoiceAxisNo, inp_enable(intChoiceAxisNo), inp_logic(intChoiceAxisNo))" & vbCrLf
				
			' Box 12 is the highest box. Its mask 2^16 = 65536 is the largest single bit that any
			' int_factor case touches.
			Case "grp_chk_int_factor_12"
				
				' The reset matters most in the int_factor cases, which build nine rows. Without
				' it, the rows from an earlier box would come before this box's rows.
				txtfrmhelp = ""
				
				' The checkbox number is not the bit number. The boxes map to these exponents:
				' 12→16, 11→15, 10→14, 9→12, 8→11, 7→10, 6→7, 5→6, 4→5, 3→4, 2→2, 1→1 and 0→0.
				' Bits 3, 8, 9 and 13 have no box. Keep each case's exponent paired with its own
				' box when editing.
				txtfrmhelp = txtfrmhelp & "temp = 2 ^ 16                                                                                             " & vbCrLf
				' The empty row splits the text into three parts: the mask in temp, the update
				' that depends on the checkbox, and the call that sends the result.
				txtfrmhelp = txtfrmhelp & "                                                                                                          " & vbCrLf
				' CheckState 0 is Unchecked in Windows Forms. This branch takes the bit out of the
				' stored mask, so the value sent below no longer carries it.
				txtfrmhelp = txtfrmhelp & "If grp_chk_int_factor_12.CheckState = 0 Then                                                              " & vbCrLf
				' The sample clears one bit with x - (x And temp), which changes x only when that
				' bit is set. For example, int_factor = 65552 (65536 + 16) and temp = 65536 give
				' 65552 And 65536 = 65536, so the result is 16. With int_factor = 16 the And gives
				' 0, nothing is subtracted, and the value stays 16.
				txtfrmhelp = txtfrmhelp & "    int_factor(intChoiceAxisNo) = int_factor(intChoiceAxisNo) - cint(int_factor(intChoiceAxisNo) And temp)" & vbCrLf
				' Setting the bit with Or gives the same result however often it runs: 16 Or 65536
				' = 65552, and doing it again still gives 65552. A CheckState of 2 (indeterminate)
				' matches neither branch, so the sample leaves int_factor unchanged but still
				' sends it.
				txtfrmhelp = txtfrmhelp & "ElseIf grp_chk_int_factor_12.CheckState = 1 Then                                                          " & vbCrLf
				' Or leaves every other bit as it was. For example, int_factor = 4 and temp =
				' 65536 give 65540, so box 2 stays set next to box 12.
				txtfrmhelp = txtfrmhelp & "    int_factor(intChoiceAxisNo) = int_factor(intChoiceAxisNo) Or temp                                     " & vbCrLf
				' Both branches join here. The send below runs whatever the checkbox state was,
				' including the indeterminate state.
				txtfrmhelp = txtfrmhelp & "End If                                                                                                    " & vbCrLf
				txtfrmhelp = txtfrmhelp & "                                                                                                          " & vbCrLf
				' The whole mask is sent in one call. Every bit already in int_factor goes to the
				' card again, not just the one just toggled.
				txtfrmhelp = txtfrmhelp & " B_8154_set_int_factor(intChoiceAxisNo, int_factor(intChoiceAxisNo))                                      " & vbCrLf

				
			' Box 11 uses 2^15 = 32768. Clearing it from 32769 gives 32769 And 32768 = 32768,
			' which leaves 1.
			Case "grp_chk_int_factor_11"
				
				txtfrmhelp = ""
				
				' Boxes 10, 11 and 12 use exponents 14, 15 and 16. They are the only run of three
				' boxes with no gap in the mapping.
				txtfrmhelp = txtfrmhelp & "temp = 2 ^ 15                                                                                             " & vbCrLf
				txtfrmhelp = txtfrmhelp & "                                                                                                          " & vbCrLf
				' The sample reads the state of the box by its own name. Each case must name its
				' box in both the If row and the ElseIf row, not only in temp.
				txtfrmhelp = txtfrmhelp & "If grp_chk_int_factor_11.CheckState = 0 Then                                                              " & vbCrLf
				txtfrmhelp = txtfrmhelp & "    int_factor(intChoiceAxisNo) = int_factor(intChoiceAxisNo) - cint(int_factor(intChoiceAxisNo) And temp)" & vbCrLf
				txtfrmhelp = txtfrmhelp & "ElseIf grp_chk_int_factor_11.CheckState = 1 Then                                                          " & vbCrLf
				' Setting bit 15 on a mask of 65536 gives 65536 Or 32768 = 98304, the value held
				' when boxes 11 and 12 are both checked.
				txtfrmhelp = txtfrmhelp & "    int_factor(intChoiceAxisNo) = int_factor(intChoiceAxisNo) Or temp                                     " & vbCrLf
				txtfrmhelp = txtfrmhelp & "End If                                                                                                    " & vbCrLf
				txtfrmhelp = txtfrmhelp & "                                                                                                          " & vbCrLf
				' The send row is the same in every int_factor case. Only the exponent and the
				' checkbox name change from case to case.
				txtfrmhelp = txtfrmhelp & " B_8154_set_int_factor(intChoiceAxisNo, int_factor(intChoiceAxisNo))                                      " & vbCrLf

				
			' Box 10 uses 2^14 = 16384. With boxes 10 to 12 all checked, the mask holds 16384 +
			' 32768 + 65536 = 114688.
			Case "grp_chk_int_factor_10"
				
				txtfrmhelp = ""
				
				txtfrmhelp = txtfrmhelp & "temp = 2 ^ 14                                                                                             " & vbCrLf
				txtfrmhelp = txtfrmhelp & "                                                                                                          " & vbCrLf
				' Indeterminate (CheckState 2) reaches neither the If nor the ElseIf row of the
				' sample, so bit 14 keeps its old state.
				txtfrmhelp = txtfrmhelp & "If grp_chk_int_factor_10.CheckState = 0 Then                                                              " & vbCrLf
				txtfrmhelp = txtfrmhelp & "    int_factor(intChoiceAxisNo) = int_factor(intChoiceAxisNo) - cint(int_factor(intChoiceAxisNo) And temp)" & vbCrLf
				txtfrmhelp = txtfrmhelp & "ElseIf grp_chk_int_factor_10.CheckState = 1 Then                                                          " & vbCrLf
				' For example, 0 Or 16384 = 16384. Running it again on 16384 still gives 16384.
				txtfrmhelp = txtfrmhelp & "    int_factor(intChoiceAxisNo) = int_factor(intChoiceAxisNo) Or temp                                     " & vbCrLf
				txtfrmhelp = txtfrmhelp & "End If                                                                                                    " & vbCrLf
				txtfrmhelp = txtfrmhelp & "                                                                                                          " & vbCrLf
				txtfrmhelp = txtfrmhelp & " B_8154_set_int_factor(intChoiceAxisNo, int_factor(intChoiceAxisNo))                                      " & vbCrLf

				
			' Box 9 uses 2^12 = 4096.
			Case "grp_chk_int_factor_9"
				
				txtfrmhelp = ""
				
				' Box 9 uses 2^12, so exponent 13 is skipped between this box and box 10 (2^14).
				txtfrmhelp = txtfrmhelp & "temp = 2 ^ 12                                                                                             " & vbCrLf
				txtfrmhelp = txtfrmhelp & "                                                                                                          " & vbCrLf
				txtfrmhelp = txtfrmhelp & "If grp_chk_int_factor_9.CheckState = 0 Then                                                               " & vbCrLf
				' Clearing bit 12 from 4097 gives 4097 And 4096 = 4096, so the result is 1.
				' Clearing it from 1 subtracts 0, and the result is still 1.
				txtfrmhelp = txtfrmhelp & "    int_factor(intChoiceAxisNo) = int_factor(intChoiceAxisNo) - cint(int_factor(intChoiceAxisNo) And temp)" & vbCrLf
				txtfrmhelp = txtfrmhelp & "ElseIf grp_chk_int_factor_9.CheckState = 1 Then                                                           " & vbCrLf
				txtfrmhelp = txtfrmhelp & "    int_factor(intChoiceAxisNo) = int_factor(intChoiceAxisNo) Or temp                                     " & vbCrLf
				txtfrmhelp = txtfrmhelp & "End If                                                                                                    " & vbCrLf
				txtfrmhelp = txtfrmhelp & "                                                                                                          " & vbCrLf
				txtfrmhelp = txtfrmhelp & " B_8154_set_int_factor(intChoiceAxisNo, int_factor(intChoiceAxisNo))                                      " & vbCrLf

				
			' Box 8 uses 2^11 = 2048. Boxes 7, 8 and 9 cover exponents 10, 11 and 12.
			Case "grp_chk_int_factor_8"
				
				txtfrmhelp = ""
				
				txtfrmhelp = txtfrmhelp & "temp = 2 ^ 11                                                                                             " & vbCrLf
				txtfrmhelp = txtfrmhelp & "                                                                                                          " & vbCrLf
				' Each int_factor case repeats this If pattern and changes only the checkbox name
				' and the exponent above.
				txtfrmhelp = txtfrmhelp & "If grp_chk_int_factor_8.CheckState = 0 Then                                                               " & vbCrLf
				txtfrmhelp = txtfrmhelp & "    int_factor(intChoiceAxisNo) = int_factor(intChoiceAxisNo) - cint(int_factor(intChoiceAxisNo) And temp)" & vbCrLf
				txtfrmhelp = txtfrmhelp & "ElseIf grp_chk_int_factor_8.CheckState = 1 Then                                                           " & vbCrLf
				txtfrmhelp = txtfrmhelp & "    int_factor(intChoiceAxisNo) = int_factor(intChoiceAxisNo) Or temp                                     " & vbCrLf
				txtfrmhelp = txtfrmhelp & "End If                                                                                                    " & vbCrLf
				txtfrmhelp = txtfrmhelp & "                                                                                                          " & vbCrLf
				txtfrmhelp = txtfrmhelp & " B_8154_set_int_factor(intChoiceAxisNo, int_factor(intChoiceAxisNo))                                      " & vbCrLf

				
			' Box 7 uses 2^10 = 1024.
			Case "grp_chk_int_factor_7"
				
				txtfrmhelp = ""
				
				txtfrmhelp = txtfrmhelp & "temp = 2 ^ 10                                                                                             " & vbCrLf
				txtfrmhelp = txtfrmhelp & "                                                                                                          " & vbCrLf
				txtfrmhelp = txtfrmhelp & "If grp_chk_int_factor_7.CheckState = 0 Then                                                               " & vbCrLf
				txtfrmhelp = txtfrmhelp & "    int_factor(intChoiceAxisNo) = int_factor(intChoiceAxisNo) - cint(int_factor(intChoiceAxisNo) And temp)" & vbCrLf
				txtfrmhelp = txtfrmhelp & "ElseIf grp_chk_int_factor_7.CheckState = 1 Then                                                           " & vbCrLf
				' Setting bit 10 on 2048 gives 3072, the mask when boxes 7 and 8 are both checked.
				txtfrmhelp = txtfrmhelp & "    int_factor(intChoiceAxisNo) = int_factor(intChoiceAxisNo) Or temp                                     " & vbCrLf
				txtfrmhelp = txtfrmhelp & "End If                                                                                                    " & vbCrLf
				txtfrmhelp = txtfrmhelp & "                                                                                                          " & vbCrLf
				txtfrmhelp = txtfrmhelp & " B_8154_set_int_factor(intChoiceAxisNo, int_factor(intChoiceAxisNo))                                      " & vbCrLf

				
			' Box 6 uses 2^7 = 128.
			Case "grp_chk_int_factor_6"
				
				txtfrmhelp = ""
				
				' Box 6 uses 2^7, so exponents 8 and 9 are skipped between this box and box 7
				' (2^10).
				txtfrmhelp = txtfrmhelp & "temp = 2 ^ 7                                                                                              " & vbCrLf
				txtfrmhelp = txtfrmhelp & "                                                                                                          " & vbCrLf
				txtfrmhelp = txtfrmhelp & "If grp_chk_int_factor_6.CheckState = 0 Then                                                               " & vbCrLf
				txtfrmhelp = txtfrmhelp & "    int_factor(intChoiceAxisNo) = int_factor(intChoiceAxisNo) - cint(int_factor(intChoiceAxisNo) And temp)" & vbCrLf
				txtfrmhelp = txtfrmhelp & "ElseIf grp_chk_int_factor_6.CheckState = 1 Then                                                           " & vbCrLf
				' 128 Or 64 = 192 when boxes 5 and 6 are both checked.
				txtfrmhelp = txtfrmhelp & "    int_factor(intChoiceAxisNo) = int_factor(intChoiceAxisNo) Or temp                                     " & vbCrLf
				txtfrmhelp = txtfrmhelp & "End If                                                                                                    " & vbCrLf
				txtfrmhelp = txtfrmhelp & "                                                                                                          " & vbCrLf
				txtfrmhelp = txtfrmhelp & " B_8154_set_int_factor(intChoiceAxisNo, int_factor(intChoiceAxisNo))                                      " & vbCrLf

				
			' Box 5 uses 2^6 = 64. Boxes 3, 4, 5 and 6 cover exponents 4 to 7 with no gap.
			Case "grp_chk_int_factor_5"
				
				txtfrmhelp = ""
				
				txtfrmhelp = txtfrmhelp & "temp = 2 ^ 6                                                                                              " & vbCrLf
				txtfrmhelp = txtfrmhelp & "                                                                                                          " & vbCrLf
				txtfrmhelp = txtfrmhelp & "If grp_chk_int_factor_5.CheckState = 0 Then                                                               " & vbCrLf
				' Clearing bit 6 from 192 gives 192 And 64 = 64, so the result is 128, with box
				' 6's bit still set.
				txtfrmhelp = txtfrmhelp & "    int_factor(intChoiceAxisNo) = int_factor(intChoiceAxisNo) - cint(int_factor(intChoiceAxisNo) And temp)" & vbCrLf
				txtfrmhelp = txtfrmhelp & "ElseIf grp_chk_int_factor_5.CheckState = 1 Then                                                           " & vbCrLf
				txtfrmhelp = txtfrmhelp & "    int_factor(intChoiceAxisNo) = int_factor(intChoiceAxisNo) Or temp                                     " & vbCrLf
				txtfrmhelp = txtfrmhelp & "End If                                                                                                    " & vbCrLf
				txtfrmhelp = txtfrmhelp & "                                                                                                          " & vbCrLf
				txtfrmhelp = txtfrmhelp & " B_8154_set_int_factor(intChoiceAxisNo, int_factor(intChoiceAxisNo))                                      " & vbCrLf

				
			' Box 4 uses 2^5 = 32.
			Case "grp_chk_int_factor_4"
				
				txtfrmhelp = ""
				
				txtfrmhelp = txtfrmhelp & "temp = 2 ^ 5                                                                                              " & vbCrLf
				txtfrmhelp = txtfrmhelp & "                                                                                                          " & vbCrLf
				txtfrmhelp = txtfrmhelp & "If grp_chk_int_factor_4.CheckState = 0 Then                                                               " & vbCrLf
				txtfrmhelp = txtfrmhelp & "    int_factor(intChoiceAxisNo) = int_factor(intChoiceAxisNo) - cint(int_factor(intChoiceAxisNo) And temp)" & vbCrLf
				txtfrmhelp = txtfrmhelp & "ElseIf grp_chk_int_factor_4.CheckState = 1 Then                                                           " & vbCrLf
				txtfrmhelp = txtfrmhelp & "    int_factor(intChoiceAxisNo) = int_factor(intChoiceAxisNo) Or temp                                     " & vbCrLf
				txtfrmhelp = txtfrmhelp & "End If                                                                                                    " & vbCrLf
				txtfrmhelp = txtfrmhelp & "                                                                                                          " & vbCrLf
				txtfrmhelp = txtfrmhelp & " B_8154_set_int_factor(intChoiceAxisNo, int_factor(intChoiceAxisNo))                                      " & vbCrLf

				
			' Box 3 uses 2^4 = 16. This is the bit kept in the clearing example under box 12, so
			' 65552 stands for boxes 3 and 12 both checked.
			Case "grp_chk_int_factor_3"
				
				txtfrmhelp = ""
				
				txtfrmhelp = txtfrmhelp & "temp = 2 ^ 4                                                                                              " & vbCrLf
				txtfrmhelp = txtfrmhelp & "                                                                                                          " & vbCrLf
				txtfrmhelp = txtfrmhelp & "If grp_chk_int_factor_3.CheckState = 0 Then                                                               " & vbCrLf
				' Clearing bit 4 from 65552 gives 65552 And 16 = 16, so the result is 65536 and
				' only box 12's bit is left.
				txtfrmhelp = txtfrmhelp & "    int_factor(intChoiceAxisNo) = int_factor(intChoiceAxisNo) - cint(int_factor(intChoiceAxisNo) And temp)" & vbCrLf
				txtfrmhelp = txtfrmhelp & "ElseIf grp_chk_int_factor_3.CheckState = 1 Then                                                           " & vbCrLf
				txtfrmhelp = txtfrmhelp & "    int_factor(intChoiceAxisNo) = int_factor(intChoiceAxisNo) Or temp                                     " & vbCrLf
				txtfrmhelp = txtfrmhelp & "End If                                                                                                    " & vbCrLf
				txtfrmhelp = txtfrmhelp & "                                                                                                          " & vbCrLf
				txtfrmhelp = txtfrmhelp & " B_8154_set_int_factor(intChoiceAxisNo, int_factor(intChoiceAxisNo))                                      " & vbCrLf

				
			' Box 2 uses 2^2 = 4.
			Case "grp_chk_int_factor_2"
				
				txtfrmhelp = ""
				
				' Box 2 uses 2^2, so exponent 3 is skipped between this box and box 3 (2^4).
				txtfrmhelp = txtfrmhelp & "temp = 2 ^ 2                                                                                              " & vbCrLf
				txtfrmhelp = txtfrmhelp & "                                                                                                          " & vbCrLf
				txtfrmhelp = txtfrmhelp & "If grp_chk_int_factor_2.CheckState = 0 Then                                                               " & vbCrLf
				txtfrmhelp = txtfrmhelp & "    int_factor(intChoiceAxisNo) = int_factor(intChoiceAxisNo) - cint(int_factor(intChoiceAxisNo) And temp)" & vbCrLf
				txtfrmhelp = txtfrmhelp & "ElseIf grp_chk_int_factor_2.CheckState = 1 Then                                                           " & vbCrLf
				' Setting bit 2 on 16 gives 20, the mask when boxes 2 and 3 are both checked.
				txtfrmhelp = txtfrmhelp & "    int_factor(intChoiceAxisNo) = int_factor(intChoiceAxisNo) Or temp                                     " & vbCrLf
				txtfrmhelp = txtfrmhelp & "End If                                                                                                    " & vbCrLf
				txtfrmhelp = txtfrmhelp & "                                                                                                          " & vbCrLf
				txtfrmhelp = txtfrmhelp & " B_8154_set_int_factor(intChoiceAxisNo, int_factor(intChoiceAxisNo))                                      " & vbCrLf

				
			' Box 1 uses 2^1 = 2. Together with box 0 (2^0) and box 2 (2^2), the three lowest
			' boxes match their exponents, and the mapping starts to skip from box 3 on.
			Case "grp_chk_int_factor_1"
				
				txtfrmhelp = ""
				
				txtfrmhelp = txtfrmhelp & "temp = 2 ^ 1                                                                                              " & vbCrLf
				txtfrmhelp = txtfrmhelp & "                                                                                                          " & vbCrLf
				txtfrmhelp = txtfrmhelp & "If grp_chk_int_factor_1.CheckState = 0 Then                                                               " & vbCrLf
				' Clearing bit 1 from 3 (boxes 0 and 1 checked) gives 3 And 2 = 2, so the result
				' is 1.
				txtfrmhelp = txtfrmhelp & "    int_factor(intChoiceAxisNo) = int_factor(intChoiceAxisNo) - cint(int_factor(intChoiceAxisNo) And temp)" & vbCrLf
				txtfrmhelp = txtfrmhelp & "ElseIf grp_chk_int_factor_1.CheckState = 1 Then                                                           " & vbCrLf
				txtfrmhelp = txtfrmhelp & "    int_factor(intChoiceAxisNo) = int_factor(intChoiceAxisNo) Or temp                                     " & vbCrLf
				txtfrmhelp = txtfrmhelp & "End If                                                                                                    " & vbCrLf
				txtfrmhelp = txtfrmhelp & "                                                                                                          " & vbCrLf
				txtfrmhelp = txtfrmhelp & " B_8154_set_int_factor(intChoiceAxisNo, int_factor(intChoiceAxisNo))                                      " & vbCrLf

				
			' In the inp call, inp_enable is the second argument and comes before inp_logic. This
			' case changes that second argument.
			Case "grp_inp_enable_0"
				
				txtfrmhelp = ""
				
				' Same call as the inp_logic cases. Only the element assigned first differs.
				txtfrmhelp = txtfrmhelp & "inp_enable(intChoiceAxisNo) = 0                                                                           " & vbCrLf
				txtfrmhelp = txtfrmhelp & "                                                                                                          " & vbCrLf
				' The help for either inp control shows the other element's current value for the
				' axis being sent again.
				txtfrmhelp = txtfrmhelp & " B_8154_set_inp(intChoiceAxisNo, inp_enable(intChoiceAxisNo), inp_logic(intChoiceAxisNo))                 " & vbCrLf

				
			' Value 1 for inp_enable. Only the digit in the assignment row differs from the _0
			' case.
			Case "grp_inp_enable_1"
				
				txtfrmhelp = ""
				
				txtfrmhelp = txtfrmhelp & "inp_enable(intChoiceAxisNo) = 1                                                                           " & vbCrLf
				txtfrmhelp = txtfrmhelp & "                                                                                                          " & vbCrLf
				txtfrmhelp = txtfrmhelp & " B_8154_set_inp(intChoiceAxisNo, inp_enable(intChoiceAxisNo), inp_logic(intChoiceAxisNo))                 " & vbCrLf

				
			' The erc options fall into three groups: logic (two values), pulse width (seven
			' values) and mode (four values). All three groups show the one B_8154_set_erc call
			' with axis, logic, width and mode.
			Case "grp_erc_logic_0"
				
				txtfrmhelp = ""
				
				' B_8154_set_erc takes logic, pulse width and mode, in that order. The logic
				' options send the stored pulse width and mode for the axis unchanged.
				txtfrmhelp = txtfrmhelp & "erc_logic(intChoiceAxisNo) = 0                                                                                               " & vbCrLf
				txtfrmhelp = txtfrmhelp & "                                                                                                                             " & vbCrLf
				' The logic cases pass all three stored elements by name. The pulse-width and mode
				' cases put a literal in place of the element they set.
				txtfrmhelp = txtfrmhelp & " B_8154_set_erc(intChoiceAxisNo, erc_logic(intChoiceAxisNo), ERC_Pulse_Width(intChoiceAxisNo), erc_mode(intChoiceAxisNo))    " & vbCrLf
				
				
			' Value 1 for erc_logic. The rest of the text matches the _0 case.
			Case "grp_erc_logic_1"
				
				txtfrmhelp = ""
				
				txtfrmhelp = txtfrmhelp & "erc_logic(intChoiceAxisNo) = 1                                                                                               " & vbCrLf
				txtfrmhelp = txtfrmhelp & "                                                                                                                             " & vbCrLf
				txtfrmhelp = txtfrmhelp & " B_8154_set_erc(intChoiceAxisNo, erc_logic(intChoiceAxisNo), ERC_Pulse_Width(intChoiceAxisNo), erc_mode(intChoiceAxisNo))    " & vbCrLf
				
				
			' The pulse-width options are numbered 0 to 6. The suffix of each case name is the
			' code written into ERC_Pulse_Width and also passed as the third argument.
			Case "grp_ERC_Pulse_Width_0"
				
				txtfrmhelp = ""
				
				' This row records the choice in the per-axis array. Later erc calls from the
				' logic or mode options then send this width again by name.
				txtfrmhelp = txtfrmhelp & "ERC_Pulse_Width(intChoiceAxisNo) = 0                                                                             " & vbCrLf
				txtfrmhelp = txtfrmhelp & "                                                                                                          " & vbCrLf
				' The pulse-width cases pass the literal code 0 to 6 instead of
				' ERC_Pulse_Width(intChoiceAxisNo). The line before sets that element to the same
				' number, so both forms send one value. Keep the literal and the assignment in
				' step when editing a case.
				txtfrmhelp = txtfrmhelp & " B_8154_set_erc(intChoiceAxisNo, erc_logic(intChoiceAxisNo), 0, erc_mode(intChoiceAxisNo))                " & vbCrLf
				
				
			' Code 1 for the pulse width. The literal in the call below must stay equal to this
			' digit.
			Case "grp_ERC_Pulse_Width_1"
				
				txtfrmhelp = ""
				
				txtfrmhelp = txtfrmhelp & "ERC_Pulse_Width(intChoiceAxisNo) = 1                                                             " & vbCrLf
				txtfrmhelp = txtfrmhelp & "                                                                                                 " & vbCrLf
				txtfrmhelp = txtfrmhelp & " B_8154_set_erc(intChoiceAxisNo, erc_logic(intChoiceAxisNo), 1, erc_mode(intChoiceAxisNo))       " & vbCrLf
				
				
			' Code 2 for the pulse width.
			Case "grp_ERC_Pulse_Width_2"
				
				txtfrmhelp = ""
				
				txtfrmhelp = txtfrmhelp & "ERC_Pulse_Width(intChoiceAxisNo) = 2                                                             " & vbCrLf
				txtfrmhelp = txtfrmhelp & "                                                                                                 " & vbCrLf
				txtfrmhelp = txtfrmhelp & " B_8154_set_erc(intChoiceAxisNo, erc_logic(intChoiceAxisNo), 2, erc_mode(intChoiceAxisNo))       " & vbCrLf
				
				
			' Code 3 for the pulse width.
			Case "grp_ERC_Pulse_Width_3"
				
				txtfrmhelp = ""
				
				txtfrmhelp = txtfrmhelp & "ERC_Pulse_Width(intChoiceAxisNo) = 3                                                             " & vbCrLf
				txtfrmhelp = txtfrmhelp & "                                                                                                 " & vbCrLf
				txtfrmhelp = txtfrmhelp & " B_8154_set_erc(intChoiceAxisNo, erc_logic(intChoiceAxisNo), 3, erc_mode(intChoiceAxisNo))       " & vbCrLf
				
				
			' Code 4 for the pulse width.
			Case "grp_ERC_Pulse_Width_4"
				
				txtfrmhelp = ""
				
				txtfrmhelp = txtfrmhelp & "ERC_Pulse_Width(intChoiceAxisNo) = 4                                                             " & vbCrLf
				txtfrmhelp = txtfrmhelp & "                                                                                                 " & vbCrLf
				txtfrmhelp = txtfrmhelp & " B_8154_set_erc(intChoiceAxisNo, erc_logic(intChoiceAxisNo), 4, erc_mode(intChoiceAxisNo))       " & vbCrLf
				
				
			' Code 5 for the pulse width.
			Case "grp_ERC_Pulse_Width_5"
				
				txtfrmhelp = ""
				
				txtfrmhelp = txtfrmhelp & "ERC_Pulse_Width(intChoiceAxisNo) = 5                                                             " & vbCrLf
				txtfrmhelp = txtfrmhelp & "                                                                                                 " & vbCrLf
				txtfrmhelp = txtfrmhelp & " B_8154_set_erc(intChoiceAxisNo, erc_logic(intChoiceAxisNo), 5, erc_mode(intChoiceAxisNo))       " & vbCrLf
				
				
			' Code 6, the highest pulse-width code that has a case in this method.
			Case "grp_ERC_Pulse_Width_6"
				
				txtfrmhelp = ""
				
				txtfrmhelp = txtfrmhelp & "ERC_Pulse_Width(intChoiceAxisNo) = 6                                                             " & vbCrLf
				txtfrmhelp = txtfrmhelp & "                                                                                                 " & vbCrLf
				txtfrmhelp = txtfrmhelp & " B_8154_set_erc(intChoiceAxisNo, erc_logic(intChoiceAxisNo), 6, erc_mode(intChoiceAxisNo))       " & vbCrLf
				
				
			' The erc_mode options are numbered 0 to 3. The suffix is both the stored value and
			' the literal passed last.
			Case "grp_erc_mode_0"
				
				txtfrmhelp = ""
				
				' Storing the mode in erc_mode keeps later erc calls from the logic and
				' pulse-width options sending this same mode.
				txtfrmhelp = txtfrmhelp & "erc_mode(intChoiceAxisNo) = 0                                                                        " & vbCrLf
				txtfrmhelp = txtfrmhelp & "                                                                                                     " & vbCrLf
				' The erc_mode cases also pass the literal 0 to 3 as the last argument. The same
				' pairing with the assignment above applies.
				txtfrmhelp = txtfrmhelp & " B_8154_set_erc(intChoiceAxisNo, erc_logic(intChoiceAxisNo), ERC_Pulse_Width(intChoiceAxisNo), 0)    " & vbCrLf
				
				
			' Mode 1. The literal in the fourth argument matches the digit.
			Case "grp_erc_mode_1"
				
				txtfrmhelp = ""
				
				txtfrmhelp = txtfrmhelp & "erc_mode(intChoiceAxisNo) = 1                                                                        " & vbCrLf
				txtfrmhelp = txtfrmhelp & "                                                                                                     " & vbCrLf
				txtfrmhelp = txtfrmhelp & " B_8154_set_erc(intChoiceAxisNo, erc_logic(intChoiceAxisNo), ERC_Pulse_Width(intChoiceAxisNo), 1)    " & vbCrLf
				
				
			' Mode 2.
			Case "grp_erc_mode_2"
				
				txtfrmhelp = ""
				
				txtfrmhelp = txtfrmhelp & "erc_mode(intChoiceAxisNo) = 2                                                                        " & vbCrLf
				txtfrmhelp = txtfrmhelp & "                                                                                                     " & vbCrLf
				txtfrmhelp = txtfrmhelp & " B_8154_set_erc(intChoiceAxisNo, erc_logic(intChoiceAxisNo), ERC_Pulse_Width(intChoiceAxisNo), 2)    " & vbCrLf
				
				
			' Mode 3, the highest erc_mode value that has a case here.
			Case "grp_erc_mode_3"
				
				txtfrmhelp = ""
				
				txtfrmhelp = txtfrmhelp & "erc_mode(intChoiceAxisNo) = 3                                                                        " & vbCrLf
				txtfrmhelp = txtfrmhelp & "                                                                                                     " & vbCrLf
				txtfrmhelp = txtfrmhelp & " B_8154_set_erc(intChoiceAxisNo, erc_logic(intChoiceAxisNo), ERC_Pulse_Width(intChoiceAxisNo), 3)    " & vbCrLf
				
				
			' The limit-logic call takes one value besides the axis. Unlike the alm, inp and erc
			' calls, choosing an option here resends no other stored setting.
			Case "grp_LIMIT_Logic_0"
				
				txtfrmhelp = ""
				
				txtfrmhelp = txtfrmhelp & "LIMIT_Logic(intChoiceAxisNo) = 0                             " & vbCrLf
				txtfrmhelp = txtfrmhelp & "                                                         " & vbCrLf
				' LIMIT_Logic is passed by name rather than as a literal, so the call row is the
				' same for both values.
				txtfrmhelp = txtfrmhelp & " B_8154_set_limit_logic(intChoiceAxisNo, LIMIT_Logic(intChoiceAxisNo))" & vbCrLf
				
			' Value 1 for LIMIT_Logic.
			Case "grp_LIMIT_Logic_1"
				
				txtfrmhelp = ""
				
				txtfrmhelp = txtfrmhelp & "LIMIT_Logic(intChoiceAxisNo) = 1                             " & vbCrLf
				txtfrmhelp = txtfrmhelp & "                                                         " & vbCrLf
				txtfrmhelp = txtfrmhelp & " B_8154_set_limit_logic(intChoiceAxisNo, LIMIT_Logic(intChoiceAxisNo))" & vbCrLf
				
			' The org and EZ options write into the same five-argument home call. org_logic is its
			' third argument, after the axis and Home_mode.
			Case "grp_org_logic_0"
				
				txtfrmhelp = ""
				
				txtfrmhelp = txtfrmhelp & "org_logic(intChoiceAxisNo) = 0                           " & vbCrLf
				txtfrmhelp = txtfrmhelp & "                                                         " & vbCrLf
				' B_8154_set_home_config takes Home_mode, org_logic, ez_logic, ez_count and
				' ERC_Out together. The org and EZ options both send all five, so the other four
				' stored values go out again with each change.
				txtfrmhelp = txtfrmhelp & " B_8154_set_home_config(intChoiceAxisNo, Home_mode(intChoiceAxisNo), org_logic(intChoiceAxisNo), ez_logic(intChoiceAxisNo), ez_count(intChoiceAxisNo), ERC_Out(intChoiceAxisNo))" & vbCrLf
			' Value 1 for org_logic. The call row is the same as in the _0 case.
			Case "grp_org_logic_1"
				
				txtfrmhelp = ""
				
				txtfrmhelp = txtfrmhelp & "org_logic(intChoiceAxisNo) = 1                           " & vbCrLf
				txtfrmhelp = txtfrmhelp & "                                                         " & vbCrLf
				txtfrmhelp = txtfrmhelp & " B_8154_set_home_config(intChoiceAxisNo, Home_mode(intChoiceAxisNo), org_logic(intChoiceAxisNo), ez_logic(intChoiceAxisNo), ez_count(intChoiceAxisNo), ERC_Out(intChoiceAxisNo))" & vbCrLf

			' ez_logic is the fourth argument of the home call. The EZ options change only that
			' position.
			Case "grp_EZ_logic_0"
				
				txtfrmhelp = ""
				
				txtfrmhelp = txtfrmhelp & "ez_logic(intChoiceAxisNo) = 0                            " & vbCrLf
				txtfrmhelp = txtfrmhelp & "                                                         " & vbCrLf
				' Home_mode, ez_count and ERC_Out have no case in this method. In these texts they
				' appear only as stored values carried along in the home call.
				txtfrmhelp = txtfrmhelp & " B_8154_set_home_config(intChoiceAxisNo, Home_mode(intChoiceAxisNo), org_logic(intChoiceAxisNo), ez_logic(intChoiceAxisNo), ez_count(intChoiceAxisNo), ERC_Out(intChoiceAxisNo))" & vbCrLf
				
			' Value 1 for ez_logic.
			Case "grp_EZ_logic_1"
				
				txtfrmhelp = ""
				
				txtfrmhelp = txtfrmhelp & "ez_logic(intChoiceAxisNo) = 1                            " & vbCrLf
				txtfrmhelp = txtfrmhelp & "                                                         " & vbCrLf
				txtfrmhelp = txtfrmhelp & " B_8154_set_home_config(intChoiceAxisNo, Home_mode(intChoiceAxisNo), org_logic(intChoiceAxisNo), ez_logic(intChoiceAxisNo), ez_count(intChoiceAxisNo), ERC_Out(intChoiceAxisNo))" & vbCrLf
		
			' The sd options come in four pairs (enable, logic, mode and latch), and each pair has
			' values 0 and 1. All eight show one shared call.
			Case "grp_sd_enable_0"
				
				txtfrmhelp = ""
				
				txtfrmhelp = txtfrmhelp & "sd_enable(intChoiceAxisNo) = 0                           " & vbCrLf
				txtfrmhelp = txtfrmhelp & "                                                         " & vbCrLf
				' B_8154_set_sd takes logic, latch and mode, in that order. Every sd_* case shows
				' this same call.
				txtfrmhelp = txtfrmhelp & " B_8154_set_sd(intChoiceAxisNo, sd_logic(intChoiceAxisNo), sd_latch(intChoiceAxisNo), sd_mode(intChoiceAxisNo))" & vbCrLf

				
			' Value 1 for sd_enable.
			Case "grp_sd_enable_1"
				
				txtfrmhelp = ""
				
				txtfrmhelp = txtfrmhelp & "sd_enable(intChoiceAxisNo) = 1                           " & vbCrLf
				txtfrmhelp = txtfrmhelp & "                                                         " & vbCrLf
				txtfrmhelp = txtfrmhelp & " B_8154_set_sd(intChoiceAxisNo, sd_logic(intChoiceAxisNo), sd_latch(intChoiceAxisNo), sd_mode(intChoiceAxisNo))" & vbCrLf

				
			' sd_logic is the second argument of the sd call, right after the axis.
			Case "grp_sd_logic_0"
				
				txtfrmhelp = ""
				
				txtfrmhelp = txtfrmhelp & "sd_logic(intChoiceAxisNo) = 0                            " & vbCrLf
				txtfrmhelp = txtfrmhelp & "                                                         " & vbCrLf
				txtfrmhelp = txtfrmhelp & " B_8154_set_sd(intChoiceAxisNo, sd_logic(intChoiceAxisNo), sd_latch(intChoiceAxisNo), sd_mode(intChoiceAxisNo))" & vbCrLf

				
			' Value 1 for sd_logic.
			Case "grp_sd_logic_1"
				
				txtfrmhelp = ""
				
				txtfrmhelp = txtfrmhelp & "sd_logic(intChoiceAxisNo) = 1                            " & vbCrLf
				txtfrmhelp = txtfrmhelp & "                                                         " & vbCrLf
				txtfrmhelp = txtfrmhelp & " B_8154_set_sd(intChoiceAxisNo, sd_logic(intChoiceAxisNo), sd_latch(intChoiceAxisNo), sd_mode(intChoiceAxisNo))" & vbCrLf

				
			' sd_mode is the last argument of the sd call.
			Case "grp_sd_mode_0"
				
				txtfrmhelp = ""
				
				txtfrmhelp = txtfrmhelp & "sd_mode(intChoiceAxisNo) = 0                             " & vbCrLf
				txtfrmhelp = txtfrmhelp & "                                                         " & vbCrLf
				txtfrmhelp = txtfrmhelp & " B_8154_set_sd(intChoiceAxisNo, sd_logic(intChoiceAxisNo), sd_latch(intChoiceAxisNo), sd_mode(intChoiceAxisNo))" & vbCrLf
				
			' Value 1 for sd_mode.
			Case "grp_sd_mode_1"
				
				txtfrmhelp = ""
				
				txtfrmhelp = txtfrmhelp & "sd_mode(intChoiceAxisNo) = 1                             " & vbCrLf
				txtfrmhelp = txtfrmhelp & "                                                         " & vbCrLf
				txtfrmhelp = txtfrmhelp & " B_8154_set_sd(intChoiceAxisNo, sd_logic(intChoiceAxisNo), sd_latch(intChoiceAxisNo), sd_mode(intChoiceAxisNo))" & vbCrLf
				
			' sd_latch is the third argument, between logic and mode.
			Case "grp_sd_latch_0"
				
				txtfrmhelp = ""
				
				txtfrmhelp = txtfrmhelp & "sd_latch(intChoiceAxisNo) = 0                            " & vbCrLf
				txtfrmhelp = txtfrmhelp & "                                                         " & vbCrLf
				txtfrmhelp = txtfrmhelp & " B_8154_set_sd(intChoiceAxisNo, sd_logic(intChoiceAxisNo), sd_latch(intChoiceAxisNo), sd_mode(intChoiceAxisNo))" & vbCrLf

				
			' Value 1 for sd_latch.
			Case "grp_sd_latch_1"
				
				txtfrmhelp = ""
				
				txtfrmhelp = txtfrmhelp & "sd_latch(intChoiceAxisNo) = 1                            " & vbCrLf
				txtfrmhelp = txtfrmhelp & "                                                         " & vbCrLf
				txtfrmhelp = txtfrmhelp & " B_8154_set_sd(intChoiceAxisNo, sd_logic(intChoiceAxisNo), sd_latch(intChoiceAxisNo), sd_mode(intChoiceAxisNo))" & vbCrLf

				
			' ltc_logic has values 0 and 1. The call row passes the stored element by name.
			Case "grp_ltc_logic_0"
				
				txtfrmhelp = ""
				
				txtfrmhelp = txtfrmhelp & "ltc_logic(intChoiceAxisNo) = 0                                    " & vbCrLf
				txtfrmhelp = txtfrmhelp & "                                                                  " & vbCrLf
				' The ltc logic, latch source and pcs logic options each have a setter with one
				' value besides the axis. No other stored value is sent with them.
				txtfrmhelp = txtfrmhelp & " B_8154_set_ltc_logic(intChoiceAxisNo, ltc_logic(intChoiceAxisNo))" & vbCrLf
				
			' Value 1 for ltc_logic.
			Case "grp_ltc_logic_1"
				
				txtfrmhelp = ""
				
				txtfrmhelp = txtfrmhelp & "ltc_logic(intChoiceAxisNo) = 1                                    " & vbCrLf
				txtfrmhelp = txtfrmhelp & "                                                                  " & vbCrLf
				txtfrmhelp = txtfrmhelp & " B_8154_set_ltc_logic(intChoiceAxisNo, ltc_logic(intChoiceAxisNo))" & vbCrLf
			
				
			' The latch-source options store ltc_src per axis and send it with
			' B_8154_set_latch_source. The name of the call differs from the name of the array.
			Case "grp_ltc_src_0"
				
				txtfrmhelp = ""
				
				txtfrmhelp = txtfrmhelp & "ltc_src(intChoiceAxisNo) = 0                                    " & vbCrLf
				txtfrmhelp = txtfrmhelp & "                                                                  " & vbCrLf
				txtfrmhelp = txtfrmhelp & " B_8154_set_latch_source(intChoiceAxisNo, ltc_src(intChoiceAxisNo))" & vbCrLf
				
			' Value 1 for ltc_src.
			Case "grp_ltc_src_1"
				
				txtfrmhelp = ""
				
				txtfrmhelp = txtfrmhelp & "ltc_src(intChoiceAxisNo) = 1                                    " & vbCrLf
				txtfrmhelp = txtfrmhelp & "                                                                  " & vbCrLf
				txtfrmhelp = txtfrmhelp & " B_8154_set_latch_source(intChoiceAxisNo, ltc_src(intChoiceAxisNo))" & vbCrLf
				
				
			' pcs_logic has values 0 and 1, set and sent alone for the axis.
			Case "grp_pcs_logic_0"
				
				txtfrmhelp = ""
				
				txtfrmhelp = txtfrmhelp & "pcs_logic(intChoiceAxisNo) = 0                                    " & vbCrLf
				txtfrmhelp = txtfrmhelp & "                                                                  " & vbCrLf
				txtfrmhelp = txtfrmhelp & " B_8154_set_pcs_logic(intChoiceAxisNo, pcs_logic(intChoiceAxisNo))" & vbCrLf
				
			' Value 1 for pcs_logic.
			Case "grp_pcs_logic_1"
				
				txtfrmhelp = ""
				
				txtfrmhelp = txtfrmhelp & "pcs_logic(intChoiceAxisNo) = 1                                    " & vbCrLf
				txtfrmhelp = txtfrmhelp & "                                                                  " & vbCrLf
				txtfrmhelp = txtfrmhelp & " B_8154_set_pcs_logic(intChoiceAxisNo, pcs_logic(intChoiceAxisNo))" & vbCrLf
				
				
			' This case and Next_Axis are the only ones whose text is one row. The box shows a
			' single line with no padding.
			Case "Next_Card"
				
		
				' Next_Card and Next_Axis assign one line with no vbCrLf. Plain assignment
				' replaces the whole text, so no reset to "" is needed first.
				txtfrmhelp = "intChoiceCardNo = intChoiceCardNo + 1"
				
			' The sample shows a plain increment of the axis index. The text includes no range
			' check or wrap.
			Case "Next_Axis"
				
		
				txtfrmhelp = "intChoiceAxisNo = intChoiceAxisNo + 1"
				
			' The pulse output options run from 0 to 7, eight cases in all. Each stores its suffix
			' in PLS_outmode and passes the element by name.
			Case "grp_PLS_outmode_0"
				
				txtfrmhelp = ""
				
				' PLS_outmode takes codes 0 to 7 on this form. B_8154_set_pls_outmode takes only
				' that value besides the axis.
				txtfrmhelp = txtfrmhelp & "PLS_outmode(intChoiceAxisNo) = 0                                      " & vbCrLf
				txtfrmhelp = txtfrmhelp & "                                                                            " & vbCrLf
				txtfrmhelp = txtfrmhelp & " B_8154_set_pls_outmode(intChoiceAxisNo, PLS_outmode(intChoiceAxisNo))" & vbCrLf
				
			' Value 1 for PLS_outmode.
			Case "grp_PLS_outmode_1"
				
				txtfrmhelp = ""
				
				txtfrmhelp = txtfrmhelp & "PLS_outmode(intChoiceAxisNo) = 1                                       " & vbCrLf
				txtfrmhelp = txtfrmhelp & "                                                                             " & vbCrLf
				txtfrmhelp = txtfrmhelp & "  B_8154_set_pls_outmode(intChoiceAxisNo, PLS_outmode(intChoiceAxisNo))" & vbCrLf


			' Value 2 for PLS_outmode.
			Case "grp_PLS_outmode_2"
				
				txtfrmhelp = ""
				
				txtfrmhelp = txtfrmhelp & "PLS_outmode(intChoiceAxisNo) = 2                                      " & vbCrLf
				txtfrmhelp = txtfrmhelp & "                                                                            " & vbCrLf
				txtfrmhelp = txtfrmhelp & " B_8154_set_pls_outmode(intChoiceAxisNo, PLS_outmode(intChoiceAxisNo))" & vbCrLf
				
			' Value 3 for PLS_outmode.
			Case "grp_PLS_outmode_3"
				
				txtfrmhelp = ""
				
				txtfrmhelp = txtfrmhelp & "PLS_outmode(intChoiceAxisNo) = 3                                      " & vbCrLf
				txtfrmhelp = txtfrmhelp & "                                                                            " & vbCrLf
				txtfrmhelp = txtfrmhelp & " B_8154_set_pls_outmode(intChoiceAxisNo, PLS_outmode(intChoiceAxisNo))" & vbCrLf
	
			' Value 4 for PLS_outmode.
			Case "grp_PLS_outmode_4"
				
				txtfrmhelp = ""
				
				txtfrmhelp = txtfrmhelp & "PLS_outmode(intChoiceAxisNo) = 4                                      " & vbCrLf
				txtfrmhelp = txtfrmhelp & "                                                                            " & vbCrLf
				txtfrmhelp = txtfrmhelp & " B_8154_set_pls_outmode(intChoiceAxisNo, PLS_outmode(intChoiceAxisNo))" & vbCrLf
				
				
			' Value 5 for PLS_outmode.
			Case "grp_PLS_outmode_5"
				
				txtfrmhelp = ""
				
				txtfrmhelp = txtfrmhelp & "PLS_outmode(intChoiceAxisNo) = 5                                      " & vbCrLf
				txtfrmhelp = txtfrmhelp & "                                                                            " & vbCrLf
				txtfrmhelp = txtfrmhelp & " B_8154_set_pls_outmode(intChoiceAxisNo, PLS_outmode(intChoiceAxisNo))" & vbCrLf
				
			' Value 6 for PLS_outmode.
			Case "grp_PLS_outmode_6"
				
				txtfrmhelp = ""
				
				txtfrmhelp = txtfrmhelp & "PLS_outmode(intChoiceAxisNo) = 6                                      " & vbCrLf
				txtfrmhelp = txtfrmhelp & "                                                                            " & vbCrLf
				txtfrmhelp = txtfrmhelp & " B_8154_set_pls_outmode(intChoiceAxisNo, PLS_outmode(intChoiceAxisNo))" & vbCrLf
				
			' Value 7, the highest PLS_outmode value that has a case here.
			Case "grp_PLS_outmode_7"
				
				txtfrmhelp = ""
				
				txtfrmhelp = txtfrmhelp & "PLS_outmode(intChoiceAxisNo) = 7                                      " & vbCrLf
				txtfrmhelp = txtfrmhelp & "                                                                            " & vbCrLf
				txtfrmhelp = txtfrmhelp & " B_8154_set_pls_outmode(intChoiceAxisNo, PLS_outmode(intChoiceAxisNo))" & vbCrLf
				
				
			' Feedback_Src has values 0 and 1 and is sent alone for the axis.
			Case "grp_Feedback_Src_0"
				
				txtfrmhelp = ""
				
				txtfrmhelp = txtfrmhelp & "Feedback_Src(intChoiceAxisNo) = 0                                       " & vbCrLf
				txtfrmhelp = txtfrmhelp & "                                                                              " & vbCrLf
				txtfrmhelp = txtfrmhelp & " B_8154_set_feedback_src(intChoiceAxisNo, Feedback_Src(intChoiceAxisNo))" & vbCrLf
				
			' Value 1 for Feedback_Src.
			Case "grp_Feedback_Src_1"
				
				txtfrmhelp = ""
				
				txtfrmhelp = txtfrmhelp & "Feedback_Src(intChoiceAxisNo) = 1                                       " & vbCrLf
				txtfrmhelp = txtfrmhelp & "                                                                              " & vbCrLf
				txtfrmhelp = txtfrmhelp & " B_8154_set_feedback_src(intChoiceAxisNo, Feedback_Src(intChoiceAxisNo))" & vbCrLf
				
			' The move-ratio help is keyed by a text box, not by an option button. The sample
			' reads the typed value rather than writing a fixed digit.
			Case "txt_move_ratio"
				
				txtfrmhelp = ""
				
				' In the sample, CDbl reads the text box. CDbl raises InvalidCastException for
				' text that does not convert to a number. It reads the number with the current
				' culture's decimal separator.
				txtfrmhelp = txtfrmhelp & "move_ratio(intChoiceAxisNo) = CDbl(txt_move_ratio.Text)             " & vbCrLf
				txtfrmhelp = txtfrmhelp & "                                                                    " & vbCrLf
				' The move-ratio call takes only the stored ratio for the axis, so no other
				' setting is resent with it.
				txtfrmhelp = txtfrmhelp & " B_8154_set_move_ratio(intChoiceAxisNo, move_ratio(intChoiceAxisNo))" & vbCrLf
				
				
			' The pulse input modes run from 0 to 3. The PLS_logic options with values 0 and 1
			' write the third argument of the same call.
			Case "grp_PLS_Iptmode_0"
				
				txtfrmhelp = ""
				
				' B_8154_set_pls_iptmode takes the input mode and PLS_logic together. The
				' PLS_logic cases show the same call, so each change sends the other's stored
				' value.
				txtfrmhelp = txtfrmhelp & "PLS_Iptmode(intChoiceAxisNo) = 0                                                                          " & vbCrLf
				txtfrmhelp = txtfrmhelp & "                                                                                                               " & vbCrLf
				txtfrmhelp = txtfrmhelp & " B_8154_set_pls_iptmode(intChoiceAxisNo, PLS_Iptmode(intChoiceAxisNo), PLS_logic(intChoiceAxisNo))" & vbCrLf
				
				
			' Value 1 for PLS_Iptmode.
			Case "grp_PLS_Iptmode_1"
				
				txtfrmhelp = ""
				
				txtfrmhelp = txtfrmhelp & "PLS_Iptmode(intChoiceAxisNo) = 1                                                                          " & vbCrLf
				txtfrmhelp = txtfrmhelp & "                                                                                                               " & vbCrLf
				txtfrmhelp = txtfrmhelp & " B_8154_set_pls_iptmode(intChoiceAxisNo, PLS_Iptmode(intChoiceAxisNo), PLS_logic(intChoiceAxisNo))" & vbCrLf
				
	
			' Value 2 for PLS_Iptmode.
			Case "grp_PLS_Iptmode_2"
				
				txtfrmhelp = ""
				
				txtfrmhelp = txtfrmhelp & "PLS_Iptmode(intChoiceAxisNo) = 2                                                                          " & vbCrLf
				txtfrmhelp = txtfrmhelp & "                                                                                                               " & vbCrLf
				txtfrmhelp = txtfrmhelp & " B_8154_set_pls_iptmode(intChoiceAxisNo, PLS_Iptmode(intChoiceAxisNo), PLS_logic(intChoiceAxisNo))" & vbCrLf
				
				
			' Value 3, the highest PLS_Iptmode value that has a case here.
			Case "grp_PLS_Iptmode_3"
				
				txtfrmhelp = ""
				
				txtfrmhelp = txtfrmhelp & "PLS_Iptmode(intChoiceAxisNo) = 3                                                                          " & vbCrLf
				txtfrmhelp = txtfrmhelp & "                                                                                                               " & vbCrLf
				txtfrmhelp = txtfrmhelp & " B_8154_set_pls_iptmode(intChoiceAxisNo, PLS_Iptmode(intChoiceAxisNo), PLS_logic(intChoiceAxisNo))" & vbCrLf
				
			' PLS_logic is the last argument of the pls_iptmode call. Choosing it resends the
			' stored input mode.
			Case "grp_PLS_logic_0"
				
				txtfrmhelp = ""
				
				txtfrmhelp = txtfrmhelp & "PLS_logic(intChoiceAxisNo) = 0                                                                         " & vbCrLf
				txtfrmhelp = txtfrmhelp & "                                                                                                               " & vbCrLf
				txtfrmhelp = txtfrmhelp & " B_8154_set_pls_iptmode(intChoiceAxisNo, PLS_Iptmode(intChoiceAxisNo), PLS_logic(intChoiceAxisNo))" & vbCrLf
				
	
			' Value 1 for PLS_logic.
			Case "grp_PLS_logic_1"
				
				txtfrmhelp = ""
				
				txtfrmhelp = txtfrmhelp & "PLS_logic(intChoiceAxisNo) = 1                                                                         " & vbCrLf
				txtfrmhelp = txtfrmhelp & "                                                                                                               " & vbCrLf
				txtfrmhelp = txtfrmhelp & " B_8154_set_pls_iptmode(intChoiceAxisNo, PLS_Iptmode(intChoiceAxisNo), PLS_logic(intChoiceAxisNo))" & vbCrLf
				
			' Box 0 uses 2^0 = 1.
			Case "grp_chk_int_factor_0"
				
				txtfrmhelp = ""
				
				' Box 0 is the lowest bit (2^0 = 1). Its case sits out of order at the end of the
				' Select. Each case name is distinct, so the position of a case does not change
				' which one matches.
				txtfrmhelp = txtfrmhelp & "temp = 2 ^ 0                                                                                              " & vbCrLf
				txtfrmhelp = txtfrmhelp & "                                                                                                          " & vbCrLf
				txtfrmhelp = txtfrmhelp & "If grp_chk_int_factor_0.CheckState = 0 Then                                                               " & vbCrLf
				txtfrmhelp = txtfrmhelp & "    int_factor(intChoiceAxisNo) = int_factor(intChoiceAxisNo) - cint(int_factor(intChoiceAxisNo) And temp)" & vbCrLf
				txtfrmhelp = txtfrmhelp & "ElseIf grp_chk_int_factor_0.CheckState = 1 Then                                                           " & vbCrLf
				' Setting the lowest bit on 6 gives 6 Or 1 = 7, the mask when boxes 0, 1 and 2 are
				' checked.
				txtfrmhelp = txtfrmhelp & "    int_factor(intChoiceAxisNo) = int_factor(intChoiceAxisNo) Or temp                                     " & vbCrLf
				txtfrmhelp = txtfrmhelp & "End If                                                                                                    " & vbCrLf
				txtfrmhelp = txtfrmhelp & "                                                                                                          " & vbCrLf
				txtfrmhelp = txtfrmhelp & " B_8154_set_int_factor(intChoiceAxisNo, int_factor(intChoiceAxisNo))                                      " & vbCrLf
				
			' The soft-limit text-box samples read the typed value with CDbl, as the move-ratio
			' sample does, and store it per axis before the shared two-limit call.
			Case "set_soft_PLUS_Limit"
				
				txtfrmhelp = ""
				
				' Both limits go in one call, plus first and negative second. Editing either limit
				' sends the other's stored value again.
				txtfrmhelp = txtfrmhelp & "PLUS_Limit(intChoiceAxisNo) = CDbl(set_soft_PLUS_Limit.Text)                                   " & vbCrLf
				txtfrmhelp = txtfrmhelp & "                                                                                               " & vbCrLf
				' This row has no leading space, unlike most call rows above, so it starts at the
				' left edge of the text box.
				txtfrmhelp = txtfrmhelp & "B_8154_set_soft_limit(intChoiceAxisNo, PLUS_Limit(intChoiceAxisNo), NEG_Limit(intChoiceAxisNo))" & vbCrLf
	
			' NEG_Limit is the third argument of the soft-limit call. Editing it resends
			' PLUS_Limit(intChoiceAxisNo) as it stands.
			Case "set_soft_NEG_Limit"
				
				txtfrmhelp = ""
				
				txtfrmhelp = txtfrmhelp & "NEG_Limit(intChoiceAxisNo) = CDbl(set_soft_NEG_Limit.Text)                                   " & vbCrLf
				txtfrmhelp = txtfrmhelp & "                                                                                               " & vbCrLf
				txtfrmhelp = txtfrmhelp & "B_8154_set_soft_limit(intChoiceAxisNo, PLUS_Limit(intChoiceAxisNo), NEG_Limit(intChoiceAxisNo))" & vbCrLf

				
			' The FA speed sample follows the same read, store and send pattern as the move ratio,
			' with one value besides the axis.
			Case "Set_FA_Speed"
				
				txtfrmhelp = ""
				
				txtfrmhelp = txtfrmhelp & "FA_Speed(intChoiceAxisNo) = CDbl(Set_FA_Speed.Text)               " & vbCrLf
				txtfrmhelp = txtfrmhelp & "                                                                  " & vbCrLf
				txtfrmhelp = txtfrmhelp & "B_8154_set_fa_speed(intChoiceAxisNo, FA_Speed(intChoiceAxisNo))" & vbCrLf

			' The two pin-input samples are keyed by text boxes and read the typed value with CDbl
			' before the per-card call.
			Case "pin23_input"
				
				txtfrmhelp = ""
				
				' The pin23 and pin57 selections are per card. They are indexed by intChoiceCardNo
				' and passed to the driver with the card number, not the axis.
				txtfrmhelp = txtfrmhelp & "PIN32(intChoiceCardNo) = CDbl(pin23_input.Text)               " & vbCrLf
				txtfrmhelp = txtfrmhelp & "                                                                  " & vbCrLf
				txtfrmhelp = txtfrmhelp & "B_8154_select_pin23_input(intChoiceCardNo, PIN32(intChoiceCardNo))" & vbCrLf

				
			' The pin57 sample stores into PIN57 by card and passes the same element to the
			' card-level call.
			Case "pin57_input"
				
				txtfrmhelp = ""
				
				txtfrmhelp = txtfrmhelp & "PIN57(intChoiceCardNo) = CDbl(pin57_input.Text)               " & vbCrLf
				txtfrmhelp = txtfrmhelp & "                                                                  " & vbCrLf
				txtfrmhelp = txtfrmhelp & "B_8154_select_pin57_input(intChoiceCardNo, PIN57(intChoiceCardNo))" & vbCrLf

			' The grp_el_enable_0 MouseDown handler passes this exact name on a right click, so
			' this label must stay in step with that handler's string.
			Case "grp_el_enable_0"
				
				txtfrmhelp = ""
				
				' The disable call takes only the axis. Soft_Limit_mode is not sent when soft
				' limits are turned off.
				txtfrmhelp = txtfrmhelp & "Soft_Limit_enable(intChoiceAxisNo) = 0                            " & vbCrLf
				txtfrmhelp = txtfrmhelp & "                                                                  " & vbCrLf
				' The disable row carries trailing padding, while the enable row in the next case
				' does not.
				txtfrmhelp = txtfrmhelp & "B_8154_disable_soft_limit(intChoiceAxisNo)                        " & vbCrLf

				
			' The grp_el_enable_1 MouseDown handler passes this name. Its sample is the enable
			' call that the mode options below also show.
			Case "grp_el_enable_1"
				
				txtfrmhelp = ""
				
				txtfrmhelp = txtfrmhelp & "Soft_Limit_enable(intChoiceAxisNo) = 1                            " & vbCrLf
				txtfrmhelp = txtfrmhelp & "                                                                  " & vbCrLf
				' Soft_Limit_mode is applied only through the enable call. The mode options below
				' show the enable call too, because these texts have no call that sets the mode
				' alone.
				txtfrmhelp = txtfrmhelp & "B_8154_enable_soft_limit(intChoiceAxisNo, Soft_Limit_mode(intChoiceAxisNo))                       " & vbCrLf

				
			' The set_Soft_Limit_mode_0 CheckedChanged handler performs these same steps: it
			' stores 0 in Soft_Limit_mode for the axis and calls
			' PCI_8154.B_8154_enable_soft_limit. This text therefore mirrors what the live handler
			' does.
			Case "set_Soft_Limit_mode_0"
				
				txtfrmhelp = ""
				
				' Modes 0 to 2 are the choices offered here. Each one's sample ends with the same
				' enable call.
				txtfrmhelp = txtfrmhelp & "Soft_Limit_mode(intChoiceAxisNo) = 0                            " & vbCrLf
				txtfrmhelp = txtfrmhelp & "                                                                  " & vbCrLf
				txtfrmhelp = txtfrmhelp & "B_8154_enable_soft_limit(intChoiceAxisNo, Soft_Limit_mode(intChoiceAxisNo))" & vbCrLf

				
			' Mode 1. The CheckedChanged handler for set_Soft_Limit_mode_1 stores the same value
			' and makes the same enable call.
			Case "set_Soft_Limit_mode_1"
				
				txtfrmhelp = ""
				
				txtfrmhelp = txtfrmhelp & "Soft_Limit_mode(intChoiceAxisNo) = 1                            " & vbCrLf
				txtfrmhelp = txtfrmhelp & "                                                                  " & vbCrLf
				txtfrmhelp = txtfrmhelp & "B_8154_enable_soft_limit(intChoiceAxisNo, Soft_Limit_mode(intChoiceAxisNo))" & vbCrLf

				
			' Mode 2, the highest soft-limit mode offered. Its MouseDown handler passes this exact
			' name.
			Case "set_Soft_Limit_mode_2"
				
				txtfrmhelp = ""
				
				txtfrmhelp = txtfrmhelp & "Soft_Limit_mode(intChoiceAxisNo) = 2                            " & vbCrLf
				txtfrmhelp = txtfrmhelp & "                                                                  " & vbCrLf
				txtfrmhelp = txtfrmhelp & "B_8154_enable_soft_limit(intChoiceAxisNo, Soft_Limit_mode(intChoiceAxisNo))" & vbCrLf


			' The gpio input options run from 0 to 5, six cases in all. The suffix is the value
			' written in the sample's assignment row.
			Case "Set_gpio_input_0"
				
				txtfrmhelp = ""
				
				txtfrmhelp = txtfrmhelp & "PIN23(intChoiceCardNo) = 0                           " & vbCrLf
				txtfrmhelp = txtfrmhelp & "                                                                  " & vbCrLf
				' B_8154_set_gpio_input_function is the only call in this method that takes both
				' the card number and the axis number.
				txtfrmhelp = txtfrmhelp & "B_8154_set_gpio_input_function(intChoiceCardNo, intChoiceAxisNo, PIN23(intChoiceAxisNo), gpio_logic(intChoiceAxisNo))" & vbCrLf

				
			' Value 1 for the gpio input selection.
			Case "Set_gpio_input_1"
				
				txtfrmhelp = ""
				
				txtfrmhelp = txtfrmhelp & "PIN23(intChoiceCardNo) = 1                           " & vbCrLf
				txtfrmhelp = txtfrmhelp & "                                                                  " & vbCrLf
				txtfrmhelp = txtfrmhelp & "B_8154_set_gpio_input_function(intChoiceCardNo, intChoiceAxisNo, PIN23(intChoiceAxisNo), gpio_logic(intChoiceAxisNo))" & vbCrLf

				
			' Value 2 for the gpio input selection.
			Case "Set_gpio_input_2"
				
				txtfrmhelp = ""
				
				txtfrmhelp = txtfrmhelp & "PIN23(intChoiceCardNo) = 2                           " & vbCrLf
				txtfrmhelp = txtfrmhelp & "                                                                  " & vbCrLf
				txtfrmhelp = txtfrmhelp & "B_8154_set_gpio_input_function(intChoiceCardNo, intChoiceAxisNo, PIN23(intChoiceAxisNo), gpio_logic(intChoiceAxisNo))" & vbCrLf
				
			' Value 3 for the gpio input selection.
			Case "Set_gpio_input_3"
				
				txtfrmhelp = ""
				
				txtfrmhelp = txtfrmhelp & "PIN23(intChoiceCardNo) = 3                           " & vbCrLf
				txtfrmhelp = txtfrmhelp & "                                                                  " & vbCrLf
				txtfrmhelp = txtfrmhelp & "B_8154_set_gpio_input_function(intChoiceCardNo, intChoiceAxisNo, PIN23(intChoiceAxisNo), gpio_logic(intChoiceAxisNo))" & vbCrLf
				
			' Value 4 for the gpio input selection.
			Case "Set_gpio_input_4"
				
				txtfrmhelp = ""
				
				txtfrmhelp = txtfrmhelp & "PIN23(intChoiceCardNo) = 4                           " & vbCrLf
				txtfrmhelp = txtfrmhelp & "                                                                  " & vbCrLf
				txtfrmhelp = txtfrmhelp & "B_8154_set_gpio_input_function(intChoiceCardNo, intChoiceAxisNo, PIN23(intChoiceAxisNo), gpio_logic(intChoiceAxisNo))" & vbCrLf
				
			' Value 5, the highest gpio input selection that has a case here.
			Case "Set_gpio_input_5"
				
				txtfrmhelp = ""
				
				txtfrmhelp = txtfrmhelp & "PIN23(intChoiceCardNo) = 5                           " & vbCrLf
				txtfrmhelp = txtfrmhelp & "                                                                  " & vbCrLf
				txtfrmhelp = txtfrmhelp & "B_8154_set_gpio_input_function(intChoiceCardNo, intChoiceAxisNo, PIN23(intChoiceAxisNo), gpio_logic(intChoiceAxisNo))" & vbCrLf
				
			' gpio_logic has values 0 and 1 and is stored per axis.
			Case "grp_gpio_logic_0"
				
				txtfrmhelp = ""
				
				' The gpio_logic options show the same gpio call as the Set_gpio_input cases.
				' Logic is the last argument.
				txtfrmhelp = txtfrmhelp & "gpio_logic(intChoiceAxisNo) = 0                           " & vbCrLf
				txtfrmhelp = txtfrmhelp & "                                                                  " & vbCrLf
				txtfrmhelp = txtfrmhelp & "B_8154_set_gpio_input_function(intChoiceCardNo, intChoiceAxisNo, PIN23(intChoiceAxisNo), gpio_logic(intChoiceAxisNo))" & vbCrLf
				
			' Value 1 for gpio_logic. This is the last case, and a name that reaches past it
			' matches nothing.
			Case "grp_gpio_logic_1"
				
				txtfrmhelp = ""
				
				txtfrmhelp = txtfrmhelp & "gpio_logic(intChoiceAxisNo) = 1                           " & vbCrLf
				txtfrmhelp = txtfrmhelp & "                                                                  " & vbCrLf
				txtfrmhelp = txtfrmhelp & "B_8154_set_gpio_input_function(intChoiceCardNo, intChoiceAxisNo, PIN23(intChoiceAxisNo), gpio_logic(intChoiceAxisNo))" & vbCrLf
		End Select
		
		
		' The whole text of TextBox1 is replaced on every call, including when no case matched and
		' txtfrmhelp still holds the earlier text.
		frmhelpa.TextBox1.Text = txtfrmhelp

	End Sub
	
End Class
