' Shows and edits motion settings for four chosen axes, and loads a per-axis configuration table.
' DisplayData copies values from the shared per-axis arrays, indexed by intChoiceAxisNo1 to
' intChoiceAxisNo4, into the text boxes and radio buttons. It also relabels frames, buttons and
' labels with the card and axis numbers. The TextChanged and CheckedChanged handlers send edits
' back into the same arrays, but only when DefInstance.IsLoaded is true and para_flag is not 1.
' Load_Config34 fills seventeen 48-entry arrays from a file in WinDir, or fills them with defaults
' when that file is absent.
Option Strict Off
Option Explicit On
Partial Friend Class fouraxisoperate34
	Inherits System.Windows.Forms.Form
	
	Private Sub DisplayData()
		
		' Option Strict Off turns the stored number into a Boolean, so any nonzero value checks
		' ON. The OFF button gets the negation, so exactly one button of each pair ends up
		' checked.
		Repeat_Mode_ON_11.Checked = Repeat_Mode(intChoiceAxisNo1)
		Repeat_Mode_OFF_11.Checked = Not CBool(Repeat_Mode(intChoiceAxisNo1))
		Vel_S_Curve_1.Checked = Curve_Mode(intChoiceAxisNo1)
		Vel_T_Curve_1.Checked = Not CBool(Curve_Mode(intChoiceAxisNo1))
		grp_SVON_logic_A_0.Checked = SVON_State(intChoiceAxisNo1)
		grp_SVON_logic_A_1.Checked = Not CBool(SVON_State(intChoiceAxisNo1))
		
		' Str puts a leading space before non-negative numbers, so 100 shows as " 100". IsNumeric
		' still accepts that text in the handlers. Each assignment raises TextChanged, so unless
		' para_flag is 1 at this point, the handlers write the same value back.
		Distance1.Text = Str(OM_Distance(intChoiceAxisNo1))
		Position1_1.Text = Str(OM_Position1(intChoiceAxisNo1))
		Position1_2.Text = Str(OM_Position2(intChoiceAxisNo1))
		
		Start_Velocity_1.Text = Str(MP_Start_vel(intChoiceAxisNo1))
		' With para_flag not 1, this assignment runs the max-velocity handler before boxes 2 to 4
		' are refreshed. The chart limit is then picked from a mix of new and old texts, and it is
		' recomputed as each later box is set.
		Maximum_Velocity_1.Text = Str(MP_Max_vel(intChoiceAxisNo1))
		T_Acceleration_1.Text = Str(MP_Acceleration(intChoiceAxisNo1))
		T_Deceleration_1.Text = Str(MP_Deceleration(intChoiceAxisNo1))
		S_Acceleration_1.Text = Str(MP_S_Acceleration(intChoiceAxisNo1))
		S_Deceleration_1.Text = Str(MP_S_Deceleration(intChoiceAxisNo1))
		' The box shows the stored delay divided by 1000, so a stored 1500 appears as " 1.5".
		Move_Delay_1.Text = Str(MP_Delay(intChoiceAxisNo1) / 1000)
		If Curve_Mode(intChoiceAxisNo1) = 0 Then
			S_Acceleration_1.Enabled = False
			S_Deceleration_1.Enabled = False
		Else
			S_Acceleration_1.Enabled = True
			S_Deceleration_1.Enabled = True
		End If
		
		'For axis 2
		Repeat_Mode_ON_2.Checked = Repeat_Mode(intChoiceAxisNo2)
		Repeat_Mode_OFF_2.Checked = Not CBool(Repeat_Mode(intChoiceAxisNo2))
		Vel_S_Curve_2.Checked = Curve_Mode(intChoiceAxisNo2)
		Vel_T_Curve_2.Checked = Not CBool(Curve_Mode(intChoiceAxisNo2))
		grp_SVON_logic_B_0.Checked = SVON_State(intChoiceAxisNo2)
		grp_SVON_logic_B_1.Checked = Not CBool(SVON_State(intChoiceAxisNo2))
		
		Distance2.Text = Str(OM_Distance(intChoiceAxisNo2))
		Position2_1.Text = Str(OM_Position1(intChoiceAxisNo2))
		Position2_2.Text = Str(OM_Position2(intChoiceAxisNo2))
		
		Start_Velocity_2.Text = Str(MP_Start_vel(intChoiceAxisNo2))
		Maximum_Velocity_2.Text = Str(MP_Max_vel(intChoiceAxisNo2))
		T_Acceleration_2.Text = Str(MP_Acceleration(intChoiceAxisNo2))
		T_Deceleration_2.Text = Str(MP_Deceleration(intChoiceAxisNo2))
		S_Acceleration_2.Text = Str(MP_S_Acceleration(intChoiceAxisNo2))
		S_Deceleration_2.Text = Str(MP_S_Deceleration(intChoiceAxisNo2))
		Move_Delay_2.Text = Str(MP_Delay(intChoiceAxisNo2) / 1000)
		If Curve_Mode(intChoiceAxisNo2) = 0 Then
			S_Acceleration_2.Enabled = False
			S_Deceleration_2.Enabled = False
		Else
			S_Acceleration_2.Enabled = True
			S_Deceleration_2.Enabled = True
		End If
		
		'For axis 3
		Repeat_Mode_ON_3.Checked = Repeat_Mode(intChoiceAxisNo3)
		Repeat_Mode_OFF_3.Checked = Not CBool(Repeat_Mode(intChoiceAxisNo3))
		Vel_S_Curve_3.Checked = Curve_Mode(intChoiceAxisNo3)
		Vel_T_Curve_3.Checked = Not CBool(Curve_Mode(intChoiceAxisNo3))
		grp_SVON_logic_C_0.Checked = SVON_State(intChoiceAxisNo3)
		grp_SVON_logic_C_1.Checked = Not CBool(SVON_State(intChoiceAxisNo3))
		
		Distance3.Text = Str(OM_Distance(intChoiceAxisNo3))
		Position3_1.Text = Str(OM_Position1(intChoiceAxisNo3))
		Position3_2.Text = Str(OM_Position2(intChoiceAxisNo3))
		
		Start_Velocity_3.Text = Str(MP_Start_vel(intChoiceAxisNo3))
		Maximum_Velocity_3.Text = Str(MP_Max_vel(intChoiceAxisNo3))
		T_Acceleration_3.Text = Str(MP_Acceleration(intChoiceAxisNo3))
		T_Deceleration_3.Text = Str(MP_Deceleration(intChoiceAxisNo3))
		S_Acceleration_3.Text = Str(MP_S_Acceleration(intChoiceAxisNo3))
		S_Deceleration_3.Text = Str(MP_S_Deceleration(intChoiceAxisNo3))
		Move_Delay_3.Text = Str(MP_Delay(intChoiceAxisNo3) / 1000)
		If Curve_Mode(intChoiceAxisNo3) = 0 Then
			S_Acceleration_3.Enabled = False
			S_Deceleration_3.Enabled = False
		Else
			S_Acceleration_3.Enabled = True
			S_Deceleration_3.Enabled = True
		End If
		
		'For axis 4
		Repeat_Mode_ON_4.Checked = Repeat_Mode(intChoiceAxisNo4)
		Repeat_Mode_OFF_4.Checked = Not CBool(Repeat_Mode(intChoiceAxisNo4))
		Vel_S_Curve_4.Checked = Curve_Mode(intChoiceAxisNo4)
		Vel_T_Curve_4.Checked = Not CBool(Curve_Mode(intChoiceAxisNo4))
		grp_SVON_logic_D_0.Checked = SVON_State(intChoiceAxisNo4)
		grp_SVON_logic_D_1.Checked = Not CBool(SVON_State(intChoiceAxisNo4))
		
		Distance4.Text = Str(OM_Distance(intChoiceAxisNo4))
		Position4_1.Text = Str(OM_Position1(intChoiceAxisNo4))
		Position4_2.Text = Str(OM_Position2(intChoiceAxisNo4))
		
		Start_Velocity_4.Text = Str(MP_Start_vel(intChoiceAxisNo4))
		Maximum_Velocity_4.Text = Str(MP_Max_vel(intChoiceAxisNo4))
		T_Acceleration_4.Text = Str(MP_Acceleration(intChoiceAxisNo4))
		T_Deceleration_4.Text = Str(MP_Deceleration(intChoiceAxisNo4))
		S_Acceleration_4.Text = Str(MP_S_Acceleration(intChoiceAxisNo4))
		S_Deceleration_4.Text = Str(MP_S_Deceleration(intChoiceAxisNo4))
		Move_Delay_4.Text = Str(MP_Delay(intChoiceAxisNo4) / 1000)
		If Curve_Mode(intChoiceAxisNo4) = 0 Then
			S_Acceleration_4.Enabled = False
			S_Deceleration_4.Enabled = False
		Else
			S_Acceleration_4.Enabled = True
			S_Deceleration_4.Enabled = True
		End If
		
		'Change 4AxisCoordinate  name
		Frame6.Text = "Card " & intChoiceCardNo1 & " Axis " & intChoiceAxisNo1
		Frame8.Text = "Card " & intChoiceCardNo2 & " Axis " & intChoiceAxisNo2
		Frame10.Text = "Card " & intChoiceCardNo3 & " Axis " & intChoiceAxisNo3
		Frame12.Text = "Card " & intChoiceCardNo4 & " Axis " & intChoiceAxisNo4

		'Change Single-axis 4-axis
		Button1.Text = "Axis" & intChoiceAxisNo1 & " Reset"
		Button2.Text = "Axis" & intChoiceAxisNo2 & " Reset"
		Button3.Text = "Axis" & intChoiceAxisNo3 & " Reset"
		Button4.Text = "Axis" & intChoiceAxisNo4 & " Reset"
		Label20.Text = "Axis " & intChoiceAxisNo1 & ":"
		Label21.Text = "Axis " & intChoiceAxisNo2 & ":"
		Label94.Text = "Axis " & intChoiceAxisNo3 & ":"
		Label95.Text = "Axis " & intChoiceAxisNo4 & ":"
		
		'Change teach pendant 4-axis
		Frame9.Text = "Axis " & intChoiceAxisNo1
		Frame2.Text = "Axis " & intChoiceAxisNo2
		Frame20.Text = "Axis " & intChoiceAxisNo3
		Frame22.Text = "Axis " & intChoiceAxisNo4
	End Sub
	
	''' <summary>
	''' Parses the edited start velocity of the first chosen axis into MP_Start_vel. Text that is
	''' not numeric is replaced by the stored value.
	''' </summary>
	Private Sub Start_Velocity_1_TextChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Start_Velocity_1.TextChanged
		' Designer initialisation sets Text before the form is loaded. This guard keeps those
		' early events from writing into the arrays.
		If Not DefInstance.IsLoaded Then Exit Sub
		' Any runtime error from here on, such as a failed CDbl, ends in the message box instead
		' of propagating.
		On Error GoTo Start_tLimit_err
		' While para_flag is 1, edits are not copied back, so text set by code leaves the arrays
		' untouched.
		If para_flag = 1 Then Exit Sub
		

		If IsNumeric(Start_Velocity_1.Text) Then
			MP_Start_vel(intChoiceAxisNo1) = CDbl(Start_Velocity_1.Text)
		Else
			' Assigning a Double to Text converts it without Str's leading space. The assignment
			' fires this handler again, and that second pass finds numeric text and stores the
			' same value.
			Start_Velocity_1.Text = MP_Start_vel(intChoiceAxisNo1)
		End If
		Exit Sub
