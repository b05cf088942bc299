''' <summary>
''' The help window: the screens write the help text of the setting or button under the mouse into
''' TextBox1; the toolbar's OpenHelp button shows and hides it.
''' </summary>
Public Class frmHelp
    Inherits System.Windows.Forms.Form

    Friend WithEvents TextBox1 As System.Windows.Forms.TextBox

    Public Sub New()
        MyBase.New()
        Me.TextBox1 = New System.Windows.Forms.TextBox
        Me.TextBox1.Multiline = True
        Me.TextBox1.ReadOnly = True
        Me.TextBox1.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.TextBox1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TextBox1.Name = "TextBox1"
        Me.Controls.Add(Me.TextBox1)
        Me.StartPosition = System.Windows.Forms.FormStartPosition.Manual
        Me.Name = "frmHelp"
        Me.Text = "Help"
        Me.ClientSize = New System.Drawing.Size(1012, 110)
    End Sub
End Class
