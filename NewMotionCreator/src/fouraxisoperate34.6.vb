' Lets the user edit motion parameters for two selected card/axis slots on this form, save the
' parameters of every card and axis to a parameter file, and open help text for a control on a
' right-click. Each edit handler writes the box's value into a shared array at the slot's axis
' index (intChoiceAxisNo1 or intChoiceAxisNo2). The Next_Card_1 and Next_Axis_1 handlers set
' para_flag to 1 while they choose a new card/axis and refill the boxes, so the TextChanged
' handlers do not write those values back. Every handler first checks DefInstance.IsLoaded, which
' Close_Renamed_Click clears before closing. Option Strict Off is needed because the
' CheckedChanged handlers read Checked from eventSender, which is typed Object and so bound at run
' time.
Option Strict Off
Option Explicit On

Partial Friend Class fouraxisoperate34
	Inherits System.Windows.Forms.Form

    '===================================

	Public WithEvents Distance2 As System.Windows.Forms.TextBox
	''' <summary>
	''' WithEvents is what lets the Handles clauses below attach to these controls; the suffix _1 or
	''' _2 ties a control to slot 1 or slot 2.
	''' </summary>
	Public WithEvents Repeat_Mode_ON_2 As System.Windows.Forms.RadioButton
	Public WithEvents Start_Velocity_2 As System.Windows.Forms.TextBox
	Public WithEvents Maximum_Velocity_2 As System.Windows.Forms.TextBox
	Public WithEvents T_Acceleration_2 As System.Windows.Forms.TextBox
	Public WithEvents T_Deceleration_2 As System.Windows.Forms.TextBox
	Public WithEvents Distance1 As System.Windows.Forms.TextBox
	Public WithEvents T_Deceleration_1 As System.Windows.Forms.TextBox
	Public WithEvents T_Acceleration_1 As System.Windows.Forms.TextBox
	Public WithEvents Maximum_Velocity_1 As System.Windows.Forms.TextBox

    ''' <summary>
    ''' Writes every card's parameters to 8134.par in WinDir through file number 2. It does not
    ''' close the file if a write fails, so the caller's Catch closes it.
    ''' </summary>
    Public Sub Save_Config34()

        Dim i As Integer


        ' DesFile is shared, not local, so the last path saved stays in it after this call.
        DesFile = WinDir & "\8134.par"
        ' OpenMode.Output creates the file or replaces what it held. FileOpen fails if file number
        ' 2 is already open elsewhere.
        FileOpen(2, DesFile, OpenMode.Output)

        ' Loops over 12 cards with 4 axes each, so every array here needs at least 48 elements.
        ' Card i uses indices i*4 to i*4+3; for i = 2 that is 8, 9, 10 and 11.
        For i = 0 To 11 'cards amount - 1
            ' Each card writes one line per array, 14 lines in all, each holding that card's four
            ' axis values. The whole file is 12 × 14 = 168 lines, and changing the order of these
            ' statements changes the file layout.
            PrintLine(2, Pos_Err_Range(i * 4 + 0), Pos_Err_Range(i * 4 + 1), Pos_Err_Range(i * 4 + 2), Pos_Err_Range(i * 4 + 3)) 'saving error range
            PrintLine(2, Move_Mode(i * 4 + 0), Move_Mode(i * 4 + 1), Move_Mode(i * 4 + 2), Move_Mode(i * 4 + 3)) 'saving move mode
            PrintLine(2, Repeat_Mode(i * 4 + 0), Repeat_Mode(i * 4 + 1), Repeat_Mode(i * 4 + 2), Repeat_Mode(i * 4 + 3)) 'saving repeat mode
            PrintLine(2, Curve_Mode(i * 4 + 0), Curve_Mode(i * 4 + 1), Curve_Mode(i * 4 + 2), Curve_Mode(i * 4 + 3)) 'saving curve mode
            PrintLine(2, SVON_State(i * 4 + 0), SVON_State(i * 4 + 1), SVON_State(i * 4 + 2), SVON_State(i * 4 + 3)) 'saving state ON/OFF

            ' Positions and distance are written as stored. OM_Distance holds whatever the
            ' Distance boxes last accepted.
            PrintLine(2, OM_Position1(i * 4 + 0), OM_Position1(i * 4 + 1), OM_Position1(i * 4 + 2), OM_Position1(i * 4 + 3)) 'saving mode 1 position
            PrintLine(2, OM_Position2(i * 4 + 0), OM_Position2(i * 4 + 1), OM_Position2(i * 4 + 2), OM_Position2(i * 4 + 3)) 'saving mode 2 position
            PrintLine(2, OM_Distance(i * 4 + 0), OM_Distance(i * 4 + 1), OM_Distance(i * 4 + 2), OM_Distance(i * 4 + 3)) 'for general used distance

            ' Motion profile rows follow, one line each: start velocity, maximum velocity,
            ' acceleration, deceleration, S-curve acceleration, S-curve deceleration, delay.
            PrintLine(2, MP_Start_vel(i * 4 + 0), MP_Start_vel(i * 4 + 1), MP_Start_vel(i * 4 + 2), MP_Start_vel(i * 4 + 3))
            PrintLine(2, MP_Max_vel(i * 4 + 0), MP_Max_vel(i * 4 + 1), MP_Max_vel(i * 4 + 2), MP_Max_vel(i * 4 + 3))
            PrintLine(2, MP_Acceleration(i * 4 + 0), MP_Acceleration(i * 4 + 1), MP_Acceleration(i * 4 + 2), MP_Acceleration(i * 4 + 3))
            PrintLine(2, MP_Deceleration(i * 4 + 0), MP_Deceleration(i * 4 + 1), MP_Deceleration(i * 4 + 2), MP_Deceleration(i * 4 + 3))

            PrintLine(2, MP_S_Acceleration(i * 4 + 0), MP_S_Acceleration(i * 4 + 1), MP_S_Acceleration(i * 4 + 2), MP_S_Acceleration(i * 4 + 3))
            PrintLine(2, MP_S_Deceleration(i * 4 + 0), MP_S_Deceleration(i * 4 + 1), MP_S_Deceleration(i * 4 + 2), MP_S_Deceleration(i * 4 + 3))

            ' MP_Delay is written in its stored form, which is 1000 times the number shown in the
            ' Move_Delay boxes.
            PrintLine(2, MP_Delay(i * 4 + 0), MP_Delay(i * 4 + 1), MP_Delay(i * 4 + 2), MP_Delay(i * 4 + 3))
        Next i

        'close file
        FileClose(2)

    End Sub

    ''' <summary>
    ''' bolInRWData stays True for the whole save, and the Finally block clears it whether the save
    ''' works or fails.
    ''' </summary>
    Private Sub Save_Config_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Save_Config.Click
        bolInRWData = True
        Try
            Save_Config34()

            ' The message appears only after Save_Config34 returns without an exception.
            MsgBox("Save to " & WinDir & "\8134.par")
        Catch ex As Exception
            ' Save_Config34 can throw between FileOpen and FileClose, so file number 2 is released
            ' here to allow a later save to open it again.
            FileClose(2)
            MsgBox("Save failed: " & ex.Message)
        Finally
            bolInRWData = False
        End Try
    End Sub

    ''' <summary>
    ''' Clears the form's flag and IsLoaded, closes the form, then zeroes in_move for the four
    ''' entries 0 to 3.
    ''' </summary>
    Private Sub Close_Renamed_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Close_Renamed.Click
        ' Only this flag is cleared here. Any code that reads it is not shown in this class.
        bolfouraxisoperate34a = False
        ' Cleared before Me.Close so that handlers fired during closing exit at their
        ' IsLoaded check.
        fouraxisoperate34.DefInstance.IsLoaded = False
        Me.Close()

        ' These four resets run after Me.Close returns, so they still take effect once the form
        ' has closed.
        in_move(0) = 0
        in_move(1) = 0
        in_move(2) = 0
        in_move(3) = 0
    End Sub
        
    ''' <summary>
    ''' Copies the Distance1 text into OM_Distance for slot 1's axis, or puts the stored value back
    ''' when the text is not numeric.
    ''' </summary>
    Private Sub Distance1_TextChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Distance1.TextChanged
        ' Handlers act only while DefInstance.IsLoaded is True. Close_Renamed_Click clears
        ' it before closing, so events raised afterwards return here.
        If fouraxisoperate34.DefInstance.IsLoaded = False Then
            Exit Sub
        End If
        On Error GoTo Errblk

        ' When para_flag is 1, the text is being filled from the arrays by Next_Card_1 or
        ' Next_Axis_1, so writing it back would be redundant.
        If para_flag = 1 Then Exit Sub

        ' For example, "12.5" stores 12.5. An empty box fails IsNumeric and gets the old value
        ' back, so the box cannot be left blank.
        If IsNumeric(Distance1.Text) Then
            OM_Distance(intChoiceAxisNo1) = CDbl(Distance1.Text)
        Else
            ' Setting Text raises TextChanged again. The restored text is numeric, so that second
            ' pass just stores the same value.
            Distance1.Text = CStr(OM_Distance(intChoiceAxisNo1))
        End If
        Exit Sub
