Partial Class Operate02
    Inherits System.Windows.Forms.Form
#Region "Windows Form Designer generated code "
    Public WithEvents grp_Single_axis_move_repeat_mode As System.Windows.Forms.GroupBox
    Public WithEvents grp_Single_axis_move_profile As System.Windows.Forms.GroupBox
    Public WithEvents grp_SVON_logic As System.Windows.Forms.GroupBox
    Public WithEvents GroupBox5 As System.Windows.Forms.GroupBox
    Public WithEvents Label1 As System.Windows.Forms.Label
    Public WithEvents Label2 As System.Windows.Forms.Label
    Public WithEvents Label3 As System.Windows.Forms.Label
    Public WithEvents Label4 As System.Windows.Forms.Label
    Public WithEvents Label6 As System.Windows.Forms.Label
    Public WithEvents Label7 As System.Windows.Forms.Label
    Public WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Public WithEvents Label9 As System.Windows.Forms.Label
    Public WithEvents Label10 As System.Windows.Forms.Label
    Public WithEvents _Frame5_1 As System.Windows.Forms.GroupBox
    Public WithEvents labError_INT As System.Windows.Forms.Label
    Public WithEvents labNormal_INT As System.Windows.Forms.Label
    Public WithEvents labTimeOut_ms As System.Windows.Forms.Label
    Public WithEvents Label11 As System.Windows.Forms.Label
    Public WithEvents txtint_factor As System.Windows.Forms.TextBox
    ''' <summary>
    ''' Friend limits access to this assembly, unlike the Public fields around it.
    ''' </summary>
    Friend WithEvents Button1 As System.Windows.Forms.Button
    Public WithEvents DO_B_Set As AxBelbeLia.AxDBoolean
    Public WithEvents Image1 As System.Windows.Forms.PictureBox
    ''' <summary>
    ''' WithEvents lets a PrintPage handler attach through a Handles clause.
    ''' </summary>
    Friend WithEvents PrintDocument1 As System.Drawing.Printing.PrintDocument
    Friend WithEvents BN_SetCurity_Code As System.Windows.Forms.Button
#End Region
End Class
