' A Windows Forms dialog that keeps configuration values in parallel arrays, one entry per index,
' and shows them through the radio-button groups, tabs, labels and buttons declared here. The
' constructor may record the instance as a shared default before it builds the controls. Dispose
' releases the component container and then the base form.
Partial Friend Class Config74
	Inherits System.Windows.Forms.Form
	''' <summary>
	''' Shared default instance. The constructor sets it only while it is still Nothing, so the
	''' first instance that qualifies keeps the slot.
	''' </summary>
	Private Shared m_vb6FormDefInstance As Config74
	''' <summary>
	''' While True, the next instance built becomes the default without the entry-point check.
	''' </summary>
	Private Shared m_InitializingDefInstance As Boolean
	Dim bolInRWData As Boolean = False
	''' <summary>
	''' Each array declared with upper bound 64 holds 65 elements, indices 0 through 64. The same
	''' index selects the matching entry in every array, and Integer entries start at 0.
	''' </summary>
	Dim alm_logic(64) As Integer
	Dim alm_mode(64) As Integer
	Dim inp_logic(64) As Integer
	Dim inp_enable(64) As Integer
	Dim SVON_logic(64) As Integer
	Dim LIMIT_Logic(64) As Integer
	Dim org_logic(64) As Integer
	Dim ez_logic(64) As Integer
	Dim ez_count(64) As Integer
	Dim Home_mode(64) As Integer
	Dim ERC_Out(64) As Integer

	Dim ltc_logic(64) As Integer
	Dim ltc_src(64) As Integer

	Dim pcs_logic(64) As Integer
    Dim erc_logic(64) As Integer
    Dim erc_mode(64) As Integer
	Dim ERC_Pulse_Width(64) As Integer
	Dim sd_logic(64) As Integer
	Dim sd_enable(64) As Integer
	Dim sd_mode(64) As Integer
	Dim sd_latch(64) As Integer

	Dim PLS_outmode(64) As Integer
	Dim Feedback_Src(64) As Integer

	Dim PLS_Iptmode(64) As Integer
	Dim PLS_logic(64) As Integer
	''' <summary>
	''' Double arrays such as this one start at 0.0. They hold fractional values where the Integer
	''' arrays hold choices.
	''' </summary>
	Dim move_ratio(64) As Double

	Dim INT_enable(64) As Integer
	Dim int_factor(64) As Integer

	Dim Soft_Limit_enable(64) As Integer
	Dim Soft_Limit_mode(64) As Integer
	''' <summary>
	''' The positive and negative values sit in two separate arrays, so a change to one index must
	''' update both arrays to keep them paired.
	''' </summary>
	Dim Soft_Limit_value_P(64) As Double
	Dim Soft_Limit_value_N(64) As Double
	Dim gpio_logic(64) As Integer

	Dim Limit_mode(64) As Integer
	Dim PLUS_Limit(64) As Double
	Dim NEG_Limit(64) As Double
	Dim FA_Speed(64) As Double
	Dim Speed_range(64) As Double
	Dim PIN23(64) As Integer
    Dim check1_flag As Integer

	''' <summary>
	''' Starts False for each new instance.
	''' </summary>
	Private m_IsLoaded As Boolean = False

