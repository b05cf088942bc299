Partial Class Config64
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Acts only when the box becomes checked. It stores latch logic 1 for the selected axis and
    ''' sends it to the card at once. When the box is cleared, nothing is stored or sent here.
    ''' </summary>
    Private Sub grp_ltc_logic_1_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles grp_ltc_logic_1.CheckedChanged
        ' Like every handler in this form, it does nothing unless DefInstance.IsLoaded is
        ' True.
        If Not DefInstance.IsLoaded Then
            Return
        End If
        ' sender is typed Object, so Checked is looked up late-bound at run time. This depends on
        ' Option Strict being off and on the sender having a Checked property.
        If CBool(sender.Checked) Then
            ' The array is written before the call, so ltc_logic and the value sent to the card
            ' agree for this axis.
            ltc_logic(intChoiceAxisNo) = 1
            Call B_8164_set_ltc_logic(intChoiceAxisNo, ltc_logic(intChoiceAxisNo))
        End If
    End Sub
    ''' <summary>
    ''' Toggles one interrupt source bit in the selected axis's int_factor mask, then sends the
    ''' whole mask to the card. Each axis has its own mask, indexed by intChoiceAxisNo. The twelve
    ''' handlers that follow repeat these steps and differ only in the bit held in be%.
    ''' </summary>
    Private Sub grp_chk_int_factor_0_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles grp_chk_int_factor_0.CheckedChanged
        ' Everything below runs only while DefInstance.IsLoaded is True. At any other time
        ' the event is dropped, and neither int_factor nor the card is touched.
        If Not DefInstance.IsLoaded Then
            Return
        End If
        ' Bit 0 (value 1). Box numbers are not bit numbers. The thirteen boxes use bits 0, 1, 2,
        ' 4, 5, 6, 7, 10, 11, 12, 14, 15 and 16. Bits 3, 8, 9 and 13 have no box, so these
        ' handlers leave them as they already are in int_factor.
        Dim be% = 1

        ' While check1_flag is 1, the tick is neither stored nor sent. The box can then show a
        ' state that differs from int_factor and from the card.
        If check1_flag = 1 Then Exit Sub

        ' Clearing subtracts only the part of the mask that be% has set, which is the same as
        ' int_factor And Not be%. Example with int_factor = 7 and be% = 2: 7 - (7 And 2) = 5. Run
        ' again on 5: 5 - (5 And 2) = 5, so clearing an already clear bit changes nothing.
        If grp_chk_int_factor_0.CheckState = CheckState.Unchecked Then
            ' The And picks out only the bit in be%, so the subtraction can never borrow from
            ' another bit or make the mask negative. For int_factor = 6 and be% = 1, 6 And 1 = 0
            ' and 6 - 0 = 6.
            int_factor(intChoiceAxisNo) = int_factor(intChoiceAxisNo) - (int_factor(intChoiceAxisNo) And be%)
        ElseIf grp_chk_int_factor_0.CheckState = CheckState.Checked Then
            ' Or sets this bit without touching the others, and it is harmless if the bit is
            ' already set. For example 4 Or 1 = 5, and 5 Or 1 = 5.
            int_factor(intChoiceAxisNo) = int_factor(intChoiceAxisNo) Or be%
        End If

        ' The whole mask for the axis is sent, not just the changed bit, so every bit held in
        ' int_factor for intChoiceAxisNo is written to the card. An Indeterminate box matches
        ' neither branch above, so the mask is resent unchanged.
        Call B_8164_set_int_factor(intChoiceAxisNo, int_factor(intChoiceAxisNo))
    End Sub
    ''' <summary>
    ''' This is the handler for box 1. Like the others, it ignores sender and reads its own control
    ''' by name. Pointing its Handles clause at another box would still read grp_chk_int_factor_1
    ''' and change bit 1.
    ''' </summary>
    Private Sub grp_chk_int_factor_1_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles grp_chk_int_factor_1.CheckedChanged
        If Not DefInstance.IsLoaded Then
            Return
        End If
        ' Bit 1 (value 2). All other steps are the same as in the bit 0 handler.
        Dim be% = 2

        ' check1_flag is a field of the form and is checked by all thirteen handlers, so one value
        ' pauses or resumes them together.
        If check1_flag = 1 Then Exit Sub

        If grp_chk_int_factor_1.CheckState = CheckState.Unchecked Then
            ' Example: int_factor = 3 (bits 0 and 1) gives 3 - (3 And 2) = 1.
            int_factor(intChoiceAxisNo) = int_factor(intChoiceAxisNo) - (int_factor(intChoiceAxisNo) And be%)
        ElseIf grp_chk_int_factor_1.CheckState = CheckState.Checked Then
            ' Example: int_factor = 1 gives 1 Or 2 = 3.
            int_factor(intChoiceAxisNo) = int_factor(intChoiceAxisNo) Or be%
        End If

        ' intChoiceAxisNo is read again here, and it is the same index used for the update. The
        ' mask therefore goes to the axis whose element just changed.
        Call B_8164_set_int_factor(intChoiceAxisNo, int_factor(intChoiceAxisNo))
    End Sub
    ''' <summary>
    ''' Box 2 drives bit 2. Box and bit numbers still agree up to this box.
    ''' </summary>
    Private Sub grp_chk_int_factor_2_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles grp_chk_int_factor_2.CheckedChanged
        If Not DefInstance.IsLoaded Then
            Return
        End If
        ' Bit 2 (value 4).
        Dim be% = 4

        If check1_flag = 1 Then Exit Sub

        If grp_chk_int_factor_2.CheckState = CheckState.Unchecked Then
            ' Example: int_factor = 5 (bits 0 and 2) gives 5 - 4 = 1.
            int_factor(intChoiceAxisNo) = int_factor(intChoiceAxisNo) - (int_factor(intChoiceAxisNo) And be%)
        ElseIf grp_chk_int_factor_2.CheckState = CheckState.Checked Then
            ' Example: 3 Or 4 = 7.
            int_factor(intChoiceAxisNo) = int_factor(intChoiceAxisNo) Or be%
        End If

        Call B_8164_set_int_factor(intChoiceAxisNo, int_factor(intChoiceAxisNo))
    End Sub
    ''' <summary>
    ''' From this box on, box number and bit number differ: box 3 drives bit 4.
    ''' </summary>
    Private Sub grp_chk_int_factor_3_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles grp_chk_int_factor_3.CheckedChanged
        If Not DefInstance.IsLoaded Then
            Return
        End If
        ' Bit 4 (value 16). Bit 3 (value 8) has no box and is skipped.
        Dim be% = 16

        If check1_flag = 1 Then Exit Sub

        If grp_chk_int_factor_3.CheckState = CheckState.Unchecked Then
            ' Example: int_factor = 31 gives 31 - 16 = 15. Bit 3 (value 8) stays set in the result
            ' even though no box controls it.
            int_factor(intChoiceAxisNo) = int_factor(intChoiceAxisNo) - (int_factor(intChoiceAxisNo) And be%)
        ElseIf grp_chk_int_factor_3.CheckState = CheckState.Checked Then
            ' Example: 8 Or 16 = 24, which leaves bit 3 as it was.
            int_factor(intChoiceAxisNo) = int_factor(intChoiceAxisNo) Or be%
        End If

        Call B_8164_set_int_factor(intChoiceAxisNo, int_factor(intChoiceAxisNo))
    End Sub
    ''' <summary>
    ''' Box 4 drives bit 5.
    ''' </summary>
    Private Sub grp_chk_int_factor_4_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles grp_chk_int_factor_4.CheckedChanged
        If Not DefInstance.IsLoaded Then
            Return
        End If
        ' Bit 5 (value 32).
        Dim be% = 32

        If check1_flag = 1 Then Exit Sub

        If grp_chk_int_factor_4.CheckState = CheckState.Unchecked Then
            ' Example: int_factor = 33 gives 33 - 32 = 1.
            int_factor(intChoiceAxisNo) = int_factor(intChoiceAxisNo) - (int_factor(intChoiceAxisNo) And be%)
        ElseIf grp_chk_int_factor_4.CheckState = CheckState.Checked Then
            ' Example: 1 Or 32 = 33.
            int_factor(intChoiceAxisNo) = int_factor(intChoiceAxisNo) Or be%
        End If

        Call B_8164_set_int_factor(intChoiceAxisNo, int_factor(intChoiceAxisNo))
    End Sub
    ''' <summary>
    ''' Box 5 drives bit 6.
    ''' </summary>
    Private Sub grp_chk_int_factor_5_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles grp_chk_int_factor_5.CheckedChanged
        If Not DefInstance.IsLoaded Then
            Return
        End If
        ' Bit 6 (value 64).
        Dim be% = 64

        If check1_flag = 1 Then Exit Sub

        If grp_chk_int_factor_5.CheckState = CheckState.Unchecked Then
            ' Example: int_factor = 96 (bits 5 and 6) gives 96 - 64 = 32.
            int_factor(intChoiceAxisNo) = int_factor(intChoiceAxisNo) - (int_factor(intChoiceAxisNo) And be%)
        ElseIf grp_chk_int_factor_5.CheckState = CheckState.Checked Then
            ' Example: 32 Or 64 = 96.
            int_factor(intChoiceAxisNo) = int_factor(intChoiceAxisNo) Or be%
        End If

        Call B_8164_set_int_factor(intChoiceAxisNo, int_factor(intChoiceAxisNo))
    End Sub
    ''' <summary>
    ''' Box 6 drives bit 7, the top bit of the low byte.
    ''' </summary>
    Private Sub grp_chk_int_factor_6_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles grp_chk_int_factor_6.CheckedChanged
        If Not DefInstance.IsLoaded Then
            Return
        End If
        ' Bit 7 (value 128).
        Dim be% = 128

        If check1_flag = 1 Then Exit Sub

        If grp_chk_int_factor_6.CheckState = CheckState.Unchecked Then
            ' Example: int_factor = 255 gives 255 - 128 = 127.
            int_factor(intChoiceAxisNo) = int_factor(intChoiceAxisNo) - (int_factor(intChoiceAxisNo) And be%)
        ElseIf grp_chk_int_factor_6.CheckState = CheckState.Checked Then
            ' Example: 127 Or 128 = 255.
            int_factor(intChoiceAxisNo) = int_factor(intChoiceAxisNo) Or be%
        End If

        Call B_8164_set_int_factor(intChoiceAxisNo, int_factor(intChoiceAxisNo))
    End Sub
    ''' <summary>
    ''' Box 7 drives bit 10.
    ''' </summary>
    Private Sub grp_chk_int_factor_7_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles grp_chk_int_factor_7.CheckedChanged
        If Not DefInstance.IsLoaded Then
            Return
        End If
        ' Bit 10 (value 1024). Bits 8 and 9 (values 256 and 512) have no box and are skipped.
        Dim be% = 1024

        If check1_flag = 1 Then Exit Sub

        If grp_chk_int_factor_7.CheckState = CheckState.Unchecked Then
            ' Example: int_factor = 1792 (bits 8, 9 and 10) gives 1792 - 1024 = 768, so bits 8 and
            ' 9 stay as they were.
            int_factor(intChoiceAxisNo) = int_factor(intChoiceAxisNo) - (int_factor(intChoiceAxisNo) And be%)
        ElseIf grp_chk_int_factor_7.CheckState = CheckState.Checked Then
            ' Example: 768 Or 1024 = 1792.
            int_factor(intChoiceAxisNo) = int_factor(intChoiceAxisNo) Or be%
        End If

        Call B_8164_set_int_factor(intChoiceAxisNo, int_factor(intChoiceAxisNo))
    End Sub
    ''' <summary>
    ''' Box 8 drives bit 11.
    ''' </summary>
    Private Sub grp_chk_int_factor_8_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles grp_chk_int_factor_8.CheckedChanged
        If Not DefInstance.IsLoaded Then
            Return
        End If
        ' Bit 11 (value 2048).
        Dim be% = 2048

        If check1_flag = 1 Then Exit Sub

        If grp_chk_int_factor_8.CheckState = CheckState.Unchecked Then
            ' Example: int_factor = 3072 (bits 10 and 11) gives 3072 - 2048 = 1024.
            int_factor(intChoiceAxisNo) = int_factor(intChoiceAxisNo) - (int_factor(intChoiceAxisNo) And be%)
        ElseIf grp_chk_int_factor_8.CheckState = CheckState.Checked Then
            ' Example: 1024 Or 2048 = 3072.
            int_factor(intChoiceAxisNo) = int_factor(intChoiceAxisNo) Or be%
        End If

        Call B_8164_set_int_factor(intChoiceAxisNo, int_factor(intChoiceAxisNo))
    End Sub
    ''' <summary>
    ''' Box 9 drives bit 12.
    ''' </summary>
    Private Sub grp_chk_int_factor_9_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles grp_chk_int_factor_9.CheckedChanged
        If Not DefInstance.IsLoaded Then
            Return
        End If
        ' Bit 12 (value 4096).
        Dim be% = 4096

        If check1_flag = 1 Then Exit Sub

        If grp_chk_int_factor_9.CheckState = CheckState.Unchecked Then
            ' Example: int_factor = 4097 gives 4097 - 4096 = 1.
            int_factor(intChoiceAxisNo) = int_factor(intChoiceAxisNo) - (int_factor(intChoiceAxisNo) And be%)
        ElseIf grp_chk_int_factor_9.CheckState = CheckState.Checked Then
            ' Example: 1 Or 4096 = 4097.
            int_factor(intChoiceAxisNo) = int_factor(intChoiceAxisNo) Or be%
        End If

        Call B_8164_set_int_factor(intChoiceAxisNo, int_factor(intChoiceAxisNo))
    End Sub
    ''' <summary>
    ''' Box 10 drives bit 14.
    ''' </summary>
    Private Sub grp_chk_int_factor_10_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles grp_chk_int_factor_10.CheckedChanged
        If Not DefInstance.IsLoaded Then
            Return
        End If
        ' Bit 14 (value 16384). Bit 13 (value 8192) has no box and is skipped.
        Dim be% = 16384

        If check1_flag = 1 Then Exit Sub

        If grp_chk_int_factor_10.CheckState = CheckState.Unchecked Then
            ' Example: int_factor = 24576 (bits 13 and 14) gives 24576 - 16384 = 8192, so bit 13
            ' stays set.
            int_factor(intChoiceAxisNo) = int_factor(intChoiceAxisNo) - (int_factor(intChoiceAxisNo) And be%)
        ElseIf grp_chk_int_factor_10.CheckState = CheckState.Checked Then
            ' Example: 8192 Or 16384 = 24576.
            int_factor(intChoiceAxisNo) = int_factor(intChoiceAxisNo) Or be%
        End If

        Call B_8164_set_int_factor(intChoiceAxisNo, int_factor(intChoiceAxisNo))
    End Sub
    ''' <summary>
    ''' Box 11 drives bit 15.
    ''' </summary>
    Private Sub grp_chk_int_factor_11_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles grp_chk_int_factor_11.CheckedChanged
        If Not DefInstance.IsLoaded Then
            Return
        End If
        ' Bit 15 (value 32768), the top bit of a 16-bit value.
        Dim be% = 32768

        If check1_flag = 1 Then Exit Sub

        If grp_chk_int_factor_11.CheckState = CheckState.Unchecked Then
            ' Example: int_factor = 32769 (bits 0 and 15) gives 32769 - 32768 = 1, so bit 0
            ' survives.
            int_factor(intChoiceAxisNo) = int_factor(intChoiceAxisNo) - (int_factor(intChoiceAxisNo) And be%)
        ElseIf grp_chk_int_factor_11.CheckState = CheckState.Checked Then
            ' Example: 1 Or 32768 = 32769. be% is a 32-bit Integer, so it holds 32768 as a
            ' positive value.
            int_factor(intChoiceAxisNo) = int_factor(intChoiceAxisNo) Or be%
        End If

        Call B_8164_set_int_factor(intChoiceAxisNo, int_factor(intChoiceAxisNo))
    End Sub
    ''' <summary>
    ''' Box 12 drives bit 16, the highest bit any box uses. With all thirteen boxes ticked and the
    ''' four unboxed bits clear, the mask is 1+2+4+16+32+64+128+1024+2048+4096+16384+32768+65536 =
    ''' 122103.
    ''' </summary>
    Private Sub grp_chk_int_factor_12_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles grp_chk_int_factor_12.CheckedChanged
        If Not DefInstance.IsLoaded Then
            Return
        End If
        ' Bit 16 (value 65536) lies past the 16 bits of a Short. be% is a 32-bit Integer and holds
        ' it, but the stored mask also needs more than 16 bits to keep this bit.
        Dim be% = 65536

        If check1_flag = 1 Then Exit Sub

        If grp_chk_int_factor_12.CheckState = CheckState.Unchecked Then
            ' Example: int_factor = 65537 (bits 0 and 16) gives 65537 - (65537 And 65536) = 1.
            int_factor(intChoiceAxisNo) = int_factor(intChoiceAxisNo) - (int_factor(intChoiceAxisNo) And be%)
        ElseIf grp_chk_int_factor_12.CheckState = CheckState.Checked Then
            ' Example: 1 Or 65536 = 65537.
            int_factor(intChoiceAxisNo) = int_factor(intChoiceAxisNo) Or be%
        End If

        ' The whole mask, bit 16 included, goes to the card in one call.
        Call B_8164_set_int_factor(intChoiceAxisNo, int_factor(intChoiceAxisNo))
    End Sub
    ''' <summary>
    ''' Redraws the screen from stored data each time the form is activated.
    ''' </summary>
    Private Sub Config64_Activated(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Activated
        ' Activated is raised each time the form becomes the active window, not only when it is
        ' first shown, so the display is rebuilt on every return to it. Unlike the other handlers
        ' here, this one does not check DefInstance.IsLoaded.
        Call DisplayData()
    End Sub
    ''' <summary>
    ''' A right-click opens the help text for this setting. Every MouseDown handler below follows
    ''' the same pattern. Nothing happens unless DefInstance.IsLoaded is True, and only the
    ''' right button shows help.
    ''' </summary>
    Private Sub grp_alm_logic_0_MouseDown(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.MouseEventArgs) Handles grp_alm_logic_0.MouseDown
        If Not DefInstance.IsLoaded Then
            Return
        End If
        ' MouseEventArgs.Button reports the single button that went down, so comparing it for
        ' equality with MouseButtons.Right is enough. Left and middle clicks fall through and do
        ' nothing here.
        Dim Button As Integer = eventArgs.Button
        ' The enum value was copied into an Integer, and MouseButtons.Right widens to Integer
        ' here, so both sides are compared as numbers.
        If Button = System.Windows.Forms.MouseButtons.Right Then
            ' The help key is the control's name written as a literal string. Renaming the control
            ' does not change the key, so the two must be kept in step by hand.
            Call frmhelp_txt("grp_alm_logic_0")
        End If
    End Sub
    Private Sub grp_alm_logic_1_MouseDown(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.MouseEventArgs) Handles grp_alm_logic_1.MouseDown
        If Not DefInstance.IsLoaded Then
            Return
        End If
        Dim Button As Integer = eventArgs.Button
        If Button = System.Windows.Forms.MouseButtons.Right Then
            Call frmhelp_txt("grp_alm_logic_1")
        End If
    End Sub
    ''' <summary>
    ''' The alarm mode options only give help on a right-click. No setting is changed here.
    ''' </summary>
    Private Sub grp_alm_mode_0_MouseDown(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.MouseEventArgs) Handles grp_alm_mode_0.MouseDown
        If Not DefInstance.IsLoaded Then
            Return
        End If
        Dim Button As Integer = eventArgs.Button
        If Button = System.Windows.Forms.MouseButtons.Right Then
            Call frmhelp_txt("grp_alm_mode_0")
        End If
    End Sub
    Private Sub grp_alm_mode_1_MouseDown(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.MouseEventArgs) Handles grp_alm_mode_1.MouseDown
        If Not DefInstance.IsLoaded Then
            Return
        End If
        Dim Button As Integer = eventArgs.Button
        If Button = System.Windows.Forms.MouseButtons.Right Then
            Call frmhelp_txt("grp_alm_mode_1")
        End If
    End Sub
    Private Sub grp_inp_logic_0_MouseDown(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.MouseEventArgs) Handles grp_inp_logic_0.MouseDown
        If Not DefInstance.IsLoaded Then
            Return
        End If
        Dim Button As Integer = eventArgs.Button
        If Button = System.Windows.Forms.MouseButtons.Right Then
            Call frmhelp_txt("grp_inp_logic_0")
        End If
    End Sub
    Private Sub grp_inp_logic_1_MouseDown(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.MouseEventArgs) Handles grp_inp_logic_1.MouseDown
        If Not DefInstance.IsLoaded Then
            Return
        End If
        Dim Button As Integer = eventArgs.Button
        If Button = System.Windows.Forms.MouseButtons.Right Then
            Call frmhelp_txt("grp_inp_logic_1")
        End If
    End Sub
    Private Sub grp_inp_enable_0_MouseDown(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.MouseEventArgs) Handles grp_inp_enable_0.MouseDown
        If Not DefInstance.IsLoaded Then
            Return
        End If
        Dim Button As Integer = eventArgs.Button
        If Button = System.Windows.Forms.MouseButtons.Right Then
            Call frmhelp_txt("grp_inp_enable_0")
        End If
    End Sub
    Private Sub grp_inp_enable_1_MouseDown(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.MouseEventArgs) Handles grp_inp_enable_1.MouseDown
        If Not DefInstance.IsLoaded Then
            Return
        End If
        Dim Button As Integer = eventArgs.Button
        If Button = System.Windows.Forms.MouseButtons.Right Then
            Call frmhelp_txt("grp_inp_enable_1")
        End If
    End Sub
    Private Sub grp_erc_logic_0_MouseDown(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.MouseEventArgs) Handles grp_erc_logic_0.MouseDown
        If Not DefInstance.IsLoaded Then
            Return
        End If
        Dim Button As Integer = eventArgs.Button
        If Button = System.Windows.Forms.MouseButtons.Right Then
            Call frmhelp_txt("grp_erc_logic_0")
        End If
    End Sub
    Private Sub grp_erc_logic_1_MouseDown(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.MouseEventArgs) Handles grp_erc_logic_1.MouseDown
        If Not DefInstance.IsLoaded Then
            Return
        End If
        Dim Button As Integer = eventArgs.Button
        If Button = System.Windows.Forms.MouseButtons.Right Then
            Call frmhelp_txt("grp_erc_logic_1")
        End If
    End Sub
    ''' <summary>
    ''' The seven ERC time options each pass their own key, from grp_ERC_time_0 to grp_ERC_time_6. A
    ''' new option needs its own handler and key.
    ''' </summary>
    Private Sub grp_ERC_time_0_MouseDown(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.MouseEventArgs) Handles grp_ERC_time_0.MouseDown
        If Not DefInstance.IsLoaded Then
            Return
        End If
        Dim Button As Integer = eventArgs.Button
        If Button = System.Windows.Forms.MouseButtons.Right Then
            Call frmhelp_txt("grp_ERC_time_0")
        End If
    End Sub
    Private Sub grp_ERC_time_1_MouseDown(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.MouseEventArgs) Handles grp_ERC_time_1.MouseDown
        If Not DefInstance.IsLoaded Then
            Return
        End If
        Dim Button As Integer = eventArgs.Button
        If Button = System.Windows.Forms.MouseButtons.Right Then
            Call frmhelp_txt("grp_ERC_time_1")
        End If
    End Sub
    Private Sub grp_ERC_time_2_MouseDown(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.MouseEventArgs) Handles grp_ERC_time_2.MouseDown
        If Not DefInstance.IsLoaded Then
            Return
        End If
        Dim Button As Integer = eventArgs.Button
        If Button = System.Windows.Forms.MouseButtons.Right Then
            Call frmhelp_txt("grp_ERC_time_2")
        End If
    End Sub
    Private Sub grp_ERC_time_3_MouseDown(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.MouseEventArgs) Handles grp_ERC_time_3.MouseDown
        If Not DefInstance.IsLoaded Then
            Return
        End If
        Dim Button As Integer = eventArgs.Button
        If Button = System.Windows.Forms.MouseButtons.Right Then
            Call frmhelp_txt("grp_ERC_time_3")
        End If
    End Sub
    Private Sub grp_ERC_time_4_MouseDown(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.MouseEventArgs) Handles grp_ERC_time_4.MouseDown
        If Not DefInstance.IsLoaded Then
            Return
        End If
        Dim Button As Integer = eventArgs.Button
        If Button = System.Windows.Forms.MouseButtons.Right Then
            Call frmhelp_txt("grp_ERC_time_4")
        End If
    End Sub
    Private Sub grp_ERC_time_5_MouseDown(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.MouseEventArgs) Handles grp_ERC_time_5.MouseDown
        If Not DefInstance.IsLoaded Then
            Return
        End If
        Dim Button As Integer = eventArgs.Button
        If Button = System.Windows.Forms.MouseButtons.Right Then
            Call frmhelp_txt("grp_ERC_time_5")
        End If
    End Sub
    Private Sub grp_ERC_time_6_MouseDown(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.MouseEventArgs) Handles grp_ERC_time_6.MouseDown
        If Not DefInstance.IsLoaded Then
            Return
        End If
        Dim Button As Integer = eventArgs.Button
        If Button = System.Windows.Forms.MouseButtons.Right Then
            Call frmhelp_txt("grp_ERC_time_6")
        End If
    End Sub
    Private Sub grp_el_mode_0_MouseDown(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.MouseEventArgs) Handles grp_el_mode_0.MouseDown
        If Not DefInstance.IsLoaded Then
            Return
        End If
        Dim Button As Integer = eventArgs.Button
        If Button = System.Windows.Forms.MouseButtons.Right Then
            Call frmhelp_txt("grp_el_mode_0")
        End If
    End Sub
    Private Sub grp_el_mode_1_MouseDown(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.MouseEventArgs) Handles grp_el_mode_1.MouseDown
        If Not DefInstance.IsLoaded Then
            Return
        End If
        Dim Button As Integer = eventArgs.Button
        If Button = System.Windows.Forms.MouseButtons.Right Then
            Call frmhelp_txt("grp_el_mode_1")
        End If
    End Sub
    Private Sub grp_org_logic_0_MouseDown(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.MouseEventArgs) Handles grp_org_logic_0.MouseDown
        If Not DefInstance.IsLoaded Then
            Return
        End If
        Dim Button As Integer = eventArgs.Button
        If Button = System.Windows.Forms.MouseButtons.Right Then
            Call frmhelp_txt("grp_org_logic_0")
        End If
    End Sub
    Private Sub grp_org_logic_1_MouseDown(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.MouseEventArgs) Handles grp_org_logic_1.MouseDown
        If Not DefInstance.IsLoaded Then
            Return
        End If
        Dim Button As Integer = eventArgs.Button
        If Button = System.Windows.Forms.MouseButtons.Right Then
            Call frmhelp_txt("grp_org_logic_1")
        End If
    End Sub
    Private Sub grp_EZ_logic_0_MouseDown(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.MouseEventArgs) Handles grp_EZ_logic_0.MouseDown
        If Not DefInstance.IsLoaded Then
            Return
        End If
        Dim Button As Integer = eventArgs.Button
        If Button = System.Windows.Forms.MouseButtons.Right Then
            Call frmhelp_txt("grp_EZ_logic_0")
        End If
    End Sub
    Private Sub grp_EZ_logic_1_MouseDown(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.MouseEventArgs) Handles grp_EZ_logic_1.MouseDown
        If Not DefInstance.IsLoaded Then
            Return
        End If
        Dim Button As Integer = eventArgs.Button
        If Button = System.Windows.Forms.MouseButtons.Right Then
            Call frmhelp_txt("grp_EZ_logic_1")
        End If
    End Sub
    Private Sub grp_sd_enable_0_MouseDown(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.MouseEventArgs) Handles grp_sd_enable_0.MouseDown
        If Not DefInstance.IsLoaded Then
            Return
        End If
        Dim Button As Integer = eventArgs.Button
        If Button = System.Windows.Forms.MouseButtons.Right Then
            Call frmhelp_txt("grp_sd_enable_0")
        End If
    End Sub
    Private Sub grp_sd_enable_1_MouseDown(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.MouseEventArgs) Handles grp_sd_enable_1.MouseDown
        If Not DefInstance.IsLoaded Then
            Return
        End If
        Dim Button As Integer = eventArgs.Button
        If Button = System.Windows.Forms.MouseButtons.Right Then
            Call frmhelp_txt("grp_sd_enable_1")
        End If
    End Sub
    Private Sub grp_sd_logic_0_MouseDown(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.MouseEventArgs) Handles grp_sd_logic_0.MouseDown
        If Not DefInstance.IsLoaded Then
            Return
        End If
        Dim Button As Integer = eventArgs.Button
        If Button = System.Windows.Forms.MouseButtons.Right Then
            Call frmhelp_txt("grp_sd_logic_0")
        End If
    End Sub
    Private Sub grp_sd_logic_1_MouseDown(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.MouseEventArgs) Handles grp_sd_logic_1.MouseDown
        If Not DefInstance.IsLoaded Then
            Return
        End If
        Dim Button As Integer = eventArgs.Button
        If Button = System.Windows.Forms.MouseButtons.Right Then
            Call frmhelp_txt("grp_sd_logic_1")
        End If
    End Sub
    Private Sub grp_sd_mode_0_MouseDown(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.MouseEventArgs) Handles grp_sd_mode_0.MouseDown
        If Not DefInstance.IsLoaded Then
            Return
        End If
        Dim Button As Integer = eventArgs.Button
        If Button = System.Windows.Forms.MouseButtons.Right Then
            Call frmhelp_txt("grp_sd_mode_0")
        End If
    End Sub
    Private Sub grp_sd_mode_1_MouseDown(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.MouseEventArgs) Handles grp_sd_mode_1.MouseDown
        If Not DefInstance.IsLoaded Then
            Return
        End If
        Dim Button As Integer = eventArgs.Button
        If Button = System.Windows.Forms.MouseButtons.Right Then
            Call frmhelp_txt("grp_sd_mode_1")
        End If
    End Sub
    Private Sub grp_sd_latch_0_MouseDown(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.MouseEventArgs) Handles grp_sd_latch_0.MouseDown
        If Not DefInstance.IsLoaded Then
            Return
        End If
        Dim Button As Integer = eventArgs.Button
        If Button = System.Windows.Forms.MouseButtons.Right Then
            Call frmhelp_txt("grp_sd_latch_0")
        End If
    End Sub
    Private Sub grp_sd_latch_1_MouseDown(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.MouseEventArgs) Handles grp_sd_latch_1.MouseDown
        If Not DefInstance.IsLoaded Then
            Return
        End If
        Dim Button As Integer = eventArgs.Button
        If Button = System.Windows.Forms.MouseButtons.Right Then
            Call frmhelp_txt("grp_sd_latch_1")
        End If
    End Sub
    Private Sub grp_ltc_logic_0_MouseDown(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.MouseEventArgs) Handles grp_ltc_logic_0.MouseDown
        If Not DefInstance.IsLoaded Then
            Return
        End If
        Dim Button As Integer = eventArgs.Button
        If Button = System.Windows.Forms.MouseButtons.Right Then
            Call frmhelp_txt("grp_ltc_logic_0")
        End If
    End Sub
    ''' <summary>
    ''' A right-click here only opens help. Changing the option itself is handled by
    ''' grp_ltc_logic_1_CheckedChanged at the top of the file, which stores and sends the logic.
    ''' </summary>
    Private Sub grp_ltc_logic_1_MouseDown(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.MouseEventArgs) Handles grp_ltc_logic_1.MouseDown
        If Not DefInstance.IsLoaded Then
            Return
        End If
        Dim Button As Integer = eventArgs.Button
        If Button = System.Windows.Forms.MouseButtons.Right Then
            Call frmhelp_txt("grp_ltc_logic_1")
        End If
    End Sub
    ''' <summary>
    ''' This handler only shows help. It does not step to another card or change any setting.
    ''' </summary>
    Private Sub Next_Card_MouseDown(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.MouseEventArgs) Handles Next_Card.MouseDown
        If Not DefInstance.IsLoaded Then
            Return
        End If
        Dim Button As Integer = eventArgs.Button
        If Button = System.Windows.Forms.MouseButtons.Right Then
            Call frmhelp_txt("Next_Card")
        End If
    End Sub
    ''' <summary>
    ''' This handler only shows help. It does not change intChoiceAxisNo.
    ''' </summary>
    Private Sub Next_Axis_MouseDown(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.MouseEventArgs) Handles Next_Axis.MouseDown
        If Not DefInstance.IsLoaded Then
            Return
        End If
        Dim Button As Integer = eventArgs.Button
        If Button = System.Windows.Forms.MouseButtons.Right Then
            Call frmhelp_txt("Next_Axis")
        End If
    End Sub
    ''' <summary>
    ''' The eight pulse output mode options each pass their own key, from grp_Pulse_output_mode_0 to
    ''' grp_Pulse_output_mode_7.
    ''' </summary>
    Private Sub grp_Pulse_output_mode_0_MouseDown(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.MouseEventArgs) Handles grp_Pulse_output_mode_0.MouseDown
        If Not DefInstance.IsLoaded Then
            Return
        End If
        Dim Button As Integer = eventArgs.Button
        If Button = System.Windows.Forms.MouseButtons.Right Then
            Call frmhelp_txt("grp_Pulse_output_mode_0")
        End If
    End Sub
    Private Sub grp_Pulse_output_mode_1_MouseDown(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.MouseEventArgs) Handles grp_Pulse_output_mode_1.MouseDown
        If Not DefInstance.IsLoaded Then
            Return
        End If
        Dim Button As Integer = eventArgs.Button
        If Button = System.Windows.Forms.MouseButtons.Right Then
            Call frmhelp_txt("grp_Pulse_output_mode_1")
        End If
    End Sub
    Private Sub grp_Pulse_output_mode_2_MouseDown(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.MouseEventArgs) Handles grp_Pulse_output_mode_2.MouseDown
        If Not DefInstance.IsLoaded Then
            Return
        End If
        Dim Button As Integer = eventArgs.Button
        If Button = System.Windows.Forms.MouseButtons.Right Then
            Call frmhelp_txt("grp_Pulse_output_mode_2")
        End If
    End Sub
    Private Sub grp_Pulse_output_mode_3_MouseDown(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.MouseEventArgs) Handles grp_Pulse_output_mode_3.MouseDown
        If Not DefInstance.IsLoaded Then
            Return
        End If
        Dim Button As Integer = eventArgs.Button
        If Button = System.Windows.Forms.MouseButtons.Right Then
            Call frmhelp_txt("grp_Pulse_output_mode_3")
        End If
    End Sub
    Private Sub grp_Pulse_output_mode_4_MouseDown(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.MouseEventArgs) Handles grp_Pulse_output_mode_4.MouseDown
        If Not DefInstance.IsLoaded Then
            Return
        End If
        Dim Button As Integer = eventArgs.Button
        If Button = System.Windows.Forms.MouseButtons.Right Then
            Call frmhelp_txt("grp_Pulse_output_mode_4")
        End If
    End Sub
    Private Sub grp_Pulse_output_mode_5_MouseDown(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.MouseEventArgs) Handles grp_Pulse_output_mode_5.MouseDown
        If Not DefInstance.IsLoaded Then
            Return
        End If
        Dim Button As Integer = eventArgs.Button
        If Button = System.Windows.Forms.MouseButtons.Right Then
            Call frmhelp_txt("grp_Pulse_output_mode_5")
        End If
    End Sub
    Private Sub grp_Pulse_output_mode_6_MouseDown(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.MouseEventArgs) Handles grp_Pulse_output_mode_6.MouseDown
        If Not DefInstance.IsLoaded Then
            Return
        End If
        Dim Button As Integer = eventArgs.Button
        If Button = System.Windows.Forms.MouseButtons.Right Then
            Call frmhelp_txt("grp_Pulse_output_mode_6")
        End If
    End Sub
    Private Sub grp_Pulse_output_mode_7_MouseDown(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.MouseEventArgs) Handles grp_Pulse_output_mode_7.MouseDown
        If Not DefInstance.IsLoaded Then
            Return
        End If
        Dim Button As Integer = eventArgs.Button
        If Button = System.Windows.Forms.MouseButtons.Right Then
            Call frmhelp_txt("grp_Pulse_output_mode_7")
        End If
    End Sub
    ''' <summary>
    ''' The input source pair uses keys ending 0 and 1, one for each of its two options.
    ''' </summary>
    Private Sub grp_Pulse_input_source_0_MouseDown(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.MouseEventArgs) Handles grp_Pulse_input_source_0.MouseDown
        If Not DefInstance.IsLoaded Then
            Return
        End If
        Dim Button As Integer = eventArgs.Button
        If Button = System.Windows.Forms.MouseButtons.Right Then
            Call frmhelp_txt("grp_Pulse_input_source_0")
        End If
    End Sub
    Private Sub grp_Pulse_input_source_1_MouseDown(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.MouseEventArgs) Handles grp_Pulse_input_source_1.MouseDown
        If Not DefInstance.IsLoaded Then
            Return
        End If
        Dim Button As Integer = eventArgs.Button
        If Button = System.Windows.Forms.MouseButtons.Right Then
            Call frmhelp_txt("grp_Pulse_input_source_1")
        End If
    End Sub
    ''' <summary>
    ''' The move ratio field gives help in the same way, keyed by its control name. This handler
    ''' does not read or check the text.
    ''' </summary>
    Private Sub txt_move_ratio_MouseDown(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.MouseEventArgs) Handles txt_move_ratio.MouseDown
        If Not DefInstance.IsLoaded Then
            Return
        End If
        Dim Button As Integer = eventArgs.Button
        If Button = System.Windows.Forms.MouseButtons.Right Then
            Call frmhelp_txt("txt_move_ratio")
        End If
    End Sub
    ''' <summary>
    ''' The four input mode options, 0 to 3, each pass their own key, in the same way as the ERC
    ''' time and output mode groups.
    ''' </summary>
    Private Sub grp_Pulse_input_mode_0_MouseDown(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.MouseEventArgs) Handles grp_Pulse_input_mode_0.MouseDown
        If Not DefInstance.IsLoaded Then
            Return
        End If
        Dim Button As Integer = eventArgs.Button
        If Button = System.Windows.Forms.MouseButtons.Right Then
            Call frmhelp_txt("grp_Pulse_input_mode_0")
        End If
    End Sub
    Private Sub grp_Pulse_input_mode_1_MouseDown(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.MouseEventArgs) Handles grp_Pulse_input_mode_1.MouseDown
        If Not DefInstance.IsLoaded Then
            Return
        End If
        Dim Button As Integer = eventArgs.Button
        If Button = System.Windows.Forms.MouseButtons.Right Then
            Call frmhelp_txt("grp_Pulse_input_mode_1")
        End If
    End Sub
    Private Sub grp_Pulse_input_mode_2_MouseDown(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.MouseEventArgs) Handles grp_Pulse_input_mode_2.MouseDown
        If Not DefInstance.IsLoaded Then
            Return
        End If
        Dim Button As Integer = eventArgs.Button
        If Button = System.Windows.Forms.MouseButtons.Right Then
            Call frmhelp_txt("grp_Pulse_input_mode_2")
        End If
    End Sub
    Private Sub grp_Pulse_input_mode_3_MouseDown(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.MouseEventArgs) Handles grp_Pulse_input_mode_3.MouseDown
        If Not DefInstance.IsLoaded Then
            Return
        End If
        Dim Button As Integer = eventArgs.Button
        If Button = System.Windows.Forms.MouseButtons.Right Then
            Call frmhelp_txt("grp_Pulse_input_mode_3")
        End If
    End Sub
    ''' <summary>
    ''' The two input logic options pass keys ending 0 and 1.
    ''' </summary>
    Private Sub grp_Pulse_input_logic_0_MouseDown(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.MouseEventArgs) Handles grp_Pulse_input_logic_0.MouseDown
        If Not DefInstance.IsLoaded Then
            Return
        End If
        Dim Button As Integer = eventArgs.Button
        If Button = System.Windows.Forms.MouseButtons.Right Then
            Call frmhelp_txt("grp_Pulse_input_logic_0")
        End If
    End Sub
    Private Sub grp_Pulse_input_logic_1_MouseDown(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.MouseEventArgs) Handles grp_Pulse_input_logic_1.MouseDown
        If Not DefInstance.IsLoaded Then
            Return
        End If
        Dim Button As Integer = eventArgs.Button
        If Button = System.Windows.Forms.MouseButtons.Right Then
            Call frmhelp_txt("grp_Pulse_input_logic_1")
        End If
    End Sub
    ''' <summary>
    ''' This MouseDown handler is separate from the CheckedChanged handler for the same box. It only
    ''' shows help and never changes int_factor or writes to the card.
    ''' </summary>
    Private Sub grp_chk_int_factor_0_MouseDown(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.MouseEventArgs) Handles grp_chk_int_factor_0.MouseDown
        If Not DefInstance.IsLoaded Then
            Return
        End If
        Dim Button As Integer = eventArgs.Button
        If Button = System.Windows.Forms.MouseButtons.Right Then
            Call frmhelp_txt("grp_chk_int_factor_0")
        End If
    End Sub
    ''' <summary>
    ''' Box 1 drives bit 1, so for this key the box number and the bit number are the same.
    ''' </summary>
    Private Sub grp_chk_int_factor_1_MouseDown(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.MouseEventArgs) Handles grp_chk_int_factor_1.MouseDown
        If Not DefInstance.IsLoaded Then
            Return
        End If
        Dim Button As Integer = eventArgs.Button
        If Button = System.Windows.Forms.MouseButtons.Right Then
            Call frmhelp_txt("grp_chk_int_factor_1")
        End If
    End Sub
    ''' <summary>
    ''' Box 2 drives bit 2, the last box whose number matches its bit.
    ''' </summary>
    Private Sub grp_chk_int_factor_2_MouseDown(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.MouseEventArgs) Handles grp_chk_int_factor_2.MouseDown
        If Not DefInstance.IsLoaded Then
            Return
        End If
        Dim Button As Integer = eventArgs.Button
        If Button = System.Windows.Forms.MouseButtons.Right Then
            Call frmhelp_txt("grp_chk_int_factor_2")
        End If
    End Sub
    ''' <summary>
    ''' Key grp_chk_int_factor_3 belongs to the box that drives bit 4 (value 16), not bit 3.
    ''' </summary>
    Private Sub grp_chk_int_factor_3_MouseDown(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.MouseEventArgs) Handles grp_chk_int_factor_3.MouseDown
        If Not DefInstance.IsLoaded Then
            Return
        End If
        Dim Button As Integer = eventArgs.Button
        If Button = System.Windows.Forms.MouseButtons.Right Then
            Call frmhelp_txt("grp_chk_int_factor_3")
        End If
    End Sub
    ''' <summary>
    ''' This key belongs to the box that drives bit 5 (value 32).
    ''' </summary>
    Private Sub grp_chk_int_factor_4_MouseDown(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.MouseEventArgs) Handles grp_chk_int_factor_4.MouseDown
        If Not DefInstance.IsLoaded Then
            Return
        End If
        Dim Button As Integer = eventArgs.Button
        If Button = System.Windows.Forms.MouseButtons.Right Then
            Call frmhelp_txt("grp_chk_int_factor_4")
        End If
    End Sub
    ''' <summary>
    ''' This key belongs to the box that drives bit 6 (value 64).
    ''' </summary>
    Private Sub grp_chk_int_factor_5_MouseDown(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.MouseEventArgs) Handles grp_chk_int_factor_5.MouseDown
        If Not DefInstance.IsLoaded Then
            Return
        End If
        Dim Button As Integer = eventArgs.Button
        If Button = System.Windows.Forms.MouseButtons.Right Then
            Call frmhelp_txt("grp_chk_int_factor_5")
        End If
    End Sub
    ''' <summary>
    ''' This key belongs to the box that drives bit 7 (value 128).
    ''' </summary>
    Private Sub grp_chk_int_factor_6_MouseDown(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.MouseEventArgs) Handles grp_chk_int_factor_6.MouseDown
        If Not DefInstance.IsLoaded Then
            Return
        End If
        Dim Button As Integer = eventArgs.Button
        If Button = System.Windows.Forms.MouseButtons.Right Then
            Call frmhelp_txt("grp_chk_int_factor_6")
        End If
    End Sub
    ''' <summary>
    ''' This key belongs to the box that drives bit 10 (value 1024).
    ''' </summary>
    Private Sub grp_chk_int_factor_7_MouseDown(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.MouseEventArgs) Handles grp_chk_int_factor_7.MouseDown
        If Not DefInstance.IsLoaded Then
            Return
        End If
        Dim Button As Integer = eventArgs.Button
        If Button = System.Windows.Forms.MouseButtons.Right Then
            Call frmhelp_txt("grp_chk_int_factor_7")
        End If
    End Sub
    ''' <summary>
    ''' This key belongs to the box that drives bit 11 (value 2048).
    ''' </summary>
    Private Sub grp_chk_int_factor_8_MouseDown(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.MouseEventArgs) Handles grp_chk_int_factor_8.MouseDown
        If Not DefInstance.IsLoaded Then
            Return
        End If
        Dim Button As Integer = eventArgs.Button
        If Button = System.Windows.Forms.MouseButtons.Right Then
            Call frmhelp_txt("grp_chk_int_factor_8")
        End If
    End Sub
    ''' <summary>
    ''' This key belongs to the box that drives bit 12 (value 4096).
    ''' </summary>
    Private Sub grp_chk_int_factor_9_MouseDown(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.MouseEventArgs) Handles grp_chk_int_factor_9.MouseDown
        If Not DefInstance.IsLoaded Then
            Return
        End If
        Dim Button As Integer = eventArgs.Button
        If Button = System.Windows.Forms.MouseButtons.Right Then
            Call frmhelp_txt("grp_chk_int_factor_9")
        End If
    End Sub
    ''' <summary>
    ''' This key belongs to the box that drives bit 14 (value 16384).
    ''' </summary>
    Private Sub grp_chk_int_factor_10_MouseDown(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.MouseEventArgs) Handles grp_chk_int_factor_10.MouseDown
        If Not DefInstance.IsLoaded Then
            Return
        End If
        Dim Button As Integer = eventArgs.Button
        If Button = System.Windows.Forms.MouseButtons.Right Then
            Call frmhelp_txt("grp_chk_int_factor_10")
        End If
    End Sub
    ''' <summary>
    ''' This key belongs to the box that drives bit 15 (value 32768).
    ''' </summary>
    Private Sub grp_chk_int_factor_11_MouseDown(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.MouseEventArgs) Handles grp_chk_int_factor_11.MouseDown
        If Not DefInstance.IsLoaded Then
            Return
        End If
        Dim Button As Integer = eventArgs.Button
        If Button = System.Windows.Forms.MouseButtons.Right Then
            Call frmhelp_txt("grp_chk_int_factor_11")
        End If
    End Sub
    ''' <summary>
    ''' The help key for the bit 16 box uses box number 12, not bit number 16, matching the control
    ''' name.
    ''' </summary>
    Private Sub grp_chk_int_factor_12_MouseDown(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.MouseEventArgs) Handles grp_chk_int_factor_12.MouseDown
        If Not DefInstance.IsLoaded Then
            Return
        End If
        Dim Button As Integer = eventArgs.Button
        If Button = System.Windows.Forms.MouseButtons.Right Then
            Call frmhelp_txt("grp_chk_int_factor_12")
        End If
    End Sub
End Class
