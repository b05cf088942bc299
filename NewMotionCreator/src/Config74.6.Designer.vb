Option Strict Off
Option Explicit On

Partial Friend Class Config74
	Inherits System.Windows.Forms.Form
	'NOTE: laid out as Config54 lays out the same controls (Config54.4.Designer.vb and its parts).
	<System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
		Me.components = New System.ComponentModel.Container()
		Me.Frame9 = New System.Windows.Forms.GroupBox()
		Me.DBoolean4 = New AxBelbeLia.AxDBoolean()
		Me.Label7 = New System.Windows.Forms.Label()
		Me.Label6 = New System.Windows.Forms.Label()
		Me.Label4 = New System.Windows.Forms.Label()
		Me.Label5 = New System.Windows.Forms.Label()
		Me.Label8 = New System.Windows.Forms.Label()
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
		Me.Label10 = New System.Windows.Forms.Label()
		Me.Timer1 = New System.Windows.Forms.Timer(components)
		Me.Next_Card = New System.Windows.Forms.Button()
		Me.Next_Axis = New System.Windows.Forms.Button()
		Me.Save_Config = New System.Windows.Forms.Button()
		Me.ToolTip1 = New System.Windows.Forms.ToolTip(components)
		Me.Close_Renamed = New System.Windows.Forms.Button()
		Me.TabControl1 = New System.Windows.Forms.TabControl()
		Me.IO_Config_1 = New System.Windows.Forms.TabPage()
		Me.Frame13 = New System.Windows.Forms.GroupBox()
		Me._Frame3_5 = New System.Windows.Forms.GroupBox()
		Me.grp_ERC_Pulse_Width = New System.Windows.Forms.GroupBox()
		Me.grp_ERC_Pulse_Width_6 = New System.Windows.Forms.RadioButton()
		Me.grp_ERC_Pulse_Width_5 = New System.Windows.Forms.RadioButton()
		Me.grp_ERC_Pulse_Width_4 = New System.Windows.Forms.RadioButton()
		Me.grp_ERC_Pulse_Width_3 = New System.Windows.Forms.RadioButton()
		Me.grp_ERC_Pulse_Width_2 = New System.Windows.Forms.RadioButton()
		Me.grp_ERC_Pulse_Width_1 = New System.Windows.Forms.RadioButton()
		Me.grp_ERC_Pulse_Width_0 = New System.Windows.Forms.RadioButton()
		Me.grp_erc_logic = New System.Windows.Forms.GroupBox()
		Me.grp_erc_logic_1 = New System.Windows.Forms.RadioButton()
		Me.grp_erc_logic_0 = New System.Windows.Forms.RadioButton()
		Me.grp_erc_mode = New System.Windows.Forms.GroupBox()
		Me.grp_erc_mode_0 = New System.Windows.Forms.RadioButton()
		Me.grp_erc_mode_1 = New System.Windows.Forms.RadioButton()
		Me.grp_erc_mode_2 = New System.Windows.Forms.RadioButton()
		Me.grp_erc_mode_3 = New System.Windows.Forms.RadioButton()
		Me._Frame3_1 = New System.Windows.Forms.GroupBox()
		Me.grp_inp_logic = New System.Windows.Forms.GroupBox()
		Me.grp_inp_logic_0 = New System.Windows.Forms.RadioButton()
		Me.grp_inp_logic_1 = New System.Windows.Forms.RadioButton()
		Me.grp_inp_enable = New System.Windows.Forms.GroupBox()
		Me.grp_inp_enable_0 = New System.Windows.Forms.RadioButton()
		Me.grp_inp_enable_1 = New System.Windows.Forms.RadioButton()
		Me._Frame3_0 = New System.Windows.Forms.GroupBox()
		Me.grp_alm_mode = New System.Windows.Forms.GroupBox()
		Me.grp_alm_mode_1 = New System.Windows.Forms.RadioButton()
		Me.grp_alm_mode_0 = New System.Windows.Forms.RadioButton()
		Me.grp_alm_logic = New System.Windows.Forms.GroupBox()
		Me.grp_alm_logic_1 = New System.Windows.Forms.RadioButton()
		Me.grp_alm_logic_0 = New System.Windows.Forms.RadioButton()
		Me.Frame5 = New System.Windows.Forms.GroupBox()
		Me._Frame3_4 = New System.Windows.Forms.GroupBox()
		Me.grp_EZ_logic = New System.Windows.Forms.GroupBox()
		Me.grp_EZ_logic_1 = New System.Windows.Forms.RadioButton()
		Me.grp_EZ_logic_0 = New System.Windows.Forms.RadioButton()
		Me._Frame3_3 = New System.Windows.Forms.GroupBox()
		Me.grp_org_logic = New System.Windows.Forms.GroupBox()
		Me.grp_org_logic_1 = New System.Windows.Forms.RadioButton()
		Me.grp_org_logic_0 = New System.Windows.Forms.RadioButton()
		Me._Frame3_2 = New System.Windows.Forms.GroupBox()
		Me.grp_Hardware_EL_Mode = New System.Windows.Forms.GroupBox()
		Me.set_Hardware_Limit_mode_1 = New System.Windows.Forms.RadioButton()
		Me.set_Hardware_Limit_mode_0 = New System.Windows.Forms.RadioButton()
		Me.grp_el_enable = New System.Windows.Forms.GroupBox()
		Me.grp_set_Soft_Limit_mode = New System.Windows.Forms.GroupBox()
		Me.set_Soft_Limit_mode_2 = New System.Windows.Forms.RadioButton()
		Me.set_Soft_Limit_mode_1 = New System.Windows.Forms.RadioButton()
		Me.set_Soft_Limit_mode_0 = New System.Windows.Forms.RadioButton()
		Me.grp_el_enable_1 = New System.Windows.Forms.RadioButton()
		Me.grp_el_enable_0 = New System.Windows.Forms.RadioButton()
		Me.GroupBox6 = New System.Windows.Forms.GroupBox()
		Me.set_soft_NEG_Limit = New System.Windows.Forms.TextBox()
		Me.Label3 = New System.Windows.Forms.Label()
		Me.set_soft_PLUS_Limit = New System.Windows.Forms.TextBox()
		Me.Label2 = New System.Windows.Forms.Label()
		Me.grp_LIMIT_Logic = New System.Windows.Forms.GroupBox()
		Me.grp_LIMIT_Logic_1 = New System.Windows.Forms.RadioButton()
		Me.grp_LIMIT_Logic_0 = New System.Windows.Forms.RadioButton()
		Me.IO_Config_2 = New System.Windows.Forms.TabPage()
		Me.GroupBox3 = New System.Windows.Forms.GroupBox()
		Me.GroupBox1 = New System.Windows.Forms.GroupBox()
		Me.grp_ltc_src = New System.Windows.Forms.GroupBox()
		Me.grp_ltc_src_0 = New System.Windows.Forms.RadioButton()
		Me.grp_ltc_src_1 = New System.Windows.Forms.RadioButton()
		Me.grp_ltc_logic = New System.Windows.Forms.GroupBox()
		Me.grp_ltc_logic_0 = New System.Windows.Forms.RadioButton()
		Me.grp_ltc_logic_1 = New System.Windows.Forms.RadioButton()
		Me.GroupBox2 = New System.Windows.Forms.GroupBox()
		Me.grp_pcs_logic = New System.Windows.Forms.GroupBox()
		Me.grp_pcs_logic_0 = New System.Windows.Forms.RadioButton()
		Me.grp_pcs_logic_1 = New System.Windows.Forms.RadioButton()
		Me.GroupBox11 = New System.Windows.Forms.GroupBox()
		Me.grp_sd_enable = New System.Windows.Forms.GroupBox()
		Me.grp_sd_enable_1 = New System.Windows.Forms.RadioButton()
		Me.grp_sd_enable_0 = New System.Windows.Forms.RadioButton()
		Me.grp_sd_latch = New System.Windows.Forms.GroupBox()
		Me.grp_sd_latch_1 = New System.Windows.Forms.RadioButton()
		Me.grp_sd_latch_0 = New System.Windows.Forms.RadioButton()
		Me.grp_sd_logic = New System.Windows.Forms.GroupBox()
		Me.grp_sd_logic_1 = New System.Windows.Forms.RadioButton()
		Me.grp_sd_logic_0 = New System.Windows.Forms.RadioButton()
		Me.grp_sd_mode = New System.Windows.Forms.GroupBox()
		Me.grp_sd_mode_1 = New System.Windows.Forms.RadioButton()
		Me.grp_sd_mode_0 = New System.Windows.Forms.RadioButton()
		Me.GroupBox7 = New System.Windows.Forms.GroupBox()
		Me.GroupBox4 = New System.Windows.Forms.GroupBox()
		Me.grp_gpio_logic_1 = New System.Windows.Forms.RadioButton()
		Me.grp_gpio_logic_0 = New System.Windows.Forms.RadioButton()
		Me.grp_pin23_Select = New System.Windows.Forms.GroupBox()
		Me.Set_gpio_input_5 = New System.Windows.Forms.RadioButton()
		Me.Set_gpio_input_4 = New System.Windows.Forms.RadioButton()
		Me.Set_gpio_input_3 = New System.Windows.Forms.RadioButton()
		Me.Set_gpio_input_2 = New System.Windows.Forms.RadioButton()
		Me.Set_gpio_input_1 = New System.Windows.Forms.RadioButton()
		Me.Set_gpio_input_0 = New System.Windows.Forms.RadioButton()
		Me.INT_Config = New System.Windows.Forms.TabPage()
		Me.Frame14 = New System.Windows.Forms.GroupBox()
		Me.grp_PLS_logic = New System.Windows.Forms.GroupBox()
		Me.grp_PLS_logic_1 = New System.Windows.Forms.RadioButton()
		Me.grp_PLS_logic_0 = New System.Windows.Forms.RadioButton()
		Me.grp_PLS_Iptmode = New System.Windows.Forms.GroupBox()
		Me.grp_PLS_Iptmode_3 = New System.Windows.Forms.RadioButton()
		Me.grp_PLS_Iptmode_2 = New System.Windows.Forms.RadioButton()
		Me.grp_PLS_Iptmode_1 = New System.Windows.Forms.RadioButton()
		Me.grp_PLS_Iptmode_0 = New System.Windows.Forms.RadioButton()
		Me.grp_Feedback_Src = New System.Windows.Forms.GroupBox()
		Me.txt_move_ratio = New System.Windows.Forms.TextBox()
		Me.grp_Feedback_Src_1 = New System.Windows.Forms.RadioButton()
		Me.grp_Feedback_Src_0 = New System.Windows.Forms.RadioButton()
		Me.Label9 = New System.Windows.Forms.Label()
		Me.grp_PLS_outmode = New System.Windows.Forms.GroupBox()
		Me.grp_PLS_outmode_7 = New System.Windows.Forms.RadioButton()
		Me.grp_PLS_outmode_6 = New System.Windows.Forms.RadioButton()
		Me.grp_PLS_outmode_5 = New System.Windows.Forms.RadioButton()
		Me.grp_PLS_outmode_4 = New System.Windows.Forms.RadioButton()
		Me.grp_PLS_outmode_3 = New System.Windows.Forms.RadioButton()
		Me.grp_PLS_outmode_2 = New System.Windows.Forms.RadioButton()
		Me.grp_PLS_outmode_1 = New System.Windows.Forms.RadioButton()
		Me.grp_PLS_outmode_0 = New System.Windows.Forms.RadioButton()
		Me.Configurate_Card_Label = New System.Windows.Forms.Label()
		Me.Configurate_Axis_Label = New System.Windows.Forms.Label()
		Me.Label1 = New System.Windows.Forms.Label()
		Me.Frame9.SuspendLayout()
		CType(Me.DBoolean4, System.ComponentModel.ISupportInitialize).BeginInit()
		Me.TabControl1.SuspendLayout()
		Me.IO_Config_1.SuspendLayout()
		Me.Frame13.SuspendLayout()
		Me._Frame3_5.SuspendLayout()
		Me.grp_ERC_Pulse_Width.SuspendLayout()
		Me.grp_erc_logic.SuspendLayout()
		Me.grp_erc_mode.SuspendLayout()
		Me._Frame3_1.SuspendLayout()
		Me.grp_inp_logic.SuspendLayout()
		Me.grp_inp_enable.SuspendLayout()
		Me._Frame3_0.SuspendLayout()
		Me.grp_alm_mode.SuspendLayout()
		Me.grp_alm_logic.SuspendLayout()
		Me.Frame5.SuspendLayout()
		Me._Frame3_4.SuspendLayout()
		Me.grp_EZ_logic.SuspendLayout()
		Me._Frame3_3.SuspendLayout()
		Me.grp_org_logic.SuspendLayout()
		Me._Frame3_2.SuspendLayout()
		Me.grp_Hardware_EL_Mode.SuspendLayout()
		Me.grp_el_enable.SuspendLayout()
		Me.grp_set_Soft_Limit_mode.SuspendLayout()
		Me.GroupBox6.SuspendLayout()
		Me.grp_LIMIT_Logic.SuspendLayout()
		Me.IO_Config_2.SuspendLayout()
		Me.GroupBox3.SuspendLayout()
		Me.GroupBox1.SuspendLayout()
		Me.grp_ltc_src.SuspendLayout()
		Me.grp_ltc_logic.SuspendLayout()
		Me.GroupBox2.SuspendLayout()
		Me.grp_pcs_logic.SuspendLayout()
		Me.GroupBox11.SuspendLayout()
		Me.grp_sd_enable.SuspendLayout()
		Me.grp_sd_latch.SuspendLayout()
		Me.grp_sd_logic.SuspendLayout()
		Me.grp_sd_mode.SuspendLayout()
		Me.GroupBox7.SuspendLayout()
		Me.GroupBox4.SuspendLayout()
		Me.grp_pin23_Select.SuspendLayout()
		Me.INT_Config.SuspendLayout()
		Me.Frame14.SuspendLayout()
		Me.grp_PLS_logic.SuspendLayout()
		Me.grp_PLS_Iptmode.SuspendLayout()
		Me.grp_Feedback_Src.SuspendLayout()
		Me.grp_PLS_outmode.SuspendLayout()
		Me.SuspendLayout()
		'
		'Frame9
		'
		Me.Frame9.BackColor = System.Drawing.SystemColors.Control
		Me.Frame9.Controls.Add(Me.DBoolean4)
		Me.Frame9.Controls.Add(Me.Label7)
		Me.Frame9.Controls.Add(Me.Label6)
		Me.Frame9.Controls.Add(Me.Label4)
		Me.Frame9.Controls.Add(Me.Label5)
		Me.Frame9.Controls.Add(Me.Label8)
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
		Me.Frame9.Controls.Add(Me.Label10)
		Me.Frame9.Font = New System.Drawing.Font("Times New Roman", 12.0!, CType(Drawing.FontStyle.Bold Or Drawing.FontStyle.Italic, System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Frame9.ForeColor = System.Drawing.SystemColors.Highlight
		Me.Frame9.Location = New System.Drawing.Point(629, 61)
		Me.Frame9.Name = "Frame9"
		Me.Frame9.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Frame9.Size = New System.Drawing.Size(112, 424)
		Me.Frame9.TabIndex = 90
		Me.Frame9.TabStop = False
		Me.Frame9.Text = "I/O Status"
		'
		'DBoolean4
		'
		Me.DBoolean4.ContainingControl = Me
		Me.DBoolean4.Enabled = True
		Me.DBoolean4.Location = New System.Drawing.Point(16, 24)
		Me.DBoolean4.Name = "DBoolean4"
		Me.DBoolean4.Size = New System.Drawing.Size(25, 392)
		Me.DBoolean4.TabIndex = 102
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
		'Label5
		'
		Me.Label5.BackColor = System.Drawing.SystemColors.Control
		Me.Label5.Cursor = System.Windows.Forms.Cursors.Default
		Me.Label5.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Label5.Location = New System.Drawing.Point(44, 180)
		Me.Label5.Name = "Label5"
		Me.Label5.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Label5.Size = New System.Drawing.Size(47, 16)
		Me.Label5.TabIndex = 98
		Me.Label5.Text = "EMG"
		'
		'Label8
		'
		Me.Label8.BackColor = System.Drawing.SystemColors.Control
		Me.Label8.Cursor = System.Windows.Forms.Cursors.Default
		Me.Label8.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Label8.Location = New System.Drawing.Point(44, 152)
		Me.Label8.Name = "Label8"
		Me.Label8.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Label8.Size = New System.Drawing.Size(47, 19)
		Me.Label8.TabIndex = 97
		Me.Label8.Text = "DIR"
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
		'Label10
		'
		Me.Label10.BackColor = System.Drawing.SystemColors.Control
		Me.Label10.Cursor = System.Windows.Forms.Cursors.Default
		Me.Label10.Font = New System.Drawing.Font("Times New Roman", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Label10.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Label10.Location = New System.Drawing.Point(26, 332)
		Me.Label10.Name = "Label10"
		Me.Label10.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Label10.Size = New System.Drawing.Size(25, 20)
		Me.Label10.TabIndex = 44
		'
		'Timer1
		'
		Me.Timer1.Enabled = True
		'
		'Next_Card
		'
		Me.Next_Card.BackColor = System.Drawing.SystemColors.Control
		Me.Next_Card.Cursor = System.Windows.Forms.Cursors.Default
		Me.Next_Card.Font = New System.Drawing.Font("Times New Roman", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Next_Card.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Next_Card.Location = New System.Drawing.Point(629, 493)
		Me.Next_Card.Name = "Next_Card"
		Me.Next_Card.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Next_Card.Size = New System.Drawing.Size(112, 32)
		Me.Next_Card.TabIndex = 89
		Me.Next_Card.Text = "Next Card"
		'
		'Next_Axis
		'
		Me.Next_Axis.BackColor = System.Drawing.SystemColors.Control
		Me.Next_Axis.Cursor = System.Windows.Forms.Cursors.Default
		Me.Next_Axis.Font = New System.Drawing.Font("Times New Roman", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Next_Axis.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Next_Axis.Location = New System.Drawing.Point(629, 533)
		Me.Next_Axis.Name = "Next_Axis"
		Me.Next_Axis.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Next_Axis.Size = New System.Drawing.Size(112, 32)
		Me.Next_Axis.TabIndex = 88
		Me.Next_Axis.Text = "Next Axis"
		'
		'Save_Config
		'
		Me.Save_Config.BackColor = System.Drawing.SystemColors.Control
		Me.Save_Config.Cursor = System.Windows.Forms.Cursors.Default
		Me.Save_Config.Font = New System.Drawing.Font("Times New Roman", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Save_Config.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Save_Config.Location = New System.Drawing.Point(629, 573)
		Me.Save_Config.Name = "Save_Config"
		Me.Save_Config.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Save_Config.Size = New System.Drawing.Size(112, 32)
		Me.Save_Config.TabIndex = 83
		Me.Save_Config.Text = "Save Config"
		'
		'Close_Renamed
		'
		Me.Close_Renamed.BackColor = System.Drawing.SystemColors.Control
		Me.Close_Renamed.Cursor = System.Windows.Forms.Cursors.Default
		Me.Close_Renamed.Font = New System.Drawing.Font("Times New Roman", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Close_Renamed.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Close_Renamed.Location = New System.Drawing.Point(493, 573)
		Me.Close_Renamed.Name = "Close_Renamed"
		Me.Close_Renamed.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Close_Renamed.Size = New System.Drawing.Size(112, 48)
		Me.Close_Renamed.TabIndex = 82
		Me.Close_Renamed.Text = "Close"
		Me.Close_Renamed.Visible = False
		'
		'TabControl1
		'
		Me.TabControl1.Controls.Add(Me.IO_Config_1)
		Me.TabControl1.Controls.Add(Me.IO_Config_2)
		Me.TabControl1.Controls.Add(Me.INT_Config)
		Me.TabControl1.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.TabControl1.Location = New System.Drawing.Point(21, 45)
		Me.TabControl1.Name = "TabControl1"
		Me.TabControl1.SelectedIndex = 0
		Me.TabControl1.Size = New System.Drawing.Size(592, 544)
		Me.TabControl1.TabIndex = 87
		'
		'IO_Config_1
		'
		Me.IO_Config_1.Controls.Add(Me.Frame13)
		Me.IO_Config_1.Controls.Add(Me.Frame5)
		Me.IO_Config_1.Location = New System.Drawing.Point(4, 25)
		Me.IO_Config_1.Name = "IO_Config_1"
		Me.IO_Config_1.Size = New System.Drawing.Size(584, 515)
		Me.IO_Config_1.TabIndex = 0
		Me.IO_Config_1.Tag = "IO_Config"
		Me.IO_Config_1.Text = "IO_Config_1"
		'
		'Frame13
		'
		Me.Frame13.BackColor = System.Drawing.SystemColors.Control
		Me.Frame13.Controls.Add(Me._Frame3_5)
		Me.Frame13.Controls.Add(Me._Frame3_1)
		Me.Frame13.Controls.Add(Me._Frame3_0)
		Me.Frame13.Font = New System.Drawing.Font("Times New Roman", 14.25!, CType(System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic, System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Frame13.ForeColor = System.Drawing.SystemColors.Highlight
		Me.Frame13.Location = New System.Drawing.Point(8, 8)
		Me.Frame13.Name = "Frame13"
		Me.Frame13.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Frame13.Size = New System.Drawing.Size(280, 504)
		Me.Frame13.TabIndex = 4
		Me.Frame13.TabStop = False
		Me.Frame13.Text = "Servo Motor Signal"
		'
		'_Frame3_5
		'
		Me._Frame3_5.BackColor = System.Drawing.SystemColors.Control
		Me._Frame3_5.Controls.Add(Me.grp_ERC_Pulse_Width)
		Me._Frame3_5.Controls.Add(Me.grp_erc_logic)
		Me._Frame3_5.Controls.Add(Me.grp_erc_mode)
		Me._Frame3_5.Font = New System.Drawing.Font("Times New Roman", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me._Frame3_5.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(128, Byte), Integer))
		Me._Frame3_5.Location = New System.Drawing.Point(14, 216)
		Me._Frame3_5.Name = "_Frame3_5"
		Me._Frame3_5.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._Frame3_5.Size = New System.Drawing.Size(258, 280)
		Me._Frame3_5.TabIndex = 19
		Me._Frame3_5.TabStop = False
		Me._Frame3_5.Text = "ERC"
		'
		'grp_ERC_Pulse_Width
		'
		Me.grp_ERC_Pulse_Width.BackColor = System.Drawing.SystemColors.Control
		Me.grp_ERC_Pulse_Width.Controls.Add(Me.grp_ERC_Pulse_Width_6)
		Me.grp_ERC_Pulse_Width.Controls.Add(Me.grp_ERC_Pulse_Width_5)
		Me.grp_ERC_Pulse_Width.Controls.Add(Me.grp_ERC_Pulse_Width_4)
		Me.grp_ERC_Pulse_Width.Controls.Add(Me.grp_ERC_Pulse_Width_3)
		Me.grp_ERC_Pulse_Width.Controls.Add(Me.grp_ERC_Pulse_Width_2)
		Me.grp_ERC_Pulse_Width.Controls.Add(Me.grp_ERC_Pulse_Width_1)
		Me.grp_ERC_Pulse_Width.Controls.Add(Me.grp_ERC_Pulse_Width_0)
		Me.grp_ERC_Pulse_Width.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.grp_ERC_Pulse_Width.ForeColor = System.Drawing.SystemColors.ControlText
		Me.grp_ERC_Pulse_Width.Location = New System.Drawing.Point(10, 104)
		Me.grp_ERC_Pulse_Width.Name = "grp_ERC_Pulse_Width"
		Me.grp_ERC_Pulse_Width.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.grp_ERC_Pulse_Width.Size = New System.Drawing.Size(104, 166)
		Me.grp_ERC_Pulse_Width.TabIndex = 26
		Me.grp_ERC_Pulse_Width.TabStop = False
		Me.grp_ERC_Pulse_Width.Text = "Active Timing"
		'
		'grp_ERC_Pulse_Width_6
		'
		Me.grp_ERC_Pulse_Width_6.BackColor = System.Drawing.SystemColors.Control
		Me.grp_ERC_Pulse_Width_6.Cursor = System.Windows.Forms.Cursors.Default
		Me.grp_ERC_Pulse_Width_6.Font = New System.Drawing.Font("Times New Roman", 9.0!)
		Me.grp_ERC_Pulse_Width_6.ForeColor = System.Drawing.SystemColors.ControlText
		Me.grp_ERC_Pulse_Width_6.Location = New System.Drawing.Point(14, 143)
		Me.grp_ERC_Pulse_Width_6.Name = "grp_ERC_Pulse_Width_6"
		Me.grp_ERC_Pulse_Width_6.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.grp_ERC_Pulse_Width_6.Size = New System.Drawing.Size(82, 19)
		Me.grp_ERC_Pulse_Width_6.TabIndex = 30
		Me.grp_ERC_Pulse_Width_6.TabStop = True
		Me.grp_ERC_Pulse_Width_6.Text = "104 ms"
		'
		'grp_ERC_Pulse_Width_5
		'
		Me.grp_ERC_Pulse_Width_5.BackColor = System.Drawing.SystemColors.Control
		Me.grp_ERC_Pulse_Width_5.Cursor = System.Windows.Forms.Cursors.Default
		Me.grp_ERC_Pulse_Width_5.Font = New System.Drawing.Font("Times New Roman", 9.0!)
		Me.grp_ERC_Pulse_Width_5.ForeColor = System.Drawing.SystemColors.ControlText
		Me.grp_ERC_Pulse_Width_5.Location = New System.Drawing.Point(14, 122)
		Me.grp_ERC_Pulse_Width_5.Name = "grp_ERC_Pulse_Width_5"
		Me.grp_ERC_Pulse_Width_5.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.grp_ERC_Pulse_Width_5.Size = New System.Drawing.Size(82, 18)
		Me.grp_ERC_Pulse_Width_5.TabIndex = 29
		Me.grp_ERC_Pulse_Width_5.TabStop = True
		Me.grp_ERC_Pulse_Width_5.Text = "52 ms"
		'
		'grp_ERC_Pulse_Width_4
		'
		Me.grp_ERC_Pulse_Width_4.BackColor = System.Drawing.SystemColors.Control
		Me.grp_ERC_Pulse_Width_4.Cursor = System.Windows.Forms.Cursors.Default
		Me.grp_ERC_Pulse_Width_4.Font = New System.Drawing.Font("Times New Roman", 9.0!)
		Me.grp_ERC_Pulse_Width_4.ForeColor = System.Drawing.SystemColors.ControlText
		Me.grp_ERC_Pulse_Width_4.Location = New System.Drawing.Point(14, 100)
		Me.grp_ERC_Pulse_Width_4.Name = "grp_ERC_Pulse_Width_4"
		Me.grp_ERC_Pulse_Width_4.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.grp_ERC_Pulse_Width_4.Size = New System.Drawing.Size(85, 19)
		Me.grp_ERC_Pulse_Width_4.TabIndex = 28
		Me.grp_ERC_Pulse_Width_4.TabStop = True
		Me.grp_ERC_Pulse_Width_4.Text = "13 ms"
		'
		'grp_ERC_Pulse_Width_3
		'
		Me.grp_ERC_Pulse_Width_3.BackColor = System.Drawing.SystemColors.Control
		Me.grp_ERC_Pulse_Width_3.Cursor = System.Windows.Forms.Cursors.Default
		Me.grp_ERC_Pulse_Width_3.Font = New System.Drawing.Font("Times New Roman", 9.0!)
		Me.grp_ERC_Pulse_Width_3.ForeColor = System.Drawing.SystemColors.ControlText
		Me.grp_ERC_Pulse_Width_3.Location = New System.Drawing.Point(14, 77)
		Me.grp_ERC_Pulse_Width_3.Name = "grp_ERC_Pulse_Width_3"
		Me.grp_ERC_Pulse_Width_3.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.grp_ERC_Pulse_Width_3.Size = New System.Drawing.Size(76, 19)
		Me.grp_ERC_Pulse_Width_3.TabIndex = 27
		Me.grp_ERC_Pulse_Width_3.TabStop = True
		Me.grp_ERC_Pulse_Width_3.Text = "1.6 ms"
		'
		'grp_ERC_Pulse_Width_2
		'
		Me.grp_ERC_Pulse_Width_2.BackColor = System.Drawing.SystemColors.Control
		Me.grp_ERC_Pulse_Width_2.Cursor = System.Windows.Forms.Cursors.Default
		Me.grp_ERC_Pulse_Width_2.Font = New System.Drawing.Font("Times New Roman", 9.0!)
		Me.grp_ERC_Pulse_Width_2.ForeColor = System.Drawing.SystemColors.ControlText
		Me.grp_ERC_Pulse_Width_2.Location = New System.Drawing.Point(14, 56)
		Me.grp_ERC_Pulse_Width_2.Name = "grp_ERC_Pulse_Width_2"
		Me.grp_ERC_Pulse_Width_2.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.grp_ERC_Pulse_Width_2.Size = New System.Drawing.Size(82, 18)
		Me.grp_ERC_Pulse_Width_2.TabIndex = 26
		Me.grp_ERC_Pulse_Width_2.TabStop = True
		Me.grp_ERC_Pulse_Width_2.Text = "409 us"
		'
		'grp_ERC_Pulse_Width_1
		'
		Me.grp_ERC_Pulse_Width_1.BackColor = System.Drawing.SystemColors.Control
		Me.grp_ERC_Pulse_Width_1.Cursor = System.Windows.Forms.Cursors.Default
		Me.grp_ERC_Pulse_Width_1.Font = New System.Drawing.Font("Times New Roman", 9.0!)
		Me.grp_ERC_Pulse_Width_1.ForeColor = System.Drawing.SystemColors.ControlText
		Me.grp_ERC_Pulse_Width_1.Location = New System.Drawing.Point(14, 36)
		Me.grp_ERC_Pulse_Width_1.Name = "grp_ERC_Pulse_Width_1"
		Me.grp_ERC_Pulse_Width_1.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.grp_ERC_Pulse_Width_1.Size = New System.Drawing.Size(79, 18)
		Me.grp_ERC_Pulse_Width_1.TabIndex = 25
		Me.grp_ERC_Pulse_Width_1.TabStop = True
		Me.grp_ERC_Pulse_Width_1.Text = "102 us"
		'
		'grp_ERC_Pulse_Width_0
		'
		Me.grp_ERC_Pulse_Width_0.BackColor = System.Drawing.SystemColors.Control
		Me.grp_ERC_Pulse_Width_0.Cursor = System.Windows.Forms.Cursors.Default
		Me.grp_ERC_Pulse_Width_0.Font = New System.Drawing.Font("Times New Roman", 9.0!)
		Me.grp_ERC_Pulse_Width_0.ForeColor = System.Drawing.SystemColors.ControlText
		Me.grp_ERC_Pulse_Width_0.Location = New System.Drawing.Point(14, 16)
		Me.grp_ERC_Pulse_Width_0.Name = "grp_ERC_Pulse_Width_0"
		Me.grp_ERC_Pulse_Width_0.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.grp_ERC_Pulse_Width_0.Size = New System.Drawing.Size(82, 18)
		Me.grp_ERC_Pulse_Width_0.TabIndex = 24
		Me.grp_ERC_Pulse_Width_0.TabStop = True
		Me.grp_ERC_Pulse_Width_0.Text = "12 us "
		'
		'grp_erc_logic
		'
		Me.grp_erc_logic.BackColor = System.Drawing.SystemColors.Control
		Me.grp_erc_logic.Controls.Add(Me.grp_erc_logic_1)
		Me.grp_erc_logic.Controls.Add(Me.grp_erc_logic_0)
		Me.grp_erc_logic.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.grp_erc_logic.ForeColor = System.Drawing.SystemColors.ControlText
		Me.grp_erc_logic.Location = New System.Drawing.Point(8, 24)
		Me.grp_erc_logic.Name = "grp_erc_logic"
		Me.grp_erc_logic.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.grp_erc_logic.Size = New System.Drawing.Size(109, 70)
		Me.grp_erc_logic.TabIndex = 25
		Me.grp_erc_logic.TabStop = False
		Me.grp_erc_logic.Text = "Logic"
		'
		'grp_erc_logic_1
		'
		Me.grp_erc_logic_1.BackColor = System.Drawing.SystemColors.Control
		Me.grp_erc_logic_1.Cursor = System.Windows.Forms.Cursors.Default
		Me.grp_erc_logic_1.Font = New System.Drawing.Font("Times New Roman", 9.0!)
		Me.grp_erc_logic_1.ForeColor = System.Drawing.SystemColors.ControlText
		Me.grp_erc_logic_1.Location = New System.Drawing.Point(9, 40)
		Me.grp_erc_logic_1.Name = "grp_erc_logic_1"
		Me.grp_erc_logic_1.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.grp_erc_logic_1.Size = New System.Drawing.Size(95, 18)
		Me.grp_erc_logic_1.TabIndex = 22
		Me.grp_erc_logic_1.TabStop = True
		Me.grp_erc_logic_1.Text = "Active High"
		'
		'grp_erc_logic_0
		'
		Me.grp_erc_logic_0.BackColor = System.Drawing.SystemColors.Control
		Me.grp_erc_logic_0.Cursor = System.Windows.Forms.Cursors.Default
		Me.grp_erc_logic_0.Font = New System.Drawing.Font("Times New Roman", 9.0!)
		Me.grp_erc_logic_0.ForeColor = System.Drawing.SystemColors.ControlText
		Me.grp_erc_logic_0.Location = New System.Drawing.Point(9, 18)
		Me.grp_erc_logic_0.Name = "grp_erc_logic_0"
		Me.grp_erc_logic_0.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.grp_erc_logic_0.Size = New System.Drawing.Size(87, 18)
		Me.grp_erc_logic_0.TabIndex = 21
		Me.grp_erc_logic_0.TabStop = True
		Me.grp_erc_logic_0.Text = "Active Low"
		'
		'grp_erc_mode
		'
		Me.grp_erc_mode.Controls.Add(Me.grp_erc_mode_0)
		Me.grp_erc_mode.Controls.Add(Me.grp_erc_mode_1)
		Me.grp_erc_mode.Controls.Add(Me.grp_erc_mode_2)
		Me.grp_erc_mode.Controls.Add(Me.grp_erc_mode_3)
		Me.grp_erc_mode.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.grp_erc_mode.ForeColor = System.Drawing.Color.Black
		Me.grp_erc_mode.Location = New System.Drawing.Point(122, 24)
		Me.grp_erc_mode.Name = "grp_erc_mode"
		Me.grp_erc_mode.Size = New System.Drawing.Size(128, 240)
		Me.grp_erc_mode.TabIndex = 27
		Me.grp_erc_mode.TabStop = False
		Me.grp_erc_mode.Text = "Mode"
		'
		'grp_erc_mode_0
		'
		Me.grp_erc_mode_0.BackColor = System.Drawing.SystemColors.Control
		Me.grp_erc_mode_0.Cursor = System.Windows.Forms.Cursors.Default
		Me.grp_erc_mode_0.Font = New System.Drawing.Font("Times New Roman", 9.0!)
		Me.grp_erc_mode_0.ForeColor = System.Drawing.SystemColors.ControlText
		Me.grp_erc_mode_0.Location = New System.Drawing.Point(8, 16)
		Me.grp_erc_mode_0.Name = "grp_erc_mode_0"
		Me.grp_erc_mode_0.RightToLeft = System.Windows.Forms.RightToLeft.No
        grp_erc_mode_0.Size = New System.Drawing.Size(87, 18)
        grp_erc_mode_0.TabIndex = 21
        grp_erc_mode_0.TabStop = True
        grp_erc_mode_0.Text = "Disable"
        grp_erc_mode_1.BackColor = System.Drawing.SystemColors.Control
        grp_erc_mode_1.Cursor = System.Windows.Forms.Cursors.Default
        grp_erc_mode_1.Font = New System.Drawing.Font("Times New Roman", 9.0!)
        grp_erc_mode_1.ForeColor = System.Drawing.SystemColors.ControlText
        grp_erc_mode_1.Location = New System.Drawing.Point(8, 48)
        grp_erc_mode_1.Name = "grp_erc_mode_1"
        grp_erc_mode_1.RightToLeft = System.Windows.Forms.RightToLeft.No
        grp_erc_mode_1.Size = New System.Drawing.Size(112, 48)
        grp_erc_mode_1.TabIndex = 21
        grp_erc_mode_1.TabStop = True
        grp_erc_mode_1.Text = "Stopped by EL, ALM, or EMG input"
        grp_erc_mode_2.BackColor = System.Drawing.SystemColors.Control
        grp_erc_mode_2.Cursor = System.Windows.Forms.Cursors.Default
        grp_erc_mode_2.Font = New System.Drawing.Font("Times New Roman", 9.0!)
        grp_erc_mode_2.ForeColor = System.Drawing.SystemColors.ControlText
        grp_erc_mode_2.Location = New System.Drawing.Point(8, 112)
        grp_erc_mode_2.Name = "grp_erc_mode_2"
        grp_erc_mode_2.RightToLeft = System.Windows.Forms.RightToLeft.No
        grp_erc_mode_2.Size = New System.Drawing.Size(112, 48)
        grp_erc_mode_2.TabIndex = 21
        grp_erc_mode_2.TabStop = True
        grp_erc_mode_2.Text = "When complete home return"
        grp_erc_mode_3.BackColor = System.Drawing.SystemColors.Control
        grp_erc_mode_3.Cursor = System.Windows.Forms.Cursors.Default
        grp_erc_mode_3.Font = New System.Drawing.Font("Times New Roman", 9.0!)
        grp_erc_mode_3.ForeColor = System.Drawing.SystemColors.ControlText
        grp_erc_mode_3.Location = New System.Drawing.Point(8, 184)
        grp_erc_mode_3.Name = "grp_erc_mode_3"
        grp_erc_mode_3.RightToLeft = System.Windows.Forms.RightToLeft.No
        grp_erc_mode_3.Size = New System.Drawing.Size(87, 18)
        grp_erc_mode_3.TabIndex = 21
        grp_erc_mode_3.TabStop = True
        grp_erc_mode_3.Text = "Both 1 and 2"
        _Frame3_1.BackColor = System.Drawing.SystemColors.Control
        _Frame3_1.Controls.Add(grp_inp_logic)
        _Frame3_1.Controls.Add(grp_inp_enable)
        _Frame3_1.Font = New System.Drawing.Font("Times New Roman", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        _Frame3_1.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(128, Byte), Integer))
        _Frame3_1.Location = New System.Drawing.Point(14, 120)
        _Frame3_1.Name = "_Frame3_1"
        _Frame3_1.RightToLeft = System.Windows.Forms.RightToLeft.No
        _Frame3_1.Size = New System.Drawing.Size(258, 96)
        _Frame3_1.TabIndex = 12
        _Frame3_1.TabStop = False
        _Frame3_1.Text = "INP"
        grp_inp_logic.BackColor = System.Drawing.SystemColors.Control
        grp_inp_logic.Controls.Add(grp_inp_logic_0)
        grp_inp_logic.Controls.Add(grp_inp_logic_1)
        grp_inp_logic.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        grp_inp_logic.ForeColor = System.Drawing.SystemColors.ControlText
        grp_inp_logic.Location = New System.Drawing.Point(6, 18)
        grp_inp_logic.Name = "grp_inp_logic"
        grp_inp_logic.RightToLeft = System.Windows.Forms.RightToLeft.No
        grp_inp_logic.Size = New System.Drawing.Size(111, 71)
        grp_inp_logic.TabIndex = 16
        grp_inp_logic.TabStop = False
        grp_inp_logic.Text = "Logic"
        grp_inp_logic_0.BackColor = System.Drawing.SystemColors.Control
        grp_inp_logic_0.Cursor = System.Windows.Forms.Cursors.Default
        grp_inp_logic_0.Font = New System.Drawing.Font("Times New Roman", 9.0!)
        grp_inp_logic_0.ForeColor = System.Drawing.SystemColors.ControlText
        grp_inp_logic_0.Location = New System.Drawing.Point(6, 18)
        grp_inp_logic_0.Name = "grp_inp_logic_0"
        grp_inp_logic_0.RightToLeft = System.Windows.Forms.RightToLeft.No
        grp_inp_logic_0.Size = New System.Drawing.Size(100, 19)
        grp_inp_logic_0.TabIndex = 18
        grp_inp_logic_0.TabStop = True
        grp_inp_logic_0.Text = "Active Low"
        grp_inp_logic_1.BackColor = System.Drawing.SystemColors.Control
        grp_inp_logic_1.Cursor = System.Windows.Forms.Cursors.Default
        grp_inp_logic_1.Font = New System.Drawing.Font("Times New Roman", 9.0!)
        grp_inp_logic_1.ForeColor = System.Drawing.SystemColors.ControlText
        grp_inp_logic_1.Location = New System.Drawing.Point(6, 44)
        grp_inp_logic_1.Name = "grp_inp_logic_1"
        grp_inp_logic_1.RightToLeft = System.Windows.Forms.RightToLeft.No
        grp_inp_logic_1.Size = New System.Drawing.Size(100, 15)
        grp_inp_logic_1.TabIndex = 17
        grp_inp_logic_1.TabStop = True
        grp_inp_logic_1.Text = "Active High"
        grp_inp_enable.BackColor = System.Drawing.SystemColors.Control
        grp_inp_enable.Controls.Add(grp_inp_enable_0)
        grp_inp_enable.Controls.Add(grp_inp_enable_1)
        grp_inp_enable.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        grp_inp_enable.ForeColor = System.Drawing.SystemColors.ControlText
        grp_inp_enable.Location = New System.Drawing.Point(124, 18)
        grp_inp_enable.Name = "grp_inp_enable"
        grp_inp_enable.RightToLeft = System.Windows.Forms.RightToLeft.No
        grp_inp_enable.Size = New System.Drawing.Size(124, 71)
        grp_inp_enable.TabIndex = 13
        grp_inp_enable.TabStop = False
        grp_inp_enable.Text = "Enable/Disable"
        grp_inp_enable_0.BackColor = System.Drawing.SystemColors.Control
        grp_inp_enable_0.Cursor = System.Windows.Forms.Cursors.Default
        grp_inp_enable_0.Font = New System.Drawing.Font("Times New Roman", 9.0!)
        grp_inp_enable_0.ForeColor = System.Drawing.SystemColors.ControlText
        grp_inp_enable_0.Location = New System.Drawing.Point(10, 21)
        grp_inp_enable_0.Name = "grp_inp_enable_0"
        grp_inp_enable_0.RightToLeft = System.Windows.Forms.RightToLeft.No
        grp_inp_enable_0.Size = New System.Drawing.Size(86, 18)
        grp_inp_enable_0.TabIndex = 15
        grp_inp_enable_0.TabStop = True
        grp_inp_enable_0.Text = "Disable INP"
        grp_inp_enable_1.BackColor = System.Drawing.SystemColors.Control
        grp_inp_enable_1.Cursor = System.Windows.Forms.Cursors.Default
        grp_inp_enable_1.Font = New System.Drawing.Font("Times New Roman", 9.0!)
        grp_inp_enable_1.ForeColor = System.Drawing.SystemColors.ControlText
        grp_inp_enable_1.Location = New System.Drawing.Point(10, 45)
        grp_inp_enable_1.Name = "grp_inp_enable_1"
        grp_inp_enable_1.RightToLeft = System.Windows.Forms.RightToLeft.No
        grp_inp_enable_1.Size = New System.Drawing.Size(84, 18)
        grp_inp_enable_1.TabIndex = 14
        grp_inp_enable_1.TabStop = True
        grp_inp_enable_1.Text = "Enable INP"
        _Frame3_0.BackColor = System.Drawing.SystemColors.Control
        _Frame3_0.Controls.Add(grp_alm_mode)
        _Frame3_0.Controls.Add(grp_alm_logic)
        _Frame3_0.Font = New System.Drawing.Font("Times New Roman", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        _Frame3_0.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(128, Byte), Integer))
        _Frame3_0.Location = New System.Drawing.Point(12, 25)
        _Frame3_0.Name = "_Frame3_0"
        _Frame3_0.RightToLeft = System.Windows.Forms.RightToLeft.No
        _Frame3_0.Size = New System.Drawing.Size(260, 95)
        _Frame3_0.TabIndex = 5
        _Frame3_0.TabStop = False
        _Frame3_0.Text = "ALM"
        grp_alm_mode.BackColor = System.Drawing.SystemColors.Control
        grp_alm_mode.Controls.Add(grp_alm_mode_1)
        grp_alm_mode.Controls.Add(grp_alm_mode_0)
        grp_alm_mode.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        grp_alm_mode.ForeColor = System.Drawing.SystemColors.ControlText
        grp_alm_mode.Location = New System.Drawing.Point(126, 23)
        grp_alm_mode.Name = "grp_alm_mode"
        grp_alm_mode.RightToLeft = System.Windows.Forms.RightToLeft.No
        grp_alm_mode.Size = New System.Drawing.Size(126, 65)
        grp_alm_mode.TabIndex = 9
        grp_alm_mode.TabStop = False
        grp_alm_mode.Text = "Response Mode"
        grp_alm_mode_1.BackColor = System.Drawing.SystemColors.Control
        grp_alm_mode_1.Cursor = System.Windows.Forms.Cursors.Default
        grp_alm_mode_1.Font = New System.Drawing.Font("Times New Roman", 9.0!)
        grp_alm_mode_1.ForeColor = System.Drawing.SystemColors.ControlText
        grp_alm_mode_1.Location = New System.Drawing.Point(8, 42)
        grp_alm_mode_1.Name = "grp_alm_mode_1"
        grp_alm_mode_1.RightToLeft = System.Windows.Forms.RightToLeft.No
        grp_alm_mode_1.Size = New System.Drawing.Size(92, 15)
        grp_alm_mode_1.TabIndex = 11
        grp_alm_mode_1.TabStop = True
        grp_alm_mode_1.Text = "Dec. to Stop"
        grp_alm_mode_0.BackColor = System.Drawing.SystemColors.Control
        grp_alm_mode_0.Cursor = System.Windows.Forms.Cursors.Default
        grp_alm_mode_0.Font = New System.Drawing.Font("Times New Roman", 9.0!)
        grp_alm_mode_0.ForeColor = System.Drawing.SystemColors.ControlText
        grp_alm_mode_0.Location = New System.Drawing.Point(8, 18)
        grp_alm_mode_0.Name = "grp_alm_mode_0"
        grp_alm_mode_0.RightToLeft = System.Windows.Forms.RightToLeft.No
        grp_alm_mode_0.Size = New System.Drawing.Size(112, 22)
        grp_alm_mode_0.TabIndex = 10
        grp_alm_mode_0.TabStop = True
        grp_alm_mode_0.Text = "Stop immediately"
        grp_alm_logic.BackColor = System.Drawing.SystemColors.Control
        grp_alm_logic.Controls.Add(grp_alm_logic_1)
        grp_alm_logic.Controls.Add(grp_alm_logic_0)
        grp_alm_logic.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        grp_alm_logic.ForeColor = System.Drawing.SystemColors.ControlText
        grp_alm_logic.Location = New System.Drawing.Point(6, 23)
        grp_alm_logic.Name = "grp_alm_logic"
        grp_alm_logic.RightToLeft = System.Windows.Forms.RightToLeft.No
        grp_alm_logic.Size = New System.Drawing.Size(111, 65)
        grp_alm_logic.TabIndex = 6
        grp_alm_logic.TabStop = False
        grp_alm_logic.Text = "Logic"
        grp_alm_logic_1.BackColor = System.Drawing.SystemColors.Control
        grp_alm_logic_1.Cursor = System.Windows.Forms.Cursors.Default
        grp_alm_logic_1.Font = New System.Drawing.Font("Times New Roman", 9.0!)
        grp_alm_logic_1.ForeColor = System.Drawing.SystemColors.ControlText
        grp_alm_logic_1.Location = New System.Drawing.Point(6, 39)
        grp_alm_logic_1.Name = "grp_alm_logic_1"
        grp_alm_logic_1.RightToLeft = System.Windows.Forms.RightToLeft.No
        grp_alm_logic_1.Size = New System.Drawing.Size(100, 18)
        grp_alm_logic_1.TabIndex = 8
        grp_alm_logic_1.TabStop = True
        grp_alm_logic_1.Text = "Active High"
        grp_alm_logic_0.BackColor = System.Drawing.SystemColors.Control
        grp_alm_logic_0.Cursor = System.Windows.Forms.Cursors.Default
        grp_alm_logic_0.Font = New System.Drawing.Font("Times New Roman", 9.0!)
        grp_alm_logic_0.ForeColor = System.Drawing.SystemColors.ControlText
        grp_alm_logic_0.Location = New System.Drawing.Point(6, 18)
        grp_alm_logic_0.Name = "grp_alm_logic_0"
        grp_alm_logic_0.RightToLeft = System.Windows.Forms.RightToLeft.No
        grp_alm_logic_0.Size = New System.Drawing.Size(100, 18)
        grp_alm_logic_0.TabIndex = 7
        grp_alm_logic_0.TabStop = True
        grp_alm_logic_0.Text = "Active Low"
        Frame5.BackColor = System.Drawing.SystemColors.Control
        Frame5.Controls.Add(_Frame3_4)
        Frame5.Controls.Add(_Frame3_3)
        Frame5.Controls.Add(_Frame3_2)
        Frame5.Font = New System.Drawing.Font("Times New Roman", 14.25!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Frame5.ForeColor = System.Drawing.SystemColors.Highlight
        Frame5.Location = New System.Drawing.Point(296, 8)
        Frame5.Name = "Frame5"
        Frame5.RightToLeft = System.Windows.Forms.RightToLeft.No
        Frame5.Size = New System.Drawing.Size(279, 496)
        Frame5.TabIndex = 31
        Frame5.TabStop = False
        Frame5.Text = "Mech Signal"
        _Frame3_4.BackColor = System.Drawing.SystemColors.Control
        _Frame3_4.Controls.Add(grp_EZ_logic)
        _Frame3_4.Font = New System.Drawing.Font("Times New Roman", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        _Frame3_4.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(128, Byte), Integer))
        _Frame3_4.Location = New System.Drawing.Point(8, 416)
        _Frame3_4.Name = "_Frame3_4"
        _Frame3_4.RightToLeft = System.Windows.Forms.RightToLeft.No
        _Frame3_4.Size = New System.Drawing.Size(264, 72)
        _Frame3_4.TabIndex = 59
        _Frame3_4.TabStop = False
        _Frame3_4.Text = "EZ"
        grp_EZ_logic.BackColor = System.Drawing.SystemColors.Control
        grp_EZ_logic.Controls.Add(grp_EZ_logic_1)
        grp_EZ_logic.Controls.Add(grp_EZ_logic_0)
        grp_EZ_logic.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        grp_EZ_logic.ForeColor = System.Drawing.SystemColors.ControlText
        grp_EZ_logic.Location = New System.Drawing.Point(8, 17)
        grp_EZ_logic.Name = "grp_EZ_logic"
        grp_EZ_logic.RightToLeft = System.Windows.Forms.RightToLeft.No
        grp_EZ_logic.Size = New System.Drawing.Size(248, 47)
        grp_EZ_logic.TabIndex = 54
        grp_EZ_logic.TabStop = False
        grp_EZ_logic.Text = "Logic"
        grp_EZ_logic_1.BackColor = System.Drawing.SystemColors.Control
        grp_EZ_logic_1.Cursor = System.Windows.Forms.Cursors.Default
        grp_EZ_logic_1.Font = New System.Drawing.Font("Times New Roman", 9.0!)
        grp_EZ_logic_1.ForeColor = System.Drawing.SystemColors.ControlText
        grp_EZ_logic_1.Location = New System.Drawing.Point(120, 16)
        grp_EZ_logic_1.Name = "grp_EZ_logic_1"
        grp_EZ_logic_1.RightToLeft = System.Windows.Forms.RightToLeft.No
        grp_EZ_logic_1.Size = New System.Drawing.Size(88, 18)
        grp_EZ_logic_1.TabIndex = 56
        grp_EZ_logic_1.TabStop = True
        grp_EZ_logic_1.Text = "Active High"
        grp_EZ_logic_0.BackColor = System.Drawing.SystemColors.Control
        grp_EZ_logic_0.Cursor = System.Windows.Forms.Cursors.Default
        grp_EZ_logic_0.Font = New System.Drawing.Font("Times New Roman", 9.0!)
        grp_EZ_logic_0.ForeColor = System.Drawing.SystemColors.ControlText
        grp_EZ_logic_0.Location = New System.Drawing.Point(16, 16)
        grp_EZ_logic_0.Name = "grp_EZ_logic_0"
        grp_EZ_logic_0.RightToLeft = System.Windows.Forms.RightToLeft.No
        grp_EZ_logic_0.Size = New System.Drawing.Size(82, 19)
        grp_EZ_logic_0.TabIndex = 55
        grp_EZ_logic_0.TabStop = True
        grp_EZ_logic_0.Text = "Active Low"
        _Frame3_3.BackColor = System.Drawing.SystemColors.Control
        _Frame3_3.Controls.Add(grp_org_logic)
        _Frame3_3.Font = New System.Drawing.Font("Times New Roman", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        _Frame3_3.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(128, Byte), Integer))
        _Frame3_3.Location = New System.Drawing.Point(8, 352)
        _Frame3_3.Name = "_Frame3_3"
        _Frame3_3.RightToLeft = System.Windows.Forms.RightToLeft.No
        _Frame3_3.Size = New System.Drawing.Size(264, 64)
        _Frame3_3.TabIndex = 58
        _Frame3_3.TabStop = False
        _Frame3_3.Text = "ORG"
        grp_org_logic.BackColor = System.Drawing.SystemColors.Control
        grp_org_logic.Controls.Add(grp_org_logic_1)
        grp_org_logic.Controls.Add(grp_org_logic_0)
        grp_org_logic.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        grp_org_logic.ForeColor = System.Drawing.SystemColors.ControlText
        grp_org_logic.Location = New System.Drawing.Point(8, 16)
        grp_org_logic.Name = "grp_org_logic"
        grp_org_logic.RightToLeft = System.Windows.Forms.RightToLeft.No
        grp_org_logic.Size = New System.Drawing.Size(248, 40)
        grp_org_logic.TabIndex = 50
        grp_org_logic.TabStop = False
        grp_org_logic.Text = "Logic"
        grp_org_logic_1.BackColor = System.Drawing.SystemColors.Control
        grp_org_logic_1.Cursor = System.Windows.Forms.Cursors.Default
        grp_org_logic_1.Font = New System.Drawing.Font("Times New Roman", 9.0!)
        grp_org_logic_1.ForeColor = System.Drawing.SystemColors.ControlText
        grp_org_logic_1.Location = New System.Drawing.Point(120, 16)
        grp_org_logic_1.Name = "grp_org_logic_1"
        grp_org_logic_1.RightToLeft = System.Windows.Forms.RightToLeft.No
        grp_org_logic_1.Size = New System.Drawing.Size(88, 15)
        grp_org_logic_1.TabIndex = 52
        grp_org_logic_1.TabStop = True
        grp_org_logic_1.Text = "Active High"
        grp_org_logic_0.BackColor = System.Drawing.SystemColors.Control
        grp_org_logic_0.Cursor = System.Windows.Forms.Cursors.Default
        grp_org_logic_0.Font = New System.Drawing.Font("Times New Roman", 9.0!)
        grp_org_logic_0.ForeColor = System.Drawing.SystemColors.ControlText
        grp_org_logic_0.Location = New System.Drawing.Point(16, 16)
        grp_org_logic_0.Name = "grp_org_logic_0"
        grp_org_logic_0.RightToLeft = System.Windows.Forms.RightToLeft.No
        grp_org_logic_0.Size = New System.Drawing.Size(87, 15)
        grp_org_logic_0.TabIndex = 51
        grp_org_logic_0.TabStop = True
        grp_org_logic_0.Text = "Active Low"
        _Frame3_2.BackColor = System.Drawing.SystemColors.Control
        _Frame3_2.Controls.Add(grp_Hardware_EL_Mode)
        _Frame3_2.Controls.Add(grp_el_enable)
        _Frame3_2.Controls.Add(GroupBox6)
        _Frame3_2.Controls.Add(grp_LIMIT_Logic)
        _Frame3_2.Font = New System.Drawing.Font("Times New Roman", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        _Frame3_2.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(128, Byte), Integer))
        _Frame3_2.Location = New System.Drawing.Point(8, 24)
        _Frame3_2.Name = "_Frame3_2"
        _Frame3_2.RightToLeft = System.Windows.Forms.RightToLeft.No
        _Frame3_2.Size = New System.Drawing.Size(264, 328)
        _Frame3_2.TabIndex = 45
        _Frame3_2.TabStop = False
        _Frame3_2.Text = "EL"
        grp_Hardware_EL_Mode.BackColor = System.Drawing.SystemColors.Control
        grp_Hardware_EL_Mode.Controls.Add(set_Hardware_Limit_mode_1)
        grp_Hardware_EL_Mode.Controls.Add(set_Hardware_Limit_mode_0)
        grp_Hardware_EL_Mode.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold)
        grp_Hardware_EL_Mode.ForeColor = System.Drawing.SystemColors.ControlText
        grp_Hardware_EL_Mode.Location = New System.Drawing.Point(8, 56)
        grp_Hardware_EL_Mode.Name = "grp_Hardware_EL_Mode"
        grp_Hardware_EL_Mode.RightToLeft = System.Windows.Forms.RightToLeft.No
        grp_Hardware_EL_Mode.Size = New System.Drawing.Size(248, 56)
        grp_Hardware_EL_Mode.TabIndex = 53
        grp_Hardware_EL_Mode.TabStop = False
        grp_Hardware_EL_Mode.Text = "Action"
        set_Hardware_Limit_mode_1.BackColor = System.Drawing.SystemColors.Control
        set_Hardware_Limit_mode_1.Cursor = System.Windows.Forms.Cursors.Default
        set_Hardware_Limit_mode_1.Font = New System.Drawing.Font("Times New Roman", 9.0!)
        set_Hardware_Limit_mode_1.ForeColor = System.Drawing.SystemColors.ControlText
        set_Hardware_Limit_mode_1.Location = New System.Drawing.Point(16, 32)
        set_Hardware_Limit_mode_1.Name = "set_Hardware_Limit_mode_1"
        set_Hardware_Limit_mode_1.RightToLeft = System.Windows.Forms.RightToLeft.No
        set_Hardware_Limit_mode_1.Size = New System.Drawing.Size(208, 18)
        set_Hardware_Limit_mode_1.TabIndex = 14
        set_Hardware_Limit_mode_1.TabStop = True
        set_Hardware_Limit_mode_1.Text = "Slow then stop"
        set_Hardware_Limit_mode_0.BackColor = System.Drawing.SystemColors.Control
        set_Hardware_Limit_mode_0.Cursor = System.Windows.Forms.Cursors.Default
        set_Hardware_Limit_mode_0.Font = New System.Drawing.Font("Times New Roman", 9.0!)
        set_Hardware_Limit_mode_0.ForeColor = System.Drawing.SystemColors.ControlText
        set_Hardware_Limit_mode_0.Location = New System.Drawing.Point(16, 16)
        set_Hardware_Limit_mode_0.Name = "set_Hardware_Limit_mode_0"
        set_Hardware_Limit_mode_0.RightToLeft = System.Windows.Forms.RightToLeft.No
        set_Hardware_Limit_mode_0.Size = New System.Drawing.Size(207, 18)
        set_Hardware_Limit_mode_0.TabIndex = 13
        set_Hardware_Limit_mode_0.TabStop = True
        set_Hardware_Limit_mode_0.Text = "Stop immediately"
        grp_el_enable.BackColor = System.Drawing.SystemColors.Control
        grp_el_enable.Controls.Add(grp_set_Soft_Limit_mode)
        grp_el_enable.Controls.Add(grp_el_enable_1)
        grp_el_enable.Controls.Add(grp_el_enable_0)
        grp_el_enable.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        grp_el_enable.ForeColor = System.Drawing.SystemColors.ControlText
        grp_el_enable.Location = New System.Drawing.Point(8, 120)
        grp_el_enable.Name = "grp_el_enable"
        grp_el_enable.RightToLeft = System.Windows.Forms.RightToLeft.No
        grp_el_enable.Size = New System.Drawing.Size(248, 128)
        grp_el_enable.TabIndex = 48
        grp_el_enable.TabStop = False
        grp_el_enable.Text = "Enable/Disable SoftLimit"
        grp_set_Soft_Limit_mode.BackColor = System.Drawing.SystemColors.Control
        grp_set_Soft_Limit_mode.Controls.Add(set_Soft_Limit_mode_2)
        grp_set_Soft_Limit_mode.Controls.Add(set_Soft_Limit_mode_1)
        grp_set_Soft_Limit_mode.Controls.Add(set_Soft_Limit_mode_0)
        grp_set_Soft_Limit_mode.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold)
        grp_set_Soft_Limit_mode.ForeColor = System.Drawing.SystemColors.ControlText
        grp_set_Soft_Limit_mode.Location = New System.Drawing.Point(8, 40)
        grp_set_Soft_Limit_mode.Name = "grp_set_Soft_Limit_mode"
        grp_set_Soft_Limit_mode.RightToLeft = System.Windows.Forms.RightToLeft.No
        grp_set_Soft_Limit_mode.Size = New System.Drawing.Size(232, 80)
        grp_set_Soft_Limit_mode.TabIndex = 52
        grp_set_Soft_Limit_mode.TabStop = False
        grp_set_Soft_Limit_mode.Text = "SoftLimit Action"
        set_Soft_Limit_mode_2.BackColor = System.Drawing.SystemColors.Control
        set_Soft_Limit_mode_2.Cursor = System.Windows.Forms.Cursors.Default
        set_Soft_Limit_mode_2.Font = New System.Drawing.Font("Times New Roman", 9.0!)
        set_Soft_Limit_mode_2.ForeColor = System.Drawing.SystemColors.ControlText
        set_Soft_Limit_mode_2.Location = New System.Drawing.Point(8, 54)
        set_Soft_Limit_mode_2.Name = "set_Soft_Limit_mode_2"
        set_Soft_Limit_mode_2.RightToLeft = System.Windows.Forms.RightToLeft.No
        set_Soft_Limit_mode_2.Size = New System.Drawing.Size(208, 18)
        set_Soft_Limit_mode_2.TabIndex = 14
        set_Soft_Limit_mode_2.TabStop = True
        set_Soft_Limit_mode_2.Text = "Slow then stop"
        set_Soft_Limit_mode_1.BackColor = System.Drawing.SystemColors.Control
        set_Soft_Limit_mode_1.Cursor = System.Windows.Forms.Cursors.Default
        set_Soft_Limit_mode_1.Font = New System.Drawing.Font("Times New Roman", 9.0!)
        set_Soft_Limit_mode_1.ForeColor = System.Drawing.SystemColors.ControlText
        set_Soft_Limit_mode_1.Location = New System.Drawing.Point(8, 34)
        set_Soft_Limit_mode_1.Name = "set_Soft_Limit_mode_1"
        set_Soft_Limit_mode_1.RightToLeft = System.Windows.Forms.RightToLeft.No
        set_Soft_Limit_mode_1.Size = New System.Drawing.Size(207, 18)
        set_Soft_Limit_mode_1.TabIndex = 13
        set_Soft_Limit_mode_1.TabStop = True
        set_Soft_Limit_mode_1.Text = "Stop immediately"
        set_Soft_Limit_mode_0.BackColor = System.Drawing.SystemColors.Control
        set_Soft_Limit_mode_0.Cursor = System.Windows.Forms.Cursors.Default
        set_Soft_Limit_mode_0.Font = New System.Drawing.Font("Times New Roman", 9.0!)
        set_Soft_Limit_mode_0.ForeColor = System.Drawing.SystemColors.ControlText
        set_Soft_Limit_mode_0.Location = New System.Drawing.Point(8, 16)
        set_Soft_Limit_mode_0.Name = "set_Soft_Limit_mode_0"
        set_Soft_Limit_mode_0.RightToLeft = System.Windows.Forms.RightToLeft.No
        set_Soft_Limit_mode_0.Size = New System.Drawing.Size(207, 18)
        set_Soft_Limit_mode_0.TabIndex = 12
        set_Soft_Limit_mode_0.TabStop = True
        set_Soft_Limit_mode_0.Text = "Interupt only if INT factor is set"
        grp_el_enable_1.BackColor = System.Drawing.SystemColors.Control
        grp_el_enable_1.Cursor = System.Windows.Forms.Cursors.Default
        grp_el_enable_1.Font = New System.Drawing.Font("Times New Roman", 9.0!)
        grp_el_enable_1.ForeColor = System.Drawing.SystemColors.ControlText
        grp_el_enable_1.Location = New System.Drawing.Point(104, 21)
        grp_el_enable_1.Name = "grp_el_enable_1"
        grp_el_enable_1.RightToLeft = System.Windows.Forms.RightToLeft.No
        grp_el_enable_1.Size = New System.Drawing.Size(100, 18)
        grp_el_enable_1.TabIndex = 41
        grp_el_enable_1.TabStop = True
        grp_el_enable_1.Text = "Enable_EL"
        grp_el_enable_0.BackColor = System.Drawing.SystemColors.Control
        grp_el_enable_0.Cursor = System.Windows.Forms.Cursors.Default
        grp_el_enable_0.Font = New System.Drawing.Font("Times New Roman", 9.0!)
        grp_el_enable_0.ForeColor = System.Drawing.SystemColors.ControlText
        grp_el_enable_0.Location = New System.Drawing.Point(16, 21)
        grp_el_enable_0.Name = "grp_el_enable_0"
        grp_el_enable_0.RightToLeft = System.Windows.Forms.RightToLeft.No
        grp_el_enable_0.Size = New System.Drawing.Size(100, 18)
        grp_el_enable_0.TabIndex = 40
        grp_el_enable_0.TabStop = True
        grp_el_enable_0.Text = "Disable_EL"
        GroupBox6.BackColor = System.Drawing.SystemColors.Control
        GroupBox6.Controls.Add(set_soft_NEG_Limit)
        GroupBox6.Controls.Add(Label3)
        GroupBox6.Controls.Add(set_soft_PLUS_Limit)
        GroupBox6.Controls.Add(Label2)
        GroupBox6.Font = New System.Drawing.Font("Times New Roman", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        GroupBox6.ForeColor = System.Drawing.SystemColors.ControlText
        GroupBox6.Location = New System.Drawing.Point(8, 248)
        GroupBox6.Name = "GroupBox6"
        GroupBox6.RightToLeft = System.Windows.Forms.RightToLeft.No
        GroupBox6.Size = New System.Drawing.Size(248, 72)
        GroupBox6.TabIndex = 47
        GroupBox6.TabStop = False
        GroupBox6.Text = "Soft_limit"
        set_soft_NEG_Limit.AcceptsReturn = True
        set_soft_NEG_Limit.AutoSize = False
        set_soft_NEG_Limit.BackColor = System.Drawing.SystemColors.Window
        set_soft_NEG_Limit.Cursor = System.Windows.Forms.Cursors.IBeam
        set_soft_NEG_Limit.Font = New System.Drawing.Font("Times New Roman", 9.0!)
        set_soft_NEG_Limit.ForeColor = System.Drawing.SystemColors.WindowText
        set_soft_NEG_Limit.Location = New System.Drawing.Point(104, 40)
        set_soft_NEG_Limit.MaxLength = 0
        set_soft_NEG_Limit.Name = "set_soft_NEG_Limit"
        set_soft_NEG_Limit.RightToLeft = System.Windows.Forms.RightToLeft.No
        set_soft_NEG_Limit.Size = New System.Drawing.Size(80, 24)
        set_soft_NEG_Limit.TabIndex = 48
        set_soft_NEG_Limit.Text = "0"
        Label3.BackColor = System.Drawing.SystemColors.Control
        Label3.Cursor = System.Windows.Forms.Cursors.Default
        Label3.Font = New System.Drawing.Font("Times New Roman", 9.0!)
        Label3.ForeColor = System.Drawing.SystemColors.ControlText
        Label3.Location = New System.Drawing.Point(16, 48)
        Label3.Name = "Label3"
        Label3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Label3.Size = New System.Drawing.Size(83, 16)
        Label3.TabIndex = 49
        Label3.Text = "NEG_Limit ="
        set_soft_PLUS_Limit.AcceptsReturn = True
        set_soft_PLUS_Limit.AutoSize = False
        set_soft_PLUS_Limit.BackColor = System.Drawing.SystemColors.Window
        set_soft_PLUS_Limit.Cursor = System.Windows.Forms.Cursors.IBeam
        set_soft_PLUS_Limit.Font = New System.Drawing.Font("Times New Roman", 9.0!)
        set_soft_PLUS_Limit.ForeColor = System.Drawing.SystemColors.WindowText
        set_soft_PLUS_Limit.Location = New System.Drawing.Point(104, 16)
        set_soft_PLUS_Limit.MaxLength = 0
        set_soft_PLUS_Limit.Name = "set_soft_PLUS_Limit"
        set_soft_PLUS_Limit.RightToLeft = System.Windows.Forms.RightToLeft.No
        set_soft_PLUS_Limit.Size = New System.Drawing.Size(80, 22)
        set_soft_PLUS_Limit.TabIndex = 46
        set_soft_PLUS_Limit.Text = "0"
        Label2.BackColor = System.Drawing.SystemColors.Control
        Label2.Cursor = System.Windows.Forms.Cursors.Default
        Label2.Font = New System.Drawing.Font("Times New Roman", 9.0!)
        Label2.ForeColor = System.Drawing.SystemColors.ControlText
        Label2.Location = New System.Drawing.Point(16, 24)
        Label2.Name = "Label2"
        Label2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Label2.Size = New System.Drawing.Size(90, 16)
        Label2.TabIndex = 47
        Label2.Text = "PLUS_Limit ="
        grp_LIMIT_Logic.BackColor = System.Drawing.SystemColors.Control
        grp_LIMIT_Logic.Controls.Add(grp_LIMIT_Logic_1)
        grp_LIMIT_Logic.Controls.Add(grp_LIMIT_Logic_0)
        grp_LIMIT_Logic.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        grp_LIMIT_Logic.ForeColor = System.Drawing.SystemColors.ControlText
        grp_LIMIT_Logic.Location = New System.Drawing.Point(8, 16)
        grp_LIMIT_Logic.Name = "grp_LIMIT_Logic"
        grp_LIMIT_Logic.RightToLeft = System.Windows.Forms.RightToLeft.No
        grp_LIMIT_Logic.Size = New System.Drawing.Size(248, 40)
        grp_LIMIT_Logic.TabIndex = 46
        grp_LIMIT_Logic.TabStop = False
        grp_LIMIT_Logic.Text = "Logic"
        grp_LIMIT_Logic_1.BackColor = System.Drawing.SystemColors.Control
        grp_LIMIT_Logic_1.Cursor = System.Windows.Forms.Cursors.Default
        grp_LIMIT_Logic_1.Font = New System.Drawing.Font("Times New Roman", 9.0!)
        grp_LIMIT_Logic_1.ForeColor = System.Drawing.SystemColors.ControlText
        grp_LIMIT_Logic_1.Location = New System.Drawing.Point(120, 16)
        grp_LIMIT_Logic_1.Name = "grp_LIMIT_Logic_1"
        grp_LIMIT_Logic_1.RightToLeft = System.Windows.Forms.RightToLeft.No
        grp_LIMIT_Logic_1.Size = New System.Drawing.Size(100, 19)
        grp_LIMIT_Logic_1.TabIndex = 48
        grp_LIMIT_Logic_1.TabStop = True
        grp_LIMIT_Logic_1.Text = "Active high"
        grp_LIMIT_Logic_0.BackColor = System.Drawing.SystemColors.Control
        grp_LIMIT_Logic_0.Cursor = System.Windows.Forms.Cursors.Default
        grp_LIMIT_Logic_0.Font = New System.Drawing.Font("Times New Roman", 9.0!)
        grp_LIMIT_Logic_0.ForeColor = System.Drawing.SystemColors.ControlText
        grp_LIMIT_Logic_0.Location = New System.Drawing.Point(16, 16)
        grp_LIMIT_Logic_0.Name = "grp_LIMIT_Logic_0"
        grp_LIMIT_Logic_0.RightToLeft = System.Windows.Forms.RightToLeft.No
        grp_LIMIT_Logic_0.Size = New System.Drawing.Size(103, 19)
        grp_LIMIT_Logic_0.TabIndex = 47
        grp_LIMIT_Logic_0.TabStop = True
        grp_LIMIT_Logic_0.Text = "Active Low"
        IO_Config_2.Controls.Add(GroupBox3)
        IO_Config_2.Controls.Add(GroupBox7)
        IO_Config_2.Font = New System.Drawing.Font("Times New Roman", 12.0!, System.Drawing.FontStyle.Bold)
        IO_Config_2.Location = New System.Drawing.Point(4, 25)
        IO_Config_2.Name = "IO_Config_2"
        IO_Config_2.Size = New System.Drawing.Size(584, 515)
        IO_Config_2.TabIndex = 2
        IO_Config_2.Text = "IO_Config_2"
        IO_Config_2.Visible = False
        GroupBox3.BackColor = System.Drawing.SystemColors.Control
        GroupBox3.Controls.Add(GroupBox1)
        GroupBox3.Controls.Add(GroupBox2)
        GroupBox3.Controls.Add(GroupBox11)
        GroupBox3.Font = New System.Drawing.Font("Times New Roman", 14.25!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        GroupBox3.ForeColor = System.Drawing.SystemColors.Highlight
        GroupBox3.Location = New System.Drawing.Point(24, 16)
        GroupBox3.Name = "GroupBox3"
        GroupBox3.RightToLeft = System.Windows.Forms.RightToLeft.No
        GroupBox3.Size = New System.Drawing.Size(320, 480)
        GroupBox3.TabIndex = 83
        GroupBox3.TabStop = False
        GroupBox3.Text = "Mech Signal"
        GroupBox1.BackColor = System.Drawing.SystemColors.Control
        GroupBox1.Controls.Add(grp_ltc_src)
        GroupBox1.Controls.Add(grp_ltc_logic)
        GroupBox1.Font = New System.Drawing.Font("Times New Roman", 12.0!, System.Drawing.FontStyle.Bold)
        GroupBox1.ForeColor = System.Drawing.Color.Navy
        GroupBox1.Location = New System.Drawing.Point(16, 32)
        GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.GroupBox1.Size = New System.Drawing.Size(288, 144)
        Me.GroupBox1.TabIndex = 59
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "LTC"
        Me.grp_ltc_src.BackColor = System.Drawing.SystemColors.Control
        Me.grp_ltc_src.Controls.Add(Me.grp_ltc_src_0)
        Me.grp_ltc_src.Controls.Add(Me.grp_ltc_src_1)
        Me.grp_ltc_src.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.grp_ltc_src.ForeColor = System.Drawing.SystemColors.ControlText
        Me.grp_ltc_src.Location = New System.Drawing.Point(16, 80)
        Me.grp_ltc_src.Name = "grp_ltc_src"
        Me.grp_ltc_src.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.grp_ltc_src.Size = New System.Drawing.Size(256, 50)
        Me.grp_ltc_src.TabIndex = 2
        Me.grp_ltc_src.TabStop = False
        Me.grp_ltc_src.Text = "Latch_source"
        Me.grp_ltc_src_0.BackColor = System.Drawing.SystemColors.Control
        Me.grp_ltc_src_0.Cursor = System.Windows.Forms.Cursors.Default
        Me.grp_ltc_src_0.Font = New System.Drawing.Font("Times New Roman", 9.0!)
        Me.grp_ltc_src_0.ForeColor = System.Drawing.SystemColors.ControlText
        Me.grp_ltc_src_0.Location = New System.Drawing.Point(16, 16)
        Me.grp_ltc_src_0.Name = "grp_ltc_src_0"
        Me.grp_ltc_src_0.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.grp_ltc_src_0.Size = New System.Drawing.Size(84, 22)
        Me.grp_ltc_src_0.TabIndex = 3
        Me.grp_ltc_src_0.TabStop = True
        Me.grp_ltc_src_0.Text = "Active Low"
        Me.grp_ltc_src_1.BackColor = System.Drawing.SystemColors.Control
        Me.grp_ltc_src_1.Cursor = System.Windows.Forms.Cursors.Default
        Me.grp_ltc_src_1.Font = New System.Drawing.Font("Times New Roman", 9.0!)
        Me.grp_ltc_src_1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.grp_ltc_src_1.Location = New System.Drawing.Point(152, 16)
        Me.grp_ltc_src_1.Name = "grp_ltc_src_1"
        Me.grp_ltc_src_1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.grp_ltc_src_1.Size = New System.Drawing.Size(88, 22)
        Me.grp_ltc_src_1.TabIndex = 2
        Me.grp_ltc_src_1.TabStop = True
        Me.grp_ltc_src_1.Text = "Active High"
        Me.grp_ltc_logic.BackColor = System.Drawing.SystemColors.Control
        Me.grp_ltc_logic.Controls.Add(Me.grp_ltc_logic_0)
        Me.grp_ltc_logic.Controls.Add(Me.grp_ltc_logic_1)
        Me.grp_ltc_logic.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.grp_ltc_logic.ForeColor = System.Drawing.SystemColors.ControlText
        Me.grp_ltc_logic.Location = New System.Drawing.Point(16, 21)
        Me.grp_ltc_logic.Name = "grp_ltc_logic"
        Me.grp_ltc_logic.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.grp_ltc_logic.Size = New System.Drawing.Size(256, 50)
        Me.grp_ltc_logic.TabIndex = 1
        Me.grp_ltc_logic.TabStop = False
        Me.grp_ltc_logic.Text = "Logic"
        Me.grp_ltc_logic_0.BackColor = System.Drawing.SystemColors.Control
        Me.grp_ltc_logic_0.Cursor = System.Windows.Forms.Cursors.Default
        Me.grp_ltc_logic_0.Font = New System.Drawing.Font("Times New Roman", 9.0!)
        Me.grp_ltc_logic_0.ForeColor = System.Drawing.SystemColors.ControlText
        Me.grp_ltc_logic_0.Location = New System.Drawing.Point(16, 16)
        Me.grp_ltc_logic_0.Name = "grp_ltc_logic_0"
        Me.grp_ltc_logic_0.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.grp_ltc_logic_0.Size = New System.Drawing.Size(84, 22)
        Me.grp_ltc_logic_0.TabIndex = 3
        Me.grp_ltc_logic_0.TabStop = True
        Me.grp_ltc_logic_0.Text = "Active Low"
        Me.grp_ltc_logic_1.BackColor = System.Drawing.SystemColors.Control
        Me.grp_ltc_logic_1.Cursor = System.Windows.Forms.Cursors.Default
        Me.grp_ltc_logic_1.Font = New System.Drawing.Font("Times New Roman", 9.0!)
        Me.grp_ltc_logic_1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.grp_ltc_logic_1.Location = New System.Drawing.Point(152, 16)
        Me.grp_ltc_logic_1.Name = "grp_ltc_logic_1"
        Me.grp_ltc_logic_1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.grp_ltc_logic_1.Size = New System.Drawing.Size(88, 22)
        Me.grp_ltc_logic_1.TabIndex = 2
        Me.grp_ltc_logic_1.TabStop = True
        Me.grp_ltc_logic_1.Text = "Active High"
        Me.GroupBox2.BackColor = System.Drawing.SystemColors.Control
        Me.GroupBox2.Controls.Add(Me.grp_pcs_logic)
        Me.GroupBox2.Font = New System.Drawing.Font("Times New Roman", 12.0!, System.Drawing.FontStyle.Bold)
        Me.GroupBox2.ForeColor = System.Drawing.Color.Navy
        Me.GroupBox2.Location = New System.Drawing.Point(16, 392)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.GroupBox2.Size = New System.Drawing.Size(288, 80)
        Me.GroupBox2.TabIndex = 58
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "PCS"
        Me.grp_pcs_logic.BackColor = System.Drawing.SystemColors.Control
        Me.grp_pcs_logic.Controls.Add(Me.grp_pcs_logic_0)
        Me.grp_pcs_logic.Controls.Add(Me.grp_pcs_logic_1)
        Me.grp_pcs_logic.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.grp_pcs_logic.ForeColor = System.Drawing.SystemColors.ControlText
        Me.grp_pcs_logic.Location = New System.Drawing.Point(16, 19)
        Me.grp_pcs_logic.Name = "grp_pcs_logic"
        Me.grp_pcs_logic.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.grp_pcs_logic.Size = New System.Drawing.Size(256, 51)
        Me.grp_pcs_logic.TabIndex = 1
        Me.grp_pcs_logic.TabStop = False
        Me.grp_pcs_logic.Text = "Logic"
        Me.grp_pcs_logic_0.BackColor = System.Drawing.SystemColors.Control
        Me.grp_pcs_logic_0.Cursor = System.Windows.Forms.Cursors.Default
        Me.grp_pcs_logic_0.Font = New System.Drawing.Font("Times New Roman", 9.0!)
        Me.grp_pcs_logic_0.ForeColor = System.Drawing.SystemColors.ControlText
        Me.grp_pcs_logic_0.Location = New System.Drawing.Point(16, 21)
        Me.grp_pcs_logic_0.Name = "grp_pcs_logic_0"
        Me.grp_pcs_logic_0.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.grp_pcs_logic_0.Size = New System.Drawing.Size(88, 22)
        Me.grp_pcs_logic_0.TabIndex = 3
        Me.grp_pcs_logic_0.TabStop = True
        Me.grp_pcs_logic_0.Text = "Active Low"
        Me.grp_pcs_logic_1.BackColor = System.Drawing.SystemColors.Control
        Me.grp_pcs_logic_1.Cursor = System.Windows.Forms.Cursors.Default
        Me.grp_pcs_logic_1.Font = New System.Drawing.Font("Times New Roman", 9.0!)
        Me.grp_pcs_logic_1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.grp_pcs_logic_1.Location = New System.Drawing.Point(152, 21)
        Me.grp_pcs_logic_1.Name = "grp_pcs_logic_1"
        Me.grp_pcs_logic_1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.grp_pcs_logic_1.Size = New System.Drawing.Size(88, 22)
        Me.grp_pcs_logic_1.TabIndex = 2
        Me.grp_pcs_logic_1.TabStop = True
        Me.grp_pcs_logic_1.Text = "Active High"
        Me.GroupBox11.BackColor = System.Drawing.SystemColors.Control
        Me.GroupBox11.Controls.Add(Me.grp_sd_enable)
        Me.GroupBox11.Controls.Add(Me.grp_sd_latch)
        Me.GroupBox11.Controls.Add(Me.grp_sd_logic)
        Me.GroupBox11.Controls.Add(Me.grp_sd_mode)
        Me.GroupBox11.Font = New System.Drawing.Font("Times New Roman", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox11.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.GroupBox11.Location = New System.Drawing.Point(16, 176)
        Me.GroupBox11.Name = "GroupBox11"
        Me.GroupBox11.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.GroupBox11.Size = New System.Drawing.Size(288, 208)
        Me.GroupBox11.TabIndex = 32
        Me.GroupBox11.TabStop = False
        Me.GroupBox11.Text = "SD"
        Me.grp_sd_enable.BackColor = System.Drawing.SystemColors.Control
        Me.grp_sd_enable.Controls.Add(Me.grp_sd_enable_1)
        Me.grp_sd_enable.Controls.Add(Me.grp_sd_enable_0)
        Me.grp_sd_enable.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.grp_sd_enable.ForeColor = System.Drawing.SystemColors.ControlText
        Me.grp_sd_enable.Location = New System.Drawing.Point(16, 24)
        Me.grp_sd_enable.Name = "grp_sd_enable"
        Me.grp_sd_enable.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.grp_sd_enable.Size = New System.Drawing.Size(128, 75)
        Me.grp_sd_enable.TabIndex = 43
        Me.grp_sd_enable.TabStop = False
        Me.grp_sd_enable.Text = "Enable/Disable"
        Me.grp_sd_enable_1.BackColor = System.Drawing.SystemColors.Control
        Me.grp_sd_enable_1.Cursor = System.Windows.Forms.Cursors.Default
        Me.grp_sd_enable_1.Font = New System.Drawing.Font("Times New Roman", 9.0!)
        Me.grp_sd_enable_1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.grp_sd_enable_1.Location = New System.Drawing.Point(16, 48)
        Me.grp_sd_enable_1.Name = "grp_sd_enable_1"
        Me.grp_sd_enable_1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.grp_sd_enable_1.Size = New System.Drawing.Size(100, 18)
        Me.grp_sd_enable_1.TabIndex = 41
        Me.grp_sd_enable_1.TabStop = True
        Me.grp_sd_enable_1.Text = "Enable SD"
        Me.grp_sd_enable_0.BackColor = System.Drawing.SystemColors.Control
        Me.grp_sd_enable_0.Cursor = System.Windows.Forms.Cursors.Default
        Me.grp_sd_enable_0.Font = New System.Drawing.Font("Times New Roman", 9.0!)
        Me.grp_sd_enable_0.ForeColor = System.Drawing.SystemColors.ControlText
        Me.grp_sd_enable_0.Location = New System.Drawing.Point(16, 21)
        Me.grp_sd_enable_0.Name = "grp_sd_enable_0"
        Me.grp_sd_enable_0.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.grp_sd_enable_0.Size = New System.Drawing.Size(100, 18)
        Me.grp_sd_enable_0.TabIndex = 40
        Me.grp_sd_enable_0.TabStop = True
        Me.grp_sd_enable_0.Text = "Disable SD"
        Me.grp_sd_latch.BackColor = System.Drawing.SystemColors.Control
        Me.grp_sd_latch.Controls.Add(Me.grp_sd_latch_1)
        Me.grp_sd_latch.Controls.Add(Me.grp_sd_latch_0)
        Me.grp_sd_latch.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.grp_sd_latch.ForeColor = System.Drawing.SystemColors.ControlText
        Me.grp_sd_latch.Location = New System.Drawing.Point(152, 112)
        Me.grp_sd_latch.Name = "grp_sd_latch"
        Me.grp_sd_latch.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.grp_sd_latch.Size = New System.Drawing.Size(120, 80)
        Me.grp_sd_latch.TabIndex = 42
        Me.grp_sd_latch.TabStop = False
        Me.grp_sd_latch.Text = "SD Latch"
        Me.grp_sd_latch_1.BackColor = System.Drawing.SystemColors.Control
        Me.grp_sd_latch_1.Cursor = System.Windows.Forms.Cursors.Default
        Me.grp_sd_latch_1.Font = New System.Drawing.Font("Times New Roman", 9.0!)
        Me.grp_sd_latch_1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.grp_sd_latch_1.Location = New System.Drawing.Point(16, 42)
        Me.grp_sd_latch_1.Name = "grp_sd_latch_1"
        Me.grp_sd_latch_1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.grp_sd_latch_1.Size = New System.Drawing.Size(88, 21)
        Me.grp_sd_latch_1.TabIndex = 44
        Me.grp_sd_latch_1.TabStop = True
        Me.grp_sd_latch_1.Text = "Active High"
        Me.grp_sd_latch_0.BackColor = System.Drawing.SystemColors.Control
        Me.grp_sd_latch_0.Cursor = System.Windows.Forms.Cursors.Default
        Me.grp_sd_latch_0.Font = New System.Drawing.Font("Times New Roman", 9.0!)
        Me.grp_sd_latch_0.ForeColor = System.Drawing.SystemColors.ControlText
        Me.grp_sd_latch_0.Location = New System.Drawing.Point(16, 17)
        Me.grp_sd_latch_0.Name = "grp_sd_latch_0"
        Me.grp_sd_latch_0.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.grp_sd_latch_0.Size = New System.Drawing.Size(88, 22)
        Me.grp_sd_latch_0.TabIndex = 43
        Me.grp_sd_latch_0.TabStop = True
        Me.grp_sd_latch_0.Text = "Active Low"
        Me.grp_sd_logic.BackColor = System.Drawing.SystemColors.Control
        Me.grp_sd_logic.Controls.Add(Me.grp_sd_logic_1)
        Me.grp_sd_logic.Controls.Add(Me.grp_sd_logic_0)
        Me.grp_sd_logic.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.grp_sd_logic.ForeColor = System.Drawing.SystemColors.ControlText
        Me.grp_sd_logic.Location = New System.Drawing.Point(152, 24)
        Me.grp_sd_logic.Name = "grp_sd_logic"
        Me.grp_sd_logic.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.grp_sd_logic.Size = New System.Drawing.Size(120, 75)
        Me.grp_sd_logic.TabIndex = 36
        Me.grp_sd_logic.TabStop = False
        Me.grp_sd_logic.Text = "Logic"
        Me.grp_sd_logic_1.BackColor = System.Drawing.SystemColors.Control
        Me.grp_sd_logic_1.Cursor = System.Windows.Forms.Cursors.Default
        Me.grp_sd_logic_1.Font = New System.Drawing.Font("Times New Roman", 9.0!)
        Me.grp_sd_logic_1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.grp_sd_logic_1.Location = New System.Drawing.Point(16, 48)
        Me.grp_sd_logic_1.Name = "grp_sd_logic_1"
        Me.grp_sd_logic_1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.grp_sd_logic_1.Size = New System.Drawing.Size(88, 19)
        Me.grp_sd_logic_1.TabIndex = 38
        Me.grp_sd_logic_1.TabStop = True
        Me.grp_sd_logic_1.Text = "Active High"
        Me.grp_sd_logic_0.BackColor = System.Drawing.SystemColors.Control
        Me.grp_sd_logic_0.Cursor = System.Windows.Forms.Cursors.Default
        Me.grp_sd_logic_0.Font = New System.Drawing.Font("Times New Roman", 9.0!)
        Me.grp_sd_logic_0.ForeColor = System.Drawing.SystemColors.ControlText
        Me.grp_sd_logic_0.Location = New System.Drawing.Point(16, 21)
        Me.grp_sd_logic_0.Name = "grp_sd_logic_0"
        Me.grp_sd_logic_0.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.grp_sd_logic_0.Size = New System.Drawing.Size(88, 18)
        Me.grp_sd_logic_0.TabIndex = 37
        Me.grp_sd_logic_0.TabStop = True
        Me.grp_sd_logic_0.Text = "Active Low"
        Me.grp_sd_mode.BackColor = System.Drawing.SystemColors.Control
        Me.grp_sd_mode.Controls.Add(Me.grp_sd_mode_1)
        Me.grp_sd_mode.Controls.Add(Me.grp_sd_mode_0)
        Me.grp_sd_mode.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.grp_sd_mode.ForeColor = System.Drawing.SystemColors.ControlText
        Me.grp_sd_mode.Location = New System.Drawing.Point(16, 112)
        Me.grp_sd_mode.Name = "grp_sd_mode"
        Me.grp_sd_mode.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.grp_sd_mode.Size = New System.Drawing.Size(128, 82)
        Me.grp_sd_mode.TabIndex = 33
        Me.grp_sd_mode.TabStop = False
        Me.grp_sd_mode.Text = "Response Mode"
        Me.grp_sd_mode_1.BackColor = System.Drawing.SystemColors.Control
        Me.grp_sd_mode_1.Cursor = System.Windows.Forms.Cursors.Default
        Me.grp_sd_mode_1.Font = New System.Drawing.Font("Times New Roman", 9.0!)
        Me.grp_sd_mode_1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.grp_sd_mode_1.Location = New System.Drawing.Point(16, 42)
        Me.grp_sd_mode_1.Name = "grp_sd_mode_1"
        Me.grp_sd_mode_1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.grp_sd_mode_1.Size = New System.Drawing.Size(103, 35)
        Me.grp_sd_mode_1.TabIndex = 35
        Me.grp_sd_mode_1.TabStop = True
        Me.grp_sd_mode_1.Text = "Slow Down Then Stop"
        Me.grp_sd_mode_0.BackColor = System.Drawing.SystemColors.Control
        Me.grp_sd_mode_0.Cursor = System.Windows.Forms.Cursors.Default
        Me.grp_sd_mode_0.Font = New System.Drawing.Font("Times New Roman", 9.0!)
        Me.grp_sd_mode_0.ForeColor = System.Drawing.SystemColors.ControlText
        Me.grp_sd_mode_0.Location = New System.Drawing.Point(16, 21)
        Me.grp_sd_mode_0.Name = "grp_sd_mode_0"
        Me.grp_sd_mode_0.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.grp_sd_mode_0.Size = New System.Drawing.Size(100, 18)
        Me.grp_sd_mode_0.TabIndex = 34
        Me.grp_sd_mode_0.TabStop = True
        Me.grp_sd_mode_0.Text = "Slow Down Only"
        Me.GroupBox7.BackColor = System.Drawing.SystemColors.Control
        Me.GroupBox7.Controls.Add(Me.GroupBox4)
        Me.GroupBox7.Controls.Add(Me.grp_pin23_Select)
        Me.GroupBox7.Font = New System.Drawing.Font("Times New Roman", 14.25!, System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic)
        Me.GroupBox7.ForeColor = System.Drawing.SystemColors.Highlight
        Me.GroupBox7.Location = New System.Drawing.Point(360, 16)
        Me.GroupBox7.Name = "GroupBox7"
        Me.GroupBox7.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.GroupBox7.Size = New System.Drawing.Size(200, 240)
        Me.GroupBox7.TabIndex = 82
        Me.GroupBox7.TabStop = False
        Me.GroupBox7.Text = "Select_Input"
        Me.GroupBox4.BackColor = System.Drawing.SystemColors.Control
        Me.GroupBox4.Controls.Add(Me.grp_gpio_logic_1)
        Me.GroupBox4.Controls.Add(Me.grp_gpio_logic_0)
        Me.GroupBox4.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold)
        Me.GroupBox4.ForeColor = System.Drawing.SystemColors.ControlText
        Me.GroupBox4.Location = New System.Drawing.Point(16, 152)
        Me.GroupBox4.Name = "GroupBox4"
        Me.GroupBox4.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.GroupBox4.Size = New System.Drawing.Size(167, 80)
        Me.GroupBox4.TabIndex = 9
        Me.GroupBox4.TabStop = False
        Me.GroupBox4.Text = "Logic"
        Me.grp_gpio_logic_1.BackColor = System.Drawing.SystemColors.Control
        Me.grp_gpio_logic_1.Cursor = System.Windows.Forms.Cursors.Default
        Me.grp_gpio_logic_1.Font = New System.Drawing.Font("Times New Roman", 9.0!)
        Me.grp_gpio_logic_1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.grp_gpio_logic_1.Location = New System.Drawing.Point(13, 48)
        Me.grp_gpio_logic_1.Name = "grp_gpio_logic_1"
        Me.grp_gpio_logic_1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.grp_gpio_logic_1.Size = New System.Drawing.Size(91, 18)
        Me.grp_gpio_logic_1.TabIndex = 19
        Me.grp_gpio_logic_1.TabStop = True
        Me.grp_gpio_logic_1.Text = "Active High"
        Me.grp_gpio_logic_0.BackColor = System.Drawing.SystemColors.Control
        Me.grp_gpio_logic_0.Cursor = System.Windows.Forms.Cursors.Default
        Me.grp_gpio_logic_0.Font = New System.Drawing.Font("Times New Roman", 9.0!)
        Me.grp_gpio_logic_0.ForeColor = System.Drawing.SystemColors.ControlText
        Me.grp_gpio_logic_0.Location = New System.Drawing.Point(13, 24)
        Me.grp_gpio_logic_0.Name = "grp_gpio_logic_0"
        Me.grp_gpio_logic_0.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.grp_gpio_logic_0.Size = New System.Drawing.Size(83, 18)
        Me.grp_gpio_logic_0.TabIndex = 16
        Me.grp_gpio_logic_0.TabStop = True
        Me.grp_gpio_logic_0.Text = "Active Low"
        Me.grp_pin23_Select.BackColor = System.Drawing.SystemColors.Control
        Me.grp_pin23_Select.Controls.Add(Me.Set_gpio_input_5)
        Me.grp_pin23_Select.Controls.Add(Me.Set_gpio_input_4)
        Me.grp_pin23_Select.Controls.Add(Me.Set_gpio_input_3)
        Me.grp_pin23_Select.Controls.Add(Me.Set_gpio_input_2)
        Me.grp_pin23_Select.Controls.Add(Me.Set_gpio_input_1)
        Me.grp_pin23_Select.Controls.Add(Me.Set_gpio_input_0)
        Me.grp_pin23_Select.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold)
        Me.grp_pin23_Select.ForeColor = System.Drawing.SystemColors.ControlText
        Me.grp_pin23_Select.Location = New System.Drawing.Point(16, 32)
        Me.grp_pin23_Select.Name = "grp_pin23_Select"
        Me.grp_pin23_Select.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.grp_pin23_Select.Size = New System.Drawing.Size(167, 112)
        Me.grp_pin23_Select.TabIndex = 8
        Me.grp_pin23_Select.TabStop = False
        Me.grp_pin23_Select.Text = "Set_gpio_input"
        Me.Set_gpio_input_5.BackColor = System.Drawing.SystemColors.Control
        Me.Set_gpio_input_5.Cursor = System.Windows.Forms.Cursors.Default
        Me.Set_gpio_input_5.Font = New System.Drawing.Font("Times New Roman", 9.0!)
        Me.Set_gpio_input_5.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Set_gpio_input_5.Location = New System.Drawing.Point(88, 80)
        Me.Set_gpio_input_5.Name = "Set_gpio_input_5"
        Me.Set_gpio_input_5.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Set_gpio_input_5.Size = New System.Drawing.Size(64, 18)
        Me.Set_gpio_input_5.TabIndex = 21
        Me.Set_gpio_input_5.TabStop = True
        Me.Set_gpio_input_5.Text = "5 EMG"
        Me.Set_gpio_input_4.BackColor = System.Drawing.SystemColors.Control
        Me.Set_gpio_input_4.Cursor = System.Windows.Forms.Cursors.Default
        Me.Set_gpio_input_4.Font = New System.Drawing.Font("Times New Roman", 9.0!)
        Me.Set_gpio_input_4.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Set_gpio_input_4.Location = New System.Drawing.Point(88, 56)
        Me.Set_gpio_input_4.Name = "Set_gpio_input_4"
        Me.Set_gpio_input_4.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Set_gpio_input_4.Size = New System.Drawing.Size(56, 18)
        Me.Set_gpio_input_4.TabIndex = 20
        Me.Set_gpio_input_4.TabStop = True
        Me.Set_gpio_input_4.Text = "4 CLR"
        Me.Set_gpio_input_3.BackColor = System.Drawing.SystemColors.Control
        Me.Set_gpio_input_3.Cursor = System.Windows.Forms.Cursors.Default
        Me.Set_gpio_input_3.Font = New System.Drawing.Font("Times New Roman", 9.0!)
        Me.Set_gpio_input_3.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Set_gpio_input_3.Location = New System.Drawing.Point(88, 32)
        Me.Set_gpio_input_3.Name = "Set_gpio_input_3"
        Me.Set_gpio_input_3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Set_gpio_input_3.Size = New System.Drawing.Size(56, 18)
        Me.Set_gpio_input_3.TabIndex = 19
        Me.Set_gpio_input_3.TabStop = True
        Me.Set_gpio_input_3.Text = "3 PCS"
        Me.Set_gpio_input_2.BackColor = System.Drawing.SystemColors.Control
        Me.Set_gpio_input_2.Cursor = System.Windows.Forms.Cursors.Default
        Me.Set_gpio_input_2.Font = New System.Drawing.Font("Times New Roman", 9.0!)
        Me.Set_gpio_input_2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Set_gpio_input_2.Location = New System.Drawing.Point(13, 80)
        Me.Set_gpio_input_2.Name = "Set_gpio_input_2"
        Me.Set_gpio_input_2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Set_gpio_input_2.Size = New System.Drawing.Size(56, 18)
        Me.Set_gpio_input_2.TabIndex = 18
        Me.Set_gpio_input_2.TabStop = True
        Me.Set_gpio_input_2.Text = "2 SD"
        Me.Set_gpio_input_1.BackColor = System.Drawing.SystemColors.Control
        Me.Set_gpio_input_1.Cursor = System.Windows.Forms.Cursors.Default
        Me.Set_gpio_input_1.Font = New System.Drawing.Font("Times New Roman", 9.0!)
        Me.Set_gpio_input_1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Set_gpio_input_1.Location = New System.Drawing.Point(13, 56)
        Me.Set_gpio_input_1.Name = "Set_gpio_input_1"
        Me.Set_gpio_input_1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Set_gpio_input_1.Size = New System.Drawing.Size(67, 18)
        Me.Set_gpio_input_1.TabIndex = 17
        Me.Set_gpio_input_1.TabStop = True
        Me.Set_gpio_input_1.Text = "1 LTC"
        Me.Set_gpio_input_0.BackColor = System.Drawing.SystemColors.Control
        Me.Set_gpio_input_0.Cursor = System.Windows.Forms.Cursors.Default
        Me.Set_gpio_input_0.Font = New System.Drawing.Font("Times New Roman", 9.0!)
        Me.Set_gpio_input_0.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Set_gpio_input_0.Location = New System.Drawing.Point(13, 32)
        Me.Set_gpio_input_0.Name = "Set_gpio_input_0"
        Me.Set_gpio_input_0.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Set_gpio_input_0.Size = New System.Drawing.Size(67, 18)
        Me.Set_gpio_input_0.TabIndex = 16
        Me.Set_gpio_input_0.TabStop = True
        Me.Set_gpio_input_0.Text = "0 DI"
        Me.INT_Config.Controls.Add(Me.Frame14)
        Me.INT_Config.Controls.Add(Me.grp_PLS_outmode)
        Me.INT_Config.Location = New System.Drawing.Point(4, 25)
        Me.INT_Config.Name = "INT_Config"
        Me.INT_Config.Size = New System.Drawing.Size(584, 515)
        Me.INT_Config.TabIndex = 1
        Me.INT_Config.Tag = "INT_Config"
        Me.INT_Config.Text = "Pulse & INT_Config"
        Me.INT_Config.Visible = False

        Me.Frame14.BackColor = System.Drawing.SystemColors.Control
        Me.Frame14.Controls.Add(Me.grp_PLS_logic)
        Me.Frame14.Controls.Add(Me.grp_PLS_Iptmode)
        Me.Frame14.Controls.Add(Me.grp_Feedback_Src)
        Me.Frame14.Font = New System.Drawing.Font("Times New Roman", 14.25!, CType(System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic, System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Frame14.ForeColor = System.Drawing.SystemColors.Highlight
        Me.Frame14.Location = New System.Drawing.Point(8, 232)
        Me.Frame14.Name = "Frame14"
        Me.Frame14.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Frame14.Size = New System.Drawing.Size(314, 224)
        Me.Frame14.TabIndex = 21
        Me.Frame14.TabStop = False
        Me.Frame14.Text = "Pulse Input Setting"
        Me.grp_PLS_logic.BackColor = System.Drawing.SystemColors.Control
        Me.grp_PLS_logic.Controls.Add(Me.grp_PLS_logic_1)
        Me.grp_PLS_logic.Controls.Add(Me.grp_PLS_logic_0)
        Me.grp_PLS_logic.Font = New System.Drawing.Font("Times New Roman", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.grp_PLS_logic.ForeColor = System.Drawing.SystemColors.ControlText
        Me.grp_PLS_logic.Location = New System.Drawing.Point(8, 168)
        Me.grp_PLS_logic.Name = "grp_PLS_logic"
        Me.grp_PLS_logic.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.grp_PLS_logic.Size = New System.Drawing.Size(296, 48)
        Me.grp_PLS_logic.TabIndex = 16
        Me.grp_PLS_logic.TabStop = False
        Me.grp_PLS_logic.Text = "Logic"
        Me.grp_PLS_logic_1.BackColor = System.Drawing.SystemColors.Control
        Me.grp_PLS_logic_1.Cursor = System.Windows.Forms.Cursors.Default
        Me.grp_PLS_logic_1.Font = New System.Drawing.Font("Times New Roman", 9!)
        Me.grp_PLS_logic_1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.grp_PLS_logic_1.Location = New System.Drawing.Point(160, 24)
        Me.grp_PLS_logic_1.Name = "grp_PLS_logic_1"
        Me.grp_PLS_logic_1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.grp_PLS_logic_1.Size = New System.Drawing.Size(128, 19)
        Me.grp_PLS_logic_1.TabIndex = 18
        Me.grp_PLS_logic_1.TabStop = True
        Me.grp_PLS_logic_1.Text = "Inverse the Direction"
        Me.grp_PLS_logic_0.BackColor = System.Drawing.SystemColors.Control
        Me.grp_PLS_logic_0.Cursor = System.Windows.Forms.Cursors.Default
        Me.grp_PLS_logic_0.Font = New System.Drawing.Font("Times New Roman", 9!)
        Me.grp_PLS_logic_0.ForeColor = System.Drawing.SystemColors.ControlText
        Me.grp_PLS_logic_0.Location = New System.Drawing.Point(8, 24)
        Me.grp_PLS_logic_0.Name = "grp_PLS_logic_0"
        Me.grp_PLS_logic_0.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.grp_PLS_logic_0.Size = New System.Drawing.Size(152, 19)
        Me.grp_PLS_logic_0.TabIndex = 17
        Me.grp_PLS_logic_0.TabStop = True
        Me.grp_PLS_logic_0.Text = "Do Not Inverse Direction"
        Me.grp_PLS_Iptmode.BackColor = System.Drawing.SystemColors.Control
        Me.grp_PLS_Iptmode.Controls.Add(Me.grp_PLS_Iptmode_3)
        Me.grp_PLS_Iptmode.Controls.Add(Me.grp_PLS_Iptmode_2)
        Me.grp_PLS_Iptmode.Controls.Add(Me.grp_PLS_Iptmode_1)
        Me.grp_PLS_Iptmode.Controls.Add(Me.grp_PLS_Iptmode_0)
        Me.grp_PLS_Iptmode.Font = New System.Drawing.Font("Times New Roman", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.grp_PLS_Iptmode.ForeColor = System.Drawing.SystemColors.ControlText
        Me.grp_PLS_Iptmode.Location = New System.Drawing.Point(8, 96)
        Me.grp_PLS_Iptmode.Name = "grp_PLS_Iptmode"
        Me.grp_PLS_Iptmode.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.grp_PLS_Iptmode.Size = New System.Drawing.Size(296, 70)
        Me.grp_PLS_Iptmode.TabIndex = 11
        Me.grp_PLS_Iptmode.TabStop = False
        Me.grp_PLS_Iptmode.Text = "Mode"
        Me.grp_PLS_Iptmode_3.BackColor = System.Drawing.SystemColors.Control
        Me.grp_PLS_Iptmode_3.Cursor = System.Windows.Forms.Cursors.Default
        Me.grp_PLS_Iptmode_3.Font = New System.Drawing.Font("Times New Roman", 9!)
        Me.grp_PLS_Iptmode_3.ForeColor = System.Drawing.SystemColors.ControlText
        Me.grp_PLS_Iptmode_3.Location = New System.Drawing.Point(141, 42)
        Me.grp_PLS_Iptmode_3.Name = "grp_PLS_Iptmode_3"
        Me.grp_PLS_Iptmode_3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.grp_PLS_Iptmode_3.Size = New System.Drawing.Size(136, 18)
        Me.grp_PLS_Iptmode_3.TabIndex = 15
        Me.grp_PLS_Iptmode_3.TabStop = True
        Me.grp_PLS_Iptmode_3.Text = "CW / CCW"
        Me.grp_PLS_Iptmode_2.BackColor = System.Drawing.SystemColors.Control
        Me.grp_PLS_Iptmode_2.Cursor = System.Windows.Forms.Cursors.Default
        Me.grp_PLS_Iptmode_2.Font = New System.Drawing.Font("Times New Roman", 9!)
        Me.grp_PLS_Iptmode_2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.grp_PLS_Iptmode_2.Location = New System.Drawing.Point(141, 21)
        Me.grp_PLS_Iptmode_2.Name = "grp_PLS_Iptmode_2"
        Me.grp_PLS_Iptmode_2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.grp_PLS_Iptmode_2.Size = New System.Drawing.Size(130, 18)
        Me.grp_PLS_Iptmode_2.TabIndex = 14
        Me.grp_PLS_Iptmode_2.TabStop = True
        Me.grp_PLS_Iptmode_2.Text = "4X A/B Phase"
        Me.grp_PLS_Iptmode_1.BackColor = System.Drawing.SystemColors.Control
        Me.grp_PLS_Iptmode_1.Cursor = System.Windows.Forms.Cursors.Default
        Me.grp_PLS_Iptmode_1.Font = New System.Drawing.Font("Times New Roman", 9!)
        Me.grp_PLS_Iptmode_1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.grp_PLS_Iptmode_1.Location = New System.Drawing.Point(9, 42)
        Me.grp_PLS_Iptmode_1.Name = "grp_PLS_Iptmode_1"
        Me.grp_PLS_Iptmode_1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.grp_PLS_Iptmode_1.Size = New System.Drawing.Size(130, 18)
        Me.grp_PLS_Iptmode_1.TabIndex = 13
        Me.grp_PLS_Iptmode_1.TabStop = True
        Me.grp_PLS_Iptmode_1.Text = "2X A/B Phase"
        Me.grp_PLS_Iptmode_0.BackColor = System.Drawing.SystemColors.Control
        Me.grp_PLS_Iptmode_0.Cursor = System.Windows.Forms.Cursors.Default
        Me.grp_PLS_Iptmode_0.Font = New System.Drawing.Font("Times New Roman", 9!)
        Me.grp_PLS_Iptmode_0.ForeColor = System.Drawing.SystemColors.ControlText
        Me.grp_PLS_Iptmode_0.Location = New System.Drawing.Point(9, 21)
        Me.grp_PLS_Iptmode_0.Name = "grp_PLS_Iptmode_0"
        Me.grp_PLS_Iptmode_0.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.grp_PLS_Iptmode_0.Size = New System.Drawing.Size(118, 18)
        Me.grp_PLS_Iptmode_0.TabIndex = 12
        Me.grp_PLS_Iptmode_0.TabStop = True
        Me.grp_PLS_Iptmode_0.Text = "1X A/B Phase"
        Me.grp_Feedback_Src.BackColor = System.Drawing.SystemColors.Control
        Me.grp_Feedback_Src.Controls.Add(Me.txt_move_ratio)
        Me.grp_Feedback_Src.Controls.Add(Me.grp_Feedback_Src_1)
        Me.grp_Feedback_Src.Controls.Add(Me.grp_Feedback_Src_0)
        Me.grp_Feedback_Src.Controls.Add(Me.Label9)
        Me.grp_Feedback_Src.Font = New System.Drawing.Font("Times New Roman", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.grp_Feedback_Src.ForeColor = System.Drawing.SystemColors.ControlText
        Me.grp_Feedback_Src.Location = New System.Drawing.Point(9, 24)
        Me.grp_Feedback_Src.Name = "grp_Feedback_Src"
        Me.grp_Feedback_Src.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.grp_Feedback_Src.Size = New System.Drawing.Size(295, 73)
        Me.grp_Feedback_Src.TabIndex = 8
        Me.grp_Feedback_Src.TabStop = False
        Me.grp_Feedback_Src.Text = "Source"
        Me.txt_move_ratio.AcceptsReturn = True
        Me.txt_move_ratio.AutoSize = False
        Me.txt_move_ratio.BackColor = System.Drawing.SystemColors.Window
        Me.txt_move_ratio.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txt_move_ratio.Font = New System.Drawing.Font("Times New Roman", 9!)
        Me.txt_move_ratio.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txt_move_ratio.Location = New System.Drawing.Point(186, 44)
        Me.txt_move_ratio.MaxLength = 0
        Me.txt_move_ratio.Name = "txt_move_ratio"
        Me.txt_move_ratio.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txt_move_ratio.Size = New System.Drawing.Size(68, 22)
        Me.txt_move_ratio.TabIndex = 46
        Me.txt_move_ratio.Text = "Text1"
        Me.grp_Feedback_Src_1.BackColor = System.Drawing.SystemColors.Control
        Me.grp_Feedback_Src_1.Cursor = System.Windows.Forms.Cursors.Default
        Me.grp_Feedback_Src_1.Font = New System.Drawing.Font("Times New Roman", 9!)
        Me.grp_Feedback_Src_1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.grp_Feedback_Src_1.Location = New System.Drawing.Point(141, 25)
        Me.grp_Feedback_Src_1.Name = "grp_Feedback_Src_1"
        Me.grp_Feedback_Src_1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.grp_Feedback_Src_1.Size = New System.Drawing.Size(130, 19)
        Me.grp_Feedback_Src_1.TabIndex = 10
        Me.grp_Feedback_Src_1.TabStop = True
        Me.grp_Feedback_Src_1.Text = "Pulse Output (Interal)"
        Me.grp_Feedback_Src_0.BackColor = System.Drawing.SystemColors.Control
        Me.grp_Feedback_Src_0.Cursor = System.Windows.Forms.Cursors.Default
        Me.grp_Feedback_Src_0.Font = New System.Drawing.Font("Times New Roman", 9!)
        Me.grp_Feedback_Src_0.ForeColor = System.Drawing.SystemColors.ControlText
        Me.grp_Feedback_Src_0.Location = New System.Drawing.Point(8, 25)
        Me.grp_Feedback_Src_0.Name = "grp_Feedback_Src_0"
        Me.grp_Feedback_Src_0.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.grp_Feedback_Src_0.Size = New System.Drawing.Size(130, 19)
        Me.grp_Feedback_Src_0.TabIndex = 9
        Me.grp_Feedback_Src_0.TabStop = True
        Me.grp_Feedback_Src_0.Text = "Encoder (External )"
        Me.Label9.BackColor = System.Drawing.SystemColors.Control
        Me.Label9.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label9.Font = New System.Drawing.Font("Times New Roman", 9!)
        Me.Label9.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label9.Location = New System.Drawing.Point(6, 48)
        Me.Label9.Name = "Label9"
        Me.Label9.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label9.Size = New System.Drawing.Size(211, 22)
        Me.Label9.TabIndex = 47
        Me.Label9.Text = "Move Ratio (Feedback/Command) ="
        Me.grp_PLS_outmode.BackColor = System.Drawing.SystemColors.Control
        Me.grp_PLS_outmode.Controls.Add(Me.grp_PLS_outmode_7)
        Me.grp_PLS_outmode.Controls.Add(Me.grp_PLS_outmode_6)
        Me.grp_PLS_outmode.Controls.Add(Me.grp_PLS_outmode_5)
        Me.grp_PLS_outmode.Controls.Add(Me.grp_PLS_outmode_4)
        Me.grp_PLS_outmode.Controls.Add(Me.grp_PLS_outmode_3)
        Me.grp_PLS_outmode.Controls.Add(Me.grp_PLS_outmode_2)
        Me.grp_PLS_outmode.Controls.Add(Me.grp_PLS_outmode_1)
        Me.grp_PLS_outmode.Controls.Add(Me.grp_PLS_outmode_0)
        Me.grp_PLS_outmode.Font = New System.Drawing.Font("Times New Roman", 14.25!, CType(System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic, System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.grp_PLS_outmode.ForeColor = System.Drawing.SystemColors.Highlight
        Me.grp_PLS_outmode.Location = New System.Drawing.Point(8, 8)
        Me.grp_PLS_outmode.Name = "grp_PLS_outmode"
        Me.grp_PLS_outmode.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.grp_PLS_outmode.Size = New System.Drawing.Size(314, 224)
        Me.grp_PLS_outmode.TabIndex = 20
        Me.grp_PLS_outmode.TabStop = False
        Me.grp_PLS_outmode.Text = "Pulse Output Setting"
        Me.grp_PLS_outmode_7.BackColor = System.Drawing.SystemColors.Control
        Me.grp_PLS_outmode_7.Cursor = System.Windows.Forms.Cursors.Default
        Me.grp_PLS_outmode_7.Font = New System.Drawing.Font("Times New Roman", 9!)
        Me.grp_PLS_outmode_7.ForeColor = System.Drawing.SystemColors.ControlText
        Me.grp_PLS_outmode_7.Location = New System.Drawing.Point(8, 192)
        Me.grp_PLS_outmode_7.Name = "grp_PLS_outmode_7"
        Me.grp_PLS_outmode_7.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.grp_PLS_outmode_7.Size = New System.Drawing.Size(292, 24)
        Me.grp_PLS_outmode_7.TabIndex = 8
        Me.grp_PLS_outmode_7.TabStop = True
        Me.grp_PLS_outmode_7.Text = "A/B Phase Lagging"
        Me.grp_PLS_outmode_6.BackColor = System.Drawing.SystemColors.Control
        Me.grp_PLS_outmode_6.Cursor = System.Windows.Forms.Cursors.Default
        Me.grp_PLS_outmode_6.Font = New System.Drawing.Font("Times New Roman", 9!)
        Me.grp_PLS_outmode_6.ForeColor = System.Drawing.SystemColors.ControlText
        Me.grp_PLS_outmode_6.Location = New System.Drawing.Point(8, 168)
        Me.grp_PLS_outmode_6.Name = "grp_PLS_outmode_6"
        Me.grp_PLS_outmode_6.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.grp_PLS_outmode_6.Size = New System.Drawing.Size(292, 24)
        Me.grp_PLS_outmode_6.TabIndex = 7
        Me.grp_PLS_outmode_6.TabStop = True
        Me.grp_PLS_outmode_6.Text = "A/B Phase Leading"
        Me.grp_PLS_outmode_5.BackColor = System.Drawing.SystemColors.Control
        Me.grp_PLS_outmode_5.Cursor = System.Windows.Forms.Cursors.Default
        Me.grp_PLS_outmode_5.Font = New System.Drawing.Font("Times New Roman", 9!)
        Me.grp_PLS_outmode_5.ForeColor = System.Drawing.SystemColors.ControlText
        Me.grp_PLS_outmode_5.Location = New System.Drawing.Point(9, 144)
        Me.grp_PLS_outmode_5.Name = "grp_PLS_outmode_5"
        Me.grp_PLS_outmode_5.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.grp_PLS_outmode_5.Size = New System.Drawing.Size(292, 24)
        Me.grp_PLS_outmode_5.TabIndex = 6
        Me.grp_PLS_outmode_5.TabStop = True
        Me.grp_PLS_outmode_5.Text = "CW/CCW Rising edge"
        Me.grp_PLS_outmode_4.BackColor = System.Drawing.SystemColors.Control
        Me.grp_PLS_outmode_4.Cursor = System.Windows.Forms.Cursors.Default
        Me.grp_PLS_outmode_4.Font = New System.Drawing.Font("Times New Roman", 9!)
        Me.grp_PLS_outmode_4.ForeColor = System.Drawing.SystemColors.ControlText
        Me.grp_PLS_outmode_4.Location = New System.Drawing.Point(9, 120)
        Me.grp_PLS_outmode_4.Name = "grp_PLS_outmode_4"
        Me.grp_PLS_outmode_4.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.grp_PLS_outmode_4.Size = New System.Drawing.Size(286, 24)
        Me.grp_PLS_outmode_4.TabIndex = 5
        Me.grp_PLS_outmode_4.TabStop = True
        Me.grp_PLS_outmode_4.Text = "CW/CCW Falling edge"
        Me.grp_PLS_outmode_3.BackColor = System.Drawing.SystemColors.Control
        Me.grp_PLS_outmode_3.Cursor = System.Windows.Forms.Cursors.Default
        Me.grp_PLS_outmode_3.Font = New System.Drawing.Font("Times New Roman", 9!)
        Me.grp_PLS_outmode_3.ForeColor = System.Drawing.SystemColors.ControlText
        Me.grp_PLS_outmode_3.Location = New System.Drawing.Point(9, 96)
        Me.grp_PLS_outmode_3.Name = "grp_PLS_outmode_3"
        Me.grp_PLS_outmode_3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.grp_PLS_outmode_3.Size = New System.Drawing.Size(289, 24)
        Me.grp_PLS_outmode_3.TabIndex = 4
        Me.grp_PLS_outmode_3.TabStop = True
        Me.grp_PLS_outmode_3.Text = "OUT/DIR -- OUT is rising edge, DIR+ is low level"
        Me.grp_PLS_outmode_2.BackColor = System.Drawing.SystemColors.Control
        Me.grp_PLS_outmode_2.Cursor = System.Windows.Forms.Cursors.Default
        Me.grp_PLS_outmode_2.Font = New System.Drawing.Font("Times New Roman", 9!)
        Me.grp_PLS_outmode_2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.grp_PLS_outmode_2.Location = New System.Drawing.Point(9, 72)
        Me.grp_PLS_outmode_2.Name = "grp_PLS_outmode_2"
        Me.grp_PLS_outmode_2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.grp_PLS_outmode_2.Size = New System.Drawing.Size(292, 24)
        Me.grp_PLS_outmode_2.TabIndex = 3
        Me.grp_PLS_outmode_2.TabStop = True
        Me.grp_PLS_outmode_2.Text = "OUT/DIR -- OUT is falling edge, DIR+ is low level"
        Me.grp_PLS_outmode_1.BackColor = System.Drawing.SystemColors.Control
        Me.grp_PLS_outmode_1.Cursor = System.Windows.Forms.Cursors.Default
        Me.grp_PLS_outmode_1.Font = New System.Drawing.Font("Times New Roman", 9!)
        Me.grp_PLS_outmode_1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.grp_PLS_outmode_1.Location = New System.Drawing.Point(9, 48)
        Me.grp_PLS_outmode_1.Name = "grp_PLS_outmode_1"
        Me.grp_PLS_outmode_1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.grp_PLS_outmode_1.Size = New System.Drawing.Size(283, 24)
        Me.grp_PLS_outmode_1.TabIndex = 2
        Me.grp_PLS_outmode_1.TabStop = True
        Me.grp_PLS_outmode_1.Text = "OUT/DIR -- OUT is rising edge, DIR+ is high level"
        Me.grp_PLS_outmode_0.BackColor = System.Drawing.SystemColors.Control
        Me.grp_PLS_outmode_0.Cursor = System.Windows.Forms.Cursors.Default
        Me.grp_PLS_outmode_0.Font = New System.Drawing.Font("Times New Roman", 9!)
        Me.grp_PLS_outmode_0.ForeColor = System.Drawing.SystemColors.ControlText
        Me.grp_PLS_outmode_0.Location = New System.Drawing.Point(9, 24)
        Me.grp_PLS_outmode_0.Name = "grp_PLS_outmode_0"
        Me.grp_PLS_outmode_0.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.grp_PLS_outmode_0.Size = New System.Drawing.Size(287, 24)
        Me.grp_PLS_outmode_0.TabIndex = 1
        Me.grp_PLS_outmode_0.TabStop = True
        Me.grp_PLS_outmode_0.Text = "OUT/DIR -- OUT is falling edge, DIR+ is high level"
        Me.Configurate_Card_Label.BackColor = System.Drawing.SystemColors.Control
        Me.Configurate_Card_Label.Cursor = System.Windows.Forms.Cursors.Default
        Me.Configurate_Card_Label.Font = New System.Drawing.Font("Times New Roman", 18.0!, CType(System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic, System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Configurate_Card_Label.ForeColor = System.Drawing.SystemColors.Desktop
        Me.Configurate_Card_Label.Location = New System.Drawing.Point(157, 5)
        Me.Configurate_Card_Label.Name = "Configurate_Card_Label"
        Me.Configurate_Card_Label.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Configurate_Card_Label.Size = New System.Drawing.Size(240, 38)
        Me.Configurate_Card_Label.TabIndex = 86
        Me.Configurate_Card_Label.Text = "Card no : Card 0 "
        Me.Configurate_Axis_Label.BackColor = System.Drawing.SystemColors.Control
        Me.Configurate_Axis_Label.Cursor = System.Windows.Forms.Cursors.Default
        Me.Configurate_Axis_Label.Font = New System.Drawing.Font("Times New Roman", 18.0!, CType(System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic, System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Configurate_Axis_Label.ForeColor = System.Drawing.SystemColors.Desktop
        Me.Configurate_Axis_Label.Location = New System.Drawing.Point(405, 5)
        Me.Configurate_Axis_Label.Name = "Configurate_Axis_Label"
        Me.Configurate_Axis_Label.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Configurate_Axis_Label.Size = New System.Drawing.Size(240, 38)
        Me.Configurate_Axis_Label.TabIndex = 85
        Me.Configurate_Axis_Label.Text = "Axis no : Axis 0 "
        Me.Label1.BackColor = System.Drawing.SystemColors.Control
        Me.Label1.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label1.Font = New System.Drawing.Font("Times New Roman", 18.0!, CType(System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic, System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.ForeColor = System.Drawing.SystemColors.Desktop
        Me.Label1.Location = New System.Drawing.Point(13, 5)
        Me.Label1.Name = "Label1"
        Me.Label1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label1.Size = New System.Drawing.Size(112, 39)
        Me.Label1.TabIndex = 84
        Me.Label1.Text = "PCI-8174"
		Me.AutoScaleBaseSize = New System.Drawing.Size(6, 14)
		Me.AutoScroll = True
		Me.ClientSize = New System.Drawing.Size(754, 626)
		Me.ControlBox = False
		Me.Controls.Add(Me.Next_Axis)
		Me.Controls.Add(Me.Save_Config)
        Me.Controls.Add(Me.Close_Renamed)
		Me.Controls.Add(Me.TabControl1)
		Me.Controls.Add(Me.Configurate_Card_Label)
		Me.Controls.Add(Me.Configurate_Axis_Label)
		Me.Controls.Add(Me.Label1)
		Me.Controls.Add(Me.Frame9)
		Me.Controls.Add(Me.Next_Card)
		Me.Font = New System.Drawing.Font("Arial", 9!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedToolWindow
		Me.Location = New System.Drawing.Point(260, 0)
		Me.MaximizeBox = False
		Me.MinimizeBox = False
		Me.Name = "Config74"
		Me.StartPosition = System.Windows.Forms.FormStartPosition.Manual
		Me.Text = "Configuration"
		Me.Frame9.ResumeLayout(False)
		CType(Me.DBoolean4, System.ComponentModel.ISupportInitialize).EndInit()
		Me.TabControl1.ResumeLayout(False)
		Me.IO_Config_1.ResumeLayout(False)
		Me.Frame13.ResumeLayout(False)
		Me._Frame3_5.ResumeLayout(False)
		Me.grp_ERC_Pulse_Width.ResumeLayout(False)
		Me.grp_erc_logic.ResumeLayout(False)
		Me.grp_erc_mode.ResumeLayout(False)
		Me._Frame3_1.ResumeLayout(False)
		Me.grp_inp_logic.ResumeLayout(False)
		Me.grp_inp_enable.ResumeLayout(False)
		Me._Frame3_0.ResumeLayout(False)
		Me.grp_alm_mode.ResumeLayout(False)
		Me.grp_alm_logic.ResumeLayout(False)
		Me.Frame5.ResumeLayout(False)
		Me._Frame3_4.ResumeLayout(False)
		Me.grp_EZ_logic.ResumeLayout(False)
		Me._Frame3_3.ResumeLayout(False)
		Me.grp_org_logic.ResumeLayout(False)
		Me._Frame3_2.ResumeLayout(False)
		Me.grp_Hardware_EL_Mode.ResumeLayout(False)
		Me.grp_el_enable.ResumeLayout(False)
		Me.grp_set_Soft_Limit_mode.ResumeLayout(False)
		Me.GroupBox6.ResumeLayout(False)
		Me.grp_LIMIT_Logic.ResumeLayout(False)
		Me.IO_Config_2.ResumeLayout(False)
		Me.GroupBox3.ResumeLayout(False)
		Me.GroupBox1.ResumeLayout(False)
		Me.grp_ltc_src.ResumeLayout(False)
		Me.grp_ltc_logic.ResumeLayout(False)
		Me.GroupBox2.ResumeLayout(False)
		Me.grp_pcs_logic.ResumeLayout(False)
		Me.GroupBox11.ResumeLayout(False)
		Me.grp_sd_enable.ResumeLayout(False)
		Me.grp_sd_latch.ResumeLayout(False)
		Me.grp_sd_logic.ResumeLayout(False)
		Me.grp_sd_mode.ResumeLayout(False)
		Me.GroupBox7.ResumeLayout(False)
		Me.GroupBox4.ResumeLayout(False)
		Me.grp_pin23_Select.ResumeLayout(False)
		Me.INT_Config.ResumeLayout(False)
		Me.Frame14.ResumeLayout(False)
		Me.grp_PLS_logic.ResumeLayout(False)
		Me.grp_PLS_Iptmode.ResumeLayout(False)
		Me.grp_Feedback_Src.ResumeLayout(False)
		Me.grp_PLS_outmode.ResumeLayout(False)
		Me.ResumeLayout(False)

	End Sub
End Class
