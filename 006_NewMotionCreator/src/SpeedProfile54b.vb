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
		Label1 = New System.Windows.Forms.Label()
		Label1.Location = New System.Drawing.Point(12, 12)
		Label1.Size = New System.Drawing.Size(300, 130)
		Me.Controls.Add(Label1)
		Me.ClientSize = New System.Drawing.Size(324, 154)
		Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
		Me.MaximizeBox = False
		Me.MinimizeBox = False
		Me.Name = "SpeedProfile54b"
		Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
		Me.Text = "8154 Speed Profile"
		Me.TopMost = True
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
		Me.Text = "PCI-8154 Card Number = " & Str(intChoiceCardNo) & "      Axis Number = " & Str(intChoiceAxisNo)
		Label1.Text = "Start Velocity = " & Operate54a.Start_Velocity.Text & vbCrLf & _
			"Maximum Velocity = " & Operate54a.Maximum_Velocity.Text & vbCrLf & _
			"Tacc = " & Operate54a.T_Acceleration.Text & "   Tdec = " & Operate54a.T_Deceleration.Text & vbCrLf & _
			"S-curve: " & IIf(Operate54a.grp_Single_axis_move_profile_1.Checked, "VSacc = " & Operate54a.S_Acceleration.Text & "   VSdec = " & Operate54a.S_Deceleration.Text, "off (T-curve)")
	End Sub

	Private Sub SpeedProfile54b_Closed(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Closed
		' As Velocity54_Closed does for "Show Curve": the opener's caption holds the open state.
		Operate54a.CMD_Speed_Profile.Text = "Show Speed_Profile"
	End Sub
End Class
