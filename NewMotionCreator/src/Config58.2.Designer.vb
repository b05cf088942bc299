Partial Class Config58
    Inherits System.Windows.Forms.Form

    Public WithEvents grp_erc_logic_0 As System.Windows.Forms.RadioButton
    Friend WithEvents grp_erc_mode As System.Windows.Forms.GroupBox
    Public WithEvents grp_erc_mode_0 As System.Windows.Forms.RadioButton
    Public WithEvents grp_erc_mode_1 As System.Windows.Forms.RadioButton
    Public WithEvents grp_erc_mode_2 As System.Windows.Forms.RadioButton
    Public WithEvents grp_erc_mode_3 As System.Windows.Forms.RadioButton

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
		Me.Timer1 = New System.Windows.Forms.Timer(Me.components)
		Me.Next_Card = New System.Windows.Forms.Button()
		Me.Next_Axis = New System.Windows.Forms.Button()
		Me.Save_Config = New System.Windows.Forms.Button()
		Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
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
		Me.grp_gpio_logic = New System.Windows.Forms.GroupBox()
		Me.Set_gpio_input_logic = New System.Windows.Forms.GroupBox()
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
		Me.TabControl1.SuspendLayout()
		Me.IO_Config_1.SuspendLayout()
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
		Me.Frame9.SuspendLayout()
		CType(Me.DBoolean4, System.ComponentModel.ISupportInitialize).BeginInit()
		Me.SuspendLayout()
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
		Me.grp_ERC_Pulse_Width_5.BackColor = System.Drawing.SystemColors.Control
		Me.grp_ERC_Pulse_Width_5.Cursor = System.Windows.Forms.Cursors.Default
		Me.grp_ERC_Pulse_Width_5.Font = New System.Drawing.Font("Times New Roman", 9.0!)
		Me.grp_ERC_Pulse_Width_5.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Frame5.BackColor = System.Drawing.SystemColors.Control
		Me.Frame5.Controls.Add(Me._Frame3_4)
		Me.Frame5.Controls.Add(Me._Frame3_3)
		Me.Frame5.Controls.Add(Me._Frame3_2)
		Me.Frame5.Font = New System.Drawing.Font("Times New Roman", 14.25!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Frame5.ForeColor = System.Drawing.SystemColors.Highlight
		Me.Frame5.Location = New System.Drawing.Point(296, 8)
		Me.Frame5.Name = "Frame5"
		Me.Frame5.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Frame5.Size = New System.Drawing.Size(279, 496)
		Me.Frame5.TabIndex = 31
		Me.Frame5.TabStop = False
		Me.Frame5.Text = "Mech Signal"
		Me._Frame3_4.BackColor = System.Drawing.SystemColors.Control
		Me._Frame3_4.Controls.Add(Me.grp_EZ_logic)
		Me._Frame3_4.Font = New System.Drawing.Font("Times New Roman", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me._Frame3_4.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(128, Byte), Integer))
		Me._Frame3_4.Location = New System.Drawing.Point(8, 416)
		Me._Frame3_4.Name = "_Frame3_4"
		Me._Frame3_4.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._Frame3_4.Size = New System.Drawing.Size(264, 72)
		Me._Frame3_4.TabIndex = 59
		Me._Frame3_4.TabStop = False
		Me._Frame3_4.Text = "EZ"
		Me.grp_EZ_logic.BackColor = System.Drawing.SystemColors.Control
		Me.grp_EZ_logic.Controls.Add(Me.grp_EZ_logic_1)
		Me.grp_EZ_logic.Controls.Add(Me.grp_EZ_logic_0)
		Me.grp_EZ_logic.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.grp_EZ_logic.ForeColor = System.Drawing.SystemColors.ControlText
		Me.grp_EZ_logic.Location = New System.Drawing.Point(8, 17)
		Me.grp_EZ_logic.Name = "grp_EZ_logic"
		Me.grp_EZ_logic.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.grp_EZ_logic.Size = New System.Drawing.Size(248, 47)
		Me.grp_EZ_logic.TabIndex = 54
		Me.grp_EZ_logic.TabStop = False
		Me.grp_EZ_logic.Text = "Logic"
		Me.grp_EZ_logic_1.BackColor = System.Drawing.SystemColors.Control
		Me.grp_EZ_logic_1.Cursor = System.Windows.Forms.Cursors.Default
		Me.grp_EZ_logic_1.Font = New System.Drawing.Font("Times New Roman", 9.0!)
		Me.grp_EZ_logic_1.ForeColor = System.Drawing.SystemColors.ControlText
		Me.grp_EZ_logic_1.Location = New System.Drawing.Point(120, 16)
		Me.grp_EZ_logic_1.Name = "grp_EZ_logic_1"
		Me.grp_EZ_logic_1.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.grp_EZ_logic_1.Size = New System.Drawing.Size(88, 18)
		Me.grp_EZ_logic_1.TabIndex = 56
		Me.grp_EZ_logic_1.TabStop = True
		Me.grp_EZ_logic_1.Text = "Active High"
		Me.grp_EZ_logic_0.BackColor = System.Drawing.SystemColors.Control
		Me.grp_EZ_logic_0.Cursor = System.Windows.Forms.Cursors.Default
		Me.grp_EZ_logic_0.Font = New System.Drawing.Font("Times New Roman", 9.0!)
		Me.grp_EZ_logic_0.ForeColor = System.Drawing.SystemColors.ControlText
		Me.grp_EZ_logic_0.Location = New System.Drawing.Point(16, 16)
		Me.grp_EZ_logic_0.Name = "grp_EZ_logic_0"
		Me.grp_EZ_logic_0.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.grp_EZ_logic_0.Size = New System.Drawing.Size(82, 19)
		Me.grp_EZ_logic_0.TabIndex = 55
		Me.grp_EZ_logic_0.TabStop = True
		Me.grp_EZ_logic_0.Text = "Active Low"
		Me._Frame3_3.BackColor = System.Drawing.SystemColors.Control
		Me._Frame3_3.Controls.Add(Me.grp_org_logic)
		Me._Frame3_3.Font = New System.Drawing.Font("Times New Roman", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me._Frame3_3.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(128, Byte), Integer))
		Me._Frame3_3.Location = New System.Drawing.Point(8, 352)
		Me._Frame3_3.Name = "_Frame3_3"
		Me._Frame3_3.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._Frame3_3.Size = New System.Drawing.Size(264, 64)
		Me._Frame3_3.TabIndex = 58
		Me._Frame3_3.TabStop = False
		Me._Frame3_3.Text = "ORG"
		Me.grp_org_logic.BackColor = System.Drawing.SystemColors.Control
		Me.grp_org_logic.Controls.Add(Me.grp_org_logic_1)
		Me.grp_org_logic.Controls.Add(Me.grp_org_logic_0)
		Me.grp_org_logic.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.grp_org_logic.ForeColor = System.Drawing.SystemColors.ControlText
		Me.grp_org_logic.Location = New System.Drawing.Point(8, 16)
		Me.grp_org_logic.Name = "grp_org_logic"
		Me.grp_org_logic.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.grp_org_logic.Size = New System.Drawing.Size(248, 40)
		Me.grp_org_logic.TabIndex = 50
		Me.grp_org_logic.TabStop = False
		Me.grp_org_logic.Text = "Logic"
		Me.grp_org_logic_1.BackColor = System.Drawing.SystemColors.Control
		Me.grp_org_logic_1.Cursor = System.Windows.Forms.Cursors.Default
		Me.grp_org_logic_1.Font = New System.Drawing.Font("Times New Roman", 9.0!)
		Me.grp_org_logic_1.ForeColor = System.Drawing.SystemColors.ControlText
		Me.grp_org_logic_1.Location = New System.Drawing.Point(120, 16)
		Me.grp_org_logic_1.Name = "grp_org_logic_1"
		Me.grp_org_logic_1.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.grp_org_logic_1.Size = New System.Drawing.Size(88, 15)
		Me.grp_org_logic_1.TabIndex = 52
		Me.grp_org_logic_1.TabStop = True
		Me.grp_org_logic_1.Text = "Active High"
		Me.grp_org_logic_0.BackColor = System.Drawing.SystemColors.Control
		Me.grp_org_logic_0.Cursor = System.Windows.Forms.Cursors.Default
		Me.grp_org_logic_0.Font = New System.Drawing.Font("Times New Roman", 9.0!)
		Me.grp_org_logic_0.ForeColor = System.Drawing.SystemColors.ControlText
		Me.grp_org_logic_0.Location = New System.Drawing.Point(16, 16)
		Me.grp_org_logic_0.Name = "grp_org_logic_0"
		Me.grp_org_logic_0.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.grp_org_logic_0.Size = New System.Drawing.Size(87, 15)
		Me.grp_org_logic_0.TabIndex = 51
		Me.grp_org_logic_0.TabStop = True
		Me.grp_org_logic_0.Text = "Active Low"
		Me._Frame3_2.BackColor = System.Drawing.SystemColors.Control
		Me._Frame3_2.Controls.Add(Me.grp_Hardware_EL_Mode)
		Me._Frame3_2.Controls.Add(Me.grp_el_enable)
		Me._Frame3_2.Controls.Add(Me.GroupBox6)
		Me._Frame3_2.Controls.Add(Me.grp_LIMIT_Logic)
		Me._Frame3_2.Font = New System.Drawing.Font("Times New Roman", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me._Frame3_2.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(128, Byte), Integer))
		Me._Frame3_2.Location = New System.Drawing.Point(8, 24)
		Me._Frame3_2.Name = "_Frame3_2"
		Me._Frame3_2.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._Frame3_2.Size = New System.Drawing.Size(264, 328)
		Me._Frame3_2.TabIndex = 45
		Me._Frame3_2.TabStop = False
		Me._Frame3_2.Text = "EL"
		Me.grp_Hardware_EL_Mode.BackColor = System.Drawing.SystemColors.Control
		Me.grp_Hardware_EL_Mode.Controls.Add(Me.set_Hardware_Limit_mode_1)
		Me.grp_Hardware_EL_Mode.Controls.Add(Me.set_Hardware_Limit_mode_0)
		Me.grp_Hardware_EL_Mode.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold)
		Me.grp_Hardware_EL_Mode.ForeColor = System.Drawing.SystemColors.ControlText
		Me.grp_Hardware_EL_Mode.Location = New System.Drawing.Point(8, 56)
		Me.grp_Hardware_EL_Mode.Name = "grp_Hardware_EL_Mode"
		Me.grp_Hardware_EL_Mode.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.grp_Hardware_EL_Mode.Size = New System.Drawing.Size(248, 56)
		Me.grp_Hardware_EL_Mode.TabIndex = 53
		Me.grp_Hardware_EL_Mode.TabStop = False
		Me.grp_Hardware_EL_Mode.Text = "Action"
		Me.set_Hardware_Limit_mode_1.BackColor = System.Drawing.SystemColors.Control
		Me.set_Hardware_Limit_mode_1.Cursor = System.Windows.Forms.Cursors.Default
		Me.set_Hardware_Limit_mode_1.Font = New System.Drawing.Font("Times New Roman", 9.0!)
		Me.set_Hardware_Limit_mode_1.ForeColor = System.Drawing.SystemColors.ControlText
		Me.set_Hardware_Limit_mode_1.Location = New System.Drawing.Point(16, 32)
		Me.set_Hardware_Limit_mode_1.Name = "set_Hardware_Limit_mode_1"
		Me.set_Hardware_Limit_mode_1.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.set_Hardware_Limit_mode_1.Size = New System.Drawing.Size(208, 18)
		Me.set_Hardware_Limit_mode_1.TabIndex = 14
		Me.set_Hardware_Limit_mode_1.TabStop = True
		Me.set_Hardware_Limit_mode_1.Text = "Slow then stop"
		Me.set_Hardware_Limit_mode_0.BackColor = System.Drawing.SystemColors.Control
		Me.set_Hardware_Limit_mode_0.Cursor = System.Windows.Forms.Cursors.Default
		Me.set_Hardware_Limit_mode_0.Font = New System.Drawing.Font("Times New Roman", 9.0!)
		Me.set_Hardware_Limit_mode_0.ForeColor = System.Drawing.SystemColors.ControlText
		Me.set_Hardware_Limit_mode_0.Location = New System.Drawing.Point(16, 16)
		Me.set_Hardware_Limit_mode_0.Name = "set_Hardware_Limit_mode_0"
		Me.set_Hardware_Limit_mode_0.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.set_Hardware_Limit_mode_0.Size = New System.Drawing.Size(207, 18)
		Me.set_Hardware_Limit_mode_0.TabIndex = 13
		Me.set_Hardware_Limit_mode_0.TabStop = True
		Me.set_Hardware_Limit_mode_0.Text = "Stop immediately"
		Me.grp_el_enable.BackColor = System.Drawing.SystemColors.Control
		Me.grp_el_enable.Controls.Add(Me.grp_set_Soft_Limit_mode)
		Me.grp_el_enable.Controls.Add(Me.grp_el_enable_1)
		Me.grp_el_enable.Controls.Add(Me.grp_el_enable_0)
		Me.grp_el_enable.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.grp_el_enable.ForeColor = System.Drawing.SystemColors.ControlText
		Me.grp_el_enable.Location = New System.Drawing.Point(8, 120)
		Me.grp_el_enable.Name = "grp_el_enable"
		Me.grp_el_enable.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.grp_el_enable.Size = New System.Drawing.Size(248, 128)
		Me.grp_el_enable.TabIndex = 48
		Me.grp_el_enable.TabStop = False
		Me.grp_el_enable.Text = "Enable/Disable SoftLimit"
		Me.grp_set_Soft_Limit_mode.BackColor = System.Drawing.SystemColors.Control
		Me.grp_set_Soft_Limit_mode.Controls.Add(Me.set_Soft_Limit_mode_2)
		Me.grp_set_Soft_Limit_mode.Controls.Add(Me.set_Soft_Limit_mode_1)
		Me.grp_set_Soft_Limit_mode.Controls.Add(Me.set_Soft_Limit_mode_0)
		Me.grp_set_Soft_Limit_mode.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold)
		Me.grp_set_Soft_Limit_mode.ForeColor = System.Drawing.SystemColors.ControlText
		Me.grp_set_Soft_Limit_mode.Location = New System.Drawing.Point(8, 40)
		Me.grp_set_Soft_Limit_mode.Name = "grp_set_Soft_Limit_mode"
		Me.grp_set_Soft_Limit_mode.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.grp_set_Soft_Limit_mode.Size = New System.Drawing.Size(232, 80)
		Me.grp_set_Soft_Limit_mode.TabIndex = 52
		Me.grp_set_Soft_Limit_mode.TabStop = False
		Me.grp_set_Soft_Limit_mode.Text = "SoftLimit Action"
		Me.set_Soft_Limit_mode_2.BackColor = System.Drawing.SystemColors.Control
		Me.set_Soft_Limit_mode_2.Cursor = System.Windows.Forms.Cursors.Default
		Me.set_Soft_Limit_mode_2.Font = New System.Drawing.Font("Times New Roman", 9.0!)
		Me.set_Soft_Limit_mode_2.ForeColor = System.Drawing.SystemColors.ControlText
		Me.set_Soft_Limit_mode_2.Location = New System.Drawing.Point(8, 54)
		Me.set_Soft_Limit_mode_2.Name = "set_Soft_Limit_mode_2"
		Me.set_Soft_Limit_mode_2.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.set_Soft_Limit_mode_2.Size = New System.Drawing.Size(208, 18)
		Me.set_Soft_Limit_mode_2.TabIndex = 14
		Me.set_Soft_Limit_mode_2.TabStop = True
		Me.set_Soft_Limit_mode_2.Text = "Slow then stop"
		Me.set_Soft_Limit_mode_1.BackColor = System.Drawing.SystemColors.Control
		Me.set_Soft_Limit_mode_1.Cursor = System.Windows.Forms.Cursors.Default
		Me.set_Soft_Limit_mode_1.Font = New System.Drawing.Font("Times New Roman", 9.0!)
		Me.set_Soft_Limit_mode_1.ForeColor = System.Drawing.SystemColors.ControlText
		Me.set_Soft_Limit_mode_1.Location = New System.Drawing.Point(8, 34)
		Me.set_Soft_Limit_mode_1.Name = "set_Soft_Limit_mode_1"
		Me.set_Soft_Limit_mode_1.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.set_Soft_Limit_mode_1.Size = New System.Drawing.Size(207, 18)
		Me.set_Soft_Limit_mode_1.TabIndex = 13
		Me.set_Soft_Limit_mode_1.TabStop = True
		Me.set_Soft_Limit_mode_1.Text = "Stop immediately"
		Me.set_Soft_Limit_mode_0.BackColor = System.Drawing.SystemColors.Control
		Me.set_Soft_Limit_mode_0.Cursor = System.Windows.Forms.Cursors.Default
		Me.set_Soft_Limit_mode_0.Font = New System.Drawing.Font("Times New Roman", 9.0!)
		Me.set_Soft_Limit_mode_0.ForeColor = System.Drawing.SystemColors.ControlText
		Me.set_Soft_Limit_mode_0.Location = New System.Drawing.Point(8, 16)
		Me.set_Soft_Limit_mode_0.Name = "set_Soft_Limit_mode_0"
		Me.set_Soft_Limit_mode_0.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.set_Soft_Limit_mode_0.Size = New System.Drawing.Size(207, 18)
		Me.set_Soft_Limit_mode_0.TabIndex = 12
		Me.set_Soft_Limit_mode_0.TabStop = True
		Me.set_Soft_Limit_mode_0.Text = "Interupt only if INT factor is set"
		Me.grp_el_enable_1.BackColor = System.Drawing.SystemColors.Control
		Me.grp_el_enable_1.Cursor = System.Windows.Forms.Cursors.Default
		Me.grp_el_enable_1.Font = New System.Drawing.Font("Times New Roman", 9.0!)
		Me.grp_el_enable_1.ForeColor = System.Drawing.SystemColors.ControlText
		Me.grp_el_enable_1.Location = New System.Drawing.Point(104, 21)
		Me.grp_el_enable_1.Name = "grp_el_enable_1"
		Me.grp_el_enable_1.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.grp_el_enable_1.Size = New System.Drawing.Size(100, 18)
		Me.grp_el_enable_1.TabIndex = 41
		Me.grp_el_enable_1.TabStop = True
		Me.grp_el_enable_1.Text = "Enable_EL"
		Me.grp_el_enable_0.BackColor = System.Drawing.SystemColors.Control
		Me.grp_el_enable_0.Cursor = System.Windows.Forms.Cursors.Default
		Me.grp_el_enable_0.Font = New System.Drawing.Font("Times New Roman", 9.0!)
		Me.grp_el_enable_0.ForeColor = System.Drawing.SystemColors.ControlText
		Me.grp_el_enable_0.Location = New System.Drawing.Point(16, 21)
		Me.grp_el_enable_0.Name = "grp_el_enable_0"
		Me.grp_el_enable_0.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.grp_el_enable_0.Size = New System.Drawing.Size(100, 18)
		Me.grp_el_enable_0.TabIndex = 40
		Me.grp_el_enable_0.TabStop = True
		Me.grp_el_enable_0.Text = "Disable_EL"
		Me.GroupBox6.BackColor = System.Drawing.SystemColors.Control
		Me.GroupBox6.Controls.Add(Me.set_soft_NEG_Limit)
		Me.GroupBox6.Controls.Add(Me.Label3)
		Me.GroupBox6.Controls.Add(Me.set_soft_PLUS_Limit)
		Me.GroupBox6.Controls.Add(Me.Label2)
		Me.GroupBox6.Font = New System.Drawing.Font("Times New Roman", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.GroupBox6.ForeColor = System.Drawing.SystemColors.ControlText
		Me.GroupBox6.Location = New System.Drawing.Point(8, 248)
		Me.GroupBox6.Name = "GroupBox6"
		Me.GroupBox6.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.GroupBox6.Size = New System.Drawing.Size(248, 72)
		Me.GroupBox6.TabIndex = 47
		Me.GroupBox6.TabStop = False
		Me.GroupBox6.Text = "Soft_limit"
		Me.set_soft_NEG_Limit.AcceptsReturn = True
		Me.set_soft_NEG_Limit.AutoSize = False
		Me.set_soft_NEG_Limit.BackColor = System.Drawing.SystemColors.Window
		Me.set_soft_NEG_Limit.Cursor = System.Windows.Forms.Cursors.IBeam
		Me.set_soft_NEG_Limit.Font = New System.Drawing.Font("Times New Roman", 9.0!)
		Me.set_soft_NEG_Limit.ForeColor = System.Drawing.SystemColors.WindowText
		Me.set_soft_NEG_Limit.Location = New System.Drawing.Point(104, 40)
		Me.set_soft_NEG_Limit.MaxLength = 0
		Me.set_soft_NEG_Limit.Name = "set_soft_NEG_Limit"
		Me.set_soft_NEG_Limit.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.set_soft_NEG_Limit.Size = New System.Drawing.Size(80, 24)
		Me.set_soft_NEG_Limit.TabIndex = 48
		Me.set_soft_NEG_Limit.Text = "0"
		Me.Label3.BackColor = System.Drawing.SystemColors.Control
		Me.Label3.Cursor = System.Windows.Forms.Cursors.Default
		Me.Label3.Font = New System.Drawing.Font("Times New Roman", 9.0!)
		Me.Label3.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Label3.Location = New System.Drawing.Point(16, 48)
		Me.Label3.Name = "Label3"
		Me.Label3.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Label3.Size = New System.Drawing.Size(83, 16)
		Me.Label3.TabIndex = 49
		Me.Label3.Text = "NEG_Limit ="
		Me.set_soft_PLUS_Limit.AcceptsReturn = True
		Me.set_soft_PLUS_Limit.AutoSize = False
		Me.set_soft_PLUS_Limit.BackColor = System.Drawing.SystemColors.Window
		Me.set_soft_PLUS_Limit.Cursor = System.Windows.Forms.Cursors.IBeam
		Me.set_soft_PLUS_Limit.Font = New System.Drawing.Font("Times New Roman", 9.0!)
		Me.set_soft_PLUS_Limit.ForeColor = System.Drawing.SystemColors.WindowText
		Me.set_soft_PLUS_Limit.Location = New System.Drawing.Point(104, 16)
		Me.set_soft_PLUS_Limit.MaxLength = 0
		Me.set_soft_PLUS_Limit.Name = "set_soft_PLUS_Limit"
		Me.set_soft_PLUS_Limit.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.set_soft_PLUS_Limit.Size = New System.Drawing.Size(80, 22)
		Me.set_soft_PLUS_Limit.TabIndex = 46
		Me.set_soft_PLUS_Limit.Text = "0"
		Me.Label2.BackColor = System.Drawing.SystemColors.Control
		Me.Label2.Cursor = System.Windows.Forms.Cursors.Default
		Me.Label2.Font = New System.Drawing.Font("Times New Roman", 9.0!)
		Me.Label2.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Label2.Location = New System.Drawing.Point(16, 24)
		Me.Label2.Name = "Label2"
		Me.Label2.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Label2.Size = New System.Drawing.Size(90, 16)
		Me.Label2.TabIndex = 47
		Me.Label2.Text = "PLUS_Limit ="
		Me.grp_LIMIT_Logic.BackColor = System.Drawing.SystemColors.Control
		Me.grp_LIMIT_Logic.Controls.Add(Me.grp_LIMIT_Logic_1)
		Me.grp_LIMIT_Logic.Controls.Add(Me.grp_LIMIT_Logic_0)
		Me.grp_LIMIT_Logic.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.grp_LIMIT_Logic.ForeColor = System.Drawing.SystemColors.ControlText
		Me.grp_LIMIT_Logic.Location = New System.Drawing.Point(8, 16)
		Me.grp_LIMIT_Logic.Name = "grp_LIMIT_Logic"
		Me.grp_LIMIT_Logic.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.grp_LIMIT_Logic.Size = New System.Drawing.Size(248, 40)
		Me.grp_LIMIT_Logic.TabIndex = 46
		Me.grp_LIMIT_Logic.TabStop = False
		Me.grp_LIMIT_Logic.Text = "Logic"
		Me.grp_LIMIT_Logic_1.BackColor = System.Drawing.SystemColors.Control
		Me.grp_LIMIT_Logic_1.Cursor = System.Windows.Forms.Cursors.Default
		Me.grp_LIMIT_Logic_1.Font = New System.Drawing.Font("Times New Roman", 9.0!)
		Me.grp_LIMIT_Logic_1.ForeColor = System.Drawing.SystemColors.ControlText
		Me.grp_LIMIT_Logic_1.Location = New System.Drawing.Point(120, 16)
		Me.grp_LIMIT_Logic_1.Name = "grp_LIMIT_Logic_1"
		Me.grp_LIMIT_Logic_1.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.grp_LIMIT_Logic_1.Size = New System.Drawing.Size(100, 19)
		Me.grp_LIMIT_Logic_1.TabIndex = 48
		Me.grp_LIMIT_Logic_1.TabStop = True
		Me.grp_LIMIT_Logic_1.Text = "Active high"
		Me.grp_LIMIT_Logic_0.BackColor = System.Drawing.SystemColors.Control
		Me.grp_LIMIT_Logic_0.Cursor = System.Windows.Forms.Cursors.Default
		Me.grp_LIMIT_Logic_0.Font = New System.Drawing.Font("Times New Roman", 9.0!)
		Me.grp_LIMIT_Logic_0.ForeColor = System.Drawing.SystemColors.ControlText
		Me.grp_LIMIT_Logic_0.Location = New System.Drawing.Point(16, 16)
		Me.grp_LIMIT_Logic_0.Name = "grp_LIMIT_Logic_0"
		Me.grp_LIMIT_Logic_0.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.grp_LIMIT_Logic_0.Size = New System.Drawing.Size(103, 19)
		Me.grp_LIMIT_Logic_0.TabIndex = 47
		Me.grp_LIMIT_Logic_0.TabStop = True
		Me.grp_LIMIT_Logic_0.Text = "Active Low"
		Me.IO_Config_2.Visible = False
		Me.INT_Config.Visible = False
		InitializeComponentPart2()
		InitializeComponentPart3()
		InitializeComponentPart4()
	End Sub
End Class
