Option Strict Off
Option Explicit On

Partial Friend Class Config54
	Inherits System.Windows.Forms.Form
#Region "Windows Form Designer generated code "
	<System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
		Me.components = New System.ComponentModel.Container()
		Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(Config54))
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
		Me.grp_chk_int_factor = New System.Windows.Forms.GroupBox()
		Me.grp_chk_int_factor_0 = New System.Windows.Forms.CheckBox()
		Me.grp_chk_int_factor_1 = New System.Windows.Forms.CheckBox()
		Me.grp_chk_int_factor_2 = New System.Windows.Forms.CheckBox()
		Me.grp_chk_int_factor_3 = New System.Windows.Forms.CheckBox()
		Me.grp_chk_int_factor_4 = New System.Windows.Forms.CheckBox()
		Me.grp_chk_int_factor_5 = New System.Windows.Forms.CheckBox()
		Me.grp_chk_int_factor_6 = New System.Windows.Forms.CheckBox()
		Me.grp_chk_int_factor_7 = New System.Windows.Forms.CheckBox()
		Me.grp_chk_int_factor_8 = New System.Windows.Forms.CheckBox()
		Me.grp_chk_int_factor_9 = New System.Windows.Forms.CheckBox()
		Me.grp_chk_int_factor_10 = New System.Windows.Forms.CheckBox()
		Me.grp_chk_int_factor_11 = New System.Windows.Forms.CheckBox()
		Me.grp_chk_int_factor_12 = New System.Windows.Forms.CheckBox()
		Me._Label3_0 = New System.Windows.Forms.Label()
		Me._Label3_1 = New System.Windows.Forms.Label()
		Me._Label3_2 = New System.Windows.Forms.Label()
		Me._Label3_3 = New System.Windows.Forms.Label()
		Me._Label3_4 = New System.Windows.Forms.Label()
		Me._Label3_5 = New System.Windows.Forms.Label()
		Me._Label3_6 = New System.Windows.Forms.Label()
		Me._Label3_7 = New System.Windows.Forms.Label()
		Me._Label3_8 = New System.Windows.Forms.Label()
		Me._Label3_9 = New System.Windows.Forms.Label()
		Me._Label3_10 = New System.Windows.Forms.Label()
		Me._Label3_11 = New System.Windows.Forms.Label()
		Me._Label3_12 = New System.Windows.Forms.Label()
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
		Me.grp_chk_int_factor.SuspendLayout()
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
		Me.DBoolean4.OcxState = CType(resources.GetObject("DBoolean4.OcxState"), System.Windows.Forms.AxHost.State)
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
		InitializeComponentPart2()
		InitializeComponentPart3()
		InitializeComponentPart4()
	End Sub
#End Region
End Class
