' Loads and saves the per-card and per-axis settings of the motion boards in two INI files in
' WinDir, and keeps the shared setting arrays in step with the four axis panels on this form.
' Load_Config44 fills the arrays and programs each axis through the B_8144_ calls. Save_Config44
' writes the same arrays back under the same section and key names. The panel handlers write user
' input into the array slot of the axis each panel shows (intChoiceAxisNo1 to 4). para_flag holds
' those writes off while Next_Card_1_Click refreshes the display, and DefInstance.IsLoaded turns
' every handler off during close.
Option Strict Off
Option Explicit On
Imports VB = Microsoft.VisualBasic
Partial Friend Class fouraxisoperate44
    Inherits System.Windows.Forms.Form
    '=========================================== Load/Save Config File Subroutine ===========================================
    Public Sub Load_Config44()
        ' Reads both files into the shared arrays, then programs the board axis by axis. Only card
        ' slots already flagged True in CARDS_PCI_8144_Status are read or set.
        Dim ModuleStr As String 'Define local variables
        Dim Res As Long
        Dim CardID As Integer
        Dim Crystal As Integer
        Dim CardName As String
        Dim strStation As String
        Dim Cursor_State As System.Windows.Forms.Cursor

        ' The caller's cursor is kept so the Finally block can put it back even when a conversion
        ' below throws. There is no Catch, so such an exception still reaches the caller after the
        ' cursor is restored.
        Cursor_State = Me.Cursor
        Me.Cursor = System.Windows.Forms.Cursors.WaitCursor
        Try

        'Load stations' configuration
        DesFile = WinDir & "\8144.ini"
        ' GetPrivateProfileString copies the value into the buffer it is given, so ModuleStr is
        ' refilled with Chr(0) characters before each call. The default "0" is returned when the
        ' section or key is missing, so an absent entry loads as zero.
        ModuleStr = New String(Chr(0), 255)
        Res = GetPrivateProfileString("System", "MOTIONCREATOR_Ver", "0", ModuleStr, 256, DesFile)
        ModuleStr = New String(Chr(0), 255)
        Res = GetPrivateProfileString("System", "DRVIER_Ver", "0", ModuleStr, 256, DesFile)
        ModuleStr = New String(Chr(0), 255)
        Res = GetPrivateProfileString("System", "DLL_Ver", "0", ModuleStr, 256, DesFile)
        ModuleStr = New String(Chr(0), 255)
        Res = GetPrivateProfileString("System", "DLL_Ver2", "0", ModuleStr, 256, DesFile)
        ' Cards are walked by slot number. Each card owns four consecutive global axis numbers,
        ' 4*CardID to 4*CardID+3. Card 2, for example, reads sections Axis8 through Axis11 and
        ' fills index 8 to 11 of each per-axis array.
        For CardID = 0 To MAX_CARDS_PCI_8144 - 1
            If CARDS_PCI_8144_Status(CardID) Then
                CardName = "Card" & CStr(CardID)
                ModuleStr = New String(Chr(0), 255)
                Res = GetPrivateProfileString(CardName, "FIRMWARE_Ver", "0", ModuleStr, 256, DesFile)
                For Crystal = 4 * CardID To 4 * CardID + 3
                    strStation = "Axis" & CStr(Crystal)
                    ModuleStr = New String(Chr(0), 255)
                    Res = GetPrivateProfileString(strStation, "LIMIT_Logic", "0", ModuleStr, 256, DesFile)
                    ' CInt turns the text into the stored value. Text that is not a number throws
                    ' here and stops the load part way: earlier axes keep their new values and
                    ' later ones keep their old ones. No B_8144_ setting call has run yet, because
                    ' those happen only in the second file's loop.
                    LIMIT_Logic(Crystal) = CInt(ModuleStr)
                    ModuleStr = New String(Chr(0), 255)
                    Res = GetPrivateProfileString(strStation, "IO_sensitivity", "0", ModuleStr, 256, DesFile)
                    io_sensitivity(Crystal) = CInt(ModuleStr)
                    ModuleStr = New String(Chr(0), 255)
                    Res = GetPrivateProfileString(strStation, "PLS_output_logic", "0", ModuleStr, 256, DesFile)
                    PLS_output_logic(Crystal) = CInt(ModuleStr)
                    ModuleStr = New String(Chr(0), 255)
                    Res = GetPrivateProfileString(strStation, "ORG_Enable", "0", ModuleStr, 256, DesFile)
                    org_enable(Crystal) = CInt(ModuleStr)
                    ModuleStr = New String(Chr(0), 255)
                    Res = GetPrivateProfileString(strStation, "PLS_outmode", "0", ModuleStr, 256, DesFile)
                    PLS_outmode(Crystal) = CInt(ModuleStr)
                Next Crystal
            End If
        Next CardID

        ' The second file is read only after every present card's 8144.ini values are in place.
        ' The setting calls at the end of each axis below use LIMIT_Logic, org_enable,
        ' io_sensitivity, PLS_output_logic and PLS_outmode, which were loaded by the first loop.
        DesFile = WinDir & "\8144MC.ini"
        For CardID = 0 To MAX_CARDS_PCI_8144 - 1
            If CARDS_PCI_8144_Status(CardID) Then
                CardName = "Card" & CStr(CardID)
                ModuleStr = New String(Chr(0), 255)
                Res = GetPrivateProfileString(CardName, "di_int_factor", "0", ModuleStr, 256, DesFile)
                ' di_int_factor is per card and indexed by CardID, while int_factor and the motion
                ' arrays below are indexed by global axis number.
                di_int_factor(CardID) = CInt(ModuleStr)
                For Crystal = 4 * CardID To 4 * CardID + 3
                    strStation = "Axis" & CStr(Crystal)
                    ModuleStr = New String(Chr(0), 255)
                    Res = GetPrivateProfileString(strStation, "int_factor", "0", ModuleStr, 256, DesFile)
                    int_factor(Crystal) = CInt(ModuleStr)
                    ModuleStr = New String(Chr(0), 255)
                    Res = GetPrivateProfileString(strStation, "Single_axis_move_profile", "0", ModuleStr, 256, DesFile)
                    Single_axis_move_profile(Crystal) = CInt(ModuleStr)
                    ModuleStr = New String(Chr(0), 255)
                    Res = GetPrivateProfileString(strStation, "Single_axis_move_mode", "0", ModuleStr, 256, DesFile)
                    Single_axis_move_mode(Crystal) = CInt(ModuleStr)
                    ModuleStr = New String(Chr(0), 255)
                    Res = GetPrivateProfileString(strStation, "Single_axis_move_repeat_mode", "0", ModuleStr, 256, DesFile)
                    Single_axis_move_repeat_mode(Crystal) = CInt(ModuleStr)
                    ModuleStr = New String(Chr(0), 255)
                    Res = GetPrivateProfileString(strStation, "Single_axis_move_position_rel", "0", ModuleStr, 256, DesFile)
                    ' Real-valued parameters use CDbl, which parses with the current culture.
                    ' Save_Config44 writes them with CStr, which also uses the current culture.
                    ' Files written and read on the same machine therefore round-trip: 1.5 is
                    ' saved as "1.5" and read back as 1.5.
                    Single_axis_move_position_rel(Crystal) = CDbl(ModuleStr)
                    ModuleStr = New String(Chr(0), 255)
                    Res = GetPrivateProfileString(strStation, "Single_axis_move_speed_min", "0", ModuleStr, 256, DesFile)
                    Single_axis_move_speed_min(Crystal) = CDbl(ModuleStr)
                    ModuleStr = New String(Chr(0), 255)
                    Res = GetPrivateProfileString(strStation, "Single_axis_move_speed_max", "0", ModuleStr, 256, DesFile)
                    Single_axis_move_speed_max(Crystal) = CDbl(ModuleStr)
                    ModuleStr = New String(Chr(0), 255)
                    Res = GetPrivateProfileString(strStation, "Single_axis_move_time_acc", "0", ModuleStr, 256, DesFile)
                    Single_axis_move_time_acc(Crystal) = CDbl(ModuleStr)
                    ModuleStr = New String(Chr(0), 255)
                    Res = GetPrivateProfileString(strStation, "Single_axis_move_delay", "0", ModuleStr, 256, DesFile)
                    Single_axis_move_delay(Crystal) = CDbl(ModuleStr)

                    'Setting.
                    B_8144_set_limit_logic(CShort(Crystal), CShort(LIMIT_Logic(Crystal)))
                    ' Each axis is programmed right after its own values are read, so axis
                    ' 4*CardID is set before axis 4*CardID+1 is loaded. CShort narrows the stored
                    ' Integers. A value outside -32768 to 32767 throws OverflowException and ends
                    ' the load with the later axes unprogrammed.
                    B_8144_enable_org_stop(CShort(Crystal), CShort(org_enable(Crystal)))
                    B_8144_set_mio_sensitivity(CShort(Crystal), CShort(io_sensitivity(Crystal)))
                    B_8144_set_pls_outmode(CShort(Crystal), CShort(PLS_output_logic(Crystal)))
                    ' PLS_output_logic is sent twice: alone to B_8144_set_pls_outmode, and again
                    ' as the third argument of B_8144_set_pls_outmode2 together with PLS_outmode.
                    B_8144_set_pls_outmode2(CShort(Crystal), CShort(PLS_outmode(Crystal)), CShort(PLS_output_logic(Crystal)))

                Next Crystal
            End If
        Next CardID
        Finally
        ' Runs on both normal completion and an exception, and returns the cursor saved at the
        ' start.
        Me.Cursor = Cursor_State
        End Try

    End Sub
    
    '=========================================== Save Config to file ==========================================
    Public Sub Save_Config44()
        ' Writes the shared arrays back to the same two files under the section and key names
        ' Load_Config44 reads. A save followed by a load therefore restores the per-card and
        ' per-axis values of every card flagged present. Sections of cards not flagged present are
        ' not written and stay as they are in the files.
        Dim ModuleStr As String 'Define local variable
        Dim Res As Long
        Dim sSection, sKey As String
        Dim Crystal As Integer
        Dim CardName As String
        Dim strStation As String
        Dim CardID As Integer
        Dim Cursor_State As System.Windows.Forms.Cursor
        Dim strWrite, strVersion1, strVersion2 As Integer
        Dim DO_Temp As Integer

        ' This method has no Try/Finally, so the cursor is put back only when every write
        ' completes.
        Cursor_State = Me.Cursor
        Me.Cursor = System.Windows.Forms.Cursors.WaitCursor

        DesFile = WinDir & "\8144.ini"

        ' The System section's versions come from the card in intChoiceCardNo. DO_Temp is saved as
        ' DRVIER_Ver, strVersion1 as DLL_Ver, strVersion2 as DLL_Ver2 and strWrite as
        ' FIRMWARE_Ver.
        B_8144_get_version(CShort(intChoiceCardNo), strVersion1, strVersion2, strWrite, DO_Temp)
        sSection = "System"
        sKey = "MOTIONCREATOR_Ver"
        ' MOTIONCREATOR_Ver is written as it stands. The three System values after it come from
        ' the version query for intChoiceCardNo above.
        Res = WritePrivateProfileString(sSection, sKey, MOTIONCREATOR_Ver, DesFile)

        ModuleStr = CStr(DO_Temp) 'convert Interger to string
        sSection = "System"
        sKey = "DRVIER_Ver"
        Res = WritePrivateProfileString(sSection, sKey, ModuleStr, DesFile)

        ModuleStr = CStr(strVersion1) 'convert Interger to string
        sSection = "System"
        sKey = "DLL_Ver"
        Res = WritePrivateProfileString(sSection, sKey, ModuleStr, DesFile)

        ModuleStr = CStr(strVersion2) 'convert Interger to string
        sSection = "System"
        sKey = "DLL_Ver2"
        Res = WritePrivateProfileString(sSection, sKey, ModuleStr, DesFile)

        ' Uses the same card-slot and axis numbering as the load, so card 1 writes section Card1
        ' and sections Axis4 to Axis7.
        For CardID = 0 To MAX_CARDS_PCI_8144 - 1
            If CARDS_PCI_8144_Status(CardID) Then
                CardName = "Card" & CStr(CardID)
                ' Each active card's section gets the FIRMWARE_Ver read from that card.
                B_8144_get_version(CShort(CardID), strVersion1, strVersion2, strWrite, DO_Temp)
                ' strWrite now holds this card's firmware value and replaces the one queried for
                ' intChoiceCardNo. The call's other outputs are not written inside this loop.
                ModuleStr = CStr(strWrite) 'convert Interger to string
                sSection = CardName
                sKey = "FIRMWARE_Ver"
                Res = WritePrivateProfileString(sSection, sKey, ModuleStr, DesFile)

                ' These five per-axis keys match the ones Load_Config44 reads from 8144.ini and
                ' later passes to the setting calls.
                For Crystal = 4 * CardID To 4 * CardID + 3
                    strStation = "Axis" & CStr(Crystal)
                    ModuleStr = CStr(LIMIT_Logic(Crystal)) 'convert Interger to string
                    sSection = strStation
                    sKey = "LIMIT_Logic"
                    Res = WritePrivateProfileString(sSection, sKey, ModuleStr, DesFile)
                    ModuleStr = CStr(io_sensitivity(Crystal)) 'convert Interger to string
                    sSection = strStation
                    sKey = "IO_sensitivity"
                    Res = WritePrivateProfileString(sSection, sKey, ModuleStr, DesFile)
                    ModuleStr = CStr(PLS_output_logic(Crystal)) 'convert Interger to string
                    sSection = strStation
                    sKey = "PLS_output_logic"
                    Res = WritePrivateProfileString(sSection, sKey, ModuleStr, DesFile)
                    ModuleStr = CStr(org_enable(Crystal)) 'convert Interger to string
                    sSection = strStation
                    sKey = "ORG_Enable"
                    Res = WritePrivateProfileString(sSection, sKey, ModuleStr, DesFile)
                    ModuleStr = CStr(PLS_outmode(Crystal)) 'convert Interger to string
                    sSection = strStation
                    sKey = "PLS_outmode"
                    Res = WritePrivateProfileString(sSection, sKey, ModuleStr, DesFile)
                Next Crystal
            End If
        Next CardID

        ' The second file is written after 8144.ini, walking the cards in the same order.
        DesFile = WinDir & "\8144MC.ini"
        For CardID = 0 To MAX_CARDS_PCI_8144 - 1
            If CARDS_PCI_8144_Status(CardID) Then
                CardName = "Card" & CStr(CardID)
                ' This value is per card, so it is indexed by CardID rather than by axis number.
                ModuleStr = CStr(di_int_factor(CardID)) 'convert Interger to string
                sSection = CardName
                sKey = "di_int_factor"
                Res = WritePrivateProfileString(sSection, sKey, ModuleStr, DesFile)

                For Crystal = 4 * CardID To 4 * CardID + 3
                    strStation = "Axis" & CStr(Crystal)
                    ModuleStr = CStr(int_factor(Crystal)) 'convert Interger to string
                    sSection = strStation
                    sKey = "int_factor"
                    Res = WritePrivateProfileString(sSection, sKey, ModuleStr, DesFile)
                    ModuleStr = CStr(Single_axis_move_profile(Crystal)) 'convert Interger to string
                    sSection = strStation
                    sKey = "Single_axis_move_profile"
                    Res = WritePrivateProfileString(sSection, sKey, ModuleStr, DesFile)
                    ModuleStr = CStr(Single_axis_move_mode(Crystal)) 'convert Interger to string
                    sSection = strStation
                    sKey = "Single_axis_move_mode"
                    Res = WritePrivateProfileString(sSection, sKey, ModuleStr, DesFile)
                    ModuleStr = CStr(Single_axis_move_repeat_mode(Crystal)) 'convert Interger to string
                    sSection = strStation
                    sKey = "Single_axis_move_repeat_mode"
                    Res = WritePrivateProfileString(sSection, sKey, ModuleStr, DesFile)
                    ' Doubles are written with CStr in the current culture, matching the CDbl
                    ' parse in Load_Config44.
                    ModuleStr = CStr(Single_axis_move_position_rel(Crystal))
                    sSection = strStation
                    sKey = "Single_axis_move_position_rel"
                    Res = WritePrivateProfileString(sSection, sKey, ModuleStr, DesFile)
                    ModuleStr = CStr(Single_axis_move_speed_min(Crystal))
                    sSection = strStation
                    sKey = "Single_axis_move_speed_min"
                    Res = WritePrivateProfileString(sSection, sKey, ModuleStr, DesFile)
                    ModuleStr = CStr(Single_axis_move_speed_max(Crystal))
                    sSection = strStation
                    sKey = "Single_axis_move_speed_max"
                    Res = WritePrivateProfileString(sSection, sKey, ModuleStr, DesFile)
                    ModuleStr = CStr(Single_axis_move_time_acc(Crystal))
                    sSection = strStation
                    sKey = "Single_axis_move_time_acc"
                    Res = WritePrivateProfileString(sSection, sKey, ModuleStr, DesFile)
                    ModuleStr = CStr(Single_axis_move_delay(Crystal))
                    sSection = strStation
                    sKey = "Single_axis_move_delay"
                    Res = WritePrivateProfileString(sSection, sKey, ModuleStr, DesFile)
                Next Crystal
            End If
        Next CardID

        Me.Cursor = Cursor_State

    End Sub
    Private Sub Save_Config_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Save_Config.Click

        ' bolInRWData stays True for the whole save. It also stays True until the user dismisses
        ' the message box, because MsgBox is modal and does not return before then.
        bolInRWData = True
        Save_Config44()
        MsgBox("Save to " & WinDir & "\8144.ini & 8144MC.ini")
        bolInRWData = False

    End Sub

    Private Sub Close_Renamed_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Close_Renamed.Click
        ' Both flags are cleared before Close, so every handler guarded by IsLoaded returns
        ' at once during teardown.
        bolfouraxisoperate44a = False
        DefInstance.IsLoaded = False
        Me.Close()
    End Sub