' Any run-time error after On Error, such as an axis index outside the array or a failed
' conversion, ends here with a message and no stored change.
Errblk:
        MsgBox("Float Number required ")
    End Sub

    ''' <summary>
    ''' Same as Distance1_TextChanged, but for slot 2, indexed by intChoiceAxisNo2.
    ''' </summary>
    Private Sub Distance2_TextChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Distance2.TextChanged
        If fouraxisoperate34.DefInstance.IsLoaded = False Then
            Exit Sub
        End If
        On Error GoTo Errblk

        If para_flag = 1 Then Exit Sub

        If IsNumeric(Distance2.Text) Then
            OM_Distance(intChoiceAxisNo2) = CDbl(Distance2.Text)
        Else
            Distance2.Text = CStr(OM_Distance(intChoiceAxisNo2))
        End If

        Exit Sub
Errblk:
        MsgBox("Float Number required ")
    End Sub

    ''---------------------------------------------------------------------------------
    Private Sub DChartMaxMin(ByVal DChartMax As Double)
        ' Clears the old plots, then sets a Y range centred on zero. An input of -5 or 5 gives
        ' Maximum 5 and Minimum -5, and 0 collapses the range to 0 to 0.
        DChart1.ClearPlots()
        DChart1.YAxis.Maximum = System.Math.Abs(DChartMax)
        DChart1.YAxis.Minimum = -1 * System.Math.Abs(DChartMax)
    End Sub

    ''---------------------------------------------------------------------------------
    Shared Function CopyArray(ByVal src As System.Array) As System.Array
        ' A Nothing source yields Nothing instead of an exception from Clone.
        If src Is Nothing Then Return Nothing
        ' Array.Clone makes a shallow copy: a new array, but reference-type elements still point
        ' to the same objects.
        Return CType(src.Clone, System.Array)
    End Function

    Private Sub btnClearPlots_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles btnClearPlots.Click
        DChart1.ClearPlots()
    End Sub

    ''' <summary>
    ''' The box shows MP_Delay divided by 1000, and this handler stores the typed number multiplied
    ''' by 1000. For example, "0.5" stores 500.
    ''' </summary>
    Private Sub Move_Delay_1_TextChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Move_Delay_1.TextChanged
        If fouraxisoperate34.DefInstance.IsLoaded = False Then
            Exit Sub
        End If
        On Error GoTo Errblk

        If para_flag = 1 Then Exit Sub

        If IsNumeric(Move_Delay_1.Text) Then
            MP_Delay(intChoiceAxisNo1) = CDbl(Move_Delay_1.Text) * 1000.0#
        Else
            ' Restoring divides by 1000, so a stored 500 shows as "0.5". The restored text
            ' triggers this handler again and stores 500 once more.
            Move_Delay_1.Text = CStr((MP_Delay(intChoiceAxisNo1) / 1000.0#))
        End If
        Exit Sub
Errblk:
        MsgBox("Float Number required ")
    End Sub

    ''' <summary>
    ''' Same as Move_Delay_1, for slot 2's axis.
    ''' </summary>
    Private Sub Move_Delay_2_TextChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Move_Delay_2.TextChanged
        If fouraxisoperate34.DefInstance.IsLoaded = False Then
            Exit Sub
        End If
        On Error GoTo Errblk

        If para_flag = 1 Then Exit Sub

        If IsNumeric(Move_Delay_2.Text) Then
            MP_Delay(intChoiceAxisNo2) = CDbl(Move_Delay_2.Text) * 1000.0#
        Else
            Move_Delay_2.Text = CStr((MP_Delay(intChoiceAxisNo2) / 1000.0#))
        End If
        Exit Sub
Errblk:
        MsgBox("Float Number required ")
    End Sub

    ''' <summary>
    ''' CheckedChanged fires on both the radio button being checked and being unchecked, so only the
    ''' newly checked button acts. Checked is read from the Object sender at run time.
    ''' </summary>
    Private Sub Vel_T_Curve_1_CheckedChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Vel_T_Curve_1.CheckedChanged
        If fouraxisoperate34.DefInstance.IsLoaded = False Then
            Exit Sub
        End If
        If eventSender.Checked Then
            Curve_Mode(intChoiceAxisNo1) = 0
            ' Curve mode 0 disables slot 1's S-curve acceleration and deceleration boxes, and mode
            ' 1 enables them. Here the mode was just set to 0, so they are disabled.
            If Curve_Mode(intChoiceAxisNo1) = 0 Then
                S_Deceleration_1.Enabled = False
                S_Acceleration_1.Enabled = False
            Else
                S_Deceleration_1.Enabled = True
                S_Acceleration_1.Enabled = True
            End If
        End If
    End Sub

    Private Sub Vel_T_Curve_2_CheckedChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Vel_T_Curve_2.CheckedChanged
        If fouraxisoperate34.DefInstance.IsLoaded = False Then
            Exit Sub
        End If
        If eventSender.Checked Then
            ' Mode 0 for slot 2's axis disables S_Acceleration_2 and S_Deceleration_2.
            Curve_Mode(intChoiceAxisNo2) = 0
            If Curve_Mode(intChoiceAxisNo2) = 0 Then
                S_Acceleration_2.Enabled = False
                S_Deceleration_2.Enabled = False
            Else
                S_Acceleration_2.Enabled = True
                S_Deceleration_2.Enabled = True
            End If
        End If
    End Sub

    Private Sub Vel_S_Curve_1_CheckedChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Vel_S_Curve_1.CheckedChanged
        If fouraxisoperate34.DefInstance.IsLoaded = False Then
            Exit Sub
        End If
        If eventSender.Checked Then
            ' Mode 1 takes the Else branch below and enables the S-curve boxes for slot 1.
            Curve_Mode(intChoiceAxisNo1) = 1
            If Curve_Mode(intChoiceAxisNo1) = 0 Then
                S_Deceleration_1.Enabled = False
                S_Acceleration_1.Enabled = False
            Else
                S_Deceleration_1.Enabled = True
                S_Acceleration_1.Enabled = True
            End If
        End If
    End Sub


    Private Sub Vel_S_Curve_2_CheckedChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Vel_S_Curve_2.CheckedChanged
        If fouraxisoperate34.DefInstance.IsLoaded = False Then
            Exit Sub
        End If
        If eventSender.Checked Then
            ' Mode 1 enables slot 2's S-curve boxes.
            Curve_Mode(intChoiceAxisNo2) = 1
            If Curve_Mode(intChoiceAxisNo2) = 0 Then
                S_Acceleration_2.Enabled = False
                S_Deceleration_2.Enabled = False
            Else
                S_Acceleration_2.Enabled = True
                S_Deceleration_2.Enabled = True
            End If
        End If
    End Sub

    ''' <summary>
    ''' Moves slot 1 to the next card, skipping any card/axis pair already held by slots 2, 3 or 4,
    ''' then reloads and shows that pair's data.
    ''' </summary>
    Private Sub Next_Card_1_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Next_Card_1.Click
        Dim i As Integer

        If fouraxisoperate34.DefInstance.IsLoaded = False Then
            Exit Sub
        End If
        ' Set before ConfigurateData1 and DisplayData so the TextChanged handlers ignore the text
        ' those calls put into the boxes.
        para_flag = 1

        ' NextChoiceCardNo works on the shared intChoiceCardNo and intChoiceAxisNo, so slot 1's
        ' pair is copied into them first and copied back at the end.
        intChoiceCardNo = intChoiceCardNo1
        intChoiceAxisNo = intChoiceAxisNo1
        NextChoiceCardNo(CARDS_PCI_8134_Status)

        ' There are three other slots, so three passes allow up to three more advances. Each pass
        ' checks the current pair against slots 2, 3 and 4 in that order and advances at most
        ' once. For example, if the first advance lands on slot 2's pair, pass one advances again,
        ' and later passes then check the new pair.
        For i = 0 To 2
            If intChoiceCardNo2 = intChoiceCardNo And intChoiceAxisNo2 = intChoiceAxisNo Then
                NextChoiceCardNo(CARDS_PCI_8134_Status)
            ElseIf intChoiceCardNo3 = intChoiceCardNo And intChoiceAxisNo3 = intChoiceAxisNo Then
                NextChoiceCardNo(CARDS_PCI_8134_Status)
            ElseIf intChoiceCardNo4 = intChoiceCardNo And intChoiceAxisNo4 = intChoiceAxisNo Then
                NextChoiceCardNo(CARDS_PCI_8134_Status)
            End If
        Next i

        intChoiceCardNo1 = intChoiceCardNo
        intChoiceAxisNo1 = intChoiceAxisNo
        ' Only after slot 1 holds its new pair are the data set up and redrawn for it.
        ConfigurateData1()
        DisplayData()

        ' Cleared last, so typing in the boxes is stored again only after every box has been
        ' refilled.
        para_flag = 0
    End Sub

    ''' <summary>
    ''' Same stepping as Next_Card_1_Click, but NextCoiceAxisNo moves to the next axis, and pairs
    ''' held by slots 2, 3 and 4 are skipped.
    ''' </summary>
    Private Sub Next_Axis_1_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Next_Axis_1.Click
        Dim i As Integer

        If fouraxisoperate34.DefInstance.IsLoaded = False Then
            Exit Sub
        End If
        para_flag = 1

        intChoiceCardNo = intChoiceCardNo1
        intChoiceAxisNo = intChoiceAxisNo1
        ' The first advance happens before the collision passes, so slot 1 always leaves its
        ' current pair.
        NextCoiceAxisNo(CARDS_PCI_8134_Status)

        For i = 0 To 2
            If intChoiceCardNo2 = intChoiceCardNo And intChoiceAxisNo2 = intChoiceAxisNo Then
                NextCoiceAxisNo(CARDS_PCI_8134_Status)
            ElseIf intChoiceCardNo3 = intChoiceCardNo And intChoiceAxisNo3 = intChoiceAxisNo Then
                NextCoiceAxisNo(CARDS_PCI_8134_Status)
            ElseIf intChoiceCardNo4 = intChoiceCardNo And intChoiceAxisNo4 = intChoiceAxisNo Then
                NextCoiceAxisNo(CARDS_PCI_8134_Status)
            End If
        Next i

        ' The advanced pair becomes slot 1's selection before ConfigurateData1 and DisplayData
        ' read it.
        intChoiceCardNo1 = intChoiceCardNo
        intChoiceAxisNo1 = intChoiceAxisNo
        ConfigurateData1()
        DisplayData()

        para_flag = 0
    End Sub


    ''' <summary>
    ''' A right-click calls frmhelp_txt with the control's name as text. The same pattern repeats
    ''' for each slot 1 control below.
    ''' </summary>
    Private Sub Start_Velocity_1_MouseDown(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.MouseEventArgs) Handles Start_Velocity_1.MouseDown
        If fouraxisoperate34.DefInstance.IsLoaded = False Then
            Exit Sub
        End If
        ' Left or middle clicks do nothing here, so normal focus and editing in the box are
        ' unchanged.
        If eventArgs.Button = MouseButtons.Right Then
            frmhelp_txt("Start_Velocity_1")
        End If
    End Sub

    Private Sub Maximum_Velocity_1_MouseDown(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.MouseEventArgs) Handles Maximum_Velocity_1.MouseDown
        If fouraxisoperate34.DefInstance.IsLoaded = False Then
            Exit Sub
        End If
        If eventArgs.Button = MouseButtons.Right Then
            frmhelp_txt("Maximum_Velocity_1")
        End If
    End Sub

    Private Sub Move_Delay_1_MouseDown(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.MouseEventArgs) Handles Move_Delay_1.MouseDown
        If fouraxisoperate34.DefInstance.IsLoaded = False Then
            Exit Sub
        End If
        If eventArgs.Button = MouseButtons.Right Then
            frmhelp_txt("Move_Delay_1")
        End If
    End Sub

    Private Sub T_Acceleration_1_MouseDown(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.MouseEventArgs) Handles T_Acceleration_1.MouseDown
        If fouraxisoperate34.DefInstance.IsLoaded = False Then
            Exit Sub
        End If
        If eventArgs.Button = MouseButtons.Right Then
            frmhelp_txt("T_Acceleration_1")
        End If
    End Sub

    Private Sub T_Deceleration_1_MouseDown(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.MouseEventArgs) Handles T_Deceleration_1.MouseDown
        If fouraxisoperate34.DefInstance.IsLoaded = False Then
            Exit Sub
        End If
        If eventArgs.Button = MouseButtons.Right Then
            frmhelp_txt("T_Deceleration_1")
        End If
    End Sub

    Private Sub S_Acceleration_1_MouseDown(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.MouseEventArgs) Handles S_Acceleration_1.MouseDown
        If fouraxisoperate34.DefInstance.IsLoaded = False Then
            Exit Sub
        End If
        If eventArgs.Button = MouseButtons.Right Then
            frmhelp_txt("S_Acceleration_1")
        End If
    End Sub

    Private Sub S_Deceleration_1_MouseDown(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.MouseEventArgs) Handles S_Deceleration_1.MouseDown
        If fouraxisoperate34.DefInstance.IsLoaded = False Then
            Exit Sub
        End If
        If eventArgs.Button = MouseButtons.Right Then
            frmhelp_txt("S_Deceleration_1")
        End If
    End Sub

    Private Sub Distance1_MouseDown(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.MouseEventArgs) Handles Distance1.MouseDown
        If fouraxisoperate34.DefInstance.IsLoaded = False Then
            Exit Sub
        End If
        If eventArgs.Button = MouseButtons.Right Then
            frmhelp_txt("Distance1")
        End If
    End Sub

    ''' <summary>
    ''' Right-clicking the Next Card button shows help only. A left click goes through the Click
    ''' handler above.
    ''' </summary>
    Private Sub Next_Card_1_MouseDown(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.MouseEventArgs) Handles Next_Card_1.MouseDown
        If fouraxisoperate34.DefInstance.IsLoaded = False Then
            Exit Sub
        End If
        If eventArgs.Button = MouseButtons.Right Then
            frmhelp_txt("Next_Card_1")
        End If
    End Sub

    Private Sub Next_Axis_1_MouseDown(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.MouseEventArgs) Handles Next_Axis_1.MouseDown
        If fouraxisoperate34.DefInstance.IsLoaded = False Then
            Exit Sub
        End If
        If eventArgs.Button = MouseButtons.Right Then
            frmhelp_txt("Next_Axis_1")
        End If
    End Sub

    Private Sub Vel_T_Curve_1_MouseDown(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.MouseEventArgs) Handles Vel_T_Curve_1.MouseDown
        If fouraxisoperate34.DefInstance.IsLoaded = False Then
            Exit Sub
        End If
        If eventArgs.Button = MouseButtons.Right Then
            frmhelp_txt("Vel_T_Curve_1")
        End If
    End Sub

    Private Sub Vel_S_Curve_1_MouseDown(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.MouseEventArgs) Handles Vel_S_Curve_1.MouseDown
        If fouraxisoperate34.DefInstance.IsLoaded = False Then
            Exit Sub
        End If
        If eventArgs.Button = MouseButtons.Right Then
            frmhelp_txt("Vel_S_Curve_1")
        End If
    End Sub

    ''' <summary>
    ''' The slot 2 help handlers start here. Each passes its own control name with the _2 suffix.
    ''' </summary>
    Private Sub Start_Velocity_2_MouseDown(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.MouseEventArgs) Handles Start_Velocity_2.MouseDown
        If fouraxisoperate34.DefInstance.IsLoaded = False Then
            Exit Sub
        End If
        If eventArgs.Button = MouseButtons.Right Then
            frmhelp_txt("Start_Velocity_2")
        End If
    End Sub

    Private Sub Maximum_Velocity_2_MouseDown(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.MouseEventArgs) Handles Maximum_Velocity_2.MouseDown
        If fouraxisoperate34.DefInstance.IsLoaded = False Then
            Exit Sub
        End If
        If eventArgs.Button = MouseButtons.Right Then
            frmhelp_txt("Maximum_Velocity_2")
        End If
    End Sub

    Private Sub Move_Delay_2_MouseDown(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.MouseEventArgs) Handles Move_Delay_2.MouseDown
        If fouraxisoperate34.DefInstance.IsLoaded = False Then
            Exit Sub
        End If
        If eventArgs.Button = MouseButtons.Right Then
            frmhelp_txt("Move_Delay_2")
        End If
    End Sub

    Private Sub T_Acceleration_2_MouseDown(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.MouseEventArgs) Handles T_Acceleration_2.MouseDown
        If fouraxisoperate34.DefInstance.IsLoaded = False Then
            Exit Sub
        End If
        If eventArgs.Button = MouseButtons.Right Then
            frmhelp_txt("T_Acceleration_2")
        End If
    End Sub

    Private Sub T_Deceleration_2_MouseDown(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.MouseEventArgs) Handles T_Deceleration_2.MouseDown
        If fouraxisoperate34.DefInstance.IsLoaded = False Then
            Exit Sub
        End If
        If eventArgs.Button = MouseButtons.Right Then
            frmhelp_txt("T_Deceleration_2")
        End If
    End Sub

    Private Sub S_Acceleration_2_MouseDown(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.MouseEventArgs) Handles S_Acceleration_2.MouseDown
        If fouraxisoperate34.DefInstance.IsLoaded = False Then
            Exit Sub
        End If
        If eventArgs.Button = MouseButtons.Right Then
            frmhelp_txt("S_Acceleration_2")
        End If
    End Sub

    Private Sub S_Deceleration_2_MouseDown(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.MouseEventArgs) Handles S_Deceleration_2.MouseDown
        If fouraxisoperate34.DefInstance.IsLoaded = False Then
            Exit Sub
        End If
        If eventArgs.Button = MouseButtons.Right Then
            frmhelp_txt("S_Deceleration_2")
        End If
    End Sub

    Private Sub Distance2_MouseDown(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.MouseEventArgs) Handles Distance2.MouseDown
        If fouraxisoperate34.DefInstance.IsLoaded = False Then
            Exit Sub
        End If
        If eventArgs.Button = MouseButtons.Right Then
            frmhelp_txt("Distance2")
        End If
    End Sub

    ''' <summary>
    ''' Only the right-click help for Next_Card_2 is handled here. This class has no Click handler
    ''' for Next_Card_2.
    ''' </summary>
    Private Sub Next_Card_2_MouseDown(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.MouseEventArgs) Handles Next_Card_2.MouseDown
        If fouraxisoperate34.DefInstance.IsLoaded = False Then
            Exit Sub
        End If
        If eventArgs.Button = MouseButtons.Right Then
            frmhelp_txt("Next_Card_2")
        End If
    End Sub

    Private Sub Next_Axis_2_MouseDown(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.MouseEventArgs) Handles Next_Axis_2.MouseDown
        If fouraxisoperate34.DefInstance.IsLoaded = False Then
            Exit Sub
        End If
        If eventArgs.Button = MouseButtons.Right Then
            frmhelp_txt("Next_Axis_2")
        End If
    End Sub

    ''' <summary>
    ''' The repeat-mode radio buttons have only help handlers here. Nothing in this class writes
    ''' Repeat_Mode from them.
    ''' </summary>
    Private Sub Repeat_Mode_OFF_2_MouseDown(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.MouseEventArgs) Handles Repeat_Mode_OFF_2.MouseDown
        If fouraxisoperate34.DefInstance.IsLoaded = False Then
            Exit Sub
        End If
        If eventArgs.Button = MouseButtons.Right Then
            frmhelp_txt("Repeat_Mode_OFF_2")
        End If
    End Sub

    Private Sub Repeat_Mode_ON_2_MouseDown(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.MouseEventArgs) Handles Repeat_Mode_ON_2.MouseDown
        If fouraxisoperate34.DefInstance.IsLoaded = False Then
            Exit Sub
        End If
        If eventArgs.Button = MouseButtons.Right Then
            frmhelp_txt("Repeat_Mode_ON_2")
        End If
    End Sub

    Private Sub Vel_T_Curve_2_MouseDown(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.MouseEventArgs) Handles Vel_T_Curve_2.MouseDown
        If fouraxisoperate34.DefInstance.IsLoaded = False Then
            Exit Sub
        End If
        If eventArgs.Button = MouseButtons.Right Then
            frmhelp_txt("Vel_T_Curve_2")
        End If
    End Sub

    ''' <summary>
    ''' The last help handler, for slot 2's S-curve radio button. Its CheckedChanged handler above
    ''' sets the curve mode itself.
    ''' </summary>
    Private Sub Vel_S_Curve_2_MouseDown(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.MouseEventArgs) Handles Vel_S_Curve_2.MouseDown
        If fouraxisoperate34.DefInstance.IsLoaded = False Then
            Exit Sub
        End If
        If eventArgs.Button = MouseButtons.Right Then
            frmhelp_txt("Vel_S_Curve_2")
        End If
    End Sub

End Class
