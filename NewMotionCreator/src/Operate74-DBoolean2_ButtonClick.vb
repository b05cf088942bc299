' Starts or ends a jog of the chosen axis from the two move buttons in DBoolean2: button 1 moves
' forward and button 0 backward. A press locks the card, axis, save and close buttons and the
' parameter fields, then checks B_8174_motion_done and in_move. It then starts the move matching
' the mode selected in DBoolean1, using the per-axis settings arrays, and records the sign of
' travel in move_direction. Repeat modes only set the Thread0 flags. A release re-enables
' everything and clears in_move. DBoolean2go stays True while the handler runs, which also makes
' Timer1_Tick skip its poll.
Option Strict Off
Option Explicit On

Imports VB = Microsoft.VisualBasic
Partial Friend Class Operate74
	Inherits System.Windows.Forms.Form
	
	Private Sub DBoolean2_ButtonClick(ByVal sender As Object, ByVal e As AxBelbeLia._DDBooleanEvents_ButtonClickEvent) Handles DBoolean2.ButtonClick
        If Not DefInstance.IsLoaded Then Return
		
		Dim current_pos, target_pos As Double
		
		' DBoolean2go is a reentrancy guard: a click arriving while a previous one is still being
		' handled is ignored. Each Exit Sub below, and the end of the handler, set it back to
		' False.
		If Not DBoolean2go Then
			DBoolean2go = True
			' Only the two move buttons, 0 and 1, are handled.
			If e.buttonNo >= 2 Then
				DBoolean2go = False
				Exit Sub
			End If
			' State 0 is the release. It undoes the lockout done on press, and the recursive calls
			' from this handler and from Timer1_Tick rely on this branch to restore the controls.
			If e.state = 0 Then 'go click end.
				 'Operation on pressed and restart any button do loop in the timer1
				
				in_move = 0
				
				' Clearing in_move just above lets the next press pass the repeat-mode check.
				Next_Card.Enabled = True
				Next_Axis.Enabled = True
				Save_Config.Enabled = True
				Close_Renamed.Enabled = True
				
				DBoolean1.ControlMode = 1
				DBoolean1.BackColor = ColorTranslator.FromOle(&HFF8080)
				DBoolean1.TopColor = ColorTranslator.FromOle(&HFFC0C0)
				
				grp_Single_axis_move_repeat_mode_0.Enabled = True
				grp_Single_axis_move_repeat_mode_1.Enabled = True
				grp_Single_axis_move_profile_0.Enabled = True
				grp_Single_axis_move_profile_1.Enabled = True
				Move_Delay.Enabled = True
				Distance.Enabled = True
				Start_Velocity.Enabled = True
				S_Acceleration.Enabled = True
				S_Deceleration.Enabled = True
				
				DBoolean2go = False
				'Operation on released
                Exit Sub

			Else
				' On a press, the card, axis, save and close buttons and the parameter fields are
				' disabled before the move starts. Timer1_Tick treats a disabled Next_Card as a
				' sign that a press here is still in effect.
				Next_Card.Enabled = False
				Next_Axis.Enabled = False
				Save_Config.Enabled = False
				Close_Renamed.Enabled = False
				
				' The mode buttons are locked as well, so the mode cannot change mid-move.
				DBoolean1.ControlMode = 0
				DBoolean1.BackColor = ColorTranslator.FromOle(&HC0C0C0)
				DBoolean1.TopColor = ColorTranslator.FromOle(&HC0C0C0)
				
				grp_Single_axis_move_repeat_mode_0.Enabled = False
				grp_Single_axis_move_repeat_mode_1.Enabled = False
				grp_Single_axis_move_profile_0.Enabled = False
				grp_Single_axis_move_profile_1.Enabled = False
				Move_Delay.Enabled = False
				Distance.Enabled = False
				Start_Velocity.Enabled = False
				S_Acceleration.Enabled = False
				S_Deceleration.Enabled = False
				
			End If
			
			
			' io_sts is shared with Timer1_Tick. Here it holds the B_8174_motion_done result, and
			' only the values 0, 17 and 18 let the move proceed.
			io_sts = B_8174_motion_done(intChoiceAxisNO)
			
			If io_sts <> 0 And io_sts <> 17 And io_sts <> 18 Then
				Velocity74.DefInstance.TopMost = False
                MsgBox("Axis " & intChoiceAxisNO & " is Not Ready or In moving:" & Check_io_sts(io_sts))
				Velocity74.DefInstance.TopMost = True
				' Both move buttons are cleared so neither shows as pressed.
				DBoolean2.SetState(0, 0)
				DBoolean2.SetState(1, 0)
				DBoolean2go = False
                Exit Sub
			End If

			
			' A repeat move already marked in in_move blocks a new start until a release clears
			' it.
			If in_move <> 0 Then
				Velocity74.DefInstance.TopMost = False
				MsgBox("In repreat mode moving")
				Velocity74.DefInstance.TopMost = True
				DBoolean2go = False
				Exit Sub
			End If
			
			
			intChoiceAxisNOa = intChoiceAxisNO
			
			' Button 1 is forward: it uses position abs1, the relative distance as stored, and
			' positive speeds. The backward branch mirrors it with abs2 and negated values.
			If e.buttonNo = 1 Then
				
				' Mode buttons are tested from 4 down to 0, so if more than one state were set,
				' the highest-numbered one would win.
				If DBoolean1.GetState(4) = 1 Then
					If Single_axis_move_repeat_mode(intChoiceAxisNO) = 0 Then
						' Profile 0 uses the ta/tr/tv calls; any other profile uses the sa/sr/sv
						' calls, which take the extra s_vsacc and s_vsdec values.
						If Single_axis_move_profile(intChoiceAxisNO) = 0 Then

							B_8174_start_ta_move(intChoiceAxisNO, Single_axis_move_position_abs1(intChoiceAxisNO), Single_axis_move_speed_min(intChoiceAxisNO), Single_axis_move_speed_max(intChoiceAxisNO), Single_axis_move_time_acc(intChoiceAxisNO), Single_axis_move_time_dec(intChoiceAxisNO))
							' Direction is read back after the start: a target above the current
							' position gives 1, otherwise -1, so a move to the current spot also
							' records -1.
							B_8174_get_target_pos(intChoiceAxisNO, target_pos)
							B_8174_get_position(intChoiceAxisNO, current_pos)
							If target_pos > current_pos Then
								move_direction(intChoiceAxisNO) = 1
							Else
								move_direction(intChoiceAxisNO) = -1
							End If
							
						Else
							B_8174_start_sa_move(intChoiceAxisNO, Single_axis_move_position_abs1(intChoiceAxisNO), Single_axis_move_speed_min(intChoiceAxisNO), Single_axis_move_speed_max(intChoiceAxisNO), Single_axis_move_time_acc(intChoiceAxisNO), Single_axis_move_time_dec(intChoiceAxisNO), Single_axis_move_s_vsacc(intChoiceAxisNO), Single_axis_move_s_vsdec(intChoiceAxisNO))
							B_8174_get_target_pos(intChoiceAxisNO, target_pos)
							B_8174_get_position(intChoiceAxisNO, current_pos)
							If target_pos > current_pos Then
								move_direction(intChoiceAxisNO) = 1
							Else
								move_direction(intChoiceAxisNO) = -1
							End If
							
						End If
					Else 'repeat move
						 'start repeat move
						
						in_move = 0
						' Repeat mode starts no motion here. It raises Thread0_go, passes the
						' button number in Thread0_plus, and sets intSelectedIndexa to 0 for the
						' absolute mode (1 for the relative mode), leaving the move to code that
						' reads these flags.
						Thread0_go = 1
						Thread0_plus = e.buttonNo
						
						intSelectedIndexa = 0
						in_move = 1
						
					End If
				ElseIf DBoolean1.GetState(3) = 1 Then
					If Single_axis_move_repeat_mode(intChoiceAxisNO) = 0 Then 'single axis move
						If Single_axis_move_profile(intChoiceAxisNO) = 0 Then
							B_8174_start_tr_move(intChoiceAxisNO, Single_axis_move_position_rel(intChoiceAxisNO), Single_axis_move_speed_min(intChoiceAxisNO), Single_axis_move_speed_max(intChoiceAxisNO), Single_axis_move_time_acc(intChoiceAxisNO), Single_axis_move_time_dec(intChoiceAxisNO))
							' The forward relative move passes the distance as stored, so its sign
							' sets direction: 1000 gives 1, while 0 or a negative value gives -1.
							If Single_axis_move_position_rel(intChoiceAxisNO) > 0 Then
								move_direction(intChoiceAxisNO) = 1
							Else
								move_direction(intChoiceAxisNO) = -1
							End If
						Else
							B_8174_start_sr_move(intChoiceAxisNO, Single_axis_move_position_rel(intChoiceAxisNO), Single_axis_move_speed_min(intChoiceAxisNO), Single_axis_move_speed_max(intChoiceAxisNO), Single_axis_move_time_acc(intChoiceAxisNO), Single_axis_move_time_dec(intChoiceAxisNO), Single_axis_move_s_vsacc(intChoiceAxisNO), Single_axis_move_s_vsdec(intChoiceAxisNO))
							If Single_axis_move_position_rel(intChoiceAxisNO) > 0 Then
								move_direction(intChoiceAxisNO) = 1
							Else
								move_direction(intChoiceAxisNO) = -1
							End If
						End If
					Else 'repeat move
						
						in_move = 0
						Thread0_go = 1
						Thread0_plus = e.buttonNo
						
						intSelectedIndexa = 1
						in_move = 1
						
					End If
				ElseIf DBoolean1.GetState(2) = 1 Then
					
					If Single_axis_move_profile(intChoiceAxisNO) = 0 Then
						' Velocity mode has no repeat branch; the forward call takes the speeds as
						' stored and always records direction 1.
						B_8174_tv_move(intChoiceAxisNO, Single_axis_move_speed_min(intChoiceAxisNO), Single_axis_move_speed_max(intChoiceAxisNO), Single_axis_move_time_acc(intChoiceAxisNO))
						move_direction(intChoiceAxisNO) = 1
					Else
						B_8174_sv_move(intChoiceAxisNO, Single_axis_move_speed_min(intChoiceAxisNO), Single_axis_move_speed_max(intChoiceAxisNO), Single_axis_move_time_acc(intChoiceAxisNO), Single_axis_move_s_vsacc(intChoiceAxisNO))
						move_direction(intChoiceAxisNO) = 1
					End If
					
				ElseIf DBoolean1.GetState(1) = 1 Then
					' Pulser mode uses only speed_max and records direction 0 for both buttons.
					B_8174_pulser_vmove(intChoiceAxisNO, Single_axis_move_speed_max(intChoiceAxisNO))
					move_direction(intChoiceAxisNO) = 0
				ElseIf DBoolean1.GetState(0) = 1 Then
					' With Check1 unchecked, B_8174_home_move runs with the signed speed_max. With
					' it checked, B_8174_home_search runs with the absolute speed and an offset
					' parsed from Text3 of HomeMove74, where non-numeric text makes CDbl throw.
					If Check1.CheckState = 0 Then
						B_8174_home_move(intChoiceAxisNO, Single_axis_move_speed_min(intChoiceAxisNO), Single_axis_move_speed_max(intChoiceAxisNO), Single_axis_move_time_acc(intChoiceAxisNO))
					Else
						B_8174_home_search(intChoiceAxisNO, Single_axis_move_speed_min(intChoiceAxisNO), Math.Abs(Single_axis_move_speed_max(intChoiceAxisNO)), Single_axis_move_time_acc(intChoiceAxisNO), CDbl(HomeMove74.DefInstance.Text3.Text))
					End If
					
					' Forward home direction follows the sign of speed_max, so -200 gives -1, even
					' when the search itself used the absolute speed.
					If Single_axis_move_speed_max(intChoiceAxisNO) > 0 Then
						move_direction(intChoiceAxisNO) = 1
					Else
						move_direction(intChoiceAxisNO) = -1
					End If
					
				Else
					' No mode button is set. After the message, both move buttons are cleared and
					' the handler calls itself with state 0. Because DBoolean2go was just reset,
					' that call runs the release branch and re-enables the controls.
					Velocity74.DefInstance.TopMost = False
					MsgBox("Press 'Operation Mode' Button First")
					Velocity74.DefInstance.TopMost = True
					DBoolean2.SetState(0, 0)
					DBoolean2.SetState(1, 0)
					DBoolean2go = False
					DBoolean2_ButtonClick(DBoolean2, New AxBelbeLia._DDBooleanEvents_ButtonClickEvent(e.buttonNo, 0))
				End If
				
				
			Else 'backward
				
				' Backward press: same mode order as forward, using abs2 for the absolute mode.
				If DBoolean1.GetState(4) = 1 Then
					
					If Single_axis_move_repeat_mode(intChoiceAxisNO) = 0 Then
						If Single_axis_move_profile(intChoiceAxisNO) = 0 Then
							
							B_8174_start_ta_move(intChoiceAxisNO, Single_axis_move_position_abs2(intChoiceAxisNO), Single_axis_move_speed_min(intChoiceAxisNO), Single_axis_move_speed_max(intChoiceAxisNO), Single_axis_move_time_acc(intChoiceAxisNO), Single_axis_move_time_dec(intChoiceAxisNO))
							B_8174_get_target_pos(intChoiceAxisNO, target_pos)
							B_8174_get_position(intChoiceAxisNO, current_pos)
							If target_pos > current_pos Then
								move_direction(intChoiceAxisNO) = 1
							Else
								move_direction(intChoiceAxisNO) = -1
							End If
						Else
							
							B_8174_start_sa_move(intChoiceAxisNO, Single_axis_move_position_abs2(intChoiceAxisNO), Single_axis_move_speed_min(intChoiceAxisNO), Single_axis_move_speed_max(intChoiceAxisNO), Single_axis_move_time_acc(intChoiceAxisNO), Single_axis_move_time_dec(intChoiceAxisNO), Single_axis_move_s_vsacc(intChoiceAxisNO), Single_axis_move_s_vsdec(intChoiceAxisNO))
							B_8174_get_target_pos(intChoiceAxisNO, target_pos)
							B_8174_get_position(intChoiceAxisNO, current_pos)
							If target_pos > current_pos Then
								move_direction(intChoiceAxisNO) = 1
							Else
								move_direction(intChoiceAxisNO) = -1
							End If
							
						End If
					Else 'repeat move
						'start repeat move
						'X repeat with position mode
						
						in_move = 0
						Thread0_go = 1
						Thread0_plus = e.buttonNo
						
						intSelectedIndexa = 0
						in_move = 1
						
					End If
				ElseIf DBoolean1.GetState(3) = 1 Then
					If Single_axis_move_repeat_mode(intChoiceAxisNO) = 0 Then
						If Single_axis_move_profile(intChoiceAxisNO) = 0 Then
							
							' The stored distance is negated, so 1000 moves -1000 with direction
							' -1, and a stored -1000 moves +1000 with direction 1.
							B_8174_start_tr_move(intChoiceAxisNO, -1 * Single_axis_move_position_rel(intChoiceAxisNO), Single_axis_move_speed_min(intChoiceAxisNO), Single_axis_move_speed_max(intChoiceAxisNO), Single_axis_move_time_acc(intChoiceAxisNO), Single_axis_move_time_dec(intChoiceAxisNO))
							If Single_axis_move_position_rel(intChoiceAxisNO) > 0 Then
								move_direction(intChoiceAxisNO) = -1
							Else
								move_direction(intChoiceAxisNO) = 1
							End If
						Else
							
							B_8174_start_sr_move(intChoiceAxisNO, -1 * Single_axis_move_position_rel(intChoiceAxisNO), Single_axis_move_speed_min(intChoiceAxisNO), Single_axis_move_speed_max(intChoiceAxisNO), Single_axis_move_time_acc(intChoiceAxisNO), Single_axis_move_time_dec(intChoiceAxisNO), Single_axis_move_s_vsacc(intChoiceAxisNO), Single_axis_move_s_vsdec(intChoiceAxisNO))
							If Single_axis_move_position_rel(intChoiceAxisNO) > 0 Then
								move_direction(intChoiceAxisNO) = -1
							Else
								move_direction(intChoiceAxisNO) = 1
							End If
						End If
					Else 'repeat move
						
						in_move = 0
						Thread0_go = 1 'start thread0
						Thread0_plus = e.buttonNo
						
						intSelectedIndexa = 1
						in_move = 1
						
					End If
				ElseIf DBoolean1.GetState(2) = 1 Then
					
					If Single_axis_move_profile(intChoiceAxisNO) = 0 Then
						' Both speeds are negated: min 100 and max 500 are sent as -100 and -500.
						B_8174_tv_move(intChoiceAxisNO, -1 * Single_axis_move_speed_min(intChoiceAxisNO), -1 * Single_axis_move_speed_max(intChoiceAxisNO), Single_axis_move_time_acc(intChoiceAxisNO))
						move_direction(intChoiceAxisNO) = -1
					Else
						B_8174_sv_move(intChoiceAxisNO, -1 * Single_axis_move_speed_min(intChoiceAxisNO), -1 * Single_axis_move_speed_max(intChoiceAxisNO), Single_axis_move_time_acc(intChoiceAxisNO), Single_axis_move_s_vsacc(intChoiceAxisNO))
						move_direction(intChoiceAxisNO) = -1
					End If
					
				ElseIf DBoolean1.GetState(1) = 1 Then
					B_8174_pulser_vmove(intChoiceAxisNO, Single_axis_move_speed_max(intChoiceAxisNO))
					move_direction(intChoiceAxisNO) = 0
				ElseIf DBoolean1.GetState(0) = 1 Then
					If Check1.CheckState = 0 Then
						B_8174_home_move(intChoiceAxisNO, Single_axis_move_speed_min(intChoiceAxisNO), Single_axis_move_speed_max(intChoiceAxisNO), Single_axis_move_time_acc(intChoiceAxisNO))
					Else
						' Backward home search always passes a negative speed, -Abs(speed_max).
						B_8174_home_search(intChoiceAxisNO, Single_axis_move_speed_min(intChoiceAxisNO), -Math.Abs(Single_axis_move_speed_max(intChoiceAxisNO)), Single_axis_move_time_acc(intChoiceAxisNO), CDbl(HomeMove74.DefInstance.Text3.Text))
					End If
					
					' Backward home direction is 1 only for home_move with a positive speed_max;
					' every home search records -1, matching its negative speed.
					If Check1.CheckState = 0 AndAlso Single_axis_move_speed_max(intChoiceAxisNO) > 0 Then
						move_direction(intChoiceAxisNO) = 1
					Else
						move_direction(intChoiceAxisNO) = -1
					End If
					
				Else
					Velocity74.DefInstance.TopMost = False
					MsgBox("Press 'Operation Mode' Button First")
					Velocity74.DefInstance.TopMost = True
					DBoolean2.SetState(0, 0)
					DBoolean2.SetState(1, 0)
					DBoolean2go = False
					DBoolean2_ButtonClick(DBoolean2, New AxBelbeLia._DDBooleanEvents_ButtonClickEvent(e.buttonNo, 0))

				End If
				
			End If
			
			' Reset after a completed press so later clicks and Timer1_Tick polls run again.
			DBoolean2go = False
			
			
		End If
		
	End Sub
End Class
