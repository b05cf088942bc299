' Loads one card's stored settings into this window, sends the stored logic, pulse-mode and ERC
' settings to the card through PCI_8158 calls, and writes some edits back. The settings live in
' arrays indexed by [Global].intChoiceCardNo. DisplayData does the whole refresh in one pass: it
' tests the display controls, initialises the card, sends each setting, switches the mode
' controls, then fills the text boxes and check boxes. The change handlers go the other way: they
' write an edited value into the same array slot and, for ERC, send it to the card straight away.
' Each handler first returns when DB8152Operate58.DefInstance.IsLoaded is False, and most handlers
' below only open help text on a right click.
Option Strict Off
Option Explicit On

Imports VB = Microsoft.VisualBasic
Partial Friend Class DB8152Operate58
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' DisplayData fills this from DB8152_Int_timeout for the current card using Str, which puts a
    ''' leading space before non-negative numbers, so a stored 100 shows as " 100".
    ''' </summary>
    Public WithEvents Int_timeout As System.Windows.Forms.TextBox
    ''' <summary>
    ''' The four factor boxes and the four chk_int boxes pair up by their digit with
    ''' DB8152_int1..int4_factor and DB8152_int1..int4_enable for the current card.
    ''' </summary>
    Public WithEvents txtint_factor4 As System.Windows.Forms.TextBox
    Public WithEvents txtint_factor3 As System.Windows.Forms.TextBox
    Public WithEvents txtint_factor2 As System.Windows.Forms.TextBox
    Public WithEvents txtint_factor1 As System.Windows.Forms.TextBox
    ''' <summary>
    ''' DisplayData checks each of these only when its enable entry is exactly 1, so a stored 0 or 2
    ''' leaves it unchecked.
    ''' </summary>
    Public WithEvents chk_int1 As System.Windows.Forms.CheckBox
    Public WithEvents chk_int2 As System.Windows.Forms.CheckBox
    Public WithEvents chk_int3 As System.Windows.Forms.CheckBox
    Public WithEvents chk_int4 As System.Windows.Forms.CheckBox
    ''' <summary>
    ''' chk_err follows DB8152_err_enable by the same exactly-1 rule as the chk_int boxes.
    ''' </summary>
    Public WithEvents chk_err As System.Windows.Forms.CheckBox
    ''' <summary>
    ''' DisplayData enables only one of GroupSlave_Motion and GroupECAM, chosen by DB8152_Mode. When
    ''' the mode is neither 0 nor 1, both keep whatever state they already had.
    ''' </summary>
    Public WithEvents GroupSlave_Motion As System.Windows.Forms.GroupBox
    Public WithEvents GroupECAM As System.Windows.Forms.GroupBox
    ''' <summary>
    ''' This box follows the single flag [Global].bolpulsecontinuous58, not a per-card array, so it
    ''' shows the same state whichever card is chosen.
    ''' </summary>
    Public WithEvents chk_pulsecontinuous58 As System.Windows.Forms.CheckBox

    ''' <summary>
    ''' Brings the window and the card in line with the stored settings for
    ''' [Global].intChoiceCardNo. Call it again after the chosen card changes, because every read
    ''' below uses that index at the moment of the call.
    ''' </summary>
    Private Sub DisplayData()
        ' Each of the ten controls gets the same InternalTest argument before any card call is
        ' made.
        DBoolean1.InternalTest(144020276) : DBoolean2.InternalTest(144020276) : DBoolean3.InternalTest(144020276) : DBoolean4.InternalTest(144020276) : DBoolean5.InternalTest(144020276) : DBoolean6.InternalTest(144020276) : INT_S.InternalTest(144020276) : INT_B.InternalTest(144020276) : INT_E.InternalTest(144020276) : DChart1.InternalTest(144020276)

        ' The card is initialised first, and every setting below is sent after it, so the card
        ' ends up holding the stored values in this order.
        PCI_8158.B_8158_db52_initial([Global].intChoiceCardNo)
        ' Each logic level is read from [Global].DB8152Operate58a at the current card index. For
        ' card 2, for example, DB8152_emg_logic(2) is what reaches the card.
        PCI_8158.B_8158_db52_set_EMG_logic([Global].intChoiceCardNo, [Global].DB8152Operate58a.DB8152_emg_logic([Global].intChoiceCardNo))
        PCI_8158.B_8158_db52_set_ELL_logic([Global].intChoiceCardNo, [Global].DB8152Operate58a.DB8152_ell_logic([Global].intChoiceCardNo))
        PCI_8158.B_8158_db52_set_ORG_logic([Global].intChoiceCardNo, [Global].DB8152Operate58a.DB8152_org_logic([Global].intChoiceCardNo))
        PCI_8158.B_8158_db52_set_ALM_logic([Global].intChoiceCardNo, [Global].DB8152Operate58a.DB8152_alm_logic([Global].intChoiceCardNo))
        PCI_8158.B_8158_db52_set_INP_logic([Global].intChoiceCardNo, [Global].DB8152Operate58a.DB8152_inp_logic([Global].intChoiceCardNo))
        PCI_8158.B_8158_db52_set_EZ_logic([Global].intChoiceCardNo, [Global].DB8152Operate58a.DB8152_ez_logic([Global].intChoiceCardNo))
        PCI_8158.B_8158_db52_set_ERC_logic([Global].intChoiceCardNo, [Global].DB8152Operate58a.DB8152_erc_logic([Global].intChoiceCardNo))
        PCI_8158.B_8158_db52_set_master_pls_iptmode([Global].intChoiceCardNo, [Global].DB8152Operate58a.DB8152_Master_Iptmode([Global].intChoiceCardNo))
        PCI_8158.B_8158_db52_set_slave_pls_iptmode([Global].intChoiceCardNo, [Global].DB8152Operate58a.DB8152_Slave_Iptmode([Global].intChoiceCardNo))
        PCI_8158.B_8158_db52_set_slave_pls_outmode([Global].intChoiceCardNo, [Global].DB8152Operate58a.DB8152_Slave_outmode([Global].intChoiceCardNo))
        ' ERC is sent from DB8152_ERC_On, not from the DB8152Operate58a arrays. The same entry
        ' later sets the two ERC radio buttons, so the card and the buttons show one value.
        PCI_8158.B_8158_db52_set_erc([Global].intChoiceCardNo, DB8152_ERC_On([Global].intChoiceCardNo))

        ' The subtraction swaps the case order. DB8152_Mode 1 gives 1 - 1 = 0, the first case,
        ' which the comment calls Pcs mode. Mode 0 gives 1, the second case. Any other mode
        ' matches no case, so the controls, the group boxes and the button captions keep their
        ' previous state.
        Select Case (1 - DB8152_Mode([Global].intChoiceCardNo))
            Case 0 '0 = Pcs mode
                ' In this branch DBoolean6, DBoolean2 and DBoolean1 become clickable controls with
                ' the same colour pair. DBoolean5 becomes an indicator with one colour for back
                ' and top, and GroupECAM is disabled.
                DBoolean6.ControlMode = BelbeLia.enumCtrlMode.dbControl : DBoolean6.BackColor = System.Drawing.ColorTranslator.FromOle(&HFF8080) : DBoolean6.TopColor = System.Drawing.ColorTranslator.FromOle(&HFFC0C0) : DBoolean6.SetState(0, -1)
                DBoolean2.ControlMode = BelbeLia.enumCtrlMode.dbControl : DBoolean2.BackColor = System.Drawing.ColorTranslator.FromOle(&HFF8080) : DBoolean2.TopColor = System.Drawing.ColorTranslator.FromOle(&HFFC0C0) : GroupSlave_Motion.Enabled = True
                DBoolean1.ControlMode = BelbeLia.enumCtrlMode.dbControl : DBoolean1.BackColor = System.Drawing.ColorTranslator.FromOle(&HFF8080) : DBoolean1.TopColor = System.Drawing.ColorTranslator.FromOle(&HFFC0C0)
                DBoolean5.ControlMode = BelbeLia.enumCtrlMode.dbIndicator : DBoolean5.BackColor = System.Drawing.ColorTranslator.FromOle(&HC0C0C0) : DBoolean5.TopColor = System.Drawing.ColorTranslator.FromOle(&HC0C0C0) : GroupECAM.Enabled = False

                ' The motion mode is mapped the same way. Stored 2 gives case 0, the home moves.
                ' Stored 1 gives case 1 and stored 0 gives case 2, both labelled Forward and
                ' Backward. DBoolean1 is set to the case number, not the stored value, so stored 0
                ' sets state 2. Values outside 0 to 2 change neither the state nor the captions.
                Select Case (2 - DB8152_Slave_Motion_Mode([Global].intChoiceCardNo))
                    Case 0 : DBoolean1.SetState(0, -1) : Play_Key2.Text = "Home Move-" : Play_Key1.Text = "Home Move+"
                    Case 1 : DBoolean1.SetState(1, -1) : Play_Key2.Text = "Backward Move" : Play_Key1.Text = "Forward Move"
                    Case 2 : DBoolean1.SetState(2, -1) : Play_Key2.Text = "Backward Move" : Play_Key1.Text = "Forward Move"
                End Select
            Case 1
                ' This branch mirrors the one above. DBoolean5 becomes clickable and DBoolean1
                ' becomes the grey indicator, GroupECAM is enabled and GroupSlave_Motion is
                ' disabled, and DBoolean6 is set to state 1 instead of 0.
                DBoolean6.ControlMode = BelbeLia.enumCtrlMode.dbControl : DBoolean6.BackColor = System.Drawing.ColorTranslator.FromOle(&HFF8080) : DBoolean6.TopColor = System.Drawing.ColorTranslator.FromOle(&HFFC0C0) : DBoolean6.SetState(1, -1)
                DBoolean2.ControlMode = BelbeLia.enumCtrlMode.dbControl : DBoolean2.BackColor = System.Drawing.ColorTranslator.FromOle(&HFF8080) : DBoolean2.TopColor = System.Drawing.ColorTranslator.FromOle(&HFFC0C0) : GroupECAM.Enabled = True
                DBoolean5.ControlMode = BelbeLia.enumCtrlMode.dbControl : DBoolean5.BackColor = System.Drawing.ColorTranslator.FromOle(&HFF8080) : DBoolean5.TopColor = System.Drawing.ColorTranslator.FromOle(&HFFC0C0)
                DBoolean1.ControlMode = BelbeLia.enumCtrlMode.dbIndicator : DBoolean1.BackColor = System.Drawing.ColorTranslator.FromOle(&HC0C0C0) : DBoolean1.TopColor = System.Drawing.ColorTranslator.FromOle(&HC0C0C0) : GroupSlave_Motion.Enabled = False
                ' Stored ECAM mode 2 gives EZ, 1 gives SRST and 0 gives Normal. Unlike the motion
                ' branch, both Play_Key buttons get the same caption.
                Select Case (2 - DB8152_ECAM_Mode([Global].intChoiceCardNo))
                    Case 0 : DBoolean5.SetState(0, -1) : Play_Key2.Text = "EZ Mode Start" : Play_Key1.Text = "EZ Mode Start"
                    Case 1 : DBoolean5.SetState(1, -1) : Play_Key2.Text = "SRST Mode Start" : Play_Key1.Text = "SRST Mode Start"
                    Case 2 : DBoolean5.SetState(2, -1) : Play_Key2.Text = "Normal Mode Start" : Play_Key1.Text = "Normal Mode Start"
                End Select
        End Select

        ' CBool turns any nonzero value into True, so a stored 1 checks grp_Erc_logic_1 and a
        ' stored 0 checks grp_Erc_logic_0. If IsLoaded is already True, the button whose state
        ' changes raises its CheckedChanged handler, which stores the same value and sends it to
        ' the card again.
        grp_Erc_logic_1.Checked = CBool(DB8152_ERC_On([Global].intChoiceCardNo))
        grp_Erc_logic_0.Checked = Not CBool(DB8152_ERC_On([Global].intChoiceCardNo))

        ' Str keeps the leading space on non-negative values, and the Distance handler's IsNumeric
        ' test accepts text with that space.
        SRST_Point.Text = Str(DB8152_SRST_Point([Global].intChoiceCardNo))
        Distance.Text = Str(DB8152_Distance([Global].intChoiceCardNo))
        Velocity.Text = Str(DB8152_Velocity([Global].intChoiceCardNo))
        Int_timeout.Text = Str(DB8152_Int_timeout([Global].intChoiceCardNo))

        txtint_factor1.Text = Str(DB8152_int1_factor([Global].intChoiceCardNo))
        txtint_factor2.Text = Str(DB8152_int2_factor([Global].intChoiceCardNo))
        txtint_factor3.Text = Str(DB8152_int3_factor([Global].intChoiceCardNo))
        txtint_factor4.Text = Str(DB8152_int4_factor([Global].intChoiceCardNo))
        If DB8152_int1_enable([Global].intChoiceCardNo) = 1 Then chk_int1.CheckState = System.Windows.Forms.CheckState.Checked Else chk_int1.CheckState = System.Windows.Forms.CheckState.Unchecked
        If DB8152_int2_enable([Global].intChoiceCardNo) = 1 Then chk_int2.CheckState = System.Windows.Forms.CheckState.Checked Else chk_int2.CheckState = System.Windows.Forms.CheckState.Unchecked
        If DB8152_int3_enable([Global].intChoiceCardNo) = 1 Then chk_int3.CheckState = System.Windows.Forms.CheckState.Checked Else chk_int3.CheckState = System.Windows.Forms.CheckState.Unchecked
        If DB8152_int4_enable([Global].intChoiceCardNo) = 1 Then chk_int4.CheckState = System.Windows.Forms.CheckState.Checked Else chk_int4.CheckState = System.Windows.Forms.CheckState.Unchecked
        If DB8152_err_enable([Global].intChoiceCardNo) = 1 Then chk_err.CheckState = System.Windows.Forms.CheckState.Checked Else chk_err.CheckState = System.Windows.Forms.CheckState.Unchecked

        ' This flag is shared, not indexed by card, so switching cards never changes this box.
        If [Global].bolpulsecontinuous58 Then
            chk_pulsecontinuous58.CheckState = System.Windows.Forms.CheckState.Checked
        Else
            chk_pulsecontinuous58.CheckState = System.Windows.Forms.CheckState.Unchecked
        End If

        ' DBoolean2 gets state indexes 0 and 1 with 0 as the second argument, where the mode block
        ' above passed -1.
        DBoolean2.SetState(0, 0) : DBoolean2.SetState(1, 0)
        ' Str adds its leading space here too, so card 0 reads "Card no : Card  0" with two spaces
        ' before the digit.
        Operate_Card_Label.Text = "Card no : Card " & Str([Global].intChoiceCardNo)

    End Sub

    ''' <summary>
    ''' Copies the edited distance into DB8152_Distance for the current card. It does not send the
    ''' distance to the card.
    ''' </summary>
    Private Sub Distance_TextChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Distance.TextChanged

        ' The guard reads the default instance, not Me, so the handler does nothing until that
        ' instance reports IsLoaded as True, including while DisplayData fills the box before
        ' load.
        If DB8152Operate58.DefInstance.IsLoaded = False Then Exit Sub
        ' Placed after the IsLoaded check, so the error trap covers only the conversion and
        ' the store.
        On Error GoTo vError
        ' While para_flag is 1, an edit is neither stored nor reverted, and the box can hold text
        ' that differs from the array.
        If para_flag = 1 Then Exit Sub
        ' IsNumeric also accepts forms such as "1e3" or " 12.5". Option Strict Off lets the text
        ' be assigned straight to the array element. If that conversion fails, control jumps to
        ' vError and the array keeps its old value.
        If IsNumeric(Distance.Text) = True Then
            DB8152_Distance([Global].intChoiceCardNo) = Distance.Text
        Else
            ' Reverting sets Text, which raises TextChanged again. That second pass sees the
            ' stored value as text and writes the same value back. For example, typing "abc" over
            ' 250 returns the box to "250", with no leading space because CStr is used here.
            Distance.Text = CStr(DB8152_Distance([Global].intChoiceCardNo))
        End If
        ' Without this exit, every successful edit would fall through into the error message.
        Exit Sub
