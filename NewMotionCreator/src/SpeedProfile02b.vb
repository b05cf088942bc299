Option Strict Off
Option Explicit On

''' <summary>
''' The speed profile window that Operate02's "Show Speed_Profile" button shows and closes: the start and
''' maximum velocity, acceleration and deceleration times (and S-curve parts) of the selected axis.
''' </summary>
Friend Class SpeedProfile02b
    Inherits System.Windows.Forms.Form
    ''' <summary>
    ''' Shared instance returned by DefInstance. It is replaced when it is Nothing or disposed.
    ''' </summary>
    Private Shared m_vb6FormDefInstance As SpeedProfile02b
    ''' <summary>
    ''' True only while the DefInstance getter runs New, so the constructor can tell that call apart
    ''' from a plain New.
    ''' </summary>
    Private Shared m_InitializingDefInstance As Boolean
    Public WithEvents Label1 As System.Windows.Forms.Label
    Public Shared Property DefInstance() As SpeedProfile02b
        Get
            ' A disposed form cannot be shown again, so it counts as missing and a new one is
            ' built.
            If m_vb6FormDefInstance Is Nothing OrElse m_vb6FormDefInstance.IsDisposed Then
                m_InitializingDefInstance = True
                m_vb6FormDefInstance = New SpeedProfile02b()
                m_InitializingDefInstance = False
            End If
            DefInstance = m_vb6FormDefInstance
        End Get
        Set(ByVal Value As SpeedProfile02b)
            m_vb6FormDefInstance = Value
        End Set
    End Property
    Public Sub New()
        MyBase.New()
        If m_vb6FormDefInstance Is Nothing Then
            If m_InitializingDefInstance Then m_vb6FormDefInstance = Me
        End If
        ' Label1 is built here, before Load, so the Load handler has it to pass on.
        Label1 = SpeedProfileLabel(Me)
        Me.Text = "PCI-8102 Speed Profile"
    End Sub

    Private Sub SpeedProfile02b_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Load
        ' Load runs once per instance, before its first showing, so the Operate02a values are read
        ' at that moment. For example, Tacc 0.1 and Tdec 0.2 give "Tacc = 0.1   Tdec = 0.2".
        ShowSpeedProfile(Me, Label1, "PCI-8102", Operate02a.Start_Velocity.Text, Operate02a.Maximum_Velocity.Text, "Tacc = " & Operate02a.T_Acceleration.Text & "   Tdec = " & Operate02a.T_Deceleration.Text, IIf(Operate02a.grp_Single_axis_move_profile_1.Checked, "VSacc = " & Operate02a.S_Acceleration.Text & "   VSdec = " & Operate02a.S_Deceleration.Text, "off (T-curve)"))
    End Sub
End Class
