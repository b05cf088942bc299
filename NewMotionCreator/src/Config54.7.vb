' Radio buttons pick a soft-limit mode of 0, 1 or 2 for the axis in intChoiceAxisNo. Each choice
' is stored in that axis's slot of Soft_Limit_mode and sent to the card through
' PCI_8154.B_8154_enable_soft_limit. A right-click on the soft-limit buttons or the EL group boxes
' opens help keyed by that control's name. Closing the form clears bolConfig54a and IsLoaded.
Partial Friend Class Config54
	Inherits System.Windows.Forms.Form

	Private Sub set_Soft_Limit_mode_0_CheckedChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles set_Soft_Limit_mode_0.CheckedChanged
		' Handlers here act only while IsLoaded is True. Otherwise a click neither changes
		' the card nor opens help.
		If Not DefInstance.IsLoaded Then Exit Sub
		' CheckedChanged fires on the button being cleared as well as the one being set, so only
		' the newly checked button acts; Checked is read through late binding on the Object
		' sender.
		If eventSender.Checked Then
			Soft_Limit_mode(intChoiceAxisNo) = 0
			' The call passes back the value just stored, so the array and the card keep the same
			' mode for this axis.
			Call PCI_8154.B_8154_enable_soft_limit(intChoiceAxisNo, Soft_Limit_mode(CInt(intChoiceAxisNo)))
		End If
	End Sub

	Private Sub set_Soft_Limit_mode_1_CheckedChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles set_Soft_Limit_mode_1.CheckedChanged
		If Not DefInstance.IsLoaded Then Exit Sub
		If eventSender.Checked Then
			' Same pattern as the mode 0 handler, with mode 1.
			Soft_Limit_mode(intChoiceAxisNo) = 1
			Call PCI_8154.B_8154_enable_soft_limit(intChoiceAxisNo, Soft_Limit_mode(CInt(intChoiceAxisNo)))
		End If
	End Sub

	Private Sub set_Soft_Limit_mode_2_CheckedChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles set_Soft_Limit_mode_2.CheckedChanged
		If Not DefInstance.IsLoaded Then Exit Sub
		If eventSender.Checked Then
			' Same pattern, with mode 2.
			Soft_Limit_mode(intChoiceAxisNo) = 2
			Call PCI_8154.B_8154_enable_soft_limit(intChoiceAxisNo, Soft_Limit_mode(CInt(intChoiceAxisNo)))
		End If
	End Sub

	Private Sub Config54_Closed(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Closed
		' Once IsLoaded is False, the IsLoaded checks make later events on this instance do
		' nothing.
		bolConfig54a = False
		DefInstance.IsLoaded = False
	End Sub

	Private Sub grp_el_enable_0_MouseDown(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.MouseEventArgs) Handles grp_el_enable_0.MouseDown
		If Not DefInstance.IsLoaded Then Exit Sub
		' Only the right button opens help; other clicks are ignored here.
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
End Class
