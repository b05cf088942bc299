' Plots a live, signed velocity curve for one axis. Load sets a Y range symmetric about zero, puts
' the card and axis numbers in the title and then sets IsLoaded. The click, tick and close
' handlers check that flag on the default instance and do nothing until it is set. Each tick reads
' the velocity text from Operate32 and plots it.
Option Strict Off
Option Explicit On

Public Class Velocity32
	Inherits System.Windows.Forms.Form
	Private Shared m_vb6FormDefInstance As Velocity32
	Private Shared m_InitializingDefInstance As Boolean
	Dim m_IsLoaded As Boolean = False

	Public Sub New()
		MyBase.New()
		'This call is required by the Windows Form Designer.
		InitializeComponent()
	End Sub

	''' <summary>
	''' Lazily creates the shared form. It builds a new one when none exists or the last one was
	''' disposed, so reopening the window after closing it gives a working form.
	''' </summary>
	Public Shared Property DefInstance() As Velocity32
		Get
			If m_vb6FormDefInstance Is Nothing OrElse m_vb6FormDefInstance.IsDisposed Then
				m_InitializingDefInstance = True
				m_vb6FormDefInstance = New Velocity32()
				m_InitializingDefInstance = False
			End If
			DefInstance = m_vb6FormDefInstance
		End Get
		Set(ByVal Value As Velocity32)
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
		' Abs keeps the range symmetric whatever the stored sign, e.g. a maximum of -800 gives
		' -800 to 800.
		AxDChart1.YAxis.Maximum = System.Math.Abs(Operate32a.MP_Max_vel(intChoiceAxisNo))
		AxDChart1.YAxis.Minimum = -1 * System.Math.Abs(Operate32a.MP_Max_vel(intChoiceAxisNo))
	End Sub

	Private Sub Velocity32_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Load
		AxDChart1.YAxis.Maximum = System.Math.Abs(Operate32a.MP_Max_vel(intChoiceAxisNo))
		AxDChart1.YAxis.Minimum = -1 * System.Math.Abs(Operate32a.MP_Max_vel(intChoiceAxisNo))
		DefInstance.Text = "PCI-8132 Card Number = " & Str(intChoiceCardNo) & "      Axis Number = " & Str(intChoiceAxisNo)
		DefInstance.IsLoaded = True
	End Sub

	Private Sub Velocity32_Closed(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Closed
		If Not DefInstance.IsLoaded Then
			Exit Sub
		End If
		Operate32a.CMD_Show_Vel.Text = "Show Curve"

	End Sub

	Private Sub Timer1_Tick_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick
		If Not DefInstance.IsLoaded Then
			Exit Sub
		End If
		' CDbl throws if the displayed text is empty or not numeric. Multiplying by the axis
		' direction value sets the sign of the plotted point.
		data = CDbl(Operate32.DefInstance.Show_Vel.Text) * Operate32a.move_direction(intChoiceAxisNo)
		AxDChart1.PlotChart(data)
	End Sub
End Class
