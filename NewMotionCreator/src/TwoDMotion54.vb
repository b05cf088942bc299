' Partial form class holding the state for a two-axis X/Y motion screen. That state covers the
' designer controls, per-axis configuration arrays, circular-move parameter tables, point buffers,
' and jog and interpolation variables shared with worker code. The constructor registers a default
' instance and then builds the controls, and Dispose releases the designer container. Two worker
' Thread objects are created as field initializers, so every new form carries its own unstarted
' threads bound to InterThread32 and JogThread32.
Partial Friend Class TwoDMotion54
	Inherits System.Windows.Forms.Form

    Public WithEvents O_HY As System.Windows.Forms.RadioButton
    Public WithEvents O_HX As System.Windows.Forms.RadioButton
    Public WithEvents T_CmdY As System.Windows.Forms.TextBox
    Public WithEvents T_CmdX As System.Windows.Forms.TextBox
    Public WithEvents Label17 As System.Windows.Forms.Label
    Public WithEvents C_Clear_Command As System.Windows.Forms.Button
    Public WithEvents Frm_Home As System.Windows.Forms.GroupBox
    Public WithEvents Label18 As System.Windows.Forms.Label
    Public WithEvents Frm_Command As System.Windows.Forms.GroupBox

    '為 Windows Form 設計工具的必要項
    Private components As System.ComponentModel.IContainer

    #Region "Upgrade Support "
    ''' <summary>
    ''' Shared across all instances, and the constructor assigns it at most once, only while it is
    ''' still Nothing.
    ''' </summary>
    Private Shared m_vb6FormDefInstance As TwoDMotion54

    Private Shared m_InitializingDefInstance As Boolean
    #End Region

	Public bolInRWData As Boolean = False
	
	
    Private RunSX As Boolean = False
    Private RunSY As Boolean = False
    Private RunSXO As Boolean = False
    Private RunSYO As Boolean = False
    Private posx_c As Double
    Private posy_c As Double
    Private varx As Object
    Private vary As Object
    ''' <summary>
    ''' A VB array bound is the upper index, so each of these declarations gives two elements,
    ''' indices 0 and 1.
    ''' </summary>
    Private posarray(1) As Double
    Private max(1) As Double
    Private min(1) As Double
    'XXXXXXXXXXXXXXXXXXXXXXXXXXXXXXXXXXXXXXXXXXXXXXXXXXXXXXXXXXXXXXXXXXXXXXXXXXXXXXXXXXXXXXXXXXXXXXXXXX
    'Draw X-Y Plot
    Private intChoiceCardNo1 As Integer = 0
    Private intChoiceAxisNo1 As Integer = 0
    Private intChoiceCardNo2 As Integer = 0
    Private intChoiceAxisNo2 As Integer = 0
    Private srtDIR As Integer = 0
    '
    Public move_direction(128) As Integer
    Public alm_logic(128) As Integer
    Public alm_mode(128) As Integer
    Public inp_logic(128) As Integer
    Public inp_enable(128) As Integer
    Public SVON_logic(128) As Integer
    Public LIMIT_Logic(128) As Integer
    Public org_logic(128) As Integer
    Public ez_logic(128) As Integer
    Public ez_count(128) As Integer
    Public Home_mode(128) As Integer
    Public ERC_Out(128) As Integer
    Public ltc_logic(128) As Integer

    Public ltc_src(128) As Integer
    Public pcs_logic(128) As Integer
    Public erc_logic(128) As Integer
    Public ERC_Pulse_Width(128) As Integer

    Public erc_mode(128) As Integer

    Public sd_logic(128) As Integer
    Public sd_enable(128) As Integer
    Public sd_mode(128) As Integer
    Public sd_latch(128) As Integer
    Public PLS_outmode(128) As Integer
    Public Feedback_Src(128) As Integer
    Public PLS_Iptmode(128) As Integer
    Public PLS_logic(128) As Integer
    Public move_ratio(128) As Double
    Public INT_enable(128) As Integer
    Public int_factor(128) As Integer
    Public Soft_Limit_enable(128) As Integer
    Public Soft_Limit_mode(128) As Integer
    Private Limit_mode(128) As Integer
    Public PLUS_Limit(128) As Double
    Public NEG_Limit(128) As Double
    Public FA_Speed(128) As Double
    Public Speed_range(128) As Double
    Public Single_axis_move_profile(128) As Integer
    ''' <summary>
    ''' Bound 16 gives 17 entries per table, indices 0 through 16.
    ''' </summary>
    Public Two_axis_circular_move_end_pos1(16) As Double
    Public Two_axis_circular_move_end_pos2(16) As Double
    Public Two_axis_circular_move_center_pos1(16) As Double
    Public Two_axis_circular_move_center_pos2(16) As Double
    Public Two_axis_circular_move_speed_min(16) As Double
    Public Two_axis_circular_move_speed_max(16) As Double
    Public Two_axis_circular_move_time_acc(16) As Double
    Public Two_axis_circular_move_time_dec(16) As Double
    Public Two_axis_circular_move_s_vsacc(16) As Double
    Public Two_axis_circular_move_s_vsdec(16) As Double
    Private para_flag As Integer

    Private timer1go As Boolean = False
    Private in_move As Integer
    Private velcityarray(1) As Double
    ''' <summary>
    ''' Each buffer holds 256 values, indices 0 to 255; an index of 256 would throw
    ''' IndexOutOfRangeException.
    ''' </summary>
    Private PPdataX(255) As Double
    Private PPdataY(255) As Double
    Private PPdataCount As Integer = 0
    Private bolcenter As Boolean = False
    Private bolcenter2 As Boolean = False
    Private RunPPdataCount As Integer = 0
    Private Page As Integer
    Private XRatio As Object
    Private YRatio As Double
    Private RoomFactor As Integer

    Private StopButton As Object
    Private RunButton As Boolean
	Private StartX As Object
	Private StartY As Double
	Private HomeSel As Integer
    Public Total_Card As Integer
	
	'pc6 share variable
    Public Jog, hJogThread, hInterThread, hThreadID, iThreadID, ThreadID As Integer 'Jog, Thread Control
    Public CurPosX, CurPosY, StepSize As Double
    Public OpMode As Integer 'Operation Mode
    ''' <summary>
    ''' Each name has its own As clause here, so CmdX is Object while CmdY is Double.
    ''' </summary>
    Public CmdX As Object, CmdY As Double
    Public InterStart, JogStart As Boolean
    Public JogType As Integer
    Public MaxSpeedLimit As Double

    ''' <summary>
    ''' Field initializers run before the constructor body, so this thread exists before
    ''' InitializeComponent. A Thread can be started only once, so running it a second time needs a
    ''' new Thread object.
    ''' </summary>
    Private Thread_InterThread32 As Threading.Thread = _
           New Threading.Thread(AddressOf InterThread32)

    Private Thread_JogThread32 As Threading.Thread = _
         New Threading.Thread(AddressOf JogThread32)

    Private m_IsLoaded As Boolean = False

    Public Sub New()
        MyBase.New()
        ' Only the first qualifying instance becomes the default, and later instances leave it
        ' unchanged.
        If m_vb6FormDefInstance Is Nothing Then
            ' When the shared flag is True, this instance is stored as the default without
            ' checking the entry point.
            If m_InitializingDefInstance Then
                m_vb6FormDefInstance = Me
            Else
                Try
                    ' An assembly with no entry point returns Nothing from EntryPoint, so reading
                    ' DeclaringType throws; the empty Catch swallows that and no default is set.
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

    'Form 覆寫 Dispose 以清除元件清單。
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' components stays Nothing when the designer created no container-owned components, so the
        ' check prevents a null dereference. When disposing is False, only the base class cleanup
        ' runs.
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    End Class
