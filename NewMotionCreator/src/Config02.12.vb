Option Strict Off
Option Explicit On
Partial Friend Class Config02
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Keeps per-axis and per-card motion settings in shared arrays in step with radio buttons and
    ''' text boxes on this form, writing each change straight to the card through the B_8102_ calls,
    ''' and gives right-click help for many controls. Axis settings are indexed by intChoiceAxisNo
    ''' and pin input choices by intChoiceCardNo, so those two values must already name the target
    ''' before any control changes. Every handler first checks DefInstance.IsLoaded and does nothing
    ''' while it is False. Closing the form clears that flag along with bolConfig02a, so events
    ''' raised afterwards reach neither the arrays nor the card. The soft-limit handlers share
    ''' state: the stored mode feeds the enable call, and each bound edit resends both stored bounds
    ''' together.
    ''' </summary>
    Private Sub Config02_Closed(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Closed
        bolConfig02a = False
        DefInstance.IsLoaded = False
    End Sub

    ''' <summary>
    ''' Choosing the disable option records 0 in Soft_Limit_enable for the current axis and switches
    ''' the soft limit off on the card. Soft_Limit_mode is left as it was, so choosing the enable
    ''' option later sends that same mode again.
    ''' </summary>
    Private Sub grp_el_enable_0_CheckedChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles grp_el_enable_0.CheckedChanged
        ' While IsLoaded is False, code can set this button without writing to the array or the
        ' card; the same early exit opens every handler in this class.
        If DefInstance.IsLoaded = False Then Exit Sub
        ' eventSender is typed Object, and with Option Strict Off the .Checked read is late-bound:
        ' it works for any sender that has a Checked property and fails at run time for one that
        ' does not.
        If eventSender.Checked Then
            Soft_Limit_enable(intChoiceAxisNo) = 0
            B_8102_disable_soft_limit(intChoiceAxisNo)
        End If
    End Sub

    ''' <summary>
    ''' Stores 0 in pcs_logic for the selected axis and passes that stored value, not a literal, to
    ''' B_8102_set_pcs_logic, so the array and the card receive the same number.
    ''' </summary>
    Private Sub grp_pcs_logic_0_CheckedChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles grp_pcs_logic_0.CheckedChanged
        If DefInstance.IsLoaded = False Then Exit Sub
        If eventSender.Checked Then
            pcs_logic(intChoiceAxisNo) = 0
            B_8102_set_pcs_logic(intChoiceAxisNo, pcs_logic(intChoiceAxisNo))
        End If
    End Sub

    ''' <summary>
    ''' The 0 and 1 buttons for sd_enable both call B_8102_enable_sd; only the argument differs, and
    ''' it is read back from the array after being stored there.
    ''' </summary>
    Private Sub grp_sd_enable_0_CheckedChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles grp_sd_enable_0.CheckedChanged
        If DefInstance.IsLoaded = False Then Exit Sub
        If eventSender.Checked Then
            sd_enable(intChoiceAxisNo) = 0
            B_8102_enable_sd(intChoiceAxisNo, sd_enable(intChoiceAxisNo))
        End If
    End Sub

    ''' <summary>
    ''' Enabling writes 1 to Soft_Limit_enable and calls B_8102_enable_soft_limit with the mode
    ''' already stored for this axis. For example, if the mode buttons last stored 2 for axis 1,
    ''' enabling on axis 1 sends mode 2.
    ''' </summary>
    Private Sub grp_el_enable_1_CheckedChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles grp_el_enable_1.CheckedChanged
        If DefInstance.IsLoaded = False Then Exit Sub
        If eventSender.Checked Then
            Soft_Limit_enable(intChoiceAxisNo) = 1
            ' The mode comes from the array, not from a control, so it is whatever the mode
            ' buttons last stored for this axis, or the array's starting value if none was chosen.
            B_8102_enable_soft_limit(intChoiceAxisNo, Soft_Limit_mode(intChoiceAxisNo))
        End If
    End Sub

    ''' <summary>
    ''' Same pattern as the 0 button with the value 1. The two handlers together keep pcs_logic for
    ''' the axis equal to the last value sent to the card.
    ''' </summary>
    Private Sub grp_pcs_logic_1_CheckedChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles grp_pcs_logic_1.CheckedChanged
        If DefInstance.IsLoaded = False Then Exit Sub
        If eventSender.Checked Then
            pcs_logic(intChoiceAxisNo) = 1
            B_8102_set_pcs_logic(intChoiceAxisNo, pcs_logic(intChoiceAxisNo))
        End If
    End Sub

    ''' <summary>
    ''' Records 1 for the current axis and makes the same B_8102_enable_sd call as the 0 button,
    ''' this time with 1 as its argument.
    ''' </summary>
    Private Sub grp_sd_enable_1_CheckedChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles grp_sd_enable_1.CheckedChanged
        If DefInstance.IsLoaded = False Then Exit Sub
        If eventSender.Checked Then
            sd_enable(intChoiceAxisNo) = 1
            B_8102_enable_sd(intChoiceAxisNo, sd_enable(intChoiceAxisNo))
        End If
    End Sub

    ''' <summary>
    ''' The pin 23 choice is kept per card, not per axis: PIN23 and the call both use
    ''' intChoiceCardNo. Moving to another axis on the same card leaves it unchanged, while moving
    ''' to another card reads and writes a different entry.
    ''' </summary>
    Private Sub grp_pin23_Select_0_CheckedChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles grp_pin23_Select_0.CheckedChanged
        If DefInstance.IsLoaded = False Then Exit Sub
        If eventSender.Checked Then
            PIN23(intChoiceCardNo) = 0
            B_8102_select_pin23_input(intChoiceCardNo, PIN23(intChoiceCardNo))
        End If
    End Sub

    ''' <summary>
    ''' Each of the four pin 23 buttons stores its own fixed value from 0 to 3; this one stores 1.
    ''' </summary>
    Private Sub grp_pin23_Select_1_CheckedChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles grp_pin23_Select_1.CheckedChanged
        If DefInstance.IsLoaded = False Then Exit Sub
        If eventSender.Checked Then
            PIN23(intChoiceCardNo) = 1
            B_8102_select_pin23_input(intChoiceCardNo, PIN23(intChoiceCardNo))
        End If
    End Sub

    ''' <summary>
    ''' Value 2 of the 0 to 3 range, stored per card and then sent with B_8102_select_pin23_input.
    ''' </summary>
    Private Sub grp_pin23_Select_2_CheckedChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles grp_pin23_Select_2.CheckedChanged
        If DefInstance.IsLoaded = False Then Exit Sub
        If eventSender.Checked Then
            PIN23(intChoiceCardNo) = 2
            B_8102_select_pin23_input(intChoiceCardNo, PIN23(intChoiceCardNo))
        End If
    End Sub

    ''' <summary>
    ''' Value 3, the last of the four pin 23 choices; the array and the card get the same number.
    ''' </summary>
    Private Sub grp_pin23_Select_3_CheckedChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles grp_pin23_Select_3.CheckedChanged
        If DefInstance.IsLoaded = False Then Exit Sub
        If eventSender.Checked Then
            PIN23(intChoiceCardNo) = 3
            B_8102_select_pin23_input(intChoiceCardNo, PIN23(intChoiceCardNo))
        End If
    End Sub

    ''' <summary>
    ''' The pin 57 choice follows the pin 23 pattern: one entry per card in PIN57, and the buttons
    ''' map to 0 through 3.
    ''' </summary>
    Private Sub grp_pin57_Select_0_CheckedChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles grp_pin57_Select_0.CheckedChanged
        If DefInstance.IsLoaded = False Then Exit Sub
        If eventSender.Checked Then
            PIN57(intChoiceCardNo) = 0
            B_8102_select_pin57_input(intChoiceCardNo, PIN57(intChoiceCardNo))
        End If
    End Sub

    ''' <summary>
    ''' Stores 1 for the current card in PIN57 and sends it with B_8102_select_pin57_input.
    ''' </summary>
    Private Sub grp_pin57_Select_1_CheckedChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles grp_pin57_Select_1.CheckedChanged
        If DefInstance.IsLoaded = False Then Exit Sub
        If eventSender.Checked Then
            PIN57(intChoiceCardNo) = 1
            B_8102_select_pin57_input(intChoiceCardNo, PIN57(intChoiceCardNo))
        End If
    End Sub

    ''' <summary>
    ''' Stores 2 for the current card in PIN57 and sends it with B_8102_select_pin57_input.
    ''' </summary>
    Private Sub grp_pin57_Select_2_CheckedChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles grp_pin57_Select_2.CheckedChanged
        If DefInstance.IsLoaded = False Then Exit Sub
        If eventSender.Checked Then
            PIN57(intChoiceCardNo) = 2
            B_8102_select_pin57_input(intChoiceCardNo, PIN57(intChoiceCardNo))
        End If
    End Sub

    ''' <summary>
    ''' Stores 3 for the current card in PIN57, the highest of the four choices, and sends it.
    ''' </summary>
    Private Sub grp_pin57_Select_3_CheckedChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles grp_pin57_Select_3.CheckedChanged
        If DefInstance.IsLoaded = False Then Exit Sub
        If eventSender.Checked Then
            PIN57(intChoiceCardNo) = 3
            B_8102_select_pin57_input(intChoiceCardNo, PIN57(intChoiceCardNo))
        End If
    End Sub

    ''' <summary>
    ''' Picking a mode stores it and calls B_8102_enable_soft_limit with that mode at once.
    ''' Soft_Limit_enable is neither read nor changed here.
    ''' </summary>
    Private Sub set_Soft_Limit_mode_0_CheckedChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles set_Soft_Limit_mode_0.CheckedChanged
        If DefInstance.IsLoaded = False Then Exit Sub
        ' The mode handlers use the same checked test as the other radio handlers, so moving among
        ' the three modes makes one store and one card call per move.
        If eventSender.Checked Then
            Soft_Limit_mode(intChoiceAxisNo) = 0
            B_8102_enable_soft_limit(intChoiceAxisNo, Soft_Limit_mode(intChoiceAxisNo))
        End If
    End Sub

    ''' <summary>
    ''' Mode 1: stored for the current axis, then passed to the same call the enable button uses, so
    ''' both paths always send the array's value.
    ''' </summary>
    Private Sub set_Soft_Limit_mode_1_CheckedChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles set_Soft_Limit_mode_1.CheckedChanged
        If DefInstance.IsLoaded = False Then Exit Sub
        If eventSender.Checked Then
            Soft_Limit_mode(intChoiceAxisNo) = 1
            B_8102_enable_soft_limit(intChoiceAxisNo, Soft_Limit_mode(intChoiceAxisNo))
        End If
    End Sub

    ''' <summary>
    ''' Mode 2, the last of the three mode buttons (0, 1 and 2).
    ''' </summary>
    Private Sub set_Soft_Limit_mode_2_CheckedChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles set_Soft_Limit_mode_2.CheckedChanged
        If DefInstance.IsLoaded = False Then Exit Sub
        If eventSender.Checked Then
            Soft_Limit_mode(intChoiceAxisNo) = 2
            B_8102_enable_soft_limit(intChoiceAxisNo, Soft_Limit_mode(intChoiceAxisNo))
        End If
    End Sub

    ''' <summary>
    ''' Runs on every text change, so typing 250 into an emptied box gives three card calls, with 2,
    ''' 25 and 250. Emptying the box first counts as a change too; its text is not numeric, so that
    ''' step only shows the message.
    ''' </summary>
    Private Sub set_soft_PLUS_Limit_TextChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles set_soft_PLUS_Limit.TextChanged
        If DefInstance.IsLoaded = False Then Exit Sub
        ' IsNumeric filters the text before CDbl, so CDbl only sees text that passed this test.
        ' Conversion follows the current culture's number format.
        If IsNumeric(set_soft_PLUS_Limit.Text) Then
            PLUS_Limit(intChoiceAxisNo) = CDbl(set_soft_PLUS_Limit.Text)
            ' B_8102_set_soft_limit always takes both bounds, so the unchanged negative bound is
            ' read from NEG_Limit and sent again with the new positive one.
            B_8102_set_soft_limit(intChoiceAxisNo, PLUS_Limit(intChoiceAxisNo), NEG_Limit(intChoiceAxisNo))
        Else
            ' On text that is not a number, PLUS_Limit and the card keep their previous value;
            ' nothing is reset.
            MsgBox("Float Number required ")
        End If
    End Sub

    ''' <summary>
    ''' Mirrors the positive-bound handler. Typing -5 first gives "-", which is not numeric and
    ''' shows the message, then "-5", which stores -5.0 and sends it.
    ''' </summary>
    Private Sub set_soft_NEG_Limit_TextChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles set_soft_NEG_Limit.TextChanged
        If DefInstance.IsLoaded = False Then Exit Sub
        If IsNumeric(set_soft_NEG_Limit.Text) Then
            NEG_Limit(intChoiceAxisNo) = CDbl(set_soft_NEG_Limit.Text)
            ' The positive bound comes from PLUS_Limit, so the card always gets the last accepted
            ' value of each box, even if the other box holds text that was refused.
            B_8102_set_soft_limit(intChoiceAxisNo, PLUS_Limit(intChoiceAxisNo), NEG_Limit(intChoiceAxisNo))
        Else
            ' Same message as the positive box. The refused text stays in the box; only the stored
            ' value and the card keep the old number.
            MsgBox("Float Number required ")
        End If
    End Sub

    ''' <summary>
    ''' Right-click help for the Next_Axis control. Other mouse buttons fall through without any
    ''' action in this handler.
    ''' </summary>
    Private Sub Next_Axis_MouseDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Next_Axis.MouseDown
        ' These help handlers use Not IsLoaded, which has the same meaning as the = False form
        ' used above.
        If Not DefInstance.IsLoaded Then Exit Sub
        If e.Button = System.Windows.Forms.MouseButtons.Right Then
            ' The key passed to frmhelp_txt is the control's name written as a literal string. It
            ' is separate from the Handles clause and does not change if the control is renamed.
            Call frmhelp_txt("Next_Axis")
        End If
    End Sub

    ''' <summary>
    ''' Right-click help for Next_Card, built the same way as the Next_Axis handler.
    ''' </summary>
    Private Sub Next_Card_MouseDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Next_Card.MouseDown
        If Not DefInstance.IsLoaded Then Exit Sub
        If e.Button = System.Windows.Forms.MouseButtons.Right Then
            Call frmhelp_txt("Next_Card")
        End If
    End Sub

    ''' <summary>
    ''' Seven handlers, one for each ERC pulse width button from 0 to 6, each pass their own name as
    ''' the help key. They write nothing to the arrays or the card.
    ''' </summary>
    Private Sub grp_ERC_Pulse_Width_0_MouseDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles grp_ERC_Pulse_Width_0.MouseDown
        If Not DefInstance.IsLoaded Then Exit Sub
        If e.Button = System.Windows.Forms.MouseButtons.Right Then
            Call frmhelp_txt("grp_ERC_Pulse_Width_0")
        End If
    End Sub

    Private Sub grp_ERC_Pulse_Width_1_MouseDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles grp_ERC_Pulse_Width_1.MouseDown
        If Not DefInstance.IsLoaded Then Exit Sub
        If e.Button = System.Windows.Forms.MouseButtons.Right Then
            Call frmhelp_txt("grp_ERC_Pulse_Width_1")
        End If
    End Sub

    Private Sub grp_ERC_Pulse_Width_2_MouseDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles grp_ERC_Pulse_Width_2.MouseDown
        If Not DefInstance.IsLoaded Then Exit Sub
        If e.Button = System.Windows.Forms.MouseButtons.Right Then
            Call frmhelp_txt("grp_ERC_Pulse_Width_2")
        End If
    End Sub

    ''' <summary>
    ''' The middle entry of the ERC pulse width set; only the key string differs from its
    ''' neighbours.
    ''' </summary>
    Private Sub grp_ERC_Pulse_Width_3_MouseDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles grp_ERC_Pulse_Width_3.MouseDown
        If Not DefInstance.IsLoaded Then Exit Sub
        If e.Button = System.Windows.Forms.MouseButtons.Right Then
            Call frmhelp_txt("grp_ERC_Pulse_Width_3")
        End If
    End Sub

    Private Sub grp_ERC_Pulse_Width_4_MouseDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles grp_ERC_Pulse_Width_4.MouseDown
        If Not DefInstance.IsLoaded Then Exit Sub
        If e.Button = System.Windows.Forms.MouseButtons.Right Then
            Call frmhelp_txt("grp_ERC_Pulse_Width_4")
        End If
    End Sub

    Private Sub grp_ERC_Pulse_Width_5_MouseDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles grp_ERC_Pulse_Width_5.MouseDown
        If Not DefInstance.IsLoaded Then Exit Sub
        If e.Button = System.Windows.Forms.MouseButtons.Right Then
            Call frmhelp_txt("grp_ERC_Pulse_Width_5")
        End If
    End Sub

    ''' <summary>
    ''' The last of the seven ERC pulse width keys.
    ''' </summary>
    Private Sub grp_ERC_Pulse_Width_6_MouseDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles grp_ERC_Pulse_Width_6.MouseDown
        If Not DefInstance.IsLoaded Then Exit Sub
        If e.Button = System.Windows.Forms.MouseButtons.Right Then
            Call frmhelp_txt("grp_ERC_Pulse_Width_6")
        End If
    End Sub

    ''' <summary>
    ''' The two EZ logic buttons get separate keys, _0 and _1, so each option can have its own help
    ''' entry.
    ''' </summary>
    Private Sub grp_EZ_logic_0_MouseDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles grp_EZ_logic_0.MouseDown
        If Not DefInstance.IsLoaded Then Exit Sub
        If e.Button = System.Windows.Forms.MouseButtons.Right Then
            Call frmhelp_txt("grp_EZ_logic_0")
        End If
    End Sub

    Private Sub grp_EZ_logic_1_MouseDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles grp_EZ_logic_1.MouseDown
        If Not DefInstance.IsLoaded Then Exit Sub
        If e.Button = System.Windows.Forms.MouseButtons.Right Then
            Call frmhelp_txt("grp_EZ_logic_1")
        End If
    End Sub

    ''' <summary>
    ''' Help for the two feedback source buttons. This class has no CheckedChanged handlers for
    ''' them, so a left-click does nothing here.
    ''' </summary>
    Private Sub grp_Feedback_Src_0_MouseDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles grp_Feedback_Src_0.MouseDown
        If Not DefInstance.IsLoaded Then Exit Sub
        If e.Button = System.Windows.Forms.MouseButtons.Right Then
            Call frmhelp_txt("grp_Feedback_Src_0")
        End If
    End Sub

    Private Sub grp_Feedback_Src_1_MouseDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles grp_Feedback_Src_1.MouseDown
        If Not DefInstance.IsLoaded Then Exit Sub
        If e.Button = System.Windows.Forms.MouseButtons.Right Then
            Call frmhelp_txt("grp_Feedback_Src_1")
        End If
    End Sub

    ''' <summary>
    ''' Help keys for the two LIMIT logic buttons.
    ''' </summary>
    Private Sub grp_LIMIT_Logic_0_MouseDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles grp_LIMIT_Logic_0.MouseDown
        If Not DefInstance.IsLoaded Then Exit Sub
        If e.Button = System.Windows.Forms.MouseButtons.Right Then
            Call frmhelp_txt("grp_LIMIT_Logic_0")
        End If
    End Sub

    Private Sub grp_LIMIT_Logic_1_MouseDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles grp_LIMIT_Logic_1.MouseDown
        If Not DefInstance.IsLoaded Then Exit Sub
        If e.Button = System.Windows.Forms.MouseButtons.Right Then
            Call frmhelp_txt("grp_LIMIT_Logic_1")
        End If
    End Sub

    ''' <summary>
    ''' The four PLS input mode buttons have keys with suffixes 0 to 3, matching their control
    ''' names.
    ''' </summary>
    Private Sub grp_PLS_Iptmode_0_MouseDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles grp_PLS_Iptmode_0.MouseDown
        If Not DefInstance.IsLoaded Then Exit Sub
        If e.Button = System.Windows.Forms.MouseButtons.Right Then
            Call frmhelp_txt("grp_PLS_Iptmode_0")
        End If
    End Sub

    Private Sub grp_PLS_Iptmode_1_MouseDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles grp_PLS_Iptmode_1.MouseDown
        If Not DefInstance.IsLoaded Then Exit Sub
        If e.Button = System.Windows.Forms.MouseButtons.Right Then
            Call frmhelp_txt("grp_PLS_Iptmode_1")
        End If
    End Sub

    Private Sub grp_PLS_Iptmode_2_MouseDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles grp_PLS_Iptmode_2.MouseDown
        If Not DefInstance.IsLoaded Then Exit Sub
        If e.Button = System.Windows.Forms.MouseButtons.Right Then
            Call frmhelp_txt("grp_PLS_Iptmode_2")
        End If
    End Sub

    Private Sub grp_PLS_Iptmode_3_MouseDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles grp_PLS_Iptmode_3.MouseDown
        If Not DefInstance.IsLoaded Then Exit Sub
        If e.Button = System.Windows.Forms.MouseButtons.Right Then
            Call frmhelp_txt("grp_PLS_Iptmode_3")
        End If
    End Sub

    ''' <summary>
    ''' Help keys for the two PLS logic buttons.
    ''' </summary>
    Private Sub grp_PLS_logic_0_MouseDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles grp_PLS_logic_0.MouseDown
        If Not DefInstance.IsLoaded Then Exit Sub
        If e.Button = System.Windows.Forms.MouseButtons.Right Then
            Call frmhelp_txt("grp_PLS_logic_0")
        End If
    End Sub

    Private Sub grp_PLS_logic_1_MouseDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles grp_PLS_logic_1.MouseDown
        If Not DefInstance.IsLoaded Then Exit Sub
        If e.Button = System.Windows.Forms.MouseButtons.Right Then
            Call frmhelp_txt("grp_PLS_logic_1")
        End If
    End Sub

    ''' <summary>
    ''' The six PLS output mode buttons have keys with suffixes 0 to 5.
    ''' </summary>
    Private Sub grp_PLS_outmode_0_MouseDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles grp_PLS_outmode_0.MouseDown
        If Not DefInstance.IsLoaded Then Exit Sub
        If e.Button = System.Windows.Forms.MouseButtons.Right Then
            Call frmhelp_txt("grp_PLS_outmode_0")
        End If
    End Sub

    Private Sub grp_PLS_outmode_1_MouseDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles grp_PLS_outmode_1.MouseDown
        If Not DefInstance.IsLoaded Then Exit Sub
        If e.Button = System.Windows.Forms.MouseButtons.Right Then
            Call frmhelp_txt("grp_PLS_outmode_1")
        End If
    End Sub

    Private Sub grp_PLS_outmode_2_MouseDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles grp_PLS_outmode_2.MouseDown
        If Not DefInstance.IsLoaded Then Exit Sub
        If e.Button = System.Windows.Forms.MouseButtons.Right Then
            Call frmhelp_txt("grp_PLS_outmode_2")
        End If
    End Sub

    Private Sub grp_PLS_outmode_3_MouseDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles grp_PLS_outmode_3.MouseDown
        If Not DefInstance.IsLoaded Then Exit Sub
        If e.Button = System.Windows.Forms.MouseButtons.Right Then
            Call frmhelp_txt("grp_PLS_outmode_3")
        End If
    End Sub

    Private Sub grp_PLS_outmode_4_MouseDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles grp_PLS_outmode_4.MouseDown
        If Not DefInstance.IsLoaded Then Exit Sub
        If e.Button = System.Windows.Forms.MouseButtons.Right Then
            Call frmhelp_txt("grp_PLS_outmode_4")
        End If
    End Sub

    ''' <summary>
    ''' The sixth and last PLS output mode key.
    ''' </summary>
    Private Sub grp_PLS_outmode_5_MouseDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles grp_PLS_outmode_5.MouseDown
        If Not DefInstance.IsLoaded Then Exit Sub
        If e.Button = System.Windows.Forms.MouseButtons.Right Then
            Call frmhelp_txt("grp_PLS_outmode_5")
        End If
    End Sub

    ''' <summary>
    ''' Thirteen interrupt factor check boxes, suffixes 0 to 12, each pass their own name. The
    ''' handlers appear in the order 0, 1, 10, 11, 12, 2, 3 and so on, and that order has no effect
    ''' on how they behave.
    ''' </summary>
    Private Sub grp_chk_int_factor_0_MouseDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles grp_chk_int_factor_0.MouseDown
        If Not DefInstance.IsLoaded Then Exit Sub
        If e.Button = System.Windows.Forms.MouseButtons.Right Then
            Call frmhelp_txt("grp_chk_int_factor_0")
        End If
    End Sub

    Private Sub grp_chk_int_factor_1_MouseDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles grp_chk_int_factor_1.MouseDown
        If Not DefInstance.IsLoaded Then Exit Sub
        If e.Button = System.Windows.Forms.MouseButtons.Right Then
            Call frmhelp_txt("grp_chk_int_factor_1")
        End If
    End Sub

    ''' <summary>
    ''' Key for factor 10; the string has to match the number in the control name, not the handler's
    ''' position.
    ''' </summary>
    Private Sub grp_chk_int_factor_10_MouseDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles grp_chk_int_factor_10.MouseDown
        If Not DefInstance.IsLoaded Then Exit Sub
        If e.Button = System.Windows.Forms.MouseButtons.Right Then
            Call frmhelp_txt("grp_chk_int_factor_10")
        End If
    End Sub

    Private Sub grp_chk_int_factor_11_MouseDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles grp_chk_int_factor_11.MouseDown
        If Not DefInstance.IsLoaded Then Exit Sub
        If e.Button = System.Windows.Forms.MouseButtons.Right Then
            Call frmhelp_txt("grp_chk_int_factor_11")
        End If
    End Sub

    Private Sub grp_chk_int_factor_12_MouseDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles grp_chk_int_factor_12.MouseDown
        If Not DefInstance.IsLoaded Then Exit Sub
        If e.Button = System.Windows.Forms.MouseButtons.Right Then
            Call frmhelp_txt("grp_chk_int_factor_12")
        End If
    End Sub

    Private Sub grp_chk_int_factor_2_MouseDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles grp_chk_int_factor_2.MouseDown
        If Not DefInstance.IsLoaded Then Exit Sub
        If e.Button = System.Windows.Forms.MouseButtons.Right Then
            Call frmhelp_txt("grp_chk_int_factor_2")
        End If
    End Sub

    Private Sub grp_chk_int_factor_3_MouseDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles grp_chk_int_factor_3.MouseDown
        If Not DefInstance.IsLoaded Then Exit Sub
        If e.Button = System.Windows.Forms.MouseButtons.Right Then
            Call frmhelp_txt("grp_chk_int_factor_3")
        End If
    End Sub

    Private Sub grp_chk_int_factor_4_MouseDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles grp_chk_int_factor_4.MouseDown
        If Not DefInstance.IsLoaded Then Exit Sub
        If e.Button = System.Windows.Forms.MouseButtons.Right Then
            Call frmhelp_txt("grp_chk_int_factor_4")
        End If
    End Sub

    Private Sub grp_chk_int_factor_5_MouseDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles grp_chk_int_factor_5.MouseDown
        If Not DefInstance.IsLoaded Then Exit Sub
        If e.Button = System.Windows.Forms.MouseButtons.Right Then
            Call frmhelp_txt("grp_chk_int_factor_5")
        End If
    End Sub

    Private Sub grp_chk_int_factor_6_MouseDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles grp_chk_int_factor_6.MouseDown
        If Not DefInstance.IsLoaded Then Exit Sub
        If e.Button = System.Windows.Forms.MouseButtons.Right Then
            Call frmhelp_txt("grp_chk_int_factor_6")
        End If
    End Sub

    Private Sub grp_chk_int_factor_7_MouseDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles grp_chk_int_factor_7.MouseDown
        If Not DefInstance.IsLoaded Then Exit Sub
        If e.Button = System.Windows.Forms.MouseButtons.Right Then
            Call frmhelp_txt("grp_chk_int_factor_7")
        End If
    End Sub

    Private Sub grp_chk_int_factor_8_MouseDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles grp_chk_int_factor_8.MouseDown
        If Not DefInstance.IsLoaded Then Exit Sub
        If e.Button = System.Windows.Forms.MouseButtons.Right Then
            Call frmhelp_txt("grp_chk_int_factor_8")
        End If
    End Sub

    ''' <summary>
    ''' Factor 9, the last handler of the interrupt factor set in this file.
    ''' </summary>
    Private Sub grp_chk_int_factor_9_MouseDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles grp_chk_int_factor_9.MouseDown
        If Not DefInstance.IsLoaded Then Exit Sub
        If e.Button = System.Windows.Forms.MouseButtons.Right Then
            Call frmhelp_txt("grp_chk_int_factor_9")
        End If
    End Sub

    ''' <summary>
    ''' The el_enable buttons have both a CheckedChanged handler above and this MouseDown handler. A
    ''' right-click gives help; selecting the button still goes through the CheckedChanged path.
    ''' </summary>
    Private Sub grp_el_enable_0_MouseDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles grp_el_enable_0.MouseDown
        If Not DefInstance.IsLoaded Then Exit Sub
        If e.Button = System.Windows.Forms.MouseButtons.Right Then
            Call frmhelp_txt("grp_el_enable_0")
        End If
    End Sub

    Private Sub grp_el_enable_1_MouseDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles grp_el_enable_1.MouseDown
        If Not DefInstance.IsLoaded Then Exit Sub
        If e.Button = System.Windows.Forms.MouseButtons.Right Then
            Call frmhelp_txt("grp_el_enable_1")
        End If
    End Sub

    ''' <summary>
    ''' Help keys for the two latch logic buttons.
    ''' </summary>
    Private Sub grp_ltc_logic_0_MouseDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles grp_ltc_logic_0.MouseDown
        If Not DefInstance.IsLoaded Then Exit Sub
        If e.Button = System.Windows.Forms.MouseButtons.Right Then
            Call frmhelp_txt("grp_ltc_logic_0")
        End If
    End Sub

    Private Sub grp_ltc_logic_1_MouseDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles grp_ltc_logic_1.MouseDown
        If Not DefInstance.IsLoaded Then Exit Sub
        If e.Button = System.Windows.Forms.MouseButtons.Right Then
            Call frmhelp_txt("grp_ltc_logic_1")
        End If
    End Sub

    ''' <summary>
    ''' Help keys for the two latch source buttons.
    ''' </summary>
    Private Sub grp_ltc_src_0_MouseDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles grp_ltc_src_0.MouseDown
        If Not DefInstance.IsLoaded Then Exit Sub
        If e.Button = System.Windows.Forms.MouseButtons.Right Then
            Call frmhelp_txt("grp_ltc_src_0")
        End If
    End Sub

    Private Sub grp_ltc_src_1_MouseDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles grp_ltc_src_1.MouseDown
        If Not DefInstance.IsLoaded Then Exit Sub
        If e.Button = System.Windows.Forms.MouseButtons.Right Then
            Call frmhelp_txt("grp_ltc_src_1")
        End If
    End Sub

    ''' <summary>
    ''' Help keys for the two origin logic buttons.
    ''' </summary>
    Private Sub grp_org_logic_0_MouseDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles grp_org_logic_0.MouseDown
        If Not DefInstance.IsLoaded Then Exit Sub
        If e.Button = System.Windows.Forms.MouseButtons.Right Then
            Call frmhelp_txt("grp_org_logic_0")
        End If
    End Sub

    Private Sub grp_org_logic_1_MouseDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles grp_org_logic_1.MouseDown
        If Not DefInstance.IsLoaded Then Exit Sub
        If e.Button = System.Windows.Forms.MouseButtons.Right Then
            Call frmhelp_txt("grp_org_logic_1")
        End If
    End Sub

    ''' <summary>
    ''' Like the el_enable buttons, the pcs_logic buttons have both a settings handler and this help
    ''' handler, each guarded by IsLoaded.
    ''' </summary>
    Private Sub grp_pcs_logic_0_MouseDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles grp_pcs_logic_0.MouseDown
        If Not DefInstance.IsLoaded Then Exit Sub
        If e.Button = System.Windows.Forms.MouseButtons.Right Then
            Call frmhelp_txt("grp_pcs_logic_0")
        End If
    End Sub

    Private Sub grp_pcs_logic_1_MouseDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles grp_pcs_logic_1.MouseDown
        If Not DefInstance.IsLoaded Then Exit Sub
        If e.Button = System.Windows.Forms.MouseButtons.Right Then
            Call frmhelp_txt("grp_pcs_logic_1")
        End If
    End Sub

    ''' <summary>
    ''' Only the pin 23 buttons 0 and 1 have help handlers here; buttons 2 and 3 have no MouseDown
    ''' handler in this class.
    ''' </summary>
    Private Sub grp_pin23_Select_0_MouseDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles grp_pin23_Select_0.MouseDown
        If Not DefInstance.IsLoaded Then Exit Sub
        If e.Button = System.Windows.Forms.MouseButtons.Right Then
            Call frmhelp_txt("grp_pin23_Select_0")
        End If
    End Sub

    Private Sub grp_pin23_Select_1_MouseDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles grp_pin23_Select_1.MouseDown
        If Not DefInstance.IsLoaded Then Exit Sub
        If e.Button = System.Windows.Forms.MouseButtons.Right Then
            Call frmhelp_txt("grp_pin23_Select_1")
        End If
    End Sub

    ''' <summary>
    ''' Help for the sd_enable buttons, which also change sd_enable through their CheckedChanged
    ''' handlers.
    ''' </summary>
    Private Sub grp_sd_enable_0_MouseDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles grp_sd_enable_0.MouseDown
        If Not DefInstance.IsLoaded Then Exit Sub
        If e.Button = System.Windows.Forms.MouseButtons.Right Then
            Call frmhelp_txt("grp_sd_enable_0")
        End If
    End Sub

    Private Sub grp_sd_enable_1_MouseDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles grp_sd_enable_1.MouseDown
        If Not DefInstance.IsLoaded Then Exit Sub
        If e.Button = System.Windows.Forms.MouseButtons.Right Then
            Call frmhelp_txt("grp_sd_enable_1")
        End If
    End Sub

    ''' <summary>
    ''' Help keys for the two sd latch buttons.
    ''' </summary>
    Private Sub grp_sd_latch_0_MouseDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles grp_sd_latch_0.MouseDown
        If Not DefInstance.IsLoaded Then Exit Sub
        If e.Button = System.Windows.Forms.MouseButtons.Right Then
            Call frmhelp_txt("grp_sd_latch_0")
        End If
    End Sub

    Private Sub grp_sd_latch_1_MouseDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles grp_sd_latch_1.MouseDown
        If Not DefInstance.IsLoaded Then Exit Sub
        If e.Button = System.Windows.Forms.MouseButtons.Right Then
            Call frmhelp_txt("grp_sd_latch_1")
        End If
    End Sub

    ''' <summary>
    ''' Help keys for the two sd logic buttons.
    ''' </summary>
    Private Sub grp_sd_logic_0_MouseDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles grp_sd_logic_0.MouseDown
        If Not DefInstance.IsLoaded Then Exit Sub
        If e.Button = System.Windows.Forms.MouseButtons.Right Then
            Call frmhelp_txt("grp_sd_logic_0")
        End If
    End Sub

    Private Sub grp_sd_logic_1_MouseDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles grp_sd_logic_1.MouseDown
        If Not DefInstance.IsLoaded Then Exit Sub
        If e.Button = System.Windows.Forms.MouseButtons.Right Then
            Call frmhelp_txt("grp_sd_logic_1")
        End If
    End Sub

    ''' <summary>
    ''' Help keys for the two sd mode buttons.
    ''' </summary>
    Private Sub grp_sd_mode_0_MouseDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles grp_sd_mode_0.MouseDown
        If Not DefInstance.IsLoaded Then Exit Sub
        If e.Button = System.Windows.Forms.MouseButtons.Right Then
            Call frmhelp_txt("grp_sd_mode_0")
        End If
    End Sub

    Private Sub grp_sd_mode_1_MouseDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles grp_sd_mode_1.MouseDown
        If Not DefInstance.IsLoaded Then Exit Sub
        If e.Button = System.Windows.Forms.MouseButtons.Right Then
            Call frmhelp_txt("grp_sd_mode_1")
        End If
    End Sub

    ''' <summary>
    ''' Help for the three soft limit mode buttons. A right-click can still check the button, and
    ''' that change goes through the mode handlers above.
    ''' </summary>
    Private Sub set_Soft_Limit_mode_0_MouseDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles set_Soft_Limit_mode_0.MouseDown
        If Not DefInstance.IsLoaded Then Exit Sub
        If e.Button = System.Windows.Forms.MouseButtons.Right Then
            Call frmhelp_txt("set_Soft_Limit_mode_0")
        End If
    End Sub

    Private Sub set_Soft_Limit_mode_1_MouseDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles set_Soft_Limit_mode_1.MouseDown
        If Not DefInstance.IsLoaded Then Exit Sub
        If e.Button = System.Windows.Forms.MouseButtons.Right Then
            Call frmhelp_txt("set_Soft_Limit_mode_1")
        End If
    End Sub

    Private Sub set_Soft_Limit_mode_2_MouseDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles set_Soft_Limit_mode_2.MouseDown
        If Not DefInstance.IsLoaded Then Exit Sub
        If e.Button = System.Windows.Forms.MouseButtons.Right Then
            Call frmhelp_txt("set_Soft_Limit_mode_2")
        End If
    End Sub

    ''' <summary>
    ''' Help for the negative bound box. This handler does not touch the text, so TextChanged, and
    ''' with it the card call, is not raised by it.
    ''' </summary>
    Private Sub set_soft_NEG_Limit_MouseDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles set_soft_NEG_Limit.MouseDown
        If Not DefInstance.IsLoaded Then Exit Sub
        If e.Button = System.Windows.Forms.MouseButtons.Right Then
            Call frmhelp_txt("set_soft_NEG_Limit")
        End If
    End Sub

    ''' <summary>
    ''' Help for the positive bound box, keyed by its control name.
    ''' </summary>
    Private Sub set_soft_PLUS_Limit_MouseDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles set_soft_PLUS_Limit.MouseDown
        If Not DefInstance.IsLoaded Then Exit Sub
        If e.Button = System.Windows.Forms.MouseButtons.Right Then
            Call frmhelp_txt("set_soft_PLUS_Limit")
        End If
    End Sub

    ''' <summary>
    ''' Help for txt_move_ratio. This class has no text-change handler for that box, so it writes
    ''' nothing to the card here.
    ''' </summary>
    Private Sub txt_move_ratio_MouseDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles txt_move_ratio.MouseDown
        If Not DefInstance.IsLoaded Then Exit Sub
        If e.Button = System.Windows.Forms.MouseButtons.Right Then
            Call frmhelp_txt("txt_move_ratio")
        End If
    End Sub
End Class