vError:
        ' After the message the box still shows the rejected text, and DB8152_Distance still holds
        ' the previous value.
        MsgBox("Float Number required ", MsgBoxStyle.OKOnly)

    End Sub

    ''' <summary>
    ''' grp_Erc_logic_0 and grp_Erc_logic_1 form a pair that keeps DB8152_ERC_On at 0 or 1 and sends
    ''' each change to the card at once.
    ''' </summary>
    Private Sub grp_Erc_logic_0_CheckedChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles grp_Erc_logic_0.CheckedChanged

        ' The handler acts only while the default instance reports IsLoaded as True.
        ' Otherwise a click changes neither the array nor the card.
        If DB8152Operate58.DefInstance.IsLoaded = False Then Exit Sub
        ' Switching buttons raises CheckedChanged on both of them. This test lets only the newly
        ' checked one act, so one switch sends ERC exactly once. Option Strict Off allows Checked
        ' to be read from the Object sender late-bound.
        If eventSender.Checked Then
            DB8152_ERC_On([Global].intChoiceCardNo) = 0
            ' The value is stored first and then sent from the array, so the card and
            ' DisplayData's next read agree.
            PCI_8158.B_8158_db52_set_erc([Global].intChoiceCardNo, DB8152_ERC_On([Global].intChoiceCardNo))
        End If

    End Sub

    Private Sub grp_Erc_logic_1_CheckedChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles grp_Erc_logic_1.CheckedChanged

        If DB8152Operate58.DefInstance.IsLoaded = False Then Exit Sub
        If eventSender.Checked Then
            ' This is the same store-then-send order as the logic 0 handler, with the value 1.
            DB8152_ERC_On([Global].intChoiceCardNo) = 1
            PCI_8158.B_8158_db52_set_erc([Global].intChoiceCardNo, DB8152_ERC_On([Global].intChoiceCardNo))
        End If

    End Sub


    ''' <summary>
    ''' Help handlers open the help text named by the string only on a right-button press. Other
    ''' buttons do nothing here. The same guard on IsLoaded applies to every handler that
    ''' follows.
    ''' </summary>
    Private Sub Text5_3_MouseDown(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.MouseEventArgs)

        If DB8152Operate58.DefInstance.IsLoaded = False Then Exit Sub

        ' Only the right button opens help. Left and middle presses fall through, and the control
        ' keeps its normal click behaviour.
        If eventArgs.Button = System.Windows.Forms.MouseButtons.Right Then
            frmhelp_txt("Text5_3")
        End If

    End Sub

    Private Sub Text6_MouseDown(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.MouseEventArgs)

        If DB8152Operate58.DefInstance.IsLoaded = False Then Exit Sub
        If eventArgs.Button = System.Windows.Forms.MouseButtons.Right Then
            frmhelp_txt("Text6")
        End If

    End Sub

    ''' <summary>
    ''' Help is looked up by the string literal, so a right click on Set_Master_Position_Bn opens
    ''' the entry named Set_Position_Bn.
    ''' </summary>
    Private Sub Set_Position_Bn_MouseDown(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.MouseEventArgs) Handles Set_Master_Position_Bn.MouseDown

        If DB8152Operate58.DefInstance.IsLoaded = False Then Exit Sub
        If eventArgs.Button = System.Windows.Forms.MouseButtons.Right Then
            frmhelp_txt("Set_Position_Bn")
        End If

    End Sub

    Private Sub Text7_MouseDown(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.MouseEventArgs)

        If DB8152Operate58.DefInstance.IsLoaded = False Then Exit Sub
        If eventArgs.Button = System.Windows.Forms.MouseButtons.Right Then
            frmhelp_txt("Text7")
        End If

    End Sub

    Private Sub Text3_2_MouseDown(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.MouseEventArgs)

        If DB8152Operate58.DefInstance.IsLoaded = False Then Exit Sub
        If eventArgs.Button = System.Windows.Forms.MouseButtons.Right Then
            frmhelp_txt("Text3_2")
        End If

    End Sub

    Private Sub Text3_1_MouseDown(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.MouseEventArgs)

        If DB8152Operate58.DefInstance.IsLoaded = False Then Exit Sub
        If eventArgs.Button = System.Windows.Forms.MouseButtons.Right Then
            frmhelp_txt("Text3_1")
        End If

    End Sub

    Private Sub Text3_0_MouseDown(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.MouseEventArgs)

        If DB8152Operate58.DefInstance.IsLoaded = False Then Exit Sub
        If eventArgs.Button = System.Windows.Forms.MouseButtons.Right Then
            frmhelp_txt("Text3_0")
        End If

    End Sub

    Private Sub CMDClearINT_MouseDown(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.MouseEventArgs)

        If DB8152Operate58.DefInstance.IsLoaded = False Then Exit Sub
        If eventArgs.Button = System.Windows.Forms.MouseButtons.Right Then
            frmhelp_txt("CMDClearINT")
        End If

    End Sub

    Private Sub Show_Vel_MouseDown(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.MouseEventArgs)

        If DB8152Operate58.DefInstance.IsLoaded = False Then Exit Sub
        If eventArgs.Button = System.Windows.Forms.MouseButtons.Right Then
            frmhelp_txt("Show_Vel")
        End If

    End Sub

    Private Sub CMD_Show_Vel_MouseDown(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.MouseEventArgs)

        If DB8152Operate58.DefInstance.IsLoaded = False Then Exit Sub
        If eventArgs.Button = System.Windows.Forms.MouseButtons.Right Then
            frmhelp_txt("CMD_Show_Vel")
        End If

    End Sub

    ''' <summary>
    ''' This handler is attached to grp_Erc_logic_0 but asks for the help entry grp_SVON_logic_0.
    ''' Renaming either the control or the key changes which text appears.
    ''' </summary>
    Private Sub grp_SVON_logic_0_MouseDown(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.MouseEventArgs) Handles grp_Erc_logic_0.MouseDown

        If DB8152Operate58.DefInstance.IsLoaded = False Then Exit Sub
        If eventArgs.Button = System.Windows.Forms.MouseButtons.Right Then
            frmhelp_txt("grp_SVON_logic_0")
        End If

    End Sub

    ''' <summary>
    ''' This follows the same pattern for grp_Erc_logic_1, whose help key is grp_SVON_logic_1.
    ''' </summary>
    Private Sub grp_SVON_logic_1_MouseDown(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.MouseEventArgs) Handles grp_Erc_logic_1.MouseDown

        If DB8152Operate58.DefInstance.IsLoaded = False Then Exit Sub
        If eventArgs.Button = System.Windows.Forms.MouseButtons.Right Then
            frmhelp_txt("grp_SVON_logic_1")
        End If

    End Sub


    Private Sub CMD_P_change_MouseDown(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.MouseEventArgs)

        If DB8152Operate58.DefInstance.IsLoaded = False Then Exit Sub
        If eventArgs.Button = System.Windows.Forms.MouseButtons.Right Then
            frmhelp_txt("CMD_P_change")
        End If

    End Sub

    Private Sub CMD_V_Change_MouseDown(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.MouseEventArgs)

        If DB8152Operate58.DefInstance.IsLoaded = False Then Exit Sub
        If eventArgs.Button = System.Windows.Forms.MouseButtons.Right Then
            frmhelp_txt("CMD_V_Change")
        End If

    End Sub

    ''' <summary>
    ''' This handler takes the ActiveX event arguments type, so it reads the lower-case button
    ''' member instead of a MouseButtons value.
    ''' </summary>
    Private Sub DBoolean3_MouseDownEvent(ByVal eventSender As System.Object, ByVal eventArgs As AxBelbeLia._DDBooleanEvents_MouseDownEvent) Handles DBoolean3.MouseDownEvent

        If DB8152Operate58.DefInstance.IsLoaded = False Then Exit Sub
        ' The ActiveX event carries the button as a plain number. 2 is its right button, so this
        ' matches the right-button test used by the other handlers.
        If eventArgs.button = 2 Then
            frmhelp_txt("DBoolean3")
        End If

    End Sub

    Private Sub Label15_MouseDown(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.MouseEventArgs) Handles Label15.MouseDown

        If DB8152Operate58.DefInstance.IsLoaded = False Then Exit Sub
        If eventArgs.Button = System.Windows.Forms.MouseButtons.Right Then
            frmhelp_txt("Label15")
        End If

    End Sub

    Private Sub Label16_MouseDown(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.MouseEventArgs) Handles Label16.MouseDown

        If DB8152Operate58.DefInstance.IsLoaded = False Then Exit Sub
        If eventArgs.Button = System.Windows.Forms.MouseButtons.Right Then
            frmhelp_txt("Label16")
        End If

    End Sub

    Private Sub Label20_MouseDown(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.MouseEventArgs) Handles Label20.MouseDown

        If DB8152Operate58.DefInstance.IsLoaded = False Then Exit Sub
        If eventArgs.Button = System.Windows.Forms.MouseButtons.Right Then
            frmhelp_txt("Label20")
        End If

    End Sub

    Private Sub Label21_MouseDown(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.MouseEventArgs) Handles Label21.MouseDown

        If DB8152Operate58.DefInstance.IsLoaded = False Then Exit Sub
        If eventArgs.Button = System.Windows.Forms.MouseButtons.Right Then
            frmhelp_txt("Label21")
        End If

    End Sub

    Private Sub _Label2_0_MouseDown(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.MouseEventArgs)

        If DB8152Operate58.DefInstance.IsLoaded = False Then Exit Sub
        If eventArgs.Button = System.Windows.Forms.MouseButtons.Right Then
            frmhelp_txt("_Label2_0")
        End If

    End Sub

    Private Sub Position1_MouseDown(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.MouseEventArgs)

        If DB8152Operate58.DefInstance.IsLoaded = False Then Exit Sub
        If eventArgs.Button = System.Windows.Forms.MouseButtons.Right Then
            frmhelp_txt("Position1")
        End If

    End Sub

    Private Sub Position2_MouseDown(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.MouseEventArgs)

        If DB8152Operate58.DefInstance.IsLoaded = False Then Exit Sub
        If eventArgs.Button = System.Windows.Forms.MouseButtons.Right Then
            frmhelp_txt("Position2")
        End If

    End Sub

    ''' <summary>
    ''' Distance has both this handler and the TextChanged handler above. A right click opens help
    ''' only and never touches DB8152_Distance.
    ''' </summary>
    Private Sub Distance_MouseDown(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.MouseEventArgs) Handles Distance.MouseDown

        If DB8152Operate58.DefInstance.IsLoaded = False Then Exit Sub
        If eventArgs.Button = System.Windows.Forms.MouseButtons.Right Then
            frmhelp_txt("Distance")
        End If

    End Sub

    Private Sub grp_Single_axis_move_repeat_mode_0_MouseDown(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.MouseEventArgs)

        If DB8152Operate58.DefInstance.IsLoaded = False Then Exit Sub
        If eventArgs.Button = System.Windows.Forms.MouseButtons.Right Then
            frmhelp_txt("grp_Single_axis_move_repeat_mode_0")
        End If

    End Sub

    Private Sub grp_Single_axis_move_repeat_mode_1_MouseDown(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.MouseEventArgs)

        If DB8152Operate58.DefInstance.IsLoaded = False Then Exit Sub
        If eventArgs.Button = System.Windows.Forms.MouseButtons.Right Then
            frmhelp_txt("grp_Single_axis_move_repeat_mode_1")
        End If

    End Sub

    Private Sub Check1_MouseDown(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.MouseEventArgs)

        If DB8152Operate58.DefInstance.IsLoaded = False Then Exit Sub
        If eventArgs.Button = System.Windows.Forms.MouseButtons.Right Then
            frmhelp_txt("Check1")
        End If

    End Sub

    Private Sub grp_Single_axis_move_profile_0_MouseDown(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.MouseEventArgs)

        If DB8152Operate58.DefInstance.IsLoaded = False Then Exit Sub
        If eventArgs.Button = System.Windows.Forms.MouseButtons.Right Then
            frmhelp_txt("grp_Single_axis_move_profile_0")
        End If

    End Sub

    Private Sub grp_Single_axis_move_profile_1_MouseDown(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.MouseEventArgs)

        If DB8152Operate58.DefInstance.IsLoaded = False Then Exit Sub
        If eventArgs.Button = System.Windows.Forms.MouseButtons.Right Then
            frmhelp_txt("grp_Single_axis_move_profile_1")
        End If

    End Sub

    Private Sub Start_Velocity_MouseDown(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.MouseEventArgs)

        If DB8152Operate58.DefInstance.IsLoaded = False Then Exit Sub
        If eventArgs.Button = System.Windows.Forms.MouseButtons.Right Then
            frmhelp_txt("Start_Velocity")
        End If

    End Sub

    Private Sub Maximum_Velocity_MouseDown(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.MouseEventArgs)

        If DB8152Operate58.DefInstance.IsLoaded = False Then Exit Sub
        If eventArgs.Button = System.Windows.Forms.MouseButtons.Right Then
            frmhelp_txt("Maximum_Velocity")
        End If

    End Sub

    Private Sub T_Acceleration_MouseDown(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.MouseEventArgs)

        If DB8152Operate58.DefInstance.IsLoaded = False Then Exit Sub
        If eventArgs.Button = System.Windows.Forms.MouseButtons.Right Then
            frmhelp_txt("T_Acceleration")
        End If

    End Sub

    Private Sub S_Acceleration_MouseDown(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.MouseEventArgs)

        If DB8152Operate58.DefInstance.IsLoaded = False Then Exit Sub
        If eventArgs.Button = System.Windows.Forms.MouseButtons.Right Then
            frmhelp_txt("S_Acceleration")
        End If

    End Sub

    Private Sub T_Deceleration_MouseDown(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.MouseEventArgs)

        If DB8152Operate58.DefInstance.IsLoaded = False Then Exit Sub
        If eventArgs.Button = System.Windows.Forms.MouseButtons.Right Then
            frmhelp_txt("T_Deceleration")
        End If

    End Sub

    Private Sub S_Deceleration_MouseDown(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.MouseEventArgs)

        If DB8152Operate58.DefInstance.IsLoaded = False Then Exit Sub
        If eventArgs.Button = System.Windows.Forms.MouseButtons.Right Then
            frmhelp_txt("S_Deceleration")
        End If

    End Sub

    Private Sub Move_Delay_MouseDown(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.MouseEventArgs)

        If DB8152Operate58.DefInstance.IsLoaded = False Then Exit Sub
        If eventArgs.Button = System.Windows.Forms.MouseButtons.Right Then
            frmhelp_txt("Move_Delay")
        End If

    End Sub

    Private Sub grp_Fix_speed_flag_1_MouseDown(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.MouseEventArgs)

        If DB8152Operate58.DefInstance.IsLoaded = False Then Exit Sub
        If eventArgs.Button = System.Windows.Forms.MouseButtons.Right Then
            frmhelp_txt("grp_Fix_speed_flag_1")
        End If

    End Sub

    Private Sub Text4_MouseDown(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.MouseEventArgs)

        If DB8152Operate58.DefInstance.IsLoaded = False Then Exit Sub
        If eventArgs.Button = System.Windows.Forms.MouseButtons.Right Then
            frmhelp_txt("Text4")
        End If

    End Sub

    Private Sub grp_Fix_speed_flag_0_MouseDown(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.MouseEventArgs)

        If DB8152Operate58.DefInstance.IsLoaded = False Then Exit Sub
        If eventArgs.Button = System.Windows.Forms.MouseButtons.Right Then
            frmhelp_txt("grp_Fix_speed_flag_0")
        End If

    End Sub

    ''' <summary>
    ''' This handler only opens help on a right click. It does not change [Global].intChoiceCardNo
    ''' or call DisplayData.
    ''' </summary>
    Private Sub Next_Card_MouseDown(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.MouseEventArgs) Handles Next_Card.MouseDown

        If DB8152Operate58.DefInstance.IsLoaded = False Then Exit Sub
        If eventArgs.Button = System.Windows.Forms.MouseButtons.Right Then
            frmhelp_txt("Next_Card")
        End If

    End Sub

    ''' <summary>
    ''' Like the others, this opens the help entry named by its string, here Next_Axis, only on a
    ''' right click once IsLoaded is True.
    ''' </summary>
    Private Sub Next_Axis_MouseDown(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.MouseEventArgs)

        If DB8152Operate58.DefInstance.IsLoaded = False Then Exit Sub
        If eventArgs.Button = System.Windows.Forms.MouseButtons.Right Then
            frmhelp_txt("Next_Axis")
        End If

    End Sub

End Class
