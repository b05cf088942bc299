Option Strict Off
Option Explicit On
Partial Friend Class Config74
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Each radio-button handler in this class follows one pattern: write the chosen value into the
    ''' per-axis array at intChoiceAxisNo, then push it to the card. Setting Checked from code
    ''' raises CheckedChanged just as a click does, so while DefInstance.IsLoaded is True a button
    ''' checked in code also sends its value to the card.
    ''' </summary>
    Private Sub grp_sd_logic_1_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles grp_sd_logic_1.CheckedChanged
        ' Every handler on this form acts only while DefInstance.IsLoaded is True and
        ' returns at once otherwise.
        If Not DefInstance.IsLoaded Then Return
        ' CheckedChanged fires for the button losing its check as well as for the one gaining it.
        ' Testing Checked keeps it to one store and one card call per selection. sender is Object,
        ' so Checked is bound late, which relies on Option Strict Off.
        If sender.Checked Then
            ' The value goes into the per-axis array before the call because the call reads it
            ' back from there. intChoiceAxisNo must be a valid index into every one of these
            ' arrays, and the setting applies only to that axis.
            sd_logic(intChoiceAxisNo) = 1
            ' Logic, latch and mode are sent in one call, so the other two come from their stored
            ' values. Those must already match the card, or this call replaces the card's settings
            ' with whatever the arrays hold.
            B_8174_set_sd(intChoiceAxisNo, sd_logic(intChoiceAxisNo), sd_latch(intChoiceAxisNo), sd_mode(intChoiceAxisNo))
        End If
    End Sub
    ''' <summary>
    ''' Example: on axis 2 with sd_logic(2) = 1 and sd_latch(2) = 0 already stored, checking this
    ''' button sets sd_mode(2) = 0 and sends B_8174_set_sd(2, 1, 0, 0).
    ''' </summary>
    Private Sub grp_sd_mode_0_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles grp_sd_mode_0.CheckedChanged
        If Not DefInstance.IsLoaded Then Return
        If sender.Checked Then
            sd_mode(intChoiceAxisNo) = 0
            ' This is the same three-value call, so choosing a mode resends the stored logic and
            ' latch for this axis.
            B_8174_set_sd(intChoiceAxisNo, sd_logic(intChoiceAxisNo), sd_latch(intChoiceAxisNo), sd_mode(intChoiceAxisNo))
        End If
    End Sub
    ''' <summary>
    ''' With the same stored values as the mode 0 example, checking this button sets sd_mode(2) = 1
    ''' and the call becomes B_8174_set_sd(2, 1, 0, 1). Only the mode argument differs between the
    ''' two mode handlers.
    ''' </summary>
    Private Sub grp_sd_mode_1_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles grp_sd_mode_1.CheckedChanged
        If Not DefInstance.IsLoaded Then Return
        If sender.Checked Then
            sd_mode(intChoiceAxisNo) = 1
            B_8174_set_sd(intChoiceAxisNo, sd_logic(intChoiceAxisNo), sd_latch(intChoiceAxisNo), sd_mode(intChoiceAxisNo))
        End If
    End Sub
    ''' <summary>
    ''' The arrays hold one value per axis while the buttons are shared by all axes. After
    ''' intChoiceAxisNo changes, the logic and mode sent with a latch pick are the values stored for
    ''' the newly chosen axis.
    ''' </summary>
    Private Sub grp_sd_latch_0_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles grp_sd_latch_0.CheckedChanged
        If Not DefInstance.IsLoaded Then Return
        If sender.Checked Then
            ' Choosing a latch setting resends the stored logic and mode alongside it.
            sd_latch(intChoiceAxisNo) = 0
            B_8174_set_sd(intChoiceAxisNo, sd_logic(intChoiceAxisNo), sd_latch(intChoiceAxisNo), sd_mode(intChoiceAxisNo))
        End If
    End Sub
    ''' <summary>
    ''' Example: on axis 0 with sd_logic(0) = 0 and sd_mode(0) = 1 stored, checking this button sets
    ''' sd_latch(0) = 1 and sends B_8174_set_sd(0, 0, 1, 1).
    ''' </summary>
    Private Sub grp_sd_latch_1_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles grp_sd_latch_1.CheckedChanged
        If Not DefInstance.IsLoaded Then Return
        If sender.Checked Then
            sd_latch(intChoiceAxisNo) = 1
            B_8174_set_sd(intChoiceAxisNo, sd_logic(intChoiceAxisNo), sd_latch(intChoiceAxisNo), sd_mode(intChoiceAxisNo))
        End If
    End Sub
    ''' <summary>
    ''' The eight output-mode handlers differ only in the constant they store. A pick here writes no
    ''' other array, so nothing else about the axis changes on the card.
    ''' </summary>
    Private Sub grp_PLS_outmode_0_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles grp_PLS_outmode_0.CheckedChanged
        If Not DefInstance.IsLoaded Then Return
        If sender.Checked Then
            ' The stored value equals the button's suffix, 0 through 7 across the eight
            ' output-mode buttons. It is sent on its own, with no other setting attached.
            PLS_outmode(intChoiceAxisNo) = 0
            B_8174_set_pls_outmode(intChoiceAxisNo, PLS_outmode(intChoiceAxisNo))
        End If
    End Sub
    Private Sub grp_PLS_outmode_1_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles grp_PLS_outmode_1.CheckedChanged
        If Not DefInstance.IsLoaded Then Return
        If sender.Checked Then
            PLS_outmode(intChoiceAxisNo) = 1
            ' Example: with intChoiceAxisNo = 3, checking this button stores PLS_outmode(3) = 1
            ' and sends B_8174_set_pls_outmode(3, 1).
            B_8174_set_pls_outmode(intChoiceAxisNo, PLS_outmode(intChoiceAxisNo))
        End If
    End Sub
    Private Sub grp_PLS_outmode_2_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles grp_PLS_outmode_2.CheckedChanged
        If Not DefInstance.IsLoaded Then Return
        If sender.Checked Then
            PLS_outmode(intChoiceAxisNo) = 2
            B_8174_set_pls_outmode(intChoiceAxisNo, PLS_outmode(intChoiceAxisNo))
        End If
    End Sub
    Private Sub grp_PLS_outmode_3_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles grp_PLS_outmode_3.CheckedChanged
        If Not DefInstance.IsLoaded Then Return
        If sender.Checked Then
            PLS_outmode(intChoiceAxisNo) = 3
            B_8174_set_pls_outmode(intChoiceAxisNo, PLS_outmode(intChoiceAxisNo))
        End If
    End Sub
    ''' <summary>
    ''' Switching the group from mode 3 to mode 4 raises CheckedChanged on both buttons, but the
    ''' mode 3 button fails the Checked test, so the card receives a single call, with 4.
    ''' </summary>
    Private Sub grp_PLS_outmode_4_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles grp_PLS_outmode_4.CheckedChanged
        If Not DefInstance.IsLoaded Then Return
        If sender.Checked Then
            PLS_outmode(intChoiceAxisNo) = 4
            B_8174_set_pls_outmode(intChoiceAxisNo, PLS_outmode(intChoiceAxisNo))
        End If
    End Sub
    Private Sub grp_PLS_outmode_5_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles grp_PLS_outmode_5.CheckedChanged
        If Not DefInstance.IsLoaded Then Return
        If sender.Checked Then
            PLS_outmode(intChoiceAxisNo) = 5
            B_8174_set_pls_outmode(intChoiceAxisNo, PLS_outmode(intChoiceAxisNo))
        End If
    End Sub
    Private Sub grp_PLS_outmode_6_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles grp_PLS_outmode_6.CheckedChanged
        If Not DefInstance.IsLoaded Then Return
        If sender.Checked Then
            PLS_outmode(intChoiceAxisNo) = 6
            B_8174_set_pls_outmode(intChoiceAxisNo, PLS_outmode(intChoiceAxisNo))
        End If
    End Sub
    ''' <summary>
    ''' Seven is the largest output-mode value stored in this class. No range check is made here, so
    ''' the value passed to the card is exactly this constant.
    ''' </summary>
    Private Sub grp_PLS_outmode_7_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles grp_PLS_outmode_7.CheckedChanged
        If Not DefInstance.IsLoaded Then Return
        If sender.Checked Then
            PLS_outmode(intChoiceAxisNo) = 7
            B_8174_set_pls_outmode(intChoiceAxisNo, PLS_outmode(intChoiceAxisNo))
        End If
    End Sub
    ''' <summary>
    ''' Unlike the sd group and the PLS input-mode group, the feedback source goes out alone, so
    ''' picking it resends no other stored setting for the axis.
    ''' </summary>
    Private Sub grp_Feedback_Src_0_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles grp_Feedback_Src_0.CheckedChanged
        If Not DefInstance.IsLoaded Then Return
        If sender.Checked Then
            ' The feedback source is 0 or 1, matching the button suffix.
            Feedback_Src(intChoiceAxisNo) = 0
            B_8174_set_feedback_src(intChoiceAxisNo, Feedback_Src(intChoiceAxisNo))
        End If
    End Sub
    ''' <summary>
    ''' Example: with intChoiceAxisNo = 1, checking this button stores Feedback_Src(1) = 1 and sends
    ''' B_8174_set_feedback_src(1, 1).
    ''' </summary>
    Private Sub grp_Feedback_Src_1_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles grp_Feedback_Src_1.CheckedChanged
        If Not DefInstance.IsLoaded Then Return
        If sender.Checked Then
            Feedback_Src(intChoiceAxisNo) = 1
            B_8174_set_feedback_src(intChoiceAxisNo, Feedback_Src(intChoiceAxisNo))
        End If
    End Sub
    ''' <summary>
    ''' Runs on every keystroke, so each partial entry that parses is stored and sent to the card at
    ''' once. Typing "2.5" sends 2 for "2", 2 again for "2." and then 2.5.
    ''' </summary>
    Private Sub Text1_TextChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles txt_move_ratio.TextChanged
        ' The guard matters here as well. While IsLoaded is False, text written into
        ' txt_move_ratio stores nothing and sends nothing, so move_ratio keeps whatever value it
        ' had.
        If Not DefInstance.IsLoaded Then Return
        ' Any runtime error from here on, including one raised by the card call, lands at Err_
        ' with the same message. By then move_ratio may already hold the new value.
        On Error GoTo Err_
        ' A lone minus sign is what the first keystroke of a negative number looks like, and it is
        ' not numeric. It gets a message here instead of being overwritten with the stored value
        ' below, and nothing is stored or sent.
        If txt_move_ratio.Text = "-" Then
            ' Example: while typing "-2", the "-" keystroke shows this message and leaves
            ' move_ratio alone. The next keystroke makes the text "-2", which is numeric, so -2 is
            ' stored and sent by the normal path. MsgBox is modal, so this call waits here until
            ' the box is dismissed.
            MsgBox("Move Ratio must be grater than '0' ")
            ' Leaving here skips the card call, so the card keeps the last ratio sent to it.
            Exit Sub
        End If
        ' IsNumeric and CDbl both follow the current culture, so any text IsNumeric accepts is
        ' converted by CDbl the same way.
        If IsNumeric(txt_move_ratio.Text) Then
            ' The card call below reads the ratio back from the array, not from the text box. The
            ' array is therefore the only place an accepted ratio is kept between keystrokes.
            move_ratio(intChoiceAxisNo) = CDbl(txt_move_ratio.Text)
        Else
            ' Writing Text raises TextChanged again, and the nested call normally sees numeric
            ' text and stores and sends the same ratio. An empty box is not numeric either, so
            ' clearing the field puts the previous ratio back.
            txt_move_ratio.Text = Format(move_ratio(intChoiceAxisNo), "")
        End If
        ' Both branches reach this line, so the card is sent the stored ratio even when the typed
        ' text was refused and replaced.
        B_8174_set_move_ratio(intChoiceAxisNo, CDbl(move_ratio(intChoiceAxisNo)))
        ' Example: with 1.5 stored, adding "x" makes "1.5x". The rewrite starts a nested pass,
        ' which stores and sends the ratio when the rewritten text is numeric, and this outer pass
        ' then sends 1.5 again, so the card gets the same ratio twice. Exit Sub stops a successful
        ' pass from falling through into Err_ and showing the message.
        Exit Sub
