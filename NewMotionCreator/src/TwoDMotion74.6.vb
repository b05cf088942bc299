Option Strict Off
Option Explicit On

Partial Friend Class TwoDMotion74
    Inherits System.Windows.Forms.Form

#Region "Upgrade Support "
    ''' <summary>
    ''' Shared instance returned by DefInstance. It is replaced whenever it is Nothing or has been
    ''' disposed.
    ''' </summary>
    Private Shared m_vb6FormDefInstance As TwoDMotion74
    Private Shared m_InitializingDefInstance As Boolean
    Public Shared Property DefInstance() As TwoDMotion74
        Get
            ' After the form is closed and disposed, the next access builds a new form. That
            ' form's IsLoaded is False, so handlers gated on DefInstance.IsLoaded do nothing until
            ' its Load finishes.
            If m_vb6FormDefInstance Is Nothing OrElse m_vb6FormDefInstance.IsDisposed Then
                m_InitializingDefInstance = True
                m_vb6FormDefInstance = New TwoDMotion74()
                m_InitializingDefInstance = False
            End If
            DefInstance = m_vb6FormDefInstance
        End Get
        Set(ByVal Value As TwoDMotion74)
            ' Assigning Nothing makes the next Get construct a new instance.
            m_vb6FormDefInstance = Value
        End Set
    End Property
#End Region
    ''' <summary>
    ''' Load sets this last, and Closed clears it. Most handlers return early while it is False.
    ''' </summary>
    Private m_IsLoaded As Boolean = False
    Public Property IsLoaded() As Boolean
        Get
            Return m_IsLoaded
        End Get
        Set(ByVal value As Boolean)
            m_IsLoaded = value
        End Set
    End Property

    ''' <summary>
    ''' While True, Timer1_Tick, InterThread32 and JogThread32 skip their work. Load holds it True
    ''' around its Button1_Click call.
    ''' </summary>
    Public bolInRWData As Boolean = False
    Private intChoiceCardNo1 As Integer = 0
    Private intChoiceAxisNo1 As Integer = 0
    Private intChoiceCardNo2 As Integer = 0
    Private intChoiceAxisNo2 As Integer = 0
    Private srtDIR As Integer = 0
    ''' <summary>
    ''' While 1, the speed and acceleration TextChanged handlers exit without writing the parameter
    ''' arrays.
    ''' </summary>
    Private para_flag As Integer
    ''' <summary>
    ''' Slot of the last stored plot point. Points fill slots 1 to 255 and wrap back to 1.
    ''' </summary>
    Private PPdataCount As Integer = 0
    'Fields of the jog, move and plot handlers (TwoDMotion74.7.vb), as TwoDMotion54 declares them.
    Public move_direction(128) As Integer
    Private in_move As Integer
    Private PPdataX(255) As Double
    Private PPdataY(255) As Double
    ''' <summary>
    ''' Button1_Click sets bolcenter to request a replay of the stored points. bolcenter2 marks that
    ''' the first replay stage has run.
    ''' </summary>
    Private bolcenter As Boolean = False
    Private bolcenter2 As Boolean = False
    Private RunPPdataCount As Integer = 0
    Private Page As Integer
    Private XRatio As Object
    Private YRatio As Double
    Private StopButton As Object
    Private RunButton As Boolean
    Private StartX As Object
    Private StartY As Double
    ''' <summary>
    ''' Either 0 or 1. It is added to intChoiceAxisNo1 to home X or Y.
    ''' </summary>
    Private HomeSel As Integer
    ''' <summary>
    ''' 0 means no jog. Codes 1 to 8 pick the direction that JogThread32 acts on.
    ''' </summary>
    Public Jog As Integer
    Public CurPosX, CurPosY, StepSize As Double
    Public OpMode As Integer
    Public CmdX As Object, CmdY As Double
    Public InterStart, JogStart As Boolean
    Public JogType As Integer
    ''' <summary>
    ''' Each form instance owns its own pair of threads. Load starts them and Closed aborts them.
    ''' </summary>
    Private Thread_InterThread32 As Threading.Thread = New Threading.Thread(AddressOf InterThread32)
    Private Thread_JogThread32 As Threading.Thread = New Threading.Thread(AddressOf JogThread32)

    ''' <summary>
    ''' Sizes the per-axis and per-card arrays (TwoDMotion74.vb) before Load_Config74 fills them, as
    ''' TwoDMotion54 declares them: 128 axes, 16 cards.
    ''' </summary>
    Private Sub Size_Arrays()
        ' ReDim discards any existing contents, so this must run before Load_Config74. Each upper
        ' bound of 128 gives indexes 0 to 128 per axis, and each bound of 16 gives 0 to 16 per
        ' card.
        ReDim alm_logic(128)
        ReDim alm_mode(128)
        ReDim inp_logic(128)
        ReDim inp_enable(128)
        ReDim SVON_logic(128)
        ReDim LIMIT_Logic(128)
        ReDim org_logic(128)
        ReDim ez_logic(128)
        ReDim ez_count(128)
        ReDim Home_mode(128)
        ReDim ERC_Out(128)
        ReDim ltc_logic(128)
        ReDim ltc_src(128)
        ReDim pcs_logic(128)
        ReDim erc_logic(128)
        ReDim ERC_Pulse_Width(128)
        ReDim erc_mode(128)
        ReDim sd_logic(128)
        ReDim sd_enable(128)
        ReDim sd_mode(128)
        ReDim sd_latch(128)
        ReDim PLS_outmode(128)
        ReDim Feedback_Src(128)
        ReDim PLS_Iptmode(128)
        ReDim PLS_logic(128)
        ReDim move_ratio(128)
        ReDim int_factor(128)
        ReDim Soft_Limit_enable(128)
        ReDim Soft_Limit_mode(128)
        ReDim Limit_mode(128)
        ReDim PLUS_Limit(128)
        ReDim NEG_Limit(128)
        ReDim FA_Speed(128)
        ReDim Speed_range(128)
        ReDim Single_axis_move_profile(128)
        ReDim Two_axis_circular_move_end_pos1(16)
        ReDim Two_axis_circular_move_end_pos2(16)
        ReDim Two_axis_circular_move_center_pos1(16)
        ReDim Two_axis_circular_move_center_pos2(16)
        ReDim Two_axis_circular_move_speed_min(16)
        ReDim Two_axis_circular_move_speed_max(16)
        ReDim Two_axis_circular_move_time_acc(16)
        ReDim Two_axis_circular_move_time_dec(16)
        ReDim Two_axis_circular_move_s_vsacc(16)
        ReDim Two_axis_circular_move_s_vsdec(16)
    End Sub
End Class
