Option Strict Off
Option Explicit On

Imports System.IO.File
Imports System.Math
Partial Friend Class Operate02
	Inherits System.Windows.Forms.Form
	
    ''' <summary>
    ''' Writes the version keys and every installed card's axis settings to 8102.ini, then writes
    ''' the move settings of the same axes to 8102MC.ini.
    ''' </summary>
    Public Sub Save_Config02()
        ' ValueStr carries each value as text for the INI call. Assigning an Integer to it under
        ' Option Strict Off converts implicitly, so an output of 5 is written as "5".
        Dim ValueStr As String
        Dim TempStr1 As String
        Dim Device As Integer
        Dim i As Integer
        Dim code As System.Windows.Forms.Cursor
        Dim TempStr2 As String
        Dim TempInt4 As Integer
        ' Receives each write's result. Every call overwrites it and nothing reads it, so the
        ' method goes on the same way whether a write succeeds or fails.
        Dim TempInt1 As Long
        ' These three are filled by B_8102_get_version: first by the call for the selected card,
        ' then again on each loop pass over an installed card.
        Dim TempInt3, TempInt2, TempInt7 As Integer

        ' The current cursor is kept so it can be restored once all the INI writes are done.
        code = Cursor
        ' This sets the form's Cursor property, so the wait cursor shows over this form while both
        ' files are written.
        Cursor = System.Windows.Forms.Cursors.WaitCursor()

        ' The settings go to the Windows directory. DesFile still points at 8102MC.ini after this
        ' method returns.
        DesFile = WinDir & "\8102.ini"
        ' The versions of the selected card: the first output becomes FIRMWARE_Ver, the second
        ' DRVIER_Ver and the third DLL_Ver.
        HSL_Motion.B_8102_get_version(intChoiceCardNo, TempInt7, TempInt3, TempInt4)
        '-----------------------------------------------------------------------------------
        TempStr1 = "System"
        TempStr2 = "MOTIONCREATOR_Ver"
        ' MOTIONCREATOR_Ver is written from the variable of that name, not from the card call just
        ' above.
        TempInt1 = WritePrivateProfileString(TempStr1, TempStr2, MOTIONCREATOR_Ver, DesFile)
        ' TempInt3 and TempInt4 still hold the selected card's values here, so the System section
        ' describes intChoiceCardNo only, whichever cards are installed.
        ValueStr = TempInt3
        TempStr1 = "System"
        TempStr2 = "DRVIER_Ver"
        TempInt1 = WritePrivateProfileString(TempStr1, TempStr2, ValueStr, DesFile)

        ValueStr = TempInt4
        TempStr1 = "System"
        TempStr2 = "DLL_Ver"
        TempInt1 = WritePrivateProfileString(TempStr1, TempStr2, ValueStr, DesFile)

        '---------------------------------------------------------------------------------------
        '  For Card
        '-----------------------------------------------------------------------------------
        For Device = 0 To MAX_CARDS_PCI_8102 - 1
            ' Only installed cards are written. WritePrivateProfileString only adds or replaces
            ' single keys, so sections already in the file for other cards and axes are left as
            ' they are.
            If CARDS_PCI_8102_Status(Device) Then
                ' The section name follows the loop index, so Device 1 gives Card1.
                TempStr1 = "Card" & CStr(Device)
                ' Every installed card's section gets the firmware value read from that card.
                HSL_Motion.B_8102_get_version(Device, TempInt7, TempInt3, TempInt4)
                ' Only the first output is stored for each card. TempInt3 and TempInt4 are
                ' refilled by the call above but are not written in this loop.
                ValueStr = TempInt7
                TempStr2 = "FIRMWARE_Ver"
                TempInt1 = WritePrivateProfileString(TempStr1, TempStr2, ValueStr, DesFile)
                ' For Axis
                '-----------------------------------------------------------------------------------
                For i = 2 * Device To 2 * Device + 1
                    ' Each card owns two axes, 2*Device and 2*Device+1, so Device 1 writes Axis2
                    ' and Axis3. Every per-axis array must therefore reach index 2*Device+1 for
                    ' each installed card.
                    TempStr1 = "Axis" & CStr(i)
                    ' The key strings are the names stored in the file. Renaming one here writes a
                    ' new key and leaves the old key and its value in the file, since
                    ' WritePrivateProfileString only adds or replaces.
                    ValueStr = CStr(alm_logic(i))
                    TempStr2 = "ALM_logic"
                    TempInt1 = WritePrivateProfileString(TempStr1, TempStr2, ValueStr, DesFile)
                    ValueStr = CStr(alm_mode(i))
                    TempStr2 = "ALM_Mode"
                    TempInt1 = WritePrivateProfileString(TempStr1, TempStr2, ValueStr, DesFile)
                    ValueStr = CStr(inp_enable(i))
                    TempStr2 = "INP_Enable"
                    TempInt1 = WritePrivateProfileString(TempStr1, TempStr2, ValueStr, DesFile)
                    ValueStr = CStr(inp_logic(i))
                    TempStr2 = "INP_Logic"
                    TempInt1 = WritePrivateProfileString(TempStr1, TempStr2, ValueStr, DesFile)
                    ValueStr = CStr(LIMIT_Logic(i))
                    TempStr2 = "LIMIT_Logic"
                    TempInt1 = WritePrivateProfileString(TempStr1, TempStr2, ValueStr, DesFile)
                    ValueStr = CStr(pcs_logic(i))
                    TempStr2 = "PCS_Logic"
                    TempInt1 = WritePrivateProfileString(TempStr1, TempStr2, ValueStr, DesFile)
                    ValueStr = CStr(ltc_logic(i))
                    TempStr2 = "LTC_Logic"
                    TempInt1 = WritePrivateProfileString(TempStr1, TempStr2, ValueStr, DesFile)
                    ValueStr = CStr(erc_logic(i))
                    TempStr2 = "ERC_Logic"
                    TempInt1 = WritePrivateProfileString(TempStr1, TempStr2, ValueStr, DesFile)
                    ValueStr = CStr(ERC_Pulse_Width(i))
                    TempStr2 = "ERC_Pulse_Width"
                    TempInt1 = WritePrivateProfileString(TempStr1, TempStr2, ValueStr, DesFile)
                    ValueStr = CStr(PLS_Iptmode(i))
                    TempStr2 = "PLS_Iptmode"
                    TempInt1 = WritePrivateProfileString(TempStr1, TempStr2, ValueStr, DesFile)
                    ValueStr = CStr(PLS_logic(i))
                    TempStr2 = "PLS_logic"
                    TempInt1 = WritePrivateProfileString(TempStr1, TempStr2, ValueStr, DesFile)
                    ValueStr = CStr(PLS_outmode(i))
                    TempStr2 = "PLS_outmode"
                    TempInt1 = WritePrivateProfileString(TempStr1, TempStr2, ValueStr, DesFile)

                    ValueStr = CStr(move_ratio(i))
                    TempStr2 = "Move_Ratio"
                    TempInt1 = WritePrivateProfileString(TempStr1, TempStr2, ValueStr, DesFile)

                    ValueStr = CStr(ltc_src(i))
                    TempStr2 = "LTC_Src"
                    TempInt1 = WritePrivateProfileString(TempStr1, TempStr2, ValueStr, DesFile)

                    ValueStr = CStr(Feedback_Src(i))
                    TempStr2 = "Feedback_Src"
                    TempInt1 = WritePrivateProfileString(TempStr1, TempStr2, ValueStr, DesFile)

                    ValueStr = CStr(Home_mode(i))
                    TempStr2 = "Home_mode"
                    TempInt1 = WritePrivateProfileString(TempStr1, TempStr2, ValueStr, DesFile)
                    ValueStr = CStr(org_logic(i))
                    TempStr2 = "ORG_Logic"
                    TempInt1 = WritePrivateProfileString(TempStr1, TempStr2, ValueStr, DesFile)
                    ValueStr = CStr(ez_logic(i))
                    TempStr2 = "EZ_Logic"
                    TempInt1 = WritePrivateProfileString(TempStr1, TempStr2, ValueStr, DesFile)
                    ValueStr = CStr(ez_count(i))
                    TempStr2 = "EZ_Count"
                    TempInt1 = WritePrivateProfileString(TempStr1, TempStr2, ValueStr, DesFile)
                    ValueStr = CStr(ERC_Out(i))
                    TempStr2 = "ERC_Out"
                    TempInt1 = WritePrivateProfileString(TempStr1, TempStr2, ValueStr, DesFile)
                    ValueStr = CStr(PLUS_Limit(i))
                    TempStr2 = "PLUS_Limit"
                    TempInt1 = WritePrivateProfileString(TempStr1, TempStr2, ValueStr, DesFile)
                    ValueStr = CStr(NEG_Limit(i))
                    TempStr2 = "NEG_Limit"
                    TempInt1 = WritePrivateProfileString(TempStr1, TempStr2, ValueStr, DesFile)
                    ValueStr = CStr(FA_Speed(i))
                    TempStr2 = "FA_Speed"
                    TempInt1 = WritePrivateProfileString(TempStr1, TempStr2, ValueStr, DesFile)
                    ValueStr = CStr(sd_mode(i))
                    TempStr2 = "SD_Mode"
                    TempInt1 = WritePrivateProfileString(TempStr1, TempStr2, ValueStr, DesFile)
                    ValueStr = CStr(sd_logic(i))
                    TempStr2 = "SD_Logic"
                    TempInt1 = WritePrivateProfileString(TempStr1, TempStr2, ValueStr, DesFile)
                    ValueStr = CStr(sd_latch(i))
                    TempStr2 = "SD_Latch"
                    TempInt1 = WritePrivateProfileString(TempStr1, TempStr2, ValueStr, DesFile)
                    ValueStr = CStr(SVON_logic(i))
                    TempStr2 = "SVON_logic"
                    TempInt1 = WritePrivateProfileString(TempStr1, TempStr2, ValueStr, DesFile)
                    ValueStr = CStr(Limit_mode(i))
                    TempStr2 = "Limit_mode"
                    TempInt1 = WritePrivateProfileString(TempStr1, TempStr2, ValueStr, DesFile)

                Next
            End If
        Next

        ' This second file holds the move-screen settings per axis, with the same Axis<n> section
        ' names and the same two-axes-per-card numbering.
        DesFile = WinDir & "\8102MC.ini"

        '-----------------------------------------------------------------------------------
        '  For Card
        For Device = 0 To MAX_CARDS_PCI_8102 - 1
            ' This is the same installed-card test as the first pass, so 8102MC.ini receives
            ' exactly the axes that 8102.ini received.
            If CARDS_PCI_8102_Status(Device) Then
                TempStr1 = "Card" & CStr(Device)
                ' For Axis
                '-----------------------------------------------------------------------------------
                For i = 2 * Device To 2 * Device + 1
                    ' Axis sections match those in 8102.ini, so Device 2 writes Axis4 and Axis5.
                    TempStr1 = "Axis" & CStr(i)
                    ValueStr = CStr(int_factor(i))
                    TempStr2 = "int_factor"
                    TempInt1 = WritePrivateProfileString(TempStr1, TempStr2, ValueStr, DesFile)

                    ValueStr = CStr(Soft_Limit_enable(i))
                    TempStr2 = "Soft_Limit_enable"
                    TempInt1 = WritePrivateProfileString(TempStr1, TempStr2, ValueStr, DesFile)
                    ValueStr = CStr(Soft_Limit_mode(i))
                    TempStr2 = "Soft_Limit_mode"
                    TempInt1 = WritePrivateProfileString(TempStr1, TempStr2, ValueStr, DesFile)

                    ValueStr = CStr(sd_enable(i))
                    TempStr2 = "sd_enable"
                    TempInt1 = WritePrivateProfileString(TempStr1, TempStr2, ValueStr, DesFile)

                    ValueStr = CStr(Speed_range(i))
                    TempStr2 = "Speed_range"
                    TempInt1 = WritePrivateProfileString(TempStr1, TempStr2, ValueStr, DesFile)

                    ValueStr = CStr(Fix_speed_flag(i))
                    TempStr2 = "Fix_speed_flag"
                    TempInt1 = WritePrivateProfileString(TempStr1, TempStr2, ValueStr, DesFile)

                    ValueStr = CStr(Single_axis_move_profile(i))
                    TempStr2 = "Single_axis_move_profile"
                    TempInt1 = WritePrivateProfileString(TempStr1, TempStr2, ValueStr, DesFile)

                    ' The mode is written as held in the array, which DisplayData rewrites from
                    ' the mode buttons whenever it runs.
                    ValueStr = CStr(Single_axis_move_mode(i))
                    TempStr2 = "Single_axis_move_mode"
                    TempInt1 = WritePrivateProfileString(TempStr1, TempStr2, ValueStr, DesFile)

                    ValueStr = CStr(Single_axis_move_repeat_mode(i))
                    TempStr2 = "Single_axis_move_repeat_mode"
                    TempInt1 = WritePrivateProfileString(TempStr1, TempStr2, ValueStr, DesFile)

                    ' The keys from here to Single_axis_move_delay come from the arrays that the
                    ' TextChanged handlers below fill as the user types. An edit therefore reaches
                    ' the file only when this method runs.
                    ValueStr = CStr(Single_axis_move_position_abs1(i))
                    TempStr2 = "Single_axis_move_position_abs1"
                    TempInt1 = WritePrivateProfileString(TempStr1, TempStr2, ValueStr, DesFile)

                    ValueStr = CStr(Single_axis_move_position_abs2(i))
                    TempStr2 = "Single_axis_move_position_abs2"
                    TempInt1 = WritePrivateProfileString(TempStr1, TempStr2, ValueStr, DesFile)

                    ValueStr = CStr(Single_axis_move_position_rel(i))
                    TempStr2 = " Single_axis_move_position_rel"
                    TempInt1 = WritePrivateProfileString(TempStr1, TempStr2, ValueStr, DesFile)

                    ValueStr = CStr(Single_axis_move_speed_min(i))
                    TempStr2 = "Single_axis_move_speed_min"
                    TempInt1 = WritePrivateProfileString(TempStr1, TempStr2, ValueStr, DesFile)

                    ValueStr = CStr(Single_axis_move_speed_max(i))
                    TempStr2 = "Single_axis_move_speed_max"
                    TempInt1 = WritePrivateProfileString(TempStr1, TempStr2, ValueStr, DesFile)

                    ValueStr = CStr(Single_axis_move_time_acc(i))
                    TempStr2 = "Single_axis_move_time_acc"
                    TempInt1 = WritePrivateProfileString(TempStr1, TempStr2, ValueStr, DesFile)

                    ValueStr = CStr(Single_axis_move_time_dec(i))
                    TempStr2 = "Single_axis_move_time_dec"
                    TempInt1 = WritePrivateProfileString(TempStr1, TempStr2, ValueStr, DesFile)

                    ValueStr = CStr(Single_axis_move_s_vsacc(i))
                    TempStr2 = "Single_axis_move_s_vsacc"
                    TempInt1 = WritePrivateProfileString(TempStr1, TempStr2, ValueStr, DesFile)

                    ValueStr = CStr(Single_axis_move_s_vsdec(i))
                    TempStr2 = "Single_axis_move_s_vsdec"
                    TempInt1 = WritePrivateProfileString(TempStr1, TempStr2, ValueStr, DesFile)

                    ' The delay is written as held in the array, not as shown on screen. An array
                    ' value of 2500, which DisplayData shows as 2.5, is written as 2500.
                    ValueStr = CStr(Single_axis_move_delay(i))
                    TempStr2 = "Single_axis_move_delay"
                    TempInt1 = WritePrivateProfileString(TempStr1, TempStr2, ValueStr, DesFile)

                    ValueStr = CStr(Manual_Pulser_move_input_mode(i))
                    TempStr2 = "Manual_Pulser_move_input_mode"
                    TempInt1 = WritePrivateProfileString(TempStr1, TempStr2, ValueStr, DesFile)
                    ValueStr = CStr(Manual_Pulser_move_input_inverse(i))
                    TempStr2 = "Manual_Pulser_move_input_inverse"
                    TempInt1 = WritePrivateProfileString(TempStr1, TempStr2, ValueStr, DesFile)

                    ' Home_mode is written to both files from the same array, so both copies match
                    ' after a save.
                    ValueStr = CStr(Home_mode(i))
                    TempStr2 = "Home_mode"
                    TempInt1 = WritePrivateProfileString(TempStr1, TempStr2, ValueStr, DesFile)
                Next
            End If
        Next

        ' The cursor saved at the start is put back only here, after both files are written.
        Cursor = code
    End Sub

    ''' <summary>
    ''' Loads the selected axis into the screen and normalizes Single_axis_move_mode from the mode
    ''' buttons.
    ''' </summary>
    Private Sub DisplayData()
        ' InternalTest is called on all four controls with the same argument before any state or
        ' style is set.
        DBoolean1.InternalTest(144020276)
        DBoolean2.InternalTest(144020276)
        DBoolean3.InternalTest(144020276)
        DBoolean4.InternalTest(144020276)

        ' Buttons are indexed in reverse of the mode. Button k stands for mode 4 - k, so mode 4
        ' lights button 0 and mode 0 lights button 4. For example, mode 1 gives Case 3 and
        ' SetState(3, -1). A mode outside 0 to 4 matches no case, and no button is set here.
        Select Case 4 - Single_axis_move_mode(intChoiceAxisNo)
            ' Every case applies the same DBoolean2 style, and that style is applied again after
            ' the If chain below, so the cases differ only in the DBoolean1 index they light.
            Case 0
                ' The second argument, -1, is nonzero, so the GetState tests below read this
                ' button as lit.
                DBoolean1.SetState(0, -1)
                DBoolean2.ControlMode = BelbeLia.enumCtrlMode.dbControl
                DBoolean2.BackColor = System.Drawing.ColorTranslator.FromOle(&HFF8080)
                DBoolean2.TopColor = System.Drawing.ColorTranslator.FromOle(&HFFC0C0)
            Case 1
                DBoolean1.SetState(1, -1)
                DBoolean2.ControlMode = BelbeLia.enumCtrlMode.dbControl
                DBoolean2.BackColor = System.Drawing.ColorTranslator.FromOle(&HFF8080)
                DBoolean2.TopColor = System.Drawing.ColorTranslator.FromOle(&HFFC0C0)
            Case 2
                DBoolean1.SetState(2, -1)
                DBoolean2.ControlMode = BelbeLia.enumCtrlMode.dbControl
                DBoolean2.BackColor = System.Drawing.ColorTranslator.FromOle(&HFF8080)
                DBoolean2.TopColor = System.Drawing.ColorTranslator.FromOle(&HFFC0C0)
            Case 3
                DBoolean1.SetState(3, -1)
                DBoolean2.ControlMode = BelbeLia.enumCtrlMode.dbControl
                DBoolean2.BackColor = System.Drawing.ColorTranslator.FromOle(&HFF8080)
                DBoolean2.TopColor = System.Drawing.ColorTranslator.FromOle(&HFFC0C0)
            Case 4
                DBoolean1.SetState(4, -1)
                DBoolean2.ControlMode = BelbeLia.enumCtrlMode.dbControl
                DBoolean2.BackColor = System.Drawing.ColorTranslator.FromOle(&HFF8080)
                DBoolean2.TopColor = System.Drawing.ColorTranslator.FromOle(&HFFC0C0)
        End Select

        ' Value11 to Value15 stand for buttons 0 to 4, which are modes 4, 3, 2, 1 and 0.
        Dim Value11, Value12, Value13, Value14, Value15 As Boolean
        Value11 = (DBoolean1.GetState(0) <> 0)
        Value12 = (DBoolean1.GetState(1) <> 0)
        Value13 = (DBoolean1.GetState(2) <> 0)
        Value14 = (DBoolean1.GetState(3) <> 0)
        Value15 = (DBoolean1.GetState(4) <> 0)

        ' The mode is read back from the buttons, not kept from the Select above. Only a pattern
        ' with exactly one lit button rewrites Single_axis_move_mode and the captions. With no lit
        ' button or several, the mode, the captions and the speed-profile button stay as they
        ' were.
        If (Value11 And Not Value12 And Not Value13 _
                   And Not Value14 And Not Value15) Then
            ' For example, a stored mode 4 lit button 0 above, so only Value11 is true here. Mode
            ' 4 is then written back unchanged, and both captions become Home Move.
            Play_Key2.Text = "Home Move"
            Play_Key1.Text = "Home Move"
            Single_axis_move_mode(intChoiceAxisNo) = 4
            ' The speed-profile button is enabled only for modes 0 and 1.
            CMD_Speed_Profile.Enabled = False
        ElseIf (Not Value11 And Value12 And Not Value13 _
                   And Not Value14 And Not Value15) Then
            ' Mode 3 leaves the Play_Key1 and Play_Key2 captions as the previous mode set them.
            Single_axis_move_mode(intChoiceAxisNo) = 3
            CMD_Speed_Profile.Enabled = False
        ElseIf (Not Value11 And Not Value12 And Value13 _
                   And Not Value14 And Not Value15) Then
            ' Modes 2 and 1 set the same Forward and Backward captions and differ only in whether
            ' the speed-profile button is enabled.
            Single_axis_move_mode(intChoiceAxisNo) = 2
            Play_Key2.Text = "Backward Move"
            Play_Key1.Text = "Forward Move"
            CMD_Speed_Profile.Enabled = False
        ElseIf (Not Value11 And Not Value12 And Not Value13 _
                   And Value14 And Not Value15) Then
            Play_Key2.Text = "Backward Move"
            Play_Key1.Text = "Forward Move"
            Single_axis_move_mode(intChoiceAxisNo) = 1
            CMD_Speed_Profile.Enabled = True
        ElseIf (Not Value11 And Not Value12 And Not Value13 _
                    And Not Value14 And Value15) Then
            ' The mode 0 captions refer to the two targets typed into the Position1 and Position2
            ' boxes.
            Play_Key2.Text = "Move to Position2"
            Play_Key1.Text = "Move to Position1"
            Single_axis_move_mode(intChoiceAxisNo) = 0
            CMD_Speed_Profile.Enabled = True
        End If

        ' This styling runs whatever the branch above did, so both controls end in dbControl mode
        ' with the same colors even when no case matched.
        DBoolean2.ControlMode = BelbeLia.enumCtrlMode.dbControl
        DBoolean1.ControlMode = BelbeLia.enumCtrlMode.dbControl
        DBoolean1.BackColor = System.Drawing.ColorTranslator.FromOle(&HFF8080)
        DBoolean1.TopColor = System.Drawing.ColorTranslator.FromOle(&HFFC0C0)
        DBoolean2.BackColor = System.Drawing.ColorTranslator.FromOle(&HFF8080)
        DBoolean2.TopColor = System.Drawing.ColorTranslator.FromOle(&HFFC0C0)

        ' Any nonzero value counts as set, and exactly one radio button of each pair ends up
        ' checked. The same rule applies to the profile and SVON pairs below.
        grp_Single_axis_move_repeat_mode_1.Checked = (Single_axis_move_repeat_mode(intChoiceAxisNo) <> 0)
        grp_Single_axis_move_repeat_mode_0.Checked = Not (Single_axis_move_repeat_mode(intChoiceAxisNo) <> 0)


        ' This test and the one that enables the S-curve boxes below treat any nonzero profile the
        ' same way. The _1 button is therefore checked exactly when S_Acceleration and
        ' S_Deceleration are enabled.
        grp_Single_axis_move_profile_1.Checked = (Single_axis_move_profile(intChoiceAxisNo) <> 0)
        grp_Single_axis_move_profile_0.Checked = Not (Single_axis_move_profile(intChoiceAxisNo) <> 0)

        grp_SVON_logic_1.Checked = (SVON_logic(intChoiceAxisNo) <> 0)
        grp_SVON_logic_0.Checked = Not (SVON_logic(intChoiceAxisNo) <> 0)

        ' Str puts a leading space before non-negative numbers, so 100 becomes " 100"; IsNumeric
        ' in the handlers accepts it. Each assignment here also raises that box's TextChanged
        ' handler.
        Position1.Text = Str(Single_axis_move_position_abs1(intChoiceAxisNo))
        ' With para_flag not 1, each of these assignments is read back by its handler. For
        ' example, " 100" passes IsNumeric and stores 100 again, so the array keeps its value.
        Position2.Text = Str(Single_axis_move_position_abs2(intChoiceAxisNo))
        Distance.Text = Str(Single_axis_move_position_rel(intChoiceAxisNo))
        Start_Velocity.Text = Str(Single_axis_move_speed_min(intChoiceAxisNo))
        Maximum_Velocity.Text = Str(Single_axis_move_speed_max(intChoiceAxisNo))
        T_Acceleration.Text = Str(Single_axis_move_time_acc(intChoiceAxisNo))

        T_Deceleration.Text = Str(Single_axis_move_time_dec(intChoiceAxisNo))
        S_Acceleration.Text = Str(Single_axis_move_s_vsacc(intChoiceAxisNo))
        S_Deceleration.Text = Str(Single_axis_move_s_vsdec(intChoiceAxisNo))
        ' The delay is shown divided by 1000, so a stored 2500 displays as " 2.5".
        Move_Delay.Text = Str(Single_axis_move_delay(intChoiceAxisNo) / 1000)
        ' This is assigned without Str, so the text has no leading space: 100 shows as "100",
        ' unlike the boxes above.
        Set_FA_Speed.Text = FA_Speed(intChoiceAxisNo)
        ' The S-curve fields are editable only when the profile is nonzero.
        If Single_axis_move_profile(intChoiceAxisNo) = 0 Then
            ' Disabling only blocks typing. The lines above have already set the text, and a
            ' disabled box still raises TextChanged, so the handlers run for these boxes too.
            S_Acceleration.Enabled = False
            S_Deceleration.Enabled = False
        Else
            S_Acceleration.Enabled = True
            S_Deceleration.Enabled = True
        End If

        ' Both states of DBoolean2 are cleared every time the screen is refreshed.
        DBoolean2.SetState(0, 0)
        DBoolean2.SetState(1, 0)

        ' Str adds its leading space after the literal's trailing space, so card 0 shows as "Card
        ' no : Card  0" with two spaces. The axis label below does the same.
        Operate_Card_Label.Text = "Card no : Card " + Str(intChoiceCardNo)
        Operate_Axis_Label.Text = "Axis no : Axis " + Str(intChoiceAxisNo)
    End Sub

    ''' <summary>
    ''' Copies the typed position into Single_axis_move_position_abs1 for the selected axis.
    ''' </summary>
    Private Sub Position1_TextChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Position1.TextChanged
        ' The edit is stored only while DefInstance.IsLoaded is True and para_flag is not 1.
        ' Otherwise the box can show a value that is not in the array.
        If Not DefInstance.IsLoaded Then Exit Sub
        ' The error handler is set after the load test and before any conversion, so only failures
        ' in the lines below reach the message.
        On Error GoTo Position1_Error
        If para_flag = 1 Then Exit Sub
        ' Non-numeric or empty text is replaced by the stored value. That replacement raises this
        ' handler again, which then finds numeric text and stores the same value back.
        If (IsNumeric(Position1.Text) = True) Then
            ' The text is converted implicitly to the array's element type. A numeric string that
            ' type cannot hold jumps to the error message and leaves the old value in place.
            Single_axis_move_position_abs1(intChoiceAxisNo) = Position1.Text
            ' Without this exit, the code would run on into the label below and show the message
            ' after every accepted edit.
            Exit Sub
        Else
            ' This is set without Str, so the restored text has no leading space: typing "abc"
            ' over a stored 100 leaves "100" in the box.
            Position1.Text = Single_axis_move_position_abs1(intChoiceAxisNo)
            Exit Sub
        End If
' Reached only through On Error; the normal paths exit above.
Position1_Error:
        ' After the message, the handler ends with the rejected text still in the box. The next
        ' change to the box runs all the checks again.
        MsgBox("Float Number required ")
    End Sub

    ''' <summary>
    ''' Follows the same pattern as Position1_TextChanged, storing into
    ''' Single_axis_move_position_abs2.
    ''' </summary>
    Private Sub Position2_TextChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Position2.TextChanged
        If Not DefInstance.IsLoaded Then Exit Sub
        On Error GoTo Position2_Error
        If para_flag = 1 Then Exit Sub
        If (IsNumeric(Position2.Text) = True) Then
            Single_axis_move_position_abs2(intChoiceAxisNo) = Position2.Text
            Exit Sub
        Else
            Position2.Text = Single_axis_move_position_abs2(intChoiceAxisNo)
            Exit Sub
        End If
Position2_Error:
        MsgBox("Float Number required ")
    End Sub

    ''' <summary>
    ''' Follows the same pattern, storing the relative distance in Single_axis_move_position_rel.
    ''' Negative input such as "-5" passes IsNumeric and is kept as typed.
    ''' </summary>
    Private Sub Distance_TextChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Distance.TextChanged
        If Not DefInstance.IsLoaded Then Exit Sub
        On Error GoTo Distance_Error
        If para_flag = 1 Then Exit Sub
        If (IsNumeric(Distance.Text) = True) Then
            Single_axis_move_position_rel(intChoiceAxisNo) = Distance.Text
            Exit Sub
        Else
            Distance.Text = Single_axis_move_position_rel(intChoiceAxisNo)
            Exit Sub
        End If
Distance_Error:
        MsgBox("Float Number required ")
    End Sub

    ''' <summary>
    ''' Follows the same pattern as Position1_TextChanged, for the start speed.
    ''' </summary>
    Private Sub Start_Velocity_TextChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Start_Velocity.TextChanged
        If Not DefInstance.IsLoaded Then Exit Sub
        On Error GoTo Start_Velocity_Error
        If para_flag = 1 Then Exit Sub
        If (IsNumeric(Start_Velocity.Text) = True) Then
            ' No comparison with Single_axis_move_speed_max is made, so a start speed above the
            ' maximum is stored as typed.
            Single_axis_move_speed_min(intChoiceAxisNo) = Start_Velocity.Text
            Exit Sub
        Else
            Start_Velocity.Text = Single_axis_move_speed_min(intChoiceAxisNo)
            Exit Sub
        End If
