' Declares the controls and per-axis motion settings of a Windows Forms window that drives motion
' axes, plus a shared slot for a default instance. Setup happens in field initializers, which run
' in declaration order. SetDefInstance runs first and, while the shared guard is raised, publishes
' the new object as the default instance. SizeArrays then allocates every per-axis array with 48
' entries and four working arrays with four entries each. Four thread objects are built per
' instance from the repeat-mode procedures, but nothing here starts them.
Option Strict Off
Option Explicit On

Partial Friend Class fouraxisoperate34
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' These are declared WithEvents, so Handles clauses in the class can bind to them. Assigning a
    ''' different object to one of these fields moves its handlers to that object.
    ''' </summary>
    Friend WithEvents Decel_Label As System.Windows.Forms.Label
    Friend WithEvents Frame2 As System.Windows.Forms.GroupBox
    Friend WithEvents Accel_Label As System.Windows.Forms.Label
    Friend WithEvents Frame1 As System.Windows.Forms.GroupBox
    Friend WithEvents _Label25_0 As System.Windows.Forms.Label
    Friend WithEvents Label78 As System.Windows.Forms.Label
    Friend WithEvents Label77 As System.Windows.Forms.Label
    Friend WithEvents Label76 As System.Windows.Forms.Label
    Friend WithEvents Label75 As System.Windows.Forms.Label
    ''' <summary>
    ''' A Windows Forms timer raises Tick on the UI thread, so a Tick handler can read and update
    ''' the form's controls directly.
    ''' </summary>
    Friend WithEvents Timer1 As System.Windows.Forms.Timer
    Friend WithEvents Label74 As System.Windows.Forms.Label
    Friend WithEvents Label73 As System.Windows.Forms.Label
    Friend WithEvents Label72 As System.Windows.Forms.Label
    Friend WithEvents Label71 As System.Windows.Forms.Label
    Friend WithEvents Label70 As System.Windows.Forms.Label
    Friend WithEvents Label24 As System.Windows.Forms.Label
    Friend WithEvents Label69 As System.Windows.Forms.Label
    Friend WithEvents Vel_T_Curve_3 As System.Windows.Forms.RadioButton
    Friend WithEvents Frame11 As System.Windows.Forms.GroupBox
    Friend WithEvents Vel_S_Curve_3 As System.Windows.Forms.RadioButton
    Friend WithEvents Repeat_Mode_ON_3 As System.Windows.Forms.RadioButton
    Friend WithEvents grp_SVON_logic_C_0 As System.Windows.Forms.RadioButton
    Friend WithEvents _Label25_2 As System.Windows.Forms.Label
    Friend WithEvents Label35 As System.Windows.Forms.Label
    Friend WithEvents grp_SVON_logic_C_1 As System.Windows.Forms.RadioButton
    Friend WithEvents Label34 As System.Windows.Forms.Label
    Friend WithEvents Label33 As System.Windows.Forms.Label
    Friend WithEvents IO_Status_PSD3 As System.Windows.Forms.PictureBox
    Friend WithEvents Label20 As System.Windows.Forms.Label
    Friend WithEvents _Frame5_1 As System.Windows.Forms.GroupBox
    Friend WithEvents Label21 As System.Windows.Forms.Label
    Friend WithEvents IO_Status_MEL3 As System.Windows.Forms.PictureBox
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents IO_Status_PEL3 As System.Windows.Forms.PictureBox
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents IO_Status_EZ3 As System.Windows.Forms.PictureBox
    Friend WithEvents IO_Status_ORG3 As System.Windows.Forms.PictureBox
    Friend WithEvents Frame9 As System.Windows.Forms.GroupBox
    Friend WithEvents IO_Status_MSD3 As System.Windows.Forms.PictureBox
    Friend WithEvents IO_Status_RDY3 As System.Windows.Forms.PictureBox
    Friend WithEvents Frame3 As System.Windows.Forms.GroupBox
    Friend WithEvents IO_Status_SVON3 As System.Windows.Forms.PictureBox
    Friend WithEvents IO_Status_ALM3 As System.Windows.Forms.PictureBox
    Friend WithEvents IO_Status_INP3 As System.Windows.Forms.PictureBox
    Friend WithEvents GroupBox12 As System.Windows.Forms.GroupBox
    Friend WithEvents IO_Status_PSD2 As System.Windows.Forms.PictureBox
    Friend WithEvents Label41 As System.Windows.Forms.Label
    Friend WithEvents Label43 As System.Windows.Forms.Label
    Friend WithEvents GroupBox10 As System.Windows.Forms.GroupBox
    Friend WithEvents Label50 As System.Windows.Forms.Label
    Friend WithEvents Label51 As System.Windows.Forms.Label
    Friend WithEvents Label52 As System.Windows.Forms.Label
    Friend WithEvents GroupBox11 As System.Windows.Forms.GroupBox
    Friend WithEvents Label53 As System.Windows.Forms.Label
    Friend WithEvents Label55 As System.Windows.Forms.Label
    Friend WithEvents Line2 As System.Windows.Forms.Label
    Friend WithEvents Label56 As System.Windows.Forms.Label
    Friend WithEvents Line1 As System.Windows.Forms.Label
    Friend WithEvents Label57 As System.Windows.Forms.Label
    Friend WithEvents Label58 As System.Windows.Forms.Label
    Friend WithEvents Move_Delay_3 As System.Windows.Forms.TextBox
    Friend WithEvents Label59 As System.Windows.Forms.Label
    Friend WithEvents GroupBox9 As System.Windows.Forms.GroupBox
    Friend WithEvents S_Acceleration_3 As System.Windows.Forms.TextBox
    Friend WithEvents S_Deceleration_3 As System.Windows.Forms.TextBox
    Friend WithEvents Label60 As System.Windows.Forms.Label
    Friend WithEvents Label61 As System.Windows.Forms.Label
    Friend WithEvents Label62 As System.Windows.Forms.Label
    Friend WithEvents Label63 As System.Windows.Forms.Label
    Friend WithEvents Label64 As System.Windows.Forms.Label
    Friend WithEvents Position3_1 As System.Windows.Forms.TextBox
    Friend WithEvents Position3_2 As System.Windows.Forms.TextBox
    Friend WithEvents Distance3 As System.Windows.Forms.TextBox
    Friend WithEvents Start_Velocity_3 As System.Windows.Forms.TextBox
    Friend WithEvents Maximum_Velocity_3 As System.Windows.Forms.TextBox
    Friend WithEvents T_Acceleration_3 As System.Windows.Forms.TextBox
    Friend WithEvents T_Deceleration_3 As System.Windows.Forms.TextBox
    Friend WithEvents Label65 As System.Windows.Forms.Label
    Friend WithEvents Label66 As System.Windows.Forms.Label
    Friend WithEvents Label67 As System.Windows.Forms.Label
    Friend WithEvents Label68 As System.Windows.Forms.Label
    Private components As System.ComponentModel.IContainer
    Public ToolTip1 As System.Windows.Forms.ToolTip

    '0:DISABLE
    '1:ENABLE
    Public PLS_outmode_340() As Byte

    '0:DISABLE
    '1:ENABLE
    Public PLS_iptmode_340() As Byte

    '=================the source of position counter internal
    '0:ACT
    '1:CMD
    Public CNT_src_340() As Byte

    '=================HOME_mode
    Public HOME_mode_340() As Byte

    '=================ORG
    Public ORG_logic_340() As Byte
    ''' <summary>
    ''' SizeArrays allocates each of these Byte arrays zero-filled. Until code writes them, every
    ''' axis holds the 0 choice named in the comments above, for example 0:ACT for CNT_src_340.
    ''' </summary>
    Public ORG_Latch_340() As Byte

    '=================EZ
    Public EZ_logic_340() As Byte

    '=================SD
    Public SD_logic_340() As Byte
    Public SD_Enable_340() As Byte

    '=================INP
    Public INP_logic_340() As Byte
    Public INP_Enable_340() As Byte

    '=================ALM
    Public ALM_logic_340() As Byte
    Public ALM_mode_340() As Byte

    '=================Manual Pulser
    Public MANU_iptmode_340() As Byte

    '=================Operation_Mode
    Public OP_mode_340() As Byte

    '=================INTERRUPT_FACTOR  1: ENABLE
    Public INT_factor_340() As Integer

    '=================motion data
    Public SCALING_factor_ratio_340() As Double

    ' Error Range
    Public Pos_Err_Range() As Double


    '=================
    Public Move_Mode() As Byte
    '0:SINGLE 1:REPEAT
    Public Repeat_Mode() As Byte
    '0:SYMMETRY 1:T ;2:S

    Public Curve_Mode() As Byte
    ''' <summary>
    ''' The array starts with every entry at 0, so each axis begins as ABSOLUTE under the trailing
    ''' comment's coding.
    ''' </summary>
    Public ABSOLUTE_Move_Repeat_Mode() As Byte ' 0=ABSOLUTE 1=REPEAT
    Public SVON_State() As Byte
    Public OM_Position1() As Double
    Public OM_Position2() As Double
    Public OM_Distance() As Double
    Public MP_Start_vel() As Double      ' Starting velocity  Pulse/Sec
    Public MP_Max_vel() As Double         ' Maximun velocity Pulse/sec
    Public MP_Acceleration() As Double  ' Pulse/Sec/Sec
    Public MP_Deceleration() As Double  ' Pulse/Sec/Sec
    ''' <summary>
    ''' Pulse per second cubed is a rate of change of acceleration, which is the jerk limit applied
    ''' to the S-curve ramps.
    ''' </summary>
    Public MP_S_Acceleration() As Double ' Pulse/Sec/Sec/Sec for S_Curve only
    Public MP_S_Deceleration() As Double ' Pulse/Sec/Sec/Sec for S_Curve only
    Public MP_Delay() As Double         ' millisecond for repeat mode only

    ''' <summary>
    ''' Motion_Status and Interrupt_Status start at 0 for all 48 axes.
    ''' </summary>
    Public Motion_Status() As Integer   ' Moving , finished
    Public Interrupt_Status() As Integer ' Moving Done status
    ''' <summary>
    ''' This flag is Public, so other code can read or set it. It starts False.
    ''' </summary>
    Public bolInRWData As Boolean


    ''' <summary>
    ''' The four card/axis pairs are private Integers that start at 0. Until they are assigned,
    ''' every pair selects card 0, axis 0.
    ''' </summary>
    Private intChoiceCardNo1 As Integer
    Private intChoiceAxisNo1 As Integer
    Private intChoiceCardNo2 As Integer
    Private intChoiceAxisNo2 As Integer
    Private intChoiceCardNo3 As Integer
    Private intChoiceAxisNo3 As Integer
    Private intChoiceCardNo4 As Integer
    Private intChoiceAxisNo4 As Integer
    Private para_flag As Integer
    ''' <summary>
    ''' Starts False, like the eight switch flags below.
    ''' </summary>
    Private timer1go As Boolean
    ''' <summary>
    ''' These four arrays are declared without bounds. SizeArrays gives each of them four entries,
    ''' indexed 0 to 3.
    ''' </summary>
    Private in_move() As Integer
    Private velcityarray() As Double
    Private intChoiceAxisNoa() As Integer
    Private intSelectedIndexa() As Integer
    ''' <summary>
    ''' Each New Thread only wraps its delegate, bound to this form instance, and the thread does
    ''' not run until Start is called. A Thread object can be started only once. A second Start on
    ''' the same field raises ThreadStateException unless the field first receives a new Thread.
    ''' </summary>
    Private Thread_0 As New System.Threading.Thread(AddressOf Thread_repeat_mode_0)
    Private Thread_1 As New System.Threading.Thread(AddressOf Thread_repeat_mode_1)
    Private Thread_2 As New System.Threading.Thread(AddressOf Thread_repeat_mode_2)
    Private Thread_3 As New System.Threading.Thread(AddressOf Thread_repeat_mode_3)
    Private switch1 As Boolean
    Private switch2 As Boolean
    Private switch3 As Boolean
    Private switch4 As Boolean
    Private switch5 As Boolean
    Private switch6 As Boolean
    Private switch7 As Boolean
    Private switch8 As Boolean
    ''' <summary>
    ''' move_direction holds one Integer per axis (48 entries), and enc_ratio34 holds one Double per
    ''' axis. Both start at zero.
    ''' </summary>
    Public move_direction() As Integer
    Public enc_ratio34() As Double
    ''' <summary>
    ''' This field is Shared, so one default instance serves the whole application, however many
    ''' fouraxisoperate34 objects exist.
    ''' </summary>
    Private Shared m_vb6FormDefInstance As fouraxisoperate34
    ''' <summary>
    ''' SetDefInstance reads this shared guard. Only while it is True does constructing a form
    ''' replace the default instance. A plain New leaves the slot unchanged.
    ''' </summary>
    Private Shared m_InitializingDefInstance As Boolean
    ' Runs before InitializeComponent: an instance the default-instance getter is building is the
    ' default at once, so change events raised while the controls are set up find it.
    Private m_DefInstanceSet As Boolean = SetDefInstance()
    ' Sized at construction (48 axes: 12 cards of 4; four slots per side), so every instance's
    ' timer finds its arrays.
    Private m_ArraysSized As Boolean = SizeArrays()
    ''' <summary>
    ''' ReDim without Preserve allocates a fresh zero-filled array, so calling this again would
    ''' discard every stored setting. An upper bound of 47 gives 48 entries indexed 0 through 47. It
    ''' returns True only so it can run from a field initializer. It is declared after
    ''' m_DefInstanceSet, so during construction the default instance is already set while these
    ''' arrays are still Nothing.
    ''' </summary>
    Private Function SizeArrays() As Boolean
        ' Each ReDim here uses the same bound. For example, PLS_outmode_340(47) is the last valid
        ' entry, and index 48 raises IndexOutOfRangeException.
        ReDim PLS_outmode_340(47) : ReDim PLS_iptmode_340(47) : ReDim CNT_src_340(47) : ReDim HOME_mode_340(47) : ReDim ORG_logic_340(47) : ReDim ORG_Latch_340(47)
        ReDim EZ_logic_340(47) : ReDim SD_logic_340(47) : ReDim SD_Enable_340(47) : ReDim INP_logic_340(47) : ReDim INP_Enable_340(47) : ReDim ALM_logic_340(47)
        ReDim ALM_mode_340(47) : ReDim MANU_iptmode_340(47) : ReDim OP_mode_340(47) : ReDim INT_factor_340(47) : ReDim SCALING_factor_ratio_340(47) : ReDim Pos_Err_Range(47)
        ReDim Move_Mode(47) : ReDim Repeat_Mode(47) : ReDim Curve_Mode(47) : ReDim ABSOLUTE_Move_Repeat_Mode(47) : ReDim SVON_State(47) : ReDim OM_Position1(47)
        ReDim OM_Position2(47) : ReDim OM_Distance(47) : ReDim MP_Start_vel(47) : ReDim MP_Max_vel(47) : ReDim MP_Acceleration(47) : ReDim MP_Deceleration(47)
        ReDim MP_S_Acceleration(47) : ReDim MP_S_Deceleration(47) : ReDim MP_Delay(47) : ReDim Motion_Status(47) : ReDim Interrupt_Status(47) : ReDim move_direction(47)
        ReDim enc_ratio34(47)
        ' The bound 3 gives four entries, 0 to 3, one for each of the four selection slots held in
        ' the intChoiceCardNo/intChoiceAxisNo fields.
        ReDim in_move(3) : ReDim velcityarray(3) : ReDim intChoiceAxisNoa(3) : ReDim intSelectedIndexa(3)
        Return True
    End Function
    ''' <summary>
    ''' It always returns True. The Boolean result exists only so the call can sit in a field
    ''' initializer.
    ''' </summary>
    Private Function SetDefInstance() As Boolean
        ' When the guard is False, the shared default instance keeps whatever object it already
        ' referenced, or Nothing.
        If m_InitializingDefInstance Then m_vb6FormDefInstance = Me
        Return True
    End Function

    ''' <summary>
    ''' Unlike the shared guard above, this flag is per instance, so each form object tracks its own
    ''' loaded state.
    ''' </summary>
    Private m_IsLoaded As Boolean
End Class
