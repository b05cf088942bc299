Partial Friend Class Operate32
	Inherits System.Windows.Forms.Form

    Private components As System.ComponentModel.Container
    Public ToolTip1 As System.Windows.Forms.ToolTip

    Public WithEvents DO_B As AxBelbeLia.AxDBoolean
    Public WithEvents Next_Axis As System.Windows.Forms.Button
    Public WithEvents Next_Card As System.Windows.Forms.Button
    Public WithEvents Frame11 As System.Windows.Forms.GroupBox
    Public WithEvents DI_B As AxBelbeLia.AxDBoolean
    Public WithEvents Close_Renamed As System.Windows.Forms.Button
	Public WithEvents Frame1 As System.Windows.Forms.GroupBox
	Public WithEvents Label1 As System.Windows.Forms.Label
	Public WithEvents Label2 As System.Windows.Forms.Label
	Public WithEvents Label3 As System.Windows.Forms.Label
	Public WithEvents Command_Position As System.Windows.Forms.Label
	Public WithEvents Actual_Position As System.Windows.Forms.Label
	Public WithEvents Error_Position As System.Windows.Forms.Label
	Public WithEvents Frame2 As System.Windows.Forms.GroupBox
	Public WithEvents Set_Position_1 As System.Windows.Forms.TextBox
	Public WithEvents Set_Position_Bn As System.Windows.Forms.Button
	Public WithEvents Label8 As System.Windows.Forms.Label
	Public WithEvents Frame3 As System.Windows.Forms.GroupBox
	Public WithEvents Pos_Err As System.Windows.Forms.TextBox
	Public WithEvents Clear_INT As System.Windows.Forms.Button
	Public WithEvents Label9 As System.Windows.Forms.Label
	Public WithEvents In_Position_Label As System.Windows.Forms.Label
	Public WithEvents Label10 As System.Windows.Forms.Label
	Public WithEvents Label11 As System.Windows.Forms.Label
	Public WithEvents In_Motion_Label As System.Windows.Forms.Label
	Public WithEvents Label12 As System.Windows.Forms.Label
	Public WithEvents Motion_Done_Status As System.Windows.Forms.Label
	Public WithEvents Label13 As System.Windows.Forms.Label
	Public WithEvents Int_Occur_Lab As System.Windows.Forms.Label
	Public WithEvents Label14 As System.Windows.Forms.Label
	Public WithEvents Int_Status As System.Windows.Forms.Label
	Public WithEvents Frame4 As System.Windows.Forms.GroupBox
	Public WithEvents Position1 As System.Windows.Forms.TextBox
	Public WithEvents Distance As System.Windows.Forms.TextBox
	Public WithEvents Position2 As System.Windows.Forms.TextBox
	Public WithEvents Frame5 As System.Windows.Forms.GroupBox
	Public WithEvents Repeat_Mode_OFF As System.Windows.Forms.RadioButton
	Public WithEvents Repeat_Mode_ON As System.Windows.Forms.RadioButton
	Public WithEvents Frame10 As System.Windows.Forms.GroupBox
	Public WithEvents Vel_S_Curve As System.Windows.Forms.RadioButton
	Public WithEvents Vel_T_Curve As System.Windows.Forms.RadioButton
    Public WithEvents DBoolean1 As AxBelbeLia.AxDBoolean
	Public WithEvents Label15 As System.Windows.Forms.Label
	Public WithEvents Label16 As System.Windows.Forms.Label
	Public WithEvents Label17 As System.Windows.Forms.Label
	Public WithEvents Label18 As System.Windows.Forms.Label
	Public WithEvents Label19 As System.Windows.Forms.Label
	Public WithEvents Label20 As System.Windows.Forms.Label
	Public WithEvents Label21 As System.Windows.Forms.Label
	Public WithEvents Label22 As System.Windows.Forms.Label
	Public WithEvents Frame6 As System.Windows.Forms.GroupBox
	Public WithEvents Frame7 As System.Windows.Forms.GroupBox
	Public WithEvents SVON_High As System.Windows.Forms.RadioButton
	Public WithEvents SVON_Low As System.Windows.Forms.RadioButton
	Public WithEvents Label23 As System.Windows.Forms.Label
    Public WithEvents DBoolean2 As AxBelbeLia.AxDBoolean
    Public WithEvents DBoolean3 As AxBelbeLia.AxDBoolean
	Public WithEvents Play_Key1 As System.Windows.Forms.Label
	Public WithEvents Play_Key2 As System.Windows.Forms.Label
	Public WithEvents UnFixSpeed As System.Windows.Forms.Button
	Public WithEvents FixSpeed As System.Windows.Forms.Button
	Public WithEvents Start_Velocity As System.Windows.Forms.TextBox
	Public WithEvents Maximum_Velocity As System.Windows.Forms.TextBox
	Public WithEvents Acceleration As System.Windows.Forms.TextBox
	Public WithEvents Move_Delay As System.Windows.Forms.TextBox
	Public WithEvents BN_SetCurity_Code As System.Windows.Forms.Button
