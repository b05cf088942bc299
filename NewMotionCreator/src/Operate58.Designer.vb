<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> Partial Class Operate58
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

    Public WithEvents Text5_1 As System.Windows.Forms.TextBox
    Public WithEvents Command_Position As System.Windows.Forms.TextBox
    Public WithEvents grp_Single_axis_move_repeat_mode As System.Windows.Forms.GroupBox
    Public WithEvents grp_Single_axis_move_repeat_mode_1 As System.Windows.Forms.RadioButton
    Public WithEvents grp_Single_axis_move_repeat_mode_0 As System.Windows.Forms.RadioButton
    Public WithEvents grp_Single_axis_move_profile As System.Windows.Forms.GroupBox
    Public WithEvents grp_Single_axis_move_profile_1 As System.Windows.Forms.RadioButton
    Public WithEvents grp_Single_axis_move_profile_0 As System.Windows.Forms.RadioButton
    Public WithEvents grp_SVON_logic As System.Windows.Forms.GroupBox
    Public WithEvents grp_SVON_logic_1 As System.Windows.Forms.RadioButton
    Public WithEvents grp_SVON_logic_0 As System.Windows.Forms.RadioButton
    Public WithEvents Start_Velocity As System.Windows.Forms.TextBox
    Public WithEvents DBoolean1 As AxBelbeLia.AxDBoolean
    Public WithEvents DBoolean2 As AxBelbeLia.AxDBoolean
    Public WithEvents CMD_Speed_Profile As System.Windows.Forms.Button
    Public WithEvents GroupBox5 As System.Windows.Forms.GroupBox
    Public WithEvents Set_FA_Speed As System.Windows.Forms.TextBox
    Public WithEvents Label1 As System.Windows.Forms.Label
    Public WithEvents Label2 As System.Windows.Forms.Label
    Public WithEvents Label3 As System.Windows.Forms.Label
    Public WithEvents Label4 As System.Windows.Forms.Label
    Public WithEvents Label6 As System.Windows.Forms.Label
    Public WithEvents Label7 As System.Windows.Forms.Label
    Public WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Public WithEvents DI_B As AxBelbeLia.AxDBoolean
    Public WithEvents DO_B_Set As AxBelbeLia.AxDBoolean
    Public WithEvents Label9 As System.Windows.Forms.Label
    Public WithEvents Label10 As System.Windows.Forms.Label
    Public WithEvents _Frame5_1 As System.Windows.Forms.GroupBox
    Public WithEvents labError_INT As System.Windows.Forms.Label
    Public WithEvents labNormal_INT As System.Windows.Forms.Label
    Public WithEvents labTimeOut_ms As System.Windows.Forms.Label
    Public WithEvents INT_B As AxBelbeLia.AxDBoolean
    Public WithEvents INT_S As AxBelbeLia.AxDBoolean
    Public WithEvents INT_E As AxBelbeLia.AxDBoolean
    Public WithEvents txtint_factor As System.Windows.Forms.TextBox
    Friend WithEvents Button1 As System.Windows.Forms.Button
    Friend WithEvents BN_SetCurity_Code As System.Windows.Forms.Button
    Friend WithEvents Accel_Label As System.Windows.Forms.Label
    Friend WithEvents Decel_Label As System.Windows.Forms.Label
    Friend WithEvents Frame11 As System.Windows.Forms.GroupBox
    Friend WithEvents Frame12 As System.Windows.Forms.GroupBox
    Friend WithEvents Frame2 As System.Windows.Forms.GroupBox
    Friend WithEvents Frame3 As System.Windows.Forms.GroupBox
    Friend WithEvents Frame8 As System.Windows.Forms.GroupBox
    Friend WithEvents Frame9 As System.Windows.Forms.GroupBox
    Friend WithEvents Image1 As System.Windows.Forms.PictureBox
    Friend WithEvents Label17 As System.Windows.Forms.Label
    Friend WithEvents Label18 As System.Windows.Forms.Label
    Friend WithEvents Label19 As System.Windows.Forms.Label
    Friend WithEvents Label24 As System.Windows.Forms.Label
    Friend WithEvents Label25 As System.Windows.Forms.Label
    Friend WithEvents Label27 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents Operate_Axis_Label As System.Windows.Forms.Label
    Friend WithEvents Operate_Card_Label As System.Windows.Forms.Label
    Friend WithEvents Play_Key1 As System.Windows.Forms.Label
    Friend WithEvents Play_Key2 As System.Windows.Forms.Label
    Friend WithEvents Timer1 As System.Windows.Forms.Timer
    Friend WithEvents ToolTip1 As System.Windows.Forms.ToolTip
    Friend WithEvents _Frame4_0 As System.Windows.Forms.GroupBox
    Friend WithEvents _Frame6_1 As System.Windows.Forms.GroupBox
    Friend WithEvents _Label1_0 As System.Windows.Forms.Label
    Friend WithEvents _Label1_1 As System.Windows.Forms.Label
    Friend WithEvents _Label1_10 As System.Windows.Forms.Label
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
    Friend WithEvents _Label3_0 As System.Windows.Forms.Label
    Friend WithEvents _Label3_1 As System.Windows.Forms.Label
End Class
