' Defines part of a Windows Forms dialog for configuration settings, split over a tab control with
' I/O and interrupt pages. The constructor registers the form as the shared default instance
' before calling InitializeComponent to build the designer controls. The instance fields hold
' per-index integer settings in fixed-size arrays, plus a few flags.
Imports System.Math

Partial Friend Class Config44
	Inherits System.Windows.Forms.Form
#Region "Windows 窗体设计器生成的代码 "
	Public Sub New()
		MyBase.New()
		' Only the first Config44 constructed can become the shared default instance. Later
		' instances leave the shared field pointing at the earlier one.
		If m_vb6FormDefInstance Is Nothing Then
			' When the shared initializing flag is set, the new object is adopted unconditionally,
			' without checking how the program was started.
			If m_InitializingDefInstance Then
				m_vb6FormDefInstance = Me
			Else
				Try
					' EntryPoint is Nothing when the executing assembly has no entry point, so
					' reading DeclaringType then throws. The empty Catch swallows that and any
					' other exception, leaving the default instance unset while construction
					' continues.
					If System.Reflection.Assembly.GetExecutingAssembly().EntryPoint.DeclaringType Is Me.GetType() Then
						m_vb6FormDefInstance = Me
					End If
				Catch
				End Try
			End If
		End If
		'该调用是 Windows 窗体设计器所必需的。
		InitializeComponent()
	End Sub
	'窗体重写 Dispose，以清理组件列表。
	Protected Overloads Overrides Sub Dispose(ByVal Disposing As Boolean)
		' Disposing is True only on an explicit Dispose call. Owned components are released only
		' then, not from a finalizer. The Nothing check covers forms whose designer created no
		' components.
		If Disposing Then
			If Not components Is Nothing Then
				components.Dispose()
			End If
		End If
		' The base call runs on both paths, so the form's own resources are always released.
		MyBase.Dispose(Disposing)
	End Sub
	'Windows 窗体设计器所必需的
	Private components As System.ComponentModel.IContainer
	Public ToolTip1 As System.Windows.Forms.ToolTip
	Friend WithEvents GroupBox7 As System.Windows.Forms.GroupBox
	Public WithEvents Save_Config As System.Windows.Forms.Button
	Public WithEvents Close_Renamed As System.Windows.Forms.Button
	Friend WithEvents IO_Config_1 As System.Windows.Forms.TabPage
	Friend WithEvents GroupBox3 As System.Windows.Forms.GroupBox
	Friend WithEvents GroupBox12 As System.Windows.Forms.GroupBox
	Friend WithEvents Label2 As System.Windows.Forms.Label
	Friend WithEvents GroupBox11 As System.Windows.Forms.GroupBox
	Friend WithEvents GroupBox4 As System.Windows.Forms.GroupBox
	Public WithEvents Frame5 As System.Windows.Forms.GroupBox
	Public WithEvents GroupBox2 As System.Windows.Forms.GroupBox
	Public WithEvents Label1 As System.Windows.Forms.Label
	Public WithEvents Configurate_Card_Label As System.Windows.Forms.Label
	Friend WithEvents GroupBox8 As System.Windows.Forms.GroupBox
	Friend WithEvents Label3 As System.Windows.Forms.Label
	Public WithEvents Configurate_Axis_Label As System.Windows.Forms.Label
	Friend WithEvents TabControl1 As System.Windows.Forms.TabControl
	Friend WithEvents INT_Config As System.Windows.Forms.TabPage
	Friend WithEvents GroupBox6 As System.Windows.Forms.GroupBox
	Friend WithEvents GroupBox5 As System.Windows.Forms.GroupBox
	Friend WithEvents Label4 As System.Windows.Forms.Label
	Public WithEvents grp_di_int_factor_2 As System.Windows.Forms.CheckBox
	Public WithEvents grp_di_int_factor_1 As System.Windows.Forms.CheckBox
	Public WithEvents grp_chk_int_factor_0 As System.Windows.Forms.CheckBox
	Public WithEvents grp_di_int_factor_0 As System.Windows.Forms.CheckBox
	Public WithEvents grp_chk_int_factor As System.Windows.Forms.GroupBox
	Public WithEvents grp_di_int_factor_13 As System.Windows.Forms.CheckBox
	Public WithEvents _Label3_0 As System.Windows.Forms.Label
	Public WithEvents grp_di_int_factor_14 As System.Windows.Forms.CheckBox
	Public WithEvents grp_di_int_factor_15 As System.Windows.Forms.CheckBox
	Public WithEvents Label5 As System.Windows.Forms.Label
	Public WithEvents Label6 As System.Windows.Forms.Label
	Friend WithEvents _Label1_0 As System.Windows.Forms.Label
	Friend WithEvents _Label1_1 As System.Windows.Forms.Label
	Friend WithEvents _Label1_2 As System.Windows.Forms.Label
	Friend WithEvents _Label1_3 As System.Windows.Forms.Label
	Friend WithEvents _Label1_4 As System.Windows.Forms.Label
	Public WithEvents Label7 As System.Windows.Forms.Label
	Friend WithEvents Frame9 As System.Windows.Forms.GroupBox
	Public WithEvents Next_Axis As System.Windows.Forms.Button
	Public WithEvents Next_Card As System.Windows.Forms.Button
	Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
	Friend WithEvents _Label3_12 As System.Windows.Forms.Label
	Friend WithEvents _Label3_11 As System.Windows.Forms.Label
	Friend WithEvents _Label3_10 As System.Windows.Forms.Label
	Friend WithEvents _Label3_9 As System.Windows.Forms.Label
	Friend WithEvents _Label3_8 As System.Windows.Forms.Label
	Friend WithEvents _Label3_7 As System.Windows.Forms.Label
	Friend WithEvents _Label3_6 As System.Windows.Forms.Label
	Friend WithEvents _Label3_5 As System.Windows.Forms.Label
	Friend WithEvents _Label3_4 As System.Windows.Forms.Label
	Friend WithEvents _Label3_3 As System.Windows.Forms.Label
#End Region
	''' <summary>
	''' Shared across every Config44 object in the process, so all callers of the default instance
	''' see the same form.
	''' </summary>
	Private Shared m_vb6FormDefInstance As Config44
	''' <summary>
	''' Shared flag read by the constructor to decide whether the object being built becomes the
	''' default instance.
	''' </summary>
	Private Shared m_InitializingDefInstance As Boolean
	Dim bolInRWData As Boolean = False
	''' <summary>
	''' VB array bounds are inclusive, so each of these arrays holds 49 integers, indexed 0 through
	''' 48.
	''' </summary>
	Dim LIMIT_Logic(48) As Integer
	Dim org_enable(48) As Integer
	Dim PLS_output_logic(48) As Integer
	Dim int_factor(48) As Integer
	Dim io_sensitivity(48) As Integer
	Dim sd_enable(48) As Integer
	Dim PLS_outmode(48) As Integer
	''' <summary>
	''' Holds 13 integers, indexed 0 through 12, fewer than the per-index arrays above.
	''' </summary>
	Dim di_int_factor(12) As Integer
	Dim check1_flag As Integer
	
	''' <summary>
	''' Starts False for every new form.
	''' </summary>
	Dim m_IsLoaded As Boolean = False
End Class
