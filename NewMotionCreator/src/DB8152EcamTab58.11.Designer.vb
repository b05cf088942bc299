Partial Class DB8152EcamTab58
    Inherits System.Windows.Forms.Form

    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponentPart5()
        '
        'Ecam_Table_Slave95
        '
        Ecam_Table_Slave95.Name = "Ecam_Table_Slave95"
        Ecam_Table_Slave95.RightToLeft = System.Windows.Forms.RightToLeft.No
        Ecam_Table_Slave95.Size = New System.Drawing.Size(48, 22)
        Ecam_Table_Slave95.TabIndex = 405
        Ecam_Table_Slave95.Text = ""
        '
        'Ecam_Table_Master95
        '
        Ecam_Table_Master95.AcceptsReturn = True
        Ecam_Table_Master95.AutoSize = False
        Ecam_Table_Master95.BackColor = System.Drawing.SystemColors.Window
        Ecam_Table_Master95.Cursor = System.Windows.Forms.Cursors.IBeam
        Ecam_Table_Master95.Enabled = False
        Ecam_Table_Master95.ForeColor = System.Drawing.SystemColors.WindowText
        Ecam_Table_Master95.Location = New System.Drawing.Point(552, 632)
        Ecam_Table_Master95.MaxLength = 0
        Ecam_Table_Master95.Name = "Ecam_Table_Master95"
        Ecam_Table_Master95.RightToLeft = System.Windows.Forms.RightToLeft.No
        Ecam_Table_Master95.Size = New System.Drawing.Size(24, 22)
        Ecam_Table_Master95.TabIndex = 403
        Ecam_Table_Master95.Text = ""
        '
        'Ecam_Table_no78
        '
        Ecam_Table_no78.AcceptsReturn = True
        Ecam_Table_no78.AutoSize = False
        Ecam_Table_no78.BackColor = System.Drawing.SystemColors.Window
        Ecam_Table_no78.Cursor = System.Windows.Forms.Cursors.IBeam
        Ecam_Table_no78.Enabled = False
        Ecam_Table_no78.ForeColor = System.Drawing.SystemColors.WindowText
        Ecam_Table_no78.Location = New System.Drawing.Point(520, 224)
        Ecam_Table_no78.MaxLength = 0
        Ecam_Table_no78.Name = "Ecam_Table_no78"
        Ecam_Table_no78.RightToLeft = System.Windows.Forms.RightToLeft.No
        Ecam_Table_no78.Size = New System.Drawing.Size(24, 22)
        Ecam_Table_no78.TabIndex = 402
        Ecam_Table_no78.Text = "78"
        '
        'Ecam_Table_Slave78
        '
        Ecam_Table_Slave78.AcceptsReturn = True
        Ecam_Table_Slave78.AutoSize = False
        Ecam_Table_Slave78.BackColor = System.Drawing.SystemColors.Window
        Ecam_Table_Slave78.Cursor = System.Windows.Forms.Cursors.IBeam
        Ecam_Table_Slave78.Enabled = False
        Ecam_Table_Slave78.ForeColor = System.Drawing.SystemColors.WindowText
        Ecam_Table_Slave78.Location = New System.Drawing.Point(584, 224)
        Ecam_Table_Slave78.MaxLength = 0
        Ecam_Table_Slave78.Name = "Ecam_Table_Slave78"
        Ecam_Table_Slave78.RightToLeft = System.Windows.Forms.RightToLeft.No
        Ecam_Table_Slave78.Size = New System.Drawing.Size(48, 22)
        Ecam_Table_Slave78.TabIndex = 401
        Ecam_Table_Slave78.Text = ""
        '
        'Ecam_Table_Master78
        '
        Ecam_Table_Master78.AcceptsReturn = True
        Ecam_Table_Master78.AutoSize = False
        Ecam_Table_Master78.BackColor = System.Drawing.SystemColors.Window
        Ecam_Table_Master78.Cursor = System.Windows.Forms.Cursors.IBeam
        Ecam_Table_Master78.Enabled = False
        Ecam_Table_Master78.ForeColor = System.Drawing.SystemColors.WindowText
        Ecam_Table_Master78.Location = New System.Drawing.Point(552, 224)
        Ecam_Table_Master78.MaxLength = 0
        Ecam_Table_Master78.Name = "Ecam_Table_Master78"
        Ecam_Table_Master78.RightToLeft = System.Windows.Forms.RightToLeft.No
        Ecam_Table_Master78.Size = New System.Drawing.Size(24, 22)
        Ecam_Table_Master78.TabIndex = 400
        Ecam_Table_Master78.Text = ""
        '
        'Ecam_Table_no77
        '
        Ecam_Table_no77.AcceptsReturn = True
        Ecam_Table_no77.AutoSize = False
        Ecam_Table_no77.BackColor = System.Drawing.SystemColors.Window
        Ecam_Table_no77.Cursor = System.Windows.Forms.Cursors.IBeam
        Ecam_Table_no77.Enabled = False
        Ecam_Table_no77.ForeColor = System.Drawing.SystemColors.WindowText
        Ecam_Table_no77.Location = New System.Drawing.Point(520, 200)
        Ecam_Table_no77.MaxLength = 0
        Ecam_Table_no77.Name = "Ecam_Table_no77"
        Ecam_Table_no77.RightToLeft = System.Windows.Forms.RightToLeft.No
        Ecam_Table_no77.Size = New System.Drawing.Size(24, 22)
        Ecam_Table_no77.TabIndex = 399
        Ecam_Table_no77.Text = "77"
        '
        'Ecam_Table_Slave77
        '
        Ecam_Table_Slave77.AcceptsReturn = True
        Ecam_Table_Slave77.AutoSize = False
        Ecam_Table_Slave77.BackColor = System.Drawing.SystemColors.Window
        Ecam_Table_Slave77.Cursor = System.Windows.Forms.Cursors.IBeam
        Ecam_Table_Slave77.Enabled = False
        Ecam_Table_Slave77.ForeColor = System.Drawing.SystemColors.WindowText
        Ecam_Table_Slave77.Location = New System.Drawing.Point(584, 200)
        Ecam_Table_Slave77.MaxLength = 0
        Ecam_Table_Slave77.Name = "Ecam_Table_Slave77"
        Ecam_Table_Slave77.RightToLeft = System.Windows.Forms.RightToLeft.No
        Ecam_Table_Slave77.Size = New System.Drawing.Size(48, 22)
        Ecam_Table_Slave77.TabIndex = 398
        Ecam_Table_Slave77.Text = ""
        '
        'Ecam_Table_Master77
        '
        Ecam_Table_Master77.AcceptsReturn = True
        Ecam_Table_Master77.AutoSize = False
        Ecam_Table_Master77.BackColor = System.Drawing.SystemColors.Window
        Ecam_Table_Master77.Cursor = System.Windows.Forms.Cursors.IBeam
        Ecam_Table_Master77.Enabled = False
        Ecam_Table_Master77.ForeColor = System.Drawing.SystemColors.WindowText
        Ecam_Table_Master77.Location = New System.Drawing.Point(552, 200)
        Ecam_Table_Master77.MaxLength = 0
        Ecam_Table_Master77.Name = "Ecam_Table_Master77"
        Ecam_Table_Master77.RightToLeft = System.Windows.Forms.RightToLeft.No
        Ecam_Table_Master77.Size = New System.Drawing.Size(24, 22)
        Ecam_Table_Master77.TabIndex = 397
        Ecam_Table_Master77.Text = ""
        '
        'Ecam_Table_no76
        '
        Ecam_Table_no76.AcceptsReturn = True
        Ecam_Table_no76.AutoSize = False
        Ecam_Table_no76.BackColor = System.Drawing.SystemColors.Window
        Ecam_Table_no76.Cursor = System.Windows.Forms.Cursors.IBeam
        Ecam_Table_no76.Enabled = False
        Ecam_Table_no76.ForeColor = System.Drawing.SystemColors.WindowText
        Ecam_Table_no76.Location = New System.Drawing.Point(392, 632)
        Ecam_Table_no76.MaxLength = 0
        Ecam_Table_no76.Name = "Ecam_Table_no76"
        Ecam_Table_no76.RightToLeft = System.Windows.Forms.RightToLeft.No
        Ecam_Table_no76.Size = New System.Drawing.Size(24, 22)
        Ecam_Table_no76.TabIndex = 396
        Ecam_Table_no76.Text = "76"
        '
        'Ecam_Table_Slave76
        '
        Ecam_Table_Slave76.AcceptsReturn = True
        Ecam_Table_Slave76.AutoSize = False
        Ecam_Table_Slave76.BackColor = System.Drawing.SystemColors.Window
        Ecam_Table_Slave76.Cursor = System.Windows.Forms.Cursors.IBeam
        Ecam_Table_Slave76.Enabled = False
        Ecam_Table_Slave76.ForeColor = System.Drawing.SystemColors.WindowText
        Ecam_Table_Slave76.Location = New System.Drawing.Point(456, 632)
        Ecam_Table_Slave76.MaxLength = 0
        Ecam_Table_Slave76.Name = "Ecam_Table_Slave76"
        Ecam_Table_Slave76.RightToLeft = System.Windows.Forms.RightToLeft.No
        Ecam_Table_Slave76.Size = New System.Drawing.Size(48, 22)
        Ecam_Table_Slave76.TabIndex = 395
        Ecam_Table_Slave76.Text = ""
        '
        'Ecam_Table_Master76
        '
        Ecam_Table_Master76.AcceptsReturn = True
        Ecam_Table_Master76.AutoSize = False
        Ecam_Table_Master76.BackColor = System.Drawing.SystemColors.Window
        Ecam_Table_Master76.Cursor = System.Windows.Forms.Cursors.IBeam
        Ecam_Table_Master76.Enabled = False
        Ecam_Table_Master76.ForeColor = System.Drawing.SystemColors.WindowText
        Ecam_Table_Master76.Location = New System.Drawing.Point(424, 632)
        Ecam_Table_Master76.MaxLength = 0
        Ecam_Table_Master76.Name = "Ecam_Table_Master76"
        Ecam_Table_Master76.RightToLeft = System.Windows.Forms.RightToLeft.No
        Ecam_Table_Master76.Size = New System.Drawing.Size(24, 22)
        Ecam_Table_Master76.TabIndex = 394
        Ecam_Table_Master76.Text = ""
        '
        'Ecam_Table_no75
        '
        Ecam_Table_no75.AcceptsReturn = True
        Ecam_Table_no75.AutoSize = False
        Ecam_Table_no75.BackColor = System.Drawing.SystemColors.Window
        Ecam_Table_no75.Cursor = System.Windows.Forms.Cursors.IBeam
        Ecam_Table_no75.Enabled = False
        Ecam_Table_no75.ForeColor = System.Drawing.SystemColors.WindowText
        Ecam_Table_no75.Location = New System.Drawing.Point(392, 608)
        Ecam_Table_no75.MaxLength = 0
        Ecam_Table_no75.Name = "Ecam_Table_no75"
        Ecam_Table_no75.RightToLeft = System.Windows.Forms.RightToLeft.No
        Ecam_Table_no75.Size = New System.Drawing.Size(24, 22)
        Ecam_Table_no75.TabIndex = 393
        Ecam_Table_no75.Text = "75"
        '
        'Ecam_Table_Slave75
        '
        Ecam_Table_Slave75.AcceptsReturn = True
        Ecam_Table_Slave75.AutoSize = False
        Ecam_Table_Slave75.BackColor = System.Drawing.SystemColors.Window
        Ecam_Table_Slave75.Cursor = System.Windows.Forms.Cursors.IBeam
        Ecam_Table_Slave75.Enabled = False
        Ecam_Table_Slave75.ForeColor = System.Drawing.SystemColors.WindowText
        Ecam_Table_Slave75.Location = New System.Drawing.Point(456, 608)
        Ecam_Table_Slave75.MaxLength = 0
        Ecam_Table_Slave75.Name = "Ecam_Table_Slave75"
        Ecam_Table_Slave75.RightToLeft = System.Windows.Forms.RightToLeft.No
        Ecam_Table_Slave75.Size = New System.Drawing.Size(48, 22)
        Ecam_Table_Slave75.TabIndex = 392
        Ecam_Table_Slave75.Text = ""
        '
        'Ecam_Table_Master75
        '
        Ecam_Table_Master75.AcceptsReturn = True
        Ecam_Table_Master75.AutoSize = False
        Ecam_Table_Master75.BackColor = System.Drawing.SystemColors.Window
        Ecam_Table_Master75.Cursor = System.Windows.Forms.Cursors.IBeam
        Ecam_Table_Master75.Enabled = False
        Ecam_Table_Master75.ForeColor = System.Drawing.SystemColors.WindowText
        Ecam_Table_Master75.Location = New System.Drawing.Point(424, 608)
        Ecam_Table_Master75.MaxLength = 0
        Ecam_Table_Master75.Name = "Ecam_Table_Master75"
        Ecam_Table_Master75.RightToLeft = System.Windows.Forms.RightToLeft.No
        Ecam_Table_Master75.Size = New System.Drawing.Size(24, 22)
        Ecam_Table_Master75.TabIndex = 391
        Ecam_Table_Master75.Text = ""
        '
        'Ecam_Table_no74
        '
        Ecam_Table_no74.AcceptsReturn = True
        Ecam_Table_no74.AutoSize = False
        Ecam_Table_no74.BackColor = System.Drawing.SystemColors.Window
        Ecam_Table_no74.Cursor = System.Windows.Forms.Cursors.IBeam
        Ecam_Table_no74.Enabled = False
        Ecam_Table_no74.ForeColor = System.Drawing.SystemColors.WindowText
        Ecam_Table_no74.Location = New System.Drawing.Point(392, 584)
        Ecam_Table_no74.MaxLength = 0
        Ecam_Table_no74.Name = "Ecam_Table_no74"
        Ecam_Table_no74.RightToLeft = System.Windows.Forms.RightToLeft.No
        Ecam_Table_no74.Size = New System.Drawing.Size(24, 22)
        Ecam_Table_no74.TabIndex = 390
        Ecam_Table_no74.Text = "74"
        '
        'Ecam_Table_Slave74
        '
        Ecam_Table_Slave74.AcceptsReturn = True
        Ecam_Table_Slave74.AutoSize = False
        Ecam_Table_Slave74.BackColor = System.Drawing.SystemColors.Window
        Ecam_Table_Slave74.Cursor = System.Windows.Forms.Cursors.IBeam
        Ecam_Table_Slave74.Enabled = False
        Ecam_Table_Slave74.ForeColor = System.Drawing.SystemColors.WindowText
        Ecam_Table_Slave74.Location = New System.Drawing.Point(456, 584)
        Ecam_Table_Slave74.MaxLength = 0
        Ecam_Table_Slave74.Name = "Ecam_Table_Slave74"
        Ecam_Table_Slave74.RightToLeft = System.Windows.Forms.RightToLeft.No
        Ecam_Table_Slave74.Size = New System.Drawing.Size(48, 22)
        Ecam_Table_Slave74.TabIndex = 389
        Ecam_Table_Slave74.Text = ""
        '
        'Ecam_Table_Master74
        '
        Ecam_Table_Master74.AcceptsReturn = True
        Ecam_Table_Master74.AutoSize = False
        Ecam_Table_Master74.BackColor = System.Drawing.SystemColors.Window
        Ecam_Table_Master74.Cursor = System.Windows.Forms.Cursors.IBeam
        Ecam_Table_Master74.Enabled = False
        Ecam_Table_Master74.ForeColor = System.Drawing.SystemColors.WindowText
        Ecam_Table_Master74.Location = New System.Drawing.Point(424, 584)
        Ecam_Table_Master74.MaxLength = 0
        Ecam_Table_Master74.Name = "Ecam_Table_Master74"
        Ecam_Table_Master74.RightToLeft = System.Windows.Forms.RightToLeft.No
        Ecam_Table_Master74.Size = New System.Drawing.Size(24, 22)
        Ecam_Table_Master74.TabIndex = 388
        Ecam_Table_Master74.Text = ""
        '
        'Ecam_Table_no73
        '
        Ecam_Table_no73.AcceptsReturn = True
        Ecam_Table_no73.AutoSize = False
        Ecam_Table_no73.BackColor = System.Drawing.SystemColors.Window
        Ecam_Table_no73.Cursor = System.Windows.Forms.Cursors.IBeam
        Ecam_Table_no73.Enabled = False
        Ecam_Table_no73.ForeColor = System.Drawing.SystemColors.WindowText
        Ecam_Table_no73.Location = New System.Drawing.Point(392, 560)
        Ecam_Table_no73.MaxLength = 0
        Ecam_Table_no73.Name = "Ecam_Table_no73"
        Ecam_Table_no73.RightToLeft = System.Windows.Forms.RightToLeft.No
        Ecam_Table_no73.Size = New System.Drawing.Size(24, 22)
        Ecam_Table_no73.TabIndex = 387
        Ecam_Table_no73.Text = "73"
        '
        'Ecam_Table_Slave73
        '
        Ecam_Table_Slave73.AcceptsReturn = True
        Ecam_Table_Slave73.AutoSize = False
        Ecam_Table_Slave73.BackColor = System.Drawing.SystemColors.Window
        Ecam_Table_Slave73.Cursor = System.Windows.Forms.Cursors.IBeam
        Ecam_Table_Slave73.Enabled = False
        Ecam_Table_Slave73.ForeColor = System.Drawing.SystemColors.WindowText
        Ecam_Table_Slave73.Location = New System.Drawing.Point(456, 560)
        Ecam_Table_Slave73.MaxLength = 0
        Ecam_Table_Slave73.Name = "Ecam_Table_Slave73"
        Ecam_Table_Slave73.RightToLeft = System.Windows.Forms.RightToLeft.No
        Ecam_Table_Slave73.Size = New System.Drawing.Size(48, 22)
        Ecam_Table_Slave73.TabIndex = 385
        Ecam_Table_Slave73.Text = ""
        '
        'Ecam_Table_Master73
        '
        Ecam_Table_Master73.AcceptsReturn = True
        Ecam_Table_Master73.AutoSize = False
        Ecam_Table_Master73.BackColor = System.Drawing.SystemColors.Window
        Ecam_Table_Master73.Cursor = System.Windows.Forms.Cursors.IBeam
        Ecam_Table_Master73.Enabled = False
        Ecam_Table_Master73.ForeColor = System.Drawing.SystemColors.WindowText
        Ecam_Table_Master73.Location = New System.Drawing.Point(424, 560)
        Ecam_Table_Master73.MaxLength = 0
        Ecam_Table_Master73.Name = "Ecam_Table_Master73"
        Ecam_Table_Master73.RightToLeft = System.Windows.Forms.RightToLeft.No
        Ecam_Table_Master73.Size = New System.Drawing.Size(24, 22)
        Ecam_Table_Master73.TabIndex = 383
        Ecam_Table_Master73.Text = ""
        '
        'Ecam_Table_no56
        '
        Ecam_Table_no56.AcceptsReturn = True
        Ecam_Table_no56.AutoSize = False
        Ecam_Table_no56.BackColor = System.Drawing.SystemColors.Window
        Ecam_Table_no56.Cursor = System.Windows.Forms.Cursors.IBeam
        Ecam_Table_no56.Enabled = False
        Ecam_Table_no56.ForeColor = System.Drawing.SystemColors.WindowText
        Ecam_Table_no56.Location = New System.Drawing.Point(264, 608)
        Ecam_Table_no56.MaxLength = 0
        Ecam_Table_no56.Name = "Ecam_Table_no56"
        Ecam_Table_no56.RightToLeft = System.Windows.Forms.RightToLeft.No
        Ecam_Table_no56.Size = New System.Drawing.Size(24, 22)
        Ecam_Table_no56.TabIndex = 382
        Ecam_Table_no56.Text = "56"
        '
        'Ecam_Table_Slave56
        '
        Ecam_Table_Slave56.AcceptsReturn = True
        Ecam_Table_Slave56.AutoSize = False
        Ecam_Table_Slave56.BackColor = System.Drawing.SystemColors.Window
        Ecam_Table_Slave56.Cursor = System.Windows.Forms.Cursors.IBeam
        Ecam_Table_Slave56.Enabled = False
        Ecam_Table_Slave56.ForeColor = System.Drawing.SystemColors.WindowText
        Ecam_Table_Slave56.Location = New System.Drawing.Point(328, 608)
        Ecam_Table_Slave56.MaxLength = 0
        Ecam_Table_Slave56.Name = "Ecam_Table_Slave56"
        Ecam_Table_Slave56.RightToLeft = System.Windows.Forms.RightToLeft.No
        Ecam_Table_Slave56.Size = New System.Drawing.Size(48, 22)
        Ecam_Table_Slave56.TabIndex = 381
        Ecam_Table_Slave56.Text = ""
        '
        'Ecam_Table_Master56
        '
        Ecam_Table_Master56.AcceptsReturn = True
        Ecam_Table_Master56.AutoSize = False
        Ecam_Table_Master56.BackColor = System.Drawing.SystemColors.Window
        Ecam_Table_Master56.Cursor = System.Windows.Forms.Cursors.IBeam
        Ecam_Table_Master56.Enabled = False
        Ecam_Table_Master56.ForeColor = System.Drawing.SystemColors.WindowText
        Ecam_Table_Master56.Location = New System.Drawing.Point(296, 608)
        Ecam_Table_Master56.MaxLength = 0
        Ecam_Table_Master56.Name = "Ecam_Table_Master56"
        Ecam_Table_Master56.RightToLeft = System.Windows.Forms.RightToLeft.No
        Ecam_Table_Master56.Size = New System.Drawing.Size(24, 22)
        Ecam_Table_Master56.TabIndex = 380
        Ecam_Table_Master56.Text = ""
        '
        'Ecam_Table_no55
        '
        Ecam_Table_no55.AcceptsReturn = True
        Ecam_Table_no55.AutoSize = False
        Ecam_Table_no55.BackColor = System.Drawing.SystemColors.Window
        Ecam_Table_no55.Cursor = System.Windows.Forms.Cursors.IBeam
        Ecam_Table_no55.Enabled = False
        Ecam_Table_no55.ForeColor = System.Drawing.SystemColors.WindowText
        Ecam_Table_no55.Location = New System.Drawing.Point(264, 584)
        Ecam_Table_no55.MaxLength = 0
        Ecam_Table_no55.Name = "Ecam_Table_no55"
        Ecam_Table_no55.RightToLeft = System.Windows.Forms.RightToLeft.No
        Ecam_Table_no55.Size = New System.Drawing.Size(24, 22)
        Ecam_Table_no55.TabIndex = 379
        Ecam_Table_no55.Text = "55"
        '
        'Ecam_Table_Slave55
        '
        Ecam_Table_Slave55.AcceptsReturn = True
        Ecam_Table_Slave55.AutoSize = False
        Ecam_Table_Slave55.BackColor = System.Drawing.SystemColors.Window
        Ecam_Table_Slave55.Cursor = System.Windows.Forms.Cursors.IBeam
        Ecam_Table_Slave55.Enabled = False
        Ecam_Table_Slave55.ForeColor = System.Drawing.SystemColors.WindowText
        Ecam_Table_Slave55.Location = New System.Drawing.Point(328, 584)
        Ecam_Table_Slave55.MaxLength = 0
        Ecam_Table_Slave55.Name = "Ecam_Table_Slave55"
        Ecam_Table_Slave55.RightToLeft = System.Windows.Forms.RightToLeft.No
        Ecam_Table_Slave55.Size = New System.Drawing.Size(48, 22)
        Ecam_Table_Slave55.TabIndex = 378
        Ecam_Table_Slave55.Text = ""
        '
        'Ecam_Table_Master55
        '
        Ecam_Table_Master55.AcceptsReturn = True
        Ecam_Table_Master55.AutoSize = False
        Ecam_Table_Master55.BackColor = System.Drawing.SystemColors.Window
        Ecam_Table_Master55.Cursor = System.Windows.Forms.Cursors.IBeam
        Ecam_Table_Master55.Enabled = False
        Ecam_Table_Master55.ForeColor = System.Drawing.SystemColors.WindowText
        Ecam_Table_Master55.Location = New System.Drawing.Point(296, 584)
        Ecam_Table_Master55.MaxLength = 0
        Ecam_Table_Master55.Name = "Ecam_Table_Master55"
        Ecam_Table_Master55.RightToLeft = System.Windows.Forms.RightToLeft.No
        Ecam_Table_Master55.Size = New System.Drawing.Size(24, 22)
        Ecam_Table_Master55.TabIndex = 377
        Ecam_Table_Master55.Text = ""
        '
        'Ecam_Table_no54
        '
        Ecam_Table_no54.AcceptsReturn = True
        Ecam_Table_no54.AutoSize = False
        Ecam_Table_no54.BackColor = System.Drawing.SystemColors.Window
        Ecam_Table_no54.Cursor = System.Windows.Forms.Cursors.IBeam
        Ecam_Table_no54.Enabled = False
        Ecam_Table_no54.ForeColor = System.Drawing.SystemColors.WindowText
        Ecam_Table_no54.Location = New System.Drawing.Point(264, 560)
        Ecam_Table_no54.MaxLength = 0
        Ecam_Table_no54.Name = "Ecam_Table_no54"
        Ecam_Table_no54.RightToLeft = System.Windows.Forms.RightToLeft.No
        Ecam_Table_no54.Size = New System.Drawing.Size(24, 22)
        Ecam_Table_no54.TabIndex = 376
        Ecam_Table_no54.Text = "54"
        '
        'Ecam_Table_Slave54
        '
        Ecam_Table_Slave54.AcceptsReturn = True
        Ecam_Table_Slave54.AutoSize = False
        Ecam_Table_Slave54.BackColor = System.Drawing.SystemColors.Window
        Ecam_Table_Slave54.Cursor = System.Windows.Forms.Cursors.IBeam
        Ecam_Table_Slave54.Enabled = False
        Ecam_Table_Slave54.ForeColor = System.Drawing.SystemColors.WindowText
        Ecam_Table_Slave54.Location = New System.Drawing.Point(328, 560)
        Ecam_Table_Slave54.MaxLength = 0
        Ecam_Table_Slave54.Name = "Ecam_Table_Slave54"
        Ecam_Table_Slave54.RightToLeft = System.Windows.Forms.RightToLeft.No
        Ecam_Table_Slave54.Size = New System.Drawing.Size(48, 22)
        Ecam_Table_Slave54.TabIndex = 375
        Ecam_Table_Slave54.Text = ""
        '
        'Ecam_Table_Master54
        '
        Ecam_Table_Master54.AcceptsReturn = True
        Ecam_Table_Master54.AutoSize = False
        Ecam_Table_Master54.BackColor = System.Drawing.SystemColors.Window
        Ecam_Table_Master54.Cursor = System.Windows.Forms.Cursors.IBeam
        Ecam_Table_Master54.Enabled = False
        Ecam_Table_Master54.ForeColor = System.Drawing.SystemColors.WindowText
        Ecam_Table_Master54.Location = New System.Drawing.Point(296, 560)
        Ecam_Table_Master54.MaxLength = 0
        Ecam_Table_Master54.Name = "Ecam_Table_Master54"
        Ecam_Table_Master54.RightToLeft = System.Windows.Forms.RightToLeft.No
        Ecam_Table_Master54.Size = New System.Drawing.Size(24, 22)
        Ecam_Table_Master54.TabIndex = 374
        Ecam_Table_Master54.Text = ""
        '
        'Ecam_Table_no53
        '
        Ecam_Table_no53.AcceptsReturn = True
        Ecam_Table_no53.AutoSize = False
        Ecam_Table_no53.BackColor = System.Drawing.SystemColors.Window
        Ecam_Table_no53.Cursor = System.Windows.Forms.Cursors.IBeam
        Ecam_Table_no53.Enabled = False
        Ecam_Table_no53.ForeColor = System.Drawing.SystemColors.WindowText
        Ecam_Table_no53.Location = New System.Drawing.Point(264, 536)
        Ecam_Table_no53.MaxLength = 0
        Ecam_Table_no53.Name = "Ecam_Table_no53"
        Ecam_Table_no53.RightToLeft = System.Windows.Forms.RightToLeft.No
        Ecam_Table_no53.Size = New System.Drawing.Size(24, 22)
        Ecam_Table_no53.TabIndex = 373
        Ecam_Table_no53.Text = "53"
        '
        'Ecam_Table_Slave53
        '
        Ecam_Table_Slave53.AcceptsReturn = True
        Ecam_Table_Slave53.AutoSize = False
        Ecam_Table_Slave53.BackColor = System.Drawing.SystemColors.Window
        Ecam_Table_Slave53.Cursor = System.Windows.Forms.Cursors.IBeam
        Ecam_Table_Slave53.Enabled = False
        Ecam_Table_Slave53.ForeColor = System.Drawing.SystemColors.WindowText
        Ecam_Table_Slave53.Location = New System.Drawing.Point(328, 536)
        Ecam_Table_Slave53.MaxLength = 0
        Ecam_Table_Slave53.Name = "Ecam_Table_Slave53"
        Ecam_Table_Slave53.RightToLeft = System.Windows.Forms.RightToLeft.No
        Ecam_Table_Slave53.Size = New System.Drawing.Size(48, 22)
        Ecam_Table_Slave53.TabIndex = 372
        Ecam_Table_Slave53.Text = ""
        '
        'Ecam_Table_Master53
        '
        Ecam_Table_Master53.AcceptsReturn = True
        Ecam_Table_Master53.AutoSize = False
        Ecam_Table_Master53.BackColor = System.Drawing.SystemColors.Window
        Ecam_Table_Master53.Cursor = System.Windows.Forms.Cursors.IBeam
        Ecam_Table_Master53.Enabled = False
        Ecam_Table_Master53.ForeColor = System.Drawing.SystemColors.WindowText
        Ecam_Table_Master53.Location = New System.Drawing.Point(296, 536)
        Ecam_Table_Master53.MaxLength = 0
        Ecam_Table_Master53.Name = "Ecam_Table_Master53"
        Ecam_Table_Master53.RightToLeft = System.Windows.Forms.RightToLeft.No
        Ecam_Table_Master53.Size = New System.Drawing.Size(24, 22)
        Ecam_Table_Master53.TabIndex = 371
        Ecam_Table_Master53.Text = ""
        '
        'Ecam_Table_no52
        '
        Ecam_Table_no52.AcceptsReturn = True
        Ecam_Table_no52.AutoSize = False
        Ecam_Table_no52.BackColor = System.Drawing.SystemColors.Window
        Ecam_Table_no52.Cursor = System.Windows.Forms.Cursors.IBeam
        Ecam_Table_no52.Enabled = False
        Ecam_Table_no52.ForeColor = System.Drawing.SystemColors.WindowText
        Ecam_Table_no52.Location = New System.Drawing.Point(264, 512)
        Ecam_Table_no52.MaxLength = 0
        Ecam_Table_no52.Name = "Ecam_Table_no52"
        Ecam_Table_no52.RightToLeft = System.Windows.Forms.RightToLeft.No
        Ecam_Table_no52.Size = New System.Drawing.Size(24, 22)
        Ecam_Table_no52.TabIndex = 370
        Ecam_Table_no52.Text = "52"
        '
        'Ecam_Table_Slave52
        '
        Ecam_Table_Slave52.AcceptsReturn = True
        Ecam_Table_Slave52.AutoSize = False
        Ecam_Table_Slave52.BackColor = System.Drawing.SystemColors.Window
        Ecam_Table_Slave52.Cursor = System.Windows.Forms.Cursors.IBeam
        Ecam_Table_Slave52.Enabled = False
        Ecam_Table_Slave52.ForeColor = System.Drawing.SystemColors.WindowText
        Ecam_Table_Slave52.Location = New System.Drawing.Point(328, 512)
        Ecam_Table_Slave52.MaxLength = 0
        Ecam_Table_Slave52.Name = "Ecam_Table_Slave52"
        Ecam_Table_Slave52.RightToLeft = System.Windows.Forms.RightToLeft.No
        Ecam_Table_Slave52.Size = New System.Drawing.Size(48, 22)
        Ecam_Table_Slave52.TabIndex = 369
        Ecam_Table_Slave52.Text = ""
        '
        'Ecam_Table_Master52
        '
        Ecam_Table_Master52.AcceptsReturn = True
        Ecam_Table_Master52.AutoSize = False
        Ecam_Table_Master52.BackColor = System.Drawing.SystemColors.Window
        Ecam_Table_Master52.Cursor = System.Windows.Forms.Cursors.IBeam
        Ecam_Table_Master52.Enabled = False
        Ecam_Table_Master52.ForeColor = System.Drawing.SystemColors.WindowText
        Ecam_Table_Master52.Location = New System.Drawing.Point(296, 512)
        Ecam_Table_Master52.MaxLength = 0
        Ecam_Table_Master52.Name = "Ecam_Table_Master52"
        Ecam_Table_Master52.RightToLeft = System.Windows.Forms.RightToLeft.No
        Ecam_Table_Master52.Size = New System.Drawing.Size(24, 22)
        Ecam_Table_Master52.TabIndex = 368
        Ecam_Table_Master52.Text = ""
        '
        'Ecam_Table_no51
        '
        Ecam_Table_no51.AcceptsReturn = True
        Ecam_Table_no51.AutoSize = False
        Ecam_Table_no51.BackColor = System.Drawing.SystemColors.Window
        Ecam_Table_no51.Cursor = System.Windows.Forms.Cursors.IBeam
        Ecam_Table_no51.Enabled = False
        Ecam_Table_no51.ForeColor = System.Drawing.SystemColors.WindowText
        Ecam_Table_no51.Location = New System.Drawing.Point(264, 488)
        Ecam_Table_no51.MaxLength = 0
        Ecam_Table_no51.Name = "Ecam_Table_no51"
        Ecam_Table_no51.RightToLeft = System.Windows.Forms.RightToLeft.No
        Ecam_Table_no51.Size = New System.Drawing.Size(24, 22)
        Ecam_Table_no51.TabIndex = 367
        Ecam_Table_no51.Text = "51"
        '
        'Ecam_Table_Slave51
        '
        Ecam_Table_Slave51.AcceptsReturn = True
        Ecam_Table_Slave51.AutoSize = False
        Ecam_Table_Slave51.BackColor = System.Drawing.SystemColors.Window
        Ecam_Table_Slave51.Cursor = System.Windows.Forms.Cursors.IBeam
        Ecam_Table_Slave51.Enabled = False
        Ecam_Table_Slave51.ForeColor = System.Drawing.SystemColors.WindowText
        Ecam_Table_Slave51.Location = New System.Drawing.Point(328, 488)
        Ecam_Table_Slave51.MaxLength = 0
        Ecam_Table_Slave51.Name = "Ecam_Table_Slave51"
        Ecam_Table_Slave51.RightToLeft = System.Windows.Forms.RightToLeft.No
        Ecam_Table_Slave51.Size = New System.Drawing.Size(48, 22)
        Ecam_Table_Slave51.TabIndex = 365
        Ecam_Table_Slave51.Text = ""
        '
        'Ecam_Table_Master51
        '
        Ecam_Table_Master51.AcceptsReturn = True
        Ecam_Table_Master51.AutoSize = False
        Ecam_Table_Master51.BackColor = System.Drawing.SystemColors.Window
        Ecam_Table_Master51.Cursor = System.Windows.Forms.Cursors.IBeam
        Ecam_Table_Master51.Enabled = False
        Ecam_Table_Master51.ForeColor = System.Drawing.SystemColors.WindowText
        Ecam_Table_Master51.Location = New System.Drawing.Point(296, 488)
        Ecam_Table_Master51.MaxLength = 0
        Ecam_Table_Master51.Name = "Ecam_Table_Master51"
        Ecam_Table_Master51.RightToLeft = System.Windows.Forms.RightToLeft.No
        Ecam_Table_Master51.Size = New System.Drawing.Size(24, 22)
        Ecam_Table_Master51.TabIndex = 363
        Ecam_Table_Master51.Text = ""
        '
        'Ecam_Table_no34
        '
        Ecam_Table_no34.AcceptsReturn = True
        Ecam_Table_no34.AutoSize = False
        Ecam_Table_no34.BackColor = System.Drawing.SystemColors.Window
        Ecam_Table_no34.Cursor = System.Windows.Forms.Cursors.IBeam
        Ecam_Table_no34.Enabled = False
        Ecam_Table_no34.ForeColor = System.Drawing.SystemColors.WindowText
        Ecam_Table_no34.Location = New System.Drawing.Point(136, 536)
        Ecam_Table_no34.MaxLength = 0
        Ecam_Table_no34.Name = "Ecam_Table_no34"
        Ecam_Table_no34.RightToLeft = System.Windows.Forms.RightToLeft.No
        Ecam_Table_no34.Size = New System.Drawing.Size(24, 22)
        Ecam_Table_no34.TabIndex = 362
        Ecam_Table_no34.Text = "34"
        '
        'Ecam_Table_Slave34
        '
        Ecam_Table_Slave34.AcceptsReturn = True
        Ecam_Table_Slave34.AutoSize = False
        Ecam_Table_Slave34.BackColor = System.Drawing.SystemColors.Window
        Ecam_Table_Slave34.Cursor = System.Windows.Forms.Cursors.IBeam
        Ecam_Table_Slave34.Enabled = False
        Ecam_Table_Slave34.ForeColor = System.Drawing.SystemColors.WindowText
        Ecam_Table_Slave34.Location = New System.Drawing.Point(200, 536)
        Ecam_Table_Slave34.MaxLength = 0
        Ecam_Table_Slave34.Name = "Ecam_Table_Slave34"
        Ecam_Table_Slave34.RightToLeft = System.Windows.Forms.RightToLeft.No
        Ecam_Table_Slave34.Size = New System.Drawing.Size(48, 22)
        Ecam_Table_Slave34.TabIndex = 361
        Ecam_Table_Slave34.Text = ""
        '
        'Ecam_Table_Master34
        '
        Ecam_Table_Master34.AcceptsReturn = True
        Ecam_Table_Master34.AutoSize = False
        Ecam_Table_Master34.BackColor = System.Drawing.SystemColors.Window
        Ecam_Table_Master34.Cursor = System.Windows.Forms.Cursors.IBeam
        Ecam_Table_Master34.Enabled = False
        Ecam_Table_Master34.ForeColor = System.Drawing.SystemColors.WindowText
        Ecam_Table_Master34.Location = New System.Drawing.Point(168, 536)
        Ecam_Table_Master34.MaxLength = 0
        Ecam_Table_Master34.Name = "Ecam_Table_Master34"
        Ecam_Table_Master34.RightToLeft = System.Windows.Forms.RightToLeft.No
        Ecam_Table_Master34.Size = New System.Drawing.Size(24, 22)
        Ecam_Table_Master34.TabIndex = 360
        Ecam_Table_Master34.Text = ""
        '
        'Ecam_Table_no33
        '
        Ecam_Table_no33.AcceptsReturn = True
        Ecam_Table_no33.AutoSize = False
        Ecam_Table_no33.BackColor = System.Drawing.SystemColors.Window
        Ecam_Table_no33.Cursor = System.Windows.Forms.Cursors.IBeam
        Ecam_Table_no33.Enabled = False
        Ecam_Table_no33.ForeColor = System.Drawing.SystemColors.WindowText
        Ecam_Table_no33.Location = New System.Drawing.Point(136, 512)
        Ecam_Table_no33.MaxLength = 0
        Ecam_Table_no33.Name = "Ecam_Table_no33"
        Ecam_Table_no33.RightToLeft = System.Windows.Forms.RightToLeft.No
        Ecam_Table_no33.Size = New System.Drawing.Size(24, 22)
        Ecam_Table_no33.TabIndex = 359
        Ecam_Table_no33.Text = "33"
        '
        'Ecam_Table_Slave33
        '
        Ecam_Table_Slave33.AcceptsReturn = True
        Ecam_Table_Slave33.AutoSize = False
        Ecam_Table_Slave33.BackColor = System.Drawing.SystemColors.Window
        Ecam_Table_Slave33.Cursor = System.Windows.Forms.Cursors.IBeam
        Ecam_Table_Slave33.Enabled = False
        Ecam_Table_Slave33.ForeColor = System.Drawing.SystemColors.WindowText
        Ecam_Table_Slave33.Location = New System.Drawing.Point(200, 512)
        Ecam_Table_Slave33.MaxLength = 0
        Ecam_Table_Slave33.Name = "Ecam_Table_Slave33"
        Ecam_Table_Slave33.RightToLeft = System.Windows.Forms.RightToLeft.No
        Ecam_Table_Slave33.Size = New System.Drawing.Size(48, 22)
        Ecam_Table_Slave33.TabIndex = 358
        Ecam_Table_Slave33.Text = ""
        '
        'Ecam_Table_Master33
        '
        Ecam_Table_Master33.AcceptsReturn = True
        Ecam_Table_Master33.AutoSize = False
        Ecam_Table_Master33.BackColor = System.Drawing.SystemColors.Window
        Ecam_Table_Master33.Cursor = System.Windows.Forms.Cursors.IBeam
        Ecam_Table_Master33.Enabled = False
        Ecam_Table_Master33.ForeColor = System.Drawing.SystemColors.WindowText
        Ecam_Table_Master33.Location = New System.Drawing.Point(168, 512)
        Ecam_Table_Master33.MaxLength = 0
        Ecam_Table_Master33.Name = "Ecam_Table_Master33"
        Ecam_Table_Master33.RightToLeft = System.Windows.Forms.RightToLeft.No
        Ecam_Table_Master33.Size = New System.Drawing.Size(24, 22)
        Ecam_Table_Master33.TabIndex = 357
        Ecam_Table_Master33.Text = ""
        '
        'Ecam_Table_no32
        '
        Ecam_Table_no32.AcceptsReturn = True
        Ecam_Table_no32.AutoSize = False
        Ecam_Table_no32.BackColor = System.Drawing.SystemColors.Window
        Ecam_Table_no32.Cursor = System.Windows.Forms.Cursors.IBeam
        Ecam_Table_no32.Enabled = False
        Ecam_Table_no32.ForeColor = System.Drawing.SystemColors.WindowText
        Ecam_Table_no32.Location = New System.Drawing.Point(136, 488)
        Ecam_Table_no32.MaxLength = 0
        Ecam_Table_no32.Name = "Ecam_Table_no32"
        Ecam_Table_no32.RightToLeft = System.Windows.Forms.RightToLeft.No
        Ecam_Table_no32.Size = New System.Drawing.Size(24, 22)
        Ecam_Table_no32.TabIndex = 356
        Ecam_Table_no32.Text = "32"
        '
        'Ecam_Table_Slave32
        '
        Ecam_Table_Slave32.AcceptsReturn = True
        Ecam_Table_Slave32.AutoSize = False
        Ecam_Table_Slave32.BackColor = System.Drawing.SystemColors.Window
        Ecam_Table_Slave32.Cursor = System.Windows.Forms.Cursors.IBeam
        Ecam_Table_Slave32.Enabled = False
        Ecam_Table_Slave32.ForeColor = System.Drawing.SystemColors.WindowText
        Ecam_Table_Slave32.Location = New System.Drawing.Point(200, 488)
        Ecam_Table_Slave32.MaxLength = 0
        Ecam_Table_Slave32.Name = "Ecam_Table_Slave32"
        Ecam_Table_Slave32.RightToLeft = System.Windows.Forms.RightToLeft.No
        Ecam_Table_Slave32.Size = New System.Drawing.Size(48, 22)
        Ecam_Table_Slave32.TabIndex = 355
        Ecam_Table_Slave32.Text = ""
        '
        'Ecam_Table_Master32
        '
        Ecam_Table_Master32.AcceptsReturn = True
        Ecam_Table_Master32.AutoSize = False

    End Sub

End Class
