' Runs a two-panel jog screen for motion axes driven through the B_8132 routines, where each panel
' keeps its own card and axis selection plus go-up, go-down and stop buttons. On load, per-axis
' motion parameters are read from 8132.par in the Windows directory, or defaults are filled in
' when that file is absent. The stored settings of both selected axes are then pushed to the
' hardware, two worker threads are started, and IsLoaded is set last; every handler checks
' IsLoaded first. A go button locks its own panel plus Save and Close, then calls stratmove; the
' matching stop button clears the move state, stops the axis and unlocks the panel. Per-axis
' arrays are indexed by axis number, card times two plus channel, with 24 entries.
Option Strict Off
Option Explicit On

Imports Microsoft.VisualBasic
Imports VB = Microsoft.VisualBasic
Imports System
Imports System.Threading
Partial Friend Class twoaxisoperate32
	Inherits System.Windows.Forms.Form
    ''' <summary>
    ''' Shared default form returned by DefInstance; it is rebuilt whenever it is Nothing or has
    ''' been disposed.
    ''' </summary>
    Private Shared m_vb6FormDefInstance As twoaxisoperate32
    ''' <summary>
    ''' True only while the DefInstance getter is constructing a form, so SetDefInstance registers
    ''' exactly that object.
    ''' </summary>
    Private Shared m_InitializingDefInstance As Boolean
    ' Runs before InitializeComponent: an instance the default-instance getter is building is the
    ' default at once, so change events raised while the controls are set up find it.
    Private m_DefInstanceSet As Boolean = SetDefInstance()
    ' Sized at construction, so every instance's timer finds its arrays.
    Private m_ArraysSized As Boolean = SizeArrays()
    ''' <summary>
    ''' Every per-axis array gets indices 0 to 23, twelve cards of two axes, matching the twelve
    ''' pairs read from the parameter file. in_move and the two selection arrays get indices 0 to 1,
    ''' one entry per panel.
    ''' </summary>
    Private Function SizeArrays() As Boolean
        ReDim PLS_outmode_320(23) : ReDim PLS_iptmode_320(23) : ReDim CNT_src_320(23) : ReDim HOME_mode_320(23) : ReDim ORG_logic_320(23) : ReDim ORG_Latch_320(23)
        ReDim EZ_logic_320(23) : ReDim SD_logic_320(23) : ReDim SD_Enable_320(23) : ReDim INP_logic_320(23) : ReDim INP_Enable_320(23) : ReDim ALM_logic_320(23)
        ReDim ALM_mode_320(23) : ReDim MANU_iptmode_320(23) : ReDim OP_mode_320(23) : ReDim INT_factor_320(23) : ReDim SCALING_factor_ratio_320(23) : ReDim enc_ratio32(23)
        ReDim Pos_Err_Range(23) : ReDim Move_Mode(23) : ReDim Repeat_Mode(23) : ReDim Curve_Mode(23) : ReDim ABSOLUTE_Move_Repeat_Mode(23) : ReDim SVON_State(23)
        ReDim OM_Position1(23) : ReDim OM_Position2(23) : ReDim OM_Distance(23) : ReDim MP_Start_vel(23) : ReDim MP_Max_vel(23) : ReDim MP_Acceleration(23)
        ReDim MP_Deceleration(23) : ReDim MP_S_Acceleration(23) : ReDim MP_S_Deceleration(23) : ReDim MP_Delay(23) : ReDim Motion_Status(23) : ReDim Interrupt_Status(23)
        ReDim move_direction(23) : ReDim in_move(1) : ReDim intChoiceAxisNoa(1) : ReDim intSelectedIndexa(1)
        Return True
    End Function
    ''' <summary>
    ''' Outside the getter the flag is False, so a form created with New leaves the current default
    ''' instance unchanged.
    ''' </summary>
    Private Function SetDefInstance() As Boolean
        If m_InitializingDefInstance Then m_vb6FormDefInstance = Me
        Return True
    End Function
    Public PLS_outmode_320() As Byte
    Public PLS_iptmode_320() As Byte
    Public CNT_src_320() As Byte
    Public HOME_mode_320() As Byte
    Public ORG_logic_320() As Byte
    Public ORG_Latch_320() As Byte
    Public EZ_logic_320() As Byte
    Public SD_logic_320() As Byte
    Public SD_Enable_320() As Byte
    Public INP_logic_320() As Byte
    Public INP_Enable_320() As Byte
    Public ALM_logic_320() As Byte
    Public ALM_mode_320() As Byte
    Public MANU_iptmode_320() As Byte
    Public INT_factor_320() As Integer
    Public SCALING_factor_ratio_320() As Double
    Public OP_mode_320() As Byte
	
    Public Pos_Err_Range() As Double
    Public Move_Mode() As Byte
    Public Repeat_Mode() As Byte
    Public Curve_Mode() As Byte
    Public ABSOLUTE_Move_Repeat_Mode() As Byte
    Public SVON_State() As Byte
    Public OM_Position1() As Double
    Public OM_Position2() As Double
    Public OM_Distance() As Double
    Public MP_Start_vel() As Double
    Public MP_Max_vel() As Double
    Public MP_Acceleration() As Double
    Public MP_Deceleration() As Double
    Public MP_S_Acceleration() As Double
    Public MP_S_Deceleration() As Double
    Public MP_Delay() As Double
    Public Motion_Status() As Integer
    Public Interrupt_Status() As Integer
    ''' <summary>
    ''' Each panel keeps its own card and axis here. The Next buttons copy them into the shared
    ''' intChoiceCardNo and intChoiceAxisNo before stepping, then copy the result back.
    ''' </summary>
    Dim intChoiceCardNo1 As Integer
    Dim intChoiceAxisNo1 As Integer
    Dim intChoiceCardNo2 As Integer
    Dim intChoiceAxisNo2 As Integer
    ''' <summary>
    ''' Held at 1 while a selection is changed, the hardware is configured and the display is
    ''' refreshed, then reset to 0.
    ''' </summary>
    Dim para_flag As Integer
    ''' <summary>
    ''' One entry per panel: index 0 for the first panel, index 1 for the second. The stop handlers
    ''' clear it.
    ''' </summary>
    Dim in_move() As Integer
    ''' <summary>
    ''' Both threads are created with the form but started only at the end of Load. A Thread object
    ''' can be started only once, so Load must run at most once per instance.
    ''' </summary>
    Dim Thread_0 As New Thread(AddressOf Thread_repeat_mode_0)
    Dim Thread_1 As New Thread(AddressOf Thread_repeat_mode_1)
    ''' <summary>
    ''' switch1 and switch2 belong to the first panel and switch3 and switch4 to the second; each
    ''' stop handler clears its own pair.
    ''' </summary>
    Dim switch1 As Boolean
    Dim switch2 As Boolean
    Dim switch3 As Boolean
    Dim switch4 As Boolean
    Public enc_ratio32() As Double
    ' Axes whose encoder ratio this form has already scaled.
    Private enc_scaled_axes As New System.Collections.Generic.HashSet(Of Integer)
    Private m_IsLoaded As Boolean
    Dim timer1go As Boolean
    Dim velcityarray(1) As Double
    ' OLE colours (0x00BBGGRR) of VB6's vbRed, vbGreen and vbBlack, for ColorTranslator.FromOle.
    Const vbRed As Integer = &HFF
    Const vbGreen As Integer = &HFF00
    Const vbBlack As Integer = &H0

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

    ''' <summary>
    ''' When no default exists or it was disposed, a new form is built with the initializing flag
    ''' raised. Its field initializers then register it before InitializeComponent runs. The setter
    ''' lets callers replace or clear the default.
    ''' </summary>
    Public Shared Property DefInstance() As twoaxisoperate32
        Get
            If m_vb6FormDefInstance Is Nothing OrElse m_vb6FormDefInstance.IsDisposed Then
                m_InitializingDefInstance = True
                m_vb6FormDefInstance = New twoaxisoperate32
                m_InitializingDefInstance = False
            End If
            DefInstance = m_vb6FormDefInstance
        End Get
        Set(ByVal Value As twoaxisoperate32)
            m_vb6FormDefInstance = Value
        End Set
    End Property

    Public Property IsLoaded() As Boolean
        Get
            Return m_IsLoaded
        End Get
        Set(ByVal Value As Boolean)
            m_IsLoaded = Value
        End Set
    End Property

    Private Sub cmd_GO_UP_1_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmd_GO_UP_1.Click
        ' The gate reads the default instance's flag, which is this form's own flag when it was
        ' created through DefInstance.
        If Not DefInstance.IsLoaded Then Exit Sub
        ' The panel's selection and mode controls and the shared Save and Close buttons stay
        ' disabled until this panel's stop handler runs. This keeps the axis from being reselected
        ' or the form closed mid-move.
        Next_Card_1.Enabled = False
        Next_Axis_1.Enabled = False
        Frame6.Enabled = False
        cmd_GO_UP_1.Enabled = False
        cmd_GO_DOWN_1.Enabled = False
        Save_Config.Enabled = False
        Close_Renamed.Enabled = False
        stratmove(0, 1) 'move up
    End Sub

    Private Sub Next_Axis_2_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Next_Axis_2.Click
        If Not DefInstance.IsLoaded Then Exit Sub
        ' Steps panel 2 to the next axis through the shared selection variables. If the result
        ' equals panel 1's card and axis, it steps once more, so one collision is skipped. For
        ' example, with panel 1 on axis 4, a step from 3 that lands on 4 goes on to whatever
        ' follows 4.
        para_flag = 1
        intChoiceCardNo = intChoiceCardNo2
        intChoiceAxisNo = intChoiceAxisNo2
        NextCoiceAxisNo(CARDS_PCI_8132_Status)
        If intChoiceCardNo1 = intChoiceCardNo And intChoiceAxisNo1 = intChoiceAxisNo Then
            NextCoiceAxisNo(CARDS_PCI_8132_Status)
        End If
        intChoiceCardNo2 = intChoiceCardNo
        intChoiceAxisNo2 = intChoiceAxisNo
        ' Only panel 2's new axis is reconfigured; panel 1's hardware settings are left as they
        ' were.
        ConfigurateData2()
        DisplayData()
        para_flag = 0
    End Sub

    Private Sub cmd_STOP_1_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmd_STOP_1.Click
        If Not DefInstance.IsLoaded Then Exit Sub
        ' Clearing in_move and the repeat flag before the stop call ends the panel's move state,
        ' even though the axis is still decelerating.
        in_move(0) = 0
        ABSOLUTE_Move_Repeat_Mode(intChoiceAxisNo1) = 0
        B_8132_v_stop(intChoiceAxisNo1, 0.1)
        switch1 = False
        switch2 = False
        Next_Card_1.Enabled = True
        Next_Axis_1.Enabled = True
        Frame6.Enabled = True
        cmd_GO_UP_1.Enabled = True
        cmd_GO_DOWN_1.Enabled = True
        ' Frame8 is disabled only while panel 2 is moving. So Save and Close come back only when
        ' neither panel has a move running.
        If Frame8.Enabled Then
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
        stratmove(0, 0) 'move down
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
        stratmove(1, 0) 'move down
    End Sub

    Private Sub cmd_STOP_2_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmd_STOP_2.Click
        If Not DefInstance.IsLoaded Then Exit Sub
        ' Mirror of the first stop handler for panel 2. Save and Close are re-enabled only if
        ' panel 1's Frame6 shows that panel 1 is idle.
        in_move(1) = 0
        ABSOLUTE_Move_Repeat_Mode(intChoiceAxisNo2) = 0
        B_8132_v_stop(intChoiceAxisNo2, 0.1)
        switch3 = False
        switch4 = False
        Next_Card_2.Enabled = True
        Next_Axis_2.Enabled = True
        Frame8.Enabled = True
        cmd_GO_UP_2.Enabled = True
        cmd_GO_DOWN_2.Enabled = True
        If Frame6.Enabled Then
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
        stratmove(1, 1) 'move up
    End Sub

    Private Sub Next_Card_2_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Next_Card_2.Click
        If Not DefInstance.IsLoaded Then Exit Sub
        ' Same stepping as Next_Axis_2, but by card. A result equal to panel 1's card and axis is
        ' skipped once by a second step.
        para_flag = 1
        intChoiceCardNo = intChoiceCardNo2
        intChoiceAxisNo = intChoiceAxisNo2
        NextChoiceCardNo(CARDS_PCI_8132_Status)
        If intChoiceCardNo1 = intChoiceCardNo And intChoiceAxisNo1 = intChoiceAxisNo Then
            NextChoiceCardNo(CARDS_PCI_8132_Status)
        End If
        intChoiceCardNo2 = intChoiceCardNo
        intChoiceAxisNo2 = intChoiceAxisNo
        ConfigurateData2()
        DisplayData()
        para_flag = 0
    End Sub

    Private Sub frmtwoaxesoperate_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Load
        ' Both mode combos start at their second entry. Panel 1 starts on the first axis of the
        ' last card, and panel 2 on that card's second axis. For example, with MAX_CARDS_PCI_8132
        ' of 3, both panels use card 2, with axes 4 and 5.
        cbo_Operation_Mode_1.SelectedIndex = 1
        cbo_Operation_Mode_2.SelectedIndex = 1
        intChoiceCardNo1 = MAX_CARDS_PCI_8132 - 1
        intChoiceAxisNo1 = (MAX_CARDS_PCI_8132 - 1) * 2
        intChoiceCardNo2 = MAX_CARDS_PCI_8132 - 1
        intChoiceAxisNo2 = (MAX_CARDS_PCI_8132 - 1) * 2 + 1
        ' Load_Config32 runs before the parameter file is read and before either ConfigurateData
        ' call sends the *_320 settings to the card.
        Call Load_Config32()
        DesFile = WinDir & "\8132.par"
        ' Dir returns an empty string when the file does not exist, which selects the default
        ' branch below.
        If Dir(DesFile, FileAttribute.Normal) <> "" Then
            FileOpen(2, DesFile, OpenMode.Input, OpenAccess.Read)
            Try
            ' The file holds each field as a pair, for axes 2i and 2i+1, over twelve pairs. Field
            ' order must match exactly, because Input reads values positionally; a short or
            ' reordered file shifts every later value or throws. Finally closes channel 2 even
            ' when Input throws, but the exception still leaves Load, so IsLoaded is never set.
            Dim i As Byte
            i = 0
            Do
                Input(2, Pos_Err_Range(i * 2 + 0))
                Input(2, Pos_Err_Range(i * 2 + 1))
                Input(2, Move_Mode(i * 2 + 0))
                Input(2, Move_Mode(i * 2 + 1))
                ' Move_Mode is read only to keep the file position aligned. It is then forced to
                ' 0, so every load starts in move mode 0 whatever the file says.
                Move_Mode(i * 2 + 0) = 0
                Move_Mode(i * 2 + 1) = 0
                Input(2, Repeat_Mode(i * 2 + 0))
                Input(2, Repeat_Mode(i * 2 + 1))
                Input(2, Curve_Mode(i * 2 + 0))
                Input(2, Curve_Mode(i * 2 + 1))
                Input(2, SVON_State(i * 2 + 0))
                Input(2, SVON_State(i * 2 + 1))
                Input(2, OM_Position1(i * 2 + 0))
                Input(2, OM_Position1(i * 2 + 1))
                Input(2, OM_Position2(i * 2 + 0))
                Input(2, OM_Position2(i * 2 + 1))
                Input(2, OM_Distance(i * 2 + 0))
                Input(2, OM_Distance(i * 2 + 1))
                Input(2, MP_Start_vel(i * 2 + 0))
                Input(2, MP_Start_vel(i * 2 + 1))
                Input(2, MP_Max_vel(i * 2 + 0))
                Input(2, MP_Max_vel(i * 2 + 1))
                Input(2, MP_Acceleration(i * 2 + 0))
                Input(2, MP_Acceleration(i * 2 + 1))
                Input(2, MP_Deceleration(i * 2 + 0))
                Input(2, MP_Deceleration(i * 2 + 1))
                Input(2, MP_S_Acceleration(i * 2 + 0))
                Input(2, MP_S_Acceleration(i * 2 + 1))
                Input(2, MP_S_Deceleration(i * 2 + 0))
                Input(2, MP_S_Deceleration(i * 2 + 1))
                Input(2, MP_Delay(i * 2 + 0))
                Input(2, MP_Delay(i * 2 + 1))
                i = i + 1
            Loop While (i < 12)
            Finally
                FileClose(2)
            End Try
        Else
            ' The defaults leave every parameter at zero with servo state 1, so ConfigurateData
            ' turns the servo on. Motion and interrupt status are zeroed only in this branch.
            Dim i, j As Byte
            For i = 0 To 11
                For j = 0 To 1
                    Pos_Err_Range(i * 2 + j) = 0.0#
                    Move_Mode(i * 2 + j) = 0
                    Repeat_Mode(i * 2 + j) = 0
                    Curve_Mode(i * 2 + j) = 0
                    SVON_State(i * 2 + j) = 1
                    OM_Position1(i * 2 + j) = 0.0#
                    OM_Position2(i * 2 + j) = 0.0#
                    OM_Distance(i * 2 + j) = 0.0#
                    MP_Start_vel(i * 2 + j) = 0.0#
                    MP_Max_vel(i * 2 + j) = 0.0#
                    MP_Acceleration(i * 2 + j) = 0.0#
                    MP_Deceleration(i * 2 + j) = 0.0#
                    MP_S_Acceleration(i * 2 + j) = 0.0#
                    MP_S_Deceleration(i * 2 + j) = 0.0#
                    MP_Delay(i * 2 + j) = 0.0#
                    switch1 = False
                    switch2 = False
                    switch3 = False
                    switch4 = False
                    Motion_Status(i * 2 + j) = 0
                    Interrupt_Status(i * 2 + j) = 0
                Next
            Next
        End If
        ' Both selected axes are configured before the display refresh and chart scaling.
        ' para_flag stays 1 until that is done.
        para_flag = 1
        ConfigurateData1()
        ConfigurateData2()
        DisplayData()
        ' The chart is scaled by the larger of the two displayed maximum velocities. For example,
        ' 5000 against 3000 passes axis 1's MP_Max_vel. CDbl throws on text that is not numeric.
        If CDbl(Maximum_Velocity_1.Text) > CDbl(Maximum_Velocity_2.Text) Then
            DChartMaxMin(MP_Max_vel(intChoiceAxisNo1))
        Else
            DChartMaxMin(MP_Max_vel(intChoiceAxisNo2))
        End If
        para_flag = 0
        Thread_0.Start()
        Thread_1.Start()
        ' IsLoaded becomes True only here, after the hardware is configured and both threads
        ' have started. Every button handler exits while it is False, so no click can move or
        ' reconfigure an axis before loading finishes.
        DefInstance.IsLoaded = True
    End Sub
    ''' <summary>
    ''' Pushes every stored setting of panel 1's axis to the card in a fixed order. The servo is
    ''' turned on only when SVON_State is 1; any other value sends 0.
    ''' </summary>
    Private Sub ConfigurateData1()
        B_8132_set_cnt_src(intChoiceAxisNo1, CNT_src_320(intChoiceAxisNo1))
        B_8132_set_pls_iptmode(intChoiceAxisNo1, PLS_iptmode_320(intChoiceAxisNo1))
        B_8132_set_move_ratio(intChoiceAxisNo1, SCALING_factor_ratio_320(intChoiceAxisNo1))
        B_8132_set_home_config(intChoiceAxisNo1, HOME_mode_320(intChoiceAxisNo1), ORG_logic_320(intChoiceAxisNo1), ORG_Latch_320(intChoiceAxisNo1), EZ_logic_320(intChoiceAxisNo1))
        B_8132_set_sd_logic(intChoiceAxisNo1, SD_logic_320(intChoiceAxisNo1), 0, SD_Enable_320(intChoiceAxisNo1))
        B_8132_set_pls_outmode(intChoiceAxisNo1, PLS_outmode_320(intChoiceAxisNo1))
        B_8132_set_inp_logic(intChoiceAxisNo1, INP_logic_320(intChoiceAxisNo1), INP_Enable_320(intChoiceAxisNo1))
        B_8132_set_alm_logic(intChoiceAxisNo1, ALM_logic_320(intChoiceAxisNo1), ALM_mode_320(intChoiceAxisNo1))
        B_8132_set_manu_iptmode(intChoiceAxisNo1, MANU_iptmode_320(intChoiceAxisNo1), 1)
        B_8132_set_int_factor(intChoiceAxisNo1, INT_factor_320(intChoiceAxisNo1))
        If SVON_State(intChoiceAxisNo1) = 1 Then
            B_8132_Set_SVON(intChoiceAxisNo1, 1)
        Else
            B_8132_Set_SVON(intChoiceAxisNo1, 0)
        End If
        ' HashSet.Add returns True only the first time an axis is added, so the encoder ratio is
        ' multiplied by the scaling factor at most once per axis for this form. For example, a
        ' ratio of 2 with factor 0.5 becomes 1 and stays 1 when the axis is selected again.
        If enc_scaled_axes.Add(intChoiceAxisNo1) Then enc_ratio32(intChoiceAxisNo1) = enc_ratio32(intChoiceAxisNo1) * SCALING_factor_ratio_320(intChoiceAxisNo1)
    End Sub
    ''' <summary>
    ''' Same sequence as ConfigurateData1 for panel 2's axis. Both methods share enc_scaled_axes, so
    ''' an axis scaled by either panel is never scaled again by the other.
    ''' </summary>
    Private Sub ConfigurateData2()
        B_8132_set_cnt_src(intChoiceAxisNo2, CNT_src_320(intChoiceAxisNo2))
        B_8132_set_pls_iptmode(intChoiceAxisNo2, PLS_iptmode_320(intChoiceAxisNo2))
        B_8132_set_move_ratio(intChoiceAxisNo2, SCALING_factor_ratio_320(intChoiceAxisNo2))
        B_8132_set_home_config(intChoiceAxisNo2, HOME_mode_320(intChoiceAxisNo2), ORG_logic_320(intChoiceAxisNo2), ORG_Latch_320(intChoiceAxisNo2), EZ_logic_320(intChoiceAxisNo2))
        B_8132_set_sd_logic(intChoiceAxisNo2, SD_logic_320(intChoiceAxisNo2), 0, SD_Enable_320(intChoiceAxisNo2))
        B_8132_set_pls_outmode(intChoiceAxisNo2, PLS_outmode_320(intChoiceAxisNo2))
        B_8132_set_inp_logic(intChoiceAxisNo2, INP_logic_320(intChoiceAxisNo2), INP_Enable_320(intChoiceAxisNo2))
        B_8132_set_alm_logic(intChoiceAxisNo2, ALM_logic_320(intChoiceAxisNo2), ALM_mode_320(intChoiceAxisNo2))
        B_8132_set_manu_iptmode(intChoiceAxisNo2, MANU_iptmode_320(intChoiceAxisNo2), 1)
        B_8132_set_int_factor(intChoiceAxisNo2, INT_factor_320(intChoiceAxisNo2))
        If SVON_State(intChoiceAxisNo2) = 1 Then
            B_8132_Set_SVON(intChoiceAxisNo2, 1)
        Else
            B_8132_Set_SVON(intChoiceAxisNo2, 0)
        End If
        If enc_scaled_axes.Add(intChoiceAxisNo2) Then enc_ratio32(intChoiceAxisNo2) = enc_ratio32(intChoiceAxisNo2) * SCALING_factor_ratio_320(intChoiceAxisNo2)
    End Sub
End Class