Start_tLimit_err: 
		MsgBox("Float Number required ")
	End Sub

	''' <summary>
	''' Besides storing the value, this handler rescales the chart to the largest of the four
	''' maximum velocities.
	''' </summary>
	Private Sub Maximum_Velocity_1_TextChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Maximum_Velocity_1.TextChanged
		If Not DefInstance.IsLoaded Then Exit Sub
		On Error GoTo Start_tLimit_err
		If para_flag = 1 Then Exit Sub
		

		If IsNumeric(Maximum_Velocity_1.Text) Then
			MP_Max_vel(intChoiceAxisNo1) = CDbl(Maximum_Velocity_1.Text)
		Else
			Maximum_Velocity_1.Text = MP_Max_vel(intChoiceAxisNo1)
		End If
		
		' Picks the first box whose value is at least each of the others. Because the test is >=,
		' ties go to the earliest axis. For texts 3000, 5000, 5000 and 1000, box 1 fails and box 2
		' passes, so DChartMaxMin gets MP_Max_vel(intChoiceAxisNo2). The comparison reads the
		' texts but passes the array value, so both must agree. An empty or non-numeric box makes
		' CDbl fail and shows the message.
		If CDbl(Maximum_Velocity_1.Text) >= CDbl(Maximum_Velocity_2.Text) And CDbl(Maximum_Velocity_1.Text) >= CDbl(Maximum_Velocity_3.Text) And CDbl(Maximum_Velocity_1.Text) >= CDbl(Maximum_Velocity_4.Text) Then
			DChartMaxMin(MP_Max_vel(intChoiceAxisNo1))
		ElseIf CDbl(Maximum_Velocity_2.Text) >= CDbl(Maximum_Velocity_1.Text) And CDbl(Maximum_Velocity_2.Text) >= CDbl(Maximum_Velocity_3.Text) And CDbl(Maximum_Velocity_2.Text) >= CDbl(Maximum_Velocity_4.Text) Then 
			DChartMaxMin(MP_Max_vel(intChoiceAxisNo2))
		ElseIf CDbl(Maximum_Velocity_3.Text) >= CDbl(Maximum_Velocity_1.Text) And CDbl(Maximum_Velocity_3.Text) >= CDbl(Maximum_Velocity_2.Text) And CDbl(Maximum_Velocity_3.Text) >= CDbl(Maximum_Velocity_4.Text) Then 
			DChartMaxMin(MP_Max_vel(intChoiceAxisNo3))
		Else 
			DChartMaxMin(MP_Max_vel(intChoiceAxisNo4))
		End If

		Exit Sub
