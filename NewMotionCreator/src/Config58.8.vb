' Lets the user set the general-purpose input function and its logic, the hardware limit mode and
' the ERC mode for the currently chosen axis of a PCI-8158 motion card, and shows that axis's I/O
' status as a row of indicators. Each radio-button handler writes the choice into a per-axis array
' indexed by intChoiceAxisNo and then sends it to the card through PCI_8158. The input-function
' and logic handlers share state: each of their card calls sends both PIN23 and gpio_logic for the
' axis, so changing one re-sends the stored value of the other. Right-clicking a control opens
' help text keyed by the control's name, and Timer1 polls the card's I/O status.
Option Strict Off
Option Explicit On

Partial Friend Class Config58
	Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Each of these buttons selects one input function; its CheckedChanged handler sends the digit
    ''' in its name as the function number and records it in PIN23.
    ''' </summary>
    Public WithEvents Set_gpio_input_3 As System.Windows.Forms.RadioButton
    Public WithEvents Set_gpio_input_2 As System.Windows.Forms.RadioButton
    Public WithEvents Set_gpio_input_1 As System.Windows.Forms.RadioButton
    Public WithEvents Set_gpio_input_0 As System.Windows.Forms.RadioButton
    Public WithEvents Set_gpio_input_4 As System.Windows.Forms.RadioButton
    ''' <summary>
    ''' Indicator control with states 0 to 14, which Timer1_Tick refreshes from the bits of the axis
    ''' I/O status in reverse order.
    ''' </summary>
    Public WithEvents DBoolean4 As AxBelbeLia.AxDBoolean

    ''' <summary>
    ''' 必須依設定呼叫相關函式設定 I/O
    ''' </summary>
        Private Sub Set_gpio_input_0_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Set_gpio_input_0.CheckedChanged
            ' Handlers on this form act only while DefInstance.IsLoaded is True; otherwise
            ' the event is ignored.
            If DefInstance.IsLoaded Then
        ' An error from the card call jumps to ErrorHandler, which shows it to the user. PIN23
        ' is set only after the call succeeds.
        On Error GoTo ErrorHandler
            ' The logic level is read from gpio_logic for the axis, so the logic chosen earlier is
            ' kept when only the function changes.
            PCI_8158.B_8158_set_gpio_input_function(intChoiceCardNo, intChoiceAxisNo, 0, gpio_logic(intChoiceAxisNo))
            ' PIN23 remembers the function so the logic handlers can send it again together with a
            ' new logic level.
            PIN23(intChoiceAxisNo) = 0
        Exit Sub
ErrorHandler:
            MsgBox(Err.Description)
    End If
    End Sub
    ''' <summary>
    ''' Same as the function-0 handler but with function 1. Unlike the logic, limit and ERC handlers
    ''' below, this one has no sender.Checked test, so it also runs when its button is cleared.
    ''' </summary>
    Private Sub Set_gpio_input_1_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Set_gpio_input_1.CheckedChanged
        If DefInstance.IsLoaded Then
        On Error GoTo ErrorHandler
            PCI_8158.B_8158_set_gpio_input_function(intChoiceCardNo, intChoiceAxisNo, 1, gpio_logic(intChoiceAxisNo))
            PIN23(intChoiceAxisNo) = 1
        Exit Sub
ErrorHandler:
            MsgBox(Err.Description)
    End If
    End Sub
    Private Sub Set_gpio_input_2_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Set_gpio_input_2.CheckedChanged
        If DefInstance.IsLoaded Then
        On Error GoTo ErrorHandler
            PCI_8158.B_8158_set_gpio_input_function(intChoiceCardNo, intChoiceAxisNo, 2, gpio_logic(intChoiceAxisNo))
            PIN23(intChoiceAxisNo) = 2
        Exit Sub
ErrorHandler:
            MsgBox(Err.Description)
    End If
    End Sub
    Private Sub Set_gpio_input_3_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Set_gpio_input_3.CheckedChanged
        If DefInstance.IsLoaded Then
        On Error GoTo ErrorHandler
            PCI_8158.B_8158_set_gpio_input_function(intChoiceCardNo, intChoiceAxisNo, 3, gpio_logic(intChoiceAxisNo))
            PIN23(intChoiceAxisNo) = 3
        Exit Sub
ErrorHandler:
            MsgBox(Err.Description)
    End If
    End Sub
    Private Sub Set_gpio_input_4_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Set_gpio_input_4.CheckedChanged
        If DefInstance.IsLoaded Then
        On Error GoTo ErrorHandler
            PCI_8158.B_8158_set_gpio_input_function(intChoiceCardNo, intChoiceAxisNo, 4, gpio_logic(intChoiceAxisNo))
            PIN23(intChoiceAxisNo) = 4
        Exit Sub
ErrorHandler:
            MsgBox(Err.Description)
    End If
    End Sub
    ''' <summary>
    ''' Function 5 follows the same pattern, so PIN23 holds a value from 0 to 5 once any of these
    ''' handlers has run.
    ''' </summary>
    Private Sub Set_gpio_input_5_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Set_gpio_input_5.CheckedChanged
        If DefInstance.IsLoaded Then
        On Error GoTo ErrorHandler
            PCI_8158.B_8158_set_gpio_input_function(intChoiceCardNo, intChoiceAxisNo, 5, gpio_logic(intChoiceAxisNo))
            PIN23(intChoiceAxisNo) = 5
        Exit Sub
ErrorHandler:
            MsgBox(Err.Description)
    End If
    End Sub
    Private Sub grp_gpio_logic_0_CheckedChanged_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles grp_gpio_logic_0.CheckedChanged
        If DefInstance.IsLoaded Then
        ' Only the newly checked logic button acts, so one choice leads to one card call rather
        ' than one per button whose state changes.
        If sender.Checked Then
            gpio_logic(intChoiceAxisNo) = 0
            ' The stored function in PIN23 is sent again with the new logic because this card call
            ' sets both together; for example, with PIN23 = 3, checking this button sends function
            ' 3 with logic 0.
            PCI_8158.B_8158_set_gpio_input_function(intChoiceCardNo, intChoiceAxisNo, PIN23(intChoiceAxisNo), gpio_logic(intChoiceAxisNo))
        End If
    End If
    End Sub
    Private Sub grp_gpio_logic_1_CheckedChanged_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles grp_gpio_logic_1.CheckedChanged
        If DefInstance.IsLoaded Then
        If sender.Checked Then
            ' Logic 1 is stored first so that the call below and any later input-function change
            ' use it.
            gpio_logic(intChoiceAxisNo) = 1
            PCI_8158.B_8158_set_gpio_input_function(intChoiceCardNo, intChoiceAxisNo, PIN23(intChoiceAxisNo), gpio_logic(intChoiceAxisNo))
        End If
    End If
    End Sub
    ''' <summary>
    ''' A right-click passes this control's name to frmhelp_txt to show its help text; other mouse
    ''' buttons do nothing.
    ''' </summary>
    Private Sub Set_gpio_input_0_MouseDown(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.MouseEventArgs) Handles Set_gpio_input_0.MouseDown
        If DefInstance.IsLoaded Then
        If eventArgs.Button = System.Windows.Forms.MouseButtons.Right Then
            frmhelp_txt("Set_gpio_input_0")
        End If
        End If
    End Sub
    Private Sub Set_gpio_input_1_MouseDown(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.MouseEventArgs) Handles Set_gpio_input_1.MouseDown
        If DefInstance.IsLoaded Then
        If eventArgs.Button = System.Windows.Forms.MouseButtons.Right Then
            frmhelp_txt("Set_gpio_input_1")
        End If
        End If
    End Sub
    Private Sub Set_gpio_input_2_MouseDown(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.MouseEventArgs) Handles Set_gpio_input_2.MouseDown
        If DefInstance.IsLoaded Then
        If eventArgs.Button = System.Windows.Forms.MouseButtons.Right Then
            frmhelp_txt("Set_gpio_input_2")
        End If
        End If
    End Sub
    Private Sub Set_gpio_input_3_MouseDown(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.MouseEventArgs) Handles Set_gpio_input_3.MouseDown
        If DefInstance.IsLoaded Then
        If eventArgs.Button = System.Windows.Forms.MouseButtons.Right Then
            frmhelp_txt("Set_gpio_input_3")
        End If
        End If
    End Sub
    Private Sub Set_gpio_input_4_MouseDown(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.MouseEventArgs) Handles Set_gpio_input_4.MouseDown
        If DefInstance.IsLoaded Then
        If eventArgs.Button = System.Windows.Forms.MouseButtons.Right Then
            frmhelp_txt("Set_gpio_input_4")
        End If
        End If
    End Sub
    Private Sub Set_gpio_input_5_MouseDown(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.MouseEventArgs) Handles Set_gpio_input_5.MouseDown
        If DefInstance.IsLoaded Then
        If eventArgs.Button = System.Windows.Forms.MouseButtons.Right Then
            frmhelp_txt("Set_gpio_input_5")
        End If
        End If
    End Sub
    ''' <summary>
    ''' The logic buttons use the same right-click help, keyed by their own names.
    ''' </summary>
    Private Sub grp_gpio_logic_0_MouseDown(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.MouseEventArgs) Handles grp_gpio_logic_0.MouseDown
        If DefInstance.IsLoaded Then
        If eventArgs.Button = System.Windows.Forms.MouseButtons.Right Then
            frmhelp_txt("grp_gpio_logic_0")
        End If
        End If
    End Sub
    Private Sub grp_gpio_logic_1_MouseDown(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.MouseEventArgs) Handles grp_gpio_logic_1.MouseDown
        If DefInstance.IsLoaded Then
        If eventArgs.Button = System.Windows.Forms.MouseButtons.Right Then
            frmhelp_txt("grp_gpio_logic_1")
        End If
        End If
    End Sub

    ''' <summary>
    ''' Polls the chosen axis's I/O status on each timer tick and copies bits 0 to 14 to indicator
    ''' states 14 down to 0.
    ''' </summary>
    Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick
        Dim io_status As Integer
        ' Nothing is read unless the chosen card type is exactly "PCI-8158" and the form is
        ' loaded.
        If ChoiceCardType = "PCI-8158" Then
            If DefInstance.IsLoaded Then
            ' The axis number is narrowed to Short for this call, and no card number is passed.
            PCI_8158.B_8158_get_io_status(CShort(intChoiceAxisNo), io_status)
            ' Each state receives the masked value itself, not 0 or 1: io_status = 5 gives state
            ' 14 the value 1, state 12 the value 4, and 0 to every other state.
            DBoolean4.SetState(14, 1 And io_status)
            DBoolean4.SetState(13, 2 And io_status)
            DBoolean4.SetState(12, 4 And io_status)
            DBoolean4.SetState(11, 8 And io_status)
            DBoolean4.SetState(10, 16 And io_status)
            DBoolean4.SetState(9, 32 And io_status)
            DBoolean4.SetState(8, 64 And io_status)
            DBoolean4.SetState(7, 128 And io_status)
            DBoolean4.SetState(6, 256 And io_status)
            DBoolean4.SetState(5, 512 And io_status)
            DBoolean4.SetState(4, 1024 And io_status)
            DBoolean4.SetState(3, 2048 And io_status)
            DBoolean4.SetState(2, 4096 And io_status)
            DBoolean4.SetState(1, 8192 And io_status)
            ' Bit 14 (value 16384) lands on state 0, and bits above 14 are not shown anywhere.
            DBoolean4.SetState(0, 16384 And io_status)
    End If
    End If
    End Sub

    ''' <summary>
    ''' Limit mode 0 or 1 is stored per axis and sent at once. As with the other limit and ERC
    ''' calls, only the axis number is passed, with no card number.
    ''' </summary>
    Private Sub set_Hardware_Limit_mode_0_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles set_Hardware_Limit_mode_0.CheckedChanged
        If DefInstance.IsLoaded Then
        If sender.Checked Then
            Limit_mode(intChoiceAxisNo) = 0
            ' CShort narrows both the axis number and the stored mode, raising an
            ' OverflowException if either is outside the Short range.
            PCI_8158.B_8158_set_limit_mode(CShort(intChoiceAxisNo), CShort(Limit_mode(intChoiceAxisNo)))
        End If
        End If
    End Sub

    Private Sub set_Hardware_Limit_mode_1_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles set_Hardware_Limit_mode_1.CheckedChanged
        If DefInstance.IsLoaded Then
        If sender.Checked Then
            Limit_mode(intChoiceAxisNo) = 1
            PCI_8158.B_8158_set_limit_mode(CShort(intChoiceAxisNo), CShort(Limit_mode(intChoiceAxisNo)))
        End If
        End If
    End Sub
    ''' <summary>
    ''' The ERC call combines the stored erc_logic and ERC_Pulse_Width for the axis with this
    ''' handler's mode literal, so a change of mode keeps the logic and pulse width set earlier.
    ''' </summary>
    Private Sub grp_erc_mode_0_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles grp_erc_mode_0.CheckedChanged
        If DefInstance.IsLoaded Then
        If sender.Checked Then
            ' erc_mode is written, but the call below passes the literal 0 rather than reading it
            ' back.
            erc_mode(intChoiceAxisNo) = 0
            ' CShort narrows the stored pulse width, so a value outside the Short range raises an
            ' OverflowException here.
            PCI_8158.B_8158_set_erc(CShort(intChoiceAxisNo), CShort(erc_logic(intChoiceAxisNo)), CShort(ERC_Pulse_Width(intChoiceAxisNo)), 0)
        End If
        End If
    End Sub

    Private Sub grp_erc_mode_1_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles grp_erc_mode_1.CheckedChanged
        If DefInstance.IsLoaded Then
        If sender.Checked Then
            erc_mode(intChoiceAxisNo) = 1
            PCI_8158.B_8158_set_erc(CShort(intChoiceAxisNo), CShort(erc_logic(intChoiceAxisNo)), CShort(ERC_Pulse_Width(intChoiceAxisNo)), 1)
        End If
        End If
    End Sub

    ''' <summary>
    ''' Mode 2 follows the same store-then-send pattern.
    ''' </summary>
    Private Sub grp_erc_mode_2_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles grp_erc_mode_2.CheckedChanged
        If DefInstance.IsLoaded Then
        If sender.Checked Then
            erc_mode(intChoiceAxisNo) = 2
            PCI_8158.B_8158_set_erc(CShort(intChoiceAxisNo), CShort(erc_logic(intChoiceAxisNo)), CShort(ERC_Pulse_Width(intChoiceAxisNo)), 2)
        End If
        End If
    End Sub

    ''' <summary>
    ''' Mode 3 is the highest ERC mode these buttons offer, so erc_mode for an axis holds a value
    ''' from 0 to 3 after any of them runs.
    ''' </summary>
    Private Sub grp_erc_mode_3_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles grp_erc_mode_3.CheckedChanged
        If DefInstance.IsLoaded Then
        If sender.Checked Then
            erc_mode(intChoiceAxisNo) = 3
            PCI_8158.B_8158_set_erc(CShort(intChoiceAxisNo), CShort(erc_logic(intChoiceAxisNo)), CShort(ERC_Pulse_Width(intChoiceAxisNo)), 3)
        End If
        End If
    End Sub
End Class
