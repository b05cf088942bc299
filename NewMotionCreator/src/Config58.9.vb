Option Strict Off
Option Explicit On
Partial Friend Class Config58
	Inherits System.Windows.Forms.Form

	''' <summary>
	''' Runs once the form has closed. With DefInstance.IsLoaded cleared, every handler below stops
	''' at its first line. Late events from controls being torn down then neither open help nor
	''' write to the card.
	''' </summary>
	Private Sub Config58_Closed(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Me.Closed
		bolConfig58a = False
		DefInstance.IsLoaded = False
	End Sub

	''' <summary>
	''' A right-click opens the help text for the control, looked up by the control's name written
	''' as a literal string. Left and middle clicks do nothing. Every MouseDown handler in this file
	''' takes the same steps and differs only in that key.
	''' </summary>
	Private Sub Next_Axis_MouseDown(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.MouseEventArgs) Handles Next_Axis.MouseDown
		' Before the form is marked loaded, and after it has closed, a right-click does nothing at
		' all.
		If Not DefInstance.IsLoaded Then Exit Sub
		If eventArgs.Button = System.Windows.Forms.MouseButtons.Right Then
			frmhelp_txt("Next_Axis")
		End If
	End Sub
	''' <summary>
	''' This handler only opens help. It does not step to another card and changes no setting.
	''' </summary>
	Private Sub Next_Card_MouseDown(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.MouseEventArgs) Handles Next_Card.MouseDown
		If Not DefInstance.IsLoaded Then Exit Sub
		If eventArgs.Button = System.Windows.Forms.MouseButtons.Right Then
			frmhelp_txt("Next_Card")
		End If
	End Sub
	Private Sub grp_EZ_logic_0_MouseDown(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.MouseEventArgs) Handles grp_EZ_logic_0.MouseDown
		If Not DefInstance.IsLoaded Then Exit Sub
		If eventArgs.Button = System.Windows.Forms.MouseButtons.Right Then
			frmhelp_txt("grp_EZ_logic_0")
		End If
	End Sub
	Private Sub grp_EZ_logic_1_MouseDown(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.MouseEventArgs) Handles grp_EZ_logic_1.MouseDown
		If Not DefInstance.IsLoaded Then Exit Sub
		If eventArgs.Button = System.Windows.Forms.MouseButtons.Right Then
			frmhelp_txt("grp_EZ_logic_1")
		End If
	End Sub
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
	Private Sub grp_alm_mode_1_MouseDown(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.MouseEventArgs) Handles grp_alm_mode_1.MouseDown
		If Not DefInstance.IsLoaded Then Exit Sub
		If eventArgs.Button = System.Windows.Forms.MouseButtons.Right Then
			frmhelp_txt("grp_alm_mode_1")
		End If
	End Sub
	Private Sub grp_el_enable_0_MouseDown(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.MouseEventArgs) Handles grp_el_enable_0.MouseDown
		If Not DefInstance.IsLoaded Then Exit Sub
		If eventArgs.Button = System.Windows.Forms.MouseButtons.Right Then
			frmhelp_txt("grp_el_enable_0")
		End If
	End Sub
	Private Sub grp_el_enable_1_MouseDown(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.MouseEventArgs) Handles grp_el_enable_1.MouseDown
		If Not DefInstance.IsLoaded Then Exit Sub
		If eventArgs.Button = System.Windows.Forms.MouseButtons.Right Then
			frmhelp_txt("grp_el_enable_1")
		End If
	End Sub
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
	''' The three soft limit mode options pass keys ending 0, 1 and 2. The same suffixes are the
	''' values the CheckedChanged handlers further down store in Soft_Limit_mode.
	''' </summary>
	Private Sub set_Soft_Limit_mode_0_MouseDown(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.MouseEventArgs) Handles set_Soft_Limit_mode_0.MouseDown
		If Not DefInstance.IsLoaded Then Exit Sub
		If eventArgs.Button = System.Windows.Forms.MouseButtons.Right Then
			frmhelp_txt("set_Soft_Limit_mode_0")
		End If
	End Sub
	Private Sub set_Soft_Limit_mode_1_MouseDown(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.MouseEventArgs) Handles set_Soft_Limit_mode_1.MouseDown
		If Not DefInstance.IsLoaded Then Exit Sub
		If eventArgs.Button = System.Windows.Forms.MouseButtons.Right Then
			frmhelp_txt("set_Soft_Limit_mode_1")
		End If
	End Sub
	Private Sub set_Soft_Limit_mode_2_MouseDown(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.MouseEventArgs) Handles set_Soft_Limit_mode_2.MouseDown
		If Not DefInstance.IsLoaded Then Exit Sub
		If eventArgs.Button = System.Windows.Forms.MouseButtons.Right Then
			frmhelp_txt("set_Soft_Limit_mode_2")
		End If
	End Sub
	''' <summary>
	''' This handler only opens help for the limit box. It never reads or checks the text; the
	''' TextChanged handlers at the end of the file do that.
	''' </summary>
	Private Sub set_soft_NEG_Limit_MouseDown(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.MouseEventArgs) Handles set_soft_NEG_Limit.MouseDown
		If Not DefInstance.IsLoaded Then Exit Sub
		If eventArgs.Button = System.Windows.Forms.MouseButtons.Right Then
			frmhelp_txt("set_soft_NEG_Limit")
		End If
	End Sub
	Private Sub set_soft_PLUS_Limit_MouseDown(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.MouseEventArgs) Handles set_soft_PLUS_Limit.MouseDown
		If Not DefInstance.IsLoaded Then Exit Sub
		If eventArgs.Button = System.Windows.Forms.MouseButtons.Right Then
			frmhelp_txt("set_soft_PLUS_Limit")
		End If
	End Sub

	''' <summary>
	''' Turns soft limits off for the selected axis when option 0 becomes checked. Because only the
	''' checked case acts, when the selection moves between the pair only the newly checked option
	''' does any work. Soft_Limit_mode is left unchanged, so option 1 can later turn the limits back
	''' on with the same mode.
	''' </summary>
	Private Sub grp_el_enable_0_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles grp_el_enable_0.CheckedChanged
		If Not DefInstance.IsLoaded Then Exit Sub
		' sender is typed Object, so Checked is looked up late-bound at run time. This relies on
		' Option Strict Off.
		If sender.Checked Then
			Soft_Limit_enable(intChoiceAxisNo) = 0
			' While soft limits are off, the mode group is greyed out so no mode can be picked
			' from it. grp_el_enable_1 enables the group again.
			grp_set_Soft_Limit_mode.Enabled = False
			PCI_8158.B_8158_disable_soft_limit(intChoiceAxisNo)
		End If
	End Sub
	''' <summary>
	''' Turns soft limits on for the selected axis when option 1 becomes checked.
	''' </summary>
	Private Sub grp_el_enable_1_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles grp_el_enable_1.CheckedChanged
		If Not DefInstance.IsLoaded Then Exit Sub
		If sender.Checked Then
			Soft_Limit_enable(intChoiceAxisNo) = 1
			grp_set_Soft_Limit_mode.Enabled = True
			' Re-enabling passes the mode last stored for this axis. For example, if mode 2 was
			' chosen before the limits were turned off, the card receives mode 2 again.
			PCI_8158.B_8158_enable_soft_limit(intChoiceAxisNo, Soft_Limit_mode(intChoiceAxisNo))
		End If
	End Sub
	''' <summary>
	''' Stores pcs logic 0 for the selected axis and sends it to the card; the handler for option 1
	''' below does the same with 1. Both read intChoiceAxisNo when the event fires, so the value
	''' goes to whichever axis is selected at that moment.
	''' </summary>
	Private Sub grp_pcs_logic_0_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles grp_pcs_logic_0.CheckedChanged
		If Not DefInstance.IsLoaded Then Exit Sub
		If sender.Checked Then
			pcs_logic(intChoiceAxisNo) = 0
			PCI_8158.B_8158_set_pcs_logic(intChoiceAxisNo, pcs_logic(intChoiceAxisNo))
		End If
	End Sub
	Private Sub grp_pcs_logic_1_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles grp_pcs_logic_1.CheckedChanged
		If Not DefInstance.IsLoaded Then Exit Sub
		If sender.Checked Then
			pcs_logic(intChoiceAxisNo) = 1
			PCI_8158.B_8158_set_pcs_logic(intChoiceAxisNo, pcs_logic(intChoiceAxisNo))
		End If
	End Sub
	''' <summary>
	''' Option 0 passes 0 through the same enable call rather than through a separate disable call,
	''' unlike the soft limit pair above.
	''' </summary>
	Private Sub grp_sd_enable_0_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles grp_sd_enable_0.CheckedChanged
		If Not DefInstance.IsLoaded Then Exit Sub
		If sender.Checked Then
			sd_enable(intChoiceAxisNo) = 0
			PCI_8158.B_8158_enable_sd(intChoiceAxisNo, sd_enable(intChoiceAxisNo))
		End If
	End Sub
	Private Sub grp_sd_enable_1_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles grp_sd_enable_1.CheckedChanged
		If Not DefInstance.IsLoaded Then Exit Sub
		If sender.Checked Then
			sd_enable(intChoiceAxisNo) = 1
			PCI_8158.B_8158_enable_sd(intChoiceAxisNo, sd_enable(intChoiceAxisNo))
		End If
	End Sub
	''' <summary>
	''' Stores soft limit mode 0 and sends it through enable_soft_limit. The call does not look at
	''' Soft_Limit_enable, so it runs whenever this option becomes checked while the form is loaded.
	''' </summary>
	Private Sub set_Soft_Limit_mode_0_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles set_Soft_Limit_mode_0.CheckedChanged
		If Not DefInstance.IsLoaded Then Exit Sub
		If sender.Checked Then
			Soft_Limit_mode(intChoiceAxisNo) = 0
			PCI_8158.B_8158_enable_soft_limit(intChoiceAxisNo, Soft_Limit_mode(intChoiceAxisNo))
		End If
	End Sub
	Private Sub set_Soft_Limit_mode_1_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles set_Soft_Limit_mode_1.CheckedChanged
		If Not DefInstance.IsLoaded Then Exit Sub
		If sender.Checked Then
			Soft_Limit_mode(intChoiceAxisNo) = 1
			PCI_8158.B_8158_enable_soft_limit(intChoiceAxisNo, Soft_Limit_mode(intChoiceAxisNo))
		End If
	End Sub
	Private Sub set_Soft_Limit_mode_2_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles set_Soft_Limit_mode_2.CheckedChanged
		If Not DefInstance.IsLoaded Then Exit Sub
		If sender.Checked Then
			Soft_Limit_mode(intChoiceAxisNo) = 2
			PCI_8158.B_8158_enable_soft_limit(intChoiceAxisNo, Soft_Limit_mode(intChoiceAxisNo))
		End If
	End Sub

	''' <summary>
	''' Runs on every edit, keystroke by keystroke, not only when editing ends. Each numeric text is
	''' stored at once, and both limits are sent to the card.
	''' </summary>
	Private Sub set_soft_PLUS_Limit_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles set_soft_PLUS_Limit.TextChanged
		If Not DefInstance.IsLoaded Then Exit Sub
		' Empty text fails IsNumeric, and so does a lone sign such as "-" typed as the start of a
		' negative number. Both take the Else branch.
		If IsNumeric(set_soft_PLUS_Limit.Text) Then
			' PLUS_Limit keeps the full Double, so "12.7" is stored as 12.7.
			PLUS_Limit(intChoiceAxisNo) = CDbl(set_soft_PLUS_Limit.Text)
			' Both limits go to the card on every change, the other one taken from its stored
			' array. CInt rounds to the nearest whole number and sends halves to the even one:
			' 12.7 gives 13, 12.5 gives 12 and 13.5 gives 14. A value outside the Integer range
			' makes CInt throw an OverflowException.
			PCI_8158.B_8158_set_soft_limit(intChoiceAxisNo, CInt(PLUS_Limit(intChoiceAxisNo)), CInt(NEG_Limit(intChoiceAxisNo)))
		Else
			' The rejected text is replaced with the last accepted value. Setting Text raises
			' TextChanged again. That value is numeric, so the nested call takes the first branch
			' and sends the same limits once more.
			MsgBox("Float Number required ")
			set_soft_PLUS_Limit.Text = CStr(PLUS_Limit(intChoiceAxisNo))
		End If
	End Sub

	''' <summary>
	''' Does for the negative limit what the handler above does for the positive one, with the same
	''' rounding, overflow and reset behaviour.
	''' </summary>
	Private Sub set_soft_NEG_Limit_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles set_soft_NEG_Limit.TextChanged
		If Not DefInstance.IsLoaded Then Exit Sub
		If IsNumeric(set_soft_NEG_Limit.Text) Then
			' Example: "-3.5" stores -3.5, and CInt in the next line sends -4, the even neighbour.
			NEG_Limit(intChoiceAxisNo) = CDbl(set_soft_NEG_Limit.Text)
			PCI_8158.B_8158_set_soft_limit(intChoiceAxisNo, CInt(PLUS_Limit(intChoiceAxisNo)), CInt(NEG_Limit(intChoiceAxisNo)))
		Else
			MsgBox("Float Number required ")
			set_soft_NEG_Limit.Text = CStr(NEG_Limit(intChoiceAxisNo))
		End If
	End Sub
End Class
