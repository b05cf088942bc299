' Implements a two-axis operation form whose text boxes, radio buttons and buttons edit shared
' per-axis parameter arrays. Axis 1 controls index the arrays by intChoiceAxisNo1 and axis 2
' controls by intChoiceAxisNo2. The Next_Card_1 and Next_Axis_1 buttons move axis 1's selection
' and never leave it equal to axis 2's. While they refresh the form they hold para_flag at 1, so
' the text handlers ignore the refresh. Load_Config34 fills hardware-setup arrays from 8134.cfg or
' from defaults, and Save_Config34 writes motion parameters to 8134.par, a different file from the
' one that is read.
Option Strict Off
Option Explicit On
Imports VB = Microsoft.VisualBasic
Partial Friend Class twoaxisoperate34
	Inherits System.Windows.Forms.Form
	''' <summary>
	''' Stores the box's value in MP_Acceleration for the axis 2 selection. Any runtime error in the
	''' body, such as an out-of-range intChoiceAxisNo2, jumps to Inputerr and leaves the stored
	''' value as it was.
	''' </summary>
	Private Sub T_Acceleration_2_TextChanged(ByVal eventSender As Object, ByVal eventArgs As EventArgs) Handles T_Acceleration_2.TextChanged
		' Every handler acts only while IsLoaded is True. The close handler clears it before
		' Me.Close, so events raised while the form shuts down change nothing.
		If Not DefInstance.IsLoaded Then Exit Sub
		'error handling
		On Error GoTo Inputerr
		'loop prevent
		If para_flag = 1 Then Exit Sub
		' para_flag is 1 only while the card/axis buttons repopulate the form, so the check above
		' keeps those programmatic text changes from being written back into the arrays.
		If IsNumeric(T_Acceleration_2.Text) Then
			MP_Acceleration(intChoiceAxisNo2) = CDbl(T_Acceleration_2.Text)
		Else
			' Non-numeric or empty text is replaced by the stored value. For example, with 5
			' stored, typing "5x" puts "5" back. That assignment raises TextChanged once more with
			' numeric text, which stores the same 5 and stops.
			T_Acceleration_2.Text = CStr(MP_Acceleration(intChoiceAxisNo2))
		End If
		' Keeps the normal path from falling through into the error message.
		Exit Sub
Inputerr: 
		MsgBox("Float Number required ")
	End Sub
	''' <summary>
	''' Same validate-or-restore pattern as the acceleration box, writing MP_Deceleration for the
	''' axis 2 selection.
	''' </summary>
	Private Sub T_Deceleration_2_TextChanged(ByVal eventSender As Object, ByVal eventArgs As EventArgs) Handles T_Deceleration_2.TextChanged
		If Not DefInstance.IsLoaded Then Exit Sub
		'error handling
		On Error GoTo Inputerr
		'loop prevent
		If para_flag = 1 Then Exit Sub
		If IsNumeric(T_Deceleration_2.Text) Then
			MP_Deceleration(intChoiceAxisNo2) = CDbl(T_Deceleration_2.Text)
		Else
			T_Deceleration_2.Text = CStr(MP_Deceleration(intChoiceAxisNo2))
		End If
		Exit Sub
Inputerr: 
		MsgBox("Float Number required ")
	End Sub
	Private Sub Repeat_Mode_OFF_2_CheckedChanged(ByVal eventSender As Object, ByVal eventArgs As EventArgs) Handles Repeat_Mode_OFF_2.CheckedChanged
		If Not DefInstance.IsLoaded Then Exit Sub
		' Both radio buttons raise CheckedChanged when the choice moves. Only the one becoming
		' checked acts, so Repeat_Mode ends as 0 here or 1 in the ON handler. Checked is read
		' late-bound because Option Strict is Off.
		If CBool(eventSender.Checked) Then
			Repeat_Mode(intChoiceAxisNo2) = 0
		End If
	End Sub
	Private Sub Repeat_Mode_ON_2_CheckedChanged(ByVal eventSender As Object, ByVal eventArgs As EventArgs) Handles Repeat_Mode_ON_2.CheckedChanged
		If Not DefInstance.IsLoaded Then Exit Sub
		If CBool(eventSender.Checked) Then
			Repeat_Mode(intChoiceAxisNo2) = 1
		End If
	End Sub
	''' <summary>
	''' Reads 17 arrays of 48 entries each (12 cards of 4 axes) from the Windows folder. The file is
	''' array-major: all 48 values of one array are read before the next array starts, so the read
	''' order must match how the file was written.
	''' </summary>
	Sub Load_Config34()
		' Byte is wide enough for every loop here, since the largest value is 47.
		Dim Axis As Byte
		Dim Card_init As Byte
		DesFile = WinDir + "\8134.cfg"
		' Dir returns an empty string when the file does not exist, which sends control to the
		' defaults branch.
		If Dir(DesFile) <> "" Then
			'Open the file
			FileOpen(1, DesFile, OpenMode.Input, OpenAccess.Read, OpenShare.Default)
			' Finally closes file number 1 even when Input fails, for example on a file with fewer
			' than 816 values. The exception still reaches the caller.
			Try
			For Axis = 0 To 47
				Input(1, PLS_outmode_340(Axis))
			Next
			For Axis = 0 To 47
				Input(1, PLS_iptmode_340(Axis))
			Next
			For Axis = 0 To 47
				Input(1, CNT_src_340(Axis))
			Next
			For Axis = 0 To 47
				Input(1, HOME_mode_340(Axis))
			Next
			For Axis = 0 To 47
				Input(1, ORG_logic_340(Axis))
			Next
			For Axis = 0 To 47
				Input(1, ORG_Latch_340(Axis))
			Next
			For Axis = 0 To 47
				Input(1, EZ_logic_340(Axis))
			Next
			For Axis = 0 To 47
				Input(1, SD_logic_340(Axis))
			Next
			For Axis = 0 To 47
				Input(1, SD_Enable_340(Axis))
			Next
			For Axis = 0 To 47
				Input(1, INP_logic_340(Axis))
			Next
			For Axis = 0 To 47
				Input(1, INP_Enable_340(Axis))
			Next
			For Axis = 0 To 47
				Input(1, ALM_logic_340(Axis))
			Next
			For Axis = 0 To 47
				Input(1, ALM_mode_340(Axis))
			Next
			For Axis = 0 To 47
				Input(1, MANU_iptmode_340(Axis))
			Next
			For Axis = 0 To 47
				Input(1, OP_mode_340(Axis))
			Next
			For Axis = 0 To 47
				Input(1, INT_factor_340(Axis))
			Next
			For Axis = 0 To 47
				Input(1, SCALING_factor_ratio_340(Axis))
			Next
			Finally
				FileClose(1)
			End Try
		Else
			' Defaults cover the same 48 slots as the file branch. The index is Card_init * 4 +
			' Axis, so card 2 axis 3 is slot 11. PLS_iptmode gets 2, SCALING_factor_ratio gets 1
			' and every other array gets 0.
			For Card_init = 0 To 11
				For Axis = 0 To 3
					PLS_outmode_340(Card_init * 4 + Axis) = 0
					PLS_iptmode_340(Card_init * 4 + Axis) = 2
					CNT_src_340(Card_init * 4 + Axis) = 0
					HOME_mode_340(Card_init * 4 + Axis) = 0
					ORG_logic_340(Card_init * 4 + Axis) = 0
					ORG_Latch_340(Card_init * 4 + Axis) = 0
					EZ_logic_340(Card_init * 4 + Axis) = 0
					SD_logic_340(Card_init * 4 + Axis) = 0
					SD_Enable_340(Card_init * 4 + Axis) = 0
					INP_logic_340(Card_init * 4 + Axis) = 0
					INP_Enable_340(Card_init * 4 + Axis) = 0
					ALM_logic_340(Card_init * 4 + Axis) = 0
					ALM_mode_340(Card_init * 4 + Axis) = 0
					MANU_iptmode_340(Card_init * 4 + Axis) = 0
					OP_mode_340(Card_init * 4 + Axis) = 0
					INT_factor_340(Card_init * 4 + Axis) = 0
					SCALING_factor_ratio_340(Card_init * 4 + Axis) = 1
				Next
			Next
		End If
	End Sub
	''' <summary>
	''' Writes 12 groups of 15 lines, 180 lines in all. Each line holds one array's four values for
	''' the axes of one card, so the layout is card-major, unlike the array-major layout
	''' Load_Config34 reads.
	''' </summary>
	Sub Save_Config34()
		Dim Axis As Integer
		DesFile = WinDir + "\8134.par"
		' Open the configuration file for writing
		FileOpen(2, DesFile, OpenMode.Output)
		' Axis here counts cards 0 to 11, and Axis * 4 + k selects the card's k-th axis.
		For Axis = 0 To 11 'saving position error status and range
			PrintLine(2, Pos_Err_Range(Axis * 4 + 0), Pos_Err_Range(Axis * 4 + 1), Pos_Err_Range(Axis * 4 + 2), Pos_Err_Range(Axis * 4 + 3))
			'saving motion command configuration files
			PrintLine(2, Move_Mode(Axis * 4 + 0), Move_Mode(Axis * 4 + 1), Move_Mode(Axis * 4 + 2), Move_Mode(Axis * 4 + 3))
			'saving motion command configuration files
			PrintLine(2, Repeat_Mode(Axis * 4 + 0), Repeat_Mode(Axis * 4 + 1), Repeat_Mode(Axis * 4 + 2), Repeat_Mode(Axis * 4 + 3))
			' saving velocity curve mode configuration files
			PrintLine(2, Curve_Mode(Axis * 4 + 0), Curve_Mode(Axis * 4 + 1), Curve_Mode(Axis * 4 + 2), Curve_Mode(Axis * 4 + 3))
			'saving SVON state
			PrintLine(2, SVON_State(Axis * 4 + 0), SVON_State(Axis * 4 + 1), SVON_State(Axis * 4 + 2), SVON_State(Axis * 4 + 3))
			PrintLine(2, OM_Position1(Axis * 4 + 0), OM_Position1(Axis * 4 + 1), OM_Position1(Axis * 4 + 2), OM_Position1(Axis * 4 + 3))
			PrintLine(2, OM_Position2(Axis * 4 + 0), OM_Position2(Axis * 4 + 1), OM_Position2(Axis * 4 + 2), OM_Position2(Axis * 4 + 3))
			PrintLine(2, OM_Distance(Axis * 4 + 0), OM_Distance(Axis * 4 + 1), OM_Distance(Axis * 4 + 2), OM_Distance(Axis * 4 + 3))
			'saving motion parameters into file
			PrintLine(2, MP_Start_vel(Axis * 4 + 0), MP_Start_vel(Axis * 4 + 1), MP_Start_vel(Axis * 4 + 2), MP_Start_vel(Axis * 4 + 3))
			PrintLine(2, MP_Max_vel(Axis * 4 + 0), MP_Max_vel(Axis * 4 + 1), MP_Max_vel(Axis * 4 + 2), MP_Max_vel(Axis * 4 + 3))
			PrintLine(2, MP_Acceleration(Axis * 4 + 0), MP_Acceleration(Axis * 4 + 1), MP_Acceleration(Axis * 4 + 2), MP_Acceleration(Axis * 4 + 3))
			PrintLine(2, MP_Deceleration(Axis * 4 + 0), MP_Deceleration(Axis * 4 + 1), MP_Deceleration(Axis * 4 + 2), MP_Deceleration(Axis * 4 + 3))
			PrintLine(2, MP_S_Acceleration(Axis * 4 + 0), MP_S_Acceleration(Axis * 4 + 1), MP_S_Acceleration(Axis * 4 + 2), MP_S_Acceleration(Axis * 4 + 3))
			PrintLine(2, MP_S_Deceleration(Axis * 4 + 0), MP_S_Deceleration(Axis * 4 + 1), MP_S_Deceleration(Axis * 4 + 2), MP_S_Deceleration(Axis * 4 + 3))
			' MP_Delay is written in milliseconds, the unit the delay boxes store after
			' multiplying by 1000.
			PrintLine(2, MP_Delay(Axis * 4 + 0), MP_Delay(Axis * 4 + 1), MP_Delay(Axis * 4 + 2), MP_Delay(Axis * 4 + 3))
		Next
		'close open file
		FileClose(2)
	End Sub
	''' <summary>
	''' Runs the save while bolInRWData is True and reports the path on success or the exception
	''' message on failure.
	''' </summary>
	Private Sub Save_Config_Click(ByVal eventSender As Object, ByVal eventArgs As EventArgs) Handles Save_Config.Click
		'Saving the current configuration parameters
		'loop prevention when reading data
		bolInRWData = True
		Try
			Call Save_Config34()
			MsgBox("Save to " & WinDir & "\8134.par")
		Catch ex As Exception
			' Releases file number 2 when the write throws after FileOpen has succeeded, so a
			' later save can open it again.
			FileClose(2)
			MsgBox("Save failed: " & ex.Message)
		Finally
			'loop prevention when reading data
			bolInRWData = False
		End Try
	End Sub
	''' <summary>
	''' Also clears boltwoaxisoperate34a and, after the form closes, zeroes in_move(0) and
	''' in_move(1).
	''' </summary>
	Private Sub Close_Renamed_Click(ByVal eventSender As Object, ByVal eventArgs As EventArgs) Handles Close_Renamed.Click
		' Clearing IsLoaded before Close keeps the handlers from acting on events raised
		' during teardown.
		boltwoaxisoperate34a = False
		DefInstance.IsLoaded = False
		Me.Close()
		in_move(0) = 0
		in_move(1) = 0
	End Sub
	''' <summary>
	''' Distance1 writes OM_Distance for the axis 1 selection, and Distance2 does the same for axis
	''' 2, both with the validate-or-restore pattern.
	''' </summary>
	Private Sub Distance1_TextChanged(ByVal eventSender As Object, ByVal eventArgs As EventArgs) Handles Distance1.TextChanged
		If Not DefInstance.IsLoaded Then Exit Sub
		'error handling
		On Error GoTo Inputerr
		'loop prevent
		If para_flag = 1 Then Exit Sub
		If IsNumeric(Distance1.Text) Then
			OM_Distance(intChoiceAxisNo1) = CDbl(Distance1.Text)
		Else
			Distance1.Text = CStr(OM_Distance(intChoiceAxisNo1))
		End If
		Exit Sub
Inputerr: 
		MsgBox("Float Number required ")
	End Sub
	Private Sub Distance2_TextChanged(ByVal eventSender As Object, ByVal eventArgs As EventArgs) Handles Distance2.TextChanged
		If Not DefInstance.IsLoaded Then Exit Sub
		'error handling
		On Error GoTo Inputerr
		'loop prevent
		If para_flag = 1 Then Exit Sub
		If IsNumeric(Distance2.Text) Then
			OM_Distance(intChoiceAxisNo2) = CDbl(Distance2.Text)
		Else
			Distance2.Text = CStr(OM_Distance(intChoiceAxisNo2))
		End If
		Exit Sub
Inputerr: 
		MsgBox("Float Number required ")
	End Sub
	''' <summary>
	''' Sets a Y range symmetric about zero from the magnitude given. For example, -300 or 300 both
	''' give Maximum 300 and Minimum -300. Existing plots are cleared first.
	''' </summary>
	Private Sub DChartMaxMin(ByVal DChartMax As Double)
		'clear the charts before setting max and min values
		DChart1.ClearPlots()
		DChart1.YAxis.Maximum = Math.Abs(DChartMax)
		DChart1.YAxis.Minimum = -1 * Math.Abs(DChartMax)
	End Sub
	''' <summary>
	''' Returns Nothing for Nothing. Otherwise it returns Array.Clone, a shallow copy: a new array
	''' whose elements still refer to the same objects.
	''' </summary>
	Public Shared Function CopyArray(ByVal src As System.Array) As System.Array
		If src Is Nothing Then Return Nothing
		CopyArray = src.Clone
	End Function
	Private Sub btnClearPlots_Click(ByVal eventSender As Object, ByVal eventArgs As EventArgs) Handles btnClearPlots.Click
		DChart1.ClearPlots()
	End Sub
	''' <summary>
	''' The S-curve boxes are enabled only after the S-curve radio is chosen, but whenever text does
	''' change, the same validate-or-restore rule writes MP_S_Acceleration for axis 1.
	''' </summary>
	Private Sub S_Acceleration_1_TextChanged(ByVal eventSender As Object, ByVal eventArgs As EventArgs) Handles S_Acceleration_1.TextChanged
		If Not DefInstance.IsLoaded Then Exit Sub
		'error handling
		On Error GoTo Inputerr
		'loop prevent
		If para_flag = 1 Then Exit Sub
		If IsNumeric(S_Acceleration_1.Text) Then
			MP_S_Acceleration(intChoiceAxisNo1) = CDbl(S_Acceleration_1.Text)
		Else
			S_Acceleration_1.Text = CStr(MP_S_Acceleration(intChoiceAxisNo1))
		End If
		Exit Sub
Inputerr: 
		MsgBox("Float Number required ")
	End Sub
	''' <summary>
	''' Writes MP_S_Deceleration for the axis 1 selection.
	''' </summary>
	Private Sub S_Deceleration_1_TextChanged(ByVal eventSender As Object, ByVal eventArgs As EventArgs) Handles S_Deceleration_1.TextChanged
		If Not DefInstance.IsLoaded Then Exit Sub
		'error handling
		On Error GoTo Inputerr
		'loop prevent
		If para_flag = 1 Then Exit Sub
		If IsNumeric(S_Deceleration_1.Text) Then
			MP_S_Deceleration(intChoiceAxisNo1) = CDbl(S_Deceleration_1.Text)
		Else
			S_Deceleration_1.Text = CStr(MP_S_Deceleration(intChoiceAxisNo1))
		End If
		Exit Sub
