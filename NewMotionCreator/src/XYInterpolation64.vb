' Declares a Windows Forms form with a shared default instance, its designer-held controls and
' component container, and many public settings arrays plus private working fields for two
' selected card/axis pairs. The constructor decides whether this instance becomes the shared
' default before it builds the controls. Dispose releases the component container before the base
' form. The settings arrays are plain public fields that are read and written by direct index,
' sized 0 to 48 for single-axis values and 0 to 12 for two-axis linear and circular groups.
Option Strict Off
Option Explicit On
Imports VB = Microsoft.VisualBasic
Partial Friend Class XYInterpolation64
#Region "不要修改"
    Inherits System.Windows.Forms.Form
    Public ToolTip1 As ToolTip
    ''' <summary>
    ''' Shared default instance; it is assigned only while it is still Nothing, so the first
    ''' instance that qualifies keeps it.
    ''' </summary>
    Private Shared m_vb6FormDefInstance As XYInterpolation64
    ''' <summary>
    ''' When True, the next instance constructed becomes the default without the entry-point type
    ''' check below.
    ''' </summary>
    Private Shared m_InitializingDefInstance As Boolean
    Public Sub New()
        MyBase.New()
        ' Later instances skip this block, so an existing default is never replaced.
        If m_vb6FormDefInstance Is Nothing Then
            If m_InitializingDefInstance Then
                m_vb6FormDefInstance = Me
            Else
                ' EntryPoint is Nothing when there is no managed entry point, and the resulting
                ' exception is swallowed by the empty Catch, so no default is set in that case.
                Try
                    'For the start-up form, the first instance created is the default instance.
                    If System.Reflection.Assembly.GetExecutingAssembly.EntryPoint.DeclaringType Is Me.GetType Then
                        m_vb6FormDefInstance = Me
                    End If
                Catch
                End Try
            End If
        End If
        '此调用是设计器所必需的。
        InitializeComponent()
    End Sub
    '窗体重写 Dispose，以清理组件列表。
    Protected Overloads Overrides Sub Dispose(ByVal Disposing As Boolean)
        ' Disposing is True on an explicit Dispose call, when managed components may still be
        ' released; on the finalizer path only the base cleanup runs.
        If Disposing Then
            If Not components Is Nothing Then
                components.Dispose()
            End If
        End If
        ' The base form is disposed on both paths, after the owned components.
        MyBase.Dispose(Disposing)
    End Sub
    Private components As System.ComponentModel.IContainer
    Public WithEvents Command_Position_2 As System.Windows.Forms.TextBox
    Public WithEvents Command_Position_1 As System.Windows.Forms.TextBox
    Public WithEvents Label4 As System.Windows.Forms.Label
    Public WithEvents Label5 As System.Windows.Forms.Label
    Public WithEvents Frame4 As System.Windows.Forms.GroupBox
    Public WithEvents Timer1 As System.Windows.Forms.Timer
    Public WithEvents Label6 As System.Windows.Forms.Label
    Public WithEvents Label7 As System.Windows.Forms.Label
    Public WithEvents btnClearPlots As System.Windows.Forms.Button
    Public WithEvents Close_Renamed As System.Windows.Forms.Button
    Public WithEvents Save_Config As System.Windows.Forms.Button
    Public WithEvents cbo_Operation_Mode As System.Windows.Forms.ComboBox
    Public WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Public WithEvents Vel_S_Curve As System.Windows.Forms.RadioButton
    Public WithEvents Vel_T_Curve As System.Windows.Forms.RadioButton
    Public WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Public WithEvents TextBox5 As System.Windows.Forms.TextBox
    Public WithEvents TextBox6 As System.Windows.Forms.TextBox
    Public WithEvents GroupBox3 As System.Windows.Forms.GroupBox
    Public WithEvents DIR_CCW As System.Windows.Forms.RadioButton
    Public WithEvents DIR_CW As System.Windows.Forms.RadioButton
    Public WithEvents GroupBox4 As System.Windows.Forms.GroupBox
    Public WithEvents Show_Vel_2 As System.Windows.Forms.TextBox
    Public WithEvents Show_Vel_1 As System.Windows.Forms.TextBox

