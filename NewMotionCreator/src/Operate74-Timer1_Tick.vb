' Polls the chosen PCI-8174 axis on each Timer1 tick and mirrors it in the form. It shows the I/O
' status lamps, speed, command and actual position, their difference, target position, motion
' status text and four digital inputs. A poll runs only when the form is loaded, bolInRWData is
' False, and neither a previous poll (timer1go) nor DBoolean2_ButtonClick (DBoolean2go) is busy.
' In repeat mode 0, once the axis reports done while the controls are still locked, it replays the
' release of both move buttons so the controls return.
Option Strict Off
Option Explicit On
Imports System.Threading
Imports VB = Microsoft.VisualBasic
Partial Friend Class Operate74
	Inherits System.Windows.Forms.Form
	
	Private Sub Timer1_Tick(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Timer1.Tick
		' Any runtime error jumps to the handler, which clears timer1go so later ticks are not
		' locked out.
		On Error GoTo on_error_handle
		'define the variables
		Dim target_pos, current_pos, Command_Position_Digital As Double
		Dim ea As Integer
        'timer to update the current position and status of the axis and read DI status
        If ChoiceCardType = "PCI-8174" Then
            'start to update the current position and current speed of the axis
            If Not DefInstance.IsLoaded Then Return
            If bolInRWData = False Then
                If timer1go = False And DBoolean2go = False Then
                    timer1go = True
                    B_8174_get_io_status(intChoiceAxisNO, io_sts)
                    ' Status bits are shown in reverse: bit 0 lights lamp 14 and bit 14 lights
                    ' lamp 0, so io_sts = 5 sets lamps 14 and 12. Each And yields the bit's value
                    ' or 0, which SetState receives as is.
                    DBoolean4.SetState(14, 1 And io_sts)
                    DBoolean4.SetState(13, 2 And io_sts)
                    DBoolean4.SetState(12, 4 And io_sts)
                    DBoolean4.SetState(11, 8 And io_sts)
                    DBoolean4.SetState(10, 16 And io_sts)
                    DBoolean4.SetState(9, 32 And io_sts)
                    DBoolean4.SetState(8, 64 And io_sts)
                    DBoolean4.SetState(7, 128 And io_sts)
                    DBoolean4.SetState(6, 256 And io_sts)
                    DBoolean4.SetState(5, 512 And io_sts)
                    DBoolean4.SetState(4, 1024 And io_sts)
                    DBoolean4.SetState(3, 2048 And io_sts)
                    DBoolean4.SetState(2, 4096 And io_sts)
                    DBoolean4.SetState(1, 8192 And io_sts)
                    DBoolean4.SetState(0, 16384 And io_sts)
                    
                    ' In mode 3 the speed read is skipped and 0 is shown.
                    If Single_axis_move_mode(intChoiceAxisNO) <> 3 Then
                        ea = B_8174_get_current_speed(intChoiceAxisNO, current_pos)
                    Else
                        current_pos = 0
                    End If
                    
                    Show_Vel.Text = Str(current_pos)
                    
                    ea = B_8174_get_command(intChoiceAxisNO, Command_Position_Digital)
                    Command_Position.Text = Str(Command_Position_Digital)
                    
                    ea = B_8174_get_position(intChoiceAxisNO, current_pos)
                    Text5_1.Text = Str(current_pos)
                    ' Command minus actual position: 1000 and 998 show " 2", since Str adds a
                    ' leading space for non-negative numbers.
                    Text5_2.Text = Str(Command_Position_Digital - current_pos)
                    
                    ea = B_8174_get_target_pos(intChoiceAxisNO, target_pos)
                    Text5_3.Text = Str(target_pos)
                    
                    ' io_sts is overwritten here by motion_done, and Operate74_Closed reads the
                    ' resulting Text7 to choose the stop call.
                    io_sts = B_8174_motion_done(intChoiceAxisNO)
                    Text7.Text = Check_io_sts(io_sts)
                    
                    If grp_Single_axis_move_repeat_mode_0.Checked = True Then
                        
                        ' A disabled Next_Card means a press in DBoolean2_ButtonClick has locked
                        ' the controls. Once motion_done returns 0, the two state-0 calls run its
                        ' release branch for both buttons.
                        If B_8174_motion_done(intChoiceAxisNO) = 0 And Next_Card.Enabled = False Then
                            DBoolean2.ControlMode = 1
                            DBoolean1.ControlMode = 1
                            
                            DBoolean1.BackColor = ColorTranslator.FromOle(&HFF8080)
                            DBoolean1.TopColor = ColorTranslator.FromOle(&HFFC0C0)
                            DBoolean2.BackColor = ColorTranslator.FromOle(&HFF8080)
                            DBoolean2.TopColor = ColorTranslator.FromOle(&HFFC0C0)
                            DBoolean2.SetState(0, 0)
                            DBoolean2.SetState(1, 0)
                            
                            DBoolean2_ButtonClick(DBoolean2, New AxBelbeLia._DDBooleanEvents_ButtonClickEvent(0, 0))
                            DBoolean2_ButtonClick(DBoolean2, New AxBelbeLia._DDBooleanEvents_ButtonClickEvent(1, 0))
                            
                        End If
                    End If
                    
                    ' Only the low four input bits are shown, with bit n on lamp n.
                    B_8174_get_gpio_input(intChoiceCardNO, DI_Data)
                    
                    DI_B.SetState(0, &H1 And DI_Data)
                    DI_B.SetState(1, &H2 And DI_Data)
                    DI_B.SetState(2, &H4 And DI_Data)
                    DI_B.SetState(3, &H8 And DI_Data)
                    
                    
                    timer1go = False
                End If
            End If
            
        Else
            
            Exit Sub
        End If
		
        Exit Sub
on_error_handle: 
		
		timer1go = False
	End Sub
End Class
