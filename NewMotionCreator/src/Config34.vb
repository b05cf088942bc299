' Configures one axis of a PCI-8134 motion card and shows its live I/O state. The option values
' live in public per-axis arrays indexed by intChoiceAxisNo. While the form is loaded, each Timer1
' tick sends every value for that axis to the card through Pci_8134 in ConfigurateData, reads the
' axis status word back and lets process_io_status color the lamp picture boxes. Only the default
' instance, built on first use by DefInstance, acts on ticks, and closing the form clears IsLoaded
' so the writes stop. frmhelp_txt puts into the help box on frmhelpa the array assignment that a
' named control stands for.
Partial Friend Class Config34
	Inherits System.Windows.Forms.Form
	'PCI-8134
    Private Shared m_vb6FormDefInstance As Config34
    ''' <summary>
    ''' True only while the DefInstance getter runs New Config34(), so SetDefInstance registers just
    ''' that object. A form created with New anywhere else never becomes the default, and its
    ''' Timer1_Tick returns at once.
    ''' </summary>
    Private Shared m_InitializingDefInstance As Boolean
    ''' <summary>
    ''' Read through DefInstance by Timer1_Tick and cleared by Config34_Closed; while it is False no
    ''' settings are written to the card and no status is read.
    ''' </summary>
    Private m_IsLoaded As Boolean
    ' Runs before InitializeComponent: an instance the default-instance getter is building is the
    ' default at once, so change events raised while the controls are set up find it.
    Private m_DefInstanceSet As Boolean = SetDefInstance()
    Private Function SetDefInstance() As Boolean
        If m_InitializingDefInstance Then m_vb6FormDefInstance = Me
        ' The True result only lets the call serve as the initializer of m_DefInstanceSet.
        Return True
    End Function
    ''' <summary>
    ''' Returns the one form instance the program works with, creating it when none exists yet.
    ''' </summary>
    Public Shared Property DefInstance() As Config34
        Get
            ' A disposed default counts as missing, so opening the form again after a close builds
            ' a new form instead of reusing the disposed one.
            If m_vb6FormDefInstance Is Nothing OrElse m_vb6FormDefInstance.IsDisposed Then
                ' The flag must be set before New and cleared after it, because the field
                ' initializer run by the constructor checks it; clearing it keeps later New calls
                ' elsewhere from replacing the default.
                m_InitializingDefInstance = True
                m_vb6FormDefInstance = New Config34()
                m_InitializingDefInstance = False
            End If
            DefInstance = m_vb6FormDefInstance
        End Get
        Set(ByVal value As Config34)
            ' Setting Nothing, or a form that is later disposed, makes the next get build a fresh
            ' instance.
            m_vb6FormDefInstance = value
        End Set
    End Property
    ''' <summary>
    ''' Per-instance flag, but Timer1_Tick and Config34_Closed both reach it through DefInstance
    ''' rather than Me.
    ''' </summary>
    Public Property IsLoaded() As Boolean
        Get
            Return m_IsLoaded
        End Get
        Set(ByVal value As Boolean)
            m_IsLoaded = value
        End Set
    End Property
	
	''' <summary>
	''' Per-axis option codes, one element per axis, read at index intChoiceAxisNo. The arrays must
	''' be allocated past that index before a timer tick, or ConfigurateData throws. frmhelp_txt
	''' lists the code each option button stands for, e.g. POMA_B_Phase_Mode is 0 and POM_CWCCW_Mode
	''' is 1.
	''' </summary>
	Public PLS_outmode_340() As Byte
	Public PLS_iptmode_340() As Byte
	Public CNT_src_340() As Byte
	''' <summary>
	''' Takes 0, 1 or 2 from HM_ORG, HM_ORG_IHS and HM_ORG_ILS, per the help texts.
	''' </summary>
	Public HOME_mode_340() As Byte
	Public ORG_logic_340() As Byte
	Public ORG_Latch_340() As Byte
	Public EZ_logic_340() As Byte
	Public SD_logic_340() As Byte
	''' <summary>
	''' SD_Enable_340 and INP_Enable_340 also decide in process_io_status whether the MSD/PSD and
	''' INP lamps show a state or go black.
	''' </summary>
	Public SD_Enable_340() As Byte
	Public INP_logic_340() As Byte
	Public INP_Enable_340() As Byte
	Public ALM_logic_340() As Byte
	Public ALM_mode_340() As Byte
	Public MANU_iptmode_340() As Byte
	Public OP_mode_340() As Byte
	''' <summary>
	''' Integer rather than Byte because the help texts describe it as a sum of flag values, one of
	''' which is 8388608. For example, with INT_Factor_IEL and INT_Factor_ALM checked, the sum is 3
	''' + 4 = 7.
	''' </summary>
	Public INT_factor_340() As Integer
	''' <summary>
	''' Passed as a Double to set_move_ratio; the Load_Default help text gives 1 as its default.
	''' </summary>
	Public SCALING_factor_ratio_340() As Double

	Public WithEvents Load_Default As System.Windows.Forms.Button
	Public WithEvents Next_Axis As System.Windows.Forms.Button
	Public WithEvents Next_Card As System.Windows.Forms.Button
	Public WithEvents HM_ORG As System.Windows.Forms.RadioButton
	Public WithEvents HM_ORG_IHS As System.Windows.Forms.RadioButton
	Public WithEvents HM_ORG_ILS As System.Windows.Forms.RadioButton
	Public WithEvents MPIM_4X_AB_Phase_Mode As System.Windows.Forms.RadioButton
	Public WithEvents MPIM_2X_AB_Phase_Mode As System.Windows.Forms.RadioButton
	Public WithEvents MPIM_1X_AB_Phase_Mode As System.Windows.Forms.RadioButton
	Public WithEvents MPIM_CWCCW_Mode As System.Windows.Forms.RadioButton
	Public WithEvents INP_Disable As System.Windows.Forms.RadioButton
	Public WithEvents INP_Enable As System.Windows.Forms.RadioButton
	Public WithEvents INP_Active_Low As System.Windows.Forms.RadioButton
	Public WithEvents INP_Active_High As System.Windows.Forms.RadioButton
	Public WithEvents ALM_Active_Low As System.Windows.Forms.RadioButton
	Public WithEvents ALM_Active_High As System.Windows.Forms.RadioButton
	Public WithEvents ALM_Decel_Then_Stop As System.Windows.Forms.RadioButton
	Public WithEvents ALM_Immed_Stop As System.Windows.Forms.RadioButton
	Public WithEvents IS_Active_High As System.Windows.Forms.RadioButton
	Public WithEvents IS_Active_Low As System.Windows.Forms.RadioButton
	Public WithEvents ORG_Active_Low As System.Windows.Forms.RadioButton
	Public WithEvents ORG_Active_High As System.Windows.Forms.RadioButton
	Public WithEvents ORG_Latch As System.Windows.Forms.RadioButton
	Public WithEvents ORG_Donot_Latch As System.Windows.Forms.RadioButton
	Public WithEvents SD_Disable As System.Windows.Forms.RadioButton
	Public WithEvents SD_Enable As System.Windows.Forms.RadioButton
	Public WithEvents SD_Active_Low As System.Windows.Forms.RadioButton
	Public WithEvents SD_Active_High As System.Windows.Forms.RadioButton
	Public WithEvents POMA_B_Phase_Mode As System.Windows.Forms.RadioButton
	Public WithEvents POM_CWCCW_Mode As System.Windows.Forms.RadioButton
	Public WithEvents PIA_Enable As System.Windows.Forms.RadioButton
	Public WithEvents PIA_Disable As System.Windows.Forms.RadioButton
	Public WithEvents Scaling_Factor As System.Windows.Forms.TextBox
	Public WithEvents PIM_4x_Phase_Mode As System.Windows.Forms.RadioButton
	Public WithEvents PIM_2X_Phase_Mode As System.Windows.Forms.RadioButton
	Public WithEvents PIM_1X_Phase_Mode As System.Windows.Forms.RadioButton
	Public WithEvents PIM_CWCCW_Mode As System.Windows.Forms.RadioButton
	Public WithEvents INT_Factor_IEL As System.Windows.Forms.CheckBox
	Public WithEvents INT_Factor_ALM As System.Windows.Forms.CheckBox
	Public WithEvents INT_Factor_HMF As System.Windows.Forms.CheckBox
	Public WithEvents INT_Factor_OMF As System.Windows.Forms.CheckBox
	Public WithEvents INT_Factor_RDY As System.Windows.Forms.CheckBox
	''' <summary>
	''' Lamps colored by process_io_status with OLE colors: &amp;HFF00 (green) for a set status bit,
	''' &amp;HFF (red) for a clear one, and &amp;H0 (black) for INP, MSD and PSD while that input is
	''' disabled.
	''' </summary>
	Public WithEvents IO_Status_PEL As System.Windows.Forms.PictureBox
	Public WithEvents IO_Status_MEL As System.Windows.Forms.PictureBox
	Public WithEvents IO_Status_PSD As System.Windows.Forms.PictureBox
	Public WithEvents IO_Status_MSD As System.Windows.Forms.PictureBox
	Public WithEvents IO_Status_ORG As System.Windows.Forms.PictureBox
	Public WithEvents IO_Status_EZ As System.Windows.Forms.PictureBox
	Public WithEvents IO_Status_ALM As System.Windows.Forms.PictureBox
	Public WithEvents IO_Status_SVON As System.Windows.Forms.PictureBox
	Public WithEvents IO_Status_RDY As System.Windows.Forms.PictureBox
	Public WithEvents IO_Status_INP As System.Windows.Forms.PictureBox

    ''' <summary>
    ''' Chooses the help text for a control by its name and writes it to frmhelpa.TextBox1. Each
    ''' text is the assignment, indexed by intChoiceAxisNo, that the control stands for.
    ''' </summary>
    Private Sub frmhelp_txt(ByVal sendbox As String)

        ' A name with no case leaves txtfrmhelp as it was, and the last line still writes it, so
        ' the help box shows the previous text again.
        Select Case sendbox
            Case "POMA_B_Phase_Mode"
                txtfrmhelp = "PLS_outmode_340(intChoiceAxisNo) = 0"
            Case "POM_CWCCW_Mode"
                txtfrmhelp = "PLS_outmode_340(intChoiceAxisNo) = 1"
            Case "PIA_Enable"
                txtfrmhelp = "CNT_src_340(intChoiceAxisNo) = 1"
            Case "Scaling_Factor"
                txtfrmhelp = "SCALING_factor_ratio_340(intChoiceAxisNo) = SF"
            Case "PIA_Disable"
                txtfrmhelp = "CNT_src_340(intChoiceAxisNo) = 0"
            Case "PIM_4x_Phase_Mode"
                txtfrmhelp = "PLS_iptmode_340(intChoiceAxisNo) = 2"
            Case "PIM_2X_Phase_Mode"
                txtfrmhelp = "PLS_iptmode_340(intChoiceAxisNo) = 1"
            Case "PIM_1X_Phase_Mode"
                txtfrmhelp = "PLS_iptmode_340(intChoiceAxisNo) = 0"
            Case "PIM_CWCCW_Mode"
                txtfrmhelp = "PLS_iptmode_340(intChoiceAxisNo) = 3"
            Case "ORG_Active_Low"
                txtfrmhelp = "ORG_logic_340(intChoiceAxisNo) = 0"
            Case "ORG_Active_High"
                txtfrmhelp = "ORG_logic_340(intChoiceAxisNo) = 1"
            Case "ORG_Latch"
                txtfrmhelp = "ORG_Latch_340(intChoiceAxisNo) = 1"
            Case "ORG_Donot_Latch"
                txtfrmhelp = "ORG_Latch_340(intChoiceAxisNo) = 0"
            Case "IS_Active_Low"
                txtfrmhelp = "EZ_logic_340(intChoiceAxisNo) = 0"
            Case "IS_Active_High"
                txtfrmhelp = "EZ_logic_340(intChoiceAxisNo) = 1"
            Case "SD_Disable"
                txtfrmhelp = "SD_Enable_340(intChoiceAxisNo) = 0"
            Case "SD_Enable"
                txtfrmhelp = "SD_Enable_340(intChoiceAxisNo) = 1"
            Case "SD_Active_Low"
                txtfrmhelp = "SD_logic_340(intChoiceAxisNo) = 0"
            Case "SD_Active_High"
                txtfrmhelp = "SD_logic_340(intChoiceAxisNo) = 1"
            Case "ALM_Active_Low"
                txtfrmhelp = "ALM_logic_340(intChoiceAxisNo) = 0"
            Case "ALM_Active_High"
                txtfrmhelp = "ALM_logic_340(intChoiceAxisNo) = 1"
            Case "ALM_Immed_Stop"
                txtfrmhelp = "ALM_mode_340(intChoiceAxisNo) = 0"
            Case "ALM_Decel_Then_Stop"
                txtfrmhelp = "ALM_mode_340(intChoiceAxisNo) = 1"
            Case "INP_Disable"
                txtfrmhelp = "INP_Enable_340(intChoiceAxisNo) = 0"
            Case "INP_Enable"
                txtfrmhelp = "INP_Enable_340(intChoiceAxisNo) = 1"
            Case "INP_Active_Low"
                txtfrmhelp = "INP_logic_340(intChoiceAxisNo) = 0"
            Case "INP_Active_High"
                txtfrmhelp = "INP_logic_340(intChoiceAxisNo) = 1"
            Case "MPIM_4X_AB_Phase_Mode"
                txtfrmhelp = "MANU_iptmode_340(intChoiceAxisNo) = 2"
            Case "MPIM_2X_AB_Phase_Mode"
                txtfrmhelp = "MANU_iptmode_340(intChoiceAxisNo) = 1"
            Case "MPIM_1X_AB_Phase_Mode"
                txtfrmhelp = "MANU_iptmode_340(intChoiceAxisNo) = 0"
            Case "MPIM_CWCCW_Mode"
                txtfrmhelp = "MANU_iptmode_340(intChoiceAxisNo) = 3"
            ' The INT_Factor texts show each checked box adding its own value to INT_factor_340,
            ' so the flags combine by addition.
            Case "INT_Factor_IEL"
                ' Cleared first because the following lines append; without it, the text for the
                ' previous control would stay in front.
                txtfrmhelp = ""
                txtfrmhelp = txtfrmhelp + "If (INT_Factor_IEL.CheckState = 1) Then                                  " & vbCrLf
                txtfrmhelp = txtfrmhelp + "    INT_factor_340(intChoiceAxisNo) = INT_factor_340(intChoiceAxisNo) + 3" & vbCrLf
                txtfrmhelp = txtfrmhelp + "End If                                                                   " & vbCrLf
            Case "INT_Factor_ALM"
                txtfrmhelp = ""
                txtfrmhelp = txtfrmhelp + "If (INT_Factor_ALM.CheckState = 1) Then                                  " & vbCrLf
                txtfrmhelp = txtfrmhelp + "    INT_factor_340(intChoiceAxisNo) = INT_factor_340(intChoiceAxisNo) + 4" & vbCrLf
                txtfrmhelp = txtfrmhelp + "End If                                                                   " & vbCrLf
            Case "INT_Factor_HMF"
                txtfrmhelp = ""
                txtfrmhelp = txtfrmhelp + "If (INT_Factor_HMF.CheckState = 1) Then                                   " & vbCrLf
                txtfrmhelp = txtfrmhelp + "    INT_factor_340(intChoiceAxisNo) = INT_factor_340(intChoiceAxisNo) + 32" & vbCrLf
                txtfrmhelp = txtfrmhelp + "End If                                                                    " & vbCrLf
            Case "INT_Factor_OMF"
                txtfrmhelp = ""
                txtfrmhelp = txtfrmhelp + "If (INT_Factor_OMF.CheckState = 1) Then                                   " & vbCrLf
                txtfrmhelp = txtfrmhelp + "    INT_factor_340(intChoiceAxisNo) = INT_factor_340(intChoiceAxisNo) + 64" & vbCrLf
                txtfrmhelp = txtfrmhelp + "End If                                                                    " & vbCrLf
            Case "INT_Factor_RDY"
                txtfrmhelp = ""
                txtfrmhelp = txtfrmhelp + "If (INT_Factor_RDY.CheckState = 1) Then                                        " & vbCrLf
                txtfrmhelp = txtfrmhelp + "    INT_factor_340(intChoiceAxisNo) = INT_factor_340(intChoiceAxisNo) + 8388608" & vbCrLf
                txtfrmhelp = txtfrmhelp + "End If                                                                         " & vbCrLf
            Case "HM_ORG"
                txtfrmhelp = "HOME_mode_340(intChoiceAxisNo) = 0"
            Case "HM_ORG_IHS"
                txtfrmhelp = "HOME_mode_340(intChoiceAxisNo) = 1"
            Case "HM_ORG_ILS"
                txtfrmhelp = "HOME_mode_340(intChoiceAxisNo) = 2"
            Case "Next_Card"
                txtfrmhelp = "intChoiceCardNo = intChoiceCardNo + 1"
            Case "Next_Axis"
                txtfrmhelp = "intChoiceAxisNo = intChoiceAxisNo + 1"
            Case "Load_Default"
                ' Lists one value for each of the 17 arrays: 2 for both input modes, 1 for the
                ' scaling ratio and 0 for every other entry.
                txtfrmhelp = ""
                txtfrmhelp = txtfrmhelp + "PLS_outmode_340(intChoiceAxisNo) = 0         " & vbCrLf
                txtfrmhelp = txtfrmhelp + "PLS_iptmode_340(intChoiceAxisNo) = 2         " & vbCrLf
                txtfrmhelp = txtfrmhelp + "CNT_src_340(intChoiceAxisNo) = 0             " & vbCrLf
                txtfrmhelp = txtfrmhelp + "HOME_mode_340(intChoiceAxisNo) = 0           " & vbCrLf
                txtfrmhelp = txtfrmhelp + "ORG_logic_340(intChoiceAxisNo) = 0           " & vbCrLf
                txtfrmhelp = txtfrmhelp + "ORG_Latch_340(intChoiceAxisNo) = 0           " & vbCrLf
                txtfrmhelp = txtfrmhelp + "EZ_logic_340(intChoiceAxisNo) = 0            " & vbCrLf
                txtfrmhelp = txtfrmhelp + "SD_logic_340(intChoiceAxisNo) = 0            " & vbCrLf
                txtfrmhelp = txtfrmhelp + "SD_Enable_340(intChoiceAxisNo) = 0           " & vbCrLf
                txtfrmhelp = txtfrmhelp + "INP_logic_340(intChoiceAxisNo) = 0           " & vbCrLf
                txtfrmhelp = txtfrmhelp + "INP_Enable_340(intChoiceAxisNo) = 0          " & vbCrLf
                txtfrmhelp = txtfrmhelp + "ALM_logic_340(intChoiceAxisNo) = 0           " & vbCrLf
                txtfrmhelp = txtfrmhelp + "ALM_mode_340(intChoiceAxisNo) = 0            " & vbCrLf
                txtfrmhelp = txtfrmhelp + "MANU_iptmode_340(intChoiceAxisNo) = 2        " & vbCrLf
                txtfrmhelp = txtfrmhelp + "OP_mode_340(intChoiceAxisNo) = 0             " & vbCrLf
                txtfrmhelp = txtfrmhelp + "INT_factor_340(intChoiceAxisNo) = 0          " & vbCrLf
                txtfrmhelp = txtfrmhelp + "SCALING_factor_ratio_340(intChoiceAxisNo) = 1" & vbCrLf
        End Select
        frmhelpa.TextBox1.Text = txtfrmhelp

    End Sub
	
	''' <summary>
	''' Clearing IsLoaded makes Timer1_Tick exit at once, so the closed form stops writing
	''' settings to the card.
	''' </summary>
	Private Sub Config34_Closed(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Closed
		bolConfig34a = False
		DefInstance.IsLoaded = False
	End Sub
	
	
	''' <summary>
	''' Sends every stored setting of the current axis to the card, one Pci_8134 call per group,
	''' each taking intChoiceAxisNo as the axis. It runs on each timer tick, so a changed array
	''' entry reaches the card on the next tick.
	''' </summary>
	Private Sub ConfigurateData()
		
        Call Pci_8134.set_cnt_src(intChoiceAxisNo, CNT_src_340(intChoiceAxisNo))
        Call Pci_8134.set_pls_iptmode(intChoiceAxisNo, PLS_iptmode_340(intChoiceAxisNo))
        Call Pci_8134.set_move_ratio(intChoiceAxisNo, SCALING_factor_ratio_340(intChoiceAxisNo))
        Call Pci_8134.set_home_config(intChoiceAxisNo, HOME_mode_340(intChoiceAxisNo), ORG_logic_340(intChoiceAxisNo), ORG_Latch_340(intChoiceAxisNo), EZ_logic_340(intChoiceAxisNo))
        ' The third argument is fixed at 0 and comes from no array.
        Call Pci_8134.set_sd_logic(intChoiceAxisNo, SD_logic_340(intChoiceAxisNo), 0, SD_Enable_340(intChoiceAxisNo))
        Call Pci_8134.set_pls_outmode(intChoiceAxisNo, PLS_outmode_340(intChoiceAxisNo))
        Call Pci_8134.set_inp_logic(intChoiceAxisNo, INP_logic_340(intChoiceAxisNo), INP_Enable_340(intChoiceAxisNo))
        Call Pci_8134.set_alm_logic(intChoiceAxisNo, ALM_logic_340(intChoiceAxisNo), ALM_mode_340(intChoiceAxisNo))
        ' The last argument is fixed at 1 and comes from no array.
        Call Pci_8134.set_manu_iptmode(intChoiceAxisNo, MANU_iptmode_340(intChoiceAxisNo), 1)
        Call Pci_8134.set_int_factor(intChoiceAxisNo, INT_factor_340(intChoiceAxisNo))


    End Sub
	
	''' <summary>
	''' Ticks act only for a PCI-8134 card and only while IsLoaded is True. Each tick writes
	''' all settings again, then reads and shows the status of the same axis.
	''' </summary>
	Private Sub Timer1_Tick(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Timer1.Tick
		' Status word handed to get_io_status for the current axis and then decoded by
		' process_io_status.
		Dim io_sts As Integer
		' Only the window on screen (the default instance) writes to the card.
		If Not Me Is m_vb6FormDefInstance Then Exit Sub
		' For any other card type, a tick does nothing.
		If (ChoiceCardType = "PCI-8134") Then
			' Checked through DefInstance, which after the test above refers to this same form.
			If (DefInstance.IsLoaded = False) Then Exit Sub

            ' Settings are written before the status is read. process_io_status uses the same
            ' INP_Enable_340 and SD_Enable_340 values, so the lamps follow the options just sent.
            Call ConfigurateData()
            Call Pci_8134.get_io_status(intChoiceAxisNo, io_sts)
            process_io_status(io_sts)
        End If
    End Sub
	
	''' <summary>
	''' Decodes the status word by testing bits from the highest down: each test compares with a
	''' power of two and subtracts it when met, so later tests see only lower bits. Without the
	''' subtractions, a word holding just 2048 would also pass every lower test. Example with INP
	''' enabled: 2321 = 2048 + 256 + 16 + 1 lights INP, RDY, ORG and PEL green and SVON, ALM, EZ and
	''' MEL red.
	''' </summary>
	Private Sub process_io_status(ByVal io_sts As Integer)
		
		If (INP_Enable_340(intChoiceAxisNo) = 1) Then
			If io_sts >= 2048 Then
				IO_Status_INP.BackColor = System.Drawing.ColorTranslator.FromOle(CInt(&HFF00&))
				io_sts = io_sts - 2048
			Else
				IO_Status_INP.BackColor = System.Drawing.ColorTranslator.FromOle(CInt(&HFF&))
			End If
		Else
			' The bit is still removed here so the lower tests are not thrown off; the lamp goes
			' black whatever the input's state.
			If io_sts >= 2048 Then io_sts = io_sts - 2048
			IO_Status_INP.BackColor = System.Drawing.ColorTranslator.FromOle(CInt(&H0&))
		End If
		
		' Bits 1024 and 512 drive no lamp; they are removed only so the lower tests stay correct.
		If io_sts >= 1024 Then io_sts = io_sts - 1024
		
		If io_sts >= 512 Then io_sts = io_sts - 512
		
		If io_sts >= 512 Then io_sts = io_sts - 512
		
		' Bit 256 drives RDY, 128 SVON, 64 ALM, 32 EZ and 16 ORG, each green when set and red when
		' clear.
		If io_sts >= 256 Then
			IO_Status_RDY.BackColor = System.Drawing.ColorTranslator.FromOle(CInt(&HFF00&))
			io_sts = io_sts - 256
		Else
			IO_Status_RDY.BackColor = System.Drawing.ColorTranslator.FromOle(CInt(&HFF&))
		End If
		
        If io_sts >= 128 Then
            IO_Status_SVON.BackColor = System.Drawing.ColorTranslator.FromOle(CInt(&HFF00&))
            io_sts = io_sts - 128
        Else
            IO_Status_SVON.BackColor = System.Drawing.ColorTranslator.FromOle(CInt(&HFF&))

        End If
		
		If io_sts >= 64 Then
			IO_Status_ALM.BackColor = System.Drawing.ColorTranslator.FromOle(CInt(&HFF00&))
			io_sts = io_sts - 64
		Else
			IO_Status_ALM.BackColor = System.Drawing.ColorTranslator.FromOle(CInt(&HFF&))
		End If
		
		If io_sts >= 32 Then
			IO_Status_EZ.BackColor = System.Drawing.ColorTranslator.FromOle(CInt(&HFF00&))
			io_sts = io_sts - 32
		Else
			IO_Status_EZ.BackColor = System.Drawing.ColorTranslator.FromOle(CInt(&HFF&))
		End If
		
		If io_sts >= 16 Then
			IO_Status_ORG.BackColor = System.Drawing.ColorTranslator.FromOle(CInt(&HFF00&))
			io_sts = io_sts - 16
		Else
			IO_Status_ORG.BackColor = System.Drawing.ColorTranslator.FromOle(CInt(&HFF&))
		End If
		
		' MSD (8) and PSD (4) are shown only while SD_Enable_340 is 1 for this axis. Otherwise
		' both bits are still removed and both lamps go black.
		If SD_Enable_340(intChoiceAxisNo) = 1 Then
			
			If io_sts >= 8 Then
				IO_Status_MSD.BackColor = System.Drawing.ColorTranslator.FromOle(CInt(&HFF00&))
				io_sts = io_sts - 8
			Else
				IO_Status_MSD.BackColor = System.Drawing.ColorTranslator.FromOle(CInt(&HFF&))
			End If
			
			If io_sts >= 4 Then
				IO_Status_PSD.BackColor = System.Drawing.ColorTranslator.FromOle(CInt(&HFF00&))
				io_sts = io_sts - 4
			Else
				IO_Status_PSD.BackColor = System.Drawing.ColorTranslator.FromOle(CInt(&HFF&))
			End If
		Else
			If io_sts >= 8 Then io_sts = io_sts - 8
            IO_Status_MSD.BackColor = System.Drawing.ColorTranslator.FromOle(CInt(&H0&))
			If io_sts >= 4 Then io_sts = io_sts - 4
            IO_Status_PSD.BackColor = System.Drawing.ColorTranslator.FromOle(CInt(&H0&))
		End If
		
		' Bit 2 lights MEL and bit 1 lights PEL, green when set and red when clear.
		If io_sts >= 2 Then
			IO_Status_MEL.BackColor = System.Drawing.ColorTranslator.FromOle(CInt(&HFF00&))
			io_sts = io_sts - 2
		Else
			IO_Status_MEL.BackColor = System.Drawing.ColorTranslator.FromOle(CInt(&HFF&))
		End If
		
		If io_sts >= 1 Then
			IO_Status_PEL.BackColor = System.Drawing.ColorTranslator.FromOle(CInt(&HFF00&))
			io_sts = io_sts - 1
		Else
			IO_Status_PEL.BackColor = System.Drawing.ColorTranslator.FromOle(CInt(&HFF&))
		End If
	End Sub
End Class
