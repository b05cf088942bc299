' Shows and edits one motion-card axis's settings on a Windows form. DisplayData copies values
' from module-level arrays, indexed by intChoiceAxisNo, into radio buttons, check boxes and text
' boxes. The Next Card and Next Axis buttons run a selection routine and then redraw through
' DisplayData and DisplayCardInfo. Each CheckedChanged handler works the other way: it stores its
' value in the same array slot and at once sends the related setting group to the card through a
' B_8154_set_* call. The arrays are the state that display and editing share, and every driver
' call takes its other arguments from them.
Partial Friend Class Config54
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Brings every control in line with the arrays for the current axis; the Next buttons call it
    ''' after changing the selection. Two-button groups share one pattern: the _1 button takes the
    ''' stored value by implicit Boolean conversion and the _0 button takes its negation, so 0
    ''' checks _0 and any nonzero value, not only 1, checks _1. When a Checked value changes here
    ''' while the form is loaded, that button's handler below runs and writes the same value back to
    ''' the array and the card.
    ''' </summary>
    Private Sub DisplayData()
        ' Example: alm_logic = 1 checks grp_alm_logic_1 and clears grp_alm_logic_0; alm_logic = 0
        ' gives the reverse.
        grp_alm_logic_1.Checked = alm_logic(intChoiceAxisNo)
        grp_alm_logic_0.Checked = Not CBool(alm_logic(intChoiceAxisNo))

        grp_alm_mode_1.Checked = alm_mode(intChoiceAxisNo)
        grp_alm_mode_0.Checked = Not CBool(alm_mode(intChoiceAxisNo))

        grp_inp_logic_1.Checked = inp_logic(intChoiceAxisNo)
        grp_inp_logic_0.Checked = Not CBool(inp_logic(intChoiceAxisNo))

        grp_inp_enable_1.Checked = inp_enable(intChoiceAxisNo)
        grp_inp_enable_0.Checked = Not CBool(inp_enable(intChoiceAxisNo))

        grp_LIMIT_Logic_1.Checked = LIMIT_Logic(intChoiceAxisNo)
        grp_LIMIT_Logic_0.Checked = Not CBool(LIMIT_Logic(intChoiceAxisNo))

        ' The soft-limit enable flag drives the pair named grp_el_enable, and further down the
        ' same flag decides whether the soft-limit mode group can be used.
        grp_el_enable_1.Checked = Soft_Limit_enable(intChoiceAxisNo)
        grp_el_enable_0.Checked = Not CBool(Soft_Limit_enable(intChoiceAxisNo))

        grp_org_logic_1.Checked = org_logic(intChoiceAxisNo)
        grp_org_logic_0.Checked = Not CBool(org_logic(intChoiceAxisNo))

        grp_EZ_logic_1.Checked = ez_logic(intChoiceAxisNo)
        grp_EZ_logic_0.Checked = Not CBool(ez_logic(intChoiceAxisNo))

        grp_ltc_logic_1.Checked = ltc_logic(intChoiceAxisNo)
        grp_ltc_logic_0.Checked = Not CBool(ltc_logic(intChoiceAxisNo))

        grp_ltc_src_1.Checked = ltc_src(intChoiceAxisNo)
        grp_ltc_src_0.Checked = Not CBool(ltc_src(intChoiceAxisNo))

        grp_pcs_logic_1.Checked = pcs_logic(intChoiceAxisNo)
        grp_pcs_logic_0.Checked = Not CBool(pcs_logic(intChoiceAxisNo))

        grp_erc_logic_1.Checked = erc_logic(intChoiceAxisNo)
        grp_erc_logic_0.Checked = Not CBool(erc_logic(intChoiceAxisNo))

        grp_gpio_logic_1.Checked = gpio_logic(intChoiceAxisNo)
        grp_gpio_logic_0.Checked = Not CBool(gpio_logic(intChoiceAxisNo))

        ' Groups with more than two values are first cleared, then the button whose index equals
        ' the stored code is checked; a code outside 0 to 3 leaves all four unchecked.
        grp_erc_mode_0.Checked = False
        grp_erc_mode_1.Checked = False
        grp_erc_mode_2.Checked = False
        grp_erc_mode_3.Checked = False

        If erc_mode(intChoiceAxisNo) = 0 Then
            grp_erc_mode_0.Checked = True
        ElseIf erc_mode(intChoiceAxisNo) = 1 Then
            grp_erc_mode_1.Checked = True
        ElseIf erc_mode(intChoiceAxisNo) = 2 Then
            grp_erc_mode_2.Checked = True
        ElseIf erc_mode(intChoiceAxisNo) = 3 Then
            grp_erc_mode_3.Checked = True
        End If


        ' Pulse width codes 0 to 6 use the same clear-then-select scheme, one button per code.
        grp_ERC_Pulse_Width_0.Checked = False
        grp_ERC_Pulse_Width_1.Checked = False
        grp_ERC_Pulse_Width_2.Checked = False
        grp_ERC_Pulse_Width_3.Checked = False
        grp_ERC_Pulse_Width_4.Checked = False
        grp_ERC_Pulse_Width_5.Checked = False
        grp_ERC_Pulse_Width_6.Checked = False

        If ERC_Pulse_Width(intChoiceAxisNo) = 0 Then
            grp_ERC_Pulse_Width_0.Checked = True
        ElseIf ERC_Pulse_Width(intChoiceAxisNo) = 1 Then
            grp_ERC_Pulse_Width_1.Checked = True
        ElseIf ERC_Pulse_Width(intChoiceAxisNo) = 2 Then
            grp_ERC_Pulse_Width_2.Checked = True
        ElseIf ERC_Pulse_Width(intChoiceAxisNo) = 3 Then
            grp_ERC_Pulse_Width_3.Checked = True
        ElseIf ERC_Pulse_Width(intChoiceAxisNo) = 4 Then
            grp_ERC_Pulse_Width_4.Checked = True
        ElseIf ERC_Pulse_Width(intChoiceAxisNo) = 5 Then
            grp_ERC_Pulse_Width_5.Checked = True
        ElseIf ERC_Pulse_Width(intChoiceAxisNo) = 6 Then
            grp_ERC_Pulse_Width_6.Checked = True
        End If


        ' The hardware limit mode pair has set_ names but follows the same value and negation
        ' pattern as the grp_ pairs.
        set_Hardware_Limit_mode_1.Checked = Limit_mode(intChoiceAxisNo)
        set_Hardware_Limit_mode_0.Checked = Not CBool(Limit_mode(intChoiceAxisNo))

        ' The soft limit mode group is disabled when soft limits are off and enabled when they
        ' are on.
        If Soft_Limit_enable(intChoiceAxisNo) = 0 Then
            grp_set_Soft_Limit_mode.Enabled = False
        Else
            grp_set_Soft_Limit_mode.Enabled = True
        End If

        grp_sd_logic_1.Checked = sd_logic(intChoiceAxisNo)
        grp_sd_logic_0.Checked = Not CBool(sd_logic(intChoiceAxisNo))

        grp_sd_enable_1.Checked = sd_enable(intChoiceAxisNo)
        grp_sd_enable_0.Checked = Not CBool(sd_enable(intChoiceAxisNo))

        grp_sd_mode_1.Checked = sd_mode(intChoiceAxisNo)
        grp_sd_mode_0.Checked = Not CBool(sd_mode(intChoiceAxisNo))

        grp_sd_latch_1.Checked = sd_latch(intChoiceAxisNo)
        grp_sd_latch_0.Checked = Not CBool(sd_latch(intChoiceAxisNo))


        ' Output mode codes 0 to 7 map to eight buttons by index; an unmatched code leaves none
        ' checked.
        grp_PLS_outmode_0.Checked = False
        grp_PLS_outmode_1.Checked = False
        grp_PLS_outmode_2.Checked = False
        grp_PLS_outmode_3.Checked = False
        grp_PLS_outmode_4.Checked = False
        grp_PLS_outmode_5.Checked = False
        grp_PLS_outmode_6.Checked = False
        grp_PLS_outmode_7.Checked = False

        If PLS_outmode(intChoiceAxisNo) = 0 Then
            grp_PLS_outmode_0.Checked = True
        ElseIf PLS_outmode(intChoiceAxisNo) = 1 Then
            grp_PLS_outmode_1.Checked = True
        ElseIf PLS_outmode(intChoiceAxisNo) = 2 Then
            grp_PLS_outmode_2.Checked = True
        ElseIf PLS_outmode(intChoiceAxisNo) = 3 Then
            grp_PLS_outmode_3.Checked = True
        ElseIf PLS_outmode(intChoiceAxisNo) = 4 Then
            grp_PLS_outmode_4.Checked = True
        ElseIf PLS_outmode(intChoiceAxisNo) = 5 Then
            grp_PLS_outmode_5.Checked = True
        ElseIf PLS_outmode(intChoiceAxisNo) = 6 Then
            grp_PLS_outmode_6.Checked = True
        ElseIf PLS_outmode(intChoiceAxisNo) = 7 Then
            grp_PLS_outmode_7.Checked = True
        End If

        grp_Feedback_Src_1.Checked = Feedback_Src(intChoiceAxisNo)
        grp_Feedback_Src_0.Checked = Not CBool(Feedback_Src(intChoiceAxisNo))

        ' The limit values reach Text by implicit string conversion, unlike move_ratio below,
        ' which goes through Str.
        set_soft_PLUS_Limit.Text = PLUS_Limit(intChoiceAxisNo)

        set_soft_NEG_Limit.Text = NEG_Limit(intChoiceAxisNo)

        ' These two groups are not cleared first, so only the matching button is set; a code
        ' outside the listed range leaves the group's earlier selection as it was.
        If Soft_Limit_mode(intChoiceAxisNo) = 0 Then
            set_Soft_Limit_mode_0.Checked = True
        ElseIf Soft_Limit_mode(intChoiceAxisNo) = 1 Then
            set_Soft_Limit_mode_1.Checked = True
        ElseIf Soft_Limit_mode(intChoiceAxisNo) = 2 Then
            set_Soft_Limit_mode_2.Checked = True
        End If

        ' PIN23 codes 0 to 5 pick one of six gpio input buttons by index.
        If PIN23(intChoiceAxisNo) = 0 Then
            Set_gpio_input_0.Checked = True
        ElseIf PIN23(intChoiceAxisNo) = 1 Then
            Set_gpio_input_1.Checked = True
        ElseIf PIN23(intChoiceAxisNo) = 2 Then
            Set_gpio_input_2.Checked = True
        ElseIf PIN23(intChoiceAxisNo) = 3 Then
            Set_gpio_input_3.Checked = True
        ElseIf PIN23(intChoiceAxisNo) = 4 Then
            Set_gpio_input_4.Checked = True
        ElseIf PIN23(intChoiceAxisNo) = 5 Then
            Set_gpio_input_5.Checked = True
        End If

        ' Input mode codes 0 to 3 are cleared and selected like the output mode group.
        grp_PLS_Iptmode_0.Checked = False
        grp_PLS_Iptmode_1.Checked = False
        grp_PLS_Iptmode_2.Checked = False
        grp_PLS_Iptmode_3.Checked = False
        If PLS_Iptmode(intChoiceAxisNo) = 0 Then
            grp_PLS_Iptmode_0.Checked = True
        ElseIf PLS_Iptmode(intChoiceAxisNo) = 1 Then
            grp_PLS_Iptmode_1.Checked = True
        ElseIf PLS_Iptmode(intChoiceAxisNo) = 2 Then
            grp_PLS_Iptmode_2.Checked = True
        ElseIf PLS_Iptmode(intChoiceAxisNo) = 3 Then
            grp_PLS_Iptmode_3.Checked = True
        End If

        grp_PLS_logic_1.Checked = PLS_logic(intChoiceAxisNo)
        grp_PLS_logic_0.Checked = Not CBool(PLS_logic(intChoiceAxisNo))

        ' Str puts a leading space before a non-negative number, so a ratio of 2 appears as " 2".
        txt_move_ratio.Text = Str(move_ratio(intChoiceAxisNo))


        '處理中斷功能改變方式.
        check1_flag = 1
        ' 載入中斷因素 bit 0
        If (int_factor(intChoiceAxisNo) And 1) > 0 Then
            grp_chk_int_factor_0.CheckState = System.Windows.Forms.CheckState.Checked
        Else
            grp_chk_int_factor_0.CheckState = System.Windows.Forms.CheckState.Unchecked
        End If
        ' 載入中斷因素 bit 1
        If (int_factor(intChoiceAxisNo) And 2) > 0 Then
            grp_chk_int_factor_1.CheckState = System.Windows.Forms.CheckState.Checked
        Else
            grp_chk_int_factor_1.CheckState = System.Windows.Forms.CheckState.Unchecked
        End If
        ' 載入中斷因素 bit 2
        If (int_factor(intChoiceAxisNo) And 4) > 0 Then
            grp_chk_int_factor_2.CheckState = System.Windows.Forms.CheckState.Checked
        Else
            grp_chk_int_factor_2.CheckState = System.Windows.Forms.CheckState.Unchecked
        End If
        ' 載入中斷因素 bit 4
        If (int_factor(intChoiceAxisNo) And 16) > 0 Then
            grp_chk_int_factor_3.CheckState = System.Windows.Forms.CheckState.Checked
        Else
            grp_chk_int_factor_3.CheckState = System.Windows.Forms.CheckState.Unchecked
        End If
        ' 載入中斷因素 bit 5
        If (int_factor(intChoiceAxisNo) And 32) > 0 Then
            grp_chk_int_factor_4.CheckState = System.Windows.Forms.CheckState.Checked
        Else
            grp_chk_int_factor_4.CheckState = System.Windows.Forms.CheckState.Unchecked
        End If
        ' 載入中斷因素 bit 6
        If (int_factor(intChoiceAxisNo) And 64) > 0 Then
            grp_chk_int_factor_5.CheckState = System.Windows.Forms.CheckState.Checked
        Else
            grp_chk_int_factor_5.CheckState = System.Windows.Forms.CheckState.Unchecked
        End If
        ' 載入中斷因素 bit 7
        If (int_factor(intChoiceAxisNo) And 128) > 0 Then
            grp_chk_int_factor_6.CheckState = System.Windows.Forms.CheckState.Checked
        Else
            grp_chk_int_factor_6.CheckState = System.Windows.Forms.CheckState.Unchecked
        End If

        ' 載入中斷因素 bit 10
        If (int_factor(intChoiceAxisNo) And 1024) > 0 Then
            grp_chk_int_factor_7.CheckState = System.Windows.Forms.CheckState.Checked
        Else
            grp_chk_int_factor_7.CheckState = System.Windows.Forms.CheckState.Unchecked
        End If
        ' 載入中斷因素 bit 11
        If (int_factor(intChoiceAxisNo) And 2048) > 0 Then
            grp_chk_int_factor_8.CheckState = System.Windows.Forms.CheckState.Checked
        Else
            grp_chk_int_factor_8.CheckState = System.Windows.Forms.CheckState.Unchecked
        End If
        ' 載入中斷因素 bit 12
        If (int_factor(intChoiceAxisNo) And 4096) > 0 Then
            grp_chk_int_factor_9.CheckState = System.Windows.Forms.CheckState.Checked
        Else
            grp_chk_int_factor_9.CheckState = System.Windows.Forms.CheckState.Unchecked
        End If
        ' 載入中斷因素 bit 14
        If (int_factor(intChoiceAxisNo) And 16384) > 0 Then
            grp_chk_int_factor_10.CheckState = System.Windows.Forms.CheckState.Checked
        Else
            grp_chk_int_factor_10.CheckState = System.Windows.Forms.CheckState.Unchecked
        End If
        ' 載入中斷因素 bit 15
        If (int_factor(intChoiceAxisNo) And &H8000) > 0 Then
            grp_chk_int_factor_11.CheckState = System.Windows.Forms.CheckState.Checked
        Else
            grp_chk_int_factor_11.CheckState = System.Windows.Forms.CheckState.Unchecked
        End If
        ' 載入中斷因素 bit 16
        If (int_factor(intChoiceAxisNo) And &H10000) > 0 Then
            grp_chk_int_factor_12.CheckState = System.Windows.Forms.CheckState.Checked
        Else
            grp_chk_int_factor_12.CheckState = System.Windows.Forms.CheckState.Unchecked
        End If

        check1_flag = 0

        ' Because of Str's leading space, card 0 appears as "Card no : Card  0", with two spaces
        ' before the digit; the axis label behaves the same way.
        Configurate_Card_Label.Text = "Card no : Card " & Str(intChoiceCardNo)
        Configurate_Axis_Label.Text = "Axis no : Axis " & Str(intChoiceAxisNo)

    End Sub
    ''' <summary>
    ''' Runs NextChoiceCardNo on CARDS_PCI_8154_Status and then redraws. The two display calls come
    ''' after it, so they show the card and axis numbers that call leaves behind.
    ''' </summary>
    Private Sub Next_Card_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Next_Card.Click
        Call NextChoiceCardNo(CARDS_PCI_8154_Status)
        Call DisplayData()
        Call DisplayCardInfo()

    End Sub

    ''' <summary>
    ''' Same sequence as Next_Card_Click but through NextCoiceAxisNo; DisplayData has to follow it,
    ''' or the controls would still show the arrays at the previous axis index.
    ''' </summary>
    Private Sub Next_Axis_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Next_Axis.Click
        Call NextCoiceAxisNo(CARDS_PCI_8154_Status)
        Call DisplayData()
        Call DisplayCardInfo()


    End Sub
    ''' <summary>
    ''' Handlers come in pairs, one per button. When one radio button is checked, its partner is
    ''' unchecked, and both raise CheckedChanged. The sender.Checked test lets only the newly
    ''' selected button store its value and call the driver, so each change is sent once. sender is
    ''' typed Object, so Checked is looked up at run time.
    ''' </summary>
    Private Sub grp_alm_logic_0_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles grp_alm_logic_0.CheckedChanged
        ' The handler goes on only while DefInstance.IsLoaded is True; when it is False, the
        ' click is neither stored nor sent to the driver. Every handler below starts with the same
        ' check.
        If Not DefInstance.IsLoaded Then Exit Sub
        If sender.Checked Then
            alm_logic(intChoiceAxisNo) = 0
            ' B_8154_set_alm takes logic and mode together, so the mode is read back from
            ' alm_mode. That slot must hold the axis's current mode, or this call would change the
            ' mode on the card as well.
            B_8154_set_alm(intChoiceAxisNo, alm_logic(intChoiceAxisNo), alm_mode(intChoiceAxisNo))
        End If
    End Sub

    Private Sub grp_alm_logic_1_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles grp_alm_logic_1.CheckedChanged
        If Not DefInstance.IsLoaded Then Exit Sub
        If sender.Checked Then
            alm_logic(intChoiceAxisNo) = 1
            B_8154_set_alm(intChoiceAxisNo, alm_logic(intChoiceAxisNo), alm_mode(intChoiceAxisNo))
        End If

    End Sub

    ''' <summary>
    ''' Mirrors the logic handlers: the new mode is stored and sent along with the unchanged logic
    ''' value from alm_logic.
    ''' </summary>
    Private Sub grp_alm_mode_0_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles grp_alm_mode_0.CheckedChanged
        If Not DefInstance.IsLoaded Then Exit Sub
        If sender.Checked Then

            alm_mode(intChoiceAxisNo) = 0
            B_8154_set_alm(intChoiceAxisNo, alm_logic(intChoiceAxisNo), alm_mode(intChoiceAxisNo))
        End If


    End Sub

    Private Sub grp_alm_mode_1_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles grp_alm_mode_1.CheckedChanged
        If Not DefInstance.IsLoaded Then Exit Sub
        If sender.Checked Then
            alm_mode(intChoiceAxisNo) = 1
            B_8154_set_alm(intChoiceAxisNo, alm_logic(intChoiceAxisNo), alm_mode(intChoiceAxisNo))
        End If
    End Sub

    Private Sub grp_inp_logic_0_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles grp_inp_logic_0.CheckedChanged
        If Not DefInstance.IsLoaded Then Exit Sub
        If sender.Checked Then

            inp_logic(intChoiceAxisNo) = 0
            ' B_8154_set_inp takes the enable flag before the logic value. Both come from the
            ' arrays, so a logic change resends the current enable flag.
            B_8154_set_inp(intChoiceAxisNo, inp_enable(intChoiceAxisNo), inp_logic(intChoiceAxisNo))
        End If
    End Sub

    Private Sub grp_inp_logic_1_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles grp_inp_logic_1.CheckedChanged
        If Not DefInstance.IsLoaded Then Exit Sub
        If sender.Checked Then
            inp_logic(intChoiceAxisNo) = 1
            B_8154_set_inp(intChoiceAxisNo, inp_enable(intChoiceAxisNo), inp_logic(intChoiceAxisNo))
        End If
    End Sub

    ''' <summary>
    ''' An enable change sends the new flag with the stored inp_logic, which the call needs in
    ''' second position.
    ''' </summary>
    Private Sub grp_inp_enable_0_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles grp_inp_enable_0.CheckedChanged
        If Not DefInstance.IsLoaded Then Exit Sub
        If sender.Checked Then
            inp_enable(intChoiceAxisNo) = 0
            B_8154_set_inp(intChoiceAxisNo, inp_enable(intChoiceAxisNo), inp_logic(intChoiceAxisNo))
        End If
    End Sub

    Private Sub grp_inp_enable_1_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles grp_inp_enable_1.CheckedChanged
        If Not DefInstance.IsLoaded Then Exit Sub
        If sender.Checked Then
            inp_enable(intChoiceAxisNo) = 1
            B_8154_set_inp(intChoiceAxisNo, inp_enable(intChoiceAxisNo), inp_logic(intChoiceAxisNo))
        End If
    End Sub

    Private Sub grp_erc_logic_0_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles grp_erc_logic_0.CheckedChanged
        If Not DefInstance.IsLoaded Then Exit Sub
        If sender.Checked Then
            erc_logic(intChoiceAxisNo) = 0
            ' B_8154_set_erc takes logic, pulse width and mode, in that order. All three are sent
            ' together, so each ERC handler resends the two settings it leaves unchanged.
            B_8154_set_erc(intChoiceAxisNo, erc_logic(intChoiceAxisNo), ERC_Pulse_Width(intChoiceAxisNo), erc_mode(intChoiceAxisNo))
        End If
    End Sub

    Private Sub grp_erc_logic_1_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles grp_erc_logic_1.CheckedChanged
        If Not DefInstance.IsLoaded Then Exit Sub
        If sender.Checked Then
            erc_logic(intChoiceAxisNo) = 1
            B_8154_set_erc(intChoiceAxisNo, erc_logic(intChoiceAxisNo), ERC_Pulse_Width(intChoiceAxisNo), erc_mode(intChoiceAxisNo))
        End If
    End Sub

    Private Sub grp_ERC_Pulse_Width_0_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles grp_ERC_Pulse_Width_0.CheckedChanged
        If Not DefInstance.IsLoaded Then Exit Sub
        If sender.Checked Then
            ERC_Pulse_Width(intChoiceAxisNo) = 0
            ' The pulse width handlers pass the code as a literal instead of reading the array
            ' back. It is the value just stored, so ERC_Pulse_Width and the card stay equal.
            B_8154_set_erc(intChoiceAxisNo, erc_logic(intChoiceAxisNo), 0, erc_mode(intChoiceAxisNo))
        End If
    End Sub

    Private Sub grp_ERC_Pulse_Width_1_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles grp_ERC_Pulse_Width_1.CheckedChanged
        If Not DefInstance.IsLoaded Then Exit Sub
        If sender.Checked Then
            ERC_Pulse_Width(intChoiceAxisNo) = 1
            B_8154_set_erc(intChoiceAxisNo, erc_logic(intChoiceAxisNo), 1, erc_mode(intChoiceAxisNo))
        End If
    End Sub

    Private Sub grp_ERC_Pulse_Width_2_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles grp_ERC_Pulse_Width_2.CheckedChanged
        If Not DefInstance.IsLoaded Then Exit Sub
        If sender.Checked Then
            ERC_Pulse_Width(intChoiceAxisNo) = 2
            B_8154_set_erc(intChoiceAxisNo, erc_logic(intChoiceAxisNo), 2, erc_mode(intChoiceAxisNo))
        End If
    End Sub

    Private Sub grp_ERC_Pulse_Width_3_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles grp_ERC_Pulse_Width_3.CheckedChanged
        If Not DefInstance.IsLoaded Then Exit Sub
        If sender.Checked Then
            ERC_Pulse_Width(intChoiceAxisNo) = 3
            B_8154_set_erc(intChoiceAxisNo, erc_logic(intChoiceAxisNo), 3, erc_mode(intChoiceAxisNo))
        End If
    End Sub

    Private Sub grp_ERC_Pulse_Width_4_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles grp_ERC_Pulse_Width_4.CheckedChanged
        If Not DefInstance.IsLoaded Then Exit Sub
        If sender.Checked Then
            ERC_Pulse_Width(intChoiceAxisNo) = 4
            B_8154_set_erc(intChoiceAxisNo, erc_logic(intChoiceAxisNo), 4, erc_mode(intChoiceAxisNo))
        End If
    End Sub

    Private Sub grp_ERC_Pulse_Width_5_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles grp_ERC_Pulse_Width_5.CheckedChanged
        If Not DefInstance.IsLoaded Then Exit Sub
        If sender.Checked Then
            ERC_Pulse_Width(intChoiceAxisNo) = 5
            B_8154_set_erc(intChoiceAxisNo, erc_logic(intChoiceAxisNo), 5, erc_mode(intChoiceAxisNo))
        End If

    End Sub

    ''' <summary>
    ''' Code 6 is the highest pulse width that DisplayData can select; the seven handlers for codes
    ''' 0 to 6 match its seven buttons one to one.
    ''' </summary>
    Private Sub grp_ERC_Pulse_Width_6_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles grp_ERC_Pulse_Width_6.CheckedChanged
        If Not DefInstance.IsLoaded Then Exit Sub
        If sender.Checked Then
            ERC_Pulse_Width(intChoiceAxisNo) = 6
            B_8154_set_erc(intChoiceAxisNo, erc_logic(intChoiceAxisNo), 6, erc_mode(intChoiceAxisNo))
        End If
    End Sub

    ''' <summary>
    ''' erc_mode codes 0 to 3 match the four buttons DisplayData selects; each handler stores its
    ''' code and resends the whole ERC group with the current logic and pulse width.
    ''' </summary>
    Private Sub grp_erc_mode_0_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles grp_erc_mode_0.CheckedChanged
        If Not DefInstance.IsLoaded Then Exit Sub
        If sender.Checked Then
            erc_mode(intChoiceAxisNo) = 0
            B_8154_set_erc(intChoiceAxisNo, erc_logic(intChoiceAxisNo), ERC_Pulse_Width(intChoiceAxisNo), erc_mode(intChoiceAxisNo))
        End If
    End Sub

    Private Sub grp_erc_mode_1_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles grp_erc_mode_1.CheckedChanged
        If Not DefInstance.IsLoaded Then Exit Sub
        If sender.Checked Then
            erc_mode(intChoiceAxisNo) = 1
            B_8154_set_erc(intChoiceAxisNo, erc_logic(intChoiceAxisNo), ERC_Pulse_Width(intChoiceAxisNo), erc_mode(intChoiceAxisNo))
        End If
    End Sub

    Private Sub grp_erc_mode_2_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles grp_erc_mode_2.CheckedChanged
        If Not DefInstance.IsLoaded Then Exit Sub
        If sender.Checked Then
            erc_mode(intChoiceAxisNo) = 2
            B_8154_set_erc(intChoiceAxisNo, erc_logic(intChoiceAxisNo), ERC_Pulse_Width(intChoiceAxisNo), erc_mode(intChoiceAxisNo))
        End If
    End Sub

    Private Sub grp_erc_mode_3_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles grp_erc_mode_3.CheckedChanged
        If Not DefInstance.IsLoaded Then Exit Sub
        If sender.Checked Then
            erc_mode(intChoiceAxisNo) = 3
            B_8154_set_erc(intChoiceAxisNo, erc_logic(intChoiceAxisNo), ERC_Pulse_Width(intChoiceAxisNo), erc_mode(intChoiceAxisNo))
        End If
    End Sub


    ''' <summary>
    ''' LIMIT_Logic goes to B_8154_set_limit_logic on its own, so unlike the alarm, INP and ERC
    ''' handlers, these send no companion values.
    ''' </summary>
    Private Sub grp_LIMIT_Logic_0_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles grp_LIMIT_Logic_0.CheckedChanged
        If Not DefInstance.IsLoaded Then Exit Sub
        If sender.Checked Then
            LIMIT_Logic(intChoiceAxisNo) = 0
            B_8154_set_limit_logic(intChoiceAxisNo, LIMIT_Logic(intChoiceAxisNo))
        End If
    End Sub

    ''' <summary>
    ''' Stores code 1, which DisplayData shows by checking grp_LIMIT_Logic_1, and applies it to the
    ''' card at once.
    ''' </summary>
    Private Sub grp_LIMIT_Logic_1_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles grp_LIMIT_Logic_1.CheckedChanged
        If Not DefInstance.IsLoaded Then Exit Sub
        If sender.Checked Then
            LIMIT_Logic(intChoiceAxisNo) = 1
            B_8154_set_limit_logic(intChoiceAxisNo, LIMIT_Logic(intChoiceAxisNo))
        End If
    End Sub

End Class
