Partial Class Config02
    Inherits System.Windows.Forms.Form

    Public WithEvents grp_chk_int_factor_3 As System.Windows.Forms.CheckBox
    Public WithEvents grp_chk_int_factor_4 As System.Windows.Forms.CheckBox
    Public WithEvents grp_chk_int_factor_5 As System.Windows.Forms.CheckBox
    Public WithEvents grp_chk_int_factor_6 As System.Windows.Forms.CheckBox
    Public WithEvents grp_chk_int_factor_7 As System.Windows.Forms.CheckBox
    Public WithEvents grp_chk_int_factor_8 As System.Windows.Forms.CheckBox
    Public WithEvents grp_chk_int_factor_9 As System.Windows.Forms.CheckBox
    Public WithEvents grp_chk_int_factor_10 As System.Windows.Forms.CheckBox
    Public WithEvents grp_chk_int_factor_11 As System.Windows.Forms.CheckBox
    Public WithEvents grp_chk_int_factor_12 As System.Windows.Forms.CheckBox
    Public WithEvents GroupBox6 As System.Windows.Forms.GroupBox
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
    Public WithEvents grp_pin23_Select As System.Windows.Forms.GroupBox
    Public WithEvents grp_pin23_Select_3 As System.Windows.Forms.RadioButton
    Public WithEvents grp_pin23_Select_2 As System.Windows.Forms.RadioButton
    Public WithEvents grp_pin23_Select_1 As System.Windows.Forms.RadioButton
    Public WithEvents grp_pin23_Select_0 As System.Windows.Forms.RadioButton
    Public WithEvents grp_pin57_Select As System.Windows.Forms.GroupBox
    Public WithEvents grp_pin57_Select_3 As System.Windows.Forms.RadioButton
    Public WithEvents grp_pin57_Select_2 As System.Windows.Forms.RadioButton
    Public WithEvents grp_pin57_Select_1 As System.Windows.Forms.RadioButton

End Class
