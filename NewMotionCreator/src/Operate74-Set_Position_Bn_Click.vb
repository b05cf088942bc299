' Makes Text6 the axis's new position: the same parsed value goes to position, command (rounded by
' CInt) and target, and the error counter is reset.
Option Strict Off
Option Explicit On
Imports VB = Microsoft.VisualBasic
Partial Friend Class Operate74
	Inherits System.Windows.Forms.Form
	
	Private Sub Set_Position_Bn_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Set_Position_Bn.Click
		
		B_8174_set_position(intChoiceAxisNO, CDbl(Text6.Text))
		B_8174_set_command(intChoiceAxisNO, CInt(CDbl(Text6.Text)))
		
		B_8174_reset_error_counter(intChoiceAxisNO)
		
		B_8174_reset_target_pos(intChoiceAxisNO, CDbl(Text6.Text))
		
	End Sub
End Class
