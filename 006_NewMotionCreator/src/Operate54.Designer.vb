Partial Class Operate54
#Disable Warning CA1501 ' Avoid excessive inheritance
    Inherits System.Windows.Forms.Form
#Enable Warning CA1501 ' Avoid excessive inheritance

    Public WithEvents labError_INT As System.Windows.Forms.Label
    Public WithEvents labNormal_INT As System.Windows.Forms.Label
    Public WithEvents txtint_factor As System.Windows.Forms.TextBox
    Public WithEvents DI_B As AxBelbeLia.AxDBoolean
    Public WithEvents Operate_Axis_Label As System.Windows.Forms.Label
    Public WithEvents DO_B_Set As AxBelbeLia.AxDBoolean
    Friend WithEvents BN_SetCurity_Code As System.Windows.Forms.Button
    Public WithEvents labTimeOut_ms As System.Windows.Forms.Label
    Public WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Public WithEvents _Label2_0 As System.Windows.Forms.Label
    Public WithEvents DBoolean4 As AxBelbeLia.AxDBoolean
    Public WithEvents Label5 As System.Windows.Forms.Label
    Public WithEvents Label8 As System.Windows.Forms.Label
    Public WithEvents Set_Position_Bn As System.Windows.Forms.Button
    Public WithEvents Label21 As System.Windows.Forms.Label
    Public WithEvents Label20 As System.Windows.Forms.Label
    Public WithEvents Label19 As System.Windows.Forms.Label
    Public WithEvents Label18 As System.Windows.Forms.Label
    Public WithEvents Label17 As System.Windows.Forms.Label
    Public WithEvents Label16 As System.Windows.Forms.Label
    Public WithEvents Label15 As System.Windows.Forms.Label
    Public WithEvents Label10 As System.Windows.Forms.Label
    Public WithEvents Label9 As System.Windows.Forms.Label
    Public WithEvents Operate_Card_Label As System.Windows.Forms.Label
    Public WithEvents Frame11 As System.Windows.Forms.GroupBox
    Public WithEvents _Frame5_1 As System.Windows.Forms.GroupBox
    Friend WithEvents Button1 As System.Windows.Forms.Button
    Public WithEvents Text7 As System.Windows.Forms.TextBox
    Public WithEvents _Label1_10 As System.Windows.Forms.Label
    Public WithEvents Next_Axis As System.Windows.Forms.Button
    Public WithEvents Frame12 As System.Windows.Forms.GroupBox
    Public WithEvents Show_Vel As System.Windows.Forms.TextBox
    Public WithEvents CMD_Show_Vel As System.Windows.Forms.Button
    Public WithEvents _Label3_0 As System.Windows.Forms.Label
    Public WithEvents Timer1 As System.Windows.Forms.Timer
    Public WithEvents Frame3 As System.Windows.Forms.GroupBox
    Public WithEvents Text6 As System.Windows.Forms.TextBox
    Public WithEvents Close_Renamed As System.Windows.Forms.Button
    Public WithEvents Next_Card As System.Windows.Forms.Button
    Public WithEvents DBoolean1 As AxBelbeLia.AxDBoolean
    Public WithEvents Image1 As System.Windows.Forms.PictureBox
    Public WithEvents DBoolean3 As AxBelbeLia.AxDBoolean
    Public WithEvents DBoolean2 As AxBelbeLia.AxDBoolean
    Public WithEvents INT_S As AxBelbeLia.AxDBoolean
    Public WithEvents INT_B As AxBelbeLia.AxDBoolean
    Public WithEvents INT_E As AxBelbeLia.AxDBoolean
End Class
