Partial Class DB8152EcamTab58
    Inherits System.Windows.Forms.Form

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart7()
        Me.Ecam_Table_Master107.Location = New System.Drawing.Point(680, 464)
        Me.Ecam_Table_Master107.MaxLength = 0
        Me.Ecam_Table_Master107.Name = "Ecam_Table_Master107"
        Me.Ecam_Table_Master107.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Ecam_Table_Master107.Size = New System.Drawing.Size(24, 22)
        Me.Ecam_Table_Master107.TabIndex = 593
        Me.Ecam_Table_Master107.Text = ""
        '
        'Ecam_Table_no106
        '
        Me.Ecam_Table_no106.AcceptsReturn = True
        Me.Ecam_Table_no106.AutoSize = False
        Me.Ecam_Table_no106.BackColor = System.Drawing.SystemColors.Window
        Me.Ecam_Table_no106.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.Ecam_Table_no106.Enabled = False
        Me.Ecam_Table_no106.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Ecam_Table_no106.Location = New System.Drawing.Point(648, 440)
        Me.Ecam_Table_no106.MaxLength = 0
        Me.Ecam_Table_no106.Name = "Ecam_Table_no106"
        Me.Ecam_Table_no106.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Ecam_Table_no106.Size = New System.Drawing.Size(24, 22)
        Me.Ecam_Table_no106.TabIndex = 592
        Me.Ecam_Table_no106.Text = "106"
        '
        'Ecam_Table_Slave106
        '
        Me.Ecam_Table_Slave106.AcceptsReturn = True
        Me.Ecam_Table_Slave106.AutoSize = False
        Me.Ecam_Table_Slave106.BackColor = System.Drawing.SystemColors.Window
        Me.Ecam_Table_Slave106.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.Ecam_Table_Slave106.Enabled = False
        Me.Ecam_Table_Slave106.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Ecam_Table_Slave106.Location = New System.Drawing.Point(712, 440)
        Me.Ecam_Table_Slave106.MaxLength = 0
        Me.Ecam_Table_Slave106.Name = "Ecam_Table_Slave106"
        Me.Ecam_Table_Slave106.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Ecam_Table_Slave106.Size = New System.Drawing.Size(48, 22)
        Me.Ecam_Table_Slave106.TabIndex = 591
        Me.Ecam_Table_Slave106.Text = ""
        '
        'Ecam_Table_Master106
        '
        Me.Ecam_Table_Master106.AcceptsReturn = True
        Me.Ecam_Table_Master106.AutoSize = False
        Me.Ecam_Table_Master106.BackColor = System.Drawing.SystemColors.Window
        Me.Ecam_Table_Master106.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.Ecam_Table_Master106.Enabled = False
        Me.Ecam_Table_Master106.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Ecam_Table_Master106.Location = New System.Drawing.Point(680, 440)
        Me.Ecam_Table_Master106.MaxLength = 0
        Me.Ecam_Table_Master106.Name = "Ecam_Table_Master106"
        Me.Ecam_Table_Master106.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Ecam_Table_Master106.Size = New System.Drawing.Size(24, 22)
        Me.Ecam_Table_Master106.TabIndex = 590
        Me.Ecam_Table_Master106.Text = ""
        '
        'Ecam_Table_no105
        '
        Me.Ecam_Table_no105.AcceptsReturn = True
        Me.Ecam_Table_no105.AutoSize = False
        Me.Ecam_Table_no105.BackColor = System.Drawing.SystemColors.Window
        Me.Ecam_Table_no105.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.Ecam_Table_no105.Enabled = False
        Me.Ecam_Table_no105.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Ecam_Table_no105.Location = New System.Drawing.Point(648, 416)
        Me.Ecam_Table_no105.MaxLength = 0
        Me.Ecam_Table_no105.Name = "Ecam_Table_no105"
        Me.Ecam_Table_no105.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Ecam_Table_no105.Size = New System.Drawing.Size(24, 22)
        Me.Ecam_Table_no105.TabIndex = 589
        Me.Ecam_Table_no105.Text = "105"
        '
        'Ecam_Table_Slave105
        '
        Me.Ecam_Table_Slave105.AcceptsReturn = True
        Me.Ecam_Table_Slave105.AutoSize = False
        Me.Ecam_Table_Slave105.BackColor = System.Drawing.SystemColors.Window
        Me.Ecam_Table_Slave105.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.Ecam_Table_Slave105.Enabled = False
        Me.Ecam_Table_Slave105.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Ecam_Table_Slave105.Location = New System.Drawing.Point(712, 416)
        Me.Ecam_Table_Slave105.MaxLength = 0
        Me.Ecam_Table_Slave105.Name = "Ecam_Table_Slave105"
        Me.Ecam_Table_Slave105.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Ecam_Table_Slave105.Size = New System.Drawing.Size(48, 22)
        Me.Ecam_Table_Slave105.TabIndex = 588
        Me.Ecam_Table_Slave105.Text = ""
        '
        'Ecam_Table_Master105
        '
        Me.Ecam_Table_Master105.AcceptsReturn = True
        Me.Ecam_Table_Master105.AutoSize = False
        Me.Ecam_Table_Master105.BackColor = System.Drawing.SystemColors.Window
        Me.Ecam_Table_Master105.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.Ecam_Table_Master105.Enabled = False
        Me.Ecam_Table_Master105.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Ecam_Table_Master105.Location = New System.Drawing.Point(680, 416)
        Me.Ecam_Table_Master105.MaxLength = 0
        Me.Ecam_Table_Master105.Name = "Ecam_Table_Master105"
        Me.Ecam_Table_Master105.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Ecam_Table_Master105.Size = New System.Drawing.Size(24, 22)
        Me.Ecam_Table_Master105.TabIndex = 587
        Me.Ecam_Table_Master105.Text = ""
        '
        'Ecam_Table_no88
        '
        Me.Ecam_Table_no88.AcceptsReturn = True
        Me.Ecam_Table_no88.AutoSize = False
        Me.Ecam_Table_no88.BackColor = System.Drawing.SystemColors.Window
        Me.Ecam_Table_no88.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.Ecam_Table_no88.Enabled = False
        Me.Ecam_Table_no88.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Ecam_Table_no88.Location = New System.Drawing.Point(520, 464)
        Me.Ecam_Table_no88.MaxLength = 0
        Me.Ecam_Table_no88.Name = "Ecam_Table_no88"
        Me.Ecam_Table_no88.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Ecam_Table_no88.Size = New System.Drawing.Size(24, 22)
        Me.Ecam_Table_no88.TabIndex = 586
        Me.Ecam_Table_no88.Text = "88"
        '
        'Ecam_Table_Slave88
        '
        Me.Ecam_Table_Slave88.AcceptsReturn = True
        Me.Ecam_Table_Slave88.AutoSize = False
        Me.Ecam_Table_Slave88.BackColor = System.Drawing.SystemColors.Window
        Me.Ecam_Table_Slave88.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.Ecam_Table_Slave88.Enabled = False
        Me.Ecam_Table_Slave88.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Ecam_Table_Slave88.Location = New System.Drawing.Point(584, 464)
        Me.Ecam_Table_Slave88.MaxLength = 0
        Me.Ecam_Table_Slave88.Name = "Ecam_Table_Slave88"
        Me.Ecam_Table_Slave88.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Ecam_Table_Slave88.Size = New System.Drawing.Size(48, 22)
        Me.Ecam_Table_Slave88.TabIndex = 585
        Me.Ecam_Table_Slave88.Text = ""
        '
        'Ecam_Table_Master88
        '
        Me.Ecam_Table_Master88.AcceptsReturn = True
        Me.Ecam_Table_Master88.AutoSize = False
        Me.Ecam_Table_Master88.BackColor = System.Drawing.SystemColors.Window
        Me.Ecam_Table_Master88.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.Ecam_Table_Master88.Enabled = False
        Me.Ecam_Table_Master88.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Ecam_Table_Master88.Location = New System.Drawing.Point(552, 464)
        Me.Ecam_Table_Master88.MaxLength = 0
        Me.Ecam_Table_Master88.Name = "Ecam_Table_Master88"
        Me.Ecam_Table_Master88.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Ecam_Table_Master88.Size = New System.Drawing.Size(24, 22)
        Me.Ecam_Table_Master88.TabIndex = 584
        Me.Ecam_Table_Master88.Text = ""
        '
        'Ecam_Table_no87
        '
        Me.Ecam_Table_no87.AcceptsReturn = True
        Me.Ecam_Table_no87.AutoSize = False
        Me.Ecam_Table_no87.BackColor = System.Drawing.SystemColors.Window
        Me.Ecam_Table_no87.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.Ecam_Table_no87.Enabled = False
        Me.Ecam_Table_no87.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Ecam_Table_no87.Location = New System.Drawing.Point(520, 440)
        Me.Ecam_Table_no87.MaxLength = 0
        Me.Ecam_Table_no87.Name = "Ecam_Table_no87"
        Me.Ecam_Table_no87.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Ecam_Table_no87.Size = New System.Drawing.Size(24, 22)
        Me.Ecam_Table_no87.TabIndex = 583
        Me.Ecam_Table_no87.Text = "87"
        '
        'Ecam_Table_Slave87
        '
        Me.Ecam_Table_Slave87.AcceptsReturn = True
        Me.Ecam_Table_Slave87.AutoSize = False
        Me.Ecam_Table_Slave87.BackColor = System.Drawing.SystemColors.Window
        Me.Ecam_Table_Slave87.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.Ecam_Table_Slave87.Enabled = False
        Me.Ecam_Table_Slave87.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Ecam_Table_Slave87.Location = New System.Drawing.Point(584, 440)
        Me.Ecam_Table_Slave87.MaxLength = 0
        Me.Ecam_Table_Slave87.Name = "Ecam_Table_Slave87"
        Me.Ecam_Table_Slave87.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Ecam_Table_Slave87.Size = New System.Drawing.Size(48, 22)
        Me.Ecam_Table_Slave87.TabIndex = 582
        Me.Ecam_Table_Slave87.Text = ""
        '
        'Ecam_Table_Master87
        '
        Me.Ecam_Table_Master87.AcceptsReturn = True
        Me.Ecam_Table_Master87.AutoSize = False
        Me.Ecam_Table_Master87.BackColor = System.Drawing.SystemColors.Window
        Me.Ecam_Table_Master87.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.Ecam_Table_Master87.Enabled = False
        Me.Ecam_Table_Master87.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Ecam_Table_Master87.Location = New System.Drawing.Point(552, 440)
        Me.Ecam_Table_Master87.MaxLength = 0
        Me.Ecam_Table_Master87.Name = "Ecam_Table_Master87"
        Me.Ecam_Table_Master87.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Ecam_Table_Master87.Size = New System.Drawing.Size(24, 22)
        Me.Ecam_Table_Master87.TabIndex = 581
        Me.Ecam_Table_Master87.Text = ""
        '
        'Ecam_Table_no86
        '
        Me.Ecam_Table_no86.AcceptsReturn = True
        Me.Ecam_Table_no86.AutoSize = False
        Me.Ecam_Table_no86.BackColor = System.Drawing.SystemColors.Window
        Me.Ecam_Table_no86.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.Ecam_Table_no86.Enabled = False
        Me.Ecam_Table_no86.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Ecam_Table_no86.Location = New System.Drawing.Point(520, 416)
        Me.Ecam_Table_no86.MaxLength = 0
        Me.Ecam_Table_no86.Name = "Ecam_Table_no86"
        Me.Ecam_Table_no86.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Ecam_Table_no86.Size = New System.Drawing.Size(24, 22)
        Me.Ecam_Table_no86.TabIndex = 580
        Me.Ecam_Table_no86.Text = "86"
        '
        'Ecam_Table_Slave86
        '
        Me.Ecam_Table_Slave86.AcceptsReturn = True
        Me.Ecam_Table_Slave86.AutoSize = False
        Me.Ecam_Table_Slave86.BackColor = System.Drawing.SystemColors.Window
        Me.Ecam_Table_Slave86.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.Ecam_Table_Slave86.Enabled = False
        Me.Ecam_Table_Slave86.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Ecam_Table_Slave86.Location = New System.Drawing.Point(584, 416)
        Me.Ecam_Table_Slave86.MaxLength = 0
        Me.Ecam_Table_Slave86.Name = "Ecam_Table_Slave86"
        Me.Ecam_Table_Slave86.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Ecam_Table_Slave86.Size = New System.Drawing.Size(48, 22)
        Me.Ecam_Table_Slave86.TabIndex = 579
        Me.Ecam_Table_Slave86.Text = ""
        '
        'Ecam_Table_Master86
        '
        Me.Ecam_Table_Master86.AcceptsReturn = True
        Me.Ecam_Table_Master86.AutoSize = False
        Me.Ecam_Table_Master86.BackColor = System.Drawing.SystemColors.Window
        Me.Ecam_Table_Master86.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.Ecam_Table_Master86.Enabled = False
        Me.Ecam_Table_Master86.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Ecam_Table_Master86.Location = New System.Drawing.Point(552, 416)
        Me.Ecam_Table_Master86.MaxLength = 0
        Me.Ecam_Table_Master86.Name = "Ecam_Table_Master86"
        Me.Ecam_Table_Master86.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Ecam_Table_Master86.Size = New System.Drawing.Size(24, 22)
        Me.Ecam_Table_Master86.TabIndex = 578
        Me.Ecam_Table_Master86.Text = ""
        '
        'Ecam_Table_no85
        '
        Me.Ecam_Table_no85.AcceptsReturn = True
        Me.Ecam_Table_no85.AutoSize = False
        Me.Ecam_Table_no85.BackColor = System.Drawing.SystemColors.Window
        Me.Ecam_Table_no85.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.Ecam_Table_no85.Enabled = False
        Me.Ecam_Table_no85.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Ecam_Table_no85.Location = New System.Drawing.Point(520, 392)
        Me.Ecam_Table_no85.MaxLength = 0
        Me.Ecam_Table_no85.Name = "Ecam_Table_no85"
        Me.Ecam_Table_no85.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Ecam_Table_no85.Size = New System.Drawing.Size(24, 22)
        Me.Ecam_Table_no85.TabIndex = 577
        Me.Ecam_Table_no85.Text = "85"
        '
        'Ecam_Table_Slave85
        '
        Me.Ecam_Table_Slave85.AcceptsReturn = True
        Me.Ecam_Table_Slave85.AutoSize = False
        Me.Ecam_Table_Slave85.BackColor = System.Drawing.SystemColors.Window
        Me.Ecam_Table_Slave85.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.Ecam_Table_Slave85.Enabled = False
        Me.Ecam_Table_Slave85.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Ecam_Table_Slave85.Location = New System.Drawing.Point(584, 392)
        Me.Ecam_Table_Slave85.MaxLength = 0
        Me.Ecam_Table_Slave85.Name = "Ecam_Table_Slave85"
        Me.Ecam_Table_Slave85.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Ecam_Table_Slave85.Size = New System.Drawing.Size(48, 22)
        Me.Ecam_Table_Slave85.TabIndex = 576
        Me.Ecam_Table_Slave85.Text = ""
        '
        'Ecam_Table_Master85
        '
        Me.Ecam_Table_Master85.AcceptsReturn = True
        Me.Ecam_Table_Master85.AutoSize = False
        Me.Ecam_Table_Master85.BackColor = System.Drawing.SystemColors.Window
        Me.Ecam_Table_Master85.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.Ecam_Table_Master85.Enabled = False
        Me.Ecam_Table_Master85.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Ecam_Table_Master85.Location = New System.Drawing.Point(552, 392)
        Me.Ecam_Table_Master85.MaxLength = 0
        Me.Ecam_Table_Master85.Name = "Ecam_Table_Master85"
        Me.Ecam_Table_Master85.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Ecam_Table_Master85.Size = New System.Drawing.Size(24, 22)
        Me.Ecam_Table_Master85.TabIndex = 575
        Me.Ecam_Table_Master85.Text = ""
        '
        'Ecam_Table_no84
        '
        Me.Ecam_Table_no84.AcceptsReturn = True
        Me.Ecam_Table_no84.AutoSize = False
        Me.Ecam_Table_no84.BackColor = System.Drawing.SystemColors.Window
        Me.Ecam_Table_no84.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.Ecam_Table_no84.Enabled = False
        Me.Ecam_Table_no84.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Ecam_Table_no84.Location = New System.Drawing.Point(520, 368)
        Me.Ecam_Table_no84.MaxLength = 0
        Me.Ecam_Table_no84.Name = "Ecam_Table_no84"
        Me.Ecam_Table_no84.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Ecam_Table_no84.Size = New System.Drawing.Size(24, 22)
        Me.Ecam_Table_no84.TabIndex = 574
        Me.Ecam_Table_no84.Text = "84"
        '
        'Ecam_Table_Slave84
        '
        Me.Ecam_Table_Slave84.AcceptsReturn = True
        Me.Ecam_Table_Slave84.AutoSize = False
        Me.Ecam_Table_Slave84.BackColor = System.Drawing.SystemColors.Window
        Me.Ecam_Table_Slave84.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.Ecam_Table_Slave84.Enabled = False
        Me.Ecam_Table_Slave84.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Ecam_Table_Slave84.Location = New System.Drawing.Point(584, 368)
        Me.Ecam_Table_Slave84.MaxLength = 0
        Me.Ecam_Table_Slave84.Name = "Ecam_Table_Slave84"
        Me.Ecam_Table_Slave84.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Ecam_Table_Slave84.Size = New System.Drawing.Size(48, 22)
        Me.Ecam_Table_Slave84.TabIndex = 573
        Me.Ecam_Table_Slave84.Text = ""
        '
        'Ecam_Table_Master84
        '
        Me.Ecam_Table_Master84.AcceptsReturn = True
        Me.Ecam_Table_Master84.AutoSize = False
        Me.Ecam_Table_Master84.BackColor = System.Drawing.SystemColors.Window
        Me.Ecam_Table_Master84.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.Ecam_Table_Master84.Enabled = False
        Me.Ecam_Table_Master84.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Ecam_Table_Master84.Location = New System.Drawing.Point(552, 368)
        Me.Ecam_Table_Master84.MaxLength = 0
        Me.Ecam_Table_Master84.Name = "Ecam_Table_Master84"
        Me.Ecam_Table_Master84.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Ecam_Table_Master84.Size = New System.Drawing.Size(24, 22)
        Me.Ecam_Table_Master84.TabIndex = 572
        Me.Ecam_Table_Master84.Text = ""
        '
        'Ecam_Table_no83
        '
        Me.Ecam_Table_no83.AcceptsReturn = True
        Me.Ecam_Table_no83.AutoSize = False
        Me.Ecam_Table_no83.BackColor = System.Drawing.SystemColors.Window
        Me.Ecam_Table_no83.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.Ecam_Table_no83.Enabled = False
        Me.Ecam_Table_no83.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Ecam_Table_no83.Location = New System.Drawing.Point(520, 344)
        Me.Ecam_Table_no83.MaxLength = 0
        Me.Ecam_Table_no83.Name = "Ecam_Table_no83"
        Me.Ecam_Table_no83.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Ecam_Table_no83.Size = New System.Drawing.Size(24, 22)
        Me.Ecam_Table_no83.TabIndex = 571
        Me.Ecam_Table_no83.Text = "83"
        '
        'Ecam_Table_Slave83
        '
        Me.Ecam_Table_Slave83.AcceptsReturn = True
        Me.Ecam_Table_Slave83.AutoSize = False
        Me.Ecam_Table_Slave83.BackColor = System.Drawing.SystemColors.Window
        Me.Ecam_Table_Slave83.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.Ecam_Table_Slave83.Enabled = False
        Me.Ecam_Table_Slave83.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Ecam_Table_Slave83.Location = New System.Drawing.Point(584, 344)
        Me.Ecam_Table_Slave83.MaxLength = 0
        Me.Ecam_Table_Slave83.Name = "Ecam_Table_Slave83"
        Me.Ecam_Table_Slave83.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Ecam_Table_Slave83.Size = New System.Drawing.Size(48, 22)
        Me.Ecam_Table_Slave83.TabIndex = 570
        Me.Ecam_Table_Slave83.Text = ""
        '
        'Ecam_Table_Master83
        '
        Me.Ecam_Table_Master83.AcceptsReturn = True
        Me.Ecam_Table_Master83.AutoSize = False
        Me.Ecam_Table_Master83.BackColor = System.Drawing.SystemColors.Window
        Me.Ecam_Table_Master83.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.Ecam_Table_Master83.Enabled = False
        Me.Ecam_Table_Master83.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Ecam_Table_Master83.Location = New System.Drawing.Point(552, 344)
        Me.Ecam_Table_Master83.MaxLength = 0
        Me.Ecam_Table_Master83.Name = "Ecam_Table_Master83"
        Me.Ecam_Table_Master83.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Ecam_Table_Master83.Size = New System.Drawing.Size(24, 22)
        Me.Ecam_Table_Master83.TabIndex = 569
        Me.Ecam_Table_Master83.Text = ""
        '
        'Ecam_Table_no66
        '
        Me.Ecam_Table_no66.AcceptsReturn = True
        Me.Ecam_Table_no66.AutoSize = False
        Me.Ecam_Table_no66.BackColor = System.Drawing.SystemColors.Window
        Me.Ecam_Table_no66.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.Ecam_Table_no66.Enabled = False
        Me.Ecam_Table_no66.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Ecam_Table_no66.Location = New System.Drawing.Point(392, 392)
        Me.Ecam_Table_no66.MaxLength = 0
        Me.Ecam_Table_no66.Name = "Ecam_Table_no66"
        Me.Ecam_Table_no66.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Ecam_Table_no66.Size = New System.Drawing.Size(24, 22)
        Me.Ecam_Table_no66.TabIndex = 568
        Me.Ecam_Table_no66.Text = "66"
        '
        'Ecam_Table_Slave66
        '
        Me.Ecam_Table_Slave66.AcceptsReturn = True
        Me.Ecam_Table_Slave66.AutoSize = False
        Me.Ecam_Table_Slave66.BackColor = System.Drawing.SystemColors.Window
        Me.Ecam_Table_Slave66.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.Ecam_Table_Slave66.Enabled = False
        Me.Ecam_Table_Slave66.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Ecam_Table_Slave66.Location = New System.Drawing.Point(456, 392)
        Me.Ecam_Table_Slave66.MaxLength = 0
        Me.Ecam_Table_Slave66.Name = "Ecam_Table_Slave66"
        Me.Ecam_Table_Slave66.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Ecam_Table_Slave66.Size = New System.Drawing.Size(48, 22)
        Me.Ecam_Table_Slave66.TabIndex = 567
        Me.Ecam_Table_Slave66.Text = ""
        '
        'Ecam_Table_Master66
        '
        Me.Ecam_Table_Master66.AcceptsReturn = True
        Me.Ecam_Table_Master66.AutoSize = False
        Me.Ecam_Table_Master66.BackColor = System.Drawing.SystemColors.Window
        Me.Ecam_Table_Master66.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.Ecam_Table_Master66.Enabled = False
        Me.Ecam_Table_Master66.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Ecam_Table_Master66.Location = New System.Drawing.Point(424, 392)
        Me.Ecam_Table_Master66.MaxLength = 0
        Me.Ecam_Table_Master66.Name = "Ecam_Table_Master66"
        Me.Ecam_Table_Master66.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Ecam_Table_Master66.Size = New System.Drawing.Size(24, 22)
        Me.Ecam_Table_Master66.TabIndex = 566
        Me.Ecam_Table_Master66.Text = ""
        '
        'Ecam_Table_no65
        '
        Me.Ecam_Table_no65.AcceptsReturn = True
        Me.Ecam_Table_no65.AutoSize = False
        Me.Ecam_Table_no65.BackColor = System.Drawing.SystemColors.Window
        Me.Ecam_Table_no65.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.Ecam_Table_no65.Enabled = False
        Me.Ecam_Table_no65.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Ecam_Table_no65.Location = New System.Drawing.Point(392, 368)
        Me.Ecam_Table_no65.MaxLength = 0
        Me.Ecam_Table_no65.Name = "Ecam_Table_no65"
        Me.Ecam_Table_no65.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Ecam_Table_no65.Size = New System.Drawing.Size(24, 22)
        Me.Ecam_Table_no65.TabIndex = 565
        Me.Ecam_Table_no65.Text = "65"
        '
        'Ecam_Table_Slave65
        '
        Me.Ecam_Table_Slave65.AcceptsReturn = True
        Me.Ecam_Table_Slave65.AutoSize = False
        Me.Ecam_Table_Slave65.BackColor = System.Drawing.SystemColors.Window
        Me.Ecam_Table_Slave65.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.Ecam_Table_Slave65.Enabled = False
        Me.Ecam_Table_Slave65.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Ecam_Table_Slave65.Location = New System.Drawing.Point(456, 368)
        Me.Ecam_Table_Slave65.MaxLength = 0
        Me.Ecam_Table_Slave65.Name = "Ecam_Table_Slave65"
        Me.Ecam_Table_Slave65.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Ecam_Table_Slave65.Size = New System.Drawing.Size(48, 22)
        Me.Ecam_Table_Slave65.TabIndex = 564
        Me.Ecam_Table_Slave65.Text = ""
        '
        'Ecam_Table_Master65
        '
        Me.Ecam_Table_Master65.AcceptsReturn = True
        Me.Ecam_Table_Master65.AutoSize = False
        Me.Ecam_Table_Master65.BackColor = System.Drawing.SystemColors.Window
        Me.Ecam_Table_Master65.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.Ecam_Table_Master65.Enabled = False
        Me.Ecam_Table_Master65.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Ecam_Table_Master65.Location = New System.Drawing.Point(424, 368)
        Me.Ecam_Table_Master65.MaxLength = 0
        Me.Ecam_Table_Master65.Name = "Ecam_Table_Master65"
        Me.Ecam_Table_Master65.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Ecam_Table_Master65.Size = New System.Drawing.Size(24, 22)
        Me.Ecam_Table_Master65.TabIndex = 563
        Me.Ecam_Table_Master65.Text = ""
        '
        'Ecam_Table_no64
        '
        Me.Ecam_Table_no64.AcceptsReturn = True
        Me.Ecam_Table_no64.AutoSize = False
        Me.Ecam_Table_no64.BackColor = System.Drawing.SystemColors.Window
        Me.Ecam_Table_no64.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.Ecam_Table_no64.Enabled = False
        Me.Ecam_Table_no64.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Ecam_Table_no64.Location = New System.Drawing.Point(392, 344)
        Me.Ecam_Table_no64.MaxLength = 0
        Me.Ecam_Table_no64.Name = "Ecam_Table_no64"
        Me.Ecam_Table_no64.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Ecam_Table_no64.Size = New System.Drawing.Size(24, 22)
        Me.Ecam_Table_no64.TabIndex = 562
        Me.Ecam_Table_no64.Text = "64"
        '
        'Ecam_Table_Slave64
        '
        Me.Ecam_Table_Slave64.AcceptsReturn = True
        Me.Ecam_Table_Slave64.AutoSize = False
        Me.Ecam_Table_Slave64.BackColor = System.Drawing.SystemColors.Window
        Me.Ecam_Table_Slave64.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.Ecam_Table_Slave64.Enabled = False
        Me.Ecam_Table_Slave64.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Ecam_Table_Slave64.Location = New System.Drawing.Point(456, 344)
        Me.Ecam_Table_Slave64.MaxLength = 0
        Me.Ecam_Table_Slave64.Name = "Ecam_Table_Slave64"
        Me.Ecam_Table_Slave64.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Ecam_Table_Slave64.Size = New System.Drawing.Size(48, 22)
        Me.Ecam_Table_Slave64.TabIndex = 561
        Me.Ecam_Table_Slave64.Text = ""
        '
        'Ecam_Table_Master64
        '
        Me.Ecam_Table_Master64.AcceptsReturn = True
        Me.Ecam_Table_Master64.AutoSize = False
        Me.Ecam_Table_Master64.BackColor = System.Drawing.SystemColors.Window
        Me.Ecam_Table_Master64.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.Ecam_Table_Master64.Enabled = False
        Me.Ecam_Table_Master64.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Ecam_Table_Master64.Location = New System.Drawing.Point(424, 344)
        Me.Ecam_Table_Master64.MaxLength = 0
        Me.Ecam_Table_Master64.Name = "Ecam_Table_Master64"
        Me.Ecam_Table_Master64.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Ecam_Table_Master64.Size = New System.Drawing.Size(24, 22)
        Me.Ecam_Table_Master64.TabIndex = 560
        Me.Ecam_Table_Master64.Text = ""
        '
        'Ecam_Table_no63
        '
        Me.Ecam_Table_no63.AcceptsReturn = True
        Me.Ecam_Table_no63.AutoSize = False
        Me.Ecam_Table_no63.BackColor = System.Drawing.SystemColors.Window
        Me.Ecam_Table_no63.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.Ecam_Table_no63.Enabled = False
        Me.Ecam_Table_no63.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Ecam_Table_no63.Location = New System.Drawing.Point(392, 320)
        Me.Ecam_Table_no63.MaxLength = 0
        Me.Ecam_Table_no63.Name = "Ecam_Table_no63"
        Me.Ecam_Table_no63.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Ecam_Table_no63.Size = New System.Drawing.Size(24, 22)
        Me.Ecam_Table_no63.TabIndex = 559
        Me.Ecam_Table_no63.Text = "63"
        '
        'Ecam_Table_Slave63
        '
        Me.Ecam_Table_Slave63.AcceptsReturn = True
        Me.Ecam_Table_Slave63.AutoSize = False
        Me.Ecam_Table_Slave63.BackColor = System.Drawing.SystemColors.Window
        Me.Ecam_Table_Slave63.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.Ecam_Table_Slave63.Enabled = False
        Me.Ecam_Table_Slave63.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Ecam_Table_Slave63.Location = New System.Drawing.Point(456, 320)
        Me.Ecam_Table_Slave63.MaxLength = 0
        Me.Ecam_Table_Slave63.Name = "Ecam_Table_Slave63"
        Me.Ecam_Table_Slave63.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Ecam_Table_Slave63.Size = New System.Drawing.Size(48, 22)
        Me.Ecam_Table_Slave63.TabIndex = 558
        Me.Ecam_Table_Slave63.Text = ""
        '
        'Ecam_Table_Master63
        '
        Me.Ecam_Table_Master63.AcceptsReturn = True
        Me.Ecam_Table_Master63.AutoSize = False
        Me.Ecam_Table_Master63.BackColor = System.Drawing.SystemColors.Window
        Me.Ecam_Table_Master63.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.Ecam_Table_Master63.Enabled = False
        Me.Ecam_Table_Master63.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Ecam_Table_Master63.Location = New System.Drawing.Point(424, 320)
        Me.Ecam_Table_Master63.MaxLength = 0
        Me.Ecam_Table_Master63.Name = "Ecam_Table_Master63"
        Me.Ecam_Table_Master63.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Ecam_Table_Master63.Size = New System.Drawing.Size(24, 22)
        Me.Ecam_Table_Master63.TabIndex = 557
        Me.Ecam_Table_Master63.Text = ""
        '
        'Ecam_Table_no62
        '
        Me.Ecam_Table_no62.AcceptsReturn = True
        Me.Ecam_Table_no62.AutoSize = False
        Me.Ecam_Table_no62.BackColor = System.Drawing.SystemColors.Window
        Me.Ecam_Table_no62.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.Ecam_Table_no62.Enabled = False
        Me.Ecam_Table_no62.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Ecam_Table_no62.Location = New System.Drawing.Point(392, 296)
        Me.Ecam_Table_no62.MaxLength = 0
        Me.Ecam_Table_no62.Name = "Ecam_Table_no62"
        Me.Ecam_Table_no62.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Ecam_Table_no62.Size = New System.Drawing.Size(24, 22)
        Me.Ecam_Table_no62.TabIndex = 556
        Me.Ecam_Table_no62.Text = "62"
        '
        'Ecam_Table_Slave62
        '
        Me.Ecam_Table_Slave62.AcceptsReturn = True
        Me.Ecam_Table_Slave62.AutoSize = False
        Me.Ecam_Table_Slave62.BackColor = System.Drawing.SystemColors.Window
        Me.Ecam_Table_Slave62.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.Ecam_Table_Slave62.Enabled = False
        Me.Ecam_Table_Slave62.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Ecam_Table_Slave62.Location = New System.Drawing.Point(456, 296)
        Me.Ecam_Table_Slave62.MaxLength = 0
        Me.Ecam_Table_Slave62.Name = "Ecam_Table_Slave62"
        Me.Ecam_Table_Slave62.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Ecam_Table_Slave62.Size = New System.Drawing.Size(48, 22)
        Me.Ecam_Table_Slave62.TabIndex = 555
        Me.Ecam_Table_Slave62.Text = ""
        '
        'Ecam_Table_Master62
        '
        Me.Ecam_Table_Master62.AcceptsReturn = True
        Me.Ecam_Table_Master62.AutoSize = False
        Me.Ecam_Table_Master62.BackColor = System.Drawing.SystemColors.Window
        Me.Ecam_Table_Master62.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.Ecam_Table_Master62.Enabled = False
        Me.Ecam_Table_Master62.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Ecam_Table_Master62.Location = New System.Drawing.Point(424, 296)
        Me.Ecam_Table_Master62.MaxLength = 0
        Me.Ecam_Table_Master62.Name = "Ecam_Table_Master62"
        Me.Ecam_Table_Master62.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Ecam_Table_Master62.Size = New System.Drawing.Size(24, 22)
        Me.Ecam_Table_Master62.TabIndex = 554
        Me.Ecam_Table_Master62.Text = ""
        '
        'Ecam_Table_no61
        '
        Me.Ecam_Table_no61.AcceptsReturn = True
        Me.Ecam_Table_no61.AutoSize = False
        Me.Ecam_Table_no61.BackColor = System.Drawing.SystemColors.Window
        Me.Ecam_Table_no61.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.Ecam_Table_no61.Enabled = False
        Me.Ecam_Table_no61.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Ecam_Table_no61.Location = New System.Drawing.Point(392, 272)
        Me.Ecam_Table_no61.MaxLength = 0
        Me.Ecam_Table_no61.Name = "Ecam_Table_no61"
        Me.Ecam_Table_no61.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Ecam_Table_no61.Size = New System.Drawing.Size(24, 22)
        Me.Ecam_Table_no61.TabIndex = 553
        Me.Ecam_Table_no61.Text = "61"
        '
        'Ecam_Table_Slave61
        '
        Me.Ecam_Table_Slave61.AcceptsReturn = True
        Me.Ecam_Table_Slave61.AutoSize = False
        Me.Ecam_Table_Slave61.BackColor = System.Drawing.SystemColors.Window
        Me.Ecam_Table_Slave61.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.Ecam_Table_Slave61.Enabled = False
        Me.Ecam_Table_Slave61.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Ecam_Table_Slave61.Location = New System.Drawing.Point(456, 272)
        Me.Ecam_Table_Slave61.MaxLength = 0
        Me.Ecam_Table_Slave61.Name = "Ecam_Table_Slave61"
        Me.Ecam_Table_Slave61.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Ecam_Table_Slave61.Size = New System.Drawing.Size(48, 22)
        Me.Ecam_Table_Slave61.TabIndex = 552
        Me.Ecam_Table_Slave61.Text = ""
        '
        'Ecam_Table_Master61
        '
        Me.Ecam_Table_Master61.AcceptsReturn = True
        Me.Ecam_Table_Master61.AutoSize = False
        Me.Ecam_Table_Master61.BackColor = System.Drawing.SystemColors.Window
        Me.Ecam_Table_Master61.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.Ecam_Table_Master61.Enabled = False
        Me.Ecam_Table_Master61.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Ecam_Table_Master61.Location = New System.Drawing.Point(424, 272)
        Me.Ecam_Table_Master61.MaxLength = 0
        Me.Ecam_Table_Master61.Name = "Ecam_Table_Master61"
        Me.Ecam_Table_Master61.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Ecam_Table_Master61.Size = New System.Drawing.Size(24, 22)
        Me.Ecam_Table_Master61.TabIndex = 551
        Me.Ecam_Table_Master61.Text = ""
        '
        'Ecam_Table_no44
        '
        Me.Ecam_Table_no44.AcceptsReturn = True
        Me.Ecam_Table_no44.AutoSize = False
        Me.Ecam_Table_no44.BackColor = System.Drawing.SystemColors.Window
        Me.Ecam_Table_no44.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.Ecam_Table_no44.Enabled = False
        Me.Ecam_Table_no44.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Ecam_Table_no44.Location = New System.Drawing.Point(264, 320)
        Me.Ecam_Table_no44.MaxLength = 0
        Me.Ecam_Table_no44.Name = "Ecam_Table_no44"
        Me.Ecam_Table_no44.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Ecam_Table_no44.Size = New System.Drawing.Size(24, 22)
        Me.Ecam_Table_no44.TabIndex = 550
        Me.Ecam_Table_no44.Text = "44"
        '
        'Ecam_Table_Slave44
        '
        Me.Ecam_Table_Slave44.AcceptsReturn = True
        Me.Ecam_Table_Slave44.AutoSize = False
        Me.Ecam_Table_Slave44.BackColor = System.Drawing.SystemColors.Window
        Me.Ecam_Table_Slave44.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.Ecam_Table_Slave44.Enabled = False
        Me.Ecam_Table_Slave44.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Ecam_Table_Slave44.Location = New System.Drawing.Point(328, 320)
        Me.Ecam_Table_Slave44.MaxLength = 0
        Me.Ecam_Table_Slave44.Name = "Ecam_Table_Slave44"
        Me.Ecam_Table_Slave44.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Ecam_Table_Slave44.Size = New System.Drawing.Size(48, 22)
        Me.Ecam_Table_Slave44.TabIndex = 549
        Me.Ecam_Table_Slave44.Text = ""
        '
        'Ecam_Table_Master44
        '
        Me.Ecam_Table_Master44.AcceptsReturn = True
        Me.Ecam_Table_Master44.AutoSize = False
        Me.Ecam_Table_Master44.BackColor = System.Drawing.SystemColors.Window
        Me.Ecam_Table_Master44.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.Ecam_Table_Master44.Enabled = False
        Me.Ecam_Table_Master44.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Ecam_Table_Master44.Location = New System.Drawing.Point(296, 320)
        Me.Ecam_Table_Master44.MaxLength = 0
        Me.Ecam_Table_Master44.Name = "Ecam_Table_Master44"
        Me.Ecam_Table_Master44.RightToLeft = System.Windows.Forms.RightToLeft.No
    End Sub

End Class
