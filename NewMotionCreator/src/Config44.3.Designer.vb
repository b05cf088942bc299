Partial Class Config44
    Inherits System.Windows.Forms.Form

    Private Sub frmhelp_txt(ByVal sendbox As String)
        Select Case sendbox
            Case "grp_LIMIT_Logic_0"
                txtfrmhelp = ""
                txtfrmhelp = txtfrmhelp & "LIMIT_Logic(intChoiceAxisNo) = 0" & vbNewLine
                txtfrmhelp = txtfrmhelp & "                                                         " & vbNewLine
                txtfrmhelp = txtfrmhelp & "B_8144_set_limit_logic(intChoiceAxisNo, LIMIT_Logic(intChoiceAxisNo))" & vbNewLine
            Case "grp_LIMIT_Logic_1"
                txtfrmhelp = ""
                txtfrmhelp = txtfrmhelp & "LIMIT_Logic(intChoiceAxisNo) = 1" & vbNewLine
                txtfrmhelp = txtfrmhelp & "                                                         " & vbNewLine
                txtfrmhelp = txtfrmhelp & "B_8144_set_limit_logic(intChoiceAxisNo, LIMIT_Logic(intChoiceAxisNo))" & vbNewLine

            Case "grp_chk_int_factor_0"
                txtfrmhelp = ""
                txtfrmhelp = txtfrmhelp & "temp = 2 ^ 0                                                                                              " & vbNewLine
                txtfrmhelp = txtfrmhelp & "                                                                                                          " & vbNewLine
                txtfrmhelp = txtfrmhelp & "If grp_chk_int_factor_0.CheckState = 0 Then                                                               " & vbNewLine
                txtfrmhelp = txtfrmhelp & "int_factor(intChoiceAxisNo) = int_factor(intChoiceAxisNo) - CInt(int_factor(intChoiceAxisNo) And temp)    " & vbNewLine
                txtfrmhelp = txtfrmhelp & "ElseIf grp_chk_int_factor_0.CheckState = 1 Then                                                           " & vbNewLine
                txtfrmhelp = txtfrmhelp & "    int_factor(intChoiceAxisNo) = int_factor(intChoiceAxisNo) Or temp                                     " & vbNewLine
                txtfrmhelp = txtfrmhelp & "End If                                                                                                    " & vbNewLine
                txtfrmhelp = txtfrmhelp & "                                                                                                          " & vbNewLine
                txtfrmhelp = txtfrmhelp & "B_8144_set_motion_interrupt_factor(intChoiceAxisNo, int_factor(intChoiceAxisNo))                          " & vbNewLine
            Case "grp_chk_int_factor_1"
                txtfrmhelp = ""
                txtfrmhelp = txtfrmhelp & "temp = 2 ^ 1                                                                                              " & vbNewLine
                txtfrmhelp = txtfrmhelp & "                                                                                                          " & vbNewLine
                txtfrmhelp = txtfrmhelp & "If grp_chk_int_factor_0.CheckState = 0 Then                                                               " & vbNewLine
                txtfrmhelp = txtfrmhelp & "int_factor(intChoiceAxisNo) = int_factor(intChoiceAxisNo) - CInt(int_factor(intChoiceAxisNo) And temp)    " & vbNewLine
                txtfrmhelp = txtfrmhelp & "ElseIf grp_chk_int_factor_0.CheckState = 1 Then                                                           " & vbNewLine
                txtfrmhelp = txtfrmhelp & "    int_factor(intChoiceAxisNo) = int_factor(intChoiceAxisNo) Or temp                                     " & vbNewLine
                txtfrmhelp = txtfrmhelp & "End If                                                                                                    " & vbNewLine
                txtfrmhelp = txtfrmhelp & "                                                                                                          " & vbNewLine
                txtfrmhelp = txtfrmhelp & "B_8144_set_motion_interrupt_factor(intChoiceAxisNo, int_factor(intChoiceAxisNo))                          " & vbNewLine
            Case "grp_chk_int_factor_2"
                txtfrmhelp = ""
                txtfrmhelp = txtfrmhelp & "temp = 2 ^ 2                                                                                              " & vbNewLine
                txtfrmhelp = txtfrmhelp & "                                                                                                          " & vbNewLine
                txtfrmhelp = txtfrmhelp & "If grp_chk_int_factor_0.CheckState = 0 Then                                                               " & vbNewLine
                txtfrmhelp = txtfrmhelp & "int_factor(intChoiceAxisNo) = int_factor(intChoiceAxisNo) - CInt(int_factor(intChoiceAxisNo) And temp)    " & vbNewLine
                txtfrmhelp = txtfrmhelp & "ElseIf grp_chk_int_factor_0.CheckState = 1 Then                                                           " & vbNewLine
                txtfrmhelp = txtfrmhelp & "    int_factor(intChoiceAxisNo) = int_factor(intChoiceAxisNo) Or temp                                     " & vbNewLine
                txtfrmhelp = txtfrmhelp & "End If                                                                                                    " & vbNewLine
                txtfrmhelp = txtfrmhelp & "                                                                                                          " & vbNewLine
                txtfrmhelp = txtfrmhelp & "B_8144_set_motion_interrupt_factor(intChoiceAxisNo, int_factor(intChoiceAxisNo))                          " & vbNewLine

                '--------------------------------------DI----------------------------------------
            Case "grp_di_int_factor_0"
                txtfrmhelp = ""
                txtfrmhelp = txtfrmhelp & "temp = 2 ^ 0                                                                                                     " & vbNewLine
                txtfrmhelp = txtfrmhelp & "                                                                                                                 " & vbNewLine
                txtfrmhelp = txtfrmhelp & "If grp_di_int_factor_0.CheckState = 0 Then                                                                       " & vbNewLine
                txtfrmhelp = txtfrmhelp & "di_int_factor(intChoiceAxisNo) = di_int_factor(intChoiceAxisNo) - CInt(di_int_factor(intChoiceAxisNo) And temp)  " & vbNewLine
                txtfrmhelp = txtfrmhelp & "ElseIf grp_di_int_factor_0.CheckState = 1 Then                                                                   " & vbNewLine
                txtfrmhelp = txtfrmhelp & "    di_int_factor(intChoiceAxisNo) = di_int_factor(intChoiceAxisNo) Or temp                                      " & vbNewLine
                txtfrmhelp = txtfrmhelp & "End If                                                                                                           " & vbNewLine
                txtfrmhelp = txtfrmhelp & "                                                                                                                 " & vbNewLine
                txtfrmhelp = txtfrmhelp & "B_8144_set_gpio_interrupt_factor(intChoiceAxisNo, di_int_factor(intChoiceAxisNo))                                " & vbNewLine
            Case "grp_di_int_factor_1"
                txtfrmhelp = ""
                txtfrmhelp = txtfrmhelp & "temp = 2 ^ 1                                                                                                     " & vbNewLine
                txtfrmhelp = txtfrmhelp & "                                                                                                                 " & vbNewLine
                txtfrmhelp = txtfrmhelp & "If grp_di_int_factor_0.CheckState = 0 Then                                                                       " & vbNewLine
                txtfrmhelp = txtfrmhelp & "di_int_factor(intChoiceAxisNo) = di_int_factor(intChoiceAxisNo) - CInt(di_int_factor(intChoiceAxisNo) And temp)  " & vbNewLine
                txtfrmhelp = txtfrmhelp & "ElseIf grp_di_int_factor_0.CheckState = 1 Then                                                                   " & vbNewLine
                txtfrmhelp = txtfrmhelp & "    di_int_factor(intChoiceAxisNo) = di_int_factor(intChoiceAxisNo) Or temp                                      " & vbNewLine
                txtfrmhelp = txtfrmhelp & "End If                                                                                                           " & vbNewLine
                txtfrmhelp = txtfrmhelp & "                                                                                                                 " & vbNewLine
                txtfrmhelp = txtfrmhelp & "B_8144_set_gpio_interrupt_factor(intChoiceAxisNo, di_int_factor(intChoiceAxisNo))                                " & vbNewLine
            Case "grp_di_int_factor_2"
                txtfrmhelp = ""
                txtfrmhelp = txtfrmhelp & "temp = 2 ^ 2                                                                                                   " & vbNewLine
                txtfrmhelp = txtfrmhelp & "                                                                                                                 " & vbNewLine
                txtfrmhelp = txtfrmhelp & "If grp_di_int_factor_0.CheckState = 0 Then                                                                       " & vbNewLine
                txtfrmhelp = txtfrmhelp & "di_int_factor(intChoiceAxisNo) = di_int_factor(intChoiceAxisNo) - CInt(di_int_factor(intChoiceAxisNo) And temp)  " & vbNewLine
                txtfrmhelp = txtfrmhelp & "ElseIf grp_di_int_factor_0.CheckState = 1 Then                                                                   " & vbNewLine
                txtfrmhelp = txtfrmhelp & "    di_int_factor(intChoiceAxisNo) = di_int_factor(intChoiceAxisNo) Or temp                                      " & vbNewLine
                txtfrmhelp = txtfrmhelp & "End If                                                                                                           " & vbNewLine
                txtfrmhelp = txtfrmhelp & "                                                                                                                 " & vbNewLine
                txtfrmhelp = txtfrmhelp & "B_8144_set_gpio_interrupt_factor(intChoiceAxisNo, di_int_factor(intChoiceAxisNo))                                " & vbNewLine
            Case "grp_di_int_factor_3"
                txtfrmhelp = ""
                txtfrmhelp = txtfrmhelp & "temp = 2 ^ 3                                                                                                     " & vbNewLine
                txtfrmhelp = txtfrmhelp & "                                                                                                                 " & vbNewLine
                txtfrmhelp = txtfrmhelp & "If grp_di_int_factor_0.CheckState = 0 Then                                                                       " & vbNewLine
                txtfrmhelp = txtfrmhelp & "di_int_factor(intChoiceAxisNo) = di_int_factor(intChoiceAxisNo) - CInt(di_int_factor(intChoiceAxisNo) And temp)  " & vbNewLine
                txtfrmhelp = txtfrmhelp & "ElseIf grp_di_int_factor_0.CheckState = 1 Then                                                                   " & vbNewLine
                txtfrmhelp = txtfrmhelp & "    di_int_factor(intChoiceAxisNo) = di_int_factor(intChoiceAxisNo) Or temp                                      " & vbNewLine
                txtfrmhelp = txtfrmhelp & "End If                                                                                                           " & vbNewLine
                txtfrmhelp = txtfrmhelp & "                                                                                                                 " & vbNewLine
                txtfrmhelp = txtfrmhelp & "B_8144_set_gpio_interrupt_factor(intChoiceAxisNo, di_int_factor(intChoiceAxisNo))                                " & vbNewLine
            Case "grp_di_int_factor_4"
                txtfrmhelp = ""
                txtfrmhelp = txtfrmhelp & "temp = 2 ^ 4                                                                                                     " & vbNewLine
                txtfrmhelp = txtfrmhelp & "                                                                                                                 " & vbNewLine
                txtfrmhelp = txtfrmhelp & "If grp_di_int_factor_0.CheckState = 0 Then                                                                       " & vbNewLine
                txtfrmhelp = txtfrmhelp & "di_int_factor(intChoiceAxisNo) = di_int_factor(intChoiceAxisNo) - CInt(di_int_factor(intChoiceAxisNo) And temp)  " & vbNewLine
                txtfrmhelp = txtfrmhelp & "ElseIf grp_di_int_factor_0.CheckState = 1 Then                                                                   " & vbNewLine
                txtfrmhelp = txtfrmhelp & "    di_int_factor(intChoiceAxisNo) = di_int_factor(intChoiceAxisNo) Or temp                                      " & vbNewLine
                txtfrmhelp = txtfrmhelp & "End If                                                                                                           " & vbNewLine
                txtfrmhelp = txtfrmhelp & "                                                                                                                 " & vbNewLine
                txtfrmhelp = txtfrmhelp & "B_8144_set_gpio_interrupt_factor(intChoiceAxisNo, di_int_factor(intChoiceAxisNo))                                " & vbNewLine
            Case "grp_di_int_factor_5"
                txtfrmhelp = ""
                txtfrmhelp = txtfrmhelp & "temp = 2 ^ 5                                                                                                     " & vbNewLine
                txtfrmhelp = txtfrmhelp & "                                                                                                                 " & vbNewLine
                txtfrmhelp = txtfrmhelp & "If grp_di_int_factor_0.CheckState = 0 Then                                                                       " & vbNewLine
                txtfrmhelp = txtfrmhelp & "di_int_factor(intChoiceAxisNo) = di_int_factor(intChoiceAxisNo) - CInt(di_int_factor(intChoiceAxisNo) And temp)  " & vbNewLine
                txtfrmhelp = txtfrmhelp & "ElseIf grp_di_int_factor_0.CheckState = 1 Then                                                                   " & vbNewLine
                txtfrmhelp = txtfrmhelp & "    di_int_factor(intChoiceAxisNo) = di_int_factor(intChoiceAxisNo) Or temp                                      " & vbNewLine
                txtfrmhelp = txtfrmhelp & "End If                                                                                                           " & vbNewLine
                txtfrmhelp = txtfrmhelp & "                                                                                                                 " & vbNewLine
                txtfrmhelp = txtfrmhelp & "B_8144_set_gpio_interrupt_factor(intChoiceAxisNo, di_int_factor(intChoiceAxisNo))                                " & vbNewLine
            Case "grp_di_int_factor_6"
                txtfrmhelp = ""
                txtfrmhelp = txtfrmhelp & "temp = 2 ^ 6                                                                                                     " & vbNewLine
                txtfrmhelp = txtfrmhelp & "                                                                                                                 " & vbNewLine
                txtfrmhelp = txtfrmhelp & "If grp_di_int_factor_0.CheckState = 0 Then                                                                       " & vbNewLine
                txtfrmhelp = txtfrmhelp & "di_int_factor(intChoiceAxisNo) = di_int_factor(intChoiceAxisNo) - CInt(di_int_factor(intChoiceAxisNo) And temp)  " & vbNewLine
                txtfrmhelp = txtfrmhelp & "ElseIf grp_di_int_factor_0.CheckState = 1 Then                                                                   " & vbNewLine
                txtfrmhelp = txtfrmhelp & "    di_int_factor(intChoiceAxisNo) = di_int_factor(intChoiceAxisNo) Or temp                                      " & vbNewLine
                txtfrmhelp = txtfrmhelp & "End If                                                                                                           " & vbNewLine
                txtfrmhelp = txtfrmhelp & "                                                                                                                 " & vbNewLine
                txtfrmhelp = txtfrmhelp & "B_8144_set_gpio_interrupt_factor(intChoiceAxisNo, di_int_factor(intChoiceAxisNo))                                " & vbNewLine
            Case "grp_di_int_factor_7"
                txtfrmhelp = ""
                txtfrmhelp = txtfrmhelp & "temp = 2 ^ 7                                                                                                    " & vbNewLine
                txtfrmhelp = txtfrmhelp & "                                                                                                                 " & vbNewLine
                txtfrmhelp = txtfrmhelp & "If grp_di_int_factor_0.CheckState = 0 Then                                                                       " & vbNewLine
                txtfrmhelp = txtfrmhelp & "di_int_factor(intChoiceAxisNo) = di_int_factor(intChoiceAxisNo) - CInt(di_int_factor(intChoiceAxisNo) And temp)  " & vbNewLine
                txtfrmhelp = txtfrmhelp & "ElseIf grp_di_int_factor_0.CheckState = 1 Then                                                                   " & vbNewLine
                txtfrmhelp = txtfrmhelp & "    di_int_factor(intChoiceAxisNo) = di_int_factor(intChoiceAxisNo) Or temp                                      " & vbNewLine
                txtfrmhelp = txtfrmhelp & "End If                                                                                                           " & vbNewLine
                txtfrmhelp = txtfrmhelp & "                                                                                                                 " & vbNewLine
                txtfrmhelp = txtfrmhelp & "B_8144_set_gpio_interrupt_factor(intChoiceAxisNo, di_int_factor(intChoiceAxisNo))                                " & vbNewLine
            Case "grp_di_int_factor_8"
                txtfrmhelp = ""
                txtfrmhelp = txtfrmhelp & "temp = 2 ^ 8                                                                                                  " & vbNewLine
                txtfrmhelp = txtfrmhelp & "                                                                                                                 " & vbNewLine
                txtfrmhelp = txtfrmhelp & "If grp_di_int_factor_0.CheckState = 0 Then                                                                       " & vbNewLine
                txtfrmhelp = txtfrmhelp & "di_int_factor(intChoiceAxisNo) = di_int_factor(intChoiceAxisNo) - CInt(di_int_factor(intChoiceAxisNo) And temp)  " & vbNewLine
                txtfrmhelp = txtfrmhelp & "ElseIf grp_di_int_factor_0.CheckState = 1 Then                                                                   " & vbNewLine
                txtfrmhelp = txtfrmhelp & "    di_int_factor(intChoiceAxisNo) = di_int_factor(intChoiceAxisNo) Or temp                                      " & vbNewLine
                txtfrmhelp = txtfrmhelp & "End If                                                                                                           " & vbNewLine
                txtfrmhelp = txtfrmhelp & "                                                                                                                 " & vbNewLine
                txtfrmhelp = txtfrmhelp & "B_8144_set_gpio_interrupt_factor(intChoiceAxisNo, di_int_factor(intChoiceAxisNo))                                " & vbNewLine
            Case "grp_di_int_factor_9"
                txtfrmhelp = ""
                txtfrmhelp = txtfrmhelp & "temp = 2 ^ 9                                                                                                     " & vbNewLine
                txtfrmhelp = txtfrmhelp & "                                                                                                                 " & vbNewLine
                txtfrmhelp = txtfrmhelp & "If grp_di_int_factor_0.CheckState = 0 Then                                                                       " & vbNewLine
                txtfrmhelp = txtfrmhelp & "di_int_factor(intChoiceAxisNo) = di_int_factor(intChoiceAxisNo) - CInt(di_int_factor(intChoiceAxisNo) And temp)  " & vbNewLine
                txtfrmhelp = txtfrmhelp & "ElseIf grp_di_int_factor_0.CheckState = 1 Then                                                                   " & vbNewLine
                txtfrmhelp = txtfrmhelp & "    di_int_factor(intChoiceAxisNo) = di_int_factor(intChoiceAxisNo) Or temp                                      " & vbNewLine
                txtfrmhelp = txtfrmhelp & "End If                                                                                                           " & vbNewLine
                txtfrmhelp = txtfrmhelp & "                                                                                                                 " & vbNewLine
                txtfrmhelp = txtfrmhelp & "B_8144_set_gpio_interrupt_factor(intChoiceAxisNo, di_int_factor(intChoiceAxisNo))                                " & vbNewLine
            Case "grp_di_int_factor_10"
                txtfrmhelp = ""
                txtfrmhelp = txtfrmhelp & "temp = 2 ^ 10                                                                                                   " & vbNewLine
                txtfrmhelp = txtfrmhelp & "                                                                                                                 " & vbNewLine
                txtfrmhelp = txtfrmhelp & "If grp_di_int_factor_0.CheckState = 0 Then                                                                       " & vbNewLine
                txtfrmhelp = txtfrmhelp & "di_int_factor(intChoiceAxisNo) = di_int_factor(intChoiceAxisNo) - CInt(di_int_factor(intChoiceAxisNo) And temp)  " & vbNewLine
                txtfrmhelp = txtfrmhelp & "ElseIf grp_di_int_factor_0.CheckState = 1 Then                                                                   " & vbNewLine
                txtfrmhelp = txtfrmhelp & "    di_int_factor(intChoiceAxisNo) = di_int_factor(intChoiceAxisNo) Or temp                                      " & vbNewLine
                txtfrmhelp = txtfrmhelp & "End If                                                                                                           " & vbNewLine
                txtfrmhelp = txtfrmhelp & "                                                                                                                 " & vbNewLine
                txtfrmhelp = txtfrmhelp & "B_8144_set_gpio_interrupt_factor(intChoiceAxisNo, di_int_factor(intChoiceAxisNo))                                " & vbNewLine
            Case "grp_di_int_factor_11"
                txtfrmhelp = ""
                txtfrmhelp = txtfrmhelp & "temp = 2 ^ 11                                                                                                    " & vbNewLine
                txtfrmhelp = txtfrmhelp & "                                                                                                                 " & vbNewLine
                txtfrmhelp = txtfrmhelp & "If grp_di_int_factor_0.CheckState = 0 Then                                                                       " & vbNewLine
                txtfrmhelp = txtfrmhelp & "di_int_factor(intChoiceAxisNo) = di_int_factor(intChoiceAxisNo) - CInt(di_int_factor(intChoiceAxisNo) And temp)  " & vbNewLine
                txtfrmhelp = txtfrmhelp & "ElseIf grp_di_int_factor_0.CheckState = 1 Then                                                                   " & vbNewLine
                txtfrmhelp = txtfrmhelp & "    di_int_factor(intChoiceAxisNo) = di_int_factor(intChoiceAxisNo) Or temp                                      " & vbNewLine
                txtfrmhelp = txtfrmhelp & "End If                                                                                                           " & vbNewLine
                txtfrmhelp = txtfrmhelp & "                                                                                                                 " & vbNewLine
                txtfrmhelp = txtfrmhelp & "B_8144_set_gpio_interrupt_factor(intChoiceAxisNo, di_int_factor(intChoiceAxisNo))                                " & vbNewLine
            Case "grp_di_int_factor_12"
                txtfrmhelp = ""
                txtfrmhelp = txtfrmhelp & "temp = 2 ^ 12                                                                                                    " & vbNewLine
                txtfrmhelp = txtfrmhelp & "                                                                                                                 " & vbNewLine
                txtfrmhelp = txtfrmhelp & "If grp_di_int_factor_0.CheckState = 0 Then                                                                       " & vbNewLine
                txtfrmhelp = txtfrmhelp & "di_int_factor(intChoiceAxisNo) = di_int_factor(intChoiceAxisNo) - CInt(di_int_factor(intChoiceAxisNo) And temp)  " & vbNewLine
                txtfrmhelp = txtfrmhelp & "ElseIf grp_di_int_factor_0.CheckState = 1 Then                                                                   " & vbNewLine
                txtfrmhelp = txtfrmhelp & "    di_int_factor(intChoiceAxisNo) = di_int_factor(intChoiceAxisNo) Or temp                                      " & vbNewLine
                txtfrmhelp = txtfrmhelp & "End If                                                                                                           " & vbNewLine
                txtfrmhelp = txtfrmhelp & "                                                                                                                 " & vbNewLine
                txtfrmhelp = txtfrmhelp & "B_8144_set_gpio_interrupt_factor(intChoiceAxisNo, di_int_factor(intChoiceAxisNo))                                " & vbNewLine
            Case "grp_di_int_factor_13"
                txtfrmhelp = ""
                txtfrmhelp = txtfrmhelp & "temp = 2 ^ 13                                                                                                    " & vbNewLine
                txtfrmhelp = txtfrmhelp & "                                                                                                                 " & vbNewLine
                txtfrmhelp = txtfrmhelp & "If grp_di_int_factor_0.CheckState = 0 Then                                                                       " & vbNewLine
                txtfrmhelp = txtfrmhelp & "di_int_factor(intChoiceAxisNo) = di_int_factor(intChoiceAxisNo) - CInt(di_int_factor(intChoiceAxisNo) And temp)  " & vbNewLine
                txtfrmhelp = txtfrmhelp & "ElseIf grp_di_int_factor_0.CheckState = 1 Then                                                                   " & vbNewLine
                txtfrmhelp = txtfrmhelp & "    di_int_factor(intChoiceAxisNo) = di_int_factor(intChoiceAxisNo) Or temp                                      " & vbNewLine
                txtfrmhelp = txtfrmhelp & "End If                                                                                                           " & vbNewLine
                txtfrmhelp = txtfrmhelp & "                                                                                                                 " & vbNewLine
                txtfrmhelp = txtfrmhelp & "B_8144_set_gpio_interrupt_factor(intChoiceAxisNo, di_int_factor(intChoiceAxisNo))                                " & vbNewLine
            Case "grp_di_int_factor_14"
                txtfrmhelp = ""
                txtfrmhelp = txtfrmhelp & "temp = 2 ^ 14                                                                                                    " & vbNewLine
                txtfrmhelp = txtfrmhelp & "                                                                                                                 " & vbNewLine
                txtfrmhelp = txtfrmhelp & "If grp_di_int_factor_0.CheckState = 0 Then                                                                       " & vbNewLine
                txtfrmhelp = txtfrmhelp & "di_int_factor(intChoiceAxisNo) = di_int_factor(intChoiceAxisNo) - CInt(di_int_factor(intChoiceAxisNo) And temp)  " & vbNewLine
                txtfrmhelp = txtfrmhelp & "ElseIf grp_di_int_factor_0.CheckState = 1 Then                                                                   " & vbNewLine
                txtfrmhelp = txtfrmhelp & "    di_int_factor(intChoiceAxisNo) = di_int_factor(intChoiceAxisNo) Or temp                                      " & vbNewLine
                txtfrmhelp = txtfrmhelp & "End If                                                                                                           " & vbNewLine
                txtfrmhelp = txtfrmhelp & "                                                                                                                 " & vbNewLine
                txtfrmhelp = txtfrmhelp & "B_8144_set_gpio_interrupt_factor(intChoiceAxisNo, di_int_factor(intChoiceAxisNo))                                " & vbNewLine
            Case "grp_di_int_factor_15"
                txtfrmhelp = ""
                txtfrmhelp = txtfrmhelp & "temp = 2 ^ 15                                                                                                    " & vbNewLine
                txtfrmhelp = txtfrmhelp & "                                                                                                                 " & vbNewLine
                txtfrmhelp = txtfrmhelp & "If grp_di_int_factor_0.CheckState = 0 Then                                                                       " & vbNewLine
                txtfrmhelp = txtfrmhelp & "di_int_factor(intChoiceAxisNo) = di_int_factor(intChoiceAxisNo) - CInt(di_int_factor(intChoiceAxisNo) And temp)  " & vbNewLine
                txtfrmhelp = txtfrmhelp & "ElseIf grp_di_int_factor_0.CheckState = 1 Then                                                                   " & vbNewLine
                txtfrmhelp = txtfrmhelp & "    di_int_factor(intChoiceAxisNo) = di_int_factor(intChoiceAxisNo) Or temp                                      " & vbNewLine
                txtfrmhelp = txtfrmhelp & "End If                                                                                                           " & vbNewLine
                txtfrmhelp = txtfrmhelp & "                                                                                                                 " & vbNewLine
                txtfrmhelp = txtfrmhelp & "B_8144_set_gpio_interrupt_factor(intChoiceAxisNo, di_int_factor(intChoiceAxisNo))                                " & vbNewLine

            Case "grp_IO_Sensitivity_0"
                txtfrmhelp = ""
                txtfrmhelp = txtfrmhelp & "io_sensitivity(intChoiceAxisNo) = 0" & vbNewLine
                txtfrmhelp = txtfrmhelp & "                                                         " & vbNewLine
                txtfrmhelp = txtfrmhelp & "B_8144_set_mio_sensitivity(intChoiceAxisNo, io_sensitivity(intChoiceAxisNo))" & vbNewLine
            Case "grp_IO_Sensitivity_1"
                txtfrmhelp = ""
                txtfrmhelp = txtfrmhelp & "io_sensitivity(intChoiceAxisNo) = 1" & vbNewLine
                txtfrmhelp = txtfrmhelp & "                                                         " & vbNewLine
                txtfrmhelp = txtfrmhelp & "B_8144_set_mio_sensitivity(intChoiceAxisNo, io_sensitivity(intChoiceAxisNo))" & vbNewLine
            Case "grp_ORG_Stop_Enable_0"
                txtfrmhelp = ""
                txtfrmhelp = txtfrmhelp & "org_enable(intChoiceAxisNo) = 0" & vbNewLine
                txtfrmhelp = txtfrmhelp & "                                                         " & vbNewLine
                txtfrmhelp = txtfrmhelp & "B_8144_enable_org_stop(intChoiceAxisNo, org_enable(intChoiceAxisNo))" & vbNewLine
            Case "grp_ORG_Stop_Enable_1"
                txtfrmhelp = ""
                txtfrmhelp = txtfrmhelp & "org_enable(intChoiceAxisNo) = 1" & vbNewLine
                txtfrmhelp = txtfrmhelp & "                                                         " & vbNewLine
                txtfrmhelp = txtfrmhelp & "B_8144_enable_org_stop(intChoiceAxisNo, org_enable(intChoiceAxisNo))" & vbNewLine
            Case "grp_PulseLogic_0"
                txtfrmhelp = ""
                txtfrmhelp = txtfrmhelp & "PLS_output_logic(intChoiceAxisNo) = 0" & vbNewLine
                txtfrmhelp = txtfrmhelp & "                                                         " & vbNewLine
                txtfrmhelp = txtfrmhelp & "B_8144_set_pls_outmode(intChoiceAxisNo, PLS_output_logic(intChoiceAxisNo))" & vbNewLine
            Case "grp_PulseLogic_1"
                txtfrmhelp = ""
                txtfrmhelp = txtfrmhelp & "PLS_output_logic(intChoiceAxisNo) = 1" & vbNewLine
                txtfrmhelp = txtfrmhelp & "                                                         " & vbNewLine
                txtfrmhelp = txtfrmhelp & "B_8144_set_pls_outmode(intChoiceAxisNo, PLS_output_logic(intChoiceAxisNo))" & vbNewLine
            Case "grp_SD_Singal_Enable_0"
                txtfrmhelp = ""
                txtfrmhelp = txtfrmhelp & "sd_enable(intChoiceAxisNo) = 0" & vbNewLine
                txtfrmhelp = txtfrmhelp & "                                                         " & vbNewLine
                txtfrmhelp = txtfrmhelp & "B_8144_enable_sd_signal(intChoiceAxisNo, sd_enable(intChoiceAxisNo))" & vbNewLine
            Case "grp_SD_Singal_Enable_1"
                txtfrmhelp = ""
                txtfrmhelp = txtfrmhelp & "sd_enable(intChoiceAxisNo) = 1" & vbNewLine
                txtfrmhelp = txtfrmhelp & "                                                         " & vbNewLine
                txtfrmhelp = txtfrmhelp & "B_8144_enable_sd_signal(intChoiceAxisNo, sd_enable(intChoiceAxisNo))" & vbNewLine

            Case "Next_Card"
                txtfrmhelp = "intChoiceCardNo = intChoiceCardNo + 1"
            Case "Next_Axis"
                txtfrmhelp = "intChoiceAxisNo = intChoiceAxisNo + 1"
        End Select
        frmhelpa.TextBox1.Text = txtfrmhelp
    End Sub
End Class
