' Handles the controls of a motion-card operate form: text boxes and check boxes store settings in
' arrays indexed by intChoiceCardNo, the DBoolean buttons choose the ECAM mode and the master or
' slave mode and enable the matching groups, and the Set and Int buttons call PCI_8154 directly.
' Every edit handler first requires DefInstance.IsLoaded, and most also skip while para_flag is 1.
' Int Start copies the interrupt enable flags into the bolwait_* variables that the Wait_Interrupt
' loops poll, so the boxes must be ticked before Int Start is pressed.
Option Strict Off
Option Explicit On
Imports System.Threading
Imports AxDBGRAPHLib
Imports AxBelbeLia
Partial Friend Class DB8152Operate54
	Inherits System.Windows.Forms.Form
	
	Private Sub txtint_factor1_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtint_factor1.TextChanged
        ' The value is handled only while IsLoaded is True; at any other time the event is
        ' ignored.
        If Not DB8152Operate54.DefInstance.IsLoaded Then Exit Sub
		' Any runtime error below, such as CInt overflowing on text that is numeric but too large
		' like "99999999999", jumps to check_number_1 and only shows the message; the array keeps
		' its old value.
		On Error GoTo check_number_1
		
		
		' While para_flag is 1, edits are ignored, so text written into the box at that time
		' leaves DB8152_int1_factor untouched.
		If para_flag = 1 Then Exit Sub
		
		If IsNumeric(txtint_factor1.Text) Then
			' CInt rounds to the nearest whole number with ties to even, so "2.5" stores 2 and
			' "3.5" stores 4.
			DB8152_int1_factor(intChoiceCardNo) = CInt(txtint_factor1.Text)
		Else
			' Non-numeric text, including an empty box, is replaced by the stored factor. That
			' assignment raises TextChanged again, but the new text is numeric and is simply
			' stored back, so it does not loop. For example, with 10 stored, clearing the box
			' makes it show "10" again.
			txtint_factor1.Text = CStr(DB8152_int1_factor(intChoiceCardNo))
		End If
		
		Exit Sub
		
check_number_1: 
        MsgBox("Float Number required ")
	End Sub
	
	''' <summary>
	''' Same steps as txtint_factor1_TextChanged, for DB8152_int2_factor.
	''' </summary>
	Private Sub txtint_factor2_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtint_factor2.TextChanged
        If Not DB8152Operate54.DefInstance.IsLoaded Then Exit Sub
		On Error GoTo check_number_2
		
		
		If para_flag = 1 Then Exit Sub
		
		If IsNumeric(txtint_factor2.Text) Then
			DB8152_int2_factor(intChoiceCardNo) = CInt(txtint_factor2.Text)
		Else
			txtint_factor2.Text = CStr(DB8152_int2_factor(intChoiceCardNo))
		End If
		
		Exit Sub
		
check_number_2: 
        MsgBox("Float Number required ")
	End Sub
	
	''' <summary>
	''' Same steps as txtint_factor1_TextChanged, for DB8152_int3_factor.
	''' </summary>
	Private Sub txtint_factor3_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtint_factor3.TextChanged
        If Not DB8152Operate54.DefInstance.IsLoaded Then Exit Sub
		On Error GoTo check_number_3
		
		
		If para_flag = 1 Then Exit Sub
		
		If IsNumeric(txtint_factor3.Text) Then
			DB8152_int3_factor(intChoiceCardNo) = CInt(txtint_factor3.Text)
		Else
			txtint_factor3.Text = CStr(DB8152_int3_factor(intChoiceCardNo))
		End If
		
		Exit Sub
		
