' Defines a Windows Forms window whose controls are declared WithEvents, alongside a large store
' of public per-axis settings arrays and per-group arrays for two-axis linear and circular moves
' that other code reads and writes directly. The per-axis arrays have upper bound 48 and the
' two-axis arrays upper bound 12, so the two index ranges differ. Two background thread objects
' are built with each instance, and shared fields track a single default instance that the
' constructor registers.
Imports Microsoft.VisualBasic.Compatibility
Partial Friend Class Operate64
	Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Declaring controls WithEvents lets Handles clauses bind event handlers to whatever control
    ''' the field currently holds, so reassigning one of these fields moves its handlers to the new
    ''' control.
    ''' </summary>
    Friend WithEvents _Frame6_1 As System.Windows.Forms.GroupBox
    Friend WithEvents _Label2_6 As System.Windows.Forms.Label
    Friend WithEvents _Label2_7 As System.Windows.Forms.Label
    Friend WithEvents _Label2_8 As System.Windows.Forms.Label
    Friend WithEvents Frame8 As System.Windows.Forms.GroupBox
    Friend WithEvents Frame11 As System.Windows.Forms.GroupBox
    Friend WithEvents Decel_Label As System.Windows.Forms.Label
    Friend WithEvents Accel_Label As System.Windows.Forms.Label
    Friend WithEvents Label24 As System.Windows.Forms.Label
    ''' <summary>
    ''' A Windows Forms Timer raises Tick on the UI thread, so its handler can touch these controls
    ''' directly, unlike code running on Thread_0 or IntThread_0.
    ''' </summary>
    Friend WithEvents Timer1 As System.Windows.Forms.Timer
    Friend WithEvents _Label1_9 As System.Windows.Forms.Label
    Public WithEvents Frame12 As System.Windows.Forms.GroupBox
    Friend WithEvents _Label1_8 As System.Windows.Forms.Label
    Friend WithEvents _Label1_7 As System.Windows.Forms.Label
    Friend WithEvents _Label1_6 As System.Windows.Forms.Label
    Friend WithEvents _Label1_5 As System.Windows.Forms.Label
    Friend WithEvents Frame1 As System.Windows.Forms.GroupBox
    Friend WithEvents _Label1_4 As System.Windows.Forms.Label
    Friend WithEvents _Label1_3 As System.Windows.Forms.Label
    Friend WithEvents _Label1_2 As System.Windows.Forms.Label
    Friend WithEvents _Label1_1 As System.Windows.Forms.Label
    Friend WithEvents _Label1_0 As System.Windows.Forms.Label
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Frame9 As System.Windows.Forms.GroupBox
    Friend WithEvents Frame2 As System.Windows.Forms.GroupBox
    Public WithEvents _Label3_0 As System.Windows.Forms.Label
    Friend WithEvents _Label3_1 As System.Windows.Forms.Label
    Friend WithEvents Operate_Axis_Label As System.Windows.Forms.Label
    Friend WithEvents _Frame4_0 As System.Windows.Forms.GroupBox
    Friend WithEvents _Label1_13 As System.Windows.Forms.Label
    Friend WithEvents _Label1_12 As System.Windows.Forms.Label
    Friend WithEvents _Label2_5 As System.Windows.Forms.Label
    Public WithEvents Text7 As System.Windows.Forms.TextBox
    Friend WithEvents Frame3 As System.Windows.Forms.GroupBox
    Public WithEvents CMD_Show_Vel As System.Windows.Forms.Button
    Public WithEvents Show_Vel As System.Windows.Forms.TextBox
    Friend WithEvents Label18 As System.Windows.Forms.Label
    Friend WithEvents Label25 As System.Windows.Forms.Label
    Friend WithEvents Operate_Card_Label As System.Windows.Forms.Label
    Public WithEvents _Frame5_1 As System.Windows.Forms.GroupBox
    Friend WithEvents _Label1_10 As System.Windows.Forms.Label
    Friend WithEvents Label19 As System.Windows.Forms.Label
    Friend WithEvents Label27 As System.Windows.Forms.Label
    Public WithEvents CMDClearINT As System.Windows.Forms.Button
    Public WithEvents _Label4_2 As System.Windows.Forms.Label
    Friend WithEvents Label17 As System.Windows.Forms.Label
    Public WithEvents _Label4_1 As System.Windows.Forms.Label
    Public WithEvents _Label4_3 As System.Windows.Forms.Label
    ''' <summary>
    ''' Holds components that need disposal; Dispose releases it only when called with Disposing
    ''' True.
    ''' </summary>
    Private components As System.ComponentModel.IContainer
    Public ToolTip1 As System.Windows.Forms.ToolTip
    ''' <summary>
    ''' Shared across all instances; the constructor fills it only while it is still Nothing, so
    ''' once set it stays with the first instance that qualified.
    ''' </summary>
    Private Shared m_vb6FormDefInstance As Operate64
    ''' <summary>
    ''' When True, the next instance constructed becomes the default instance without checking the
    ''' entry point.
    ''' </summary>
    Private Shared m_InitializingDefInstance As Boolean

    ''' <summary>
    ''' An upper bound of 48 gives 49 elements, indices 0 through 48, each starting at zero; every
    ''' form instance holds its own copy of these arrays.
    ''' </summary>
    Public move_direction(48) As Integer
    Public bolInRWData As Boolean = False
    Public Int_count(48) As Integer
    Public Event_int_factor(48) As Integer
    Public Error_int_factor(48) As Integer
    Public alm_logic(48) As Integer
    Public alm_mode(48) As Integer
    Public inp_logic(48) As Integer
    Public inp_enable(48) As Integer
    Public SVON_logic(48) As Integer
    Public el_mode(48) As Integer
    Public org_logic(48) As Integer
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
    Public sd_latch(48) As Integer
    Public Pulse_output_mode(48) As Integer
    Public Pulse_input_source(48) As Integer
    Public Pulse_input_mode(48) As Integer
    Public Pulse_input_logic(48) As Integer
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
    ''' These two-axis arrays have upper bound 12, so only indices 0 through 12 are valid; an index
    ''' that works for the per-axis arrays, such as 20, throws IndexOutOfRangeException here.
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
    ''' <summary>
    ''' Field initializers run before the constructor body, so both Thread objects exist as soon as
    ''' an instance is created; a .NET Thread can be started only once, and starting the same object
    ''' again throws ThreadStateException.
    ''' </summary>
    Dim Thread_0 As New System.Threading.Thread(AddressOf Thread_repeat_mode_0)
	Dim IntThread_0 As New System.Threading.Thread(AddressOf Thread_Int_mode_0)
	''' <summary>
	''' Unassigned Integer fields start at 0.
	''' </summary>
	Dim Thread0_go As Integer
	Dim Thread0_plus As Integer
    Public INT_Axis64 As Integer
    ''' <summary>
    ''' One slot per axis index, 0 through 48, matching the per-axis arrays above.
    ''' </summary>
    Public hEvent64(48) As Integer
    Public INT_occur64 As Boolean
	Dim intSelectedIndexa As Integer
	Dim intChoiceAxisNoa As Integer
	Dim para_flag As Integer
    Dim in_move As Integer
    ''' <summary>
    ''' These flags start False explicitly, which is also the Boolean default.
    ''' </summary>
    Dim timer1go As Boolean = False
    Dim DBoolean2go As Boolean = False
    Dim m_IsLoaded As Boolean = False

#Region "Windows 窗体设计器生成的代码 "

	''' <summary>
	''' Registers a default instance before building controls: if none exists yet, this instance
	''' takes the role either because initialization was flagged or because this form's type
	''' declares the program's entry point.
	''' </summary>
	Public Sub New()
		MyBase.New()
		If m_vb6FormDefInstance Is Nothing Then
			If m_InitializingDefInstance Then
				m_vb6FormDefInstance = Me
			Else
				' Assembly.EntryPoint is Nothing for an assembly without an entry point, so the
				' comparison can throw; the empty Catch swallows that, and the instance simply
				' stays unregistered.
				Try 
					'For the start-up form, the first instance created is the default instance.
					If System.Reflection.Assembly.GetExecutingAssembly.EntryPoint.DeclaringType Is Me.GetType Then
						m_vb6FormDefInstance = Me
					End If
				Catch
				End Try
			End If
		End If
		'该调用是 Windows 窗体设计器所必需的。
		InitializeComponent()
    End Sub
    'Form 重写 Dispose，以清理组件列表。
    Protected Overloads Overrides Sub Dispose(ByVal Disposing As Boolean)
        ' Disposing is True only on an explicit Dispose call; on the finalizer path managed
        ' members may already be finalized, so they are left alone.
        If Disposing Then
            If Not components Is Nothing Then
                components.Dispose()
            End If
        End If
        ' The base call runs on both paths, letting Form release its own resources and child
        ' controls.
        MyBase.Dispose(Disposing)
    End Sub
#End Region
End Class
