' Drives one pair of axes on a Pci_8134 motion card from a form: buttons jog, step, home, stop and
' zero the pair, Scope plots positions, and scroll values set the plotted range. Every axis number
' is 4 * card + 2 * Pair, plus 1 for the pair's second axis, so Pair picks the first or last two
' of a card's four axes. Continuous jogs and DBoolean1 runs go to JogThread32 and InterThread32 on
' native threads made by CreateThread, steered by the shared Jog code, OpMode, RunButton and
' StopButton. Load must finish and set IsLoaded before the tab and close handlers act.
Option Strict Off
Option Explicit On
Partial Friend Class TwoDMotion32
	Inherits System.Windows.Forms.Form
	
	''' <summary>
	''' Lazily creates the default form, and creates a fresh one once the previous instance is
	''' disposed, so Get never returns a disposed form; m_InitializingDefInstance is True only while
	''' the constructor runs.
	''' </summary>
	Public Shared Property DefInstance() As TwoDMotion32
		Get
			If m_vb6FormDefInstance Is Nothing OrElse m_vb6FormDefInstance.IsDisposed Then
				m_InitializingDefInstance = True
				m_vb6FormDefInstance = New TwoDMotion32()
				m_InitializingDefInstance = False
			End If
			DefInstance = m_vb6FormDefInstance
		End Get
		Set(ByVal value As TwoDMotion32)
			m_vb6FormDefInstance = Value
		End Set
	End Property
	
	''' <summary>
	''' Set to True at the end of Load; the SSTab1 and Close_Renamed handlers return early while it
	''' is False.
	''' </summary>
	Public Property IsLoaded() As Boolean
		Get
			IsLoaded = m_IsLoaded
		End Get
		Set(ByVal value As Boolean)
			m_IsLoaded = Value
		End Set
	End Property
	
	''' <summary>
	''' Continuous jog (JogType 2): direction buttons start JogThread32 instead of a fixed move, so
	''' T_Step is disabled.
	''' </summary>
	Private Sub B_CJog_CheckedChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles B_CJog.CheckedChanged
		If eventSender.Checked Then
			JogType = 2
			T_Step.Enabled = False
		End If
	End Sub
	
	''' <summary>
	''' Incremental jog (JogType 1): each direction press makes one relative move of StepSize once
	''' the axis is idle.
	''' </summary>
	Private Sub B_IJog_CheckedChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles B_IJog.CheckedChanged
		If eventSender.Checked Then
			JogType = 1
			T_Step.Enabled = True
		End If
	End Sub
	
	Private Sub C_Clear_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles C_Clear.Click
		
		Dim ScopeBuf As Object
		Dim OrgPos(1) As Integer
		
		' Zeroes the position of both axes of the pair, with the card taken from T_CardNo; card 0
		' with Pair 1 gives axes 2 and 3. CInt throws if the text is not numeric.
		Call Pci_8134.set_position((4 * CInt(T_CardNo.Text) + 2 * Pair), 0)
		Call Pci_8134.set_position((4 * CInt(T_CardNo.Text) + 2 * Pair + 1), 0)
		ReDim PI(1)
		k = 0
		' Clears the plot and plots the origin so the trace restarts at 0,0.
		Scope.ClearPlots()
		OrgPos(0) = 0
		OrgPos(1) = 0
		ScopeBuf = OrgPos
		Scope.PlotXY(ScopeBuf, 0)
	End Sub
	
	Private Sub Command1_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Command1.Click
		
		Dim ScopeBuf(1) As Integer
		
		' HomeSel picks the axis inside the pair (0 first, 1 second); cardNo 0, Pair 1, HomeSel 1
		' gives axis 3. Homing starts only if that axis reports its motion done, so a press during
		' a move is ignored. The card comes from cardNo, which Load sets to 0, not from T_CardNo
		' as in the jog buttons.
		If Pci_8134.motion_done((4 * cardNo + 2 * Pair + HomeSel)) Then
			
			' Abs forces both velocities positive, so homing runs in the positive direction
			' whatever sign T_SVel and T_MVel held.
			Call Pci_8134.home_move((4 * cardNo + 2 * Pair + HomeSel), System.Math.Abs(SVel), System.Math.Abs(MVel), Tacc)
		End If
	End Sub
	
	
	Private Sub Command2_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Command2.Click
		
		'Room zoom out
		If SY.Value > RoomFactor Then SY.Value = SY.Value - RoomFactor
		' SX.Value, like SY.Value above, drops by RoomFactor only while it exceeds RoomFactor, so
		' it never reaches zero; with RoomFactor 10, 15 becomes 5 and 5 stays 5.
		If SX.Value > RoomFactor Then SX.Value = SX.Value - RoomFactor
		
		' The ratio is the share of the span placed above zero: (top - SXO.Value) / top, where top
		' = Maximum - LargeChange + 1 is the highest value a user can scroll to. With top 100 and
		' value 25 the ratio is 0.75; value 0 puts the whole span above zero.
		XRatio = (SXO.Maximum - SXO.LargeChange + 1 - SXO.Value) / (SXO.Maximum - SXO.LargeChange + 1)
		YRatio = (SYO.Maximum - SYO.LargeChange + 1 - SYO.Value) / (SYO.Maximum - SYO.LargeChange + 1)
		
		' The span is 2 * SX.Value * ExFactor, split by the ratio; SX.Value 100, ratio 0.5 and
		' ExFactor 10 give an axis from -1000 to 1000.
		Scope.XAxis.Maximum = (2 * SX.Value) * XRatio * ExFactor
		Scope.XAxis.Minimum = (-2 * SX.Value) * (1 - XRatio) * ExFactor
		Scope.YAxis.Maximum = (2 * SY.Value) * YRatio * ExFactor
		Scope.YAxis.Minimum = (-2 * SY.Value) * (1 - YRatio) * ExFactor
	End Sub
	
	Private Sub Command3_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Command3.Click
		'Room zoom in
		If SY.Value < (SY.Maximum - SY.LargeChange + 1 - RoomFactor) Then SY.Value = SY.Value + RoomFactor
		' Each value rises by RoomFactor only while the result stays below the scrollable top,
		' widening the span by 2 * RoomFactor * ExFactor.
		If SX.Value < (SX.Maximum - SX.LargeChange + 1 - RoomFactor) Then SX.Value = SX.Value + RoomFactor
		
		' Same range computation as Command2_Click; the two must match so both buttons place the
		' axes the same way.
		XRatio = (SXO.Maximum - SXO.LargeChange + 1 - SXO.Value) / (SXO.Maximum - SXO.LargeChange + 1)
		YRatio = (SYO.Maximum - SYO.LargeChange + 1 - SYO.Value) / (SYO.Maximum - SYO.LargeChange + 1)
		
		Scope.XAxis.Maximum = (2 * SX.Value) * XRatio * ExFactor
		Scope.XAxis.Minimum = (-2 * SX.Value) * (1 - XRatio) * ExFactor
		Scope.YAxis.Maximum = (2 * SY.Value) * YRatio * ExFactor
		Scope.YAxis.Minimum = (-2 * SY.Value) * (1 - YRatio) * ExFactor
	End Sub
	
	
	Private Sub Command4_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Command4.Click
		
		Dim ScopeBuf(1) As Integer
		
		' Mirrors Command1_Click with both velocities forced negative, so homing runs in the
		' negative direction.
		If Pci_8134.motion_done((4 * cardNo + 2 * Pair + HomeSel)) Then
			
			Call Pci_8134.home_move((4 * cardNo + 2 * Pair + HomeSel), -System.Math.Abs(SVel), -System.Math.Abs(MVel), Tacc)
		End If
	End Sub
	
	Private Sub DBoolean1_MouseDownEvent(ByVal eventSender As System.Object, ByVal eventArgs As AxBelbeLia._DDBooleanEvents_MouseDownEvent) Handles DBoolean1.MouseDownEvent
		
		' RunButton latches the press, so repeated MouseDown events start nothing until MouseUp
		' clears it.
		If Not RunButton Then
			'update begin value
			StartX = CurPosX
			StartY = CurPosY
			' Only modes 0 and 1 start InterThread32; in mode 2 the press just records the start
			' point and sets RunButton. An earlier handle is closed first, which releases the
			' handle but does not stop that thread.
			If OpMode < 2 Then
				If hInterThread <> 0 Then
					CloseHandle(hInterThread)
				End If
				hInterThread = CreateThread(0, 0, AddressOf InterThread32, 0, 0, iThreadID)
			End If
			RunButton = True
			DBoolean1.SetState(0, -1)
		End If
	End Sub
	
	Private Sub DBoolean1_MouseUpEvent(ByVal eventSender As System.Object, ByVal eventArgs As AxBelbeLia._DDBooleanEvents_MouseUpEvent) Handles DBoolean1.MouseUpEvent
		
		RunButton = False
		DBoolean1.SetState(0, 0)
	End Sub
	
	Private Sub DBoolean2_MouseDownEvent(ByVal eventSender As System.Object, ByVal eventArgs As AxBelbeLia._DDBooleanEvents_MouseDownEvent) Handles DBoolean2.MouseDownEvent
		
		' Sends v_stop once per press to both axes of the pair, each with 0.1 as its second
		' argument; StopButton blocks repeats until MouseUp.
		If StopButton = False Then
			'stop
			Call Pci_8134.v_stop((4 * cardNo + 2 * Pair), 0.1)
			Call Pci_8134.v_stop((4 * cardNo + 2 * Pair + 1), 0.1)
			StopButton = True
			DBoolean2.SetState(0, -1)
		End If
	End Sub
	
	Private Sub DBoolean2_MouseUpEvent(ByVal eventSender As System.Object, ByVal eventArgs As AxBelbeLia._DDBooleanEvents_MouseUpEvent) Handles DBoolean2.MouseUpEvent
		
		StopButton = False
		DBoolean2.SetState(0, 0)
	End Sub
	
	Private Sub JogWindow_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Load
		
		Dim ScopeBuf As Object
		Dim OrgPos(1) As Integer
		
		DBoolean1.InternalTest(144020276)
		
		DBoolean2.InternalTest(144020276)
		
		' Plots the origin so the scope has a first point before any motion.
		OrgPos(0) = 0
		OrgPos(1) = 0
		ScopeBuf = OrgPos
		Scope.PlotXY(ScopeBuf, 0)
		XRatio = 0.5
		YRatio = 0.5
		StepSize = 5
		Page = 0
		Pair = 1
		cardNo = 0
		' Starts in mode 2 (direction buttons on, Frame7 and its labels off) on Pair 1 of card 0,
		' matching the states O_Mode2_CheckedChanged sets.
		OpMode = 2
		Frame7.Enabled = False
		Frame3.Enabled = True
		Label17.Enabled = False
		Label18.Enabled = False
		Label19.Enabled = False
		Label20.Enabled = False
		Label21.Enabled = False
		HomeSel = 0
		
		' CDbl and CInt throw on non-numeric text, which would abort Load before IsLoaded is set.
		DivDegree = CDbl(T_DivDegree.Text)
		DivAxis = CInt(T_DivAxis.Text)
		MVel = CDbl(T_MVel.Text)
		SVel = CDbl(T_SVel.Text)
		Tacc = CDbl(T_Tacc.Text)
		CmdX = CDbl(T_CmdX.Text)
		CmdY = CDbl(T_CmdX.Text)
		MoveDegree = CDbl(T_ArcDegree.Text)
		k = 0
		StopButton = False
		RunButton = False
		InterStart = False
		RoomFactor = CInt(T_Room.Text) 'room unit
		ReDim PI(1)
		
		Jog_Axis_Lable.Text = ">> Axis Name : Axis " & Str((4 * CInt(T_CardNo.Text) + 2 * Pair)) & ", Axis " & Str((4 * CInt(T_CardNo.Text) + 2 * Pair + 1))
		
		ExFactor = 10
		JogType = 2
		CmdX = CDbl(T_CmdX.Text)
		CmdY = CDbl(T_CmdY.Text)
		
		' Set last, so the handlers that test IsLoaded ignore events raised while controls are
		' still being set up.
		DefInstance.IsLoaded = True
	End Sub
	
	Private Sub JogWindow_Closed(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Me.Closed
		' Only the thread handles are released here; CloseHandle does not end a running thread.
		If hJogThread <> 0 Then
			CloseHandle(hJogThread)
		End If
		If hInterThread <> 0 Then
			CloseHandle(hInterThread)
		End If
		bn = 0
	End Sub
	
	Private Sub HScroll1_Change(ByVal newScrollValue As Integer)
		' Maximum is set so the highest scrollable value, Maximum - LargeChange + 1, equals
		' Total_Card - 1; with 3 cards and LargeChange 5, Maximum is 6 and values run 0 to 2. Str
		' gives a leading space for non-negative numbers, which CInt accepts when T_CardNo is read
		' back.
		If Total_Card > 0 Then
			HScroll1.Maximum = Total_Card - 1 + HScroll1.LargeChange - 1
			T_CardNo.Text = Str(newScrollValue)
		End If
	End Sub
	
	Private Sub O_HX_CheckedChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles O_HX.CheckedChanged
		If eventSender.Checked Then
			HomeSel = 0
		End If
	End Sub
	
	Private Sub O_HY_CheckedChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles O_HY.CheckedChanged
		If eventSender.Checked Then
			HomeSel = 1
		End If
	End Sub
	
	Private Sub O_Mode0_CheckedChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles O_Mode0.CheckedChanged
		If eventSender.Checked Then
			' Modes 0 and 1 disable the four direction buttons and enable Frame7 and its labels;
			' their setup is the same and only OpMode differs.
			OpMode = 0
			C_XF.Enabled = False
			C_XB.Enabled = False
			C_YF.Enabled = False
			C_YB.Enabled = False
			Frame7.Enabled = True
			Frame3.Enabled = False
			Label17.Enabled = True
			Label18.Enabled = True
			Label19.Enabled = True
			Label20.Enabled = True
			Label21.Enabled = True
		End If
	End Sub
	
	Private Sub O_Mode1_CheckedChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles O_Mode1.CheckedChanged
		If eventSender.Checked Then
			OpMode = 1
			C_XF.Enabled = False
			C_XB.Enabled = False
			C_YF.Enabled = False
			C_YB.Enabled = False
			Frame7.Enabled = True
			Frame3.Enabled = False
			Label17.Enabled = True
			Label18.Enabled = True
			Label19.Enabled = True
			Label20.Enabled = True
			Label21.Enabled = True
		End If
	End Sub
	
	Private Sub O_Mode2_CheckedChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles O_Mode2.CheckedChanged
		If eventSender.Checked Then
			' Mode 2 reverses modes 0 and 1: direction buttons and Frame3 on, Frame7 and its
			' labels off.
			OpMode = 2
			C_XF.Enabled = True
			C_XB.Enabled = True
			C_YF.Enabled = True
			C_YB.Enabled = True
			Frame7.Enabled = False
			Frame3.Enabled = True
			Label17.Enabled = False
			Label18.Enabled = False
			Label19.Enabled = False
			Label20.Enabled = False
			Label21.Enabled = False
		End If
	End Sub
	
	Private Sub Option1_CheckedChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Option1.CheckedChanged
		If eventSender.Checked Then
			Pair = 0
			' Pair 0 names the card's first two axes; card 1 gives axes 4 and 5.
			Jog_Axis_Lable.Text = ">> Axis Name : Axis " & Str((4 * CInt(T_CardNo.Text) + 2 * Pair)) & ", Axis " & Str((4 * CInt(T_CardNo.Text) + 2 * Pair + 1))
		End If
	End Sub
	
	Private Sub Option2_CheckedChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Option2.CheckedChanged
		If eventSender.Checked Then
			' Pair 1 names the last two; card 1 gives axes 6 and 7.
			Pair = 1
			Jog_Axis_Lable.Text = ">> Axis Name : Axis " & Str((4 * CInt(T_CardNo.Text) + 2 * Pair)) & ", Axis " & Str((4 * CInt(T_CardNo.Text) + 2 * Pair + 1))
		End If
	End Sub
	
	Private Sub SSTab1_SelectedIndexChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles SSTab1.SelectedIndexChanged
		If Not DefInstance.IsLoaded Then Exit Sub
		
		Static PreviousTab As Integer = SSTab1.SelectedIndex
		Dim ScopeBuf As Object
		Dim CurPos(1) As Integer
		' Page flips between 0 and 1 on every tab change rather than reading SelectedIndex.
		' Switching to Page 1 in mode 2 plots the current position.
		If Page = 0 Then
			Page = 1
			If OpMode = 2 Then
				CurPos(0) = CurPosX
				CurPos(1) = CurPosY
				ScopeBuf = CurPos
				Scope.PlotXY(ScopeBuf, 0)
			End If
		Else
			Page = 0
		End If
		PreviousTab = SSTab1.SelectedIndex
	End Sub
	
	Private Sub Close_Renamed_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Close_Renamed.Click
		If Not DefInstance.IsLoaded Then Exit Sub
		
		' Timer1 stops first; each handle is then closed and zeroed so the Closed handler, which
		' acts only on nonzero handles, does not close it again.
		Timer1.Enabled = False
		If hJogThread <> 0 Then
			CloseHandle(hJogThread)
			hJogThread = 0
		End If
		If hInterThread <> 0 Then
			CloseHandle(hInterThread)
			hInterThread = 0
		End If
		Me.Close()
	End Sub
	
	Private Sub C_J1_MouseDown(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.MouseEventArgs) Handles C_J1.MouseDown
		Dim Button As Integer = eventArgs.Button \ &H100000
		Dim Shift As Integer = System.Windows.Forms.Control.ModifierKeys \ &H10000
		Dim X As Single = PixelsToTwipsX(eventArgs.X, g)
		Dim Y As Single = PixelsToTwipsY(eventArgs.Y, g)
		
		' C_J1 to C_J4 set Jog codes 1 to 4 before CreateThread, so the code is in place when
		' JogThread32 starts. Outside mode 2 the press does nothing.
		If OpMode = 2 Then
			If hJogThread <> 0 Then
				CloseHandle(hJogThread)
			End If
			Jog = 1
			hJogThread = CreateThread(0, 0, AddressOf JogThread32, 0, 0, hThreadID)
		End If
	End Sub
	
	Private Sub C_J2_MouseDown(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.MouseEventArgs) Handles C_J2.MouseDown
		Dim Button As Integer = eventArgs.Button \ &H100000
		Dim Shift As Integer = System.Windows.Forms.Control.ModifierKeys \ &H10000
		Dim X As Single = PixelsToTwipsX(eventArgs.X, g)
		Dim Y As Single = PixelsToTwipsY(eventArgs.Y, g)
		
		If OpMode = 2 Then
			If hJogThread <> 0 Then
				CloseHandle(hJogThread)
			End If
			Jog = 2
			hJogThread = CreateThread(0, 0, AddressOf JogThread32, 0, 0, hThreadID)
		End If
	End Sub
	
	Private Sub C_J3_MouseDown(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.MouseEventArgs) Handles C_J3.MouseDown
		Dim Button As Integer = eventArgs.Button \ &H100000
		Dim Shift As Integer = System.Windows.Forms.Control.ModifierKeys \ &H10000
		Dim X As Single = PixelsToTwipsX(eventArgs.X, g)
		Dim Y As Single = PixelsToTwipsY(eventArgs.Y, g)
		
		If OpMode = 2 Then
			If hJogThread <> 0 Then
				CloseHandle(hJogThread)
			End If
			Jog = 3
			hJogThread = CreateThread(0, 0, AddressOf JogThread32, 0, 0, hThreadID)
		End If
	End Sub
	
	Private Sub C_J4_MouseDown(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.MouseEventArgs) Handles C_J4.MouseDown
		Dim Button As Integer = eventArgs.Button \ &H100000
		Dim Shift As Integer = System.Windows.Forms.Control.ModifierKeys \ &H10000
		Dim X As Single = PixelsToTwipsX(eventArgs.X, g)
		Dim Y As Single = PixelsToTwipsY(eventArgs.Y, g)
		
		If OpMode = 2 Then
			If hJogThread <> 0 Then
				CloseHandle(hJogThread)
			End If
			Jog = 4
			hJogThread = CreateThread(0, 0, AddressOf JogThread32, 0, 0, hThreadID)
		End If
	End Sub
	
	Private Sub C_XB_MouseDown(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.MouseEventArgs) Handles C_XB.MouseDown
		Dim Button As Integer = eventArgs.Button \ &H100000
		Dim Shift As Integer = System.Windows.Forms.Control.ModifierKeys \ &H10000
		Dim X As Single = PixelsToTwipsX(eventArgs.X, g)
		Dim Y As Single = PixelsToTwipsY(eventArgs.Y, g)
		
		Dim cardNo2 As Integer
		Dim axis_id As Integer
		Dim jog_mv As Object
		Dim jog_sv As Object
		Dim jog_t As Double
		' The old handle is closed and zeroed first, so after a step move hJogThread stays 0.
		If OpMode = 2 Then
			If hJogThread <> 0 Then
				CloseHandle(hJogThread)
				hJogThread = 0
			End If
			cardNo2 = CInt(T_CardNo.Text)
			' The pair's first axis; Jog 7 is this button's code.
			axis_id = 4 * cardNo2 + 2 * Pair
			Jog = 7
			' And evaluates both sides, so motion_done is queried even in continuous mode. In step
			' mode the relative move of -StepSize (5 after Load) starts only if the axis is idle,
			' with speeds and time from T_JogSVel, T_JogMVel and T_JogTacc; otherwise the press is
			' ignored.
			If ((JogType = 1) And Pci_8134.motion_done(axis_id)) Then
				jog_sv = CDbl(T_JogSVel.Text)
				jog_mv = CDbl(T_JogMVel.Text)
				jog_t = CDbl(T_JogTacc.Text)
				Call Pci_8134.start_r_move(axis_id, -StepSize, jog_sv, jog_mv, jog_t)
			ElseIf (JogType = 2) Then
				hJogThread = CreateThread(0, 0, AddressOf JogThread32, 0, 0, hThreadID)
			End If
		End If
	End Sub
	
	Private Sub C_XF_MouseDown(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.MouseEventArgs) Handles C_XF.MouseDown
		Dim Button As Integer = eventArgs.Button \ &H100000
		Dim Shift As Integer = System.Windows.Forms.Control.ModifierKeys \ &H10000
		Dim X As Single = PixelsToTwipsX(eventArgs.X, g)
		Dim Y As Single = PixelsToTwipsY(eventArgs.Y, g)
		
		Dim cardNo2 As Integer
		Dim axis_id As Integer
		Dim jog_mv As Object
		Dim jog_sv As Object
		Dim jog_t As Double
		' Same flow as C_XB_MouseDown, with Jog 5 and a move of +StepSize on the pair's first
		' axis.
		If OpMode = 2 Then
			If hJogThread <> 0 Then
				CloseHandle(hJogThread)
				hJogThread = 0
			End If
			cardNo2 = CInt(T_CardNo.Text)
			axis_id = 4 * cardNo2 + 2 * Pair
			Jog = 5
			If ((JogType = 1) And Pci_8134.motion_done(axis_id)) Then
				jog_sv = CDbl(T_JogSVel.Text)
				jog_mv = CDbl(T_JogMVel.Text)
				jog_t = CDbl(T_JogTacc.Text)
				Call Pci_8134.start_r_move(axis_id, StepSize, jog_sv, jog_mv, jog_t)
			ElseIf (JogType = 2) Then
				hJogThread = CreateThread(0, 0, AddressOf JogThread32, 0, 0, hThreadID)
			End If
		End If
	End Sub
	
	Private Sub C_YB_MouseDown(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.MouseEventArgs) Handles C_YB.MouseDown
		Dim Button As Integer = eventArgs.Button \ &H100000
		Dim Shift As Integer = System.Windows.Forms.Control.ModifierKeys \ &H10000
		Dim X As Single = PixelsToTwipsX(eventArgs.X, g)
		Dim Y As Single = PixelsToTwipsY(eventArgs.Y, g)
		
		Dim axis_id As Integer
		Dim cardNo2 As Integer
		Dim jog_mv As Object
		Dim jog_sv As Object
		Dim jog_t As Double
		If OpMode = 2 Then
			If hJogThread <> 0 Then
				CloseHandle(hJogThread)
				hJogThread = 0
			End If
			cardNo2 = CInt(T_CardNo.Text)
			' The pair's second axis, with Jog 8 and a move of -StepSize.
			axis_id = 4 * cardNo2 + 2 * Pair + 1
			Jog = 8
			If ((JogType = 1) And Pci_8134.motion_done(axis_id)) Then
				jog_sv = CDbl(T_JogSVel.Text)
				jog_mv = CDbl(T_JogMVel.Text)
				jog_t = CDbl(T_JogTacc.Text)
				axis_id = 4 * cardNo2 + 2 * Pair + 1
				Call Pci_8134.start_r_move(axis_id, -StepSize, jog_sv, jog_mv, jog_t)
			ElseIf (JogType = 2) Then
				hJogThread = CreateThread(0, 0, AddressOf JogThread32, 0, 0, hThreadID)
			End If
		End If
	End Sub
End Class
