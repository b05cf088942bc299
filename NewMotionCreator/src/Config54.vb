' Declares the state of a Windows Forms dialog: designer-created controls held in WithEvents
' fields, two Shared fields, and private Integer and Double arrays plus Boolean and Integer flags.
' None of the arrays has bounds here, so each stays Nothing until a ReDim or an assignment gives
' it storage, and indexing one before that throws a NullReferenceException. Option Strict Off
' allows late binding and implicit narrowing in this class. For example, assigning a Double to an
' Integer element compiles and rounds half to even, so 2.5 becomes 2 and 3.5 becomes 4.
Option Strict Off
Option Explicit On
Partial Friend Class Config54
	Inherits System.Windows.Forms.Form
#Region "Windows Form Designer generated code "
	'Required by the Windows Form Designer
	Private components As System.ComponentModel.IContainer
	''' <summary>
	''' Each control sits in a WithEvents field, so handler methods can attach through Handles
	''' clauses. Assigning a different control to one of these fields moves those handlers to the
	''' new control.
	''' </summary>
	Friend WithEvents ToolTip1 As System.Windows.Forms.ToolTip
	Friend WithEvents grp_erc_mode_3 As System.Windows.Forms.RadioButton
	Friend WithEvents grp_erc_mode_2 As System.Windows.Forms.RadioButton
	Friend WithEvents grp_erc_mode_1 As System.Windows.Forms.RadioButton
	Friend WithEvents grp_erc_mode_0 As System.Windows.Forms.RadioButton
	Friend WithEvents grp_erc_mode As System.Windows.Forms.GroupBox
	''' <summary>
	''' A Windows Forms Timer raises Tick on the UI thread, so its handlers can read and set these
	''' controls directly without Invoke.
	''' </summary>
	Friend WithEvents Timer1 As System.Windows.Forms.Timer
	Friend WithEvents Label10 As System.Windows.Forms.Label
	Friend WithEvents _Label1_9 As System.Windows.Forms.Label
	Friend WithEvents _Label1_8 As System.Windows.Forms.Label
	Friend WithEvents _Label1_7 As System.Windows.Forms.Label
	Friend WithEvents _Label1_6 As System.Windows.Forms.Label
	Friend WithEvents _Label1_5 As System.Windows.Forms.Label
	Friend WithEvents _Label1_4 As System.Windows.Forms.Label
	Friend WithEvents _Label1_3 As System.Windows.Forms.Label
	Friend WithEvents _Label1_2 As System.Windows.Forms.Label
	Friend WithEvents _Label1_1 As System.Windows.Forms.Label
	Friend WithEvents _Label1_0 As System.Windows.Forms.Label
	Friend WithEvents Label8 As System.Windows.Forms.Label
	Friend WithEvents Label5 As System.Windows.Forms.Label
	Friend WithEvents Label4 As System.Windows.Forms.Label
	Friend WithEvents Label6 As System.Windows.Forms.Label
	Friend WithEvents Label7 As System.Windows.Forms.Label
	Friend WithEvents Frame9 As System.Windows.Forms.GroupBox
	Friend WithEvents IO_Config_1 As System.Windows.Forms.TabPage
	Friend WithEvents grp_chk_int_factor_12 As System.Windows.Forms.CheckBox
	Friend WithEvents grp_chk_int_factor_11 As System.Windows.Forms.CheckBox
	Friend WithEvents grp_chk_int_factor_10 As System.Windows.Forms.CheckBox
	Friend WithEvents grp_PLS_Iptmode_0 As System.Windows.Forms.RadioButton
	Friend WithEvents grp_PLS_Iptmode_1 As System.Windows.Forms.RadioButton
	Friend WithEvents grp_PLS_Iptmode_2 As System.Windows.Forms.RadioButton
	Friend WithEvents grp_PLS_Iptmode_3 As System.Windows.Forms.RadioButton
	Friend WithEvents grp_PLS_Iptmode As System.Windows.Forms.GroupBox
	Friend WithEvents grp_PLS_logic_0 As System.Windows.Forms.RadioButton
	Friend WithEvents grp_PLS_logic_1 As System.Windows.Forms.RadioButton
	Friend WithEvents grp_PLS_logic As System.Windows.Forms.GroupBox
	Friend WithEvents grp_Feedback_Src_0 As System.Windows.Forms.RadioButton
	Friend WithEvents grp_Feedback_Src_1 As System.Windows.Forms.RadioButton
	Friend WithEvents grp_Feedback_Src As System.Windows.Forms.GroupBox
	''' <summary>
	''' Both buttons are ordinary WithEvents fields like the rest, so their Click handling depends
	''' on Handles clauses or AddHandler calls bound to these fields.
	''' </summary>
	Friend WithEvents Save_Config As System.Windows.Forms.Button
	Friend WithEvents Close_Renamed As System.Windows.Forms.Button
	Friend WithEvents _Frame3_5 As System.Windows.Forms.GroupBox
	Friend WithEvents _Frame3_1 As System.Windows.Forms.GroupBox
	Friend WithEvents Frame13 As System.Windows.Forms.GroupBox
	Friend WithEvents TabControl1 As System.Windows.Forms.TabControl
	Friend WithEvents _Label3_0 As System.Windows.Forms.Label
	Friend WithEvents _Label3_1 As System.Windows.Forms.Label
	Friend WithEvents _Label3_2 As System.Windows.Forms.Label
	Friend WithEvents _Label3_3 As System.Windows.Forms.Label
	Friend WithEvents _Label3_4 As System.Windows.Forms.Label
	Friend WithEvents _Label3_5 As System.Windows.Forms.Label
	Friend WithEvents _Label3_6 As System.Windows.Forms.Label
	Friend WithEvents _Label3_7 As System.Windows.Forms.Label
	Friend WithEvents _Label3_8 As System.Windows.Forms.Label
	Friend WithEvents _Label3_9 As System.Windows.Forms.Label
	Friend WithEvents _Label3_10 As System.Windows.Forms.Label
	Friend WithEvents _Label3_11 As System.Windows.Forms.Label
	Friend WithEvents _Label3_12 As System.Windows.Forms.Label
	Friend WithEvents Frame14 As System.Windows.Forms.GroupBox
	Friend WithEvents Label9 As System.Windows.Forms.Label
	Friend WithEvents Next_Card As System.Windows.Forms.Button
	Friend WithEvents Next_Axis As System.Windows.Forms.Button
	Friend WithEvents grp_inp_logic As System.Windows.Forms.GroupBox
	Friend WithEvents grp_erc_logic As System.Windows.Forms.GroupBox
	Friend WithEvents grp_erc_logic_1 As System.Windows.Forms.RadioButton
	Friend WithEvents grp_erc_logic_0 As System.Windows.Forms.RadioButton
	Friend WithEvents grp_ERC_Pulse_Width As System.Windows.Forms.GroupBox
	Friend WithEvents grp_ERC_Pulse_Width_6 As System.Windows.Forms.RadioButton
	Friend WithEvents grp_ERC_Pulse_Width_5 As System.Windows.Forms.RadioButton
	Friend WithEvents grp_ERC_Pulse_Width_4 As System.Windows.Forms.RadioButton
	Friend WithEvents grp_ERC_Pulse_Width_3 As System.Windows.Forms.RadioButton
	Friend WithEvents grp_ERC_Pulse_Width_2 As System.Windows.Forms.RadioButton
	Friend WithEvents grp_ERC_Pulse_Width_1 As System.Windows.Forms.RadioButton
	Friend WithEvents grp_ERC_Pulse_Width_0 As System.Windows.Forms.RadioButton
	Friend WithEvents grp_PLS_outmode As System.Windows.Forms.GroupBox
#End Region
#Region "Upgrade Support "
	''' <summary>
	''' Shared, so one value exists for the whole class and every instance of the form sees it,
	''' rather than one per window.
	''' </summary>
	Private Shared m_vb6FormDefInstance As Config54
	''' <summary>
	''' As a Shared Boolean it starts as False and keeps its value across all instances of the form.
	''' </summary>
	Private Shared m_InitializingDefInstance As Boolean