Start_tLimit_err: 
		MsgBox("Float Number required ")
	End Sub

	Private Sub Distance21_TextChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs)
		If Not DefInstance.IsLoaded Then Exit Sub
		On Error GoTo Start_tLimit_err
		If para_flag = 1 Then Exit Sub
		Exit Sub
Start_tLimit_err: 
		MsgBox("Float Number required ")
	End Sub

	''' <summary>
	''' Same pattern as the start-velocity handler, storing into MP_Deceleration for the first
	''' chosen axis.
	''' </summary>
	Private Sub T_Deceleration_1_TextChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles T_Deceleration_1.TextChanged
		If Not DefInstance.IsLoaded Then Exit Sub
		On Error GoTo Start_tLimit_err
		If para_flag = 1 Then Exit Sub
		

		If IsNumeric(T_Deceleration_1.Text) Then
			MP_Deceleration(intChoiceAxisNo1) = CDbl(T_Deceleration_1.Text)
		Else
			T_Deceleration_1.Text = MP_Deceleration(intChoiceAxisNo1)
		End If

		Exit Sub
Start_tLimit_err: 
		MsgBox("Float Number required ")
	End Sub

	''' <summary>
	''' Same pattern, storing into MP_Acceleration for the first chosen axis.
	''' </summary>
	Private Sub T_Acceleration_1_TextChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles T_Acceleration_1.TextChanged
		If Not DefInstance.IsLoaded Then Exit Sub
		On Error GoTo Start_tLimit_err
		If para_flag = 1 Then Exit Sub

		If IsNumeric(T_Acceleration_1.Text) Then
			MP_Acceleration(intChoiceAxisNo1) = CDbl(T_Acceleration_1.Text)
		Else
			T_Acceleration_1.Text = MP_Acceleration(intChoiceAxisNo1)
		End If
		Exit Sub
Start_tLimit_err: 
		MsgBox("Float Number required ")
	End Sub

	''' <summary>
	''' Handlers from here on repeat the first axis's pattern for intChoiceAxisNo2.
	''' </summary>
	Private Sub Start_Velocity_2_TextChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Start_Velocity_2.TextChanged
		If Not DefInstance.IsLoaded Then Exit Sub
		On Error GoTo Start_tLimit_err
		If para_flag = 1 Then Exit Sub
		

		If IsNumeric(Start_Velocity_2.Text) Then
			MP_Start_vel(intChoiceAxisNo2) = CDbl(Start_Velocity_2.Text)
		Else
			Start_Velocity_2.Text = MP_Start_vel(intChoiceAxisNo2)
		End If
		Exit Sub
