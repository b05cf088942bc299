Option Strict Off
Option Explicit On
Partial Friend Class TwoDMotion32
	Inherits System.Windows.Forms.Form

	''' <summary>
	''' Thread body started by the Run button (CreateThread): one line move (OpMode 0) to CmdX,
	''' CmdY or one arc move (OpMode 1) about the centre CmdX, CmdY through MoveDegree, on the XY
	''' (Pair 0) or ZU (Pair 1) axes of the card in T_CardNo.
	''' </summary>
	Public Function InterThread32(ByVal temp As Integer) As Integer
		InterStart = True
		cardNo = CInt(T_CardNo.Text)
		Call Pci_8134.set_move_speed(SVel, MVel)
		Call Pci_8134.set_move_accel(Tacc)
		If OpMode = 0 Then
			If Pair = 0 Then
				Call Pci_8134.move_xy(cardNo, CmdX, CmdY)
			Else
				Call Pci_8134.move_zu(cardNo, CmdX, CmdY)
			End If
		ElseIf OpMode = 1 Then
			Call Pci_8134.set_arc_division(DivAxis, DivDegree)
			If Pair = 0 Then
				Call Pci_8134.arc_xy(cardNo, CmdX, CmdY, MoveDegree)
			Else
				Call Pci_8134.arc_zu(cardNo, CmdX, CmdY, MoveDegree)
			End If
		End If
		InterStart = False
		Return 0
	End Function

	''' <summary>
	''' Thread body started by a jog button (CreateThread). Jog 1 to 4 are the diagonals (+X+Y,
	''' -X+Y, -X-Y, +X-Y), 5 to 8 are X+, Y+, X-, Y-. A step jog (JogType 1) moves StepSize once;
	''' a continuous jog (JogType 2) runs at jog speed until the button is released (Jog = 0).
	''' </summary>
	Public Function JogThread32(ByVal temp As Integer) As Integer
		Dim axis_id As Integer = 4 * CInt(T_CardNo.Text) + 2 * Pair
		Dim jog_sv As Double = CDbl(T_JogSVel.Text)
		Dim jog_mv As Double = CDbl(T_JogMVel.Text)
		Dim jog_t As Double = CDbl(T_JogTacc.Text)
		Dim dx, dy As Integer
		JogStart = True
		Select Case Jog
			Case 1 : dx = 1 : dy = 1
			Case 2 : dx = -1 : dy = 1
			Case 3 : dx = -1 : dy = -1
			Case 4 : dx = 1 : dy = -1
			Case 5 : dx = 1
			Case 6 : dy = 1
			Case 7 : dx = -1
			Case 8 : dy = -1
		End Select
		If JogType = 1 Then
			If dx <> 0 Then Call Pci_8134.start_r_move(axis_id, dx * StepSize, jog_sv, jog_mv, jog_t)
			If dy <> 0 Then Call Pci_8134.start_r_move(axis_id + 1, dy * StepSize, jog_sv, jog_mv, jog_t)
		Else
			If dx <> 0 Then Call Pci_8134.v_move(axis_id, dx * jog_sv, dx * jog_mv, jog_t)
			If dy <> 0 Then Call Pci_8134.v_move(axis_id + 1, dy * jog_sv, dy * jog_mv, jog_t)
			Do While Jog <> 0
				System.Threading.Thread.Sleep(20)
			Loop
			If dx <> 0 Then Call Pci_8134.v_stop(axis_id, jog_t)
			If dy <> 0 Then Call Pci_8134.v_stop(axis_id + 1, jog_t)
		End If
		JogStart = False
		Return 0
	End Function

	''' <summary>
	''' Reads and shows the pair's positions and, when they have moved, adds the point to the traced path
	''' (PI holds x0, y0, x1, y1, ... and k the number of points) and redraws it on the XY plot.
	''' </summary>
	Private Sub Timer1_Tick(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Timer1.Tick
		If Not DefInstance.IsLoaded Then Exit Sub
		Dim ScopeBuf As Object
		Dim axis_id As Integer = 4 * cardNo + 2 * Pair
		Call Pci_8134.get_position(axis_id, CurPosX)
		Call Pci_8134.get_position(axis_id + 1, CurPosY)
		T_CurX.Text = Str(CurPosX)
		T_CurY.Text = Str(CurPosY)
		If k = 0 OrElse PI(2 * k - 2) <> CInt(CurPosX) OrElse PI(2 * k - 1) <> CInt(CurPosY) Then
			ReDim Preserve PI(2 * k + 1)
			PI(2 * k) = CInt(CurPosX)
			PI(2 * k + 1) = CInt(CurPosY)
			k = k + 1
			ScopeBuf = PI
			Scope.PlotXY(ScopeBuf, 0)
		End If
	End Sub

	' Releasing a jog button ends the jog thread's move.
	Private Sub C_Jog_MouseUp(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.MouseEventArgs) Handles C_J1.MouseUp, C_J2.MouseUp, C_J3.MouseUp, C_J4.MouseUp, C_XF.MouseUp, C_XB.MouseUp, C_YF.MouseUp, C_YB.MouseUp
		Jog = 0
	End Sub

	Private Sub T_Param_TextChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles T_MVel.TextChanged, T_SVel.TextChanged, T_Tacc.TextChanged, T_CmdX.TextChanged, T_CmdY.TextChanged, T_ArcDegree.TextChanged, T_DivDegree.TextChanged, T_DivAxis.TextChanged, T_Step.TextChanged, T_Room.TextChanged, T_JogMax.TextChanged, T_CardNo.TextChanged
		If Not DefInstance.IsLoaded Then Exit Sub
		' A box that does not hold a number keeps the previous value.
		If Not IsNumeric(eventSender.Text) Then Exit Sub
		Select Case eventSender.Name
			Case "T_MVel" : MVel = CDbl(T_MVel.Text)
			Case "T_SVel" : SVel = CDbl(T_SVel.Text)
			Case "T_Tacc" : Tacc = CDbl(T_Tacc.Text)
			Case "T_CmdX" : CmdX = CDbl(T_CmdX.Text)
			Case "T_CmdY" : CmdY = CDbl(T_CmdY.Text)
			Case "T_ArcDegree" : MoveDegree = CDbl(T_ArcDegree.Text)
			Case "T_DivDegree" : DivDegree = CDbl(T_DivDegree.Text)
			Case "T_DivAxis" : DivAxis = CInt(T_DivAxis.Text)
			Case "T_Step" : StepSize = CDbl(T_Step.Text)
			Case "T_Room" : RoomFactor = CInt(T_Room.Text)
			Case "T_JogMax" : MaxSpeedLimit = CDbl(T_JogMax.Text)
			Case "T_CardNo"
				cardNo = CInt(T_CardNo.Text)
				Jog_Axis_Lable.Text = ">> Axis Name : Axis " & Str((4 * cardNo + 2 * Pair)) & ", Axis " & Str((4 * cardNo + 2 * Pair + 1))
		End Select
	End Sub

	Private Sub HScroll1_Scroll(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.ScrollEventArgs) Handles HScroll1.Scroll
		If eventArgs.Type = System.Windows.Forms.ScrollEventType.EndScroll Then HScroll1_Change(eventArgs.NewValue)
	End Sub

	' The zoom and offset bars rescale the plot as the zoom buttons do.
	Private Sub Scope_Scroll(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.ScrollEventArgs) Handles SX.Scroll, SY.Scroll, SXO.Scroll, SYO.Scroll
		XRatio = (SXO.Maximum - SXO.LargeChange + 1 - SXO.Value) / (SXO.Maximum - SXO.LargeChange + 1)
		YRatio = (SYO.Maximum - SYO.LargeChange + 1 - SYO.Value) / (SYO.Maximum - SYO.LargeChange + 1)
		Scope.XAxis.Maximum = (2 * SX.Value) * XRatio * ExFactor
		Scope.XAxis.Minimum = (-2 * SX.Value) * (1 - XRatio) * ExFactor
		Scope.YAxis.Maximum = (2 * SY.Value) * YRatio * ExFactor
		Scope.YAxis.Minimum = (-2 * SY.Value) * (1 - YRatio) * ExFactor
	End Sub
	Private Sub C_YF_MouseDown(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.MouseEventArgs) Handles C_YF.MouseDown
		Dim axis_id As Integer
		If OpMode = 2 Then
			If hJogThread <> 0 Then
				CloseHandle(hJogThread)
				hJogThread = 0
			End If
			' Y+ uses the pair's second axis, as C_YB does for Y-.
			axis_id = 4 * CInt(T_CardNo.Text) + 2 * Pair + 1
			Jog = 6
			If ((JogType = 1) And Pci_8134.motion_done(axis_id)) Then
				Call Pci_8134.start_r_move(axis_id, StepSize, CDbl(T_JogSVel.Text), CDbl(T_JogMVel.Text), CDbl(T_JogTacc.Text))
			ElseIf (JogType = 2) Then
				hJogThread = CreateThread(0, 0, AddressOf JogThread32, 0, 0, hThreadID)
			End If
		End If
	End Sub
	' Keys jog as the jog buttons do, as on the other families' 2D screens: E, Q, Z, C the
	' diagonals (codes 1 to 4), D, W, A, X for X+, Y+, X-, Y- (5 to 8). Releasing the key stops.
	Private Sub JogWindow_KeyDown(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
		If OpMode <> 2 Or Jog <> 0 Then Exit Sub
		Select Case eventArgs.KeyCode
			Case System.Windows.Forms.Keys.E : Jog = 1
			Case System.Windows.Forms.Keys.Q : Jog = 2
			Case System.Windows.Forms.Keys.Z : Jog = 3
			Case System.Windows.Forms.Keys.C : Jog = 4
			Case System.Windows.Forms.Keys.D : Jog = 5
			Case System.Windows.Forms.Keys.W : Jog = 6
			Case System.Windows.Forms.Keys.A : Jog = 7
			Case System.Windows.Forms.Keys.X : Jog = 8
			Case Else : Exit Sub
		End Select
		If hJogThread <> 0 Then CloseHandle(hJogThread)
		hJogThread = CreateThread(0, 0, AddressOf JogThread32, 0, 0, hThreadID)
	End Sub

	Private Sub JogWindow_KeyUp(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyEventArgs) Handles Me.KeyUp
		Jog = 0
	End Sub
End Class
