' A Windows Forms window built on a VB6-style default-instance pattern, with control fields for
' axis and card selection, velocity, acceleration, distance, delay and a save button. Its
' constructor registers one shared default instance before building the controls, and Dispose
' releases the designer container before the base form. Per-axis and per-card settings live in
' fixed Integer and Double arrays. Three thread objects are created as field initializers, so each
' form instance gets its own, though none is started in this code.
Partial Friend Class Operate44
	Inherits System.Windows.Forms.Form
#Region "Windows Form Designer generated code "
	Public Sub New()
		MyBase.New()
		' Only the first qualifying instance becomes the shared default; later instances leave it
		' unchanged.
		If m_vb6FormDefInstance Is Nothing Then
			' While the flag is set, the instance under construction becomes the default whether
			' or not this form is the entry point.
			If m_InitializingDefInstance Then
				m_vb6FormDefInstance = Me
			Else
				Try
					'For the start-up form, the first instance created is the default instance.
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
		' With Disposing False the call comes from finalization, so managed components are skipped
		' and only the base cleanup runs.
		If Disposing Then
			If Not components Is Nothing Then
				components.Dispose()
			End If
		End If
		MyBase.Dispose(Disposing)
	End Sub
	'Required by the Windows Form Designer
	Private components As System.ComponentModel.IContainer
	Public ToolTip1 As System.Windows.Forms.ToolTip
	Public WithEvents Accel_Label As System.Windows.Forms.Label
	Public WithEvents _Frame6_1 As System.Windows.Forms.GroupBox
	Public WithEvents Play_Key2 As System.Windows.Forms.Label
	Public WithEvents Play_Key1 As System.Windows.Forms.Label
	Public WithEvents Distance As System.Windows.Forms.TextBox
	Public WithEvents Label20 As System.Windows.Forms.Label
	Public WithEvents Label18 As System.Windows.Forms.Label
	Public WithEvents Operate_Card_Label As System.Windows.Forms.Label
	Public WithEvents _Label1_10 As System.Windows.Forms.Label
	Public WithEvents Label25 As System.Windows.Forms.Label
	Public WithEvents Label27 As System.Windows.Forms.Label
	Public WithEvents Frame11 As System.Windows.Forms.GroupBox
	Public WithEvents Label16 As System.Windows.Forms.Label
	Public WithEvents Frame8 As System.Windows.Forms.GroupBox
	Public WithEvents Save_Config As System.Windows.Forms.Button
	Public WithEvents Label24 As System.Windows.Forms.Label
	Public WithEvents Next_Card As System.Windows.Forms.Button
	Public WithEvents Next_Axis As System.Windows.Forms.Button
	Public WithEvents Timer1 As System.Windows.Forms.Timer
	Public WithEvents Maximum_Velocity As System.Windows.Forms.TextBox
	Public WithEvents T_Acceleration As System.Windows.Forms.TextBox
	Public WithEvents _Frame4_0 As System.Windows.Forms.GroupBox
	Public WithEvents Operate_Axis_Label As System.Windows.Forms.Label
	Public WithEvents Move_Delay As System.Windows.Forms.TextBox
#End Region

	''' <summary>
	''' Shared fields hold one default reference across all instances of the form.
	''' </summary>
	Private Shared m_vb6FormDefInstance As Operate44
	Private Shared m_InitializingDefInstance As Boolean

	''' <summary>
	''' VB array bounds are inclusive upper limits, so (32) gives 33 elements, indexed 0 to 32.
	''' </summary>
	Dim move_direction(32) As Integer
	Dim bolInRWData As Boolean = False

	''' <summary>
	''' Likewise (48) gives 49 slots, 0 to 48, so these arrays are larger than the 33-slot
	''' single-axis arrays.
	''' </summary>
	Dim LIMIT_Logic(48) As Integer
	Dim org_enable(48) As Integer
	Dim PLS_output_logic(48) As Integer
	Dim int_factor(48) As Integer
	Dim io_sensitivity(48) As Integer
	Dim PLS_outmode(48) As Integer

	Dim di_int_factor(12) As Integer
	Public Single_axis_move_profile(32) As Integer
	Dim Single_axis_move_mode(32) As Integer
	Dim Single_axis_move_repeat_mode(32) As Integer
	Dim Single_axis_move_position_rel(32) As Double
	Dim Single_axis_move_speed_min(32) As Double
	Dim Single_axis_move_speed_max(32) As Double
	Dim Single_axis_move_time_acc(32) As Double
	Dim Single_axis_move_delay(32) As Double
	Dim para_flag As Integer
	Dim in_move As Integer
	Dim timer1go As Boolean = False
	Private DBoolean2go As Boolean = False
	Dim intChoiceAxisNoa, intSelectedIndexa As Integer
	''' <summary>
	''' Field initializers run before the constructor body, and a Thread object can be started only
	''' once.
	''' </summary>
	Private Thread_0 As New System.Threading.Thread(AddressOf Thread_repeat_mode_0)
	Dim Thread0_go As Integer
	Dim Thread0_plus As Integer
	Dim DI_Data As Integer
	Dim Do_Data As Integer
	Dim bolwait_Normal_interrupt As Boolean = False
	''' <summary>
	''' Both interrupt wait results start at 1000 before any wait updates them.
	''' </summary>
	Dim retwait_Normal_interrupt As Integer = 1000
	Dim retwait_gpio_interrupt As Integer = 1000
	Dim int_count_number As Integer = 0
	Dim GPIO_int_count_number As Integer = 0
	Dim TempTimeOut As Integer = 10
	Dim GPIOTempTimeOut As Integer = 2
	Dim Int_Bit_No As Integer = 0
	Dim GPIOInt_Bit_No As Integer = 0
	Private Thread_normal_int As New System.Threading.Thread(AddressOf Thread_wait_normal_interrupt)
	Private Thread_gpio_int As New System.Threading.Thread(AddressOf Thread_wait_gpio_interrupt)
	Private m_IsLoaded As Boolean = False
End Class
