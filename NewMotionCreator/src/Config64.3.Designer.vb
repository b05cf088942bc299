Partial Friend Class Config64
    Inherits System.Windows.Forms.Form
#Region "Windows Form Designer generated code "
    Public WithEvents grp_Pulse_input_source_0 As System.Windows.Forms.RadioButton
    Public WithEvents grp_Pulse_input_logic As System.Windows.Forms.GroupBox
    Public WithEvents grp_Pulse_input_mode As System.Windows.Forms.GroupBox
    Public WithEvents grp_Pulse_input_mode_3 As System.Windows.Forms.RadioButton
    Public WithEvents grp_Pulse_input_mode_2 As System.Windows.Forms.RadioButton
    Public WithEvents grp_Pulse_input_mode_1 As System.Windows.Forms.RadioButton
    Public WithEvents grp_Pulse_input_mode_0 As System.Windows.Forms.RadioButton
    Public WithEvents grp_chk_int_factor As System.Windows.Forms.GroupBox
    Public WithEvents grp_chk_int_factor_0 As System.Windows.Forms.CheckBox
    Public WithEvents grp_chk_int_factor_1 As System.Windows.Forms.CheckBox
    Public WithEvents grp_chk_int_factor_2 As System.Windows.Forms.CheckBox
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
    Public WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Public WithEvents grp_ltc_logic As System.Windows.Forms.GroupBox
    Public WithEvents grp_ltc_logic_0 As System.Windows.Forms.RadioButton
    Public WithEvents grp_ltc_logic_1 As System.Windows.Forms.RadioButton
    Public WithEvents grp_Pulse_input_logic_0 As System.Windows.Forms.RadioButton
    Public WithEvents grp_Pulse_input_logic_1 As System.Windows.Forms.RadioButton
    Public WithEvents grp_Pulse_output_mode_6 As System.Windows.Forms.RadioButton
    Public WithEvents grp_Pulse_output_mode_7 As System.Windows.Forms.RadioButton
    Public WithEvents Frame9 As System.Windows.Forms.GroupBox
    Public WithEvents DBoolean4 As AxBelbeLia.AxDBoolean
    Public WithEvents _Label1_0 As System.Windows.Forms.Label
    Public WithEvents _Label1_1 As System.Windows.Forms.Label
    Public WithEvents _Label1_2 As System.Windows.Forms.Label
    Public WithEvents _Label1_3 As System.Windows.Forms.Label
#End Region 
End Class