#Region " GUI Entry Checking Subroutine "

#Region " Check Data Entry for Distance "

    ''' <summary>
    ''' Copies panel 4's distance text into the relative-position slot of whichever axis that panel
    ''' currently shows.
    ''' </summary>
    Private Sub Distance4_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Distance4.TextChanged

        ' Handlers act only while IsLoaded is True. Close_Renamed_Click sets it False, so
        ' events raised while the form closes change nothing.
        If (DefInstance.IsLoaded = False) Then Exit Sub
        ' With Option Strict Off, assigning the Text string to the numeric array converts it
        ' implicitly. Text that does not convert, an empty box included, raises an error that
        ' jumps to the label and shows the message, and the stored value stays unchanged. Typing
        ' "-2", for example, shows the message on "-" and then stores -2.
        On Error GoTo Distance4_Err
        ' para_flag is 1 while Next_Card_1_Click runs DisplayData, so text changes raised during
        ' that refresh are not stored as user input.
        If (para_flag = 1) Then Exit Sub
        Single_axis_move_position_rel(intChoiceAxisNo4) = Distance4.Text
        Exit Sub
Distance4_Err:
        MsgBox("Float Number required ")

    End Sub
    Private Sub Distance2_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Distance2.TextChanged

        If (DefInstance.IsLoaded = False) Then Exit Sub
        On Error GoTo Distance2_Err
        If (para_flag = 1) Then Exit Sub
        ' Panel 2's text lands in the slot for intChoiceAxisNo2. If two panels show the same axis,
        ' they write one shared value.
        Single_axis_move_position_rel(intChoiceAxisNo2) = Distance2.Text
        Exit Sub
