' Drives four motion axes from four panels on one form, each panel bound to the axis held in
' intChoiceAxisNo1 to intChoiceAxisNo4. stratmove takes a panel index and a plus or minus request
' and does one of two things. It starts a single absolute or relative move on that panel's axis,
' with the profile chosen from Curve_Mode and the acceleration values. Or, when the axis is in
' repeat mode, it only sets shared repeat flags and marks the panel busy in in_move. For each
' single move it stores the travel sign in move_direction. Timer1_Tick later multiplies that sign
' into the card's speed to show and chart signed velocities, and the tick also polls I/O, shows
' command positions and re-enables a panel's controls once its axis reports motion done.
Option Strict Off
Option Explicit On

Imports System
Imports System.Reflection
Imports System.Runtime.InteropServices
Partial Friend Class fouraxisoperate34
    Inherits System.Windows.Forms.Form
    '----------------------------------------------------------------------------------------------------
    'Custom Code Start
    '----------------------------------------------------------------------------------------------------
    '----------------------------------------------------------------------------------------------------
    ' * Constantly moving, one card four axis
    '-------------------------------------
    ' Abstract: Constant move
    '-------------------------------------
    Public WithEvents cmd_GO_DOWN_1 As System.Windows.Forms.Button
    Public WithEvents cmd_GO_UP_1 As System.Windows.Forms.Button
    Public WithEvents cmd_GO_UP_2 As System.Windows.Forms.Button
    Public WithEvents cmd_GO_DOWN_2 As System.Windows.Forms.Button
    Public WithEvents Next_Axis_2 As System.Windows.Forms.Button
    Public WithEvents Next_Card_2 As System.Windows.Forms.Button
    ''' <summary>
    ''' The SelectedIndex of each cbo_Operation_Mode_n chooses the move kind in stratmove: 0 gives
    ''' an absolute move and 1 a relative move. Any other value, including -1 when nothing is
    ''' selected, makes stratmove start nothing and set no flags for that request.
    ''' </summary>
    Public WithEvents cbo_Operation_Mode_2 As System.Windows.Forms.ComboBox
    ''' <summary>
    ''' When a panel's Repeat_Mode_OFF_n is checked, Timer1_Tick restores that panel's buttons and
    ''' frame after its axis reports motion done. While it is unchecked, the tick never re-enables
    ''' them.
    ''' </summary>
    Public WithEvents Repeat_Mode_OFF_2 As System.Windows.Forms.RadioButton
    ''' <summary>
    ''' Timer1_Tick pairs Frame6, Frame8, Frame10 and Frame12 with panels 1 to 4. A frame whose
    ''' Enabled is False is what lets the tick treat that panel as waiting for its move to finish.
    ''' </summary>
    Public WithEvents Frame8 As System.Windows.Forms.GroupBox
    Public WithEvents cbo_Operation_Mode_1 As System.Windows.Forms.ComboBox
    Public WithEvents cbo_Operation_Mode_3 As System.Windows.Forms.ComboBox
    Public WithEvents Next_Axis_3 As System.Windows.Forms.Button
    Public WithEvents Next_Card_3 As System.Windows.Forms.Button
    Public WithEvents Repeat_Mode_OFF_3 As System.Windows.Forms.RadioButton
    Public WithEvents Frame10 As System.Windows.Forms.GroupBox
    Public WithEvents Frame12 As System.Windows.Forms.GroupBox
    Public WithEvents Next_Axis_4 As System.Windows.Forms.Button
    Public WithEvents Next_Card_4 As System.Windows.Forms.Button
    Public WithEvents cbo_Operation_Mode_4 As System.Windows.Forms.ComboBox
    Public WithEvents Repeat_Mode_OFF_4 As System.Windows.Forms.RadioButton
    '-------------------------------------
    Sub stratmove(ByRef Index As Integer, ByRef plus As Integer)

        ' Index selects the panel: 0, 1 and 2 take panels 1 to 3, and any other value takes the
        ' fourth panel's axis and combo. The choice is copied into slot Index of the shared
        ' arrays, and every per-axis array below is then indexed through intChoiceAxisNoa(Index).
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
        '-------------------------------------
        If in_move(Index) Then
            ' Reached when this panel's in_move entry is nonzero, which the repeat branches below
            ' set to 1 (Option Strict Off lets the Integer act as a Boolean). The method returns
            ' before touching ABSOLUTE_Move_Repeat_Mode, the switches or the card.
            MsgBox("In repreat mode moving")
            Exit Sub
        End If

        ' Scratch values for the absolute branches. The command and actual positions are read just
        ' after a move starts, so their comparison gives the travel sign.
        Dim temp_current_pos As Double
        Dim temp_command_pos As Double
        '-------------------------------------
        If plus = 1 Then
            ' A plus value of 1 selects the plus side, and any other value takes the Else branch
            ' further down. Here SelectedIndex 0 means an absolute move to OM_Position1 and 1
            ' means a relative move by OM_Distance.
            If intSelectedIndexa(Index) = 0 Then
                ' 1:Absolute Move (Plus Direction)
                If Repeat_Mode(intChoiceAxisNoa(Index)) = 0 Then
                    '-------------------------------------
                    ABSOLUTE_Move_Repeat_Mode(intChoiceAxisNoa(Index)) = 0
                    ' This is a single, non-repeat move: Curve_Mode 0 picks a trapezoidal profile
                    ' and any other value an S-curve. The rates pass through Abs, but the equality
                    ' checks compare the signed values, so an acceleration of 100 with a
                    ' deceleration of -100 counts as unequal and goes to the asymmetric call.
                    If Curve_Mode(intChoiceAxisNoa(Index)) = 0 Then
                        ' Trapezoidal ??????????????????
                        If MP_Deceleration(intChoiceAxisNoa(Index)) = MP_Acceleration(intChoiceAxisNoa(Index)) Then
                            ' T ??????????? Deceleration = Acceleration
                            Call Pci_8134.start_a_move(intChoiceAxisNoa(Index), OM_Position1(intChoiceAxisNoa(Index)), MP_Start_vel(intChoiceAxisNoa(Index)), MP_Max_vel(intChoiceAxisNoa(Index)), System.Math.Abs(MP_Acceleration(intChoiceAxisNoa(Index))))
                            ' After the start, the direction comes from the command position
                            ' compared with the actual position, not from the target itself. For
                            ' example, command 1000 and position 0 give 1. Equal readings give -1,
                            ' and Timer1_Tick multiplies that sign into the speed it shows.
                            Call Pci_8134.get_command(intChoiceAxisNoa(Index), temp_command_pos)
                            Call Pci_8134.get_position(intChoiceAxisNoa(Index), temp_current_pos)
                            If temp_command_pos > temp_current_pos Then
                                move_direction(intChoiceAxisNoa(Index)) = 1
                            Else
                                move_direction(intChoiceAxisNoa(Index)) = -1
                            End If
                        Else
                            ' When deceleration differs from acceleration, the asymmetric
                            ' trapezoidal call is used and receives both rates.
                            Call Pci_8134.start_ta_move(intChoiceAxisNoa(Index), OM_Position1(intChoiceAxisNoa(Index)), MP_Start_vel(intChoiceAxisNoa(Index)), MP_Max_vel(intChoiceAxisNoa(Index)), System.Math.Abs(MP_Acceleration(intChoiceAxisNoa(Index))), System.Math.Abs(MP_Deceleration(intChoiceAxisNoa(Index))))
                            Call Pci_8134.get_command(intChoiceAxisNoa(Index), temp_command_pos)
                            Call Pci_8134.get_position(intChoiceAxisNoa(Index), temp_current_pos)
                            If temp_command_pos > temp_current_pos Then
                                move_direction(intChoiceAxisNoa(Index)) = 1
                            Else
                                move_direction(intChoiceAxisNoa(Index)) = -1
                            End If
                        End If
                        ' End of Trapezoidal ?????????????????????
                    Else
                        ' S-Curve ???????????????????????
                        If MP_Deceleration(intChoiceAxisNoa(Index)) = MP_Acceleration(intChoiceAxisNoa(Index)) And MP_S_Deceleration(intChoiceAxisNoa(Index)) = MP_S_Acceleration(intChoiceAxisNoa(Index)) Then
                            ' T ??????????? Deceleration = Acceleration
                            Call Pci_8134.start_s_move(intChoiceAxisNoa(Index), OM_Position1(intChoiceAxisNoa(Index)), MP_Start_vel(intChoiceAxisNoa(Index)), MP_Max_vel(intChoiceAxisNoa(Index)), System.Math.Abs(MP_Acceleration(intChoiceAxisNoa(Index))), System.Math.Abs(MP_S_Acceleration(intChoiceAxisNoa(Index))))
                            ' The symmetric S-curve path needs both pairs to match, deceleration
                            ' with acceleration and S deceleration with S acceleration. VB's And
                            ' evaluates both comparisons, and start_s_move above receives only the
                            ' acceleration and S acceleration.
                            Call Pci_8134.get_command(intChoiceAxisNoa(Index), temp_command_pos)
                            Call Pci_8134.get_position(intChoiceAxisNoa(Index), temp_current_pos)
                            If temp_command_pos > temp_current_pos Then
                                move_direction(intChoiceAxisNoa(Index)) = 1
                            Else
                                move_direction(intChoiceAxisNoa(Index)) = -1
                            End If
                        Else
                            ' If either pair differs, start_tas_move receives all four rates. For
                            ' example, acceleration 500 with deceleration 800 lands here even when
                            ' the two S values match.
                            Call Pci_8134.start_tas_move(intChoiceAxisNoa(Index), OM_Position1(intChoiceAxisNoa(Index)), MP_Start_vel(intChoiceAxisNoa(Index)), MP_Max_vel(intChoiceAxisNoa(Index)), System.Math.Abs(MP_Acceleration(intChoiceAxisNoa(Index))), System.Math.Abs(MP_S_Acceleration(intChoiceAxisNoa(Index))), System.Math.Abs(MP_Deceleration(intChoiceAxisNoa(Index))), System.Math.Abs(MP_S_Deceleration(intChoiceAxisNoa(Index))))
                            Call Pci_8134.get_command(intChoiceAxisNoa(Index), temp_command_pos)
                            Call Pci_8134.get_position(intChoiceAxisNoa(Index), temp_current_pos)
                            If temp_command_pos > temp_current_pos Then
                                move_direction(intChoiceAxisNoa(Index)) = 1
                            Else
                                move_direction(intChoiceAxisNoa(Index)) = -1
                            End If
                        End If
                        ' End of S-Curve ?????????????????????
                    End If
                    '-------------------------------------
                Else
                    ' Repeat mode is set for this axis, so nothing is sent to the card here. The
                    ' value 1 marks the plus side, and the minus branches store 2. switch1 to
                    ' switch8 are cleared and in_move(Index) is set, so any later stratmove call
                    ' for this panel stops at the in_move check.
                    ABSOLUTE_Move_Repeat_Mode(intChoiceAxisNoa(Index)) = 1
                    switch1 = False
                    switch2 = False
                    switch3 = False
                    switch4 = False
                    switch5 = False
                    switch6 = False
                    switch7 = False
                    switch8 = False
                    in_move(Index) = 1
                End If
                '-------------------------------------
            ElseIf intSelectedIndexa(Index) = 1 Then
                ' 3:Relative Move (Plus Direction)
                If Repeat_Mode(intChoiceAxisNoa(Index)) = 0 Then
                    '-------------------------------------
                    ABSOLUTE_Move_Repeat_Mode(intChoiceAxisNoa(Index)) = 0
                    ' For a relative move the distance is multiplied by 1.0 to pass it as a
                    ' Double. The trapezoidal choice mirrors the absolute case, but the S-curve
                    ' path always uses start_rs_move without comparing the deceleration or S
                    ' values.
                    If Curve_Mode(intChoiceAxisNoa(Index)) = 0 Then
                        ' Trapezoidal ??????????????????
                        If MP_Deceleration(intChoiceAxisNoa(Index)) = MP_Acceleration(intChoiceAxisNoa(Index)) Then
                            ' Decelration = Acceleration
                            Call Pci_8134.start_r_move(intChoiceAxisNoa(Index), OM_Distance(intChoiceAxisNoa(Index)) * 1.0, MP_Start_vel(intChoiceAxisNoa(Index)), MP_Max_vel(intChoiceAxisNoa(Index)), System.Math.Abs(MP_Acceleration(intChoiceAxisNoa(Index))))
                            ' The direction comes from the sign of OM_Distance rather than from
                            ' position reads. A distance of 300 gives 1, while zero or a negative
                            ' distance gives -1.
                            If OM_Distance(intChoiceAxisNoa(Index)) > 0 Then
                                move_direction(intChoiceAxisNoa(Index)) = 1
                            Else
                                move_direction(intChoiceAxisNoa(Index)) = -1
                            End If
                        Else
                            ' This call passes the acceleration and deceleration through Abs.
                            Call Pci_8134.start_t_move(intChoiceAxisNoa(Index), OM_Distance(intChoiceAxisNoa(Index)) * 1.0, MP_Start_vel(intChoiceAxisNoa(Index)), MP_Max_vel(intChoiceAxisNoa(Index)), System.Math.Abs(MP_Acceleration(intChoiceAxisNoa(Index))), System.Math.Abs(MP_Deceleration(intChoiceAxisNoa(Index))))
                            If OM_Distance(intChoiceAxisNoa(Index)) > 0 Then
                                move_direction(intChoiceAxisNoa(Index)) = 1
                            Else
                                move_direction(intChoiceAxisNoa(Index)) = -1
                            End If
                        End If
                        ' End of Trapezoidal ?????????????????????
                    Else
                        ' S-Curve ???????????????????????
                        Call Pci_8134.start_rs_move(intChoiceAxisNoa(Index), OM_Distance(intChoiceAxisNoa(Index)) * 1.0, MP_Start_vel(intChoiceAxisNoa(Index)), MP_Max_vel(intChoiceAxisNoa(Index)), System.Math.Abs(MP_Acceleration(intChoiceAxisNoa(Index))), System.Math.Abs(MP_S_Acceleration(intChoiceAxisNoa(Index))))
                        ' The start_rs_move call above takes only the acceleration and S
                        ' acceleration, so MP_Deceleration and MP_S_Deceleration have no effect on
                        ' relative S-curve moves.
                        If OM_Distance(intChoiceAxisNoa(Index)) > 0 Then
                            move_direction(intChoiceAxisNoa(Index)) = 1
                        Else
                            move_direction(intChoiceAxisNoa(Index)) = -1
                        End If
                        ' End of S-Curve ?????????????????????
                    End If
                    '-------------------------------------
                Else
                    ' This arms repeat mode the same way as the absolute plus branch: mode 1, all
                    ' eight switches cleared, the panel marked busy, and no card call.
                    ABSOLUTE_Move_Repeat_Mode(intChoiceAxisNoa(Index)) = 1
                    switch1 = False
                    switch2 = False
                    switch3 = False
                    switch4 = False
                    switch5 = False
                    switch6 = False
                    switch7 = False
                    switch8 = False
                    in_move(Index) = 1

                End If
                '-------------------------------------
            End If
            '-------------------------------------
        Else
            '-------------------------------------
            ' For Backward A , R
            If intSelectedIndexa(Index) = 0 Then
                ' 2:Absolute Move (Minus Direction)
                If Repeat_Mode(intChoiceAxisNoa(Index)) = 0 Then
                    '-------------------------------------
                    ABSOLUTE_Move_Repeat_Mode(intChoiceAxisNoa(Index)) = 0
                    ' The minus-side absolute move targets OM_Position2 rather than a negated
                    ' OM_Position1, so the axis may really travel either way. move_direction below
                    ' records the actual sign from the card readings.
                    If Curve_Mode(intChoiceAxisNoa(Index)) = 0 Then
                        ' Trapezoidal ??????????????????
                        If MP_Deceleration(intChoiceAxisNoa(Index)) = MP_Acceleration(intChoiceAxisNoa(Index)) Then
                            ' Decelration = Acceleration
                            Call Pci_8134.start_a_move(intChoiceAxisNoa(Index), OM_Position2(intChoiceAxisNoa(Index)), MP_Start_vel(intChoiceAxisNoa(Index)), MP_Max_vel(intChoiceAxisNoa(Index)), System.Math.Abs(MP_Acceleration(intChoiceAxisNoa(Index))))
                            Call Pci_8134.get_command(intChoiceAxisNoa(Index), temp_command_pos)
                            Call Pci_8134.get_position(intChoiceAxisNoa(Index), temp_current_pos)
                            If temp_command_pos > temp_current_pos Then
                                move_direction(intChoiceAxisNoa(Index)) = 1
                            Else
                                move_direction(intChoiceAxisNoa(Index)) = -1
                            End If
                        Else
                            Call Pci_8134.start_ta_move(intChoiceAxisNoa(Index), OM_Position2(intChoiceAxisNoa(Index)), MP_Start_vel(intChoiceAxisNoa(Index)), MP_Max_vel(intChoiceAxisNoa(Index)), System.Math.Abs(MP_Acceleration(intChoiceAxisNoa(Index))), System.Math.Abs(MP_Deceleration(intChoiceAxisNoa(Index))))
                            Call Pci_8134.get_command(intChoiceAxisNoa(Index), temp_command_pos)
                            Call Pci_8134.get_position(intChoiceAxisNoa(Index), temp_current_pos)
                            If temp_command_pos > temp_current_pos Then
                                move_direction(intChoiceAxisNoa(Index)) = 1
                            Else
                                move_direction(intChoiceAxisNoa(Index)) = -1
                            End If
                        End If
                        ' End of Trapezoidal ?????????????????????
                    Else
                        ' S-Curve ???????????????????????
                        If MP_Deceleration(intChoiceAxisNoa(Index)) = MP_Acceleration(intChoiceAxisNoa(Index)) And MP_S_Deceleration(intChoiceAxisNoa(Index)) = MP_S_Acceleration(intChoiceAxisNoa(Index)) Then
                            ' Decelration = Acceleration
                            Call Pci_8134.start_s_move(intChoiceAxisNoa(Index), OM_Position2(intChoiceAxisNoa(Index)), MP_Start_vel(intChoiceAxisNoa(Index)), MP_Max_vel(intChoiceAxisNoa(Index)), System.Math.Abs(MP_Acceleration(intChoiceAxisNoa(Index))), System.Math.Abs(MP_S_Acceleration(intChoiceAxisNoa(Index))))
                            Call Pci_8134.get_command(intChoiceAxisNoa(Index), temp_command_pos)
                            Call Pci_8134.get_position(intChoiceAxisNoa(Index), temp_current_pos)
                            If temp_command_pos > temp_current_pos Then
                                move_direction(intChoiceAxisNoa(Index)) = 1
                            Else
                                move_direction(intChoiceAxisNoa(Index)) = -1
                            End If
                        Else
                            Call Pci_8134.start_tas_move(intChoiceAxisNoa(Index), OM_Position2(intChoiceAxisNoa(Index)), MP_Start_vel(intChoiceAxisNoa(Index)), MP_Max_vel(intChoiceAxisNoa(Index)), System.Math.Abs(MP_Acceleration(intChoiceAxisNoa(Index))), System.Math.Abs(MP_S_Acceleration(intChoiceAxisNoa(Index))), System.Math.Abs(MP_Deceleration(intChoiceAxisNoa(Index))), System.Math.Abs(MP_S_Deceleration(intChoiceAxisNoa(Index))))
                            Call Pci_8134.get_command(intChoiceAxisNoa(Index), temp_command_pos)
                            Call Pci_8134.get_position(intChoiceAxisNoa(Index), temp_current_pos)
                            If temp_command_pos > temp_current_pos Then
                                move_direction(intChoiceAxisNoa(Index)) = 1
                            Else
                                move_direction(intChoiceAxisNoa(Index)) = -1
                            End If
                        End If
                        ' End of S-Curve ?????????????????????

                    End If
                    '-------------------------------------
                Else
                    ' The minus side stores 2 in ABSOLUTE_Move_Repeat_Mode, in both its absolute
                    ' and relative branches, where the plus side stores 1.
                    ABSOLUTE_Move_Repeat_Mode(intChoiceAxisNoa(Index)) = 2
                    switch1 = False
                    switch2 = False
                    switch3 = False
                    switch4 = False
                    switch5 = False
                    switch6 = False
                    switch7 = False
                    switch8 = False
                    in_move(Index) = 1
                End If
                '-------------------------------------
            ElseIf intSelectedIndexa(Index) = 1 Then
                ' 3:Relative Move (Minus Direction)

                If Repeat_Mode(intChoiceAxisNoa(Index)) = 0 Then
                    '-------------------------------------
                    ABSOLUTE_Move_Repeat_Mode(intChoiceAxisNoa(Index)) = 0
                    ' The minus-side relative move sends OM_Distance times -1.0: a distance of 500
                    ' goes out as -500, and -200 goes out as 200.
                    If Curve_Mode(intChoiceAxisNoa(Index)) = 0 Then
                        ' Trapezoidal ??????????????????
                        If MP_Deceleration(intChoiceAxisNoa(Index)) = MP_Acceleration(intChoiceAxisNoa(Index)) Then
                            ' Decelration = Acceleration
                            Call Pci_8134.start_r_move(intChoiceAxisNoa(Index), OM_Distance(intChoiceAxisNoa(Index)) * -1.0, MP_Start_vel(intChoiceAxisNoa(Index)), MP_Max_vel(intChoiceAxisNoa(Index)), System.Math.Abs(MP_Acceleration(intChoiceAxisNoa(Index))))
                            ' The sign rule is the inverse of the plus branch. A distance of 500
                            ' gives -1, while a distance of 0 or any negative distance gives 1.
                            If OM_Distance(intChoiceAxisNoa(Index)) > 0 Then
                                move_direction(intChoiceAxisNoa(Index)) = -1
                            Else
                                move_direction(intChoiceAxisNoa(Index)) = 1
                            End If
                        Else
                            ' Here too the rates reach start_t_move through Abs.
                            Call Pci_8134.start_t_move(intChoiceAxisNoa(Index), OM_Distance(intChoiceAxisNoa(Index)) * -1.0, MP_Start_vel(intChoiceAxisNoa(Index)), MP_Max_vel(intChoiceAxisNoa(Index)), System.Math.Abs(MP_Acceleration(intChoiceAxisNoa(Index))), System.Math.Abs(MP_Deceleration(intChoiceAxisNoa(Index))))
                            If OM_Distance(intChoiceAxisNoa(Index)) > 0 Then
                                move_direction(intChoiceAxisNoa(Index)) = -1
                            Else
                                move_direction(intChoiceAxisNoa(Index)) = 1
                            End If
                        End If
                        ' End of Trapezoidal ?????????????????????
                    Else
                        ' S-Curve ???????????????????????
                        Call Pci_8134.start_rs_move(intChoiceAxisNoa(Index), OM_Distance(intChoiceAxisNoa(Index)) * -1.0, MP_Start_vel(intChoiceAxisNoa(Index)), MP_Max_vel(intChoiceAxisNoa(Index)), System.Math.Abs(MP_Acceleration(intChoiceAxisNoa(Index))), System.Math.Abs(MP_S_Acceleration(intChoiceAxisNoa(Index))))
                        ' The S-curve relative call follows the same inverted sign rule as the
                        ' trapezoidal ones above.
                        If OM_Distance(intChoiceAxisNoa(Index)) > 0 Then
                            move_direction(intChoiceAxisNoa(Index)) = -1
                        Else
                            move_direction(intChoiceAxisNoa(Index)) = 1
                        End If
                        ' End of S-Curve ?????????????????????
                    End If
                    '-------------------------------------
                Else
                    ' The relative minus branch also stores 2, so the repeat flag alone does not
                    ' tell an absolute move from a relative one. The combo choice is kept
                    ' separately in intSelectedIndexa(Index).
                    ABSOLUTE_Move_Repeat_Mode(intChoiceAxisNoa(Index)) = 2
                    switch1 = False
                    switch2 = False
                    switch3 = False
                    switch4 = False
                    switch5 = False
                    switch6 = False
                    switch7 = False
                    switch8 = False
                    in_move(Index) = 1
                End If
                '------------------------------------
            End If
        End If
    End Sub
    ''' <summary>
    ''' Refreshes I/O status, signed speeds, the velocity chart and positions for the four chosen
    ''' axes. It also re-enables a panel's controls once its single move ends. Work is done only for
    ''' the PCI-8134 card type while DefInstance.IsLoaded is true.
    ''' </summary>
    Private Sub Timer1_Tick(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Timer1.Tick
        ' i receives each axis's command position in turn and is reused for all four. Each text
        ' box is therefore written straight after its own read.
        Dim i As Integer
        Dim temp_double_cur_vel As Double

        ' Any error in the tick jumps to AbleToClose, which clears timer1go. Without that reset
        ' the guard below would stay True, and every later tick would return early.
        On Error GoTo AbleToClose
        If ChoiceCardType = "PCI-8134" Then
            If DefInstance.IsLoaded Then
                ' While bolInRWData is set, the tick returns at once, skipping all card reads and
                ' leaving timer1go unchanged.
                If bolInRWData Then Exit Sub
                ' timer1go is a re-entry guard. It is set here and cleared only at the end of a
                ' full pass or in the error handler, so a tick that arrives while a pass is still
                ' running returns through the Else branch.
                If timer1go = False Then
                    timer1go = True
                    Dim dwStatus1 As Integer
                    Dim dwStatus2 As Integer
                    Dim dwStatus3 As Integer
                    Dim dwStatus4 As Integer
                    Pci_8134.get_io_status(intChoiceAxisNo1, dwStatus1)
                    ' The extra parentheses make VB pass dwStatus1 by value, so process_io_status1
                    ' cannot change the local variable. The same holds for the other three calls.
                    process_io_status1((dwStatus1))
                    Pci_8134.get_io_status(intChoiceAxisNo2, dwStatus2)
                    process_io_status2((dwStatus2))
                    Pci_8134.get_io_status(intChoiceAxisNo3, dwStatus3)
                    process_io_status3((dwStatus3))
                    Pci_8134.get_io_status(intChoiceAxisNo4, dwStatus4)
                    process_io_status4((dwStatus4))

                    Pci_8134.B_8134_get_current_speed(intChoiceAxisNo1, temp_double_cur_vel)
                    ' The card's speed is multiplied by the move_direction that stratmove stored
                    ' for this axis; for example, speed 2000 with direction -1 shows -2000. An
                    ' axis armed for repeat gets no new move_direction from stratmove, so it keeps
                    ' its earlier sign.
                    velcityarray(0) = temp_double_cur_vel * move_direction(intChoiceAxisNo1)
                    Show_Vel_1.Text = CStr(velcityarray(0))
                    Pci_8134.B_8134_get_current_speed(intChoiceAxisNo2, temp_double_cur_vel)
                    velcityarray(1) = temp_double_cur_vel * move_direction(intChoiceAxisNo2)
                    Show_Vel_2.Text = CStr(velcityarray(1))
                    Pci_8134.B_8134_get_current_speed(intChoiceAxisNo3, temp_double_cur_vel)
                    velcityarray(2) = temp_double_cur_vel * move_direction(intChoiceAxisNo3)
                    Show_Vel_3.Text = CStr(velcityarray(2))
                    Pci_8134.B_8134_get_current_speed(intChoiceAxisNo4, temp_double_cur_vel)
                    velcityarray(3) = temp_double_cur_vel * move_direction(intChoiceAxisNo4)
                    Show_Vel_4.Text = CStr(velcityarray(3))
                    ' velcityarray holds the four panels' signed speeds in panel order, entries 0
                    ' to 3, and they are handed to the chart in a single call on every full pass.
                    DChart1.PlotCharts(velcityarray, 4, System.Reflection.Missing.Value)
                    ' The command position is read into an Integer here. Str puts a leading space
                    ' before non-negative values.
                    Call Pci_8134.get_command(intChoiceAxisNo1, i)
                    Command_Position_1.Text = Str(i)
                    Call Pci_8134.get_command(intChoiceAxisNo2, i)
                    Command_Position_2.Text = Str(i)
                    Call Pci_8134.get_command(intChoiceAxisNo3, i)
                    Command_Position_3.Text = Str(i)
                    Call Pci_8134.get_command(intChoiceAxisNo4, i)
                    Command_Position_4.Text = Str(i)
                    If Repeat_Mode_OFF_11.Checked Then
                        ' Panel 1 is restored only when its frame is disabled and motion_done
                        ' returns nonzero for its axis. VB's And still calls motion_done when the
                        ' frame is already enabled. Once restored, Frame6.Enabled is True, so
                        ' later ticks skip this block until the frame is disabled again.
                        If Pci_8134.motion_done(intChoiceAxisNo1) <> 0 And Not Frame6.Enabled Then
                            Next_Card_1.Enabled = True
                            Next_Axis_1.Enabled = True
                            Frame6.Enabled = True
                            cmd_GO_UP_1.Enabled = True
                            cmd_GO_DOWN_1.Enabled = True
                            ' Save_Config and Close_Renamed are shared by all panels and are
                            ' re-enabled only once no panel's axis moves.
                            If AllPanelsIdle() Then
                                Save_Config.Enabled = True
                                Close_Renamed.Enabled = True
                            End If
                        End If
                    End If
                    ' Panels 2 to 4 repeat the same check, each with its own axis, frame and
                    ' buttons.
                    If Repeat_Mode_OFF_2.Checked Then
                        If Pci_8134.motion_done(intChoiceAxisNo2) <> 0 And Not Frame8.Enabled Then
                            Next_Card_2.Enabled = True
                            Next_Axis_2.Enabled = True
                            Frame8.Enabled = True
                            cmd_GO_UP_2.Enabled = True
                            cmd_GO_DOWN_2.Enabled = True
                            If AllPanelsIdle() Then
                                Save_Config.Enabled = True
                                Close_Renamed.Enabled = True
                            End If
                        End If
                    End If
                    If Repeat_Mode_OFF_3.Checked Then
                        If Pci_8134.motion_done(intChoiceAxisNo3) <> 0 And Not Frame10.Enabled Then
                            Next_Card_3.Enabled = True
                            Next_Axis_3.Enabled = True
                            Frame10.Enabled = True
                            cmd_GO_UP_3.Enabled = True
                            cmd_GO_DOWN_3.Enabled = True
                            If AllPanelsIdle() Then
                                Save_Config.Enabled = True
                                Close_Renamed.Enabled = True
                            End If
                        End If
                    End If
                    If Repeat_Mode_OFF_4.Checked Then
                        If Pci_8134.motion_done(intChoiceAxisNo4) <> 0 And Not Frame12.Enabled Then
                            Next_Card_4.Enabled = True
                            Next_Axis_4.Enabled = True
                            Frame12.Enabled = True
                            cmd_GO_UP_4.Enabled = True
                            cmd_GO_DOWN_4.Enabled = True
                            If AllPanelsIdle() Then
                                Save_Config.Enabled = True
                                Close_Renamed.Enabled = True
                            End If
                        End If
                    End If
                    ' The guard is cleared only after a complete pass. The early returns above
                    ' leave it as it was.
                    timer1go = False
                Else : Exit Sub
                End If
            End If
        End If
        ' Keeps the normal path from running on into the error label.
        Exit Sub
AbleToClose:
        ' On an error the rest of this tick's reads and enables are skipped, and the guard is
        ' released so the next tick can make a full pass.
        timer1go = False


    End Sub
    '----------------------------------------------------------------------------------------------------
    'Custom Code End
    '----------------------------------------------------------------------------------------------------
End Class
