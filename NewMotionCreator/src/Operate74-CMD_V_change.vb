' Declares an empty click handler for CMD_V_Change, with no Handles clause binding it to an event.
Option Strict Off
Option Explicit On
Imports VB = Microsoft.VisualBasic
Partial Friend Class Operate74
	Inherits System.Windows.Forms.Form
	
	Private Sub CMD_V_Change_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs)
		
	End Sub
End Class
