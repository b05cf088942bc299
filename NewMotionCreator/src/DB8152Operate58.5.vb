' Handles the operation form for the DB-8152 card chosen by intChoiceCardNo. Text boxes, check
' boxes and mode buttons write their values into per-card arrays indexed by that number, while the
' Set and Int Stop buttons call the B_8158_db52 card functions directly. The text handlers share
' one pattern: they act only after the form is loaded and while para_flag is not 1, store numeric
' text, and restore the stored value otherwise. Int Start sets wait flags that the Thread_wait
' methods poll through Wait_Interrupt, which writes result codes back into shared fields.
Option Strict Off
Option Explicit On

Imports Microsoft.VisualBasic.Compatibility
Partial Friend Class DB8152Operate58
	Inherits System.Windows.Forms.Form

    Private Sub txtint_factor1_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtint_factor1.TextChanged
        ' The handler acts only while IsLoaded is True. Otherwise the typed text is not
        ' stored.
        If DefInstance.IsLoaded = False Then Exit Sub

        ' On Error sends any conversion error to the message below instead of raising it. One
        ' example is a CInt overflow on numeric text outside the Integer range, such as
        ' "3000000000".
        On Error GoTo errhandle

        ' While para_flag is 1, the text is neither checked nor stored.
        If para_flag = 1 Then Exit Sub

        If IsNumeric(txtint_factor1.Text) Then
            ' CInt rounds half to even, so "2.5" stores 2 and "3.5" stores 4.
            DB8152_int1_factor(intChoiceCardNo) = CInt(txtint_factor1.Text)
        Else
            ' Writing the stored value back raises TextChanged again. That second pass finds
            ' numeric text and stores the same value, so "12a" over a stored 12 ends as "12" with
            ' 12 kept. Empty text is not numeric and is restored the same way.
            txtint_factor1.Text = CStr(DB8152_int1_factor(intChoiceCardNo))
        End If
        Exit Sub
errhandle:
        MsgBox("Float Number required ")
    End Sub
	''' <summary>
	''' Same store-or-restore pattern as txtint_factor1, applied to the second interrupt factor
	''' array.
	''' </summary>
	Private Sub txtint_factor2_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtint_factor2.TextChanged
        If DefInstance.IsLoaded = False Then Exit Sub

        On Error GoTo errhandle
        If para_flag = 1 Then Exit Sub

        If IsNumeric(txtint_factor2.Text) Then
            DB8152_int2_factor(intChoiceCardNo) = CInt(txtint_factor2.Text)
        Else
            txtint_factor2.Text = CStr(DB8152_int2_factor(intChoiceCardNo))
        End If
        Exit Sub
errhandle:
        MsgBox("Float Number required ")
	End Sub
	Private Sub txtint_factor3_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtint_factor3.TextChanged
        If DefInstance.IsLoaded = False Then Exit Sub

        On Error GoTo errhandle
        If para_flag = 1 Then Exit Sub

        If IsNumeric(txtint_factor3.Text) Then
            DB8152_int3_factor(intChoiceCardNo) = CInt(txtint_factor3.Text)
        Else
            txtint_factor3.Text = CStr(DB8152_int3_factor(intChoiceCardNo))
        End If
        Exit Sub
errhandle:
        MsgBox("Float Number required ")
    End Sub
    Private Sub txtint_factor4_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtint_factor4.TextChanged
        If DefInstance.IsLoaded = False Then Exit Sub

        On Error GoTo errhandle
        If para_flag = 1 Then Exit Sub

        If IsNumeric(txtint_factor4.Text) Then
            DB8152_int4_factor(intChoiceCardNo) = CInt(txtint_factor4.Text)
        Else
            txtint_factor4.Text = CStr(DB8152_int4_factor(intChoiceCardNo))
        End If
        Exit Sub
