<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> Partial Class TwoDMotion74
    Inherits System.Windows.Forms.Form
    Private components As System.ComponentModel.IContainer
    ''' <summary>
    ''' Runs before InitializeComponent: while DefInstance builds this form, the form is already the
    ''' default instance, so handlers raised by InitializeComponent do not build another one.
    ''' </summary>
    Dim m_DefInstanceSet As Boolean = SetDefInstance()
    Private Function SetDefInstance() As Boolean
        If m_InitializingDefInstance Then m_vb6FormDefInstance = Me
        Return True
    End Function
    Public WithEvents O_HY As System.Windows.Forms.RadioButton
    Public WithEvents O_HX As System.Windows.Forms.RadioButton
    Public WithEvents T_CmdY As System.Windows.Forms.TextBox
    Public WithEvents T_CmdX As System.Windows.Forms.TextBox
    Public WithEvents Label17 As System.Windows.Forms.Label
    Public WithEvents C_Clear_Command As System.Windows.Forms.Button
    Public WithEvents Frm_Home As System.Windows.Forms.GroupBox
    Public WithEvents Label18 As System.Windows.Forms.Label
    Public WithEvents Frm_Command As System.Windows.Forms.GroupBox
End Class