Inputerr: 
		MsgBox("Float Number required ")
	End Sub
	''' <summary>
	''' The axis 2 S-curve boxes follow the same pattern, indexed by intChoiceAxisNo2.
	''' </summary>
	Private Sub S_Acceleration_2_TextChanged(ByVal eventSender As Object, ByVal eventArgs As EventArgs) Handles S_Acceleration_2.TextChanged
		If Not DefInstance.IsLoaded Then Exit Sub
		'error handling
		On Error GoTo Inputerr
		'loop prevent
		If para_flag = 1 Then Exit Sub
		If IsNumeric(S_Acceleration_2.Text) Then
			MP_S_Acceleration(intChoiceAxisNo2) = CDbl(S_Acceleration_2.Text)
		Else
			S_Acceleration_2.Text = CStr(MP_S_Acceleration(intChoiceAxisNo2))
		End If
		Exit Sub
Inputerr: 
		MsgBox("Float Number required ")
	End Sub
	Private Sub S_Deceleration_2_TextChanged(ByVal eventSender As Object, ByVal eventArgs As EventArgs) Handles S_Deceleration_2.TextChanged
		If Not DefInstance.IsLoaded Then Exit Sub
		'error handling
		On Error GoTo Inputerr
		'loop prevent
		If para_flag = 1 Then Exit Sub
		If IsNumeric(S_Deceleration_2.Text) Then
			MP_S_Deceleration(intChoiceAxisNo2) = CDbl(S_Deceleration_2.Text)
		Else
			S_Deceleration_2.Text = CStr(MP_S_Deceleration(intChoiceAxisNo2))
		End If
		Exit Sub
Inputerr: 
		MsgBox("Float Number required ")
	End Sub
	''' <summary>
	''' The box shows seconds while MP_Delay holds milliseconds. Typing 0.25 stores 250, and
	''' restoring 250 shows "0.25" again.
	''' </summary>
	Private Sub Move_Delay_1_TextChanged(ByVal eventSender As Object, ByVal eventArgs As EventArgs) Handles Move_Delay_1.TextChanged
		If Not DefInstance.IsLoaded Then Exit Sub
		'error handling
		On Error GoTo Inputerr
		'loop prevent
		If para_flag = 1 Then Exit Sub
		If IsNumeric(Move_Delay_1.Text) Then
			MP_Delay(intChoiceAxisNo1) = CDbl(Move_Delay_1.Text) * 1000 'in millisecond
		Else
			Move_Delay_1.Text = CStr(MP_Delay(intChoiceAxisNo1) / 1000)
		End If
		Exit Sub
Inputerr: 
		MsgBox("Float Number required ")
	End Sub
	''' <summary>
	''' Same seconds-to-milliseconds conversion for the axis 2 selection.
	''' </summary>
	Private Sub Move_Delay_2_TextChanged(ByVal eventSender As Object, ByVal eventArgs As EventArgs) Handles Move_Delay_2.TextChanged
		If Not DefInstance.IsLoaded Then Exit Sub
		'error handling
		On Error GoTo Inputerr
		'loop prevent
		If para_flag = 1 Then Exit Sub
		If IsNumeric(Move_Delay_2.Text) Then
			MP_Delay(intChoiceAxisNo2) = CDbl(Move_Delay_2.Text) * 1000 'in millisecond
		Else
			Move_Delay_2.Text = CStr(MP_Delay(intChoiceAxisNo2) / 1000)
		End If
		Exit Sub
