' Presents and stores the settings of PCI_8144 motion cards: on load it reads 8144.ini and
' 8144MC.ini from WinDir into shared arrays, sends them to each active card through the PCI_8144
' calls, and shows the values for the chosen card and axis. The shared arrays are the state
' everything works on: Load_Config44 fills them, DisplayData copies them into radio buttons and
' checkboxes, the checkbox handlers edit di_int_factor and send it to the card at once, and
' Save_Config44 writes the arrays back to both files. Axes are numbered four per card, so card i
' owns axes i*4 through i*4+3. Cards are read, applied or saved only when their
' CARDS_PCI_8144_Status entry is True. The single form is reached through DefInstance. Its
' IsLoaded flag and check1_flag stop checkbox events from writing back while the form is loading
' or being refreshed.
Option Strict Off
Option Explicit On
Partial Friend Class Config44
	Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Returns the shared form, building a new one when none exists or the previous one was
    ''' disposed (for example after it was closed), so callers get a live instance.
    ''' m_InitializingDefInstance is True only while the constructor runs. The setter stores any
    ''' value without checks, and assigning Nothing makes the next Get build a fresh form.
    ''' </summary>
    Public Shared Property DefInstance() As Config44
        Get
            If m_vb6FormDefInstance Is Nothing OrElse m_vb6FormDefInstance.IsDisposed Then
                m_InitializingDefInstance = True
                m_vb6FormDefInstance = New Config44()
                m_InitializingDefInstance = False
            End If
            DefInstance = m_vb6FormDefInstance
        End Get
        Set(ByVal Value As Config44)
            m_vb6FormDefInstance = Value
        End Set
    End Property

    ''' <summary>
    ''' Set True at the end of Config44_Load and False on close. Every di_int_factor checkbox
    ''' handler reads it through DefInstance, so events raised before loading finishes change
    ''' nothing.
    ''' </summary>
    Public Property IsLoaded() As Boolean
        Get
            Return m_IsLoaded
        End Get
        Set(ByVal Value As Boolean)
            m_IsLoaded = Value
        End Set
    End Property

    ''' <summary>
    ''' Clears bolConfig44a and the loaded flag before closing. Config44_Closed clears the same two
    ''' again, so both paths leave them False.
    ''' </summary>
    Private Sub Close_Renamed_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Close_Renamed.Click

		bolConfig44a = False
		DefInstance.IsLoaded = False
		Me.Close()

	End Sub


    ''' <summary>
    ''' bolInRWData is held True across the save and the confirmation message, and is cleared only
    ''' after the user dismisses the box.
    ''' </summary>
    Private Sub Save_Config_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Save_Config.Click
        bolInRWData = True
        Save_Config44()
        MsgBox("Save to " & WinDir & "\8144.ini & 8144MC.ini")
        bolInRWData = False
    End Sub
	
	''' <summary>
	''' Reads both INI files into the shared arrays and then applies them to the hardware. The
	''' cursor saved on entry is put back in Finally even if a read, conversion or card call throws.
	''' </summary>
	Public Sub Load_Config44()
        Dim inif As String
        Dim intPci_8144_Rtn As Long
        Dim i As Integer, j As Integer
        Dim section As String
		Dim CurCur As System.Windows.Forms.Cursor
		
		
		CurCur = Me.Cursor
		Me.Cursor = System.Windows.Forms.Cursors.WaitCursor
		Try
		
		
        DesFile = WinDir & "\8144.ini"
		
		' Before every GetPrivateProfileString call the buffer is refilled with null characters.
		' "0" is the default the call returns when a section or key is missing.
		inif = New String(Chr(0), 255)
		intPci_8144_Rtn = GetPrivateProfileString("System", "MOTIONCREATOR_Ver", "0", inif, 256, DesFile)
		inif = New String(Chr(0), 255)
		intPci_8144_Rtn = GetPrivateProfileString("System", "DRVIER_Ver", "0", inif, 256, DesFile)
		inif = New String(Chr(0), 255)
		intPci_8144_Rtn = GetPrivateProfileString("System", "DLL_Ver", "0", inif, 256, DesFile)
		inif = New String(Chr(0), 255)
		intPci_8144_Rtn = GetPrivateProfileString("System", "DLL_Ver2", "0", inif, 256, DesFile)
		
		' Only active cards are read, each covering four consecutive axis sections; for example
		' card 2 reads Axis8 through Axis11.
		For i = 0 To MAX_CARDS_PCI_8144 - 1
			If CARDS_PCI_8144_Status(i) = True Then
				section = "Card" & i
				inif = New String(Chr(0), 255)
				intPci_8144_Rtn = GetPrivateProfileString(section, "FIRMWARE_Ver", "0", inif, 256, DesFile)
				For j = i * 4 To (i * 4) + 3
				    section = "Axis" & j
				    inif = New String(Chr(0), 255)
				    intPci_8144_Rtn = GetPrivateProfileString(section, "LIMIT_Logic", "0", inif, 256, DesFile)
				    ' A missing key yields the default "0", so that axis setting becomes 0.
				    LIMIT_Logic(j) = CInt(inif)
				    inif = New String(Chr(0), 255)
				    intPci_8144_Rtn = GetPrivateProfileString(section, "IO_sensitivity", "0", inif, 256, DesFile)
				    io_sensitivity(j) = CInt(inif)
				    inif = New String(Chr(0), 255)
				    intPci_8144_Rtn = GetPrivateProfileString(section, "PLS_output_logic", "0", inif, 256, DesFile)
				    PLS_output_logic(j) = CInt(inif)
				    inif = New String(Chr(0), 255)
				    intPci_8144_Rtn = GetPrivateProfileString(section, "SD_Enable", "0", inif, 256, DesFile)
				    sd_enable(j) = CInt(inif)
				    inif = New String(Chr(0), 255)
				    intPci_8144_Rtn = GetPrivateProfileString(section, "ORG_Enable", "0", inif, 256, DesFile)
				    org_enable(j) = CInt(inif)
				    inif = New String(Chr(0), 255)
				    intPci_8144_Rtn = GetPrivateProfileString(section, "PLS_outmode", "0", inif, 256, DesFile)
				    PLS_outmode(j) = CInt(inif)
				Next j
			End If
		Next i
		
        ' The second file is handled only after every value from 8144.ini is in the arrays,
        ' because this loop sends LIMIT_Logic, org_enable and the other per-axis values to the
        ' card.
        DesFile = WinDir & "\8144MC.ini"
		
		For i = 0 To MAX_CARDS_PCI_8144 - 1
			If CARDS_PCI_8144_Status(i) = True Then
				section = "Card" & i
				inif = New String(Chr(0), 255)
                intPci_8144_Rtn = GetPrivateProfileString(section, "di_int_factor", "0", inif, 256, DesFile)
				' di_int_factor is a per-card bit mask whose bit n drives checkbox
				' grp_di_int_factor_n in DisplayData. It is read before the axis loop but sent to
				' the card only after all four axes are set.
				di_int_factor(i) = CInt(inif)
				For j = i * 4 To (i * 4) + 3
					section = "Axis" & j
					inif = New String(Chr(0), 255)
					intPci_8144_Rtn = GetPrivateProfileString(section, "int_factor", "0", inif, 256, DesFile)
					' int_factor for this axis has to be read here, before
					' set_motion_interrupt_factor below uses it.
					int_factor(j) = CInt(inif)
				    ' CShort narrows the axis index and values for the calls that take Short
				    ' arguments; a value outside the Short range raises an OverflowException here.
				    PCI_8144.B_8144_set_limit_logic(CShort(j), CShort(LIMIT_Logic(j)))
				    PCI_8144.B_8144_enable_org_stop(j, org_enable(j))
				    PCI_8144.B_8144_set_mio_sensitivity(CShort(j), CShort(io_sensitivity(j)))
                    PCI_8144.B_8144_set_pls_outmode(CShort(j), CShort(PLS_output_logic(j)))
                    PCI_8144.B_8144_enable_sd_signal(j, sd_enable(j))
                    PCI_8144.B_8144_set_motion_interrupt_factor(j, int_factor(j))
                    ' PLS_output_logic is passed both to set_pls_outmode above and, together with
                    ' PLS_outmode, to set_pls_outmode2.
                    PCI_8144.B_8144_set_pls_outmode2(j, PLS_outmode(j), PLS_output_logic(j))
                Next j
				' The card's digital-input interrupt mask is applied once per card, after its four
				' axes.
				PCI_8144.B_8144_set_gpio_interrupt_factor(CShort(i), di_int_factor(i))
			End If
			
		Next i
		
		Finally
		Me.Cursor = CurCur
		End Try
		
		
	End Sub
	
	''' <summary>
	''' Writes the same files, sections and keys that Load_Config44 reads, so values saved here
	''' return on the next load. It only writes files and reads versions; it sends no settings to
	''' the card.
	''' </summary>
	Public Sub Save_Config44()
		
        Dim tempstr As String
        Dim i As Integer, j As Integer, k As Integer, l As Integer, m As Integer
        Dim section As String
        Dim Rtn As Long
        Dim CurCur As System.Windows.Forms.Cursor
		
		
		CurCur = Me.Cursor
		Me.Cursor = System.Windows.Forms.Cursors.WaitCursor
		
		
        DesFile = WinDir & "\8144.ini"
		
		
		' System-section versions come from the currently chosen card: l, m and k become DLL_Ver,
		' DLL_Ver2 and DRVIER_Ver, and j holds the firmware value.
		PCI_8144.B_8144_get_version(intChoiceCardNo, l, m, j, k)
		
		
		Rtn = WritePrivateProfileString("System", "MOTIONCREATOR_Ver", MOTIONCREATOR_Ver, DesFile)
		
		tempstr = CStr(k)
		Rtn = WritePrivateProfileString("System", "DRVIER_Ver", tempstr, DesFile)
		
		tempstr = CStr(l)
		Rtn = WritePrivateProfileString("System", "DLL_Ver", tempstr, DesFile)
		
		tempstr = CStr(m)
		Rtn = WritePrivateProfileString("System", "DLL_Ver2", tempstr, DesFile)
		
		For i = 0 To MAX_CARDS_PCI_8144 - 1
			If CARDS_PCI_8144_Status(i) = True Then
				
				section = "Card" & i
				' Each active card's section gets the firmware value read from that card.
				PCI_8144.B_8144_get_version(i, l, m, j, k)
				tempstr = CStr(j)
				Rtn = WritePrivateProfileString(section, "FIRMWARE_Ver", tempstr, DesFile)
				
				' k is reused as the axis index here. Its driver-version value was already written
				' above, so overwriting it does not affect the file.
				For k = (i * 4) To (i * 4) + 3
					section = "Axis" & k
					tempstr = CStr(LIMIT_Logic(k))
                    Rtn = WritePrivateProfileString(section, "LIMIT_Logic", tempstr, DesFile)
                   
                    tempstr = CStr(io_sensitivity(k))
                    Rtn = WritePrivateProfileString(section, "IO_sensitivity", tempstr, DesFile)
                   
                    tempstr = CStr(PLS_output_logic(k))
                    Rtn = WritePrivateProfileString(section, "PLS_output_logic", tempstr, DesFile)
                   
                    tempstr = CStr(org_enable(k))
                    Rtn = WritePrivateProfileString(section, "ORG_Enable", tempstr, DesFile)
                   
                    tempstr = CStr(sd_enable(k))
                    Rtn = WritePrivateProfileString(section, "SD_Enable", tempstr, DesFile)
                   
                    tempstr = CStr(PLS_outmode(k))
                    Rtn = WritePrivateProfileString(section, "PLS_outmode", tempstr, DesFile)
                Next k
			End If
		Next i
		
        ' 8144MC.ini holds only interrupt masks: one di_int_factor per active card and one
        ' int_factor per axis of that card.
        DesFile = WinDir & "\8144MC.ini"
        For i = 0 To MAX_CARDS_PCI_8144 - 1
            If CARDS_PCI_8144_Status(i) = True Then
                section = "Card" & i
                tempstr = CStr(di_int_factor(i))
                Rtn = WritePrivateProfileString(section, "di_int_factor", tempstr, DesFile)
                For k = (i * 4) To (i * 4) + 3
                    section = "Axis" & k
                    tempstr = CStr(int_factor(k))
                    Rtn = WritePrivateProfileString(section, "int_factor", tempstr, DesFile)
                Next k
            End If
        Next i
        ' The cursor saved at entry is put back on this normal exit.
        Me.Cursor = CurCur

	End Sub
	
	''' <summary>
	''' Copies the settings of axis intChoiceAxisNo and card intChoiceCardNo into the controls. Each
	''' radio pair shows its _1 button when the value is nonzero and its _0 button when it is 0,
	''' because with Option Strict Off the comparison with False is a comparison with 0.
	''' </summary>
	Private Sub DisplayData()
        grp_LIMIT_Logic_1.Checked = (LIMIT_Logic(intChoiceAxisNo) <> False)
        grp_LIMIT_Logic_0.Checked = Not (LIMIT_Logic(intChoiceAxisNo) <> False)
        grp_IO_Sensitivity_1.Checked = (io_sensitivity(intChoiceAxisNo) <> False)
        grp_IO_Sensitivity_0.Checked = Not (io_sensitivity(intChoiceAxisNo) <> False)
        grp_ORG_Stop_Enable_1.Checked = (org_enable(intChoiceAxisNo) <> False)
        grp_ORG_Stop_Enable_0.Checked = Not (org_enable(intChoiceAxisNo) <> False)
        grp_PulseLogic_1.Checked = (PLS_output_logic(intChoiceAxisNo) <> False)
        grp_PulseLogic_0.Checked = Not (PLS_output_logic(intChoiceAxisNo) <> False)
        grp_PLS_outmode_1.Checked = (PLS_outmode(intChoiceAxisNo) <> False)
        grp_PLS_outmode_0.Checked = Not (PLS_outmode(intChoiceAxisNo) <> False)
        grp_SD_Singal_Enable_1.Checked = (sd_enable(intChoiceAxisNo) <> False)
        grp_SD_Singal_Enable_0.Checked = Not (sd_enable(intChoiceAxisNo) <> False)
        ' While check1_flag is 1, every di_int_factor CheckedChanged handler returns at once, so
        ' setting CheckState here does not edit the mask or call the card. It must be reset after
        ' the last checkbox is set.
        check1_flag = 1
        ' Only bit 0 of the axis int_factor has a checkbox; its other bits are neither shown nor
        ' changed here.
        If (int_factor(intChoiceAxisNo) And 1) > 0 Then
            grp_chk_int_factor_0.CheckState = System.Windows.Forms.CheckState.Checked
        Else
            grp_chk_int_factor_0.CheckState = System.Windows.Forms.CheckState.Unchecked
        End If
        ' Each following test maps one bit of the card's mask to one checkbox, in ascending order.
        ' For example, a mask of 6 checks boxes 1 and 2 and clears boxes 0 and 3 onward.
        If (di_int_factor(intChoiceCardNo) And 1) > 0 Then
            grp_di_int_factor_0.CheckState = System.Windows.Forms.CheckState.Checked
        Else
            grp_di_int_factor_0.CheckState = System.Windows.Forms.CheckState.Unchecked
        End If
        If (di_int_factor(intChoiceCardNo) And 2) > 0 Then
            grp_di_int_factor_1.CheckState = System.Windows.Forms.CheckState.Checked
        Else
            grp_di_int_factor_1.CheckState = System.Windows.Forms.CheckState.Unchecked
        End If
        If (di_int_factor(intChoiceCardNo) And 4) > 0 Then
            grp_di_int_factor_2.CheckState = System.Windows.Forms.CheckState.Checked
        Else
            grp_di_int_factor_2.CheckState = System.Windows.Forms.CheckState.Unchecked
        End If
        If (di_int_factor(intChoiceCardNo) And 8) > 0 Then
            grp_di_int_factor_3.CheckState = System.Windows.Forms.CheckState.Checked
        Else
            grp_di_int_factor_3.CheckState = System.Windows.Forms.CheckState.Unchecked
        End If
        If (di_int_factor(intChoiceCardNo) And 16) > 0 Then
            grp_di_int_factor_4.CheckState = System.Windows.Forms.CheckState.Checked
        Else
            grp_di_int_factor_4.CheckState = System.Windows.Forms.CheckState.Unchecked
        End If
        If (di_int_factor(intChoiceCardNo) And 32) > 0 Then
            grp_di_int_factor_5.CheckState = System.Windows.Forms.CheckState.Checked
        Else
            grp_di_int_factor_5.CheckState = System.Windows.Forms.CheckState.Unchecked
        End If
        If (di_int_factor(intChoiceCardNo) And 64) > 0 Then
            grp_di_int_factor_6.CheckState = System.Windows.Forms.CheckState.Checked
        Else
            grp_di_int_factor_6.CheckState = System.Windows.Forms.CheckState.Unchecked
        End If
        If (di_int_factor(intChoiceCardNo) And 128) > 0 Then
            grp_di_int_factor_7.CheckState = System.Windows.Forms.CheckState.Checked
        Else
            grp_di_int_factor_7.CheckState = System.Windows.Forms.CheckState.Unchecked
        End If
        If (di_int_factor(intChoiceCardNo) And 256) > 0 Then
            grp_di_int_factor_8.CheckState = System.Windows.Forms.CheckState.Checked
        Else
            grp_di_int_factor_8.CheckState = System.Windows.Forms.CheckState.Unchecked
        End If
        If (di_int_factor(intChoiceCardNo) And 512) > 0 Then
            grp_di_int_factor_9.CheckState = System.Windows.Forms.CheckState.Checked
        Else
            grp_di_int_factor_9.CheckState = System.Windows.Forms.CheckState.Unchecked
        End If
        If (di_int_factor(intChoiceCardNo) And 1024) > 0 Then
            grp_di_int_factor_10.CheckState = System.Windows.Forms.CheckState.Checked
        Else
            grp_di_int_factor_10.CheckState = System.Windows.Forms.CheckState.Unchecked
        End If
        If (di_int_factor(intChoiceCardNo) And 2048) > 0 Then
            grp_di_int_factor_11.CheckState = System.Windows.Forms.CheckState.Checked
        Else
            grp_di_int_factor_11.CheckState = System.Windows.Forms.CheckState.Unchecked
        End If
        If (di_int_factor(intChoiceCardNo) And 4096) > 0 Then
            grp_di_int_factor_12.CheckState = System.Windows.Forms.CheckState.Checked
        Else
            grp_di_int_factor_12.CheckState = System.Windows.Forms.CheckState.Unchecked
        End If
        If (di_int_factor(intChoiceCardNo) And 8192) > 0 Then
            grp_di_int_factor_13.CheckState = System.Windows.Forms.CheckState.Checked
        Else
            grp_di_int_factor_13.CheckState = System.Windows.Forms.CheckState.Unchecked
        End If
        If (di_int_factor(intChoiceCardNo) And 16384) > 0 Then
            grp_di_int_factor_14.CheckState = System.Windows.Forms.CheckState.Checked
        Else
            grp_di_int_factor_14.CheckState = System.Windows.Forms.CheckState.Unchecked
        End If
        If (di_int_factor(intChoiceCardNo) And &H8000S) > 0 Then
            grp_di_int_factor_15.CheckState = System.Windows.Forms.CheckState.Checked
        Else
            grp_di_int_factor_15.CheckState = System.Windows.Forms.CheckState.Unchecked
        End If



        ' Turns the checkbox handlers back on now that every box matches the stored masks.
        check1_flag = 0
        ' Str puts a leading space before a non-negative number, so card 0 is shown with two
        ' spaces after "Card".
        Configurate_Card_Label.Text = "Card no : Card " & Str(intChoiceCardNo)
        Configurate_Axis_Label.Text = "Axis no : Axis " & Str(intChoiceAxisNo)
		
	End Sub
	
	''' <summary>
	''' Passes the active-card flags to NextChoiceCardNo, then redraws the controls from the shared
	''' arrays for the card and axis now chosen.
	''' </summary>
	Private Sub Next_Card_Click(ByVal Sender As System.Object, ByVal e As System.EventArgs) Handles Next_Card.Click
		
		NextChoiceCardNo(CARDS_PCI_8144_Status)
		DisplayData()
		DisplayCardInfo()
		
	End Sub
	
	''' <summary>
	''' Same refresh as Next_Card_Click, after NextCoiceAxisNo has run with the active-card flags.
	''' </summary>
	Private Sub Next_Axis_Click(ByVal Sender As System.Object, ByVal e As System.EventArgs) Handles Next_Axis.Click
		
		NextCoiceAxisNo(CARDS_PCI_8144_Status)
		DisplayData()
		DisplayCardInfo()
		
	End Sub
	
	''' <summary>
	''' The order matters. The files are read and sent to the hardware before DisplayData shows
	''' them. IsLoaded is set True last, so checkbox events raised while the controls are first
	''' filled are ignored.
	''' </summary>
	Private Sub Config44_Load(ByVal Sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
		
		Load_Config44()
		DisplayData()
		Config44.DefInstance.IsLoaded = True
		
	End Sub
	
	''' <summary>
	''' Runs however the form is closed, so bolConfig44a and IsLoaded are cleared even when the
	''' window is closed without the Close button.
	''' </summary>
	Private Sub Config44_Closed(ByVal Sender As Object, ByVal e As System.EventArgs) Handles Me.Closed
		
		bolConfig44a = False
		Config44.DefInstance.IsLoaded = False
		
	End Sub
	

    ''' <summary>
    ''' Each di_int_factor checkbox handler edits one bit of the current card's mask and sends the
    ''' whole mask to the card at once. The file changes only when Save is pressed. This handler
    ''' owns bit 0 (value 1).
    ''' </summary>
    Private Sub grp_di_int_factor_0_CheckedChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles grp_di_int_factor_0.CheckedChanged

        Dim tmp As Integer
        If Not DefInstance.IsLoaded Then Exit Sub
        ' Ignores the CheckState changes DisplayData makes while it refreshes.
        If check1_flag = 1 Then Exit Sub
        tmp = 1
        ' CheckState 0 is Unchecked and 1 is Checked. x - (x And tmp) clears the bit whether or
        ' not it was set: 5 - (5 And 1) = 4, and 4 - (4 And 1) = 4. An Indeterminate state leaves
        ' the mask unchanged, but the mask is still sent.
        If grp_di_int_factor_0.CheckState = 0 Then
            di_int_factor(intChoiceCardNo) = di_int_factor(intChoiceCardNo) - (di_int_factor(intChoiceCardNo) And tmp)
        ElseIf grp_di_int_factor_0.CheckState = 1 Then
            ' Or sets the bit and leaves the others alone, e.g. 4 Or 1 = 5.
            di_int_factor(intChoiceCardNo) = di_int_factor(intChoiceCardNo) Or tmp
        End If
        ' The whole mask is sent, so bits owned by the other boxes are re-sent as they are.
        PCI_8144.B_8144_set_gpio_interrupt_factor(intChoiceCardNo, di_int_factor(intChoiceCardNo))

    End Sub

    ''' <summary>
    ''' Same pattern for bit 1 (value 2). Checking it on a mask of 1 gives 3, and unchecking it on 3
    ''' gives 3 - 2 = 1.
    ''' </summary>
    Private Sub grp_di_int_factor_1_CheckedChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles grp_di_int_factor_1.CheckedChanged
        Dim tmp As Integer
        If Not DefInstance.IsLoaded Then Exit Sub
        If check1_flag = 1 Then Exit Sub
        tmp = 2
        If grp_di_int_factor_1.CheckState = 0 Then
            di_int_factor(intChoiceCardNo) = di_int_factor(intChoiceCardNo) - (di_int_factor(intChoiceCardNo) And tmp)
        ElseIf grp_di_int_factor_1.CheckState = 1 Then
            di_int_factor(intChoiceCardNo) = di_int_factor(intChoiceCardNo) Or tmp
        End If
        PCI_8144.B_8144_set_gpio_interrupt_factor(intChoiceCardNo, di_int_factor(intChoiceCardNo))

    End Sub

    ''' <summary>
    ''' Same pattern for bit 2 (value 4); for example, unchecking it on a mask of 5 leaves 1.
    ''' </summary>
    Private Sub grp_di_int_factor_2_CheckedChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles grp_di_int_factor_2.CheckedChanged
        Dim tmp As Integer
        If Not DefInstance.IsLoaded Then Exit Sub
        If check1_flag = 1 Then Exit Sub
        tmp = 4
        If grp_di_int_factor_2.CheckState = 0 Then
            di_int_factor(intChoiceCardNo) = di_int_factor(intChoiceCardNo) - (di_int_factor(intChoiceCardNo) And tmp)
        ElseIf grp_di_int_factor_2.CheckState = 1 Then
            di_int_factor(intChoiceCardNo) = di_int_factor(intChoiceCardNo) Or tmp
        End If
        PCI_8144.B_8144_set_gpio_interrupt_factor(intChoiceCardNo, di_int_factor(intChoiceCardNo))

    End Sub

    ''' <summary>
    ''' Same pattern for bit 3 (value 8).
    ''' </summary>
    Private Sub grp_di_int_factor_3_CheckedChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles grp_di_int_factor_3.CheckedChanged
        Dim tmp As Integer
        If Not DefInstance.IsLoaded Then Exit Sub
        If check1_flag = 1 Then Exit Sub
        tmp = 8
        If grp_di_int_factor_3.CheckState = 0 Then
            di_int_factor(intChoiceCardNo) = di_int_factor(intChoiceCardNo) - (di_int_factor(intChoiceCardNo) And tmp)
        ElseIf grp_di_int_factor_3.CheckState = 1 Then
            di_int_factor(intChoiceCardNo) = di_int_factor(intChoiceCardNo) Or tmp
        End If
        PCI_8144.B_8144_set_gpio_interrupt_factor(intChoiceCardNo, di_int_factor(intChoiceCardNo))
    End Sub

    ''' <summary>
    ''' Same pattern for bit 4 (value 16).
    ''' </summary>
    Private Sub grp_di_int_factor_4_CheckedChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles grp_di_int_factor_4.CheckedChanged
        Dim tmp As Integer
        If Not DefInstance.IsLoaded Then Exit Sub
        If check1_flag = 1 Then Exit Sub
        tmp = 16
        If grp_di_int_factor_4.CheckState = 0 Then
            di_int_factor(intChoiceCardNo) = di_int_factor(intChoiceCardNo) - (di_int_factor(intChoiceCardNo) And tmp)
        ElseIf grp_di_int_factor_4.CheckState = 1 Then
            di_int_factor(intChoiceCardNo) = di_int_factor(intChoiceCardNo) Or tmp
        End If
        PCI_8144.B_8144_set_gpio_interrupt_factor(intChoiceCardNo, di_int_factor(intChoiceCardNo))
    End Sub

    ''' <summary>
    ''' Same pattern for bit 5 (value 32).
    ''' </summary>
    Private Sub grp_di_int_factor_5_CheckedChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles grp_di_int_factor_5.CheckedChanged
        Dim tmp As Integer
        If Not DefInstance.IsLoaded Then Exit Sub
        If check1_flag = 1 Then Exit Sub
        tmp = 32
        If grp_di_int_factor_5.CheckState = 0 Then
            di_int_factor(intChoiceCardNo) = di_int_factor(intChoiceCardNo) - (di_int_factor(intChoiceCardNo) And tmp)
        ElseIf grp_di_int_factor_5.CheckState = 1 Then
            di_int_factor(intChoiceCardNo) = di_int_factor(intChoiceCardNo) Or tmp
        End If
        PCI_8144.B_8144_set_gpio_interrupt_factor(intChoiceCardNo, di_int_factor(intChoiceCardNo))
    End Sub

    ''' <summary>
    ''' Same pattern for bit 6 (value 64).
    ''' </summary>
    Private Sub grp_di_int_factor_6_CheckedChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles grp_di_int_factor_6.CheckedChanged
        Dim tmp As Integer
        If Not DefInstance.IsLoaded Then Exit Sub
        If check1_flag = 1 Then Exit Sub
        tmp = 64
        If grp_di_int_factor_6.CheckState = 0 Then
            di_int_factor(intChoiceCardNo) = di_int_factor(intChoiceCardNo) - (di_int_factor(intChoiceCardNo) And tmp)
        ElseIf grp_di_int_factor_6.CheckState = 1 Then
            di_int_factor(intChoiceCardNo) = di_int_factor(intChoiceCardNo) Or tmp
        End If
        PCI_8144.B_8144_set_gpio_interrupt_factor(intChoiceCardNo, di_int_factor(intChoiceCardNo))
    End Sub

    ''' <summary>
    ''' Same pattern for bit 7 (value 128), the highest bit of the low byte.
    ''' </summary>
    Private Sub grp_di_int_factor_7_CheckedChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles grp_di_int_factor_7.CheckedChanged
        Dim tmp As Integer
        If Not DefInstance.IsLoaded Then Exit Sub
        If check1_flag = 1 Then Exit Sub
        tmp = 128
        If grp_di_int_factor_7.CheckState = 0 Then
            di_int_factor(intChoiceCardNo) = di_int_factor(intChoiceCardNo) - (di_int_factor(intChoiceCardNo) And tmp)
        ElseIf grp_di_int_factor_7.CheckState = 1 Then
            di_int_factor(intChoiceCardNo) = di_int_factor(intChoiceCardNo) Or tmp
        End If
        PCI_8144.B_8144_set_gpio_interrupt_factor(intChoiceCardNo, di_int_factor(intChoiceCardNo))
    End Sub

    ''' <summary>
    ''' Same pattern for bit 8 (value 256); for example, checking it on a mask of 255 gives 511.
    ''' </summary>
    Private Sub grp_di_int_factor_8_CheckedChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles grp_di_int_factor_8.CheckedChanged
        Dim tmp As Integer
        If Not DefInstance.IsLoaded Then Exit Sub
        If check1_flag = 1 Then Exit Sub
        tmp = 256
        If grp_di_int_factor_8.CheckState = 0 Then
            di_int_factor(intChoiceCardNo) = di_int_factor(intChoiceCardNo) - (di_int_factor(intChoiceCardNo) And tmp)
        ElseIf grp_di_int_factor_8.CheckState = 1 Then
            di_int_factor(intChoiceCardNo) = di_int_factor(intChoiceCardNo) Or tmp
        End If
        PCI_8144.B_8144_set_gpio_interrupt_factor(intChoiceCardNo, di_int_factor(intChoiceCardNo))
    End Sub

    ''' <summary>
    ''' Same pattern for bit 9 (value 512).
    ''' </summary>
    Private Sub grp_di_int_factor_9_CheckedChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles grp_di_int_factor_9.CheckedChanged
        Dim tmp As Integer
        If Not DefInstance.IsLoaded Then Exit Sub
        If check1_flag = 1 Then Exit Sub
        tmp = 512
        If grp_di_int_factor_9.CheckState = 0 Then
            di_int_factor(intChoiceCardNo) = di_int_factor(intChoiceCardNo) - (di_int_factor(intChoiceCardNo) And tmp)
        ElseIf grp_di_int_factor_9.CheckState = 1 Then
            di_int_factor(intChoiceCardNo) = di_int_factor(intChoiceCardNo) Or tmp
        End If
        PCI_8144.B_8144_set_gpio_interrupt_factor(intChoiceCardNo, di_int_factor(intChoiceCardNo))
    End Sub

    ''' <summary>
    ''' Same pattern for bit 10 (value 1024).
    ''' </summary>
    Private Sub grp_di_int_factor_10_CheckedChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles grp_di_int_factor_10.CheckedChanged
        Dim tmp As Integer
        If Not DefInstance.IsLoaded Then Exit Sub
        If check1_flag = 1 Then Exit Sub
        tmp = 1024
        If grp_di_int_factor_10.CheckState = 0 Then
            di_int_factor(intChoiceCardNo) = di_int_factor(intChoiceCardNo) - (di_int_factor(intChoiceCardNo) And tmp)
        ElseIf grp_di_int_factor_10.CheckState = 1 Then
            di_int_factor(intChoiceCardNo) = di_int_factor(intChoiceCardNo) Or tmp
        End If
        PCI_8144.B_8144_set_gpio_interrupt_factor(intChoiceCardNo, di_int_factor(intChoiceCardNo))

    End Sub

    ''' <summary>
    ''' Same pattern for bit 11 (value 2048).
    ''' </summary>
    Private Sub grp_di_int_factor_11_CheckedChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles grp_di_int_factor_11.CheckedChanged
        Dim tmp As Integer
        If Not DefInstance.IsLoaded Then Exit Sub
        If check1_flag = 1 Then Exit Sub
        tmp = 2048
        If grp_di_int_factor_11.CheckState = 0 Then
            di_int_factor(intChoiceCardNo) = di_int_factor(intChoiceCardNo) - (di_int_factor(intChoiceCardNo) And tmp)
        ElseIf grp_di_int_factor_11.CheckState = 1 Then
            di_int_factor(intChoiceCardNo) = di_int_factor(intChoiceCardNo) Or tmp
        End If
        PCI_8144.B_8144_set_gpio_interrupt_factor(intChoiceCardNo, di_int_factor(intChoiceCardNo))
    End Sub

    ''' <summary>
    ''' Same pattern for bit 12 (value 4096). It is guarded by IsLoaded and check1_flag like the
    ''' others, so a refresh of the controls never reaches the card.
    ''' </summary>
    Private Sub grp_di_int_factor_12_CheckedChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles grp_di_int_factor_12.CheckedChanged
        Dim tmp As Integer

        If Not DefInstance.IsLoaded Then Exit Sub
        If check1_flag = 1 Then Exit Sub
        tmp = 4096
        If grp_di_int_factor_12.CheckState = 0 Then
            di_int_factor(intChoiceCardNo) = di_int_factor(intChoiceCardNo) - (di_int_factor(intChoiceCardNo) And tmp)
        ElseIf grp_di_int_factor_12.CheckState = 1 Then
            di_int_factor(intChoiceCardNo) = di_int_factor(intChoiceCardNo) Or tmp
        End If
        PCI_8144.B_8144_set_gpio_interrupt_factor(intChoiceCardNo, di_int_factor(intChoiceCardNo))
    End Sub


End Class
