' Holds the default-instance plumbing, the per-axis parameter arrays and the right-click help of a
' single-axis motion panel whose help text indexes everything by intChoiceAxisNo. Once the panel
' is loaded, a right click on one of the handled controls passes that control's name to
' frmhelp_txt. frmhelp_txt builds a source snippet for the name in the shared txtfrmhelp and
' copies it into frmhelpa's text box. The snippets are only display text and execute nothing. The
' curve button opens or closes the Velocity34 default window and uses its own caption to remember
' which of the two it does next.
Option Strict Off
Option Explicit On

Partial Friend Class Operate34
    Inherits System.Windows.Forms.Form
    ''' <summary>
    ''' The shared default instance, filled by SetDefInstance during construction or by the Set
    ''' accessor.
    ''' </summary>
    Private Shared m_vb6FormDefInstance As Operate34
    ''' <summary>
    ''' Raised only around the New call in the DefInstance getter; SetDefInstance reads it while the
    ''' new form's fields initialise.
    ''' </summary>
    Private Shared m_InitializingDefInstance As Boolean
    ''' <summary>
    ''' Starts False and changes only through IsLoaded. Every MouseDown handler below returns at
    ''' once while it is False, so no help is shown before the panel is ready.
    ''' </summary>
    Private m_IsLoaded As Boolean
    ' Runs before InitializeComponent: an instance the default-instance getter is building is the
    ' default at once, so change events raised while the controls are set up find it.
    Private m_DefInstanceSet As Boolean = SetDefInstance()
    Private Function SetDefInstance() As Boolean
        If m_InitializingDefInstance Then m_vb6FormDefInstance = Me
        ' The returned True only gives the field initializer a value; the assignment above is the
        ' real work.
        Return True
    End Function
    Public Shared Property DefInstance() As Operate34
        Get
            ' A missing or disposed default is replaced by a new form. SetDefInstance has already
            ' stored that form before InitializeComponent runs, and the assignment here stores the
            ' same object again.
            If m_vb6FormDefInstance Is Nothing OrElse m_vb6FormDefInstance.IsDisposed Then
                m_InitializingDefInstance = True
                m_vb6FormDefInstance = New Operate34()
                m_InitializingDefInstance = False
            End If
            ' Sets the getter's return value rather than calling the Set accessor.
            DefInstance = m_vb6FormDefInstance
        End Get
        Set(ByVal value As Operate34)
            m_vb6FormDefInstance = value
        End Set
    End Property
    Public Property IsLoaded() As Boolean
        Get
            Return m_IsLoaded
        End Get
        Set(ByVal value As Boolean)
            m_IsLoaded = value
        End Set
    End Property

    ''' <summary>
    ''' Per-axis arrays declared without bounds, so they are Nothing until sized. Indexing them
    ''' before that throws, and an index above the last axis number is out of range.
    ''' </summary>
    Public Pos_Err_Range() As Double
    ''' <summary>
    ''' The samples treat these as 0/1 flags. Repeat_Mode is 0 for off and 1 for on, Curve_Mode is 0
    ''' for a T-curve and 1 for an S-curve, and SVON_State mirrors the value passed to
    ''' W_8134_Set_SVON.
    ''' </summary>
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
    ''' <summary>
    ''' In the help snippets, Motion_Status is shown in decimal with Str and Interrupt_Status in
    ''' hexadecimal with Hex. Any nonzero Interrupt_Status shows Yes on Int_Occur_Lab.
    ''' </summary>
    Public Motion_Status() As Int32
    Public Interrupt_Status() As Int32
    ''' <summary>
    ''' Per the help snippets, it takes the value typed in Set_Position_1 and is what set_position
    ''' is given.
    ''' </summary>
    Private User_define_pos As Double
    ''' <summary>
    ''' Per the help snippets, the axis whose interrupt status Clear_INT zeroes, which need not be
    ''' the currently chosen axis.
    ''' </summary>
    Private Current_INT_Axis As Int32

    ''' <summary>
    ''' Each right-click handler passes its own control name to frmhelp_txt. Other mouse buttons do
    ''' nothing.
    ''' </summary>
    Private Sub SVON_High_MouseDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles SVON_High.MouseDown
        If DefInstance.IsLoaded = False Then Exit Sub

        If e.Button = MouseButtons.Right Then frmhelp_txt("SVON_High")

    End Sub
    Private Sub SVON_Low_MouseDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles SVON_Low.MouseDown
        If DefInstance.IsLoaded = False Then Exit Sub

        If e.Button = MouseButtons.Right Then frmhelp_txt("SVON_Low")

    End Sub
    Private Sub Next_Card_MouseDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Next_Card.MouseDown
        If DefInstance.IsLoaded = False Then Exit Sub

        If e.Button = MouseButtons.Right Then frmhelp_txt("Next_Card")

    End Sub
    Private Sub Next_Axis_MouseDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Next_Axis.MouseDown
        If DefInstance.IsLoaded = False Then Exit Sub

        If e.Button = MouseButtons.Right Then frmhelp_txt("Next_Axis")

    End Sub
    Private Sub DBoolean3_MouseDownEvent(ByVal sender As Object, ByVal e As AxBelbeLia._DDBooleanEvents_MouseDownEvent) Handles DBoolean3.MouseDownEvent
        If DefInstance.IsLoaded = False Then Exit Sub

        ' This ActiveX event reports the mouse button as a number rather than a MouseButtons
        ' value. The value 2 is the right button in the Visual Basic 6 convention, matching the
        ' MouseButtons.Right tests of the other handlers.
        If e.button = 2 Then frmhelp_txt("DBoolean3")
    End Sub
    Private Sub Int_Occur_Lab_MouseDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Int_Occur_Lab.MouseDown
        If DefInstance.IsLoaded = False Then Exit Sub

        If e.Button = MouseButtons.Right Then frmhelp_txt("Int_Occur_Lab")
    End Sub
    ''' <summary>
    ''' Maps a control name to its help snippet. There is no Case Else, so a name not listed leaves
    ''' txtfrmhelp holding whatever it held before, and that earlier text is shown again.
    ''' </summary>
    Private Sub frmhelp_txt(ByVal sendbox As String)
        Select Case sendbox
            Case "Set_Position_Bn"
                txtfrmhelp = "set_position(intChoiceAxisNo, User_define_pos)"
            Case "Command_Position"
                ' Multi-line snippets start from an empty string and append one padded line at a
                ' time. Each line ends with vbCrLf so the text box shows them on separate lines.
                txtfrmhelp = ""
                ' The three position snippets share every line but the last. The command position
                ' is read only in absolute or relative mode and is 0 otherwise, so outside those
                ' modes the error shown is the negated actual position; for example, act_pos 250
                ' gives error_pos -250.
                txtfrmhelp = txtfrmhelp & "If ((Move_Mode(intChoiceAxisNo) = ABSOLUTE_MODE) Or (Move_Mode(intChoiceAxisNo) = RELATIVE_MODE)) Then" & vbCrLf
                txtfrmhelp = txtfrmhelp & "    get_command(intChoiceAxisNo, cmd_pos)                                                      " & vbCrLf
                txtfrmhelp = txtfrmhelp & "Else                                                                                                  " & vbCrLf
                txtfrmhelp = txtfrmhelp & "    cmd_pos = 0                                                                                       " & vbCrLf
                txtfrmhelp = txtfrmhelp & "End If                                                                                                " & vbCrLf
                txtfrmhelp = txtfrmhelp & "                                                                                                      " & vbCrLf
                txtfrmhelp = txtfrmhelp & "get_position(intChoiceAxisNo, act_pos)                                                         " & vbCrLf
                txtfrmhelp = txtfrmhelp & "error_pos = cmd_pos - act_pos                                                                         " & vbCrLf
                txtfrmhelp = txtfrmhelp & "                                                                                                      " & vbCrLf
                txtfrmhelp = txtfrmhelp & "Command_Position.Text = Str(cmd_pos)                                                                  " & vbCrLf
            Case "Actual_Position"
                txtfrmhelp = ""
                txtfrmhelp = txtfrmhelp & "If ((Move_Mode(intChoiceAxisNo) = ABSOLUTE_MODE) Or (Move_Mode(intChoiceAxisNo) = RELATIVE_MODE)) Then" & vbCrLf
                txtfrmhelp = txtfrmhelp & "    get_command(intChoiceAxisNo, cmd_pos)                                                      " & vbCrLf
                txtfrmhelp = txtfrmhelp & "Else                                                                                                  " & vbCrLf
                txtfrmhelp = txtfrmhelp & "    cmd_pos = 0                                                                                       " & vbCrLf
                txtfrmhelp = txtfrmhelp & "End If                                                                                                " & vbCrLf
                txtfrmhelp = txtfrmhelp & "                                                                                                      " & vbCrLf
                txtfrmhelp = txtfrmhelp & "get_position(intChoiceAxisNo, act_pos)                                                         " & vbCrLf
                txtfrmhelp = txtfrmhelp & "error_pos = cmd_pos - act_pos                                                                         " & vbCrLf
                txtfrmhelp = txtfrmhelp & "                                                                                                      " & vbCrLf
                txtfrmhelp = txtfrmhelp & "Actual_Position.Text = Str(act_pos)                                                                   " & vbCrLf
            Case "Error_Position"
                txtfrmhelp = ""
                txtfrmhelp = txtfrmhelp & "If ((Move_Mode(intChoiceAxisNo) = ABSOLUTE_MODE) Or (Move_Mode(intChoiceAxisNo) = RELATIVE_MODE)) Then" & vbCrLf
                txtfrmhelp = txtfrmhelp & "    get_command(intChoiceAxisNo, cmd_pos)                                                      " & vbCrLf
                txtfrmhelp = txtfrmhelp & "Else                                                                                                  " & vbCrLf
                txtfrmhelp = txtfrmhelp & "    cmd_pos = 0                                                                                       " & vbCrLf
                txtfrmhelp = txtfrmhelp & "End If                                                                                                " & vbCrLf
                txtfrmhelp = txtfrmhelp & "                                                                                                      " & vbCrLf
                txtfrmhelp = txtfrmhelp & "get_position(intChoiceAxisNo, act_pos)                                                         " & vbCrLf
                txtfrmhelp = txtfrmhelp & "error_pos = cmd_pos - act_pos                                                                         " & vbCrLf
                txtfrmhelp = txtfrmhelp & "                                                                                                      " & vbCrLf
                txtfrmhelp = txtfrmhelp & "Error_Position.Text = Str(error_pos)                                                                  " & vbCrLf
            Case "Set_Position_1"
                txtfrmhelp = "User_define_pos = CDbl(Set_Position_1.Text)"
            ' These labels get an empty snippet, which clears the help box instead of leaving the
            ' previous text in it.
            Case "Label15"
                txtfrmhelp = ""
            Case "Label16"
                txtfrmhelp = ""
            Case "Label20"
                txtfrmhelp = ""
            Case "Label21"
                txtfrmhelp = ""
            Case "Label22"
                txtfrmhelp = ""
            Case "Position1"
                txtfrmhelp = "OM_Position1(intChoiceAxisNo) = CDbl(Position1.Text)"
            Case "Position2"
                txtfrmhelp = "OM_Position2(intChoiceAxisNo) = CDbl(Position2.Text)"
            Case "Distance"
                txtfrmhelp = "OM_Distance(intChoiceAxisNo) = CDbl(Distance.Text)"
            Case "Repeat_Mode_OFF"
                txtfrmhelp = "Repeat_Mode(intChoiceAxisNo) = 0"
            Case "Repeat_Mode_ON"
                txtfrmhelp = "Repeat_Mode(intChoiceAxisNo) = 1"
            Case "Vel_T_Curve"
                txtfrmhelp = " Curve_Mode(intChoiceAxisNo) = 0"
            Case "Vel_S_Curve"
                txtfrmhelp = "Curve_Mode(intChoiceAxisNo) = 1"
            Case "Pos_Err"
                txtfrmhelp = "Pos_Err_Range(intChoiceAxisNo) = CDbl(Pos_Err.Text)"

            Case "Motion_Done_Status"
                txtfrmhelp = "Motion_Done_Status.Text = Str(Motion_Status(intChoiceAxisNo))"
            Case "Int_Status"
                ' Doubled quotes put literal quotes into the shown text, and the snippet puts a
                ' space before the hex digits. For example, an interrupt status of 255 displays as
                ' " FF".
                txtfrmhelp = "Int_Status.Text = "" "" & Hex(Interrupt_Status(intChoiceAxisNo))"
            Case "Clear_INT"
                txtfrmhelp = ""
                ' Clear_INT's snippet resets the label and status text first and then zeroes the
                ' stored status of Current_INT_Axis, not of intChoiceAxisNo.
                txtfrmhelp = txtfrmhelp & "Int_Occur_Lab.ForeColor = System.Drawing.ColorTranslator.FromOle(&H0)" & vbCrLf
                txtfrmhelp = txtfrmhelp & "Int_Occur_Lab.Text = ""No""                                          " & vbCrLf
                txtfrmhelp = txtfrmhelp & "Int_Status.Text = "" 0""                                             " & vbCrLf
                txtfrmhelp = txtfrmhelp & "Interrupt_Status(Current_INT_Axis) = 0                               " & vbCrLf
            Case "Start_Velocity"
                txtfrmhelp = "MP_Start_vel(intChoiceAxisNo) = CDbl(Start_Velocity.Text)"
            Case "Maximum_Velocity"
                txtfrmhelp = "MP_Max_vel(intChoiceAxisNo) = CDbl(Maximum_Velocity.Text)"
            Case "Acceleration"
                txtfrmhelp = "MP_Acceleration(intChoiceAxisNo) = CDbl(Acceleration.Text)"
            Case "S_Acceleration"
                txtfrmhelp = "MP_S_Acceleration(intChoiceAxisNo) = CDbl(S_Acceleration.Text)"
            Case "Deceleration"
                txtfrmhelp = "MP_Deceleration(intChoiceAxisNo) = CDbl(Deceleration.Text)"
            Case "S_Deceleration"
                txtfrmhelp = "MP_S_Deceleration(intChoiceAxisNo) = CDbl(S_Deceleration.Text)"
            Case "Move_Delay"
                txtfrmhelp = "MP_Delay(intChoiceAxisNo) = CDbl(Move_Delay.Text)"
            Case "SVON_High"
                txtfrmhelp = ""
                ' Both SVON snippets record the state in SVON_State before passing the same 1 or 0
                ' to W_8134_Set_SVON, so the array mirrors the last value sent.
                txtfrmhelp = txtfrmhelp & "SVON_State(intChoiceAxisNo) = 1    " & vbCrLf
                txtfrmhelp = txtfrmhelp & "                                   " & vbCrLf
                txtfrmhelp = txtfrmhelp & "W_8134_Set_SVON(intChoiceAxisNo, 1)" & vbCrLf
            Case "SVON_Low"
                txtfrmhelp = ""
                txtfrmhelp = txtfrmhelp & "SVON_State(intChoiceAxisNo) = 0    " & vbCrLf
                txtfrmhelp = txtfrmhelp & "                                   " & vbCrLf
                txtfrmhelp = txtfrmhelp & "W_8134_Set_SVON(intChoiceAxisNo, 0)" & vbCrLf

            Case "Next_Card"
                txtfrmhelp = "intChoiceCardNo = intChoiceCardNo + 1"
            Case "Next_Axis"
                txtfrmhelp = "intChoiceAxisNo = intChoiceAxisNo + 1"

            Case "DBoolean3"
                txtfrmhelp = ""
                txtfrmhelp = txtfrmhelp & "ABSOLUTE_Move_Repeat_Mode(intChoiceAxisNo) = 0                                   " & vbCrLf
                ' DBoolean3's snippet clears the absolute repeat flag and then stops the axis with
                ' the magnitude of its stored deceleration, so a negative stored value still
                ' yields a positive rate.
                txtfrmhelp = txtfrmhelp & "v_stop(intChoiceAxisNo, System.Math.Abs(MP_Deceleration(intChoiceAxisNo)))" & vbCrLf
            Case "Int_Occur_Lab"
                txtfrmhelp = ""
                ' The snippet shows Yes whenever the interrupt status of the chosen axis is
                ' nonzero, and NO otherwise.
                txtfrmhelp = txtfrmhelp & "If (Interrupt_Status(intChoiceAxisNo) <> 0) Then                          " & vbCrLf
                txtfrmhelp = txtfrmhelp & "    Int_Occur_Lab.ForeColor = System.Drawing.ColorTranslator.FromOle(&HFF)" & vbCrLf
                txtfrmhelp = txtfrmhelp & "    Int_Occur_Lab.Text = ""Yes""                                          " & vbCrLf
                txtfrmhelp = txtfrmhelp & "Else                                                                      " & vbCrLf
                txtfrmhelp = txtfrmhelp & "    Int_Occur_Lab.ForeColor = System.Drawing.ColorTranslator.FromOle(&H0) " & vbCrLf
                txtfrmhelp = txtfrmhelp & "    Int_Occur_Lab.Text = ""NO""                                           " & vbCrLf
                txtfrmhelp = txtfrmhelp & "End If                                                                    " & vbCrLf
            ' The speed-fix snippets show WMaxSpeed's text converted with CDbl and passed to
            ' fix_max_speed, and unfix_max_speed releasing it again.
            Case "FixSpeed"
                txtfrmhelp = ""
                txtfrmhelp = txtfrmhelp & "Dim max_speed As Double                                                   " & vbCrLf
                txtfrmhelp = txtfrmhelp & "max_speed = CDbl(WMaxSpeed.Text)                                          " & vbCrLf
                txtfrmhelp = txtfrmhelp & "fix_max_speed(intChoiceAxisNo, max_speed)                          " & vbCrLf
            Case "UnFixSpeed"
                txtfrmhelp = ""
                txtfrmhelp = txtfrmhelp & "unfix_max_speed(intChoiceAxisNo)                              " & vbCrLf
            Case "CMD_Show_Vel"
                txtfrmhelp = ""
                txtfrmhelp = txtfrmhelp & "If CMD_Show_Vel.Text = ""Show Curve"" Then                                " & vbCrLf
                txtfrmhelp = txtfrmhelp & "Velocity34.DefInstance.Show()                                             " & vbCrLf
                txtfrmhelp = txtfrmhelp & "CMD_Show_Vel.Text = ""Close Curve""                                       " & vbCrLf
                txtfrmhelp = txtfrmhelp & "Else                                                                      " & vbCrLf
                txtfrmhelp = txtfrmhelp & "Velocity34.DefInstance.Close()                                            " & vbCrLf
                txtfrmhelp = txtfrmhelp & "CMD_Show_Vel.Text = ""Show Curve""                                        " & vbCrLf
                txtfrmhelp = txtfrmhelp & "End If                                                                    " & vbCrLf
            ' This snippet reads the axis's current speed from the card and shows it with Str.
            Case "Show_Vel"
                txtfrmhelp = ""
                txtfrmhelp = txtfrmhelp & "B_8134_get_current_speed(intChoiceAxisNo, Speed)                          " & vbCrLf
                txtfrmhelp = txtfrmhelp & "Show_Vel.Text = Str(Speed)                                                " & vbCrLf

        End Select
        ' Runs for every name, matched or not, so the help window always shows the current content
        ' of txtfrmhelp.
        frmhelpa.TextBox1.Text = txtfrmhelp
    End Sub
    Private Sub CMD_Show_Vel_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles CMD_Show_Vel.Click
        ' The caption doubles as the window state: "Show Curve" means the next click opens
        ' Velocity34's default window and switches the caption. Any other caption makes the click
        ' close that window and restore "Show Curve".
        If CMD_Show_Vel.Text = "Show Curve" Then
            Velocity34.DefInstance.Show()
            CMD_Show_Vel.Text = "Close Curve"
        Else
            Velocity34.DefInstance.Close()
            CMD_Show_Vel.Text = "Show Curve"
        End If
        Exit Sub

    End Sub
End Class