Start_Velocity_Error:
        MsgBox("Float Number required ")
    End Sub

    ''' <summary>
    ''' Follows the same pattern for Single_axis_move_speed_max. Like the start speed, it is stored
    ''' without any range check.
    ''' </summary>
    Private Sub Maximum_Velocity_TextChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Maximum_Velocity.TextChanged
        If Not DefInstance.IsLoaded Then Exit Sub
        On Error GoTo Maximum_Velocity_Error
        If para_flag = 1 Then Exit Sub
        If (IsNumeric(Maximum_Velocity.Text) = True) Then
            Single_axis_move_speed_max(intChoiceAxisNo) = Maximum_Velocity.Text
            Exit Sub
        Else
            Maximum_Velocity.Text = Single_axis_move_speed_max(intChoiceAxisNo)
            Exit Sub
        End If
Maximum_Velocity_Error:
        MsgBox("Float Number required ")
    End Sub

    ''' <summary>
    ''' Follows the same pattern for the acceleration time held in Single_axis_move_time_acc.
    ''' </summary>
    Private Sub T_Acceleration_TextChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles T_Acceleration.TextChanged
        If Not DefInstance.IsLoaded Then Exit Sub
        On Error GoTo T_Acceleration_Error
        If para_flag = 1 Then Exit Sub
        If (IsNumeric(T_Acceleration.Text) = True) Then
            Single_axis_move_time_acc(intChoiceAxisNo) = T_Acceleration.Text
            Exit Sub
        Else
            T_Acceleration.Text = Single_axis_move_time_acc(intChoiceAxisNo)
            Exit Sub
        End If
T_Acceleration_Error:
        MsgBox("Float Number required ")
    End Sub

    ''' <summary>
    ''' Follows the same pattern for the deceleration time held in Single_axis_move_time_dec.
    ''' </summary>
    Private Sub T_Deceleration_TextChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles T_Deceleration.TextChanged
        If Not DefInstance.IsLoaded Then Exit Sub
        On Error GoTo T_Deceleration_Error
        If para_flag = 1 Then Exit Sub
        If (IsNumeric(T_Deceleration.Text) = True) Then
            Single_axis_move_time_dec(intChoiceAxisNo) = T_Deceleration.Text
            Exit Sub
        Else
            T_Deceleration.Text = Single_axis_move_time_dec(intChoiceAxisNo)
            Exit Sub
        End If
