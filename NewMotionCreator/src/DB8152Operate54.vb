' Holds the state for a Windows Forms dialog: its WithEvents controls, the per-axis setting
' arrays, the arrays with the DB8152 prefix, the wait flags and five worker threads, plus a
' constructor and a Dispose override. The constructor decides whether the new instance becomes the
' shared default instance, and only then builds the controls. Dispose releases the components
' container before the base form cleans up. Many arrays are Public, so code outside the form can
' read and write them directly.
Option Strict Off
Option Explicit On
Imports System
Imports System.Threading
Partial Friend Class DB8152Operate54
	Inherits System.Windows.Forms.Form
    ''' <summary>
    ''' With WithEvents, any handler declared with a Handles clause for one of these controls is
    ''' attached automatically when the field is assigned, and detached when it is reassigned.
    ''' </summary>
    Public WithEvents ToolTip1 As System.Windows.Forms.ToolTip
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents Int_Stop_Bn As System.Windows.Forms.Button
    Friend WithEvents Int_Start_Bn As System.Windows.Forms.Button
    Public WithEvents Label3 As System.Windows.Forms.Label
    Public WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Line2 As System.Windows.Forms.Label
    Friend WithEvents Line1 As System.Windows.Forms.Label
    Public WithEvents Frame9 As System.Windows.Forms.GroupBox
    Public WithEvents DBoolean4 As AxBelbeLia.AxDBoolean
    Public WithEvents Label7 As System.Windows.Forms.Label
    Public WithEvents Label6 As System.Windows.Forms.Label
    Public WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Public WithEvents _Label1_0 As System.Windows.Forms.Label
    Public WithEvents _Label1_1 As System.Windows.Forms.Label
    Public WithEvents _Label1_2 As System.Windows.Forms.Label
    Public WithEvents _Label1_3 As System.Windows.Forms.Label
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Public WithEvents Save_Config As System.Windows.Forms.Button

    ''' <summary>
    ''' Dispose below disposes this container only when it is not Nothing.
    ''' </summary>
    Private components As System.ComponentModel.IContainer
    ''' <summary>
    ''' This is shared by every instance of the form. The constructor sets it only while it is still
    ''' Nothing, so the first qualifying instance keeps the slot.
    ''' </summary>
    Private Shared m_vb6FormDefInstance As DB8152Operate54
    ''' <summary>
    ''' When this is True, the constructor makes the next new instance the default without checking
    ''' the entry point.
    ''' </summary>
    Private Shared m_InitializingDefInstance As Boolean

    ''' <summary>
    ''' An upper bound of 128 gives 129 slots, indexes 0 through 128. An index of 129 or more throws
    ''' IndexOutOfRangeException.
    ''' </summary>
    Public move_direction(128) As Integer
    Private bolInRWData As Boolean = False
    Private alm_logic(128) As Integer
    Private alm_mode(128) As Integer
    Private inp_logic(128) As Integer
    Private inp_enable(128) As Integer
    Private SVON_logic(128) As Integer
    Private LIMIT_Logic(128) As Integer
    Public org_logic(128) As Integer
    Public ez_logic(128) As Integer
    Public ez_count(128) As Integer
    Public Home_mode(128) As Integer
    Public ERC_Out(128) As Integer
    Private ltc_logic(128) As Integer
    Private ltc_src(128) As Integer
    Private pcs_logic(128) As Integer
    Private erc_logic(128) As Integer
    Private erc_mode(128) As Integer
    Private ERC_Pulse_Width(128) As Integer
    Private sd_logic(128) As Integer
    Private sd_enable(128) As Integer
    Private sd_mode(128) As Integer
    Private sd_latch(128) As Integer
    Private PLS_outmode(128) As Integer
    Private Feedback_Src(128) As Integer
    Private PLS_Iptmode(128) As Integer
    Private PLS_logic(128) As Integer
    Private move_ratio(128) As Double
    Private INT_enable(128) As Integer
    Private int_factor(128) As Integer
    Private Soft_Limit_enable(128) As Integer
    Private Soft_Limit_mode(128) As Integer
    Private Soft_Limit_value_P(128) As Double
    Private Soft_Limit_value_N(128) As Double
    Private gpio_logic(128) As Integer
    Private Limit_mode(128) As Integer
    Private PLUS_Limit(128) As Double
    Private NEG_Limit(128) As Double
    Private FA_Speed(128) As Double
    Public Speed_range(128) As Double
    Public Fix_speed_flag(128) As Integer
    Public Single_axis_move_profile(128) As Integer
    Private Single_axis_move_mode(128) As Integer
    Private Single_axis_move_repeat_mode(128) As Integer
    Private Single_axis_move_position_abs1(128) As Double
    Private Single_axis_move_position_abs2(128) As Double
    Private Single_axis_move_position_rel(128) As Double
    Private Single_axis_move_speed_min(128) As Double
    Public Single_axis_move_speed_max(128) As Double
    Private Single_axis_move_time_acc(128) As Double
    Private Single_axis_move_time_dec(128) As Double
    Private Single_axis_move_s_vsacc(128) As Double
    Private Single_axis_move_s_vsdec(128) As Double
    Private Single_axis_move_delay(128) As Double
    Public Manual_Pulser_move_input_mode(128) As Integer
    Public Manual_Pulser_move_input_inverse(128) As Integer
    ''' <summary>
    ''' The arrays from here use an upper bound of 16, so they have 17 slots (0 through 16). Their
    ''' index range does not match the 129-slot arrays above.
    ''' </summary>
    Private DB8152_ERC_On(16) As Integer
    Private DB8152_Mode(16) As Integer
    Private DB8152_Slave_Motion_Mode(16) As Integer
    Private DB8152_ECAM_Mode(16) As Integer
    Private DB8152_SRST_Point(16) As Integer
    Private DB8152_Distance(16) As Integer
    Private DB8152_Velocity(16) As Integer
    Private DB8152_Int_timeout(16) As Integer
    Private DB8152_int1_enable(16) As Integer
    Private DB8152_int2_enable(16) As Integer
    Private DB8152_int3_enable(16) As Integer
    Private DB8152_int4_enable(16) As Integer
    Private DB8152_err_enable(16) As Integer
    Private DB8152_int1_factor(16) As Integer
    Private DB8152_int2_factor(16) As Integer
    Private DB8152_int3_factor(16) As Integer
    Private DB8152_int4_factor(16) As Integer
    Public DB8152_emg_logic(16) As Integer
    Public DB8152_ell_logic(16) As Integer
    Public DB8152_org_logic(16) As Integer
    Public DB8152_alm_logic(16) As Integer
    Public DB8152_inp_logic(16) As Integer
    Public DB8152_ez_logic(16) As Integer
    Public DB8152_erc_logic(16) As Integer
    Public DB8152_Slave_outmode(16) As Integer
    Public DB8152_Master_Iptmode(16) As Integer
    Public DB8152_Slave_Iptmode(16) As Integer
    ''' <summary>
    ''' Bounds (16, 8) give 17 by 9, or 153 entries. The first index has the same range as the
    ''' 17-slot arrays.
    ''' </summary>
    Public DB8152_cmp_enable(16, 8) As Integer
    Public DB8152_rcmpa(16, 8) As Integer
    Public DB8152_rcmpamode(16, 8) As Integer
    Public DB8152_rcmpb(16, 8) As Integer
    Public DB8152_rcmpbmode(16, 8) As Integer
    Public DB8152_cmp_logic(16, 8) As Integer
    ''' <summary>
    ''' Bounds (16, 128) give 17 by 129, or 2193 entries per table.
    ''' </summary>
    Public DB8152_Ecam_Table_Master(16, 128) As Integer
    Public DB8152_Ecam_Table_Slave(16, 128) As Integer
    Public DB8152_Ecam_Table_Count(16) As Integer
    Private para_flag As Integer
    Private in_move As Integer
    Private timer1go As Boolean = False
    Private DBoolean2go As Boolean = False
    Private intChoiceAxisNoa As Integer
    Private intSelectedIndexa As Integer
    Private DI_Data As Integer
    Private Do_Data As Integer
    Private bolwait_Error_interrupt As Boolean = False
    Private bolwait_Normal1_interrupt As Boolean = False
    Private bolwait_Normal2_interrupt As Boolean = False
    Private bolwait_Normal3_interrupt As Boolean = False
    Private bolwait_Normal4_interrupt As Boolean = False
    ''' <summary>
    ''' These start at 1000 and keep that value until other code changes them.
    ''' </summary>
    Private retwait_Error_interrupt As Integer = 1000
    Private retwait_Normal1_interrupt As Integer = 1000
    Private retwait_Normal2_interrupt As Integer = 1000
    Private retwait_Normal3_interrupt As Integer = 1000
    Private retwait_Normal4_interrupt As Integer = 1000
    ''' <summary>
    ''' Field initializers run when the instance is created, before the constructor body. Creating a
    ''' Thread does not start it, so each one needs an explicit Start call. A second Start on the
    ''' same Thread throws ThreadStateException.
    ''' </summary>
    Private Thread_error_int As New System.Threading.Thread(AddressOf Thread_wait_error_interrupt)
    Private Thread_normal1_int As New System.Threading.Thread(AddressOf Thread_wait_normal1_interrupt)
    Private Thread_normal2_int As New System.Threading.Thread(AddressOf Thread_wait_normal2_interrupt)
    Private Thread_normal3_int As New System.Threading.Thread(AddressOf Thread_wait_normal3_interrupt)
    Private Thread_normal4_int As New System.Threading.Thread(AddressOf Thread_wait_normal4_interrupt)
    Private intTimeOut_ms As Integer = 10000
    Private dblVmax As Double
    Private dblVmin As Double
    Private dblVSvacc As Double
    Private dblVSvdec As Double
    Private dblTacc As Double
    Private dblTdec As Double
    Private dblTx As Double
    Private m_IsLoaded As Boolean = False

    ''' <summary>
    ''' Every instance runs InitializeComponent, whether or not it becomes the default instance.
    ''' </summary>
    Public Sub New()
        MyBase.New()
        ' Once a default instance exists, later instances skip this block completely.
        If m_vb6FormDefInstance Is Nothing Then
            If m_InitializingDefInstance Then
                m_vb6FormDefInstance = Me
            Else
                ' EntryPoint is Nothing when the assembly has no entry point. The comparison then
                ' throws NullReferenceException, and the empty Catch leaves the default instance
                ' unset.
                Try
                    'The start-up form's first instance becomes the default instance.
                    If System.Reflection.Assembly.GetExecutingAssembly.EntryPoint.DeclaringType Is Me.GetType Then
                        ' For example, if the entry method is declared on this form's type, the
                        ' first instance stored here becomes the default. A second instance then
                        ' finds the field already set and is not stored.
                        m_vb6FormDefInstance = Me
                    End If
                Catch
                End Try
            End If
        End If
        InitializeComponent()
    End Sub

    'Form overrides dispose to clean up the component list.
    Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
        ' AndAlso short-circuits, so components.Dispose is never called on Nothing. When disposing
        ' is False, the managed components are left alone.
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        ' The base form is always disposed, whatever the value of disposing.
        MyBase.Dispose(disposing)
    End Sub
End Class
