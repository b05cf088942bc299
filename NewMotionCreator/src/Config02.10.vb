Imports NewMotionCreator.Circle
Imports NewMotionCreator.Line
Imports Microsoft.VisualBasic.Compatibility
Partial Friend Class Config02
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Builds the help text for one setting chosen on this screen and shows it in
    ''' frmhelpa.TextBox1. The text is a sample of the assignment and the B_8102_ call that setting
    ''' maps to. Nothing in this method assigns the arrays or calls the card: every line here is a
    ''' string literal. Changes to the real setup code elsewhere do not update these strings, so
    ''' both must be edited together.
    ''' </summary>
    Private Sub frmhelp_txt(ByVal sendbox As String)
        ' TextBoxName holds the same string as sendbox, because CType from String to String
        ' converts nothing. The Select Case below therefore compares the caller's text exactly as
        ' given. Under the default Option Compare Binary that comparison is case-sensitive, so
        ' "GRP_alm_logic_0" matches no label. Nothing here trims the argument either, so a name
        ' with a leading or trailing space also falls through every label.
        Dim TextBoxName As String = CType(sendbox, String)
        ' Every branch keys on the exact control-name string passed in, so renaming a control in
        ' the designer needs the matching Case label changed too. A name with no matching Case
        ' runs no branch. A sendbox of Nothing compares equal to "" in a VB string comparison, and
        ' no label is empty, so Nothing also matches nothing.
        Select Case TextBoxName
            ' Option groups follow the pattern "grp_" plus setting name plus "_" plus value, and
            ' the value after the last underscore is the number shown in the assignment. All Case
            ' labels are distinct, so their order does not change the result. Select Case takes
            ' the first matching label, so a duplicate label added lower down would never run.
            Case "grp_alm_logic_0"
                ' Each case first sets the shared text to "" and only then appends. Without this
                ' reset, the appends would pile on top of whatever the previous selection left in
                ' [Global].txtfrmhelp, and the help box would show two samples joined together.
                [Global].txtfrmhelp = ""
                ' Chr(13) & Chr(10) is a CR LF pair, the line break a Windows Forms TextBox shows
                ' as a new line. A bare Chr(10) would not break the line there. The trailing
                ' spaces are part of the string and reach the box unchanged.
                [Global].txtfrmhelp = [Global].txtfrmhelp & "alm_logic(intChoiceAxisNo) = 0                                                         " & Chr(13) & Chr(10)
                ' This all-space line, followed by a line break, gives the blank gap between the
                ' assignment and the card call in the help box. Its width varies between cases and
                ' has no effect beyond the text shown.
                [Global].txtfrmhelp = [Global].txtfrmhelp & "                                                                                       " & Chr(13) & Chr(10)
                ' This call line starts with one space and has no trailing padding, unlike the two
                ' lines before it. Each of the three lines ends in CR LF. Choosing grp_alm_logic_0
                ' therefore fills the box with the assignment, the blank gap and the call,
                ' followed by a final line break.
                [Global].txtfrmhelp = [Global].txtfrmhelp & " B_8102_set_alm(intChoiceAxisNo, alm_logic(intChoiceAxisNo), alm_mode(intChoiceAxisNo))" & Chr(13) & Chr(10)
            ' Each setting has its own set of numbered labels, 0 and 1 for most. Within a set only
            ' the digit in the assignment line differs. The call line passes the array element
            ' rather than the chosen number, so it is the same text in every case of the set.
            ' Editing the call for one value means editing it in the matching cases too.
            Case "grp_alm_logic_1"
                ' The brackets are needed because Global is a Visual Basic keyword. Without them
                ' the qualifier would be read as the root-namespace keyword instead of the member
                ' that holds txtfrmhelp.
                [Global].txtfrmhelp = ""
                ' Chr(13) & Chr(10) equals the vbCrLf constant, so writing vbCrLf or
                ' ControlChars.CrLf here instead leaves the text in the help box unchanged.
                [Global].txtfrmhelp = [Global].txtfrmhelp & "alm_logic(intChoiceAxisNo) = 1                                                         " & Chr(13) & Chr(10)
                [Global].txtfrmhelp = [Global].txtfrmhelp & "                                                                                       " & Chr(13) & Chr(10)
                ' Every line of the help text is a literal that never reads the arrays or the
                ' current selection. The box shows intChoiceAxisNo by name, not the axis number
                ' chosen on the form, and the same text appears whichever axis or card is
                ' selected.
                [Global].txtfrmhelp = [Global].txtfrmhelp & " B_8102_set_alm(intChoiceAxisNo, alm_logic(intChoiceAxisNo), alm_mode(intChoiceAxisNo))" & Chr(13) & Chr(10)
            ' alm_logic and alm_mode are shown going through one B_8102_set_alm call that takes
            ' both. Picking either one resends the stored value of the other for the same axis.
            Case "grp_alm_mode_0"
                [Global].txtfrmhelp = ""
                ' Only the assignment line separates the alm_mode cases from the alm_logic cases.
                ' The call text is the same in all four alm cases, so searching for it finds four
                ' copies to edit together.
                [Global].txtfrmhelp = [Global].txtfrmhelp & "alm_mode(intChoiceAxisNo) = 0                                                          " & Chr(13) & Chr(10)
                [Global].txtfrmhelp = [Global].txtfrmhelp & "                                                                                       " & Chr(13) & Chr(10)
                [Global].txtfrmhelp = [Global].txtfrmhelp & " B_8102_set_alm(intChoiceAxisNo, alm_logic(intChoiceAxisNo), alm_mode(intChoiceAxisNo))" & Chr(13) & Chr(10)
            Case "grp_alm_mode_1"
                [Global].txtfrmhelp = ""
                [Global].txtfrmhelp = [Global].txtfrmhelp & "alm_mode(intChoiceAxisNo) = 1                                                          " & Chr(13) & Chr(10)
                [Global].txtfrmhelp = [Global].txtfrmhelp & "                                                                                       " & Chr(13) & Chr(10)
                [Global].txtfrmhelp = [Global].txtfrmhelp & " B_8102_set_alm(intChoiceAxisNo, alm_logic(intChoiceAxisNo), alm_mode(intChoiceAxisNo))" & Chr(13) & Chr(10)
            ' inp_logic and inp_enable share B_8102_set_inp, with the enable value passed before
            ' the logic value, so either choice resends both.
            Case "grp_inp_logic_0"
                [Global].txtfrmhelp = ""
                [Global].txtfrmhelp = [Global].txtfrmhelp & "inp_logic(intChoiceAxisNo) = 0                                                           " & Chr(13) & Chr(10)
                [Global].txtfrmhelp = [Global].txtfrmhelp & "                                                                                         " & Chr(13) & Chr(10)
                ' The inp_logic call lines end right after the closing parenthesis, while the
                ' inp_enable call lines carry trailing spaces. The two sets therefore do not hold
                ' identical strings, even though they show the same call, and a search that
                ' includes the padding finds only one set.
                [Global].txtfrmhelp = [Global].txtfrmhelp & " B_8102_set_inp(intChoiceAxisNo, inp_enable(intChoiceAxisNo), inp_logic(intChoiceAxisNo))" & Chr(13) & Chr(10)
            Case "grp_inp_logic_1"
                [Global].txtfrmhelp = ""
                [Global].txtfrmhelp = [Global].txtfrmhelp & "inp_logic(intChoiceAxisNo) = 1                                                           " & Chr(13) & Chr(10)
                [Global].txtfrmhelp = [Global].txtfrmhelp & "                                                                                         " & Chr(13) & Chr(10)
                [Global].txtfrmhelp = [Global].txtfrmhelp & " B_8102_set_inp(intChoiceAxisNo, inp_enable(intChoiceAxisNo), inp_logic(intChoiceAxisNo))" & Chr(13) & Chr(10)
            ' The number in a checkbox name is not the bit it controls. Each int_factor case
            ' states its own exponent: box 12 uses 2 ^ 16 (65536), box 11 uses 2 ^ 15 (32768) and
            ' box 10 uses 2 ^ 14 (16384). To change which bit a box shows, edit the "temp = 2 ^ n"
            ' text in that one Case. The name alone does not give the exponent.
            Case "grp_chk_int_factor_12"
                [Global].txtfrmhelp = ""
                ' The shown bit update clears with subtraction instead of And Not. "x And temp" is
                ' either 0 or temp, so subtracting it removes the bit only when it is set. For
                ' example, with int_factor = 65541 and temp = 2 ^ 16 = 65536, the And gives 65536
                ' and the result is 5. With int_factor = 5, the And gives 0 and the value stays 5.
                ' The Or branch sets the bit in the same way: 5 Or 65536 = 65541.
                [Global].txtfrmhelp = [Global].txtfrmhelp & "temp = 2 ^ 16                                                                                             " & Chr(13) & Chr(10)
                ' Two blank lines frame the If block, one after temp and one before the call. Each
                ' int_factor case appends nine lines and fills nine rows in the help box, against
                ' three rows for the option-group cases.
                [Global].txtfrmhelp = [Global].txtfrmhelp & "                                                                                                          " & Chr(13) & Chr(10)
                ' The shown If tests CheckState 0 (Unchecked) and 1 (Checked) only. A box in
                ' CheckState 2 (Indeterminate) matches neither branch, so the sample leaves
                ' int_factor as it was, and the following set_int_factor line resends the
                ' unchanged value.
                [Global].txtfrmhelp = [Global].txtfrmhelp & "If grp_chk_int_factor_12.CheckState = 0 Then                                                              " & Chr(13) & Chr(10)
                ' In the sample, temp is a Double because ^ always yields a Double in Visual
                ' Basic. And on Double operands converts them to Long first, which compiles only
                ' with Option Strict Off. The masked result is either 0 or temp, at most 65536 for
                ' the exponents shown, so the CInt around it never overflows.
                [Global].txtfrmhelp = [Global].txtfrmhelp & "    int_factor(intChoiceAxisNo) = int_factor(intChoiceAxisNo) - cint(int_factor(intChoiceAxisNo) And temp)" & Chr(13) & Chr(10)
                [Global].txtfrmhelp = [Global].txtfrmhelp & "ElseIf grp_chk_int_factor_12.CheckState = 1 Then                                                          " & Chr(13) & Chr(10)
                ' Or leaves the value alone when the bit is already set. For example, 65541 Or
                ' 65536 stays 65541, so running the sample again with the box still checked does
                ' not change int_factor.
                [Global].txtfrmhelp = [Global].txtfrmhelp & "    int_factor(intChoiceAxisNo) = int_factor(intChoiceAxisNo) Or temp                                     " & Chr(13) & Chr(10)
                [Global].txtfrmhelp = [Global].txtfrmhelp & "End If                                                                                                    " & Chr(13) & Chr(10)
                [Global].txtfrmhelp = [Global].txtfrmhelp & "                                                                                                          " & Chr(13) & Chr(10)
                ' The call passes the whole int_factor value, not the single bit. One box's sample
                ' therefore sends every bit at once, including those set by the other twelve
                ' boxes.
                [Global].txtfrmhelp = [Global].txtfrmhelp & " B_8102_set_int_factor(intChoiceAxisNo, int_factor(intChoiceAxisNo))                                      " & Chr(13) & Chr(10)
            ' Box 11 works on 32768. Example: int_factor 98304 has both 65536 and 32768 set.
            ' Unchecking box 11 subtracts 98304 And 32768, which is 32768, and leaves 65536, so
            ' box 12's bit is untouched.
            Case "grp_chk_int_factor_11"
                [Global].txtfrmhelp = ""
                [Global].txtfrmhelp = [Global].txtfrmhelp & "temp = 2 ^ 15                                                                                             " & Chr(13) & Chr(10)
                [Global].txtfrmhelp = [Global].txtfrmhelp & "                                                                                                          " & Chr(13) & Chr(10)
                [Global].txtfrmhelp = [Global].txtfrmhelp & "If grp_chk_int_factor_11.CheckState = 0 Then                                                              " & Chr(13) & Chr(10)
                [Global].txtfrmhelp = [Global].txtfrmhelp & "    int_factor(intChoiceAxisNo) = int_factor(intChoiceAxisNo) - cint(int_factor(intChoiceAxisNo) And temp)" & Chr(13) & Chr(10)
                [Global].txtfrmhelp = [Global].txtfrmhelp & "ElseIf grp_chk_int_factor_11.CheckState = 1 Then                                                          " & Chr(13) & Chr(10)
                [Global].txtfrmhelp = [Global].txtfrmhelp & "    int_factor(intChoiceAxisNo) = int_factor(intChoiceAxisNo) Or temp                                     " & Chr(13) & Chr(10)
                [Global].txtfrmhelp = [Global].txtfrmhelp & "End If                                                                                                    " & Chr(13) & Chr(10)
                [Global].txtfrmhelp = [Global].txtfrmhelp & "                                                                                                          " & Chr(13) & Chr(10)
                [Global].txtfrmhelp = [Global].txtfrmhelp & " B_8102_set_int_factor(intChoiceAxisNo, int_factor(intChoiceAxisNo))                                      " & Chr(13) & Chr(10)
            ' Box 10 works on 16384. Starting from 0, checking box 10 and then box 11 gives 16384
            ' and then 16384 Or 32768 = 49152. Unchecking box 10 afterwards gives 49152 - 16384 =
            ' 32768.
            Case "grp_chk_int_factor_10"
                [Global].txtfrmhelp = ""
                [Global].txtfrmhelp = [Global].txtfrmhelp & "temp = 2 ^ 14                                                                                             " & Chr(13) & Chr(10)
                [Global].txtfrmhelp = [Global].txtfrmhelp & "                                                                                                          " & Chr(13) & Chr(10)
                [Global].txtfrmhelp = [Global].txtfrmhelp & "If grp_chk_int_factor_10.CheckState = 0 Then                                                              " & Chr(13) & Chr(10)
                [Global].txtfrmhelp = [Global].txtfrmhelp & "    int_factor(intChoiceAxisNo) = int_factor(intChoiceAxisNo) - cint(int_factor(intChoiceAxisNo) And temp)" & Chr(13) & Chr(10)
                [Global].txtfrmhelp = [Global].txtfrmhelp & "ElseIf grp_chk_int_factor_10.CheckState = 1 Then                                                          " & Chr(13) & Chr(10)
                [Global].txtfrmhelp = [Global].txtfrmhelp & "    int_factor(intChoiceAxisNo) = int_factor(intChoiceAxisNo) Or temp                                     " & Chr(13) & Chr(10)
                [Global].txtfrmhelp = [Global].txtfrmhelp & "End If                                                                                                    " & Chr(13) & Chr(10)
                [Global].txtfrmhelp = [Global].txtfrmhelp & "                                                                                                          " & Chr(13) & Chr(10)
                [Global].txtfrmhelp = [Global].txtfrmhelp & " B_8102_set_int_factor(intChoiceAxisNo, int_factor(intChoiceAxisNo))                                      " & Chr(13) & Chr(10)
            ' Example for box 9: with int_factor 4100 (4096 + 4), the box 9 sample clears to 4
            ' when unchecked. The box 2 sample, whose temp is 4, would instead leave 4096.
            Case "grp_chk_int_factor_9"
                [Global].txtfrmhelp = ""
                ' Box 9 shows temp = 2 ^ 12, which is 4096. Box 8 shows 2 ^ 11 (2048) and box 7
                ' shows 2 ^ 10 (1024). The exponent drops by 2 here, while it dropped by 1 between
                ' boxes 12, 11 and 10.
                [Global].txtfrmhelp = [Global].txtfrmhelp & "temp = 2 ^ 12                                                                                             " & Chr(13) & Chr(10)
                [Global].txtfrmhelp = [Global].txtfrmhelp & "                                                                                                          " & Chr(13) & Chr(10)
                [Global].txtfrmhelp = [Global].txtfrmhelp & "If grp_chk_int_factor_9.CheckState = 0 Then                                                               " & Chr(13) & Chr(10)
                [Global].txtfrmhelp = [Global].txtfrmhelp & "    int_factor(intChoiceAxisNo) = int_factor(intChoiceAxisNo) - cint(int_factor(intChoiceAxisNo) And temp)" & Chr(13) & Chr(10)
                [Global].txtfrmhelp = [Global].txtfrmhelp & "ElseIf grp_chk_int_factor_9.CheckState = 1 Then                                                           " & Chr(13) & Chr(10)
                [Global].txtfrmhelp = [Global].txtfrmhelp & "    int_factor(intChoiceAxisNo) = int_factor(intChoiceAxisNo) Or temp                                     " & Chr(13) & Chr(10)
                [Global].txtfrmhelp = [Global].txtfrmhelp & "End If                                                                                                    " & Chr(13) & Chr(10)
                [Global].txtfrmhelp = [Global].txtfrmhelp & "                                                                                                          " & Chr(13) & Chr(10)
                [Global].txtfrmhelp = [Global].txtfrmhelp & " B_8102_set_int_factor(intChoiceAxisNo, int_factor(intChoiceAxisNo))                                      " & Chr(13) & Chr(10)
            ' Box 8 uses 2048. A value of 6144 (4096 + 2048) becomes 4096 when box 8 is unchecked.
            ' It stays 6144 when the box is checked, because 6144 Or 2048 = 6144.
            Case "grp_chk_int_factor_8"
                [Global].txtfrmhelp = ""
                [Global].txtfrmhelp = [Global].txtfrmhelp & "temp = 2 ^ 11                                                                                             " & Chr(13) & Chr(10)
                [Global].txtfrmhelp = [Global].txtfrmhelp & "                                                                                                          " & Chr(13) & Chr(10)
                [Global].txtfrmhelp = [Global].txtfrmhelp & "If grp_chk_int_factor_8.CheckState = 0 Then                                                               " & Chr(13) & Chr(10)
                [Global].txtfrmhelp = [Global].txtfrmhelp & "    int_factor(intChoiceAxisNo) = int_factor(intChoiceAxisNo) - cint(int_factor(intChoiceAxisNo) And temp)" & Chr(13) & Chr(10)
                [Global].txtfrmhelp = [Global].txtfrmhelp & "ElseIf grp_chk_int_factor_8.CheckState = 1 Then                                                           " & Chr(13) & Chr(10)
                [Global].txtfrmhelp = [Global].txtfrmhelp & "    int_factor(intChoiceAxisNo) = int_factor(intChoiceAxisNo) Or temp                                     " & Chr(13) & Chr(10)
                [Global].txtfrmhelp = [Global].txtfrmhelp & "End If                                                                                                    " & Chr(13) & Chr(10)
                [Global].txtfrmhelp = [Global].txtfrmhelp & "                                                                                                          " & Chr(13) & Chr(10)
                [Global].txtfrmhelp = [Global].txtfrmhelp & " B_8102_set_int_factor(intChoiceAxisNo, int_factor(intChoiceAxisNo))                                      " & Chr(13) & Chr(10)
            ' Example for box 7: 3072 (2048 + 1024) becomes 2048 when box 7 is unchecked and 2048
            ' Or 1024 = 3072 again when it is rechecked. Box 8's 2048 is unaffected either way.
            Case "grp_chk_int_factor_7"
                [Global].txtfrmhelp = ""
                [Global].txtfrmhelp = [Global].txtfrmhelp & "temp = 2 ^ 10                                                                                             " & Chr(13) & Chr(10)
                [Global].txtfrmhelp = [Global].txtfrmhelp & "                                                                                                          " & Chr(13) & Chr(10)
                [Global].txtfrmhelp = [Global].txtfrmhelp & "If grp_chk_int_factor_7.CheckState = 0 Then                                                               " & Chr(13) & Chr(10)
                [Global].txtfrmhelp = [Global].txtfrmhelp & "    int_factor(intChoiceAxisNo) = int_factor(intChoiceAxisNo) - cint(int_factor(intChoiceAxisNo) And temp)" & Chr(13) & Chr(10)
                [Global].txtfrmhelp = [Global].txtfrmhelp & "ElseIf grp_chk_int_factor_7.CheckState = 1 Then                                                           " & Chr(13) & Chr(10)
                [Global].txtfrmhelp = [Global].txtfrmhelp & "    int_factor(intChoiceAxisNo) = int_factor(intChoiceAxisNo) Or temp                                     " & Chr(13) & Chr(10)
                [Global].txtfrmhelp = [Global].txtfrmhelp & "End If                                                                                                    " & Chr(13) & Chr(10)
                [Global].txtfrmhelp = [Global].txtfrmhelp & "                                                                                                          " & Chr(13) & Chr(10)
                [Global].txtfrmhelp = [Global].txtfrmhelp & " B_8102_set_int_factor(intChoiceAxisNo, int_factor(intChoiceAxisNo))                                      " & Chr(13) & Chr(10)
            ' Example for box 6: int_factor 130 (128 + 2) becomes 2 when box 6 is unchecked, and
            ' checking it again gives 2 Or 128 = 130.
            Case "grp_chk_int_factor_6"
                [Global].txtfrmhelp = ""
                ' Box 6 shows temp = 2 ^ 7 (128). The sequence then continues down by one: box 5
                ' is 2 ^ 6 (64), box 4 is 2 ^ 5 (32) and box 3 is 2 ^ 4 (16).
                [Global].txtfrmhelp = [Global].txtfrmhelp & "temp = 2 ^ 7                                                                                              " & Chr(13) & Chr(10)
                [Global].txtfrmhelp = [Global].txtfrmhelp & "                                                                                                          " & Chr(13) & Chr(10)
                [Global].txtfrmhelp = [Global].txtfrmhelp & "If grp_chk_int_factor_6.CheckState = 0 Then                                                               " & Chr(13) & Chr(10)
                [Global].txtfrmhelp = [Global].txtfrmhelp & "    int_factor(intChoiceAxisNo) = int_factor(intChoiceAxisNo) - cint(int_factor(intChoiceAxisNo) And temp)" & Chr(13) & Chr(10)
                [Global].txtfrmhelp = [Global].txtfrmhelp & "ElseIf grp_chk_int_factor_6.CheckState = 1 Then                                                           " & Chr(13) & Chr(10)
                [Global].txtfrmhelp = [Global].txtfrmhelp & "    int_factor(intChoiceAxisNo) = int_factor(intChoiceAxisNo) Or temp                                     " & Chr(13) & Chr(10)
                [Global].txtfrmhelp = [Global].txtfrmhelp & "End If                                                                                                    " & Chr(13) & Chr(10)
                [Global].txtfrmhelp = [Global].txtfrmhelp & "                                                                                                          " & Chr(13) & Chr(10)
                [Global].txtfrmhelp = [Global].txtfrmhelp & " B_8102_set_int_factor(intChoiceAxisNo, int_factor(intChoiceAxisNo))                                      " & Chr(13) & Chr(10)
            ' Box 5 uses 64. From 0, checking boxes 5, 4 and 3 in any order gives 64 Or 32 Or 16 =
            ' 112, because Or on distinct powers of two equals their sum.
            Case "grp_chk_int_factor_5"
                [Global].txtfrmhelp = ""
                [Global].txtfrmhelp = [Global].txtfrmhelp & "temp = 2 ^ 6                                                                                              " & Chr(13) & Chr(10)
                [Global].txtfrmhelp = [Global].txtfrmhelp & "                                                                                                          " & Chr(13) & Chr(10)
                [Global].txtfrmhelp = [Global].txtfrmhelp & "If grp_chk_int_factor_5.CheckState = 0 Then                                                               " & Chr(13) & Chr(10)
                [Global].txtfrmhelp = [Global].txtfrmhelp & "    int_factor(intChoiceAxisNo) = int_factor(intChoiceAxisNo) - cint(int_factor(intChoiceAxisNo) And temp)" & Chr(13) & Chr(10)
                [Global].txtfrmhelp = [Global].txtfrmhelp & "ElseIf grp_chk_int_factor_5.CheckState = 1 Then                                                           " & Chr(13) & Chr(10)
                [Global].txtfrmhelp = [Global].txtfrmhelp & "    int_factor(intChoiceAxisNo) = int_factor(intChoiceAxisNo) Or temp                                     " & Chr(13) & Chr(10)
                [Global].txtfrmhelp = [Global].txtfrmhelp & "End If                                                                                                    " & Chr(13) & Chr(10)
                [Global].txtfrmhelp = [Global].txtfrmhelp & "                                                                                                          " & Chr(13) & Chr(10)
                [Global].txtfrmhelp = [Global].txtfrmhelp & " B_8102_set_int_factor(intChoiceAxisNo, int_factor(intChoiceAxisNo))                                      " & Chr(13) & Chr(10)
            ' Box 4 uses 32. With 112, unchecking box 4 gives 112 - (112 And 32) = 80. Unchecking
            ' it a second time gives 80 - (80 And 32) = 80, because the And is then 0.
            Case "grp_chk_int_factor_4"
                [Global].txtfrmhelp = ""
                [Global].txtfrmhelp = [Global].txtfrmhelp & "temp = 2 ^ 5                                                                                              " & Chr(13) & Chr(10)
                [Global].txtfrmhelp = [Global].txtfrmhelp & "                                                                                                          " & Chr(13) & Chr(10)
                [Global].txtfrmhelp = [Global].txtfrmhelp & "If grp_chk_int_factor_4.CheckState = 0 Then                                                               " & Chr(13) & Chr(10)
                [Global].txtfrmhelp = [Global].txtfrmhelp & "    int_factor(intChoiceAxisNo) = int_factor(intChoiceAxisNo) - cint(int_factor(intChoiceAxisNo) And temp)" & Chr(13) & Chr(10)
                [Global].txtfrmhelp = [Global].txtfrmhelp & "ElseIf grp_chk_int_factor_4.CheckState = 1 Then                                                           " & Chr(13) & Chr(10)
                [Global].txtfrmhelp = [Global].txtfrmhelp & "    int_factor(intChoiceAxisNo) = int_factor(intChoiceAxisNo) Or temp                                     " & Chr(13) & Chr(10)
                [Global].txtfrmhelp = [Global].txtfrmhelp & "End If                                                                                                    " & Chr(13) & Chr(10)
                [Global].txtfrmhelp = [Global].txtfrmhelp & "                                                                                                          " & Chr(13) & Chr(10)
                [Global].txtfrmhelp = [Global].txtfrmhelp & " B_8102_set_int_factor(intChoiceAxisNo, int_factor(intChoiceAxisNo))                                      " & Chr(13) & Chr(10)
            ' Box 3 uses 16, and 2 ^ 4 evaluates to the Double 16, which the And turns into the
            ' Long 16 before masking. For example, 17 And 16 = 16, so unchecking box 3 leaves 1.
            Case "grp_chk_int_factor_3"
                [Global].txtfrmhelp = ""
                [Global].txtfrmhelp = [Global].txtfrmhelp & "temp = 2 ^ 4                                                                                              " & Chr(13) & Chr(10)
                [Global].txtfrmhelp = [Global].txtfrmhelp & "                                                                                                          " & Chr(13) & Chr(10)
                [Global].txtfrmhelp = [Global].txtfrmhelp & "If grp_chk_int_factor_3.CheckState = 0 Then                                                               " & Chr(13) & Chr(10)
                [Global].txtfrmhelp = [Global].txtfrmhelp & "    int_factor(intChoiceAxisNo) = int_factor(intChoiceAxisNo) - cint(int_factor(intChoiceAxisNo) And temp)" & Chr(13) & Chr(10)
                [Global].txtfrmhelp = [Global].txtfrmhelp & "ElseIf grp_chk_int_factor_3.CheckState = 1 Then                                                           " & Chr(13) & Chr(10)
                [Global].txtfrmhelp = [Global].txtfrmhelp & "    int_factor(intChoiceAxisNo) = int_factor(intChoiceAxisNo) Or temp                                     " & Chr(13) & Chr(10)
                [Global].txtfrmhelp = [Global].txtfrmhelp & "End If                                                                                                    " & Chr(13) & Chr(10)
                [Global].txtfrmhelp = [Global].txtfrmhelp & "                                                                                                          " & Chr(13) & Chr(10)
                [Global].txtfrmhelp = [Global].txtfrmhelp & " B_8102_set_int_factor(intChoiceAxisNo, int_factor(intChoiceAxisNo))                                      " & Chr(13) & Chr(10)
            ' Example for the low boxes: 7 holds 4, 2 and 1. Unchecking box 2 gives 3, unchecking
            ' box 1 gives 5, and unchecking box 0 gives 6.
            Case "grp_chk_int_factor_2"
                [Global].txtfrmhelp = ""
                ' Box 2 shows temp = 2 ^ 2 (4) and box 1 shows 2 ^ 1 (2). Box 0, handled in its
                ' own Case further down, shows 2 ^ 0 (1).
                [Global].txtfrmhelp = [Global].txtfrmhelp & "temp = 2 ^ 2                                                                                              " & Chr(13) & Chr(10)
                [Global].txtfrmhelp = [Global].txtfrmhelp & "                                                                                                          " & Chr(13) & Chr(10)
                [Global].txtfrmhelp = [Global].txtfrmhelp & "If grp_chk_int_factor_2.CheckState = 0 Then                                                               " & Chr(13) & Chr(10)
                [Global].txtfrmhelp = [Global].txtfrmhelp & "    int_factor(intChoiceAxisNo) = int_factor(intChoiceAxisNo) - cint(int_factor(intChoiceAxisNo) And temp)" & Chr(13) & Chr(10)
                [Global].txtfrmhelp = [Global].txtfrmhelp & "ElseIf grp_chk_int_factor_2.CheckState = 1 Then                                                           " & Chr(13) & Chr(10)
                [Global].txtfrmhelp = [Global].txtfrmhelp & "    int_factor(intChoiceAxisNo) = int_factor(intChoiceAxisNo) Or temp                                     " & Chr(13) & Chr(10)
                [Global].txtfrmhelp = [Global].txtfrmhelp & "End If                                                                                                    " & Chr(13) & Chr(10)
                [Global].txtfrmhelp = [Global].txtfrmhelp & "                                                                                                          " & Chr(13) & Chr(10)
                [Global].txtfrmhelp = [Global].txtfrmhelp & " B_8102_set_int_factor(intChoiceAxisNo, int_factor(intChoiceAxisNo))                                      " & Chr(13) & Chr(10)
            ' Box 1 uses 2. The label for box 0 does not follow here; it is placed after the
            ' PLS_logic cases near the end, so search for it by name.
            Case "grp_chk_int_factor_1"
                [Global].txtfrmhelp = ""
                [Global].txtfrmhelp = [Global].txtfrmhelp & "temp = 2 ^ 1                                                                                              " & Chr(13) & Chr(10)
                [Global].txtfrmhelp = [Global].txtfrmhelp & "                                                                                                          " & Chr(13) & Chr(10)
                [Global].txtfrmhelp = [Global].txtfrmhelp & "If grp_chk_int_factor_1.CheckState = 0 Then                                                               " & Chr(13) & Chr(10)
                [Global].txtfrmhelp = [Global].txtfrmhelp & "    int_factor(intChoiceAxisNo) = int_factor(intChoiceAxisNo) - cint(int_factor(intChoiceAxisNo) And temp)" & Chr(13) & Chr(10)
                [Global].txtfrmhelp = [Global].txtfrmhelp & "ElseIf grp_chk_int_factor_1.CheckState = 1 Then                                                           " & Chr(13) & Chr(10)
                [Global].txtfrmhelp = [Global].txtfrmhelp & "    int_factor(intChoiceAxisNo) = int_factor(intChoiceAxisNo) Or temp                                     " & Chr(13) & Chr(10)
                [Global].txtfrmhelp = [Global].txtfrmhelp & "End If                                                                                                    " & Chr(13) & Chr(10)
                [Global].txtfrmhelp = [Global].txtfrmhelp & "                                                                                                          " & Chr(13) & Chr(10)
                [Global].txtfrmhelp = [Global].txtfrmhelp & " B_8102_set_int_factor(intChoiceAxisNo, int_factor(intChoiceAxisNo))                                      " & Chr(13) & Chr(10)
            ' The inp_enable cases show the same call as the inp_logic cases. Only the assignment
            ' line differs.
            Case "grp_inp_enable_0"
                [Global].txtfrmhelp = ""
                [Global].txtfrmhelp = [Global].txtfrmhelp & "inp_enable(intChoiceAxisNo) = 0                                                                           " & Chr(13) & Chr(10)
                [Global].txtfrmhelp = [Global].txtfrmhelp & "                                                                                                          " & Chr(13) & Chr(10)
                [Global].txtfrmhelp = [Global].txtfrmhelp & " B_8102_set_inp(intChoiceAxisNo, inp_enable(intChoiceAxisNo), inp_logic(intChoiceAxisNo))                 " & Chr(13) & Chr(10)
            Case "grp_inp_enable_1"
                [Global].txtfrmhelp = ""
                [Global].txtfrmhelp = [Global].txtfrmhelp & "inp_enable(intChoiceAxisNo) = 1                                                                           " & Chr(13) & Chr(10)
                [Global].txtfrmhelp = [Global].txtfrmhelp & "                                                                                                          " & Chr(13) & Chr(10)
                [Global].txtfrmhelp = [Global].txtfrmhelp & " B_8102_set_inp(intChoiceAxisNo, inp_enable(intChoiceAxisNo), inp_logic(intChoiceAxisNo))                 " & Chr(13) & Chr(10)
            ' erc_logic and ERC_Pulse_Width are shown going through the same B_8102_set_erc call.
            ' The sample therefore sends the stored value of the other parameter along with the
            ' one just picked.
            Case "grp_erc_logic_0"
                [Global].txtfrmhelp = ""
                [Global].txtfrmhelp = [Global].txtfrmhelp & "erc_logic(intChoiceAxisNo) = 0                                                                            " & Chr(13) & Chr(10)
                [Global].txtfrmhelp = [Global].txtfrmhelp & "                                                                                                          " & Chr(13) & Chr(10)
                [Global].txtfrmhelp = [Global].txtfrmhelp & " B_8102_set_erc(intChoiceAxisNo, erc_logic(intChoiceAxisNo), ERC_Pulse_Width(intChoiceAxisNo))                   " & Chr(13) & Chr(10)
            Case "grp_erc_logic_1"
                [Global].txtfrmhelp = ""
                [Global].txtfrmhelp = [Global].txtfrmhelp & "erc_logic(intChoiceAxisNo) = 1                                                                            " & Chr(13) & Chr(10)
                [Global].txtfrmhelp = [Global].txtfrmhelp & "                                                                                                          " & Chr(13) & Chr(10)
                [Global].txtfrmhelp = [Global].txtfrmhelp & " B_8102_set_erc(intChoiceAxisNo, erc_logic(intChoiceAxisNo), ERC_Pulse_Width(intChoiceAxisNo))                   " & Chr(13) & Chr(10)
            ' The pulse-width cases put the width into the call as a literal, 0 through 6,
            ' matching the case. The logic cases above pass ERC_Pulse_Width(intChoiceAxisNo)
            ' instead. Keep both forms in step if the call text is changed.
            Case "grp_ERC_Pulse_Width_0"
                [Global].txtfrmhelp = ""
                [Global].txtfrmhelp = [Global].txtfrmhelp & "ERC_Pulse_Width(intChoiceAxisNo) = 0                                                                             " & Chr(13) & Chr(10)
                [Global].txtfrmhelp = [Global].txtfrmhelp & "                                                                                                          " & Chr(13) & Chr(10)
                ' Choosing grp_ERC_Pulse_Width_0 shows "ERC_Pulse_Width(intChoiceAxisNo) = 0", a
                ' blank line, and the call ending in ", 0)". Value 0's lines are padded to the
                ' width of the erc_logic lines, while values 1 to 6 use shorter padding and end
                ' right after the closing parenthesis.
                [Global].txtfrmhelp = [Global].txtfrmhelp & " B_8102_set_erc(intChoiceAxisNo, erc_logic(intChoiceAxisNo), 0)                                           " & Chr(13) & Chr(10)
            Case "grp_ERC_Pulse_Width_1"
                [Global].txtfrmhelp = ""
                [Global].txtfrmhelp = [Global].txtfrmhelp & "ERC_Pulse_Width(intChoiceAxisNo) = 1                                  " & Chr(13) & Chr(10)
                [Global].txtfrmhelp = [Global].txtfrmhelp & "                                                               " & Chr(13) & Chr(10)
                [Global].txtfrmhelp = [Global].txtfrmhelp & " B_8102_set_erc(intChoiceAxisNo, erc_logic(intChoiceAxisNo), 1)" & Chr(13) & Chr(10)
            Case "grp_ERC_Pulse_Width_2"
                [Global].txtfrmhelp = ""
                [Global].txtfrmhelp = [Global].txtfrmhelp & "ERC_Pulse_Width(intChoiceAxisNo) = 2                                  " & Chr(13) & Chr(10)
                [Global].txtfrmhelp = [Global].txtfrmhelp & "                                                               " & Chr(13) & Chr(10)
                [Global].txtfrmhelp = [Global].txtfrmhelp & " B_8102_set_erc(intChoiceAxisNo, erc_logic(intChoiceAxisNo), 2)" & Chr(13) & Chr(10)
            Case "grp_ERC_Pulse_Width_3"
                [Global].txtfrmhelp = ""
                [Global].txtfrmhelp = [Global].txtfrmhelp & "ERC_Pulse_Width(intChoiceAxisNo) = 3                                  " & Chr(13) & Chr(10)
                [Global].txtfrmhelp = [Global].txtfrmhelp & "                                                               " & Chr(13) & Chr(10)
                [Global].txtfrmhelp = [Global].txtfrmhelp & " B_8102_set_erc(intChoiceAxisNo, erc_logic(intChoiceAxisNo), 3)" & Chr(13) & Chr(10)
            Case "grp_ERC_Pulse_Width_4"
                [Global].txtfrmhelp = ""
                [Global].txtfrmhelp = [Global].txtfrmhelp & "ERC_Pulse_Width(intChoiceAxisNo) = 4                                  " & Chr(13) & Chr(10)
                [Global].txtfrmhelp = [Global].txtfrmhelp & "                                                               " & Chr(13) & Chr(10)
                [Global].txtfrmhelp = [Global].txtfrmhelp & " B_8102_set_erc(intChoiceAxisNo, erc_logic(intChoiceAxisNo), 4)" & Chr(13) & Chr(10)
            Case "grp_ERC_Pulse_Width_5"
                [Global].txtfrmhelp = ""
                [Global].txtfrmhelp = [Global].txtfrmhelp & "ERC_Pulse_Width(intChoiceAxisNo) = 5                                  " & Chr(13) & Chr(10)
                [Global].txtfrmhelp = [Global].txtfrmhelp & "                                                               " & Chr(13) & Chr(10)
                [Global].txtfrmhelp = [Global].txtfrmhelp & " B_8102_set_erc(intChoiceAxisNo, erc_logic(intChoiceAxisNo), 5)" & Chr(13) & Chr(10)
            ' Value 6 is the highest of the seven pulse-width labels. A control named
            ' grp_ERC_Pulse_Width_7 would match nothing, and the box would keep the text of the
            ' last name that did match.
            Case "grp_ERC_Pulse_Width_6"
                [Global].txtfrmhelp = ""
                [Global].txtfrmhelp = [Global].txtfrmhelp & "ERC_Pulse_Width(intChoiceAxisNo) = 6                                  " & Chr(13) & Chr(10)
                [Global].txtfrmhelp = [Global].txtfrmhelp & "                                                               " & Chr(13) & Chr(10)
                [Global].txtfrmhelp = [Global].txtfrmhelp & " B_8102_set_erc(intChoiceAxisNo, erc_logic(intChoiceAxisNo), 6)" & Chr(13) & Chr(10)
            ' LIMIT_Logic is a two-value choice with a single-argument call, and no other setting
            ' is sent with it.
            Case "grp_LIMIT_Logic_0"
                [Global].txtfrmhelp = ""
                [Global].txtfrmhelp = [Global].txtfrmhelp & "LIMIT_Logic(intChoiceAxisNo) = 0                             " & Chr(13) & Chr(10)
                [Global].txtfrmhelp = [Global].txtfrmhelp & "                                                         " & Chr(13) & Chr(10)
                [Global].txtfrmhelp = [Global].txtfrmhelp & " B_8102_set_limit_logic(intChoiceAxisNo, LIMIT_Logic(intChoiceAxisNo))" & Chr(13) & Chr(10)
            Case "grp_LIMIT_Logic_1"
                [Global].txtfrmhelp = ""
                [Global].txtfrmhelp = [Global].txtfrmhelp & "LIMIT_Logic(intChoiceAxisNo) = 1                             " & Chr(13) & Chr(10)
                [Global].txtfrmhelp = [Global].txtfrmhelp & "                                                         " & Chr(13) & Chr(10)
                [Global].txtfrmhelp = [Global].txtfrmhelp & " B_8102_set_limit_logic(intChoiceAxisNo, LIMIT_Logic(intChoiceAxisNo))" & Chr(13) & Chr(10)
            ' org_logic and ez_logic both show the full B_8102_set_home_config call, which carries
            ' Home_mode, both logic values, ez_count and ERC_Out. A homing change in the sample
            ' always resends all five stored settings.
            Case "grp_org_logic_0"
                [Global].txtfrmhelp = ""
                [Global].txtfrmhelp = [Global].txtfrmhelp & "org_logic(intChoiceAxisNo) = 0                           " & Chr(13) & Chr(10)
                [Global].txtfrmhelp = [Global].txtfrmhelp & "                                                         " & Chr(13) & Chr(10)
                ' No case in this method assigns Home_mode, ez_count or ERC_Out. In every homing
                ' sample those three are passed with whatever values they already hold, and only
                ' the org_logic or ez_logic line above changes.
                [Global].txtfrmhelp = [Global].txtfrmhelp & " B_8102_set_home_config(intChoiceAxisNo, Home_mode(intChoiceAxisNo), org_logic(intChoiceAxisNo), ez_logic(intChoiceAxisNo), ez_count(intChoiceAxisNo), ERC_Out(intChoiceAxisNo))" & Chr(13) & Chr(10)
            Case "grp_org_logic_1"
                [Global].txtfrmhelp = ""
                [Global].txtfrmhelp = [Global].txtfrmhelp & "org_logic(intChoiceAxisNo) = 1                           " & Chr(13) & Chr(10)
                [Global].txtfrmhelp = [Global].txtfrmhelp & "                                                         " & Chr(13) & Chr(10)
                [Global].txtfrmhelp = [Global].txtfrmhelp & " B_8102_set_home_config(intChoiceAxisNo, Home_mode(intChoiceAxisNo), org_logic(intChoiceAxisNo), ez_logic(intChoiceAxisNo), ez_count(intChoiceAxisNo), ERC_Out(intChoiceAxisNo))" & Chr(13) & Chr(10)
            ' The label spells EZ in upper case while the text uses ez_logic. Only the label has
            ' to match the control name exactly; the text in the strings can be spelled freely.
            Case "grp_EZ_logic_0"
                [Global].txtfrmhelp = ""
                [Global].txtfrmhelp = [Global].txtfrmhelp & "ez_logic(intChoiceAxisNo) = 0                            " & Chr(13) & Chr(10)
                [Global].txtfrmhelp = [Global].txtfrmhelp & "                                                         " & Chr(13) & Chr(10)
                [Global].txtfrmhelp = [Global].txtfrmhelp & " B_8102_set_home_config(intChoiceAxisNo, Home_mode(intChoiceAxisNo), org_logic(intChoiceAxisNo), ez_logic(intChoiceAxisNo), ez_count(intChoiceAxisNo), ERC_Out(intChoiceAxisNo))" & Chr(13) & Chr(10)
            Case "grp_EZ_logic_1"
                [Global].txtfrmhelp = ""
                [Global].txtfrmhelp = [Global].txtfrmhelp & "ez_logic(intChoiceAxisNo) = 1                            " & Chr(13) & Chr(10)
                [Global].txtfrmhelp = [Global].txtfrmhelp & "                                                         " & Chr(13) & Chr(10)
                [Global].txtfrmhelp = [Global].txtfrmhelp & " B_8102_set_home_config(intChoiceAxisNo, Home_mode(intChoiceAxisNo), org_logic(intChoiceAxisNo), ez_logic(intChoiceAxisNo), ez_count(intChoiceAxisNo), ERC_Out(intChoiceAxisNo))" & Chr(13) & Chr(10)
            Case "grp_sd_enable_0"
                [Global].txtfrmhelp = ""
                [Global].txtfrmhelp = [Global].txtfrmhelp & "sd_enable(intChoiceAxisNo) = 0                           " & Chr(13) & Chr(10)
                [Global].txtfrmhelp = [Global].txtfrmhelp & "                                                         " & Chr(13) & Chr(10)
                [Global].txtfrmhelp = [Global].txtfrmhelp & " B_8102_set_sd(intChoiceAxisNo, sd_logic(intChoiceAxisNo), sd_latch(intChoiceAxisNo), sd_mode(intChoiceAxisNo))" & Chr(13) & Chr(10)
            Case "grp_sd_enable_1"
                [Global].txtfrmhelp = ""
                [Global].txtfrmhelp = [Global].txtfrmhelp & "sd_enable(intChoiceAxisNo) = 1                           " & Chr(13) & Chr(10)
                [Global].txtfrmhelp = [Global].txtfrmhelp & "                                                         " & Chr(13) & Chr(10)
                [Global].txtfrmhelp = [Global].txtfrmhelp & " B_8102_set_sd(intChoiceAxisNo, sd_logic(intChoiceAxisNo), sd_latch(intChoiceAxisNo), sd_mode(intChoiceAxisNo))" & Chr(13) & Chr(10)
            ' sd_logic, sd_mode and sd_latch all show the same B_8102_set_sd call with those three
            ' arrays, so picking any one of them resends the other two.
            Case "grp_sd_logic_0"
                [Global].txtfrmhelp = ""
                [Global].txtfrmhelp = [Global].txtfrmhelp & "sd_logic(intChoiceAxisNo) = 0                            " & Chr(13) & Chr(10)
                [Global].txtfrmhelp = [Global].txtfrmhelp & "                                                         " & Chr(13) & Chr(10)
                ' The call text lists logic, latch, mode in that order, while the cases appear in
                ' the order logic, mode, latch. Use the call text, not the order of the cases, to
                ' see which argument position a value fills.
                [Global].txtfrmhelp = [Global].txtfrmhelp & " B_8102_set_sd(intChoiceAxisNo, sd_logic(intChoiceAxisNo), sd_latch(intChoiceAxisNo), sd_mode(intChoiceAxisNo))" & Chr(13) & Chr(10)
            Case "grp_sd_logic_1"
                [Global].txtfrmhelp = ""
                [Global].txtfrmhelp = [Global].txtfrmhelp & "sd_logic(intChoiceAxisNo) = 1                            " & Chr(13) & Chr(10)
                [Global].txtfrmhelp = [Global].txtfrmhelp & "                                                         " & Chr(13) & Chr(10)
                [Global].txtfrmhelp = [Global].txtfrmhelp & " B_8102_set_sd(intChoiceAxisNo, sd_logic(intChoiceAxisNo), sd_latch(intChoiceAxisNo), sd_mode(intChoiceAxisNo))" & Chr(13) & Chr(10)
            Case "grp_sd_mode_0"
                [Global].txtfrmhelp = ""
                [Global].txtfrmhelp = [Global].txtfrmhelp & "sd_mode(intChoiceAxisNo) = 0                             " & Chr(13) & Chr(10)
                [Global].txtfrmhelp = [Global].txtfrmhelp & "                                                         " & Chr(13) & Chr(10)
                [Global].txtfrmhelp = [Global].txtfrmhelp & " B_8102_set_sd(intChoiceAxisNo, sd_logic(intChoiceAxisNo), sd_latch(intChoiceAxisNo), sd_mode(intChoiceAxisNo))" & Chr(13) & Chr(10)
            Case "grp_sd_mode_1"
                [Global].txtfrmhelp = ""
                [Global].txtfrmhelp = [Global].txtfrmhelp & "sd_mode(intChoiceAxisNo) = 1                             " & Chr(13) & Chr(10)
                [Global].txtfrmhelp = [Global].txtfrmhelp & "                                                         " & Chr(13) & Chr(10)
                [Global].txtfrmhelp = [Global].txtfrmhelp & " B_8102_set_sd(intChoiceAxisNo, sd_logic(intChoiceAxisNo), sd_latch(intChoiceAxisNo), sd_mode(intChoiceAxisNo))" & Chr(13) & Chr(10)
            Case "grp_sd_latch_0"
                [Global].txtfrmhelp = ""
                [Global].txtfrmhelp = [Global].txtfrmhelp & "sd_latch(intChoiceAxisNo) = 0                            " & Chr(13) & Chr(10)
                [Global].txtfrmhelp = [Global].txtfrmhelp & "                                                         " & Chr(13) & Chr(10)
                [Global].txtfrmhelp = [Global].txtfrmhelp & " B_8102_set_sd(intChoiceAxisNo, sd_logic(intChoiceAxisNo), sd_latch(intChoiceAxisNo), sd_mode(intChoiceAxisNo))" & Chr(13) & Chr(10)
            Case "grp_sd_latch_1"
                [Global].txtfrmhelp = ""
                [Global].txtfrmhelp = [Global].txtfrmhelp & "sd_latch(intChoiceAxisNo) = 1                            " & Chr(13) & Chr(10)
                [Global].txtfrmhelp = [Global].txtfrmhelp & "                                                         " & Chr(13) & Chr(10)
                [Global].txtfrmhelp = [Global].txtfrmhelp & " B_8102_set_sd(intChoiceAxisNo, sd_logic(intChoiceAxisNo), sd_latch(intChoiceAxisNo), sd_mode(intChoiceAxisNo))" & Chr(13) & Chr(10)
            ' ltc_logic and ltc_src use separate calls, B_8102_set_ltc_logic and
            ' B_8102_set_latch_source. Changing one in the sample does not resend the other.
            Case "grp_ltc_logic_0"
                [Global].txtfrmhelp = ""
                [Global].txtfrmhelp = [Global].txtfrmhelp & "ltc_logic(intChoiceAxisNo) = 0                                    " & Chr(13) & Chr(10)
                [Global].txtfrmhelp = [Global].txtfrmhelp & "                                                                  " & Chr(13) & Chr(10)
                [Global].txtfrmhelp = [Global].txtfrmhelp & " B_8102_set_ltc_logic(intChoiceAxisNo, ltc_logic(intChoiceAxisNo))" & Chr(13) & Chr(10)
            Case "grp_ltc_logic_1"
                [Global].txtfrmhelp = ""
                [Global].txtfrmhelp = [Global].txtfrmhelp & "ltc_logic(intChoiceAxisNo) = 1                                    " & Chr(13) & Chr(10)
                [Global].txtfrmhelp = [Global].txtfrmhelp & "                                                                  " & Chr(13) & Chr(10)
                [Global].txtfrmhelp = [Global].txtfrmhelp & " B_8102_set_ltc_logic(intChoiceAxisNo, ltc_logic(intChoiceAxisNo))" & Chr(13) & Chr(10)
            ' The array is named ltc_src but the call is B_8102_set_latch_source. A search for one
            ' name will not find the other, so both must be searched when editing the latch source
            ' text.
            Case "grp_ltc_src_0"
                [Global].txtfrmhelp = ""
                [Global].txtfrmhelp = [Global].txtfrmhelp & "ltc_src(intChoiceAxisNo) = 0                                    " & Chr(13) & Chr(10)
                [Global].txtfrmhelp = [Global].txtfrmhelp & "                                                                  " & Chr(13) & Chr(10)
                [Global].txtfrmhelp = [Global].txtfrmhelp & " B_8102_set_latch_source(intChoiceAxisNo, ltc_src(intChoiceAxisNo))" & Chr(13) & Chr(10)
            Case "grp_ltc_src_1"
                [Global].txtfrmhelp = ""
                [Global].txtfrmhelp = [Global].txtfrmhelp & "ltc_src(intChoiceAxisNo) = 1                                    " & Chr(13) & Chr(10)
                [Global].txtfrmhelp = [Global].txtfrmhelp & "                                                                  " & Chr(13) & Chr(10)
                [Global].txtfrmhelp = [Global].txtfrmhelp & " B_8102_set_latch_source(intChoiceAxisNo, ltc_src(intChoiceAxisNo))" & Chr(13) & Chr(10)
            ' pcs_logic has its own single-argument call, B_8102_set_pcs_logic, with values 0 and
            ' 1.
            Case "grp_pcs_logic_0"
                [Global].txtfrmhelp = ""
                [Global].txtfrmhelp = [Global].txtfrmhelp & "pcs_logic(intChoiceAxisNo) = 0                                    " & Chr(13) & Chr(10)
                [Global].txtfrmhelp = [Global].txtfrmhelp & "                                                                  " & Chr(13) & Chr(10)
                [Global].txtfrmhelp = [Global].txtfrmhelp & " B_8102_set_pcs_logic(intChoiceAxisNo, pcs_logic(intChoiceAxisNo))" & Chr(13) & Chr(10)
            Case "grp_pcs_logic_1"
                [Global].txtfrmhelp = ""
                [Global].txtfrmhelp = [Global].txtfrmhelp & "pcs_logic(intChoiceAxisNo) = 1                                    " & Chr(13) & Chr(10)
                [Global].txtfrmhelp = [Global].txtfrmhelp & "                                                                  " & Chr(13) & Chr(10)
                [Global].txtfrmhelp = [Global].txtfrmhelp & " B_8102_set_pcs_logic(intChoiceAxisNo, pcs_logic(intChoiceAxisNo))" & Chr(13) & Chr(10)
            ' Next_Card and Next_Axis set a single line directly instead of resetting and
            ' appending. They carry no trailing line break, and the assignment replaces any
            ' earlier text just as the reset does in the other cases.
            Case "Next_Card"
                ' The label is exactly "Next_Card". A control name with a suffix, such as
                ' Next_Card_1, does not match it.
                [Global].txtfrmhelp = "intChoiceCardNo = intChoiceCardNo + 1"
            Case "Next_Axis"
                ' Like Next_Card, this replaces whatever the shared string held. Switching from an
                ' int_factor page to Next_Axis leaves only this one line in the box, not nine.
                [Global].txtfrmhelp = "intChoiceAxisNo = intChoiceAxisNo + 1"
            ' PLS_outmode has six options, 0 through 5. Each one shows a single-argument
            ' B_8102_set_pls_outmode call. The copy for value 1 starts with two spaces, not one.
            Case "grp_PLS_outmode_0"
                [Global].txtfrmhelp = ""
                [Global].txtfrmhelp = [Global].txtfrmhelp & "PLS_outmode(intChoiceAxisNo) = 0                                      " & Chr(13) & Chr(10)
                [Global].txtfrmhelp = [Global].txtfrmhelp & "                                                                            " & Chr(13) & Chr(10)
                [Global].txtfrmhelp = [Global].txtfrmhelp & " B_8102_set_pls_outmode(intChoiceAxisNo, PLS_outmode(intChoiceAxisNo))" & Chr(13) & Chr(10)
            Case "grp_PLS_outmode_1"
                [Global].txtfrmhelp = ""
                [Global].txtfrmhelp = [Global].txtfrmhelp & "PLS_outmode(intChoiceAxisNo) = 1                                       " & Chr(13) & Chr(10)
                [Global].txtfrmhelp = [Global].txtfrmhelp & "                                                                             " & Chr(13) & Chr(10)
                [Global].txtfrmhelp = [Global].txtfrmhelp & "  B_8102_set_pls_outmode(intChoiceAxisNo, PLS_outmode(intChoiceAxisNo))" & Chr(13) & Chr(10)
            Case "grp_PLS_outmode_2"
                [Global].txtfrmhelp = ""
                [Global].txtfrmhelp = [Global].txtfrmhelp & "PLS_outmode(intChoiceAxisNo) = 2                                      " & Chr(13) & Chr(10)
                [Global].txtfrmhelp = [Global].txtfrmhelp & "                                                                            " & Chr(13) & Chr(10)
                [Global].txtfrmhelp = [Global].txtfrmhelp & " B_8102_set_pls_outmode(intChoiceAxisNo, PLS_outmode(intChoiceAxisNo))" & Chr(13) & Chr(10)
            Case "grp_PLS_outmode_3"
                [Global].txtfrmhelp = ""
                [Global].txtfrmhelp = [Global].txtfrmhelp & "PLS_outmode(intChoiceAxisNo) = 3                                      " & Chr(13) & Chr(10)
                [Global].txtfrmhelp = [Global].txtfrmhelp & "                                                                            " & Chr(13) & Chr(10)
                [Global].txtfrmhelp = [Global].txtfrmhelp & " B_8102_set_pls_outmode(intChoiceAxisNo, PLS_outmode(intChoiceAxisNo))" & Chr(13) & Chr(10)
            Case "grp_PLS_outmode_4"
                [Global].txtfrmhelp = ""
                [Global].txtfrmhelp = [Global].txtfrmhelp & "PLS_outmode(intChoiceAxisNo) = 4                                      " & Chr(13) & Chr(10)
                [Global].txtfrmhelp = [Global].txtfrmhelp & "                                                                            " & Chr(13) & Chr(10)
                [Global].txtfrmhelp = [Global].txtfrmhelp & " B_8102_set_pls_outmode(intChoiceAxisNo, PLS_outmode(intChoiceAxisNo))" & Chr(13) & Chr(10)
            Case "grp_PLS_outmode_5"
                [Global].txtfrmhelp = ""
                [Global].txtfrmhelp = [Global].txtfrmhelp & "PLS_outmode(intChoiceAxisNo) = 5                                      " & Chr(13) & Chr(10)
                [Global].txtfrmhelp = [Global].txtfrmhelp & "                                                                            " & Chr(13) & Chr(10)
                [Global].txtfrmhelp = [Global].txtfrmhelp & " B_8102_set_pls_outmode(intChoiceAxisNo, PLS_outmode(intChoiceAxisNo))" & Chr(13) & Chr(10)

            ' Feedback_Src takes values 0 and 1 through B_8102_set_feedback_src, with no other
            ' setting sent along.
            Case "grp_Feedback_Src_0"
                [Global].txtfrmhelp = ""
                [Global].txtfrmhelp = [Global].txtfrmhelp & "Feedback_Src(intChoiceAxisNo) = 0                                       " & Chr(13) & Chr(10)
                [Global].txtfrmhelp = [Global].txtfrmhelp & "                                                                              " & Chr(13) & Chr(10)
                [Global].txtfrmhelp = [Global].txtfrmhelp & " B_8102_set_feedback_src(intChoiceAxisNo, Feedback_Src(intChoiceAxisNo))" & Chr(13) & Chr(10)
            Case "grp_Feedback_Src_1"
                [Global].txtfrmhelp = ""
                [Global].txtfrmhelp = [Global].txtfrmhelp & "Feedback_Src(intChoiceAxisNo) = 1                                       " & Chr(13) & Chr(10)
                [Global].txtfrmhelp = [Global].txtfrmhelp & "                                                                              " & Chr(13) & Chr(10)
                [Global].txtfrmhelp = [Global].txtfrmhelp & " B_8102_set_feedback_src(intChoiceAxisNo, Feedback_Src(intChoiceAxisNo))" & Chr(13) & Chr(10)
            ' In the sample, the move ratio is read from the text box with CDbl, so code copied
            ' from it needs numeric text in txt_move_ratio when it runs.
            Case "txt_move_ratio"
                [Global].txtfrmhelp = ""
                ' CDbl follows the current culture. Where the decimal separator is a comma, "1,5"
                ' converts to 1.5 and "1.5" may convert to a different number. Empty text raises
                ' an InvalidCastException when code copied from this sample runs.
                [Global].txtfrmhelp = [Global].txtfrmhelp & "move_ratio(intChoiceAxisNo) = CDbl(txt_move_ratio.Text)             " & Chr(13) & Chr(10)
                [Global].txtfrmhelp = [Global].txtfrmhelp & "                                                                    " & Chr(13) & Chr(10)
                [Global].txtfrmhelp = [Global].txtfrmhelp & " B_8102_set_move_ratio(intChoiceAxisNo, move_ratio(intChoiceAxisNo))" & Chr(13) & Chr(10)
            ' PLS_Iptmode (values 0 to 3) and PLS_logic (values 0 to 1) share
            ' B_8102_set_pls_iptmode. The mode is passed before the logic value.
            Case "grp_PLS_Iptmode_0"
                [Global].txtfrmhelp = ""
                [Global].txtfrmhelp = [Global].txtfrmhelp & "PLS_Iptmode(intChoiceAxisNo) = 0                                                                          " & Chr(13) & Chr(10)
                [Global].txtfrmhelp = [Global].txtfrmhelp & "                                                                                                               " & Chr(13) & Chr(10)
                ' Example: choosing grp_PLS_Iptmode_2 shows "PLS_Iptmode(intChoiceAxisNo) = 2",
                ' then the call with the mode second and PLS_logic third. The logic value already
                ' stored for the axis goes out unchanged beside the new mode.
                [Global].txtfrmhelp = [Global].txtfrmhelp & " B_8102_set_pls_iptmode(intChoiceAxisNo, PLS_Iptmode(intChoiceAxisNo), PLS_logic(intChoiceAxisNo))" & Chr(13) & Chr(10)
            Case "grp_PLS_Iptmode_1"
                [Global].txtfrmhelp = ""
                [Global].txtfrmhelp = [Global].txtfrmhelp & "PLS_Iptmode(intChoiceAxisNo) = 1                                                                          " & Chr(13) & Chr(10)
                [Global].txtfrmhelp = [Global].txtfrmhelp & "                                                                                                               " & Chr(13) & Chr(10)
                [Global].txtfrmhelp = [Global].txtfrmhelp & " B_8102_set_pls_iptmode(intChoiceAxisNo, PLS_Iptmode(intChoiceAxisNo), PLS_logic(intChoiceAxisNo))" & Chr(13) & Chr(10)
            Case "grp_PLS_Iptmode_2"
                [Global].txtfrmhelp = ""
                [Global].txtfrmhelp = [Global].txtfrmhelp & "PLS_Iptmode(intChoiceAxisNo) = 2                                                                          " & Chr(13) & Chr(10)
                [Global].txtfrmhelp = [Global].txtfrmhelp & "                                                                                                               " & Chr(13) & Chr(10)
                [Global].txtfrmhelp = [Global].txtfrmhelp & " B_8102_set_pls_iptmode(intChoiceAxisNo, PLS_Iptmode(intChoiceAxisNo), PLS_logic(intChoiceAxisNo))" & Chr(13) & Chr(10)
            Case "grp_PLS_Iptmode_3"
                [Global].txtfrmhelp = ""
                [Global].txtfrmhelp = [Global].txtfrmhelp & "PLS_Iptmode(intChoiceAxisNo) = 3                                                                          " & Chr(13) & Chr(10)
                [Global].txtfrmhelp = [Global].txtfrmhelp & "                                                                                                               " & Chr(13) & Chr(10)
                [Global].txtfrmhelp = [Global].txtfrmhelp & " B_8102_set_pls_iptmode(intChoiceAxisNo, PLS_Iptmode(intChoiceAxisNo), PLS_logic(intChoiceAxisNo))" & Chr(13) & Chr(10)
            ' PLS_logic shows the same call as PLS_Iptmode. Only the first line changes with the
            ' choice.
            Case "grp_PLS_logic_0"
                [Global].txtfrmhelp = ""
                [Global].txtfrmhelp = [Global].txtfrmhelp & "PLS_logic(intChoiceAxisNo) = 0                                                                         " & Chr(13) & Chr(10)
                [Global].txtfrmhelp = [Global].txtfrmhelp & "                                                                                                               " & Chr(13) & Chr(10)
                [Global].txtfrmhelp = [Global].txtfrmhelp & " B_8102_set_pls_iptmode(intChoiceAxisNo, PLS_Iptmode(intChoiceAxisNo), PLS_logic(intChoiceAxisNo))" & Chr(13) & Chr(10)
            Case "grp_PLS_logic_1"
                [Global].txtfrmhelp = ""
                [Global].txtfrmhelp = [Global].txtfrmhelp & "PLS_logic(intChoiceAxisNo) = 1                                                                         " & Chr(13) & Chr(10)
                [Global].txtfrmhelp = [Global].txtfrmhelp & "                                                                                                               " & Chr(13) & Chr(10)
                [Global].txtfrmhelp = [Global].txtfrmhelp & " B_8102_set_pls_iptmode(intChoiceAxisNo, PLS_Iptmode(intChoiceAxisNo), PLS_logic(intChoiceAxisNo))" & Chr(13) & Chr(10)
            ' Box 0 shows temp = 2 ^ 0, which is 1, the lowest bit of int_factor. The rest of its
            ' text matches the other int_factor cases.
            Case "grp_chk_int_factor_0"
                ' Box 0 completes the thirteen int_factor boxes. With every box checked,
                ' int_factor holds 65536 + 32768 + 16384 + 4096 + 2048 + 1024 + 128 + 64 + 32 + 16
                ' + 4 + 2 + 1 = 122103. No case shows exponent 3, 8, 9 or 13, so the bits 8, 256,
                ' 512 and 8192 keep their values through every box's sample.
                [Global].txtfrmhelp = ""
                [Global].txtfrmhelp = [Global].txtfrmhelp & "temp = 2 ^ 0                                                                                              " & Chr(13) & Chr(10)
                [Global].txtfrmhelp = [Global].txtfrmhelp & "                                                                                                          " & Chr(13) & Chr(10)
                [Global].txtfrmhelp = [Global].txtfrmhelp & "If grp_chk_int_factor_0.CheckState = 0 Then                                                               " & Chr(13) & Chr(10)
                ' With temp = 1 the masked term is 1 exactly when int_factor is odd. Unchecking
                ' box 0 therefore turns 5 into 4 and leaves 4 as 4.
                [Global].txtfrmhelp = [Global].txtfrmhelp & "    int_factor(intChoiceAxisNo) = int_factor(intChoiceAxisNo) - cint(int_factor(intChoiceAxisNo) And temp)" & Chr(13) & Chr(10)
                [Global].txtfrmhelp = [Global].txtfrmhelp & "ElseIf grp_chk_int_factor_0.CheckState = 1 Then                                                           " & Chr(13) & Chr(10)
                [Global].txtfrmhelp = [Global].txtfrmhelp & "    int_factor(intChoiceAxisNo) = int_factor(intChoiceAxisNo) Or temp                                     " & Chr(13) & Chr(10)
                [Global].txtfrmhelp = [Global].txtfrmhelp & "End If                                                                                                    " & Chr(13) & Chr(10)
                [Global].txtfrmhelp = [Global].txtfrmhelp & "                                                                                                          " & Chr(13) & Chr(10)
                ' The call line for box 0 is the same text as in the other twelve int_factor
                ' cases, so changing the call means updating thirteen copies.
                [Global].txtfrmhelp = [Global].txtfrmhelp & " B_8102_set_int_factor(intChoiceAxisNo, int_factor(intChoiceAxisNo))                                      " & Chr(13) & Chr(10)

            ' The plus and negative soft limits share one B_8102_set_soft_limit call. Each
            ' text-box case shows both arrays passed, so changing one limit resends the other's
            ' stored value as well.
            Case "set_soft_PLUS_Limit"
                [Global].txtfrmhelp = ""
                ' The soft-limit samples read their text boxes with CDbl as well, so each box must
                ' hold a number when the copied code runs.
                [Global].txtfrmhelp = [Global].txtfrmhelp & "PLUS_Limit(intChoiceAxisNo) = CDbl(set_soft_PLUS_Limit.Text)                                   " & Chr(13) & Chr(10)
                [Global].txtfrmhelp = [Global].txtfrmhelp & "                                                                                               " & Chr(13) & Chr(10)
                ' From here on the call lines start without the leading space used in most earlier
                ' cases. The soft-limit, FA speed, pin and soft-limit-enable samples therefore sit
                ' flush left in the help box.
                [Global].txtfrmhelp = [Global].txtfrmhelp & "B_8102_set_soft_limit(intChoiceAxisNo, PLUS_Limit(intChoiceAxisNo), NEG_Limit(intChoiceAxisNo))" & Chr(13) & Chr(10)
            Case "set_soft_NEG_Limit"
                [Global].txtfrmhelp = ""
                ' Example: typing -500 in set_soft_NEG_Limit gives NEG_Limit = -500 in code copied
                ' from this sample. The call then passes the stored PLUS_Limit first and -500
                ' second.
                [Global].txtfrmhelp = [Global].txtfrmhelp & "NEG_Limit(intChoiceAxisNo) = CDbl(set_soft_NEG_Limit.Text)                                   " & Chr(13) & Chr(10)
                [Global].txtfrmhelp = [Global].txtfrmhelp & "                                                                                               " & Chr(13) & Chr(10)
                [Global].txtfrmhelp = [Global].txtfrmhelp & "B_8102_set_soft_limit(intChoiceAxisNo, PLUS_Limit(intChoiceAxisNo), NEG_Limit(intChoiceAxisNo))" & Chr(13) & Chr(10)
            ' Set_FA_Speed follows the text-box pattern of move_ratio and the soft limits: a CDbl
            ' conversion of the box, then a call taking the axis and that one value.
            Case "Set_FA_Speed"
                [Global].txtfrmhelp = ""
                [Global].txtfrmhelp = [Global].txtfrmhelp & "FA_Speed(intChoiceAxisNo) = CDbl(Set_FA_Speed.Text)               " & Chr(13) & Chr(10)
                [Global].txtfrmhelp = [Global].txtfrmhelp & "                                                                  " & Chr(13) & Chr(10)
                [Global].txtfrmhelp = [Global].txtfrmhelp & "B_8102_set_fa_speed(intChoiceAxisNo, FA_Speed(intChoiceAxisNo))" & Chr(13) & Chr(10)
            Case "pin23_input"
                [Global].txtfrmhelp = ""
                [Global].txtfrmhelp = [Global].txtfrmhelp & "PIN32(intChoiceCardNo) = CDbl(pin23_input.Text)               " & Chr(13) & Chr(10)
                [Global].txtfrmhelp = [Global].txtfrmhelp & "                                                                  " & Chr(13) & Chr(10)
                [Global].txtfrmhelp = [Global].txtfrmhelp & "B_8102_select_pin23_input(intChoiceCardNo, PIN32(intChoiceCardNo))" & Chr(13) & Chr(10)
            ' pin57_input writes PIN57, the same card-indexed array that the grp_pin57_Select
            ' cases assign. The text box and the option group therefore show writes to one element
            ' for the selected card.
            Case "pin57_input"
                [Global].txtfrmhelp = ""
                [Global].txtfrmhelp = [Global].txtfrmhelp & "PIN57(intChoiceCardNo) = CDbl(pin57_input.Text)               " & Chr(13) & Chr(10)
                [Global].txtfrmhelp = [Global].txtfrmhelp & "                                                                  " & Chr(13) & Chr(10)
                [Global].txtfrmhelp = [Global].txtfrmhelp & "B_8102_select_pin57_input(intChoiceCardNo, PIN57(intChoiceCardNo))" & Chr(13) & Chr(10)
            ' The two el_enable cases show different calls. Value 0 shows
            ' B_8102_disable_soft_limit with the axis only, and value 1 shows
            ' B_8102_enable_soft_limit with Soft_Limit_mode.
            Case "grp_el_enable_0"
                [Global].txtfrmhelp = ""
                [Global].txtfrmhelp = [Global].txtfrmhelp & "Soft_Limit_enable(intChoiceAxisNo) = 0                            " & Chr(13) & Chr(10)
                [Global].txtfrmhelp = [Global].txtfrmhelp & "                                                                  " & Chr(13) & Chr(10)
                ' Soft_Limit_enable is assigned in both el_enable cases but appears in neither
                ' call. In the sample, the on or off state is carried only by which of the two
                ' calls is made.
                [Global].txtfrmhelp = [Global].txtfrmhelp & "B_8102_disable_soft_limit(intChoiceAxisNo)                        " & Chr(13) & Chr(10)
            Case "grp_el_enable_1"
                [Global].txtfrmhelp = ""
                [Global].txtfrmhelp = [Global].txtfrmhelp & "Soft_Limit_enable(intChoiceAxisNo) = 1                            " & Chr(13) & Chr(10)
                [Global].txtfrmhelp = [Global].txtfrmhelp & "                                                                  " & Chr(13) & Chr(10)
                ' The enable call passes Soft_Limit_mode. Choosing grp_el_enable_1 therefore also
                ' resends the mode last set by one of the three set_Soft_Limit_mode cases.
                [Global].txtfrmhelp = [Global].txtfrmhelp & "B_8102_enable_soft_limit(intChoiceAxisNo, Soft_Limit_mode(intChoiceAxisNo))                       " & Chr(13) & Chr(10)
            ' Every soft-limit mode case, 0 through 2, shows the enable call, because in the
            ' sample the mode only reaches the card as an argument of B_8102_enable_soft_limit.
            Case "set_Soft_Limit_mode_0"
                [Global].txtfrmhelp = ""
                [Global].txtfrmhelp = [Global].txtfrmhelp & "Soft_Limit_mode(intChoiceAxisNo) = 0                            " & Chr(13) & Chr(10)
                [Global].txtfrmhelp = [Global].txtfrmhelp & "                                                                  " & Chr(13) & Chr(10)
                ' Example: choosing set_Soft_Limit_mode_2 shows the mode set to 2 followed by the
                ' enable call. A mode change in the sample always issues B_8102_enable_soft_limit,
                ' whatever Soft_Limit_enable held before.
                [Global].txtfrmhelp = [Global].txtfrmhelp & "B_8102_enable_soft_limit(intChoiceAxisNo, Soft_Limit_mode(intChoiceAxisNo))" & Chr(13) & Chr(10)
            Case "set_Soft_Limit_mode_1"
                [Global].txtfrmhelp = ""
                [Global].txtfrmhelp = [Global].txtfrmhelp & "Soft_Limit_mode(intChoiceAxisNo) = 1                            " & Chr(13) & Chr(10)
                [Global].txtfrmhelp = [Global].txtfrmhelp & "                                                                  " & Chr(13) & Chr(10)
                [Global].txtfrmhelp = [Global].txtfrmhelp & "B_8102_enable_soft_limit(intChoiceAxisNo, Soft_Limit_mode(intChoiceAxisNo))" & Chr(13) & Chr(10)
            Case "set_Soft_Limit_mode_2"
                [Global].txtfrmhelp = ""
                [Global].txtfrmhelp = [Global].txtfrmhelp & "Soft_Limit_mode(intChoiceAxisNo) = 2                            " & Chr(13) & Chr(10)
                [Global].txtfrmhelp = [Global].txtfrmhelp & "                                                                  " & Chr(13) & Chr(10)
                [Global].txtfrmhelp = [Global].txtfrmhelp & "B_8102_enable_soft_limit(intChoiceAxisNo, Soft_Limit_mode(intChoiceAxisNo))" & Chr(13) & Chr(10)
            ' The pin23 and pin57 selections are indexed by intChoiceCardNo, not intChoiceAxisNo.
            ' In the sample they apply to the whole card, while every other setting here is per
            ' axis.
            Case "grp_pin23_Select_0"
                [Global].txtfrmhelp = ""
                ' The pin23 labels spell Select with a capital S and index by card. With four
                ' values, grp_pin23_Select_3 is the highest name that still matches a label.
                [Global].txtfrmhelp = [Global].txtfrmhelp & "PIN23(intChoiceCardNo) = 0                           " & Chr(13) & Chr(10)
                [Global].txtfrmhelp = [Global].txtfrmhelp & "                                                                  " & Chr(13) & Chr(10)
                [Global].txtfrmhelp = [Global].txtfrmhelp & "B_8102_select_pin23_input(intChoiceCardNo, PIN23(intChoiceCardNo))" & Chr(13) & Chr(10)
            Case "grp_pin23_Select_1"
                [Global].txtfrmhelp = ""
                [Global].txtfrmhelp = [Global].txtfrmhelp & "PIN23(intChoiceCardNo) = 1                           " & Chr(13) & Chr(10)
                [Global].txtfrmhelp = [Global].txtfrmhelp & "                                                                  " & Chr(13) & Chr(10)
                [Global].txtfrmhelp = [Global].txtfrmhelp & "B_8102_select_pin23_input(intChoiceCardNo, PIN23(intChoiceCardNo))" & Chr(13) & Chr(10)
            Case "grp_pin23_Select_2"
                [Global].txtfrmhelp = ""
                [Global].txtfrmhelp = [Global].txtfrmhelp & "PIN23(intChoiceCardNo) = 2                           " & Chr(13) & Chr(10)
                [Global].txtfrmhelp = [Global].txtfrmhelp & "                                                                  " & Chr(13) & Chr(10)
                [Global].txtfrmhelp = [Global].txtfrmhelp & "B_8102_select_pin23_input(intChoiceCardNo, PIN23(intChoiceCardNo))" & Chr(13) & Chr(10)
            Case "grp_pin23_Select_3"
                [Global].txtfrmhelp = ""
                [Global].txtfrmhelp = [Global].txtfrmhelp & "PIN23(intChoiceCardNo) = 3                           " & Chr(13) & Chr(10)
                [Global].txtfrmhelp = [Global].txtfrmhelp & "                                                                  " & Chr(13) & Chr(10)
                [Global].txtfrmhelp = [Global].txtfrmhelp & "B_8102_select_pin23_input(intChoiceCardNo, PIN23(intChoiceCardNo))" & Chr(13) & Chr(10)
            ' The pin57 selections take values 0 through 3, like pin23, and show the card-indexed
            ' B_8102_select_pin57_input call.
            Case "grp_pin57_Select_0"
                [Global].txtfrmhelp = ""
                [Global].txtfrmhelp = [Global].txtfrmhelp & "PIN57(intChoiceCardNo) = 0                           " & Chr(13) & Chr(10)
                [Global].txtfrmhelp = [Global].txtfrmhelp & "                                                                  " & Chr(13) & Chr(10)
                [Global].txtfrmhelp = [Global].txtfrmhelp & "B_8102_select_pin57_input(intChoiceCardNo, PIN57(intChoiceCardNo))" & Chr(13) & Chr(10)
            Case "grp_pin57_Select_1"
                [Global].txtfrmhelp = ""
                [Global].txtfrmhelp = [Global].txtfrmhelp & "PIN57(intChoiceCardNo) = 1                           " & Chr(13) & Chr(10)
                [Global].txtfrmhelp = [Global].txtfrmhelp & "                                                                  " & Chr(13) & Chr(10)
                [Global].txtfrmhelp = [Global].txtfrmhelp & "B_8102_select_pin57_input(intChoiceCardNo, PIN57(intChoiceCardNo))" & Chr(13) & Chr(10)
            Case "grp_pin57_Select_2"
                [Global].txtfrmhelp = ""
                [Global].txtfrmhelp = [Global].txtfrmhelp & "PIN57(intChoiceCardNo) = 2                           " & Chr(13) & Chr(10)
                [Global].txtfrmhelp = [Global].txtfrmhelp & "                                                                  " & Chr(13) & Chr(10)
                [Global].txtfrmhelp = [Global].txtfrmhelp & "B_8102_select_pin57_input(intChoiceCardNo, PIN57(intChoiceCardNo))" & Chr(13) & Chr(10)
            Case "grp_pin57_Select_3"
                [Global].txtfrmhelp = ""
                [Global].txtfrmhelp = [Global].txtfrmhelp & "PIN57(intChoiceCardNo) = 3                           " & Chr(13) & Chr(10)
                [Global].txtfrmhelp = [Global].txtfrmhelp & "                                                                  " & Chr(13) & Chr(10)
                [Global].txtfrmhelp = [Global].txtfrmhelp & "B_8102_select_pin57_input(intChoiceCardNo, PIN57(intChoiceCardNo))" & Chr(13) & Chr(10)

        End Select
        ' This assignment sits after End Select, so it runs on every call. When no Case matched,
        ' [Global].txtfrmhelp still holds the text from the last name that did match. The help box
        ' then shows that earlier text again instead of going blank.
        frmhelpa.TextBox1.Text = [Global].txtfrmhelp


    End Sub

End Class
