Partial Class fouraxisoperate54
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart3()
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(fouraxisoperate54))
        Me.Frame2.Controls.Add(Me.cmd_STOP_2)
        Me.Frame2.Controls.Add(Me.cmd_GO_DOWN_2)
        Me.Frame2.Font = New System.Drawing.Font("Arial", 10.5!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Frame2.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Frame2.Location = New System.Drawing.Point(368, 56)
        Me.Frame2.Name = "Frame2"
        Me.Frame2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Frame2.Size = New System.Drawing.Size(249, 55)
        Me.Frame2.TabIndex = 65
        Me.Frame2.TabStop = False
        Me.Frame2.Text = "Axis 1"
        Me.Label103.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label103.ForeColor = System.Drawing.Color.Black
        Me.Label103.Location = New System.Drawing.Point(128, 16)
        Me.Label103.Name = "Label103"
        Me.Label103.Size = New System.Drawing.Size(24, 16)
        Me.Label103.TabIndex = 89
        Me.Label103.Text = "Vel"
        Me.Label104.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label104.ForeColor = System.Drawing.Color.Black
        Me.Label104.Location = New System.Drawing.Point(8, 16)
        Me.Label104.Name = "Label104"
        Me.Label104.Size = New System.Drawing.Size(32, 16)
        Me.Label104.TabIndex = 88
        Me.Label104.Text = "Pos"
        Me.Show_Vel_2.AcceptsReturn = True
        Me.Show_Vel_2.AutoSize = False
        Me.Show_Vel_2.BackColor = System.Drawing.SystemColors.Window
        Me.Show_Vel_2.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.Show_Vel_2.Enabled = False
        Me.Show_Vel_2.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold)
        Me.Show_Vel_2.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Show_Vel_2.Location = New System.Drawing.Point(152, 16)
        Me.Show_Vel_2.MaxLength = 0
        Me.Show_Vel_2.Name = "Show_Vel_2"
        Me.Show_Vel_2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Show_Vel_2.Size = New System.Drawing.Size(89, 16)
        Me.Show_Vel_2.TabIndex = 84
        Me.Show_Vel_2.Text = "0"
        Me.Command_Position_2.AcceptsReturn = True
        Me.Command_Position_2.AutoSize = False
        Me.Command_Position_2.BackColor = System.Drawing.SystemColors.Window
        Me.Command_Position_2.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.Command_Position_2.Enabled = False
        Me.Command_Position_2.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold)
        Me.Command_Position_2.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Command_Position_2.Location = New System.Drawing.Point(40, 16)
        Me.Command_Position_2.MaxLength = 0
        Me.Command_Position_2.Name = "Command_Position_2"
        Me.Command_Position_2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Command_Position_2.Size = New System.Drawing.Size(89, 16)
        Me.Command_Position_2.TabIndex = 83
        Me.Command_Position_2.Text = "0"
        Me.cmd_GO_UP_2.BackColor = System.Drawing.SystemColors.Control
        Me.cmd_GO_UP_2.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmd_GO_UP_2.Font = New System.Drawing.Font("Arial", 12.0!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmd_GO_UP_2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmd_GO_UP_2.Location = New System.Drawing.Point(8, 32)
        Me.cmd_GO_UP_2.Name = "cmd_GO_UP_2"
        Me.cmd_GO_UP_2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmd_GO_UP_2.Size = New System.Drawing.Size(64, 20)
        Me.cmd_GO_UP_2.TabIndex = 68
        Me.cmd_GO_UP_2.Text = "<<  +"
        Me.cmd_STOP_2.BackColor = System.Drawing.SystemColors.Control
        Me.cmd_STOP_2.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmd_STOP_2.Font = New System.Drawing.Font("Arial", 12.0!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmd_STOP_2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmd_STOP_2.Location = New System.Drawing.Point(96, 32)
        Me.cmd_STOP_2.Name = "cmd_STOP_2"
        Me.cmd_STOP_2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmd_STOP_2.Size = New System.Drawing.Size(64, 20)
        Me.cmd_STOP_2.TabIndex = 67
        Me.cmd_STOP_2.Text = "STOP"
        Me.cmd_GO_DOWN_2.BackColor = System.Drawing.SystemColors.Control
        Me.cmd_GO_DOWN_2.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmd_GO_DOWN_2.Font = New System.Drawing.Font("Arial", 12.0!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmd_GO_DOWN_2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmd_GO_DOWN_2.Location = New System.Drawing.Point(176, 32)
        Me.cmd_GO_DOWN_2.Name = "cmd_GO_DOWN_2"
        Me.cmd_GO_DOWN_2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmd_GO_DOWN_2.Size = New System.Drawing.Size(64, 20)
        Me.cmd_GO_DOWN_2.TabIndex = 66
        Me.cmd_GO_DOWN_2.Text = "-  >>"
        Me.Frame10.BackColor = System.Drawing.SystemColors.Control
        Me.Frame10.Controls.Add(Me.Label5)
        Me.Frame10.Controls.Add(Me.Label52)
        Me.Frame10.Controls.Add(Me.Label53)
        Me.Frame10.Controls.Add(Me.Label54)
        Me.Frame10.Controls.Add(Me.Label55)
        Me.Frame10.Controls.Add(Me.Label56)
        Me.Frame10.Controls.Add(Me.Label57)
        Me.Frame10.Controls.Add(Me.Label58)
        Me.Frame10.Controls.Add(Me.Label59)
        Me.Frame10.Controls.Add(Me.DBoolean9)
        Me.Frame10.Controls.Add(Me.Label60)
        Me.Frame10.Controls.Add(Me.Label61)
        Me.Frame10.Controls.Add(Me.Label62)
        Me.Frame10.Controls.Add(Me.Label63)
        Me.Frame10.Controls.Add(Me.Label64)
        Me.Frame10.Controls.Add(Me.Label65)
        Me.Frame10.Controls.Add(Me.GroupBox8)
        Me.Frame10.Controls.Add(Me.GroupBox9)
        Me.Frame10.Controls.Add(Me.Move_Delay_3)
        Me.Frame10.Controls.Add(Me.Label66)
        Me.Frame10.Controls.Add(Me.Next_Axis_3)
        Me.Frame10.Controls.Add(Me.Next_Card_3)
        Me.Frame10.Controls.Add(Me.GroupBox10)
        Me.Frame10.Controls.Add(Me.GroupBox11)
        Me.Frame10.Controls.Add(Me.T_Deceleration_3)
        Me.Frame10.Controls.Add(Me.T_Acceleration_3)
        Me.Frame10.Controls.Add(Me.Maximum_Velocity_3)
        Me.Frame10.Controls.Add(Me.Start_Velocity_3)
        Me.Frame10.Controls.Add(Me.Label72)
        Me.Frame10.Controls.Add(Me.Label73)
        Me.Frame10.Controls.Add(Me.Label74)
        Me.Frame10.Controls.Add(Me.Label75)
        Me.Frame10.Font = New System.Drawing.Font("Arial", 12.0!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Frame10.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Frame10.Location = New System.Drawing.Point(5, 201)
        Me.Frame10.Name = "Frame10"
        Me.Frame10.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Frame10.Size = New System.Drawing.Size(368, 200)
        Me.Frame10.TabIndex = 123
        Me.Frame10.TabStop = False
        Me.Frame10.Text = "Card 0 Axis 2"
        Me.Label5.BackColor = System.Drawing.SystemColors.Control
        Me.Label5.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label5.Font = New System.Drawing.Font("Arial", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label5.Location = New System.Drawing.Point(192, 184)
        Me.Label5.Name = "Label5"
        Me.Label5.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label5.Size = New System.Drawing.Size(27, 13)
        Me.Label5.TabIndex = 117
        Me.Label5.Text = "ERC"
        Me.Label52.BackColor = System.Drawing.SystemColors.Control
        Me.Label52.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label52.Font = New System.Drawing.Font("Arial", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label52.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label52.Location = New System.Drawing.Point(124, 184)
        Me.Label52.Name = "Label52"
        Me.Label52.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label52.Size = New System.Drawing.Size(24, 13)
        Me.Label52.TabIndex = 123
        Me.Label52.Text = "DIR"
        Me.Label53.BackColor = System.Drawing.SystemColors.Control
        Me.Label53.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label53.Font = New System.Drawing.Font("Arial", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label53.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label53.Location = New System.Drawing.Point(100, 184)
        Me.Label53.Name = "Label53"
        Me.Label53.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label53.Size = New System.Drawing.Size(28, 13)
        Me.Label53.TabIndex = 116
        Me.Label53.Text = "ORG"
        Me.Label54.BackColor = System.Drawing.SystemColors.Control
        Me.Label54.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label54.Font = New System.Drawing.Font("Arial", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label54.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label54.Location = New System.Drawing.Point(256, 184)
        Me.Label54.Name = "Label54"
        Me.Label54.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label54.Size = New System.Drawing.Size(24, 13)
        Me.Label54.TabIndex = 127
        Me.Label54.Text = "LTC"
        Me.Label55.BackColor = System.Drawing.SystemColors.Control
        Me.Label55.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label55.Font = New System.Drawing.Font("Arial", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label55.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label55.Location = New System.Drawing.Point(320, 184)
        Me.Label55.Name = "Label55"
        Me.Label55.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label55.Size = New System.Drawing.Size(32, 13)
        Me.Label55.TabIndex = 126
        Me.Label55.Text = "SVON"
        Me.Label56.BackColor = System.Drawing.SystemColors.Control
        Me.Label56.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label56.Font = New System.Drawing.Font("Arial", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label56.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label56.Location = New System.Drawing.Point(168, 184)
        Me.Label56.Name = "Label56"
        Me.Label56.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label56.Size = New System.Drawing.Size(28, 13)
        Me.Label56.TabIndex = 125
        Me.Label56.Text = "PCS"
        Me.Label57.BackColor = System.Drawing.SystemColors.Control
        Me.Label57.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label57.Font = New System.Drawing.Font("Arial", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label57.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label57.Location = New System.Drawing.Point(146, 184)
        Me.Label57.Name = "Label57"
        Me.Label57.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label57.Size = New System.Drawing.Size(30, 13)
        Me.Label57.TabIndex = 124
        Me.Label57.Text = "EMG"
        Me.Label58.BackColor = System.Drawing.SystemColors.Control
        Me.Label58.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label58.Font = New System.Drawing.Font("Arial", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label58.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label58.Location = New System.Drawing.Point(302, 184)
        Me.Label58.Name = "Label58"
        Me.Label58.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label58.Size = New System.Drawing.Size(32, 13)
        Me.Label58.TabIndex = 122
        Me.Label58.Text = "INP"
        Me.Label59.BackColor = System.Drawing.SystemColors.Control
        Me.Label59.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label59.Font = New System.Drawing.Font("Arial", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label59.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label59.Location = New System.Drawing.Point(280, 184)
        Me.Label59.Name = "Label59"
        Me.Label59.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label59.Size = New System.Drawing.Size(24, 13)
        Me.Label59.TabIndex = 121
        Me.Label59.Text = "SD"
        Me.DBoolean9.ContainingControl = Me
        Me.DBoolean9.Enabled = True
        Me.DBoolean9.Location = New System.Drawing.Point(16, 160)
        Me.DBoolean9.Name = "DBoolean9"
        Me.DBoolean9.OcxState = CType(resources.GetObject("DBoolean9.OcxState"), System.Windows.Forms.AxHost.State)
        Me.DBoolean9.Size = New System.Drawing.Size(338, 20)
        Me.DBoolean9.TabIndex = 120
        Me.Label60.BackColor = System.Drawing.SystemColors.Control
        Me.Label60.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label60.Font = New System.Drawing.Font("Arial", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label60.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label60.Location = New System.Drawing.Point(232, 184)
        Me.Label60.Name = "Label60"
        Me.Label60.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label60.Size = New System.Drawing.Size(24, 13)
        Me.Label60.TabIndex = 119
        Me.Label60.Text = "CLR"
        Me.Label61.BackColor = System.Drawing.SystemColors.Control
        Me.Label61.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label61.Font = New System.Drawing.Font("Arial", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label61.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label61.Location = New System.Drawing.Point(216, 184)
        Me.Label61.Name = "Label61"
        Me.Label61.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label61.Size = New System.Drawing.Size(18, 13)
        Me.Label61.TabIndex = 118
        Me.Label61.Text = "EZ"
        Me.Label62.BackColor = System.Drawing.SystemColors.Control
        Me.Label62.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label62.Font = New System.Drawing.Font("Arial", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label62.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label62.Location = New System.Drawing.Point(80, 184)
        Me.Label62.Name = "Label62"
        Me.Label62.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label62.Size = New System.Drawing.Size(24, 13)
        Me.Label62.TabIndex = 115
        Me.Label62.Text = "-EL"
        Me.Label63.BackColor = System.Drawing.SystemColors.Control
        Me.Label63.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label63.Font = New System.Drawing.Font("Arial", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label63.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label63.Location = New System.Drawing.Point(56, 184)
        Me.Label63.Name = "Label63"
        Me.Label63.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label63.Size = New System.Drawing.Size(24, 13)
        Me.Label63.TabIndex = 114
        Me.Label63.Text = "+EL"
        Me.Label64.BackColor = System.Drawing.SystemColors.Control
        Me.Label64.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label64.Font = New System.Drawing.Font("Arial", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label64.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label64.Location = New System.Drawing.Point(34, 184)
        Me.Label64.Name = "Label64"
        Me.Label64.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label64.Size = New System.Drawing.Size(24, 13)
        Me.Label64.TabIndex = 113
        Me.Label64.Text = "ALM"
        Me.Label65.BackColor = System.Drawing.SystemColors.Control
        Me.Label65.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label65.Font = New System.Drawing.Font("Arial", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label65.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label65.Location = New System.Drawing.Point(10, 184)
        Me.Label65.Name = "Label65"
        Me.Label65.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label65.Size = New System.Drawing.Size(30, 13)
        Me.Label65.TabIndex = 112
        Me.Label65.Text = "RDY"
        Me.GroupBox8.BackColor = System.Drawing.SystemColors.Control
        Me.GroupBox8.Controls.Add(Me.Repeat_Mode_ON_3)
        Me.GroupBox8.Controls.Add(Me.Repeat_Mode_OFF_3)
        Me.GroupBox8.Font = New System.Drawing.Font("Arial", 7.5!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox8.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.GroupBox8.Location = New System.Drawing.Point(8, 112)
        Me.GroupBox8.Name = "GroupBox8"
        Me.GroupBox8.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.GroupBox8.Size = New System.Drawing.Size(96, 48)
        Me.GroupBox8.TabIndex = 111
        Me.GroupBox8.TabStop = False
        Me.GroupBox8.Text = "Repeat Mode"
        Me.Repeat_Mode_ON_3.BackColor = System.Drawing.SystemColors.Control
        Me.Repeat_Mode_ON_3.Checked = True
        Me.Repeat_Mode_ON_3.Cursor = System.Windows.Forms.Cursors.Default
        Me.Repeat_Mode_ON_3.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Repeat_Mode_ON_3.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Repeat_Mode_ON_3.Location = New System.Drawing.Point(48, 24)
        Me.Repeat_Mode_ON_3.Name = "Repeat_Mode_ON_3"
        Me.Repeat_Mode_ON_3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Repeat_Mode_ON_3.Size = New System.Drawing.Size(48, 15)
        Me.Repeat_Mode_ON_3.TabIndex = 38
        Me.Repeat_Mode_ON_3.TabStop = True
        Me.Repeat_Mode_ON_3.Text = "ON"
        Me.Repeat_Mode_OFF_3.BackColor = System.Drawing.SystemColors.Control
        Me.Repeat_Mode_OFF_3.Cursor = System.Windows.Forms.Cursors.Default
        Me.Repeat_Mode_OFF_3.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Repeat_Mode_OFF_3.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Repeat_Mode_OFF_3.Location = New System.Drawing.Point(8, 24)
        Me.Repeat_Mode_OFF_3.Name = "Repeat_Mode_OFF_3"
        Me.Repeat_Mode_OFF_3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Repeat_Mode_OFF_3.Size = New System.Drawing.Size(40, 15)
        Me.Repeat_Mode_OFF_3.TabIndex = 37
        Me.Repeat_Mode_OFF_3.TabStop = True
        Me.Repeat_Mode_OFF_3.Text = "Off"
        Me.GroupBox9.BackColor = System.Drawing.SystemColors.Control
        Me.GroupBox9.Controls.Add(Me.grp_SVON_logic_C_1)
        Me.GroupBox9.Controls.Add(Me.grp_SVON_logic_C_0)
        Me.GroupBox9.Font = New System.Drawing.Font("Arial", 7.5!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox9.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.GroupBox9.Location = New System.Drawing.Point(184, 112)
        Me.GroupBox9.Name = "GroupBox9"
        Me.GroupBox9.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.GroupBox9.Size = New System.Drawing.Size(104, 48)
        Me.GroupBox9.TabIndex = 110
        Me.GroupBox9.TabStop = False
        Me.GroupBox9.Text = "Servo On"
        Me.grp_SVON_logic_C_1.BackColor = System.Drawing.SystemColors.Control
        Me.grp_SVON_logic_C_1.Checked = True
        Me.grp_SVON_logic_C_1.Cursor = System.Windows.Forms.Cursors.Default
        Me.grp_SVON_logic_C_1.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.grp_SVON_logic_C_1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.grp_SVON_logic_C_1.Location = New System.Drawing.Point(56, 24)
        Me.grp_SVON_logic_C_1.Name = "grp_SVON_logic_C_1"
        Me.grp_SVON_logic_C_1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.grp_SVON_logic_C_1.Size = New System.Drawing.Size(48, 15)
        Me.grp_SVON_logic_C_1.TabIndex = 3
        Me.grp_SVON_logic_C_1.TabStop = True
        Me.grp_SVON_logic_C_1.Text = "Low"
        Me.grp_SVON_logic_C_0.BackColor = System.Drawing.SystemColors.Control
        Me.grp_SVON_logic_C_0.Cursor = System.Windows.Forms.Cursors.Default
        Me.grp_SVON_logic_C_0.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.grp_SVON_logic_C_0.ForeColor = System.Drawing.SystemColors.ControlText
        Me.grp_SVON_logic_C_0.Location = New System.Drawing.Point(8, 24)
        Me.grp_SVON_logic_C_0.Name = "grp_SVON_logic_C_0"
        Me.grp_SVON_logic_C_0.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.grp_SVON_logic_C_0.Size = New System.Drawing.Size(56, 15)
        Me.grp_SVON_logic_C_0.TabIndex = 2
        Me.grp_SVON_logic_C_0.TabStop = True
        Me.grp_SVON_logic_C_0.Text = "High"
        Me.Move_Delay_3.AcceptsReturn = True
        Me.Move_Delay_3.AutoSize = False
        Me.Move_Delay_3.BackColor = System.Drawing.SystemColors.Window
        Me.Move_Delay_3.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.Move_Delay_3.Font = New System.Drawing.Font("Arial", 9.0!)
        Me.Move_Delay_3.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Move_Delay_3.Location = New System.Drawing.Point(272, 32)
        Me.Move_Delay_3.MaxLength = 0
        Me.Move_Delay_3.Name = "Move_Delay_3"
        Me.Move_Delay_3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Move_Delay_3.Size = New System.Drawing.Size(88, 16)
        Me.Move_Delay_3.TabIndex = 100
        Me.Move_Delay_3.Text = "0"
        Me.Move_Delay_3.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.Label66.BackColor = System.Drawing.SystemColors.Control
        Me.Label66.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label66.Font = New System.Drawing.Font("Arial", 9.0!)
        Me.Label66.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label66.Location = New System.Drawing.Point(168, 32)
        Me.Label66.Name = "Label66"
        Me.Label66.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label66.Size = New System.Drawing.Size(113, 19)
        Me.Label66.TabIndex = 99
        Me.Label66.Text = "Move Delay (sec) :"
        Me.Next_Axis_3.BackColor = System.Drawing.SystemColors.Control
        Me.Next_Axis_3.Cursor = System.Windows.Forms.Cursors.Default
        Me.Next_Axis_3.Font = New System.Drawing.Font("新細明體", 9.0!)
        Me.Next_Axis_3.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Next_Axis_3.Location = New System.Drawing.Point(296, 136)
        Me.Next_Axis_3.Name = "Next_Axis_3"
        Me.Next_Axis_3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Next_Axis_3.Size = New System.Drawing.Size(64, 24)
        Me.Next_Axis_3.TabIndex = 98
        Me.Next_Axis_3.Text = "Next Axis"
        Me.Next_Axis_3.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.Next_Card_3.BackColor = System.Drawing.SystemColors.Control
        Me.Next_Card_3.Cursor = System.Windows.Forms.Cursors.Default
        Me.Next_Card_3.Font = New System.Drawing.Font("新細明體", 9.0!)
        Me.Next_Card_3.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Next_Card_3.Location = New System.Drawing.Point(296, 112)
        Me.Next_Card_3.Name = "Next_Card_3"
        Me.Next_Card_3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Next_Card_3.Size = New System.Drawing.Size(64, 24)
        Me.Next_Card_3.TabIndex = 97
        Me.Next_Card_3.Text = "Next Card"
        Me.Next_Card_3.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.GroupBox10.BackColor = System.Drawing.SystemColors.Control
        Me.GroupBox10.Controls.Add(Me.Vel_S_Curve_3)
        Me.GroupBox10.Controls.Add(Me.Vel_T_Curve_3)
        Me.GroupBox10.Font = New System.Drawing.Font("Arial", 7.5!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox10.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.GroupBox10.Location = New System.Drawing.Point(104, 112)
        Me.GroupBox10.Name = "GroupBox10"
        Me.GroupBox10.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.GroupBox10.Size = New System.Drawing.Size(80, 48)
        Me.GroupBox10.TabIndex = 96
        Me.GroupBox10.TabStop = False
        Me.GroupBox10.Text = "Vel. Profile"
        Me.Vel_S_Curve_3.BackColor = System.Drawing.SystemColors.Control
        Me.Vel_S_Curve_3.Checked = True
        Me.Vel_S_Curve_3.Cursor = System.Windows.Forms.Cursors.Default
        Me.Vel_S_Curve_3.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Vel_S_Curve_3.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Vel_S_Curve_3.Location = New System.Drawing.Point(40, 24)
        Me.Vel_S_Curve_3.Name = "Vel_S_Curve_3"
        Me.Vel_S_Curve_3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Vel_S_Curve_3.Size = New System.Drawing.Size(32, 16)
        Me.Vel_S_Curve_3.TabIndex = 3
        Me.Vel_S_Curve_3.TabStop = True
        Me.Vel_S_Curve_3.Text = "S"
        Me.Vel_T_Curve_3.BackColor = System.Drawing.SystemColors.Control
        Me.Vel_T_Curve_3.Cursor = System.Windows.Forms.Cursors.Default
        Me.Vel_T_Curve_3.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Vel_T_Curve_3.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Vel_T_Curve_3.Location = New System.Drawing.Point(8, 24)
        Me.Vel_T_Curve_3.Name = "Vel_T_Curve_3"
        Me.Vel_T_Curve_3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Vel_T_Curve_3.Size = New System.Drawing.Size(32, 16)
        Me.Vel_T_Curve_3.TabIndex = 2
        Me.Vel_T_Curve_3.TabStop = True
        Me.Vel_T_Curve_3.Text = "T"
        Me.GroupBox11.BackColor = System.Drawing.SystemColors.Control
        Me.GroupBox11.Controls.Add(Me.S_Deceleration_3)
        Me.GroupBox11.Controls.Add(Me.Label67)
        Me.GroupBox11.Controls.Add(Me.S_Acceleration_3)
        Me.GroupBox11.Controls.Add(Me.Label68)
        Me.GroupBox11.Controls.Add(Me.Position3_1)
        Me.GroupBox11.Controls.Add(Me.Position3_2)
        Me.GroupBox11.Controls.Add(Me.Label69)
        Me.GroupBox11.Controls.Add(Me.Label70)
        Me.GroupBox11.Controls.Add(Me.cbo_Operation_Mode_3)
        Me.GroupBox11.Controls.Add(Me.Distance3)
        Me.GroupBox11.Controls.Add(Me.Label71)
        Me.GroupBox11.Font = New System.Drawing.Font("Arial", 7.5!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox11.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.GroupBox11.Location = New System.Drawing.Point(8, 48)
        Me.GroupBox11.Name = "GroupBox11"
        Me.GroupBox11.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.GroupBox11.Size = New System.Drawing.Size(352, 64)
        Me.GroupBox11.TabIndex = 10
        Me.GroupBox11.TabStop = False
        Me.GroupBox11.Text = "Mode"
        Me.S_Deceleration_3.AcceptsReturn = True
        Me.S_Deceleration_3.AutoSize = False
        Me.S_Deceleration_3.BackColor = System.Drawing.SystemColors.Window
        Me.S_Deceleration_3.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.S_Deceleration_3.Font = New System.Drawing.Font("Arial", 9.0!)
        Me.S_Deceleration_3.ForeColor = System.Drawing.SystemColors.WindowText
        Me.S_Deceleration_3.Location = New System.Drawing.Point(296, 40)
        Me.S_Deceleration_3.MaxLength = 0
        Me.S_Deceleration_3.Name = "S_Deceleration_3"
        Me.S_Deceleration_3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.S_Deceleration_3.Size = New System.Drawing.Size(48, 16)
        Me.S_Deceleration_3.TabIndex = 99
        Me.S_Deceleration_3.Text = "0.1"
        Me.S_Deceleration_3.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.Label67.BackColor = System.Drawing.SystemColors.Control
        Me.Label67.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label67.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label67.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label67.Location = New System.Drawing.Point(240, 40)
        Me.Label67.Name = "Label67"
        Me.Label67.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label67.Size = New System.Drawing.Size(80, 20)
        Me.Label67.TabIndex = 100
        Me.Label67.Text = "Sdec(pps)"
        Me.S_Acceleration_3.AcceptsReturn = True
        Me.S_Acceleration_3.AutoSize = False
        Me.S_Acceleration_3.BackColor = System.Drawing.SystemColors.Window
        Me.S_Acceleration_3.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.S_Acceleration_3.Font = New System.Drawing.Font("Arial", 9.0!)
        Me.S_Acceleration_3.ForeColor = System.Drawing.SystemColors.WindowText
        Me.S_Acceleration_3.Location = New System.Drawing.Point(296, 16)
        Me.S_Acceleration_3.MaxLength = 0
        Me.S_Acceleration_3.Name = "S_Acceleration_3"
        Me.S_Acceleration_3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.S_Acceleration_3.Size = New System.Drawing.Size(48, 16)
        Me.S_Acceleration_3.TabIndex = 97
        Me.S_Acceleration_3.Text = "0.1"
        Me.S_Acceleration_3.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.Label68.BackColor = System.Drawing.SystemColors.Control
        Me.Label68.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label68.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label68.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label68.Location = New System.Drawing.Point(240, 16)
        Me.Label68.Name = "Label68"
        Me.Label68.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label68.Size = New System.Drawing.Size(72, 19)
        Me.Label68.TabIndex = 98
        Me.Label68.Text = "Sacc(pps)"
        Me.Position3_1.AcceptsReturn = True
        Me.Position3_1.AutoSize = False
        Me.Position3_1.BackColor = System.Drawing.SystemColors.Window
        Me.Position3_1.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.Position3_1.Font = New System.Drawing.Font("Arial", 9.0!)
        Me.Position3_1.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Position3_1.Location = New System.Drawing.Point(56, 40)
        Me.Position3_1.MaxLength = 0
        Me.Position3_1.Name = "Position3_1"
        Me.Position3_1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Position3_1.Size = New System.Drawing.Size(64, 16)
        Me.Position3_1.TabIndex = 96
        Me.Position3_1.Text = "0"
        Me.Position3_1.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.Position3_2.AcceptsReturn = True
        Me.Position3_2.AutoSize = False
        Me.Position3_2.BackColor = System.Drawing.SystemColors.Window
        Me.Position3_2.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.Position3_2.Font = New System.Drawing.Font("Arial", 9.0!)
        Me.Position3_2.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Position3_2.Location = New System.Drawing.Point(176, 40)
        Me.Position3_2.MaxLength = 0
        Me.Position3_2.Name = "Position3_2"
        Me.Position3_2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Position3_2.Size = New System.Drawing.Size(64, 16)
        Me.Position3_2.TabIndex = 93
        Me.Position3_2.Text = "0"
        Me.Position3_2.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.Label69.BackColor = System.Drawing.SystemColors.Control
        Me.Label69.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label69.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label69.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label69.Location = New System.Drawing.Point(2, 40)
        Me.Label69.Name = "Label69"
        Me.Label69.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label69.Size = New System.Drawing.Size(64, 20)
        Me.Label69.TabIndex = 95
        Me.Label69.Text = "Position1"
        Me.Label70.BackColor = System.Drawing.SystemColors.Control
        Me.Label70.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label70.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label70.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label70.Location = New System.Drawing.Point(120, 40)
        Me.Label70.Name = "Label70"
        Me.Label70.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label70.Size = New System.Drawing.Size(64, 20)
        Me.Label70.TabIndex = 94
        Me.Label70.Text = "Position2"
        Me.cbo_Operation_Mode_3.BackColor = System.Drawing.SystemColors.Window
        Me.cbo_Operation_Mode_3.Cursor = System.Windows.Forms.Cursors.Default
        Me.cbo_Operation_Mode_3.Font = New System.Drawing.Font("Arial", 7.5!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cbo_Operation_Mode_3.ForeColor = System.Drawing.SystemColors.WindowText
        Me.cbo_Operation_Mode_3.Items.AddRange(New Object() {"Absolute", "Relative"})
        Me.cbo_Operation_Mode_3.Location = New System.Drawing.Point(16, 16)
        Me.cbo_Operation_Mode_3.Name = "cbo_Operation_Mode_3"
        Me.cbo_Operation_Mode_3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cbo_Operation_Mode_3.Size = New System.Drawing.Size(104, 20)
        Me.cbo_Operation_Mode_3.TabIndex = 12
        Me.Distance3.AcceptsReturn = True
        Me.Distance3.AutoSize = False
        Me.Distance3.BackColor = System.Drawing.SystemColors.Window
        Me.Distance3.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.Distance3.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Distance3.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Distance3.Location = New System.Drawing.Point(176, 16)
        Me.Distance3.MaxLength = 0
        Me.Distance3.Name = "Distance3"
        Me.Distance3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Distance3.Size = New System.Drawing.Size(64, 16)
    End Sub
End Class
