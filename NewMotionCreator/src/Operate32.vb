Option Strict Off
Option Explicit On
Partial Friend Class Operate32
    Inherits System.Windows.Forms.Form

    Public move_direction() As Integer
    Dim para_flag As Integer
    Dim bolInRWData As Boolean
    ' Which of the two targets (0: Position1 / forward, 1: Position2 / backward) the repeat mode
    ' moves to next, per axis.
    Dim repeat_next() As Integer

    ''' <summary>
    ''' Sizes the per-axis arrays (24 axes: 12 cards of 2), reads the motion parameters from
    ''' 8132.par (defaults when it is absent), shows the chosen axis and starts the screen.
    ''' </summary>
    Private Sub Operate32_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Load
        ' Upper bound 23 gives each per-axis array 24 elements, indexed card * 2 + axis.
        Dim n As Integer = 24 - 1
        ReDim Pos_Err_Range(n) : ReDim Move_Mode(n) : ReDim Repeat_Mode(n) : ReDim Curve_Mode(n)
        ReDim ABSOLUTE_Move_Repeat_Mode(n) : ReDim SVON_State(n) : ReDim OM_Position1(n)
        ReDim OM_Position2(n) : ReDim OM_Distance(n) : ReDim MP_Start_vel(n) : ReDim MP_Max_vel(n)
        ReDim MP_Acceleration(n) : ReDim MP_Deceleration(n) : ReDim MP_S_Acceleration(n)
        ReDim MP_S_Deceleration(n) : ReDim MP_Delay(n) : ReDim Motion_Status(n)
        ReDim Interrupt_Status(n) : ReDim move_direction(n) : ReDim repeat_next(n)
        ' Must follow the ReDims, because Input writes straight into these arrays.
        Load_Parameter32()
        ' The screen stands for the default instance, which Velocity32 and the handlers read.
        DefInstance = Me
        ' Raised while DisplayData fills the controls, so their change handlers do not copy the
        ' shown values back into the arrays.
        para_flag = 1
        DisplayData()
        para_flag = 0
        ' Set last, so handlers and the timer, which all test IsLoaded, ignore the events raised
        ' while the screen was being filled.
        DefInstance.IsLoaded = True
    End Sub

    Private Sub Operate32_Closed(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Me.Closed
        bolOperate32a = False
        DefInstance.IsLoaded = False
        ' The button text tells whether the velocity window is open; any text other than "Show
        ' Curve" means it is showing and is closed with this screen.
        If CMD_Show_Vel.Text <> "Show Curve" Then Velocity32.DefInstance.Close()
    End Sub

    ''' <summary>
    ''' Reads 8132.par: for each of 12 cards, 15 fields of 2 values (one per axis) in the order
    ''' Memorize_Parameter writes them. Every axis starts in absolute mode.
    ''' </summary>
    Private Sub Load_Parameter32()
        Dim i, a, c As Integer
        DesFile = WinDir & "\8132.par"
        ' The file is read only when Dir finds it; otherwise the arrays keep the zeros left by
        ' ReDim, apart from the servo state.
        If Dir(DesFile) <> "" Then
            FileOpen(2, DesFile, OpenMode.Input, OpenAccess.Read)
            Try
            For c = 0 To 11
                ' Each field occupies one line holding the two axis values of the card; for
                ' example, card 3 axis 1 lands in index 3 * 2 + 1 = 7.
                For a = 0 To 2 - 1 : Input(2, Pos_Err_Range(c * 2 + a)) : Next
                ' The stored mode is still read so the file position stays aligned for the
                ' following fields, then it is overwritten with 0 (ABSOLUTE_MODE).
                For a = 0 To 2 - 1 : Input(2, Move_Mode(c * 2 + a)) : Move_Mode(c * 2 + a) = 0 : Next
                For a = 0 To 2 - 1 : Input(2, Repeat_Mode(c * 2 + a)) : Next
                For a = 0 To 2 - 1 : Input(2, Curve_Mode(c * 2 + a)) : Next
                For a = 0 To 2 - 1 : Input(2, SVON_State(c * 2 + a)) : Next
                For a = 0 To 2 - 1 : Input(2, OM_Position1(c * 2 + a)) : Next
                For a = 0 To 2 - 1 : Input(2, OM_Position2(c * 2 + a)) : Next
                For a = 0 To 2 - 1 : Input(2, OM_Distance(c * 2 + a)) : Next
                For a = 0 To 2 - 1 : Input(2, MP_Start_vel(c * 2 + a)) : Next
                For a = 0 To 2 - 1 : Input(2, MP_Max_vel(c * 2 + a)) : Next
                For a = 0 To 2 - 1 : Input(2, MP_Acceleration(c * 2 + a)) : Next
                For a = 0 To 2 - 1 : Input(2, MP_Deceleration(c * 2 + a)) : Next
                For a = 0 To 2 - 1 : Input(2, MP_S_Acceleration(c * 2 + a)) : Next
                For a = 0 To 2 - 1 : Input(2, MP_S_Deceleration(c * 2 + a)) : Next
                For a = 0 To 2 - 1 : Input(2, MP_Delay(c * 2 + a)) : Next
            Next c
            Finally
                ' Runs even when an Input fails on a short or malformed file, so file number 2 is
                ' released for Memorize_Parameter.
                FileClose(2)
            End Try
        Else
            ' With no parameter file every axis starts with servo on and zero values.
            For i = 0 To 24 - 1
                SVON_State(i) = 1
            Next i
        End If
    End Sub

    ''' <summary>
    ''' Writes the motion parameters of every axis to 8132.par in the layout Load_Parameter32 reads.
    ''' </summary>
    Private Sub Memorize_Parameter_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Memorize_Parameter.Click
        Dim c As Integer
        ' These are the 15 per-axis arrays in file order; the order must stay identical to the
        ' Input sequence in Load_Parameter32, or values load into the wrong fields.
        Dim fields() As Array = {Pos_Err_Range, Move_Mode, Repeat_Mode, Curve_Mode, SVON_State, OM_Position1, OM_Position2, OM_Distance, MP_Start_vel, MP_Max_vel, MP_Acceleration, MP_Deceleration, MP_S_Acceleration, MP_S_Deceleration, MP_Delay}
        ' Pauses the timer's polling of the card while the file is being written.
        bolInRWData = True
        DesFile = WinDir & "\8132.par"
        ' Output mode replaces any existing 8132.par with the current values.
        FileOpen(2, DesFile, OpenMode.Output)
        For c = 0 To 11
            For Each fld As Array In fields
                Dim line(2 - 1) As Object
                For a As Integer = 0 To 2 - 1
                    ' Array.GetValue returns the element boxed as Object, so one loop serves
                    ' arrays of any element type.
                    line(a) = fld.GetValue(c * 2 + a)
                Next a
                ' The Object array is passed as PrintLine's output list, so both axis values of
                ' the field go on one line, matching the two Inputs per field when reading.
                PrintLine(2, line)
            Next fld
        Next c
        FileClose(2)
        bolInRWData = False
        MsgBox("Save to " & WinDir & "\8132.par")
    End Sub

    ''' <summary>
    ''' Shows the stored settings of the chosen axis. Callers set para_flag so that the change
    ''' handlers do not write the values back.
    ''' </summary>
    Private Sub DisplayData()
        Operate_Card_Label.Text = "Card No : Card " & CStr(intChoiceCardNo)
        Operate_Axis_Label.Text = "Axis No : Axis " & CStr(intChoiceAxisNo)
        Position1.Text = CStr(OM_Position1(intChoiceAxisNo))
        Position2.Text = CStr(OM_Position2(intChoiceAxisNo))
        Distance.Text = CStr(OM_Distance(intChoiceAxisNo))
        Pos_Err.Text = CStr(Pos_Err_Range(intChoiceAxisNo))
        Start_Velocity.Text = CStr(MP_Start_vel(intChoiceAxisNo))
        Maximum_Velocity.Text = CStr(MP_Max_vel(intChoiceAxisNo))
        Acceleration.Text = CStr(MP_Acceleration(intChoiceAxisNo))
        Deceleration.Text = CStr(MP_Deceleration(intChoiceAxisNo))
        S_Acceleration.Text = CStr(MP_S_Acceleration(intChoiceAxisNo))
        S_Deceleration.Text = CStr(MP_S_Deceleration(intChoiceAxisNo))
        Move_Delay.Text = CStr(MP_Delay(intChoiceAxisNo))
        Repeat_Mode_ON.Checked = (Repeat_Mode(intChoiceAxisNo) = 1)
        Repeat_Mode_OFF.Checked = (Repeat_Mode(intChoiceAxisNo) = 0)
        Vel_S_Curve.Checked = (Curve_Mode(intChoiceAxisNo) = 1)
        Vel_T_Curve.Checked = (Curve_Mode(intChoiceAxisNo) = 0)
        ' The S-curve time boxes are editable only while the S profile is selected, the same rule
        ' Repeat_Curve_CheckedChanged keeps.
        S_Acceleration.Enabled = Vel_S_Curve.Checked
        S_Deceleration.Enabled = Vel_S_Curve.Checked
        SVON_High.Checked = (SVON_State(intChoiceAxisNo) = 1)
        SVON_Low.Checked = (SVON_State(intChoiceAxisNo) = 0)
        ' Choosing an axis or card also sends that axis's stored servo state to the card, not only
        ' to the radio buttons.
        B_8132_Set_SVON(intChoiceAxisNo, SVON_State(intChoiceAxisNo))
        Show_Move_Mode()
    End Sub

    ''' <summary>
    ''' DBoolean1's cells are the move modes: 4 absolute, 3 relative, 2 continuous, 1 manual pulser,
    ''' 0 home. The chosen cell is lit and the play keys are named for the mode.
    ''' </summary>
    Private Sub Show_Move_Mode()
        Dim i As Integer
        For i = 0 To 4
            ' Mode i lights cell 4 - i with -1 and clears the others with 0; for example, mode 1
            ' (relative) lights cell 3.
            DBoolean1.SetState(4 - i, IIf(Move_Mode(intChoiceAxisNo) = i, -1, 0))
        Next i
        ' The play keys are two cells: 1 for Position1 / forward, 0 for Position2 / backward.
        DBoolean2.SetState(0, 0)
        DBoolean2.SetState(1, 0)
        ' The speed profile is for the point-to-point moves (absolute, relative).
        CMD_Speed_Profile.Enabled = (Move_Mode(intChoiceAxisNo) <= RELATIVE_MODE)
        Select Case Move_Mode(intChoiceAxisNo)
            Case ABSOLUTE_MODE
                Play_Key1.Text = "Move to Position1"
                Play_Key2.Text = "Move to Position2"
            Case RELATIVE_MODE, CONTINUOUS_MODE
                Play_Key1.Text = "Forward Move"
                Play_Key2.Text = "Backward Move"
            Case Else
                Play_Key1.Text = "Start"
                Play_Key2.Text = "Start"
        End Select
    End Sub

    Private Const ABSOLUTE_MODE As Integer = 0
    Private Const RELATIVE_MODE As Integer = 1
    Private Const CONTINUOUS_MODE As Integer = 2
    Private Const PULSER_MODE As Integer = 3
    Private Const HOME_MODE As Integer = 4

    Private Sub DBoolean1_ButtonClick(ByVal sender As System.Object, ByVal e As AxBelbeLia._DDBooleanEvents_ButtonClickEvent) Handles DBoolean1.ButtonClick
        If IsLoaded = False Then Exit Sub
        If para_flag = 1 Then Exit Sub
        ' Cells above 4 carry no mode; a valid cell maps back as mode = 4 - cell, so cell 4
        ' selects mode 0 (absolute).
        If e.buttonNo > 4 Then Exit Sub
        Move_Mode(intChoiceAxisNo) = 4 - e.buttonNo
        ' Show_Move_Mode sets cell states, and the guard keeps those changes from re-entering this
        ' handler.
        para_flag = 1
        Show_Move_Mode()
        para_flag = 0
    End Sub

    ''' <summary>
    ''' The play keys: cell 1 moves to Position1 / forward, cell 0 to Position2 / backward, as the
    ''' move mode and the velocity profile of the axis say. With repeat mode on, the timer keeps
    ''' moving between the two targets until the stop key is pressed.
    ''' </summary>
    Private Sub DBoolean2_ButtonClick(ByVal sender As System.Object, ByVal e As AxBelbeLia._DDBooleanEvents_ButtonClickEvent) Handles DBoolean2.ButtonClick
        If IsLoaded = False Then Exit Sub
        If e.buttonNo > 1 Then Exit Sub
        ' Releasing the cell at once makes it act as a push key rather than a toggle.
        DBoolean2.SetState(e.buttonNo, 0)
        ' motion_done returning 0 means the axis is still moving; point-to-point, pulser and home
        ' moves are refused then, while a continuous move can be reissued mid-motion.
        If Move_Mode(intChoiceAxisNo) <> CONTINUOUS_MODE And B_8132_motion_done(intChoiceAxisNo) = 0 Then
            MsgBox("Axis " & CStr(intChoiceAxisNo) & " is In moving")
            Exit Sub
        End If
        ' Cell 1 becomes key 0 (Position1 / forward) and cell 0 becomes key 1 (Position2 /
        ' backward).
        Start_Move(intChoiceAxisNo, 1 - e.buttonNo)
        If Repeat_Mode(intChoiceAxisNo) = 1 And Move_Mode(intChoiceAxisNo) <= RELATIVE_MODE Then
            ABSOLUTE_Move_Repeat_Mode(intChoiceAxisNo) = 1
            ' Storing the pressed cell number as the next key makes the repeat go the other way:
            ' after cell 1 (key 0, Position1) the timer next uses key 1, Position2.
            repeat_next(intChoiceAxisNo) = e.buttonNo
        End If
    End Sub

    Private Sub Start_Move(ByVal axis As Integer, ByVal key As Integer)
        ' Key 0 gives +1 and key 1 gives -1; relative and continuous moves multiply their distance
        ' or velocities by this sign.
        Dim sign As Integer = IIf(key = 0, 1, -1)
        move_direction(axis) = sign
        Select Case Move_Mode(axis)
            Case ABSOLUTE_MODE
                Dim pos As Double = IIf(key = 0, OM_Position1(axis), OM_Position2(axis))
                Dim cmd As Double
                B_8132_get_command(axis, cmd)
                ' In absolute mode the direction comes from the target against the current command
                ' instead; for example, command 100 and target 50 give -1.
                move_direction(axis) = IIf(pos >= cmd, 1, -1)
                If Curve_Mode(axis) = 0 Then
                    B_8132_start_ta_move(axis, pos, MP_Start_vel(axis), MP_Max_vel(axis), MP_Acceleration(axis), MP_Deceleration(axis))
                Else
                    B_8132_start_tas_move(axis, pos, MP_Start_vel(axis), MP_Max_vel(axis), MP_Acceleration(axis), MP_S_Acceleration(axis), MP_Deceleration(axis), MP_S_Deceleration(axis))
                End If
            Case RELATIVE_MODE
                If Curve_Mode(axis) = 0 Then
                    ' A relative backward move of Distance 1000 is sent as -1000.
                    B_8132_start_t_move(axis, sign * OM_Distance(axis), MP_Start_vel(axis), MP_Max_vel(axis), MP_Acceleration(axis), MP_Deceleration(axis))
                Else
                    B_8132_start_rs_move(axis, sign * OM_Distance(axis), MP_Start_vel(axis), MP_Max_vel(axis), MP_Acceleration(axis), MP_S_Acceleration(axis))
                End If
            Case CONTINUOUS_MODE
                ' Both start and maximum velocity carry the sign, so the backward key runs the
                ' axis in the negative direction.
                B_8132_v_move(axis, sign * MP_Start_vel(axis), sign * MP_Max_vel(axis), MP_Acceleration(axis))
            Case PULSER_MODE
                B_8132_manu_move(axis, MP_Max_vel(axis))
            Case HOME_MODE
                B_8132_home_move(axis, MP_Start_vel(axis), MP_Max_vel(axis), MP_Acceleration(axis))
        End Select
    End Sub

    ' The stop key ends the repeat mode and stops the axis.
    Private Sub DBoolean3_ButtonClick(ByVal sender As System.Object, ByVal e As AxBelbeLia._DDBooleanEvents_ButtonClickEvent) Handles DBoolean3.ButtonClick
        If IsLoaded = False Then Exit Sub
        ' Released at once, like the play keys.
        DBoolean3.SetState(e.buttonNo, 0)
        ' Clearing the flag first keeps the timer from starting a new repeat move after the stop.
        ABSOLUTE_Move_Repeat_Mode(intChoiceAxisNo) = 0
        ' The deceleration is passed as its absolute value, so a negative stored deceleration
        ' still brakes.
        B_8132_v_stop(intChoiceAxisNo, System.Math.Abs(MP_Deceleration(intChoiceAxisNo)))
    End Sub

    ''' <summary>
    ''' Shows command, actual and error position, speed, motion and interrupt status and the io
    ''' lamps of the chosen axis, and starts the next repeat move when the last one is done.
    ''' </summary>
    Private Sub Timer_Renamed_Tick(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Timer_Renamed.Tick
        ' Only the window on screen (the default instance) polls the card.
        If Not Me Is m_vb6FormDefInstance Then Exit Sub
        If IsLoaded = False Then Exit Sub
        If bolInRWData Then Exit Sub
        Dim cmd_pos, act_pos, error_pos, Speed As Double
        Dim io_sts, axis As Integer
        axis = intChoiceAxisNo
        ' Only point-to-point modes report a command position; in the other modes it is shown as
        ' 0, so the error becomes the negated actual position.
        If ((Move_Mode(axis) = ABSOLUTE_MODE) Or (Move_Mode(axis) = RELATIVE_MODE)) Then
            B_8132_get_command(axis, cmd_pos)
        Else
            cmd_pos = 0
        End If
        B_8132_get_position(axis, act_pos)
        ' For example, command 1000 and actual 998 give an error of 2.
        error_pos = cmd_pos - act_pos
        Command_Position.Text = Str(cmd_pos)
        Actual_Position.Text = Str(act_pos)
        Error_Position.Text = Str(error_pos)
        B_8132_get_current_speed(axis, Speed)
        Show_Vel.Text = Str(Speed)
        ' A return of 0 means still moving, as In_Motion_Label shows; the value is kept per axis
        ' for the repeat check below.
        Motion_Status(axis) = B_8132_motion_done(axis)
        Motion_Done_Status.Text = Str(Motion_Status(axis))
        In_Motion_Label.Text = IIf(Motion_Status(axis) = 0, "Yes", "No")
        ' In position when |error| is below the axis range; for example, range 5 and error 3 give
        ' "Yes". An error of exactly 0 counts even when the range is 0.
        In_Position_Label.Text = IIf(System.Math.Abs(error_pos) < Pos_Err_Range(axis) Or error_pos = 0, "Yes", "No")
        If (Interrupt_Status(axis) <> 0) Then
            ' FromOle reads &HFF in BGR order, which is red; &H0 below is black.
            Int_Occur_Lab.ForeColor = System.Drawing.ColorTranslator.FromOle(&HFF)
            Int_Occur_Lab.Text = "Yes"
        Else
            Int_Occur_Lab.ForeColor = System.Drawing.ColorTranslator.FromOle(&H0)
            Int_Occur_Lab.Text = "No"
        End If
        ' Interrupt bits are shown in hexadecimal.
        Int_Status.Text = " " & Hex(Interrupt_Status(axis))
        B_8132_get_io_status(axis, io_sts)
        process_io_status(io_sts)
        ' Repeat mode: the next move starts once the last one is done and the move delay passed.
        If ABSOLUTE_Move_Repeat_Mode(axis) = 1 And Motion_Status(axis) <> 0 Then
            If repeat_wait <= 0 Then
                ' Start_Move reads repeat_next, so it must run before the flip below.
                Start_Move(axis, repeat_next(axis))
                repeat_next(axis) = 1 - repeat_next(axis)
                ' The countdown starts only when a move is issued and is decremented on later
                ' ticks once that move is done. With delay 500 and interval 100, ticks reduce it
                ' 400, 300, 200, 100, 0, and the sixth tick after completion starts the move.
                repeat_wait = MP_Delay(axis)
            Else
                repeat_wait = repeat_wait - Timer_Renamed.Interval
            End If
        End If
    End Sub
    ''' <summary>
    ''' A single countdown for the form rather than one per axis; only the chosen axis uses it.
    ''' </summary>
    Dim repeat_wait As Double

    ' Lights each io lamp green (on) or red (off) from the axis status word, bit 0 upward:
    ' +EL, -EL, +SD, -SD, ORG, EZ, ALM, SVON, RDY, (INT), ERC, INP.
    Private Sub process_io_status(ByVal io_sts As Integer)
        ' Index i is status bit i; the Nothing at index 9 leaves bit 9 without a lamp.
        Dim lamps() As System.Windows.Forms.PictureBox = {IO_Status_PEL, IO_Status_MEL, IO_Status_PSD, IO_Status_MSD, IO_Status_ORG, IO_Status_EZ, IO_Status_ALM, IO_Status_SVON, IO_Status_RDY, Nothing, IO_Status_ERC, IO_Status_INP}
        Dim i As Integer
        For i = 0 To 11
            If Not lamps(i) Is Nothing Then
                ' &HFF00 is green and &HFF red in OLE order; for example, io_sts = &H81 lights +EL
                ' and SVON green and all others red.
                lamps(i).BackColor = System.Drawing.ColorTranslator.FromOle(IIf((io_sts And (2 ^ i)) <> 0, &HFF00, &HFF))
            End If
        Next i
    End Sub

    Private Sub Set_Position_Bn_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Set_Position_Bn.Click
        If IsLoaded = False Then Exit Sub
        ' A non-numeric box makes CDbl raise, which is reported instead of redefining the
        ' position.
        On Error GoTo error01
        User_define_pos = CDbl(Set_Position_1.Text)
        ' Redefines the current position of the chosen axis on the card as the typed value.
        B_8132_set_position(intChoiceAxisNo, User_define_pos)
        Exit Sub
error01:
        MsgBox("Float Number required ")
    End Sub

    Private Sub SVON_CheckedChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles SVON_High.CheckedChanged, SVON_Low.CheckedChanged
        If IsLoaded = False Then Exit Sub
        ' Both radio buttons raise CheckedChanged on a switch; only the one becoming checked acts,
        ' and nothing is written while DisplayData is filling the screen.
        If para_flag = 1 Or Not eventSender.Checked Then Exit Sub
        SVON_State(intChoiceAxisNo) = IIf(eventSender Is SVON_High, 1, 0)
        B_8132_Set_SVON(intChoiceAxisNo, SVON_State(intChoiceAxisNo))
    End Sub

    Private Sub Clear_INT_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Clear_INT.Click
        Int_Occur_Lab.ForeColor = System.Drawing.ColorTranslator.FromOle(&H0)
        Int_Occur_Lab.Text = "No"
        Int_Status.Text = " 0"
        ' Clears the stored status of Current_INT_Axis, which can differ from the axis on screen.
        Interrupt_Status(Current_INT_Axis) = 0
    End Sub

    Private Sub Next_Card_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Next_Card.Click
        If IsLoaded = False Then Exit Sub
        ' The timer serves only the chosen axis, so the repeat of the axis being left is stopped
        ' before switching.
        ABSOLUTE_Move_Repeat_Mode(intChoiceAxisNo) = 0
        ' NextChoiceCardNo changes the chosen card and axis; DisplayData then shows the new axis
        ' with handlers muted.
        NextChoiceCardNo(CARDS_PCI_8132_Status)
        para_flag = 1
        DisplayData()
        para_flag = 0
        DisplayCardInfo()
    End Sub

    Private Sub Next_Axis_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Next_Axis.Click
        If IsLoaded = False Then Exit Sub
        ABSOLUTE_Move_Repeat_Mode(intChoiceAxisNo) = 0
        ' NextCoiceAxisNo moves to another axis, after which the screen is refreshed the same way
        ' as for a card change.
        NextCoiceAxisNo(CARDS_PCI_8132_Status)
        para_flag = 1
        DisplayData()
        para_flag = 0
        DisplayCardInfo()
    End Sub

    Private Sub FixSpeed_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles FixSpeed.Click
        If IsLoaded = False Then Exit Sub
        On Error GoTo error01
        Dim max_speed As Double
        ' A non-numeric entry raises in CDbl and lands at error01 without calling the card.
        max_speed = CDbl(WMaxSpeed.Text)
        B_8132_fix_max_speed(intChoiceAxisNo, max_speed)
        Exit Sub
error01:
        MsgBox("Float Number required ")
    End Sub

    Private Sub UnFixSpeed_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles UnFixSpeed.Click
        If IsLoaded = False Then Exit Sub
        ' The second argument is passed as 0.
        B_8132_unfix_speed_range(intChoiceAxisNo, 0)
    End Sub

    ' The speed profile window, shown and closed as the button's help text says.
    Private Sub CMD_Speed_Profile_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles CMD_Speed_Profile.Click
        ' The button text is the state: its current caption decides whether the window is opened
        ' or closed.
        If CMD_Speed_Profile.Text = "Show Speed_Profile" Then
            SpeedProfile32b.DefInstance.Show()
            CMD_Speed_Profile.Text = "Close Speed_Profile"
        Else
            SpeedProfile32b.DefInstance.Close()
            CMD_Speed_Profile.Text = "Show Speed_Profile"
        End If
    End Sub

    Private Sub Close_Renamed_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Close_Renamed.Click
        Me.Close()
    End Sub

    Private Sub Repeat_Curve_CheckedChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Repeat_Mode_OFF.CheckedChanged, Repeat_Mode_ON.CheckedChanged, Vel_T_Curve.CheckedChanged, Vel_S_Curve.CheckedChanged
        If IsLoaded = False Then Exit Sub
        If para_flag = 1 Or Not eventSender.Checked Then Exit Sub
        If eventSender Is Repeat_Mode_OFF Then
            Repeat_Mode(intChoiceAxisNo) = 0
            ' Turning repeat off also ends a repeat cycle already running, since the timer tests
            ' this flag.
            ABSOLUTE_Move_Repeat_Mode(intChoiceAxisNo) = 0
        ElseIf eventSender Is Repeat_Mode_ON Then
            Repeat_Mode(intChoiceAxisNo) = 1
        Else
            ' S-curve times are used only with the S profile.
            Curve_Mode(intChoiceAxisNo) = IIf(eventSender Is Vel_S_Curve, 1, 0)
            S_Acceleration.Enabled = (Curve_Mode(intChoiceAxisNo) = 1)
            S_Deceleration.Enabled = (Curve_Mode(intChoiceAxisNo) = 1)
        End If
    End Sub

    ''' <summary>
    ''' A parameter box keeps its axis value up to date; text that is not a number is refused and
    ''' the stored value is shown again.
    ''' </summary>
    Private Sub Parameter_TextChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Position1.TextChanged, Position2.TextChanged, Distance.TextChanged, Pos_Err.TextChanged, Start_Velocity.TextChanged, Maximum_Velocity.TextChanged, Acceleration.TextChanged, Deceleration.TextChanged, S_Acceleration.TextChanged, S_Deceleration.TextChanged, Move_Delay.TextChanged
        If IsLoaded = False Then Exit Sub
        If para_flag = 1 Then Exit Sub
        Dim arr() As Double
        ' The control name picks the per-axis array; any name not listed, which here is
        ' Move_Delay, falls to MP_Delay.
        Select Case eventSender.Name
            ' Arrays are reference types, so arr names the shared array itself and the write below
            ' updates the stored parameter.
            Case "Position1" : arr = OM_Position1
            Case "Position2" : arr = OM_Position2
            Case "Distance" : arr = OM_Distance
            Case "Pos_Err" : arr = Pos_Err_Range
            Case "Start_Velocity" : arr = MP_Start_vel
            Case "Maximum_Velocity" : arr = MP_Max_vel
            Case "Acceleration" : arr = MP_Acceleration
            Case "Deceleration" : arr = MP_Deceleration
            Case "S_Acceleration" : arr = MP_S_Acceleration
            Case "S_Deceleration" : arr = MP_S_Deceleration
            Case Else : arr = MP_Delay
        End Select
        ' IsNumeric is False for an empty box, so clearing a box also restores the stored value.
        If IsNumeric(eventSender.Text) Then
            arr(intChoiceAxisNo) = CDbl(eventSender.Text)
        Else
            ' Raised so that restoring the text does not run this handler again on the resulting
            ' TextChanged.
            para_flag = 1
            eventSender.Text = CStr(arr(intChoiceAxisNo))
            para_flag = 0
            MsgBox("Float Number required ")
        End If
    End Sub

    ' A right-button press on a setting shows its help text.
    Private Sub Help_MouseDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Set_Position_Bn.MouseDown, Command_Position.MouseDown, Actual_Position.MouseDown, Error_Position.MouseDown, Set_Position_1.MouseDown, Label15.MouseDown, Label16.MouseDown, Label20.MouseDown, Label21.MouseDown, Label22.MouseDown, Position1.MouseDown, Position2.MouseDown, Distance.MouseDown, Repeat_Mode_OFF.MouseDown, Repeat_Mode_ON.MouseDown, Vel_T_Curve.MouseDown, Vel_S_Curve.MouseDown, Pos_Err.MouseDown, Motion_Done_Status.MouseDown, Int_Status.MouseDown, Clear_INT.MouseDown, Start_Velocity.MouseDown, Maximum_Velocity.MouseDown, Acceleration.MouseDown, S_Acceleration.MouseDown, Deceleration.MouseDown, S_Deceleration.MouseDown, Move_Delay.MouseDown, FixSpeed.MouseDown, UnFixSpeed.MouseDown, CMD_Show_Vel.MouseDown, Show_Vel.MouseDown, CMD_Speed_Profile.MouseDown
        If IsLoaded = False Then Exit Sub
        ' The control's name is passed as the key for its help text; left clicks do nothing here.
        If e.Button = MouseButtons.Right Then frmhelp_txt(sender.Name)
    End Sub
End Class
