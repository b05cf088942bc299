' A Windows Forms panel for running one axis of a motion-control card. A timer polls the selected
' card and axis and shows the results in indicator and text controls. It reads I/O status bits,
' speed, command, feedback and target positions, motion-done state, digital inputs and
' interrupt-wait results. Buttons stop a move, step to the next card or axis, save the
' configuration or close the panel. Shared flags order this work: timer1go stops the tick from
' re-entering itself, DBoolean2go and bolInRWData pause polling, and para_flag mutes input checks
' while fields are being refilled.
Option Strict Off
Option Explicit On

Imports VB = Microsoft.VisualBasic
Imports Microsoft.Win32
Partial Friend Class Operate58
	Inherits System.Windows.Forms.Form
	''' <summary>
	''' Set True for the whole configuration save, so the timer tick skips polling until the save
	''' message is dismissed.
	''' </summary>
	Private bolInRWData As Boolean
    ''' <summary>
    ''' Indexed by axis number; a value of 3 makes the tick show speed 0 instead of reading it from
    ''' the card.
    ''' </summary>
    Private Single_axis_move_mode() As Integer
    ''' <summary>
    ''' Held at 1 while a card or axis switch refills the fields, so Text6 changes made by that
    ''' refill are not validated.
    ''' </summary>
    Dim para_flag As Integer

    ''' <summary>
    ''' Reset to 0 by the stop button, the card and axis switches, and Close.
    ''' </summary>
    Dim in_move As Integer

    ''' <summary>
    ''' Re-entry guard for the tick; it is cleared at the end of the tick and in its error handler,
    ''' so a failed poll cannot block later ticks.
    ''' </summary>
    Dim timer1go As Boolean
    Dim DBoolean2go As Boolean

    ''' <summary>
    ''' Digital input word for the card; only bits 0 to 7 are shown.
    ''' </summary>
    Dim DI_Data As Integer

    ''' <summary>
    ''' Flags for whether a normal or error interrupt wait is active; the tick mirrors them on
    ''' INT_S.
    ''' </summary>
    Dim bolwait_Error_interrupt As Boolean
    Dim bolwait_Normal_interrupt As Boolean
    ''' <summary>
    ''' Wait results: 0 lights INT_B, 1000 clears both lamps, and any other value lights INT_E.
    ''' </summary>
    Dim retwait_Error_interrupt As Integer
    Dim retwait_Normal_interrupt As Integer
    Private components As System.ComponentModel.IContainer
    Private Shared m_vb6FormDefInstance As Operate58
    Private Shared m_InitializingDefInstance As Boolean
    Dim m_IsLoaded As Boolean = False
    ''' <summary>
    ''' An upper bound of 128 gives 129 elements, indexed 0 to 128.
    ''' </summary>
    Public move_direction(128) As Integer

    Public Shared Property DefInstance() As Operate58
        Get
            ' A closed form is disposed, so the next access builds a fresh instance rather than
            ' returning the dead one.
            If m_vb6FormDefInstance Is Nothing OrElse m_vb6FormDefInstance.IsDisposed Then
                m_InitializingDefInstance = True
                m_vb6FormDefInstance = New Operate58()
                m_InitializingDefInstance = False
            End If
            ' Assigning to the property name sets the getter's return value.
            DefInstance = m_vb6FormDefInstance
        End Get
        Set(ByVal Value As Operate58)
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

    Public WithEvents Show_Vel As System.Windows.Forms.TextBox
    Public WithEvents Text7 As System.Windows.Forms.TextBox
    Public WithEvents Text6 As System.Windows.Forms.TextBox
    Public WithEvents DBoolean3 As AxBelbeLia.AxDBoolean
    Public WithEvents DBoolean4 As AxBelbeLia.AxDBoolean
    Public WithEvents Next_Card As System.Windows.Forms.Button
    Public WithEvents Next_Axis As System.Windows.Forms.Button
    Public WithEvents Close_Renamed As System.Windows.Forms.Button
    Public WithEvents Save_Config As System.Windows.Forms.Button
    Public WithEvents Move_Delay As System.Windows.Forms.TextBox
    Public WithEvents S_Deceleration As System.Windows.Forms.TextBox
    Public WithEvents S_Acceleration As System.Windows.Forms.TextBox
    Public WithEvents Distance As System.Windows.Forms.TextBox
    Public WithEvents Text5_3 As System.Windows.Forms.TextBox
    Public WithEvents Text5_2 As System.Windows.Forms.TextBox

	Private Sub Text6_TextChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Text6.TextChanged
		Dim val_double As Double
        ' IsLoaded is True while the panel is open and is cleared by Close, so handlers
        ' return early once the form is closing.
        If DefInstance.IsLoaded = False Then
            Exit Sub
        End If
		' A conversion failure jumps to the message asking for a float.
		On Error GoTo ErrHandler 
  
		If para_flag = 1 Then Exit Sub
   
		' On the non-numeric path val_double is never assigned, so its default 0 is used; typing
		' "abc" turns the text into "0".
		If IsNumeric(Text6.Text) Then
			val_double = CDbl(Text6.Text)
		Else
			Text6.Text = CStr(val_double)
		End If
		Exit Sub
