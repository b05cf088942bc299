Option Strict Off
Option Explicit On
''' <summary>
''' The TwoDMotion54 handlers its controls call for and nothing had: the diagonal jog
''' buttons (Jog 1 +X+Y, 2 -X+Y, 3 -X-Y, 4 +X-Y, as JogThread32 reads them) handled like the
''' single-axis ones (TwoDMotion54.2.vb:341-428), the help text of the other settings on a right
''' click (as T_SVel_MouseDown) and the Absolute/Relative choice refreshing the labels.
''' </summary>
Partial Friend Class TwoDMotion54
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' MouseDown fires for any mouse button, and the two checks here are independent. A right click
    ''' in OpMode 2 therefore sets Jog to 1 and also calls frmhelp_txt("C_XFYF"). A left click in
    ''' any other mode does nothing.
    ''' </summary>
    Private Sub C_XFYF_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles C_XFYF.MouseDown
        ' Jog changes only when OpMode equals exactly 2. In every other mode a press leaves Jog at
        ' whatever value it already held.
        If OpMode = 2 Then
            Jog = 1
        End If
        If e.Button = System.Windows.Forms.MouseButtons.Right Then
            Call frmhelp_txt("C_XFYF")
        End If
    End Sub

    ''' <summary>
    ''' Release clears Jog whatever OpMode is, so Jog is reset to 0 even when the matching press did
    ''' not set it.
    ''' </summary>
    Private Sub C_XFYF_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles C_XFYF.MouseUp
        Jog = 0
        ' Only JogType 2 makes explicit stop calls, and then both chosen axes are stopped. For any
        ' other JogType, clearing Jog above is the only action on release.
        If JogType = 2 Then
            ' Both stop calls pass the same 0.1 argument, and the three other diagonal MouseUp
            ' handlers use the same pair. A change here must be repeated in all four to keep them
            ' consistent.
            Call PCI_8154.B_8154_sd_stop(intChoiceAxisNo1, 0.1)
            Call PCI_8154.B_8154_sd_stop(intChoiceAxisNo2, 0.1)
        End If
    End Sub

    ''' <summary>
    ''' The only difference from the C_XFYF handler is the value written to the shared Jog field,
    ''' here 2.
    ''' </summary>
    Private Sub C_XBYF_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles C_XBYF.MouseDown
        If OpMode = 2 Then
            Jog = 2
        End If
        If e.Button = System.Windows.Forms.MouseButtons.Right Then
            Call frmhelp_txt("C_XBYF")
        End If
    End Sub

    ''' <summary>
    ''' The release logic matches C_XFYF_MouseUp line for line, whichever diagonal button was
    ''' pressed.
    ''' </summary>
    Private Sub C_XBYF_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles C_XBYF.MouseUp
        Jog = 0
        If JogType = 2 Then
            Call PCI_8154.B_8154_sd_stop(intChoiceAxisNo1, 0.1)
            Call PCI_8154.B_8154_sd_stop(intChoiceAxisNo2, 0.1)
        End If
    End Sub

    ''' <summary>
    ''' This press sets Jog to 3 under the same OpMode 2 condition.
    ''' </summary>
    Private Sub C_XBYB_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles C_XBYB.MouseDown
        If OpMode = 2 Then
            Jog = 3
        End If
        If e.Button = System.Windows.Forms.MouseButtons.Right Then
            Call frmhelp_txt("C_XBYB")
        End If
    End Sub

    ''' <summary>
    ''' This release clears Jog and, for JogType 2, stops both axes, as the other diagonals do.
    ''' </summary>
    Private Sub C_XBYB_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles C_XBYB.MouseUp
        Jog = 0
        If JogType = 2 Then
            Call PCI_8154.B_8154_sd_stop(intChoiceAxisNo1, 0.1)
            Call PCI_8154.B_8154_sd_stop(intChoiceAxisNo2, 0.1)
        End If
    End Sub

    ''' <summary>
    ''' This press sets Jog to 4, the last of the four diagonal codes.
    ''' </summary>
    Private Sub C_XFYB_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles C_XFYB.MouseDown
        If OpMode = 2 Then
            Jog = 4
        End If
        If e.Button = System.Windows.Forms.MouseButtons.Right Then
            Call frmhelp_txt("C_XFYB")
        End If
    End Sub

    ''' <summary>
    ''' This release is the same as the other three diagonal releases.
    ''' </summary>
    Private Sub C_XFYB_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles C_XFYB.MouseUp
        Jog = 0
        If JogType = 2 Then
            Call PCI_8154.B_8154_sd_stop(intChoiceAxisNo1, 0.1)
            Call PCI_8154.B_8154_sd_stop(intChoiceAxisNo2, 0.1)
        End If
    End Sub

    ''' <summary>
    ''' Unlike the diagonal jog handlers, the help-only handlers from here on first return when
    ''' DefInstance.IsLoaded is False. A right click before the form reports itself loaded shows no
    ''' help. The check reads DefInstance rather than Me.
    ''' </summary>
    Private Sub B_CJog_MouseDown(ByVal sender As Object, ByVal eventArgs As System.Windows.Forms.MouseEventArgs) Handles B_CJog.MouseDown
        If Not DefInstance.IsLoaded Then Exit Sub
        ' Only the right button leads to help. Left and middle presses fall through with no
        ' effect, so the control's own Click behaviour is left to other handlers.
        If eventArgs.Button = System.Windows.Forms.MouseButtons.Right Then
            Call frmhelp_txt("B_CJog")
        End If
    End Sub

    Private Sub B_IJog_MouseDown(ByVal sender As Object, ByVal eventArgs As System.Windows.Forms.MouseEventArgs) Handles B_IJog.MouseDown
        If Not DefInstance.IsLoaded Then Exit Sub
        If eventArgs.Button = System.Windows.Forms.MouseButtons.Right Then
            Call frmhelp_txt("B_IJog")
        End If
    End Sub

    ''' <summary>
    ''' The key passed to frmhelp_txt is a string literal. Renaming the control or its handler does
    ''' not change it, so the literal must be edited separately to keep the help lookup matching.
    ''' </summary>
    Private Sub C_Clear_MouseDown(ByVal sender As Object, ByVal eventArgs As System.Windows.Forms.MouseEventArgs) Handles C_Clear.MouseDown
        If Not DefInstance.IsLoaded Then Exit Sub
        If eventArgs.Button = System.Windows.Forms.MouseButtons.Right Then
            Call frmhelp_txt("C_Clear")
        End If
    End Sub

    ''' <summary>
    ''' The same pattern applies with the key "C_Clear_Command".
    ''' </summary>
    Private Sub C_Clear_Command_MouseDown(ByVal sender As Object, ByVal eventArgs As System.Windows.Forms.MouseEventArgs) Handles C_Clear_Command.MouseDown
        If Not DefInstance.IsLoaded Then Exit Sub
        If eventArgs.Button = System.Windows.Forms.MouseButtons.Right Then
            Call frmhelp_txt("C_Clear_Command")
        End If
    End Sub

    ''' <summary>
    ''' The help key is the literal "Close_Renamed", including its suffix, exactly as the control is
    ''' named.
    ''' </summary>
    Private Sub Close_Renamed_MouseDown(ByVal sender As Object, ByVal eventArgs As System.Windows.Forms.MouseEventArgs) Handles Close_Renamed.MouseDown
        If Not DefInstance.IsLoaded Then Exit Sub
        If eventArgs.Button = System.Windows.Forms.MouseButtons.Right Then
            Call frmhelp_txt("Close_Renamed")
        End If
    End Sub

    ''' <summary>
    ''' The two home-direction buttons each pass their own key, so each can carry separate help
    ''' text.
    ''' </summary>
    Private Sub Home_Backward_MouseDown(ByVal sender As Object, ByVal eventArgs As System.Windows.Forms.MouseEventArgs) Handles Home_Backward.MouseDown
        If Not DefInstance.IsLoaded Then Exit Sub
        If eventArgs.Button = System.Windows.Forms.MouseButtons.Right Then
            Call frmhelp_txt("Home_Backward")
        End If
    End Sub

    Private Sub Home_Forward_MouseDown(ByVal sender As Object, ByVal eventArgs As System.Windows.Forms.MouseEventArgs) Handles Home_Forward.MouseDown
        If Not DefInstance.IsLoaded Then Exit Sub
        If eventArgs.Button = System.Windows.Forms.MouseButtons.Right Then
            Call frmhelp_txt("Home_Forward")
        End If
    End Sub

    ''' <summary>
    ''' This handler uses the same guard and right-button test, with the key "Next_Card".
    ''' </summary>
    Private Sub Next_Card_MouseDown(ByVal sender As Object, ByVal eventArgs As System.Windows.Forms.MouseEventArgs) Handles Next_Card.MouseDown
        If Not DefInstance.IsLoaded Then Exit Sub
        If eventArgs.Button = System.Windows.Forms.MouseButtons.Right Then
            Call frmhelp_txt("Next_Card")
        End If
    End Sub

    ''' <summary>
    ''' The two radio buttons use the same guard and right-button test, with their own keys "O_HX"
    ''' and "O_HY".
    ''' </summary>
    Private Sub O_HX_MouseDown(ByVal sender As Object, ByVal eventArgs As System.Windows.Forms.MouseEventArgs) Handles O_HX.MouseDown
        If Not DefInstance.IsLoaded Then Exit Sub
        If eventArgs.Button = System.Windows.Forms.MouseButtons.Right Then
            Call frmhelp_txt("O_HX")
        End If
    End Sub

    Private Sub O_HY_MouseDown(ByVal sender As Object, ByVal eventArgs As System.Windows.Forms.MouseEventArgs) Handles O_HY.MouseDown
        If Not DefInstance.IsLoaded Then Exit Sub
        If eventArgs.Button = System.Windows.Forms.MouseButtons.Right Then
            Call frmhelp_txt("O_HY")
        End If
    End Sub

    ''' <summary>
    ''' The three mode radio buttons each have their own help handler. Pressing any of them with the
    ''' right button asks for help but does not change OpMode here.
    ''' </summary>
    Private Sub O_Mode0_MouseDown(ByVal sender As Object, ByVal eventArgs As System.Windows.Forms.MouseEventArgs) Handles O_Mode0.MouseDown
        If Not DefInstance.IsLoaded Then Exit Sub
        If eventArgs.Button = System.Windows.Forms.MouseButtons.Right Then
            Call frmhelp_txt("O_Mode0")
        End If
    End Sub

    Private Sub O_Mode1_MouseDown(ByVal sender As Object, ByVal eventArgs As System.Windows.Forms.MouseEventArgs) Handles O_Mode1.MouseDown
        If Not DefInstance.IsLoaded Then Exit Sub
        If eventArgs.Button = System.Windows.Forms.MouseButtons.Right Then
            Call frmhelp_txt("O_Mode1")
        End If
    End Sub

    Private Sub O_Mode2_MouseDown(ByVal sender As Object, ByVal eventArgs As System.Windows.Forms.MouseEventArgs) Handles O_Mode2.MouseDown
        If Not DefInstance.IsLoaded Then Exit Sub
        If eventArgs.Button = System.Windows.Forms.MouseButtons.Right Then
            Call frmhelp_txt("O_Mode2")
        End If
    End Sub

    ''' <summary>
    ''' This handler follows the same pattern, with the key "Save_Config".
    ''' </summary>
    Private Sub Save_Config_MouseDown(ByVal sender As Object, ByVal eventArgs As System.Windows.Forms.MouseEventArgs) Handles Save_Config.MouseDown
        If Not DefInstance.IsLoaded Then Exit Sub
        If eventArgs.Button = System.Windows.Forms.MouseButtons.Right Then
            Call frmhelp_txt("Save_Config")
        End If
    End Sub

    ''' <summary>
    ''' The command and current-position text boxes, X and Y, each pass their own key, so
    ''' right-clicking a text box shows help for it.
    ''' </summary>
    Private Sub T_CmdX_MouseDown(ByVal sender As Object, ByVal eventArgs As System.Windows.Forms.MouseEventArgs) Handles T_CmdX.MouseDown
        If Not DefInstance.IsLoaded Then Exit Sub
        If eventArgs.Button = System.Windows.Forms.MouseButtons.Right Then
            Call frmhelp_txt("T_CmdX")
        End If
    End Sub

    Private Sub T_CmdY_MouseDown(ByVal sender As Object, ByVal eventArgs As System.Windows.Forms.MouseEventArgs) Handles T_CmdY.MouseDown
        If Not DefInstance.IsLoaded Then Exit Sub
        If eventArgs.Button = System.Windows.Forms.MouseButtons.Right Then
            Call frmhelp_txt("T_CmdY")
        End If
    End Sub

    Private Sub T_CurX_MouseDown(ByVal sender As Object, ByVal eventArgs As System.Windows.Forms.MouseEventArgs) Handles T_CurX.MouseDown
        If Not DefInstance.IsLoaded Then Exit Sub
        If eventArgs.Button = System.Windows.Forms.MouseButtons.Right Then
            Call frmhelp_txt("T_CurX")
        End If
    End Sub

    Private Sub T_CurY_MouseDown(ByVal sender As Object, ByVal eventArgs As System.Windows.Forms.MouseEventArgs) Handles T_CurY.MouseDown
        If Not DefInstance.IsLoaded Then Exit Sub
        If eventArgs.Button = System.Windows.Forms.MouseButtons.Right Then
            Call frmhelp_txt("T_CurY")
        End If
    End Sub

    ''' <summary>
    ''' The three jog settings handled here, T_JogMVel, T_JogSVel and T_JogTacc, use separate keys
    ''' and share the same IsLoaded guard.
    ''' </summary>
    Private Sub T_JogMVel_MouseDown(ByVal sender As Object, ByVal eventArgs As System.Windows.Forms.MouseEventArgs) Handles T_JogMVel.MouseDown
        If Not DefInstance.IsLoaded Then Exit Sub
        If eventArgs.Button = System.Windows.Forms.MouseButtons.Right Then
            Call frmhelp_txt("T_JogMVel")
        End If
    End Sub

    Private Sub T_JogSVel_MouseDown(ByVal sender As Object, ByVal eventArgs As System.Windows.Forms.MouseEventArgs) Handles T_JogSVel.MouseDown
        If Not DefInstance.IsLoaded Then Exit Sub
        If eventArgs.Button = System.Windows.Forms.MouseButtons.Right Then
            Call frmhelp_txt("T_JogSVel")
        End If
    End Sub

    Private Sub T_JogTacc_MouseDown(ByVal sender As Object, ByVal eventArgs As System.Windows.Forms.MouseEventArgs) Handles T_JogTacc.MouseDown
        If Not DefInstance.IsLoaded Then Exit Sub
        If eventArgs.Button = System.Windows.Forms.MouseButtons.Right Then
            Call frmhelp_txt("T_JogTacc")
        End If
    End Sub

    ''' <summary>
    ''' This handler follows the same pattern, with the key "T_Step".
    ''' </summary>
    Private Sub T_Step_MouseDown(ByVal sender As Object, ByVal eventArgs As System.Windows.Forms.MouseEventArgs) Handles T_Step.MouseDown
        If Not DefInstance.IsLoaded Then Exit Sub
        If eventArgs.Button = System.Windows.Forms.MouseButtons.Right Then
            Call frmhelp_txt("T_Step")
        End If
    End Sub

    ''' <summary>
    ''' This handler is the last of the right-click help handlers and follows the same guard.
    ''' </summary>
    Private Sub btnClearPlots_MouseDown(ByVal sender As Object, ByVal eventArgs As System.Windows.Forms.MouseEventArgs) Handles btnClearPlots.MouseDown
        If Not DefInstance.IsLoaded Then Exit Sub
        If eventArgs.Button = System.Windows.Forms.MouseButtons.Right Then
            Call frmhelp_txt("btnClearPlots")
        End If
    End Sub

    ''' <summary>
    ''' The handler never reads the combo box's selection; it branches on the current OpMode field.
    ''' For example, with OpMode = 1 it calls O_Mode1_CheckedChanged(O_Mode1, eventArgs), passing
    ''' the radio button as sender.
    ''' </summary>
    Private Sub cbo_Operation_Mode_SelectedIndexChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cbo_Operation_Mode.SelectedIndexChanged
        ' Only OpMode values 0 and 1 re-run a mode handler. For OpMode 2 or any other value, a
        ' change of selection does nothing.
        If OpMode = 0 Then
            ' The mode handler is called directly with the original event arguments, so it runs
            ' whether or not O_Mode0 is checked.
            O_Mode0_CheckedChanged(O_Mode0, eventArgs)
        ElseIf OpMode = 1 Then
            O_Mode1_CheckedChanged(O_Mode1, eventArgs)
        End If
    End Sub
End Class
