' Configures and monitors an interpolated two-axis move on one motion card. On load the form picks
' the first two axes of the last card index and loads the configuration. It fills the text boxes
' while para_flag keeps their change handlers from writing back. After that, each edited box is
' parsed into a shared per-axis or center-point variable, and a message is shown if parsing fails.
' A timer polls both axes for speed and command position, shows them, plots the positions on the
' XY graph and re-enables the input controls once the first axis reports done.
Option Strict Off
Option Explicit On
Imports VB = Microsoft.VisualBasic
Partial Friend Class XYInterpolation64
	Inherits System.Windows.Forms.Form

	Public WithEvents Text18 As System.Windows.Forms.TextBox
	Public WithEvents Text17 As System.Windows.Forms.TextBox
	Public WithEvents Text25 As System.Windows.Forms.TextBox
	Public WithEvents Text19 As System.Windows.Forms.TextBox
	Public WithEvents Text24 As System.Windows.Forms.TextBox
	Public WithEvents Text21 As System.Windows.Forms.TextBox
	Public WithEvents Text22 As System.Windows.Forms.TextBox

	''' <summary>
	''' Returns one shared instance. It creates a new form when none exists or the previous one was
	''' disposed, so code that reaches the form after it was closed gets a fresh one.
	''' m_InitializingDefInstance is true only while the constructor runs.
	''' </summary>
	Public Shared Property DefInstance() As XYInterpolation64
		Get
			If m_vb6FormDefInstance Is Nothing OrElse m_vb6FormDefInstance.IsDisposed Then
				m_InitializingDefInstance = True
				m_vb6FormDefInstance = New XYInterpolation64()
				m_InitializingDefInstance = False
			End If
			DefInstance = m_vb6FormDefInstance
		End Get
		Set(ByVal Value As XYInterpolation64)
			m_vb6FormDefInstance = Value
		End Set
	End Property

	''' <summary>
	''' Set only at the end of the Load handler. Until then the change handlers and the timer return
	''' early, so the initial filling of the controls stores nothing.
	''' </summary>
	Public Property IsLoaded() As Boolean
		Get
			Return m_IsLoaded
		End Get
		Set(ByVal Value As Boolean)
			m_IsLoaded = Value
		End Set
	End Property
	
    Private Sub cbo_Operation_Mode_1_SelectedIndexChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cbo_Operation_Mode_1.SelectedIndexChanged
        Dim index As Integer = cbo_Operation_Mode_1.SelectedIndex

    End Sub

    Private Sub xygraph_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Load
        cbo_Operation_Mode.SelectedIndex = 0
        cbo_Operation_Mode_1.SelectedIndex = 0
        ' Both axes lie on the same card, with four axes per card. For example, a card index of 1
        ' gives axis 4 for the first axis and axis 5 for the second.
        intChoiceCardNo1 = MAX_CARDS_PCI_8164 - 1
        intChoiceAxisNo1 = intChoiceCardNo1 * 4
        intChoiceCardNo2 = MAX_CARDS_PCI_8164 - 1
        intChoiceAxisNo2 = intChoiceCardNo2 * 4 + 1
        Call Load_Config64()
        ' para_flag = 1 makes every TextChanged handler exit while DisplayData writes the loaded
        ' values into the boxes. It is reset once the graph limits are set.
        para_flag = 1
        Call DisplayData()
        Call Check_Graph_XYMaxMin(0)
        para_flag = 0
        DefInstance.IsLoaded = True
    End Sub

    Private Sub T_Acceleration_TextChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles T_Acceleration.TextChanged
        If DefInstance.IsLoaded = False Then Return
        ' Text that CDbl cannot convert, including an empty box, jumps to field1_error. The stored
        ' value keeps its previous content and only a message is shown.
        On Error GoTo field1_error
        If (para_flag = 1) Then Exit Sub
        ' Only the first axis receives the acceleration time, although two axes are plotted.
        Single_axis_move_time_acc(intChoiceAxisNo1) = CDbl(T_Acceleration.Text)
        Exit Sub
field1_error:
        Dim dummy As Short
        dummy = MsgBox("Float Number required ")
    End Sub

    Private Sub T_Deceleration_TextChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles T_Deceleration.TextChanged
        If DefInstance.IsLoaded = False Then Return
        On Error GoTo field1_error
        If (para_flag = 1) Then Exit Sub
        Single_axis_move_time_dec(intChoiceAxisNo1) = CDbl(T_Deceleration.Text)
        Exit Sub
field1_error:
        Dim dummy As Short
        dummy = MsgBox("Float Number required ")
    End Sub

    Private Sub Pos_Center_X_TextChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Pos_Center_X.TextChanged
        If DefInstance.IsLoaded = False Then Return
        On Error GoTo field1_error
        If (para_flag = 1) Then Exit Sub
        ' The center point is held in one shared variable, not per axis.
        dblCenterX = CDbl(Pos_Center_X.Text)
        Exit Sub
field1_error:
        Dim dummy As Short
        dummy = MsgBox("Float Number required ")
    End Sub

    Private Sub Pos_Center_Y_TextChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Pos_Center_Y.TextChanged
        If DefInstance.IsLoaded = False Then Return
        On Error GoTo field1_error
        If (para_flag = 1) Then Exit Sub
        dblCenterY = CDbl(Pos_Center_Y.Text)
        Exit Sub
field1_error:
        Dim dummy As Short
        dummy = MsgBox("Float Number required ")
    End Sub

    Private Sub Start_Velocity_TextChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Start_Velocity.TextChanged
        If DefInstance.IsLoaded = False Then Return
        On Error GoTo field1_error
        If (para_flag = 1) Then Exit Sub
        ' Start velocity, like maximum velocity below, is applied to the first axis only.
        Single_axis_move_speed_min(intChoiceAxisNo1) = CDbl(Start_Velocity.Text)
        Exit Sub
field1_error:
        Dim dummy As Short
        dummy = MsgBox("Float Number required ")
    End Sub

    Private Sub Maximum_Velocity_TextChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Maximum_Velocity.TextChanged
        If DefInstance.IsLoaded = False Then Return
        On Error GoTo field1_error
        If (para_flag = 1) Then Exit Sub
        Single_axis_move_speed_max(intChoiceAxisNo1) = CDbl(Maximum_Velocity.Text)
        Exit Sub
field1_error:
        Dim dummy As Short
        dummy = MsgBox("Float Number required ")
    End Sub
    Private Sub Timer1_Tick(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Timer1.Tick
        Dim Com_position As Integer
        Dim Act_velocity As Double
        On Error GoTo label1
        If ChoiceCardType = "PCI-8164" Then
            If DefInstance.IsLoaded = False Then Return
            ' timer1go stops a new tick from running the body while a previous one has not
            ' finished. It is cleared at the end of the body and in the error path.
            If timer1go = True Then Exit Sub
            timer1go = True
            B_8164_get_current_speed(intChoiceAxisNo1, Act_velocity)
            ' Multiplying by move_direction gives the displayed speed a sign. A reading of 500
            ' with direction -1 shows as -500.
            velcityarray(0) = Act_velocity * move_direction(intChoiceAxisNo1)
            Show_Vel_1.Text = CStr(velcityarray(0))
            B_8164_get_current_speed(intChoiceAxisNo2, Act_velocity)
            velcityarray(1) = Act_velocity * move_direction(intChoiceAxisNo2)
            Show_Vel_2.Text = CStr(velcityarray(1))

            B_8164_get_command(intChoiceAxisNo1, Com_position)
            Command_Position_1.Text = Str(Com_position)
            ' The speed entries are overwritten with command positions, so the graph plots
            ' position, not speed.
            velcityarray(0) = Com_position
            B_8164_get_command(intChoiceAxisNo2, Com_position)
            Command_Position_2.Text = Str(Com_position)
            velcityarray(1) = Com_position

            Dim tempvar As Object = velcityarray
            varx = velcityarray(0)
            vary = velcityarray(1)
            ' Positions are divided by 1000 before plotting, so a command of 25000 appears at 25
            ' on the graph.
            DXYGraph1.AppendXY(CDbl(varx) / 1000, CDbl(vary) / 1000, 1)
            ' Requiring cbo_Operation_Mode to be still disabled limits the re-enabling to the
            ' first tick on which the first axis returns 0, rather than every tick.
            If (B_8164_motion_done(intChoiceAxisNo1) = 0) And (cbo_Operation_Mode.Enabled = False) Then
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
label1:
        ' Clearing the flag here keeps a failed call from blocking all later ticks.
        timer1go = False
    End Sub
End Class
