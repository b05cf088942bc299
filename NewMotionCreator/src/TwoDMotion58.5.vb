Option Strict Off
Option Explicit On
Partial Friend Class TwoDMotion58
	Inherits System.Windows.Forms.Form

	' The 2D-motion screen's start, timer, XY plot and incremental jog, as TwoDMotion54 has them, with
	' the PCI-8158 calls its card provides.
	Private StepSize As Double = 50
	''' <summary>
	''' JogType 1 means an incremental jog of StepSize per press and 2 a continuous jog; it starts
	''' at 2, and Load switches it to 1 when B_IJog is already checked. JogEnd stops the axis on
	''' release only when it is 2.
	''' </summary>
	Private JogType As Integer = 2
	''' <summary>
	''' OpMode 0 is linear, 1 circular and 2 jog; JogStep acts only at 2, and the Run key acts only
	''' below 2.
	''' </summary>
	Private OpMode As Integer = 2
	''' <summary>
	''' HomeSel is added to intChoiceAxisNo1 to choose the homed axis: 0 gives the X axis, and 1
	''' gives the next axis number, which Load makes the Y axis (intChoiceAxisNo2 = intChoiceAxisNo1
	''' + 1).
	''' </summary>
	Private HomeSel As Integer = 0
	''' <summary>
	''' Written only by T_CmdX_TextChanged; Timer1_Tick declares its own local CmdX, so its reads
	''' there do not touch this field.
	''' </summary>
	Private CmdX As Double

	''' <summary>
	''' Sizes the shared per-axis arrays, loads and shows the configuration, and copies the
	''' radio-button states into JogType and OpMode. It then sets the plot range and marks the form
	''' loaded last.
	''' </summary>
	Private Sub TwoDMotion58_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Load
		' Each card has 8 axes, and ReDim arr(n) gives indices 0..n. With 2 cards, n = 16, so axes
		' 0..15 and every card number fit.
		Dim n As Integer = 8 * MAX_CARDS_PCI_8158
		DefInstance = Me
		intChoiceCardNo1 = MAX_CARDS_PCI_8158 - 1
		intChoiceAxisNo1 = (MAX_CARDS_PCI_8158 - 1) * 8
		intChoiceCardNo2 = MAX_CARDS_PCI_8158 - 1
		intChoiceAxisNo2 = (MAX_CARDS_PCI_8158 - 1) * 8 + 1
		' ReDim without Preserve starts every array cleared, so Load_Config58 must run after these
		' lines to fill them.
		ReDim alm_logic(n), alm_mode(n), inp_logic(n), inp_enable(n), SVON_logic(n), LIMIT_Logic(n)
		ReDim org_logic(n), ez_logic(n), ez_count(n), Home_mode(n), ERC_Out(n), ltc_logic(n)
		ReDim ltc_src(n), pcs_logic(n), erc_logic(n), ERC_Pulse_Width(n), erc_mode(n), sd_logic(n)
		ReDim sd_enable(n), sd_mode(n), sd_latch(n), PLS_outmode(n), Feedback_Src(n), PLS_Iptmode(n)
		ReDim PLS_logic(n), move_ratio(n), INT_enable(n), int_factor(n), Soft_Limit_enable(n), Soft_Limit_mode(n)
		ReDim Limit_mode(n), PLUS_Limit(n), NEG_Limit(n), FA_Speed(n), Speed_range(n), Single_axis_move_profile(n)
		ReDim Two_axis_circular_move_end_pos1(n), Two_axis_circular_move_end_pos2(n), Two_axis_circular_move_center_pos1(n), Two_axis_circular_move_center_pos2(n), Two_axis_circular_move_speed_min(n), Two_axis_circular_move_speed_max(n)
		ReDim Two_axis_circular_move_time_acc(n), Two_axis_circular_move_time_dec(n), Two_axis_circular_move_s_vsacc(n), Two_axis_circular_move_s_vsdec(n)
		Load_Config58()
		' While para_flag is 1, the T_SVel, T_MVel and T_Tacc handlers exit at once. So
		' DisplayData can fill the boxes without writing their text back into the arrays.
		' Resetting it to 0 lets later user edits be stored.
		para_flag = 1
		DisplayData()
		para_flag = 0
		If B_IJog.Checked Then JogType = 1
		' Index 0 is absolute and index 1 relative, as the Run key and the label handler read it.
		' Setting the index raises SelectedIndexChanged, whose relabeling depends on OpMode at
		' that moment.
		cbo_Operation_Mode.SelectedIndex = 1
		' Only OpMode is set here. If neither O_Mode0 nor O_Mode1 is checked, it keeps 2. Frame
		' enabling is changed only by SetMode.
		If O_Mode0.Checked Then OpMode = 0 Else If O_Mode1.Checked Then OpMode = 1
		ScopeRange()
		' IsLoaded is set last, so the handlers guarded by it (timer, TextChanged, MouseDown,
		' Home, Run) ignore events raised while the form is still loading.
		DefInstance.IsLoaded = True
	End Sub

	Private Sub TwoDMotion58_Closed(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Me.Closed
		' On close, both axes get a deceleration stop with 0.1 as its time argument, whatever
		' motion is running.
		B_8158_sd_stop(intChoiceAxisNo1, 0.1)
		B_8158_sd_stop(intChoiceAxisNo2, 0.1)
		' Cleared here and also in Close_Renamed_Click. Me.Close there raises Closed, so that path
		' clears it twice and also stops the axes.
		bolTwoDMotion58a = False
		DefInstance.IsLoaded = False
	End Sub

	Private Sub Close_Renamed_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Close_Renamed.Click
		bolTwoDMotion58a = False
		DefInstance.IsLoaded = False
		Me.Close()
	End Sub

	''' <summary>
	''' Shows command, position, speed and motion status of the X and Y axes; on the Motion Graph
	''' page each position (in thousands) is added to the XY plot.
	''' </summary>
	Private Sub Timer1_Tick(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Timer1.Tick
		Dim CmdX, CmdY As Integer
		Dim CurPosX, CurPosY, speed As Double
		' Nothing is read from the card when another card type is chosen, before the form is
		' loaded, or while bolInRWData is True.
		If ChoiceCardType <> "PCI-8158" Then Exit Sub
		If DefInstance.IsLoaded = False Then Exit Sub
		If bolInRWData = True Then Exit Sub
		' CmdX and CmdY are Integer locals here, so the command is shown as a whole number.
		B_8158_get_command(intChoiceAxisNo1, CmdX)
		B_8158_get_command(intChoiceAxisNo2, CmdY)
		' Str puts a leading space before a non-negative number, e.g. Str(1500) gives " 1500".
		' Setting T_CmdX raises T_CmdX_TextChanged, which stores the value in the field CmdX.
		T_CmdX.Text = Str(CmdX)
		T_CmdY.Text = Str(CmdY)
		B_8158_get_position(intChoiceAxisNo1, CurPosX)
		B_8158_get_position(intChoiceAxisNo2, CurPosY)
		T_CurX.Text = Str(CurPosX)
		T_CurY.Text = Str(CurPosY)
		' One speed variable serves both axes; each reading is shown before the next call
		' overwrites it.
		B_8158_get_current_speed(intChoiceAxisNo1, speed)
		Speed_X.Text = CStr(speed)
		B_8158_get_current_speed(intChoiceAxisNo2, speed)
		Speed_Y.Text = CStr(speed)
		' Elsewhere a motion_done result of 0 is what lets a jog, home or run start. Here the raw
		' value goes through the shared io_sts into Check_io_sts for display.
		io_sts = B_8158_motion_done(intChoiceAxisNo1)
		txtMostat1.Text = Check_io_sts(io_sts)
		io_sts = B_8158_motion_done(intChoiceAxisNo2)
		txtMostat2.Text = Check_io_sts(io_sts)
		' Points are added only while page index 1 is selected. PPdataCount counts them until
		' C_Clear resets it. Dividing by 1000 plots position 25000 at 25.
		If SSTab1.SelectedIndex = 1 Then
			PPdataCount = PPdataCount + 1
			Scope.AppendXY(CurPosX / 1000, CurPosY / 1000, 0)
		End If
	End Sub

	Private Sub C_Clear_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles C_Clear.Click
		' Zeroing both positions and emptying the plot makes the next path start at the plot
		' origin.
		B_8158_set_position(intChoiceAxisNo1, 0)
		B_8158_set_position(intChoiceAxisNo2, 0)
		PPdataCount = 0
		Scope.ClearPlots()
	End Sub

	Private Sub B_IJog_CheckedChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles B_IJog.CheckedChanged
		' eventSender is Object, so .Checked is late-bound under Option Strict Off. The value is
		' set only on the checked side because unchecking the other button raises this event too.
		If eventSender.Checked Then
			JogType = 1
			T_Step.Enabled = True
		End If
	End Sub

	Private Sub B_CJog_CheckedChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles B_CJog.CheckedChanged
		If eventSender.Checked Then
			JogType = 2
			T_Step.Enabled = False
		End If
	End Sub

	Private Sub T_Step_TextChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles T_Step.TextChanged
		' Before load, text changes are ignored, so StepSize keeps 50 until the user edits the
		' box.
		If Not DefInstance.IsLoaded Then Exit Sub
		If IsNumeric(T_Step.Text) = True Then
			StepSize = CDbl(T_Step.Text)
		Else
			' Non-numeric text is replaced by the last good step, e.g. "5x" after "5" goes back to
			' "5". Setting Text raises this handler again, which then finds the text numeric and
			' stops.
			T_Step.Text = CStr(StepSize)
		End If
	End Sub

	' An incremental jog moves the axis by the step size at the jog speeds; a continuous jog runs
	' while the key is held (its MouseUp stops the axis).
	Private Sub JogStep(ByVal axis As Integer, ByVal sign As Integer)
		' Jog keys do nothing unless mode 2 is selected.
		If OpMode <> 2 Then Exit Sub
		' All three jog boxes must be numeric; T_JogTacc supplies both the acceleration and the
		' deceleration argument.
		If Not (IsNumeric(T_JogSVel.Text) And IsNumeric(T_JogMVel.Text) And IsNumeric(T_JogTacc.Text)) Then
			MsgBox("Float Number required ")
			Exit Sub
		End If
		' A non-zero motion_done means the axis is busy, so the press is ignored rather than
		' starting a new move over a running one.
		If B_8158_motion_done(axis) <> 0 Then Exit Sub
		If JogType = 1 Then
			' A relative T-curve move of sign * StepSize: with StepSize 50 and sign -1, the axis
			' moves 50 units backward from where it is.
			B_8158_start_tr_move(axis, sign * StepSize, CDbl(T_JogSVel.Text), CDbl(T_JogMVel.Text), CDbl(T_JogTacc.Text), CDbl(T_JogTacc.Text))
		Else
			' Both speeds carry the sign to set the direction: SVel 100, MVel 1000 and sign -1
			' give -100 and -1000. The move runs until JogEnd stops it on MouseUp.
			B_8158_sv_move(axis, sign * CDbl(T_JogSVel.Text), sign * CDbl(T_JogMVel.Text), CDbl(T_JogTacc.Text), CDbl(T_JogTacc.Text))
		End If
	End Sub

	Private Sub C_XF_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles C_XF.MouseDown
		If Not DefInstance.IsLoaded Then Exit Sub
		' A right click only opens the help text keyed by the control name; a left click jogs.
		If e.Button = System.Windows.Forms.MouseButtons.Right Then
			frmhelp_txt("C_XF")
		ElseIf e.Button = System.Windows.Forms.MouseButtons.Left Then
			JogStep(intChoiceAxisNo1, 1)
		End If
	End Sub

	Private Sub C_XB_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles C_XB.MouseDown
		If Not DefInstance.IsLoaded Then Exit Sub
		If e.Button = System.Windows.Forms.MouseButtons.Right Then
			frmhelp_txt("C_XB")
		ElseIf e.Button = System.Windows.Forms.MouseButtons.Left Then
			JogStep(intChoiceAxisNo1, -1)
		End If
	End Sub

	Private Sub C_YF_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles C_YF.MouseDown
		If Not DefInstance.IsLoaded Then Exit Sub
		If e.Button = System.Windows.Forms.MouseButtons.Right Then
			frmhelp_txt("C_YF")
		ElseIf e.Button = System.Windows.Forms.MouseButtons.Left Then
			JogStep(intChoiceAxisNo2, 1)
		End If
	End Sub

	Private Sub C_YB_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles C_YB.MouseDown
		If Not DefInstance.IsLoaded Then Exit Sub
		If e.Button = System.Windows.Forms.MouseButtons.Right Then
			frmhelp_txt("C_YB")
		ElseIf e.Button = System.Windows.Forms.MouseButtons.Left Then
			JogStep(intChoiceAxisNo2, -1)
		End If
	End Sub

	' The diagonal keys jog X and Y together, each as its single-axis key does; the key's name gives
	' each axis's direction (C_XFYB: X forward, Y backward).
	Private Sub C_Diagonal_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles C_XFYF.MouseDown, C_XBYF.MouseDown, C_XBYB.MouseDown, C_XFYB.MouseDown
		If Not DefInstance.IsLoaded Then Exit Sub
		' sender.Name is late-bound and gives a key such as "C_XFYB", used both for help and to
		' read the two directions.
		Dim key As String = sender.Name
		If e.Button = System.Windows.Forms.MouseButtons.Right Then
			frmhelp_txt(key)
		ElseIf e.Button = System.Windows.Forms.MouseButtons.Left Then
			' Mid is 1-based: character 4 is the X letter and character 6 the Y letter. "C_XFYB"
			' gives X +1 and Y -1. Each axis passes JogStep's checks on its own, so a busy axis
			' leaves the other one free to move.
			JogStep(intChoiceAxisNo1, IIf(Mid(key, 4, 1) = "F", 1, -1))
			JogStep(intChoiceAxisNo2, IIf(Mid(key, 6, 1) = "F", 1, -1))
		End If
	End Sub

	''' <summary>
	''' This handler and the MouseDown handlers below only open the control's help text on a right
	''' click. Where the control has an action here, it is in its Click or CheckedChanged handler.
	''' </summary>
	Private Sub Close_Renamed_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Close_Renamed.MouseDown
		If Not DefInstance.IsLoaded Then Exit Sub
		If e.Button = System.Windows.Forms.MouseButtons.Right Then
			frmhelp_txt("Close_Renamed")
		End If
	End Sub

	Private Sub C_Clear_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles C_Clear.MouseDown
		If Not DefInstance.IsLoaded Then Exit Sub
		If e.Button = System.Windows.Forms.MouseButtons.Right Then
			frmhelp_txt("C_Clear")
		End If
	End Sub

	Private Sub C_Clear_Command_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles C_Clear_Command.MouseDown
		If Not DefInstance.IsLoaded Then Exit Sub
		If e.Button = System.Windows.Forms.MouseButtons.Right Then
			frmhelp_txt("C_Clear_Command")
		End If
	End Sub

	Private Sub Next_Card_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Next_Card.MouseDown
		If Not DefInstance.IsLoaded Then Exit Sub
		If e.Button = System.Windows.Forms.MouseButtons.Right Then
			frmhelp_txt("Next_Card")
		End If
	End Sub

	Private Sub Save_Config_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Save_Config.MouseDown
		If Not DefInstance.IsLoaded Then Exit Sub
		If e.Button = System.Windows.Forms.MouseButtons.Right Then
			frmhelp_txt("Save_Config")
		End If
	End Sub

	Private Sub T_CmdX_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles T_CmdX.MouseDown
		If Not DefInstance.IsLoaded Then Exit Sub
		If e.Button = System.Windows.Forms.MouseButtons.Right Then
			frmhelp_txt("T_CmdX")
		End If
	End Sub

	Private Sub T_CurX_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles T_CurX.MouseDown
		If Not DefInstance.IsLoaded Then Exit Sub
		If e.Button = System.Windows.Forms.MouseButtons.Right Then
			frmhelp_txt("T_CurX")
		End If
	End Sub

	Private Sub T_CurY_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles T_CurY.MouseDown
		If Not DefInstance.IsLoaded Then Exit Sub
		If e.Button = System.Windows.Forms.MouseButtons.Right Then
			frmhelp_txt("T_CurY")
		End If
	End Sub

	Private Sub T_JogMVel_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles T_JogMVel.MouseDown
		If Not DefInstance.IsLoaded Then Exit Sub
		If e.Button = System.Windows.Forms.MouseButtons.Right Then
			frmhelp_txt("T_JogMVel")
		End If
	End Sub

	Private Sub T_JogSVel_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles T_JogSVel.MouseDown
		If Not DefInstance.IsLoaded Then Exit Sub
		If e.Button = System.Windows.Forms.MouseButtons.Right Then
			frmhelp_txt("T_JogSVel")
		End If
	End Sub

	Private Sub T_JogTacc_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles T_JogTacc.MouseDown
		If Not DefInstance.IsLoaded Then Exit Sub
		If e.Button = System.Windows.Forms.MouseButtons.Right Then
			frmhelp_txt("T_JogTacc")
		End If
	End Sub

	Private Sub btnClearPlots_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles btnClearPlots.MouseDown
		If Not DefInstance.IsLoaded Then Exit Sub
		If e.Button = System.Windows.Forms.MouseButtons.Right Then
			frmhelp_txt("btnClearPlots")
		End If
	End Sub

	Private Sub B_CJog_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles B_CJog.MouseDown
		If Not DefInstance.IsLoaded Then Exit Sub
		If e.Button = System.Windows.Forms.MouseButtons.Right Then
			frmhelp_txt("B_CJog")
		End If
	End Sub

	Private Sub B_IJog_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles B_IJog.MouseDown
		If Not DefInstance.IsLoaded Then Exit Sub
		If e.Button = System.Windows.Forms.MouseButtons.Right Then
			frmhelp_txt("B_IJog")
		End If
	End Sub

	Private Sub Home_Forward_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Home_Forward.MouseDown
		If Not DefInstance.IsLoaded Then Exit Sub
		If e.Button = System.Windows.Forms.MouseButtons.Right Then
			frmhelp_txt("Home_Forward")
		End If
	End Sub

	Private Sub Home_Backward_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Home_Backward.MouseDown
		If Not DefInstance.IsLoaded Then Exit Sub
		If e.Button = System.Windows.Forms.MouseButtons.Right Then
			frmhelp_txt("Home_Backward")
		End If
	End Sub
	' The XY plot's range: SX/SY set the span, SXO/SYO where the origin lies in it.
	Private Sub ScopeRange()
		Dim XRatio, YRatio As Double
		' The largest value a user can scroll to is Maximum - LargeChange + 1, and the ratio is
		' the share of that range above Value. With Maximum 109, LargeChange 10 and Value 50: (100
		' - 50) / 100 = 0.5.
		XRatio = (SXO.Maximum - SXO.LargeChange + 1 - SXO.Value) / (SXO.Maximum - SXO.LargeChange + 1)
		YRatio = (SYO.Maximum - SYO.LargeChange + 1 - SYO.Value) / (SYO.Maximum - SYO.LargeChange + 1)
		' The plot span is always 2 * SX.Value, split by the ratio. With SX 20 and ratio 0.5, X
		' runs from -20 to 20. Ratio 1 gives 0..40, and ratio 0 gives -40..0.
		Scope.XAxis.Maximum = (2 * SX.Value) * XRatio
		Scope.XAxis.Minimum = (-2 * SX.Value) * (1 - XRatio)
		Scope.YAxis.Maximum = (2 * SY.Value) * YRatio
		Scope.YAxis.Minimum = (-2 * SY.Value) * (1 - YRatio)
	End Sub

	' Center: the origin back to the middle of the plot, which starts again.
	Private Sub Button1_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Button1.Click
		' \ is integer division. With Maximum 109, LargeChange 10 and Minimum 0, the value is 100
		' \ 2 = 50, giving ratio 0.5. Setting Value in code raises no Scroll event, so ScopeRange
		' is called directly.
		SXO.Value = (SXO.Maximum - SXO.LargeChange + 1 + SXO.Minimum) \ 2
		SYO.Value = (SYO.Maximum - SYO.LargeChange + 1 + SYO.Minimum) \ 2
		ScopeRange()
		Scope.ClearPlots()
	End Sub

	Private Sub cbo_Operation_Mode_SelectedIndexChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cbo_Operation_Mode.SelectedIndexChanged
		' Mode 0 labels say Position (absolute) or Distance (relative). Mode 1 prefixes "ABS " or
		' "Dis " to the end and center labels. Mode 2 leaves the labels as they are.
		Dim Absolute As Boolean = (cbo_Operation_Mode.SelectedIndex = 0)
		If OpMode = 0 Then
			labDistance1.Text = If(Absolute, "Position X :", "Distance X :")
			labDistance2.Text = If(Absolute, "Position Y :", "Distance Y :")
		ElseIf OpMode = 1 Then
			Dim k As String = If(Absolute, "ABS ", "Dis ")
			labDistance1.Text = k & "EndPos X :"
			labDistance2.Text = k & "EndPos Y :"
			labPos_Center_X.Text = k & "Center X :"
			labPos_Center_Y.Text = k & "Center Y :"
		End If
	End Sub

	Private Sub SX_Scroll(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.ScrollEventArgs) Handles SX.Scroll
		' Scroll is raised before the bar takes NewValue, so Value is set here first for
		' ScopeRange to read it. With Lock1 checked, the Y span follows the X span.
		If Lock1.Checked Then SY.Value = eventArgs.NewValue
		SX.Value = eventArgs.NewValue
		ScopeRange()
	End Sub

	Private Sub SY_Scroll(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.ScrollEventArgs) Handles SY.Scroll
		If Lock1.Checked Then SX.Value = eventArgs.NewValue
		SY.Value = eventArgs.NewValue
		ScopeRange()
	End Sub

	Private Sub SXO_Scroll(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.ScrollEventArgs) Handles SXO.Scroll
		' With Lock2 checked, both origin bars take the same value, so both axes keep the same
		' origin ratio.
		If Lock2.Checked Then SYO.Value = eventArgs.NewValue
		SXO.Value = eventArgs.NewValue
		ScopeRange()
	End Sub

	Private Sub SYO_Scroll(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.ScrollEventArgs) Handles SYO.Scroll
		If Lock2.Checked Then SXO.Value = eventArgs.NewValue
		SYO.Value = eventArgs.NewValue
		ScopeRange()
	End Sub
	Private Sub T_SVel_TextChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles T_SVel.TextChanged
		If Not DefInstance.IsLoaded Then Exit Sub
		' Text is stored under index intChoiceCardNo1. Non-numeric text is replaced by the stored
		' value. Any runtime error in converting or storing the value jumps to L0 and shows the
		' message.
		On Error GoTo L0
		' Skipped while DisplayData fills the box at load, so the displayed value is not written
		' back over itself.
		If para_flag = 1 Then Exit Sub
		If IsNumeric(T_SVel.Text) = True Then
			Two_axis_circular_move_speed_min(intChoiceCardNo1) = CDbl(T_SVel.Text)
		Else
			T_SVel.Text = CStr(Two_axis_circular_move_speed_min(intChoiceCardNo1))
		End If
		Exit Sub
L0:
		MsgBox("Float Number required ")
	End Sub

	Private Sub T_MVel_TextChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles T_MVel.TextChanged
		If Not DefInstance.IsLoaded Then Exit Sub
		On Error GoTo L0
		If para_flag = 1 Then Exit Sub
		If IsNumeric(T_MVel.Text) = True Then
			' Same rules as T_SVel, for the maximum speed that Run and the home keys read.
			Two_axis_circular_move_speed_max(intChoiceCardNo1) = CDbl(T_MVel.Text)
		Else
			T_MVel.Text = CStr(Two_axis_circular_move_speed_max(intChoiceCardNo1))
		End If
		Exit Sub
L0:
		MsgBox("Float Number required ")
	End Sub

	Private Sub T_Tacc_TextChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles T_Tacc.TextChanged
		If Not DefInstance.IsLoaded Then Exit Sub
		On Error GoTo L0
		If para_flag = 1 Then Exit Sub
		If IsNumeric(T_Tacc.Text) = True Then
			' Same rules as T_SVel, for the acceleration time that Run and both home keys use.
			Two_axis_circular_move_time_acc(intChoiceCardNo1) = CDbl(T_Tacc.Text)
		Else
			T_Tacc.Text = CStr(Two_axis_circular_move_time_acc(intChoiceCardNo1))
		End If
		Exit Sub
L0:
		MsgBox("Float Number required ")
	End Sub

	' The Stop key stops both axes.
	Private Sub DBoolean2_MouseDownEvent(ByVal sender As Object, ByVal e As AxBelbeLia._DDBooleanEvents_MouseDownEvent) Handles DBoolean2.MouseDownEvent
		' Both axes decelerate with the deceleration time stored for the X card entry, which is
		' also the time Run passes to the card.
		B_8158_sd_stop(intChoiceAxisNo1, Two_axis_circular_move_time_dec(intChoiceCardNo1))
		B_8158_sd_stop(intChoiceAxisNo2, Two_axis_circular_move_time_dec(intChoiceCardNo1))
	End Sub

	' The Run and Stop keys are push keys: released, they go dark again.
	Private Sub DBoolean2_MouseUpEvent(ByVal sender As Object, ByVal e As AxBelbeLia._DDBooleanEvents_MouseUpEvent) Handles DBoolean2.MouseUpEvent
		DBoolean2.SetState(0, 0)
	End Sub

	Private Sub DBoolean1_MouseUpEvent(ByVal sender As Object, ByVal e As AxBelbeLia._DDBooleanEvents_MouseUpEvent) Handles DBoolean1.MouseUpEvent
		DBoolean1.SetState(0, 0)
	End Sub

	' Entering the Motion Graph page puts the current X/Y position on the plot at once (as
	' TwoDMotion32 does); the timer adds the path from there.
	Private Sub SSTab1_SelectedIndexChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles SSTab1.SelectedIndexChanged
		Dim CurPosX, CurPosY As Double
		' The guard keeps a page change during loading from reading the card. The /1000 scale
		' matches the points the timer adds.
		If Not DefInstance.IsLoaded Then Exit Sub
		If SSTab1.SelectedIndex = 1 Then
			B_8158_get_position(intChoiceAxisNo1, CurPosX)
			B_8158_get_position(intChoiceAxisNo2, CurPosY)
			Scope.AppendXY(CurPosX / 1000, CurPosY / 1000, 0)
		End If
	End Sub

	' The X command shown is kept as a number (as TwoDMotion54 keeps it); other text leaves the last one.
	Private Sub T_CmdX_TextChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles T_CmdX.TextChanged
		If IsNumeric(T_CmdX.Text) = True Then CmdX = CDbl(T_CmdX.Text)
	End Sub
	Private Sub JogEnd(ByVal axis As Integer)
		' Only a continuous jog runs until stopped; an incremental jog ends by itself after its
		' step, so release leaves it alone.
		If JogType = 2 Then B_8158_sd_stop(axis, 0.1)
	End Sub

	Private Sub C_XF_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles C_XF.MouseUp
		JogEnd(intChoiceAxisNo1)
	End Sub

	Private Sub C_XB_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles C_XB.MouseUp
		JogEnd(intChoiceAxisNo1)
	End Sub

	Private Sub C_YF_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles C_YF.MouseUp
		JogEnd(intChoiceAxisNo2)
	End Sub

	Private Sub C_YB_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles C_YB.MouseUp
		JogEnd(intChoiceAxisNo2)
	End Sub

	Private Sub C_Diagonal_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles C_XFYF.MouseUp, C_XBYF.MouseUp, C_XBYB.MouseUp, C_XFYB.MouseUp
		' Both axes of a diagonal jog are stopped on release, just as each single-axis key stops
		' its own axis.
		JogEnd(intChoiceAxisNo1)
		JogEnd(intChoiceAxisNo2)
	End Sub

	' Mode: 0 linear, 1 circular, 2 jog; each enables the settings it uses.
	Private Sub O_Mode0_CheckedChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles O_Mode0.CheckedChanged
		' Acts only on the checked button, because the button being unchecked raises
		' CheckedChanged too.
		If eventSender.Checked Then SetMode(0)
	End Sub

	Private Sub O_Mode1_CheckedChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles O_Mode1.CheckedChanged
		If eventSender.Checked Then SetMode(1)
	End Sub

	Private Sub O_Mode2_CheckedChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles O_Mode2.CheckedChanged
		If eventSender.Checked Then SetMode(2)
	End Sub

	''' <summary>
	''' Home, velocity profile, operation mode, interpolation and distance frames are usable in
	''' modes 0 and 1. The jog frames are usable only in mode 2, and direction and center only in
	''' mode 1. The label handler is then called so labels match the new mode, e.g. mode 1 with
	''' index 0 gives "ABS EndPos X :".
	''' </summary>
	Private Sub SetMode(ByVal mode As Integer)
		OpMode = mode
		Frm_Home.Enabled = (mode < 2)
		Frm_Jog_Command.Enabled = (mode = 2)
		Frm_Jog_Type.Enabled = (mode = 2)
		Frm_Jog_Setting.Enabled = (mode = 2)
		Frm_Vel_Profile.Enabled = (mode < 2)
		Frm_Operation_Mode.Enabled = (mode < 2)
		Frm_Interpolation_Parameters.Enabled = (mode < 2)
		Frm_Distance.Enabled = (mode < 2)
		Frm_DIR.Enabled = (mode = 1)
		Frm_Pos_Dist.Enabled = (mode = 1)
		cbo_Operation_Mode_SelectedIndexChanged(cbo_Operation_Mode, EventArgs.Empty)
	End Sub

	Private Sub O_HX_CheckedChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles O_HX.CheckedChanged
		If eventSender.Checked Then HomeSel = 0
	End Sub

	Private Sub O_HY_CheckedChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles O_HY.CheckedChanged
		If eventSender.Checked Then HomeSel = 1
	End Sub

	' Home of the X or Y axis, forward or backward, at the interpolation speeds.
	Private Sub Home_Forward_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Home_Forward.Click
		If Not DefInstance.IsLoaded Then Exit Sub
		' Homing starts only when the chosen axis reports 0 from motion_done. Abs forces the
		' stored speeds positive for forward, so stored -200 still homes forward at 200.
		If B_8158_motion_done(intChoiceAxisNo1 + HomeSel) = 0 Then
			B_8158_home_move(intChoiceAxisNo1 + HomeSel, System.Math.Abs(Two_axis_circular_move_speed_min(intChoiceCardNo1)), System.Math.Abs(Two_axis_circular_move_speed_max(intChoiceCardNo1)), Two_axis_circular_move_time_acc(intChoiceCardNo1))
		End If
	End Sub

	Private Sub Home_Backward_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Home_Backward.Click
		If Not DefInstance.IsLoaded Then Exit Sub
		If B_8158_motion_done(intChoiceAxisNo1 + HomeSel) = 0 Then
			' The same speeds negated make the direction backward whatever their stored sign, e.g.
			' stored 200 or -200 both give -200.
			B_8158_home_move(intChoiceAxisNo1 + HomeSel, -System.Math.Abs(Two_axis_circular_move_speed_min(intChoiceCardNo1)), -System.Math.Abs(Two_axis_circular_move_speed_max(intChoiceCardNo1)), Two_axis_circular_move_time_acc(intChoiceCardNo1))
		End If
	End Sub

	' Run: the line (mode 0) or arc (mode 1) of the X and Y axes, absolute or relative, T or S curve.
	Private Sub DBoolean1_MouseDownEvent(ByVal sender As Object, ByVal e As AxBelbeLia._DDBooleanEvents_MouseDownEvent) Handles DBoolean1.MouseDownEvent
		' c is both the card argument and the index for X end and center, speeds and times. Y end
		' and center are read under intChoiceCardNo2, which Load sets equal to the X card number.
		Dim c As Integer = intChoiceCardNo1
		' Or evaluates both sides, and either one cancels the run; jog mode never starts a line or
		' arc here.
		If Not DefInstance.IsLoaded Or OpMode = 2 Then Exit Sub
		' Both axes must report 0 from motion_done, so a run is never issued while either axis is
		' still moving.
		If B_8158_motion_done(intChoiceAxisNo1) <> 0 Or B_8158_motion_done(intChoiceAxisNo2) <> 0 Then Exit Sub
		If OpMode = 0 Then
			' The profile is read from the X axis entry. 0 selects the T-curve calls (ta/tr), and
			' any other value selects the S-curve calls, which also take the vsacc and vsdec
			' values. Index 0 selects the absolute call (a) and otherwise the relative one (r).
			If Single_axis_move_profile(intChoiceAxisNo1) = 0 Then
				If cbo_Operation_Mode.SelectedIndex = 0 Then
					B_8158_start_ta_move_xy(c, Two_axis_circular_move_end_pos1(c), Two_axis_circular_move_end_pos2(intChoiceCardNo2), Two_axis_circular_move_speed_min(c), Two_axis_circular_move_speed_max(c), Two_axis_circular_move_time_acc(c), Two_axis_circular_move_time_dec(c))
				Else
					B_8158_start_tr_move_xy(c, Two_axis_circular_move_end_pos1(c), Two_axis_circular_move_end_pos2(intChoiceCardNo2), Two_axis_circular_move_speed_min(c), Two_axis_circular_move_speed_max(c), Two_axis_circular_move_time_acc(c), Two_axis_circular_move_time_dec(c))
				End If
			Else
				If cbo_Operation_Mode.SelectedIndex = 0 Then
					B_8158_start_sa_move_xy(c, Two_axis_circular_move_end_pos1(c), Two_axis_circular_move_end_pos2(intChoiceCardNo2), Two_axis_circular_move_speed_min(c), Two_axis_circular_move_speed_max(c), Two_axis_circular_move_time_acc(c), Two_axis_circular_move_time_dec(c), Two_axis_circular_move_s_vsacc(c), Two_axis_circular_move_s_vsdec(c))
				Else
					B_8158_start_sr_move_xy(c, Two_axis_circular_move_end_pos1(c), Two_axis_circular_move_end_pos2(intChoiceCardNo2), Two_axis_circular_move_speed_min(c), Two_axis_circular_move_speed_max(c), Two_axis_circular_move_time_acc(c), Two_axis_circular_move_time_dec(c), Two_axis_circular_move_s_vsacc(c), Two_axis_circular_move_s_vsdec(c))
				End If
			End If
		Else
			' Each arc call takes the center before the end point, plus srtDIR as direction;
			' Frm_DIR, which holds that choice, is enabled only in mode 1.
			If Single_axis_move_profile(intChoiceAxisNo1) = 0 Then
				If cbo_Operation_Mode.SelectedIndex = 0 Then
					B_8158_start_ta_arc_xy(c, Two_axis_circular_move_center_pos1(c), Two_axis_circular_move_center_pos2(intChoiceCardNo2), Two_axis_circular_move_end_pos1(c), Two_axis_circular_move_end_pos2(intChoiceCardNo2), srtDIR, Two_axis_circular_move_speed_min(c), Two_axis_circular_move_speed_max(c), Two_axis_circular_move_time_acc(c), Two_axis_circular_move_time_dec(c))
				Else
					B_8158_start_tr_arc_xy(c, Two_axis_circular_move_center_pos1(c), Two_axis_circular_move_center_pos2(intChoiceCardNo2), Two_axis_circular_move_end_pos1(c), Two_axis_circular_move_end_pos2(intChoiceCardNo2), srtDIR, Two_axis_circular_move_speed_min(c), Two_axis_circular_move_speed_max(c), Two_axis_circular_move_time_acc(c), Two_axis_circular_move_time_dec(c))
				End If
			Else
				If cbo_Operation_Mode.SelectedIndex = 0 Then
					B_8158_start_sa_arc_xy(c, Two_axis_circular_move_center_pos1(c), Two_axis_circular_move_center_pos2(intChoiceCardNo2), Two_axis_circular_move_end_pos1(c), Two_axis_circular_move_end_pos2(intChoiceCardNo2), srtDIR, Two_axis_circular_move_speed_min(c), Two_axis_circular_move_speed_max(c), Two_axis_circular_move_time_acc(c), Two_axis_circular_move_time_dec(c), Two_axis_circular_move_s_vsacc(c), Two_axis_circular_move_s_vsdec(c))
				Else
					B_8158_start_sr_arc_xy(c, Two_axis_circular_move_center_pos1(c), Two_axis_circular_move_center_pos2(intChoiceCardNo2), Two_axis_circular_move_end_pos1(c), Two_axis_circular_move_end_pos2(intChoiceCardNo2), srtDIR, Two_axis_circular_move_speed_min(c), Two_axis_circular_move_speed_max(c), Two_axis_circular_move_time_acc(c), Two_axis_circular_move_time_dec(c), Two_axis_circular_move_s_vsacc(c), Two_axis_circular_move_s_vsdec(c))
				End If
			End If
		End If
	End Sub
End Class