#End Region 
	
	''' <summary>
	''' Declared with Dim at class level, which makes it Private to this form; it starts as False.
	''' </summary>
	Dim bolInRWData As Boolean
	
	''' <summary>
	''' Dynamic arrays with no bounds. ReDim Preserve keeps existing elements when only the last
	''' dimension changes, while a plain ReDim clears every element to 0.
	''' </summary>
	Private alm_logic() As Integer
	Private alm_mode() As Integer
	Private inp_logic() As Integer
	Private inp_enable() As Integer
	Private SVON_logic() As Integer
	Private LIMIT_Logic() As Integer
	
	''' <summary>
	''' These Integer arrays follow the same rule: each element reads 0 after a plain ReDim until
	''' code assigns it.
	''' </summary>
	Private org_logic() As Integer
	Private ez_logic() As Integer
	Private ez_count() As Integer
	Private Home_mode() As Integer
	Private ERC_Out() As Integer
	Private ltc_logic() As Integer
	Private ltc_src() As Integer
	Private pcs_logic() As Integer
	Private erc_logic() As Integer
	Private erc_mode() As Integer
	Private ERC_Pulse_Width() As Integer
	Private sd_logic() As Integer
	Private sd_enable() As Integer
	Private sd_mode() As Integer
	Private sd_latch() As Integer
	
	Private PLS_outmode() As Integer
	Private Feedback_Src() As Integer
	Private PLS_Iptmode() As Integer
	Private PLS_logic() As Integer
	''' <summary>
	''' Declared as Double rather than Integer, so fractional values survive here. Copying one of
	''' these into an Integer array element rounds it under Option Strict Off.
	''' </summary>
	Private move_ratio() As Double
	Private INT_enable() As Integer
	Private int_factor() As Integer
	Private Soft_Limit_enable() As Integer
	Private Soft_Limit_mode() As Integer
	''' <summary>
	''' Paired Double arrays for positive and negative values. Each is sized on its own, so code
	''' indexing both with the same index relies on both being ReDim'd to matching bounds.
	''' </summary>
	Private Soft_Limit_value_P() As Double
	Private Soft_Limit_value_N() As Double
	Private gpio_logic() As Integer
	Private Limit_mode() As Integer
	
	''' <summary>
	''' Double arrays like the pair above. An element copied into an Integer field rounds half to
	''' even, so 1.5 becomes 2 and 0.5 becomes 0.
	''' </summary>
	Private PLUS_Limit() As Double
	Private NEG_Limit() As Double
	Private FA_Speed() As Double
	Private Speed_range() As Double
	Private PIN23() As Integer
	
	''' <summary>
	''' Integer field that reads 0 until assigned.
	''' </summary>
	Private check1_flag As Integer
	
	''' <summary>
	''' Instance Boolean that starts as False on each new form, unlike the Shared fields above.
	''' </summary>
	Private m_IsLoaded As Boolean
	
End Class
