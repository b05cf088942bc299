<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> Partial Friend Class twoaxisoperate64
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
    Public ToolTip1 As System.Windows.Forms.ToolTip
    Public WithEvents Timer1 As System.Windows.Forms.Timer
    Public PageSetupDialog1 As System.Windows.Forms.PageSetupDialog
    Friend WithEvents _Frame5_0 As System.Windows.Forms.GroupBox
    Friend WithEvents _Frame5_1 As System.Windows.Forms.GroupBox
    Friend WithEvents _Label25_0 As System.Windows.Forms.Label
    Friend WithEvents _Label25_2 As System.Windows.Forms.Label
    Friend WithEvents _Label3_0 As System.Windows.Forms.Label
    Friend WithEvents Accel_Label As System.Windows.Forms.Label
    Friend WithEvents btnClearPlots As System.Windows.Forms.Button
    Friend WithEvents DBoolean2 As System.Windows.Forms.PictureBox
    Friend WithEvents DBoolean3 As System.Windows.Forms.PictureBox
    Friend WithEvents Decel_Label As System.Windows.Forms.Label
    Friend WithEvents Frame1 As System.Windows.Forms.GroupBox
    Friend WithEvents Frame10 As System.Windows.Forms.GroupBox
    Friend WithEvents Frame11 As System.Windows.Forms.GroupBox
    Friend WithEvents Frame12 As System.Windows.Forms.GroupBox
    Friend WithEvents Frame3 As System.Windows.Forms.GroupBox
    Friend WithEvents Frame4 As System.Windows.Forms.GroupBox
    Friend WithEvents Frame7 As System.Windows.Forms.GroupBox
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents GroupBox3 As System.Windows.Forms.GroupBox
    Friend WithEvents GroupBox4 As System.Windows.Forms.GroupBox
    Friend WithEvents GroupBox5 As System.Windows.Forms.GroupBox
    Friend WithEvents GroupBox6 As System.Windows.Forms.GroupBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents Label16 As System.Windows.Forms.Label
    Friend WithEvents Label17 As System.Windows.Forms.Label
    Friend WithEvents Label18 As System.Windows.Forms.Label
    Friend WithEvents Label19 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label22 As System.Windows.Forms.Label
    Friend WithEvents Label23 As System.Windows.Forms.Label
    Friend WithEvents Label24 As System.Windows.Forms.Label
    Friend WithEvents Label25 As System.Windows.Forms.Label
    Friend WithEvents Label26 As System.Windows.Forms.Label
    Friend WithEvents Label27 As System.Windows.Forms.Label
    Friend WithEvents Label28 As System.Windows.Forms.Label
    Friend WithEvents Label29 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label30 As System.Windows.Forms.Label
    Friend WithEvents Label31 As System.Windows.Forms.Label
    Friend WithEvents Label32 As System.Windows.Forms.Label
    Friend WithEvents Label33 As System.Windows.Forms.Label
    Friend WithEvents Label34 As System.Windows.Forms.Label
    Friend WithEvents Label35 As System.Windows.Forms.Label
    Friend WithEvents Label36 As System.Windows.Forms.Label
    Friend WithEvents Label37 As System.Windows.Forms.Label
    Friend WithEvents Label38 As System.Windows.Forms.Label
    Friend WithEvents Label39 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label40 As System.Windows.Forms.Label
    Friend WithEvents Label41 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label54 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents Line1 As System.Windows.Forms.Label
    Friend WithEvents Line2 As System.Windows.Forms.Label

    Public alm_logic(48) As Integer
    Public alm_mode(48) As Integer
    Public el_mode(48) As Integer
    Public erc_logic(48) As Integer
    Public ERC_output(48) As Integer
    Public ERC_time(48) As Integer
    Public Error_int_factor(48) As Integer
    Public Event_int_factor(48) As Integer
    Public ez_count(48) As Integer
    Public ez_logic(48) As Integer
    Public Fix_speed_flag(48) As Integer
    Public hEvent(48) As Integer
    Public home_move_mode(48) As Integer
    Public inp_enable(48) As Integer
    Public inp_logic(48) As Integer
    Public Int_count(48) As Integer
    Public INT_enable(48) As Integer
    Public int_factor(48) As Integer
    Public ltc_logic(48) As Integer
    Public Manual_Pulser_move_input_inverse(48) As Integer
    Public Manual_Pulser_move_input_mode(48) As Integer
    Public move_ratio(48) As Double
    Public org_logic(48) As Integer
    Public Pulse_input_logic(48) As Integer
    Public Pulse_input_mode(48) As Integer
    Public Pulse_input_source(48) As Integer
    Public Pulse_output_mode(48) As Integer
    Public sd_enable(48) As Integer
    Public sd_latch(48) As Integer
    Public sd_logic(48) As Integer
    Public sd_mode(48) As Integer
    Public Single_axis_move_mode(48) As Integer
    Public Speed_range(48) As Double
    Public Two_axis_circular_axis_select(12) As Integer
    Public Two_axis_circular_move_center_pos1(12) As Double
    Public Two_axis_circular_move_center_pos2(12) As Double
    Public Two_axis_circular_move_direction(12) As Integer
    Public Two_axis_circular_move_end_pos1(12) As Double
    Public Two_axis_circular_move_end_pos2(12) As Double
    Public Two_axis_circular_move_mode(12) As Integer
    Public Two_axis_circular_move_profile(12) As Integer
    Public Two_axis_circular_move_s_vsacc(12) As Double
    Public Two_axis_circular_move_s_vsdec(12) As Double
    Public Two_axis_circular_move_speed_max(12) As Double
    Public Two_axis_circular_move_speed_min(12) As Double
    Public Two_axis_circular_move_time_acc(12) As Double
    Public Two_axis_circular_move_time_dec(12) As Double
    Public Two_axis_linear_axis_select(12) As Integer
    Public Two_axis_linear_move_mode(12) As Integer
    Public Two_axis_linear_move_position1(12) As Double
    Public Two_axis_linear_move_position2(12) As Double
    Public Two_axis_linear_move_profile(12) As Integer
    Public Two_axis_linear_move_s_vsacc(12) As Double
    Public Two_axis_linear_move_s_vsdec(12) As Double
    Public Two_axis_linear_move_speed_max(12) As Double
    Public Two_axis_linear_move_speed_min(12) As Double
    Public Two_axis_linear_move_time_acc(12) As Double
    Public Two_axis_linear_move_time_dec(12) As Double

    ' The driver-status lamps, a row counted from the right under the captions RDY, ALM, +EL, -EL,
    ' ORG, ERC, EZ, CMP, SD, INP; EMG (bit 3) and bit 13 have no lamp there.
    Enum tagDBoolean
        INP_ALM = 8
        INP_PEL = 7
        INP_MEL = 6
        INP_ORG = 5
        INP_SD = 1
        INP_INP = 0
        INP_ERC = 4
        EXP_RDY = 9
    End Enum
End Class
