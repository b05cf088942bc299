Partial Class Config74
    Inherits System.Windows.Forms.Form
#Region "Windows 窗體設計工具 (Windows Form Designer) 產生的程式碼 "

    Public WithEvents grp_ltc_logic As System.Windows.Forms.GroupBox
	Public WithEvents grp_ltc_logic_0 As System.Windows.Forms.RadioButton
	Public WithEvents grp_ltc_logic_1 As System.Windows.Forms.RadioButton
	Public WithEvents GroupBox2 As System.Windows.Forms.GroupBox
	Public WithEvents grp_pcs_logic As System.Windows.Forms.GroupBox
	Public WithEvents grp_pcs_logic_0 As System.Windows.Forms.RadioButton
	Public WithEvents grp_pcs_logic_1 As System.Windows.Forms.RadioButton
	Public WithEvents GroupBox11 As System.Windows.Forms.GroupBox
	Public WithEvents grp_sd_enable As System.Windows.Forms.GroupBox
	Public WithEvents grp_sd_enable_1 As System.Windows.Forms.RadioButton
	Public WithEvents grp_sd_enable_0 As System.Windows.Forms.RadioButton
	Public WithEvents grp_sd_latch As System.Windows.Forms.GroupBox
	Public WithEvents grp_sd_latch_1 As System.Windows.Forms.RadioButton
	Public WithEvents grp_sd_latch_0 As System.Windows.Forms.RadioButton
	Public WithEvents grp_sd_logic As System.Windows.Forms.GroupBox
	Public WithEvents grp_sd_logic_1 As System.Windows.Forms.RadioButton
	Public WithEvents grp_sd_logic_0 As System.Windows.Forms.RadioButton
	Public WithEvents grp_sd_mode As System.Windows.Forms.GroupBox
	Public WithEvents grp_sd_mode_1 As System.Windows.Forms.RadioButton
	Public WithEvents grp_sd_mode_0 As System.Windows.Forms.RadioButton
	Public WithEvents GroupBox7 As System.Windows.Forms.GroupBox
    Public WithEvents GroupBox4 As System.Windows.Forms.GroupBox
    Public WithEvents grp_gpio_logic_1 As System.Windows.Forms.RadioButton
    Public WithEvents grp_gpio_logic_0 As System.Windows.Forms.RadioButton
    Public WithEvents grp_pin23_Select As System.Windows.Forms.GroupBox
    Public WithEvents Set_gpio_input_5 As System.Windows.Forms.RadioButton
    Public WithEvents Set_gpio_input_4 As System.Windows.Forms.RadioButton
    Public WithEvents Set_gpio_input_3 As System.Windows.Forms.RadioButton
    Public WithEvents Set_gpio_input_2 As System.Windows.Forms.RadioButton
    Public WithEvents Set_gpio_input_1 As System.Windows.Forms.RadioButton
    Public WithEvents Set_gpio_input_0 As System.Windows.Forms.RadioButton
    Friend WithEvents INT_Config As System.Windows.Forms.TabPage
    Public WithEvents Frame14 As System.Windows.Forms.GroupBox
    Public WithEvents grp_PLS_logic As System.Windows.Forms.GroupBox
    Public WithEvents grp_PLS_logic_1 As System.Windows.Forms.RadioButton
    Public WithEvents grp_PLS_logic_0 As System.Windows.Forms.RadioButton
    Public WithEvents grp_PLS_Iptmode As System.Windows.Forms.GroupBox
    Public WithEvents grp_PLS_Iptmode_3 As System.Windows.Forms.RadioButton
#End Region
End Class
