Option Strict Off
Option Explicit On
Partial Class fouraxisoperate44
	Inherits System.Windows.Forms.Form
#Region "Windows 窗體設計工具產生的程式碼 "
	<System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
		Me.components = New System.ComponentModel.Container
		Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(fouraxisoperate44))
		Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
		Me.Timer1 = New System.Windows.Forms.Timer(Me.components)
		Me.Frame6 = New System.Windows.Forms.GroupBox
		Me.Next_Axis_1 = New System.Windows.Forms.Button
		Me.GroupBox4 = New System.Windows.Forms.GroupBox
		Me.Repeat_Mode_ON_1 = New System.Windows.Forms.RadioButton
		Me.Repeat_Mode_OFF_1 = New System.Windows.Forms.RadioButton
		Me.Label41 = New System.Windows.Forms.Label
		Me.Label39 = New System.Windows.Forms.Label
		Me.Label38 = New System.Windows.Forms.Label
		Me.Label37 = New System.Windows.Forms.Label
		Me.Label36 = New System.Windows.Forms.Label
		Me.DBoolean11 = New AxBelbeLia.AxDBoolean
		Me.cbo_Operation_Mode_1 = New System.Windows.Forms.ComboBox
		Me.Distance1 = New System.Windows.Forms.TextBox
		Me.Label29 = New System.Windows.Forms.Label
		Me.DBoolean5 = New AxBelbeLia.AxDBoolean
		Me.Label8 = New System.Windows.Forms.Label
		Me.Label13 = New System.Windows.Forms.Label
		Me.Label15 = New System.Windows.Forms.Label
		Me.Label16 = New System.Windows.Forms.Label
		Me.Label17 = New System.Windows.Forms.Label
		Me.Label18 = New System.Windows.Forms.Label
		Me.Label19 = New System.Windows.Forms.Label
		Me.Move_Delay_1 = New System.Windows.Forms.TextBox
		Me.Label27 = New System.Windows.Forms.Label
		Me.Next_Card_1 = New System.Windows.Forms.Button
		Me.GroupBox1 = New System.Windows.Forms.GroupBox
		Me.Vel_S_Curve_1 = New System.Windows.Forms.RadioButton
		Me.Vel_T_Curve_1 = New System.Windows.Forms.RadioButton
		Me.T_Acceleration_1 = New System.Windows.Forms.TextBox
		Me.Maximum_Velocity_1 = New System.Windows.Forms.TextBox
		Me.Start_Velocity_1 = New System.Windows.Forms.TextBox
		Me.Label34 = New System.Windows.Forms.Label
		Me._Label25_2 = New System.Windows.Forms.Label
		Me.Label35 = New System.Windows.Forms.Label
		Me.Save_Config = New System.Windows.Forms.Button
		Me.cbo_Operation_Mode = New System.Windows.Forms.ComboBox
		Me.Frame10 = New System.Windows.Forms.GroupBox
		Me.Next_Axis_3 = New System.Windows.Forms.Button
		Me.Label28 = New System.Windows.Forms.Label
		Me.Label31 = New System.Windows.Forms.Label
		Me.Label32 = New System.Windows.Forms.Label
		Me.Label33 = New System.Windows.Forms.Label
		Me.Label42 = New System.Windows.Forms.Label
		Me.Label43 = New System.Windows.Forms.Label
		Me.Label44 = New System.Windows.Forms.Label
		Me.Label22 = New System.Windows.Forms.Label
		Me.Label23 = New System.Windows.Forms.Label
		Me.Label24 = New System.Windows.Forms.Label
		Me.Label25 = New System.Windows.Forms.Label
		Me.Label26 = New System.Windows.Forms.Label
		Me.DBoolean13 = New AxBelbeLia.AxDBoolean
		Me.cbo_Operation_Mode_3 = New System.Windows.Forms.ComboBox
		Me.Distance3 = New System.Windows.Forms.TextBox
		Me.Label56 = New System.Windows.Forms.Label
		Me.T_Acceleration_3 = New System.Windows.Forms.TextBox
		Me.Label1 = New System.Windows.Forms.Label
		Me.DBoolean9 = New AxBelbeLia.AxDBoolean
		Me.Move_Delay_3 = New System.Windows.Forms.TextBox
		Me.Label51 = New System.Windows.Forms.Label
		Me.Next_Card_3 = New System.Windows.Forms.Button
		Me.GroupBox9 = New System.Windows.Forms.GroupBox
		Me.Vel_S_Curve_3 = New System.Windows.Forms.RadioButton
		Me.Vel_T_Curve_3 = New System.Windows.Forms.RadioButton
		Me.Maximum_Velocity_3 = New System.Windows.Forms.TextBox
		Me.Start_Velocity_3 = New System.Windows.Forms.TextBox
		Me._Frame5_2 = New System.Windows.Forms.GroupBox
		Me.Repeat_Mode_ON_3 = New System.Windows.Forms.RadioButton
		Me.Repeat_Mode_OFF_3 = New System.Windows.Forms.RadioButton
		Me.Label59 = New System.Windows.Forms.Label
		Me.Label60 = New System.Windows.Forms.Label
		Me.Frame8 = New System.Windows.Forms.GroupBox
		Me.Label9 = New System.Windows.Forms.Label
		Me.Label10 = New System.Windows.Forms.Label
		Me.Label11 = New System.Windows.Forms.Label
		Me.Label12 = New System.Windows.Forms.Label
		Me.Label14 = New System.Windows.Forms.Label
		Me.Label20 = New System.Windows.Forms.Label
		Me.Label21 = New System.Windows.Forms.Label
		Me.Label3 = New System.Windows.Forms.Label
		Me.Label4 = New System.Windows.Forms.Label
		Me.Label5 = New System.Windows.Forms.Label
		Me.Label6 = New System.Windows.Forms.Label
		Me.Label7 = New System.Windows.Forms.Label
		Me.Next_Axis_2 = New System.Windows.Forms.Button
		Me.DBoolean12 = New AxBelbeLia.AxDBoolean
		Me.cbo_Operation_Mode_2 = New System.Windows.Forms.ComboBox
		Me.Distance2 = New System.Windows.Forms.TextBox
		Me.Label40 = New System.Windows.Forms.Label
		Me.DBoolean8 = New AxBelbeLia.AxDBoolean
		Me.Move_Delay_2 = New System.Windows.Forms.TextBox
		Me.Label30 = New System.Windows.Forms.Label
		Me.Next_Card_2 = New System.Windows.Forms.Button
		Me.GroupBox2 = New System.Windows.Forms.GroupBox
		Me.Vel_S_Curve_2 = New System.Windows.Forms.RadioButton
		Me.Vel_T_Curve_2 = New System.Windows.Forms.RadioButton
		Me.T_Acceleration_2 = New System.Windows.Forms.TextBox
		Me.Maximum_Velocity_2 = New System.Windows.Forms.TextBox
		Me.Start_Velocity_2 = New System.Windows.Forms.TextBox
		Me._Frame5_1 = New System.Windows.Forms.GroupBox
		Me.Repeat_Mode_ON_2 = New System.Windows.Forms.RadioButton
		Me.Repeat_Mode_OFF_2 = New System.Windows.Forms.RadioButton
		Me.Label61 = New System.Windows.Forms.Label
		Me.Label62 = New System.Windows.Forms.Label
		Me.Label63 = New System.Windows.Forms.Label
		Me.Frame12 = New System.Windows.Forms.GroupBox
		Me.Next_Axis_4 = New System.Windows.Forms.Button
		Me.Label50 = New System.Windows.Forms.Label
		Me.Label52 = New System.Windows.Forms.Label
		Me.Label53 = New System.Windows.Forms.Label
		Me.Label54 = New System.Windows.Forms.Label
		Me.Label55 = New System.Windows.Forms.Label
		Me.Label57 = New System.Windows.Forms.Label
		Me.Label58 = New System.Windows.Forms.Label
		Me.Label45 = New System.Windows.Forms.Label
		Me.Label46 = New System.Windows.Forms.Label
		Me.Label47 = New System.Windows.Forms.Label
		Me.Label48 = New System.Windows.Forms.Label
		Me.Label49 = New System.Windows.Forms.Label
		Me.DBoolean14 = New AxBelbeLia.AxDBoolean
		Me.cbo_Operation_Mode_4 = New System.Windows.Forms.ComboBox
		Me.Distance4 = New System.Windows.Forms.TextBox
		Me.Label79 = New System.Windows.Forms.Label
		Me.T_Acceleration_4 = New System.Windows.Forms.TextBox
		Me.Label2 = New System.Windows.Forms.Label
		Me.DBoolean10 = New AxBelbeLia.AxDBoolean
		Me.Move_Delay_4 = New System.Windows.Forms.TextBox
		Me.Label74 = New System.Windows.Forms.Label
		Me.Next_Card_4 = New System.Windows.Forms.Button
		Me.GroupBox17 = New System.Windows.Forms.GroupBox
		Me.Vel_S_Curve_4 = New System.Windows.Forms.RadioButton
		Me.Vel_T_Curve_4 = New System.Windows.Forms.RadioButton
		Me.Maximum_Velocity_4 = New System.Windows.Forms.TextBox
		Me.Start_Velocity_4 = New System.Windows.Forms.TextBox
		Me._Frame5_3 = New System.Windows.Forms.GroupBox
		Me.Repeat_Mode_ON_4 = New System.Windows.Forms.RadioButton
		Me.Repeat_Mode_OFF_4 = New System.Windows.Forms.RadioButton
		Me.Label82 = New System.Windows.Forms.Label
		Me.Label83 = New System.Windows.Forms.Label
		Me.Frame5 = New System.Windows.Forms.GroupBox
		Me.cmd_GO_DOWN_4 = New System.Windows.Forms.Button
		Me.cmd_STOP_4 = New System.Windows.Forms.Button
		Me.cmd_GO_UP_4 = New System.Windows.Forms.Button
		Me.Frame4 = New System.Windows.Forms.GroupBox
		Me.cmd_GO_DOWN_3 = New System.Windows.Forms.Button
		Me.cmd_STOP_3 = New System.Windows.Forms.Button
		Me.cmd_GO_UP_3 = New System.Windows.Forms.Button
		Me.Frame9 = New System.Windows.Forms.GroupBox
		Me.cmd_GO_DOWN_1 = New System.Windows.Forms.Button
		Me.cmd_STOP_1 = New System.Windows.Forms.Button
		Me.cmd_GO_UP_1 = New System.Windows.Forms.Button
		Me.Frame2 = New System.Windows.Forms.GroupBox
		Me.cmd_GO_UP_2 = New System.Windows.Forms.Button
		Me.cmd_STOP_2 = New System.Windows.Forms.Button
		Me.cmd_GO_DOWN_2 = New System.Windows.Forms.Button
		Me.Close_Renamed = New System.Windows.Forms.Button
		Me.Frame3 = New System.Windows.Forms.GroupBox
		Me.GroupBox3 = New System.Windows.Forms.GroupBox
		Me.Reset_RemainingPulse3 = New System.Windows.Forms.Button
		Me.Reset_RemainingPulse2 = New System.Windows.Forms.Button
		Me.Reset_RemainingPulse1 = New System.Windows.Forms.Button
		Me.Reset_RemainingPulse0 = New System.Windows.Forms.Button
		Me.RemainingPulse3 = New System.Windows.Forms.TextBox
		Me.RemainingPulse2 = New System.Windows.Forms.TextBox
		Me.RemainingPulse1 = New System.Windows.Forms.TextBox
		Me.RemainingPulse0 = New System.Windows.Forms.TextBox
		Me.Label67 = New System.Windows.Forms.Label
		Me.Label66 = New System.Windows.Forms.Label
		Me.Label65 = New System.Windows.Forms.Label
		Me.Label64 = New System.Windows.Forms.Label
		Me.Frame6.SuspendLayout()
		Me.GroupBox4.SuspendLayout()
		CType(Me.DBoolean11, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.DBoolean5, System.ComponentModel.ISupportInitialize).BeginInit()
		Me.GroupBox1.SuspendLayout()
		Me.Frame10.SuspendLayout()
		CType(Me.DBoolean13, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.DBoolean9, System.ComponentModel.ISupportInitialize).BeginInit()
		Me.GroupBox9.SuspendLayout()
		Me._Frame5_2.SuspendLayout()
		Me.Frame8.SuspendLayout()
		CType(Me.DBoolean12, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.DBoolean8, System.ComponentModel.ISupportInitialize).BeginInit()
		Me.GroupBox2.SuspendLayout()
		Me._Frame5_1.SuspendLayout()
		Me.Frame12.SuspendLayout()
		CType(Me.DBoolean14, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.DBoolean10, System.ComponentModel.ISupportInitialize).BeginInit()
		Me.GroupBox17.SuspendLayout()
		Me._Frame5_3.SuspendLayout()
		Me.Frame5.SuspendLayout()
		Me.Frame4.SuspendLayout()
		Me.Frame9.SuspendLayout()
		Me.Frame2.SuspendLayout()
		Me.Frame3.SuspendLayout()
		Me.GroupBox3.SuspendLayout()
		Me.SuspendLayout()
		'
		'Timer1
		'
		Me.Timer1.Enabled = True
		'
		'Frame6
		'
		Me.Frame6.BackColor = System.Drawing.SystemColors.Control
		Me.Frame6.Controls.Add(Me.Next_Axis_1)
		Me.Frame6.Controls.Add(Me.GroupBox4)
		Me.Frame6.Controls.Add(Me.Label41)
		Me.Frame6.Controls.Add(Me.Label39)
		Me.Frame6.Controls.Add(Me.Label38)
		Me.Frame6.Controls.Add(Me.Label37)
		Me.Frame6.Controls.Add(Me.Label36)
		Me.Frame6.Controls.Add(Me.DBoolean11)
		Me.Frame6.Controls.Add(Me.cbo_Operation_Mode_1)
		Me.Frame6.Controls.Add(Me.Distance1)
		Me.Frame6.Controls.Add(Me.Label29)
		Me.Frame6.Controls.Add(Me.DBoolean5)
		Me.Frame6.Controls.Add(Me.Label8)
		Me.Frame6.Controls.Add(Me.Label13)
		Me.Frame6.Controls.Add(Me.Label15)
		Me.Frame6.Controls.Add(Me.Label16)
		Me.Frame6.Controls.Add(Me.Label17)
		Me.Frame6.Controls.Add(Me.Label18)
		Me.Frame6.Controls.Add(Me.Label19)
		Me.Frame6.Controls.Add(Me.Move_Delay_1)
		Me.Frame6.Controls.Add(Me.Label27)
		Me.Frame6.Controls.Add(Me.Next_Card_1)
		Me.Frame6.Controls.Add(Me.GroupBox1)
		Me.Frame6.Controls.Add(Me.T_Acceleration_1)
		Me.Frame6.Controls.Add(Me.Maximum_Velocity_1)
		Me.Frame6.Controls.Add(Me.Start_Velocity_1)
		Me.Frame6.Controls.Add(Me.Label34)
		Me.Frame6.Controls.Add(Me._Label25_2)
		Me.Frame6.Controls.Add(Me.Label35)
		Me.Frame6.Font = New System.Drawing.Font("Arial", 12.0!, CType(CType(System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic, System.Drawing.FontStyle), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Frame6.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
		Me.Frame6.Location = New System.Drawing.Point(8, 8)
		Me.Frame6.Name = "Frame6"
		Me.Frame6.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Frame6.Size = New System.Drawing.Size(368, 232)
		Me.Frame6.TabIndex = 0
		Me.Frame6.TabStop = False
		Me.Frame6.Text = "Card 0 Axis 0"
		'
		'Next_Axis_1
		'
		Me.Next_Axis_1.BackColor = System.Drawing.SystemColors.Control
		Me.Next_Axis_1.Cursor = System.Windows.Forms.Cursors.Default
		Me.Next_Axis_1.Font = New System.Drawing.Font("新細明體", 9.0!)
		Me.Next_Axis_1.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Next_Axis_1.Location = New System.Drawing.Point(296, 192)
		Me.Next_Axis_1.Name = "Next_Axis_1"
		Me.Next_Axis_1.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Next_Axis_1.Size = New System.Drawing.Size(64, 24)
		Me.Next_Axis_1.TabIndex = 131
		Me.Next_Axis_1.Text = "Next Axis"
		Me.Next_Axis_1.TextAlign = System.Drawing.ContentAlignment.BottomCenter
		'
		'GroupBox4
		'
		Me.GroupBox4.BackColor = System.Drawing.SystemColors.Control
		Me.GroupBox4.Controls.Add(Me.Repeat_Mode_ON_1)
		Me.GroupBox4.Controls.Add(Me.Repeat_Mode_OFF_1)
		Me.GroupBox4.Font = New System.Drawing.Font("Arial", 7.5!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.GroupBox4.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
		Me.GroupBox4.Location = New System.Drawing.Point(8, 96)
		Me.GroupBox4.Name = "GroupBox4"
		Me.GroupBox4.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.GroupBox4.Size = New System.Drawing.Size(168, 40)
		Me.GroupBox4.TabIndex = 130
		Me.GroupBox4.TabStop = False
		Me.GroupBox4.Text = "Repeat Mode"
		'
		'Repeat_Mode_ON_1
		'
		Me.Repeat_Mode_ON_1.BackColor = System.Drawing.SystemColors.Control
		Me.Repeat_Mode_ON_1.Checked = True
		Me.Repeat_Mode_ON_1.Cursor = System.Windows.Forms.Cursors.Default
		Me.Repeat_Mode_ON_1.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Repeat_Mode_ON_1.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Repeat_Mode_ON_1.Location = New System.Drawing.Point(96, 16)
		Me.Repeat_Mode_ON_1.Name = "Repeat_Mode_ON_1"
		Me.Repeat_Mode_ON_1.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Repeat_Mode_ON_1.Size = New System.Drawing.Size(48, 16)
		Me.Repeat_Mode_ON_1.TabIndex = 3
		Me.Repeat_Mode_ON_1.TabStop = True
		Me.Repeat_Mode_ON_1.Text = "ON"
		'
		'Repeat_Mode_OFF_1
		'
		Me.Repeat_Mode_OFF_1.BackColor = System.Drawing.SystemColors.Control
		Me.Repeat_Mode_OFF_1.Cursor = System.Windows.Forms.Cursors.Default
		Me.Repeat_Mode_OFF_1.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Repeat_Mode_OFF_1.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Repeat_Mode_OFF_1.Location = New System.Drawing.Point(24, 16)
		Me.Repeat_Mode_OFF_1.Name = "Repeat_Mode_OFF_1"
		Me.Repeat_Mode_OFF_1.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Repeat_Mode_OFF_1.Size = New System.Drawing.Size(40, 16)
		Me.Repeat_Mode_OFF_1.TabIndex = 2
		Me.Repeat_Mode_OFF_1.TabStop = True
		Me.Repeat_Mode_OFF_1.Text = "Off"
		'
		'Label41
		'
		Me.Label41.BackColor = System.Drawing.SystemColors.Control
		Me.Label41.Cursor = System.Windows.Forms.Cursors.Default
		Me.Label41.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Label41.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Label41.Location = New System.Drawing.Point(240, 168)
		Me.Label41.Name = "Label41"
		Me.Label41.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Label41.Size = New System.Drawing.Size(40, 16)
		Me.Label41.TabIndex = 129
		Me.Label41.Text = "Dcele"
		'
		'Label39
		'
		Me.Label39.BackColor = System.Drawing.SystemColors.Control
		Me.Label39.Cursor = System.Windows.Forms.Cursors.Default
		Me.Label39.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Label39.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Label39.Location = New System.Drawing.Point(192, 168)
		Me.Label39.Name = "Label39"
		Me.Label39.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Label39.Size = New System.Drawing.Size(40, 16)
		Me.Label39.TabIndex = 128
		Me.Label39.Text = "Acele"
		'
		'Label38
		'
		Me.Label38.BackColor = System.Drawing.SystemColors.Control
		Me.Label38.Cursor = System.Windows.Forms.Cursors.Default
		Me.Label38.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Label38.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Label38.Location = New System.Drawing.Point(128, 168)
		Me.Label38.Name = "Label38"
		Me.Label38.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Label38.Size = New System.Drawing.Size(64, 16)
		Me.Label38.TabIndex = 127
		Me.Label38.Text = "P_C > R5"
		'
		'Label37
		'
		Me.Label37.BackColor = System.Drawing.SystemColors.Control
		Me.Label37.Cursor = System.Windows.Forms.Cursors.Default
		Me.Label37.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Label37.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Label37.Location = New System.Drawing.Point(64, 168)
		Me.Label37.Name = "Label37"
		Me.Label37.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Label37.Size = New System.Drawing.Size(64, 16)
		Me.Label37.TabIndex = 126
		Me.Label37.Text = "Pre-Count"
		'
		'Label36
		'
		Me.Label36.BackColor = System.Drawing.SystemColors.Control
		Me.Label36.Cursor = System.Windows.Forms.Cursors.Default
		Me.Label36.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Label36.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Label36.Location = New System.Drawing.Point(20, 168)
		Me.Label36.Name = "Label36"
		Me.Label36.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Label36.Size = New System.Drawing.Size(32, 16)
		Me.Label36.TabIndex = 125
		Me.Label36.Text = "Stop"
		'
		'DBoolean11
		'
		Me.DBoolean11.ContainingControl = Me
		Me.DBoolean11.Enabled = True
		Me.DBoolean11.Location = New System.Drawing.Point(8, 144)
		Me.DBoolean11.Name = "DBoolean11"
		Me.DBoolean11.OcxState = CType(resources.GetObject("DBoolean11.OcxState"), System.Windows.Forms.AxHost.State)
		Me.DBoolean11.Size = New System.Drawing.Size(280, 20)
		Me.DBoolean11.TabIndex = 124
		'
		'cbo_Operation_Mode_1
		'
		Me.cbo_Operation_Mode_1.BackColor = System.Drawing.SystemColors.Window
		Me.cbo_Operation_Mode_1.Cursor = System.Windows.Forms.Cursors.Default
		Me.cbo_Operation_Mode_1.Font = New System.Drawing.Font("Arial", 7.5!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.cbo_Operation_Mode_1.ForeColor = System.Drawing.SystemColors.WindowText
		Me.cbo_Operation_Mode_1.Items.AddRange(New Object() {"Relative"})
		Me.cbo_Operation_Mode_1.Location = New System.Drawing.Point(192, 24)
		Me.cbo_Operation_Mode_1.Name = "cbo_Operation_Mode_1"
		Me.cbo_Operation_Mode_1.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.cbo_Operation_Mode_1.Size = New System.Drawing.Size(168, 20)
		Me.cbo_Operation_Mode_1.TabIndex = 122
		'
		'Distance1
		'
		Me.Distance1.AcceptsReturn = True
		Me.Distance1.AutoSize = False
		Me.Distance1.BackColor = System.Drawing.SystemColors.Window
		Me.Distance1.Cursor = System.Windows.Forms.Cursors.IBeam
		Me.Distance1.Font = New System.Drawing.Font("Arial", 9.0!, CType(0, System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Distance1.ForeColor = System.Drawing.SystemColors.WindowText
		Me.Distance1.Location = New System.Drawing.Point(112, 24)
		Me.Distance1.MaxLength = 0
		Me.Distance1.Name = "Distance1"
		Me.Distance1.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Distance1.Size = New System.Drawing.Size(64, 16)
		Me.Distance1.TabIndex = 121
		Me.Distance1.Text = "100000"
		Me.Distance1.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
		'
		'Label29
		'
		Me.Label29.BackColor = System.Drawing.SystemColors.Control
		Me.Label29.Cursor = System.Windows.Forms.Cursors.Default
		Me.Label29.Font = New System.Drawing.Font("Arial", 9.0!, CType(0, System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Label29.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Label29.Location = New System.Drawing.Point(8, 24)
		Me.Label29.Name = "Label29"
		Me.Label29.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Label29.Size = New System.Drawing.Size(56, 19)
		Me.Label29.TabIndex = 123
		Me.Label29.Text = "Distance :"
		'
		'DBoolean5
		'
		Me.DBoolean5.ContainingControl = Me
		Me.DBoolean5.Enabled = True
		Me.DBoolean5.Location = New System.Drawing.Point(8, 184)
		Me.DBoolean5.Name = "DBoolean5"
		Me.DBoolean5.OcxState = CType(resources.GetObject("DBoolean5.OcxState"), System.Windows.Forms.AxHost.State)
		Me.DBoolean5.Size = New System.Drawing.Size(288, 20)
		Me.DBoolean5.TabIndex = 120
		'
		'Label8
		'
		Me.Label8.BackColor = System.Drawing.SystemColors.Control
		Me.Label8.Cursor = System.Windows.Forms.Cursors.Default
		Me.Label8.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Label8.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Label8.Location = New System.Drawing.Point(264, 208)
		Me.Label8.Name = "Label8"
		Me.Label8.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Label8.Size = New System.Drawing.Size(32, 12)
		Me.Label8.TabIndex = 118
		Me.Label8.Text = "SD-"
		'
		'Label13
		'
		Me.Label13.BackColor = System.Drawing.SystemColors.Control
		Me.Label13.Cursor = System.Windows.Forms.Cursors.Default
		Me.Label13.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Label13.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Label13.Location = New System.Drawing.Point(224, 208)
		Me.Label13.Name = "Label13"
		Me.Label13.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Label13.Size = New System.Drawing.Size(32, 12)
		Me.Label13.TabIndex = 117
		Me.Label13.Text = "SD+"
		'
		'Label15
		'
		Me.Label15.BackColor = System.Drawing.SystemColors.Control
		Me.Label15.Cursor = System.Windows.Forms.Cursors.Default
		Me.Label15.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Label15.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Label15.Location = New System.Drawing.Point(176, 208)
		Me.Label15.Name = "Label15"
		Me.Label15.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Label15.Size = New System.Drawing.Size(36, 12)
		Me.Label15.TabIndex = 116
		Me.Label15.Text = "STA"
		'
		'Label16
		'
		Me.Label16.BackColor = System.Drawing.SystemColors.Control
		Me.Label16.Cursor = System.Windows.Forms.Cursors.Default
		Me.Label16.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Label16.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Label16.Location = New System.Drawing.Point(136, 208)
		Me.Label16.Name = "Label16"
		Me.Label16.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Label16.Size = New System.Drawing.Size(32, 12)
		Me.Label16.TabIndex = 115
		Me.Label16.Text = "STP"
		'
		'Label17
		'
		Me.Label17.BackColor = System.Drawing.SystemColors.Control
		Me.Label17.Cursor = System.Windows.Forms.Cursors.Default
		Me.Label17.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Label17.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Label17.Location = New System.Drawing.Point(96, 208)
		Me.Label17.Name = "Label17"
		Me.Label17.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Label17.Size = New System.Drawing.Size(40, 12)
		Me.Label17.TabIndex = 114
		Me.Label17.Text = "ORG"
		'
		'Label18
		'
		Me.Label18.BackColor = System.Drawing.SystemColors.Control
		Me.Label18.Cursor = System.Windows.Forms.Cursors.Default
		Me.Label18.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Label18.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Label18.Location = New System.Drawing.Point(64, 208)
		Me.Label18.Name = "Label18"
		Me.Label18.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Label18.Size = New System.Drawing.Size(24, 12)
		Me.Label18.TabIndex = 113
		Me.Label18.Text = "EL-"
		'
		'Label19
		'
		Me.Label19.BackColor = System.Drawing.SystemColors.Control
		Me.Label19.Cursor = System.Windows.Forms.Cursors.Default
		Me.Label19.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Label19.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Label19.Location = New System.Drawing.Point(16, 208)
		Me.Label19.Name = "Label19"
		Me.Label19.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Label19.Size = New System.Drawing.Size(32, 12)
		Me.Label19.TabIndex = 112
		Me.Label19.Text = "EL+"
		'
		'Move_Delay_1
		'
		Me.Move_Delay_1.AcceptsReturn = True
		Me.Move_Delay_1.AutoSize = False
		Me.Move_Delay_1.BackColor = System.Drawing.SystemColors.Window
		Me.Move_Delay_1.Cursor = System.Windows.Forms.Cursors.IBeam
		Me.Move_Delay_1.Font = New System.Drawing.Font("Arial", 9.0!)
		Me.Move_Delay_1.ForeColor = System.Drawing.SystemColors.WindowText
		Me.Move_Delay_1.Location = New System.Drawing.Point(296, 72)
		Me.Move_Delay_1.MaxLength = 0
		Me.Move_Delay_1.Name = "Move_Delay_1"
		Me.Move_Delay_1.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Move_Delay_1.Size = New System.Drawing.Size(64, 16)
		Me.Move_Delay_1.TabIndex = 100
		Me.Move_Delay_1.Text = "0"
		Me.Move_Delay_1.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
		'
		'Label27
		'
		Me.Label27.BackColor = System.Drawing.SystemColors.Control
		Me.Label27.Cursor = System.Windows.Forms.Cursors.Default
		Me.Label27.Font = New System.Drawing.Font("Arial", 9.0!)
		Me.Label27.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Label27.Location = New System.Drawing.Point(192, 72)
		Me.Label27.Name = "Label27"
		Me.Label27.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Label27.Size = New System.Drawing.Size(113, 19)
		Me.Label27.TabIndex = 99
		Me.Label27.Text = "Move Delay (sec) :"
		'
		'Next_Card_1
		'
		Me.Next_Card_1.BackColor = System.Drawing.SystemColors.Control
		Me.Next_Card_1.Cursor = System.Windows.Forms.Cursors.Default
		Me.Next_Card_1.Font = New System.Drawing.Font("新細明體", 9.0!)
		Me.Next_Card_1.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Next_Card_1.Location = New System.Drawing.Point(296, 152)
		Me.Next_Card_1.Name = "Next_Card_1"
		Me.Next_Card_1.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Next_Card_1.Size = New System.Drawing.Size(64, 24)
		Me.Next_Card_1.TabIndex = 97
		Me.Next_Card_1.Text = "Next Card"
		Me.Next_Card_1.TextAlign = System.Drawing.ContentAlignment.BottomCenter
		'
		'GroupBox1
		'
		Me.GroupBox1.BackColor = System.Drawing.SystemColors.Control
		Me.GroupBox1.Controls.Add(Me.Vel_S_Curve_1)
		Me.GroupBox1.Controls.Add(Me.Vel_T_Curve_1)
		Me.GroupBox1.Font = New System.Drawing.Font("Arial", 7.5!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.GroupBox1.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
		Me.GroupBox1.Location = New System.Drawing.Point(192, 96)
		Me.GroupBox1.Name = "GroupBox1"
		Me.GroupBox1.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.GroupBox1.Size = New System.Drawing.Size(168, 40)
		Me.GroupBox1.TabIndex = 96
		Me.GroupBox1.TabStop = False
		Me.GroupBox1.Text = "Vel. Profile"
		'
		'Vel_S_Curve_1
		'
		Me.Vel_S_Curve_1.BackColor = System.Drawing.SystemColors.Control
		Me.Vel_S_Curve_1.Checked = True
		Me.Vel_S_Curve_1.Cursor = System.Windows.Forms.Cursors.Default
		Me.Vel_S_Curve_1.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Vel_S_Curve_1.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Vel_S_Curve_1.Location = New System.Drawing.Point(96, 16)
		Me.Vel_S_Curve_1.Name = "Vel_S_Curve_1"
		Me.Vel_S_Curve_1.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Vel_S_Curve_1.Size = New System.Drawing.Size(48, 15)
		Me.Vel_S_Curve_1.TabIndex = 3
		Me.Vel_S_Curve_1.TabStop = True
		Me.Vel_S_Curve_1.Text = "S"
		'
		'Vel_T_Curve_1
		'
		Me.Vel_T_Curve_1.BackColor = System.Drawing.SystemColors.Control
		Me.Vel_T_Curve_1.Cursor = System.Windows.Forms.Cursors.Default
		Me.Vel_T_Curve_1.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Vel_T_Curve_1.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Vel_T_Curve_1.Location = New System.Drawing.Point(24, 16)
		Me.Vel_T_Curve_1.Name = "Vel_T_Curve_1"
		Me.Vel_T_Curve_1.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Vel_T_Curve_1.Size = New System.Drawing.Size(40, 15)
		Me.Vel_T_Curve_1.TabIndex = 2
		Me.Vel_T_Curve_1.TabStop = True
		Me.Vel_T_Curve_1.Text = "T"
		'
		'T_Acceleration_1
		'
		Me.T_Acceleration_1.AcceptsReturn = True
		Me.T_Acceleration_1.AutoSize = False
		Me.T_Acceleration_1.BackColor = System.Drawing.SystemColors.Window
		Me.T_Acceleration_1.Cursor = System.Windows.Forms.Cursors.IBeam
		Me.T_Acceleration_1.Font = New System.Drawing.Font("Arial", 9.0!)
		Me.T_Acceleration_1.ForeColor = System.Drawing.SystemColors.WindowText
		Me.T_Acceleration_1.Location = New System.Drawing.Point(112, 72)
		Me.T_Acceleration_1.MaxLength = 0
		Me.T_Acceleration_1.Name = "T_Acceleration_1"
		Me.T_Acceleration_1.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.T_Acceleration_1.Size = New System.Drawing.Size(64, 16)
		Me.T_Acceleration_1.TabIndex = 8
		Me.T_Acceleration_1.Text = "0.1"
		Me.T_Acceleration_1.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
		'
		'Maximum_Velocity_1
		'
		Me.Maximum_Velocity_1.AcceptsReturn = True
		Me.Maximum_Velocity_1.AutoSize = False
		Me.Maximum_Velocity_1.BackColor = System.Drawing.SystemColors.Window
		Me.Maximum_Velocity_1.Cursor = System.Windows.Forms.Cursors.IBeam
		Me.Maximum_Velocity_1.Font = New System.Drawing.Font("Arial", 9.0!)
		Me.Maximum_Velocity_1.ForeColor = System.Drawing.SystemColors.WindowText
		Me.Maximum_Velocity_1.Location = New System.Drawing.Point(296, 48)
		Me.Maximum_Velocity_1.MaxLength = 0
		Me.Maximum_Velocity_1.Name = "Maximum_Velocity_1"
		Me.Maximum_Velocity_1.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Maximum_Velocity_1.Size = New System.Drawing.Size(64, 16)
		Me.Maximum_Velocity_1.TabIndex = 7
		Me.Maximum_Velocity_1.Text = "1000"
		Me.Maximum_Velocity_1.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
		'
		'Start_Velocity_1
		'
		Me.Start_Velocity_1.AcceptsReturn = True
		Me.Start_Velocity_1.AutoSize = False
		Me.Start_Velocity_1.BackColor = System.Drawing.SystemColors.Window
		Me.Start_Velocity_1.Cursor = System.Windows.Forms.Cursors.IBeam
		Me.Start_Velocity_1.Font = New System.Drawing.Font("Arial", 9.0!)
		Me.Start_Velocity_1.ForeColor = System.Drawing.SystemColors.WindowText
		Me.Start_Velocity_1.Location = New System.Drawing.Point(112, 48)
		Me.Start_Velocity_1.MaxLength = 0
		Me.Start_Velocity_1.Name = "Start_Velocity_1"
		Me.Start_Velocity_1.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Start_Velocity_1.Size = New System.Drawing.Size(64, 16)
		Me.Start_Velocity_1.TabIndex = 6
		Me.Start_Velocity_1.Text = "100"
		Me.Start_Velocity_1.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
		'
		'Label34
		'
		Me.Label34.BackColor = System.Drawing.SystemColors.Control
		Me.Label34.Cursor = System.Windows.Forms.Cursors.Default
		Me.Label34.Font = New System.Drawing.Font("Arial", 9.0!, CType(0, System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Label34.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Label34.Location = New System.Drawing.Point(8, 72)
		Me.Label34.Name = "Label34"
		Me.Label34.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Label34.Size = New System.Drawing.Size(48, 19)
		Me.Label34.TabIndex = 26
		Me.Label34.Text = "Tacc(s)"
		'
		'_Label25_2
		'
		Me._Label25_2.BackColor = System.Drawing.SystemColors.Control
		Me._Label25_2.Cursor = System.Windows.Forms.Cursors.Default
		Me._Label25_2.Font = New System.Drawing.Font("Arial", 9.0!, CType(0, System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me._Label25_2.ForeColor = System.Drawing.SystemColors.ControlText
		Me._Label25_2.Location = New System.Drawing.Point(192, 48)
		Me._Label25_2.Name = "_Label25_2"
		Me._Label25_2.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._Label25_2.Size = New System.Drawing.Size(144, 20)
		Me._Label25_2.TabIndex = 25
		Me._Label25_2.Text = "Max  Velocity(pps) :"
		'
		'Label35
		'
		Me.Label35.BackColor = System.Drawing.SystemColors.Control
		Me.Label35.Cursor = System.Windows.Forms.Cursors.Default
		Me.Label35.Font = New System.Drawing.Font("Arial", 9.0!, CType(0, System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Label35.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Label35.Location = New System.Drawing.Point(8, 48)
		Me.Label35.Name = "Label35"
		Me.Label35.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Label35.Size = New System.Drawing.Size(120, 19)
		Me.Label35.TabIndex = 24
		Me.Label35.Text = "Start Velocity(pps) :"
		'
		'Save_Config
		'
		Me.Save_Config.BackColor = System.Drawing.SystemColors.Control
		Me.Save_Config.Cursor = System.Windows.Forms.Cursors.Default
		Me.Save_Config.Font = New System.Drawing.Font("Times New Roman", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Save_Config.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Save_Config.Location = New System.Drawing.Point(664, 568)
		Me.Save_Config.Name = "Save_Config"
		Me.Save_Config.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Save_Config.Size = New System.Drawing.Size(80, 40)
		Me.Save_Config.TabIndex = 101
		Me.Save_Config.Text = "Save"
		'
		'cbo_Operation_Mode
		'
		Me.cbo_Operation_Mode.BackColor = System.Drawing.SystemColors.Window
		Me.cbo_Operation_Mode.Cursor = System.Windows.Forms.Cursors.Default
		Me.cbo_Operation_Mode.Font = New System.Drawing.Font("Arial", 7.5!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.cbo_Operation_Mode.ForeColor = System.Drawing.SystemColors.WindowText
		Me.cbo_Operation_Mode.Items.AddRange(New Object() {"Single Axis Position Mode"})
		Me.cbo_Operation_Mode.Location = New System.Drawing.Point(-272, 600)
		Me.cbo_Operation_Mode.Name = "cbo_Operation_Mode"
		Me.cbo_Operation_Mode.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.cbo_Operation_Mode.Size = New System.Drawing.Size(288, 20)
		Me.cbo_Operation_Mode.TabIndex = 104
		Me.cbo_Operation_Mode.Visible = False
		'
		'Frame10
		'
		Me.Frame10.BackColor = System.Drawing.SystemColors.Control
		Me.Frame10.Controls.Add(Me.Next_Axis_3)
		Me.Frame10.Controls.Add(Me.Label28)
		Me.Frame10.Controls.Add(Me.Label31)
		Me.Frame10.Controls.Add(Me.Label32)
		Me.Frame10.Controls.Add(Me.Label33)
		Me.Frame10.Controls.Add(Me.Label42)
		Me.Frame10.Controls.Add(Me.Label43)
		Me.Frame10.Controls.Add(Me.Label44)
		Me.Frame10.Controls.Add(Me.Label22)
		Me.Frame10.Controls.Add(Me.Label23)
		Me.Frame10.Controls.Add(Me.Label24)
		Me.Frame10.Controls.Add(Me.Label25)
		Me.Frame10.Controls.Add(Me.Label26)
		Me.Frame10.Controls.Add(Me.DBoolean13)
		Me.Frame10.Controls.Add(Me.cbo_Operation_Mode_3)
		Me.Frame10.Controls.Add(Me.Distance3)
		Me.Frame10.Controls.Add(Me.Label56)
		Me.Frame10.Controls.Add(Me.T_Acceleration_3)
		Me.Frame10.Controls.Add(Me.Label1)
		Me.Frame10.Controls.Add(Me.DBoolean9)
		Me.Frame10.Controls.Add(Me.Move_Delay_3)
		Me.Frame10.Controls.Add(Me.Label51)
		Me.Frame10.Controls.Add(Me.Next_Card_3)
		Me.Frame10.Controls.Add(Me.GroupBox9)
		Me.Frame10.Controls.Add(Me.Maximum_Velocity_3)
		Me.Frame10.Controls.Add(Me.Start_Velocity_3)
		Me.Frame10.Controls.Add(Me._Frame5_2)
		Me.Frame10.Controls.Add(Me.Label59)
		Me.Frame10.Controls.Add(Me.Label60)
		Me.Frame10.Font = New System.Drawing.Font("Arial", 12.0!, CType(CType(System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic, System.Drawing.FontStyle), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Frame10.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
		Me.Frame10.Location = New System.Drawing.Point(8, 240)
		Me.Frame10.Name = "Frame10"
		InitializeComponentPart2()
		InitializeComponentPart3()
		InitializeComponentPart4()
	End Sub
#End Region
End Class