check_number_3: 
        MsgBox("Float Number required ")
	End Sub
	
	''' <summary>
	''' Same steps as txtint_factor1_TextChanged, for DB8152_int4_factor.
	''' </summary>
	Private Sub txtint_factor4_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtint_factor4.TextChanged
        If Not DB8152Operate54.DefInstance.IsLoaded Then Exit Sub
		On Error GoTo check_number_4
		
		
		If para_flag = 1 Then Exit Sub
		
		If IsNumeric(txtint_factor4.Text) Then
			DB8152_int4_factor(intChoiceCardNo) = CInt(txtint_factor4.Text)
		Else
			txtint_factor4.Text = CStr(DB8152_int4_factor(intChoiceCardNo))
		End If
		
		Exit Sub
		
check_number_4: 
        MsgBox("Float Number required ")
	End Sub
	
	
	Private Sub Int_Start_Bn_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Int_Start_Bn.Click
		
		' Int Start only arms the waits and turns interrupt control on; the factors stored from
		' the txtint_factor boxes are not sent to the card by this path.
		Start_Wait_Interrupt()
	End Sub
	
	Private Sub Int_Stop_Bn_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Int_Stop_Bn.Click
		' The ECAM interrupt factor is cleared before interrupt control is turned off, and the UI
		' thread then blocks for 100 ms. The bolwait flags are not touched, so a wait already
		' started still runs to its timeout and sets its result.
		PCI_8154.B_8154_db52_set_ecam_int_factor(intChoiceCardNo, 0)
		PCI_8154.B_8154_db52_int_control(intChoiceCardNo, 0)
		
		Thread.Sleep(100)
	End Sub
	
	
    Private Sub DBoolean5_ButtonClick(ByVal sender As System.Object, ByVal e As AxBelbeLia._DDBooleanEvents_ButtonClickEvent) Handles DBoolean5.ButtonClick
        Dim Button0, Button1, Button2 As Boolean
        If Not DB8152Operate54.DefInstance.IsLoaded Then Exit Sub
        If para_flag = 1 Then Exit Sub
		' Only buttons 0 to 2 are handled.
		If e.buttonNo > 2 Then Exit Sub
		Button0 = CBool(DBoolean5.GetState(0))
		Button1 = CBool(DBoolean5.GetState(1))
		Button2 = CBool(DBoolean5.GetState(2))
		' Exactly one pressed button picks the mode, and the button index is not the mode value.
		' Button 0 gives mode 2 (EZ), button 1 gives mode 1 (SRST) and button 2 gives mode 0
		' (Normal). Any other mix, such as none or two pressed, leaves the mode and the captions
		' as they were.
		If (Button0 = True) And (Button1 = False) And (Button2 = False) Then 
			Play_Key2.Text = "EZ Mode Start"
			Play_Key1.Text = "EZ Mode Start"
			DB8152_ECAM_Mode(intChoiceCardNo) = 2
		ElseIf (Button0 = False) And (Button1 = True) And (Button2 = False) Then 
			DB8152_ECAM_Mode(intChoiceCardNo) = 1
			Play_Key2.Text = "SRST Mode Start"
			Play_Key1.Text = "SRST Mode Start"
		ElseIf (Button0 = False) And (Button1 = False) And (Button2 = True) Then 
			Play_Key2.Text = "Normal Mode Start"
			Play_Key1.Text = "Normal Mode Start"
			DB8152_ECAM_Mode(intChoiceCardNo) = 0
		End If
	End Sub
	
    Private Sub DBoolean6_ButtonClick(ByVal sender As System.Object, ByVal e As AxBelbeLia._DDBooleanEvents_ButtonClickEvent) Handles DBoolean6.ButtonClick
        Dim Button0, Button1 As Boolean
        If Not DB8152Operate54.DefInstance.IsLoaded Then Exit Sub
        If para_flag = 1 Then Exit Sub
		' Only state 1 carries on to choose master or slave. Any other state greys out DBoolean2
		' and returns before DB8152_Mode changes.
		If e.state = 1 Then
			DBoolean2.ControlMode = BelbeLia.enumCtrlMode.dbControl
			' OLE colors are stored as BGR, so &HFF8080 is a light blue used for the control
			' look, and &HC0C0C0 is the gray indicator look.
			DBoolean2.BackColor = System.Drawing.ColorTranslator.FromOle(&HFF8080)
			DBoolean2.TopColor = System.Drawing.ColorTranslator.FromOle(&HFFC0C0)
		Else
			DBoolean2.ControlMode = BelbeLia.enumCtrlMode.dbIndicator
			DBoolean2.BackColor = System.Drawing.ColorTranslator.FromOle(&HC0C0C0)
			DBoolean2.TopColor = System.Drawing.ColorTranslator.FromOle(&HC0C0C0)
			Exit Sub
		End If
		' This point is reached only when the state is 1. Buttons above 1 are ignored here,
		' although DBoolean2 has already been switched to control mode.
		If e.buttonNo > 1 Then Exit Sub
		Button0 = CBool(DBoolean6.GetState(0))
		Button1 = CBool(DBoolean6.GetState(1))
		' Button 0 alone sets mode 1: it enables the slave group and DBoolean1 and locks DBoolean5
		' and the cam group. Button 1 alone sets mode 0 and reverses all four. Any other
		' combination changes nothing.
		If (Button0 = True) And (Button1 = False) Then 
			
			DB8152_Mode(intChoiceCardNo) = 1
			GroupSlave_Motion.Enabled = True
			DBoolean1.ControlMode = BelbeLia.enumCtrlMode.dbControl
			DBoolean1.BackColor = System.Drawing.ColorTranslator.FromOle(&HFF8080)
			DBoolean1.TopColor = System.Drawing.ColorTranslator.FromOle(&HFFC0C0)
			DBoolean5.ControlMode = BelbeLia.enumCtrlMode.dbIndicator
			DBoolean5.BackColor = System.Drawing.ColorTranslator.FromOle(&HC0C0C0)
			DBoolean5.TopColor = System.Drawing.ColorTranslator.FromOle(&HC0C0C0)
			
			GroupECAM.Enabled = False
		ElseIf (Button0 = False) And (Button1 = True) Then 
			
			DB8152_Mode(intChoiceCardNo) = 0
			GroupECAM.Enabled = True
			
			DBoolean5.ControlMode = BelbeLia.enumCtrlMode.dbControl
			DBoolean5.BackColor = System.Drawing.ColorTranslator.FromOle(&HFF8080)
			DBoolean5.TopColor = System.Drawing.ColorTranslator.FromOle(&HFFC0C0)
			DBoolean1.ControlMode = BelbeLia.enumCtrlMode.dbIndicator
			DBoolean1.BackColor = System.Drawing.ColorTranslator.FromOle(&HC0C0C0)
			DBoolean1.TopColor = System.Drawing.ColorTranslator.FromOle(&HC0C0C0)
			GroupSlave_Motion.Enabled = False
		End If
		
	End Sub
	
	Private Sub Setup_Config_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Setup_Config.Click
        ' ShowDialog is modal, so this handler returns only after the configuration dialog closes.
        DB8152Config54.DefInstance.ShowDialog()  ' setup configuration
	End Sub
	
	Private Sub chk_int1_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chk_int1.CheckedChanged
        ' Unlike the text boxes, the check boxes have no para_flag check, so setting them from
        ' code while para_flag is 1 still updates the arrays.
        If Not DB8152Operate54.DefInstance.IsLoaded Then Exit Sub
		' An Indeterminate state matches neither branch and keeps the previous flag.
		' Start_Wait_Interrupt reads these flags only when Int Start is pressed, so a change made
		' afterwards takes effect at the next start.
		If chk_int1.CheckState = System.Windows.Forms.CheckState.Unchecked Then
			DB8152_int1_enable(intChoiceCardNo) = 0
		ElseIf chk_int1.CheckState = System.Windows.Forms.CheckState.Checked Then 
			DB8152_int1_enable(intChoiceCardNo) = 1
		End If
	End Sub
	
	Private Sub chk_int2_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chk_int2.CheckedChanged
        If Not DB8152Operate54.DefInstance.IsLoaded Then Exit Sub
		If chk_int2.CheckState = System.Windows.Forms.CheckState.Unchecked Then
			DB8152_int2_enable(intChoiceCardNo) = 0
		ElseIf chk_int2.CheckState = System.Windows.Forms.CheckState.Checked Then 
			DB8152_int2_enable(intChoiceCardNo) = 1
		End If
	End Sub
	
	Private Sub chk_int3_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chk_int3.CheckedChanged
        If Not DB8152Operate54.DefInstance.IsLoaded Then Exit Sub
		If chk_int3.CheckState = System.Windows.Forms.CheckState.Unchecked Then
			DB8152_int3_enable(intChoiceCardNo) = 0
		ElseIf chk_int3.CheckState = System.Windows.Forms.CheckState.Checked Then 
			DB8152_int3_enable(intChoiceCardNo) = 1
		End If
	End Sub
	
	Private Sub chk_int4_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chk_int4.CheckedChanged
        If Not DB8152Operate54.DefInstance.IsLoaded Then Exit Sub
		If chk_int4.CheckState = System.Windows.Forms.CheckState.Unchecked Then
			DB8152_int4_enable(intChoiceCardNo) = 0
		ElseIf chk_int4.CheckState = System.Windows.Forms.CheckState.Checked Then 
			DB8152_int4_enable(intChoiceCardNo) = 1
		End If
	End Sub
	
	Private Sub chk_err_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chk_err.CheckedChanged
        If Not DB8152Operate54.DefInstance.IsLoaded Then Exit Sub
		' Same mapping as the interrupt boxes, for the error interrupt; it is read into
		' bolwait_Error_interrupt at Int Start.
		If chk_err.CheckState = System.Windows.Forms.CheckState.Unchecked Then
			DB8152_err_enable(intChoiceCardNo) = 0
		ElseIf chk_err.CheckState = System.Windows.Forms.CheckState.Checked Then 
			DB8152_err_enable(intChoiceCardNo) = 1
		End If
	End Sub
	
	Private Sub chk_pulsecontinuous54_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chk_pulsecontinuous54.CheckedChanged
        If Not DB8152Operate54.DefInstance.IsLoaded Then Exit Sub
		' Checked maps to True and Unchecked to False; Indeterminate keeps the previous value.
		If chk_pulsecontinuous54.CheckState = System.Windows.Forms.CheckState.Unchecked Then
			bolpulsecontinuous54 = False
		ElseIf chk_pulsecontinuous54.CheckState = System.Windows.Forms.CheckState.Checked Then 
			bolpulsecontinuous54 = True
		End If
	End Sub
	
	Private Sub Set_ECAM_Tab_Bn_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Set_ECAM_Tab_Bn.Click
		DB8152EcamTab54.DefInstance.ShowDialog() ' E-cam table of the selected card
	End Sub
	
	Private Sub Set_Comp_data_Bn_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Set_Comp_data_Bn.Click
		DB8152CompTab54.DefInstance.ShowDialog() ' comparator table of the selected card
	End Sub
	
	''' <summary>
	''' Stores the start point the SRST mode sends with B_8154_db52_set_start_position, as
	''' Distance_TextChanged stores the distance. Non-numeric text is replaced by the stored value.
	''' </summary>
	Private Sub SRST_Point_TextChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles SRST_Point.TextChanged
		If Not DefInstance.IsLoaded Then Exit Sub
		On Error GoTo ErrorHandler
		If para_flag = 1 Then Exit Sub
		If IsNumeric(SRST_Point.Text) Then
			DB8152_SRST_Point(intChoiceCardNo) = CInt(SRST_Point.Text)
		Else
			' Str puts a leading space before a positive number, so a stored 100 comes back as "
			' 100". IsNumeric accepts that on the next TextChanged, which stores 100 again.
			SRST_Point.Text = Str(DB8152_SRST_Point(intChoiceCardNo))
		End If
		Exit Sub
ErrorHandler: 
		MsgBox("Float Number required ")
	End Sub
	
	''' <summary>
	''' Same steps as SRST_Point_TextChanged, for DB8152_Velocity.
	''' </summary>
	Private Sub Velocity_TextChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Velocity.TextChanged
		If Not DefInstance.IsLoaded Then Exit Sub
		On Error GoTo ErrorHandler
		If para_flag = 1 Then Exit Sub
		If IsNumeric(Velocity.Text) Then
			DB8152_Velocity(intChoiceCardNo) = CInt(Velocity.Text)
		Else
			Velocity.Text = Str(DB8152_Velocity(intChoiceCardNo))
		End If
		Exit Sub
