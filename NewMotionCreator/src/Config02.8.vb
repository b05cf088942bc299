' Keeps per-axis motion settings in arrays indexed by intChoiceAxisNo, and sends each change to
' the B_8102_set_* routines as soon as the user clicks an option button or check box or edits
' txt_move_ratio. Each settings handler first checks DefInstance.IsLoaded, then stores the new
' value in the array slot for the chosen axis, then sends that slot along with any sibling
' settings the same routine takes, so the stored arrays and the driver stay in step. The
' int_factor check boxes each own one bit of a per-axis mask and are also gated by check1_flag.
' Activating the form calls DisplayData. Right-clicking the grp_alm_, grp_inp_ and grp_erc_ option
' buttons opens help text keyed by the control's name.
Partial Friend Class Config02
    Inherits System.Windows.Forms.Form
    '=========================================================================
    '   Event  Name   : grp_sd_logic_1_CheckedChanged
    '   Description   : SD limit Signal Logic Choice High
    '-------------------------------------------------------------------------
    Private Sub grp_sd_logic_1_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles grp_sd_logic_1.CheckedChanged
        ' Handlers here act only while DefInstance.IsLoaded is True. When it is False they
        ' return before touching the stored settings or the card.
        If Not DefInstance.IsLoaded Then Exit Sub
        ' CheckedChanged fires on the button being cleared as well as on the one being set.
        ' Testing sender.Checked means only the newly selected button writes, so one click gives
        ' one store and one driver call. sender is typed Object, so Checked is resolved late-bound
        ' at run time.
        If sender.Checked Then
            ' sd_logic, sd_latch and sd_mode are per-axis arrays. Only the slot of the axis
            ' selected by intChoiceAxisNo changes.
            sd_logic(intChoiceAxisNo) = 1
            ' B_8102_set_sd takes all three SD settings at once, so the two that did not change
            ' are read back from their arrays and sent again. The new value must be stored before
            ' this call, or the old one would be sent.
            Call B_8102_set_sd(intChoiceAxisNo, sd_logic(intChoiceAxisNo), sd_latch(intChoiceAxisNo), sd_mode(intChoiceAxisNo))
        End If
    End Sub

    '=========================================================================
    '   Event  Name   : grp_sd_mode_0_CheckedChanged
    '   Description   : SD Action Mode : No Action
    '-------------------------------------------------------------------------
    Private Sub grp_sd_mode_0_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles grp_sd_mode_0.CheckedChanged
        If Not DefInstance.IsLoaded Then Exit Sub
        ' Only the newly checked button of the sd_mode pair gets past this test.
        If sender.Checked Then
            ' Selecting this button sets sd_mode to 0. sd_logic and sd_latch for the axis keep
            ' their stored values.
            sd_mode(intChoiceAxisNo) = 0
            ' The full SD triple is sent again, with sd_mode now 0.
            Call B_8102_set_sd(intChoiceAxisNo, sd_logic(intChoiceAxisNo), sd_latch(intChoiceAxisNo), sd_mode(intChoiceAxisNo))
        End If
    End Sub

    '=========================================================================
    '   Event  Name   : grp_sd_mode_1_CheckedChanged
    '   Description   : SD Action Mode : STOP ACTION
    '-------------------------------------------------------------------------
    Private Sub grp_sd_mode_1_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles grp_sd_mode_1.CheckedChanged
        If Not DefInstance.IsLoaded Then Exit Sub
        ' Same selection filter as the other sd handlers.
        If sender.Checked Then
            ' sd_mode becomes 1 for the chosen axis only. The values held for other axes are
            ' untouched.
            sd_mode(intChoiceAxisNo) = 1
            ' Same three-value call as above. The order is logic, latch, mode.
            Call B_8102_set_sd(intChoiceAxisNo, sd_logic(intChoiceAxisNo), sd_latch(intChoiceAxisNo), sd_mode(intChoiceAxisNo))
        End If
    End Sub

    '=========================================================================
    '   Event  Name   : grp_sd_latch_0_CheckedChanged
    '   Description   : SD Latch Mode
    '-------------------------------------------------------------------------
    Private Sub grp_sd_latch_0_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles grp_sd_latch_0.CheckedChanged
        If Not DefInstance.IsLoaded Then Exit Sub
        ' Only the newly selected sd_latch button writes.
        If sender.Checked Then
            ' sd_latch becomes 0. The other two SD values are resent from their arrays.
            sd_latch(intChoiceAxisNo) = 0
            ' Same B_8102_set_sd call as the other SD handlers. The argument order is the same
            ' everywhere: logic, latch, mode.
            Call B_8102_set_sd(intChoiceAxisNo, sd_logic(intChoiceAxisNo), sd_latch(intChoiceAxisNo), sd_mode(intChoiceAxisNo))
        End If
    End Sub

    '=========================================================================
    '   Event  Name   : grp_sd_latch_1_CheckedChanged
    '   Description   : SD Latch Mode
    '-------------------------------------------------------------------------
    Private Sub grp_sd_latch_1_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles grp_sd_latch_1.CheckedChanged
        If Not DefInstance.IsLoaded Then Exit Sub
        ' The cleared partner button fails this test and does nothing.
        If sender.Checked Then
            ' sd_latch becomes 1 for the chosen axis.
            sd_latch(intChoiceAxisNo) = 1
            ' The stored logic and mode travel with the new latch value.
            Call B_8102_set_sd(intChoiceAxisNo, sd_logic(intChoiceAxisNo), sd_latch(intChoiceAxisNo), sd_mode(intChoiceAxisNo))
        End If
    End Sub

    '=========================================================================
    '   Event  Name   : grp_PLS_outmode_0_CheckedChanged
    '-------------------------------------------------------------------------
    Private Sub grp_PLS_outmode_0_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles grp_PLS_outmode_0.CheckedChanged
        If Not DefInstance.IsLoaded Then Exit Sub
        ' Six grp_PLS_outmode buttons share this pattern, and only the one being checked acts.
        If sender.Checked Then
            ' The six grp_PLS_outmode buttons map in order to the values 0 through 5. This one
            ' stores 0.
            PLS_outmode(intChoiceAxisNo) = 0
            ' B_8102_set_pls_outmode takes only this one setting, so no other array is read.
            Call B_8102_set_pls_outmode(intChoiceAxisNo, PLS_outmode(intChoiceAxisNo))
        End If
    End Sub

    '=========================================================================
    '   Event  Name   : grp_PLS_outmode_1_CheckedChanged
    '-------------------------------------------------------------------------
    Private Sub grp_PLS_outmode_1_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles grp_PLS_outmode_1.CheckedChanged
        If Not DefInstance.IsLoaded Then Exit Sub
        If sender.Checked Then
            ' This button stores 1.
            PLS_outmode(intChoiceAxisNo) = 1
            ' The value is sent alone for the chosen axis.
            Call B_8102_set_pls_outmode(intChoiceAxisNo, PLS_outmode(intChoiceAxisNo))
        End If
    End Sub

    '=========================================================================
    '   Event  Name   : grp_PLS_outmode_2_CheckedChanged
    '-------------------------------------------------------------------------
    Private Sub grp_PLS_outmode_2_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles grp_PLS_outmode_2.CheckedChanged
        If Not DefInstance.IsLoaded Then Exit Sub
        If sender.Checked Then
            ' This button stores 2.
            PLS_outmode(intChoiceAxisNo) = 2
            Call B_8102_set_pls_outmode(intChoiceAxisNo, PLS_outmode(intChoiceAxisNo))
        End If
    End Sub

    '=========================================================================
    '   Event  Name   : grp_PLS_outmode_3_CheckedChanged
    '-------------------------------------------------------------------------
    Private Sub grp_PLS_outmode_3_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles grp_PLS_outmode_3.CheckedChanged
        If Not DefInstance.IsLoaded Then Exit Sub
        If sender.Checked Then
            ' This button stores 3.
            PLS_outmode(intChoiceAxisNo) = 3
            Call B_8102_set_pls_outmode(intChoiceAxisNo, PLS_outmode(intChoiceAxisNo))
        End If
    End Sub

    '=========================================================================
    '   Event  Name   : grp_PLS_outmode_4_CheckedChanged
    '-------------------------------------------------------------------------
    Private Sub grp_PLS_outmode_4_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles grp_PLS_outmode_4.CheckedChanged
        If Not DefInstance.IsLoaded Then Exit Sub
        If sender.Checked Then
            ' This button stores 4.
            PLS_outmode(intChoiceAxisNo) = 4
            Call B_8102_set_pls_outmode(intChoiceAxisNo, PLS_outmode(intChoiceAxisNo))
        End If
    End Sub

    '=========================================================================
    '   Event  Name   : grp_PLS_outmode_5_CheckedChanged
    '-------------------------------------------------------------------------
    Private Sub grp_PLS_outmode_5_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles grp_PLS_outmode_5.CheckedChanged
        If Not DefInstance.IsLoaded Then Exit Sub
        If sender.Checked Then
            ' This button stores 5, the highest value any grp_PLS_outmode button writes.
            PLS_outmode(intChoiceAxisNo) = 5
            Call B_8102_set_pls_outmode(intChoiceAxisNo, PLS_outmode(intChoiceAxisNo))
        End If
    End Sub

    '=========================================================================
    '   Event  Name   : grp_Feedback_Src_0_CheckedChanged
    '-------------------------------------------------------------------------
    Private Sub grp_Feedback_Src_0_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles grp_Feedback_Src_0.CheckedChanged
        If Not DefInstance.IsLoaded Then Exit Sub
        ' Feedback_Src has two buttons, and only the checked one writes.
        If sender.Checked Then
            ' Selecting this button stores 0 as the feedback source for the axis.
            Feedback_Src(intChoiceAxisNo) = 0
            ' B_8102_set_feedback_src receives the axis and its single stored value.
            Call B_8102_set_feedback_src(intChoiceAxisNo, Feedback_Src(intChoiceAxisNo))
        End If
    End Sub

    '=========================================================================
    '   Event  Name   : grp_Feedback_Src_1_CheckedChanged
    '-------------------------------------------------------------------------
    Private Sub grp_Feedback_Src_1_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles grp_Feedback_Src_1.CheckedChanged
        If Not DefInstance.IsLoaded Then Exit Sub
        If sender.Checked Then
            ' Selecting this button stores 1.
            Feedback_Src(intChoiceAxisNo) = 1
            ' Sent for the chosen axis only.
            Call B_8102_set_feedback_src(intChoiceAxisNo, Feedback_Src(intChoiceAxisNo))
        End If
    End Sub

    '=========================================================================
    '   Event  Name   : Text1_TextChanged
    '   Description   : Move Ratio Data Save
    '-------------------------------------------------------------------------
    Private Sub Text1_TextChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles txt_move_ratio.TextChanged
        ' Same gate as the option buttons. Text typed while IsLoaded is False is neither
        ' stored nor sent.
        If Not DefInstance.IsLoaded Then Exit Sub
        ' Any run-time error from here to the end goes to CNT_ERR. Examples are a CDbl overflow,
        ' an intChoiceAxisNo too large for CShort, or an exception from the driver call. The user
        ' then sees one message.
        On Error GoTo CNT_ERR
        ' Text of just "-" shows a message and returns without storing, sending or resetting the
        ' text, so the box keeps the "-". Any other non-numeric text would reach the Else branch
        ' and be overwritten.
        If txt_move_ratio.Text = "-" Then
            MsgBox("Move Ratio must be grater than '0' ", MsgBoxStyle.OKOnly)
            Return
        ElseIf IsNumeric(txt_move_ratio.Text) Then
            ' Numeric text such as "2.5" is stored as 2.5 for the chosen axis.
            Move_ratio(intChoiceAxisNo) = CDbl(txt_move_ratio.Text)
        Else
            ' Non-numeric text, including an empty box, is replaced by the stored value. Setting
            ' Text raises TextChanged again. The nested call sees numeric text, stores the same
            ' value and sends it, then this call goes on to send it a second time.
            txt_move_ratio.Text = Format(Move_ratio(intChoiceAxisNo))
        End If

        ' Every path that reaches this line sends the axis's stored ratio, so a rejected entry
        ' resends the previous value rather than skipping the call. Only this call narrows
        ' intChoiceAxisNo with CShort.
        Call B_8102_set_move_ratio(CShort(intChoiceAxisNo), Move_ratio(intChoiceAxisNo))
        ' Keeps the normal path from falling into the error label.
        Exit Sub
