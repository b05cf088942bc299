Option Strict Off
Option Explicit On

Imports System.Threading

Partial Friend Class fouraxisoperate44
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Repeat mode of slot 1 (index 0); slots 2 to 4 have the same loop on their own flags.
    ''' </summary>
    Public Sub Thread_repeat_mode_0()
        ' Runs for as long as the thread lives, checking Thread0_go every 100 ms. When the flag is
        ' 1, it runs Repeat_Move for slot index 0 in the stored direction, and that call returns
        ' only when the slot's repeat ends. Both statements after Then belong to the single-line
        ' If, so the flag is cleared only after that return, and the loop then waits for the next
        ' request.
        Do
            If Thread0_go = 1 Then Repeat_Move(0, Thread0_plus) : Thread0_go = 0
            Thread.Sleep(100)
        Loop
    End Sub

    ''' <summary>
    ''' Same polling loop for slot index 1, driven by Thread1_go and Thread1_plus.
    ''' </summary>
    Public Sub Thread_repeat_mode_1()
        Do
            If Thread1_go = 1 Then Repeat_Move(1, Thread1_plus) : Thread1_go = 0
            Thread.Sleep(100)
        Loop
    End Sub

    ''' <summary>
    ''' Same polling loop for slot index 2, driven by Thread2_go and Thread2_plus.
    ''' </summary>
    Public Sub Thread_repeat_mode_2()
        Do
            If Thread2_go = 1 Then Repeat_Move(2, Thread2_plus) : Thread2_go = 0
            Thread.Sleep(100)
        Loop
    End Sub

    ''' <summary>
    ''' Same polling loop for slot index 3, driven by Thread3_go and Thread3_plus.
    ''' </summary>
    Public Sub Thread_repeat_mode_3()
        Do
            If Thread3_go = 1 Then Repeat_Move(3, Thread3_plus) : Thread3_go = 0
            Thread.Sleep(100)
        Loop
    End Sub

    ''' <summary>
    ''' While slot y is in repeat motion (in_move(y) = 1, cleared by its Stop), moves its axis by
    ''' Distance, first in the direction pressed (plus = 1 up, else down), then back, and so on;
    ''' each move starts once the previous one is done and Move_Delay has passed.
    ''' </summary>
    Private Sub Repeat_Move(ByVal y As Integer, ByVal plus As Integer)
        Dim sign As Integer
        Dim done_status As Integer
        ' The axis is read once, so changing intChoiceAxisNoa(y) during a run does not move the
        ' repeat to another axis.
        Dim axis As Integer = intChoiceAxisNoa(y)
        If plus = 1 Then sign = 1 Else sign = -1
        Do While in_move(y) = 1
            ' While bolInRWData is True, no status is read and no leg starts; the loop just keeps
            ' polling every 10 ms.
            If bolInRWData = False Then
                da = B_8144_motion_done(axis, done_status)
                ' A done_status of 0 is taken as the axis being at rest, so the next leg can
                ' start.
                If done_status = 0 Then
                    ' The delay is kept in milliseconds: the help text shows the Move_Delay box
                    ' value multiplied by 1000.
                    Thread.Sleep(CInt(Single_axis_move_delay(axis)))
                    ' Stop may clear in_move during the delay; checking again here keeps one extra
                    ' leg from starting after Stop.
                    If in_move(y) <> 1 Then Exit Do
                    If Single_axis_move_profile(axis) = 0 Then
                        Call B_8144_start_tr_move(axis, sign * Single_axis_move_position_rel(axis), Single_axis_move_speed_min(axis), Single_axis_move_speed_max(axis), Single_axis_move_time_acc(axis))
                    Else
                        Call B_8144_start_sr_move(axis, sign * Single_axis_move_position_rel(axis), Single_axis_move_speed_min(axis), Single_axis_move_speed_max(axis), Single_axis_move_time_acc(axis))
                    End If
                    ' move_direction holds the real travel sign. For example, with Distance -500
                    ' and sign 1 the axis moves -500, so it is set to -1.
                    If Single_axis_move_position_rel(axis) > 0 Then
                        move_direction(axis) = sign
                    Else
                        move_direction(axis) = -sign
                    End If
                    ' Flipping the sign makes the next leg go back the way it came.
                    sign = -sign
                End If
            End If
            Thread.Sleep(10)
        Loop
    End Sub

    ''' <summary>
    ''' Puts the statement behind a control (name ending in the slot number 1 to 4, or 0 to 3 for
    ''' the remaining-pulse controls) into the help window.
    ''' </summary>
    Private Sub frmhelp_txt(ByVal sendbox As String)
        ' The last character is the slot digit, for example "3" for "Start_Velocity_3".
        Dim n As String = Microsoft.VisualBasic.Right(sendbox, 1)
        ' Remaining-pulse controls are numbered 0 to 3, so one is added: "RemainingPulse2" gives n
        ' = "3" and so intChoiceAxisNo3.
        If sendbox Like "*RemainingPulse#" Then n = CStr(CInt(n) + 1)
        Dim axis As String = "intChoiceAxisNo" & n
        ' Dropping the last character gives the prefix. A name that matches no Case leaves
        ' txtfrmhelp unchanged, so the help window shows the previous text again.
        Select Case Microsoft.VisualBasic.Left(sendbox, Len(sendbox) - 1)
            Case "Start_Velocity_"
                txtfrmhelp = "Single_axis_move_speed_min(" & axis & ") = CDbl(" & sendbox & ".Text)"
            Case "Maximum_Velocity_"
                txtfrmhelp = "Single_axis_move_speed_max(" & axis & ") = CDbl(" & sendbox & ".Text)"
            Case "Move_Delay_"
                txtfrmhelp = "Single_axis_move_delay(" & axis & ") = CDbl(" & sendbox & ".Text) * 1000.0#"
            Case "T_Acceleration_"
                txtfrmhelp = "Single_axis_move_time_acc(" & axis & ") = CDbl(" & sendbox & ".Text)"
            Case "Distance"
                txtfrmhelp = "Single_axis_move_position_rel(" & axis & ") = CDbl(" & sendbox & ".Text)"
            Case "Repeat_Mode_OFF_"
                txtfrmhelp = "Single_axis_move_repeat_mode(" & axis & ") = 0"
            Case "Repeat_Mode_ON_"
                txtfrmhelp = "Single_axis_move_repeat_mode(" & axis & ") = 1"
            Case "Vel_T_Curve_"
                txtfrmhelp = "Single_axis_move_profile(" & axis & ") = 0"
            Case "Vel_S_Curve_"
                txtfrmhelp = "Single_axis_move_profile(" & axis & ") = 1"
            Case "cmd_STOP_"
                txtfrmhelp = "B_8144_emg_stop(" & axis & ")"
            Case "RemainingPulse"
                txtfrmhelp = "B_8144_get_remaining_pulse(" & axis & ", RemainingPulse)"
            Case "Reset_RemainingPulse"
                txtfrmhelp = "B_8144_set_remaining_pulse(" & axis & ", 0)"
            Case "Next_Car"
                txtfrmhelp = "intChoiceCardNo = intChoiceCardNo + 1"
        End Select
        frmhelpa.TextBox1.Text = txtfrmhelp
    End Sub

    Private Sub fouraxisoperate44_Closed(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Me.Closed
        ' All four axes are emergency-stopped before their worker threads are aborted.
        Call B_8144_emg_stop(intChoiceAxisNo1)
        Call B_8144_emg_stop(intChoiceAxisNo2)
        Call B_8144_emg_stop(intChoiceAxisNo3)
        Call B_8144_emg_stop(intChoiceAxisNo4)
        Thread_0.Abort()
        Thread_1.Abort()
        Thread_2.Abort()
        Thread_3.Abort()
        ' Clearing these flags marks the form as no longer loaded for the code that checks them.
        bolfouraxisoperate44a = False
        DefInstance.IsLoaded = False
    End Sub
End Class
