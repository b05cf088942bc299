' Decodes a per-axis I/O status word into colored indicator panels for four axes, shows
' right-click help for several controls, and copies edited motion parameters from text boxes into
' shared per-axis arrays. Each process_io_statusN method walks the word from 2048 down to 1. It
' subtracts each set bit so the next test sees only the lower bits, and paints that bit's
' indicator green when set and red when clear; ColorTranslator.FromOle reads BGR, so &HFF00 is
' green and &HFF is red. The INP, MSD and PSD indicators also depend on INP_Enable_340 and
' SD_Enable_340 for the axis held in intChoiceAxisNoN, and are painted black when these are not 1.
' The TextChanged handlers use the same intChoiceAxisNoN fields to index the MP_ arrays, do
' nothing while para_flag is 1, and restore the stored value when the text is not numeric.
Partial Friend Class fouraxisoperate34
	Inherits System.Windows.Forms.Form
	
	''' <summary>
	''' Decoding works by descending subtraction rather than bit masks, so io_sts must stay below
	''' 4096 (bits 0 to 11 only); any higher bit would be absorbed by the lower tests. Example with
	''' INP and SD enabled: 2433 = 2048+256+128+1 gives INP, RDY, SVON and PEL green, and all other
	''' indicators red.
	''' </summary>
	Private Sub process_io_status1(ByVal io_sts As Integer)
		' When INP is not enabled, the 2048 bit is still removed, because leaving it in would make
		' every later ">=" test true.
		If INP_Enable_340(intChoiceAxisNo1) = 1 Then
			If io_sts >= 2048 Then
				IO_Status_INP1.BackColor = System.Drawing.ColorTranslator.FromOle(&HFF00)
				io_sts = io_sts - 2048
			Else
				IO_Status_INP1.BackColor = System.Drawing.ColorTranslator.FromOle(&HFF)
			End If
		Else
			If io_sts >= 2048 Then
				io_sts = io_sts - 2048
			End If
			IO_Status_INP1.BackColor = System.Drawing.ColorTranslator.FromOle(0)
		End If
		
		' Bits 1024 and 512 have no indicator on this form and are only stripped, so that the RDY
		' test at 256 sees just bits 0 to 8.
		If io_sts >= 1024 Then
			io_sts = io_sts - 1024
		End If
		
		If io_sts >= 512 Then
			io_sts = io_sts - 512
		End If
		If io_sts >= 512 Then
			io_sts = io_sts - 512
		End If
		
		' Each test assumes every higher bit has already been subtracted, so the blocks must stay
		' in this descending order; swapping two of them would light the wrong indicators.
		If io_sts >= 256 Then
			IO_Status_RDY1.BackColor = System.Drawing.ColorTranslator.FromOle(&HFF00)
			io_sts = io_sts - 256
		Else
			IO_Status_RDY1.BackColor = System.Drawing.ColorTranslator.FromOle(&HFF)
		End If
		
		If io_sts >= 128 Then
			IO_Status_SVON1.BackColor = System.Drawing.ColorTranslator.FromOle(&HFF00)
			io_sts = io_sts - 128
		Else
			IO_Status_SVON1.BackColor = System.Drawing.ColorTranslator.FromOle(&HFF)
		End If
		
		If io_sts >= 64 Then
			IO_Status_ALM1.BackColor = System.Drawing.ColorTranslator.FromOle(&HFF00)
			io_sts = io_sts - 64
		Else
			IO_Status_ALM1.BackColor = System.Drawing.ColorTranslator.FromOle(&HFF)
		End If
		
		If io_sts >= 32 Then
			IO_Status_EZ1.BackColor = System.Drawing.ColorTranslator.FromOle(&HFF00)
			io_sts = io_sts - 32
		Else
			IO_Status_EZ1.BackColor = System.Drawing.ColorTranslator.FromOle(&HFF)
		End If
		
		If io_sts >= 16 Then
			IO_Status_ORG1.BackColor = System.Drawing.ColorTranslator.FromOle(&HFF00)
			io_sts = io_sts - 16
		Else
			IO_Status_ORG1.BackColor = System.Drawing.ColorTranslator.FromOle(&HFF)
		End If
		
		' Both slow-down indicators are shown only when SD_Enable_340 for the chosen axis is 1;
		' otherwise they are painted black.
		If SD_Enable_340(intChoiceAxisNo1) = 1 Then
			If io_sts >= 8 Then
				IO_Status_MSD1.BackColor = System.Drawing.ColorTranslator.FromOle(&HFF00)
				io_sts = io_sts - 8
			Else
				IO_Status_MSD1.BackColor = System.Drawing.ColorTranslator.FromOle(&HFF)
			End If
			
			If io_sts >= 4 Then
				IO_Status_PSD1.BackColor = System.Drawing.ColorTranslator.FromOle(&HFF00)
				io_sts = io_sts - 4
			Else
				IO_Status_PSD1.BackColor = System.Drawing.ColorTranslator.FromOle(&HFF)
			End If
		Else
			' Bits 8 and 4 are still subtracted while SD is disabled, so MEL and PEL decode
			' correctly. Example: 10 gives 8 removed, leaving 2, so MEL turns green and PEL red;
			' without the subtraction, MEL would test 10.
			If io_sts >= 8 Then
				io_sts = io_sts - 8
			End If
			IO_Status_MSD1.BackColor = System.Drawing.ColorTranslator.FromOle(0)
			If io_sts >= 4 Then
				io_sts = io_sts - 4
			End If
			IO_Status_PSD1.BackColor = System.Drawing.ColorTranslator.FromOle(0)
		End If
		
		If io_sts >= 2 Then
			IO_Status_MEL1.BackColor = System.Drawing.ColorTranslator.FromOle(&HFF00)
			io_sts = io_sts - 2
		Else
			IO_Status_MEL1.BackColor = System.Drawing.ColorTranslator.FromOle(&HFF)
		End If
		
		' After this step io_sts is always 0 for valid input. Being ByVal, the caller's value is
		' never altered.
		If io_sts >= 1 Then
			IO_Status_PEL1.BackColor = System.Drawing.ColorTranslator.FromOle(&HFF00)
			io_sts = io_sts - 1
		Else
			IO_Status_PEL1.BackColor = System.Drawing.ColorTranslator.FromOle(&HFF)
		End If
	End Sub
	
	''' <summary>
	''' Same decoding as process_io_status1, but it paints the "2" indicators and reads the enable
	''' flags through intChoiceAxisNo2.
	''' </summary>
	Private Sub process_io_status2(ByVal io_sts As Integer)
		' The INP bit is removed in both branches so that the lower tests receive bits 0 to 10
		' only.
		If INP_Enable_340(intChoiceAxisNo2) = 1 Then
			If io_sts >= 2048 Then
				IO_Status_INP2.BackColor = System.Drawing.ColorTranslator.FromOle(&HFF00)
				io_sts = io_sts - 2048
			Else
				IO_Status_INP2.BackColor = System.Drawing.ColorTranslator.FromOle(&HFF)
			End If
		Else
			If io_sts >= 2048 Then
				io_sts = io_sts - 2048
			End If
			IO_Status_INP2.BackColor = System.Drawing.ColorTranslator.FromOle(0)
		End If
		
		If io_sts >= 1024 Then
			io_sts = io_sts - 1024
		End If
		
		If io_sts >= 512 Then
			io_sts = io_sts - 512
		End If
		If io_sts >= 512 Then
			io_sts = io_sts - 512
		End If
		
		If io_sts >= 256 Then
			IO_Status_RDY2.BackColor = System.Drawing.ColorTranslator.FromOle(&HFF00)
			io_sts = io_sts - 256
		Else
			IO_Status_RDY2.BackColor = System.Drawing.ColorTranslator.FromOle(&HFF)
		End If
		
		If io_sts >= 128 Then
			IO_Status_SVON2.BackColor = System.Drawing.ColorTranslator.FromOle(&HFF00)
			io_sts = io_sts - 128
		Else
			IO_Status_SVON2.BackColor = System.Drawing.ColorTranslator.FromOle(&HFF)
		End If
		
		If io_sts >= 64 Then
			IO_Status_ALM2.BackColor = System.Drawing.ColorTranslator.FromOle(&HFF00)
			io_sts = io_sts - 64
		Else
			IO_Status_ALM2.BackColor = System.Drawing.ColorTranslator.FromOle(&HFF)
		End If
		
		If io_sts >= 32 Then
			IO_Status_EZ2.BackColor = System.Drawing.ColorTranslator.FromOle(&HFF00)
			io_sts = io_sts - 32
		Else
			IO_Status_EZ2.BackColor = System.Drawing.ColorTranslator.FromOle(&HFF)
		End If
		
		If io_sts >= 16 Then
			IO_Status_ORG2.BackColor = System.Drawing.ColorTranslator.FromOle(&HFF00)
			io_sts = io_sts - 16
		Else
			IO_Status_ORG2.BackColor = System.Drawing.ColorTranslator.FromOle(&HFF)
		End If
		
		' When SD_Enable_340 for axis 2 is not 1, MSD2 and PSD2 turn black while their bits are
		' still stripped.
		If SD_Enable_340(intChoiceAxisNo2) = 1 Then
			If io_sts >= 8 Then
				IO_Status_MSD2.BackColor = System.Drawing.ColorTranslator.FromOle(&HFF00)
				io_sts = io_sts - 8
			Else
				IO_Status_MSD2.BackColor = System.Drawing.ColorTranslator.FromOle(&HFF)
			End If
			
			If io_sts >= 4 Then
				IO_Status_PSD2.BackColor = System.Drawing.ColorTranslator.FromOle(&HFF00)
				io_sts = io_sts - 4
			Else
				IO_Status_PSD2.BackColor = System.Drawing.ColorTranslator.FromOle(&HFF)
			End If
		Else
			If io_sts >= 8 Then
				io_sts = io_sts - 8
			End If
			IO_Status_MSD2.BackColor = System.Drawing.ColorTranslator.FromOle(0)
			If io_sts >= 4 Then
				io_sts = io_sts - 4
			End If
			IO_Status_PSD2.BackColor = System.Drawing.ColorTranslator.FromOle(0)
		End If
		
		If io_sts >= 2 Then
			IO_Status_MEL2.BackColor = System.Drawing.ColorTranslator.FromOle(&HFF00)
			io_sts = io_sts - 2
		Else
			IO_Status_MEL2.BackColor = System.Drawing.ColorTranslator.FromOle(&HFF)
		End If
		
		If io_sts >= 1 Then
			IO_Status_PEL2.BackColor = System.Drawing.ColorTranslator.FromOle(&HFF00)
			io_sts = io_sts - 1
		Else
			IO_Status_PEL2.BackColor = System.Drawing.ColorTranslator.FromOle(&HFF)
		End If
	End Sub
	
	
	''' <summary>
	''' Same decoding as process_io_status1, but for the "3" indicators, with the enable flags taken
	''' from intChoiceAxisNo3.
	''' </summary>
	Private Sub process_io_status3(ByVal io_sts As Integer)
		If INP_Enable_340(intChoiceAxisNo3) = 1 Then
			If io_sts >= 2048 Then
				IO_Status_INP3.BackColor = System.Drawing.ColorTranslator.FromOle(&HFF00)
				io_sts = io_sts - 2048
			Else
				IO_Status_INP3.BackColor = System.Drawing.ColorTranslator.FromOle(&HFF)
			End If
		Else
			If io_sts >= 2048 Then
				io_sts = io_sts - 2048
			End If
			IO_Status_INP3.BackColor = System.Drawing.ColorTranslator.FromOle(0)
		End If
		
		If io_sts >= 1024 Then
			io_sts = io_sts - 1024
		End If
		
		If io_sts >= 512 Then
			io_sts = io_sts - 512
		End If
		If io_sts >= 512 Then
			io_sts = io_sts - 512
		End If
		
		If io_sts >= 256 Then
			IO_Status_RDY3.BackColor = System.Drawing.ColorTranslator.FromOle(&HFF00)
			io_sts = io_sts - 256
		Else
			IO_Status_RDY3.BackColor = System.Drawing.ColorTranslator.FromOle(&HFF)
		End If
		
		If io_sts >= 128 Then
			IO_Status_SVON3.BackColor = System.Drawing.ColorTranslator.FromOle(&HFF00)
			io_sts = io_sts - 128
		Else
			IO_Status_SVON3.BackColor = System.Drawing.ColorTranslator.FromOle(&HFF)
		End If
		
		If io_sts >= 64 Then
			IO_Status_ALM3.BackColor = System.Drawing.ColorTranslator.FromOle(&HFF00)
			io_sts = io_sts - 64
		Else
			IO_Status_ALM3.BackColor = System.Drawing.ColorTranslator.FromOle(&HFF)
		End If
		
		If io_sts >= 32 Then
			IO_Status_EZ3.BackColor = System.Drawing.ColorTranslator.FromOle(&HFF00)
			io_sts = io_sts - 32
		Else
			IO_Status_EZ3.BackColor = System.Drawing.ColorTranslator.FromOle(&HFF)
		End If
		
		If io_sts >= 16 Then
			IO_Status_ORG3.BackColor = System.Drawing.ColorTranslator.FromOle(&HFF00)
			io_sts = io_sts - 16
		Else
			IO_Status_ORG3.BackColor = System.Drawing.ColorTranslator.FromOle(&HFF)
		End If
		
		' The SD gate for axis 3 decides between green/red and black for MSD3 and PSD3.
		If SD_Enable_340(intChoiceAxisNo3) = 1 Then
			If io_sts >= 8 Then
				IO_Status_MSD3.BackColor = System.Drawing.ColorTranslator.FromOle(&HFF00)
				io_sts = io_sts - 8
			Else
				IO_Status_MSD3.BackColor = System.Drawing.ColorTranslator.FromOle(&HFF)
			End If
			
			If io_sts >= 4 Then
				IO_Status_PSD3.BackColor = System.Drawing.ColorTranslator.FromOle(&HFF00)
				io_sts = io_sts - 4
			Else
				IO_Status_PSD3.BackColor = System.Drawing.ColorTranslator.FromOle(&HFF)
			End If
		Else
			If io_sts >= 8 Then
				io_sts = io_sts - 8
			End If
			IO_Status_MSD3.BackColor = System.Drawing.ColorTranslator.FromOle(0)
			If io_sts >= 4 Then
				io_sts = io_sts - 4
			End If
			IO_Status_PSD3.BackColor = System.Drawing.ColorTranslator.FromOle(0)
		End If
		
		If io_sts >= 2 Then
			IO_Status_MEL3.BackColor = System.Drawing.ColorTranslator.FromOle(&HFF00)
			io_sts = io_sts - 2
		Else
			IO_Status_MEL3.BackColor = System.Drawing.ColorTranslator.FromOle(&HFF)
		End If
		
		If io_sts >= 1 Then
			IO_Status_PEL3.BackColor = System.Drawing.ColorTranslator.FromOle(&HFF00)
			io_sts = io_sts - 1
		Else
			IO_Status_PEL3.BackColor = System.Drawing.ColorTranslator.FromOle(&HFF)
		End If
	End Sub
	
	''' <summary>
	''' Same decoding as process_io_status1, but for the "4" indicators, with the enable flags taken
	''' from intChoiceAxisNo4.
	''' </summary>
	Private Sub process_io_status4(ByVal io_sts As Integer)
		If INP_Enable_340(intChoiceAxisNo4) = 1 Then
			If io_sts >= 2048 Then
				IO_Status_INP4.BackColor = System.Drawing.ColorTranslator.FromOle(&HFF00)
				io_sts = io_sts - 2048
			Else
				IO_Status_INP4.BackColor = System.Drawing.ColorTranslator.FromOle(&HFF)
			End If
		Else
			If io_sts >= 2048 Then
				io_sts = io_sts - 2048
			End If
			IO_Status_INP4.BackColor = System.Drawing.ColorTranslator.FromOle(0)
		End If
		
		If io_sts >= 1024 Then
			io_sts = io_sts - 1024
		End If
		
		If io_sts >= 512 Then
			io_sts = io_sts - 512
		End If
		If io_sts >= 512 Then
			io_sts = io_sts - 512
		End If
		
		If io_sts >= 256 Then
			IO_Status_RDY4.BackColor = System.Drawing.ColorTranslator.FromOle(&HFF00)
			io_sts = io_sts - 256
		Else
			IO_Status_RDY4.BackColor = System.Drawing.ColorTranslator.FromOle(&HFF)
		End If
		
		If io_sts >= 128 Then
			IO_Status_SVON4.BackColor = System.Drawing.ColorTranslator.FromOle(&HFF00)
			io_sts = io_sts - 128
		Else
			IO_Status_SVON4.BackColor = System.Drawing.ColorTranslator.FromOle(&HFF)
		End If
		
		If io_sts >= 64 Then
			IO_Status_ALM4.BackColor = System.Drawing.ColorTranslator.FromOle(&HFF00)
			io_sts = io_sts - 64
		Else
			IO_Status_ALM4.BackColor = System.Drawing.ColorTranslator.FromOle(&HFF)
		End If
		
		If io_sts >= 32 Then
			IO_Status_EZ4.BackColor = System.Drawing.ColorTranslator.FromOle(&HFF00)
			io_sts = io_sts - 32
		Else
			IO_Status_EZ4.BackColor = System.Drawing.ColorTranslator.FromOle(&HFF)
		End If
		
		If io_sts >= 16 Then
			IO_Status_ORG4.BackColor = System.Drawing.ColorTranslator.FromOle(&HFF00)
			io_sts = io_sts - 16
		Else
			IO_Status_ORG4.BackColor = System.Drawing.ColorTranslator.FromOle(&HFF)
		End If
		
		' The SD gate for axis 4 decides between green/red and black for MSD4 and PSD4.
		If SD_Enable_340(intChoiceAxisNo4) = 1 Then
			If io_sts >= 8 Then
				IO_Status_MSD4.BackColor = System.Drawing.ColorTranslator.FromOle(&HFF00)
				io_sts = io_sts - 8
			Else
				IO_Status_MSD4.BackColor = System.Drawing.ColorTranslator.FromOle(&HFF)
			End If
			
			If io_sts >= 4 Then
				IO_Status_PSD4.BackColor = System.Drawing.ColorTranslator.FromOle(&HFF00)
				io_sts = io_sts - 4
			Else
				IO_Status_PSD4.BackColor = System.Drawing.ColorTranslator.FromOle(&HFF)
			End If
		Else
			If io_sts >= 8 Then
				io_sts = io_sts - 8
			End If
			IO_Status_MSD4.BackColor = System.Drawing.ColorTranslator.FromOle(0)
			If io_sts >= 4 Then
				io_sts = io_sts - 4
			End If
			IO_Status_PSD4.BackColor = System.Drawing.ColorTranslator.FromOle(0)
		End If
		
		If io_sts >= 2 Then
			IO_Status_MEL4.BackColor = System.Drawing.ColorTranslator.FromOle(&HFF00)
			io_sts = io_sts - 2
		Else
			IO_Status_MEL4.BackColor = System.Drawing.ColorTranslator.FromOle(&HFF)
		End If
		
		If io_sts >= 1 Then
			IO_Status_PEL4.BackColor = System.Drawing.ColorTranslator.FromOle(&HFF00)
			io_sts = io_sts - 1
		Else
			IO_Status_PEL4.BackColor = System.Drawing.ColorTranslator.FromOle(&HFF)
		End If
	End Sub
	
	Private Sub Repeat_Mode_OFF_11_MouseDown(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.MouseEventArgs) Handles Repeat_Mode_OFF_11.MouseDown
		' The handler goes on only while DefInstance.IsLoaded is True. Otherwise the click
		' does nothing. The same guard opens every handler below.
		If Not DefInstance.IsLoaded Then Exit Sub
		' Only the right button opens help, passing the control's own name as the key to
		' frmhelp_txt; left and middle clicks fall through with no effect. Each MouseDown handler
		' below follows this pattern with its own control name.
		If eventArgs.Button = System.Windows.Forms.MouseButtons.Right Then
			Call frmhelp_txt("Repeat_Mode_OFF_11")
		End If
	End Sub
	
	Private Sub Repeat_Mode_ON_11_MouseDown(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.MouseEventArgs) Handles Repeat_Mode_ON_11.MouseDown
		If Not DefInstance.IsLoaded Then Exit Sub
		If eventArgs.Button = System.Windows.Forms.MouseButtons.Right Then
			Call frmhelp_txt("Repeat_Mode_ON_11")
		End If
	End Sub
	
	Private Sub grp_SVON_logic_A_0_MouseDown(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.MouseEventArgs) Handles grp_SVON_logic_A_0.MouseDown
		If Not DefInstance.IsLoaded Then Exit Sub
		If eventArgs.Button = System.Windows.Forms.MouseButtons.Right Then
			Call frmhelp_txt("grp_SVON_logic_A_0")
		End If
	End Sub
	
	Private Sub grp_SVON_logic_A_1_MouseDown(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.MouseEventArgs) Handles grp_SVON_logic_A_1.MouseDown
		If Not DefInstance.IsLoaded Then Exit Sub
		If eventArgs.Button = System.Windows.Forms.MouseButtons.Right Then
			Call frmhelp_txt("grp_SVON_logic_A_1")
		End If
	End Sub
	
	Private Sub grp_SVON_logic_B_0_MouseDown(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.MouseEventArgs) Handles grp_SVON_logic_B_0.MouseDown
		If Not DefInstance.IsLoaded Then Exit Sub
		If eventArgs.Button = System.Windows.Forms.MouseButtons.Right Then
			Call frmhelp_txt("grp_SVON_logic_B_0")
		End If
	End Sub
	
	Private Sub grp_SVON_logic_B_1_MouseDown(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.MouseEventArgs) Handles grp_SVON_logic_B_1.MouseDown
		If Not DefInstance.IsLoaded Then Exit Sub
		If eventArgs.Button = System.Windows.Forms.MouseButtons.Right Then
			Call frmhelp_txt("grp_SVON_logic_B_1")
		End If
	End Sub
	
	Private Sub cmd_STOP_1_MouseDown(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.MouseEventArgs) Handles cmd_STOP_1.MouseDown
		If Not DefInstance.IsLoaded Then Exit Sub
		If eventArgs.Button = System.Windows.Forms.MouseButtons.Right Then
			Call frmhelp_txt("cmd_STOP_1")
		End If
	End Sub
	
	Private Sub cmd_STOP_2_MouseDown(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.MouseEventArgs) Handles cmd_STOP_2.MouseDown
		If Not DefInstance.IsLoaded Then Exit Sub
		If eventArgs.Button = System.Windows.Forms.MouseButtons.Right Then
			Call frmhelp_txt("cmd_STOP_2")
		End If
	End Sub
	
	Private Sub Button1_MouseDown(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.MouseEventArgs) Handles Button1.MouseDown
		If Not DefInstance.IsLoaded Then Exit Sub
		If eventArgs.Button = System.Windows.Forms.MouseButtons.Right Then
			Call frmhelp_txt("Button1")
		End If
	End Sub
	
	Private Sub Button2_MouseDown(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.MouseEventArgs) Handles Button2.MouseDown
		If Not DefInstance.IsLoaded Then Exit Sub
		If eventArgs.Button = System.Windows.Forms.MouseButtons.Right Then
			Call frmhelp_txt("Button2")
		End If
	End Sub
	
	Private Sub Command_Position_1_MouseDown(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.MouseEventArgs) Handles Command_Position_1.MouseDown
		If Not DefInstance.IsLoaded Then Exit Sub
		If eventArgs.Button = System.Windows.Forms.MouseButtons.Right Then
			Call frmhelp_txt("Command_Position_1")
		End If
	End Sub
	
	Private Sub Command_Position_2_MouseDown(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.MouseEventArgs) Handles Command_Position_2.MouseDown
		If Not DefInstance.IsLoaded Then Exit Sub
		If eventArgs.Button = System.Windows.Forms.MouseButtons.Right Then
			Call frmhelp_txt("Command_Position_2")
		End If
	End Sub
	
	Private Sub Show_Vel_1_MouseDown(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.MouseEventArgs) Handles Show_Vel_1.MouseDown
		If Not DefInstance.IsLoaded Then Exit Sub
		If eventArgs.Button = System.Windows.Forms.MouseButtons.Right Then
			Call frmhelp_txt("Show_Vel_1")
		End If
	End Sub
	
	Private Sub Show_Vel_2_MouseDown(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.MouseEventArgs) Handles Show_Vel_2.MouseDown
		If Not DefInstance.IsLoaded Then Exit Sub
		If eventArgs.Button = System.Windows.Forms.MouseButtons.Right Then
			Call frmhelp_txt("Show_Vel_2")
		End If
	End Sub
	
	''' <summary>
	''' Writes the typed value into MP_S_Acceleration for the axis held in intChoiceAxisNo1, so a
	''' change of axis number redirects later edits to a different array slot.
	''' </summary>
	Private Sub S_Acceleration_1_TextChanged_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles S_Acceleration_1.TextChanged
		If Not DefInstance.IsLoaded Then Exit Sub
		On Error GoTo PROC_ERR
		
		' While para_flag is 1, text changes are not copied into the arrays, so text set by code
		' during that time leaves the stored values as they are.
		If para_flag = 1 Then Exit Sub
		If IsNumeric(S_Acceleration_1.Text) Then
			MP_S_Acceleration(intChoiceAxisNo1) = CDbl(S_Acceleration_1.Text)
		Else
			' Restoring the stored value changes Text and raises TextChanged again. That nested
			' call finds numeric text and writes the same number back, so the stored value is
			' kept.
			S_Acceleration_1.Text = CStr(MP_S_Acceleration(intChoiceAxisNo1))
		End If
		
		Exit Sub
