Partial Friend Class Operate44
	Inherits System.Windows.Forms.Form
#Region "Windows Form Designer generated code "
	Public WithEvents grp_Single_axis_move_repeat_mode As System.Windows.Forms.GroupBox
	Public WithEvents grp_Single_axis_move_repeat_mode_1 As System.Windows.Forms.RadioButton
	Public WithEvents grp_Single_axis_move_repeat_mode_0 As System.Windows.Forms.RadioButton
	Public WithEvents grp_Single_axis_move_profile As System.Windows.Forms.GroupBox
	Public WithEvents grp_Single_axis_move_profile_1 As System.Windows.Forms.RadioButton
	Public WithEvents grp_Single_axis_move_profile_0 As System.Windows.Forms.RadioButton
	Public WithEvents Start_Velocity As System.Windows.Forms.TextBox
	Public WithEvents _Frame5_1 As System.Windows.Forms.GroupBox
	Public WithEvents labTimeOut_ms As System.Windows.Forms.Label
	Public WithEvents txtint_factor As System.Windows.Forms.TextBox
	Public WithEvents DBoolean1 As AxBelbeLia.AxDBoolean
	Public WithEvents DBoolean2 As AxBelbeLia.AxDBoolean
	Public WithEvents DBoolean3 As AxBelbeLia.AxDBoolean
	Public WithEvents Frame9 As System.Windows.Forms.GroupBox
	Public WithEvents DBoolean4 As AxBelbeLia.AxDBoolean
	Public WithEvents _Label1_0 As System.Windows.Forms.Label
	Public WithEvents _Label1_1 As System.Windows.Forms.Label
	Public WithEvents _Label1_2 As System.Windows.Forms.Label
	Public WithEvents _Label1_3 As System.Windows.Forms.Label
	Public WithEvents _Label1_4 As System.Windows.Forms.Label
	Public WithEvents _Label1_5 As System.Windows.Forms.Label
	Public WithEvents _Label1_6 As System.Windows.Forms.Label
	Public WithEvents _Label3_1 As System.Windows.Forms.Label
	Public WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Public WithEvents DBoolean5 As AxBelbeLia.AxDBoolean
	Public WithEvents Label1 As System.Windows.Forms.Label
	Public WithEvents Label2 As System.Windows.Forms.Label
	Public WithEvents Label3 As System.Windows.Forms.Label
	Public WithEvents Label4 As System.Windows.Forms.Label
	Public WithEvents Label6 As System.Windows.Forms.Label
	Public WithEvents Label12 As System.Windows.Forms.Label
	Public WithEvents GroupBox1 As System.Windows.Forms.GroupBox
	Public WithEvents Label10 As System.Windows.Forms.Label
	Public WithEvents Label9 As System.Windows.Forms.Label
	Public WithEvents DI_B As AxBelbeLia.AxDBoolean
	Public WithEvents DO_B_Set As AxBelbeLia.AxDBoolean
	Public WithEvents Close_Renamed As System.Windows.Forms.Button
	Public WithEvents Label8 As System.Windows.Forms.Label
	Public WithEvents Label11 As System.Windows.Forms.Label
	Public WithEvents IntOccur As System.Windows.Forms.Label
	Public WithEvents IntCount As System.Windows.Forms.TextBox
	Friend WithEvents IntOccurClear As System.Windows.Forms.Button
	Friend WithEvents IntCounterClear As System.Windows.Forms.Button
	Public WithEvents GroupBox3 As System.Windows.Forms.GroupBox
	Public WithEvents Label15 As System.Windows.Forms.Label
	Public WithEvents Label17 As System.Windows.Forms.Label
	Public WithEvents Label19 As System.Windows.Forms.Label
	Friend WithEvents GPIOIntCounterClear As System.Windows.Forms.Button
	Friend WithEvents GPIOIntOccurClear As System.Windows.Forms.Button
	Public WithEvents GPIOIntOccur As System.Windows.Forms.Label
	Public WithEvents GPIOIntCount As System.Windows.Forms.TextBox
	Public WithEvents GPIO_txtint_factor As System.Windows.Forms.TextBox
    Public WithEvents Frame2 As System.Windows.Forms.GroupBox
#End Region 
End Class
