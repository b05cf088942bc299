Imports System.Math
Imports Microsoft.VisualBasic.Compatibility

Partial Friend Class Config58
	Inherits System.Windows.Forms.Form
	
	''' <summary>
	''' Builds the help text for the option whose control name arrives in sendbox, then shows it in
	''' frmhelpa.TextBox1. The method only assembles strings. It assigns no setting array and calls
	''' no B_8158 routine, so the lines it shows describe code that runs elsewhere, not here. The
	''' only state it changes is txtfrmhelp and the help box.
	''' </summary>
	Private Sub frmhelp_txt(ByVal sendbox As String)

        ' sendbox is matched against the exact control names below, including mixed-case ones such
        ' as grp_ERC_Pulse_Width_0 and grp_EZ_logic_0, so a renamed control needs its Case string
        ' renamed too. Case strings must stay distinct: Select Case takes the first match, so a
        ' duplicate further down would never be shown. Case order does not change which text a
        ' given name gets.
        Select Case sendbox
            ' Selecting grp_alm_logic_0 leaves txtfrmhelp holding three lines, each closed by a
            ' line break: 0 assigned to alm_logic, a line of spaces, and the set-alarm call. After
            ' that, the only remaining step for this name is the final write to the help box.
            Case "grp_alm_logic_0"
                'ALM Logic Setting ===== 
                txtfrmhelp = ""
                ' Each appended piece ends in Chr(13) & Chr(10), the Windows line break, so every
                ' piece starts a new line when the box shows several lines. The trailing spaces
                ' are only part of the shown text.
                txtfrmhelp = txtfrmhelp & "alm_logic(intChoiceAxisNo) = 0                                                         " & Chr(13) & Chr(10)
                ' The all-space line separates the shown assignment from the shown driver call
                ' below it.
                txtfrmhelp = txtfrmhelp & "                                                                                       " & Chr(13) & Chr(10)
                ' The shown call passes both alm_logic and alm_mode for the axis, so changing
                ' either one sends the other's current value again. The four alarm cases differ
                ' only in the assigned line.
                txtfrmhelp = txtfrmhelp & " B_8158_set_alm(intChoiceAxisNo, alm_logic(intChoiceAxisNo), alm_mode(intChoiceAxisNo))" & Chr(13) & Chr(10)
            ' grp_alm_logic_1 builds the same three lines as grp_alm_logic_0 with 1 in place of 0.
            ' When the shown call text changes, edit both cases together so the two options keep
            ' describing the same call.
            Case "grp_alm_logic_1"
                'ALM Logic Setting =====
                txtfrmhelp = ""
                ' This first append starts from the empty string assigned just above, so the
                ' assignment becomes the top line in the box. Any text left in txtfrmhelp by an
                ' earlier call is dropped by that reset, not by this line.
                txtfrmhelp = txtfrmhelp & "alm_logic(intChoiceAxisNo) = 1                                                         " & Chr(13) & Chr(10)
                ' Each & builds a new string, because .NET strings cannot be changed in place. The
                ' alarm cases make three appends, and the largest cases here make nine, so
                ' rebuilding the string each time costs very little.
                txtfrmhelp = txtfrmhelp & "                                                                                       " & Chr(13) & Chr(10)
                ' The shown call reads alm_logic back from the array after the assignment line. In
                ' the shown order, the newly assigned 1 is therefore the value sent. With the two
                ' shown lines swapped, the call would carry the value held before the change.
                txtfrmhelp = txtfrmhelp & " B_8158_set_alm(intChoiceAxisNo, alm_logic(intChoiceAxisNo), alm_mode(intChoiceAxisNo))" & Chr(13) & Chr(10)

            ' The alm_mode cases mirror the alm_logic ones. Only the array named on the assignment
            ' line differs, and the call line is the same text in these four alarm cases.
            Case "grp_alm_mode_0"
                'ALM Mode Setting =====
                txtfrmhelp = ""
                ' In the shown sequence, alm_mode becomes 0 while alm_logic keeps whatever value
                ' the axis already holds. That held value goes out unchanged in the call two lines
                ' below.
                txtfrmhelp = txtfrmhelp & "alm_mode(intChoiceAxisNo) = 0                                                          " & Chr(13) & Chr(10)
                txtfrmhelp = txtfrmhelp & "                                                                                       " & Chr(13) & Chr(10)
                txtfrmhelp = txtfrmhelp & " B_8158_set_alm(intChoiceAxisNo, alm_logic(intChoiceAxisNo), alm_mode(intChoiceAxisNo))" & Chr(13) & Chr(10)
            ' grp_alm_mode_1 uses the same three-line layout as grp_alm_mode_0, with the value 1
            ' on the assignment line.
            Case "grp_alm_mode_1"
                'ALM Mode Setting =====
                txtfrmhelp = ""
                ' The assignment comes first, so the call below reads the new mode of 1 together
                ' with the stored logic value for the same axis.
                txtfrmhelp = txtfrmhelp & "alm_mode(intChoiceAxisNo) = 1                                                          " & Chr(13) & Chr(10)
                txtfrmhelp = txtfrmhelp & "                                                                                       " & Chr(13) & Chr(10)
                txtfrmhelp = txtfrmhelp & " B_8158_set_alm(intChoiceAxisNo, alm_logic(intChoiceAxisNo), alm_mode(intChoiceAxisNo))" & Chr(13) & Chr(10)

            ' grp_inp_logic_0 shows inp_logic set to 0 before the set-INP call. That order is what
            ' makes the shown call carry the new value rather than the previous one.
            Case "grp_inp_logic_0"
                'INP Logic Setting =====
                txtfrmhelp = ""
                ' The inp_logic cases and the inp_enable cases end in the same call, which carries
                ' inp_enable and inp_logic together. Changing one sends the other as it stands.
                txtfrmhelp = txtfrmhelp & "inp_logic(intChoiceAxisNo) = 0                                                           " & Chr(13) & Chr(10)
                txtfrmhelp = txtfrmhelp & "                                                                                         " & Chr(13) & Chr(10)
                ' In the shown call, inp_enable is the second argument and inp_logic the third.
                ' This is the reverse of the order in which the inp_logic and inp_enable case
                ' groups appear in this Select Case.
                txtfrmhelp = txtfrmhelp & " B_8158_set_inp(intChoiceAxisNo, inp_enable(intChoiceAxisNo), inp_logic(intChoiceAxisNo))" & Chr(13) & Chr(10)
            ' grp_inp_logic_1 differs from grp_inp_logic_0 only in the value 1 on the assignment
            ' line. Its call line is the identical string.
            Case "grp_inp_logic_1"
                'INP Logic Setting =====
                txtfrmhelp = ""
                ' Both inp_logic cases index the array by intChoiceAxisNo. The shown text
                ' therefore describes a per-axis setting, and the card number plays no part in it.
                txtfrmhelp = txtfrmhelp & "inp_logic(intChoiceAxisNo) = 1                                                           " & Chr(13) & Chr(10)
                txtfrmhelp = txtfrmhelp & "                                                                                         " & Chr(13) & Chr(10)
                txtfrmhelp = txtfrmhelp & " B_8158_set_inp(intChoiceAxisNo, inp_enable(intChoiceAxisNo), inp_logic(intChoiceAxisNo))" & Chr(13) & Chr(10)

            ' The interrupt factor cases each show how one checkbox maps to one bit of int_factor.
            ' The checkbox suffix is not the bit number. Suffixes 12, 11 and 10 show bits 16, 15
            ' and 14. Suffixes 9, 8 and 7 show bits 12, 11 and 10. Suffixes 6, 5, 4 and 3 show
            ' bits 7, 6, 5 and 4. Suffixes 2, 1 and 0 show bits 2, 1 and 0. Keep this table in
            ' step when a checkbox is added or renamed.
            Case "grp_chk_int_factor_12"
                'Change Interrupt Factor of IMS-01 
                txtfrmhelp = ""
                ' Worked example for the shown code: temp = 2 ^ 16 = 65536. With int_factor =
                ' 65537, unchecking gives 65537 - (65537 And 65536) = 65537 - 65536 = 1. Checking
                ' again gives 1 Or 65536 = 65537. If the bit is already clear, the And yields 0
                ' and the subtraction leaves the value as it was. If the bit is already set, the
                ' Or leaves it as it was. Repeating either step therefore does no harm.
                txtfrmhelp = txtfrmhelp & "temp = 2 ^ 16                                                                                             " & Chr(13) & Chr(10)
                txtfrmhelp = txtfrmhelp & "                                                                                                          " & Chr(13) & Chr(10)
                ' The shown branches test CheckState 0 and 1 only. An indeterminate checkbox,
                ' CheckState 2, matches neither branch, so the shown code would leave int_factor
                ' unchanged and still send it.
                txtfrmhelp = txtfrmhelp & "If grp_chk_int_factor_12.CheckState = 0 Then                                                              " & Chr(13) & Chr(10)
                ' The subtraction form clears only the chosen bit. (x And temp) is either 0 or
                ' temp, so x minus it is x with that one bit cleared, the same result And Not temp
                ' would give.
                txtfrmhelp = txtfrmhelp & "    int_factor(intChoiceAxisNo) = int_factor(intChoiceAxisNo) - cint(int_factor(intChoiceAxisNo) And temp)" & Chr(13) & Chr(10)
                ' This ElseIf names the same checkbox as the If line two lines above. A copied
                ' case must rename the Case string and both CheckState lines, or the help text
                ' would describe a different checkbox from the one that was clicked.
                txtfrmhelp = txtfrmhelp & "ElseIf grp_chk_int_factor_12.CheckState = 1 Then                                                          " & Chr(13) & Chr(10)
                ' Or sets the chosen bit and leaves every other bit as it was. For example, 4 Or
                ' 65536 = 65540, and bit 2 is still set afterwards.
                txtfrmhelp = txtfrmhelp & "    int_factor(intChoiceAxisNo) = int_factor(intChoiceAxisNo) Or temp                                     " & Chr(13) & Chr(10)
                txtfrmhelp = txtfrmhelp & "End If                                                                                                    " & Chr(13) & Chr(10)
                txtfrmhelp = txtfrmhelp & "                                                                                                          " & Chr(13) & Chr(10)
                ' The shown call sends the whole int_factor word for the axis. Every other bit
                ' already set for that axis is sent again along with the one just changed.
                txtfrmhelp = txtfrmhelp & " B_8158_set_int_factor(intChoiceAxisNo, int_factor(intChoiceAxisNo))                                      " & Chr(13) & Chr(10)

            ' grp_chk_int_factor_11 shows bit 15. With temp = 2 ^ 15 = 32768 and int_factor =
            ' 32772 (bits 15 and 2), unchecking gives 32772 - 32768 = 4. Checking again gives 4 Or
            ' 32768 = 32772.
            Case "grp_chk_int_factor_11"
                'Change Interrupt Factor of IMS-01 
                txtfrmhelp = ""
                ' Apart from the checkbox names, the exponent on this line is the only text that
                ' differs from the bit 16 case. Keep it in step with the suffix-to-bit table given
                ' above the interrupt factor cases.
                txtfrmhelp = txtfrmhelp & "temp = 2 ^ 15                                                                                             " & Chr(13) & Chr(10)
                txtfrmhelp = txtfrmhelp & "                                                                                                          " & Chr(13) & Chr(10)
                ' The CheckState test names grp_chk_int_factor_11, matching the Case string, so
                ' the shown code reads the very checkbox whose help is being shown.
                txtfrmhelp = txtfrmhelp & "If grp_chk_int_factor_11.CheckState = 0 Then                                                              " & Chr(13) & Chr(10)
                txtfrmhelp = txtfrmhelp & "    int_factor(intChoiceAxisNo) = int_factor(intChoiceAxisNo) - cint(int_factor(intChoiceAxisNo) And temp)" & Chr(13) & Chr(10)
                txtfrmhelp = txtfrmhelp & "ElseIf grp_chk_int_factor_11.CheckState = 1 Then                                                          " & Chr(13) & Chr(10)
                txtfrmhelp = txtfrmhelp & "    int_factor(intChoiceAxisNo) = int_factor(intChoiceAxisNo) Or temp                                     " & Chr(13) & Chr(10)
                txtfrmhelp = txtfrmhelp & "End If                                                                                                    " & Chr(13) & Chr(10)
                txtfrmhelp = txtfrmhelp & "                                                                                                          " & Chr(13) & Chr(10)
                ' As in every interrupt factor case, the call line is identical across all twelve
                ' cases. Only the earlier lines decide which bit the shown sequence changes.
                txtfrmhelp = txtfrmhelp & " B_8158_set_int_factor(intChoiceAxisNo, int_factor(intChoiceAxisNo))                                      " & Chr(13) & Chr(10)

            ' grp_chk_int_factor_10 shows bit 14, so temp = 16384. With int_factor = 17408 (16384
            ' + 1024), unchecking gives 17408 - 16384 = 1024. That leaves bit 10 set, the bit that
            ' grp_chk_int_factor_7 shows.
            Case "grp_chk_int_factor_10"
                'Change Interrupt Factor of IMS-01 
                txtfrmhelp = ""
                ' The exponent here is 14. A changed exponent must also be reflected in the
                ' suffix-to-bit table, or that table will no longer match the text the box shows.
                txtfrmhelp = txtfrmhelp & "temp = 2 ^ 14                                                                                             " & Chr(13) & Chr(10)
                txtfrmhelp = txtfrmhelp & "                                                                                                          " & Chr(13) & Chr(10)
                ' The checkbox name here matches the Case string grp_chk_int_factor_10. Rename all
                ' three together when the control is renamed.
                txtfrmhelp = txtfrmhelp & "If grp_chk_int_factor_10.CheckState = 0 Then                                                              " & Chr(13) & Chr(10)
                txtfrmhelp = txtfrmhelp & "    int_factor(intChoiceAxisNo) = int_factor(intChoiceAxisNo) - cint(int_factor(intChoiceAxisNo) And temp)" & Chr(13) & Chr(10)
                txtfrmhelp = txtfrmhelp & "ElseIf grp_chk_int_factor_10.CheckState = 1 Then                                                          " & Chr(13) & Chr(10)
                txtfrmhelp = txtfrmhelp & "    int_factor(intChoiceAxisNo) = int_factor(intChoiceAxisNo) Or temp                                     " & Chr(13) & Chr(10)
                txtfrmhelp = txtfrmhelp & "End If                                                                                                    " & Chr(13) & Chr(10)
                txtfrmhelp = txtfrmhelp & "                                                                                                          " & Chr(13) & Chr(10)
                txtfrmhelp = txtfrmhelp & " B_8158_set_int_factor(intChoiceAxisNo, int_factor(intChoiceAxisNo))                                      " & Chr(13) & Chr(10)

            ' grp_chk_int_factor_9 shows bit 12, so temp = 4096. With int_factor = 4096,
            ' unchecking gives 0, and checking again gives 0 Or 4096 = 4096.
            Case "grp_chk_int_factor_9"
                'Change Interrupt Factor of IMS-01 
                txtfrmhelp = ""
                ' The exponent is 12 while the checkbox suffix is 9. That gap is why the bit
                ' cannot be worked out from the control name alone.
                txtfrmhelp = txtfrmhelp & "temp = 2 ^ 12                                                                                             " & Chr(13) & Chr(10)
                txtfrmhelp = txtfrmhelp & "                                                                                                          " & Chr(13) & Chr(10)
                txtfrmhelp = txtfrmhelp & "If grp_chk_int_factor_9.CheckState = 0 Then                                                               " & Chr(13) & Chr(10)
                txtfrmhelp = txtfrmhelp & "    int_factor(intChoiceAxisNo) = int_factor(intChoiceAxisNo) - cint(int_factor(intChoiceAxisNo) And temp)" & Chr(13) & Chr(10)
                txtfrmhelp = txtfrmhelp & "ElseIf grp_chk_int_factor_9.CheckState = 1 Then                                                           " & Chr(13) & Chr(10)
                txtfrmhelp = txtfrmhelp & "    int_factor(intChoiceAxisNo) = int_factor(intChoiceAxisNo) Or temp                                     " & Chr(13) & Chr(10)
                txtfrmhelp = txtfrmhelp & "End If                                                                                                    " & Chr(13) & Chr(10)
                txtfrmhelp = txtfrmhelp & "                                                                                                          " & Chr(13) & Chr(10)
                txtfrmhelp = txtfrmhelp & " B_8158_set_int_factor(intChoiceAxisNo, int_factor(intChoiceAxisNo))                                      " & Chr(13) & Chr(10)

            ' grp_chk_int_factor_8 shows bit 11, so temp = 2048. If the bit is already clear, for
            ' example int_factor = 1024, unchecking gives 1024 - (1024 And 2048) = 1024 - 0 =
            ' 1024, with nothing changed.
            Case "grp_chk_int_factor_8"
                'Change Interrupt Factor of IMS-01 
                txtfrmhelp = ""
                ' The exponent 11 here pairs with suffix 8. Keep the table and this line agreeing
                ' when either one changes.
                txtfrmhelp = txtfrmhelp & "temp = 2 ^ 11                                                                                             " & Chr(13) & Chr(10)
                txtfrmhelp = txtfrmhelp & "                                                                                                          " & Chr(13) & Chr(10)
                txtfrmhelp = txtfrmhelp & "If grp_chk_int_factor_8.CheckState = 0 Then                                                               " & Chr(13) & Chr(10)
                txtfrmhelp = txtfrmhelp & "    int_factor(intChoiceAxisNo) = int_factor(intChoiceAxisNo) - cint(int_factor(intChoiceAxisNo) And temp)" & Chr(13) & Chr(10)
                txtfrmhelp = txtfrmhelp & "ElseIf grp_chk_int_factor_8.CheckState = 1 Then                                                           " & Chr(13) & Chr(10)
                txtfrmhelp = txtfrmhelp & "    int_factor(intChoiceAxisNo) = int_factor(intChoiceAxisNo) Or temp                                     " & Chr(13) & Chr(10)
                txtfrmhelp = txtfrmhelp & "End If                                                                                                    " & Chr(13) & Chr(10)
                txtfrmhelp = txtfrmhelp & "                                                                                                          " & Chr(13) & Chr(10)
                txtfrmhelp = txtfrmhelp & " B_8158_set_int_factor(intChoiceAxisNo, int_factor(intChoiceAxisNo))                                      " & Chr(13) & Chr(10)

            ' grp_chk_int_factor_7 shows bit 10, so temp = 1024. Checking with int_factor = 3
            ' gives 3 Or 1024 = 1027, and bits 0 and 1 stay set.
            Case "grp_chk_int_factor_7"
                'Change Interrupt Factor of IMS-01 
                txtfrmhelp = ""
                ' The exponent is 10. Together with exponents 11 and 12 in the two cases above,
                ' this forms the middle group of the suffix-to-bit table.
                txtfrmhelp = txtfrmhelp & "temp = 2 ^ 10                                                                                             " & Chr(13) & Chr(10)
                txtfrmhelp = txtfrmhelp & "                                                                                                          " & Chr(13) & Chr(10)
                txtfrmhelp = txtfrmhelp & "If grp_chk_int_factor_7.CheckState = 0 Then                                                               " & Chr(13) & Chr(10)
                txtfrmhelp = txtfrmhelp & "    int_factor(intChoiceAxisNo) = int_factor(intChoiceAxisNo) - cint(int_factor(intChoiceAxisNo) And temp)" & Chr(13) & Chr(10)
                txtfrmhelp = txtfrmhelp & "ElseIf grp_chk_int_factor_7.CheckState = 1 Then                                                           " & Chr(13) & Chr(10)
                txtfrmhelp = txtfrmhelp & "    int_factor(intChoiceAxisNo) = int_factor(intChoiceAxisNo) Or temp                                     " & Chr(13) & Chr(10)
                txtfrmhelp = txtfrmhelp & "End If                                                                                                    " & Chr(13) & Chr(10)
                txtfrmhelp = txtfrmhelp & "                                                                                                          " & Chr(13) & Chr(10)
                txtfrmhelp = txtfrmhelp & " B_8158_set_int_factor(intChoiceAxisNo, int_factor(intChoiceAxisNo))                                      " & Chr(13) & Chr(10)

            ' grp_chk_int_factor_6 shows bit 7, so temp = 128. Starting from int_factor = 255
            ' (bits 0 to 7 all set), unchecking gives 255 - 128 = 127. The cases below continue
            ' this trace.
            Case "grp_chk_int_factor_6"
                'Change Interrupt Factor of IMS-01 
                txtfrmhelp = ""
                ' The exponent drops from 10 in the case above to 7 here, as the suffix-to-bit
                ' table records.
                txtfrmhelp = txtfrmhelp & "temp = 2 ^ 7                                                                                              " & Chr(13) & Chr(10)
                txtfrmhelp = txtfrmhelp & "                                                                                                          " & Chr(13) & Chr(10)
                txtfrmhelp = txtfrmhelp & "If grp_chk_int_factor_6.CheckState = 0 Then                                                               " & Chr(13) & Chr(10)
                txtfrmhelp = txtfrmhelp & "    int_factor(intChoiceAxisNo) = int_factor(intChoiceAxisNo) - cint(int_factor(intChoiceAxisNo) And temp)" & Chr(13) & Chr(10)
                txtfrmhelp = txtfrmhelp & "ElseIf grp_chk_int_factor_6.CheckState = 1 Then                                                           " & Chr(13) & Chr(10)
                txtfrmhelp = txtfrmhelp & "    int_factor(intChoiceAxisNo) = int_factor(intChoiceAxisNo) Or temp                                     " & Chr(13) & Chr(10)
                txtfrmhelp = txtfrmhelp & "End If                                                                                                    " & Chr(13) & Chr(10)
                txtfrmhelp = txtfrmhelp & "                                                                                                          " & Chr(13) & Chr(10)
                txtfrmhelp = txtfrmhelp & " B_8158_set_int_factor(intChoiceAxisNo, int_factor(intChoiceAxisNo))                                      " & Chr(13) & Chr(10)

            ' grp_chk_int_factor_5 shows bit 6, so temp = 64. Continuing from 127, unchecking
            ' gives 127 - (127 And 64) = 127 - 64 = 63.
            Case "grp_chk_int_factor_5"
                'Change Interrupt Factor of IMS-01 
                txtfrmhelp = ""
                ' The exponent is 6. The remaining cases down to bit 0 each clear one more bit of
                ' the running example.
                txtfrmhelp = txtfrmhelp & "temp = 2 ^ 6                                                                                              " & Chr(13) & Chr(10)
                txtfrmhelp = txtfrmhelp & "                                                                                                          " & Chr(13) & Chr(10)
                txtfrmhelp = txtfrmhelp & "If grp_chk_int_factor_5.CheckState = 0 Then                                                               " & Chr(13) & Chr(10)
                txtfrmhelp = txtfrmhelp & "    int_factor(intChoiceAxisNo) = int_factor(intChoiceAxisNo) - cint(int_factor(intChoiceAxisNo) And temp)" & Chr(13) & Chr(10)
                txtfrmhelp = txtfrmhelp & "ElseIf grp_chk_int_factor_5.CheckState = 1 Then                                                           " & Chr(13) & Chr(10)
                txtfrmhelp = txtfrmhelp & "    int_factor(intChoiceAxisNo) = int_factor(intChoiceAxisNo) Or temp                                     " & Chr(13) & Chr(10)
                txtfrmhelp = txtfrmhelp & "End If                                                                                                    " & Chr(13) & Chr(10)
                txtfrmhelp = txtfrmhelp & "                                                                                                          " & Chr(13) & Chr(10)
                txtfrmhelp = txtfrmhelp & " B_8158_set_int_factor(intChoiceAxisNo, int_factor(intChoiceAxisNo))                                      " & Chr(13) & Chr(10)

            ' grp_chk_int_factor_4 shows bit 5, so temp = 32. Continuing from 63, unchecking gives
            ' 63 - 32 = 31.
            Case "grp_chk_int_factor_4"
                'Change Interrupt Factor of IMS-01 
                txtfrmhelp = ""
                ' The exponent is 5 and the checkbox suffix is 4, one apart, as in the whole low
                ' group of the table.
                txtfrmhelp = txtfrmhelp & "temp = 2 ^ 5                                                                                              " & Chr(13) & Chr(10)
                txtfrmhelp = txtfrmhelp & "                                                                                                          " & Chr(13) & Chr(10)
                txtfrmhelp = txtfrmhelp & "If grp_chk_int_factor_4.CheckState = 0 Then                                                               " & Chr(13) & Chr(10)
                txtfrmhelp = txtfrmhelp & "    int_factor(intChoiceAxisNo) = int_factor(intChoiceAxisNo) - cint(int_factor(intChoiceAxisNo) And temp)" & Chr(13) & Chr(10)
                txtfrmhelp = txtfrmhelp & "ElseIf grp_chk_int_factor_4.CheckState = 1 Then                                                           " & Chr(13) & Chr(10)
                txtfrmhelp = txtfrmhelp & "    int_factor(intChoiceAxisNo) = int_factor(intChoiceAxisNo) Or temp                                     " & Chr(13) & Chr(10)
                txtfrmhelp = txtfrmhelp & "End If                                                                                                    " & Chr(13) & Chr(10)
                txtfrmhelp = txtfrmhelp & "                                                                                                          " & Chr(13) & Chr(10)
                txtfrmhelp = txtfrmhelp & " B_8158_set_int_factor(intChoiceAxisNo, int_factor(intChoiceAxisNo))                                      " & Chr(13) & Chr(10)

            ' grp_chk_int_factor_3 shows bit 4, so temp = 16. Continuing from 31, unchecking gives
            ' 31 - 16 = 15.
            Case "grp_chk_int_factor_3"
                'Change Interrupt Factor of IMS-01 
                txtfrmhelp = ""
                ' The exponent is 4. The next case moves to exponent 2, as the suffix-to-bit table
                ' shows.
                txtfrmhelp = txtfrmhelp & "temp = 2 ^ 4                                                                                              " & Chr(13) & Chr(10)
                txtfrmhelp = txtfrmhelp & "                                                                                                          " & Chr(13) & Chr(10)
                txtfrmhelp = txtfrmhelp & "If grp_chk_int_factor_3.CheckState = 0 Then                                                               " & Chr(13) & Chr(10)
                txtfrmhelp = txtfrmhelp & "    int_factor(intChoiceAxisNo) = int_factor(intChoiceAxisNo) - cint(int_factor(intChoiceAxisNo) And temp)" & Chr(13) & Chr(10)
                txtfrmhelp = txtfrmhelp & "ElseIf grp_chk_int_factor_3.CheckState = 1 Then                                                           " & Chr(13) & Chr(10)
                txtfrmhelp = txtfrmhelp & "    int_factor(intChoiceAxisNo) = int_factor(intChoiceAxisNo) Or temp                                     " & Chr(13) & Chr(10)
                txtfrmhelp = txtfrmhelp & "End If                                                                                                    " & Chr(13) & Chr(10)
                txtfrmhelp = txtfrmhelp & "                                                                                                          " & Chr(13) & Chr(10)
                txtfrmhelp = txtfrmhelp & " B_8158_set_int_factor(intChoiceAxisNo, int_factor(intChoiceAxisNo))                                      " & Chr(13) & Chr(10)

            ' grp_chk_int_factor_2 shows bit 2, so temp = 4. Continuing from 15, unchecking gives
            ' 15 - 4 = 11, which leaves bits 0, 1 and 3 set.
            Case "grp_chk_int_factor_2"
                'Change Interrupt Factor of IMS-01 
                txtfrmhelp = ""
                ' From here on, the exponent equals the checkbox suffix: 2, 1 and 0.
                txtfrmhelp = txtfrmhelp & "temp = 2 ^ 2                                                                                              " & Chr(13) & Chr(10)
                txtfrmhelp = txtfrmhelp & "                                                                                                          " & Chr(13) & Chr(10)
                txtfrmhelp = txtfrmhelp & "If grp_chk_int_factor_2.CheckState = 0 Then                                                               " & Chr(13) & Chr(10)
                txtfrmhelp = txtfrmhelp & "    int_factor(intChoiceAxisNo) = int_factor(intChoiceAxisNo) - cint(int_factor(intChoiceAxisNo) And temp)" & Chr(13) & Chr(10)
                txtfrmhelp = txtfrmhelp & "ElseIf grp_chk_int_factor_2.CheckState = 1 Then                                                           " & Chr(13) & Chr(10)
                txtfrmhelp = txtfrmhelp & "    int_factor(intChoiceAxisNo) = int_factor(intChoiceAxisNo) Or temp                                     " & Chr(13) & Chr(10)
                txtfrmhelp = txtfrmhelp & "End If                                                                                                    " & Chr(13) & Chr(10)
                txtfrmhelp = txtfrmhelp & "                                                                                                          " & Chr(13) & Chr(10)
                txtfrmhelp = txtfrmhelp & " B_8158_set_int_factor(intChoiceAxisNo, int_factor(intChoiceAxisNo))                                      " & Chr(13) & Chr(10)

            ' grp_chk_int_factor_1 shows bit 1, so temp = 2. Continuing from 11, unchecking gives
            ' 11 - 2 = 9.
            Case "grp_chk_int_factor_1"
                'Change Interrupt Factor of IMS-01 
                txtfrmhelp = ""
                ' The exponent 1 matches suffix 1. The bit 0 case that finishes this pattern
                ' appears further down the list.
                txtfrmhelp = txtfrmhelp & "temp = 2 ^ 1                                                                                              " & Chr(13) & Chr(10)
                txtfrmhelp = txtfrmhelp & "                                                                                                          " & Chr(13) & Chr(10)
                txtfrmhelp = txtfrmhelp & "If grp_chk_int_factor_1.CheckState = 0 Then                                                               " & Chr(13) & Chr(10)
                txtfrmhelp = txtfrmhelp & "    int_factor(intChoiceAxisNo) = int_factor(intChoiceAxisNo) - cint(int_factor(intChoiceAxisNo) And temp)" & Chr(13) & Chr(10)
                txtfrmhelp = txtfrmhelp & "ElseIf grp_chk_int_factor_1.CheckState = 1 Then                                                           " & Chr(13) & Chr(10)
                txtfrmhelp = txtfrmhelp & "    int_factor(intChoiceAxisNo) = int_factor(intChoiceAxisNo) Or temp                                     " & Chr(13) & Chr(10)
                txtfrmhelp = txtfrmhelp & "End If                                                                                                    " & Chr(13) & Chr(10)
                txtfrmhelp = txtfrmhelp & "                                                                                                          " & Chr(13) & Chr(10)
                txtfrmhelp = txtfrmhelp & " B_8158_set_int_factor(intChoiceAxisNo, int_factor(intChoiceAxisNo))                                      " & Chr(13) & Chr(10)

            ' grp_inp_enable_0 shows inp_enable set to 0. The set-INP call then sends that 0 with
            ' the inp_logic value already stored for the axis.
            Case "grp_inp_enable_0"
                'INP Enable Setting =====
                txtfrmhelp = ""
                ' Same call as the inp_logic cases. Only the assigned array differs.
                txtfrmhelp = txtfrmhelp & "inp_enable(intChoiceAxisNo) = 0                                                                           " & Chr(13) & Chr(10)
                txtfrmhelp = txtfrmhelp & "                                                                                                          " & Chr(13) & Chr(10)
                ' This call line carries trailing spaces after the closing parenthesis, unlike the
                ' inp_logic cases. They only widen the shown line.
                txtfrmhelp = txtfrmhelp & " B_8158_set_inp(intChoiceAxisNo, inp_enable(intChoiceAxisNo), inp_logic(intChoiceAxisNo))                 " & Chr(13) & Chr(10)

            ' grp_inp_enable_1 matches grp_inp_enable_0 except for the value 1 on the assignment
            ' line.
            Case "grp_inp_enable_1"
                'INP Enable Setting =====
                txtfrmhelp = ""
                ' The assignment comes before the call, so the shown call reads 1 for inp_enable.
                txtfrmhelp = txtfrmhelp & "inp_enable(intChoiceAxisNo) = 1                                                                           " & Chr(13) & Chr(10)
                txtfrmhelp = txtfrmhelp & "                                                                                                          " & Chr(13) & Chr(10)
                txtfrmhelp = txtfrmhelp & " B_8158_set_inp(intChoiceAxisNo, inp_enable(intChoiceAxisNo), inp_logic(intChoiceAxisNo))                 " & Chr(13) & Chr(10)

            ' grp_erc_logic_0 assigns erc_logic before the call, which reads erc_logic back from
            ' the array. The new 0 therefore reaches the call along with the width already stored
            ' in ERC_Pulse_Width.
            Case "grp_erc_logic_0"
                'ERC Logic Setting =====
                txtfrmhelp = ""
                ' The erc_logic cases show the width as the ERC_Pulse_Width array element. The
                ' pulse width cases below show the width as a literal number in the call.
                txtfrmhelp = txtfrmhelp & "erc_logic(intChoiceAxisNo) = 0                                                                            " & Chr(13) & Chr(10)
                txtfrmhelp = txtfrmhelp & "                                                                                                          " & Chr(13) & Chr(10)
                ' The width comes from ERC_Pulse_Width, so a changed logic value goes out with
                ' whatever width was last stored for the axis.
                txtfrmhelp = txtfrmhelp & " B_8158_set_erc(intChoiceAxisNo, erc_logic(intChoiceAxisNo), ERC_Pulse_Width(intChoiceAxisNo))                   " & Chr(13) & Chr(10)

            ' grp_erc_logic_1 is the same three lines with 1 on the assignment line.
            Case "grp_erc_logic_1"
                'ERC Logic Setting =====
                txtfrmhelp = ""
                txtfrmhelp = txtfrmhelp & "erc_logic(intChoiceAxisNo) = 1                                                                            " & Chr(13) & Chr(10)
                txtfrmhelp = txtfrmhelp & "                                                                                                          " & Chr(13) & Chr(10)
                txtfrmhelp = txtfrmhelp & " B_8158_set_erc(intChoiceAxisNo, erc_logic(intChoiceAxisNo), ERC_Pulse_Width(intChoiceAxisNo))                   " & Chr(13) & Chr(10)

            ' For grp_ERC_Pulse_Width_0, the shown call passes a literal 0 rather than the array
            ' element. The value sent is therefore fixed by the text, whatever ERC_Pulse_Width
            ' holds.
            Case "grp_ERC_Pulse_Width_0"
                'ERC Pulse Width Setting =====
                txtfrmhelp = ""
                ' The pulse width cases run from 0 to 6. Each shows the same number twice: in the
                ' assignment and as the third argument of the call. Adding a width means changing
                ' both places in the new case.
                txtfrmhelp = txtfrmhelp & "ERC_Pulse_Width(intChoiceAxisNo) = 0                                                                             " & Chr(13) & Chr(10)
                txtfrmhelp = txtfrmhelp & "                                                                                                          " & Chr(13) & Chr(10)
                ' The erc_logic argument is read from its array, so a pulse width change sends the
                ' axis's current logic value with it.
                txtfrmhelp = txtfrmhelp & " B_8158_set_erc(intChoiceAxisNo, erc_logic(intChoiceAxisNo), 0)                                           " & Chr(13) & Chr(10)

            ' grp_ERC_Pulse_Width_1 shows 1 both on the assignment line and as the call's third
            ' argument.
            Case "grp_ERC_Pulse_Width_1"
                'ERC Pulse Width Setting =====
                txtfrmhelp = ""
                txtfrmhelp = txtfrmhelp & "ERC_Pulse_Width(intChoiceAxisNo) = 1                                  " & Chr(13) & Chr(10)
                txtfrmhelp = txtfrmhelp & "                                                               " & Chr(13) & Chr(10)
                ' This line and the ones around it are padded to a shorter width than in the width
                ' 0 case. The padding changes only the look of the box.
                txtfrmhelp = txtfrmhelp & " B_8158_set_erc(intChoiceAxisNo, erc_logic(intChoiceAxisNo), 1)" & Chr(13) & Chr(10)

            ' grp_ERC_Pulse_Width_2 shows the value 2 in both places, following the same pattern.
            Case "grp_ERC_Pulse_Width_2"
                'ERC Pulse Width Setting =====
                txtfrmhelp = ""
                txtfrmhelp = txtfrmhelp & "ERC_Pulse_Width(intChoiceAxisNo) = 2                                  " & Chr(13) & Chr(10)
                txtfrmhelp = txtfrmhelp & "                                                               " & Chr(13) & Chr(10)
                txtfrmhelp = txtfrmhelp & " B_8158_set_erc(intChoiceAxisNo, erc_logic(intChoiceAxisNo), 2)" & Chr(13) & Chr(10)

            ' grp_ERC_Pulse_Width_3 shows the value 3 in both places.
            Case "grp_ERC_Pulse_Width_3"
                'ERC Pulse Width Setting =====
                txtfrmhelp = ""
                txtfrmhelp = txtfrmhelp & "ERC_Pulse_Width(intChoiceAxisNo) = 3                                  " & Chr(13) & Chr(10)
                txtfrmhelp = txtfrmhelp & "                                                               " & Chr(13) & Chr(10)
                txtfrmhelp = txtfrmhelp & " B_8158_set_erc(intChoiceAxisNo, erc_logic(intChoiceAxisNo), 3)" & Chr(13) & Chr(10)

            ' grp_ERC_Pulse_Width_4 shows the value 4 in both places.
            Case "grp_ERC_Pulse_Width_4"
                'ERC Pulse Width Setting =====
                txtfrmhelp = ""
                txtfrmhelp = txtfrmhelp & "ERC_Pulse_Width(intChoiceAxisNo) = 4                                  " & Chr(13) & Chr(10)
                txtfrmhelp = txtfrmhelp & "                                                               " & Chr(13) & Chr(10)
                txtfrmhelp = txtfrmhelp & " B_8158_set_erc(intChoiceAxisNo, erc_logic(intChoiceAxisNo), 4)" & Chr(13) & Chr(10)

            ' grp_ERC_Pulse_Width_5 shows the value 5 in both places.
            Case "grp_ERC_Pulse_Width_5"
                'ERC Pulse Width Setting =====
                txtfrmhelp = ""
                txtfrmhelp = txtfrmhelp & "ERC_Pulse_Width(intChoiceAxisNo) = 5                                  " & Chr(13) & Chr(10)
                txtfrmhelp = txtfrmhelp & "                                                               " & Chr(13) & Chr(10)
                txtfrmhelp = txtfrmhelp & " B_8158_set_erc(intChoiceAxisNo, erc_logic(intChoiceAxisNo), 5)" & Chr(13) & Chr(10)

            ' grp_ERC_Pulse_Width_6 shows the value 6 in both places. No case in this method shows
            ' a width above 6.
            Case "grp_ERC_Pulse_Width_6"
                'ERC Pulse Width Setting =====
                txtfrmhelp = ""
                txtfrmhelp = txtfrmhelp & "ERC_Pulse_Width(intChoiceAxisNo) = 6                                  " & Chr(13) & Chr(10)
                txtfrmhelp = txtfrmhelp & "                                                               " & Chr(13) & Chr(10)
                txtfrmhelp = txtfrmhelp & " B_8158_set_erc(intChoiceAxisNo, erc_logic(intChoiceAxisNo), 6)" & Chr(13) & Chr(10)

            ' grp_LIMIT_Logic_0 sets LIMIT_Logic to 0 and then shows the one-value limit call,
            ' which reads that element back.
            Case "grp_LIMIT_Logic_0"
                'LIMIT Logic Setting =====
                txtfrmhelp = ""
                ' The limit logic call takes the axis and one value, so the shown change sends
                ' nothing else with it.
                txtfrmhelp = txtfrmhelp & "LIMIT_Logic(intChoiceAxisNo) = 0                             " & Chr(13) & Chr(10)
                txtfrmhelp = txtfrmhelp & "                                                         " & Chr(13) & Chr(10)
                ' This call reads LIMIT_Logic after the assignment above. The order is what makes
                ' the new value the one that is sent.
                txtfrmhelp = txtfrmhelp & " B_8158_set_limit_logic(intChoiceAxisNo, LIMIT_Logic(intChoiceAxisNo))" & Chr(13) & Chr(10)

            ' grp_LIMIT_Logic_1 is the same layout with the value 1.
            Case "grp_LIMIT_Logic_1"
                'LIMIT Logic Setting =====
                txtfrmhelp = ""
                txtfrmhelp = txtfrmhelp & "LIMIT_Logic(intChoiceAxisNo) = 1                             " & Chr(13) & Chr(10)
                txtfrmhelp = txtfrmhelp & "                                                         " & Chr(13) & Chr(10)
                txtfrmhelp = txtfrmhelp & " B_8158_set_limit_logic(intChoiceAxisNo, LIMIT_Logic(intChoiceAxisNo))" & Chr(13) & Chr(10)

            ' grp_org_logic_0 sets org_logic to 0 before the home configuration call. The call
            ' then reads the new value together with the four other stored home values.
            Case "grp_org_logic_0"
                'ORG Logic Setting =====
                txtfrmhelp = ""
                ' The org_logic and ez_logic cases show the same home call with five per-axis
                ' values: Home_mode, org_logic, ez_logic, ez_count and ERC_Out. Changing one of
                ' them sends the other four again as they stand.
                txtfrmhelp = txtfrmhelp & "org_logic(intChoiceAxisNo) = 0                           " & Chr(13) & Chr(10)
                txtfrmhelp = txtfrmhelp & "                                                         " & Chr(13) & Chr(10)
                ' No case in this method shows an assignment to Home_mode, ez_count or ERC_Out.
                ' They enter the shown call only as stored values.
                txtfrmhelp = txtfrmhelp & " B_8158_set_home_config(intChoiceAxisNo, Home_mode(intChoiceAxisNo), org_logic(intChoiceAxisNo), ez_logic(intChoiceAxisNo), ez_count(intChoiceAxisNo), ERC_Out(intChoiceAxisNo))" & Chr(13) & Chr(10)

            ' grp_org_logic_1 matches grp_org_logic_0 except for the value 1.
            Case "grp_org_logic_1"
                'ORG Logic Setting =====
                txtfrmhelp = ""
                txtfrmhelp = txtfrmhelp & "org_logic(intChoiceAxisNo) = 1                           " & Chr(13) & Chr(10)
                txtfrmhelp = txtfrmhelp & "                                                         " & Chr(13) & Chr(10)
                txtfrmhelp = txtfrmhelp & " B_8158_set_home_config(intChoiceAxisNo, Home_mode(intChoiceAxisNo), org_logic(intChoiceAxisNo), ez_logic(intChoiceAxisNo), ez_count(intChoiceAxisNo), ERC_Out(intChoiceAxisNo))" & Chr(13) & Chr(10)

            ' grp_EZ_logic_0 uses mixed case in its Case string, so sendbox must match that
            ' capitalisation exactly.
            Case "grp_EZ_logic_0"
                'EZ Logic Setting =====
                txtfrmhelp = ""
                ' Same call as the org_logic cases. Only the assigned array differs.
                txtfrmhelp = txtfrmhelp & "ez_logic(intChoiceAxisNo) = 0                            " & Chr(13) & Chr(10)
                txtfrmhelp = txtfrmhelp & "                                                         " & Chr(13) & Chr(10)
                txtfrmhelp = txtfrmhelp & " B_8158_set_home_config(intChoiceAxisNo, Home_mode(intChoiceAxisNo), org_logic(intChoiceAxisNo), ez_logic(intChoiceAxisNo), ez_count(intChoiceAxisNo), ERC_Out(intChoiceAxisNo))" & Chr(13) & Chr(10)

            ' grp_EZ_logic_1 is the same layout with the value 1 assigned to ez_logic.
            Case "grp_EZ_logic_1"
                'EZ Logic Setting =====
                txtfrmhelp = ""
                txtfrmhelp = txtfrmhelp & "ez_logic(intChoiceAxisNo) = 1                            " & Chr(13) & Chr(10)
                txtfrmhelp = txtfrmhelp & "                                                         " & Chr(13) & Chr(10)
                txtfrmhelp = txtfrmhelp & " B_8158_set_home_config(intChoiceAxisNo, Home_mode(intChoiceAxisNo), org_logic(intChoiceAxisNo), ez_logic(intChoiceAxisNo), ez_count(intChoiceAxisNo), ERC_Out(intChoiceAxisNo))" & Chr(13) & Chr(10)

            ' Either sd_enable option yields the same three-line layout as the other SD cases.
            ' Only the first line differs.
            Case "grp_sd_enable_0"
                'SD Enable Setting =====
                txtfrmhelp = ""
                ' The sd_enable case ends in the same call text as the sd_logic, sd_mode and
                ' sd_latch cases.
                txtfrmhelp = txtfrmhelp & "sd_enable(intChoiceAxisNo) = 0                           " & Chr(13) & Chr(10)
                txtfrmhelp = txtfrmhelp & "                                                         " & Chr(13) & Chr(10)
                txtfrmhelp = txtfrmhelp & " B_8158_set_sd(intChoiceAxisNo, sd_logic(intChoiceAxisNo), sd_latch(intChoiceAxisNo), sd_mode(intChoiceAxisNo))" & Chr(13) & Chr(10)

            ' grp_sd_enable_1 shows the value 1 on the assignment line.
            Case "grp_sd_enable_1"
                'SD Enable Setting =====
                txtfrmhelp = ""
                txtfrmhelp = txtfrmhelp & "sd_enable(intChoiceAxisNo) = 1                           " & Chr(13) & Chr(10)
                txtfrmhelp = txtfrmhelp & "                                                         " & Chr(13) & Chr(10)
                txtfrmhelp = txtfrmhelp & " B_8158_set_sd(intChoiceAxisNo, sd_logic(intChoiceAxisNo), sd_latch(intChoiceAxisNo), sd_mode(intChoiceAxisNo))" & Chr(13) & Chr(10)

            ' grp_sd_logic_0 shows sd_logic set to 0 ahead of the SD call. The call reads it back
            ' as its second argument.
            Case "grp_sd_logic_0"
                'SD Logic Setting =====
                txtfrmhelp = ""
                ' The sd_logic, sd_mode and sd_latch cases all show one call carrying all three
                ' values. The call order is logic, latch, mode, not the order in which the cases
                ' appear here.
                txtfrmhelp = txtfrmhelp & "sd_logic(intChoiceAxisNo) = 0                            " & Chr(13) & Chr(10)
                txtfrmhelp = txtfrmhelp & "                                                         " & Chr(13) & Chr(10)
                txtfrmhelp = txtfrmhelp & " B_8158_set_sd(intChoiceAxisNo, sd_logic(intChoiceAxisNo), sd_latch(intChoiceAxisNo), sd_mode(intChoiceAxisNo))" & Chr(13) & Chr(10)

            ' grp_sd_logic_1 is the same layout with the value 1.
            Case "grp_sd_logic_1"
                'SD Logic Setting =====
                txtfrmhelp = ""
                txtfrmhelp = txtfrmhelp & "sd_logic(intChoiceAxisNo) = 1                            " & Chr(13) & Chr(10)
                txtfrmhelp = txtfrmhelp & "                                                         " & Chr(13) & Chr(10)
                txtfrmhelp = txtfrmhelp & " B_8158_set_sd(intChoiceAxisNo, sd_logic(intChoiceAxisNo), sd_latch(intChoiceAxisNo), sd_mode(intChoiceAxisNo))" & Chr(13) & Chr(10)

            ' grp_sd_mode_0 sets the value that the shown call passes last, after sd_logic and
            ' sd_latch.
            Case "grp_sd_mode_0"
                'SD Mode Setting =====
                txtfrmhelp = ""
                txtfrmhelp = txtfrmhelp & "sd_mode(intChoiceAxisNo) = 0                             " & Chr(13) & Chr(10)
                txtfrmhelp = txtfrmhelp & "                                                         " & Chr(13) & Chr(10)
                txtfrmhelp = txtfrmhelp & " B_8158_set_sd(intChoiceAxisNo, sd_logic(intChoiceAxisNo), sd_latch(intChoiceAxisNo), sd_mode(intChoiceAxisNo))" & Chr(13) & Chr(10)

            ' grp_sd_mode_1 is the same layout with the value 1.
            Case "grp_sd_mode_1"
                'SD Mode Setting =====
                txtfrmhelp = ""
                txtfrmhelp = txtfrmhelp & "sd_mode(intChoiceAxisNo) = 1                             " & Chr(13) & Chr(10)
                txtfrmhelp = txtfrmhelp & "                                                         " & Chr(13) & Chr(10)
                txtfrmhelp = txtfrmhelp & " B_8158_set_sd(intChoiceAxisNo, sd_logic(intChoiceAxisNo), sd_latch(intChoiceAxisNo), sd_mode(intChoiceAxisNo))" & Chr(13) & Chr(10)

            ' grp_sd_latch_0 sets the value that sits in the middle of the shown call's three
            ' settings.
            Case "grp_sd_latch_0"
                'SD Latch Setting =====
                txtfrmhelp = ""
                txtfrmhelp = txtfrmhelp & "sd_latch(intChoiceAxisNo) = 0                            " & Chr(13) & Chr(10)
                txtfrmhelp = txtfrmhelp & "                                                         " & Chr(13) & Chr(10)
                txtfrmhelp = txtfrmhelp & " B_8158_set_sd(intChoiceAxisNo, sd_logic(intChoiceAxisNo), sd_latch(intChoiceAxisNo), sd_mode(intChoiceAxisNo))" & Chr(13) & Chr(10)

            ' grp_sd_latch_1 is the same layout with the value 1.
            Case "grp_sd_latch_1"
                'SD Latch Setting =====
                txtfrmhelp = ""
                txtfrmhelp = txtfrmhelp & "sd_latch(intChoiceAxisNo) = 1                            " & Chr(13) & Chr(10)
                txtfrmhelp = txtfrmhelp & "                                                         " & Chr(13) & Chr(10)
                txtfrmhelp = txtfrmhelp & " B_8158_set_sd(intChoiceAxisNo, sd_logic(intChoiceAxisNo), sd_latch(intChoiceAxisNo), sd_mode(intChoiceAxisNo))" & Chr(13) & Chr(10)

            ' grp_ltc_logic_0 sets ltc_logic to 0 and shows the logic call, which reads the new
            ' value back from the array.
            Case "grp_ltc_logic_0"
                'LTC Logic Setting =====
                txtfrmhelp = ""
                txtfrmhelp = txtfrmhelp & "ltc_logic(intChoiceAxisNo) = 0                                    " & Chr(13) & Chr(10)
                txtfrmhelp = txtfrmhelp & "                                                                  " & Chr(13) & Chr(10)
                ' ltc_logic and ltc_src are shown with separate calls, each taking one value.
                ' Changing one does not send the other.
                txtfrmhelp = txtfrmhelp & " B_8158_set_ltc_logic(intChoiceAxisNo, ltc_logic(intChoiceAxisNo))" & Chr(13) & Chr(10)

            ' grp_ltc_logic_1 is the same layout with the value 1.
            Case "grp_ltc_logic_1"
                'LTC Logic Setting =====
                txtfrmhelp = ""
                txtfrmhelp = txtfrmhelp & "ltc_logic(intChoiceAxisNo) = 1                                    " & Chr(13) & Chr(10)
                txtfrmhelp = txtfrmhelp & "                                                                  " & Chr(13) & Chr(10)
                txtfrmhelp = txtfrmhelp & " B_8158_set_ltc_logic(intChoiceAxisNo, ltc_logic(intChoiceAxisNo))" & Chr(13) & Chr(10)

            ' The ltc_src cases show a call named for the latch source, not one with the ltc_
            ' prefix. A search by the array name will not find the call line.
            Case "grp_ltc_src_0"
                'LTC Source Setting =====
                txtfrmhelp = ""
                txtfrmhelp = txtfrmhelp & "ltc_src(intChoiceAxisNo) = 0                                    " & Chr(13) & Chr(10)
                txtfrmhelp = txtfrmhelp & "                                                                  " & Chr(13) & Chr(10)
                txtfrmhelp = txtfrmhelp & " B_8158_set_latch_source(intChoiceAxisNo, ltc_src(intChoiceAxisNo))" & Chr(13) & Chr(10)

            ' grp_ltc_src_1 is the same layout with the value 1.
            Case "grp_ltc_src_1"
                'LTC Source Setting =====
                txtfrmhelp = ""
                txtfrmhelp = txtfrmhelp & "ltc_src(intChoiceAxisNo) = 1                                    " & Chr(13) & Chr(10)
                txtfrmhelp = txtfrmhelp & "                                                                  " & Chr(13) & Chr(10)
                txtfrmhelp = txtfrmhelp & " B_8158_set_latch_source(intChoiceAxisNo, ltc_src(intChoiceAxisNo))" & Chr(13) & Chr(10)

            ' grp_pcs_logic_0 shows a one-value call, like the LIMIT and ltc cases. Changing
            ' pcs_logic sends nothing else with it.
            Case "grp_pcs_logic_0"
                'PCS Logic Setting =====
                txtfrmhelp = ""
                txtfrmhelp = txtfrmhelp & "pcs_logic(intChoiceAxisNo) = 0                                    " & Chr(13) & Chr(10)
                txtfrmhelp = txtfrmhelp & "                                                                  " & Chr(13) & Chr(10)
                txtfrmhelp = txtfrmhelp & " B_8158_set_pcs_logic(intChoiceAxisNo, pcs_logic(intChoiceAxisNo))" & Chr(13) & Chr(10)

            ' grp_pcs_logic_1 is the same layout with the value 1.
            Case "grp_pcs_logic_1"
                'PCS Logic Setting =====
                txtfrmhelp = ""
                txtfrmhelp = txtfrmhelp & "pcs_logic(intChoiceAxisNo) = 1                                    " & Chr(13) & Chr(10)
                txtfrmhelp = txtfrmhelp & "                                                                  " & Chr(13) & Chr(10)
                txtfrmhelp = txtfrmhelp & " B_8158_set_pcs_logic(intChoiceAxisNo, pcs_logic(intChoiceAxisNo))" & Chr(13) & Chr(10)

            ' Next_Card is the only case besides Next_Axis that assigns one line directly, with no
            ' reset, no appends and no line break. The increment appears only as text, and
            ' intChoiceCardNo is not changed here.
            Case "Next_Card"
                'Next Card=====
                txtfrmhelp = "intChoiceCardNo = intChoiceCardNo + 1"

            ' Next_Axis, like Next_Card, shows one line without a line break. This method does not
            ' change intChoiceAxisNo.
            Case "Next_Axis"
                'Next Axis=====
                txtfrmhelp = "intChoiceAxisNo = intChoiceAxisNo + 1"

            ' grp_PLS_outmode_0 assigns 0, and the call reads PLS_outmode back from the array so
            ' that the new value is the one sent.
            Case "grp_PLS_outmode_0"
                'PLS_outmode Setting =====
                txtfrmhelp = ""
                ' The PLS_outmode cases run from 0 to 7. They differ only in the assigned number,
                ' and the call takes the axis and that one value.
                txtfrmhelp = txtfrmhelp & "PLS_outmode(intChoiceAxisNo) = 0                                      " & Chr(13) & Chr(10)
                txtfrmhelp = txtfrmhelp & "                                                                            " & Chr(13) & Chr(10)
                txtfrmhelp = txtfrmhelp & " B_8158_set_pls_outmode(intChoiceAxisNo, PLS_outmode(intChoiceAxisNo))" & Chr(13) & Chr(10)

            ' The call line in this case begins with two spaces instead of one, so in the box it
            ' sits one column further right than in the other PLS_outmode cases.
            Case "grp_PLS_outmode_1"
                'PLS_outmode Setting =====
                txtfrmhelp = ""
                txtfrmhelp = txtfrmhelp & "PLS_outmode(intChoiceAxisNo) = 1                                       " & Chr(13) & Chr(10)
                txtfrmhelp = txtfrmhelp & "                                                                             " & Chr(13) & Chr(10)
                txtfrmhelp = txtfrmhelp & "  B_8158_set_pls_outmode(intChoiceAxisNo, PLS_outmode(intChoiceAxisNo))" & Chr(13) & Chr(10)

            ' grp_PLS_outmode_2 shows the value 2, with the same call line as its neighbours.
            Case "grp_PLS_outmode_2"
                'PLS_outmode Setting =====       
                txtfrmhelp = ""
                txtfrmhelp = txtfrmhelp & "PLS_outmode(intChoiceAxisNo) = 2                                      " & Chr(13) & Chr(10)
                txtfrmhelp = txtfrmhelp & "                                                                            " & Chr(13) & Chr(10)
                txtfrmhelp = txtfrmhelp & " B_8158_set_pls_outmode(intChoiceAxisNo, PLS_outmode(intChoiceAxisNo))" & Chr(13) & Chr(10)

            ' grp_PLS_outmode_3 shows the value 3.
            Case "grp_PLS_outmode_3"
                'PLS_outmode Setting =====
                txtfrmhelp = ""
                txtfrmhelp = txtfrmhelp & "PLS_outmode(intChoiceAxisNo) = 3                                      " & Chr(13) & Chr(10)
                txtfrmhelp = txtfrmhelp & "                                                                            " & Chr(13) & Chr(10)
                txtfrmhelp = txtfrmhelp & " B_8158_set_pls_outmode(intChoiceAxisNo, PLS_outmode(intChoiceAxisNo))" & Chr(13) & Chr(10)

            ' grp_PLS_outmode_4 shows the value 4.
            Case "grp_PLS_outmode_4"
                'PLS_outmode Setting =====
                txtfrmhelp = ""
                txtfrmhelp = txtfrmhelp & "PLS_outmode(intChoiceAxisNo) = 4                                      " & Chr(13) & Chr(10)
                txtfrmhelp = txtfrmhelp & "                                                                            " & Chr(13) & Chr(10)
                txtfrmhelp = txtfrmhelp & " B_8158_set_pls_outmode(intChoiceAxisNo, PLS_outmode(intChoiceAxisNo))" & Chr(13) & Chr(10)

            ' grp_PLS_outmode_5 shows the value 5.
            Case "grp_PLS_outmode_5"
                'PLS_outmode Setting =====
                txtfrmhelp = ""
                txtfrmhelp = txtfrmhelp & "PLS_outmode(intChoiceAxisNo) = 5                                      " & Chr(13) & Chr(10)
                txtfrmhelp = txtfrmhelp & "                                                                            " & Chr(13) & Chr(10)
                txtfrmhelp = txtfrmhelp & " B_8158_set_pls_outmode(intChoiceAxisNo, PLS_outmode(intChoiceAxisNo))" & Chr(13) & Chr(10)

            ' grp_PLS_outmode_6 shows the value 6.
            Case "grp_PLS_outmode_6"
                'PLS_outmode Setting =====
                txtfrmhelp = ""
                txtfrmhelp = txtfrmhelp & "PLS_outmode(intChoiceAxisNo) = 6                                      " & Chr(13) & Chr(10)
                txtfrmhelp = txtfrmhelp & "                                                                            " & Chr(13) & Chr(10)
                txtfrmhelp = txtfrmhelp & " B_8158_set_pls_outmode(intChoiceAxisNo, PLS_outmode(intChoiceAxisNo))" & Chr(13) & Chr(10)

            ' grp_PLS_outmode_7 shows the value 7, the highest PLS_outmode any case here shows.
            Case "grp_PLS_outmode_7"
                'PLS_outmode Setting =====
                txtfrmhelp = ""
                txtfrmhelp = txtfrmhelp & "PLS_outmode(intChoiceAxisNo) = 7                                      " & Chr(13) & Chr(10)
                txtfrmhelp = txtfrmhelp & "                                                                            " & Chr(13) & Chr(10)
                txtfrmhelp = txtfrmhelp & " B_8158_set_pls_outmode(intChoiceAxisNo, PLS_outmode(intChoiceAxisNo))" & Chr(13) & Chr(10)

            ' grp_Feedback_Src_0 sets Feedback_Src to 0 before the call, which reads it back as
            ' its only setting.
            Case "grp_Feedback_Src_0"
                'Feedback_Src Setting =====
                txtfrmhelp = ""
                ' The feedback source cases show values 0 and 1 with a one-value call for the
                ' axis.
                txtfrmhelp = txtfrmhelp & "Feedback_Src(intChoiceAxisNo) = 0                                       " & Chr(13) & Chr(10)
                txtfrmhelp = txtfrmhelp & "                                                                              " & Chr(13) & Chr(10)
                txtfrmhelp = txtfrmhelp & " B_8158_set_feedback_src(intChoiceAxisNo, Feedback_Src(intChoiceAxisNo))" & Chr(13) & Chr(10)

            ' grp_Feedback_Src_1 is the same layout with the value 1.
            Case "grp_Feedback_Src_1"
                'Feedback_Src Setting =====
                txtfrmhelp = ""
                txtfrmhelp = txtfrmhelp & "Feedback_Src(intChoiceAxisNo) = 1                                       " & Chr(13) & Chr(10)
                txtfrmhelp = txtfrmhelp & "                                                                              " & Chr(13) & Chr(10)
                txtfrmhelp = txtfrmhelp & " B_8158_set_feedback_src(intChoiceAxisNo, Feedback_Src(intChoiceAxisNo))" & Chr(13) & Chr(10)

            ' This name belongs to a text box rather than an option group. The shown line
            ' therefore takes its value from the box text instead of a fixed number.
            Case "txt_move_ratio"
                'Move Ratio Setting =====
                txtfrmhelp = ""
                ' The shown line converts the text box content with CDbl. This method never reads
                ' txt_move_ratio, so text in that box that is not a number cannot make this method
                ' fail. It only appears in the help text.
                txtfrmhelp = txtfrmhelp & "move_ratio(intChoiceAxisNo) = CDbl(txt_move_ratio.Text)             " & Chr(13) & Chr(10)
                txtfrmhelp = txtfrmhelp & "                                                                    " & Chr(13) & Chr(10)
                ' The call reads move_ratio back after the shown conversion, so in the shown order
                ' the converted number is what is sent.
                txtfrmhelp = txtfrmhelp & " B_8158_set_move_ratio(intChoiceAxisNo, move_ratio(intChoiceAxisNo))" & Chr(13) & Chr(10)

            ' grp_PLS_Iptmode_0 assigns 0 first, so the shown call reads the new mode along with
            ' the stored PLS_logic.
            Case "grp_PLS_Iptmode_0"
                'PLS_Iptmode Setting =====
                txtfrmhelp = ""
                txtfrmhelp = txtfrmhelp & "PLS_Iptmode(intChoiceAxisNo) = 0                                                                          " & Chr(13) & Chr(10)
                txtfrmhelp = txtfrmhelp & "                                                                                                               " & Chr(13) & Chr(10)
                ' The PLS_Iptmode cases and the PLS_logic cases show one call with both values.
                ' Each change sends the other's current setting again.
                txtfrmhelp = txtfrmhelp & " B_8158_set_pls_iptmode(intChoiceAxisNo, PLS_Iptmode(intChoiceAxisNo), PLS_logic(intChoiceAxisNo))" & Chr(13) & Chr(10)

            ' grp_PLS_Iptmode_1 shows the value 1.
            Case "grp_PLS_Iptmode_1"
                'PLS_Iptmode Setting =====
                txtfrmhelp = ""
                txtfrmhelp = txtfrmhelp & "PLS_Iptmode(intChoiceAxisNo) = 1                                                                          " & Chr(13) & Chr(10)
                txtfrmhelp = txtfrmhelp & "                                                                                                               " & Chr(13) & Chr(10)
                txtfrmhelp = txtfrmhelp & " B_8158_set_pls_iptmode(intChoiceAxisNo, PLS_Iptmode(intChoiceAxisNo), PLS_logic(intChoiceAxisNo))" & Chr(13) & Chr(10)

            ' grp_PLS_Iptmode_2 shows the value 2.
            Case "grp_PLS_Iptmode_2"
                'PLS_Iptmode Setting =====
                txtfrmhelp = ""
                txtfrmhelp = txtfrmhelp & "PLS_Iptmode(intChoiceAxisNo) = 2                                                                          " & Chr(13) & Chr(10)
                txtfrmhelp = txtfrmhelp & "                                                                                                               " & Chr(13) & Chr(10)
                txtfrmhelp = txtfrmhelp & " B_8158_set_pls_iptmode(intChoiceAxisNo, PLS_Iptmode(intChoiceAxisNo), PLS_logic(intChoiceAxisNo))" & Chr(13) & Chr(10)

            ' grp_PLS_Iptmode_3 shows the value 3, the highest PLS_Iptmode any case here shows.
            Case "grp_PLS_Iptmode_3"
                'PLS Iptmode Setting =====
                txtfrmhelp = ""
                txtfrmhelp = txtfrmhelp & "PLS_Iptmode(intChoiceAxisNo) = 3                                                                          " & Chr(13) & Chr(10)
                txtfrmhelp = txtfrmhelp & "                                                                                                               " & Chr(13) & Chr(10)
                txtfrmhelp = txtfrmhelp & " B_8158_set_pls_iptmode(intChoiceAxisNo, PLS_Iptmode(intChoiceAxisNo), PLS_logic(intChoiceAxisNo))" & Chr(13) & Chr(10)

            ' grp_PLS_logic_0 sets the value that the shown call passes last, after PLS_Iptmode.
            Case "grp_PLS_logic_0"
                'PLS Logic Setting =====
                txtfrmhelp = ""
                txtfrmhelp = txtfrmhelp & "PLS_logic(intChoiceAxisNo) = 0                                                                         " & Chr(13) & Chr(10)
                txtfrmhelp = txtfrmhelp & "                                                                                                               " & Chr(13) & Chr(10)
                txtfrmhelp = txtfrmhelp & " B_8158_set_pls_iptmode(intChoiceAxisNo, PLS_Iptmode(intChoiceAxisNo), PLS_logic(intChoiceAxisNo))" & Chr(13) & Chr(10)

            ' grp_PLS_logic_1 is the same layout with the value 1.
            Case "grp_PLS_logic_1"
                'PLS Logic Setting =====
                txtfrmhelp = ""
                txtfrmhelp = txtfrmhelp & "PLS_logic(intChoiceAxisNo) = 1                                                                         " & Chr(13) & Chr(10)
                txtfrmhelp = txtfrmhelp & "                                                                                                               " & Chr(13) & Chr(10)
                txtfrmhelp = txtfrmhelp & " B_8158_set_pls_iptmode(intChoiceAxisNo, PLS_Iptmode(intChoiceAxisNo), PLS_logic(intChoiceAxisNo))" & Chr(13) & Chr(10)

            ' The bit 0 case sits apart from the other interrupt factor cases. Matching is by
            ' value, so its place in the list does not affect what it shows. Its text follows the
            ' same pattern, with temp = 2 ^ 0 = 1.
            Case "grp_chk_int_factor_0"
                'Change Interrupt Factor of IMS-01 
                txtfrmhelp = ""
                ' This is the last step of the running trace. Continuing from 9 (bits 0 and 3),
                ' unchecking with temp = 1 gives 9 - 1 = 8, and checking again gives 8 Or 1 = 9.
                txtfrmhelp = txtfrmhelp & "temp = 2 ^ 0                                                                                              " & Chr(13) & Chr(10)
                txtfrmhelp = txtfrmhelp & "                                                                                                          " & Chr(13) & Chr(10)
                txtfrmhelp = txtfrmhelp & "If grp_chk_int_factor_0.CheckState = 0 Then                                                               " & Chr(13) & Chr(10)
                txtfrmhelp = txtfrmhelp & "    int_factor(intChoiceAxisNo) = int_factor(intChoiceAxisNo) - cint(int_factor(intChoiceAxisNo) And temp)" & Chr(13) & Chr(10)
                txtfrmhelp = txtfrmhelp & "ElseIf grp_chk_int_factor_0.CheckState = 1 Then                                                           " & Chr(13) & Chr(10)
                txtfrmhelp = txtfrmhelp & "    int_factor(intChoiceAxisNo) = int_factor(intChoiceAxisNo) Or temp                                     " & Chr(13) & Chr(10)
                txtfrmhelp = txtfrmhelp & "End If                                                                                                    " & Chr(13) & Chr(10)
                txtfrmhelp = txtfrmhelp & "                                                                                                          " & Chr(13) & Chr(10)
                txtfrmhelp = txtfrmhelp & " B_8158_set_int_factor(intChoiceAxisNo, int_factor(intChoiceAxisNo))                                      " & Chr(13) & Chr(10)

            ' The shown text converts the box text and stores it before the call. The call
            ' therefore sees the new plus bound together with the stored negative one.
            Case "set_soft_PLUS_Limit"
                'Change Soft Limit Value =====
                txtfrmhelp = ""
                ' The two soft limit value cases show one call with both PLUS_Limit and NEG_Limit.
                ' Changing one bound sends the other unchanged. As with the move ratio, the CDbl
                ' here is shown text, not a conversion this method performs.
                txtfrmhelp = txtfrmhelp & "PLUS_Limit(intChoiceAxisNo) = CDbl(set_soft_PLUS_Limit.Text)                                   " & Chr(13) & Chr(10)
                txtfrmhelp = txtfrmhelp & "                                                                                               " & Chr(13) & Chr(10)
                txtfrmhelp = txtfrmhelp & "B_8158_set_soft_limit(intChoiceAxisNo, PLUS_Limit(intChoiceAxisNo), NEG_Limit(intChoiceAxisNo))" & Chr(13) & Chr(10)

            ' set_soft_NEG_Limit mirrors the plus case. The new negative bound is stored first,
            ' and the call sends it with the stored plus bound.
            Case "set_soft_NEG_Limit"
                'Change Soft Limit Value =====
                txtfrmhelp = ""
                txtfrmhelp = txtfrmhelp & "NEG_Limit(intChoiceAxisNo) = CDbl(set_soft_NEG_Limit.Text)                                   " & Chr(13) & Chr(10)
                txtfrmhelp = txtfrmhelp & "                                                                                               " & Chr(13) & Chr(10)
                txtfrmhelp = txtfrmhelp & "B_8158_set_soft_limit(intChoiceAxisNo, PLUS_Limit(intChoiceAxisNo), NEG_Limit(intChoiceAxisNo))" & Chr(13) & Chr(10)

            ' Set_FA_Speed shows a one-value call, fed by the box text through CDbl on the
            ' assignment line, like the move ratio case.
            Case "Set_FA_Speed"
                'Change FA_Speed Value =====
                txtfrmhelp = ""
                txtfrmhelp = txtfrmhelp & "FA_Speed(intChoiceAxisNo) = CDbl(Set_FA_Speed.Text)               " & Chr(13) & Chr(10)
                txtfrmhelp = txtfrmhelp & "                                                                  " & Chr(13) & Chr(10)
                txtfrmhelp = txtfrmhelp & "B_8158_set_fa_speed(intChoiceAxisNo, FA_Speed(intChoiceAxisNo))" & Chr(13) & Chr(10)

            ' The shown assignment and the shown call both use PIN32(intChoiceCardNo), so the
            ' value stored is the one sent.
            Case "pin23_input"
                'Change PIN23 input Value =====
                txtfrmhelp = ""
                ' The pin input cases index by intChoiceCardNo, not by axis, so the shown setting
                ' holds one value per card.
                txtfrmhelp = txtfrmhelp & "PIN32(intChoiceCardNo) = CDbl(pin23_input.Text)               " & Chr(13) & Chr(10)
                txtfrmhelp = txtfrmhelp & "                                                                  " & Chr(13) & Chr(10)
                txtfrmhelp = txtfrmhelp & "B_8158_select_pin23_input(intChoiceCardNo, PIN32(intChoiceCardNo))" & Chr(13) & Chr(10)

            ' pin57_input uses the same layout as pin23_input, with PIN57 indexed by card and the
            ' pin 57 call.
            Case "pin57_input"
                'Change PIN57 input Value =====   
                txtfrmhelp = ""
                txtfrmhelp = txtfrmhelp & "PIN57(intChoiceCardNo) = CDbl(pin57_input.Text)               " & Chr(13) & Chr(10)
                txtfrmhelp = txtfrmhelp & "                                                                  " & Chr(13) & Chr(10)
                txtfrmhelp = txtfrmhelp & "B_8158_select_pin57_input(intChoiceCardNo, PIN57(intChoiceCardNo))" & Chr(13) & Chr(10)

            ' Value 0 shows Soft_Limit_enable set to 0, followed by the disable call.
            Case "grp_el_enable_0"
                'Change el_enable Value =====
                txtfrmhelp = ""
                ' Value 0 shows the disable call, which takes only the axis. Value 1 shows the
                ' enable call, which also takes Soft_Limit_mode.
                txtfrmhelp = txtfrmhelp & "Soft_Limit_enable(intChoiceAxisNo) = 0                            " & Chr(13) & Chr(10)
                txtfrmhelp = txtfrmhelp & "                                                                  " & Chr(13) & Chr(10)
                ' The disable call takes no mode, so Soft_Limit_mode stays stored and is sent
                ' again only where an enable call is shown.
                txtfrmhelp = txtfrmhelp & "B_8158_disable_soft_limit(intChoiceAxisNo)                        " & Chr(13) & Chr(10)

            ' Value 1 shows Soft_Limit_enable set to 1, followed by the enable call.
            Case "grp_el_enable_1"
                'Change el_enable Value =====
                txtfrmhelp = ""
                txtfrmhelp = txtfrmhelp & "Soft_Limit_enable(intChoiceAxisNo) = 1                            " & Chr(13) & Chr(10)
                txtfrmhelp = txtfrmhelp & "                                                                  " & Chr(13) & Chr(10)
                ' The enable call reads Soft_Limit_mode from its array, so enabling applies the
                ' mode last stored for the axis.
                txtfrmhelp = txtfrmhelp & "B_8158_enable_soft_limit(intChoiceAxisNo, Soft_Limit_mode(intChoiceAxisNo))                       " & Chr(13) & Chr(10)


            ' The shown lines set the mode and call the enable routine directly, with no test of
            ' Soft_Limit_enable between them.
            Case "set_Soft_Limit_mode_0"
                'Change el_mode Value =====
                txtfrmhelp = ""
                ' Modes 0 to 2 all show the enable call. The shown code applies a new mode by
                ' enabling the soft limit again with that mode.
                txtfrmhelp = txtfrmhelp & "Soft_Limit_mode(intChoiceAxisNo) = 0                            " & Chr(13) & Chr(10)
                txtfrmhelp = txtfrmhelp & "                                                                  " & Chr(13) & Chr(10)
                txtfrmhelp = txtfrmhelp & "B_8158_enable_soft_limit(intChoiceAxisNo, Soft_Limit_mode(intChoiceAxisNo))" & Chr(13) & Chr(10)

            ' set_Soft_Limit_mode_1 is the same layout with the value 1.
            Case "set_Soft_Limit_mode_1"
                'Change el_mode Value =====
                txtfrmhelp = ""
                txtfrmhelp = txtfrmhelp & "Soft_Limit_mode(intChoiceAxisNo) = 1                            " & Chr(13) & Chr(10)
                txtfrmhelp = txtfrmhelp & "                                                                  " & Chr(13) & Chr(10)
                txtfrmhelp = txtfrmhelp & "B_8158_enable_soft_limit(intChoiceAxisNo, Soft_Limit_mode(intChoiceAxisNo))" & Chr(13) & Chr(10)

            ' set_Soft_Limit_mode_2 is the same layout with the value 2, the highest mode any case
            ' here shows.
            Case "set_Soft_Limit_mode_2"
                'Change el_mode Value =====
                txtfrmhelp = ""
                txtfrmhelp = txtfrmhelp & "Soft_Limit_mode(intChoiceAxisNo) = 2                            " & Chr(13) & Chr(10)
                txtfrmhelp = txtfrmhelp & "                                                                  " & Chr(13) & Chr(10)
                txtfrmhelp = txtfrmhelp & "B_8158_enable_soft_limit(intChoiceAxisNo, Soft_Limit_mode(intChoiceAxisNo))" & Chr(13) & Chr(10)


            ' These Case strings start with Set_ rather than grp_, and sendbox must match that
            ' prefix and capitalisation exactly.
            Case "Set_gpio_input_0"
                'Change gpio_input Value =====   
                txtfrmhelp = ""
                ' The Set_gpio_input cases run from 0 to 5 and differ only in the assigned number.
                ' The shown call passes both the card and the axis.
                txtfrmhelp = txtfrmhelp & "PIN23(intChoiceCardNo) = 0                           " & Chr(13) & Chr(10)
                txtfrmhelp = txtfrmhelp & "                                                                  " & Chr(13) & Chr(10)
                ' gpio_logic is read from its array, so the logic last stored for the axis travels
                ' with a new input value.
                txtfrmhelp = txtfrmhelp & "B_8158_set_gpio_input_function(intChoiceCardNo, intChoiceAxisNo, PIN23(intChoiceAxisNo), gpio_logic(intChoiceAxisNo))" & Chr(13) & Chr(10)

            ' Set_gpio_input_1 shows the value 1.
            Case "Set_gpio_input_1"
                'Change gpio_input Value =====   
                txtfrmhelp = ""
                txtfrmhelp = txtfrmhelp & "PIN23(intChoiceCardNo) = 1                           " & Chr(13) & Chr(10)
                txtfrmhelp = txtfrmhelp & "                                                                  " & Chr(13) & Chr(10)
                txtfrmhelp = txtfrmhelp & "B_8158_set_gpio_input_function(intChoiceCardNo, intChoiceAxisNo, PIN23(intChoiceAxisNo), gpio_logic(intChoiceAxisNo))" & Chr(13) & Chr(10)

            ' Set_gpio_input_2 shows the value 2.
            Case "Set_gpio_input_2"
                'Change gpio_input Value =====   
                txtfrmhelp = ""
                txtfrmhelp = txtfrmhelp & "PIN23(intChoiceCardNo) = 2                           " & Chr(13) & Chr(10)
                txtfrmhelp = txtfrmhelp & "                                                                  " & Chr(13) & Chr(10)
                txtfrmhelp = txtfrmhelp & "B_8158_set_gpio_input_function(intChoiceCardNo, intChoiceAxisNo, PIN23(intChoiceAxisNo), gpio_logic(intChoiceAxisNo))" & Chr(13) & Chr(10)

            ' Set_gpio_input_3 shows the value 3.
            Case "Set_gpio_input_3"
                'Change gpio_input Value =====   
                txtfrmhelp = ""
                txtfrmhelp = txtfrmhelp & "PIN23(intChoiceCardNo) = 3                           " & Chr(13) & Chr(10)
                txtfrmhelp = txtfrmhelp & "                                                                  " & Chr(13) & Chr(10)
                txtfrmhelp = txtfrmhelp & "B_8158_set_gpio_input_function(intChoiceCardNo, intChoiceAxisNo, PIN23(intChoiceAxisNo), gpio_logic(intChoiceAxisNo))" & Chr(13) & Chr(10)

            ' Set_gpio_input_4 shows the value 4.
            Case "Set_gpio_input_4"
                'Change gpio_input Value =====   
                txtfrmhelp = ""
                txtfrmhelp = txtfrmhelp & "PIN23(intChoiceCardNo) = 4                           " & Chr(13) & Chr(10)
                txtfrmhelp = txtfrmhelp & "                                                                  " & Chr(13) & Chr(10)
                txtfrmhelp = txtfrmhelp & "B_8158_set_gpio_input_function(intChoiceCardNo, intChoiceAxisNo, PIN23(intChoiceAxisNo), gpio_logic(intChoiceAxisNo))" & Chr(13) & Chr(10)

            ' Set_gpio_input_5 shows the value 5, the highest any Set_gpio_input case here shows.
            Case "Set_gpio_input_5"
                'Change gpio_input Value =====   
                txtfrmhelp = ""
                txtfrmhelp = txtfrmhelp & "PIN23(intChoiceCardNo) = 5                           " & Chr(13) & Chr(10)
                txtfrmhelp = txtfrmhelp & "                                                                  " & Chr(13) & Chr(10)
                txtfrmhelp = txtfrmhelp & "B_8158_set_gpio_input_function(intChoiceCardNo, intChoiceAxisNo, PIN23(intChoiceAxisNo), gpio_logic(intChoiceAxisNo))" & Chr(13) & Chr(10)

            ' grp_gpio_logic_0 sets gpio_logic to 0 before the call, which then reads the new
            ' value as its last argument.
            Case "grp_gpio_logic_0"
                'Change gpio_logic Value =====   
                txtfrmhelp = ""
                ' The gpio_logic cases show the same call as the Set_gpio_input cases, so either
                ' change sends the other value again.
                txtfrmhelp = txtfrmhelp & "gpio_logic(intChoiceAxisNo) = 0                           " & Chr(13) & Chr(10)
                txtfrmhelp = txtfrmhelp & "                                                                  " & Chr(13) & Chr(10)
                txtfrmhelp = txtfrmhelp & "B_8158_set_gpio_input_function(intChoiceCardNo, intChoiceAxisNo, PIN23(intChoiceAxisNo), gpio_logic(intChoiceAxisNo))" & Chr(13) & Chr(10)

            ' grp_gpio_logic_1 is the same layout with the value 1. It is the last case in the
            ' list.
            Case "grp_gpio_logic_1"
                'Change gpio_logic Value =====   
                txtfrmhelp = ""
                txtfrmhelp = txtfrmhelp & "gpio_logic(intChoiceAxisNo) = 1                           " & Chr(13) & Chr(10)
                txtfrmhelp = txtfrmhelp & "                                                                  " & Chr(13) & Chr(10)
                txtfrmhelp = txtfrmhelp & "B_8158_set_gpio_input_function(intChoiceCardNo, intChoiceAxisNo, PIN23(intChoiceAxisNo), gpio_logic(intChoiceAxisNo))" & Chr(13) & Chr(10)

        End Select


        ' This is the one write to the help box, and every branch reaches it. There is no Case
        ' Else, so an unknown sendbox assigns nothing to txtfrmhelp in this call, and whatever
        ' txtfrmhelp holds at this point is shown. Setting Text replaces the whole content of the
        ' box rather than adding to it.
        frmhelpa.TextBox1.Text = txtfrmhelp
    End Sub

End Class
