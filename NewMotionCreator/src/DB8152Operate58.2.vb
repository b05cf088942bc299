' Runs an operator panel for the slave axis of the card selected in intChoiceCardNo and shows that
' axis's live state. Load reads the saved configuration, starts the five interrupt threads and
' only then sets IsLoaded, which every handler checks first. The start and stop handlers read
' three selector controls: DBoolean6 picks ECAM or slave-motion mode, and DBoolean5 or DBoolean1
' picks the sub-mode. Timer1 polls I/O, positions and interrupt status onto indicators and a
' chart. Two shared flags keep these apart: DBoolean2go is held while a start runs, and
' bolInRWData is held while the configuration is saved, and Timer1 skips its tick while either is
' set.
Option Explicit On
Imports VB = Microsoft.VisualBasic
Imports BelbeLia
Imports AxBelbeLia
Imports Microsoft.VisualBasic.Compatibility
Partial Friend Class DB8152Operate58
	Inherits System.Windows.Forms.Form


	''' <summary>
	''' Timer1 fills these three boxes with Str(), which puts a leading space before a non-negative
	''' value, so 500 shows as " 500".
	''' </summary>
	Public WithEvents Get_Slave_Comm As System.Windows.Forms.TextBox
	Public WithEvents Get_Slave_Position As System.Windows.Forms.TextBox
	Public WithEvents Get_Master_Position As System.Windows.Forms.TextBox
	Public WithEvents DBoolean5 As AxBelbeLia.AxDBoolean
	Public WithEvents DBoolean6 As AxBelbeLia.AxDBoolean
	Public WithEvents Setup_Config As System.Windows.Forms.Button

	''' <summary>
	''' Returns the one shared form and builds a new one when none exists or the last one was
	''' disposed. m_InitializingDefInstance stays True only while the constructor runs. The setter
	''' can replace the instance outright.
	''' </summary>
	Public Shared Property DefInstance() As DB8152Operate58
		Get
			If m_vb6FormDefInstance Is Nothing OrElse m_vb6FormDefInstance.IsDisposed Then
				m_InitializingDefInstance = True
				m_vb6FormDefInstance = New DB8152Operate58()
				m_InitializingDefInstance = False
			End If
			DefInstance = m_vb6FormDefInstance
		End Get
		Set
			m_vb6FormDefInstance = Value
		End Set
	End Property

    Public Property IsLoaded() As Boolean
        Get
            Return Me.m_IsLoaded
        End Get
        Set(ByVal value As Boolean)
            Me.m_IsLoaded = value
        End Set
    End Property

    Private Sub DBoolean1_ButtonClick(ByVal sender As System.Object, ByVal e As AxBelbeLia._DDBooleanEvents_ButtonClickEvent) Handles DBoolean1.ButtonClick
        ' Every handler does nothing until Load has finished and set IsLoaded to True.
        ' Closed sets it back to False.
        If Not DB8152Operate58.DefInstance.IsLoaded Then
            Exit Sub
        End If
        ' Only the three states 1,0,0, then 0,1,0, then 0,0,1 change anything. Any other mix, such
        ' as two buttons on, leaves the captions and the stored mode as they were.
        Dim bol1, bol2, bol3 As Boolean
        ' para_flag is 1 while Load or Next_Card fills the form, so button events raised then do
        ' not overwrite the stored mode.
        If para_flag = 1 Then
            Exit Sub
        End If
        If e.buttonNo > 2 Then
            Exit Sub
        End If
        ' Button 0 selects mode 2 with the home captions, button 1 selects mode 1 and button 2
        ' selects mode 0. The start handler reads the same buttons in the same order.
        bol1 = DBoolean1.GetState(0)
        bol2 = DBoolean1.GetState(1)
        bol3 = DBoolean1.GetState(2)
        If bol1 = True And bol2 = False And bol3 = False Then
            Play_Key2.Text = "Home Move-"
            Play_Key1.Text = "Home Move+"
            DB8152_Slave_Motion_Mode(intChoiceCardNo) = 2
        ElseIf bol1 = False And bol2 = True And bol3 = False Then
            DB8152_Slave_Motion_Mode(intChoiceCardNo) = 1
            Play_Key2.Text = "Backward Move"
            Play_Key1.Text = "Forward Move"
        ElseIf bol1 = False And bol2 = False And bol3 = True Then
            Play_Key2.Text = "Backward Move"
            Play_Key1.Text = "Forward Move"
            DB8152_Slave_Motion_Mode(intChoiceCardNo) = 0
        End If
    End Sub

    Private Sub DBoolean2_ButtonClick(ByVal sender As System.Object, ByVal e As AxBelbeLia._DDBooleanEvents_ButtonClickEvent) Handles DBoolean2.ButtonClick
        If Not DB8152Operate58.DefInstance.IsLoaded Then
            Exit Sub
        End If
        ' DBoolean2go stops this handler from running twice at once, and Timer1 also skips its
        ' tick while it is set. Every way out of this handler must clear it, including the early
        ' exits below.
        If DBoolean2go = True Then
            Exit Sub
        End If

        DBoolean2go = True
        If e.buttonNo > 1 Then
            DBoolean2go = False
            Exit Sub
        End If
        ' State 0 means the start button was released. Only the panel buttons are enabled again
        ' here; the run-mode lock on DBoolean6 is lifted only by the stop handler or by the Catch
        ' below.
        If e.state = 0 Then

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
        ' The configuration and card buttons stay disabled while the axis may be moving, until a
        ' release, a stop or a parse failure enables them again.
        Next_Card.Enabled = False
        Setup_Config.Enabled = False
        Save_Config.Enabled = False
        Set_ECAM_Tab_Bn.Enabled = False
        Set_Comp_data_Bn.Enabled = False
        Set_Master_Position_Bn.Enabled = False
        Set_Slave_Position_Bn.Enabled = False
        Set_Slave_Comm_Bn.Enabled = False

        ' CInt on Velocity, Distance or SRST_Point throws InvalidCastException for text that is
        ' not a number and OverflowException for out-of-range text. The Catch below then undoes
        ' the DBoolean6 lock that was set before the conversion ran.
        Try
        intChoiceAxisNoa = intChoiceAxisNo
        ' Button 1 drives the slave with the velocity as typed, and button 0 negates it. For
        ' example, a velocity of 2000 gives -2000. In ECAM mode both buttons make the same calls.
        If e.buttonNo = 1 Then
            If DBoolean6.GetState(1) = 1 Then
                ' Locks the run-mode selector until the stop handler restores dbControl and its
                ' colours.
                DBoolean6.ControlMode = BelbeLia.enumCtrlMode.dbIndicator
                DBoolean6.BackColor = System.Drawing.ColorTranslator.FromOle(12632256)
                DBoolean6.TopColor = System.Drawing.ColorTranslator.FromOle(12632256)

                ' DBoolean5 button 2 maps to ECAM argument 0 and button 0 maps to 1. Button 1
                ' first sets the start position from SRST_Point and then uses argument 2. The stop
                ' handler checks DBoolean5 in the same order.
                If DBoolean5.GetState(2) = 1 Then
                    B_8158_db52_start_ecam(intChoiceCardNo, 0)
                ElseIf DBoolean5.GetState(1) = 1 Then
                    B_8158_db52_set_start_position(intChoiceCardNo, CInt(SRST_Point.Text))
                    B_8158_db52_start_ecam(intChoiceCardNo, 2)
                ElseIf DBoolean5.GetState(0) = 1 Then
                    B_8158_db52_start_ecam(intChoiceCardNo, 1)
                Else
                    ' With no sub-mode chosen, both start buttons are released. The panel buttons
                    ' stay disabled and DBoolean6 stays locked.
                    MsgBox("Press 'ECAM Mode' Button First")
                    DBoolean2.SetState(0, 0)
                    DBoolean2.SetState(1, 0)
                End If

            ElseIf DBoolean6.GetState(0) = 1 Then
                DBoolean6.ControlMode = BelbeLia.enumCtrlMode.dbIndicator
                DBoolean6.BackColor = System.Drawing.ColorTranslator.FromOle(12632256)
                DBoolean6.TopColor = System.Drawing.ColorTranslator.FromOle(12632256)

                If DBoolean1.GetState(2) = 1 Then
                    B_8158_db52_slave_v_move(intChoiceCardNo, CInt(Velocity.Text))
                ElseIf DBoolean1.GetState(1) = 1 Then
                    B_8158_db52_slave_r_move(intChoiceCardNo, CInt(Distance.Text), CInt(Velocity.Text))
                ElseIf DBoolean1.GetState(0) = 1 Then
                    B_8158_db52_slave_home_move(intChoiceCardNo, CInt(Velocity.Text))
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
        Else
            If DBoolean6.GetState(1) = 1 Then
                DBoolean6.ControlMode = BelbeLia.enumCtrlMode.dbIndicator
                DBoolean6.BackColor = System.Drawing.ColorTranslator.FromOle(12632256)
                DBoolean6.TopColor = System.Drawing.ColorTranslator.FromOle(12632256)

                If DBoolean5.GetState(2) = 1 Then
                    B_8158_db52_start_ecam(intChoiceCardNo, 0)
                ElseIf DBoolean5.GetState(1) = 1 Then
                    B_8158_db52_set_start_position(intChoiceCardNo, CInt(SRST_Point.Text))
                    B_8158_db52_start_ecam(intChoiceCardNo, 2)
                ElseIf DBoolean5.GetState(0) = 1 Then
                    B_8158_db52_start_ecam(intChoiceCardNo, 1)
                Else
                    MsgBox("Press 'ECAM Mode' Button First")
                    DBoolean2.SetState(0, 0)
                    DBoolean2.SetState(1, 0)
                End If

            ElseIf DBoolean6.GetState(0) = 1 Then
                DBoolean6.ControlMode = BelbeLia.enumCtrlMode.dbIndicator
                DBoolean6.BackColor = System.Drawing.ColorTranslator.FromOle(12632256)
                DBoolean6.TopColor = System.Drawing.ColorTranslator.FromOle(12632256)

                If DBoolean1.GetState(2) = 1 Then
                    ' Only the velocity is negated for the relative move. The Distance value is
                    ' passed unchanged in both directions.
                    B_8158_db52_slave_v_move(intChoiceCardNo, -1 * CInt(Velocity.Text))
                ElseIf DBoolean1.GetState(1) = 1 Then
                    B_8158_db52_slave_r_move(intChoiceCardNo, CInt(Distance.Text), -1 * CInt(Velocity.Text))
                ElseIf DBoolean1.GetState(0) = 1 Then
                    B_8158_db52_slave_home_move(intChoiceCardNo, -1 * CInt(Velocity.Text))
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
        Catch ex As Exception When TypeOf ex Is InvalidCastException OrElse TypeOf ex Is OverflowException
            ' The colours and dbControl mode used here match those in the stop handler, so after a
            ' bad entry the selector looks and behaves as it does after a normal stop.
            MsgBox("Enter a number in each value box")
            DBoolean6.ControlMode = BelbeLia.enumCtrlMode.dbControl
            DBoolean6.BackColor = System.Drawing.ColorTranslator.FromOle(&HFF8080)
            DBoolean6.TopColor = System.Drawing.ColorTranslator.FromOle(&HFFC0C0)
            DBoolean2.SetState(0, 0)
            DBoolean2.SetState(1, 0)
            Next_Card.Enabled = True
            Setup_Config.Enabled = True
            Save_Config.Enabled = True
            Set_ECAM_Tab_Bn.Enabled = True
            Set_Comp_data_Bn.Enabled = True
            Set_Master_Position_Bn.Enabled = True
            Set_Slave_Position_Bn.Enabled = True
            Set_Slave_Comm_Bn.Enabled = True
        End Try

        DBoolean2go = False
    End Sub




    Private Sub DB8152Operate58_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Load
        ' The panel starts on the highest card index, one less than MAX_CARDS_PCI_8158. Next_Card
        ' moves on from there.
        intChoiceCardNo = MAX_CARDS_PCI_8158 - 1

        ' The configuration is loaded before DisplayData so that the form shows the values just
        ' read, and para_flag keeps DBoolean1 events quiet while it does so.
        Load_Config58()

        para_flag = 1

        DisplayData()

        DChart1.ClearPlots()
        DChart1.YAxis.Maximum = 100000
        DChart1.YAxis.Minimum = 0
        para_flag = 0

        ' The interrupt threads are started before IsLoaded is set. Their retwait_ and bolwait_
        ' results are read by Timer1 only after that flag is True.
        Thread_normal1_int.Start()
        Thread_normal2_int.Start()
        Thread_normal3_int.Start()
        Thread_normal4_int.Start()
        Thread_error_int.Start()

        DefInstance.IsLoaded = True

    End Sub
    Private Sub DB8152Operate58_Closed(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Me.Closed
        ' The card is stopped and closed before the interrupt threads are aborted, with a 100 ms
        ' pause in between.
        B_8158_db52_emg_stop(intChoiceCardNo)
        B_8158_db52_close(intChoiceCardNo)
        System.Threading.Thread.Sleep(100)
        Thread_normal1_int.Abort()
        Thread_normal2_int.Abort()
        Thread_normal3_int.Abort()
        Thread_normal4_int.Abort()
        Thread_error_int.Abort()

        bolDB8152Operate58a = False
        DefInstance.IsLoaded = False
    End Sub
    Private Sub Timer1_Tick(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Timer1.Tick

        ' If any call in the tick fails, the handler clears timer1go, so one failed tick does not
        ' block all later ones.
        On Error GoTo ErrorHandler

        If ChoiceCardType <> "PCI-8158" Then
            Exit Sub
        End If
        If Not DB8152Operate58.DefInstance.IsLoaded Then
            Exit Sub
        End If
        Dim retCommand, retPosition, retMasterPosition As Int32
        Dim ChartPoint As Object
        If bolInRWData Then
            Exit Sub
        End If
        ' timer1go stops ticks from overlapping. The tick also waits while the start handler is
        ' running.
        If timer1go Or DBoolean2go = True Then
            Exit Sub
        End If

        timer1go = True
        Dim m_io_sts As Short

        ' io_sts is passed in through a Short local and copied back out after the call.
        m_io_sts = io_sts
        B_8158_db52_get_io_status(intChoiceCardNo, m_io_sts)
        io_sts = m_io_sts
        ' Bit k of io_sts is shown on DBoolean4 index 14-k. The value passed is the masked bit
        ' itself, not 1. For example, io_sts = 5 gives 1 at index 14, 4 at index 12 and 0
        ' everywhere else.
        DBoolean4.SetState(14, 1 And io_sts)
        DBoolean4.SetState(13, 2 And io_sts)
        DBoolean4.SetState(12, 4 And io_sts)
        DBoolean4.SetState(11, 8 And io_sts)
        DBoolean4.SetState(10, 16 And io_sts)
        DBoolean4.SetState(9, 32 And io_sts)
        DBoolean4.SetState(8, 64 And io_sts)
        DBoolean4.SetState(7, 128 And io_sts)
        DBoolean4.SetState(6, 256 And io_sts)
        DBoolean4.SetState(5, 512 And io_sts)
        DBoolean4.SetState(4, 1024 And io_sts)
        DBoolean4.SetState(3, 2048 And io_sts)
        DBoolean4.SetState(2, 4096 And io_sts)
        DBoolean4.SetState(1, 8192 And io_sts)
        DBoolean4.SetState(0, 16384 And io_sts)
        ' Series 0 of the chart is the command and series 1 is the slave position. Both are
        ' plotted together as one pair per tick.
        Dim Chart_points(1) As Double
        B_8158_db52_get_master_position(intChoiceCardNo, retMasterPosition)
        Get_Master_Position.Text = Str(retMasterPosition)

        B_8158_db52_get_slave_position(intChoiceCardNo, retPosition)
        Chart_points(1) = (retPosition)
        Get_Slave_Position.Text = Str(retPosition)

        B_8158_db52_get_command(intChoiceCardNo, retCommand)
        Chart_points(0) = (retCommand)
        Get_Slave_Comm.Text = Str(retCommand)

        ChartPoint = Chart_points
        DChart1.PlotCharts(ChartPoint, 2)


        ' For each interrupt slot, 0 lights INT_B, 1000 clears both INT_B and INT_E, and any other
        ' value lights INT_E. The slots map to indicator indices as Normal1 to 4, Normal2 to 3,
        ' Normal3 to 2, Normal4 to 1 and Error to 0.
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
        ' INT_S uses the same index order to show the bolwait_ flag of each interrupt thread.
        If bolwait_Normal1_interrupt Then
            INT_S.SetState(4, 1)
        Else
            INT_S.SetState(4, 0)
        End If
        If bolwait_Normal2_interrupt Then
            INT_S.SetState(3, 1)
        Else
            INT_S.SetState(3, 0)
        End If
        If bolwait_Normal3_interrupt Then
            INT_S.SetState(2, 1)
        Else
            INT_S.SetState(2, 0)
        End If
        If bolwait_Normal4_interrupt Then
            INT_S.SetState(1, 1)
        Else
            INT_S.SetState(1, 0)
        End If
        If bolwait_Error_interrupt Then
            INT_S.SetState(0, 1)
        Else
            INT_S.SetState(0, 0)
        End If

        timer1go = False

        Exit Sub
ErrorHandler:
        timer1go = False

    End Sub

    Private Sub DBoolean3_ButtonClick_1(ByVal sender As System.Object, ByVal e As AxBelbeLia._DDBooleanEvents_ButtonClickEvent) Handles DBoolean3.ButtonClick
        If Not DB8152Operate58.DefInstance.IsLoaded Then
            Exit Sub
        End If
        ' Only the press (state 1) acts; the release event is ignored.
        If e.state <> 1 Then
            Exit Sub
        End If

        ' Unlocks the run-mode selector that Start locked with dbIndicator.
        DBoolean6.ControlMode = BelbeLia.enumCtrlMode.dbControl
        DBoolean6.BackColor = System.Drawing.ColorTranslator.FromOle(&HFF8080)
        DBoolean6.TopColor = System.Drawing.ColorTranslator.FromOle(&HFFC0C0)

        ' The stop mirrors the start branches. ECAM is stopped with the same argument the start
        ' used, and the DBoolean5 button 1 case first sets the start position again from
        ' SRST_Point. In slave-motion mode, all three sub-modes use the same slave stop.
        If DBoolean6.GetState(1) = 1 Then

            If DBoolean5.GetState(2) = 1 Then
                B_8158_db52_stop_ecam(intChoiceCardNo, 0)
            ElseIf DBoolean5.GetState(1) = 1 Then
                B_8158_db52_set_start_position(intChoiceCardNo, CInt(SRST_Point.Text))
                B_8158_db52_stop_ecam(intChoiceCardNo, 2)
            ElseIf DBoolean5.GetState(0) = 1 Then
                B_8158_db52_stop_ecam(intChoiceCardNo, 1)
            Else
                MsgBox("Press 'ECAM Mode' Button First")
                DBoolean2.SetState(0, 0)
                DBoolean2.SetState(1, 0)
            End If

        ElseIf DBoolean6.GetState(0) = 1 Then

            If DBoolean1.GetState(2) = 1 Then
                B_8158_db52_slave_stop(intChoiceCardNo)
            ElseIf DBoolean1.GetState(1) = 1 Then
                B_8158_db52_slave_stop(intChoiceCardNo)
            ElseIf DBoolean1.GetState(0) = 1 Then
                B_8158_db52_slave_stop(intChoiceCardNo)
            Else
                MsgBox("Press 'Slave Motion Mode' Button First")
                DBoolean2.SetState(0, 0)
                DBoolean2.SetState(1, 0)
            End If
        Else
            ' With no run mode chosen, an emergency stop is issued instead.
            B_8158_db52_emg_stop(intChoiceCardNo)
            DBoolean2.SetState(0, 0)
            DBoolean2.SetState(1, 0)
        End If
        in_move = 0

        DBoolean2.SetState(0, 0)
        DBoolean2.SetState(1, 0)
        ' The sleep blocks the UI thread for 300 ms, so the stop button stays pressed for that
        ' time before it is released.
        Call System.Threading.Thread.Sleep(300)
        DBoolean3.SetState(0, 0)

        Next_Card.Enabled = True
        Setup_Config.Enabled = True
        Save_Config.Enabled = True
        Set_ECAM_Tab_Bn.Enabled = True
        Set_Comp_data_Bn.Enabled = True
        Set_Master_Position_Bn.Enabled = True
        Set_Slave_Position_Bn.Enabled = True
        Set_Slave_Comm_Bn.Enabled = True


    End Sub

    Private Sub Next_Card_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Next_Card.Click
        ' The guard flags and in_move are cleared before switching cards, so the new card's
        ' display is not skipped by a flag left set on the old one.
        timer1go = False
        DBoolean2go = False
        in_move = 0
        ' para_flag brackets the card switch, so DBoolean1 events raised while DisplayData refills
        ' the form are ignored.
        para_flag = 1

        NextChoiceCardNo(CARDS_PCI_8158_Status)
        DisplayData()
        DisplayCardInfo()
        para_flag = 0

    End Sub
    Private Sub Save_Config_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Save_Config.Click
        ' bolInRWData pauses Timer1 polling while the files are written. It is cleared only after
        ' the message box closes, so polling also stays paused while the box is open.
        bolInRWData = True
        Save_Config58()
        MsgBox("Save to " & WinDir & "\8158.ini & 8158MC.ini")

        bolInRWData = False
    End Sub

    Private Sub Close_Renamed_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        ' IsLoaded is cleared before Close runs, so any event raised during closing is ignored by
        ' the handlers.
        bolDB8152Operate58a = False
        DefInstance.IsLoaded = False
        Me.Close()
        in_move = 0
    End Sub
End Class
