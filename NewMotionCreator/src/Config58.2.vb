' Keeps a set of parallel settings arrays and declares the buttons, group boxes, labels and radio
' buttons of a Windows form, all declared WithEvents. Each array is declared with upper bound 128,
' so it has 129 slots (indices 0 to 128), and values at the same index across arrays belong
' together. The constructor may register the new form as the default instance before
' InitializeComponent builds its controls. Dispose releases the component container and then the
' base form.
Partial Friend Class Config58
    Inherits System.Windows.Forms.Form

    Private bolInRWData As Boolean = False


    ''' <summary>
    ''' Every array here starts zero-filled; an index above 128 raises IndexOutOfRangeException.
    ''' </summary>
    Dim alm_logic(128) As Integer, alm_mode(128) As Integer
    Dim inp_logic(128) As Integer, inp_enable(128) As Integer
    Dim SVON_logic(128) As Integer, LIMIT_Logic(128) As Integer
    Dim org_logic(128) As Integer, ez_logic(128) As Integer, ez_count(128) As Integer, Home_mode(128) As Integer
    Dim ERC_Out(128) As Integer
    Dim ltc_logic(128) As Integer, ltc_src(128) As Integer, pcs_logic(128) As Integer
    Dim erc_logic(128) As Integer, ERC_Pulse_Width(128) As Integer, erc_mode(128) As Integer
    Dim sd_logic(128) As Integer, sd_enable(128) As Integer, sd_mode(128) As Integer, sd_latch(128) As Integer
    Dim PLS_outmode(128) As Integer
    Dim Feedback_Src(128) As Integer
    Dim PLS_Iptmode(128) As Integer, PLS_logic(128) As Integer
    ''' <summary>
    ''' move_ratio holds Double rather than Integer values, as do the soft limit values, PLUS_Limit,
    ''' NEG_Limit, FA_Speed and Speed_range below.
    ''' </summary>
    Dim move_ratio(128) As Double
    Dim INT_enable(128) As Integer, int_factor(128) As Integer
    Dim Soft_Limit_enable(128) As Integer
    Dim Soft_Limit_mode(128) As Integer, Soft_Limit_value_P(128) As Double, Soft_Limit_value_N(128) As Double
    Dim gpio_logic(128) As Integer
    Dim Limit_mode(128) As Integer, PLUS_Limit(128) As Double, NEG_Limit(128) As Double, FA_Speed(128) As Double, Speed_range(128) As Double
    Dim PIN23(128) As Integer

    Public Sub New()
        MyBase.New()
        m_IsLoaded = False
        ' Only an instance created while m_vb6FormDefInstance is still Nothing can become the
        ' default instance; later instances skip this block.
        If m_vb6FormDefInstance Is Nothing Then
            ' With m_InitializingDefInstance set, this object is stored as the default without the
            ' entry point check.
            If m_InitializingDefInstance Then
                m_vb6FormDefInstance = Me
            Else
                Try
                    ' The form becomes the default only if the assembly's entry point is declared
                    ' in this form's type. EntryPoint is Nothing in an assembly without one, so
                    ' the exception is caught and the form is simply not registered.
                    If System.Reflection.Assembly.GetExecutingAssembly.EntryPoint.DeclaringType Is Me.GetType Then
                        m_vb6FormDefInstance = Me
                    End If
                Catch
                End Try
            End If
        End If
        InitializeComponent()
    End Sub

    ''' <summary>
    ''' The container is released only when Disposing is True, but the base call runs in both cases
    ''' so the form's own resources are freed.
    ''' </summary>
    Protected Overloads Overrides Sub Dispose(ByVal Disposing As Boolean)
        If Disposing Then
            ' components can be Nothing if no designer components were created.
            If Not components Is Nothing Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(Disposing)
    End Sub

    ''' <summary>
    ''' WithEvents lets handlers declared with Handles attach as soon as each field is assigned.
    ''' </summary>
    Public WithEvents Save_Config As Button
    Public WithEvents Close_Renamed As Button
    Public WithEvents _Frame3_2 As GroupBox
    Public WithEvents Frame5 As GroupBox
    Public WithEvents _Frame3_5 As GroupBox
    Public WithEvents _Frame3_1 As GroupBox
    Public WithEvents _Frame3_0 As GroupBox
    Public WithEvents Frame13 As GroupBox
    Public WithEvents Label1 As Label
    Public WithEvents Configurate_Card_Label As Label
    Public WithEvents Configurate_Axis_Label As Label
    Public WithEvents _Label3_0 As Label
    Public WithEvents _Label3_1 As Label
    Public WithEvents _Label3_2 As Label
    Public WithEvents _Label3_3 As Label
    Public WithEvents _Label3_4 As Label
    Public WithEvents _Label3_5 As Label
    Public WithEvents _Label3_6 As Label
    Public WithEvents _Label3_7 As Label
    Public WithEvents _Label3_8 As Label
    Public WithEvents _Label3_9 As Label
    Public WithEvents _Label3_10 As Label
    Public WithEvents _Label3_11 As Label
    Public WithEvents _Label3_12 As Label
    Public WithEvents Frame14 As GroupBox
    Public WithEvents Label9 As Label
    Public WithEvents Next_Card As Button
    Public WithEvents Next_Axis As Button
    Public WithEvents grp_alm_mode As GroupBox
    Public WithEvents grp_alm_mode_1 As RadioButton
    Public WithEvents grp_alm_mode_0 As RadioButton
    Public WithEvents grp_alm_logic As GroupBox
    Public WithEvents grp_alm_logic_1 As RadioButton
    Public WithEvents grp_alm_logic_0 As RadioButton
    Public WithEvents grp_inp_logic As GroupBox
    Public WithEvents grp_inp_logic_0 As RadioButton
    Public WithEvents grp_inp_logic_1 As RadioButton
    Public WithEvents grp_inp_enable As GroupBox
    Public WithEvents grp_inp_enable_0 As RadioButton
    Public WithEvents grp_inp_enable_1 As RadioButton
    Public WithEvents grp_LIMIT_Logic As GroupBox
    Public WithEvents grp_LIMIT_Logic_1 As RadioButton
    Public WithEvents grp_LIMIT_Logic_0 As RadioButton
    Public WithEvents grp_PLS_outmode As GroupBox
    Public WithEvents grp_PLS_outmode_5 As RadioButton
    Public WithEvents grp_PLS_outmode_4 As RadioButton

End Class
