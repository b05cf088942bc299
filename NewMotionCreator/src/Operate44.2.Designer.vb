Partial Class Operate44
    Inherits System.Windows.Forms.Form
#Region "Windows Form Designer generated code "
    Public WithEvents _Label2_8 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Public WithEvents GroupBox4 As System.Windows.Forms.GroupBox
    Public WithEvents Set_Remain_Pulse As System.Windows.Forms.TextBox
    Friend WithEvents Button1 As System.Windows.Forms.Button
    Public WithEvents Remain_Pulses As System.Windows.Forms.TextBox
    Friend WithEvents BN_SetCurity_Code As System.Windows.Forms.Button
    Public WithEvents Label7 As System.Windows.Forms.Label
    Public WithEvents GroupBox5 As System.Windows.Forms.GroupBox
    Public WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents Button2 As System.Windows.Forms.Button
    Public WithEvents Set_Command_Position As System.Windows.Forms.TextBox
    Public WithEvents Get_Command_Position As System.Windows.Forms.TextBox
    Public WithEvents CMD_Speed_Profile As System.Windows.Forms.Button
#End Region
End Class