ErrorHandler: 
		MsgBox("Float Number required ")
	End Sub
	
	''' <summary>
	''' The boxes beside the Set buttons (master position, slave position, slave command) hold a
	''' number, as Operate54's Text6 does: non-numeric text is replaced by "0".
	''' </summary>
	Private Sub Set_Position_TextChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Set_Master_Position.TextChanged, Set_Slave_Position.TextChanged, Set_Slave_Comm.TextChanged
		If Not DefInstance.IsLoaded Then Exit Sub
		On Error GoTo ErrorHandler
		If para_flag = 1 Then Exit Sub
		' eventSender is an Object, so .Text is resolved at run time, which Option Strict Off
		' allows. An empty or non-numeric box becomes "0", which raises TextChanged again, and
		' since "0" is numeric the chain stops there.
		If Not IsNumeric(eventSender.Text) Then eventSender.Text = "0"
		Exit Sub
ErrorHandler: 
		MsgBox("Float Number required ")
	End Sub
	
	''' <summary>
	''' Set: the card takes the typed master position, slave position or slave command; the
	''' timer then shows it in the Get boxes.
	''' </summary>
	Private Sub Set_Master_Position_Bn_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Set_Master_Position_Bn.Click
		If Not IsNumeric(Set_Master_Position.Text) Then
			MsgBox("Float Number required ")
			Exit Sub
		End If
		' CDbl parses the text first and CInt then rounds it with ties to even, so "12.7" sends 13
		' and "12.5" sends 12.
		Call PCI_8154.B_8154_db52_set_master_position(intChoiceCardNo, CInt(CDbl(Set_Master_Position.Text)))
	End Sub
	
	Private Sub Set_Slave_Position_Bn_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Set_Slave_Position_Bn.Click
		If Not IsNumeric(Set_Slave_Position.Text) Then
			MsgBox("Float Number required ")
			Exit Sub
		End If
		' Same conversion as the master position; for example "-3.5" sends -4.
		Call PCI_8154.B_8154_db52_set_slave_position(intChoiceCardNo, CInt(CDbl(Set_Slave_Position.Text)))
	End Sub
	
	Private Sub Set_Slave_Comm_Bn_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Set_Slave_Comm_Bn.Click
		If Not IsNumeric(Set_Slave_Comm.Text) Then
			MsgBox("Float Number required ")
			Exit Sub
		End If
		' Same conversion again, passed as the slave command.
		Call PCI_8154.B_8154_db52_set_command(intChoiceCardNo, CInt(CDbl(Set_Slave_Comm.Text)))
	End Sub
	
	''' <summary>
	''' Int Start: turns the card's interrupt on and starts a wait for each interrupt whose box is
	''' ticked (INT_S lamps). Int Stop turns it off again.
	''' </summary>
	Private Sub Start_Wait_Interrupt()
		' Val reads the leading number and ignores the rest, so "500ms" gives 500. Non-numeric
		' text gives 0, which makes every armed wait end at once.
		intTimeOut_ms = Val(Int_timeout.Text)
		' Each result is reset to 1000 before a new round, so a 258 left from an earlier start is
		' cleared.
		retwait_Normal1_interrupt = 1000
		retwait_Normal2_interrupt = 1000
		retwait_Normal3_interrupt = 1000
		retwait_Normal4_interrupt = 1000
		retwait_Error_interrupt = 1000
		' A wait is armed only for an interrupt whose box was ticked. A Wait_Interrupt loop sees
		' its flag on its next 100 ms poll.
		bolwait_Normal1_interrupt = (DB8152_int1_enable(intChoiceCardNo) = 1)
		bolwait_Normal2_interrupt = (DB8152_int2_enable(intChoiceCardNo) = 1)
		bolwait_Normal3_interrupt = (DB8152_int3_enable(intChoiceCardNo) = 1)
		bolwait_Normal4_interrupt = (DB8152_int4_enable(intChoiceCardNo) = 1)
		bolwait_Error_interrupt = (DB8152_err_enable(intChoiceCardNo) = 1)
		' Interrupt control is turned on only after the timeout, results and flags are all set.
		PCI_8154.B_8154_db52_int_control(intChoiceCardNo, 1)
	End Sub
	
	''' <summary>
	''' Each Thread_wait_* body binds one flag and result pair to Wait_Interrupt, so the five
	''' interrupts wait independently of each other.
	''' </summary>
	Private Sub Thread_wait_normal1_interrupt()
		Wait_Interrupt(bolwait_Normal1_interrupt, retwait_Normal1_interrupt)
	End Sub
	
	Private Sub Thread_wait_normal2_interrupt()
		Wait_Interrupt(bolwait_Normal2_interrupt, retwait_Normal2_interrupt)
	End Sub
	
	Private Sub Thread_wait_normal3_interrupt()
		Wait_Interrupt(bolwait_Normal3_interrupt, retwait_Normal3_interrupt)
	End Sub
	
	Private Sub Thread_wait_normal4_interrupt()
		Wait_Interrupt(bolwait_Normal4_interrupt, retwait_Normal4_interrupt)
	End Sub
	
	Private Sub Thread_wait_error_interrupt()
		Wait_Interrupt(bolwait_Error_interrupt, retwait_Error_interrupt)
	End Sub
	
	''' <summary>
	''' Runs on a wait thread until the form is gone. The DB-8152 calls give no wait for an
	''' interrupt, so a started wait ends at the timeout: retwait 258 (timed out) lights INT_E.
	''' </summary>
	Private Sub Wait_Interrupt(ByRef bolwait As Boolean, ByRef retwait As Integer)
		' IsDisposed is checked once per pass, so after the form is disposed the loop ends within
		' 100 ms, or once a timeout sleep still in progress finishes.
		Do Until IsDisposed
			If bolwait Then
				' Example: with Int_timeout set to 500 and box 1 ticked, the loop sleeps 500 ms,
				' sets retwait to 258 and clears bolwait. One Int Start therefore gives one wait
				' per ticked box.
				Thread.Sleep(intTimeOut_ms)
				retwait = 258
				bolwait = False
			End If
			' The 100 ms pause keeps an idle loop from spinning.
			Thread.Sleep(100)
		Loop
	End Sub
	
	''' <summary>
	''' Shows in the help window the card calls behind the setting named by sendbox; other names
	''' leave the help text as it was.
	''' </summary>
	Private Sub frmhelp_txt(ByVal sendbox As String)
		' txtfrmhelp is shared, so a name that matches no Case keeps the previous text, and the
		' final step writes that text to the help box again.
		Select Case sendbox
			Case "grp_SVON_logic_0"
				txtfrmhelp = ""
				' Multi-line entries start from an empty string and append lines that each end in
				' Chr(13) & Chr(10), a CR LF pair. The trailing spaces pad the lines to similar
				' widths.
				txtfrmhelp = txtfrmhelp & "DB8152_ERC_On(intChoiceCardNo) = 0                                    " & Chr(13) & Chr(10)
				txtfrmhelp = txtfrmhelp & " B_8154_db52_set_erc(intChoiceCardNo, DB8152_ERC_On(intChoiceCardNo))" & Chr(13) & Chr(10)
			Case "grp_SVON_logic_1"
				txtfrmhelp = ""
				txtfrmhelp = txtfrmhelp & "DB8152_ERC_On(intChoiceCardNo) = 1                                    " & Chr(13) & Chr(10)
				txtfrmhelp = txtfrmhelp & " B_8154_db52_set_erc(intChoiceCardNo, DB8152_ERC_On(intChoiceCardNo))" & Chr(13) & Chr(10)
			Case "DBoolean3"
				txtfrmhelp = ""
				txtfrmhelp = txtfrmhelp & "Master run mode: B_8154_db52_stop_ecam(intChoiceCardNo, ECAM mode)" & Chr(13) & Chr(10)
				txtfrmhelp = txtfrmhelp & "Slave run mode:  B_8154_db52_slave_stop(intChoiceCardNo)          " & Chr(13) & Chr(10)
				txtfrmhelp = txtfrmhelp & "Otherwise:       B_8154_db52_emg_stop(intChoiceCardNo)            " & Chr(13) & Chr(10)
			Case "Label15"
				' Single-line entries replace the text outright, and Label21 clears it.
				txtfrmhelp = " B_8154_db52_slave_v_move(intChoiceCardNo, CInt(Velocity.Text))"
			Case "Label16"
				txtfrmhelp = " B_8154_db52_slave_r_move(intChoiceCardNo, CInt(Distance.Text), CInt(Velocity.Text))"
			Case "Label20"
				txtfrmhelp = " B_8154_db52_slave_home_move(intChoiceCardNo, CInt(Velocity.Text))"
			Case "Label21"
				txtfrmhelp = ""
			Case "Distance"
				txtfrmhelp = "DB8152_Distance(intChoiceCardNo) = CInt(Distance.Text)"
			Case "Next_Card"
				txtfrmhelp = "intChoiceCardNo = intChoiceCardNo + 1"
		End Select
		' The help box is written on every call, whichever case matched.
		frmhelpa.TextBox1.Text = txtfrmhelp
	End Sub
End Class
