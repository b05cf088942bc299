Partial Class fouraxisoperate54
	Inherits System.Windows.Forms.Form
#Region "Windows Form Designer generated code "
	<System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponentPart5()
		Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(fouraxisoperate54))
		Me.Move_Delay_2.Location = New System.Drawing.Point(272, 32)
		Me.Move_Delay_2.MaxLength = 0
		Me.Move_Delay_2.Name = "Move_Delay_2"
		Me.Move_Delay_2.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Move_Delay_2.Size = New System.Drawing.Size(88, 16)
		Me.Move_Delay_2.TabIndex = 102
		Me.Move_Delay_2.Text = "0"
		Me.Move_Delay_2.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
		Me.Label25.BackColor = System.Drawing.SystemColors.Control
		Me.Label25.Cursor = System.Windows.Forms.Cursors.Default
		Me.Label25.Font = New System.Drawing.Font("Arial", 9!)
		Me.Label25.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Label25.Location = New System.Drawing.Point(168, 32)
		Me.Label25.Name = "Label25"
		Me.Label25.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Label25.Size = New System.Drawing.Size(113, 19)
		Me.Label25.TabIndex = 101
		Me.Label25.Text = "Move Delay (sec)"
		Me.GroupBox2.BackColor = System.Drawing.SystemColors.Control
		Me.GroupBox2.Controls.Add(Vel_S_Curve_2)
		Me.GroupBox2.Controls.Add(Vel_T_Curve_2)
		Me.GroupBox2.Font = New System.Drawing.Font("Arial", 7.5!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.GroupBox2.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
		Me.GroupBox2.Location = New System.Drawing.Point(104, 112)
		Me.GroupBox2.Name = "GroupBox2"
		Me.GroupBox2.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.GroupBox2.Size = New System.Drawing.Size(80, 47)
		Me.GroupBox2.TabIndex = 94
		Me.GroupBox2.TabStop = False
		Me.GroupBox2.Text = "Vel. Profile"
		Me.Vel_S_Curve_2.BackColor = System.Drawing.SystemColors.Control
		Me.Vel_S_Curve_2.Checked = True
		Me.Vel_S_Curve_2.Cursor = System.Windows.Forms.Cursors.Default
		Me.Vel_S_Curve_2.Font = New System.Drawing.Font("Arial", 9!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Vel_S_Curve_2.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Vel_S_Curve_2.Location = New System.Drawing.Point(40, 24)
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
		Me.Vel_T_Curve_2.Location = New System.Drawing.Point(8, 24)
		Me.Vel_T_Curve_2.Name = "Vel_T_Curve_2"
		Me.Vel_T_Curve_2.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Vel_T_Curve_2.Size = New System.Drawing.Size(40, 15)
		Me.Vel_T_Curve_2.TabIndex = 37
		Me.Vel_T_Curve_2.TabStop = True
		Me.Vel_T_Curve_2.Text = "T"
		Me.Next_Axis_2.BackColor = System.Drawing.SystemColors.Control
		Me.Next_Axis_2.Cursor = System.Windows.Forms.Cursors.Default
		Me.Next_Axis_2.Font = New System.Drawing.Font("新細明體", 9!)
		Me.Next_Axis_2.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Next_Axis_2.Location = New System.Drawing.Point(296, 136)
		Me.Next_Axis_2.Name = "Next_Axis_2"
		Me.Next_Axis_2.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Next_Axis_2.Size = New System.Drawing.Size(64, 24)
		Me.Next_Axis_2.TabIndex = 73
		Me.Next_Axis_2.Text = "Next Axis"
		Me.Next_Axis_2.TextAlign = System.Drawing.ContentAlignment.BottomCenter
		Me.Next_Card_2.BackColor = System.Drawing.SystemColors.Control
		Me.Next_Card_2.Cursor = System.Windows.Forms.Cursors.Default
		Me.Next_Card_2.Font = New System.Drawing.Font("新細明體", 9!)
		Me.Next_Card_2.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Next_Card_2.Location = New System.Drawing.Point(296, 112)
		Me.Next_Card_2.Name = "Next_Card_2"
		Me.Next_Card_2.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Next_Card_2.Size = New System.Drawing.Size(64, 24)
		Me.Next_Card_2.TabIndex = 72
		Me.Next_Card_2.Text = "Next Card"
		Me.Next_Card_2.TextAlign = System.Drawing.ContentAlignment.BottomCenter
		Me._Frame5_1.BackColor = System.Drawing.SystemColors.Control
		Me._Frame5_1.Controls.Add(Repeat_Mode_ON_2)
		Me._Frame5_1.Controls.Add(Repeat_Mode_OFF_2)
		Me._Frame5_1.Font = New System.Drawing.Font("Arial", 7.5!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me._Frame5_1.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
		Me._Frame5_1.Location = New System.Drawing.Point(8, 112)
		Me._Frame5_1.Name = "_Frame5_1"
		Me._Frame5_1.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._Frame5_1.Size = New System.Drawing.Size(96, 47)
		Me._Frame5_1.TabIndex = 36
		Me._Frame5_1.TabStop = False
		Me._Frame5_1.Text = "Repeat Mode"
		Me.Repeat_Mode_ON_2.BackColor = System.Drawing.SystemColors.Control
		Me.Repeat_Mode_ON_2.Checked = True
		Me.Repeat_Mode_ON_2.Cursor = System.Windows.Forms.Cursors.Default
		Me.Repeat_Mode_ON_2.Font = New System.Drawing.Font("Arial", 9!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Repeat_Mode_ON_2.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Repeat_Mode_ON_2.Location = New System.Drawing.Point(48, 24)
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
		Me.Repeat_Mode_OFF_2.Location = New System.Drawing.Point(8, 24)
		Me.Repeat_Mode_OFF_2.Name = "Repeat_Mode_OFF_2"
		Me.Repeat_Mode_OFF_2.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Repeat_Mode_OFF_2.Size = New System.Drawing.Size(40, 15)
		Me.Repeat_Mode_OFF_2.TabIndex = 37
		Me.Repeat_Mode_OFF_2.TabStop = True
		Me.Repeat_Mode_OFF_2.Text = "Off"
		Me.Start_Velocity_2.AcceptsReturn = True
		Me.Start_Velocity_2.AutoSize = False
		Me.Start_Velocity_2.BackColor = System.Drawing.SystemColors.Window
		Me.Start_Velocity_2.Cursor = System.Windows.Forms.Cursors.IBeam
		Me.Start_Velocity_2.Font = New System.Drawing.Font("Arial", 9!)
		Me.Start_Velocity_2.ForeColor = System.Drawing.SystemColors.WindowText
		Me.Start_Velocity_2.Location = New System.Drawing.Point(108, 16)
		Me.Start_Velocity_2.MaxLength = 0
		Me.Start_Velocity_2.Name = "Start_Velocity_2"
		Me.Start_Velocity_2.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Start_Velocity_2.Size = New System.Drawing.Size(60, 16)
		Me.Start_Velocity_2.TabIndex = 34
		Me.Start_Velocity_2.Text = "100"
		Me.Start_Velocity_2.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
		Me.Maximum_Velocity_2.AcceptsReturn = True
		Me.Maximum_Velocity_2.AutoSize = False
		Me.Maximum_Velocity_2.BackColor = System.Drawing.SystemColors.Window
		Me.Maximum_Velocity_2.Cursor = System.Windows.Forms.Cursors.IBeam
		Me.Maximum_Velocity_2.Font = New System.Drawing.Font("Arial", 9!)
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
		Me.T_Acceleration_2.Font = New System.Drawing.Font("Arial", 9!)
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
		Me.T_Deceleration_2.Font = New System.Drawing.Font("Arial", 9!)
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
		Me.Label24.Font = New System.Drawing.Font("Arial", 9!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Label24.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Label24.Location = New System.Drawing.Point(8, 16)
		Me.Label24.Name = "Label24"
		Me.Label24.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Label24.Size = New System.Drawing.Size(120, 19)
		Me.Label24.TabIndex = 56
		Me.Label24.Text = "Start Velocity(pps)"
		Me._Label25_0.BackColor = System.Drawing.SystemColors.Control
		Me._Label25_0.Cursor = System.Windows.Forms.Cursors.Default
		Me._Label25_0.Font = New System.Drawing.Font("Arial", 9!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me._Label25_0.ForeColor = System.Drawing.SystemColors.ControlText
		Me._Label25_0.Location = New System.Drawing.Point(8, 32)
		Me._Label25_0.Name = "_Label25_0"
		Me._Label25_0.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._Label25_0.Size = New System.Drawing.Size(152, 20)
		Me._Label25_0.TabIndex = 55
		Me._Label25_0.Text = "Max  Velocity(pps)"
		Me.Accel_Label.BackColor = System.Drawing.SystemColors.Control
		Me.Accel_Label.Cursor = System.Windows.Forms.Cursors.Default
		Me.Accel_Label.Font = New System.Drawing.Font("Arial", 9!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Accel_Label.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Accel_Label.Location = New System.Drawing.Point(168, 16)
		Me.Accel_Label.Name = "Accel_Label"
		Me.Accel_Label.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Accel_Label.Size = New System.Drawing.Size(105, 19)
		Me.Accel_Label.TabIndex = 54
		Me.Accel_Label.Text = "Tacc(s)"
		Me.Decel_Label.BackColor = System.Drawing.SystemColors.Control
		Me.Decel_Label.Cursor = System.Windows.Forms.Cursors.Default
		Me.Decel_Label.Font = New System.Drawing.Font("Arial", 9!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Decel_Label.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Decel_Label.Location = New System.Drawing.Point(270, 16)
		Me.Decel_Label.Name = "Decel_Label"
		Me.Decel_Label.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Decel_Label.Size = New System.Drawing.Size(48, 20)
		Me.Decel_Label.TabIndex = 53
		Me.Decel_Label.Text = "Tdec(s)"
		Me.Frame12.BackColor = System.Drawing.SystemColors.Control
		Me.Frame12.Controls.Add(Label76)
		Me.Frame12.Controls.Add(Label77)
		Me.Frame12.Controls.Add(Label78)
		Me.Frame12.Controls.Add(Label79)
		Me.Frame12.Controls.Add(Label80)
		Me.Frame12.Controls.Add(Label81)
		Me.Frame12.Controls.Add(Label82)
		Me.Frame12.Controls.Add(Label83)
		Me.Frame12.Controls.Add(Label84)
		Me.Frame12.Controls.Add(DBoolean10)
		Me.Frame12.Controls.Add(Label85)
		Me.Frame12.Controls.Add(Label86)
		Me.Frame12.Controls.Add(Label87)
		Me.Frame12.Controls.Add(Label88)
		Me.Frame12.Controls.Add(Label89)
		Me.Frame12.Controls.Add(Label90)
		Me.Frame12.Controls.Add(GroupBox13)
		Me.Frame12.Controls.Add(GroupBox14)
		Me.Frame12.Controls.Add(Move_Delay_4)
		Me.Frame12.Controls.Add(Label91)
		Me.Frame12.Controls.Add(Next_Axis_4)
		Me.Frame12.Controls.Add(Next_Card_4)
		Me.Frame12.Controls.Add(GroupBox15)
		Me.Frame12.Controls.Add(GroupBox16)
		Me.Frame12.Controls.Add(T_Deceleration_4)
		Me.Frame12.Controls.Add(T_Acceleration_4)
		Me.Frame12.Controls.Add(Maximum_Velocity_4)
		Me.Frame12.Controls.Add(Start_Velocity_4)
		Me.Frame12.Controls.Add(Label97)
		Me.Frame12.Controls.Add(Label98)
		Me.Frame12.Controls.Add(Label99)
		Me.Frame12.Controls.Add(Label100)
		Me.Frame12.Font = New System.Drawing.Font("Arial", 12!, System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Frame12.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
		Me.Frame12.Location = New System.Drawing.Point(381, 201)
		Me.Frame12.Name = "Frame12"
		Me.Frame12.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Frame12.Size = New System.Drawing.Size(368, 200)
		Me.Frame12.TabIndex = 124
		Me.Frame12.TabStop = False
		Me.Frame12.Text = "Card 0 Axis 3"
		Me.Label76.BackColor = System.Drawing.SystemColors.Control
		Me.Label76.Cursor = System.Windows.Forms.Cursors.Default
		Me.Label76.Font = New System.Drawing.Font("Arial", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Label76.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Label76.Location = New System.Drawing.Point(192, 184)
		Me.Label76.Name = "Label76"
		Me.Label76.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Label76.Size = New System.Drawing.Size(27, 13)
		Me.Label76.TabIndex = 117
		Me.Label76.Text = "ERC"
		Me.Label77.BackColor = System.Drawing.SystemColors.Control
		Me.Label77.Cursor = System.Windows.Forms.Cursors.Default
		Me.Label77.Font = New System.Drawing.Font("Arial", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Label77.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Label77.Location = New System.Drawing.Point(124, 184)
		Me.Label77.Name = "Label77"
		Me.Label77.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Label77.Size = New System.Drawing.Size(24, 13)
		Me.Label77.TabIndex = 123
		Me.Label77.Text = "DIR"
		Me.Label78.BackColor = System.Drawing.SystemColors.Control
		Me.Label78.Cursor = System.Windows.Forms.Cursors.Default
		Me.Label78.Font = New System.Drawing.Font("Arial", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Label78.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Label78.Location = New System.Drawing.Point(100, 184)
		Me.Label78.Name = "Label78"
		Me.Label78.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Label78.Size = New System.Drawing.Size(28, 13)
		Me.Label78.TabIndex = 116
		Me.Label78.Text = "ORG"
		Me.Label79.BackColor = System.Drawing.SystemColors.Control
		Me.Label79.Cursor = System.Windows.Forms.Cursors.Default
		Me.Label79.Font = New System.Drawing.Font("Arial", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Label79.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Label79.Location = New System.Drawing.Point(256, 184)
		Me.Label79.Name = "Label79"
		Me.Label79.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Label79.Size = New System.Drawing.Size(24, 13)
		Me.Label79.TabIndex = 127
		Me.Label79.Text = "LTC"
		Me.Label80.BackColor = System.Drawing.SystemColors.Control
		Me.Label80.Cursor = System.Windows.Forms.Cursors.Default
		Me.Label80.Font = New System.Drawing.Font("Arial", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Label80.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Label80.Location = New System.Drawing.Point(320, 184)
		Me.Label80.Name = "Label80"
		Me.Label80.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Label80.Size = New System.Drawing.Size(32, 13)
		Me.Label80.TabIndex = 126
		Me.Label80.Text = "SVON"
		Me.Label81.BackColor = System.Drawing.SystemColors.Control
		Me.Label81.Cursor = System.Windows.Forms.Cursors.Default
		Me.Label81.Font = New System.Drawing.Font("Arial", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Label81.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Label81.Location = New System.Drawing.Point(168, 184)
		Me.Label81.Name = "Label81"
		Me.Label81.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Label81.Size = New System.Drawing.Size(28, 13)
		Me.Label81.TabIndex = 125
		Me.Label81.Text = "PCS"
		Me.Label82.BackColor = System.Drawing.SystemColors.Control
		Me.Label82.Cursor = System.Windows.Forms.Cursors.Default
		Me.Label82.Font = New System.Drawing.Font("Arial", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Label82.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Label82.Location = New System.Drawing.Point(146, 184)
		Me.Label82.Name = "Label82"
		Me.Label82.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Label82.Size = New System.Drawing.Size(30, 13)
		Me.Label82.TabIndex = 124
		Me.Label82.Text = "EMG"
		Me.Label83.BackColor = System.Drawing.SystemColors.Control
		Me.Label83.Cursor = System.Windows.Forms.Cursors.Default
		Me.Label83.Font = New System.Drawing.Font("Arial", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Label83.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Label83.Location = New System.Drawing.Point(302, 184)
		Me.Label83.Name = "Label83"
		Me.Label83.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Label83.Size = New System.Drawing.Size(32, 13)
		Me.Label83.TabIndex = 122
		Me.Label83.Text = "INP"
		Me.Label84.BackColor = System.Drawing.SystemColors.Control
		Me.Label84.Cursor = System.Windows.Forms.Cursors.Default
		Me.Label84.Font = New System.Drawing.Font("Arial", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Label84.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Label84.Location = New System.Drawing.Point(280, 184)
		Me.Label84.Name = "Label84"
		Me.Label84.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Label84.Size = New System.Drawing.Size(24, 13)
		Me.Label84.TabIndex = 121
		Me.Label84.Text = "SD"
		Me.DBoolean10.ContainingControl = Me
		Me.DBoolean10.Enabled = True
		Me.DBoolean10.Location = New System.Drawing.Point(16, 160)
		Me.DBoolean10.Name = "DBoolean10"
		Me.DBoolean10.OcxState = CType(resources.GetObject("DBoolean10.OcxState"), System.Windows.Forms.AxHost.State)
		Me.DBoolean10.Size = New System.Drawing.Size(338, 20)
		Me.DBoolean10.TabIndex = 120
		Me.Label85.BackColor = System.Drawing.SystemColors.Control
		Me.Label85.Cursor = System.Windows.Forms.Cursors.Default
		Me.Label85.Font = New System.Drawing.Font("Arial", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Label85.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Label85.Location = New System.Drawing.Point(232, 184)
		Me.Label85.Name = "Label85"
		Me.Label85.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Label85.Size = New System.Drawing.Size(24, 13)
		Me.Label85.TabIndex = 119
		Me.Label85.Text = "CLR"
		Me.Label86.BackColor = System.Drawing.SystemColors.Control
		Me.Label86.Cursor = System.Windows.Forms.Cursors.Default
		Me.Label86.Font = New System.Drawing.Font("Arial", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Label86.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Label86.Location = New System.Drawing.Point(216, 184)
		Me.Label86.Name = "Label86"
		Me.Label86.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Label86.Size = New System.Drawing.Size(18, 13)
		Me.Label86.TabIndex = 118
		Me.Label86.Text = "EZ"
		Me.Label87.BackColor = System.Drawing.SystemColors.Control
		Me.Label87.Cursor = System.Windows.Forms.Cursors.Default
		Me.Label87.Font = New System.Drawing.Font("Arial", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Label87.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Label87.Location = New System.Drawing.Point(80, 184)
		Me.Label87.Name = "Label87"
		Me.Label87.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Label87.Size = New System.Drawing.Size(24, 13)
		Me.Label87.TabIndex = 115
		Me.Label87.Text = "-EL"
		Me.Label88.BackColor = System.Drawing.SystemColors.Control
		Me.Label88.Cursor = System.Windows.Forms.Cursors.Default
		Me.Label88.Font = New System.Drawing.Font("Arial", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Label88.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Label88.Location = New System.Drawing.Point(56, 184)
		Me.Label88.Name = "Label88"
		Me.Label88.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Label88.Size = New System.Drawing.Size(24, 13)
		Me.Label88.TabIndex = 114
		Me.Label88.Text = "+EL"
		Me.Label89.BackColor = System.Drawing.SystemColors.Control
		Me.Label89.Cursor = System.Windows.Forms.Cursors.Default
		Me.Label89.Font = New System.Drawing.Font("Arial", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Label89.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Label89.Location = New System.Drawing.Point(34, 184)
		Me.Label89.Name = "Label89"
		Me.Label89.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Label89.Size = New System.Drawing.Size(24, 13)
		Me.Label89.TabIndex = 113
		Me.Label89.Text = "ALM"
		Me.Label90.BackColor = System.Drawing.SystemColors.Control
		Me.Label90.Cursor = System.Windows.Forms.Cursors.Default
		Me.Label90.Font = New System.Drawing.Font("Arial", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Label90.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Label90.Location = New System.Drawing.Point(10, 184)
		Me.Label90.Name = "Label90"
		Me.Label90.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Label90.Size = New System.Drawing.Size(30, 13)
		Me.Label90.TabIndex = 112
		Me.Label90.Text = "RDY"
		Me.GroupBox13.BackColor = System.Drawing.SystemColors.Control
		Me.GroupBox13.Controls.Add(Repeat_Mode_ON_4)
		Me.GroupBox13.Controls.Add(Repeat_Mode_OFF_4)
		Me.GroupBox13.Font = New System.Drawing.Font("Arial", 7.5!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.GroupBox13.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
		Me.GroupBox13.Location = New System.Drawing.Point(8, 112)
		Me.GroupBox13.Name = "GroupBox13"
		Me.GroupBox13.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.GroupBox13.Size = New System.Drawing.Size(96, 48)
		Me.GroupBox13.TabIndex = 111
		Me.GroupBox13.TabStop = False
		Me.GroupBox13.Text = "Repeat Mode"
		Me.Repeat_Mode_ON_4.BackColor = System.Drawing.SystemColors.Control
		Me.Repeat_Mode_ON_4.Checked = True
		Me.Repeat_Mode_ON_4.Cursor = System.Windows.Forms.Cursors.Default
		Me.Repeat_Mode_ON_4.Font = New System.Drawing.Font("Arial", 9!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Repeat_Mode_ON_4.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Repeat_Mode_ON_4.Location = New System.Drawing.Point(48, 24)
		Me.Repeat_Mode_ON_4.Name = "Repeat_Mode_ON_4"
		Me.Repeat_Mode_ON_4.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Repeat_Mode_ON_4.Size = New System.Drawing.Size(48, 15)
		Me.Repeat_Mode_ON_4.TabIndex = 38
		Me.Repeat_Mode_ON_4.TabStop = True
		Me.Repeat_Mode_ON_4.Text = "ON"
		Me.Repeat_Mode_OFF_4.BackColor = System.Drawing.SystemColors.Control
		Me.Repeat_Mode_OFF_4.Cursor = System.Windows.Forms.Cursors.Default
		Me.Repeat_Mode_OFF_4.Font = New System.Drawing.Font("Arial", 9!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Repeat_Mode_OFF_4.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Repeat_Mode_OFF_4.Location = New System.Drawing.Point(8, 24)
		Me.Repeat_Mode_OFF_4.Name = "Repeat_Mode_OFF_4"
		Me.Repeat_Mode_OFF_4.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Repeat_Mode_OFF_4.Size = New System.Drawing.Size(40, 15)
		Me.Repeat_Mode_OFF_4.TabIndex = 37
		Me.Repeat_Mode_OFF_4.TabStop = True
		Me.Repeat_Mode_OFF_4.Text = "Off"
		Me.GroupBox14.BackColor = System.Drawing.SystemColors.Control
		Me.GroupBox14.Controls.Add(grp_SVON_logic_D_1)
		Me.GroupBox14.Controls.Add(grp_SVON_logic_D_0)
		Me.GroupBox14.Font = New System.Drawing.Font("Arial", 7.5!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.GroupBox14.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
		Me.GroupBox14.Location = New System.Drawing.Point(184, 112)
		Me.GroupBox14.Name = "GroupBox14"
		Me.GroupBox14.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.GroupBox14.Size = New System.Drawing.Size(104, 48)
		Me.GroupBox14.TabIndex = 110
		Me.GroupBox14.TabStop = False
		Me.GroupBox14.Text = "Servo On"
		Me.grp_SVON_logic_D_1.BackColor = System.Drawing.SystemColors.Control
		Me.grp_SVON_logic_D_1.Checked = True
		Me.grp_SVON_logic_D_1.Cursor = System.Windows.Forms.Cursors.Default
		Me.grp_SVON_logic_D_1.Font = New System.Drawing.Font("Arial", 9!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.grp_SVON_logic_D_1.ForeColor = System.Drawing.SystemColors.ControlText
		Me.grp_SVON_logic_D_1.Location = New System.Drawing.Point(56, 24)
		Me.grp_SVON_logic_D_1.Name = "grp_SVON_logic_D_1"
		Me.grp_SVON_logic_D_1.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.grp_SVON_logic_D_1.Size = New System.Drawing.Size(48, 15)
		Me.grp_SVON_logic_D_1.TabIndex = 3
		Me.grp_SVON_logic_D_1.TabStop = True
		Me.grp_SVON_logic_D_1.Text = "Low"
		Me.grp_SVON_logic_D_0.BackColor = System.Drawing.SystemColors.Control
		Me.grp_SVON_logic_D_0.Cursor = System.Windows.Forms.Cursors.Default
		Me.grp_SVON_logic_D_0.Font = New System.Drawing.Font("Arial", 9!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.grp_SVON_logic_D_0.ForeColor = System.Drawing.SystemColors.ControlText
		Me.grp_SVON_logic_D_0.Location = New System.Drawing.Point(8, 24)
		Me.grp_SVON_logic_D_0.Name = "grp_SVON_logic_D_0"
		Me.grp_SVON_logic_D_0.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.grp_SVON_logic_D_0.Size = New System.Drawing.Size(56, 15)
		Me.grp_SVON_logic_D_0.TabIndex = 2
		Me.grp_SVON_logic_D_0.TabStop = True
		Me.grp_SVON_logic_D_0.Text = "High"
		Me.Move_Delay_4.AcceptsReturn = True
		Me.Move_Delay_4.AutoSize = False
		Me.Move_Delay_4.BackColor = System.Drawing.SystemColors.Window
		Me.Move_Delay_4.Cursor = System.Windows.Forms.Cursors.IBeam
		Me.Move_Delay_4.Font = New System.Drawing.Font("Arial", 9!)
		Me.Move_Delay_4.ForeColor = System.Drawing.SystemColors.WindowText
		Me.Move_Delay_4.Location = New System.Drawing.Point(272, 32)
		Me.Move_Delay_4.MaxLength = 0
		Me.Move_Delay_4.Name = "Move_Delay_4"
		Me.Move_Delay_4.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Move_Delay_4.Size = New System.Drawing.Size(88, 16)
		Me.Move_Delay_4.TabIndex = 100
		Me.Move_Delay_4.Text = "0"
		Me.Move_Delay_4.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
		Me.Label91.BackColor = System.Drawing.SystemColors.Control
		Me.Label91.Cursor = System.Windows.Forms.Cursors.Default
		Me.Label91.Font = New System.Drawing.Font("Arial", 9!)
		Me.Label91.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Label91.Location = New System.Drawing.Point(168, 32)
		Me.Label91.Name = "Label91"
		Me.Label91.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Label91.Size = New System.Drawing.Size(113, 19)
		Me.Label91.TabIndex = 99
		Me.Label91.Text = "Move Delay (sec) :"
		Me.Next_Axis_4.BackColor = System.Drawing.SystemColors.Control
		Me.Next_Axis_4.Cursor = System.Windows.Forms.Cursors.Default
		Me.Next_Axis_4.Font = New System.Drawing.Font("新細明體", 9!)
		Me.Next_Axis_4.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Next_Axis_4.Location = New System.Drawing.Point(296, 136)
		Me.Next_Axis_4.Name = "Next_Axis_4"
		Me.Next_Axis_4.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Next_Axis_4.Size = New System.Drawing.Size(64, 24)
		Me.Next_Axis_4.TabIndex = 98
		Me.Next_Axis_4.Text = "Next Axis"
		Me.Next_Axis_4.TextAlign = System.Drawing.ContentAlignment.BottomCenter
		Me.Next_Card_4.BackColor = System.Drawing.SystemColors.Control
		Me.Next_Card_4.Cursor = System.Windows.Forms.Cursors.Default
		Me.Next_Card_4.Font = New System.Drawing.Font("新細明體", 9!)
		Me.Next_Card_4.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Next_Card_4.Location = New System.Drawing.Point(296, 112)
		Me.Next_Card_4.Name = "Next_Card_4"
		Me.Next_Card_4.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Next_Card_4.Size = New System.Drawing.Size(64, 24)
		Me.Next_Card_4.TabIndex = 97
		Me.Next_Card_4.Text = "Next Card"
		Me.Next_Card_4.TextAlign = System.Drawing.ContentAlignment.BottomCenter
		Me.GroupBox15.BackColor = System.Drawing.SystemColors.Control
		Me.GroupBox15.Controls.Add(Vel_S_Curve_4)
		Me.GroupBox15.Controls.Add(Vel_T_Curve_4)
		Me.GroupBox15.Font = New System.Drawing.Font("Arial", 7.5!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.GroupBox15.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
		Me.GroupBox15.Location = New System.Drawing.Point(104, 112)
		Me.GroupBox15.Name = "GroupBox15"
		Me.GroupBox15.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.GroupBox15.Size = New System.Drawing.Size(80, 48)
		Me.GroupBox15.TabIndex = 96
		Me.GroupBox15.TabStop = False
		Me.GroupBox15.Text = "Vel. Profile"
		Me.Vel_S_Curve_4.BackColor = System.Drawing.SystemColors.Control
		Me.Vel_S_Curve_4.Checked = True
		Me.Vel_S_Curve_4.Cursor = System.Windows.Forms.Cursors.Default
		Me.Vel_S_Curve_4.Font = New System.Drawing.Font("Arial", 9!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Vel_S_Curve_4.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Vel_S_Curve_4.Location = New System.Drawing.Point(40, 24)
		Me.Vel_S_Curve_4.Name = "Vel_S_Curve_4"
		Me.Vel_S_Curve_4.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Vel_S_Curve_4.Size = New System.Drawing.Size(32, 16)
		Me.Vel_S_Curve_4.TabIndex = 3
		Me.Vel_S_Curve_4.TabStop = True
		Me.Vel_S_Curve_4.Text = "S"
		Me.Vel_T_Curve_4.BackColor = System.Drawing.SystemColors.Control
		Me.Vel_T_Curve_4.Cursor = System.Windows.Forms.Cursors.Default
		Me.Vel_T_Curve_4.Font = New System.Drawing.Font("Arial", 9!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Vel_T_Curve_4.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Vel_T_Curve_4.Location = New System.Drawing.Point(8, 24)
		Me.Vel_T_Curve_4.Name = "Vel_T_Curve_4"
		Me.Vel_T_Curve_4.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Vel_T_Curve_4.Size = New System.Drawing.Size(32, 16)
		Me.Vel_T_Curve_4.TabIndex = 2
		Me.Vel_T_Curve_4.TabStop = True
		Me.Vel_T_Curve_4.Text = "T"
		Me.GroupBox16.BackColor = System.Drawing.SystemColors.Control
		Me.GroupBox16.Controls.Add(S_Deceleration_4)
		Me.GroupBox16.Controls.Add(Label92)
		Me.GroupBox16.Controls.Add(S_Acceleration_4)
		Me.GroupBox16.Controls.Add(Label93)
		Me.GroupBox16.Controls.Add(Position4_1)
		Me.GroupBox16.Controls.Add(Position4_2)
		Me.GroupBox16.Controls.Add(Label94)
		Me.GroupBox16.Controls.Add(Label95)
		Me.GroupBox16.Controls.Add(cbo_Operation_Mode_4)
		Me.GroupBox16.Controls.Add(Distance4)
		Me.GroupBox16.Controls.Add(Label96)
		Me.GroupBox16.Font = New System.Drawing.Font("Arial", 7.5!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
	End Sub

#End Region
End Class