#Region "Windows Form Designer generated code "
	Public Sub New()
		MyBase.New()
		' A second instance never replaces an existing default.
		If m_vb6FormDefInstance Is Nothing Then
			If m_InitializingDefInstance Then
				m_vb6FormDefInstance = Me
			Else
				' The entry-point check can throw, for example when EntryPoint is Nothing, and the
				' empty Catch then lets construction go on with no default recorded.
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
		' Disposing is True only for an explicit Dispose call. Only then are the designer
		' components released, and a finalizer call skips them.
		If Disposing Then
			If Not components Is Nothing Then
				components.Dispose()
			End If
		End If
		' The base form is disposed in both cases.
		MyBase.Dispose(Disposing)
	End Sub
	'Required by the Windows Form Designer
	Private components As System.ComponentModel.IContainer
	Friend WithEvents ToolTip1 As System.Windows.Forms.ToolTip
	Friend WithEvents Next_Axis As System.Windows.Forms.Button
	Friend WithEvents Next_Card As System.Windows.Forms.Button
	Public WithEvents Frame9 As System.Windows.Forms.GroupBox
	Public WithEvents Label7 As System.Windows.Forms.Label
    Public WithEvents Label6 As System.Windows.Forms.Label
	Friend WithEvents grp_erc_mode_3 As System.Windows.Forms.RadioButton
	Public WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
	Friend WithEvents Label8 As System.Windows.Forms.Label
	Friend WithEvents _Label1_0 As System.Windows.Forms.Label
	Friend WithEvents _Label1_1 As System.Windows.Forms.Label
	Friend WithEvents _Label1_2 As System.Windows.Forms.Label
	Friend WithEvents _Label1_3 As System.Windows.Forms.Label
	Friend WithEvents _Label1_4 As System.Windows.Forms.Label
	Friend WithEvents _Label1_5 As System.Windows.Forms.Label
	Friend WithEvents _Label1_6 As System.Windows.Forms.Label
	Friend WithEvents _Label1_7 As System.Windows.Forms.Label
	Friend WithEvents TabControl1 As System.Windows.Forms.TabControl
	Friend WithEvents grp_erc_mode_2 As System.Windows.Forms.RadioButton
	Friend WithEvents _Label1_8 As System.Windows.Forms.Label
	Friend WithEvents Frame13 As System.Windows.Forms.GroupBox
    Friend WithEvents _Frame3_1 As System.Windows.Forms.GroupBox
    Friend WithEvents _Frame3_5 As System.Windows.Forms.GroupBox
	Friend WithEvents grp_erc_mode_1 As System.Windows.Forms.RadioButton
	Friend WithEvents Close_Renamed As System.Windows.Forms.Button
    ''' <summary>
    ''' The logic choice is a pair of radio buttons, suffixes 0 and 1. Radio buttons in one
    ''' container are mutually exclusive, so placing both in this group lets only one be checked at
    ''' a time.
    ''' </summary>
    Friend WithEvents grp_inp_logic As System.Windows.Forms.GroupBox
	Friend WithEvents Save_Config As System.Windows.Forms.Button
	Friend WithEvents grp_inp_logic_0 As System.Windows.Forms.RadioButton
	Friend WithEvents grp_inp_logic_1 As System.Windows.Forms.RadioButton
	Friend WithEvents grp_inp_enable As System.Windows.Forms.GroupBox
	Friend WithEvents grp_inp_enable_0 As System.Windows.Forms.RadioButton
	Friend WithEvents grp_erc_mode_0 As System.Windows.Forms.RadioButton
    Friend WithEvents grp_erc_logic As System.Windows.Forms.GroupBox
	Friend WithEvents grp_erc_logic_1 As System.Windows.Forms.RadioButton
	Friend WithEvents grp_erc_logic_0 As System.Windows.Forms.RadioButton
    ''' <summary>
    ''' The pulse-width choice has seven radio buttons, suffixes 0 through 6. The suffix is the only
    ''' thing that tells them apart in code.
    ''' </summary>
    Friend WithEvents grp_ERC_Pulse_Width As System.Windows.Forms.GroupBox
	Friend WithEvents grp_ERC_Pulse_Width_6 As System.Windows.Forms.RadioButton
	Friend WithEvents grp_ERC_Pulse_Width_5 As System.Windows.Forms.RadioButton
	Friend WithEvents grp_ERC_Pulse_Width_4 As System.Windows.Forms.RadioButton
	Friend WithEvents grp_ERC_Pulse_Width_3 As System.Windows.Forms.RadioButton
	Friend WithEvents grp_ERC_Pulse_Width_2 As System.Windows.Forms.RadioButton
	Friend WithEvents grp_ERC_Pulse_Width_1 As System.Windows.Forms.RadioButton
	Friend WithEvents grp_ERC_Pulse_Width_0 As System.Windows.Forms.RadioButton
	''' <summary>
	''' The mode group has four radio buttons, suffixes 0 through 3, declared above.
	''' </summary>
	Friend WithEvents grp_erc_mode As System.Windows.Forms.GroupBox
	Friend WithEvents IO_Config_1 As System.Windows.Forms.TabPage
	Friend WithEvents Timer1 As System.Windows.Forms.Timer
	Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents _Label1_9 As System.Windows.Forms.Label
#End Region
End Class