#Region "Windows Form Designer generated code "
	<System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(Operate32))
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.Next_Axis = New System.Windows.Forms.Button
        Me.Next_Card = New System.Windows.Forms.Button
        Me.Frame11 = New System.Windows.Forms.GroupBox
        Me.DI_B = New AxBelbeLia.AxDBoolean
        Me.DO_B = New AxBelbeLia.AxDBoolean
        Me.Close_Renamed = New System.Windows.Forms.Button
        Me.Frame1 = New System.Windows.Forms.GroupBox
        Me.Label1 = New System.Windows.Forms.Label
        Me.Label2 = New System.Windows.Forms.Label
        Me.Label3 = New System.Windows.Forms.Label
        Me.Command_Position = New System.Windows.Forms.Label
        Me.Actual_Position = New System.Windows.Forms.Label
        Me.Error_Position = New System.Windows.Forms.Label
        Me.Frame2 = New System.Windows.Forms.GroupBox
        Me.Set_Position_1 = New System.Windows.Forms.TextBox
        Me.Set_Position_Bn = New System.Windows.Forms.Button
        Me.Label8 = New System.Windows.Forms.Label
        Me.Frame3 = New System.Windows.Forms.GroupBox
        Me.Pos_Err = New System.Windows.Forms.TextBox
        Me.Clear_INT = New System.Windows.Forms.Button
        Me.Label9 = New System.Windows.Forms.Label
        Me.In_Position_Label = New System.Windows.Forms.Label
        Me.Label10 = New System.Windows.Forms.Label
        Me.Label11 = New System.Windows.Forms.Label
        Me.In_Motion_Label = New System.Windows.Forms.Label
        Me.Label12 = New System.Windows.Forms.Label
        Me.Motion_Done_Status = New System.Windows.Forms.Label
        Me.Label13 = New System.Windows.Forms.Label
        Me.Int_Occur_Lab = New System.Windows.Forms.Label
        Me.Label14 = New System.Windows.Forms.Label
        Me.Int_Status = New System.Windows.Forms.Label
        Me.Frame4 = New System.Windows.Forms.GroupBox
        Me.Position1 = New System.Windows.Forms.TextBox
        Me.Distance = New System.Windows.Forms.TextBox
        Me.Position2 = New System.Windows.Forms.TextBox
        Me.Frame5 = New System.Windows.Forms.GroupBox
        Me.Repeat_Mode_OFF = New System.Windows.Forms.RadioButton
        Me.Repeat_Mode_ON = New System.Windows.Forms.RadioButton
        Me.Frame10 = New System.Windows.Forms.GroupBox
        Me.Vel_S_Curve = New System.Windows.Forms.RadioButton
        Me.Vel_T_Curve = New System.Windows.Forms.RadioButton
        Me.DBoolean1 = New AxBelbeLia.AxDBoolean
        Me.Label15 = New System.Windows.Forms.Label
        Me.Label16 = New System.Windows.Forms.Label
        Me.Label17 = New System.Windows.Forms.Label
        Me.Label18 = New System.Windows.Forms.Label
        Me.Label19 = New System.Windows.Forms.Label
        Me.Label20 = New System.Windows.Forms.Label
        Me.Label21 = New System.Windows.Forms.Label
        Me.Label22 = New System.Windows.Forms.Label
        Me.Frame6 = New System.Windows.Forms.GroupBox
        Me.Image3 = New System.Windows.Forms.PictureBox
        Me.Image2 = New System.Windows.Forms.PictureBox
        Me.Image1 = New System.Windows.Forms.PictureBox
        Me.Frame7 = New System.Windows.Forms.GroupBox
        Me.SVON_High = New System.Windows.Forms.RadioButton
        Me.SVON_Low = New System.Windows.Forms.RadioButton
        Me.Label23 = New System.Windows.Forms.Label
        Me.DBoolean2 = New AxBelbeLia.AxDBoolean
        Me.DBoolean3 = New AxBelbeLia.AxDBoolean
        Me.Play_Key1 = New System.Windows.Forms.Label
        Me.Play_Key2 = New System.Windows.Forms.Label
        Me.Frame8 = New System.Windows.Forms.GroupBox
        Me.UnFixSpeed = New System.Windows.Forms.Button
        Me.WMaxSpeed = New System.Windows.Forms.TextBox
        Me.FixSpeed = New System.Windows.Forms.Button
        Me.CMD_Speed_Profile = New System.Windows.Forms.Button
        Me.Start_Velocity = New System.Windows.Forms.TextBox
        Me.Maximum_Velocity = New System.Windows.Forms.TextBox
        Me.Acceleration = New System.Windows.Forms.TextBox
        Me.Move_Delay = New System.Windows.Forms.TextBox
        Me.Deceleration = New System.Windows.Forms.TextBox
        Me.S_Deceleration = New System.Windows.Forms.TextBox
        Me.S_Acceleration = New System.Windows.Forms.TextBox
        Me.Label24 = New System.Windows.Forms.Label
        Me.Label25 = New System.Windows.Forms.Label
        Me.Accel_Label = New System.Windows.Forms.Label
        Me.Label27 = New System.Windows.Forms.Label
        Me.Decel_Label = New System.Windows.Forms.Label
        Me.S_Decel_Label = New System.Windows.Forms.Label
        Me.S_Accel_Label = New System.Windows.Forms.Label
        Me.Frame9 = New System.Windows.Forms.GroupBox
        Me.IO_Status_PEL = New System.Windows.Forms.PictureBox
        Me.IO_Status_MEL = New System.Windows.Forms.PictureBox
        Me.IO_Status_PSD = New System.Windows.Forms.PictureBox
        Me.IO_Status_MSD = New System.Windows.Forms.PictureBox
        Me.IO_Status_ORG = New System.Windows.Forms.PictureBox
        Me.IO_Status_EZ = New System.Windows.Forms.PictureBox
        Me.IO_Status_ALM = New System.Windows.Forms.PictureBox
        Me.IO_Status_SVON = New System.Windows.Forms.PictureBox
        Me.IO_Status_RDY = New System.Windows.Forms.PictureBox
        Me.IO_Status_ERC = New System.Windows.Forms.PictureBox
        Me.IO_Status_INP = New System.Windows.Forms.PictureBox
        Me.Label28 = New System.Windows.Forms.Label
        Me.Label29 = New System.Windows.Forms.Label
        Me.Label30 = New System.Windows.Forms.Label
        Me.Label32 = New System.Windows.Forms.Label
        Me.Label33 = New System.Windows.Forms.Label
        Me.Label34 = New System.Windows.Forms.Label
        Me.Label35 = New System.Windows.Forms.Label
        Me.Label36 = New System.Windows.Forms.Label
        Me.Label37 = New System.Windows.Forms.Label
        Me.Label39 = New System.Windows.Forms.Label
        Me.Label40 = New System.Windows.Forms.Label
        Me.Memorize_Parameter = New System.Windows.Forms.Button
        Me.Timer_Renamed = New System.Windows.Forms.Timer(Me.components)
        Me.Label4 = New System.Windows.Forms.Label
        Me.Operate_Card_Label = New System.Windows.Forms.Label
        Me.Operate_Axis_Label = New System.Windows.Forms.Label
        Me.Frame12 = New System.Windows.Forms.GroupBox
        Me.Show_Vel = New System.Windows.Forms.TextBox
        Me.CMD_Show_Vel = New System.Windows.Forms.Button
        Me._Label3_0 = New System.Windows.Forms.Label
        Me.BN_SetCurity_Code = New System.Windows.Forms.Button
        Me.Frame11.SuspendLayout()
        CType(Me.DI_B, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DO_B, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Frame1.SuspendLayout()
        Me.Frame2.SuspendLayout()
        Me.Frame3.SuspendLayout()
        Me.Frame4.SuspendLayout()
        Me.Frame5.SuspendLayout()
        Me.Frame10.SuspendLayout()
        CType(Me.DBoolean1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Frame6.SuspendLayout()
        Me.Frame7.SuspendLayout()
        CType(Me.DBoolean2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DBoolean3, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Frame8.SuspendLayout()
        Me.Frame9.SuspendLayout()
        Me.Frame12.SuspendLayout()
        Me.SuspendLayout()
        '
        'Next_Axis
        '
        Me.Next_Axis.BackColor = System.Drawing.SystemColors.Control
        Me.Next_Axis.Cursor = System.Windows.Forms.Cursors.Default
        Me.Next_Axis.Font = New System.Drawing.Font("Times New Roman", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Next_Axis.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Next_Axis.Location = New System.Drawing.Point(552, 504)
        Me.Next_Axis.Name = "Next_Axis"
        Me.Next_Axis.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Next_Axis.Size = New System.Drawing.Size(97, 48)
        Me.Next_Axis.TabIndex = 96
        Me.Next_Axis.Text = "Next Axis"
        '
        'Next_Card
        '
        Me.Next_Card.BackColor = System.Drawing.SystemColors.Control
        Me.Next_Card.Cursor = System.Windows.Forms.Cursors.Default
        Me.Next_Card.Font = New System.Drawing.Font("Times New Roman", 12.0!, System.Drawing.FontStyle.Bold)
        Me.Next_Card.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Next_Card.Location = New System.Drawing.Point(552, 440)
        Me.Next_Card.Name = "Next_Card"
        Me.Next_Card.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Next_Card.Size = New System.Drawing.Size(97, 48)
        Me.Next_Card.TabIndex = 95
        Me.Next_Card.Text = "Next Card"
        '
        'Frame11
        '
        Me.Frame11.BackColor = System.Drawing.SystemColors.Control
        Me.Frame11.Controls.Add(Me.DI_B)
        Me.Frame11.Controls.Add(Me.DO_B)
        Me.Frame11.Font = New System.Drawing.Font("Times New Roman", 12.0!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Frame11.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.Frame11.Location = New System.Drawing.Point(656, 40)
        Me.Frame11.Name = "Frame11"
        Me.Frame11.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Frame11.Size = New System.Drawing.Size(88, 576)
        Me.Frame11.TabIndex = 94
        Me.Frame11.TabStop = False
        Me.Frame11.Text = "I/O"
        '
        'DI_B
        '
        Me.DI_B.ContainingControl = Me
        Me.DI_B.Enabled = True
        Me.DI_B.Location = New System.Drawing.Point(16, 28)
        Me.DI_B.Name = "DI_B"
        Me.DI_B.OcxState = CType(resources.GetObject("DI_B.OcxState"), System.Windows.Forms.AxHost.State)
        Me.DI_B.Size = New System.Drawing.Size(25, 540)
        Me.DI_B.TabIndex = 100
        '
        'DO_B
        '
        Me.DO_B.ContainingControl = Me
        Me.DO_B.Enabled = True
        Me.DO_B.Location = New System.Drawing.Point(56, 28)
        Me.DO_B.Name = "DO_B"
        Me.DO_B.OcxState = CType(resources.GetObject("DO_B.OcxState"), System.Windows.Forms.AxHost.State)
        Me.DO_B.Size = New System.Drawing.Size(25, 540)
        Me.DO_B.TabIndex = 101
        '
        'Close_Renamed
        '
        Me.Close_Renamed.BackColor = System.Drawing.SystemColors.Control
        Me.Close_Renamed.Cursor = System.Windows.Forms.Cursors.Default
        Me.Close_Renamed.Font = New System.Drawing.Font("Times New Roman", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Close_Renamed.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Close_Renamed.Location = New System.Drawing.Point(552, 376)
        Me.Close_Renamed.Name = "Close_Renamed"
        Me.Close_Renamed.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Close_Renamed.Size = New System.Drawing.Size(97, 48)
        Me.Close_Renamed.TabIndex = 88
        Me.Close_Renamed.Text = "Close"
        Me.Close_Renamed.Visible = False
        '
        'Frame1
        '
        Me.Frame1.BackColor = System.Drawing.SystemColors.Control
        Me.Frame1.Controls.Add(Me.Label1)
        Me.Frame1.Controls.Add(Me.Label2)
        Me.Frame1.Controls.Add(Me.Label3)
        Me.Frame1.Controls.Add(Me.Command_Position)
        Me.Frame1.Controls.Add(Me.Actual_Position)
        Me.Frame1.Controls.Add(Me.Error_Position)
        Me.Frame1.Font = New System.Drawing.Font("Times New Roman", 12.0!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Frame1.ForeColor = System.Drawing.SystemColors.Highlight
        Me.Frame1.Location = New System.Drawing.Point(16, 40)
        Me.Frame1.Name = "Frame1"
        Me.Frame1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Frame1.Size = New System.Drawing.Size(160, 120)
        Me.Frame1.TabIndex = 81
        Me.Frame1.TabStop = False
        Me.Frame1.Text = "Position Status"
        '
        'Label1
        '
        Me.Label1.BackColor = System.Drawing.SystemColors.Control
        Me.Label1.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label1.Font = New System.Drawing.Font("Times New Roman", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label1.Location = New System.Drawing.Point(8, 24)
        Me.Label1.Name = "Label1"
        Me.Label1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label1.Size = New System.Drawing.Size(64, 32)
        Me.Label1.TabIndex = 87
        Me.Label1.Text = "Command Position :"
        '
        'Label2
        '
        Me.Label2.BackColor = System.Drawing.SystemColors.Control
        Me.Label2.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label2.Font = New System.Drawing.Font("Times New Roman", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label2.Location = New System.Drawing.Point(8, 56)
        Me.Label2.Name = "Label2"
        Me.Label2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label2.Size = New System.Drawing.Size(56, 32)
        Me.Label2.TabIndex = 86
        Me.Label2.Text = "Actual Position :"
        '
        'Label3
        '
        Me.Label3.BackColor = System.Drawing.SystemColors.Control
        Me.Label3.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label3.Font = New System.Drawing.Font("Times New Roman", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label3.Location = New System.Drawing.Point(8, 96)
        Me.Label3.Name = "Label3"
        Me.Label3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label3.Size = New System.Drawing.Size(40, 20)
        Me.Label3.TabIndex = 85
        Me.Label3.Text = "Error :"
        '
        'Command_Position
        '
        Me.Command_Position.BackColor = System.Drawing.SystemColors.Control
        Me.Command_Position.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Command_Position.Cursor = System.Windows.Forms.Cursors.Default
        Me.Command_Position.Font = New System.Drawing.Font("Times New Roman", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Command_Position.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Command_Position.Location = New System.Drawing.Point(72, 32)
        Me.Command_Position.Name = "Command_Position"
        Me.Command_Position.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Command_Position.Size = New System.Drawing.Size(65, 20)
        Me.Command_Position.TabIndex = 84
        '
        'Actual_Position
        '
        Me.Actual_Position.BackColor = System.Drawing.SystemColors.Control
        Me.Actual_Position.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Actual_Position.Cursor = System.Windows.Forms.Cursors.Default
        Me.Actual_Position.Font = New System.Drawing.Font("Times New Roman", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Actual_Position.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Actual_Position.Location = New System.Drawing.Point(72, 64)
        Me.Actual_Position.Name = "Actual_Position"
        Me.Actual_Position.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Actual_Position.Size = New System.Drawing.Size(65, 20)
        Me.Actual_Position.TabIndex = 83
        '
        'Error_Position
        '
        Me.Error_Position.BackColor = System.Drawing.SystemColors.Control
        Me.Error_Position.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Error_Position.Cursor = System.Windows.Forms.Cursors.Default
        Me.Error_Position.Font = New System.Drawing.Font("Times New Roman", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Error_Position.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Error_Position.Location = New System.Drawing.Point(72, 96)
        Me.Error_Position.Name = "Error_Position"
        Me.Error_Position.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Error_Position.Size = New System.Drawing.Size(65, 20)
        Me.Error_Position.TabIndex = 82
        '
        'Frame2
        '
        Me.Frame2.BackColor = System.Drawing.SystemColors.Control
        Me.Frame2.Controls.Add(Me.Set_Position_1)
        Me.Frame2.Controls.Add(Me.Set_Position_Bn)
        Me.Frame2.Controls.Add(Me.Label8)
        Me.Frame2.Font = New System.Drawing.Font("Times New Roman", 12.0!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Frame2.ForeColor = System.Drawing.SystemColors.Highlight
        Me.Frame2.Location = New System.Drawing.Point(16, 168)
        Me.Frame2.Name = "Frame2"
        Me.Frame2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Frame2.Size = New System.Drawing.Size(160, 88)
        Me.Frame2.TabIndex = 77
        Me.Frame2.TabStop = False
        Me.Frame2.Text = "Set Position"
        '
        'Set_Position_1
        '
        Me.Set_Position_1.AcceptsReturn = True
        Me.Set_Position_1.AutoSize = False
        Me.Set_Position_1.BackColor = System.Drawing.SystemColors.Window
        Me.Set_Position_1.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.Set_Position_1.Font = New System.Drawing.Font("Times New Roman", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Set_Position_1.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Set_Position_1.Location = New System.Drawing.Point(64, 27)
        Me.Set_Position_1.MaxLength = 0
        Me.Set_Position_1.Name = "Set_Position_1"
        Me.Set_Position_1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Set_Position_1.Size = New System.Drawing.Size(73, 22)
        Me.Set_Position_1.TabIndex = 79
        Me.Set_Position_1.Text = "0"
        Me.Set_Position_1.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Set_Position_Bn
        '
        Me.Set_Position_Bn.BackColor = System.Drawing.SystemColors.Control
        Me.Set_Position_Bn.Cursor = System.Windows.Forms.Cursors.Default
        Me.Set_Position_Bn.Font = New System.Drawing.Font("Times New Roman", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Set_Position_Bn.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Set_Position_Bn.Location = New System.Drawing.Point(24, 56)
        Me.Set_Position_Bn.Name = "Set_Position_Bn"
        Me.Set_Position_Bn.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Set_Position_Bn.Size = New System.Drawing.Size(105, 29)
        Me.Set_Position_Bn.TabIndex = 78
        Me.Set_Position_Bn.Text = "Set Position"
        '
        'Label8
        '
        Me.Label8.BackColor = System.Drawing.SystemColors.Control
        Me.Label8.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label8.Font = New System.Drawing.Font("Times New Roman", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label8.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label8.Location = New System.Drawing.Point(8, 27)
        Me.Label8.Name = "Label8"
        Me.Label8.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label8.Size = New System.Drawing.Size(57, 20)
        Me.Label8.TabIndex = 80
        Me.Label8.Text = "Position :"
        '
        'Frame3
        '
        Me.Frame3.BackColor = System.Drawing.SystemColors.Control
        Me.Frame3.Controls.Add(Me.Pos_Err)
        Me.Frame3.Controls.Add(Me.Clear_INT)
        Me.Frame3.Controls.Add(Me.Label9)
        Me.Frame3.Controls.Add(Me.In_Position_Label)
        Me.Frame3.Controls.Add(Me.Label10)
        Me.Frame3.Controls.Add(Me.Label11)
        Me.Frame3.Controls.Add(Me.In_Motion_Label)
        Me.Frame3.Controls.Add(Me.Label12)
        Me.Frame3.Controls.Add(Me.Motion_Done_Status)
        Me.Frame3.Controls.Add(Me.Label13)
        Me.Frame3.Controls.Add(Me.Int_Occur_Lab)
        Me.Frame3.Controls.Add(Me.Label14)
        Me.Frame3.Controls.Add(Me.Int_Status)
        Me.Frame3.Font = New System.Drawing.Font("Times New Roman", 12.0!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Frame3.ForeColor = System.Drawing.SystemColors.Highlight
        Me.Frame3.Location = New System.Drawing.Point(16, 264)
        Me.Frame3.Name = "Frame3"
        Me.Frame3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Frame3.Size = New System.Drawing.Size(160, 248)
        Me.Frame3.TabIndex = 63
        Me.Frame3.TabStop = False
        Me.Frame3.Text = "Axis Status"
        '
        'Pos_Err
        '
        Me.Pos_Err.AcceptsReturn = True
        Me.Pos_Err.AutoSize = False
        Me.Pos_Err.BackColor = System.Drawing.SystemColors.Window
        Me.Pos_Err.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.Pos_Err.Font = New System.Drawing.Font("Times New Roman", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Pos_Err.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Pos_Err.Location = New System.Drawing.Point(72, 48)
        Me.Pos_Err.MaxLength = 0
        Me.Pos_Err.Name = "Pos_Err"
        Me.Pos_Err.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Pos_Err.Size = New System.Drawing.Size(73, 22)
        Me.Pos_Err.TabIndex = 65
        Me.Pos_Err.Text = "0"
        Me.Pos_Err.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Clear_INT
        '
        Me.Clear_INT.BackColor = System.Drawing.SystemColors.Control
        Me.Clear_INT.Cursor = System.Windows.Forms.Cursors.Default
        Me.Clear_INT.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Clear_INT.Location = New System.Drawing.Point(32, 208)
        Me.Clear_INT.Name = "Clear_INT"
        Me.Clear_INT.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Clear_INT.Size = New System.Drawing.Size(89, 29)
        Me.Clear_INT.TabIndex = 64
        Me.Clear_INT.Text = "Clear INT Data"
        '
        'Label9
        '
        Me.Label9.BackColor = System.Drawing.SystemColors.Control
        Me.Label9.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label9.Font = New System.Drawing.Font("Times New Roman", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label9.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label9.Location = New System.Drawing.Point(16, 24)
        Me.Label9.Name = "Label9"
        Me.Label9.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label9.Size = New System.Drawing.Size(73, 19)
        Me.Label9.TabIndex = 76
        Me.Label9.Text = "In Position ?"
        '
        'In_Position_Label
        '
        Me.In_Position_Label.BackColor = System.Drawing.SystemColors.Control
        Me.In_Position_Label.Cursor = System.Windows.Forms.Cursors.Default
        Me.In_Position_Label.Font = New System.Drawing.Font("Times New Roman", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.In_Position_Label.ForeColor = System.Drawing.SystemColors.ControlText
        Me.In_Position_Label.Location = New System.Drawing.Point(96, 24)
        Me.In_Position_Label.Name = "In_Position_Label"
        Me.In_Position_Label.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.In_Position_Label.Size = New System.Drawing.Size(33, 19)
        Me.In_Position_Label.TabIndex = 75
        Me.In_Position_Label.Text = "Yes"
        '
        'Label10
        '
        Me.Label10.BackColor = System.Drawing.SystemColors.Control
        Me.Label10.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label10.Font = New System.Drawing.Font("Times New Roman", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label10.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label10.Location = New System.Drawing.Point(16, 48)
        Me.Label10.Name = "Label10"
        Me.Label10.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label10.Size = New System.Drawing.Size(64, 20)
        Me.Label10.TabIndex = 74
        Me.Label10.Text = "Pos_Err < "
        '
        'Label11
        '
        Me.Label11.BackColor = System.Drawing.SystemColors.Control
        Me.Label11.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label11.Font = New System.Drawing.Font("Times New Roman", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label11.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label11.Location = New System.Drawing.Point(16, 80)
        Me.Label11.Name = "Label11"
        Me.Label11.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label11.Size = New System.Drawing.Size(72, 19)
        Me.Label11.TabIndex = 73
        Me.Label11.Text = "In Motion ?"
        '
        'In_Motion_Label
        '
        Me.In_Motion_Label.BackColor = System.Drawing.SystemColors.Control
        Me.In_Motion_Label.Cursor = System.Windows.Forms.Cursors.Default
        Me.In_Motion_Label.Font = New System.Drawing.Font("Times New Roman", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.In_Motion_Label.ForeColor = System.Drawing.SystemColors.ControlText
        Me.In_Motion_Label.Location = New System.Drawing.Point(96, 80)
        Me.In_Motion_Label.Name = "In_Motion_Label"
        Me.In_Motion_Label.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.In_Motion_Label.Size = New System.Drawing.Size(33, 19)
        Me.In_Motion_Label.TabIndex = 72
        Me.In_Motion_Label.Text = "Yes"
        '
        'Label12
        '
        Me.Label12.BackColor = System.Drawing.SystemColors.Control
        Me.Label12.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label12.Font = New System.Drawing.Font("Times New Roman", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label12.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label12.Location = New System.Drawing.Point(16, 104)
        Me.Label12.Name = "Label12"
        Me.Label12.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label12.Size = New System.Drawing.Size(81, 38)
        Me.Label12.TabIndex = 71
        Me.Label12.Text = "Motion Done Status = "
        '
        'Motion_Done_Status
        '
        Me.Motion_Done_Status.BackColor = System.Drawing.SystemColors.Control
        Me.Motion_Done_Status.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Motion_Done_Status.Cursor = System.Windows.Forms.Cursors.Default
        Me.Motion_Done_Status.Font = New System.Drawing.Font("Times New Roman", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Motion_Done_Status.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Motion_Done_Status.Location = New System.Drawing.Point(96, 112)
        Me.Motion_Done_Status.Name = "Motion_Done_Status"
        Me.Motion_Done_Status.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Motion_Done_Status.Size = New System.Drawing.Size(33, 20)
        Me.Motion_Done_Status.TabIndex = 70
        '
        'Label13
        '
        Me.Label13.BackColor = System.Drawing.SystemColors.Control
        Me.Label13.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label13.Font = New System.Drawing.Font("Times New Roman", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label13.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label13.Location = New System.Drawing.Point(16, 144)
        Me.Label13.Name = "Label13"
        Me.Label13.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label13.Size = New System.Drawing.Size(72, 20)
        Me.Label13.TabIndex = 69
        Me.Label13.Text = "Int. Occur ?"
        '
        'Int_Occur_Lab
        '
        Me.Int_Occur_Lab.BackColor = System.Drawing.SystemColors.Control
        Me.Int_Occur_Lab.Cursor = System.Windows.Forms.Cursors.Default
        Me.Int_Occur_Lab.Font = New System.Drawing.Font("Times New Roman", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Int_Occur_Lab.ForeColor = System.Drawing.Color.Black
        Me.Int_Occur_Lab.Location = New System.Drawing.Point(96, 144)
        Me.Int_Occur_Lab.Name = "Int_Occur_Lab"
        Me.Int_Occur_Lab.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Int_Occur_Lab.Size = New System.Drawing.Size(25, 20)
        Me.Int_Occur_Lab.TabIndex = 68
        Me.Int_Occur_Lab.Text = "No"
        '
        'Label14
        '
        Me.Label14.BackColor = System.Drawing.SystemColors.Control
        Me.Label14.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label14.Font = New System.Drawing.Font("Times New Roman", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label14.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label14.Location = New System.Drawing.Point(16, 168)
        Me.Label14.Name = "Label14"
        Me.Label14.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label14.Size = New System.Drawing.Size(73, 38)
        Me.Label14.TabIndex = 67
        Me.Label14.Text = "Int. Status (Hex) = "
        '
        'Int_Status
        '
        Me.Int_Status.BackColor = System.Drawing.SystemColors.Control
        Me.Int_Status.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Int_Status.Cursor = System.Windows.Forms.Cursors.Default
        Me.Int_Status.Font = New System.Drawing.Font("Times New Roman", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Int_Status.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Int_Status.Location = New System.Drawing.Point(96, 176)
        Me.Int_Status.Name = "Int_Status"
        Me.Int_Status.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Int_Status.Size = New System.Drawing.Size(49, 19)
        Me.Int_Status.TabIndex = 66
        Me.Int_Status.Text = "0"
        '
        'Frame4
        '
        Me.Frame4.BackColor = System.Drawing.SystemColors.Control
        Me.Frame4.Controls.Add(Me.Position1)
        Me.Frame4.Controls.Add(Me.Distance)
        Me.Frame4.Controls.Add(Me.Position2)
        Me.Frame4.Controls.Add(Me.Frame5)
        Me.Frame4.Controls.Add(Me.Frame10)
        Me.Frame4.Controls.Add(Me.DBoolean1)
        Me.Frame4.Controls.Add(Me.Label15)
        Me.Frame4.Controls.Add(Me.Label16)
        Me.Frame4.Controls.Add(Me.Label17)
        Me.Frame4.Controls.Add(Me.Label18)
        Me.Frame4.Controls.Add(Me.Label19)
        Me.Frame4.Controls.Add(Me.Label20)
        Me.Frame4.Controls.Add(Me.Label21)
        Me.Frame4.Controls.Add(Me.Label22)
        Me.Frame4.Font = New System.Drawing.Font("Times New Roman", 12.0!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Frame4.ForeColor = System.Drawing.SystemColors.Highlight
        Me.Frame4.Location = New System.Drawing.Point(192, 40)
        Me.Frame4.Name = "Frame4"
        Me.Frame4.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Frame4.Size = New System.Drawing.Size(352, 208)
        Me.Frame4.TabIndex = 46
        Me.Frame4.TabStop = False
        Me.Frame4.Text = "Operation Mode"
        '
        'Position1
        '
        Me.Position1.AcceptsReturn = True
        Me.Position1.AutoSize = False
        Me.Position1.BackColor = System.Drawing.SystemColors.Window
        Me.Position1.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.Position1.Font = New System.Drawing.Font("Times New Roman", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Position1.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Position1.Location = New System.Drawing.Point(24, 128)
        Me.Position1.MaxLength = 0
        Me.Position1.Name = "Position1"
        Me.Position1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Position1.Size = New System.Drawing.Size(57, 22)
        Me.Position1.TabIndex = 92
        Me.Position1.Text = "0"
        Me.Position1.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Distance
        '
        Me.Distance.AcceptsReturn = True
        Me.Distance.AutoSize = False
        Me.Distance.BackColor = System.Drawing.SystemColors.Window
        Me.Distance.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.Distance.Font = New System.Drawing.Font("Times New Roman", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Distance.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Distance.Location = New System.Drawing.Point(96, 128)
        Me.Distance.MaxLength = 0
        Me.Distance.Name = "Distance"
        Me.Distance.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Distance.Size = New System.Drawing.Size(57, 22)
        Me.Distance.TabIndex = 54
        Me.Distance.Text = "0"
        Me.Distance.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Position2
        '
        Me.Position2.AcceptsReturn = True
        Me.Position2.AutoSize = False
        Me.Position2.BackColor = System.Drawing.SystemColors.Window
        Me.Position2.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.Position2.Font = New System.Drawing.Font("Times New Roman", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Position2.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Position2.Location = New System.Drawing.Point(24, 176)
        Me.Position2.MaxLength = 0
        Me.Position2.Name = "Position2"
        Me.Position2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Position2.Size = New System.Drawing.Size(57, 22)
        Me.Position2.TabIndex = 53
        Me.Position2.Text = "0"
        Me.Position2.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Frame5
        '
        Me.Frame5.BackColor = System.Drawing.SystemColors.Control
        Me.Frame5.Controls.Add(Me.Repeat_Mode_OFF)
        Me.Frame5.Controls.Add(Me.Repeat_Mode_ON)
        Me.Frame5.Font = New System.Drawing.Font("Times New Roman", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Frame5.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Frame5.Location = New System.Drawing.Point(184, 112)
        Me.Frame5.Name = "Frame5"
        Me.Frame5.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Frame5.Size = New System.Drawing.Size(137, 47)
        Me.Frame5.TabIndex = 50
        Me.Frame5.TabStop = False
        Me.Frame5.Text = "Repeat Mode"
        '
        'Repeat_Mode_OFF
        '
        Me.Repeat_Mode_OFF.BackColor = System.Drawing.SystemColors.Control
        Me.Repeat_Mode_OFF.Checked = True
        Me.Repeat_Mode_OFF.Cursor = System.Windows.Forms.Cursors.Default
        Me.Repeat_Mode_OFF.Font = New System.Drawing.Font("Times New Roman", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Repeat_Mode_OFF.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Repeat_Mode_OFF.Location = New System.Drawing.Point(16, 18)
        Me.Repeat_Mode_OFF.Name = "Repeat_Mode_OFF"
        Me.Repeat_Mode_OFF.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Repeat_Mode_OFF.Size = New System.Drawing.Size(49, 20)
        Me.Repeat_Mode_OFF.TabIndex = 52
        Me.Repeat_Mode_OFF.TabStop = True
        Me.Repeat_Mode_OFF.Text = "OFF"
        '
        'Repeat_Mode_ON
        '
        Me.Repeat_Mode_ON.BackColor = System.Drawing.SystemColors.Control
        Me.Repeat_Mode_ON.Cursor = System.Windows.Forms.Cursors.Default
        Me.Repeat_Mode_ON.Font = New System.Drawing.Font("Times New Roman", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Repeat_Mode_ON.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Repeat_Mode_ON.Location = New System.Drawing.Point(80, 18)
        Me.Repeat_Mode_ON.Name = "Repeat_Mode_ON"
        Me.Repeat_Mode_ON.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Repeat_Mode_ON.Size = New System.Drawing.Size(48, 20)
        Me.Repeat_Mode_ON.TabIndex = 51
        Me.Repeat_Mode_ON.TabStop = True
        Me.Repeat_Mode_ON.Text = "ON"
        '
        'Frame10
        '
        Me.Frame10.BackColor = System.Drawing.SystemColors.Control
        Me.Frame10.Controls.Add(Me.Vel_S_Curve)
        Me.Frame10.Controls.Add(Me.Vel_T_Curve)
        Me.Frame10.Font = New System.Drawing.Font("Times New Roman", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Frame10.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Frame10.Location = New System.Drawing.Point(136, 160)
        Me.Frame10.Name = "Frame10"
        Me.Frame10.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Frame10.Size = New System.Drawing.Size(185, 40)
        Me.Frame10.TabIndex = 47
        Me.Frame10.TabStop = False
        Me.Frame10.Text = "Vel. Profile"
        '
        'Vel_S_Curve
        '
        Me.Vel_S_Curve.BackColor = System.Drawing.SystemColors.Control
        Me.Vel_S_Curve.Cursor = System.Windows.Forms.Cursors.Default
        Me.Vel_S_Curve.Font = New System.Drawing.Font("Times New Roman", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Vel_S_Curve.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Vel_S_Curve.Location = New System.Drawing.Point(104, 18)
        Me.Vel_S_Curve.Name = "Vel_S_Curve"
        Me.Vel_S_Curve.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Vel_S_Curve.Size = New System.Drawing.Size(73, 20)
        Me.Vel_S_Curve.TabIndex = 49
        Me.Vel_S_Curve.TabStop = True
        Me.Vel_S_Curve.Text = "S_Curve"
        '
        'Vel_T_Curve
        '
        Me.Vel_T_Curve.BackColor = System.Drawing.SystemColors.Control
        Me.Vel_T_Curve.Checked = True
        Me.Vel_T_Curve.Cursor = System.Windows.Forms.Cursors.Default
        Me.Vel_T_Curve.Font = New System.Drawing.Font("Times New Roman", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Vel_T_Curve.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Vel_T_Curve.Location = New System.Drawing.Point(24, 18)
        Me.Vel_T_Curve.Name = "Vel_T_Curve"
        Me.Vel_T_Curve.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Vel_T_Curve.Size = New System.Drawing.Size(73, 20)
        Me.Vel_T_Curve.TabIndex = 48
        Me.Vel_T_Curve.TabStop = True
        Me.Vel_T_Curve.Text = "T_Curve"
        '
        'DBoolean1
        '
        Me.DBoolean1.ContainingControl = Me
        Me.DBoolean1.Enabled = True
        Me.DBoolean1.Location = New System.Drawing.Point(8, 56)
        Me.DBoolean1.Name = "DBoolean1"
        Me.DBoolean1.OcxState = CType(resources.GetObject("DBoolean1.OcxState"), System.Windows.Forms.AxHost.State)
        Me.DBoolean1.Size = New System.Drawing.Size(336, 47)
        Me.DBoolean1.TabIndex = 97
        '
        'Label15
        '
        Me.Label15.BackColor = System.Drawing.SystemColors.Control
        Me.Label15.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label15.Font = New System.Drawing.Font("Times New Roman", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label15.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label15.Location = New System.Drawing.Point(16, 28)
        Me.Label15.Name = "Label15"
        Me.Label15.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label15.Size = New System.Drawing.Size(49, 38)
        Me.Label15.TabIndex = 62
        Me.Label15.Text = "Absolute Mode"
        Me.Label15.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'Label16
        '
        Me.Label16.BackColor = System.Drawing.SystemColors.Control
        Me.Label16.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label16.Font = New System.Drawing.Font("Times New Roman", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label16.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label16.Location = New System.Drawing.Point(88, 28)
        Me.Label16.Name = "Label16"
        Me.Label16.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label16.Size = New System.Drawing.Size(49, 38)
        Me.Label16.TabIndex = 61
        Me.Label16.Text = "Relative Mode"
        Me.Label16.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'Label17
        '
        Me.Label17.BackColor = System.Drawing.SystemColors.Control
        Me.Label17.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label17.Font = New System.Drawing.Font("Times New Roman", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label17.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label17.Location = New System.Drawing.Point(24, 112)
        Me.Label17.Name = "Label17"
        Me.Label17.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label17.Size = New System.Drawing.Size(57, 20)
        Me.Label17.TabIndex = 60
        Me.Label17.Text = "Position1"
        '
        'Label18
        '
        Me.Label18.BackColor = System.Drawing.SystemColors.Control
        Me.Label18.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label18.Font = New System.Drawing.Font("Times New Roman", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label18.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label18.Location = New System.Drawing.Point(96, 112)
        Me.Label18.Name = "Label18"
        Me.Label18.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label18.Size = New System.Drawing.Size(57, 20)
        Me.Label18.TabIndex = 59
        Me.Label18.Text = "Distance"
        '
        'Label19
        '
        Me.Label19.BackColor = System.Drawing.SystemColors.Control
        Me.Label19.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label19.Font = New System.Drawing.Font("Times New Roman", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label19.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label19.Location = New System.Drawing.Point(24, 160)
        Me.Label19.Name = "Label19"
        Me.Label19.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label19.Size = New System.Drawing.Size(57, 20)
        Me.Label19.TabIndex = 58
        Me.Label19.Text = "Position2"
        '
        'Label20
        '
        Me.Label20.BackColor = System.Drawing.SystemColors.Control
        Me.Label20.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label20.Font = New System.Drawing.Font("Times New Roman", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label20.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label20.Location = New System.Drawing.Point(160, 28)
        Me.Label20.Name = "Label20"
        Me.Label20.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label20.Size = New System.Drawing.Size(33, 38)
        Me.Label20.TabIndex = 57
        Me.Label20.Text = "Cont. Move"
        Me.Label20.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'Label21
        '
        Me.Label21.BackColor = System.Drawing.SystemColors.Control
        Me.Label21.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label21.Font = New System.Drawing.Font("Times New Roman", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label21.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label21.Location = New System.Drawing.Point(208, 28)
        Me.Label21.Name = "Label21"
        Me.Label21.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label21.Size = New System.Drawing.Size(72, 38)
        Me.Label21.TabIndex = 56
        Me.Label21.Text = "Manual Pulser Move"
        Me.Label21.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'Label22
        '
        Me.Label22.BackColor = System.Drawing.SystemColors.Control
        Me.Label22.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label22.Font = New System.Drawing.Font("Times New Roman", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label22.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label22.Location = New System.Drawing.Point(288, 28)
        Me.Label22.Name = "Label22"
        Me.Label22.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label22.Size = New System.Drawing.Size(41, 38)
        Me.Label22.TabIndex = 55
        Me.Label22.Text = "Home Move"
        Me.Label22.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'Frame6
        '
        Me.Frame6.BackColor = System.Drawing.SystemColors.Control
        Me.Frame6.Controls.Add(Me.Image3)
        Me.Frame6.Controls.Add(Me.Image2)
        Me.Frame6.Controls.Add(Me.Image1)
        Me.Frame6.Controls.Add(Me.Frame7)
        Me.Frame6.Controls.Add(Me.DBoolean2)
        Me.Frame6.Controls.Add(Me.DBoolean3)
        Me.Frame6.Controls.Add(Me.Play_Key1)
        Me.Frame6.Controls.Add(Me.Play_Key2)
        Me.Frame6.Font = New System.Drawing.Font("Times New Roman", 12.0!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Frame6.ForeColor = System.Drawing.SystemColors.Highlight
        Me.Frame6.Location = New System.Drawing.Point(192, 440)
        Me.Frame6.Name = "Frame6"
        Me.Frame6.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Frame6.Size = New System.Drawing.Size(352, 176)
        Me.Frame6.TabIndex = 39
        Me.Frame6.TabStop = False
        Me.Frame6.Text = "Play key"
        '
        'Image3
        '
        Me.Image3.Cursor = System.Windows.Forms.Cursors.Default
        Me.Image3.Image = CType(resources.GetObject("Image3.Image"), System.Drawing.Image)
        Me.Image3.Location = New System.Drawing.Point(136, 88)
        Me.Image3.Name = "Image3"
        Me.Image3.Size = New System.Drawing.Size(65, 19)
        Me.Image3.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.Image3.TabIndex = 103
        Me.Image3.TabStop = False
        '
        'Image2
        '
        Me.Image2.Cursor = System.Windows.Forms.Cursors.Default
        Me.Image2.Image = CType(resources.GetObject("Image2.Image"), System.Drawing.Image)
        Me.Image2.Location = New System.Drawing.Point(32, 88)
        Me.Image2.Name = "Image2"
        Me.Image2.Size = New System.Drawing.Size(65, 19)
        Me.Image2.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.Image2.TabIndex = 104
        Me.Image2.TabStop = False
        '
        'Image1
        '
        Me.Image1.Cursor = System.Windows.Forms.Cursors.Default
        Me.Image1.Image = CType(resources.GetObject("Image1.Image"), System.Drawing.Image)
        Me.Image1.Location = New System.Drawing.Point(256, 16)
        Me.Image1.Name = "Image1"
        Me.Image1.Size = New System.Drawing.Size(65, 65)
        Me.Image1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.Image1.TabIndex = 105
        Me.Image1.TabStop = False
        '
        'Frame7
        '
        Me.Frame7.BackColor = System.Drawing.SystemColors.Control
        Me.Frame7.Controls.Add(Me.SVON_High)
        Me.Frame7.Controls.Add(Me.SVON_Low)
        Me.Frame7.Controls.Add(Me.Label23)
        Me.Frame7.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Frame7.Location = New System.Drawing.Point(24, 16)
        Me.Frame7.Name = "Frame7"
        Me.Frame7.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Frame7.Size = New System.Drawing.Size(193, 40)
        Me.Frame7.TabIndex = 40
        Me.Frame7.TabStop = False
        '
        'SVON_High
        '
        Me.SVON_High.BackColor = System.Drawing.SystemColors.Control
        Me.SVON_High.Checked = True
        Me.SVON_High.Cursor = System.Windows.Forms.Cursors.Default
        Me.SVON_High.Font = New System.Drawing.Font("Times New Roman", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SVON_High.ForeColor = System.Drawing.SystemColors.ControlText
        Me.SVON_High.Location = New System.Drawing.Point(64, 18)
        Me.SVON_High.Name = "SVON_High"
        Me.SVON_High.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.SVON_High.Size = New System.Drawing.Size(57, 20)
        Me.SVON_High.TabIndex = 42
        Me.SVON_High.TabStop = True
        Me.SVON_High.Text = "High"
        '
        'SVON_Low
        '
        Me.SVON_Low.BackColor = System.Drawing.SystemColors.Control
        Me.SVON_Low.Cursor = System.Windows.Forms.Cursors.Default
        Me.SVON_Low.Font = New System.Drawing.Font("Times New Roman", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SVON_Low.ForeColor = System.Drawing.SystemColors.ControlText
        Me.SVON_Low.Location = New System.Drawing.Point(128, 18)
        Me.SVON_Low.Name = "SVON_Low"
        Me.SVON_Low.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.SVON_Low.Size = New System.Drawing.Size(49, 20)
        Me.SVON_Low.TabIndex = 41
        Me.SVON_Low.TabStop = True
        Me.SVON_Low.Text = "Low"
        '
        'Label23
        '
        Me.Label23.BackColor = System.Drawing.SystemColors.Control
        Me.Label23.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label23.Font = New System.Drawing.Font("Times New Roman", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label23.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label23.Location = New System.Drawing.Point(8, 18)
        Me.Label23.Name = "Label23"
        Me.Label23.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label23.Size = New System.Drawing.Size(41, 20)
        Me.Label23.TabIndex = 43
        Me.Label23.Text = "SVON : "
        '
        'DBoolean2
        '
        Me.DBoolean2.ContainingControl = Me
        Me.DBoolean2.Enabled = True
        Me.DBoolean2.Location = New System.Drawing.Point(32, 112)
        Me.DBoolean2.Name = "DBoolean2"
        Me.DBoolean2.OcxState = CType(resources.GetObject("DBoolean2.OcxState"), System.Windows.Forms.AxHost.State)
        Me.DBoolean2.Size = New System.Drawing.Size(177, 48)
        Me.DBoolean2.TabIndex = 98
        '
        'DBoolean3
        '
        Me.DBoolean3.ContainingControl = Me
        Me.DBoolean3.Enabled = True
        Me.DBoolean3.Location = New System.Drawing.Point(256, 96)
        Me.DBoolean3.Name = "DBoolean3"
        Me.DBoolean3.OcxState = CType(resources.GetObject("DBoolean3.OcxState"), System.Windows.Forms.AxHost.State)
        Me.DBoolean3.Size = New System.Drawing.Size(73, 64)
        Me.DBoolean3.TabIndex = 99
        '
        'Play_Key1
        '
        Me.Play_Key1.BackColor = System.Drawing.SystemColors.Control
        Me.Play_Key1.Cursor = System.Windows.Forms.Cursors.Default
        Me.Play_Key1.Font = New System.Drawing.Font("Times New Roman", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Play_Key1.ForeColor = System.Drawing.SystemColors.Highlight
        Me.Play_Key1.Location = New System.Drawing.Point(24, 64)
        Me.Play_Key1.Name = "Play_Key1"
        Me.Play_Key1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Play_Key1.Size = New System.Drawing.Size(97, 20)
        Me.Play_Key1.TabIndex = 45
        Me.Play_Key1.Text = "Move to Position1"
        Me.Play_Key1.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'Play_Key2
        '
        Me.Play_Key2.BackColor = System.Drawing.SystemColors.Control
        Me.Play_Key2.Cursor = System.Windows.Forms.Cursors.Default
        Me.Play_Key2.Font = New System.Drawing.Font("Times New Roman", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Play_Key2.ForeColor = System.Drawing.SystemColors.Highlight
        Me.Play_Key2.Location = New System.Drawing.Point(128, 64)
        Me.Play_Key2.Name = "Play_Key2"
        Me.Play_Key2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Play_Key2.Size = New System.Drawing.Size(97, 20)
        Me.Play_Key2.TabIndex = 44
        Me.Play_Key2.Text = "Move to Position2"
        Me.Play_Key2.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'Frame8
        '
        Me.Frame8.BackColor = System.Drawing.SystemColors.Control
        Me.Frame8.Controls.Add(Me.UnFixSpeed)
        Me.Frame8.Controls.Add(Me.WMaxSpeed)
        Me.Frame8.Controls.Add(Me.FixSpeed)
        Me.Frame8.Controls.Add(Me.CMD_Speed_Profile)
        Me.Frame8.Controls.Add(Me.Start_Velocity)
        Me.Frame8.Controls.Add(Me.Maximum_Velocity)
        Me.Frame8.Controls.Add(Me.Acceleration)
        Me.Frame8.Controls.Add(Me.Move_Delay)
        Me.Frame8.Controls.Add(Me.Deceleration)
        Me.Frame8.Controls.Add(Me.S_Deceleration)
        Me.Frame8.Controls.Add(Me.S_Acceleration)
        Me.Frame8.Controls.Add(Me.Label24)
        Me.Frame8.Controls.Add(Me.Label25)
        Me.Frame8.Controls.Add(Me.Accel_Label)
        Me.Frame8.Controls.Add(Me.Label27)
        Me.Frame8.Controls.Add(Me.Decel_Label)
        Me.Frame8.Controls.Add(Me.S_Decel_Label)
        Me.Frame8.Controls.Add(Me.S_Accel_Label)
        Me.Frame8.Font = New System.Drawing.Font("Times New Roman", 12.0!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Frame8.ForeColor = System.Drawing.SystemColors.Highlight
        Me.Frame8.Location = New System.Drawing.Point(192, 248)
        Me.Frame8.Name = "Frame8"
        Me.Frame8.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Frame8.Size = New System.Drawing.Size(352, 192)
        Me.Frame8.TabIndex = 24
        Me.Frame8.TabStop = False
        Me.Frame8.Text = "Motion Parameters"
        '
        'UnFixSpeed
        '
        Me.UnFixSpeed.Location = New System.Drawing.Point(224, 160)
        Me.UnFixSpeed.Name = "UnFixSpeed"
        Me.UnFixSpeed.Size = New System.Drawing.Size(104, 24)
        Me.UnFixSpeed.TabIndex = 83
        Me.UnFixSpeed.Text = "UnFixSpeed"
        '
        'WMaxSpeed
        '
        Me.WMaxSpeed.AcceptsReturn = True
        Me.WMaxSpeed.AutoSize = False
        Me.WMaxSpeed.BackColor = System.Drawing.SystemColors.Window
        Me.WMaxSpeed.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.WMaxSpeed.Font = New System.Drawing.Font("Times New Roman", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.WMaxSpeed.ForeColor = System.Drawing.SystemColors.WindowText
        Me.WMaxSpeed.Location = New System.Drawing.Point(112, 160)
        Me.WMaxSpeed.MaxLength = 0
        Me.WMaxSpeed.Name = "WMaxSpeed"
        Me.WMaxSpeed.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.WMaxSpeed.Size = New System.Drawing.Size(97, 22)
        Me.WMaxSpeed.TabIndex = 82
        Me.WMaxSpeed.Text = "0"
        Me.WMaxSpeed.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'FixSpeed
        '
        Me.FixSpeed.Location = New System.Drawing.Point(8, 160)
        Me.FixSpeed.Name = "FixSpeed"
        Me.FixSpeed.Size = New System.Drawing.Size(96, 24)
        Me.FixSpeed.TabIndex = 81
        Me.FixSpeed.Text = "FixSpeed"
        '
        'CMD_Speed_Profile
        '
        Me.CMD_Speed_Profile.BackColor = System.Drawing.SystemColors.Control
        Me.CMD_Speed_Profile.Cursor = System.Windows.Forms.Cursors.Default
        Me.CMD_Speed_Profile.Enabled = False
        Me.CMD_Speed_Profile.ForeColor = System.Drawing.SystemColors.ControlText
        Me.CMD_Speed_Profile.Location = New System.Drawing.Point(232, 24)
        Me.CMD_Speed_Profile.Name = "CMD_Speed_Profile"
        Me.CMD_Speed_Profile.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.CMD_Speed_Profile.Size = New System.Drawing.Size(112, 40)
        Me.CMD_Speed_Profile.TabIndex = 80
        Me.CMD_Speed_Profile.Text = "Show Speed_Profile"
        '
        'Start_Velocity
        '
        Me.Start_Velocity.AcceptsReturn = True
        Me.Start_Velocity.AutoSize = False
        Me.Start_Velocity.BackColor = System.Drawing.SystemColors.Window
        Me.Start_Velocity.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.Start_Velocity.Font = New System.Drawing.Font("Times New Roman", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Start_Velocity.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Start_Velocity.Location = New System.Drawing.Point(144, 16)
        Me.Start_Velocity.MaxLength = 0
        Me.Start_Velocity.Name = "Start_Velocity"
        Me.Start_Velocity.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Start_Velocity.Size = New System.Drawing.Size(80, 22)
        Me.Start_Velocity.TabIndex = 31
        Me.Start_Velocity.Text = "0"
        Me.Start_Velocity.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Maximum_Velocity
        '
        Me.Maximum_Velocity.AcceptsReturn = True
        Me.Maximum_Velocity.AutoSize = False
        Me.Maximum_Velocity.BackColor = System.Drawing.SystemColors.Window
        Me.Maximum_Velocity.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.Maximum_Velocity.Font = New System.Drawing.Font("Times New Roman", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Maximum_Velocity.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Maximum_Velocity.Location = New System.Drawing.Point(144, 48)
        Me.Maximum_Velocity.MaxLength = 0
        Me.Maximum_Velocity.Name = "Maximum_Velocity"
        Me.Maximum_Velocity.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Maximum_Velocity.Size = New System.Drawing.Size(80, 22)
        Me.Maximum_Velocity.TabIndex = 30
        Me.Maximum_Velocity.Text = "0"
        Me.Maximum_Velocity.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Acceleration
        '
        Me.Acceleration.AcceptsReturn = True
        Me.Acceleration.AutoSize = False
        Me.Acceleration.BackColor = System.Drawing.SystemColors.Window
        Me.Acceleration.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.Acceleration.Font = New System.Drawing.Font("Times New Roman", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Acceleration.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Acceleration.Location = New System.Drawing.Point(112, 72)
        Me.Acceleration.MaxLength = 0
        Me.Acceleration.Name = "Acceleration"
        Me.Acceleration.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Acceleration.Size = New System.Drawing.Size(57, 22)
        Me.Acceleration.TabIndex = 29
        Me.Acceleration.Text = "0"
        Me.Acceleration.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Move_Delay
        '
        Me.Move_Delay.AcceptsReturn = True
        Me.Move_Delay.AutoSize = False
        Me.Move_Delay.BackColor = System.Drawing.SystemColors.Window
        Me.Move_Delay.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.Move_Delay.Font = New System.Drawing.Font("Times New Roman", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Move_Delay.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Move_Delay.Location = New System.Drawing.Point(112, 128)
        Me.Move_Delay.MaxLength = 0
        Me.Move_Delay.Name = "Move_Delay"
        Me.Move_Delay.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Move_Delay.Size = New System.Drawing.Size(97, 22)
        Me.Move_Delay.TabIndex = 28
        Me.Move_Delay.Text = "0"
        Me.Move_Delay.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Deceleration
        '
        Me.Deceleration.AcceptsReturn = True
        Me.Deceleration.AutoSize = False
        Me.Deceleration.BackColor = System.Drawing.SystemColors.Window
        Me.Deceleration.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.Deceleration.Font = New System.Drawing.Font("Times New Roman", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Deceleration.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Deceleration.Location = New System.Drawing.Point(112, 104)
        Me.Deceleration.MaxLength = 0
        Me.Deceleration.Name = "Deceleration"
        Me.Deceleration.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Deceleration.Size = New System.Drawing.Size(57, 22)
        Me.Deceleration.TabIndex = 27
        Me.Deceleration.Text = "0"
        Me.Deceleration.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'S_Deceleration
        '
        Me.S_Deceleration.AcceptsReturn = True
        Me.S_Deceleration.AutoSize = False
        Me.S_Deceleration.BackColor = System.Drawing.SystemColors.Window
        Me.S_Deceleration.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.S_Deceleration.Enabled = False
        Me.S_Deceleration.Font = New System.Drawing.Font("Times New Roman", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.S_Deceleration.ForeColor = System.Drawing.SystemColors.WindowText
        Me.S_Deceleration.Location = New System.Drawing.Point(280, 104)
        Me.S_Deceleration.MaxLength = 0
        Me.S_Deceleration.Name = "S_Deceleration"
        Me.S_Deceleration.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.S_Deceleration.Size = New System.Drawing.Size(57, 22)
        Me.S_Deceleration.TabIndex = 26
        Me.S_Deceleration.Text = "0"
        Me.S_Deceleration.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'S_Acceleration
        '
        Me.S_Acceleration.AcceptsReturn = True
        Me.S_Acceleration.AutoSize = False
        Me.S_Acceleration.BackColor = System.Drawing.SystemColors.Window
        Me.S_Acceleration.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.S_Acceleration.Enabled = False
        Me.S_Acceleration.Font = New System.Drawing.Font("Times New Roman", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.S_Acceleration.ForeColor = System.Drawing.SystemColors.WindowText
        Me.S_Acceleration.Location = New System.Drawing.Point(280, 72)
        Me.S_Acceleration.MaxLength = 0
        Me.S_Acceleration.Name = "S_Acceleration"
        Me.S_Acceleration.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.S_Acceleration.Size = New System.Drawing.Size(57, 22)
        Me.S_Acceleration.TabIndex = 25
        Me.S_Acceleration.Text = "0"
        Me.S_Acceleration.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label24
        '
        Me.Label24.BackColor = System.Drawing.SystemColors.Control
        Me.Label24.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label24.Font = New System.Drawing.Font("Times New Roman", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label24.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label24.Location = New System.Drawing.Point(8, 16)
        Me.Label24.Name = "Label24"
        Me.Label24.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label24.Size = New System.Drawing.Size(120, 19)
        Me.Label24.TabIndex = 38
        Me.Label24.Text = "Start Velocity(pps) :"
        '
        'Label25
        '
        Me.Label25.BackColor = System.Drawing.SystemColors.Control
        Me.Label25.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label25.Font = New System.Drawing.Font("Times New Roman", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label25.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label25.Location = New System.Drawing.Point(8, 48)
        Me.Label25.Name = "Label25"
        Me.Label25.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label25.Size = New System.Drawing.Size(152, 20)
        Me.Label25.TabIndex = 37
        Me.Label25.Text = "Maximum  Velocity(pps) :"
        '
        'Accel_Label
        '
        Me.Accel_Label.BackColor = System.Drawing.SystemColors.Control
        Me.Accel_Label.Cursor = System.Windows.Forms.Cursors.Default
        Me.Accel_Label.Font = New System.Drawing.Font("Times New Roman", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Accel_Label.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Accel_Label.Location = New System.Drawing.Point(8, 72)
        Me.Accel_Label.Name = "Accel_Label"
        Me.Accel_Label.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Accel_Label.Size = New System.Drawing.Size(112, 20)
        Me.Accel_Label.TabIndex = 36
        Me.Accel_Label.Text = "Linear Accel.(sec) :"
        '
        'Label27
        '
        Me.Label27.BackColor = System.Drawing.SystemColors.Control
        Me.Label27.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label27.Font = New System.Drawing.Font("Times New Roman", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label27.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label27.Location = New System.Drawing.Point(8, 128)
        Me.Label27.Name = "Label27"
        Me.Label27.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label27.Size = New System.Drawing.Size(113, 20)
        Me.Label27.TabIndex = 35
        Me.Label27.Text = "Move Delay (ms) :"
        '
        'Decel_Label
        '
        Me.Decel_Label.BackColor = System.Drawing.SystemColors.Control
        Me.Decel_Label.Cursor = System.Windows.Forms.Cursors.Default
        Me.Decel_Label.Font = New System.Drawing.Font("Times New Roman", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Decel_Label.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Decel_Label.Location = New System.Drawing.Point(8, 104)
        Me.Decel_Label.Name = "Decel_Label"
        Me.Decel_Label.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Decel_Label.Size = New System.Drawing.Size(112, 19)
        Me.Decel_Label.TabIndex = 34
        Me.Decel_Label.Text = "Linear Decel.(sec) :"
        '
        'S_Decel_Label
        '
        Me.S_Decel_Label.BackColor = System.Drawing.SystemColors.Control
        Me.S_Decel_Label.Cursor = System.Windows.Forms.Cursors.Default
        Me.S_Decel_Label.Font = New System.Drawing.Font("Times New Roman", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.S_Decel_Label.ForeColor = System.Drawing.SystemColors.ControlText
        Me.S_Decel_Label.Location = New System.Drawing.Point(192, 104)
        Me.S_Decel_Label.Name = "S_Decel_Label"
        Me.S_Decel_Label.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.S_Decel_Label.Size = New System.Drawing.Size(89, 19)
        Me.S_Decel_Label.TabIndex = 33
        Me.S_Decel_Label.Text = "S_Decel.(sec) :"
        '
        'S_Accel_Label
        '
        Me.S_Accel_Label.BackColor = System.Drawing.SystemColors.Control
        Me.S_Accel_Label.Cursor = System.Windows.Forms.Cursors.Default
        Me.S_Accel_Label.Font = New System.Drawing.Font("Times New Roman", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.S_Accel_Label.ForeColor = System.Drawing.SystemColors.ControlText
        Me.S_Accel_Label.Location = New System.Drawing.Point(192, 72)
        Me.S_Accel_Label.Name = "S_Accel_Label"
        Me.S_Accel_Label.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.S_Accel_Label.Size = New System.Drawing.Size(89, 20)
        Me.S_Accel_Label.TabIndex = 32
        Me.S_Accel_Label.Text = "S_Accel.(sec) :"
        '
        'Frame9
        '
        Me.Frame9.BackColor = System.Drawing.SystemColors.Control
        Me.Frame9.Controls.Add(Me.IO_Status_PEL)
        Me.Frame9.Controls.Add(Me.IO_Status_MEL)
        Me.Frame9.Controls.Add(Me.IO_Status_PSD)
        Me.Frame9.Controls.Add(Me.IO_Status_MSD)
        Me.Frame9.Controls.Add(Me.IO_Status_ORG)
        Me.Frame9.Controls.Add(Me.IO_Status_EZ)
        Me.Frame9.Controls.Add(Me.IO_Status_ALM)
        Me.Frame9.Controls.Add(Me.IO_Status_SVON)
        Me.Frame9.Controls.Add(Me.IO_Status_RDY)
        Me.Frame9.Controls.Add(Me.IO_Status_ERC)
        Me.Frame9.Controls.Add(Me.IO_Status_INP)
        Me.Frame9.Controls.Add(Me.Label28)
        Me.Frame9.Controls.Add(Me.Label29)
        Me.Frame9.Controls.Add(Me.Label30)
        Me.Frame9.Controls.Add(Me.Label32)
        Me.Frame9.Controls.Add(Me.Label33)
        Me.Frame9.Controls.Add(Me.Label34)
        Me.Frame9.Controls.Add(Me.Label35)
        Me.Frame9.Controls.Add(Me.Label36)
        Me.Frame9.Controls.Add(Me.Label37)
        Me.Frame9.Controls.Add(Me.Label39)
        Me.Frame9.Controls.Add(Me.Label40)
        Me.Frame9.Font = New System.Drawing.Font("Times New Roman", 12.0!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Frame9.ForeColor = System.Drawing.SystemColors.Highlight
        Me.Frame9.Location = New System.Drawing.Point(552, 40)
        Me.Frame9.Name = "Frame9"
        Me.Frame9.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Frame9.Size = New System.Drawing.Size(96, 336)
        Me.Frame9.TabIndex = 1
        Me.Frame9.TabStop = False
        Me.Frame9.Text = "I/O Status"
        '
        'IO_Status_PEL
        '
        Me.IO_Status_PEL.BackColor = System.Drawing.Color.Black
        Me.IO_Status_PEL.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.IO_Status_PEL.Cursor = System.Windows.Forms.Cursors.Default
        Me.IO_Status_PEL.ForeColor = System.Drawing.SystemColors.ControlText
        Me.IO_Status_PEL.Location = New System.Drawing.Point(56, 28)
        Me.IO_Status_PEL.Name = "IO_Status_PEL"
        Me.IO_Status_PEL.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.IO_Status_PEL.Size = New System.Drawing.Size(17, 19)
        Me.IO_Status_PEL.TabIndex = 12
        Me.IO_Status_PEL.TabStop = False
        '
        'IO_Status_MEL
        '
        Me.IO_Status_MEL.BackColor = System.Drawing.Color.Black
        Me.IO_Status_MEL.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.IO_Status_MEL.Cursor = System.Windows.Forms.Cursors.Default
        Me.IO_Status_MEL.ForeColor = System.Drawing.SystemColors.ControlText
        Me.IO_Status_MEL.Location = New System.Drawing.Point(56, 55)
        Me.IO_Status_MEL.Name = "IO_Status_MEL"
        Me.IO_Status_MEL.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.IO_Status_MEL.Size = New System.Drawing.Size(17, 20)
        Me.IO_Status_MEL.TabIndex = 11
        Me.IO_Status_MEL.TabStop = False
        '
        'IO_Status_PSD
        '
        Me.IO_Status_PSD.BackColor = System.Drawing.Color.Black
        Me.IO_Status_PSD.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.IO_Status_PSD.Cursor = System.Windows.Forms.Cursors.Default
        Me.IO_Status_PSD.ForeColor = System.Drawing.SystemColors.ControlText
        Me.IO_Status_PSD.Location = New System.Drawing.Point(56, 83)
        Me.IO_Status_PSD.Name = "IO_Status_PSD"
        Me.IO_Status_PSD.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.IO_Status_PSD.Size = New System.Drawing.Size(17, 20)
        Me.IO_Status_PSD.TabIndex = 10
        Me.IO_Status_PSD.TabStop = False
        '
        'IO_Status_MSD
        '
        Me.IO_Status_MSD.BackColor = System.Drawing.Color.Black
        Me.IO_Status_MSD.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.IO_Status_MSD.Cursor = System.Windows.Forms.Cursors.Default
        Me.IO_Status_MSD.ForeColor = System.Drawing.SystemColors.ControlText
        Me.IO_Status_MSD.Location = New System.Drawing.Point(56, 111)
        Me.IO_Status_MSD.Name = "IO_Status_MSD"
        Me.IO_Status_MSD.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.IO_Status_MSD.Size = New System.Drawing.Size(17, 19)
        Me.IO_Status_MSD.TabIndex = 9
        Me.IO_Status_MSD.TabStop = False
        '
        'IO_Status_ORG
        '
        Me.IO_Status_ORG.BackColor = System.Drawing.Color.Black
        Me.IO_Status_ORG.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.IO_Status_ORG.Cursor = System.Windows.Forms.Cursors.Default
        Me.IO_Status_ORG.ForeColor = System.Drawing.SystemColors.ControlText
        Me.IO_Status_ORG.Location = New System.Drawing.Point(56, 138)
        Me.IO_Status_ORG.Name = "IO_Status_ORG"
        Me.IO_Status_ORG.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.IO_Status_ORG.Size = New System.Drawing.Size(17, 20)
        Me.IO_Status_ORG.TabIndex = 8
        Me.IO_Status_ORG.TabStop = False
        '
        'IO_Status_EZ
        '
        Me.IO_Status_EZ.BackColor = System.Drawing.Color.Black
        Me.IO_Status_EZ.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.IO_Status_EZ.Cursor = System.Windows.Forms.Cursors.Default
        Me.IO_Status_EZ.ForeColor = System.Drawing.SystemColors.ControlText
        Me.IO_Status_EZ.Location = New System.Drawing.Point(56, 166)
        Me.IO_Status_EZ.Name = "IO_Status_EZ"
        Me.IO_Status_EZ.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.IO_Status_EZ.Size = New System.Drawing.Size(17, 20)
        Me.IO_Status_EZ.TabIndex = 7
        Me.IO_Status_EZ.TabStop = False
        '
        'IO_Status_ALM
        '
        Me.IO_Status_ALM.BackColor = System.Drawing.Color.Black
        Me.IO_Status_ALM.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.IO_Status_ALM.Cursor = System.Windows.Forms.Cursors.Default
        Me.IO_Status_ALM.ForeColor = System.Drawing.SystemColors.ControlText
        Me.IO_Status_ALM.Location = New System.Drawing.Point(56, 194)
        Me.IO_Status_ALM.Name = "IO_Status_ALM"
        Me.IO_Status_ALM.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.IO_Status_ALM.Size = New System.Drawing.Size(17, 19)
        Me.IO_Status_ALM.TabIndex = 6
        Me.IO_Status_ALM.TabStop = False
        '
        'IO_Status_SVON
        '
        Me.IO_Status_SVON.BackColor = System.Drawing.Color.Black
        Me.IO_Status_SVON.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.IO_Status_SVON.Cursor = System.Windows.Forms.Cursors.Default
        Me.IO_Status_SVON.ForeColor = System.Drawing.SystemColors.ControlText
        Me.IO_Status_SVON.Location = New System.Drawing.Point(56, 222)
        Me.IO_Status_SVON.Name = "IO_Status_SVON"
        Me.IO_Status_SVON.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.IO_Status_SVON.Size = New System.Drawing.Size(17, 19)
        Me.IO_Status_SVON.TabIndex = 5
        Me.IO_Status_SVON.TabStop = False
        '
        'IO_Status_RDY
        '
        Me.IO_Status_RDY.BackColor = System.Drawing.Color.Black
        Me.IO_Status_RDY.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.IO_Status_RDY.Cursor = System.Windows.Forms.Cursors.Default
        Me.IO_Status_RDY.ForeColor = System.Drawing.SystemColors.ControlText
        Me.IO_Status_RDY.Location = New System.Drawing.Point(56, 249)
        Me.IO_Status_RDY.Name = "IO_Status_RDY"
        Me.IO_Status_RDY.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.IO_Status_RDY.Size = New System.Drawing.Size(17, 20)
        Me.IO_Status_RDY.TabIndex = 4
        Me.IO_Status_RDY.TabStop = False
        '
        'IO_Status_ERC
        '
        Me.IO_Status_ERC.BackColor = System.Drawing.Color.Black
        Me.IO_Status_ERC.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.IO_Status_ERC.Cursor = System.Windows.Forms.Cursors.Default
        Me.IO_Status_ERC.ForeColor = System.Drawing.SystemColors.ControlText
        Me.IO_Status_ERC.Location = New System.Drawing.Point(56, 277)
        Me.IO_Status_ERC.Name = "IO_Status_ERC"
        Me.IO_Status_ERC.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.IO_Status_ERC.Size = New System.Drawing.Size(17, 20)
        Me.IO_Status_ERC.TabIndex = 3
        Me.IO_Status_ERC.TabStop = False
        '
        'IO_Status_INP
        '
        Me.IO_Status_INP.BackColor = System.Drawing.Color.Black
        Me.IO_Status_INP.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.IO_Status_INP.Cursor = System.Windows.Forms.Cursors.Default
        Me.IO_Status_INP.ForeColor = System.Drawing.SystemColors.ControlText
        Me.IO_Status_INP.Location = New System.Drawing.Point(56, 305)
        Me.IO_Status_INP.Name = "IO_Status_INP"
        Me.IO_Status_INP.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.IO_Status_INP.Size = New System.Drawing.Size(17, 19)
        Me.IO_Status_INP.TabIndex = 2
        Me.IO_Status_INP.TabStop = False
        '
        'Label28
        '
        Me.Label28.BackColor = System.Drawing.SystemColors.Control
        Me.Label28.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label28.Font = New System.Drawing.Font("Times New Roman", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label28.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label28.Location = New System.Drawing.Point(16, 28)
        Me.Label28.Name = "Label28"
        Me.Label28.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label28.Size = New System.Drawing.Size(32, 19)
        Me.Label28.TabIndex = 23
        Me.Label28.Text = "+ EL"
        '
        'Label29
        '
        Me.Label29.BackColor = System.Drawing.SystemColors.Control
        Me.Label29.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label29.Font = New System.Drawing.Font("Times New Roman", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label29.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label29.Location = New System.Drawing.Point(19, 55)
        Me.Label29.Name = "Label29"
        Me.Label29.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label29.Size = New System.Drawing.Size(32, 20)
        Me.Label29.TabIndex = 22
        Me.Label29.Text = "- EL"
        '
        'Label30
        '
        Me.Label30.BackColor = System.Drawing.SystemColors.Control
        Me.Label30.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label30.Font = New System.Drawing.Font("Times New Roman", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label30.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label30.Location = New System.Drawing.Point(16, 83)
        Me.Label30.Name = "Label30"
        Me.Label30.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label30.Size = New System.Drawing.Size(33, 20)
        Me.Label30.TabIndex = 21
        Me.Label30.Text = "+ SD"
        '
        'Label32
        '
        Me.Label32.BackColor = System.Drawing.SystemColors.Control
        Me.Label32.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label32.Font = New System.Drawing.Font("Times New Roman", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label32.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label32.Location = New System.Drawing.Point(19, 111)
        Me.Label32.Name = "Label32"
        Me.Label32.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label32.Size = New System.Drawing.Size(33, 19)
        Me.Label32.TabIndex = 20
        Me.Label32.Text = "- SD"
        '
        'Label33
        '
        Me.Label33.BackColor = System.Drawing.SystemColors.Control
        Me.Label33.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label33.Font = New System.Drawing.Font("Times New Roman", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label33.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label33.Location = New System.Drawing.Point(16, 138)
        Me.Label33.Name = "Label33"
        Me.Label33.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label33.Size = New System.Drawing.Size(33, 20)
        Me.Label33.TabIndex = 19
        Me.Label33.Text = "ORG"
        '
        'Label34
        '
        Me.Label34.BackColor = System.Drawing.SystemColors.Control
        Me.Label34.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label34.Font = New System.Drawing.Font("Times New Roman", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label34.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label34.Location = New System.Drawing.Point(26, 166)
        Me.Label34.Name = "Label34"
        Me.Label34.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label34.Size = New System.Drawing.Size(25, 20)
        Me.Label34.TabIndex = 18
        Me.Label34.Text = "EZ"
        '
        'Label35
        '
        Me.Label35.BackColor = System.Drawing.SystemColors.Control
        Me.Label35.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label35.Font = New System.Drawing.Font("Times New Roman", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label35.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label35.Location = New System.Drawing.Point(14, 194)
        Me.Label35.Name = "Label35"
        Me.Label35.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label35.Size = New System.Drawing.Size(42, 19)
        Me.Label35.TabIndex = 17
        Me.Label35.Text = "ALM"
        '
        'Label36
        '
        Me.Label36.BackColor = System.Drawing.SystemColors.Control
        Me.Label36.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label36.Font = New System.Drawing.Font("Times New Roman", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label36.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label36.Location = New System.Drawing.Point(9, 222)
        Me.Label36.Name = "Label36"
        Me.Label36.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label36.Size = New System.Drawing.Size(48, 19)
        Me.Label36.TabIndex = 16
        Me.Label36.Text = "SVON"
        '
        'Label37
        '
        Me.Label37.BackColor = System.Drawing.SystemColors.Control
        Me.Label37.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label37.Font = New System.Drawing.Font("Times New Roman", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label37.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label37.Location = New System.Drawing.Point(16, 249)
        Me.Label37.Name = "Label37"
        Me.Label37.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label37.Size = New System.Drawing.Size(40, 20)
        Me.Label37.TabIndex = 15
        Me.Label37.Text = "RDY"
        '
        'Label39
        '
        Me.Label39.BackColor = System.Drawing.SystemColors.Control
        Me.Label39.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label39.Font = New System.Drawing.Font("Times New Roman", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label39.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label39.Location = New System.Drawing.Point(18, 277)
        Me.Label39.Name = "Label39"
        Me.Label39.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label39.Size = New System.Drawing.Size(32, 20)
        Me.Label39.TabIndex = 14
        Me.Label39.Text = "ERC"
        '
        'Label40
        '
        Me.Label40.BackColor = System.Drawing.SystemColors.Control
        Me.Label40.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label40.Font = New System.Drawing.Font("Times New Roman", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label40.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label40.Location = New System.Drawing.Point(21, 305)
        Me.Label40.Name = "Label40"
        Me.Label40.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label40.Size = New System.Drawing.Size(32, 19)
        Me.Label40.TabIndex = 13
        Me.Label40.Text = "INP"
        '
        'Memorize_Parameter
        '
        Me.Memorize_Parameter.BackColor = System.Drawing.SystemColors.Control
        Me.Memorize_Parameter.Cursor = System.Windows.Forms.Cursors.Default
        Me.Memorize_Parameter.Font = New System.Drawing.Font("Times New Roman", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Memorize_Parameter.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Memorize_Parameter.Location = New System.Drawing.Point(552, 568)
        Me.Memorize_Parameter.Name = "Memorize_Parameter"
        Me.Memorize_Parameter.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Memorize_Parameter.Size = New System.Drawing.Size(97, 48)
        Me.Memorize_Parameter.TabIndex = 0
        Me.Memorize_Parameter.Text = "Memorize Parameter"
        '
        'Timer_Renamed
        '
        Me.Timer_Renamed.Enabled = True
        Me.Timer_Renamed.Interval = 10
        '
        'Label4
        '
        Me.Label4.BackColor = System.Drawing.SystemColors.Control
        Me.Label4.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label4.Font = New System.Drawing.Font("Times New Roman", 18.0!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.ForeColor = System.Drawing.Color.Blue
        Me.Label4.Location = New System.Drawing.Point(24, 9)
        Me.Label4.Name = "Label4"
        Me.Label4.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label4.Size = New System.Drawing.Size(112, 38)
        Me.Label4.TabIndex = 93
        Me.Label4.Text = "PCI-8132"
        '
        'Operate_Card_Label
        '
        Me.Operate_Card_Label.BackColor = System.Drawing.SystemColors.Control
        Me.Operate_Card_Label.Cursor = System.Windows.Forms.Cursors.Default
        Me.Operate_Card_Label.Font = New System.Drawing.Font("Times New Roman", 18.0!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Operate_Card_Label.ForeColor = System.Drawing.SystemColors.Desktop
        Me.Operate_Card_Label.Location = New System.Drawing.Point(176, 8)
        Me.Operate_Card_Label.Name = "Operate_Card_Label"
        Me.Operate_Card_Label.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Operate_Card_Label.Size = New System.Drawing.Size(240, 32)
        Me.Operate_Card_Label.TabIndex = 98
        Me.Operate_Card_Label.Text = "Card No : Card 0 "
        '
        'Operate_Axis_Label
        '
        Me.Operate_Axis_Label.BackColor = System.Drawing.SystemColors.Control
        Me.Operate_Axis_Label.Cursor = System.Windows.Forms.Cursors.Default
        Me.Operate_Axis_Label.Font = New System.Drawing.Font("Times New Roman", 18.0!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Operate_Axis_Label.ForeColor = System.Drawing.SystemColors.Desktop
        Me.Operate_Axis_Label.Location = New System.Drawing.Point(440, 8)
        Me.Operate_Axis_Label.Name = "Operate_Axis_Label"
        Me.Operate_Axis_Label.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Operate_Axis_Label.Size = New System.Drawing.Size(240, 32)
        Me.Operate_Axis_Label.TabIndex = 97
        Me.Operate_Axis_Label.Text = "Axis No : Axis 0 "
        '
        'Frame12
        '
        Me.Frame12.BackColor = System.Drawing.SystemColors.Control
        Me.Frame12.Controls.Add(Me.Show_Vel)
        Me.Frame12.Controls.Add(Me.CMD_Show_Vel)
        Me.Frame12.Controls.Add(Me._Label3_0)
        Me.Frame12.Font = New System.Drawing.Font("Times New Roman", 12.0!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Frame12.ForeColor = System.Drawing.SystemColors.Highlight
        Me.Frame12.Location = New System.Drawing.Point(16, 520)
        Me.Frame12.Name = "Frame12"
        Me.Frame12.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Frame12.Size = New System.Drawing.Size(160, 99)
        Me.Frame12.TabIndex = 99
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
        Me.Show_Vel.Location = New System.Drawing.Point(16, 22)
        Me.Show_Vel.MaxLength = 0
        Me.Show_Vel.Name = "Show_Vel"
        Me.Show_Vel.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Show_Vel.Size = New System.Drawing.Size(104, 24)
        Me.Show_Vel.TabIndex = 82
        Me.Show_Vel.Text = "0"
        '
        'CMD_Show_Vel
        '
        Me.CMD_Show_Vel.BackColor = System.Drawing.SystemColors.Control
        Me.CMD_Show_Vel.Cursor = System.Windows.Forms.Cursors.Default
        Me.CMD_Show_Vel.ForeColor = System.Drawing.SystemColors.ControlText
        Me.CMD_Show_Vel.Location = New System.Drawing.Point(40, 48)
        Me.CMD_Show_Vel.Name = "CMD_Show_Vel"
        Me.CMD_Show_Vel.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.CMD_Show_Vel.Size = New System.Drawing.Size(78, 40)
        Me.CMD_Show_Vel.TabIndex = 77
        Me.CMD_Show_Vel.Text = "Show Curve"
        '
        '_Label3_0
        '
        Me._Label3_0.BackColor = System.Drawing.SystemColors.Control
        Me._Label3_0.Cursor = System.Windows.Forms.Cursors.Default
        Me._Label3_0.Font = New System.Drawing.Font("新細明體", 9.0!)
        Me._Label3_0.ForeColor = System.Drawing.SystemColors.ControlText
        Me._Label3_0.Location = New System.Drawing.Point(120, 30)
        Me._Label3_0.Name = "_Label3_0"
        Me._Label3_0.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Label3_0.Size = New System.Drawing.Size(36, 16)
        Me._Label3_0.TabIndex = 76
        Me._Label3_0.Text = "(PPS)"
        '
        'BN_SetCurity_Code
        '
        Me.BN_SetCurity_Code.Font = New System.Drawing.Font("新細明體", 12.0!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(136, Byte))
        Me.BN_SetCurity_Code.ForeColor = System.Drawing.SystemColors.Highlight
        Me.BN_SetCurity_Code.Location = New System.Drawing.Point(632, 8)
        Me.BN_SetCurity_Code.Name = "BN_SetCurity_Code"
        Me.BN_SetCurity_Code.Size = New System.Drawing.Size(112, 32)
        Me.BN_SetCurity_Code.TabIndex = 114
        Me.BN_SetCurity_Code.Text = "Set Security"
        Me.BN_SetCurity_Code.Visible = False
        '
        'Operate32
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(6, 14)
        Me.AutoScroll = True
        Me.BackColor = System.Drawing.SystemColors.Control
        Me.ClientSize = New System.Drawing.Size(754, 626)
        Me.ControlBox = False
        Me.Controls.Add(Me.BN_SetCurity_Code)
        Me.Controls.Add(Me.Frame12)
        Me.Controls.Add(Me.Operate_Card_Label)
        Me.Controls.Add(Me.Operate_Axis_Label)
        Me.Controls.Add(Me.Next_Axis)
        Me.Controls.Add(Me.Next_Card)
        Me.Controls.Add(Me.Frame11)
        Me.Controls.Add(Me.Close_Renamed)
        Me.Controls.Add(Me.Frame1)
        Me.Controls.Add(Me.Frame2)
        Me.Controls.Add(Me.Frame3)
        Me.Controls.Add(Me.Frame4)
        Me.Controls.Add(Me.Frame6)
        Me.Controls.Add(Me.Frame8)
        Me.Controls.Add(Me.Frame9)
        Me.Controls.Add(Me.Memorize_Parameter)
        Me.Controls.Add(Me.Label4)
        Me.Cursor = System.Windows.Forms.Cursors.Default
        Me.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedToolWindow
        Me.Location = New System.Drawing.Point(260, 0)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "Operate32"
        Me.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.StartPosition = System.Windows.Forms.FormStartPosition.Manual
        Me.Text = "Operate"
        Me.Frame11.ResumeLayout(False)
        CType(Me.DI_B, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DO_B, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Frame1.ResumeLayout(False)
        Me.Frame2.ResumeLayout(False)
        Me.Frame3.ResumeLayout(False)
        Me.Frame4.ResumeLayout(False)
        Me.Frame5.ResumeLayout(False)
        Me.Frame10.ResumeLayout(False)
        CType(Me.DBoolean1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Frame6.ResumeLayout(False)
        Me.Frame7.ResumeLayout(False)
        CType(Me.DBoolean2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DBoolean3, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Frame8.ResumeLayout(False)
        Me.Frame9.ResumeLayout(False)
        Me.Frame12.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
#End Region
End Class
