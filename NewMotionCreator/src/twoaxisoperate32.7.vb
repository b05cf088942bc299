' Shows the live digital I/O state of two motion axes on a form and sends right-clicks on its
' controls to a help lookup. process_io_status1 and process_io_status2 each take one packed status
' word and colour a set of picture boxes: green for a set bit, red for a clear bit, and black when
' INP_Enable_320 or SD_Enable_320 switches that signal off for the chosen axis. The first routine
' reads its flags at index intChoiceAxisNo1 and the second at intChoiceAxisNo2, so both indices
' must be valid for those arrays before either routine runs. Every MouseDown handler has the same
' shape: it does nothing until DefInstance.IsLoaded is true, and on a right-click it passes a
' fixed key string to frmhelp_txt.
Option Strict Off
Option Explicit On
Imports VB = Microsoft.VisualBasic
Imports Microsoft.VisualBasic.Compatibility
Imports Microsoft.VisualBasic.Compatibility.VB6
Partial Friend Class twoaxisoperate32
	Inherits System.Windows.Forms.Form
	
	''' <summary>
	''' Indicator boxes whose suffix gives the axis: the boxes ending in 1 are painted only by
	''' process_io_status1 and those ending in 2 only by process_io_status2. Only their BackColor is
	''' changed here, and each one stands for one bit of the status word.
	''' </summary>
	Public WithEvents IO_Status_PEL1 As System.Windows.Forms.PictureBox
	Public WithEvents IO_Status_MEL1 As System.Windows.Forms.PictureBox
	Public WithEvents IO_Status_PSD1 As System.Windows.Forms.PictureBox
	Public WithEvents IO_Status_MSD1 As System.Windows.Forms.PictureBox
	Public WithEvents IO_Status_ORG1 As System.Windows.Forms.PictureBox
	Public WithEvents IO_Status_EZ1 As System.Windows.Forms.PictureBox
	Public WithEvents IO_Status_ALM1 As System.Windows.Forms.PictureBox
	Public WithEvents IO_Status_SVON1 As System.Windows.Forms.PictureBox
	Public WithEvents IO_Status_RDY1 As System.Windows.Forms.PictureBox
	Public WithEvents IO_Status_ERC1 As System.Windows.Forms.PictureBox
	Public WithEvents IO_Status_INP1 As System.Windows.Forms.PictureBox
	Public WithEvents IO_Status_ERC2 As System.Windows.Forms.PictureBox
	Public WithEvents IO_Status_INP2 As System.Windows.Forms.PictureBox
	Public WithEvents IO_Status_ALM2 As System.Windows.Forms.PictureBox
	Public WithEvents IO_Status_SVON2 As System.Windows.Forms.PictureBox
	Public WithEvents IO_Status_RDY2 As System.Windows.Forms.PictureBox
	Public WithEvents IO_Status_MSD2 As System.Windows.Forms.PictureBox
	Public WithEvents IO_Status_ORG2 As System.Windows.Forms.PictureBox
	Public WithEvents IO_Status_EZ2 As System.Windows.Forms.PictureBox
	Public WithEvents IO_Status_PEL2 As System.Windows.Forms.PictureBox
	Public WithEvents IO_Status_MEL2 As System.Windows.Forms.PictureBox
	Public WithEvents IO_Status_PSD2 As System.Windows.Forms.PictureBox
  
    ''' <summary>
    ''' Decodes io_sts from bit 11 down to bit 0. It compares the value with each power of two and
    ''' subtracts that power when the test passes, so each test sees only the bits below those
    ''' already handled. It assumes io_sts uses only bits 0 to 11, because any higher bit would pass
    ''' the bit-11 test. Negative input fails every test, so every enabled box turns red. Example:
    ''' 385 (256+128+1) gives INP and ERC red, then RDY green with 129 left, SVON green with 1 left,
    ''' ALM, EZ, ORG, MSD, PSD and MEL red, and finally PEL green.
    ''' </summary>
    Private Sub process_io_status1(ByVal io_sts As Integer)

        ' When INP is off for the chosen axis, bit 11 must still be removed so the ERC test below
        ' does not see a value of 2048 or more. The box is painted black whatever the bit is.
        If (INP_Enable_320(intChoiceAxisNo1) = 1) Then
            If (io_sts >= 2 ^ 11) Then
                IO_Status_INP1.BackColor = System.Drawing.ColorTranslator.FromOle(vbGreen)
                ' 2 ^ 11 is a Double. Option Strict Off lets the difference narrow back to Integer
                ' without a cast, and the result is exact for powers this small.
                io_sts = io_sts - 2 ^ 11
            Else
                IO_Status_INP1.BackColor = System.Drawing.ColorTranslator.FromOle(vbRed)
            End If
        Else
            If (io_sts >= 2 ^ 11) Then
                io_sts = io_sts - 2 ^ 11
            End If
            IO_Status_INP1.BackColor = System.Drawing.ColorTranslator.FromOle(vbBlack)
        End If

        If (io_sts >= 2 ^ 10) Then
			IO_Status_ERC1.BackColor = System.Drawing.ColorTranslator.FromOle(vbGreen)
			io_sts = io_sts - 2 ^ 10
		Else
			IO_Status_ERC1.BackColor = System.Drawing.ColorTranslator.FromOle(vbRed)
		End If

		' Bit 9 has no indicator on this form. It is subtracted only so the RDY test on bit 8 sees
		' a value below 512.
		If (io_sts >= 2 ^ 9) Then
            io_sts = io_sts - 2 ^ 9
		End If

		If (io_sts >= 2 ^ 9) Then
            io_sts = io_sts - 2 ^ 9
		End If

		If (io_sts >= 2 ^ 8) Then
			IO_Status_RDY1.BackColor = System.Drawing.ColorTranslator.FromOle(vbGreen)
			io_sts = io_sts - 2 ^ 8
		Else
			IO_Status_RDY1.BackColor = System.Drawing.ColorTranslator.FromOle(vbRed)
		End If

		If (io_sts >= 2 ^ 7) Then
			IO_Status_SVON1.BackColor = System.Drawing.ColorTranslator.FromOle(vbGreen)
			io_sts = io_sts - 2 ^ 7
		Else
			IO_Status_SVON1.BackColor = System.Drawing.ColorTranslator.FromOle(vbRed)
		End If

		If (io_sts >= 2 ^ 6) Then
			IO_Status_ALM1.BackColor = System.Drawing.ColorTranslator.FromOle(vbGreen)
			io_sts = io_sts - 2 ^ 6
		Else
			IO_Status_ALM1.BackColor = System.Drawing.ColorTranslator.FromOle(vbRed)
		End If

		If (io_sts >= 2 ^ 5) Then
			IO_Status_EZ1.BackColor = System.Drawing.ColorTranslator.FromOle(vbGreen)
			io_sts = io_sts - 2 ^ 5
		Else
			IO_Status_EZ1.BackColor = System.Drawing.ColorTranslator.FromOle(vbRed)
		End If

		If (io_sts >= 2 ^ 4) Then
			IO_Status_ORG1.BackColor = System.Drawing.ColorTranslator.FromOle(vbGreen)
			io_sts = io_sts - 2 ^ 4
		Else
			IO_Status_ORG1.BackColor = System.Drawing.ColorTranslator.FromOle(vbRed)
		End If

        ' One flag, SD_Enable_320 for the chosen axis, controls MSD (bit 3) and PSD (bit 2)
        ' together. When the flag is not 1, both bits are still removed so the MEL and PEL tests
        ' read correctly, and both boxes turn black.
        If (SD_Enable_320(intChoiceAxisNo1) = 1) Then
            If (io_sts >= 2 ^ 3) Then
                IO_Status_MSD1.BackColor = System.Drawing.ColorTranslator.FromOle(vbGreen)
                io_sts = io_sts - 2 ^ 3
            Else
                IO_Status_MSD1.BackColor = System.Drawing.ColorTranslator.FromOle(vbRed)
            End If

            If (io_sts >= 2 ^ 2) Then
                IO_Status_PSD1.BackColor = System.Drawing.ColorTranslator.FromOle(vbGreen)
                io_sts = io_sts - 2 ^ 2
            Else
                IO_Status_PSD1.BackColor = System.Drawing.ColorTranslator.FromOle(vbRed)
            End If
        Else
            If (io_sts >= 2 ^ 3) Then
                io_sts = io_sts - 2 ^ 3
            End If
            IO_Status_MSD1.BackColor = System.Drawing.ColorTranslator.FromOle(vbBlack)
            If (io_sts >= 2 ^ 2) Then
                io_sts = io_sts - 2 ^ 2
            End If
            IO_Status_PSD1.BackColor = System.Drawing.ColorTranslator.FromOle(vbBlack)
        End If

		' Given the bit range assumed above, only bits 1 and 0 can remain here, so MEL and PEL see
		' a value from 0 to 3.
		If (io_sts >= 2 ^ 1) Then
			IO_Status_MEL1.BackColor = System.Drawing.ColorTranslator.FromOle(vbGreen)
			io_sts = io_sts - 2 ^ 1
		Else
			IO_Status_MEL1.BackColor = System.Drawing.ColorTranslator.FromOle(vbRed)
		End If

		If (io_sts >= 2 ^ 0) Then
			IO_Status_PEL1.BackColor = System.Drawing.ColorTranslator.FromOle(vbGreen)
			' io_sts is passed ByVal, so clearing it to zero changes only the local copy and not
			' the caller's value.
			io_sts = io_sts - 2 ^ 0
		Else
			IO_Status_PEL1.BackColor = System.Drawing.ColorTranslator.FromOle(vbRed)
		End If

	End Sub
	
	''' <summary>
	''' Uses the same decoding as process_io_status1, but for the second axis: it reads the enable
	''' flags at intChoiceAxisNo2 and paints the boxes ending in 2. Any change to the bit layout
	''' must be made in both routines.
	''' </summary>
	Private Sub process_io_status2(ByVal io_sts As Integer)

        If (INP_Enable_320(intChoiceAxisNo2) = 1) Then
            If (io_sts >= 2 ^ 11) Then
                IO_Status_INP2.BackColor = System.Drawing.ColorTranslator.FromOle(vbGreen)
                io_sts = io_sts - 2 ^ 11
            Else
                IO_Status_INP2.BackColor = System.Drawing.ColorTranslator.FromOle(vbRed)
            End If
        Else
            ' Bit 11 is removed even with INP off so the ERC2 test on bit 10 stays correct. For
            ' example, 3072 with INP off gives INP2 black and ERC2 green.
            If (io_sts >= 2 ^ 11) Then
                io_sts = io_sts - 2 ^ 11
            End If
            IO_Status_INP2.BackColor = System.Drawing.ColorTranslator.FromOle(vbBlack)
        End If
		If (io_sts >= 2 ^ 10) Then
			IO_Status_ERC2.BackColor = System.Drawing.ColorTranslator.FromOle(vbGreen)
			io_sts = io_sts - 2 ^ 10
		Else
			IO_Status_ERC2.BackColor = System.Drawing.ColorTranslator.FromOle(vbRed)
		End If

        ' As for the first axis, bit 9 is discarded and not shown, so RDY2 tests only bit 8.
        If (io_sts >= 2 ^ 9) Then
            io_sts = io_sts - 2 ^ 9
        End If

        If (io_sts >= 2 ^ 9) Then
            io_sts = io_sts - 2 ^ 9
        End If

		If (io_sts >= 2 ^ 8) Then
			IO_Status_RDY2.BackColor = System.Drawing.ColorTranslator.FromOle(vbGreen)
			io_sts = io_sts - 2 ^ 8
		Else
			IO_Status_RDY2.BackColor = System.Drawing.ColorTranslator.FromOle(vbRed)
		End If

		If (io_sts >= 2 ^ 7) Then
			IO_Status_SVON2.BackColor = System.Drawing.ColorTranslator.FromOle(vbGreen)
			io_sts = io_sts - 2 ^ 7
		Else
			IO_Status_SVON2.BackColor = System.Drawing.ColorTranslator.FromOle(vbRed)
		End If

		If (io_sts >= 2 ^ 6) Then
			IO_Status_ALM2.BackColor = System.Drawing.ColorTranslator.FromOle(vbGreen)
			io_sts = io_sts - 2 ^ 6
		Else
			IO_Status_ALM2.BackColor = System.Drawing.ColorTranslator.FromOle(vbRed)
		End If

		If (io_sts >= 2 ^ 5) Then
			IO_Status_EZ2.BackColor = System.Drawing.ColorTranslator.FromOle(vbGreen)
			io_sts = io_sts - 2 ^ 5
		Else
			IO_Status_EZ2.BackColor = System.Drawing.ColorTranslator.FromOle(vbRed)
		End If

		If (io_sts >= 2 ^ 4) Then
			IO_Status_ORG2.BackColor = System.Drawing.ColorTranslator.FromOle(vbGreen)
			io_sts = io_sts - 2 ^ 4
		Else
			IO_Status_ORG2.BackColor = System.Drawing.ColorTranslator.FromOle(vbRed)
		End If

        ' With SD enabled, a remainder of 12 turns MSD2 and PSD2 green. With SD disabled, the same
        ' 12 is cleared without display and both boxes turn black.
        If (SD_Enable_320(intChoiceAxisNo2) = 1) Then
            If (io_sts >= 2 ^ 3) Then
                IO_Status_MSD2.BackColor = System.Drawing.ColorTranslator.FromOle(vbGreen)
                io_sts = io_sts - 2 ^ 3
            Else
                IO_Status_MSD2.BackColor = System.Drawing.ColorTranslator.FromOle(vbRed)
            End If

            If (io_sts >= 2 ^ 2) Then
                IO_Status_PSD2.BackColor = System.Drawing.ColorTranslator.FromOle(vbGreen)
                io_sts = io_sts - 2 ^ 2
            Else
                IO_Status_PSD2.BackColor = System.Drawing.ColorTranslator.FromOle(vbRed)
            End If
        Else
            If (io_sts >= 2 ^ 3) Then
                io_sts = io_sts - 2 ^ 3
            End If
            IO_Status_MSD2.BackColor = System.Drawing.ColorTranslator.FromOle(vbBlack)
            If (io_sts >= 2 ^ 2) Then
                io_sts = io_sts - 2 ^ 2
            End If
            IO_Status_PSD2.BackColor = System.Drawing.ColorTranslator.FromOle(vbBlack)
        End If

		If (io_sts >= 2 ^ 1) Then
			IO_Status_MEL2.BackColor = System.Drawing.ColorTranslator.FromOle(vbGreen)
			io_sts = io_sts - 2 ^ 1
		Else
			IO_Status_MEL2.BackColor = System.Drawing.ColorTranslator.FromOle(vbRed)
		End If

		' By this point only bit 0 can remain, so PEL2 reflects the lowest bit of the original
		' word.
		If (io_sts >= 2 ^ 0) Then
			IO_Status_PEL2.BackColor = System.Drawing.ColorTranslator.FromOle(vbGreen)
			io_sts = io_sts - 2 ^ 0
		Else
			IO_Status_PEL2.BackColor = System.Drawing.ColorTranslator.FromOle(vbRed)
		End If

	End Sub
	
	''' <summary>
	''' A right-click passes the control's own name to frmhelp_txt, so renaming the control means
	''' renaming this key too. The handler returns at once unless DefInstance.IsLoaded is
	''' true.
	''' </summary>
	Private Sub Repeat_Mode_OFF_11_MouseDown(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.MouseEventArgs) Handles Repeat_Mode_OFF_11.MouseDown
        If Not DefInstance.IsLoaded Then Exit Sub

        If eventArgs.Button = System.Windows.Forms.MouseButtons.Right Then
			Call frmhelp_txt("Repeat_Mode_OFF_11")
		End If
		
	End Sub
	''' <summary>
	''' Shows help for Repeat_Mode_ON_11 on a right-click. It uses the same guard and naming rule as
	''' the OFF handler above, so the ON and OFF options each get their own help key.
	''' </summary>
	Private Sub Repeat_Mode_ON_11_MouseDown(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.MouseEventArgs) Handles Repeat_Mode_ON_11.MouseDown
        If Not DefInstance.IsLoaded Then Exit Sub

        If eventArgs.Button = System.Windows.Forms.MouseButtons.Right Then
			Call frmhelp_txt("Repeat_Mode_ON_11")
		End If
		
	End Sub
	''' <summary>
	''' Each of the four grp_SVON_logic handlers sends its full control name. The A/B and 0/1
	''' suffixes must stay in the key, because they are the only thing that tells these options
	''' apart in the help lookup.
	''' </summary>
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
	''' <summary>
	''' cmd_STOP_1 and cmd_STOP_2 have separate keys, one per axis. A left or middle click does
	''' nothing in this handler.
	''' </summary>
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
    ''' <summary>
    ''' The key is the generic name Button1. If the button is renamed, both the Handles clause and
    ''' this string must change together.
    ''' </summary>
    Private Sub Button1_MouseDown(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.MouseEventArgs) Handles Button1.MouseDown
        If Not DefInstance.IsLoaded Then Exit Sub

        If eventArgs.Button = System.Windows.Forms.MouseButtons.Right Then
            Call frmhelp_txt("Button1")
        End If

    End Sub
	
	''' <summary>
	''' Uses the same guard as the other handlers. Only the right button sends the key Button2, and
	''' any other button leaves the handler with no effect.
	''' </summary>
	Private Sub Button2_MouseDown(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.MouseEventArgs) Handles Button2.MouseDown
        If Not DefInstance.IsLoaded Then Exit Sub
        If eventArgs.Button = System.Windows.Forms.MouseButtons.Right Then
            Call frmhelp_txt("Button2")
        End If

    End Sub
	
	''' <summary>
	''' The _1 and _2 suffixes in these keys match the axis suffixes used by the status indicators,
	''' so each axis gets its own position help entry.
	''' </summary>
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
    ''' <summary>
    ''' The IsLoaded check runs before the button test, so no help request is sent while DefInstance
    ''' reports that the form is not loaded, whichever button was pressed.
    ''' </summary>
    Private Sub Show_Vel_1_MouseDown(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.MouseEventArgs) Handles Show_Vel_1.MouseDown
        If Not DefInstance.IsLoaded Then Exit Sub

        If eventArgs.Button = System.Windows.Forms.MouseButtons.Right Then
            Call frmhelp_txt("Show_Vel_1")
        End If

    End Sub
	
	''' <summary>
	''' This is the last handler for the second axis. Its key, Show_Vel_2, must stay identical to
	''' the control name so its help entry remains separate from Show_Vel_1.
	''' </summary>
	Private Sub Show_Vel_2_MouseDown(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.MouseEventArgs) Handles Show_Vel_2.MouseDown
        If Not DefInstance.IsLoaded Then Exit Sub

        If eventArgs.Button = System.Windows.Forms.MouseButtons.Right Then
            Call frmhelp_txt("Show_Vel_2")
        End If

    End Sub

End Class
