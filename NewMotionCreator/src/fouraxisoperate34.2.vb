Partial Friend Class fouraxisoperate34
	Inherits System.Windows.Forms.Form
#Region "Windows Form Designer generated code "
	<System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponentPart3()
		Me._Label25_0.Text = "Max Velocity(pps) :"
		Me.Accel_Label.BackColor = System.Drawing.SystemColors.Control
		Me.Accel_Label.Cursor = System.Windows.Forms.Cursors.Default
		Me.Accel_Label.Font = New System.Drawing.Font("Arial", 9!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Accel_Label.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Accel_Label.Location = New System.Drawing.Point(176, 16)
		Me.Accel_Label.Name = "Accel_Label"
		Me.Accel_Label.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Accel_Label.Size = New System.Drawing.Size(56, 19)
		Me.Accel_Label.TabIndex = 54
		Me.Accel_Label.Text = "Tacc(s)"
		Me.Decel_Label.BackColor = System.Drawing.SystemColors.Control
		Me.Decel_Label.Cursor = System.Windows.Forms.Cursors.Default
		Me.Decel_Label.Font = New System.Drawing.Font("Arial", 9!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Decel_Label.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Decel_Label.Location = New System.Drawing.Point(264, 16)
		Me.Decel_Label.Name = "Decel_Label"
		Me.Decel_Label.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Decel_Label.Size = New System.Drawing.Size(64, 20)
		Me.Decel_Label.TabIndex = 53
		Me.Decel_Label.Text = "Tdec(s)"
		Me.GroupBox6.BackColor = System.Drawing.SystemColors.Control
		Me.GroupBox6.Controls.Add(Me.grp_SVON_logic_B_1)
		Me.GroupBox6.Controls.Add(Me.grp_SVON_logic_B_0)
		Me.GroupBox6.Font = New System.Drawing.Font("Arial", 7.5!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.GroupBox6.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
		Me.GroupBox6.Location = New System.Drawing.Point(184, 112)
		Me.GroupBox6.Name = "GroupBox6"
		Me.GroupBox6.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.GroupBox6.Size = New System.Drawing.Size(104, 40)
		Me.GroupBox6.TabIndex = 111
		Me.GroupBox6.TabStop = False
		Me.GroupBox6.Text = "Servo On"
		Me.grp_SVON_logic_B_1.BackColor = System.Drawing.SystemColors.Control
		Me.grp_SVON_logic_B_1.Checked = True
		Me.grp_SVON_logic_B_1.Cursor = System.Windows.Forms.Cursors.Default
		Me.grp_SVON_logic_B_1.Font = New System.Drawing.Font("Arial", 9!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.grp_SVON_logic_B_1.ForeColor = System.Drawing.SystemColors.ControlText
		Me.grp_SVON_logic_B_1.Location = New System.Drawing.Point(56, 16)
		Me.grp_SVON_logic_B_1.Name = "grp_SVON_logic_B_1"
		Me.grp_SVON_logic_B_1.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.grp_SVON_logic_B_1.Size = New System.Drawing.Size(48, 15)
		Me.grp_SVON_logic_B_1.TabIndex = 38
		Me.grp_SVON_logic_B_1.TabStop = True
		Me.grp_SVON_logic_B_1.Text = "Low"
		Me.grp_SVON_logic_B_0.BackColor = System.Drawing.SystemColors.Control
		Me.grp_SVON_logic_B_0.Cursor = System.Windows.Forms.Cursors.Default
		Me.grp_SVON_logic_B_0.Font = New System.Drawing.Font("Arial", 9!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.grp_SVON_logic_B_0.ForeColor = System.Drawing.SystemColors.ControlText
		Me.grp_SVON_logic_B_0.Location = New System.Drawing.Point(8, 16)
		Me.grp_SVON_logic_B_0.Name = "grp_SVON_logic_B_0"
		Me.grp_SVON_logic_B_0.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.grp_SVON_logic_B_0.Size = New System.Drawing.Size(56, 15)
		Me.grp_SVON_logic_B_0.TabIndex = 37
		Me.grp_SVON_logic_B_0.TabStop = True
		Me.grp_SVON_logic_B_0.Text = "High"
		Me._Frame5_1.BackColor = System.Drawing.SystemColors.Control
		Me._Frame5_1.Controls.Add(Me.Repeat_Mode_ON_2)
		Me._Frame5_1.Controls.Add(Me.Repeat_Mode_OFF_2)
		Me._Frame5_1.Font = New System.Drawing.Font("Arial", 7.5!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me._Frame5_1.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
		Me._Frame5_1.Location = New System.Drawing.Point(8, 112)
		Me._Frame5_1.Name = "_Frame5_1"
		Me._Frame5_1.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._Frame5_1.Size = New System.Drawing.Size(96, 40)
		Me._Frame5_1.TabIndex = 36
		Me._Frame5_1.TabStop = False
		Me._Frame5_1.Text = "Repeat Mode"
		Me.Repeat_Mode_ON_2.BackColor = System.Drawing.SystemColors.Control
		Me.Repeat_Mode_ON_2.Checked = True
		Me.Repeat_Mode_ON_2.Cursor = System.Windows.Forms.Cursors.Default
		Me.Repeat_Mode_ON_2.Font = New System.Drawing.Font("Arial", 9!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Repeat_Mode_ON_2.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Repeat_Mode_ON_2.Location = New System.Drawing.Point(48, 16)
		Me.Repeat_Mode_ON_2.Name = "Repeat_Mode_ON_2"
		Me.Repeat_Mode_ON_2.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Repeat_Mode_ON_2.Size = New System.Drawing.Size(48, 15)
		Me.Repeat_Mode_ON_2.TabIndex = 38
		Me.Repeat_Mode_ON_2.TabStop = True
		Me.Repeat_Mode_ON_2.Text = "ON"
		Me.Repeat_Mode_OFF_2.BackColor = System.Drawing.SystemColors.Control
		Me.Repeat_Mode_OFF_2.Cursor = System.Windows.Forms.Cursors.Default
		Me.Repeat_Mode_OFF_2.Font = New System.Drawing.Font("Arial", 9!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Repeat_Mode_OFF_2.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Repeat_Mode_OFF_2.Location = New System.Drawing.Point(8, 16)
		Me.Repeat_Mode_OFF_2.Name = "Repeat_Mode_OFF_2"
		Me.Repeat_Mode_OFF_2.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Repeat_Mode_OFF_2.Size = New System.Drawing.Size(40, 15)
		Me.Repeat_Mode_OFF_2.TabIndex = 37
		Me.Repeat_Mode_OFF_2.TabStop = True
		Me.Repeat_Mode_OFF_2.Text = "Off"
		Me.GroupBox2.BackColor = System.Drawing.SystemColors.Control
		Me.GroupBox2.Controls.Add(Me.Vel_S_Curve_2)
		Me.GroupBox2.Controls.Add(Me.Vel_T_Curve_2)
		Me.GroupBox2.Font = New System.Drawing.Font("Arial", 7.5!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.GroupBox2.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
		Me.GroupBox2.Location = New System.Drawing.Point(104, 112)
		Me.GroupBox2.Name = "GroupBox2"
		Me.GroupBox2.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.GroupBox2.Size = New System.Drawing.Size(80, 40)
		Me.GroupBox2.TabIndex = 94
		Me.GroupBox2.TabStop = False
		Me.GroupBox2.Text = "Vel. Profile"
		Me.Vel_S_Curve_2.BackColor = System.Drawing.SystemColors.Control
		Me.Vel_S_Curve_2.Checked = True
		Me.Vel_S_Curve_2.Cursor = System.Windows.Forms.Cursors.Default
		Me.Vel_S_Curve_2.Font = New System.Drawing.Font("Arial", 9!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Vel_S_Curve_2.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Vel_S_Curve_2.Location = New System.Drawing.Point(40, 16)
		Me.Vel_S_Curve_2.Name = "Vel_S_Curve_2"
		Me.Vel_S_Curve_2.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Vel_S_Curve_2.Size = New System.Drawing.Size(32, 15)
		Me.Vel_S_Curve_2.TabIndex = 38
		Me.Vel_S_Curve_2.TabStop = True
		Me.Vel_S_Curve_2.Text = "S"
		Me.Vel_T_Curve_2.BackColor = System.Drawing.SystemColors.Control
		Me.Vel_T_Curve_2.Cursor = System.Windows.Forms.Cursors.Default
		Me.Vel_T_Curve_2.Font = New System.Drawing.Font("Arial", 9!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Vel_T_Curve_2.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Vel_T_Curve_2.Location = New System.Drawing.Point(8, 16)
		Me.Vel_T_Curve_2.Name = "Vel_T_Curve_2"
		Me.Vel_T_Curve_2.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Vel_T_Curve_2.Size = New System.Drawing.Size(40, 15)
		Me.Vel_T_Curve_2.TabIndex = 37
		Me.Vel_T_Curve_2.TabStop = True
		Me.Vel_T_Curve_2.Text = "T"
		Me.Frame6.BackColor = System.Drawing.SystemColors.Control
		Me.Frame6.Controls.Add(Me.Label42)
		Me.Frame6.Controls.Add(Me.Label18)
		Me.Frame6.Controls.Add(Me.Label19)
		Me.Frame6.Controls.Add(Me.Label22)
		Me.Frame6.Controls.Add(Me.Label15)
		Me.Frame6.Controls.Add(Me.Label16)
		Me.Frame6.Controls.Add(Me.Label17)
		Me.Frame6.Controls.Add(Me.Label4)
		Me.Frame6.Controls.Add(Me.Label8)
		Me.Frame6.Controls.Add(Me.Label13)
		Me.Frame6.Controls.Add(Me.IO_Status_INP1)
		Me.Frame6.Controls.Add(Me.IO_Status_ALM1)
		Me.Frame6.Controls.Add(Me.IO_Status_SVON1)
		Me.Frame6.Controls.Add(Me.IO_Status_RDY1)
		Me.Frame6.Controls.Add(Me.IO_Status_MSD1)
		Me.Frame6.Controls.Add(Me.IO_Status_ORG1)
		Me.Frame6.Controls.Add(Me.IO_Status_EZ1)
		Me.Frame6.Controls.Add(Me.IO_Status_PEL1)
		Me.Frame6.Controls.Add(Me.IO_Status_MEL1)
		Me.Frame6.Controls.Add(Me.IO_Status_PSD1)
		Me.Frame6.Controls.Add(Me.GroupBox5)
		Me.Frame6.Controls.Add(Me.Move_Delay_1)
		Me.Frame6.Controls.Add(Me.Label27)
		Me.Frame6.Controls.Add(Me.Next_Axis_1)
		Me.Frame6.Controls.Add(Me.Next_Card_1)
		Me.Frame6.Controls.Add(Me.GroupBox1)
		Me.Frame6.Controls.Add(Me.Frame11)
		Me.Frame6.Controls.Add(Me.T_Deceleration_1)
		Me.Frame6.Controls.Add(Me.T_Acceleration_1)
		Me.Frame6.Controls.Add(Me.Maximum_Velocity_1)
		Me.Frame6.Controls.Add(Me.Start_Velocity_1)
		Me.Frame6.Controls.Add(Me.Label33)
		Me.Frame6.Controls.Add(Me.Label34)
		Me.Frame6.Controls.Add(Me._Label25_2)
		Me.Frame6.Controls.Add(Me.Label35)
		Me.Frame6.Controls.Add(Me.GroupBox7)
		Me.Frame6.Font = New System.Drawing.Font("Arial", 12!, System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Frame6.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
		Me.Frame6.Location = New System.Drawing.Point(8, 8)
		Me.Frame6.Name = "Frame6"
		Me.Frame6.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Frame6.Size = New System.Drawing.Size(368, 192)
		Me.Frame6.TabIndex = 0
		Me.Frame6.TabStop = False
		Me.Frame6.Text = "Card 0 Axis 0"
		Me.Label42.BackColor = System.Drawing.SystemColors.Control
		Me.Label42.Cursor = System.Windows.Forms.Cursors.Default
		Me.Label42.Font = New System.Drawing.Font("Times New Roman", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Label42.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Label42.Location = New System.Drawing.Point(272, 168)
		Me.Label42.Name = "Label42"
		Me.Label42.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Label42.Size = New System.Drawing.Size(32, 16)
		Me.Label42.TabIndex = 131
		Me.Label42.Text = "INP"
		Me.Label18.BackColor = System.Drawing.SystemColors.Control
		Me.Label18.Cursor = System.Windows.Forms.Cursors.Default
		Me.Label18.Font = New System.Drawing.Font("Times New Roman", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Label18.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Label18.Location = New System.Drawing.Point(176, 168)
		Me.Label18.Name = "Label18"
		Me.Label18.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Label18.Size = New System.Drawing.Size(32, 16)
		Me.Label18.TabIndex = 130
		Me.Label18.Text = "ALM"
		Me.Label19.BackColor = System.Drawing.SystemColors.Control
		Me.Label19.Cursor = System.Windows.Forms.Cursors.Default
		Me.Label19.Font = New System.Drawing.Font("Times New Roman", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Label19.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Label19.Location = New System.Drawing.Point(208, 168)
		Me.Label19.Name = "Label19"
		Me.Label19.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Label19.Size = New System.Drawing.Size(40, 16)
		Me.Label19.TabIndex = 129
		Me.Label19.Text = "SVON"
		Me.Label22.BackColor = System.Drawing.SystemColors.Control
		Me.Label22.Cursor = System.Windows.Forms.Cursors.Default
		Me.Label22.Font = New System.Drawing.Font("Times New Roman", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Label22.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Label22.Location = New System.Drawing.Point(248, 168)
		Me.Label22.Name = "Label22"
		Me.Label22.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Label22.Size = New System.Drawing.Size(32, 16)
		Me.Label22.TabIndex = 128
		Me.Label22.Text = "RDY"
		Me.Label15.BackColor = System.Drawing.SystemColors.Control
		Me.Label15.Cursor = System.Windows.Forms.Cursors.Default
		Me.Label15.Font = New System.Drawing.Font("Times New Roman", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Label15.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Label15.Location = New System.Drawing.Point(88, 168)
		Me.Label15.Name = "Label15"
		Me.Label15.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Label15.Size = New System.Drawing.Size(32, 16)
		Me.Label15.TabIndex = 127
		Me.Label15.Text = "- SD"
		Me.Label16.BackColor = System.Drawing.SystemColors.Control
		Me.Label16.Cursor = System.Windows.Forms.Cursors.Default
		Me.Label16.Font = New System.Drawing.Font("Times New Roman", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Label16.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Label16.Location = New System.Drawing.Point(120, 168)
		Me.Label16.Name = "Label16"
		Me.Label16.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Label16.Size = New System.Drawing.Size(32, 16)
		Me.Label16.TabIndex = 126
		Me.Label16.Text = "ORG"
		Me.Label17.BackColor = System.Drawing.SystemColors.Control
		Me.Label17.Cursor = System.Windows.Forms.Cursors.Default
		Me.Label17.Font = New System.Drawing.Font("Times New Roman", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Label17.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Label17.Location = New System.Drawing.Point(152, 168)
		Me.Label17.Name = "Label17"
		Me.Label17.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Label17.Size = New System.Drawing.Size(20, 16)
		Me.Label17.TabIndex = 125
		Me.Label17.Text = "EZ"
		Me.Label4.BackColor = System.Drawing.SystemColors.Control
		Me.Label4.Cursor = System.Windows.Forms.Cursors.Default
		Me.Label4.Font = New System.Drawing.Font("Times New Roman", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Label4.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Label4.Location = New System.Drawing.Point(0, 168)
		Me.Label4.Name = "Label4"
		Me.Label4.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Label4.Size = New System.Drawing.Size(32, 16)
		Me.Label4.TabIndex = 124
		Me.Label4.Text = "+ EL"
		Me.Label8.BackColor = System.Drawing.SystemColors.Control
		Me.Label8.Cursor = System.Windows.Forms.Cursors.Default
		Me.Label8.Font = New System.Drawing.Font("Times New Roman", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Label8.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Label8.Location = New System.Drawing.Point(32, 168)
		Me.Label8.Name = "Label8"
		Me.Label8.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Label8.Size = New System.Drawing.Size(32, 16)
		Me.Label8.TabIndex = 123
		Me.Label8.Text = "- EL"
		Me.Label13.BackColor = System.Drawing.SystemColors.Control
		Me.Label13.Cursor = System.Windows.Forms.Cursors.Default
		Me.Label13.Font = New System.Drawing.Font("Times New Roman", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Label13.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Label13.Location = New System.Drawing.Point(56, 168)
		Me.Label13.Name = "Label13"
		Me.Label13.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Label13.Size = New System.Drawing.Size(32, 16)
		Me.Label13.TabIndex = 122
		Me.Label13.Text = "+ SD"
		Me.IO_Status_INP1.BackColor = System.Drawing.Color.Black
		Me.IO_Status_INP1.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
		Me.IO_Status_INP1.Cursor = System.Windows.Forms.Cursors.Default
		Me.IO_Status_INP1.ForeColor = System.Drawing.SystemColors.ControlText
		Me.IO_Status_INP1.Location = New System.Drawing.Point(272, 152)
		Me.IO_Status_INP1.Name = "IO_Status_INP1"
		Me.IO_Status_INP1.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.IO_Status_INP1.Size = New System.Drawing.Size(17, 16)
		Me.IO_Status_INP1.TabIndex = 120
		Me.IO_Status_INP1.TabStop = False
		Me.IO_Status_ALM1.BackColor = System.Drawing.Color.Black
		Me.IO_Status_ALM1.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
		Me.IO_Status_ALM1.Cursor = System.Windows.Forms.Cursors.Default
		Me.IO_Status_ALM1.ForeColor = System.Drawing.SystemColors.ControlText
		Me.IO_Status_ALM1.Location = New System.Drawing.Point(184, 152)
		Me.IO_Status_ALM1.Name = "IO_Status_ALM1"
		Me.IO_Status_ALM1.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.IO_Status_ALM1.Size = New System.Drawing.Size(17, 16)
		Me.IO_Status_ALM1.TabIndex = 119
		Me.IO_Status_ALM1.TabStop = False
		Me.IO_Status_SVON1.BackColor = System.Drawing.Color.Black
		Me.IO_Status_SVON1.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
		Me.IO_Status_SVON1.Cursor = System.Windows.Forms.Cursors.Default
		Me.IO_Status_SVON1.ForeColor = System.Drawing.SystemColors.ControlText
		Me.IO_Status_SVON1.Location = New System.Drawing.Point(216, 152)
		Me.IO_Status_SVON1.Name = "IO_Status_SVON1"
		Me.IO_Status_SVON1.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.IO_Status_SVON1.Size = New System.Drawing.Size(17, 16)
		Me.IO_Status_SVON1.TabIndex = 118
		Me.IO_Status_SVON1.TabStop = False
		Me.IO_Status_RDY1.BackColor = System.Drawing.Color.Black
		Me.IO_Status_RDY1.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
		Me.IO_Status_RDY1.Cursor = System.Windows.Forms.Cursors.Default
		Me.IO_Status_RDY1.ForeColor = System.Drawing.SystemColors.ControlText
		Me.IO_Status_RDY1.Location = New System.Drawing.Point(248, 152)
		Me.IO_Status_RDY1.Name = "IO_Status_RDY1"
		Me.IO_Status_RDY1.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.IO_Status_RDY1.Size = New System.Drawing.Size(17, 16)
		Me.IO_Status_RDY1.TabIndex = 117
		Me.IO_Status_RDY1.TabStop = False
		Me.IO_Status_MSD1.BackColor = System.Drawing.Color.Black
		Me.IO_Status_MSD1.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
		Me.IO_Status_MSD1.Cursor = System.Windows.Forms.Cursors.Default
		Me.IO_Status_MSD1.ForeColor = System.Drawing.SystemColors.ControlText
		Me.IO_Status_MSD1.Location = New System.Drawing.Point(96, 152)
		Me.IO_Status_MSD1.Name = "IO_Status_MSD1"
		Me.IO_Status_MSD1.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.IO_Status_MSD1.Size = New System.Drawing.Size(17, 16)
		Me.IO_Status_MSD1.TabIndex = 116
		Me.IO_Status_MSD1.TabStop = False
		Me.IO_Status_ORG1.BackColor = System.Drawing.Color.Black
		Me.IO_Status_ORG1.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
		Me.IO_Status_ORG1.Cursor = System.Windows.Forms.Cursors.Default
		Me.IO_Status_ORG1.ForeColor = System.Drawing.SystemColors.ControlText
		Me.IO_Status_ORG1.Location = New System.Drawing.Point(128, 152)
		Me.IO_Status_ORG1.Name = "IO_Status_ORG1"
		Me.IO_Status_ORG1.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.IO_Status_ORG1.Size = New System.Drawing.Size(17, 16)
		Me.IO_Status_ORG1.TabIndex = 115
		Me.IO_Status_ORG1.TabStop = False
		Me.IO_Status_EZ1.BackColor = System.Drawing.Color.Black
		Me.IO_Status_EZ1.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
		Me.IO_Status_EZ1.Cursor = System.Windows.Forms.Cursors.Default
		Me.IO_Status_EZ1.ForeColor = System.Drawing.SystemColors.ControlText
		Me.IO_Status_EZ1.Location = New System.Drawing.Point(152, 152)
		Me.IO_Status_EZ1.Name = "IO_Status_EZ1"
		Me.IO_Status_EZ1.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.IO_Status_EZ1.Size = New System.Drawing.Size(17, 16)
		Me.IO_Status_EZ1.TabIndex = 114
		Me.IO_Status_EZ1.TabStop = False
		Me.IO_Status_PEL1.BackColor = System.Drawing.Color.Black
		Me.IO_Status_PEL1.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
		Me.IO_Status_PEL1.Cursor = System.Windows.Forms.Cursors.Default
		Me.IO_Status_PEL1.ForeColor = System.Drawing.SystemColors.ControlText
		Me.IO_Status_PEL1.Location = New System.Drawing.Point(8, 152)
		Me.IO_Status_PEL1.Name = "IO_Status_PEL1"
		Me.IO_Status_PEL1.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.IO_Status_PEL1.Size = New System.Drawing.Size(17, 16)
		Me.IO_Status_PEL1.TabIndex = 113
		Me.IO_Status_PEL1.TabStop = False
		Me.IO_Status_MEL1.BackColor = System.Drawing.Color.Black
		Me.IO_Status_MEL1.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
		Me.IO_Status_MEL1.Cursor = System.Windows.Forms.Cursors.Default
		Me.IO_Status_MEL1.ForeColor = System.Drawing.SystemColors.ControlText
		Me.IO_Status_MEL1.Location = New System.Drawing.Point(32, 152)
		Me.IO_Status_MEL1.Name = "IO_Status_MEL1"
		Me.IO_Status_MEL1.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.IO_Status_MEL1.Size = New System.Drawing.Size(17, 16)
		Me.IO_Status_MEL1.TabIndex = 112
		Me.IO_Status_MEL1.TabStop = False
		Me.IO_Status_PSD1.BackColor = System.Drawing.Color.Black
		Me.IO_Status_PSD1.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
		Me.IO_Status_PSD1.Cursor = System.Windows.Forms.Cursors.Default
		Me.IO_Status_PSD1.ForeColor = System.Drawing.SystemColors.ControlText
		Me.IO_Status_PSD1.Location = New System.Drawing.Point(64, 152)
		Me.IO_Status_PSD1.Name = "IO_Status_PSD1"
		Me.IO_Status_PSD1.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.IO_Status_PSD1.Size = New System.Drawing.Size(17, 16)
		Me.IO_Status_PSD1.TabIndex = 111
		Me.IO_Status_PSD1.TabStop = False
		Me.GroupBox5.BackColor = System.Drawing.SystemColors.Control
		Me.GroupBox5.Controls.Add(Me.grp_SVON_logic_A_1)
		Me.GroupBox5.Controls.Add(Me.grp_SVON_logic_A_0)
		Me.GroupBox5.Controls.Add(Me.Label54)
		Me.GroupBox5.Font = New System.Drawing.Font("Arial", 7.5!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.GroupBox5.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
		Me.GroupBox5.Location = New System.Drawing.Point(184, 112)
		Me.GroupBox5.Name = "GroupBox5"
		Me.GroupBox5.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.GroupBox5.Size = New System.Drawing.Size(104, 40)
		Me.GroupBox5.TabIndex = 109
		Me.GroupBox5.TabStop = False
		Me.GroupBox5.Text = "Servo On"
		Me.grp_SVON_logic_A_1.BackColor = System.Drawing.SystemColors.Control
		Me.grp_SVON_logic_A_1.Checked = True
		Me.grp_SVON_logic_A_1.Cursor = System.Windows.Forms.Cursors.Default
		Me.grp_SVON_logic_A_1.Font = New System.Drawing.Font("Arial", 9!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.grp_SVON_logic_A_1.ForeColor = System.Drawing.SystemColors.ControlText
		Me.grp_SVON_logic_A_1.Location = New System.Drawing.Point(56, 16)
		Me.grp_SVON_logic_A_1.Name = "grp_SVON_logic_A_1"
		Me.grp_SVON_logic_A_1.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.grp_SVON_logic_A_1.Size = New System.Drawing.Size(48, 15)
		Me.grp_SVON_logic_A_1.TabIndex = 3
		Me.grp_SVON_logic_A_1.TabStop = True
		Me.grp_SVON_logic_A_1.Text = "Low"
		Me.grp_SVON_logic_A_0.BackColor = System.Drawing.SystemColors.Control
		Me.grp_SVON_logic_A_0.Cursor = System.Windows.Forms.Cursors.Default
		Me.grp_SVON_logic_A_0.Font = New System.Drawing.Font("Arial", 9!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.grp_SVON_logic_A_0.ForeColor = System.Drawing.SystemColors.ControlText
		Me.grp_SVON_logic_A_0.Location = New System.Drawing.Point(8, 16)
		Me.grp_SVON_logic_A_0.Name = "grp_SVON_logic_A_0"
		Me.grp_SVON_logic_A_0.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.grp_SVON_logic_A_0.Size = New System.Drawing.Size(56, 15)
		Me.grp_SVON_logic_A_0.TabIndex = 2
		Me.grp_SVON_logic_A_0.TabStop = True
		Me.grp_SVON_logic_A_0.Text = "High"
		Me.Label54.BackColor = System.Drawing.SystemColors.Control
		Me.Label54.Cursor = System.Windows.Forms.Cursors.Default
		Me.Label54.Font = New System.Drawing.Font("Arial", 9!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Label54.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Label54.Location = New System.Drawing.Point(36, 24)
		Me.Label54.Name = "Label54"
		Me.Label54.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Label54.Size = New System.Drawing.Size(31, 19)
		Me.Label54.TabIndex = 4
		Me.Move_Delay_1.AcceptsReturn = True
		Me.Move_Delay_1.AutoSize = False
		Me.Move_Delay_1.BackColor = System.Drawing.SystemColors.Window
		Me.Move_Delay_1.Cursor = System.Windows.Forms.Cursors.IBeam
		Me.Move_Delay_1.Font = New System.Drawing.Font("Arial", 9!)
		Me.Move_Delay_1.ForeColor = System.Drawing.SystemColors.WindowText
		Me.Move_Delay_1.Location = New System.Drawing.Point(288, 32)
		Me.Move_Delay_1.MaxLength = 0
		Me.Move_Delay_1.Name = "Move_Delay_1"
		Me.Move_Delay_1.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Move_Delay_1.Size = New System.Drawing.Size(64, 16)
		Me.Move_Delay_1.TabIndex = 100
		Me.Move_Delay_1.Text = "0"
		Me.Move_Delay_1.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
		Me.Label27.BackColor = System.Drawing.SystemColors.Control
		Me.Label27.Cursor = System.Windows.Forms.Cursors.Default
		Me.Label27.Font = New System.Drawing.Font("Arial", 9!)
		Me.Label27.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Label27.Location = New System.Drawing.Point(184, 32)
		Me.Label27.Name = "Label27"
		Me.Label27.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Label27.Size = New System.Drawing.Size(114, 19)
		Me.Label27.TabIndex = 99
		Me.Label27.Text = "Move Delay (sec) :"
		Me.Next_Axis_1.BackColor = System.Drawing.SystemColors.Control
		Me.Next_Axis_1.Cursor = System.Windows.Forms.Cursors.Default
		Me.Next_Axis_1.Font = New System.Drawing.Font("新細明體", 9!)
		Me.Next_Axis_1.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Next_Axis_1.Location = New System.Drawing.Point(296, 152)
		Me.Next_Axis_1.Name = "Next_Axis_1"
		Me.Next_Axis_1.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Next_Axis_1.Size = New System.Drawing.Size(64, 24)
		Me.Next_Axis_1.TabIndex = 98
		Me.Next_Axis_1.Text = "Next Axis"
		Me.Next_Axis_1.TextAlign = System.Drawing.ContentAlignment.BottomCenter
		Me.Next_Card_1.BackColor = System.Drawing.SystemColors.Control
		Me.Next_Card_1.Cursor = System.Windows.Forms.Cursors.Default
		Me.Next_Card_1.Font = New System.Drawing.Font("新細明體", 9!)
		Me.Next_Card_1.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Next_Card_1.Location = New System.Drawing.Point(296, 120)
		Me.Next_Card_1.Name = "Next_Card_1"
		Me.Next_Card_1.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Next_Card_1.Size = New System.Drawing.Size(64, 24)
		Me.Next_Card_1.TabIndex = 97
		Me.Next_Card_1.Text = "Next Card"
		Me.Next_Card_1.TextAlign = System.Drawing.ContentAlignment.BottomCenter
		Me.GroupBox1.BackColor = System.Drawing.SystemColors.Control
		Me.GroupBox1.Controls.Add(Me.Vel_S_Curve_1)
		Me.GroupBox1.Controls.Add(Me.Vel_T_Curve_1)
		Me.GroupBox1.Controls.Add(Me.Label5)
		Me.GroupBox1.Font = New System.Drawing.Font("Arial", 7.5!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.GroupBox1.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
		Me.GroupBox1.Location = New System.Drawing.Point(104, 112)
		Me.GroupBox1.Name = "GroupBox1"
		Me.GroupBox1.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.GroupBox1.Size = New System.Drawing.Size(80, 40)
		Me.GroupBox1.TabIndex = 96
		Me.GroupBox1.TabStop = False
		Me.GroupBox1.Text = "Vel. Profile"
		Me.Vel_S_Curve_1.BackColor = System.Drawing.SystemColors.Control
		Me.Vel_S_Curve_1.Checked = True
		Me.Vel_S_Curve_1.Cursor = System.Windows.Forms.Cursors.Default
		Me.Vel_S_Curve_1.Font = New System.Drawing.Font("Arial", 9!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Vel_S_Curve_1.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Vel_S_Curve_1.Location = New System.Drawing.Point(40, 16)
		Me.Vel_S_Curve_1.Name = "Vel_S_Curve_1"
		Me.Vel_S_Curve_1.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Vel_S_Curve_1.Size = New System.Drawing.Size(32, 15)
		Me.Vel_S_Curve_1.TabIndex = 3
		Me.Vel_S_Curve_1.TabStop = True
		Me.Vel_S_Curve_1.Text = "S"
		Me.Vel_T_Curve_1.BackColor = System.Drawing.SystemColors.Control
		Me.Vel_T_Curve_1.Cursor = System.Windows.Forms.Cursors.Default
		Me.Vel_T_Curve_1.Font = New System.Drawing.Font("Arial", 9!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Vel_T_Curve_1.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Vel_T_Curve_1.Location = New System.Drawing.Point(8, 16)
		Me.Vel_T_Curve_1.Name = "Vel_T_Curve_1"
		Me.Vel_T_Curve_1.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Vel_T_Curve_1.Size = New System.Drawing.Size(32, 15)
		Me.Vel_T_Curve_1.TabIndex = 2
		Me.Vel_T_Curve_1.TabStop = True
		Me.Vel_T_Curve_1.Text = "T"
		Me.Label5.BackColor = System.Drawing.SystemColors.Control
		Me.Label5.Cursor = System.Windows.Forms.Cursors.Default
		Me.Label5.Font = New System.Drawing.Font("Arial", 9!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Label5.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Label5.Location = New System.Drawing.Point(36, 16)
		Me.Label5.Name = "Label5"
		Me.Label5.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Label5.Size = New System.Drawing.Size(31, 24)
		Me.Label5.TabIndex = 4
		Me.Frame11.BackColor = System.Drawing.SystemColors.Control
		Me.Frame11.Controls.Add(Me.S_Deceleration_1)
		Me.Frame11.Controls.Add(Me.S_Acceleration_1)
		Me.Frame11.Controls.Add(Me.Label2)
		Me.Frame11.Controls.Add(Me.Label3)
		Me.Frame11.Controls.Add(Me.Label38)
		Me.Frame11.Controls.Add(Me.Label39)
		Me.Frame11.Controls.Add(Me.Label29)
		Me.Frame11.Controls.Add(Me.Position1_1)
		Me.Frame11.Controls.Add(Me.Position1_2)
		Me.Frame11.Controls.Add(Me.cbo_Operation_Mode_1)
		Me.Frame11.Controls.Add(Me.Distance1)
		Me.Frame11.Font = New System.Drawing.Font("Arial", 7.5!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Frame11.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
		Me.Frame11.Location = New System.Drawing.Point(8, 48)
		Me.Frame11.Name = "Frame11"
		Me.Frame11.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Frame11.Size = New System.Drawing.Size(352, 64)
		Me.Frame11.TabIndex = 10
		Me.Frame11.TabStop = False
		Me.Frame11.Text = "Mode"
		Me.S_Deceleration_1.AcceptsReturn = True
		Me.S_Deceleration_1.AutoSize = False
		Me.S_Deceleration_1.BackColor = System.Drawing.SystemColors.Window
		Me.S_Deceleration_1.Cursor = System.Windows.Forms.Cursors.IBeam
		Me.S_Deceleration_1.Font = New System.Drawing.Font("Arial", 9!)
		Me.S_Deceleration_1.ForeColor = System.Drawing.SystemColors.WindowText
		Me.S_Deceleration_1.Location = New System.Drawing.Point(304, 40)
		Me.S_Deceleration_1.MaxLength = 0
		Me.S_Deceleration_1.Name = "S_Deceleration_1"
		Me.S_Deceleration_1.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.S_Deceleration_1.Size = New System.Drawing.Size(40, 16)
		Me.S_Deceleration_1.TabIndex = 104
		Me.S_Deceleration_1.Text = "0.1"
		Me.S_Deceleration_1.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
		Me.S_Acceleration_1.AcceptsReturn = True
		Me.S_Acceleration_1.AutoSize = False
		Me.S_Acceleration_1.BackColor = System.Drawing.SystemColors.Window
		Me.S_Acceleration_1.Cursor = System.Windows.Forms.Cursors.IBeam
		Me.S_Acceleration_1.Font = New System.Drawing.Font("Arial", 9!)
		Me.S_Acceleration_1.ForeColor = System.Drawing.SystemColors.WindowText
		Me.S_Acceleration_1.Location = New System.Drawing.Point(304, 16)
		Me.S_Acceleration_1.MaxLength = 0
		Me.S_Acceleration_1.Name = "S_Acceleration_1"
		Me.S_Acceleration_1.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.S_Acceleration_1.Size = New System.Drawing.Size(40, 16)
		Me.S_Acceleration_1.TabIndex = 103
		Me.S_Acceleration_1.Text = "0.1"
		Me.S_Acceleration_1.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
		Me.Label2.BackColor = System.Drawing.SystemColors.Control
		Me.Label2.Cursor = System.Windows.Forms.Cursors.Default
		Me.Label2.Font = New System.Drawing.Font("Arial", 9!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Label2.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Label2.Location = New System.Drawing.Point(240, 40)
		Me.Label2.Name = "Label2"
		Me.Label2.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Label2.Size = New System.Drawing.Size(64, 20)
		Me.Label2.TabIndex = 106
		Me.Label2.Text = "Sdec(pps)"
		Me.Label3.BackColor = System.Drawing.SystemColors.Control
		Me.Label3.Cursor = System.Windows.Forms.Cursors.Default
		Me.Label3.Font = New System.Drawing.Font("Arial", 9!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Label3.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Label3.Location = New System.Drawing.Point(240, 16)
		Me.Label3.Name = "Label3"
		Me.Label3.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Label3.Size = New System.Drawing.Size(88, 19)
		Me.Label3.TabIndex = 105
		Me.Label3.Text = "Sacc(pps)"
	End Sub
#End Region 
End Class
