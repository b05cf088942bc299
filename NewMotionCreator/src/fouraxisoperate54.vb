' Declares a four-axis motion operation form: for each of four axis panels, suffixed 1 to 4, it
' holds go-up, go-down and stop buttons, a velocity text box and a command position text box, plus
' ActiveX chart and indicator controls and mode radio buttons. Class-level arrays hold per-axis
' settings for signal logic, homing, limits, speed and single-axis moves. Four worker threads, one
' per panel, are bound to repeat-mode methods when the form is constructed but are not started
' here. A shared, lazily created default instance gives callers one form object. Option Strict Off
' allows late binding and implicit narrowing conversions throughout the class.
Option Strict Off
Option Explicit On
Imports VB = Microsoft.VisualBasic
Imports System.Threading
Partial Friend Class fouraxisoperate54
	Inherits System.Windows.Forms.Form
	''' <summary>
	''' Controls are declared WithEvents so that event handlers with Handles clauses bind to them,
	''' and rebind when the field is reassigned. The numeric suffix ties each button or box to one
	''' of the four axis panels.
	''' </summary>
	Friend WithEvents cmd_GO_DOWN_3 As System.Windows.Forms.Button
	Friend WithEvents Frame4 As System.Windows.Forms.GroupBox
	Friend WithEvents cmd_STOP_2 As System.Windows.Forms.Button
	Friend WithEvents cmd_GO_UP_2 As System.Windows.Forms.Button
	Friend WithEvents cmd_GO_UP_1 As System.Windows.Forms.Button
	Friend WithEvents Frame3 As System.Windows.Forms.GroupBox
	Friend WithEvents cmd_STOP_1 As System.Windows.Forms.Button
	Friend WithEvents cmd_GO_DOWN_1 As System.Windows.Forms.Button
	Friend WithEvents Label38 As System.Windows.Forms.Label
	Friend WithEvents Label104 As System.Windows.Forms.Label
	Friend WithEvents Label103 As System.Windows.Forms.Label
	Friend WithEvents Label102 As System.Windows.Forms.Label
	Friend WithEvents Label8 As System.Windows.Forms.Label
	Friend WithEvents Label5 As System.Windows.Forms.Label
	Friend WithEvents Label101 As System.Windows.Forms.Label
	Friend WithEvents Label106 As System.Windows.Forms.Label
	Friend WithEvents Label4 As System.Windows.Forms.Label
	Friend WithEvents Label6 As System.Windows.Forms.Label
	Friend WithEvents Label105 As System.Windows.Forms.Label
	Friend WithEvents Label7 As System.Windows.Forms.Label
	Friend WithEvents Label108 As System.Windows.Forms.Label
	Friend WithEvents Label107 As System.Windows.Forms.Label
	Friend WithEvents Frame9 As System.Windows.Forms.GroupBox
	Friend WithEvents Label110 As System.Windows.Forms.Label
	Friend WithEvents Label109 As System.Windows.Forms.Label
	Friend WithEvents Label112 As System.Windows.Forms.Label
	Friend WithEvents Label15 As System.Windows.Forms.Label
	Friend WithEvents Label111 As System.Windows.Forms.Label
	Friend WithEvents _Frame5_0 As System.Windows.Forms.GroupBox
	Friend WithEvents Label13 As System.Windows.Forms.Label
	Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
	Friend WithEvents Label39 As System.Windows.Forms.Label
	Friend WithEvents _Label25_2 As System.Windows.Forms.Label
	Friend WithEvents Label42 As System.Windows.Forms.Label
	Friend WithEvents Command_Position_3 As System.Windows.Forms.TextBox
	Friend WithEvents Label35 As System.Windows.Forms.Label
	Friend WithEvents Label34 As System.Windows.Forms.Label
	Friend WithEvents Label33 As System.Windows.Forms.Label
	Friend WithEvents Show_Vel_1 As System.Windows.Forms.TextBox
	Friend WithEvents Show_Vel_3 As System.Windows.Forms.TextBox
	Friend WithEvents Command_Position_1 As System.Windows.Forms.TextBox
	Friend WithEvents Label29 As System.Windows.Forms.Label
	Friend WithEvents Label20 As System.Windows.Forms.Label
	Friend WithEvents cmd_GO_UP_4 As System.Windows.Forms.Button
	Friend WithEvents Label17 As System.Windows.Forms.Label
	Friend WithEvents Label18 As System.Windows.Forms.Label
	Friend WithEvents Label16 As System.Windows.Forms.Label
	Friend WithEvents Frame6 As System.Windows.Forms.GroupBox
	Friend WithEvents Frame10 As System.Windows.Forms.GroupBox
	Friend WithEvents Label26 As System.Windows.Forms.Label
	Friend WithEvents Frame11 As System.Windows.Forms.GroupBox
	''' <summary>
	''' ActiveX interop wrapper; the underlying COM component must be registered on the machine or
	''' form construction fails when the control is created.
	''' </summary>
	Friend WithEvents DBoolean9 As AxBelbeLia.AxDBoolean
	Friend WithEvents Label46 As System.Windows.Forms.Label
	Friend WithEvents cmd_STOP_3 As System.Windows.Forms.Button
	Friend WithEvents Label2 As System.Windows.Forms.Label
	Friend WithEvents Label3 As System.Windows.Forms.Label
	Friend WithEvents GroupBox8 As System.Windows.Forms.GroupBox
	Friend WithEvents GroupBox5 As System.Windows.Forms.GroupBox
	Friend WithEvents Frame2 As System.Windows.Forms.GroupBox
	Friend WithEvents Label21 As System.Windows.Forms.Label
	Friend WithEvents Frame5 As System.Windows.Forms.GroupBox
	Friend WithEvents Label22 As System.Windows.Forms.Label
	Friend WithEvents Label19 As System.Windows.Forms.Label
	''' <summary>
	''' ActiveX chart wrapper hosted on the form, with the same registration requirement as the
	''' other Ax controls.
	''' </summary>
	Friend WithEvents DChart1 As AxDBGRAPHLib.AxDChart
	Friend WithEvents Label27 As System.Windows.Forms.Label
	Friend WithEvents cbo_Operation_Mode_1 As System.Windows.Forms.ComboBox
	Friend WithEvents Label45 As System.Windows.Forms.Label
	Friend WithEvents Label43 As System.Windows.Forms.Label
	Friend WithEvents cmd_STOP_4 As System.Windows.Forms.Button
	Friend WithEvents cmd_GO_UP_3 As System.Windows.Forms.Button
	Friend WithEvents Label52 As System.Windows.Forms.Label
	Friend WithEvents Show_Vel_4 As System.Windows.Forms.TextBox
	Friend WithEvents Label53 As System.Windows.Forms.Label
	Friend WithEvents Label55 As System.Windows.Forms.Label
	Friend WithEvents Label56 As System.Windows.Forms.Label
	Friend WithEvents Label44 As System.Windows.Forms.Label
	Friend WithEvents Label57 As System.Windows.Forms.Label
	Friend WithEvents Show_Vel_2 As System.Windows.Forms.TextBox
	Friend WithEvents Label58 As System.Windows.Forms.Label
	''' <summary>
	''' RadioButtons that share a parent container are mutually exclusive, so the A_0, A_1 and C_1
	''' options only exclude each other when they sit in the same group box.
	''' </summary>
	Friend WithEvents grp_SVON_logic_A_0 As System.Windows.Forms.RadioButton
	Friend WithEvents Command_Position_2 As System.Windows.Forms.TextBox
	Friend WithEvents Label59 As System.Windows.Forms.Label
	Friend WithEvents Command_Position_4 As System.Windows.Forms.TextBox
	Friend WithEvents GroupBox9 As System.Windows.Forms.GroupBox
	Friend WithEvents Label54 As System.Windows.Forms.Label
	Friend WithEvents cmd_GO_DOWN_2 As System.Windows.Forms.Button
	''' <summary>
	''' ON and OFF options for panel 3's repeat mode. Only one of the pair stays checked if both
	''' share a container.
	''' </summary>
	Friend WithEvents Repeat_Mode_OFF_3 As System.Windows.Forms.RadioButton
	Friend WithEvents DBoolean5 As AxBelbeLia.AxDBoolean
	Friend WithEvents Repeat_Mode_ON_3 As System.Windows.Forms.RadioButton
	Friend WithEvents Label60 As System.Windows.Forms.Label
	Friend WithEvents Label61 As System.Windows.Forms.Label
	Friend WithEvents grp_SVON_logic_C_1 As System.Windows.Forms.RadioButton
	Friend WithEvents Label62 As System.Windows.Forms.Label
	Friend WithEvents Label63 As System.Windows.Forms.Label
	Friend WithEvents Label64 As System.Windows.Forms.Label
	Friend WithEvents cmd_GO_DOWN_4 As System.Windows.Forms.Button
	Friend WithEvents grp_SVON_logic_A_1 As System.Windows.Forms.RadioButton
	Friend WithEvents Label65 As System.Windows.Forms.Label
	Friend WithEvents Line2 As System.Windows.Forms.Label
	Friend WithEvents Line1 As System.Windows.Forms.Label
	'注意: 以下为 Windows 窗体设计器所必需
	Private components As System.ComponentModel.IContainer
	''' <summary>
	''' Backing store for DefInstance. It is Shared, so every caller of DefInstance sees the same
	''' form object until it is disposed or replaced.
	''' </summary>
	Private Shared m_vb6FormDefInstance As fouraxisoperate54
	''' <summary>
	''' True only while the DefInstance getter is running the constructor. It returns to False as
	''' soon as construction finishes.
	''' </summary>
	Private Shared m_InitializingDefInstance As Boolean
	''' <summary>
	''' Class-level Dim fields are Private. Arrays declared without bounds stay Nothing until sized
	''' with ReDim, so indexing one earlier throws a NullReferenceException.
	''' </summary>
	Dim move_direction() As Integer
	Dim bolInRWData As Boolean
	
	''' <summary>
	''' Per-axis signal configuration arrays, unallocated until sized. Their index presumably
	''' follows the axis numbering that the rest of the form uses.
	''' </summary>
	Dim alm_logic() As Integer
	Dim alm_mode() As Integer
	Dim inp_logic() As Integer
	Dim inp_enable() As Integer
	Dim SVON_logic() As Integer
	Dim LIMIT_Logic() As Integer
	Dim org_logic() As Integer
	Dim ez_logic() As Integer
	Dim ez_count() As Integer
	Dim Home_mode() As Integer
	Dim ERC_Out() As Integer
	Dim ltc_logic() As Integer
	Dim ltc_src() As Integer
	Dim pcs_logic() As Integer
	Dim erc_logic() As Integer
	Dim ERC_Pulse_Width() As Integer
	Dim erc_mode() As Integer
	Dim sd_logic() As Integer
	Dim sd_enable() As Integer
	Dim sd_mode() As Integer
	Dim sd_latch() As Integer
	
	Dim PLS_outmode() As Integer
	Dim Feedback_Src() As Integer
	Dim PLS_Iptmode() As Integer
	Dim PLS_logic() As Integer
	''' <summary>
	''' The only Double array in this group. It can carry fractional ratios, while the neighbouring
	''' mode and logic settings are Integer codes.
	''' </summary>
	Dim move_ratio() As Double
	
	Dim INT_enable() As Integer
	Dim int_factor() As Integer
	''' <summary>
	''' Software-limit settings. The enable and mode fields are Integer codes, and the positive and
	''' negative bounds are Doubles.
	''' </summary>
	Dim Soft_Limit_enable() As Integer
	Dim Soft_Limit_mode() As Integer
	Dim Soft_Limit_value_P() As Double
	Dim Soft_Limit_value_N() As Double
	Dim Limit_mode() As Integer
	Dim PLUS_Limit() As Double
	Dim NEG_Limit() As Double
	
	Dim FA_Speed() As Double
	Dim Speed_range() As Double
	Dim Fix_speed_flag() As Integer
	Dim Single_axis_move_profile() As Integer
	Dim Single_axis_move_mode() As Integer
	Dim Single_axis_move_repeat_mode() As Integer
	Dim Single_axis_move_position_abs1() As Double
	Dim Single_axis_move_position_abs2() As Double
	Dim Single_axis_move_position_rel() As Double
	Dim Single_axis_move_speed_min() As Double
	Dim Single_axis_move_speed_max() As Double
	Dim Single_axis_move_time_acc() As Double
	''' <summary>
	''' Unlike its neighbours, this array has a fixed upper bound of 128. It is allocated at
	''' construction with 129 elements, indexes 0 to 128, all zero.
	''' </summary>
	Dim Single_axis_move_time_dec(128) As Double
	Dim Single_axis_move_s_vsacc() As Double
	Dim Single_axis_move_s_vsdec() As Double
	Dim Single_axis_move_delay() As Double
	
	
	''' <summary>
	''' Card and axis selection for panels 1 to 4, one pair per panel. Integer fields default to 0
	''' until they are assigned.
	''' </summary>
	Dim intChoiceCardNo1 As Integer
	Dim intChoiceAxisNo1 As Integer
	Dim intChoiceCardNo2 As Integer
	Dim intChoiceAxisNo2 As Integer
	Dim intChoiceCardNo3 As Integer
	Dim intChoiceAxisNo3 As Integer
	Dim intChoiceCardNo4 As Integer
	Dim intChoiceAxisNo4 As Integer
	Dim para_flag As Integer
	''' <summary>
	''' Boolean fields default to False, so this flag starts cleared on each new instance.
	''' </summary>
	Dim timer1go As Boolean
	Dim in_move() As Integer
	Dim velcityarray() As Double
	
	''' <summary>
	''' Unsized per-index arrays for chosen axis numbers and selected list indexes, Nothing until
	''' ReDim.
	''' </summary>
	Dim intChoiceAxisNoa() As Integer
	Dim intSelectedIndexa() As Integer
	
	' 线程 0 定义
	Dim Thread_0 As New System.Threading.Thread(AddressOf Thread_repeat_mode_0)
	' 线程 1 定义
	Dim Thread_1 As New System.Threading.Thread(AddressOf Thread_repeat_mode_1)
	' 线程 2 定义
	Dim Thread_2 As New System.Threading.Thread(AddressOf Thread_repeat_mode_2)
	' 线程 3 定义
	Dim Thread_3 As New System.Threading.Thread(AddressOf Thread_repeat_mode_3)
	
	''' <summary>
	''' Per-panel Integer values paired with Thread_0 to Thread_3 by suffix. Each thread object is
	''' created once per form instance, and a .NET Thread can be started only once, so a finished
	''' thread cannot be restarted.
	''' </summary>
	Dim Thread0_go As Integer
	Dim Thread1_go As Integer
	Dim Thread2_go As Integer
	Dim Thread3_go As Integer
	Dim Thread0_plus As Integer
	Dim Thread1_plus As Integer
	Dim Thread2_plus As Integer
	Dim Thread3_plus As Integer
	''' <summary>
	''' Backing field for IsLoaded. Nothing in this class writes it except the IsLoaded setter.
	''' </summary>
	Dim m_IsLoaded As Boolean
	''' <summary>
	''' Returns the single shared form. It constructs a new one when none exists or the stored one
	''' has been disposed, so a closed and disposed form is replaced transparently on the next
	''' access.
	''' </summary>
	Public Shared Property DefInstance() As fouraxisoperate54
		Get
			' OrElse short-circuits, so IsDisposed is read only when an instance exists. This
			' avoids a null dereference on the first access.
			If m_vb6FormDefInstance Is Nothing OrElse m_vb6FormDefInstance.IsDisposed Then
				' The flag brackets the constructor call, letting code that runs during
				' construction detect that it is being created through DefInstance.
				m_InitializingDefInstance = True
				m_vb6FormDefInstance = New fouraxisoperate54()
				m_InitializingDefInstance = False
			End If
			' Assigning to the property name sets the getter's return value, which is the stored
			' instance whether it is new or reused.
			DefInstance = m_vb6FormDefInstance
		End Get
		Set(ByVal Value As fouraxisoperate54)
			' Replaces the stored instance directly, with no disposal of the previous one. Setting
			' Nothing makes the next Get construct a fresh form.
			m_vb6FormDefInstance = Value
		End Set
	End Property
	''' <summary>
	''' Plain read and write wrapper over m_IsLoaded. Its value changes only when a caller sets it,
	''' not when the form itself loads.
	''' </summary>
	Public Property IsLoaded() As Boolean
		Get
			Return m_IsLoaded
		End Get
		Set(ByVal Value As Boolean)
			m_IsLoaded = Value
		End Set
	End Property
	
End Class
