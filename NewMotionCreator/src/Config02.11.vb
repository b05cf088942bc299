' Polls the selected axis's I/O status on a PCI-8102 card and mirrors its low 15 bits onto
' indicator lamps, and lets two radio buttons pick that axis's hardware limit mode. Every handler
' exits while DefInstance.IsLoaded is False.
Option Strict Off
Option Explicit On

Imports VB = Microsoft.VisualBasic
Imports Microsoft.VisualBasic.Compatibility
Partial Friend Class Config02
	Inherits System.Windows.Forms.Form

	Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick
		Dim Input As Integer
		' Other card types are never polled here.
		If ChoiceCardType = "PCI-8102" Then
			' This handler does nothing unless DefInstance.IsLoaded is True.
			If DefInstance.IsLoaded = False Then Exit Sub
			B_8102_get_io_status(intChoiceAxisNo, Input)
			' Bits map in reverse: bit 0 lights lamp 14 and bit 14 lights lamp 0, so Input = 5
			' marks lamps 14 and 12.
			DBoolean4.SetState(14, Input And 1)
			DBoolean4.SetState(13, Input And 2)
			DBoolean4.SetState(12, Input And 4)
			DBoolean4.SetState(11, Input And 8)
			DBoolean4.SetState(10, Input And 16)
			DBoolean4.SetState(9, Input And 32)
			DBoolean4.SetState(8, Input And 64)
			DBoolean4.SetState(7, Input And 128)
			DBoolean4.SetState(6, Input And 256)
			DBoolean4.SetState(5, Input And 512)
			DBoolean4.SetState(4, Input And 1024)
			DBoolean4.SetState(3, Input And 2048)
			DBoolean4.SetState(2, Input And 4096)
			DBoolean4.SetState(1, Input And 8192)
			DBoolean4.SetState(0, Input And 16384)
		End If
	End Sub
	Private Sub set_Hardware_Limit_mode_0_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles set_Hardware_Limit_mode_0.CheckedChanged
		If DefInstance.IsLoaded = False Then Exit Sub
		' Late binding on sender relies on Option Strict Off; acting only when Checked stops the
		' button being cleared from also writing.
		If sender.Checked Then
			' Limit_mode keeps the per-axis value that was sent to the card.
			Limit_mode(intChoiceAxisNo) = 0
			B_8102_set_limit_mode(intChoiceAxisNo, Limit_mode(intChoiceAxisNo))
		End If
	End Sub
	Private Sub set_Hardware_Limit_mode_1_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles set_Hardware_Limit_mode_1.CheckedChanged
		If DefInstance.IsLoaded = False Then Exit Sub
		If sender.Checked Then
			Limit_mode(intChoiceAxisNo) = 1
			B_8102_set_limit_mode(intChoiceAxisNo, Limit_mode(intChoiceAxisNo))
		End If
	End Sub
End Class
