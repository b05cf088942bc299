<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> Partial Friend Class fouraxisoperate58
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

    Public WithEvents S_Deceleration_4 As System.Windows.Forms.TextBox
    Public WithEvents S_Acceleration_4 As System.Windows.Forms.TextBox
    Public WithEvents Position4_1 As System.Windows.Forms.TextBox
    Public WithEvents Position4_2 As System.Windows.Forms.TextBox
    Public WithEvents cbo_Operation_Mode_4 As System.Windows.Forms.ComboBox
    Public WithEvents Distance4 As System.Windows.Forms.TextBox
    Public WithEvents T_Deceleration_4 As System.Windows.Forms.TextBox
    Public WithEvents T_Acceleration_4 As System.Windows.Forms.TextBox
    Public WithEvents Maximum_Velocity_4 As System.Windows.Forms.TextBox
    Public WithEvents Start_Velocity_4 As System.Windows.Forms.TextBox
    Public WithEvents DBoolean10 As AxBelbeLia.AxDBoolean
    Public WithEvents Frame10 As System.Windows.Forms.GroupBox
    Public WithEvents Frame12 As System.Windows.Forms.GroupBox
    Public WithEvents Show_Vel_3 As System.Windows.Forms.TextBox
    Public WithEvents Command_Position_3 As System.Windows.Forms.TextBox
    Public WithEvents Show_Vel_4 As System.Windows.Forms.TextBox
    Public WithEvents Command_Position_4 As System.Windows.Forms.TextBox
    Public WithEvents Label109 As System.Windows.Forms.Label
    Public WithEvents Label110 As System.Windows.Forms.Label
    Public WithEvents Label111 As System.Windows.Forms.Label
    Public WithEvents Label112 As System.Windows.Forms.Label
    Public WithEvents Frame5 As System.Windows.Forms.GroupBox
    Public WithEvents Frame4 As System.Windows.Forms.GroupBox
End Class
