' Runs a four-axis jog window in which each axis panel can be moved up or down and stopped on its
' own. GO handlers lock that panel's controls and the shared ones, then call stratmove with a
' panel index and a direction (1 for up, 0 for down). STOP handlers clear the panel's in_move
' entry and thread flag, stop the axis, and unlock the panel. Save_Config and Close_Renamed unlock
' only once AllPanelsIdle reports that every frame is enabled again. Loading picks the default
' axes, loads the config, scales the chart and starts the four worker threads.
Option Strict Off
Option Explicit On
Imports Microsoft.VisualBasic.Compatibility
Imports System.Threading

Partial Friend Class fouraxisoperate64
    Inherits System.Windows.Forms.Form

    Public WithEvents cmd_GO_DOWN_1 As System.Windows.Forms.Button
    Public WithEvents cmd_GO_UP_1 As System.Windows.Forms.Button
    Public WithEvents cmd_GO_UP_2 As System.Windows.Forms.Button
    Public WithEvents cmd_GO_DOWN_2 As System.Windows.Forms.Button
    Public WithEvents cbo_Operation_Mode_1 As System.Windows.Forms.ComboBox
    Public WithEvents Maximum_Velocity_1 As System.Windows.Forms.TextBox
    Public WithEvents Frame6 As System.Windows.Forms.GroupBox
    Public WithEvents Close_Renamed As System.Windows.Forms.Button
    Public WithEvents Save_Config As System.Windows.Forms.Button
    Public WithEvents cbo_Operation_Mode As System.Windows.Forms.ComboBox
    Public WithEvents Next_Card_1 As System.Windows.Forms.Button
    Public WithEvents Maximum_Velocity_3 As System.Windows.Forms.TextBox

