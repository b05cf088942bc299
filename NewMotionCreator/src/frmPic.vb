''' <summary>
''' The card picture that the tree shows for a family's model, Hardware, Card and Functions nodes.
''' The picture is a blank placeholder.
''' </summary>
Public Class frmPicBase
    Inherits System.Windows.Forms.Form

    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox

    ''' <summary>
    ''' Each subclass below passes its model string, which becomes the window caption; the picture
    ''' itself does not depend on it.
    ''' </summary>
    Public Sub New(ByVal Model As String)
        MyBase.New()
        Me.PictureBox1 = New System.Windows.Forms.PictureBox
        Me.PictureBox1.Dock = System.Windows.Forms.DockStyle.Fill
        ' A new 600 by 400 bitmap holds no drawing, so the picture stays blank until another image
        ' is assigned.
        Me.PictureBox1.Image = New System.Drawing.Bitmap(600, 400)
        ' CenterImage keeps the bitmap at its own size in the middle, so a smaller window crops
        ' its edges rather than scaling it.
        Me.PictureBox1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.CenterImage
        Me.PictureBox1.Name = "PictureBox1"
        Me.Controls.Add(Me.PictureBox1)
        ' With Manual, the window opens at whatever Location the caller sets before showing it.
        Me.StartPosition = System.Windows.Forms.FormStartPosition.Manual
        Me.Name = "frmPic"
        Me.Text = Model
    End Sub
End Class

''' <summary>
''' Each frmPic subclass differs only in the model string it hands to frmPicBase.
''' </summary>
Public Class frmPic02
    Inherits frmPicBase
    Public Sub New()
        MyBase.New("PCI-8102")
    End Sub
End Class

Public Class frmPic32
    Inherits frmPicBase
    Public Sub New()
        MyBase.New("PCI-8132")
    End Sub
End Class

Public Class frmPic34
    Inherits frmPicBase
    Public Sub New()
        MyBase.New("PCI-8134")
    End Sub
End Class

Public Class frmPic44
    Inherits frmPicBase
    Public Sub New()
        MyBase.New("PCI-8144")
    End Sub
End Class

Public Class frmPic54
    Inherits frmPicBase
    Public Sub New()
        MyBase.New("PCI-8154")
    End Sub
End Class

Public Class frmPic58
    Inherits frmPicBase
    Public Sub New()
        MyBase.New("PCI-8158")
    End Sub
End Class

Public Class frmPic64
    Inherits frmPicBase
    Public Sub New()
        MyBase.New("PCI-8164")
    End Sub
End Class

Public Class frmPic74
    Inherits frmPicBase
    Public Sub New()
        MyBase.New("PCI-8174")
    End Sub
End Class
