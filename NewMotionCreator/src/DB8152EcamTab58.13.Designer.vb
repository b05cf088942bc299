Partial Class DB8152EcamTab58
    Inherits System.Windows.Forms.Form

    'メモ: 以下のプロシージャは Windows フォーム デザイナで必要です。
    'Windows フォーム デザイナを使用して変更できます。  
    'コード エディタを使って変更しないでください。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart8()
        '
        'Ecam_Table_Master44
        '
        Me.Ecam_Table_Master44.Size = New System.Drawing.Size(24, 22)
        Me.Ecam_Table_Master44.TabIndex = 548
        Me.Ecam_Table_Master44.Text = ""
        '
        'Ecam_Table_no43
        '
        Me.Ecam_Table_no43.AcceptsReturn = True
        Me.Ecam_Table_no43.AutoSize = False
        Me.Ecam_Table_no43.BackColor = System.Drawing.SystemColors.Window
        Me.Ecam_Table_no43.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.Ecam_Table_no43.Enabled = False
        Me.Ecam_Table_no43.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Ecam_Table_no43.Location = New System.Drawing.Point(264, 296)
        Me.Ecam_Table_no43.MaxLength = 0
        Me.Ecam_Table_no43.Name = "Ecam_Table_no43"
        Me.Ecam_Table_no43.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Ecam_Table_no43.Size = New System.Drawing.Size(24, 22)
        Me.Ecam_Table_no43.TabIndex = 547
        Me.Ecam_Table_no43.Text = "43"
        '
        'Ecam_Table_Slave43
        '
        Me.Ecam_Table_Slave43.AcceptsReturn = True
        Me.Ecam_Table_Slave43.AutoSize = False
        Me.Ecam_Table_Slave43.BackColor = System.Drawing.SystemColors.Window
        Me.Ecam_Table_Slave43.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.Ecam_Table_Slave43.Enabled = False
        Me.Ecam_Table_Slave43.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Ecam_Table_Slave43.Location = New System.Drawing.Point(328, 296)
        Me.Ecam_Table_Slave43.MaxLength = 0
        Me.Ecam_Table_Slave43.Name = "Ecam_Table_Slave43"
        Me.Ecam_Table_Slave43.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Ecam_Table_Slave43.Size = New System.Drawing.Size(48, 22)
        Me.Ecam_Table_Slave43.TabIndex = 546
        Me.Ecam_Table_Slave43.Text = ""
        '
        'Ecam_Table_Master43
        '
        Me.Ecam_Table_Master43.AcceptsReturn = True
        Me.Ecam_Table_Master43.AutoSize = False
        Me.Ecam_Table_Master43.BackColor = System.Drawing.SystemColors.Window
        Me.Ecam_Table_Master43.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.Ecam_Table_Master43.Enabled = False
        Me.Ecam_Table_Master43.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Ecam_Table_Master43.Location = New System.Drawing.Point(296, 296)
        Me.Ecam_Table_Master43.MaxLength = 0
        Me.Ecam_Table_Master43.Name = "Ecam_Table_Master43"
        Me.Ecam_Table_Master43.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Ecam_Table_Master43.Size = New System.Drawing.Size(24, 22)
        Me.Ecam_Table_Master43.TabIndex = 545
        Me.Ecam_Table_Master43.Text = ""
        '
        'Ecam_Table_no42
        '
        Me.Ecam_Table_no42.AcceptsReturn = True
        Me.Ecam_Table_no42.AutoSize = False
        Me.Ecam_Table_no42.BackColor = System.Drawing.SystemColors.Window
        Me.Ecam_Table_no42.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.Ecam_Table_no42.Enabled = False
        Me.Ecam_Table_no42.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Ecam_Table_no42.Location = New System.Drawing.Point(264, 272)
        Me.Ecam_Table_no42.MaxLength = 0
        Me.Ecam_Table_no42.Name = "Ecam_Table_no42"
        Me.Ecam_Table_no42.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Ecam_Table_no42.Size = New System.Drawing.Size(24, 22)
        Me.Ecam_Table_no42.TabIndex = 544
        Me.Ecam_Table_no42.Text = "42"
        '
        'Ecam_Table_Slave42
        '
        Me.Ecam_Table_Slave42.AcceptsReturn = True
        Me.Ecam_Table_Slave42.AutoSize = False
        Me.Ecam_Table_Slave42.BackColor = System.Drawing.SystemColors.Window
        Me.Ecam_Table_Slave42.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.Ecam_Table_Slave42.Enabled = False
        Me.Ecam_Table_Slave42.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Ecam_Table_Slave42.Location = New System.Drawing.Point(328, 272)
        Me.Ecam_Table_Slave42.MaxLength = 0
        Me.Ecam_Table_Slave42.Name = "Ecam_Table_Slave42"
        Me.Ecam_Table_Slave42.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Ecam_Table_Slave42.Size = New System.Drawing.Size(48, 22)
        Me.Ecam_Table_Slave42.TabIndex = 543
        Me.Ecam_Table_Slave42.Text = ""
        '
        'Ecam_Table_Master42
        '
        Me.Ecam_Table_Master42.AcceptsReturn = True
        Me.Ecam_Table_Master42.AutoSize = False
        Me.Ecam_Table_Master42.BackColor = System.Drawing.SystemColors.Window
        Me.Ecam_Table_Master42.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.Ecam_Table_Master42.Enabled = False
        Me.Ecam_Table_Master42.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Ecam_Table_Master42.Location = New System.Drawing.Point(296, 272)
        Me.Ecam_Table_Master42.MaxLength = 0
        Me.Ecam_Table_Master42.Name = "Ecam_Table_Master42"
        Me.Ecam_Table_Master42.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Ecam_Table_Master42.Size = New System.Drawing.Size(24, 22)
        Me.Ecam_Table_Master42.TabIndex = 542
        Me.Ecam_Table_Master42.Text = ""
        '
        'Ecam_Table_no41
        '
        Me.Ecam_Table_no41.AcceptsReturn = True
        Me.Ecam_Table_no41.AutoSize = False
        Me.Ecam_Table_no41.BackColor = System.Drawing.SystemColors.Window
        Me.Ecam_Table_no41.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.Ecam_Table_no41.Enabled = False
        Me.Ecam_Table_no41.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Ecam_Table_no41.Location = New System.Drawing.Point(264, 248)
        Me.Ecam_Table_no41.MaxLength = 0
        Me.Ecam_Table_no41.Name = "Ecam_Table_no41"
        Me.Ecam_Table_no41.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Ecam_Table_no41.Size = New System.Drawing.Size(24, 22)
        Me.Ecam_Table_no41.TabIndex = 541
        Me.Ecam_Table_no41.Text = "41"
        '
        'Ecam_Table_Slave41
        '
        Me.Ecam_Table_Slave41.AcceptsReturn = True
        Me.Ecam_Table_Slave41.AutoSize = False
        Me.Ecam_Table_Slave41.BackColor = System.Drawing.SystemColors.Window
        Me.Ecam_Table_Slave41.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.Ecam_Table_Slave41.Enabled = False
        Me.Ecam_Table_Slave41.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Ecam_Table_Slave41.Location = New System.Drawing.Point(328, 248)
        Me.Ecam_Table_Slave41.MaxLength = 0
        Me.Ecam_Table_Slave41.Name = "Ecam_Table_Slave41"
        Me.Ecam_Table_Slave41.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Ecam_Table_Slave41.Size = New System.Drawing.Size(48, 22)
        Me.Ecam_Table_Slave41.TabIndex = 540
        Me.Ecam_Table_Slave41.Text = ""
        '
        'Ecam_Table_Master41
        '
        Me.Ecam_Table_Master41.AcceptsReturn = True
        Me.Ecam_Table_Master41.AutoSize = False
        Me.Ecam_Table_Master41.BackColor = System.Drawing.SystemColors.Window
        Me.Ecam_Table_Master41.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.Ecam_Table_Master41.Enabled = False
        Me.Ecam_Table_Master41.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Ecam_Table_Master41.Location = New System.Drawing.Point(296, 248)
        Me.Ecam_Table_Master41.MaxLength = 0
        Me.Ecam_Table_Master41.Name = "Ecam_Table_Master41"
        Me.Ecam_Table_Master41.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Ecam_Table_Master41.Size = New System.Drawing.Size(24, 22)
        Me.Ecam_Table_Master41.TabIndex = 539
        Me.Ecam_Table_Master41.Text = ""
        '
        'Ecam_Table_no40
        '
        Me.Ecam_Table_no40.AcceptsReturn = True
        Me.Ecam_Table_no40.AutoSize = False
        Me.Ecam_Table_no40.BackColor = System.Drawing.SystemColors.Window
        Me.Ecam_Table_no40.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.Ecam_Table_no40.Enabled = False
        Me.Ecam_Table_no40.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Ecam_Table_no40.Location = New System.Drawing.Point(264, 224)
        Me.Ecam_Table_no40.MaxLength = 0
        Me.Ecam_Table_no40.Name = "Ecam_Table_no40"
        Me.Ecam_Table_no40.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Ecam_Table_no40.Size = New System.Drawing.Size(24, 22)
        Me.Ecam_Table_no40.TabIndex = 538
        Me.Ecam_Table_no40.Text = "40"
        '
        'Ecam_Table_Slave40
        '
        Me.Ecam_Table_Slave40.AcceptsReturn = True
        Me.Ecam_Table_Slave40.AutoSize = False
        Me.Ecam_Table_Slave40.BackColor = System.Drawing.SystemColors.Window
        Me.Ecam_Table_Slave40.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.Ecam_Table_Slave40.Enabled = False
        Me.Ecam_Table_Slave40.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Ecam_Table_Slave40.Location = New System.Drawing.Point(328, 224)
        Me.Ecam_Table_Slave40.MaxLength = 0
        Me.Ecam_Table_Slave40.Name = "Ecam_Table_Slave40"
        Me.Ecam_Table_Slave40.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Ecam_Table_Slave40.Size = New System.Drawing.Size(48, 22)
        Me.Ecam_Table_Slave40.TabIndex = 537
        Me.Ecam_Table_Slave40.Text = ""
        '
        'Ecam_Table_Master40
        '
        Me.Ecam_Table_Master40.AcceptsReturn = True
        Me.Ecam_Table_Master40.AutoSize = False
        Me.Ecam_Table_Master40.BackColor = System.Drawing.SystemColors.Window
        Me.Ecam_Table_Master40.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.Ecam_Table_Master40.Enabled = False
        Me.Ecam_Table_Master40.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Ecam_Table_Master40.Location = New System.Drawing.Point(296, 224)
        Me.Ecam_Table_Master40.MaxLength = 0
        Me.Ecam_Table_Master40.Name = "Ecam_Table_Master40"
        Me.Ecam_Table_Master40.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Ecam_Table_Master40.Size = New System.Drawing.Size(24, 22)
        Me.Ecam_Table_Master40.TabIndex = 536
        Me.Ecam_Table_Master40.Text = ""
        '
        'Ecam_Table_no39
        '
        Me.Ecam_Table_no39.AcceptsReturn = True
        Me.Ecam_Table_no39.AutoSize = False
        Me.Ecam_Table_no39.BackColor = System.Drawing.SystemColors.Window
        Me.Ecam_Table_no39.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.Ecam_Table_no39.Enabled = False
        Me.Ecam_Table_no39.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Ecam_Table_no39.Location = New System.Drawing.Point(264, 200)
        Me.Ecam_Table_no39.MaxLength = 0
        Me.Ecam_Table_no39.Name = "Ecam_Table_no39"
        Me.Ecam_Table_no39.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Ecam_Table_no39.Size = New System.Drawing.Size(24, 22)
        Me.Ecam_Table_no39.TabIndex = 535
        Me.Ecam_Table_no39.Text = "39"
        '
        'Ecam_Table_Slave39
        '
        Me.Ecam_Table_Slave39.AcceptsReturn = True
        Me.Ecam_Table_Slave39.AutoSize = False
        Me.Ecam_Table_Slave39.BackColor = System.Drawing.SystemColors.Window
        Me.Ecam_Table_Slave39.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.Ecam_Table_Slave39.Enabled = False
        Me.Ecam_Table_Slave39.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Ecam_Table_Slave39.Location = New System.Drawing.Point(328, 200)
        Me.Ecam_Table_Slave39.MaxLength = 0
        Me.Ecam_Table_Slave39.Name = "Ecam_Table_Slave39"
        Me.Ecam_Table_Slave39.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Ecam_Table_Slave39.Size = New System.Drawing.Size(48, 22)
        Me.Ecam_Table_Slave39.TabIndex = 534
        Me.Ecam_Table_Slave39.Text = ""
        '
        'Ecam_Table_Master39
        '
        Me.Ecam_Table_Master39.AcceptsReturn = True
        Me.Ecam_Table_Master39.AutoSize = False
        Me.Ecam_Table_Master39.BackColor = System.Drawing.SystemColors.Window
        Me.Ecam_Table_Master39.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.Ecam_Table_Master39.Enabled = False
        Me.Ecam_Table_Master39.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Ecam_Table_Master39.Location = New System.Drawing.Point(296, 200)
        Me.Ecam_Table_Master39.MaxLength = 0
        Me.Ecam_Table_Master39.Name = "Ecam_Table_Master39"
        Me.Ecam_Table_Master39.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Ecam_Table_Master39.Size = New System.Drawing.Size(24, 22)
        Me.Ecam_Table_Master39.TabIndex = 533
        Me.Ecam_Table_Master39.Text = ""
        '
        'Ecam_Table_no22
        '
        Me.Ecam_Table_no22.AcceptsReturn = True
        Me.Ecam_Table_no22.AutoSize = False
        Me.Ecam_Table_no22.BackColor = System.Drawing.SystemColors.Window
        Me.Ecam_Table_no22.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.Ecam_Table_no22.Enabled = False
        Me.Ecam_Table_no22.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Ecam_Table_no22.Location = New System.Drawing.Point(136, 248)
        Me.Ecam_Table_no22.MaxLength = 0
        Me.Ecam_Table_no22.Name = "Ecam_Table_no22"
        Me.Ecam_Table_no22.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Ecam_Table_no22.Size = New System.Drawing.Size(24, 22)
        Me.Ecam_Table_no22.TabIndex = 532
        Me.Ecam_Table_no22.Text = "22"
        '
        'Ecam_Table_Slave22
        '
        Me.Ecam_Table_Slave22.AcceptsReturn = True
        Me.Ecam_Table_Slave22.AutoSize = False
        Me.Ecam_Table_Slave22.BackColor = System.Drawing.SystemColors.Window
        Me.Ecam_Table_Slave22.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.Ecam_Table_Slave22.Enabled = False
        Me.Ecam_Table_Slave22.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Ecam_Table_Slave22.Location = New System.Drawing.Point(200, 248)
        Me.Ecam_Table_Slave22.MaxLength = 0
        Me.Ecam_Table_Slave22.Name = "Ecam_Table_Slave22"
        Me.Ecam_Table_Slave22.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Ecam_Table_Slave22.Size = New System.Drawing.Size(48, 22)
        Me.Ecam_Table_Slave22.TabIndex = 531
        Me.Ecam_Table_Slave22.Text = ""
        '
        'Ecam_Table_Master22
        '
        Me.Ecam_Table_Master22.AcceptsReturn = True
        Me.Ecam_Table_Master22.AutoSize = False
        Me.Ecam_Table_Master22.BackColor = System.Drawing.SystemColors.Window
        Me.Ecam_Table_Master22.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.Ecam_Table_Master22.Enabled = False
        Me.Ecam_Table_Master22.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Ecam_Table_Master22.Location = New System.Drawing.Point(168, 248)
        Me.Ecam_Table_Master22.MaxLength = 0
        Me.Ecam_Table_Master22.Name = "Ecam_Table_Master22"
        Me.Ecam_Table_Master22.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Ecam_Table_Master22.Size = New System.Drawing.Size(24, 22)
        Me.Ecam_Table_Master22.TabIndex = 530
        Me.Ecam_Table_Master22.Text = ""
        '
        'Ecam_Table_no21
        '
        Me.Ecam_Table_no21.AcceptsReturn = True
        Me.Ecam_Table_no21.AutoSize = False
        Me.Ecam_Table_no21.BackColor = System.Drawing.SystemColors.Window
        Me.Ecam_Table_no21.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.Ecam_Table_no21.Enabled = False
        Me.Ecam_Table_no21.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Ecam_Table_no21.Location = New System.Drawing.Point(136, 224)
        Me.Ecam_Table_no21.MaxLength = 0
        Me.Ecam_Table_no21.Name = "Ecam_Table_no21"
        Me.Ecam_Table_no21.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Ecam_Table_no21.Size = New System.Drawing.Size(24, 22)
        Me.Ecam_Table_no21.TabIndex = 529
        Me.Ecam_Table_no21.Text = "21"
        '
        'Ecam_Table_Slave21
        '
        Me.Ecam_Table_Slave21.AcceptsReturn = True
        Me.Ecam_Table_Slave21.AutoSize = False
        Me.Ecam_Table_Slave21.BackColor = System.Drawing.SystemColors.Window
        Me.Ecam_Table_Slave21.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.Ecam_Table_Slave21.Enabled = False
        Me.Ecam_Table_Slave21.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Ecam_Table_Slave21.Location = New System.Drawing.Point(200, 224)
        Me.Ecam_Table_Slave21.MaxLength = 0
        Me.Ecam_Table_Slave21.Name = "Ecam_Table_Slave21"
        Me.Ecam_Table_Slave21.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Ecam_Table_Slave21.Size = New System.Drawing.Size(48, 22)
        Me.Ecam_Table_Slave21.TabIndex = 528
        Me.Ecam_Table_Slave21.Text = ""
        '
        'Ecam_Table_Master21
        '
        Me.Ecam_Table_Master21.AcceptsReturn = True
        Me.Ecam_Table_Master21.AutoSize = False
        Me.Ecam_Table_Master21.BackColor = System.Drawing.SystemColors.Window
        Me.Ecam_Table_Master21.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.Ecam_Table_Master21.Enabled = False
        Me.Ecam_Table_Master21.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Ecam_Table_Master21.Location = New System.Drawing.Point(168, 224)
        Me.Ecam_Table_Master21.MaxLength = 0
        Me.Ecam_Table_Master21.Name = "Ecam_Table_Master21"
        Me.Ecam_Table_Master21.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Ecam_Table_Master21.Size = New System.Drawing.Size(24, 22)
        Me.Ecam_Table_Master21.TabIndex = 527
        Me.Ecam_Table_Master21.Text = ""
        '
        'Ecam_Table_no20
        '
        Me.Ecam_Table_no20.AcceptsReturn = True
        Me.Ecam_Table_no20.AutoSize = False
        Me.Ecam_Table_no20.BackColor = System.Drawing.SystemColors.Window
        Me.Ecam_Table_no20.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.Ecam_Table_no20.Enabled = False
        Me.Ecam_Table_no20.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Ecam_Table_no20.Location = New System.Drawing.Point(136, 200)
        Me.Ecam_Table_no20.MaxLength = 0
        Me.Ecam_Table_no20.Name = "Ecam_Table_no20"
        Me.Ecam_Table_no20.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Ecam_Table_no20.Size = New System.Drawing.Size(24, 22)
        Me.Ecam_Table_no20.TabIndex = 526
        Me.Ecam_Table_no20.Text = "20"
        '
        'Ecam_Table_Slave20
        '
        Me.Ecam_Table_Slave20.AcceptsReturn = True
        Me.Ecam_Table_Slave20.AutoSize = False
        Me.Ecam_Table_Slave20.BackColor = System.Drawing.SystemColors.Window
        Me.Ecam_Table_Slave20.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.Ecam_Table_Slave20.Enabled = False
        Me.Ecam_Table_Slave20.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Ecam_Table_Slave20.Location = New System.Drawing.Point(200, 200)
        Me.Ecam_Table_Slave20.MaxLength = 0
        Me.Ecam_Table_Slave20.Name = "Ecam_Table_Slave20"
        Me.Ecam_Table_Slave20.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Ecam_Table_Slave20.Size = New System.Drawing.Size(48, 22)
        Me.Ecam_Table_Slave20.TabIndex = 525
        Me.Ecam_Table_Slave20.Text = ""
        '
        'Ecam_Table_Master20
        '
        Me.Ecam_Table_Master20.AcceptsReturn = True
        Me.Ecam_Table_Master20.AutoSize = False
        Me.Ecam_Table_Master20.BackColor = System.Drawing.SystemColors.Window
        Me.Ecam_Table_Master20.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.Ecam_Table_Master20.Enabled = False
        Me.Ecam_Table_Master20.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Ecam_Table_Master20.Location = New System.Drawing.Point(168, 200)
        Me.Ecam_Table_Master20.MaxLength = 0
        Me.Ecam_Table_Master20.Name = "Ecam_Table_Master20"
        Me.Ecam_Table_Master20.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Ecam_Table_Master20.Size = New System.Drawing.Size(24, 22)
        Me.Ecam_Table_Master20.TabIndex = 524
        Me.Ecam_Table_Master20.Text = ""
        '
        'Ecam_Table_no19
        '
        Me.Ecam_Table_no19.AcceptsReturn = True
        Me.Ecam_Table_no19.AutoSize = False
        Me.Ecam_Table_no19.BackColor = System.Drawing.SystemColors.Window
        Me.Ecam_Table_no19.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.Ecam_Table_no19.Enabled = False
        Me.Ecam_Table_no19.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Ecam_Table_no19.Location = New System.Drawing.Point(9, 632)
        Me.Ecam_Table_no19.MaxLength = 0
        Me.Ecam_Table_no19.Name = "Ecam_Table_no19"
        Me.Ecam_Table_no19.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Ecam_Table_no19.Size = New System.Drawing.Size(24, 22)
        Me.Ecam_Table_no19.TabIndex = 523
        Me.Ecam_Table_no19.Text = "19"
        '
        'Ecam_Table_Slave19
        '
        Me.Ecam_Table_Slave19.AcceptsReturn = True
        Me.Ecam_Table_Slave19.AutoSize = False
        Me.Ecam_Table_Slave19.BackColor = System.Drawing.SystemColors.Window
        Me.Ecam_Table_Slave19.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.Ecam_Table_Slave19.Enabled = False
        Me.Ecam_Table_Slave19.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Ecam_Table_Slave19.Location = New System.Drawing.Point(73, 632)
        Me.Ecam_Table_Slave19.MaxLength = 0
        Me.Ecam_Table_Slave19.Name = "Ecam_Table_Slave19"
        Me.Ecam_Table_Slave19.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Ecam_Table_Slave19.Size = New System.Drawing.Size(48, 22)
        Me.Ecam_Table_Slave19.TabIndex = 522
        Me.Ecam_Table_Slave19.Text = ""
        '
        'Ecam_Table_Master19
        '
        Me.Ecam_Table_Master19.AcceptsReturn = True
        Me.Ecam_Table_Master19.AutoSize = False
        Me.Ecam_Table_Master19.BackColor = System.Drawing.SystemColors.Window
        Me.Ecam_Table_Master19.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.Ecam_Table_Master19.Enabled = False
        Me.Ecam_Table_Master19.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Ecam_Table_Master19.Location = New System.Drawing.Point(41, 632)
        Me.Ecam_Table_Master19.MaxLength = 0
        Me.Ecam_Table_Master19.Name = "Ecam_Table_Master19"
        Me.Ecam_Table_Master19.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Ecam_Table_Master19.Size = New System.Drawing.Size(24, 22)
        Me.Ecam_Table_Master19.TabIndex = 521
        Me.Ecam_Table_Master19.Text = ""
        '
        'Ecam_Table_no18
        '
        Me.Ecam_Table_no18.AcceptsReturn = True
        Me.Ecam_Table_no18.AutoSize = False
        Me.Ecam_Table_no18.BackColor = System.Drawing.SystemColors.Window
        Me.Ecam_Table_no18.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.Ecam_Table_no18.Enabled = False
        Me.Ecam_Table_no18.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Ecam_Table_no18.Location = New System.Drawing.Point(9, 608)
        Me.Ecam_Table_no18.MaxLength = 0
        Me.Ecam_Table_no18.Name = "Ecam_Table_no18"
        Me.Ecam_Table_no18.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Ecam_Table_no18.Size = New System.Drawing.Size(24, 22)
        Me.Ecam_Table_no18.TabIndex = 520
        Me.Ecam_Table_no18.Text = "18"
        '
        'Ecam_Table_Slave18
        '
        Me.Ecam_Table_Slave18.AcceptsReturn = True
        Me.Ecam_Table_Slave18.AutoSize = False
        Me.Ecam_Table_Slave18.BackColor = System.Drawing.SystemColors.Window
        Me.Ecam_Table_Slave18.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.Ecam_Table_Slave18.Enabled = False
        Me.Ecam_Table_Slave18.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Ecam_Table_Slave18.Location = New System.Drawing.Point(73, 608)
        Me.Ecam_Table_Slave18.MaxLength = 0
        Me.Ecam_Table_Slave18.Name = "Ecam_Table_Slave18"
        Me.Ecam_Table_Slave18.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Ecam_Table_Slave18.Size = New System.Drawing.Size(48, 22)
        Me.Ecam_Table_Slave18.TabIndex = 519
        Me.Ecam_Table_Slave18.Text = ""
        '
        'Ecam_Table_Master18
        '
        Me.Ecam_Table_Master18.AcceptsReturn = True
        Me.Ecam_Table_Master18.AutoSize = False
        Me.Ecam_Table_Master18.BackColor = System.Drawing.SystemColors.Window
        Me.Ecam_Table_Master18.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.Ecam_Table_Master18.Enabled = False
        Me.Ecam_Table_Master18.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Ecam_Table_Master18.Location = New System.Drawing.Point(41, 608)
        Me.Ecam_Table_Master18.MaxLength = 0
        Me.Ecam_Table_Master18.Name = "Ecam_Table_Master18"
        Me.Ecam_Table_Master18.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Ecam_Table_Master18.Size = New System.Drawing.Size(24, 22)
        Me.Ecam_Table_Master18.TabIndex = 518
        Me.Ecam_Table_Master18.Text = ""
        '
        'Ecam_Table_no17
        '
        Me.Ecam_Table_no17.AcceptsReturn = True
        Me.Ecam_Table_no17.AutoSize = False
        Me.Ecam_Table_no17.BackColor = System.Drawing.SystemColors.Window
        Me.Ecam_Table_no17.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.Ecam_Table_no17.Enabled = False
        Me.Ecam_Table_no17.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Ecam_Table_no17.Location = New System.Drawing.Point(9, 584)
        Me.Ecam_Table_no17.MaxLength = 0
        Me.Ecam_Table_no17.Name = "Ecam_Table_no17"
        Me.Ecam_Table_no17.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Ecam_Table_no17.Size = New System.Drawing.Size(24, 22)
        Me.Ecam_Table_no17.TabIndex = 517
        Me.Ecam_Table_no17.Text = "17"
        '
        'Ecam_Table_Slave17
        '
        Me.Ecam_Table_Slave17.AcceptsReturn = True
        Me.Ecam_Table_Slave17.AutoSize = False
        Me.Ecam_Table_Slave17.BackColor = System.Drawing.SystemColors.Window
        Me.Ecam_Table_Slave17.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.Ecam_Table_Slave17.Enabled = False
        Me.Ecam_Table_Slave17.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Ecam_Table_Slave17.Location = New System.Drawing.Point(73, 584)
        Me.Ecam_Table_Slave17.MaxLength = 0
        Me.Ecam_Table_Slave17.Name = "Ecam_Table_Slave17"
        Me.Ecam_Table_Slave17.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Ecam_Table_Slave17.Size = New System.Drawing.Size(48, 22)
        Me.Ecam_Table_Slave17.TabIndex = 516
        Me.Ecam_Table_Slave17.Text = ""
        '
        'Ecam_Table_Master17
        '
        Me.Ecam_Table_Master17.AcceptsReturn = True
        Me.Ecam_Table_Master17.AutoSize = False
        Me.Ecam_Table_Master17.BackColor = System.Drawing.SystemColors.Window
        Me.Ecam_Table_Master17.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.Ecam_Table_Master17.Enabled = False
        Me.Ecam_Table_Master17.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Ecam_Table_Master17.Location = New System.Drawing.Point(41, 584)
        Me.Ecam_Table_Master17.MaxLength = 0
        Me.Ecam_Table_Master17.Name = "Ecam_Table_Master17"
        Me.Ecam_Table_Master17.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Ecam_Table_Master17.Size = New System.Drawing.Size(24, 22)
        Me.Ecam_Table_Master17.TabIndex = 515
        Me.Ecam_Table_Master17.Text = ""
        '
        'Ecam_Table_no126
        '
        Me.Ecam_Table_no126.AcceptsReturn = True
        Me.Ecam_Table_no126.AutoSize = False
        Me.Ecam_Table_no126.BackColor = System.Drawing.SystemColors.Window
        Me.Ecam_Table_no126.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.Ecam_Table_no126.Enabled = False
        Me.Ecam_Table_no126.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Ecam_Table_no126.Location = New System.Drawing.Point(776, 464)
        Me.Ecam_Table_no126.MaxLength = 0
        Me.Ecam_Table_no126.Name = "Ecam_Table_no126"
        Me.Ecam_Table_no126.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Ecam_Table_no126.Size = New System.Drawing.Size(24, 22)
        Me.Ecam_Table_no126.TabIndex = 514
        Me.Ecam_Table_no126.Text = "126"
        '
        'Ecam_Table_Slave126
        '
        Me.Ecam_Table_Slave126.AcceptsReturn = True
        Me.Ecam_Table_Slave126.AutoSize = False
        Me.Ecam_Table_Slave126.BackColor = System.Drawing.SystemColors.Window
        Me.Ecam_Table_Slave126.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.Ecam_Table_Slave126.Enabled = False
        Me.Ecam_Table_Slave126.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Ecam_Table_Slave126.Location = New System.Drawing.Point(840, 464)
        Me.Ecam_Table_Slave126.MaxLength = 0
        Me.Ecam_Table_Slave126.Name = "Ecam_Table_Slave126"
        Me.Ecam_Table_Slave126.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Ecam_Table_Slave126.Size = New System.Drawing.Size(48, 22)
        Me.Ecam_Table_Slave126.TabIndex = 513
        Me.Ecam_Table_Slave126.Text = ""
        '
        'Ecam_Table_Master126
        '
        Me.Ecam_Table_Master126.AcceptsReturn = True
        Me.Ecam_Table_Master126.AutoSize = False
        Me.Ecam_Table_Master126.BackColor = System.Drawing.SystemColors.Window
        Me.Ecam_Table_Master126.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.Ecam_Table_Master126.Enabled = False
        Me.Ecam_Table_Master126.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Ecam_Table_Master126.Location = New System.Drawing.Point(808, 464)
        Me.Ecam_Table_Master126.MaxLength = 0
        Me.Ecam_Table_Master126.Name = "Ecam_Table_Master126"
        Me.Ecam_Table_Master126.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Ecam_Table_Master126.Size = New System.Drawing.Size(24, 22)
        Me.Ecam_Table_Master126.TabIndex = 512
        Me.Ecam_Table_Master126.Text = ""
        '
        'Ecam_Table_no125
        '
        Me.Ecam_Table_no125.AcceptsReturn = True
        Me.Ecam_Table_no125.AutoSize = False
        Me.Ecam_Table_no125.BackColor = System.Drawing.SystemColors.Window
        Me.Ecam_Table_no125.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.Ecam_Table_no125.Enabled = False
        Me.Ecam_Table_no125.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Ecam_Table_no125.Location = New System.Drawing.Point(776, 440)
        Me.Ecam_Table_no125.MaxLength = 0
        Me.Ecam_Table_no125.Name = "Ecam_Table_no125"
        Me.Ecam_Table_no125.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Ecam_Table_no125.Size = New System.Drawing.Size(24, 22)
        Me.Ecam_Table_no125.TabIndex = 511
        Me.Ecam_Table_no125.Text = "125"
        '
        'Ecam_Table_Slave125
        '
        Me.Ecam_Table_Slave125.AcceptsReturn = True
        Me.Ecam_Table_Slave125.AutoSize = False
        Me.Ecam_Table_Slave125.BackColor = System.Drawing.SystemColors.Window
        Me.Ecam_Table_Slave125.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.Ecam_Table_Slave125.Enabled = False
        Me.Ecam_Table_Slave125.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Ecam_Table_Slave125.Location = New System.Drawing.Point(840, 440)
        Me.Ecam_Table_Slave125.MaxLength = 0
        Me.Ecam_Table_Slave125.Name = "Ecam_Table_Slave125"
        Me.Ecam_Table_Slave125.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Ecam_Table_Slave125.Size = New System.Drawing.Size(48, 22)
        Me.Ecam_Table_Slave125.TabIndex = 510
        Me.Ecam_Table_Slave125.Text = ""
        '
        'Ecam_Table_Master125
        '
        Me.Ecam_Table_Master125.AcceptsReturn = True
        Me.Ecam_Table_Master125.AutoSize = False
        Me.Ecam_Table_Master125.BackColor = System.Drawing.SystemColors.Window
        Me.Ecam_Table_Master125.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.Ecam_Table_Master125.Enabled = False
        Me.Ecam_Table_Master125.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Ecam_Table_Master125.Location = New System.Drawing.Point(808, 440)
        Me.Ecam_Table_Master125.MaxLength = 0
        Me.Ecam_Table_Master125.Name = "Ecam_Table_Master125"
        Me.Ecam_Table_Master125.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Ecam_Table_Master125.Size = New System.Drawing.Size(24, 22)
        Me.Ecam_Table_Master125.TabIndex = 509
        Me.Ecam_Table_Master125.Text = ""
        '
        'Ecam_Table_no124
        '
        Me.Ecam_Table_no124.AcceptsReturn = True
        Me.Ecam_Table_no124.AutoSize = False
        Me.Ecam_Table_no124.BackColor = System.Drawing.SystemColors.Window
        Me.Ecam_Table_no124.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.Ecam_Table_no124.Enabled = False
        Me.Ecam_Table_no124.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Ecam_Table_no124.Location = New System.Drawing.Point(776, 416)
        Me.Ecam_Table_no124.MaxLength = 0
        Me.Ecam_Table_no124.Name = "Ecam_Table_no124"
        Me.Ecam_Table_no124.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Ecam_Table_no124.Size = New System.Drawing.Size(24, 22)
        Me.Ecam_Table_no124.TabIndex = 508
        Me.Ecam_Table_no124.Text = "124"
        '
        'Ecam_Table_Slave124
        '
        Me.Ecam_Table_Slave124.AcceptsReturn = True
        Me.Ecam_Table_Slave124.AutoSize = False
        Me.Ecam_Table_Slave124.BackColor = System.Drawing.SystemColors.Window
        Me.Ecam_Table_Slave124.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.Ecam_Table_Slave124.Enabled = False
        Me.Ecam_Table_Slave124.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Ecam_Table_Slave124.Location = New System.Drawing.Point(840, 416)
        Me.Ecam_Table_Slave124.MaxLength = 0
        Me.Ecam_Table_Slave124.Name = "Ecam_Table_Slave124"
        Me.Ecam_Table_Slave124.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Ecam_Table_Slave124.Size = New System.Drawing.Size(48, 22)
        Me.Ecam_Table_Slave124.TabIndex = 507
        Me.Ecam_Table_Slave124.Text = ""
        '
        'Ecam_Table_Master124
        '
        Me.Ecam_Table_Master124.AcceptsReturn = True
        Me.Ecam_Table_Master124.AutoSize = False
        Me.Ecam_Table_Master124.BackColor = System.Drawing.SystemColors.Window
        Me.Ecam_Table_Master124.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.Ecam_Table_Master124.Enabled = False
        Me.Ecam_Table_Master124.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Ecam_Table_Master124.Location = New System.Drawing.Point(808, 416)
        Me.Ecam_Table_Master124.MaxLength = 0
        Me.Ecam_Table_Master124.Name = "Ecam_Table_Master124"
        Me.Ecam_Table_Master124.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Ecam_Table_Master124.Size = New System.Drawing.Size(24, 22)
        Me.Ecam_Table_Master124.TabIndex = 506
        Me.Ecam_Table_Master124.Text = ""
        '
        'Ecam_Table_no123
        '
        Me.Ecam_Table_no123.AcceptsReturn = True
        Me.Ecam_Table_no123.AutoSize = False
        Me.Ecam_Table_no123.BackColor = System.Drawing.SystemColors.Window
        Me.Ecam_Table_no123.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.Ecam_Table_no123.Enabled = False
        Me.Ecam_Table_no123.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Ecam_Table_no123.Location = New System.Drawing.Point(776, 392)
        Me.Ecam_Table_no123.MaxLength = 0
        Me.Ecam_Table_no123.Name = "Ecam_Table_no123"
        Me.Ecam_Table_no123.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Ecam_Table_no123.Size = New System.Drawing.Size(24, 22)
        Me.Ecam_Table_no123.TabIndex = 505
        Me.Ecam_Table_no123.Text = "123"
        '
        'Ecam_Table_Slave123
        '
        Me.Ecam_Table_Slave123.AcceptsReturn = True
        Me.Ecam_Table_Slave123.AutoSize = False
        Me.Ecam_Table_Slave123.BackColor = System.Drawing.SystemColors.Window
        Me.Ecam_Table_Slave123.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.Ecam_Table_Slave123.Enabled = False
        Me.Ecam_Table_Slave123.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Ecam_Table_Slave123.Location = New System.Drawing.Point(840, 392)
        Me.Ecam_Table_Slave123.MaxLength = 0
        Me.Ecam_Table_Slave123.Name = "Ecam_Table_Slave123"
        Me.Ecam_Table_Slave123.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Ecam_Table_Slave123.Size = New System.Drawing.Size(48, 22)
        Me.Ecam_Table_Slave123.TabIndex = 504
        Me.Ecam_Table_Slave123.Text = ""
        '
        'Ecam_Table_Master123
        '
        Me.Ecam_Table_Master123.AcceptsReturn = True
        Me.Ecam_Table_Master123.AutoSize = False
        Me.Ecam_Table_Master123.BackColor = System.Drawing.SystemColors.Window
        Me.Ecam_Table_Master123.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.Ecam_Table_Master123.Enabled = False
        Me.Ecam_Table_Master123.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Ecam_Table_Master123.Location = New System.Drawing.Point(808, 392)
        Me.Ecam_Table_Master123.MaxLength = 0
        Me.Ecam_Table_Master123.Name = "Ecam_Table_Master123"
        Me.Ecam_Table_Master123.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Ecam_Table_Master123.Size = New System.Drawing.Size(24, 22)
        Me.Ecam_Table_Master123.TabIndex = 503
        Me.Ecam_Table_Master123.Text = ""

    End Sub

End Class
