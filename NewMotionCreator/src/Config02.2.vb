' Holds the form's working state as a set of zero-initialised arrays and two Boolean flags, and
' declares the buttons, group boxes, labels and radio buttons that InitializeComponent builds. The
' constructor registers the first qualifying instance as the shared default instance before
' calling InitializeComponent, so that registration happens before any control exists. Dispose
' releases the designer's components container and then the base form. Every array from alm_logic
' to Speed_range uses the index range 0 to 32, so one index addresses a matching entry in each.
Partial Friend Class Config02
	Inherits System.Windows.Forms.Form

	Dim bolInRWData As Boolean = False
	''' <summary>
	''' VB declares the upper bound, not the length, so each of these arrays has 33 elements with
	''' indexes 0 through 32, all zero at construction. Index 33 throws IndexOutOfRangeException.
	''' </summary>
	Dim alm_logic(32) As Integer
	Dim alm_mode(32) As Integer
	Dim inp_logic(32) As Integer
	Dim inp_enable(32) As Integer
	Dim SVON_logic(32) As Integer
	Dim LIMIT_Logic(32) As Integer
	Dim org_logic(32) As Integer
	Dim ez_logic(32) As Integer
	Dim ez_count(32) As Integer
	Dim Home_mode(32) As Integer
	Dim ERC_Out(32) As Integer
	Dim ltc_logic(32) As Integer
	Dim ltc_src(32) As Integer
	Dim pcs_logic(32) As Integer
	Dim erc_logic(32) As Integer
	Dim ERC_Pulse_Width(32) As Integer
	Dim sd_logic(32) As Integer
	Dim sd_enable(32) As Integer
	Dim sd_mode(32) As Integer
	Dim sd_latch(32) As Integer
	Dim PLS_outmode(32) As Integer
	Dim Feedback_Src(32) As Integer
	Dim PLS_Iptmode(32) As Integer
	Dim PLS_logic(32) As Integer
	Dim move_ratio(32) As Double
	Dim INT_enable(32) As Integer
	Dim int_factor(32) As Integer
	Dim Soft_Limit_enable(32) As Integer
	Dim Soft_Limit_mode(32) As Integer
	Dim Soft_Limit_value_P(32) As Double
	Dim Soft_Limit_value_N(32) As Double
	Dim Limit_mode(32) As Integer
	Dim PLUS_Limit(32) As Double
	Dim NEG_Limit(32) As Double
	Dim FA_Speed(32) As Double
	Dim Speed_range(32) As Double
	''' <summary>
	''' PIN23 and PIN57 are smaller, with 17 elements each and indexes 0 through 16, so a loop sized
	''' for the 0 to 32 arrays must not reuse its bound here.
	''' </summary>
	Dim PIN23(16) As Integer
	Dim PIN57(16) As Integer
	Private m_IsLoaded As Boolean = False

