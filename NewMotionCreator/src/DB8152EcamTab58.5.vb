Option Strict Off
Option Explicit On

Imports VB = Microsoft.VisualBasic
Partial Friend Class DB8152EcamTab58
	Inherits System.Windows.Forms.Form

	<System.Diagnostics.DebuggerStepThrough()> _
	Private Sub InitializeComponentPart10()
        'Ecam_Table_no35
        Ecam_Table_no35.Cursor = System.Windows.Forms.Cursors.IBeam
        Ecam_Table_no35.Enabled = False
        Ecam_Table_no35.ForeColor = System.Drawing.SystemColors.WindowText
        Ecam_Table_no35.Location = New System.Drawing.Point(136, 560)
        Ecam_Table_no35.MaxLength = 0
        Ecam_Table_no35.Name = "Ecam_Table_no35"
        Ecam_Table_no35.RightToLeft = System.Windows.Forms.RightToLeft.No
        Ecam_Table_no35.Size = New System.Drawing.Size(24, 22)
        Ecam_Table_no35.TabIndex = 457
        Ecam_Table_no35.Text = "35"
        'Ecam_Table_Slave35
        Ecam_Table_Slave35.AcceptsReturn = True
        Ecam_Table_Slave35.AutoSize = False
        Ecam_Table_Slave35.BackColor = System.Drawing.SystemColors.Window
        Ecam_Table_Slave35.Cursor = System.Windows.Forms.Cursors.IBeam
        Ecam_Table_Slave35.Enabled = False
        Ecam_Table_Slave35.ForeColor = System.Drawing.SystemColors.WindowText
        Ecam_Table_Slave35.Location = New System.Drawing.Point(200, 560)
        Ecam_Table_Slave35.MaxLength = 0
        Ecam_Table_Slave35.Name = "Ecam_Table_Slave35"
        Ecam_Table_Slave35.RightToLeft = System.Windows.Forms.RightToLeft.No
        Ecam_Table_Slave35.Size = New System.Drawing.Size(48, 22)
        Ecam_Table_Slave35.TabIndex = 456
        Ecam_Table_Slave35.Text = ""
        'Ecam_Table_Master35
        Ecam_Table_Master35.AcceptsReturn = True
        Ecam_Table_Master35.AutoSize = False
        Ecam_Table_Master35.BackColor = System.Drawing.SystemColors.Window
        Ecam_Table_Master35.Cursor = System.Windows.Forms.Cursors.IBeam
        Ecam_Table_Master35.Enabled = False
        Ecam_Table_Master35.ForeColor = System.Drawing.SystemColors.WindowText
        Ecam_Table_Master35.Location = New System.Drawing.Point(168, 560)
        Ecam_Table_Master35.MaxLength = 0
        Ecam_Table_Master35.Name = "Ecam_Table_Master35"
        Ecam_Table_Master35.RightToLeft = System.Windows.Forms.RightToLeft.No
        Ecam_Table_Master35.Size = New System.Drawing.Size(24, 22)
        Ecam_Table_Master35.TabIndex = 455
        Ecam_Table_Master35.Text = ""
        'Ecam_Table_no16
        Ecam_Table_no16.AcceptsReturn = True
        Ecam_Table_no16.AutoSize = False
        Ecam_Table_no16.BackColor = System.Drawing.SystemColors.Window
        Ecam_Table_no16.Cursor = System.Windows.Forms.Cursors.IBeam
        Ecam_Table_no16.Enabled = False
        Ecam_Table_no16.ForeColor = System.Drawing.SystemColors.WindowText
        Ecam_Table_no16.Location = New System.Drawing.Point(9, 560)
        Ecam_Table_no16.MaxLength = 0
        Ecam_Table_no16.Name = "Ecam_Table_no16"
        Ecam_Table_no16.RightToLeft = System.Windows.Forms.RightToLeft.No
        Ecam_Table_no16.Size = New System.Drawing.Size(24, 22)
        Ecam_Table_no16.TabIndex = 454
        Ecam_Table_no16.Text = "16"
        'Ecam_Table_Slave16
        Ecam_Table_Slave16.AcceptsReturn = True
        Ecam_Table_Slave16.AutoSize = False
        Ecam_Table_Slave16.BackColor = System.Drawing.SystemColors.Window
        Ecam_Table_Slave16.Cursor = System.Windows.Forms.Cursors.IBeam
        Ecam_Table_Slave16.Enabled = False
        Ecam_Table_Slave16.ForeColor = System.Drawing.SystemColors.WindowText
        Ecam_Table_Slave16.Location = New System.Drawing.Point(73, 560)
        Ecam_Table_Slave16.MaxLength = 0
        Ecam_Table_Slave16.Name = "Ecam_Table_Slave16"
        Ecam_Table_Slave16.RightToLeft = System.Windows.Forms.RightToLeft.No
        Ecam_Table_Slave16.Size = New System.Drawing.Size(48, 22)
        Ecam_Table_Slave16.TabIndex = 453
        Ecam_Table_Slave16.Text = ""
        'Ecam_Table_Master16
        Ecam_Table_Master16.AcceptsReturn = True
        Ecam_Table_Master16.AutoSize = False
        Ecam_Table_Master16.BackColor = System.Drawing.SystemColors.Window
        Ecam_Table_Master16.Cursor = System.Windows.Forms.Cursors.IBeam
        Ecam_Table_Master16.Enabled = False
        Ecam_Table_Master16.ForeColor = System.Drawing.SystemColors.WindowText
        Ecam_Table_Master16.Location = New System.Drawing.Point(41, 560)
        Ecam_Table_Master16.MaxLength = 0
        Ecam_Table_Master16.Name = "Ecam_Table_Master16"
        Ecam_Table_Master16.RightToLeft = System.Windows.Forms.RightToLeft.No
        Ecam_Table_Master16.Size = New System.Drawing.Size(24, 22)
        Ecam_Table_Master16.TabIndex = 452
        Ecam_Table_Master16.Text = ""
        'Ecam_Table_no15
        Ecam_Table_no15.AcceptsReturn = True
        Ecam_Table_no15.AutoSize = False
        Ecam_Table_no15.BackColor = System.Drawing.SystemColors.Window
        Ecam_Table_no15.Cursor = System.Windows.Forms.Cursors.IBeam
        Ecam_Table_no15.Enabled = False
        Ecam_Table_no15.ForeColor = System.Drawing.SystemColors.WindowText
        Ecam_Table_no15.Location = New System.Drawing.Point(9, 536)
        Ecam_Table_no15.MaxLength = 0
        Ecam_Table_no15.Name = "Ecam_Table_no15"
        Ecam_Table_no15.RightToLeft = System.Windows.Forms.RightToLeft.No
        Ecam_Table_no15.Size = New System.Drawing.Size(24, 22)
        Ecam_Table_no15.TabIndex = 451
        Ecam_Table_no15.Text = "15"
        'Ecam_Table_Slave15
        Ecam_Table_Slave15.AcceptsReturn = True
        Ecam_Table_Slave15.AutoSize = False
        Ecam_Table_Slave15.BackColor = System.Drawing.SystemColors.Window
        Ecam_Table_Slave15.Cursor = System.Windows.Forms.Cursors.IBeam
        Ecam_Table_Slave15.Enabled = False
        Ecam_Table_Slave15.ForeColor = System.Drawing.SystemColors.WindowText
        Ecam_Table_Slave15.Location = New System.Drawing.Point(73, 536)
        Ecam_Table_Slave15.MaxLength = 0
        Ecam_Table_Slave15.Name = "Ecam_Table_Slave15"
        Ecam_Table_Slave15.RightToLeft = System.Windows.Forms.RightToLeft.No
        Ecam_Table_Slave15.Size = New System.Drawing.Size(48, 22)
        Ecam_Table_Slave15.TabIndex = 450
        Ecam_Table_Slave15.Text = ""
        'Ecam_Table_Master15
        Ecam_Table_Master15.AcceptsReturn = True
        Ecam_Table_Master15.AutoSize = False
        Ecam_Table_Master15.BackColor = System.Drawing.SystemColors.Window
        Ecam_Table_Master15.Cursor = System.Windows.Forms.Cursors.IBeam
        Ecam_Table_Master15.Enabled = False
        Ecam_Table_Master15.ForeColor = System.Drawing.SystemColors.WindowText
        Ecam_Table_Master15.Location = New System.Drawing.Point(41, 536)
        Ecam_Table_Master15.MaxLength = 0
        Ecam_Table_Master15.Name = "Ecam_Table_Master15"
        Ecam_Table_Master15.RightToLeft = System.Windows.Forms.RightToLeft.No
        Ecam_Table_Master15.Size = New System.Drawing.Size(24, 22)
        Ecam_Table_Master15.TabIndex = 449
        Ecam_Table_Master15.Text = ""
        'Ecam_Table_no14
        Ecam_Table_no14.AcceptsReturn = True
        Ecam_Table_no14.AutoSize = False
        Ecam_Table_no14.BackColor = System.Drawing.SystemColors.Window
        Ecam_Table_no14.Cursor = System.Windows.Forms.Cursors.IBeam
        Ecam_Table_no14.Enabled = False
        Ecam_Table_no14.ForeColor = System.Drawing.SystemColors.WindowText
        Ecam_Table_no14.Location = New System.Drawing.Point(9, 512)
        Ecam_Table_no14.MaxLength = 0
        Ecam_Table_no14.Name = "Ecam_Table_no14"
        Ecam_Table_no14.RightToLeft = System.Windows.Forms.RightToLeft.No
        Ecam_Table_no14.Size = New System.Drawing.Size(24, 22)
        Ecam_Table_no14.TabIndex = 448
        Ecam_Table_no14.Text = "14"
        'Ecam_Table_Slave14
        Ecam_Table_Slave14.AcceptsReturn = True
        Ecam_Table_Slave14.AutoSize = False
        Ecam_Table_Slave14.BackColor = System.Drawing.SystemColors.Window
        Ecam_Table_Slave14.Cursor = System.Windows.Forms.Cursors.IBeam
        Ecam_Table_Slave14.Enabled = False
        Ecam_Table_Slave14.ForeColor = System.Drawing.SystemColors.WindowText
        Ecam_Table_Slave14.Location = New System.Drawing.Point(73, 512)
        Ecam_Table_Slave14.MaxLength = 0
        Ecam_Table_Slave14.Name = "Ecam_Table_Slave14"
        Ecam_Table_Slave14.RightToLeft = System.Windows.Forms.RightToLeft.No
        Ecam_Table_Slave14.Size = New System.Drawing.Size(48, 22)
        Ecam_Table_Slave14.TabIndex = 447
        Ecam_Table_Slave14.Text = ""
        'Ecam_Table_Master14
        Ecam_Table_Master14.AcceptsReturn = True
        Ecam_Table_Master14.AutoSize = False
        Ecam_Table_Master14.BackColor = System.Drawing.SystemColors.Window
        Ecam_Table_Master14.Cursor = System.Windows.Forms.Cursors.IBeam
        Ecam_Table_Master14.Enabled = False
        Ecam_Table_Master14.ForeColor = System.Drawing.SystemColors.WindowText
        Ecam_Table_Master14.Location = New System.Drawing.Point(41, 512)
        Ecam_Table_Master14.MaxLength = 0
        Ecam_Table_Master14.Name = "Ecam_Table_Master14"
        Ecam_Table_Master14.RightToLeft = System.Windows.Forms.RightToLeft.No
        Ecam_Table_Master14.Size = New System.Drawing.Size(24, 22)
        Ecam_Table_Master14.TabIndex = 446
        Ecam_Table_Master14.Text = ""
        'Ecam_Table_no13
        Ecam_Table_no13.AcceptsReturn = True
        Ecam_Table_no13.AutoSize = False
        Ecam_Table_no13.BackColor = System.Drawing.SystemColors.Window
        Ecam_Table_no13.Cursor = System.Windows.Forms.Cursors.IBeam
        Ecam_Table_no13.Enabled = False
        Ecam_Table_no13.ForeColor = System.Drawing.SystemColors.WindowText
        Ecam_Table_no13.Location = New System.Drawing.Point(9, 488)
        Ecam_Table_no13.MaxLength = 0
        Ecam_Table_no13.Name = "Ecam_Table_no13"
        Ecam_Table_no13.RightToLeft = System.Windows.Forms.RightToLeft.No
        Ecam_Table_no13.Size = New System.Drawing.Size(24, 22)
        Ecam_Table_no13.TabIndex = 445
        Ecam_Table_no13.Text = "13"
        'Ecam_Table_Slave13
        Ecam_Table_Slave13.AcceptsReturn = True
        Ecam_Table_Slave13.AutoSize = False
        Ecam_Table_Slave13.BackColor = System.Drawing.SystemColors.Window
        Ecam_Table_Slave13.Cursor = System.Windows.Forms.Cursors.IBeam
        Ecam_Table_Slave13.Enabled = False
        Ecam_Table_Slave13.ForeColor = System.Drawing.SystemColors.WindowText
        Ecam_Table_Slave13.Location = New System.Drawing.Point(73, 488)
        Ecam_Table_Slave13.MaxLength = 0
        Ecam_Table_Slave13.Name = "Ecam_Table_Slave13"
        Ecam_Table_Slave13.RightToLeft = System.Windows.Forms.RightToLeft.No
        Ecam_Table_Slave13.Size = New System.Drawing.Size(48, 22)
        Ecam_Table_Slave13.TabIndex = 444
        Ecam_Table_Slave13.Text = ""
        'Ecam_Table_Master13
        Ecam_Table_Master13.AcceptsReturn = True
        Ecam_Table_Master13.AutoSize = False
        Ecam_Table_Master13.BackColor = System.Drawing.SystemColors.Window
        Ecam_Table_Master13.Cursor = System.Windows.Forms.Cursors.IBeam
        Ecam_Table_Master13.Enabled = False
        Ecam_Table_Master13.ForeColor = System.Drawing.SystemColors.WindowText
        Ecam_Table_Master13.Location = New System.Drawing.Point(41, 488)
        Ecam_Table_Master13.MaxLength = 0
        Ecam_Table_Master13.Name = "Ecam_Table_Master13"
        Ecam_Table_Master13.RightToLeft = System.Windows.Forms.RightToLeft.No
        Ecam_Table_Master13.Size = New System.Drawing.Size(24, 22)
        Ecam_Table_Master13.TabIndex = 443
        Ecam_Table_Master13.Text = ""
        'Label16
        Label16.BackColor = System.Drawing.SystemColors.Control
        Label16.Cursor = System.Windows.Forms.Cursors.Default
        Label16.Enabled = False
        Label16.ForeColor = System.Drawing.SystemColors.ControlText
        Label16.Location = New System.Drawing.Point(848, 184)
        Label16.Name = "Label16"
        Label16.RightToLeft = System.Windows.Forms.RightToLeft.No
        Label16.Size = New System.Drawing.Size(32, 16)
        Label16.TabIndex = 612
        Label16.Text = "Slave"
        'Label17
        Label17.BackColor = System.Drawing.SystemColors.Control
        Label17.Cursor = System.Windows.Forms.Cursors.Default
        Label17.Enabled = False
        Label17.ForeColor = System.Drawing.SystemColors.ControlText
        Label17.Location = New System.Drawing.Point(800, 184)
        Label17.Name = "Label17"
        Label17.RightToLeft = System.Windows.Forms.RightToLeft.No
        Label17.Size = New System.Drawing.Size(40, 16)
        Label17.TabIndex = 611
        Label17.Text = "Master"
        'Btn_Set
        Btn_Set.BackColor = System.Drawing.SystemColors.Control
        Btn_Set.Cursor = System.Windows.Forms.Cursors.Default
        Btn_Set.Font = New System.Drawing.Font("Times New Roman", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Btn_Set.ForeColor = System.Drawing.SystemColors.ControlText
        Btn_Set.Location = New System.Drawing.Point(776, 568)
        Btn_Set.Name = "Btn_Set"
        Btn_Set.RightToLeft = System.Windows.Forms.RightToLeft.No
        Btn_Set.Size = New System.Drawing.Size(115, 39)
        Btn_Set.TabIndex = 614
        Btn_Set.Text = "Set"
        'Btn_Default
        Btn_Default.BackColor = System.Drawing.SystemColors.Control
        Btn_Default.Cursor = System.Windows.Forms.Cursors.Default
        Btn_Default.Font = New System.Drawing.Font("Times New Roman", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Btn_Default.ForeColor = System.Drawing.SystemColors.ControlText
        Btn_Default.Location = New System.Drawing.Point(776, 88)
        Btn_Default.Name = "Btn_Default"
        Btn_Default.RightToLeft = System.Windows.Forms.RightToLeft.No
        Btn_Default.Size = New System.Drawing.Size(115, 39)
        Btn_Default.TabIndex = 613
        Btn_Default.Text = "Default"
        'Btn_Load_files
        Btn_Load_files.BackColor = System.Drawing.SystemColors.Control
        Btn_Load_files.Cursor = System.Windows.Forms.Cursors.Default
        Btn_Load_files.Font = New System.Drawing.Font("Times New Roman", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Btn_Load_files.ForeColor = System.Drawing.SystemColors.ControlText
        Btn_Load_files.Location = New System.Drawing.Point(648, 136)
        Btn_Load_files.Name = "Btn_Load_files"
        Btn_Load_files.RightToLeft = System.Windows.Forms.RightToLeft.No
        Btn_Load_files.Size = New System.Drawing.Size(115, 39)
        Btn_Load_files.TabIndex = 615
        Btn_Load_files.Text = "Load files"
        'Btn_Save_files
        Btn_Save_files.BackColor = System.Drawing.SystemColors.Control
        Btn_Save_files.Cursor = System.Windows.Forms.Cursors.Default
        Btn_Save_files.Font = New System.Drawing.Font("Times New Roman", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Btn_Save_files.ForeColor = System.Drawing.SystemColors.ControlText
        Btn_Save_files.Location = New System.Drawing.Point(776, 136)
        Btn_Save_files.Name = "Btn_Save_files"
        Btn_Save_files.RightToLeft = System.Windows.Forms.RightToLeft.No
        Btn_Save_files.Size = New System.Drawing.Size(115, 39)
        Btn_Save_files.TabIndex = 616
        Btn_Save_files.Text = "Save files"
        'txtFileName
        txtFileName.AcceptsReturn = True
        txtFileName.AutoSize = False
        txtFileName.BackColor = System.Drawing.SystemColors.Window
        txtFileName.Cursor = System.Windows.Forms.Cursors.IBeam
        txtFileName.ForeColor = System.Drawing.SystemColors.WindowText
        txtFileName.Location = New System.Drawing.Point(648, 104)
        txtFileName.MaxLength = 0
        txtFileName.Name = "txtFileName"
        txtFileName.RightToLeft = System.Windows.Forms.RightToLeft.No
        txtFileName.Size = New System.Drawing.Size(112, 22)
        txtFileName.TabIndex = 617
        txtFileName.Text = WinDir & "\Ecamtab.txt"
        'DB8152EcamTab58
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 15)
        Me.ClientSize = New System.Drawing.Size(898, 664)
        Me.Controls.Add(txtFileName)
        Me.Controls.Add(Btn_Save_files)
        Me.Controls.Add(Btn_Load_files)
        Me.Controls.Add(Btn_Set)
        Me.Controls.Add(Btn_Default)
        Me.Controls.Add(Label16)
        Me.Controls.Add(Label17)
        Me.Controls.Add(Ecam_Table_no128)
        Me.Controls.Add(Ecam_Table_Slave128)
        Me.Controls.Add(Ecam_Table_Master128)
        Me.Controls.Add(Ecam_Table_no127)
        Me.Controls.Add(Ecam_Table_Slave127)
        Me.Controls.Add(Ecam_Table_Master127)
        Me.Controls.Add(Ecam_Table_no110)
        Me.Controls.Add(Ecam_Table_Slave110)
        Me.Controls.Add(Ecam_Table_Master110)
        Me.Controls.Add(Ecam_Table_no109)
        Me.Controls.Add(Ecam_Table_Slave109)
        Me.Controls.Add(Ecam_Table_Master109)
        Me.Controls.Add(Ecam_Table_no108)
        Me.Controls.Add(Ecam_Table_Slave108)
        Me.Controls.Add(Ecam_Table_Master108)
        Me.Controls.Add(Ecam_Table_no107)
        Me.Controls.Add(Ecam_Table_Slave107)
        Me.Controls.Add(Ecam_Table_Master107)
        Me.Controls.Add(Ecam_Table_no106)
        Me.Controls.Add(Ecam_Table_Slave106)
        Me.Controls.Add(Ecam_Table_Master106)
        Me.Controls.Add(Ecam_Table_no105)
        Me.Controls.Add(Ecam_Table_Slave105)
        Me.Controls.Add(Ecam_Table_Master105)
        Me.Controls.Add(Ecam_Table_no88)
        Me.Controls.Add(Ecam_Table_Slave88)
        Me.Controls.Add(Ecam_Table_Master88)
        Me.Controls.Add(Ecam_Table_no87)
        Me.Controls.Add(Ecam_Table_Slave87)
        Me.Controls.Add(Ecam_Table_Master87)
        Me.Controls.Add(Ecam_Table_no86)
        Me.Controls.Add(Ecam_Table_Slave86)
        Me.Controls.Add(Ecam_Table_Master86)
        Me.Controls.Add(Ecam_Table_no85)
        Me.Controls.Add(Ecam_Table_Slave85)
        Me.Controls.Add(Ecam_Table_Master85)
        Me.Controls.Add(Ecam_Table_no84)
        Me.Controls.Add(Ecam_Table_Slave84)
        Me.Controls.Add(Ecam_Table_Master84)
        Me.Controls.Add(Ecam_Table_no83)
        Me.Controls.Add(Ecam_Table_Slave83)
        Me.Controls.Add(Ecam_Table_Master83)
        Me.Controls.Add(Ecam_Table_no66)
        Me.Controls.Add(Ecam_Table_Slave66)
        Me.Controls.Add(Ecam_Table_Master66)
        Me.Controls.Add(Ecam_Table_no65)
        Me.Controls.Add(Ecam_Table_Slave65)
        Me.Controls.Add(Ecam_Table_Master65)
        Me.Controls.Add(Ecam_Table_no64)
        Me.Controls.Add(Ecam_Table_Slave64)
        Me.Controls.Add(Ecam_Table_Master64)
        Me.Controls.Add(Ecam_Table_no63)
        Me.Controls.Add(Ecam_Table_Slave63)
        Me.Controls.Add(Ecam_Table_Master63)
        Me.Controls.Add(Ecam_Table_no62)
        Me.Controls.Add(Ecam_Table_Slave62)
        Me.Controls.Add(Ecam_Table_Master62)
        Me.Controls.Add(Ecam_Table_no61)
        Me.Controls.Add(Ecam_Table_Slave61)
        Me.Controls.Add(Ecam_Table_Master61)
        Me.Controls.Add(Ecam_Table_no44)
        Me.Controls.Add(Ecam_Table_Slave44)
        Me.Controls.Add(Ecam_Table_Master44)
        Me.Controls.Add(Ecam_Table_no43)
        Me.Controls.Add(Ecam_Table_Slave43)
        Me.Controls.Add(Ecam_Table_Master43)
        Me.Controls.Add(Ecam_Table_no42)
        Me.Controls.Add(Ecam_Table_Slave42)
        Me.Controls.Add(Ecam_Table_Master42)
        Me.Controls.Add(Ecam_Table_no41)
        Me.Controls.Add(Ecam_Table_Slave41)
        Me.Controls.Add(Ecam_Table_Master41)
        Me.Controls.Add(Ecam_Table_no40)
        Me.Controls.Add(Ecam_Table_Slave40)
        Me.Controls.Add(Ecam_Table_Master40)
        Me.Controls.Add(Ecam_Table_no39)
        Me.Controls.Add(Ecam_Table_Slave39)
        Me.Controls.Add(Ecam_Table_Master39)
        Me.Controls.Add(Ecam_Table_no22)
        Me.Controls.Add(Ecam_Table_Slave22)
        Me.Controls.Add(Ecam_Table_Master22)
        Me.Controls.Add(Ecam_Table_no21)
        Me.Controls.Add(Ecam_Table_Slave21)
        Me.Controls.Add(Ecam_Table_Master21)
        Me.Controls.Add(Ecam_Table_no20)
        Me.Controls.Add(Ecam_Table_Slave20)
        Me.Controls.Add(Ecam_Table_Master20)
        Me.Controls.Add(Ecam_Table_no19)
        Me.Controls.Add(Ecam_Table_Slave19)
        Me.Controls.Add(Ecam_Table_Master19)
        Me.Controls.Add(Ecam_Table_no18)
        Me.Controls.Add(Ecam_Table_Slave18)
        Me.Controls.Add(Ecam_Table_Master18)
        Me.Controls.Add(Ecam_Table_no17)
        Me.Controls.Add(Ecam_Table_Slave17)
        Me.Controls.Add(Ecam_Table_Master17)
        Me.Controls.Add(Ecam_Table_no126)
        Me.Controls.Add(Ecam_Table_Slave126)
        Me.Controls.Add(Ecam_Table_Master126)
        Me.Controls.Add(Ecam_Table_no125)
        Me.Controls.Add(Ecam_Table_Slave125)
        Me.Controls.Add(Ecam_Table_Master125)
        Me.Controls.Add(Ecam_Table_no124)
        Me.Controls.Add(Ecam_Table_Slave124)
        Me.Controls.Add(Ecam_Table_Master124)
        Me.Controls.Add(Ecam_Table_no123)
        Me.Controls.Add(Ecam_Table_Slave123)
        Me.Controls.Add(Ecam_Table_Master123)
        Me.Controls.Add(Ecam_Table_no104)
        Me.Controls.Add(Ecam_Table_Slave104)
        Me.Controls.Add(Ecam_Table_Master104)
        Me.Controls.Add(Ecam_Table_no103)
        Me.Controls.Add(Ecam_Table_Slave103)
        Me.Controls.Add(Ecam_Table_Master103)
        Me.Controls.Add(Ecam_Table_no102)
        Me.Controls.Add(Ecam_Table_Slave102)
        Me.Controls.Add(Ecam_Table_Master102)
        Me.Controls.Add(Ecam_Table_no101)
        Me.Controls.Add(Ecam_Table_Slave101)
        Me.Controls.Add(Ecam_Table_Master101)
        Me.Controls.Add(Ecam_Table_no82)
        Me.Controls.Add(Ecam_Table_Slave82)
        Me.Controls.Add(Ecam_Table_Master82)
        Me.Controls.Add(Ecam_Table_no81)
        Me.Controls.Add(Ecam_Table_Slave81)
        Me.Controls.Add(Ecam_Table_Master81)
        Me.Controls.Add(Ecam_Table_no80)
        Me.Controls.Add(Ecam_Table_Slave80)
        Me.Controls.Add(Ecam_Table_Master80)
        Me.Controls.Add(Ecam_Table_no79)
        Me.Controls.Add(Ecam_Table_Slave79)
        Me.Controls.Add(Ecam_Table_Master79)
        Me.Controls.Add(Ecam_Table_no60)
        Me.Controls.Add(Ecam_Table_Slave60)
        Me.Controls.Add(Ecam_Table_Master60)
        Me.Controls.Add(Ecam_Table_no59)
        Me.Controls.Add(Ecam_Table_Slave59)
        Me.Controls.Add(Ecam_Table_Master59)
        Me.Controls.Add(Ecam_Table_no58)
        Me.Controls.Add(Ecam_Table_Slave58)
        Me.Controls.Add(Ecam_Table_Master58)
        Me.Controls.Add(Ecam_Table_no57)
        Me.Controls.Add(Ecam_Table_Slave57)
        Me.Controls.Add(Ecam_Table_Master57)
        Me.Controls.Add(Ecam_Table_no38)
        Me.Controls.Add(Ecam_Table_Slave38)
        Me.Controls.Add(Ecam_Table_Master38)
        Me.Controls.Add(Ecam_Table_no37)
        Me.Controls.Add(Ecam_Table_Slave37)
        Me.Controls.Add(Ecam_Table_Master37)
        Me.Controls.Add(Ecam_Table_no36)
        Me.Controls.Add(Ecam_Table_Slave36)
        Me.Controls.Add(Ecam_Table_Master36)
        Me.Controls.Add(Ecam_Table_no35)
        Me.Controls.Add(Ecam_Table_Slave35)
        Me.Controls.Add(Ecam_Table_Master35)
        Me.Controls.Add(Ecam_Table_no16)
        Me.Controls.Add(Ecam_Table_Slave16)
        Me.Controls.Add(Ecam_Table_Master16)
        Me.Controls.Add(Ecam_Table_no15)
        Me.Controls.Add(Ecam_Table_Slave15)
        Me.Controls.Add(Ecam_Table_Master15)
        Me.Controls.Add(Ecam_Table_no14)
        Me.Controls.Add(Ecam_Table_Slave14)
        Me.Controls.Add(Ecam_Table_Master14)
        Me.Controls.Add(Ecam_Table_no13)
        Me.Controls.Add(Ecam_Table_Slave13)
        Me.Controls.Add(Ecam_Table_Master13)
        Me.Controls.Add(Ecam_Table_no122)
        Me.Controls.Add(Ecam_Table_Slave122)
        Me.Controls.Add(Ecam_Table_Master122)
        Me.Controls.Add(Ecam_Table_no121)
        Me.Controls.Add(Ecam_Table_Slave121)
        Me.Controls.Add(Ecam_Table_Master121)
        Me.Controls.Add(Ecam_Table_no120)
        Me.Controls.Add(Ecam_Table_Slave120)
        Me.Controls.Add(Ecam_Table_Master120)
        Me.Controls.Add(Ecam_Table_no119)
        Me.Controls.Add(Ecam_Table_Slave119)
        Me.Controls.Add(Ecam_Table_Master119)
        Me.Controls.Add(Ecam_Table_no118)
        Me.Controls.Add(Ecam_Table_Slave118)
        Me.Controls.Add(Ecam_Table_Master118)
        Me.Controls.Add(Ecam_Table_no117)
        Me.Controls.Add(Ecam_Table_Slave117)
        Me.Controls.Add(Ecam_Table_Master117)
        Me.Controls.Add(Ecam_Table_no100)
        Me.Controls.Add(Ecam_Table_Slave100)
        Me.Controls.Add(Ecam_Table_Master100)
        Me.Controls.Add(Ecam_Table_no99)
        Me.Controls.Add(Ecam_Table_Slave99)
        Me.Controls.Add(Ecam_Table_Master99)
        Me.Controls.Add(Ecam_Table_no98)
        Me.Controls.Add(Ecam_Table_Slave98)
        Me.Controls.Add(Ecam_Table_Master98)
        Me.Controls.Add(Ecam_Table_no97)
        Me.Controls.Add(Ecam_Table_Slave97)
        Me.Controls.Add(Ecam_Table_Master97)
        Me.Controls.Add(Ecam_Table_no96)
        Me.Controls.Add(Ecam_Table_Slave96)
        Me.Controls.Add(Ecam_Table_Master96)
        Me.Controls.Add(Ecam_Table_no95)
        Me.Controls.Add(Ecam_Table_Slave95)
        Me.Controls.Add(Ecam_Table_Master95)
        Me.Controls.Add(Ecam_Table_no78)
        Me.Controls.Add(Ecam_Table_Slave78)
        Me.Controls.Add(Ecam_Table_Master78)
        Me.Controls.Add(Ecam_Table_no77)
        Me.Controls.Add(Ecam_Table_Slave77)
        Me.Controls.Add(Ecam_Table_Master77)
        Me.Controls.Add(Ecam_Table_no76)
        Me.Controls.Add(Ecam_Table_Slave76)
        Me.Controls.Add(Ecam_Table_Master76)
        Me.Controls.Add(Ecam_Table_no75)
        Me.Controls.Add(Ecam_Table_Slave75)
        Me.Controls.Add(Ecam_Table_Master75)
        Me.Controls.Add(Ecam_Table_no74)
        Me.Controls.Add(Ecam_Table_Slave74)
        Me.Controls.Add(Ecam_Table_Master74)
        Me.Controls.Add(Ecam_Table_no73)
        Me.Controls.Add(Ecam_Table_Slave73)
        Me.Controls.Add(Ecam_Table_Master73)
        Me.Controls.Add(Ecam_Table_no56)
        Me.Controls.Add(Ecam_Table_Slave56)

    End Sub
End Class
