<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Friend Class fouraxisoperate54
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
#Region "Windows Form 設計工具產生的程式碼 "

    Public WithEvents grp_SVON_logic_C_0 As System.Windows.Forms.RadioButton
    Public WithEvents Move_Delay_3 As System.Windows.Forms.TextBox
    Public WithEvents Label66 As System.Windows.Forms.Label
    Public WithEvents Next_Axis_3 As System.Windows.Forms.Button
    Public WithEvents Next_Card_3 As System.Windows.Forms.Button
    Public WithEvents GroupBox10 As System.Windows.Forms.GroupBox
    Public WithEvents Vel_S_Curve_3 As System.Windows.Forms.RadioButton
    Public WithEvents Vel_T_Curve_3 As System.Windows.Forms.RadioButton
    Public WithEvents GroupBox11 As System.Windows.Forms.GroupBox
    Public WithEvents S_Deceleration_3 As System.Windows.Forms.TextBox
    Public WithEvents Label67 As System.Windows.Forms.Label
    Public WithEvents S_Acceleration_3 As System.Windows.Forms.TextBox
    Public WithEvents Label68 As System.Windows.Forms.Label
    Public WithEvents Position3_1 As System.Windows.Forms.TextBox
    Public WithEvents Position3_2 As System.Windows.Forms.TextBox
    Public WithEvents Label69 As System.Windows.Forms.Label
    Public WithEvents Label70 As System.Windows.Forms.Label
    Public WithEvents cbo_Operation_Mode_3 As System.Windows.Forms.ComboBox
    Public WithEvents Distance3 As System.Windows.Forms.TextBox
    Public WithEvents Label71 As System.Windows.Forms.Label
    Public WithEvents T_Deceleration_3 As System.Windows.Forms.TextBox
    Public WithEvents T_Acceleration_3 As System.Windows.Forms.TextBox
    Public WithEvents Maximum_Velocity_3 As System.Windows.Forms.TextBox
    Public WithEvents Start_Velocity_3 As System.Windows.Forms.TextBox
    Public WithEvents Label72 As System.Windows.Forms.Label
    Public WithEvents Label73 As System.Windows.Forms.Label
    Public WithEvents Label74 As System.Windows.Forms.Label
    Public WithEvents Label75 As System.Windows.Forms.Label
    Public WithEvents Button3 As System.Windows.Forms.Button
    Public WithEvents Close_Renamed As System.Windows.Forms.Button
    Public WithEvents Button1 As System.Windows.Forms.Button
    Public WithEvents Button2 As System.Windows.Forms.Button
    Public WithEvents btnClearPlots As System.Windows.Forms.Button
    Public WithEvents ToolTip1 As System.Windows.Forms.ToolTip
    Public WithEvents DBoolean3 As System.Windows.Forms.PictureBox
    Public WithEvents Save_Config As System.Windows.Forms.Button
    Public WithEvents Frame8 As System.Windows.Forms.GroupBox
    Public WithEvents Frame1 As System.Windows.Forms.GroupBox
    Public WithEvents S_Deceleration_2 As System.Windows.Forms.TextBox
    Public WithEvents Label10 As System.Windows.Forms.Label
    Public WithEvents S_Acceleration_2 As System.Windows.Forms.TextBox
    Public WithEvents Label9 As System.Windows.Forms.Label
    Public WithEvents Position2_2 As System.Windows.Forms.TextBox
    Public WithEvents Distance2 As System.Windows.Forms.TextBox
    Public WithEvents Position2_1 As System.Windows.Forms.TextBox
    Public WithEvents Label1 As System.Windows.Forms.Label
    Public WithEvents Label40 As System.Windows.Forms.Label
    Public WithEvents Label41 As System.Windows.Forms.Label
    Public WithEvents cbo_Operation_Mode_2 As System.Windows.Forms.ComboBox
    Public WithEvents Label11 As System.Windows.Forms.Label
    Public WithEvents Label12 As System.Windows.Forms.Label
    Public WithEvents Label14 As System.Windows.Forms.Label
    Public WithEvents Label23 As System.Windows.Forms.Label
    Public WithEvents Label28 As System.Windows.Forms.Label
    Public WithEvents Label30 As System.Windows.Forms.Label
    Public WithEvents Label31 As System.Windows.Forms.Label
    Public WithEvents Label32 As System.Windows.Forms.Label
    Public WithEvents Label36 As System.Windows.Forms.Label
    Public WithEvents DBoolean8 As AxBelbeLia.AxDBoolean
    Public WithEvents Label37 As System.Windows.Forms.Label
    Public WithEvents Label47 As System.Windows.Forms.Label
#End Region
End Class