T_Deceleration_Error:
        MsgBox("Float Number required ")
    End Sub

    ''' <summary>
    ''' Follows the same pattern for Single_axis_move_s_vsacc. It still runs while the box is
    ''' disabled for a zero profile, because DisplayData sets the box's text either way.
    ''' </summary>
    Private Sub S_Acceleration_TextChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles S_Acceleration.TextChanged
        If Not DefInstance.IsLoaded Then Exit Sub
        On Error GoTo S_Acceleration_Error
        If para_flag = 1 Then Exit Sub
        If (IsNumeric(S_Acceleration.Text) = True) Then
            Single_axis_move_s_vsacc(intChoiceAxisNo) = S_Acceleration.Text
            Exit Sub
        Else
            S_Acceleration.Text = Single_axis_move_s_vsacc(intChoiceAxisNo)
            Exit Sub
        End If
S_Acceleration_Error:
        MsgBox("Float Number required ")
    End Sub

    ''' <summary>
    ''' Follows the same pattern for Single_axis_move_s_vsdec, and it also runs while the box is
    ''' disabled, as S_Acceleration's handler does.
    ''' </summary>
    Private Sub S_Deceleration_TextChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles S_Deceleration.TextChanged
        If Not DefInstance.IsLoaded Then Exit Sub
        On Error GoTo S_Deceleration_Error
        If para_flag = 1 Then Exit Sub
        If (IsNumeric(S_Deceleration.Text) = True) Then
            Single_axis_move_s_vsdec(intChoiceAxisNo) = S_Deceleration.Text
            Exit Sub
        Else
            S_Deceleration.Text = Single_axis_move_s_vsdec(intChoiceAxisNo)
            Exit Sub
        End If
S_Deceleration_Error:
        MsgBox("Float Number required ")
    End Sub

End Class
