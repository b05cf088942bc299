' Keeps a motion card's per-axis settings in step with this form and with two INI files in the
' Windows directory. Save_Config44 writes version data and, for each card whose status flag is
' set, that card's four axes of settings. DisplayData loads the selected axis's single-axis move
' settings (indexed by intChoiceAxisNo) from the shared arrays into the controls. The TextChanged
' and CheckedChanged handlers write edits back into those same arrays, so a later Save_Config44
' persists them. Right-click handlers pass a control name to frmhelp_txt, which places a matching
' code snippet in frmhelpa.TextBox1.
Option Strict Off
Option Explicit On

Imports stdole

Imports System.IO.File
Imports System.Convert


Partial Friend Class Operate44
    Inherits System.Windows.Forms.Form




    ''' <summary>
    ''' Writes two INI files in two passes over the card slots. Cards whose CARDS_PCI_8144_Status
    ''' entry is False get no sections at all. Only the [System] section is written no matter which
    ''' cards are present, and its values come from the card in intChoiceCardNo.
    ''' </summary>
    Public Sub Save_Config44()
        Dim SaveData As String
        Dim lRet As Long
        Dim str_section As String
        Dim str_key As String
        Dim lCardNo As Integer
        Dim lAxisNo As Integer
        Dim i_Ver As Integer
        Dim f_Ver As Integer
        Dim fw_Ver As Integer
        Dim drv_Ver As Integer


        ' The current cursor is saved so it can be put back once both files are written.
        Dim tm_CRsr As System.Windows.Forms.Cursor
        ' Hourglass
        tm_CRsr = Cursor
        Cursor = System.Windows.Forms.Cursors.WaitCursor
        ' DesFile is shared state and is reassigned before the second pass, so each write goes to
        ' whichever file was set last.
        DesFile = WinDir + "\8144.ini"

        '//System
        PCI_8144.B_8144_get_version(intChoiceCardNo, i_Ver, f_Ver, fw_Ver, drv_Ver)
        str_section = "System"
        str_key = "MOTIONCREATOR_Ver"
        ' MOTIONCREATOR_Ver is written as it stands, without going through SaveData.
        lRet = WritePrivateProfileString(str_section, str_key, MOTIONCREATOR_Ver, DesFile)
        SaveData = CStr(drv_Ver)
        str_section = "System"
        ' The key is written with exactly this spelling. Code that reads the value back must use
        ' the same text.
        str_key = "DRVIER_Ver"
        lRet = WritePrivateProfileString(str_section, str_key, SaveData, DesFile)
        SaveData = CStr(i_Ver)
        str_section = "System"
        str_key = "DLL_Ver"
        lRet = WritePrivateProfileString(str_section, str_key, SaveData, DesFile)

        SaveData = CStr(f_Ver)
        str_section = "System"
        str_key = "DLL_Ver2"
        lRet = WritePrivateProfileString(str_section, str_key, SaveData, DesFile)

        ' Card slots run from 0 to MAX_CARDS_PCI_8144 - 1, and each occupied slot gets a [CardN]
        ' section.
        For lCardNo = 0 To MAX_CARDS_PCI_8144 - 1
            If CARDS_PCI_8144_Status(lCardNo) Then

                str_section = "Card" + CStr(lCardNo)
                ' This overwrites the version variables with this card's values. Only fw_Ver is
                ' used from here on, so the [System] values above are already written.
                PCI_8144.B_8144_get_version(lCardNo, i_Ver, f_Ver, fw_Ver, drv_Ver)
                SaveData = CStr(fw_Ver)
                str_key = "FIRMWARE_Ver"
                lRet = WritePrivateProfileString(str_section, str_key, SaveData, DesFile)
                ' Each card owns four consecutive axis numbers, from card*4 to card*4+3. For
                ' example, card 2 covers axes 8 to 11, giving sections [Axis8] to [Axis11].
                For lAxisNo = lCardNo * 4 To lCardNo * 4 + 3
                    ' str_section is switched to the axis section here, which is why the
                    ' card-level FIRMWARE_Ver write has to come before this loop.
                    str_section = "Axis" + CStr(lAxisNo)
                    SaveData = CStr(LIMIT_Logic(lAxisNo))
                    str_key = "LIMIT_Logic"
                    lRet = WritePrivateProfileString(str_section, str_key, SaveData, DesFile)

                    SaveData = CStr(io_sensitivity(lAxisNo))
                    str_key = "IO_sensitivity"
                    lRet = WritePrivateProfileString(str_section, str_key, SaveData, DesFile)
                    SaveData = CStr(PLS_output_logic(lAxisNo))
                    str_key = "PLS_output_logic"
                    lRet = WritePrivateProfileString(str_section, str_key, SaveData, DesFile)
                    SaveData = CStr(org_enable(lAxisNo))
                    str_key = "ORG_Enable"
                    lRet = WritePrivateProfileString(str_section, str_key, SaveData, DesFile)
                    SaveData = CStr(PLS_outmode(lAxisNo))
                    str_key = "PLS_outmode"
                    lRet = WritePrivateProfileString(str_section, str_key, SaveData, DesFile)

                Next lAxisNo
            End If
        Next lCardNo

        ' The second pass writes interrupt factors and single-axis move parameters to a separate
        ' file, using the same card filter and axis numbering.
        DesFile = WinDir + "\8144MC.ini"
        For lCardNo = 0 To MAX_CARDS_PCI_8144 - 1
            If CARDS_PCI_8144_Status(lCardNo) Then
                str_section = "Card" + CStr(lCardNo)
                ' di_int_factor is indexed by card, while the values in the inner loop are indexed
                ' by axis number.
                SaveData = CStr(di_int_factor(lCardNo))
                str_key = "di_int_factor"
                lRet = WritePrivateProfileString(str_section, str_key, SaveData, DesFile)
                For lAxisNo = lCardNo * 4 To lCardNo * 4 + 3

                    str_section = "Axis" + CStr(lAxisNo)
                    SaveData = CStr(int_factor(lAxisNo))
                    str_key = "int_factor"
                    lRet = WritePrivateProfileString(str_section, str_key, SaveData, DesFile)

                    SaveData = CStr(Single_axis_move_profile(lAxisNo))
                    str_key = "Single_axis_move_profile"
                    lRet = WritePrivateProfileString(str_section, str_key, SaveData, DesFile)
                    SaveData = CStr(Single_axis_move_mode(lAxisNo))
                    str_key = "Single_axis_move_mode"
                    lRet = WritePrivateProfileString(str_section, str_key, SaveData, DesFile)
                    SaveData = CStr(Single_axis_move_repeat_mode(lAxisNo))
                    str_key = "Single_axis_move_repeat_mode"
                    lRet = WritePrivateProfileString(str_section, str_key, SaveData, DesFile)
                    SaveData = CStr(Single_axis_move_position_rel(lAxisNo))
                    ' The key is written exactly as this string, including the leading space. A
                    ' reader has to request the same text to find it.
                    str_key = " Single_axis_move_position_rel"
                    lRet = WritePrivateProfileString(str_section, str_key, SaveData, DesFile)

                    SaveData = CStr(Single_axis_move_speed_min(lAxisNo))
                    str_key = "Single_axis_move_speed_min"
                    lRet = WritePrivateProfileString(str_section, str_key, SaveData, DesFile)
                    SaveData = CStr(Single_axis_move_speed_max(lAxisNo))
                    str_key = "Single_axis_move_speed_max"
                    lRet = WritePrivateProfileString(str_section, str_key, SaveData, DesFile)
                    SaveData = CStr(Single_axis_move_time_acc(lAxisNo))
                    str_key = "Single_axis_move_time_acc"
                    lRet = WritePrivateProfileString(str_section, str_key, SaveData, DesFile)
                    ' The array already holds the delay scaled by 1000 relative to the text box.
                    ' Entering 0.5 stores 500, and 500 is what lands in the file.
                    SaveData = CStr(Single_axis_move_delay(lAxisNo))
                    str_key = "Single_axis_move_delay"
                    lRet = WritePrivateProfileString(str_section, str_key, SaveData, DesFile)

                Next lAxisNo

            End If
        Next lCardNo
        ' Puts back the cursor saved at the start.
        Cursor = tm_CRsr
    End Sub

    ''' <summary>
    ''' Copies the selected axis's move settings into the controls. Assigning Text and Checked here
    ''' fires the edit handlers, which write the values back into the same arrays.
    ''' </summary>
    Private Sub DisplayData()
        ' Each of the four DBoolean controls gets the same InternalTest call before its state or
        ' appearance is set.
        DBoolean1.InternalTest(&H8959334)
        DBoolean2.InternalTest(&H8959334)
        DBoolean3.InternalTest(&H8959334)
        DBoolean4.InternalTest(&H8959334)
        '//'Single axis move Selection
        Select Case 1 - Single_axis_move_mode(intChoiceAxisNo)
            Case 0
                DBoolean1.SetState(0, -1)
                DBoolean2.ControlMode = BelbeLia.enumCtrlMode.dbControl
                DBoolean2.BackColor = System.Drawing.ColorTranslator.FromOle(&HFF8080)
                DBoolean2.TopColor = System.Drawing.ColorTranslator.FromOle(&HFFC0C0)
            Case 1
                DBoolean1.SetState(1, -1)
                DBoolean2.ControlMode = BelbeLia.enumCtrlMode.dbControl
                DBoolean2.BackColor = System.Drawing.ColorTranslator.FromOle(&HFF8080)
                DBoolean2.TopColor = System.Drawing.ColorTranslator.FromOle(&HFFC0C0)
        End Select
        ' The mode is taken from what the control reports. If state 0 is on and state 1 is off,
        ' the mode becomes 1 and the speed profile button is disabled; the reverse gives mode 0
        ' with the button enabled. Any other pair leaves both the mode and the button unchanged.
        Dim A As Boolean = DBoolean1.GetState(0)
        Dim b As Boolean = DBoolean1.GetState(1)

        If A = True And b = False Then
            CMD_Speed_Profile.Enabled = False
            Single_axis_move_mode(intChoiceAxisNo) = 1
            Play_Key2.Text = "Backward Move"
            Play_Key1.Text = "Forward Move"
        End If
        If A = False And b = True Then
            CMD_Speed_Profile.Enabled = True
            Play_Key2.Text = "Backward Move"
            Play_Key1.Text = "Forward Move"
            Single_axis_move_mode(intChoiceAxisNo) = 0
        End If
        ' Control mode and colours are applied to both controls here whichever branch ran above.
        DBoolean2.ControlMode = BelbeLia.enumCtrlMode.dbControl
        DBoolean1.ControlMode = BelbeLia.enumCtrlMode.dbControl
        DBoolean1.BackColor = System.Drawing.ColorTranslator.FromOle(&HFF8080)
        DBoolean1.TopColor = System.Drawing.ColorTranslator.FromOle(&HFFC0C0)
        DBoolean2.BackColor = System.Drawing.ColorTranslator.FromOle(&HFF8080)
        DBoolean2.TopColor = System.Drawing.ColorTranslator.FromOle(&HFFC0C0)

        ' Each radio pair treats any nonzero value as choice 1. For example, a stored repeat mode
        ' of 2 checks the _1 button; once the form is loaded, that button's CheckedChanged handler
        ' then stores 1.
        grp_Single_axis_move_repeat_mode_1.Checked = (Single_axis_move_repeat_mode(intChoiceAxisNo) <> 0)
        grp_Single_axis_move_repeat_mode_0.Checked = Not (Single_axis_move_repeat_mode(intChoiceAxisNo) <> 0)
        grp_Single_axis_move_profile_1.Checked = (Single_axis_move_profile(intChoiceAxisNo) <> 0)
        grp_Single_axis_move_profile_0.Checked = Not (Single_axis_move_profile(intChoiceAxisNo) <> 0)



        ' Str puts a leading space in front of non-negative numbers, so 100 shows as " 100".
        ' IsNumeric accepts that form, so the TextChanged handler that fires stores 100 back
        ' unchanged.
        Distance.Text = Str(Single_axis_move_position_rel(intChoiceAxisNo))
        Start_Velocity.Text = Str(Single_axis_move_speed_min(intChoiceAxisNo))
        Maximum_Velocity.Text = Str(Single_axis_move_speed_max(intChoiceAxisNo))
        T_Acceleration.Text = Str(Single_axis_move_time_acc(intChoiceAxisNo))
        ' The stored delay is shown divided by 1000, so 1500 appears as " 1.5", matching the
        ' scaling in Move_Delay_TextChanged.
        Move_Delay.Text = Str(Single_axis_move_delay(intChoiceAxisNo) / 1000.0)

        ' Both states of DBoolean2 are cleared each time the view is refreshed.
        DBoolean2.SetState(0, 0)
        DBoolean2.SetState(1, 0)
        Operate_Card_Label.Text = "Card no : Card " & Str(intChoiceCardNo)
        Operate_Axis_Label.Text = "Axis no : Axis " & Str(intChoiceAxisNo)
    End Sub

    ''' <summary>
    ''' These text handlers store a value only while DefInstance.IsLoaded is true and
    ''' para_flag is not 1. Otherwise the array keeps its old value whatever the box shows.
    ''' </summary>
    Private Sub Distance_TextChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Distance.TextChanged

        ' The loaded check comes before the error handler is set, so events raised while the form
        ' is still being built return at once.
        If Not DefInstance.IsLoaded Then Exit Sub
        On Error GoTo Distance_err1

        If para_flag = 1 Then Exit Sub


        ' Text that is empty or not numeric fails this test and goes to the Else branch.
        If IsNumeric(Distance.Text) = True Then
            ' The value is stored under whichever axis intChoiceAxisNo names at the moment of the
            ' edit.
            Single_axis_move_position_rel(intChoiceAxisNo) = CDbl(Distance.Text)
        Else
            ' Putting the stored value back raises TextChanged again. That text is numeric, so the
            ' nested call stores the same number. For example, typing "abc" over a stored 10
            ' restores " 10".
            Distance.Text = Str(Single_axis_move_position_rel(intChoiceAxisNo))
        End If
        Exit Sub
Distance_err1:
        ' This runs when a runtime error is raised after 199, for example in the conversion. The
        ' array keeps its previous value.
        MsgBox("Float Number required ")
    End Sub

    Private Sub Start_Velocity_TextChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Start_Velocity.TextChanged

        If Not DefInstance.IsLoaded Then Exit Sub
        On Error GoTo Start_Velocity_err1

        If para_flag = 1 Then Exit Sub


        ' Uses the same validate-or-restore pattern as Distance_TextChanged.
        If IsNumeric(Start_Velocity.Text) = True Then
            ' Nothing here compares this value with the maximum velocity; the value is stored as
            ' entered.
            Single_axis_move_speed_min(intChoiceAxisNo) = CDbl(Start_Velocity.Text)
        Else
            Start_Velocity.Text = Str(Single_axis_move_speed_min(intChoiceAxisNo))
        End If
        Exit Sub
Start_Velocity_err1:
        MsgBox("Float Number required ")
    End Sub

    Private Sub Maximum_Velocity_TextChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Maximum_Velocity.TextChanged

        If Not DefInstance.IsLoaded Then Exit Sub
        On Error GoTo Maximum_Velocity_err1

        If para_flag = 1 Then Exit Sub


        If IsNumeric(Maximum_Velocity.Text) = True Then
            ' Stored as entered, with no comparison against the start velocity.
            Single_axis_move_speed_max(intChoiceAxisNo) = CDbl(Maximum_Velocity.Text)
        Else
            Maximum_Velocity.Text = Str(Single_axis_move_speed_max(intChoiceAxisNo))
        End If
        Exit Sub
Maximum_Velocity_err1:
        MsgBox("Float Number required ")
    End Sub

    Private Sub T_Acceleration_TextChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles T_Acceleration.TextChanged

        If Not DefInstance.IsLoaded Then Exit Sub
        On Error GoTo T_Acceleration_err1

        If para_flag = 1 Then Exit Sub


        If IsNumeric(T_Acceleration.Text) = True Then
            ' The acceleration value is stored as entered, in whatever unit the text box uses.
            Single_axis_move_time_acc(intChoiceAxisNo) = CDbl(T_Acceleration.Text)
        Else
            T_Acceleration.Text = Str(Single_axis_move_time_acc(intChoiceAxisNo))
        End If
        Exit Sub
T_Acceleration_err1:
        MsgBox("Float Number required ")
    End Sub

    Private Sub Move_Delay_TextChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Move_Delay.TextChanged

        If Not DefInstance.IsLoaded Then Exit Sub
        On Error GoTo Move_Delay_err1

        If para_flag = 1 Then Exit Sub


        If IsNumeric(Move_Delay.Text) = True Then
            ' The text box holds the delay divided by 1000, so typing 0.25 stores 250 in the
            ' array.
            Single_axis_move_delay(intChoiceAxisNo) = CDbl(Move_Delay.Text) * 1000.0
        Else
            ' The restore divides by 1000 again, so a stored 250 shows as " 0.25".
            Move_Delay.Text = Str(Single_axis_move_delay(intChoiceAxisNo) / 1000.0)
        End If
        Exit Sub
Move_Delay_err1:
        MsgBox("Float Number required ")
    End Sub


    Private Sub grp_Single_axis_move_repeat_mode_0_CheckedChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles grp_Single_axis_move_repeat_mode_0.CheckedChanged

        If Not DefInstance.IsLoaded Then Exit Sub

        ' CheckedChanged fires for both the button that was cleared and the one that was checked.
        ' Only the checked one writes, so the pair leaves a single value of 0 or 1. Reading
        ' eventSender.Checked relies on late binding, which Option Strict Off allows.
        If CBool(eventSender.Checked) Then
            Single_axis_move_repeat_mode(intChoiceAxisNo) = 0
        End If

    End Sub


    Private Sub grp_Single_axis_move_repeat_mode_1_CheckedChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles grp_Single_axis_move_repeat_mode_1.CheckedChanged

        If Not DefInstance.IsLoaded Then Exit Sub

        ' Writes 1 no matter what nonzero value was stored before.
        If CBool(eventSender.Checked) Then
            Single_axis_move_repeat_mode(intChoiceAxisNo) = 1
        End If

    End Sub


    Private Sub grp_Single_axis_move_profile_0_CheckedChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles grp_Single_axis_move_profile_0.CheckedChanged

        If Not DefInstance.IsLoaded Then Exit Sub

        ' Same pattern as the repeat-mode pair, applied to the move-profile array.
        If CBool(eventSender.Checked) Then
            Single_axis_move_profile(intChoiceAxisNo) = 0
        End If

    End Sub


    Private Sub grp_Single_axis_move_profile_1_CheckedChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles grp_Single_axis_move_profile_1.CheckedChanged
        If Not DefInstance.IsLoaded Then Exit Sub

        If CBool(eventSender.Checked) Then
            ' The profile is stored as 1 for this button and 0 for its partner.
            Single_axis_move_profile(intChoiceAxisNo) = 1
        End If

    End Sub


    ''' <summary>
    ''' A right-click opens help for the control. The handlers share the same IsLoaded gate as
    ''' the edit handlers.
    ''' </summary>
    Private Sub DBoolean3_MouseDownEvent(ByVal eventSender As System.Object, ByVal eventArgs As AxBelbeLia._DDBooleanEvents_MouseDownEvent) Handles DBoolean3.MouseDownEvent
        If Not DefInstance.IsLoaded Then Exit Sub
        ' This ActiveX event reports the mouse button as an integer, compared here with 2, whereas
        ' the WinForms handlers below use MouseButtons.Right.
        If eventArgs.button = 2 Then
            frmhelp_txt("DBoolean3")
        End If

    End Sub

    ''' <summary>
    ''' This handler has no Handles clause, so it runs only if other code attaches it to an event.
    ''' frmhelp_txt has no "Label21" case.
    ''' </summary>
    Private Sub Label21_MouseDown(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.MouseEventArgs)

        If Not DefInstance.IsLoaded Then Exit Sub
        If eventArgs.Button = System.Windows.Forms.MouseButtons.Right Then
            frmhelp_txt("Label21")
        End If
    End Sub

    ''' <summary>
    ''' Each of these handlers passes a name that matches a Case in frmhelp_txt exactly, and that
    ''' name decides the snippet shown.
    ''' </summary>
    Private Sub Distance_MouseDown(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.MouseEventArgs) Handles Distance.MouseDown

        If Not DefInstance.IsLoaded Then Exit Sub
        If eventArgs.Button = System.Windows.Forms.MouseButtons.Right Then
            frmhelp_txt("Distance")
        End If
    End Sub

    Private Sub grp_Single_axis_move_repeat_mode_0_MouseDown(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.MouseEventArgs) Handles grp_Single_axis_move_repeat_mode_0.MouseDown
        If Not DefInstance.IsLoaded Then Exit Sub
        If eventArgs.Button = System.Windows.Forms.MouseButtons.Right Then
            frmhelp_txt("grp_Single_axis_move_repeat_mode_0")
        End If
    End Sub

    Private Sub grp_Single_axis_move_repeat_mode_1_MouseDown(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.MouseEventArgs) Handles grp_Single_axis_move_repeat_mode_1.MouseDown
        If Not DefInstance.IsLoaded Then Exit Sub
        If eventArgs.Button = System.Windows.Forms.MouseButtons.Right Then
            frmhelp_txt("grp_Single_axis_move_repeat_mode_1")
        End If
    End Sub

    Private Sub grp_Single_axis_move_profile_0_MouseDown(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.MouseEventArgs) Handles grp_Single_axis_move_profile_0.MouseDown
        If Not DefInstance.IsLoaded Then Exit Sub
        If eventArgs.Button = System.Windows.Forms.MouseButtons.Right Then
            frmhelp_txt("grp_Single_axis_move_profile_0")
        End If
    End Sub

    Private Sub grp_Single_axis_move_profile_1_MouseDown(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.MouseEventArgs) Handles grp_Single_axis_move_profile_1.MouseDown
        If Not DefInstance.IsLoaded Then Exit Sub
        If eventArgs.Button = System.Windows.Forms.MouseButtons.Right Then
            frmhelp_txt("grp_Single_axis_move_profile_1")
        End If
    End Sub

    Private Sub Start_Velocity_MouseDown(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.MouseEventArgs) Handles Start_Velocity.MouseDown
        If Not DefInstance.IsLoaded Then Exit Sub
        If eventArgs.Button = System.Windows.Forms.MouseButtons.Right Then
            frmhelp_txt("Start_Velocity")
        End If
    End Sub

    Private Sub Maximum_Velocity_MouseDown(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.MouseEventArgs) Handles Maximum_Velocity.MouseDown
        If Not DefInstance.IsLoaded Then Exit Sub
        If eventArgs.Button = System.Windows.Forms.MouseButtons.Right Then
            frmhelp_txt("Maximum_Velocity")
        End If
    End Sub

    Private Sub T_Acceleration_MouseDown(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.MouseEventArgs) Handles T_Acceleration.MouseDown
        If Not DefInstance.IsLoaded Then Exit Sub
        If eventArgs.Button = System.Windows.Forms.MouseButtons.Right Then
            frmhelp_txt("T_Acceleration")
        End If
    End Sub

    Private Sub Move_Delay_MouseDown(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.MouseEventArgs) Handles Move_Delay.MouseDown
        If Not DefInstance.IsLoaded Then Exit Sub
        If eventArgs.Button = System.Windows.Forms.MouseButtons.Right Then
            frmhelp_txt("Move_Delay")
        End If

    End Sub

    ''' <summary>
    ''' The snippets for Next_Card and Next_Axis describe stepping the selected card or axis.
    ''' </summary>
    Private Sub Next_Card_MouseDown(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.MouseEventArgs) Handles Next_Card.MouseDown
        If Not DefInstance.IsLoaded Then Exit Sub
        If eventArgs.Button = System.Windows.Forms.MouseButtons.Right Then
            frmhelp_txt("Next_Card")
        End If

    End Sub

    Private Sub Next_Axis_MouseDown(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.MouseEventArgs) Handles Next_Axis.MouseDown
        If Not DefInstance.IsLoaded Then Exit Sub
        If eventArgs.Button = System.Windows.Forms.MouseButtons.Right Then
            frmhelp_txt("Next_Axis")
        End If

    End Sub

    ''' <summary>
    ''' Chooses a text snippet by control name and copies it into frmhelpa.TextBox1. A name with no
    ''' Case, or a Case with an empty body such as "IntOccurClear", leaves txtfrmhelp as it was, so
    ''' the box shows the previous text again.
    ''' </summary>
    Private Sub frmhelp_txt(ByVal sendbox As String)
        ' Select Case uses the first Case that matches, so the order of the Case labels decides
        ' which snippet a name gets.
        Select Case sendbox

            Case "DBoolean3"

                txtfrmhelp = "B_8144_emg_stop(intChoiceAxisNo)"
            ' This case clears the text, so the help box is emptied rather than left showing older
            ' text.
            Case "_Label2_0"

                txtfrmhelp = ""

            Case "Distance"

                txtfrmhelp = "Single_axis_move_position_rel(intChoiceAxisNo) = CDbl(Distance.Text)"

            Case "grp_Single_axis_move_repeat_mode_0"

                txtfrmhelp = "Single_axis_move_repeat_mode(intChoiceAxisNo) = 0"

            Case "grp_Single_axis_move_repeat_mode_1"

                txtfrmhelp = "Single_axis_move_repeat_mode(intChoiceAxisNo) = 1"

            Case "grp_Single_axis_move_profile_0"

                txtfrmhelp = "Single_axis_move_profile(intChoiceAxisNo) = 0"

            Case "grp_Single_axis_move_profile_1"

                txtfrmhelp = "Single_axis_move_profile(intChoiceAxisNo) = 1"

            Case "Start_Velocity"

                txtfrmhelp = "Single_axis_move_speed_min(intChoiceAxisNo) = CDbl(Start_Velocity.Text)"

            Case "Maximum_Velocity"

                txtfrmhelp = "Single_axis_move_speed_max(intChoiceAxisNo) = CDbl(Maximum_Velocity.Text)"

            Case "T_Acceleration"

                txtfrmhelp = "Single_axis_move_time_acc(intChoiceAxisNo) = CDbl(T_Acceleration.Text)"

            Case "Move_Delay"

                txtfrmhelp = "Single_axis_move_delay(intChoiceAxisNo) = CDbl(Move_Delay.Text) * 1000.0#"

            Case "Next_Card"

                txtfrmhelp = "intChoiceCardNo = intChoiceCardNo + 1"

            Case "Next_Axis"

                txtfrmhelp = "intChoiceAxisNo = intChoiceAxisNo + 1"

            Case "DBoolean3"

                txtfrmhelp = "B_8144_emg_stop(intChoiceAxisNo)"

            Case "DBoolean4"

                txtfrmhelp = "B_8144_get_mio_status(intChoiceAxisNo, io_sts)"

            Case "DBoolean5"

                txtfrmhelp = "B_8144_motion_status(intChoiceAxisNo, MotionStatusInBit)"

            Case "DI_B"

                txtfrmhelp = "B_8144_get_gpio_input(intChoiceCardNo, DiStatusInBit)"

            Case "DO_B_Set"

                txtfrmhelp = "B_8144_set_gpio_output(intChoiceCardNo, DO_B_Set.Value)"

            Case "Remain_Pulses"

                txtfrmhelp = "B_8144_get_remaining_pulse(intChoiceAxisNo, RemainingPusle)"

            Case "Button1"

                txtfrmhelp = "B_8144_set_remaining_pulse(intChoiceCardNo, CInt(Set_Remain_Pulse.Text))"


            Case "txtint_factor"

                txtfrmhelp = "B_8144_wait_single_motion_interrupt(intChoiceAxisNo, CInt(txtint_factor.Text), &HFFFFFFFF)"

            Case "IntOccurClear"

            Case "IntCounterClear"
                txtfrmhelp = ""
                ' Snippets of more than one line are built by joining lines that each end in
                ' Chr(13) & Chr(10), a CR LF pair.
                txtfrmhelp = txtfrmhelp & "int_count_number = 0" & Chr(13) & Chr(10)
                txtfrmhelp = txtfrmhelp & "IntCount.Text = CStr(int_count_number)" & Chr(13) & Chr(10)

            Case "GPIO_txtint_factor"

                txtfrmhelp = "B_8144_wait_single_gpio_interrupt(intChoiceCardNo, CInt(GPIO_txtint_factor.Text), Time_out)"

            Case "GPIOIntOccurClear"

            Case "GPIOIntCounterClear"

                txtfrmhelp = ""
                txtfrmhelp = txtfrmhelp & "GPIO_int_count_number = 0" & Chr(13) & Chr(10)
                txtfrmhelp = txtfrmhelp & "GPIOIntCount.Text = CStr(GPIO_int_count_number)" & Chr(13) & Chr(10)

        End Select
        ' This sets the help form's text but does not show the form.
        frmhelpa.TextBox1.Text = txtfrmhelp

    End Sub


End Class
