' Holds a Windows Forms window's controls, a set of public per-index arrays sized for indices 0 to
' 48, the selected card and axis numbers, and two worker threads. The constructor can record the
' first suitable instance as the default instance, and it then builds the controls. Dispose
' releases the designer's component container before handing off to the base form. Every array and
' flag starts at its default value, so the code that fills them must run before any code reads
' them. Both Thread objects exist as soon as the form is constructed, but nothing here starts
' them.
Option Strict Off
Option Explicit On
Imports System.Threading

Partial Friend Class twoaxisoperate34
    Inherits System.Windows.Forms.Form

#Region "Windows 窗體設計工具產生的程式碼 "
    ''' <summary>
    ''' Field initializers, including the two Thread objects, run right after MyBase.New() and
    ''' before the default-instance check and InitializeComponent.
    ''' </summary>
    Public Sub New()
        MyBase.New()
        ' Only the first instance can become the default, and later instances leave it untouched.
        If m_vb6FormDefInstance Is Nothing Then
            ' While the default instance is being set up on purpose, the new form takes that slot
            ' without any further check.
            If m_InitializingDefInstance Then
                m_vb6FormDefInstance = Me
            Else
                ' GetExecutingAssembly().EntryPoint is Nothing when the assembly has no entry
                ' point, so reading DeclaringType throws. The empty Catch then leaves the default
                ' instance unset and lets construction continue.
                Try
                    ' The form becomes the default only when its own type declares the program's
                    ' entry point, which means it is the startup form.
                    If System.Reflection.Assembly.GetExecutingAssembly.EntryPoint.DeclaringType Is Me.GetType Then
                        m_vb6FormDefInstance = Me
                    End If
                Catch
                End Try
            End If
        End If
        '此呼叫為 Windows 窗體 Designer 所必須使用的呼叫。
        InitializeComponent()
    End Sub

    '窗體覆寫方法 dispose 是用來清除元件清單。
    Protected Overloads Overrides Sub Dispose(ByVal Disposing As Boolean)
        ' The component container is disposed only on an explicit Dispose call (Disposing = True),
        ' not during finalization, where managed objects may already be gone.
        If Disposing Then
            ' The container may be Nothing if the designer code never created it.
            If Not components Is Nothing Then
                components.Dispose()
            End If
        End If
        ' The base form always gets its Dispose call, whatever the value of Disposing, so its own
        ' handles are released.
        MyBase.Dispose(Disposing)
    End Sub

    ''' <summary>
    ''' WithEvents lets the form's handlers attach to these controls through Handles clauses, and
    ''' the designer code assigns the instances.
    ''' </summary>
    Friend WithEvents _Frame5_1 As System.Windows.Forms.GroupBox
    Friend WithEvents Label18 As System.Windows.Forms.Label
    Friend WithEvents Label20 As System.Windows.Forms.Label
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents DBoolean3 As System.Windows.Forms.PictureBox
    Friend WithEvents GroupBox3 As System.Windows.Forms.GroupBox
    Public WithEvents cmd_GO_DOWN_1 As System.Windows.Forms.Button
    Friend WithEvents Label40 As System.Windows.Forms.Label
    Friend WithEvents Label37 As System.Windows.Forms.Label
    Friend WithEvents DBoolean2 As System.Windows.Forms.PictureBox
    Friend WithEvents Label36 As System.Windows.Forms.Label
    Friend WithEvents Label21 As System.Windows.Forms.Label
    Friend WithEvents Label35 As System.Windows.Forms.Label
    Friend WithEvents Label22 As System.Windows.Forms.Label
    Friend WithEvents Label34 As System.Windows.Forms.Label
    Friend WithEvents Label33 As System.Windows.Forms.Label
    Friend WithEvents Label32 As System.Windows.Forms.Label
    Friend WithEvents Label30 As System.Windows.Forms.Label
    Friend WithEvents Label19 As System.Windows.Forms.Label
    Friend WithEvents Label29 As System.Windows.Forms.Label
    Friend WithEvents Label28 As System.Windows.Forms.Label
    Friend WithEvents GroupBox7 As System.Windows.Forms.GroupBox
    Friend WithEvents DChart1 As AxDBGRAPHLib.AxDChart
    Friend WithEvents Label27 As System.Windows.Forms.Label
    Friend WithEvents Label24 As System.Windows.Forms.Label
    Friend WithEvents _Label25_0 As System.Windows.Forms.Label
    Friend WithEvents Accel_Label As System.Windows.Forms.Label
    Friend WithEvents Decel_Label As System.Windows.Forms.Label
    Friend WithEvents _Label25_2 As System.Windows.Forms.Label
    Friend WithEvents btnClearPlots As System.Windows.Forms.Button
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents Frame9 As System.Windows.Forms.GroupBox
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label25 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents Label54 As System.Windows.Forms.Label
    Friend WithEvents Line2 As System.Windows.Forms.Label
    Public WithEvents Command_Position_1 As System.Windows.Forms.TextBox
    Friend WithEvents Line1 As System.Windows.Forms.Label
    Friend WithEvents GroupBox5 As System.Windows.Forms.GroupBox
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Public WithEvents Timer1 As System.Windows.Forms.Timer
    Friend WithEvents GroupBox4 As System.Windows.Forms.GroupBox
    Friend WithEvents Label38 As System.Windows.Forms.Label
    Friend WithEvents Label39 As System.Windows.Forms.Label
    Friend WithEvents Label42 As System.Windows.Forms.Label
    Friend WithEvents Label26 As System.Windows.Forms.Label
    Friend WithEvents Label23 As System.Windows.Forms.Label
    Friend WithEvents GroupBox6 As System.Windows.Forms.GroupBox
    Friend WithEvents Label31 As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label41 As System.Windows.Forms.Label
    Friend WithEvents Label43 As System.Windows.Forms.Label
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents Label16 As System.Windows.Forms.Label
    Friend WithEvents Label17 As System.Windows.Forms.Label
    Friend WithEvents Frame4 As System.Windows.Forms.GroupBox
    Friend WithEvents Frame3 As System.Windows.Forms.GroupBox
    Friend WithEvents Frame2 As System.Windows.Forms.GroupBox
    Friend WithEvents Frame1 As System.Windows.Forms.GroupBox
    Friend WithEvents Frame12 As System.Windows.Forms.GroupBox
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents Frame11 As System.Windows.Forms.GroupBox
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Public WithEvents Frame10 As System.Windows.Forms.GroupBox
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents Frame7 As System.Windows.Forms.GroupBox

    'Windows 窗體設計工具所需要的
    Private components As System.ComponentModel.IContainer
    ''' <summary>
    ''' ToolTip1 is declared without WithEvents, so no Handles clause can bind to its events.
    ''' </summary>
    Public ToolTip1 As System.Windows.Forms.ToolTip

#End Region

    ''' <summary>
    ''' The flag starts False and is never changed in this part of the class.
    ''' </summary>
    Public bolInRWData As Boolean = False
    ''' <summary>
    ''' A VB bound of 48 gives 49 elements, indices 0 through 48. The same bound holds for every
    ''' per-index array below, each filled with zeros until assigned.
    ''' </summary>
    Public move_direction(48) As Integer
    'global data
    Public PLS_outmode_340(48) As Byte
    Public PLS_iptmode_340(48) As Byte
    Public CNT_src_340(48) As Byte
    Public HOME_mode_340(48) As Byte
    Public ORG_logic_340(48) As Byte
    Public ORG_Latch_340(48) As Byte
    Public EZ_logic_340(48) As Byte
    Public SD_logic_340(48) As Byte
    Public SD_Enable_340(48) As Byte
    Public INP_logic_340(48) As Byte
    Public INP_Enable_340(48) As Byte
    Public ALM_logic_340(48) As Byte
    Public ALM_mode_340(48) As Byte
    Public MANU_iptmode_340(48) As Byte
    Public OP_mode_340(48) As Byte
    ''' <summary>
    ''' INT_factor_340 holds Integer values and SCALING_factor_ratio_340 holds Double values, while
    ''' the neighbouring mode arrays hold single Bytes.
    ''' </summary>
    Public INT_factor_340(48) As Integer
    Public SCALING_factor_ratio_340(48) As Double
    Public Pos_Err_Range(48) As Double
    Public Move_Mode(48) As Byte
    Public Repeat_Mode(48) As Byte
    Public Curve_Mode(48) As Byte
    Public ABSOLUTE_Move_Repeat_Mode(48) As Byte
    Public SVON_State(48) As Byte
    Public OM_Position1(48) As Double
    Public OM_Position2(48) As Double
    Public OM_Distance(48) As Double
    Public MP_Start_vel(48) As Double
    Public MP_Max_vel(48) As Double
    Public MP_Acceleration(48) As Double
    Public MP_Deceleration(48) As Double
    Public MP_S_Acceleration(48) As Double
    Public MP_S_Deceleration(48) As Double
    Public MP_Delay(48) As Double
    Public Motion_Status(48) As Integer
    Public Interrupt_Status(48) As Integer

    ''' <summary>
    ''' Two card/axis pairs are tracked separately, and both pairs start at card 0, axis 0.
    ''' </summary>
    Dim intChoiceCardNo1 As Integer = 0
    Dim intChoiceAxisNo1 As Integer = 0
    Dim intChoiceCardNo2 As Integer = 0
    Dim intChoiceAxisNo2 As Integer = 0

    Dim para_flag As Integer
    Dim timer1go As Boolean = False
    ''' <summary>
    ''' A bound of 1 gives two slots, index 0 and index 1.
    ''' </summary>
    Dim in_move(1) As Integer
    Dim velcityarray(1) As Double

    ''' <summary>
    ''' These also have two slots each, indices 0 and 1, and start at zero.
    ''' </summary>
    Dim intChoiceAxisNoa(1) As Integer
    Dim intSelectedIndexa(1) As Integer

    ''' <summary>
    ''' Each Thread is bound to its method when the form is created. A .NET Thread instance can be
    ''' started only once, so running that method again needs a new Thread object.
    ''' </summary>
    Dim Thread_0 As New Thread(AddressOf Thread_repeat_mode_0)
    Dim Thread_1 As New Thread(AddressOf Thread_repeat_mode_1)
    ''' <summary>
    ''' These counters start at 0.
    ''' </summary>
    Dim Thread0_plus As Integer
    Dim Thread1_plus As Integer

    ''' <summary>
    ''' The four switches start False.
    ''' </summary>
    Dim switch1 As Boolean
    Dim switch2 As Boolean
    Dim switch3 As Boolean
    Dim switch4 As Boolean

    ''' <summary>
    ''' This array also has indices 0 to 48, and every ratio is 0.0 until assigned.
    ''' </summary>
    Public enc_ratio34(48) As Double
    ''' <summary>
    ''' The flag starts False for each new instance.
    ''' </summary>
    Private m_IsLoaded As Boolean = False

End Class