Distance2_Err:
        MsgBox("Float Number required ")

    End Sub
    Private Sub Distance1_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Distance1.TextChanged

        If (DefInstance.IsLoaded = False) Then Exit Sub
        On Error GoTo Distance1_Err
        If (para_flag = 1) Then Exit Sub
        ' Panel 1 writes to intChoiceAxisNo1, which Next_Card_1_Click moves to a new axis.
        Single_axis_move_position_rel(intChoiceAxisNo1) = Distance1.Text
        Exit Sub
Distance1_Err:
        MsgBox("Float Number required ")

    End Sub

#End Region

#Region " Check Data Entry for Velocity Delay "

    Private Sub Move_Delay_1_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Move_Delay_1.TextChanged

        If (DefInstance.IsLoaded = False) Then Exit Sub
        On Error GoTo VelDelay_Err
        If (para_flag = 1) Then Exit Sub
        ' The entered value is multiplied by 1000 before it is stored. Typing 0.25 stores 250, and
        ' that stored number is what Save_Config44 writes as Single_axis_move_delay.
        Single_axis_move_delay(intChoiceAxisNo1) = Move_Delay_1.Text * 1000
        Exit Sub
VelDelay_Err:
        MsgBox("Float Number required ")

    End Sub

#End Region

#Region " Check Data Entry for Velocity Curve Radio Button "

    ''' <summary>
    ''' Both radio buttons raise CheckedChanged when the selection moves, including the one being
    ''' cleared. Testing sender.Checked lets only the newly checked button write: 0 for the T-curve,
    ''' 1 for the S-curve from the handler below. sender.Checked is late-bound, which Option Strict
    ''' Off allows. Unlike the text handlers, these do not test para_flag.
    ''' </summary>
    Private Sub Vel_T_Curve_1_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Vel_T_Curve_1.CheckedChanged

        If (DefInstance.IsLoaded = False) Then Exit Sub
        If sender.Checked Then
            Single_axis_move_profile(intChoiceAxisNo1) = 0
        End If

    End Sub

    Private Sub Vel_S_Curve_1_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Vel_S_Curve_1.CheckedChanged

        If (DefInstance.IsLoaded = False) Then Exit Sub
        If sender.Checked Then
            Single_axis_move_profile(intChoiceAxisNo1) = 1
        End If

    End Sub

