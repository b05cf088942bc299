Partial Class frmTreeView
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing Then
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(disposing)
    End Sub

    Private components As System.ComponentModel.IContainer

    Friend WithEvents TreeView1 As System.Windows.Forms.TreeView
    Friend WithEvents ImageList1 As System.Windows.Forms.ImageList
    Friend WithEvents Splitter1 As System.Windows.Forms.Splitter
    Public WithEvents Frame0 As System.Windows.Forms.GroupBox
    Public WithEvents IRQ_Level As System.Windows.Forms.Label
    Public WithEvents Label5 As System.Windows.Forms.Label
    Public WithEvents Base_Address As System.Windows.Forms.Label
    Public WithEvents Label6 As System.Windows.Forms.Label
    Public WithEvents Base_Address2 As System.Windows.Forms.Label
    Public WithEvents Frame1 As System.Windows.Forms.GroupBox
    Public WithEvents Label11 As System.Windows.Forms.Label
    Public WithEvents Label10 As System.Windows.Forms.Label
    Public WithEvents Label8 As System.Windows.Forms.Label
    Public WithEvents DV_Label As System.Windows.Forms.Label
    Public WithEvents SV_Label As System.Windows.Forms.Label
    Public WithEvents HV_Label As System.Windows.Forms.Label
    Public WithEvents Label1 As System.Windows.Forms.Label
    Public WithEvents SV_Label3 As System.Windows.Forms.Label

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(frmTreeView))
        Me.TreeView1 = New System.Windows.Forms.TreeView
        Me.ImageList1 = New System.Windows.Forms.ImageList(Me.components)
        Me.Splitter1 = New System.Windows.Forms.Splitter
        Me.Frame0 = New System.Windows.Forms.GroupBox
        Me.IRQ_Level = New System.Windows.Forms.Label
        Me.Label5 = New System.Windows.Forms.Label
        Me.Base_Address = New System.Windows.Forms.Label
        Me.Label6 = New System.Windows.Forms.Label
        Me.Base_Address2 = New System.Windows.Forms.Label
        Me.Frame1 = New System.Windows.Forms.GroupBox
        Me.Label1 = New System.Windows.Forms.Label
        Me.SV_Label3 = New System.Windows.Forms.Label
        Me.Label11 = New System.Windows.Forms.Label
        Me.Label10 = New System.Windows.Forms.Label
        Me.Label8 = New System.Windows.Forms.Label
        Me.DV_Label = New System.Windows.Forms.Label
        Me.SV_Label = New System.Windows.Forms.Label
        Me.HV_Label = New System.Windows.Forms.Label
        Me.Frame0.SuspendLayout()
        Me.Frame1.SuspendLayout()
        Me.SuspendLayout()
        '
        'TreeView1
        '
        Me.TreeView1.Dock = System.Windows.Forms.DockStyle.Top
        Me.TreeView1.ImageList = Me.ImageList1
        Me.TreeView1.Location = New System.Drawing.Point(0, 0)
        Me.TreeView1.Name = "TreeView1"
        Me.TreeView1.Nodes.AddRange(New System.Windows.Forms.TreeNode() {New System.Windows.Forms.TreeNode("FENVEVIA", New System.Windows.Forms.TreeNode() {New System.Windows.Forms.TreeNode("Motion", New System.Windows.Forms.TreeNode() {New System.Windows.Forms.TreeNode("8132", New System.Windows.Forms.TreeNode() {New System.Windows.Forms.TreeNode("Card 0", New System.Windows.Forms.TreeNode() {New System.Windows.Forms.TreeNode("Axis 0"), New System.Windows.Forms.TreeNode("Axis 1")})}), New System.Windows.Forms.TreeNode("8134", New System.Windows.Forms.TreeNode() {New System.Windows.Forms.TreeNode("Card 0", New System.Windows.Forms.TreeNode() {New System.Windows.Forms.TreeNode("Axis 0"), New System.Windows.Forms.TreeNode("Axis 1"), New System.Windows.Forms.TreeNode("Axis 2"), New System.Windows.Forms.TreeNode("Axis 3")})}), New System.Windows.Forms.TreeNode("8164", New System.Windows.Forms.TreeNode() {New System.Windows.Forms.TreeNode("Card 0", New System.Windows.Forms.TreeNode() {New System.Windows.Forms.TreeNode("Axis 0"), New System.Windows.Forms.TreeNode("Axis 1"), New System.Windows.Forms.TreeNode("Axis 2"), New System.Windows.Forms.TreeNode("Axis 3")}), New System.Windows.Forms.TreeNode("Card 1", New System.Windows.Forms.TreeNode() {New System.Windows.Forms.TreeNode("Axis 4"), New System.Windows.Forms.TreeNode("Axis 5"), New System.Windows.Forms.TreeNode("Axis 6"), New System.Windows.Forms.TreeNode("Axis 7")})})})})})
        Me.TreeView1.Size = New System.Drawing.Size(254, 385)
        Me.TreeView1.TabIndex = 2
        '
        'ImageList1
        '
        Me.ImageList1.ImageSize = New System.Drawing.Size(16, 16)
        Me.ImageList1.ImageStream = CType(resources.GetObject("ImageList1.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.ImageList1.TransparentColor = System.Drawing.Color.Transparent
        '
        'Splitter1
        '
        Me.Splitter1.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Splitter1.Dock = System.Windows.Forms.DockStyle.Top
        Me.Splitter1.Location = New System.Drawing.Point(0, 385)
        Me.Splitter1.Name = "Splitter1"
        Me.Splitter1.Size = New System.Drawing.Size(254, 3)
        Me.Splitter1.TabIndex = 3
        Me.Splitter1.TabStop = False
        '
        'Frame0
        '
        Me.Frame0.BackColor = System.Drawing.SystemColors.Control
        Me.Frame0.Controls.Add(Me.IRQ_Level)
        Me.Frame0.Controls.Add(Me.Label5)
        Me.Frame0.Controls.Add(Me.Base_Address)
        Me.Frame0.Controls.Add(Me.Label6)
        Me.Frame0.Controls.Add(Me.Base_Address2)
        Me.Frame0.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Frame0.ForeColor = System.Drawing.SystemColors.Highlight
        Me.Frame0.Location = New System.Drawing.Point(26, 400)
        Me.Frame0.Name = "Frame0"
        Me.Frame0.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Frame0.Size = New System.Drawing.Size(200, 96)
        Me.Frame0.TabIndex = 22
        Me.Frame0.TabStop = False
        Me.Frame0.Text = "Card Information :"
        '
        'IRQ_Level
        '
        Me.IRQ_Level.BackColor = System.Drawing.SystemColors.Control
        Me.IRQ_Level.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.IRQ_Level.Cursor = System.Windows.Forms.Cursors.Default
        Me.IRQ_Level.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.IRQ_Level.ForeColor = System.Drawing.SystemColors.ControlText
        Me.IRQ_Level.Location = New System.Drawing.Point(120, 64)
        Me.IRQ_Level.Name = "IRQ_Level"
        Me.IRQ_Level.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.IRQ_Level.Size = New System.Drawing.Size(72, 20)
        Me.IRQ_Level.TabIndex = 23
        '
        'Label5
        '
        Me.Label5.BackColor = System.Drawing.SystemColors.Control
        Me.Label5.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label5.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label5.Location = New System.Drawing.Point(56, 64)
        Me.Label5.Name = "Label5"
        Me.Label5.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label5.Size = New System.Drawing.Size(67, 20)
        Me.Label5.TabIndex = 22
        Me.Label5.Text = "IRQ Level  :"
        '
        'Base_Address
        '
        Me.Base_Address.BackColor = System.Drawing.SystemColors.Control
        Me.Base_Address.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Base_Address.Cursor = System.Windows.Forms.Cursors.Default
        Me.Base_Address.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Base_Address.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Base_Address.Location = New System.Drawing.Point(120, 16)
        Me.Base_Address.Name = "Base_Address"
        Me.Base_Address.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Base_Address.Size = New System.Drawing.Size(72, 20)
        Me.Base_Address.TabIndex = 21
        '
        'Label6
        '
        Me.Label6.BackColor = System.Drawing.SystemColors.Control
        Me.Label6.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label6.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label6.Location = New System.Drawing.Point(11, 16)
        Me.Label6.Name = "Label6"
        Me.Label6.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label6.Size = New System.Drawing.Size(125, 20)
        Me.Label6.TabIndex = 20
        Me.Label6.Text = "Base Address (HEX)  :"
        '
        'Base_Address2
        '
        Me.Base_Address2.BackColor = System.Drawing.SystemColors.Control
        Me.Base_Address2.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Base_Address2.Cursor = System.Windows.Forms.Cursors.Default
        Me.Base_Address2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Base_Address2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Base_Address2.Location = New System.Drawing.Point(120, 40)
        Me.Base_Address2.Name = "Base_Address2"
        Me.Base_Address2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Base_Address2.Size = New System.Drawing.Size(72, 19)
        Me.Base_Address2.TabIndex = 19
        '
        'Frame1
        '
        Me.Frame1.BackColor = System.Drawing.SystemColors.Control
        Me.Frame1.Controls.Add(Me.Label1)
        Me.Frame1.Controls.Add(Me.SV_Label3)
        Me.Frame1.Controls.Add(Me.Label11)
        Me.Frame1.Controls.Add(Me.Label10)
        Me.Frame1.Controls.Add(Me.Label8)
        Me.Frame1.Controls.Add(Me.DV_Label)
        Me.Frame1.Controls.Add(Me.SV_Label)
        Me.Frame1.Controls.Add(Me.HV_Label)
        Me.Frame1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Frame1.ForeColor = System.Drawing.SystemColors.Highlight
        Me.Frame1.Location = New System.Drawing.Point(26, 504)
        Me.Frame1.Name = "Frame1"
        Me.Frame1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Frame1.Size = New System.Drawing.Size(200, 112)
        Me.Frame1.TabIndex = 21
        Me.Frame1.TabStop = False
        Me.Frame1.Text = "Version Information :"
        '
        'Label1
        '
        Me.Label1.BackColor = System.Drawing.SystemColors.Control
        Me.Label1.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label1.Location = New System.Drawing.Point(16, 88)
        Me.Label1.Name = "Label1"
        Me.Label1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label1.Size = New System.Drawing.Size(96, 20)
        Me.Label1.TabIndex = 13
        Me.Label1.Text = "Library2 version :"
        '
        'SV_Label3
        '
        Me.SV_Label3.BackColor = System.Drawing.SystemColors.Control
        Me.SV_Label3.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.SV_Label3.Cursor = System.Windows.Forms.Cursors.Default
        Me.SV_Label3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SV_Label3.ForeColor = System.Drawing.SystemColors.ControlText
        Me.SV_Label3.Location = New System.Drawing.Point(112, 88)
        Me.SV_Label3.Name = "SV_Label3"
        Me.SV_Label3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.SV_Label3.Size = New System.Drawing.Size(71, 20)
        Me.SV_Label3.TabIndex = 12
        '
        'Label11
        '
        Me.Label11.BackColor = System.Drawing.SystemColors.Control
        Me.Label11.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label11.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label11.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label11.Location = New System.Drawing.Point(26, 64)
        Me.Label11.Name = "Label11"
        Me.Label11.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label11.Size = New System.Drawing.Size(80, 20)
        Me.Label11.TabIndex = 11
        Me.Label11.Text = "Driver version :"
        '
        'Label10
        '
        Me.Label10.BackColor = System.Drawing.SystemColors.Control
        Me.Label10.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label10.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label10.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label10.Location = New System.Drawing.Point(23, 40)
        Me.Label10.Name = "Label10"
        Me.Label10.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label10.Size = New System.Drawing.Size(88, 20)
        Me.Label10.TabIndex = 10
        Me.Label10.Text = "Library version :"
        '
        'Label8
        '
        Me.Label8.BackColor = System.Drawing.SystemColors.Control
        Me.Label8.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label8.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label8.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label8.Location = New System.Drawing.Point(8, 16)
        Me.Label8.Name = "Label8"
        Me.Label8.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label8.Size = New System.Drawing.Size(104, 19)
        Me.Label8.TabIndex = 9
        Me.Label8.Text = "Hardware version :"
        '
        'DV_Label
        '
        Me.DV_Label.BackColor = System.Drawing.SystemColors.Control
        Me.DV_Label.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.DV_Label.Cursor = System.Windows.Forms.Cursors.Default
        Me.DV_Label.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DV_Label.ForeColor = System.Drawing.SystemColors.ControlText
        Me.DV_Label.Location = New System.Drawing.Point(112, 64)
        Me.DV_Label.Name = "DV_Label"
        Me.DV_Label.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.DV_Label.Size = New System.Drawing.Size(71, 20)
        Me.DV_Label.TabIndex = 8
        '
        'SV_Label
        '
        Me.SV_Label.BackColor = System.Drawing.SystemColors.Control
        Me.SV_Label.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.SV_Label.Cursor = System.Windows.Forms.Cursors.Default
        Me.SV_Label.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SV_Label.ForeColor = System.Drawing.SystemColors.ControlText
        Me.SV_Label.Location = New System.Drawing.Point(112, 40)
        Me.SV_Label.Name = "SV_Label"
        Me.SV_Label.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.SV_Label.Size = New System.Drawing.Size(71, 20)
        Me.SV_Label.TabIndex = 7
        '
        'HV_Label
        '
        Me.HV_Label.BackColor = System.Drawing.SystemColors.Control
        Me.HV_Label.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.HV_Label.Cursor = System.Windows.Forms.Cursors.Default
        Me.HV_Label.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.HV_Label.ForeColor = System.Drawing.SystemColors.ControlText
        Me.HV_Label.Location = New System.Drawing.Point(112, 16)
        Me.HV_Label.Name = "HV_Label"
        Me.HV_Label.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.HV_Label.Size = New System.Drawing.Size(71, 19)
        Me.HV_Label.TabIndex = 6
        '
        'frmTreeView
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(6, 14)
        Me.AutoScroll = True
        Me.ClientSize = New System.Drawing.Size(254, 626)
        Me.ControlBox = False
        Me.Controls.Add(Me.Splitter1)
        Me.Controls.Add(Me.TreeView1)
        Me.Controls.Add(Me.Frame0)
        Me.Controls.Add(Me.Frame1)
        Me.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedToolWindow
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmTreeView"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.Manual
        Me.Text = "frmTreeView"
        Me.Frame0.ResumeLayout(False)
        Me.Frame1.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

End Class
