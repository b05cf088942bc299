' Draws a running velocity trace for the axis selected by intChoiceCardNo and intChoiceAxisNo.
' Load sets the chart's symmetric Y limits from Operate74a's settings for that axis and finally
' marks the form loaded. Until IsLoaded is True, the click, timer and close handlers return
' immediately. Each timer tick converts the speed text on Operate74's default instance to a
' number, multiplies it by the axis's move_direction and appends it to the chart. The shared
' default instance is created lazily and replaced once disposed.
Option Strict Off
Option Explicit On
Partial Friend Class Velocity74
    Private m_IsLoaded As Boolean = False
    Private Shared m_vb6FormDefInstance As Velocity74
    ''' <summary>
    ''' While True, the constructor treats the form being built as the shared default; DefInstance's
    ''' getter sets this flag around its own New call.
    ''' </summary>
    Private Shared m_InitializingDefInstance As Boolean
    <System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.AsAny)> Public data As Object

    Public Sub New()
        MyBase.New()
        ' The form claims the default slot only if the slot is empty and either DefInstance is
        ' constructing it or its type declares the entry point; a failure during the entry-point
        ' check is swallowed.
        If m_vb6FormDefInstance Is Nothing Then
            If m_InitializingDefInstance Then
                m_vb6FormDefInstance = Me
            Else
                Try
                    'For the start-up form, the first instance created is the default instance.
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
    Public Shared Property DefInstance() As Velocity74
        Get
            ' Disposed defaults are rebuilt here, so a closed chart form can be reopened through
            ' DefInstance.
            If m_vb6FormDefInstance Is Nothing OrElse m_vb6FormDefInstance.IsDisposed Then
                m_InitializingDefInstance = True
                m_vb6FormDefInstance = New Velocity74()
                m_InitializingDefInstance = False
            End If
            DefInstance = m_vb6FormDefInstance
        End Get
        Set(ByVal value As Velocity74)
            m_vb6FormDefInstance = value
        End Set
    End Property
    Public Property IsLoaded() As Boolean
        Get
            Return m_IsLoaded
        End Get
        Set(ByVal Value As Boolean)
            m_IsLoaded = Value
        End Set
    End Property
    Private Sub AxDChart1_ClickEvent(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles AxDChart1.Click
        If DefInstance.IsLoaded = False Then Exit Sub
        If DefInstance.IsLoaded = False Then Exit Sub

        ' Empties the chart before the limits are recomputed from the current settings, using the
        ' same rule as Load.
        AxDChart1.ClearPlots()

        If Operate74a.Fix_speed_flag(intChoiceAxisNo) = 0 Then
            AxDChart1.YAxis.Maximum = Math.Abs(CDbl(Operate74a.Single_axis_move_speed_max(intChoiceAxisNo)))
            AxDChart1.YAxis.Minimum = -1 * Math.Abs(CDbl(Operate74a.Single_axis_move_speed_max(intChoiceAxisNo)))
        Else
            AxDChart1.YAxis.Maximum = Math.Abs(CDbl(Operate74a.Speed_range(intChoiceAxisNo)))
            AxDChart1.YAxis.Minimum = -1 * Math.Abs(CDbl(Operate74a.Speed_range(intChoiceAxisNo)))
        End If
    End Sub
    Private Sub Velocity74_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Load
        ' A zero flag scales by Single_axis_move_speed_max and any other flag by Speed_range;
        ' taking Abs and its negation centres the axis on zero, so a stored -250 becomes -250 to
        ' 250.
        If Operate74a.Fix_speed_flag(intChoiceAxisNo) = 0 Then
            AxDChart1.YAxis.Maximum = Math.Abs(CDbl(Operate74a.Single_axis_move_speed_max(intChoiceAxisNo)))
            AxDChart1.YAxis.Minimum = -1 * Math.Abs(CDbl(Operate74a.Single_axis_move_speed_max(intChoiceAxisNo)))
        Else
            AxDChart1.YAxis.Maximum = Math.Abs(CDbl(Operate74a.Speed_range(intChoiceAxisNo)))
            AxDChart1.YAxis.Minimum = -1 * Math.Abs(CDbl(Operate74a.Speed_range(intChoiceAxisNo)))
        End If

        ' Because Str prefixes non-negative numbers with a space, card 0 and axis 3 show as "Card
        ' Number =  0      Axis Number =  3".
        Velocity74.DefInstance.Text = "PCI-8174 Card Number = " & Str(intChoiceCardNo) & "      Axis Number = " & Str(intChoiceAxisNo)

        ' Done last so the guarded handlers start working only after the scale and title are set.
        Velocity74.DefInstance.IsLoaded = True
    End Sub

    Private Sub Velocity74_Closed(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Closed
        If DefInstance.IsLoaded = False Then Exit Sub
        ' Puts the caption of Operate74a's CMD_Show_Vel button back, and only for a form that
        ' completed loading.
        Operate74a.CMD_Show_Vel.Text = "Show Curve"
    End Sub

    Private Sub Timer1_Tick(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Timer1.Tick
        If DefInstance.IsLoaded = False Then Exit Sub

        ' CDbl raises an error for non-numeric Show_Vel text; the direction factor signs the
        ' point, so a speed of 60 with a direction of -1 plots -60.
        data = CDbl(Operate74.DefInstance.Show_Vel.Text) * Operate74a.move_direction(intChoiceAxisNo)         'Get data from somewhere
        AxDChart1.PlotChart(data)
    End Sub

End Class
