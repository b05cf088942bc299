' Starts two-axis interpolated moves from a form, either straight XY moves or arcs, through the
' B_8164 motion calls. The form's text and radio handlers write distances, S values, profile and
' arc direction into per-axis arrays and shared fields, and stratmove later reads them. Only the
' second axis contributes its own distance; speeds, times, S values and the profile all come from
' the first axis's slots. stratmove picks one of eight start calls from the operation mode,
' position mode, profile and plus flag, and then records a direction per axis in move_direction.
' Option Strict Off allows the late-bound eventSender.Checked reads in the radio handlers.
Option Strict Off
Option Explicit On
Partial Friend Class XYInterpolation64
	Inherits System.Windows.Forms.Form
    ''' <summary>
    ''' Arc centre text, read by stratmove only when cbo_Operation_Mode is on index 1; the linear
    ''' moves ignore both boxes.
    ''' </summary>
    Public WithEvents Pos_Center_Y As System.Windows.Forms.TextBox
    Public WithEvents Pos_Center_X As System.Windows.Forms.TextBox

    ''' <summary>
    ''' Starts one move on the pair intChoiceAxisNo1/intChoiceAxisNo2 and sets move_direction for
    ''' both axes. It returns early, without starting anything, when either axis reports motion_done
    ''' non-zero or in_move is non-zero. plus = 1 runs the move as stored, and any other value runs
    ''' the reverse variant. Index is not read.
    ''' </summary>
    Public Sub stratmove(ByRef Index As Integer, ByRef plus As Integer)
        Dim cur_pos As Double
        Dim tar_pos As Double
        Dim Operation_Mode1 As Integer
        ' SelectedIndex 0 gives linear XY starts and 1 gives arc starts. Any other index,
        ' including -1 with nothing selected, leaves the routine without doing anything.
        If cbo_Operation_Mode.SelectedIndex = 0 Then
            ' A non-zero motion_done is treated as busy. The first axis is checked before the
            ' second, so when both are busy only the first axis's message appears.
            If (B_8164_motion_done(intChoiceAxisNo1) <> 0) Then
                MsgBox("Axis" & intChoiceAxisNo1 & " is Not Ready or In moving")
                Exit Sub
            End If
            If (B_8164_motion_done(intChoiceAxisNo2) <> 0) Then
                MsgBox("Axis" & intChoiceAxisNo2 & " is Not Ready or In moving")
                Exit Sub
            End If
            ' Blocks a start while in_move is non-zero, even when both axes report done.
            If (in_move <> 0) Then
                MsgBox("In repreat mode moving")
                Exit Sub
            End If
            ' Setting intChoiceAxisNo to the first axis means every speed, time and S value below
            ' is read from the first axis's slots, even though the move drives both axes.
            intChoiceCardNo = intChoiceCardNo1
            intChoiceAxisNo = intChoiceAxisNo1
            ' cbo_Operation_Mode_1 index 0 selects the ta/sa calls and 1 selects the tr/sr calls.
            ' Any other index starts nothing and raises no message.
            Operation_Mode1 = cbo_Operation_Mode_1.SelectedIndex
            If (plus = 1) Then
                If (Operation_Mode1 = 0) Then
                    ' Profile 0 uses the ta/tr calls with four timing values. Any other value uses
                    ' the sa/sr calls, which also pass the two S values.
                    If (Single_axis_move_profile(intChoiceAxisNo) = 0) Then

                        B_8164_start_ta_move_xy(intChoiceCardNo, _
                                    Single_axis_move_position_rel(intChoiceAxisNo1), _
                                    Single_axis_move_position_rel(intChoiceAxisNo2), _
                                    Single_axis_move_speed_min(intChoiceAxisNo), _
                                    Single_axis_move_speed_max(intChoiceAxisNo), _
                                    Single_axis_move_time_acc(intChoiceAxisNo), _
                                    Single_axis_move_time_dec(intChoiceAxisNo))
                        ' Direction is read back from the card only after the start call, by
                        ' comparing target with current position. For example, target 1000 and
                        ' current 200 give 1. A target equal to the current position gives -1.
                        B_8164_get_target_pos(intChoiceAxisNo1, tar_pos)
                        B_8164_get_position(intChoiceAxisNo1, cur_pos)

                        If (tar_pos > cur_pos) Then
                            move_direction(intChoiceAxisNo1) = 1
                        Else
                            move_direction(intChoiceAxisNo1) = -1
                        End If
                        B_8164_get_target_pos(intChoiceAxisNo2, tar_pos)

                        B_8164_get_position(intChoiceAxisNo2, cur_pos)

                        If (tar_pos > cur_pos) Then
                            move_direction(intChoiceAxisNo2) = 1
                        Else
                            move_direction(intChoiceAxisNo2) = -1
                        End If

                    Else

                        ' Same argument order as the ta call, with s_vsacc and s_vsdec of the
                        ' first axis appended.
                        B_8164_start_sa_move_xy(intChoiceCardNo, _
                                    Single_axis_move_position_rel(intChoiceAxisNo1), _
                                    Single_axis_move_position_rel(intChoiceAxisNo2), _
                                    Single_axis_move_speed_min(intChoiceAxisNo), _
                                    Single_axis_move_speed_max(intChoiceAxisNo), _
                                    Single_axis_move_time_acc(intChoiceAxisNo), _
                                    Single_axis_move_time_dec(intChoiceAxisNo), _
                                    Single_axis_move_s_vsacc(intChoiceAxisNo), _
                                    Single_axis_move_s_vsdec(intChoiceAxisNo))
                        ' Direction is derived as in the ta branch: target above current gives 1,
                        ' otherwise -1.
                        B_8164_get_target_pos(intChoiceAxisNo1, tar_pos)

                        B_8164_get_position(intChoiceAxisNo1, cur_pos)

                        If (tar_pos > cur_pos) Then
                            move_direction(intChoiceAxisNo1) = 1
                        Else
                            move_direction(intChoiceAxisNo1) = -1
                        End If

                        B_8164_get_target_pos(intChoiceAxisNo2, tar_pos)

                        B_8164_get_position(intChoiceAxisNo2, cur_pos)

                        If (tar_pos > cur_pos) Then
                            move_direction(intChoiceAxisNo2) = 1
                        Else
                            move_direction(intChoiceAxisNo2) = -1
                        End If

                    End If

                ElseIf (Operation_Mode1 = 1) Then
                    If (Single_axis_move_profile(intChoiceAxisNo) = 0) Then

                        ' In this mode the stored value is passed unchanged, and the direction
                        ' below comes from its sign rather than from the card.
                        B_8164_start_tr_move_xy(intChoiceCardNo, _
                                    Single_axis_move_position_rel(intChoiceAxisNo1), _
                                    Single_axis_move_position_rel(intChoiceAxisNo2), _
                                    Single_axis_move_speed_min(intChoiceAxisNo), _
                                    Single_axis_move_speed_max(intChoiceAxisNo), _
                                    Single_axis_move_time_acc(intChoiceAxisNo), _
                                    Single_axis_move_time_dec(intChoiceAxisNo))
                        ' Direction follows the sign of the stored value: 5 gives 1 and -5 gives
                        ' -1. A zero value also gives -1.
                        If (Single_axis_move_position_rel(intChoiceAxisNo1) > 0) Then
                            move_direction(intChoiceAxisNo1) = 1
                        Else
                            move_direction(intChoiceAxisNo1) = -1
                        End If

                        If (Single_axis_move_position_rel(intChoiceAxisNo2) > 0) Then
                            move_direction(intChoiceAxisNo2) = 1
                        Else
                            move_direction(intChoiceAxisNo2) = -1
                        End If

                    Else

                        ' S-curve counterpart of the tr call above; the directions are set from
                        ' the stored signs in the same way.
                        B_8164_start_sr_move_xy(intChoiceCardNo, _
                                    Single_axis_move_position_rel(intChoiceAxisNo1), _
                                    Single_axis_move_position_rel(intChoiceAxisNo2), _
                                    Single_axis_move_speed_min(intChoiceAxisNo), _
                                    Single_axis_move_speed_max(intChoiceAxisNo), _
                                    Single_axis_move_time_acc(intChoiceAxisNo), _
                                    Single_axis_move_time_dec(intChoiceAxisNo), _
                                    Single_axis_move_s_vsacc(intChoiceAxisNo), _
                                    Single_axis_move_s_vsdec(intChoiceAxisNo))
                        If (Single_axis_move_position_rel(intChoiceAxisNo1) > 0) Then
                            move_direction(intChoiceAxisNo1) = 1
                        Else
                            move_direction(intChoiceAxisNo1) = -1
                        End If

                        If (Single_axis_move_position_rel(intChoiceAxisNo2) > 0) Then
                            move_direction(intChoiceAxisNo2) = 1
                        Else
                            move_direction(intChoiceAxisNo2) = -1
                        End If

                    End If

                End If
            ElseIf (Operation_Mode1 = 0) Then

                ' With plus not 1 and Operation_Mode1 = 0, this block issues the same calls with
                ' the same unnegated values as the plus = 1 branch. The reverse request therefore
                ' starts the same move toward the same stored values.
                If (Single_axis_move_profile(intChoiceAxisNo) = 0) Then


                    B_8164_start_ta_move_xy(intChoiceCardNo, _
                                   Single_axis_move_position_rel(intChoiceAxisNo1), _
                                   Single_axis_move_position_rel(intChoiceAxisNo2), _
                                   Single_axis_move_speed_min(intChoiceAxisNo), _
                                   Single_axis_move_speed_max(intChoiceAxisNo), _
                                   Single_axis_move_time_acc(intChoiceAxisNo), _
                                   Single_axis_move_time_dec(intChoiceAxisNo))
                    ' Direction is again read back from the card after the start, with equal
                    ' positions giving -1.
                    B_8164_get_target_pos(intChoiceAxisNo1, tar_pos)
                    B_8164_get_position(intChoiceAxisNo1, cur_pos)

                    If (tar_pos > cur_pos) Then
                        move_direction(intChoiceAxisNo1) = 1
                    Else
                        move_direction(intChoiceAxisNo1) = -1
                    End If
                    B_8164_get_target_pos(intChoiceAxisNo2, tar_pos)

                    B_8164_get_position(intChoiceAxisNo2, cur_pos)

                    If (tar_pos > cur_pos) Then
                        move_direction(intChoiceAxisNo2) = 1
                    Else
                        move_direction(intChoiceAxisNo2) = -1
                    End If

                Else


                    ' Same call as the forward sa branch, including both S values.
                    B_8164_start_sa_move_xy(intChoiceCardNo, _
                            Single_axis_move_position_rel(intChoiceAxisNo1), _
                            Single_axis_move_position_rel(intChoiceAxisNo2), _
                                Single_axis_move_speed_min(intChoiceAxisNo), _
                                Single_axis_move_speed_max(intChoiceAxisNo), _
                                Single_axis_move_time_acc(intChoiceAxisNo), _
                                Single_axis_move_time_dec(intChoiceAxisNo), _
                              Single_axis_move_s_vsacc(intChoiceAxisNo), _
                            Single_axis_move_s_vsdec(intChoiceAxisNo))
                    B_8164_get_target_pos(intChoiceAxisNo1, tar_pos)

                    B_8164_get_position(intChoiceAxisNo1, cur_pos)

                    If (tar_pos > cur_pos) Then
                        move_direction(intChoiceAxisNo1) = 1
                    Else
                        move_direction(intChoiceAxisNo1) = -1
                    End If

                    B_8164_get_target_pos(intChoiceAxisNo2, tar_pos)

                    B_8164_get_position(intChoiceAxisNo2, cur_pos)

                    If (tar_pos > cur_pos) Then
                        move_direction(intChoiceAxisNo2) = 1
                    Else
                        move_direction(intChoiceAxisNo2) = -1
                    End If

                End If


            ElseIf (Operation_Mode1 = 1) Then
                ' This is the only linear reverse that changes the move: both stored values are
                ' negated before the call, while the arrays keep their original signs.
                If (Single_axis_move_profile(intChoiceAxisNo) = 0) Then

                    ' Example: stored values 100 and -40 are sent as -100 and 40, so both axes run
                    ' opposite to the forward move.
                    B_8164_start_tr_move_xy(intChoiceCardNo, _
                                   -1 * Single_axis_move_position_rel(intChoiceAxisNo1), _
                                   -1 * Single_axis_move_position_rel(intChoiceAxisNo2), _
                                    Single_axis_move_speed_min(intChoiceAxisNo), _
                                    Single_axis_move_speed_max(intChoiceAxisNo), _
                                    Single_axis_move_time_acc(intChoiceAxisNo), _
                                    Single_axis_move_time_dec(intChoiceAxisNo))
                    ' The signs are inverted to match the negated call. A stored 5 gives -1, -5
                    ' gives 1, and a stored 0 gives 1, where the forward branch gives -1.
                    If (Single_axis_move_position_rel(intChoiceAxisNo1) > 0) Then
                        move_direction(intChoiceAxisNo1) = -1
                    Else
                        move_direction(intChoiceAxisNo1) = 1
                    End If
                    If (Single_axis_move_position_rel(intChoiceAxisNo2) > 0) Then
                        move_direction(intChoiceAxisNo2) = -1
                    Else
                        move_direction(intChoiceAxisNo2) = 1
                    End If

                Else

                    ' S-curve reverse: both stored values are negated and the S values are passed
                    ' unchanged.
                    B_8164_start_sr_move_xy(intChoiceCardNo, _
                            -1 * Single_axis_move_position_rel(intChoiceAxisNo1), _
                            -1 * Single_axis_move_position_rel(intChoiceAxisNo2), _
                            Single_axis_move_speed_min(intChoiceAxisNo), _
                            Single_axis_move_speed_max(intChoiceAxisNo), _
                            Single_axis_move_time_acc(intChoiceAxisNo), _
                            Single_axis_move_time_dec(intChoiceAxisNo), _
                            Single_axis_move_s_vsacc(intChoiceAxisNo), _
                            Single_axis_move_s_vsdec(intChoiceAxisNo))
                    ' Inverted sign mapping, the same as in the tr reverse branch above.
                    If (Single_axis_move_position_rel(intChoiceAxisNo1) > 0) Then
                        move_direction(intChoiceAxisNo1) = -1
                    Else
                        move_direction(intChoiceAxisNo1) = 1
                    End If
                    If (Single_axis_move_position_rel(intChoiceAxisNo2) > 0) Then
                        move_direction(intChoiceAxisNo2) = -1
                    Else
                        move_direction(intChoiceAxisNo2) = 1
                    End If

                End If


            End If

        ElseIf (cbo_Operation_Mode.SelectedIndex = 1) Then
            ' The arc path repeats the same busy and in_move checks, so nothing is parsed or
            ' stored while an axis is moving.
            If (B_8164_motion_done(intChoiceAxisNo1) <> 0) Then

                MsgBox("Axis" & intChoiceAxisNo1 & " is Not Ready or In moving")

                Exit Sub
            End If
            If (B_8164_motion_done(intChoiceAxisNo2) <> 0) Then
                MsgBox("Axis" & intChoiceAxisNo2 & " is Not Ready or In moving")

                Exit Sub
            End If
            If (in_move <> 0) Then
                MsgBox("In repreat mode moving")

                Exit Sub
            End If
            ' Card, axis and position mode are chosen exactly as in the linear path.
            intChoiceCardNo = intChoiceCardNo1
            intChoiceAxisNo = intChoiceAxisNo1
            Operation_Mode1 = cbo_Operation_Mode_1.SelectedIndex
            ' The centre is parsed from the text boxes at start time, after the readiness checks
            ' and before any start call. A centre that CDbl cannot convert shows the message, and
            ' no arc is commanded. Nothing stores the centre between starts.
            Try
                dblCenterX = CDbl(Pos_Center_X.Text)
                dblCenterY = CDbl(Pos_Center_Y.Text)
            Catch ex As InvalidCastException
                MsgBox("Float Number required ")
                Exit Sub
            End Try

            ' srtDIR is rebuilt from DIR_CW on every arc start, so the start follows the button
            ' state at that moment. DIR_CW checked gives 0, and any other state gives 1.
            If (DIR_CW.Checked = True) Then
                srtDIR = 0
            Else
                srtDIR = 1
            End If
            ' The plus flag splits the arc starts the same way as the linear ones.
            If (plus = 1) Then
                If (Operation_Mode1 = 0) Then
                    If (Single_axis_move_profile(intChoiceAxisNo) = 0) Then

                        ' Arguments go in this order: centre, then the two axes' stored values as
                        ' the end point, then srtDIR, then the first axis's speeds and times.
                        B_8164_start_ta_arc_xy(intChoiceCardNo, dblCenterX, dblCenterY, _
                                                Single_axis_move_position_rel(intChoiceAxisNo1), _
                                                Single_axis_move_position_rel(intChoiceAxisNo2), _
                                                srtDIR, _
                                                 Single_axis_move_speed_min(intChoiceAxisNo), _
                                                 Single_axis_move_speed_max(intChoiceAxisNo), _
                                                 Single_axis_move_time_acc(intChoiceAxisNo), _
                                                Single_axis_move_time_dec(intChoiceAxisNo))
                        ' After the arc start, each axis's direction comes from target versus
                        ' current position, with equal positions giving -1. A full circle that
                        ' returns to its start therefore records -1 on both axes.
                        B_8164_get_target_pos(intChoiceAxisNo1, tar_pos)

                        B_8164_get_position(intChoiceAxisNo1, cur_pos)

                        If (tar_pos > cur_pos) Then
                            move_direction(intChoiceAxisNo1) = 1
                        Else
                            move_direction(intChoiceAxisNo1) = -1
                        End If
                        B_8164_get_target_pos(intChoiceAxisNo2, tar_pos)

                        B_8164_get_position(intChoiceAxisNo2, cur_pos)

                        If (tar_pos > cur_pos) Then
                            move_direction(intChoiceAxisNo2) = 1
                        Else
                            move_direction(intChoiceAxisNo2) = -1
                        End If

                    Else

                        ' S-curve arc with the same centre, end and direction arguments, plus the
                        ' two S values.
                        B_8164_start_sa_arc_xy(intChoiceCardNo, dblCenterX, dblCenterY, _
                                                 Single_axis_move_position_rel(intChoiceAxisNo1), _
                                         Single_axis_move_position_rel(intChoiceAxisNo2), _
                                                srtDIR, _
                                                Single_axis_move_speed_min(intChoiceAxisNo), _
                                                 Single_axis_move_speed_max(intChoiceAxisNo), _
                                                 Single_axis_move_time_acc(intChoiceAxisNo), _
                                                Single_axis_move_time_dec(intChoiceAxisNo), _
                                                Single_axis_move_s_vsacc(intChoiceAxisNo), _
                                                Single_axis_move_s_vsdec(intChoiceAxisNo))
                        ' Direction is read back from the card in the same way as the ta arc
                        ' branch.
                        B_8164_get_target_pos(intChoiceAxisNo1, tar_pos)

                        B_8164_get_position(intChoiceAxisNo1, cur_pos)

                        If (tar_pos > cur_pos) Then
                            move_direction(intChoiceAxisNo1) = 1
                        Else
                            move_direction(intChoiceAxisNo1) = -1
                        End If
                        B_8164_get_target_pos(intChoiceAxisNo2, tar_pos)

                        B_8164_get_position(intChoiceAxisNo2, cur_pos)

                        If (tar_pos > cur_pos) Then
                            move_direction(intChoiceAxisNo2) = 1
                        Else
                            move_direction(intChoiceAxisNo2) = -1
                        End If

                    End If

                ElseIf (Operation_Mode1 = 1) Then
                    If (Single_axis_move_profile(intChoiceAxisNo) = 0) Then

                        ' The centre and end are passed as stored, and the directions below come
                        ' only from the signs of the stored end values, not from the arc's path.
                        B_8164_start_tr_arc_xy(intChoiceCardNo, dblCenterX, dblCenterY, _
                                               Single_axis_move_position_rel(intChoiceAxisNo1), _
                                               Single_axis_move_position_rel(intChoiceAxisNo2), _
                                                srtDIR, _
                                                 Single_axis_move_speed_min(intChoiceAxisNo), _
                                                 Single_axis_move_speed_max(intChoiceAxisNo), _
                                                 Single_axis_move_time_acc(intChoiceAxisNo), _
                                                Single_axis_move_time_dec(intChoiceAxisNo))

                        ' A positive stored value gives 1; zero or negative gives -1.
                        If (Single_axis_move_position_rel(intChoiceAxisNo1) > 0) Then
                            move_direction(intChoiceAxisNo1) = 1
                        Else
                            move_direction(intChoiceAxisNo1) = -1
                        End If

                        If (Single_axis_move_position_rel(intChoiceAxisNo2) > 0) Then
                            move_direction(intChoiceAxisNo2) = 1
                        Else
                            move_direction(intChoiceAxisNo2) = -1
                        End If

                    Else

                        ' S-curve arc counterpart of the tr arc call, with the directions set from
                        ' the stored signs in the same way.
                        B_8164_start_sr_arc_xy(intChoiceCardNo, dblCenterX, dblCenterY, _
                                                Single_axis_move_position_rel(intChoiceAxisNo1), _
                                                Single_axis_move_position_rel(intChoiceAxisNo2), _
                                                srtDIR, _
                                                Single_axis_move_speed_min(intChoiceAxisNo), _
                                                 Single_axis_move_speed_max(intChoiceAxisNo), _
                                                 Single_axis_move_time_acc(intChoiceAxisNo), _
                                                 Single_axis_move_time_dec(intChoiceAxisNo), _
                                                Single_axis_move_s_vsacc(intChoiceAxisNo), _
                                                Single_axis_move_s_vsdec(intChoiceAxisNo))

                        If (Single_axis_move_position_rel(intChoiceAxisNo1) > 0) Then
                            move_direction(intChoiceAxisNo1) = 1
                        Else
                            move_direction(intChoiceAxisNo1) = -1
                        End If

                        If (Single_axis_move_position_rel(intChoiceAxisNo2) > 0) Then
                            move_direction(intChoiceAxisNo2) = 1
                        Else
                            move_direction(intChoiceAxisNo2) = -1
                        End If

                    End If

                End If
            ElseIf (Operation_Mode1 = 0) Then
                ' As in the linear path, the reverse request with Operation_Mode1 = 0 issues the
                ' same arc calls as the forward one.
                If (Single_axis_move_profile(intChoiceAxisNo) = 0) Then

                    B_8164_start_ta_arc_xy(intChoiceCardNo, dblCenterX, dblCenterY, _
                                            Single_axis_move_position_rel(intChoiceAxisNo1), _
                                            Single_axis_move_position_rel(intChoiceAxisNo2), _
                                            srtDIR, _
                                             Single_axis_move_speed_min(intChoiceAxisNo), _
                                             Single_axis_move_speed_max(intChoiceAxisNo), _
                                             Single_axis_move_time_acc(intChoiceAxisNo), _
                                            Single_axis_move_time_dec(intChoiceAxisNo))
                    ' Direction is read back after the start, with equal positions giving -1.
                    B_8164_get_target_pos(intChoiceAxisNo1, tar_pos)

                    B_8164_get_position(intChoiceAxisNo1, cur_pos)

                    If (tar_pos > cur_pos) Then
                        move_direction(intChoiceAxisNo1) = 1
                    Else
                        move_direction(intChoiceAxisNo1) = -1
                    End If
                    B_8164_get_target_pos(intChoiceAxisNo2, tar_pos)

                    B_8164_get_position(intChoiceAxisNo2, cur_pos)

                    If (tar_pos > cur_pos) Then
                        move_direction(intChoiceAxisNo2) = 1
                    Else
                        move_direction(intChoiceAxisNo2) = -1
                    End If

                Else

                    ' Same sa arc call as the forward branch.
                    B_8164_start_sa_arc_xy(intChoiceCardNo, dblCenterX, dblCenterY, _
                                            Single_axis_move_position_rel(intChoiceAxisNo1), _
                                            Single_axis_move_position_rel(intChoiceAxisNo2), _
                                            srtDIR, _
                                            Single_axis_move_speed_min(intChoiceAxisNo), _
                                             Single_axis_move_speed_max(intChoiceAxisNo), _
                                             Single_axis_move_time_acc(intChoiceAxisNo), _
                                             Single_axis_move_time_dec(intChoiceAxisNo), _
                                            Single_axis_move_s_vsacc(intChoiceAxisNo), _
                                             Single_axis_move_s_vsdec(intChoiceAxisNo))
                    ' Direction is read back from the card in the same way as the other ta/sa
                    ' branches.
                    B_8164_get_target_pos(intChoiceAxisNo1, tar_pos)

                    B_8164_get_position(intChoiceAxisNo1, cur_pos)

                    If (tar_pos > cur_pos) Then
                        move_direction(intChoiceAxisNo1) = 1
                    Else
                        move_direction(intChoiceAxisNo1) = -1
                    End If
                    B_8164_get_target_pos(intChoiceAxisNo2, tar_pos)

                    B_8164_get_position(intChoiceAxisNo2, cur_pos)

                    If (tar_pos > cur_pos) Then
                        move_direction(intChoiceAxisNo2) = 1
                    Else
                        move_direction(intChoiceAxisNo2) = -1
                    End If

                End If

            ElseIf (Operation_Mode1 = 1) Then
                ' The reverse arc negates the centre and the end point but keeps srtDIR.
                If (Single_axis_move_profile(intChoiceAxisNo) = 0) Then

                    ' Example: centre (10, 0) and end (20, 0) are sent as centre (-10, 0) and end
                    ' (-20, 0), with the same srtDIR as the forward start.
                    B_8164_start_tr_arc_xy(intChoiceCardNo, -1 * dblCenterX, -1 * dblCenterY, _
                                           -1 * Single_axis_move_position_rel(intChoiceAxisNo1), _
                                           -1 * Single_axis_move_position_rel(intChoiceAxisNo2), _
                                            srtDIR, _
                                             Single_axis_move_speed_min(intChoiceAxisNo), _
                                             Single_axis_move_speed_max(intChoiceAxisNo), _
                                             Single_axis_move_time_acc(intChoiceAxisNo), _
                                            Single_axis_move_time_dec(intChoiceAxisNo))

                    ' Inverted sign mapping: a stored 20 gives -1, and zero or a negative value
                    ' gives 1.
                    If (Single_axis_move_position_rel(intChoiceAxisNo1) > 0) Then
                        move_direction(intChoiceAxisNo1) = -1
                    Else
                        move_direction(intChoiceAxisNo1) = 1
                    End If

                    If (Single_axis_move_position_rel(intChoiceAxisNo2) > 0) Then
                        move_direction(intChoiceAxisNo2) = -1
                    Else
                        move_direction(intChoiceAxisNo2) = 1
                    End If

                Else

                    ' S-curve reverse arc: centre and end are negated, and srtDIR and the S values
                    ' are unchanged.
                    B_8164_start_sr_arc_xy(intChoiceCardNo, -1 * dblCenterX, -1 * dblCenterY, _
                                            -1 * Single_axis_move_position_rel(intChoiceAxisNo1), _
                                          -1 * Single_axis_move_position_rel(intChoiceAxisNo2), _
                                            srtDIR, _
                                             Single_axis_move_speed_min(intChoiceAxisNo), _
                                             Single_axis_move_speed_max(intChoiceAxisNo), _
                                             Single_axis_move_time_acc(intChoiceAxisNo), _
                                             Single_axis_move_time_dec(intChoiceAxisNo), _
                                            Single_axis_move_s_vsacc(intChoiceAxisNo), _
                                          Single_axis_move_s_vsdec(intChoiceAxisNo))

                    ' Same inverted mapping as the tr reverse arc branch.
                    If (Single_axis_move_position_rel(intChoiceAxisNo1) > 0) Then
                        move_direction(intChoiceAxisNo1) = -1
                    Else
                        move_direction(intChoiceAxisNo1) = 1
                    End If

                    If (Single_axis_move_position_rel(intChoiceAxisNo2) > 0) Then
                        move_direction(intChoiceAxisNo2) = -1
                    Else
                        move_direction(intChoiceAxisNo2) = 1
                    End If

                End If

            End If

        End If
    End Sub

	''' <summary>
	''' Stores the S-curve acceleration value for the first axis. An edit is kept only while
	''' DefInstance.IsLoaded is True and para_flag is not 1; otherwise the text changes but
	''' the stored value does not. Text that CDbl cannot convert, including an empty box or a lone
	''' "-", shows the message and leaves the previous value in place. Typing "-5" therefore shows
	''' the message once on "-" and stores -5 after the "5".
	''' </summary>
	Private Sub S_Acceleration_TextChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles S_Acceleration.TextChanged
        ' The IsLoaded check comes before On Error, so text set while the form is still loading
        ' stores nothing and shows no message.
        If Not DefInstance.IsLoaded Then Exit Sub
        On Error GoTo Hell

        If para_flag = 1 Then Exit Sub

        Single_axis_move_s_vsacc(intChoiceAxisNo1) = CDbl(S_Acceleration.Text)
        Exit Sub
Hell:
        MsgBox("Float Number required ")
	End Sub
	''' <summary>
	''' Works like S_Acceleration_TextChanged but fills the first axis's s_vsdec slot, which only
	''' the sa/sr calls pass, as their last argument.
	''' </summary>
	Private Sub S_Deceleration_TextChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles S_Deceleration.TextChanged
        If Not DefInstance.IsLoaded Then Exit Sub
        On Error GoTo Hell
        If para_flag = 1 Then Exit Sub
        Single_axis_move_s_vsdec(intChoiceAxisNo1) = CDbl(S_Deceleration.Text)
        Exit Sub
Hell:
        MsgBox("Float Number required ")
	End Sub
	''' <summary>
	''' Fills the first axis's position_rel slot. stratmove passes it as the first axis's value in
	''' every linear and arc start, and uses its sign for the tr/sr directions.
	''' </summary>
	Private Sub Distance1_TextChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Distance1.TextChanged
        If Not DefInstance.IsLoaded Then Exit Sub
        On Error GoTo Hell
        If para_flag = 1 Then Exit Sub
        Single_axis_move_position_rel(intChoiceAxisNo1) = CDbl(Distance1.Text)
        Exit Sub
Hell:
        MsgBox("Float Number required ")
	End Sub
	''' <summary>
	''' The second axis's slot holds only its distance. stratmove reads nothing else from the second
	''' axis's arrays.
	''' </summary>
	Private Sub Distance2_TextChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Distance2.TextChanged
        If Not DefInstance.IsLoaded Then Exit Sub
        On Error GoTo Hell
        If para_flag = 1 Then Exit Sub
        Single_axis_move_position_rel(intChoiceAxisNo2) = CDbl(Distance2.Text)
        Exit Sub
Hell:
        MsgBox("Float Number required ")
	End Sub
	''' <summary>
	''' Selecting the T-curve sets the first axis's profile to 0. That makes stratmove take the
	''' ta/tr calls and ignore the S values, so both S boxes are disabled. The handler acts only
	''' while DefInstance.IsLoaded is True, and only for the button being checked, not the one
	''' being cleared.
	''' </summary>
	Private Sub Vel_T_Curve_CheckedChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Vel_T_Curve.CheckedChanged
        ' Acts only for the checked button, so clearing the other radio button does not reset the
        ' profile.
        If DefInstance.IsLoaded Then
            ' eventSender is typed Object, and .Checked is resolved at run time.
            If eventSender.Checked Then

                ' The profile is stored only for the first axis, which is the slot stratmove reads
                ' through intChoiceAxisNo.
                Single_axis_move_profile(intChoiceAxisNo1) = 0
                If (Single_axis_move_profile(intChoiceAxisNo1) = 0) Then
                    S_Acceleration.Enabled = False
                    S_Deceleration.Enabled = False
                Else
                    S_Acceleration.Enabled = True
                    S_Deceleration.Enabled = True
                End If
            End If
        End If
	End Sub
	''' <summary>
	''' Profile 1 sends stratmove to the sa/sr calls. Both S boxes are enabled so their values can
	''' be edited into the first axis's slots.
	''' </summary>
	Private Sub Vel_S_Curve_CheckedChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Vel_S_Curve.CheckedChanged
        If DefInstance.IsLoaded Then
            If eventSender.Checked Then

                Single_axis_move_profile(intChoiceAxisNo1) = 1
                If (Single_axis_move_profile(intChoiceAxisNo1) = 0) Then
                    S_Acceleration.Enabled = False
                    S_Deceleration.Enabled = False
                Else
                    S_Acceleration.Enabled = True
                    S_Deceleration.Enabled = True
                End If
            End If
        End If
	End Sub
	''' <summary>
	''' Sets srtDIR to 1 when CCW is checked, matching the value stratmove derives whenever DIR_CW
	''' is not checked.
	''' </summary>
	Private Sub DIR_CCW_CheckedChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles DIR_CCW.CheckedChanged
        If DefInstance.IsLoaded Then
            If eventSender.Checked Then
                srtDIR = 1
            End If
        End If
	End Sub
	''' <summary>
	''' Sets srtDIR to 0 when CW is checked, the same value stratmove assigns from DIR_CW.Checked at
	''' each arc start.
	''' </summary>
	Private Sub DIR_CW_CheckedChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles DIR_CW.CheckedChanged
        If DefInstance.IsLoaded Then
            If eventSender.Checked Then
                srtDIR = 0
            End If
        End If
	End Sub
End Class
