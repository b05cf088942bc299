' Shows a running velocity chart for the selected axis. The chart's Y limits come from the axis
' maximum velocity in Operate34a, and clicking the chart clears it and reapplies those limits. A
' timer feeds one point per tick. Load must finish before any handler acts, because each handler
' first checks IsLoaded on the default instance.
Option Strict Off
Option Explicit On

Friend Class Velocity34
	Inherits System.Windows.Forms.Form
	Private Shared m_vb6FormDefInstance As Velocity34
	Private Shared m_InitializingDefInstance As Boolean
	Dim m_IsLoaded As Boolean = False

	Public Sub New()
		MyBase.New()
		'This call is required by the Windows Form Designer.
		InitializeComponent()
	End Sub

	''' <summary>
	''' Returns the single shared form, building a replacement whenever the stored one is missing or
	''' already disposed.
	''' </summary>
	Public Shared Property DefInstance() As Velocity34
		Get
			If m_vb6FormDefInstance Is Nothing OrElse m_vb6FormDefInstance.IsDisposed Then
				m_InitializingDefInstance = True
				m_vb6FormDefInstance = New Velocity34()
				m_InitializingDefInstance = False
			End If
			DefInstance = m_vb6FormDefInstance
		End Get
		Set(ByVal Value As Velocity34)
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
	<System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.AsAny)> Public data As Object
	Private Sub AxDChart1_ClickEvent(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles AxDChart1.Click
		If Not DefInstance.IsLoaded Then
			Exit Sub
		End If
		AxDChart1.ClearPlots()
		AxDChart1.YAxis.Maximum = System.Math.Abs(Operate34a.MP_Max_vel(intChoiceAxisNo))
		AxDChart1.YAxis.Minimum = -1 * System.Math.Abs(Operate34a.MP_Max_vel(intChoiceAxisNo))

	End Sub

	Private Sub Velocity34_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Load
		' The minimum is the negated absolute maximum, so zero sits mid-chart. For example, a
		' maximum of 1200 gives limits of -1200 to 1200.
		AxDChart1.YAxis.Maximum = System.Math.Abs(Operate34a.MP_Max_vel(intChoiceAxisNo))
		AxDChart1.YAxis.Minimum = -1 * System.Math.Abs(Operate34a.MP_Max_vel(intChoiceAxisNo))
		DefInstance.Text = "PCI-8134 Card Number = " & Str(intChoiceCardNo) & "      Axis Number = " & Str(intChoiceAxisNo)
		' Set last, so ticks and clicks cannot touch the chart before its range and caption are in
		' place.
		DefInstance.IsLoaded = True
	End Sub

	Private Sub Velocity34_Closed(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Closed
		If Not DefInstance.IsLoaded Then
			Exit Sub
		End If
		Operate34a.CMD_Show_Vel.Text = "Show Curve"
	End Sub

	Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick
		If Not DefInstance.IsLoaded Then
			Exit Sub
		End If
		' Parses the velocity text from Operate34's default form and scales it by the axis
		' direction value. Non-numeric text makes CDbl throw.
		data = CDbl(Operate34.DefInstance.Show_Vel.Text) * Operate34a.move_direction(intChoiceAxisNo)
		AxDChart1.PlotChart(data)
	End Sub
End Class
