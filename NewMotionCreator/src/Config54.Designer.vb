<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Friend Class Config54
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
#Region "Windows 窗體設計工具產生的程式碼 "

    Public WithEvents grp_inp_logic_0 As System.Windows.Forms.RadioButton
    Public WithEvents grp_inp_logic_1 As System.Windows.Forms.RadioButton
    Public WithEvents grp_inp_enable As System.Windows.Forms.GroupBox
    Public WithEvents grp_inp_enable_0 As System.Windows.Forms.RadioButton
    Public WithEvents grp_inp_enable_1 As System.Windows.Forms.RadioButton
    Public WithEvents _Frame3_0 As System.Windows.Forms.GroupBox
    Public WithEvents grp_alm_mode As System.Windows.Forms.GroupBox
    Public WithEvents grp_alm_mode_1 As System.Windows.Forms.RadioButton
    Public WithEvents grp_alm_mode_0 As System.Windows.Forms.RadioButton
    Public WithEvents grp_alm_logic As System.Windows.Forms.GroupBox
    Public WithEvents grp_alm_logic_1 As System.Windows.Forms.RadioButton
    Public WithEvents grp_alm_logic_0 As System.Windows.Forms.RadioButton
    Public WithEvents Frame5 As System.Windows.Forms.GroupBox
    Public WithEvents _Frame3_4 As System.Windows.Forms.GroupBox
    Public WithEvents grp_EZ_logic As System.Windows.Forms.GroupBox
    Public WithEvents grp_EZ_logic_1 As System.Windows.Forms.RadioButton
    Public WithEvents grp_EZ_logic_0 As System.Windows.Forms.RadioButton
    Public WithEvents _Frame3_3 As System.Windows.Forms.GroupBox
    Public WithEvents grp_org_logic As System.Windows.Forms.GroupBox
    Public WithEvents grp_org_logic_1 As System.Windows.Forms.RadioButton
    Public WithEvents grp_org_logic_0 As System.Windows.Forms.RadioButton
    Public WithEvents _Frame3_2 As System.Windows.Forms.GroupBox
    Public WithEvents grp_Hardware_EL_Mode As System.Windows.Forms.GroupBox
    Public WithEvents set_Hardware_Limit_mode_1 As System.Windows.Forms.RadioButton
    Public WithEvents set_Hardware_Limit_mode_0 As System.Windows.Forms.RadioButton
    Public WithEvents grp_el_enable As System.Windows.Forms.GroupBox
    Public WithEvents grp_set_Soft_Limit_mode As System.Windows.Forms.GroupBox
    Public WithEvents set_Soft_Limit_mode_2 As System.Windows.Forms.RadioButton
    Public WithEvents set_Soft_Limit_mode_1 As System.Windows.Forms.RadioButton
    Public WithEvents set_Soft_Limit_mode_0 As System.Windows.Forms.RadioButton
    Public WithEvents grp_el_enable_1 As System.Windows.Forms.RadioButton
    Public WithEvents grp_el_enable_0 As System.Windows.Forms.RadioButton
    Public WithEvents GroupBox6 As System.Windows.Forms.GroupBox
    Public WithEvents set_soft_NEG_Limit As System.Windows.Forms.TextBox
    Public WithEvents Label3 As System.Windows.Forms.Label
    Public WithEvents set_soft_PLUS_Limit As System.Windows.Forms.TextBox
    Public WithEvents Label2 As System.Windows.Forms.Label
    Public WithEvents grp_LIMIT_Logic As System.Windows.Forms.GroupBox
    Public WithEvents grp_LIMIT_Logic_1 As System.Windows.Forms.RadioButton
    Public WithEvents grp_LIMIT_Logic_0 As System.Windows.Forms.RadioButton
#End Region
End Class
