' Event handlers for this form that keep interrupt masks and limit logic in step with their check
' boxes and option buttons, pushing each change to the card at once through the B_8144 calls.
' Digital-input interrupt bits live in di_int_factor, indexed by intChoiceCardNo, while motion
' interrupt bits and limit logic live in int_factor and LIMIT_Logic, indexed by intChoiceAxisNo.
' Each handler edits one stored entry in place, so that entry must already hold the card's current
' mask before any box is toggled.
Option Strict Off
Option Explicit On
Partial Friend Class Config44
	Inherits System.Windows.Forms.Form
	'check1_flag
	
	
    Private Sub grp_di_int_factor_13_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles grp_di_int_factor_13.CheckedChanged
        ' Changes reach the card only while IsLoaded is True and check1_flag is not 1.
        If DefInstance.IsLoaded = True Then
            If check1_flag <> 1 Then
                ' Bit 13 of the card's digital-input interrupt mask is owned by this box.
                Dim di_subDelete As Integer = &H2000
                If grp_di_int_factor_13.CheckState = System.Windows.Forms.CheckState.Unchecked Then  'Unchecked
                    ' Subtracting the masked value clears just this bit: &H6000 - (&H6000 And
                    ' &H2000) gives &H4000, and a value without the bit loses 0 and stays the
                    ' same.
                    di_int_factor(intChoiceCardNo) = di_int_factor(intChoiceCardNo) - (di_int_factor(intChoiceCardNo) And di_subDelete)
                ElseIf grp_di_int_factor_13.CheckState = System.Windows.Forms.CheckState.Checked Then
                    ' Or sets the bit and leaves a value that already has it unchanged.
                    di_int_factor(intChoiceCardNo) = di_int_factor(intChoiceCardNo) Or di_subDelete
                End If
                ' The whole mask for the card is sent, so the other bits go out with their stored
                ' values. An Indeterminate state changes no bit but still sends the mask.
                B_8144_set_gpio_interrupt_factor(intChoiceCardNo, di_int_factor(intChoiceCardNo))
            End If
        End If
    End Sub

    Private Sub grp_di_int_factor_14_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles grp_di_int_factor_14.CheckedChanged
        If DefInstance.IsLoaded = True Then
            If check1_flag <> 1 Then
                ' Bit 14; the steps match the bit 13 handler.
                Dim di_subDelete As Integer = &H4000
                If grp_di_int_factor_14.CheckState = System.Windows.Forms.CheckState.Unchecked Then  'Unchecked
                    ' For example &H6000 - &H4000 gives &H2000.
                    di_int_factor(intChoiceCardNo) = di_int_factor(intChoiceCardNo) - (di_int_factor(intChoiceCardNo) And di_subDelete)
                ElseIf grp_di_int_factor_14.CheckState = System.Windows.Forms.CheckState.Checked Then
                    di_int_factor(intChoiceCardNo) = di_int_factor(intChoiceCardNo) Or di_subDelete
                End If
                B_8144_set_gpio_interrupt_factor(intChoiceCardNo, di_int_factor(intChoiceCardNo))
            End If
        End If
    End Sub

    ''' <summary>
    ''' This handler has the same guards and steps as the bit 13 handler.
    ''' </summary>
    Private Sub grp_di_int_factor_15_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles grp_di_int_factor_15.CheckedChanged
        If DefInstance.IsLoaded = True Then
            If check1_flag <> 1 Then
                ' Bit 15, the top bit of the 16 controlled here; as a 32-bit Integer this is
                ' 32768, not a negative value.
                Dim di_subDelete As Integer = &H8000
                If grp_di_int_factor_15.CheckState = System.Windows.Forms.CheckState.Unchecked Then  'Unchecked
                    di_int_factor(intChoiceCardNo) = di_int_factor(intChoiceCardNo) - (di_int_factor(intChoiceCardNo) And di_subDelete)
                ElseIf grp_di_int_factor_15.CheckState = System.Windows.Forms.CheckState.Checked Then
                    di_int_factor(intChoiceCardNo) = di_int_factor(intChoiceCardNo) Or di_subDelete
                End If
                B_8144_set_gpio_interrupt_factor(intChoiceCardNo, di_int_factor(intChoiceCardNo))
            End If
        End If
    End Sub

    ''' <summary>
    ''' Both limit handlers set the logic of the selected axis, and unlike the interrupt handlers
    ''' they are not gated by check1_flag.
    ''' </summary>
    Private Sub grp_LIMIT_Logic_1_CheckedChanged_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles grp_LIMIT_Logic_1.CheckedChanged
        If DefInstance.IsLoaded = True Then
            ' Switching option buttons raises CheckedChanged on both, so only the button that
            ' became checked writes, giving one call per switch. sender is read late-bound, which
            ' needs Option Strict Off.
            If sender.checked Then
                LIMIT_Logic(intChoiceAxisNo) = 1
                B_8144_set_limit_logic(intChoiceAxisNo, LIMIT_Logic(intChoiceAxisNo))
            End If
        End If
    End Sub

    Private Sub grp_LIMIT_Logic_0_CheckedChanged_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles grp_LIMIT_Logic_0.CheckedChanged
        If DefInstance.IsLoaded = True Then
            If sender.checked Then
                ' Zero is sent when this button is chosen, and 1 is sent by the other button.
                LIMIT_Logic(intChoiceAxisNo) = 0
                B_8144_set_limit_logic(intChoiceAxisNo, LIMIT_Logic(intChoiceAxisNo))
            End If
        End If
    End Sub

    ''' <summary>
    ''' Bit 0 of the selected axis's motion interrupt mask works the same way, but it is keyed by
    ''' axis rather than card.
    ''' </summary>
    Private Sub grp_chk_int_factor_0_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles grp_chk_int_factor_0.CheckedChanged
        If DefInstance.IsLoaded = True Then
            If check1_flag <> 1 Then
                Dim subDelete As Integer = &H1
                If grp_chk_int_factor_0.CheckState = System.Windows.Forms.CheckState.Unchecked Then
                    'Unchecked
                    int_factor(intChoiceAxisNo) = int_factor(intChoiceAxisNo) - (int_factor(intChoiceAxisNo) And subDelete)
                ElseIf grp_chk_int_factor_0.CheckState = System.Windows.Forms.CheckState.Checked Then
                    int_factor(intChoiceAxisNo) = int_factor(intChoiceAxisNo) Or subDelete
                End If
                ' The full axis mask is sent, so the other stored bits are sent again as they are.
                B_8144_set_motion_interrupt_factor(intChoiceAxisNo, int_factor(intChoiceAxisNo))
            End If
        End If
    End Sub
End Class
