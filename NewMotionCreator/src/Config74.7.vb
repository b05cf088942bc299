Option Strict Off
Option Explicit On
''' <summary>
''' The Config74 handlers its controls call for and nothing had: a right-button MouseDown on a
''' setting shows that setting's help text, as its neighbours do (Config74.frm.vb), and the
''' soft-limit enable and mode, position-compare logic, slow-down enable and soft-limit values go
''' to the card as their help texts (Config74.4.vb) and Load_Config74 do.
''' </summary>
Partial Friend Class Config74
	Inherits System.Windows.Forms.Form

	''' <summary>
	''' One handler serves every listed control, and the help key is the sender's Name, read
	''' late-bound under Option Strict Off, so renaming any of these controls changes which help
	''' text is looked up.
	''' </summary>
	Private Sub Setting_MouseDown(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.MouseEventArgs) Handles grp_Feedback_Src_0.MouseDown, grp_Feedback_Src_1.MouseDown, grp_PLS_Iptmode_0.MouseDown, grp_PLS_Iptmode_1.MouseDown, grp_PLS_Iptmode_2.MouseDown, grp_PLS_Iptmode_3.MouseDown, grp_PLS_logic_0.MouseDown, grp_PLS_logic_1.MouseDown, grp_PLS_outmode_2.MouseDown, grp_PLS_outmode_3.MouseDown, grp_PLS_outmode_4.MouseDown, grp_PLS_outmode_5.MouseDown, grp_PLS_outmode_6.MouseDown, grp_PLS_outmode_7.MouseDown, grp_el_enable_0.MouseDown, grp_el_enable_1.MouseDown, set_Soft_Limit_mode_0.MouseDown, set_Soft_Limit_mode_1.MouseDown, set_Soft_Limit_mode_2.MouseDown, set_soft_NEG_Limit.MouseDown, set_soft_PLUS_Limit.MouseDown, txt_move_ratio.MouseDown
		If Not DefInstance.IsLoaded Then Exit Sub
		If eventArgs.Button = System.Windows.Forms.MouseButtons.Right Then
			Call frmhelp_txt(eventSender.Name)
		End If
	End Sub

	Private Sub grp_el_enable_0_CheckedChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles grp_el_enable_0.CheckedChanged
		If Not DefInstance.IsLoaded Then Exit Sub
		' Only the button being checked acts, so switching produces one card call. The mode group
		' is greyed out because any mode change calls the enable routine, and a click there would
		' turn the soft limit back on.
		If eventSender.Checked Then
			Soft_Limit_enable(intChoiceAxisNo) = 0
			grp_set_Soft_Limit_mode.Enabled = False
			Call B_8174_disable_soft_limit(intChoiceAxisNo)
		End If
	End Sub

	Private Sub grp_el_enable_1_CheckedChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles grp_el_enable_1.CheckedChanged
		If Not DefInstance.IsLoaded Then Exit Sub
		If eventSender.Checked Then
			Soft_Limit_enable(intChoiceAxisNo) = 1
			grp_set_Soft_Limit_mode.Enabled = True
			' Enabling resends the axis's stored mode, so the card gets the mode last chosen
			' rather than a default.
			Call B_8174_enable_soft_limit(intChoiceAxisNo, Soft_Limit_mode(intChoiceAxisNo))
		End If
	End Sub

	Private Sub set_Soft_Limit_mode_CheckedChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles set_Soft_Limit_mode_0.CheckedChanged, set_Soft_Limit_mode_1.CheckedChanged, set_Soft_Limit_mode_2.CheckedChanged
		If Not DefInstance.IsLoaded Then Exit Sub
		If eventSender.Checked Then
			' The mode is the last character of the button name: set_Soft_Limit_mode_2 gives 2. A
			' name not ending in a digit would make CInt throw, and nothing here catches it.
			Soft_Limit_mode(intChoiceAxisNo) = CInt(Microsoft.VisualBasic.Right(eventSender.Name, 1))
			Call B_8174_enable_soft_limit(intChoiceAxisNo, Soft_Limit_mode(intChoiceAxisNo))
		End If
	End Sub

	Private Sub grp_pcs_logic_CheckedChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles grp_pcs_logic_0.CheckedChanged, grp_pcs_logic_1.CheckedChanged
		If Not DefInstance.IsLoaded Then Exit Sub
		If eventSender.Checked Then
			' The same name trick applies here: grp_pcs_logic_1 yields logic 1.
			pcs_logic(intChoiceAxisNo) = CInt(Microsoft.VisualBasic.Right(eventSender.Name, 1))
			Call B_8174_set_pcs_logic(intChoiceAxisNo, pcs_logic(intChoiceAxisNo))
		End If
	End Sub

	Private Sub grp_sd_enable_CheckedChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles grp_sd_enable_0.CheckedChanged, grp_sd_enable_1.CheckedChanged
		If Not DefInstance.IsLoaded Then Exit Sub
		If eventSender.Checked Then
			' grp_sd_enable_0 yields 0, which is passed as the enable flag.
			sd_enable(intChoiceAxisNo) = CInt(Microsoft.VisualBasic.Right(eventSender.Name, 1))
			Call B_8174_enable_sd(intChoiceAxisNo, sd_enable(intChoiceAxisNo))
		End If
	End Sub

	Private Sub set_soft_PLUS_Limit_TextChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles set_soft_PLUS_Limit.TextChanged
		If Not DefInstance.IsLoaded Then Exit Sub
		' Each edit that leaves a number sends both limits, with the other one taken from its
		' stored array. A lone "-" is let through silently so a negative value can be typed. Empty
		' or other text, such as "1.2x", shows the message and restores the stored value. Writing
		' Text re-enters this handler, which then finds a number and resends the stored limits.
		If IsNumeric(set_soft_PLUS_Limit.Text) Then
			PLUS_Limit(intChoiceAxisNo) = CDbl(set_soft_PLUS_Limit.Text)
			Call B_8174_set_soft_limit(intChoiceAxisNo, PLUS_Limit(intChoiceAxisNo), NEG_Limit(intChoiceAxisNo))
		ElseIf set_soft_PLUS_Limit.Text <> "-" Then
			MsgBox("Float Number required ")
			set_soft_PLUS_Limit.Text = PLUS_Limit(intChoiceAxisNo)
		End If
	End Sub

	Private Sub set_soft_NEG_Limit_TextChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles set_soft_NEG_Limit.TextChanged
		If Not DefInstance.IsLoaded Then Exit Sub
		If IsNumeric(set_soft_NEG_Limit.Text) Then
			NEG_Limit(intChoiceAxisNo) = CDbl(set_soft_NEG_Limit.Text)
			' The same limit call is used here, with the stored plus limit first and the new
			' negative limit second.
			Call B_8174_set_soft_limit(intChoiceAxisNo, PLUS_Limit(intChoiceAxisNo), NEG_Limit(intChoiceAxisNo))
		ElseIf set_soft_NEG_Limit.Text <> "-" Then
			MsgBox("Float Number required ")
			set_soft_NEG_Limit.Text = NEG_Limit(intChoiceAxisNo)
		End If
	End Sub

	Private Sub Config74_Closed(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Me.Closed
		' With IsLoaded False, every handler of this form exits at its first line until the form
		' is loaded again.
		bolConfig74a = False
		DefInstance.IsLoaded = False
	End Sub
End Class