Start_tLimit_err: 
		MsgBox("Float Number required ")
	End Sub
	
	Private Sub Maximum_Velocity_2_TextChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Maximum_Velocity_2.TextChanged
		If Not DefInstance.IsLoaded Then Exit Sub
		On Error GoTo Start_tLimit_err
		If para_flag = 1 Then Exit Sub
		

		If IsNumeric(Maximum_Velocity_2.Text) Then
			MP_Max_vel(intChoiceAxisNo2) = CDbl(Maximum_Velocity_2.Text)
		Else
			Maximum_Velocity_2.Text = MP_Max_vel(intChoiceAxisNo2)
		End If
		
		' The same largest-of-four selection as in the first axis's handler, so either edit leaves
		' the chart at the same limit.
		If CDbl(Maximum_Velocity_1.Text) >= CDbl(Maximum_Velocity_2.Text) And CDbl(Maximum_Velocity_1.Text) >= CDbl(Maximum_Velocity_3.Text) And CDbl(Maximum_Velocity_1.Text) >= CDbl(Maximum_Velocity_4.Text) Then
			DChartMaxMin(MP_Max_vel(intChoiceAxisNo1))
		ElseIf CDbl(Maximum_Velocity_2.Text) >= CDbl(Maximum_Velocity_1.Text) And CDbl(Maximum_Velocity_2.Text) >= CDbl(Maximum_Velocity_3.Text) And CDbl(Maximum_Velocity_2.Text) >= CDbl(Maximum_Velocity_4.Text) Then 
			DChartMaxMin(MP_Max_vel(intChoiceAxisNo2))
		ElseIf CDbl(Maximum_Velocity_3.Text) >= CDbl(Maximum_Velocity_1.Text) And CDbl(Maximum_Velocity_3.Text) >= CDbl(Maximum_Velocity_2.Text) And CDbl(Maximum_Velocity_3.Text) >= CDbl(Maximum_Velocity_4.Text) Then 
			DChartMaxMin(MP_Max_vel(intChoiceAxisNo3))
		Else 
			DChartMaxMin(MP_Max_vel(intChoiceAxisNo4))
		End If

		Exit Sub
