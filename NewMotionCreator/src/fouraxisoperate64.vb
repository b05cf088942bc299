' Declares the state of a Windows Forms dialog for motion settings. It holds the dialog's labels,
' text boxes, buttons, group boxes, radio buttons, a timer and a chart control. It also holds
' per-axis setting arrays of 49 entries and two-axis line and arc setting arrays of 13 entries.
' Four slots, indexed 0 to 3 or numbered 1 to 4, each have a card and axis choice, a move flag, a
' plotted speed and a worker thread. Each thread is created together with the form.
Partial Friend Class fouraxisoperate64
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' WithEvents lets methods of this class attach to each control's events through Handles
    ''' clauses. Assigning a different control object to one of these fields moves those handlers to
    ''' the new object.
    ''' </summary>
    Friend WithEvents Label42 As System.Windows.Forms.Label
    Friend WithEvents Label39 As System.Windows.Forms.Label
    Friend WithEvents Label38 As System.Windows.Forms.Label
    Friend WithEvents Label23 As System.Windows.Forms.Label
    Friend WithEvents Label31 As System.Windows.Forms.Label
    Friend WithEvents Label20 As System.Windows.Forms.Label
    Friend WithEvents Label18 As System.Windows.Forms.Label
    Friend WithEvents Label43 As System.Windows.Forms.Label
    Friend WithEvents Label21 As System.Windows.Forms.Label
    Friend WithEvents Label50 As System.Windows.Forms.Label
    Friend WithEvents Label22 As System.Windows.Forms.Label
    Friend WithEvents Label51 As System.Windows.Forms.Label
    Friend WithEvents Label19 As System.Windows.Forms.Label
    Friend WithEvents Label52 As System.Windows.Forms.Label
    Friend WithEvents DChart1 As AxDBGRAPHLib.AxDChart
    Friend WithEvents Label53 As System.Windows.Forms.Label
    Friend WithEvents Label27 As System.Windows.Forms.Label
    Friend WithEvents Label55 As System.Windows.Forms.Label
    Friend WithEvents Label56 As System.Windows.Forms.Label
    Friend WithEvents Label57 As System.Windows.Forms.Label
    Friend WithEvents Label58 As System.Windows.Forms.Label
    ''' <summary>
    ''' Move_Delay_3, T_Acceleration_3 and T_Deceleration_3 hold their values as Text strings. Any
    ''' numeric use must parse that text, and the parse can fail on empty or non-numeric input.
    ''' </summary>
    Friend WithEvents Move_Delay_3 As System.Windows.Forms.TextBox
    Friend WithEvents Label59 As System.Windows.Forms.Label
    Friend WithEvents GroupBox9 As System.Windows.Forms.GroupBox
    Friend WithEvents Label60 As System.Windows.Forms.Label
    Friend WithEvents T_Acceleration_3 As System.Windows.Forms.TextBox
    Friend WithEvents T_Deceleration_3 As System.Windows.Forms.TextBox
    Friend WithEvents Line2 As System.Windows.Forms.Label
    Friend WithEvents Line1 As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents GroupBox5 As System.Windows.Forms.GroupBox
    Friend WithEvents GroupBox8 As System.Windows.Forms.GroupBox
    Friend WithEvents _Frame5_0 As System.Windows.Forms.GroupBox
    Friend WithEvents GroupBox10 As System.Windows.Forms.GroupBox
    Friend WithEvents GroupBox6 As System.Windows.Forms.GroupBox
    Friend WithEvents Label49 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Button2 As System.Windows.Forms.Button
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents Label48 As System.Windows.Forms.Label
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents Frame9 As System.Windows.Forms.GroupBox
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents Frame3 As System.Windows.Forms.GroupBox
    Friend WithEvents Frame2 As System.Windows.Forms.GroupBox
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents Button1 As System.Windows.Forms.Button
    Friend WithEvents Label16 As System.Windows.Forms.Label
    ''' <summary>
    ''' A System.Windows.Forms.Timer raises Tick on the UI thread, so its handler may update
    ''' controls such as DChart1 directly. Code running on Thread_0 to Thread_3 may not touch
    ''' controls that way.
    ''' </summary>
    Friend WithEvents Timer1 As System.Windows.Forms.Timer
    Friend WithEvents Label17 As System.Windows.Forms.Label
    Friend WithEvents cmd_STOP_1 As System.Windows.Forms.Button
    Friend WithEvents Frame11 As System.Windows.Forms.GroupBox
    Friend WithEvents cmd_STOP_2 As System.Windows.Forms.Button
    Friend WithEvents Label26 As System.Windows.Forms.Label
    Friend WithEvents Label24 As System.Windows.Forms.Label
    Friend WithEvents _Label25_2 As System.Windows.Forms.Label
    Friend WithEvents btnClearPlots As System.Windows.Forms.Button
    Friend WithEvents Label25 As System.Windows.Forms.Label
    Friend WithEvents Label54 As System.Windows.Forms.Label
    Friend WithEvents grp_SVON_logic_A_1 As System.Windows.Forms.RadioButton
    Friend WithEvents grp_SVON_logic_A_0 As System.Windows.Forms.RadioButton
    Friend WithEvents Label28 As System.Windows.Forms.Label
    Friend WithEvents Label47 As System.Windows.Forms.Label
    Friend WithEvents Label29 As System.Windows.Forms.Label
    Friend WithEvents Label30 As System.Windows.Forms.Label
    Friend WithEvents Label32 As System.Windows.Forms.Label
    Friend WithEvents Label33 As System.Windows.Forms.Label
    Friend WithEvents Label34 As System.Windows.Forms.Label
    Friend WithEvents Label35 As System.Windows.Forms.Label
    Friend WithEvents Label46 As System.Windows.Forms.Label
    Friend WithEvents Label36 As System.Windows.Forms.Label
    Friend WithEvents Label44 As System.Windows.Forms.Label
    Friend WithEvents Label37 As System.Windows.Forms.Label
    Friend WithEvents Label45 As System.Windows.Forms.Label

    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' ToolTip1 is Public but not WithEvents, so no Handles clause can bind to its events.
    ''' </summary>
    Public ToolTip1 As ToolTip
    ''' <summary>
    ''' Being Shared, this field holds one value for the whole class, not one value per open form.
    ''' </summary>
    Private Shared m_vb6FormDefInstance As fouraxisoperate64
    ''' <summary>
    ''' Shared like the field above, and False until code sets it.
    ''' </summary>
    Private Shared m_InitializingDefInstance As Boolean

#Region " 变量定义 "

    ''' <summary>
    ''' Declared with (48), indices 0 through 48, as is every per-axis array in this region, so each
    ''' exists from construction and holds 49 entries.
    ''' </summary>
    Public move_direction(48) As Int32

    ' ---  ///  用来指示这个程序中的对话框中的数据是不是已经读入内存中了??  ///  ---
    ' ---  ///  否则就需要从卡上再次的读取数据  ///  ---
    Public bolInRWData As Boolean

    ''' <summary>
    ''' An index outside 0 to 48 on any of these per-axis arrays throws IndexOutOfRangeException.
    ''' Callers must keep axis indices in that range, for example 0 to 48 but never 49.
    ''' </summary>
    Public hEvent(48) As System.Int32
    Public Int_count(48) As System.Int32 '用来显示32位计数器
    Public Event_int_factor(48) As Int32
    Public Error_int_factor(48) As Int32

    ''' <summary>
    ''' Every Int32 entry in these arrays starts at 0 until code writes it.
    ''' </summary>
    Public alm_logic(48) As Int32
    Public alm_mode(48) As Int32

    Public inp_logic(48) As Int32
    Public inp_enable(48) As Int32

    Public SVON_logic(48) As Int32
    Public el_mode(48) As Int32
    Public org_logic(48) As Int32

    Public ez_logic(48) As Int32
    Public ez_count(48) As Int32
    Public home_move_mode(48) As Int32

    Public ERC_output(48) As Int32
    Public ltc_logic(48) As Int32
    Public erc_logic(48) As Int32
    Public ERC_time(48) As Int32

    Public sd_logic(48) As Int32
    Public sd_enable(48) As Int32
    Public sd_mode(48) As Int32
    Public sd_latch(48) As Int32

    Public Pulse_output_mode(48) As Int32
    Public Pulse_input_source(48) As Int32
    Public Pulse_input_mode(48) As Int32
    Public Pulse_input_logic(48) As Int32
    ''' <summary>
    ''' move_ratio holds Double values, unlike the Int32 mode and logic arrays around it. Its
    ''' entries start at 0.0.
    ''' </summary>
    Public move_ratio(48) As Double

    Public INT_enable(48) As Int32
    Public int_factor(48) As Int32
    Public Soft_Limit_enable(48) As Int32
    Public Soft_Limit_mode(48) As Int32
    ''' <summary>
    ''' Soft_Limit_value_P and Soft_Limit_value_N are parallel per-axis arrays, so one axis index
    ''' reads both limits of that axis.
    ''' </summary>
    Public Soft_Limit_value_P(48) As Double
    Public Soft_Limit_value_N(48) As Double
    Public Speed_range(48) As Double
    Public Fix_speed_flag(48) As Int32

    Public Single_axis_move_profile(48) As Int32
    Public Single_axis_move_mode(48) As Int32
    Public Single_axis_move_repeat_mode(48) As Int32
    ''' <summary>
    ''' The two absolute positions and the relative position are kept in separate parallel arrays.
    ''' Entry i of each array belongs to the same axis i.
    ''' </summary>
    Public Single_axis_move_position_abs1(48) As Double
    Public Single_axis_move_position_abs2(48) As Double
    Public Single_axis_move_position_rel(48) As Double

    Public Single_axis_move_speed_min(48) As Double
    Public Single_axis_move_speed_max(48) As Double
    '加速的时间(ms)
    Public Single_axis_move_time_acc(48) As Double
    '减速的时间(ms)
    Public Single_axis_move_time_dec(48) As Double
    Public Single_axis_move_s_vsacc(48) As Double
    Public Single_axis_move_s_vsdec(48) As Double
    Public Single_axis_move_delay(48) As Double

    Public Manual_Pulser_move_input_mode(48) As Int32
    Public Manual_Pulser_move_input_inverse(48) As Int32

    ''' <summary>
    ''' These two-axis arrays are declared with (12), so each holds 13 entries, indices 0 to 12. A
    ''' value valid as a per-axis index, such as 20, throws IndexOutOfRangeException here, so the
    ''' two index ranges must not be mixed.
    ''' </summary>
    Public Two_axis_linear_axis_select(12) As Int32
    Public Two_axis_linear_move_profile(12) As Int32
    Public Two_axis_linear_move_mode(12) As Int32
    Public Two_axis_linear_move_position1(12) As Double
    Public Two_axis_linear_move_position2(12) As Double

    Public Two_axis_linear_move_speed_min(12) As Double
    Public Two_axis_linear_move_speed_max(12) As Double
    Public Two_axis_linear_move_time_acc(12) As Double
    Public Two_axis_linear_move_time_dec(12) As Double
    Public Two_axis_linear_move_s_vsacc(12) As Double
    Public Two_axis_linear_move_s_vsdec(12) As Double

    ''' <summary>
    ''' The ...1 and ...2 arrays for end and center are parallel, 13 entries each. One index i reads
    ''' both values of one pair, so writes must keep them in step.
    ''' </summary>
    Public Two_axis_circular_axis_select(12) As Int32
    Public Two_axis_circular_move_profile(12) As Int32
    Public Two_axis_circular_move_mode(12) As Int32
    Public Two_axis_circular_move_direction(12) As Int32
    Public Two_axis_circular_move_end_pos1(12) As Double
    Public Two_axis_circular_move_end_pos2(12) As Double
    Public Two_axis_circular_move_center_pos1(12) As Double
    Public Two_axis_circular_move_center_pos2(12) As Double

    ''' <summary>
    ''' The speed, time and s arrays for arcs mirror the line arrays above entry by entry, but they
    ''' are separate storage. Writing one group does not change the other.
    ''' </summary>
    Public Two_axis_circular_move_speed_min(12) As Double
    Public Two_axis_circular_move_speed_max(12) As Double
    Public Two_axis_circular_move_time_acc(12) As Double
    Public Two_axis_circular_move_time_dec(12) As Double
    Public Two_axis_circular_move_s_vsacc(12) As Double
    Public Two_axis_circular_move_s_vsdec(12) As Double

    ' ---  ///  用来记录在各个轴的，对话框中所指定的，也就是用户所选择的轴  ///  ---
    Private intChoiceCardNo1 As Integer
    ''' <summary>
    ''' These card and axis choices start at 0 until assigned.
    ''' </summary>
    Private intChoiceAxisNo1 As Integer
    Private intChoiceCardNo2 As Integer
    Private intChoiceAxisNo2 As Integer
    Private intChoiceCardNo3 As Integer
    Private intChoiceAxisNo3 As Integer
    Private intChoiceCardNo4 As Integer
    Private intChoiceAxisNo4 As Integer

    '
    '仅用于：cbo_Operation_Mode_1   icbo_Operation_Mode_2 cbo_Operation_Mode_3
    '        cbo_Operation_Mode_4
    Private para_flag As Integer

    ''' <summary>
    ''' Declared with Dim at class level, timer1go is Private and False until set.
    ''' </summary>
    Dim timer1go As Boolean

    ''' <summary>
    ''' velcityarray holds the signed speeds of slots 1 to 4 in indices 0 to 3, as Timer1 plots them.
    ''' </summary>
    Dim velcityarray(3) As Double

    ''' <summary>
    ''' Each Thread object is constructed during field initialization, before the constructor body
    ''' runs, and is not started. A Thread can be started only once, so a second Start on the same
    ''' object throws ThreadStateException.
    ''' </summary>
    Private Thread_0 As New System.Threading.Thread(AddressOf Thread_repeat_mode_0) '线程
    Private Thread_1 As New System.Threading.Thread(AddressOf Thread_repeat_mode_1) '线程
    Private Thread_2 As New System.Threading.Thread(AddressOf Thread_repeat_mode_2) '线程
    Private Thread_3 As New System.Threading.Thread(AddressOf Thread_repeat_mode_3) '线程
    ''' <summary>
    ''' These flags are plain Int32 fields shared between the UI thread and the worker threads. All
    ''' of them start at 0.
    ''' </summary>
    Dim Thread0_go, Thread1_go, Thread2_go, Thread3_go As Int32 '用来设置线程运行标志,从而使它能够退出
    ''' <summary>
    ''' Like the run flags, these four counters are Private and start at 0.
    ''' </summary>
    Dim Thread0_plus, Thread1_plus, Thread2_plus, Thread3_plus As Int32
    ''' <summary>
    ''' in_move is sized at declaration like the arrays above, one entry per slot (indices 0 to 3).
    ''' </summary>
    Dim in_move(3) As Int32

    '用于控制“轴选择”下拉控件的行为
    '---------------------------------------

    'intChoiceAxisNoa()用于保存：用户总共在对话框上“轴选择“所选择轴序号
    'intSelectedIndexa()用于保存：刚刚用户所选择轴序号。intSelectedIndexa()主保护intChoiceAxisNoa()

    Dim intChoiceAxisNoa(3) As Int32
    ''' <summary>
    ''' intSelectedIndexa is parallel to intChoiceAxisNoa, with four entries at indices 0 to 3, one
    ''' per slot. Slot n uses index n - 1 in both arrays, for example slot 4 uses index 3.
    ''' </summary>
    Dim intSelectedIndexa(3) As Int32

#End Region

    ''' <summary>
    ''' m_IsLoaded stays False until some code of this class assigns it.
    ''' </summary>
    Private m_IsLoaded As Boolean

End Class
