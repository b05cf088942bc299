Partial Class DB8152EcamTab54
    Inherits System.Windows.Forms.Form

    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponentPart9()
        '
        'Ecam_Table_no104
        '
        Me.Ecam_Table_no104.AcceptsReturn = True
        Me.Ecam_Table_no104.AutoSize = False
        Me.Ecam_Table_no104.BackColor = System.Drawing.SystemColors.Window
        Me.Ecam_Table_no104.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.Ecam_Table_no104.Enabled = False
        Me.Ecam_Table_no104.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Ecam_Table_no104.Location = New System.Drawing.Point(648, 392)
        Me.Ecam_Table_no104.MaxLength = 0
        Me.Ecam_Table_no104.Name = "Ecam_Table_no104"
        Me.Ecam_Table_no104.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Ecam_Table_no104.Size = New System.Drawing.Size(24, 22)
        Me.Ecam_Table_no104.TabIndex = 502
        Me.Ecam_Table_no104.Text = "104"
        '
        'Ecam_Table_Slave104
        '
        Me.Ecam_Table_Slave104.AcceptsReturn = True
        Me.Ecam_Table_Slave104.AutoSize = False
        Me.Ecam_Table_Slave104.BackColor = System.Drawing.SystemColors.Window
        Me.Ecam_Table_Slave104.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.Ecam_Table_Slave104.Enabled = False
        Me.Ecam_Table_Slave104.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Ecam_Table_Slave104.Location = New System.Drawing.Point(712, 392)
        Me.Ecam_Table_Slave104.MaxLength = 0
        Me.Ecam_Table_Slave104.Name = "Ecam_Table_Slave104"
        Me.Ecam_Table_Slave104.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Ecam_Table_Slave104.Size = New System.Drawing.Size(48, 22)
        Me.Ecam_Table_Slave104.TabIndex = 501
        Me.Ecam_Table_Slave104.Text = ""
        '
        'Ecam_Table_Master104
        '
        Me.Ecam_Table_Master104.AcceptsReturn = True
        Me.Ecam_Table_Master104.AutoSize = False
        Me.Ecam_Table_Master104.BackColor = System.Drawing.SystemColors.Window
        Me.Ecam_Table_Master104.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.Ecam_Table_Master104.Enabled = False
        Me.Ecam_Table_Master104.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Ecam_Table_Master104.Location = New System.Drawing.Point(680, 392)
        Me.Ecam_Table_Master104.MaxLength = 0
        Me.Ecam_Table_Master104.Name = "Ecam_Table_Master104"
        Me.Ecam_Table_Master104.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Ecam_Table_Master104.Size = New System.Drawing.Size(24, 22)
        Me.Ecam_Table_Master104.TabIndex = 500
        Me.Ecam_Table_Master104.Text = ""
        '
        'Ecam_Table_no103
        '
        Me.Ecam_Table_no103.AcceptsReturn = True
        Me.Ecam_Table_no103.AutoSize = False
        Me.Ecam_Table_no103.BackColor = System.Drawing.SystemColors.Window
        Me.Ecam_Table_no103.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.Ecam_Table_no103.Enabled = False
        Me.Ecam_Table_no103.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Ecam_Table_no103.Location = New System.Drawing.Point(648, 368)
        Me.Ecam_Table_no103.MaxLength = 0
        Me.Ecam_Table_no103.Name = "Ecam_Table_no103"
        Me.Ecam_Table_no103.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Ecam_Table_no103.Size = New System.Drawing.Size(24, 22)
        Me.Ecam_Table_no103.TabIndex = 499
        Me.Ecam_Table_no103.Text = "103"
        '
        'Ecam_Table_Slave103
        '
        Me.Ecam_Table_Slave103.AcceptsReturn = True
        Me.Ecam_Table_Slave103.AutoSize = False
        Me.Ecam_Table_Slave103.BackColor = System.Drawing.SystemColors.Window
        Me.Ecam_Table_Slave103.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.Ecam_Table_Slave103.Enabled = False
        Me.Ecam_Table_Slave103.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Ecam_Table_Slave103.Location = New System.Drawing.Point(712, 368)
        Me.Ecam_Table_Slave103.MaxLength = 0
        Me.Ecam_Table_Slave103.Name = "Ecam_Table_Slave103"
        Me.Ecam_Table_Slave103.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Ecam_Table_Slave103.Size = New System.Drawing.Size(48, 22)
        Me.Ecam_Table_Slave103.TabIndex = 498
        Me.Ecam_Table_Slave103.Text = ""
        '
        'Ecam_Table_Master103
        '
        Me.Ecam_Table_Master103.AcceptsReturn = True
        Me.Ecam_Table_Master103.AutoSize = False
        Me.Ecam_Table_Master103.BackColor = System.Drawing.SystemColors.Window
        Me.Ecam_Table_Master103.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.Ecam_Table_Master103.Enabled = False
        Me.Ecam_Table_Master103.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Ecam_Table_Master103.Location = New System.Drawing.Point(680, 368)
        Me.Ecam_Table_Master103.MaxLength = 0
        Me.Ecam_Table_Master103.Name = "Ecam_Table_Master103"
        Me.Ecam_Table_Master103.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Ecam_Table_Master103.Size = New System.Drawing.Size(24, 22)
        Me.Ecam_Table_Master103.TabIndex = 497
        Me.Ecam_Table_Master103.Text = ""
        '
        'Ecam_Table_no102
        '
        Me.Ecam_Table_no102.AcceptsReturn = True
        Me.Ecam_Table_no102.AutoSize = False
        Me.Ecam_Table_no102.BackColor = System.Drawing.SystemColors.Window
        Me.Ecam_Table_no102.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.Ecam_Table_no102.Enabled = False
        Me.Ecam_Table_no102.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Ecam_Table_no102.Location = New System.Drawing.Point(648, 344)
        Me.Ecam_Table_no102.MaxLength = 0
        Me.Ecam_Table_no102.Name = "Ecam_Table_no102"
        Me.Ecam_Table_no102.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Ecam_Table_no102.Size = New System.Drawing.Size(24, 22)
        Me.Ecam_Table_no102.TabIndex = 496
        Me.Ecam_Table_no102.Text = "102"
        '
        'Ecam_Table_Slave102
        '
        Me.Ecam_Table_Slave102.AcceptsReturn = True
        Me.Ecam_Table_Slave102.AutoSize = False
        Me.Ecam_Table_Slave102.BackColor = System.Drawing.SystemColors.Window
        Me.Ecam_Table_Slave102.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.Ecam_Table_Slave102.Enabled = False
        Me.Ecam_Table_Slave102.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Ecam_Table_Slave102.Location = New System.Drawing.Point(712, 344)
        Me.Ecam_Table_Slave102.MaxLength = 0
        Me.Ecam_Table_Slave102.Name = "Ecam_Table_Slave102"
        Me.Ecam_Table_Slave102.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Ecam_Table_Slave102.Size = New System.Drawing.Size(48, 22)
        Me.Ecam_Table_Slave102.TabIndex = 495
        Me.Ecam_Table_Slave102.Text = ""
        '
        'Ecam_Table_Master102
        '
        Me.Ecam_Table_Master102.AcceptsReturn = True
        Me.Ecam_Table_Master102.AutoSize = False
        Me.Ecam_Table_Master102.BackColor = System.Drawing.SystemColors.Window
        Me.Ecam_Table_Master102.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.Ecam_Table_Master102.Enabled = False
        Me.Ecam_Table_Master102.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Ecam_Table_Master102.Location = New System.Drawing.Point(680, 344)
        Me.Ecam_Table_Master102.MaxLength = 0
        Me.Ecam_Table_Master102.Name = "Ecam_Table_Master102"
        Me.Ecam_Table_Master102.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Ecam_Table_Master102.Size = New System.Drawing.Size(24, 22)
        Me.Ecam_Table_Master102.TabIndex = 494
        Me.Ecam_Table_Master102.Text = ""
        '
        'Ecam_Table_no101
        '
        Me.Ecam_Table_no101.AcceptsReturn = True
        Me.Ecam_Table_no101.AutoSize = False
        Me.Ecam_Table_no101.BackColor = System.Drawing.SystemColors.Window
        Me.Ecam_Table_no101.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.Ecam_Table_no101.Enabled = False
        Me.Ecam_Table_no101.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Ecam_Table_no101.Location = New System.Drawing.Point(648, 320)
        Me.Ecam_Table_no101.MaxLength = 0
        Me.Ecam_Table_no101.Name = "Ecam_Table_no101"
        Me.Ecam_Table_no101.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Ecam_Table_no101.Size = New System.Drawing.Size(24, 22)
        Me.Ecam_Table_no101.TabIndex = 493
        Me.Ecam_Table_no101.Text = "101"
        '
        'Ecam_Table_Slave101
        '
        Me.Ecam_Table_Slave101.AcceptsReturn = True
        Me.Ecam_Table_Slave101.AutoSize = False
        Me.Ecam_Table_Slave101.BackColor = System.Drawing.SystemColors.Window
        Me.Ecam_Table_Slave101.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.Ecam_Table_Slave101.Enabled = False
        Me.Ecam_Table_Slave101.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Ecam_Table_Slave101.Location = New System.Drawing.Point(712, 320)
        Me.Ecam_Table_Slave101.MaxLength = 0
        Me.Ecam_Table_Slave101.Name = "Ecam_Table_Slave101"
        Me.Ecam_Table_Slave101.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Ecam_Table_Slave101.Size = New System.Drawing.Size(48, 22)
        Me.Ecam_Table_Slave101.TabIndex = 492
        Me.Ecam_Table_Slave101.Text = ""
        '
        'Ecam_Table_Master101
        '
        Me.Ecam_Table_Master101.AcceptsReturn = True
        Me.Ecam_Table_Master101.AutoSize = False
        Me.Ecam_Table_Master101.BackColor = System.Drawing.SystemColors.Window
        Me.Ecam_Table_Master101.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.Ecam_Table_Master101.Enabled = False
        Me.Ecam_Table_Master101.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Ecam_Table_Master101.Location = New System.Drawing.Point(680, 320)
        Me.Ecam_Table_Master101.MaxLength = 0
        Me.Ecam_Table_Master101.Name = "Ecam_Table_Master101"
        Me.Ecam_Table_Master101.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Ecam_Table_Master101.Size = New System.Drawing.Size(24, 22)
        Me.Ecam_Table_Master101.TabIndex = 491
        Me.Ecam_Table_Master101.Text = ""
        '
        'Ecam_Table_no82
        '
        Me.Ecam_Table_no82.AcceptsReturn = True
        Me.Ecam_Table_no82.AutoSize = False
        Me.Ecam_Table_no82.BackColor = System.Drawing.SystemColors.Window
        Me.Ecam_Table_no82.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.Ecam_Table_no82.Enabled = False
        Me.Ecam_Table_no82.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Ecam_Table_no82.Location = New System.Drawing.Point(520, 320)
        Me.Ecam_Table_no82.MaxLength = 0
        Me.Ecam_Table_no82.Name = "Ecam_Table_no82"
        Me.Ecam_Table_no82.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Ecam_Table_no82.Size = New System.Drawing.Size(24, 22)
        Me.Ecam_Table_no82.TabIndex = 490
        Me.Ecam_Table_no82.Text = "82"
        '
        'Ecam_Table_Slave82
        '
        Me.Ecam_Table_Slave82.AcceptsReturn = True
        Me.Ecam_Table_Slave82.AutoSize = False
        Me.Ecam_Table_Slave82.BackColor = System.Drawing.SystemColors.Window
        Me.Ecam_Table_Slave82.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.Ecam_Table_Slave82.Enabled = False
        Me.Ecam_Table_Slave82.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Ecam_Table_Slave82.Location = New System.Drawing.Point(584, 320)
        Me.Ecam_Table_Slave82.MaxLength = 0
        Me.Ecam_Table_Slave82.Name = "Ecam_Table_Slave82"
        Me.Ecam_Table_Slave82.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Ecam_Table_Slave82.Size = New System.Drawing.Size(48, 22)
        Me.Ecam_Table_Slave82.TabIndex = 489
        Me.Ecam_Table_Slave82.Text = ""
        '
        'Ecam_Table_Master82
        '
        Me.Ecam_Table_Master82.AcceptsReturn = True
        Me.Ecam_Table_Master82.AutoSize = False
        Me.Ecam_Table_Master82.BackColor = System.Drawing.SystemColors.Window
        Me.Ecam_Table_Master82.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.Ecam_Table_Master82.Enabled = False
        Me.Ecam_Table_Master82.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Ecam_Table_Master82.Location = New System.Drawing.Point(552, 320)
        Me.Ecam_Table_Master82.MaxLength = 0
        Me.Ecam_Table_Master82.Name = "Ecam_Table_Master82"
        Me.Ecam_Table_Master82.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Ecam_Table_Master82.Size = New System.Drawing.Size(24, 22)
        Me.Ecam_Table_Master82.TabIndex = 488
        Me.Ecam_Table_Master82.Text = ""
        '
        'Ecam_Table_no81
        '
        Me.Ecam_Table_no81.AcceptsReturn = True
        Me.Ecam_Table_no81.AutoSize = False
        Me.Ecam_Table_no81.BackColor = System.Drawing.SystemColors.Window
        Me.Ecam_Table_no81.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.Ecam_Table_no81.Enabled = False
        Me.Ecam_Table_no81.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Ecam_Table_no81.Location = New System.Drawing.Point(520, 296)
        Me.Ecam_Table_no81.MaxLength = 0
        Me.Ecam_Table_no81.Name = "Ecam_Table_no81"
        Me.Ecam_Table_no81.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Ecam_Table_no81.Size = New System.Drawing.Size(24, 22)
        Me.Ecam_Table_no81.TabIndex = 487
        Me.Ecam_Table_no81.Text = "81"
        '
        'Ecam_Table_Slave81
        '
        Me.Ecam_Table_Slave81.AcceptsReturn = True
        Me.Ecam_Table_Slave81.AutoSize = False
        Me.Ecam_Table_Slave81.BackColor = System.Drawing.SystemColors.Window
        Me.Ecam_Table_Slave81.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.Ecam_Table_Slave81.Enabled = False
        Me.Ecam_Table_Slave81.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Ecam_Table_Slave81.Location = New System.Drawing.Point(584, 296)
        Me.Ecam_Table_Slave81.MaxLength = 0
        Me.Ecam_Table_Slave81.Name = "Ecam_Table_Slave81"
        Me.Ecam_Table_Slave81.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Ecam_Table_Slave81.Size = New System.Drawing.Size(48, 22)
        Me.Ecam_Table_Slave81.TabIndex = 486
        Me.Ecam_Table_Slave81.Text = ""
        '
        'Ecam_Table_Master81
        '
        Me.Ecam_Table_Master81.AcceptsReturn = True
        Me.Ecam_Table_Master81.AutoSize = False
        Me.Ecam_Table_Master81.BackColor = System.Drawing.SystemColors.Window
        Me.Ecam_Table_Master81.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.Ecam_Table_Master81.Enabled = False
        Me.Ecam_Table_Master81.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Ecam_Table_Master81.Location = New System.Drawing.Point(552, 296)
        Me.Ecam_Table_Master81.MaxLength = 0
        Me.Ecam_Table_Master81.Name = "Ecam_Table_Master81"
        Me.Ecam_Table_Master81.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Ecam_Table_Master81.Size = New System.Drawing.Size(24, 22)
        Me.Ecam_Table_Master81.TabIndex = 485
        Me.Ecam_Table_Master81.Text = ""
        '
        'Ecam_Table_no80
        '
        Me.Ecam_Table_no80.AcceptsReturn = True
        Me.Ecam_Table_no80.AutoSize = False
        Me.Ecam_Table_no80.BackColor = System.Drawing.SystemColors.Window
        Me.Ecam_Table_no80.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.Ecam_Table_no80.Enabled = False
        Me.Ecam_Table_no80.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Ecam_Table_no80.Location = New System.Drawing.Point(520, 272)
        Me.Ecam_Table_no80.MaxLength = 0
        Me.Ecam_Table_no80.Name = "Ecam_Table_no80"
        Me.Ecam_Table_no80.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Ecam_Table_no80.Size = New System.Drawing.Size(24, 22)
        Me.Ecam_Table_no80.TabIndex = 484
        Me.Ecam_Table_no80.Text = "80"
        '
        'Ecam_Table_Slave80
        '
        Me.Ecam_Table_Slave80.AcceptsReturn = True
        Me.Ecam_Table_Slave80.AutoSize = False
        Me.Ecam_Table_Slave80.BackColor = System.Drawing.SystemColors.Window
        Me.Ecam_Table_Slave80.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.Ecam_Table_Slave80.Enabled = False
        Me.Ecam_Table_Slave80.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Ecam_Table_Slave80.Location = New System.Drawing.Point(584, 272)
        Me.Ecam_Table_Slave80.MaxLength = 0
        Me.Ecam_Table_Slave80.Name = "Ecam_Table_Slave80"
        Me.Ecam_Table_Slave80.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Ecam_Table_Slave80.Size = New System.Drawing.Size(48, 22)
        Me.Ecam_Table_Slave80.TabIndex = 483
        Me.Ecam_Table_Slave80.Text = ""
        '
        'Ecam_Table_Master80
        '
        Me.Ecam_Table_Master80.AcceptsReturn = True
        Me.Ecam_Table_Master80.AutoSize = False
        Me.Ecam_Table_Master80.BackColor = System.Drawing.SystemColors.Window
        Me.Ecam_Table_Master80.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.Ecam_Table_Master80.Enabled = False
        Me.Ecam_Table_Master80.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Ecam_Table_Master80.Location = New System.Drawing.Point(552, 272)
        Me.Ecam_Table_Master80.MaxLength = 0
        Me.Ecam_Table_Master80.Name = "Ecam_Table_Master80"
        Me.Ecam_Table_Master80.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Ecam_Table_Master80.Size = New System.Drawing.Size(24, 22)
        Me.Ecam_Table_Master80.TabIndex = 482
        Me.Ecam_Table_Master80.Text = ""
        '
        'Ecam_Table_no79
        '
        Me.Ecam_Table_no79.AcceptsReturn = True
        Me.Ecam_Table_no79.AutoSize = False
        Me.Ecam_Table_no79.BackColor = System.Drawing.SystemColors.Window
        Me.Ecam_Table_no79.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.Ecam_Table_no79.Enabled = False
        Me.Ecam_Table_no79.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Ecam_Table_no79.Location = New System.Drawing.Point(520, 248)
        Me.Ecam_Table_no79.MaxLength = 0
        Me.Ecam_Table_no79.Name = "Ecam_Table_no79"
        Me.Ecam_Table_no79.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Ecam_Table_no79.Size = New System.Drawing.Size(24, 22)
        Me.Ecam_Table_no79.TabIndex = 481
        Me.Ecam_Table_no79.Text = "79"
        '
        'Ecam_Table_Slave79
        '
        Me.Ecam_Table_Slave79.AcceptsReturn = True
        Me.Ecam_Table_Slave79.AutoSize = False
        Me.Ecam_Table_Slave79.BackColor = System.Drawing.SystemColors.Window
        Me.Ecam_Table_Slave79.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.Ecam_Table_Slave79.Enabled = False
        Me.Ecam_Table_Slave79.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Ecam_Table_Slave79.Location = New System.Drawing.Point(584, 248)
        Me.Ecam_Table_Slave79.MaxLength = 0
        Me.Ecam_Table_Slave79.Name = "Ecam_Table_Slave79"
        Me.Ecam_Table_Slave79.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Ecam_Table_Slave79.Size = New System.Drawing.Size(48, 22)
        Me.Ecam_Table_Slave79.TabIndex = 480
        Me.Ecam_Table_Slave79.Text = ""
        '
        'Ecam_Table_Master79
        '
        Me.Ecam_Table_Master79.AcceptsReturn = True
        Me.Ecam_Table_Master79.AutoSize = False
        Me.Ecam_Table_Master79.BackColor = System.Drawing.SystemColors.Window
        Me.Ecam_Table_Master79.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.Ecam_Table_Master79.Enabled = False
        Me.Ecam_Table_Master79.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Ecam_Table_Master79.Location = New System.Drawing.Point(552, 248)
        Me.Ecam_Table_Master79.MaxLength = 0
        Me.Ecam_Table_Master79.Name = "Ecam_Table_Master79"
        Me.Ecam_Table_Master79.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Ecam_Table_Master79.Size = New System.Drawing.Size(24, 22)
        Me.Ecam_Table_Master79.TabIndex = 479
        Me.Ecam_Table_Master79.Text = ""
        '
        'Ecam_Table_no60
        '
        Me.Ecam_Table_no60.AcceptsReturn = True
        Me.Ecam_Table_no60.AutoSize = False
        Me.Ecam_Table_no60.BackColor = System.Drawing.SystemColors.Window
        Me.Ecam_Table_no60.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.Ecam_Table_no60.Enabled = False
        Me.Ecam_Table_no60.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Ecam_Table_no60.Location = New System.Drawing.Point(392, 248)
        Me.Ecam_Table_no60.MaxLength = 0
        Me.Ecam_Table_no60.Name = "Ecam_Table_no60"
        Me.Ecam_Table_no60.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Ecam_Table_no60.Size = New System.Drawing.Size(24, 22)
        Me.Ecam_Table_no60.TabIndex = 478
        Me.Ecam_Table_no60.Text = "60"
        '
        'Ecam_Table_Slave60
        '
        Me.Ecam_Table_Slave60.AcceptsReturn = True
        Me.Ecam_Table_Slave60.AutoSize = False
        Me.Ecam_Table_Slave60.BackColor = System.Drawing.SystemColors.Window
        Me.Ecam_Table_Slave60.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.Ecam_Table_Slave60.Enabled = False
        Me.Ecam_Table_Slave60.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Ecam_Table_Slave60.Location = New System.Drawing.Point(456, 248)
        Me.Ecam_Table_Slave60.MaxLength = 0
        Me.Ecam_Table_Slave60.Name = "Ecam_Table_Slave60"
        Me.Ecam_Table_Slave60.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Ecam_Table_Slave60.Size = New System.Drawing.Size(48, 22)
        Me.Ecam_Table_Slave60.TabIndex = 477
        Me.Ecam_Table_Slave60.Text = ""
        '
        'Ecam_Table_Master60
        '
        Me.Ecam_Table_Master60.AcceptsReturn = True
        Me.Ecam_Table_Master60.AutoSize = False
        Me.Ecam_Table_Master60.BackColor = System.Drawing.SystemColors.Window
        Me.Ecam_Table_Master60.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.Ecam_Table_Master60.Enabled = False
        Me.Ecam_Table_Master60.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Ecam_Table_Master60.Location = New System.Drawing.Point(424, 248)
        Me.Ecam_Table_Master60.MaxLength = 0
        Me.Ecam_Table_Master60.Name = "Ecam_Table_Master60"
        Me.Ecam_Table_Master60.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Ecam_Table_Master60.Size = New System.Drawing.Size(24, 22)
        Me.Ecam_Table_Master60.TabIndex = 476
        Me.Ecam_Table_Master60.Text = ""
        '
        'Ecam_Table_no59
        '
        Me.Ecam_Table_no59.AcceptsReturn = True
        Me.Ecam_Table_no59.AutoSize = False
        Me.Ecam_Table_no59.BackColor = System.Drawing.SystemColors.Window
        Me.Ecam_Table_no59.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.Ecam_Table_no59.Enabled = False
        Me.Ecam_Table_no59.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Ecam_Table_no59.Location = New System.Drawing.Point(392, 224)
        Me.Ecam_Table_no59.MaxLength = 0
        Me.Ecam_Table_no59.Name = "Ecam_Table_no59"
        Me.Ecam_Table_no59.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Ecam_Table_no59.Size = New System.Drawing.Size(24, 22)
        Me.Ecam_Table_no59.TabIndex = 475
        Me.Ecam_Table_no59.Text = "59"
        '
        'Ecam_Table_Slave59
        '
        Me.Ecam_Table_Slave59.AcceptsReturn = True
        Me.Ecam_Table_Slave59.AutoSize = False
        Me.Ecam_Table_Slave59.BackColor = System.Drawing.SystemColors.Window
        Me.Ecam_Table_Slave59.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.Ecam_Table_Slave59.Enabled = False
        Me.Ecam_Table_Slave59.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Ecam_Table_Slave59.Location = New System.Drawing.Point(456, 224)
        Me.Ecam_Table_Slave59.MaxLength = 0
        Me.Ecam_Table_Slave59.Name = "Ecam_Table_Slave59"
        Me.Ecam_Table_Slave59.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Ecam_Table_Slave59.Size = New System.Drawing.Size(48, 22)
        Me.Ecam_Table_Slave59.TabIndex = 474
        Me.Ecam_Table_Slave59.Text = ""
        '
        'Ecam_Table_Master59
        '
        Me.Ecam_Table_Master59.AcceptsReturn = True
        Me.Ecam_Table_Master59.AutoSize = False
        Me.Ecam_Table_Master59.BackColor = System.Drawing.SystemColors.Window
        Me.Ecam_Table_Master59.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.Ecam_Table_Master59.Enabled = False
        Me.Ecam_Table_Master59.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Ecam_Table_Master59.Location = New System.Drawing.Point(424, 224)
        Me.Ecam_Table_Master59.MaxLength = 0
        Me.Ecam_Table_Master59.Name = "Ecam_Table_Master59"
        Me.Ecam_Table_Master59.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Ecam_Table_Master59.Size = New System.Drawing.Size(24, 22)
        Me.Ecam_Table_Master59.TabIndex = 473
        Me.Ecam_Table_Master59.Text = ""
        '
        'Ecam_Table_no58
        '
        Me.Ecam_Table_no58.AcceptsReturn = True
        Me.Ecam_Table_no58.AutoSize = False
        Me.Ecam_Table_no58.BackColor = System.Drawing.SystemColors.Window
        Me.Ecam_Table_no58.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.Ecam_Table_no58.Enabled = False
        Me.Ecam_Table_no58.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Ecam_Table_no58.Location = New System.Drawing.Point(392, 200)
        Me.Ecam_Table_no58.MaxLength = 0
        Me.Ecam_Table_no58.Name = "Ecam_Table_no58"
        Me.Ecam_Table_no58.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Ecam_Table_no58.Size = New System.Drawing.Size(24, 22)
        Me.Ecam_Table_no58.TabIndex = 472
        Me.Ecam_Table_no58.Text = "58"
        '
        'Ecam_Table_Slave58
        '
        Me.Ecam_Table_Slave58.AcceptsReturn = True
        Me.Ecam_Table_Slave58.AutoSize = False
        Me.Ecam_Table_Slave58.BackColor = System.Drawing.SystemColors.Window
        Me.Ecam_Table_Slave58.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.Ecam_Table_Slave58.Enabled = False
        Me.Ecam_Table_Slave58.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Ecam_Table_Slave58.Location = New System.Drawing.Point(456, 200)
        Me.Ecam_Table_Slave58.MaxLength = 0
        Me.Ecam_Table_Slave58.Name = "Ecam_Table_Slave58"
        Me.Ecam_Table_Slave58.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Ecam_Table_Slave58.Size = New System.Drawing.Size(48, 22)
        Me.Ecam_Table_Slave58.TabIndex = 471
        Me.Ecam_Table_Slave58.Text = ""
        '
        'Ecam_Table_Master58
        '
        Me.Ecam_Table_Master58.AcceptsReturn = True
        Me.Ecam_Table_Master58.AutoSize = False
        Me.Ecam_Table_Master58.BackColor = System.Drawing.SystemColors.Window
        Me.Ecam_Table_Master58.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.Ecam_Table_Master58.Enabled = False
        Me.Ecam_Table_Master58.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Ecam_Table_Master58.Location = New System.Drawing.Point(424, 200)
        Me.Ecam_Table_Master58.MaxLength = 0
        Me.Ecam_Table_Master58.Name = "Ecam_Table_Master58"
        Me.Ecam_Table_Master58.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Ecam_Table_Master58.Size = New System.Drawing.Size(24, 22)
        Me.Ecam_Table_Master58.TabIndex = 470
        Me.Ecam_Table_Master58.Text = ""
        '
        'Ecam_Table_no57
        '
        Me.Ecam_Table_no57.AcceptsReturn = True
        Me.Ecam_Table_no57.AutoSize = False
        Me.Ecam_Table_no57.BackColor = System.Drawing.SystemColors.Window
        Me.Ecam_Table_no57.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.Ecam_Table_no57.Enabled = False
        Me.Ecam_Table_no57.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Ecam_Table_no57.Location = New System.Drawing.Point(264, 632)
        Me.Ecam_Table_no57.MaxLength = 0
        Me.Ecam_Table_no57.Name = "Ecam_Table_no57"
        Me.Ecam_Table_no57.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Ecam_Table_no57.Size = New System.Drawing.Size(24, 22)
        Me.Ecam_Table_no57.TabIndex = 469
        Me.Ecam_Table_no57.Text = "57"
        '
        'Ecam_Table_Slave57
        '
        Me.Ecam_Table_Slave57.AcceptsReturn = True
        Me.Ecam_Table_Slave57.AutoSize = False
        Me.Ecam_Table_Slave57.BackColor = System.Drawing.SystemColors.Window
        Me.Ecam_Table_Slave57.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.Ecam_Table_Slave57.Enabled = False
        Me.Ecam_Table_Slave57.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Ecam_Table_Slave57.Location = New System.Drawing.Point(328, 632)
        Me.Ecam_Table_Slave57.MaxLength = 0
        Me.Ecam_Table_Slave57.Name = "Ecam_Table_Slave57"
        Me.Ecam_Table_Slave57.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Ecam_Table_Slave57.Size = New System.Drawing.Size(48, 22)
        Me.Ecam_Table_Slave57.TabIndex = 468
        Me.Ecam_Table_Slave57.Text = ""
        '
        'Ecam_Table_Master57
        '
        Me.Ecam_Table_Master57.AcceptsReturn = True
        Me.Ecam_Table_Master57.AutoSize = False
        Me.Ecam_Table_Master57.BackColor = System.Drawing.SystemColors.Window
        Me.Ecam_Table_Master57.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.Ecam_Table_Master57.Enabled = False
        Me.Ecam_Table_Master57.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Ecam_Table_Master57.Location = New System.Drawing.Point(296, 632)
        Me.Ecam_Table_Master57.MaxLength = 0
        Me.Ecam_Table_Master57.Name = "Ecam_Table_Master57"
        Me.Ecam_Table_Master57.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Ecam_Table_Master57.Size = New System.Drawing.Size(24, 22)
        Me.Ecam_Table_Master57.TabIndex = 467
        Me.Ecam_Table_Master57.Text = ""
        '
        'Ecam_Table_no38
        '
        Me.Ecam_Table_no38.AcceptsReturn = True
        Me.Ecam_Table_no38.AutoSize = False
        Me.Ecam_Table_no38.BackColor = System.Drawing.SystemColors.Window
        Me.Ecam_Table_no38.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.Ecam_Table_no38.Enabled = False
        Me.Ecam_Table_no38.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Ecam_Table_no38.Location = New System.Drawing.Point(136, 632)
        Me.Ecam_Table_no38.MaxLength = 0
        Me.Ecam_Table_no38.Name = "Ecam_Table_no38"
        Me.Ecam_Table_no38.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Ecam_Table_no38.Size = New System.Drawing.Size(24, 22)
        Me.Ecam_Table_no38.TabIndex = 466
        Me.Ecam_Table_no38.Text = "38"
        '
        'Ecam_Table_Slave38
        '
        Me.Ecam_Table_Slave38.AcceptsReturn = True
        Me.Ecam_Table_Slave38.AutoSize = False
        Me.Ecam_Table_Slave38.BackColor = System.Drawing.SystemColors.Window
        Me.Ecam_Table_Slave38.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.Ecam_Table_Slave38.Enabled = False
        Me.Ecam_Table_Slave38.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Ecam_Table_Slave38.Location = New System.Drawing.Point(200, 632)
        Me.Ecam_Table_Slave38.MaxLength = 0
        Me.Ecam_Table_Slave38.Name = "Ecam_Table_Slave38"
        Me.Ecam_Table_Slave38.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Ecam_Table_Slave38.Size = New System.Drawing.Size(48, 22)
        Me.Ecam_Table_Slave38.TabIndex = 465
        Me.Ecam_Table_Slave38.Text = ""
        '
        'Ecam_Table_Master38
        '
        Me.Ecam_Table_Master38.AcceptsReturn = True
        Me.Ecam_Table_Master38.AutoSize = False
        Me.Ecam_Table_Master38.BackColor = System.Drawing.SystemColors.Window
        Me.Ecam_Table_Master38.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.Ecam_Table_Master38.Enabled = False
        Me.Ecam_Table_Master38.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Ecam_Table_Master38.Location = New System.Drawing.Point(168, 632)
        Me.Ecam_Table_Master38.MaxLength = 0
        Me.Ecam_Table_Master38.Name = "Ecam_Table_Master38"
        Me.Ecam_Table_Master38.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Ecam_Table_Master38.Size = New System.Drawing.Size(24, 22)
        Me.Ecam_Table_Master38.TabIndex = 464
        Me.Ecam_Table_Master38.Text = ""
        '
        'Ecam_Table_no37
        '
        Me.Ecam_Table_no37.AcceptsReturn = True
        Me.Ecam_Table_no37.AutoSize = False
        Me.Ecam_Table_no37.BackColor = System.Drawing.SystemColors.Window
        Me.Ecam_Table_no37.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.Ecam_Table_no37.Enabled = False
        Me.Ecam_Table_no37.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Ecam_Table_no37.Location = New System.Drawing.Point(136, 608)
        Me.Ecam_Table_no37.MaxLength = 0
        Me.Ecam_Table_no37.Name = "Ecam_Table_no37"
        Me.Ecam_Table_no37.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Ecam_Table_no37.Size = New System.Drawing.Size(24, 22)
        Me.Ecam_Table_no37.TabIndex = 463
        Me.Ecam_Table_no37.Text = "37"
        '
        'Ecam_Table_Slave37
        '
        Me.Ecam_Table_Slave37.AcceptsReturn = True
        Me.Ecam_Table_Slave37.AutoSize = False
        Me.Ecam_Table_Slave37.BackColor = System.Drawing.SystemColors.Window
        Me.Ecam_Table_Slave37.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.Ecam_Table_Slave37.Enabled = False
        Me.Ecam_Table_Slave37.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Ecam_Table_Slave37.Location = New System.Drawing.Point(200, 608)
        Me.Ecam_Table_Slave37.MaxLength = 0
        Me.Ecam_Table_Slave37.Name = "Ecam_Table_Slave37"
        Me.Ecam_Table_Slave37.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Ecam_Table_Slave37.Size = New System.Drawing.Size(48, 22)
        Me.Ecam_Table_Slave37.TabIndex = 462
        Me.Ecam_Table_Slave37.Text = ""
        '
        'Ecam_Table_Master37
        '
        Me.Ecam_Table_Master37.AcceptsReturn = True
        Me.Ecam_Table_Master37.AutoSize = False
        Me.Ecam_Table_Master37.BackColor = System.Drawing.SystemColors.Window
        Me.Ecam_Table_Master37.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.Ecam_Table_Master37.Enabled = False
        Me.Ecam_Table_Master37.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Ecam_Table_Master37.Location = New System.Drawing.Point(168, 608)
        Me.Ecam_Table_Master37.MaxLength = 0
        Me.Ecam_Table_Master37.Name = "Ecam_Table_Master37"
        Me.Ecam_Table_Master37.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Ecam_Table_Master37.Size = New System.Drawing.Size(24, 22)
        Me.Ecam_Table_Master37.TabIndex = 461
        Me.Ecam_Table_Master37.Text = ""
        '
        'Ecam_Table_no36
        '
        Me.Ecam_Table_no36.AcceptsReturn = True
        Me.Ecam_Table_no36.AutoSize = False
        Me.Ecam_Table_no36.BackColor = System.Drawing.SystemColors.Window
        Me.Ecam_Table_no36.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.Ecam_Table_no36.Enabled = False
        Me.Ecam_Table_no36.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Ecam_Table_no36.Location = New System.Drawing.Point(136, 584)
        Me.Ecam_Table_no36.MaxLength = 0
        Me.Ecam_Table_no36.Name = "Ecam_Table_no36"
        Me.Ecam_Table_no36.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Ecam_Table_no36.Size = New System.Drawing.Size(24, 22)
        Me.Ecam_Table_no36.TabIndex = 460
        Me.Ecam_Table_no36.Text = "36"
        '
        'Ecam_Table_Slave36
        '
        Me.Ecam_Table_Slave36.AcceptsReturn = True
        Me.Ecam_Table_Slave36.AutoSize = False
        Me.Ecam_Table_Slave36.BackColor = System.Drawing.SystemColors.Window
        Me.Ecam_Table_Slave36.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.Ecam_Table_Slave36.Enabled = False
        Me.Ecam_Table_Slave36.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Ecam_Table_Slave36.Location = New System.Drawing.Point(200, 584)
        Me.Ecam_Table_Slave36.MaxLength = 0
        Me.Ecam_Table_Slave36.Name = "Ecam_Table_Slave36"
        Me.Ecam_Table_Slave36.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Ecam_Table_Slave36.Size = New System.Drawing.Size(48, 22)
        Me.Ecam_Table_Slave36.TabIndex = 459
        Me.Ecam_Table_Slave36.Text = ""
        '
        'Ecam_Table_Master36
        '
        Me.Ecam_Table_Master36.AcceptsReturn = True
        Me.Ecam_Table_Master36.AutoSize = False
        Me.Ecam_Table_Master36.BackColor = System.Drawing.SystemColors.Window
        Me.Ecam_Table_Master36.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.Ecam_Table_Master36.Enabled = False
        Me.Ecam_Table_Master36.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Ecam_Table_Master36.Location = New System.Drawing.Point(168, 584)
        Me.Ecam_Table_Master36.MaxLength = 0
        Me.Ecam_Table_Master36.Name = "Ecam_Table_Master36"
        Me.Ecam_Table_Master36.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Ecam_Table_Master36.Size = New System.Drawing.Size(24, 22)
        Me.Ecam_Table_Master36.TabIndex = 458
        Me.Ecam_Table_Master36.Text = ""
        '
        'Ecam_Table_no35
        '
        Me.Ecam_Table_no35.AcceptsReturn = True
        Me.Ecam_Table_no35.AutoSize = False
        Me.Ecam_Table_no35.BackColor = System.Drawing.SystemColors.Window
    End Sub
End Class