Start_tLimit_err: 
		MsgBox("Float Number required ")
	End Sub
	
	Private Sub T_Acceleration_2_TextChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles T_Acceleration_2.TextChanged
		If Not DefInstance.IsLoaded Then Exit Sub
		On Error GoTo Start_tLimit_err
		If para_flag = 1 Then Exit Sub
		
		If IsNumeric(T_Acceleration_2.Text) Then
			MP_Acceleration(intChoiceAxisNo2) = CDbl(T_Acceleration_2.Text)
		Else
			T_Acceleration_2.Text = MP_Acceleration(intChoiceAxisNo2)
		End If
		Exit Sub
Start_tLimit_err: 
		MsgBox("Float Number required ")
	End Sub

	Private Sub T_Deceleration_2_TextChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles T_Deceleration_2.TextChanged
		If Not DefInstance.IsLoaded Then Exit Sub
		On Error GoTo Start_tLimit_err
		If para_flag = 1 Then Exit Sub
		

		If IsNumeric(T_Deceleration_2.Text) Then
			MP_Deceleration(intChoiceAxisNo2) = CDbl(T_Deceleration_2.Text)
		Else
			T_Deceleration_2.Text = MP_Deceleration(intChoiceAxisNo2)
		End If

		Exit Sub
Start_tLimit_err: 
		MsgBox("Float Number required ")
	End Sub

	Private Sub Repeat_Mode_OFF_2_CheckedChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Repeat_Mode_OFF_2.CheckedChanged
		If Not DefInstance.IsLoaded Then Exit Sub
		'UPGRADE_WARNING: Couldn't resolve default property of object eventSender.Checked. Click for more: 'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="6A50421D-15FE-4896-8A1B-2EC21E9037B2"'
		If eventSender.Checked Then
			' The OFF button also fires when it becomes unchecked. Only the newly checked button
			' of the pair writes, so Repeat_Mode stays 0 or 1.
			Repeat_Mode(intChoiceAxisNo2) = 0
		End If
	End Sub

	Private Sub Repeat_Mode_ON_2_CheckedChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Repeat_Mode_ON_2.CheckedChanged
		If Not DefInstance.IsLoaded Then Exit Sub
		'UPGRADE_WARNING: Couldn't resolve default property of object eventSender.Checked. Click for more: 'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="6A50421D-15FE-4896-8A1B-2EC21E9037B2"'
		If eventSender.Checked Then
			Repeat_Mode(intChoiceAxisNo2) = 1
		End If
	End Sub
	''' <summary>
	''' Reads the configuration as 17 blocks of 48 values in a fixed order. That order must match
	''' the order in which the file was written, or values land in the wrong arrays. If the file is
	''' absent, every entry gets a default instead.
	''' </summary>
	Sub Load_Config34()
		' In VB.NET this declares both i and j as Byte, which is enough for 0 to 47.
		Dim i, j As Byte
		DesFile = WinDir & "\8134.cfg"
		' Dir returns an empty string when no file matches, which selects the defaults branch.
		If Dir(DesFile) <> "" Then
			' File number 1 is hard-coded, so no other file may hold that number while this runs.
			FileOpen(1, DesFile, OpenMode.Input, OpenAccess.Read)
			' Finally closes the file even when an Input fails on a short or malformed file. The
			' error still reaches the caller, and the arrays keep whatever was read before the
			' failure.
			Try
			For i = 0 To 47
				' Input reads the next delimited field and converts it to the array element's
				' type. The k-th value of each block goes to index k.
				Input(1, PLS_outmode_340(i))
			Next i
			For i = 0 To 47
				Input(1, PLS_iptmode_340(i))
			Next i
			For i = 0 To 47
				Input(1, CNT_src_340(i))
			Next i
			For i = 0 To 47
				Input(1, HOME_mode_340(i))
			Next i
			For i = 0 To 47
				Input(1, ORG_logic_340(i))
			Next i
			For i = 0 To 47
				Input(1, ORG_Latch_340(i))
			Next i
			For i = 0 To 47
				Input(1, EZ_logic_340(i))
			Next i
			For i = 0 To 47
				Input(1, SD_logic_340(i))
			Next i
			For i = 0 To 47
				Input(1, SD_Enable_340(i))
			Next i
			For i = 0 To 47
				Input(1, INP_logic_340(i))
			Next i
			For i = 0 To 47
				Input(1, INP_Enable_340(i))
			Next i
			For i = 0 To 47
				Input(1, ALM_logic_340(i))
			Next i
			For i = 0 To 47
				Input(1, ALM_mode_340(i))
			Next i
			For i = 0 To 47
				Input(1, MANU_iptmode_340(i))
			Next i
			For i = 0 To 47
				Input(1, OP_mode_340(i))
			Next i
			For i = 0 To 47
				Input(1, INT_factor_340(i))
			Next i
			For i = 0 To 47
				Input(1, SCALING_factor_ratio_340(i))
			Next i
			Finally
				FileClose(1)
			End Try

		Else
			' Twelve groups of four give indices (i * 4) + j, covering 0 to 47 exactly once. For
			' example, i = 11 and j = 3 gives 47.
			For i = 0 To 11
				For j = 0 To 3
					PLS_outmode_340((i * 4) + j) = 0
					' Every default is 0 except this pulse input mode of 2 and the scaling ratio
					' of 1 below.
					PLS_iptmode_340((i * 4) + j) = 2
					CNT_src_340((i * 4) + j) = 0
					HOME_mode_340((i * 4) + j) = 0
					ORG_logic_340((i * 4) + j) = 0
					ORG_Latch_340((i * 4) + j) = 0
					EZ_logic_340((i * 4) + j) = 0
					SD_logic_340((i * 4) + j) = 0
					SD_Enable_340((i * 4) + j) = 0
					INP_logic_340((i * 4) + j) = 0
					INP_Enable_340((i * 4) + j) = 0
					ALM_logic_340((i * 4) + j) = 0
					ALM_mode_340((i * 4) + j) = 0
					MANU_iptmode_340((i * 4) + j) = 0
					OP_mode_340((i * 4) + j) = 0
					INT_factor_340((i * 4) + j) = 0
					SCALING_factor_ratio_340((i * 4) + j) = 1
				Next j
			Next i
		End If
	End Sub
End Class
