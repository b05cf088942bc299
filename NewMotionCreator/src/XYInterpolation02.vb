' A Windows Forms window class that declares its controls, a shared default-instance slot, cleanup
' of its component container, and a large block of public per-index motion settings plus private
' position, centre, velocity and selection state. The constructor may record the first instance in
' the shared slot before building the controls, and Dispose releases the container before the base
' form. With Option Strict Off, late binding and implicit narrowing conversions compile, which
' matters for the Object-typed fields below.
Option Strict Off
Option Explicit On
Imports VB = Microsoft.VisualBasic
Imports System

Partial Friend Class XYInterpolation02
    Inherits System.Windows.Forms.Form
#Region "Windows Form Designer generated code "
    ''' <summary>
    ''' The constructor either records the instance in the shared default slot or leaves the slot
    ''' alone, then always builds the controls.
    ''' </summary>
    Public Sub New()
        MyBase.New()
        ' Only the first qualifying instance is stored, so any later instance leaves the existing
        ' default unchanged.
        If m_vb6FormDefInstance Is Nothing Then
            ' When the initializing flag is set, the instance becomes the default without checking
            ' the entry point.
            If m_InitializingDefInstance Then
                m_vb6FormDefInstance = Me
            Else
                Try
                    ' Assembly.EntryPoint is Nothing when the executing assembly has no entry
                    ' point, such as a library loaded by another program. Reading DeclaringType
                    ' would then throw, and the empty Catch swallows that, leaving the slot unset.
                    If System.Reflection.Assembly.GetExecutingAssembly.EntryPoint.DeclaringType Is Me.GetType Then
                        m_vb6FormDefInstance = Me
                    End If
                Catch
                End Try
            End If
        End If
        'This call is required by the Windows Form Designer.
        InitializeComponent()
    End Sub
    'Form overrides dispose to clean up the component list.
    Protected Overloads Overrides Sub Dispose(ByVal Disposing As Boolean)
        ' When Disposing is False, the call comes from finalization, and the component container
        ' is not touched.
        If Disposing Then
            If Not components Is Nothing Then
                components.Dispose()
            End If
        End If
        ' The base form is disposed on both paths, after the container.
        MyBase.Dispose(Disposing)
    End Sub
    Public WithEvents Frame4 As System.Windows.Forms.GroupBox
    Public WithEvents Command_Position_2 As System.Windows.Forms.TextBox
    Public WithEvents Timer1 As System.Windows.Forms.Timer
    Public WithEvents Show_Vel_1 As System.Windows.Forms.TextBox
    Public WithEvents Command_Position_1 As System.Windows.Forms.TextBox
    Public WithEvents Label5 As System.Windows.Forms.Label
    Public WithEvents Label4 As System.Windows.Forms.Label
    Public WithEvents cbo_Operation_Mode As System.Windows.Forms.ComboBox
    Public WithEvents Label6 As System.Windows.Forms.Label
    Public WithEvents btnClearPlots As System.Windows.Forms.Button
    Public WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Public WithEvents GroupBox3 As System.Windows.Forms.GroupBox
    Public WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Public WithEvents Vel_T_Curve As System.Windows.Forms.RadioButton
    Public WithEvents Vel_S_Curve As System.Windows.Forms.RadioButton
    Public WithEvents DIR_CW As System.Windows.Forms.RadioButton
    Public WithEvents TextBox5 As System.Windows.Forms.TextBox
    Public WithEvents GroupBox4 As System.Windows.Forms.GroupBox
    Public WithEvents DIR_CCW As System.Windows.Forms.RadioButton
    Public WithEvents Close_Renamed As System.Windows.Forms.Button
    Public WithEvents TextBox6 As System.Windows.Forms.TextBox
    Public WithEvents Save_Config As System.Windows.Forms.Button
    Public WithEvents Show_Vel_2 As System.Windows.Forms.TextBox
    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer
    Public ToolTip1 As System.Windows.Forms.ToolTip
