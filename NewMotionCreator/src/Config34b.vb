Option Strict Off
Option Explicit On
Partial Friend Class Config34
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' para_flag is 1 while code writes values into the controls, either in DisplayData or in the
    ''' scaling-factor restore. Every change handler exits while it is 1, so values shown by code
    ''' are not stored back as user edits.
    ''' </summary>
    Dim para_flag As Integer

    ''' <summary>
    ''' Sizes the per-axis settings (48 axes: 12 cards of 4), reads them from 8134.cfg (or the
    ''' defaults), shows the chosen axis and lets the timer send the settings to the card.
    ''' </summary>
    Private Sub Config34_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Load
        ' n is an upper bound, so each ReDim gives 48 entries with indexes 0 to 47. ReDim without
        ' Preserve discards any earlier contents, so Load_Config below must refill every array.
        Dim n As Integer = 48 - 1
        ReDim PLS_outmode_340(n) : ReDim PLS_iptmode_340(n) : ReDim CNT_src_340(n) : ReDim HOME_mode_340(n)
        ReDim ORG_logic_340(n) : ReDim ORG_Latch_340(n) : ReDim EZ_logic_340(n) : ReDim SD_logic_340(n)
        ReDim SD_Enable_340(n) : ReDim INP_logic_340(n) : ReDim INP_Enable_340(n) : ReDim ALM_logic_340(n)
        ReDim ALM_mode_340(n) : ReDim MANU_iptmode_340(n) : ReDim OP_mode_340(n) : ReDim INT_factor_340(n)
        ReDim SCALING_factor_ratio_340(n)
        ' Load_Config writes through the arrays just sized, so it has to follow the ReDims.
        Load_Config()
        ' The screen stands for the default instance, which the timer and the handlers read.
        DefInstance = Me
        DisplayData()
        ' IsLoaded becomes True only after DisplayData has filled the controls. The handlers
        ' therefore stay inert during the first fill as well as under para_flag.
        DefInstance.IsLoaded = True
    End Sub

    ''' <summary>
    ''' The .cfg file holds 17 blocks of 48 values, one block per setting in the order below,
    ''' one value per line. A missing file gives the defaults Load_Default shows.
    ''' </summary>
    Private Sub Load_Config()
        Dim i, a As Integer
        DesFile = WinDir & "\8134.cfg"
        ' Dir returns an empty string when the file does not exist, which sends control to the
        ' defaults branch.
        If Dir(DesFile) <> "" Then
            FileOpen(1, DesFile, OpenMode.Input, OpenAccess.Read)
            Try
            ' The block order is the order of Config_Fields, which Save_Config_Click also uses.
            ' Reordering that list changes the file layout and makes older files load into the
            ' wrong settings.
            For Each fld As Array In Config_Fields()
                For a = 0 To 48 - 1
                    Dim v As Double
                    ' Each value is read as a Double and converted to the array's element type.
                    ' For an Integer array, a read 2.0 is stored as 2. A file with fewer than 816
                    ' values raises an error at its end; Finally still closes file 1, but the
                    ' blocks read before the error are already stored.
                    Input(1, v)
                    fld.SetValue(Convert.ChangeType(v, fld.GetType.GetElementType), a)
                Next a
            Next fld
            Finally
                FileClose(1)
            End Try
        Else
            ' Without a file, every one of the 48 axes gets the same defaults.
            For i = 0 To 48 - 1
                Default_Config(i)
            Next i
        End If
    End Sub

    ''' <summary>
    ''' The returned array holds the 17 setting arrays themselves, not copies. SetValue on an item
    ''' therefore writes straight into the form's settings, and GetValue reads the current values.
    ''' </summary>
    Private Function Config_Fields() As Array()
        Return New Array() {PLS_outmode_340, PLS_iptmode_340, CNT_src_340, HOME_mode_340, ORG_logic_340, ORG_Latch_340, EZ_logic_340, SD_logic_340, SD_Enable_340, INP_logic_340, INP_Enable_340, ALM_logic_340, ALM_mode_340, MANU_iptmode_340, OP_mode_340, INT_factor_340, SCALING_factor_ratio_340}
    End Function

    ' The defaults of one axis, as the Load_Default help text lists them.
    Private Sub Default_Config(ByVal axis As Integer)
        ' Every field is first zeroed in its own element type, so only the non-zero defaults need
        ' setting afterwards.
        For Each fld As Array In Config_Fields()
            fld.SetValue(Convert.ChangeType(0, fld.GetType.GetElementType), axis)
        Next fld
        ' With DisplayData's mapping, 2 checks the 4x input mode. MANU_iptmode_340 = 2 likewise
        ' checks the 4X AB mode, and the scaling ratio starts at 1.
        PLS_iptmode_340(axis) = 2
        MANU_iptmode_340(axis) = 2
        SCALING_factor_ratio_340(axis) = 1
    End Sub

    Private Sub Save_Config_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Save_Config.Click
        Dim a As Integer
        DesFile = WinDir & "\8134.cfg"
        ' OpenMode.Output replaces any existing file. PrintLine puts each value on its own line,
        ' giving 17 × 48 = 816 lines in the order Load_Config reads them back.
        FileOpen(1, DesFile, OpenMode.Output)
        For Each fld As Array In Config_Fields()
            For a = 0 To 48 - 1
                PrintLine(1, fld.GetValue(a))
            Next a
        Next fld
        FileClose(1)
        MsgBox("Save to " & DesFile)
    End Sub

    Private Sub Load_Default_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Load_Default.Click
        If IsLoaded = False Then Exit Sub
        ' Only the chosen axis is reset, and only in memory. The file keeps its old values until
        ' Save is pressed.
        Default_Config(intChoiceAxisNo)
        DisplayData()
    End Sub

    Private Sub Next_Axis_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Next_Axis.Click
        If IsLoaded = False Then Exit Sub
        ' DisplayData and DisplayCardInfo run after the choice call, so the screen shows whatever
        ' axis is chosen once it returns.
        NextCoiceAxisNo(CARDS_PCI_8134_Status)
        DisplayData()
        DisplayCardInfo()
    End Sub

    Private Sub Next_Card_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Next_Card.Click
        If IsLoaded = False Then Exit Sub
        NextChoiceCardNo(CARDS_PCI_8134_Status)
        DisplayData()
        DisplayCardInfo()
    End Sub

    Private Sub Close_Renamed_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Close_Renamed.Click
        Me.Close()
    End Sub

    ''' <summary>
    ''' Shows the settings of the chosen axis; para_flag keeps the change handlers from writing
    ''' them back meanwhile.
    ''' </summary>
    Private Sub DisplayData()
        Dim ax As Integer = intChoiceAxisNo
        ' The flag must be set before any control changes. For example, setting
        ' INT_Factor_ALM.Checked raises CheckStateChanged, and without the flag that handler would
        ' total the five boxes while the later ones still show the previous axis, overwriting
        ' INT_factor_340(ax) with mixed bits. Setting Scaling_Factor.Text would likewise fire
        ' TextChanged.
        para_flag = 1
        Configurate_Card_Label.Text = "Card No : Card " & CStr(intChoiceCardNo)
        Configurate_Axis_Label.Text = "Axis No : Axis " & CStr(ax)
        ' A stored value outside the listed codes leaves every button of its group unchecked.
        POM_CWCCW_Mode.Checked = (PLS_outmode_340(ax) = 1) : POMA_B_Phase_Mode.Checked = (PLS_outmode_340(ax) = 0)
        PIA_Enable.Checked = (CNT_src_340(ax) = 1) : PIA_Disable.Checked = (CNT_src_340(ax) = 0)
        Scaling_Factor.Text = CStr(SCALING_factor_ratio_340(ax))
        PIM_1X_Phase_Mode.Checked = (PLS_iptmode_340(ax) = 0) : PIM_2X_Phase_Mode.Checked = (PLS_iptmode_340(ax) = 1)
        PIM_4x_Phase_Mode.Checked = (PLS_iptmode_340(ax) = 2) : PIM_CWCCW_Mode.Checked = (PLS_iptmode_340(ax) = 3)
        ORG_Active_Low.Checked = (ORG_logic_340(ax) = 0) : ORG_Active_High.Checked = (ORG_logic_340(ax) = 1)
        ORG_Donot_Latch.Checked = (ORG_Latch_340(ax) = 0) : ORG_Latch.Checked = (ORG_Latch_340(ax) = 1)
        IS_Active_Low.Checked = (EZ_logic_340(ax) = 0) : IS_Active_High.Checked = (EZ_logic_340(ax) = 1)
        SD_Disable.Checked = (SD_Enable_340(ax) = 0) : SD_Enable.Checked = (SD_Enable_340(ax) = 1)
        SD_Active_Low.Checked = (SD_logic_340(ax) = 0) : SD_Active_High.Checked = (SD_logic_340(ax) = 1)
        ALM_Active_Low.Checked = (ALM_logic_340(ax) = 0) : ALM_Active_High.Checked = (ALM_logic_340(ax) = 1)
        ALM_Immed_Stop.Checked = (ALM_mode_340(ax) = 0) : ALM_Decel_Then_Stop.Checked = (ALM_mode_340(ax) = 1)
        INP_Disable.Checked = (INP_Enable_340(ax) = 0) : INP_Enable.Checked = (INP_Enable_340(ax) = 1)
        INP_Active_Low.Checked = (INP_logic_340(ax) = 0) : INP_Active_High.Checked = (INP_logic_340(ax) = 1)
        MPIM_1X_AB_Phase_Mode.Checked = (MANU_iptmode_340(ax) = 0) : MPIM_2X_AB_Phase_Mode.Checked = (MANU_iptmode_340(ax) = 1)
        MPIM_4X_AB_Phase_Mode.Checked = (MANU_iptmode_340(ax) = 2) : MPIM_CWCCW_Mode.Checked = (MANU_iptmode_340(ax) = 3)
        HM_ORG.Checked = (HOME_mode_340(ax) = 0) : HM_ORG_IHS.Checked = (HOME_mode_340(ax) = 1) : HM_ORG_ILS.Checked = (HOME_mode_340(ax) = 2)
        ' IEL is shown checked only when both low bits are set. A stored 1 or 2 shows the box
        ' unchecked, and the next edit of any box rewrites the value without those bits.
        INT_Factor_IEL.Checked = (INT_factor_340(ax) And 3) = 3
        INT_Factor_ALM.Checked = (INT_factor_340(ax) And 4) <> 0
        INT_Factor_HMF.Checked = (INT_factor_340(ax) And 32) <> 0
        INT_Factor_OMF.Checked = (INT_factor_340(ax) And 64) <> 0
        INT_Factor_RDY.Checked = (INT_factor_340(ax) And 8388608) <> 0
        para_flag = 0
    End Sub

    ''' <summary>
    ''' A checked option stores its code for the chosen axis (the codes the help text shows); the
    ''' timer sends the settings to the card.
    ''' </summary>
    Private Sub Option_CheckedChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles POMA_B_Phase_Mode.CheckedChanged, POM_CWCCW_Mode.CheckedChanged, PIA_Disable.CheckedChanged, PIA_Enable.CheckedChanged, PIM_1X_Phase_Mode.CheckedChanged, PIM_2X_Phase_Mode.CheckedChanged, PIM_4x_Phase_Mode.CheckedChanged, PIM_CWCCW_Mode.CheckedChanged, ORG_Active_Low.CheckedChanged, ORG_Active_High.CheckedChanged, ORG_Donot_Latch.CheckedChanged, ORG_Latch.CheckedChanged, IS_Active_Low.CheckedChanged, IS_Active_High.CheckedChanged, SD_Disable.CheckedChanged, SD_Enable.CheckedChanged, SD_Active_Low.CheckedChanged, SD_Active_High.CheckedChanged, ALM_Active_Low.CheckedChanged, ALM_Active_High.CheckedChanged, ALM_Immed_Stop.CheckedChanged, ALM_Decel_Then_Stop.CheckedChanged, INP_Disable.CheckedChanged, INP_Enable.CheckedChanged, INP_Active_Low.CheckedChanged, INP_Active_High.CheckedChanged, MPIM_1X_AB_Phase_Mode.CheckedChanged, MPIM_2X_AB_Phase_Mode.CheckedChanged, MPIM_4X_AB_Phase_Mode.CheckedChanged, MPIM_CWCCW_Mode.CheckedChanged, HM_ORG.CheckedChanged, HM_ORG_IHS.CheckedChanged, HM_ORG_ILS.CheckedChanged
        ' Or evaluates both tests, which is harmless here since neither has side effects.
        If IsLoaded = False Or para_flag = 1 Then Exit Sub
        ' Moving a selection raises CheckedChanged on the cleared button too. Returning on the
        ' unchecked one leaves the store to the newly checked button.
        If Not eventSender.Checked Then Exit Sub
        Dim ax As Integer = intChoiceAxisNo
        ' Name is read late-bound, which Option Strict Off permits. Each Case string must match
        ' its control's name exactly; a name with no matching Case stores nothing.
        Select Case eventSender.Name
            Case "POMA_B_Phase_Mode" : PLS_outmode_340(ax) = 0
            Case "POM_CWCCW_Mode" : PLS_outmode_340(ax) = 1
            Case "PIA_Disable" : CNT_src_340(ax) = 0
            Case "PIA_Enable" : CNT_src_340(ax) = 1
            Case "PIM_1X_Phase_Mode" : PLS_iptmode_340(ax) = 0
            Case "PIM_2X_Phase_Mode" : PLS_iptmode_340(ax) = 1
            Case "PIM_4x_Phase_Mode" : PLS_iptmode_340(ax) = 2
            Case "PIM_CWCCW_Mode" : PLS_iptmode_340(ax) = 3
            Case "ORG_Active_Low" : ORG_logic_340(ax) = 0
            Case "ORG_Active_High" : ORG_logic_340(ax) = 1
            Case "ORG_Donot_Latch" : ORG_Latch_340(ax) = 0
            Case "ORG_Latch" : ORG_Latch_340(ax) = 1
            Case "IS_Active_Low" : EZ_logic_340(ax) = 0
            Case "IS_Active_High" : EZ_logic_340(ax) = 1
            Case "SD_Disable" : SD_Enable_340(ax) = 0
            Case "SD_Enable" : SD_Enable_340(ax) = 1
            Case "SD_Active_Low" : SD_logic_340(ax) = 0
            Case "SD_Active_High" : SD_logic_340(ax) = 1
            Case "ALM_Active_Low" : ALM_logic_340(ax) = 0
            Case "ALM_Active_High" : ALM_logic_340(ax) = 1
            Case "ALM_Immed_Stop" : ALM_mode_340(ax) = 0
            Case "ALM_Decel_Then_Stop" : ALM_mode_340(ax) = 1
            Case "INP_Disable" : INP_Enable_340(ax) = 0
            Case "INP_Enable" : INP_Enable_340(ax) = 1
            Case "INP_Active_Low" : INP_logic_340(ax) = 0
            Case "INP_Active_High" : INP_logic_340(ax) = 1
            Case "MPIM_1X_AB_Phase_Mode" : MANU_iptmode_340(ax) = 0
            Case "MPIM_2X_AB_Phase_Mode" : MANU_iptmode_340(ax) = 1
            Case "MPIM_4X_AB_Phase_Mode" : MANU_iptmode_340(ax) = 2
            Case "MPIM_CWCCW_Mode" : MANU_iptmode_340(ax) = 3
            Case "HM_ORG" : HOME_mode_340(ax) = 0
            Case "HM_ORG_IHS" : HOME_mode_340(ax) = 1
            Case "HM_ORG_ILS" : HOME_mode_340(ax) = 2
        End Select
    End Sub

    ' The interrupt factor is the sum of the checked boxes' values (IEL 3, ALM 4, HMF 32, OMF 64,
    ' RDY 8388608).
    Private Sub INT_Factor_CheckStateChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles INT_Factor_IEL.CheckStateChanged, INT_Factor_ALM.CheckStateChanged, INT_Factor_HMF.CheckStateChanged, INT_Factor_OMF.CheckStateChanged, INT_Factor_RDY.CheckStateChanged
        If IsLoaded = False Or para_flag = 1 Then Exit Sub
        ' The factor is rebuilt from all five boxes rather than toggled, so it always matches what
        ' is shown. For example, IEL and HMF checked give 3 + 32 = 35. CheckState 1 is Checked, so
        ' an Indeterminate box adds nothing.
        Dim f As Integer = 0
        If (INT_Factor_IEL.CheckState = 1) Then f = f + 3
        If (INT_Factor_ALM.CheckState = 1) Then f = f + 4
        If (INT_Factor_HMF.CheckState = 1) Then f = f + 32
        If (INT_Factor_OMF.CheckState = 1) Then f = f + 64
        If (INT_Factor_RDY.CheckState = 1) Then f = f + 8388608
        INT_factor_340(intChoiceAxisNo) = f
    End Sub

    ' A scaling factor that is not a number is refused and the stored one shown again.
    Private Sub Scaling_Factor_TextChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Scaling_Factor.TextChanged
        If IsLoaded = False Or para_flag = 1 Then Exit Sub
        ' IsNumeric rejects an empty text, so deleting all the digits to retype a value restores
        ' the old one at once. A lone "-" or "." is refused the same way.
        If IsNumeric(Scaling_Factor.Text) Then
            SCALING_factor_ratio_340(intChoiceAxisNo) = CDbl(Scaling_Factor.Text)
        Else
            ' Setting Text raises TextChanged again. The flag keeps that nested call from storing
            ' or from reaching this branch a second time.
            para_flag = 1
            Scaling_Factor.Text = CStr(SCALING_factor_ratio_340(intChoiceAxisNo))
            para_flag = 0
            MsgBox("Float Number required ")
        End If
    End Sub

    ' A right-button press on a setting shows its help text.
    Private Sub Help_MouseDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles POMA_B_Phase_Mode.MouseDown, POM_CWCCW_Mode.MouseDown, PIA_Disable.MouseDown, PIA_Enable.MouseDown, PIM_1X_Phase_Mode.MouseDown, PIM_2X_Phase_Mode.MouseDown, PIM_4x_Phase_Mode.MouseDown, PIM_CWCCW_Mode.MouseDown, ORG_Active_Low.MouseDown, ORG_Active_High.MouseDown, ORG_Donot_Latch.MouseDown, ORG_Latch.MouseDown, IS_Active_Low.MouseDown, IS_Active_High.MouseDown, SD_Disable.MouseDown, SD_Enable.MouseDown, SD_Active_Low.MouseDown, SD_Active_High.MouseDown, ALM_Active_Low.MouseDown, ALM_Active_High.MouseDown, ALM_Immed_Stop.MouseDown, ALM_Decel_Then_Stop.MouseDown, INP_Disable.MouseDown, INP_Enable.MouseDown, INP_Active_Low.MouseDown, INP_Active_High.MouseDown, MPIM_1X_AB_Phase_Mode.MouseDown, MPIM_2X_AB_Phase_Mode.MouseDown, MPIM_4X_AB_Phase_Mode.MouseDown, MPIM_CWCCW_Mode.MouseDown, HM_ORG.MouseDown, HM_ORG_IHS.MouseDown, HM_ORG_ILS.MouseDown, Scaling_Factor.MouseDown, INT_Factor_IEL.MouseDown, INT_Factor_ALM.MouseDown, INT_Factor_HMF.MouseDown, INT_Factor_OMF.MouseDown, INT_Factor_RDY.MouseDown, Next_Card.MouseDown, Next_Axis.MouseDown, Load_Default.MouseDown
        If IsLoaded = False Then Exit Sub
        ' The help key is the sender's current Name, so a renamed control also needs its help
        ' entry renamed. A left click falls through to the control's own behaviour.
        If e.Button = MouseButtons.Right Then frmhelp_txt(sender.Name)
    End Sub
End Class
