' Shows and edits the per-axis signal settings of a motion card on a Windows form, keeping the
' values in shared arrays indexed by intChoiceAxisNo. DisplayData copies the current axis's array
' values into radio-button pairs, radio groups, text boxes and labels. The Next_Axis and Next_Card
' handlers change the selection, then call DisplayData and DisplayCardInfo. Each CheckedChanged
' handler stores the new value for the current axis in its array, then calls a B_8174_set_*
' routine with that value and the related values the routine takes from their arrays. The arrays
' therefore have to hold the axis's current settings, or an unrelated parameter is sent with stale
' data. Option Strict Off lets the code late-bind eventSender.Checked and convert between the
' Integer arrays, Boolean Checked properties and strings.
Option Strict Off
Option Explicit On

Partial Friend Class Config74
	Inherits System.Windows.Forms.Form
	''' <summary>
	''' Reads only arrays and the selected axis and card numbers, and calls no card routine itself.
	''' Assigning Checked here raises the matching CheckedChanged handlers below, so whether those
	''' handlers write to the card during a redisplay depends on DefInstance.IsLoaded at that
	''' moment.
	''' </summary>
	Private Sub DisplayData()

        '-------------------------通用參數-------------------------------------

		
        grp_alm_logic_1.Checked = alm_logic(intChoiceAxisNo)
        ' Each two-button pair is driven from one value: the _1 button takes the number converted
        ' to Boolean and the _0 button takes its negation. For 1, _1 is checked and _0 is not; for
        ' 0 it is the reverse; any other nonzero value, such as 2, also checks _1.
        grp_alm_logic_0.Checked = Not CBool(alm_logic(intChoiceAxisNo))
		
        grp_alm_mode_1.Checked = alm_mode(intChoiceAxisNo)
        grp_alm_mode_0.Checked = Not CBool(alm_mode(intChoiceAxisNo))
		
        grp_inp_logic_1.Checked = inp_logic(intChoiceAxisNo)
        grp_inp_logic_0.Checked = Not CBool(inp_logic(intChoiceAxisNo))
		
        grp_inp_enable_1.Checked = inp_enable(intChoiceAxisNo)
        grp_inp_enable_0.Checked = Not CBool(inp_enable(intChoiceAxisNo))
		
        grp_LIMIT_Logic_1.Checked = LIMIT_Logic(intChoiceAxisNo)
        grp_LIMIT_Logic_0.Checked = Not CBool(LIMIT_Logic(intChoiceAxisNo))
		
        ' Soft_Limit_enable also decides, further down, whether the soft-limit mode group is
        ' disabled.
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
		
        grp_gpio_logic_1.Checked = gpio_logic(intChoiceAxisNo)
        grp_gpio_logic_0.Checked = Not CBool(gpio_logic(intChoiceAxisNo))
		
        ' All four buttons are cleared before one is set, so a value outside 0 to 3 leaves none of
        ' them checked rather than leaving the previous axis's choice showing.
        grp_erc_mode_0.Checked = False
        grp_erc_mode_1.Checked = False
        grp_erc_mode_2.Checked = False
        grp_erc_mode_3.Checked = False
        
        If erc_mode(intChoiceAxisNo) = 0 Then
            grp_erc_mode_0.Checked = True
        ElseIf erc_mode(intChoiceAxisNo) = 1 Then
            grp_erc_mode_1.Checked = True
        ElseIf erc_mode(intChoiceAxisNo) = 2 Then
            grp_erc_mode_2.Checked = True
        ElseIf erc_mode(intChoiceAxisNo) = 3 Then
            grp_erc_mode_3.Checked = True
        End If
		
		
        ' Cleared the same way: only a value from 0 to 6 checks a button, and for example 7 leaves
        ' all seven unchecked.
        grp_ERC_Pulse_Width_0.Checked = False
        grp_ERC_Pulse_Width_1.Checked = False
        grp_ERC_Pulse_Width_2.Checked = False
        grp_ERC_Pulse_Width_3.Checked = False
        grp_ERC_Pulse_Width_4.Checked = False
        grp_ERC_Pulse_Width_5.Checked = False
        grp_ERC_Pulse_Width_6.Checked = False
        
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

        ' Limit_mode is shown with the same Boolean pair pattern, but it is a separate array from
        ' LIMIT_Logic above.
        set_Hardware_Limit_mode_1.Checked = Limit_mode(intChoiceAxisNo)
        set_Hardware_Limit_mode_0.Checked = Not CBool(Limit_mode(intChoiceAxisNo))


        '-----------------------------------------------------------------
		'新增 8174-軟體極限啟動/停止參數
        If Soft_Limit_enable(intChoiceAxisNo) = 0 Then
            ' This method only ever sets Enabled to False; when Soft_Limit_enable is nonzero the
            ' group's Enabled state is left as it already was.
            grp_set_Soft_Limit_mode.Enabled = False
		End If
		
        ' The four sd arrays use the same pair pattern; their values are later sent together,
        ' apart from sd_enable, by the sd_logic handler.
        grp_sd_logic_1.Checked = sd_logic(intChoiceAxisNo)
        grp_sd_logic_0.Checked = Not CBool(sd_logic(intChoiceAxisNo))

        grp_sd_enable_1.Checked = sd_enable(intChoiceAxisNo)
        grp_sd_enable_0.Checked = Not CBool(sd_enable(intChoiceAxisNo))

        grp_sd_mode_1.Checked = sd_mode(intChoiceAxisNo)
        grp_sd_mode_0.Checked = Not CBool(sd_mode(intChoiceAxisNo))

        grp_sd_latch_1.Checked = sd_latch(intChoiceAxisNo)
        grp_sd_latch_0.Checked = Not CBool(sd_latch(intChoiceAxisNo))

        ' Clears the six output-mode buttons first, so only a value from 0 to 5 ends with a button
        ' checked.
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


        ' Feedback_Src follows the same pair pattern as the settings above.
        grp_Feedback_Src_1.Checked = Feedback_Src(intChoiceAxisNo)
        grp_Feedback_Src_0.Checked = Not CBool(Feedback_Src(intChoiceAxisNo))

        '-----------------------------------------------------------------
        '顯示勾選 正負極限數值 及 極限模式 8174新增
        set_soft_PLUS_Limit.Text = PLUS_Limit(intChoiceAxisNo)
        ' The limit values are converted to text implicitly, without Str, so no leading space is
        ' added here, unlike the move ratio below.
        set_soft_NEG_Limit.Text = NEG_Limit(intChoiceAxisNo)

        ' Unlike the groups above, these three buttons are not cleared first, so a value outside 0
        ' to 2 leaves whatever was checked before.
        If Soft_Limit_mode(intChoiceAxisNo) = 0 Then
            set_Soft_Limit_mode_0.Checked = True
        ElseIf Soft_Limit_mode(intChoiceAxisNo) = 1 Then
            set_Soft_Limit_mode_1.Checked = True
        ElseIf Soft_Limit_mode(intChoiceAxisNo) = 2 Then
            set_Soft_Limit_mode_2.Checked = True
        End If

        '-----------------------------------------------------------------
        '顯示勾選 引腳輸入模式（bit3-bit0）
        If PIN23(intChoiceAxisNo) = 0 Then
            ' PIN23 from 0 to 5 selects one of six Set_gpio_input buttons; these buttons are not
            ' cleared first either, so a value outside that range changes nothing.
            Set_gpio_input_0.Checked = True
        ElseIf PIN23(intChoiceAxisNo) = 1 Then
            Set_gpio_input_1.Checked = True
        ElseIf PIN23(intChoiceAxisNo) = 2 Then
            Set_gpio_input_2.Checked = True
        ElseIf PIN23(intChoiceAxisNo) = 3 Then
            Set_gpio_input_3.Checked = True
        ElseIf PIN23(intChoiceAxisNo) = 4 Then
            Set_gpio_input_4.Checked = True
        ElseIf PIN23(intChoiceAxisNo) = 5 Then
            Set_gpio_input_5.Checked = True
        End If


        ' Cleared first, so only an input mode from 0 to 3 checks a button.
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
		
        ' Str puts a leading space before a non-negative number, so a ratio of 2 appears as " 2"
        ' and -2 appears as "-2".
        txt_move_ratio.Text = Str(move_ratio(intChoiceAxisNo))
		
        ' check1_flag is 1 only between these two statements; it is 0 when this method returns.
        check1_flag = 1
        check1_flag = 0
		

        ' Because Str adds a leading space, card 0 is shown as "Card no : Card  0", with two
        ' spaces before the digit; the axis label below gets the same spacing.
        Configurate_Card_Label.Text = "Card no : Card " & Str(intChoiceCardNo)
        Configurate_Axis_Label.Text = "Axis no : Axis " & Str(intChoiceAxisNo)
	End Sub
	
    Private Sub Next_Axis_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Next_Axis.Click
        ' The selection has to change before DisplayData runs, because every control it fills is
        ' read through intChoiceAxisNo.
        NextCoiceAxisNo(CARDS_PCI_8174_Status)
        DisplayData()
        DisplayCardInfo()
		
	End Sub
	
    Private Sub Next_Card_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Next_Card.Click
        ' DisplayData uses intChoiceCardNo only for the card label; all values it shows come from
        ' arrays indexed by the axis number.
        NextChoiceCardNo(CARDS_PCI_8174_Status)
        DisplayData()
        DisplayCardInfo()
		
	End Sub
	
	
	
    ''' <summary>
    ''' This guard exits unless DefInstance.IsLoaded is True, so this handler only writes to
    ''' the card while that flag is set. Every handler below starts with the same guard.
    ''' </summary>
    Private Sub grp_alm_logic_0_CheckedChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles grp_alm_logic_0.CheckedChanged
        ' The guard sits before any array write, so while IsLoaded is False neither the array nor
        ' the card is changed.
        If Not DefInstance.IsLoaded Then
            Exit Sub
        End If
		


        ' CheckedChanged fires both when a button is checked and when it is unchecked. Switching
        ' from _1 to _0 therefore raises two events, and only the one for the newly checked button
        ' passes this test and writes.
        If eventSender.Checked Then
            alm_logic(intChoiceAxisNo) = 0
            ' B_8174_set_alm takes logic and mode together, so the stored alm_mode is sent again
            ' unchanged alongside the new logic value.
            Call B_8174_set_alm(intChoiceAxisNo, alm_logic(intChoiceAxisNo), alm_mode(intChoiceAxisNo))
        End If


    End Sub
	
    Private Sub grp_alm_logic_1_CheckedChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles grp_alm_logic_1.CheckedChanged
        If Not DefInstance.IsLoaded Then
            Exit Sub
        End If
        If eventSender.Checked Then
            alm_logic(intChoiceAxisNo) = 1
            Call B_8174_set_alm(intChoiceAxisNo, alm_logic(intChoiceAxisNo), alm_mode(intChoiceAxisNo))
        End If
		

    End Sub
	
    Private Sub grp_alm_mode_0_CheckedChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles grp_alm_mode_0.CheckedChanged
        If Not DefInstance.IsLoaded Then
            Exit Sub
        End If
        
        
        If eventSender.Checked Then
            alm_mode(intChoiceAxisNo) = 0
            ' Sends the stored alm_logic with the new mode; for example, logic 1 with mode 0 sends
            ' (axis, 1, 0).
            Call B_8174_set_alm(intChoiceAxisNo, alm_logic(intChoiceAxisNo), alm_mode(intChoiceAxisNo))
        End If
		

    End Sub
	
    Private Sub grp_alm_mode_1_CheckedChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles grp_alm_mode_1.CheckedChanged
        If Not DefInstance.IsLoaded Then
            Exit Sub
        End If
        If eventSender.Checked Then
            alm_mode(intChoiceAxisNo) = 1
            Call B_8174_set_alm(intChoiceAxisNo, alm_logic(intChoiceAxisNo), alm_mode(intChoiceAxisNo))
        End If
		

    End Sub
	
    Private Sub grp_inp_logic_0_CheckedChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles grp_inp_logic_0.CheckedChanged
        If Not DefInstance.IsLoaded Then
            Exit Sub
        End If
        If eventSender.Checked Then
            inp_logic(intChoiceAxisNo) = 0
            ' B_8174_set_inp takes enable before logic, so this sends the stored enable value
            ' followed by the new logic value.
            Call B_8174_set_inp(intChoiceAxisNo, inp_enable(intChoiceAxisNo), inp_logic(intChoiceAxisNo))
        End If
		

	End Sub
	
    Private Sub grp_inp_logic_1_CheckedChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles grp_inp_logic_1.CheckedChanged
        If Not DefInstance.IsLoaded Then
            Exit Sub
        End If
        If eventSender.Checked Then
            inp_logic(intChoiceAxisNo) = 1
            Call B_8174_set_inp(intChoiceAxisNo, inp_enable(intChoiceAxisNo), inp_logic(intChoiceAxisNo))
        End If

	End Sub
	
    Private Sub grp_inp_enable_0_CheckedChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles grp_inp_enable_0.CheckedChanged
        If Not DefInstance.IsLoaded Then
            Exit Sub
        End If
        
		If eventSender.Checked Then
            inp_enable(intChoiceAxisNo) = 0
            ' Turning enable off still sends the stored inp_logic, which keeps the logic setting
            ' on the card as it is in the array.
            Call B_8174_set_inp(intChoiceAxisNo, inp_enable(intChoiceAxisNo), inp_logic(intChoiceAxisNo))
        End If
		
	End Sub
	
    Private Sub grp_inp_enable_1_CheckedChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles grp_inp_enable_1.CheckedChanged
        If Not DefInstance.IsLoaded Then
            Exit Sub
        End If
        If eventSender.Checked Then
            inp_enable(intChoiceAxisNo) = 1
            Call B_8174_set_inp(intChoiceAxisNo, inp_enable(intChoiceAxisNo), inp_logic(intChoiceAxisNo))
        End If

	End Sub
	
    Private Sub grp_erc_logic_0_CheckedChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles grp_erc_logic_0.CheckedChanged
        If Not DefInstance.IsLoaded Then
            Exit Sub
        End If
        
        If eventSender.Checked Then
            erc_logic(intChoiceAxisNo) = 0
            ' B_8174_set_erc takes logic, pulse width and mode in that order, so all three ERC
            ' radio groups feed this one call and each resends the other two from their arrays.
            Call B_8174_set_erc(intChoiceAxisNo, erc_logic(intChoiceAxisNo), ERC_Pulse_Width(intChoiceAxisNo), erc_mode(intChoiceAxisNo))
        End If

	End Sub
	
    Private Sub grp_erc_logic_1_CheckedChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles grp_erc_logic_1.CheckedChanged
        If Not DefInstance.IsLoaded Then
            Exit Sub
        End If
        
        If eventSender.Checked Then
            erc_logic(intChoiceAxisNo) = 1
            Call B_8174_set_erc(intChoiceAxisNo, erc_logic(intChoiceAxisNo), ERC_Pulse_Width(intChoiceAxisNo), erc_mode(intChoiceAxisNo))

        End If
		
	End Sub
	
    Private Sub grp_ERC_Pulse_Width_0_CheckedChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles grp_ERC_Pulse_Width_0.CheckedChanged
        If Not DefInstance.IsLoaded Then
            Exit Sub
        End If
        
        If eventSender.Checked Then
            ERC_Pulse_Width(intChoiceAxisNo) = 0
            ' The width is passed as a literal rather than read from the array; after the line
            ' above, the two are equal.
            Call B_8174_set_erc(intChoiceAxisNo, erc_logic(intChoiceAxisNo), 0, erc_mode(intChoiceAxisNo))
        End If
		
	End Sub
	
    Private Sub grp_ERC_Pulse_Width_1_CheckedChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles grp_ERC_Pulse_Width_1.CheckedChanged
        If Not DefInstance.IsLoaded Then
            Exit Sub
        End If
        If eventSender.Checked Then
            ERC_Pulse_Width(intChoiceAxisNo) = 1
            Call B_8174_set_erc(intChoiceAxisNo, erc_logic(intChoiceAxisNo), 1, erc_mode(intChoiceAxisNo))
        End If
		
	End Sub
	
    Private Sub grp_ERC_Pulse_Width_2_CheckedChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles grp_ERC_Pulse_Width_2.CheckedChanged
        If Not DefInstance.IsLoaded Then
            Exit Sub
        End If
        If eventSender.Checked Then
            ERC_Pulse_Width(intChoiceAxisNo) = 2
            Call B_8174_set_erc(intChoiceAxisNo, erc_logic(intChoiceAxisNo), 2, erc_mode(intChoiceAxisNo))
        End If
		
	End Sub
	
    Private Sub grp_ERC_Pulse_Width_3_CheckedChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles grp_ERC_Pulse_Width_3.CheckedChanged
        If Not DefInstance.IsLoaded Then
            Exit Sub
        End If
        If eventSender.Checked Then
            ERC_Pulse_Width(intChoiceAxisNo) = 3
            Call B_8174_set_erc(intChoiceAxisNo, erc_logic(intChoiceAxisNo), 3, erc_mode(intChoiceAxisNo))
        End If
		
	End Sub
	
    Private Sub grp_ERC_Pulse_Width_4_CheckedChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles grp_ERC_Pulse_Width_4.CheckedChanged
        If Not DefInstance.IsLoaded Then
            Exit Sub
        End If
        If eventSender.Checked Then
            ERC_Pulse_Width(intChoiceAxisNo) = 4
            Call B_8174_set_erc(intChoiceAxisNo, erc_logic(intChoiceAxisNo), 4, erc_mode(intChoiceAxisNo))
        End If
		
	End Sub
	
    Private Sub grp_ERC_Pulse_Width_5_CheckedChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles grp_ERC_Pulse_Width_5.CheckedChanged
        If Not DefInstance.IsLoaded Then
            Exit Sub
        End If
        If eventSender.Checked Then
            ERC_Pulse_Width(intChoiceAxisNo) = 5
            Call B_8174_set_erc(intChoiceAxisNo, erc_logic(intChoiceAxisNo), 5, erc_mode(intChoiceAxisNo))
        End If
		
	End Sub
	
    Private Sub grp_ERC_Pulse_Width_6_CheckedChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles grp_ERC_Pulse_Width_6.CheckedChanged
        If Not DefInstance.IsLoaded Then
            Exit Sub
        End If
        If eventSender.Checked Then
            ERC_Pulse_Width(intChoiceAxisNo) = 6
            ' For example, choosing width 6 with erc_logic 1 and erc_mode 2 sends (axis, 1, 6, 2).
            Call B_8174_set_erc(intChoiceAxisNo, erc_logic(intChoiceAxisNo), 6, erc_mode(intChoiceAxisNo))
        End If
		

	End Sub
	
    Private Sub grp_erc_mode_0_CheckedChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles grp_erc_mode_0.CheckedChanged
        If Not DefInstance.IsLoaded Then
            Exit Sub
        End If
        
        If eventSender.Checked Then
            erc_mode(intChoiceAxisNo) = 0
            ' The mode handlers pass the literal mode with the stored pulse width, the reverse of
            ' the width handlers.
            Call B_8174_set_erc(intChoiceAxisNo, erc_logic(intChoiceAxisNo), ERC_Pulse_Width(intChoiceAxisNo), 0)
        End If
		

    End Sub
	
    Private Sub grp_erc_mode_1_CheckedChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles grp_erc_mode_1.CheckedChanged
        If Not DefInstance.IsLoaded Then
            Exit Sub
        End If
        If eventSender.Checked Then
            erc_mode(intChoiceAxisNo) = 1
            Call B_8174_set_erc(intChoiceAxisNo, erc_logic(intChoiceAxisNo), ERC_Pulse_Width(intChoiceAxisNo), 1)
        End If
		

    End Sub
	
    Private Sub grp_erc_mode_2_CheckedChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles grp_erc_mode_2.CheckedChanged
        If Not DefInstance.IsLoaded Then
            Exit Sub
        End If
        If eventSender.Checked Then
            erc_mode(intChoiceAxisNo) = 2
            Call B_8174_set_erc(intChoiceAxisNo, erc_logic(intChoiceAxisNo), ERC_Pulse_Width(intChoiceAxisNo), 2)
        End If
		

    End Sub
	
    Private Sub grp_erc_mode_3_CheckedChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles grp_erc_mode_3.CheckedChanged
        If Not DefInstance.IsLoaded Then
            Exit Sub
        End If
        If eventSender.Checked Then
            erc_mode(intChoiceAxisNo) = 3
            ' For example, mode 3 with logic 0 and width 4 sends (axis, 0, 4, 3).
            Call B_8174_set_erc(intChoiceAxisNo, erc_logic(intChoiceAxisNo), ERC_Pulse_Width(intChoiceAxisNo), 3)
        End If
		

    End Sub
	
    Private Sub grp_LIMIT_Logic_0_CheckedChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles grp_LIMIT_Logic_0.CheckedChanged
        If Not DefInstance.IsLoaded Then
            Exit Sub
        End If
        
        If eventSender.Checked Then
            LIMIT_Logic(intChoiceAxisNo) = 0
            ' Only the logic value is sent for the hardware limit; the Limit_mode value shown in
            ' DisplayData is not part of this call.
            Call B_8174_set_limit_logic(intChoiceAxisNo, LIMIT_Logic(intChoiceAxisNo))
        End If
		

    End Sub
	
    Private Sub grp_LIMIT_Logic_1_CheckedChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles grp_LIMIT_Logic_1.CheckedChanged
        If Not DefInstance.IsLoaded Then
            Exit Sub
        End If
        If eventSender.Checked Then
            LIMIT_Logic(intChoiceAxisNo) = 1
            Call B_8174_set_limit_logic(intChoiceAxisNo, LIMIT_Logic(intChoiceAxisNo))
        End If

    End Sub
	
    Private Sub grp_org_logic_0_CheckedChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles grp_org_logic_0.CheckedChanged
        If Not DefInstance.IsLoaded Then
            Exit Sub
        End If
        
		If eventSender.Checked Then
			org_logic(intChoiceAxisNo) = 0
            ' B_8174_set_home_config takes Home_mode, org_logic, ez_logic, ez_count and ERC_Out
            ' together. Home_mode, ez_count and ERC_Out are not shown on this form, so they are
            ' sent exactly as they are held in their arrays.
            Call B_8174_set_home_config(intChoiceAxisNo, Home_mode(intChoiceAxisNo), org_logic(intChoiceAxisNo), ez_logic(intChoiceAxisNo), ez_count(intChoiceAxisNo), ERC_Out(intChoiceAxisNo))

        End If
		
	End Sub

	Private Sub grp_org_logic_1_CheckedChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles grp_org_logic_1.CheckedChanged
        If Not DefInstance.IsLoaded Then
            Exit Sub
        End If
        
		If eventSender.Checked Then
			org_logic(intChoiceAxisNo) = 1
            Call B_8174_set_home_config(intChoiceAxisNo, Home_mode(intChoiceAxisNo), org_logic(intChoiceAxisNo), ez_logic(intChoiceAxisNo), ez_count(intChoiceAxisNo), ERC_Out(intChoiceAxisNo))

        End If
		
	End Sub
	
    Private Sub grp_EZ_logic_0_CheckedChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles grp_EZ_logic_0.CheckedChanged
        If Not DefInstance.IsLoaded Then
            Exit Sub
        End If
        
		If eventSender.Checked Then
			ez_logic(intChoiceAxisNo) = 0
            ' EZ logic goes through the same home-config call as origin logic, so changing either
            ' one resends the other from its array.
            Call B_8174_set_home_config(intChoiceAxisNo, Home_mode(intChoiceAxisNo), org_logic(intChoiceAxisNo), ez_logic(intChoiceAxisNo), ez_count(intChoiceAxisNo), ERC_Out(intChoiceAxisNo))

        End If
		
	End Sub
	
    Private Sub grp_EZ_logic_1_CheckedChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles grp_EZ_logic_1.CheckedChanged
        If Not DefInstance.IsLoaded Then
            Exit Sub
        End If
        
		If eventSender.Checked Then
			ez_logic(intChoiceAxisNo) = 1
            Call B_8174_set_home_config(intChoiceAxisNo, Home_mode(intChoiceAxisNo), org_logic(intChoiceAxisNo), ez_logic(intChoiceAxisNo), ez_count(intChoiceAxisNo), ERC_Out(intChoiceAxisNo))
        End If
		
    End Sub
	
    Private Sub grp_sd_logic_0_CheckedChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles grp_sd_logic_0.CheckedChanged
        If Not DefInstance.IsLoaded Then
            Exit Sub
        End If
		
		If eventSender.Checked Then
			sd_logic(intChoiceAxisNo) = 0
            ' B_8174_set_sd takes logic, latch and mode in that order; sd_enable is shown on the
            ' form but is not passed to this call.
            Call B_8174_set_sd(intChoiceAxisNo, sd_logic(intChoiceAxisNo), sd_latch(intChoiceAxisNo), sd_mode(intChoiceAxisNo))
        End If
		
	End Sub
End Class
