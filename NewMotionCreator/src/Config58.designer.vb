Partial Class Config58
    Inherits System.Windows.Forms.Form

    Public WithEvents set_soft_NEG_Limit As System.Windows.Forms.TextBox
    Public WithEvents Label3 As System.Windows.Forms.Label
    Public WithEvents set_soft_PLUS_Limit As System.Windows.Forms.TextBox
    Public WithEvents Label2 As System.Windows.Forms.Label
    Public WithEvents grp_el_enable As System.Windows.Forms.GroupBox
    Public WithEvents grp_el_enable_1 As System.Windows.Forms.RadioButton
    Public WithEvents grp_el_enable_0 As System.Windows.Forms.RadioButton
    Friend WithEvents IO_Config_1 As System.Windows.Forms.TabPage
    Friend WithEvents IO_Config_2 As System.Windows.Forms.TabPage
    Public WithEvents grp_set_Soft_Limit_mode As System.Windows.Forms.GroupBox
    Public WithEvents GroupBox7 As System.Windows.Forms.GroupBox
    Public WithEvents set_Soft_Limit_mode_2 As System.Windows.Forms.RadioButton
    Public WithEvents set_Soft_Limit_mode_1 As System.Windows.Forms.RadioButton
    Public WithEvents set_Soft_Limit_mode_0 As System.Windows.Forms.RadioButton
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

End Class
