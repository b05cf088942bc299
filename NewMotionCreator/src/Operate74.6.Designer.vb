Option Strict Off
Option Explicit On

Partial Friend Class Operate74
	Inherits System.Windows.Forms.Form
	'NOTE: laid out as Operate58 lays out the same controls (Operate58.2.Designer.vb).
	<System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.Frame12 = New System.Windows.Forms.GroupBox()
        Me.Show_Vel = New System.Windows.Forms.TextBox()
        Me.CMD_Show_Vel = New System.Windows.Forms.Button()
        Me._Label3_0 = New System.Windows.Forms.Label()
        Me.Frame11 = New System.Windows.Forms.GroupBox()
        Me.Text7 = New System.Windows.Forms.TextBox()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Frame3 = New System.Windows.Forms.GroupBox()
        Me.Text6 = New System.Windows.Forms.TextBox()
        Me.Set_Position_Bn = New System.Windows.Forms.Button()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.Frame2 = New System.Windows.Forms.GroupBox()
        Me.Text5_3 = New System.Windows.Forms.TextBox()
        Me.Text5_2 = New System.Windows.Forms.TextBox()
        Me.Text5_1 = New System.Windows.Forms.TextBox()
        Me.Command_Position = New System.Windows.Forms.TextBox()
        Me._Label2_8 = New System.Windows.Forms.Label()
        Me._Label2_7 = New System.Windows.Forms.Label()
        Me._Label2_6 = New System.Windows.Forms.Label()
        Me._Label2_5 = New System.Windows.Forms.Label()
        Me.Frame9 = New System.Windows.Forms.GroupBox()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.DBoolean4 = New AxBelbeLia.AxDBoolean()
        Me._Label1_0 = New System.Windows.Forms.Label()
        Me._Label1_1 = New System.Windows.Forms.Label()
        Me._Label1_2 = New System.Windows.Forms.Label()
        Me._Label1_3 = New System.Windows.Forms.Label()
        Me._Label1_4 = New System.Windows.Forms.Label()
        Me._Label1_5 = New System.Windows.Forms.Label()
        Me._Label1_6 = New System.Windows.Forms.Label()
        Me._Label1_7 = New System.Windows.Forms.Label()
        Me._Label1_8 = New System.Windows.Forms.Label()
        Me._Label1_9 = New System.Windows.Forms.Label()
        Me._Label3_1 = New System.Windows.Forms.Label()
        Me.Frame8 = New System.Windows.Forms.GroupBox()
        Me.CMD_Speed_Profile = New System.Windows.Forms.Button()
        Me.Move_Delay = New System.Windows.Forms.TextBox()
        Me.S_Deceleration = New System.Windows.Forms.TextBox()
        Me.S_Acceleration = New System.Windows.Forms.TextBox()
        Me.T_Deceleration = New System.Windows.Forms.TextBox()
        Me.T_Acceleration = New System.Windows.Forms.TextBox()
        Me.Maximum_Velocity = New System.Windows.Forms.TextBox()
        Me.Start_Velocity = New System.Windows.Forms.TextBox()
        Me._Label1_12 = New System.Windows.Forms.Label()
        Me._Label1_13 = New System.Windows.Forms.Label()
        Me.Decel_Label = New System.Windows.Forms.Label()
        Me.Label27 = New System.Windows.Forms.Label()
        Me.Accel_Label = New System.Windows.Forms.Label()
        Me.Label25 = New System.Windows.Forms.Label()
        Me.Label24 = New System.Windows.Forms.Label()
        Me._Frame6_1 = New System.Windows.Forms.GroupBox()
        Me.DBoolean2 = New AxBelbeLia.AxDBoolean()
        Me.Image1 = New System.Windows.Forms.PictureBox()
        Me.grp_SVON_logic = New System.Windows.Forms.GroupBox()
        Me.grp_SVON_logic_1 = New System.Windows.Forms.RadioButton()
        Me.grp_SVON_logic_0 = New System.Windows.Forms.RadioButton()
        Me.Play_Key2 = New System.Windows.Forms.Label()
        Me.Play_Key1 = New System.Windows.Forms.Label()
        Me.DBoolean3 = New AxBelbeLia.AxDBoolean()
        Me._Frame4_0 = New System.Windows.Forms.GroupBox()
        Me.GroupBox5 = New System.Windows.Forms.GroupBox()
        Me.Set_FA_Speed = New System.Windows.Forms.TextBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.DBoolean1 = New AxBelbeLia.AxDBoolean()
        Me.Check1 = New System.Windows.Forms.CheckBox()
        Me.Distance = New System.Windows.Forms.TextBox()
        Me.Position1 = New System.Windows.Forms.TextBox()
        Me.Position2 = New System.Windows.Forms.TextBox()
        Me.grp_Single_axis_move_profile = New System.Windows.Forms.GroupBox()
        Me.grp_Single_axis_move_profile_1 = New System.Windows.Forms.RadioButton()
        Me.grp_Single_axis_move_profile_0 = New System.Windows.Forms.RadioButton()
        Me.grp_Single_axis_move_repeat_mode = New System.Windows.Forms.GroupBox()
        Me.grp_Single_axis_move_repeat_mode_1 = New System.Windows.Forms.RadioButton()
        Me.grp_Single_axis_move_repeat_mode_0 = New System.Windows.Forms.RadioButton()
        Me._Label2_0 = New System.Windows.Forms.Label()
        Me.Label21 = New System.Windows.Forms.Label()
        Me.Label20 = New System.Windows.Forms.Label()
        Me.Label19 = New System.Windows.Forms.Label()
        Me.Label18 = New System.Windows.Forms.Label()
        Me.Label17 = New System.Windows.Forms.Label()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.Timer1 = New System.Windows.Forms.Timer(Me.components)
        Me._Label1_10 = New System.Windows.Forms.Label()
        Me.Next_Card = New System.Windows.Forms.Button()
        Me.Next_Axis = New System.Windows.Forms.Button()
        Me.Close_Renamed = New System.Windows.Forms.Button()
        Me.Save_Config = New System.Windows.Forms.Button()
        Me.Operate_Card_Label = New System.Windows.Forms.Label()
        Me.Operate_Axis_Label = New System.Windows.Forms.Label()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.DI_B = New AxBelbeLia.AxDBoolean()
        Me.DO_B_Set = New AxBelbeLia.AxDBoolean()
        Me.BN_SetCurity_Code = New System.Windows.Forms.Button()
        Me.Frame12.SuspendLayout()
        Me.Frame11.SuspendLayout()
        Me.Frame3.SuspendLayout()
        Me.Frame2.SuspendLayout()
        Me.Frame9.SuspendLayout()
        CType(Me.DBoolean4, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Frame8.SuspendLayout()
        Me._Frame6_1.SuspendLayout()
        CType(Me.DBoolean2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.grp_SVON_logic.SuspendLayout()
        CType(Me.DBoolean3, System.ComponentModel.ISupportInitialize).BeginInit()
        Me._Frame4_0.SuspendLayout()
        Me.GroupBox5.SuspendLayout()
        CType(Me.DBoolean1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.grp_Single_axis_move_profile.SuspendLayout()
        Me.grp_Single_axis_move_repeat_mode.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        CType(Me.DI_B, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DO_B_Set, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Frame12
        '
        Me.Frame12.BackColor = System.Drawing.SystemColors.Control
        Me.Frame12.Controls.Add(Me.Show_Vel)
        Me.Frame12.Controls.Add(Me.CMD_Show_Vel)
        Me.Frame12.Controls.Add(Me._Label3_0)
        Me.Frame12.Font = New System.Drawing.Font("Times New Roman", 12.0!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.World, CType(0, Byte))
        Me.Frame12.ForeColor = System.Drawing.SystemColors.Highlight
        Me.Frame12.Location = New System.Drawing.Point(8, 520)
        Me.Frame12.Name = "Frame12"
        Me.Frame12.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Frame12.Size = New System.Drawing.Size(192, 96)
        Me.Frame12.TabIndex = 75
        Me.Frame12.TabStop = False
        Me.Frame12.Text = "Velocity"
        '
        'Show_Vel
        '
        Me.Show_Vel.AcceptsReturn = True
        Me.Show_Vel.AutoSize = False
        Me.Show_Vel.BackColor = System.Drawing.SystemColors.Window
        Me.Show_Vel.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.Show_Vel.Font = New System.Drawing.Font("新細明體", 9.0!)
        Me.Show_Vel.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Show_Vel.Location = New System.Drawing.Point(16, 32)
        Me.Show_Vel.MaxLength = 0
        Me.Show_Vel.Name = "Show_Vel"
        Me.Show_Vel.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Show_Vel.Size = New System.Drawing.Size(112, 24)
        Me.Show_Vel.TabIndex = 82
        Me.Show_Vel.Text = "0"
        '
        'CMD_Show_Vel
        '
        Me.CMD_Show_Vel.BackColor = System.Drawing.SystemColors.Control
        Me.CMD_Show_Vel.Cursor = System.Windows.Forms.Cursors.Default
        Me.CMD_Show_Vel.ForeColor = System.Drawing.SystemColors.ControlText
        Me.CMD_Show_Vel.Location = New System.Drawing.Point(32, 64)
        Me.CMD_Show_Vel.Name = "CMD_Show_Vel"
        Me.CMD_Show_Vel.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.CMD_Show_Vel.Size = New System.Drawing.Size(123, 24)
        Me.CMD_Show_Vel.TabIndex = 77
        Me.CMD_Show_Vel.Text = "Show Curve"
        '
        '_Label3_0
        '
        Me._Label3_0.BackColor = System.Drawing.SystemColors.Control
        Me._Label3_0.Cursor = System.Windows.Forms.Cursors.Default
        Me._Label3_0.Font = New System.Drawing.Font("新細明體", 9.0!)
        Me._Label3_0.ForeColor = System.Drawing.SystemColors.ControlText
        Me._Label3_0.Location = New System.Drawing.Point(136, 40)
        Me._Label3_0.Name = "_Label3_0"
        Me._Label3_0.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Label3_0.Size = New System.Drawing.Size(36, 16)
        Me._Label3_0.TabIndex = 76
        Me._Label3_0.Text = "(PPS)"
        '
        'Frame11
        '
        Me.Frame11.BackColor = System.Drawing.SystemColors.Control
        Me.Frame11.Controls.Add(Me.Text7)
        Me.Frame11.Controls.Add(Me.Label5)
        Me.Frame11.Font = New System.Drawing.Font("Times New Roman", 12.0!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.World, CType(0, Byte))
        Me.Frame11.ForeColor = System.Drawing.SystemColors.Highlight
        Me.Frame11.Location = New System.Drawing.Point(8, 280)
        Me.Frame11.Name = "Frame11"
        Me.Frame11.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Frame11.Size = New System.Drawing.Size(192, 232)
        Me.Frame11.TabIndex = 66
        Me.Frame11.TabStop = False
        Me.Frame11.Text = "Axis Status"
        '
        '_Frame5_1
        '
        '
        'Button1
        '
        '
        'txtint_factor
        '
        '
        'labTimeOut_ms
        '
        '
        'labError_INT
        '
        '
        'labNormal_INT
        '
        '
        'INT_S
        '
        '
        'INT_B
        '
        '
        'INT_E
        '
        '
        'Text7
        '
        Me.Text7.AcceptsReturn = True
        Me.Text7.AutoSize = False
        Me.Text7.BackColor = System.Drawing.SystemColors.Window
        Me.Text7.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.Text7.Enabled = False
        Me.Text7.Font = New System.Drawing.Font("新細明體", 9.0!)
        Me.Text7.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Text7.Location = New System.Drawing.Point(8, 43)
        Me.Text7.MaxLength = 0
        Me.Text7.Name = "Text7"
        Me.Text7.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Text7.Size = New System.Drawing.Size(176, 22)
        Me.Text7.TabIndex = 89
        Me.Text7.Text = ""
        '
        'Label5
        '
        Me.Label5.BackColor = System.Drawing.SystemColors.Control
        Me.Label5.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label5.Font = New System.Drawing.Font("Times New Roman", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.World, CType(0, Byte))
        Me.Label5.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label5.Location = New System.Drawing.Point(8, 23)
        Me.Label5.Name = "Label5"
        Me.Label5.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label5.Size = New System.Drawing.Size(91, 20)
        Me.Label5.TabIndex = 74
        Me.Label5.Text = "Motion status:"
        '
        'Frame3
        '
        Me.Frame3.BackColor = System.Drawing.SystemColors.Control
        Me.Frame3.Controls.Add(Me.Text6)
        Me.Frame3.Controls.Add(Me.Set_Position_Bn)
        Me.Frame3.Controls.Add(Me.Label8)
        Me.Frame3.Font = New System.Drawing.Font("Times New Roman", 12.0!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.World, CType(0, Byte))
        Me.Frame3.ForeColor = System.Drawing.SystemColors.Highlight
        Me.Frame3.Location = New System.Drawing.Point(8, 200)
        Me.Frame3.Name = "Frame3"
        Me.Frame3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Frame3.Size = New System.Drawing.Size(184, 73)
        Me.Frame3.TabIndex = 63
        Me.Frame3.TabStop = False
        Me.Frame3.Text = "Set Position"
        '
        'Text6
        '
        Me.Text6.AcceptsReturn = True
        Me.Text6.AutoSize = False
        Me.Text6.BackColor = System.Drawing.SystemColors.Window
        Me.Text6.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.Text6.Font = New System.Drawing.Font("新細明體", 9.0!)
        Me.Text6.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Text6.Location = New System.Drawing.Point(62, 30)
        Me.Text6.MaxLength = 0
        Me.Text6.Name = "Text6"
        Me.Text6.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Text6.Size = New System.Drawing.Size(50, 27)
        Me.Text6.TabIndex = 87
        Me.Text6.Text = "0"
        '
        'Set_Position_Bn
        '
        Me.Set_Position_Bn.BackColor = System.Drawing.SystemColors.Control
        Me.Set_Position_Bn.Cursor = System.Windows.Forms.Cursors.Default
        Me.Set_Position_Bn.Font = New System.Drawing.Font("Times New Roman", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.World, CType(0, Byte))
        Me.Set_Position_Bn.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Set_Position_Bn.Location = New System.Drawing.Point(120, 23)
        Me.Set_Position_Bn.Name = "Set_Position_Bn"
        Me.Set_Position_Bn.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Set_Position_Bn.Size = New System.Drawing.Size(56, 38)
        Me.Set_Position_Bn.TabIndex = 64
        Me.Set_Position_Bn.Text = "Set Position"
        '
        'Label8
        '
        Me.Label8.BackColor = System.Drawing.SystemColors.Control
        Me.Label8.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label8.Font = New System.Drawing.Font("Times New Roman", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.World, CType(0, Byte))
        Me.Label8.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label8.Location = New System.Drawing.Point(8, 32)
        Me.Label8.Name = "Label8"
        Me.Label8.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label8.Size = New System.Drawing.Size(56, 20)
        Me.Label8.TabIndex = 65
        Me.Label8.Text = "Position :"
        '
        'Frame2
        '
        Me.Frame2.BackColor = System.Drawing.SystemColors.Control
        Me.Frame2.Controls.Add(Me.Text5_3)
        Me.Frame2.Controls.Add(Me.Text5_2)
        Me.Frame2.Controls.Add(Me.Text5_1)
        Me.Frame2.Controls.Add(Me.Command_Position)
        Me.Frame2.Controls.Add(Me._Label2_8)
        Me.Frame2.Controls.Add(Me._Label2_7)
        Me.Frame2.Controls.Add(Me._Label2_6)
        Me.Frame2.Controls.Add(Me._Label2_5)
        Me.Frame2.Font = New System.Drawing.Font("Times New Roman", 12.0!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.World, CType(0, Byte))
        Me.Frame2.ForeColor = System.Drawing.SystemColors.Highlight
        Me.Frame2.Location = New System.Drawing.Point(8, 46)
        Me.Frame2.Name = "Frame2"
        Me.Frame2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Frame2.Size = New System.Drawing.Size(184, 146)
        Me.Frame2.TabIndex = 58
        Me.Frame2.TabStop = False
        Me.Frame2.Text = "Position Status"
        '
        'Text5_3
        '
        Me.Text5_3.AcceptsReturn = True
        Me.Text5_3.AutoSize = False
        Me.Text5_3.BackColor = System.Drawing.SystemColors.Window
        Me.Text5_3.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.Text5_3.Enabled = False
        Me.Text5_3.Font = New System.Drawing.Font("新細明體", 9.0!)
        Me.Text5_3.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Text5_3.Location = New System.Drawing.Point(78, 116)
        Me.Text5_3.MaxLength = 0
        Me.Text5_3.Name = "Text5_3"
        Me.Text5_3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Text5_3.Size = New System.Drawing.Size(95, 21)
        Me.Text5_3.TabIndex = 86
        Me.Text5_3.Text = "0"
        '
        'Text5_2
        '
        Me.Text5_2.AcceptsReturn = True
        Me.Text5_2.AutoSize = False
        Me.Text5_2.BackColor = System.Drawing.SystemColors.Window
        Me.Text5_2.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.Text5_2.Enabled = False
        Me.Text5_2.Font = New System.Drawing.Font("新細明體", 9.0!)
        Me.Text5_2.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Text5_2.Location = New System.Drawing.Point(78, 86)
        Me.Text5_2.MaxLength = 0
        Me.Text5_2.Name = "Text5_2"
        Me.Text5_2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Text5_2.Size = New System.Drawing.Size(95, 22)
        Me.Text5_2.TabIndex = 85
        Me.Text5_2.Text = "0"
        '
        'Text5_1
        '
        Me.Text5_1.AcceptsReturn = True
        Me.Text5_1.AutoSize = False
        Me.Text5_1.BackColor = System.Drawing.SystemColors.Window
        Me.Text5_1.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.Text5_1.Enabled = False
        Me.Text5_1.Font = New System.Drawing.Font("新細明體", 9.0!)
        Me.Text5_1.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Text5_1.Location = New System.Drawing.Point(78, 56)
        Me.Text5_1.MaxLength = 0
        Me.Text5_1.Name = "Text5_1"
        Me.Text5_1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Text5_1.Size = New System.Drawing.Size(95, 22)
        Me.Text5_1.TabIndex = 84
        Me.Text5_1.Text = "0"
        '
        'Command_Position
        '
        Me.Command_Position.AcceptsReturn = True
        Me.Command_Position.AutoSize = False
        Me.Command_Position.BackColor = System.Drawing.SystemColors.Window
        Me.Command_Position.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.Command_Position.Enabled = False
        Me.Command_Position.Font = New System.Drawing.Font("新細明體", 9.0!)
        Me.Command_Position.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Command_Position.Location = New System.Drawing.Point(78, 26)
        Me.Command_Position.MaxLength = 0
        Me.Command_Position.Name = "Command_Position"
        Me.Command_Position.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Command_Position.Size = New System.Drawing.Size(95, 22)
        Me.Command_Position.TabIndex = 83
        Me.Command_Position.Text = "0"
        '
        '_Label2_8
        '
        Me._Label2_8.BackColor = System.Drawing.SystemColors.Control
        Me._Label2_8.Cursor = System.Windows.Forms.Cursors.Default
        Me._Label2_8.Font = New System.Drawing.Font("新細明體", 9.0!)
        Me._Label2_8.ForeColor = System.Drawing.SystemColors.ControlText
        Me._Label2_8.Location = New System.Drawing.Point(12, 30)
        Me._Label2_8.Name = "_Label2_8"
        Me._Label2_8.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Label2_8.Size = New System.Drawing.Size(61, 18)
        Me._Label2_8.TabIndex = 62
        Me._Label2_8.Text = "Command ="
        '
        '_Label2_7
        '
        Me._Label2_7.BackColor = System.Drawing.SystemColors.Control
        Me._Label2_7.Cursor = System.Windows.Forms.Cursors.Default
        Me._Label2_7.Font = New System.Drawing.Font("新細明體", 9.0!)
        Me._Label2_7.ForeColor = System.Drawing.SystemColors.ControlText
        Me._Label2_7.Location = New System.Drawing.Point(12, 58)
        Me._Label2_7.Name = "_Label2_7"
        Me._Label2_7.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Label2_7.Size = New System.Drawing.Size(61, 19)
        Me._Label2_7.TabIndex = 61
        Me._Label2_7.Text = "Feedback ="
        '
        '_Label2_6
        '
        Me._Label2_6.BackColor = System.Drawing.SystemColors.Control
        Me._Label2_6.Cursor = System.Windows.Forms.Cursors.Default
        Me._Label2_6.Font = New System.Drawing.Font("新細明體", 9.0!)
        Me._Label2_6.ForeColor = System.Drawing.SystemColors.ControlText
        Me._Label2_6.Location = New System.Drawing.Point(12, 87)
        Me._Label2_6.Name = "_Label2_6"
        Me._Label2_6.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Label2_6.Size = New System.Drawing.Size(61, 19)
        Me._Label2_6.TabIndex = 60
        Me._Label2_6.Text = "Pos Error ="
        '
        '_Label2_5
        '
        Me._Label2_5.BackColor = System.Drawing.SystemColors.Control
        Me._Label2_5.Cursor = System.Windows.Forms.Cursors.Default
        Me._Label2_5.Font = New System.Drawing.Font("新細明體", 9.0!)
        Me._Label2_5.ForeColor = System.Drawing.SystemColors.ControlText
        Me._Label2_5.Location = New System.Drawing.Point(12, 116)
        Me._Label2_5.Name = "_Label2_5"
        Me._Label2_5.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Label2_5.Size = New System.Drawing.Size(61, 18)
        Me._Label2_5.TabIndex = 59
        Me._Label2_5.Text = "Target Pos="
        '
        'Frame9
        '
        Me.Frame9.BackColor = System.Drawing.SystemColors.Control
        Me.Frame9.Controls.Add(Me.Label7)
        Me.Frame9.Controls.Add(Me.Label6)
        Me.Frame9.Controls.Add(Me.Label4)
        Me.Frame9.Controls.Add(Me.Label3)
        Me.Frame9.Controls.Add(Me.Label2)
        Me.Frame9.Controls.Add(Me.DBoolean4)
        Me.Frame9.Controls.Add(Me._Label1_0)
        Me.Frame9.Controls.Add(Me._Label1_1)
        Me.Frame9.Controls.Add(Me._Label1_2)
        Me.Frame9.Controls.Add(Me._Label1_3)
        Me.Frame9.Controls.Add(Me._Label1_4)
        Me.Frame9.Controls.Add(Me._Label1_5)
        Me.Frame9.Controls.Add(Me._Label1_6)
        Me.Frame9.Controls.Add(Me._Label1_7)
        Me.Frame9.Controls.Add(Me._Label1_8)
        Me.Frame9.Controls.Add(Me._Label1_9)
        Me.Frame9.Controls.Add(Me._Label3_1)
        Me.Frame9.Font = New System.Drawing.Font("Times New Roman", 12.0!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.World, CType(0, Byte))
        Me.Frame9.ForeColor = System.Drawing.SystemColors.Highlight
        Me.Frame9.Location = New System.Drawing.Point(624, 40)
        Me.Frame9.Name = "Frame9"
        Me.Frame9.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Frame9.Size = New System.Drawing.Size(112, 424)
        Me.Frame9.TabIndex = 43
        Me.Frame9.TabStop = False
        Me.Frame9.Text = "I/O Status"
        '
        'Label7
        '
        Me.Label7.BackColor = System.Drawing.SystemColors.Control
        Me.Label7.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label7.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label7.Location = New System.Drawing.Point(45, 312)
        Me.Label7.Name = "Label7"
        Me.Label7.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label7.Size = New System.Drawing.Size(47, 19)
        Me.Label7.TabIndex = 101
        Me.Label7.Text = "LTC"
        '
        'Label6
        '
        Me.Label6.BackColor = System.Drawing.SystemColors.Control
        Me.Label6.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label6.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label6.Location = New System.Drawing.Point(43, 285)
        Me.Label6.Name = "Label6"
        Me.Label6.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label6.Size = New System.Drawing.Size(47, 19)
        Me.Label6.TabIndex = 100
        Me.Label6.Text = "CLR"
        '
        'Label4
        '
        Me.Label4.BackColor = System.Drawing.SystemColors.Control
        Me.Label4.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label4.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label4.Location = New System.Drawing.Point(45, 208)
        Me.Label4.Name = "Label4"
        Me.Label4.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label4.Size = New System.Drawing.Size(47, 19)
        Me.Label4.TabIndex = 99
        Me.Label4.Text = "PCS"
        '
        'Label3
        '
        Me.Label3.BackColor = System.Drawing.SystemColors.Control
        Me.Label3.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label3.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label3.Location = New System.Drawing.Point(44, 180)
        Me.Label3.Name = "Label3"
        Me.Label3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label3.Size = New System.Drawing.Size(47, 16)
        Me.Label3.TabIndex = 98
        Me.Label3.Text = "EMG"
        '
        'Label2
        '
        Me.Label2.BackColor = System.Drawing.SystemColors.Control
        Me.Label2.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label2.Location = New System.Drawing.Point(44, 152)
        Me.Label2.Name = "Label2"
        Me.Label2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label2.Size = New System.Drawing.Size(47, 19)
        Me.Label2.TabIndex = 97
        Me.Label2.Text = "DIR"
        '
        'DBoolean4
        '
        Me.DBoolean4.ContainingControl = Me
        Me.DBoolean4.Enabled = True
        Me.DBoolean4.Location = New System.Drawing.Point(16, 24)
        Me.DBoolean4.Name = "DBoolean4"
        Me.DBoolean4.Size = New System.Drawing.Size(25, 392)
        Me.DBoolean4.TabIndex = 96
        '
        '_Label1_0
        '
        Me._Label1_0.BackColor = System.Drawing.SystemColors.Control
        Me._Label1_0.Cursor = System.Windows.Forms.Cursors.Default
        Me._Label1_0.ForeColor = System.Drawing.SystemColors.ControlText
        Me._Label1_0.Location = New System.Drawing.Point(44, 25)
        Me._Label1_0.Name = "_Label1_0"
        Me._Label1_0.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Label1_0.Size = New System.Drawing.Size(47, 20)
        Me._Label1_0.TabIndex = 54
        Me._Label1_0.Text = "RDY"
        '
        '_Label1_1
        '
        Me._Label1_1.BackColor = System.Drawing.SystemColors.Control
        Me._Label1_1.Cursor = System.Windows.Forms.Cursors.Default
        Me._Label1_1.ForeColor = System.Drawing.SystemColors.ControlText
        Me._Label1_1.Location = New System.Drawing.Point(44, 48)
        Me._Label1_1.Name = "_Label1_1"
        Me._Label1_1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Label1_1.Size = New System.Drawing.Size(47, 20)
        Me._Label1_1.TabIndex = 53
        Me._Label1_1.Text = "ALM"
        '
        '_Label1_2
        '
        Me._Label1_2.BackColor = System.Drawing.SystemColors.Control
        Me._Label1_2.Cursor = System.Windows.Forms.Cursors.Default
        Me._Label1_2.ForeColor = System.Drawing.SystemColors.ControlText
        Me._Label1_2.Location = New System.Drawing.Point(44, 80)
        Me._Label1_2.Name = "_Label1_2"
        Me._Label1_2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Label1_2.Size = New System.Drawing.Size(47, 20)
        Me._Label1_2.TabIndex = 52
        Me._Label1_2.Text = "+EL"
        '
        '_Label1_3
        '
        Me._Label1_3.BackColor = System.Drawing.SystemColors.Control
        Me._Label1_3.Cursor = System.Windows.Forms.Cursors.Default
        Me._Label1_3.ForeColor = System.Drawing.SystemColors.ControlText
        Me._Label1_3.Location = New System.Drawing.Point(44, 104)
        Me._Label1_3.Name = "_Label1_3"
        Me._Label1_3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Label1_3.Size = New System.Drawing.Size(47, 19)
        Me._Label1_3.TabIndex = 51
        Me._Label1_3.Text = "-EL"
        '
        '_Label1_4
        '
        Me._Label1_4.BackColor = System.Drawing.SystemColors.Control
        Me._Label1_4.Cursor = System.Windows.Forms.Cursors.Default
        Me._Label1_4.ForeColor = System.Drawing.SystemColors.ControlText
        Me._Label1_4.Location = New System.Drawing.Point(44, 128)
        Me._Label1_4.Name = "_Label1_4"
        Me._Label1_4.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Label1_4.Size = New System.Drawing.Size(47, 20)
        Me._Label1_4.TabIndex = 50
        Me._Label1_4.Text = "ORG"
        '
        '_Label1_5
        '
        Me._Label1_5.BackColor = System.Drawing.SystemColors.Control
        Me._Label1_5.Cursor = System.Windows.Forms.Cursors.Default
        Me._Label1_5.ForeColor = System.Drawing.SystemColors.ControlText
        Me._Label1_5.Location = New System.Drawing.Point(44, 232)
        Me._Label1_5.Name = "_Label1_5"
        Me._Label1_5.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Label1_5.Size = New System.Drawing.Size(47, 19)
        Me._Label1_5.TabIndex = 49
        Me._Label1_5.Text = "ERC"
        '
        '_Label1_6
        '
        Me._Label1_6.BackColor = System.Drawing.SystemColors.Control
        Me._Label1_6.Cursor = System.Windows.Forms.Cursors.Default
        Me._Label1_6.ForeColor = System.Drawing.SystemColors.ControlText
        Me._Label1_6.Location = New System.Drawing.Point(44, 256)
        Me._Label1_6.Name = "_Label1_6"
        Me._Label1_6.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Label1_6.Size = New System.Drawing.Size(47, 20)
        Me._Label1_6.TabIndex = 48
        Me._Label1_6.Text = "EZ"
        '
        '_Label1_7
        '
        Me._Label1_7.BackColor = System.Drawing.SystemColors.Control
        Me._Label1_7.Cursor = System.Windows.Forms.Cursors.Default
        Me._Label1_7.ForeColor = System.Drawing.SystemColors.ControlText
        Me._Label1_7.Location = New System.Drawing.Point(44, 336)
        Me._Label1_7.Name = "_Label1_7"
        Me._Label1_7.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Label1_7.Size = New System.Drawing.Size(47, 19)
        Me._Label1_7.TabIndex = 47
        Me._Label1_7.Text = "SD"
        '
        '_Label1_8
        '
        Me._Label1_8.BackColor = System.Drawing.SystemColors.Control
        Me._Label1_8.Cursor = System.Windows.Forms.Cursors.Default
        Me._Label1_8.ForeColor = System.Drawing.SystemColors.ControlText
        Me._Label1_8.Location = New System.Drawing.Point(44, 360)
        Me._Label1_8.Name = "_Label1_8"
        Me._Label1_8.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Label1_8.Size = New System.Drawing.Size(47, 20)
        Me._Label1_8.TabIndex = 46
        Me._Label1_8.Text = "INP"
        '
        '_Label1_9
        '
        Me._Label1_9.BackColor = System.Drawing.SystemColors.Control
        Me._Label1_9.Cursor = System.Windows.Forms.Cursors.Default
        Me._Label1_9.ForeColor = System.Drawing.SystemColors.ControlText
        Me._Label1_9.Location = New System.Drawing.Point(44, 387)
        Me._Label1_9.Name = "_Label1_9"
        Me._Label1_9.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Label1_9.Size = New System.Drawing.Size(52, 20)
        Me._Label1_9.TabIndex = 45
        Me._Label1_9.Text = "SVON"
        '
        '_Label3_1
        '
        Me._Label3_1.BackColor = System.Drawing.SystemColors.Control
        Me._Label3_1.Cursor = System.Windows.Forms.Cursors.Default
        Me._Label3_1.Font = New System.Drawing.Font("Times New Roman", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.World, CType(0, Byte))
        Me._Label3_1.ForeColor = System.Drawing.SystemColors.ControlText
        Me._Label3_1.Location = New System.Drawing.Point(26, 332)
        Me._Label3_1.Name = "_Label3_1"
        Me._Label3_1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Label3_1.Size = New System.Drawing.Size(25, 20)
        Me._Label3_1.TabIndex = 44
        '
        'Frame8
        '
        Me.Frame8.BackColor = System.Drawing.SystemColors.Control
        Me.Frame8.Controls.Add(Me.CMD_Speed_Profile)
        Me.Frame8.Controls.Add(Me.Move_Delay)
        Me.Frame8.Controls.Add(Me.S_Deceleration)
        Me.Frame8.Controls.Add(Me.S_Acceleration)
        Me.Frame8.Controls.Add(Me.T_Deceleration)
        Me.Frame8.Controls.Add(Me.T_Acceleration)
        Me.Frame8.Controls.Add(Me.Maximum_Velocity)
        Me.Frame8.Controls.Add(Me.Start_Velocity)
        Me.Frame8.Controls.Add(Me._Label1_12)
        Me.Frame8.Controls.Add(Me._Label1_13)
        Me.Frame8.Controls.Add(Me.Decel_Label)
        Me.Frame8.Controls.Add(Me.Label27)
        Me.Frame8.Controls.Add(Me.Accel_Label)
        Me.Frame8.Controls.Add(Me.Label25)
        Me.Frame8.Controls.Add(Me.Label24)
        Me.Frame8.Font = New System.Drawing.Font("Times New Roman", 12.0!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.World, CType(0, Byte))
        Me.Frame8.ForeColor = System.Drawing.SystemColors.Highlight
        Me.Frame8.Location = New System.Drawing.Point(208, 280)
        Me.Frame8.Name = "Frame8"
        Me.Frame8.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Frame8.Size = New System.Drawing.Size(408, 176)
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
        Me.CMD_Speed_Profile.Location = New System.Drawing.Point(264, 32)
        Me.CMD_Speed_Profile.Name = "CMD_Speed_Profile"
        Me.CMD_Speed_Profile.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.CMD_Speed_Profile.Size = New System.Drawing.Size(112, 40)
        Me.CMD_Speed_Profile.TabIndex = 79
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
        Me.Move_Delay.Location = New System.Drawing.Point(168, 136)
        Me.Move_Delay.MaxLength = 0
        Me.Move_Delay.Name = "Move_Delay"
        Me.Move_Delay.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Move_Delay.Size = New System.Drawing.Size(64, 22)
        Me.Move_Delay.TabIndex = 36
        Me.Move_Delay.Text = "0"
        '
        'S_Deceleration
        '
        Me.S_Deceleration.AcceptsReturn = True
        Me.S_Deceleration.AutoSize = False
        Me.S_Deceleration.BackColor = System.Drawing.SystemColors.Window
        Me.S_Deceleration.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.S_Deceleration.Font = New System.Drawing.Font("新細明體", 9.0!)
        Me.S_Deceleration.ForeColor = System.Drawing.SystemColors.WindowText
        Me.S_Deceleration.Location = New System.Drawing.Point(312, 104)
        Me.S_Deceleration.MaxLength = 0
        Me.S_Deceleration.Name = "S_Deceleration"
        Me.S_Deceleration.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.S_Deceleration.Size = New System.Drawing.Size(64, 22)
        Me.S_Deceleration.TabIndex = 35
        Me.S_Deceleration.Text = "0"
        '
        'S_Acceleration
        '
        Me.S_Acceleration.AcceptsReturn = True
        Me.S_Acceleration.AutoSize = False
        Me.S_Acceleration.BackColor = System.Drawing.SystemColors.Window
        Me.S_Acceleration.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.S_Acceleration.Font = New System.Drawing.Font("新細明體", 9.0!)
        Me.S_Acceleration.ForeColor = System.Drawing.SystemColors.WindowText
        Me.S_Acceleration.Location = New System.Drawing.Point(312, 80)
        Me.S_Acceleration.MaxLength = 0
        Me.S_Acceleration.Name = "S_Acceleration"
        Me.S_Acceleration.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.S_Acceleration.Size = New System.Drawing.Size(64, 22)
        Me.S_Acceleration.TabIndex = 34
        Me.S_Acceleration.Text = "0"
        '
        'T_Deceleration
        '
        Me.T_Deceleration.AcceptsReturn = True
        Me.T_Deceleration.AutoSize = False
        Me.T_Deceleration.BackColor = System.Drawing.SystemColors.Window
        Me.T_Deceleration.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.T_Deceleration.Font = New System.Drawing.Font("新細明體", 9.0!)
        Me.T_Deceleration.ForeColor = System.Drawing.SystemColors.WindowText
        Me.T_Deceleration.Location = New System.Drawing.Point(168, 104)
        Me.T_Deceleration.MaxLength = 0
        Me.T_Deceleration.Name = "T_Deceleration"
        Me.T_Deceleration.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.T_Deceleration.Size = New System.Drawing.Size(64, 22)
        Me.T_Deceleration.TabIndex = 33
        Me.T_Deceleration.Text = "0"
        '
        'T_Acceleration
        '
        Me.T_Acceleration.AcceptsReturn = True
        Me.T_Acceleration.AutoSize = False
        Me.T_Acceleration.BackColor = System.Drawing.SystemColors.Window
        Me.T_Acceleration.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.T_Acceleration.Font = New System.Drawing.Font("新細明體", 9.0!)
        Me.T_Acceleration.ForeColor = System.Drawing.SystemColors.WindowText
        Me.T_Acceleration.Location = New System.Drawing.Point(168, 80)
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
        Me.Maximum_Velocity.Location = New System.Drawing.Point(168, 56)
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
        '_Label1_12
        '
        Me._Label1_12.BackColor = System.Drawing.SystemColors.Control
        Me._Label1_12.Cursor = System.Windows.Forms.Cursors.Default
        Me._Label1_12.Font = New System.Drawing.Font("新細明體", 9.0!)
        Me._Label1_12.ForeColor = System.Drawing.SystemColors.ControlText
        Me._Label1_12.Location = New System.Drawing.Point(240, 88)
        Me._Label1_12.Name = "_Label1_12"
        Me._Label1_12.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Label1_12.Size = New System.Drawing.Size(97, 18)
        Me._Label1_12.TabIndex = 23
        Me._Label1_12.Text = "SVacc(pps) :"
        '
        '_Label1_13
        '
        Me._Label1_13.BackColor = System.Drawing.SystemColors.Control
        Me._Label1_13.Cursor = System.Windows.Forms.Cursors.Default
        Me._Label1_13.Font = New System.Drawing.Font("新細明體", 9.0!)
        Me._Label1_13.ForeColor = System.Drawing.SystemColors.ControlText
        Me._Label1_13.Location = New System.Drawing.Point(240, 112)
        Me._Label1_13.Name = "_Label1_13"
        Me._Label1_13.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Label1_13.Size = New System.Drawing.Size(97, 18)
        Me._Label1_13.TabIndex = 22
        Me._Label1_13.Text = "SVdec (pps) :"
        '
        'Decel_Label
        '
        Me.Decel_Label.BackColor = System.Drawing.SystemColors.Control
        Me.Decel_Label.Cursor = System.Windows.Forms.Cursors.Default
        Me.Decel_Label.Font = New System.Drawing.Font("Times New Roman", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.World, CType(0, Byte))
        Me.Decel_Label.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Decel_Label.Location = New System.Drawing.Point(24, 112)
        Me.Decel_Label.Name = "Decel_Label"
        Me.Decel_Label.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Decel_Label.Size = New System.Drawing.Size(105, 19)
        Me.Decel_Label.TabIndex = 16
        Me.Decel_Label.Text = "Decel. Time(sec) :"
        '
        'Label27
        '
        Me.Label27.BackColor = System.Drawing.SystemColors.Control
        Me.Label27.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label27.Font = New System.Drawing.Font("Times New Roman", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.World, CType(0, Byte))
        Me.Label27.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label27.Location = New System.Drawing.Point(24, 136)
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
        Me.Accel_Label.Font = New System.Drawing.Font("Times New Roman", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.World, CType(0, Byte))
        Me.Accel_Label.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Accel_Label.Location = New System.Drawing.Point(24, 80)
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
        Me.Label25.Font = New System.Drawing.Font("Times New Roman", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.World, CType(0, Byte))
        Me.Label25.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label25.Location = New System.Drawing.Point(24, 56)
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
        Me.Label24.Font = New System.Drawing.Font("Times New Roman", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.World, CType(0, Byte))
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
        Me._Frame6_1.Controls.Add(Me.DBoolean2)
        Me._Frame6_1.Controls.Add(Me.Image1)
        Me._Frame6_1.Controls.Add(Me.grp_SVON_logic)
        Me._Frame6_1.Controls.Add(Me.Play_Key2)
        Me._Frame6_1.Controls.Add(Me.Play_Key1)
        Me._Frame6_1.Controls.Add(Me.DBoolean3)
        Me._Frame6_1.Font = New System.Drawing.Font("Times New Roman", 12.0!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.World, CType(0, Byte))
        Me._Frame6_1.ForeColor = System.Drawing.SystemColors.Highlight
        Me._Frame6_1.Location = New System.Drawing.Point(312, 462)
        Me._Frame6_1.Name = "_Frame6_1"
        Me._Frame6_1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Frame6_1.Size = New System.Drawing.Size(304, 151)
        Me._Frame6_1.TabIndex = 17
        Me._Frame6_1.TabStop = False
        Me._Frame6_1.Text = "Play key"
        '
        'DBoolean2
        '
        Me.DBoolean2.ContainingControl = Me
        Me.DBoolean2.Enabled = True
        Me.DBoolean2.Location = New System.Drawing.Point(24, 96)
        Me.DBoolean2.Name = "DBoolean2"
        Me.DBoolean2.Size = New System.Drawing.Size(181, 48)
        Me.DBoolean2.TabIndex = 100
        '
        'Image1
        '
        Me.Image1.Cursor = System.Windows.Forms.Cursors.Default
        Me.Image1.Location = New System.Drawing.Point(224, 16)
        Me.Image1.Name = "Image1"
        Me.Image1.Size = New System.Drawing.Size(65, 66)
        Me.Image1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.Image1.TabIndex = 99
        Me.Image1.TabStop = False
        '
        'grp_SVON_logic
        '
        Me.grp_SVON_logic.BackColor = System.Drawing.SystemColors.Control
        Me.grp_SVON_logic.Controls.Add(Me.grp_SVON_logic_1)
        Me.grp_SVON_logic.Controls.Add(Me.grp_SVON_logic_0)
        Me.grp_SVON_logic.Font = New System.Drawing.Font("Times New Roman", 9.75!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.World, CType(0, Byte))
        Me.grp_SVON_logic.ForeColor = System.Drawing.SystemColors.ControlText
        Me.grp_SVON_logic.Location = New System.Drawing.Point(16, 23)
        Me.grp_SVON_logic.Name = "grp_SVON_logic"
        Me.grp_SVON_logic.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.grp_SVON_logic.Size = New System.Drawing.Size(204, 41)
        Me.grp_SVON_logic.TabIndex = 37
        Me.grp_SVON_logic.TabStop = False
        Me.grp_SVON_logic.Text = "Servo On"
        '
        'grp_SVON_logic_1
        '
        Me.grp_SVON_logic_1.BackColor = System.Drawing.SystemColors.Control
        Me.grp_SVON_logic_1.Cursor = System.Windows.Forms.Cursors.Default
        Me.grp_SVON_logic_1.Font = New System.Drawing.Font("Times New Roman", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.World, CType(0, Byte))
        Me.grp_SVON_logic_1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.grp_SVON_logic_1.Location = New System.Drawing.Point(104, 21)
        Me.grp_SVON_logic_1.Name = "grp_SVON_logic_1"
        Me.grp_SVON_logic_1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.grp_SVON_logic_1.Size = New System.Drawing.Size(53, 15)
        Me.grp_SVON_logic_1.TabIndex = 39
        Me.grp_SVON_logic_1.TabStop = True
        Me.grp_SVON_logic_1.Text = "Low"
        '
        'grp_SVON_logic_0
        '
        Me.grp_SVON_logic_0.BackColor = System.Drawing.SystemColors.Control
        Me.grp_SVON_logic_0.Cursor = System.Windows.Forms.Cursors.Default
        Me.grp_SVON_logic_0.Font = New System.Drawing.Font("Times New Roman", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.World, CType(0, Byte))
        Me.grp_SVON_logic_0.ForeColor = System.Drawing.SystemColors.ControlText
        Me.grp_SVON_logic_0.Location = New System.Drawing.Point(14, 21)
        Me.grp_SVON_logic_0.Name = "grp_SVON_logic_0"
        Me.grp_SVON_logic_0.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.grp_SVON_logic_0.Size = New System.Drawing.Size(53, 15)
        Me.grp_SVON_logic_0.TabIndex = 38
        Me.grp_SVON_logic_0.TabStop = True
        Me.grp_SVON_logic_0.Text = "High"
        '
        'Play_Key2
        '
        Me.Play_Key2.BackColor = System.Drawing.SystemColors.Control
        Me.Play_Key2.Cursor = System.Windows.Forms.Cursors.Default
        Me.Play_Key2.Font = New System.Drawing.Font("Times New Roman", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.World, CType(0, Byte))
        Me.Play_Key2.ForeColor = System.Drawing.SystemColors.Highlight
        Me.Play_Key2.Location = New System.Drawing.Point(112, 78)
        Me.Play_Key2.Name = "Play_Key2"
        Me.Play_Key2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Play_Key2.Size = New System.Drawing.Size(97, 20)
        Me.Play_Key2.TabIndex = 41
        Me.Play_Key2.Text = "Move to Position2"
        Me.Play_Key2.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'Play_Key1
        '
        Me.Play_Key1.BackColor = System.Drawing.SystemColors.Control
        Me.Play_Key1.Cursor = System.Windows.Forms.Cursors.Default
        Me.Play_Key1.Font = New System.Drawing.Font("Times New Roman", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.World, CType(0, Byte))
        Me.Play_Key1.ForeColor = System.Drawing.SystemColors.Highlight
        Me.Play_Key1.Location = New System.Drawing.Point(16, 78)
        Me.Play_Key1.Name = "Play_Key1"
        Me.Play_Key1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Play_Key1.Size = New System.Drawing.Size(97, 19)
        Me.Play_Key1.TabIndex = 18
        Me.Play_Key1.Text = "Move to Position1"
        Me.Play_Key1.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'DBoolean3
        '
        Me.DBoolean3.ContainingControl = Me
        Me.DBoolean3.Enabled = True
        Me.DBoolean3.Location = New System.Drawing.Point(232, 85)
        Me.DBoolean3.Name = "DBoolean3"
        Me.DBoolean3.Size = New System.Drawing.Size(53, 61)
        Me.DBoolean3.TabIndex = 94
        '
        '_Frame4_0
        '
        Me._Frame4_0.BackColor = System.Drawing.SystemColors.Control
        Me._Frame4_0.Controls.Add(Me.GroupBox5)
        Me._Frame4_0.Controls.Add(Me.DBoolean1)
        Me._Frame4_0.Controls.Add(Me.Check1)
        Me._Frame4_0.Controls.Add(Me.Distance)
        Me._Frame4_0.Controls.Add(Me.Position1)
        Me._Frame4_0.Controls.Add(Me.Position2)
        Me._Frame4_0.Controls.Add(Me.grp_Single_axis_move_profile)
        Me._Frame4_0.Controls.Add(Me.grp_Single_axis_move_repeat_mode)
        Me._Frame4_0.Controls.Add(Me._Label2_0)
        Me._Frame4_0.Controls.Add(Me.Label21)
        Me._Frame4_0.Controls.Add(Me.Label20)
        Me._Frame4_0.Controls.Add(Me.Label19)
        Me._Frame4_0.Controls.Add(Me.Label18)
        Me._Frame4_0.Controls.Add(Me.Label17)
        Me._Frame4_0.Controls.Add(Me.Label16)
        Me._Frame4_0.Controls.Add(Me.Label15)
        Me._Frame4_0.Font = New System.Drawing.Font("Times New Roman", 12.0!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.World, CType(0, Byte))
        Me._Frame4_0.ForeColor = System.Drawing.SystemColors.Highlight
        Me._Frame4_0.Location = New System.Drawing.Point(208, 46)
        Me._Frame4_0.Name = "_Frame4_0"
        Me._Frame4_0.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Frame4_0.Size = New System.Drawing.Size(408, 226)
        Me._Frame4_0.TabIndex = 1
        Me._Frame4_0.TabStop = False
        Me._Frame4_0.Text = "Operation Mode"
        '
        'GroupBox5
        '
        Me.GroupBox5.BackColor = System.Drawing.SystemColors.Control
        Me.GroupBox5.Controls.Add(Me.Set_FA_Speed)
        Me.GroupBox5.Controls.Add(Me.Label1)
        Me.GroupBox5.Font = New System.Drawing.Font("Times New Roman", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.World, CType(0, Byte))
        Me.GroupBox5.ForeColor = System.Drawing.Color.Green
        Me.GroupBox5.Location = New System.Drawing.Point(280, 128)
        Me.GroupBox5.Name = "GroupBox5"
        Me.GroupBox5.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.GroupBox5.Size = New System.Drawing.Size(112, 80)
        Me.GroupBox5.TabIndex = 98
        Me.GroupBox5.TabStop = False
        Me.GroupBox5.Text = "set_fa_speed"
        '
        'Set_FA_Speed
        '
        Me.Set_FA_Speed.AcceptsReturn = True
        Me.Set_FA_Speed.AutoSize = False
        Me.Set_FA_Speed.BackColor = System.Drawing.SystemColors.Window
        Me.Set_FA_Speed.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.Set_FA_Speed.Font = New System.Drawing.Font("Times New Roman", 9.0!)
        Me.Set_FA_Speed.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Set_FA_Speed.Location = New System.Drawing.Point(20, 48)
        Me.Set_FA_Speed.MaxLength = 0
        Me.Set_FA_Speed.Name = "Set_FA_Speed"
        Me.Set_FA_Speed.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Set_FA_Speed.Size = New System.Drawing.Size(72, 22)
        Me.Set_FA_Speed.TabIndex = 46
        Me.Set_FA_Speed.Text = ""
        '
        'Label1
        '
        Me.Label1.BackColor = System.Drawing.SystemColors.Control
        Me.Label1.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label1.Font = New System.Drawing.Font("Times New Roman", 9.0!)
        Me.Label1.ForeColor = System.Drawing.Color.Green
        Me.Label1.Location = New System.Drawing.Point(24, 27)
        Me.Label1.Name = "Label1"
        Me.Label1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label1.Size = New System.Drawing.Size(64, 22)
        Me.Label1.TabIndex = 47
        Me.Label1.Text = "FA_Speed"
        '
        'DBoolean1
        '
        Me.DBoolean1.ContainingControl = Me
        Me.DBoolean1.Enabled = True
        Me.DBoolean1.Location = New System.Drawing.Point(24, 56)
        Me.DBoolean1.Name = "DBoolean1"
        Me.DBoolean1.Size = New System.Drawing.Size(301, 38)
        Me.DBoolean1.TabIndex = 97
        '
        'Check1
        '
        Me.Check1.BackColor = System.Drawing.SystemColors.Control
        Me.Check1.Cursor = System.Windows.Forms.Cursors.Default
        Me.Check1.Font = New System.Drawing.Font("新細明體", 9.0!)
        Me.Check1.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Check1.Location = New System.Drawing.Point(288, 112)
        Me.Check1.Name = "Check1"
        Me.Check1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Check1.Size = New System.Drawing.Size(49, 20)
        Me.Check1.TabIndex = 96
        Me.Check1.Text = "ATU"
        '
        'Distance
        '
        Me.Distance.AcceptsReturn = True
        Me.Distance.AutoSize = False
        Me.Distance.BackColor = System.Drawing.SystemColors.Window
        Me.Distance.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.Distance.Font = New System.Drawing.Font("新細明體", 9.0!)
        Me.Distance.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Distance.Location = New System.Drawing.Point(88, 136)
        Me.Distance.MaxLength = 0
        Me.Distance.Name = "Distance"
        Me.Distance.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Distance.Size = New System.Drawing.Size(58, 22)
        Me.Distance.TabIndex = 29
        Me.Distance.Text = "0"
        '
        'Position1
        '
        Me.Position1.AcceptsReturn = True
        Me.Position1.AutoSize = False
        Me.Position1.BackColor = System.Drawing.SystemColors.Window
        Me.Position1.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.Position1.Font = New System.Drawing.Font("新細明體", 9.0!)
        Me.Position1.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Position1.Location = New System.Drawing.Point(16, 136)
        Me.Position1.MaxLength = 0
        Me.Position1.Name = "Position1"
        Me.Position1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Position1.Size = New System.Drawing.Size(58, 22)
        Me.Position1.TabIndex = 28
        Me.Position1.Text = "0"
        '
        'Position2
        '
        Me.Position2.AcceptsReturn = True
        Me.Position2.AutoSize = False
        Me.Position2.BackColor = System.Drawing.SystemColors.Window
        Me.Position2.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.Position2.Font = New System.Drawing.Font("新細明體", 9.0!)
        Me.Position2.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Position2.Location = New System.Drawing.Point(16, 184)
        Me.Position2.MaxLength = 0
        Me.Position2.Name = "Position2"
        Me.Position2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Position2.Size = New System.Drawing.Size(58, 22)
        Me.Position2.TabIndex = 27
        Me.Position2.Text = "0"
        '
        'grp_Single_axis_move_profile
        '
        Me.grp_Single_axis_move_profile.BackColor = System.Drawing.SystemColors.Control
        Me.grp_Single_axis_move_profile.Controls.Add(Me.grp_Single_axis_move_profile_1)
        Me.grp_Single_axis_move_profile.Controls.Add(Me.grp_Single_axis_move_profile_0)
        Me.grp_Single_axis_move_profile.Font = New System.Drawing.Font("Times New Roman", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.World, CType(0, Byte))
        Me.grp_Single_axis_move_profile.ForeColor = System.Drawing.SystemColors.ControlText
        Me.grp_Single_axis_move_profile.Location = New System.Drawing.Point(88, 168)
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
        Me.grp_Single_axis_move_repeat_mode.Font = New System.Drawing.Font("Times New Roman", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.World, CType(0, Byte))
        Me.grp_Single_axis_move_repeat_mode.ForeColor = System.Drawing.SystemColors.ControlText
        Me.grp_Single_axis_move_repeat_mode.Location = New System.Drawing.Point(168, 112)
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
        '_Label2_0
        '
        Me._Label2_0.BackColor = System.Drawing.SystemColors.Control
        Me._Label2_0.Cursor = System.Windows.Forms.Cursors.Default
        Me._Label2_0.Font = New System.Drawing.Font("Times New Roman", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.World, CType(0, Byte))
        Me._Label2_0.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me._Label2_0.Location = New System.Drawing.Point(272, 21)
        Me._Label2_0.Name = "_Label2_0"
        Me._Label2_0.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Label2_0.Size = New System.Drawing.Size(41, 38)
        Me._Label2_0.TabIndex = 42
        Me._Label2_0.Text = "Home Mode"
        Me._Label2_0.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'Label21
        '
        Me.Label21.BackColor = System.Drawing.SystemColors.Control
        Me.Label21.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label21.Font = New System.Drawing.Font("Times New Roman", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.World, CType(0, Byte))
        Me.Label21.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label21.Location = New System.Drawing.Point(200, 21)
        Me.Label21.Name = "Label21"
        Me.Label21.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label21.Size = New System.Drawing.Size(68, 38)
        Me.Label21.TabIndex = 10
        Me.Label21.Text = "Manual Pulser Move"
        Me.Label21.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'Label20
        '
        Me.Label20.BackColor = System.Drawing.SystemColors.Control
        Me.Label20.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label20.Font = New System.Drawing.Font("Times New Roman", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.World, CType(0, Byte))
        Me.Label20.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label20.Location = New System.Drawing.Point(160, 21)
        Me.Label20.Name = "Label20"
        Me.Label20.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label20.Size = New System.Drawing.Size(33, 38)
        Me.Label20.TabIndex = 9
        Me.Label20.Text = "Cont. Move"
        Me.Label20.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'Label19
        '
        Me.Label19.BackColor = System.Drawing.SystemColors.Control
        Me.Label19.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label19.Font = New System.Drawing.Font("Times New Roman", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.World, CType(0, Byte))
        Me.Label19.ForeColor = System.Drawing.Color.Red
        Me.Label19.Location = New System.Drawing.Point(24, 160)
        Me.Label19.Name = "Label19"
        Me.Label19.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label19.Size = New System.Drawing.Size(57, 19)
        Me.Label19.TabIndex = 8
        Me.Label19.Text = "Position2"
        '
        'Label18
        '
        Me.Label18.BackColor = System.Drawing.SystemColors.Control
        Me.Label18.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label18.Font = New System.Drawing.Font("Times New Roman", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.World, CType(0, Byte))
        Me.Label18.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Label18.Location = New System.Drawing.Point(88, 112)
        Me.Label18.Name = "Label18"
        Me.Label18.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label18.Size = New System.Drawing.Size(57, 20)
        Me.Label18.TabIndex = 7
        Me.Label18.Text = "Distance"
        '
        'Label17
        '
        Me.Label17.BackColor = System.Drawing.SystemColors.Control
        Me.Label17.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label17.Font = New System.Drawing.Font("Times New Roman", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.World, CType(0, Byte))
        Me.Label17.ForeColor = System.Drawing.Color.Red
        Me.Label17.Location = New System.Drawing.Point(24, 112)
        Me.Label17.Name = "Label17"
        Me.Label17.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label17.Size = New System.Drawing.Size(57, 20)
        Me.Label17.TabIndex = 6
        Me.Label17.Text = "Position1"
        '
        'Label16
        '
        Me.Label16.BackColor = System.Drawing.SystemColors.Control
        Me.Label16.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label16.Font = New System.Drawing.Font("Times New Roman", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.World, CType(0, Byte))
        Me.Label16.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Label16.Location = New System.Drawing.Point(88, 21)
        Me.Label16.Name = "Label16"
        Me.Label16.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label16.Size = New System.Drawing.Size(49, 38)
        Me.Label16.TabIndex = 5
        Me.Label16.Text = "Relative Mode"
        Me.Label16.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'Label15
        '
        Me.Label15.BackColor = System.Drawing.SystemColors.Control
        Me.Label15.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label15.Font = New System.Drawing.Font("Times New Roman", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.World, CType(0, Byte))
        Me.Label15.ForeColor = System.Drawing.Color.Red
        Me.Label15.Location = New System.Drawing.Point(32, 21)
        Me.Label15.Name = "Label15"
        Me.Label15.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label15.Size = New System.Drawing.Size(49, 38)
        Me.Label15.TabIndex = 4
        Me.Label15.Text = "Absolute Mode"
        Me.Label15.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'Timer1
        '
        Me.Timer1.Enabled = True
        '
        '_Label1_10
        '
        Me._Label1_10.BackColor = System.Drawing.SystemColors.Control
        Me._Label1_10.Cursor = System.Windows.Forms.Cursors.Default
        Me._Label1_10.Font = New System.Drawing.Font("Times New Roman", 18.0!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.World, CType(0, Byte))
        Me._Label1_10.ForeColor = System.Drawing.SystemColors.Desktop
        Me._Label1_10.Location = New System.Drawing.Point(8, 0)
        Me._Label1_10.Name = "_Label1_10"
        Me._Label1_10.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Label1_10.Size = New System.Drawing.Size(112, 38)
        Me._Label1_10.TabIndex = 97
        Me._Label1_10.Text = "PCI-8174"
        '
        'Next_Card
        '
        Me.Next_Card.BackColor = System.Drawing.SystemColors.Control
        Me.Next_Card.Cursor = System.Windows.Forms.Cursors.Default
        Me.Next_Card.Font = New System.Drawing.Font("Times New Roman", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.World, CType(0, Byte))
        Me.Next_Card.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Next_Card.Location = New System.Drawing.Point(624, 480)
        Me.Next_Card.Name = "Next_Card"
        Me.Next_Card.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Next_Card.Size = New System.Drawing.Size(112, 32)
        Me.Next_Card.TabIndex = 102
        Me.Next_Card.Text = "Next Card"
        '
        'Next_Axis
        '
        Me.Next_Axis.BackColor = System.Drawing.SystemColors.Control
        Me.Next_Axis.Cursor = System.Windows.Forms.Cursors.Default
        Me.Next_Axis.Font = New System.Drawing.Font("Times New Roman", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.World, CType(0, Byte))
        Me.Next_Axis.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Next_Axis.Location = New System.Drawing.Point(624, 528)
        Me.Next_Axis.Name = "Next_Axis"
        Me.Next_Axis.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Next_Axis.Size = New System.Drawing.Size(112, 32)
        Me.Next_Axis.TabIndex = 101
        Me.Next_Axis.Text = "Next Axis"
        '
        'Close_Renamed
        '
        Me.Close_Renamed.BackColor = System.Drawing.SystemColors.Control
        Me.Close_Renamed.Cursor = System.Windows.Forms.Cursors.Default
        Me.Close_Renamed.Font = New System.Drawing.Font("Times New Roman", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.World, CType(0, Byte))
        Me.Close_Renamed.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Close_Renamed.Location = New System.Drawing.Point(624, 464)
        Me.Close_Renamed.Name = "Close_Renamed"
        Me.Close_Renamed.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Close_Renamed.Size = New System.Drawing.Size(112, 32)
        Me.Close_Renamed.TabIndex = 100
        Me.Close_Renamed.Text = "Close"
        Me.Close_Renamed.Visible = False
        '
        'Save_Config
        '
        Me.Save_Config.BackColor = System.Drawing.SystemColors.Control
        Me.Save_Config.Cursor = System.Windows.Forms.Cursors.Default
        Me.Save_Config.Font = New System.Drawing.Font("Times New Roman", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.World, CType(0, Byte))
        Me.Save_Config.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Save_Config.Location = New System.Drawing.Point(624, 576)
        Me.Save_Config.Name = "Save_Config"
        Me.Save_Config.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Save_Config.Size = New System.Drawing.Size(112, 32)
        Me.Save_Config.TabIndex = 99
        Me.Save_Config.Text = "Save Config"
        '
        'Operate_Card_Label
        '
        Me.Operate_Card_Label.BackColor = System.Drawing.SystemColors.Control
        Me.Operate_Card_Label.Cursor = System.Windows.Forms.Cursors.Default
        Me.Operate_Card_Label.Font = New System.Drawing.Font("Times New Roman", 18.0!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.World, CType(0, Byte))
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
        Me.Operate_Axis_Label.Font = New System.Drawing.Font("Times New Roman", 18.0!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.World, CType(0, Byte))
        Me.Operate_Axis_Label.ForeColor = System.Drawing.SystemColors.Desktop
        Me.Operate_Axis_Label.Location = New System.Drawing.Point(360, 0)
        Me.Operate_Axis_Label.Name = "Operate_Axis_Label"
        Me.Operate_Axis_Label.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Operate_Axis_Label.Size = New System.Drawing.Size(208, 38)
        Me.Operate_Axis_Label.TabIndex = 103
        Me.Operate_Axis_Label.Text = "Axis no : Axis 0 "
        '
        'GroupBox1
        '
        Me.GroupBox1.BackColor = System.Drawing.SystemColors.Control
        Me.GroupBox1.Controls.Add(Me.Label10)
        Me.GroupBox1.Controls.Add(Me.Label9)
        Me.GroupBox1.Controls.Add(Me.DI_B)
        Me.GroupBox1.Controls.Add(Me.DO_B_Set)
        Me.GroupBox1.Font = New System.Drawing.Font("Times New Roman", 12.0!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.World, CType(0, Byte))
        Me.GroupBox1.ForeColor = System.Drawing.SystemColors.Highlight
        Me.GroupBox1.Location = New System.Drawing.Point(208, 463)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.GroupBox1.Size = New System.Drawing.Size(96, 151)
        Me.GroupBox1.TabIndex = 105
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Digital I/O"
        '
        'Label10
        '
        Me.Label10.BackColor = System.Drawing.SystemColors.Control
        Me.Label10.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label10.Font = New System.Drawing.Font("新細明體", 9.0!)
        Me.Label10.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label10.Location = New System.Drawing.Point(53, 24)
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
        Me.DI_B.Location = New System.Drawing.Point(10, 40)
        Me.DI_B.Name = "DI_B"
        Me.DI_B.Size = New System.Drawing.Size(28, 104)
        Me.DI_B.TabIndex = 100
        '
        'DO_B_Set
        '
        Me.DO_B_Set.ContainingControl = Me
        Me.DO_B_Set.Enabled = True
        Me.DO_B_Set.Location = New System.Drawing.Point(48, 40)
        Me.DO_B_Set.Name = "DO_B_Set"
        Me.DO_B_Set.Size = New System.Drawing.Size(28, 104)
        Me.DO_B_Set.TabIndex = 101
        '
        'BN_SetCurity_Code
        '
        Me.BN_SetCurity_Code.Font = New System.Drawing.Font("新細明體", 12.0!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.World, CType(136, Byte))
        Me.BN_SetCurity_Code.ForeColor = System.Drawing.SystemColors.Highlight
        Me.BN_SetCurity_Code.Location = New System.Drawing.Point(624, 8)
        Me.BN_SetCurity_Code.Name = "BN_SetCurity_Code"
        Me.BN_SetCurity_Code.Size = New System.Drawing.Size(112, 32)
        Me.BN_SetCurity_Code.TabIndex = 106
        Me.BN_SetCurity_Code.Text = "Set Security"
        Me.BN_SetCurity_Code.Visible = False
        '
        'Operate74
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(6, 14)
        Me.AutoScroll = True
        Me.BackColor = System.Drawing.SystemColors.Control
        Me.ClientSize = New System.Drawing.Size(754, 626)
        Me.ControlBox = False
        Me.Controls.Add(Me.BN_SetCurity_Code)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.Operate_Card_Label)
        Me.Controls.Add(Me.Operate_Axis_Label)
        Me.Controls.Add(Me.Next_Card)
        Me.Controls.Add(Me.Next_Axis)
        Me.Controls.Add(Me.Close_Renamed)
        Me.Controls.Add(Me.Save_Config)
        Me.Controls.Add(Me.Frame12)
        Me.Controls.Add(Me.Frame11)
        Me.Controls.Add(Me.Frame3)
        Me.Controls.Add(Me.Frame2)
        Me.Controls.Add(Me.Frame9)
        Me.Controls.Add(Me.Frame8)
        Me.Controls.Add(Me._Frame6_1)
        Me.Controls.Add(Me._Frame4_0)
        Me.Controls.Add(Me._Label1_10)
        Me.Cursor = System.Windows.Forms.Cursors.Default
        Me.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.World, CType(0, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedToolWindow
        Me.Location = New System.Drawing.Point(260, 0)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "Operate74"
        Me.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.StartPosition = System.Windows.Forms.FormStartPosition.Manual
        Me.Text = "Single Axis Operation"
        Me.Frame12.ResumeLayout(False)
        Me.Frame11.ResumeLayout(False)
        Me.Frame3.ResumeLayout(False)
        Me.Frame2.ResumeLayout(False)
        Me.Frame9.ResumeLayout(False)
        CType(Me.DBoolean4, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Frame8.ResumeLayout(False)
        Me._Frame6_1.ResumeLayout(False)
        CType(Me.DBoolean2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.grp_SVON_logic.ResumeLayout(False)
        CType(Me.DBoolean3, System.ComponentModel.ISupportInitialize).EndInit()
        Me._Frame4_0.ResumeLayout(False)
        Me.GroupBox5.ResumeLayout(False)
        CType(Me.DBoolean1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.grp_Single_axis_move_profile.ResumeLayout(False)
        Me.grp_Single_axis_move_repeat_mode.ResumeLayout(False)
        Me.GroupBox1.ResumeLayout(False)
        CType(Me.DI_B, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DO_B_Set, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

	End Sub
End Class
