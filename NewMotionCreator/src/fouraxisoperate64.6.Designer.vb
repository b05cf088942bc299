Partial Friend Class fouraxisoperate64
	Inherits System.Windows.Forms.Form
#Region "Windows Form Designer generated code "
	<System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponentPart5()
		Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(fouraxisoperate64))
		Me.Label62.Name = "Label62"
		Me.Label62.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Label62.Size = New System.Drawing.Size(144, 20)
		Me.Label62.TabIndex = 25
		Me.Label62.Text = "Max  Velocity(pps) :"
		Me.Label63.BackColor = System.Drawing.SystemColors.Control
		Me.Label63.Cursor = System.Windows.Forms.Cursors.Default
		Me.Label63.Font = New System.Drawing.Font("Arial", 9!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Label63.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Label63.Location = New System.Drawing.Point(8, 16)
		Me.Label63.Name = "Label63"
		Me.Label63.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Label63.Size = New System.Drawing.Size(120, 19)
		Me.Label63.TabIndex = 24
		Me.Label63.Text = "Start Velocity(pps) :"
		Me.Frame12.BackColor = System.Drawing.SystemColors.Control
		Me.Frame12.Controls.Add(Next_Axis_4)
		Me.Frame12.Controls.Add(DBoolean10)
		Me.Frame12.Controls.Add(Label64)
		Me.Frame12.Controls.Add(Label65)
		Me.Frame12.Controls.Add(Label66)
		Me.Frame12.Controls.Add(Label67)
		Me.Frame12.Controls.Add(Label68)
		Me.Frame12.Controls.Add(Label69)
		Me.Frame12.Controls.Add(Label70)
		Me.Frame12.Controls.Add(Label71)
		Me.Frame12.Controls.Add(Label72)
		Me.Frame12.Controls.Add(Label73)
		Me.Frame12.Controls.Add(GroupBox16)
		Me.Frame12.Controls.Add(Move_Delay_4)
		Me.Frame12.Controls.Add(Label74)
		Me.Frame12.Controls.Add(Next_Card_4)
		Me.Frame12.Controls.Add(GroupBox17)
		Me.Frame12.Controls.Add(GroupBox18)
		Me.Frame12.Controls.Add(T_Deceleration_4)
		Me.Frame12.Controls.Add(T_Acceleration_4)
		Me.Frame12.Controls.Add(Maximum_Velocity_4)
		Me.Frame12.Controls.Add(Start_Velocity_4)
		Me.Frame12.Controls.Add(_Frame5_3)
		Me.Frame12.Controls.Add(Label80)
		Me.Frame12.Controls.Add(Label81)
		Me.Frame12.Controls.Add(Label82)
		Me.Frame12.Controls.Add(Label83)
		Me.Frame12.Font = New System.Drawing.Font("Arial", 12!, System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Frame12.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
		Me.Frame12.Location = New System.Drawing.Point(376, 200)
		Me.Frame12.Name = "Frame12"
		Me.Frame12.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Frame12.Size = New System.Drawing.Size(368, 192)
		Me.Frame12.TabIndex = 109
		Me.Frame12.TabStop = False
		Me.Frame12.Text = "Card 0 Axis 3"
		Next_Axis_4.BackColor = System.Drawing.SystemColors.Control
		Next_Axis_4.Cursor = System.Windows.Forms.Cursors.Default
		Next_Axis_4.Font = New System.Drawing.Font("新細明體", 9!)
		Next_Axis_4.ForeColor = System.Drawing.SystemColors.ControlText
		Next_Axis_4.Location = New System.Drawing.Point(296, 160)
		Next_Axis_4.Name = "Next_Axis_4"
		Next_Axis_4.RightToLeft = System.Windows.Forms.RightToLeft.No
		Next_Axis_4.Size = New System.Drawing.Size(64, 24)
		Next_Axis_4.TabIndex = 127
		Next_Axis_4.Text = "Next Axis"
		Next_Axis_4.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
		DBoolean10.ContainingControl = Me
		DBoolean10.Enabled = True
		DBoolean10.Location = New System.Drawing.Point(16, 152)
		DBoolean10.Name = "DBoolean10"
		DBoolean10.OcxState = CType(resources.GetObject("DBoolean10.OcxState"), System.Windows.Forms.AxHost.State)
		DBoolean10.Size = New System.Drawing.Size(272, 20)
		DBoolean10.TabIndex = 123
		Label64.BackColor = System.Drawing.SystemColors.Control
		Label64.Cursor = System.Windows.Forms.Cursors.Default
		Label64.Font = New System.Drawing.Font("Arial", 9!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Label64.ForeColor = System.Drawing.SystemColors.ControlText
		Label64.Location = New System.Drawing.Point(264, 176)
		Label64.Name = "Label64"
		Label64.RightToLeft = System.Windows.Forms.RightToLeft.No
		Label64.Size = New System.Drawing.Size(32, 12)
		Label64.TabIndex = 122
		Label64.Text = "INP"
		Label65.BackColor = System.Drawing.SystemColors.Control
		Label65.Cursor = System.Windows.Forms.Cursors.Default
		Label65.Font = New System.Drawing.Font("Arial", 9!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Label65.ForeColor = System.Drawing.SystemColors.ControlText
		Label65.Location = New System.Drawing.Point(240, 176)
		Label65.Name = "Label65"
		Label65.RightToLeft = System.Windows.Forms.RightToLeft.No
		Label65.Size = New System.Drawing.Size(24, 12)
		Label65.TabIndex = 121
		Label65.Text = "SD"
		Label66.BackColor = System.Drawing.SystemColors.Control
		Label66.Cursor = System.Windows.Forms.Cursors.Default
		Label66.Font = New System.Drawing.Font("Arial", 9!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Label66.ForeColor = System.Drawing.SystemColors.ControlText
		Label66.Location = New System.Drawing.Point(208, 176)
		Label66.Name = "Label66"
		Label66.RightToLeft = System.Windows.Forms.RightToLeft.No
		Label66.Size = New System.Drawing.Size(32, 12)
		Label66.TabIndex = 119
		Label66.Text = "CMP"
		Label67.BackColor = System.Drawing.SystemColors.Control
		Label67.Cursor = System.Windows.Forms.Cursors.Default
		Label67.Font = New System.Drawing.Font("Arial", 9!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Label67.ForeColor = System.Drawing.SystemColors.ControlText
		Label67.Location = New System.Drawing.Point(184, 176)
		Label67.Name = "Label67"
		Label67.RightToLeft = System.Windows.Forms.RightToLeft.No
		Label67.Size = New System.Drawing.Size(24, 12)
		Label67.TabIndex = 118
		Label67.Text = "EZ"
		Label68.BackColor = System.Drawing.SystemColors.Control
		Label68.Cursor = System.Windows.Forms.Cursors.Default
		Label68.Font = New System.Drawing.Font("Arial", 9!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Label68.ForeColor = System.Drawing.SystemColors.ControlText
		Label68.Location = New System.Drawing.Point(152, 176)
		Label68.Name = "Label68"
		Label68.RightToLeft = System.Windows.Forms.RightToLeft.No
		Label68.Size = New System.Drawing.Size(32, 12)
		Label68.TabIndex = 117
		Label68.Text = "ERC"
		Label69.BackColor = System.Drawing.SystemColors.Control
		Label69.Cursor = System.Windows.Forms.Cursors.Default
		Label69.Font = New System.Drawing.Font("Arial", 9!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Label69.ForeColor = System.Drawing.SystemColors.ControlText
		Label69.Location = New System.Drawing.Point(120, 176)
		Label69.Name = "Label69"
		Label69.RightToLeft = System.Windows.Forms.RightToLeft.No
		Label69.Size = New System.Drawing.Size(36, 12)
		Label69.TabIndex = 116
		Label69.Text = "ORG"
		Label70.BackColor = System.Drawing.SystemColors.Control
		Label70.Cursor = System.Windows.Forms.Cursors.Default
		Label70.Font = New System.Drawing.Font("Arial", 9!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Label70.ForeColor = System.Drawing.SystemColors.ControlText
		Label70.Location = New System.Drawing.Point(96, 176)
		Label70.Name = "Label70"
		Label70.RightToLeft = System.Windows.Forms.RightToLeft.No
		Label70.Size = New System.Drawing.Size(25, 12)
		Label70.TabIndex = 115
		Label70.Text = "-EL"
		Label71.BackColor = System.Drawing.SystemColors.Control
		Label71.Cursor = System.Windows.Forms.Cursors.Default
		Label71.Font = New System.Drawing.Font("Arial", 9!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Label71.ForeColor = System.Drawing.SystemColors.ControlText
		Label71.Location = New System.Drawing.Point(72, 176)
		Label71.Name = "Label71"
		Label71.RightToLeft = System.Windows.Forms.RightToLeft.No
		Label71.Size = New System.Drawing.Size(29, 12)
		Label71.TabIndex = 114
		Label71.Text = "+EL"
		Label72.BackColor = System.Drawing.SystemColors.Control
		Label72.Cursor = System.Windows.Forms.Cursors.Default
		Label72.Font = New System.Drawing.Font("Arial", 9!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Label72.ForeColor = System.Drawing.SystemColors.ControlText
		Label72.Location = New System.Drawing.Point(40, 176)
		Label72.Name = "Label72"
		Label72.RightToLeft = System.Windows.Forms.RightToLeft.No
		Label72.Size = New System.Drawing.Size(32, 12)
		Label72.TabIndex = 113
		Label72.Text = "ALM"
		Label73.BackColor = System.Drawing.SystemColors.Control
		Label73.Cursor = System.Windows.Forms.Cursors.Default
		Label73.Font = New System.Drawing.Font("Arial", 9!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Label73.ForeColor = System.Drawing.SystemColors.ControlText
		Label73.Location = New System.Drawing.Point(16, 176)
		Label73.Name = "Label73"
		Label73.RightToLeft = System.Windows.Forms.RightToLeft.No
		Label73.Size = New System.Drawing.Size(32, 12)
		Label73.TabIndex = 112
		Label73.Text = "RDY"
		GroupBox16.BackColor = System.Drawing.SystemColors.Control
		GroupBox16.Controls.Add(grp_SVON_logic_D_1)
		GroupBox16.Controls.Add(grp_SVON_logic_D_0)
		GroupBox16.Font = New System.Drawing.Font("Arial", 7.5!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		GroupBox16.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
		GroupBox16.Location = New System.Drawing.Point(184, 112)
		GroupBox16.Name = "GroupBox16"
		GroupBox16.RightToLeft = System.Windows.Forms.RightToLeft.No
		GroupBox16.Size = New System.Drawing.Size(104, 40)
		GroupBox16.TabIndex = 111
		GroupBox16.TabStop = False
		GroupBox16.Text = "Servo On"
		grp_SVON_logic_D_1.BackColor = System.Drawing.SystemColors.Control
		grp_SVON_logic_D_1.Checked = True
		grp_SVON_logic_D_1.Cursor = System.Windows.Forms.Cursors.Default
		grp_SVON_logic_D_1.Font = New System.Drawing.Font("Arial", 9!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		grp_SVON_logic_D_1.ForeColor = System.Drawing.SystemColors.ControlText
		grp_SVON_logic_D_1.Location = New System.Drawing.Point(56, 16)
		grp_SVON_logic_D_1.Name = "grp_SVON_logic_D_1"
		grp_SVON_logic_D_1.RightToLeft = System.Windows.Forms.RightToLeft.No
		grp_SVON_logic_D_1.Size = New System.Drawing.Size(56, 15)
		grp_SVON_logic_D_1.TabIndex = 3
		grp_SVON_logic_D_1.TabStop = True
		grp_SVON_logic_D_1.Text = "High"
		grp_SVON_logic_D_0.BackColor = System.Drawing.SystemColors.Control
		grp_SVON_logic_D_0.Cursor = System.Windows.Forms.Cursors.Default
		grp_SVON_logic_D_0.Font = New System.Drawing.Font("Arial", 9!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		grp_SVON_logic_D_0.ForeColor = System.Drawing.SystemColors.ControlText
		grp_SVON_logic_D_0.Location = New System.Drawing.Point(8, 16)
		grp_SVON_logic_D_0.Name = "grp_SVON_logic_D_0"
		grp_SVON_logic_D_0.RightToLeft = System.Windows.Forms.RightToLeft.No
		grp_SVON_logic_D_0.Size = New System.Drawing.Size(56, 15)
		grp_SVON_logic_D_0.TabIndex = 2
		grp_SVON_logic_D_0.TabStop = True
		grp_SVON_logic_D_0.Text = "Low"
		Move_Delay_4.AcceptsReturn = True
		Move_Delay_4.AutoSize = False
		Move_Delay_4.BackColor = System.Drawing.SystemColors.Window
		Move_Delay_4.Cursor = System.Windows.Forms.Cursors.IBeam
		Move_Delay_4.Font = New System.Drawing.Font("Arial", 9!)
		Move_Delay_4.ForeColor = System.Drawing.SystemColors.WindowText
		Move_Delay_4.Location = New System.Drawing.Point(288, 32)
		Move_Delay_4.MaxLength = 0
		Move_Delay_4.Name = "Move_Delay_4"
		Move_Delay_4.RightToLeft = System.Windows.Forms.RightToLeft.No
		Move_Delay_4.Size = New System.Drawing.Size(64, 16)
		Move_Delay_4.TabIndex = 100
		Move_Delay_4.Text = "0"
		Move_Delay_4.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
		Label74.BackColor = System.Drawing.SystemColors.Control
		Label74.Cursor = System.Windows.Forms.Cursors.Default
		Label74.Font = New System.Drawing.Font("Arial", 9!)
		Label74.ForeColor = System.Drawing.SystemColors.ControlText
		Label74.Location = New System.Drawing.Point(184, 32)
		Label74.Name = "Label74"
		Label74.RightToLeft = System.Windows.Forms.RightToLeft.No
		Label74.Size = New System.Drawing.Size(113, 19)
		Label74.TabIndex = 99
		Label74.Text = "Move Delay (sec) :"
		Next_Card_4.BackColor = System.Drawing.SystemColors.Control
		Next_Card_4.Cursor = System.Windows.Forms.Cursors.Default
		Next_Card_4.Font = New System.Drawing.Font("新細明體", 9!)
		Next_Card_4.ForeColor = System.Drawing.SystemColors.ControlText
		Next_Card_4.Location = New System.Drawing.Point(296, 120)
		Next_Card_4.Name = "Next_Card_4"
		Next_Card_4.RightToLeft = System.Windows.Forms.RightToLeft.No
		Next_Card_4.Size = New System.Drawing.Size(64, 24)
		Next_Card_4.TabIndex = 97
		Next_Card_4.Text = "Next Card"
		Next_Card_4.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
		GroupBox17.BackColor = System.Drawing.SystemColors.Control
		GroupBox17.Controls.Add(Vel_S_Curve_4)
		GroupBox17.Controls.Add(Vel_T_Curve_4)
		GroupBox17.Font = New System.Drawing.Font("Arial", 7.5!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		GroupBox17.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
		GroupBox17.Location = New System.Drawing.Point(104, 112)
		GroupBox17.Name = "GroupBox17"
		GroupBox17.RightToLeft = System.Windows.Forms.RightToLeft.No
		GroupBox17.Size = New System.Drawing.Size(80, 40)
		GroupBox17.TabIndex = 96
		GroupBox17.TabStop = False
		GroupBox17.Text = "Vel. Profile"
		Vel_S_Curve_4.BackColor = System.Drawing.SystemColors.Control
		Vel_S_Curve_4.Checked = True
		Vel_S_Curve_4.Cursor = System.Windows.Forms.Cursors.Default
		Vel_S_Curve_4.Font = New System.Drawing.Font("Arial", 9!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Vel_S_Curve_4.ForeColor = System.Drawing.SystemColors.ControlText
		Vel_S_Curve_4.Location = New System.Drawing.Point(40, 16)
		Vel_S_Curve_4.Name = "Vel_S_Curve_4"
		Vel_S_Curve_4.RightToLeft = System.Windows.Forms.RightToLeft.No
		Vel_S_Curve_4.Size = New System.Drawing.Size(32, 15)
		Vel_S_Curve_4.TabIndex = 3
		Vel_S_Curve_4.TabStop = True
		Vel_S_Curve_4.Text = "S"
		Vel_T_Curve_4.BackColor = System.Drawing.SystemColors.Control
		Vel_T_Curve_4.Cursor = System.Windows.Forms.Cursors.Default
		Vel_T_Curve_4.Font = New System.Drawing.Font("Arial", 9!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Vel_T_Curve_4.ForeColor = System.Drawing.SystemColors.ControlText
		Vel_T_Curve_4.Location = New System.Drawing.Point(8, 16)
		Vel_T_Curve_4.Name = "Vel_T_Curve_4"
		Vel_T_Curve_4.RightToLeft = System.Windows.Forms.RightToLeft.No
		Vel_T_Curve_4.Size = New System.Drawing.Size(40, 15)
		Vel_T_Curve_4.TabIndex = 2
		Vel_T_Curve_4.TabStop = True
		Vel_T_Curve_4.Text = "T"
		GroupBox18.BackColor = System.Drawing.SystemColors.Control
		GroupBox18.Controls.Add(S_Deceleration_4)
		GroupBox18.Controls.Add(S_Acceleration_4)
		GroupBox18.Controls.Add(Label75)
		GroupBox18.Controls.Add(Label76)
		GroupBox18.Controls.Add(Position4_1)
		GroupBox18.Controls.Add(Position4_2)
		GroupBox18.Controls.Add(Label77)
		GroupBox18.Controls.Add(Label78)
		GroupBox18.Controls.Add(cbo_Operation_Mode_4)
		GroupBox18.Controls.Add(Distance4)
		GroupBox18.Controls.Add(Label79)
		GroupBox18.Font = New System.Drawing.Font("Arial", 7.5!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		GroupBox18.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
		GroupBox18.Location = New System.Drawing.Point(8, 48)
		GroupBox18.Name = "GroupBox18"
		GroupBox18.RightToLeft = System.Windows.Forms.RightToLeft.No
		GroupBox18.Size = New System.Drawing.Size(352, 64)
		GroupBox18.TabIndex = 10
		GroupBox18.TabStop = False
		GroupBox18.Text = "Mode"
		S_Deceleration_4.AcceptsReturn = True
		S_Deceleration_4.AutoSize = False
		S_Deceleration_4.BackColor = System.Drawing.SystemColors.Window
		S_Deceleration_4.Cursor = System.Windows.Forms.Cursors.IBeam
		S_Deceleration_4.Font = New System.Drawing.Font("Arial", 9!)
		S_Deceleration_4.ForeColor = System.Drawing.SystemColors.WindowText
		S_Deceleration_4.Location = New System.Drawing.Point(304, 40)
		S_Deceleration_4.MaxLength = 0
		S_Deceleration_4.Name = "S_Deceleration_4"
		S_Deceleration_4.RightToLeft = System.Windows.Forms.RightToLeft.No
		S_Deceleration_4.Size = New System.Drawing.Size(40, 16)
		S_Deceleration_4.TabIndex = 102
		S_Deceleration_4.Text = "0.1"
		S_Deceleration_4.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
		S_Acceleration_4.AcceptsReturn = True
		S_Acceleration_4.AutoSize = False
		S_Acceleration_4.BackColor = System.Drawing.SystemColors.Window
		S_Acceleration_4.Cursor = System.Windows.Forms.Cursors.IBeam
		S_Acceleration_4.Font = New System.Drawing.Font("Arial", 9!)
		S_Acceleration_4.ForeColor = System.Drawing.SystemColors.WindowText
		S_Acceleration_4.Location = New System.Drawing.Point(304, 16)
		S_Acceleration_4.MaxLength = 0
		S_Acceleration_4.Name = "S_Acceleration_4"
		S_Acceleration_4.RightToLeft = System.Windows.Forms.RightToLeft.No
		S_Acceleration_4.Size = New System.Drawing.Size(40, 16)
		S_Acceleration_4.TabIndex = 101
		S_Acceleration_4.Text = "0.1"
		S_Acceleration_4.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
		Label75.BackColor = System.Drawing.SystemColors.Control
		Label75.Cursor = System.Windows.Forms.Cursors.Default
		Label75.Font = New System.Drawing.Font("Arial", 9!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Label75.ForeColor = System.Drawing.SystemColors.ControlText
		Label75.Location = New System.Drawing.Point(240, 40)
		Label75.Name = "Label75"
		Label75.RightToLeft = System.Windows.Forms.RightToLeft.No
		Label75.Size = New System.Drawing.Size(72, 20)
		Label75.TabIndex = 104
		Label75.Text = "Sdec(pps)"
		Label76.BackColor = System.Drawing.SystemColors.Control
		Label76.Cursor = System.Windows.Forms.Cursors.Default
		Label76.Font = New System.Drawing.Font("Arial", 9!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Label76.ForeColor = System.Drawing.SystemColors.ControlText
		Label76.Location = New System.Drawing.Point(240, 16)
		Label76.Name = "Label76"
		Label76.RightToLeft = System.Windows.Forms.RightToLeft.No
		Label76.Size = New System.Drawing.Size(88, 19)
		Label76.TabIndex = 103
		Label76.Text = "Sacc(pps)"
		Position4_1.AcceptsReturn = True
		Position4_1.AutoSize = False
		Position4_1.BackColor = System.Drawing.SystemColors.Window
		Position4_1.Cursor = System.Windows.Forms.Cursors.IBeam
		Position4_1.Font = New System.Drawing.Font("Arial", 9!)
		Position4_1.ForeColor = System.Drawing.SystemColors.WindowText
		Position4_1.Location = New System.Drawing.Point(64, 40)
		Position4_1.MaxLength = 0
		Position4_1.Name = "Position4_1"
		Position4_1.RightToLeft = System.Windows.Forms.RightToLeft.No
		Position4_1.Size = New System.Drawing.Size(64, 16)
		Position4_1.TabIndex = 100
		Position4_1.Text = "0"
		Position4_1.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
		Position4_2.AcceptsReturn = True
		Position4_2.AutoSize = False
		Position4_2.BackColor = System.Drawing.SystemColors.Window
		Position4_2.Cursor = System.Windows.Forms.Cursors.IBeam
		Position4_2.Font = New System.Drawing.Font("Arial", 9!)
		Position4_2.ForeColor = System.Drawing.SystemColors.WindowText
		Position4_2.Location = New System.Drawing.Point(184, 40)
		Position4_2.MaxLength = 0
		Position4_2.Name = "Position4_2"
		Position4_2.RightToLeft = System.Windows.Forms.RightToLeft.No
		Position4_2.Size = New System.Drawing.Size(56, 16)
		Position4_2.TabIndex = 97
		Position4_2.Text = "0"
		Position4_2.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
		Label77.BackColor = System.Drawing.SystemColors.Control
		Label77.Cursor = System.Windows.Forms.Cursors.Default
		Label77.Font = New System.Drawing.Font("Arial", 9!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Label77.ForeColor = System.Drawing.SystemColors.ControlText
		Label77.Location = New System.Drawing.Point(8, 40)
		Label77.Name = "Label77"
		Label77.RightToLeft = System.Windows.Forms.RightToLeft.No
		Label77.Size = New System.Drawing.Size(56, 16)
		Label77.TabIndex = 99
		Label77.Text = "Position1:"
		Label78.BackColor = System.Drawing.SystemColors.Control
		Label78.Cursor = System.Windows.Forms.Cursors.Default
		Label78.Font = New System.Drawing.Font("Arial", 9!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Label78.ForeColor = System.Drawing.SystemColors.ControlText
		Label78.Location = New System.Drawing.Point(128, 40)
		Label78.Name = "Label78"
		Label78.RightToLeft = System.Windows.Forms.RightToLeft.No
		Label78.Size = New System.Drawing.Size(64, 16)
		Label78.TabIndex = 98
		Label78.Text = "Position2:"
		cbo_Operation_Mode_4.BackColor = System.Drawing.SystemColors.Window
		cbo_Operation_Mode_4.Cursor = System.Windows.Forms.Cursors.Default
		cbo_Operation_Mode_4.Font = New System.Drawing.Font("Arial", 7.5!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		cbo_Operation_Mode_4.ForeColor = System.Drawing.SystemColors.WindowText
		cbo_Operation_Mode_4.Items.AddRange(New Object(){"Absolute", "Relative"})
		cbo_Operation_Mode_4.Location = New System.Drawing.Point(16, 16)
		cbo_Operation_Mode_4.Name = "cbo_Operation_Mode_4"
		cbo_Operation_Mode_4.RightToLeft = System.Windows.Forms.RightToLeft.No
		cbo_Operation_Mode_4.Size = New System.Drawing.Size(112, 20)
		cbo_Operation_Mode_4.TabIndex = 12
		Distance4.AcceptsReturn = True
		Distance4.AutoSize = False
		Distance4.BackColor = System.Drawing.SystemColors.Window
		Distance4.Cursor = System.Windows.Forms.Cursors.IBeam
		Distance4.Font = New System.Drawing.Font("Arial", 9!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Distance4.ForeColor = System.Drawing.SystemColors.WindowText
		Distance4.Location = New System.Drawing.Point(184, 16)
		Distance4.MaxLength = 0
		Distance4.Name = "Distance4"
		Distance4.RightToLeft = System.Windows.Forms.RightToLeft.No
		Distance4.Size = New System.Drawing.Size(56, 16)
		Distance4.TabIndex = 11
		Distance4.Text = "100000"
		Label79.BackColor = System.Drawing.SystemColors.Control
		Label79.Cursor = System.Windows.Forms.Cursors.Default
		Label79.Font = New System.Drawing.Font("Arial", 9!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Label79.ForeColor = System.Drawing.SystemColors.ControlText
		Label79.Location = New System.Drawing.Point(128, 16)
		Label79.Name = "Label79"
		Label79.RightToLeft = System.Windows.Forms.RightToLeft.No
		Label79.Size = New System.Drawing.Size(56, 19)
		Label79.TabIndex = 13
		Label79.Text = "Distance :"
		T_Deceleration_4.AcceptsReturn = True
		T_Deceleration_4.AutoSize = False
		T_Deceleration_4.BackColor = System.Drawing.SystemColors.Window
		T_Deceleration_4.Cursor = System.Windows.Forms.Cursors.IBeam
		T_Deceleration_4.Font = New System.Drawing.Font("Arial", 9!)
		T_Deceleration_4.ForeColor = System.Drawing.SystemColors.WindowText
		T_Deceleration_4.Location = New System.Drawing.Point(312, 16)
		T_Deceleration_4.MaxLength = 0
		T_Deceleration_4.Name = "T_Deceleration_4"
		T_Deceleration_4.RightToLeft = System.Windows.Forms.RightToLeft.No
		T_Deceleration_4.Size = New System.Drawing.Size(40, 16)
		T_Deceleration_4.TabIndex = 9
		T_Deceleration_4.Text = "0.1"
		T_Deceleration_4.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
		T_Acceleration_4.AcceptsReturn = True
		T_Acceleration_4.AutoSize = False
		T_Acceleration_4.BackColor = System.Drawing.SystemColors.Window
		T_Acceleration_4.Cursor = System.Windows.Forms.Cursors.IBeam
		T_Acceleration_4.Font = New System.Drawing.Font("Arial", 9!)
		T_Acceleration_4.ForeColor = System.Drawing.SystemColors.WindowText
		T_Acceleration_4.Location = New System.Drawing.Point(224, 16)
		T_Acceleration_4.MaxLength = 0
		T_Acceleration_4.Name = "T_Acceleration_4"
		T_Acceleration_4.RightToLeft = System.Windows.Forms.RightToLeft.No
		T_Acceleration_4.Size = New System.Drawing.Size(40, 16)
		T_Acceleration_4.TabIndex = 8
		T_Acceleration_4.Text = "0.1"
		T_Acceleration_4.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
		Maximum_Velocity_4.AcceptsReturn = True
		Maximum_Velocity_4.AutoSize = False
		Maximum_Velocity_4.BackColor = System.Drawing.SystemColors.Window
		Maximum_Velocity_4.Cursor = System.Windows.Forms.Cursors.IBeam
		Maximum_Velocity_4.Font = New System.Drawing.Font("Arial", 9!)
		Maximum_Velocity_4.ForeColor = System.Drawing.SystemColors.WindowText
		Maximum_Velocity_4.Location = New System.Drawing.Point(112, 32)
		Maximum_Velocity_4.MaxLength = 0
		Maximum_Velocity_4.Name = "Maximum_Velocity_4"
		Maximum_Velocity_4.RightToLeft = System.Windows.Forms.RightToLeft.No
		Maximum_Velocity_4.Size = New System.Drawing.Size(64, 16)
		Maximum_Velocity_4.TabIndex = 7
		Maximum_Velocity_4.Text = "1000"
		Maximum_Velocity_4.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
		Start_Velocity_4.AcceptsReturn = True
		Start_Velocity_4.AutoSize = False
		Start_Velocity_4.BackColor = System.Drawing.SystemColors.Window
		Start_Velocity_4.Cursor = System.Windows.Forms.Cursors.IBeam
		Start_Velocity_4.Font = New System.Drawing.Font("Arial", 9!)
		Start_Velocity_4.ForeColor = System.Drawing.SystemColors.WindowText
	End Sub
#End Region 
End Class
