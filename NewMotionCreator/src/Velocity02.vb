' Plots a live velocity trace for one axis and scales the chart's vertical range from limits held
' on Operate02a. A shared default instance lets other code reach the form. The IsLoaded flag, set
' at the end of Load, gates the click, tick and close handlers. Each timer tick reads the speed
' text, multiplies it by the axis's move_direction and plots the result.
Option Strict Off
Option Explicit On

Friend Class Velocity02
	Inherits System.Windows.Forms.Form
#Region "Upgrade Support "
	Private Shared m_vb6FormDefInstance As Velocity02
	Private Shared m_InitializingDefInstance As Boolean
	Public Shared Property DefInstance() As Velocity02
		Get
			' Builds a new form when none exists or the previous one was disposed; the
			' initializing flag tells the constructor to register itself as the default.
			If m_vb6FormDefInstance Is Nothing OrElse m_vb6FormDefInstance.IsDisposed Then
				m_InitializingDefInstance = True
				m_vb6FormDefInstance = New Velocity02()
				m_InitializingDefInstance = False
			End If
			DefInstance = m_vb6FormDefInstance
		End Get
		Set
			m_vb6FormDefInstance = Value
		End Set
	End Property
#End Region 
	Dim m_IsLoaded As Boolean = False
	<System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.AsAny)> Public data As Object
	Public Sub New()
		MyBase.New()
		If m_vb6FormDefInstance Is Nothing Then
			If m_InitializingDefInstance Then
				m_vb6FormDefInstance = Me
			Else
				Try
					' A form created directly becomes the default only if it is the startup type;
					' any exception from this check is swallowed.
					If System.Reflection.Assembly.GetExecutingAssembly.EntryPoint.DeclaringType Is Me.GetType Then
						m_vb6FormDefInstance = Me
					End If
				Catch
				End Try
			End If
		End If
		
		'この呼び出しは、Windows フォーム デザイナで必要です。
		InitializeComponent()
	End Sub
	Public Property IsLoaded() As Boolean
		Get
			IsLoaded = m_IsLoaded
		End Get
		Set(ByVal Value As Boolean)
			m_IsLoaded = Value
		End Set
	End Property
	Private Sub AxDChart1_ClickEvent(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles AxDChart1.Click
        If Not DefInstance.IsLoaded Then Exit Sub
        ' A click clears the trace and reapplies the same range rule as Load.
        AxDChart1.ClearPlots()
        If Operate02a.Fix_speed_flag(intChoiceAxisNo) = 0 Then
            AxDChart1.YAxis.Maximum = Math.Abs(Operate02a.Single_axis_move_speed_max(intChoiceAxisNo))
            AxDChart1.YAxis.Minimum = -1 * Math.Abs(Operate02a.Single_axis_move_speed_max(intChoiceAxisNo))
        Else
            AxDChart1.YAxis.Maximum = Math.Abs(Operate02a.Speed_range(intChoiceAxisNo))
            AxDChart1.YAxis.Minimum = -1 * Math.Abs(Operate02a.Speed_range(intChoiceAxisNo))
        End If
    End Sub
	
	Private Sub Velocity02_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Load

        ' With Fix_speed_flag 0, the range is symmetric around the max move speed, so -500 gives
        ' -500 to 500; otherwise Speed_range sets it.
        If Operate02a.Fix_speed_flag(intChoiceAxisNo) = 0 Then
            AxDChart1.YAxis.Maximum = Math.Abs(Operate02a.Single_axis_move_speed_max(intChoiceAxisNo))
            AxDChart1.YAxis.Minimum = -1 * Math.Abs(Operate02a.Single_axis_move_speed_max(intChoiceAxisNo))
        Else
            AxDChart1.YAxis.Maximum = Math.Abs(Operate02a.Speed_range(intChoiceAxisNo))
            AxDChart1.YAxis.Minimum = -1 * Math.Abs(Operate02a.Speed_range(intChoiceAxisNo))
        End If

        DefInstance.Text = "PCI-8102 Card Number = " & Str(intChoiceCardNo) & "      Axis Number = " & Str(intChoiceAxisNo)
        ' Set last, so the handlers stay idle until the range and caption are in place.
        DefInstance.IsLoaded = True
    End Sub
	
	Private Sub Velocity02_Closed(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Closed
        If Not DefInstance.IsLoaded Then Exit Sub
		Operate02a.CMD_Show_Vel.Text = "Show Curve"
	End Sub
	
	Private Sub Timer1_Tick(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Timer1.Tick
        If Not DefInstance.IsLoaded Then Exit Sub
        ' CDbl throws if Show_Vel holds non-numeric text.
        data = CDbl(Operate02a.Show_Vel.Text) * Operate02a.move_direction(intChoiceAxisNo)
        AxDChart1.PlotChart(data)
    End Sub
End Class
