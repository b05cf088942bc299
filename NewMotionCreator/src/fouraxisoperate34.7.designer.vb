Partial Class fouraxisoperate34
	Inherits System.Windows.Forms.Form
	<System.Diagnostics.DebuggerStepThrough()> _
	Private Sub InitializeComponentPart5()
        Me.GroupBox9.Controls.Add(Me.S_Deceleration_3)
        Me.GroupBox9.Controls.Add(Me.Label60)
        Me.GroupBox9.Controls.Add(Me.Label61)
        Me.GroupBox9.Controls.Add(Me.Label62)
        Me.GroupBox9.Controls.Add(Me.Label63)
        Me.GroupBox9.Controls.Add(Me.Label64)
        Me.GroupBox9.Controls.Add(Me.Position3_1)
        Me.GroupBox9.Controls.Add(Me.Position3_2)
        Me.GroupBox9.Controls.Add(Me.Distance3)
        Me.GroupBox9.Controls.Add(Me.cbo_Operation_Mode_3)
        Me.GroupBox9.Font = New System.Drawing.Font("Arial", 7.5!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox9.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.GroupBox9.Location = New System.Drawing.Point(8, 48)
        Me.GroupBox9.Name = "GroupBox9"
        Me.GroupBox9.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.GroupBox9.Size = New System.Drawing.Size(352, 64)
        Me.GroupBox9.TabIndex = 40
        Me.GroupBox9.TabStop = False
        Me.GroupBox9.Text = "Mode"
        '
        'S_Acceleration_3
        '
        Me.S_Acceleration_3.AcceptsReturn = True
        Me.S_Acceleration_3.AutoSize = False
        Me.S_Acceleration_3.BackColor = System.Drawing.SystemColors.Window
        Me.S_Acceleration_3.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.S_Acceleration_3.Font = New System.Drawing.Font("Arial", 9.0!)
        Me.S_Acceleration_3.ForeColor = System.Drawing.SystemColors.WindowText
        Me.S_Acceleration_3.Location = New System.Drawing.Point(304, 16)
        Me.S_Acceleration_3.MaxLength = 0
        Me.S_Acceleration_3.Name = "S_Acceleration_3"
        Me.S_Acceleration_3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.S_Acceleration_3.Size = New System.Drawing.Size(40, 16)
        Me.S_Acceleration_3.TabIndex = 107
        Me.S_Acceleration_3.Text = "0.1"
        Me.S_Acceleration_3.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'S_Deceleration_3
        '
        Me.S_Deceleration_3.AcceptsReturn = True
        Me.S_Deceleration_3.AutoSize = False
        Me.S_Deceleration_3.BackColor = System.Drawing.SystemColors.Window
        Me.S_Deceleration_3.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.S_Deceleration_3.Font = New System.Drawing.Font("Arial", 9.0!)
        Me.S_Deceleration_3.ForeColor = System.Drawing.SystemColors.WindowText
        Me.S_Deceleration_3.Location = New System.Drawing.Point(304, 40)
        Me.S_Deceleration_3.MaxLength = 0
        Me.S_Deceleration_3.Name = "S_Deceleration_3"
        Me.S_Deceleration_3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.S_Deceleration_3.Size = New System.Drawing.Size(40, 16)
        Me.S_Deceleration_3.TabIndex = 106
        Me.S_Deceleration_3.Text = "0.1"
        Me.S_Deceleration_3.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label60
        '
        Me.Label60.BackColor = System.Drawing.SystemColors.Control
        Me.Label60.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label60.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label60.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label60.Location = New System.Drawing.Point(240, 16)
        Me.Label60.Name = "Label60"
        Me.Label60.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label60.Size = New System.Drawing.Size(64, 19)
        Me.Label60.TabIndex = 109
        Me.Label60.Text = "Sacc(pps)"
        '
        'Label61
        '
        Me.Label61.BackColor = System.Drawing.SystemColors.Control
        Me.Label61.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label61.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label61.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label61.Location = New System.Drawing.Point(240, 40)
        Me.Label61.Name = "Label61"
        Me.Label61.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label61.Size = New System.Drawing.Size(64, 20)
        Me.Label61.TabIndex = 108
        Me.Label61.Text = "Sdec(pps)"
        '
        'Label62
        '
        Me.Label62.BackColor = System.Drawing.SystemColors.Control
        Me.Label62.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label62.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label62.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label62.Location = New System.Drawing.Point(8, 40)
        Me.Label62.Name = "Label62"
        Me.Label62.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label62.Size = New System.Drawing.Size(56, 16)
        Me.Label62.TabIndex = 105
        Me.Label62.Text = "Position1:"
        '
        'Label63
        '
        Me.Label63.BackColor = System.Drawing.SystemColors.Control
        Me.Label63.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label63.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label63.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label63.Location = New System.Drawing.Point(128, 40)
        Me.Label63.Name = "Label63"
        Me.Label63.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label63.Size = New System.Drawing.Size(56, 16)
        Me.Label63.TabIndex = 104
        Me.Label63.Text = "Position2:"
        '
        'Label64
        '
        Me.Label64.BackColor = System.Drawing.SystemColors.Control
        Me.Label64.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label64.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label64.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label64.Location = New System.Drawing.Point(128, 16)
        Me.Label64.Name = "Label64"
        Me.Label64.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label64.Size = New System.Drawing.Size(56, 19)
        Me.Label64.TabIndex = 103
        Me.Label64.Text = "Distance :"
        '
        'Position3_1
        '
        Me.Position3_1.AcceptsReturn = True
        Me.Position3_1.AutoSize = False
        Me.Position3_1.BackColor = System.Drawing.SystemColors.Window
        Me.Position3_1.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.Position3_1.Font = New System.Drawing.Font("Arial", 9.0!)
        Me.Position3_1.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Position3_1.Location = New System.Drawing.Point(64, 40)
        Me.Position3_1.MaxLength = 0
        Me.Position3_1.Name = "Position3_1"
        Me.Position3_1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Position3_1.Size = New System.Drawing.Size(64, 16)
        Me.Position3_1.TabIndex = 100
        Me.Position3_1.Text = "0"
        Me.Position3_1.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Position3_2
        '
        Me.Position3_2.AcceptsReturn = True
        Me.Position3_2.AutoSize = False
        Me.Position3_2.BackColor = System.Drawing.SystemColors.Window
        Me.Position3_2.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.Position3_2.Font = New System.Drawing.Font("Arial", 9.0!)
        Me.Position3_2.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Position3_2.Location = New System.Drawing.Point(184, 40)
        Me.Position3_2.MaxLength = 0
        Me.Position3_2.Name = "Position3_2"
        Me.Position3_2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Position3_2.Size = New System.Drawing.Size(56, 16)
        Me.Position3_2.TabIndex = 97
        Me.Position3_2.Text = "0"
        Me.Position3_2.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Distance3
        '
        Me.Distance3.AcceptsReturn = True
        Me.Distance3.AutoSize = False
        Me.Distance3.BackColor = System.Drawing.SystemColors.Window
        Me.Distance3.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.Distance3.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Distance3.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Distance3.Location = New System.Drawing.Point(184, 18)
        Me.Distance3.MaxLength = 0
        Me.Distance3.Name = "Distance3"
        Me.Distance3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Distance3.Size = New System.Drawing.Size(56, 16)
        Me.Distance3.TabIndex = 42
        Me.Distance3.Text = "100000"
        Me.Distance3.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'cbo_Operation_Mode_3
        '
        Me.cbo_Operation_Mode_3.BackColor = System.Drawing.SystemColors.Window
        Me.cbo_Operation_Mode_3.Cursor = System.Windows.Forms.Cursors.Default
        Me.cbo_Operation_Mode_3.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbo_Operation_Mode_3.Font = New System.Drawing.Font("Arial", 7.5!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cbo_Operation_Mode_3.ForeColor = System.Drawing.SystemColors.WindowText
        Me.cbo_Operation_Mode_3.Items.AddRange(New Object() {"Absolute", "Relative"})
        Me.cbo_Operation_Mode_3.Location = New System.Drawing.Point(16, 16)
        Me.cbo_Operation_Mode_3.Name = "cbo_Operation_Mode_3"
        Me.cbo_Operation_Mode_3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cbo_Operation_Mode_3.Size = New System.Drawing.Size(112, 20)
        Me.cbo_Operation_Mode_3.TabIndex = 41
        '
        'Start_Velocity_3
        '
        Me.Start_Velocity_3.AcceptsReturn = True
        Me.Start_Velocity_3.AutoSize = False
        Me.Start_Velocity_3.BackColor = System.Drawing.SystemColors.Window
        Me.Start_Velocity_3.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.Start_Velocity_3.Font = New System.Drawing.Font("Arial", 9.0!)
        Me.Start_Velocity_3.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Start_Velocity_3.Location = New System.Drawing.Point(112, 16)
        Me.Start_Velocity_3.MaxLength = 0
        Me.Start_Velocity_3.Name = "Start_Velocity_3"
        Me.Start_Velocity_3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Start_Velocity_3.Size = New System.Drawing.Size(64, 16)
        Me.Start_Velocity_3.TabIndex = 34
        Me.Start_Velocity_3.Text = "100"
        Me.Start_Velocity_3.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Maximum_Velocity_3
        '
        Me.Maximum_Velocity_3.AcceptsReturn = True
        Me.Maximum_Velocity_3.AutoSize = False
        Me.Maximum_Velocity_3.BackColor = System.Drawing.SystemColors.Window
        Me.Maximum_Velocity_3.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.Maximum_Velocity_3.Font = New System.Drawing.Font("Arial", 9.0!)
        Me.Maximum_Velocity_3.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Maximum_Velocity_3.Location = New System.Drawing.Point(112, 32)
        Me.Maximum_Velocity_3.MaxLength = 0
        Me.Maximum_Velocity_3.Name = "Maximum_Velocity_3"
        Me.Maximum_Velocity_3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Maximum_Velocity_3.Size = New System.Drawing.Size(64, 16)
        Me.Maximum_Velocity_3.TabIndex = 33
        Me.Maximum_Velocity_3.Text = "1000"
        Me.Maximum_Velocity_3.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'T_Acceleration_3
        '
        Me.T_Acceleration_3.AcceptsReturn = True
        Me.T_Acceleration_3.AutoSize = False
        Me.T_Acceleration_3.BackColor = System.Drawing.SystemColors.Window
        Me.T_Acceleration_3.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.T_Acceleration_3.Font = New System.Drawing.Font("Arial", 9.0!)
        Me.T_Acceleration_3.ForeColor = System.Drawing.SystemColors.WindowText
        Me.T_Acceleration_3.Location = New System.Drawing.Point(224, 16)
        Me.T_Acceleration_3.MaxLength = 0
        Me.T_Acceleration_3.Name = "T_Acceleration_3"
        Me.T_Acceleration_3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.T_Acceleration_3.Size = New System.Drawing.Size(40, 16)
        Me.T_Acceleration_3.TabIndex = 32
        Me.T_Acceleration_3.Text = "0.1"
        Me.T_Acceleration_3.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'T_Deceleration_3
        '
        Me.T_Deceleration_3.AcceptsReturn = True
        Me.T_Deceleration_3.AutoSize = False
        Me.T_Deceleration_3.BackColor = System.Drawing.SystemColors.Window
        Me.T_Deceleration_3.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.T_Deceleration_3.Font = New System.Drawing.Font("Arial", 9.0!)
        Me.T_Deceleration_3.ForeColor = System.Drawing.SystemColors.WindowText
        Me.T_Deceleration_3.Location = New System.Drawing.Point(312, 16)
        Me.T_Deceleration_3.MaxLength = 0
        Me.T_Deceleration_3.Name = "T_Deceleration_3"
        Me.T_Deceleration_3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.T_Deceleration_3.Size = New System.Drawing.Size(40, 16)
        Me.T_Deceleration_3.TabIndex = 31
        Me.T_Deceleration_3.Text = "0.1"
        Me.T_Deceleration_3.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label65
        '
        Me.Label65.BackColor = System.Drawing.SystemColors.Control
        Me.Label65.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label65.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label65.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label65.Location = New System.Drawing.Point(8, 16)
        Me.Label65.Name = "Label65"
        Me.Label65.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label65.Size = New System.Drawing.Size(120, 19)
        Me.Label65.TabIndex = 56
        Me.Label65.Text = "Start Velocity(pps) :"
        '
        'Label66
        '
        Me.Label66.BackColor = System.Drawing.SystemColors.Control
        Me.Label66.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label66.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label66.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label66.Location = New System.Drawing.Point(8, 32)
        Me.Label66.Name = "Label66"
        Me.Label66.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label66.Size = New System.Drawing.Size(112, 20)
        Me.Label66.TabIndex = 55
        Me.Label66.Text = "Max Velocity(pps) :"
        '
        'Label67
        '
        Me.Label67.BackColor = System.Drawing.SystemColors.Control
        Me.Label67.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label67.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label67.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label67.Location = New System.Drawing.Point(176, 16)
        Me.Label67.Name = "Label67"
        Me.Label67.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label67.Size = New System.Drawing.Size(56, 19)
        Me.Label67.TabIndex = 54
        Me.Label67.Text = "Tacc(s)"
        '
        'Label68
        '
        Me.Label68.BackColor = System.Drawing.SystemColors.Control
        Me.Label68.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label68.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label68.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label68.Location = New System.Drawing.Point(264, 16)
        Me.Label68.Name = "Label68"
        Me.Label68.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label68.Size = New System.Drawing.Size(64, 20)
        Me.Label68.TabIndex = 53
        Me.Label68.Text = "Tdec(s)"
        '
        'GroupBox10
        '
        Me.GroupBox10.BackColor = System.Drawing.SystemColors.Control
        Me.GroupBox10.Controls.Add(Me.grp_SVON_logic_C_1)
        Me.GroupBox10.Controls.Add(Me.grp_SVON_logic_C_0)
        Me.GroupBox10.Font = New System.Drawing.Font("Arial", 7.5!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox10.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.GroupBox10.Location = New System.Drawing.Point(184, 112)
        Me.GroupBox10.Name = "GroupBox10"
        Me.GroupBox10.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.GroupBox10.Size = New System.Drawing.Size(104, 40)
        Me.GroupBox10.TabIndex = 111
        Me.GroupBox10.TabStop = False
        Me.GroupBox10.Text = "Servo On"
        '
        'grp_SVON_logic_C_1
        '
        Me.grp_SVON_logic_C_1.BackColor = System.Drawing.SystemColors.Control
        Me.grp_SVON_logic_C_1.Checked = True
        Me.grp_SVON_logic_C_1.Cursor = System.Windows.Forms.Cursors.Default
        Me.grp_SVON_logic_C_1.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.grp_SVON_logic_C_1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.grp_SVON_logic_C_1.Location = New System.Drawing.Point(56, 16)
        Me.grp_SVON_logic_C_1.Name = "grp_SVON_logic_C_1"
        Me.grp_SVON_logic_C_1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.grp_SVON_logic_C_1.Size = New System.Drawing.Size(48, 15)
        Me.grp_SVON_logic_C_1.TabIndex = 38
        Me.grp_SVON_logic_C_1.TabStop = True
        Me.grp_SVON_logic_C_1.Text = "Low"
        '
        'grp_SVON_logic_C_0
        '
        Me.grp_SVON_logic_C_0.BackColor = System.Drawing.SystemColors.Control
        Me.grp_SVON_logic_C_0.Cursor = System.Windows.Forms.Cursors.Default
        Me.grp_SVON_logic_C_0.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.grp_SVON_logic_C_0.ForeColor = System.Drawing.SystemColors.ControlText
        Me.grp_SVON_logic_C_0.Location = New System.Drawing.Point(8, 16)
        Me.grp_SVON_logic_C_0.Name = "grp_SVON_logic_C_0"
        Me.grp_SVON_logic_C_0.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.grp_SVON_logic_C_0.Size = New System.Drawing.Size(56, 15)
        Me.grp_SVON_logic_C_0.TabIndex = 37
        Me.grp_SVON_logic_C_0.TabStop = True
        Me.grp_SVON_logic_C_0.Text = "High"
        '
        'GroupBox11
        '
        Me.GroupBox11.BackColor = System.Drawing.SystemColors.Control
        Me.GroupBox11.Controls.Add(Me.Repeat_Mode_ON_3)
        Me.GroupBox11.Controls.Add(Me.Repeat_Mode_OFF_3)
        Me.GroupBox11.Font = New System.Drawing.Font("Arial", 7.5!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox11.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.GroupBox11.Location = New System.Drawing.Point(8, 112)
        Me.GroupBox11.Name = "GroupBox11"
        Me.GroupBox11.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.GroupBox11.Size = New System.Drawing.Size(96, 40)
        Me.GroupBox11.TabIndex = 36
        Me.GroupBox11.TabStop = False
        Me.GroupBox11.Text = "Repeat Mode"
        '
        'Repeat_Mode_ON_3
        '
        Me.Repeat_Mode_ON_3.BackColor = System.Drawing.SystemColors.Control
        Me.Repeat_Mode_ON_3.Checked = True
        Me.Repeat_Mode_ON_3.Cursor = System.Windows.Forms.Cursors.Default
        Me.Repeat_Mode_ON_3.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Repeat_Mode_ON_3.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Repeat_Mode_ON_3.Location = New System.Drawing.Point(48, 16)
        Me.Repeat_Mode_ON_3.Name = "Repeat_Mode_ON_3"
        Me.Repeat_Mode_ON_3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Repeat_Mode_ON_3.Size = New System.Drawing.Size(48, 15)
        Me.Repeat_Mode_ON_3.TabIndex = 38
        Me.Repeat_Mode_ON_3.TabStop = True
        Me.Repeat_Mode_ON_3.Text = "ON"
        '
        'Repeat_Mode_OFF_3
        '
        Me.Repeat_Mode_OFF_3.BackColor = System.Drawing.SystemColors.Control
        Me.Repeat_Mode_OFF_3.Cursor = System.Windows.Forms.Cursors.Default
        Me.Repeat_Mode_OFF_3.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Repeat_Mode_OFF_3.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Repeat_Mode_OFF_3.Location = New System.Drawing.Point(8, 16)
        Me.Repeat_Mode_OFF_3.Name = "Repeat_Mode_OFF_3"
        Me.Repeat_Mode_OFF_3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Repeat_Mode_OFF_3.Size = New System.Drawing.Size(40, 15)
        Me.Repeat_Mode_OFF_3.TabIndex = 37
        Me.Repeat_Mode_OFF_3.TabStop = True
        Me.Repeat_Mode_OFF_3.Text = "Off"
        '
        'GroupBox12
        '
        Me.GroupBox12.BackColor = System.Drawing.SystemColors.Control
        Me.GroupBox12.Controls.Add(Me.Vel_S_Curve_3)
        Me.GroupBox12.Controls.Add(Me.Vel_T_Curve_3)
        Me.GroupBox12.Font = New System.Drawing.Font("Arial", 7.5!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox12.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.GroupBox12.Location = New System.Drawing.Point(104, 112)
        Me.GroupBox12.Name = "GroupBox12"
        Me.GroupBox12.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.GroupBox12.Size = New System.Drawing.Size(80, 40)
        Me.GroupBox12.TabIndex = 94
        Me.GroupBox12.TabStop = False
        Me.GroupBox12.Text = "Vel. Profile"
        '
        'Vel_S_Curve_3
        '
        Me.Vel_S_Curve_3.BackColor = System.Drawing.SystemColors.Control
        Me.Vel_S_Curve_3.Checked = True
        Me.Vel_S_Curve_3.Cursor = System.Windows.Forms.Cursors.Default
        Me.Vel_S_Curve_3.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Vel_S_Curve_3.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Vel_S_Curve_3.Location = New System.Drawing.Point(40, 16)
        Me.Vel_S_Curve_3.Name = "Vel_S_Curve_3"
        Me.Vel_S_Curve_3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Vel_S_Curve_3.Size = New System.Drawing.Size(32, 15)
        Me.Vel_S_Curve_3.TabIndex = 38
        Me.Vel_S_Curve_3.TabStop = True
        Me.Vel_S_Curve_3.Text = "S"
        '
        'Vel_T_Curve_3
        '
        Me.Vel_T_Curve_3.BackColor = System.Drawing.SystemColors.Control
        Me.Vel_T_Curve_3.Cursor = System.Windows.Forms.Cursors.Default
        Me.Vel_T_Curve_3.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Vel_T_Curve_3.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Vel_T_Curve_3.Location = New System.Drawing.Point(8, 16)
        Me.Vel_T_Curve_3.Name = "Vel_T_Curve_3"
        Me.Vel_T_Curve_3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Vel_T_Curve_3.Size = New System.Drawing.Size(40, 15)
        Me.Vel_T_Curve_3.TabIndex = 37
        Me.Vel_T_Curve_3.TabStop = True
        Me.Vel_T_Curve_3.Text = "T"
        '
        'Frame12
        '
        Me.Frame12.BackColor = System.Drawing.SystemColors.Control
        Me.Frame12.Controls.Add(Me.Label69)
        Me.Frame12.Controls.Add(Me.Label70)
        Me.Frame12.Controls.Add(Me.Label71)
        Me.Frame12.Controls.Add(Me.Label72)
        Me.Frame12.Controls.Add(Me.Label73)
        Me.Frame12.Controls.Add(Me.Label74)
        Me.Frame12.Controls.Add(Me.Label75)
        Me.Frame12.Controls.Add(Me.Label76)
        Me.Frame12.Controls.Add(Me.Label77)
        Me.Frame12.Controls.Add(Me.Label78)
        Me.Frame12.Controls.Add(Me.IO_Status_INP4)
        Me.Frame12.Controls.Add(Me.IO_Status_ALM4)
        Me.Frame12.Controls.Add(Me.IO_Status_SVON4)
        Me.Frame12.Controls.Add(Me.IO_Status_RDY4)
        Me.Frame12.Controls.Add(Me.IO_Status_MSD4)
        Me.Frame12.Controls.Add(Me.IO_Status_ORG4)
        Me.Frame12.Controls.Add(Me.IO_Status_EZ4)
        Me.Frame12.Controls.Add(Me.IO_Status_PEL4)
        Me.Frame12.Controls.Add(Me.IO_Status_MEL4)
        Me.Frame12.Controls.Add(Me.IO_Status_PSD4)
        Me.Frame12.Controls.Add(Me.Move_Delay_4)
        Me.Frame12.Controls.Add(Me.Label79)
        Me.Frame12.Controls.Add(Me.Next_Axis_4)
        Me.Frame12.Controls.Add(Me.Next_Card_4)
        Me.Frame12.Controls.Add(Me.GroupBox13)
        Me.Frame12.Controls.Add(Me.Start_Velocity_4)
        Me.Frame12.Controls.Add(Me.Maximum_Velocity_4)
        Me.Frame12.Controls.Add(Me.T_Acceleration_4)
        Me.Frame12.Controls.Add(Me.T_Deceleration_4)
        Me.Frame12.Controls.Add(Me.Label87)
        Me.Frame12.Controls.Add(Me.Label88)
        Me.Frame12.Controls.Add(Me.Label89)
        Me.Frame12.Controls.Add(Me.Label90)
        Me.Frame12.Controls.Add(Me.GroupBox14)
        Me.Frame12.Controls.Add(Me.GroupBox15)
        Me.Frame12.Controls.Add(Me.GroupBox16)
        Me.Frame12.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Frame12.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Frame12.Location = New System.Drawing.Point(384, 200)
        Me.Frame12.Name = "Frame12"
        Me.Frame12.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Frame12.Size = New System.Drawing.Size(368, 192)
        Me.Frame12.TabIndex = 110
        Me.Frame12.TabStop = False
        Me.Frame12.Text = "Card 0 Axis 3"
        '
        'Label69
        '
        Me.Label69.BackColor = System.Drawing.SystemColors.Control
        Me.Label69.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label69.Font = New System.Drawing.Font("Times New Roman", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label69.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label69.Location = New System.Drawing.Point(272, 168)
        Me.Label69.Name = "Label69"
        Me.Label69.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label69.Size = New System.Drawing.Size(24, 16)
        Me.Label69.TabIndex = 151
        Me.Label69.Text = "INP"
        '
        'Label70
        '
        Me.Label70.BackColor = System.Drawing.SystemColors.Control
        Me.Label70.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label70.Font = New System.Drawing.Font("Times New Roman", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label70.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label70.Location = New System.Drawing.Point(176, 168)
        Me.Label70.Name = "Label70"
        Me.Label70.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label70.Size = New System.Drawing.Size(32, 16)
        Me.Label70.TabIndex = 150
        Me.Label70.Text = "ALM"
        '
        'Label71
        '
        Me.Label71.BackColor = System.Drawing.SystemColors.Control
        Me.Label71.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label71.Font = New System.Drawing.Font("Times New Roman", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label71.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label71.Location = New System.Drawing.Point(208, 168)
        Me.Label71.Name = "Label71"
        Me.Label71.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label71.Size = New System.Drawing.Size(40, 16)
        Me.Label71.TabIndex = 149
        Me.Label71.Text = "SVON"
        '
        'Label72
        '
        Me.Label72.BackColor = System.Drawing.SystemColors.Control
        Me.Label72.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label72.Font = New System.Drawing.Font("Times New Roman", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label72.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label72.Location = New System.Drawing.Point(248, 168)
        Me.Label72.Name = "Label72"
        Me.Label72.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label72.Size = New System.Drawing.Size(32, 16)
        Me.Label72.TabIndex = 148
        Me.Label72.Text = "RDY"
        '
        'Label73
        '
        Me.Label73.BackColor = System.Drawing.SystemColors.Control
        Me.Label73.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label73.Font = New System.Drawing.Font("Times New Roman", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label73.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label73.Location = New System.Drawing.Point(88, 168)
        Me.Label73.Name = "Label73"
        Me.Label73.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label73.Size = New System.Drawing.Size(32, 16)
        Me.Label73.TabIndex = 147
        Me.Label73.Text = "- SD"
        '
        'Label74
        '
        Me.Label74.BackColor = System.Drawing.SystemColors.Control
        Me.Label74.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label74.Font = New System.Drawing.Font("Times New Roman", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label74.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label74.Location = New System.Drawing.Point(120, 168)
        Me.Label74.Name = "Label74"
        Me.Label74.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label74.Size = New System.Drawing.Size(32, 16)
        Me.Label74.TabIndex = 146
        Me.Label74.Text = "ORG"
        '
        'Label75
        '
        Me.Label75.BackColor = System.Drawing.SystemColors.Control
        Me.Label75.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label75.Font = New System.Drawing.Font("Times New Roman", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label75.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label75.Location = New System.Drawing.Point(152, 168)
        Me.Label75.Name = "Label75"
        Me.Label75.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label75.Size = New System.Drawing.Size(20, 16)
        Me.Label75.TabIndex = 145
        Me.Label75.Text = "EZ"
        '
        'Label76
        '
        Me.Label76.BackColor = System.Drawing.SystemColors.Control
        Me.Label76.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label76.Font = New System.Drawing.Font("Times New Roman", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label76.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label76.Location = New System.Drawing.Point(0, 168)
        Me.Label76.Name = "Label76"
        Me.Label76.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label76.Size = New System.Drawing.Size(32, 16)
        Me.Label76.TabIndex = 144
        Me.Label76.Text = "+ EL"
        '
        'Label77
        '
        Me.Label77.BackColor = System.Drawing.SystemColors.Control
        Me.Label77.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label77.Font = New System.Drawing.Font("Times New Roman", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label77.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label77.Location = New System.Drawing.Point(32, 168)
        Me.Label77.Name = "Label77"
        Me.Label77.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label77.Size = New System.Drawing.Size(32, 16)
        Me.Label77.TabIndex = 143
        Me.Label77.Text = "- EL"
        '
        'Label78
        '
        Me.Label78.BackColor = System.Drawing.SystemColors.Control
        Me.Label78.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label78.Font = New System.Drawing.Font("Times New Roman", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label78.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label78.Location = New System.Drawing.Point(56, 168)
        Me.Label78.Name = "Label78"
        Me.Label78.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label78.Size = New System.Drawing.Size(32, 16)
        Me.Label78.TabIndex = 142
        Me.Label78.Text = "+ SD"
        '
        'IO_Status_INP4
        '
        Me.IO_Status_INP4.BackColor = System.Drawing.Color.Black
        Me.IO_Status_INP4.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.IO_Status_INP4.Cursor = System.Windows.Forms.Cursors.Default
        Me.IO_Status_INP4.ForeColor = System.Drawing.SystemColors.ControlText
        Me.IO_Status_INP4.Location = New System.Drawing.Point(272, 152)
        Me.IO_Status_INP4.Name = "IO_Status_INP4"
        Me.IO_Status_INP4.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.IO_Status_INP4.Size = New System.Drawing.Size(17, 16)
        Me.IO_Status_INP4.TabIndex = 141
        Me.IO_Status_INP4.TabStop = False
        '
        'IO_Status_ALM4
        '
        Me.IO_Status_ALM4.BackColor = System.Drawing.Color.Black
        Me.IO_Status_ALM4.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.IO_Status_ALM4.Cursor = System.Windows.Forms.Cursors.Default
        Me.IO_Status_ALM4.ForeColor = System.Drawing.SystemColors.ControlText
        Me.IO_Status_ALM4.Location = New System.Drawing.Point(184, 152)
        Me.IO_Status_ALM4.Name = "IO_Status_ALM4"
        Me.IO_Status_ALM4.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.IO_Status_ALM4.Size = New System.Drawing.Size(17, 16)
        Me.IO_Status_ALM4.TabIndex = 140
        Me.IO_Status_ALM4.TabStop = False
        '
        'IO_Status_SVON4
        '
        Me.IO_Status_SVON4.BackColor = System.Drawing.Color.Black
        Me.IO_Status_SVON4.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.IO_Status_SVON4.Cursor = System.Windows.Forms.Cursors.Default
        Me.IO_Status_SVON4.ForeColor = System.Drawing.SystemColors.ControlText
        Me.IO_Status_SVON4.Location = New System.Drawing.Point(216, 152)
        Me.IO_Status_SVON4.Name = "IO_Status_SVON4"
        Me.IO_Status_SVON4.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.IO_Status_SVON4.Size = New System.Drawing.Size(17, 16)
        Me.IO_Status_SVON4.TabIndex = 139
        Me.IO_Status_SVON4.TabStop = False
        '
        'IO_Status_RDY4
        '
        Me.IO_Status_RDY4.BackColor = System.Drawing.Color.Black
        Me.IO_Status_RDY4.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.IO_Status_RDY4.Cursor = System.Windows.Forms.Cursors.Default
        Me.IO_Status_RDY4.ForeColor = System.Drawing.SystemColors.ControlText
        Me.IO_Status_RDY4.Location = New System.Drawing.Point(248, 152)
        Me.IO_Status_RDY4.Name = "IO_Status_RDY4"
        Me.IO_Status_RDY4.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.IO_Status_RDY4.Size = New System.Drawing.Size(17, 16)
        Me.IO_Status_RDY4.TabIndex = 138
        Me.IO_Status_RDY4.TabStop = False
        '
        'IO_Status_MSD4
        '
        Me.IO_Status_MSD4.BackColor = System.Drawing.Color.Black
        Me.IO_Status_MSD4.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.IO_Status_MSD4.Cursor = System.Windows.Forms.Cursors.Default
        Me.IO_Status_MSD4.ForeColor = System.Drawing.SystemColors.ControlText
        Me.IO_Status_MSD4.Location = New System.Drawing.Point(96, 152)
        Me.IO_Status_MSD4.Name = "IO_Status_MSD4"
        Me.IO_Status_MSD4.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.IO_Status_MSD4.Size = New System.Drawing.Size(17, 16)
        Me.IO_Status_MSD4.TabIndex = 137
        Me.IO_Status_MSD4.TabStop = False
        '
        'IO_Status_ORG4
        '
        Me.IO_Status_ORG4.BackColor = System.Drawing.Color.Black
        Me.IO_Status_ORG4.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.IO_Status_ORG4.Cursor = System.Windows.Forms.Cursors.Default
        Me.IO_Status_ORG4.ForeColor = System.Drawing.SystemColors.ControlText
        Me.IO_Status_ORG4.Location = New System.Drawing.Point(128, 152)
        Me.IO_Status_ORG4.Name = "IO_Status_ORG4"
        Me.IO_Status_ORG4.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.IO_Status_ORG4.Size = New System.Drawing.Size(17, 16)
        Me.IO_Status_ORG4.TabIndex = 136
        Me.IO_Status_ORG4.TabStop = False
        '
        'IO_Status_EZ4
        '
        Me.IO_Status_EZ4.BackColor = System.Drawing.Color.Black
        Me.IO_Status_EZ4.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.IO_Status_EZ4.Cursor = System.Windows.Forms.Cursors.Default
        Me.IO_Status_EZ4.ForeColor = System.Drawing.SystemColors.ControlText
        Me.IO_Status_EZ4.Location = New System.Drawing.Point(152, 152)
        Me.IO_Status_EZ4.Name = "IO_Status_EZ4"
        Me.IO_Status_EZ4.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.IO_Status_EZ4.Size = New System.Drawing.Size(17, 16)
        Me.IO_Status_EZ4.TabIndex = 135
        Me.IO_Status_EZ4.TabStop = False
        '
        'IO_Status_PEL4
        '
        Me.IO_Status_PEL4.BackColor = System.Drawing.Color.Black
        Me.IO_Status_PEL4.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.IO_Status_PEL4.Cursor = System.Windows.Forms.Cursors.Default
        Me.IO_Status_PEL4.ForeColor = System.Drawing.SystemColors.ControlText
        Me.IO_Status_PEL4.Location = New System.Drawing.Point(8, 152)
        Me.IO_Status_PEL4.Name = "IO_Status_PEL4"
        Me.IO_Status_PEL4.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.IO_Status_PEL4.Size = New System.Drawing.Size(17, 16)
        Me.IO_Status_PEL4.TabIndex = 134
        Me.IO_Status_PEL4.TabStop = False
        '
        'IO_Status_MEL4
        '
        Me.IO_Status_MEL4.BackColor = System.Drawing.Color.Black
    End Sub
End Class
