' Operates one PCI-8154 card's DB8152 functions from a form. The user picks a slave motion mode
' and a run mode, then starts or stops master ECAM or slave moves on the card indexed by
' intChoiceCardNo. A timer polls that card for I/O bits, positions, a two-trace chart and the
' status of the interrupt threads. Load reads the configuration and fills the display while
' para_flag is raised, starts five interrupt threads, and only then sets IsLoaded, which the
' button handlers and the timer test first. The shared flags DBoolean2go, timer1go and bolInRWData
' keep the timer from polling while a move is being started, a tick is running or the
' configuration is being saved.
Option Strict Off
Option Explicit On
Partial Friend Class DB8152Operate54
    Inherits System.Windows.Forms.Form
    Public WithEvents Get_Slave_Comm As System.Windows.Forms.TextBox
    Public WithEvents Get_Slave_Position As System.Windows.Forms.TextBox
    Public WithEvents Get_Master_Position As System.Windows.Forms.TextBox
    Public WithEvents DBoolean5 As AxBelbeLia.AxDBoolean
    Public WithEvents DBoolean6 As AxBelbeLia.AxDBoolean
    Public WithEvents Setup_Config As System.Windows.Forms.Button

    ''' <summary>
    ''' Creates the default instance lazily and again after the previous one is disposed, so a
    ''' closed form is replaced by a fresh one on the next access. m_InitializingDefInstance is True
    ''' only during the constructor call.
    ''' </summary>
    Public Overloads Shared Property DefInstance() As DB8152Operate54
        Get
            If m_vb6FormDefInstance Is Nothing OrElse m_vb6FormDefInstance.IsDisposed Then
                m_InitializingDefInstance = True
                m_vb6FormDefInstance = New DB8152Operate54()
                m_InitializingDefInstance = False
            End If
            DefInstance = m_vb6FormDefInstance
        End Get
        Set(ByVal Value As DB8152Operate54)
            ' Stores any value without checks; assigning Nothing makes the next Get build a new
            ' form.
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

    Private Sub DBoolean1_ButtonClick(ByVal sender As Object, ByVal e As AxBelbeLia._DDBooleanEvents_ButtonClickEvent) Handles DBoolean1.ButtonClick
        ' Handlers act only after Load has set IsLoaded to True. Closed and
        ' Close_Renamed_Click set it back to False.
        If DefInstance.IsLoaded = False Then Exit Sub
        ' i, j and k hold DBoolean1 buttons 0, 1 and 2, which the start handler treats as home,
        ' relative position and velocity.
        Dim i, j, k As Boolean
        ' para_flag is 1 while Load and Next_Card_Click repopulate controls, so state changes made
        ' by code leave the mode and the labels alone.
        If para_flag = 1 Then Exit Sub
        ' Only buttons 0 to 2 are mode buttons.
        If e.buttonNo > 2 Then Exit Sub
        i = DBoolean1.GetState(0)
        j = DBoolean1.GetState(1)
        k = DBoolean1.GetState(2)
        ' Exactly one state must be set for a change; with none or several set, the previous mode
        ' and labels stay. Home gives mode 2, relative gives 1 and velocity gives 0. For example,
        ' i True with j and k False stores 2 and relabels the play keys as Home Move.
        If i And (Not j) And (Not k) Then
            Play_Key2.Text = "Home Move-"
            Play_Key1.Text = "Home Move+"
            DB8152_Slave_Motion_Mode(intChoiceCardNo) = 2
        ElseIf (Not i) And j And (Not k) Then
            DB8152_Slave_Motion_Mode(intChoiceCardNo) = 1
            Play_Key2.Text = "Backward Move"
            Play_Key1.Text = "Forward Move"
        ElseIf (Not i) And (Not j) And k Then
            Play_Key2.Text = "Backward Move"
            Play_Key1.Text = "Forward Move"
            DB8152_Slave_Motion_Mode(intChoiceCardNo) = 0
        End If
    End Sub
    Private Sub DBoolean2_ButtonClick(ByVal sender As Object, ByVal e As AxBelbeLia._DDBooleanEvents_ButtonClickEvent) Handles DBoolean2.ButtonClick
        If DefInstance.IsLoaded = False Then Exit Sub
        ' DBoolean2go blocks re-entry and also makes Timer1_Tick skip its poll while a start is in
        ' progress. The Finally clears it on every path, including an exception from CInt.
        If DBoolean2go = False Then
            DBoolean2go = True
            Try
            ' Only buttons 0 and 1 are handled.
            If e.buttonNo > 1 Then
                DBoolean2go = False
                Exit Sub
            End If
            ' A released button clears in_move and re-enables the configuration and card-switching
            ' buttons without sending anything to the card.
            If e.state = 0 Then ' Exit
                in_move = 0
                Next_Card.Enabled = True
                Setup_Config.Enabled = True
                Save_Config.Enabled = True
                Set_ECAM_Tab_Bn.Enabled = True
                Set_Comp_data_Bn.Enabled = True
                Set_Master_Position_Bn.Enabled = True
                Set_Slave_Position_Bn.Enabled = True
                Set_Slave_Comm_Bn.Enabled = True
                DBoolean2go = False
                Exit Sub
            End If
            ' These buttons stay disabled for the whole run; releasing DBoolean2 or pressing
            ' DBoolean3 enables them again.
            Next_Card.Enabled = False
            Setup_Config.Enabled = False
            Save_Config.Enabled = False
            Set_ECAM_Tab_Bn.Enabled = False
            Set_Comp_data_Bn.Enabled = False
            Set_Master_Position_Bn.Enabled = False
            Set_Slave_Position_Bn.Enabled = False
            Set_Slave_Comm_Bn.Enabled = False
            intChoiceAxisNoa = intChoiceAxisNo
            ' Button 1 plays forward and button 0 falls to the Else branch. Both issue the same
            ' master ECAM calls, but the slave moves in the Else branch negate the velocity.
            If e.buttonNo = 1 Then  'Play
                ' DBoolean6 state 1 is master run mode and state 0 is slave run mode. While
                ' running, DBoolean6 switches to indicator mode in grey. The stop handler restores
                ' control mode and its blue colours.
                If DBoolean6.GetState(1) = 1 Then  ' Master Run Mode
                    DBoolean6.ControlMode = BelbeLia.enumCtrlMode.dbIndicator  ' Indicator Mode
                    DBoolean6.BackColor = System.Drawing.ColorTranslator.FromOle(&HC0C0C0)
                    DBoolean6.TopColor = System.Drawing.ColorTranslator.FromOle(&HC0C0C0)
                    ' DBoolean5 states are tested in the order 2, 1, 0 and pick the start_ecam
                    ' argument: state 2 passes 0, state 1 first writes SRST_Point as the start
                    ' position and passes 2, and state 0 passes 1.
                    If DBoolean5.GetState(2) = 1 Then   ' ECAM Mode
                        PCI_8154.B_8154_db52_start_ecam(intChoiceCardNo, 0)
                    ElseIf DBoolean5.GetState(1) = 1 Then
                        PCI_8154.B_8154_db52_set_start_position(intChoiceCardNo, SRST_Point.Text)
                        PCI_8154.B_8154_db52_start_ecam(intChoiceCardNo, 2)
                    ElseIf DBoolean5.GetState(0) = 1 Then
                        PCI_8154.B_8154_db52_start_ecam(intChoiceCardNo, 1)
                    Else
                        ' With no ECAM mode chosen, both DBoolean2 buttons are set back to 0 so
                        ' the play control does not stay pressed.
                        MsgBox("Press 'ECAM Mode' Button First")
                        DBoolean2.SetState(0, 0)
                        DBoolean2.SetState(1, 0)
                    End If
                ElseIf DBoolean6.GetState(0) = 1 Then  ' Slave1 Run Mode
                    DBoolean6.ControlMode = BelbeLia.enumCtrlMode.dbIndicator  ' Indicator Mode
                    DBoolean6.BackColor = System.Drawing.ColorTranslator.FromOle(&HC0C0C0)
                    DBoolean6.TopColor = System.Drawing.ColorTranslator.FromOle(&HC0C0C0)
                    If DBoolean1.GetState(2) = 1 Then   ' Slave Velocity Mode
                        ' CInt throws on text that is not numeric; the Try has no Catch, so the
                        ' exception leaves the handler after the Finally runs. Distance.Text is
                        ' converted implicitly because Option Strict is Off.
                        PCI_8154.B_8154_db52_slave_v_move(intChoiceCardNo, CInt(Velocity.Text))
                    ElseIf DBoolean1.GetState(1) = 1 Then ' Slave Relative Position Mode
                        PCI_8154.B_8154_db52_slave_r_move(intChoiceCardNo, Distance.Text, CInt(Velocity.Text))
                    ElseIf DBoolean1.GetState(0) = 1 Then
                        PCI_8154.B_8154_db52_slave_home_move(intChoiceCardNo, CInt(Velocity.Text))
                    Else
                        MsgBox("Press 'Slave Motion Mode' Button First")
                        DBoolean2.SetState(0, 0)
                        DBoolean2.SetState(1, 0)
                    End If
                Else
                    ' Neither run-mode state is set, so no card call is made and the play buttons
                    ' are reset.
                    MsgBox("Press 'Run Mode' Button First")
                    DBoolean2.SetState(0, 0)
                    DBoolean2.SetState(1, 0)
                End If
            Else  ' Reverse
                If DBoolean6.GetState(1) = 1 Then  ' Master Run Mode
                    DBoolean6.ControlMode = BelbeLia.enumCtrlMode.dbIndicator  ' Indicator Mode
                    DBoolean6.BackColor = System.Drawing.ColorTranslator.FromOle(&HC0C0C0)
                    DBoolean6.TopColor = System.Drawing.ColorTranslator.FromOle(&HC0C0C0)
                    If DBoolean5.GetState(2) = 1 Then   ' ECAM Mode
                        PCI_8154.B_8154_db52_start_ecam(intChoiceCardNo, 0)
                    ElseIf DBoolean5.GetState(1) = 1 Then
                        PCI_8154.B_8154_db52_set_start_position(intChoiceCardNo, SRST_Point.Text)
                        PCI_8154.B_8154_db52_start_ecam(intChoiceCardNo, 2)
                    ElseIf DBoolean5.GetState(0) = 1 Then
                        PCI_8154.B_8154_db52_start_ecam(intChoiceCardNo, 1)
                    Else
                        MsgBox("Press 'ECAM Mode' Button First")
                        DBoolean2.SetState(0, 0)
                        DBoolean2.SetState(1, 0)
                    End If
                ElseIf DBoolean6.GetState(0) = 1 Then  ' Slave1 Run Mode
                    DBoolean6.ControlMode = BelbeLia.enumCtrlMode.dbIndicator  ' Indicator Mode
                    DBoolean6.BackColor = System.Drawing.ColorTranslator.FromOle(&HC0C0C0)
                    DBoolean6.TopColor = System.Drawing.ColorTranslator.FromOle(&HC0C0C0)
                    If DBoolean1.GetState(2) = 1 Then   ' Slave Velocity Mode
                        ' Reverse only negates the velocity. For example, Velocity "500" is sent
                        ' as -500, and Distance is passed unchanged for the relative move.
                        PCI_8154.B_8154_db52_slave_v_move(intChoiceCardNo, -1 * CInt(Velocity.Text))
                    ElseIf DBoolean1.GetState(1) = 1 Then ' Slave Relative Position Mode
                        PCI_8154.B_8154_db52_slave_r_move(intChoiceCardNo, Distance.Text, -1 * CInt(Velocity.Text))
                    ElseIf DBoolean1.GetState(0) = 1 Then
                        PCI_8154.B_8154_db52_slave_home_move(intChoiceCardNo, -1 * CInt(Velocity.Text))
                    Else
                        MsgBox("Press 'Slave Motion Mode' Button First")
                        DBoolean2.SetState(0, 0)
                        DBoolean2.SetState(1, 0)
                    End If
                Else
                    MsgBox("Press 'Run Mode' Button First")
                    DBoolean2.SetState(0, 0)
                    DBoolean2.SetState(1, 0)
                End If
            End If
            Finally
                DBoolean2go = False
            End Try
        End If
    End Sub

    Private Sub DB8152Operate54_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Load
        ' Starts on the last card index before reading the configuration for display.
        intChoiceCardNo = MAX_CARDS_PCI_8154 - 1
        Call Load_Config54()
        ' Raising para_flag keeps DBoolean1_ButtonClick from reacting while DisplayData sets the
        ' controls.
        para_flag = 1
        DisplayData()
        DChart1.ClearPlots()
        ' The chart's Y axis is fixed from 0 to 100000 for both traces plotted by Timer1_Tick.
        DChart1.YAxis.Maximum = 100000
        DChart1.YAxis.Minimum = 0
        para_flag = 0
        ' The five waiting threads are started once here; Closed aborts all of them.
        Thread_normal1_int.Start() 'Normal Command In position
        Thread_normal2_int.Start() ' Normal Command Master Move done
        Thread_normal3_int.Start() ' Normal Command Slave Move done
        Thread_normal4_int.Start() ' Normal Command Slave End
        Thread_error_int.Start() ' Error end (NL, SL, ELN, ELP, EMG)
        ' Set last so the handlers and the timer stay idle until setup has finished.
        DefInstance.IsLoaded = True
    End Sub

    Private Sub DB8152Operate54_Closed(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Me.Closed
        ' The card gets an emergency stop before it is closed. The 100 ms pause comes between
        ' closing the card and aborting the threads started in Load.
        PCI_8154.B_8154_db52_emg_stop(intChoiceCardNo)
        PCI_8154.B_8154_db52_close(intChoiceCardNo)
        System.Threading.Thread.Sleep(100)
        Thread_normal1_int.Abort()
        Thread_normal2_int.Abort()
        Thread_normal3_int.Abort()
        Thread_normal4_int.Abort()
        Thread_error_int.Abort()
        bolDB8152Operate54a = False
        DefInstance.IsLoaded = False
    End Sub

    ''' <summary>
    ''' Runs only for card type "PCI-8154" after the form has loaded.
    ''' </summary>
    Private Sub Timer1_Tick(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Timer1.Tick
        Dim posi As Integer
        Dim arr() As Double
        ' Any runtime error jumps to abc, which clears timer1go so one failed tick cannot block
        ' later ticks.
        On Error GoTo abc
        If ChoiceCardType = "PCI-8154" Then
            If DefInstance.IsLoaded = False Then Exit Sub
            ' Skips the poll while Save_Config_Click is writing the configuration.
            If bolInRWData = True Then
                Exit Sub
            End If
            ' timer1go stops overlapping ticks, and DBoolean2go skips the poll while a start
            ' command is being sent.
            If timer1go = False And DBoolean2go = False Then
                timer1go = True
                Call PCI_8154.B_8154_db52_get_io_status(intChoiceCardNo, io_sts)
                ' Bit 0 (value 1) goes to indicator 14 and so on, down to bit 14 (value 16384) on
                ' indicator 0. The masked value is passed as it is: for io_sts = 6, indicator 13
                ' gets 2 and indicator 12 gets 4, while any clear bit gives 0.
                DBoolean4.SetState(14, 1 And io_sts)  ' EL- limit
                DBoolean4.SetState(13, 2 And io_sts)  ' EL+ limit(Limit)
                DBoolean4.SetState(12, 4 And io_sts)  ' EL org limit
                DBoolean4.SetState(11, 8 And io_sts)  ' Z phase
                DBoolean4.SetState(10, 16 And io_sts)  ' IPOS
                DBoolean4.SetState(9, 32 And io_sts)  ' IPCS
                DBoolean4.SetState(8, 64 And io_sts)  ' ECS
                DBoolean4.SetState(7, 128 And io_sts)
                DBoolean4.SetState(6, 256 And io_sts)
                DBoolean4.SetState(5, 512 And io_sts)
                DBoolean4.SetState(4, 1024 And io_sts)
                DBoolean4.SetState(3, 2048 And io_sts)
                DBoolean4.SetState(2, 4096 And io_sts)
                DBoolean4.SetState(1, 8192 And io_sts)
                DBoolean4.SetState(0, 16384 And io_sts)
                ' arr(0) receives the command and arr(1) the slave position, so the chart gets one
                ' point on each of its two traces per tick.
                ReDim arr(1)
                Call PCI_8154.B_8154_db52_get_master_position(intChoiceCardNo, posi)
                Get_Master_Position.Text = Str(posi)
                Call PCI_8154.B_8154_db52_get_slave_position(intChoiceCardNo, posi)
                arr(1) = posi
                Get_Slave_Position.Text = Str(posi)
                Call PCI_8154.B_8154_db52_get_command(intChoiceCardNo, posi)
                arr(0) = posi
                Get_Slave_Comm.Text = Str(posi)
                DChart1.PlotCharts(arr, 2)
                ' Each retwait value drives one pair of lamps: 0 lights INT_B, 1000 lights
                ' neither, and any other value lights INT_E. Index 4 is Normal1, down to index 0
                ' for the error thread.
                If retwait_Normal1_interrupt = 0 Then
                    INT_B.SetState(4, 1)
                    INT_E.SetState(4, 0)
                ElseIf retwait_Normal1_interrupt = 1000 Then
                    INT_B.SetState(4, 0)
                    INT_E.SetState(4, 0)
                Else
                    INT_B.SetState(4, 0)
                    INT_E.SetState(4, 1)
                End If
                If retwait_Normal2_interrupt = 0 Then
                    INT_B.SetState(3, 1)
                    INT_E.SetState(3, 0)
                ElseIf retwait_Normal2_interrupt = 1000 Then
                    INT_B.SetState(3, 0)
                    INT_E.SetState(3, 0)
                Else
                    INT_B.SetState(3, 0)
                    INT_E.SetState(3, 1)
                End If
                If retwait_Normal3_interrupt = 0 Then
                    INT_B.SetState(2, 1)
                    INT_E.SetState(2, 0)
                ElseIf retwait_Normal3_interrupt = 1000 Then
                    INT_B.SetState(2, 0)
                    INT_E.SetState(2, 0)
                Else
                    INT_B.SetState(2, 0)
                    INT_E.SetState(2, 1)
                End If
                If retwait_Normal4_interrupt = 0 Then
                    INT_B.SetState(1, 1)
                    INT_E.SetState(1, 0)
                ElseIf retwait_Normal4_interrupt = 1000 Then
                    INT_B.SetState(1, 0)
                    INT_E.SetState(1, 0)
                Else
                    INT_B.SetState(1, 0)
                    INT_E.SetState(1, 1)
                End If
                If retwait_Error_interrupt = 0 Then
                    INT_B.SetState(0, 1)
                    INT_E.SetState(0, 0)
                ElseIf retwait_Error_interrupt = 1000 Then
                    INT_B.SetState(0, 0)
                    INT_E.SetState(0, 0)
                Else
                    INT_B.SetState(0, 0)
                    INT_E.SetState(0, 1)
                End If
                ' INT_S shows whether each thread's wait flag is set, using the same index order
                ' as INT_B and INT_E.
                If bolwait_Normal1_interrupt = True Then
                    INT_S.SetState(4, 1)
                Else
                    INT_S.SetState(4, 0)
                End If
                If bolwait_Normal2_interrupt = True Then
                    INT_S.SetState(3, 1)
                Else
                    INT_S.SetState(3, 0)
                End If
                If bolwait_Normal3_interrupt = True Then
                    INT_S.SetState(2, 1)
                Else
                    INT_S.SetState(2, 0)
                End If
                If bolwait_Normal4_interrupt = True Then
                    INT_S.SetState(1, 1)
                Else
                    INT_S.SetState(1, 0)
                End If
                If bolwait_Error_interrupt = True Then
                    INT_S.SetState(0, 1)
                Else
                    INT_S.SetState(0, 0)
                End If
                ' timer1go is cleared only on this path; errors clear it at abc.
                timer1go = False
            End If
        End If
        ' Keeps the normal path out of the error handler.
        Exit Sub
abc:
        timer1go = False
    End Sub

    Private Sub DBoolean3_ButtonClick_1(ByVal sender As Object, ByVal e As AxBelbeLia._DDBooleanEvents_ButtonClickEvent) Handles DBoolean3.ButtonClick
        If DefInstance.IsLoaded = False Then Exit Sub
        ' Only a press (state 1) acts; a release does nothing. Control mode is restored on
        ' DBoolean6 so the run mode can be changed again.
        If e.state = 1 Then ' Stop Command
            DBoolean6.ControlMode = BelbeLia.enumCtrlMode.dbControl  ' Control Mode

            DBoolean6.BackColor = System.Drawing.ColorTranslator.FromOle(&HFF8000)
            DBoolean6.TopColor = System.Drawing.ColorTranslator.FromOle(&HFFC080)
            ' The master stop uses the same DBoolean5 argument mapping as the start, and it writes
            ' the SRST_Point start position again for state 1.
            If DBoolean6.GetState(1) = 1 Then  'Master run mode
                If (DBoolean5.GetState(2) = 1) Then   ' ECAM Mode
                    PCI_8154.B_8154_db52_stop_ecam(intChoiceCardNo, 0)
                ElseIf DBoolean5.GetState(1) = 1 Then
                    PCI_8154.B_8154_db52_set_start_position(intChoiceCardNo, SRST_Point.Text)
                    PCI_8154.B_8154_db52_stop_ecam(intChoiceCardNo, 2)
                ElseIf DBoolean5.GetState(0) = 1 Then
                    PCI_8154.B_8154_db52_stop_ecam(intChoiceCardNo, 1)
                Else
                    MsgBox("Press 'ECAM Mode' Button First")
                    DBoolean2.SetState(0, 0)
                    DBoolean2.SetState(1, 0)
                End If
            ElseIf DBoolean6.GetState(0) = 1 Then  ' Slave1 run mode
                ' All three slave modes send the same slave_stop; the checks only catch the case
                ' where no mode is selected.
                If DBoolean1.GetState(2) = 1 Then   ' V mode
                    PCI_8154.B_8154_db52_slave_stop(intChoiceCardNo)
                ElseIf DBoolean1.GetState(1) = 1 Then
                    PCI_8154.B_8154_db52_slave_stop(intChoiceCardNo)
                ElseIf DBoolean1.GetState(0) = 1 Then
                    PCI_8154.B_8154_db52_slave_stop(intChoiceCardNo)
                Else
                    MsgBox("Press 'Slave Motion Mode' Button First")
                    DBoolean2.SetState(0, 0)
                    DBoolean2.SetState(1, 0)
                End If
            Else
                ' With no run mode set, the card gets an emergency stop.
                PCI_8154.B_8154_db52_emg_stop(intChoiceCardNo)
                DBoolean2.SetState(0, 0)
                DBoolean2.SetState(1, 0)
            End If
            in_move = 0
            DBoolean2.SetState(0, 0)
            DBoolean2.SetState(1, 0)
            ' This sleep blocks the UI thread for 300 ms before the stop button pops back up and
            ' the disabled buttons are enabled again.
            System.Threading.Thread.Sleep(300)
            DBoolean3.SetState(0, 0)
            Next_Card.Enabled = True
            Setup_Config.Enabled = True
            Save_Config.Enabled = True
            Set_ECAM_Tab_Bn.Enabled = True
            Set_Comp_data_Bn.Enabled = True
            Set_Master_Position_Bn.Enabled = True
            Set_Slave_Position_Bn.Enabled = True
            Set_Slave_Comm_Bn.Enabled = True
        End If
    End Sub

    Private Sub Next_Card_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Next_Card.Click
        ' Clears the guard flags and in_move before switching, so a flag left set from the
        ' previous card cannot keep the timer or the start handler idle.
        timer1go = False
        DBoolean2go = False
        in_move = 0
        para_flag = 1
        ' Moves intChoiceCardNo to another card based on CARDS_PCI_8154_Status; the display is
        ' then refilled while para_flag is raised.
        NextChoiceCardNo(CARDS_PCI_8154_Status)
        DisplayData()
        DisplayCardInfo()
        para_flag = 0
    End Sub

    Private Sub Save_Config_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Save_Config.Click
        ' While bolInRWData is True, Timer1_Tick skips polling. Because MsgBox blocks before the
        ' flag is cleared, polling stays off until the message is dismissed.
        bolInRWData = True
        Save_Config54()
        MsgBox("Save to " & WinDir & "\8154.ini & 8154MC.ini")
        bolInRWData = False
    End Sub

    ''' <summary>
    ''' Clears the loaded flags before Close, so handlers and timer ticks raised during closing exit
    ''' early; the Closed handler stops the card and aborts the threads.
    ''' </summary>
    Private Sub Close_Renamed_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        bolDB8152Operate54a = False
        DefInstance.IsLoaded = False
        Me.Close()
        in_move = 0
    End Sub

End Class
