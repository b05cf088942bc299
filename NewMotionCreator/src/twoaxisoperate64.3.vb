' Runs a form that operates two axes of a PCI-8164 card side by side, panel 1 on intChoiceAxisNo1
' and panel 2 on intChoiceAxisNo2. DisplayData copies each axis's stored move settings from the
' per-axis arrays into its panel, and the TextChanged and CheckedChanged handlers write user edits
' back into the same arrays by the same axis index. Timer1_Tick polls the card for both axes' I/O
' status, signed speed and command position, and plots the two speeds. It also re-enables a
' panel's controls once a non-repeating move on that axis is reported done. The reset and servo-on
' logic buttons call the card at once for their panel's axis, and every event handler except the
' reset buttons does nothing until the form reports IsLoaded.
Option Strict Off
Option Explicit On
Imports VB = Microsoft.VisualBasic
Partial Friend Class twoaxisoperate64
	Inherits System.Windows.Forms.Form
	
    ''' <summary>
    ''' Indexed by axis number, 0 to 48. A nonzero entry selects the logic-1 button of that axis's
    ''' panel in DisplayData.
    ''' </summary>
    Public SVON_logic(48) As Integer
    ''' <summary>
    ''' Indexed by axis number. DisplayData shows one thousandth of the stored value, so 2500
    ''' appears as 2.5.
    ''' </summary>
    Public Single_axis_move_delay(48) As Double


	''' <summary>
	''' Guard set for the length of one poll in Timer1_Tick. A tick that finds it already True
	''' returns at once.
	''' </summary>
	Dim timer1go As Boolean
	''' <summary>
	''' Two-slot buffer handed to DChart1.PlotCharts: slot 0 holds panel 1's signed speed and slot 1
	''' holds panel 2's.
	''' </summary>
	Dim velcityarray(1) As Double

    Public WithEvents Command_Position_1 As System.Windows.Forms.TextBox
	Public WithEvents Frame9 As System.Windows.Forms.GroupBox
    Public WithEvents Command_Position_2 As System.Windows.Forms.TextBox
    Public WithEvents Frame2 As System.Windows.Forms.GroupBox
    Public WithEvents Label21 As System.Windows.Forms.Label
    Public WithEvents Label20 As System.Windows.Forms.Label
    Public WithEvents Distance2 As System.Windows.Forms.TextBox
    Public WithEvents Repeat_Mode_ON_2 As System.Windows.Forms.RadioButton
    Public WithEvents Repeat_Mode_OFF_2 As System.Windows.Forms.RadioButton
    Public WithEvents Start_Velocity_2 As System.Windows.Forms.TextBox
    Public WithEvents T_Acceleration_2 As System.Windows.Forms.TextBox
    Public WithEvents T_Deceleration_2 As System.Windows.Forms.TextBox
    Public WithEvents DBoolean8 As AxBelbeLia.AxDBoolean
    Public WithEvents DBoolean5 As AxBelbeLia.AxDBoolean
    Public WithEvents Distance1 As System.Windows.Forms.TextBox
    Public WithEvents T_Deceleration_1 As System.Windows.Forms.TextBox
    Public WithEvents T_Acceleration_1 As System.Windows.Forms.TextBox
    Public WithEvents Start_Velocity_1 As System.Windows.Forms.TextBox
    Public WithEvents Repeat_Mode_ON_1 As System.Windows.Forms.RadioButton
    Public WithEvents Repeat_Mode_OFF_1 As System.Windows.Forms.RadioButton
    Public WithEvents S_Deceleration_1 As System.Windows.Forms.TextBox
    Public WithEvents S_Acceleration_1 As System.Windows.Forms.TextBox
    Public WithEvents Vel_S_Curve_1 As System.Windows.Forms.RadioButton
    Public WithEvents Vel_T_Curve_1 As System.Windows.Forms.RadioButton
    Public WithEvents Vel_S_Curve_2 As System.Windows.Forms.RadioButton
    Public WithEvents Vel_T_Curve_2 As System.Windows.Forms.RadioButton
    Public WithEvents S_Acceleration_2 As System.Windows.Forms.TextBox
    Public WithEvents S_Deceleration_2 As System.Windows.Forms.TextBox
    Public WithEvents Move_Delay_1 As System.Windows.Forms.TextBox
    Public WithEvents Move_Delay_2 As System.Windows.Forms.TextBox
    Public WithEvents Show_Vel_1 As System.Windows.Forms.TextBox
    Public WithEvents Show_Vel_2 As System.Windows.Forms.TextBox
	Public WithEvents DChart1 As AxDBGRAPHLib.AxDChart
    Public WithEvents Position1_1 As System.Windows.Forms.TextBox
    Public WithEvents Position1_2 As System.Windows.Forms.TextBox
    Public WithEvents Position2_1 As System.Windows.Forms.TextBox
    Public WithEvents Position2_2 As System.Windows.Forms.TextBox
    Public WithEvents Button1 As System.Windows.Forms.Button
    Public WithEvents Button2 As System.Windows.Forms.Button
    Public WithEvents grp_SVON_logic_A_1 As System.Windows.Forms.RadioButton
    Public WithEvents grp_SVON_logic_A_0 As System.Windows.Forms.RadioButton
    Public WithEvents grp_SVON_logic_B_1 As System.Windows.Forms.RadioButton
    Public WithEvents grp_SVON_logic_B_0 As System.Windows.Forms.RadioButton

	''' <summary>
	''' Periodic poll of both axes that refreshes the indicators, speed boxes, chart and command
	''' positions. It also ends the locked state of a panel whose single move has finished.
	''' </summary>
	Private Sub Timer1_Tick(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Timer1.Tick
		On Error GoTo merror
        ' For any other ChoiceCardType the tick falls through to Exit Sub and touches nothing.
        If ChoiceCardType = "PCI-8164" Then
            ' The tick does nothing unless IsLoaded is True.
            If Not Me.IsLoaded Then
                Exit Sub
            End If
            Dim Cpos As Integer
            Dim ioStatus As Integer
            Dim i As Integer
            Dim AxisVelocity As Double
            If Not (timer1go) Then
                timer1go = True
                ' Each masked bit of the status word goes to the indicator state of the same name.
                ' SetState receives the masked value itself, so a set &H10 bit passes 16, not 1.
                PCI_8164.B_8164_get_io_status(intChoiceAxisNo1, ioStatus)
                DBoolean5.SetState([tagDBoolean].INP_ALM, ioStatus And &H1)
                DBoolean5.SetState([tagDBoolean].INP_PEL, ioStatus And &H2)
                DBoolean5.SetState([tagDBoolean].INP_MEL, ioStatus And &H4)
                DBoolean5.SetState([tagDBoolean].INP_ORG, ioStatus And &H10)
                DBoolean5.SetState([tagDBoolean].INP_SD, ioStatus And &H100)
                DBoolean5.SetState([tagDBoolean].INP_INP, ioStatus And &H200)
                DBoolean5.SetState([tagDBoolean].INP_ERC, ioStatus And &H800)
                DBoolean5.SetState([tagDBoolean].EXP_RDY, ioStatus And &H1000)

                PCI_8164.B_8164_get_io_status(intChoiceAxisNo2, ioStatus)
                DBoolean8.SetState([tagDBoolean].INP_ALM, ioStatus And &H1)
                DBoolean8.SetState([tagDBoolean].INP_PEL, ioStatus And &H2)
                DBoolean8.SetState([tagDBoolean].INP_MEL, ioStatus And &H4)
                DBoolean8.SetState([tagDBoolean].INP_ORG, ioStatus And &H10)
                DBoolean8.SetState([tagDBoolean].INP_SD, ioStatus And &H100)
                DBoolean8.SetState([tagDBoolean].INP_INP, ioStatus And &H200)
                DBoolean8.SetState([tagDBoolean].INP_ERC, ioStatus And &H800)
                DBoolean8.SetState([tagDBoolean].EXP_RDY, ioStatus And &H1000)

                PCI_8164.B_8164_get_current_speed(intChoiceAxisNo1, AxisVelocity)
                ' The card's speed is multiplied by move_direction for the axis, so a speed of
                ' 1000 with a direction of -1 is shown and plotted as -1000.
                velcityarray(0) = AxisVelocity * move_direction(intChoiceAxisNo1) ' Velocity 
                Show_Vel_1.Text = CStr(velcityarray(0))
                PCI_8164.B_8164_get_current_speed(intChoiceAxisNo2, AxisVelocity)
                velcityarray(1) = AxisVelocity * move_direction(intChoiceAxisNo2) ' Velocity 
                Show_Vel_2.Text = CStr(velcityarray(1))
                ' Plots both slots in one call, so the two axes' speeds share one chart update per
                ' tick.
                DChart1.PlotCharts(velcityarray, 2)


                PCI_8164.B_8164_get_command(intChoiceAxisNo1, Cpos)
                ' Str puts a leading space before non-negative numbers, so a position of 500
                ' displays as " 500".
                Command_Position_1.Text = Str(Cpos)
                PCI_8164.B_8164_get_command(intChoiceAxisNo2, Cpos)
                Command_Position_2.Text = Str(Cpos)

                ' The test needs Frame6 to be disabled, and the block enables it. It therefore
                ' passes once per finished move, and later ticks leave the controls alone.
                ' Next_Axis_1 is re-enabled only when cbo_Operation_Mode is at index 0.
                If Repeat_Mode_OFF_1.Checked = True And B_8164_motion_done(intChoiceAxisNo1) = 0 And Not (Frame6.Enabled) Then
                    Next_Card_1.Enabled = True
                    If (cbo_Operation_Mode.SelectedIndex = 0) Then
                        Next_Axis_1.Enabled = True
                    End If
                    Frame6.Enabled = True
                    cmd_GO_UP_1.Enabled = True
                    cmd_GO_DOWN_1.Enabled = True
                    cbo_Operation_Mode.Enabled = True
                    Save_Config.Enabled = True
                    Close_Renamed.Enabled = True

                End If
                ' Same release for panel 2. Here Next_Axis_2 is re-enabled whatever the operation
                ' mode.
                If Repeat_Mode_OFF_2.Checked = True And B_8164_motion_done(intChoiceAxisNo2) = 0 And Not (Frame8.Enabled) Then
                    Next_Card_2.Enabled = True
                    Next_Axis_2.Enabled = True
                    Frame8.Enabled = True
                    cmd_GO_UP_2.Enabled = True
                    cmd_GO_DOWN_2.Enabled = True
                    cbo_Operation_Mode.Enabled = True
                    Save_Config.Enabled = True
                    Close_Renamed.Enabled = True

                End If
                ' Clearing the guard lets the next tick poll again.
                timer1go = False
            Else
                Exit Sub
            End If
        End If
		Exit Sub
' Any error during the poll lands here. Clearing the guard matters, because a flag left True would
' make every later tick exit without polling.
merror: 
		timer1go = False
	End Sub
	
	
	''' <summary>
	''' Fills both panels from the per-axis arrays, first for intChoiceAxisNo1 and then for
	''' intChoiceAxisNo2. It then titles the frames, labels and reset buttons with the chosen card
	''' and axis numbers. Setting Checked here raises the CheckedChanged handlers below, which write
	''' repeat mode back and send servo logic to the card once the form is loaded.
	''' </summary>
	Private Sub DisplayData()
		Dim i As Short
		
		' A nonzero stored mode counts as True and selects the repeat-on button. Both buttons are
		' set explicitly, so the pair always ends with exactly one checked.
		If Single_axis_move_repeat_mode(intChoiceAxisNo1) Then
			Repeat_Mode_ON_1.Checked = True
			Repeat_Mode_OFF_1.Checked = False
		Else
			Repeat_Mode_ON_1.Checked = False
			Repeat_Mode_OFF_1.Checked = True
		End If
		
		' A nonzero profile selects the S-curve button, and 0 selects the T-curve one.
		If Single_axis_move_profile(intChoiceAxisNo1) Then
			Vel_S_Curve_1.Checked = True
			Vel_T_Curve_1.Checked = False
		Else
			Vel_S_Curve_1.Checked = False
			Vel_T_Curve_1.Checked = True
		End If
		
		If SVON_logic(intChoiceAxisNo1) Then
			grp_SVON_logic_A_1.Checked = True
			grp_SVON_logic_A_0.Checked = False
		Else
			grp_SVON_logic_A_1.Checked = False
			grp_SVON_logic_A_0.Checked = True
		End If
		
		
		Distance1.Text = Str(Single_axis_move_position_rel(intChoiceAxisNo1))
		Position1_1.Text = Str(Single_axis_move_position_abs1(intChoiceAxisNo1))
		Position1_2.Text = Str(Single_axis_move_position_abs2(intChoiceAxisNo1))
		Start_Velocity_1.Text = Str(Single_axis_move_speed_min(intChoiceAxisNo1))
		Maximum_Velocity_1.Text = Str(Single_axis_move_speed_max(intChoiceAxisNo1))
		T_Acceleration_1.Text = Str(Single_axis_move_time_acc(intChoiceAxisNo1))
		T_Deceleration_1.Text = Str(Single_axis_move_time_dec(intChoiceAxisNo1))
		S_Acceleration_1.Text = Str(Single_axis_move_s_vsacc(intChoiceAxisNo1))
		S_Deceleration_1.Text = Str(Single_axis_move_s_vsdec(intChoiceAxisNo1))
		Move_Delay_1.Text = Str(Single_axis_move_delay(intChoiceAxisNo1) / 1000)
		' The S-curve acceleration and deceleration boxes are editable only when the profile is
		' nonzero, matching the curve button chosen above.
		If Single_axis_move_profile(intChoiceAxisNo1) = 0 Then
			S_Acceleration_1.Enabled = False
			S_Deceleration_1.Enabled = False
		Else
			S_Acceleration_1.Enabled = True
			S_Deceleration_1.Enabled = True
		End If

		If Single_axis_move_repeat_mode(intChoiceAxisNo2) Then
			Repeat_Mode_ON_2.Checked = True
			Repeat_Mode_OFF_2.Checked = False
		Else
			Repeat_Mode_ON_2.Checked = False
			Repeat_Mode_OFF_2.Checked = True
		End If
		
		If Single_axis_move_profile(intChoiceAxisNo2) Then
			Vel_S_Curve_2.Checked = True
			Vel_T_Curve_2.Checked = False
		Else
			Vel_S_Curve_2.Checked = False
			Vel_T_Curve_2.Checked = True
		End If
		
		If SVON_logic(intChoiceAxisNo2) Then
			grp_SVON_logic_B_1.Checked = True
			grp_SVON_logic_B_0.Checked = False
		Else
			grp_SVON_logic_B_1.Checked = False
			grp_SVON_logic_B_0.Checked = True
		End If
		
		
		Distance2.Text = Str(Single_axis_move_position_rel(intChoiceAxisNo2))
		Position2_1.Text = Str(Single_axis_move_position_abs1(intChoiceAxisNo2))
		Position2_2.Text = Str(Single_axis_move_position_abs2(intChoiceAxisNo2))
		Start_Velocity_2.Text = Str(Single_axis_move_speed_min(intChoiceAxisNo2))
		Maximum_Velocity_2.Text = Str(Single_axis_move_speed_max(intChoiceAxisNo2))
		T_Acceleration_2.Text = Str(Single_axis_move_time_acc(intChoiceAxisNo2))
		T_Deceleration_2.Text = Str(Single_axis_move_time_dec(intChoiceAxisNo2))
		S_Acceleration_2.Text = Str(Single_axis_move_s_vsacc(intChoiceAxisNo2))
		S_Deceleration_2.Text = Str(Single_axis_move_s_vsdec(intChoiceAxisNo2))
		Move_Delay_2.Text = Str(Single_axis_move_delay(intChoiceAxisNo2) / 1000)
		If Single_axis_move_profile(intChoiceAxisNo2) = 0 Then
			S_Acceleration_2.Enabled = False
			S_Deceleration_2.Enabled = False
		Else
			S_Acceleration_2.Enabled = True
			S_Deceleration_2.Enabled = True
		End If
		
		' For example, card 0 with axis 3 titles the frame "Card 0 Axis 3".
		Frame6.Text = "Card " & CStr(intChoiceCardNo1) & " Axis " & CStr(intChoiceAxisNo1)
		Frame8.Text = "Card " & CStr(intChoiceCardNo2) & " Axis " & CStr(intChoiceAxisNo2)
		
		' The button reads "Axis3 Reset" with no space, while the label reads "Axis 3:".
		Button1.Text = "Axis" & CStr(intChoiceAxisNo1) & " Reset"
		Button2.Text = "Axis" & CStr(intChoiceAxisNo2) & " Reset"
		Label20.Text = "Axis " & CStr(intChoiceAxisNo1) & ":"
		Label21.Text = "Axis " & CStr(intChoiceAxisNo2) & ":"
		Frame9.Text = "Axis " & CStr(intChoiceAxisNo1)
		Frame2.Text = "Axis " & CStr(intChoiceAxisNo2)
		
	End Sub
	
	''' <summary>
	''' Stores panel 1's start velocity for its axis. Text that CDbl cannot convert, an empty box
	''' included, shows the message instead and leaves the stored value unchanged.
	''' </summary>
	Private Sub Start_Velocity_1_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Start_Velocity_1.TextChanged
		
		' The handler acts only while IsLoaded is True.
		If Not Me.IsLoaded Then
			Exit Sub
		End If
		
		On Error GoTo PROC_ERR
		
		' While para_flag is 1, edits are not written back to the arrays.
		If para_flag = 1 Then
			Exit Sub
		End If
		
        Single_axis_move_speed_min(intChoiceAxisNo1) = CDbl(Start_Velocity_1.Text)
		
		
		Exit Sub
PROC_ERR: 
        MsgBox("Float Number required ")
	End Sub
	
	''' <summary>
	''' Stores panel 1's maximum velocity and rescales the chart to the larger of the two panels'
	''' maxima.
	''' </summary>
	Private Sub Maximum_Velocity_1_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Maximum_Velocity_1.TextChanged
		
		If Not Me.IsLoaded Then
			Exit Sub
		End If
		
		On Error GoTo PROC_ERR
		
		If para_flag = 1 Then
			Exit Sub
		End If
		
        Single_axis_move_speed_max(intChoiceAxisNo1) = CDbl(Maximum_Velocity_1.Text)
		
		' With 5000 in panel 1 and 3000 in panel 2, the chart is scaled by 5000. The value is
		' stored before this comparison, so non-numeric text in panel 2's box still shows the
		' message after panel 1's value is saved.
		If CDbl(Maximum_Velocity_1.Text) > CDbl(Maximum_Velocity_2.Text) Then
			DChartMaxMin(Single_axis_move_speed_max(intChoiceAxisNo1))
		Else
			DChartMaxMin(Single_axis_move_speed_max(intChoiceAxisNo2))
		End If
		
		
		Exit Sub
PROC_ERR: 
        MsgBox("Float Number required ")
	End Sub
	
	Private Sub Distance21_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs)
		
		If Not Me.IsLoaded Then
			Exit Sub
		End If
		
		On Error GoTo PROC_ERR
		
		If para_flag = 1 Then
			Exit Sub
		End If
		
		
		Exit Sub
