Partial Class Config02
	Inherits System.Windows.Forms.Form
#Region "Windows Form Designer generated code "
	Public WithEvents grp_pin57_Select_0 As System.Windows.Forms.RadioButton
	Public WithEvents GroupBox3 As System.Windows.Forms.GroupBox
	Public WithEvents GroupBox11 As System.Windows.Forms.GroupBox
	Public WithEvents GroupBox2 As System.Windows.Forms.GroupBox
	Public WithEvents grp_pcs_logic As System.Windows.Forms.GroupBox
	Public WithEvents grp_pcs_logic_0 As System.Windows.Forms.RadioButton
	Public WithEvents grp_pcs_logic_1 As System.Windows.Forms.RadioButton
	Public WithEvents grp_sd_logic As System.Windows.Forms.GroupBox
	Public WithEvents grp_sd_logic_1 As System.Windows.Forms.RadioButton
	Public WithEvents grp_sd_logic_0 As System.Windows.Forms.RadioButton
	Public WithEvents grp_sd_enable As System.Windows.Forms.GroupBox
	Public WithEvents grp_sd_enable_1 As System.Windows.Forms.RadioButton
	Public WithEvents grp_sd_enable_0 As System.Windows.Forms.RadioButton
	Public WithEvents grp_sd_mode As System.Windows.Forms.GroupBox
	Public WithEvents grp_sd_mode_1 As System.Windows.Forms.RadioButton
	Public WithEvents grp_sd_mode_0 As System.Windows.Forms.RadioButton
	Public WithEvents grp_sd_latch As System.Windows.Forms.GroupBox
	Public WithEvents grp_sd_latch_1 As System.Windows.Forms.RadioButton
	Public WithEvents grp_sd_latch_0 As System.Windows.Forms.RadioButton
	Public WithEvents _Frame3_4 As System.Windows.Forms.GroupBox
	Public WithEvents grp_EZ_logic As System.Windows.Forms.GroupBox
	Public WithEvents grp_EZ_logic_1 As System.Windows.Forms.RadioButton
	Public WithEvents grp_EZ_logic_0 As System.Windows.Forms.RadioButton
	Public WithEvents _Frame3_3 As System.Windows.Forms.GroupBox
	Public WithEvents grp_org_logic As System.Windows.Forms.GroupBox
	Public WithEvents grp_org_logic_1 As System.Windows.Forms.RadioButton
	Public WithEvents grp_org_logic_0 As System.Windows.Forms.RadioButton
	Public WithEvents GroupBox1 As System.Windows.Forms.GroupBox
	Public WithEvents grp_ltc_src As System.Windows.Forms.GroupBox
	Public WithEvents grp_ltc_src_0 As System.Windows.Forms.RadioButton
	Public WithEvents grp_ltc_src_1 As System.Windows.Forms.RadioButton
	Public WithEvents grp_ltc_logic As System.Windows.Forms.GroupBox
	Public WithEvents grp_ltc_logic_0 As System.Windows.Forms.RadioButton
	Public WithEvents grp_ltc_logic_1 As System.Windows.Forms.RadioButton
	Public WithEvents Frame9 As System.Windows.Forms.GroupBox
	Public WithEvents DBoolean4 As AxBelbeLia.AxDBoolean
	Public WithEvents Label7 As System.Windows.Forms.Label
	Public WithEvents Label6 As System.Windows.Forms.Label
	Public WithEvents Label4 As System.Windows.Forms.Label
	Public WithEvents Label5 As System.Windows.Forms.Label
	Public WithEvents Label8 As System.Windows.Forms.Label
	Public WithEvents _Label1_0 As System.Windows.Forms.Label
	Public WithEvents _Label1_1 As System.Windows.Forms.Label
	Public WithEvents _Label1_2 As System.Windows.Forms.Label
	Public WithEvents _Label1_3 As System.Windows.Forms.Label
	Public WithEvents _Label1_4 As System.Windows.Forms.Label
	Public WithEvents _Label1_5 As System.Windows.Forms.Label
	Public WithEvents _Label1_6 As System.Windows.Forms.Label
#End Region 
End Class
