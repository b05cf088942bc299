Option Strict Off
Option Explicit On

''' <summary>
''' The speed profile window that Operate74's "Show Speed_Profile" button shows and closes: the start and
''' maximum velocity, acceleration and deceleration times (and S-curve parts) of the selected axis.
''' </summary>
Friend Class SpeedProfile74b
    Inherits System.Windows.Forms.Form
    Private Shared m_vb6FormDefInstance As SpeedProfile74b
    ''' <summary>
    ''' Lets New know that the DefInstance getter is running it, rather than other code.
    ''' </summary>
    Private Shared m_InitializingDefInstance As Boolean
    Public WithEvents Label1 As System.Windows.Forms.Label
    Public Shared Property DefInstance() As SpeedProfile74b
        Get
            ' Rebuilds the default form whenever it is missing or disposed, so callers get a
            ' usable form again after the old one was disposed.
            If m_vb6FormDefInstance Is Nothing OrElse m_vb6FormDefInstance.IsDisposed Then
                m_InitializingDefInstance = True
                m_vb6FormDefInstance = New SpeedProfile74b()
                m_InitializingDefInstance = False
            End If
            ' Returns the same instance on each call until it is disposed or replaced through the
            ' setter.
            DefInstance = m_vb6FormDefInstance
        End Get
        Set(ByVal Value As SpeedProfile74b)
            m_vb6FormDefInstance = Value
        End Set
    End Property
    Public Sub New()
        MyBase.New()
        If m_vb6FormDefInstance Is Nothing Then
            ' Registration happens only for construction through DefInstance, and only while no
            ' default is set.
            If m_InitializingDefInstance Then m_vb6FormDefInstance = Me
        End If
        Label1 = SpeedProfileLabel(Me)
        Me.Text = "PCI-8174 Speed Profile"
    End Sub

    Private Sub SpeedProfile74b_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Load
        ' Reads Operate74a at load time, once per instance. When the S-curve box is checked,
        ' S_Acceleration 20 and S_Deceleration 30 give "VSacc = 20   VSdec = 30".
        ShowSpeedProfile(Me, Label1, "PCI-8174", Operate74a.Start_Velocity.Text, Operate74a.Maximum_Velocity.Text, "Tacc = " & Operate74a.T_Acceleration.Text & "   Tdec = " & Operate74a.T_Deceleration.Text, IIf(Operate74a.grp_Single_axis_move_profile_1.Checked, "VSacc = " & Operate74a.S_Acceleration.Text & "   VSdec = " & Operate74a.S_Deceleration.Text, "off (T-curve)"))
    End Sub
End Class
