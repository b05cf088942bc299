' A form whose handlers set, for the selected axis, a GPIO input function and its logic, plus a
' hardware limit mode, through B_8154 calls, while a timer copies the axis IO status bits into the
' DBoolean4 lamps. The axis state lives in the PIN23, gpio_logic and Limit_mode arrays, indexed by
' intChoiceAxisNo. The function and logic calls always send both values. Whichever one changes,
' the other is taken from its array, so the two groups of radio buttons stay independent.
' Right-clicks open help text keyed by the control name.
Partial Friend Class Config54
    Inherits System.Windows.Forms.Form

    Private Sub Set_gpio_input_0_CheckedChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Set_gpio_input_0.CheckedChanged
        ' Handlers go on only while DefInstance.IsLoaded is True; otherwise they return
        ' without touching the arrays or the card.
        If Not DefInstance.IsLoaded Then Exit Sub
        ' An error from the card call jumps to the label, which shows it. PIN23 is set only after
        ' the call succeeds.
        On Error GoTo Err_input_function0
        ' Function number 0 goes to the card with the logic already held for this axis in
        ' gpio_logic, so picking a function keeps the chosen logic.
        B_8154_set_gpio_input_function(intChoiceCardNo, intChoiceAxisNo, 0, gpio_logic(intChoiceAxisNo))
        ' The logic handlers read PIN23 back and resend it with the new logic. Recording 0 here
        ' means a later logic change sends function 0 again.
        PIN23(intChoiceAxisNo) = 0
        Exit Sub
' The failure message comes from the card call, and PIN23 keeps its earlier value.
Err_input_function0:
        MsgBox(Err.Description)
    End Sub
    Private Sub Set_gpio_input_1_CheckedChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Set_gpio_input_1.CheckedChanged
        If Not DefInstance.IsLoaded Then Exit Sub
        ' Same pattern as function 0, with its own label so errors stay inside this handler.
        On Error GoTo Err_input_function1
        B_8154_set_gpio_input_function(intChoiceCardNo, intChoiceAxisNo, 1, gpio_logic(intChoiceAxisNo))
        ' With PIN23 at 1, picking logic 1 later sends (card, axis, 1, 1).
        PIN23(intChoiceAxisNo) = 1
        Exit Sub
Err_input_function1:
        MsgBox(Err.Description)
    End Sub
    Private Sub Set_gpio_input_2_CheckedChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Set_gpio_input_2.CheckedChanged
        If Not DefInstance.IsLoaded Then Exit Sub
        On Error GoTo Err_input_function2
        B_8154_set_gpio_input_function(intChoiceCardNo, intChoiceAxisNo, 2, gpio_logic(intChoiceAxisNo))
        ' From here, a logic change resends function 2 rather than the one chosen before.
        PIN23(intChoiceAxisNo) = 2
        Exit Sub
Err_input_function2:
        MsgBox(Err.Description)
    End Sub
    Private Sub Set_gpio_input_3_CheckedChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Set_gpio_input_3.CheckedChanged
        If Not DefInstance.IsLoaded Then Exit Sub
        On Error GoTo Err_input_function3
        B_8154_set_gpio_input_function(intChoiceCardNo, intChoiceAxisNo, 3, gpio_logic(intChoiceAxisNo))
        ' Function 3 is now what the logic handlers pass on.
        PIN23(intChoiceAxisNo) = 3
        Exit Sub
Err_input_function3:
        MsgBox(Err.Description)
    End Sub
    Private Sub Set_gpio_input_4_CheckedChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Set_gpio_input_4.CheckedChanged
        If Not DefInstance.IsLoaded Then Exit Sub
        On Error GoTo Err_input_function4
        B_8154_set_gpio_input_function(intChoiceCardNo, intChoiceAxisNo, 4, gpio_logic(intChoiceAxisNo))
        ' Function 4 is now what the logic handlers pass on.
        PIN23(intChoiceAxisNo) = 4
        Exit Sub