#Region "Windows 窗體設計工具產生的程式碼"
	Public Sub New()
		MyBase.New()
		' Only the first qualifying instance becomes the default, and later instances leave the
		' existing one in place.
		If m_vb6FormDefInstance Is Nothing Then
			' When the default instance is being created deliberately, this object takes that role
			' without further checks.
			If m_InitializingDefInstance Then
				m_vb6FormDefInstance = Me
			Else
				' Otherwise this form becomes the default only if its type declares the assembly's
				' entry point. If there is no entry point, reading DeclaringType throws, and the
				' empty Catch lets construction continue without a default.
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
		' The components container is released only on an explicit Dispose, not during
		' finalization, while the base form is disposed in both cases.
		If Disposing Then
			If Not components Is Nothing Then
				components.Dispose()
			End If
		End If
		MyBase.Dispose(Disposing)
	End Sub

	''' <summary>
	''' WithEvents lets handler methods attach to these controls through Handles clauses.
	''' </summary>
	Public WithEvents Save_Config As System.Windows.Forms.Button
	Public WithEvents Close_Renamed As System.Windows.Forms.Button
	Public WithEvents _Frame3_2 As System.Windows.Forms.GroupBox
	Public WithEvents Frame5 As System.Windows.Forms.GroupBox
	Public WithEvents _Frame3_5 As System.Windows.Forms.GroupBox
	Public WithEvents _Frame3_1 As System.Windows.Forms.GroupBox
	Public WithEvents _Frame3_0 As System.Windows.Forms.GroupBox
	Public WithEvents Frame13 As System.Windows.Forms.GroupBox
	Public WithEvents Label1 As System.Windows.Forms.Label
	Public WithEvents Configurate_Card_Label As System.Windows.Forms.Label
	Public WithEvents Configurate_Axis_Label As System.Windows.Forms.Label
	Public WithEvents _Label3_0 As System.Windows.Forms.Label
	Public WithEvents _Label3_1 As System.Windows.Forms.Label
	Public WithEvents _Label3_2 As System.Windows.Forms.Label
	Public WithEvents _Label3_3 As System.Windows.Forms.Label
	Public WithEvents _Label3_4 As System.Windows.Forms.Label
	Public WithEvents _Label3_5 As System.Windows.Forms.Label
	Public WithEvents _Label3_6 As System.Windows.Forms.Label
	Public WithEvents _Label3_7 As System.Windows.Forms.Label
	Public WithEvents _Label3_8 As System.Windows.Forms.Label
	Public WithEvents _Label3_9 As System.Windows.Forms.Label
	Public WithEvents _Label3_10 As System.Windows.Forms.Label
	Public WithEvents _Label3_11 As System.Windows.Forms.Label
	Public WithEvents _Label3_12 As System.Windows.Forms.Label
	Public WithEvents Frame14 As System.Windows.Forms.GroupBox
	Public WithEvents Label9 As System.Windows.Forms.Label
	Public WithEvents Next_Card As System.Windows.Forms.Button
	Public WithEvents Next_Axis As System.Windows.Forms.Button
	Public WithEvents grp_alm_mode As System.Windows.Forms.GroupBox
	''' <summary>
	''' Radio buttons inside one GroupBox are mutually exclusive, so each grp_ box allows exactly
	''' one of its options to be checked at a time.
	''' </summary>
	Public WithEvents grp_alm_mode_1 As System.Windows.Forms.RadioButton
	Public WithEvents grp_alm_mode_0 As System.Windows.Forms.RadioButton
	Public WithEvents grp_alm_logic As System.Windows.Forms.GroupBox
	Public WithEvents grp_alm_logic_1 As System.Windows.Forms.RadioButton
	Public WithEvents grp_alm_logic_0 As System.Windows.Forms.RadioButton
	Public WithEvents grp_inp_logic As System.Windows.Forms.GroupBox
	Public WithEvents grp_inp_logic_0 As System.Windows.Forms.RadioButton
	Public WithEvents grp_inp_logic_1 As System.Windows.Forms.RadioButton
	Public WithEvents grp_inp_enable As System.Windows.Forms.GroupBox
	Public WithEvents grp_inp_enable_0 As System.Windows.Forms.RadioButton
	Public WithEvents grp_inp_enable_1 As System.Windows.Forms.RadioButton
	Public WithEvents grp_erc_logic As System.Windows.Forms.GroupBox
	Public WithEvents grp_erc_logic_1 As System.Windows.Forms.RadioButton
	Public WithEvents grp_erc_logic_0 As System.Windows.Forms.RadioButton
	Public WithEvents grp_ERC_Pulse_Width As System.Windows.Forms.GroupBox
	Public WithEvents grp_ERC_Pulse_Width_6 As System.Windows.Forms.RadioButton
	Public WithEvents grp_ERC_Pulse_Width_5 As System.Windows.Forms.RadioButton
#End Region 
End Class