#End Region

#End Region

    Private Sub cbo_Operation_Mode_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cbo_Operation_Mode.SelectedIndexChanged
    End Sub
    ''' <summary>
    ''' Moves panel 1 to a card/axis position that none of panels 2 to 4 is showing. Panel 1's
    ''' choice is copied into the shared intChoiceCardNo and intChoiceAxisNo. NextChoiceCardNo is
    ''' called with the card-present flags, and the shared pair is then compared with each other
    ''' panel's choice.
    ''' </summary>
    Private Sub Next_Card_1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Next_Card_1.Click
        Dim i As Integer

        If (DefInstance.IsLoaded = False) Then Exit Sub
        ' Set before DisplayData so the text handlers ignore the refresh. It is cleared again at
        ' the end of this method.
        para_flag = 1
        intChoiceCardNo = intChoiceCardNo1
        intChoiceAxisNo = intChoiceAxisNo1
        NextChoiceCardNo(CARDS_PCI_8144_Status)
        ' There is one pass per other panel. Each pass advances again if the current position
        ' equals the choice of panel 2, 3 or 4, tested in that order. If those panels hold the
        ' next three positions in turn, pass one skips panel 2's, pass two skips panel 3's and
        ' pass three skips panel 4's.
        For i = 0 To 2
            If (intChoiceCardNo2 = intChoiceCardNo) And (intChoiceAxisNo2 = intChoiceAxisNo) Then
                NextChoiceCardNo(CARDS_PCI_8144_Status)
            ElseIf (intChoiceCardNo3 = intChoiceCardNo) And (intChoiceAxisNo3 = intChoiceAxisNo) Then
                NextChoiceCardNo(CARDS_PCI_8144_Status)
            ElseIf (intChoiceCardNo4 = intChoiceCardNo) And (intChoiceAxisNo4 = intChoiceAxisNo) Then
                NextChoiceCardNo(CARDS_PCI_8144_Status)
            End If
        Next i
        ' The result becomes panel 1's selection before DisplayData runs, so the refresh shows the
        ' newly chosen axis.
        intChoiceCardNo1 = intChoiceCardNo
        intChoiceAxisNo1 = intChoiceAxisNo
        DisplayData()
        para_flag = 0
    End Sub

