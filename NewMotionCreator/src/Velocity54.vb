' Charts the live velocity of one axis, reading the current speed text and direction from
' Operate54a on every timer tick. The Y range depends on the axis speed mode: when Fix_speed_flag
' is 0 the single-axis maximum move speed is used, otherwise Speed_range is used. Load applies
' that range and the window title, then sets IsLoaded. Clicking the chart clears it and recomputes
' the range, so a mode change takes effect there. Closing the window resets the show button
' caption on Operate54a.
Option Strict Off
Option Explicit On

Friend Class Velocity54
	Inherits System.Windows.Forms.Form
	Dim m_IsLoaded As Boolean = False
	Private Shared m_vb6FormDefInstance As Velocity54
	Private Shared m_InitializingDefInstance As Boolean

	Public Sub New()
		MyBase.New()
		' The new form becomes the default instance in two cases: when the DefInstance getter is
		' building it, or when this class declares the assembly entry point.
		If m_vb6FormDefInstance Is Nothing Then
			If m_InitializingDefInstance Then
				m_vb6FormDefInstance = Me
			Else
				' If the entry point cannot be read, the exception is swallowed and the default
				' instance is simply left unset.
				Try
					'For the start-up form, the first instance created is the default instance.
					If System.Reflection.Assembly.GetExecutingAssembly.EntryPoint.DeclaringType Is Me.GetType Then
						m_vb6FormDefInstance = Me
					End If
				Catch
				End Try
			End If
		End If
		'This call is required by the Windows Form Designer.
		InitializeComponent()
	End Sub

	Public Shared Property DefInstance() As Velocity54
		Get
			' Rebuilds the form once it has been disposed, so a closed window can be opened again
			' through DefInstance.
			If m_vb6FormDefInstance Is Nothing OrElse m_vb6FormDefInstance.IsDisposed Then
				m_InitializingDefInstance = True
				m_vb6FormDefInstance = New Velocity54()
				m_InitializingDefInstance = False
			End If
			DefInstance = m_vb6FormDefInstance
		End Get
		Set(ByVal Value As Velocity54)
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
		If Not DefInstance.IsLoaded Then
			Exit Sub
		End If
		AxDChart1.ClearPlots()
		' A flag of 0 selects the move speed maximum; any other value selects Speed_range. For
		' example, Speed_range = 3000 gives limits of -3000 to 3000.
		If Operate54a.Fix_speed_flag(intChoiceAxisNo) = 0 Then
			AxDChart1.YAxis.Maximum = System.Math.Abs(Operate54a.Single_axis_move_speed_max(intChoiceAxisNo))
			AxDChart1.YAxis.Minimum = -1 * System.Math.Abs(Operate54a.Single_axis_move_speed_max(intChoiceAxisNo))

		Else
			AxDChart1.YAxis.Maximum = System.Math.Abs(Operate54a.Speed_range(intChoiceAxisNo))
			AxDChart1.YAxis.Minimum = -1 * System.Math.Abs(Operate54a.Speed_range(intChoiceAxisNo))
		End If

	End Sub

	Private Sub Velocity54_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Load
		' Uses the same range rule as the click handler, so the first display matches a later
		' redraw.
		If Operate54a.Fix_speed_flag(intChoiceAxisNo) = 0 Then
			AxDChart1.YAxis.Maximum = System.Math.Abs(Operate54a.Single_axis_move_speed_max(intChoiceAxisNo))
			AxDChart1.YAxis.Minimum = -1 * System.Math.Abs(Operate54a.Single_axis_move_speed_max(intChoiceAxisNo))

		Else
			AxDChart1.YAxis.Maximum = System.Math.Abs(Operate54a.Speed_range(intChoiceAxisNo))
			AxDChart1.YAxis.Minimum = -1 * System.Math.Abs(Operate54a.Speed_range(intChoiceAxisNo))
		End If
		DefInstance.Text = "PCI-8154 Card Number = " & Str(intChoiceCardNo) & "      Axis Number = " & Str(intChoiceAxisNo)
		DefInstance.IsLoaded = True
	End Sub

	Private Sub Velocity54_Closed(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Closed
		If Not DefInstance.IsLoaded Then
			Exit Sub
		End If
		Operate54a.CMD_Show_Vel.Text = "Show Curve"

	End Sub

	Private Sub Timer1_Tick(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Timer1.Tick
		If Not DefInstance.IsLoaded Then
			Exit Sub
		End If
		' Unlike the other velocity forms, this one reads the text straight from Operate54a. CDbl
		' throws if the text is empty or not numeric.
		data = CDbl(Operate54a.Show_Vel.Text) * Operate54a.move_direction(intChoiceAxisNo)
		AxDChart1.PlotChart(data)
	End Sub
End Class