ErrHandler: 
		MsgBox("Float Number required ", 0, vbNullString)
	End Sub

	Private Sub Timer1_Tick(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Timer1.Tick
        Dim rets As Double
        Dim tmp_io_sts As Double

        Dim ret_cmd_pos As Integer
        On Error GoTo errhandle

        ' Polling runs only when ChoiceCardType matches this panel's card type string.
        If ChoiceCardType <> "PCI-8158" Then
            Exit Sub
        End If
 
        If DefInstance.IsLoaded = False Then
            Exit Sub
        End If


        If bolInRWData = True Then Exit Sub
 
        If timer1go = True Then Exit Sub
        If DBoolean2go = True Then Exit Sub
        timer1go = True

        ' io_sts bits are shown in reverse order: value 1 (bit 0) goes to lamp 14 and 16384 (bit
        ' 14) to lamp 0. The masked value is passed as is, so io_sts = 6 gives lamps 13 and 12 the
        ' values 2 and 4.
        B_8158_get_io_status(intChoiceAxisNo, io_sts)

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


        If Single_axis_move_mode(intChoiceAxisNo) <> 3 Then
            B_8158_get_current_speed(intChoiceAxisNo, tmp_io_sts)
        Else
            tmp_io_sts = 0
        End If
        Show_Vel.Text = Str(tmp_io_sts)

        B_8158_get_command(intChoiceAxisNo, ret_cmd_pos)
        Command_Position.Text = Str(ret_cmd_pos)

        B_8158_get_position(intChoiceAxisNo, rets)
        Text5_1.Text = Str(rets)
        ' Position error is command minus rounded feedback; command 1000 with feedback 998.6
        ' rounds to 999 and shows 1.
        Text5_2.Text = Str(ret_cmd_pos - CInt(rets))
        Dim ret As Double
        B_8158_get_target_pos(intChoiceAxisNo, ret)
        Text5_3.Text = Str(ret)

        ' io_sts is reused for the motion-done code, which Check_io_sts turns into the status
        ' text; the stop button tests that text for "Wait INP".
        io_sts = B_8158_motion_done(intChoiceAxisNo)
        Text7.Text = Check_io_sts(io_sts)
        ' check ,if down grp_single_axis_move_repeat_mode(0) and wait done.

        If grp_Single_axis_move_repeat_mode_0.Checked = True AndAlso (B_8158_motion_done(intChoiceAxisNo) = 0 And Next_Card.Enabled = False) Then
            DBoolean2.ControlMode = BelbeLia.enumCtrlMode.dbControl
            DBoolean1.ControlMode = BelbeLia.enumCtrlMode.dbControl

            DBoolean1.BackColor = System.Drawing.ColorTranslator.FromOle(&HFF8080)
            DBoolean1.TopColor = System.Drawing.ColorTranslator.FromOle(&HFFC0C0)
            DBoolean2.BackColor = System.Drawing.ColorTranslator.FromOle(&HFF8080)
            DBoolean2.TopColor = System.Drawing.ColorTranslator.FromOle(&HFFC0C0)
            DBoolean2.SetState(0, 0)
            DBoolean2.SetState(1, 0)
            DBoolean2_ButtonClick(DBoolean2, New AxBelbeLia._DDBooleanEvents_ButtonClickEvent(0, 0))

            DBoolean2_ButtonClick(DBoolean2, New AxBelbeLia._DDBooleanEvents_ButtonClickEvent(1, 0))
        End If

        ' Input bits 0 to 7 map to DI_B lamps 0 to 7 in the same order.
        B_8158_get_gpio_input(intChoiceCardNo, DI_Data)
        DI_B.SetState(0, 1 And DI_Data)
        DI_B.SetState(1, 2 And DI_Data)
        DI_B.SetState(2, 4 And DI_Data)
        DI_B.SetState(3, 8 And DI_Data)
        DI_B.SetState(4, 16 And DI_Data)
        DI_B.SetState(5, 32 And DI_Data)
        DI_B.SetState(6, 64 And DI_Data)
        DI_B.SetState(7, 128 And DI_Data)
 
        ' Lamp index 1 shows the normal interrupt and index 0 the error interrupt.
        If retwait_Normal_interrupt = 0 Then
            INT_B.SetState(1, 1)
            INT_E.SetState(1, 0)

        ElseIf retwait_Normal_interrupt = 1000 Then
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
       
        If bolwait_Normal_interrupt = True Then
            INT_S.SetState(1, 1)
        Else
            INT_S.SetState(1, 0)
        End If
        If bolwait_Error_interrupt = True Then
            INT_S.SetState(0, 1)
        Else
            INT_S.SetState(0, 0)
        End If
        timer1go = False

        Exit Sub
errhandle:
        timer1go = False
	End Sub
	
	Private Sub DBoolean3_ButtonClick_1(ByVal sender As Object, ByVal e As AxBelbeLia._DDBooleanEvents_ButtonClickEvent) Handles DBoolean3.ButtonClick
        If DefInstance.IsLoaded = False Then
            Exit Sub
        End If
        ' Only a press (state 1) acts; the release triggered by SetState(0, 0) below re-enters
        ' with state 0 and does nothing.
        If e.state = 1 Then

            ' An axis still waiting for in-position gets an emergency stop; otherwise a slow-down
            ' stop with argument 0.1 is used.
            If Text7.Text = "Wait INP" Then
                B_8158_emg_stop(intChoiceAxisNo)
            Else
                B_8158_sd_stop(intChoiceAxisNo, 0.1)
            End If
            in_move = 0

            DBoolean2.SetState(0, 0)
            DBoolean2.SetState(1, 0)
            ' Blocks the UI thread for 300 ms before releasing the button and restoring the
            ' controls.
            System.Threading.Thread.Sleep(300)
            DBoolean3.SetState(0, 0)
            ' Restores the navigation, save and close buttons and the parameter inputs, which stay
            ' disabled while a move runs.
            Next_Card.Enabled = True
            Next_Axis.Enabled = True
            Save_Config.Enabled = True
            Close_Renamed.Enabled = True
            DBoolean1.ControlMode = BelbeLia.enumCtrlMode.dbControl
            DBoolean1.BackColor = System.Drawing.ColorTranslator.FromOle(&HFF8080)
            DBoolean1.TopColor = System.Drawing.ColorTranslator.FromOle(&HFFC0C0)
            grp_Single_axis_move_repeat_mode_0.Enabled = True
            grp_Single_axis_move_repeat_mode_1.Enabled = True
            grp_Single_axis_move_profile_0.Enabled = True
            grp_Single_axis_move_profile_1.Enabled = True

            Move_Delay.Enabled = True
            Distance.Enabled = True
            Start_Velocity.Enabled = True

            S_Acceleration.Enabled = True
            S_Deceleration.Enabled = True
        End If
	End Sub
	
	Private Sub Next_Card_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Next_Card.Click
		' Clears the polling guards so the tick resumes for the newly chosen card, then raises
		' para_flag around the refill.
		timer1go = False
		DBoolean2go = False
		in_move = 0
		para_flag = 1
		NextChoiceCardNo(CARDS_PCI_8158_Status)
		DisplayData()
		DisplayCardInfo()
		para_flag = 0
	End Sub
	 
	Private Sub Next_Axis_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Next_Axis.Click
		timer1go = False
		DBoolean2go = False
        in_move = 0
		para_flag = 1
		NextCoiceAxisNo(CARDS_PCI_8158_Status)
		Call DisplayData()
		DisplayCardInfo()
        ' Keeps the velocity window's title in step with the new card and axis numbers.
        Velocity58.DefInstance.Text = "PCI-8158 Card Number = " & Str(intChoiceCardNo) & "      Axis Number = " & Str(intChoiceAxisNo)
		para_flag = 0
	End Sub
		
	Private Sub Save_Config_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Save_Config.Click
		bolInRWData = True
		Save_Config58()
		' MsgBox is modal, so bolInRWData stays True and polling stays paused until the user
		' closes the message.
		MsgBox("Save to " & WinDir & "\8158.ini & 8158MC.ini")
		bolInRWData = False
	End Sub
	
	Private Sub Close_Renamed_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Close_Renamed.Click
        ' IsLoaded is cleared before Close, so event handlers fired during closing exit early.
        bolOperate58a = False
        DefInstance.IsLoaded = False
        Me.Close()
		in_move = 0
	End Sub
	 
End Class
