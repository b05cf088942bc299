Option Strict Off
Option Explicit On

''' <summary>
''' The speed profile window that Operate58's CMD_Speed_Profile shows and closes: the start and
''' maximum velocity, acceleration and deceleration times (and S-curve parts) of the selected axis.
''' </summary>
Friend Class SpeedProfile58b
    Inherits System.Windows.Forms.Form
    Private Shared m_vb6FormDefInstance As SpeedProfile58b
    ''' <summary>
    ''' Raised only for the duration of the getter's New call, then cleared again.
    ''' </summary>
    Private Shared m_InitializingDefInstance As Boolean
    Public WithEvents Label1 As System.Windows.Forms.Label

    Public Sub New()
        MyBase.New()
        If m_vb6FormDefInstance Is Nothing Then
            ' A constructor reached through DefInstance stores itself here as the default, before
            ' the getter also assigns the result.
            If m_InitializingDefInstance Then m_vb6FormDefInstance = Me
        End If
        ' Label1 exists from construction on, so the Load handler below can pass it.
        Label1 = SpeedProfileLabel(Me)
        Me.Text = "8158 Speed Profile"
    End Sub

    Public Shared Property DefInstance() As SpeedProfile58b
        Get
            ' A disposed instance counts as absent, and a fresh form replaces it.
            If m_vb6FormDefInstance Is Nothing OrElse m_vb6FormDefInstance.IsDisposed Then
                m_InitializingDefInstance = True
                m_vb6FormDefInstance = New SpeedProfile58b()
                m_InitializingDefInstance = False
            End If
            DefInstance = m_vb6FormDefInstance
        End Get
        Set(ByVal Value As SpeedProfile58b)
            m_vb6FormDefInstance = Value
        End Set
    End Property

    Private Sub SpeedProfile58b_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Load
        ' Values come from Operate58a when Load fires, once per instance before its first showing,
        ' so later edits there appear only in a new instance. With the S-curve box unchecked, the
        ' text is "off (T-curve)".
        ShowSpeedProfile(Me, Label1, "PCI-8158", Operate58a.Start_Velocity.Text, Operate58a.Maximum_Velocity.Text, "Tacc = " & Operate58a.T_Acceleration.Text & "   Tdec = " & Operate58a.T_Deceleration.Text, IIf(Operate58a.grp_Single_axis_move_profile_1.Checked, "VSacc = " & Operate58a.S_Acceleration.Text & "   VSdec = " & Operate58a.S_Deceleration.Text, "off (T-curve)"))
    End Sub
End Class
