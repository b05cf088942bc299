Option Strict Off
Option Explicit On

''' <summary>
''' The speed profile window that Operate54's "Show Speed_Profile" button opens and closes
''' (Operate54.5.vb:208). Its plainest form: a window reached through DefInstance.
''' </summary>
Friend Class SpeedProfile54b
	Inherits System.Windows.Forms.Form
	Private Shared m_vb6FormDefInstance As SpeedProfile54b
	Private Shared m_InitializingDefInstance As Boolean

	Public Sub New()
		MyBase.New()
		If m_vb6FormDefInstance Is Nothing AndAlso m_InitializingDefInstance Then
			m_vb6FormDefInstance = Me
		End If
		Me.ClientSize = New System.Drawing.Size(474, 328)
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

	Private Sub SpeedProfile54b_Closed(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Closed
		' As Velocity54_Closed does for "Show Curve": the opener's caption holds the open state.
		Operate54a.CMD_Speed_Profile.Text = "Show Speed_Profile"
	End Sub
End Class
