' Toggles the velocity curve window: a click shows Velocity74 when the caption reads "Show Curve",
' otherwise closes it, and swaps the caption to match.
Option Strict Off
Option Explicit On
Partial Friend Class Operate74
	Inherits System.Windows.Forms.Form
	
	Private Sub CMD_Show_Vel_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles CMD_Show_Vel.Click
		If Not DefInstance.IsLoaded Then Return 
		'check display velocity profile
		If CMD_Show_Vel.Text = "Show Curve" Then
			Velocity74.DefInstance.Show()
			CMD_Show_Vel.Text = "Close Curve"
		Else
			Velocity74.DefInstance.Close()
			CMD_Show_Vel.Text = "Show Curve"
		End If
	End Sub
End Class