#Region "Upgrade Support "
    ''' <summary>
    ''' Creates the shared instance on first use, and again after it has been disposed.
    ''' m_InitializingDefInstance stays True only while that constructor runs. The setter replaces
    ''' the stored instance without checking it.
    ''' </summary>
    Public Shared Property DefInstance() As fouraxisoperate64
        Get
            If m_vb6FormDefInstance Is Nothing OrElse m_vb6FormDefInstance.IsDisposed Then
                m_InitializingDefInstance = True
                m_vb6FormDefInstance = New fouraxisoperate64
                m_InitializingDefInstance = False
            End If
            DefInstance = m_vb6FormDefInstance
        End Get
        Set(ByVal Value As fouraxisoperate64)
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
#End Region


    ''' <summary>
    ''' Disables this panel's controls before stratmove(0, 1) so the panel cannot be changed while
    ''' axis 1 jogs upward. The shared mode combo, Save_Config and Close_Renamed are disabled too.
    ''' </summary>
    Private Sub cmd_GO_UP_1_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmd_GO_UP_1.Click
        Next_Card_1.Enabled = False
        Next_Axis_1.Enabled = False
        Frame6.Enabled = False
        cmd_GO_UP_1.Enabled = False
        cmd_GO_DOWN_1.Enabled = False
        cbo_Operation_Mode.Enabled = False
        Save_Config.Enabled = False
        Close_Renamed.Enabled = False
        stratmove(0, 1)

    End Sub
    Private Sub cmd_STOP_1_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmd_STOP_1.Click

        ' Clears the move flags before stopping the hardware, so panel 0's worker stops treating
        ' the axis as moving.
        in_move(0) = False
        Thread0_go = 0
        ' When B_8164_motion_done returns 14 the axis gets B_8164_emg_stop. Any other status gets
        ' B_8164_sd_stop with that axis's own Single_axis_move_time_dec value.
        If B_8164_motion_done(intChoiceAxisNo1) = 14 Then
            Call B_8164_emg_stop(intChoiceAxisNo1)
        Else
            Call B_8164_sd_stop(intChoiceAxisNo1, Single_axis_move_time_dec(intChoiceAxisNo1))
        End If

        Next_Card_1.Enabled = True
        ' Next_Axis_1 comes back only when the shared mode is at index 0, which is the value Load
        ' sets. Next_Card_1 is always re-enabled.
        If cbo_Operation_Mode.SelectedIndex = 0 Then
            Next_Axis_1.Enabled = True
        End If
        Frame6.Enabled = True
        cmd_GO_UP_1.Enabled = True
        cmd_GO_DOWN_1.Enabled = True
        cbo_Operation_Mode.Enabled = True
        ' Another panel may still be moving, so saving and closing stay disabled until all four
        ' frames are enabled.
        If AllPanelsIdle() Then
            Save_Config.Enabled = True
            Close_Renamed.Enabled = True
        End If

    End Sub
    Private Sub cmd_GO_DOWN_1_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmd_GO_DOWN_1.Click
        Next_Card_1.Enabled = False
        Next_Axis_1.Enabled = False
        Frame6.Enabled = False
        cmd_GO_UP_1.Enabled = False
        cmd_GO_DOWN_1.Enabled = False
        cbo_Operation_Mode.Enabled = False
        Save_Config.Enabled = False
        Close_Renamed.Enabled = False
        ' Direction 0 means down. The disabled controls match the UP handler, so STOP restores the
        ' same set.
        stratmove(0, 0)
    End Sub
    Private Sub cmd_GO_DOWN_2_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmd_GO_DOWN_2.Click
        Next_Card_2.Enabled = False
        Next_Axis_2.Enabled = False
        Frame8.Enabled = False
        cmd_GO_UP_2.Enabled = False
        cmd_GO_DOWN_2.Enabled = False
        cbo_Operation_Mode.Enabled = False
        Save_Config.Enabled = False
        Close_Renamed.Enabled = False
        ' Panel index 1 selects the second axis slot, intChoiceAxisNo2, and the matching
        ' Thread1_go and in_move(1) entries.
        stratmove(1, 0)
    End Sub
    Private Sub cmd_STOP_2_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmd_STOP_2.Click

        in_move(1) = False
        Thread1_go = 0
        If B_8164_motion_done(intChoiceAxisNo2) = 14 Then
            Call B_8164_emg_stop(intChoiceAxisNo2)
        Else
            Call B_8164_sd_stop(intChoiceAxisNo2, Single_axis_move_time_dec(intChoiceAxisNo2))
        End If
        Next_Card_2.Enabled = True
        If cbo_Operation_Mode.SelectedIndex = 0 Then
            Next_Axis_2.Enabled = True
        End If
        Frame8.Enabled = True
        cmd_GO_UP_2.Enabled = True
        cmd_GO_DOWN_2.Enabled = True
        cbo_Operation_Mode.Enabled = True
        If AllPanelsIdle() Then
            Save_Config.Enabled = True
            Close_Renamed.Enabled = True
        End If
    End Sub
    Private Sub cmd_GO_UP_2_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmd_GO_UP_2.Click
        Next_Card_2.Enabled = False
        Next_Axis_2.Enabled = False
        Frame8.Enabled = False
        cmd_GO_UP_2.Enabled = False
        cmd_GO_DOWN_2.Enabled = False
        cbo_Operation_Mode.Enabled = False
        Save_Config.Enabled = False
        Close_Renamed.Enabled = False
        stratmove(1, 1)
    End Sub

    Private Sub frmtwoaxesoperate_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Load

        ' Each per-axis mode combo starts at index 1, while the shared operation mode starts at 0.
        cbo_Operation_Mode_1.SelectedIndex = 1
        cbo_Operation_Mode_2.SelectedIndex = 1
        cbo_Operation_Mode_3.SelectedIndex = 1
        cbo_Operation_Mode_4.SelectedIndex = 1
        cbo_Operation_Mode.SelectedIndex = 0
        ' Defaults all four panels to the last card and to its four consecutive axes. For example,
        ' if MAX_CARDS_PCI_8164 were 2, the axes would be 4, 5, 6 and 7.
        intChoiceCardNo1 = MAX_CARDS_PCI_8164 - 1
        intChoiceAxisNo1 = (MAX_CARDS_PCI_8164 - 1) * 4
        intChoiceCardNo2 = MAX_CARDS_PCI_8164 - 1
        intChoiceAxisNo2 = (MAX_CARDS_PCI_8164 - 1) * 4 + 1

        intChoiceCardNo3 = MAX_CARDS_PCI_8164 - 1
        intChoiceAxisNo3 = (MAX_CARDS_PCI_8164 - 1) * 4 + 2
        intChoiceCardNo4 = MAX_CARDS_PCI_8164 - 1
        intChoiceAxisNo4 = (MAX_CARDS_PCI_8164 - 1) * 4 + 3

        Load_Config64()
        ' para_flag is 1 only while the config is displayed and the chart is scaled, and it is
        ' cleared before the threads start.
        para_flag = 1
        Call DisplayData()



        ' Scales the chart to the axis with the largest Maximum_Velocity text, and the first such
        ' axis wins a tie. For example, values of 100, 100, 50 and 80 select axis 1. CDbl throws
        ' if any of the four boxes holds non-numeric text.
        If CDbl(Maximum_Velocity_1.Text) >= CDbl(Maximum_Velocity_2.Text) And CDbl(Maximum_Velocity_1.Text) >= CDbl(Maximum_Velocity_3.Text) And CDbl(Maximum_Velocity_1.Text) >= CDbl(Maximum_Velocity_4.Text) Then
            Call DChartMaxMin(Single_axis_move_speed_max(intChoiceAxisNo1))
        ElseIf CDbl(Maximum_Velocity_2.Text) >= CDbl(Maximum_Velocity_1.Text) And CDbl(Maximum_Velocity_2.Text) >= CDbl(Maximum_Velocity_3.Text) And CDbl(Maximum_Velocity_2.Text) >= CDbl(Maximum_Velocity_4.Text) Then
            Call DChartMaxMin(Single_axis_move_speed_max(intChoiceAxisNo2))
        ElseIf CDbl(Maximum_Velocity_3.Text) >= CDbl(Maximum_Velocity_1.Text) And CDbl(Maximum_Velocity_3.Text) >= CDbl(Maximum_Velocity_2.Text) And CDbl(Maximum_Velocity_3.Text) >= CDbl(Maximum_Velocity_4.Text) Then
            Call DChartMaxMin(Single_axis_move_speed_max(intChoiceAxisNo3))
        Else
            Call DChartMaxMin(Single_axis_move_speed_max(intChoiceAxisNo4))
        End If
        ' The threads start only after the config and axis choices above are set, because they
        ' read that shared state.
        para_flag = 0
        '开始工作线程
        Thread_0.Start()
        Thread_1.Start()
        Thread_2.Start()
        Thread_3.Start()
        ' Flags the default instance as loaded only after the worker threads have started.
        DefInstance.IsLoaded = True
    End Sub

    ' True once no panel moves: each panel's frame is disabled while its axis moves.
    Private Function AllPanelsIdle() As Boolean
        Return Frame6.Enabled And Frame8.Enabled And Frame10.Enabled And Frame12.Enabled
    End Function
End Class