PROC_ERR: 
        MsgBox("Float Number required ")
	End Sub
	
	Private Sub T_Deceleration_1_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles T_Deceleration_1.TextChanged
		
		If Not Me.IsLoaded Then
			Exit Sub
		End If
		
		On Error GoTo PROC_ERR
		
		If para_flag = 1 Then
			Exit Sub
		End If
		
        Single_axis_move_time_dec(intChoiceAxisNo1) = CDbl(T_Deceleration_1.Text)
		
		
		Exit Sub
PROC_ERR: 
        MsgBox("Float Number required ")
	End Sub
	
	Private Sub T_Acceleration_1_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles T_Acceleration_1.TextChanged
		
		If Not Me.IsLoaded Then
			Exit Sub
		End If
		
		On Error GoTo PROC_ERR
		
		If para_flag = 1 Then
			Exit Sub
		End If
		
        Single_axis_move_time_acc(intChoiceAxisNo1) = CDbl(T_Acceleration_1.Text)
		
		
		Exit Sub
PROC_ERR: 
        MsgBox("Float Number required ")
	End Sub
	
	''' <summary>
	''' Runs when the button is unchecked as well as when it is checked. Only the newly checked one
	''' stores a mode, so a switch between the pair writes once.
	''' </summary>
	Private Sub Repeat_Mode_OFF_1_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Repeat_Mode_OFF_1.CheckedChanged
		
		If Not DefInstance.IsLoaded Then
			Exit Sub
		End If
		
        ' sender is late-bound here (Option Strict Off). Only the button that became checked
        ' stores 0 and notifies ChoiceAxisNo1_DataChanged.
        If sender.Checked Then
            Single_axis_move_repeat_mode(intChoiceAxisNo1) = 0
            ChoiceAxisNo1_DataChanged()
        End If
		
	End Sub
	
	''' <summary>
	''' The repeat-on counterpart for panel 1, storing 1 for the axis.
	''' </summary>
	Private Sub Repeat_Mode_ON_1_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Repeat_Mode_ON_1.CheckedChanged
		
		If Not DefInstance.IsLoaded Then
			Exit Sub
		End If
		
        If sender.Checked Then
            Single_axis_move_repeat_mode(intChoiceAxisNo1) = 1
            ChoiceAxisNo1_DataChanged()
        End If
		
	End Sub
	
	Private Sub Start_Velocity_2_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Start_Velocity_2.TextChanged
		
		If Not Me.IsLoaded Then
			Exit Sub
		End If
		
		On Error GoTo PROC_ERR
		
		If para_flag = 1 Then
			Exit Sub
		End If
		
        Single_axis_move_speed_min(intChoiceAxisNo2) = CDbl(Start_Velocity_2.Text)
		
		
		Exit Sub
PROC_ERR: 
        MsgBox("Float Number required ")
	End Sub
	
	''' <summary>
	''' Mirrors the panel 1 handler. It stores panel 2's maximum and rescales the chart by whichever
	''' panel's maximum is larger, and a tie chooses panel 2's.
	''' </summary>
	Private Sub Maximum_Velocity_2_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Maximum_Velocity_2.TextChanged
		
		If Not Me.IsLoaded Then
			Exit Sub
		End If
		
		On Error GoTo PROC_ERR
		
		If para_flag = 1 Then
			Exit Sub
		End If
		
        Single_axis_move_speed_max(intChoiceAxisNo2) = CDbl(Maximum_Velocity_2.Text)
		
		If CDbl(Maximum_Velocity_1.Text) > CDbl(Maximum_Velocity_2.Text) Then
			DChartMaxMin(Single_axis_move_speed_max(intChoiceAxisNo1))
		Else
			DChartMaxMin(Single_axis_move_speed_max(intChoiceAxisNo2))
		End If
		
		
		Exit Sub
PROC_ERR: 
        MsgBox("Float Number required ")
	End Sub
	
	Private Sub T_Acceleration_2_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles T_Acceleration_2.TextChanged
		
		If Not Me.IsLoaded Then
			Exit Sub
		End If
		
		On Error GoTo PROC_ERR
		
		If para_flag = 1 Then
			Exit Sub
		End If
		
        Single_axis_move_time_acc(intChoiceAxisNo2) = CDbl(T_Acceleration_2.Text)
		
		
		Exit Sub
PROC_ERR: 
        MsgBox("Float Number required ")
	End Sub
	
	Private Sub T_Deceleration_2_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles T_Deceleration_2.TextChanged
		
		If Not Me.IsLoaded Then
			Exit Sub
		End If
		
		On Error GoTo PROC_ERR
		
		If para_flag = 1 Then
			Exit Sub
		End If
		
        Single_axis_move_time_dec(intChoiceAxisNo2) = CDbl(T_Deceleration_2.Text)
		
		
		Exit Sub
PROC_ERR: 
        MsgBox("Float Number required ")
	End Sub
	
	''' <summary>
	''' The panel 2 repeat-off counterpart, which notifies ChoiceAxisNo2_DataChanged instead.
	''' </summary>
	Private Sub Repeat_Mode_OFF_2_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Repeat_Mode_OFF_2.CheckedChanged
		
		If Not DefInstance.IsLoaded Then
			Exit Sub
		End If
		
        If sender.Checked Then
            Single_axis_move_repeat_mode(intChoiceAxisNo2) = 0
            ChoiceAxisNo2_DataChanged()
        End If
		
	End Sub
	
	Private Sub Repeat_Mode_ON_2_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Repeat_Mode_ON_2.CheckedChanged
		
		If Not DefInstance.IsLoaded Then
			Exit Sub
		End If
		
        If sender.Checked Then
            Single_axis_move_repeat_mode(intChoiceAxisNo2) = 1
            ChoiceAxisNo2_DataChanged()
        End If
		
	End Sub
	' AxisN Reset: position, command, error counter and target of that panel's axis back to 0,
	' as fouraxisoperate64 does it.
	Private Sub Button1_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Button1.Click, Button2.Click
		' Button1 maps to panel 1's axis. Any other sender, which here can only be Button2, maps
		' to panel 2's axis.
		Dim axis As Integer = IIf(eventSender Is Button1, intChoiceAxisNo1, intChoiceAxisNo2)
		Call PCI_8164.B_8164_set_position(axis, 0)
		Call PCI_8164.B_8164_set_command(axis, 0)
		Call PCI_8164.B_8164_reset_error_counter(axis)
		Call PCI_8164.B_8164_reset_target_pos(axis, 0)
	End Sub
	
	' Servo On Low/High (grp_SVON_logic_<panel A or B>_<logic>): the newly checked button's logic
	' goes to the card at once.
	Private Sub grp_SVON_logic_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles grp_SVON_logic_A_0.CheckedChanged, grp_SVON_logic_A_1.CheckedChanged, grp_SVON_logic_B_0.CheckedChanged, grp_SVON_logic_B_1.CheckedChanged
		' Unlike the text handlers, this handler does not consult para_flag, so checks set by
		' DisplayData are sent to the card as well.
		If DefInstance.IsLoaded = False Then Exit Sub
		If sender.Checked Then
			' The logic is read from fixed positions in the control name: in "grp_SVON_logic_B_1",
			' character 16 is "B", giving panel 2's axis, and character 18 is "1", giving logic 1.
			' Renaming these buttons would change both results.
			Dim axis As Integer = IIf(Mid(sender.Name, 16, 1) = "A", intChoiceAxisNo1, intChoiceAxisNo2)
			SVON_logic(axis) = CInt(Mid(sender.Name, 18, 1))
			' Stores the logic for the axis first, so DisplayData shows the same choice the card
			' was given.
			Call PCI_8164.B_8164_set_servo(axis, SVON_logic(axis))
		End If
	End Sub
End Class
