Option Strict Off
Option Explicit On

''' <summary>
''' The speed profile window that Operate54's "Show Speed_Profile" button opens and closes
''' (Operate54.5.vb:208): the start and maximum velocity, acceleration and deceleration times
''' (and S-curve parts) of the selected axis.
''' </summary>
Friend Class SpeedProfile54b
	Inherits System.Windows.Forms.Form
	Private Shared m_vb6FormDefInstance As SpeedProfile54b
	Private Shared m_InitializingDefInstance As Boolean
	Public WithEvents Label1 As System.Windows.Forms.Label

	Public Sub New()
		MyBase.New()
		If m_vb6FormDefInstance Is Nothing AndAlso m_InitializingDefInstance Then
			m_vb6FormDefInstance = Me
		End If
		Label1 = SpeedProfileLabel(Me)
		Me.Name = "SpeedProfile54b"
		Me.Text = "8154 Speed Profile"
	End Sub

	Public Shared Property DefInstance() As SpeedProfile54b
		Get
			If m_vb6FormDefInstance Is Nothing OrElse m_vb6FormDefInstance.IsDisposed Then
				m_InitializingDefInstance = True
				m_vb6FormDefInstance = New SpeedProfile54b()
				m_InitializingDefInstance = False
			End If
			DefInstance = m_vb6FormDefInstance
		End Get
		Set(ByVal Value As SpeedProfile54b)
			m_vb6FormDefInstance = Value
		End Set
	End Property

	Private Sub SpeedProfile54b_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Load
		ShowSpeedProfile(Me, Label1, "PCI-8154", Operate54a.Start_Velocity.Text, Operate54a.Maximum_Velocity.Text, "Tacc = " & Operate54a.T_Acceleration.Text & "   Tdec = " & Operate54a.T_Deceleration.Text, IIf(Operate54a.grp_Single_axis_move_profile_1.Checked, "VSacc = " & Operate54a.S_Acceleration.Text & "   VSdec = " & Operate54a.S_Deceleration.Text, "off (T-curve)"))
	End Sub

	Private Sub SpeedProfile54b_Closed(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Closed
		' As Velocity54_Closed does for "Show Curve": the opener's caption holds the open state.
		Operate54a.CMD_Speed_Profile.Text = "Show Speed_Profile"
	End Sub
End Class