#Region " Mouse Down to Load Helping Message from File "

#Region " Axis 1 Moving Rule Info Get Focus "
    ''' <summary>
    ''' Only a right-click opens help; other buttons do nothing. The control's name, including its
    ''' panel number suffix, is the key passed to frmhelp_txt. Every MouseDown handler below follows
    ''' this pattern for its own control.
    ''' </summary>
    Private Sub Start_Velocity_1_MouseDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Start_Velocity_1.MouseDown
        If (DefInstance.IsLoaded = False) Then Exit Sub
        If e.Button = System.Windows.Forms.MouseButtons.Right Then
            frmhelp_txt("Start_Velocity_1")
        End If
    End Sub
    Private Sub Maximum_Velocity_1_MouseDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Maximum_Velocity_1.MouseDown

        If (DefInstance.IsLoaded = False) Then Exit Sub

        If e.Button = System.Windows.Forms.MouseButtons.Right Then
            frmhelp_txt("Maximum_Velocity_1")
        End If

    End Sub

    Private Sub Move_Delay_1_MouseDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Move_Delay_1.MouseDown

        If (DefInstance.IsLoaded = False) Then Exit Sub
        If e.Button = System.Windows.Forms.MouseButtons.Right Then
            frmhelp_txt("Move_Delay_1")
        End If

    End Sub
    Private Sub T_Acceleration_1_MouseDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles T_Acceleration_1.MouseDown

        If (DefInstance.IsLoaded = False) Then Exit Sub
        If e.Button = System.Windows.Forms.MouseButtons.Right Then
            frmhelp_txt("T_Acceleration_1")
        End If

    End Sub
    Private Sub Repeat_Mode_OFF_1_MouseDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Repeat_Mode_OFF_1.MouseDown

        If (DefInstance.IsLoaded = False) Then Exit Sub
        If e.Button = System.Windows.Forms.MouseButtons.Right Then
            frmhelp_txt("Repeat_Mode_OFF_1")
        End If

    End Sub
    Private Sub Repeat_Mode_ON_1_MouseDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Repeat_Mode_ON_1.MouseDown

        If (DefInstance.IsLoaded = False) Then Exit Sub
        If e.Button = System.Windows.Forms.MouseButtons.Right Then
            frmhelp_txt("Repeat_Mode_ON_1")
        End If

    End Sub
    Private Sub Vel_T_Curve_1_MouseDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Vel_T_Curve_1.MouseDown

        If (DefInstance.IsLoaded = False) Then Exit Sub
        If e.Button = System.Windows.Forms.MouseButtons.Right Then
            frmhelp_txt("Vel_T_Curve_1")
        End If

    End Sub
    Private Sub Vel_S_Curve_1_MouseDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Vel_S_Curve_1.MouseDown

        If (DefInstance.IsLoaded = False) Then Exit Sub
        If e.Button = System.Windows.Forms.MouseButtons.Right Then
            frmhelp_txt("Vel_S_Curve_1")
        End If

    End Sub

#End Region

#Region " Axis 2 Moving Rule Info Get Focus "
    ''' <summary>
    ''' Panel 2 help handlers use the same right-click pattern, with keys ending in _2.
    ''' </summary>
    Private Sub Start_Velocity_2_MouseDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Start_Velocity_2.MouseDown

        If (DefInstance.IsLoaded = False) Then Exit Sub
        If e.Button = System.Windows.Forms.MouseButtons.Right Then
            frmhelp_txt("Start_Velocity_2")
        End If

    End Sub
    Private Sub Maximum_Velocity_2_MouseDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Maximum_Velocity_2.MouseDown

        If (DefInstance.IsLoaded = False) Then Exit Sub

        If e.Button = System.Windows.Forms.MouseButtons.Right Then
            frmhelp_txt("Maximum_Velocity_2")
        End If

    End Sub
    Private Sub Move_Delay_2_MouseDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Move_Delay_2.MouseDown

        If (DefInstance.IsLoaded = False) Then Exit Sub
        If e.Button = System.Windows.Forms.MouseButtons.Right Then
            frmhelp_txt("Move_Delay_2")
        End If

    End Sub
    Private Sub T_Acceleration_2_MouseDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles T_Acceleration_2.MouseDown

        If (DefInstance.IsLoaded = False) Then Exit Sub
        If e.Button = System.Windows.Forms.MouseButtons.Right Then
            frmhelp_txt("T_Acceleration_2")
        End If

    End Sub
    Private Sub Repeat_Mode_OFF_2_MouseDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Repeat_Mode_OFF_2.MouseDown
        If (DefInstance.IsLoaded = False) Then Exit Sub
        If e.Button = System.Windows.Forms.MouseButtons.Right Then
            frmhelp_txt("Repeat_Mode_OFF_2")
        End If
    End Sub
    Private Sub Repeat_Mode_ON_2_MouseDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Repeat_Mode_ON_2.MouseDown
        If (DefInstance.IsLoaded = False) Then Exit Sub
        If e.Button = System.Windows.Forms.MouseButtons.Right Then
            frmhelp_txt("Repeat_Mode_ON_2")
        End If
    End Sub
    Private Sub Vel_T_Curve_2_MouseDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Vel_T_Curve_2.MouseDown

        If (DefInstance.IsLoaded = False) Then Exit Sub
        If e.Button = System.Windows.Forms.MouseButtons.Right Then
            frmhelp_txt("Vel_T_Curve_2")
        End If

    End Sub
    Private Sub Vel_S_Curve_2_MouseDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Vel_S_Curve_2.MouseDown

        If (DefInstance.IsLoaded = False) Then Exit Sub
        If e.Button = System.Windows.Forms.MouseButtons.Right Then
            frmhelp_txt("Vel_S_Curve_2")
        End If

    End Sub

    
