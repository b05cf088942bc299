Partial Class fouraxisoperate58
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(fouraxisoperate58))
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.Timer1 = New System.Windows.Forms.Timer(Me.components)
        Me.Frame3 = New System.Windows.Forms.GroupBox
        Me.DChart1 = New AxDBGRAPHLib.AxDChart
        Me.Label111 = New System.Windows.Forms.Label
        Me.Label112 = New System.Windows.Forms.Label
        Me.Label109 = New System.Windows.Forms.Label
        Me.Label110 = New System.Windows.Forms.Label
        Me.Frame5 = New System.Windows.Forms.GroupBox
        Me.Command_Position_4 = New System.Windows.Forms.TextBox
        Me.Label107 = New System.Windows.Forms.Label
        Me.Label108 = New System.Windows.Forms.Label
        Me.Show_Vel_4 = New System.Windows.Forms.TextBox
        Me.cmd_GO_UP_4 = New System.Windows.Forms.Button
        Me.cmd_STOP_4 = New System.Windows.Forms.Button
        Me.cmd_GO_DOWN_4 = New System.Windows.Forms.Button
        Me.Frame4 = New System.Windows.Forms.GroupBox
        Me.Command_Position_3 = New System.Windows.Forms.TextBox
        Me.Label105 = New System.Windows.Forms.Label
        Me.Label106 = New System.Windows.Forms.Label
        Me.Show_Vel_3 = New System.Windows.Forms.TextBox
        Me.cmd_GO_UP_3 = New System.Windows.Forms.Button
        Me.cmd_STOP_3 = New System.Windows.Forms.Button
        Me.cmd_GO_DOWN_3 = New System.Windows.Forms.Button
        Me.Frame9 = New System.Windows.Forms.GroupBox
        Me.Label101 = New System.Windows.Forms.Label
        Me.Label102 = New System.Windows.Forms.Label
        Me.Show_Vel_1 = New System.Windows.Forms.TextBox
        Me.Command_Position_1 = New System.Windows.Forms.TextBox
        Me.cmd_GO_DOWN_1 = New System.Windows.Forms.Button
        Me.cmd_STOP_1 = New System.Windows.Forms.Button
        Me.cmd_GO_UP_1 = New System.Windows.Forms.Button
        Me.Line2 = New System.Windows.Forms.Label
        Me.Line1 = New System.Windows.Forms.Label
        Me.Label21 = New System.Windows.Forms.Label
        Me.Label20 = New System.Windows.Forms.Label
        Me.Label7 = New System.Windows.Forms.Label
        Me.Label6 = New System.Windows.Forms.Label
        Me.Frame2 = New System.Windows.Forms.GroupBox
        Me.Label103 = New System.Windows.Forms.Label
        Me.Label104 = New System.Windows.Forms.Label
        Me.Show_Vel_2 = New System.Windows.Forms.TextBox
        Me.Command_Position_2 = New System.Windows.Forms.TextBox
        Me.cmd_GO_UP_2 = New System.Windows.Forms.Button
        Me.cmd_STOP_2 = New System.Windows.Forms.Button
        Me.cmd_GO_DOWN_2 = New System.Windows.Forms.Button
        Me.Frame8 = New System.Windows.Forms.GroupBox
        Me.Frame1 = New System.Windows.Forms.GroupBox
        Me.S_Deceleration_2 = New System.Windows.Forms.TextBox
        Me.Label10 = New System.Windows.Forms.Label
        Me.S_Acceleration_2 = New System.Windows.Forms.TextBox
        Me.Label9 = New System.Windows.Forms.Label
        Me.Position2_2 = New System.Windows.Forms.TextBox
        Me.Distance2 = New System.Windows.Forms.TextBox
        Me.Position2_1 = New System.Windows.Forms.TextBox
        Me.Label1 = New System.Windows.Forms.Label
        Me.Label40 = New System.Windows.Forms.Label
        Me.Label41 = New System.Windows.Forms.Label
        Me.cbo_Operation_Mode_2 = New System.Windows.Forms.ComboBox
        Me.Label11 = New System.Windows.Forms.Label
        Me.Label12 = New System.Windows.Forms.Label
        Me.Label14 = New System.Windows.Forms.Label
        Me.Label23 = New System.Windows.Forms.Label
        Me.Label28 = New System.Windows.Forms.Label
        Me.Label30 = New System.Windows.Forms.Label
        Me.Label31 = New System.Windows.Forms.Label
        Me.Label32 = New System.Windows.Forms.Label
        Me.Label36 = New System.Windows.Forms.Label
        Me.DBoolean8 = New AxBelbeLia.AxDBoolean
        Me.Label37 = New System.Windows.Forms.Label
        Me.Label47 = New System.Windows.Forms.Label
        Me.Label48 = New System.Windows.Forms.Label
        Me.Label49 = New System.Windows.Forms.Label
        Me.Label50 = New System.Windows.Forms.Label
        Me.Label51 = New System.Windows.Forms.Label
        Me.GroupBox6 = New System.Windows.Forms.GroupBox
        Me.grp_SVON_logic_B_1 = New System.Windows.Forms.RadioButton
        Me.grp_SVON_logic_B_0 = New System.Windows.Forms.RadioButton
        Me.Move_Delay_2 = New System.Windows.Forms.TextBox
        Me.Label25 = New System.Windows.Forms.Label
        Me.GroupBox2 = New System.Windows.Forms.GroupBox
        Me.Vel_S_Curve_2 = New System.Windows.Forms.RadioButton
        Me.Vel_T_Curve_2 = New System.Windows.Forms.RadioButton
        Me.Next_Axis_2 = New System.Windows.Forms.Button
        Me.Next_Card_2 = New System.Windows.Forms.Button
        Me._Frame5_1 = New System.Windows.Forms.GroupBox
        Me.Repeat_Mode_ON_2 = New System.Windows.Forms.RadioButton
        Me.Repeat_Mode_OFF_2 = New System.Windows.Forms.RadioButton
        Me.Start_Velocity_2 = New System.Windows.Forms.TextBox
        Me.Maximum_Velocity_2 = New System.Windows.Forms.TextBox
        Me.T_Acceleration_2 = New System.Windows.Forms.TextBox
        Me.T_Deceleration_2 = New System.Windows.Forms.TextBox
        Me.Label24 = New System.Windows.Forms.Label
        Me._Label25_0 = New System.Windows.Forms.Label
        Me.Accel_Label = New System.Windows.Forms.Label
        Me.Decel_Label = New System.Windows.Forms.Label
        Me.Frame6 = New System.Windows.Forms.GroupBox
        Me.Label13 = New System.Windows.Forms.Label
        Me.Label42 = New System.Windows.Forms.Label
        Me.Label15 = New System.Windows.Forms.Label
        Me.Label46 = New System.Windows.Forms.Label
        Me.Label45 = New System.Windows.Forms.Label
        Me.Label44 = New System.Windows.Forms.Label
        Me.Label43 = New System.Windows.Forms.Label
        Me.Label26 = New System.Windows.Forms.Label
        Me.Label22 = New System.Windows.Forms.Label
        Me.DBoolean5 = New AxBelbeLia.AxDBoolean
        Me.Label4 = New System.Windows.Forms.Label
        Me.Label8 = New System.Windows.Forms.Label
        Me.Label16 = New System.Windows.Forms.Label
        Me.Label17 = New System.Windows.Forms.Label
        Me.Label18 = New System.Windows.Forms.Label
        Me.Label19 = New System.Windows.Forms.Label
        Me._Frame5_0 = New System.Windows.Forms.GroupBox
        Me.Repeat_Mode_ON_1 = New System.Windows.Forms.RadioButton
        Me.Repeat_Mode_OFF_1 = New System.Windows.Forms.RadioButton
        Me.GroupBox5 = New System.Windows.Forms.GroupBox
        Me.grp_SVON_logic_A_1 = New System.Windows.Forms.RadioButton
        Me.grp_SVON_logic_A_0 = New System.Windows.Forms.RadioButton
        Me.Move_Delay_1 = New System.Windows.Forms.TextBox
        Me.Label27 = New System.Windows.Forms.Label
        Me.Next_Axis_1 = New System.Windows.Forms.Button
        Me.Next_Card_1 = New System.Windows.Forms.Button
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.Vel_S_Curve_1 = New System.Windows.Forms.RadioButton
        Me.Vel_T_Curve_1 = New System.Windows.Forms.RadioButton
        Me.Frame11 = New System.Windows.Forms.GroupBox
        Me.S_Deceleration_1 = New System.Windows.Forms.TextBox
        Me.Label2 = New System.Windows.Forms.Label
        Me.S_Acceleration_1 = New System.Windows.Forms.TextBox
        Me.Label3 = New System.Windows.Forms.Label
        Me.Position1_1 = New System.Windows.Forms.TextBox
        Me.Position1_2 = New System.Windows.Forms.TextBox
        Me.Label38 = New System.Windows.Forms.Label
        Me.Label39 = New System.Windows.Forms.Label
        Me.cbo_Operation_Mode_1 = New System.Windows.Forms.ComboBox
        Me.Distance1 = New System.Windows.Forms.TextBox
        Me.Label29 = New System.Windows.Forms.Label
        Me.T_Deceleration_1 = New System.Windows.Forms.TextBox
        Me.T_Acceleration_1 = New System.Windows.Forms.TextBox
        Me.Maximum_Velocity_1 = New System.Windows.Forms.TextBox
        Me.Start_Velocity_1 = New System.Windows.Forms.TextBox
        Me.Label33 = New System.Windows.Forms.Label
        Me.Label34 = New System.Windows.Forms.Label
        Me._Label25_2 = New System.Windows.Forms.Label
        Me.Label35 = New System.Windows.Forms.Label
        Me.DBoolean2 = New System.Windows.Forms.PictureBox
        Me.DBoolean3 = New System.Windows.Forms.PictureBox
        Me.Close_Renamed = New System.Windows.Forms.Button
        Me.Save_Config = New System.Windows.Forms.Button
        Me.btnClearPlots = New System.Windows.Forms.Button
        Me.Button2 = New System.Windows.Forms.Button
        Me.Button1 = New System.Windows.Forms.Button
        Me.Frame10 = New System.Windows.Forms.GroupBox
        Me.Label5 = New System.Windows.Forms.Label
        Me.Label52 = New System.Windows.Forms.Label
        Me.Label53 = New System.Windows.Forms.Label
        Me.Label54 = New System.Windows.Forms.Label
        Me.Label55 = New System.Windows.Forms.Label
        Me.Label56 = New System.Windows.Forms.Label
        Me.Label57 = New System.Windows.Forms.Label
        Me.Label58 = New System.Windows.Forms.Label
        Me.Label59 = New System.Windows.Forms.Label
        Me.DBoolean9 = New AxBelbeLia.AxDBoolean
        Me.Label60 = New System.Windows.Forms.Label
        Me.Label61 = New System.Windows.Forms.Label
        Me.Label62 = New System.Windows.Forms.Label
        Me.Label63 = New System.Windows.Forms.Label
        Me.Label64 = New System.Windows.Forms.Label
        Me.Label65 = New System.Windows.Forms.Label
        Me.GroupBox8 = New System.Windows.Forms.GroupBox
        Me.Repeat_Mode_ON_3 = New System.Windows.Forms.RadioButton
        Me.Repeat_Mode_OFF_3 = New System.Windows.Forms.RadioButton
        Me.GroupBox9 = New System.Windows.Forms.GroupBox
        Me.grp_SVON_logic_C_1 = New System.Windows.Forms.RadioButton
        Me.grp_SVON_logic_C_0 = New System.Windows.Forms.RadioButton
        Me.Move_Delay_3 = New System.Windows.Forms.TextBox
        Me.Label66 = New System.Windows.Forms.Label
        Me.Next_Axis_3 = New System.Windows.Forms.Button
        Me.Next_Card_3 = New System.Windows.Forms.Button
        Me.GroupBox10 = New System.Windows.Forms.GroupBox
        Me.Vel_S_Curve_3 = New System.Windows.Forms.RadioButton
        Me.Vel_T_Curve_3 = New System.Windows.Forms.RadioButton
        Me.GroupBox11 = New System.Windows.Forms.GroupBox
        Me.S_Deceleration_3 = New System.Windows.Forms.TextBox
        Me.Label67 = New System.Windows.Forms.Label
        Me.S_Acceleration_3 = New System.Windows.Forms.TextBox
        Me.Label68 = New System.Windows.Forms.Label
        Me.Position3_1 = New System.Windows.Forms.TextBox
        Me.Position3_2 = New System.Windows.Forms.TextBox
        Me.Label69 = New System.Windows.Forms.Label
        Me.Label70 = New System.Windows.Forms.Label
        Me.cbo_Operation_Mode_3 = New System.Windows.Forms.ComboBox
        Me.Distance3 = New System.Windows.Forms.TextBox
        Me.Label71 = New System.Windows.Forms.Label
        Me.T_Deceleration_3 = New System.Windows.Forms.TextBox
        Me.T_Acceleration_3 = New System.Windows.Forms.TextBox
        Me.Maximum_Velocity_3 = New System.Windows.Forms.TextBox
        Me.Start_Velocity_3 = New System.Windows.Forms.TextBox
        Me.Label72 = New System.Windows.Forms.Label
        Me.Label73 = New System.Windows.Forms.Label
        Me.Label74 = New System.Windows.Forms.Label
        Me.Label75 = New System.Windows.Forms.Label
        Me.Frame12 = New System.Windows.Forms.GroupBox
        Me.Label76 = New System.Windows.Forms.Label
        Me.Label77 = New System.Windows.Forms.Label
        Me.Label78 = New System.Windows.Forms.Label
        Me.Label79 = New System.Windows.Forms.Label
        Me.Label80 = New System.Windows.Forms.Label
        Me.Label81 = New System.Windows.Forms.Label
        Me.Label82 = New System.Windows.Forms.Label
        Me.Label83 = New System.Windows.Forms.Label
        Me.Label84 = New System.Windows.Forms.Label
        Me.DBoolean10 = New AxBelbeLia.AxDBoolean
        Me.Label85 = New System.Windows.Forms.Label
        Me.Label86 = New System.Windows.Forms.Label
        Me.Label87 = New System.Windows.Forms.Label
        Me.Label88 = New System.Windows.Forms.Label
        Me.Label89 = New System.Windows.Forms.Label
        Me.Label90 = New System.Windows.Forms.Label
        Me.GroupBox13 = New System.Windows.Forms.GroupBox
        Me.Repeat_Mode_ON_4 = New System.Windows.Forms.RadioButton
        Me.Repeat_Mode_OFF_4 = New System.Windows.Forms.RadioButton
        Me.GroupBox14 = New System.Windows.Forms.GroupBox
        Me.grp_SVON_logic_D_1 = New System.Windows.Forms.RadioButton
        Me.grp_SVON_logic_D_0 = New System.Windows.Forms.RadioButton
        Me.Move_Delay_4 = New System.Windows.Forms.TextBox
        Me.Label91 = New System.Windows.Forms.Label
        Me.Next_Axis_4 = New System.Windows.Forms.Button
        Me.Next_Card_4 = New System.Windows.Forms.Button
        Me.GroupBox15 = New System.Windows.Forms.GroupBox
        Me.Vel_S_Curve_4 = New System.Windows.Forms.RadioButton
        Me.Vel_T_Curve_4 = New System.Windows.Forms.RadioButton
        Me.GroupBox16 = New System.Windows.Forms.GroupBox
        Me.S_Deceleration_4 = New System.Windows.Forms.TextBox
        Me.Label92 = New System.Windows.Forms.Label
        Me.S_Acceleration_4 = New System.Windows.Forms.TextBox
        Me.Label93 = New System.Windows.Forms.Label
        Me.Position4_1 = New System.Windows.Forms.TextBox
        Me.Position4_2 = New System.Windows.Forms.TextBox
        Me.Label94 = New System.Windows.Forms.Label
        Me.Label95 = New System.Windows.Forms.Label
        Me.cbo_Operation_Mode_4 = New System.Windows.Forms.ComboBox
        Me.Distance4 = New System.Windows.Forms.TextBox
        Me.Label96 = New System.Windows.Forms.Label
        Me.T_Deceleration_4 = New System.Windows.Forms.TextBox
        Me.T_Acceleration_4 = New System.Windows.Forms.TextBox
        Me.Maximum_Velocity_4 = New System.Windows.Forms.TextBox
        Me.Start_Velocity_4 = New System.Windows.Forms.TextBox
        Me.Label97 = New System.Windows.Forms.Label
        Me.Label98 = New System.Windows.Forms.Label
        Me.Label99 = New System.Windows.Forms.Label
        Me.Label100 = New System.Windows.Forms.Label
        Me.Button3 = New System.Windows.Forms.Button
        Me.Button4 = New System.Windows.Forms.Button
        Me.Frame3.SuspendLayout()
        CType(Me.DChart1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Frame5.SuspendLayout()
        Me.Frame4.SuspendLayout()
        Me.Frame9.SuspendLayout()
        Me.Frame2.SuspendLayout()
        Me.Frame8.SuspendLayout()
        Me.Frame1.SuspendLayout()
        CType(Me.DBoolean8, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox6.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me._Frame5_1.SuspendLayout()
        Me.Frame6.SuspendLayout()
        CType(Me.DBoolean5, System.ComponentModel.ISupportInitialize).BeginInit()
        Me._Frame5_0.SuspendLayout()
        Me.GroupBox5.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        Me.Frame11.SuspendLayout()
        Me.Frame10.SuspendLayout()
        CType(Me.DBoolean9, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox8.SuspendLayout()
        Me.GroupBox9.SuspendLayout()
        Me.GroupBox10.SuspendLayout()
        Me.GroupBox11.SuspendLayout()
        Me.Frame12.SuspendLayout()
        CType(Me.DBoolean10, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox13.SuspendLayout()
        Me.GroupBox14.SuspendLayout()
        Me.GroupBox15.SuspendLayout()
        Me.GroupBox16.SuspendLayout()
        Me.SuspendLayout()
        '
        'Timer1
        '
        Me.Timer1.Enabled = True
        '
        'Frame3
        '
        Me.Frame3.BackColor = System.Drawing.SystemColors.Control
        Me.Frame3.Controls.Add(Me.DChart1)
        Me.Frame3.Controls.Add(Me.Label111)
        Me.Frame3.Controls.Add(Me.Label112)
        Me.Frame3.Controls.Add(Me.Label109)
        Me.Frame3.Controls.Add(Me.Label110)
        Me.Frame3.Controls.Add(Me.Frame5)
        Me.Frame3.Controls.Add(Me.Frame4)
        Me.Frame3.Controls.Add(Me.Frame9)
        Me.Frame3.Controls.Add(Me.Line2)
        Me.Frame3.Controls.Add(Me.Line1)
        Me.Frame3.Controls.Add(Me.Label21)
        Me.Frame3.Controls.Add(Me.Label20)
        Me.Frame3.Controls.Add(Me.Label7)
        Me.Frame3.Controls.Add(Me.Label6)
        Me.Frame3.Controls.Add(Me.Frame2)
        Me.Frame3.Font = New System.Drawing.Font("Arial", 12.0!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Frame3.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Frame3.Location = New System.Drawing.Point(8, 400)
        Me.Frame3.Name = "Frame3"
        Me.Frame3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Frame3.Size = New System.Drawing.Size(632, 224)
        Me.Frame3.TabIndex = 60
        Me.Frame3.TabStop = False
        Me.Frame3.Text = "Operate"
        '
        'DChart1
        '
        Me.DChart1.ContainingControl = Me
        Me.DChart1.Enabled = True
        Me.DChart1.Location = New System.Drawing.Point(8, 32)
        Me.DChart1.Name = "DChart1"
        Me.DChart1.OcxState = CType(resources.GetObject("DChart1.OcxState"), System.Windows.Forms.AxHost.State)
        Me.DChart1.Size = New System.Drawing.Size(352, 184)
        Me.DChart1.TabIndex = 90
        '
        'Label111
        '
        Me.Label111.BackColor = System.Drawing.Color.DarkOrange
        Me.Label111.Location = New System.Drawing.Point(336, 20)
        Me.Label111.Name = "Label111"
        Me.Label111.Size = New System.Drawing.Size(16, 8)
        Me.Label111.TabIndex = 96
        '
        'Label112
        '
        Me.Label112.BackColor = System.Drawing.SystemColors.Control
        Me.Label112.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label112.Font = New System.Drawing.Font("Arial", 7.5!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label112.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Label112.Location = New System.Drawing.Point(300, 18)
        Me.Label112.Name = "Label112"
        Me.Label112.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label112.Size = New System.Drawing.Size(40, 20)
        Me.Label112.TabIndex = 95
        Me.Label112.Text = "Axis 3 :"
        '
        'Label109
        '
        Me.Label109.BackColor = System.Drawing.Color.Chartreuse
        Me.Label109.Location = New System.Drawing.Point(280, 20)
        Me.Label109.Name = "Label109"
        Me.Label109.Size = New System.Drawing.Size(16, 8)
        Me.Label109.TabIndex = 94
        '
        'Label110
        '
        Me.Label110.BackColor = System.Drawing.SystemColors.Control
        Me.Label110.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label110.Font = New System.Drawing.Font("Arial", 7.5!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label110.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Label110.Location = New System.Drawing.Point(244, 18)
        Me.Label110.Name = "Label110"
        Me.Label110.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label110.Size = New System.Drawing.Size(40, 20)
        Me.Label110.TabIndex = 93
        Me.Label110.Text = "Axis 2 :"
        '
        'Frame5
        '
        Me.Frame5.BackColor = System.Drawing.SystemColors.Control
        Me.Frame5.Controls.Add(Me.Command_Position_4)
        Me.Frame5.Controls.Add(Me.Label107)
        Me.Frame5.Controls.Add(Me.Label108)
        Me.Frame5.Controls.Add(Me.Show_Vel_4)
        Me.Frame5.Controls.Add(Me.cmd_GO_UP_4)
        Me.Frame5.Controls.Add(Me.cmd_STOP_4)
        Me.Frame5.Controls.Add(Me.cmd_GO_DOWN_4)
        Me.Frame5.Font = New System.Drawing.Font("Arial", 10.5!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Frame5.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Frame5.Location = New System.Drawing.Point(368, 168)
        Me.Frame5.Name = "Frame5"
        Me.Frame5.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Frame5.Size = New System.Drawing.Size(249, 55)
        Me.Frame5.TabIndex = 92
        Me.Frame5.TabStop = False
        Me.Frame5.Text = "Axis 3"
        '
        'Command_Position_4
        '
        Me.Command_Position_4.AcceptsReturn = True
        Me.Command_Position_4.AutoSize = False
        Me.Command_Position_4.BackColor = System.Drawing.SystemColors.Window
        Me.Command_Position_4.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.Command_Position_4.Enabled = False
        Me.Command_Position_4.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold)
        Me.Command_Position_4.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Command_Position_4.Location = New System.Drawing.Point(40, 16)
        Me.Command_Position_4.MaxLength = 0
        Me.Command_Position_4.Name = "Command_Position_4"
        Me.Command_Position_4.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Command_Position_4.Size = New System.Drawing.Size(88, 16)
        Me.Command_Position_4.TabIndex = 83
        Me.Command_Position_4.Text = "0"
        '
        'Label107
        '
        Me.Label107.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label107.ForeColor = System.Drawing.Color.Black
        Me.Label107.Location = New System.Drawing.Point(128, 16)
        Me.Label107.Name = "Label107"
        Me.Label107.Size = New System.Drawing.Size(24, 16)
        Me.Label107.TabIndex = 93
        Me.Label107.Text = "Vel"
        '
        'Label108
        '
        Me.Label108.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label108.ForeColor = System.Drawing.Color.Black
        Me.Label108.Location = New System.Drawing.Point(8, 16)
        Me.Label108.Name = "Label108"
        Me.Label108.Size = New System.Drawing.Size(32, 16)
        Me.Label108.TabIndex = 92
        Me.Label108.Text = "Pos"
        '
        'Show_Vel_4
        '
        Me.Show_Vel_4.AcceptsReturn = True
        Me.Show_Vel_4.AutoSize = False
        Me.Show_Vel_4.BackColor = System.Drawing.SystemColors.Window
        Me.Show_Vel_4.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.Show_Vel_4.Enabled = False
        Me.Show_Vel_4.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold)
        Me.Show_Vel_4.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Show_Vel_4.Location = New System.Drawing.Point(152, 16)
        Me.Show_Vel_4.MaxLength = 0
        Me.Show_Vel_4.Name = "Show_Vel_4"
        Me.Show_Vel_4.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Show_Vel_4.Size = New System.Drawing.Size(89, 16)
        Me.Show_Vel_4.TabIndex = 84
        Me.Show_Vel_4.Text = "0"
        '
        'cmd_GO_UP_4
        '
        Me.cmd_GO_UP_4.BackColor = System.Drawing.SystemColors.Control
        Me.cmd_GO_UP_4.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmd_GO_UP_4.Font = New System.Drawing.Font("Arial", 12.0!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmd_GO_UP_4.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmd_GO_UP_4.Location = New System.Drawing.Point(8, 32)
        Me.cmd_GO_UP_4.Name = "cmd_GO_UP_4"
        Me.cmd_GO_UP_4.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmd_GO_UP_4.Size = New System.Drawing.Size(64, 20)
        Me.cmd_GO_UP_4.TabIndex = 68
        Me.cmd_GO_UP_4.Text = "<<  +"
        '
        'cmd_STOP_4
        '
        Me.cmd_STOP_4.BackColor = System.Drawing.SystemColors.Control
        Me.cmd_STOP_4.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmd_STOP_4.Font = New System.Drawing.Font("Arial", 12.0!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmd_STOP_4.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmd_STOP_4.Location = New System.Drawing.Point(96, 32)
        Me.cmd_STOP_4.Name = "cmd_STOP_4"
        Me.cmd_STOP_4.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmd_STOP_4.Size = New System.Drawing.Size(64, 20)
        Me.cmd_STOP_4.TabIndex = 67
        Me.cmd_STOP_4.Text = "STOP"
        '
        'cmd_GO_DOWN_4
        '
        Me.cmd_GO_DOWN_4.BackColor = System.Drawing.SystemColors.Control
        Me.cmd_GO_DOWN_4.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmd_GO_DOWN_4.Font = New System.Drawing.Font("Arial", 12.0!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmd_GO_DOWN_4.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmd_GO_DOWN_4.Location = New System.Drawing.Point(176, 32)
        Me.cmd_GO_DOWN_4.Name = "cmd_GO_DOWN_4"
        Me.cmd_GO_DOWN_4.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmd_GO_DOWN_4.Size = New System.Drawing.Size(64, 20)
        Me.cmd_GO_DOWN_4.TabIndex = 66
        Me.cmd_GO_DOWN_4.Text = "-  >>"
        '
        'Frame4
        '
        Me.Frame4.BackColor = System.Drawing.SystemColors.Control
        Me.Frame4.Controls.Add(Me.Command_Position_3)
        Me.Frame4.Controls.Add(Me.Label105)
        Me.Frame4.Controls.Add(Me.Label106)
        Me.Frame4.Controls.Add(Me.Show_Vel_3)
        Me.Frame4.Controls.Add(Me.cmd_GO_UP_3)
        Me.Frame4.Controls.Add(Me.cmd_STOP_3)
        Me.Frame4.Controls.Add(Me.cmd_GO_DOWN_3)
        Me.Frame4.Font = New System.Drawing.Font("Arial", 10.5!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Frame4.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Frame4.Location = New System.Drawing.Point(368, 112)
        Me.Frame4.Name = "Frame4"
        Me.Frame4.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Frame4.Size = New System.Drawing.Size(249, 55)
        Me.Frame4.TabIndex = 91
        Me.Frame4.TabStop = False
        Me.Frame4.Text = "Axis 2"
        '
        'Command_Position_3
        '
        Me.Command_Position_3.AcceptsReturn = True
        Me.Command_Position_3.AutoSize = False
        Me.Command_Position_3.BackColor = System.Drawing.SystemColors.Window
        Me.Command_Position_3.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.Command_Position_3.Enabled = False
        Me.Command_Position_3.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold)
        Me.Command_Position_3.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Command_Position_3.Location = New System.Drawing.Point(40, 16)
        Me.Command_Position_3.MaxLength = 0
        Me.Command_Position_3.Name = "Command_Position_3"
        Me.Command_Position_3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Command_Position_3.Size = New System.Drawing.Size(88, 16)
        Me.Command_Position_3.TabIndex = 83
        Me.Command_Position_3.Text = "0"
        '
        'Label105
        '
        Me.Label105.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label105.ForeColor = System.Drawing.Color.Black
        Me.Label105.Location = New System.Drawing.Point(128, 16)
        Me.Label105.Name = "Label105"
        Me.Label105.Size = New System.Drawing.Size(24, 16)
        Me.Label105.TabIndex = 91
        Me.Label105.Text = "Vel"
        '
        'Label106
        '
        Me.Label106.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label106.ForeColor = System.Drawing.Color.Black
        Me.Label106.Location = New System.Drawing.Point(8, 16)
        Me.Label106.Name = "Label106"
        Me.Label106.Size = New System.Drawing.Size(32, 16)
        Me.Label106.TabIndex = 90
        Me.Label106.Text = "Pos"
        '
        'Show_Vel_3
        '
        Me.Show_Vel_3.AcceptsReturn = True
        Me.Show_Vel_3.AutoSize = False
        Me.Show_Vel_3.BackColor = System.Drawing.SystemColors.Window
        Me.Show_Vel_3.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.Show_Vel_3.Enabled = False
        Me.Show_Vel_3.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold)
        Me.Show_Vel_3.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Show_Vel_3.Location = New System.Drawing.Point(152, 16)
        Me.Show_Vel_3.MaxLength = 0
        Me.Show_Vel_3.Name = "Show_Vel_3"
        Me.Show_Vel_3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Show_Vel_3.Size = New System.Drawing.Size(89, 16)
        Me.Show_Vel_3.TabIndex = 84
        Me.Show_Vel_3.Text = "0"
        '
        'cmd_GO_UP_3
        '
        Me.cmd_GO_UP_3.BackColor = System.Drawing.SystemColors.Control
        Me.cmd_GO_UP_3.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmd_GO_UP_3.Font = New System.Drawing.Font("Arial", 12.0!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmd_GO_UP_3.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmd_GO_UP_3.Location = New System.Drawing.Point(8, 32)
        Me.cmd_GO_UP_3.Name = "cmd_GO_UP_3"
        Me.cmd_GO_UP_3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmd_GO_UP_3.Size = New System.Drawing.Size(64, 20)
        Me.cmd_GO_UP_3.TabIndex = 68
        Me.cmd_GO_UP_3.Text = "<<  +"
        '
        'cmd_STOP_3
        '
        Me.cmd_STOP_3.BackColor = System.Drawing.SystemColors.Control
        Me.cmd_STOP_3.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmd_STOP_3.Font = New System.Drawing.Font("Arial", 12.0!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmd_STOP_3.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmd_STOP_3.Location = New System.Drawing.Point(96, 32)
        Me.cmd_STOP_3.Name = "cmd_STOP_3"
        Me.cmd_STOP_3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmd_STOP_3.Size = New System.Drawing.Size(64, 20)
        Me.cmd_STOP_3.TabIndex = 67
        Me.cmd_STOP_3.Text = "STOP"
        '
        'cmd_GO_DOWN_3
        '
        Me.cmd_GO_DOWN_3.BackColor = System.Drawing.SystemColors.Control
        Me.cmd_GO_DOWN_3.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmd_GO_DOWN_3.Font = New System.Drawing.Font("Arial", 12.0!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmd_GO_DOWN_3.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmd_GO_DOWN_3.Location = New System.Drawing.Point(176, 32)
        Me.cmd_GO_DOWN_3.Name = "cmd_GO_DOWN_3"
        Me.cmd_GO_DOWN_3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmd_GO_DOWN_3.Size = New System.Drawing.Size(64, 20)
        Me.cmd_GO_DOWN_3.TabIndex = 66
        Me.cmd_GO_DOWN_3.Text = "-  >>"
        '
        'Frame9
        '
        Me.Frame9.BackColor = System.Drawing.SystemColors.Control
        Me.Frame9.Controls.Add(Me.Label101)
        Me.Frame9.Controls.Add(Me.Label102)
        Me.Frame9.Controls.Add(Me.Show_Vel_1)
        Me.Frame9.Controls.Add(Me.Command_Position_1)
        Me.Frame9.Controls.Add(Me.cmd_GO_DOWN_1)
        Me.Frame9.Controls.Add(Me.cmd_STOP_1)
        Me.Frame9.Controls.Add(Me.cmd_GO_UP_1)
        Me.Frame9.Font = New System.Drawing.Font("Arial", 10.5!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Frame9.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Frame9.Location = New System.Drawing.Point(368, 2)
        Me.Frame9.Name = "Frame9"
        Me.Frame9.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Frame9.Size = New System.Drawing.Size(249, 55)
        Me.Frame9.TabIndex = 74
        Me.Frame9.TabStop = False
        Me.Frame9.Text = "Axis 0"
        '
        'Label101
        '
        Me.Label101.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label101.ForeColor = System.Drawing.Color.Black
        Me.Label101.Location = New System.Drawing.Point(128, 16)
        Me.Label101.Name = "Label101"
        Me.Label101.Size = New System.Drawing.Size(24, 16)
        Me.Label101.TabIndex = 87
        Me.Label101.Text = "Vel"
        '
        'Label102
        '
        Me.Label102.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label102.ForeColor = System.Drawing.Color.Black
        Me.Label102.Location = New System.Drawing.Point(8, 16)
        Me.Label102.Name = "Label102"
        Me.Label102.Size = New System.Drawing.Size(32, 16)
        Me.Label102.TabIndex = 86
        Me.Label102.Text = "Pos"
        '
        'Show_Vel_1
        '
        Me.Show_Vel_1.AcceptsReturn = True
        Me.Show_Vel_1.AutoSize = False
        Me.Show_Vel_1.BackColor = System.Drawing.SystemColors.Window
        Me.Show_Vel_1.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.Show_Vel_1.Enabled = False
        Me.Show_Vel_1.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold)
        Me.Show_Vel_1.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Show_Vel_1.Location = New System.Drawing.Point(152, 16)
        Me.Show_Vel_1.MaxLength = 0
        Me.Show_Vel_1.Name = "Show_Vel_1"
        Me.Show_Vel_1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Show_Vel_1.Size = New System.Drawing.Size(89, 16)
        Me.Show_Vel_1.TabIndex = 83
        Me.Show_Vel_1.Text = "0"
        '
        'Command_Position_1
        '
        Me.Command_Position_1.AcceptsReturn = True
        Me.Command_Position_1.AutoSize = False
        Me.Command_Position_1.BackColor = System.Drawing.SystemColors.Window
        Me.Command_Position_1.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.Command_Position_1.Enabled = False
        Me.Command_Position_1.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Command_Position_1.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Command_Position_1.Location = New System.Drawing.Point(40, 16)
        Me.Command_Position_1.MaxLength = 0
        Me.Command_Position_1.Name = "Command_Position_1"
        Me.Command_Position_1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Command_Position_1.Size = New System.Drawing.Size(89, 16)
        Me.Command_Position_1.TabIndex = 82
        Me.Command_Position_1.Text = "0"
        '
        'cmd_GO_DOWN_1
        '
        Me.cmd_GO_DOWN_1.BackColor = System.Drawing.SystemColors.Control
        Me.cmd_GO_DOWN_1.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmd_GO_DOWN_1.Font = New System.Drawing.Font("Arial", 12.0!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmd_GO_DOWN_1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmd_GO_DOWN_1.Location = New System.Drawing.Point(176, 32)
        Me.cmd_GO_DOWN_1.Name = "cmd_GO_DOWN_1"
        Me.cmd_GO_DOWN_1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmd_GO_DOWN_1.Size = New System.Drawing.Size(64, 20)
        Me.cmd_GO_DOWN_1.TabIndex = 77
        Me.cmd_GO_DOWN_1.Text = "-  >>"
        '
        'cmd_STOP_1
        '
        Me.cmd_STOP_1.BackColor = System.Drawing.SystemColors.Control
        Me.cmd_STOP_1.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmd_STOP_1.Font = New System.Drawing.Font("Arial", 12.0!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmd_STOP_1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmd_STOP_1.Location = New System.Drawing.Point(91, 32)
        Me.cmd_STOP_1.Name = "cmd_STOP_1"
        Me.cmd_STOP_1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmd_STOP_1.Size = New System.Drawing.Size(64, 20)
        Me.cmd_STOP_1.TabIndex = 76
        Me.cmd_STOP_1.Text = "STOP"
        '
        'cmd_GO_UP_1
        '
        Me.cmd_GO_UP_1.BackColor = System.Drawing.SystemColors.Control
        Me.cmd_GO_UP_1.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmd_GO_UP_1.Font = New System.Drawing.Font("Arial", 12.0!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmd_GO_UP_1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmd_GO_UP_1.Location = New System.Drawing.Point(8, 32)
        Me.cmd_GO_UP_1.Name = "cmd_GO_UP_1"
        Me.cmd_GO_UP_1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmd_GO_UP_1.Size = New System.Drawing.Size(64, 20)
        Me.cmd_GO_UP_1.TabIndex = 75
        Me.cmd_GO_UP_1.Text = "<<  +"
        '
        'Line2
        '
        Me.Line2.BackColor = System.Drawing.Color.Yellow
        Me.Line2.ForeColor = System.Drawing.Color.Honeydew
        Me.Line2.Location = New System.Drawing.Point(226, 20)
        Me.Line2.Name = "Line2"
        Me.Line2.Size = New System.Drawing.Size(16, 8)
        Me.Line2.TabIndex = 88
        '
        'Line1
        '
        Me.Line1.BackColor = System.Drawing.Color.Red
        Me.Line1.Location = New System.Drawing.Point(172, 20)
        Me.Line1.Name = "Line1"
        Me.Line1.Size = New System.Drawing.Size(16, 8)
        Me.Line1.TabIndex = 89
        '
        'Label21
        '
        Me.Label21.BackColor = System.Drawing.SystemColors.Control
        Me.Label21.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label21.Font = New System.Drawing.Font("Arial", 7.5!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label21.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Label21.Location = New System.Drawing.Point(190, 18)
        Me.Label21.Name = "Label21"
        Me.Label21.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label21.Size = New System.Drawing.Size(41, 20)
        Me.Label21.TabIndex = 64
        Me.Label21.Text = "Axis 1 :"
        '
        'Label20
        '
        Me.Label20.BackColor = System.Drawing.SystemColors.Control
        Me.Label20.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label20.Font = New System.Drawing.Font("Arial", 7.5!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label20.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Label20.Location = New System.Drawing.Point(136, 18)
        Me.Label20.Name = "Label20"
        Me.Label20.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label20.Size = New System.Drawing.Size(40, 20)
        Me.Label20.TabIndex = 63
        Me.Label20.Text = "Axis 0 :"
        '
        'Label7
        '
        Me.Label7.BackColor = System.Drawing.SystemColors.Control
        Me.Label7.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label7.Font = New System.Drawing.Font("Arial", 7.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label7.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label7.Location = New System.Drawing.Point(8, 18)
        Me.Label7.Name = "Label7"
        Me.Label7.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label7.Size = New System.Drawing.Size(33, 20)
        Me.Label7.TabIndex = 62
        Me.Label7.Text = "PPS"
        '
        'Label6
        '
        Me.Label6.BackColor = System.Drawing.SystemColors.Control
        Me.Label6.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label6.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.ForeColor = System.Drawing.SystemColors.Highlight
        Me.Label6.Location = New System.Drawing.Point(40, 16)
        Me.Label6.Name = "Label6"
        Me.Label6.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label6.Size = New System.Drawing.Size(96, 20)
        Me.Label6.TabIndex = 61
        Me.Label6.Text = "Velocity Profile"
        '
        'Frame2
        '
        Me.Frame2.BackColor = System.Drawing.SystemColors.Control
        Me.Frame2.Controls.Add(Me.Label103)
        Me.Frame2.Controls.Add(Me.Label104)
        Me.Frame2.Controls.Add(Me.Show_Vel_2)
        Me.Frame2.Controls.Add(Me.Command_Position_2)
        Me.Frame2.Controls.Add(Me.cmd_GO_UP_2)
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
        '
        'Label103
        '
        Me.Label103.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label103.ForeColor = System.Drawing.Color.Black
        Me.Label103.Location = New System.Drawing.Point(128, 16)
        Me.Label103.Name = "Label103"
        Me.Label103.Size = New System.Drawing.Size(24, 16)
        Me.Label103.TabIndex = 89
        Me.Label103.Text = "Vel"
        '
        'Label104
        '
        Me.Label104.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label104.ForeColor = System.Drawing.Color.Black
        InitializeComponentPart2()
        InitializeComponentPart3()
        InitializeComponentPart4()
        InitializeComponentPart5()
        InitializeComponentPart6()
    End Sub
End Class
