Partial Class fouraxisoperate44
    Inherits System.Windows.Forms.Form

    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponentPart3()
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(fouraxisoperate44))
        '
        'Label40
        '
        Me.Label40.Location = New System.Drawing.Point(8, 24)
        Me.Label40.Name = "Label40"
        Me.Label40.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label40.Size = New System.Drawing.Size(56, 19)
        Me.Label40.TabIndex = 130
        Me.Label40.Text = "Distance :"
        '
        'DBoolean8
        '
        Me.DBoolean8.ContainingControl = Me
        Me.DBoolean8.Enabled = True
        Me.DBoolean8.Location = New System.Drawing.Point(8, 184)
        Me.DBoolean8.Name = "DBoolean8"
        Me.DBoolean8.OcxState = CType(resources.GetObject("DBoolean8.OcxState"), System.Windows.Forms.AxHost.State)
        Me.DBoolean8.Size = New System.Drawing.Size(288, 20)
        Me.DBoolean8.TabIndex = 120
        '
        'Move_Delay_2
        '
        Me.Move_Delay_2.AcceptsReturn = True
        Me.Move_Delay_2.AutoSize = False
        Me.Move_Delay_2.BackColor = System.Drawing.SystemColors.Window
        Me.Move_Delay_2.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.Move_Delay_2.Font = New System.Drawing.Font("Arial", 9.0!)
        Me.Move_Delay_2.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Move_Delay_2.Location = New System.Drawing.Point(296, 72)
        Me.Move_Delay_2.MaxLength = 0
        Me.Move_Delay_2.Name = "Move_Delay_2"
        Me.Move_Delay_2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Move_Delay_2.Size = New System.Drawing.Size(64, 16)
        Me.Move_Delay_2.TabIndex = 100
        Me.Move_Delay_2.Text = "0"
        Me.Move_Delay_2.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label30
        '
        Me.Label30.BackColor = System.Drawing.SystemColors.Control
        Me.Label30.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label30.Font = New System.Drawing.Font("Arial", 9.0!)
        Me.Label30.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label30.Location = New System.Drawing.Point(192, 72)
        Me.Label30.Name = "Label30"
        Me.Label30.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label30.Size = New System.Drawing.Size(113, 19)
        Me.Label30.TabIndex = 99
        Me.Label30.Text = "Move Delay (sec) :"
        '
        'Next_Card_2
        '
        Me.Next_Card_2.BackColor = System.Drawing.SystemColors.Control
        Me.Next_Card_2.Cursor = System.Windows.Forms.Cursors.Default
        Me.Next_Card_2.Font = New System.Drawing.Font("新細明體", 9.0!)
        Me.Next_Card_2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Next_Card_2.Location = New System.Drawing.Point(296, 152)
        Me.Next_Card_2.Name = "Next_Card_2"
        Me.Next_Card_2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Next_Card_2.Size = New System.Drawing.Size(64, 24)
        Me.Next_Card_2.TabIndex = 97
        Me.Next_Card_2.Text = "Next Card"
        Me.Next_Card_2.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        '
        'GroupBox2
        '
        Me.GroupBox2.BackColor = System.Drawing.SystemColors.Control
        Me.GroupBox2.Controls.Add(Me.Vel_S_Curve_2)
        Me.GroupBox2.Controls.Add(Me.Vel_T_Curve_2)
        Me.GroupBox2.Font = New System.Drawing.Font("Arial", 7.5!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox2.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.GroupBox2.Location = New System.Drawing.Point(184, 96)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.GroupBox2.Size = New System.Drawing.Size(176, 40)
        Me.GroupBox2.TabIndex = 96
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "Vel. Profile"
        '
        'Vel_S_Curve_2
        '
        Me.Vel_S_Curve_2.BackColor = System.Drawing.SystemColors.Control
        Me.Vel_S_Curve_2.Checked = True
        Me.Vel_S_Curve_2.Cursor = System.Windows.Forms.Cursors.Default
        Me.Vel_S_Curve_2.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Vel_S_Curve_2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Vel_S_Curve_2.Location = New System.Drawing.Point(104, 16)
        Me.Vel_S_Curve_2.Name = "Vel_S_Curve_2"
        Me.Vel_S_Curve_2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Vel_S_Curve_2.Size = New System.Drawing.Size(48, 15)
        Me.Vel_S_Curve_2.TabIndex = 3
        Me.Vel_S_Curve_2.TabStop = True
        Me.Vel_S_Curve_2.Text = "S"
        '
        'Vel_T_Curve_2
        '
        Me.Vel_T_Curve_2.BackColor = System.Drawing.SystemColors.Control
        Me.Vel_T_Curve_2.Cursor = System.Windows.Forms.Cursors.Default
        Me.Vel_T_Curve_2.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Vel_T_Curve_2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Vel_T_Curve_2.Location = New System.Drawing.Point(24, 16)
        Me.Vel_T_Curve_2.Name = "Vel_T_Curve_2"
        Me.Vel_T_Curve_2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Vel_T_Curve_2.Size = New System.Drawing.Size(40, 15)
        Me.Vel_T_Curve_2.TabIndex = 2
        Me.Vel_T_Curve_2.TabStop = True
        Me.Vel_T_Curve_2.Text = "T"
        '
        'T_Acceleration_2
        '
        Me.T_Acceleration_2.AcceptsReturn = True
        Me.T_Acceleration_2.AutoSize = False
        Me.T_Acceleration_2.BackColor = System.Drawing.SystemColors.Window
        Me.T_Acceleration_2.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.T_Acceleration_2.Font = New System.Drawing.Font("Arial", 9.0!)
        Me.T_Acceleration_2.ForeColor = System.Drawing.SystemColors.WindowText
        Me.T_Acceleration_2.Location = New System.Drawing.Point(112, 72)
        Me.T_Acceleration_2.MaxLength = 0
        Me.T_Acceleration_2.Name = "T_Acceleration_2"
        Me.T_Acceleration_2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.T_Acceleration_2.Size = New System.Drawing.Size(64, 16)
        Me.T_Acceleration_2.TabIndex = 8
        Me.T_Acceleration_2.Text = "0.1"
        Me.T_Acceleration_2.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Maximum_Velocity_2
        '
        Me.Maximum_Velocity_2.AcceptsReturn = True
        Me.Maximum_Velocity_2.AutoSize = False
        Me.Maximum_Velocity_2.BackColor = System.Drawing.SystemColors.Window
        Me.Maximum_Velocity_2.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.Maximum_Velocity_2.Font = New System.Drawing.Font("Arial", 9.0!)
        Me.Maximum_Velocity_2.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Maximum_Velocity_2.Location = New System.Drawing.Point(296, 48)
        Me.Maximum_Velocity_2.MaxLength = 0
        Me.Maximum_Velocity_2.Name = "Maximum_Velocity_2"
        Me.Maximum_Velocity_2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Maximum_Velocity_2.Size = New System.Drawing.Size(64, 16)
        Me.Maximum_Velocity_2.TabIndex = 7
        Me.Maximum_Velocity_2.Text = "1000"
        Me.Maximum_Velocity_2.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Start_Velocity_2
        '
        Me.Start_Velocity_2.AcceptsReturn = True
        Me.Start_Velocity_2.AutoSize = False
        Me.Start_Velocity_2.BackColor = System.Drawing.SystemColors.Window
        Me.Start_Velocity_2.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.Start_Velocity_2.Font = New System.Drawing.Font("Arial", 9.0!)
        Me.Start_Velocity_2.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Start_Velocity_2.Location = New System.Drawing.Point(112, 48)
        Me.Start_Velocity_2.MaxLength = 0
        Me.Start_Velocity_2.Name = "Start_Velocity_2"
        Me.Start_Velocity_2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Start_Velocity_2.Size = New System.Drawing.Size(64, 16)
        Me.Start_Velocity_2.TabIndex = 6
        Me.Start_Velocity_2.Text = "100"
        Me.Start_Velocity_2.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        '_Frame5_1
        '
        Me._Frame5_1.BackColor = System.Drawing.SystemColors.Control
        Me._Frame5_1.Controls.Add(Me.Repeat_Mode_ON_2)
        Me._Frame5_1.Controls.Add(Me.Repeat_Mode_OFF_2)
        Me._Frame5_1.Font = New System.Drawing.Font("Arial", 7.5!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._Frame5_1.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me._Frame5_1.Location = New System.Drawing.Point(8, 96)
        Me._Frame5_1.Name = "_Frame5_1"
        Me._Frame5_1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Frame5_1.Size = New System.Drawing.Size(168, 40)
        Me._Frame5_1.TabIndex = 1
        Me._Frame5_1.TabStop = False
        Me._Frame5_1.Text = "Repeat Mode"
        '
        'Repeat_Mode_ON_2
        '
        Me.Repeat_Mode_ON_2.BackColor = System.Drawing.SystemColors.Control
        Me.Repeat_Mode_ON_2.Checked = True
        Me.Repeat_Mode_ON_2.Cursor = System.Windows.Forms.Cursors.Default
        Me.Repeat_Mode_ON_2.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Repeat_Mode_ON_2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Repeat_Mode_ON_2.Location = New System.Drawing.Point(96, 16)
        Me.Repeat_Mode_ON_2.Name = "Repeat_Mode_ON_2"
        Me.Repeat_Mode_ON_2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Repeat_Mode_ON_2.Size = New System.Drawing.Size(48, 16)
        Me.Repeat_Mode_ON_2.TabIndex = 3
        Me.Repeat_Mode_ON_2.TabStop = True
        Me.Repeat_Mode_ON_2.Text = "ON"
        '
        'Repeat_Mode_OFF_2
        '
        Me.Repeat_Mode_OFF_2.BackColor = System.Drawing.SystemColors.Control
        Me.Repeat_Mode_OFF_2.Cursor = System.Windows.Forms.Cursors.Default
        Me.Repeat_Mode_OFF_2.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Repeat_Mode_OFF_2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Repeat_Mode_OFF_2.Location = New System.Drawing.Point(24, 16)
        Me.Repeat_Mode_OFF_2.Name = "Repeat_Mode_OFF_2"
        Me.Repeat_Mode_OFF_2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Repeat_Mode_OFF_2.Size = New System.Drawing.Size(40, 16)
        Me.Repeat_Mode_OFF_2.TabIndex = 2
        Me.Repeat_Mode_OFF_2.TabStop = True
        Me.Repeat_Mode_OFF_2.Text = "Off"
        '
        'Label61
        '
        Me.Label61.BackColor = System.Drawing.SystemColors.Control
        Me.Label61.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label61.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label61.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label61.Location = New System.Drawing.Point(8, 72)
        Me.Label61.Name = "Label61"
        Me.Label61.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label61.Size = New System.Drawing.Size(48, 19)
        Me.Label61.TabIndex = 26
        Me.Label61.Text = "Tacc(s)"
        '
        'Label62
        '
        Me.Label62.BackColor = System.Drawing.SystemColors.Control
        Me.Label62.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label62.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label62.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label62.Location = New System.Drawing.Point(192, 48)
        Me.Label62.Name = "Label62"
        Me.Label62.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label62.Size = New System.Drawing.Size(144, 20)
        Me.Label62.TabIndex = 25
        Me.Label62.Text = "Max  Velocity(pps) :"
        '
        'Label63
        '
        Me.Label63.BackColor = System.Drawing.SystemColors.Control
        Me.Label63.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label63.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label63.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label63.Location = New System.Drawing.Point(8, 48)
        Me.Label63.Name = "Label63"
        Me.Label63.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label63.Size = New System.Drawing.Size(120, 19)
        Me.Label63.TabIndex = 24
        Me.Label63.Text = "Start Velocity(pps) :"
        '
        'Frame12
        '
        Me.Frame12.BackColor = System.Drawing.SystemColors.Control
        Me.Frame12.Controls.Add(Me.Next_Axis_4)
        Me.Frame12.Controls.Add(Me.Label50)
        Me.Frame12.Controls.Add(Me.Label52)
        Me.Frame12.Controls.Add(Me.Label53)
        Me.Frame12.Controls.Add(Me.Label54)
        Me.Frame12.Controls.Add(Me.Label55)
        Me.Frame12.Controls.Add(Me.Label57)
        Me.Frame12.Controls.Add(Me.Label58)
        Me.Frame12.Controls.Add(Me.Label45)
        Me.Frame12.Controls.Add(Me.Label46)
        Me.Frame12.Controls.Add(Me.Label47)
        Me.Frame12.Controls.Add(Me.Label48)
        Me.Frame12.Controls.Add(Me.Label49)
        Me.Frame12.Controls.Add(Me.DBoolean14)
        Me.Frame12.Controls.Add(Me.cbo_Operation_Mode_4)
        Me.Frame12.Controls.Add(Me.Distance4)
        Me.Frame12.Controls.Add(Me.Label79)
        Me.Frame12.Controls.Add(Me.T_Acceleration_4)
        Me.Frame12.Controls.Add(Me.Label2)
        Me.Frame12.Controls.Add(Me.DBoolean10)
        Me.Frame12.Controls.Add(Me.Move_Delay_4)
        Me.Frame12.Controls.Add(Me.Label74)
        Me.Frame12.Controls.Add(Me.Next_Card_4)
        Me.Frame12.Controls.Add(Me.GroupBox17)
        Me.Frame12.Controls.Add(Me.Maximum_Velocity_4)
        Me.Frame12.Controls.Add(Me.Start_Velocity_4)
        Me.Frame12.Controls.Add(Me._Frame5_3)
        Me.Frame12.Controls.Add(Me.Label82)
        Me.Frame12.Controls.Add(Me.Label83)
        Me.Frame12.Font = New System.Drawing.Font("Arial", 12.0!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Frame12.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Frame12.Location = New System.Drawing.Point(376, 240)
        Me.Frame12.Name = "Frame12"
        Me.Frame12.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Frame12.Size = New System.Drawing.Size(368, 232)
        Me.Frame12.TabIndex = 109
        Me.Frame12.TabStop = False
        Me.Frame12.Text = "Card 0 Axis 3"
        '
        'Next_Axis_4
        '
        Me.Next_Axis_4.BackColor = System.Drawing.SystemColors.Control
        Me.Next_Axis_4.Cursor = System.Windows.Forms.Cursors.Default
        Me.Next_Axis_4.Font = New System.Drawing.Font("新細明體", 9.0!)
        Me.Next_Axis_4.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Next_Axis_4.Location = New System.Drawing.Point(296, 192)
        Me.Next_Axis_4.Name = "Next_Axis_4"
        Me.Next_Axis_4.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Next_Axis_4.Size = New System.Drawing.Size(64, 24)
        Me.Next_Axis_4.TabIndex = 155
        Me.Next_Axis_4.Text = "Next Axis"
        Me.Next_Axis_4.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        '
        'Label50
        '
        Me.Label50.BackColor = System.Drawing.SystemColors.Control
        Me.Label50.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label50.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label50.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label50.Location = New System.Drawing.Point(264, 208)
        Me.Label50.Name = "Label50"
        Me.Label50.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label50.Size = New System.Drawing.Size(32, 12)
        Me.Label50.TabIndex = 154
        Me.Label50.Text = "SD-"
        '
        'Label52
        '
        Me.Label52.BackColor = System.Drawing.SystemColors.Control
        Me.Label52.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label52.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label52.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label52.Location = New System.Drawing.Point(224, 208)
        Me.Label52.Name = "Label52"
        Me.Label52.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label52.Size = New System.Drawing.Size(32, 12)
        Me.Label52.TabIndex = 153
        Me.Label52.Text = "SD+"
        '
        'Label53
        '
        Me.Label53.BackColor = System.Drawing.SystemColors.Control
        Me.Label53.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label53.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label53.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label53.Location = New System.Drawing.Point(176, 208)
        Me.Label53.Name = "Label53"
        Me.Label53.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label53.Size = New System.Drawing.Size(36, 12)
        Me.Label53.TabIndex = 152
        Me.Label53.Text = "STA"
        '
        'Label54
        '
        Me.Label54.BackColor = System.Drawing.SystemColors.Control
        Me.Label54.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label54.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label54.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label54.Location = New System.Drawing.Point(136, 208)
        Me.Label54.Name = "Label54"
        Me.Label54.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label54.Size = New System.Drawing.Size(32, 12)
        Me.Label54.TabIndex = 151
        Me.Label54.Text = "STP"
        '
        'Label55
        '
        Me.Label55.BackColor = System.Drawing.SystemColors.Control
        Me.Label55.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label55.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label55.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label55.Location = New System.Drawing.Point(96, 208)
        Me.Label55.Name = "Label55"
        Me.Label55.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label55.Size = New System.Drawing.Size(40, 12)
        Me.Label55.TabIndex = 150
        Me.Label55.Text = "ORG"
        '
        'Label57
        '
        Me.Label57.BackColor = System.Drawing.SystemColors.Control
        Me.Label57.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label57.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label57.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label57.Location = New System.Drawing.Point(64, 208)
        Me.Label57.Name = "Label57"
        Me.Label57.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label57.Size = New System.Drawing.Size(24, 12)
        Me.Label57.TabIndex = 149
        Me.Label57.Text = "EL-"
        '
        'Label58
        '
        Me.Label58.BackColor = System.Drawing.SystemColors.Control
        Me.Label58.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label58.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label58.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label58.Location = New System.Drawing.Point(16, 208)
        Me.Label58.Name = "Label58"
        Me.Label58.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label58.Size = New System.Drawing.Size(32, 12)
        Me.Label58.TabIndex = 148
        Me.Label58.Text = "EL+"
        '
        'Label45
        '
        Me.Label45.BackColor = System.Drawing.SystemColors.Control
        Me.Label45.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label45.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label45.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label45.Location = New System.Drawing.Point(240, 168)
        Me.Label45.Name = "Label45"
        Me.Label45.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label45.Size = New System.Drawing.Size(40, 16)
        Me.Label45.TabIndex = 147
        Me.Label45.Text = "Dcele"
        '
        'Label46
        '
        Me.Label46.BackColor = System.Drawing.SystemColors.Control
        Me.Label46.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label46.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label46.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label46.Location = New System.Drawing.Point(192, 168)
        Me.Label46.Name = "Label46"
        Me.Label46.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label46.Size = New System.Drawing.Size(40, 16)
        Me.Label46.TabIndex = 146
        Me.Label46.Text = "Acele"
        '
        'Label47
        '
        Me.Label47.BackColor = System.Drawing.SystemColors.Control
        Me.Label47.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label47.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label47.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label47.Location = New System.Drawing.Point(128, 168)
        Me.Label47.Name = "Label47"
        Me.Label47.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label47.Size = New System.Drawing.Size(64, 16)
        Me.Label47.TabIndex = 145
        Me.Label47.Text = "P_C > R5"
        '
        'Label48
        '
        Me.Label48.BackColor = System.Drawing.SystemColors.Control
        Me.Label48.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label48.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label48.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label48.Location = New System.Drawing.Point(64, 168)
        Me.Label48.Name = "Label48"
        Me.Label48.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label48.Size = New System.Drawing.Size(64, 16)
        Me.Label48.TabIndex = 144
        Me.Label48.Text = "Pre-Count"
        '
        'Label49
        '
        Me.Label49.BackColor = System.Drawing.SystemColors.Control
        Me.Label49.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label49.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label49.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label49.Location = New System.Drawing.Point(24, 168)
        Me.Label49.Name = "Label49"
        Me.Label49.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label49.Size = New System.Drawing.Size(32, 16)
        Me.Label49.TabIndex = 143
        Me.Label49.Text = "Stop"
        '
        'DBoolean14
        '
        Me.DBoolean14.ContainingControl = Me
        Me.DBoolean14.Enabled = True
        Me.DBoolean14.Location = New System.Drawing.Point(8, 144)
        Me.DBoolean14.Name = "DBoolean14"
        Me.DBoolean14.OcxState = CType(resources.GetObject("DBoolean14.OcxState"), System.Windows.Forms.AxHost.State)
        Me.DBoolean14.Size = New System.Drawing.Size(280, 20)
        Me.DBoolean14.TabIndex = 142
        '
        'cbo_Operation_Mode_4
        '
        Me.cbo_Operation_Mode_4.BackColor = System.Drawing.SystemColors.Window
        Me.cbo_Operation_Mode_4.Cursor = System.Windows.Forms.Cursors.Default
        Me.cbo_Operation_Mode_4.Font = New System.Drawing.Font("Arial", 7.5!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cbo_Operation_Mode_4.ForeColor = System.Drawing.SystemColors.WindowText
        Me.cbo_Operation_Mode_4.Items.AddRange(New Object() {"Relative"})
        Me.cbo_Operation_Mode_4.Location = New System.Drawing.Point(192, 24)
        Me.cbo_Operation_Mode_4.Name = "cbo_Operation_Mode_4"
        Me.cbo_Operation_Mode_4.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cbo_Operation_Mode_4.Size = New System.Drawing.Size(168, 20)
        Me.cbo_Operation_Mode_4.TabIndex = 135
        '
        'Distance4
        '
        Me.Distance4.AcceptsReturn = True
        Me.Distance4.AutoSize = False
        Me.Distance4.BackColor = System.Drawing.SystemColors.Window
        Me.Distance4.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.Distance4.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Distance4.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Distance4.Location = New System.Drawing.Point(112, 24)
        Me.Distance4.MaxLength = 0
        Me.Distance4.Name = "Distance4"
        Me.Distance4.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Distance4.Size = New System.Drawing.Size(64, 16)
        Me.Distance4.TabIndex = 134
        Me.Distance4.Text = "100000"
        Me.Distance4.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label79
        '
        Me.Label79.BackColor = System.Drawing.SystemColors.Control
        Me.Label79.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label79.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label79.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label79.Location = New System.Drawing.Point(8, 24)
        Me.Label79.Name = "Label79"
        Me.Label79.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label79.Size = New System.Drawing.Size(56, 19)
        Me.Label79.TabIndex = 136
        Me.Label79.Text = "Distance :"
        '
        'T_Acceleration_4
        '
        Me.T_Acceleration_4.AcceptsReturn = True
        Me.T_Acceleration_4.AutoSize = False
        Me.T_Acceleration_4.BackColor = System.Drawing.SystemColors.Window
        Me.T_Acceleration_4.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.T_Acceleration_4.Font = New System.Drawing.Font("Arial", 9.0!)
        Me.T_Acceleration_4.ForeColor = System.Drawing.SystemColors.WindowText
        Me.T_Acceleration_4.Location = New System.Drawing.Point(112, 72)
        Me.T_Acceleration_4.MaxLength = 0
        Me.T_Acceleration_4.Name = "T_Acceleration_4"
        Me.T_Acceleration_4.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.T_Acceleration_4.Size = New System.Drawing.Size(64, 16)
        Me.T_Acceleration_4.TabIndex = 125
        Me.T_Acceleration_4.Text = "0.1"
        Me.T_Acceleration_4.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label2
        '
        Me.Label2.BackColor = System.Drawing.SystemColors.Control
        Me.Label2.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label2.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label2.Location = New System.Drawing.Point(8, 72)
        Me.Label2.Name = "Label2"
        Me.Label2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label2.Size = New System.Drawing.Size(48, 19)
        Me.Label2.TabIndex = 126
        Me.Label2.Text = "Tacc(s)"
        '
        'DBoolean10
        '
        Me.DBoolean10.ContainingControl = Me
        Me.DBoolean10.Enabled = True
        Me.DBoolean10.Location = New System.Drawing.Point(8, 184)
        Me.DBoolean10.Name = "DBoolean10"
        Me.DBoolean10.OcxState = CType(resources.GetObject("DBoolean10.OcxState"), System.Windows.Forms.AxHost.State)
        Me.DBoolean10.Size = New System.Drawing.Size(288, 20)
        Me.DBoolean10.TabIndex = 120
        '
        'Move_Delay_4
        '
        Me.Move_Delay_4.AcceptsReturn = True
        Me.Move_Delay_4.AutoSize = False
        Me.Move_Delay_4.BackColor = System.Drawing.SystemColors.Window
        Me.Move_Delay_4.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.Move_Delay_4.Font = New System.Drawing.Font("Arial", 9.0!)
        Me.Move_Delay_4.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Move_Delay_4.Location = New System.Drawing.Point(296, 72)
        Me.Move_Delay_4.MaxLength = 0
        Me.Move_Delay_4.Name = "Move_Delay_4"
        Me.Move_Delay_4.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Move_Delay_4.Size = New System.Drawing.Size(64, 16)
        Me.Move_Delay_4.TabIndex = 100
        Me.Move_Delay_4.Text = "0"
        Me.Move_Delay_4.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label74
        '
        Me.Label74.BackColor = System.Drawing.SystemColors.Control
        Me.Label74.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label74.Font = New System.Drawing.Font("Arial", 9.0!)
        Me.Label74.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label74.Location = New System.Drawing.Point(192, 72)
        Me.Label74.Name = "Label74"
        Me.Label74.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label74.Size = New System.Drawing.Size(113, 19)
        Me.Label74.TabIndex = 99
        Me.Label74.Text = "Move Delay (sec) :"
        '
        'Next_Card_4
        '
        Me.Next_Card_4.BackColor = System.Drawing.SystemColors.Control
        Me.Next_Card_4.Cursor = System.Windows.Forms.Cursors.Default
        Me.Next_Card_4.Font = New System.Drawing.Font("新細明體", 9.0!)
        Me.Next_Card_4.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Next_Card_4.Location = New System.Drawing.Point(296, 152)
        Me.Next_Card_4.Name = "Next_Card_4"
        Me.Next_Card_4.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Next_Card_4.Size = New System.Drawing.Size(64, 24)
        Me.Next_Card_4.TabIndex = 97
        Me.Next_Card_4.Text = "Next Card"
        Me.Next_Card_4.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        '
        'GroupBox17
        '
        Me.GroupBox17.BackColor = System.Drawing.SystemColors.Control
        Me.GroupBox17.Controls.Add(Me.Vel_S_Curve_4)
        Me.GroupBox17.Controls.Add(Me.Vel_T_Curve_4)
        Me.GroupBox17.Font = New System.Drawing.Font("Arial", 7.5!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox17.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.GroupBox17.Location = New System.Drawing.Point(192, 96)
        Me.GroupBox17.Name = "GroupBox17"
        Me.GroupBox17.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.GroupBox17.Size = New System.Drawing.Size(168, 40)
        Me.GroupBox17.TabIndex = 96
        Me.GroupBox17.TabStop = False
        Me.GroupBox17.Text = "Vel. Profile"
        '
        'Vel_S_Curve_4
        '
        Me.Vel_S_Curve_4.BackColor = System.Drawing.SystemColors.Control
        Me.Vel_S_Curve_4.Checked = True
        Me.Vel_S_Curve_4.Cursor = System.Windows.Forms.Cursors.Default
        Me.Vel_S_Curve_4.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Vel_S_Curve_4.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Vel_S_Curve_4.Location = New System.Drawing.Point(96, 16)
        Me.Vel_S_Curve_4.Name = "Vel_S_Curve_4"
        Me.Vel_S_Curve_4.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Vel_S_Curve_4.Size = New System.Drawing.Size(48, 15)
        Me.Vel_S_Curve_4.TabIndex = 3
        Me.Vel_S_Curve_4.TabStop = True
        Me.Vel_S_Curve_4.Text = "S"
        '
        'Vel_T_Curve_4
        '
        Me.Vel_T_Curve_4.BackColor = System.Drawing.SystemColors.Control
        Me.Vel_T_Curve_4.Cursor = System.Windows.Forms.Cursors.Default
        Me.Vel_T_Curve_4.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Vel_T_Curve_4.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Vel_T_Curve_4.Location = New System.Drawing.Point(24, 16)
        Me.Vel_T_Curve_4.Name = "Vel_T_Curve_4"
        Me.Vel_T_Curve_4.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Vel_T_Curve_4.Size = New System.Drawing.Size(40, 15)
        Me.Vel_T_Curve_4.TabIndex = 2
        Me.Vel_T_Curve_4.TabStop = True
        Me.Vel_T_Curve_4.Text = "T"
        '
        'Maximum_Velocity_4
        '
        Me.Maximum_Velocity_4.AcceptsReturn = True
        Me.Maximum_Velocity_4.AutoSize = False
        Me.Maximum_Velocity_4.BackColor = System.Drawing.SystemColors.Window
        Me.Maximum_Velocity_4.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.Maximum_Velocity_4.Font = New System.Drawing.Font("Arial", 9.0!)
        Me.Maximum_Velocity_4.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Maximum_Velocity_4.Location = New System.Drawing.Point(296, 48)
        Me.Maximum_Velocity_4.MaxLength = 0
        Me.Maximum_Velocity_4.Name = "Maximum_Velocity_4"
        Me.Maximum_Velocity_4.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Maximum_Velocity_4.Size = New System.Drawing.Size(64, 16)
        Me.Maximum_Velocity_4.TabIndex = 7
        Me.Maximum_Velocity_4.Text = "1000"
        Me.Maximum_Velocity_4.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Start_Velocity_4
        '
        Me.Start_Velocity_4.AcceptsReturn = True
        Me.Start_Velocity_4.AutoSize = False
        Me.Start_Velocity_4.BackColor = System.Drawing.SystemColors.Window
        Me.Start_Velocity_4.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.Start_Velocity_4.Font = New System.Drawing.Font("Arial", 9.0!)
        Me.Start_Velocity_4.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Start_Velocity_4.Location = New System.Drawing.Point(112, 48)
        Me.Start_Velocity_4.MaxLength = 0
        Me.Start_Velocity_4.Name = "Start_Velocity_4"
        Me.Start_Velocity_4.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Start_Velocity_4.Size = New System.Drawing.Size(64, 16)
        Me.Start_Velocity_4.TabIndex = 6
        Me.Start_Velocity_4.Text = "100"
        Me.Start_Velocity_4.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        '_Frame5_3
        '
        Me._Frame5_3.BackColor = System.Drawing.SystemColors.Control
        Me._Frame5_3.Controls.Add(Me.Repeat_Mode_ON_4)
        Me._Frame5_3.Controls.Add(Me.Repeat_Mode_OFF_4)
        Me._Frame5_3.Font = New System.Drawing.Font("Arial", 7.5!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._Frame5_3.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me._Frame5_3.Location = New System.Drawing.Point(8, 96)
        Me._Frame5_3.Name = "_Frame5_3"
        Me._Frame5_3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Frame5_3.Size = New System.Drawing.Size(168, 40)
        Me._Frame5_3.TabIndex = 1
        Me._Frame5_3.TabStop = False
        Me._Frame5_3.Text = "Repeat Mode"
        '
        'Repeat_Mode_ON_4
        '
        Me.Repeat_Mode_ON_4.BackColor = System.Drawing.SystemColors.Control
        Me.Repeat_Mode_ON_4.Checked = True
        Me.Repeat_Mode_ON_4.Cursor = System.Windows.Forms.Cursors.Default
        Me.Repeat_Mode_ON_4.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Repeat_Mode_ON_4.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Repeat_Mode_ON_4.Location = New System.Drawing.Point(96, 16)
        Me.Repeat_Mode_ON_4.Name = "Repeat_Mode_ON_4"
        Me.Repeat_Mode_ON_4.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Repeat_Mode_ON_4.Size = New System.Drawing.Size(48, 16)
        Me.Repeat_Mode_ON_4.TabIndex = 3
        Me.Repeat_Mode_ON_4.TabStop = True
        Me.Repeat_Mode_ON_4.Text = "ON"
        '
        'Repeat_Mode_OFF_4
        '
        Me.Repeat_Mode_OFF_4.BackColor = System.Drawing.SystemColors.Control
        Me.Repeat_Mode_OFF_4.Cursor = System.Windows.Forms.Cursors.Default
        Me.Repeat_Mode_OFF_4.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Repeat_Mode_OFF_4.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Repeat_Mode_OFF_4.Location = New System.Drawing.Point(24, 16)
        Me.Repeat_Mode_OFF_4.Name = "Repeat_Mode_OFF_4"
        Me.Repeat_Mode_OFF_4.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Repeat_Mode_OFF_4.Size = New System.Drawing.Size(40, 16)
        Me.Repeat_Mode_OFF_4.TabIndex = 2
        Me.Repeat_Mode_OFF_4.TabStop = True
        Me.Repeat_Mode_OFF_4.Text = "Off"
        '
        'Label82
        '
        Me.Label82.BackColor = System.Drawing.SystemColors.Control
        Me.Label82.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label82.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label82.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label82.Location = New System.Drawing.Point(192, 48)
        Me.Label82.Name = "Label82"
    End Sub
End Class