#End Region

    ''' <summary>
    ''' Shared by every instance, this holds the instance the constructor recorded, or Nothing.
    ''' </summary>
    Private Shared m_vb6FormDefInstance As XYInterpolation02
    ''' <summary>
    ''' The constructor reads this flag to decide whether to register an instance unconditionally.
    ''' </summary>
    Private Shared m_InitializingDefInstance As Boolean

    Public bolInRWData As Boolean = False

    ''' <summary>
    ''' This flag starts False for each new instance.
    ''' </summary>
    Dim m_IsLoaded As Boolean = False

    Private posx_c As Double
    Private posy_c As Double

    ''' <summary>
    ''' As Object, these two fields accept any value, and under Option Strict Off they are used
    ''' through late binding.
    ''' </summary>
    Dim varx As Object
    Dim vary As Object
    ''' <summary>
    ''' A VB array declared with (1) has two elements, at indexes 0 and 1. That holds for posarray,
    ''' max and min.
    ''' </summary>
    Dim posarray(1) As Double
    Dim max(1) As Double
    Dim min(1) As Double

    ''' <summary>
    ''' The card and axis selections for both sets start at index 0.
    ''' </summary>
    Dim intChoiceCardNo1 As Integer = 0
    Dim intChoiceAxisNo1 As Integer = 0
    Dim intChoiceCardNo2 As Integer = 0
    Dim intChoiceAxisNo2 As Integer = 0

    Dim srtDIR As Integer = 0
    ''' <summary>
    ''' In VB.NET, one As clause types every name in the list, so dblCenterX and dblCenterY are both
    ''' Double.
    ''' </summary>
    Dim dblCenterX, dblCenterY As Double

    ''' <summary>
    ''' Each array declared with (32) has 33 elements, indexes 0 through 32, so index 32 is valid.
    ''' That holds for every array through Manual_Pulser_move_input_inverse.
    ''' </summary>
    Public move_direction(32) As Integer
    Public alm_logic(32) As Integer
    Public alm_mode(32) As Integer
    Public inp_logic(32) As Integer
    Public inp_enable(32) As Integer
    Public SVON_logic(32) As Integer
    Public LIMIT_Logic(32) As Integer
    Public org_logic(32) As Integer
    Public ez_logic(32) As Integer
    Public ez_count(32) As Integer
    Public Home_mode(32) As Integer
    Public ERC_Out(32) As Integer
    Public ltc_logic(32) As Integer
    Public ltc_src(32) As Integer
    Public pcs_logic(32) As Integer
    Public erc_logic(32) As Integer
    Public ERC_Pulse_Width(32) As Integer
    Public sd_logic(32) As Integer
    Public sd_enable(32) As Integer
    Public sd_mode(32) As Integer
    Public sd_latch(32) As Integer
    Public PLS_outmode(32) As Integer
    Public Feedback_Src(32) As Integer
    Public PLS_Iptmode(32) As Integer
    Public PLS_logic(32) As Integer
    ''' <summary>
    ''' Unlike most of the neighbouring Integer arrays, this array is Double, so it can hold
    ''' fractional values.
    ''' </summary>
    Public move_ratio(32) As Double
    Public INT_enable(32) As Integer
    Public int_factor(32) As Integer
    Public Soft_Limit_enable(32) As Integer
    Public Soft_Limit_mode(32) As Integer
    Public Soft_Limit_value_P(32) As Double
    Public Soft_Limit_value_N(32) As Double
    Public PLUS_Limit(32) As Double
    Public NEG_Limit(32) As Double
    Public FA_Speed(32) As Double
    Public Speed_range(32) As Double
    Public Fix_speed_flag(32) As Integer
    Public Single_axis_move_profile(32) As Integer
    Public Single_axis_move_mode(32) As Integer
    Public Single_axis_move_repeat_mode(32) As Integer
    Public Single_axis_move_position_abs1(32) As Double
    Public Single_axis_move_position_abs2(32) As Double
    Public Single_axis_move_position_rel(32) As Double
    Public Single_axis_move_speed_min(32) As Double
    Public Single_axis_move_speed_max(32) As Double
    Public Single_axis_move_time_acc(32) As Double
    Public Single_axis_move_time_dec(32) As Double
    Public Single_axis_move_s_vsacc(32) As Double
    Public Single_axis_move_s_vsdec(32) As Double
    Public Single_axis_move_delay(32) As Double
    Public Manual_Pulser_move_input_mode(32) As Integer
    Public Manual_Pulser_move_input_inverse(32) As Integer
    ''' <summary>
    ''' Each array declared with (16) has 17 elements, indexes 0 through 16. That holds for every
    ''' array from here to the end of the block.
    ''' </summary>
    Public PIN23(16) As Integer
    Public PIN57(16) As Integer
    Public Two_axis_linear_axis_select(16) As Integer
    Public Two_axis_linear_move_profile(16) As Integer
    Public Two_axis_linear_move_mode(16) As Integer
    Public Two_axis_linear_move_position1(16) As Double
    Public Two_axis_linear_move_position2(16) As Double
    Public Two_axis_linear_move_speed_min(16) As Double
    Public Two_axis_linear_move_speed_max(16) As Double
    Public Two_axis_linear_move_time_acc(16) As Double
    Public Two_axis_linear_move_time_dec(16) As Double
    Public Two_axis_linear_move_s_vsacc(16) As Double
    Public Two_axis_linear_move_s_vsdec(16) As Double
    Public Two_axis_circular_axis_select(16) As Integer
    Public Two_axis_circular_move_profile(16) As Integer
    Public Two_axis_circular_move_mode(16) As Integer
    Public Two_axis_circular_move_direction(16) As Integer
    Public Two_axis_circular_move_end_pos1(16) As Double
    Public Two_axis_circular_move_end_pos2(16) As Double
    Public Two_axis_circular_move_center_pos1(16) As Double
    Public Two_axis_circular_move_center_pos2(16) As Double
    Public Two_axis_circular_move_speed_min(16) As Double
    Public Two_axis_circular_move_speed_max(16) As Double
    Public Two_axis_circular_move_time_acc(16) As Double
    Public Two_axis_circular_move_time_dec(16) As Double
    Public Two_axis_circular_move_s_vsacc(16) As Double
    Public Two_axis_circular_move_s_vsdec(16) As Double

    ''' <summary>
    ''' This field defaults to 0.
    ''' </summary>
    Dim para_flag As Integer
    ''' <summary>
    ''' This flag starts False for each instance.
    ''' </summary>
    Dim timer1go As Boolean = False
    ''' <summary>
    ''' This field is an Integer rather than a Boolean and starts at 0.
    ''' </summary>
    Dim in_move As Integer

    ''' <summary>
    ''' Like posarray, this array has two elements, at indexes 0 and 1.
    ''' </summary>
    Dim velcityarray(1) As Double


End Class
