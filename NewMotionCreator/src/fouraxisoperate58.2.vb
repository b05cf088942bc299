Partial Class fouraxisoperate58
    Inherits System.Windows.Forms.Form
#Region "Windows 程式設計工具產生的程式碼 "
	<System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponentPart3()
		Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(fouraxisoperate58))
		Me.Start_Velocity_2.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Start_Velocity_2.Size = New System.Drawing.Size(60, 16)
		Me.Start_Velocity_2.TabIndex = 34
		Me.Start_Velocity_2.Text = "100"
		Me.Start_Velocity_2.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
		Me.Maximum_Velocity_2.AcceptsReturn = True
		Me.Maximum_Velocity_2.AutoSize = False
		Me.Maximum_Velocity_2.BackColor = System.Drawing.SystemColors.Window
		Me.Maximum_Velocity_2.Cursor = System.Windows.Forms.Cursors.IBeam
		Me.Maximum_Velocity_2.Font = New System.Drawing.Font("Arial", 9.0!)
		Me.Maximum_Velocity_2.ForeColor = System.Drawing.SystemColors.WindowText
		Me.Maximum_Velocity_2.Location = New System.Drawing.Point(108, 32)
		Me.Maximum_Velocity_2.MaxLength = 0
		Me.Maximum_Velocity_2.Name = "Maximum_Velocity_2"
		Me.Maximum_Velocity_2.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Maximum_Velocity_2.Size = New System.Drawing.Size(60, 16)
		Me.Maximum_Velocity_2.TabIndex = 33
		Me.Maximum_Velocity_2.Text = "1000"
		Me.Maximum_Velocity_2.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
		Me.T_Acceleration_2.AcceptsReturn = True
		Me.T_Acceleration_2.AutoSize = False
		Me.T_Acceleration_2.BackColor = System.Drawing.SystemColors.Window
		Me.T_Acceleration_2.Cursor = System.Windows.Forms.Cursors.IBeam
		Me.T_Acceleration_2.Font = New System.Drawing.Font("Arial", 9.0!)
		Me.T_Acceleration_2.ForeColor = System.Drawing.SystemColors.WindowText
		Me.T_Acceleration_2.Location = New System.Drawing.Point(216, 16)
		Me.T_Acceleration_2.MaxLength = 0
		Me.T_Acceleration_2.Name = "T_Acceleration_2"
		Me.T_Acceleration_2.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.T_Acceleration_2.Size = New System.Drawing.Size(48, 16)
		Me.T_Acceleration_2.TabIndex = 32
		Me.T_Acceleration_2.Text = "0.1"
		Me.T_Acceleration_2.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
		Me.T_Deceleration_2.AcceptsReturn = True
		Me.T_Deceleration_2.AutoSize = False
		Me.T_Deceleration_2.BackColor = System.Drawing.SystemColors.Window
		Me.T_Deceleration_2.Cursor = System.Windows.Forms.Cursors.IBeam
		Me.T_Deceleration_2.Font = New System.Drawing.Font("Arial", 9.0!)
		Me.T_Deceleration_2.ForeColor = System.Drawing.SystemColors.WindowText
		Me.T_Deceleration_2.Location = New System.Drawing.Point(312, 16)
		Me.T_Deceleration_2.MaxLength = 0
		Me.T_Deceleration_2.Name = "T_Deceleration_2"
		Me.T_Deceleration_2.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.T_Deceleration_2.Size = New System.Drawing.Size(48, 16)
		Me.T_Deceleration_2.TabIndex = 31
		Me.T_Deceleration_2.Text = "0.1"
		Me.T_Deceleration_2.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
		Me.Label24.BackColor = System.Drawing.SystemColors.Control
		Me.Label24.Cursor = System.Windows.Forms.Cursors.Default
		Me.Label24.Font = New System.Drawing.Font("Arial", 9.0!, CType(0, System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Label24.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Label24.Location = New System.Drawing.Point(8, 16)
		Me.Label24.Name = "Label24"
		Me.Label24.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Label24.Size = New System.Drawing.Size(120, 19)
		Me.Label24.TabIndex = 56
		Me.Label24.Text = "Start Velocity(pps)"
		Me._Label25_0.BackColor = System.Drawing.SystemColors.Control
		Me._Label25_0.Cursor = System.Windows.Forms.Cursors.Default
		Me._Label25_0.Font = New System.Drawing.Font("Arial", 9.0!, CType(0, System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me._Label25_0.ForeColor = System.Drawing.SystemColors.ControlText
		Me._Label25_0.Location = New System.Drawing.Point(8, 32)
		Me._Label25_0.Name = "_Label25_0"
		Me._Label25_0.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._Label25_0.Size = New System.Drawing.Size(152, 20)
		Me._Label25_0.TabIndex = 55
		Me._Label25_0.Text = "Max  Velocity(pps)"
		Me.Accel_Label.BackColor = System.Drawing.SystemColors.Control
		Me.Accel_Label.Cursor = System.Windows.Forms.Cursors.Default
		Me.Accel_Label.Font = New System.Drawing.Font("Arial", 9.0!, CType(0, System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Accel_Label.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Accel_Label.Location = New System.Drawing.Point(168, 16)
		Me.Accel_Label.Name = "Accel_Label"
		Me.Accel_Label.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Accel_Label.Size = New System.Drawing.Size(105, 19)
		Me.Accel_Label.TabIndex = 54
		Me.Accel_Label.Text = "Tacc(s)"
		Me.Decel_Label.BackColor = System.Drawing.SystemColors.Control
		Me.Decel_Label.Cursor = System.Windows.Forms.Cursors.Default
		Me.Decel_Label.Font = New System.Drawing.Font("Arial", 9.0!, CType(0, System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Decel_Label.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Decel_Label.Location = New System.Drawing.Point(270, 16)
		Me.Decel_Label.Name = "Decel_Label"
		Me.Decel_Label.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Decel_Label.Size = New System.Drawing.Size(48, 20)
		Me.Decel_Label.TabIndex = 53
		Me.Decel_Label.Text = "Tdec(s)"
		Me.Frame6.BackColor = System.Drawing.SystemColors.Control
		Me.Frame6.Controls.Add(Me.Label13)
		Me.Frame6.Controls.Add(Me.Label42)
		Me.Frame6.Controls.Add(Me.Label15)
		Me.Frame6.Controls.Add(Me.Label46)
		Me.Frame6.Controls.Add(Me.Label45)
		Me.Frame6.Controls.Add(Me.Label44)
		Me.Frame6.Controls.Add(Me.Label43)
		Me.Frame6.Controls.Add(Me.Label26)
		Me.Frame6.Controls.Add(Me.Label22)
		Me.Frame6.Controls.Add(Me.DBoolean5)
		Me.Frame6.Controls.Add(Me.Label4)
		Me.Frame6.Controls.Add(Me.Label8)
		Me.Frame6.Controls.Add(Me.Label16)
		Me.Frame6.Controls.Add(Me.Label17)
		Me.Frame6.Controls.Add(Me.Label18)
		Me.Frame6.Controls.Add(Me.Label19)
		Me.Frame6.Controls.Add(Me._Frame5_0)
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
		Me.Frame6.Font = New System.Drawing.Font("Arial", 12.0!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Frame6.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
		Me.Frame6.Location = New System.Drawing.Point(8, 0)
		Me.Frame6.Name = "Frame6"
		Me.Frame6.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Frame6.Size = New System.Drawing.Size(368, 200)
		Me.Frame6.TabIndex = 0
		Me.Frame6.TabStop = False
		Me.Frame6.Text = "Card 0 Axis 0"
		Me.Label13.BackColor = System.Drawing.SystemColors.Control
		Me.Label13.Cursor = System.Windows.Forms.Cursors.Default
		Me.Label13.Font = New System.Drawing.Font("Arial", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Label13.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Label13.Location = New System.Drawing.Point(192, 184)
		Me.Label13.Name = "Label13"
		Me.Label13.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Label13.Size = New System.Drawing.Size(27, 13)
		Me.Label13.TabIndex = 117
		Me.Label13.Text = "ERC"
		Me.Label42.BackColor = System.Drawing.SystemColors.Control
		Me.Label42.Cursor = System.Windows.Forms.Cursors.Default
		Me.Label42.Font = New System.Drawing.Font("Arial", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Label42.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Label42.Location = New System.Drawing.Point(124, 184)
		Me.Label42.Name = "Label42"
		Me.Label42.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Label42.Size = New System.Drawing.Size(24, 13)
		Me.Label42.TabIndex = 123
		Me.Label42.Text = "DIR"
		Me.Label15.BackColor = System.Drawing.SystemColors.Control
		Me.Label15.Cursor = System.Windows.Forms.Cursors.Default
		Me.Label15.Font = New System.Drawing.Font("Arial", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Label15.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Label15.Location = New System.Drawing.Point(100, 184)
		Me.Label15.Name = "Label15"
		Me.Label15.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Label15.Size = New System.Drawing.Size(28, 13)
		Me.Label15.TabIndex = 116
		Me.Label15.Text = "ORG"
		Me.Label46.BackColor = System.Drawing.SystemColors.Control
		Me.Label46.Cursor = System.Windows.Forms.Cursors.Default
		Me.Label46.Font = New System.Drawing.Font("Arial", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Label46.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Label46.Location = New System.Drawing.Point(256, 184)
		Me.Label46.Name = "Label46"
		Me.Label46.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Label46.Size = New System.Drawing.Size(24, 13)
		Me.Label46.TabIndex = 127
		Me.Label46.Text = "LTC"
		Me.Label45.BackColor = System.Drawing.SystemColors.Control
		Me.Label45.Cursor = System.Windows.Forms.Cursors.Default
		Me.Label45.Font = New System.Drawing.Font("Arial", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Label45.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Label45.Location = New System.Drawing.Point(320, 184)
		Me.Label45.Name = "Label45"
		Me.Label45.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Label45.Size = New System.Drawing.Size(32, 13)
		Me.Label45.TabIndex = 126
		Me.Label45.Text = "SVON"
		Me.Label44.BackColor = System.Drawing.SystemColors.Control
		Me.Label44.Cursor = System.Windows.Forms.Cursors.Default
		Me.Label44.Font = New System.Drawing.Font("Arial", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Label44.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Label44.Location = New System.Drawing.Point(168, 184)
		Me.Label44.Name = "Label44"
		Me.Label44.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Label44.Size = New System.Drawing.Size(28, 13)
		Me.Label44.TabIndex = 125
		Me.Label44.Text = "PCS"
		Me.Label43.BackColor = System.Drawing.SystemColors.Control
		Me.Label43.Cursor = System.Windows.Forms.Cursors.Default
		Me.Label43.Font = New System.Drawing.Font("Arial", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Label43.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Label43.Location = New System.Drawing.Point(146, 184)
		Me.Label43.Name = "Label43"
		Me.Label43.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Label43.Size = New System.Drawing.Size(30, 13)
		Me.Label43.TabIndex = 124
		Me.Label43.Text = "EMG"
		Me.Label26.BackColor = System.Drawing.SystemColors.Control
		Me.Label26.Cursor = System.Windows.Forms.Cursors.Default
		Me.Label26.Font = New System.Drawing.Font("Arial", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Label26.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Label26.Location = New System.Drawing.Point(302, 184)
		Me.Label26.Name = "Label26"
		Me.Label26.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Label26.Size = New System.Drawing.Size(32, 13)
		Me.Label26.TabIndex = 122
		Me.Label26.Text = "INP"
		Me.Label22.BackColor = System.Drawing.SystemColors.Control
		Me.Label22.Cursor = System.Windows.Forms.Cursors.Default
		Me.Label22.Font = New System.Drawing.Font("Arial", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Label22.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Label22.Location = New System.Drawing.Point(280, 184)
		Me.Label22.Name = "Label22"
		Me.Label22.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Label22.Size = New System.Drawing.Size(24, 13)
		Me.Label22.TabIndex = 121
		Me.Label22.Text = "SD"
		Me.DBoolean5.ContainingControl = Me
		Me.DBoolean5.Enabled = True
		Me.DBoolean5.Location = New System.Drawing.Point(16, 160)
		Me.DBoolean5.Name = "DBoolean5"
		Me.DBoolean5.OcxState = CType(resources.GetObject("DBoolean5.OcxState"), System.Windows.Forms.AxHost.State)
		Me.DBoolean5.Size = New System.Drawing.Size(338, 20)
		Me.DBoolean5.TabIndex = 120
		Me.Label4.BackColor = System.Drawing.SystemColors.Control
		Me.Label4.Cursor = System.Windows.Forms.Cursors.Default
		Me.Label4.Font = New System.Drawing.Font("Arial", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Label4.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Label4.Location = New System.Drawing.Point(232, 184)
		Me.Label4.Name = "Label4"
		Me.Label4.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Label4.Size = New System.Drawing.Size(24, 13)
		Me.Label4.TabIndex = 119
		Me.Label4.Text = "CLR"
		Me.Label8.BackColor = System.Drawing.SystemColors.Control
		Me.Label8.Cursor = System.Windows.Forms.Cursors.Default
		Me.Label8.Font = New System.Drawing.Font("Arial", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Label8.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Label8.Location = New System.Drawing.Point(216, 184)
		Me.Label8.Name = "Label8"
		Me.Label8.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Label8.Size = New System.Drawing.Size(18, 13)
		Me.Label8.TabIndex = 118
		Me.Label8.Text = "EZ"
		Me.Label16.BackColor = System.Drawing.SystemColors.Control
		Me.Label16.Cursor = System.Windows.Forms.Cursors.Default
		Me.Label16.Font = New System.Drawing.Font("Arial", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Label16.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Label16.Location = New System.Drawing.Point(80, 184)
		Me.Label16.Name = "Label16"
		Me.Label16.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Label16.Size = New System.Drawing.Size(24, 13)
		Me.Label16.TabIndex = 115
		Me.Label16.Text = "-EL"
		Me.Label17.BackColor = System.Drawing.SystemColors.Control
		Me.Label17.Cursor = System.Windows.Forms.Cursors.Default
		Me.Label17.Font = New System.Drawing.Font("Arial", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Label17.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Label17.Location = New System.Drawing.Point(56, 184)
		Me.Label17.Name = "Label17"
		Me.Label17.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Label17.Size = New System.Drawing.Size(24, 13)
		Me.Label17.TabIndex = 114
		Me.Label17.Text = "+EL"
		Me.Label18.BackColor = System.Drawing.SystemColors.Control
		Me.Label18.Cursor = System.Windows.Forms.Cursors.Default
		Me.Label18.Font = New System.Drawing.Font("Arial", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Label18.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Label18.Location = New System.Drawing.Point(34, 184)
		Me.Label18.Name = "Label18"
		Me.Label18.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Label18.Size = New System.Drawing.Size(24, 13)
		Me.Label18.TabIndex = 113
		Me.Label18.Text = "ALM"
		Me.Label19.BackColor = System.Drawing.SystemColors.Control
		Me.Label19.Cursor = System.Windows.Forms.Cursors.Default
		Me.Label19.Font = New System.Drawing.Font("Arial", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Label19.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Label19.Location = New System.Drawing.Point(10, 184)
		Me.Label19.Name = "Label19"
		Me.Label19.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Label19.Size = New System.Drawing.Size(30, 13)
		Me.Label19.TabIndex = 112
		Me.Label19.Text = "RDY"
		Me._Frame5_0.BackColor = System.Drawing.SystemColors.Control
		Me._Frame5_0.Controls.Add(Me.Repeat_Mode_ON_1)
		Me._Frame5_0.Controls.Add(Me.Repeat_Mode_OFF_1)
		Me._Frame5_0.Font = New System.Drawing.Font("Arial", 7.5!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me._Frame5_0.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
		Me._Frame5_0.Location = New System.Drawing.Point(8, 112)
		Me._Frame5_0.Name = "_Frame5_0"
		Me._Frame5_0.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._Frame5_0.Size = New System.Drawing.Size(96, 48)
		Me._Frame5_0.TabIndex = 111
		Me._Frame5_0.TabStop = False
		Me._Frame5_0.Text = "Repeat Mode"
		Me.Repeat_Mode_ON_1.BackColor = System.Drawing.SystemColors.Control
		Me.Repeat_Mode_ON_1.Checked = True
		Me.Repeat_Mode_ON_1.Cursor = System.Windows.Forms.Cursors.Default
		Me.Repeat_Mode_ON_1.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Repeat_Mode_ON_1.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Repeat_Mode_ON_1.Location = New System.Drawing.Point(48, 24)
		Me.Repeat_Mode_ON_1.Name = "Repeat_Mode_ON_1"
		Me.Repeat_Mode_ON_1.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Repeat_Mode_ON_1.Size = New System.Drawing.Size(48, 15)
		Me.Repeat_Mode_ON_1.TabIndex = 38
		Me.Repeat_Mode_ON_1.TabStop = True
		Me.Repeat_Mode_ON_1.Text = "ON"
		Me.Repeat_Mode_OFF_1.BackColor = System.Drawing.SystemColors.Control
		Me.Repeat_Mode_OFF_1.Cursor = System.Windows.Forms.Cursors.Default
		Me.Repeat_Mode_OFF_1.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Repeat_Mode_OFF_1.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Repeat_Mode_OFF_1.Location = New System.Drawing.Point(8, 24)
		Me.Repeat_Mode_OFF_1.Name = "Repeat_Mode_OFF_1"
		Me.Repeat_Mode_OFF_1.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Repeat_Mode_OFF_1.Size = New System.Drawing.Size(40, 15)
		Me.Repeat_Mode_OFF_1.TabIndex = 37
		Me.Repeat_Mode_OFF_1.TabStop = True
		Me.Repeat_Mode_OFF_1.Text = "Off"
		Me.GroupBox5.BackColor = System.Drawing.SystemColors.Control
		Me.GroupBox5.Controls.Add(Me.grp_SVON_logic_A_1)
		Me.GroupBox5.Controls.Add(Me.grp_SVON_logic_A_0)
		Me.GroupBox5.Font = New System.Drawing.Font("Arial", 7.5!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.GroupBox5.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
		Me.GroupBox5.Location = New System.Drawing.Point(184, 112)
		Me.GroupBox5.Name = "GroupBox5"
		Me.GroupBox5.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.GroupBox5.Size = New System.Drawing.Size(104, 48)
		Me.GroupBox5.TabIndex = 110
		Me.GroupBox5.TabStop = False
		Me.GroupBox5.Text = "Servo On"
		Me.grp_SVON_logic_A_1.BackColor = System.Drawing.SystemColors.Control
		Me.grp_SVON_logic_A_1.Checked = True
		Me.grp_SVON_logic_A_1.Cursor = System.Windows.Forms.Cursors.Default
		Me.grp_SVON_logic_A_1.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.grp_SVON_logic_A_1.ForeColor = System.Drawing.SystemColors.ControlText
		Me.grp_SVON_logic_A_1.Location = New System.Drawing.Point(56, 24)
		Me.grp_SVON_logic_A_1.Name = "grp_SVON_logic_A_1"
		Me.grp_SVON_logic_A_1.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.grp_SVON_logic_A_1.Size = New System.Drawing.Size(48, 15)
		Me.grp_SVON_logic_A_1.TabIndex = 3
		Me.grp_SVON_logic_A_1.TabStop = True
		Me.grp_SVON_logic_A_1.Text = "Low"
		Me.grp_SVON_logic_A_0.BackColor = System.Drawing.SystemColors.Control
		Me.grp_SVON_logic_A_0.Cursor = System.Windows.Forms.Cursors.Default
		Me.grp_SVON_logic_A_0.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.grp_SVON_logic_A_0.ForeColor = System.Drawing.SystemColors.ControlText
		Me.grp_SVON_logic_A_0.Location = New System.Drawing.Point(8, 24)
		Me.grp_SVON_logic_A_0.Name = "grp_SVON_logic_A_0"
		Me.grp_SVON_logic_A_0.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.grp_SVON_logic_A_0.Size = New System.Drawing.Size(56, 15)
		Me.grp_SVON_logic_A_0.TabIndex = 2
		Me.grp_SVON_logic_A_0.TabStop = True
		Me.grp_SVON_logic_A_0.Text = "High"
		Me.Move_Delay_1.AcceptsReturn = True
		Me.Move_Delay_1.AutoSize = False
		Me.Move_Delay_1.BackColor = System.Drawing.SystemColors.Window
		Me.Move_Delay_1.Cursor = System.Windows.Forms.Cursors.IBeam
		Me.Move_Delay_1.Font = New System.Drawing.Font("Arial", 9.0!)
		Me.Move_Delay_1.ForeColor = System.Drawing.SystemColors.WindowText
		Me.Move_Delay_1.Location = New System.Drawing.Point(272, 32)
		Me.Move_Delay_1.MaxLength = 0
		Me.Move_Delay_1.Name = "Move_Delay_1"
		Me.Move_Delay_1.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Move_Delay_1.Size = New System.Drawing.Size(88, 16)
		Me.Move_Delay_1.TabIndex = 100
		Me.Move_Delay_1.Text = "0"
		Me.Move_Delay_1.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
		Me.Label27.BackColor = System.Drawing.SystemColors.Control
		Me.Label27.Cursor = System.Windows.Forms.Cursors.Default
		Me.Label27.Font = New System.Drawing.Font("Arial", 9.0!)
		Me.Label27.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Label27.Location = New System.Drawing.Point(168, 32)
		Me.Label27.Name = "Label27"
		Me.Label27.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Label27.Size = New System.Drawing.Size(113, 19)
		Me.Label27.TabIndex = 99
		Me.Label27.Text = "Move Delay (sec) :"
		Me.Next_Axis_1.BackColor = System.Drawing.SystemColors.Control
		Me.Next_Axis_1.Cursor = System.Windows.Forms.Cursors.Default
		Me.Next_Axis_1.Font = New System.Drawing.Font("新細明體", 9.0!)
		Me.Next_Axis_1.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Next_Axis_1.Location = New System.Drawing.Point(296, 136)
		Me.Next_Axis_1.Name = "Next_Axis_1"
		Me.Next_Axis_1.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Next_Axis_1.Size = New System.Drawing.Size(64, 24)
		Me.Next_Axis_1.TabIndex = 98
		Me.Next_Axis_1.Text = "Next Axis"
		Me.Next_Axis_1.TextAlign = System.Drawing.ContentAlignment.BottomCenter
		Me.Next_Card_1.BackColor = System.Drawing.SystemColors.Control
		Me.Next_Card_1.Cursor = System.Windows.Forms.Cursors.Default
		Me.Next_Card_1.Font = New System.Drawing.Font("新細明體", 9.0!)
		Me.Next_Card_1.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Next_Card_1.Location = New System.Drawing.Point(296, 112)
		Me.Next_Card_1.Name = "Next_Card_1"
		Me.Next_Card_1.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Next_Card_1.Size = New System.Drawing.Size(64, 24)
		Me.Next_Card_1.TabIndex = 97
		Me.Next_Card_1.Text = "Next Card"
		Me.Next_Card_1.TextAlign = System.Drawing.ContentAlignment.BottomCenter
		Me.GroupBox1.BackColor = System.Drawing.SystemColors.Control
		Me.GroupBox1.Controls.Add(Me.Vel_S_Curve_1)
		Me.GroupBox1.Controls.Add(Me.Vel_T_Curve_1)
		Me.GroupBox1.Font = New System.Drawing.Font("Arial", 7.5!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.GroupBox1.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
		Me.GroupBox1.Location = New System.Drawing.Point(104, 112)
		Me.GroupBox1.Name = "GroupBox1"
		Me.GroupBox1.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.GroupBox1.Size = New System.Drawing.Size(80, 48)
		Me.GroupBox1.TabIndex = 96
		Me.GroupBox1.TabStop = False
		Me.GroupBox1.Text = "Vel. Profile"
		Me.Vel_S_Curve_1.BackColor = System.Drawing.SystemColors.Control
		Me.Vel_S_Curve_1.Checked = True
		Me.Vel_S_Curve_1.Cursor = System.Windows.Forms.Cursors.Default
		Me.Vel_S_Curve_1.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Vel_S_Curve_1.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Vel_S_Curve_1.Location = New System.Drawing.Point(40, 24)
		Me.Vel_S_Curve_1.Name = "Vel_S_Curve_1"
		Me.Vel_S_Curve_1.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Vel_S_Curve_1.Size = New System.Drawing.Size(32, 16)
		Me.Vel_S_Curve_1.TabIndex = 3
		Me.Vel_S_Curve_1.TabStop = True
		Me.Vel_S_Curve_1.Text = "S"
		Me.Vel_T_Curve_1.BackColor = System.Drawing.SystemColors.Control
		Me.Vel_T_Curve_1.Cursor = System.Windows.Forms.Cursors.Default
		Me.Vel_T_Curve_1.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Vel_T_Curve_1.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Vel_T_Curve_1.Location = New System.Drawing.Point(8, 24)
		Me.Vel_T_Curve_1.Name = "Vel_T_Curve_1"
		Me.Vel_T_Curve_1.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Vel_T_Curve_1.Size = New System.Drawing.Size(32, 16)
		Me.Vel_T_Curve_1.TabIndex = 2
		Me.Vel_T_Curve_1.TabStop = True
		Me.Vel_T_Curve_1.Text = "T"
		Me.Frame11.BackColor = System.Drawing.SystemColors.Control
		Me.Frame11.Controls.Add(Me.S_Deceleration_1)
		Me.Frame11.Controls.Add(Me.Label2)
		Me.Frame11.Controls.Add(Me.S_Acceleration_1)
		Me.Frame11.Controls.Add(Me.Label3)
		Me.Frame11.Controls.Add(Me.Position1_1)
		Me.Frame11.Controls.Add(Me.Position1_2)
		Me.Frame11.Controls.Add(Me.Label38)
		Me.Frame11.Controls.Add(Me.Label39)
		Me.Frame11.Controls.Add(Me.cbo_Operation_Mode_1)
		Me.Frame11.Controls.Add(Me.Distance1)
		Me.Frame11.Controls.Add(Me.Label29)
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
		Me.S_Deceleration_1.Font = New System.Drawing.Font("Arial", 9.0!)
		Me.S_Deceleration_1.ForeColor = System.Drawing.SystemColors.WindowText
		Me.S_Deceleration_1.Location = New System.Drawing.Point(296, 40)
		Me.S_Deceleration_1.MaxLength = 0
		Me.S_Deceleration_1.Name = "S_Deceleration_1"
		Me.S_Deceleration_1.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.S_Deceleration_1.Size = New System.Drawing.Size(48, 16)
		Me.S_Deceleration_1.TabIndex = 99
		Me.S_Deceleration_1.Text = "0.1"
		Me.S_Deceleration_1.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
		Me.Label2.BackColor = System.Drawing.SystemColors.Control
		Me.Label2.Cursor = System.Windows.Forms.Cursors.Default
		Me.Label2.Font = New System.Drawing.Font("Arial", 9.0!, CType(0, System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Label2.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Label2.Location = New System.Drawing.Point(240, 40)
		Me.Label2.Name = "Label2"
		Me.Label2.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Label2.Size = New System.Drawing.Size(80, 20)
		Me.Label2.TabIndex = 100
		Me.Label2.Text = "Sdec(pps)"
		Me.S_Acceleration_1.AcceptsReturn = True
		Me.S_Acceleration_1.AutoSize = False
		Me.S_Acceleration_1.BackColor = System.Drawing.SystemColors.Window
		Me.S_Acceleration_1.Cursor = System.Windows.Forms.Cursors.IBeam
		Me.S_Acceleration_1.Font = New System.Drawing.Font("Arial", 9.0!)
		Me.S_Acceleration_1.ForeColor = System.Drawing.SystemColors.WindowText
		Me.S_Acceleration_1.Location = New System.Drawing.Point(296, 16)
		Me.S_Acceleration_1.MaxLength = 0
		Me.S_Acceleration_1.Name = "S_Acceleration_1"
		Me.S_Acceleration_1.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.S_Acceleration_1.Size = New System.Drawing.Size(48, 16)
		Me.S_Acceleration_1.TabIndex = 97
		Me.S_Acceleration_1.Text = "0.1"
		Me.S_Acceleration_1.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
		Me.Label3.BackColor = System.Drawing.SystemColors.Control
		Me.Label3.Cursor = System.Windows.Forms.Cursors.Default
		Me.Label3.Font = New System.Drawing.Font("Arial", 9.0!, CType(0, System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Label3.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Label3.Location = New System.Drawing.Point(240, 16)
		Me.Label3.Name = "Label3"
		Me.Label3.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Label3.Size = New System.Drawing.Size(72, 19)
		Me.Label3.TabIndex = 98
		Me.Label3.Text = "Sacc(pps)"
		Me.Position1_1.AcceptsReturn = True
		Me.Position1_1.AutoSize = False
		Me.Position1_1.BackColor = System.Drawing.SystemColors.Window
		Me.Position1_1.Cursor = System.Windows.Forms.Cursors.IBeam
		Me.Position1_1.Font = New System.Drawing.Font("Arial", 9.0!)
		Me.Position1_1.ForeColor = System.Drawing.SystemColors.WindowText
		Me.Position1_1.Location = New System.Drawing.Point(56, 40)
		Me.Position1_1.MaxLength = 0
		Me.Position1_1.Name = "Position1_1"
		Me.Position1_1.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Position1_1.Size = New System.Drawing.Size(64, 16)
		Me.Position1_1.TabIndex = 96
		Me.Position1_1.Text = "0"
		Me.Position1_1.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
		Me.Position1_2.AcceptsReturn = True
		Me.Position1_2.AutoSize = False
		Me.Position1_2.BackColor = System.Drawing.SystemColors.Window
		Me.Position1_2.Cursor = System.Windows.Forms.Cursors.IBeam
		Me.Position1_2.Font = New System.Drawing.Font("Arial", 9.0!)
		Me.Position1_2.ForeColor = System.Drawing.SystemColors.WindowText
		Me.Position1_2.Location = New System.Drawing.Point(176, 40)
		Me.Position1_2.MaxLength = 0
		Me.Position1_2.Name = "Position1_2"
		Me.Position1_2.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Position1_2.Size = New System.Drawing.Size(64, 16)
		Me.Position1_2.TabIndex = 93
		Me.Position1_2.Text = "0"
		Me.Position1_2.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
		Me.Label38.BackColor = System.Drawing.SystemColors.Control
		Me.Label38.Cursor = System.Windows.Forms.Cursors.Default
		Me.Label38.Font = New System.Drawing.Font("Arial", 9.0!, CType(0, System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Label38.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Label38.Location = New System.Drawing.Point(2, 40)
		Me.Label38.Name = "Label38"
		Me.Label38.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Label38.Size = New System.Drawing.Size(64, 20)
		Me.Label38.TabIndex = 95
		Me.Label38.Text = "Position1"
		Me.Label39.BackColor = System.Drawing.SystemColors.Control
		Me.Label39.Cursor = System.Windows.Forms.Cursors.Default
		Me.Label39.Font = New System.Drawing.Font("Arial", 9.0!, CType(0, System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Label39.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Label39.Location = New System.Drawing.Point(120, 40)
		Me.Label39.Name = "Label39"
		Me.Label39.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Label39.Size = New System.Drawing.Size(64, 20)
		Me.Label39.TabIndex = 94
		Me.Label39.Text = "Position2"
		Me.cbo_Operation_Mode_1.BackColor = System.Drawing.SystemColors.Window
		Me.cbo_Operation_Mode_1.Cursor = System.Windows.Forms.Cursors.Default
		Me.cbo_Operation_Mode_1.Font = New System.Drawing.Font("Arial", 7.5!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.cbo_Operation_Mode_1.ForeColor = System.Drawing.SystemColors.WindowText
		Me.cbo_Operation_Mode_1.Items.AddRange(New Object(){"Absolute", "Relative"})
		Me.cbo_Operation_Mode_1.Location = New System.Drawing.Point(8, 16)
		Me.cbo_Operation_Mode_1.Name = "cbo_Operation_Mode_1"
		Me.cbo_Operation_Mode_1.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.cbo_Operation_Mode_1.Size = New System.Drawing.Size(112, 20)
		Me.cbo_Operation_Mode_1.TabIndex = 12
		Me.Distance1.AcceptsReturn = True
		Me.Distance1.AutoSize = False
		Me.Distance1.BackColor = System.Drawing.SystemColors.Window
		Me.Distance1.Cursor = System.Windows.Forms.Cursors.IBeam
		Me.Distance1.Font = New System.Drawing.Font("Arial", 9.0!, CType(0, System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Distance1.ForeColor = System.Drawing.SystemColors.WindowText
		Me.Distance1.Location = New System.Drawing.Point(176, 16)
		Me.Distance1.MaxLength = 0
		Me.Distance1.Name = "Distance1"
		Me.Distance1.RightToLeft = System.Windows.Forms.RightToLeft.No

	End Sub

#End Region
End Class
