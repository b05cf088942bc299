Partial Class TwoDMotion74
	Inherits System.Windows.Forms.Form
#Region "Windows Form Designer generated code "
	Public WithEvents Home_Backward As System.Windows.Forms.Button
	Public WithEvents Home_Forward As System.Windows.Forms.Button
	Public WithEvents Frm_Current_Position As System.Windows.Forms.GroupBox
	Public WithEvents C_Clear As System.Windows.Forms.Button
	Public WithEvents T_CurX As System.Windows.Forms.TextBox
	Public WithEvents T_CurY As System.Windows.Forms.TextBox
	Public WithEvents Label3 As System.Windows.Forms.Label
	Public WithEvents Label4 As System.Windows.Forms.Label
	Public WithEvents Frm_Jog_Command As System.Windows.Forms.GroupBox
	Public WithEvents C_XFYB As System.Windows.Forms.Button
	Public WithEvents C_XBYB As System.Windows.Forms.Button
	Public WithEvents C_XBYF As System.Windows.Forms.Button
	Public WithEvents C_XFYF As System.Windows.Forms.Button
	Public WithEvents C_YF As System.Windows.Forms.Button
	Public WithEvents C_YB As System.Windows.Forms.Button
	Public WithEvents C_XB As System.Windows.Forms.Button
	Public WithEvents C_XF As System.Windows.Forms.Button
	Public WithEvents Timer1 As System.Windows.Forms.Timer
	Public WithEvents Close_Renamed As System.Windows.Forms.Button
	Public WithEvents SSTab1 As System.Windows.Forms.TabControl
	Public WithEvents _SSTab1_TabPage0 As System.Windows.Forms.TabPage
	Public WithEvents Frm_Operation_Mode As System.Windows.Forms.GroupBox
	Public WithEvents cbo_Operation_Mode As System.Windows.Forms.ComboBox
	Public WithEvents Frm_Vel_Profile As System.Windows.Forms.GroupBox
	Public WithEvents Vel_S_Curve As System.Windows.Forms.RadioButton
	Public WithEvents Vel_T_Curve As System.Windows.Forms.RadioButton
	Public WithEvents Frm_DIR As System.Windows.Forms.GroupBox
	Public WithEvents DIR_CCW As System.Windows.Forms.RadioButton
	Public WithEvents DIR_CW As System.Windows.Forms.RadioButton
	Public WithEvents Frm_Pos_Dist As System.Windows.Forms.GroupBox
	Public WithEvents Pos_Center_X As System.Windows.Forms.TextBox
	Public WithEvents Pos_Center_Y As System.Windows.Forms.TextBox
	Public WithEvents labPos_Center_X As System.Windows.Forms.TextBox
	Public WithEvents labPos_Center_Y As System.Windows.Forms.TextBox
	Public WithEvents Frm_Interpolation_Parameters As System.Windows.Forms.GroupBox
	Public WithEvents S_Sdec As System.Windows.Forms.TextBox
	Public WithEvents Label24 As System.Windows.Forms.Label
	Public WithEvents S_Sacc As System.Windows.Forms.TextBox
	Public WithEvents Label25 As System.Windows.Forms.Label
	Public WithEvents T_Tdec As System.Windows.Forms.TextBox
	Public WithEvents Label23 As System.Windows.Forms.Label
	Public WithEvents T_SVel As System.Windows.Forms.TextBox
#End Region 
End Class