' Any runtime error in the body, such as a CDbl conversion failure, lands here. The user sees the
' message, and the array slot is left as it was before the failed statement.
PROC_ERR: 
		MsgBox("Float Number required ")
		
	End Sub
	
	''' <summary>
	''' Same flow as S_Acceleration_1, targeting MP_S_Deceleration for intChoiceAxisNo1.
	''' </summary>
	Private Sub S_Deceleration_1_TextChanged_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles S_Deceleration_1.TextChanged
		If Not DefInstance.IsLoaded Then Exit Sub
		On Error GoTo PROC_ERR
		
		If para_flag = 1 Then Exit Sub
		If IsNumeric(S_Deceleration_1.Text) Then
			MP_S_Deceleration(intChoiceAxisNo1) = CDbl(S_Deceleration_1.Text)
		Else
			S_Deceleration_1.Text = CStr(MP_S_Deceleration(intChoiceAxisNo1))
		End If
		
		Exit Sub
PROC_ERR: 
		MsgBox("Float Number required ")
	End Sub
	
	''' <summary>
	''' Same flow, targeting MP_S_Acceleration for the axis in intChoiceAxisNo2.
	''' </summary>
	Private Sub S_Acceleration_2_TextChanged_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles S_Acceleration_2.TextChanged
		If Not DefInstance.IsLoaded Then Exit Sub
		On Error GoTo PROC_ERR
		
		If para_flag = 1 Then Exit Sub
		If IsNumeric(S_Acceleration_2.Text) Then
			MP_S_Acceleration(intChoiceAxisNo2) = CDbl(S_Acceleration_2.Text)
		Else
			S_Acceleration_2.Text = CStr(MP_S_Acceleration(intChoiceAxisNo2))
		End If
		
		Exit Sub
