' Drives a form with four panels, each bound to one card and axis number held in the shared
' intChoiceCardNo1–4 and intChoiceAxisNo1–4 pairs. Load starts every panel on the four axes of the
' last card, reads per-axis parameters from 8134.par or fills defaults, and pushes each panel's
' axis setup through Pci_8134 calls in ConfigurateData1–4. It then starts four threads and only
' then marks the form loaded. Click handlers do nothing until that flag is set: Go buttons lock a
' panel and call stratmove, Stop halts its axis and unlocks it, and Next Card/Axis moves a panel
' to an axis no other panel holds, then reconfigures and redisplays it.
Option Strict Off
Option Explicit On
Partial Friend Class fouraxisoperate34
	Inherits System.Windows.Forms.Form

	''' <summary>
	''' Creates the shared form on first read and again whenever the stored one is Nothing or
	''' disposed, so a read never returns a disposed form; the setter can replace or clear the
	''' stored instance.
	''' </summary>
	Public Shared Property DefInstance() As fouraxisoperate34
		Get
			If m_vb6FormDefInstance Is Nothing OrElse m_vb6FormDefInstance.IsDisposed Then
				' The initializing flag is True only while the constructor runs, so code reached
				' during construction can tell it is building the default instance.
				m_InitializingDefInstance = True
				m_vb6FormDefInstance = New fouraxisoperate34()
				m_InitializingDefInstance = False
			End If
			DefInstance = m_vb6FormDefInstance
		End Get
		Set(ByVal Value As fouraxisoperate34)
			m_vb6FormDefInstance = Value
		End Set
	End Property

	''' <summary>
	''' Load sets this True as its very last step; every click handler tests it on DefInstance and
	''' returns early until then.
	''' </summary>
	Public Property IsLoaded() As Boolean
		Get
			Return m_IsLoaded
		End Get
		Set(ByVal Value As Boolean)
			m_IsLoaded = Value
		End Set
	End Property

	Private Sub cmd_GO_UP_1_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmd_GO_UP_1.Click
		If Not DefInstance.IsLoaded Then Exit Sub
		' Panel 1's selectors, frame and direction buttons, plus form-wide Save and Close, stay
		' disabled while its axis moves; only cmd_STOP_1 turns them back on.
		Next_Card_1.Enabled = False
		Next_Axis_1.Enabled = False
		Frame6.Enabled = False
		cmd_GO_UP_1.Enabled = False
		cmd_GO_DOWN_1.Enabled = False
		Save_Config.Enabled = False
		Close_Renamed.Enabled = False
		' The first argument is the panel index, the same one Stop uses for in_move (0 here, 1 for
		' panel 2); the second is 1 for Go Up and 0 for Go Down.
		stratmove(0, 1)
	End Sub

	Private Sub Next_Axis_2_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Next_Axis_2.Click
		If Not DefInstance.IsLoaded Then Exit Sub
		' para_flag is held at 1 while the selection changes and the axis is reconfigured, and
		' cleared only after DisplayData, the same bracket Load uses.
		para_flag = 1
		' NextCoiceAxisNo advances the shared intChoiceCardNo/intChoiceAxisNo pair, so panel 2's
		' choice is copied in first and copied back out once a free axis is found.
		intChoiceCardNo = intChoiceCardNo2
		intChoiceAxisNo = intChoiceAxisNo2
		NextCoiceAxisNo(CARDS_PCI_8134_Status)
		Dim i As Integer
		' Each pass advances at most once, when the candidate equals panel 1, 3 or 4's pair, so up
		' to three collisions in a row are skipped; e.g. if the first two candidates belong to
		' panels 3 and 4, passes 0 and 1 each advance and pass 2 finds no match.
		For i = 0 To 2
			If intChoiceCardNo1 = intChoiceCardNo And intChoiceAxisNo1 = intChoiceAxisNo Then
				NextCoiceAxisNo(CARDS_PCI_8134_Status)
			ElseIf intChoiceCardNo3 = intChoiceCardNo And intChoiceAxisNo3 = intChoiceAxisNo Then
				NextCoiceAxisNo(CARDS_PCI_8134_Status)
			ElseIf intChoiceCardNo4 = intChoiceCardNo And intChoiceAxisNo4 = intChoiceAxisNo Then
				NextCoiceAxisNo(CARDS_PCI_8134_Status)
			End If
		Next i
		intChoiceCardNo2 = intChoiceCardNo
		intChoiceAxisNo2 = intChoiceAxisNo
		' The new axis gets its full hardware setup; its encoder ratio is scaled only if this form
		' has not scaled that axis number before.
		ConfigurateData2()
		DisplayData()
		para_flag = 0
	End Sub

	Private Sub cmd_STOP_1_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmd_STOP_1.Click
		If Not DefInstance.IsLoaded Then Exit Sub
		' Clears panel 1's moving flag and its axis's repeat mode, then stops that axis through
		' v_stop.
		in_move(0) = 0
		ABSOLUTE_Move_Repeat_Mode(intChoiceAxisNo1) = 0
		Pci_8134.v_stop(intChoiceAxisNo1, 0.1)
		switch1 = False
		switch2 = False
		' Frame6 is re-enabled before AllPanelsIdle reads it, so this order matters; Save and
		' Close return only if the other three panels are idle as well.
		Next_Card_1.Enabled = True
		Next_Axis_1.Enabled = True
		Frame6.Enabled = True
		cmd_GO_UP_1.Enabled = True
		cmd_GO_DOWN_1.Enabled = True
		If AllPanelsIdle() Then
			Save_Config.Enabled = True
			Close_Renamed.Enabled = True
		End If
	End Sub

	Private Sub cmd_GO_DOWN_1_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmd_GO_DOWN_1.Click
		If Not DefInstance.IsLoaded Then Exit Sub
		Next_Card_1.Enabled = False
		Next_Axis_1.Enabled = False
		Frame6.Enabled = False
		cmd_GO_UP_1.Enabled = False
		cmd_GO_DOWN_1.Enabled = False
		Save_Config.Enabled = False
		Close_Renamed.Enabled = False
		' Same locking as Go Up; only the direction argument differs.
		stratmove(0, 0)
	End Sub

	Private Sub cmd_GO_DOWN_2_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmd_GO_DOWN_2.Click
		If Not DefInstance.IsLoaded Then Exit Sub
		Next_Card_2.Enabled = False
		Next_Axis_2.Enabled = False
		Frame8.Enabled = False
		cmd_GO_UP_2.Enabled = False
		cmd_GO_DOWN_2.Enabled = False
		Save_Config.Enabled = False
		Close_Renamed.Enabled = False
		' Panel index 1 ties this move to in_move(1), which cmd_STOP_2 clears.
		stratmove(1, 0)
	End Sub

	Private Sub cmd_STOP_2_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmd_STOP_2.Click
		If Not DefInstance.IsLoaded Then Exit Sub
		' Mirrors cmd_STOP_1 for panel 2, using index 1 and panel 2's axis.
		in_move(1) = 0
		ABSOLUTE_Move_Repeat_Mode(intChoiceAxisNo2) = 0
		Pci_8134.v_stop(intChoiceAxisNo2, 0.1)
		switch3 = False
		switch4 = False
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

	Private Sub cmd_GO_UP_2_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmd_GO_UP_2.Click
		If Not DefInstance.IsLoaded Then Exit Sub
		Next_Card_2.Enabled = False
		Next_Axis_2.Enabled = False
		Frame8.Enabled = False
		cmd_GO_UP_2.Enabled = False
		cmd_GO_DOWN_2.Enabled = False
		Save_Config.Enabled = False
		Close_Renamed.Enabled = False
		stratmove(1, 1)
	End Sub

	Private Sub Next_Card_2_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Next_Card_2.Click
		If Not DefInstance.IsLoaded Then Exit Sub
		' Same search as Next_Axis_2_Click, but each step advances through NextChoiceCardNo
		' instead of NextCoiceAxisNo.
		para_flag = 1
		intChoiceCardNo = intChoiceCardNo2
		intChoiceAxisNo = intChoiceAxisNo2
		NextChoiceCardNo(CARDS_PCI_8134_Status)
		Dim i As Integer
		For i = 0 To 2
			If intChoiceCardNo1 = intChoiceCardNo And intChoiceAxisNo1 = intChoiceAxisNo Then
				NextChoiceCardNo(CARDS_PCI_8134_Status)
			ElseIf intChoiceCardNo3 = intChoiceCardNo And intChoiceAxisNo3 = intChoiceAxisNo Then
				NextChoiceCardNo(CARDS_PCI_8134_Status)
			ElseIf intChoiceCardNo4 = intChoiceCardNo And intChoiceAxisNo4 = intChoiceAxisNo Then
				NextChoiceCardNo(CARDS_PCI_8134_Status)
			End If
		Next i
		intChoiceCardNo2 = intChoiceCardNo
		intChoiceAxisNo2 = intChoiceAxisNo
		ConfigurateData2()
		DisplayData()
		para_flag = 0
	End Sub

	Private Sub frmtwoaxesoperate_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Load
		' Every panel's operation-mode combo starts on index 1.
		cbo_Operation_Mode_1.SelectedIndex = 1
		cbo_Operation_Mode_2.SelectedIndex = 1
		cbo_Operation_Mode_3.SelectedIndex = 1
		cbo_Operation_Mode_4.SelectedIndex = 1
		' Each panel gets card MAX_CARDS_PCI_8134 - 1 and axis card * 4 + panel offset; e.g. with
		' the constant at 3, all four panels use card 2, on axes 8, 9, 10 and 11.
		intChoiceCardNo1 = MAX_CARDS_PCI_8134 - 1
		intChoiceAxisNo1 = (MAX_CARDS_PCI_8134 - 1) * 4
		intChoiceCardNo2 = MAX_CARDS_PCI_8134 - 1
		intChoiceAxisNo2 = (MAX_CARDS_PCI_8134 - 1) * 4 + 1
		intChoiceCardNo3 = MAX_CARDS_PCI_8134 - 1
		intChoiceAxisNo3 = (MAX_CARDS_PCI_8134 - 1) * 4 + 2
		intChoiceCardNo4 = MAX_CARDS_PCI_8134 - 1
		intChoiceAxisNo4 = (MAX_CARDS_PCI_8134 - 1) * 4 + 3
		' Runs before the parameter file is read and before any axis is configured.
		Load_Config34()
		DesFile = WinDir & "\8134.par"
		Dim i As Byte
		Dim j As Byte
		' Dir returns an empty string for a missing file, which selects the defaults branch.
		If Dir(DesFile) <> "" Then
			' The Finally closes file number 2 even if an Input fails partway; the error still
			' leaves Load, so IsLoaded stays False.
			FileOpen(2, DesFile, OpenMode.Input, OpenAccess.Read)
			Try
			' Twelve groups of four cover indices 0 to 47; within a group the file holds four
			' values for each field in the order read here, e.g. group i = 2 fills indices 8 to
			' 11.
			For i = 0 To 11
				Input(2, Pos_Err_Range(i * 4 + 0))
				Input(2, Pos_Err_Range(i * 4 + 1))
				Input(2, Pos_Err_Range(i * 4 + 2))
				Input(2, Pos_Err_Range(i * 4 + 3))
				Input(2, Move_Mode(i * 4 + 0))
				Input(2, Move_Mode(i * 4 + 1))
				Input(2, Move_Mode(i * 4 + 2))
				Input(2, Move_Mode(i * 4 + 3))
				' The Move_Mode values are still read so later fields stay aligned, but every axis
				' is forced back to 0.
				Move_Mode(i * 4 + 0) = 0
				Move_Mode(i * 4 + 1) = 0
				Move_Mode(i * 4 + 2) = 0
				Move_Mode(i * 4 + 3) = 0
				Input(2, Repeat_Mode(i * 4 + 0))
				Input(2, Repeat_Mode(i * 4 + 1))
				Input(2, Repeat_Mode(i * 4 + 2))
				Input(2, Repeat_Mode(i * 4 + 3))
				Input(2, Curve_Mode(i * 4 + 0))
				Input(2, Curve_Mode(i * 4 + 1))
				Input(2, Curve_Mode(i * 4 + 2))
				Input(2, Curve_Mode(i * 4 + 3))
				Input(2, SVON_State(i * 4 + 0))
				Input(2, SVON_State(i * 4 + 1))
				Input(2, SVON_State(i * 4 + 2))
				Input(2, SVON_State(i * 4 + 3))
				Input(2, OM_Position1(i * 4 + 0))
				Input(2, OM_Position1(i * 4 + 1))
				Input(2, OM_Position1(i * 4 + 2))
				Input(2, OM_Position1(i * 4 + 3))
				Input(2, OM_Position2(i * 4 + 0))
				Input(2, OM_Position2(i * 4 + 1))
				Input(2, OM_Position2(i * 4 + 2))
				Input(2, OM_Position2(i * 4 + 3))
				Input(2, OM_Distance(i * 4 + 0))
				Input(2, OM_Distance(i * 4 + 1))
				Input(2, OM_Distance(i * 4 + 2))
				Input(2, OM_Distance(i * 4 + 3))
				Input(2, MP_Start_vel(i * 4 + 0))
				Input(2, MP_Start_vel(i * 4 + 1))
				Input(2, MP_Start_vel(i * 4 + 2))
				Input(2, MP_Start_vel(i * 4 + 3))
				Input(2, MP_Max_vel(i * 4 + 0))
				Input(2, MP_Max_vel(i * 4 + 1))
				Input(2, MP_Max_vel(i * 4 + 2))
				Input(2, MP_Max_vel(i * 4 + 3))
				Input(2, MP_Acceleration(i * 4 + 0))
				Input(2, MP_Acceleration(i * 4 + 1))
				Input(2, MP_Acceleration(i * 4 + 2))
				Input(2, MP_Acceleration(i * 4 + 3))
				Input(2, MP_Deceleration(i * 4 + 0))
				Input(2, MP_Deceleration(i * 4 + 1))
				Input(2, MP_Deceleration(i * 4 + 2))
				Input(2, MP_Deceleration(i * 4 + 3))
				Input(2, MP_S_Acceleration(i * 4 + 0))
				Input(2, MP_S_Acceleration(i * 4 + 1))
				Input(2, MP_S_Acceleration(i * 4 + 2))
				Input(2, MP_S_Acceleration(i * 4 + 3))
				Input(2, MP_S_Deceleration(i * 4 + 0))
				Input(2, MP_S_Deceleration(i * 4 + 1))
				Input(2, MP_S_Deceleration(i * 4 + 2))
				Input(2, MP_S_Deceleration(i * 4 + 3))
				Input(2, MP_Delay(i * 4 + 0))
				Input(2, MP_Delay(i * 4 + 1))
				Input(2, MP_Delay(i * 4 + 2))
				Input(2, MP_Delay(i * 4 + 3))
			Next i
			Finally
				FileClose(2)
			End Try
		Else
			' Without a file, every parameter is 0 except SVON_State, which is 1; Motion_Status
			' and Interrupt_Status are cleared only on this path.
			For i = 0 To 11
				For j = 0 To 3
					Pos_Err_Range(i * 4 + j) = 0
					Move_Mode(i * 4 + j) = 0
					Repeat_Mode(i * 4 + j) = 0
					Curve_Mode(i * 4 + j) = 0
					SVON_State(i * 4 + j) = 1
					OM_Position1(i * 4 + j) = 0
					OM_Position2(i * 4 + j) = 0
					OM_Distance(i * 4 + j) = 0
					MP_Start_vel(i * 4 + j) = 0
					MP_Max_vel(i * 4 + j) = 0
					MP_Acceleration(i * 4 + j) = 0
					MP_Deceleration(i * 4 + j) = 0
					MP_S_Acceleration(i * 4 + j) = 0
					MP_S_Deceleration(i * 4 + j) = 0
					MP_Delay(i * 4 + j) = 0
					Motion_Status(i * 4 + j) = 0
					Interrupt_Status(i * 4 + j) = 0
				Next j
			Next i
		End If
		switch1 = False
		switch2 = False
		switch3 = False
		switch4 = False
		' para_flag is held at 1 through configuration, display and chart setup.
		para_flag = 1
		ConfigurateData1()
		ConfigurateData2()
		ConfigurateData3()
		ConfigurateData4()
		DisplayData()
		' Picks the first panel whose maximum-velocity text is at least each of the other three,
		' so ties go to the lowest panel; e.g. texts 100, 250, 250 and 50 select panel 2. CDbl
		' throws on non-numeric text, and the chart receives MP_Max_vel for that panel's axis, not
		' the text.
		If CDbl(Maximum_Velocity_1.Text) >= CDbl(Maximum_Velocity_2.Text) And CDbl(Maximum_Velocity_1.Text) >= CDbl(Maximum_Velocity_3.Text) And CDbl(Maximum_Velocity_1.Text) >= CDbl(Maximum_Velocity_4.Text) Then
			DChartMaxMin(MP_Max_vel(intChoiceAxisNo1))
		ElseIf CDbl(Maximum_Velocity_2.Text) >= CDbl(Maximum_Velocity_1.Text) And CDbl(Maximum_Velocity_2.Text) >= CDbl(Maximum_Velocity_3.Text) And CDbl(Maximum_Velocity_2.Text) >= CDbl(Maximum_Velocity_4.Text) Then
			DChartMaxMin(MP_Max_vel(intChoiceAxisNo2))
		ElseIf CDbl(Maximum_Velocity_3.Text) >= CDbl(Maximum_Velocity_1.Text) And CDbl(Maximum_Velocity_3.Text) >= CDbl(Maximum_Velocity_2.Text) And CDbl(Maximum_Velocity_3.Text) >= CDbl(Maximum_Velocity_4.Text) Then
			DChartMaxMin(MP_Max_vel(intChoiceAxisNo3))
		Else
			DChartMaxMin(MP_Max_vel(intChoiceAxisNo4))
		End If
		para_flag = 0
		' The four threads start only after every axis is configured and the display filled.
		Thread_0.Start()
		Thread_1.Start()
		Thread_2.Start()
		Thread_3.Start()
		' Marking the form loaded last keeps click handlers inert until all setup above has
		' finished.
		DefInstance.IsLoaded = True
	End Sub

	''' <summary>
	''' Sends panel 1's axis its settings from the per-axis arrays; W_8134_Set_SVON gets 1 only when
	''' SVON_State is exactly 1, and any other value sends 0.
	''' </summary>
	Private Sub ConfigurateData1()
		Pci_8134.set_cnt_src(intChoiceAxisNo1, CNT_src_340(intChoiceAxisNo1))
		Pci_8134.set_pls_iptmode(intChoiceAxisNo1, PLS_iptmode_340(intChoiceAxisNo1))
		Pci_8134.set_move_ratio(intChoiceAxisNo1, SCALING_factor_ratio_340(intChoiceAxisNo1))
		Pci_8134.set_home_config(intChoiceAxisNo1, HOME_mode_340(intChoiceAxisNo1), ORG_logic_340(intChoiceAxisNo1), ORG_Latch_340(intChoiceAxisNo1), EZ_logic_340(intChoiceAxisNo1))
		Pci_8134.set_sd_logic(intChoiceAxisNo1, SD_logic_340(intChoiceAxisNo1), 0, SD_Enable_340(intChoiceAxisNo1))
		Pci_8134.set_pls_outmode(intChoiceAxisNo1, PLS_outmode_340(intChoiceAxisNo1))
		Pci_8134.set_inp_logic(intChoiceAxisNo1, INP_logic_340(intChoiceAxisNo1), INP_Enable_340(intChoiceAxisNo1))
		Pci_8134.set_alm_logic(intChoiceAxisNo1, ALM_logic_340(intChoiceAxisNo1), ALM_mode_340(intChoiceAxisNo1))
		Pci_8134.set_manu_iptmode(intChoiceAxisNo1, MANU_iptmode_340(intChoiceAxisNo1), 1)
		Pci_8134.set_int_factor(intChoiceAxisNo1, INT_factor_340(intChoiceAxisNo1))
		If SVON_State(intChoiceAxisNo1) = 1 Then
			Pci_8134.W_8134_Set_SVON(intChoiceAxisNo1, 1)
		Else
			Pci_8134.W_8134_Set_SVON(intChoiceAxisNo1, 0)
		End If
		' HashSet.Add returns False for an axis already present, so enc_ratio34 is multiplied at
		' most once per axis number for this form; e.g. ratio 2 with factor 0.5 becomes 1, and
		' later calls leave it at 1. The set is shared by all four ConfigurateData methods, so an
		' axis that moves to another panel is not scaled again.
		If enc_scaled_axes.Add(intChoiceAxisNo1) Then enc_ratio34(intChoiceAxisNo1) = enc_ratio34(intChoiceAxisNo1) * SCALING_factor_ratio_340(intChoiceAxisNo1)
	End Sub

	' Axes whose encoder ratio this form has already scaled.
	Private enc_scaled_axes As New System.Collections.Generic.HashSet(Of Integer)

	''' <summary>
	''' Same steps as ConfigurateData1, applied to panel 2's axis; Next Card and Next Axis call it
	''' again after each change.
	''' </summary>
	Private Sub ConfigurateData2()
		Pci_8134.set_cnt_src(intChoiceAxisNo2, CNT_src_340(intChoiceAxisNo2))
		Pci_8134.set_pls_iptmode(intChoiceAxisNo2, PLS_iptmode_340(intChoiceAxisNo2))
		Pci_8134.set_move_ratio(intChoiceAxisNo2, SCALING_factor_ratio_340(intChoiceAxisNo2))
		Pci_8134.set_home_config(intChoiceAxisNo2, HOME_mode_340(intChoiceAxisNo2), ORG_logic_340(intChoiceAxisNo2), ORG_Latch_340(intChoiceAxisNo2), EZ_logic_340(intChoiceAxisNo2))
		Pci_8134.set_sd_logic(intChoiceAxisNo2, SD_logic_340(intChoiceAxisNo2), 0, SD_Enable_340(intChoiceAxisNo2))
		Pci_8134.set_pls_outmode(intChoiceAxisNo2, PLS_outmode_340(intChoiceAxisNo2))
		Pci_8134.set_inp_logic(intChoiceAxisNo2, INP_logic_340(intChoiceAxisNo2), INP_Enable_340(intChoiceAxisNo2))
		Pci_8134.set_alm_logic(intChoiceAxisNo2, ALM_logic_340(intChoiceAxisNo2), ALM_mode_340(intChoiceAxisNo2))
		Pci_8134.set_manu_iptmode(intChoiceAxisNo2, MANU_iptmode_340(intChoiceAxisNo2), 1)
		Pci_8134.set_int_factor(intChoiceAxisNo2, INT_factor_340(intChoiceAxisNo2))
		If SVON_State(intChoiceAxisNo2) = 1 Then
			Pci_8134.W_8134_Set_SVON(intChoiceAxisNo2, 1)
		Else
			Pci_8134.W_8134_Set_SVON(intChoiceAxisNo2, 0)
		End If
		If enc_scaled_axes.Add(intChoiceAxisNo2) Then enc_ratio34(intChoiceAxisNo2) = enc_ratio34(intChoiceAxisNo2) * SCALING_factor_ratio_340(intChoiceAxisNo2)
	End Sub

	''' <summary>
	''' Same steps as ConfigurateData1, applied to panel 3's axis.
	''' </summary>
	Private Sub ConfigurateData3()
		Pci_8134.set_cnt_src(intChoiceAxisNo3, CNT_src_340(intChoiceAxisNo3))
		Pci_8134.set_pls_iptmode(intChoiceAxisNo3, PLS_iptmode_340(intChoiceAxisNo3))
		Pci_8134.set_move_ratio(intChoiceAxisNo3, SCALING_factor_ratio_340(intChoiceAxisNo3))
		Pci_8134.set_home_config(intChoiceAxisNo3, HOME_mode_340(intChoiceAxisNo3), ORG_logic_340(intChoiceAxisNo3), ORG_Latch_340(intChoiceAxisNo3), EZ_logic_340(intChoiceAxisNo3))
		Pci_8134.set_sd_logic(intChoiceAxisNo3, SD_logic_340(intChoiceAxisNo3), 0, SD_Enable_340(intChoiceAxisNo3))
		Pci_8134.set_pls_outmode(intChoiceAxisNo3, PLS_outmode_340(intChoiceAxisNo3))
		Pci_8134.set_inp_logic(intChoiceAxisNo3, INP_logic_340(intChoiceAxisNo3), INP_Enable_340(intChoiceAxisNo3))
		Pci_8134.set_alm_logic(intChoiceAxisNo3, ALM_logic_340(intChoiceAxisNo3), ALM_mode_340(intChoiceAxisNo3))
		Pci_8134.set_manu_iptmode(intChoiceAxisNo3, MANU_iptmode_340(intChoiceAxisNo3), 1)
		Pci_8134.set_int_factor(intChoiceAxisNo3, INT_factor_340(intChoiceAxisNo3))
		If SVON_State(intChoiceAxisNo3) = 1 Then
			Pci_8134.W_8134_Set_SVON(intChoiceAxisNo3, 1)
		Else
			Pci_8134.W_8134_Set_SVON(intChoiceAxisNo3, 0)
		End If
		If enc_scaled_axes.Add(intChoiceAxisNo3) Then enc_ratio34(intChoiceAxisNo3) = enc_ratio34(intChoiceAxisNo3) * SCALING_factor_ratio_340(intChoiceAxisNo3)
	End Sub

	''' <summary>
	''' Same steps as ConfigurateData1, applied to panel 4's axis.
	''' </summary>
	Private Sub ConfigurateData4()
		Pci_8134.set_cnt_src(intChoiceAxisNo4, CNT_src_340(intChoiceAxisNo4))
		Pci_8134.set_pls_iptmode(intChoiceAxisNo4, PLS_iptmode_340(intChoiceAxisNo4))
		Pci_8134.set_move_ratio(intChoiceAxisNo4, SCALING_factor_ratio_340(intChoiceAxisNo4))
		Pci_8134.set_home_config(intChoiceAxisNo4, HOME_mode_340(intChoiceAxisNo4), ORG_logic_340(intChoiceAxisNo4), ORG_Latch_340(intChoiceAxisNo4), EZ_logic_340(intChoiceAxisNo4))
		Pci_8134.set_sd_logic(intChoiceAxisNo4, SD_logic_340(intChoiceAxisNo4), 0, SD_Enable_340(intChoiceAxisNo4))
		Pci_8134.set_pls_outmode(intChoiceAxisNo4, PLS_outmode_340(intChoiceAxisNo4))
		Pci_8134.set_inp_logic(intChoiceAxisNo4, INP_logic_340(intChoiceAxisNo4), INP_Enable_340(intChoiceAxisNo4))
		Pci_8134.set_alm_logic(intChoiceAxisNo4, ALM_logic_340(intChoiceAxisNo4), ALM_mode_340(intChoiceAxisNo4))
		Pci_8134.set_manu_iptmode(intChoiceAxisNo4, MANU_iptmode_340(intChoiceAxisNo4), 1)
		Pci_8134.set_int_factor(intChoiceAxisNo4, INT_factor_340(intChoiceAxisNo4))
		If SVON_State(intChoiceAxisNo4) = 1 Then
			Pci_8134.W_8134_Set_SVON(intChoiceAxisNo4, 1)
		Else
			Pci_8134.W_8134_Set_SVON(intChoiceAxisNo4, 0)
		End If
		If enc_scaled_axes.Add(intChoiceAxisNo4) Then enc_ratio34(intChoiceAxisNo4) = enc_ratio34(intChoiceAxisNo4) * SCALING_factor_ratio_340(intChoiceAxisNo4)
	End Sub

	' True once no panel moves: each panel's frame is disabled while its axis moves.
	Private Function AllPanelsIdle() As Boolean
		Return Frame6.Enabled And Frame8.Enabled And Frame10.Enabled And Frame12.Enabled
	End Function
End Class
