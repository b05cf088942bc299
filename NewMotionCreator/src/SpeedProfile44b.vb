Option Strict Off
Option Explicit On

''' <summary>
''' The speed profile window that Operate44's "Show Speed_Profile" button shows and closes: the start and
''' maximum velocity, the acceleration time and whether the S-curve is on, of the selected axis.
''' </summary>
Friend Class SpeedProfile44b
    Inherits System.Windows.Forms.Form
    Private Shared m_vb6FormDefInstance As SpeedProfile44b
    Private Shared m_InitializingDefInstance As Boolean
    Public WithEvents Label1 As System.Windows.Forms.Label
    Public Shared Property DefInstance() As SpeedProfile44b
        Get
            If m_vb6FormDefInstance Is Nothing OrElse m_vb6FormDefInstance.IsDisposed Then
                m_InitializingDefInstance = True
                m_vb6FormDefInstance = New SpeedProfile44b()
                m_InitializingDefInstance = False
            End If
            DefInstance = m_vb6FormDefInstance
        End Get
        Set(ByVal Value As SpeedProfile44b)
            m_vb6FormDefInstance = Value
        End Set
    End Property
    Public Sub New()
        MyBase.New()
        If m_vb6FormDefInstance Is Nothing Then
            If m_InitializingDefInstance Then m_vb6FormDefInstance = Me
        End If
        Label1 = SpeedProfileLabel(Me)
        Me.Text = "PCI-8144 Speed Profile"
    End Sub

    Private Sub SpeedProfile44b_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Load
        ShowSpeedProfile(Me, Label1, "PCI-8144", Operate44a.Start_Velocity.Text, Operate44a.Maximum_Velocity.Text, "Tacc = " & Operate44a.T_Acceleration.Text, IIf(Operate44a.grp_Single_axis_move_profile_1.Checked, "on", "off (T-curve)"))
    End Sub
End Class
