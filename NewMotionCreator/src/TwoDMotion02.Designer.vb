Partial Friend Class TwoDMotion02
	Inherits System.Windows.Forms.Form
#Region "Windows Form Designer generated code "
	Public WithEvents T_CmdX As System.Windows.Forms.TextBox
	Public WithEvents Label18 As System.Windows.Forms.Label
	Public WithEvents Label17 As System.Windows.Forms.Label
	Public WithEvents Timer1 As System.Windows.Forms.Timer
	Public WithEvents C_Clear As System.Windows.Forms.Button
	Public WithEvents T_CurX As System.Windows.Forms.TextBox
	Public WithEvents T_CurY As System.Windows.Forms.TextBox
	Public WithEvents Label3 As System.Windows.Forms.Label
	Public WithEvents Label4 As System.Windows.Forms.Label
	Public WithEvents Close_Renamed As System.Windows.Forms.Button
	Public WithEvents T_SVel As System.Windows.Forms.TextBox
	Public WithEvents T_MVel As System.Windows.Forms.TextBox
	Public WithEvents T_Tacc As System.Windows.Forms.TextBox
	Public WithEvents Label14 As System.Windows.Forms.Label
	Public WithEvents Label13 As System.Windows.Forms.Label
	Public WithEvents Label11 As System.Windows.Forms.Label
	Public WithEvents T_JogSVel As System.Windows.Forms.TextBox
	Public WithEvents T_JogMVel As System.Windows.Forms.TextBox
	Public WithEvents T_JogTacc As System.Windows.Forms.TextBox
	Public WithEvents Label7 As System.Windows.Forms.Label
	Public WithEvents Label8 As System.Windows.Forms.Label
	Public WithEvents Label9 As System.Windows.Forms.Label
	Public WithEvents B_CJog As System.Windows.Forms.RadioButton
	Public WithEvents B_IJog As System.Windows.Forms.RadioButton
	Public WithEvents _SSTab1_TabPage0 As System.Windows.Forms.TabPage
	Public WithEvents _SSTab1_TabPage1 As System.Windows.Forms.TabPage
	Public WithEvents SSTab1 As System.Windows.Forms.TabControl
	Public WithEvents Jog_Axis_Lable As System.Windows.Forms.Label
	Public WithEvents Label23 As System.Windows.Forms.Label
	Public WithEvents T_Tdec As System.Windows.Forms.TextBox
	Public WithEvents S_Sdec As System.Windows.Forms.TextBox
	Public WithEvents Label24 As System.Windows.Forms.Label
	Public WithEvents S_Sacc As System.Windows.Forms.TextBox
	Public WithEvents Label25 As System.Windows.Forms.Label
	Public WithEvents Distance2 As System.Windows.Forms.TextBox
	Public WithEvents Distance1 As System.Windows.Forms.TextBox
	Public WithEvents Pos_Center_X As System.Windows.Forms.TextBox
	Public WithEvents Pos_Center_Y As System.Windows.Forms.TextBox
	Public WithEvents DIR_CCW As System.Windows.Forms.RadioButton
	Public WithEvents DIR_CW As System.Windows.Forms.RadioButton
	Public WithEvents Vel_S_Curve As System.Windows.Forms.RadioButton
	Public WithEvents Vel_T_Curve As System.Windows.Forms.RadioButton
	Public WithEvents btnClearPlots As System.Windows.Forms.Button
	Public WithEvents Next_Card As System.Windows.Forms.Button
	Public WithEvents Save_Config As System.Windows.Forms.Button
#End Region 
End Class
