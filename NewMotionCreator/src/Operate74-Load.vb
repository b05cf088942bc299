' Sets up the form on load and tears it down on close. Load selects the first axis of the last
' card, loads and displays the configuration, starts Thread_0 and marks the form loaded. Close
' stops the axis, closes companion windows, aborts the thread and clears the loaded flags.
Option Strict Off
Option Explicit On

Imports VB = Microsoft.VisualBasic
Partial Friend Class Operate74
	Inherits System.Windows.Forms.Form
	
	
	
	Private Sub Operate74_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Load
		
		intChoiceCardNO = MAX_CARDS_PCI_8174 - 1
		' The axis number is the card number times 4; with MAX_CARDS_PCI_8174 = 2, card 1 and axis
		' 4 are chosen.
		intChoiceAxisNO = (MAX_CARDS_PCI_8174 - 1) * 4
		
		Load_Config74()
		
		
		
		para_flag = 1
		DisplayData()
		para_flag = 0
		
		' The thread starts before IsLoaded is set, so the handlers still ignore input at
		' this point.
		Thread_0.Start()
		
		DefInstance.IsLoaded = True

    End Sub
	
	Private Sub Operate74_Closed(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Me.Closed
		
		' Text7 is written by Timer1_Tick from B_8174_motion_done. While it reads "Wait INP", the
		' axis gets B_8174_emg_stop; otherwise it gets B_8174_sd_stop with the configured
		' deceleration time.
		If Text7.Text = "Wait INP" Then
			B_8174_emg_stop(intChoiceAxisNO)
		Else
			B_8174_sd_stop(intChoiceAxisNO, Single_axis_move_time_dec(intChoiceAxisNO))
		End If

        Velocity74.DefInstance.Close()

        SpeedProfile74b.DefInstance.Close()
		
		CMD_Show_Vel.Text = "Show Curve"
		
		Thread_0.Abort()
		
		bolOperate74a = False
		
		DefInstance.IsLoaded = False
	End Sub
End Class
