' Plots the velocity of one axis, chosen by intChoiceCardNo and intChoiceAxisNo, on a scrolling
' chart. Load takes the Y-axis limits from Operate64a's per-axis settings and sets IsLoaded at the
' end. Every other handler checks IsLoaded first and exits while it is False. On each tick the
' form reads the speed shown on Operate64a, applies that axis's move_direction and plots the
' result. Clicking the chart clears it and rescales it, and closing the form resets a button
' caption on Operate64a.
Option Strict Off
Option Explicit On

Partial Friend Class Velocity64
    Private Shared m_vb6FormDefInstance As Velocity64
    ''' <summary>
    ''' Raised only around the constructor call inside DefInstance, so that New stores the instance
    ''' being built as the shared default.
    ''' </summary>
    Private Shared m_InitializingDefInstance As Boolean
    Private m_IsLoaded As Boolean = False
    <System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.AsAny)> Public data As Object

    Public Sub New()
        MyBase.New()
        ' A form becomes the default only when no default exists and either DefInstance is
        ' building it or it is the type holding the entry point; errors from that reflection check
        ' are caught and ignored.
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
    Public Shared Property DefInstance() As Velocity64
        Get
            ' A closed and disposed default is replaced with a fresh form rather than returned.
            If m_vb6FormDefInstance Is Nothing OrElse m_vb6FormDefInstance.IsDisposed Then
                m_InitializingDefInstance = True
                m_vb6FormDefInstance = New Velocity64()
                m_InitializingDefInstance = False
            End If
            DefInstance = m_vb6FormDefInstance
        End Get
        Set(ByVal Value As Velocity64)
            m_vb6FormDefInstance = Value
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

    ''' <summary>
    ''' Wired to the chart's Click event: it discards the plotted points and rescales exactly as
    ''' Load does.
    ''' </summary>
    Private Sub AxDChart1_ClickEvent(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles AxDChart1.Click
        If DefInstance.IsLoaded = False Then Exit Sub
        AxDChart1.ClearPlots()

        If Operate64a.Fix_speed_flag(intChoiceAxisNo) = 0 Then
            AxDChart1.YAxis.Maximum = Math.Abs(CDbl(Operate64a.Single_axis_move_speed_max(intChoiceAxisNo)))
            AxDChart1.YAxis.Minimum = -1 * Math.Abs(CDbl(Operate64a.Single_axis_move_speed_max(intChoiceAxisNo)))
        Else
            AxDChart1.YAxis.Maximum = Math.Abs(CDbl(Operate64a.Speed_range(intChoiceAxisNo)))
            AxDChart1.YAxis.Minimum = -1 * Math.Abs(CDbl(Operate64a.Speed_range(intChoiceAxisNo)))
        End If
    End Sub

    Private Sub Velocity64_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Load
        ' A Fix_speed_flag of zero scales by Single_axis_move_speed_max and anything else scales
        ' by Speed_range; because of Abs, a stored 500 or -500 both give limits of -500 and 500.
        If Operate64a.Fix_speed_flag(intChoiceAxisNo) = 0 Then
            AxDChart1.YAxis.Maximum = Math.Abs(CDbl(Operate64a.Single_axis_move_speed_max(intChoiceAxisNo)))
            AxDChart1.YAxis.Minimum = -1 * Math.Abs(CDbl(Operate64a.Single_axis_move_speed_max(intChoiceAxisNo)))
        Else
            AxDChart1.YAxis.Maximum = Math.Abs(CDbl(Operate64a.Speed_range(intChoiceAxisNo)))
            AxDChart1.YAxis.Minimum = -1 * Math.Abs(CDbl(Operate64a.Speed_range(intChoiceAxisNo)))
        End If

        ' Str adds a leading space before non-negative values, so card 1 and axis 0 produce "Card
        ' Number =  1      Axis Number =  0".
        Velocity64.DefInstance.Text = "PCI-8164 Card Number = " & Str(intChoiceCardNo) & "      Axis Number = " & Str(intChoiceAxisNo)

        ' Raised only after scaling and captioning, which releases the guards in the other
        ' handlers.
        Velocity64.DefInstance.IsLoaded = True
    End Sub

    Private Sub Velocity64_Closed(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Closed
        If DefInstance.IsLoaded = False Then Exit Sub
        ' Restores the CMD_Show_Vel caption on Operate64a, provided this form had loaded.
        Operate64a.CMD_Show_Vel.Text = "Show Curve"
    End Sub

    Private Sub Timer1_Tick(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Timer1.Tick
        If DefInstance.IsLoaded = False Then Exit Sub

        ' Reads Show_Vel on Operate64a directly; CDbl fails on non-numeric text, and a speed of 80
        ' with a direction of -1 plots as -80.
        data = CDbl(Operate64a.Show_Vel.Text) * Operate64a.move_direction(intChoiceAxisNo)         'Get data from somewhere
        AxDChart1.PlotChart(data)
    End Sub
End Class