#End Region

    Dim posx_c As Double
    Dim posy_c As Double
    ''' <summary>
    ''' Declared As Object, so with Option Strict Off any use of these is late bound.
    ''' </summary>
    Dim varx, vary As Object
    ''' <summary>
    ''' An upper bound of 1 gives two elements, indices 0 and 1, and the same holds for max, min and
    ''' velcityarray.
    ''' </summary>
    Dim posarray(1) As Double
    Dim max(1) As Double
    Dim min(1) As Double
    Dim intChoiceCardNo1, intChoiceAxisNo1 As Integer
    Dim intChoiceCardNo2, intChoiceAxisNo2 As Integer
    ''' <summary>
    ''' Declared Integer even though the name suggests a string; its value comes from whatever code
    ''' assigns it.
    ''' </summary>
    Dim srtDIR As Integer
    Dim dblCenterX, dblCenterY As Double

    ''' <summary>
    ''' An upper bound of 48 gives 49 elements, indices 0 to 48, and every per-axis array in this
    ''' block uses the same bound.
    ''' </summary>
    Public move_direction(48) As Integer
    Public hEvent(48) As Integer
    Public Int_count(48) As Integer
    Public Event_int_factor(48) As Integer
    Public Error_int_factor(48) As Integer
    ''' <summary>
    ''' Each element holds 0 or 1 per axis, as the Chinese notes here and on org_logic record, and
    ''' el_mode and sd_latch also use 0/1 codes.
    ''' </summary>
    Public alm_logic(48) As Integer            ' 限位报警 0 低准位  1 高准位 
    Public alm_mode(48) As Integer
    Public inp_logic(48) As Integer
    Public inp_enable(48) As Integer
    Public SVON_logic(48) As Integer
    Public el_mode(48) As Integer              ' 限位停止方式 1 立即停止 0 减速停止
    Public org_logic(48) As Integer            ' 原点报警 0 低准位  1 高准位 
    Public ez_logic(48) As Integer
    Public ez_count(48) As Integer
    Public home_move_mode(48) As Integer
    Public ERC_output(48) As Integer
    Public ltc_logic(48) As Integer
    Public erc_logic(48) As Integer
    Public ERC_time(48) As Integer

    Public sd_logic(48) As Integer
    Public sd_enable(48) As Integer
    Public sd_mode(48) As Integer
    Public sd_latch(48) As Integer             ' 急停后是否锁定 1锁定 0 不锁定
    Public Pulse_output_mode(48) As Integer
    Public Pulse_input_source(48) As Integer
    Public Pulse_input_mode(48) As Integer
    Public Pulse_input_logic(48) As Integer
    ''' <summary>
    ''' Double rather than Integer, so the ratio can be fractional, unlike most of the neighbouring
    ''' settings.
    ''' </summary>
    Public move_ratio(48) As Double
    Public INT_enable(48) As Integer
    Public int_factor(48) As Integer
    Public Soft_Limit_enable(48) As Integer
    Public Soft_Limit_mode(48) As Integer
    Public Soft_Limit_value_P(48) As Double
    Public Soft_Limit_value_N(48) As Double


    Public Speed_range(48) As Double
    Public Fix_speed_flag(48) As Integer
    Public Single_axis_move_profile(48) As Integer
    Public Single_axis_move_mode(48) As Integer
    Public Single_axis_move_repeat_mode(48) As Integer
    Public Single_axis_move_position_abs1(48) As Double
    Public Single_axis_move_position_abs2(48) As Double
    Public Single_axis_move_position_rel(48) As Double
    Public Single_axis_move_speed_min(48) As Double
    Public Single_axis_move_speed_max(48) As Double
    Public Single_axis_move_time_acc(48) As Double
    Public Single_axis_move_time_dec(48) As Double
    Public Single_axis_move_s_vsacc(48) As Double
    Public Single_axis_move_s_vsdec(48) As Double
    Public Single_axis_move_delay(48) As Double

    Public Manual_Pulser_move_input_mode(48) As Integer
    Public Manual_Pulser_move_input_inverse(48) As Integer

    ''' <summary>
    ''' An upper bound of 12 gives 13 entries, indices 0 to 12, shared by all two-axis linear
    ''' arrays.
    ''' </summary>
    Public Two_axis_linear_axis_select(12) As Integer
    Public Two_axis_linear_move_profile(12) As Integer
    Public Two_axis_linear_move_mode(12) As Integer
    Public Two_axis_linear_move_position1(12) As Double
    Public Two_axis_linear_move_position2(12) As Double
    Public Two_axis_linear_move_speed_min(12) As Double
    Public Two_axis_linear_move_speed_max(12) As Double
    Public Two_axis_linear_move_time_acc(12) As Double
    Public Two_axis_linear_move_time_dec(12) As Double
    Public Two_axis_linear_move_s_vsacc(12) As Double
    Public Two_axis_linear_move_s_vsdec(12) As Double

    ''' <summary>
    ''' The circular group uses the same 0 to 12 indexing, with separate end and center coordinates
    ''' for each of the two axes.
    ''' </summary>
    Public Two_axis_circular_axis_select(12) As Integer
    Public Two_axis_circular_move_profile(12) As Integer
    Public Two_axis_circular_move_mode(12) As Integer
    Public Two_axis_circular_move_direction(12) As Integer
    Public Two_axis_circular_move_end_pos1(12) As Double
    Public Two_axis_circular_move_end_pos2(12) As Double
    Public Two_axis_circular_move_center_pos1(12) As Double
    Public Two_axis_circular_move_center_pos2(12) As Double
    Public Two_axis_circular_move_speed_min(12) As Double
    Public Two_axis_circular_move_speed_max(12) As Double
    Public Two_axis_circular_move_time_acc(12) As Double
    Public Two_axis_circular_move_time_dec(12) As Double
    Public Two_axis_circular_move_s_vsacc(12) As Double
    Public Two_axis_circular_move_s_vsdec(12) As Double

    Dim para_flag As Integer
    ''' <summary>
    ''' Starts False on every new form instance, so nothing treats the timer as running until code
    ''' sets it.
    ''' </summary>
    Dim timer1go As Boolean = False
    Dim in_move As Integer
    Dim velcityarray(1) As Double
#Region "不要修改"
    ''' <summary>
    ''' Starts False and is set per instance, independently of the shared default.
    ''' </summary>
    Private m_IsLoaded As Boolean = False
#End Region
End Class
