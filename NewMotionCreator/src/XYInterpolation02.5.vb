' Starts a two-axis interpolated move from a form, either along a straight line or along an arc.
' Two axis slots each pick an axis, and DisplayData copies that axis's stored settings into the
' text boxes. The up and down buttons lock the settings controls and call stratmove. stratmove
' checks that both axes are idle and that no repeat move runs, then starts the move through
' HSL_Motion and records a +1 or -1 direction for each axis in move_direction. Profile, speeds and
' times come from axis 1, and each distance comes from its own axis. The Stop button halts axis 1
' and unlocks the controls, and para_flag keeps DisplayData's writes from being stored back by
' text-change handlers.
Option Strict Off
Option Explicit On

Partial Friend Class XYInterpolation02
    Inherits System.Windows.Forms.Form


    ''' <summary>
    ''' Fills the form from the per-axis setting arrays. Every box is filled from slot 1's axis
    ''' except Distance2, which shows slot 2's distance. The two header boxes show which axis each
    ''' slot currently holds.
    ''' </summary>
    Private Sub DisplayData()

        ' A profile value of 0 selects the T curve, and any other value selects the S curve, which
        ' is the same test stratmove uses to choose between the T and S start calls.
        If (Single_axis_move_profile(intChoiceAxisNo1) <> 0) Then
            Vel_T_Curve.Checked = False
            Vel_S_Curve.Checked = True
        Else
            Vel_T_Curve.Checked = True
            Vel_S_Curve.Checked = False
        End If

        ' Str puts a leading space before non-negative numbers, so 250 shows as " 250", and CDbl
        ' in the change handlers still reads that text back as a number.
        Distance1.Text = Str(Single_axis_move_position_rel(intChoiceAxisNo1))

        Start_Velocity.Text = Str(Single_axis_move_speed_min(intChoiceAxisNo1))

        Maximum_Velocity.Text = Str(Single_axis_move_speed_max(intChoiceAxisNo1))

        T_Acceleration.Text = Str(Single_axis_move_time_acc(intChoiceAxisNo1))
        T_Deceleration.Text = Str(Single_axis_move_time_dec(intChoiceAxisNo1))

        S_Acceleration.Text = Str(Single_axis_move_s_vsacc(intChoiceAxisNo1))
        S_Deceleration.Text = Str(Single_axis_move_s_vsdec(intChoiceAxisNo1))

        ' Slot 2 shows only its distance, because stratmove uses only that distance from the
        ' second axis; every other setting is taken from axis 1.
        Distance2.Text = Str(Single_axis_move_position_rel(intChoiceAxisNo2))

        S_Acceleration.Text = Str(Single_axis_move_s_vsacc(intChoiceAxisNo1))
        S_Deceleration.Text = Str(Single_axis_move_s_vsdec(intChoiceAxisNo1))
        ' The axis number is joined to the text directly, so axis 3 shows as "Axis 3".
        TextBox9.Text = "Axis " & intChoiceAxisNo1
        Show_Vel_20.Text = "Axis " & intChoiceAxisNo2


    End Sub

    ''' <summary>
    ''' Moves slot 1 to another axis, avoiding slot 2's selection, and then redraws the form. It
    ''' works through the shared intChoiceCardNo and intChoiceAxisNo, which NextCoiceAxisNo reads
    ''' and updates.
    ''' </summary>
    Private Sub btnAxis_1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)

        ' While para_flag is 1, S_Acceleration_TextChanged ignores the text that DisplayData
        ' writes, so switching axes does not copy the old axis's values into the new one.
        para_flag = 1
        intChoiceCardNo = intChoiceCardNo1
        intChoiceAxisNo = intChoiceAxisNo1
        ' Loads slot 1's card and axis into the shared pair first, so that NextCoiceAxisNo steps
        ' on from slot 1's current axis.
        NextCoiceAxisNo(CARDS_PCI_8102_Status)

        ' If the result lands on slot 2's card and axis, NextCoiceAxisNo is called one more time
        ' before the result is stored.
        If intChoiceCardNo2 = intChoiceCardNo And intChoiceAxisNo2 = intChoiceAxisNo Then NextCoiceAxisNo(CARDS_PCI_8102_Status)
        intChoiceCardNo1 = intChoiceCardNo
        intChoiceAxisNo1 = intChoiceAxisNo

        ' The new slot value must be stored before DisplayData runs, because DisplayData reads it.
        DisplayData()

        ' Resetting the flag re-enables storing of user edits; if this line is skipped, later
        ' typing in the S boxes is ignored.
        para_flag = 0

    End Sub

    ''' <summary>
    ''' Mirrors btnAxis_1_Click for slot 2: it starts from slot 2's axis and calls NextCoiceAxisNo
    ''' again if it lands on slot 1's card and axis.
    ''' </summary>
    Private Sub btnAxis_2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)

        para_flag = 1
        intChoiceCardNo = intChoiceCardNo2
        intChoiceAxisNo = intChoiceAxisNo2
        NextCoiceAxisNo(CARDS_PCI_8102_Status)

        If intChoiceCardNo1 = intChoiceCardNo And intChoiceAxisNo1 = intChoiceAxisNo Then NextCoiceAxisNo(CARDS_PCI_8102_Status)
        intChoiceCardNo2 = intChoiceCardNo
        intChoiceAxisNo2 = intChoiceAxisNo

        DisplayData()

        para_flag = 0

    End Sub

    ''' <summary>
    ''' Clearing both loaded flags before closing makes later checks of bolXYInterpolation02a and
    ''' IsLoaded treat the form as no longer open.
    ''' </summary>
    Private Sub Close_Renamed_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Close_Renamed.Click
        bolXYInterpolation02a = False
        DefInstance.IsLoaded = False
        Me.Close()
    End Sub

    Private Sub Label27_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)

    End Sub

    Private Sub Frame5_Paint(ByVal sender As System.Object, ByVal e As System.Windows.Forms.PaintEventArgs)

    End Sub

    Private Sub XY_Enlargement_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)

    End Sub

    ''' <summary>
    ''' Locks every control that could change the axes, settings or form state while a move runs,
    ''' then starts the move in the positive sense (plus = 1). Only cmd_STOP stays usable to unlock
    ''' them again.
    ''' </summary>
    Private Sub cmd_GO_UP_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmd_GO_UP.Click
        cbo_Operation_Mode.Enabled = False
        cbo_Operation_Mode_1.Enabled = False

        cmd_GO_UP.Enabled = False
        cmd_GO_DOWN.Enabled = False
        GroupBox1.Enabled = False
        GroupBox2.Enabled = False
        GroupBox3.Enabled = False
        GroupBox5.Enabled = False
        Frame1.Enabled = False
        Frame2.Enabled = False
        Frame3.Enabled = False
        Next_Card.Enabled = False
        Save_Config.Enabled = False
        Close_Renamed.Enabled = False
        ' Index is passed as 0, and stratmove does not read it; plus = 1 chooses the distances as
        ' stored.
        stratmove(0, 1)
    End Sub

    ''' <summary>
    ''' Same lock-down as cmd_GO_UP_Click, but it calls stratmove with plus = 0, which takes the
    ''' Case Else branches and negates the sub-mode 1 distances.
    ''' </summary>
    Private Sub cmd_GO_DOWN_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmd_GO_DOWN.Click
        cbo_Operation_Mode.Enabled = False
        cbo_Operation_Mode_1.Enabled = False
        cmd_GO_UP.Enabled = False
        cmd_GO_DOWN.Enabled = False
        GroupBox1.Enabled = False
        GroupBox2.Enabled = False
        GroupBox3.Enabled = False
        GroupBox5.Enabled = False
        Frame1.Enabled = False
        Frame2.Enabled = False
        Frame3.Enabled = False
        Next_Card.Enabled = False
        Save_Config.Enabled = False
        Close_Renamed.Enabled = False
        stratmove(0, 0)

    End Sub


    ''' <summary>
    ''' Stops the move and unlocks exactly the controls that the GO handlers disabled.
    ''' </summary>
    Private Sub cmd_STOP_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmd_STOP.Click

        ' The stop is issued for slot 1's axis, using that axis's deceleration time as the
        ' slow-down time.
        Call HSL_Motion.B_8102_sd_stop(intChoiceAxisNo1, Single_axis_move_time_dec(intChoiceAxisNo1))

        cbo_Operation_Mode.Enabled = True
        cbo_Operation_Mode_1.Enabled = True
        cmd_GO_UP.Enabled = True
        cmd_GO_DOWN.Enabled = True
        GroupBox1.Enabled = True
        GroupBox2.Enabled = True
        GroupBox3.Enabled = True
        GroupBox5.Enabled = True
        Frame1.Enabled = True
        Frame2.Enabled = True
        Frame3.Enabled = True
        Next_Card.Enabled = True
        Save_Config.Enabled = True
        Close_Renamed.Enabled = True
    End Sub
    ''' <summary>
    ''' Starts the interpolated move chosen by the two combo boxes. cbo_Operation_Mode selects line
    ''' (0) or arc (1), and cbo_Operation_Mode_1 selects sub-mode 0 or 1. plus chooses the stored
    ''' direction (1) or the reverse (any other value). If the outer mode index is neither 0 nor 1,
    ''' nothing is started.
    ''' </summary>
    Public Sub stratmove(ByRef Index As Integer, ByRef plus As Integer)
        Dim cur_position As Double
        Dim target_pos As Double


        ' The guard block runs before any motion call. Each early Exit Sub below leaves the
        ' controls that the GO handler disabled still disabled until Stop is pressed.
        If (cbo_Operation_Mode.SelectedIndex = 0) Then 'Liner
            ' A non-zero result from B_8102_motion_done makes stratmove refuse to start, so both
            ' axes must report 0 before a move is issued.
            If B_8102_motion_done(intChoiceAxisNo1) <> 0 Then
                MsgBox("Axis" & intChoiceAxisNo1 & " is Not Ready or In moving")
                Exit Sub
            End If
            If B_8102_motion_done(intChoiceAxisNo2) <> 0 Then
                MsgBox("Axis" & intChoiceAxisNo2 & " is Not Ready or In moving")
                Exit Sub
            End If

            ' in_move is shared state set elsewhere; any non-zero value blocks the start, so a
            ' running repeat sequence is not interrupted.
            If in_move <> 0 Then
                MsgBox("In repreat mode moving")
                Exit Sub
            End If

            ' The shared card and axis are pointed at slot 1, so the profile, speeds, acceleration
            ' times and S values below all come from axis 1. Axis 2 contributes only its distance.
            intChoiceCardNo = intChoiceCardNo1
            intChoiceAxisNo = intChoiceAxisNo1

            Dim Operation_Mode1 As Integer
            ' Operation_Mode1 is read once here. Values other than 0 or 1 match no Case, so
            ' nothing starts.
            Operation_Mode1 = Me.cbo_Operation_Mode_1.SelectedIndex

            ' plus = 1 passes the stored distances unchanged. Every other value reaches Case Else,
            ' which negates them only in sub-mode 1.
            Select Case plus
                Case 1
                    Select Case Operation_Mode1
                        Case 0

                            ' Profile 0 uses the T-curve start call; any other value uses the
                            ' S-curve call, which takes two extra S arguments.
                            If Single_axis_move_profile(intChoiceAxisNo) = 0 Then 'profile = T
                                Call HSL_Motion.B_8102_start_ta_move_xy(intChoiceCardNo, Single_axis_move_position_rel(intChoiceAxisNo1), Single_axis_move_position_rel(intChoiceAxisNo2), Single_axis_move_speed_min(intChoiceAxisNo), Single_axis_move_speed_max(intChoiceAxisNo), Single_axis_move_time_acc(intChoiceAxisNo), Single_axis_move_time_dec(intChoiceAxisNo))

                                ' In sub-mode 0, the direction is read back from the controller
                                ' after the start call, by comparing each axis's target with its
                                ' current position.
                                Call HSL_Motion.B_8102_get_target_pos(intChoiceAxisNo1, target_pos)
                                Call HSL_Motion.B_8102_get_position(intChoiceAxisNo1, cur_position)

                                ' For example, a target of 1000 with a current position of 200
                                ' gives +1; a target equal to the position gives -1, because the
                                ' test is strictly greater-than.
                                If target_pos > cur_position Then
                                    Me.move_direction(intChoiceAxisNo1) = 1
                                Else
                                    Me.move_direction(intChoiceAxisNo1) = -1
                                End If

                                Call HSL_Motion.B_8102_get_target_pos(intChoiceAxisNo2, target_pos)
                                Call HSL_Motion.B_8102_get_position(intChoiceAxisNo2, cur_position)

                                If target_pos > cur_position Then
                                    Me.move_direction(intChoiceAxisNo2) = 1
                                Else
                                    Me.move_direction(intChoiceAxisNo2) = -1
                                End If
                            Else 'profile =S
                                Call HSL_Motion.B_8102_start_sa_move_xy(intChoiceCardNo, Single_axis_move_position_rel(intChoiceAxisNo1), Single_axis_move_position_rel(intChoiceAxisNo2), Single_axis_move_speed_min(intChoiceAxisNo), Single_axis_move_speed_max(intChoiceAxisNo), Single_axis_move_time_acc(intChoiceAxisNo), Single_axis_move_time_dec(intChoiceAxisNo), Single_axis_move_s_vsacc(intChoiceAxisNo), Single_axis_move_s_vsdec(intChoiceAxisNo))

                                Call HSL_Motion.B_8102_get_target_pos(intChoiceAxisNo1, target_pos)
                                Call HSL_Motion.B_8102_get_position(intChoiceAxisNo1, cur_position)

                                If target_pos > cur_position Then
                                    Me.move_direction(intChoiceAxisNo1) = 1
                                Else
                                    Me.move_direction(intChoiceAxisNo1) = -1
                                End If

                                Call HSL_Motion.B_8102_get_target_pos(intChoiceAxisNo2, target_pos)
                                Call HSL_Motion.B_8102_get_position(intChoiceAxisNo2, cur_position)

                                If target_pos > cur_position Then
                                    Me.move_direction(intChoiceAxisNo2) = 1
                                Else
                                    Me.move_direction(intChoiceAxisNo2) = -1
                                End If
                            End If
                        ' In sub-mode 1, the direction comes from the sign of each stored distance
                        ' rather than from controller positions.
                        Case 1
                            If Single_axis_move_profile(intChoiceAxisNo) = 0 Then 'profile = T
                                Call HSL_Motion.B_8102_start_tr_move_xy(intChoiceCardNo, Single_axis_move_position_rel(intChoiceAxisNo1), Single_axis_move_position_rel(intChoiceAxisNo2), Single_axis_move_speed_min(intChoiceAxisNo), Single_axis_move_speed_max(intChoiceAxisNo), Single_axis_move_time_acc(intChoiceAxisNo), Single_axis_move_time_dec(intChoiceAxisNo))

                                ' A distance of 500 gives +1, while 0 or -500 gives -1.
                                If Single_axis_move_position_rel(intChoiceAxisNo1) > 0 Then move_direction(intChoiceAxisNo1) = 1 _
                                    Else Me.move_direction(intChoiceAxisNo1) = -1

                                If Single_axis_move_position_rel(intChoiceAxisNo2) > 0 Then move_direction(intChoiceAxisNo2) = 1 _
                                Else Me.move_direction(intChoiceAxisNo2) = -1
                            Else
                                Call HSL_Motion.B_8102_start_sr_move_xy(intChoiceCardNo, Single_axis_move_position_rel(intChoiceAxisNo1), Single_axis_move_position_rel(intChoiceAxisNo2), Single_axis_move_speed_min(intChoiceAxisNo), Single_axis_move_speed_max(intChoiceAxisNo), Single_axis_move_time_acc(intChoiceAxisNo), Single_axis_move_time_dec(intChoiceAxisNo), Single_axis_move_s_vsacc(intChoiceAxisNo), Single_axis_move_s_vsdec(intChoiceAxisNo))

                                If Single_axis_move_position_rel(intChoiceAxisNo1) > 0 Then move_direction(intChoiceAxisNo1) = 1 _
                                    Else Me.move_direction(intChoiceAxisNo1) = -1

                                If Single_axis_move_position_rel(intChoiceAxisNo2) > 0 Then move_direction(intChoiceAxisNo2) = 1 _
                                Else Me.move_direction(intChoiceAxisNo2) = -1
                            End If

                    End Select

                ' In the reverse branch, sub-mode 0 still passes the distances unnegated; only the
                ' direction read-back can differ from the forward case.
                Case Else
                    Select Case Operation_Mode1
                        Case 0

                            If Single_axis_move_profile(intChoiceAxisNo) = 0 Then 'profile = T
                                Call HSL_Motion.B_8102_start_ta_move_xy(intChoiceCardNo, Single_axis_move_position_rel(intChoiceAxisNo1), Single_axis_move_position_rel(intChoiceAxisNo2), Single_axis_move_speed_min(intChoiceAxisNo), Single_axis_move_speed_max(intChoiceAxisNo), Single_axis_move_time_acc(intChoiceAxisNo), Single_axis_move_time_dec(intChoiceAxisNo))

                                Call HSL_Motion.B_8102_get_target_pos(intChoiceAxisNo1, target_pos)
                                Call HSL_Motion.B_8102_get_position(intChoiceAxisNo1, cur_position)

                                If target_pos > cur_position Then
                                    Me.move_direction(intChoiceAxisNo1) = 1
                                Else
                                    Me.move_direction(intChoiceAxisNo1) = -1
                                End If

                                Call HSL_Motion.B_8102_get_target_pos(intChoiceAxisNo2, target_pos)
                                Call HSL_Motion.B_8102_get_position(intChoiceAxisNo2, cur_position)

                                If target_pos > cur_position Then
                                    Me.move_direction(intChoiceAxisNo2) = 1
                                Else
                                    Me.move_direction(intChoiceAxisNo2) = -1
                                End If
                            Else 'profile =S
                                Call HSL_Motion.B_8102_start_sa_move_xy(intChoiceCardNo, Single_axis_move_position_rel(intChoiceAxisNo1), Single_axis_move_position_rel(intChoiceAxisNo2), Single_axis_move_speed_min(intChoiceAxisNo), Single_axis_move_speed_max(intChoiceAxisNo), Single_axis_move_time_acc(intChoiceAxisNo), Single_axis_move_time_dec(intChoiceAxisNo), Single_axis_move_s_vsacc(intChoiceAxisNo), Single_axis_move_s_vsdec(intChoiceAxisNo))

                                Call HSL_Motion.B_8102_get_target_pos(intChoiceAxisNo1, target_pos)
                                Call HSL_Motion.B_8102_get_position(intChoiceAxisNo1, cur_position)

                                If target_pos > cur_position Then
                                    Me.move_direction(intChoiceAxisNo1) = 1
                                Else
                                    Me.move_direction(intChoiceAxisNo1) = -1
                                End If

                                Call HSL_Motion.B_8102_get_target_pos(intChoiceAxisNo2, target_pos)
                                Call HSL_Motion.B_8102_get_position(intChoiceAxisNo2, cur_position)

                                If target_pos > cur_position Then
                                    Me.move_direction(intChoiceAxisNo2) = 1
                                Else
                                    Me.move_direction(intChoiceAxisNo2) = -1
                                End If
                            End If
                        Case 1
                            If Single_axis_move_profile(intChoiceAxisNo) = 0 Then 'profile = T
                                ' Sub-mode 1 negates both distances, so a stored 500 and -300 are
                                ' sent as -500 and 300.
                                Call HSL_Motion.B_8102_start_tr_move_xy(intChoiceCardNo, -Single_axis_move_position_rel(intChoiceAxisNo1), -Single_axis_move_position_rel(intChoiceAxisNo2), Single_axis_move_speed_min(intChoiceAxisNo), Single_axis_move_speed_max(intChoiceAxisNo), Single_axis_move_time_acc(intChoiceAxisNo), Single_axis_move_time_dec(intChoiceAxisNo))

                                ' The direction signs flip to match the negated distances: a
                                ' stored 500 gives -1, and a stored 0 gives +1.
                                If Single_axis_move_position_rel(intChoiceAxisNo1) > 0 Then _
                                    Me.move_direction(intChoiceAxisNo1) = -1 Else Me.move_direction(intChoiceAxisNo1) = 1

                                If Single_axis_move_position_rel(intChoiceAxisNo2) > 0 Then _
                                Me.move_direction(intChoiceAxisNo2) = -1 Else Me.move_direction(intChoiceAxisNo2) = 1
                            Else
                                Call HSL_Motion.B_8102_start_sr_move_xy(intChoiceCardNo, -Single_axis_move_position_rel(intChoiceAxisNo1), -Single_axis_move_position_rel(intChoiceAxisNo2), Single_axis_move_speed_min(intChoiceAxisNo), Single_axis_move_speed_max(intChoiceAxisNo), Single_axis_move_time_acc(intChoiceAxisNo), Single_axis_move_time_dec(intChoiceAxisNo), Single_axis_move_s_vsacc(intChoiceAxisNo), Single_axis_move_s_vsdec(intChoiceAxisNo))

                                If Single_axis_move_position_rel(intChoiceAxisNo1) > 0 Then move_direction(intChoiceAxisNo1) = -1 _
                                    Else Me.move_direction(intChoiceAxisNo1) = 1

                                If Single_axis_move_position_rel(intChoiceAxisNo2) > 0 Then move_direction(intChoiceAxisNo2) = -1 _
                                Else Me.move_direction(intChoiceAxisNo2) = 1
                            End If
                    End Select


            End Select

        ElseIf (cbo_Operation_Mode.SelectedIndex = 1) Then    'cicurl

            ' The arc path repeats the line path's busy and repeat-mode guards before it reads the
            ' center fields.
            If B_8102_motion_done(intChoiceAxisNo1) <> 0 Then
                MsgBox("Axis" & intChoiceAxisNo1 & " is Not Ready or In moving")
                Exit Sub
            End If
            If B_8102_motion_done(intChoiceAxisNo2) <> 0 Then
                MsgBox("Axis" & intChoiceAxisNo2 & " is Not Ready or In moving")
                Exit Sub
            End If

            If in_move <> 0 Then
                MsgBox("In repreat mode moving")
                Exit Sub
            End If

            ' The same slot-1 rule applies: every profile setting comes from axis 1.
            intChoiceCardNo = intChoiceCardNo1
            intChoiceAxisNo = intChoiceAxisNo1
            Dim Operation_Mode1 As Integer
            Operation_Mode1 = Me.cbo_Operation_Mode_1.SelectedIndex
            ' CDbl raises InvalidCastException on empty or non-numeric text. It is caught here,
            ' a message is shown and nothing is started, so the controls stay disabled until Stop.
            Try
                dblCenterX = CDbl(Me.Pos_Center_X.Text)
                dblCenterY = CDbl(Me.Pos_Center_Y.Text)
            Catch ex As InvalidCastException
                MsgBox("Float Number required ")
                Exit Sub
            End Try

            ' srtDIR is 0 when the clockwise option is checked and 1 otherwise. It is passed
            ' unchanged in both the forward and reverse branches.
            If (Me.DIR_CW.Checked = True) Then srtDIR = 0 Else srtDIR = 1

            Select Case plus
                Case 1
                    Select Case Operation_Mode1
                        Case 0

                            If Single_axis_move_profile(intChoiceAxisNo) = 0 Then 'profile = T
                                ' The arc call takes the center from the form and the end point
                                ' from the two stored distances. Direction is then read back from
                                ' the controller, as in the line case.
                                Call B_8102_start_ta_arc_xy(intChoiceCardNo, dblCenterX, dblCenterY, Single_axis_move_position_rel(intChoiceAxisNo1), Single_axis_move_position_rel(intChoiceAxisNo2), srtDIR, Single_axis_move_speed_min(intChoiceAxisNo), Single_axis_move_speed_max(intChoiceAxisNo), Single_axis_move_time_acc(intChoiceAxisNo), Single_axis_move_time_dec(intChoiceAxisNo))

                                Call HSL_Motion.B_8102_get_target_pos(intChoiceAxisNo1, target_pos)
                                Call HSL_Motion.B_8102_get_position(intChoiceAxisNo1, cur_position)

                                If target_pos > cur_position Then
                                    Me.move_direction(intChoiceAxisNo1) = 1
                                Else
                                    Me.move_direction(intChoiceAxisNo1) = -1
                                End If

                                Call HSL_Motion.B_8102_get_target_pos(intChoiceAxisNo2, target_pos)
                                Call HSL_Motion.B_8102_get_position(intChoiceAxisNo2, cur_position)

                                If target_pos > cur_position Then
                                    Me.move_direction(intChoiceAxisNo2) = 1
                                Else
                                    Me.move_direction(intChoiceAxisNo2) = -1
                                End If
                            Else 'profile =S
                                Call B_8102_start_sa_arc_xy(intChoiceCardNo, dblCenterX, dblCenterY, Single_axis_move_position_rel(intChoiceAxisNo1), Single_axis_move_position_rel(intChoiceAxisNo2), srtDIR, Single_axis_move_speed_min(intChoiceAxisNo), Single_axis_move_speed_max(intChoiceAxisNo), Single_axis_move_time_acc(intChoiceAxisNo), Single_axis_move_time_dec(intChoiceAxisNo), Single_axis_move_s_vsacc(intChoiceAxisNo), Single_axis_move_s_vsdec(intChoiceAxisNo))

                                Call HSL_Motion.B_8102_get_target_pos(intChoiceAxisNo1, target_pos)
                                Call HSL_Motion.B_8102_get_position(intChoiceAxisNo1, cur_position)

                                If target_pos > cur_position Then
                                    Me.move_direction(intChoiceAxisNo1) = 1
                                Else
                                    Me.move_direction(intChoiceAxisNo1) = -1
                                End If

                                Call HSL_Motion.B_8102_get_target_pos(intChoiceAxisNo2, target_pos)
                                Call HSL_Motion.B_8102_get_position(intChoiceAxisNo2, cur_position)

                                If target_pos > cur_position Then
                                    Me.move_direction(intChoiceAxisNo2) = 1
                                Else
                                    Me.move_direction(intChoiceAxisNo2) = -1
                                End If
                            End If
                        Case 1
                            If Single_axis_move_profile(intChoiceAxisNo) = 0 Then 'profile = T
                                ' In sub-mode 1, the arc direction follows the sign of each
                                ' distance with the same rule as the line path, where 0 gives -1.
                                Call B_8102_start_tr_arc_xy(intChoiceCardNo, dblCenterX, dblCenterY, Single_axis_move_position_rel(intChoiceAxisNo1), Single_axis_move_position_rel(intChoiceAxisNo2), srtDIR, Single_axis_move_speed_min(intChoiceAxisNo), Single_axis_move_speed_max(intChoiceAxisNo), Single_axis_move_time_acc(intChoiceAxisNo), Single_axis_move_time_dec(intChoiceAxisNo))

                                If Single_axis_move_position_rel(intChoiceAxisNo1) > 0 Then move_direction(intChoiceAxisNo1) = 1 _
                                    Else Me.move_direction(intChoiceAxisNo1) = -1

                                If Single_axis_move_position_rel(intChoiceAxisNo2) > 0 Then move_direction(intChoiceAxisNo2) = 1 _
                                Else Me.move_direction(intChoiceAxisNo2) = -1
                            Else
                                B_8102_start_sr_arc_xy(intChoiceCardNo, dblCenterX, dblCenterY, Single_axis_move_position_rel(intChoiceAxisNo1), Single_axis_move_position_rel(intChoiceAxisNo2), srtDIR, Single_axis_move_speed_min(intChoiceAxisNo), Single_axis_move_speed_max(intChoiceAxisNo), Single_axis_move_time_acc(intChoiceAxisNo), Single_axis_move_time_dec(intChoiceAxisNo), Single_axis_move_s_vsacc(intChoiceAxisNo), Single_axis_move_s_vsdec(intChoiceAxisNo))

                                If Single_axis_move_position_rel(intChoiceAxisNo1) > 0 Then move_direction(intChoiceAxisNo1) = 1 _
                                    Else Me.move_direction(intChoiceAxisNo1) = -1

                                If Single_axis_move_position_rel(intChoiceAxisNo2) > 0 Then move_direction(intChoiceAxisNo2) = 1 _
                                Else Me.move_direction(intChoiceAxisNo2) = -1
                            End If
                    End Select

                ' In the reverse branch, sub-mode 0 passes the center, the end and srtDIR
                ' unchanged, so it issues the same arc as the forward button.
                Case Else
                    Select Case Operation_Mode1
                        Case 0

                            If Single_axis_move_profile(intChoiceAxisNo) = 0 Then 'profile = T
                                Call B_8102_start_ta_arc_xy(intChoiceCardNo, dblCenterX, dblCenterY, Single_axis_move_position_rel(intChoiceAxisNo1), Single_axis_move_position_rel(intChoiceAxisNo2), srtDIR, Single_axis_move_speed_min(intChoiceAxisNo), Single_axis_move_speed_max(intChoiceAxisNo), Single_axis_move_time_acc(intChoiceAxisNo), Single_axis_move_time_dec(intChoiceAxisNo))

                                Call HSL_Motion.B_8102_get_target_pos(intChoiceAxisNo1, target_pos)
                                Call HSL_Motion.B_8102_get_position(intChoiceAxisNo1, cur_position)

                                If target_pos > cur_position Then
                                    Me.move_direction(intChoiceAxisNo1) = 1
                                Else
                                    Me.move_direction(intChoiceAxisNo1) = -1
                                End If

                                Call HSL_Motion.B_8102_get_target_pos(intChoiceAxisNo2, target_pos)
                                Call HSL_Motion.B_8102_get_position(intChoiceAxisNo2, cur_position)

                                If target_pos > cur_position Then
                                    Me.move_direction(intChoiceAxisNo2) = 1
                                Else
                                    Me.move_direction(intChoiceAxisNo2) = -1
                                End If
                            Else 'profile =S
                                B_8102_start_sa_arc_xy(intChoiceCardNo, dblCenterX, dblCenterY, Single_axis_move_position_rel(intChoiceAxisNo1), Single_axis_move_position_rel(intChoiceAxisNo2), srtDIR, Single_axis_move_speed_min(intChoiceAxisNo), Single_axis_move_speed_max(intChoiceAxisNo), Single_axis_move_time_acc(intChoiceAxisNo), Single_axis_move_time_dec(intChoiceAxisNo), Single_axis_move_s_vsacc(intChoiceAxisNo), Single_axis_move_s_vsdec(intChoiceAxisNo))

                                Call HSL_Motion.B_8102_get_target_pos(intChoiceAxisNo1, target_pos)
                                Call HSL_Motion.B_8102_get_position(intChoiceAxisNo1, cur_position)

                                If target_pos > cur_position Then
                                    Me.move_direction(intChoiceAxisNo1) = 1
                                Else
                                    Me.move_direction(intChoiceAxisNo1) = -1
                                End If

                                Call HSL_Motion.B_8102_get_target_pos(intChoiceAxisNo2, target_pos)
                                Call HSL_Motion.B_8102_get_position(intChoiceAxisNo2, cur_position)

                                If target_pos > cur_position Then
                                    Me.move_direction(intChoiceAxisNo2) = 1
                                Else
                                    Me.move_direction(intChoiceAxisNo2) = -1
                                End If
                            End If
                        Case 1
                            If Single_axis_move_profile(intChoiceAxisNo) = 0 Then 'profile = T
                                ' Sub-mode 1 reverse negates both the center and the end, so a
                                ' center of (100, 0) and an end of (200, 0) are sent as (-100, 0)
                                ' and (-200, 0), while srtDIR is kept as it is.
                                B_8102_start_tr_arc_xy(intChoiceCardNo, -dblCenterX, -dblCenterY, -Single_axis_move_position_rel(intChoiceAxisNo1), -Single_axis_move_position_rel(intChoiceAxisNo2), srtDIR, Single_axis_move_speed_min(intChoiceAxisNo), Single_axis_move_speed_max(intChoiceAxisNo), Single_axis_move_time_acc(intChoiceAxisNo), Single_axis_move_time_dec(intChoiceAxisNo))

                                ' The signs flip to match the negated end point: a stored distance
                                ' of 200 gives -1, and a stored 0 gives +1.
                                If Single_axis_move_position_rel(intChoiceAxisNo1) > 0 Then _
                                    Me.move_direction(intChoiceAxisNo1) = -1 Else Me.move_direction(intChoiceAxisNo1) = 1

                                If Single_axis_move_position_rel(intChoiceAxisNo2) > 0 Then _
                                Me.move_direction(intChoiceAxisNo2) = -1 Else Me.move_direction(intChoiceAxisNo2) = 1
                            Else
                                B_8102_start_sr_arc_xy(intChoiceCardNo, -dblCenterX, -dblCenterY, -Single_axis_move_position_rel(intChoiceAxisNo1), -Single_axis_move_position_rel(intChoiceAxisNo2), srtDIR, Single_axis_move_speed_min(intChoiceAxisNo), Single_axis_move_speed_max(intChoiceAxisNo), Single_axis_move_time_acc(intChoiceAxisNo), Single_axis_move_time_dec(intChoiceAxisNo), Single_axis_move_s_vsacc(intChoiceAxisNo), Single_axis_move_s_vsdec(intChoiceAxisNo))

                                If Single_axis_move_position_rel(intChoiceAxisNo1) > 0 Then move_direction(intChoiceAxisNo1) = -1 _
                                    Else Me.move_direction(intChoiceAxisNo1) = 1

                                If Single_axis_move_position_rel(intChoiceAxisNo2) > 0 Then move_direction(intChoiceAxisNo2) = -1 _
                                Else Me.move_direction(intChoiceAxisNo2) = 1
                            End If
                    End Select
            End Select

        End If


    End Sub

    ''' <summary>
    ''' Stores an edited S acceleration for axis 1. It writes only when IsLoaded() returns
    ''' True and para_flag is not 1.
    ''' </summary>
    Private Sub S_Acceleration_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles S_Acceleration.TextChanged
        ' This check comes before the error handler is set, so a TextChanged event raised before
        ' IsLoaded returns True changes nothing.
        If Not IsLoaded() Then
            Exit Sub
        End If
        ' The only statement that can fail after this point is the CDbl conversion, so any failure
        ' there jumps to handler.
        On Error GoTo handler

        ' DisplayData sets this box while the axis buttons hold para_flag at 1, so this exit stops
        ' a redraw from writing the value back into the array.
        If Me.para_flag = 1 Then Exit Sub
        ' Text such as " 2.5" is stored as 2.5. Empty or non-numeric text fails here, which leaves
        ' the previous array value in place.
        Single_axis_move_s_vsacc(intChoiceAxisNo1) = CDbl(Me.S_Acceleration.Text)
        Exit Sub
' Each failed conversion shows the message once, so typing several invalid characters in a row
' raises the message after each one.
handler:
        MsgBox("Float Number required ")
        Exit Sub
    End Sub


End Class
