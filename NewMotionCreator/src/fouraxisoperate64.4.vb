' Starts motion on the PCI-8164 card from a four-panel operating form. It either moves one axis
' chosen by panel Index, or moves the axes of panels 1 and 2 together on one card. The panel's
' mode combo box selects an absolute or relative move. The plus argument selects between the two
' absolute targets, or between the two signs of the relative distance. After each direct start,
' move_direction records a +1 or -1 sign per axis number. For a single axis in repeat mode, no
' move is started here; the ThreadN_go and ThreadN_plus fields are set for that panel instead.
Option Strict Off
Option Explicit On
Imports VB = Microsoft.VisualBasic
Partial Friend Class fouraxisoperate64
	Inherits System.Windows.Forms.Form
	
	''' <summary>
	''' Index picks the panel: 0, 1 and 2 map to panels 1 to 3, and every other value falls to panel
	''' 4. It is still used directly as the subscript of intChoiceAxisNoa, intSelectedIndexa and
	''' in_move, so those arrays must cover it. plus = 1 picks the first side, and any other value
	''' picks the second. Neither ByRef argument is assigned here.
	''' </summary>
	Sub stratmove(ByRef Index As Integer, ByRef plus As Integer)
		
		' These locals receive values from B_8164_get_target_pos and B_8164_get_position. They are
		' only compared to each other to derive the sign of an absolute move.
		Dim targetPosition As Double
		Dim currentPosition As Double
		Dim intSelectedIndex As Integer
		
		' Operation mode 0 moves one axis per panel. Mode 1 moves the panel 1 and panel 2 axes as
		' a pair. Any other SelectedIndex, including -1 with nothing selected, falls through both
		' branches and does nothing.
		If cbo_Operation_Mode.SelectedIndex = 0 Then
			
			' The panel's axis number and mode selection are cached in per-panel arrays at Index.
			' Everything below in this branch reads them through those arrays.
			If Index = 0 Then
				intChoiceAxisNoa(Index) = intChoiceAxisNo1
				intSelectedIndexa(Index) = cbo_Operation_Mode_1.SelectedIndex
			ElseIf Index = 1 Then 
				intChoiceAxisNoa(Index) = intChoiceAxisNo2
				intSelectedIndexa(Index) = cbo_Operation_Mode_2.SelectedIndex
				
			ElseIf Index = 2 Then 
				intChoiceAxisNoa(Index) = intChoiceAxisNo3
				intSelectedIndexa(Index) = cbo_Operation_Mode_3.SelectedIndex
			Else
				intChoiceAxisNoa(Index) = intChoiceAxisNo4
				intSelectedIndexa(Index) = cbo_Operation_Mode_4.SelectedIndex
			End If
			
			' Any nonzero result from B_8164_motion_done is treated as busy, and the routine
			' leaves before anything is changed.
			If PCI_8164.B_8164_motion_done(CShort(intChoiceAxisNoa(Index))) <> 0 Then
				MsgBox("Axis is Not Ready or In moving")
				Exit Sub
			End If
			
			' A nonzero in_move(Index) means this panel has a repeat run active, so a second start
			' is refused even if the axis itself reports done.
			If in_move(Index) <> 0 Then
				MsgBox("In repreat mode moving")
				Exit Sub
			End If
			
			' When plus = 1, absolute moves go to position_abs1 and relative moves use
			' position_rel unchanged. The Else branch uses position_abs2 and the negated distance.
			If plus = 1 Then
				
				' Panel mode 0 is an absolute move and mode 1 is a relative move. Any other
				' selection starts nothing.
				If intSelectedIndexa(Index) = 0 Then
					
					' A repeat-mode value of 0 means one direct move. Any other value takes the
					' hand-off branch below.
					If Single_axis_move_repeat_mode(intChoiceAxisNoa(Index)) = 0 Then
						
						' Profile 0 calls B_8164_start_ta_move with min/max speed and accel/decel
						' times. Other values call B_8164_start_sa_move, which also takes the
						' s_vsacc and s_vsdec values for that axis.
						If Single_axis_move_profile(intChoiceAxisNoa(Index)) = 0 Then
							
							' All motion parameters are indexed by the axis number, not by the
							' panel. Two panels bound to the same axis therefore share one
							' parameter set.
							PCI_8164.B_8164_start_ta_move(CShort(intChoiceAxisNoa(Index)), Single_axis_move_position_abs1(intChoiceAxisNoa(Index)), Single_axis_move_speed_min(intChoiceAxisNoa(Index)), Single_axis_move_speed_max(intChoiceAxisNoa(Index)), Single_axis_move_time_acc(intChoiceAxisNoa(Index)), Single_axis_move_time_dec(intChoiceAxisNoa(Index)))
							
							' The target is read back after the start. For example, if the target
							' is 1000 and the current position is 200, the direction becomes +1.
							' If the target equals the current position, it becomes -1.
							PCI_8164.B_8164_get_target_pos(CShort(intChoiceAxisNoa(Index)), targetPosition)
							PCI_8164.B_8164_get_position(CShort(intChoiceAxisNoa(Index)), currentPosition)
							
							If targetPosition > currentPosition Then
								move_direction(intChoiceAxisNoa(Index)) = 1
							Else
								move_direction(intChoiceAxisNoa(Index)) = - 1
							End If
							
						Else
							' This is the same absolute move to position_abs1 with the extra
							' s_vsacc and s_vsdec arguments. The direction is derived the same way
							' afterwards.
							PCI_8164.B_8164_start_sa_move(CShort(intChoiceAxisNoa(Index)), Single_axis_move_position_abs1(intChoiceAxisNoa(Index)), Single_axis_move_speed_min(intChoiceAxisNoa(Index)), Single_axis_move_speed_max(intChoiceAxisNoa(Index)), Single_axis_move_time_acc(intChoiceAxisNoa(Index)), Single_axis_move_time_dec(intChoiceAxisNoa(Index)), Single_axis_move_s_vsacc(intChoiceAxisNoa(Index)), Single_axis_move_s_vsdec(intChoiceAxisNoa(Index)))
							
							PCI_8164.B_8164_get_target_pos(CShort(intChoiceAxisNoa(Index)), targetPosition)
							PCI_8164.B_8164_get_position(CShort(intChoiceAxisNoa(Index)), currentPosition)
							
							If targetPosition > currentPosition Then
								move_direction(intChoiceAxisNoa(Index)) = 1
							Else
								move_direction(intChoiceAxisNoa(Index)) = - 1
							End If
							
						End If
						
					Else
						' Repeat mode starts no move here. The panel's go flag is raised and its
						' plus value is copied, so that the side chosen by this call is kept with
						' the flag.
						in_move(Index) = 0
						
						If Index = 0 Then
							Thread0_go = 1
							Thread0_plus = plus
						ElseIf Index = 1 Then 
							Thread1_go = 1
							Thread1_plus = plus
						ElseIf Index = 2 Then 
							Thread2_go = 1
							Thread2_plus = plus
						Else
							Thread3_go = 1
							Thread3_plus = plus
						End If
						' Setting in_move(Index) to 1 makes the check above reject later calls for
						' this panel while that value stays nonzero.
						in_move(Index) = 1
					End If
					
				ElseIf intSelectedIndexa(Index) = 1 Then 
					
					' In relative mode the repeat-mode test works as in absolute mode: 0 starts
					' one move now, and anything else raises the panel's flags.
					If Single_axis_move_repeat_mode(intChoiceAxisNoa(Index)) = 0 Then
						
						If Single_axis_move_profile(intChoiceAxisNoa(Index)) = 0 Then
							
							' position_rel is passed as the signed distance, and the direction
							' comes from its sign rather than from a position read-back.
							PCI_8164.B_8164_start_tr_move(CShort(intChoiceAxisNoa(Index)), Single_axis_move_position_rel(intChoiceAxisNoa(Index)), Single_axis_move_speed_min(intChoiceAxisNoa(Index)), Single_axis_move_speed_max(intChoiceAxisNoa(Index)), Single_axis_move_time_acc(intChoiceAxisNoa(Index)), Single_axis_move_time_dec(intChoiceAxisNoa(Index)))
							
							
							' A distance of 500 gives +1. A distance of -500, or exactly 0, gives
							' -1.
							If Single_axis_move_position_rel(intChoiceAxisNoa(Index)) > 0 Then
								move_direction(intChoiceAxisNoa(Index)) = 1
							Else
								move_direction(intChoiceAxisNoa(Index)) = - 1
							End If
							
						Else
							PCI_8164.B_8164_start_sr_move(CShort(intChoiceAxisNoa(Index)), Single_axis_move_position_rel(intChoiceAxisNoa(Index)), Single_axis_move_speed_min(intChoiceAxisNoa(Index)), Single_axis_move_speed_max(intChoiceAxisNoa(Index)), Single_axis_move_time_acc(intChoiceAxisNoa(Index)), Single_axis_move_time_dec(intChoiceAxisNoa(Index)), Single_axis_move_s_vsacc(intChoiceAxisNoa(Index)), Single_axis_move_s_vsdec(intChoiceAxisNoa(Index)))
							
							If Single_axis_move_position_rel(intChoiceAxisNoa(Index)) > 0 Then
								move_direction(intChoiceAxisNoa(Index)) = 1
							Else
								move_direction(intChoiceAxisNoa(Index)) = - 1
							End If
							
						End If
						
					Else
						' This is the same repeat hand-off as in the absolute case. plus = 1 is
						' recorded for the panel.
						in_move(Index) = 0
						
						If Index = 0 Then
							Thread0_go = 1
							Thread0_plus = plus
						ElseIf Index = 1 Then 
							Thread1_go = 1
							Thread1_plus = plus
						ElseIf Index = 2 Then 
							Thread2_go = 1
							Thread2_plus = plus
						Else
							Thread3_go = 1
							Thread3_plus = plus
						End If
						in_move(Index) = 1
					End If
					
				End If
				
			Else
				
				' This is the second side. Absolute moves target position_abs2 instead of
				' position_abs1, and relative moves run the distance with its sign flipped.
				If intSelectedIndexa(Index) = 0 Then
					
					If Single_axis_move_repeat_mode(intChoiceAxisNoa(Index)) = 0 Then
						
						If Single_axis_move_profile(intChoiceAxisNoa(Index)) = 0 Then
							
							' The direction is again derived from the read-back target against the
							' current position, now for position_abs2.
							PCI_8164.B_8164_start_ta_move(CShort(intChoiceAxisNoa(Index)), Single_axis_move_position_abs2(intChoiceAxisNoa(Index)), Single_axis_move_speed_min(intChoiceAxisNoa(Index)), Single_axis_move_speed_max(intChoiceAxisNoa(Index)), Single_axis_move_time_acc(intChoiceAxisNoa(Index)), Single_axis_move_time_dec(intChoiceAxisNoa(Index)))
							
							PCI_8164.B_8164_get_target_pos(CShort(intChoiceAxisNoa(Index)), targetPosition)
							PCI_8164.B_8164_get_position(CShort(intChoiceAxisNoa(Index)), currentPosition)
							
							If targetPosition > currentPosition Then
								move_direction(intChoiceAxisNoa(Index)) = 1
							Else
								move_direction(intChoiceAxisNoa(Index)) = - 1
							End If
							
						Else
							PCI_8164.B_8164_start_sa_move(CShort(intChoiceAxisNoa(Index)), Single_axis_move_position_abs2(intChoiceAxisNoa(Index)), Single_axis_move_speed_min(intChoiceAxisNoa(Index)), Single_axis_move_speed_max(intChoiceAxisNoa(Index)), Single_axis_move_time_acc(intChoiceAxisNoa(Index)), Single_axis_move_time_dec(intChoiceAxisNoa(Index)), Single_axis_move_s_vsacc(intChoiceAxisNoa(Index)), Single_axis_move_s_vsdec(intChoiceAxisNoa(Index)))
							
							PCI_8164.B_8164_get_target_pos(CShort(intChoiceAxisNoa(Index)), targetPosition)
							PCI_8164.B_8164_get_position(CShort(intChoiceAxisNoa(Index)), currentPosition)
							If targetPosition > currentPosition Then
								move_direction(intChoiceAxisNoa(Index)) = 1
							Else
								move_direction(intChoiceAxisNoa(Index)) = - 1
							End If
							
						End If
						
					Else
						' This is the repeat hand-off with the plus value of this call, which is
						' not 1, stored for the panel.
						in_move(Index) = 0
						
						If Index = 0 Then
							Thread0_go = 1
							Thread0_plus = plus
						ElseIf Index = 1 Then 
							Thread1_go = 1
							Thread1_plus = plus
						ElseIf Index = 2 Then 
							Thread2_go = 1
							Thread2_plus = plus
						Else
							Thread3_go = 1
							Thread3_plus = plus
						End If
						in_move(Index) = 1
					End If
					
				ElseIf intSelectedIndexa(Index) = 1 Then 
					
					' The relative move on this side sends -1 times position_rel.
					If Single_axis_move_repeat_mode(intChoiceAxisNoa(Index)) = 0 Then
						
						If Single_axis_move_profile(intChoiceAxisNoa(Index)) = 0 Then
							
							' With position_rel = 500, the distance sent is -500.
							PCI_8164.B_8164_start_tr_move(CShort(intChoiceAxisNoa(Index)), - 1 * Single_axis_move_position_rel(intChoiceAxisNoa(Index)), Single_axis_move_speed_min(intChoiceAxisNoa(Index)), Single_axis_move_speed_max(intChoiceAxisNoa(Index)), Single_axis_move_time_acc(intChoiceAxisNoa(Index)), Single_axis_move_time_dec(intChoiceAxisNoa(Index)))
							
							' Because the distance was negated, the sign logic is inverted. A
							' stored 500 gives -1. A stored 0 is sent as 0 and gives +1, unlike
							' the plus = 1 side, where 0 gives -1.
							If Single_axis_move_position_rel(intChoiceAxisNoa(Index)) > 0 Then
								move_direction(intChoiceAxisNoa(Index)) = - 1
							Else
								move_direction(intChoiceAxisNoa(Index)) = 1
							End If
							
						Else
							' This is the negated relative move with the s_vsacc and s_vsdec
							' arguments. It uses the same inverted direction rule as above.
							PCI_8164.B_8164_start_sr_move(CShort(intChoiceAxisNoa(Index)), - 1 * Single_axis_move_position_rel(intChoiceAxisNoa(Index)), Single_axis_move_speed_min(intChoiceAxisNoa(Index)), Single_axis_move_speed_max(intChoiceAxisNoa(Index)), Single_axis_move_time_acc(intChoiceAxisNoa(Index)), Single_axis_move_time_dec(intChoiceAxisNoa(Index)), Single_axis_move_s_vsacc(intChoiceAxisNoa(Index)), Single_axis_move_s_vsdec(intChoiceAxisNoa(Index)))
							If Single_axis_move_position_rel(intChoiceAxisNoa(Index)) > 0 Then
								move_direction(intChoiceAxisNoa(Index)) = - 1
							Else
								move_direction(intChoiceAxisNoa(Index)) = 1
							End If
							
						End If
						
					Else
						in_move(Index) = 0
						
						If Index = 0 Then
							Thread0_go = 1
							Thread0_plus = plus
						ElseIf Index = 1 Then 
							Thread1_go = 1
							Thread1_plus = plus
						ElseIf Index = 2 Then 
							Thread2_go = 1
							Thread2_plus = plus
						Else
							Thread3_go = 1
							Thread3_plus = plus
						End If
						in_move(Index) = 1
					End If
					
				End If
			End If
			
			
		ElseIf cbo_Operation_Mode.SelectedIndex = 1 Then 
			
			' In paired mode, both the panel 1 and panel 2 axes must report done before anything
			' starts. The message names the first axis that is busy.
			If PCI_8164.B_8164_motion_done(CShort(intChoiceAxisNo1)) <> 0 Then
				MsgBox("Axis" & intChoiceAxisNo1 & " is Not Ready or In moving")
				Exit Sub
			End If
			
			If PCI_8164.B_8164_motion_done(CShort(intChoiceAxisNo2)) <> 0 Then
				MsgBox("Axis" & intChoiceAxisNo2 & " is Not Ready or In moving")
				Exit Sub
			End If
			
			' Only in_move at the given Index is checked here. This branch never sets in_move and
			' never uses the repeat-mode values.
			If in_move(Index) <> 0 Then
				MsgBox("In repreat mode moving")
				Exit Sub
			End If
			
			' The card number and the axis used for speed, time and profile parameters all come
			' from panel 1. The pair move uses panel 1's accel/decel settings for both axes.
			' intChoiceCardNo and intChoiceAxisNo are form fields that this assignment overwrites.
			intChoiceCardNo = intChoiceCardNo1
			intChoiceAxisNo = intChoiceAxisNo1
			intSelectedIndex = cbo_Operation_Mode_1.SelectedIndex
			
			' As in single-axis mode, plus = 1 picks position_abs1 or the positive relative
			' distances, and other values pick position_abs2 or the negated distances.
			If plus = 1 Then
				
				' The absolute or relative choice is taken from the panel 1 combo box, which
				' governs both axes.
				If intSelectedIndex = 0 Then
					
					' The profile of panel 1's axis selects the call without or with the s_vsacc
					' and s_vsdec arguments for the pair.
					If Single_axis_move_profile(intChoiceAxisNo) = 0 Then
						
						' The two targets are each looked up by their own axis number, while the
						' speed and time values are shared from intChoiceAxisNo.
						PCI_8164.B_8164_start_ta_move_xy(CShort(intChoiceCardNo), Single_axis_move_position_abs1(intChoiceAxisNo1), Single_axis_move_position_abs1(intChoiceAxisNo2), Single_axis_move_speed_min(intChoiceAxisNo), Single_axis_move_speed_max(intChoiceAxisNo), Single_axis_move_time_acc(intChoiceAxisNo), Single_axis_move_time_dec(intChoiceAxisNo))
						
						' The direction is derived separately for each axis from its own read-back
						' target. The two axes can therefore get opposite signs.
						PCI_8164.B_8164_get_target_pos(CShort(intChoiceAxisNo1), targetPosition)
						PCI_8164.B_8164_get_position(CShort(intChoiceAxisNo1), currentPosition)
						If targetPosition > currentPosition Then
							move_direction(intChoiceAxisNo1) = 1
						Else
							move_direction(intChoiceAxisNo1) = - 1
						End If
						
						' The same target and position locals are reused for the second axis. They
						' are overwritten here after the first axis's sign is stored.
						PCI_8164.B_8164_get_target_pos(CShort(intChoiceAxisNo2), targetPosition)
						PCI_8164.B_8164_get_position(CShort(intChoiceAxisNo2), currentPosition)
						If targetPosition > currentPosition Then
							move_direction(intChoiceAxisNo2) = 1
						Else
							move_direction(intChoiceAxisNo2) = - 1
						End If
						
					Else
						' This is the pair absolute move to position_abs1 with panel 1's s_vsacc
						' and s_vsdec values.
						PCI_8164.B_8164_start_sa_move_xy(CShort(intChoiceCardNo), Single_axis_move_position_abs1(intChoiceAxisNo1), Single_axis_move_position_abs1(intChoiceAxisNo2), Single_axis_move_speed_min(intChoiceAxisNo), Single_axis_move_speed_max(intChoiceAxisNo), Single_axis_move_time_acc(intChoiceAxisNo), Single_axis_move_time_dec(intChoiceAxisNo), Single_axis_move_s_vsacc(intChoiceAxisNo), Single_axis_move_s_vsdec(intChoiceAxisNo))
						
						PCI_8164.B_8164_get_target_pos(CShort(intChoiceAxisNo1), targetPosition)
						PCI_8164.B_8164_get_position(CShort(intChoiceAxisNo1), currentPosition)
						
						' The tie rule matches single-axis mode: a target equal to the current
						' position gives -1.
						If targetPosition > currentPosition Then
							move_direction(intChoiceAxisNo1) = 1
						Else
							move_direction(intChoiceAxisNo1) = - 1
						End If
						
						PCI_8164.B_8164_get_target_pos(CShort(intChoiceAxisNo2), targetPosition)
						PCI_8164.B_8164_get_position(CShort(intChoiceAxisNo2), currentPosition)
						
						If targetPosition > currentPosition Then
							move_direction(intChoiceAxisNo2) = 1
						Else
							move_direction(intChoiceAxisNo2) = - 1
						End If
						
					End If
					
				ElseIf intSelectedIndex = 1 Then 
					
					' The relative pair move uses each axis's own position_rel as its distance.
					If Single_axis_move_profile(intChoiceAxisNo) = 0 Then
						
						' For example, with distances of 300 and -200, the first axis gets +1 and
						' the second gets -1.
						PCI_8164.B_8164_start_tr_move_xy(CShort(intChoiceCardNo), Single_axis_move_position_rel(intChoiceAxisNo1), Single_axis_move_position_rel(intChoiceAxisNo2), Single_axis_move_speed_min(intChoiceAxisNo), Single_axis_move_speed_max(intChoiceAxisNo), Single_axis_move_time_acc(intChoiceAxisNo), Single_axis_move_time_dec(intChoiceAxisNo))
						
						' Each axis's sign comes from its own distance. A zero distance gives -1
						' on this side.
						If Single_axis_move_position_rel(intChoiceAxisNo1) > 0 Then
							move_direction(intChoiceAxisNo1) = 1
						Else
							move_direction(intChoiceAxisNo1) = - 1
						End If
						
						If Single_axis_move_position_rel(intChoiceAxisNo2) > 0 Then
							move_direction(intChoiceAxisNo2) = 1
						Else
							move_direction(intChoiceAxisNo2) = - 1
						End If
						
					Else
						' This is the pair relative move with the s_vsacc and s_vsdec values from
						' panel 1's axis.
						PCI_8164.B_8164_start_sr_move_xy(CShort(intChoiceCardNo), Single_axis_move_position_rel(intChoiceAxisNo1), Single_axis_move_position_rel(intChoiceAxisNo2), Single_axis_move_speed_min(intChoiceAxisNo), Single_axis_move_speed_max(intChoiceAxisNo), Single_axis_move_time_acc(intChoiceAxisNo), Single_axis_move_time_dec(intChoiceAxisNo), Single_axis_move_s_vsacc(intChoiceAxisNo), Single_axis_move_s_vsdec(intChoiceAxisNo))
						
						If Single_axis_move_position_rel(intChoiceAxisNo1) > 0 Then
							move_direction(intChoiceAxisNo1) = 1
						Else
							move_direction(intChoiceAxisNo1) = - 1
						End If
						
						If Single_axis_move_position_rel(intChoiceAxisNo2) > 0 Then
							move_direction(intChoiceAxisNo2) = 1
						Else
							move_direction(intChoiceAxisNo2) = - 1
						End If
						
					End If
					
				End If
				
			Else
				
				If intSelectedIndex = 0 Then
					
					If Single_axis_move_profile(intChoiceAxisNo) = 0 Then
						
						' This is the pair absolute move to position_abs2. Each axis's direction
						' is read back afterwards, as on the first side.
						PCI_8164.B_8164_start_ta_move_xy(CShort(intChoiceCardNo), Single_axis_move_position_abs2(intChoiceAxisNo1), Single_axis_move_position_abs2(intChoiceAxisNo2), Single_axis_move_speed_min(intChoiceAxisNo), Single_axis_move_speed_max(intChoiceAxisNo), Single_axis_move_time_acc(intChoiceAxisNo), Single_axis_move_time_dec(intChoiceAxisNo))
						
						PCI_8164.B_8164_get_target_pos(CShort(intChoiceAxisNo1), targetPosition)
						PCI_8164.B_8164_get_position(CShort(intChoiceAxisNo1), currentPosition)
						If targetPosition > currentPosition Then
							move_direction(intChoiceAxisNo1) = 1
						Else
							move_direction(intChoiceAxisNo1) = - 1
						End If
						
						PCI_8164.B_8164_get_target_pos(CShort(intChoiceAxisNo2), targetPosition)
						PCI_8164.B_8164_get_position(CShort(intChoiceAxisNo2), currentPosition)
						If targetPosition > currentPosition Then
							move_direction(intChoiceAxisNo2) = 1
						Else
							move_direction(intChoiceAxisNo2) = - 1
						End If
						
					Else
						' This is the pair position_abs2 move with the s_vsacc and s_vsdec values,
						' followed by the same per-axis read-back.
						PCI_8164.B_8164_start_sa_move_xy(CShort(intChoiceCardNo), Single_axis_move_position_abs2(intChoiceAxisNo1), Single_axis_move_position_abs2(intChoiceAxisNo2), Single_axis_move_speed_min(intChoiceAxisNo), Single_axis_move_speed_max(intChoiceAxisNo), Single_axis_move_time_acc(intChoiceAxisNo), Single_axis_move_time_dec(intChoiceAxisNo), Single_axis_move_s_vsacc(intChoiceAxisNo), Single_axis_move_s_vsdec(intChoiceAxisNo))
						
						PCI_8164.B_8164_get_target_pos(CShort(intChoiceAxisNo1), targetPosition)
						PCI_8164.B_8164_get_position(CShort(intChoiceAxisNo1), currentPosition)
						
						If targetPosition > currentPosition Then
							move_direction(intChoiceAxisNo1) = 1
						Else
							move_direction(intChoiceAxisNo1) = - 1
						End If
						
						PCI_8164.B_8164_get_target_pos(CShort(intChoiceAxisNo2), targetPosition)
						PCI_8164.B_8164_get_position(CShort(intChoiceAxisNo2), currentPosition)
						
						If targetPosition > currentPosition Then
							move_direction(intChoiceAxisNo2) = 1
						Else
							move_direction(intChoiceAxisNo2) = - 1
						End If
						
					End If
					
				ElseIf intSelectedIndex = 1 Then 
					
					' Both relative distances are negated together. A stored pair of 300 and -200
					' is sent as -300 and 200.
					If Single_axis_move_profile(intChoiceAxisNo) = 0 Then
						
						' The speed and accel/decel values still come from panel 1's axis for both
						' negated distances.
						PCI_8164.B_8164_start_tr_move_xy(CShort(intChoiceCardNo), - 1 * Single_axis_move_position_rel(intChoiceAxisNo1), - 1 * Single_axis_move_position_rel(intChoiceAxisNo2), Single_axis_move_speed_min(intChoiceAxisNo), Single_axis_move_speed_max(intChoiceAxisNo), Single_axis_move_time_acc(intChoiceAxisNo), Single_axis_move_time_dec(intChoiceAxisNo))
						
						' The signs are inverted to match the negation: 300 stored gives -1, and
						' -200 or 0 stored gives +1.
						If Single_axis_move_position_rel(intChoiceAxisNo1) > 0 Then
							move_direction(intChoiceAxisNo1) = - 1
						Else
							move_direction(intChoiceAxisNo1) = 1
						End If
						
						If Single_axis_move_position_rel(intChoiceAxisNo2) > 0 Then
							move_direction(intChoiceAxisNo2) = - 1
						Else
							move_direction(intChoiceAxisNo2) = 1
						End If
						
					Else
						' This is the negated pair move with the s_vsacc and s_vsdec values. The
						' same inverted direction rule follows.
						PCI_8164.B_8164_start_sr_move_xy(CShort(intChoiceCardNo), - 1 * Single_axis_move_position_rel(intChoiceAxisNo1), - 1 * Single_axis_move_position_rel(intChoiceAxisNo2), Single_axis_move_speed_min(intChoiceAxisNo), Single_axis_move_speed_max(intChoiceAxisNo), Single_axis_move_time_acc(intChoiceAxisNo), Single_axis_move_time_dec(intChoiceAxisNo), Single_axis_move_s_vsacc(intChoiceAxisNo), Single_axis_move_s_vsdec(intChoiceAxisNo))
						If Single_axis_move_position_rel(intChoiceAxisNo1) > 0 Then
							move_direction(intChoiceAxisNo1) = - 1
						Else
							move_direction(intChoiceAxisNo1) = 1
						End If
						
						' The second axis uses the same inverted rule, based on its own stored
						' distance.
						If Single_axis_move_position_rel(intChoiceAxisNo2) > 0 Then
							move_direction(intChoiceAxisNo2) = - 1
						Else
							move_direction(intChoiceAxisNo2) = 1
						End If
					End If
					
				End If
				
			End If 'plus=1 Else
			
		End If 'cbo_Operation_Mode.SelectedIndex=0 Else
		
	End Sub
	
End Class
