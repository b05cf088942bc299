' Shows the signal and mode settings of the selected axis and card as radio buttons and check
' boxes, and sends each change the user makes to the card through the B_8102_set_* calls. The
' settings live in arrays held outside this class. Most are indexed by intChoiceAxisNo; PIN23 and
' PIN57 are indexed by intChoiceCardNo. Load fills the arrays, DisplayData copies them into the
' controls, and the CheckedChanged handlers copy a newly checked choice back into the array and
' resend it. DefInstance.IsLoaded keeps the handlers silent until the first display is done.
' Option Strict Off is what allows numeric array values to be assigned to Checked and lets
' eventSender.Checked be resolved at run time.
Option Strict Off
Option Explicit On

Partial Friend Class Config02
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Copies every setting of the current axis, plus the pin selections of the current card, into
    ''' the controls. Once IsLoaded is True, each assignment that actually changes a Checked value
    ''' raises the matching CheckedChanged handler below. That handler writes the same value back to
    ''' its array and resends it through its B_8102_set_* call, so redisplaying an axis also
    ''' reapplies its shown settings.
    ''' </summary>
    Private Sub DisplayData()
        ' Each two-way setting is shown as a pair of buttons. The _1 button takes the array value,
        ' where any nonzero value converts to True. The _0 button takes its negation, so exactly
        ' one button of the pair is checked.
        grp_alm_logic_1.Checked = alm_logic(intChoiceAxisNo)
        grp_alm_logic_0.Checked = Not CBool(alm_logic(intChoiceAxisNo))
        grp_alm_mode_1.Checked = alm_mode(intChoiceAxisNo)
        grp_alm_mode_0.Checked = Not CBool(alm_mode(intChoiceAxisNo))

        grp_inp_logic_1.Checked = inp_logic(intChoiceAxisNo)
        grp_inp_logic_0.Checked = Not CBool(inp_logic(intChoiceAxisNo))
        grp_inp_enable_1.Checked = inp_enable(intChoiceAxisNo)
        grp_inp_enable_0.Checked = Not CBool(inp_enable(intChoiceAxisNo))

        grp_LIMIT_Logic_1.Checked = LIMIT_Logic(intChoiceAxisNo)
        grp_LIMIT_Logic_0.Checked = Not CBool(LIMIT_Logic(intChoiceAxisNo))
        grp_el_enable_1.Checked = Soft_Limit_enable(intChoiceAxisNo)
        grp_el_enable_0.Checked = Not CBool(Soft_Limit_enable(intChoiceAxisNo))

        grp_org_logic_1.Checked = org_logic(intChoiceAxisNo)
        grp_org_logic_0.Checked = Not CBool(org_logic(intChoiceAxisNo))

        grp_EZ_logic_1.Checked = ez_logic(intChoiceAxisNo)
        grp_EZ_logic_0.Checked = Not CBool(ez_logic(intChoiceAxisNo))

        grp_ltc_logic_1.Checked = ltc_logic(intChoiceAxisNo)
        grp_ltc_logic_0.Checked = Not CBool(ltc_logic(intChoiceAxisNo))

        grp_ltc_src_1.Checked = ltc_src(intChoiceAxisNo)
        grp_ltc_src_0.Checked = Not CBool(ltc_src(intChoiceAxisNo))


        grp_pcs_logic_1.Checked = pcs_logic(intChoiceAxisNo)
        grp_pcs_logic_0.Checked = Not CBool(pcs_logic(intChoiceAxisNo))

        grp_erc_logic_1.Checked = erc_logic(intChoiceAxisNo)
        grp_erc_logic_0.Checked = Not CBool(erc_logic(intChoiceAxisNo))

        ' All seven width buttons are cleared first, so a stored width outside 0 to 6 leaves none
        ' of them checked instead of keeping the previous axis's choice.
        grp_ERC_Pulse_Width_0.Checked = False
        grp_ERC_Pulse_Width_1.Checked = False
        grp_ERC_Pulse_Width_2.Checked = False
        grp_ERC_Pulse_Width_3.Checked = False
        grp_ERC_Pulse_Width_4.Checked = False
        grp_ERC_Pulse_Width_5.Checked = False
        grp_ERC_Pulse_Width_6.Checked = False

        ' The stored number picks the button with the same suffix; for example, a width of 3
        ' checks only grp_ERC_Pulse_Width_3.
        If ERC_Pulse_Width(intChoiceAxisNo) = 0 Then
            grp_ERC_Pulse_Width_0.Checked = True
        ElseIf ERC_Pulse_Width(intChoiceAxisNo) = 1 Then
            grp_ERC_Pulse_Width_1.Checked = True
        ElseIf ERC_Pulse_Width(intChoiceAxisNo) = 2 Then
            grp_ERC_Pulse_Width_2.Checked = True
        ElseIf ERC_Pulse_Width(intChoiceAxisNo) = 3 Then
            grp_ERC_Pulse_Width_3.Checked = True
        ElseIf ERC_Pulse_Width(intChoiceAxisNo) = 4 Then
            grp_ERC_Pulse_Width_4.Checked = True
        ElseIf ERC_Pulse_Width(intChoiceAxisNo) = 5 Then
            grp_ERC_Pulse_Width_5.Checked = True
        ElseIf ERC_Pulse_Width(intChoiceAxisNo) = 6 Then
            grp_ERC_Pulse_Width_6.Checked = True
        End If

        grp_sd_logic_1.Checked = sd_logic(intChoiceAxisNo)
        grp_sd_logic_0.Checked = Not CBool(sd_logic(intChoiceAxisNo))

        grp_sd_enable_1.Checked = sd_enable(intChoiceAxisNo)
        grp_sd_enable_0.Checked = Not CBool(sd_enable(intChoiceAxisNo))

        grp_sd_mode_1.Checked = sd_mode(intChoiceAxisNo)
        grp_sd_mode_0.Checked = Not CBool(sd_mode(intChoiceAxisNo))

        grp_sd_latch_1.Checked = sd_latch(intChoiceAxisNo)
        grp_sd_latch_0.Checked = Not CBool(sd_latch(intChoiceAxisNo))

        set_Hardware_Limit_mode_1.Checked = Limit_mode(intChoiceAxisNo)
        set_Hardware_Limit_mode_0.Checked = Not CBool(Limit_mode(intChoiceAxisNo))


        ' The soft-limit mode choices can be used only while the soft limit is enabled; a stored
        ' enable of 0 greys out the whole group.
        If (Soft_Limit_enable(intChoiceAxisNo) = 0) Then
            grp_set_Soft_Limit_mode.Enabled = False
        Else
            grp_set_Soft_Limit_mode.Enabled = True
        End If

        ' Same pattern as the ERC width: all six output-mode buttons are cleared, then the one
        ' matching a value from 0 to 5 is checked.
        grp_PLS_outmode_0.Checked = False
        grp_PLS_outmode_1.Checked = False
        grp_PLS_outmode_2.Checked = False
        grp_PLS_outmode_3.Checked = False
        grp_PLS_outmode_4.Checked = False
        grp_PLS_outmode_5.Checked = False

        If PLS_outmode(intChoiceAxisNo) = 0 Then
            grp_PLS_outmode_0.Checked = True
        ElseIf PLS_outmode(intChoiceAxisNo) = 1 Then
            grp_PLS_outmode_1.Checked = True
        ElseIf PLS_outmode(intChoiceAxisNo) = 2 Then
            grp_PLS_outmode_2.Checked = True
        ElseIf PLS_outmode(intChoiceAxisNo) = 3 Then
            grp_PLS_outmode_3.Checked = True
        ElseIf PLS_outmode(intChoiceAxisNo) = 4 Then
            grp_PLS_outmode_4.Checked = True
        ElseIf PLS_outmode(intChoiceAxisNo) = 5 Then
            grp_PLS_outmode_5.Checked = True
        End If

        grp_Feedback_Src_1.Checked = Feedback_Src(intChoiceAxisNo)
        grp_Feedback_Src_0.Checked = Not CBool(Feedback_Src(intChoiceAxisNo))

        ' The two soft-limit positions are shown as text through an implicit conversion of the
        ' stored numbers.
        set_soft_PLUS_Limit.Text = PLUS_Limit(intChoiceAxisNo)
        set_soft_NEG_Limit.Text = NEG_Limit(intChoiceAxisNo)

        ' Unlike the blocks above, no button is cleared first. A value of 0, 1 or 2 checks its
        ' button, and any other value leaves the group as it was.
        If Soft_Limit_mode(intChoiceAxisNo) = 0 Then
            set_Soft_Limit_mode_0.Checked = True

        ElseIf Soft_Limit_mode(intChoiceAxisNo) = 1 Then
            set_Soft_Limit_mode_1.Checked = True

        ElseIf Soft_Limit_mode(intChoiceAxisNo) = 2 Then
            set_Soft_Limit_mode_2.Checked = True

        End If

        ' These two selections belong to the card, not the axis, so they are read through
        ' intChoiceCardNo and accept values 0 to 3.
        If PIN23(intChoiceCardNo) = 0 Then
            grp_pin23_Select_0.Checked = True
        ElseIf PIN23(intChoiceCardNo) = 1 Then
            grp_pin23_Select_1.Checked = True
        ElseIf PIN23(intChoiceCardNo) = 2 Then
            grp_pin23_Select_2.Checked = True
        ElseIf PIN23(intChoiceCardNo) = 3 Then
            grp_pin23_Select_3.Checked = True
        End If

        If PIN57(intChoiceCardNo) = 0 Then
            grp_pin57_Select_0.Checked = True
        ElseIf PIN57(intChoiceCardNo) = 1 Then
            grp_pin57_Select_1.Checked = True
        ElseIf PIN57(intChoiceCardNo) = 2 Then
            grp_pin57_Select_2.Checked = True
        ElseIf PIN57(intChoiceCardNo) = 3 Then
            grp_pin57_Select_3.Checked = True
        End If

        ' Pulse input mode follows the same pattern: clear four buttons, then check the one
        ' matching a value from 0 to 3.
        grp_PLS_Iptmode_0.Checked = False
        grp_PLS_Iptmode_1.Checked = False
        grp_PLS_Iptmode_2.Checked = False
        grp_PLS_Iptmode_3.Checked = False

        If PLS_Iptmode(intChoiceAxisNo) = 0 Then
            grp_PLS_Iptmode_0.Checked = True
        ElseIf PLS_Iptmode(intChoiceAxisNo) = 1 Then
            grp_PLS_Iptmode_1.Checked = True
        ElseIf PLS_Iptmode(intChoiceAxisNo) = 2 Then
            grp_PLS_Iptmode_2.Checked = True
        ElseIf PLS_Iptmode(intChoiceAxisNo) = 3 Then
            grp_PLS_Iptmode_3.Checked = True
        End If

        grp_PLS_logic_1.Checked = PLS_logic(intChoiceAxisNo)
        grp_PLS_logic_0.Checked = Not CBool(PLS_logic(intChoiceAxisNo))

        ' Str puts a leading space before a non-negative number, so a ratio of 5 appears as " 5".
        txt_move_ratio.Text = Str(move_ratio(intChoiceAxisNo))

        ' check1_flag is set to 1 only while the interrupt-factor boxes below are being written,
        ' and it is set back to 0 right after them.
        check1_flag = 1

        ' Each box mirrors one bit of int_factor. Boxes 0 to 12 map to bits 0, 1, 2, 4, 5, 6, 7,
        ' 10, 11, 12, 14, 15 and 16. For example, int_factor = &H805 has bits 0, 2 and 11 set,
        ' which checks boxes 0, 2 and 8 and clears the other ten.
        If (int_factor(intChoiceAxisNo) And &H1) > 0 Then
            grp_chk_int_factor_0.CheckState = CheckState.Checked
        Else
            grp_chk_int_factor_0.CheckState = CheckState.Unchecked
        End If

        If (int_factor(intChoiceAxisNo) And &H2) > 0 Then
            grp_chk_int_factor_1.CheckState = CheckState.Checked
        Else
            grp_chk_int_factor_1.CheckState = CheckState.Unchecked
        End If

        If (int_factor(intChoiceAxisNo) And &H4) > 0 Then
            grp_chk_int_factor_2.CheckState = CheckState.Checked
        Else
            grp_chk_int_factor_2.CheckState = CheckState.Unchecked
        End If

        ' Bit 3 (&H8) has no box, so the fourth box reads bit 4.
        If (int_factor(intChoiceAxisNo) And &H10) > 0 Then
            grp_chk_int_factor_3.CheckState = CheckState.Checked
        Else
            grp_chk_int_factor_3.CheckState = CheckState.Unchecked
        End If

        If (int_factor(intChoiceAxisNo) And &H20) > 0 Then
            grp_chk_int_factor_4.CheckState = CheckState.Checked
        Else
            grp_chk_int_factor_4.CheckState = CheckState.Unchecked
        End If

        If (int_factor(intChoiceAxisNo) And &H40) > 0 Then
            grp_chk_int_factor_5.CheckState = CheckState.Checked
        Else
            grp_chk_int_factor_5.CheckState = CheckState.Unchecked
        End If

        If (int_factor(intChoiceAxisNo) And &H80) > 0 Then
            grp_chk_int_factor_6.CheckState = CheckState.Checked
        Else
            grp_chk_int_factor_6.CheckState = CheckState.Unchecked
        End If

        ' Bits 8 and 9 (&H100, &H200) are skipped, so box 7 reads bit 10.
        If (int_factor(intChoiceAxisNo) And &H400) > 0 Then
            grp_chk_int_factor_7.CheckState = CheckState.Checked
        Else
            grp_chk_int_factor_7.CheckState = CheckState.Unchecked
        End If

        If (int_factor(intChoiceAxisNo) And &H800) > 0 Then
            grp_chk_int_factor_8.CheckState = CheckState.Checked
        Else
            grp_chk_int_factor_8.CheckState = CheckState.Unchecked
        End If

        If (int_factor(intChoiceAxisNo) And &H1000) > 0 Then
            grp_chk_int_factor_9.CheckState = CheckState.Checked
        Else
            grp_chk_int_factor_9.CheckState = CheckState.Unchecked
        End If

        ' Bit 13 (&H2000) is skipped, so box 10 reads bit 14.
        If (int_factor(intChoiceAxisNo) And &H4000) > 0 Then
            grp_chk_int_factor_10.CheckState = CheckState.Checked
        Else
            grp_chk_int_factor_10.CheckState = CheckState.Unchecked
        End If

        If (int_factor(intChoiceAxisNo) And &H8000) > 0 Then
            grp_chk_int_factor_11.CheckState = CheckState.Checked
        Else
            grp_chk_int_factor_11.CheckState = CheckState.Unchecked
        End If

        If (int_factor(intChoiceAxisNo) And &H10000) > 0 Then
            grp_chk_int_factor_12.CheckState = CheckState.Checked
        Else
            grp_chk_int_factor_12.CheckState = CheckState.Unchecked
        End If

        ' The bit test uses And with a mask and a > 0 comparison, so any set bit checks its box no
        ' matter what else is set in int_factor.
        check1_flag = 0
        ' Display Card no, axis no
        Configurate_Card_Label.Text = "Card no : Card " & Str(intChoiceCardNo)
        ' Str adds a leading space before a non-negative number, so axis 0 appears as "Axis  0"
        ' with two spaces.
        Configurate_Axis_Label.Text = "Axis no : Axis " & Str(intChoiceAxisNo)
    End Sub

    '------------- Top Menu Function ----------
    Private Sub Next_Card_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Next_Card.Click
        ' The card selection is moved first, so that DisplayData and DisplayCardInfo both read the
        ' new card index.
        NextChoiceCardNo(CARDS_PCI_8102_Status)
        DisplayData()
        DisplayCardInfo()
    End Sub

    ''' <summary>
    ''' Moves to the next axis using the card status table, then redraws the controls and the card
    ''' information for it.
    ''' </summary>
    Private Sub Next_Axis_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Next_Axis.Click
        NextCoiceAxisNo(CARDS_PCI_8102_Status)
        DisplayData()
        DisplayCardInfo()
    End Sub

    ''' <summary>
    ''' Load_Config02 must fill the arrays before DisplayData reads them.
    ''' </summary>
    Private Sub Config02_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Load
        ' read config data
        Call Load_Config02()

        Call DisplayData()

        ' IsLoaded is set only after the first DisplayData. This way the control assignments made
        ' during loading are not sent to the card as user changes.
        DefInstance.IsLoaded = True
    End Sub

    Private Sub grp_alm_logic_0_CheckedChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles grp_alm_logic_0.CheckedChanged
        ' Returns at once while the form is loading, so the initial display does not call the
        ' card.
        If DefInstance.IsLoaded = False Then Exit Sub
        ' CheckedChanged fires both when a button gains and when it loses its check. Acting only
        ' on the checked state means each click is handled once, by the button being selected.
        If eventSender.Checked Then
            ' set the ALM logic of the axis
            alm_logic(intChoiceAxisNo) = 0
            ' B_8102_set_alm takes logic and mode together, so the current axis's stored mode is
            ' resent unchanged along with the new logic.
            B_8102_set_alm(intChoiceAxisNo, alm_logic(intChoiceAxisNo), alm_mode(intChoiceAxisNo))
        End If
    End Sub

    Private Sub grp_alm_logic_1_CheckedChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles grp_alm_logic_1.CheckedChanged
        If DefInstance.IsLoaded = False Then Exit Sub
        If eventSender.Checked Then
            ' set the ALM logic of the axis
            alm_logic(intChoiceAxisNo) = 1
            B_8102_set_alm(intChoiceAxisNo, alm_logic(intChoiceAxisNo), alm_mode(intChoiceAxisNo))
        End If
    End Sub

    Private Sub grp_alm_mode_0_CheckedChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles grp_alm_mode_0.CheckedChanged
        If DefInstance.IsLoaded = False Then Exit Sub
        If eventSender.Checked Then
            ' set the ALM mode of the axis
            alm_mode(intChoiceAxisNo) = 0
            ' Changing the mode resends the stored logic value with it, for the same paired call
            ' used by the logic handlers.
            B_8102_set_alm(intChoiceAxisNo, alm_logic(intChoiceAxisNo), alm_mode(intChoiceAxisNo))
        End If
    End Sub

    Private Sub grp_alm_mode_1_CheckedChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles grp_alm_mode_1.CheckedChanged
        If DefInstance.IsLoaded = False Then Exit Sub
        If eventSender.Checked Then
            ' set the ALM mode of the axis
            alm_mode(intChoiceAxisNo) = 1
            B_8102_set_alm(intChoiceAxisNo, alm_logic(intChoiceAxisNo), alm_mode(intChoiceAxisNo))
        End If
    End Sub

    Private Sub grp_inp_logic_0_CheckedChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles grp_inp_logic_0.CheckedChanged
        If DefInstance.IsLoaded = False Then Exit Sub
        If eventSender.Checked Then
            ' set the INP logic of the axis
            inp_logic(intChoiceAxisNo) = 0
            ' The INP call takes the enable flag before the logic, so the stored enable value goes
            ' along with the new logic.
            B_8102_set_inp(intChoiceAxisNo, inp_enable(intChoiceAxisNo), inp_logic(intChoiceAxisNo))
        End If
    End Sub

    Private Sub grp_inp_logic_1_CheckedChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles grp_inp_logic_1.CheckedChanged
        If DefInstance.IsLoaded = False Then Exit Sub
        If eventSender.Checked Then
            ' set the INP logic of the axis
            inp_logic(intChoiceAxisNo) = 1
            B_8102_set_inp(intChoiceAxisNo, inp_enable(intChoiceAxisNo), inp_logic(intChoiceAxisNo))
        End If
    End Sub

    Private Sub grp_inp_enable_0_CheckedChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles grp_inp_enable_0.CheckedChanged
        If DefInstance.IsLoaded = False Then Exit Sub
        If eventSender.Checked Then
            ' set the INP enable mode of the axis
            inp_enable(intChoiceAxisNo) = 0
            ' Disabling INP still resends the stored logic, keeping the two INP settings of the
            ' axis in one call.
            B_8102_set_inp(intChoiceAxisNo, inp_enable(intChoiceAxisNo), inp_logic(intChoiceAxisNo))
        End If
    End Sub

    Private Sub grp_inp_enable_1_CheckedChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles grp_inp_enable_1.CheckedChanged
        If DefInstance.IsLoaded = False Then Exit Sub
        If eventSender.Checked Then
            ' set the INP enable mode of the axis
            inp_enable(intChoiceAxisNo) = 1
            B_8102_set_inp(intChoiceAxisNo, inp_enable(intChoiceAxisNo), inp_logic(intChoiceAxisNo))
        End If
    End Sub

    Private Sub grp_erc_logic_0_CheckedChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles grp_erc_logic_0.CheckedChanged
        If DefInstance.IsLoaded = False Then Exit Sub
        If eventSender.Checked Then
            ' set the ERC logic of the axis
            erc_logic(intChoiceAxisNo) = 0
            ' The ERC call carries both the logic and the stored pulse width, so a logic change
            ' leaves the width as it was.
            B_8102_set_erc(intChoiceAxisNo, erc_logic(intChoiceAxisNo), ERC_Pulse_Width(intChoiceAxisNo))
        End If
    End Sub

    Private Sub grp_erc_logic_1_CheckedChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles grp_erc_logic_1.CheckedChanged
        If DefInstance.IsLoaded = False Then Exit Sub
        If eventSender.Checked Then
            ' set the ERC logic of the axis
            erc_logic(intChoiceAxisNo) = 1
            B_8102_set_erc(intChoiceAxisNo, erc_logic(intChoiceAxisNo), ERC_Pulse_Width(intChoiceAxisNo))
        End If
    End Sub

    Private Sub grp_ERC_Pulse_Width_0_CheckedChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles grp_ERC_Pulse_Width_0.CheckedChanged
        If DefInstance.IsLoaded = False Then Exit Sub
        If eventSender.Checked Then
            ' set the ERC Pulse Width of the axis
            ERC_Pulse_Width(intChoiceAxisNo) = 0
            ' The width is passed as the literal that was just stored, and the stored erc_logic
            ' rides along so it is not altered.
            B_8102_set_erc(intChoiceAxisNo, erc_logic(intChoiceAxisNo), 0)
        End If
    End Sub

    Private Sub grp_ERC_Pulse_Width_1_CheckedChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles grp_ERC_Pulse_Width_1.CheckedChanged
        If DefInstance.IsLoaded = False Then Exit Sub
        If eventSender.Checked Then
            ' set the ERC Pulse Width of the axis
            ERC_Pulse_Width(intChoiceAxisNo) = 1
            B_8102_set_erc(intChoiceAxisNo, erc_logic(intChoiceAxisNo), 1)
        End If
    End Sub

    Private Sub grp_ERC_Pulse_Width_2_CheckedChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles grp_ERC_Pulse_Width_2.CheckedChanged
        If DefInstance.IsLoaded = False Then Exit Sub
        If eventSender.Checked Then
            ' set the ERC Pulse Width of the axis
            ERC_Pulse_Width(intChoiceAxisNo) = 2
            B_8102_set_erc(intChoiceAxisNo, erc_logic(intChoiceAxisNo), 2)
        End If
    End Sub

    Private Sub grp_ERC_Pulse_Width_3_CheckedChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles grp_ERC_Pulse_Width_3.CheckedChanged
        If DefInstance.IsLoaded = False Then Exit Sub
        If eventSender.Checked Then
            ' set the ERC Pulse Width of the axis
            ERC_Pulse_Width(intChoiceAxisNo) = 3
            B_8102_set_erc(intChoiceAxisNo, erc_logic(intChoiceAxisNo), 3)
        End If
    End Sub

    Private Sub grp_ERC_Pulse_Width_4_CheckedChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles grp_ERC_Pulse_Width_4.CheckedChanged
        If DefInstance.IsLoaded = False Then Exit Sub
        If eventSender.Checked Then
            ' set the ERC Pulse Width of the axis
            ERC_Pulse_Width(intChoiceAxisNo) = 4
            ' Each width handler stores its own suffix number, matching the value DisplayData maps
            ' back to this button.
            B_8102_set_erc(intChoiceAxisNo, erc_logic(intChoiceAxisNo), 4)
        End If
    End Sub

    Private Sub grp_ERC_Pulse_Width_5_CheckedChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles grp_ERC_Pulse_Width_5.CheckedChanged
        If DefInstance.IsLoaded = False Then Exit Sub
        If eventSender.Checked Then
            ' set the ERC Pulse Width of the axis
            ERC_Pulse_Width(intChoiceAxisNo) = 5
            B_8102_set_erc(intChoiceAxisNo, erc_logic(intChoiceAxisNo), 5)
        End If
    End Sub

    Private Sub grp_ERC_Pulse_Width_6_CheckedChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles grp_ERC_Pulse_Width_6.CheckedChanged
        If DefInstance.IsLoaded = False Then Exit Sub
        If eventSender.Checked Then
            ' set the ERC Pulse Width of the axis
            ERC_Pulse_Width(intChoiceAxisNo) = 6
            B_8102_set_erc(intChoiceAxisNo, erc_logic(intChoiceAxisNo), 6)
        End If
    End Sub

    Private Sub grp_LIMIT_Logic_0_CheckedChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles grp_LIMIT_Logic_0.CheckedChanged
        If DefInstance.IsLoaded = False Then Exit Sub
        If eventSender.Checked Then
            ' set the limit logic of the axis
            LIMIT_Logic(intChoiceAxisNo) = CShort(0)
            ' Limit logic is sent on its own, with no partner value to carry along.
            B_8102_set_limit_logic(intChoiceAxisNo, LIMIT_Logic(intChoiceAxisNo))
        End If
    End Sub

    Private Sub grp_LIMIT_Logic_1_CheckedChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles grp_LIMIT_Logic_1.CheckedChanged
        If DefInstance.IsLoaded = False Then Exit Sub
        If eventSender.Checked Then
            ' set the limit logic of the axis
            LIMIT_Logic(intChoiceAxisNo) = CShort(1)
            B_8102_set_limit_logic(intChoiceAxisNo, LIMIT_Logic(intChoiceAxisNo))
        End If
    End Sub

    Private Sub grp_org_logic_0_CheckedChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles grp_org_logic_0.CheckedChanged
        If DefInstance.IsLoaded = False Then Exit Sub
        If eventSender.Checked Then
            ' set the ORG logic of the axis
            org_logic(intChoiceAxisNo) = CShort(0)
            ' Home configuration is one call taking five per-axis values. Changing ORG logic
            ' resends Home_mode, ez_logic, ez_count and ERC_Out exactly as they are stored for the
            ' current axis.
            B_8102_set_home_config(intChoiceAxisNo, Home_mode(intChoiceAxisNo), org_logic(intChoiceAxisNo), ez_logic(intChoiceAxisNo), ez_count(intChoiceAxisNo), ERC_Out(intChoiceAxisNo))
        End If
    End Sub

    Private Sub grp_org_logic_1_CheckedChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles grp_org_logic_1.CheckedChanged
        If DefInstance.IsLoaded = False Then Exit Sub
        If eventSender.Checked Then
            ' set the ORG logic of the axis
            org_logic(intChoiceAxisNo) = CShort(1)
            B_8102_set_home_config(intChoiceAxisNo, Home_mode(intChoiceAxisNo), org_logic(intChoiceAxisNo), ez_logic(intChoiceAxisNo), ez_count(intChoiceAxisNo), ERC_Out(intChoiceAxisNo))
        End If
    End Sub

    Private Sub grp_EZ_logic_0_CheckedChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles grp_EZ_logic_0.CheckedChanged
        If DefInstance.IsLoaded = False Then Exit Sub
        If eventSender.Checked Then
            ' set the EZ logic of the axis
            ez_logic(intChoiceAxisNo) = CShort(0)
            ' An EZ logic change goes through the same five-value home call, so ORG logic and the
            ' other home settings are resent unchanged.
            B_8102_set_home_config(intChoiceAxisNo, Home_mode(intChoiceAxisNo), org_logic(intChoiceAxisNo), ez_logic(intChoiceAxisNo), ez_count(intChoiceAxisNo), ERC_Out(intChoiceAxisNo))
        End If
    End Sub

    Private Sub grp_EZ_logic_1_CheckedChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles grp_EZ_logic_1.CheckedChanged
        If DefInstance.IsLoaded = False Then Exit Sub
        If eventSender.Checked Then
            ' set the EZ logic of the axis
            ez_logic(intChoiceAxisNo) = 1
            B_8102_set_home_config(intChoiceAxisNo, Home_mode(intChoiceAxisNo), org_logic(intChoiceAxisNo), ez_logic(intChoiceAxisNo), ez_count(intChoiceAxisNo), ERC_Out(intChoiceAxisNo))
        End If
    End Sub

    Private Sub grp_sd_logic_0_CheckedChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles grp_sd_logic_0.CheckedChanged
        If DefInstance.IsLoaded = False Then Exit Sub
        If eventSender.Checked Then
            ' set the SD logic of the axis
            sd_logic(intChoiceAxisNo) = CShort(0)
            ' The SD call takes logic, latch and mode together, so the stored latch and mode
            ' values are resent with the new logic.
            B_8102_set_sd(intChoiceAxisNo, sd_logic(intChoiceAxisNo), sd_latch(intChoiceAxisNo), sd_mode(intChoiceAxisNo))
        End If
    End Sub

End Class
