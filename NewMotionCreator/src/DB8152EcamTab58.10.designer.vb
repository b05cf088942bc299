Partial Class DB8152EcamTab58
    Inherits System.Windows.Forms.Form

    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponentPart4()
        Me.Ecam_Table_no113.AutoSize = False
        Me.Ecam_Table_no113.BackColor = System.Drawing.SystemColors.Window
        Me.Ecam_Table_no113.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.Ecam_Table_no113.Enabled = False
        Me.Ecam_Table_no113.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Ecam_Table_no113.Location = New System.Drawing.Point(648, 608)
        Me.Ecam_Table_no113.MaxLength = 0
        Me.Ecam_Table_no113.Name = "Ecam_Table_no113"
        Me.Ecam_Table_no113.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Ecam_Table_no113.Size = New System.Drawing.Size(24, 22)
        Me.Ecam_Table_no113.TabIndex = 313
        Me.Ecam_Table_no113.Text = "113"
        '
        'Ecam_Table_Slave113
        '
        Me.Ecam_Table_Slave113.AcceptsReturn = True
        Me.Ecam_Table_Slave113.AutoSize = False
        Me.Ecam_Table_Slave113.BackColor = System.Drawing.SystemColors.Window
        Me.Ecam_Table_Slave113.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.Ecam_Table_Slave113.Enabled = False
        Me.Ecam_Table_Slave113.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Ecam_Table_Slave113.Location = New System.Drawing.Point(712, 608)
        Me.Ecam_Table_Slave113.MaxLength = 0
        Me.Ecam_Table_Slave113.Name = "Ecam_Table_Slave113"
        Me.Ecam_Table_Slave113.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Ecam_Table_Slave113.Size = New System.Drawing.Size(48, 22)
        Me.Ecam_Table_Slave113.TabIndex = 312
        Me.Ecam_Table_Slave113.Text = ""
        '
        'Ecam_Table_Master113
        '
        Me.Ecam_Table_Master113.AcceptsReturn = True
        Me.Ecam_Table_Master113.AutoSize = False
        Me.Ecam_Table_Master113.BackColor = System.Drawing.SystemColors.Window
        Me.Ecam_Table_Master113.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.Ecam_Table_Master113.Enabled = False
        Me.Ecam_Table_Master113.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Ecam_Table_Master113.Location = New System.Drawing.Point(680, 608)
        Me.Ecam_Table_Master113.MaxLength = 0
        Me.Ecam_Table_Master113.Name = "Ecam_Table_Master113"
        Me.Ecam_Table_Master113.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Ecam_Table_Master113.Size = New System.Drawing.Size(24, 22)
        Me.Ecam_Table_Master113.TabIndex = 311
        Me.Ecam_Table_Master113.Text = ""
        '
        'Ecam_Table_no112
        '
        Me.Ecam_Table_no112.AcceptsReturn = True
        Me.Ecam_Table_no112.AutoSize = False
        Me.Ecam_Table_no112.BackColor = System.Drawing.SystemColors.Window
        Me.Ecam_Table_no112.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.Ecam_Table_no112.Enabled = False
        Me.Ecam_Table_no112.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Ecam_Table_no112.Location = New System.Drawing.Point(648, 584)
        Me.Ecam_Table_no112.MaxLength = 0
        Me.Ecam_Table_no112.Name = "Ecam_Table_no112"
        Me.Ecam_Table_no112.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Ecam_Table_no112.Size = New System.Drawing.Size(24, 22)
        Me.Ecam_Table_no112.TabIndex = 310
        Me.Ecam_Table_no112.Text = "112"
        '
        'Ecam_Table_Slave112
        '
        Me.Ecam_Table_Slave112.AcceptsReturn = True
        Me.Ecam_Table_Slave112.AutoSize = False
        Me.Ecam_Table_Slave112.BackColor = System.Drawing.SystemColors.Window
        Me.Ecam_Table_Slave112.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.Ecam_Table_Slave112.Enabled = False
        Me.Ecam_Table_Slave112.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Ecam_Table_Slave112.Location = New System.Drawing.Point(712, 584)
        Me.Ecam_Table_Slave112.MaxLength = 0
        Me.Ecam_Table_Slave112.Name = "Ecam_Table_Slave112"
        Me.Ecam_Table_Slave112.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Ecam_Table_Slave112.Size = New System.Drawing.Size(48, 22)
        Me.Ecam_Table_Slave112.TabIndex = 309
        Me.Ecam_Table_Slave112.Text = ""
        '
        'Ecam_Table_Master112
        '
        Me.Ecam_Table_Master112.AcceptsReturn = True
        Me.Ecam_Table_Master112.AutoSize = False
        Me.Ecam_Table_Master112.BackColor = System.Drawing.SystemColors.Window
        Me.Ecam_Table_Master112.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.Ecam_Table_Master112.Enabled = False
        Me.Ecam_Table_Master112.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Ecam_Table_Master112.Location = New System.Drawing.Point(680, 584)
        Me.Ecam_Table_Master112.MaxLength = 0
        Me.Ecam_Table_Master112.Name = "Ecam_Table_Master112"
        Me.Ecam_Table_Master112.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Ecam_Table_Master112.Size = New System.Drawing.Size(24, 22)
        Me.Ecam_Table_Master112.TabIndex = 308
        Me.Ecam_Table_Master112.Text = ""
        '
        'Ecam_Table_no111
        '
        Me.Ecam_Table_no111.AcceptsReturn = True
        Me.Ecam_Table_no111.AutoSize = False
        Me.Ecam_Table_no111.BackColor = System.Drawing.SystemColors.Window
        Me.Ecam_Table_no111.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.Ecam_Table_no111.Enabled = False
        Me.Ecam_Table_no111.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Ecam_Table_no111.Location = New System.Drawing.Point(648, 560)
        Me.Ecam_Table_no111.MaxLength = 0
        Me.Ecam_Table_no111.Name = "Ecam_Table_no111"
        Me.Ecam_Table_no111.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Ecam_Table_no111.Size = New System.Drawing.Size(24, 22)
        Me.Ecam_Table_no111.TabIndex = 307
        Me.Ecam_Table_no111.Text = "111"
        '
        'Label14
        '
        Me.Label14.BackColor = System.Drawing.SystemColors.Control
        Me.Label14.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label14.Enabled = False
        Me.Label14.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label14.Location = New System.Drawing.Point(720, 184)
        Me.Label14.Name = "Label14"
        Me.Label14.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label14.Size = New System.Drawing.Size(32, 16)
        Me.Label14.TabIndex = 306
        Me.Label14.Text = "Slave"
        '
        'Ecam_Table_Slave111
        '
        Me.Ecam_Table_Slave111.AcceptsReturn = True
        Me.Ecam_Table_Slave111.AutoSize = False
        Me.Ecam_Table_Slave111.BackColor = System.Drawing.SystemColors.Window
        Me.Ecam_Table_Slave111.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.Ecam_Table_Slave111.Enabled = False
        Me.Ecam_Table_Slave111.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Ecam_Table_Slave111.Location = New System.Drawing.Point(712, 560)
        Me.Ecam_Table_Slave111.MaxLength = 0
        Me.Ecam_Table_Slave111.Name = "Ecam_Table_Slave111"
        Me.Ecam_Table_Slave111.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Ecam_Table_Slave111.Size = New System.Drawing.Size(48, 22)
        Me.Ecam_Table_Slave111.TabIndex = 305
        Me.Ecam_Table_Slave111.Text = ""
        '
        'Label15
        '
        Me.Label15.BackColor = System.Drawing.SystemColors.Control
        Me.Label15.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label15.Enabled = False
        Me.Label15.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label15.Location = New System.Drawing.Point(672, 184)
        Me.Label15.Name = "Label15"
        Me.Label15.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label15.Size = New System.Drawing.Size(40, 16)
        Me.Label15.TabIndex = 304
        Me.Label15.Text = "Master"
        '
        'Ecam_Table_Master111
        '
        Me.Ecam_Table_Master111.AcceptsReturn = True
        Me.Ecam_Table_Master111.AutoSize = False
        Me.Ecam_Table_Master111.BackColor = System.Drawing.SystemColors.Window
        Me.Ecam_Table_Master111.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.Ecam_Table_Master111.Enabled = False
        Me.Ecam_Table_Master111.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Ecam_Table_Master111.Location = New System.Drawing.Point(680, 560)
        Me.Ecam_Table_Master111.MaxLength = 0
        Me.Ecam_Table_Master111.Name = "Ecam_Table_Master111"
        Me.Ecam_Table_Master111.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Ecam_Table_Master111.Size = New System.Drawing.Size(24, 22)
        Me.Ecam_Table_Master111.TabIndex = 303
        Me.Ecam_Table_Master111.Text = ""
        '
        'Ecam_Table_no122
        '
        Me.Ecam_Table_no122.AcceptsReturn = True
        Me.Ecam_Table_no122.AutoSize = False
        Me.Ecam_Table_no122.BackColor = System.Drawing.SystemColors.Window
        Me.Ecam_Table_no122.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.Ecam_Table_no122.Enabled = False
        Me.Ecam_Table_no122.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Ecam_Table_no122.Location = New System.Drawing.Point(776, 368)
        Me.Ecam_Table_no122.MaxLength = 0
        Me.Ecam_Table_no122.Name = "Ecam_Table_no122"
        Me.Ecam_Table_no122.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Ecam_Table_no122.Size = New System.Drawing.Size(24, 22)
        Me.Ecam_Table_no122.TabIndex = 442
        Me.Ecam_Table_no122.Text = "122"
        '
        'Ecam_Table_Slave122
        '
        Me.Ecam_Table_Slave122.AcceptsReturn = True
        Me.Ecam_Table_Slave122.AutoSize = False
        Me.Ecam_Table_Slave122.BackColor = System.Drawing.SystemColors.Window
        Me.Ecam_Table_Slave122.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.Ecam_Table_Slave122.Enabled = False
        Me.Ecam_Table_Slave122.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Ecam_Table_Slave122.Location = New System.Drawing.Point(840, 368)
        Me.Ecam_Table_Slave122.MaxLength = 0
        Me.Ecam_Table_Slave122.Name = "Ecam_Table_Slave122"
        Me.Ecam_Table_Slave122.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Ecam_Table_Slave122.Size = New System.Drawing.Size(48, 22)
        Me.Ecam_Table_Slave122.TabIndex = 441
        Me.Ecam_Table_Slave122.Text = ""
        '
        'Ecam_Table_Master122
        '
        Me.Ecam_Table_Master122.AcceptsReturn = True
        Me.Ecam_Table_Master122.AutoSize = False
        Me.Ecam_Table_Master122.BackColor = System.Drawing.SystemColors.Window
        Me.Ecam_Table_Master122.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.Ecam_Table_Master122.Enabled = False
        Me.Ecam_Table_Master122.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Ecam_Table_Master122.Location = New System.Drawing.Point(808, 368)
        Me.Ecam_Table_Master122.MaxLength = 0
        Me.Ecam_Table_Master122.Name = "Ecam_Table_Master122"
        Me.Ecam_Table_Master122.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Ecam_Table_Master122.Size = New System.Drawing.Size(24, 22)
        Me.Ecam_Table_Master122.TabIndex = 440
        Me.Ecam_Table_Master122.Text = ""
        '
        'Ecam_Table_no121
        '
        Me.Ecam_Table_no121.AcceptsReturn = True
        Me.Ecam_Table_no121.AutoSize = False
        Me.Ecam_Table_no121.BackColor = System.Drawing.SystemColors.Window
        Me.Ecam_Table_no121.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.Ecam_Table_no121.Enabled = False
        Me.Ecam_Table_no121.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Ecam_Table_no121.Location = New System.Drawing.Point(776, 344)
        Me.Ecam_Table_no121.MaxLength = 0
        Me.Ecam_Table_no121.Name = "Ecam_Table_no121"
        Me.Ecam_Table_no121.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Ecam_Table_no121.Size = New System.Drawing.Size(24, 22)
        Me.Ecam_Table_no121.TabIndex = 439
        Me.Ecam_Table_no121.Text = "121"
        '
        'Ecam_Table_Slave121
        '
        Me.Ecam_Table_Slave121.AcceptsReturn = True
        Me.Ecam_Table_Slave121.AutoSize = False
        Me.Ecam_Table_Slave121.BackColor = System.Drawing.SystemColors.Window
        Me.Ecam_Table_Slave121.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.Ecam_Table_Slave121.Enabled = False
        Me.Ecam_Table_Slave121.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Ecam_Table_Slave121.Location = New System.Drawing.Point(840, 344)
        Me.Ecam_Table_Slave121.MaxLength = 0
        Me.Ecam_Table_Slave121.Name = "Ecam_Table_Slave121"
        Me.Ecam_Table_Slave121.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Ecam_Table_Slave121.Size = New System.Drawing.Size(48, 22)
        Me.Ecam_Table_Slave121.TabIndex = 438
        Me.Ecam_Table_Slave121.Text = ""
        '
        'Ecam_Table_Master121
        '
        Me.Ecam_Table_Master121.AcceptsReturn = True
        Me.Ecam_Table_Master121.AutoSize = False
        Me.Ecam_Table_Master121.BackColor = System.Drawing.SystemColors.Window
        Me.Ecam_Table_Master121.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.Ecam_Table_Master121.Enabled = False
        Me.Ecam_Table_Master121.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Ecam_Table_Master121.Location = New System.Drawing.Point(808, 344)
        Me.Ecam_Table_Master121.MaxLength = 0
        Me.Ecam_Table_Master121.Name = "Ecam_Table_Master121"
        Me.Ecam_Table_Master121.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Ecam_Table_Master121.Size = New System.Drawing.Size(24, 22)
        Me.Ecam_Table_Master121.TabIndex = 437
        Me.Ecam_Table_Master121.Text = ""
        '
        'Ecam_Table_no120
        '
        Me.Ecam_Table_no120.AcceptsReturn = True
        Me.Ecam_Table_no120.AutoSize = False
        Me.Ecam_Table_no120.BackColor = System.Drawing.SystemColors.Window
        Me.Ecam_Table_no120.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.Ecam_Table_no120.Enabled = False
        Me.Ecam_Table_no120.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Ecam_Table_no120.Location = New System.Drawing.Point(776, 320)
        Me.Ecam_Table_no120.MaxLength = 0
        Me.Ecam_Table_no120.Name = "Ecam_Table_no120"
        Me.Ecam_Table_no120.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Ecam_Table_no120.Size = New System.Drawing.Size(24, 22)
        Me.Ecam_Table_no120.TabIndex = 436
        Me.Ecam_Table_no120.Text = "120"
        '
        'Ecam_Table_Slave120
        '
        Me.Ecam_Table_Slave120.AcceptsReturn = True
        Me.Ecam_Table_Slave120.AutoSize = False
        Me.Ecam_Table_Slave120.BackColor = System.Drawing.SystemColors.Window
        Me.Ecam_Table_Slave120.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.Ecam_Table_Slave120.Enabled = False
        Me.Ecam_Table_Slave120.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Ecam_Table_Slave120.Location = New System.Drawing.Point(840, 320)
        Me.Ecam_Table_Slave120.MaxLength = 0
        Me.Ecam_Table_Slave120.Name = "Ecam_Table_Slave120"
        Me.Ecam_Table_Slave120.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Ecam_Table_Slave120.Size = New System.Drawing.Size(48, 22)
        Me.Ecam_Table_Slave120.TabIndex = 435
        Me.Ecam_Table_Slave120.Text = ""
        '
        'Ecam_Table_Master120
        '
        Me.Ecam_Table_Master120.AcceptsReturn = True
        Me.Ecam_Table_Master120.AutoSize = False
        Me.Ecam_Table_Master120.BackColor = System.Drawing.SystemColors.Window
        Me.Ecam_Table_Master120.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.Ecam_Table_Master120.Enabled = False
        Me.Ecam_Table_Master120.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Ecam_Table_Master120.Location = New System.Drawing.Point(808, 320)
        Me.Ecam_Table_Master120.MaxLength = 0
        Me.Ecam_Table_Master120.Name = "Ecam_Table_Master120"
        Me.Ecam_Table_Master120.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Ecam_Table_Master120.Size = New System.Drawing.Size(24, 22)
        Me.Ecam_Table_Master120.TabIndex = 434
        Me.Ecam_Table_Master120.Text = ""
        '
        'Ecam_Table_no119
        '
        Me.Ecam_Table_no119.AcceptsReturn = True
        Me.Ecam_Table_no119.AutoSize = False
        Me.Ecam_Table_no119.BackColor = System.Drawing.SystemColors.Window
        Me.Ecam_Table_no119.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.Ecam_Table_no119.Enabled = False
        Me.Ecam_Table_no119.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Ecam_Table_no119.Location = New System.Drawing.Point(776, 296)
        Me.Ecam_Table_no119.MaxLength = 0
        Me.Ecam_Table_no119.Name = "Ecam_Table_no119"
        Me.Ecam_Table_no119.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Ecam_Table_no119.Size = New System.Drawing.Size(24, 22)
        Me.Ecam_Table_no119.TabIndex = 433
        Me.Ecam_Table_no119.Text = "119"
        '
        'Ecam_Table_Slave119
        '
        Me.Ecam_Table_Slave119.AcceptsReturn = True
        Me.Ecam_Table_Slave119.AutoSize = False
        Me.Ecam_Table_Slave119.BackColor = System.Drawing.SystemColors.Window
        Me.Ecam_Table_Slave119.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.Ecam_Table_Slave119.Enabled = False
        Me.Ecam_Table_Slave119.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Ecam_Table_Slave119.Location = New System.Drawing.Point(840, 296)
        Me.Ecam_Table_Slave119.MaxLength = 0
        Me.Ecam_Table_Slave119.Name = "Ecam_Table_Slave119"
        Me.Ecam_Table_Slave119.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Ecam_Table_Slave119.Size = New System.Drawing.Size(48, 22)
        Me.Ecam_Table_Slave119.TabIndex = 432
        Me.Ecam_Table_Slave119.Text = ""
        '
        'Ecam_Table_Master119
        '
        Me.Ecam_Table_Master119.AcceptsReturn = True
        Me.Ecam_Table_Master119.AutoSize = False
        Me.Ecam_Table_Master119.BackColor = System.Drawing.SystemColors.Window
        Me.Ecam_Table_Master119.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.Ecam_Table_Master119.Enabled = False
        Me.Ecam_Table_Master119.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Ecam_Table_Master119.Location = New System.Drawing.Point(808, 296)
        Me.Ecam_Table_Master119.MaxLength = 0
        Me.Ecam_Table_Master119.Name = "Ecam_Table_Master119"
        Me.Ecam_Table_Master119.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Ecam_Table_Master119.Size = New System.Drawing.Size(24, 22)
        Me.Ecam_Table_Master119.TabIndex = 431
        Me.Ecam_Table_Master119.Text = ""
        '
        'Ecam_Table_no118
        '
        Me.Ecam_Table_no118.AcceptsReturn = True
        Me.Ecam_Table_no118.AutoSize = False
        Me.Ecam_Table_no118.BackColor = System.Drawing.SystemColors.Window
        Me.Ecam_Table_no118.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.Ecam_Table_no118.Enabled = False
        Me.Ecam_Table_no118.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Ecam_Table_no118.Location = New System.Drawing.Point(776, 272)
        Me.Ecam_Table_no118.MaxLength = 0
        Me.Ecam_Table_no118.Name = "Ecam_Table_no118"
        Me.Ecam_Table_no118.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Ecam_Table_no118.Size = New System.Drawing.Size(24, 22)
        Me.Ecam_Table_no118.TabIndex = 430
        Me.Ecam_Table_no118.Text = "118"
        '
        'Ecam_Table_Slave118
        '
        Me.Ecam_Table_Slave118.AcceptsReturn = True
        Me.Ecam_Table_Slave118.AutoSize = False
        Me.Ecam_Table_Slave118.BackColor = System.Drawing.SystemColors.Window
        Me.Ecam_Table_Slave118.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.Ecam_Table_Slave118.Enabled = False
        Me.Ecam_Table_Slave118.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Ecam_Table_Slave118.Location = New System.Drawing.Point(840, 272)
        Me.Ecam_Table_Slave118.MaxLength = 0
        Me.Ecam_Table_Slave118.Name = "Ecam_Table_Slave118"
        Me.Ecam_Table_Slave118.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Ecam_Table_Slave118.Size = New System.Drawing.Size(48, 22)
        Me.Ecam_Table_Slave118.TabIndex = 429
        Me.Ecam_Table_Slave118.Text = ""
        '
        'Ecam_Table_Master118
        '
        Me.Ecam_Table_Master118.AcceptsReturn = True
        Me.Ecam_Table_Master118.AutoSize = False
        Me.Ecam_Table_Master118.BackColor = System.Drawing.SystemColors.Window
        Me.Ecam_Table_Master118.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.Ecam_Table_Master118.Enabled = False
        Me.Ecam_Table_Master118.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Ecam_Table_Master118.Location = New System.Drawing.Point(808, 272)
        Me.Ecam_Table_Master118.MaxLength = 0
        Me.Ecam_Table_Master118.Name = "Ecam_Table_Master118"
        Me.Ecam_Table_Master118.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Ecam_Table_Master118.Size = New System.Drawing.Size(24, 22)
        Me.Ecam_Table_Master118.TabIndex = 428
        Me.Ecam_Table_Master118.Text = ""
        '
        'Ecam_Table_no117
        '
        Me.Ecam_Table_no117.AcceptsReturn = True
        Me.Ecam_Table_no117.AutoSize = False
        Me.Ecam_Table_no117.BackColor = System.Drawing.SystemColors.Window
        Me.Ecam_Table_no117.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.Ecam_Table_no117.Enabled = False
        Me.Ecam_Table_no117.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Ecam_Table_no117.Location = New System.Drawing.Point(776, 248)
        Me.Ecam_Table_no117.MaxLength = 0
        Me.Ecam_Table_no117.Name = "Ecam_Table_no117"
        Me.Ecam_Table_no117.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Ecam_Table_no117.Size = New System.Drawing.Size(24, 22)
        Me.Ecam_Table_no117.TabIndex = 427
        Me.Ecam_Table_no117.Text = "117"
        '
        'Ecam_Table_Slave117
        '
        Me.Ecam_Table_Slave117.AcceptsReturn = True
        Me.Ecam_Table_Slave117.AutoSize = False
        Me.Ecam_Table_Slave117.BackColor = System.Drawing.SystemColors.Window
        Me.Ecam_Table_Slave117.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.Ecam_Table_Slave117.Enabled = False
        Me.Ecam_Table_Slave117.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Ecam_Table_Slave117.Location = New System.Drawing.Point(840, 248)
        Me.Ecam_Table_Slave117.MaxLength = 0
        Me.Ecam_Table_Slave117.Name = "Ecam_Table_Slave117"
        Me.Ecam_Table_Slave117.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Ecam_Table_Slave117.Size = New System.Drawing.Size(48, 22)
        Me.Ecam_Table_Slave117.TabIndex = 425
        Me.Ecam_Table_Slave117.Text = ""
        '
        'Ecam_Table_Master117
        '
        Me.Ecam_Table_Master117.AcceptsReturn = True
        Me.Ecam_Table_Master117.AutoSize = False
        Me.Ecam_Table_Master117.BackColor = System.Drawing.SystemColors.Window
        Me.Ecam_Table_Master117.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.Ecam_Table_Master117.Enabled = False
        Me.Ecam_Table_Master117.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Ecam_Table_Master117.Location = New System.Drawing.Point(808, 248)
        Me.Ecam_Table_Master117.MaxLength = 0
        Me.Ecam_Table_Master117.Name = "Ecam_Table_Master117"
        Me.Ecam_Table_Master117.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Ecam_Table_Master117.Size = New System.Drawing.Size(24, 22)
        Me.Ecam_Table_Master117.TabIndex = 423
        Me.Ecam_Table_Master117.Text = ""
        '
        'Ecam_Table_no100
        '
        Me.Ecam_Table_no100.AcceptsReturn = True
        Me.Ecam_Table_no100.AutoSize = False
        Me.Ecam_Table_no100.BackColor = System.Drawing.SystemColors.Window
        Me.Ecam_Table_no100.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.Ecam_Table_no100.Enabled = False
        Me.Ecam_Table_no100.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Ecam_Table_no100.Location = New System.Drawing.Point(648, 296)
        Me.Ecam_Table_no100.MaxLength = 0
        Me.Ecam_Table_no100.Name = "Ecam_Table_no100"
        Me.Ecam_Table_no100.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Ecam_Table_no100.Size = New System.Drawing.Size(24, 22)
        Me.Ecam_Table_no100.TabIndex = 422
        Me.Ecam_Table_no100.Text = "100"
        '
        'Ecam_Table_Slave100
        '
        Me.Ecam_Table_Slave100.AcceptsReturn = True
        Me.Ecam_Table_Slave100.AutoSize = False
        Me.Ecam_Table_Slave100.BackColor = System.Drawing.SystemColors.Window
        Me.Ecam_Table_Slave100.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.Ecam_Table_Slave100.Enabled = False
        Me.Ecam_Table_Slave100.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Ecam_Table_Slave100.Location = New System.Drawing.Point(712, 296)
        Me.Ecam_Table_Slave100.MaxLength = 0
        Me.Ecam_Table_Slave100.Name = "Ecam_Table_Slave100"
        Me.Ecam_Table_Slave100.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Ecam_Table_Slave100.Size = New System.Drawing.Size(48, 22)
        Me.Ecam_Table_Slave100.TabIndex = 421
        Me.Ecam_Table_Slave100.Text = ""
        '
        'Ecam_Table_Master100
        '
        Me.Ecam_Table_Master100.AcceptsReturn = True
        Me.Ecam_Table_Master100.AutoSize = False
        Me.Ecam_Table_Master100.BackColor = System.Drawing.SystemColors.Window
        Me.Ecam_Table_Master100.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.Ecam_Table_Master100.Enabled = False
        Me.Ecam_Table_Master100.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Ecam_Table_Master100.Location = New System.Drawing.Point(680, 296)
        Me.Ecam_Table_Master100.MaxLength = 0
        Me.Ecam_Table_Master100.Name = "Ecam_Table_Master100"
        Me.Ecam_Table_Master100.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Ecam_Table_Master100.Size = New System.Drawing.Size(24, 22)
        Me.Ecam_Table_Master100.TabIndex = 420
        Me.Ecam_Table_Master100.Text = ""
        '
        'Ecam_Table_no99
        '
        Me.Ecam_Table_no99.AcceptsReturn = True
        Me.Ecam_Table_no99.AutoSize = False
        Me.Ecam_Table_no99.BackColor = System.Drawing.SystemColors.Window
        Me.Ecam_Table_no99.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.Ecam_Table_no99.Enabled = False
        Me.Ecam_Table_no99.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Ecam_Table_no99.Location = New System.Drawing.Point(648, 272)
        Me.Ecam_Table_no99.MaxLength = 0
        Me.Ecam_Table_no99.Name = "Ecam_Table_no99"
        Me.Ecam_Table_no99.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Ecam_Table_no99.Size = New System.Drawing.Size(24, 22)
        Me.Ecam_Table_no99.TabIndex = 419
        Me.Ecam_Table_no99.Text = "99"
        '
        'Ecam_Table_Slave99
        '
        Me.Ecam_Table_Slave99.AcceptsReturn = True
        Me.Ecam_Table_Slave99.AutoSize = False
        Me.Ecam_Table_Slave99.BackColor = System.Drawing.SystemColors.Window
        Me.Ecam_Table_Slave99.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.Ecam_Table_Slave99.Enabled = False
        Me.Ecam_Table_Slave99.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Ecam_Table_Slave99.Location = New System.Drawing.Point(712, 272)
        Me.Ecam_Table_Slave99.MaxLength = 0
        Me.Ecam_Table_Slave99.Name = "Ecam_Table_Slave99"
        Me.Ecam_Table_Slave99.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Ecam_Table_Slave99.Size = New System.Drawing.Size(48, 22)
        Me.Ecam_Table_Slave99.TabIndex = 418
        Me.Ecam_Table_Slave99.Text = ""
        '
        'Ecam_Table_Master99
        '
        Me.Ecam_Table_Master99.AcceptsReturn = True
        Me.Ecam_Table_Master99.AutoSize = False
        Me.Ecam_Table_Master99.BackColor = System.Drawing.SystemColors.Window
        Me.Ecam_Table_Master99.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.Ecam_Table_Master99.Enabled = False
        Me.Ecam_Table_Master99.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Ecam_Table_Master99.Location = New System.Drawing.Point(680, 272)
        Me.Ecam_Table_Master99.MaxLength = 0
        Me.Ecam_Table_Master99.Name = "Ecam_Table_Master99"
        Me.Ecam_Table_Master99.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Ecam_Table_Master99.Size = New System.Drawing.Size(24, 22)
        Me.Ecam_Table_Master99.TabIndex = 417
        Me.Ecam_Table_Master99.Text = ""
        '
        'Ecam_Table_no98
        '
        Me.Ecam_Table_no98.AcceptsReturn = True
        Me.Ecam_Table_no98.AutoSize = False
        Me.Ecam_Table_no98.BackColor = System.Drawing.SystemColors.Window
        Me.Ecam_Table_no98.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.Ecam_Table_no98.Enabled = False
        Me.Ecam_Table_no98.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Ecam_Table_no98.Location = New System.Drawing.Point(648, 248)
        Me.Ecam_Table_no98.MaxLength = 0
        Me.Ecam_Table_no98.Name = "Ecam_Table_no98"
        Me.Ecam_Table_no98.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Ecam_Table_no98.Size = New System.Drawing.Size(24, 22)
        Me.Ecam_Table_no98.TabIndex = 416
        Me.Ecam_Table_no98.Text = "98"
        '
        'Ecam_Table_Slave98
        '
        Me.Ecam_Table_Slave98.AcceptsReturn = True
        Me.Ecam_Table_Slave98.AutoSize = False
        Me.Ecam_Table_Slave98.BackColor = System.Drawing.SystemColors.Window
        Me.Ecam_Table_Slave98.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.Ecam_Table_Slave98.Enabled = False
        Me.Ecam_Table_Slave98.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Ecam_Table_Slave98.Location = New System.Drawing.Point(712, 248)
        Me.Ecam_Table_Slave98.MaxLength = 0
        Me.Ecam_Table_Slave98.Name = "Ecam_Table_Slave98"
        Me.Ecam_Table_Slave98.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Ecam_Table_Slave98.Size = New System.Drawing.Size(48, 22)
        Me.Ecam_Table_Slave98.TabIndex = 415
        Me.Ecam_Table_Slave98.Text = ""
        '
        'Ecam_Table_Master98
        '
        Me.Ecam_Table_Master98.AcceptsReturn = True
        Me.Ecam_Table_Master98.AutoSize = False
        Me.Ecam_Table_Master98.BackColor = System.Drawing.SystemColors.Window
        Me.Ecam_Table_Master98.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.Ecam_Table_Master98.Enabled = False
        Me.Ecam_Table_Master98.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Ecam_Table_Master98.Location = New System.Drawing.Point(680, 248)
        Me.Ecam_Table_Master98.MaxLength = 0
        Me.Ecam_Table_Master98.Name = "Ecam_Table_Master98"
        Me.Ecam_Table_Master98.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Ecam_Table_Master98.Size = New System.Drawing.Size(24, 22)
        Me.Ecam_Table_Master98.TabIndex = 414
        Me.Ecam_Table_Master98.Text = ""
        '
        'Ecam_Table_no97
        '
        Me.Ecam_Table_no97.AcceptsReturn = True
        Me.Ecam_Table_no97.AutoSize = False
        Me.Ecam_Table_no97.BackColor = System.Drawing.SystemColors.Window
        Me.Ecam_Table_no97.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.Ecam_Table_no97.Enabled = False
        Me.Ecam_Table_no97.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Ecam_Table_no97.Location = New System.Drawing.Point(648, 224)
        Me.Ecam_Table_no97.MaxLength = 0
        Me.Ecam_Table_no97.Name = "Ecam_Table_no97"
        Me.Ecam_Table_no97.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Ecam_Table_no97.Size = New System.Drawing.Size(24, 22)
        Me.Ecam_Table_no97.TabIndex = 413
        Me.Ecam_Table_no97.Text = "97"
        '
        'Ecam_Table_Slave97
        '
        Me.Ecam_Table_Slave97.AcceptsReturn = True
        Me.Ecam_Table_Slave97.AutoSize = False
        Me.Ecam_Table_Slave97.BackColor = System.Drawing.SystemColors.Window
        Me.Ecam_Table_Slave97.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.Ecam_Table_Slave97.Enabled = False
        Me.Ecam_Table_Slave97.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Ecam_Table_Slave97.Location = New System.Drawing.Point(712, 224)
        Me.Ecam_Table_Slave97.MaxLength = 0
        Me.Ecam_Table_Slave97.Name = "Ecam_Table_Slave97"
        Me.Ecam_Table_Slave97.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Ecam_Table_Slave97.Size = New System.Drawing.Size(48, 22)
        Me.Ecam_Table_Slave97.TabIndex = 412
        Me.Ecam_Table_Slave97.Text = ""
        '
        'Ecam_Table_Master97
        '
        Me.Ecam_Table_Master97.AcceptsReturn = True
        Me.Ecam_Table_Master97.AutoSize = False
        Me.Ecam_Table_Master97.BackColor = System.Drawing.SystemColors.Window
        Me.Ecam_Table_Master97.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.Ecam_Table_Master97.Enabled = False
        Me.Ecam_Table_Master97.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Ecam_Table_Master97.Location = New System.Drawing.Point(680, 224)
        Me.Ecam_Table_Master97.MaxLength = 0
        Me.Ecam_Table_Master97.Name = "Ecam_Table_Master97"
        Me.Ecam_Table_Master97.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Ecam_Table_Master97.Size = New System.Drawing.Size(24, 22)
        Me.Ecam_Table_Master97.TabIndex = 411
        Me.Ecam_Table_Master97.Text = ""
        '
        'Ecam_Table_no96
        '
        Me.Ecam_Table_no96.AcceptsReturn = True
        Me.Ecam_Table_no96.AutoSize = False
        Me.Ecam_Table_no96.BackColor = System.Drawing.SystemColors.Window
        Me.Ecam_Table_no96.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.Ecam_Table_no96.Enabled = False
        Me.Ecam_Table_no96.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Ecam_Table_no96.Location = New System.Drawing.Point(648, 200)
        Me.Ecam_Table_no96.MaxLength = 0
        Me.Ecam_Table_no96.Name = "Ecam_Table_no96"
        Me.Ecam_Table_no96.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Ecam_Table_no96.Size = New System.Drawing.Size(24, 22)
        Me.Ecam_Table_no96.TabIndex = 410
        Me.Ecam_Table_no96.Text = "96"
        '
        'Ecam_Table_Slave96
        '
        Me.Ecam_Table_Slave96.AcceptsReturn = True
        Me.Ecam_Table_Slave96.AutoSize = False
        Me.Ecam_Table_Slave96.BackColor = System.Drawing.SystemColors.Window
        Me.Ecam_Table_Slave96.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.Ecam_Table_Slave96.Enabled = False
        Me.Ecam_Table_Slave96.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Ecam_Table_Slave96.Location = New System.Drawing.Point(712, 200)
        Me.Ecam_Table_Slave96.MaxLength = 0
        Me.Ecam_Table_Slave96.Name = "Ecam_Table_Slave96"
        Me.Ecam_Table_Slave96.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Ecam_Table_Slave96.Size = New System.Drawing.Size(48, 22)
        Me.Ecam_Table_Slave96.TabIndex = 409
        Me.Ecam_Table_Slave96.Text = ""
        '
        'Ecam_Table_Master96
        '
        Me.Ecam_Table_Master96.AcceptsReturn = True
        Me.Ecam_Table_Master96.AutoSize = False
        Me.Ecam_Table_Master96.BackColor = System.Drawing.SystemColors.Window
        Me.Ecam_Table_Master96.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.Ecam_Table_Master96.Enabled = False
        Me.Ecam_Table_Master96.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Ecam_Table_Master96.Location = New System.Drawing.Point(680, 200)
        Me.Ecam_Table_Master96.MaxLength = 0
        Me.Ecam_Table_Master96.Name = "Ecam_Table_Master96"
        Me.Ecam_Table_Master96.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Ecam_Table_Master96.Size = New System.Drawing.Size(24, 22)
        Me.Ecam_Table_Master96.TabIndex = 408
        Me.Ecam_Table_Master96.Text = ""
        '
        'Ecam_Table_no95
        '
        Me.Ecam_Table_no95.AcceptsReturn = True
        Me.Ecam_Table_no95.AutoSize = False
        Me.Ecam_Table_no95.BackColor = System.Drawing.SystemColors.Window
        Me.Ecam_Table_no95.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.Ecam_Table_no95.Enabled = False
        Me.Ecam_Table_no95.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Ecam_Table_no95.Location = New System.Drawing.Point(520, 632)
        Me.Ecam_Table_no95.MaxLength = 0
        Me.Ecam_Table_no95.Name = "Ecam_Table_no95"
        Me.Ecam_Table_no95.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Ecam_Table_no95.Size = New System.Drawing.Size(24, 22)
        Me.Ecam_Table_no95.TabIndex = 407
        Me.Ecam_Table_no95.Text = "95"
        '
        'Ecam_Table_Slave95
        '
        Me.Ecam_Table_Slave95.AcceptsReturn = True
        Me.Ecam_Table_Slave95.AutoSize = False
        Me.Ecam_Table_Slave95.BackColor = System.Drawing.SystemColors.Window
        Me.Ecam_Table_Slave95.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.Ecam_Table_Slave95.Enabled = False
        Me.Ecam_Table_Slave95.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Ecam_Table_Slave95.Location = New System.Drawing.Point(584, 632)
        Me.Ecam_Table_Slave95.MaxLength = 0
    End Sub

End Class
