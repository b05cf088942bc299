Friend Partial Class Operate44
	Inherits System.Windows.Forms.Form
#Region "Windows Form Designer generated code "
	<System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
		Me.components = New System.ComponentModel.Container
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(Operate44))
		Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
		Me.Frame11 = New System.Windows.Forms.GroupBox
		Me.GroupBox3 = New System.Windows.Forms.GroupBox
		Me.Label5 = New System.Windows.Forms.Label
		Me.GPIOIntCounterClear = New System.Windows.Forms.Button
		Me.GPIOIntOccurClear = New System.Windows.Forms.Button
		Me.GPIOIntOccur = New System.Windows.Forms.Label
		Me.Label15 = New System.Windows.Forms.Label
		Me.GPIOIntCount = New System.Windows.Forms.TextBox
		Me.Label17 = New System.Windows.Forms.Label
		Me.GPIO_txtint_factor = New System.Windows.Forms.TextBox
		Me.Label19 = New System.Windows.Forms.Label
		Me._Frame5_1 = New System.Windows.Forms.GroupBox
		Me.IntCounterClear = New System.Windows.Forms.Button
		Me.IntOccurClear = New System.Windows.Forms.Button
		Me.IntOccur = New System.Windows.Forms.Label
		Me.Label11 = New System.Windows.Forms.Label
		Me.IntCount = New System.Windows.Forms.TextBox
		Me.Label8 = New System.Windows.Forms.Label
		Me.txtint_factor = New System.Windows.Forms.TextBox
		Me.labTimeOut_ms = New System.Windows.Forms.Label
		Me.Frame8 = New System.Windows.Forms.GroupBox
		Me.CMD_Speed_Profile = New System.Windows.Forms.Button
		Me.Move_Delay = New System.Windows.Forms.TextBox
		Me.T_Acceleration = New System.Windows.Forms.TextBox
		Me.Maximum_Velocity = New System.Windows.Forms.TextBox
		Me.Start_Velocity = New System.Windows.Forms.TextBox
		Me.Label27 = New System.Windows.Forms.Label
		Me.Accel_Label = New System.Windows.Forms.Label
		Me.Label25 = New System.Windows.Forms.Label
		Me.Label24 = New System.Windows.Forms.Label
		Me._Frame6_1 = New System.Windows.Forms.GroupBox
		Me.Label7 = New System.Windows.Forms.Label
		Me.DBoolean3 = New AxBelbeLia.AxDBoolean
		Me.DBoolean2 = New AxBelbeLia.AxDBoolean
		Me.Play_Key2 = New System.Windows.Forms.Label
		Me.Play_Key1 = New System.Windows.Forms.Label
		Me._Frame4_0 = New System.Windows.Forms.GroupBox
		Me.DBoolean1 = New AxBelbeLia.AxDBoolean
		Me.Distance = New System.Windows.Forms.TextBox
		Me.grp_Single_axis_move_profile = New System.Windows.Forms.GroupBox
		Me.grp_Single_axis_move_profile_1 = New System.Windows.Forms.RadioButton
		Me.grp_Single_axis_move_profile_0 = New System.Windows.Forms.RadioButton
		Me.grp_Single_axis_move_repeat_mode = New System.Windows.Forms.GroupBox
		Me.grp_Single_axis_move_repeat_mode_1 = New System.Windows.Forms.RadioButton
		Me.grp_Single_axis_move_repeat_mode_0 = New System.Windows.Forms.RadioButton
		Me.Label20 = New System.Windows.Forms.Label
		Me.Label18 = New System.Windows.Forms.Label
		Me.Label16 = New System.Windows.Forms.Label
		Me.Timer1 = New System.Windows.Forms.Timer(Me.components)
		Me._Label1_10 = New System.Windows.Forms.Label
		Me.Next_Card = New System.Windows.Forms.Button
		Me.Next_Axis = New System.Windows.Forms.Button
		Me.Save_Config = New System.Windows.Forms.Button
		Me.Operate_Card_Label = New System.Windows.Forms.Label
		Me.Operate_Axis_Label = New System.Windows.Forms.Label
		Me.Frame9 = New System.Windows.Forms.GroupBox
		Me.DBoolean4 = New AxBelbeLia.AxDBoolean
		Me._Label1_0 = New System.Windows.Forms.Label
		Me._Label1_1 = New System.Windows.Forms.Label
		Me._Label1_2 = New System.Windows.Forms.Label
		Me._Label1_3 = New System.Windows.Forms.Label
		Me._Label1_4 = New System.Windows.Forms.Label
		Me._Label1_5 = New System.Windows.Forms.Label
		Me._Label1_6 = New System.Windows.Forms.Label
		Me._Label3_1 = New System.Windows.Forms.Label
		Me.GroupBox2 = New System.Windows.Forms.GroupBox
		Me.DBoolean5 = New AxBelbeLia.AxDBoolean
		Me.Label1 = New System.Windows.Forms.Label
		Me.Label2 = New System.Windows.Forms.Label
		Me.Label3 = New System.Windows.Forms.Label
		Me.Label4 = New System.Windows.Forms.Label
		Me.Label6 = New System.Windows.Forms.Label
		Me.Label12 = New System.Windows.Forms.Label
		Me.GroupBox1 = New System.Windows.Forms.GroupBox
		Me.Label10 = New System.Windows.Forms.Label
		Me.Label9 = New System.Windows.Forms.Label
		Me.DI_B = New AxBelbeLia.AxDBoolean
		Me.DO_B_Set = New AxBelbeLia.AxDBoolean
		Me.Close_Renamed = New System.Windows.Forms.Button
		Me.Frame2 = New System.Windows.Forms.GroupBox
		Me.Remain_Pulses = New System.Windows.Forms.TextBox
		Me._Label2_8 = New System.Windows.Forms.Label
		Me.GroupBox4 = New System.Windows.Forms.GroupBox
		Me.Button1 = New System.Windows.Forms.Button
		Me.Set_Remain_Pulse = New System.Windows.Forms.TextBox
		Me.BN_SetCurity_Code = New System.Windows.Forms.Button
		Me.GroupBox5 = New System.Windows.Forms.GroupBox
		Me.Get_Command_Position = New System.Windows.Forms.TextBox
		Me.Set_Command_Position = New System.Windows.Forms.TextBox
		Me.Button2 = New System.Windows.Forms.Button
		Me.Label13 = New System.Windows.Forms.Label
		Me.Frame11.SuspendLayout()
		Me.GroupBox3.SuspendLayout()
		Me._Frame5_1.SuspendLayout()
		Me.Frame8.SuspendLayout()
		Me._Frame6_1.SuspendLayout()
		CType(Me.DBoolean3, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.DBoolean2, System.ComponentModel.ISupportInitialize).BeginInit()
		Me._Frame4_0.SuspendLayout()
		CType(Me.DBoolean1, System.ComponentModel.ISupportInitialize).BeginInit()
		Me.grp_Single_axis_move_profile.SuspendLayout()
		Me.grp_Single_axis_move_repeat_mode.SuspendLayout()
		Me.Frame9.SuspendLayout()
		CType(Me.DBoolean4, System.ComponentModel.ISupportInitialize).BeginInit()
		Me.GroupBox2.SuspendLayout()
		CType(Me.DBoolean5, System.ComponentModel.ISupportInitialize).BeginInit()
		Me.GroupBox1.SuspendLayout()
		CType(Me.DI_B, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.DO_B_Set, System.ComponentModel.ISupportInitialize).BeginInit()
		Me.Frame2.SuspendLayout()
		Me.GroupBox4.SuspendLayout()
		Me.GroupBox5.SuspendLayout()
		Me.SuspendLayout()
		'
		'Frame11
		'
		Me.Frame11.BackColor = System.Drawing.SystemColors.Control
		Me.Frame11.Controls.Add(Me.GroupBox3)
		Me.Frame11.Controls.Add(Me._Frame5_1)
		Me.Frame11.Font = New System.Drawing.Font("Times New Roman", 12!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle), CType(3, System.Drawing.GraphicsUnit), CType(0, Byte))
		Me.Frame11.ForeColor = System.Drawing.SystemColors.Highlight
		Me.Frame11.Location = New System.Drawing.Point(8, 224)
		Me.Frame11.Name = "Frame11"
		Me.Frame11.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Frame11.Size = New System.Drawing.Size(200, 288)
		Me.Frame11.TabIndex = 66
		Me.Frame11.TabStop = False
		Me.Frame11.Text = "Axis Status"
		'
		'GroupBox3
		'
		Me.GroupBox3.BackColor = System.Drawing.SystemColors.Control
		Me.GroupBox3.Controls.Add(Me.Label5)
		Me.GroupBox3.Controls.Add(Me.GPIOIntCounterClear)
		Me.GroupBox3.Controls.Add(Me.GPIOIntOccurClear)
		Me.GroupBox3.Controls.Add(Me.GPIOIntOccur)
		Me.GroupBox3.Controls.Add(Me.Label15)
		Me.GroupBox3.Controls.Add(Me.GPIOIntCount)
		Me.GroupBox3.Controls.Add(Me.Label17)
		Me.GroupBox3.Controls.Add(Me.GPIO_txtint_factor)
		Me.GroupBox3.Controls.Add(Me.Label19)
		Me.GroupBox3.Font = New System.Drawing.Font("Times New Roman", 9.75!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle), CType(3, System.Drawing.GraphicsUnit), CType(0, Byte))
		Me.GroupBox3.ForeColor = System.Drawing.SystemColors.ControlText
		Me.GroupBox3.Location = New System.Drawing.Point(8, 152)
		Me.GroupBox3.Name = "GroupBox3"
		Me.GroupBox3.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.GroupBox3.Size = New System.Drawing.Size(184, 128)
		Me.GroupBox3.TabIndex = 91
		Me.GroupBox3.TabStop = False
		Me.GroupBox3.Text = "GPIO INT Status"
		'
		'Label5
		'
		Me.Label5.Font = New System.Drawing.Font("Times New Roman", 9.75!, System.Drawing.FontStyle.Regular, CType(3, System.Drawing.GraphicsUnit), CType(0, Byte))
		Me.Label5.Location = New System.Drawing.Point(128, 24)
		Me.Label5.Name = "Label5"
		Me.Label5.Size = New System.Drawing.Size(48, 24)
		Me.Label5.TabIndex = 118
		Me.Label5.Text = " (0~15)"
		'
		'GPIOIntCounterClear
		'
		Me.GPIOIntCounterClear.Location = New System.Drawing.Point(112, 88)
		Me.GPIOIntCounterClear.Name = "GPIOIntCounterClear"
		Me.GPIOIntCounterClear.Size = New System.Drawing.Size(64, 24)
		Me.GPIOIntCounterClear.TabIndex = 113
		Me.GPIOIntCounterClear.Text = "Clear"
		'
		'GPIOIntOccurClear
		'
		Me.GPIOIntOccurClear.ForeColor = System.Drawing.SystemColors.ControlText
		Me.GPIOIntOccurClear.Location = New System.Drawing.Point(112, 56)
		Me.GPIOIntOccurClear.Name = "GPIOIntOccurClear"
		Me.GPIOIntOccurClear.Size = New System.Drawing.Size(64, 24)
		Me.GPIOIntOccurClear.TabIndex = 109
		Me.GPIOIntOccurClear.Text = "Clear"
		'
		'GPIOIntOccur
		'
		Me.GPIOIntOccur.BackColor = System.Drawing.SystemColors.Control
		Me.GPIOIntOccur.Cursor = System.Windows.Forms.Cursors.Default
		Me.GPIOIntOccur.Font = New System.Drawing.Font("新細明體", 9.0!)
		Me.GPIOIntOccur.ForeColor = System.Drawing.SystemColors.ControlText
		Me.GPIOIntOccur.Location = New System.Drawing.Point(80, 64)
		Me.GPIOIntOccur.Name = "GPIOIntOccur"
		Me.GPIOIntOccur.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.GPIOIntOccur.Size = New System.Drawing.Size(32, 16)
		Me.GPIOIntOccur.TabIndex = 108
		Me.GPIOIntOccur.Text = "No"
		'
		'Label15
		'
		Me.Label15.BackColor = System.Drawing.SystemColors.Control
		Me.Label15.Cursor = System.Windows.Forms.Cursors.Default
		Me.Label15.Font = New System.Drawing.Font("新細明體", 9.0!)
		Me.Label15.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Label15.Location = New System.Drawing.Point(8, 64)
		Me.Label15.Name = "Label15"
		Me.Label15.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Label15.Size = New System.Drawing.Size(64, 19)
		Me.Label15.TabIndex = 107
		Me.Label15.Text = "Int Occur = "
		'
		'GPIOIntCount
		'
		Me.GPIOIntCount.AcceptsReturn = True
		Me.GPIOIntCount.AutoSize = False
		Me.GPIOIntCount.BackColor = System.Drawing.SystemColors.Window
		Me.GPIOIntCount.Cursor = System.Windows.Forms.Cursors.IBeam
		Me.GPIOIntCount.Font = New System.Drawing.Font("新細明體", 9.0!)
		Me.GPIOIntCount.ForeColor = System.Drawing.SystemColors.WindowText
		Me.GPIOIntCount.Location = New System.Drawing.Point(80, 88)
		Me.GPIOIntCount.MaxLength = 0
		Me.GPIOIntCount.Name = "GPIOIntCount"
		Me.GPIOIntCount.ReadOnly = True
		Me.GPIOIntCount.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.GPIOIntCount.Size = New System.Drawing.Size(24, 26)
		Me.GPIOIntCount.TabIndex = 106
		Me.GPIOIntCount.Text = "0"
		'
		'Label17
		'
		Me.Label17.BackColor = System.Drawing.SystemColors.Control
		Me.Label17.Cursor = System.Windows.Forms.Cursors.Default
		Me.Label17.Font = New System.Drawing.Font("新細明體", 9.0!)
		Me.Label17.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Label17.Location = New System.Drawing.Point(8, 96)
		Me.Label17.Name = "Label17"
		Me.Label17.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Label17.Size = New System.Drawing.Size(64, 19)
		Me.Label17.TabIndex = 105
		Me.Label17.Text = "Int Count = "
		'
		'GPIO_txtint_factor
		'
		Me.GPIO_txtint_factor.AcceptsReturn = True
		Me.GPIO_txtint_factor.AutoSize = False
		Me.GPIO_txtint_factor.BackColor = System.Drawing.SystemColors.Window
		Me.GPIO_txtint_factor.Cursor = System.Windows.Forms.Cursors.IBeam
		Me.GPIO_txtint_factor.Font = New System.Drawing.Font("新細明體", 9.0!)
		Me.GPIO_txtint_factor.ForeColor = System.Drawing.SystemColors.WindowText
		Me.GPIO_txtint_factor.Location = New System.Drawing.Point(104, 24)
		Me.GPIO_txtint_factor.MaxLength = 0
		Me.GPIO_txtint_factor.Name = "GPIO_txtint_factor"
		Me.GPIO_txtint_factor.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.GPIO_txtint_factor.Size = New System.Drawing.Size(24, 26)
		Me.GPIO_txtint_factor.TabIndex = 68
		Me.GPIO_txtint_factor.Text = "0"
		'
		'Label19
		'
		Me.Label19.BackColor = System.Drawing.SystemColors.Control
		Me.Label19.Cursor = System.Windows.Forms.Cursors.Default
		Me.Label19.Font = New System.Drawing.Font("新細明體", 9.0!)
		Me.Label19.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Label19.Location = New System.Drawing.Point(8, 32)
		Me.Label19.Name = "Label19"
		Me.Label19.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Label19.Size = New System.Drawing.Size(98, 19)
		Me.Label19.TabIndex = 73
		Me.Label19.Text = "Set Factor bit No = "
		'
		'_Frame5_1
		'
		Me._Frame5_1.BackColor = System.Drawing.SystemColors.Control
		Me._Frame5_1.Controls.Add(Me.IntCounterClear)
		Me._Frame5_1.Controls.Add(Me.IntOccurClear)
		Me._Frame5_1.Controls.Add(Me.IntOccur)
		Me._Frame5_1.Controls.Add(Me.Label11)
		Me._Frame5_1.Controls.Add(Me.IntCount)
		Me._Frame5_1.Controls.Add(Me.Label8)
		Me._Frame5_1.Controls.Add(Me.txtint_factor)
		Me._Frame5_1.Controls.Add(Me.labTimeOut_ms)
		Me._Frame5_1.Font = New System.Drawing.Font("Times New Roman", 9.75!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle), CType(3, System.Drawing.GraphicsUnit), CType(0, Byte))
		Me._Frame5_1.ForeColor = System.Drawing.SystemColors.ControlText
		Me._Frame5_1.Location = New System.Drawing.Point(8, 16)
		Me._Frame5_1.Name = "_Frame5_1"
		Me._Frame5_1.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._Frame5_1.Size = New System.Drawing.Size(184, 128)
		Me._Frame5_1.TabIndex = 90
		Me._Frame5_1.TabStop = False
		Me._Frame5_1.Text = "Normal INT Status"
		'
		'IntCounterClear
		'
		Me.IntCounterClear.ForeColor = System.Drawing.SystemColors.ControlText
		Me.IntCounterClear.Location = New System.Drawing.Point(112, 88)
		Me.IntCounterClear.Name = "IntCounterClear"
		Me.IntCounterClear.Size = New System.Drawing.Size(64, 24)
		Me.IntCounterClear.TabIndex = 113
		Me.IntCounterClear.Text = "Clear"
		'
		'IntOccurClear
		'
		Me.IntOccurClear.ForeColor = System.Drawing.SystemColors.ControlText
		Me.IntOccurClear.Location = New System.Drawing.Point(112, 56)
		Me.IntOccurClear.Name = "IntOccurClear"
		Me.IntOccurClear.Size = New System.Drawing.Size(64, 24)
		Me.IntOccurClear.TabIndex = 109
		Me.IntOccurClear.Text = "Clear"
		'
		'IntOccur
		'
		Me.IntOccur.BackColor = System.Drawing.SystemColors.Control
		Me.IntOccur.Cursor = System.Windows.Forms.Cursors.Default
		Me.IntOccur.Font = New System.Drawing.Font("新細明體", 9.0!)
		Me.IntOccur.ForeColor = System.Drawing.SystemColors.ControlText
		Me.IntOccur.Location = New System.Drawing.Point(80, 64)
		Me.IntOccur.Name = "IntOccur"
		Me.IntOccur.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.IntOccur.Size = New System.Drawing.Size(32, 16)
		Me.IntOccur.TabIndex = 108
		Me.IntOccur.Text = "No"
		'
		'Label11
		'
		Me.Label11.BackColor = System.Drawing.SystemColors.Control
		Me.Label11.Cursor = System.Windows.Forms.Cursors.Default
		Me.Label11.Font = New System.Drawing.Font("新細明體", 9.0!)
		Me.Label11.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Label11.Location = New System.Drawing.Point(8, 64)
		Me.Label11.Name = "Label11"
		Me.Label11.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Label11.Size = New System.Drawing.Size(64, 19)
		Me.Label11.TabIndex = 107
		Me.Label11.Text = "Int Occur = "
		'
		'IntCount
		'
		Me.IntCount.AcceptsReturn = True
		Me.IntCount.AutoSize = False
		Me.IntCount.BackColor = System.Drawing.SystemColors.Window
		Me.IntCount.Cursor = System.Windows.Forms.Cursors.IBeam
		Me.IntCount.Font = New System.Drawing.Font("新細明體", 9.0!)
		Me.IntCount.ForeColor = System.Drawing.SystemColors.WindowText
		Me.IntCount.Location = New System.Drawing.Point(80, 88)
		Me.IntCount.MaxLength = 0
		Me.IntCount.Name = "IntCount"
		Me.IntCount.ReadOnly = True
		Me.IntCount.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.IntCount.Size = New System.Drawing.Size(24, 26)
		Me.IntCount.TabIndex = 106
		Me.IntCount.Text = "0"
		'
		'Label8
		'
		Me.Label8.BackColor = System.Drawing.SystemColors.Control
		Me.Label8.Cursor = System.Windows.Forms.Cursors.Default
		Me.Label8.Font = New System.Drawing.Font("新細明體", 9.0!)
		Me.Label8.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Label8.Location = New System.Drawing.Point(8, 96)
		Me.Label8.Name = "Label8"
		Me.Label8.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Label8.Size = New System.Drawing.Size(64, 19)
		Me.Label8.TabIndex = 105
		Me.Label8.Text = "Int Count = "
		'
		'txtint_factor
		'
		Me.txtint_factor.AcceptsReturn = True
		Me.txtint_factor.AutoSize = False
		Me.txtint_factor.BackColor = System.Drawing.SystemColors.Window
		Me.txtint_factor.Cursor = System.Windows.Forms.Cursors.IBeam
		Me.txtint_factor.Font = New System.Drawing.Font("新細明體", 9.0!)
		Me.txtint_factor.ForeColor = System.Drawing.SystemColors.WindowText
		Me.txtint_factor.Location = New System.Drawing.Point(104, 24)
		Me.txtint_factor.MaxLength = 0
		Me.txtint_factor.Name = "txtint_factor"
		Me.txtint_factor.ReadOnly = True
		Me.txtint_factor.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.txtint_factor.Size = New System.Drawing.Size(24, 26)
		Me.txtint_factor.TabIndex = 68
		Me.txtint_factor.Text = "0"
		'
		'labTimeOut_ms
		'
		Me.labTimeOut_ms.BackColor = System.Drawing.SystemColors.Control
		Me.labTimeOut_ms.Cursor = System.Windows.Forms.Cursors.Default
		Me.labTimeOut_ms.Font = New System.Drawing.Font("新細明體", 9.0!)
		Me.labTimeOut_ms.ForeColor = System.Drawing.SystemColors.ControlText
		Me.labTimeOut_ms.Location = New System.Drawing.Point(8, 32)
		Me.labTimeOut_ms.Name = "labTimeOut_ms"
		Me.labTimeOut_ms.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.labTimeOut_ms.Size = New System.Drawing.Size(98, 19)
		Me.labTimeOut_ms.TabIndex = 73
		Me.labTimeOut_ms.Text = "Set Factor bit No = "
		'
		'Frame8
		'
		Me.Frame8.BackColor = System.Drawing.SystemColors.Control
		Me.Frame8.Controls.Add(Me.CMD_Speed_Profile)
		Me.Frame8.Controls.Add(Me.Move_Delay)
		Me.Frame8.Controls.Add(Me.T_Acceleration)
		Me.Frame8.Controls.Add(Me.Maximum_Velocity)
		Me.Frame8.Controls.Add(Me.Start_Velocity)
		Me.Frame8.Controls.Add(Me.Label27)
		Me.Frame8.Controls.Add(Me.Accel_Label)
		Me.Frame8.Controls.Add(Me.Label25)
		Me.Frame8.Controls.Add(Me.Label24)
		Me.Frame8.Font = New System.Drawing.Font("Times New Roman", 12!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle), CType(3, System.Drawing.GraphicsUnit), CType(0, Byte))
		Me.Frame8.ForeColor = System.Drawing.SystemColors.Highlight
		Me.Frame8.Location = New System.Drawing.Point(216, 296)
		Me.Frame8.Name = "Frame8"
		Me.Frame8.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Frame8.Size = New System.Drawing.Size(280, 216)
		Me.Frame8.TabIndex = 11
		Me.Frame8.TabStop = False
		Me.Frame8.Text = "Speed Parameter"
		'
		'CMD_Speed_Profile
		'
		Me.CMD_Speed_Profile.BackColor = System.Drawing.SystemColors.Control
		Me.CMD_Speed_Profile.Cursor = System.Windows.Forms.Cursors.Default
		Me.CMD_Speed_Profile.Enabled = False
		Me.CMD_Speed_Profile.ForeColor = System.Drawing.SystemColors.ControlText
		Me.CMD_Speed_Profile.Location = New System.Drawing.Point(24, 176)
		Me.CMD_Speed_Profile.Name = "CMD_Speed_Profile"
		Me.CMD_Speed_Profile.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.CMD_Speed_Profile.Size = New System.Drawing.Size(208, 32)
		Me.CMD_Speed_Profile.TabIndex = 80
		Me.CMD_Speed_Profile.Text = "Show Speed_Profile"
		'
		'Move_Delay
		'
		Me.Move_Delay.AcceptsReturn = True
		Me.Move_Delay.AutoSize = False
		Me.Move_Delay.BackColor = System.Drawing.SystemColors.Window
		Me.Move_Delay.Cursor = System.Windows.Forms.Cursors.IBeam
		Me.Move_Delay.Font = New System.Drawing.Font("新細明體", 9.0!)
		Me.Move_Delay.ForeColor = System.Drawing.SystemColors.WindowText
		Me.Move_Delay.Location = New System.Drawing.Point(168, 144)
		Me.Move_Delay.MaxLength = 0
		Me.Move_Delay.Name = "Move_Delay"
		Me.Move_Delay.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Move_Delay.Size = New System.Drawing.Size(64, 22)
		Me.Move_Delay.TabIndex = 36
		Me.Move_Delay.Text = "0"
		'
		'T_Acceleration
		'
		Me.T_Acceleration.AcceptsReturn = True
		Me.T_Acceleration.AutoSize = False
		Me.T_Acceleration.BackColor = System.Drawing.SystemColors.Window
		Me.T_Acceleration.Cursor = System.Windows.Forms.Cursors.IBeam
		Me.T_Acceleration.Font = New System.Drawing.Font("新細明體", 9.0!)
		Me.T_Acceleration.ForeColor = System.Drawing.SystemColors.WindowText
		Me.T_Acceleration.Location = New System.Drawing.Point(168, 104)
		Me.T_Acceleration.MaxLength = 0
		Me.T_Acceleration.Name = "T_Acceleration"
		Me.T_Acceleration.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.T_Acceleration.Size = New System.Drawing.Size(64, 22)
		Me.T_Acceleration.TabIndex = 32
		Me.T_Acceleration.Text = "0"
		'
		'Maximum_Velocity
		'
		Me.Maximum_Velocity.AcceptsReturn = True
		Me.Maximum_Velocity.AutoSize = False
		Me.Maximum_Velocity.BackColor = System.Drawing.SystemColors.Window
		Me.Maximum_Velocity.Cursor = System.Windows.Forms.Cursors.IBeam
		Me.Maximum_Velocity.Font = New System.Drawing.Font("新細明體", 9.0!)
		Me.Maximum_Velocity.ForeColor = System.Drawing.SystemColors.WindowText
		Me.Maximum_Velocity.Location = New System.Drawing.Point(168, 64)
		Me.Maximum_Velocity.MaxLength = 0
		Me.Maximum_Velocity.Name = "Maximum_Velocity"
		Me.Maximum_Velocity.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Maximum_Velocity.Size = New System.Drawing.Size(64, 22)
		Me.Maximum_Velocity.TabIndex = 31
		Me.Maximum_Velocity.Text = "0"
		'
		'Start_Velocity
		'
		Me.Start_Velocity.AcceptsReturn = True
		Me.Start_Velocity.AutoSize = False
		Me.Start_Velocity.BackColor = System.Drawing.SystemColors.Window
		Me.Start_Velocity.Cursor = System.Windows.Forms.Cursors.IBeam
		Me.Start_Velocity.Font = New System.Drawing.Font("新細明體", 9.0!)
		Me.Start_Velocity.ForeColor = System.Drawing.SystemColors.WindowText
		Me.Start_Velocity.Location = New System.Drawing.Point(168, 32)
		Me.Start_Velocity.MaxLength = 0
		Me.Start_Velocity.Name = "Start_Velocity"
		Me.Start_Velocity.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Start_Velocity.Size = New System.Drawing.Size(64, 22)
		Me.Start_Velocity.TabIndex = 30
		Me.Start_Velocity.Text = "0"
		'
		'Label27
		'
		Me.Label27.BackColor = System.Drawing.SystemColors.Control
		Me.Label27.Cursor = System.Windows.Forms.Cursors.Default
		Me.Label27.Font = New System.Drawing.Font("Times New Roman", 9.75!, System.Drawing.FontStyle.Regular, CType(3, System.Drawing.GraphicsUnit), CType(0, Byte))
		Me.Label27.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Label27.Location = New System.Drawing.Point(24, 144)
		Me.Label27.Name = "Label27"
		Me.Label27.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Label27.Size = New System.Drawing.Size(113, 19)
		Me.Label27.TabIndex = 15
		Me.Label27.Text = "Move Delay (sec) :"
		'
		'Accel_Label
		'
		Me.Accel_Label.BackColor = System.Drawing.SystemColors.Control
		Me.Accel_Label.Cursor = System.Windows.Forms.Cursors.Default
		Me.Accel_Label.Font = New System.Drawing.Font("Times New Roman", 9.75!, System.Drawing.FontStyle.Regular, CType(3, System.Drawing.GraphicsUnit), CType(0, Byte))
		Me.Accel_Label.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Accel_Label.Location = New System.Drawing.Point(24, 104)
		Me.Accel_Label.Name = "Accel_Label"
		Me.Accel_Label.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Accel_Label.Size = New System.Drawing.Size(105, 20)
		Me.Accel_Label.TabIndex = 14
		Me.Accel_Label.Text = "Accel. Time(sec) :"
		'
		'Label25
		'
		Me.Label25.BackColor = System.Drawing.SystemColors.Control
		Me.Label25.Cursor = System.Windows.Forms.Cursors.Default
		Me.Label25.Font = New System.Drawing.Font("Times New Roman", 9.75!, System.Drawing.FontStyle.Regular, CType(3, System.Drawing.GraphicsUnit), CType(0, Byte))
		Me.Label25.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Label25.Location = New System.Drawing.Point(24, 64)
		Me.Label25.Name = "Label25"
		Me.Label25.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Label25.Size = New System.Drawing.Size(152, 19)
		Me.Label25.TabIndex = 13
		Me.Label25.Text = "Maximum  Velocity(pps) :"
		'
		'Label24
		'
		Me.Label24.BackColor = System.Drawing.SystemColors.Control
		Me.Label24.Cursor = System.Windows.Forms.Cursors.Default
		Me.Label24.Font = New System.Drawing.Font("Times New Roman", 9.75!, System.Drawing.FontStyle.Regular, CType(3, System.Drawing.GraphicsUnit), CType(0, Byte))
		Me.Label24.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Label24.Location = New System.Drawing.Point(24, 32)
		Me.Label24.Name = "Label24"
		Me.Label24.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Label24.Size = New System.Drawing.Size(120, 19)
		Me.Label24.TabIndex = 12
		Me.Label24.Text = "Start Velocity(pps) :"
		'
		'_Frame6_1
		'
		Me._Frame6_1.BackColor = System.Drawing.SystemColors.Control
		Me._Frame6_1.Controls.Add(Me.Label7)
		Me._Frame6_1.Controls.Add(Me.DBoolean3)
		Me._Frame6_1.Controls.Add(Me.DBoolean2)
		Me._Frame6_1.Controls.Add(Me.Play_Key2)
		Me._Frame6_1.Controls.Add(Me.Play_Key1)
		Me._Frame6_1.Font = New System.Drawing.Font("Times New Roman", 12!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle), CType(3, System.Drawing.GraphicsUnit), CType(0, Byte))
		Me._Frame6_1.ForeColor = System.Drawing.SystemColors.Highlight
		Me._Frame6_1.Location = New System.Drawing.Point(16, 512)
		Me._Frame6_1.Name = "_Frame6_1"
		Me._Frame6_1.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._Frame6_1.Size = New System.Drawing.Size(480, 96)
		Me._Frame6_1.TabIndex = 17
		Me._Frame6_1.TabStop = False
		Me._Frame6_1.Text = "Play key"
		'
		'Label7
		'
		Me.Label7.BackColor = System.Drawing.SystemColors.Control
		Me.Label7.Cursor = System.Windows.Forms.Cursors.Default
		Me.Label7.Font = New System.Drawing.Font("Times New Roman", 8.25!, System.Drawing.FontStyle.Regular, CType(3, System.Drawing.GraphicsUnit), CType(0, Byte))
		Me.Label7.ForeColor = System.Drawing.SystemColors.Highlight
		Me.Label7.Location = New System.Drawing.Point(344, 16)
		Me.Label7.Name = "Label7"
		Me.Label7.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Label7.Size = New System.Drawing.Size(112, 20)
		Me.Label7.TabIndex = 104
		Me.Label7.Text = "Stop"
		Me.Label7.TextAlign = System.Drawing.ContentAlignment.TopCenter
		'
		'DBoolean3
		'
		Me.DBoolean3.ContainingControl = Me
		Me.DBoolean3.Enabled = True
		Me.DBoolean3.Location = New System.Drawing.Point(384, 32)
		Me.DBoolean3.Name = "DBoolean3"
		Me.DBoolean3.OcxState = CType(resources.GetObject("DBoolean3.OcxState"), System.Windows.Forms.AxHost.State)
		Me.DBoolean3.Size = New System.Drawing.Size(40, 56)
		Me.DBoolean3.TabIndex = 103
		'
		'DBoolean2
		'
		Me.DBoolean2.ContainingControl = Me
		Me.DBoolean2.Enabled = True
		Me.DBoolean2.Location = New System.Drawing.Point(8, 48)
		Me.DBoolean2.Name = "DBoolean2"
		Me.DBoolean2.OcxState = CType(resources.GetObject("DBoolean2.OcxState"), System.Windows.Forms.AxHost.State)
		Me.DBoolean2.Size = New System.Drawing.Size(344, 40)
		Me.DBoolean2.TabIndex = 101
		'
		'Play_Key2
		'
		Me.Play_Key2.BackColor = System.Drawing.SystemColors.Control
		Me.Play_Key2.Cursor = System.Windows.Forms.Cursors.Default
		Me.Play_Key2.Font = New System.Drawing.Font("Times New Roman", 8.25!, System.Drawing.FontStyle.Regular, CType(3, System.Drawing.GraphicsUnit), CType(0, Byte))
		Me.Play_Key2.ForeColor = System.Drawing.SystemColors.Highlight
		Me.Play_Key2.Location = New System.Drawing.Point(152, 24)
		Me.Play_Key2.Name = "Play_Key2"
		Me.Play_Key2.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Play_Key2.Size = New System.Drawing.Size(208, 20)
		Me.Play_Key2.TabIndex = 41
		Me.Play_Key2.Text = "Move to Position2"
		Me.Play_Key2.TextAlign = System.Drawing.ContentAlignment.TopCenter
		'
		'Play_Key1
		'
		Me.Play_Key1.BackColor = System.Drawing.SystemColors.Control
		Me.Play_Key1.Cursor = System.Windows.Forms.Cursors.Default
		Me.Play_Key1.Font = New System.Drawing.Font("Times New Roman", 8.25!, System.Drawing.FontStyle.Regular, CType(3, System.Drawing.GraphicsUnit), CType(0, Byte))
		Me.Play_Key1.ForeColor = System.Drawing.SystemColors.Highlight
		Me.Play_Key1.Location = New System.Drawing.Point(0, 24)
		Me.Play_Key1.Name = "Play_Key1"
		Me.Play_Key1.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Play_Key1.Size = New System.Drawing.Size(208, 19)
		Me.Play_Key1.TabIndex = 18
		Me.Play_Key1.Text = "Move to Position1"
		Me.Play_Key1.TextAlign = System.Drawing.ContentAlignment.TopCenter
		'
		'_Frame4_0
		'
		Me._Frame4_0.BackColor = System.Drawing.SystemColors.Control
		Me._Frame4_0.Controls.Add(Me.DBoolean1)
		Me._Frame4_0.Controls.Add(Me.Distance)
		Me._Frame4_0.Controls.Add(Me.grp_Single_axis_move_profile)
		Me._Frame4_0.Controls.Add(Me.grp_Single_axis_move_repeat_mode)
		Me._Frame4_0.Controls.Add(Me.Label20)
		Me._Frame4_0.Controls.Add(Me.Label18)
		Me._Frame4_0.Controls.Add(Me.Label16)
		Me._Frame4_0.Font = New System.Drawing.Font("Times New Roman", 12!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle), CType(3, System.Drawing.GraphicsUnit), CType(0, Byte))
		Me._Frame4_0.ForeColor = System.Drawing.SystemColors.Highlight
		Me._Frame4_0.Location = New System.Drawing.Point(216, 48)
		Me._Frame4_0.Name = "_Frame4_0"
		Me._Frame4_0.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._Frame4_0.Size = New System.Drawing.Size(280, 240)
		Me._Frame4_0.TabIndex = 1
		Me._Frame4_0.TabStop = False
		Me._Frame4_0.Text = "Operation Mode"
		'
		'DBoolean1
		'
		Me.DBoolean1.ContainingControl = Me
		Me.DBoolean1.Enabled = True
		Me.DBoolean1.Location = New System.Drawing.Point(48, 56)
		Me.DBoolean1.Name = "DBoolean1"
		Me.DBoolean1.OcxState = CType(resources.GetObject("DBoolean1.OcxState"), System.Windows.Forms.AxHost.State)
		Me.DBoolean1.Size = New System.Drawing.Size(184, 48)
		Me.DBoolean1.TabIndex = 99
		'
		'Distance
		'
		Me.Distance.AcceptsReturn = True
		Me.Distance.AutoSize = False
		Me.Distance.BackColor = System.Drawing.SystemColors.Window
		Me.Distance.Cursor = System.Windows.Forms.Cursors.IBeam
		Me.Distance.Font = New System.Drawing.Font("新細明體", 9.0!)
		Me.Distance.ForeColor = System.Drawing.SystemColors.WindowText
		Me.Distance.Location = New System.Drawing.Point(56, 144)
		Me.Distance.MaxLength = 0
		Me.Distance.Name = "Distance"
		Me.Distance.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Distance.Size = New System.Drawing.Size(58, 22)
		Me.Distance.TabIndex = 29
		Me.Distance.Text = "0"
		'
		'grp_Single_axis_move_profile
		'
		Me.grp_Single_axis_move_profile.BackColor = System.Drawing.SystemColors.Control
		Me.grp_Single_axis_move_profile.Controls.Add(Me.grp_Single_axis_move_profile_1)
		Me.grp_Single_axis_move_profile.Controls.Add(Me.grp_Single_axis_move_profile_0)
		Me.grp_Single_axis_move_profile.Font = New System.Drawing.Font("Times New Roman", 9.75!, System.Drawing.FontStyle.Regular, CType(3, System.Drawing.GraphicsUnit), CType(0, Byte))
		Me.grp_Single_axis_move_profile.ForeColor = System.Drawing.SystemColors.ControlText
		Me.grp_Single_axis_move_profile.Location = New System.Drawing.Point(56, 184)
		Me.grp_Single_axis_move_profile.Name = "grp_Single_axis_move_profile"
		Me.grp_Single_axis_move_profile.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.grp_Single_axis_move_profile.Size = New System.Drawing.Size(185, 47)
		Me.grp_Single_axis_move_profile.TabIndex = 3
		Me.grp_Single_axis_move_profile.TabStop = False
		Me.grp_Single_axis_move_profile.Text = "Vel. Profile"
		'
		'grp_Single_axis_move_profile_1
		'
		Me.grp_Single_axis_move_profile_1.BackColor = System.Drawing.SystemColors.Control
		Me.grp_Single_axis_move_profile_1.Cursor = System.Windows.Forms.Cursors.Default
		Me.grp_Single_axis_move_profile_1.ForeColor = System.Drawing.SystemColors.ControlText
		Me.grp_Single_axis_move_profile_1.Location = New System.Drawing.Point(104, 23)
		Me.grp_Single_axis_move_profile_1.Name = "grp_Single_axis_move_profile_1"
		Me.grp_Single_axis_move_profile_1.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.grp_Single_axis_move_profile_1.Size = New System.Drawing.Size(74, 19)
		Me.grp_Single_axis_move_profile_1.TabIndex = 26
		Me.grp_Single_axis_move_profile_1.TabStop = True
		Me.grp_Single_axis_move_profile_1.Text = "S-curve"
		'
		'grp_Single_axis_move_profile_0
		'
		Me.grp_Single_axis_move_profile_0.BackColor = System.Drawing.SystemColors.Control
		Me.grp_Single_axis_move_profile_0.Cursor = System.Windows.Forms.Cursors.Default
		Me.grp_Single_axis_move_profile_0.ForeColor = System.Drawing.SystemColors.ControlText
		Me.grp_Single_axis_move_profile_0.Location = New System.Drawing.Point(6, 21)
		Me.grp_Single_axis_move_profile_0.Name = "grp_Single_axis_move_profile_0"
		Me.grp_Single_axis_move_profile_0.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.grp_Single_axis_move_profile_0.Size = New System.Drawing.Size(82, 18)
		Me.grp_Single_axis_move_profile_0.TabIndex = 25
		Me.grp_Single_axis_move_profile_0.TabStop = True
		Me.grp_Single_axis_move_profile_0.Text = "Trapezoidal"
		'
		'grp_Single_axis_move_repeat_mode
		'
		Me.grp_Single_axis_move_repeat_mode.BackColor = System.Drawing.SystemColors.Control
		Me.grp_Single_axis_move_repeat_mode.Controls.Add(Me.grp_Single_axis_move_repeat_mode_1)
		Me.grp_Single_axis_move_repeat_mode.Controls.Add(Me.grp_Single_axis_move_repeat_mode_0)
		Me.grp_Single_axis_move_repeat_mode.Font = New System.Drawing.Font("Times New Roman", 9.75!, System.Drawing.FontStyle.Regular, CType(3, System.Drawing.GraphicsUnit), CType(0, Byte))
		Me.grp_Single_axis_move_repeat_mode.ForeColor = System.Drawing.SystemColors.ControlText
		Me.grp_Single_axis_move_repeat_mode.Location = New System.Drawing.Point(136, 120)
		Me.grp_Single_axis_move_repeat_mode.Name = "grp_Single_axis_move_repeat_mode"
		Me.grp_Single_axis_move_repeat_mode.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.grp_Single_axis_move_repeat_mode.Size = New System.Drawing.Size(105, 47)
		Me.grp_Single_axis_move_repeat_mode.TabIndex = 2
		Me.grp_Single_axis_move_repeat_mode.TabStop = False
		Me.grp_Single_axis_move_repeat_mode.Text = "Repeat Mode"
		'
		'grp_Single_axis_move_repeat_mode_1
		'
		Me.grp_Single_axis_move_repeat_mode_1.BackColor = System.Drawing.SystemColors.Control
		Me.grp_Single_axis_move_repeat_mode_1.Cursor = System.Windows.Forms.Cursors.Default
		Me.grp_Single_axis_move_repeat_mode_1.ForeColor = System.Drawing.SystemColors.ControlText
		Me.grp_Single_axis_move_repeat_mode_1.Location = New System.Drawing.Point(48, 24)
		Me.grp_Single_axis_move_repeat_mode_1.Name = "grp_Single_axis_move_repeat_mode_1"
		Me.grp_Single_axis_move_repeat_mode_1.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.grp_Single_axis_move_repeat_mode_1.Size = New System.Drawing.Size(47, 15)
		Me.grp_Single_axis_move_repeat_mode_1.TabIndex = 40
		Me.grp_Single_axis_move_repeat_mode_1.TabStop = True
		Me.grp_Single_axis_move_repeat_mode_1.Text = "ON"
		'
		'grp_Single_axis_move_repeat_mode_0
		'
		Me.grp_Single_axis_move_repeat_mode_0.BackColor = System.Drawing.SystemColors.Control
		Me.grp_Single_axis_move_repeat_mode_0.Cursor = System.Windows.Forms.Cursors.Default
		Me.grp_Single_axis_move_repeat_mode_0.ForeColor = System.Drawing.SystemColors.ControlText
		Me.grp_Single_axis_move_repeat_mode_0.Location = New System.Drawing.Point(6, 24)
		Me.grp_Single_axis_move_repeat_mode_0.Name = "grp_Single_axis_move_repeat_mode_0"
		Me.grp_Single_axis_move_repeat_mode_0.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.grp_Single_axis_move_repeat_mode_0.Size = New System.Drawing.Size(47, 15)
		Me.grp_Single_axis_move_repeat_mode_0.TabIndex = 24
		Me.grp_Single_axis_move_repeat_mode_0.TabStop = True
		Me.grp_Single_axis_move_repeat_mode_0.Text = "Off"
		'
		'Label20
		'
		Me.Label20.BackColor = System.Drawing.SystemColors.Control
		Me.Label20.Cursor = System.Windows.Forms.Cursors.Default
		Me.Label20.Font = New System.Drawing.Font("Times New Roman", 9.0!, System.Drawing.FontStyle.Regular, CType(3, System.Drawing.GraphicsUnit), CType(0, Byte))
		Me.Label20.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Label20.Location = New System.Drawing.Point(168, 24)
		Me.Label20.Name = "Label20"
		Me.Label20.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Label20.Size = New System.Drawing.Size(33, 38)
		Me.Label20.TabIndex = 9
		Me.Label20.Text = "Cont. Move"
		Me.Label20.TextAlign = System.Drawing.ContentAlignment.TopCenter
		'
		'Label18
		'
		Me.Label18.BackColor = System.Drawing.SystemColors.Control
		Me.Label18.Cursor = System.Windows.Forms.Cursors.Default
		Me.Label18.Font = New System.Drawing.Font("Times New Roman", 9.75!, System.Drawing.FontStyle.Regular, CType(3, System.Drawing.GraphicsUnit), CType(0, Byte))
		Me.Label18.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
		Me.Label18.Location = New System.Drawing.Point(56, 120)
		Me.Label18.Name = "Label18"
		Me.Label18.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Label18.Size = New System.Drawing.Size(57, 20)
		Me.Label18.TabIndex = 7
		Me.Label18.Text = "Distance"
		'
		'Label16
		'
		Me.Label16.BackColor = System.Drawing.SystemColors.Control
		Me.Label16.Cursor = System.Windows.Forms.Cursors.Default
		Me.Label16.Font = New System.Drawing.Font("Times New Roman", 9.0!, System.Drawing.FontStyle.Regular, CType(3, System.Drawing.GraphicsUnit), CType(0, Byte))
		Me.Label16.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
		Me.Label16.Location = New System.Drawing.Point(72, 24)
		Me.Label16.Name = "Label16"
		Me.Label16.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Label16.Size = New System.Drawing.Size(49, 38)
		Me.Label16.TabIndex = 5
		Me.Label16.Text = "Relative Mode"
		Me.Label16.TextAlign = System.Drawing.ContentAlignment.TopCenter
		'
		'Timer1
		'
		Me.Timer1.Enabled = True
		'
		'_Label1_10
		'
		Me._Label1_10.BackColor = System.Drawing.SystemColors.Control
		Me._Label1_10.Cursor = System.Windows.Forms.Cursors.Default
		Me._Label1_10.Font = New System.Drawing.Font("Times New Roman", 18.0!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle), CType(3, System.Drawing.GraphicsUnit), CType(0, Byte))
		Me._Label1_10.ForeColor = System.Drawing.SystemColors.Desktop
		Me._Label1_10.Location = New System.Drawing.Point(8, 0)
		Me._Label1_10.Name = "_Label1_10"
		Me._Label1_10.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._Label1_10.Size = New System.Drawing.Size(112, 38)
		Me._Label1_10.TabIndex = 97
		Me._Label1_10.Text = "PCI-8144"
		'
		'Next_Card
		'
		Me.Next_Card.BackColor = System.Drawing.SystemColors.Control
		Me.Next_Card.Cursor = System.Windows.Forms.Cursors.Default
		Me.Next_Card.Font = New System.Drawing.Font("Times New Roman", 12.0!, System.Drawing.FontStyle.Bold, CType(3, System.Drawing.GraphicsUnit), CType(0, Byte))
		Me.Next_Card.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Next_Card.Location = New System.Drawing.Point(640, 480)
		Me.Next_Card.Name = "Next_Card"
		Me.Next_Card.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Next_Card.Size = New System.Drawing.Size(104, 32)
		Me.Next_Card.TabIndex = 102
		Me.Next_Card.Text = "Next Card"
		'
		'Next_Axis
		'
		Me.Next_Axis.BackColor = System.Drawing.SystemColors.Control
		Me.Next_Axis.Cursor = System.Windows.Forms.Cursors.Default
		Me.Next_Axis.Font = New System.Drawing.Font("Times New Roman", 12.0!, System.Drawing.FontStyle.Bold, CType(3, System.Drawing.GraphicsUnit), CType(0, Byte))
		Me.Next_Axis.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Next_Axis.Location = New System.Drawing.Point(640, 528)
		Me.Next_Axis.Name = "Next_Axis"
		Me.Next_Axis.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Next_Axis.Size = New System.Drawing.Size(104, 32)
		Me.Next_Axis.TabIndex = 101
		Me.Next_Axis.Text = "Next Axis"
		'
		'Save_Config
		'
		Me.Save_Config.BackColor = System.Drawing.SystemColors.Control
		Me.Save_Config.Cursor = System.Windows.Forms.Cursors.Default
		Me.Save_Config.Font = New System.Drawing.Font("Times New Roman", 12.0!, System.Drawing.FontStyle.Bold, CType(3, System.Drawing.GraphicsUnit), CType(0, Byte))
		Me.Save_Config.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Save_Config.Location = New System.Drawing.Point(640, 576)
		Me.Save_Config.Name = "Save_Config"
		Me.Save_Config.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Save_Config.Size = New System.Drawing.Size(104, 32)
		Me.Save_Config.TabIndex = 99
		Me.Save_Config.Text = "Save Config"
		'
		'Operate_Card_Label
		'
		Me.Operate_Card_Label.BackColor = System.Drawing.SystemColors.Control
		Me.Operate_Card_Label.Cursor = System.Windows.Forms.Cursors.Default
		Me.Operate_Card_Label.Font = New System.Drawing.Font("Times New Roman", 18.0!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle), CType(3, System.Drawing.GraphicsUnit), CType(0, Byte))
		Me.Operate_Card_Label.ForeColor = System.Drawing.SystemColors.Desktop
		Me.Operate_Card_Label.Location = New System.Drawing.Point(136, 0)
		Me.Operate_Card_Label.Name = "Operate_Card_Label"
		Me.Operate_Card_Label.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Operate_Card_Label.Size = New System.Drawing.Size(208, 38)
		Me.Operate_Card_Label.TabIndex = 104
		Me.Operate_Card_Label.Text = "Card no : Card 0 "
		'
		'Operate_Axis_Label
		'
		Me.Operate_Axis_Label.BackColor = System.Drawing.SystemColors.Control
		Me.Operate_Axis_Label.Cursor = System.Windows.Forms.Cursors.Default
		Me.Operate_Axis_Label.Font = New System.Drawing.Font("Times New Roman", 18.0!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle), CType(3, System.Drawing.GraphicsUnit), CType(0, Byte))
		Me.Operate_Axis_Label.ForeColor = System.Drawing.SystemColors.Desktop
		Me.Operate_Axis_Label.Location = New System.Drawing.Point(360, 0)
		Me.Operate_Axis_Label.Name = "Operate_Axis_Label"
		Me.Operate_Axis_Label.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Operate_Axis_Label.Size = New System.Drawing.Size(208, 38)
		Me.Operate_Axis_Label.TabIndex = 103
		Me.Operate_Axis_Label.Text = "Axis no : Axis 0 "
		'
		'Frame9
		'
		Me.Frame9.BackColor = System.Drawing.SystemColors.Control
		Me.Frame9.Controls.Add(Me.DBoolean4)
		Me.Frame9.Controls.Add(Me._Label1_0)
		Me.Frame9.Controls.Add(Me._Label1_1)
		Me.Frame9.Controls.Add(Me._Label1_2)
		Me.Frame9.Controls.Add(Me._Label1_3)
		Me.Frame9.Controls.Add(Me._Label1_4)
		Me.Frame9.Controls.Add(Me._Label1_5)
		Me.Frame9.Controls.Add(Me._Label1_6)
		Me.Frame9.Controls.Add(Me._Label3_1)
		Me.Frame9.Font = New System.Drawing.Font("Times New Roman", 12!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle), CType(3, System.Drawing.GraphicsUnit), CType(0, Byte))
		Me.Frame9.ForeColor = System.Drawing.SystemColors.Highlight
		Me.Frame9.Location = New System.Drawing.Point(512, 48)
		Me.Frame9.Name = "Frame9"
		Me.Frame9.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Frame9.Size = New System.Drawing.Size(120, 328)
		Me.Frame9.TabIndex = 106
		Me.Frame9.TabStop = False
		Me.Frame9.Text = "I/O Status"
		'
		'DBoolean4
		'
		Me.DBoolean4.ContainingControl = Me
		Me.DBoolean4.Enabled = True
		Me.DBoolean4.Location = New System.Drawing.Point(8, 24)
		Me.DBoolean4.Name = "DBoolean4"
		Me.DBoolean4.OcxState = CType(resources.GetObject("DBoolean4.OcxState"), System.Windows.Forms.AxHost.State)
		Me.DBoolean4.Size = New System.Drawing.Size(25, 288)
		Me.DBoolean4.TabIndex = 97
		'
		'_Label1_0
		'
		Me._Label1_0.BackColor = System.Drawing.SystemColors.Control
		Me._Label1_0.Cursor = System.Windows.Forms.Cursors.Default
		Me._Label1_0.ForeColor = System.Drawing.SystemColors.ControlText
		Me._Label1_0.Location = New System.Drawing.Point(45, 32)
		Me._Label1_0.Name = "_Label1_0"
		Me._Label1_0.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._Label1_0.Size = New System.Drawing.Size(47, 20)
		Me._Label1_0.TabIndex = 54
		Me._Label1_0.Text = "EL+"
		'
		'_Label1_1
		'
		Me._Label1_1.BackColor = System.Drawing.SystemColors.Control
		Me._Label1_1.Cursor = System.Windows.Forms.Cursors.Default
		Me._Label1_1.ForeColor = System.Drawing.SystemColors.ControlText
		Me._Label1_1.Location = New System.Drawing.Point(45, 72)
		Me._Label1_1.Name = "_Label1_1"
		Me._Label1_1.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._Label1_1.Size = New System.Drawing.Size(47, 20)
		Me._Label1_1.TabIndex = 53
		Me._Label1_1.Text = "EL-"
		'
		'_Label1_2
		'
		Me._Label1_2.BackColor = System.Drawing.SystemColors.Control
		Me._Label1_2.Cursor = System.Windows.Forms.Cursors.Default
		Me._Label1_2.ForeColor = System.Drawing.SystemColors.ControlText
		Me._Label1_2.Location = New System.Drawing.Point(45, 116)
		Me._Label1_2.Name = "_Label1_2"
		Me._Label1_2.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._Label1_2.Size = New System.Drawing.Size(47, 20)
		Me._Label1_2.TabIndex = 52
		Me._Label1_2.Text = "ORG"
		'
		'_Label1_3
		'
		Me._Label1_3.BackColor = System.Drawing.SystemColors.Control
		Me._Label1_3.Cursor = System.Windows.Forms.Cursors.Default
		Me._Label1_3.ForeColor = System.Drawing.SystemColors.ControlText
		Me._Label1_3.Location = New System.Drawing.Point(45, 160)
		Me._Label1_3.Name = "_Label1_3"
		Me._Label1_3.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._Label1_3.Size = New System.Drawing.Size(47, 19)
		Me._Label1_3.TabIndex = 51
		Me._Label1_3.Text = "STP"
		'
		'_Label1_4
		'
		Me._Label1_4.BackColor = System.Drawing.SystemColors.Control
		Me._Label1_4.Cursor = System.Windows.Forms.Cursors.Default
		Me._Label1_4.ForeColor = System.Drawing.SystemColors.ControlText
		Me._Label1_4.Location = New System.Drawing.Point(45, 200)
		Me._Label1_4.Name = "_Label1_4"
		Me._Label1_4.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._Label1_4.Size = New System.Drawing.Size(47, 20)
		Me._Label1_4.TabIndex = 50
		Me._Label1_4.Text = "STA"
		'
		'_Label1_5
		'
		Me._Label1_5.BackColor = System.Drawing.SystemColors.Control
		Me._Label1_5.Cursor = System.Windows.Forms.Cursors.Default
		Me._Label1_5.ForeColor = System.Drawing.SystemColors.ControlText
		Me._Label1_5.Location = New System.Drawing.Point(45, 248)
		Me._Label1_5.Name = "_Label1_5"
		Me._Label1_5.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._Label1_5.Size = New System.Drawing.Size(47, 19)
		Me._Label1_5.TabIndex = 49
		Me._Label1_5.Text = "SD+"
		'
		'_Label1_6
		'
		Me._Label1_6.BackColor = System.Drawing.SystemColors.Control
		Me._Label1_6.Cursor = System.Windows.Forms.Cursors.Default
		Me._Label1_6.ForeColor = System.Drawing.SystemColors.ControlText
		Me._Label1_6.Location = New System.Drawing.Point(45, 288)
		Me._Label1_6.Name = "_Label1_6"
		Me._Label1_6.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._Label1_6.Size = New System.Drawing.Size(47, 20)
		Me._Label1_6.TabIndex = 48
		Me._Label1_6.Text = "SD-"
		'
		'_Label3_1
		'
		Me._Label3_1.BackColor = System.Drawing.SystemColors.Control
		Me._Label3_1.Cursor = System.Windows.Forms.Cursors.Default
		Me._Label3_1.Font = New System.Drawing.Font("Times New Roman", 9.75!, System.Drawing.FontStyle.Regular, CType(3, System.Drawing.GraphicsUnit), CType(0, Byte))
		Me._Label3_1.ForeColor = System.Drawing.SystemColors.ControlText
		Me._Label3_1.Location = New System.Drawing.Point(26, 332)
		Me._Label3_1.Name = "_Label3_1"
		Me._Label3_1.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._Label3_1.Size = New System.Drawing.Size(25, 20)
		Me._Label3_1.TabIndex = 44
		'
		'GroupBox2
		'
		Me.GroupBox2.BackColor = System.Drawing.SystemColors.Control
		Me.GroupBox2.Controls.Add(Me.DBoolean5)
		Me.GroupBox2.Controls.Add(Me.Label1)
		Me.GroupBox2.Controls.Add(Me.Label2)
		Me.GroupBox2.Controls.Add(Me.Label3)
		Me.GroupBox2.Controls.Add(Me.Label4)
		Me.GroupBox2.Controls.Add(Me.Label6)
		Me.GroupBox2.Controls.Add(Me.Label12)
		Me.GroupBox2.Font = New System.Drawing.Font("Times New Roman", 12!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle), CType(3, System.Drawing.GraphicsUnit), CType(0, Byte))
		Me.GroupBox2.ForeColor = System.Drawing.SystemColors.Highlight
		Me.GroupBox2.Location = New System.Drawing.Point(512, 384)
		Me.GroupBox2.Name = "GroupBox2"
		Me.GroupBox2.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.GroupBox2.Size = New System.Drawing.Size(120, 232)
		Me.GroupBox2.TabIndex = 107
		Me.GroupBox2.TabStop = False
		Me.GroupBox2.Text = "Motion Status"
		'
		'DBoolean5
		'
		Me.DBoolean5.ContainingControl = Me
		Me.DBoolean5.Enabled = True
		Me.DBoolean5.Location = New System.Drawing.Point(8, 24)
		Me.DBoolean5.Name = "DBoolean5"
		Me.DBoolean5.OcxState = CType(resources.GetObject("DBoolean5.OcxState"), System.Windows.Forms.AxHost.State)
		Me.DBoolean5.Size = New System.Drawing.Size(25, 200)
		Me.DBoolean5.TabIndex = 97
		'
		'Label1
		'
		Me.Label1.BackColor = System.Drawing.SystemColors.Control
		Me.Label1.Cursor = System.Windows.Forms.Cursors.Default
		Me.Label1.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Label1.Location = New System.Drawing.Point(40, 25)
		Me.Label1.Name = "Label1"
		Me.Label1.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Label1.Size = New System.Drawing.Size(47, 20)
		Me.Label1.TabIndex = 54
		Me.Label1.Text = "STOP"
		'
		'Label2
		'
		Me.Label2.BackColor = System.Drawing.SystemColors.Control
		Me.Label2.Cursor = System.Windows.Forms.Cursors.Default
		Me.Label2.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Label2.Location = New System.Drawing.Point(40, 72)
		Me.Label2.Name = "Label2"
		Me.Label2.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Label2.Size = New System.Drawing.Size(80, 20)
		Me.Label2.TabIndex = 53
		Me.Label2.Text = "Pre-Count"
		'
		'Label3
		'
		Me.Label3.BackColor = System.Drawing.SystemColors.Control
		Me.Label3.Cursor = System.Windows.Forms.Cursors.Default
		Me.Label3.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Label3.Location = New System.Drawing.Point(40, 112)
		Me.Label3.Name = "Label3"
		Me.Label3.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Label3.Size = New System.Drawing.Size(72, 20)
		Me.Label3.TabIndex = 52
		Me.Label3.Text = "P_C > R5"
		'
		'Label4
		'
		Me.Label4.BackColor = System.Drawing.SystemColors.Control
		Me.Label4.Cursor = System.Windows.Forms.Cursors.Default
		Me.Label4.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Label4.Location = New System.Drawing.Point(40, 152)
		Me.Label4.Name = "Label4"
		Me.Label4.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Label4.Size = New System.Drawing.Size(47, 19)
		Me.Label4.TabIndex = 51
		Me.Label4.Text = "Acceleration"
		'
		'Label6
		'
		Me.Label6.BackColor = System.Drawing.SystemColors.Control
		Me.Label6.Cursor = System.Windows.Forms.Cursors.Default
		Me.Label6.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Label6.Location = New System.Drawing.Point(40, 200)
		Me.Label6.Name = "Label6"
		Me.Label6.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Label6.Size = New System.Drawing.Size(47, 20)
		Me.Label6.TabIndex = 50
		Me.Label6.Text = "Deceleration"
		'
		'Label12
		'
		Me.Label12.BackColor = System.Drawing.SystemColors.Control
		Me.Label12.Cursor = System.Windows.Forms.Cursors.Default
		Me.Label12.Font = New System.Drawing.Font("Times New Roman", 9.75!, System.Drawing.FontStyle.Regular, CType(3, System.Drawing.GraphicsUnit), CType(0, Byte))
		Me.Label12.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Label12.Location = New System.Drawing.Point(26, 332)
		Me.Label12.Name = "Label12"
		Me.Label12.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Label12.Size = New System.Drawing.Size(25, 20)
		Me.Label12.TabIndex = 44
		'
		'GroupBox1
		'
		Me.GroupBox1.BackColor = System.Drawing.SystemColors.Control
		Me.GroupBox1.Controls.Add(Me.Label10)
		Me.GroupBox1.Controls.Add(Me.Label9)
		Me.GroupBox1.Controls.Add(Me.DI_B)
		Me.GroupBox1.Controls.Add(Me.DO_B_Set)
		Me.GroupBox1.Font = New System.Drawing.Font("Times New Roman", 12!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle), CType(3, System.Drawing.GraphicsUnit), CType(0, Byte))
		Me.GroupBox1.ForeColor = System.Drawing.SystemColors.Highlight
		Me.GroupBox1.Location = New System.Drawing.Point(648, 48)
		Me.GroupBox1.Name = "GroupBox1"
		Me.GroupBox1.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.GroupBox1.Size = New System.Drawing.Size(96, 376)
		Me.GroupBox1.TabIndex = 108
		Me.GroupBox1.TabStop = False
		Me.GroupBox1.Text = "Digital I/O"
		'
		'Label10
		'
		Me.Label10.BackColor = System.Drawing.SystemColors.Control
		Me.Label10.Cursor = System.Windows.Forms.Cursors.Default
		Me.Label10.Font = New System.Drawing.Font("新細明體", 9.0!)
		Me.Label10.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Label10.Location = New System.Drawing.Point(56, 24)
		Me.Label10.Name = "Label10"
		Me.Label10.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Label10.Size = New System.Drawing.Size(24, 16)
		Me.Label10.TabIndex = 104
		Me.Label10.Text = "DO"
		'
		'Label9
		'
		Me.Label9.BackColor = System.Drawing.SystemColors.Control
		Me.Label9.Cursor = System.Windows.Forms.Cursors.Default
		Me.Label9.Font = New System.Drawing.Font("新細明體", 9.0!)
		Me.Label9.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Label9.Location = New System.Drawing.Point(16, 24)
		Me.Label9.Name = "Label9"
		Me.Label9.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Label9.Size = New System.Drawing.Size(24, 16)
		Me.Label9.TabIndex = 103
		Me.Label9.Text = "DI"
		'
		'DI_B
		'
		Me.DI_B.ContainingControl = Me
		Me.DI_B.Enabled = True
		Me.DI_B.Location = New System.Drawing.Point(8, 40)
		Me.DI_B.Name = "DI_B"
		Me.DI_B.OcxState = CType(resources.GetObject("DI_B.OcxState"), System.Windows.Forms.AxHost.State)
		Me.DI_B.Size = New System.Drawing.Size(28, 312)
		Me.DI_B.TabIndex = 100
		'
		'DO_B_Set
		'
		Me.DO_B_Set.ContainingControl = Me
		Me.DO_B_Set.Enabled = True
		Me.DO_B_Set.Location = New System.Drawing.Point(56, 40)
		Me.DO_B_Set.Name = "DO_B_Set"
		Me.DO_B_Set.OcxState = CType(resources.GetObject("DO_B_Set.OcxState"), System.Windows.Forms.AxHost.State)
		Me.DO_B_Set.Size = New System.Drawing.Size(28, 312)
		Me.DO_B_Set.TabIndex = 101
		'
		'Close_Renamed
		'
		Me.Close_Renamed.BackColor = System.Drawing.SystemColors.Control
		Me.Close_Renamed.Cursor = System.Windows.Forms.Cursors.Default
		Me.Close_Renamed.Font = New System.Drawing.Font("Times New Roman", 12.0!, System.Drawing.FontStyle.Bold, CType(3, System.Drawing.GraphicsUnit), CType(0, Byte))
		Me.Close_Renamed.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Close_Renamed.Location = New System.Drawing.Point(640, 432)
		Me.Close_Renamed.Name = "Close_Renamed"
		Me.Close_Renamed.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Close_Renamed.Size = New System.Drawing.Size(104, 32)
		Me.Close_Renamed.TabIndex = 109
		Me.Close_Renamed.Text = "Close"
		Me.Close_Renamed.Visible = False
		'
		'Frame2
		'
		Me.Frame2.BackColor = System.Drawing.SystemColors.Control
		Me.Frame2.Controls.Add(Me.Remain_Pulses)
		Me.Frame2.Controls.Add(Me._Label2_8)
		Me.Frame2.Font = New System.Drawing.Font("Times New Roman", 12!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle), CType(3, System.Drawing.GraphicsUnit), CType(0, Byte))
		Me.Frame2.ForeColor = System.Drawing.SystemColors.Highlight
		Me.Frame2.Location = New System.Drawing.Point(8, 120)
		Me.Frame2.Name = "Frame2"
		Me.Frame2.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Frame2.Size = New System.Drawing.Size(200, 48)
		Me.Frame2.TabIndex = 110
		Me.Frame2.TabStop = False
		Me.Frame2.Text = "Get Remain Pulse"
		'
		'Remain_Pulses
		'
		Me.Remain_Pulses.AcceptsReturn = True
		Me.Remain_Pulses.AutoSize = False
		Me.Remain_Pulses.BackColor = System.Drawing.SystemColors.Window
		Me.Remain_Pulses.Cursor = System.Windows.Forms.Cursors.IBeam
		Me.Remain_Pulses.Font = New System.Drawing.Font("新細明體", 9.0!)
		Me.Remain_Pulses.ForeColor = System.Drawing.SystemColors.WindowText
		Me.Remain_Pulses.Location = New System.Drawing.Point(96, 24)
		Me.Remain_Pulses.MaxLength = 0
		Me.Remain_Pulses.Name = "Remain_Pulses"
		Me.Remain_Pulses.ReadOnly = True
		Me.Remain_Pulses.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Remain_Pulses.Size = New System.Drawing.Size(80, 16)
		Me.Remain_Pulses.TabIndex = 84
		Me.Remain_Pulses.Text = "0"
		'
		'_Label2_8
		'
		Me._Label2_8.BackColor = System.Drawing.SystemColors.Control
		Me._Label2_8.Cursor = System.Windows.Forms.Cursors.Default
		Me._Label2_8.Font = New System.Drawing.Font("新細明體", 9.0!)
		Me._Label2_8.ForeColor = System.Drawing.SystemColors.ControlText
		Me._Label2_8.Location = New System.Drawing.Point(8, 20)
		Me._Label2_8.Name = "_Label2_8"
		Me._Label2_8.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._Label2_8.Size = New System.Drawing.Size(80, 24)
		Me._Label2_8.TabIndex = 62
		Me._Label2_8.Text = "Remain Pulse"
		Me._Label2_8.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
		'
		'GroupBox4
		'
		Me.GroupBox4.BackColor = System.Drawing.SystemColors.Control
		Me.GroupBox4.Controls.Add(Me.Button1)
		Me.GroupBox4.Controls.Add(Me.Set_Remain_Pulse)
		Me.GroupBox4.Font = New System.Drawing.Font("Times New Roman", 12!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle), CType(3, System.Drawing.GraphicsUnit), CType(0, Byte))
		Me.GroupBox4.ForeColor = System.Drawing.SystemColors.Highlight
		Me.GroupBox4.Location = New System.Drawing.Point(8, 176)
		Me.GroupBox4.Name = "GroupBox4"
		Me.GroupBox4.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.GroupBox4.Size = New System.Drawing.Size(200, 48)
		Me.GroupBox4.TabIndex = 111
		Me.GroupBox4.TabStop = False
		Me.GroupBox4.Text = "Set Remain Pulse"
		'
		'Button1
		'
		Me.Button1.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Button1.Location = New System.Drawing.Point(16, 24)
		Me.Button1.Name = "Button1"
		Me.Button1.Size = New System.Drawing.Size(64, 16)
		Me.Button1.TabIndex = 110
		Me.Button1.Text = "Set"
		'
		'Set_Remain_Pulse
		'
		Me.Set_Remain_Pulse.AcceptsReturn = True
		Me.Set_Remain_Pulse.AutoSize = False
		Me.Set_Remain_Pulse.BackColor = System.Drawing.SystemColors.Window
		Me.Set_Remain_Pulse.Cursor = System.Windows.Forms.Cursors.IBeam
		Me.Set_Remain_Pulse.Font = New System.Drawing.Font("新細明體", 9.0!)
		Me.Set_Remain_Pulse.ForeColor = System.Drawing.SystemColors.WindowText
		Me.Set_Remain_Pulse.Location = New System.Drawing.Point(96, 24)
		Me.Set_Remain_Pulse.MaxLength = 0
		Me.Set_Remain_Pulse.Name = "Set_Remain_Pulse"
		Me.Set_Remain_Pulse.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Set_Remain_Pulse.Size = New System.Drawing.Size(80, 16)
		Me.Set_Remain_Pulse.TabIndex = 83
		Me.Set_Remain_Pulse.Text = "0"
		'
		'BN_SetCurity_Code
		'
		Me.BN_SetCurity_Code.Font = New System.Drawing.Font("新細明體", 12.0!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle), CType(3, System.Drawing.GraphicsUnit), CType(136, Byte))
		Me.BN_SetCurity_Code.ForeColor = System.Drawing.SystemColors.Highlight
		Me.BN_SetCurity_Code.Location = New System.Drawing.Point(632, 8)
		Me.BN_SetCurity_Code.Name = "BN_SetCurity_Code"
		Me.BN_SetCurity_Code.Size = New System.Drawing.Size(112, 32)
		Me.BN_SetCurity_Code.TabIndex = 112
		Me.BN_SetCurity_Code.Text = "Set Security"
		Me.BN_SetCurity_Code.Visible = False
		'
		'GroupBox5
		'
		Me.GroupBox5.BackColor = System.Drawing.SystemColors.Control
		Me.GroupBox5.Controls.Add(Me.Get_Command_Position)
		Me.GroupBox5.Controls.Add(Me.Set_Command_Position)
		Me.GroupBox5.Controls.Add(Me.Button2)
		Me.GroupBox5.Controls.Add(Me.Label13)
		Me.GroupBox5.Font = New System.Drawing.Font("Times New Roman", 12!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle), CType(3, System.Drawing.GraphicsUnit), CType(0, Byte))
		Me.GroupBox5.ForeColor = System.Drawing.SystemColors.Highlight
		Me.GroupBox5.Location = New System.Drawing.Point(8, 48)
		Me.GroupBox5.Name = "GroupBox5"
		Me.GroupBox5.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.GroupBox5.Size = New System.Drawing.Size(200, 72)
		Me.GroupBox5.TabIndex = 113
		Me.GroupBox5.TabStop = False
		Me.GroupBox5.Text = "Set/Get Command"
		'
		'Get_Command_Position
		'
		Me.Get_Command_Position.AcceptsReturn = True
		Me.Get_Command_Position.AutoSize = False
		Me.Get_Command_Position.BackColor = System.Drawing.SystemColors.Window
		Me.Get_Command_Position.Cursor = System.Windows.Forms.Cursors.IBeam
		Me.Get_Command_Position.Font = New System.Drawing.Font("新細明體", 9.0!)
		Me.Get_Command_Position.ForeColor = System.Drawing.SystemColors.WindowText
		Me.Get_Command_Position.Location = New System.Drawing.Point(96, 24)
		Me.Get_Command_Position.MaxLength = 0
		Me.Get_Command_Position.Name = "Get_Command_Position"
		Me.Get_Command_Position.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Get_Command_Position.Size = New System.Drawing.Size(80, 16)
		Me.Get_Command_Position.TabIndex = 113
		Me.Get_Command_Position.Text = "0"
		'
		'Set_Command_Position
		'
		Me.Set_Command_Position.AcceptsReturn = True
		Me.Set_Command_Position.AutoSize = False
		Me.Set_Command_Position.BackColor = System.Drawing.SystemColors.Window
		Me.Set_Command_Position.Cursor = System.Windows.Forms.Cursors.IBeam
		Me.Set_Command_Position.Font = New System.Drawing.Font("新細明體", 9.0!)
		Me.Set_Command_Position.ForeColor = System.Drawing.SystemColors.WindowText
		Me.Set_Command_Position.Location = New System.Drawing.Point(96, 48)
		Me.Set_Command_Position.MaxLength = 0
		Me.Set_Command_Position.Name = "Set_Command_Position"
		Me.Set_Command_Position.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Set_Command_Position.Size = New System.Drawing.Size(80, 16)
		Me.Set_Command_Position.TabIndex = 112
		Me.Set_Command_Position.Text = "0"
		'
		'Button2
		'
		Me.Button2.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Button2.Location = New System.Drawing.Point(16, 48)
		Me.Button2.Name = "Button2"
		Me.Button2.Size = New System.Drawing.Size(64, 16)
		Me.Button2.TabIndex = 111
		Me.Button2.Text = "Set"
		'
		'Label13
		'
		Me.Label13.BackColor = System.Drawing.SystemColors.Control
		Me.Label13.Cursor = System.Windows.Forms.Cursors.Default
		Me.Label13.Font = New System.Drawing.Font("新細明體", 9.0!)
		Me.Label13.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Label13.Location = New System.Drawing.Point(8, 20)
		Me.Label13.Name = "Label13"
		Me.Label13.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Label13.Size = New System.Drawing.Size(80, 24)
		Me.Label13.TabIndex = 62
		Me.Label13.Text = "Command"
		Me.Label13.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
		'
		'Operate44
		'
		Me.AutoScaleBaseSize = New System.Drawing.Size(6, 14)
		Me.AutoScroll = True
		Me.BackColor = System.Drawing.SystemColors.Control
		Me.ClientSize = New System.Drawing.Size(754, 626)
		Me.ControlBox = False
		Me.Controls.Add(Me.GroupBox5)
		Me.Controls.Add(Me.BN_SetCurity_Code)
		Me.Controls.Add(Me.GroupBox4)
		Me.Controls.Add(Me.Frame2)
		Me.Controls.Add(Me.Close_Renamed)
		Me.Controls.Add(Me.GroupBox2)
		Me.Controls.Add(Me.Frame9)
		Me.Controls.Add(Me.Operate_Card_Label)
		Me.Controls.Add(Me.Operate_Axis_Label)
		Me.Controls.Add(Me.Next_Card)
		Me.Controls.Add(Me.Next_Axis)
		Me.Controls.Add(Me.Save_Config)
		Me.Controls.Add(Me.Frame11)
		Me.Controls.Add(Me.Frame8)
		Me.Controls.Add(Me._Frame6_1)
		Me.Controls.Add(Me._Frame4_0)
		Me.Controls.Add(Me._Label1_10)
		Me.Controls.Add(Me.GroupBox1)
		Me.Cursor = System.Windows.Forms.Cursors.Default
		Me.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, CType(3, System.Drawing.GraphicsUnit), CType(0, Byte))
		Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedToolWindow
		Me.Location = New System.Drawing.Point(260, 0)
		Me.MaximizeBox = False
		Me.MinimizeBox = False
		Me.Name = "Operate44"
		Me.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.StartPosition = System.Windows.Forms.FormStartPosition.Manual
		Me.Text = "Single Axis Operation"
		Me.Frame11.ResumeLayout(False)
		Me.GroupBox3.ResumeLayout(False)
		Me._Frame5_1.ResumeLayout(False)
		Me.Frame8.ResumeLayout(False)
		Me._Frame6_1.ResumeLayout(False)
		CType(Me.DBoolean3, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.DBoolean2, System.ComponentModel.ISupportInitialize).EndInit()
		Me._Frame4_0.ResumeLayout(False)
		CType(Me.DBoolean1, System.ComponentModel.ISupportInitialize).EndInit()
		Me.grp_Single_axis_move_profile.ResumeLayout(False)
		Me.grp_Single_axis_move_repeat_mode.ResumeLayout(False)
		Me.Frame9.ResumeLayout(False)
		CType(Me.DBoolean4, System.ComponentModel.ISupportInitialize).EndInit()
		Me.GroupBox2.ResumeLayout(False)
		CType(Me.DBoolean5, System.ComponentModel.ISupportInitialize).EndInit()
		Me.GroupBox1.ResumeLayout(False)
		CType(Me.DI_B, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.DO_B_Set, System.ComponentModel.ISupportInitialize).EndInit()
		Me.Frame2.ResumeLayout(False)
		Me.GroupBox4.ResumeLayout(False)
		Me.GroupBox5.ResumeLayout(False)
		Me.ResumeLayout(False)

	End Sub
#End Region 
End Class
