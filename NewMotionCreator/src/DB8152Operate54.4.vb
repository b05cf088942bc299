' Shows and edits the DB8152 settings of the card selected by intChoiceCardNo, which are held in
' per-card arrays, and pushes them to the PCI_8154 driver. DisplayData initializes that card and
' sends the stored signal logic levels, pulse modes and ERC state to the hardware. It then sets up
' the standard-motor or ECAM controls and fills the text boxes and check boxes from the same
' arrays. The Distance and ERC handlers write user edits back into those arrays, and the ERC radio
' buttons also call the driver at once. Right-clicking many controls opens help text chosen by a
' key string. Option Strict Off lets eventSender.Checked be read late-bound and lets integers be
' assigned to CheckState.
Option Strict Off
Option Explicit On
Partial Friend Class DB8152Operate54
    Inherits System.Windows.Forms.Form


    '********************DB8152(C) Operation*************************

    Public WithEvents Int_timeout As System.Windows.Forms.TextBox
    ''' <summary>
    ''' The four interrupt factor boxes are filled by DisplayData from DB8152_int1_factor to
    ''' DB8152_int4_factor. Nothing in this form reads them back.
    ''' </summary>
    Public WithEvents txtint_factor4 As System.Windows.Forms.TextBox
    Public WithEvents txtint_factor3 As System.Windows.Forms.TextBox
    Public WithEvents txtint_factor2 As System.Windows.Forms.TextBox
    Public WithEvents txtint_factor1 As System.Windows.Forms.TextBox
    ''' <summary>
    ''' Each interrupt check box shows Checked only when its DB8152_intN_enable entry is exactly 1.
    ''' Any other value, such as 2 or -1, shows it unchecked.
    ''' </summary>
    Public WithEvents chk_int1 As System.Windows.Forms.CheckBox
    Public WithEvents chk_int2 As System.Windows.Forms.CheckBox
    Public WithEvents chk_int3 As System.Windows.Forms.CheckBox
    Public WithEvents chk_int4 As System.Windows.Forms.CheckBox
    Public WithEvents chk_err As System.Windows.Forms.CheckBox
    ''' <summary>
    ''' Mirrors the shared Boolean bolpulsecontinuous54 rather than a per-card array entry.
    ''' </summary>
    Public WithEvents chk_pulsecontinuous54 As System.Windows.Forms.CheckBox
    ''' <summary>
    ''' DisplayData enables at most one of these two groups, chosen by DB8152_Mode of the current
    ''' card.
    ''' </summary>
    Public WithEvents GroupSlave_Motion As System.Windows.Forms.GroupBox
    Public WithEvents GroupECAM As System.Windows.Forms.GroupBox

    ''' <summary>
    ''' Reloads the whole form for card intChoiceCardNo. It sends the stored configuration to the
    ''' driver first and then refreshes every control. Every driver argument passes through CShort,
    ''' and this method has no error handler. A stored value outside -32768 to 32767 therefore
    ''' raises an overflow to the caller, and the later steps do not run.
    ''' </summary>
    Private Sub DisplayData()
 
        ' Each BelbeLia control receives the same InternalTest call before any of its modes,
        ' colors or states are changed below.
        Me.DBoolean1.InternalTest(144020276)
        Me.DBoolean2.InternalTest(144020276)
        Me.DBoolean3.InternalTest(144020276)
        Me.DBoolean4.InternalTest(144020276)
        Me.DBoolean5.InternalTest(144020276)
        Me.DBoolean6.InternalTest(144020276)

 
        Me.INT_S.InternalTest(144020276)
        Me.INT_B.InternalTest(144020276)
        Me.INT_E.InternalTest(144020276)
        Me.DChart1.InternalTest(144020276)
        'call SUBroutine to get PARAMETER.

        Call PCI_8154.B_8154_db52_initial(CShort(intChoiceCardNo))

        '--STEP5:B_8154_db52_set_EMG_logic-------
        Call PCI_8154.B_8154_db52_set_EMG_logic(CShort(intChoiceCardNo), CShort(DB8152Operate54a.DB8152_emg_logic(intChoiceCardNo)))

        ' '---STEP8:B_8154_db52_set_ELL_logic
        'call SUBroutine to get PARAMETER.
        Call PCI_8154.B_8154_db52_set_ELL_logic(CShort(intChoiceCardNo), CShort(DB8152Operate54a.DB8152_ell_logic(intChoiceCardNo)))

        '----STEP8 call SUBroutine to get PARAMETER.
        Call PCI_8154.B_8154_db52_set_ORG_logic(CShort(intChoiceCardNo), CShort(DB8152Operate54a.DB8152_org_logic(intChoiceCardNo)))

        '----STEP5 call SUBroutine to get PARAMETER.
        Call PCI_8154.B_8154_db52_set_ALM_logic(CShort(intChoiceCardNo), CShort(DB8152Operate54a.DB8152_alm_logic(intChoiceCardNo)))

        '----STEP5 call SUBroutine to get PARAMETER.
        Call PCI_8154.B_8154_db52_set_INP_logic(CShort(intChoiceCardNo), CShort(DB8152Operate54a.DB8152_inp_logic(intChoiceCardNo)))

        '----STEP5 call SUBroutine to get PARAMETER.
        Call PCI_8154.B_8154_db52_set_EZ_logic(CShort(intChoiceCardNo), CShort(DB8152Operate54a.DB8152_ez_logic(intChoiceCardNo)))

        '----STEP5 call SUBroutine to get PARAMETER.
        Call PCI_8154.B_8154_db52_set_ERC_logic(CShort(intChoiceCardNo), CShort(DB8152Operate54a.DB8152_erc_logic(intChoiceCardNo)))

        ' The logic levels above and the pulse modes below are all read from DB8152Operate54a
        ' arrays indexed by card number, after B_8154_db52_initial has been called for that card.
        Call PCI_8154.B_8154_db52_set_master_pls_iptmode(CShort(intChoiceCardNo), CShort(DB8152Operate54a.DB8152_Master_Iptmode(intChoiceCardNo)))

        '-----STEP13:B_8154_db52_set_slave_pls_iptmode-----------
        'call SUBroutine to get PARAMETER.
        Call PCI_8154.B_8154_db52_set_slave_pls_iptmode(CShort(intChoiceCardNo), CShort(DB8152Operate54a.DB8152_Slave_Iptmode(intChoiceCardNo)))

        '-----STEP13:B_8154_db52_set_slave_pls_outmode-----------
        'call SUBroutine to get PARAMETER.
        Call PCI_8154.B_8154_db52_set_slave_pls_outmode(CShort(intChoiceCardNo), CShort(DB8152Operate54a.DB8152_Slave_outmode(intChoiceCardNo)))
        'call SUBroutine to get PARAMETER.
        Call PCI_8154.B_8154_db52_set_erc(CShort(intChoiceCardNo), CShort(DB8152_ERC_On(intChoiceCardNo)))

        ' Subtracting from 1 flips the selector. A DB8152_Mode of 1 gives Case 0, the standard
        ' branch. A mode of 0 gives Case 1, the ECAM branch. Any other value matches neither
        ' branch, so the mode controls, groups and button captions keep whatever they showed
        ' before.
        Select Case 1 - DB8152_Mode(intChoiceCardNo)
            Case 0 '标准马达方式
                Me.DBoolean6.ControlMode = BelbeLia.enumCtrlMode.dbControl
                Me.DBoolean6.BackColor = System.Drawing.ColorTranslator.FromOle(&HFF8080)
                Me.DBoolean6.TopColor = System.Drawing.ColorTranslator.FromOle(&HFFC0C0)
                ' DBoolean6 shows state 0 for this branch and state 1 for the ECAM branch, so it
                ' always shows the state of the branch that ran.
                Me.DBoolean6.SetState(0, -1)
                Me.DBoolean2.ControlMode = BelbeLia.enumCtrlMode.dbControl
                Me.DBoolean2.BackColor = System.Drawing.ColorTranslator.FromOle(&HFF8080)
                Me.DBoolean2.TopColor = System.Drawing.ColorTranslator.FromOle(&HFFC0C0)
                ' Enabling the slave motion group here and disabling GroupECAM below keeps the two
                ' groups exclusive while this branch runs.
                Me.GroupSlave_Motion.Enabled = True
                Me.DBoolean1.ControlMode = BelbeLia.enumCtrlMode.dbControl
                Me.DBoolean1.BackColor = System.Drawing.ColorTranslator.FromOle(&HFF8080)
                Me.DBoolean1.TopColor = System.Drawing.ColorTranslator.FromOle(&HFFC0C0)
                ' The control of the inactive mode turns into a grey indicator and its group is
                ' disabled. The ECAM branch mirrors this with DBoolean1 and GroupSlave_Motion.
                Me.DBoolean5.ControlMode = BelbeLia.enumCtrlMode.dbIndicator
                Me.DBoolean5.BackColor = System.Drawing.ColorTranslator.FromOle(&HC0C0C0)
                Me.DBoolean5.TopColor = System.Drawing.ColorTranslator.FromOle(&HC0C0C0)
                Me.GroupECAM.Enabled = False
                ' The state index is 2 minus the slave motion mode. Mode 2 gives state 0 with the
                ' home-move captions, mode 1 gives state 1 and mode 0 gives state 2, and both of
                ' those show the forward and backward captions. A mode outside 0 to 2 leaves
                ' DBoolean1 and the captions unchanged.
                Select Case 2 - DB8152_Slave_Motion_Mode(intChoiceCardNo)
                    Case 0
                        Me.DBoolean1.SetState(0, -1)
                        Me.Play_Key2.Text = "Home Move-"
                        Me.Play_Key1.Text = "Home Move+"
                    Case 1
                        Me.DBoolean1.SetState(1, -1)
                        Me.Play_Key2.Text = "Backward Move"
                        Me.Play_Key1.Text = "Forward Move"
                    Case 2
                        Me.DBoolean1.SetState(2, -1)
                        Me.Play_Key2.Text = "Backward Move"
                        Me.Play_Key1.Text = "Forward Move"
                End Select

            Case 1 'ECAM方式
                Me.DBoolean6.ControlMode = BelbeLia.enumCtrlMode.dbControl
                Me.DBoolean6.BackColor = System.Drawing.ColorTranslator.FromOle(&HFF8080)
                Me.DBoolean6.TopColor = System.Drawing.ColorTranslator.FromOle(&HFFC0C0)
                Me.DBoolean6.SetState(1, -1)
                Me.DBoolean2.ControlMode = BelbeLia.enumCtrlMode.dbControl
                Me.DBoolean2.BackColor = System.Drawing.ColorTranslator.FromOle(&HFF8080)
                Me.DBoolean2.TopColor = System.Drawing.ColorTranslator.FromOle(&HFFC0C0)
                Me.GroupECAM.Enabled = True
                Me.DBoolean5.ControlMode = BelbeLia.enumCtrlMode.dbControl
                Me.DBoolean5.BackColor = System.Drawing.ColorTranslator.FromOle(&HFF8080)
                Me.DBoolean5.TopColor = System.Drawing.ColorTranslator.FromOle(&HFFC0C0)
                Me.DBoolean1.ControlMode = BelbeLia.enumCtrlMode.dbIndicator
                Me.DBoolean1.BackColor = System.Drawing.ColorTranslator.FromOle(&HC0C0C0)
                Me.DBoolean1.TopColor = System.Drawing.ColorTranslator.FromOle(&HC0C0C0)
                Me.GroupSlave_Motion.Enabled = False

                ' Same inversion as the slave selector. ECAM mode 2 gives state 0 and the EZ
                ' captions, 1 gives state 1 and the SRST captions, and 0 gives state 2 and the
                ' normal captions. Both Play_Key buttons get the same caption in every ECAM case.
                Select Case 2 - DB8152_ECAM_Mode(intChoiceCardNo)
                    Case 0
                        Me.DBoolean5.SetState(0, -1)
                        Me.Play_Key2.Text = "EZ Mode Start"
                        Me.Play_Key1.Text = "EZ Mode Start"
                    Case 1
                        Me.DBoolean5.SetState(1, -1)
                        Me.Play_Key2.Text = "SRST Mode Start"
                        Me.Play_Key1.Text = "SRST Mode Start"
                    Case 2
                        Me.DBoolean5.SetState(2, -1)
                        Me.Play_Key2.Text = "Normal Mode Start"
                        Me.Play_Key1.Text = "Normal Mode Start"
                End Select
        End Select
        'call SUBroutine to get PARAMETER.
        grp_Erc_logic_1.Checked = CBool(DB8152_ERC_On(intChoiceCardNo))
        grp_Erc_logic_0.Checked = Not CBool(DB8152_ERC_On(intChoiceCardNo))
        ' Str puts a leading space before non-negative numbers, so 250 is shown as " 250".
        ' IsNumeric still accepts that text.
        SRST_Point.Text = Str(DB8152_SRST_Point(intChoiceCardNo))
        ' Setting Distance.Text raises Distance_TextChanged. When the form is loaded and para_flag
        ' is not 1, the handler parses the text back and stores it with CInt. A whole number
        ' therefore comes back unchanged.
        Distance.Text = Str(DB8152_Distance(intChoiceCardNo))
        Velocity.Text = Str(DB8152_Velocity(intChoiceCardNo))

        Int_timeout.Text = Str(DB8152_Int_timeout(intChoiceCardNo))
        txtint_factor1.Text = Str(DB8152_int1_factor(intChoiceCardNo))
        txtint_factor2.Text = Str(DB8152_int2_factor(intChoiceCardNo))
        txtint_factor3.Text = Str(DB8152_int3_factor(intChoiceCardNo))
        txtint_factor4.Text = Str(DB8152_int4_factor(intChoiceCardNo))

        ' Only an exact 1 checks the box. CheckState 1 and 0 are Checked and Unchecked, and the
        ' assignment relies on Option Strict Off.
        If DB8152_int1_enable(intChoiceCardNo) = 1 Then
            chk_int1.CheckState = 1
        Else
            chk_int1.CheckState = 0
        End If

        If DB8152_int2_enable(intChoiceCardNo) = 1 Then
            chk_int2.CheckState = 1
        Else
            chk_int2.CheckState = 0
        End If


        If DB8152_int3_enable(intChoiceCardNo) = 1 Then
            chk_int3.CheckState = 1
        Else
            chk_int3.CheckState = 0
        End If

        If DB8152_int4_enable(intChoiceCardNo) = 1 Then
            chk_int4.CheckState = 1
        Else
            chk_int4.CheckState = 0
        End If


        If DB8152_err_enable(intChoiceCardNo) = 1 Then
            chk_err.CheckState = 1
        Else
            chk_err.CheckState = 0
        End If

        If bolpulsecontinuous54 = True Then
            chk_pulsecontinuous54.CheckState = 1
        Else
            chk_pulsecontinuous54.CheckState = 0
        End If

        ' These two calls run after the mode branch, so DBoolean2 ends with them whichever branch
        ' ran.
        Me.DBoolean2.SetState(0, 0)
        Me.DBoolean2.SetState(1, 0)

        ' Str adds a leading space here too, so card 0 is shown as "Card no : Card  0" with two
        ' spaces before the digit.
        Operate_Card_Label.Text = "Card no : Card " & Str(intChoiceCardNo)


    End Sub
    ''' <summary>
    ''' Keeps DB8152_Distance of the current card in step with the Distance box. Valid numeric text
    ''' is stored. Other text is replaced with the stored value.
    ''' </summary>
    Private Sub Distance_TextChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Distance.TextChanged
        Dim TextBoxValue As String

        ' Every handler in this form acts only while DefInstance.IsLoaded is True and
        ' ignores the event otherwise.
        If Not DefInstance.IsLoaded Then Exit Sub
        ' Any runtime error below jumps to the message box, and the stored distance keeps its
        ' previous value.
        On Error GoTo ErrorHandler


        ' With para_flag at 1 the edit is neither stored nor reverted, so the text box and the
        ' array can differ until the next change.
        If para_flag = 1 Then
            Exit Sub
        End If

        TextBoxValue = Distance.Text

        ' IsNumeric accepts text that CInt cannot hold, such as "1e12". CInt then overflows and
        ' control goes to ErrorHandler. CInt rounds halves to even, so "12.5" is stored as 12 and
        ' "13.5" as 14.
        If IsNumeric(TextBoxValue) = True Then
            DB8152_Distance(intChoiceCardNo) = CInt(TextBoxValue)
        Else
            ' Reverting the text raises this handler again. The second pass sees numeric text and
            ' stores the same value. For example, typing "abc" with 300 stored shows " 300" and
            ' keeps 300.
            Distance.Text = Str(DB8152_Distance(intChoiceCardNo))
        End If
        ' Leaves before the handler label so that a successful pass shows no message.
        Exit Sub
ErrorHandler:
        MsgBox("Float Number required ")

    End Sub

    ''' <summary>
    ''' Only the button that becomes checked acts. The button being unchecked also raises
    ''' CheckedChanged, but its Checked is False, so it does nothing.
    ''' </summary>
    Private Sub grp_Erc_logic_0_CheckedChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles grp_Erc_logic_0.CheckedChanged
        If Not DefInstance.IsLoaded Then Exit Sub
        If eventSender.Checked Then
            DB8152_ERC_On(intChoiceCardNo) = 0
            ' The driver is told at once and does not wait for the next DisplayData call. Setting
            ' the value to 0 here sends 0 for the current card.
            Call PCI_8154.B_8154_db52_set_erc(CShort(intChoiceCardNo), CShort(DB8152_ERC_On(intChoiceCardNo)))
        End If

    End Sub

    Private Sub grp_Erc_logic_1_CheckedChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles grp_Erc_logic_1.CheckedChanged
        If Not DefInstance.IsLoaded Then Exit Sub
        If eventSender.Checked Then
            DB8152_ERC_On(intChoiceCardNo) = 1
            ' Mirror of the off button. It stores 1 and sends it to the driver for the current
            ' card.
            Call PCI_8154.B_8154_db52_set_erc(CShort(intChoiceCardNo), CShort(DB8152_ERC_On(intChoiceCardNo)))
        End If


    End Sub

    ''' <summary>
    ''' Each MouseDown handler below follows one pattern. A right click passes a fixed key string to
    ''' frmHelp_txt, and any other button does nothing.
    ''' </summary>
    Private Sub Text5_3_MouseDown(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.MouseEventArgs)
        If Not DefInstance.IsLoaded Then Exit Sub
        If eventArgs.Button = System.Windows.Forms.MouseButtons.Right Then frmHelp_txt("Text5_3")

    End Sub

    Private Sub Text6_MouseDown(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.MouseEventArgs)
        If Not DefInstance.IsLoaded Then Exit Sub
        If eventArgs.Button = System.Windows.Forms.MouseButtons.Right Then frmHelp_txt("Text6")

    End Sub

    ''' <summary>
    ''' Wired to Set_Master_Position_Bn, but it passes the key "Set_Position_Bn", so that key
    ''' selects the help text shown.
    ''' </summary>
    Private Sub Set_Position_Bn_MouseDown(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.MouseEventArgs) Handles Set_Master_Position_Bn.MouseDown
        If Not DefInstance.IsLoaded Then Exit Sub
        If eventArgs.Button = System.Windows.Forms.MouseButtons.Right Then frmHelp_txt("Set_Position_Bn")

    End Sub

    Private Sub Text7_MouseDown(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.MouseEventArgs)
        If Not DefInstance.IsLoaded Then Exit Sub
        If eventArgs.Button = System.Windows.Forms.MouseButtons.Right Then frmHelp_txt("Text7")

    End Sub

    Private Sub Text3_2_MouseDown(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.MouseEventArgs)
        If Not DefInstance.IsLoaded Then Exit Sub
        If eventArgs.Button = System.Windows.Forms.MouseButtons.Right Then frmHelp_txt("Text3_2")

    End Sub

    Private Sub Text3_1_MouseDown(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.MouseEventArgs)
        If Not DefInstance.IsLoaded Then Exit Sub
        If eventArgs.Button = System.Windows.Forms.MouseButtons.Right Then frmHelp_txt("Text3_1")

    End Sub

    Private Sub Text3_0_MouseDown(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.MouseEventArgs)
        If Not DefInstance.IsLoaded Then Exit Sub
        If eventArgs.Button = System.Windows.Forms.MouseButtons.Right Then frmHelp_txt("Text3_0")

    End Sub


    Private Sub CMDClearINT_MouseDown(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.MouseEventArgs)
        If Not DefInstance.IsLoaded Then Exit Sub
        If eventArgs.Button = System.Windows.Forms.MouseButtons.Right Then frmHelp_txt("CMDClearINT")

    End Sub

    Private Sub Show_Vel_MouseDown(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.MouseEventArgs)
        If Not DefInstance.IsLoaded Then Exit Sub
        If eventArgs.Button = System.Windows.Forms.MouseButtons.Right Then frmHelp_txt("Show_Vel")

    End Sub

    Private Sub CMD_Show_Vel_MouseDown(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.MouseEventArgs)
        If Not DefInstance.IsLoaded Then Exit Sub
        If eventArgs.Button = System.Windows.Forms.MouseButtons.Right Then frmHelp_txt("CMD_Show_Vel")

    End Sub

    ''' <summary>
    ''' Wired to the ERC radio button grp_Erc_logic_0, yet the help key passed is
    ''' "grp_SVON_logic_0". The help text is chosen by that key and not by the control name.
    ''' </summary>
    Private Sub grp_SVON_logic_0_MouseDown(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.MouseEventArgs) Handles grp_Erc_logic_0.MouseDown
        If Not DefInstance.IsLoaded Then Exit Sub
        If eventArgs.Button = System.Windows.Forms.MouseButtons.Right Then frmHelp_txt("grp_SVON_logic_0")

    End Sub

    ''' <summary>
    ''' Same as the handler above, for grp_Erc_logic_1 with the key "grp_SVON_logic_1".
    ''' </summary>
    Private Sub grp_SVON_logic_1_MouseDown(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.MouseEventArgs) Handles grp_Erc_logic_1.MouseDown
        If Not DefInstance.IsLoaded Then Exit Sub
        If eventArgs.Button = System.Windows.Forms.MouseButtons.Right Then frmHelp_txt("grp_SVON_logic_1")

    End Sub


    Private Sub CMD_P_change_MouseDown(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.MouseEventArgs)
        If Not DefInstance.IsLoaded Then Exit Sub
        If eventArgs.Button = System.Windows.Forms.MouseButtons.Right Then frmHelp_txt("CMD_P_change")

    End Sub

    Private Sub CMD_V_Change_MouseDown(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.MouseEventArgs)
        If Not DefInstance.IsLoaded Then Exit Sub
        If eventArgs.Button = System.Windows.Forms.MouseButtons.Right Then frmHelp_txt("CMD_V_Change")

    End Sub

    ''' <summary>
    ''' The BelbeLia event gives the mouse button as a number rather than a MouseButtons value. 2 is
    ''' the right button, matching the right-click checks in the other handlers.
    ''' </summary>
    Private Sub DBoolean3_MouseDownEvent(ByVal eventSender As System.Object, ByVal eventArgs As AxBelbeLia._DDBooleanEvents_MouseDownEvent) Handles DBoolean3.MouseDownEvent
        If Not DefInstance.IsLoaded Then Exit Sub
        If eventArgs.button = 2 Then frmHelp_txt("DBoolean3")

    End Sub


    ''' <summary>
    ''' Label15, Label16, Label20 and Label21 are wired through Handles and each passes its own name
    ''' as the help key.
    ''' </summary>
    Private Sub Label15_MouseDown(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.MouseEventArgs) Handles Label15.MouseDown
        If Not DefInstance.IsLoaded Then Exit Sub
        If eventArgs.Button = System.Windows.Forms.MouseButtons.Right Then frmHelp_txt("Label15")

    End Sub

    Private Sub Label16_MouseDown(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.MouseEventArgs) Handles Label16.MouseDown
        If Not DefInstance.IsLoaded Then Exit Sub
        If eventArgs.Button = System.Windows.Forms.MouseButtons.Right Then frmHelp_txt("Label16")

    End Sub

    Private Sub Label20_MouseDown(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.MouseEventArgs) Handles Label20.MouseDown
        If Not DefInstance.IsLoaded Then Exit Sub
        If eventArgs.Button = System.Windows.Forms.MouseButtons.Right Then frmHelp_txt("Label20")

    End Sub

    Private Sub Label21_MouseDown(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.MouseEventArgs) Handles Label21.MouseDown
        If Not DefInstance.IsLoaded Then Exit Sub
        If eventArgs.Button = System.Windows.Forms.MouseButtons.Right Then frmHelp_txt("Label21")

    End Sub

    Private Sub _Label2_0_MouseDown(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.MouseEventArgs)
        If Not DefInstance.IsLoaded Then Exit Sub
        If eventArgs.Button = System.Windows.Forms.MouseButtons.Right Then frmHelp_txt("_Label2_0")

    End Sub

    Private Sub Position1_MouseDown(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.MouseEventArgs)
        If Not DefInstance.IsLoaded Then Exit Sub
        If eventArgs.Button = System.Windows.Forms.MouseButtons.Right Then frmHelp_txt("Position1")

    End Sub

    Private Sub Position2_MouseDown(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.MouseEventArgs)
        If Not DefInstance.IsLoaded Then Exit Sub
        If eventArgs.Button = System.Windows.Forms.MouseButtons.Right Then frmHelp_txt("Position2")

    End Sub

    ''' <summary>
    ''' Only a right click on Distance opens help. Typing in the box is handled separately by
    ''' Distance_TextChanged.
    ''' </summary>
    Private Sub Distance_MouseDown(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.MouseEventArgs) Handles Distance.MouseDown
        If Not DefInstance.IsLoaded Then Exit Sub
        If eventArgs.Button = System.Windows.Forms.MouseButtons.Right Then frmHelp_txt("Distance")

    End Sub

    Private Sub grp_Single_axis_move_repeat_mode_0_MouseDown(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.MouseEventArgs)
        If Not DefInstance.IsLoaded Then Exit Sub
        If eventArgs.Button = System.Windows.Forms.MouseButtons.Right Then frmHelp_txt("grp_Single_axis_move_repeat_mode_0")

    End Sub

    Private Sub grp_Single_axis_move_repeat_mode_1_MouseDown(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.MouseEventArgs)
        If Not DefInstance.IsLoaded Then Exit Sub
        If eventArgs.Button = System.Windows.Forms.MouseButtons.Right Then frmHelp_txt("grp_Single_axis_move_repeat_mode_1")

    End Sub

    Private Sub Check1_MouseDown(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.MouseEventArgs)
        If Not DefInstance.IsLoaded Then Exit Sub
        If eventArgs.Button = System.Windows.Forms.MouseButtons.Right Then frmHelp_txt("Check1")

    End Sub

    Private Sub grp_Single_axis_move_profile_0_MouseDown(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.MouseEventArgs)
        If Not DefInstance.IsLoaded Then Exit Sub
        If eventArgs.Button = System.Windows.Forms.MouseButtons.Right Then frmHelp_txt("grp_Single_axis_move_profile_0")

    End Sub

    Private Sub grp_Single_axis_move_profile_1_MouseDown(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.MouseEventArgs)
        If Not DefInstance.IsLoaded Then Exit Sub
        If eventArgs.Button = System.Windows.Forms.MouseButtons.Right Then frmHelp_txt("grp_Single_axis_move_profile_1")

    End Sub


    Private Sub Start_Velocity_MouseDown(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.MouseEventArgs)
        If Not DefInstance.IsLoaded Then Exit Sub
        If eventArgs.Button = System.Windows.Forms.MouseButtons.Right Then frmHelp_txt("Start_Velocity")

    End Sub

    Private Sub Maximum_Velocity_MouseDown(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.MouseEventArgs)
        If Not DefInstance.IsLoaded Then Exit Sub
        If eventArgs.Button = System.Windows.Forms.MouseButtons.Right Then frmHelp_txt("Maximum_Velocity")

    End Sub

    Private Sub T_Acceleration_MouseDown(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.MouseEventArgs)
        If Not DefInstance.IsLoaded Then Exit Sub
        If eventArgs.Button = System.Windows.Forms.MouseButtons.Right Then frmHelp_txt("T_Acceleration")

    End Sub

    Private Sub S_Acceleration_MouseDown(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.MouseEventArgs)
        If Not DefInstance.IsLoaded Then Exit Sub
        If eventArgs.Button = System.Windows.Forms.MouseButtons.Right Then frmHelp_txt("S_Acceleration")

    End Sub

    Private Sub T_Deceleration_MouseDown(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.MouseEventArgs)
        If Not DefInstance.IsLoaded Then Exit Sub
        If eventArgs.Button = System.Windows.Forms.MouseButtons.Right Then frmHelp_txt("T_Deceleration")

    End Sub

    Private Sub S_Deceleration_MouseDown(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.MouseEventArgs)
        If Not DefInstance.IsLoaded Then Exit Sub
        If eventArgs.Button = System.Windows.Forms.MouseButtons.Right Then frmHelp_txt("S_Deceleration")

    End Sub


    Private Sub Move_Delay_MouseDown(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.MouseEventArgs)
        If Not DefInstance.IsLoaded Then Exit Sub
        If eventArgs.Button = System.Windows.Forms.MouseButtons.Right Then frmHelp_txt("Move_Delay")

    End Sub

    Private Sub grp_Fix_speed_flag_1_MouseDown(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.MouseEventArgs)
        If Not DefInstance.IsLoaded Then Exit Sub
        If eventArgs.Button = System.Windows.Forms.MouseButtons.Right Then frmHelp_txt("grp_Fix_speed_flag_1")

    End Sub

    Private Sub Text4_MouseDown(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.MouseEventArgs)
        If Not DefInstance.IsLoaded Then Exit Sub
        If eventArgs.Button = System.Windows.Forms.MouseButtons.Right Then frmHelp_txt("Text4")

    End Sub

    Private Sub grp_Fix_speed_flag_0_MouseDown(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.MouseEventArgs)
        If Not DefInstance.IsLoaded Then Exit Sub
        If eventArgs.Button = System.Windows.Forms.MouseButtons.Right Then frmHelp_txt("grp_Fix_speed_flag_0")

    End Sub

    ''' <summary>
    ''' Right-click help for the Next_Card button. A left click does nothing in this handler.
    ''' </summary>
    Private Sub Next_Card_MouseDown(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.MouseEventArgs) Handles Next_Card.MouseDown
        If Not DefInstance.IsLoaded Then Exit Sub
        If eventArgs.Button = System.Windows.Forms.MouseButtons.Right Then frmHelp_txt("Next_Card")

    End Sub

    ''' <summary>
    ''' Passes "Next_Axis" as the help key for a right click, in the same way as Next_Card above.
    ''' </summary>
    Private Sub Next_Axis_MouseDown(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.MouseEventArgs)
        If Not DefInstance.IsLoaded Then Exit Sub
        If eventArgs.Button = System.Windows.Forms.MouseButtons.Right Then frmHelp_txt("Next_Axis")

    End Sub

End Class