Err_input_function4:
        MsgBox(Err.Description)
    End Sub
    Private Sub Set_gpio_input_5_CheckedChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Set_gpio_input_5.CheckedChanged
        If Not DefInstance.IsLoaded Then Exit Sub
        On Error GoTo Err_input_function5
        B_8154_set_gpio_input_function(intChoiceCardNo, intChoiceAxisNo, 5, gpio_logic(intChoiceAxisNo))
        ' Function 5 is the highest number these handlers record in PIN23.
        PIN23(intChoiceAxisNo) = 5
        Exit Sub
Err_input_function5:
        MsgBox(Err.Description)
    End Sub

    Private Sub grp_gpio_logic_0_CheckedChanged_1(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles grp_gpio_logic_0.CheckedChanged

        If Not DefInstance.IsLoaded Then Exit Sub
        ' eventSender is typed Object, so .Checked is resolved at run time. The handler acts only
        ' when this button becomes checked and ignores the event raised when it is cleared.
        If CBool(eventSender.Checked) Then
            gpio_logic(intChoiceAxisNo) = 0
            ' Resends the stored function with the new logic. For example, PIN23 = 3 gives (card,
            ' axis, 3, 0). There is no On Error here, so a failure in this call is not shown in a
            ' message box by this handler.
            B_8154_set_gpio_input_function(intChoiceCardNo, intChoiceAxisNo, PIN23(intChoiceAxisNo), gpio_logic(intChoiceAxisNo))
        End If
    End Sub

    Private Sub grp_gpio_logic_1_CheckedChanged_1(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles grp_gpio_logic_1.CheckedChanged

        If Not DefInstance.IsLoaded Then Exit Sub

        If CBool(eventSender.Checked) Then
            ' Logic 1 is stored before the call, so the array holds 1 even if the card call then
            ' fails.
            gpio_logic(intChoiceAxisNo) = 1
            B_8154_set_gpio_input_function(intChoiceCardNo, intChoiceAxisNo, PIN23(intChoiceAxisNo), gpio_logic(intChoiceAxisNo))
        End If
    End Sub

    Private Sub Set_gpio_input_0_MouseDown(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.MouseEventArgs) Handles Set_gpio_input_0.MouseDown
        If Not DefInstance.IsLoaded Then Exit Sub
        ' Only the right button opens help, and other buttons fall through with no effect.
        If eventArgs.Button = System.Windows.Forms.MouseButtons.Right Then
            ' The help key is the control's own name as a string, so renaming the control means
            ' changing this text too.
            Call frmhelp_txt("Set_gpio_input_0")
        End If
    End Sub
    Private Sub Set_gpio_input_1_MouseDown(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.MouseEventArgs) Handles Set_gpio_input_1.MouseDown
        If Not DefInstance.IsLoaded Then Exit Sub
        If eventArgs.Button = System.Windows.Forms.MouseButtons.Right Then
            Call frmhelp_txt("Set_gpio_input_1")
        End If
    End Sub
    Private Sub Set_gpio_input_2_MouseDown(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.MouseEventArgs) Handles Set_gpio_input_2.MouseDown
        If Not DefInstance.IsLoaded Then Exit Sub
        If eventArgs.Button = System.Windows.Forms.MouseButtons.Right Then
            Call frmhelp_txt("Set_gpio_input_2")
        End If
    End Sub
    Private Sub Set_gpio_input_3_MouseDown(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.MouseEventArgs) Handles Set_gpio_input_3.MouseDown
        If Not DefInstance.IsLoaded Then Exit Sub
        If eventArgs.Button = System.Windows.Forms.MouseButtons.Right Then
            Call frmhelp_txt("Set_gpio_input_3")
        End If
    End Sub
    Private Sub Set_gpio_input_4_MouseDown(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.MouseEventArgs) Handles Set_gpio_input_4.MouseDown
        If Not DefInstance.IsLoaded Then Exit Sub
        If eventArgs.Button = System.Windows.Forms.MouseButtons.Right Then
            Call frmhelp_txt("Set_gpio_input_4")
        End If
    End Sub
    Private Sub Set_gpio_input_5_MouseDown(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.MouseEventArgs) Handles Set_gpio_input_5.MouseDown
        If Not DefInstance.IsLoaded Then Exit Sub
        If eventArgs.Button = System.Windows.Forms.MouseButtons.Right Then
            Call frmhelp_txt("Set_gpio_input_5")
        End If
    End Sub

    Private Sub grp_gpio_logic_0_MouseDown(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.MouseEventArgs) Handles grp_gpio_logic_0.MouseDown
        If Not DefInstance.IsLoaded Then Exit Sub
        ' Right-click help for the logic radio buttons follows the same keying by control name.
        If eventArgs.Button = System.Windows.Forms.MouseButtons.Right Then
            Call frmhelp_txt("grp_gpio_logic_0")
        End If
    End Sub

    Private Sub grp_gpio_logic_1_MouseDown(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.MouseEventArgs) Handles grp_gpio_logic_1.MouseDown
        If Not DefInstance.IsLoaded Then Exit Sub
        If eventArgs.Button = System.Windows.Forms.MouseButtons.Right Then
            Call frmhelp_txt("grp_gpio_logic_1")
        End If
    End Sub

    Private Sub Timer1_Tick(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Timer1.Tick

        ' The card type is tested before IsLoaded, so for any other card type each tick does
        ' nothing at all.
        If ChoiceCardType = "PCI-8154" Then
            If Not DefInstance.IsLoaded Then Exit Sub
            Dim gstatus As Integer

            ' This call takes only the axis number, not intChoiceCardNo. gstatus is then read as
            ' the axis IO status bits.
            B_8154_get_io_status(intChoiceAxisNo, gstatus)

            ' Bits map to lamps in reverse order: bit 0 (1) drives lamp 14, and bit 14 (16384)
            ' drives lamp 0. Each And passes either 0 or the bit's own weight. For example,
            ' gstatus = 5 gives 1 to lamp 14, 0 to lamp 13 and 4 to lamp 12.
            DBoolean4.SetState(14, 1 And gstatus)
            DBoolean4.SetState(13, 2 And gstatus)
            DBoolean4.SetState(12, 4 And gstatus)
            DBoolean4.SetState(11, 8 And gstatus)
            DBoolean4.SetState(10, 16 And gstatus)
            DBoolean4.SetState(9, 32 And gstatus)
            DBoolean4.SetState(8, 64 And gstatus)
            DBoolean4.SetState(7, 128 And gstatus)
            DBoolean4.SetState(6, 256 And gstatus)
            DBoolean4.SetState(5, 512 And gstatus)

            ' Bits 10 to 14 fill lamps 4 down to 0. Bits above 14 are not shown on any lamp.
            DBoolean4.SetState(4, 1024 And gstatus)
            DBoolean4.SetState(3, 2048 And gstatus)
            DBoolean4.SetState(2, 4096 And gstatus)
            DBoolean4.SetState(1, 8192 And gstatus)
            DBoolean4.SetState(0, 16384 And gstatus)
        End If
    End Sub

    Private Sub set_Hardware_Limit_mode_0_CheckedChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles set_Hardware_Limit_mode_0.CheckedChanged
        If Not DefInstance.IsLoaded Then Exit Sub
        ' Like the logic handlers, this acts only on the button becoming checked.
        If CBool(eventSender.Checked) Then
            Limit_mode(intChoiceAxisNo) = 0
            ' The limit mode call also takes no card number. The array is updated before the call
            ' and is kept even if the call fails.
            B_8154_set_limit_mode(intChoiceAxisNo, Limit_mode(intChoiceAxisNo))
        End If
    End Sub

    Private Sub set_Hardware_Limit_mode_1_CheckedChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles set_Hardware_Limit_mode_1.CheckedChanged
        If Not DefInstance.IsLoaded Then Exit Sub
        If CBool(eventSender.Checked) Then
            ' Mode 1 is stored for this axis only. Other axes keep their own Limit_mode entries.
            Limit_mode(intChoiceAxisNo) = 1
            B_8154_set_limit_mode(intChoiceAxisNo, Limit_mode(intChoiceAxisNo))
        End If
    End Sub
End Class