#End Region

#Region " Axis 3 Moving Rule Info Get Focus "
    ''' <summary>
    ''' Panel 3 help handlers use the same pattern, with keys ending in _3.
    ''' </summary>
    Private Sub Start_Velocity_3_MouseDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Start_Velocity_3.MouseDown

        If (DefInstance.IsLoaded = False) Then Exit Sub
        If e.Button = System.Windows.Forms.MouseButtons.Right Then
            frmhelp_txt("Start_Velocity_3")
        End If

    End Sub

    Private Sub Maximum_Velocity_3_MouseDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Maximum_Velocity_3.MouseDown

        If (DefInstance.IsLoaded = False) Then Exit Sub

        If e.Button = System.Windows.Forms.MouseButtons.Right Then
            frmhelp_txt("Maximum_Velocity_3")
        End If

    End Sub
    Private Sub Move_Delay_3_MouseDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Move_Delay_3.MouseDown

        If (DefInstance.IsLoaded = False) Then Exit Sub
        If e.Button = System.Windows.Forms.MouseButtons.Right Then
            frmhelp_txt("Move_Delay_3")
        End If

    End Sub
    Private Sub T_Acceleration_3_MouseDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles T_Acceleration_3.MouseDown

        If (DefInstance.IsLoaded = False) Then Exit Sub
        If e.Button = System.Windows.Forms.MouseButtons.Right Then
            frmhelp_txt("T_Acceleration_3")
        End If

    End Sub
    Private Sub Repeat_Mode_OFF_3_MouseDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Repeat_Mode_OFF_3.MouseDown


        If (DefInstance.IsLoaded = False) Then Exit Sub
        If e.Button = System.Windows.Forms.MouseButtons.Right Then
            frmhelp_txt("Repeat_Mode_OFF_3")
        End If

    End Sub
    Private Sub Repeat_Mode_ON_3_MouseDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Repeat_Mode_ON_3.MouseDown
        If (DefInstance.IsLoaded = False) Then Exit Sub
        If e.Button = System.Windows.Forms.MouseButtons.Right Then
            frmhelp_txt("Repeat_Mode_ON_3")
        End If
    End Sub
    Private Sub Vel_T_Curve_3_MouseDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Vel_T_Curve_3.MouseDown

        If (DefInstance.IsLoaded = False) Then Exit Sub
        If e.Button = System.Windows.Forms.MouseButtons.Right Then
            frmhelp_txt("Vel_T_Curve_3")
        End If

    End Sub
    Private Sub Vel_S_Curve_3_MouseDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Vel_S_Curve_3.MouseDown

        If (DefInstance.IsLoaded = False) Then Exit Sub
        If e.Button = System.Windows.Forms.MouseButtons.Right Then
            frmhelp_txt("Vel_S_Curve_3")
        End If

    End Sub

#End Region

#Region " Axis 4 Moving Rule Info Get Focus "
    ''' <summary>
    ''' Panel 4 help handlers use the same pattern, with keys ending in _4.
    ''' </summary>
    Private Sub Start_Velocity_4_MouseDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Start_Velocity_4.MouseDown

        If (DefInstance.IsLoaded = False) Then Exit Sub
        If e.Button = System.Windows.Forms.MouseButtons.Right Then
            frmhelp_txt("Start_Velocity_4")
        End If

    End Sub
    Private Sub Maximum_Velocity_4_MouseDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Maximum_Velocity_4.MouseDown

        If (DefInstance.IsLoaded = False) Then Exit Sub

        If e.Button = System.Windows.Forms.MouseButtons.Right Then
            frmhelp_txt("Maximum_Velocity_4")
        End If

    End Sub
    Private Sub Move_Delay_4_MouseDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Move_Delay_4.MouseDown

        If (DefInstance.IsLoaded = False) Then Exit Sub
        If e.Button = System.Windows.Forms.MouseButtons.Right Then
            frmhelp_txt("Move_Delay_4")
        End If

    End Sub
    Private Sub T_Acceleration_4_MouseDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles T_Acceleration_4.MouseDown

        If (DefInstance.IsLoaded = False) Then Exit Sub
        If e.Button = System.Windows.Forms.MouseButtons.Right Then
            frmhelp_txt("T_Acceleration_4")
        End If

    End Sub
    Private Sub Repeat_Mode_OFF_4_MouseDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Repeat_Mode_OFF_4.MouseDown


        If (DefInstance.IsLoaded = False) Then Exit Sub
        If e.Button = System.Windows.Forms.MouseButtons.Right Then
            frmhelp_txt("Repeat_Mode_OFF_4")
        End If

    End Sub
    Private Sub Repeat_Mode_ON_4_MouseDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Repeat_Mode_ON_4.MouseDown
        If (DefInstance.IsLoaded = False) Then Exit Sub
        If e.Button = System.Windows.Forms.MouseButtons.Right Then
            frmhelp_txt("Repeat_Mode_ON_4")
        End If
    End Sub
    Private Sub Vel_T_Curve_4_MouseDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Vel_T_Curve_4.MouseDown

        If (DefInstance.IsLoaded = False) Then Exit Sub
        If e.Button = System.Windows.Forms.MouseButtons.Right Then
            frmhelp_txt("Vel_T_Curve_4")
        End If

    End Sub
    Private Sub Vel_S_Curve_4_MouseDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Vel_S_Curve_4.MouseDown

        If (DefInstance.IsLoaded = False) Then Exit Sub
        If e.Button = System.Windows.Forms.MouseButtons.Right Then
            frmhelp_txt("Vel_S_Curve_4")
        End If

    End Sub

#End Region
#End Region

End Class
