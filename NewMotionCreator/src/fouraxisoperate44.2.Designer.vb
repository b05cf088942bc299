Partial Class fouraxisoperate44
    Inherits System.Windows.Forms.Form
#Region "Windows 窗体设计器生成的代码 "
    Public WithEvents Next_Card_2 As System.Windows.Forms.Button
    Public WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Public WithEvents Vel_S_Curve_2 As System.Windows.Forms.RadioButton
    Public WithEvents Vel_T_Curve_2 As System.Windows.Forms.RadioButton
    Public WithEvents Repeat_Mode_ON_2 As System.Windows.Forms.RadioButton
    Public WithEvents Repeat_Mode_OFF_2 As System.Windows.Forms.RadioButton
    Public WithEvents DBoolean9 As AxBelbeLia.AxDBoolean
    Public WithEvents Next_Card_3 As System.Windows.Forms.Button
    Public WithEvents Vel_S_Curve_3 As System.Windows.Forms.RadioButton
    Public WithEvents Vel_T_Curve_3 As System.Windows.Forms.RadioButton
    Public WithEvents Repeat_Mode_ON_3 As System.Windows.Forms.RadioButton
    Public WithEvents Repeat_Mode_OFF_3 As System.Windows.Forms.RadioButton
    Public WithEvents DBoolean10 As AxBelbeLia.AxDBoolean
    Public WithEvents Next_Card_4 As System.Windows.Forms.Button
    Public WithEvents Vel_S_Curve_4 As System.Windows.Forms.RadioButton
    Public WithEvents Repeat_Mode_ON_4 As System.Windows.Forms.RadioButton
    Public WithEvents Repeat_Mode_OFF_4 As System.Windows.Forms.RadioButton
    Public WithEvents Frame10 As System.Windows.Forms.GroupBox
    Public WithEvents Frame12 As System.Windows.Forms.GroupBox
    Public WithEvents Vel_T_Curve_4 As System.Windows.Forms.RadioButton
    Public WithEvents Frame5 As System.Windows.Forms.GroupBox
    Public WithEvents cmd_GO_DOWN_4 As System.Windows.Forms.Button
    Public WithEvents cmd_STOP_4 As System.Windows.Forms.Button
    Public WithEvents cmd_GO_UP_4 As System.Windows.Forms.Button
    Public WithEvents Frame4 As System.Windows.Forms.GroupBox
    Public WithEvents cmd_GO_DOWN_3 As System.Windows.Forms.Button
    Public WithEvents cmd_STOP_3 As System.Windows.Forms.Button
    Public WithEvents cmd_GO_UP_3 As System.Windows.Forms.Button
    Public WithEvents Frame9 As System.Windows.Forms.GroupBox
    Public WithEvents cmd_GO_DOWN_1 As System.Windows.Forms.Button
    Public WithEvents cmd_STOP_1 As System.Windows.Forms.Button
    Public WithEvents cmd_GO_UP_1 As System.Windows.Forms.Button
    Public WithEvents Frame2 As System.Windows.Forms.GroupBox
    Public WithEvents cmd_GO_UP_2 As System.Windows.Forms.Button
    Public WithEvents cmd_STOP_2 As System.Windows.Forms.Button
    Public WithEvents cmd_GO_DOWN_2 As System.Windows.Forms.Button
    Public WithEvents Close_Renamed As System.Windows.Forms.Button
    Public WithEvents Frame3 As System.Windows.Forms.GroupBox
    Public WithEvents T_Acceleration_3 As System.Windows.Forms.TextBox
    Public WithEvents Label1 As System.Windows.Forms.Label
#End Region 
End Class
