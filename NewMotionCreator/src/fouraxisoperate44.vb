Option Strict Off
Option Explicit On
Imports System
Partial Friend Class fouraxisoperate44
	Inherits System.Windows.Forms.Form
	''' <summary>
	''' VB array bounds are inclusive, so (32) gives 33 elements, indices 0 to 32. The
	''' Single_axis_move arrays below have the same size, so any index used with them must stay
	''' within 0 to 32 or an IndexOutOfRangeException follows.
	''' </summary>
	Private move_direction(32) As Integer
	Dim bolInRWData As Boolean = False
	''' <summary>
	''' This and the five arrays below each hold 49 elements, indices 0 to 48. That range differs
	''' from the 33-element move arrays: an index valid here, such as 40, is out of range there.
	''' </summary>
	Dim LIMIT_Logic(48) As Integer
	Dim org_enable(48) As Integer
	Dim PLS_output_logic(48) As Integer
	Dim int_factor(48) As Integer
	Dim io_sensitivity(48) As Integer
	Dim PLS_outmode(48) As Integer
	''' <summary>
	''' Holds 13 elements, indices 0 to 12.
	''' </summary>
	Dim di_int_factor(12) As Integer
	''' <summary>
	''' These eight arrays hold 33 elements each, indices 0 to 32, matching move_direction.
	''' </summary>
	Dim Single_axis_move_profile(32) As Integer
	Dim Single_axis_move_mode(32) As Integer
	Dim Single_axis_move_repeat_mode(32) As Integer
	Dim Single_axis_move_position_rel(32) As Double
	Dim Single_axis_move_speed_min(32) As Double
	Dim Single_axis_move_speed_max(32) As Double
	Dim Single_axis_move_time_acc(32) As Double
	Dim Single_axis_move_delay(32) As Double

	Dim intChoiceCardNo1 As Integer = 0 'determine which card to be selected from combo box
	Dim intChoiceAxisNo1 As Integer = 0 'determine which axis to be selected from combo box
	Dim intChoiceCardNo2 As Integer = 0 'determine which card to be selected from combo box
	Dim intChoiceAxisNo2 As Integer = 0 'determine which axis to be selected from combo box
	Dim intChoiceCardNo3 As Integer = 0 'determine which card to be selected from combo box
	Dim intChoiceAxisNo3 As Integer = 0 'determine which axis to be selected from combo box
	Dim intChoiceCardNo4 As Integer = 0 'determine which card to be selected from combo box
	Dim intChoiceAxisNo4 As Integer = 0 'determine which axis to be selected from combo box
	Dim para_flag As Integer

	' Variables for timer function

	Dim timer1go As Boolean = False

	' Variables for thread function
	Dim Thread_0 As New System.Threading.Thread(AddressOf Thread_repeat_mode_0)
	''' <summary>
	''' Like Thread_0 above, these Thread objects are built as field initializers when the form is
	''' constructed, but none runs until Start is called. A Thread can be started only once. Calling
	''' Start again, even after its first run has ended, throws ThreadStateException, so running a
	''' procedure again needs a new Thread object. The procedures they run execute off the UI
	''' thread, so they must reach form controls through Invoke or BeginInvoke rather than directly.
	''' </summary>
	Dim Thread_1 As New System.Threading.Thread(AddressOf Thread_repeat_mode_1)
	Dim Thread_2 As New System.Threading.Thread(AddressOf Thread_repeat_mode_2)
	Dim Thread_3 As New System.Threading.Thread(AddressOf Thread_repeat_mode_3)

	Dim Thread0_go As Integer
	Dim Thread1_go As Integer
	Dim Thread2_go As Integer
	Dim Thread3_go As Integer

	Dim Thread0_plus As Integer
	Dim Thread1_plus As Integer
	Dim Thread2_plus As Integer
	Dim Thread3_plus As Integer

	''' <summary>
	''' These three arrays hold four elements each, indices 0 to 3, far fewer than the 33 of the
	''' move arrays.
	''' </summary>
	Dim in_move(3) As Integer
	Dim intChoiceAxisNoa(3) As Integer
	Dim intSelectedIndexa(3) As Integer
	Dim m_IsLoaded As Boolean = False

