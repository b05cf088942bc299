' Declares the fields behind a Windows Forms form: labels, text boxes, radio buttons, buttons,
' group boxes, picture boxes, a forms timer and several wrapped AxBelbeLia and AxDBGRAPHLib
' controls, all as WithEvents fields. It also holds a set of parallel Integer and Double arrays
' for motion and signal settings, four card/axis selection pairs, and four worker threads, each
' paired with an Integer go field and an Integer plus field. The threads are built when an
' instance is constructed, but none runs until something calls Start on it. Two Shared fields hold
' one form instance and an initialization flag for the whole type.
Imports VB = Microsoft.VisualBasic
Imports System.Threading

Friend Partial Class fouraxisoperate58
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Because these fields are WithEvents, methods can attach to them through Handles clauses.
    ''' Assigning a different control object to one of these fields moves those handlers to the new
    ''' object and detaches them from the old one.
    ''' </summary>
    Friend WithEvents Label96 As System.Windows.Forms.Label
    Friend WithEvents Label97 As System.Windows.Forms.Label
    Friend WithEvents Label98 As System.Windows.Forms.Label
    Friend WithEvents Label91 As System.Windows.Forms.Label
    Friend WithEvents Label99 As System.Windows.Forms.Label
    Friend WithEvents Label104 As System.Windows.Forms.Label
    Friend WithEvents Label103 As System.Windows.Forms.Label
    Friend WithEvents Label102 As System.Windows.Forms.Label
    Friend WithEvents Label101 As System.Windows.Forms.Label
    Friend WithEvents Label106 As System.Windows.Forms.Label
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents Label105 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label108 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label107 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Frame9 As System.Windows.Forms.GroupBox
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents _Frame5_0 As System.Windows.Forms.GroupBox
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents Button2 As System.Windows.Forms.Button
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents cmd_STOP_2 As System.Windows.Forms.Button
    Friend WithEvents Label100 As System.Windows.Forms.Label
    Friend WithEvents Label24 As System.Windows.Forms.Label
    Friend WithEvents _Label25_0 As System.Windows.Forms.Label
    Friend WithEvents Accel_Label As System.Windows.Forms.Label
    Friend WithEvents Decel_Label As System.Windows.Forms.Label
    Friend WithEvents _Label25_2 As System.Windows.Forms.Label
    Friend WithEvents btnClearPlots As System.Windows.Forms.Button
    Friend WithEvents Label25 As System.Windows.Forms.Label
    Friend WithEvents cmd_STOP_1 As System.Windows.Forms.Button
    Friend WithEvents Label54 As System.Windows.Forms.Label
    ''' <summary>
    ''' The SVON radio buttons come in _0/_1 pairs for letters A to D. Windows Forms makes radio
    ''' buttons exclusive only among siblings in the same parent container, so each pair stays
    ''' mutually exclusive only while both of its buttons share a parent.
    ''' </summary>
    Friend WithEvents grp_SVON_logic_A_1 As System.Windows.Forms.RadioButton
    Friend WithEvents grp_SVON_logic_A_0 As System.Windows.Forms.RadioButton
    Friend WithEvents grp_SVON_logic_B_1 As System.Windows.Forms.RadioButton
    Friend WithEvents grp_SVON_logic_B_0 As System.Windows.Forms.RadioButton
    Friend WithEvents Command_Position_1 As System.Windows.Forms.TextBox
    Friend WithEvents Show_Vel_1 As System.Windows.Forms.TextBox
    Friend WithEvents Label85 As System.Windows.Forms.Label
    Friend WithEvents Label84 As System.Windows.Forms.Label
    Friend WithEvents Command_Position_2 As System.Windows.Forms.TextBox
    Friend WithEvents Show_Vel_2 As System.Windows.Forms.TextBox
    Friend WithEvents Label44 As System.Windows.Forms.Label
    Friend WithEvents Label45 As System.Windows.Forms.Label
    Friend WithEvents Label46 As System.Windows.Forms.Label
    Friend WithEvents Label47 As System.Windows.Forms.Label
    Friend WithEvents cmd_STOP_3 As System.Windows.Forms.Button
    Friend WithEvents Button4 As System.Windows.Forms.Button
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents Label48 As System.Windows.Forms.Label
    Friend WithEvents Label49 As System.Windows.Forms.Label
    Friend WithEvents cmd_STOP_4 As System.Windows.Forms.Button
    Friend WithEvents Button3 As System.Windows.Forms.Button
    Friend WithEvents GroupBox11 As System.Windows.Forms.GroupBox
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents Vel_T_Curve_4 As System.Windows.Forms.RadioButton
    Friend WithEvents Vel_S_Curve_4 As System.Windows.Forms.RadioButton
    Friend WithEvents Button1 As System.Windows.Forms.Button
    Friend WithEvents GroupBox16 As System.Windows.Forms.GroupBox
    ''' <summary>
    ''' A System.Windows.Forms.Timer raises Tick on the UI thread, so its handlers can read and
    ''' write these controls directly. Code running on the four Thread fields below runs off the UI
    ''' thread and cannot do so without marshalling through the form.
    ''' </summary>
    Friend WithEvents Timer1 As System.Windows.Forms.Timer
    Friend WithEvents Repeat_Mode_OFF_4 As System.Windows.Forms.RadioButton
    Friend WithEvents Label92 As System.Windows.Forms.Label
    Friend WithEvents Repeat_Mode_ON_4 As System.Windows.Forms.RadioButton
    Friend WithEvents GroupBox15 As System.Windows.Forms.GroupBox
    Friend WithEvents grp_SVON_logic_D_0 As System.Windows.Forms.RadioButton
    Friend WithEvents grp_SVON_logic_D_1 As System.Windows.Forms.RadioButton
    Friend WithEvents Label90 As System.Windows.Forms.Label
    Friend WithEvents Label89 As System.Windows.Forms.Label
    Friend WithEvents Label88 As System.Windows.Forms.Label
    Friend WithEvents Label87 As System.Windows.Forms.Label
    Friend WithEvents GroupBox10 As System.Windows.Forms.GroupBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents GroupBox14 As System.Windows.Forms.GroupBox
    Friend WithEvents GroupBox13 As System.Windows.Forms.GroupBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label86 As System.Windows.Forms.Label
    Friend WithEvents Label83 As System.Windows.Forms.Label
    Friend WithEvents GroupBox6 As System.Windows.Forms.GroupBox
    Friend WithEvents Label82 As System.Windows.Forms.Label
    Friend WithEvents Label81 As System.Windows.Forms.Label
    Friend WithEvents Label80 As System.Windows.Forms.Label
    Friend WithEvents Label93 As System.Windows.Forms.Label
    Friend WithEvents GroupBox8 As System.Windows.Forms.GroupBox
    Friend WithEvents Label79 As System.Windows.Forms.Label
    Friend WithEvents GroupBox5 As System.Windows.Forms.GroupBox
    Friend WithEvents Move_Delay_4 As System.Windows.Forms.TextBox
    Friend WithEvents Label94 As System.Windows.Forms.Label
    Friend WithEvents Label40 As System.Windows.Forms.Label
    Friend WithEvents Label78 As System.Windows.Forms.Label
    Friend WithEvents Label95 As System.Windows.Forms.Label
    Friend WithEvents Label77 As System.Windows.Forms.Label
    Friend WithEvents Label37 As System.Windows.Forms.Label
    Friend WithEvents Label36 As System.Windows.Forms.Label
    Friend WithEvents Label38 As System.Windows.Forms.Label
    Friend WithEvents Label76 As System.Windows.Forms.Label
    Friend WithEvents Label35 As System.Windows.Forms.Label
    Friend WithEvents Label39 As System.Windows.Forms.Label
    Friend WithEvents Label42 As System.Windows.Forms.Label
    ''' <summary>
    ''' DBoolean2 and DBoolean3 are plain PictureBox fields, while DBoolean5, DBoolean8 and
    ''' DBoolean9 are AxDBoolean. Code that treats the DBoolean fields as a group must allow for the
    ''' two different types.
    ''' </summary>
    Friend WithEvents DBoolean2 As System.Windows.Forms.PictureBox
    Friend WithEvents Label34 As System.Windows.Forms.Label
    Friend WithEvents Label33 As System.Windows.Forms.Label
    Friend WithEvents Label32 As System.Windows.Forms.Label
    Friend WithEvents Label30 As System.Windows.Forms.Label
    Friend WithEvents Label29 As System.Windows.Forms.Label
    Friend WithEvents Label75 As System.Windows.Forms.Label
    Friend WithEvents Label74 As System.Windows.Forms.Label
    Friend WithEvents Label28 As System.Windows.Forms.Label
    Friend WithEvents Label17 As System.Windows.Forms.Label
    Friend WithEvents Label16 As System.Windows.Forms.Label
    Friend WithEvents Label73 As System.Windows.Forms.Label
    Friend WithEvents Label72 As System.Windows.Forms.Label
    Friend WithEvents Label71 As System.Windows.Forms.Label
    Friend WithEvents Label70 As System.Windows.Forms.Label
    Friend WithEvents Label69 As System.Windows.Forms.Label
    Friend WithEvents DBoolean9 As AxBelbeLia.AxDBoolean
    Friend WithEvents DBoolean8 As AxBelbeLia.AxDBoolean
    Friend WithEvents DBoolean3 As System.Windows.Forms.PictureBox
    Friend WithEvents Frame11 As System.Windows.Forms.GroupBox
    Friend WithEvents Frame1 As System.Windows.Forms.GroupBox
    Friend WithEvents Frame2 As System.Windows.Forms.GroupBox
    Friend WithEvents Vel_T_Curve_3 As System.Windows.Forms.RadioButton
    Friend WithEvents Label20 As System.Windows.Forms.Label
    Friend WithEvents Label18 As System.Windows.Forms.Label
    Friend WithEvents _Frame5_1 As System.Windows.Forms.GroupBox
    Friend WithEvents Label26 As System.Windows.Forms.Label
    Friend WithEvents Frame3 As System.Windows.Forms.GroupBox
    Friend WithEvents Label23 As System.Windows.Forms.Label
    Friend WithEvents Label31 As System.Windows.Forms.Label
    Friend WithEvents Label21 As System.Windows.Forms.Label
    Friend WithEvents Vel_S_Curve_3 As System.Windows.Forms.RadioButton
    Friend WithEvents Label22 As System.Windows.Forms.Label
    Friend WithEvents Label19 As System.Windows.Forms.Label
    ''' <summary>
    ''' DChart1 is the only AxDChart field on the form.
    ''' </summary>
    Friend WithEvents DChart1 As AxDBGRAPHLib.AxDChart
    Friend WithEvents Repeat_Mode_OFF_3 As System.Windows.Forms.RadioButton
    Friend WithEvents Repeat_Mode_ON_3 As System.Windows.Forms.RadioButton
    Friend WithEvents grp_SVON_logic_C_0 As System.Windows.Forms.RadioButton
    Friend WithEvents Label27 As System.Windows.Forms.Label
    Friend WithEvents grp_SVON_logic_C_1 As System.Windows.Forms.RadioButton
    Friend WithEvents Label68 As System.Windows.Forms.Label
    Friend WithEvents Label67 As System.Windows.Forms.Label
    Friend WithEvents Label66 As System.Windows.Forms.Label
    Friend WithEvents Label65 As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label41 As System.Windows.Forms.Label
    Friend WithEvents Label43 As System.Windows.Forms.Label
    Friend WithEvents Label50 As System.Windows.Forms.Label
    Friend WithEvents T_Deceleration_3 As System.Windows.Forms.TextBox
    Friend WithEvents Label51 As System.Windows.Forms.Label
    Friend WithEvents Label52 As System.Windows.Forms.Label
    Friend WithEvents Label53 As System.Windows.Forms.Label
    Friend WithEvents Label55 As System.Windows.Forms.Label
    ''' <summary>
    ''' Line1 and Line2 are declared as Label, so they carry Label properties rather than any
    ''' line-drawing members.
    ''' </summary>
    Friend WithEvents Line1 As System.Windows.Forms.Label
    Friend WithEvents Label56 As System.Windows.Forms.Label
    Friend WithEvents T_Acceleration_3 As System.Windows.Forms.TextBox
    Friend WithEvents Label57 As System.Windows.Forms.Label
    Friend WithEvents Label58 As System.Windows.Forms.Label
    Friend WithEvents Move_Delay_3 As System.Windows.Forms.TextBox
    Friend WithEvents Line2 As System.Windows.Forms.Label
    Friend WithEvents Distance3 As System.Windows.Forms.TextBox
    Friend WithEvents Position3_2 As System.Windows.Forms.TextBox
    Friend WithEvents Position3_1 As System.Windows.Forms.TextBox
    Friend WithEvents Label64 As System.Windows.Forms.Label
    Friend WithEvents Label59 As System.Windows.Forms.Label
    Friend WithEvents GroupBox9 As System.Windows.Forms.GroupBox
    Friend WithEvents S_Acceleration_3 As System.Windows.Forms.TextBox
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents S_Deceleration_3 As System.Windows.Forms.TextBox
    Friend WithEvents DBoolean5 As AxBelbeLia.AxDBoolean
    Friend WithEvents Label60 As System.Windows.Forms.Label
    Friend WithEvents Label61 As System.Windows.Forms.Label
    Friend WithEvents Label63 As System.Windows.Forms.Label
    Friend WithEvents Label62 As System.Windows.Forms.Label

    ''' <summary>
    ''' Holds the form's IContainer of components and is visible only inside the class.
    ''' </summary>
    Private components As System.ComponentModel.IContainer
    ''' <summary>
    ''' Unlike the control fields, which are Friend, this ToolTip is Public and can be reached from
    ''' outside the assembly.
    ''' </summary>
    Public ToolTip1 As System.Windows.Forms.ToolTip

    Private m_IsLoaded As Boolean

    ''' <summary>
    ''' These arrays are declared without bounds, so each one is Nothing until it is ReDim'd or
    ''' assigned. Indexing one before that raises a NullReferenceException.
    ''' </summary>
    Private move_direction() As Integer
    Private bolInRWData As Boolean
    ''' <summary>
    ''' This is a compile-time constant, so it can serve as an array bound. VB bounds are inclusive
    ''' upper indexes: ReDim x(MAX_AXES_PER_CARD_PCI_8158) gives nine slots (0 to 8), and ReDim
    ''' x(MAX_AXES_PER_CARD_PCI_8158 - 1) gives eight.
    ''' </summary>
    Private Const MAX_AXES_PER_CARD_PCI_8158 As Integer = 8
    Private alm_logic() As Integer
    Private alm_mode() As Integer
    Private inp_logic() As Integer
    Private inp_enable() As Integer
    Private SVON_logic() As Integer
    Private LIMIT_Logic() As Integer
    Private org_logic() As Integer
    Private ez_logic() As Integer
    Private ez_count() As Integer
    Private Home_mode() As Integer
    Private ERC_Out() As Integer
    Private ltc_logic() As Integer
    Private ltc_src() As Integer
    Private pcs_logic() As Integer
    Private erc_logic() As Integer
    Private ERC_Pulse_Width() As Integer
    Private erc_mode() As Integer
    Private sd_logic() As Integer
    Private sd_enable() As Integer
    Private sd_mode() As Integer
    Private sd_latch() As Integer
    Private PLS_outmode() As Integer
    Private Feedback_Src() As Integer
    Private PLS_Iptmode() As Integer
    Private PLS_logic() As Integer
    ''' <summary>
    ''' move_ratio is Double while most of its neighbours are Integer, so values copied between it
    ''' and those arrays are converted. Under VB's default rules, Double-to-Integer assignment
    ''' rounds to the nearest even integer at .5, so 2.5 becomes 2 and 3.5 becomes 4.
    ''' </summary>
    Private move_ratio() As Double
    Private INT_enable() As Integer
    Private int_factor() As Integer
    Private Soft_Limit_enable() As Integer
    Private Soft_Limit_mode() As Integer
    ''' <summary>
    ''' The soft-limit values and the limit arrays below are Double and can hold fractional
    ''' positions. The soft-limit enable and mode arrays beside them are Integer.
    ''' </summary>
    Private Soft_Limit_value_P() As Double
    Private Soft_Limit_value_N() As Double
    Private Limit_mode() As Integer
    Private PLUS_Limit() As Double
    Private NEG_Limit() As Double
    Private FA_Speed() As Double
    Private Speed_range() As Double
    Private Fix_speed_flag() As Integer
    Private Single_axis_move_profile() As Integer
    Private Single_axis_move_mode() As Integer
    Private Single_axis_move_repeat_mode() As Integer
    Private Single_axis_move_position_abs1() As Double
    Private Single_axis_move_position_abs2() As Double
    Private Single_axis_move_position_rel() As Double
    Private Single_axis_move_speed_min() As Double
    Private Single_axis_move_speed_max() As Double
    Private Single_axis_move_time_acc() As Double
    ''' <summary>
    ''' Unlike its sibling Single_axis_move_* arrays, this one is allocated when the form is
    ''' constructed. Its bound of 128 gives 129 elements, indexes 0 through 128. A ReDim on it
    ''' without Preserve discards any stored values.
    ''' </summary>
    Private Single_axis_move_time_dec(128) As Double
    Private Single_axis_move_s_vsacc() As Double
    Private Single_axis_move_s_vsdec() As Double
    Private Single_axis_move_delay() As Double
    ''' <summary>
    ''' Dim at class level declares a Private instance field. The card and axis numbers for
    ''' selections 1 to 4 are kept in separate scalar pairs here, not in arrays.
    ''' </summary>
    Dim intChoiceCardNo1 As Integer
    Dim intChoiceAxisNo1 As Integer
    Dim intChoiceCardNo2 As Integer
    Dim intChoiceAxisNo2 As Integer
    Dim intChoiceCardNo3 As Integer
    Dim intChoiceAxisNo3 As Integer
    Dim intChoiceCardNo4 As Integer
    Dim intChoiceAxisNo4 As Integer
    Dim para_flag As Integer
    ''' <summary>
    ''' A Boolean flag, separate from the Integer go fields that the worker threads use.
    ''' </summary>
    Private timer1go As Boolean
    Private in_move() As Integer
    Private velcityarray() As Double
    ''' <summary>
    ''' These two arrays are unbounded and Nothing until allocated, like the settings arrays above.
    ''' </summary>
    Dim intChoiceAxisNoa() As Integer
    Dim intSelectedIndexa() As Integer
    ''' <summary>
    ''' Each Thread is created during instance construction with its target method already bound,
    ''' but it stays unstarted until Start is called. A Thread object can be started only once, so a
    ''' second Start on the same field raises ThreadStateException, and repeating a run needs a new
    ''' Thread assigned to the field. By default these are foreground threads, so one that is still
    ''' running keeps the process alive after the form closes.
    ''' </summary>
    Dim Thread_0 As New Thread(AddressOf Thread_repeat_mode_0)
    Dim Thread_1 As New Thread(AddressOf Thread_repeat_mode_1)
    Dim Thread_2 As New Thread(AddressOf Thread_repeat_mode_2)
    Dim Thread_3 As New Thread(AddressOf Thread_repeat_mode_3)
    ''' <summary>
    ''' The go fields are Integer rather than Boolean. Each one is a plain instance field, so the UI
    ''' thread and a worker thread touching the same field share one storage location and use no
    ''' lock.
    ''' </summary>
    Dim Thread0_go As Integer
    Dim Thread1_go As Integer
    Dim Thread2_go As Integer
    Dim Thread3_go As Integer
    ''' <summary>
    ''' Each plus field is a second Integer per thread, matching the go fields by index 0 to 3.
    ''' </summary>
    Dim Thread0_plus As Integer
    Dim Thread1_plus As Integer
    Dim Thread2_plus As Integer
    Dim Thread3_plus As Integer

    ''' <summary>
    ''' Because this field is Shared, one reference is held for the whole type rather than one per
    ''' form. Every instance of the form sees the same value.
    ''' </summary>
    Private Shared m_vb6FormDefInstance As fouraxisoperate58
    ''' <summary>
    ''' This is Shared like the field above, so it is one flag for all instances, separate from the
    ''' per-instance m_IsLoaded.
    ''' </summary>
    Private Shared m_InitializingDefInstance As Boolean
End Class
