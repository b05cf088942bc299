Option Strict Off
Option Explicit On

''' <summary>
''' The speed profile window that Operate64's CMD_Speed_Profile shows and closes: the start and
''' maximum velocity, acceleration and deceleration times (and S-curve parts) of the selected axis.
''' </summary>
Friend Class SpeedProfile64b
    Inherits System.Windows.Forms.Form
    ''' <summary>
    ''' Default instance kept across calls to DefInstance.
    ''' </summary>
    Private Shared m_vb6FormDefInstance As SpeedProfile64b
    ''' <summary>
    ''' True only inside the getter, while it constructs a new instance.
    ''' </summary>
    Private Shared m_InitializingDefInstance As Boolean
    Public WithEvents Label1 As System.Windows.Forms.Label

    Public Sub New()
        MyBase.New()
        If m_vb6FormDefInstance Is Nothing Then
            ' Both conditions are needed: an existing default is never overwritten here, and a
            ' plain New never registers.
            If m_InitializingDefInstance Then m_vb6FormDefInstance = Me
        End If
        Label1 = SpeedProfileLabel(Me)
        Me.Text = "8164 Speed Profile"
    End Sub

    Public Shared Property DefInstance() As SpeedProfile64b
        Get
            ' Nothing or IsDisposed means the form was never built or was disposed. In either case
            ' a new one is made.
            If m_vb6FormDefInstance Is Nothing OrElse m_vb6FormDefInstance.IsDisposed Then
                m_InitializingDefInstance = True
                m_vb6FormDefInstance = New SpeedProfile64b()
                m_InitializingDefInstance = False
            End If
            DefInstance = m_vb6FormDefInstance
        End Get
        Set(ByVal Value As SpeedProfile64b)
            m_vb6FormDefInstance = Value
        End Set
    End Property

    Private Sub SpeedProfile64b_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Load
        ' The Tacc/Tdec text joins the two fields with three spaces, so 0.1 and 0.2 give "Tacc =
        ' 0.1   Tdec = 0.2". The S-curve text depends on the grp_Single_axis_move_profile_1 check
        ' box.
        ShowSpeedProfile(Me, Label1, "PCI-8164", Operate64a.Start_Velocity.Text, Operate64a.Maximum_Velocity.Text, "Tacc = " & Operate64a.T_Acceleration.Text & "   Tdec = " & Operate64a.T_Deceleration.Text, IIf(Operate64a.grp_Single_axis_move_profile_1.Checked, "VSacc = " & Operate64a.S_Acceleration.Text & "   VSdec = " & Operate64a.S_Deceleration.Text, "off (T-curve)"))
    End Sub
End Class
