Partial Class fouraxisoperate34
    Inherits System.Windows.Forms.Form

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart6()
        IO_Status_MEL4.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        IO_Status_MEL4.Cursor = System.Windows.Forms.Cursors.Default
        IO_Status_MEL4.ForeColor = System.Drawing.SystemColors.ControlText
        IO_Status_MEL4.Location = New System.Drawing.Point(32, 152)
        IO_Status_MEL4.Name = "IO_Status_MEL4"
        IO_Status_MEL4.RightToLeft = System.Windows.Forms.RightToLeft.No
        IO_Status_MEL4.Size = New System.Drawing.Size(17, 16)
        IO_Status_MEL4.TabIndex = 133
        IO_Status_MEL4.TabStop = False
        IO_Status_PSD4.BackColor = System.Drawing.Color.Black
        IO_Status_PSD4.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        IO_Status_PSD4.Cursor = System.Windows.Forms.Cursors.Default
        IO_Status_PSD4.ForeColor = System.Drawing.SystemColors.ControlText
        IO_Status_PSD4.Location = New System.Drawing.Point(64, 152)
        IO_Status_PSD4.Name = "IO_Status_PSD4"
        IO_Status_PSD4.RightToLeft = System.Windows.Forms.RightToLeft.No
        IO_Status_PSD4.Size = New System.Drawing.Size(17, 16)
        IO_Status_PSD4.TabIndex = 132
        IO_Status_PSD4.TabStop = False
        Move_Delay_4.AcceptsReturn = True
        Move_Delay_4.AutoSize = False
        Move_Delay_4.BackColor = System.Drawing.SystemColors.Window
        Move_Delay_4.Cursor = System.Windows.Forms.Cursors.IBeam
        Move_Delay_4.Font = New System.Drawing.Font("Arial", 9.0!)
        Move_Delay_4.ForeColor = System.Drawing.SystemColors.WindowText
        Move_Delay_4.Location = New System.Drawing.Point(288, 32)
        Move_Delay_4.MaxLength = 0
        Move_Delay_4.Name = "Move_Delay_4"
        Move_Delay_4.RightToLeft = System.Windows.Forms.RightToLeft.No
        Move_Delay_4.Size = New System.Drawing.Size(65, 16)
        Move_Delay_4.TabIndex = 102
        Move_Delay_4.Text = "0"
        Move_Delay_4.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Label79.BackColor = System.Drawing.SystemColors.Control
        Label79.Cursor = System.Windows.Forms.Cursors.Default
        Label79.Font = New System.Drawing.Font("Arial", 9.0!)
        Label79.ForeColor = System.Drawing.SystemColors.ControlText
        Label79.Location = New System.Drawing.Point(184, 32)
        Label79.Name = "Label79"
        Label79.RightToLeft = System.Windows.Forms.RightToLeft.No
        Label79.Size = New System.Drawing.Size(113, 19)
        Label79.TabIndex = 101
        Label79.Text = "Move Delay (sec) :"
        Next_Axis_4.BackColor = System.Drawing.SystemColors.Control
        Next_Axis_4.Cursor = System.Windows.Forms.Cursors.Default
        Next_Axis_4.Font = New System.Drawing.Font("新細明體", 9.0!)
        Next_Axis_4.ForeColor = System.Drawing.SystemColors.ControlText
        Next_Axis_4.Location = New System.Drawing.Point(296, 152)
        Next_Axis_4.Name = "Next_Axis_4"
        Next_Axis_4.RightToLeft = System.Windows.Forms.RightToLeft.No
        Next_Axis_4.Size = New System.Drawing.Size(64, 24)
        Next_Axis_4.TabIndex = 73
        Next_Axis_4.Text = "Next Axis"
        Next_Axis_4.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Next_Card_4.BackColor = System.Drawing.SystemColors.Control
        Next_Card_4.Cursor = System.Windows.Forms.Cursors.Default
        Next_Card_4.Font = New System.Drawing.Font("新細明體", 9.0!)
        Next_Card_4.ForeColor = System.Drawing.SystemColors.ControlText
        Next_Card_4.Location = New System.Drawing.Point(296, 120)
        Next_Card_4.Name = "Next_Card_4"
        Next_Card_4.RightToLeft = System.Windows.Forms.RightToLeft.No
        Next_Card_4.Size = New System.Drawing.Size(64, 24)
        Next_Card_4.TabIndex = 72
        Next_Card_4.Text = "Next Card"
        Next_Card_4.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        GroupBox13.BackColor = System.Drawing.SystemColors.Control
        GroupBox13.Controls.Add(S_Acceleration_4)
        GroupBox13.Controls.Add(S_Deceleration_4)
        GroupBox13.Controls.Add(Label80)
        GroupBox13.Controls.Add(Label81)
        GroupBox13.Controls.Add(Label82)
        GroupBox13.Controls.Add(Label83)
        GroupBox13.Controls.Add(Label86)
        GroupBox13.Controls.Add(Position4_1)
        GroupBox13.Controls.Add(Position4_2)
        GroupBox13.Controls.Add(Distance4)
        GroupBox13.Controls.Add(cbo_Operation_Mode_4)
        GroupBox13.Font = New System.Drawing.Font("Arial", 7.5!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        GroupBox13.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        GroupBox13.Location = New System.Drawing.Point(8, 48)
        GroupBox13.Name = "GroupBox13"
        GroupBox13.RightToLeft = System.Windows.Forms.RightToLeft.No
        GroupBox13.Size = New System.Drawing.Size(352, 64)
        GroupBox13.TabIndex = 40
        GroupBox13.TabStop = False
        GroupBox13.Text = "Mode"
        S_Acceleration_4.AcceptsReturn = True
        S_Acceleration_4.AutoSize = False
        S_Acceleration_4.BackColor = System.Drawing.SystemColors.Window
        S_Acceleration_4.Cursor = System.Windows.Forms.Cursors.IBeam
        S_Acceleration_4.Font = New System.Drawing.Font("Arial", 9.0!)
        S_Acceleration_4.ForeColor = System.Drawing.SystemColors.WindowText
        S_Acceleration_4.Location = New System.Drawing.Point(304, 16)
        S_Acceleration_4.MaxLength = 0
        S_Acceleration_4.Name = "S_Acceleration_4"
        S_Acceleration_4.RightToLeft = System.Windows.Forms.RightToLeft.No
        S_Acceleration_4.Size = New System.Drawing.Size(40, 16)
        S_Acceleration_4.TabIndex = 107
        S_Acceleration_4.Text = "0.1"
        S_Acceleration_4.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        S_Deceleration_4.AcceptsReturn = True
        S_Deceleration_4.AutoSize = False
        S_Deceleration_4.BackColor = System.Drawing.SystemColors.Window
        S_Deceleration_4.Cursor = System.Windows.Forms.Cursors.IBeam
        S_Deceleration_4.Font = New System.Drawing.Font("Arial", 9.0!)
        S_Deceleration_4.ForeColor = System.Drawing.SystemColors.WindowText
        S_Deceleration_4.Location = New System.Drawing.Point(304, 40)
        S_Deceleration_4.MaxLength = 0
        S_Deceleration_4.Name = "S_Deceleration_4"
        S_Deceleration_4.RightToLeft = System.Windows.Forms.RightToLeft.No
        S_Deceleration_4.Size = New System.Drawing.Size(40, 16)
        S_Deceleration_4.TabIndex = 106
        S_Deceleration_4.Text = "0.1"
        S_Deceleration_4.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Label80.BackColor = System.Drawing.SystemColors.Control
        Label80.Cursor = System.Windows.Forms.Cursors.Default
        Label80.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Label80.ForeColor = System.Drawing.SystemColors.ControlText
        Label80.Location = New System.Drawing.Point(240, 16)
        Label80.Name = "Label80"
        Label80.RightToLeft = System.Windows.Forms.RightToLeft.No
        Label80.Size = New System.Drawing.Size(64, 19)
        Label80.TabIndex = 109
        Label80.Text = "Sacc(pps)"
        Label81.BackColor = System.Drawing.SystemColors.Control
        Label81.Cursor = System.Windows.Forms.Cursors.Default
        Label81.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Label81.ForeColor = System.Drawing.SystemColors.ControlText
        Label81.Location = New System.Drawing.Point(240, 40)
        Label81.Name = "Label81"
        Label81.RightToLeft = System.Windows.Forms.RightToLeft.No
        Label81.Size = New System.Drawing.Size(64, 20)
        Label81.TabIndex = 108
        Label81.Text = "Sdec(pps)"
        Label82.BackColor = System.Drawing.SystemColors.Control
        Label82.Cursor = System.Windows.Forms.Cursors.Default
        Label82.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Label82.ForeColor = System.Drawing.SystemColors.ControlText
        Label82.Location = New System.Drawing.Point(8, 40)
        Label82.Name = "Label82"
        Label82.RightToLeft = System.Windows.Forms.RightToLeft.No
        Label82.Size = New System.Drawing.Size(56, 16)
        Label82.TabIndex = 105
        Label82.Text = "Position1:"
        Label83.BackColor = System.Drawing.SystemColors.Control
        Label83.Cursor = System.Windows.Forms.Cursors.Default
        Label83.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Label83.ForeColor = System.Drawing.SystemColors.ControlText
        Label83.Location = New System.Drawing.Point(128, 40)
        Label83.Name = "Label83"
        Label83.RightToLeft = System.Windows.Forms.RightToLeft.No
        Label83.Size = New System.Drawing.Size(56, 16)
        Label83.TabIndex = 104
        Label83.Text = "Position2:"
        Label86.BackColor = System.Drawing.SystemColors.Control
        Label86.Cursor = System.Windows.Forms.Cursors.Default
        Label86.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Label86.ForeColor = System.Drawing.SystemColors.ControlText
        Label86.Location = New System.Drawing.Point(128, 16)
        Label86.Name = "Label86"
        Label86.RightToLeft = System.Windows.Forms.RightToLeft.No
        Label86.Size = New System.Drawing.Size(56, 19)
        Label86.TabIndex = 103
        Label86.Text = "Distance :"
        Position4_1.AcceptsReturn = True
        Position4_1.AutoSize = False
        Position4_1.BackColor = System.Drawing.SystemColors.Window
        Position4_1.Cursor = System.Windows.Forms.Cursors.IBeam
        Position4_1.Font = New System.Drawing.Font("Arial", 9.0!)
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
        Position4_2.Font = New System.Drawing.Font("Arial", 9.0!)
        Position4_2.ForeColor = System.Drawing.SystemColors.WindowText
        Position4_2.Location = New System.Drawing.Point(184, 40)
        Position4_2.MaxLength = 0
        Position4_2.Name = "Position4_2"
        Position4_2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Position4_2.Size = New System.Drawing.Size(56, 16)
        Position4_2.TabIndex = 97
        Position4_2.Text = "0"
        Position4_2.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Distance4.AcceptsReturn = True
        Distance4.AutoSize = False
        Distance4.BackColor = System.Drawing.SystemColors.Window
        Distance4.Cursor = System.Windows.Forms.Cursors.IBeam
        Distance4.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Distance4.ForeColor = System.Drawing.SystemColors.WindowText
        Distance4.Location = New System.Drawing.Point(184, 18)
        Distance4.MaxLength = 0
        Distance4.Name = "Distance4"
        Distance4.RightToLeft = System.Windows.Forms.RightToLeft.No
        Distance4.Size = New System.Drawing.Size(56, 16)
        Distance4.TabIndex = 42
        Distance4.Text = "100000"
        Distance4.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        cbo_Operation_Mode_4.BackColor = System.Drawing.SystemColors.Window
        cbo_Operation_Mode_4.Cursor = System.Windows.Forms.Cursors.Default
        cbo_Operation_Mode_4.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        cbo_Operation_Mode_4.Font = New System.Drawing.Font("Arial", 7.5!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        cbo_Operation_Mode_4.ForeColor = System.Drawing.SystemColors.WindowText
        cbo_Operation_Mode_4.Items.AddRange(New Object() {"Absolute", "Relative"})
        cbo_Operation_Mode_4.Location = New System.Drawing.Point(16, 16)
        cbo_Operation_Mode_4.Name = "cbo_Operation_Mode_4"
        cbo_Operation_Mode_4.RightToLeft = System.Windows.Forms.RightToLeft.No
        cbo_Operation_Mode_4.Size = New System.Drawing.Size(112, 20)
        cbo_Operation_Mode_4.TabIndex = 41
        Start_Velocity_4.AcceptsReturn = True
        Start_Velocity_4.AutoSize = False
        Start_Velocity_4.BackColor = System.Drawing.SystemColors.Window
        Start_Velocity_4.Cursor = System.Windows.Forms.Cursors.IBeam
        Start_Velocity_4.Font = New System.Drawing.Font("Arial", 9.0!)
        Start_Velocity_4.ForeColor = System.Drawing.SystemColors.WindowText
        Start_Velocity_4.Location = New System.Drawing.Point(112, 16)
        Start_Velocity_4.MaxLength = 0
        Start_Velocity_4.Name = "Start_Velocity_4"
        Start_Velocity_4.RightToLeft = System.Windows.Forms.RightToLeft.No
        Start_Velocity_4.Size = New System.Drawing.Size(64, 16)
        Start_Velocity_4.TabIndex = 34
        Start_Velocity_4.Text = "100"
        Start_Velocity_4.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Maximum_Velocity_4.AcceptsReturn = True
        Maximum_Velocity_4.AutoSize = False
        Maximum_Velocity_4.BackColor = System.Drawing.SystemColors.Window
        Maximum_Velocity_4.Cursor = System.Windows.Forms.Cursors.IBeam
        Maximum_Velocity_4.Font = New System.Drawing.Font("Arial", 9.0!)
        Maximum_Velocity_4.ForeColor = System.Drawing.SystemColors.WindowText
        Maximum_Velocity_4.Location = New System.Drawing.Point(112, 32)
        Maximum_Velocity_4.MaxLength = 0
        Maximum_Velocity_4.Name = "Maximum_Velocity_4"
        Maximum_Velocity_4.RightToLeft = System.Windows.Forms.RightToLeft.No
        Maximum_Velocity_4.Size = New System.Drawing.Size(64, 16)
        Maximum_Velocity_4.TabIndex = 33
        Maximum_Velocity_4.Text = "1000"
        Maximum_Velocity_4.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        T_Acceleration_4.AcceptsReturn = True
        T_Acceleration_4.AutoSize = False
        T_Acceleration_4.BackColor = System.Drawing.SystemColors.Window
        T_Acceleration_4.Cursor = System.Windows.Forms.Cursors.IBeam
        T_Acceleration_4.Font = New System.Drawing.Font("Arial", 9.0!)
        T_Acceleration_4.ForeColor = System.Drawing.SystemColors.WindowText
        T_Acceleration_4.Location = New System.Drawing.Point(224, 16)
        T_Acceleration_4.MaxLength = 0
        T_Acceleration_4.Name = "T_Acceleration_4"
        T_Acceleration_4.RightToLeft = System.Windows.Forms.RightToLeft.No
        T_Acceleration_4.Size = New System.Drawing.Size(40, 16)
        T_Acceleration_4.TabIndex = 32
        T_Acceleration_4.Text = "0.1"
        T_Acceleration_4.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        T_Deceleration_4.AcceptsReturn = True
        T_Deceleration_4.AutoSize = False
        T_Deceleration_4.BackColor = System.Drawing.SystemColors.Window
        T_Deceleration_4.Cursor = System.Windows.Forms.Cursors.IBeam
        T_Deceleration_4.Font = New System.Drawing.Font("Arial", 9.0!)
        T_Deceleration_4.ForeColor = System.Drawing.SystemColors.WindowText
        T_Deceleration_4.Location = New System.Drawing.Point(312, 16)
        T_Deceleration_4.MaxLength = 0
        T_Deceleration_4.Name = "T_Deceleration_4"
        T_Deceleration_4.RightToLeft = System.Windows.Forms.RightToLeft.No
        T_Deceleration_4.Size = New System.Drawing.Size(40, 16)
        T_Deceleration_4.TabIndex = 31
        T_Deceleration_4.Text = "0.1"
        T_Deceleration_4.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Label87.BackColor = System.Drawing.SystemColors.Control
        Label87.Cursor = System.Windows.Forms.Cursors.Default
        Label87.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Label87.ForeColor = System.Drawing.SystemColors.ControlText
        Label87.Location = New System.Drawing.Point(8, 16)
        Label87.Name = "Label87"
        Label87.RightToLeft = System.Windows.Forms.RightToLeft.No
        Label87.Size = New System.Drawing.Size(120, 19)
        Label87.TabIndex = 56
        Label87.Text = "Start Velocity(pps) :"
        Label88.BackColor = System.Drawing.SystemColors.Control
        Label88.Cursor = System.Windows.Forms.Cursors.Default
        Label88.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Label88.ForeColor = System.Drawing.SystemColors.ControlText
        Label88.Location = New System.Drawing.Point(8, 32)
        Label88.Name = "Label88"
        Label88.RightToLeft = System.Windows.Forms.RightToLeft.No
        Label88.Size = New System.Drawing.Size(112, 20)
        Label88.TabIndex = 55
        Label88.Text = "Max Velocity(pps) :"
        Label89.BackColor = System.Drawing.SystemColors.Control
        Label89.Cursor = System.Windows.Forms.Cursors.Default
        Label89.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Label89.ForeColor = System.Drawing.SystemColors.ControlText
        Label89.Location = New System.Drawing.Point(176, 16)
        Label89.Name = "Label89"
        Label89.RightToLeft = System.Windows.Forms.RightToLeft.No
        Label89.Size = New System.Drawing.Size(56, 19)
        Label89.TabIndex = 54
        Label89.Text = "Tacc(s)"
        Label90.BackColor = System.Drawing.SystemColors.Control
        Label90.Cursor = System.Windows.Forms.Cursors.Default
        Label90.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Label90.ForeColor = System.Drawing.SystemColors.ControlText
        Label90.Location = New System.Drawing.Point(264, 16)
        Label90.Name = "Label90"
        Label90.RightToLeft = System.Windows.Forms.RightToLeft.No
        Label90.Size = New System.Drawing.Size(64, 20)
        Label90.TabIndex = 53
        Label90.Text = "Tdec(s)"
        GroupBox14.BackColor = System.Drawing.SystemColors.Control
        GroupBox14.Controls.Add(grp_SVON_logic_D_1)
        GroupBox14.Controls.Add(grp_SVON_logic_D_0)
        GroupBox14.Font = New System.Drawing.Font("Arial", 7.5!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        GroupBox14.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        GroupBox14.Location = New System.Drawing.Point(184, 112)
        GroupBox14.Name = "GroupBox14"
        GroupBox14.RightToLeft = System.Windows.Forms.RightToLeft.No
        GroupBox14.Size = New System.Drawing.Size(104, 40)
        GroupBox14.TabIndex = 111
        GroupBox14.TabStop = False
        GroupBox14.Text = "Servo On"
        grp_SVON_logic_D_1.BackColor = System.Drawing.SystemColors.Control
        grp_SVON_logic_D_1.Checked = True
        grp_SVON_logic_D_1.Cursor = System.Windows.Forms.Cursors.Default
        grp_SVON_logic_D_1.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        grp_SVON_logic_D_1.ForeColor = System.Drawing.SystemColors.ControlText
        grp_SVON_logic_D_1.Location = New System.Drawing.Point(56, 16)
        grp_SVON_logic_D_1.Name = "grp_SVON_logic_D_1"
        grp_SVON_logic_D_1.RightToLeft = System.Windows.Forms.RightToLeft.No
        grp_SVON_logic_D_1.Size = New System.Drawing.Size(48, 15)
        grp_SVON_logic_D_1.TabIndex = 38
        grp_SVON_logic_D_1.TabStop = True
        grp_SVON_logic_D_1.Text = "Low"
        grp_SVON_logic_D_0.BackColor = System.Drawing.SystemColors.Control
        grp_SVON_logic_D_0.Cursor = System.Windows.Forms.Cursors.Default
        grp_SVON_logic_D_0.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        grp_SVON_logic_D_0.ForeColor = System.Drawing.SystemColors.ControlText
        grp_SVON_logic_D_0.Location = New System.Drawing.Point(8, 16)
        grp_SVON_logic_D_0.Name = "grp_SVON_logic_D_0"
        grp_SVON_logic_D_0.RightToLeft = System.Windows.Forms.RightToLeft.No
        grp_SVON_logic_D_0.Size = New System.Drawing.Size(56, 15)
        grp_SVON_logic_D_0.TabIndex = 37
        grp_SVON_logic_D_0.TabStop = True
        grp_SVON_logic_D_0.Text = "High"
        GroupBox15.BackColor = System.Drawing.SystemColors.Control
        GroupBox15.Controls.Add(Repeat_Mode_ON_4)
        GroupBox15.Controls.Add(Repeat_Mode_OFF_4)
        GroupBox15.Font = New System.Drawing.Font("Arial", 7.5!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        GroupBox15.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        GroupBox15.Location = New System.Drawing.Point(8, 112)
        GroupBox15.Name = "GroupBox15"
        GroupBox15.RightToLeft = System.Windows.Forms.RightToLeft.No
        GroupBox15.Size = New System.Drawing.Size(96, 40)
        GroupBox15.TabIndex = 36
        GroupBox15.TabStop = False
        GroupBox15.Text = "Repeat Mode"
        Repeat_Mode_ON_4.BackColor = System.Drawing.SystemColors.Control
        Repeat_Mode_ON_4.Checked = True
        Repeat_Mode_ON_4.Cursor = System.Windows.Forms.Cursors.Default
        Repeat_Mode_ON_4.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Repeat_Mode_ON_4.ForeColor = System.Drawing.SystemColors.ControlText
        Repeat_Mode_ON_4.Location = New System.Drawing.Point(48, 16)
        Repeat_Mode_ON_4.Name = "Repeat_Mode_ON_4"
        Repeat_Mode_ON_4.RightToLeft = System.Windows.Forms.RightToLeft.No
        Repeat_Mode_ON_4.Size = New System.Drawing.Size(48, 15)
        Repeat_Mode_ON_4.TabIndex = 38
        Repeat_Mode_ON_4.TabStop = True
        Repeat_Mode_ON_4.Text = "ON"
        Repeat_Mode_OFF_4.BackColor = System.Drawing.SystemColors.Control
        Repeat_Mode_OFF_4.Cursor = System.Windows.Forms.Cursors.Default
        Repeat_Mode_OFF_4.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Repeat_Mode_OFF_4.ForeColor = System.Drawing.SystemColors.ControlText
        Repeat_Mode_OFF_4.Location = New System.Drawing.Point(8, 16)
        Repeat_Mode_OFF_4.Name = "Repeat_Mode_OFF_4"
        Repeat_Mode_OFF_4.RightToLeft = System.Windows.Forms.RightToLeft.No
        Repeat_Mode_OFF_4.Size = New System.Drawing.Size(40, 15)
        Repeat_Mode_OFF_4.TabIndex = 37
        Repeat_Mode_OFF_4.TabStop = True
        Repeat_Mode_OFF_4.Text = "Off"
        GroupBox16.BackColor = System.Drawing.SystemColors.Control
        GroupBox16.Controls.Add(Vel_S_Curve_4)
        GroupBox16.Controls.Add(Vel_T_Curve_4)
        GroupBox16.Font = New System.Drawing.Font("Arial", 7.5!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        GroupBox16.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        GroupBox16.Location = New System.Drawing.Point(104, 112)
        GroupBox16.Name = "GroupBox16"
        GroupBox16.RightToLeft = System.Windows.Forms.RightToLeft.No
        GroupBox16.Size = New System.Drawing.Size(80, 40)
        GroupBox16.TabIndex = 94
        GroupBox16.TabStop = False
        GroupBox16.Text = "Vel. Profile"
        Vel_S_Curve_4.BackColor = System.Drawing.SystemColors.Control
        Vel_S_Curve_4.Checked = True
        Vel_S_Curve_4.Cursor = System.Windows.Forms.Cursors.Default
        Vel_S_Curve_4.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Vel_S_Curve_4.ForeColor = System.Drawing.SystemColors.ControlText
        Vel_S_Curve_4.Location = New System.Drawing.Point(40, 16)
        Vel_S_Curve_4.Name = "Vel_S_Curve_4"
        Vel_S_Curve_4.RightToLeft = System.Windows.Forms.RightToLeft.No
        Vel_S_Curve_4.Size = New System.Drawing.Size(32, 15)
        Vel_S_Curve_4.TabIndex = 38
        Vel_S_Curve_4.TabStop = True
        Vel_S_Curve_4.Text = "S"
        Vel_T_Curve_4.BackColor = System.Drawing.SystemColors.Control
        Vel_T_Curve_4.Cursor = System.Windows.Forms.Cursors.Default
        Vel_T_Curve_4.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Vel_T_Curve_4.ForeColor = System.Drawing.SystemColors.ControlText
        Vel_T_Curve_4.Location = New System.Drawing.Point(8, 16)
        Vel_T_Curve_4.Name = "Vel_T_Curve_4"
        Vel_T_Curve_4.RightToLeft = System.Windows.Forms.RightToLeft.No
        Vel_T_Curve_4.Size = New System.Drawing.Size(40, 15)
        Vel_T_Curve_4.TabIndex = 37
        Vel_T_Curve_4.TabStop = True
        Vel_T_Curve_4.Text = "T"
        Button3.BackColor = System.Drawing.SystemColors.Control
        Button3.Cursor = System.Windows.Forms.Cursors.Default
        Button3.Font = New System.Drawing.Font("Times New Roman", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Button3.ForeColor = System.Drawing.SystemColors.ControlText
        Button3.Location = New System.Drawing.Point(648, 480)
        Button3.Name = "Button3"
        Button3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Button3.Size = New System.Drawing.Size(96, 24)
        Button3.TabIndex = 111
        Button3.Text = "Axis2 Reset"
        Button4.BackColor = System.Drawing.SystemColors.Control
        Button4.Cursor = System.Windows.Forms.Cursors.Default
        Button4.Font = New System.Drawing.Font("Times New Roman", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Button4.ForeColor = System.Drawing.SystemColors.ControlText
        Button4.Location = New System.Drawing.Point(648, 520)
        Button4.Name = "Button4"
        Button4.RightToLeft = System.Windows.Forms.RightToLeft.No
        Button4.Size = New System.Drawing.Size(96, 24)
        Button4.TabIndex = 112
        Button4.Text = "Axis3 Reset"
        Me.AutoScaleBaseSize = New System.Drawing.Size(6, 14)
        Me.AutoScroll = True
        Me.BackColor = System.Drawing.SystemColors.Control
        Me.ClientSize = New System.Drawing.Size(754, 626)
        Me.ControlBox = False
        Me.Controls.Add(Button4)
        Me.Controls.Add(Button3)
        Me.Controls.Add(Frame12)
        Me.Controls.Add(Frame10)
        Me.Controls.Add(Button1)
        Me.Controls.Add(Button2)
        Me.Controls.Add(btnClearPlots)
        Me.Controls.Add(Close_Renamed)
        Me.Controls.Add(Save_Config)
        Me.Controls.Add(Frame3)
        Me.Controls.Add(Frame8)
        Me.Controls.Add(Frame6)
        Me.Controls.Add(DBoolean2)
        Me.Controls.Add(DBoolean3)
        Me.Cursor = System.Windows.Forms.Cursors.Default
        Me.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedToolWindow
        Me.Location = New System.Drawing.Point(260, 0)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "fouraxisoperate34"
        Me.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.StartPosition = System.Windows.Forms.FormStartPosition.Manual
        Me.Text = "8134 Two-Axis Operation"
        Me.Frame3.ResumeLayout(False)
        Me.Frame22.ResumeLayout(False)
        Me.Frame20.ResumeLayout(False)
        CType(Me.DChart1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Frame9.ResumeLayout(False)
        Me.Frame2.ResumeLayout(False)
        Me.Frame8.ResumeLayout(False)
        Me.Frame1.ResumeLayout(False)
        Me.GroupBox6.ResumeLayout(False)
        Me._Frame5_1.ResumeLayout(False)
        Me.GroupBox2.ResumeLayout(False)
        Me.Frame6.ResumeLayout(False)
        Me.GroupBox5.ResumeLayout(False)
        Me.GroupBox1.ResumeLayout(False)
        Me.Frame11.ResumeLayout(False)
        Me.GroupBox7.ResumeLayout(False)
        Me.Frame10.ResumeLayout(False)
        Me.GroupBox9.ResumeLayout(False)
        Me.GroupBox10.ResumeLayout(False)
        Me.GroupBox11.ResumeLayout(False)
        Me.GroupBox12.ResumeLayout(False)
        Me.Frame12.ResumeLayout(False)
        Me.GroupBox13.ResumeLayout(False)
        Me.GroupBox14.ResumeLayout(False)
        Me.GroupBox15.ResumeLayout(False)
        Me.GroupBox16.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

End Class
