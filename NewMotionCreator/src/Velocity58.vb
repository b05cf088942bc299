' Shows a live velocity chart for one axis, identified by intChoiceCardNo and intChoiceAxisNo.
' Load scales the chart's Y axis from the Operate58a settings for that axis and only then sets
' IsLoaded. The click, tick and close handlers all return early while IsLoaded is False, so they
' stay inert until loading finishes. Each timer tick reads the speed text from Operate58's default
' instance, signs it by the axis's move_direction and plots it. One default form is kept in shared
' state, and DefInstance rebuilds it on demand.
Option Strict Off
Option Explicit On

Partial Friend Class Velocity58
    Private m_IsLoaded As Boolean = False
    Private Shared m_vb6FormDefInstance As Velocity58
    ''' <summary>
    ''' True only while DefInstance's getter runs the constructor, which tells New to register the
    ''' new form as the default.
    ''' </summary>
    Private Shared m_InitializingDefInstance As Boolean
    <System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.AsAny)> Public data As Object

    Public Sub New()
        MyBase.New()
        ' An instance becomes the default only when none exists and either DefInstance is creating
        ' it or this form's type declares the assembly entry point; any exception from the
        ' entry-point lookup is ignored and leaves the default unset.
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
    Public Shared Property DefInstance() As Velocity58
        Get
            ' Creates the form again when the previous default was closed and disposed, so callers
            ' get a usable instance instead of a disposed one.
            If m_vb6FormDefInstance Is Nothing OrElse m_vb6FormDefInstance.IsDisposed Then
                m_InitializingDefInstance = True
                m_vb6FormDefInstance = New Velocity58()
                m_InitializingDefInstance = False
            End If
            DefInstance = m_vb6FormDefInstance
        End Get
        Set(ByVal Value As Velocity58)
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
    Private Sub AxDChart1_ClickEvent(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs)
        If DefInstance.IsLoaded = False Then Exit Sub
        If DefInstance.IsLoaded = False Then Exit Sub
        ' Clears the drawn trace and reapplies the same Y scale that Load uses, which picks up any
        ' settings changed since loading.
        AxDChart1.ClearPlots()

        If Operate58a.Fix_speed_flag(intChoiceAxisNo) = 0 Then
            AxDChart1.YAxis.Maximum = Math.Abs(CDbl(Operate58a.Single_axis_move_speed_max(intChoiceAxisNo)))
            AxDChart1.YAxis.Minimum = -1 * Math.Abs(CDbl(Operate58a.Single_axis_move_speed_max(intChoiceAxisNo)))
        Else
            AxDChart1.YAxis.Maximum = Math.Abs(CDbl(Operate58a.Speed_range(intChoiceAxisNo)))
            AxDChart1.YAxis.Minimum = -1 * Math.Abs(CDbl(Operate58a.Speed_range(intChoiceAxisNo)))
        End If
    End Sub
    Private Sub Velocity58_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Load
        ' Zero selects Single_axis_move_speed_max as the scale and any other value selects
        ' Speed_range; Abs keeps the range symmetric whatever the stored sign, so a stored -300
        ' gives -300 to 300.
        If Operate58a.Fix_speed_flag(intChoiceAxisNo) = 0 Then
            AxDChart1.YAxis.Maximum = Math.Abs(CDbl(Operate58a.Single_axis_move_speed_max(intChoiceAxisNo)))
            AxDChart1.YAxis.Minimum = -1 * Math.Abs(CDbl(Operate58a.Single_axis_move_speed_max(intChoiceAxisNo)))
        Else
            AxDChart1.YAxis.Maximum = Math.Abs(CDbl(Operate58a.Speed_range(intChoiceAxisNo)))
            AxDChart1.YAxis.Minimum = -1 * Math.Abs(CDbl(Operate58a.Speed_range(intChoiceAxisNo)))
        End If

        ' Str puts a leading space before non-negative numbers, so card 0 and axis 2 give "Card
        ' Number =  0      Axis Number =  2".
        Velocity58.DefInstance.Text = "PCI-8158 Card Number = " & Str(intChoiceCardNo) & "      Axis Number = " & Str(intChoiceAxisNo)

        ' Set last so the other handlers do nothing until the scale and caption are in place.
        Velocity58.DefInstance.IsLoaded = True
    End Sub

    Private Sub Velocity58_Closed(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Closed
        If DefInstance.IsLoaded = False Then Exit Sub
        ' Resets the caption of Operate58a's CMD_Show_Vel button, but only when this form had
        ' finished loading.
        Operate58a.CMD_Show_Vel.Text = "Show Curve"
    End Sub

    Private Sub Timer1_Tick(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Timer1.Tick
        If DefInstance.IsLoaded = False Then Exit Sub

        ' CDbl throws if Show_Vel holds non-numeric text; the multiplication gives the point the
        ' axis's direction sign, so a text of 120 with a direction of -1 plots -120.
        data = CDbl(Operate58.DefInstance.Show_Vel.Text) * Operate58a.move_direction(intChoiceAxisNo)         'Get data from somewhere
        AxDChart1.PlotChart(data)
    End Sub
End Class
