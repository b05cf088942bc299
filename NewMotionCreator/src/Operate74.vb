' Declares a Windows Forms form class: its controls, many per-index setting arrays, some working
' fields, and its construction and disposal. The constructor first decides whether this instance
' becomes the shared default instance, and only then calls InitializeComponent. Every array here
' is declared with upper bound 64, so each holds 65 entries, indices 0 through 64. Because the
' arrays share that size, one index picks matching entries across all of them. Dispose releases
' the components container before handing off to the base Form.
#Region "Imports"
Imports Microsoft.VisualBasic.Compatibility
Imports Microsoft
Imports System.Threading
#End Region

#Region "Namespace"
#End Region

Partial Friend Class Operate74
    Inherits System.Windows.Forms.Form

#Region "Controls"
    ''' <summary>
    ''' All controls are declared WithEvents, so event handlers can bind to them with Handles
    ''' clauses. The members declared Public, such as the text boxes and buttons, can also be read
    ''' and written from outside the form.
    ''' </summary>
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Public WithEvents T_Acceleration As System.Windows.Forms.TextBox
    Friend WithEvents _Frame4_0 As System.Windows.Forms.GroupBox
    Friend WithEvents _Label3_1 As System.Windows.Forms.Label
    Friend WithEvents GroupBox5 As System.Windows.Forms.GroupBox
    Public WithEvents Frame8 As System.Windows.Forms.GroupBox
    Friend WithEvents _Label1_9 As System.Windows.Forms.Label
    Public WithEvents Start_Velocity As System.Windows.Forms.TextBox
    Public WithEvents Move_Delay As System.Windows.Forms.TextBox
    Friend WithEvents _Label1_8 As System.Windows.Forms.Label
    Friend WithEvents _Label1_7 As System.Windows.Forms.Label
    Friend WithEvents _Label1_6 As System.Windows.Forms.Label
    Friend WithEvents Frame2 As System.Windows.Forms.GroupBox
    Friend WithEvents _Label1_5 As System.Windows.Forms.Label
    Friend WithEvents Decel_Label As System.Windows.Forms.Label
    Friend WithEvents _Label1_4 As System.Windows.Forms.Label
    Friend WithEvents Accel_Label As System.Windows.Forms.Label
    Public WithEvents S_Deceleration As System.Windows.Forms.TextBox
    Public WithEvents S_Acceleration As System.Windows.Forms.TextBox
    Friend WithEvents _Label1_3 As System.Windows.Forms.Label
    Friend WithEvents Label25 As System.Windows.Forms.Label
    Friend WithEvents ToolTip1 As System.Windows.Forms.ToolTip
    Public WithEvents T_Deceleration As System.Windows.Forms.TextBox
    Friend WithEvents _Label1_0 As System.Windows.Forms.Label
    Public WithEvents Maximum_Velocity As System.Windows.Forms.TextBox
    Friend WithEvents _Label1_1 As System.Windows.Forms.Label
    Public WithEvents _Label1_13 As System.Windows.Forms.Label
    Public WithEvents _Label1_12 As System.Windows.Forms.Label
    Friend WithEvents _Label2_5 As System.Windows.Forms.Label
    Friend WithEvents grp_Single_axis_move_repeat_mode As System.Windows.Forms.GroupBox
    Friend WithEvents _Label2_8 As System.Windows.Forms.Label
    Friend WithEvents Label27 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents grp_Single_axis_move_profile As System.Windows.Forms.GroupBox
    Friend WithEvents _Label2_7 As System.Windows.Forms.Label
    Friend WithEvents _Label2_6 As System.Windows.Forms.Label
    Friend WithEvents Play_Key1 As System.Windows.Forms.Label
    Friend WithEvents DBoolean4 As AxBelbeLia.AxDBoolean
    Friend WithEvents _Frame6_1 As System.Windows.Forms.GroupBox
    Public WithEvents CMD_Speed_Profile As System.Windows.Forms.Button
    Friend WithEvents Label24 As System.Windows.Forms.Label
    Friend WithEvents _Label1_2 As System.Windows.Forms.Label
    Friend WithEvents Frame9 As System.Windows.Forms.GroupBox
    Friend WithEvents grp_SVON_logic As System.Windows.Forms.GroupBox
    Public WithEvents Save_Config As System.Windows.Forms.Button
    Friend WithEvents Image1 As System.Windows.Forms.PictureBox
    Friend WithEvents Play_Key2 As System.Windows.Forms.Label

    ''' <summary>
    ''' Container for components that need disposal; Dispose checks it for Nothing before disposing
    ''' it, so the form still disposes cleanly if it was never assigned.
    ''' </summary>
    Private components As System.ComponentModel.IContainer
#End Region

    ' Instance Singleton referencing Operate74
    Private Shared m_vb6FormDefInstance As Operate74
    ' We track if we are creating new instance because of reference to class form name
    Private Shared m_InitializingDefInstance As Boolean

#Region "Variable Declaration"
    ''' <summary>
    ''' In Visual Basic the number in parentheses is the upper bound, not the length, so this array
    ''' has 65 elements, indexed 0 to 64. An index of 65 or above throws IndexOutOfRangeException;
    ''' the same holds for every array in this region.
    ''' </summary>
    Public move_direction(64) As Integer
    ''' <summary>
    ''' Starts as False for each new instance; like all non-shared fields it is per form instance,
    ''' not shared across instances.
    ''' </summary>
    Dim bolInRWData As Boolean = False

    Dim alm_logic(64) As Integer
    Dim alm_mode(64) As Integer

    Dim inp_logic(64) As Integer
    Dim inp_enable(64) As Integer

    Dim SVON_logic(64) As Integer

    Dim LIMIT_Logic(64) As Integer

    Public org_logic(64) As Integer
    Public ez_logic(64) As Integer
    Public ez_count(64) As Integer
    Public Home_mode(64) As Integer

    Public ERC_Out(64) As Integer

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
    Dim move_ratio(64) As Double

    Dim INT_enable(64) As Integer
    Dim int_factor(64) As Integer

    Dim Soft_Limit_enable(64) As Integer
    Dim Soft_Limit_mode(64) As Integer
    Dim Soft_Limit_value_P(64) As Double
    Dim Soft_Limit_value_N(64) As Double

    Dim gpio_logic(64) As Integer
    Dim Limit_mode(64) As Integer

    Dim PLUS_Limit(64) As Double
    Dim NEG_Limit(64) As Double

    Dim FA_Speed(64) As Double
    Public Speed_range(64) As Double

    Public Fix_speed_flag(64) As Integer
    Public Single_axis_move_profile(64) As Integer
    Dim Single_axis_move_mode(64) As Integer
    Dim Single_axis_move_repeat_mode(64) As Integer
    Dim Single_axis_move_position_abs1(64) As Double
    Dim Single_axis_move_position_abs2(64) As Double
    Dim Single_axis_move_position_rel(64) As Double
    Dim Single_axis_move_speed_min(64) As Double
    Public Single_axis_move_speed_max(64) As Double
    Dim Single_axis_move_time_acc(64) As Double
    Dim Single_axis_move_time_dec(64) As Double
    Dim Single_axis_move_s_vsacc(64) As Double
    Dim Single_axis_move_s_vsdec(64) As Double
    Dim Single_axis_move_delay(64) As Double

    Public Manual_Pulser_move_input_mode(64) As Integer
    Public Manual_Pulser_move_input_inverse(64) As Integer

    Dim para_flag As Integer
    Dim in_move As Integer
    Dim timer1go As Boolean = False
    Dim DBoolean2go As Boolean = False
    Dim intChoiceAxisNoa, intSelectedIndexa As Integer
    ''' <summary>
    ''' The Thread object is built by the field initializer. In Visual Basic that runs inside each
    ''' constructor right after MyBase.New, so the thread exists before the default-instance logic
    ''' and InitializeComponent run. It is only constructed here, not started. A Thread can be
    ''' started only once, so running it again would need a new Thread object.
    ''' </summary>
    Dim Thread_0 As New System.Threading.Thread(AddressOf Thread_repeat_mode_0)
    Dim Thread0_go As Integer
    Dim Thread0_plus As Integer
    Dim DI_Data As Integer
    Dim Do_Data As Integer

    ''' <summary>
    ''' Several Double fields are declared on one line with a Dim. Each starts at 0 until assigned.
    ''' </summary>
    Dim dblVmax As Double, dblVmin As Double
    Dim dblVSvacc As Double, dblVSvdec As Double
    Dim dblTacc As Double, dblTdec As Double, dblTx As Double
#End Region

    ''' <summary>
    ''' Initialized to False on every construction, by the same field-initializer step as the other
    ''' fields.
    ''' </summary>
    Private m_IsLoaded As Boolean = False ' We create a new variable to store whether the form is loaded

#Region "New"
    ''' <summary>
    ''' The base Form constructor runs first, then the field initializers, then the default-instance
    ''' check, and InitializeComponent last. The check only runs while the shared default instance
    ''' is still Nothing, so a second instance never replaces the first.
    ''' </summary>
    Public Sub New()
        MyBase.New()

        ' Make sure that DefInstance refers to your instance if your code uses the DefInstance
        ' For example from the Main() Sub.

        ' If the form is the DefInstance and it is not being initialized because of a reference to the class name like
        ' Form.DefInstance then we set the _DefInstance to Me
        If m_vb6FormDefInstance Is Nothing Then
            ' When the shared initializing flag is True, this instance becomes the default
            ' instance without checking the entry point.
            If m_InitializingDefInstance Then
                ' We set the m_vb6FormDefInstance variable to Me
                m_vb6FormDefInstance = Me

            Else
                ' The entry-point check matches only when the declaring type is exactly this
                ' instance's runtime type, so an instance of a derived class would not match. If
                ' EntryPoint is Nothing, the exception is swallowed and the default instance stays
                ' Nothing.
                Try
                    ' If the form is the DefInstance type then we set the m_vb6FormDefInstance to Me
                    If Reflection.Assembly.GetExecutingAssembly.EntryPoint.DeclaringType Is Me.GetType Then
                        m_vb6FormDefInstance = Me
                    End If
                Catch
                    ' an exception can be thrown if no Main() Sub.
                End Try
            End If
        End If

        InitializeComponent()
    End Sub
#End Region

    ''' <summary>
    ''' When disposing is True the call comes from Dispose(), so managed components are released.
    ''' When False, the managed objects are skipped. MyBase.Dispose is called in both cases, after
    ''' the components.
    ''' </summary>
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

End Class
