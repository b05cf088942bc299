' Operator form that jogs two chosen motion axes, called side 0 and side 1, using per-axis move
' parameters kept in arrays indexed by axis number. Each side keeps its own card and axis choice.
' The Next Card and Next Axis buttons change that choice through the shared
' intChoiceCardNo/intChoiceAxisNo globals, and they step past the axis held by the other side. A
' GO button locks its side's controls and calls stratmove, which starts a single-axis move, starts
' a two-axis xy move on side 1's card, or in repeat mode only sets that side's repeat flags. STOP
' clears those flags, halts the axis and unlocks the controls. Load must run first: it picks
' default axes, loads the configuration, starts both threads and sets IsLoaded last.
Option Strict Off
Option Explicit On
Partial Friend Class twoaxisoperate64
	Inherits System.Windows.Forms.Form
    ''' <summary>
    ''' Default instance, created on demand by DefInstance. It is replaced when it is Nothing or has
    ''' been disposed.
    ''' </summary>
    Private Shared m_vb6FormDefInstance As twoaxisoperate64
    ''' <summary>
    ''' True only while the DefInstance getter is constructing a new form.
    ''' </summary>
    Private Shared m_InitializingDefInstance As Boolean
    ''' <summary>
    ''' Direction of the last move started on each axis, 1 for positive and -1 for negative, written
    ''' by stratmove after every start. All these per-axis arrays have 49 slots (0 to 48) and are
    ''' indexed by axis number, not by side.
    ''' </summary>
    Public move_direction(48) As Integer '=0 af go +
    ''' <summary>
    ''' stratmove uses the ta/tr calls when this is 0 and the S-curve sa/sr calls, which also pass
    ''' vsacc and vsdec, for any other value.
    ''' </summary>
    Public Single_axis_move_profile(48) As Integer   '=0 T  =1 S
    ''' <summary>
    ''' With 0, stratmove starts a move right away. Any other value makes stratmove set the side's
    ''' repeat flags and start nothing itself.
    ''' </summary>
    Public Single_axis_move_repeat_mode(48) As Integer    ' =0 singel mode =1 repeat
    ''' <summary>
    ''' Target for GO UP (plus = 1) when the side's mode combo is 0. abs2 is the GO DOWN target in
    ''' the same mode.
    ''' </summary>
    Public Single_axis_move_position_abs1(48) As Double
    Public Single_axis_move_position_abs2(48) As Double
    ''' <summary>
    ''' Distance for relative mode (combo index 1). GO UP moves by +rel and GO DOWN by -rel.
    ''' </summary>
    Public Single_axis_move_position_rel(48) As Double
    Public Single_axis_move_speed_min(48) As Double
    Public Single_axis_move_speed_max(48) As Double
    Public Single_axis_move_time_acc(48) As Double
    ''' <summary>
    ''' Passed to every start call. The dec time is also the deceleration argument STOP gives to
    ''' sd_stop.
    ''' </summary>
    Public Single_axis_move_time_dec(48) As Double
    ''' <summary>
    ''' The two S-curve values are passed only on the sa/sr paths, when the profile is not 0.
    ''' </summary>
    Public Single_axis_move_s_vsacc(48) As Double
    Public Single_axis_move_s_vsdec(48) As Double  'S-Curve 不对止距离
    ''' <summary>
    ''' Card and axis chosen for side 1 (and below, side 2). Load sets their defaults, and only the
    ''' Next Card/Next Axis handlers change them afterwards.
    ''' </summary>
    Private intChoiceCardNo1 As Integer
    Private intChoiceAxisNo1 As Integer
    Private intChoiceCardNo2 As Integer
    Private intChoiceAxisNo2 As Integer
    ''' <summary>
    ''' Set to 1 while a selection change or display refresh is in progress, and back to 0 when it
    ''' ends.
    ''' </summary>
    Private para_flag As Integer ' 卡 轴 初始化标签:0可用，1 不可用
    ''' <summary>
    ''' Both worker threads are built with the form but are started only at the end of Load.
    ''' </summary>
    Private Thread_0 As New System.Threading.Thread(AddressOf Thread_repeat_mode_0)
    Private Thread_1 As New System.Threading.Thread(AddressOf Thread_repeat_mode_1)
    ''' <summary>
    ''' Repeat request flags for each side. stratmove sets them to 1 and the side's STOP clears
    ''' them. The matching plus fields keep the GO direction that raised the request (1 up, 0 down).
    ''' </summary>
    Private Thread0_go As Integer
    Private Thread1_go As Integer
    Private Thread0_plus As Integer
    Private Thread1_plus As Integer
    ''' <summary>
    ''' Lock for each side, indexed by 0/1. It is set to 1 when a repeat request is raised and makes
    ''' stratmove refuse new starts on that side. Only that side's STOP clears it.
    ''' </summary>
    Private in_move(1) As Integer   '是否在做循环运动
    ''' <summary>
    ''' Axis number and abs/rel combo index for each side, captured by stratmove in single-axis
    ''' mode.
    ''' </summary>
    Private intChoiceAxisNoa(1) As Integer
    Private intSelectedIndexa(1) As Integer
    Private m_IsLoaded As Boolean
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
    Public WithEvents cbo_Operation_Mode As System.Windows.Forms.ComboBox
    Public WithEvents Next_Axis_1 As System.Windows.Forms.Button
    Public WithEvents Next_Card_1 As System.Windows.Forms.Button
    ''' <summary>
    ''' The getter builds a new form when none exists or the old one is disposed. Load also assigns
    ''' itself here, so the default instance is the form actually shown.
    ''' </summary>
    Public Shared Property DefInstance() As twoaxisoperate64
        Get
            If m_vb6FormDefInstance Is Nothing OrElse m_vb6FormDefInstance.IsDisposed Then
                m_InitializingDefInstance = True
                m_vb6FormDefInstance = New twoaxisoperate64()
                m_InitializingDefInstance = False
            End If
            DefInstance = m_vb6FormDefInstance
        End Get
        Set(ByVal Value As twoaxisoperate64)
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
    ''' <summary>
    ''' Locks side 1's selection buttons, its frame, both of its GO buttons, the shared mode combo,
    ''' Save and Close, then starts a plus = 1 move. These stay disabled until STOP 1 re-enables
    ''' them, even if stratmove returns early.
    ''' </summary>
    Private Sub cmd_GO_UP_1_Click(ByVal eventSender As Object, ByVal eventArgs As EventArgs) Handles cmd_GO_UP_1.Click

        Next_Card_1.Enabled = False
        Next_Axis_1.Enabled = False
        Frame6.Enabled = False
        cmd_GO_UP_1.Enabled = False
        cmd_GO_DOWN_1.Enabled = False
        cbo_Operation_Mode.Enabled = False
        Save_Config.Enabled = False
        Close_Renamed.Enabled = False
        Me.stratmove(0, 1)
    End Sub
    Private Sub Next_Axis_2_Click(ByVal eventSender As Object, ByVal eventArgs As EventArgs) Handles Next_Axis_2.Click
        ' This is ignored until Load has finished and set IsLoaded to True.
        If DefInstance.IsLoaded = False Then Exit Sub

        para_flag = 1
        ' The Next helpers work on the shared globals, so side 2's choice is copied into them
        ' first and the result is copied back afterwards.
        intChoiceCardNo = intChoiceCardNo2
        intChoiceAxisNo = intChoiceAxisNo2
        Call NextCoiceAxisNo(CARDS_PCI_8164_Status) '选择下一个可用轴号
        ' If stepping landed on side 1's card and axis, one more step is taken so the two sides do
        ' not share an axis.
        If intChoiceCardNo1 = intChoiceCardNo And intChoiceAxisNo1 = intChoiceAxisNo Then
            Call NextCoiceAxisNo(CARDS_PCI_8164_Status)
        End If
        intChoiceCardNo2 = intChoiceCardNo
        intChoiceAxisNo2 = intChoiceAxisNo
        ' DisplayData runs while para_flag is still 1, which marks the refresh as in progress.
        DisplayData()
        para_flag = 0

    End Sub
    Private Sub cmd_STOP_1_Click(ByVal eventSender As Object, ByVal eventArgs As EventArgs) Handles cmd_STOP_1.Click

        ' Clearing the side's lock and repeat flag first lets stratmove accept a new start once
        ' the axis is idle again.
        in_move(0) = 0
        Thread0_go = 0
        ' A motion_done status of 14 leads to an emergency stop. Any other status leads to a
        ' decelerated stop using this axis's configured dec time.
        If B_8164_motion_done(intChoiceAxisNo1) = 14 Then
            B_8164_emg_stop(intChoiceAxisNo1)
        Else
            B_8164_sd_stop(intChoiceAxisNo1, Single_axis_move_time_dec(intChoiceAxisNo1))
        End If
        Next_Card_1.Enabled = True
        ' Next_Axis_1 is re-enabled only in single-axis mode, as Next_Axis_2 is in STOP 2.
        If cbo_Operation_Mode.SelectedIndex = 0 Then Next_Axis_1.Enabled = True
        Frame6.Enabled = True
        cmd_GO_UP_1.Enabled = True
        cmd_GO_DOWN_1.Enabled = True
        cbo_Operation_Mode.Enabled = True
        ' Save and Close come back only if side 2's frame is enabled, meaning side 2 is not
        ' between a GO and its STOP. Otherwise STOP 2 restores them later.
        If Frame8.Enabled Then
            Save_Config.Enabled = True
            Close_Renamed.Enabled = True
        End If

    End Sub
    ''' <summary>
    ''' Same lockout as GO UP 1, but it starts a plus = 0 move, which goes to abs2 or by -rel.
    ''' </summary>
    Private Sub cmd_GO_DOWN_1_Click(ByVal eventSender As Object, ByVal eventArgs As EventArgs) Handles cmd_GO_DOWN_1.Click

        Next_Card_1.Enabled = False
        Next_Axis_1.Enabled = False
        Frame6.Enabled = False
        cmd_GO_UP_1.Enabled = False
        cmd_GO_DOWN_1.Enabled = False
        cbo_Operation_Mode.Enabled = False
        Save_Config.Enabled = False
        Close_Renamed.Enabled = False
        Me.stratmove(0, 0)
    End Sub
    ''' <summary>
    ''' Side 2 version of GO DOWN: locks side 2's controls plus the shared ones, then calls
    ''' stratmove(1, 0).
    ''' </summary>
    Private Sub cmd_GO_DOWN_2_Click(ByVal eventSender As Object, ByVal eventArgs As EventArgs) Handles cmd_GO_DOWN_2.Click

        Next_Card_2.Enabled = False
        Next_Axis_2.Enabled = False
        Frame8.Enabled = False
        cmd_GO_UP_2.Enabled = False
        cmd_GO_DOWN_2.Enabled = False
        cbo_Operation_Mode.Enabled = False
        Save_Config.Enabled = False
        Close_Renamed.Enabled = False
        Me.stratmove(1, 0)
    End Sub
    Private Sub cmd_STOP_2_Click(ByVal eventSender As Object, ByVal eventArgs As EventArgs) Handles cmd_STOP_2.Click

        ' Mirror of STOP 1 for side 2: clears side 2's lock and repeat flag, stops
        ' intChoiceAxisNo2, then unlocks side 2's controls.
        in_move(1) = 0
        Thread1_go = 0
        If B_8164_motion_done(intChoiceAxisNo2) = 14 Then
            B_8164_emg_stop(intChoiceAxisNo2)
        Else
            B_8164_sd_stop(intChoiceAxisNo2, Single_axis_move_time_dec(intChoiceAxisNo2))
        End If
        Next_Card_2.Enabled = True
        If cbo_Operation_Mode.SelectedIndex = 0 Then Next_Axis_2.Enabled = True
        Frame8.Enabled = True
        cmd_GO_UP_2.Enabled = True
        cmd_GO_DOWN_2.Enabled = True
        cbo_Operation_Mode.Enabled = True
        ' Save and Close return only when side 1's frame is enabled, so a side still running keeps
        ' them locked.
        If Frame6.Enabled Then
            Save_Config.Enabled = True
            Close_Renamed.Enabled = True
        End If

    End Sub
    ''' <summary>
    ''' Side 2 version of GO UP: locks side 2's controls and the shared ones, then calls
    ''' stratmove(1, 1).
    ''' </summary>
    Private Sub cmd_GO_UP_2_Click(ByVal eventSender As Object, ByVal eventArgs As EventArgs) Handles cmd_GO_UP_2.Click

        Next_Card_2.Enabled = False
        Next_Axis_2.Enabled = False
        Frame8.Enabled = False
        cmd_GO_UP_2.Enabled = False
        cmd_GO_DOWN_2.Enabled = False
        cbo_Operation_Mode.Enabled = False
        Save_Config.Enabled = False
        Close_Renamed.Enabled = False
        Me.stratmove(1, 1)
    End Sub
    Private Sub Next_Card_2_Click(ByVal eventSender As Object, ByVal eventArgs As EventArgs) Handles Next_Card_2.Click
        If DefInstance.IsLoaded = False Then Exit Sub

        ' Same pattern as Next_Axis_2 but steps the card through NextChoiceCardNo. It takes a
        ' second step if the result matches side 1's card and axis.
        para_flag = 1
        intChoiceCardNo = intChoiceCardNo2
        intChoiceAxisNo = intChoiceAxisNo2
        Call NextChoiceCardNo(CARDS_PCI_8164_Status) '选择下一个可用的卡

        If intChoiceCardNo1 = intChoiceCardNo And intChoiceAxisNo1 = intChoiceAxisNo Then
            Call NextChoiceCardNo(CARDS_PCI_8164_Status)
        End If
        intChoiceCardNo2 = intChoiceCardNo
        intChoiceAxisNo2 = intChoiceAxisNo
        DisplayData()
        para_flag = 0
    End Sub
    Private Sub frmtwoaxesoperate_Load(ByVal eventSender As Object, ByVal eventArgs As EventArgs) Handles MyBase.Load
        ' Makes this shown form the default instance before any handler reads DefInstance.
        DefInstance = Me

        ' Both side combos start at index 1 (relative moves) and the shared combo starts at index
        ' 0 (single-axis mode).
        cbo_Operation_Mode_1.SelectedIndex = 1
        cbo_Operation_Mode_2.SelectedIndex = 1
        cbo_Operation_Mode.SelectedIndex = 0
        ' Both sides default to the first two axes of the last card, counting four axes per card.
        ' For example, if MAX_CARDS_PCI_8164 were 2, both would use card 1, and the axes would be
        ' 4 and 5.
        intChoiceCardNo1 = MAX_CARDS_PCI_8164 - 1
        intChoiceAxisNo1 = (MAX_CARDS_PCI_8164 - 1) * 4
        intChoiceCardNo2 = MAX_CARDS_PCI_8164 - 1
        intChoiceAxisNo2 = (MAX_CARDS_PCI_8164 - 1) * 4 + 1
        ' The configuration is loaded after the default axes are set and before DisplayData fills
        ' the controls. para_flag stays 1 until the chart is scaled.
        Load_Config64()
        para_flag = 1
        DisplayData()
        ' The chart range follows the larger of the two maximum velocity texts, and a tie uses
        ' side 2. The CType conversion throws if either text is not numeric.
        If CType(Maximum_Velocity_1.Text, Double) > CType(Maximum_Velocity_2.Text, Double) Then
            DChartMaxMin(Single_axis_move_speed_max(intChoiceAxisNo1))
        Else
            DChartMaxMin(Single_axis_move_speed_max(intChoiceAxisNo2))
        End If
        para_flag = 0
        ' The worker threads start only after the display and chart are set up. IsLoaded is
        ' set last, so selection clicks are ignored until then.
        Thread_0.Start()
        ' A Thread object can be started only once, so this relies on Load running once per form
        ' instance.
        Thread_1.Start()
        DefInstance.IsLoaded = True
    End Sub
    ''' <summary>
    ''' Index picks the side (0 or 1) and plus picks the direction: 1 moves to abs1 or by +rel, and
    ''' 0 moves to abs2 or by -rel. Both arguments are ByRef but are only read. Nothing is started
    ''' if a combo holds an index other than 0 or 1.
    ''' </summary>
    Sub stratmove(ByRef Index As Integer, ByRef plus As Integer)
        Dim abc As Double
        Dim neg_pos As Double
        Dim reg As Integer
        ' Single-axis mode: each side moves its own axis with that axis's own parameters and its
        ' own abs/rel combo.
        If cbo_Operation_Mode.SelectedIndex = 0 Then
            'single
            If Index = 0 Then
                intChoiceAxisNoa(Index) = intChoiceAxisNo1
                intSelectedIndexa(Index) = cbo_Operation_Mode_1.SelectedIndex
            Else
                intChoiceAxisNoa(Index) = intChoiceAxisNo2
                intSelectedIndexa(Index) = cbo_Operation_Mode_2.SelectedIndex
            End If
            ' Any nonzero motion_done result is treated as busy or not ready, and no move is
            ' started.
            If B_8164_motion_done(intChoiceAxisNoa(Index)) Then
                MsgBox("Axis is Not Ready or In moving")
                Exit Sub
            End If
            ' A side whose repeat lock is set refuses further GO clicks until its STOP clears the
            ' lock.
            If in_move(Index) Then
                MsgBox("In repreat mode moving")
                Exit Sub

            End If
            If plus = 1 Then
                ' Absolute mode (combo index 0): the target comes from abs1 here and from abs2 in
                ' the plus = 0 branch.
                If (intSelectedIndexa(Index) = 0) Then
                    If Single_axis_move_repeat_mode(intChoiceAxisNoa(Index)) = 0 Then
                        If (Single_axis_move_profile(intChoiceAxisNoa(Index)) = 0) Then
                            ' After starting, the direction is found by comparing the read-back
                            ' target with the current position. For example, target 1000 and
                            ' position 200 give 1, while equal values give -1.
                            B_8164_start_ta_move(intChoiceAxisNoa(Index), Single_axis_move_position_abs1(intChoiceAxisNoa(Index)), Single_axis_move_speed_min(intChoiceAxisNoa(Index)), Single_axis_move_speed_max(intChoiceAxisNoa(Index)), Single_axis_move_time_acc(intChoiceAxisNoa(Index)), Single_axis_move_time_dec(intChoiceAxisNoa(Index)))
                            Call B_8164_get_target_pos(intChoiceAxisNoa(Index), abc)
                            Call B_8164_get_position(intChoiceAxisNoa(Index), neg_pos)
                            If abc > neg_pos Then
                                move_direction(intChoiceAxisNoa(Index)) = 1  '速度向 p
                            Else
                                move_direction(intChoiceAxisNoa(Index)) = -1  '速度向 n
                            End If

                        Else
                            ' S-curve version of the same absolute move, with vsacc and vsdec
                            ' added. The direction is found the same way.
                            B_8164_start_sa_move(intChoiceAxisNoa(Index), Single_axis_move_position_abs1(intChoiceAxisNoa(Index)), Single_axis_move_speed_min(intChoiceAxisNoa(Index)), Single_axis_move_speed_max(intChoiceAxisNoa(Index)), Single_axis_move_time_acc(intChoiceAxisNoa(Index)), Single_axis_move_time_dec(intChoiceAxisNoa(Index)), Single_axis_move_s_vsacc(intChoiceAxisNoa(Index)), Single_axis_move_s_vsdec(intChoiceAxisNoa(Index)))
                            Call B_8164_get_target_pos(intChoiceAxisNoa(Index), abc)
                            Call B_8164_get_position(intChoiceAxisNoa(Index), neg_pos)
                            If abc > neg_pos Then
                                move_direction(intChoiceAxisNoa(Index)) = 1  '速度向 p
                            Else
                                move_direction(intChoiceAxisNoa(Index)) = -1  '速度向 n
                            End If

                        End If
                    Else  '  repeat mode = 1
                        ' The lock is cleared, the side's go flag and plus value are set, and then
                        ' the lock is set again. No move call is made on this path.
                        in_move(Index) = 0
                        If Index = 0 Then
                            Thread0_go = 1
                            Thread0_plus = plus
                        Else
                            Thread1_go = 1
                            Thread1_plus = plus
                        End If

                        in_move(Index) = 1

                    End If
                ElseIf (intSelectedIndexa(Index) = 1) Then
                    If Single_axis_move_repeat_mode(intChoiceAxisNoa(Index)) = 0 Then
                        If (Single_axis_move_profile(intChoiceAxisNoa(Index)) = 0) Then
                            B_8164_start_tr_move(intChoiceAxisNoa(Index), Single_axis_move_position_rel(intChoiceAxisNoa(Index)), Single_axis_move_speed_min(intChoiceAxisNoa(Index)), Single_axis_move_speed_max(intChoiceAxisNoa(Index)), Single_axis_move_time_acc(intChoiceAxisNoa(Index)), Single_axis_move_time_dec(intChoiceAxisNoa(Index)))
                            ' In relative mode the direction comes from the sign of rel, not from
                            ' read-back positions. A rel of 0 gives -1.
                            If Single_axis_move_position_rel(intChoiceAxisNoa(Index)) > 0 Then
                                move_direction(intChoiceAxisNoa(Index)) = 1  '速度向 p
                            Else
                                move_direction(intChoiceAxisNoa(Index)) = -1  '速度向 n
                            End If

                        Else
                            B_8164_start_sr_move(intChoiceAxisNoa(Index), Single_axis_move_position_rel(intChoiceAxisNoa(Index)), Single_axis_move_speed_min(intChoiceAxisNoa(Index)), Single_axis_move_speed_max(intChoiceAxisNoa(Index)), Single_axis_move_time_acc(intChoiceAxisNoa(Index)), Single_axis_move_time_dec(intChoiceAxisNoa(Index)), Single_axis_move_s_vsacc(intChoiceAxisNoa(Index)), Single_axis_move_s_vsdec(intChoiceAxisNoa(Index)))
                            If Single_axis_move_position_rel(intChoiceAxisNoa(Index)) > 0 Then
                                move_direction(intChoiceAxisNoa(Index)) = 1  '速度向 p
                            Else
                                move_direction(intChoiceAxisNoa(Index)) = -1  '速度向 n
                            End If

                        End If

                    Else ' repeat mode = 1
                        ' Repeat request for a relative GO UP: the same flag sequence as the
                        ' absolute branch, with plus = 1.
                        in_move(Index) = 0
                        If Index = 0 Then
                            Thread0_go = 1
                            Thread0_plus = plus
                        Else
                            Thread1_go = 1
                            Thread1_plus = plus
                        End If
                        in_move(Index) = 1

                    End If
                End If
            Else ' plus =0
                ' GO DOWN (plus = 0): the same branches as above, but with abs2 as the absolute
                ' target.
                If intSelectedIndexa(Index) = 0 Then
                    If Single_axis_move_repeat_mode(intChoiceAxisNoa(Index)) = 0 Then
                        If (Single_axis_move_profile(intChoiceAxisNoa(Index)) = 0) Then
                            B_8164_start_ta_move(intChoiceAxisNoa(Index), Single_axis_move_position_abs2(intChoiceAxisNoa(Index)), Single_axis_move_speed_min(intChoiceAxisNoa(Index)), Single_axis_move_speed_max(intChoiceAxisNoa(Index)), Single_axis_move_time_acc(intChoiceAxisNoa(Index)), Single_axis_move_time_dec(intChoiceAxisNoa(Index)))
                            Call B_8164_get_target_pos(intChoiceAxisNoa(Index), abc)
                            Call B_8164_get_position(intChoiceAxisNoa(Index), neg_pos)
                            If abc > neg_pos Then
                                move_direction(intChoiceAxisNoa(Index)) = 1  '速度向 p
                            Else
                                move_direction(intChoiceAxisNoa(Index)) = -1  '速度向 n
                            End If

                        Else
                            B_8164_start_sa_move(intChoiceAxisNoa(Index), Single_axis_move_position_abs2(intChoiceAxisNoa(Index)), Single_axis_move_speed_min(intChoiceAxisNoa(Index)), Single_axis_move_speed_max(intChoiceAxisNoa(Index)), Single_axis_move_time_acc(intChoiceAxisNoa(Index)), Single_axis_move_time_dec(intChoiceAxisNoa(Index)), Single_axis_move_s_vsacc(intChoiceAxisNoa(Index)), Single_axis_move_s_vsdec(intChoiceAxisNoa(Index)))
                            Call B_8164_get_target_pos(intChoiceAxisNoa(Index), abc)
                            Call B_8164_get_position(intChoiceAxisNoa(Index), neg_pos)
                            If abc > neg_pos Then
                                move_direction(intChoiceAxisNoa(Index)) = 1  '速度向 p
                            Else
                                move_direction(intChoiceAxisNoa(Index)) = -1  '速度向 n
                            End If

                        End If

                    Else  ' repeat mode =1
                        ' Repeat request for an absolute GO DOWN. Thread0_plus or Thread1_plus
                        ' records 0.
                        in_move(Index) = 0
                        If Index = 0 Then
                            Thread0_go = 1
                            Thread0_plus = plus
                        Else
                            Thread1_go = 1
                            Thread1_plus = plus
                        End If

                        in_move(Index) = 1

                    End If

                ElseIf intSelectedIndexa(Index) = 1 Then
                    If Single_axis_move_repeat_mode(intChoiceAxisNoa(Index)) = 0 Then
                        If (Single_axis_move_profile(intChoiceAxisNoa(Index)) = 0) Then
                            ' The relative distance is negated for GO DOWN, so the direction is
                            ' the opposite of rel's sign. For example, rel 250 moves by -250 with
                            ' direction -1, rel -250 moves by +250 with direction 1, and rel 0
                            ' gives 1.
                            B_8164_start_tr_move(intChoiceAxisNoa(Index), -1 * Single_axis_move_position_rel(intChoiceAxisNoa(Index)), Single_axis_move_speed_min(intChoiceAxisNoa(Index)), Single_axis_move_speed_max(intChoiceAxisNoa(Index)), Single_axis_move_time_acc(intChoiceAxisNoa(Index)), Single_axis_move_time_dec(intChoiceAxisNoa(Index)))
                            If Single_axis_move_position_rel(intChoiceAxisNoa(Index)) > 0 Then
                                move_direction(intChoiceAxisNoa(Index)) = -1  '速度向 n
                            Else
                                move_direction(intChoiceAxisNoa(Index)) = 1  '速度向 P
                            End If
                        Else
                            B_8164_start_sr_move(intChoiceAxisNoa(Index), -1 * Single_axis_move_position_rel(intChoiceAxisNoa(Index)), Single_axis_move_speed_min(intChoiceAxisNoa(Index)), Single_axis_move_speed_max(intChoiceAxisNoa(Index)), Single_axis_move_time_acc(intChoiceAxisNoa(Index)), Single_axis_move_time_dec(intChoiceAxisNoa(Index)), Single_axis_move_s_vsacc(intChoiceAxisNoa(Index)), Single_axis_move_s_vsdec(intChoiceAxisNoa(Index)))
                            If Single_axis_move_position_rel(intChoiceAxisNoa(Index)) > 0 Then
                                move_direction(intChoiceAxisNoa(Index)) = -1  '速度向 n
                            Else
                                move_direction(intChoiceAxisNoa(Index)) = 1  '速度向 P
                            End If

                        End If
                    Else ' repeat mode = 1

                        ' Repeat request for a relative GO DOWN. The repeat-mode check uses the
                        ' side's axis, as in every single-axis branch.
                        in_move(Index) = 0
                        If Index = 0 Then
                            Thread0_go = 1
                            Thread0_plus = plus
                        Else
                            Thread1_go = 1
                            Thread1_plus = plus
                        End If
                        in_move(Index) = 1
                    End If

                End If
            End If
        ElseIf cbo_Operation_Mode.SelectedIndex = 1 Then
            'double two axes move
            ' exit if any axis in moving
            If (B_8164_motion_done(intChoiceAxisNo1)) Then
                MsgBox("Axis" & intChoiceAxisNo1 & " is Not Ready or In moving")
                Exit Sub
            End If
            If (B_8164_motion_done(intChoiceAxisNo2)) Then
                MsgBox("Axis" & intChoiceAxisNo2 & " is Not Ready or In moving")
                Exit Sub
            End If
            ' Both axes must be idle before an xy move, but only the clicked side's repeat lock is
            ' checked. The repeat mode setting is not consulted in this mode.
            If in_move(Index) Then
                MsgBox("In repreat mode moving")
                Exit Sub
            End If
            ' The shared globals are set to side 1's choice. Card, abs/rel mode, profile, speeds
            ' and times all come from side 1's axis. Only the target positions and distances are
            ' read per axis.
            intChoiceCardNo = intChoiceCardNo1
            intChoiceAxisNo = intChoiceAxisNo1
            reg = cbo_Operation_Mode_1.SelectedIndex
            If plus = 1 Then
                If reg = 0 Then
                    If Single_axis_move_profile(intChoiceAxisNo) = 0 Then
                        ' A combined move on side 1's card. Each axis gets its own abs1 target,
                        ' and the xy call receives only axis 1's speed and time values.
                        B_8164_start_ta_move_xy(intChoiceCardNo, Single_axis_move_position_abs1(intChoiceAxisNo1), Single_axis_move_position_abs1(intChoiceAxisNo2), Single_axis_move_speed_min(intChoiceAxisNo), Single_axis_move_speed_max(intChoiceAxisNo), Single_axis_move_time_acc(intChoiceAxisNo), Single_axis_move_time_dec(intChoiceAxisNo))
                        ' The direction of each axis is found separately, by comparing its
                        ' read-back target with its current position.
                        Call B_8164_get_target_pos(intChoiceAxisNo1, abc)
                        Call B_8164_get_position(intChoiceAxisNo1, neg_pos)
                        If abc > neg_pos Then
                            move_direction(intChoiceAxisNo1) = 1  '速度向 p
                        Else
                            move_direction(intChoiceAxisNo1) = -1  '速度向 n
                        End If
                        Call B_8164_get_target_pos(intChoiceAxisNo2, abc)
                        Call B_8164_get_position(intChoiceAxisNo2, neg_pos)
                        If abc > neg_pos Then
                            move_direction(intChoiceAxisNo2) = 1  '速度向 p
                        Else
                            move_direction(intChoiceAxisNo2) = -1  '速度向 n
                        End If

                    Else
                        ' S-curve version of the combined absolute move, using side 1's axis for
                        ' vsacc and vsdec.
                        B_8164_start_sa_move_xy(intChoiceCardNo, Single_axis_move_position_abs1(intChoiceAxisNo1), Single_axis_move_position_abs1(intChoiceAxisNo2), Single_axis_move_speed_min(intChoiceAxisNo), Single_axis_move_speed_max(intChoiceAxisNo), Single_axis_move_time_acc(intChoiceAxisNo), Single_axis_move_time_dec(intChoiceAxisNo), Single_axis_move_s_vsacc(intChoiceAxisNo), Single_axis_move_s_vsdec(intChoiceAxisNo))
                        Call B_8164_get_target_pos(intChoiceAxisNo1, abc)
                        Call B_8164_get_position(intChoiceAxisNo1, neg_pos)
                        If abc > neg_pos Then
                            move_direction(intChoiceAxisNo1) = 1  '速度向 p
                        Else
                            move_direction(intChoiceAxisNo1) = -1  '速度向 n
                        End If
                        Call B_8164_get_target_pos(intChoiceAxisNo2, abc)
                        Call B_8164_get_position(intChoiceAxisNo2, neg_pos)
                        If abc > neg_pos Then
                            move_direction(intChoiceAxisNo2) = 1  '速度向 p
                        Else
                            move_direction(intChoiceAxisNo2) = -1  '速度向 n
                        End If
                    End If
                ElseIf reg = 1 Then
                    If Single_axis_move_profile(intChoiceAxisNo) = 0 Then
                        ' A combined relative move by each axis's own rel. Each axis's direction
                        ' is the sign of its rel, and 0 gives -1.
                        B_8164_start_tr_move_xy(intChoiceCardNo, Single_axis_move_position_rel(intChoiceAxisNo1), Single_axis_move_position_rel(intChoiceAxisNo2), Single_axis_move_speed_min(intChoiceAxisNo), Single_axis_move_speed_max(intChoiceAxisNo), Single_axis_move_time_acc(intChoiceAxisNo), Single_axis_move_time_dec(intChoiceAxisNo))

                        If Single_axis_move_position_rel(intChoiceAxisNo1) > 0 Then
                            move_direction(intChoiceAxisNo1) = 1  '速度向 p
                        Else
                            move_direction(intChoiceAxisNo1) = -1  '速度向 n
                        End If
                        If Single_axis_move_position_rel(intChoiceAxisNo2) > 0 Then
                            move_direction(intChoiceAxisNo2) = 1  '速度向 p
                        Else
                            move_direction(intChoiceAxisNo2) = -1  '速度向 n
                        End If

                    Else
                        ' S-curve version of the combined relative move. The direction rule is the
                        ' same as the T-curve branch above it.
                        B_8164_start_sr_move_xy(intChoiceCardNo, Single_axis_move_position_rel(intChoiceAxisNo1), Single_axis_move_position_rel(intChoiceAxisNo2), Single_axis_move_speed_min(intChoiceAxisNo), Single_axis_move_speed_max(intChoiceAxisNo), Single_axis_move_time_acc(intChoiceAxisNo), Single_axis_move_time_dec(intChoiceAxisNo), Single_axis_move_s_vsacc(intChoiceAxisNo), Single_axis_move_s_vsdec(intChoiceAxisNo))
                        If Single_axis_move_position_rel(intChoiceAxisNo1) > 0 Then
                            move_direction(intChoiceAxisNo1) = 1  '速度向 p
                        Else
                            move_direction(intChoiceAxisNo1) = -1  '速度向 n
                        End If
                        If Single_axis_move_position_rel(intChoiceAxisNo2) > 0 Then
                            move_direction(intChoiceAxisNo2) = 1  '速度向 p
                        Else
                            move_direction(intChoiceAxisNo2) = -1  '速度向 n
                        End If

                    End If
                End If
            Else  ' plus =0
                If reg = 0 Then
                    If Single_axis_move_profile(intChoiceAxisNo) = 0 Then
                        ' GO DOWN in xy mode: both axes move to their own abs2 targets with side
                        ' 1's speed and time parameters.
                        B_8164_start_ta_move_xy(intChoiceCardNo, Single_axis_move_position_abs2(intChoiceAxisNo1), Single_axis_move_position_abs2(intChoiceAxisNo2), Single_axis_move_speed_min(intChoiceAxisNo), Single_axis_move_speed_max(intChoiceAxisNo), Single_axis_move_time_acc(intChoiceAxisNo), Single_axis_move_time_dec(intChoiceAxisNo))
                        Call B_8164_get_target_pos(intChoiceAxisNo1, abc)
                        Call B_8164_get_position(intChoiceAxisNo1, neg_pos)
                        If abc > neg_pos Then
                            move_direction(intChoiceAxisNo1) = 1  '速度向 p
                        Else
                            move_direction(intChoiceAxisNo1) = -1  '速度向 n
                        End If
                        Call B_8164_get_target_pos(intChoiceAxisNo2, abc)
                        Call B_8164_get_position(intChoiceAxisNo2, neg_pos)
                        If abc > neg_pos Then
                            move_direction(intChoiceAxisNo2) = 1  '速度向 p
                        Else
                            move_direction(intChoiceAxisNo2) = -1  '速度向 n
                        End If
                    Else
                        ' S-curve version of the combined move to abs2. Directions are again read
                        ' back per axis.
                        B_8164_start_sa_move_xy(intChoiceCardNo, Single_axis_move_position_abs2(intChoiceAxisNo1), Single_axis_move_position_abs2(intChoiceAxisNo2), Single_axis_move_speed_min(intChoiceAxisNo), Single_axis_move_speed_max(intChoiceAxisNo), Single_axis_move_time_acc(intChoiceAxisNo), Single_axis_move_time_dec(intChoiceAxisNo), Single_axis_move_s_vsacc(intChoiceAxisNo), Single_axis_move_s_vsdec(intChoiceAxisNo))
                        Call B_8164_get_target_pos(intChoiceAxisNo1, abc)
                        Call B_8164_get_position(intChoiceAxisNo1, neg_pos)
                        If abc > neg_pos Then
                            move_direction(intChoiceAxisNo1) = 1  '速度向 p
                        Else
                            move_direction(intChoiceAxisNo1) = -1  '速度向 n
                        End If
                        Call B_8164_get_target_pos(intChoiceAxisNo2, abc)
                        Call B_8164_get_position(intChoiceAxisNo2, neg_pos)
                        If abc > neg_pos Then
                            move_direction(intChoiceAxisNo2) = 1  '速度向 p
                        Else
                            move_direction(intChoiceAxisNo2) = -1  '速度向 n
                        End If
                    End If
                ElseIf reg = 1 Then
                    If Single_axis_move_profile(intChoiceAxisNo) = 0 Then
                        ' Both relative distances are negated for GO DOWN, so each axis's
                        ' direction is the opposite of its rel's sign, and rel 0 gives 1.
                        B_8164_start_tr_move_xy(intChoiceCardNo, -1 * Single_axis_move_position_rel(intChoiceAxisNo1), -1 * Single_axis_move_position_rel(intChoiceAxisNo2), Single_axis_move_speed_min(intChoiceAxisNo), Single_axis_move_speed_max(intChoiceAxisNo), Single_axis_move_time_acc(intChoiceAxisNo), Single_axis_move_time_dec(intChoiceAxisNo))
                        If Single_axis_move_position_rel(intChoiceAxisNo1) > 0 Then
                            move_direction(intChoiceAxisNo1) = -1  '速度向 n
                        Else
                            move_direction(intChoiceAxisNo1) = 1  '速度向 P
                        End If
                        If Single_axis_move_position_rel(intChoiceAxisNo2) > 0 Then
                            move_direction(intChoiceAxisNo2) = -1  '速度向 n
                        Else
                            move_direction(intChoiceAxisNo2) = 1  '速度向 P
                        End If
                    Else
                        ' S-curve version of the negated combined relative move. The direction
                        ' assignments below follow the same inverted rule.
                        B_8164_start_sr_move_xy(intChoiceCardNo, -1 * Single_axis_move_position_rel(intChoiceAxisNo1), -1 * Single_axis_move_position_rel(intChoiceAxisNo2), Single_axis_move_speed_min(intChoiceAxisNo), Single_axis_move_speed_max(intChoiceAxisNo), Single_axis_move_time_acc(intChoiceAxisNo), Single_axis_move_time_dec(intChoiceAxisNo), Single_axis_move_s_vsacc(intChoiceAxisNo), Single_axis_move_s_vsdec(intChoiceAxisNo))
                        If Single_axis_move_position_rel(intChoiceAxisNo1) > 0 Then
                            move_direction(intChoiceAxisNo1) = -1  '速度向 n
                        Else
                            move_direction(intChoiceAxisNo1) = 1  '速度向 P
                        End If
                        If Single_axis_move_position_rel(intChoiceAxisNo2) > 0 Then
                            move_direction(intChoiceAxisNo2) = -1  '速度向 n
                        Else
                            move_direction(intChoiceAxisNo2) = 1  '速度向 P
                        End If
                    End If
                End If
            End If
        End If

    End Sub
End Class
