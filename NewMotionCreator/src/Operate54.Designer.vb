<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class Operate54
#Disable Warning CA1501 ' Avoid excessive inheritance
    Inherits System.Windows.Forms.Form
    ''' <summary>
    ''' Runs before InitializeComponent: while DefInstance builds this form, the form is already the
    ''' default instance, so handlers raised by InitializeComponent do not build another one.
    ''' </summary>
    Dim m_DefInstanceSet As Boolean = SetDefInstance()
    Private Function SetDefInstance() As Boolean
        If m_InitializingDefInstance Then m_vb6FormDefInstance = Me
        Return True
    End Function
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
    Friend WithEvents Accel_Label As System.Windows.Forms.Label
    Friend WithEvents Decel_Label As System.Windows.Forms.Label
    Friend WithEvents Frame2 As System.Windows.Forms.GroupBox
    Friend WithEvents Frame8 As System.Windows.Forms.GroupBox
    Friend WithEvents Frame9 As System.Windows.Forms.GroupBox
    Friend WithEvents GroupBox5 As System.Windows.Forms.GroupBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label24 As System.Windows.Forms.Label
    Friend WithEvents Label25 As System.Windows.Forms.Label
    Friend WithEvents Label27 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Play_Key1 As System.Windows.Forms.Label
    Friend WithEvents Play_Key2 As System.Windows.Forms.Label
    Friend WithEvents ToolTip1 As System.Windows.Forms.ToolTip
    Friend WithEvents _Frame4_0 As System.Windows.Forms.GroupBox
    Friend WithEvents _Frame6_1 As System.Windows.Forms.GroupBox
    Friend WithEvents _Label1_0 As System.Windows.Forms.Label
    Friend WithEvents _Label1_1 As System.Windows.Forms.Label
    Friend WithEvents _Label1_12 As System.Windows.Forms.Label
    Friend WithEvents _Label1_13 As System.Windows.Forms.Label
    Friend WithEvents _Label1_2 As System.Windows.Forms.Label
    Friend WithEvents _Label1_3 As System.Windows.Forms.Label
    Friend WithEvents _Label1_4 As System.Windows.Forms.Label
    Friend WithEvents _Label1_5 As System.Windows.Forms.Label
    Friend WithEvents _Label1_6 As System.Windows.Forms.Label
    Friend WithEvents _Label1_7 As System.Windows.Forms.Label
    Friend WithEvents _Label1_8 As System.Windows.Forms.Label
    Friend WithEvents _Label1_9 As System.Windows.Forms.Label
    Friend WithEvents _Label2_5 As System.Windows.Forms.Label
    Friend WithEvents _Label2_6 As System.Windows.Forms.Label
    Friend WithEvents _Label2_7 As System.Windows.Forms.Label
    Friend WithEvents _Label2_8 As System.Windows.Forms.Label
    Friend WithEvents _Label3_1 As System.Windows.Forms.Label
    Private components As System.ComponentModel.IContainer
    Friend WithEvents grp_SVON_logic As System.Windows.Forms.GroupBox
    Friend WithEvents grp_Single_axis_move_profile As System.Windows.Forms.GroupBox
    Friend WithEvents grp_Single_axis_move_repeat_mode As System.Windows.Forms.GroupBox
End Class
