Partial Friend Class Operate74
	Inherits System.Windows.Forms.Form
#Region "Windows Form Designer generated code "
	Public WithEvents grp_Single_axis_move_repeat_mode_0 As System.Windows.Forms.RadioButton
	Public WithEvents _Label2_0 As System.Windows.Forms.Label
	Public WithEvents Label21 As System.Windows.Forms.Label
	Public WithEvents Label20 As System.Windows.Forms.Label
	Public WithEvents Label19 As System.Windows.Forms.Label
	Public WithEvents Label18 As System.Windows.Forms.Label
    Public WithEvents Label17 As System.Windows.Forms.Label
    Public WithEvents Label16 As System.Windows.Forms.Label
	Public WithEvents Label15 As System.Windows.Forms.Label
	Public WithEvents GroupBox1 As System.Windows.Forms.GroupBox
	Public WithEvents Label10 As System.Windows.Forms.Label
	Public WithEvents Label9 As System.Windows.Forms.Label
    Public WithEvents DI_B As AxBelbeLia.AxDBoolean
	Public WithEvents DO_B_Set As AxBelbeLia.AxDBoolean
	Public WithEvents Operate_Card_Label As System.Windows.Forms.Label
	Public WithEvents Frame11 As System.Windows.Forms.GroupBox
	Public WithEvents Text7 As System.Windows.Forms.TextBox
	Public WithEvents Label5 As System.Windows.Forms.Label
	Public WithEvents _Label1_10 As System.Windows.Forms.Label
	Public WithEvents Next_Axis As System.Windows.Forms.Button
	Public WithEvents Frame12 As System.Windows.Forms.GroupBox
	Public WithEvents Show_Vel As System.Windows.Forms.TextBox
	Public WithEvents CMD_Show_Vel As System.Windows.Forms.Button
	Public WithEvents _Label3_0 As System.Windows.Forms.Label
	Public WithEvents Timer1 As System.Windows.Forms.Timer
	Public WithEvents Operate_Axis_Label As System.Windows.Forms.Label
	Public WithEvents Frame3 As System.Windows.Forms.GroupBox
	Public WithEvents Text6 As System.Windows.Forms.TextBox
	Public WithEvents Set_Position_Bn As System.Windows.Forms.Button
	Public WithEvents Label8 As System.Windows.Forms.Label
	Public WithEvents Close_Renamed As System.Windows.Forms.Button
    Friend WithEvents BN_SetCurity_Code As System.Windows.Forms.Button
	Public WithEvents Next_Card As System.Windows.Forms.Button
#End Region 
End Class
