Option Strict Off
Option Explicit On
''' <summary>
''' The Config54 handlers its controls call for and nothing had: a right-button
''' MouseDown on a setting shows that setting's help text, as its neighbours do (Config54.7.vb:41),
''' and the soft-limit enable, position-compare logic, slow-down enable and soft-limit value
''' settings go to the card as their help texts (Config54.8.vb) and Load_Config54 do.
''' </summary>
Partial Friend Class Config54
	Inherits System.Windows.Forms.Form

	''' <summary>
	''' Right-clicking a setting shows help text for that setting. The string passed to frmhelp_txt
	''' is this control's own name, so a renamed control needs the same change in its string. The
	''' help text and the card setting both belong to the axis in intChoiceAxisNo, but the help key
	''' itself does not depend on the axis.
	''' </summary>
	Private Sub grp_EZ_logic_0_MouseDown(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.MouseEventArgs) Handles grp_EZ_logic_0.MouseDown
		' Events raised before DefInstance reports it is loaded are ignored. Controls can then be
		' set from code during start-up without opening help or reaching the card. Every handler
		' below opens with the same test.
		If Not DefInstance.IsLoaded Then Exit Sub
		' Only the right button opens help. Left and middle presses fall through, and a left click
		' still changes the setting through its own CheckedChanged handler.
		If eventArgs.Button = System.Windows.Forms.MouseButtons.Right Then
			' No result is read back, so the handler's effect rests wholly on what frmhelp_txt
			' does with the key.
			frmhelp_txt("grp_EZ_logic_0")
		End If
	End Sub

	''' <summary>
	''' Each _0/_1 pair from here on gives each option its own help key, so the two choices of one
	''' setting can show different text.
	''' </summary>
	Private Sub grp_EZ_logic_1_MouseDown(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.MouseEventArgs) Handles grp_EZ_logic_1.MouseDown
		If Not DefInstance.IsLoaded Then Exit Sub
		If eventArgs.Button = System.Windows.Forms.MouseButtons.Right Then
			frmhelp_txt("grp_EZ_logic_1")
		End If
	End Sub

	''' <summary>
	''' Works the same way as the EZ pair above, keyed by the limit-logic control names.
	''' </summary>
	Private Sub grp_LIMIT_Logic_0_MouseDown(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.MouseEventArgs) Handles grp_LIMIT_Logic_0.MouseDown
		If Not DefInstance.IsLoaded Then Exit Sub
		If eventArgs.Button = System.Windows.Forms.MouseButtons.Right Then
			frmhelp_txt("grp_LIMIT_Logic_0")
		End If
	End Sub

	Private Sub grp_LIMIT_Logic_1_MouseDown(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.MouseEventArgs) Handles grp_LIMIT_Logic_1.MouseDown
		If Not DefInstance.IsLoaded Then Exit Sub
		If eventArgs.Button = System.Windows.Forms.MouseButtons.Right Then
			frmhelp_txt("grp_LIMIT_Logic_1")
		End If
	End Sub

	''' <summary>
	''' The pulse output mode group has eight options, _0 to _7, and each one has its own key. A new
	''' option control needs its own handler like these to get help.
	''' </summary>
	Private Sub grp_PLS_outmode_0_MouseDown(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.MouseEventArgs) Handles grp_PLS_outmode_0.MouseDown
		If Not DefInstance.IsLoaded Then Exit Sub
		If eventArgs.Button = System.Windows.Forms.MouseButtons.Right Then
			frmhelp_txt("grp_PLS_outmode_0")
		End If
	End Sub

	Private Sub grp_PLS_outmode_1_MouseDown(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.MouseEventArgs) Handles grp_PLS_outmode_1.MouseDown
		If Not DefInstance.IsLoaded Then Exit Sub
		If eventArgs.Button = System.Windows.Forms.MouseButtons.Right Then
			frmhelp_txt("grp_PLS_outmode_1")
		End If
	End Sub

	Private Sub grp_PLS_outmode_2_MouseDown(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.MouseEventArgs) Handles grp_PLS_outmode_2.MouseDown
		If Not DefInstance.IsLoaded Then Exit Sub
		If eventArgs.Button = System.Windows.Forms.MouseButtons.Right Then
			frmhelp_txt("grp_PLS_outmode_2")
		End If
	End Sub

	Private Sub grp_PLS_outmode_3_MouseDown(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.MouseEventArgs) Handles grp_PLS_outmode_3.MouseDown
		If Not DefInstance.IsLoaded Then Exit Sub
		If eventArgs.Button = System.Windows.Forms.MouseButtons.Right Then
			frmhelp_txt("grp_PLS_outmode_3")
		End If
	End Sub

	Private Sub grp_PLS_outmode_4_MouseDown(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.MouseEventArgs) Handles grp_PLS_outmode_4.MouseDown
		If Not DefInstance.IsLoaded Then Exit Sub
		If eventArgs.Button = System.Windows.Forms.MouseButtons.Right Then
			frmhelp_txt("grp_PLS_outmode_4")
		End If
	End Sub

	Private Sub grp_PLS_outmode_5_MouseDown(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.MouseEventArgs) Handles grp_PLS_outmode_5.MouseDown
		If Not DefInstance.IsLoaded Then Exit Sub
		If eventArgs.Button = System.Windows.Forms.MouseButtons.Right Then
			frmhelp_txt("grp_PLS_outmode_5")
		End If
	End Sub

	Private Sub grp_PLS_outmode_6_MouseDown(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.MouseEventArgs) Handles grp_PLS_outmode_6.MouseDown
		If Not DefInstance.IsLoaded Then Exit Sub
		If eventArgs.Button = System.Windows.Forms.MouseButtons.Right Then
			frmhelp_txt("grp_PLS_outmode_6")
		End If
	End Sub

	Private Sub grp_PLS_outmode_7_MouseDown(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.MouseEventArgs) Handles grp_PLS_outmode_7.MouseDown
		If Not DefInstance.IsLoaded Then Exit Sub
		If eventArgs.Button = System.Windows.Forms.MouseButtons.Right Then
			frmhelp_txt("grp_PLS_outmode_7")
		End If
	End Sub

	''' <summary>
	''' Alarm logic and alarm mode follow the same right-click-only rule, one key per option.
	''' </summary>
	Private Sub grp_alm_logic_0_MouseDown(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.MouseEventArgs) Handles grp_alm_logic_0.MouseDown
		If Not DefInstance.IsLoaded Then Exit Sub
		If eventArgs.Button = System.Windows.Forms.MouseButtons.Right Then
			frmhelp_txt("grp_alm_logic_0")
		End If
	End Sub

	Private Sub grp_alm_logic_1_MouseDown(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.MouseEventArgs) Handles grp_alm_logic_1.MouseDown
		If Not DefInstance.IsLoaded Then Exit Sub
		If eventArgs.Button = System.Windows.Forms.MouseButtons.Right Then
			frmhelp_txt("grp_alm_logic_1")
		End If
	End Sub

	''' <summary>
	''' The alarm mode keys differ from the alarm logic keys only by name, so the two groups can
	''' hold different help text.
	''' </summary>
	Private Sub grp_alm_mode_0_MouseDown(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.MouseEventArgs) Handles grp_alm_mode_0.MouseDown
		If Not DefInstance.IsLoaded Then Exit Sub
		If eventArgs.Button = System.Windows.Forms.MouseButtons.Right Then
			frmhelp_txt("grp_alm_mode_0")
		End If
	End Sub

	Private Sub grp_alm_mode_1_MouseDown(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.MouseEventArgs) Handles grp_alm_mode_1.MouseDown
		If Not DefInstance.IsLoaded Then Exit Sub
		If eventArgs.Button = System.Windows.Forms.MouseButtons.Right Then
			frmhelp_txt("grp_alm_mode_1")
		End If
	End Sub

	''' <summary>
	''' This is a single check-box style control rather than a pair. It gets the same right-button
	''' treatment.
	''' </summary>
	Private Sub grp_chk_int_factor_0_MouseDown(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.MouseEventArgs) Handles grp_chk_int_factor_0.MouseDown
		If Not DefInstance.IsLoaded Then Exit Sub
		If eventArgs.Button = System.Windows.Forms.MouseButtons.Right Then
			frmhelp_txt("grp_chk_int_factor_0")
		End If
	End Sub

	''' <summary>
	''' Help keys for the input-enable and input-logic options follow the same naming pattern.
	''' </summary>
	Private Sub grp_inp_enable_0_MouseDown(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.MouseEventArgs) Handles grp_inp_enable_0.MouseDown
		If Not DefInstance.IsLoaded Then Exit Sub
		If eventArgs.Button = System.Windows.Forms.MouseButtons.Right Then
			frmhelp_txt("grp_inp_enable_0")
		End If
	End Sub

	Private Sub grp_inp_enable_1_MouseDown(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.MouseEventArgs) Handles grp_inp_enable_1.MouseDown
		If Not DefInstance.IsLoaded Then Exit Sub
		If eventArgs.Button = System.Windows.Forms.MouseButtons.Right Then
			frmhelp_txt("grp_inp_enable_1")
		End If
	End Sub

	Private Sub grp_inp_logic_0_MouseDown(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.MouseEventArgs) Handles grp_inp_logic_0.MouseDown
		If Not DefInstance.IsLoaded Then Exit Sub
		If eventArgs.Button = System.Windows.Forms.MouseButtons.Right Then
			frmhelp_txt("grp_inp_logic_0")
		End If
	End Sub

	Private Sub grp_inp_logic_1_MouseDown(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.MouseEventArgs) Handles grp_inp_logic_1.MouseDown
		If Not DefInstance.IsLoaded Then Exit Sub
		If eventArgs.Button = System.Windows.Forms.MouseButtons.Right Then
			frmhelp_txt("grp_inp_logic_1")
		End If
	End Sub

	''' <summary>
	''' Latch logic and latch source each have two options, and each option has its own key.
	''' </summary>
	Private Sub grp_ltc_logic_0_MouseDown(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.MouseEventArgs) Handles grp_ltc_logic_0.MouseDown
		If Not DefInstance.IsLoaded Then Exit Sub
		If eventArgs.Button = System.Windows.Forms.MouseButtons.Right Then
			frmhelp_txt("grp_ltc_logic_0")
		End If
	End Sub

	Private Sub grp_ltc_logic_1_MouseDown(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.MouseEventArgs) Handles grp_ltc_logic_1.MouseDown
		If Not DefInstance.IsLoaded Then Exit Sub
		If eventArgs.Button = System.Windows.Forms.MouseButtons.Right Then
			frmhelp_txt("grp_ltc_logic_1")
		End If
	End Sub

	''' <summary>
	''' The key strings must match the spellings used wherever the help text is stored, so they are
	''' kept exactly as the control names.
	''' </summary>
	Private Sub grp_ltc_src_0_MouseDown(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.MouseEventArgs) Handles grp_ltc_src_0.MouseDown
		If Not DefInstance.IsLoaded Then Exit Sub
		If eventArgs.Button = System.Windows.Forms.MouseButtons.Right Then
			frmhelp_txt("grp_ltc_src_0")
		End If
	End Sub

	Private Sub grp_ltc_src_1_MouseDown(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.MouseEventArgs) Handles grp_ltc_src_1.MouseDown
		If Not DefInstance.IsLoaded Then Exit Sub
		If eventArgs.Button = System.Windows.Forms.MouseButtons.Right Then
			frmhelp_txt("grp_ltc_src_1")
		End If
	End Sub

	''' <summary>
	''' Origin logic options give help in the same way as the others.
	''' </summary>
	Private Sub grp_org_logic_0_MouseDown(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.MouseEventArgs) Handles grp_org_logic_0.MouseDown
		If Not DefInstance.IsLoaded Then Exit Sub
		If eventArgs.Button = System.Windows.Forms.MouseButtons.Right Then
			frmhelp_txt("grp_org_logic_0")
		End If
	End Sub

	Private Sub grp_org_logic_1_MouseDown(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.MouseEventArgs) Handles grp_org_logic_1.MouseDown
		If Not DefInstance.IsLoaded Then Exit Sub
		If eventArgs.Button = System.Windows.Forms.MouseButtons.Right Then
			frmhelp_txt("grp_org_logic_1")
		End If
	End Sub

	''' <summary>
	''' This help handler and the grp_pcs_logic_0 CheckedChanged handler further down both listen to
	''' the same control, for different events. A right-click shows help, while a change of check
	''' state writes the setting.
	''' </summary>
	Private Sub grp_pcs_logic_0_MouseDown(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.MouseEventArgs) Handles grp_pcs_logic_0.MouseDown
		If Not DefInstance.IsLoaded Then Exit Sub
		If eventArgs.Button = System.Windows.Forms.MouseButtons.Right Then
			frmhelp_txt("grp_pcs_logic_0")
		End If
	End Sub

	Private Sub grp_pcs_logic_1_MouseDown(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.MouseEventArgs) Handles grp_pcs_logic_1.MouseDown
		If Not DefInstance.IsLoaded Then Exit Sub
		If eventArgs.Button = System.Windows.Forms.MouseButtons.Right Then
			frmhelp_txt("grp_pcs_logic_1")
		End If
	End Sub

	''' <summary>
	''' Slow-down enable has both a help handler and a CheckedChanged handler below, just as pcs
	''' logic does.
	''' </summary>
	Private Sub grp_sd_enable_0_MouseDown(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.MouseEventArgs) Handles grp_sd_enable_0.MouseDown
		If Not DefInstance.IsLoaded Then Exit Sub
		If eventArgs.Button = System.Windows.Forms.MouseButtons.Right Then
			frmhelp_txt("grp_sd_enable_0")
		End If
	End Sub

	Private Sub grp_sd_enable_1_MouseDown(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.MouseEventArgs) Handles grp_sd_enable_1.MouseDown
		If Not DefInstance.IsLoaded Then Exit Sub
		If eventArgs.Button = System.Windows.Forms.MouseButtons.Right Then
			frmhelp_txt("grp_sd_enable_1")
		End If
	End Sub

	''' <summary>
	''' Slow-down latch, logic and mode options only show help here; this class has no check handler
	''' for them.
	''' </summary>
	Private Sub grp_sd_latch_0_MouseDown(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.MouseEventArgs) Handles grp_sd_latch_0.MouseDown
		If Not DefInstance.IsLoaded Then Exit Sub
		If eventArgs.Button = System.Windows.Forms.MouseButtons.Right Then
			frmhelp_txt("grp_sd_latch_0")
		End If
	End Sub

	Private Sub grp_sd_latch_1_MouseDown(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.MouseEventArgs) Handles grp_sd_latch_1.MouseDown
		If Not DefInstance.IsLoaded Then Exit Sub
		If eventArgs.Button = System.Windows.Forms.MouseButtons.Right Then
			frmhelp_txt("grp_sd_latch_1")
		End If
	End Sub

	''' <summary>
	''' These show help with the same right-button rule and keys named after each control.
	''' </summary>
	Private Sub grp_sd_logic_0_MouseDown(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.MouseEventArgs) Handles grp_sd_logic_0.MouseDown
		If Not DefInstance.IsLoaded Then Exit Sub
		If eventArgs.Button = System.Windows.Forms.MouseButtons.Right Then
			frmhelp_txt("grp_sd_logic_0")
		End If
	End Sub

	Private Sub grp_sd_logic_1_MouseDown(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.MouseEventArgs) Handles grp_sd_logic_1.MouseDown
		If Not DefInstance.IsLoaded Then Exit Sub
		If eventArgs.Button = System.Windows.Forms.MouseButtons.Right Then
			frmhelp_txt("grp_sd_logic_1")
		End If
	End Sub

	''' <summary>
	''' This is the last pair of option controls that get help text.
	''' </summary>
	Private Sub grp_sd_mode_0_MouseDown(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.MouseEventArgs) Handles grp_sd_mode_0.MouseDown
		If Not DefInstance.IsLoaded Then Exit Sub
		If eventArgs.Button = System.Windows.Forms.MouseButtons.Right Then
			frmhelp_txt("grp_sd_mode_0")
		End If
	End Sub

	Private Sub grp_sd_mode_1_MouseDown(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.MouseEventArgs) Handles grp_sd_mode_1.MouseDown
		If Not DefInstance.IsLoaded Then Exit Sub
		If eventArgs.Button = System.Windows.Forms.MouseButtons.Right Then
			frmhelp_txt("grp_sd_mode_1")
		End If
	End Sub

	''' <summary>
	''' The soft-limit text boxes use the same right-click help. Their TextChanged handlers, at the
	''' end of the class, send the typed value to the card.
	''' </summary>
	Private Sub set_soft_NEG_Limit_MouseDown(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.MouseEventArgs) Handles set_soft_NEG_Limit.MouseDown
		If Not DefInstance.IsLoaded Then Exit Sub
		If eventArgs.Button = System.Windows.Forms.MouseButtons.Right Then
			frmhelp_txt("set_soft_NEG_Limit")
		End If
	End Sub

	''' <summary>
	''' The plus-limit box has its own key, so its help can differ from the negative-limit box.
	''' </summary>
	Private Sub set_soft_PLUS_Limit_MouseDown(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.MouseEventArgs) Handles set_soft_PLUS_Limit.MouseDown
		If Not DefInstance.IsLoaded Then Exit Sub
		If eventArgs.Button = System.Windows.Forms.MouseButtons.Right Then
			frmhelp_txt("set_soft_PLUS_Limit")
		End If
	End Sub

	''' <summary>
	''' CheckedChanged is raised when a control is cleared as well as when it is set. The Checked
	''' test below limits the action to the option that was just turned on, so the card receives one
	''' call per switch.
	''' </summary>
	Private Sub grp_el_enable_0_CheckedChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles grp_el_enable_0.CheckedChanged
		If Not DefInstance.IsLoaded Then Exit Sub
		' With Option Strict Off, Checked is read late-bound from whatever object raised the
		' event. A sender without a Checked property would throw at run time.
		If eventSender.Checked Then
			' The stored flag is updated first so the array matches what is sent. Disabling needs
			' only the axis number.
			Soft_Limit_enable(intChoiceAxisNo) = 0
			Call B_8154_disable_soft_limit(intChoiceAxisNo)
		End If
	End Sub

	''' <summary>
	''' This is the enabling half of the soft-limit pair, and it runs only when option _1 becomes
	''' checked.
	''' </summary>
	Private Sub grp_el_enable_1_CheckedChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles grp_el_enable_1.CheckedChanged
		If Not DefInstance.IsLoaded Then Exit Sub
		If eventSender.Checked Then
			' Value 1 marks soft limits as on for the chosen axis.
			Soft_Limit_enable(intChoiceAxisNo) = 1
			' The mode is not changed here. Whatever is stored in Soft_Limit_mode for this axis is
			' passed along with the enable.
			Call B_8154_enable_soft_limit(intChoiceAxisNo, Soft_Limit_mode(intChoiceAxisNo))
		End If
	End Sub

	''' <summary>
	''' The position-compare logic pair writes 0 or 1 into pcs_logic and then sends that same stored
	''' value, so the array and the card stay in step.
	''' </summary>
	Private Sub grp_pcs_logic_0_CheckedChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles grp_pcs_logic_0.CheckedChanged
		If Not DefInstance.IsLoaded Then Exit Sub
		If eventSender.Checked Then
			pcs_logic(intChoiceAxisNo) = 0
			' The value is read back from the array rather than passed as a literal, so both
			' handlers share one call shape.
			Call B_8154_set_pcs_logic(intChoiceAxisNo, pcs_logic(intChoiceAxisNo))
		End If
	End Sub

	''' <summary>
	''' Checking option _1 stores and sends 1. Clearing _0 in the same switch does nothing because
	''' of its Checked test.
	''' </summary>
	Private Sub grp_pcs_logic_1_CheckedChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles grp_pcs_logic_1.CheckedChanged
		If Not DefInstance.IsLoaded Then Exit Sub
		If eventSender.Checked Then
			pcs_logic(intChoiceAxisNo) = 1
			Call B_8154_set_pcs_logic(intChoiceAxisNo, pcs_logic(intChoiceAxisNo))
		End If
	End Sub

	''' <summary>
	''' Slow-down enable works the same way as pcs logic: option _0 stores and sends 0, option _1
	''' stores and sends 1.
	''' </summary>
	Private Sub grp_sd_enable_0_CheckedChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles grp_sd_enable_0.CheckedChanged
		If Not DefInstance.IsLoaded Then Exit Sub
		If eventSender.Checked Then
			' sd_enable here is this class's array, indexed by the chosen axis number.
			sd_enable(intChoiceAxisNo) = 0
			Call B_8154_enable_sd(intChoiceAxisNo, sd_enable(intChoiceAxisNo))
		End If
	End Sub

	''' <summary>
	''' One call reaches the card per switch, from whichever option became checked.
	''' </summary>
	Private Sub grp_sd_enable_1_CheckedChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles grp_sd_enable_1.CheckedChanged
		If Not DefInstance.IsLoaded Then Exit Sub
		If eventSender.Checked Then
			sd_enable(intChoiceAxisNo) = 1
			Call B_8154_enable_sd(intChoiceAxisNo, sd_enable(intChoiceAxisNo))
		End If
	End Sub

	''' <summary>
	''' Runs on every keystroke, so each valid prefix is sent to the card as it is typed. For
	''' example, typing "12" first sends 1 and then 12.
	''' </summary>
	Private Sub set_soft_PLUS_Limit_TextChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles set_soft_PLUS_Limit.TextChanged
		If Not DefInstance.IsLoaded Then Exit Sub
		' Empty text is not numeric and is not "-", so clearing the box shows the message and puts
		' the stored limit back.
		If IsNumeric(set_soft_PLUS_Limit.Text) Then
			' CDbl follows the same parsing rules that IsNumeric just accepted.
			PLUS_Limit(intChoiceAxisNo) = CDbl(set_soft_PLUS_Limit.Text)
			' Both limits are always sent together. The negative side keeps its stored value, and
			' the new plus value replaces the old one.
			Call B_8154_set_soft_limit(intChoiceAxisNo, PLUS_Limit(intChoiceAxisNo), NEG_Limit(intChoiceAxisNo))
		ElseIf set_soft_PLUS_Limit.Text <> "-" Then
			' A lone "-" skips this branch so a negative number can be started. Typing "-5" passes
			' "-" silently and then sends -5.
			MsgBox("Float Number required ")
			' Putting the stored value back raises TextChanged again. That value is numeric, so it
			' re-sends the same limits without another message. For example, "1a" after "1" goes
			' back to "1" and sends 1 again.
			set_soft_PLUS_Limit.Text = PLUS_Limit(intChoiceAxisNo)
		End If
	End Sub

	''' <summary>
	''' This mirrors the plus-limit handler for the negative side, with the same rule for "-" and
	''' for empty text.
	''' </summary>
	Private Sub set_soft_NEG_Limit_TextChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles set_soft_NEG_Limit.TextChanged
		If Not DefInstance.IsLoaded Then Exit Sub
		If IsNumeric(set_soft_NEG_Limit.Text) Then
			' Only the negative limit for the chosen axis is replaced. The plus limit comes from
			' its stored array value.
			NEG_Limit(intChoiceAxisNo) = CDbl(set_soft_NEG_Limit.Text)
			' The card receives the pair in the order plus, then negative, just as in the plus
			' handler.
			Call B_8154_set_soft_limit(intChoiceAxisNo, PLUS_Limit(intChoiceAxisNo), NEG_Limit(intChoiceAxisNo))
		ElseIf set_soft_NEG_Limit.Text <> "-" Then
			MsgBox("Float Number required ")
			' Setting Text runs this handler again with the previous numeric value, which is sent
			' once more.
			set_soft_NEG_Limit.Text = NEG_Limit(intChoiceAxisNo)
		End If
	End Sub

End Class
