' Reacts to the operation-mode button group DBoolean1. Pressing a button makes the move buttons in
' DBoolean2 clickable, and releasing one locks them again. After a press of a button from 0 to 4,
' the five button states are read. When exactly one is set, that mode is stored in
' Single_axis_move_mode for the chosen axis and the move-button captions are relabeled; for modes
' 4 and 3, a settings dialog also opens modally. DBoolean2_ButtonClick later reads the same states
' to decide which move to start.
Option Strict Off
Option Explicit On

Imports VB = Microsoft.VisualBasic
Partial Friend Class Operate74
	Inherits System.Windows.Forms.Form
	
	Private Sub DBoolean1_ButtonClick(ByVal sender As Object, ByVal e As AxBelbeLia._DDBooleanEvents_ButtonClickEvent) Handles DBoolean1.ButtonClick
        If Not DefInstance.IsLoaded Then Return
		' para_flag is 1 while Operate74_Load fills the controls, so state changes made during
		' loading do not switch modes.
		If para_flag = 1 Then Exit Sub 
		'call next page
		
		If e.state = 1 Then 'go click once.
			 'Operation on pressed and restart any button do loop in the timer1 
			 
			DBoolean2.ControlMode = 1
			DBoolean2.BackColor = ColorTranslator.FromOle(&HFF8080)
			DBoolean2.TopColor = ColorTranslator.FromOle(&HFFC0C0)
			
		Else 
			 'Operation on released
			 
			DBoolean2.ControlMode = 0
			DBoolean2.BackColor = ColorTranslator.FromOle(&HC0C0C0)
			DBoolean2.TopColor = ColorTranslator.FromOle(&HC0C0C0)
			Exit Sub
		End If 
		
		' Only buttons 0 to 4 pick a mode; any other button number ends here, after DBoolean2 has
		' already been enabled.
		If e.buttonNo >= 5 Then Exit Sub
		
		Dim stsBit0, stsBit1 As Boolean
		Dim stsBit2, stsBit3, stsBit4 As Boolean
		
		stsBit0 = DBoolean1.GetState(0)
		stsBit1 = DBoolean1.GetState(1)
		stsBit2 = DBoolean1.GetState(2)
		stsBit3 = DBoolean1.GetState(3)
		stsBit4 = DBoolean1.GetState(4)
		
        ' The mode changes only when exactly one state is set. For example, states 0,0,0,1,0 give
        ' mode 1 and enable the speed profile button, while two set states leave everything
        ' unchanged.
        If stsBit0 And Not stsBit1 And Not stsBit2 And Not stsBit3 And Not stsBit4 Then
            CMD_Speed_Profile.Enabled = False
            Play_Key2.Text = "Home Move-"
            Play_Key1.Text = "Home Move+"
            Single_axis_move_mode(intChoiceAxisNo) = 4
            HomeMove74.DefInstance.ShowDialog()

        ElseIf Not stsBit0 And stsBit1 And Not stsBit2 And Not stsBit3 And Not stsBit4 Then
            CMD_Speed_Profile.Enabled = False
            Single_axis_move_mode(intChoiceAxisNo) = 3
            MPconfig74.DefInstance.ShowDialog()

        ElseIf Not stsBit0 And Not stsBit1 And stsBit2 And Not stsBit3 And Not stsBit4 Then
            CMD_Speed_Profile.Enabled = False
            Single_axis_move_mode(intChoiceAxisNo) = 2
            Play_Key2.Text = "Backward Move"
            Play_Key1.Text = "Forward Move"
        ElseIf Not stsBit0 And Not stsBit1 And Not stsBit2 And stsBit3 And Not stsBit4 Then
            CMD_Speed_Profile.Enabled = True
            Play_Key2.Text = "Backward Move"
            Play_Key1.Text = "Forward Move"
            Single_axis_move_mode(intChoiceAxisNo) = 1
        ElseIf Not stsBit0 And Not stsBit1 And Not stsBit2 And Not stsBit3 And stsBit4 Then
            CMD_Speed_Profile.Enabled = True
            Play_Key2.Text = "Move to Position2"
            Play_Key1.Text = "Move to Position1"
            Single_axis_move_mode(intChoiceAxisNo) = 0
        End If
		
	End Sub
End Class
