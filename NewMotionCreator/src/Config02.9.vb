' Right-clicking any of six group controls passes that control's name, as a string, to
' frmhelp_txt, and other mouse buttons do nothing here. Each handler first checks
' DefInstance.IsLoaded and returns early while it is false, so that shared flag gates every call.
' The handlers share no other state and need no order of calls.
Option Strict Off
Option Explicit On
Imports VB = Microsoft.VisualBasic
Partial Friend Class Config02
    Inherits System.Windows.Forms.Form

#Region "Windows ƒtƒH[ƒ€ ƒfƒUƒCƒi‚Å¶¬‚³‚ê‚½ƒR[ƒh "

#End Region

    ''' <summary>
    ''' The literal string is the only value handed to frmhelp_txt, so renaming the control without
    ''' also changing this text still passes the old name.
    ''' </summary>
    Private Sub grp_pin23_Select_2_MouseDown(ByVal eventSender As Object, ByVal eventArgs As System.Windows.Forms.MouseEventArgs) Handles grp_pin23_Select_2.MouseDown
        ' Returning while IsLoaded is false means no help call is made until the default instance
        ' is marked loaded.
        If Not DefInstance.IsLoaded Then Exit Sub
        ' Left and middle clicks fall through with no effect in this handler.
        If eventArgs.Button = System.Windows.Forms.MouseButtons.Right Then
            frmhelp_txt("grp_pin23_Select_2")
        End If
    End Sub
    Private Sub grp_pin23_Select_3_MouseDown(ByVal eventSender As Object, ByVal eventArgs As System.Windows.Forms.MouseEventArgs) Handles grp_pin23_Select_3.MouseDown
        If Not DefInstance.IsLoaded Then Exit Sub
        If eventArgs.Button = System.Windows.Forms.MouseButtons.Right Then
            frmhelp_txt("grp_pin23_Select_3")
        End If
    End Sub
    Private Sub grp_pin57_Select_0_MouseDown(ByVal eventSender As Object, ByVal eventArgs As System.Windows.Forms.MouseEventArgs) Handles grp_pin57_Select_0.MouseDown
        If Not DefInstance.IsLoaded Then Exit Sub
        If eventArgs.Button = System.Windows.Forms.MouseButtons.Right Then
            frmhelp_txt("grp_pin57_Select_0")
        End If
    End Sub
    Private Sub grp_pin57_Select_1_MouseDown(ByVal eventSender As Object, ByVal eventArgs As System.Windows.Forms.MouseEventArgs) Handles grp_pin57_Select_1.MouseDown
        If Not DefInstance.IsLoaded Then Exit Sub
        If eventArgs.Button = System.Windows.Forms.MouseButtons.Right Then
            frmhelp_txt("grp_pin57_Select_1")
        End If
    End Sub
    Private Sub grp_pin57_Select_2_MouseDown(ByVal eventSender As Object, ByVal eventArgs As System.Windows.Forms.MouseEventArgs) Handles grp_pin57_Select_2.MouseDown
        If Not DefInstance.IsLoaded Then Exit Sub
        If eventArgs.Button = System.Windows.Forms.MouseButtons.Right Then
            frmhelp_txt("grp_pin57_Select_2")
        End If
    End Sub
    ''' <summary>
    ''' This handler follows the same right-click rule as its siblings, with its own name string.
    ''' </summary>
    Private Sub grp_pin57_Select_3_MouseDown(ByVal eventSender As Object, ByVal eventArgs As System.Windows.Forms.MouseEventArgs) Handles grp_pin57_Select_3.MouseDown
        If Not DefInstance.IsLoaded Then Exit Sub
        If eventArgs.Button = System.Windows.Forms.MouseButtons.Right Then
            frmhelp_txt("grp_pin57_Select_3")
        End If
    End Sub
End Class
