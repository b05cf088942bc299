Friend Partial Class fouraxisoperate58
    Inherits System.Windows.Forms.Form
#Region "Windows Form Designer generated code "
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponentPart2()
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(fouraxisoperate58))
        '----Part2------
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
        Me.Frame8.BackColor = System.Drawing.SystemColors.Control
        Me.Frame8.Controls.Add(Me.Frame1)
        Me.Frame8.Controls.Add(Me.Label11)
        Me.Frame8.Controls.Add(Me.Label12)
        Me.Frame8.Controls.Add(Me.Label14)
        Me.Frame8.Controls.Add(Me.Label23)
        Me.Frame8.Controls.Add(Me.Label28)
        Me.Frame8.Controls.Add(Me.Label30)
        Me.Frame8.Controls.Add(Me.Label31)
        Me.Frame8.Controls.Add(Me.Label32)
        Me.Frame8.Controls.Add(Me.Label36)
        Me.Frame8.Controls.Add(Me.DBoolean8)
        Me.Frame8.Controls.Add(Me.Label37)
        Me.Frame8.Controls.Add(Me.Label47)
        Me.Frame8.Controls.Add(Me.Label48)
        Me.Frame8.Controls.Add(Me.Label49)
        Me.Frame8.Controls.Add(Me.Label50)
        Me.Frame8.Controls.Add(Me.Label51)
        Me.Frame8.Controls.Add(Me.GroupBox6)
        Me.Frame8.Controls.Add(Me.Move_Delay_2)
        Me.Frame8.Controls.Add(Me.Label25)
        Me.Frame8.Controls.Add(Me.GroupBox2)
        Me.Frame8.Controls.Add(Me.Next_Axis_2)
        Me.Frame8.Controls.Add(Me.Next_Card_2)
        Me.Frame8.Controls.Add(Me._Frame5_1)
        Me.Frame8.Controls.Add(Me.Start_Velocity_2)
        Me.Frame8.Controls.Add(Me.Maximum_Velocity_2)
        Me.Frame8.Controls.Add(Me.T_Acceleration_2)
        Me.Frame8.Controls.Add(Me.T_Deceleration_2)
        Me.Frame8.Controls.Add(Me.Label24)
        Me.Frame8.Controls.Add(Me._Label25_0)
        Me.Frame8.Controls.Add(Me.Accel_Label)
        Me.Frame8.Controls.Add(Me.Decel_Label)
        Me.Frame8.Font = New System.Drawing.Font("Arial", 12.0!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Frame8.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Frame8.Location = New System.Drawing.Point(384, 0)
        Me.Frame8.Name = "Frame8"
        Me.Frame8.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Frame8.Size = New System.Drawing.Size(368, 200)
        Me.Frame8.TabIndex = 30
        Me.Frame8.TabStop = False
        Me.Frame8.Text = "Card 0 Axis 1"
        Me.Frame1.BackColor = System.Drawing.SystemColors.Control
        Me.Frame1.Controls.Add(Me.S_Deceleration_2)
        Me.Frame1.Controls.Add(Me.Label10)
        Me.Frame1.Controls.Add(Me.S_Acceleration_2)
        Me.Frame1.Controls.Add(Me.Label9)
        Me.Frame1.Controls.Add(Me.Position2_2)
        Me.Frame1.Controls.Add(Me.Distance2)
        Me.Frame1.Controls.Add(Me.Position2_1)
        Me.Frame1.Controls.Add(Me.Label1)
        Me.Frame1.Controls.Add(Me.Label40)
        Me.Frame1.Controls.Add(Me.Label41)
        Me.Frame1.Controls.Add(Me.cbo_Operation_Mode_2)
        Me.Frame1.Font = New System.Drawing.Font("Arial", 7.5!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Frame1.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Frame1.Location = New System.Drawing.Point(8, 48)
        Me.Frame1.Name = "Frame1"
        Me.Frame1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Frame1.Size = New System.Drawing.Size(352, 64)
        Me.Frame1.TabIndex = 40
        Me.Frame1.TabStop = False
        Me.Frame1.Text = "Mode"
        Me.S_Deceleration_2.AcceptsReturn = True
        Me.S_Deceleration_2.AutoSize = False
        Me.S_Deceleration_2.BackColor = System.Drawing.SystemColors.Window
        Me.S_Deceleration_2.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.S_Deceleration_2.Font = New System.Drawing.Font("Arial", 9.0!)
        Me.S_Deceleration_2.ForeColor = System.Drawing.SystemColors.WindowText
        Me.S_Deceleration_2.Location = New System.Drawing.Point(296, 40)
        Me.S_Deceleration_2.MaxLength = 0
        Me.S_Deceleration_2.Name = "S_Deceleration_2"
        Me.S_Deceleration_2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.S_Deceleration_2.Size = New System.Drawing.Size(48, 16)
        Me.S_Deceleration_2.TabIndex = 107
        Me.S_Deceleration_2.Text = "0.1"
        Me.S_Deceleration_2.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.Label10.BackColor = System.Drawing.SystemColors.Control
        Me.Label10.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label10.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label10.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label10.Location = New System.Drawing.Point(240, 40)
        Me.Label10.Name = "Label10"
        Me.Label10.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label10.Size = New System.Drawing.Size(105, 20)
        Me.Label10.TabIndex = 108
        Me.Label10.Text = "Sdec(pps)"
        Me.S_Acceleration_2.AcceptsReturn = True
        Me.S_Acceleration_2.AutoSize = False
        Me.S_Acceleration_2.BackColor = System.Drawing.SystemColors.Window
        Me.S_Acceleration_2.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.S_Acceleration_2.Font = New System.Drawing.Font("Arial", 9.0!)
        Me.S_Acceleration_2.ForeColor = System.Drawing.SystemColors.WindowText
        Me.S_Acceleration_2.Location = New System.Drawing.Point(296, 16)
        Me.S_Acceleration_2.MaxLength = 0
        Me.S_Acceleration_2.Name = "S_Acceleration_2"
        Me.S_Acceleration_2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.S_Acceleration_2.Size = New System.Drawing.Size(48, 16)
        Me.S_Acceleration_2.TabIndex = 105
        Me.S_Acceleration_2.Text = "0.1"
        Me.S_Acceleration_2.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.Label9.BackColor = System.Drawing.SystemColors.Control
        Me.Label9.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label9.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label9.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label9.Location = New System.Drawing.Point(240, 16)
        Me.Label9.Name = "Label9"
        Me.Label9.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label9.Size = New System.Drawing.Size(105, 19)
        Me.Label9.TabIndex = 106
        Me.Label9.Text = "Sacc(pps)"
        Me.Position2_2.AcceptsReturn = True
        Me.Position2_2.AutoSize = False
        Me.Position2_2.BackColor = System.Drawing.SystemColors.Window
        Me.Position2_2.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.Position2_2.Font = New System.Drawing.Font("Arial", 9.0!)
        Me.Position2_2.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Position2_2.Location = New System.Drawing.Point(176, 40)
        Me.Position2_2.MaxLength = 0
        Me.Position2_2.Name = "Position2_2"
        Me.Position2_2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Position2_2.Size = New System.Drawing.Size(64, 16)
        Me.Position2_2.TabIndex = 97
        Me.Position2_2.Text = "0"
        Me.Position2_2.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.Distance2.AcceptsReturn = True
        Me.Distance2.AutoSize = False
        Me.Distance2.BackColor = System.Drawing.SystemColors.Window
        Me.Distance2.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.Distance2.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Distance2.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Distance2.Location = New System.Drawing.Point(176, 16)
        Me.Distance2.MaxLength = 0
        Me.Distance2.Name = "Distance2"
        Me.Distance2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Distance2.Size = New System.Drawing.Size(64, 16)
        Me.Distance2.TabIndex = 42
        Me.Distance2.Text = "100000"
        Me.Distance2.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.Position2_1.AcceptsReturn = True
        Me.Position2_1.AutoSize = False
        Me.Position2_1.BackColor = System.Drawing.SystemColors.Window
        Me.Position2_1.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.Position2_1.Font = New System.Drawing.Font("Arial", 9.0!)
        Me.Position2_1.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Position2_1.Location = New System.Drawing.Point(56, 40)
        Me.Position2_1.MaxLength = 0
        Me.Position2_1.Name = "Position2_1"
        Me.Position2_1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Position2_1.Size = New System.Drawing.Size(64, 16)
        Me.Position2_1.TabIndex = 104
        Me.Position2_1.Text = "0"
        Me.Position2_1.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.Label1.BackColor = System.Drawing.SystemColors.Control
        Me.Label1.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label1.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label1.Location = New System.Drawing.Point(2, 40)
        Me.Label1.Name = "Label1"
        Me.Label1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label1.Size = New System.Drawing.Size(64, 16)
        Me.Label1.TabIndex = 103
        Me.Label1.Text = "Position1"
        Me.Label40.BackColor = System.Drawing.SystemColors.Control
        Me.Label40.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label40.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label40.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label40.Location = New System.Drawing.Point(120, 42)
        Me.Label40.Name = "Label40"
        Me.Label40.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label40.Size = New System.Drawing.Size(64, 20)
        Me.Label40.TabIndex = 102
        Me.Label40.Text = "Position2"
        Me.Label41.BackColor = System.Drawing.SystemColors.Control
        Me.Label41.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label41.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label41.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label41.Location = New System.Drawing.Point(120, 16)
        Me.Label41.Name = "Label41"
        Me.Label41.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label41.Size = New System.Drawing.Size(65, 19)
        Me.Label41.TabIndex = 101
        Me.Label41.Text = "Distance"
        Me.cbo_Operation_Mode_2.BackColor = System.Drawing.SystemColors.Window
        Me.cbo_Operation_Mode_2.Cursor = System.Windows.Forms.Cursors.Default
        Me.cbo_Operation_Mode_2.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbo_Operation_Mode_2.Font = New System.Drawing.Font("Arial", 7.5!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cbo_Operation_Mode_2.ForeColor = System.Drawing.SystemColors.WindowText
        Me.cbo_Operation_Mode_2.Items.AddRange(New Object() {"Absolute", "Relative"})
        Me.cbo_Operation_Mode_2.Location = New System.Drawing.Point(8, 16)
        Me.cbo_Operation_Mode_2.Name = "cbo_Operation_Mode_2"
        Me.cbo_Operation_Mode_2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cbo_Operation_Mode_2.Size = New System.Drawing.Size(112, 20)
        Me.cbo_Operation_Mode_2.TabIndex = 41
        Me.Label11.BackColor = System.Drawing.SystemColors.Control
        Me.Label11.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label11.Font = New System.Drawing.Font("Arial", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label11.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label11.Location = New System.Drawing.Point(192, 184)
        Me.Label11.Name = "Label11"
        Me.Label11.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label11.Size = New System.Drawing.Size(27, 13)
        Me.Label11.TabIndex = 133
        Me.Label11.Text = "ERC"
        Me.Label12.BackColor = System.Drawing.SystemColors.Control
        Me.Label12.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label12.Font = New System.Drawing.Font("Arial", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label12.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label12.Location = New System.Drawing.Point(120, 184)
        Me.Label12.Name = "Label12"
        Me.Label12.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label12.Size = New System.Drawing.Size(24, 13)
        Me.Label12.TabIndex = 139
        Me.Label12.Text = "DIR"
        Me.Label14.BackColor = System.Drawing.SystemColors.Control
        Me.Label14.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label14.Font = New System.Drawing.Font("Arial", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label14.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label14.Location = New System.Drawing.Point(96, 184)
        Me.Label14.Name = "Label14"
        Me.Label14.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label14.Size = New System.Drawing.Size(28, 13)
        Me.Label14.TabIndex = 132
        Me.Label14.Text = "ORG"
        Me.Label23.BackColor = System.Drawing.SystemColors.Control
        Me.Label23.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label23.Font = New System.Drawing.Font("Arial", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label23.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label23.Location = New System.Drawing.Point(256, 184)
        Me.Label23.Name = "Label23"
        Me.Label23.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label23.Size = New System.Drawing.Size(24, 13)
        Me.Label23.TabIndex = 143
        Me.Label23.Text = "LTC"
        Me.Label28.BackColor = System.Drawing.SystemColors.Control
        Me.Label28.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label28.Font = New System.Drawing.Font("Arial", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label28.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label28.Location = New System.Drawing.Point(320, 184)
        Me.Label28.Name = "Label28"
        Me.Label28.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label28.Size = New System.Drawing.Size(32, 13)
        Me.Label28.TabIndex = 142
        Me.Label28.Text = "SVON"
        Me.Label30.BackColor = System.Drawing.SystemColors.Control
        Me.Label30.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label30.Font = New System.Drawing.Font("Arial", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label30.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label30.Location = New System.Drawing.Point(168, 184)
        Me.Label30.Name = "Label30"
        Me.Label30.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label30.Size = New System.Drawing.Size(28, 13)
        Me.Label30.TabIndex = 141
        Me.Label30.Text = "PCS"
        Me.Label31.BackColor = System.Drawing.SystemColors.Control
        Me.Label31.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label31.Font = New System.Drawing.Font("Arial", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label31.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label31.Location = New System.Drawing.Point(144, 184)
        Me.Label31.Name = "Label31"
        Me.Label31.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label31.Size = New System.Drawing.Size(30, 13)
        Me.Label31.TabIndex = 140
        Me.Label31.Text = "EMG"
        Me.Label32.BackColor = System.Drawing.SystemColors.Control
        Me.Label32.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label32.Font = New System.Drawing.Font("Arial", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label32.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label32.Location = New System.Drawing.Point(304, 184)
        Me.Label32.Name = "Label32"
        Me.Label32.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label32.Size = New System.Drawing.Size(32, 13)
        Me.Label32.TabIndex = 138
        Me.Label32.Text = "INP"
        Me.Label36.BackColor = System.Drawing.SystemColors.Control
        Me.Label36.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label36.Font = New System.Drawing.Font("Arial", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label36.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label36.Location = New System.Drawing.Point(280, 184)
        Me.Label36.Name = "Label36"
        Me.Label36.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label36.Size = New System.Drawing.Size(24, 13)
        Me.Label36.TabIndex = 137
        Me.Label36.Text = "SD"
        Me.DBoolean8.ContainingControl = Me
        Me.DBoolean8.Enabled = True
        Me.DBoolean8.Location = New System.Drawing.Point(16, 160)
        Me.DBoolean8.Name = "DBoolean8"
        Me.DBoolean8.OcxState = CType(resources.GetObject("DBoolean8.OcxState"), System.Windows.Forms.AxHost.State)
        Me.DBoolean8.Size = New System.Drawing.Size(338, 20)
        Me.DBoolean8.TabIndex = 136
        Me.Label37.BackColor = System.Drawing.SystemColors.Control
        Me.Label37.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label37.Font = New System.Drawing.Font("Arial", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label37.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label37.Location = New System.Drawing.Point(232, 184)
        Me.Label37.Name = "Label37"
        Me.Label37.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label37.Size = New System.Drawing.Size(24, 13)
        Me.Label37.TabIndex = 135
        Me.Label37.Text = "CLR"
        Me.Label47.BackColor = System.Drawing.SystemColors.Control
        Me.Label47.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label47.Font = New System.Drawing.Font("Arial", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label47.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label47.Location = New System.Drawing.Point(216, 184)
        Me.Label47.Name = "Label47"
        Me.Label47.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label47.Size = New System.Drawing.Size(18, 13)
        Me.Label47.TabIndex = 134
        Me.Label47.Text = "EZ"
        Me.Label48.BackColor = System.Drawing.SystemColors.Control
        Me.Label48.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label48.Font = New System.Drawing.Font("Arial", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label48.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label48.Location = New System.Drawing.Point(80, 184)
        Me.Label48.Name = "Label48"
        Me.Label48.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label48.Size = New System.Drawing.Size(24, 13)
        Me.Label48.TabIndex = 131
        Me.Label48.Text = "-EL"
        Me.Label49.BackColor = System.Drawing.SystemColors.Control
        Me.Label49.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label49.Font = New System.Drawing.Font("Arial", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label49.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label49.Location = New System.Drawing.Point(56, 184)
        Me.Label49.Name = "Label49"
        Me.Label49.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label49.Size = New System.Drawing.Size(24, 13)
        Me.Label49.TabIndex = 130
        Me.Label49.Text = "+EL"
        Me.Label50.BackColor = System.Drawing.SystemColors.Control
        Me.Label50.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label50.Font = New System.Drawing.Font("Arial", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label50.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label50.Location = New System.Drawing.Point(32, 184)
        Me.Label50.Name = "Label50"
        Me.Label50.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label50.Size = New System.Drawing.Size(24, 13)
        Me.Label50.TabIndex = 129
        Me.Label50.Text = "ALM"
        Me.Label51.BackColor = System.Drawing.SystemColors.Control
        Me.Label51.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label51.Font = New System.Drawing.Font("Arial", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label51.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label51.Location = New System.Drawing.Point(8, 184)
        Me.Label51.Name = "Label51"
        Me.Label51.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label51.Size = New System.Drawing.Size(30, 13)
        Me.Label51.TabIndex = 128
        Me.Label51.Text = "RDY"
        Me.GroupBox6.BackColor = System.Drawing.SystemColors.Control
        Me.GroupBox6.Controls.Add(Me.grp_SVON_logic_B_1)
        Me.GroupBox6.Controls.Add(Me.grp_SVON_logic_B_0)
        Me.GroupBox6.Font = New System.Drawing.Font("Arial", 7.5!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox6.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.GroupBox6.Location = New System.Drawing.Point(184, 112)
        Me.GroupBox6.Name = "GroupBox6"
        Me.GroupBox6.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.GroupBox6.Size = New System.Drawing.Size(104, 47)
        Me.GroupBox6.TabIndex = 112
        Me.GroupBox6.TabStop = False
        Me.GroupBox6.Text = "Servo On"
        Me.grp_SVON_logic_B_1.BackColor = System.Drawing.SystemColors.Control
        Me.grp_SVON_logic_B_1.Checked = True
        Me.grp_SVON_logic_B_1.Cursor = System.Windows.Forms.Cursors.Default
        Me.grp_SVON_logic_B_1.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.grp_SVON_logic_B_1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.grp_SVON_logic_B_1.Location = New System.Drawing.Point(56, 24)
        Me.grp_SVON_logic_B_1.Name = "grp_SVON_logic_B_1"
        Me.grp_SVON_logic_B_1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.grp_SVON_logic_B_1.Size = New System.Drawing.Size(48, 15)
        Me.grp_SVON_logic_B_1.TabIndex = 38
        Me.grp_SVON_logic_B_1.TabStop = True
        Me.grp_SVON_logic_B_1.Text = "Low"
        Me.grp_SVON_logic_B_0.BackColor = System.Drawing.SystemColors.Control
        Me.grp_SVON_logic_B_0.Cursor = System.Windows.Forms.Cursors.Default
        Me.grp_SVON_logic_B_0.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.grp_SVON_logic_B_0.ForeColor = System.Drawing.SystemColors.ControlText
        Me.grp_SVON_logic_B_0.Location = New System.Drawing.Point(8, 24)
        Me.grp_SVON_logic_B_0.Name = "grp_SVON_logic_B_0"
        Me.grp_SVON_logic_B_0.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.grp_SVON_logic_B_0.Size = New System.Drawing.Size(56, 15)
        Me.grp_SVON_logic_B_0.TabIndex = 37
        Me.grp_SVON_logic_B_0.TabStop = True
        Me.grp_SVON_logic_B_0.Text = "High"
        Me.Move_Delay_2.AcceptsReturn = True
        Me.Move_Delay_2.AutoSize = False
        Me.Move_Delay_2.BackColor = System.Drawing.SystemColors.Window
        Me.Move_Delay_2.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.Move_Delay_2.Font = New System.Drawing.Font("Arial", 9.0!)
        Me.Move_Delay_2.ForeColor = System.Drawing.SystemColors.WindowText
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
        Me.Label25.Font = New System.Drawing.Font("Arial", 9.0!)
        Me.Label25.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label25.Location = New System.Drawing.Point(168, 32)
        Me.Label25.Name = "Label25"
        Me.Label25.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label25.Size = New System.Drawing.Size(113, 19)
        Me.Label25.TabIndex = 101
        Me.Label25.Text = "Move Delay (sec)"
        Me.GroupBox2.BackColor = System.Drawing.SystemColors.Control
        Me.GroupBox2.Controls.Add(Me.Vel_S_Curve_2)
        Me.GroupBox2.Controls.Add(Me.Vel_T_Curve_2)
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
        Me.Vel_S_Curve_2.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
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
        Me.Vel_T_Curve_2.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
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
        Me.Next_Axis_2.Font = New System.Drawing.Font("新細明體", 9.0!)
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
        Me.Next_Card_2.Font = New System.Drawing.Font("新細明體", 9.0!)
        Me.Next_Card_2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Next_Card_2.Location = New System.Drawing.Point(296, 112)
        Me.Next_Card_2.Name = "Next_Card_2"
        Me.Next_Card_2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Next_Card_2.Size = New System.Drawing.Size(64, 24)
        Me.Next_Card_2.TabIndex = 72
        Me.Next_Card_2.Text = "Next Card"
        Me.Next_Card_2.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me._Frame5_1.BackColor = System.Drawing.SystemColors.Control
        Me._Frame5_1.Controls.Add(Me.Repeat_Mode_ON_2)
        Me._Frame5_1.Controls.Add(Me.Repeat_Mode_OFF_2)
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
        Me.Repeat_Mode_ON_2.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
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
        Me.Repeat_Mode_OFF_2.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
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
        Me.Start_Velocity_2.Font = New System.Drawing.Font("Arial", 9.0!)
        Me.Start_Velocity_2.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Start_Velocity_2.Location = New System.Drawing.Point(108, 16)
        Me.Start_Velocity_2.MaxLength = 0
        Me.Start_Velocity_2.Name = "Start_Velocity_2"
    End Sub
#End Region
End Class