#Region "Windows Form Designer generated code "
	Public Sub New()
		MyBase.New()
		' Only the first instance constructed can become the default instance. Later instances
		' leave the shared field unchanged, though each still builds its own controls.
		If m_vb6FormDefInstance Is Nothing Then
			' While the shared flag is set, the instance being built is taken as the default
			' without checking the entry point.
			If m_InitializingDefInstance Then
				m_vb6FormDefInstance = Me
			Else
				' EntryPoint is Nothing when the executing assembly has no entry point, so reading
				' DeclaringType then throws. The empty Catch swallows that, and the form is simply
				' not made the default.
				Try
					'For the start-up form, the first instance created is the default instance.
					If System.Reflection.Assembly.GetExecutingAssembly.EntryPoint.DeclaringType Is Me.GetType Then
						' Reached only when this form's type declares the program's entry point. A
						' form created when some other type holds the entry point is not
						' registered here.
						m_vb6FormDefInstance = Me
					End If
				Catch
				End Try
			End If
		End If
		'This call is required by the Windows Form Designer.
		InitializeComponent()
	End Sub
	'Required by the Windows Form Designer
	Private components As System.ComponentModel.IContainer
	Public ToolTip1 As System.Windows.Forms.ToolTip
	Friend WithEvents Next_Axis_4 As System.Windows.Forms.Button
	Friend WithEvents Label33 As System.Windows.Forms.Label
	Friend WithEvents Label54 As System.Windows.Forms.Label
	Friend WithEvents Label44 As System.Windows.Forms.Label
	Friend WithEvents Label45 As System.Windows.Forms.Label
	Friend WithEvents Label46 As System.Windows.Forms.Label
	Friend WithEvents Label47 As System.Windows.Forms.Label
	Friend WithEvents Label48 As System.Windows.Forms.Label
	Friend WithEvents Label49 As System.Windows.Forms.Label
	Friend WithEvents Label42 As System.Windows.Forms.Label
	Friend WithEvents Label43 As System.Windows.Forms.Label
	Friend WithEvents Label50 As System.Windows.Forms.Label
	Friend WithEvents Label52 As System.Windows.Forms.Label
	Friend WithEvents Label53 As System.Windows.Forms.Label
	Friend WithEvents Label55 As System.Windows.Forms.Label
	Friend WithEvents Label57 As System.Windows.Forms.Label
	Friend WithEvents Label58 As System.Windows.Forms.Label
	Friend WithEvents Next_Axis_3 As System.Windows.Forms.Button
	'This Form is a MDI child.
	'This code simulates the VB6 features for automatic
	'MDI Child Form loading and Form Reference Default Instance
	'NOTE: This code will not correctly show the MDI Parent
	'and not change the parent of a form that was created before
	'changing the parent.
	'Visual Basic MDI Forms behaviors.
	Private Shared m_vb6FormDefInstance As fouraxisoperate44
	''' <summary>
	''' Shared across every instance of this form. While it is True, the next instance constructed
	''' becomes the default instance regardless of the entry point.
	''' </summary>
	Private Shared m_InitializingDefInstance As Boolean
	'UPGRADE_WARNING: Variable 'da' was added.
	Dim da As Integer

	'UPGRADE_WARNING: Variable 'db' was added.
	Dim db As Integer

	'UPGRADE_WARNING: Variable 'dc' was added.
	Dim dc As Integer

	'UPGRADE_WARNING: Variable 'dd' was added.
	Dim dd As Integer

	'UPGRADE_WARNING: Variable 'de' was added.
	Dim de As Integer

	'UPGRADE_WARNING: Variable 'df' was added.
	Dim df As Integer

	'UPGRADE_WARNING: Variable 'dg' was added.
	Dim dg As Integer

	'UPGRADE_WARNING: Variable 'dh' was added.
	Dim dh As Integer

	'UPGRADE_WARNING: Variable 'di' was added.
	Dim di As Integer

	'UPGRADE_WARNING: Variable 'dj' was added.
	Dim dj As Integer
#End Region 
End Class
