Option Strict Off
Option Explicit On

Imports System.Threading

Partial Friend Class Operate74
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Repeat mode: while a move button is held (in_move = 1), moves the axis back and forth, each
    ''' move once the previous one is done and Move_Delay has passed: between Position1 and
    ''' Position2 (intSelectedIndexa 0, absolute), or by Distance first in the direction pressed
    ''' (Thread0_plus: 1 forward, 0 backward) and then back (intSelectedIndexa 1, relative).
    ''' </summary>
    Sub Thread_repeat_mode_0()
        ' leg is +1 or -1. It picks Position1 or Position2 in absolute mode and sets the sign of
        ' Distance in relative mode, and it flips after each started move.
        Dim leg As Integer
        Dim target_pos, current_pos As Double
        Do
            If Thread0_go = 1 And in_move = 1 And bolInRWData = False Then
                ' The axis is copied once per run, so a change to intChoiceAxisNo while the run is
                ' going does not move a different axis.
                intChoiceAxisNoa = intChoiceAxisNo
                If Thread0_plus = 1 Then leg = 1 Else leg = -1
                Do While in_move = 1
                    ' A new leg starts only when B_8174_motion_done returns 0. Any other value
                    ' means waiting in 10 ms steps.
                    If B_8174_motion_done(intChoiceAxisNoa) = 0 Then
                        ' Thread.Sleep reads the stored delay as milliseconds, and CInt rounds it
                        ' first. For example, 499.6 becomes 500.
                        Thread.Sleep(CInt(Single_axis_move_delay(intChoiceAxisNoa)))
                        ' in_move is checked again after the delay, so releasing the button during
                        ' the wait starts no further move.
                        If in_move <> 1 Then Exit Do
                        If intSelectedIndexa = 0 Then
                            If leg = 1 Then target_pos = Single_axis_move_position_abs1(intChoiceAxisNoa) Else target_pos = Single_axis_move_position_abs2(intChoiceAxisNoa)
                            B_8174_get_position(intChoiceAxisNoa, current_pos)
                            If Single_axis_move_profile(intChoiceAxisNoa) = 0 Then
                                B_8174_start_ta_move(intChoiceAxisNoa, target_pos, Single_axis_move_speed_min(intChoiceAxisNoa), Single_axis_move_speed_max(intChoiceAxisNoa), Single_axis_move_time_acc(intChoiceAxisNoa), Single_axis_move_time_dec(intChoiceAxisNoa))
                            Else
                                B_8174_start_sa_move(intChoiceAxisNoa, target_pos, Single_axis_move_speed_min(intChoiceAxisNoa), Single_axis_move_speed_max(intChoiceAxisNoa), Single_axis_move_time_acc(intChoiceAxisNoa), Single_axis_move_time_dec(intChoiceAxisNoa), Single_axis_move_s_vsacc(intChoiceAxisNoa), Single_axis_move_s_vsdec(intChoiceAxisNoa))
                            End If
                            ' The direction comes from the position read before the move started.
                            ' A target equal to that position records -1.
                            If target_pos > current_pos Then
                                move_direction(intChoiceAxisNoa) = 1
                            Else
                                move_direction(intChoiceAxisNoa) = -1
                            End If
                        Else
                            If Single_axis_move_profile(intChoiceAxisNoa) = 0 Then
                                B_8174_start_tr_move(intChoiceAxisNoa, leg * Single_axis_move_position_rel(intChoiceAxisNoa), Single_axis_move_speed_min(intChoiceAxisNoa), Single_axis_move_speed_max(intChoiceAxisNoa), Single_axis_move_time_acc(intChoiceAxisNoa), Single_axis_move_time_dec(intChoiceAxisNoa))
                            Else
                                B_8174_start_sr_move(intChoiceAxisNoa, leg * Single_axis_move_position_rel(intChoiceAxisNoa), Single_axis_move_speed_min(intChoiceAxisNoa), Single_axis_move_speed_max(intChoiceAxisNoa), Single_axis_move_time_acc(intChoiceAxisNoa), Single_axis_move_time_dec(intChoiceAxisNoa), Single_axis_move_s_vsacc(intChoiceAxisNoa), Single_axis_move_s_vsdec(intChoiceAxisNoa))
                            End If
                            ' The recorded direction is leg times the sign of Distance. For
                            ' example, leg -1 and Distance -5 give a move of +5 and direction 1. A
                            ' zero Distance records -leg.
                            If Single_axis_move_position_rel(intChoiceAxisNoa) > 0 Then
                                move_direction(intChoiceAxisNoa) = leg
                            Else
                                move_direction(intChoiceAxisNoa) = -leg
                            End If
                        End If
                        ' Flipping leg makes the next move go back the other way.
                        leg = -leg
                    End If
                    Thread.Sleep(10)
                Loop
                ' Thread0_go must be set to 1 again before another run can start.
                Thread0_go = 0
            End If
            ' This outer loop never exits, so the thread keeps polling every 100 ms.
            Thread.Sleep(100)
        Loop
    End Sub
End Class
