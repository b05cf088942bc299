' Keeps Text6 numeric: each valid edit is stored in the static pre_value, and non-numeric text is
' replaced by the last valid value, which starts at 0.
Option Strict Off
Option Explicit On
Imports VB = Microsoft.VisualBasic
Partial Friend Class Operate74
	Inherits System.Windows.Forms.Form
	
	Private Sub Text6_TextChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Text6.TextChanged
		
		Static pre_value As Double
        If Not DefInstance.IsLoaded Then Return

		On Error GoTo on_error_handle
		If para_flag = 1 Then Exit Sub
		
		If IsNumeric(Text6.Text) Then
			
			pre_value = CDbl(Text6.Text)
			
		Else
			' Writing Text raises TextChanged again, which then finds numeric text and stores it.
			Text6.Text = CStr(pre_value)
		End If
		
		
		Exit Sub
on_error_handle: 
		
		MsgBox("Float Number required ")
		
	End Sub
End Class
