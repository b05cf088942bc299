' Handles the third and fourth axis panels of a four-panel motion form, the servo-on logic choices
' for panels B to D, and the axis selectors of all four panels. Each panel works on the card/axis
' pair in its own intChoiceCardNoN/intChoiceAxisNoN globals, and per-axis settings sit in shared
' arrays indexed by that axis number. A jog button locks its panel and the form-wide mode, save
' and close controls, then calls stratmove. The matching stop button clears the panel's move
' flags, halts the axis and unlocks the controls again. Most handlers act only once
' DefInstance.IsLoaded is True, so CheckedChanged and click events raised before loading finishes
' change nothing.
Imports NewMotionCreator.[Global]

Partial Friend Class fouraxisoperate64
    Inherits System.Windows.Forms.Form

#Region "Windows フォーム デザイナで必要です。"

#End Region

    ''' <summary>
    ''' Acts only for the button that became checked, since CheckedChanged also fires on the one
    ''' losing its check; sender.Checked is read late-bound, which needs Option Strict Off.
    ''' </summary>
    Private Sub Vel_S_Curve_3_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Vel_S_Curve_3.CheckedChanged
		If DefInstance.IsLoaded Then
			If sender.Checked Then
				Single_axis_move_profile(intChoiceAxisNo3) = 1
				' With the profile just set to 1, this test takes the Else branch, so choosing
				' S-curve enables panel 3's S acceleration and deceleration fields.
				If Single_axis_move_profile(intChoiceAxisNo3) = 0 Then
					S_Acceleration_3.Enabled = False
					S_Deceleration_3.Enabled = False
				Else
					S_Acceleration_3.Enabled = True
					S_Deceleration_3.Enabled = True
				End If
			End If
		End If
	End Sub

    ''' <summary>
    ''' Same as Vel_S_Curve_3_CheckedChanged, but for the axis and S fields of panel 4.
    ''' </summary>
    Private Sub Vel_S_Curve_4_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Vel_S_Curve_4.CheckedChanged
		If DefInstance.IsLoaded Then
			If sender.Checked Then
				Single_axis_move_profile(intChoiceAxisNo4) = 1
				If Single_axis_move_profile(intChoiceAxisNo4) = 0 Then
					S_Acceleration_4.Enabled = False
					S_Deceleration_4.Enabled = False
				Else
					S_Acceleration_4.Enabled = True
					S_Deceleration_4.Enabled = True
				End If
			End If
		End If
	End Sub

    ''' <summary>
    ''' Servo-on radio pairs. The _0 button stores logic 0 and the _1 button stores logic 1 in
    ''' SVON_logic for the axis of panel B, C or D (intChoiceAxisNo2/3/4). The stored value is then
    ''' passed straight to B_8164_set_servo, so the array and the card get the same value.
    ''' </summary>
    Private Sub grp_SVON_logic_B_0_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles grp_SVON_logic_B_0.CheckedChanged
		If DefInstance.IsLoaded Then
			If sender.Checked Then
				SVON_logic(intChoiceAxisNo2) = 0
				PCI_8164.B_8164_set_servo(intChoiceAxisNo2, SVON_logic(intChoiceAxisNo2))
			End If
		End If
	End Sub

    Private Sub grp_SVON_logic_C_0_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles grp_SVON_logic_C_0.CheckedChanged
		If DefInstance.IsLoaded Then
			If sender.Checked Then
				SVON_logic(intChoiceAxisNo3) = 0
				PCI_8164.B_8164_set_servo(intChoiceAxisNo3, SVON_logic(intChoiceAxisNo3))
			End If
		End If
	End Sub

    Private Sub grp_SVON_logic_D_0_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles grp_SVON_logic_D_0.CheckedChanged
		If DefInstance.IsLoaded Then
			If sender.Checked Then
				SVON_logic(intChoiceAxisNo4) = 0
				PCI_8164.B_8164_set_servo(intChoiceAxisNo4, SVON_logic(intChoiceAxisNo4))
			End If
		End If
	End Sub

    ''' <summary>
    ''' Same as grp_SVON_logic_B_0_CheckedChanged but with logic 1.
    ''' </summary>
    Private Sub grp_SVON_logic_B_1_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles grp_SVON_logic_B_1.CheckedChanged
		If DefInstance.IsLoaded Then
			If sender.Checked Then
				SVON_logic(intChoiceAxisNo2) = 1
				PCI_8164.B_8164_set_servo(intChoiceAxisNo2, SVON_logic(intChoiceAxisNo2))
			End If
		End If
	End Sub

    Private Sub grp_SVON_logic_C_1_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles grp_SVON_logic_C_1.CheckedChanged
		If DefInstance.IsLoaded Then
			If sender.Checked Then
				SVON_logic(intChoiceAxisNo3) = 1
				PCI_8164.B_8164_set_servo(intChoiceAxisNo3, SVON_logic(intChoiceAxisNo3))
			End If
		End If
	End Sub

    Private Sub grp_SVON_logic_D_1_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles grp_SVON_logic_D_1.CheckedChanged
		If DefInstance.IsLoaded Then
			If sender.Checked Then
				SVON_logic(intChoiceAxisNo4) = 1
				PCI_8164.B_8164_set_servo(intChoiceAxisNo4, SVON_logic(intChoiceAxisNo4))
			End If
		End If
	End Sub

    ''' <summary>
    ''' Sets the feedback position, command position, error counter and target position of panel 3's
    ''' axis to 0 in one click.
    ''' </summary>
    Private Sub Button3_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Button3.Click
        PCI_8164.B_8164_set_position(intChoiceAxisNo3, 0.0#)
        PCI_8164.B_8164_set_command(intChoiceAxisNo3, 0)
        PCI_8164.B_8164_reset_error_counter(intChoiceAxisNo3)
        PCI_8164.B_8164_reset_target_pos(intChoiceAxisNo3, 0)
	End Sub

    ''' <summary>
    ''' Same zeroing sequence as Button3_Click, for panel 4's axis.
    ''' </summary>
    Private Sub Button4_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Button4.Click
        PCI_8164.B_8164_set_position(intChoiceAxisNo4, 0.0#)
        PCI_8164.B_8164_set_command(intChoiceAxisNo4, 0)
        PCI_8164.B_8164_reset_error_counter(intChoiceAxisNo4)
        PCI_8164.B_8164_reset_target_pos(intChoiceAxisNo4, 0)
	End Sub

    ''' <summary>
    ''' Disables panel 3's selectors, its Frame10 settings and both jog buttons, plus the shared
    ''' mode, save and close controls, before the move starts. This keeps them from changing while
    ''' the axis runs. cmd_STOP_3_Click turns them back on.
    ''' </summary>
    Private Sub cmd_GO_DOWN_3_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmd_GO_DOWN_3.Click
		Next_Card_3.Enabled = False
		Next_Axis_3.Enabled = False
		Frame10.Enabled = False
		cmd_GO_UP_3.Enabled = False
		cmd_GO_DOWN_3.Enabled = False
		cbo_Operation_Mode.Enabled = False
		Save_Config.Enabled = False
		Close_Renamed.Enabled = False
		' Panel 3 is index 2, matching in_move(2) in cmd_STOP_3_Click; the second argument is 0
		' here and 1 from cmd_GO_UP_3_Click.
		stratmove(2, 0)
	End Sub

    ''' <summary>
    ''' Same lock-then-start as cmd_GO_DOWN_3_Click, for panel 4 (index 3, Frame12).
    ''' </summary>
    Private Sub cmd_GO_DOWN_4_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmd_GO_DOWN_4.Click
		Next_Card_4.Enabled = False
		Next_Axis_4.Enabled = False
		Frame12.Enabled = False
		cmd_GO_UP_4.Enabled = False
		cmd_GO_DOWN_4.Enabled = False
		cbo_Operation_Mode.Enabled = False
		Save_Config.Enabled = False
		Close_Renamed.Enabled = False
		stratmove(3, 0)
	End Sub

    Private Sub cmd_STOP_3_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmd_STOP_3.Click
		' Clears panel 3's slot in in_move and its Thread2_go flag before the axis is halted.
		in_move(2) = 0
		Thread2_go = 0
		' When B_8164_motion_done returns 14 the axis gets an emergency stop. Otherwise it gets a
		' decelerated stop using that axis's Single_axis_move_time_dec value.
		If PCI_8164.B_8164_motion_done(intChoiceAxisNo3) = 14 Then
            PCI_8164.B_8164_emg_stop(intChoiceAxisNo3)
        Else
            PCI_8164.B_8164_sd_stop(intChoiceAxisNo3, Single_axis_move_time_dec(intChoiceAxisNo3))
        End If
		Next_Card_3.Enabled = True
		' Next_Axis_3 is re-enabled only when operation mode 0 is selected; in any other mode it
		' stays disabled.
		If cbo_Operation_Mode.SelectedIndex = 0 Then
			Next_Axis_3.Enabled = True
		End If
		Frame10.Enabled = True
		cmd_GO_UP_3.Enabled = True
		cmd_GO_DOWN_3.Enabled = True
		cbo_Operation_Mode.Enabled = True
		' Save_Config and Close_Renamed are shared by all panels, so they come back only when
		' AllPanelsIdle returns True.
		If AllPanelsIdle() Then
			Save_Config.Enabled = True
			Close_Renamed.Enabled = True
		End If
	End Sub

    Private Sub cmd_STOP_4_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmd_STOP_4.Click
		' Same stop sequence as cmd_STOP_3_Click, using index 3, Thread3_go and panel 4's
		' controls.
		in_move(3) = 0
		Thread3_go = 0
        If PCI_8164.B_8164_motion_done(intChoiceAxisNo4) = 14 Then
            PCI_8164.B_8164_emg_stop(intChoiceAxisNo4)
        Else
            PCI_8164.B_8164_sd_stop(intChoiceAxisNo4, Single_axis_move_time_dec(intChoiceAxisNo4))
        End If
		Next_Card_4.Enabled = True
		If cbo_Operation_Mode.SelectedIndex = 0 Then
			Next_Axis_4.Enabled = True
		End If
		Frame12.Enabled = True
		cmd_GO_UP_4.Enabled = True
		cmd_GO_DOWN_4.Enabled = True
		cbo_Operation_Mode.Enabled = True
		If AllPanelsIdle() Then
			Save_Config.Enabled = True
			Close_Renamed.Enabled = True
		End If
	End Sub

    Private Sub cmd_GO_UP_3_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmd_GO_UP_3.Click
		Next_Card_3.Enabled = False
		Next_Axis_3.Enabled = False
		Frame10.Enabled = False
		cmd_GO_UP_3.Enabled = False
		cmd_GO_DOWN_3.Enabled = False
		cbo_Operation_Mode.Enabled = False
		Save_Config.Enabled = False
		Close_Renamed.Enabled = False
		' Same locking as cmd_GO_DOWN_3_Click; the second argument 1 marks the opposite direction
		' to 0.
		stratmove(2, 1)
	End Sub

    Private Sub cmd_GO_UP_4_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmd_GO_UP_4.Click
		Next_Card_4.Enabled = False
		Next_Axis_4.Enabled = False
		Frame12.Enabled = False
		cmd_GO_UP_4.Enabled = False
		cmd_GO_DOWN_4.Enabled = False
		cbo_Operation_Mode.Enabled = False
		Save_Config.Enabled = False
		Close_Renamed.Enabled = False
		' Panel 4 counterpart of cmd_GO_UP_3_Click, index 3.
		stratmove(3, 1)
	End Sub

    Private Sub Next_Axis_1_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Next_Axis_1.Click
        ' All four Next_Axis handlers act only while DefInstance.IsLoaded is True. At other
        ' times the click changes nothing.
        If DefInstance.IsLoaded Then
            Dim i As Integer
            i = 0
            ' para_flag stays 1 from here until DisplayData has run, and is cleared after it.
            para_flag = 1
            ' Panel 1's pair is copied into the shared intChoiceCardNo/intChoiceAxisNo.
            ' NextCoiceAxisNo and the checks below work on that shared pair, and it is copied back
            ' to panel 1 only after the loop.
            intChoiceCardNo = intChoiceCardNo1
            intChoiceAxisNo = intChoiceAxisNo1
            NextCoiceAxisNo(CARDS_PCI_8164_Status)
            ' Each of the three passes calls NextCoiceAxisNo again at most once, and only when the
            ' current pair equals panel 2's, 3's or 4's pair. Example: the first call lands on
            ' panel 2's pair, pass 1 advances and lands on panel 3's pair, pass 2 advances again,
            ' and pass 3 finds no match. So there are at most three extra calls.
            For i = 0 To 2
                If intChoiceCardNo2 = intChoiceCardNo And intChoiceAxisNo2 = intChoiceAxisNo Then																'Detect if the axis is used by other windows.
                    NextCoiceAxisNo(CARDS_PCI_8164_Status)
                ElseIf intChoiceCardNo3 = intChoiceCardNo And intChoiceAxisNo3 = intChoiceAxisNo Then							'Detect if the axis is used of other windows.
                    NextCoiceAxisNo(CARDS_PCI_8164_Status)
                ElseIf intChoiceCardNo4 = intChoiceCardNo And intChoiceAxisNo4 = intChoiceAxisNo Then							'Detect if the axis is used by other windows.
                    NextCoiceAxisNo(CARDS_PCI_8164_Status)
                End If
            Next
            intChoiceCardNo1 = intChoiceCardNo
            intChoiceAxisNo1 = intChoiceAxisNo
            ' DisplayData runs after the new pair is stored in panel 1's globals.
            DisplayData()
            para_flag = 0
        End If
    End Sub

    ''' <summary>
    ''' Same search as Next_Axis_1_Click, starting from panel 2's pair and skipping the pairs held
    ''' by panels 1, 3 and 4.
    ''' </summary>
    Private Sub Next_Axis_2_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Next_Axis_2.Click
		If DefInstance.IsLoaded Then
			Dim i As Integer
			i = 0
			para_flag = 1
            intChoiceCardNo = intChoiceCardNo2
            intChoiceAxisNo = intChoiceAxisNo2
            NextCoiceAxisNo(CARDS_PCI_8164_Status)
			For i = 0 To 2
				If intChoiceCardNo1 = intChoiceCardNo And intChoiceAxisNo1 = intChoiceAxisNo Then																'Detect if the axis is used by other windows.
                    NextCoiceAxisNo(CARDS_PCI_8164_Status)
                ElseIf intChoiceCardNo3 = intChoiceCardNo And intChoiceAxisNo3 = intChoiceAxisNo Then							'Detect if the axis is used of other windows.
                    NextCoiceAxisNo(CARDS_PCI_8164_Status)
                ElseIf intChoiceCardNo4 = intChoiceCardNo And intChoiceAxisNo4 = intChoiceAxisNo Then							'Detect if the axis is used by other windows.
                    NextCoiceAxisNo(CARDS_PCI_8164_Status)
                End If
            Next
			intChoiceCardNo2 = intChoiceCardNo
			intChoiceAxisNo2 = intChoiceAxisNo
			DisplayData()
			para_flag = 0
		End If
	End Sub

    ''' <summary>
    ''' Same search, starting from panel 3's pair and skipping the pairs held by panels 1, 2 and 4.
    ''' </summary>
    Private Sub Next_Axis_3_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Next_Axis_3.Click
		If DefInstance.IsLoaded Then
			Dim i As Integer
			para_flag = 1
            intChoiceCardNo = intChoiceCardNo3
            intChoiceAxisNo = intChoiceAxisNo3
            NextCoiceAxisNo(CARDS_PCI_8164_Status)
			For i = 0 To 2
				If intChoiceCardNo1 = intChoiceCardNo And intChoiceAxisNo1 = intChoiceAxisNo Then																'Detect if the axis is used by other windows.
                    NextCoiceAxisNo(CARDS_PCI_8164_Status)
                ElseIf intChoiceCardNo2 = intChoiceCardNo And intChoiceAxisNo2 = intChoiceAxisNo Then						'Detect if the axis is used of other windows.
                    NextCoiceAxisNo(CARDS_PCI_8164_Status)
                ElseIf intChoiceCardNo4 = intChoiceCardNo And intChoiceAxisNo4 = intChoiceAxisNo Then						'Detect if the axis is used by other windows.
                    NextCoiceAxisNo(CARDS_PCI_8164_Status)
                End If
            Next
			intChoiceCardNo3 = intChoiceCardNo
			intChoiceAxisNo3 = intChoiceAxisNo
			DisplayData()
			para_flag = 0
		End If
	End Sub

    ''' <summary>
    ''' Same search, starting from panel 4's pair and skipping the pairs held by panels 1, 2 and 3.
    ''' </summary>
    Private Sub Next_Axis_4_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Next_Axis_4.Click
		If DefInstance.IsLoaded Then
			Dim i As Integer
			para_flag = 1
            intChoiceCardNo = intChoiceCardNo4
            intChoiceAxisNo = intChoiceAxisNo4
            NextCoiceAxisNo(CARDS_PCI_8164_Status)
			For i = 0 To 2
				If intChoiceCardNo1 = intChoiceCardNo And intChoiceAxisNo1 = intChoiceAxisNo Then																'Detect if the axis is used by other windows.
                    NextCoiceAxisNo(CARDS_PCI_8164_Status)
                ElseIf intChoiceCardNo2 = intChoiceCardNo And intChoiceAxisNo2 = intChoiceAxisNo Then							'Detect if the axis is used of other windows.
                    NextCoiceAxisNo(CARDS_PCI_8164_Status)
                ElseIf intChoiceCardNo3 = intChoiceCardNo And intChoiceAxisNo3 = intChoiceAxisNo Then							'Detect if the axis is used by other windows.
                    NextCoiceAxisNo(CARDS_PCI_8164_Status)
                End If
            Next
			intChoiceCardNo4 = intChoiceCardNo
			intChoiceAxisNo4 = intChoiceAxisNo
			DisplayData()
			para_flag = 0
		End If
	End Sub

End Class