Inputerr: 
		MsgBox("Float Number required ")
	End Sub
	''' <summary>
	''' Curve_Mode 0 is stored just before the test, so the first branch always runs and disables
	''' axis 1's S-curve boxes.
	''' </summary>
	Private Sub Vel_T_Curve_1_CheckedChanged(ByVal eventSender As Object, ByVal eventArgs As EventArgs) Handles Vel_T_Curve_1.CheckedChanged
		If Not DefInstance.IsLoaded Then Exit Sub
		If CBool(eventSender.Checked) Then
			Curve_Mode(intChoiceAxisNo1) = 0
			If Curve_Mode(intChoiceAxisNo1) = 0 Then
				S_Deceleration_1.Enabled = False
				S_Acceleration_1.Enabled = False
			Else
				S_Deceleration_1.Enabled = True
				S_Acceleration_1.Enabled = True
			End If
		End If
	End Sub
	''' <summary>
	''' Same as the axis 1 handler: Curve_Mode 0 for axis 2 always disables its S-curve boxes.
	''' </summary>
	Private Sub Vel_T_Curve_2_CheckedChanged(ByVal eventSender As Object, ByVal eventArgs As EventArgs) Handles Vel_T_Curve_2.CheckedChanged
		If Not DefInstance.IsLoaded Then Exit Sub
		If CBool(eventSender.Checked) Then
			Curve_Mode(intChoiceAxisNo2) = 0
			If Curve_Mode(intChoiceAxisNo2) = 0 Then
				S_Acceleration_2.Enabled = False
				S_Deceleration_2.Enabled = False
			Else
				S_Acceleration_2.Enabled = True
				S_Deceleration_2.Enabled = True
			End If
		End If
	End Sub
	''' <summary>
	''' Curve_Mode 1 is stored just before the test, so the Else branch runs and enables axis 1's
	''' S-curve boxes.
	''' </summary>
	Private Sub Vel_S_Curve_1_CheckedChanged(ByVal eventSender As Object, ByVal eventArgs As EventArgs) Handles Vel_S_Curve_1.CheckedChanged
		If Not DefInstance.IsLoaded Then Exit Sub
		If CBool(eventSender.Checked) Then
			Curve_Mode(intChoiceAxisNo1) = 1
			If Curve_Mode(intChoiceAxisNo1) = 0 Then
				S_Deceleration_1.Enabled = False
				S_Acceleration_1.Enabled = False
			Else
				S_Deceleration_1.Enabled = True
				S_Acceleration_1.Enabled = True
			End If
		End If
	End Sub
	Private Sub Vel_S_Curve_2_CheckedChanged(ByVal eventSender As Object, ByVal eventArgs As EventArgs) Handles Vel_S_Curve_2.CheckedChanged
		If Not DefInstance.IsLoaded Then Exit Sub
		If CBool(eventSender.Checked) Then
			Curve_Mode(intChoiceAxisNo2) = 1
			If Curve_Mode(intChoiceAxisNo2) = 0 Then
				S_Acceleration_2.Enabled = False
				S_Deceleration_2.Enabled = False
			Else
				S_Acceleration_2.Enabled = True
				S_Deceleration_2.Enabled = True
			End If
		End If
	End Sub
	''' <summary>
	''' Loads axis 1's selection into the shared intChoiceCardNo/intChoiceAxisNo pair that
	''' NextChoiceCardNo advances, then copies the result back. ConfigurateData1 and DisplayData run
	''' while para_flag is 1, so the text handlers ignore the refreshed boxes.
	''' </summary>
	Private Sub Next_Card_1_Click(ByVal eventSender As Object, ByVal eventArgs As EventArgs) Handles Next_Card_1.Click
		If Not DefInstance.IsLoaded Then Exit Sub
		'loop prevent
		para_flag = 1
		intChoiceCardNo = intChoiceCardNo1
		intChoiceAxisNo = intChoiceAxisNo1
		Call NextChoiceCardNo(CARDS_PCI_8134_Status)
		' Resolve the loop problem caused by using the same axes and card
		If intChoiceCardNo2 = intChoiceCardNo And intChoiceAxisNo2 = intChoiceAxisNo Then
			Call NextChoiceCardNo(CARDS_PCI_8134_Status)
		End If
		intChoiceCardNo1 = intChoiceCardNo
		intChoiceAxisNo1 = intChoiceAxisNo
		ConfigurateData1()
		DisplayData()
		' Re-enables the text handlers only after the refresh has finished.
		para_flag = 0
	End Sub
	''' <summary>
	''' Same sequence as Next_Card_1, advancing the axis through NextCoiceAxisNo and skipping axis
	''' 2's card and axis once.
	''' </summary>
	Private Sub Next_Axis_1_Click(ByVal eventSender As Object, ByVal eventArgs As EventArgs) Handles Next_Axis_1.Click
		If Not DefInstance.IsLoaded Then Exit Sub
		'loop prevent
		para_flag = 1
		intChoiceCardNo = intChoiceCardNo1
		intChoiceAxisNo = intChoiceAxisNo1
		Call NextCoiceAxisNo(CARDS_PCI_8134_Status)
		' Resolve the loop problem caused by using the same axes and card
		If intChoiceCardNo2 = intChoiceCardNo And intChoiceAxisNo2 = intChoiceAxisNo Then
			Call NextCoiceAxisNo(CARDS_PCI_8134_Status)
		End If
		intChoiceCardNo1 = intChoiceCardNo
		intChoiceAxisNo1 = intChoiceAxisNo
		ConfigurateData1()
		DisplayData()
		para_flag = 0
	End Sub
	''' <summary>
	''' Right-click help: frmhelp_txt receives the control's name as text. Every other mouse button
	''' is ignored.
	''' </summary>
	Private Sub Start_Velocity_1_MouseDown(ByVal eventSender As Object, ByVal eventArgs As MouseEventArgs) Handles Start_Velocity_1.MouseDown
		If Not DefInstance.IsLoaded Then Exit Sub
		If eventArgs.Button = MouseButtons.Right Then
			frmhelp_txt("Start_Velocity_1")
		End If
	End Sub
	
	Private Sub Maximum_Velocity_1_MouseDown(ByVal eventSender As Object, ByVal eventArgs As MouseEventArgs) Handles Maximum_Velocity_1.MouseDown
		If Not DefInstance.IsLoaded Then Exit Sub
		If eventArgs.Button = MouseButtons.Right Then
			frmhelp_txt("Maximum_Velocity_1")
		End If
	End Sub
	
	Private Sub Move_Delay_1_MouseDown(ByVal eventSender As Object, ByVal eventArgs As MouseEventArgs) Handles Move_Delay_1.MouseDown
		If Not DefInstance.IsLoaded Then Exit Sub
		If eventArgs.Button = MouseButtons.Right Then
			frmhelp_txt("Move_Delay_1")
		End If
	End Sub
	
	Private Sub T_Acceleration_1_MouseDown(ByVal eventSender As Object, ByVal eventArgs As MouseEventArgs) Handles T_Acceleration_1.MouseDown
		If Not DefInstance.IsLoaded Then Exit Sub
		If eventArgs.Button = MouseButtons.Right Then
			frmhelp_txt("T_Acceleration_1")
		End If
	End Sub
	
	Private Sub T_Deceleration_1_MouseDown(ByVal eventSender As Object, ByVal eventArgs As MouseEventArgs) Handles T_Deceleration_1.MouseDown
		If Not DefInstance.IsLoaded Then Exit Sub
		If eventArgs.Button = MouseButtons.Right Then
			frmhelp_txt("T_Deceleration_1")
		End If
	End Sub
	
	Private Sub S_Acceleration_1_MouseDown(ByVal eventSender As Object, ByVal eventArgs As MouseEventArgs) Handles S_Acceleration_1.MouseDown
		If Not DefInstance.IsLoaded Then Exit Sub
		If eventArgs.Button = MouseButtons.Right Then
			frmhelp_txt("S_Acceleration_1")
		End If
	End Sub
	
	Private Sub S_Deceleration_1_MouseDown(ByVal eventSender As Object, ByVal eventArgs As MouseEventArgs) Handles S_Deceleration_1.MouseDown
		If Not DefInstance.IsLoaded Then Exit Sub
		If eventArgs.Button = MouseButtons.Right Then
			frmhelp_txt("S_Deceleration_1")
		End If
	End Sub
	
	Private Sub Distance1_MouseDown(ByVal eventSender As Object, ByVal eventArgs As MouseEventArgs) Handles Distance1.MouseDown
		If Not DefInstance.IsLoaded Then Exit Sub
		If eventArgs.Button = MouseButtons.Right Then
			frmhelp_txt("Distance1")
		End If
	End Sub
	
	''' <summary>
	''' The help pattern also covers the card and axis buttons. Only a right-click reaches
	''' frmhelp_txt, while a left-click still raises the Click handler above.
	''' </summary>
	Private Sub Next_Card_1_MouseDown(ByVal eventSender As Object, ByVal eventArgs As MouseEventArgs) Handles Next_Card_1.MouseDown
		If Not DefInstance.IsLoaded Then Exit Sub
		If eventArgs.Button = MouseButtons.Right Then
			frmhelp_txt("Next_Card_1")
		End If
	End Sub
	
	Private Sub Next_Axis_1_MouseDown(ByVal eventSender As Object, ByVal eventArgs As MouseEventArgs) Handles Next_Axis_1.MouseDown
		If Not DefInstance.IsLoaded Then Exit Sub
		If eventArgs.Button = MouseButtons.Right Then
			frmhelp_txt("Next_Axis_1")
		End If
	End Sub
	
	Private Sub Vel_T_Curve_1_MouseDown(ByVal eventSender As Object, ByVal eventArgs As MouseEventArgs) Handles Vel_T_Curve_1.MouseDown
		If Not DefInstance.IsLoaded Then Exit Sub
		If eventArgs.Button = MouseButtons.Right Then
			frmhelp_txt("Vel_T_Curve_1")
		End If
	End Sub
	
	Private Sub Vel_S_Curve_1_MouseDown(ByVal eventSender As Object, ByVal eventArgs As MouseEventArgs) Handles Vel_S_Curve_1.MouseDown
		If Not DefInstance.IsLoaded Then Exit Sub
		If eventArgs.Button = MouseButtons.Right Then
			frmhelp_txt("Vel_S_Curve_1")
		End If
	End Sub
	
	''' <summary>
	''' The same right-click help pattern is applied to axis 2's start velocity box, passing
	''' "Start_Velocity_2".
	''' </summary>
	Private Sub Start_Velocity_2_MouseDown(ByVal eventSender As Object, ByVal eventArgs As MouseEventArgs) Handles Start_Velocity_2.MouseDown
		If Not DefInstance.IsLoaded Then Exit Sub
		If eventArgs.Button = MouseButtons.Right Then
			frmhelp_txt("Start_Velocity_2")
		End If
	End Sub
End Class