PROC_ERR: 
		MsgBox("Float Number required ")
	End Sub
	
	''' <summary>
	''' Same flow, targeting MP_S_Deceleration for the axis in intChoiceAxisNo2.
	''' </summary>
	Private Sub S_Deceleration_2_TextChanged_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles S_Deceleration_2.TextChanged
		If Not DefInstance.IsLoaded Then Exit Sub
		On Error GoTo PROC_ERR
		
		If para_flag = 1 Then Exit Sub
		If IsNumeric(S_Deceleration_2.Text) Then
			MP_S_Deceleration(intChoiceAxisNo2) = CDbl(S_Deceleration_2.Text)
		Else
			S_Deceleration_2.Text = CStr(MP_S_Deceleration(intChoiceAxisNo2))
		End If
		
		Exit Sub
PROC_ERR: 
		MsgBox("Float Number required ")
	End Sub
	
	''' <summary>
	''' Same flow, storing the start velocity into MP_Start_vel for intChoiceAxisNo3.
	''' </summary>
	Private Sub Start_Velocity_3_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Start_Velocity_3.TextChanged
		If Not DefInstance.IsLoaded Then Exit Sub
		On Error GoTo PROC_ERR
		
		If para_flag = 1 Then Exit Sub
		If IsNumeric(Start_Velocity_3.Text) Then
			MP_Start_vel(intChoiceAxisNo3) = CDbl(Start_Velocity_3.Text)
		Else
			Start_Velocity_3.Text = CStr(MP_Start_vel(intChoiceAxisNo3))
		End If
		
		Exit Sub