' This message also shows for errors unrelated to number format, because the handler covers the
' card call as well.
Err_:
        ' Nothing is rolled back before the message. Any value the failing pass already stored in
        ' move_ratio stays there. On Error GoTo covers only this one call, so the next keystroke
        ' starts with a fresh handler.
        MsgBox("Float Number required ")
    End Sub
    ''' <summary>
    ''' Example: on axis 0 with PLS_logic(0) = 1 stored, checking this button sets PLS_Iptmode(0) =
    ''' 0 and sends B_8174_set_pls_iptmode(0, 0, 1).
    ''' </summary>
    Private Sub grp_PLS_Iptmode_0_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles grp_PLS_Iptmode_0.CheckedChanged
        If Not DefInstance.IsLoaded Then Return
        If sender.Checked Then
            ' Input mode and PLS_logic share one card call, so every input-mode pick resends the
            ' stored PLS_logic for the axis.
            PLS_Iptmode(intChoiceAxisNo) = 0
            B_8174_set_pls_iptmode(intChoiceAxisNo, PLS_Iptmode(intChoiceAxisNo), PLS_logic(intChoiceAxisNo))
        End If
    End Sub
    Private Sub grp_PLS_Iptmode_1_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles grp_PLS_Iptmode_1.CheckedChanged
        If Not DefInstance.IsLoaded Then Return
        If sender.Checked Then
            PLS_Iptmode(intChoiceAxisNo) = 1
            B_8174_set_pls_iptmode(intChoiceAxisNo, PLS_Iptmode(intChoiceAxisNo), PLS_logic(intChoiceAxisNo))
        End If
    End Sub
    Private Sub grp_PLS_Iptmode_2_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles grp_PLS_Iptmode_2.CheckedChanged
        If Not DefInstance.IsLoaded Then Return
        If sender.Checked Then
            PLS_Iptmode(intChoiceAxisNo) = 2
            B_8174_set_pls_iptmode(intChoiceAxisNo, PLS_Iptmode(intChoiceAxisNo), PLS_logic(intChoiceAxisNo))
        End If
    End Sub
    ''' <summary>
    ''' The four input-mode handlers store 0 through 3, matching their suffixes. The third argument
    ''' is always the stored PLS_logic for the axis, never a value taken from the logic buttons.
    ''' </summary>
    Private Sub grp_PLS_Iptmode_3_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles grp_PLS_Iptmode_3.CheckedChanged
        If Not DefInstance.IsLoaded Then Return
        If sender.Checked Then
            PLS_Iptmode(intChoiceAxisNo) = 3
            B_8174_set_pls_iptmode(intChoiceAxisNo, PLS_Iptmode(intChoiceAxisNo), PLS_logic(intChoiceAxisNo))
        End If
    End Sub
    Private Sub grp_PLS_logic_0_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles grp_PLS_logic_0.CheckedChanged
        If Not DefInstance.IsLoaded Then Return
        If sender.Checked Then
            ' A logic pick resends the stored PLS_Iptmode along with the new value. Both arrays
            ' must be filled for the axis before either button is used.
            PLS_logic(intChoiceAxisNo) = 0
            B_8174_set_pls_iptmode(intChoiceAxisNo, PLS_Iptmode(intChoiceAxisNo), PLS_logic(intChoiceAxisNo))
        End If
    End Sub
    ''' <summary>
    ''' Example: on axis 2 with PLS_Iptmode(2) = 3 stored, checking this button sets PLS_logic(2) =
    ''' 1 and sends B_8174_set_pls_iptmode(2, 3, 1).
    ''' </summary>
    Private Sub grp_PLS_logic_1_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles grp_PLS_logic_1.CheckedChanged
        If Not DefInstance.IsLoaded Then Return
        If sender.Checked Then
            PLS_logic(intChoiceAxisNo) = 1
            B_8174_set_pls_iptmode(intChoiceAxisNo, PLS_Iptmode(intChoiceAxisNo), PLS_logic(intChoiceAxisNo))
        End If
    End Sub
    Private Sub grp_ltc_logic_0_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles grp_ltc_logic_0.CheckedChanged
        If Not DefInstance.IsLoaded Then Return
        If sender.Checked Then
            ' The latch logic is sent by itself, 0 or 1 by button suffix.
            ltc_logic(intChoiceAxisNo) = 0
            B_8174_set_ltc_logic(intChoiceAxisNo, ltc_logic(intChoiceAxisNo))
        End If
    End Sub
    ''' <summary>
    ''' Example: with intChoiceAxisNo = 1, this stores ltc_logic(1) = 1 and sends
    ''' B_8174_set_ltc_logic(1, 1). ltc_src is left as it was.
    ''' </summary>
    Private Sub grp_ltc_logic_1_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles grp_ltc_logic_1.CheckedChanged
        If Not DefInstance.IsLoaded Then Return
        If sender.Checked Then
            ltc_logic(intChoiceAxisNo) = 1
            B_8174_set_ltc_logic(intChoiceAxisNo, ltc_logic(intChoiceAxisNo))
        End If
    End Sub
    ''' <summary>
    ''' The latch source lives in ltc_src, an array separate from sd_latch in the sd group. Changing
    ''' one leaves the other untouched.
    ''' </summary>
    Private Sub grp_ltc_src_0_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles grp_ltc_src_0.CheckedChanged
        If Not DefInstance.IsLoaded Then Return
        If sender.Checked Then
            ltc_src(intChoiceAxisNo) = 0
            ' The latch source is sent by itself, 0 or 1 by button suffix.
            B_8174_set_latch_source(intChoiceAxisNo, ltc_src(intChoiceAxisNo))
        End If
    End Sub
    ''' <summary>
    ''' Example: with intChoiceAxisNo = 0, this stores ltc_src(0) = 1 and sends
    ''' B_8174_set_latch_source(0, 1).
    ''' </summary>
    Private Sub grp_ltc_src_1_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles grp_ltc_src_1.CheckedChanged
        If Not DefInstance.IsLoaded Then Return
        If sender.Checked Then
            ltc_src(intChoiceAxisNo) = 1
            B_8174_set_latch_source(intChoiceAxisNo, ltc_src(intChoiceAxisNo))
        End If
    End Sub

    ''' <summary>
    ''' Activated fires each time the form becomes the active window, not only when it is first
    ''' shown, so DisplayData runs again after every return to this form. This handler has no
    ''' IsLoaded check, unlike every other handler in the class.
    ''' </summary>
    Private Sub Config74_Activated(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Activated
        DisplayData()
    End Sub

    ''' <summary>
    ''' Help opens only on the right button. The key is the control's name written out as a literal,
    ''' so renaming a control means changing its string here as well.
    ''' </summary>
    Private Sub grp_alm_logic_0_MouseDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles grp_alm_logic_0.MouseDown
        ' The IsLoaded guard gates help too, so right presses made while it is False open nothing.
        If Not DefInstance.IsLoaded Then Return
        ' e.Button is the button that caused this press. For any other button, left included, this
        ' handler does nothing, and the control's own click handling goes on as usual.
        If e.Button = MouseButtons.Right Then
            frmhelp_txt("grp_alm_logic_0")
        End If
    End Sub
    ''' <summary>
    ''' Each button of a group has its own handler and its own key, so grp_alm_logic_0 and
    ''' grp_alm_logic_1 pass different strings.
    ''' </summary>
    Private Sub grp_alm_logic_1_MouseDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles grp_alm_logic_1.MouseDown
        If Not DefInstance.IsLoaded Then Return
        If e.Button = MouseButtons.Right Then
            frmhelp_txt("grp_alm_logic_1")
        End If
    End Sub
    Private Sub grp_alm_mode_0_MouseDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles grp_alm_mode_0.MouseDown
        If Not DefInstance.IsLoaded Then Return
        If e.Button = MouseButtons.Right Then
            frmhelp_txt("grp_alm_mode_0")
        End If
    End Sub
    Private Sub grp_alm_mode_1_MouseDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles grp_alm_mode_1.MouseDown
        If Not DefInstance.IsLoaded Then Return
        If e.Button = MouseButtons.Right Then
            frmhelp_txt("grp_alm_mode_1")
        End If
    End Sub
    ''' <summary>
    ''' The sender argument is unused and the key comes only from the literal. If more controls were
    ''' added to this Handles clause, all of them would pass this one name.
    ''' </summary>
    Private Sub grp_inp_logic_0_MouseDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles grp_inp_logic_0.MouseDown
        If Not DefInstance.IsLoaded Then Return
        If e.Button = MouseButtons.Right Then
            frmhelp_txt("grp_inp_logic_0")
        End If
    End Sub
    Private Sub grp_inp_logic_1_MouseDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles grp_inp_logic_1.MouseDown
        If Not DefInstance.IsLoaded Then Return
        If e.Button = MouseButtons.Right Then
            frmhelp_txt("grp_inp_logic_1")
        End If
    End Sub
    Private Sub grp_inp_enable_0_MouseDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles grp_inp_enable_0.MouseDown
        If Not DefInstance.IsLoaded Then Return
        If e.Button = MouseButtons.Right Then
            frmhelp_txt("grp_inp_enable_0")
        End If
    End Sub
    Private Sub grp_inp_enable_1_MouseDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles grp_inp_enable_1.MouseDown
        If Not DefInstance.IsLoaded Then Return
        If e.Button = MouseButtons.Right Then
            frmhelp_txt("grp_inp_enable_1")
        End If
    End Sub
    Private Sub grp_erc_logic_0_MouseDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles grp_erc_logic_0.MouseDown
        If Not DefInstance.IsLoaded Then Return
        If e.Button = MouseButtons.Right Then
            frmhelp_txt("grp_erc_logic_0")
        End If
    End Sub
    Private Sub grp_erc_logic_1_MouseDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles grp_erc_logic_1.MouseDown
        If Not DefInstance.IsLoaded Then Return
        If e.Button = MouseButtons.Right Then
            frmhelp_txt("grp_erc_logic_1")
        End If
    End Sub
    ''' <summary>
    ''' Seven ERC pulse-width buttons, _0 through _6, each pass their own name. The key keeps the
    ''' control name's mixed case exactly, as in grp_ERC_Pulse_Width_0 here compared with
    ''' grp_erc_logic_0 above.
    ''' </summary>
    Private Sub grp_ERC_Pulse_Width_0_MouseDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles grp_ERC_Pulse_Width_0.MouseDown
        If Not DefInstance.IsLoaded Then Return
        If e.Button = MouseButtons.Right Then
            frmhelp_txt("grp_ERC_Pulse_Width_0")
        End If
    End Sub
    Private Sub grp_ERC_Pulse_Width_1_MouseDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles grp_ERC_Pulse_Width_1.MouseDown
        If Not DefInstance.IsLoaded Then Return
        If e.Button = MouseButtons.Right Then
            frmhelp_txt("grp_ERC_Pulse_Width_1")
        End If
    End Sub
    Private Sub grp_ERC_Pulse_Width_2_MouseDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles grp_ERC_Pulse_Width_2.MouseDown
        If Not DefInstance.IsLoaded Then Return
        If e.Button = MouseButtons.Right Then
            frmhelp_txt("grp_ERC_Pulse_Width_2")
        End If
    End Sub
    Private Sub grp_ERC_Pulse_Width_3_MouseDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles grp_ERC_Pulse_Width_3.MouseDown
        If Not DefInstance.IsLoaded Then Return
        If e.Button = MouseButtons.Right Then
            frmhelp_txt("grp_ERC_Pulse_Width_3")
        End If
    End Sub
    Private Sub grp_ERC_Pulse_Width_4_MouseDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles grp_ERC_Pulse_Width_4.MouseDown
        If Not DefInstance.IsLoaded Then Return
        If e.Button = MouseButtons.Right Then
            frmhelp_txt("grp_ERC_Pulse_Width_4")
        End If
    End Sub
    Private Sub grp_ERC_Pulse_Width_5_MouseDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles grp_ERC_Pulse_Width_5.MouseDown
        If Not DefInstance.IsLoaded Then Return
        If e.Button = MouseButtons.Right Then
            frmhelp_txt("grp_ERC_Pulse_Width_5")
        End If
    End Sub
    Private Sub grp_ERC_Pulse_Width_6_MouseDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles grp_ERC_Pulse_Width_6.MouseDown
        If Not DefInstance.IsLoaded Then Return
        If e.Button = MouseButtons.Right Then
            frmhelp_txt("grp_ERC_Pulse_Width_6")
        End If
    End Sub
    ''' <summary>
    ''' The four erc mode buttons, _0 through _3, follow the same one-key-per-button pattern.
    ''' </summary>
    Private Sub grp_erc_mode_0_MouseDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles grp_erc_mode_0.MouseDown
        If Not DefInstance.IsLoaded Then Return
        If e.Button = MouseButtons.Right Then
            frmhelp_txt("grp_erc_mode_0")
        End If
    End Sub
    Private Sub grp_erc_mode_1_MouseDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles grp_erc_mode_1.MouseDown
        If Not DefInstance.IsLoaded Then Return
        If e.Button = MouseButtons.Right Then
            frmhelp_txt("grp_erc_mode_1")
        End If
    End Sub
    Private Sub grp_erc_mode_2_MouseDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles grp_erc_mode_2.MouseDown
        If Not DefInstance.IsLoaded Then Return
        If e.Button = MouseButtons.Right Then
            frmhelp_txt("grp_erc_mode_2")
        End If
    End Sub
    Private Sub grp_erc_mode_3_MouseDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles grp_erc_mode_3.MouseDown
        If Not DefInstance.IsLoaded Then Return
        If e.Button = MouseButtons.Right Then
            frmhelp_txt("grp_erc_mode_3")
        End If
    End Sub
    Private Sub grp_LIMIT_Logic_0_MouseDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles grp_LIMIT_Logic_0.MouseDown
        If Not DefInstance.IsLoaded Then Return
        If e.Button = MouseButtons.Right Then
            frmhelp_txt("grp_LIMIT_Logic_0")
        End If
    End Sub
    Private Sub grp_LIMIT_Logic_1_MouseDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles grp_LIMIT_Logic_1.MouseDown
        If Not DefInstance.IsLoaded Then Return
        If e.Button = MouseButtons.Right Then
            frmhelp_txt("grp_LIMIT_Logic_1")
        End If
    End Sub
    Private Sub grp_org_logic_0_MouseDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles grp_org_logic_0.MouseDown
        If Not DefInstance.IsLoaded Then Return
        If e.Button = MouseButtons.Right Then
            frmhelp_txt("grp_org_logic_0")
        End If
    End Sub
    Private Sub grp_org_logic_1_MouseDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles grp_org_logic_1.MouseDown
        If Not DefInstance.IsLoaded Then Return
        If e.Button = MouseButtons.Right Then
            frmhelp_txt("grp_org_logic_1")
        End If
    End Sub
    Private Sub grp_EZ_logic_0_MouseDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles grp_EZ_logic_0.MouseDown
        If Not DefInstance.IsLoaded Then Return
        If e.Button = MouseButtons.Right Then
            frmhelp_txt("grp_EZ_logic_0")
        End If
    End Sub
    Private Sub grp_EZ_logic_1_MouseDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles grp_EZ_logic_1.MouseDown
        If Not DefInstance.IsLoaded Then Return
        If e.Button = MouseButtons.Right Then
            frmhelp_txt("grp_EZ_logic_1")
        End If
    End Sub
    Private Sub grp_sd_enable_0_MouseDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles grp_sd_enable_0.MouseDown
        If Not DefInstance.IsLoaded Then Return
        If e.Button = MouseButtons.Right Then
            frmhelp_txt("grp_sd_enable_0")
        End If
    End Sub
    Private Sub grp_sd_enable_1_MouseDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles grp_sd_enable_1.MouseDown
        If Not DefInstance.IsLoaded Then Return
        If e.Button = MouseButtons.Right Then
            frmhelp_txt("grp_sd_enable_1")
        End If
    End Sub
    Private Sub grp_sd_logic_0_MouseDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles grp_sd_logic_0.MouseDown
        If Not DefInstance.IsLoaded Then Return
        If e.Button = MouseButtons.Right Then
            frmhelp_txt("grp_sd_logic_0")
        End If
    End Sub
    ''' <summary>
    ''' grp_sd_logic_1 has both this handler and the CheckedChanged handler above. A right press
    ''' here only passes the help key and stores nothing in sd_logic.
    ''' </summary>
    Private Sub grp_sd_logic_1_MouseDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles grp_sd_logic_1.MouseDown
        If Not DefInstance.IsLoaded Then Return
        If e.Button = MouseButtons.Right Then
            frmhelp_txt("grp_sd_logic_1")
        End If
    End Sub
    ''' <summary>
    ''' The sd mode and latch buttons also have CheckedChanged handlers above. A right press here
    ''' leaves sd_mode and sd_latch untouched and makes no card call.
    ''' </summary>
    Private Sub grp_sd_mode_0_MouseDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles grp_sd_mode_0.MouseDown
        If Not DefInstance.IsLoaded Then Return
        If e.Button = MouseButtons.Right Then
            frmhelp_txt("grp_sd_mode_0")
        End If
    End Sub
    Private Sub grp_sd_mode_1_MouseDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles grp_sd_mode_1.MouseDown
        If Not DefInstance.IsLoaded Then Return
        If e.Button = MouseButtons.Right Then
            frmhelp_txt("grp_sd_mode_1")
        End If
    End Sub
    Private Sub grp_sd_latch_0_MouseDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles grp_sd_latch_0.MouseDown
        If Not DefInstance.IsLoaded Then Return
        If e.Button = MouseButtons.Right Then
            frmhelp_txt("grp_sd_latch_0")
        End If
    End Sub
    Private Sub grp_sd_latch_1_MouseDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles grp_sd_latch_1.MouseDown
        If Not DefInstance.IsLoaded Then Return
        If e.Button = MouseButtons.Right Then
            frmhelp_txt("grp_sd_latch_1")
        End If
    End Sub
    ''' <summary>
    ''' The latch logic buttons pair this help handler with the CheckedChanged handler that sends
    ''' ltc_logic. The two handlers share no state.
    ''' </summary>
    Private Sub grp_ltc_logic_0_MouseDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles grp_ltc_logic_0.MouseDown
        If Not DefInstance.IsLoaded Then Return
        If e.Button = MouseButtons.Right Then
            frmhelp_txt("grp_ltc_logic_0")
        End If
    End Sub
    Private Sub grp_ltc_logic_1_MouseDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles grp_ltc_logic_1.MouseDown
        If Not DefInstance.IsLoaded Then Return
        If e.Button = MouseButtons.Right Then
            frmhelp_txt("grp_ltc_logic_1")
        End If
    End Sub
    ''' <summary>
    ''' As with the latch logic buttons, help here is separate from the CheckedChanged handler that
    ''' stores ltc_src and calls B_8174_set_latch_source.
    ''' </summary>
    Private Sub grp_ltc_src_0_MouseDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles grp_ltc_src_0.MouseDown
        If Not DefInstance.IsLoaded Then Return
        If e.Button = MouseButtons.Right Then
            frmhelp_txt("grp_ltc_src_0")
        End If
    End Sub
    Private Sub grp_ltc_src_1_MouseDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles grp_ltc_src_1.MouseDown
        If Not DefInstance.IsLoaded Then Return
        If e.Button = MouseButtons.Right Then
            frmhelp_txt("grp_ltc_src_1")
        End If
    End Sub
    ''' <summary>
    ''' The pcs logic buttons use the same right-press pattern, passing their own names as keys.
    ''' </summary>
    Private Sub grp_pcs_logic_0_MouseDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles grp_pcs_logic_0.MouseDown
        If Not DefInstance.IsLoaded Then Return
        If e.Button = MouseButtons.Right Then
            frmhelp_txt("grp_pcs_logic_0")
        End If
    End Sub
    Private Sub grp_pcs_logic_1_MouseDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles grp_pcs_logic_1.MouseDown
        If Not DefInstance.IsLoaded Then Return
        If e.Button = MouseButtons.Right Then
            frmhelp_txt("grp_pcs_logic_1")
        End If
    End Sub
    ''' <summary>
    ''' Next_Card and Next_Axis follow the same right-press pattern. This handler does nothing for
    ''' the left button.
    ''' </summary>
    Private Sub Next_Card_MouseDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Next_Card.MouseDown
        If Not DefInstance.IsLoaded Then Return
        If e.Button = MouseButtons.Right Then
            frmhelp_txt("Next_Card")
        End If
    End Sub
    Private Sub Next_Axis_MouseDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Next_Axis.MouseDown
        If Not DefInstance.IsLoaded Then Return
        If e.Button = MouseButtons.Right Then
            frmhelp_txt("Next_Axis")
        End If
    End Sub
    ''' <summary>
    ''' This control also has a CheckedChanged handler above that stores and sends PLS_outmode. A
    ''' right press here only passes the help key.
    ''' </summary>
    Private Sub grp_PLS_outmode_0_MouseDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles grp_PLS_outmode_0.MouseDown
        If Not DefInstance.IsLoaded Then Return
        If e.Button = MouseButtons.Right Then
            frmhelp_txt("grp_PLS_outmode_0")
        End If
    End Sub
    ''' <summary>
    ''' Like the outmode 0 handler, this passes only its own control name, and nothing from
    ''' PLS_outmode.
    ''' </summary>
    Private Sub grp_PLS_outmode_1_MouseDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles grp_PLS_outmode_1.MouseDown
        If Not DefInstance.IsLoaded Then Return
        If e.Button = MouseButtons.Right Then
            frmhelp_txt("grp_PLS_outmode_1")
        End If
    End Sub
End Class
