' Runs a form with four axis panels that start, repeat and stop single-axis moves through the
' B_8158 motion calls, each panel bound to one card and axis number. A GO UP or GO DOWN click
' disables that panel's controls plus Save and Close. Then stratmove reads the panel's axis and
' mode combo and either starts one move directly or, in repeat mode, raises that panel's
' ThreadN_go flag for its background thread. A STOP click clears those flags, halts the axis and
' re-enables the panel; Save and Close return only when every panel's frame is enabled. Load must
' run first: it sizes the per-axis arrays, picks default axes, loads settings and starts the four
' threads before IsLoaded turns True.
Option Strict Off
Option Explicit On
Imports VB = Microsoft.VisualBasic
Partial Friend Class fouraxisoperate58
	Inherits System.Windows.Forms.Form

#Region "Windows 窗体设计器生成的代码 "
	''' <summary>
	''' Controls ending in _1 to _4 belong to panels one to four. Frame6 is switched on and off with
	''' panel one and Frame8 with panel two, so a frame's Enabled state also serves as that panel's
	''' idle flag for AllPanelsIdle.
	''' </summary>
	Public WithEvents cmd_GO_DOWN_1 As System.Windows.Forms.Button
	Public WithEvents cmd_GO_UP_1 As System.Windows.Forms.Button
	Public WithEvents cmd_GO_UP_2 As System.Windows.Forms.Button
	Public WithEvents cmd_GO_DOWN_2 As System.Windows.Forms.Button
	Public WithEvents Next_Axis_2 As System.Windows.Forms.Button
	Public WithEvents Next_Card_2 As System.Windows.Forms.Button
	Public WithEvents cbo_Operation_Mode_2 As System.Windows.Forms.ComboBox
	Public WithEvents Maximum_Velocity_2 As System.Windows.Forms.TextBox
	Public WithEvents Frame8 As System.Windows.Forms.GroupBox
	Public WithEvents cbo_Operation_Mode_1 As System.Windows.Forms.ComboBox
	Public WithEvents Maximum_Velocity_1 As System.Windows.Forms.TextBox
	Public WithEvents Frame6 As System.Windows.Forms.GroupBox
	Public WithEvents Close_Renamed As System.Windows.Forms.Button
	Public WithEvents Save_Config As System.Windows.Forms.Button
	Public WithEvents Next_Axis_1 As System.Windows.Forms.Button
	Public WithEvents Next_Card_1 As System.Windows.Forms.Button
	Public WithEvents cbo_Operation_Mode_3 As System.Windows.Forms.ComboBox
	Public WithEvents Maximum_Velocity_3 As System.Windows.Forms.TextBox
#End Region

	''' <summary>
	''' Returns the shared default form, creating a new one when none exists or the last one was
	''' disposed; m_InitializingDefInstance is True only while that constructor runs. Load also
	''' assigns DefInstance = Me, so a form created with New becomes the default as well.
	''' </summary>
	Public Shared Property DefInstance() As fouraxisoperate58
		Get
			If m_vb6FormDefInstance Is Nothing OrElse m_vb6FormDefInstance.IsDisposed Then
				m_InitializingDefInstance = True
				m_vb6FormDefInstance = New fouraxisoperate58
				m_InitializingDefInstance = False
			End If
			DefInstance = m_vb6FormDefInstance
		End Get
		Set(ByVal Value As fouraxisoperate58)
			m_vb6FormDefInstance = Value
		End Set
	End Property
	''' <summary>
	''' Read by the guards in the Next handlers; Load sets it True as its last step, after the four
	''' threads are started.
	''' </summary>
	Public Property IsLoaded() As Boolean
		Get
			IsLoaded = m_IsLoaded
		End Get
		Set(ByVal Value As Boolean)
			m_IsLoaded = Value
		End Set
	End Property

	''' <summary>
	''' Disables every panel-one control that could change the axis or its settings, plus Save and
	''' Close, before asking stratmove to move panel 0 with plus=1. Only the STOP handler turns
	''' these back on, and that includes the case where stratmove refuses the start with a message.
	''' </summary>
	Private Sub cmd_GO_UP_1_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmd_GO_UP_1.Click

		Next_Card_1.Enabled = False
		Next_Axis_1.Enabled = False
		Frame6.Enabled = False
		cmd_GO_UP_1.Enabled = False
		cmd_GO_DOWN_1.Enabled = False
		Save_Config.Enabled = False
		Close_Renamed.Enabled = False
		stratmove(0, 1)

	End Sub

	''' <summary>
	''' Steps panel two to another axis while skipping axes held by panels one, three and four.
	''' Panel two's selection is copied into the shared intChoiceCardNo/intChoiceAxisNo pair and
	''' NextCoiceAxisNo is called once. The loop calls it again on each pass where the pair equals
	''' another panel's selection, allowing up to three extra steps, and the result is stored back
	''' as panel two's selection.
	''' </summary>
	Private Sub Next_Axis_2_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Next_Axis_2.Click
		Dim i As Integer

		' IsLoaded becomes True only at the end of the Load handler, so this guard ignores
		' clicks that arrive before loading has finished.
		If DefInstance.IsLoaded = False Then
			Exit Sub
		End If

		' para_flag is held at 1 around the selection change and DisplayData, as in Load, and
		' reset to 0 at the end.
		para_flag = 1
		intChoiceCardNo = intChoiceCardNo2
		intChoiceAxisNo = intChoiceAxisNo2

		NextCoiceAxisNo(CARDS_PCI_8158_Status)
		For i = 0 To 2
			If intChoiceCardNo1 = intChoiceCardNo And intChoiceAxisNo1 = intChoiceAxisNo Then
				NextCoiceAxisNo(CARDS_PCI_8158_Status)
			ElseIf intChoiceCardNo3 = intChoiceCardNo And intChoiceAxisNo3 = intChoiceAxisNo Then
				NextCoiceAxisNo(CARDS_PCI_8158_Status)
			ElseIf intChoiceCardNo4 = intChoiceCardNo And intChoiceAxisNo4 = intChoiceAxisNo Then
				NextCoiceAxisNo(CARDS_PCI_8158_Status)
			End If
		Next i

		intChoiceCardNo2 = intChoiceCardNo
		intChoiceAxisNo2 = intChoiceAxisNo

		DisplayData()
		para_flag = 0

	End Sub

	''' <summary>
	''' Stops panel one. in_move(0) and Thread0_go are cleared first, so stratmove's in_move check
	''' no longer refuses the next start.
	''' </summary>
	Private Sub cmd_STOP_1_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmd_STOP_1.Click
		in_move(0) = 0
		Thread0_go = 0
		' A motion_done status of exactly 14 takes the emg_stop call. Any other status, including
		' 0, decelerates with sd_stop over that axis's Single_axis_move_time_dec.
		If B_8158_motion_done(intChoiceAxisNo1) = 14 Then
			Call B_8158_emg_stop(intChoiceAxisNo1)
		Else
			Call B_8158_sd_stop(intChoiceAxisNo1, Single_axis_move_time_dec(intChoiceAxisNo1))
		End If
		Next_Card_1.Enabled = True
		Next_Axis_1.Enabled = True
		Frame6.Enabled = True
		cmd_GO_UP_1.Enabled = True
		cmd_GO_DOWN_1.Enabled = True
		' Save and Close come back only when AllPanelsIdle finds all four frames enabled, so
		' stopping one panel leaves them off while another panel is still running.
		If AllPanelsIdle() Then
			Save_Config.Enabled = True
			Close_Renamed.Enabled = True
		End If
	End Sub

	''' <summary>
	''' Same as GO UP for panel one, but with plus=0, which makes stratmove use the second absolute
	''' target or the negated relative distance.
	''' </summary>
	Private Sub cmd_GO_DOWN_1_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmd_GO_DOWN_1.Click

		Next_Card_1.Enabled = False
		Next_Axis_1.Enabled = False
		Frame6.Enabled = False
		cmd_GO_UP_1.Enabled = False
		cmd_GO_DOWN_1.Enabled = False
		Save_Config.Enabled = False
		Close_Renamed.Enabled = False
		stratmove(0, 0)

	End Sub

	''' <summary>
	''' Panel-two counterpart of the GO DOWN handler: it disables Frame8 and the panel-two buttons,
	''' then calls stratmove with Index 1 and plus=0.
	''' </summary>
	Private Sub cmd_GO_DOWN_2_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmd_GO_DOWN_2.Click

		Next_Card_2.Enabled = False
		Next_Axis_2.Enabled = False
		Frame8.Enabled = False
		cmd_GO_UP_2.Enabled = False
		cmd_GO_DOWN_2.Enabled = False
		Save_Config.Enabled = False
		Close_Renamed.Enabled = False
		stratmove(1, 0)

	End Sub

	''' <summary>
	''' Mirrors the panel-one STOP for panel two, using in_move(1), Thread1_go and intChoiceAxisNo2.
	''' </summary>
	Private Sub cmd_STOP_2_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmd_STOP_2.Click
		in_move(1) = 0
		Thread1_go = 0
		If B_8158_motion_done(intChoiceAxisNo2) = 14 Then
			Call B_8158_emg_stop(intChoiceAxisNo2)
		Else
			Call B_8158_sd_stop(intChoiceAxisNo2, Single_axis_move_time_dec(intChoiceAxisNo2))
		End If
		Next_Card_2.Enabled = True
		Next_Axis_2.Enabled = True
		Frame8.Enabled = True
		cmd_GO_UP_2.Enabled = True
		cmd_GO_DOWN_2.Enabled = True
		If AllPanelsIdle() Then
			Save_Config.Enabled = True
			Close_Renamed.Enabled = True
		End If
	End Sub

	''' <summary>
	''' Panel-two counterpart of the GO UP handler: it calls stratmove with Index 1 and plus=1 after
	''' locking panel two, Save and Close.
	''' </summary>
	Private Sub cmd_GO_UP_2_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmd_GO_UP_2.Click

		Next_Card_2.Enabled = False
		Next_Axis_2.Enabled = False
		Frame8.Enabled = False
		cmd_GO_UP_2.Enabled = False
		cmd_GO_DOWN_2.Enabled = False
		Save_Config.Enabled = False
		Close_Renamed.Enabled = False
		stratmove(1, 1)

	End Sub

	''' <summary>
	''' Works like Next_Axis_2 but steps with NextChoiceCardNo, again repeating the step while the
	''' shared pair matches panel one, three or four.
	''' </summary>
	Private Sub Next_Card_2_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Next_Card_2.Click
		Dim i As Integer

		If DefInstance.IsLoaded = False Then
			Exit Sub
		End If

		para_flag = 1
		intChoiceCardNo = intChoiceCardNo2
		intChoiceAxisNo = intChoiceAxisNo2

		NextChoiceCardNo(CARDS_PCI_8158_Status)
		For i = 0 To 2
			If intChoiceCardNo1 = intChoiceCardNo And intChoiceAxisNo1 = intChoiceAxisNo Then

				NextChoiceCardNo(CARDS_PCI_8158_Status)
			ElseIf intChoiceCardNo3 = intChoiceCardNo And intChoiceAxisNo3 = intChoiceAxisNo Then

				NextChoiceCardNo(CARDS_PCI_8158_Status)
			ElseIf intChoiceCardNo4 = intChoiceCardNo And intChoiceAxisNo4 = intChoiceAxisNo Then

				NextChoiceCardNo(CARDS_PCI_8158_Status)
			End If
		Next i

		intChoiceCardNo2 = intChoiceCardNo
		intChoiceAxisNo2 = intChoiceAxisNo

		DisplayData()
		para_flag = 0
	End Sub

	Private Sub frmtwoaxesoperate_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Load
		DefInstance = Me
		' ReDim takes an upper bound, so each per-axis array gets n+1 slots, 0 to n; with 8 axes
		' per card and 2 cards, n is 16 and indices 0 to 16 exist.
		Dim n As Integer = MAX_AXES_PER_CARD_PCI_8158 * MAX_CARDS_PCI_8158
		ReDim move_direction(n), alm_logic(n), alm_mode(n), inp_logic(n), inp_enable(n), SVON_logic(n), LIMIT_Logic(n)
		ReDim org_logic(n), ez_logic(n), ez_count(n), Home_mode(n), ERC_Out(n), ltc_logic(n), ltc_src(n), pcs_logic(n)
		ReDim erc_logic(n), ERC_Pulse_Width(n), erc_mode(n), sd_logic(n), sd_enable(n), sd_mode(n), sd_latch(n)
		ReDim PLS_outmode(n), Feedback_Src(n), PLS_Iptmode(n), PLS_logic(n), move_ratio(n), INT_enable(n), int_factor(n)
		ReDim Soft_Limit_enable(n), Soft_Limit_mode(n), Soft_Limit_value_P(n), Soft_Limit_value_N(n), Limit_mode(n)
		ReDim PLUS_Limit(n), NEG_Limit(n), FA_Speed(n), Speed_range(n), Fix_speed_flag(n), Single_axis_move_profile(n)
		ReDim Single_axis_move_mode(n), Single_axis_move_repeat_mode(n), Single_axis_move_position_abs1(n)
		ReDim Single_axis_move_position_abs2(n), Single_axis_move_position_rel(n), Single_axis_move_speed_min(n)
		ReDim Single_axis_move_speed_max(n), Single_axis_move_time_acc(n), Single_axis_move_time_dec(n)
		ReDim Single_axis_move_s_vsacc(n), Single_axis_move_s_vsdec(n), Single_axis_move_delay(n)
		' Upper bound 3 gives one slot per panel, indices 0 to 3, matching stratmove's Index.
		ReDim in_move(3), velcityarray(3), intChoiceAxisNoa(3), intSelectedIndexa(3)
		' Background threads do not keep the process alive once the form's foreground threads end.
		Thread_0.IsBackground = True
		Thread_1.IsBackground = True
		Thread_2.IsBackground = True
		Thread_3.IsBackground = True
		' Index 1 is the mode that stratmove treats as relative; 0 is absolute.
		cbo_Operation_Mode_1.SelectedIndex = 1
		cbo_Operation_Mode_2.SelectedIndex = 1
		cbo_Operation_Mode_3.SelectedIndex = 1
		cbo_Operation_Mode_4.SelectedIndex = 1
		' Panels default to the first four axes of the last card, counting 8 axis numbers per
		' card: with two cards this gives card 1 and axes 8, 9, 10 and 11.
		intChoiceCardNo1 = MAX_CARDS_PCI_8158 - 1
		intChoiceAxisNo1 = (MAX_CARDS_PCI_8158 - 1) * 8
		intChoiceCardNo2 = MAX_CARDS_PCI_8158 - 1
		intChoiceAxisNo2 = (MAX_CARDS_PCI_8158 - 1) * 8 + 1
		intChoiceCardNo3 = MAX_CARDS_PCI_8158 - 1
		intChoiceAxisNo3 = (MAX_CARDS_PCI_8158 - 1) * 8 + 2
		intChoiceCardNo4 = MAX_CARDS_PCI_8158 - 1
		intChoiceAxisNo4 = (MAX_CARDS_PCI_8158 - 1) * 8 + 3

		' Settings are loaded after the default axes are chosen and before DisplayData shows them.
		Load_Config58()

		para_flag = 1
		DisplayData()

		' Picks the panel whose Maximum_Velocity box is greater than or equal to all three others,
		' with earlier panels winning ties. The chart is then sized from that panel's stored
		' Single_axis_move_speed_max, not from the box text; for boxes 100, 250, 250 and 50, panel
		' two wins. CDbl throws on box text that is not a number.
		If CDbl(Me.Maximum_Velocity_1.Text) >= CDbl(Me.Maximum_Velocity_2.Text) And CDbl(Me.Maximum_Velocity_1.Text) >= CDbl(Me.Maximum_Velocity_3.Text) And CDbl(Me.Maximum_Velocity_1.Text) >= CDbl(Me.Maximum_Velocity_4.Text) Then
			DChartMaxMin(Single_axis_move_speed_max(intChoiceAxisNo1))
		ElseIf CDbl(Me.Maximum_Velocity_2.Text) >= CDbl(Me.Maximum_Velocity_1.Text) And CDbl(Me.Maximum_Velocity_2.Text) >= CDbl(Me.Maximum_Velocity_3.Text) And CDbl(Me.Maximum_Velocity_2.Text) >= CDbl(Me.Maximum_Velocity_4.Text) Then
			DChartMaxMin(Single_axis_move_speed_max(intChoiceAxisNo2))
		ElseIf CDbl(Me.Maximum_Velocity_3.Text) >= CDbl(Me.Maximum_Velocity_1.Text) And CDbl(Me.Maximum_Velocity_3.Text) >= CDbl(Me.Maximum_Velocity_2.Text) And CDbl(Me.Maximum_Velocity_3.Text) >= CDbl(Me.Maximum_Velocity_4.Text) Then
			DChartMaxMin(Single_axis_move_speed_max(intChoiceAxisNo3))
		Else
			DChartMaxMin(Single_axis_move_speed_max(intChoiceAxisNo4))
		End If

		para_flag = 0

		' Threads start only after the arrays, selections and settings are ready. IsLoaded is set
		' after that, so the Next guards see True only once the threads are running.
		Thread_0.Start()
		Thread_1.Start()
		Thread_2.Start()
		Thread_3.Start()

		DefInstance.IsLoaded = True

	End Sub

	''' <summary>
	''' Starts a move on the axis of panel Index (0 to 3; any other value falls through to panel
	''' four's selection). plus=1 takes the GO UP path and any other value the GO DOWN path. Both
	''' arguments are ByRef but are only read.
	''' </summary>
	Public Sub stratmove(ByRef Index As Integer, ByRef plus As Integer)
		If Index = 0 Then
			intChoiceAxisNoa(Index) = intChoiceAxisNo1
			intSelectedIndexa(Index) = cbo_Operation_Mode_1.SelectedIndex
		ElseIf Index = 1 Then
			intChoiceAxisNoa(Index) = intChoiceAxisNo2
			intSelectedIndexa(Index) = cbo_Operation_Mode_2.SelectedIndex
		ElseIf Index = 2 Then
			intChoiceAxisNoa(Index) = intChoiceAxisNo3
			intSelectedIndexa(Index) = cbo_Operation_Mode_3.SelectedIndex
		Else
			intChoiceAxisNoa(Index) = intChoiceAxisNo4
			intSelectedIndexa(Index) = cbo_Operation_Mode_4.SelectedIndex
		End If
		' A nonzero motion_done status is reported with Check_io_sts text, and nothing is started.
		io_sts = B_8158_motion_done(intChoiceAxisNoa(Index))
		If io_sts Then
			MsgBox("Axis " & intChoiceAxisNoa(Index) & " is Not Ready or In moving:" & Check_io_sts(io_sts))
			Exit Sub
		End If

		' A panel still in repeat mode is refused until its STOP clears in_move.
		If in_move(Index) Then
			MsgBox("In repreat mode moving")
			Exit Sub
		End If

		Dim cur_pos As Double
		Dim tar_pos As Double
		' The mode combo picks absolute (0) or relative (1); any other index, such as -1 for no
		' selection, starts nothing. Repeat mode 0 starts one move here, while a nonzero repeat
		' mode hands the move to the panel's thread instead.
		If plus = 1 Then

			If (intSelectedIndexa(Index) = 0) Then
				'Absolute Moving
				If Single_axis_move_repeat_mode(intChoiceAxisNoa(Index)) = 0 Then
					' Profile 0 uses the six-argument start call; any other profile uses the start
					' call that also passes s_vsacc and s_vsdec.
					If Single_axis_move_profile(intChoiceAxisNoa(Index)) = 0 Then

						B_8158_start_ta_move(intChoiceAxisNoa(Index), Single_axis_move_position_abs1(intChoiceAxisNoa(Index)), Single_axis_move_speed_min(intChoiceAxisNoa(Index)), Single_axis_move_speed_max(intChoiceAxisNoa(Index)), Single_axis_move_time_acc(intChoiceAxisNoa(Index)), Single_axis_move_time_dec(intChoiceAxisNoa(Index)))
						' For absolute moves, the direction comes from comparing the controller's
						' target with the current position after the start. Target 100 from
						' position 40 gives 1, and a target equal to the position gives -1.
						B_8158_get_target_pos(intChoiceAxisNoa(Index), tar_pos)
						B_8158_get_position(intChoiceAxisNoa(Index), cur_pos)
						If tar_pos > cur_pos Then
							move_direction(intChoiceAxisNoa(Index)) = 1
						Else
							move_direction(intChoiceAxisNoa(Index)) = -1
						End If
					Else

						B_8158_start_sa_move(intChoiceAxisNoa(Index), Single_axis_move_position_abs1(intChoiceAxisNoa(Index)), Single_axis_move_speed_min(intChoiceAxisNoa(Index)), Single_axis_move_speed_max(intChoiceAxisNoa(Index)), Single_axis_move_time_acc(intChoiceAxisNoa(Index)), Single_axis_move_time_dec(intChoiceAxisNoa(Index)), Single_axis_move_s_vsacc(intChoiceAxisNoa(Index)), Single_axis_move_s_vsdec(intChoiceAxisNoa(Index)))

						B_8158_get_target_pos(intChoiceAxisNoa(Index), tar_pos)
						B_8158_get_position(intChoiceAxisNoa(Index), cur_pos)

						If tar_pos > cur_pos Then
							move_direction(intChoiceAxisNoa(Index)) = 1
						Else
							move_direction(intChoiceAxisNoa(Index)) = -1
						End If

					End If
				Else
					' The go flag and direction are set before in_move becomes 1, and a flag is
					' raised only for Index 0 to 3.
					in_move(Index) = 0
					If Index = 0 Then
						Thread0_go = 1
						Thread0_plus = plus
					ElseIf Index = 1 Then
						Thread1_go = 1
						Thread1_plus = plus
					ElseIf Index = 2 Then
						Thread2_go = 1
						Thread2_plus = plus
					ElseIf Index = 3 Then
						Thread3_go = 1
						Thread3_plus = plus
					End If
					in_move(Index) = 1
				End If
			ElseIf (intSelectedIndexa(Index) = 1) Then
				'Relative Moving
				If Single_axis_move_repeat_mode(intChoiceAxisNoa(Index)) = 0 Then
					If Single_axis_move_profile(intChoiceAxisNoa(Index)) = 0 Then
						B_8158_start_tr_move(intChoiceAxisNoa(Index), Single_axis_move_position_rel(intChoiceAxisNoa(Index)), Single_axis_move_speed_min(intChoiceAxisNoa(Index)), Single_axis_move_speed_max(intChoiceAxisNoa(Index)), Single_axis_move_time_acc(intChoiceAxisNoa(Index)), Single_axis_move_time_dec(intChoiceAxisNoa(Index)))
						' Relative direction follows the sign of the stored distance: 5 gives 1,
						' while 0 or less gives -1.
						If Single_axis_move_position_rel(intChoiceAxisNoa(Index)) > 0 Then
							move_direction(intChoiceAxisNoa(Index)) = 1
						Else
							move_direction(intChoiceAxisNoa(Index)) = -1
						End If
					Else
						B_8158_start_sr_move(intChoiceAxisNoa(Index), Single_axis_move_position_rel(intChoiceAxisNoa(Index)), Single_axis_move_speed_min(intChoiceAxisNoa(Index)), Single_axis_move_speed_max(intChoiceAxisNoa(Index)), Single_axis_move_time_acc(intChoiceAxisNoa(Index)), Single_axis_move_time_dec(intChoiceAxisNoa(Index)), Single_axis_move_s_vsacc(intChoiceAxisNoa(Index)), Single_axis_move_s_vsdec(intChoiceAxisNoa(Index)))
						If Single_axis_move_position_rel(intChoiceAxisNoa(Index)) > 0 Then
							move_direction(intChoiceAxisNoa(Index)) = 1
						Else
							move_direction(intChoiceAxisNoa(Index)) = -1
						End If
					End If
				Else
					in_move(Index) = 0
					If Index = 0 Then
						Thread0_go = 1
						Thread0_plus = plus
					ElseIf Index = 1 Then
						Thread1_go = 1
						Thread1_plus = plus
					ElseIf Index = 2 Then
						Thread2_go = 1
						Thread2_plus = plus
					ElseIf Index = 3 Then
						Thread3_go = 1
						Thread3_plus = plus
					End If
					in_move(Index) = 1
				End If
			End If
		Else
			If (intSelectedIndexa(Index) = 0) Then
				'Absolute Moving
				If Single_axis_move_repeat_mode(intChoiceAxisNoa(Index)) = 0 Then
					If Single_axis_move_profile(intChoiceAxisNoa(Index)) = 0 Then

						' The down path uses the second absolute target,
						' Single_axis_move_position_abs2.
						B_8158_start_ta_move(intChoiceAxisNoa(Index), Single_axis_move_position_abs2(intChoiceAxisNoa(Index)), Single_axis_move_speed_min(intChoiceAxisNoa(Index)), Single_axis_move_speed_max(intChoiceAxisNoa(Index)), Single_axis_move_time_acc(intChoiceAxisNoa(Index)), Single_axis_move_time_dec(intChoiceAxisNoa(Index)))

						B_8158_get_target_pos(intChoiceAxisNoa(Index), tar_pos)
						B_8158_get_position(intChoiceAxisNoa(Index), cur_pos)
						If tar_pos > cur_pos Then
							move_direction(intChoiceAxisNoa(Index)) = 1
						Else
							move_direction(intChoiceAxisNoa(Index)) = -1
						End If
					Else

						B_8158_start_sa_move(intChoiceAxisNoa(Index), Single_axis_move_position_abs2(intChoiceAxisNoa(Index)), Single_axis_move_speed_min(intChoiceAxisNoa(Index)), Single_axis_move_speed_max(intChoiceAxisNoa(Index)), Single_axis_move_time_acc(intChoiceAxisNoa(Index)), Single_axis_move_time_dec(intChoiceAxisNoa(Index)), Single_axis_move_s_vsacc(intChoiceAxisNoa(Index)), Single_axis_move_s_vsdec(intChoiceAxisNoa(Index)))

						B_8158_get_target_pos(intChoiceAxisNoa(Index), tar_pos)
						B_8158_get_position(intChoiceAxisNoa(Index), cur_pos)
						If tar_pos > cur_pos Then
							move_direction(intChoiceAxisNoa(Index)) = 1
						Else
							move_direction(intChoiceAxisNoa(Index)) = -1
						End If

					End If
				Else
					in_move(Index) = 0
					If Index = 0 Then
						Thread0_go = 1
						Thread0_plus = plus
					ElseIf Index = 1 Then
						Thread1_go = 1
						Thread1_plus = plus
					ElseIf Index = 2 Then
						Thread2_go = 1
						Thread2_plus = plus
					ElseIf Index = 3 Then
						Thread3_go = 1
						Thread3_plus = plus
					End If
					in_move(Index) = 1
				End If
			ElseIf (intSelectedIndexa(Index) = 1) Then
				'Relative Moving
				If Single_axis_move_repeat_mode(intChoiceAxisNoa(Index)) = 0 Then
					If Single_axis_move_profile(intChoiceAxisNoa(Index)) = 0 Then
						' The down path negates the stored distance and flips the direction rule:
						' distance 5 moves -5 with direction -1, and distance -5 moves +5 with
						' direction 1.
						B_8158_start_tr_move(intChoiceAxisNoa(Index), -1 * Single_axis_move_position_rel(intChoiceAxisNoa(Index)), Single_axis_move_speed_min(intChoiceAxisNoa(Index)), Single_axis_move_speed_max(intChoiceAxisNoa(Index)), Single_axis_move_time_acc(intChoiceAxisNoa(Index)), Single_axis_move_time_dec(intChoiceAxisNoa(Index)))
						If Single_axis_move_position_rel(intChoiceAxisNoa(Index)) > 0 Then
							move_direction(intChoiceAxisNoa(Index)) = -1
						Else
							move_direction(intChoiceAxisNoa(Index)) = 1
						End If
					Else
						B_8158_start_sr_move(intChoiceAxisNoa(Index), -1 * Single_axis_move_position_rel(intChoiceAxisNoa(Index)), Single_axis_move_speed_min(intChoiceAxisNoa(Index)), Single_axis_move_speed_max(intChoiceAxisNoa(Index)), Single_axis_move_time_acc(intChoiceAxisNoa(Index)), Single_axis_move_time_dec(intChoiceAxisNoa(Index)), Single_axis_move_s_vsacc(intChoiceAxisNoa(Index)), Single_axis_move_s_vsdec(intChoiceAxisNoa(Index)))
						If Single_axis_move_position_rel(intChoiceAxisNoa(Index)) > 0 Then
							move_direction(intChoiceAxisNoa(Index)) = -1
						Else
							move_direction(intChoiceAxisNoa(Index)) = 1
						End If
					End If
				Else
					in_move(Index) = 0
					If Index = 0 Then
						Thread0_go = 1
						Thread0_plus = plus
					ElseIf Index = 1 Then
						Thread1_go = 1
						Thread1_plus = plus
					ElseIf Index = 2 Then
						Thread2_go = 1
						Thread2_plus = plus
					ElseIf Index = 3 Then
						Thread3_go = 1
						Thread3_plus = plus
					End If
					in_move(Index) = 1
				End If
			End If
		End If

	End Sub

	' True once no panel moves: each panel's frame is disabled while its axis moves.
	Private Function AllPanelsIdle() As Boolean
		Return Frame6.Enabled And Frame8.Enabled And Frame10.Enabled And Frame12.Enabled
	End Function
End Class
