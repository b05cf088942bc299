' Form that edits interpolation parameters for a pair of axes on the last PCI-8102 card and traces
' their motion on an XY graph. Load picks the card and both axes, loads stored settings and fills
' the text boxes while para_flag is 1, so the TextChanged handlers do not parse that fill back.
' Those handlers parse each box into shared per-axis arrays or centre values. A timer polls both
' axes' speed and command position, plots the positions, and re-enables the controls once the
' first axis reports done. The text handlers do nothing until loading sets IsLoaded on the shared
' DefInstance.
Option Strict Off
Option Explicit On
Partial Friend Class XYInterpolation02
	Inherits System.Windows.Forms.Form
	Public WithEvents Text17 As System.Windows.Forms.TextBox
	Public WithEvents cbo_Operation_Mode_1 As System.Windows.Forms.ComboBox
	Public WithEvents Frame3 As System.Windows.Forms.GroupBox
	Public WithEvents Text25 As System.Windows.Forms.TextBox
	Public WithEvents Text24 As System.Windows.Forms.TextBox
	Public WithEvents T_Deceleration As System.Windows.Forms.TextBox
	Public WithEvents T_Acceleration As System.Windows.Forms.TextBox
	Public WithEvents Frame2 As System.Windows.Forms.GroupBox
	Public WithEvents Text22 As System.Windows.Forms.TextBox
	Public WithEvents Text21 As System.Windows.Forms.TextBox
	Public WithEvents Start_Velocity As System.Windows.Forms.TextBox
	Public WithEvents Frame1 As System.Windows.Forms.GroupBox
	Public WithEvents Text19 As System.Windows.Forms.TextBox
	Public WithEvents Text18 As System.Windows.Forms.TextBox
	Public WithEvents Pos_Center_Y As System.Windows.Forms.TextBox
	Public WithEvents Pos_Center_X As System.Windows.Forms.TextBox
	
	''' <summary>
	''' Returns the single shared form, building a new one when none exists or the last was
	''' disposed; m_InitializingDefInstance is true only while that constructor runs.
	''' </summary>
	Public Shared Property DefInstance() As XYInterpolation02
		Get
			If m_vb6FormDefInstance Is Nothing OrElse m_vb6FormDefInstance.IsDisposed Then
				m_InitializingDefInstance = True
				m_vb6FormDefInstance = New XYInterpolation02()
				m_InitializingDefInstance = False
			End If
			DefInstance = m_vb6FormDefInstance
		End Get
		Set(ByVal Value As XYInterpolation02)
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
	
	Private Sub cbo_Operation_Mode_1_SelectedIndexChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cbo_Operation_Mode_1.SelectedIndexChanged
		Dim Index As Integer = cbo_Operation_Mode_1.SelectedIndex
	End Sub
	
	
	Private Sub Command9_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs)
		
		On Error GoTo errhandler
		DXYGraph1.ClearPlots()
errhandler: 
		
	End Sub
	
	Private Sub xygraph_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Load
		
		cbo_Operation_Mode.SelectedIndex = 0 'absolute move
		Me.cbo_Operation_Mode_1.SelectedIndex = 0  'T curve
		
		' The last card is chosen, with two axes per card: card n drives axes 2n and 2n+1, so axis
		' 2 is always the odd partner of axis 1.
		intChoiceCardNo1 = MAX_CARDS_PCI_8102 - 1
		intChoiceAxisNo1 = (MAX_CARDS_PCI_8102 - 1) * 2
		
		intChoiceCardNo2 = MAX_CARDS_PCI_8102 - 1
		intChoiceAxisNo2 = (MAX_CARDS_PCI_8102 - 1) * 2 + 1
		
		Load_Config02()
		
		' para_flag 1 makes the TextChanged handlers return early while DisplayData writes into
		' the boxes; it must be reset to 0 afterwards, or user edits would be ignored.
		para_flag = 1
		DisplayData()
		Check_Graph_XYMaxMin(0)
		para_flag = 0
		' Set last, so handlers that check IsLoaded stay inactive for the whole load sequence.
		DefInstance.IsLoaded = True
	End Sub
	
	Private Sub T_Acceleration_TextChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles T_Acceleration.TextChanged
		
		If DefInstance.IsLoaded = False Then Exit Sub
		
		On Error GoTo errhandler
		If para_flag = 1 Then Exit Sub
		' Times and speeds are stored only at axis 1's index; empty or non-numeric text makes CDbl
		' fail and shows the message, leaving the stored value unchanged.
		Single_axis_move_time_acc(intChoiceAxisNo1) = CDbl(T_Acceleration.Text)
		Exit Sub
errhandler: 
		MsgBox("Float Number required ")
		
	End Sub
	
	Private Sub T_Deceleration_TextChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles T_Deceleration.TextChanged
		
		If DefInstance.IsLoaded = False Then Exit Sub
		
		On Error GoTo errhandler
		If para_flag = 1 Then Exit Sub
		Single_axis_move_time_dec(intChoiceAxisNo1) = CDbl(T_Deceleration.Text)
		Exit Sub