errhandle:
        MsgBox("Float Number required ")
    End Sub
    Private Sub Int_Start_Bn_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Int_Start_Bn.Click
        Call Start_Wait_Interrupt()
    End Sub
    Private Sub Int_Stop_Bn_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Int_Stop_Bn.Click
        ' Clears the ECAM interrupt factor before turning interrupt control off. The UI thread
        ' then sleeps 100 ms before the handler returns.
        Call B_8158_db52_set_ecam_int_factor(intChoiceCardNo, 0)
        Call B_8158_db52_int_control(intChoiceCardNo, 0)
        Call System.Threading.Thread.Sleep(100)

    End Sub
    ''' <summary>
    ''' Three-state selector for the ECAM mode: state 0 stores mode 2, state 1 stores 1, and state 2
    ''' stores 0, and both play buttons are relabelled. A combination with no state on, or more than
    ''' one, changes nothing.
    ''' </summary>
    Private Sub DBoolean5_ButtonClick(ByVal eventSender As System.Object, ByVal eventArgs As AxBelbeLia._DDBooleanEvents_ButtonClickEvent) Handles DBoolean5.ButtonClick
        If DefInstance.IsLoaded = False Then Exit Sub
        If para_flag = 1 Then Exit Sub

        ' Buttons above index 2 are not among the three mode states.
        If eventArgs.buttonNo > 2 Then Exit Sub
        Dim normal As Boolean
        Dim SRST_SRDY As Boolean
        Dim EZ As Boolean
        normal = Me.DBoolean5.GetState(0)
        SRST_SRDY = Me.DBoolean5.GetState(1)
        EZ = Me.DBoolean5.GetState(2)
        If normal = True And SRST_SRDY = False And EZ = False Then
            Me.Play_Key2.Text = "EZ Mode Start"
            Me.Play_Key1.Text = "EZ Mode Start"
            DB8152_ECAM_Mode(intChoiceCardNo) = 2
        ElseIf normal = False And SRST_SRDY = True And EZ = False Then
            DB8152_ECAM_Mode(intChoiceCardNo) = 1
            Me.Play_Key2.Text = "SRST Mode Start"
            Me.Play_Key1.Text = "SRST Mode Start"
        ElseIf normal = False And SRST_SRDY = False And EZ = True Then
            Me.Play_Key2.Text = "Normal Mode Start"
            Me.Play_Key1.Text = "Normal Mode Start"
            DB8152_ECAM_Mode(intChoiceCardNo) = 0
        End If

    End Sub
    ''' <summary>
    ''' Button state 1 makes DBoolean2 an active blue control. Any other state turns it into a grey
    ''' indicator and returns before the mode buttons are read.
    ''' </summary>
    Private Sub DBoolean6_ButtonClick(ByVal eventSender As System.Object, ByVal eventArgs As AxBelbeLia._DDBooleanEvents_ButtonClickEvent) Handles DBoolean6.ButtonClick
        If DefInstance.IsLoaded = False Then Exit Sub
        If para_flag = 1 Then Exit Sub

        If eventArgs.state = 1 Then
            Me.DBoolean2.ControlMode = BelbeLia.enumCtrlMode.dbControl
            ' RGB packs red into the low byte as an OLE colour, so ColorTranslator.FromOle is
            ' needed to get the matching Color.
            Me.DBoolean2.BackColor = System.Drawing.ColorTranslator.FromOle(RGB(128, 128, 255))
            Me.DBoolean2.TopColor = System.Drawing.ColorTranslator.FromOle(RGB(192, 192, 255))
        Else
            Me.DBoolean2.ControlMode = BelbeLia.enumCtrlMode.dbIndicator
            Me.DBoolean2.BackColor = System.Drawing.ColorTranslator.FromOle(RGB(192, 192, 192))
            Me.DBoolean2.TopColor = System.Drawing.ColorTranslator.FromOle(RGB(192, 192, 192))
            Exit Sub
        End If
        ' Only buttons 0 and 1 select a motion mode.
        If eventArgs.buttonNo > 1 Then Exit Sub
        Dim Normal_Motion_bo As Boolean
        Dim ECAM_Mode_bo As Boolean
        Normal_Motion_bo = Me.DBoolean6.GetState(0)
        ECAM_Mode_bo = Me.DBoolean6.GetState(1)
        ' Normal motion (mode 1) enables the slave motion group and DBoolean1, and greys out
        ' DBoolean5 and the ECAM group. ECAM (mode 0) does the reverse. If both states or neither
        ' are on, nothing changes.
        If Normal_Motion_bo = True And ECAM_Mode_bo = False Then
            DB8152_Mode(intChoiceCardNo) = 1
            Me.GroupSlave_Motion.Enabled = True
            Me.DBoolean1.ControlMode = BelbeLia.enumCtrlMode.dbControl
            Me.DBoolean1.BackColor = System.Drawing.ColorTranslator.FromOle(RGB(128, 128, 255))
            Me.DBoolean1.TopColor = System.Drawing.ColorTranslator.FromOle(RGB(192, 192, 255))
            Me.DBoolean5.ControlMode = BelbeLia.enumCtrlMode.dbIndicator
            Me.DBoolean5.BackColor = System.Drawing.ColorTranslator.FromOle(RGB(192, 192, 192))
            Me.DBoolean5.TopColor = System.Drawing.ColorTranslator.FromOle(RGB(192, 192, 192))
            Me.GroupECAM.Enabled = False
        ElseIf Normal_Motion_bo = False And ECAM_Mode_bo = True Then
            DB8152_Mode(intChoiceCardNo) = 0
            Me.GroupECAM.Enabled = True
            Me.DBoolean5.ControlMode = BelbeLia.enumCtrlMode.dbControl
            Me.DBoolean5.BackColor = System.Drawing.ColorTranslator.FromOle(RGB(128, 128, 255))
            Me.DBoolean5.TopColor = System.Drawing.ColorTranslator.FromOle(RGB(192, 192, 255))
            Me.DBoolean1.ControlMode = BelbeLia.enumCtrlMode.dbIndicator
            Me.DBoolean1.BackColor = System.Drawing.ColorTranslator.FromOle(RGB(192, 192, 192))
            Me.DBoolean1.TopColor = System.Drawing.ColorTranslator.FromOle(RGB(192, 192, 192))
            Me.GroupSlave_Motion.Enabled = False
        End If

    End Sub

	Private Sub Setup_Config_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Setup_Config.Click
        ' ShowDialog is modal, so this handler does not return until the configuration dialog
        ' closes.
        DB8152Config58.DefInstance.ShowDialog()
	End Sub
	Private Sub chk_int1_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chk_int1.CheckedChanged
        If DefInstance.IsLoaded = False Then Exit Sub
        ' An Indeterminate state matches neither branch and leaves the stored flag as it was.
        ' Unlike the text handlers, these check boxes do not test para_flag, so setting them from
        ' code also stores the flag.
        If chk_int1.CheckState = System.Windows.Forms.CheckState.Unchecked Then
            DB8152_int1_enable(intChoiceCardNo) = 0
        ElseIf chk_int1.CheckState = System.Windows.Forms.CheckState.Checked Then
            DB8152_int1_enable(intChoiceCardNo) = 1
        End If

    End Sub
	Private Sub chk_int2_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chk_int2.CheckedChanged
        If DefInstance.IsLoaded = False Then Exit Sub
        If chk_int2.CheckState = System.Windows.Forms.CheckState.Unchecked Then
            DB8152_int2_enable(intChoiceCardNo) = 0
        ElseIf chk_int2.CheckState = System.Windows.Forms.CheckState.Checked Then
            DB8152_int2_enable(intChoiceCardNo) = 1
        End If

    End Sub
	Private Sub chk_int3_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chk_int3.CheckedChanged
        If DefInstance.IsLoaded = False Then Exit Sub
        If chk_int3.CheckState = System.Windows.Forms.CheckState.Unchecked Then
            DB8152_int3_enable(intChoiceCardNo) = 0
        ElseIf chk_int3.CheckState = System.Windows.Forms.CheckState.Checked Then
            DB8152_int3_enable(intChoiceCardNo) = 1
        End If

    End Sub
    Private Sub chk_int4_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chk_int4.CheckedChanged
        If DefInstance.IsLoaded = False Then Exit Sub
        If chk_int4.CheckState = System.Windows.Forms.CheckState.Unchecked Then
            DB8152_int4_enable(intChoiceCardNo) = 0
        ElseIf chk_int4.CheckState = System.Windows.Forms.CheckState.Checked Then
            DB8152_int4_enable(intChoiceCardNo) = 1
        End If

    End Sub
    Private Sub chk_err_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chk_err.CheckedChanged
        If DefInstance.IsLoaded = False Then Exit Sub
        If chk_err.CheckState = System.Windows.Forms.CheckState.Unchecked Then
            DB8152_err_enable(intChoiceCardNo) = 0
        ElseIf chk_err.CheckState = System.Windows.Forms.CheckState.Checked Then
            DB8152_err_enable(intChoiceCardNo) = 1
        End If

    End Sub
    Private Sub chk_pulsecontinuous58_CheckedChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles chk_pulsecontinuous58.CheckedChanged
        If DefInstance.IsLoaded = False Then Exit Sub
        If chk_pulsecontinuous58.CheckState = System.Windows.Forms.CheckState.Unchecked Then
            ' The continuous-pulse choice is kept in one Boolean, not indexed by card, so it holds
            ' whichever card is selected.
            bolpulsecontinuous58 = False
        ElseIf chk_pulsecontinuous58.CheckState = System.Windows.Forms.CheckState.Checked Then
            bolpulsecontinuous58 = True
        End If

    End Sub
	
	Private Sub Set_ECAM_Tab_Bn_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Set_ECAM_Tab_Bn.Click
		DB8152EcamTab58.DefInstance.ShowDialog() ' E-cam table of the selected card
	End Sub
	
	Private Sub Set_Comp_data_Bn_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Set_Comp_data_Bn.Click
		DB8152CompTab58.DefInstance.ShowDialog() ' comparator table of the selected card
	End Sub
	
	''' <summary>
	''' Stores the start point the SRST mode sends with B_8158_db52_set_start_position, as
	''' Distance_TextChanged stores the distance. Non-numeric text is replaced by the stored value.
	''' </summary>
	Private Sub SRST_Point_TextChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles SRST_Point.TextChanged
		If Not DefInstance.IsLoaded Then Exit Sub
		On Error GoTo ErrorHandler
		If para_flag = 1 Then Exit Sub
		If IsNumeric(SRST_Point.Text) Then
			DB8152_SRST_Point(intChoiceCardNo) = CInt(SRST_Point.Text)
		Else
			' Str puts a leading space before a non-negative number, so 12 comes back as " 12".
			' IsNumeric still accepts that on the repeated TextChanged.
			SRST_Point.Text = Str(DB8152_SRST_Point(intChoiceCardNo))
		End If
		Exit Sub
ErrorHandler: 
		MsgBox("Float Number required ")
	End Sub
	
	Private Sub Velocity_TextChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Velocity.TextChanged
		If Not DefInstance.IsLoaded Then Exit Sub
		On Error GoTo ErrorHandler
		If para_flag = 1 Then Exit Sub
		If IsNumeric(Velocity.Text) Then
			' Velocity follows the same CInt rounding, so "99.5" stores 100.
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
	''' number, as Operate58's Text6 does: non-numeric text is replaced by "0".
	''' </summary>
	Private Sub Set_Position_TextChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Set_Master_Position.TextChanged, Set_Slave_Position.TextChanged, Set_Slave_Comm.TextChanged
		If Not DefInstance.IsLoaded Then Exit Sub
		On Error GoTo ErrorHandler
		If para_flag = 1 Then Exit Sub
		' eventSender is late-bound here, which Option Strict Off allows. Setting "0" raises
		' TextChanged once more, and that pass sees numeric text and stops.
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
		' Converting through CDbl first accepts forms such as "1e3" (1000) before CInt rounds to a
		' whole count; "2.5" becomes 2.
		Call PCI_8158.B_8158_db52_set_master_position(intChoiceCardNo, CInt(CDbl(Set_Master_Position.Text)))
	End Sub
	
	Private Sub Set_Slave_Position_Bn_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Set_Slave_Position_Bn.Click
		If Not IsNumeric(Set_Slave_Position.Text) Then
			MsgBox("Float Number required ")
			Exit Sub
		End If
		' Same conversion as the master position, sent as the slave position.
		Call PCI_8158.B_8158_db52_set_slave_position(intChoiceCardNo, CInt(CDbl(Set_Slave_Position.Text)))
	End Sub
	
	Private Sub Set_Slave_Comm_Bn_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Set_Slave_Comm_Bn.Click
		If Not IsNumeric(Set_Slave_Comm.Text) Then
			MsgBox("Float Number required ")
			Exit Sub
		End If
		' Same conversion, sent as the slave command.
		Call PCI_8158.B_8158_db52_set_command(intChoiceCardNo, CInt(CDbl(Set_Slave_Comm.Text)))
	End Sub
	
	''' <summary>
	''' Int Start: turns the card's interrupt on and starts a wait for each interrupt whose box is
	''' ticked (INT_S lamps). Int Stop turns it off again.
	''' </summary>
	Private Sub Start_Wait_Interrupt()
		' Val reads only the leading number of the text, so "500ms" gives 500. Text with no
		' leading digits gives 0, which makes each wait end almost at once.
		intTimeOut_ms = Val(Int_timeout.Text)
		' 1000 is the result before a wait finishes. Wait_Interrupt replaces it with 258 when the
		' timeout passes.
		retwait_Normal1_interrupt = 1000
		retwait_Normal2_interrupt = 1000
		retwait_Normal3_interrupt = 1000
		retwait_Normal4_interrupt = 1000
		retwait_Error_interrupt = 1000
		' Only interrupts whose enable flag is 1 for this card get a wait. The flags are set
		' before interrupt control is turned on.
		bolwait_Normal1_interrupt = (DB8152_int1_enable(intChoiceCardNo) = 1)
		bolwait_Normal2_interrupt = (DB8152_int2_enable(intChoiceCardNo) = 1)
		bolwait_Normal3_interrupt = (DB8152_int3_enable(intChoiceCardNo) = 1)
		bolwait_Normal4_interrupt = (DB8152_int4_enable(intChoiceCardNo) = 1)
		bolwait_Error_interrupt = (DB8152_err_enable(intChoiceCardNo) = 1)
		B_8158_db52_int_control(intChoiceCardNo, 1)
	End Sub
	
	''' <summary>
	''' Each wait thread passes its own pair of shared fields ByRef. Wait_Interrupt therefore sees
	''' the flag that Start_Wait_Interrupt sets, and writes its result into the matching field.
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
		Do Until IsDisposed
			' The loop polls every 100 ms. A raised flag sleeps for the timeout, records 258 and
			' clears the flag, so each Int Start yields one result per enabled interrupt. With a
			' 500 ms timeout, the result appears 500 to 600 ms after the start.
			If bolwait Then
				System.Threading.Thread.Sleep(intTimeOut_ms)
				retwait = 258
				bolwait = False
			End If
			System.Threading.Thread.Sleep(100)
		Loop
	End Sub
	
	''' <summary>
	''' Shows in the help window the card calls behind the setting named by sendbox; other names
	''' leave the help text as it was.
	''' </summary>
	Private Sub frmhelp_txt(ByVal sendbox As String)
		' Each case that builds several lines clears txtfrmhelp before appending, so text from an
		' earlier call is not kept. Chr(13) & Chr(10) breaks the lines in the help box.
		Select Case sendbox
			Case "grp_SVON_logic_0"
				txtfrmhelp = ""
				txtfrmhelp = txtfrmhelp & "DB8152_ERC_On(intChoiceCardNo) = 0                                    " & Chr(13) & Chr(10)
				txtfrmhelp = txtfrmhelp & " B_8158_db52_set_erc(intChoiceCardNo, DB8152_ERC_On(intChoiceCardNo))" & Chr(13) & Chr(10)
			Case "grp_SVON_logic_1"
				txtfrmhelp = ""
				txtfrmhelp = txtfrmhelp & "DB8152_ERC_On(intChoiceCardNo) = 1                                    " & Chr(13) & Chr(10)
				txtfrmhelp = txtfrmhelp & " B_8158_db52_set_erc(intChoiceCardNo, DB8152_ERC_On(intChoiceCardNo))" & Chr(13) & Chr(10)
			Case "DBoolean3"
				txtfrmhelp = ""
				txtfrmhelp = txtfrmhelp & "Master run mode: B_8158_db52_stop_ecam(intChoiceCardNo, ECAM mode)" & Chr(13) & Chr(10)
				txtfrmhelp = txtfrmhelp & "Slave run mode:  B_8158_db52_slave_stop(intChoiceCardNo)          " & Chr(13) & Chr(10)
				txtfrmhelp = txtfrmhelp & "Otherwise:       B_8158_db52_emg_stop(intChoiceCardNo)            " & Chr(13) & Chr(10)
			Case "Label15"
				txtfrmhelp = " B_8158_db52_slave_v_move(intChoiceCardNo, CInt(Velocity.Text))"
			Case "Label16"
				txtfrmhelp = " B_8158_db52_slave_r_move(intChoiceCardNo, CInt(Distance.Text), CInt(Velocity.Text))"
			Case "Label20"
				txtfrmhelp = " B_8158_db52_slave_home_move(intChoiceCardNo, CInt(Velocity.Text))"
			Case "Label21"
				' Label21 empties the help text.
				txtfrmhelp = ""
			Case "Distance"
				txtfrmhelp = "DB8152_Distance(intChoiceCardNo) = CInt(Distance.Text)"
			Case "Next_Card"
				txtfrmhelp = "intChoiceCardNo = intChoiceCardNo + 1"
		End Select
		' The help box is refreshed even when no case matched, and then shows whatever txtfrmhelp
		' already held.
		frmhelpa.TextBox1.Text = txtfrmhelp
	End Sub
End Class
