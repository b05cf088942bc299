' Shows the stored per-axis settings of the currently chosen card and axis on this form, and
' writes each setting the user changes back to the motion card. The settings live in arrays
' indexed by intChoiceAxisNo. DisplayData copies them into radio buttons, check boxes, text boxes
' and labels. The Next Card and Next Axis buttons move the selection and then repaint through
' DisplayData. Each radio-button handler stores its value in the array and then calls the matching
' B_8158_set_* routine, passing the stored values of the other parameters that routine needs.
' Every handler does nothing until Config58_Load has run DisplayData and set DefInstance.IsLoaded.
Option Strict Off
Option Explicit On
Partial Friend Class Config58
	Inherits System.Windows.Forms.Form

	''' <summary>
	''' Fills every control from the arrays at index intChoiceAxisNo, so the selection must already
	''' be moved before this runs. It reads the arrays and writes only to controls; the card is
	''' reached only through the handlers that these control changes may fire.
	''' </summary>
	Private Sub DisplayData()
		' For each two-button pair, the _1 button gets the stored number converted to Boolean,
		' which Option Strict Off allows, and the _0 button gets its negation. So 0 checks _0, and
		' any nonzero value, such as 1 or 5, checks _1.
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

        ' This same Soft_Limit_enable value also decides further down whether the soft limit mode
        ' group is enabled.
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

		' All four buttons are cleared first, and then at most one is checked. A value outside 0
		' to 3 therefore leaves none checked. Because a button that was already checked is cleared
		' and then set again, its CheckedChanged fires with Checked True every time this runs,
		' including when the new axis has the same value as the old one.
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

		' Same clear-then-set pattern for the pulse width. Values 0 to 6 map to buttons _0 to _6,
		' and any other value shows no button checked.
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

        ' The hardware limit mode pair follows the same 0 / nonzero rule as the grp_ pairs,
        ' although these controls carry the set_ prefix.
        set_Hardware_Limit_mode_1.Checked = Limit_mode(intChoiceAxisNo)
        set_Hardware_Limit_mode_0.Checked = Not CBool(Limit_mode(intChoiceAxisNo))

        ' The soft limit mode group is disabled for an axis with Soft_Limit_enable = 0 and
        ' enabled for any other axis.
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

        ' Output mode values 0 to 5 select buttons _0 to _5. Clearing first means a value of 6 or
        ' a negative number leaves the whole group blank.
        grp_PLS_outmode_0.Checked = False
        grp_PLS_outmode_1.Checked = False
        grp_PLS_outmode_2.Checked = False
        grp_PLS_outmode_3.Checked = False
        grp_PLS_outmode_4.Checked = False
        grp_PLS_outmode_5.Checked = False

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
        End If


        ' Feedback_Src follows the two-button rule, so 0 checks _0 and any other value checks _1.
        grp_Feedback_Src_1.Checked = Feedback_Src(intChoiceAxisNo)
        grp_Feedback_Src_0.Checked = Not CBool(Feedback_Src(intChoiceAxisNo))

        ' The limit values are assigned straight to Text, and Option Strict Off turns them into
        ' strings implicitly. They are not formatted with Str as move_ratio is below, so no
        ' leading space is added.
        set_soft_PLUS_Limit.Text = PLUS_Limit(intChoiceAxisNo)
        set_soft_NEG_Limit.Text = NEG_Limit(intChoiceAxisNo)


        ' Unlike the groups above, these buttons are not cleared first. A value outside 0 to 2
        ' leaves checked whichever button was checked before.
        If Soft_Limit_mode(intChoiceAxisNo) = 0 Then
            set_Soft_Limit_mode_0.Checked = True
        ElseIf Soft_Limit_mode(intChoiceAxisNo) = 1 Then
            set_Soft_Limit_mode_1.Checked = True
        ElseIf Soft_Limit_mode(intChoiceAxisNo) = 2 Then
            set_Soft_Limit_mode_2.Checked = True
        End If

        ' PIN23 values 0 to 5 select Set_gpio_input_0 to _5. With no clearing step, any other
        ' value keeps the earlier selection.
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


        ' Input mode values 0 to 3 select buttons _0 to _3, with all four cleared first.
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

        ' PLS_logic uses the same two-button rule, so 0 checks _0 and any nonzero value checks _1.
        grp_PLS_logic_1.Checked = PLS_logic(intChoiceAxisNo)
        grp_PLS_logic_0.Checked = Not CBool(PLS_logic(intChoiceAxisNo))

		' Str puts a leading space before a non-negative number, so a move_ratio of 2 is shown as
		' " 2".
		txt_move_ratio.Text = Str(move_ratio(intChoiceAxisNo))

		' check1_flag stays 1 while the thirteen int_factor check boxes are set from code below,
		' and goes back to 0 once they are done.
		check1_flag = 1
		' Each check box shows one bit of int_factor. Boxes 0 to 12 test the values 1, 2, 4, 16,
		' 32, 64, 128, 1024, 2048, 4096, 16384, 32768 and 65536. For example, an int_factor of
		' 1030 (1024 + 4 + 2) checks boxes 1, 2 and 7 and unchecks the rest. The bits worth 8,
		' 256, 512 and 8192 have no box.
		If (int_factor(intChoiceAxisNo) And 1) > 0 Then
			grp_chk_int_factor_0.CheckState = System.Windows.Forms.CheckState.Checked
		Else
			grp_chk_int_factor_0.CheckState = System.Windows.Forms.CheckState.Unchecked
		End If
		If (int_factor(intChoiceAxisNo) And 2) > 0 Then
			grp_chk_int_factor_1.CheckState = System.Windows.Forms.CheckState.Checked
		Else
			grp_chk_int_factor_1.CheckState = System.Windows.Forms.CheckState.Unchecked
		End If
		If (int_factor(intChoiceAxisNo) And 4) > 0 Then
			grp_chk_int_factor_2.CheckState = System.Windows.Forms.CheckState.Checked
		Else
			grp_chk_int_factor_2.CheckState = System.Windows.Forms.CheckState.Unchecked
		End If

		If (int_factor(intChoiceAxisNo) And 16) > 0 Then
			grp_chk_int_factor_3.CheckState = System.Windows.Forms.CheckState.Checked
		Else
			grp_chk_int_factor_3.CheckState = System.Windows.Forms.CheckState.Unchecked
		End If
		If (int_factor(intChoiceAxisNo) And 32) > 0 Then
			grp_chk_int_factor_4.CheckState = System.Windows.Forms.CheckState.Checked
		Else
			grp_chk_int_factor_4.CheckState = System.Windows.Forms.CheckState.Unchecked
		End If
		If (int_factor(intChoiceAxisNo) And 64) > 0 Then
			grp_chk_int_factor_5.CheckState = System.Windows.Forms.CheckState.Checked
		Else
			grp_chk_int_factor_5.CheckState = System.Windows.Forms.CheckState.Unchecked
		End If
		If (int_factor(intChoiceAxisNo) And 128) > 0 Then
			grp_chk_int_factor_6.CheckState = System.Windows.Forms.CheckState.Checked
		Else
			grp_chk_int_factor_6.CheckState = System.Windows.Forms.CheckState.Unchecked
		End If
		If (int_factor(intChoiceAxisNo) And 1024) > 0 Then
			grp_chk_int_factor_7.CheckState = System.Windows.Forms.CheckState.Checked
		Else
			grp_chk_int_factor_7.CheckState = System.Windows.Forms.CheckState.Unchecked
		End If
		If (int_factor(intChoiceAxisNo) And 2048) > 0 Then
			grp_chk_int_factor_8.CheckState = System.Windows.Forms.CheckState.Checked
		Else
			grp_chk_int_factor_8.CheckState = System.Windows.Forms.CheckState.Unchecked
		End If
		If (int_factor(intChoiceAxisNo) And 4096) > 0 Then
			grp_chk_int_factor_9.CheckState = System.Windows.Forms.CheckState.Checked
		Else
			grp_chk_int_factor_9.CheckState = System.Windows.Forms.CheckState.Unchecked
		End If

		If (int_factor(intChoiceAxisNo) And 16384) > 0 Then
			grp_chk_int_factor_10.CheckState = System.Windows.Forms.CheckState.Checked
		Else
			grp_chk_int_factor_10.CheckState = System.Windows.Forms.CheckState.Unchecked
		End If
		' In VB.NET the literal &H8000 is the Integer 32768, so this box tests the same bit as the
		' decimal 32768 would.
		If (int_factor(intChoiceAxisNo) And &H8000) > 0 Then
			grp_chk_int_factor_11.CheckState = System.Windows.Forms.CheckState.Checked
		Else
			grp_chk_int_factor_11.CheckState = System.Windows.Forms.CheckState.Unchecked
		End If
		If (int_factor(intChoiceAxisNo) And 65536) > 0 Then
			grp_chk_int_factor_12.CheckState = System.Windows.Forms.CheckState.Checked
		Else
			grp_chk_int_factor_12.CheckState = System.Windows.Forms.CheckState.Unchecked
		End If
		' The flag is cleared only after every box has been set, so the whole block runs with it
		' at 1.
		check1_flag = 0

		' Str adds a leading space, so card 0 with axis 3 shows "Card no : Card  0" and "Axis no :
		' Axis  3", each with two spaces before the number.
		Configurate_Card_Label.Text = "Card no : Card " & Str(intChoiceCardNo)
		Configurate_Axis_Label.Text = "Axis no : Axis " & Str(intChoiceAxisNo)
	End Sub

	''' <summary>
	''' The card number is advanced first, because DisplayData and DisplayCardInfo both read the new
	''' selection. Once the form is loaded, the controls that DisplayData changes can send the new
	''' axis's stored values to the card through their handlers.
	''' </summary>
	Private Sub Next_Card_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Next_Card.Click
		Call NextChoiceCardNo(CARDS_PCI_8158_Status)
		Call DisplayData()
		Call DisplayCardInfo()
	End Sub

	''' <summary>
	''' Same order as Next_Card_Click: move the axis selection with NextCoiceAxisNo, then refresh
	''' the controls and the card information.
	''' </summary>
	Private Sub Next_Axis_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Next_Axis.Click
		Call NextCoiceAxisNo(CARDS_PCI_8158_Status)
		Call DisplayData()
		Call DisplayCardInfo()
	End Sub

	''' <summary>
	''' Load_Config58 runs before DisplayData, so whatever it prepares is in place before the
	''' controls are filled from the arrays.
	''' </summary>
	Private Sub Config58_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Load
        Load_Config58()
		Call DisplayData()
        ' The handlers below exit while IsLoaded is False. That is why DisplayData during
        ' load does not send anything to the card. From here on it is True, so each radio button
        ' that DisplayData changes after a Next click fires its handler, and the handler writes
        ' that axis's stored value back to the card.
        DefInstance.IsLoaded = True
	End Sub

    ''' <summary>
    ''' CheckedChanged fires both for the button being unchecked and for the one being checked.
    ''' Testing eventSender.Checked, which is late-bound under Option Strict Off, lets only the
    ''' newly checked button act, so one user click gives one card call. The stored alm_mode is
    ''' passed unchanged next to the new logic value.
    ''' </summary>
    Private Sub grp_alm_logic_0_CheckedChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles grp_alm_logic_0.CheckedChanged
        If DefInstance.IsLoaded = False Then Exit Sub
        If eventSender.Checked Then

            alm_logic(intChoiceAxisNo) = 0
            B_8158_set_alm(intChoiceAxisNo, alm_logic(intChoiceAxisNo), alm_mode(intChoiceAxisNo))
        End If
    End Sub

    ''' <summary>
    ''' Stores 1 as the alarm logic and resends it together with the stored alm_mode, so switching
    ''' logic never changes the mode on the card.
    ''' </summary>
    Private Sub grp_alm_logic_1_CheckedChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles grp_alm_logic_1.CheckedChanged
        If DefInstance.IsLoaded = False Then Exit Sub
        If eventSender.Checked Then

            alm_logic(intChoiceAxisNo) = 1
            B_8158_set_alm(intChoiceAxisNo, alm_logic(intChoiceAxisNo), alm_mode(intChoiceAxisNo))
        End If
    End Sub

    ''' <summary>
    ''' Changing the mode resends the stored alm_logic with it, since B_8158_set_alm takes both
    ''' values in one call.
    ''' </summary>
    Private Sub grp_alm_mode_0_CheckedChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles grp_alm_mode_0.CheckedChanged
        If DefInstance.IsLoaded = False Then Exit Sub
        If eventSender.Checked Then

            alm_mode(intChoiceAxisNo) = 0
            B_8158_set_alm(intChoiceAxisNo, alm_logic(intChoiceAxisNo), alm_mode(intChoiceAxisNo))
        End If
    End Sub

    ''' <summary>
    ''' Stores mode 1 for the current axis and sends it along with that axis's stored logic.
    ''' </summary>
    Private Sub grp_alm_mode_1_CheckedChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles grp_alm_mode_1.CheckedChanged
        If DefInstance.IsLoaded = False Then Exit Sub
        If eventSender.Checked Then

            alm_mode(intChoiceAxisNo) = 1
            B_8158_set_alm(intChoiceAxisNo, alm_logic(intChoiceAxisNo), alm_mode(intChoiceAxisNo))
        End If
    End Sub


    ''' <summary>
    ''' B_8158_set_inp takes the enable value before the logic value. The stored inp_enable goes
    ''' with the new logic.
    ''' </summary>
    Private Sub grp_inp_logic_0_CheckedChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles grp_inp_logic_0.CheckedChanged
        If DefInstance.IsLoaded = False Then Exit Sub
        If eventSender.Checked Then

            inp_logic(intChoiceAxisNo) = 0
            B_8158_set_inp(intChoiceAxisNo, inp_enable(intChoiceAxisNo), inp_logic(intChoiceAxisNo))
        End If
    End Sub

    ''' <summary>
    ''' Sets inp_logic to 1, then resends the whole pair in the order enable, logic.
    ''' </summary>
    Private Sub grp_inp_logic_1_CheckedChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles grp_inp_logic_1.CheckedChanged
        If DefInstance.IsLoaded = False Then Exit Sub
        If eventSender.Checked Then

            inp_logic(intChoiceAxisNo) = 1
            B_8158_set_inp(intChoiceAxisNo, inp_enable(intChoiceAxisNo), inp_logic(intChoiceAxisNo))
        End If
    End Sub

    ''' <summary>
    ''' Disabling stores 0 in inp_enable and still passes the stored inp_logic, so the logic setting
    ''' kept in the array is sent again with it.
    ''' </summary>
    Private Sub grp_inp_enable_0_CheckedChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles grp_inp_enable_0.CheckedChanged
        If DefInstance.IsLoaded = False Then Exit Sub
        If eventSender.Checked Then

            inp_enable(intChoiceAxisNo) = 0
            B_8158_set_inp(intChoiceAxisNo, inp_enable(intChoiceAxisNo), inp_logic(intChoiceAxisNo))
        End If
    End Sub

    ''' <summary>
    ''' Enabling resends the stored logic together with enable 1.
    ''' </summary>
    Private Sub grp_inp_enable_1_CheckedChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles grp_inp_enable_1.CheckedChanged
        If DefInstance.IsLoaded = False Then Exit Sub
        If eventSender.Checked Then

            inp_enable(intChoiceAxisNo) = 1
            B_8158_set_inp(intChoiceAxisNo, inp_enable(intChoiceAxisNo), inp_logic(intChoiceAxisNo))
        End If
    End Sub


	''' <summary>
	''' B_8158_set_erc takes logic, pulse width and mode in that order. The width and mode come from
	''' their arrays, so only the logic changes.
	''' </summary>
	Private Sub grp_erc_logic_0_CheckedChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles grp_erc_logic_0.CheckedChanged
		If DefInstance.IsLoaded = False Then Exit Sub
		If eventSender.Checked Then

			erc_logic(intChoiceAxisNo) = 0
			B_8158_set_erc(intChoiceAxisNo, erc_logic(intChoiceAxisNo), ERC_Pulse_Width(intChoiceAxisNo), erc_mode(intChoiceAxisNo))
		End If
	End Sub

	''' <summary>
	''' Stores logic 1, then sends it with the stored pulse width and mode.
	''' </summary>
	Private Sub grp_erc_logic_1_CheckedChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles grp_erc_logic_1.CheckedChanged
		If DefInstance.IsLoaded = False Then Exit Sub
		If eventSender.Checked Then

			erc_logic(intChoiceAxisNo) = 1
			B_8158_set_erc(intChoiceAxisNo, erc_logic(intChoiceAxisNo), ERC_Pulse_Width(intChoiceAxisNo), erc_mode(intChoiceAxisNo))
		End If
	End Sub

    ''' <summary>
    ''' The pulse width handlers pass their width as a literal that matches the value just stored.
    ''' Logic and mode come from the arrays.
    ''' </summary>
    Private Sub grp_ERC_Pulse_Width_0_CheckedChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles grp_ERC_Pulse_Width_0.CheckedChanged
        If DefInstance.IsLoaded = False Then Exit Sub
        If eventSender.Checked Then

            ERC_Pulse_Width(intChoiceAxisNo) = 0
            B_8158_set_erc(intChoiceAxisNo, erc_logic(intChoiceAxisNo), 0, erc_mode(intChoiceAxisNo))
        End If
	End Sub

    ''' <summary>
    ''' Width 1 goes to both the array and the card call, next to the stored logic and mode.
    ''' </summary>
    Private Sub grp_ERC_Pulse_Width_1_CheckedChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles grp_ERC_Pulse_Width_1.CheckedChanged
        If DefInstance.IsLoaded = False Then Exit Sub
        If eventSender.Checked Then

            ERC_Pulse_Width(intChoiceAxisNo) = 1
            B_8158_set_erc(intChoiceAxisNo, erc_logic(intChoiceAxisNo), 1, erc_mode(intChoiceAxisNo))
        End If
	End Sub

    Private Sub grp_ERC_Pulse_Width_2_CheckedChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles grp_ERC_Pulse_Width_2.CheckedChanged
        If DefInstance.IsLoaded = False Then Exit Sub
        If eventSender.Checked Then

            ERC_Pulse_Width(intChoiceAxisNo) = 2
            B_8158_set_erc(intChoiceAxisNo, erc_logic(intChoiceAxisNo), 2, erc_mode(intChoiceAxisNo))
        End If
	End Sub

    ''' <summary>
    ''' Same pattern with width 3.
    ''' </summary>
    Private Sub grp_ERC_Pulse_Width_3_CheckedChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles grp_ERC_Pulse_Width_3.CheckedChanged
        If DefInstance.IsLoaded = False Then Exit Sub
        If eventSender.Checked Then

            ERC_Pulse_Width(intChoiceAxisNo) = 3
            B_8158_set_erc(intChoiceAxisNo, erc_logic(intChoiceAxisNo), 3, erc_mode(intChoiceAxisNo))
        End If
	End Sub

    Private Sub grp_ERC_Pulse_Width_4_CheckedChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles grp_ERC_Pulse_Width_4.CheckedChanged
        If DefInstance.IsLoaded = False Then Exit Sub
        If eventSender.Checked Then

            ERC_Pulse_Width(intChoiceAxisNo) = 4
            B_8158_set_erc(intChoiceAxisNo, erc_logic(intChoiceAxisNo), 4, erc_mode(intChoiceAxisNo))
        End If
	End Sub

    Private Sub grp_ERC_Pulse_Width_5_CheckedChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles grp_ERC_Pulse_Width_5.CheckedChanged
        If DefInstance.IsLoaded = False Then Exit Sub
        If eventSender.Checked Then

            ERC_Pulse_Width(intChoiceAxisNo) = 5
            B_8158_set_erc(intChoiceAxisNo, erc_logic(intChoiceAxisNo), 5, erc_mode(intChoiceAxisNo))
        End If
	End Sub

    ''' <summary>
    ''' Width 6 is the highest value DisplayData maps to a button.
    ''' </summary>
    Private Sub grp_ERC_Pulse_Width_6_CheckedChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles grp_ERC_Pulse_Width_6.CheckedChanged
        If DefInstance.IsLoaded = False Then Exit Sub
        If eventSender.Checked Then

            ERC_Pulse_Width(intChoiceAxisNo) = 6
            B_8158_set_erc(intChoiceAxisNo, erc_logic(intChoiceAxisNo), 6, erc_mode(intChoiceAxisNo))
        End If
	End Sub


    ''' <summary>
    ''' B_8158_set_limit_logic takes only the axis and the logic, so no other stored value is
    ''' involved here.
    ''' </summary>
    Private Sub grp_LIMIT_Logic_0_CheckedChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles grp_LIMIT_Logic_0.CheckedChanged
        If DefInstance.IsLoaded = False Then Exit Sub
        If eventSender.Checked Then

            LIMIT_Logic(intChoiceAxisNo) = 0
            B_8158_set_limit_logic(intChoiceAxisNo, LIMIT_Logic(intChoiceAxisNo))
        End If
    End Sub

    ''' <summary>
    ''' Stores 1 as the limit logic and sends it for the current axis.
    ''' </summary>
    Private Sub grp_LIMIT_Logic_1_CheckedChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles grp_LIMIT_Logic_1.CheckedChanged
        If DefInstance.IsLoaded = False Then Exit Sub
        If eventSender.Checked Then

            LIMIT_Logic(intChoiceAxisNo) = 1
            B_8158_set_limit_logic(intChoiceAxisNo, LIMIT_Logic(intChoiceAxisNo))
        End If
    End Sub


	''' <summary>
	''' The home configuration call carries five values: Home_mode, org_logic, ez_logic, ez_count
	''' and ERC_Out. Only org_logic changes here, and the other four are passed through unchanged
	''' from their arrays.
	''' </summary>
	Private Sub grp_org_logic_0_CheckedChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles grp_org_logic_0.CheckedChanged
        If DefInstance.IsLoaded = False Then Exit Sub
        If eventSender.Checked Then

            org_logic(intChoiceAxisNo) = 0
            B_8158_set_home_config(intChoiceAxisNo, Home_mode(intChoiceAxisNo), org_logic(intChoiceAxisNo), ez_logic(intChoiceAxisNo), ez_count(intChoiceAxisNo), ERC_Out(intChoiceAxisNo))
        End If
    End Sub

    ''' <summary>
    ''' Stores org_logic 1 and resends the full home configuration with the stored values.
    ''' </summary>
    Private Sub grp_org_logic_1_CheckedChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles grp_org_logic_1.CheckedChanged
        If DefInstance.IsLoaded = False Then Exit Sub
        If eventSender.Checked Then

            org_logic(intChoiceAxisNo) = 1
            B_8158_set_home_config(intChoiceAxisNo, Home_mode(intChoiceAxisNo), org_logic(intChoiceAxisNo), ez_logic(intChoiceAxisNo), ez_count(intChoiceAxisNo), ERC_Out(intChoiceAxisNo))
        End If
    End Sub

	''' <summary>
	''' Uses the same five-value call as the org_logic handlers, so the two logic settings always
	''' reach the card together.
	''' </summary>
	Private Sub grp_EZ_logic_0_CheckedChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles grp_EZ_logic_0.CheckedChanged
        If DefInstance.IsLoaded = False Then Exit Sub
        If eventSender.Checked Then

            ez_logic(intChoiceAxisNo) = 0
            B_8158_set_home_config(intChoiceAxisNo, Home_mode(intChoiceAxisNo), org_logic(intChoiceAxisNo), ez_logic(intChoiceAxisNo), ez_count(intChoiceAxisNo), ERC_Out(intChoiceAxisNo))
        End If
    End Sub

    ''' <summary>
    ''' Sets ez_logic to 1 and resends the home configuration, keeping org_logic, Home_mode,
    ''' ez_count and ERC_Out as stored.
    ''' </summary>
    Private Sub grp_EZ_logic_1_CheckedChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles grp_EZ_logic_1.CheckedChanged
        If DefInstance.IsLoaded = False Then Exit Sub
        If eventSender.Checked Then

            ez_logic(intChoiceAxisNo) = 1
            B_8158_set_home_config(intChoiceAxisNo, Home_mode(intChoiceAxisNo), org_logic(intChoiceAxisNo), ez_logic(intChoiceAxisNo), ez_count(intChoiceAxisNo), ERC_Out(intChoiceAxisNo))
        End If
    End Sub

End Class
