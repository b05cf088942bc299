Partial Friend Class fouraxisoperate64
	Inherits System.Windows.Forms.Form
#Region "Windows Form Designer generated code "
	<System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
		components = New System.ComponentModel.Container
		Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(fouraxisoperate64))
		ToolTip1 = New System.Windows.Forms.ToolTip(components)
		Timer1 = New System.Windows.Forms.Timer(components)
		Frame3 = New System.Windows.Forms.GroupBox
		Label92 = New System.Windows.Forms.Label
		Label93 = New System.Windows.Forms.Label
		Label94 = New System.Windows.Forms.Label
		Label95 = New System.Windows.Forms.Label
		Frame5 = New System.Windows.Forms.GroupBox
		Label88 = New System.Windows.Forms.Label
		Label89 = New System.Windows.Forms.Label
		Show_Vel_4 = New System.Windows.Forms.TextBox
		Command_Position_4 = New System.Windows.Forms.TextBox
		cmd_GO_DOWN_4 = New System.Windows.Forms.Button
		cmd_STOP_4 = New System.Windows.Forms.Button
		cmd_GO_UP_4 = New System.Windows.Forms.Button
		Frame4 = New System.Windows.Forms.GroupBox
		Label86 = New System.Windows.Forms.Label
		Label87 = New System.Windows.Forms.Label
		Show_Vel_3 = New System.Windows.Forms.TextBox
		Command_Position_3 = New System.Windows.Forms.TextBox
		cmd_GO_DOWN_3 = New System.Windows.Forms.Button
		cmd_STOP_3 = New System.Windows.Forms.Button
		cmd_GO_UP_3 = New System.Windows.Forms.Button
		DChart1 = New AxDBGRAPHLib.AxDChart
		Frame9 = New System.Windows.Forms.GroupBox
		Label85 = New System.Windows.Forms.Label
		Label84 = New System.Windows.Forms.Label
		Show_Vel_1 = New System.Windows.Forms.TextBox
		Command_Position_1 = New System.Windows.Forms.TextBox
		cmd_GO_DOWN_1 = New System.Windows.Forms.Button
		cmd_STOP_1 = New System.Windows.Forms.Button
		cmd_GO_UP_1 = New System.Windows.Forms.Button
		Frame2 = New System.Windows.Forms.GroupBox
		Label91 = New System.Windows.Forms.Label
		Label90 = New System.Windows.Forms.Label
		Show_Vel_2 = New System.Windows.Forms.TextBox
		Command_Position_2 = New System.Windows.Forms.TextBox
		cmd_GO_UP_2 = New System.Windows.Forms.Button
		cmd_STOP_2 = New System.Windows.Forms.Button
		cmd_GO_DOWN_2 = New System.Windows.Forms.Button
		Line2 = New System.Windows.Forms.Label
		Line1 = New System.Windows.Forms.Label
		Label21 = New System.Windows.Forms.Label
		Label20 = New System.Windows.Forms.Label
		Label7 = New System.Windows.Forms.Label
		Label6 = New System.Windows.Forms.Label
		Close_Renamed = New System.Windows.Forms.Button
		Frame6 = New System.Windows.Forms.GroupBox
		Next_Axis_1 = New System.Windows.Forms.Button
		DBoolean5 = New AxBelbeLia.AxDBoolean
		Label26 = New System.Windows.Forms.Label
		Label22 = New System.Windows.Forms.Label
		Label4 = New System.Windows.Forms.Label
		Label8 = New System.Windows.Forms.Label
		Label13 = New System.Windows.Forms.Label
		Label15 = New System.Windows.Forms.Label
		Label16 = New System.Windows.Forms.Label
		Label17 = New System.Windows.Forms.Label
		Label18 = New System.Windows.Forms.Label
		Label19 = New System.Windows.Forms.Label
		GroupBox5 = New System.Windows.Forms.GroupBox
		grp_SVON_logic_A_1 = New System.Windows.Forms.RadioButton
		grp_SVON_logic_A_0 = New System.Windows.Forms.RadioButton
		Move_Delay_1 = New System.Windows.Forms.TextBox
		Label27 = New System.Windows.Forms.Label
		Next_Card_1 = New System.Windows.Forms.Button
		GroupBox1 = New System.Windows.Forms.GroupBox
		Vel_S_Curve_1 = New System.Windows.Forms.RadioButton
		Vel_T_Curve_1 = New System.Windows.Forms.RadioButton
		Frame11 = New System.Windows.Forms.GroupBox
		S_Deceleration_1 = New System.Windows.Forms.TextBox
		S_Acceleration_1 = New System.Windows.Forms.TextBox
		Label2 = New System.Windows.Forms.Label
		Label3 = New System.Windows.Forms.Label
		Position1_1 = New System.Windows.Forms.TextBox
		Position1_2 = New System.Windows.Forms.TextBox
		Label38 = New System.Windows.Forms.Label
		Label39 = New System.Windows.Forms.Label
		cbo_Operation_Mode_1 = New System.Windows.Forms.ComboBox
		Distance1 = New System.Windows.Forms.TextBox
		Label29 = New System.Windows.Forms.Label
		T_Deceleration_1 = New System.Windows.Forms.TextBox
		T_Acceleration_1 = New System.Windows.Forms.TextBox
		Maximum_Velocity_1 = New System.Windows.Forms.TextBox
		Start_Velocity_1 = New System.Windows.Forms.TextBox
		_Frame5_0 = New System.Windows.Forms.GroupBox
		Repeat_Mode_ON_1 = New System.Windows.Forms.RadioButton
		Repeat_Mode_OFF_1 = New System.Windows.Forms.RadioButton
		Label33 = New System.Windows.Forms.Label
		Label34 = New System.Windows.Forms.Label
		_Label25_2 = New System.Windows.Forms.Label
		Label35 = New System.Windows.Forms.Label
		Save_Config = New System.Windows.Forms.Button
		btnClearPlots = New System.Windows.Forms.Button
		cbo_Operation_Mode = New System.Windows.Forms.ComboBox
		Button1 = New System.Windows.Forms.Button
		Button2 = New System.Windows.Forms.Button
		Frame10 = New System.Windows.Forms.GroupBox
		Next_Axis_3 = New System.Windows.Forms.Button
		DBoolean9 = New AxBelbeLia.AxDBoolean
		Label5 = New System.Windows.Forms.Label
		Label42 = New System.Windows.Forms.Label
		Label43 = New System.Windows.Forms.Label
		Label44 = New System.Windows.Forms.Label
		Label45 = New System.Windows.Forms.Label
		Label46 = New System.Windows.Forms.Label
		Label47 = New System.Windows.Forms.Label
		Label48 = New System.Windows.Forms.Label
		Label49 = New System.Windows.Forms.Label
		Label50 = New System.Windows.Forms.Label
		GroupBox8 = New System.Windows.Forms.GroupBox
		grp_SVON_logic_C_1 = New System.Windows.Forms.RadioButton
		grp_SVON_logic_C_0 = New System.Windows.Forms.RadioButton
		Move_Delay_3 = New System.Windows.Forms.TextBox
		Label51 = New System.Windows.Forms.Label
		Next_Card_3 = New System.Windows.Forms.Button
		GroupBox9 = New System.Windows.Forms.GroupBox
		Vel_S_Curve_3 = New System.Windows.Forms.RadioButton
		Vel_T_Curve_3 = New System.Windows.Forms.RadioButton
		GroupBox10 = New System.Windows.Forms.GroupBox
		S_Deceleration_3 = New System.Windows.Forms.TextBox
		S_Acceleration_3 = New System.Windows.Forms.TextBox
		Label52 = New System.Windows.Forms.Label
		Label53 = New System.Windows.Forms.Label
		Position3_1 = New System.Windows.Forms.TextBox
		Position3_2 = New System.Windows.Forms.TextBox
		Label54 = New System.Windows.Forms.Label
		Label55 = New System.Windows.Forms.Label
		cbo_Operation_Mode_3 = New System.Windows.Forms.ComboBox
		Distance3 = New System.Windows.Forms.TextBox
		Label56 = New System.Windows.Forms.Label
		T_Deceleration_3 = New System.Windows.Forms.TextBox
		T_Acceleration_3 = New System.Windows.Forms.TextBox
		Maximum_Velocity_3 = New System.Windows.Forms.TextBox
		Start_Velocity_3 = New System.Windows.Forms.TextBox
		_Frame5_2 = New System.Windows.Forms.GroupBox
		Repeat_Mode_ON_3 = New System.Windows.Forms.RadioButton
		Repeat_Mode_OFF_3 = New System.Windows.Forms.RadioButton
		Label57 = New System.Windows.Forms.Label
		Label58 = New System.Windows.Forms.Label
		Label59 = New System.Windows.Forms.Label
		Label60 = New System.Windows.Forms.Label
		Frame8 = New System.Windows.Forms.GroupBox
		Next_Axis_2 = New System.Windows.Forms.Button
		DBoolean8 = New AxBelbeLia.AxDBoolean
		Label1 = New System.Windows.Forms.Label
		Label9 = New System.Windows.Forms.Label
		Label10 = New System.Windows.Forms.Label
		Label11 = New System.Windows.Forms.Label
		Label12 = New System.Windows.Forms.Label
		Label14 = New System.Windows.Forms.Label
		Label23 = New System.Windows.Forms.Label
		Label24 = New System.Windows.Forms.Label
		Label25 = New System.Windows.Forms.Label
		Label28 = New System.Windows.Forms.Label
		GroupBox6 = New System.Windows.Forms.GroupBox
		grp_SVON_logic_B_1 = New System.Windows.Forms.RadioButton
		grp_SVON_logic_B_0 = New System.Windows.Forms.RadioButton
		Move_Delay_2 = New System.Windows.Forms.TextBox
		Label30 = New System.Windows.Forms.Label
		Next_Card_2 = New System.Windows.Forms.Button
		GroupBox2 = New System.Windows.Forms.GroupBox
		Vel_S_Curve_2 = New System.Windows.Forms.RadioButton
		Vel_T_Curve_2 = New System.Windows.Forms.RadioButton
		Frame1 = New System.Windows.Forms.GroupBox
		S_Deceleration_2 = New System.Windows.Forms.TextBox
		S_Acceleration_2 = New System.Windows.Forms.TextBox
		Label31 = New System.Windows.Forms.Label
		Label32 = New System.Windows.Forms.Label
		Position2_1 = New System.Windows.Forms.TextBox
		Position2_2 = New System.Windows.Forms.TextBox
		Label36 = New System.Windows.Forms.Label
		Label37 = New System.Windows.Forms.Label
		cbo_Operation_Mode_2 = New System.Windows.Forms.ComboBox
		Distance2 = New System.Windows.Forms.TextBox
		Label40 = New System.Windows.Forms.Label
		T_Deceleration_2 = New System.Windows.Forms.TextBox
		T_Acceleration_2 = New System.Windows.Forms.TextBox
		Maximum_Velocity_2 = New System.Windows.Forms.TextBox
		Start_Velocity_2 = New System.Windows.Forms.TextBox
		_Frame5_1 = New System.Windows.Forms.GroupBox
		Repeat_Mode_ON_2 = New System.Windows.Forms.RadioButton
		Repeat_Mode_OFF_2 = New System.Windows.Forms.RadioButton
		Label41 = New System.Windows.Forms.Label
		Label61 = New System.Windows.Forms.Label
		Label62 = New System.Windows.Forms.Label
		Label63 = New System.Windows.Forms.Label
		Frame12 = New System.Windows.Forms.GroupBox
		Next_Axis_4 = New System.Windows.Forms.Button
		DBoolean10 = New AxBelbeLia.AxDBoolean
		Label64 = New System.Windows.Forms.Label
		Label65 = New System.Windows.Forms.Label
		Label66 = New System.Windows.Forms.Label
		Label67 = New System.Windows.Forms.Label
		Label68 = New System.Windows.Forms.Label
		Label69 = New System.Windows.Forms.Label
		Label70 = New System.Windows.Forms.Label
		Label71 = New System.Windows.Forms.Label
		Label72 = New System.Windows.Forms.Label
		Label73 = New System.Windows.Forms.Label
		GroupBox16 = New System.Windows.Forms.GroupBox
		grp_SVON_logic_D_1 = New System.Windows.Forms.RadioButton
		grp_SVON_logic_D_0 = New System.Windows.Forms.RadioButton
		Move_Delay_4 = New System.Windows.Forms.TextBox
		Label74 = New System.Windows.Forms.Label
		Next_Card_4 = New System.Windows.Forms.Button
		GroupBox17 = New System.Windows.Forms.GroupBox
		Vel_S_Curve_4 = New System.Windows.Forms.RadioButton
		Vel_T_Curve_4 = New System.Windows.Forms.RadioButton
		GroupBox18 = New System.Windows.Forms.GroupBox
		S_Deceleration_4 = New System.Windows.Forms.TextBox
		S_Acceleration_4 = New System.Windows.Forms.TextBox
		Label75 = New System.Windows.Forms.Label
		Label76 = New System.Windows.Forms.Label
		Position4_1 = New System.Windows.Forms.TextBox
		Position4_2 = New System.Windows.Forms.TextBox
		Label77 = New System.Windows.Forms.Label
		Label78 = New System.Windows.Forms.Label
		cbo_Operation_Mode_4 = New System.Windows.Forms.ComboBox
		Distance4 = New System.Windows.Forms.TextBox
		Label79 = New System.Windows.Forms.Label
		T_Deceleration_4 = New System.Windows.Forms.TextBox
		T_Acceleration_4 = New System.Windows.Forms.TextBox
		Maximum_Velocity_4 = New System.Windows.Forms.TextBox
		Start_Velocity_4 = New System.Windows.Forms.TextBox
		_Frame5_3 = New System.Windows.Forms.GroupBox
		Repeat_Mode_ON_4 = New System.Windows.Forms.RadioButton
		Repeat_Mode_OFF_4 = New System.Windows.Forms.RadioButton
		Label80 = New System.Windows.Forms.Label
		Label81 = New System.Windows.Forms.Label
		Label82 = New System.Windows.Forms.Label
		Label83 = New System.Windows.Forms.Label
		Button3 = New System.Windows.Forms.Button
		Button4 = New System.Windows.Forms.Button
		Frame3.SuspendLayout()
		Frame5.SuspendLayout()
		Frame4.SuspendLayout()
		CType(DChart1, System.ComponentModel.ISupportInitialize).BeginInit()
		Frame9.SuspendLayout()
		Frame2.SuspendLayout()
		Frame6.SuspendLayout()
		CType(DBoolean5, System.ComponentModel.ISupportInitialize).BeginInit()
		GroupBox5.SuspendLayout()
		GroupBox1.SuspendLayout()
		Frame11.SuspendLayout()
		_Frame5_0.SuspendLayout()
		Frame10.SuspendLayout()
		CType(DBoolean9, System.ComponentModel.ISupportInitialize).BeginInit()
		GroupBox8.SuspendLayout()
		GroupBox9.SuspendLayout()
		GroupBox10.SuspendLayout()
		_Frame5_2.SuspendLayout()
		Frame8.SuspendLayout()
		CType(DBoolean8, System.ComponentModel.ISupportInitialize).BeginInit()
		GroupBox6.SuspendLayout()
		GroupBox2.SuspendLayout()
		Frame1.SuspendLayout()
		_Frame5_1.SuspendLayout()
		Frame12.SuspendLayout()
		CType(DBoolean10, System.ComponentModel.ISupportInitialize).BeginInit()
		GroupBox16.SuspendLayout()
		GroupBox17.SuspendLayout()
		GroupBox18.SuspendLayout()
		_Frame5_3.SuspendLayout()
		Me.SuspendLayout()
		Timer1.Enabled = True
		Frame3.BackColor = System.Drawing.SystemColors.Control
		Frame3.Controls.Add(Label92)
		Frame3.Controls.Add(Label93)
		Frame3.Controls.Add(Label94)
		Frame3.Controls.Add(Label95)
		Frame3.Controls.Add(Frame5)
		Frame3.Controls.Add(Frame4)
		Frame3.Controls.Add(DChart1)
		Frame3.Controls.Add(Frame9)
		Frame3.Controls.Add(Frame2)
		Frame3.Controls.Add(Line2)
		Frame3.Controls.Add(Line1)
		Frame3.Controls.Add(Label21)
		Frame3.Controls.Add(Label20)
		Frame3.Controls.Add(Label7)
		Frame3.Controls.Add(Label6)
		Frame3.Controls.Add(Close_Renamed)
		Frame3.Font = New System.Drawing.Font("Arial", 12!, CType(System.Drawing.FontStyle.Underline Or System.Drawing.FontStyle.Bold, System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Frame3.ForeColor = System.Drawing.Color.FromArgb(CType(0, Byte), CType(0, Byte), CType(192, Byte))
		Frame3.Location = New System.Drawing.Point(16, 392)
		Frame3.Name = "Frame3"
		Frame3.RightToLeft = System.Windows.Forms.RightToLeft.No
		Frame3.Size = New System.Drawing.Size(625, 232)
		Frame3.TabIndex = 60
		Frame3.TabStop = False
		Frame3.Text = "Operate"
		Label92.BackColor = System.Drawing.Color.DarkOrange
		Label92.Location = New System.Drawing.Point(328, 40)
		Label92.Name = "Label92"
		Label92.Size = New System.Drawing.Size(32, 1)
		Label92.TabIndex = 95
		Label93.BackColor = System.Drawing.Color.Lime
		Label93.Location = New System.Drawing.Point(248, 40)
		Label93.Name = "Label93"
		Label93.Size = New System.Drawing.Size(32, 1)
		Label93.TabIndex = 96
		Label94.BackColor = System.Drawing.SystemColors.Control
		Label94.Cursor = System.Windows.Forms.Cursors.Default
		Label94.Font = New System.Drawing.Font("Arial", 7.5!, CType(System.Drawing.FontStyle.Bold, System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Label94.ForeColor = System.Drawing.Color.FromArgb(CType(0, Byte), CType(0, Byte), CType(192, Byte))
		Label94.Location = New System.Drawing.Point(208, 32)
		Label94.Name = "Label94"
		Label94.RightToLeft = System.Windows.Forms.RightToLeft.No
		Label94.Size = New System.Drawing.Size(41, 16)
		Label94.TabIndex = 94
		Label94.Text = "Axis 2 :"
		Label95.BackColor = System.Drawing.SystemColors.Control
		Label95.Cursor = System.Windows.Forms.Cursors.Default
		Label95.Font = New System.Drawing.Font("Arial", 7.5!, CType(System.Drawing.FontStyle.Bold, System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Label95.ForeColor = System.Drawing.Color.FromArgb(CType(0, Byte), CType(0, Byte), CType(192, Byte))
		Label95.Location = New System.Drawing.Point(288, 32)
		Label95.Name = "Label95"
		Label95.RightToLeft = System.Windows.Forms.RightToLeft.No
		Label95.Size = New System.Drawing.Size(41, 16)
		Label95.TabIndex = 93
		Label95.Text = "Axis 3 :"
		Frame5.BackColor = System.Drawing.SystemColors.Control
		Frame5.Controls.Add(Label88)
		Frame5.Controls.Add(Label89)
		Frame5.Controls.Add(Show_Vel_4)
		Frame5.Controls.Add(Command_Position_4)
		Frame5.Controls.Add(cmd_GO_DOWN_4)
		Frame5.Controls.Add(cmd_STOP_4)
		Frame5.Controls.Add(cmd_GO_UP_4)
		Frame5.Font = New System.Drawing.Font("Arial", 9.75!, CType(System.Drawing.FontStyle.Underline Or System.Drawing.FontStyle.Bold, System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Frame5.ForeColor = System.Drawing.Color.FromArgb(CType(0, Byte), CType(0, Byte), CType(192, Byte))
		Frame5.Location = New System.Drawing.Point(368, 176)
		Frame5.Name = "Frame5"
		Frame5.RightToLeft = System.Windows.Forms.RightToLeft.No
		Frame5.Size = New System.Drawing.Size(249, 56)
		Frame5.TabIndex = 92
		Frame5.TabStop = False
		Frame5.Text = "Axis 3"
		Label88.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Label88.ForeColor = System.Drawing.Color.Black
		Label88.Location = New System.Drawing.Point(136, 16)
		Label88.Name = "Label88"
		Label88.Size = New System.Drawing.Size(24, 12)
		Label88.TabIndex = 85
		Label88.Text = "Vel"
		Label89.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Label89.ForeColor = System.Drawing.Color.Black
		Label89.Location = New System.Drawing.Point(24, 16)
		Label89.Name = "Label89"
		Label89.Size = New System.Drawing.Size(32, 12)
		Label89.TabIndex = 84
		Label89.Text = "Pos"
		Show_Vel_4.AcceptsReturn = True
		Show_Vel_4.AutoSize = False
		Show_Vel_4.BackColor = System.Drawing.SystemColors.Window
		Show_Vel_4.Cursor = System.Windows.Forms.Cursors.IBeam
		Show_Vel_4.Enabled = False
		Show_Vel_4.ForeColor = System.Drawing.SystemColors.WindowText
		Show_Vel_4.Location = New System.Drawing.Point(160, 16)
		Show_Vel_4.MaxLength = 0
		Show_Vel_4.Name = "Show_Vel_4"
		Show_Vel_4.ReadOnly = True
		Show_Vel_4.RightToLeft = System.Windows.Forms.RightToLeft.No
		Show_Vel_4.Size = New System.Drawing.Size(72, 16)
		Show_Vel_4.TabIndex = 83
		Show_Vel_4.Text = ""
		Command_Position_4.AcceptsReturn = True
		Command_Position_4.AutoSize = False
		Command_Position_4.BackColor = System.Drawing.SystemColors.Window
		Command_Position_4.Cursor = System.Windows.Forms.Cursors.IBeam
		Command_Position_4.Enabled = False
		Command_Position_4.ForeColor = System.Drawing.SystemColors.WindowText
		Command_Position_4.Location = New System.Drawing.Point(56, 16)
		Command_Position_4.MaxLength = 0
		Command_Position_4.Name = "Command_Position_4"
		Command_Position_4.ReadOnly = True
		Command_Position_4.RightToLeft = System.Windows.Forms.RightToLeft.No
		Command_Position_4.Size = New System.Drawing.Size(72, 16)
		Command_Position_4.TabIndex = 82
		Command_Position_4.Text = ""
		cmd_GO_DOWN_4.BackColor = System.Drawing.SystemColors.Control
		cmd_GO_DOWN_4.Cursor = System.Windows.Forms.Cursors.Default
		cmd_GO_DOWN_4.Font = New System.Drawing.Font("Arial", 12.0!, CType(System.Drawing.FontStyle.Underline Or System.Drawing.FontStyle.Bold, System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		cmd_GO_DOWN_4.ForeColor = System.Drawing.SystemColors.ControlText
		cmd_GO_DOWN_4.Location = New System.Drawing.Point(176, 32)
		cmd_GO_DOWN_4.Name = "cmd_GO_DOWN_4"
		cmd_GO_DOWN_4.RightToLeft = System.Windows.Forms.RightToLeft.No
		cmd_GO_DOWN_4.Size = New System.Drawing.Size(64, 20)
		cmd_GO_DOWN_4.TabIndex = 77
		cmd_GO_DOWN_4.Text = "-  >>"
		cmd_STOP_4.BackColor = System.Drawing.SystemColors.Control
		cmd_STOP_4.Cursor = System.Windows.Forms.Cursors.Default
		cmd_STOP_4.Font = New System.Drawing.Font("Arial", 9.75!, CType(System.Drawing.FontStyle.Underline Or System.Drawing.FontStyle.Bold, System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		cmd_STOP_4.ForeColor = System.Drawing.SystemColors.ControlText
		cmd_STOP_4.Location = New System.Drawing.Point(96, 32)
		cmd_STOP_4.Name = "cmd_STOP_4"
		cmd_STOP_4.RightToLeft = System.Windows.Forms.RightToLeft.No
		cmd_STOP_4.Size = New System.Drawing.Size(64, 20)
		cmd_STOP_4.TabIndex = 76
		cmd_STOP_4.Text = "STOP"
		cmd_GO_UP_4.BackColor = System.Drawing.SystemColors.Control
		cmd_GO_UP_4.Cursor = System.Windows.Forms.Cursors.Default
		cmd_GO_UP_4.Font = New System.Drawing.Font("Arial", 12.0!, CType(System.Drawing.FontStyle.Underline Or System.Drawing.FontStyle.Bold, System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		cmd_GO_UP_4.ForeColor = System.Drawing.SystemColors.ControlText
		cmd_GO_UP_4.Location = New System.Drawing.Point(8, 32)
		cmd_GO_UP_4.Name = "cmd_GO_UP_4"
		cmd_GO_UP_4.RightToLeft = System.Windows.Forms.RightToLeft.No
		cmd_GO_UP_4.Size = New System.Drawing.Size(64, 20)
		cmd_GO_UP_4.TabIndex = 75
		cmd_GO_UP_4.Text = "<<  +"
		Frame4.BackColor = System.Drawing.SystemColors.Control
		Frame4.Controls.Add(Label86)
		Frame4.Controls.Add(Label87)
		Frame4.Controls.Add(Show_Vel_3)
		Frame4.Controls.Add(Command_Position_3)
		Frame4.Controls.Add(cmd_GO_DOWN_3)
		Frame4.Controls.Add(cmd_STOP_3)
		Frame4.Controls.Add(cmd_GO_UP_3)
		Frame4.Font = New System.Drawing.Font("Arial", 10.5!, CType(System.Drawing.FontStyle.Underline Or System.Drawing.FontStyle.Bold, System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Frame4.ForeColor = System.Drawing.Color.FromArgb(CType(0, Byte), CType(0, Byte), CType(192, Byte))
		Frame4.Location = New System.Drawing.Point(368, 120)
		Frame4.Name = "Frame4"
		Frame4.RightToLeft = System.Windows.Forms.RightToLeft.No
		Frame4.Size = New System.Drawing.Size(249, 56)
		Frame4.TabIndex = 91
		Frame4.TabStop = False
		Frame4.Text = "Axis 2"
		Label86.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Label86.ForeColor = System.Drawing.Color.Black
		Label86.Location = New System.Drawing.Point(136, 16)
		Label86.Name = "Label86"
		Label86.Size = New System.Drawing.Size(24, 12)
		Label86.TabIndex = 85
		Label86.Text = "Vel"
		Label87.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Label87.ForeColor = System.Drawing.Color.Black
		Label87.Location = New System.Drawing.Point(24, 16)
		Label87.Name = "Label87"
		Label87.Size = New System.Drawing.Size(32, 12)
		Label87.TabIndex = 84
		Label87.Text = "Pos"
		Show_Vel_3.AcceptsReturn = True
		Show_Vel_3.AutoSize = False
		Show_Vel_3.BackColor = System.Drawing.SystemColors.Window
		Show_Vel_3.Cursor = System.Windows.Forms.Cursors.IBeam
		Show_Vel_3.Enabled = False
		Show_Vel_3.ForeColor = System.Drawing.SystemColors.WindowText
		Show_Vel_3.Location = New System.Drawing.Point(160, 16)
		Show_Vel_3.MaxLength = 0
		Show_Vel_3.Name = "Show_Vel_3"
		Show_Vel_3.ReadOnly = True
		Show_Vel_3.RightToLeft = System.Windows.Forms.RightToLeft.No
		Show_Vel_3.Size = New System.Drawing.Size(72, 16)
		Show_Vel_3.TabIndex = 83
		Show_Vel_3.Text = ""
		Command_Position_3.AcceptsReturn = True
		Command_Position_3.AutoSize = False
		Command_Position_3.BackColor = System.Drawing.SystemColors.Window
		Command_Position_3.Cursor = System.Windows.Forms.Cursors.IBeam
		Command_Position_3.Enabled = False
		Command_Position_3.ForeColor = System.Drawing.SystemColors.WindowText
		Command_Position_3.Location = New System.Drawing.Point(56, 16)
		Command_Position_3.MaxLength = 0
		Command_Position_3.Name = "Command_Position_3"
		Command_Position_3.ReadOnly = True
		Command_Position_3.RightToLeft = System.Windows.Forms.RightToLeft.No
		Command_Position_3.Size = New System.Drawing.Size(72, 16)
		Command_Position_3.TabIndex = 82
		Command_Position_3.Text = ""
		cmd_GO_DOWN_3.BackColor = System.Drawing.SystemColors.Control
		cmd_GO_DOWN_3.Cursor = System.Windows.Forms.Cursors.Default
		cmd_GO_DOWN_3.Font = New System.Drawing.Font("Arial", 12.0!, CType(System.Drawing.FontStyle.Underline Or System.Drawing.FontStyle.Bold, System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		cmd_GO_DOWN_3.ForeColor = System.Drawing.SystemColors.ControlText
		cmd_GO_DOWN_3.Location = New System.Drawing.Point(176, 32)
		cmd_GO_DOWN_3.Name = "cmd_GO_DOWN_3"
		cmd_GO_DOWN_3.RightToLeft = System.Windows.Forms.RightToLeft.No
		cmd_GO_DOWN_3.Size = New System.Drawing.Size(64, 20)
		cmd_GO_DOWN_3.TabIndex = 77
		cmd_GO_DOWN_3.Text = "-  >>"
		cmd_STOP_3.BackColor = System.Drawing.SystemColors.Control
		cmd_STOP_3.Cursor = System.Windows.Forms.Cursors.Default
		cmd_STOP_3.Font = New System.Drawing.Font("Arial", 9.75!, CType(System.Drawing.FontStyle.Underline Or System.Drawing.FontStyle.Bold, System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		cmd_STOP_3.ForeColor = System.Drawing.SystemColors.ControlText
		cmd_STOP_3.Location = New System.Drawing.Point(96, 32)
		cmd_STOP_3.Name = "cmd_STOP_3"
		cmd_STOP_3.RightToLeft = System.Windows.Forms.RightToLeft.No
		cmd_STOP_3.Size = New System.Drawing.Size(64, 20)
		cmd_STOP_3.TabIndex = 76
		cmd_STOP_3.Text = "STOP"
		cmd_GO_UP_3.BackColor = System.Drawing.SystemColors.Control
		cmd_GO_UP_3.Cursor = System.Windows.Forms.Cursors.Default
		cmd_GO_UP_3.Font = New System.Drawing.Font("Arial", 12.0!, CType(System.Drawing.FontStyle.Underline Or System.Drawing.FontStyle.Bold, System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		cmd_GO_UP_3.ForeColor = System.Drawing.SystemColors.ControlText
		cmd_GO_UP_3.Location = New System.Drawing.Point(8, 32)
		cmd_GO_UP_3.Name = "cmd_GO_UP_3"
		cmd_GO_UP_3.RightToLeft = System.Windows.Forms.RightToLeft.No
		cmd_GO_UP_3.Size = New System.Drawing.Size(64, 20)
		cmd_GO_UP_3.TabIndex = 75
		cmd_GO_UP_3.Text = "<<  +"
		DChart1.ContainingControl = Me
		DChart1.Enabled = True
		DChart1.Location = New System.Drawing.Point(8, 48)
		DChart1.Name = "DChart1"
		DChart1.OcxState = CType(resources.GetObject("DChart1.OcxState"), System.Windows.Forms.AxHost.State)
		DChart1.Size = New System.Drawing.Size(352, 176)
		DChart1.TabIndex = 90
		Frame9.BackColor = System.Drawing.SystemColors.Control
		Frame9.Controls.Add(Label85)
		Frame9.Controls.Add(Label84)
		Frame9.Controls.Add(Show_Vel_1)
		Frame9.Controls.Add(Command_Position_1)
		Frame9.Controls.Add(cmd_GO_DOWN_1)
		Frame9.Controls.Add(cmd_STOP_1)
		Frame9.Controls.Add(cmd_GO_UP_1)
		Frame9.Font = New System.Drawing.Font("Arial", 9.75!, CType(System.Drawing.FontStyle.Underline Or System.Drawing.FontStyle.Bold, System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Frame9.ForeColor = System.Drawing.Color.FromArgb(CType(0, Byte), CType(0, Byte), CType(192, Byte))
		Frame9.Location = New System.Drawing.Point(368, 8)
		Frame9.Name = "Frame9"
		Frame9.RightToLeft = System.Windows.Forms.RightToLeft.No
		Frame9.Size = New System.Drawing.Size(249, 56)
		Frame9.TabIndex = 74
		Frame9.TabStop = False
		Frame9.Text = "Axis 0"
		Label85.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Label85.ForeColor = System.Drawing.Color.Black
		Label85.Location = New System.Drawing.Point(136, 16)
		Label85.Name = "Label85"
		Label85.Size = New System.Drawing.Size(24, 12)
		Label85.TabIndex = 85
		Label85.Text = "Vel"
		Label84.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Label84.ForeColor = System.Drawing.Color.Black
		Label84.Location = New System.Drawing.Point(24, 16)
		Label84.Name = "Label84"
		Label84.Size = New System.Drawing.Size(32, 12)
		Label84.TabIndex = 84
		Label84.Text = "Pos"
		Show_Vel_1.AcceptsReturn = True
		Show_Vel_1.AutoSize = False
		Show_Vel_1.BackColor = System.Drawing.SystemColors.Window
		Show_Vel_1.Cursor = System.Windows.Forms.Cursors.IBeam
		Show_Vel_1.Enabled = False
		Show_Vel_1.ForeColor = System.Drawing.SystemColors.WindowText
		Show_Vel_1.Location = New System.Drawing.Point(160, 16)
		Show_Vel_1.MaxLength = 0
		Show_Vel_1.Name = "Show_Vel_1"
		Show_Vel_1.ReadOnly = True
		Show_Vel_1.RightToLeft = System.Windows.Forms.RightToLeft.No
		Show_Vel_1.Size = New System.Drawing.Size(72, 16)
		Show_Vel_1.TabIndex = 83
		Show_Vel_1.Text = ""
		Command_Position_1.AcceptsReturn = True
		Command_Position_1.AutoSize = False
		Command_Position_1.BackColor = System.Drawing.SystemColors.Window
		Command_Position_1.Cursor = System.Windows.Forms.Cursors.IBeam
		Command_Position_1.Enabled = False
		Command_Position_1.ForeColor = System.Drawing.SystemColors.WindowText
		Command_Position_1.Location = New System.Drawing.Point(56, 16)
		Command_Position_1.MaxLength = 0
		Command_Position_1.Name = "Command_Position_1"
		Command_Position_1.ReadOnly = True
		Command_Position_1.RightToLeft = System.Windows.Forms.RightToLeft.No
		Command_Position_1.Size = New System.Drawing.Size(72, 16)
		Command_Position_1.TabIndex = 82
		Command_Position_1.Text = ""
		cmd_GO_DOWN_1.BackColor = System.Drawing.SystemColors.Control
		cmd_GO_DOWN_1.Cursor = System.Windows.Forms.Cursors.Default
		cmd_GO_DOWN_1.Font = New System.Drawing.Font("Arial", 12.0!, CType(System.Drawing.FontStyle.Underline Or System.Drawing.FontStyle.Bold, System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		cmd_GO_DOWN_1.ForeColor = System.Drawing.SystemColors.ControlText
		cmd_GO_DOWN_1.Location = New System.Drawing.Point(176, 32)
		cmd_GO_DOWN_1.Name = "cmd_GO_DOWN_1"
		cmd_GO_DOWN_1.RightToLeft = System.Windows.Forms.RightToLeft.No
		cmd_GO_DOWN_1.Size = New System.Drawing.Size(64, 20)
		cmd_GO_DOWN_1.TabIndex = 77
		cmd_GO_DOWN_1.Text = "-  >>"
		cmd_STOP_1.BackColor = System.Drawing.SystemColors.Control
		cmd_STOP_1.Cursor = System.Windows.Forms.Cursors.Default
		cmd_STOP_1.Font = New System.Drawing.Font("Arial", 9.75!, CType(System.Drawing.FontStyle.Underline Or System.Drawing.FontStyle.Bold, System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		cmd_STOP_1.ForeColor = System.Drawing.SystemColors.ControlText
		cmd_STOP_1.Location = New System.Drawing.Point(96, 32)
		cmd_STOP_1.Name = "cmd_STOP_1"
		cmd_STOP_1.RightToLeft = System.Windows.Forms.RightToLeft.No
		cmd_STOP_1.Size = New System.Drawing.Size(64, 20)
		cmd_STOP_1.TabIndex = 76
		cmd_STOP_1.Text = "STOP"
		cmd_GO_UP_1.BackColor = System.Drawing.SystemColors.Control
		cmd_GO_UP_1.Cursor = System.Windows.Forms.Cursors.Default
		cmd_GO_UP_1.Font = New System.Drawing.Font("Arial", 12.0!, CType(System.Drawing.FontStyle.Underline Or System.Drawing.FontStyle.Bold, System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		cmd_GO_UP_1.ForeColor = System.Drawing.SystemColors.ControlText
		cmd_GO_UP_1.Location = New System.Drawing.Point(8, 32)
		cmd_GO_UP_1.Name = "cmd_GO_UP_1"
		cmd_GO_UP_1.RightToLeft = System.Windows.Forms.RightToLeft.No
		cmd_GO_UP_1.Size = New System.Drawing.Size(64, 20)
		cmd_GO_UP_1.TabIndex = 75
		cmd_GO_UP_1.Text = "<<  +"
		Frame2.BackColor = System.Drawing.SystemColors.Control
		Frame2.Controls.Add(Label91)
		Frame2.Controls.Add(Label90)
		Frame2.Controls.Add(Show_Vel_2)
		Frame2.Controls.Add(Command_Position_2)
		Frame2.Controls.Add(cmd_GO_UP_2)
		Frame2.Controls.Add(cmd_STOP_2)
		Frame2.Controls.Add(cmd_GO_DOWN_2)
		Frame2.Font = New System.Drawing.Font("Arial", 10.5!, CType(System.Drawing.FontStyle.Underline Or System.Drawing.FontStyle.Bold, System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Frame2.ForeColor = System.Drawing.Color.FromArgb(CType(0, Byte), CType(0, Byte), CType(192, Byte))
		Frame2.Location = New System.Drawing.Point(368, 64)
		Frame2.Name = "Frame2"
		Frame2.RightToLeft = System.Windows.Forms.RightToLeft.No
		Frame2.Size = New System.Drawing.Size(249, 56)
		Frame2.TabIndex = 65
		Frame2.TabStop = False
		Frame2.Text = "Axis 1"
		Label91.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Label91.ForeColor = System.Drawing.Color.Black
		Label91.Location = New System.Drawing.Point(136, 16)
		Label91.Name = "Label91"
		Label91.Size = New System.Drawing.Size(24, 12)
		Label91.TabIndex = 86
		Label91.Text = "Vel"
		Label90.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Label90.ForeColor = System.Drawing.Color.Black
		Label90.Location = New System.Drawing.Point(24, 16)
		Label90.Name = "Label90"
		Label90.Size = New System.Drawing.Size(32, 12)
		Label90.TabIndex = 85
		Label90.Text = "Pos"
		Show_Vel_2.AcceptsReturn = True
		Show_Vel_2.AutoSize = False
		Show_Vel_2.BackColor = System.Drawing.SystemColors.Window
		Show_Vel_2.Cursor = System.Windows.Forms.Cursors.IBeam
		Show_Vel_2.Enabled = False
		Show_Vel_2.ForeColor = System.Drawing.SystemColors.WindowText
		Show_Vel_2.Location = New System.Drawing.Point(160, 16)
		Show_Vel_2.MaxLength = 0
		Show_Vel_2.Name = "Show_Vel_2"
		Show_Vel_2.RightToLeft = System.Windows.Forms.RightToLeft.No
		Show_Vel_2.Size = New System.Drawing.Size(72, 16)
		Show_Vel_2.TabIndex = 84
		Show_Vel_2.Text = ""
		Command_Position_2.AcceptsReturn = True
		Command_Position_2.AutoSize = False
		Command_Position_2.BackColor = System.Drawing.SystemColors.Window
		Command_Position_2.Cursor = System.Windows.Forms.Cursors.IBeam
		Command_Position_2.Enabled = False
		Command_Position_2.ForeColor = System.Drawing.SystemColors.WindowText
		Command_Position_2.Location = New System.Drawing.Point(56, 16)
		Command_Position_2.MaxLength = 0
		Command_Position_2.Name = "Command_Position_2"
		Command_Position_2.RightToLeft = System.Windows.Forms.RightToLeft.No
		Command_Position_2.Size = New System.Drawing.Size(72, 16)
		Command_Position_2.TabIndex = 83
		Command_Position_2.Text = ""
		cmd_GO_UP_2.BackColor = System.Drawing.SystemColors.Control
		cmd_GO_UP_2.Cursor = System.Windows.Forms.Cursors.Default
		cmd_GO_UP_2.Font = New System.Drawing.Font("Arial", 12.0!, CType(System.Drawing.FontStyle.Underline Or System.Drawing.FontStyle.Bold, System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		cmd_GO_UP_2.ForeColor = System.Drawing.SystemColors.ControlText
		cmd_GO_UP_2.Location = New System.Drawing.Point(8, 32)
		cmd_GO_UP_2.Name = "cmd_GO_UP_2"
		cmd_GO_UP_2.RightToLeft = System.Windows.Forms.RightToLeft.No
		cmd_GO_UP_2.Size = New System.Drawing.Size(64, 20)
		cmd_GO_UP_2.TabIndex = 68
		cmd_GO_UP_2.Text = "<<  +"
		cmd_STOP_2.BackColor = System.Drawing.SystemColors.Control
		cmd_STOP_2.Cursor = System.Windows.Forms.Cursors.Default
		cmd_STOP_2.Font = New System.Drawing.Font("Arial", 9.75!, CType(System.Drawing.FontStyle.Underline Or System.Drawing.FontStyle.Bold, System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		cmd_STOP_2.ForeColor = System.Drawing.SystemColors.ControlText
		cmd_STOP_2.Location = New System.Drawing.Point(96, 32)
		cmd_STOP_2.Name = "cmd_STOP_2"
		cmd_STOP_2.RightToLeft = System.Windows.Forms.RightToLeft.No
		cmd_STOP_2.Size = New System.Drawing.Size(64, 20)
		cmd_STOP_2.TabIndex = 67
		cmd_STOP_2.Text = "STOP"
		cmd_GO_DOWN_2.BackColor = System.Drawing.SystemColors.Control
		cmd_GO_DOWN_2.Cursor = System.Windows.Forms.Cursors.Default
		cmd_GO_DOWN_2.Font = New System.Drawing.Font("Arial", 12.0!, CType(System.Drawing.FontStyle.Underline Or System.Drawing.FontStyle.Bold, System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		cmd_GO_DOWN_2.ForeColor = System.Drawing.SystemColors.ControlText
		cmd_GO_DOWN_2.Location = New System.Drawing.Point(176, 32)
		cmd_GO_DOWN_2.Name = "cmd_GO_DOWN_2"
		cmd_GO_DOWN_2.RightToLeft = System.Windows.Forms.RightToLeft.No
		cmd_GO_DOWN_2.Size = New System.Drawing.Size(64, 20)
		cmd_GO_DOWN_2.TabIndex = 66
		cmd_GO_DOWN_2.Text = "-  >>"
		Line2.BackColor = System.Drawing.Color.Yellow
		Line2.Location = New System.Drawing.Point(328, 22)
		Line2.Name = "Line2"
		InitializeComponentPart2()
		InitializeComponentPart3()
		InitializeComponentPart4()
		InitializeComponentPart5()
		InitializeComponentPart6()

	End Sub

#End Region 
End Class