PROC_ERR: 
		MsgBox("Float Number required ")
	End Sub
	
	''' <summary>
	''' Same flow, storing the start velocity into MP_Start_vel for intChoiceAxisNo4.
	''' </summary>
	Private Sub Start_Velocity_4_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Start_Velocity_4.TextChanged
		If Not DefInstance.IsLoaded Then Exit Sub
		On Error GoTo PROC_ERR
		
		If para_flag = 1 Then Exit Sub
		If IsNumeric(Start_Velocity_4.Text) Then
			MP_Start_vel(intChoiceAxisNo4) = CDbl(Start_Velocity_4.Text)
		Else
			Start_Velocity_4.Text = CStr(MP_Start_vel(intChoiceAxisNo4))
		End If
		
		Exit Sub
PROC_ERR: 
		MsgBox("Float Number required ")
	End Sub
	
	''' <summary>
	''' Besides storing MP_Max_vel for intChoiceAxisNo3, every edit recomputes which of the four
	''' maximum-velocity boxes is largest and passes that axis's value to DChartMaxMin.
	''' </summary>
	Private Sub Maximum_Velocity_3_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Maximum_Velocity_3.TextChanged
		If Not DefInstance.IsLoaded Then Exit Sub
		On Error GoTo PROC_ERR
		
		If para_flag = 1 Then Exit Sub
		If IsNumeric(Maximum_Velocity_3.Text) Then
			MP_Max_vel(intChoiceAxisNo3) = CDbl(Maximum_Velocity_3.Text)
		Else
			' The reverting assignment re-enters this handler, which also runs the chart update;
			' the outer call then runs it again with the same values.
			Maximum_Velocity_3.Text = CStr(MP_Max_vel(intChoiceAxisNo3))
		End If
		' The first box whose value is at least each of the other three wins, so ties go to the
		' lower-numbered box. Example: 100, 200, 200, 50 fails the first test (100 < 200) and
		' passes the second, so axis 2 is charted. Non-numeric text in any of the four boxes makes
		' CDbl fail and jumps to PROC_ERR.
		If (CDbl(Maximum_Velocity_1.Text) >= CDbl(Maximum_Velocity_2.Text) And CDbl(Maximum_Velocity_1.Text) >= CDbl(Maximum_Velocity_3.Text) And CDbl(Maximum_Velocity_1.Text) >= CDbl(Maximum_Velocity_4.Text)) Then
			' The chart gets the stored MP_Max_vel entry for the winning axis, not the box text,
			' so the two can differ if a box was changed while para_flag was 1.
			DChartMaxMin(MP_Max_vel(intChoiceAxisNo1))
		ElseIf (CDbl(Maximum_Velocity_2.Text) >= CDbl(Maximum_Velocity_1.Text) And CDbl(Maximum_Velocity_2.Text) >= CDbl(Maximum_Velocity_3.Text) And CDbl(Maximum_Velocity_2.Text) >= CDbl(Maximum_Velocity_4.Text)) Then
			DChartMaxMin(MP_Max_vel(intChoiceAxisNo2))
		ElseIf (CDbl(Maximum_Velocity_3.Text) >= CDbl(Maximum_Velocity_1.Text) And CDbl(Maximum_Velocity_3.Text) >= CDbl(Maximum_Velocity_2.Text) And CDbl(Maximum_Velocity_3.Text) >= CDbl(Maximum_Velocity_4.Text)) Then
			DChartMaxMin(MP_Max_vel(intChoiceAxisNo3))
		Else
			' Reached only when none of boxes 1 to 3 is at least all the others, which means box 4
			' holds the strict maximum.
			DChartMaxMin(MP_Max_vel(intChoiceAxisNo4))
		End If
		
		Exit Sub
' A conversion failure here can come from any of the four boxes, not only Maximum_Velocity_3, yet
' the same message is shown.
PROC_ERR: 
		MsgBox("Float Number required ")
	End Sub
End Class
