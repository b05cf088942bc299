Partial Class Config64
	Inherits System.Windows.Forms.Form
#Region "Windows Form Designer generated code "
	Public WithEvents _Frame3_4 As System.Windows.Forms.GroupBox
	Public WithEvents _Frame3_3 As System.Windows.Forms.GroupBox
	Public WithEvents _Frame3_2 As System.Windows.Forms.GroupBox
	Public WithEvents _Frame3_6 As System.Windows.Forms.GroupBox
	Public WithEvents Frame5 As System.Windows.Forms.GroupBox
	Public WithEvents _Frame3_5 As System.Windows.Forms.GroupBox
	Public WithEvents _Frame3_1 As System.Windows.Forms.GroupBox
	Public WithEvents _Frame3_0 As System.Windows.Forms.GroupBox
	Public WithEvents Frame13 As System.Windows.Forms.GroupBox
	Public WithEvents Label1 As System.Windows.Forms.Label
	Public WithEvents Configurate_Card_Label As System.Windows.Forms.Label
	Public WithEvents Configurate_Axis_Label As System.Windows.Forms.Label
	Friend WithEvents TabControl1 As System.Windows.Forms.TabControl
	Friend WithEvents IO_Config As System.Windows.Forms.TabPage
	Friend WithEvents INT_Config As System.Windows.Forms.TabPage
	Public WithEvents _Label3_0 As System.Windows.Forms.Label
	Public WithEvents _Label3_1 As System.Windows.Forms.Label
	Public WithEvents _Label3_2 As System.Windows.Forms.Label
	Public WithEvents _Label3_3 As System.Windows.Forms.Label
	Public WithEvents _Label3_4 As System.Windows.Forms.Label
	Public WithEvents _Label3_5 As System.Windows.Forms.Label
	Public WithEvents _Label3_6 As System.Windows.Forms.Label
	Public WithEvents _Label3_7 As System.Windows.Forms.Label
	Public WithEvents _Label3_8 As System.Windows.Forms.Label
	Public WithEvents _Label3_9 As System.Windows.Forms.Label
	Public WithEvents _Label3_10 As System.Windows.Forms.Label
	Public WithEvents _Label3_11 As System.Windows.Forms.Label
	Public WithEvents _Label3_12 As System.Windows.Forms.Label
	Public WithEvents Frame14 As System.Windows.Forms.GroupBox
	Public WithEvents Label9 As System.Windows.Forms.Label
	Public WithEvents Next_Card As System.Windows.Forms.Button
	Public WithEvents Next_Axis As System.Windows.Forms.Button
	Public WithEvents grp_alm_mode As System.Windows.Forms.GroupBox
	Public WithEvents grp_alm_mode_1 As System.Windows.Forms.RadioButton
	Public WithEvents grp_alm_mode_0 As System.Windows.Forms.RadioButton
	Public WithEvents grp_alm_logic As System.Windows.Forms.GroupBox
	Public WithEvents grp_alm_logic_1 As System.Windows.Forms.RadioButton
	Public WithEvents grp_alm_logic_0 As System.Windows.Forms.RadioButton
	Public WithEvents grp_inp_logic As System.Windows.Forms.GroupBox
	Public WithEvents grp_inp_logic_0 As System.Windows.Forms.RadioButton
	Public WithEvents grp_inp_logic_1 As System.Windows.Forms.RadioButton
	Public WithEvents grp_inp_enable As System.Windows.Forms.GroupBox
	Public WithEvents grp_inp_enable_0 As System.Windows.Forms.RadioButton
	Public WithEvents grp_inp_enable_1 As System.Windows.Forms.RadioButton
	Public WithEvents grp_erc_logic As System.Windows.Forms.GroupBox
	Public WithEvents grp_erc_logic_1 As System.Windows.Forms.RadioButton
	Public WithEvents grp_erc_logic_0 As System.Windows.Forms.RadioButton
	Public WithEvents grp_ERC_time As System.Windows.Forms.GroupBox
	Public WithEvents grp_ERC_time_6 As System.Windows.Forms.RadioButton
	Public WithEvents grp_ERC_time_5 As System.Windows.Forms.RadioButton
	Public WithEvents grp_ERC_time_4 As System.Windows.Forms.RadioButton
	Public WithEvents grp_ERC_time_3 As System.Windows.Forms.RadioButton
#End Region
End Class
