Option Strict Off
Option Explicit On

''' <summary>
''' The speed profile window that Operate32's "Show Speed_Profile" button shows and closes: the start and
''' maximum velocity, acceleration and deceleration times (and S-curve parts) of the selected axis.
''' </summary>
Friend Class SpeedProfile32b
    Inherits System.Windows.Forms.Form
    Private Shared m_vb6FormDefInstance As SpeedProfile32b
    ''' <summary>
    ''' Set around the getter's New call. The constructor reads it to decide whether to register
    ''' itself as the default instance.
    ''' </summary>
    Private Shared m_InitializingDefInstance As Boolean
    Public WithEvents Label1 As System.Windows.Forms.Label
    Public Shared Property DefInstance() As SpeedProfile32b
        Get
            ' A missing or disposed instance is replaced, so the returned form is not disposed at
            ' the time of the call.
            If m_vb6FormDefInstance Is Nothing OrElse m_vb6FormDefInstance.IsDisposed Then
                m_InitializingDefInstance = True
                m_vb6FormDefInstance = New SpeedProfile32b()
                m_InitializingDefInstance = False
            End If
            DefInstance = m_vb6FormDefInstance
        End Get
        Set(ByVal Value As SpeedProfile32b)
            ' The setter stores any value, Nothing included. The next get then builds a new form.
            m_vb6FormDefInstance = Value
        End Set
    End Property
    Public Sub New()
        MyBase.New()
        If m_vb6FormDefInstance Is Nothing Then
            ' A plain New leaves the flag False and does not take over the shared instance.
            If m_InitializingDefInstance Then m_vb6FormDefInstance = Me
        End If
        Label1 = SpeedProfileLabel(Me)
        Me.Text = "PCI-8132 Speed Profile"
    End Sub

    Private Sub SpeedProfile32b_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Load
        ' When Vel_S_Curve is unchecked the last argument is "off (T-curve)". IIf evaluates both
        ' branches, so both strings are built either way.
        ShowSpeedProfile(Me, Label1, "PCI-8132", Operate32a.Start_Velocity.Text, Operate32a.Maximum_Velocity.Text, "Tacc = " & Operate32a.Acceleration.Text & "   Tdec = " & Operate32a.Deceleration.Text, IIf(Operate32a.Vel_S_Curve.Checked, "VSacc = " & Operate32a.S_Acceleration.Text & "   VSdec = " & Operate32a.S_Deceleration.Text, "off (T-curve)"))
    End Sub
End Class
