Partial Class DB8152EcamTab58
    Inherits System.Windows.Forms.Form

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart3()
        Ecam_Table_Master72.Size = New System.Drawing.Size(24, 22)
        Ecam_Table_Master72.TabIndex = 280
        Ecam_Table_Master72.Text = ""
        '
        'Ecam_Table_no71
        '
        Me.Ecam_Table_no71.AcceptsReturn = True
        Me.Ecam_Table_no71.AutoSize = False
        Me.Ecam_Table_no71.BackColor = System.Drawing.SystemColors.Window
        Me.Ecam_Table_no71.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.Ecam_Table_no71.Enabled = False
        Me.Ecam_Table_no71.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Ecam_Table_no71.Location = New System.Drawing.Point(392, 512)
        Me.Ecam_Table_no71.MaxLength = 0
        Me.Ecam_Table_no71.Name = "Ecam_Table_no71"
        Me.Ecam_Table_no71.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Ecam_Table_no71.Size = New System.Drawing.Size(24, 22)
        Me.Ecam_Table_no71.TabIndex = 279
        Me.Ecam_Table_no71.Text = "71"
        '
        'Ecam_Table_Slave71
        '
        Me.Ecam_Table_Slave71.AcceptsReturn = True
        Me.Ecam_Table_Slave71.AutoSize = False
        Me.Ecam_Table_Slave71.BackColor = System.Drawing.SystemColors.Window
        Me.Ecam_Table_Slave71.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.Ecam_Table_Slave71.Enabled = False
        Me.Ecam_Table_Slave71.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Ecam_Table_Slave71.Location = New System.Drawing.Point(456, 512)
        Me.Ecam_Table_Slave71.MaxLength = 0
        Me.Ecam_Table_Slave71.Name = "Ecam_Table_Slave71"
        Me.Ecam_Table_Slave71.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Ecam_Table_Slave71.Size = New System.Drawing.Size(48, 22)
        Me.Ecam_Table_Slave71.TabIndex = 278
        Me.Ecam_Table_Slave71.Text = ""
        '
        'Ecam_Table_Master71
        '
        Me.Ecam_Table_Master71.AcceptsReturn = True
        Me.Ecam_Table_Master71.AutoSize = False
        Me.Ecam_Table_Master71.BackColor = System.Drawing.SystemColors.Window
        Me.Ecam_Table_Master71.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.Ecam_Table_Master71.Enabled = False
        Me.Ecam_Table_Master71.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Ecam_Table_Master71.Location = New System.Drawing.Point(424, 512)
        Me.Ecam_Table_Master71.MaxLength = 0
        Me.Ecam_Table_Master71.Name = "Ecam_Table_Master71"
        Me.Ecam_Table_Master71.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Ecam_Table_Master71.Size = New System.Drawing.Size(24, 22)
        Me.Ecam_Table_Master71.TabIndex = 277
        Me.Ecam_Table_Master71.Text = ""
        '
        'Ecam_Table_no70
        '
        Me.Ecam_Table_no70.AcceptsReturn = True
        Me.Ecam_Table_no70.AutoSize = False
        Me.Ecam_Table_no70.BackColor = System.Drawing.SystemColors.Window
        Me.Ecam_Table_no70.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.Ecam_Table_no70.Enabled = False
        Me.Ecam_Table_no70.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Ecam_Table_no70.Location = New System.Drawing.Point(392, 488)
        Me.Ecam_Table_no70.MaxLength = 0
        Me.Ecam_Table_no70.Name = "Ecam_Table_no70"
        Me.Ecam_Table_no70.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Ecam_Table_no70.Size = New System.Drawing.Size(24, 22)
        Me.Ecam_Table_no70.TabIndex = 276
        Me.Ecam_Table_no70.Text = "70"
        '
        'Ecam_Table_Slave70
        '
        Me.Ecam_Table_Slave70.AcceptsReturn = True
        Me.Ecam_Table_Slave70.AutoSize = False
        Me.Ecam_Table_Slave70.BackColor = System.Drawing.SystemColors.Window
        Me.Ecam_Table_Slave70.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.Ecam_Table_Slave70.Enabled = False
        Me.Ecam_Table_Slave70.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Ecam_Table_Slave70.Location = New System.Drawing.Point(456, 488)
        Me.Ecam_Table_Slave70.MaxLength = 0
        Me.Ecam_Table_Slave70.Name = "Ecam_Table_Slave70"
        Me.Ecam_Table_Slave70.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Ecam_Table_Slave70.Size = New System.Drawing.Size(48, 22)
        Me.Ecam_Table_Slave70.TabIndex = 275
        Me.Ecam_Table_Slave70.Text = ""
        '
        'Ecam_Table_Master70
        '
        Me.Ecam_Table_Master70.AcceptsReturn = True
        Me.Ecam_Table_Master70.AutoSize = False
        Me.Ecam_Table_Master70.BackColor = System.Drawing.SystemColors.Window
        Me.Ecam_Table_Master70.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.Ecam_Table_Master70.Enabled = False
        Me.Ecam_Table_Master70.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Ecam_Table_Master70.Location = New System.Drawing.Point(424, 488)
        Me.Ecam_Table_Master70.MaxLength = 0
        Me.Ecam_Table_Master70.Name = "Ecam_Table_Master70"
        Me.Ecam_Table_Master70.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Ecam_Table_Master70.Size = New System.Drawing.Size(24, 22)
        Me.Ecam_Table_Master70.TabIndex = 274
        Me.Ecam_Table_Master70.Text = ""
        '
        'Ecam_Table_no69
        '
        Me.Ecam_Table_no69.AcceptsReturn = True
        Me.Ecam_Table_no69.AutoSize = False
        Me.Ecam_Table_no69.BackColor = System.Drawing.SystemColors.Window
        Me.Ecam_Table_no69.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.Ecam_Table_no69.Enabled = False
        Me.Ecam_Table_no69.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Ecam_Table_no69.Location = New System.Drawing.Point(392, 464)
        Me.Ecam_Table_no69.MaxLength = 0
        Me.Ecam_Table_no69.Name = "Ecam_Table_no69"
        Me.Ecam_Table_no69.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Ecam_Table_no69.Size = New System.Drawing.Size(24, 22)
        Me.Ecam_Table_no69.TabIndex = 273
        Me.Ecam_Table_no69.Text = "69"
        '
        'Ecam_Table_Slave69
        '
        Me.Ecam_Table_Slave69.AcceptsReturn = True
        Me.Ecam_Table_Slave69.AutoSize = False
        Me.Ecam_Table_Slave69.BackColor = System.Drawing.SystemColors.Window
        Me.Ecam_Table_Slave69.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.Ecam_Table_Slave69.Enabled = False
        Me.Ecam_Table_Slave69.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Ecam_Table_Slave69.Location = New System.Drawing.Point(456, 464)
        Me.Ecam_Table_Slave69.MaxLength = 0
        Me.Ecam_Table_Slave69.Name = "Ecam_Table_Slave69"
        Me.Ecam_Table_Slave69.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Ecam_Table_Slave69.Size = New System.Drawing.Size(48, 22)
        Me.Ecam_Table_Slave69.TabIndex = 272
        Me.Ecam_Table_Slave69.Text = ""
        '
        'Ecam_Table_Master69
        '
        Me.Ecam_Table_Master69.AcceptsReturn = True
        Me.Ecam_Table_Master69.AutoSize = False
        Me.Ecam_Table_Master69.BackColor = System.Drawing.SystemColors.Window
        Me.Ecam_Table_Master69.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.Ecam_Table_Master69.Enabled = False
        Me.Ecam_Table_Master69.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Ecam_Table_Master69.Location = New System.Drawing.Point(424, 464)
        Me.Ecam_Table_Master69.MaxLength = 0
        Me.Ecam_Table_Master69.Name = "Ecam_Table_Master69"
        Me.Ecam_Table_Master69.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Ecam_Table_Master69.Size = New System.Drawing.Size(24, 22)
        Me.Ecam_Table_Master69.TabIndex = 271
        Me.Ecam_Table_Master69.Text = ""
        '
        'Ecam_Table_no68
        '
        Me.Ecam_Table_no68.AcceptsReturn = True
        Me.Ecam_Table_no68.AutoSize = False
        Me.Ecam_Table_no68.BackColor = System.Drawing.SystemColors.Window
        Me.Ecam_Table_no68.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.Ecam_Table_no68.Enabled = False
        Me.Ecam_Table_no68.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Ecam_Table_no68.Location = New System.Drawing.Point(392, 440)
        Me.Ecam_Table_no68.MaxLength = 0
        Me.Ecam_Table_no68.Name = "Ecam_Table_no68"
        Me.Ecam_Table_no68.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Ecam_Table_no68.Size = New System.Drawing.Size(24, 22)
        Me.Ecam_Table_no68.TabIndex = 270
        Me.Ecam_Table_no68.Text = "68"
        '
        'Ecam_Table_Slave68
        '
        Me.Ecam_Table_Slave68.AcceptsReturn = True
        Me.Ecam_Table_Slave68.AutoSize = False
        Me.Ecam_Table_Slave68.BackColor = System.Drawing.SystemColors.Window
        Me.Ecam_Table_Slave68.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.Ecam_Table_Slave68.Enabled = False
        Me.Ecam_Table_Slave68.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Ecam_Table_Slave68.Location = New System.Drawing.Point(456, 440)
        Me.Ecam_Table_Slave68.MaxLength = 0
        Me.Ecam_Table_Slave68.Name = "Ecam_Table_Slave68"
        Me.Ecam_Table_Slave68.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Ecam_Table_Slave68.Size = New System.Drawing.Size(48, 22)
        Me.Ecam_Table_Slave68.TabIndex = 269
        Me.Ecam_Table_Slave68.Text = ""
        '
        'Ecam_Table_Master68
        '
        Me.Ecam_Table_Master68.AcceptsReturn = True
        Me.Ecam_Table_Master68.AutoSize = False
        Me.Ecam_Table_Master68.BackColor = System.Drawing.SystemColors.Window
        Me.Ecam_Table_Master68.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.Ecam_Table_Master68.Enabled = False
        Me.Ecam_Table_Master68.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Ecam_Table_Master68.Location = New System.Drawing.Point(424, 440)
        Me.Ecam_Table_Master68.MaxLength = 0
        Me.Ecam_Table_Master68.Name = "Ecam_Table_Master68"
        Me.Ecam_Table_Master68.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Ecam_Table_Master68.Size = New System.Drawing.Size(24, 22)
        Me.Ecam_Table_Master68.TabIndex = 268
        Me.Ecam_Table_Master68.Text = ""
        '
        'Ecam_Table_no67
        '
        Me.Ecam_Table_no67.AcceptsReturn = True
        Me.Ecam_Table_no67.AutoSize = False
        Me.Ecam_Table_no67.BackColor = System.Drawing.SystemColors.Window
        Me.Ecam_Table_no67.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.Ecam_Table_no67.Enabled = False
        Me.Ecam_Table_no67.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Ecam_Table_no67.Location = New System.Drawing.Point(392, 416)
        Me.Ecam_Table_no67.MaxLength = 0
        Me.Ecam_Table_no67.Name = "Ecam_Table_no67"
        Me.Ecam_Table_no67.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Ecam_Table_no67.Size = New System.Drawing.Size(24, 22)
        Me.Ecam_Table_no67.TabIndex = 267
        Me.Ecam_Table_no67.Text = "67"
        '
        'Label10
        '
        Me.Label10.BackColor = System.Drawing.SystemColors.Control
        Me.Label10.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label10.Enabled = False
        Me.Label10.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label10.Location = New System.Drawing.Point(464, 184)
        Me.Label10.Name = "Label10"
        Me.Label10.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label10.Size = New System.Drawing.Size(32, 16)
        Me.Label10.TabIndex = 266
        Me.Label10.Text = "Slave"
        '
        'Ecam_Table_Slave67
        '
        Me.Ecam_Table_Slave67.AcceptsReturn = True
        Me.Ecam_Table_Slave67.AutoSize = False
        Me.Ecam_Table_Slave67.BackColor = System.Drawing.SystemColors.Window
        Me.Ecam_Table_Slave67.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.Ecam_Table_Slave67.Enabled = False
        Me.Ecam_Table_Slave67.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Ecam_Table_Slave67.Location = New System.Drawing.Point(456, 416)
        Me.Ecam_Table_Slave67.MaxLength = 0
        Me.Ecam_Table_Slave67.Name = "Ecam_Table_Slave67"
        Me.Ecam_Table_Slave67.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Ecam_Table_Slave67.Size = New System.Drawing.Size(48, 22)
        Me.Ecam_Table_Slave67.TabIndex = 265
        Me.Ecam_Table_Slave67.Text = ""
        '
        'Label11
        '
        Me.Label11.BackColor = System.Drawing.SystemColors.Control
        Me.Label11.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label11.Enabled = False
        Me.Label11.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label11.Location = New System.Drawing.Point(416, 184)
        Me.Label11.Name = "Label11"
        Me.Label11.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label11.Size = New System.Drawing.Size(40, 16)
        Me.Label11.TabIndex = 264
        Me.Label11.Text = "Master"
        '
        'Ecam_Table_Master67
        '
        Me.Ecam_Table_Master67.AcceptsReturn = True
        Me.Ecam_Table_Master67.AutoSize = False
        Me.Ecam_Table_Master67.BackColor = System.Drawing.SystemColors.Window
        Me.Ecam_Table_Master67.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.Ecam_Table_Master67.Enabled = False
        Me.Ecam_Table_Master67.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Ecam_Table_Master67.Location = New System.Drawing.Point(424, 416)
        Me.Ecam_Table_Master67.MaxLength = 0
        Me.Ecam_Table_Master67.Name = "Ecam_Table_Master67"
        Me.Ecam_Table_Master67.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Ecam_Table_Master67.Size = New System.Drawing.Size(24, 22)
        Me.Ecam_Table_Master67.TabIndex = 263
        Me.Ecam_Table_Master67.Text = ""
        '
        'Ecam_Table_no94
        '
        Me.Ecam_Table_no94.AcceptsReturn = True
        Me.Ecam_Table_no94.AutoSize = False
        Me.Ecam_Table_no94.BackColor = System.Drawing.SystemColors.Window
        Me.Ecam_Table_no94.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.Ecam_Table_no94.Enabled = False
        Me.Ecam_Table_no94.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Ecam_Table_no94.Location = New System.Drawing.Point(520, 608)
        Me.Ecam_Table_no94.MaxLength = 0
        Me.Ecam_Table_no94.Name = "Ecam_Table_no94"
        Me.Ecam_Table_no94.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Ecam_Table_no94.Size = New System.Drawing.Size(24, 22)
        Me.Ecam_Table_no94.TabIndex = 302
        Me.Ecam_Table_no94.Text = "94"
        '
        'Ecam_Table_Slave94
        '
        Me.Ecam_Table_Slave94.AcceptsReturn = True
        Me.Ecam_Table_Slave94.AutoSize = False
        Me.Ecam_Table_Slave94.BackColor = System.Drawing.SystemColors.Window
        Me.Ecam_Table_Slave94.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.Ecam_Table_Slave94.Enabled = False
        Me.Ecam_Table_Slave94.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Ecam_Table_Slave94.Location = New System.Drawing.Point(584, 608)
        Me.Ecam_Table_Slave94.MaxLength = 0
        Me.Ecam_Table_Slave94.Name = "Ecam_Table_Slave94"
        Me.Ecam_Table_Slave94.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Ecam_Table_Slave94.Size = New System.Drawing.Size(48, 22)
        Me.Ecam_Table_Slave94.TabIndex = 301
        Me.Ecam_Table_Slave94.Text = ""
        '
        'Ecam_Table_Master94
        '
        Me.Ecam_Table_Master94.AcceptsReturn = True
        Me.Ecam_Table_Master94.AutoSize = False
        Me.Ecam_Table_Master94.BackColor = System.Drawing.SystemColors.Window
        Me.Ecam_Table_Master94.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.Ecam_Table_Master94.Enabled = False
        Me.Ecam_Table_Master94.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Ecam_Table_Master94.Location = New System.Drawing.Point(552, 608)
        Me.Ecam_Table_Master94.MaxLength = 0
        Me.Ecam_Table_Master94.Name = "Ecam_Table_Master94"
        Me.Ecam_Table_Master94.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Ecam_Table_Master94.Size = New System.Drawing.Size(24, 22)
        Me.Ecam_Table_Master94.TabIndex = 300
        Me.Ecam_Table_Master94.Text = ""
        '
        'Ecam_Table_no93
        '
        Me.Ecam_Table_no93.AcceptsReturn = True
        Me.Ecam_Table_no93.AutoSize = False
        Me.Ecam_Table_no93.BackColor = System.Drawing.SystemColors.Window
        Me.Ecam_Table_no93.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.Ecam_Table_no93.Enabled = False
        Me.Ecam_Table_no93.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Ecam_Table_no93.Location = New System.Drawing.Point(520, 584)
        Me.Ecam_Table_no93.MaxLength = 0
        Me.Ecam_Table_no93.Name = "Ecam_Table_no93"
        Me.Ecam_Table_no93.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Ecam_Table_no93.Size = New System.Drawing.Size(24, 22)
        Me.Ecam_Table_no93.TabIndex = 299
        Me.Ecam_Table_no93.Text = "93"
        '
        'Ecam_Table_Slave93
        '
        Me.Ecam_Table_Slave93.AcceptsReturn = True
        Me.Ecam_Table_Slave93.AutoSize = False
        Me.Ecam_Table_Slave93.BackColor = System.Drawing.SystemColors.Window
        Me.Ecam_Table_Slave93.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.Ecam_Table_Slave93.Enabled = False
        Me.Ecam_Table_Slave93.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Ecam_Table_Slave93.Location = New System.Drawing.Point(584, 584)
        Me.Ecam_Table_Slave93.MaxLength = 0
        Me.Ecam_Table_Slave93.Name = "Ecam_Table_Slave93"
        Me.Ecam_Table_Slave93.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Ecam_Table_Slave93.Size = New System.Drawing.Size(48, 22)
        Me.Ecam_Table_Slave93.TabIndex = 298
        Me.Ecam_Table_Slave93.Text = ""
        '
        'Ecam_Table_Master93
        '
        Me.Ecam_Table_Master93.AcceptsReturn = True
        Me.Ecam_Table_Master93.AutoSize = False
        Me.Ecam_Table_Master93.BackColor = System.Drawing.SystemColors.Window
        Me.Ecam_Table_Master93.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.Ecam_Table_Master93.Enabled = False
        Me.Ecam_Table_Master93.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Ecam_Table_Master93.Location = New System.Drawing.Point(552, 584)
        Me.Ecam_Table_Master93.MaxLength = 0
        Me.Ecam_Table_Master93.Name = "Ecam_Table_Master93"
        Me.Ecam_Table_Master93.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Ecam_Table_Master93.Size = New System.Drawing.Size(24, 22)
        Me.Ecam_Table_Master93.TabIndex = 297
        Me.Ecam_Table_Master93.Text = ""
        '
        'Ecam_Table_no92
        '
        Me.Ecam_Table_no92.AcceptsReturn = True
        Me.Ecam_Table_no92.AutoSize = False
        Me.Ecam_Table_no92.BackColor = System.Drawing.SystemColors.Window
        Me.Ecam_Table_no92.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.Ecam_Table_no92.Enabled = False
        Me.Ecam_Table_no92.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Ecam_Table_no92.Location = New System.Drawing.Point(520, 560)
        Me.Ecam_Table_no92.MaxLength = 0
        Me.Ecam_Table_no92.Name = "Ecam_Table_no92"
        Me.Ecam_Table_no92.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Ecam_Table_no92.Size = New System.Drawing.Size(24, 22)
        Me.Ecam_Table_no92.TabIndex = 296
        Me.Ecam_Table_no92.Text = "92"
        '
        'Ecam_Table_Slave92
        '
        Me.Ecam_Table_Slave92.AcceptsReturn = True
        Me.Ecam_Table_Slave92.AutoSize = False
        Me.Ecam_Table_Slave92.BackColor = System.Drawing.SystemColors.Window
        Me.Ecam_Table_Slave92.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.Ecam_Table_Slave92.Enabled = False
        Me.Ecam_Table_Slave92.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Ecam_Table_Slave92.Location = New System.Drawing.Point(584, 560)
        Me.Ecam_Table_Slave92.MaxLength = 0
        Me.Ecam_Table_Slave92.Name = "Ecam_Table_Slave92"
        Me.Ecam_Table_Slave92.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Ecam_Table_Slave92.Size = New System.Drawing.Size(48, 22)
        Me.Ecam_Table_Slave92.TabIndex = 295
        Me.Ecam_Table_Slave92.Text = ""
        '
        'Ecam_Table_Master92
        '
        Me.Ecam_Table_Master92.AcceptsReturn = True
        Me.Ecam_Table_Master92.AutoSize = False
        Me.Ecam_Table_Master92.BackColor = System.Drawing.SystemColors.Window
        Me.Ecam_Table_Master92.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.Ecam_Table_Master92.Enabled = False
        Me.Ecam_Table_Master92.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Ecam_Table_Master92.Location = New System.Drawing.Point(552, 560)
        Me.Ecam_Table_Master92.MaxLength = 0
        Me.Ecam_Table_Master92.Name = "Ecam_Table_Master92"
        Me.Ecam_Table_Master92.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Ecam_Table_Master92.Size = New System.Drawing.Size(24, 22)
        Me.Ecam_Table_Master92.TabIndex = 294
        Me.Ecam_Table_Master92.Text = ""
        '
        'Ecam_Table_no91
        '
        Me.Ecam_Table_no91.AcceptsReturn = True
        Me.Ecam_Table_no91.AutoSize = False
        Me.Ecam_Table_no91.BackColor = System.Drawing.SystemColors.Window
        Me.Ecam_Table_no91.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.Ecam_Table_no91.Enabled = False
        Me.Ecam_Table_no91.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Ecam_Table_no91.Location = New System.Drawing.Point(520, 536)
        Me.Ecam_Table_no91.MaxLength = 0
        Me.Ecam_Table_no91.Name = "Ecam_Table_no91"
        Me.Ecam_Table_no91.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Ecam_Table_no91.Size = New System.Drawing.Size(24, 22)
        Me.Ecam_Table_no91.TabIndex = 293
        Me.Ecam_Table_no91.Text = "91"
        '
        'Ecam_Table_Slave91
        '
        Me.Ecam_Table_Slave91.AcceptsReturn = True
        Me.Ecam_Table_Slave91.AutoSize = False
        Me.Ecam_Table_Slave91.BackColor = System.Drawing.SystemColors.Window
        Me.Ecam_Table_Slave91.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.Ecam_Table_Slave91.Enabled = False
        Me.Ecam_Table_Slave91.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Ecam_Table_Slave91.Location = New System.Drawing.Point(584, 536)
        Me.Ecam_Table_Slave91.MaxLength = 0
        Me.Ecam_Table_Slave91.Name = "Ecam_Table_Slave91"
        Me.Ecam_Table_Slave91.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Ecam_Table_Slave91.Size = New System.Drawing.Size(48, 22)
        Me.Ecam_Table_Slave91.TabIndex = 292
        Me.Ecam_Table_Slave91.Text = ""
        '
        'Ecam_Table_Master91
        '
        Me.Ecam_Table_Master91.AcceptsReturn = True
        Me.Ecam_Table_Master91.AutoSize = False
        Me.Ecam_Table_Master91.BackColor = System.Drawing.SystemColors.Window
        Me.Ecam_Table_Master91.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.Ecam_Table_Master91.Enabled = False
        Me.Ecam_Table_Master91.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Ecam_Table_Master91.Location = New System.Drawing.Point(552, 536)
        Me.Ecam_Table_Master91.MaxLength = 0
        Me.Ecam_Table_Master91.Name = "Ecam_Table_Master91"
        Me.Ecam_Table_Master91.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Ecam_Table_Master91.Size = New System.Drawing.Size(24, 22)
        Me.Ecam_Table_Master91.TabIndex = 291
        Me.Ecam_Table_Master91.Text = ""
        '
        'Ecam_Table_no90
        '
        Me.Ecam_Table_no90.AcceptsReturn = True
        Me.Ecam_Table_no90.AutoSize = False
        Me.Ecam_Table_no90.BackColor = System.Drawing.SystemColors.Window
        Me.Ecam_Table_no90.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.Ecam_Table_no90.Enabled = False
        Me.Ecam_Table_no90.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Ecam_Table_no90.Location = New System.Drawing.Point(520, 512)
        Me.Ecam_Table_no90.MaxLength = 0
        Me.Ecam_Table_no90.Name = "Ecam_Table_no90"
        Me.Ecam_Table_no90.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Ecam_Table_no90.Size = New System.Drawing.Size(24, 22)
        Me.Ecam_Table_no90.TabIndex = 290
        Me.Ecam_Table_no90.Text = "90"
        '
        'Ecam_Table_Slave90
        '
        Me.Ecam_Table_Slave90.AcceptsReturn = True
        Me.Ecam_Table_Slave90.AutoSize = False
        Me.Ecam_Table_Slave90.BackColor = System.Drawing.SystemColors.Window
        Me.Ecam_Table_Slave90.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.Ecam_Table_Slave90.Enabled = False
        Me.Ecam_Table_Slave90.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Ecam_Table_Slave90.Location = New System.Drawing.Point(584, 512)
        Me.Ecam_Table_Slave90.MaxLength = 0
        Me.Ecam_Table_Slave90.Name = "Ecam_Table_Slave90"
        Me.Ecam_Table_Slave90.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Ecam_Table_Slave90.Size = New System.Drawing.Size(48, 22)
        Me.Ecam_Table_Slave90.TabIndex = 289
        Me.Ecam_Table_Slave90.Text = ""
        '
        'Ecam_Table_Master90
        '
        Me.Ecam_Table_Master90.AcceptsReturn = True
        Me.Ecam_Table_Master90.AutoSize = False
        Me.Ecam_Table_Master90.BackColor = System.Drawing.SystemColors.Window
        Me.Ecam_Table_Master90.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.Ecam_Table_Master90.Enabled = False
        Me.Ecam_Table_Master90.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Ecam_Table_Master90.Location = New System.Drawing.Point(552, 512)
        Me.Ecam_Table_Master90.MaxLength = 0
        Me.Ecam_Table_Master90.Name = "Ecam_Table_Master90"
        Me.Ecam_Table_Master90.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Ecam_Table_Master90.Size = New System.Drawing.Size(24, 22)
        Me.Ecam_Table_Master90.TabIndex = 288
        Me.Ecam_Table_Master90.Text = ""
        '
        'Ecam_Table_no89
        '
        Me.Ecam_Table_no89.AcceptsReturn = True
        Me.Ecam_Table_no89.AutoSize = False
        Me.Ecam_Table_no89.BackColor = System.Drawing.SystemColors.Window
        Me.Ecam_Table_no89.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.Ecam_Table_no89.Enabled = False
        Me.Ecam_Table_no89.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Ecam_Table_no89.Location = New System.Drawing.Point(520, 488)
        Me.Ecam_Table_no89.MaxLength = 0
        Me.Ecam_Table_no89.Name = "Ecam_Table_no89"
        Me.Ecam_Table_no89.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Ecam_Table_no89.Size = New System.Drawing.Size(24, 22)
        Me.Ecam_Table_no89.TabIndex = 287
        Me.Ecam_Table_no89.Text = "89"
        '
        'Label12
        '
        Me.Label12.BackColor = System.Drawing.SystemColors.Control
        Me.Label12.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label12.Enabled = False
        Me.Label12.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label12.Location = New System.Drawing.Point(592, 184)
        Me.Label12.Name = "Label12"
        Me.Label12.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label12.Size = New System.Drawing.Size(32, 16)
        Me.Label12.TabIndex = 286
        Me.Label12.Text = "Slave"
        '
        'Ecam_Table_Slave89
        '
        Me.Ecam_Table_Slave89.AcceptsReturn = True
        Me.Ecam_Table_Slave89.AutoSize = False
        Me.Ecam_Table_Slave89.BackColor = System.Drawing.SystemColors.Window
        Me.Ecam_Table_Slave89.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.Ecam_Table_Slave89.Enabled = False
        Me.Ecam_Table_Slave89.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Ecam_Table_Slave89.Location = New System.Drawing.Point(584, 488)
        Me.Ecam_Table_Slave89.MaxLength = 0
        Me.Ecam_Table_Slave89.Name = "Ecam_Table_Slave89"
        Me.Ecam_Table_Slave89.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Ecam_Table_Slave89.Size = New System.Drawing.Size(48, 22)
        Me.Ecam_Table_Slave89.TabIndex = 285
        Me.Ecam_Table_Slave89.Text = ""
        '
        'Label13
        '
        Me.Label13.BackColor = System.Drawing.SystemColors.Control
        Me.Label13.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label13.Enabled = False
        Me.Label13.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label13.Location = New System.Drawing.Point(544, 184)
        Me.Label13.Name = "Label13"
        Me.Label13.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label13.Size = New System.Drawing.Size(40, 16)
        Me.Label13.TabIndex = 284
        Me.Label13.Text = "Master"
        '
        'Ecam_Table_Master89
        '
        Me.Ecam_Table_Master89.AcceptsReturn = True
        Me.Ecam_Table_Master89.AutoSize = False
        Me.Ecam_Table_Master89.BackColor = System.Drawing.SystemColors.Window
        Me.Ecam_Table_Master89.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.Ecam_Table_Master89.Enabled = False
        Me.Ecam_Table_Master89.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Ecam_Table_Master89.Location = New System.Drawing.Point(552, 488)
        Me.Ecam_Table_Master89.MaxLength = 0
        Me.Ecam_Table_Master89.Name = "Ecam_Table_Master89"
        Me.Ecam_Table_Master89.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Ecam_Table_Master89.Size = New System.Drawing.Size(24, 22)
        Me.Ecam_Table_Master89.TabIndex = 283
        Me.Ecam_Table_Master89.Text = ""
        '
        'Ecam_Table_no116
        '
        Me.Ecam_Table_no116.AcceptsReturn = True
        Me.Ecam_Table_no116.AutoSize = False
        Me.Ecam_Table_no116.BackColor = System.Drawing.SystemColors.Window
        Me.Ecam_Table_no116.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.Ecam_Table_no116.Enabled = False
        Me.Ecam_Table_no116.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Ecam_Table_no116.Location = New System.Drawing.Point(776, 224)
        Me.Ecam_Table_no116.MaxLength = 0
        Me.Ecam_Table_no116.Name = "Ecam_Table_no116"
        Me.Ecam_Table_no116.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Ecam_Table_no116.Size = New System.Drawing.Size(24, 22)
        Me.Ecam_Table_no116.TabIndex = 322
        Me.Ecam_Table_no116.Text = "116"
        '
        'Ecam_Table_Slave116
        '
        Me.Ecam_Table_Slave116.AcceptsReturn = True
        Me.Ecam_Table_Slave116.AutoSize = False
        Me.Ecam_Table_Slave116.BackColor = System.Drawing.SystemColors.Window
        Me.Ecam_Table_Slave116.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.Ecam_Table_Slave116.Enabled = False
        Me.Ecam_Table_Slave116.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Ecam_Table_Slave116.Location = New System.Drawing.Point(840, 224)
        Me.Ecam_Table_Slave116.MaxLength = 0
        Me.Ecam_Table_Slave116.Name = "Ecam_Table_Slave116"
        Me.Ecam_Table_Slave116.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Ecam_Table_Slave116.Size = New System.Drawing.Size(48, 22)
        Me.Ecam_Table_Slave116.TabIndex = 321
        Me.Ecam_Table_Slave116.Text = ""
        '
        'Ecam_Table_Master116
        '
        Me.Ecam_Table_Master116.AcceptsReturn = True
        Me.Ecam_Table_Master116.AutoSize = False
        Me.Ecam_Table_Master116.BackColor = System.Drawing.SystemColors.Window
        Me.Ecam_Table_Master116.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.Ecam_Table_Master116.Enabled = False
        Me.Ecam_Table_Master116.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Ecam_Table_Master116.Location = New System.Drawing.Point(808, 224)
        Me.Ecam_Table_Master116.MaxLength = 0
        Me.Ecam_Table_Master116.Name = "Ecam_Table_Master116"
        Me.Ecam_Table_Master116.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Ecam_Table_Master116.Size = New System.Drawing.Size(24, 22)
        Me.Ecam_Table_Master116.TabIndex = 320
        Me.Ecam_Table_Master116.Text = ""
        '
        'Ecam_Table_no115
        '
        Me.Ecam_Table_no115.AcceptsReturn = True
        Me.Ecam_Table_no115.AutoSize = False
        Me.Ecam_Table_no115.BackColor = System.Drawing.SystemColors.Window
        Me.Ecam_Table_no115.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.Ecam_Table_no115.Enabled = False
        Me.Ecam_Table_no115.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Ecam_Table_no115.Location = New System.Drawing.Point(776, 200)
        Me.Ecam_Table_no115.MaxLength = 0
        Me.Ecam_Table_no115.Name = "Ecam_Table_no115"
        Me.Ecam_Table_no115.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Ecam_Table_no115.Size = New System.Drawing.Size(24, 22)
        Me.Ecam_Table_no115.TabIndex = 319
        Me.Ecam_Table_no115.Text = "115"
        '
        'Ecam_Table_Slave115
        '
        Me.Ecam_Table_Slave115.AcceptsReturn = True
        Me.Ecam_Table_Slave115.AutoSize = False
        Me.Ecam_Table_Slave115.BackColor = System.Drawing.SystemColors.Window
        Me.Ecam_Table_Slave115.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.Ecam_Table_Slave115.Enabled = False
        Me.Ecam_Table_Slave115.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Ecam_Table_Slave115.Location = New System.Drawing.Point(840, 200)
        Me.Ecam_Table_Slave115.MaxLength = 0
        Me.Ecam_Table_Slave115.Name = "Ecam_Table_Slave115"
        Me.Ecam_Table_Slave115.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Ecam_Table_Slave115.Size = New System.Drawing.Size(48, 22)
        Me.Ecam_Table_Slave115.TabIndex = 318
        Me.Ecam_Table_Slave115.Text = ""
        '
        'Ecam_Table_Master115
        '
        Me.Ecam_Table_Master115.AcceptsReturn = True
        Me.Ecam_Table_Master115.AutoSize = False
        Me.Ecam_Table_Master115.BackColor = System.Drawing.SystemColors.Window
        Me.Ecam_Table_Master115.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.Ecam_Table_Master115.Enabled = False
        Me.Ecam_Table_Master115.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Ecam_Table_Master115.Location = New System.Drawing.Point(808, 200)
        Me.Ecam_Table_Master115.MaxLength = 0
        Me.Ecam_Table_Master115.Name = "Ecam_Table_Master115"
        Me.Ecam_Table_Master115.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Ecam_Table_Master115.Size = New System.Drawing.Size(24, 22)
        Me.Ecam_Table_Master115.TabIndex = 317
        Me.Ecam_Table_Master115.Text = ""
        '
        'Ecam_Table_no114
        '
        Me.Ecam_Table_no114.AcceptsReturn = True
        Me.Ecam_Table_no114.AutoSize = False
        Me.Ecam_Table_no114.BackColor = System.Drawing.SystemColors.Window
        Me.Ecam_Table_no114.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.Ecam_Table_no114.Enabled = False
        Me.Ecam_Table_no114.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Ecam_Table_no114.Location = New System.Drawing.Point(648, 632)
        Me.Ecam_Table_no114.MaxLength = 0
        Me.Ecam_Table_no114.Name = "Ecam_Table_no114"
        Me.Ecam_Table_no114.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Ecam_Table_no114.Size = New System.Drawing.Size(24, 22)
        Me.Ecam_Table_no114.TabIndex = 316
        Me.Ecam_Table_no114.Text = "114"
        '
        'Ecam_Table_Slave114
        '
        Me.Ecam_Table_Slave114.AcceptsReturn = True
        Me.Ecam_Table_Slave114.AutoSize = False
        Me.Ecam_Table_Slave114.BackColor = System.Drawing.SystemColors.Window
        Me.Ecam_Table_Slave114.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.Ecam_Table_Slave114.Enabled = False
        Me.Ecam_Table_Slave114.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Ecam_Table_Slave114.Location = New System.Drawing.Point(712, 632)
        Me.Ecam_Table_Slave114.MaxLength = 0
        Me.Ecam_Table_Slave114.Name = "Ecam_Table_Slave114"
        Me.Ecam_Table_Slave114.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Ecam_Table_Slave114.Size = New System.Drawing.Size(48, 22)
        Me.Ecam_Table_Slave114.TabIndex = 315
        Me.Ecam_Table_Slave114.Text = ""
        '
        'Ecam_Table_Master114
        '
        Me.Ecam_Table_Master114.AcceptsReturn = True
        Me.Ecam_Table_Master114.AutoSize = False
        Me.Ecam_Table_Master114.BackColor = System.Drawing.SystemColors.Window
        Me.Ecam_Table_Master114.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.Ecam_Table_Master114.Enabled = False
        Me.Ecam_Table_Master114.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Ecam_Table_Master114.Location = New System.Drawing.Point(680, 632)
        Me.Ecam_Table_Master114.MaxLength = 0
        Me.Ecam_Table_Master114.Name = "Ecam_Table_Master114"
        Me.Ecam_Table_Master114.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Ecam_Table_Master114.Size = New System.Drawing.Size(24, 22)
        Me.Ecam_Table_Master114.TabIndex = 314
        Me.Ecam_Table_Master114.Text = ""
        '
        'Ecam_Table_no113
        '
        Me.Ecam_Table_no113.AcceptsReturn = True

    End Sub
End Class
