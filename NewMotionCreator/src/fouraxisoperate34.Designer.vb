<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Friend Class fouraxisoperate34
	Inherits System.Windows.Forms.Form
#Region "Windows 窗体设计器生成的代码 "
	Public WithEvents Frame6 As System.Windows.Forms.GroupBox
	Public WithEvents DBoolean2 As System.Windows.Forms.PictureBox
	Public WithEvents DBoolean3 As System.Windows.Forms.PictureBox
	Public WithEvents Close_Renamed As System.Windows.Forms.Button
	Public WithEvents Save_Config As System.Windows.Forms.Button
    Public WithEvents btnClearPlots As System.Windows.Forms.Button
	Public WithEvents DChart1 As AxDBGRAPHLib.AxDChart
	Public WithEvents GroupBox1 As System.Windows.Forms.GroupBox
	Public WithEvents Vel_S_Curve_1 As System.Windows.Forms.RadioButton
	Public WithEvents Vel_T_Curve_1 As System.Windows.Forms.RadioButton
    Public WithEvents Label5 As System.Windows.Forms.Label
	Public WithEvents GroupBox2 As System.Windows.Forms.GroupBox
	Public WithEvents Vel_S_Curve_2 As System.Windows.Forms.RadioButton
	Public WithEvents Vel_T_Curve_2 As System.Windows.Forms.RadioButton
	Public WithEvents Next_Axis_1 As System.Windows.Forms.Button
	Public WithEvents Next_Card_1 As System.Windows.Forms.Button
	Public WithEvents Move_Delay_1 As System.Windows.Forms.TextBox
	Public WithEvents Label27 As System.Windows.Forms.Label
	Public WithEvents Move_Delay_2 As System.Windows.Forms.TextBox
    Public WithEvents Label25 As System.Windows.Forms.Label
    Public WithEvents Start_Velocity_1 As System.Windows.Forms.TextBox
    Public WithEvents Position1_1 As System.Windows.Forms.TextBox
    Public WithEvents Position1_2 As System.Windows.Forms.TextBox
    Public WithEvents Position2_1 As System.Windows.Forms.TextBox
    Public WithEvents Position2_2 As System.Windows.Forms.TextBox
    Public WithEvents Button2 As System.Windows.Forms.Button
    Public WithEvents Button1 As System.Windows.Forms.Button
    Public WithEvents GroupBox5 As System.Windows.Forms.GroupBox
    Public WithEvents Label54 As System.Windows.Forms.Label
    Public WithEvents GroupBox6 As System.Windows.Forms.GroupBox
    Public WithEvents grp_SVON_logic_A_1 As System.Windows.Forms.RadioButton
    Public WithEvents grp_SVON_logic_A_0 As System.Windows.Forms.RadioButton
    Public WithEvents grp_SVON_logic_B_1 As System.Windows.Forms.RadioButton
    Public WithEvents grp_SVON_logic_B_0 As System.Windows.Forms.RadioButton
    Public WithEvents GroupBox7 As System.Windows.Forms.GroupBox
    Public WithEvents Repeat_Mode_ON_11 As System.Windows.Forms.RadioButton
    Public WithEvents Repeat_Mode_OFF_11 As System.Windows.Forms.RadioButton
    Public WithEvents Command_Position_1 As System.Windows.Forms.TextBox
    Public WithEvents Show_Vel_1 As System.Windows.Forms.TextBox
    Friend WithEvents Label85 As System.Windows.Forms.Label
    Friend WithEvents Label84 As System.Windows.Forms.Label
    Public WithEvents Command_Position_2 As System.Windows.Forms.TextBox
    Public WithEvents Show_Vel_2 As System.Windows.Forms.TextBox
    Friend WithEvents Label44 As System.Windows.Forms.Label
#End Region 
End Class