errhandler: 
		MsgBox("Float Number required ")
		
	End Sub
	
	Private Sub Pos_Center_X_TextChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Pos_Center_X.TextChanged
		
		If DefInstance.IsLoaded = False Then Exit Sub
		
		On Error GoTo errhandler
		If para_flag = 1 Then Exit Sub
		' The interpolation centre is kept in shared values rather than per-axis arrays.
		dblCenterX = CDbl(Pos_Center_X.Text)
		Exit Sub
errhandler: 
		MsgBox("Float Number required ")
		
	End Sub
	
	Private Sub Pos_Center_Y_TextChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Pos_Center_Y.TextChanged
		
		If DefInstance.IsLoaded = False Then Exit Sub
		
		On Error GoTo errhandler
		If para_flag = 1 Then Exit Sub
		dblCenterY = CDbl(Pos_Center_Y.Text)
		Exit Sub
errhandler: 
		MsgBox("Float Number required ")
		
	End Sub
	
	Private Sub Start_Velocity_TextChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Start_Velocity.TextChanged
		
		If DefInstance.IsLoaded = False Then Exit Sub
		
		On Error GoTo errhandler
		If para_flag = 1 Then Exit Sub
		Single_axis_move_speed_min(intChoiceAxisNo1) = CDbl(Start_Velocity.Text)
		Exit Sub
errhandler: 
		MsgBox("Float Number required ")
		
	End Sub
	
	Private Sub Maximum_Velocity_TextChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Maximum_Velocity.TextChanged
		
		If DefInstance.IsLoaded = False Then Exit Sub
		
		On Error GoTo errhandler
		If para_flag = 1 Then Exit Sub
		Single_axis_move_speed_max(intChoiceAxisNo1) = CDbl(Maximum_Velocity.Text)
		Exit Sub
errhandler: 
		MsgBox("Float Number required ")
		
	End Sub
	
	Private Sub Timer1_Tick(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Timer1.Tick
		
		On Error GoTo errhandler
		If (ChoiceCardType = "PCI-8102") Then
			
			If DefInstance.IsLoaded = False Then Exit Sub
			If bolInRWData = True Then Exit Sub
			
			Dim tempcur_vel As Double
			Dim temp_pos As Integer
			' timer1go stops a tick from starting while another is still reading the card; the
			' error handler clears it too, or one failure would block all later polling.
			If timer1go = True Then Exit Sub
			timer1go = True
			B_8102_get_current_speed(CShort(intChoiceAxisNo1), tempcur_vel)
			' The speed is multiplied by move_direction to give it the axis's sign.
			velcityarray(0) = tempcur_vel * move_direction(intChoiceAxisNo1)
			Show_Vel_1.Text = CStr(velcityarray(0))
			
			'get axis2 current speed
			B_8102_get_current_speed(CShort(intChoiceAxisNo2), tempcur_vel)
			velcityarray(1) = tempcur_vel * move_direction(intChoiceAxisNo2)
			Show_Vel_2.Text = CStr(velcityarray(1))
			
			'get axis1 current command pos
			B_8102_get_command(CShort(intChoiceAxisNo1), temp_pos)
			Command_Position_1.Text = Str(temp_pos)
			' velcityarray is reused: the speeds shown above are replaced by command positions, so
			' the plotted point is position scaled by 1/1000, e.g. positions 5000 and -2000 plot
			' at (5, -2).
			velcityarray(0) = temp_pos
			
			'get axis2 current command pos
			B_8102_get_command(CShort(intChoiceAxisNo2), temp_pos)
			Command_Position_2.Text = Str(temp_pos)
			velcityarray(1) = temp_pos
			
			'plot the graph
			varx = velcityarray(0)
			vary = velcityarray(1)
			DXYGraph1.AppendXY(velcityarray(0) / 1000, velcityarray(1) / 1000, 1)
			'check for motion done
			If B_8102_motion_done(CShort(intChoiceAxisNo1)) = 0 And cbo_Operation_Mode.Enabled = False Then
				cbo_Operation_Mode.Enabled = True
				cbo_Operation_Mode_1.Enabled = True
				cmd_GO_UP.Enabled = True
				cmd_GO_DOWN.Enabled = True
				GroupBox1.Enabled = True
				GroupBox2.Enabled = True
				GroupBox3.Enabled = True
				GroupBox5.Enabled = True
				Frame1.Enabled = True
				Frame2.Enabled = True
				Frame3.Enabled = True
				Next_Card.Enabled = True
				Save_Config.Enabled = True
				Close_Renamed.Enabled = True
			End If
			timer1go = False
		End If
		Exit Sub
errhandler: 
		timer1go = False
	End Sub
End Class