CNT_ERR:
        ' Reached only through On Error. If CDbl failed, Move_ratio keeps its old value. If the
        ' driver call failed, the new value was already stored. The text box is left as it is in
        ' both cases.
        MsgBox("Float Number required ", MsgBoxStyle.OKOnly)
    End Sub

    '=========================================================================
    '   Event  Name   : grp_PLS_Iptmode_0_CheckedChanged
    '-------------------------------------------------------------------------
    Private Sub grp_PLS_Iptmode_0_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles grp_PLS_Iptmode_0.CheckedChanged
        If Not DefInstance.IsLoaded Then Exit Sub
        ' Only the newly checked grp_PLS_Iptmode button writes.
        If sender.Checked Then
            ' The four grp_PLS_Iptmode buttons store the values 0 through 3. This one stores 0.
            PLS_Iptmode(intChoiceAxisNo) = 0
            ' B_8102_set_pls_iptmode takes PLS_Iptmode and PLS_logic together. So these buttons
            ' and the grp_PLS_logic buttons all send the current pair.
            Call B_8102_set_pls_iptmode(intChoiceAxisNo, PLS_Iptmode(intChoiceAxisNo), PLS_logic(intChoiceAxisNo))
        End If
    End Sub

    '=========================================================================
    '   Event  Name   : grp_PLS_Iptmode_1_CheckedChanged
    '-------------------------------------------------------------------------
    Private Sub grp_PLS_Iptmode_1_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles grp_PLS_Iptmode_1.CheckedChanged
        If Not DefInstance.IsLoaded Then Exit Sub
        If sender.Checked Then
            ' Stores 1.
            PLS_Iptmode(intChoiceAxisNo) = 1
            ' PLS_logic for the axis is sent unchanged with the new mode.
            Call B_8102_set_pls_iptmode(intChoiceAxisNo, PLS_Iptmode(intChoiceAxisNo), PLS_logic(intChoiceAxisNo))
        End If
    End Sub

    '=========================================================================
    '   Event  Name   : grp_PLS_Iptmode_2_CheckedChanged
    '-------------------------------------------------------------------------
    Private Sub grp_PLS_Iptmode_2_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles grp_PLS_Iptmode_2.CheckedChanged
        If Not DefInstance.IsLoaded Then Exit Sub
        If sender.Checked Then
            ' Stores 2.
            PLS_Iptmode(intChoiceAxisNo) = 2
            ' Same paired call as the other input-mode handlers.
            Call B_8102_set_pls_iptmode(intChoiceAxisNo, PLS_Iptmode(intChoiceAxisNo), PLS_logic(intChoiceAxisNo))
        End If
    End Sub

    '=========================================================================
    '   Event  Name   : grp_PLS_Iptmode_3_CheckedChanged
    '-------------------------------------------------------------------------
    Private Sub grp_PLS_Iptmode_3_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles grp_PLS_Iptmode_3.CheckedChanged
        If Not DefInstance.IsLoaded Then Exit Sub
        If sender.Checked Then
            ' Stores 3, the highest input mode set here.
            PLS_Iptmode(intChoiceAxisNo) = 3
            ' PLS_logic goes along unchanged.
            Call B_8102_set_pls_iptmode(intChoiceAxisNo, PLS_Iptmode(intChoiceAxisNo), PLS_logic(intChoiceAxisNo))
        End If
    End Sub

    '=========================================================================
    '   Event  Name   : grp_PLS_logic_0_CheckedChanged
    '-------------------------------------------------------------------------
    Private Sub grp_PLS_logic_0_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles grp_PLS_logic_0.CheckedChanged
        If Not DefInstance.IsLoaded Then Exit Sub
        ' The grp_PLS_logic pair reuses the input-mode routine rather than having its own.
        If sender.Checked Then
            ' PLS_logic becomes 0, and PLS_Iptmode keeps its stored value.
            PLS_logic(intChoiceAxisNo) = 0
            ' The argument order is mode first, then logic, as in the input-mode handlers.
            Call B_8102_set_pls_iptmode(intChoiceAxisNo, PLS_Iptmode(intChoiceAxisNo), PLS_logic(intChoiceAxisNo))
        End If
    End Sub

    '=========================================================================
    '   Event  Name   : grp_PLS_logic_1_CheckedChanged
    '-------------------------------------------------------------------------
    Private Sub grp_PLS_logic_1_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles grp_PLS_logic_1.CheckedChanged
        If Not DefInstance.IsLoaded Then Exit Sub
        If sender.Checked Then
            ' PLS_logic becomes 1.
            PLS_logic(intChoiceAxisNo) = 1
            ' Resends the stored input mode with the new logic value.
            Call B_8102_set_pls_iptmode(intChoiceAxisNo, PLS_Iptmode(intChoiceAxisNo), PLS_logic(intChoiceAxisNo))
        End If
    End Sub

    '=========================================================================
    '   Event  Name   : grp_ltc_logic_0_CheckedChanged
    '-------------------------------------------------------------------------
    Private Sub grp_ltc_logic_0_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles grp_ltc_logic_0.CheckedChanged
        If Not DefInstance.IsLoaded Then Exit Sub
        ' Only the checked ltc_logic button writes.
        If sender.Checked Then
            ' ltc_logic becomes 0 for the chosen axis.
            ltc_logic(intChoiceAxisNo) = 0
            ' A single value is sent to B_8102_set_ltc_logic.
            Call B_8102_set_ltc_logic(intChoiceAxisNo, ltc_logic(intChoiceAxisNo))
        End If
    End Sub

    '=========================================================================
    '   Event  Name   : grp_ltc_logic_1_CheckedChanged
    '-------------------------------------------------------------------------
    Private Sub grp_ltc_logic_1_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles grp_ltc_logic_1.CheckedChanged
        If Not DefInstance.IsLoaded Then Exit Sub
        If sender.Checked Then
            ' ltc_logic becomes 1.
            ltc_logic(intChoiceAxisNo) = 1
            Call B_8102_set_ltc_logic(intChoiceAxisNo, ltc_logic(intChoiceAxisNo))
        End If
    End Sub

    '=========================================================================
    '   Event  Name   : grp_ltc_src_0_CheckedChanged
    '-------------------------------------------------------------------------
    Private Sub grp_ltc_src_0_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles grp_ltc_src_0.CheckedChanged
        If Not DefInstance.IsLoaded Then Exit Sub
        ' Only the checked ltc_src button writes.
        If sender.Checked Then
            ' ltc_src becomes 0. It is sent through B_8102_set_latch_source, not a routine named
            ' after ltc_src.
            ltc_src(intChoiceAxisNo) = 0
            Call B_8102_set_latch_source(intChoiceAxisNo, ltc_src(intChoiceAxisNo))
        End If
    End Sub

    '=========================================================================
    '   Event  Name   : grp_ltc_src_1_CheckedChanged
    '-------------------------------------------------------------------------
    Private Sub grp_ltc_src_1_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles grp_ltc_src_1.CheckedChanged
        If Not DefInstance.IsLoaded Then Exit Sub
        If sender.Checked Then
            ' ltc_src becomes 1.
            ltc_src(intChoiceAxisNo) = 1
            ' Same single-value call for the chosen axis.
            Call B_8102_set_latch_source(intChoiceAxisNo, ltc_src(intChoiceAxisNo))
        End If
    End Sub

    '=========================================================================
    '   Event  Name   : grp_chk_int_factor_0_CheckedChanged
    '-------------------------------------------------------------------------
    Private Sub grp_chk_int_factor_0_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles grp_chk_int_factor_0.CheckedChanged
        ' Holds the single bit of int_factor that this box owns.
        Dim Value As Integer

        If Not DefInstance.IsLoaded Then Exit Sub
        ' While check1_flag is 1, the box's check state can change but neither int_factor nor the
        ' driver is touched, so the mask keeps its earlier value.
        If check1_flag = 1 Then Exit Sub
        ' 2 ^ 0 yields the Double 1.0, which is converted to Integer 1, that is bit 0.
        Value = 2 ^ (0)
        ' CheckState 0 is Unchecked and 1 is Checked. x - (x And Value) clears the bit only if it
        ' is set. With int_factor 19 (binary 10011) and Value 1, 19 And 1 is 1, so the result is
        ' 18. With int_factor 18, the And gives 0 and nothing changes.
        If grp_chk_int_factor_0.CheckState = 0 Then
            int_factor(intChoiceAxisNo) = int_factor(intChoiceAxisNo) - (int_factor(intChoiceAxisNo) And Value)
        ElseIf grp_chk_int_factor_0.CheckState = 1 Then
            ' Or sets the bit and has no effect if the bit is already set, so a repeated event
            ' does not add the value twice.
            int_factor(intChoiceAxisNo) = int_factor(intChoiceAxisNo) Or Value
        End If
        ' The whole mask for the axis is sent each time, so bits owned by the other boxes are
        ' preserved. An Indeterminate state (2) changes no bit but still reaches this call.
        Call B_8102_set_gpio_int_factor(intChoiceAxisNo, int_factor(intChoiceAxisNo))

    End Sub

    '=========================================================================
    '   Event  Name   : grp_chk_int_factor_1_CheckedChanged
    '-------------------------------------------------------------------------
    Private Sub grp_chk_int_factor_1_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles grp_chk_int_factor_1.CheckedChanged
        Dim Value As Integer

        If Not DefInstance.IsLoaded Then Exit Sub
        ' Same check1_flag gate as every int_factor box.
        If check1_flag = 1 Then Exit Sub
        ' Bit 1, value 2.
        Value = 2 ^ (1)
        If grp_chk_int_factor_1.CheckState = 0 Then
            ' Clearing example: int_factor 3 minus (3 And 2) gives 1.
            int_factor(intChoiceAxisNo) = int_factor(intChoiceAxisNo) - (int_factor(intChoiceAxisNo) And Value)
        ElseIf grp_chk_int_factor_1.CheckState = 1 Then
            ' Setting example: 1 Or 2 gives 3.
            int_factor(intChoiceAxisNo) = int_factor(intChoiceAxisNo) Or Value
        End If
        ' Sends the updated mask for the chosen axis.
        Call B_8102_set_gpio_int_factor(intChoiceAxisNo, int_factor(intChoiceAxisNo))
    End Sub

    '=========================================================================
    '   Event  Name   : grp_chk_int_factor_2_CheckedChanged
    '-------------------------------------------------------------------------
    Private Sub grp_chk_int_factor_2_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles grp_chk_int_factor_2.CheckedChanged
        Dim Value As Integer

        If Not DefInstance.IsLoaded Then Exit Sub
        If check1_flag = 1 Then Exit Sub
        ' Bit 2, value 4.
        Value = 2 ^ (2)
        If grp_chk_int_factor_2.CheckState = 0 Then
            ' Clearing example: 7 minus (7 And 4) gives 3.
            int_factor(intChoiceAxisNo) = int_factor(intChoiceAxisNo) - (int_factor(intChoiceAxisNo) And Value)
        ElseIf grp_chk_int_factor_2.CheckState = 1 Then
            int_factor(intChoiceAxisNo) = int_factor(intChoiceAxisNo) Or Value
        End If
        ' The mask goes to the driver even when the bit was already in the requested state.
        Call B_8102_set_gpio_int_factor(intChoiceAxisNo, int_factor(intChoiceAxisNo))
    End Sub

    '=========================================================================
    '   Event  Name   : grp_chk_int_factor_3_CheckedChanged
    '-------------------------------------------------------------------------
    Private Sub grp_chk_int_factor_3_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles grp_chk_int_factor_3.CheckedChanged
        Dim Value As Integer

        If Not DefInstance.IsLoaded Then Exit Sub
        If check1_flag = 1 Then Exit Sub
        ' This box owns bit 4 (value 16), not bit 3. No box in this form sets bits 3, 8, 9 or 13
        ' of int_factor, so these handlers never change those bits.
        Value = 2 ^ (4)
        If grp_chk_int_factor_3.CheckState = 0 Then
            ' Clearing example: 23 (binary 10111) minus (23 And 16) gives 7.
            int_factor(intChoiceAxisNo) = int_factor(intChoiceAxisNo) - (int_factor(intChoiceAxisNo) And Value)
        ElseIf grp_chk_int_factor_3.CheckState = 1 Then
            int_factor(intChoiceAxisNo) = int_factor(intChoiceAxisNo) Or Value
        End If
        ' Sends the full mask, including bits from the other boxes.
        Call B_8102_set_gpio_int_factor(intChoiceAxisNo, int_factor(intChoiceAxisNo))
    End Sub

    '=========================================================================
    '   Event  Name   : grp_chk_int_factor_4_CheckedChanged
    '-------------------------------------------------------------------------
    Private Sub grp_chk_int_factor_4_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles grp_chk_int_factor_4.CheckedChanged
        Dim Value As Integer

        If Not DefInstance.IsLoaded Then Exit Sub
        If check1_flag = 1 Then Exit Sub
        ' Bit 5, value 32.
        Value = 2 ^ (5)
        If grp_chk_int_factor_4.CheckState = 0 Then
            ' Subtracting the masked value removes only this bit. For example, 33 minus 32 gives
            ' 1.
            int_factor(intChoiceAxisNo) = int_factor(intChoiceAxisNo) - (int_factor(intChoiceAxisNo) And Value)
        ElseIf grp_chk_int_factor_4.CheckState = 1 Then
            int_factor(intChoiceAxisNo) = int_factor(intChoiceAxisNo) Or Value
        End If
        Call B_8102_set_gpio_int_factor(intChoiceAxisNo, int_factor(intChoiceAxisNo))
    End Sub

    '=========================================================================
    '   Event  Name   : grp_chk_int_factor_5_CheckedChanged
    '-------------------------------------------------------------------------
    Private Sub grp_chk_int_factor_5_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles grp_chk_int_factor_5.CheckedChanged
        Dim Value As Integer

        If Not DefInstance.IsLoaded Then Exit Sub
        If check1_flag = 1 Then Exit Sub
        ' Bit 6, value 64.
        Value = 2 ^ (6)
        If grp_chk_int_factor_5.CheckState = 0 Then
            int_factor(intChoiceAxisNo) = int_factor(intChoiceAxisNo) - (int_factor(intChoiceAxisNo) And Value)
        ElseIf grp_chk_int_factor_5.CheckState = 1 Then
            ' Example: 1 Or 64 gives 65.
            int_factor(intChoiceAxisNo) = int_factor(intChoiceAxisNo) Or Value
        End If
        Call B_8102_set_gpio_int_factor(intChoiceAxisNo, int_factor(intChoiceAxisNo))
    End Sub

    '=========================================================================
    '   Event  Name   : grp_chk_int_factor_6_CheckedChanged
    '-------------------------------------------------------------------------
    Private Sub grp_chk_int_factor_6_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles grp_chk_int_factor_6.CheckedChanged
        Dim Value As Integer

        If Not DefInstance.IsLoaded Then Exit Sub
        If check1_flag = 1 Then Exit Sub
        ' Bit 7, value 128.
        Value = 2 ^ (7)
        If grp_chk_int_factor_6.CheckState = 0 Then
            int_factor(intChoiceAxisNo) = int_factor(intChoiceAxisNo) - (int_factor(intChoiceAxisNo) And Value)
        ElseIf grp_chk_int_factor_6.CheckState = 1 Then
            ' Example: 65 Or 128 gives 193.
            int_factor(intChoiceAxisNo) = int_factor(intChoiceAxisNo) Or Value
        End If
        Call B_8102_set_gpio_int_factor(intChoiceAxisNo, int_factor(intChoiceAxisNo))
    End Sub

    '=========================================================================
    '   Event  Name   : grp_chk_int_factor_7_CheckedChanged
    '-------------------------------------------------------------------------
    Private Sub grp_chk_int_factor_7_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles grp_chk_int_factor_7.CheckedChanged
        Dim Value As Integer

        If Not DefInstance.IsLoaded Then Exit Sub
        If check1_flag = 1 Then Exit Sub
        ' Bit 10, value 1024. Bits 8 and 9 are skipped.
        Value = 2 ^ (10)
        If grp_chk_int_factor_7.CheckState = 0 Then
            ' Example: 1025 minus (1025 And 1024) gives 1.
            int_factor(intChoiceAxisNo) = int_factor(intChoiceAxisNo) - (int_factor(intChoiceAxisNo) And Value)
        ElseIf grp_chk_int_factor_7.CheckState = 1 Then
            int_factor(intChoiceAxisNo) = int_factor(intChoiceAxisNo) Or Value
        End If
        ' Sends the updated mask for the chosen axis.
        Call B_8102_set_gpio_int_factor(intChoiceAxisNo, int_factor(intChoiceAxisNo))
    End Sub

    '=========================================================================
    '   Event  Name   : grp_chk_int_factor_8_CheckedChanged
    '-------------------------------------------------------------------------
    Private Sub grp_chk_int_factor_8_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles grp_chk_int_factor_8.CheckedChanged
        Dim Value As Integer

        If Not DefInstance.IsLoaded Then Exit Sub
        If check1_flag = 1 Then Exit Sub
        ' Bit 11, value 2048.
        Value = 2 ^ (11)
        If grp_chk_int_factor_8.CheckState = 0 Then
            int_factor(intChoiceAxisNo) = int_factor(intChoiceAxisNo) - (int_factor(intChoiceAxisNo) And Value)
        ElseIf grp_chk_int_factor_8.CheckState = 1 Then
            ' Example: 1024 Or 2048 gives 3072.
            int_factor(intChoiceAxisNo) = int_factor(intChoiceAxisNo) Or Value
        End If
        Call B_8102_set_gpio_int_factor(intChoiceAxisNo, int_factor(intChoiceAxisNo))
    End Sub

    '=========================================================================
    '   Event  Name   : grp_chk_int_factor_9_CheckedChanged
    '-------------------------------------------------------------------------
    Private Sub grp_chk_int_factor_9_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles grp_chk_int_factor_9.CheckedChanged
        Dim Value As Integer

        If Not DefInstance.IsLoaded Then Exit Sub
        If check1_flag = 1 Then Exit Sub
        ' Bit 12, value 4096.
        Value = 2 ^ (12)
        If grp_chk_int_factor_9.CheckState = 0 Then
            ' Example: 4097 minus 4096 gives 1, and the lower bits are untouched.
            int_factor(intChoiceAxisNo) = int_factor(intChoiceAxisNo) - (int_factor(intChoiceAxisNo) And Value)
        ElseIf grp_chk_int_factor_9.CheckState = 1 Then
            int_factor(intChoiceAxisNo) = int_factor(intChoiceAxisNo) Or Value
        End If
        Call B_8102_set_gpio_int_factor(intChoiceAxisNo, int_factor(intChoiceAxisNo))
    End Sub

    '=========================================================================
    '   Event  Name   : grp_chk_int_factor_10_CheckedChanged
    '-------------------------------------------------------------------------
    Private Sub grp_chk_int_factor_10_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles grp_chk_int_factor_10.CheckedChanged
        Dim Value As Integer

        If Not DefInstance.IsLoaded Then Exit Sub
        If check1_flag = 1 Then Exit Sub
        ' Bit 14, value 16384. Bit 13 is skipped.
        Value = 2 ^ (14)
        If grp_chk_int_factor_10.CheckState = 0 Then
            int_factor(intChoiceAxisNo) = int_factor(intChoiceAxisNo) - (int_factor(intChoiceAxisNo) And Value)
        ElseIf grp_chk_int_factor_10.CheckState = 1 Then
            ' Example: 4 Or 16384 gives 16388.
            int_factor(intChoiceAxisNo) = int_factor(intChoiceAxisNo) Or Value
        End If
        Call B_8102_set_gpio_int_factor(intChoiceAxisNo, int_factor(intChoiceAxisNo))
    End Sub

    '=========================================================================
    '   Event  Name   : grp_chk_int_factor_11_CheckedChanged
    '-------------------------------------------------------------------------
    Private Sub grp_chk_int_factor_11_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles grp_chk_int_factor_11.CheckedChanged
        Dim Value As Integer

        If Not DefInstance.IsLoaded Then Exit Sub
        If check1_flag = 1 Then Exit Sub
        ' Bit 15, value 32768.
        Value = 2 ^ (15)
        If grp_chk_int_factor_11.CheckState = 0 Then
            ' Example: 32769 minus (32769 And 32768) gives 1.
            int_factor(intChoiceAxisNo) = int_factor(intChoiceAxisNo) - (int_factor(intChoiceAxisNo) And Value)
        ElseIf grp_chk_int_factor_11.CheckState = 1 Then
            int_factor(intChoiceAxisNo) = int_factor(intChoiceAxisNo) Or Value
        End If
        Call B_8102_set_gpio_int_factor(intChoiceAxisNo, int_factor(intChoiceAxisNo))
    End Sub

    '=========================================================================
    '   Event  Name   : grp_chk_int_factor_12_CheckedChanged
    '-------------------------------------------------------------------------
    Private Sub grp_chk_int_factor_12_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles grp_chk_int_factor_12.CheckedChanged
        Dim Value As Integer

        If Not DefInstance.IsLoaded Then Exit Sub
        If check1_flag = 1 Then Exit Sub
        ' Bit 16, value 65536, the highest bit any box here sets. It needs more than 16 bits and
        ' fits in the Integer Value.
        Value = 2 ^ (16)
        If grp_chk_int_factor_12.CheckState = 0 Then
            int_factor(intChoiceAxisNo) = int_factor(intChoiceAxisNo) - (int_factor(intChoiceAxisNo) And Value)
        ElseIf grp_chk_int_factor_12.CheckState = 1 Then
            ' Example: 1 Or 65536 gives 65537.
            int_factor(intChoiceAxisNo) = int_factor(intChoiceAxisNo) Or Value
        End If
        ' Last of the int_factor boxes. Like the others, it sends the whole mask for the chosen
        ' axis.
        Call B_8102_set_gpio_int_factor(intChoiceAxisNo, int_factor(intChoiceAxisNo))
    End Sub

    '=========================================================================
    '   Event  Name   : Config02_Activated
    '-------------------------------------------------------------------------
    Private Sub Config02_Activated(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Activated
        ' DisplayData runs on every activation, not only the first, so returning to this form from
        ' another window calls it again. Any control changes it makes raise the handlers above,
        ' subject to the IsLoaded and check1_flag gates.
        Call DisplayData()
    End Sub

    ''' <summary>
    ''' Changes no setting. It only opens help for this option button.
    ''' </summary>
    Private Sub grp_alm_logic_0_MouseDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles grp_alm_logic_0.MouseDown
        ' Help is shown under the same IsLoaded gate as the settings handlers.
        If Not DefInstance.IsLoaded Then Exit Sub
        ' Only the right mouse button opens help. Left clicks reach the button's normal handling.
        If e.Button = System.Windows.Forms.MouseButtons.Right Then
            ' The help key is the literal control name, so renaming the control in the designer
            ' means updating this string too.
            Call frmhelp_txt("grp_alm_logic_0")
        End If
    End Sub

    ''' <summary>
    ''' Help on right-click for the second grp_alm_logic button.
    ''' </summary>
    Private Sub grp_alm_logic_1_MouseDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles grp_alm_logic_1.MouseDown
        If Not DefInstance.IsLoaded Then Exit Sub
        If e.Button = System.Windows.Forms.MouseButtons.Right Then
            ' The key matches this control's name.
            Call frmhelp_txt("grp_alm_logic_1")
        End If
    End Sub

    ''' <summary>
    ''' Same right-click help pattern for grp_alm_mode_0.
    ''' </summary>
    Private Sub grp_alm_mode_0_MouseDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles grp_alm_mode_0.MouseDown
        If Not DefInstance.IsLoaded Then Exit Sub
        If e.Button = System.Windows.Forms.MouseButtons.Right Then
            ' The key string must match the control name exactly.
            Call frmhelp_txt("grp_alm_mode_0")
        End If
    End Sub

    ''' <summary>
    ''' Help for grp_alm_mode_1.
    ''' </summary>
    Private Sub grp_alm_mode_1_MouseDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles grp_alm_mode_1.MouseDown
        If Not DefInstance.IsLoaded Then Exit Sub
        If e.Button = System.Windows.Forms.MouseButtons.Right Then
            Call frmhelp_txt("grp_alm_mode_1")
        End If
    End Sub

    ''' <summary>
    ''' Help for grp_inp_logic_0.
    ''' </summary>
    Private Sub grp_inp_logic_0_MouseDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles grp_inp_logic_0.MouseDown
        If Not DefInstance.IsLoaded Then Exit Sub
        If e.Button = System.Windows.Forms.MouseButtons.Right Then
            Call frmhelp_txt("grp_inp_logic_0")
        End If
    End Sub

    ''' <summary>
    ''' Help for grp_inp_logic_1.
    ''' </summary>
    Private Sub grp_inp_logic_1_MouseDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles grp_inp_logic_1.MouseDown
        If Not DefInstance.IsLoaded Then Exit Sub
        If e.Button = System.Windows.Forms.MouseButtons.Right Then
            Call frmhelp_txt("grp_inp_logic_1")
        End If
    End Sub

    ''' <summary>
    ''' Help for grp_inp_enable_0.
    ''' </summary>
    Private Sub grp_inp_enable_0_MouseDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles grp_inp_enable_0.MouseDown
        If Not DefInstance.IsLoaded Then Exit Sub
        If e.Button = System.Windows.Forms.MouseButtons.Right Then
            Call frmhelp_txt("grp_inp_enable_0")
        End If
    End Sub

    ''' <summary>
    ''' Help for grp_inp_enable_1.
    ''' </summary>
    Private Sub grp_inp_enable_1_MouseDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles grp_inp_enable_1.MouseDown
        If Not DefInstance.IsLoaded Then Exit Sub
        If e.Button = System.Windows.Forms.MouseButtons.Right Then
            Call frmhelp_txt("grp_inp_enable_1")
        End If
    End Sub

    ''' <summary>
    ''' Help for grp_erc_logic_0.
    ''' </summary>
    Private Sub grp_erc_logic_0_MouseDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles grp_erc_logic_0.MouseDown
        If Not DefInstance.IsLoaded Then Exit Sub
        If e.Button = System.Windows.Forms.MouseButtons.Right Then
            Call frmhelp_txt("grp_erc_logic_0")
        End If
    End Sub

    ''' <summary>
    ''' Help for grp_erc_logic_1, the last of the right-click handlers.
    ''' </summary>
    Private Sub grp_erc_logic_1_MouseDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles grp_erc_logic_1.MouseDown
        If Not DefInstance.IsLoaded Then Exit Sub
        If e.Button = System.Windows.Forms.MouseButtons.Right Then
            ' As with the other keys, this string must stay in step with the control's name.
            Call frmhelp_txt("grp_erc_logic_1")
        End If
    End Sub
End Class
