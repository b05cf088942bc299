<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> Partial Friend Class Config64
    Inherits System.Windows.Forms.Form
    Private components As System.ComponentModel.IContainer
    ''' <summary>
    ''' Runs before InitializeComponent: while DefInstance builds this form, the form is already the
    ''' default instance, so handlers raised by InitializeComponent do not build another one.
    ''' </summary>
    Dim m_DefInstanceSet As Boolean = SetDefInstance()
    Private Function SetDefInstance() As Boolean
        If m_InitializingDefInstance Then m_vb6FormDefInstance = Me
        Return True
    End Function
    Public WithEvents Save_Config As System.Windows.Forms.Button
    Public WithEvents Close_Renamed As System.Windows.Forms.Button

    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Me.Timer1 = New System.Windows.Forms.Timer(Me.components)
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Configurate_Card_Label = New System.Windows.Forms.Label()
        Me.Configurate_Axis_Label = New System.Windows.Forms.Label()
        Me.TabControl1 = New System.Windows.Forms.TabControl()
        Me.IO_Config = New System.Windows.Forms.TabPage()
        Me.INT_Config = New System.Windows.Forms.TabPage()
        Me.Frame9 = New System.Windows.Forms.GroupBox()
        Me.DBoolean4 = New AxBelbeLia.AxDBoolean()
        Me._Label1_0 = New System.Windows.Forms.Label()
        Me._Label1_1 = New System.Windows.Forms.Label()
        Me._Label1_2 = New System.Windows.Forms.Label()
        Me._Label1_3 = New System.Windows.Forms.Label()
        Me.Next_Card = New System.Windows.Forms.Button()
        Me.Next_Axis = New System.Windows.Forms.Button()
        Me.Save_Config = New System.Windows.Forms.Button()
        Me.Close_Renamed = New System.Windows.Forms.Button()
        Me.Frame13 = New System.Windows.Forms.GroupBox()
        Me._Frame3_0 = New System.Windows.Forms.GroupBox()
        Me.grp_alm_mode = New System.Windows.Forms.GroupBox()
        Me.grp_alm_mode_0 = New System.Windows.Forms.RadioButton()
        Me.grp_alm_mode_1 = New System.Windows.Forms.RadioButton()
        Me.grp_alm_logic = New System.Windows.Forms.GroupBox()
        Me.grp_alm_logic_0 = New System.Windows.Forms.RadioButton()
        Me.grp_alm_logic_1 = New System.Windows.Forms.RadioButton()
        Me._Frame3_1 = New System.Windows.Forms.GroupBox()
        Me.grp_inp_logic = New System.Windows.Forms.GroupBox()
        Me.grp_inp_logic_0 = New System.Windows.Forms.RadioButton()
        Me.grp_inp_logic_1 = New System.Windows.Forms.RadioButton()
        Me.grp_inp_enable = New System.Windows.Forms.GroupBox()
        Me.grp_inp_enable_0 = New System.Windows.Forms.RadioButton()
        Me.grp_inp_enable_1 = New System.Windows.Forms.RadioButton()
        Me._Frame3_5 = New System.Windows.Forms.GroupBox()
        Me.grp_erc_logic = New System.Windows.Forms.GroupBox()
        Me.grp_erc_logic_0 = New System.Windows.Forms.RadioButton()
        Me.grp_erc_logic_1 = New System.Windows.Forms.RadioButton()
        Me.grp_ERC_time = New System.Windows.Forms.GroupBox()
        Me.grp_ERC_time_0 = New System.Windows.Forms.RadioButton()
        Me.grp_ERC_time_1 = New System.Windows.Forms.RadioButton()
        Me.grp_ERC_time_2 = New System.Windows.Forms.RadioButton()
        Me.grp_ERC_time_3 = New System.Windows.Forms.RadioButton()
        Me.grp_ERC_time_4 = New System.Windows.Forms.RadioButton()
        Me.grp_ERC_time_5 = New System.Windows.Forms.RadioButton()
        Me.grp_ERC_time_6 = New System.Windows.Forms.RadioButton()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.grp_ltc_logic = New System.Windows.Forms.GroupBox()
        Me.grp_ltc_logic_0 = New System.Windows.Forms.RadioButton()
        Me.grp_ltc_logic_1 = New System.Windows.Forms.RadioButton()
        Me.Frame5 = New System.Windows.Forms.GroupBox()
        Me._Frame3_2 = New System.Windows.Forms.GroupBox()
        Me.grp_el_mode = New System.Windows.Forms.GroupBox()
        Me.grp_el_mode_0 = New System.Windows.Forms.RadioButton()
        Me.grp_el_mode_1 = New System.Windows.Forms.RadioButton()
        Me._Frame3_3 = New System.Windows.Forms.GroupBox()
        Me.grp_org_logic = New System.Windows.Forms.GroupBox()
        Me.grp_org_logic_0 = New System.Windows.Forms.RadioButton()
        Me.grp_org_logic_1 = New System.Windows.Forms.RadioButton()
        Me._Frame3_4 = New System.Windows.Forms.GroupBox()
        Me.grp_EZ_logic = New System.Windows.Forms.GroupBox()
        Me.grp_EZ_logic_0 = New System.Windows.Forms.RadioButton()
        Me.grp_EZ_logic_1 = New System.Windows.Forms.RadioButton()
        Me._Frame3_6 = New System.Windows.Forms.GroupBox()
        Me.grp_sd_enable = New System.Windows.Forms.GroupBox()
        Me.grp_sd_logic = New System.Windows.Forms.GroupBox()
        Me.grp_sd_mode = New System.Windows.Forms.GroupBox()
        Me.grp_sd_latch = New System.Windows.Forms.GroupBox()
        Me.grp_sd_enable_0 = New System.Windows.Forms.RadioButton()
        Me.grp_sd_enable_1 = New System.Windows.Forms.RadioButton()
        Me.grp_sd_logic_0 = New System.Windows.Forms.RadioButton()
        Me.grp_sd_logic_1 = New System.Windows.Forms.RadioButton()
        Me.grp_sd_mode_0 = New System.Windows.Forms.RadioButton()
        Me.grp_sd_mode_1 = New System.Windows.Forms.RadioButton()
        Me.grp_sd_latch_0 = New System.Windows.Forms.RadioButton()
        Me.grp_sd_latch_1 = New System.Windows.Forms.RadioButton()
        Me.grp_Pulse_output_mode = New System.Windows.Forms.GroupBox()
        Me.grp_Pulse_output_mode_0 = New System.Windows.Forms.RadioButton()
        Me.grp_Pulse_output_mode_1 = New System.Windows.Forms.RadioButton()
        Me.grp_Pulse_output_mode_2 = New System.Windows.Forms.RadioButton()
        Me.grp_Pulse_output_mode_3 = New System.Windows.Forms.RadioButton()
        Me.grp_Pulse_output_mode_4 = New System.Windows.Forms.RadioButton()
        Me.grp_Pulse_output_mode_5 = New System.Windows.Forms.RadioButton()
        Me.grp_Pulse_output_mode_6 = New System.Windows.Forms.RadioButton()
        Me.grp_Pulse_output_mode_7 = New System.Windows.Forms.RadioButton()
        Me.Frame14 = New System.Windows.Forms.GroupBox()
        Me.grp_Pulse_input_source = New System.Windows.Forms.GroupBox()
        Me.grp_Pulse_input_source_0 = New System.Windows.Forms.RadioButton()
        Me.grp_Pulse_input_source_1 = New System.Windows.Forms.RadioButton()
        Me.grp_Pulse_input_mode = New System.Windows.Forms.GroupBox()
        Me.grp_Pulse_input_mode_0 = New System.Windows.Forms.RadioButton()
        Me.grp_Pulse_input_mode_1 = New System.Windows.Forms.RadioButton()
        Me.grp_Pulse_input_mode_2 = New System.Windows.Forms.RadioButton()
        Me.grp_Pulse_input_mode_3 = New System.Windows.Forms.RadioButton()
        Me.grp_Pulse_input_logic = New System.Windows.Forms.GroupBox()
        Me.grp_Pulse_input_logic_0 = New System.Windows.Forms.RadioButton()
        Me.grp_Pulse_input_logic_1 = New System.Windows.Forms.RadioButton()
        Me.txt_move_ratio = New System.Windows.Forms.TextBox()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.grp_chk_int_factor = New System.Windows.Forms.GroupBox()
        Me.grp_chk_int_factor_0 = New System.Windows.Forms.CheckBox()
        Me._Label3_0 = New System.Windows.Forms.Label()
        Me.grp_chk_int_factor_1 = New System.Windows.Forms.CheckBox()
        Me._Label3_1 = New System.Windows.Forms.Label()
        Me.grp_chk_int_factor_2 = New System.Windows.Forms.CheckBox()
        Me._Label3_2 = New System.Windows.Forms.Label()
        Me.grp_chk_int_factor_3 = New System.Windows.Forms.CheckBox()
        Me._Label3_3 = New System.Windows.Forms.Label()
        Me.grp_chk_int_factor_4 = New System.Windows.Forms.CheckBox()
        Me._Label3_4 = New System.Windows.Forms.Label()
        Me.grp_chk_int_factor_5 = New System.Windows.Forms.CheckBox()
        Me._Label3_5 = New System.Windows.Forms.Label()
        Me.grp_chk_int_factor_6 = New System.Windows.Forms.CheckBox()
        Me._Label3_6 = New System.Windows.Forms.Label()
        Me.grp_chk_int_factor_7 = New System.Windows.Forms.CheckBox()
        Me._Label3_7 = New System.Windows.Forms.Label()
        Me.grp_chk_int_factor_8 = New System.Windows.Forms.CheckBox()
        Me._Label3_8 = New System.Windows.Forms.Label()
        Me.grp_chk_int_factor_9 = New System.Windows.Forms.CheckBox()
        Me._Label3_9 = New System.Windows.Forms.Label()
        Me.grp_chk_int_factor_10 = New System.Windows.Forms.CheckBox()
        Me._Label3_10 = New System.Windows.Forms.Label()
        Me.grp_chk_int_factor_11 = New System.Windows.Forms.CheckBox()
        Me._Label3_11 = New System.Windows.Forms.Label()
        Me.grp_chk_int_factor_12 = New System.Windows.Forms.CheckBox()
        Me._Label3_12 = New System.Windows.Forms.Label()
        CType(Me.DBoolean4, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        Me.Label1.Location = New System.Drawing.Point(16, 8)
        Me.Label1.Size = New System.Drawing.Size(112, 39)
        Me.Label1.Name = "Label1"
        Me.Label1.Text = "PCI-8164"
        Me.Controls.Add(Me.Label1)
        Me.Configurate_Card_Label.Location = New System.Drawing.Point(160, 8)
        Me.Configurate_Card_Label.Size = New System.Drawing.Size(240, 38)
        Me.Configurate_Card_Label.Name = "Configurate_Card_Label"
        Me.Configurate_Card_Label.Text = "Card no : Card 0 "
        Me.Controls.Add(Me.Configurate_Card_Label)
        Me.Configurate_Axis_Label.Location = New System.Drawing.Point(408, 8)
        Me.Configurate_Axis_Label.Size = New System.Drawing.Size(240, 38)
        Me.Configurate_Axis_Label.Name = "Configurate_Axis_Label"
        Me.Configurate_Axis_Label.Text = "Axis no : Axis 0 "
        Me.Controls.Add(Me.Configurate_Axis_Label)
        Me.TabControl1.Location = New System.Drawing.Point(24, 48)
        Me.TabControl1.Size = New System.Drawing.Size(592, 544)
        Me.TabControl1.Name = "TabControl1"
        Me.Controls.Add(Me.TabControl1)
        Me.IO_Config.Location = New System.Drawing.Point(4, 25)
        Me.IO_Config.Size = New System.Drawing.Size(584, 515)
        Me.IO_Config.Name = "IO_Config"
        Me.IO_Config.Text = "IO_Config"
        Me.TabControl1.Controls.Add(Me.IO_Config)
        Me.INT_Config.Location = New System.Drawing.Point(4, 25)
        Me.INT_Config.Size = New System.Drawing.Size(584, 515)
        Me.INT_Config.Name = "INT_Config"
        Me.INT_Config.Text = "Pulse & INT_Config"
        Me.TabControl1.Controls.Add(Me.INT_Config)
        Me.Frame9.Location = New System.Drawing.Point(632, 48)
        Me.Frame9.Size = New System.Drawing.Size(112, 400)
        Me.Frame9.Name = "Frame9"
        Me.Frame9.Text = "I/O Status"
        Me.Controls.Add(Me.Frame9)
        Me.DBoolean4.Location = New System.Drawing.Point(16, 24)
        Me.DBoolean4.Size = New System.Drawing.Size(25, 360)
        Me.DBoolean4.Name = "DBoolean4"
        Me.Frame9.Controls.Add(Me.DBoolean4)
        Me._Label1_0.Location = New System.Drawing.Point(44, 33)
        Me._Label1_0.Size = New System.Drawing.Size(47, 20)
        Me._Label1_0.Name = "_Label1_0"
        Me._Label1_0.Text = "SD"
        Me.Frame9.Controls.Add(Me._Label1_0)
        Me._Label1_1.Location = New System.Drawing.Point(44, 69)
        Me._Label1_1.Size = New System.Drawing.Size(47, 20)
        Me._Label1_1.Name = "_Label1_1"
        Me._Label1_1.Text = "PEL"
        Me.Frame9.Controls.Add(Me._Label1_1)
        Me._Label1_2.Location = New System.Drawing.Point(44, 105)
        Me._Label1_2.Size = New System.Drawing.Size(47, 20)
        Me._Label1_2.Name = "_Label1_2"
        Me._Label1_2.Text = "MEL"
        Me.Frame9.Controls.Add(Me._Label1_2)
        Me._Label1_3.Location = New System.Drawing.Point(44, 141)
        Me._Label1_3.Size = New System.Drawing.Size(47, 20)
        Me._Label1_3.Name = "_Label1_3"
        Me._Label1_3.Text = "ALM"
        Me.Frame9.Controls.Add(Me._Label1_3)
        Me.Next_Card.Location = New System.Drawing.Point(632, 456)
        Me.Next_Card.Size = New System.Drawing.Size(112, 32)
        Me.Next_Card.Name = "Next_Card"
        Me.Next_Card.Text = "Next Card"
        Me.Controls.Add(Me.Next_Card)
        Me.Next_Axis.Location = New System.Drawing.Point(632, 492)
        Me.Next_Axis.Size = New System.Drawing.Size(112, 32)
        Me.Next_Axis.Name = "Next_Axis"
        Me.Next_Axis.Text = "Next Axis"
        Me.Controls.Add(Me.Next_Axis)
        Me.Save_Config.Location = New System.Drawing.Point(632, 528)
        Me.Save_Config.Size = New System.Drawing.Size(112, 32)
        Me.Save_Config.Name = "Save_Config"
        Me.Save_Config.Text = "Save Config"
        Me.Controls.Add(Me.Save_Config)
        Me.Close_Renamed.Location = New System.Drawing.Point(632, 564)
        Me.Close_Renamed.Size = New System.Drawing.Size(112, 32)
        Me.Close_Renamed.Name = "Close_Renamed"
        Me.Close_Renamed.Text = "Close"
        Me.Controls.Add(Me.Close_Renamed)
        Me.Frame13.Location = New System.Drawing.Point(8, 8)
        Me.Frame13.Size = New System.Drawing.Size(280, 416)
        Me.Frame13.Name = "Frame13"
        Me.Frame13.Text = "Servo Motor Signal"
        Me.IO_Config.Controls.Add(Me.Frame13)
        Me._Frame3_0.Location = New System.Drawing.Point(12, 25)
        Me._Frame3_0.Size = New System.Drawing.Size(260, 95)
        Me._Frame3_0.Name = "_Frame3_0"
        Me._Frame3_0.Text = "ALM"
        Me.Frame13.Controls.Add(Me._Frame3_0)
        Me.grp_alm_mode.Location = New System.Drawing.Point(126, 23)
        Me.grp_alm_mode.Size = New System.Drawing.Size(126, 65)
        Me.grp_alm_mode.Name = "grp_alm_mode"
        Me.grp_alm_mode.Text = "Response Mode"
        Me._Frame3_0.Controls.Add(Me.grp_alm_mode)
        Me.grp_alm_mode_0.Location = New System.Drawing.Point(8, 18)
        Me.grp_alm_mode_0.Size = New System.Drawing.Size(112, 22)
        Me.grp_alm_mode_0.Name = "grp_alm_mode_0"
        Me.grp_alm_mode_0.Text = "Stop immediately"
        Me.grp_alm_mode.Controls.Add(Me.grp_alm_mode_0)
        Me.grp_alm_mode_1.Location = New System.Drawing.Point(8, 42)
        Me.grp_alm_mode_1.Size = New System.Drawing.Size(92, 15)
        Me.grp_alm_mode_1.Name = "grp_alm_mode_1"
        Me.grp_alm_mode_1.Text = "Dec. to Stop"
        Me.grp_alm_mode.Controls.Add(Me.grp_alm_mode_1)
        Me.grp_alm_logic.Location = New System.Drawing.Point(6, 23)
        Me.grp_alm_logic.Size = New System.Drawing.Size(111, 65)
        Me.grp_alm_logic.Name = "grp_alm_logic"
        Me.grp_alm_logic.Text = "Logic"
        Me._Frame3_0.Controls.Add(Me.grp_alm_logic)
        Me.grp_alm_logic_0.Location = New System.Drawing.Point(6, 18)
        Me.grp_alm_logic_0.Size = New System.Drawing.Size(100, 18)
        Me.grp_alm_logic_0.Name = "grp_alm_logic_0"
        Me.grp_alm_logic_0.Text = "Active Low"
        Me.grp_alm_logic.Controls.Add(Me.grp_alm_logic_0)
        Me.grp_alm_logic_1.Location = New System.Drawing.Point(6, 39)
        Me.grp_alm_logic_1.Size = New System.Drawing.Size(100, 18)
        Me.grp_alm_logic_1.Name = "grp_alm_logic_1"
        Me.grp_alm_logic_1.Text = "Active High"
        Me.grp_alm_logic.Controls.Add(Me.grp_alm_logic_1)
        Me._Frame3_1.Location = New System.Drawing.Point(14, 120)
        Me._Frame3_1.Size = New System.Drawing.Size(258, 96)
        Me._Frame3_1.Name = "_Frame3_1"
        Me._Frame3_1.Text = "INP"
        Me.Frame13.Controls.Add(Me._Frame3_1)
        Me.grp_inp_logic.Location = New System.Drawing.Point(6, 18)
        Me.grp_inp_logic.Size = New System.Drawing.Size(111, 71)
        Me.grp_inp_logic.Name = "grp_inp_logic"
        Me.grp_inp_logic.Text = "Logic"
        Me._Frame3_1.Controls.Add(Me.grp_inp_logic)
        Me.grp_inp_logic_0.Location = New System.Drawing.Point(6, 18)
        Me.grp_inp_logic_0.Size = New System.Drawing.Size(100, 19)
        Me.grp_inp_logic_0.Name = "grp_inp_logic_0"
        Me.grp_inp_logic_0.Text = "Active Low"
        Me.grp_inp_logic.Controls.Add(Me.grp_inp_logic_0)
        Me.grp_inp_logic_1.Location = New System.Drawing.Point(6, 44)
        Me.grp_inp_logic_1.Size = New System.Drawing.Size(100, 15)
        Me.grp_inp_logic_1.Name = "grp_inp_logic_1"
        Me.grp_inp_logic_1.Text = "Active High"
        Me.grp_inp_logic.Controls.Add(Me.grp_inp_logic_1)
        Me.grp_inp_enable.Location = New System.Drawing.Point(124, 18)
        Me.grp_inp_enable.Size = New System.Drawing.Size(124, 71)
        Me.grp_inp_enable.Name = "grp_inp_enable"
        Me.grp_inp_enable.Text = "Enable/Disable"
        Me._Frame3_1.Controls.Add(Me.grp_inp_enable)
        Me.grp_inp_enable_0.Location = New System.Drawing.Point(10, 21)
        Me.grp_inp_enable_0.Size = New System.Drawing.Size(86, 18)
        Me.grp_inp_enable_0.Name = "grp_inp_enable_0"
        Me.grp_inp_enable_0.Text = "Disable INP"
        Me.grp_inp_enable.Controls.Add(Me.grp_inp_enable_0)
        Me.grp_inp_enable_1.Location = New System.Drawing.Point(10, 45)
        Me.grp_inp_enable_1.Size = New System.Drawing.Size(84, 18)
        Me.grp_inp_enable_1.Name = "grp_inp_enable_1"
        Me.grp_inp_enable_1.Text = "Enable INP"
        Me.grp_inp_enable.Controls.Add(Me.grp_inp_enable_1)
        Me._Frame3_5.Location = New System.Drawing.Point(14, 216)
        Me._Frame3_5.Size = New System.Drawing.Size(258, 192)
        Me._Frame3_5.Name = "_Frame3_5"
        Me._Frame3_5.Text = "ERC"
        Me.Frame13.Controls.Add(Me._Frame3_5)
        Me.grp_erc_logic.Location = New System.Drawing.Point(6, 18)
        Me.grp_erc_logic.Size = New System.Drawing.Size(109, 62)
        Me.grp_erc_logic.Name = "grp_erc_logic"
        Me.grp_erc_logic.Text = "Logic"
        Me._Frame3_5.Controls.Add(Me.grp_erc_logic)
        Me.grp_erc_logic_0.Location = New System.Drawing.Point(9, 18)
        Me.grp_erc_logic_0.Size = New System.Drawing.Size(87, 18)
        Me.grp_erc_logic_0.Name = "grp_erc_logic_0"
        Me.grp_erc_logic_0.Text = "Active Low"
        Me.grp_erc_logic.Controls.Add(Me.grp_erc_logic_0)
        Me.grp_erc_logic_1.Location = New System.Drawing.Point(9, 40)
        Me.grp_erc_logic_1.Size = New System.Drawing.Size(95, 18)
        Me.grp_erc_logic_1.Name = "grp_erc_logic_1"
        Me.grp_erc_logic_1.Text = "Active High"
        Me.grp_erc_logic.Controls.Add(Me.grp_erc_logic_1)
        Me.grp_ERC_time.Location = New System.Drawing.Point(124, 18)
        Me.grp_ERC_time.Size = New System.Drawing.Size(122, 166)
        Me.grp_ERC_time.Name = "grp_ERC_time"
        Me.grp_ERC_time.Text = "Active Timing"
        Me._Frame3_5.Controls.Add(Me.grp_ERC_time)
        Me.grp_ERC_time_0.Location = New System.Drawing.Point(14, 16)
        Me.grp_ERC_time_0.Size = New System.Drawing.Size(82, 18)
        Me.grp_ERC_time_0.Name = "grp_ERC_time_0"
        Me.grp_ERC_time_0.Text = "12 us "
        Me.grp_ERC_time.Controls.Add(Me.grp_ERC_time_0)
        Me.grp_ERC_time_1.Location = New System.Drawing.Point(14, 36)
        Me.grp_ERC_time_1.Size = New System.Drawing.Size(79, 18)
        Me.grp_ERC_time_1.Name = "grp_ERC_time_1"
        Me.grp_ERC_time_1.Text = "102 us"
        Me.grp_ERC_time.Controls.Add(Me.grp_ERC_time_1)
        Me.grp_ERC_time_2.Location = New System.Drawing.Point(14, 56)
        Me.grp_ERC_time_2.Size = New System.Drawing.Size(82, 18)
        Me.grp_ERC_time_2.Name = "grp_ERC_time_2"
        Me.grp_ERC_time_2.Text = "409 us"
        Me.grp_ERC_time.Controls.Add(Me.grp_ERC_time_2)
        Me.grp_ERC_time_3.Location = New System.Drawing.Point(14, 77)
        Me.grp_ERC_time_3.Size = New System.Drawing.Size(76, 19)
        Me.grp_ERC_time_3.Name = "grp_ERC_time_3"
        Me.grp_ERC_time_3.Text = "1.6 ms"
        Me.grp_ERC_time.Controls.Add(Me.grp_ERC_time_3)
        Me.grp_ERC_time_4.Location = New System.Drawing.Point(14, 100)
        Me.grp_ERC_time_4.Size = New System.Drawing.Size(85, 19)
        Me.grp_ERC_time_4.Name = "grp_ERC_time_4"
        Me.grp_ERC_time_4.Text = "13 ms"
        Me.grp_ERC_time.Controls.Add(Me.grp_ERC_time_4)
        Me.grp_ERC_time_5.Location = New System.Drawing.Point(14, 122)
        Me.grp_ERC_time_5.Size = New System.Drawing.Size(82, 18)
        Me.grp_ERC_time_5.Name = "grp_ERC_time_5"
        Me.grp_ERC_time_5.Text = "52 ms"
        Me.grp_ERC_time.Controls.Add(Me.grp_ERC_time_5)
        Me.grp_ERC_time_6.Location = New System.Drawing.Point(14, 143)
        Me.grp_ERC_time_6.Size = New System.Drawing.Size(82, 19)
        Me.grp_ERC_time_6.Name = "grp_ERC_time_6"
        Me.grp_ERC_time_6.Text = "104 ms"
        Me.grp_ERC_time.Controls.Add(Me.grp_ERC_time_6)
        Me.GroupBox1.Location = New System.Drawing.Point(8, 428)
        Me.GroupBox1.Size = New System.Drawing.Size(280, 80)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Text = "LTC"
        Me.IO_Config.Controls.Add(Me.GroupBox1)
        Me.grp_ltc_logic.Location = New System.Drawing.Point(16, 21)
        Me.grp_ltc_logic.Size = New System.Drawing.Size(256, 50)
        Me.grp_ltc_logic.Name = "grp_ltc_logic"
        Me.grp_ltc_logic.Text = "Logic"
        Me.GroupBox1.Controls.Add(Me.grp_ltc_logic)
        Me.grp_ltc_logic_0.Location = New System.Drawing.Point(16, 16)
        Me.grp_ltc_logic_0.Size = New System.Drawing.Size(84, 22)
        Me.grp_ltc_logic_0.Name = "grp_ltc_logic_0"
        Me.grp_ltc_logic_0.Text = "Active Low"
        Me.grp_ltc_logic.Controls.Add(Me.grp_ltc_logic_0)
        Me.grp_ltc_logic_1.Location = New System.Drawing.Point(152, 16)
        Me.grp_ltc_logic_1.Size = New System.Drawing.Size(88, 22)
        Me.grp_ltc_logic_1.Name = "grp_ltc_logic_1"
        Me.grp_ltc_logic_1.Text = "Active High"
        Me.grp_ltc_logic.Controls.Add(Me.grp_ltc_logic_1)
        Me.Frame5.Location = New System.Drawing.Point(296, 8)
        Me.Frame5.Size = New System.Drawing.Size(279, 496)
        Me.Frame5.Name = "Frame5"
        Me.Frame5.Text = "Mech Signal"
        Me.IO_Config.Controls.Add(Me.Frame5)
        Me._Frame3_2.Location = New System.Drawing.Point(8, 20)
        Me._Frame3_2.Size = New System.Drawing.Size(264, 64)
        Me._Frame3_2.Name = "_Frame3_2"
        Me._Frame3_2.Text = "EL"
        Me.Frame5.Controls.Add(Me._Frame3_2)
        Me.grp_el_mode.Location = New System.Drawing.Point(8, 16)
        Me.grp_el_mode.Size = New System.Drawing.Size(248, 40)
        Me.grp_el_mode.Name = "grp_el_mode"
        Me.grp_el_mode.Text = "Response Mode"
        Me._Frame3_2.Controls.Add(Me.grp_el_mode)
        Me.grp_el_mode_0.Location = New System.Drawing.Point(16, 16)
        Me.grp_el_mode_0.Size = New System.Drawing.Size(104, 19)
        Me.grp_el_mode_0.Name = "grp_el_mode_0"
        Me.grp_el_mode_0.Text = "Stop immediately"
        Me.grp_el_mode.Controls.Add(Me.grp_el_mode_0)
        Me.grp_el_mode_1.Location = New System.Drawing.Point(120, 16)
        Me.grp_el_mode_1.Size = New System.Drawing.Size(120, 19)
        Me.grp_el_mode_1.Name = "grp_el_mode_1"
        Me.grp_el_mode_1.Text = "Slow then stop"
        Me.grp_el_mode.Controls.Add(Me.grp_el_mode_1)
        Me._Frame3_3.Location = New System.Drawing.Point(8, 88)
        Me._Frame3_3.Size = New System.Drawing.Size(264, 64)
        Me._Frame3_3.Name = "_Frame3_3"
        Me._Frame3_3.Text = "ORG"
        Me.Frame5.Controls.Add(Me._Frame3_3)
        Me.grp_org_logic.Location = New System.Drawing.Point(8, 16)
        Me.grp_org_logic.Size = New System.Drawing.Size(248, 40)
        Me.grp_org_logic.Name = "grp_org_logic"
        Me.grp_org_logic.Text = "Logic"
        Me._Frame3_3.Controls.Add(Me.grp_org_logic)
        Me.grp_org_logic_0.Location = New System.Drawing.Point(16, 16)
        Me.grp_org_logic_0.Size = New System.Drawing.Size(87, 15)
        Me.grp_org_logic_0.Name = "grp_org_logic_0"
        Me.grp_org_logic_0.Text = "Active Low"
        Me.grp_org_logic.Controls.Add(Me.grp_org_logic_0)
        Me.grp_org_logic_1.Location = New System.Drawing.Point(120, 16)
        Me.grp_org_logic_1.Size = New System.Drawing.Size(88, 15)
        Me.grp_org_logic_1.Name = "grp_org_logic_1"
        Me.grp_org_logic_1.Text = "Active High"
        Me.grp_org_logic.Controls.Add(Me.grp_org_logic_1)
        Me._Frame3_4.Location = New System.Drawing.Point(8, 156)
        Me._Frame3_4.Size = New System.Drawing.Size(264, 72)
        Me._Frame3_4.Name = "_Frame3_4"
        Me._Frame3_4.Text = "EZ"
        Me.Frame5.Controls.Add(Me._Frame3_4)
        Me.grp_EZ_logic.Location = New System.Drawing.Point(8, 24)
        Me.grp_EZ_logic.Size = New System.Drawing.Size(248, 40)
        Me.grp_EZ_logic.Name = "grp_EZ_logic"
        Me.grp_EZ_logic.Text = "Logic"
        Me._Frame3_4.Controls.Add(Me.grp_EZ_logic)
        Me.grp_EZ_logic_0.Location = New System.Drawing.Point(16, 16)
        Me.grp_EZ_logic_0.Size = New System.Drawing.Size(82, 19)
        Me.grp_EZ_logic_0.Name = "grp_EZ_logic_0"
        Me.grp_EZ_logic_0.Text = "Active Low"
        Me.grp_EZ_logic.Controls.Add(Me.grp_EZ_logic_0)
        Me.grp_EZ_logic_1.Location = New System.Drawing.Point(120, 16)
        Me.grp_EZ_logic_1.Size = New System.Drawing.Size(88, 18)
        Me.grp_EZ_logic_1.Name = "grp_EZ_logic_1"
        Me.grp_EZ_logic_1.Text = "Active High"
        Me.grp_EZ_logic.Controls.Add(Me.grp_EZ_logic_1)
        Me._Frame3_6.Location = New System.Drawing.Point(8, 232)
        Me._Frame3_6.Size = New System.Drawing.Size(264, 208)
        Me._Frame3_6.Name = "_Frame3_6"
        Me._Frame3_6.Text = "SD"
        Me.Frame5.Controls.Add(Me._Frame3_6)
        Me.grp_sd_enable.Location = New System.Drawing.Point(8, 24)
        Me.grp_sd_enable.Size = New System.Drawing.Size(124, 75)
        Me.grp_sd_enable.Name = "grp_sd_enable"
        Me.grp_sd_enable.Text = "Enable/Disable"
        Me._Frame3_6.Controls.Add(Me.grp_sd_enable)
        Me.grp_sd_logic.Location = New System.Drawing.Point(136, 24)
        Me.grp_sd_logic.Size = New System.Drawing.Size(120, 75)
        Me.grp_sd_logic.Name = "grp_sd_logic"
        Me.grp_sd_logic.Text = "Logic"
        Me._Frame3_6.Controls.Add(Me.grp_sd_logic)
        Me.grp_sd_mode.Location = New System.Drawing.Point(8, 112)
        Me.grp_sd_mode.Size = New System.Drawing.Size(124, 82)
        Me.grp_sd_mode.Name = "grp_sd_mode"
        Me.grp_sd_mode.Text = "Response Mode"
        Me._Frame3_6.Controls.Add(Me.grp_sd_mode)
        Me.grp_sd_latch.Location = New System.Drawing.Point(136, 112)
        Me.grp_sd_latch.Size = New System.Drawing.Size(120, 80)
        Me.grp_sd_latch.Name = "grp_sd_latch"
        Me.grp_sd_latch.Text = "SD Latch"
        Me._Frame3_6.Controls.Add(Me.grp_sd_latch)
        Me.grp_sd_enable_0.Location = New System.Drawing.Point(16, 21)
        Me.grp_sd_enable_0.Size = New System.Drawing.Size(100, 18)
        Me.grp_sd_enable_0.Name = "grp_sd_enable_0"
        Me.grp_sd_enable_0.Text = "Disable SD"
        Me.grp_sd_enable.Controls.Add(Me.grp_sd_enable_0)
        Me.grp_sd_enable_1.Location = New System.Drawing.Point(16, 48)
        Me.grp_sd_enable_1.Size = New System.Drawing.Size(100, 18)
        Me.grp_sd_enable_1.Name = "grp_sd_enable_1"
        Me.grp_sd_enable_1.Text = "Enable SD"
        Me.grp_sd_enable.Controls.Add(Me.grp_sd_enable_1)
        Me.grp_sd_logic_0.Location = New System.Drawing.Point(16, 21)
        Me.grp_sd_logic_0.Size = New System.Drawing.Size(88, 18)
        Me.grp_sd_logic_0.Name = "grp_sd_logic_0"
        Me.grp_sd_logic_0.Text = "Active Low"
        Me.grp_sd_logic.Controls.Add(Me.grp_sd_logic_0)
        Me.grp_sd_logic_1.Location = New System.Drawing.Point(16, 48)
        Me.grp_sd_logic_1.Size = New System.Drawing.Size(88, 19)
        Me.grp_sd_logic_1.Name = "grp_sd_logic_1"
        Me.grp_sd_logic_1.Text = "Active High"
        Me.grp_sd_logic.Controls.Add(Me.grp_sd_logic_1)
        Me.grp_sd_mode_0.Location = New System.Drawing.Point(16, 21)
        Me.grp_sd_mode_0.Size = New System.Drawing.Size(100, 18)
        Me.grp_sd_mode_0.Name = "grp_sd_mode_0"
        Me.grp_sd_mode_0.Text = "Slow Down Only"
        Me.grp_sd_mode.Controls.Add(Me.grp_sd_mode_0)
        Me.grp_sd_mode_1.Location = New System.Drawing.Point(16, 42)
        Me.grp_sd_mode_1.Size = New System.Drawing.Size(103, 35)
        Me.grp_sd_mode_1.Name = "grp_sd_mode_1"
        Me.grp_sd_mode_1.Text = "Slow Down Then Stop"
        Me.grp_sd_mode.Controls.Add(Me.grp_sd_mode_1)
        Me.grp_sd_latch_0.Location = New System.Drawing.Point(16, 17)
        Me.grp_sd_latch_0.Size = New System.Drawing.Size(88, 22)
        Me.grp_sd_latch_0.Name = "grp_sd_latch_0"
        Me.grp_sd_latch_0.Text = "Active Low"
        Me.grp_sd_latch.Controls.Add(Me.grp_sd_latch_0)
        Me.grp_sd_latch_1.Location = New System.Drawing.Point(16, 42)
        Me.grp_sd_latch_1.Size = New System.Drawing.Size(88, 21)
        Me.grp_sd_latch_1.Name = "grp_sd_latch_1"
        Me.grp_sd_latch_1.Text = "Active High"
        Me.grp_sd_latch.Controls.Add(Me.grp_sd_latch_1)
        Me.grp_Pulse_output_mode.Location = New System.Drawing.Point(8, 8)
        Me.grp_Pulse_output_mode.Size = New System.Drawing.Size(314, 224)
        Me.grp_Pulse_output_mode.Name = "grp_Pulse_output_mode"
        Me.grp_Pulse_output_mode.Text = "Pulse Output Setting"
        Me.INT_Config.Controls.Add(Me.grp_Pulse_output_mode)
        Me.grp_Pulse_output_mode_0.Location = New System.Drawing.Point(9, 24)
        Me.grp_Pulse_output_mode_0.Size = New System.Drawing.Size(287, 24)
        Me.grp_Pulse_output_mode_0.Name = "grp_Pulse_output_mode_0"
        Me.grp_Pulse_output_mode_0.Text = "OUT/DIR -- OUT is falling edge, DIR+ is high level"
        Me.grp_Pulse_output_mode.Controls.Add(Me.grp_Pulse_output_mode_0)
        Me.grp_Pulse_output_mode_1.Location = New System.Drawing.Point(9, 48)
        Me.grp_Pulse_output_mode_1.Size = New System.Drawing.Size(283, 24)
        Me.grp_Pulse_output_mode_1.Name = "grp_Pulse_output_mode_1"
        Me.grp_Pulse_output_mode_1.Text = "OUT/DIR -- OUT is rising edge, DIR+ is high level"
        Me.grp_Pulse_output_mode.Controls.Add(Me.grp_Pulse_output_mode_1)
        Me.grp_Pulse_output_mode_2.Location = New System.Drawing.Point(9, 72)
        Me.grp_Pulse_output_mode_2.Size = New System.Drawing.Size(292, 24)
        Me.grp_Pulse_output_mode_2.Name = "grp_Pulse_output_mode_2"
        Me.grp_Pulse_output_mode_2.Text = "OUT/DIR -- OUT is falling edge, DIR+ is low level"
        Me.grp_Pulse_output_mode.Controls.Add(Me.grp_Pulse_output_mode_2)
        Me.grp_Pulse_output_mode_3.Location = New System.Drawing.Point(9, 96)
        Me.grp_Pulse_output_mode_3.Size = New System.Drawing.Size(289, 24)
        Me.grp_Pulse_output_mode_3.Name = "grp_Pulse_output_mode_3"
        Me.grp_Pulse_output_mode_3.Text = "OUT/DIR -- OUT is rising edge, DIR+ is low level"
        Me.grp_Pulse_output_mode.Controls.Add(Me.grp_Pulse_output_mode_3)
        Me.grp_Pulse_output_mode_4.Location = New System.Drawing.Point(9, 120)
        Me.grp_Pulse_output_mode_4.Size = New System.Drawing.Size(286, 24)
        Me.grp_Pulse_output_mode_4.Name = "grp_Pulse_output_mode_4"
        Me.grp_Pulse_output_mode_4.Text = "CW/CCW Falling edge"
        Me.grp_Pulse_output_mode.Controls.Add(Me.grp_Pulse_output_mode_4)
        Me.grp_Pulse_output_mode_5.Location = New System.Drawing.Point(9, 144)
        Me.grp_Pulse_output_mode_5.Size = New System.Drawing.Size(292, 24)
        Me.grp_Pulse_output_mode_5.Name = "grp_Pulse_output_mode_5"
        Me.grp_Pulse_output_mode_5.Text = "CW/CCW Rising edge"
        Me.grp_Pulse_output_mode.Controls.Add(Me.grp_Pulse_output_mode_5)
        Me.grp_Pulse_output_mode_6.Location = New System.Drawing.Point(8, 168)
        Me.grp_Pulse_output_mode_6.Size = New System.Drawing.Size(292, 24)
        Me.grp_Pulse_output_mode_6.Name = "grp_Pulse_output_mode_6"
        Me.grp_Pulse_output_mode_6.Text = "A/B Phase Leading"
        Me.grp_Pulse_output_mode.Controls.Add(Me.grp_Pulse_output_mode_6)
        Me.grp_Pulse_output_mode_7.Location = New System.Drawing.Point(8, 192)
        Me.grp_Pulse_output_mode_7.Size = New System.Drawing.Size(292, 24)
        Me.grp_Pulse_output_mode_7.Name = "grp_Pulse_output_mode_7"
        Me.grp_Pulse_output_mode_7.Text = "A/B Phase Lagging"
        Me.grp_Pulse_output_mode.Controls.Add(Me.grp_Pulse_output_mode_7)
        Me.Frame14.Location = New System.Drawing.Point(8, 232)
        Me.Frame14.Size = New System.Drawing.Size(314, 224)
        Me.Frame14.Name = "Frame14"
        Me.Frame14.Text = "Pulse Input Setting"
        Me.INT_Config.Controls.Add(Me.Frame14)
        Me.grp_Pulse_input_source.Location = New System.Drawing.Point(9, 24)
        Me.grp_Pulse_input_source.Size = New System.Drawing.Size(295, 73)
        Me.grp_Pulse_input_source.Name = "grp_Pulse_input_source"
        Me.grp_Pulse_input_source.Text = "Source"
        Me.Frame14.Controls.Add(Me.grp_Pulse_input_source)
        Me.grp_Pulse_input_source_0.Location = New System.Drawing.Point(8, 25)
        Me.grp_Pulse_input_source_0.Size = New System.Drawing.Size(130, 19)
        Me.grp_Pulse_input_source_0.Name = "grp_Pulse_input_source_0"
        Me.grp_Pulse_input_source_0.Text = "Encoder (External )"
        Me.grp_Pulse_input_source.Controls.Add(Me.grp_Pulse_input_source_0)
        Me.grp_Pulse_input_source_1.Location = New System.Drawing.Point(141, 25)
        Me.grp_Pulse_input_source_1.Size = New System.Drawing.Size(130, 19)
        Me.grp_Pulse_input_source_1.Name = "grp_Pulse_input_source_1"
        Me.grp_Pulse_input_source_1.Text = "Pulse Output (Interal)"
        Me.grp_Pulse_input_source.Controls.Add(Me.grp_Pulse_input_source_1)
        Me.grp_Pulse_input_mode.Location = New System.Drawing.Point(8, 96)
        Me.grp_Pulse_input_mode.Size = New System.Drawing.Size(296, 70)
        Me.grp_Pulse_input_mode.Name = "grp_Pulse_input_mode"
        Me.grp_Pulse_input_mode.Text = "Mode"
        Me.Frame14.Controls.Add(Me.grp_Pulse_input_mode)
        Me.grp_Pulse_input_mode_0.Location = New System.Drawing.Point(9, 21)
        Me.grp_Pulse_input_mode_0.Size = New System.Drawing.Size(118, 18)
        Me.grp_Pulse_input_mode_0.Name = "grp_Pulse_input_mode_0"
        Me.grp_Pulse_input_mode_0.Text = "1X A/B Phase"
        Me.grp_Pulse_input_mode.Controls.Add(Me.grp_Pulse_input_mode_0)
        Me.grp_Pulse_input_mode_1.Location = New System.Drawing.Point(9, 42)
        Me.grp_Pulse_input_mode_1.Size = New System.Drawing.Size(130, 18)
        Me.grp_Pulse_input_mode_1.Name = "grp_Pulse_input_mode_1"
        Me.grp_Pulse_input_mode_1.Text = "2X A/B Phase"
        Me.grp_Pulse_input_mode.Controls.Add(Me.grp_Pulse_input_mode_1)
        Me.grp_Pulse_input_mode_2.Location = New System.Drawing.Point(141, 21)
        Me.grp_Pulse_input_mode_2.Size = New System.Drawing.Size(130, 18)
        Me.grp_Pulse_input_mode_2.Name = "grp_Pulse_input_mode_2"
        Me.grp_Pulse_input_mode_2.Text = "4X A/B Phase"
        Me.grp_Pulse_input_mode.Controls.Add(Me.grp_Pulse_input_mode_2)
        Me.grp_Pulse_input_mode_3.Location = New System.Drawing.Point(141, 42)
        Me.grp_Pulse_input_mode_3.Size = New System.Drawing.Size(136, 18)
        Me.grp_Pulse_input_mode_3.Name = "grp_Pulse_input_mode_3"
        Me.grp_Pulse_input_mode_3.Text = "CW / CCW"
        Me.grp_Pulse_input_mode.Controls.Add(Me.grp_Pulse_input_mode_3)
        Me.grp_Pulse_input_logic.Location = New System.Drawing.Point(8, 168)
        Me.grp_Pulse_input_logic.Size = New System.Drawing.Size(296, 48)
        Me.grp_Pulse_input_logic.Name = "grp_Pulse_input_logic"
        Me.grp_Pulse_input_logic.Text = "Logic"
        Me.Frame14.Controls.Add(Me.grp_Pulse_input_logic)
        Me.grp_Pulse_input_logic_0.Location = New System.Drawing.Point(8, 24)
        Me.grp_Pulse_input_logic_0.Size = New System.Drawing.Size(152, 19)
        Me.grp_Pulse_input_logic_0.Name = "grp_Pulse_input_logic_0"
        Me.grp_Pulse_input_logic_0.Text = "Do Not Inverse Direction"
        Me.grp_Pulse_input_logic.Controls.Add(Me.grp_Pulse_input_logic_0)
        Me.grp_Pulse_input_logic_1.Location = New System.Drawing.Point(160, 24)
        Me.grp_Pulse_input_logic_1.Size = New System.Drawing.Size(128, 19)
        Me.grp_Pulse_input_logic_1.Name = "grp_Pulse_input_logic_1"
        Me.grp_Pulse_input_logic_1.Text = "Inverse the Direction"
        Me.grp_Pulse_input_logic.Controls.Add(Me.grp_Pulse_input_logic_1)
        Me.txt_move_ratio.Location = New System.Drawing.Point(186, 44)
        Me.txt_move_ratio.Size = New System.Drawing.Size(68, 22)
        Me.txt_move_ratio.Name = "txt_move_ratio"
        Me.txt_move_ratio.Text = "Text1"
        Me.grp_Pulse_input_source.Controls.Add(Me.txt_move_ratio)
        Me.Label9.Location = New System.Drawing.Point(6, 48)
        Me.Label9.Size = New System.Drawing.Size(211, 22)
        Me.Label9.Name = "Label9"
        Me.Label9.Text = "Move Ratio (Feedback/Command) ="
        Me.grp_Pulse_input_source.Controls.Add(Me.Label9)
        Me.grp_chk_int_factor.Location = New System.Drawing.Point(336, 8)
        Me.grp_chk_int_factor.Size = New System.Drawing.Size(224, 384)
        Me.grp_chk_int_factor.Name = "grp_chk_int_factor"
        Me.grp_chk_int_factor.Text = "INT Factor"
        Me.INT_Config.Controls.Add(Me.grp_chk_int_factor)
        Me.grp_chk_int_factor_0.Location = New System.Drawing.Point(56, 32)
        Me.grp_chk_int_factor_0.Size = New System.Drawing.Size(139, 24)
        Me.grp_chk_int_factor_0.Name = "grp_chk_int_factor_0"
        Me.grp_chk_int_factor_0.Text = "Normal Stop"
        Me.grp_chk_int_factor.Controls.Add(Me.grp_chk_int_factor_0)
        Me._Label3_0.Location = New System.Drawing.Point(16, 37)
        Me._Label3_0.Size = New System.Drawing.Size(29, 24)
        Me._Label3_0.Name = "_Label3_0"
        Me._Label3_0.Text = "Bit 0"
        Me.grp_chk_int_factor.Controls.Add(Me._Label3_0)
        Me.grp_chk_int_factor_1.Location = New System.Drawing.Point(56, 56)
        Me.grp_chk_int_factor_1.Size = New System.Drawing.Size(159, 24)
        Me.grp_chk_int_factor_1.Name = "grp_chk_int_factor_1"
        Me.grp_chk_int_factor_1.Text = "Next Command Continued"
        Me.grp_chk_int_factor.Controls.Add(Me.grp_chk_int_factor_1)
        Me._Label3_1.Location = New System.Drawing.Point(16, 61)
        Me._Label3_1.Size = New System.Drawing.Size(29, 15)
        Me._Label3_1.Name = "_Label3_1"
        Me._Label3_1.Text = "Bit 1"
        Me.grp_chk_int_factor.Controls.Add(Me._Label3_1)
        Me.grp_chk_int_factor_2.Location = New System.Drawing.Point(56, 80)
        Me.grp_chk_int_factor_2.Size = New System.Drawing.Size(148, 32)
        Me.grp_chk_int_factor_2.Name = "grp_chk_int_factor_2"
        Me.grp_chk_int_factor_2.Text = "Writing to the 2nd      pre-register"
        Me.grp_chk_int_factor.Controls.Add(Me.grp_chk_int_factor_2)
        Me._Label3_2.Location = New System.Drawing.Point(16, 88)
        Me._Label3_2.Size = New System.Drawing.Size(29, 15)
        Me._Label3_2.Name = "_Label3_2"
        Me._Label3_2.Text = "Bit 2"
        Me.grp_chk_int_factor.Controls.Add(Me._Label3_2)
        Me.grp_chk_int_factor_3.Location = New System.Drawing.Point(56, 112)
        Me.grp_chk_int_factor_3.Size = New System.Drawing.Size(139, 24)
        Me.grp_chk_int_factor_3.Name = "grp_chk_int_factor_3"
        Me.grp_chk_int_factor_3.Text = "Acceleration Start"
        Me.grp_chk_int_factor.Controls.Add(Me.grp_chk_int_factor_3)
        Me._Label3_3.Location = New System.Drawing.Point(16, 116)
        Me._Label3_3.Size = New System.Drawing.Size(29, 15)
        Me._Label3_3.Name = "_Label3_3"
        Me._Label3_3.Text = "Bit 4"
        Me.grp_chk_int_factor.Controls.Add(Me._Label3_3)
        Me.grp_chk_int_factor_4.Location = New System.Drawing.Point(56, 136)
        Me.grp_chk_int_factor_4.Size = New System.Drawing.Size(142, 24)
        Me.grp_chk_int_factor_4.Name = "grp_chk_int_factor_4"
        Me.grp_chk_int_factor_4.Text = "Acceleration End"
        Me.grp_chk_int_factor.Controls.Add(Me.grp_chk_int_factor_4)
        Me._Label3_4.Location = New System.Drawing.Point(16, 141)
        Me._Label3_4.Size = New System.Drawing.Size(29, 15)
        Me._Label3_4.Name = "_Label3_4"
        Me._Label3_4.Text = "Bit 5"
        Me.grp_chk_int_factor.Controls.Add(Me._Label3_4)
        Me.grp_chk_int_factor_5.Location = New System.Drawing.Point(56, 160)
        Me.grp_chk_int_factor_5.Size = New System.Drawing.Size(145, 24)
        Me.grp_chk_int_factor_5.Name = "grp_chk_int_factor_5"
        Me.grp_chk_int_factor_5.Text = "Deceleration Start"
        Me.grp_chk_int_factor.Controls.Add(Me.grp_chk_int_factor_5)
        Me._Label3_5.Location = New System.Drawing.Point(16, 164)
        Me._Label3_5.Size = New System.Drawing.Size(29, 15)
        Me._Label3_5.Name = "_Label3_5"
        Me._Label3_5.Text = "Bit 6"
        Me.grp_chk_int_factor.Controls.Add(Me._Label3_5)
        Me.grp_chk_int_factor_6.Location = New System.Drawing.Point(56, 184)
        Me.grp_chk_int_factor_6.Size = New System.Drawing.Size(142, 24)
        Me.grp_chk_int_factor_6.Name = "grp_chk_int_factor_6"
        Me.grp_chk_int_factor_6.Text = "Deceleration End"
        Me.grp_chk_int_factor.Controls.Add(Me.grp_chk_int_factor_6)
        Me._Label3_6.Location = New System.Drawing.Point(16, 188)
        Me._Label3_6.Size = New System.Drawing.Size(29, 15)
        Me._Label3_6.Name = "_Label3_6"
        Me._Label3_6.Text = "Bit 7"
        Me.grp_chk_int_factor.Controls.Add(Me._Label3_6)
        Me.grp_chk_int_factor_7.Location = New System.Drawing.Point(56, 208)
        Me.grp_chk_int_factor_7.Size = New System.Drawing.Size(143, 24)
        Me.grp_chk_int_factor_7.Name = "grp_chk_int_factor_7"
        Me.grp_chk_int_factor_7.Text = "Position Error Occur"
        Me.grp_chk_int_factor.Controls.Add(Me.grp_chk_int_factor_7)
        Me._Label3_7.Location = New System.Drawing.Point(16, 213)
        Me._Label3_7.Size = New System.Drawing.Size(37, 15)
        Me._Label3_7.Name = "_Label3_7"
        Me._Label3_7.Text = "Bit 10"
        Me.grp_chk_int_factor.Controls.Add(Me._Label3_7)
        Me.grp_chk_int_factor_8.Location = New System.Drawing.Point(56, 232)
        Me.grp_chk_int_factor_8.Size = New System.Drawing.Size(148, 33)
        Me.grp_chk_int_factor_8.Name = "grp_chk_int_factor_8"
        Me.grp_chk_int_factor_8.Text = "General Comparator Compared"
        Me.grp_chk_int_factor.Controls.Add(Me.grp_chk_int_factor_8)
        Me._Label3_8.Location = New System.Drawing.Point(16, 240)
        Me._Label3_8.Size = New System.Drawing.Size(37, 15)
        Me._Label3_8.Name = "_Label3_8"
        Me._Label3_8.Text = "Bit 11"
        Me.grp_chk_int_factor.Controls.Add(Me._Label3_8)
        Me.grp_chk_int_factor_9.Location = New System.Drawing.Point(56, 262)
        Me.grp_chk_int_factor_9.Size = New System.Drawing.Size(145, 29)
        Me.grp_chk_int_factor_9.Name = "grp_chk_int_factor_9"
        Me.grp_chk_int_factor_9.Text = "Compare Trigger for Axis 0,1"
        Me.grp_chk_int_factor.Controls.Add(Me.grp_chk_int_factor_9)
        Me._Label3_9.Location = New System.Drawing.Point(16, 268)
        Me._Label3_9.Size = New System.Drawing.Size(37, 15)
        Me._Label3_9.Name = "_Label3_9"
        Me._Label3_9.Text = "Bit 12"
        Me.grp_chk_int_factor.Controls.Add(Me._Label3_9)
        Me.grp_chk_int_factor_10.Location = New System.Drawing.Point(56, 296)
        Me.grp_chk_int_factor_10.Size = New System.Drawing.Size(145, 15)
        Me.grp_chk_int_factor_10.Name = "grp_chk_int_factor_10"
        Me.grp_chk_int_factor_10.Text = "Latch for Axis 2,3"
        Me.grp_chk_int_factor.Controls.Add(Me.grp_chk_int_factor_10)
        Me._Label3_10.Location = New System.Drawing.Point(16, 296)
        Me._Label3_10.Size = New System.Drawing.Size(37, 15)
        Me._Label3_10.Name = "_Label3_10"
        Me._Label3_10.Text = "Bit 14"
        Me.grp_chk_int_factor.Controls.Add(Me._Label3_10)
        Me.grp_chk_int_factor_11.Location = New System.Drawing.Point(56, 324)
        Me.grp_chk_int_factor_11.Size = New System.Drawing.Size(145, 15)
        Me.grp_chk_int_factor_11.Name = "grp_chk_int_factor_11"
        Me.grp_chk_int_factor_11.Text = "ORG On"
        Me.grp_chk_int_factor.Controls.Add(Me.grp_chk_int_factor_11)
        Me._Label3_11.Location = New System.Drawing.Point(16, 324)
        Me._Label3_11.Size = New System.Drawing.Size(37, 15)
        Me._Label3_11.Name = "_Label3_11"
        Me._Label3_11.Text = "Bit 15"
        Me.grp_chk_int_factor.Controls.Add(Me._Label3_11)
        Me.grp_chk_int_factor_12.Location = New System.Drawing.Point(56, 352)
        Me.grp_chk_int_factor_12.Size = New System.Drawing.Size(139, 15)
        Me.grp_chk_int_factor_12.Name = "grp_chk_int_factor_12"
        Me.grp_chk_int_factor_12.Text = "SD On"
        Me.grp_chk_int_factor.Controls.Add(Me.grp_chk_int_factor_12)
        Me._Label3_12.Location = New System.Drawing.Point(16, 352)
        Me._Label3_12.Size = New System.Drawing.Size(37, 15)
        Me._Label3_12.Name = "_Label3_12"
        Me._Label3_12.Text = "Bit 16"
        Me.grp_chk_int_factor.Controls.Add(Me._Label3_12)
        Me.Timer1.Enabled = True
        Me.Timer1.Interval = 100
        Me.ClientSize = New System.Drawing.Size(752, 616)
        Me.Name = "Config64"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.Manual
        Me.Text = "Config64"
        CType(Me.DBoolean4, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
    End Sub
End Class
