' Runs a two-panel jog screen in which each panel picks its own card and axis, and its buttons
' start or stop a move on that axis. On load it reads per-axis motion parameters from a parameter
' file, or fills defaults when the file is absent. It then pushes each panel's axis setup to the
' hardware through ConfigurateData1 and ConfigurateData2, refreshes the display and starts two
' worker threads. Panel selections live in shared variables, and the selection handlers pass them
' through intChoiceCardNo and intChoiceAxisNo because the stepping routines work on those.
' para_flag is held at 1 while a selection is being applied, and every handler returns at once
' until Load has set IsLoaded.
Option Strict Off
Option Explicit On

Imports VB = Microsoft.VisualBasic
Partial Friend Class twoaxisoperate34
	Inherits System.Windows.Forms.Form
	
	''' <summary>
	''' Single shared form instance handed out by DefInstance.
	''' </summary>
	Private Shared m_vb6FormDefInstance As twoaxisoperate34
	Private Shared m_InitializingDefInstance As Boolean
	' Axes whose encoder ratio this form has already scaled.
	Private enc_scaled_axes As New System.Collections.Generic.HashSet(Of Integer)
	
	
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
	
	''' <summary>
	''' Creates a new form when none exists or the previous one was disposed, so callers always get
	''' a live form. m_InitializingDefInstance is True only while that constructor runs.
	''' </summary>
	Public Shared Property DefInstance() As twoaxisoperate34
		Get
			If m_vb6FormDefInstance Is Nothing OrElse m_vb6FormDefInstance.IsDisposed Then
				m_InitializingDefInstance = True
				m_vb6FormDefInstance = New twoaxisoperate34()
				m_InitializingDefInstance = False
			End If
			DefInstance = m_vb6FormDefInstance
		End Get
		Set(ByVal Value As twoaxisoperate34)
			m_vb6FormDefInstance = Value
		End Set
	End Property
	
	''' <summary>
	''' Gate tested by every handler. It stays False until the final step of Load, so events raised
	''' while controls are being set up are ignored.
	''' </summary>
	Public Property IsLoaded() As Boolean
		Get
			Return m_IsLoaded
		End Get
		Set(ByVal Value As Boolean)
			m_IsLoaded = Value
		End Set
	End Property
	
    ''' <summary>
    ''' Locks panel 1's selection controls and the shared Save/Close buttons so the axis or the form
    ''' cannot change mid-move. The first argument of stratmove is the panel index (0 here, matching
    ''' in_move(0) in the panel 1 stop handler), and the second is the direction, 1 for up and 0 for
    ''' down.
    ''' </summary>
    Private Sub cmd_GO_UP_1_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmd_GO_UP_1.Click
        If Not DefInstance.IsLoaded Then
            Exit Sub
        End If
        Next_Card_1.Enabled = False
        Next_Axis_1.Enabled = False
        Frame6.Enabled = False
        cmd_GO_UP_1.Enabled = False
        cmd_GO_DOWN_1.Enabled = False
        Save_Config.Enabled = False
        Close_Renamed.Enabled = False
        Call stratmove(0, 1)
	End Sub
	
	''' <summary>
	''' Steps panel 2 to the next axis by copying its selection into the shared working pair,
	''' advancing that pair and copying the result back.
	''' </summary>
	Private Sub Next_Axis_2_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Next_Axis_2.Click
        If Not DefInstance.IsLoaded Then
            Exit Sub
        End If
        para_flag = 1
        intChoiceCardNo = intChoiceCardNo2
        intChoiceAxisNo = intChoiceAxisNo2
        NextCoiceAxisNo(CARDS_PCI_8134_Status)
        ' If the step lands on panel 1's card and axis, it steps once more so both panels do not
        ' share an axis; only one extra step is taken. Example: panel 1 on axis 4 and panel 2 on
        ' axis 3 gives 4, which collides, then 5.
        If intChoiceCardNo1 = intChoiceCardNo And intChoiceAxisNo1 = intChoiceAxisNo Then
            NextCoiceAxisNo(CARDS_PCI_8134_Status)
        End If
        intChoiceCardNo2 = intChoiceCardNo
        intChoiceAxisNo2 = intChoiceAxisNo
        ' Reapplies the configuration of both panels, not just panel 2, before the display is
        ' refreshed.
        ConfigurateData1()
        ConfigurateData2()
        DisplayData()
        para_flag = 0
    End Sub
	
	''' <summary>
	''' Ends panel 1's move by clearing its in-move slot and repeat mode and stopping the axis, then
	''' unlocks panel 1's controls.
	''' </summary>
	Private Sub cmd_STOP_1_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmd_STOP_1.Click
        If Not DefInstance.IsLoaded Then
            Exit Sub
        End If
        in_move(0) = 0
        ABSOLUTE_Move_Repeat_Mode(intChoiceAxisNo1) = 0
        v_stop(intChoiceAxisNo1, 0.1)
        switch1 = False
        switch2 = False
        Next_Card_1.Enabled = True
        Next_Axis_1.Enabled = True
        Frame6.Enabled = True
        cmd_GO_UP_1.Enabled = True
        cmd_GO_DOWN_1.Enabled = True
        ' Save and Close return only when panel 2 is idle too. That is judged by panel 2's go-up
        ' button, which its go handlers disable and its stop handler re-enables.
        If cmd_GO_UP_2.Enabled Then
            Save_Config.Enabled = True
            Close_Renamed.Enabled = True
        End If
	End Sub
	
    ''' <summary>
    ''' Same lock-out as go-up on panel 1, but calls stratmove with direction 0.
    ''' </summary>
    Private Sub cmd_GO_DOWN_1_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmd_GO_DOWN_1.Click
        If Not DefInstance.IsLoaded Then
            Exit Sub
        End If
        Next_Card_1.Enabled = False
        Next_Axis_1.Enabled = False
        Frame6.Enabled = False
        cmd_GO_UP_1.Enabled = False
        cmd_GO_DOWN_1.Enabled = False
        Save_Config.Enabled = False
        Close_Renamed.Enabled = False
        Call stratmove(0, 0)
	End Sub
	
	''' <summary>
	''' Panel 2 counterpart of the go-down handler, calling stratmove with panel index 1.
	''' </summary>
	Private Sub cmd_GO_DOWN_2_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmd_GO_DOWN_2.Click
        If Not DefInstance.IsLoaded Then
            Exit Sub
        End If
        Next_Card_2.Enabled = False
        Next_Axis_2.Enabled = False
        Frame8.Enabled = False
        cmd_GO_UP_2.Enabled = False
        cmd_GO_DOWN_2.Enabled = False
        Save_Config.Enabled = False
        Close_Renamed.Enabled = False
        Call stratmove(1, 0)
	End Sub
	
	''' <summary>
	''' Panel 2 counterpart of the stop handler, clearing in_move(1) and its axis's repeat mode.
	''' </summary>
	Private Sub cmd_STOP_2_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmd_STOP_2.Click
        If Not DefInstance.IsLoaded Then
            Exit Sub
        End If
        in_move(1) = 0
        ABSOLUTE_Move_Repeat_Mode(intChoiceAxisNo2) = 0
        v_stop(intChoiceAxisNo2, 0.1)
        switch3 = False
        switch4 = False
        Next_Card_2.Enabled = True
        Next_Axis_2.Enabled = True
        Frame8.Enabled = True
        cmd_GO_UP_2.Enabled = True
        cmd_GO_DOWN_2.Enabled = True
        ' Save and Close return only when panel 1's go-up button shows it is idle.
        If cmd_GO_UP_1.Enabled Then
            Save_Config.Enabled = True
            Close_Renamed.Enabled = True
        End If
	End Sub
	
	''' <summary>
	''' Panel 2 go-up; locks panel 2's controls and the shared Save/Close buttons before starting
	''' the move.
	''' </summary>
	Private Sub cmd_GO_UP_2_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmd_GO_UP_2.Click
        If Not DefInstance.IsLoaded Then
            Exit Sub
        End If
        Next_Card_2.Enabled = False
        Next_Axis_2.Enabled = False
        Frame8.Enabled = False
        cmd_GO_UP_2.Enabled = False
        cmd_GO_DOWN_2.Enabled = False
        Save_Config.Enabled = False
        Close_Renamed.Enabled = False
        Call stratmove(1, 1)
	End Sub
	
	''' <summary>
	''' Like Next_Axis_2 but steps by card, with the same single retry on a collision with panel 1.
	''' Only panel 2's configuration is reapplied afterwards.
	''' </summary>
	Private Sub Next_Card_2_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Next_Card_2.Click
        If Not DefInstance.IsLoaded Then
            Exit Sub
        End If
        para_flag = 1
        intChoiceCardNo = intChoiceCardNo2
        intChoiceAxisNo = intChoiceAxisNo2
        NextChoiceCardNo(CARDS_PCI_8134_Status)
        If intChoiceCardNo1 = intChoiceCardNo And intChoiceAxisNo1 = intChoiceAxisNo Then
            NextChoiceCardNo(CARDS_PCI_8134_Status)
        End If
        intChoiceCardNo2 = intChoiceCardNo
        intChoiceAxisNo2 = intChoiceAxisNo
        ConfigurateData2()
        DisplayData()
        para_flag = 0
    End Sub

    Private Sub frmtwoaxesoperate_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Load
        ' Handlers test IsLoaded and do nothing until it is True, which only happens as the
        ' last step of this Load routine.
        Dim i, j As Byte

        Me.cbo_Operation_Mode_1.SelectedIndex = 1
        Me.cbo_Operation_Mode_2.SelectedIndex = 1
        ' Both panels start on the last card, panel 1 on its first axis and panel 2 on its second.
        ' An axis number is card times 4 plus the axis within the card, so card index 2 would give
        ' axes 8 and 9.
        intChoiceCardNo1 = (MAX_CARDS_PCI_8134 - 1)
        intChoiceAxisNo1 = (MAX_CARDS_PCI_8134 - 1) * 4 + 0
        intChoiceCardNo2 = (MAX_CARDS_PCI_8134 - 1)
        intChoiceAxisNo2 = (MAX_CARDS_PCI_8134 - 1) * 4 + 1
        Call Load_Config34()
        ' The parameter file sits in the Windows directory. When Dir finds no such file, the
        ' default branch below runs instead.
        DesFile = WinDir & "\8134.par"
        If Dir(DesFile) <> "" Then
            FileOpen(2, DesFile, OpenMode.Input, OpenAccess.Read)
            Try
            ' The file holds 12 groups of four axes, each with 15 fields of four values, read in
            ' exactly this order: 60 values per group, 720 in all. A short file makes Input throw.
            For i = 0 To 11
                Input(2, Pos_Err_Range(i * 4 + 0))
                Input(2, Pos_Err_Range(i * 4 + 1))
                Input(2, Pos_Err_Range(i * 4 + 2))
                Input(2, Pos_Err_Range(i * 4 + 3))
                Input(2, Move_Mode(i * 4 + 0))
                Input(2, Move_Mode(i * 4 + 1))
                Input(2, Move_Mode(i * 4 + 2))
                Input(2, Move_Mode(i * 4 + 3))
                ' Move_Mode is read and then forced to 0 for every axis. The stored values are
                ' consumed only to keep the read position aligned with the next field.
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
                ' Closes file number 2 even if a read fails. The exception still leaves Load, so
                ' IsLoaded stays False and the handlers stay inert.
                FileClose(2)
            End Try
        Else
            ' Defaults set every field to zero except SVON_State, which is 1. Motion_Status and
            ' Interrupt_Status are also cleared here, while the file branch leaves them untouched.
            For i = 0 To 11
                For j = 0 To 3
                    Pos_Err_Range(i * 4 + j) = 0.0
                    Move_Mode(i * 4 + j) = 0
                    Repeat_Mode(i * 4 + j) = 0
                    Curve_Mode(i * 4 + j) = 0
                    SVON_State(i * 4 + j) = 1
                    OM_Position1(i * 4 + j) = 0.0
                    OM_Position2(i * 4 + j) = 0.0
                    OM_Distance(i * 4 + j) = 0.0
                    MP_Start_vel(i * 4 + j) = 0.0
                    MP_Max_vel(i * 4 + j) = 0.0
                    MP_Acceleration(i * 4 + j) = 0
                    MP_Deceleration(i * 4 + j) = 0.0
                    MP_S_Acceleration(i * 4 + j) = 0.0
                    MP_S_Deceleration(i * 4 + j) = 0.0
                    MP_Delay(i * 4 + j) = 0.0
                    Motion_Status(i * 4 + j) = 0
                    Interrupt_Status(i * 4 + j) = 0
                Next j
            Next i
        End If

		switch1 = False
        switch2 = False
        switch3 = False
        switch4 = False
        ' para_flag stays at 1 while both panels are configured and displayed, and drops back to 0
        ' once the chart scale is set.
        para_flag = 1
        Call ConfigurateData1()
        Call ConfigurateData2()
        Call DisplayData()
        ' The chart is scaled to the larger of the two panels' maximum velocities, and a tie goes
        ' to panel 2. CDbl throws if either box holds non-numeric text.
        If CDbl(Maximum_Velocity_1.Text) > CDbl(Maximum_Velocity_2.Text) Then
            Call DChartMaxMin(MP_Max_vel(intChoiceAxisNo1))
        Else
            Call DChartMaxMin(MP_Max_vel(intChoiceAxisNo2))
        End If
        para_flag = 0

        ' The worker threads start only after both axes are configured, but before IsLoaded is
        ' set.
        Thread_0.Start()
        Thread_1.Start()

        DefInstance.IsLoaded = True
	End Sub

    ''' <summary>
    ''' Pushes the stored settings for panel 1's axis to the hardware. Every *_340 array is indexed
    ''' by the axis number, and the servo is switched on only when SVON_State is exactly 1.
    ''' </summary>
    Private Sub ConfigurateData1()
        Call set_cnt_src(intChoiceAxisNo1, CNT_src_340(intChoiceAxisNo1))
        Call set_pls_iptmode(intChoiceAxisNo1, PLS_iptmode_340(intChoiceAxisNo1))
        Call set_move_ratio(intChoiceAxisNo1, SCALING_factor_ratio_340(intChoiceAxisNo1))
        Call set_home_config(intChoiceAxisNo1, HOME_mode_340(intChoiceAxisNo1), ORG_logic_340(intChoiceAxisNo1), ORG_Latch_340(intChoiceAxisNo1), EZ_logic_340(intChoiceAxisNo1))
        Call set_sd_logic(intChoiceAxisNo1, SD_logic_340(intChoiceAxisNo1), 0, SD_Enable_340(intChoiceAxisNo1))
        Call set_pls_outmode(intChoiceAxisNo1, PLS_outmode_340(intChoiceAxisNo1))
        Call set_inp_logic(intChoiceAxisNo1, INP_logic_340(intChoiceAxisNo1), INP_Enable_340(intChoiceAxisNo1))
        Call set_alm_logic(intChoiceAxisNo1, ALM_logic_340(intChoiceAxisNo1), ALM_mode_340(intChoiceAxisNo1))
        Call set_manu_iptmode(intChoiceAxisNo1, MANU_iptmode_340(intChoiceAxisNo1), 1)
        Call set_int_factor(intChoiceAxisNo1, INT_factor_340(intChoiceAxisNo1))
        If SVON_State(intChoiceAxisNo1) = 1 Then
            W_8134_Set_SVON(intChoiceAxisNo1, 1)
        Else
            W_8134_Set_SVON(intChoiceAxisNo1, 0)
        End If
        ' HashSet.Add returns True only the first time an axis is added, so each axis's encoder
        ' ratio is scaled once per form instance however often it is reconfigured. Example: ratio
        ' 2 with factor 0.5 becomes 1 on the first call and stays 1 afterwards.
        If enc_scaled_axes.Add(intChoiceAxisNo1) Then enc_ratio34(intChoiceAxisNo1) = enc_ratio34(intChoiceAxisNo1) * SCALING_factor_ratio_340(intChoiceAxisNo1)
    End Sub
    ''' <summary>
    ''' Same sequence as ConfigurateData1, applied to panel 2's axis.
    ''' </summary>
    Private Sub ConfigurateData2()
        Call set_cnt_src(intChoiceAxisNo2, CNT_src_340(intChoiceAxisNo2))
        Call set_pls_iptmode(intChoiceAxisNo2, PLS_iptmode_340(intChoiceAxisNo2))
        Call set_move_ratio(intChoiceAxisNo2, SCALING_factor_ratio_340(intChoiceAxisNo2))
        Call set_home_config(intChoiceAxisNo2, HOME_mode_340(intChoiceAxisNo2), ORG_logic_340(intChoiceAxisNo2), ORG_Latch_340(intChoiceAxisNo2), EZ_logic_340(intChoiceAxisNo2))
        Call set_sd_logic(intChoiceAxisNo2, SD_logic_340(intChoiceAxisNo2), 0, SD_Enable_340(intChoiceAxisNo2))
        Call set_pls_outmode(intChoiceAxisNo2, PLS_outmode_340(intChoiceAxisNo2))
        Call set_inp_logic(intChoiceAxisNo2, INP_logic_340(intChoiceAxisNo2), INP_Enable_340(intChoiceAxisNo2))
        Call set_alm_logic(intChoiceAxisNo2, ALM_logic_340(intChoiceAxisNo2), ALM_mode_340(intChoiceAxisNo2))
        Call set_manu_iptmode(intChoiceAxisNo2, MANU_iptmode_340(intChoiceAxisNo2), 1)
        Call set_int_factor(intChoiceAxisNo2, INT_factor_340(intChoiceAxisNo2))
        If SVON_State(intChoiceAxisNo2) = 1 Then
            W_8134_Set_SVON(intChoiceAxisNo2, 1)
        Else
            W_8134_Set_SVON(intChoiceAxisNo2, 0)
        End If
        ' Shares the same set as ConfigurateData1, so an axis already scaled through panel 1 is
        ' not scaled again here.
        If enc_scaled_axes.Add(intChoiceAxisNo2) Then enc_ratio34(intChoiceAxisNo2) = enc_ratio34(intChoiceAxisNo2) * SCALING_factor_ratio_340(intChoiceAxisNo2)
    End Sub
End Class
