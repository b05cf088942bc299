Option Strict Off
Option Explicit On

Partial Friend Class DB8152Operate54
    Inherits System.Windows.Forms.Form
#Region "Windows 窗體設計工具產生的程式碼 "
	<System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(DB8152Operate54))
        Me.Save_Config = New System.Windows.Forms.Button()
        Me.Set_ECAM_Tab_Bn = New System.Windows.Forms.Button()
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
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
        Me.Frame2 = New System.Windows.Forms.GroupBox()
        Me.Get_Slave_Comm = New System.Windows.Forms.TextBox()
        Me.Get_Slave_Position = New System.Windows.Forms.TextBox()
        Me.Get_Master_Position = New System.Windows.Forms.TextBox()
        Me._Label2_8 = New System.Windows.Forms.Label()
        Me._Label2_7 = New System.Windows.Forms.Label()
        Me._Label2_6 = New System.Windows.Forms.Label()
        Me._Frame6_1 = New System.Windows.Forms.GroupBox()
        Me.DBoolean2 = New AxBelbeLia.AxDBoolean()
        Me.Image1 = New System.Windows.Forms.PictureBox()
        Me.grp_Erc_logic = New System.Windows.Forms.GroupBox()
        Me.grp_Erc_logic_1 = New System.Windows.Forms.RadioButton()
        Me.grp_Erc_logic_0 = New System.Windows.Forms.RadioButton()
        Me.Play_Key2 = New System.Windows.Forms.Label()
        Me.Play_Key1 = New System.Windows.Forms.Label()
        Me.DBoolean3 = New AxBelbeLia.AxDBoolean()
        Me.GroupSlave_Motion = New System.Windows.Forms.GroupBox()
        Me.DBoolean1 = New AxBelbeLia.AxDBoolean()
        Me.Label20 = New System.Windows.Forms.Label()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.Label18 = New System.Windows.Forms.Label()
        Me.Distance = New System.Windows.Forms.TextBox()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.Velocity = New System.Windows.Forms.TextBox()
        Me.Operate_Card_Label = New System.Windows.Forms.Label()
        Me._Frame5_1 = New System.Windows.Forms.GroupBox()
        Me.chk_err = New System.Windows.Forms.CheckBox()
        Me.chk_int4 = New System.Windows.Forms.CheckBox()
        Me.chk_int3 = New System.Windows.Forms.CheckBox()
        Me.chk_int2 = New System.Windows.Forms.CheckBox()
        Me.chk_int1 = New System.Windows.Forms.CheckBox()
        Me.Label27 = New System.Windows.Forms.Label()
        Me.Int_timeout = New System.Windows.Forms.TextBox()
        Me.txtint_factor4 = New System.Windows.Forms.TextBox()
        Me.txtint_factor3 = New System.Windows.Forms.TextBox()
        Me.txtint_factor2 = New System.Windows.Forms.TextBox()
        Me.Int_Stop_Bn = New System.Windows.Forms.Button()
        Me.Int_Start_Bn = New System.Windows.Forms.Button()
        Me.txtint_factor1 = New System.Windows.Forms.TextBox()
        Me.labTimeOut_ms = New System.Windows.Forms.Label()
        Me.INT_S = New AxBelbeLia.AxDBoolean()
        Me.INT_B = New AxBelbeLia.AxDBoolean()
        Me.INT_E = New AxBelbeLia.AxDBoolean()
        Me._Label1_10 = New System.Windows.Forms.Label()
        Me.Timer1 = New System.Windows.Forms.Timer(Me.components)
        Me.Frame3 = New System.Windows.Forms.GroupBox()
        Me.Set_Slave_Comm_Bn = New System.Windows.Forms.Button()
        Me.Set_Slave_Position_Bn = New System.Windows.Forms.Button()
        Me.Set_Slave_Comm = New System.Windows.Forms.TextBox()
        Me.Set_Slave_Position = New System.Windows.Forms.TextBox()
        Me.Set_Master_Position = New System.Windows.Forms.TextBox()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.Label17 = New System.Windows.Forms.Label()
        Me.Label19 = New System.Windows.Forms.Label()
        Me.Set_Master_Position_Bn = New System.Windows.Forms.Button()
        Me.Next_Card = New System.Windows.Forms.Button()
        Me.GroupECAM = New System.Windows.Forms.GroupBox()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.SRST_Point = New System.Windows.Forms.TextBox()
        Me.DBoolean5 = New AxBelbeLia.AxDBoolean()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.DBoolean6 = New AxBelbeLia.AxDBoolean()
        Me.Label21 = New System.Windows.Forms.Label()
        Me.Label22 = New System.Windows.Forms.Label()
        Me.Set_Comp_data_Bn = New System.Windows.Forms.Button()
        Me.GroupBox3 = New System.Windows.Forms.GroupBox()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.Line2 = New System.Windows.Forms.Label()
        Me.Line1 = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.DChart1 = New AxDBGRAPHLib.AxDChart()
        Me.Setup_Config = New System.Windows.Forms.Button()
        Me.chk_pulsecontinuous54 = New System.Windows.Forms.CheckBox()
        Me.Frame9.SuspendLayout()
        CType(Me.DBoolean4, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Frame2.SuspendLayout()
        Me._Frame6_1.SuspendLayout()
        CType(Me.DBoolean2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.grp_Erc_logic.SuspendLayout()
        CType(Me.DBoolean3, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupSlave_Motion.SuspendLayout()
        CType(Me.DBoolean1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me._Frame5_1.SuspendLayout()
        CType(Me.INT_S, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.INT_B, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.INT_E, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Frame3.SuspendLayout()
        Me.GroupECAM.SuspendLayout()
        CType(Me.DBoolean5, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox1.SuspendLayout()
        CType(Me.DBoolean6, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox3.SuspendLayout()
        CType(Me.DChart1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Save_Config
        '
        Me.Save_Config.BackColor = System.Drawing.SystemColors.Control
        Me.Save_Config.Cursor = System.Windows.Forms.Cursors.Default
        Me.Save_Config.Font = New System.Drawing.Font("Times New Roman", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Save_Config.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Save_Config.Location = New System.Drawing.Point(632, 581)
        Me.Save_Config.Name = "Save_Config"
        Me.Save_Config.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Save_Config.Size = New System.Drawing.Size(112, 32)
        Me.Save_Config.TabIndex = 116
        Me.Save_Config.Text = "Save Config"
        '
        'Set_ECAM_Tab_Bn
        '
        Me.Set_ECAM_Tab_Bn.BackColor = System.Drawing.SystemColors.Control
        Me.Set_ECAM_Tab_Bn.Cursor = System.Windows.Forms.Cursors.Default
        Me.Set_ECAM_Tab_Bn.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Set_ECAM_Tab_Bn.Location = New System.Drawing.Point(208, 200)
        Me.Set_ECAM_Tab_Bn.Name = "Set_ECAM_Tab_Bn"
        Me.Set_ECAM_Tab_Bn.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Set_ECAM_Tab_Bn.Size = New System.Drawing.Size(104, 32)
        Me.Set_ECAM_Tab_Bn.TabIndex = 79
        Me.Set_ECAM_Tab_Bn.Text = "Set ECAM Tab"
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
        Me.Frame9.Font = New System.Drawing.Font("Times New Roman", 12.0!, System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Frame9.ForeColor = System.Drawing.SystemColors.Highlight
        Me.Frame9.Location = New System.Drawing.Point(629, 45)
        Me.Frame9.Name = "Frame9"
        Me.Frame9.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Frame9.Size = New System.Drawing.Size(112, 424)
        Me.Frame9.TabIndex = 110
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
        Me.Label7.Size = New System.Drawing.Size(51, 19)
        Me.Label7.TabIndex = 101
        Me.Label7.Text = "SSCM"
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
        Me.Label6.Text = "INP"
        '
        'Label4
        '
        Me.Label4.BackColor = System.Drawing.SystemColors.Control
        Me.Label4.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label4.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label4.Location = New System.Drawing.Point(45, 208)
        Me.Label4.Name = "Label4"
        Me.Label4.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label4.Size = New System.Drawing.Size(51, 19)
        Me.Label4.TabIndex = 99
        Me.Label4.Text = "SRON"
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
        Me.Label3.Text = "DIR"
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
        Me.Label2.Text = "EZ"
        '
        'DBoolean4
        '
        Me.DBoolean4.ContainingControl = Me
        Me.DBoolean4.Enabled = True
        Me.DBoolean4.Location = New System.Drawing.Point(16, 24)
        Me.DBoolean4.Name = "DBoolean4"
        Me.DBoolean4.OcxState = CType(resources.GetObject("DBoolean4.OcxState"), System.Windows.Forms.AxHost.State)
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
        Me._Label1_2.Text = "EMG"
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
        Me._Label1_3.Text = "ERC"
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
        Me._Label1_5.Text = "+EL"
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
        Me._Label1_6.Text = "-EL"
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
        Me._Label1_7.Text = "VMV"
        '
        '_Label1_8
        '
        Me._Label1_8.BackColor = System.Drawing.SystemColors.Control
        Me._Label1_8.Cursor = System.Windows.Forms.Cursors.Default
        Me._Label1_8.ForeColor = System.Drawing.SystemColors.ControlText
        Me._Label1_8.Location = New System.Drawing.Point(44, 360)
        Me._Label1_8.Name = "_Label1_8"
        Me._Label1_8.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Label1_8.Size = New System.Drawing.Size(52, 20)
        Me._Label1_8.TabIndex = 46
        Me._Label1_8.Text = "VORG"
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
        Me._Label1_9.Text = "VOTP"
        '
        '_Label3_1
        '
        Me._Label3_1.BackColor = System.Drawing.SystemColors.Control
        Me._Label3_1.Cursor = System.Windows.Forms.Cursors.Default
        Me._Label3_1.Font = New System.Drawing.Font("Times New Roman", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._Label3_1.ForeColor = System.Drawing.SystemColors.ControlText
        Me._Label3_1.Location = New System.Drawing.Point(26, 332)
        Me._Label3_1.Name = "_Label3_1"
        Me._Label3_1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Label3_1.Size = New System.Drawing.Size(25, 20)
        Me._Label3_1.TabIndex = 44
        '
        'Frame2
        '
        Me.Frame2.BackColor = System.Drawing.SystemColors.Control
        Me.Frame2.Controls.Add(Me.Get_Slave_Comm)
        Me.Frame2.Controls.Add(Me.Get_Slave_Position)
        Me.Frame2.Controls.Add(Me.Get_Master_Position)
        Me.Frame2.Controls.Add(Me._Label2_8)
        Me.Frame2.Controls.Add(Me._Label2_7)
        Me.Frame2.Controls.Add(Me._Label2_6)
        Me.Frame2.Font = New System.Drawing.Font("Times New Roman", 12.0!, System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Frame2.ForeColor = System.Drawing.SystemColors.Highlight
        Me.Frame2.Location = New System.Drawing.Point(16, 152)
        Me.Frame2.Name = "Frame2"
        Me.Frame2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Frame2.Size = New System.Drawing.Size(184, 117)
        Me.Frame2.TabIndex = 111
        Me.Frame2.TabStop = False
        Me.Frame2.Text = "Position Status"
        '
        'Get_Slave_Comm
        '
        Me.Get_Slave_Comm.AcceptsReturn = True
        Me.Get_Slave_Comm.AutoSize = False
        Me.Get_Slave_Comm.BackColor = System.Drawing.SystemColors.Window
        Me.Get_Slave_Comm.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.Get_Slave_Comm.Enabled = False
        Me.Get_Slave_Comm.Font = New System.Drawing.Font("新細明體", 9.0!)
        Me.Get_Slave_Comm.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Get_Slave_Comm.Location = New System.Drawing.Point(80, 88)
        Me.Get_Slave_Comm.MaxLength = 0
        Me.Get_Slave_Comm.Name = "Get_Slave_Comm"
        Me.Get_Slave_Comm.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Get_Slave_Comm.Size = New System.Drawing.Size(95, 22)
        Me.Get_Slave_Comm.TabIndex = 94
        Me.Get_Slave_Comm.Text = "0"
        '
        'Get_Slave_Position
        '
        Me.Get_Slave_Position.AcceptsReturn = True
        Me.Get_Slave_Position.AutoSize = False
        Me.Get_Slave_Position.BackColor = System.Drawing.SystemColors.Window
        Me.Get_Slave_Position.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.Get_Slave_Position.Enabled = False
        Me.Get_Slave_Position.Font = New System.Drawing.Font("新細明體", 9.0!)
        Me.Get_Slave_Position.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Get_Slave_Position.Location = New System.Drawing.Point(80, 56)
        Me.Get_Slave_Position.MaxLength = 0
        Me.Get_Slave_Position.Name = "Get_Slave_Position"
        Me.Get_Slave_Position.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Get_Slave_Position.Size = New System.Drawing.Size(95, 22)
        Me.Get_Slave_Position.TabIndex = 93
        Me.Get_Slave_Position.Text = "0"
        '
        'Get_Master_Position
        '
        Me.Get_Master_Position.AcceptsReturn = True
        Me.Get_Master_Position.AutoSize = False
        Me.Get_Master_Position.BackColor = System.Drawing.SystemColors.Window
        Me.Get_Master_Position.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.Get_Master_Position.Enabled = False
        Me.Get_Master_Position.Font = New System.Drawing.Font("新細明體", 9.0!)
        Me.Get_Master_Position.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Get_Master_Position.Location = New System.Drawing.Point(80, 24)
        Me.Get_Master_Position.MaxLength = 0
        Me.Get_Master_Position.Name = "Get_Master_Position"
        Me.Get_Master_Position.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Get_Master_Position.Size = New System.Drawing.Size(95, 22)
        Me.Get_Master_Position.TabIndex = 92
        Me.Get_Master_Position.Text = "0"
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
        Me._Label2_8.Text = "Master Pos."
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
        Me._Label2_7.Text = "Slave Pos."
        '
        '_Label2_6
        '
        Me._Label2_6.BackColor = System.Drawing.SystemColors.Control
        Me._Label2_6.Cursor = System.Windows.Forms.Cursors.Default
        Me._Label2_6.Font = New System.Drawing.Font("新細明體", 9.0!)
        Me._Label2_6.ForeColor = System.Drawing.SystemColors.ControlText
        Me._Label2_6.Location = New System.Drawing.Point(8, 87)
        Me._Label2_6.Name = "_Label2_6"
        Me._Label2_6.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Label2_6.Size = New System.Drawing.Size(72, 19)
        Me._Label2_6.TabIndex = 60
        Me._Label2_6.Text = "Slave Comm"
        '
        '_Frame6_1
        '
        Me._Frame6_1.BackColor = System.Drawing.SystemColors.Control
        Me._Frame6_1.Controls.Add(Me.DBoolean2)
        Me._Frame6_1.Controls.Add(Me.Image1)
        Me._Frame6_1.Controls.Add(Me.grp_Erc_logic)
        Me._Frame6_1.Controls.Add(Me.Play_Key2)
        Me._Frame6_1.Controls.Add(Me.Play_Key1)
        Me._Frame6_1.Controls.Add(Me.DBoolean3)
        Me._Frame6_1.Font = New System.Drawing.Font("Times New Roman", 12.0!, System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._Frame6_1.ForeColor = System.Drawing.SystemColors.Highlight
        Me._Frame6_1.Location = New System.Drawing.Point(317, 467)
        Me._Frame6_1.Name = "_Frame6_1"
        Me._Frame6_1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Frame6_1.Size = New System.Drawing.Size(304, 151)
        Me._Frame6_1.TabIndex = 109
        Me._Frame6_1.TabStop = False
        Me._Frame6_1.Text = "Play key"
        '
        'DBoolean2
        '
        Me.DBoolean2.ContainingControl = Me
        Me.DBoolean2.Enabled = True
        Me.DBoolean2.Location = New System.Drawing.Point(24, 96)
        Me.DBoolean2.Name = "DBoolean2"
        Me.DBoolean2.OcxState = CType(resources.GetObject("DBoolean2.OcxState"), System.Windows.Forms.AxHost.State)
        Me.DBoolean2.Size = New System.Drawing.Size(181, 48)
        Me.DBoolean2.TabIndex = 100
        '
        'Image1
        '
        Me.Image1.Cursor = System.Windows.Forms.Cursors.Default
        Me.Image1.Image = CType(resources.GetObject("Image1.Image"), System.Drawing.Image)
        Me.Image1.Location = New System.Drawing.Point(224, 16)
        Me.Image1.Name = "Image1"
        Me.Image1.Size = New System.Drawing.Size(65, 66)
        Me.Image1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.Image1.TabIndex = 99
        Me.Image1.TabStop = False
        '
        'grp_Erc_logic
        '
        Me.grp_Erc_logic.BackColor = System.Drawing.SystemColors.Control
        Me.grp_Erc_logic.Controls.Add(Me.grp_Erc_logic_1)
        Me.grp_Erc_logic.Controls.Add(Me.grp_Erc_logic_0)
        Me.grp_Erc_logic.Font = New System.Drawing.Font("Times New Roman", 9.75!, System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.grp_Erc_logic.ForeColor = System.Drawing.SystemColors.ControlText
        Me.grp_Erc_logic.Location = New System.Drawing.Point(16, 23)
        Me.grp_Erc_logic.Name = "grp_Erc_logic"
        Me.grp_Erc_logic.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.grp_Erc_logic.Size = New System.Drawing.Size(204, 41)
        Me.grp_Erc_logic.TabIndex = 37
        Me.grp_Erc_logic.TabStop = False
        Me.grp_Erc_logic.Text = "Erc On"
        '
        'grp_Erc_logic_1
        '
        Me.grp_Erc_logic_1.BackColor = System.Drawing.SystemColors.Control
        Me.grp_Erc_logic_1.Cursor = System.Windows.Forms.Cursors.Default
        Me.grp_Erc_logic_1.Font = New System.Drawing.Font("Times New Roman", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.grp_Erc_logic_1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.grp_Erc_logic_1.Location = New System.Drawing.Point(104, 21)
        Me.grp_Erc_logic_1.Name = "grp_Erc_logic_1"
        Me.grp_Erc_logic_1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.grp_Erc_logic_1.Size = New System.Drawing.Size(53, 15)
        Me.grp_Erc_logic_1.TabIndex = 39
        Me.grp_Erc_logic_1.TabStop = True
        Me.grp_Erc_logic_1.Text = "Hight"
        '
        'grp_Erc_logic_0
        '
        Me.grp_Erc_logic_0.BackColor = System.Drawing.SystemColors.Control
        Me.grp_Erc_logic_0.Cursor = System.Windows.Forms.Cursors.Default
        Me.grp_Erc_logic_0.Font = New System.Drawing.Font("Times New Roman", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.grp_Erc_logic_0.ForeColor = System.Drawing.SystemColors.ControlText
        Me.grp_Erc_logic_0.Location = New System.Drawing.Point(14, 21)
        Me.grp_Erc_logic_0.Name = "grp_Erc_logic_0"
        Me.grp_Erc_logic_0.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.grp_Erc_logic_0.Size = New System.Drawing.Size(53, 15)
        Me.grp_Erc_logic_0.TabIndex = 38
        Me.grp_Erc_logic_0.TabStop = True
        Me.grp_Erc_logic_0.Text = "Low"
        '
        'Play_Key2
        '
        Me.Play_Key2.BackColor = System.Drawing.SystemColors.Control
        Me.Play_Key2.Cursor = System.Windows.Forms.Cursors.Default
        Me.Play_Key2.Font = New System.Drawing.Font("Times New Roman", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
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
        Me.Play_Key1.Font = New System.Drawing.Font("Times New Roman", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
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
        Me.DBoolean3.OcxState = CType(resources.GetObject("DBoolean3.OcxState"), System.Windows.Forms.AxHost.State)
        Me.DBoolean3.Size = New System.Drawing.Size(53, 61)
        Me.DBoolean3.TabIndex = 94
        '
        'GroupSlave_Motion
        '
        Me.GroupSlave_Motion.BackColor = System.Drawing.SystemColors.Control
        Me.GroupSlave_Motion.Controls.Add(Me.DBoolean1)
        Me.GroupSlave_Motion.Controls.Add(Me.Label20)
        Me.GroupSlave_Motion.Controls.Add(Me.Label16)
        Me.GroupSlave_Motion.Controls.Add(Me.Label15)
        Me.GroupSlave_Motion.Controls.Add(Me.Label18)
        Me.GroupSlave_Motion.Controls.Add(Me.Distance)
        Me.GroupSlave_Motion.Controls.Add(Me.Label14)
        Me.GroupSlave_Motion.Controls.Add(Me.Velocity)
        Me.GroupSlave_Motion.Font = New System.Drawing.Font("Times New Roman", 12.0!, System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupSlave_Motion.ForeColor = System.Drawing.SystemColors.Highlight
        Me.GroupSlave_Motion.Location = New System.Drawing.Point(416, 51)
        Me.GroupSlave_Motion.Name = "GroupSlave_Motion"
        Me.GroupSlave_Motion.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.GroupSlave_Motion.Size = New System.Drawing.Size(203, 141)
        Me.GroupSlave_Motion.TabIndex = 107
        Me.GroupSlave_Motion.TabStop = False
        Me.GroupSlave_Motion.Text = "Slave Motion Mode"
        '
        'DBoolean1
        '
        Me.DBoolean1.ContainingControl = Me
        Me.DBoolean1.Enabled = True
        Me.DBoolean1.Location = New System.Drawing.Point(8, 56)
        Me.DBoolean1.Name = "DBoolean1"
        Me.DBoolean1.OcxState = CType(resources.GetObject("DBoolean1.OcxState"), System.Windows.Forms.AxHost.State)
        Me.DBoolean1.Size = New System.Drawing.Size(184, 38)
        Me.DBoolean1.TabIndex = 97
        '
        'Label20
        '
        Me.Label20.BackColor = System.Drawing.SystemColors.Control
        Me.Label20.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label20.Font = New System.Drawing.Font("Times New Roman", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label20.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label20.Location = New System.Drawing.Point(144, 25)
        Me.Label20.Name = "Label20"
        Me.Label20.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label20.Size = New System.Drawing.Size(40, 38)
        Me.Label20.TabIndex = 9
        Me.Label20.Text = "Home. Move"
        Me.Label20.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'Label16
        '
        Me.Label16.BackColor = System.Drawing.SystemColors.Control
        Me.Label16.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label16.Font = New System.Drawing.Font("Times New Roman", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label16.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Label16.Location = New System.Drawing.Point(72, 24)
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
        Me.Label15.Font = New System.Drawing.Font("Times New Roman", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label15.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label15.Location = New System.Drawing.Point(16, 24)
        Me.Label15.Name = "Label15"
        Me.Label15.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label15.Size = New System.Drawing.Size(49, 38)
        Me.Label15.TabIndex = 4
        Me.Label15.Text = "Cont. Move"
        Me.Label15.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'Label18
        '
        Me.Label18.BackColor = System.Drawing.SystemColors.Control
        Me.Label18.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label18.Font = New System.Drawing.Font("Times New Roman", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label18.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Label18.Location = New System.Drawing.Point(8, 112)
        Me.Label18.Name = "Label18"
        Me.Label18.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label18.Size = New System.Drawing.Size(56, 20)
        Me.Label18.TabIndex = 7
        Me.Label18.Text = "Distance"
        '
        'Distance
        '
        Me.Distance.AcceptsReturn = True
        Me.Distance.AutoSize = False
        Me.Distance.BackColor = System.Drawing.SystemColors.Window
        Me.Distance.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.Distance.Font = New System.Drawing.Font("新細明體", 9.0!)
        Me.Distance.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Distance.Location = New System.Drawing.Point(64, 112)
        Me.Distance.MaxLength = 0
        Me.Distance.Name = "Distance"
        Me.Distance.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Distance.Size = New System.Drawing.Size(40, 22)
        Me.Distance.TabIndex = 29
        Me.Distance.Text = "10000"
        '
        'Label14
        '
        Me.Label14.BackColor = System.Drawing.SystemColors.Control
        Me.Label14.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label14.Font = New System.Drawing.Font("Times New Roman", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label14.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label14.Location = New System.Drawing.Point(112, 112)
        Me.Label14.Name = "Label14"
        Me.Label14.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label14.Size = New System.Drawing.Size(24, 19)
        Me.Label14.TabIndex = 124
        Me.Label14.Text = "Vel"
        '
        'Velocity
        '
        Me.Velocity.AcceptsReturn = True
        Me.Velocity.AutoSize = False
        Me.Velocity.BackColor = System.Drawing.SystemColors.Window
        Me.Velocity.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.Velocity.Font = New System.Drawing.Font("新細明體", 9.0!)
        Me.Velocity.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Velocity.Location = New System.Drawing.Point(144, 112)
        Me.Velocity.MaxLength = 0
        Me.Velocity.Name = "Velocity"
        Me.Velocity.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Velocity.Size = New System.Drawing.Size(48, 22)
        Me.Velocity.TabIndex = 125
        Me.Velocity.Text = "1000"
        '
        'Operate_Card_Label
        '
        Me.Operate_Card_Label.BackColor = System.Drawing.SystemColors.Control
        Me.Operate_Card_Label.Cursor = System.Windows.Forms.Cursors.Default
        Me.Operate_Card_Label.Font = New System.Drawing.Font("Times New Roman", 18.0!, System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Operate_Card_Label.ForeColor = System.Drawing.SystemColors.Desktop
        Me.Operate_Card_Label.Location = New System.Drawing.Point(280, 5)
        Me.Operate_Card_Label.Name = "Operate_Card_Label"
        Me.Operate_Card_Label.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Operate_Card_Label.Size = New System.Drawing.Size(208, 38)
        Me.Operate_Card_Label.TabIndex = 121
        Me.Operate_Card_Label.Text = "Card no : Card 0 "
        '
        '_Frame5_1
        '
        Me._Frame5_1.BackColor = System.Drawing.SystemColors.Control
        Me._Frame5_1.Controls.Add(Me.chk_err)
        Me._Frame5_1.Controls.Add(Me.chk_int4)
        Me._Frame5_1.Controls.Add(Me.chk_int3)
        Me._Frame5_1.Controls.Add(Me.chk_int2)
        Me._Frame5_1.Controls.Add(Me.chk_int1)
        Me._Frame5_1.Controls.Add(Me.Label27)
        Me._Frame5_1.Controls.Add(Me.Int_timeout)
        Me._Frame5_1.Controls.Add(Me.txtint_factor4)
        Me._Frame5_1.Controls.Add(Me.txtint_factor3)
        Me._Frame5_1.Controls.Add(Me.txtint_factor2)
        Me._Frame5_1.Controls.Add(Me.Int_Stop_Bn)
        Me._Frame5_1.Controls.Add(Me.Int_Start_Bn)
        Me._Frame5_1.Controls.Add(Me.txtint_factor1)
        Me._Frame5_1.Controls.Add(Me.labTimeOut_ms)
        Me._Frame5_1.Controls.Add(Me.INT_S)
        Me._Frame5_1.Controls.Add(Me.INT_B)
        Me._Frame5_1.Controls.Add(Me.INT_E)
        Me._Frame5_1.Font = New System.Drawing.Font("Times New Roman", 9.75!, System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._Frame5_1.ForeColor = System.Drawing.SystemColors.ControlText
        Me._Frame5_1.Location = New System.Drawing.Point(320, 200)
        Me._Frame5_1.Name = "_Frame5_1"
        Me._Frame5_1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Frame5_1.Size = New System.Drawing.Size(296, 256)
        Me._Frame5_1.TabIndex = 90
        Me._Frame5_1.TabStop = False
        Me._Frame5_1.Text = "INT Status"
        '
        'chk_err
        '
        Me.chk_err.BackColor = System.Drawing.SystemColors.Control
        Me.chk_err.Checked = True
        Me.chk_err.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chk_err.Cursor = System.Windows.Forms.Cursors.Default
        Me.chk_err.Font = New System.Drawing.Font("Times New Roman", 9.0!)
        Me.chk_err.ForeColor = System.Drawing.SystemColors.ControlText
        Me.chk_err.Location = New System.Drawing.Point(8, 216)
        Me.chk_err.Name = "chk_err"
        Me.chk_err.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.chk_err.Size = New System.Drawing.Size(72, 24)
        Me.chk_err.TabIndex = 119
        Me.chk_err.Text = "ERROR"
        '
        'chk_int4
        '
        Me.chk_int4.BackColor = System.Drawing.SystemColors.Control
        Me.chk_int4.Cursor = System.Windows.Forms.Cursors.Default
        Me.chk_int4.Font = New System.Drawing.Font("Times New Roman", 9.0!)
        Me.chk_int4.ForeColor = System.Drawing.SystemColors.ControlText
        Me.chk_int4.Location = New System.Drawing.Point(8, 176)
        Me.chk_int4.Name = "chk_int4"
        Me.chk_int4.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.chk_int4.Size = New System.Drawing.Size(56, 24)
        Me.chk_int4.TabIndex = 118
        Me.chk_int4.Text = "INT 4"
        '
        'chk_int3
        '
        Me.chk_int3.BackColor = System.Drawing.SystemColors.Control
        Me.chk_int3.Cursor = System.Windows.Forms.Cursors.Default
        Me.chk_int3.Font = New System.Drawing.Font("Times New Roman", 9.0!)
        Me.chk_int3.ForeColor = System.Drawing.SystemColors.ControlText
        Me.chk_int3.Location = New System.Drawing.Point(8, 144)
        Me.chk_int3.Name = "chk_int3"
        Me.chk_int3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.chk_int3.Size = New System.Drawing.Size(56, 24)
        Me.chk_int3.TabIndex = 117
        Me.chk_int3.Text = "INT 3"
        '
        'chk_int2
        '
        Me.chk_int2.BackColor = System.Drawing.SystemColors.Control
        Me.chk_int2.Checked = True
        Me.chk_int2.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chk_int2.Cursor = System.Windows.Forms.Cursors.Default
        Me.chk_int2.Font = New System.Drawing.Font("Times New Roman", 9.0!)
        Me.chk_int2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.chk_int2.Location = New System.Drawing.Point(8, 104)
        Me.chk_int2.Name = "chk_int2"
        Me.chk_int2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.chk_int2.Size = New System.Drawing.Size(56, 24)
        Me.chk_int2.TabIndex = 116
        Me.chk_int2.Text = "INT 2"
        '
        'chk_int1
        '
        Me.chk_int1.BackColor = System.Drawing.SystemColors.Control
        Me.chk_int1.Checked = True
        Me.chk_int1.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chk_int1.Cursor = System.Windows.Forms.Cursors.Default
        Me.chk_int1.Font = New System.Drawing.Font("Times New Roman", 9.0!)
        Me.chk_int1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.chk_int1.Location = New System.Drawing.Point(8, 72)
        Me.chk_int1.Name = "chk_int1"
        Me.chk_int1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.chk_int1.Size = New System.Drawing.Size(56, 24)
        Me.chk_int1.TabIndex = 115
        Me.chk_int1.Text = "INT 1"
        '
        'Label27
        '
        Me.Label27.BackColor = System.Drawing.SystemColors.Control
        Me.Label27.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label27.Font = New System.Drawing.Font("新細明體", 9.0!)
        Me.Label27.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label27.Location = New System.Drawing.Point(8, 24)
        Me.Label27.Name = "Label27"
        Me.Label27.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label27.Size = New System.Drawing.Size(56, 19)
        Me.Label27.TabIndex = 114
        Me.Label27.Text = "Timeout"
        '
        'Int_timeout
        '
        Me.Int_timeout.AcceptsReturn = True
        Me.Int_timeout.AutoSize = False
        Me.Int_timeout.BackColor = System.Drawing.SystemColors.Window
        Me.Int_timeout.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.Int_timeout.Font = New System.Drawing.Font("新細明體", 9.0!)
        Me.Int_timeout.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Int_timeout.Location = New System.Drawing.Point(72, 24)
        Me.Int_timeout.MaxLength = 0
        Me.Int_timeout.Name = "Int_timeout"
        Me.Int_timeout.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Int_timeout.Size = New System.Drawing.Size(56, 24)
        Me.Int_timeout.TabIndex = 113
        Me.Int_timeout.Text = "5000"
        '
        'txtint_factor4
        '
        Me.txtint_factor4.AcceptsReturn = True
        Me.txtint_factor4.AutoSize = False
        Me.txtint_factor4.BackColor = System.Drawing.SystemColors.Window
        Me.txtint_factor4.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtint_factor4.Font = New System.Drawing.Font("新細明體", 9.0!)
        Me.txtint_factor4.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtint_factor4.Location = New System.Drawing.Point(88, 176)
        Me.txtint_factor4.MaxLength = 0
        Me.txtint_factor4.Name = "txtint_factor4"
        Me.txtint_factor4.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtint_factor4.Size = New System.Drawing.Size(24, 24)
        Me.txtint_factor4.TabIndex = 111
        Me.txtint_factor4.Text = "3"
        '
        'txtint_factor3
        '
        Me.txtint_factor3.AcceptsReturn = True
        Me.txtint_factor3.AutoSize = False
        Me.txtint_factor3.BackColor = System.Drawing.SystemColors.Window
        Me.txtint_factor3.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtint_factor3.Font = New System.Drawing.Font("新細明體", 9.0!)
        Me.txtint_factor3.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtint_factor3.Location = New System.Drawing.Point(88, 144)
        Me.txtint_factor3.MaxLength = 0
        Me.txtint_factor3.Name = "txtint_factor3"
        Me.txtint_factor3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtint_factor3.Size = New System.Drawing.Size(24, 24)
        Me.txtint_factor3.TabIndex = 109
        Me.txtint_factor3.Text = "2"
        '
        'txtint_factor2
        '
        Me.txtint_factor2.AcceptsReturn = True
        Me.txtint_factor2.AutoSize = False
        Me.txtint_factor2.BackColor = System.Drawing.SystemColors.Window
        Me.txtint_factor2.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtint_factor2.Font = New System.Drawing.Font("新細明體", 9.0!)
        Me.txtint_factor2.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtint_factor2.Location = New System.Drawing.Point(88, 104)
        Me.txtint_factor2.MaxLength = 0
        Me.txtint_factor2.Name = "txtint_factor2"
        Me.txtint_factor2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtint_factor2.Size = New System.Drawing.Size(24, 24)
        Me.txtint_factor2.TabIndex = 107
        Me.txtint_factor2.Text = "13"
        '
        'Int_Stop_Bn
        '
        Me.Int_Stop_Bn.Location = New System.Drawing.Point(216, 24)
        Me.Int_Stop_Bn.Name = "Int_Stop_Bn"
        Me.Int_Stop_Bn.Size = New System.Drawing.Size(64, 24)
        Me.Int_Stop_Bn.TabIndex = 106
        Me.Int_Stop_Bn.Text = "Int Stop"
        '
        'Int_Start_Bn
        '
        Me.Int_Start_Bn.Location = New System.Drawing.Point(144, 24)
        Me.Int_Start_Bn.Name = "Int_Start_Bn"
        Me.Int_Start_Bn.Size = New System.Drawing.Size(64, 24)
        Me.Int_Start_Bn.TabIndex = 105
        Me.Int_Start_Bn.Text = "Int Start"
        '
        'txtint_factor1
        '
        Me.txtint_factor1.AcceptsReturn = True
        Me.txtint_factor1.AutoSize = False
        Me.txtint_factor1.BackColor = System.Drawing.SystemColors.Window
        Me.txtint_factor1.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtint_factor1.Font = New System.Drawing.Font("新細明體", 9.0!)
        Me.txtint_factor1.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtint_factor1.Location = New System.Drawing.Point(88, 72)
        Me.txtint_factor1.MaxLength = 0
        Me.txtint_factor1.Name = "txtint_factor1"
        Me.txtint_factor1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtint_factor1.Size = New System.Drawing.Size(24, 24)
        Me.txtint_factor1.TabIndex = 68
        Me.txtint_factor1.Text = "12"
        '
        'labTimeOut_ms
        '
        Me.labTimeOut_ms.BackColor = System.Drawing.SystemColors.Control
        Me.labTimeOut_ms.Cursor = System.Windows.Forms.Cursors.Default
        Me.labTimeOut_ms.Font = New System.Drawing.Font("新細明體", 9.0!)
        Me.labTimeOut_ms.ForeColor = System.Drawing.SystemColors.ControlText
        Me.labTimeOut_ms.Location = New System.Drawing.Point(80, 56)
        Me.labTimeOut_ms.Name = "labTimeOut_ms"
        Me.labTimeOut_ms.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.labTimeOut_ms.Size = New System.Drawing.Size(56, 19)
        Me.labTimeOut_ms.TabIndex = 73
        Me.labTimeOut_ms.Text = "Factor bit"
        '
        'INT_S
        '
        Me.INT_S.ContainingControl = Me
        Me.INT_S.Enabled = True
        Me.INT_S.Location = New System.Drawing.Point(144, 56)
        Me.INT_S.Name = "INT_S"
        Me.INT_S.OcxState = CType(resources.GetObject("INT_S.OcxState"), System.Windows.Forms.AxHost.State)
        Me.INT_S.Size = New System.Drawing.Size(48, 184)
        Me.INT_S.TabIndex = 102
        '
        'INT_B
        '
        Me.INT_B.ContainingControl = Me
        Me.INT_B.Enabled = True
        Me.INT_B.Location = New System.Drawing.Point(192, 56)
        Me.INT_B.Name = "INT_B"
        Me.INT_B.OcxState = CType(resources.GetObject("INT_B.OcxState"), System.Windows.Forms.AxHost.State)
        Me.INT_B.Size = New System.Drawing.Size(48, 184)
        Me.INT_B.TabIndex = 101
        '
        'INT_E
        '
        Me.INT_E.ContainingControl = Me
        Me.INT_E.Enabled = True
        Me.INT_E.Location = New System.Drawing.Point(240, 56)
        Me.INT_E.Name = "INT_E"
        Me.INT_E.OcxState = CType(resources.GetObject("INT_E.OcxState"), System.Windows.Forms.AxHost.State)
        Me.INT_E.Size = New System.Drawing.Size(48, 184)
        Me.INT_E.TabIndex = 103
        '
        '_Label1_10
        '
        Me._Label1_10.BackColor = System.Drawing.SystemColors.Control
        Me._Label1_10.Cursor = System.Windows.Forms.Cursors.Default
        Me._Label1_10.Font = New System.Drawing.Font("Times New Roman", 18.0!, System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._Label1_10.ForeColor = System.Drawing.SystemColors.Desktop
        Me._Label1_10.Location = New System.Drawing.Point(13, 5)
        Me._Label1_10.Name = "_Label1_10"
        Me._Label1_10.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Label1_10.Size = New System.Drawing.Size(243, 38)
        Me._Label1_10.TabIndex = 115
        Me._Label1_10.Text = "PCI-8154    DB8152"
        '
        'Timer1
        '
        Me.Timer1.Enabled = True
        '
        'Frame3
        '
        Me.Frame3.BackColor = System.Drawing.SystemColors.Control
        Me.Frame3.Controls.Add(Me.Set_Slave_Comm_Bn)
        Me.Frame3.Controls.Add(Me.Set_Slave_Position_Bn)
        Me.Frame3.Controls.Add(Me.Set_Slave_Comm)
        Me.Frame3.Controls.Add(Me.Set_Slave_Position)
        Me.Frame3.Controls.Add(Me.Set_Master_Position)
        Me.Frame3.Controls.Add(Me.Label8)
        Me.Frame3.Controls.Add(Me.Label17)
        Me.Frame3.Controls.Add(Me.Label19)
        Me.Frame3.Controls.Add(Me.Set_Master_Position_Bn)
        Me.Frame3.Font = New System.Drawing.Font("Times New Roman", 12.0!, System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Frame3.ForeColor = System.Drawing.SystemColors.Highlight
        Me.Frame3.Location = New System.Drawing.Point(16, 272)
        Me.Frame3.Name = "Frame3"
        Me.Frame3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Frame3.Size = New System.Drawing.Size(296, 120)
        Me.Frame3.TabIndex = 112
        Me.Frame3.TabStop = False
        Me.Frame3.Text = "Set Position"
        '
        'Set_Slave_Comm_Bn
        '
        Me.Set_Slave_Comm_Bn.BackColor = System.Drawing.SystemColors.Control
        Me.Set_Slave_Comm_Bn.Cursor = System.Windows.Forms.Cursors.Default
        Me.Set_Slave_Comm_Bn.Font = New System.Drawing.Font("Times New Roman", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Set_Slave_Comm_Bn.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Set_Slave_Comm_Bn.Location = New System.Drawing.Point(216, 88)
        Me.Set_Slave_Comm_Bn.Name = "Set_Slave_Comm_Bn"
        Me.Set_Slave_Comm_Bn.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Set_Slave_Comm_Bn.Size = New System.Drawing.Size(40, 25)
        Me.Set_Slave_Comm_Bn.TabIndex = 93
        Me.Set_Slave_Comm_Bn.Text = "Set"
        '
        'Set_Slave_Position_Bn
        '
        Me.Set_Slave_Position_Bn.BackColor = System.Drawing.SystemColors.Control
        Me.Set_Slave_Position_Bn.Cursor = System.Windows.Forms.Cursors.Default
        Me.Set_Slave_Position_Bn.Font = New System.Drawing.Font("Times New Roman", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Set_Slave_Position_Bn.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Set_Slave_Position_Bn.Location = New System.Drawing.Point(216, 56)
        Me.Set_Slave_Position_Bn.Name = "Set_Slave_Position_Bn"
        Me.Set_Slave_Position_Bn.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Set_Slave_Position_Bn.Size = New System.Drawing.Size(40, 25)
        Me.Set_Slave_Position_Bn.TabIndex = 92
        Me.Set_Slave_Position_Bn.Text = "Set"
        '
        'Set_Slave_Comm
        '
        Me.Set_Slave_Comm.AcceptsReturn = True
        Me.Set_Slave_Comm.AutoSize = False
        Me.Set_Slave_Comm.BackColor = System.Drawing.SystemColors.Window
        Me.Set_Slave_Comm.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.Set_Slave_Comm.Font = New System.Drawing.Font("新細明體", 9.0!)
        Me.Set_Slave_Comm.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Set_Slave_Comm.Location = New System.Drawing.Point(80, 88)
        Me.Set_Slave_Comm.MaxLength = 0
        Me.Set_Slave_Comm.Name = "Set_Slave_Comm"
        Me.Set_Slave_Comm.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Set_Slave_Comm.Size = New System.Drawing.Size(95, 22)
        Me.Set_Slave_Comm.TabIndex = 91
        Me.Set_Slave_Comm.Text = "0"
        '
        'Set_Slave_Position
        '
        Me.Set_Slave_Position.AcceptsReturn = True
        Me.Set_Slave_Position.AutoSize = False
        Me.Set_Slave_Position.BackColor = System.Drawing.SystemColors.Window
        Me.Set_Slave_Position.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.Set_Slave_Position.Font = New System.Drawing.Font("新細明體", 9.0!)
        Me.Set_Slave_Position.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Set_Slave_Position.Location = New System.Drawing.Point(80, 56)
        Me.Set_Slave_Position.MaxLength = 0
        Me.Set_Slave_Position.Name = "Set_Slave_Position"
        Me.Set_Slave_Position.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Set_Slave_Position.Size = New System.Drawing.Size(95, 22)
        Me.Set_Slave_Position.TabIndex = 90
        Me.Set_Slave_Position.Text = "0"
        '
        'Set_Master_Position
        '
        Me.Set_Master_Position.AcceptsReturn = True
        Me.Set_Master_Position.AutoSize = False
        Me.Set_Master_Position.BackColor = System.Drawing.SystemColors.Window
        Me.Set_Master_Position.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.Set_Master_Position.Font = New System.Drawing.Font("新細明體", 9.0!)
        Me.Set_Master_Position.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Set_Master_Position.Location = New System.Drawing.Point(80, 24)
        Me.Set_Master_Position.MaxLength = 0
        Me.Set_Master_Position.Name = "Set_Master_Position"
        Me.Set_Master_Position.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Set_Master_Position.Size = New System.Drawing.Size(95, 22)
        Me.Set_Master_Position.TabIndex = 89
        Me.Set_Master_Position.Text = "0"
        '
        'Label8
        '
        Me.Label8.BackColor = System.Drawing.SystemColors.Control
        Me.Label8.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label8.Font = New System.Drawing.Font("新細明體", 9.0!)
        Me.Label8.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label8.Location = New System.Drawing.Point(8, 32)
        Me.Label8.Name = "Label8"
        Me.Label8.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label8.Size = New System.Drawing.Size(61, 18)
        Me.Label8.TabIndex = 88
        Me.Label8.Text = "Master Pos."
        '
        'Label17
        '
        Me.Label17.BackColor = System.Drawing.SystemColors.Control
        Me.Label17.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label17.Font = New System.Drawing.Font("新細明體", 9.0!)
        Me.Label17.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label17.Location = New System.Drawing.Point(8, 56)
        Me.Label17.Name = "Label17"
        Me.Label17.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label17.Size = New System.Drawing.Size(61, 19)
        Me.Label17.TabIndex = 87
        Me.Label17.Text = "Slave Pos."
        '
        'Label19
        '
        Me.Label19.BackColor = System.Drawing.SystemColors.Control
        Me.Label19.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label19.Font = New System.Drawing.Font("新細明體", 9.0!)
        Me.Label19.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label19.Location = New System.Drawing.Point(8, 88)
        Me.Label19.Name = "Label19"
        Me.Label19.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label19.Size = New System.Drawing.Size(72, 19)
        Me.Label19.TabIndex = 86
        Me.Label19.Text = "Slave Comm"
        '
        'Set_Master_Position_Bn
        '
        Me.Set_Master_Position_Bn.BackColor = System.Drawing.SystemColors.Control
        Me.Set_Master_Position_Bn.Cursor = System.Windows.Forms.Cursors.Default
        Me.Set_Master_Position_Bn.Font = New System.Drawing.Font("Times New Roman", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Set_Master_Position_Bn.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Set_Master_Position_Bn.Location = New System.Drawing.Point(216, 24)
        Me.Set_Master_Position_Bn.Name = "Set_Master_Position_Bn"
        Me.Set_Master_Position_Bn.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Set_Master_Position_Bn.Size = New System.Drawing.Size(40, 25)
        Me.Set_Master_Position_Bn.TabIndex = 64
        Me.Set_Master_Position_Bn.Text = "Set"
        '
        'Next_Card
        '
        Me.Next_Card.BackColor = System.Drawing.SystemColors.Control
        Me.Next_Card.Cursor = System.Windows.Forms.Cursors.Default
        Me.Next_Card.Font = New System.Drawing.Font("Times New Roman", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Next_Card.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Next_Card.Location = New System.Drawing.Point(632, 488)
        Me.Next_Card.Name = "Next_Card"
        Me.Next_Card.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Next_Card.Size = New System.Drawing.Size(112, 32)
        Me.Next_Card.TabIndex = 119
        Me.Next_Card.Text = "Next Card"
        '
        'GroupECAM
        '
        Me.GroupECAM.BackColor = System.Drawing.SystemColors.Control
        Me.GroupECAM.Controls.Add(Me.Label13)
        Me.GroupECAM.Controls.Add(Me.SRST_Point)
        Me.GroupECAM.Controls.Add(Me.DBoolean5)
        Me.GroupECAM.Controls.Add(Me.Label1)
        Me.GroupECAM.Controls.Add(Me.Label11)
        Me.GroupECAM.Controls.Add(Me.Label12)
        Me.GroupECAM.Font = New System.Drawing.Font("Times New Roman", 12.0!, System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupECAM.ForeColor = System.Drawing.SystemColors.Highlight
        Me.GroupECAM.Location = New System.Drawing.Point(208, 51)
        Me.GroupECAM.Name = "GroupECAM"
        Me.GroupECAM.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.GroupECAM.Size = New System.Drawing.Size(203, 141)
        Me.GroupECAM.TabIndex = 123
        Me.GroupECAM.TabStop = False
        Me.GroupECAM.Text = "ECAM Mode"
        '
        'Label13
        '
        Me.Label13.BackColor = System.Drawing.SystemColors.Control
        Me.Label13.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label13.Font = New System.Drawing.Font("Times New Roman", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label13.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Label13.Location = New System.Drawing.Point(24, 112)
        Me.Label13.Name = "Label13"
        Me.Label13.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label13.Size = New System.Drawing.Size(64, 20)
        Me.Label13.TabIndex = 98
        Me.Label13.Text = "Start Point"
        '
        'SRST_Point
        '
        Me.SRST_Point.AcceptsReturn = True
        Me.SRST_Point.AutoSize = False
        Me.SRST_Point.BackColor = System.Drawing.SystemColors.Window
        Me.SRST_Point.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.SRST_Point.Font = New System.Drawing.Font("新細明體", 9.0!)
        Me.SRST_Point.ForeColor = System.Drawing.SystemColors.WindowText
        Me.SRST_Point.Location = New System.Drawing.Point(96, 112)
        Me.SRST_Point.MaxLength = 0
        Me.SRST_Point.Name = "SRST_Point"
        Me.SRST_Point.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.SRST_Point.Size = New System.Drawing.Size(58, 22)
        Me.SRST_Point.TabIndex = 99
        Me.SRST_Point.Text = "100"
        '
        'DBoolean5
        '
        Me.DBoolean5.ContainingControl = Me
        Me.DBoolean5.Enabled = True
        Me.DBoolean5.Location = New System.Drawing.Point(8, 56)
        Me.DBoolean5.Name = "DBoolean5"
        Me.DBoolean5.OcxState = CType(resources.GetObject("DBoolean5.OcxState"), System.Windows.Forms.AxHost.State)
        Me.DBoolean5.Size = New System.Drawing.Size(184, 38)
        Me.DBoolean5.TabIndex = 97
        '
        'Label1
        '
        Me.Label1.BackColor = System.Drawing.SystemColors.Control
        Me.Label1.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label1.Font = New System.Drawing.Font("Times New Roman", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label1.Location = New System.Drawing.Point(144, 25)
        Me.Label1.Name = "Label1"
        Me.Label1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label1.Size = New System.Drawing.Size(33, 38)
        Me.Label1.TabIndex = 9
        Me.Label1.Text = "EZ Mode"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'Label11
        '
        Me.Label11.BackColor = System.Drawing.SystemColors.Control
        Me.Label11.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label11.Font = New System.Drawing.Font("Times New Roman", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label11.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Label11.Location = New System.Drawing.Point(72, 24)
        Me.Label11.Name = "Label11"
        Me.Label11.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label11.Size = New System.Drawing.Size(49, 38)
        Me.Label11.TabIndex = 5
        Me.Label11.Text = "SRST Mode"
        Me.Label11.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'Label12
        '
        Me.Label12.BackColor = System.Drawing.SystemColors.Control
        Me.Label12.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label12.Font = New System.Drawing.Font("Times New Roman", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label12.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label12.Location = New System.Drawing.Point(16, 24)
        Me.Label12.Name = "Label12"
        Me.Label12.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label12.Size = New System.Drawing.Size(49, 38)
        Me.Label12.TabIndex = 4
        Me.Label12.Text = "Normal Mode"
        Me.Label12.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'GroupBox1
        '
        Me.GroupBox1.BackColor = System.Drawing.SystemColors.Control
        Me.GroupBox1.Controls.Add(Me.DBoolean6)
        Me.GroupBox1.Controls.Add(Me.Label21)
        Me.GroupBox1.Controls.Add(Me.Label22)
        Me.GroupBox1.Font = New System.Drawing.Font("Times New Roman", 14.25!, System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox1.ForeColor = System.Drawing.SystemColors.Highlight
        Me.GroupBox1.Location = New System.Drawing.Point(16, 48)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.GroupBox1.Size = New System.Drawing.Size(184, 96)
        Me.GroupBox1.TabIndex = 124
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Run Mode"
        '
        'DBoolean6
        '
        Me.DBoolean6.ContainingControl = Me
        Me.DBoolean6.Enabled = True
        Me.DBoolean6.Location = New System.Drawing.Point(24, 48)
        Me.DBoolean6.Name = "DBoolean6"
        Me.DBoolean6.OcxState = CType(resources.GetObject("DBoolean6.OcxState"), System.Windows.Forms.AxHost.State)
        Me.DBoolean6.Size = New System.Drawing.Size(120, 38)
        Me.DBoolean6.TabIndex = 97
        '
        'Label21
        '
        Me.Label21.BackColor = System.Drawing.SystemColors.Control
        Me.Label21.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label21.Font = New System.Drawing.Font("Times New Roman", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label21.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label21.Location = New System.Drawing.Point(80, 18)
        Me.Label21.Name = "Label21"
        Me.Label21.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label21.Size = New System.Drawing.Size(72, 38)
        Me.Label21.TabIndex = 5
        Me.Label21.Text = "Slave Motion Mode"
        Me.Label21.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'Label22
        '
        Me.Label22.BackColor = System.Drawing.SystemColors.Control
        Me.Label22.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label22.Font = New System.Drawing.Font("Times New Roman", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label22.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label22.Location = New System.Drawing.Point(24, 18)
        Me.Label22.Name = "Label22"
        Me.Label22.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label22.Size = New System.Drawing.Size(49, 38)
        Me.Label22.TabIndex = 4
        Me.Label22.Text = "ECAM Mode"
        Me.Label22.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'Set_Comp_data_Bn
        '
        Me.Set_Comp_data_Bn.BackColor = System.Drawing.SystemColors.Control
        Me.Set_Comp_data_Bn.Cursor = System.Windows.Forms.Cursors.Default
        Me.Set_Comp_data_Bn.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Set_Comp_data_Bn.Location = New System.Drawing.Point(208, 236)
        Me.Set_Comp_data_Bn.Name = "Set_Comp_data_Bn"
        Me.Set_Comp_data_Bn.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Set_Comp_data_Bn.Size = New System.Drawing.Size(104, 32)
        Me.Set_Comp_data_Bn.TabIndex = 125
        Me.Set_Comp_data_Bn.Text = "Set Comp data"
        '
        'GroupBox3
        '
        Me.GroupBox3.BackColor = System.Drawing.SystemColors.Control
        Me.GroupBox3.Controls.Add(Me.Label10)
        Me.GroupBox3.Controls.Add(Me.Line2)
        Me.GroupBox3.Controls.Add(Me.Line1)
        Me.GroupBox3.Controls.Add(Me.Label5)
        Me.GroupBox3.Controls.Add(Me.Label9)
        Me.GroupBox3.Controls.Add(Me.DChart1)
        Me.GroupBox3.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox3.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.GroupBox3.Location = New System.Drawing.Point(8, 392)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.GroupBox3.Size = New System.Drawing.Size(307, 224)
        Me.GroupBox3.TabIndex = 126
        Me.GroupBox3.TabStop = False
        Me.GroupBox3.Text = "Operate"
        '
        'Label10
        '
        Me.Label10.BackColor = System.Drawing.SystemColors.Control
        Me.Label10.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label10.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label10.ForeColor = System.Drawing.SystemColors.Highlight
        Me.Label10.Location = New System.Drawing.Point(8, 16)
        Me.Label10.Name = "Label10"
        Me.Label10.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label10.Size = New System.Drawing.Size(96, 20)
        Me.Label10.TabIndex = 95
        Me.Label10.Text = "Position Profile"
        '
        'Line2
        '
        Me.Line2.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Line2.Location = New System.Drawing.Point(224, 32)
        Me.Line2.Name = "Line2"
        Me.Line2.Size = New System.Drawing.Size(32, 1)
        Me.Line2.TabIndex = 93
        '
        'Line1
        '
        Me.Line1.BackColor = System.Drawing.Color.Red
        Me.Line1.Location = New System.Drawing.Point(136, 32)
        Me.Line1.Name = "Line1"
        Me.Line1.Size = New System.Drawing.Size(32, 1)
        Me.Line1.TabIndex = 94
        '
        'Label5
        '
        Me.Label5.BackColor = System.Drawing.SystemColors.Control
        Me.Label5.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label5.Font = New System.Drawing.Font("Arial", 7.5!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Label5.Location = New System.Drawing.Point(216, 16)
        Me.Label5.Name = "Label5"
        Me.Label5.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label5.Size = New System.Drawing.Size(56, 20)
        Me.Label5.TabIndex = 92
        Me.Label5.Text = "Slave Pos:"
        '
        'Label9
        '
        Me.Label9.BackColor = System.Drawing.SystemColors.Control
        Me.Label9.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label9.Font = New System.Drawing.Font("Arial", 7.5!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label9.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Label9.Location = New System.Drawing.Point(120, 16)
        Me.Label9.Name = "Label9"
        Me.Label9.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label9.Size = New System.Drawing.Size(72, 20)
        Me.Label9.TabIndex = 91
        Me.Label9.Text = "Slave Comm:"
        '
        'DChart1
        '
        Me.DChart1.ContainingControl = Me
        Me.DChart1.Enabled = True
        Me.DChart1.Location = New System.Drawing.Point(8, 40)
        Me.DChart1.Name = "DChart1"
        Me.DChart1.OcxState = CType(resources.GetObject("DChart1.OcxState"), System.Windows.Forms.AxHost.State)
        Me.DChart1.Size = New System.Drawing.Size(288, 176)
        Me.DChart1.TabIndex = 90
        '
        'Setup_Config
        '
        Me.Setup_Config.BackColor = System.Drawing.SystemColors.Control
        Me.Setup_Config.Cursor = System.Windows.Forms.Cursors.Default
        Me.Setup_Config.Font = New System.Drawing.Font("Times New Roman", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Setup_Config.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Setup_Config.Location = New System.Drawing.Point(632, 536)
        Me.Setup_Config.Name = "Setup_Config"
        Me.Setup_Config.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Setup_Config.Size = New System.Drawing.Size(112, 32)
        Me.Setup_Config.TabIndex = 127
        Me.Setup_Config.Text = "Setup Config"
        '
        'chk_pulsecontinuous54
        '
        Me.chk_pulsecontinuous54.BackColor = System.Drawing.SystemColors.Control
        Me.chk_pulsecontinuous54.Cursor = System.Windows.Forms.Cursors.Default
        Me.chk_pulsecontinuous54.Font = New System.Drawing.Font("Times New Roman", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chk_pulsecontinuous54.ForeColor = System.Drawing.SystemColors.ControlText
        Me.chk_pulsecontinuous54.Location = New System.Drawing.Point(568, 16)
        Me.chk_pulsecontinuous54.Name = "chk_pulsecontinuous54"
        Me.chk_pulsecontinuous54.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.chk_pulsecontinuous54.Size = New System.Drawing.Size(176, 24)
        Me.chk_pulsecontinuous54.TabIndex = 128
        Me.chk_pulsecontinuous54.Text = "PCI-8154 Pulse Continuous"
        '
        'DB8152Operate54
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(6, 14)
        Me.AutoScroll = True
        Me.ClientSize = New System.Drawing.Size(754, 626)
        Me.ControlBox = False
        Me.Controls.Add(Me.chk_pulsecontinuous54)
        Me.Controls.Add(Me.Setup_Config)
        Me.Controls.Add(Me.GroupBox3)
        Me.Controls.Add(Me.Set_Comp_data_Bn)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.GroupECAM)
        Me.Controls.Add(Me.Frame9)
        Me.Controls.Add(Me.Frame2)
        Me.Controls.Add(Me._Frame6_1)
        Me.Controls.Add(Me.GroupSlave_Motion)
        Me.Controls.Add(Me.Operate_Card_Label)
        Me.Controls.Add(Me._Label1_10)
        Me.Controls.Add(Me.Frame3)
        Me.Controls.Add(Me.Next_Card)
        Me.Controls.Add(Me.Save_Config)
        Me.Controls.Add(Me.Set_ECAM_Tab_Bn)
        Me.Controls.Add(Me._Frame5_1)
        Me.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedToolWindow
        Me.Location = New System.Drawing.Point(260, 0)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "DB8152Operate54"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.Manual
        Me.Text = "ECAM Operation"
        Me.Frame9.ResumeLayout(False)
        CType(Me.DBoolean4, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Frame2.ResumeLayout(False)
        Me._Frame6_1.ResumeLayout(False)
        CType(Me.DBoolean2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.grp_Erc_logic.ResumeLayout(False)
        CType(Me.DBoolean3, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupSlave_Motion.ResumeLayout(False)
        CType(Me.DBoolean1, System.ComponentModel.ISupportInitialize).EndInit()
        Me._Frame5_1.ResumeLayout(False)
        CType(Me.INT_S, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.INT_B, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.INT_E, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Frame3.ResumeLayout(False)
        Me.GroupECAM.ResumeLayout(False)
        CType(Me.DBoolean5, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox1.ResumeLayout(False)
        CType(Me.DBoolean6, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox3.ResumeLayout(False)
        CType(Me.DChart1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

	End Sub
#End Region 
End Class
