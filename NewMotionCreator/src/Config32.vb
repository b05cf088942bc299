' A settings window for one axis of a PCI-8132 card. It keeps the per-axis settings in parallel
' arrays indexed by intChoiceAxisNo, passes the selected axis's entries to the B_8132_ calls, and
' shows the status word it reads back as coloured indicators. A timer drives this cycle: each
' tick, if this form is the live default instance, ChoiceCardType is "PCI-8132" and IsLoaded is
' True, ConfigurateData runs first and process_io_status then decodes the status. frmhelp_txt
' turns a control name into the assignment statement that control stands for and shows it in
' frmhelpa's text box. One instance is shared through DefInstance, which builds it on demand and
' rebuilds it once it is disposed.
Option Strict Off
Option Explicit On
Partial Friend Class Config32
    Inherits System.Windows.Forms.Form
    ''' <summary>
    ''' Backing store for DefInstance. Timer1_Tick compares Me against it, so only this instance
    ''' drives the card.
    ''' </summary>
    Private Shared m_vb6FormDefInstance As Config32
    ''' <summary>
    ''' True only while the DefInstance getter is running New, which lets SetDefInstance recognise
    ''' the instance under construction.
    ''' </summary>
    Private Shared m_InitializingDefInstance As Boolean
    ''' <summary>
    ''' Backing store for IsLoaded. The close handler clears it, and the timer exits while it is
    ''' False.
    ''' </summary>
    Private m_IsLoaded As Boolean
    ' Runs before InitializeComponent: an instance the default-instance getter is building is the
    ' default at once, so change events raised while the controls are set up find it.
    Private m_DefInstanceSet As Boolean = SetDefInstance()
    ''' <summary>
    ''' A form created with New outside the getter does not become the default here. The function
    ''' always returns True so that it can serve as a field initializer.
    ''' </summary>
    Private Function SetDefInstance() As Boolean
        If m_InitializingDefInstance Then m_vb6FormDefInstance = Me
        Return True
    End Function
    ''' <summary>
    ''' Built lazily. A missing or disposed instance is replaced by a new one, so code that calls
    ''' this after the window is disposed gets a fresh, empty form instead of the old one.
    ''' </summary>
    Public Shared Property DefInstance() As Config32
        Get
            If m_vb6FormDefInstance Is Nothing OrElse m_vb6FormDefInstance.IsDisposed Then
                m_InitializingDefInstance = True
                ' The flag is set around New so that SetDefInstance stores the object before
                ' InitializeComponent raises any events.
                m_vb6FormDefInstance = New Config32()
                m_InitializingDefInstance = False
            End If
            ' In VB, assigning to the property name sets the value that Get returns.
            DefInstance = m_vb6FormDefInstance
        End Get
        Set(ByVal value As Config32)
            ' Replaces the shared instance directly and leaves the previous one untouched. Setting
            ' Nothing makes the next Get build a new form.
            m_vb6FormDefInstance = value
        End Set
    End Property
    Public Property IsLoaded() As Boolean
        Get
            Return m_IsLoaded
        End Get
        Set(ByVal value As Boolean)
            m_IsLoaded = value
        End Set
    End Property
    ''' <summary>
    ''' Per-axis settings, each indexed by intChoiceAxisNo and sized outside this file.
    ''' ConfigurateData sends the current axis's entries on every tick, so a change to an array
    ''' takes effect on the next tick. process_io_status also reads INP_Enable_320 and SD_Enable_320
    ''' to decide which indicators it shows.
    ''' </summary>
    Public PLS_outmode_320() As Byte
    Public PLS_iptmode_320() As Byte
    Public CNT_src_320() As Byte
    Public HOME_mode_320() As Byte
    Public ORG_logic_320() As Byte
    Public ORG_Latch_320() As Byte
    Public EZ_logic_320() As Byte
    Public SD_logic_320() As Byte
    Public SD_Enable_320() As Byte
    Public INP_logic_320() As Byte
    Public INP_Enable_320() As Byte
    Public ALM_logic_320() As Byte
    Public ALM_mode_320() As Byte
    Public MANU_iptmode_320() As Byte
    Public OP_mode_320() As Byte
    ''' <summary>
    ''' Integer, not Byte, because the help text sums factors as large as 8388608, which a Byte
    ''' cannot hold.
    ''' </summary>
    Public INT_factor_320() As Integer
    Public SCALING_factor_ratio_320() As Double

    ''' <summary>
    ''' Every one of these control names has a matching Case in frmhelp_txt, so a control's Name can
    ''' be passed straight in to get its help line.
    ''' </summary>
    Public WithEvents Next_Card As System.Windows.Forms.Button
    Public WithEvents INT_Factor_RDY As System.Windows.Forms.CheckBox
    Public WithEvents INT_Factor_OMF As System.Windows.Forms.CheckBox
    Public WithEvents INT_Factor_HMF As System.Windows.Forms.CheckBox
    Public WithEvents INT_Factor_ALM As System.Windows.Forms.CheckBox
    Public WithEvents INT_Factor_IEL As System.Windows.Forms.CheckBox
    Public WithEvents PIM_CWCCW_Mode As System.Windows.Forms.RadioButton
    Public WithEvents PIM_1X_Phase_Mode As System.Windows.Forms.RadioButton
    Public WithEvents PIM_2X_Phase_Mode As System.Windows.Forms.RadioButton
    Public WithEvents PIM_4x_Phase_Mode As System.Windows.Forms.RadioButton
    Public WithEvents Scaling_Factor As System.Windows.Forms.TextBox
    Public WithEvents PIA_Disable As System.Windows.Forms.RadioButton
    Public WithEvents PIA_Enable As System.Windows.Forms.RadioButton

    ''' <summary>
    ''' Maps a control name to the statement that control's choice corresponds to, using exact,
    ''' case-sensitive string matches. The result goes into the shared txtfrmhelp and then into
    ''' frmhelpa.TextBox1.
    ''' </summary>
    Private Sub frmhelp_txt(ByVal sendbox As String)
        'usage of codes for configurating  I/O 
        Select Case sendbox
            'Pulse output mode Select    
            Case "POM_CWCCW_Mode"
                ' Radio-button pairs map to the values 0 and 1 of one array. Four-way choices such
                ' as PIM_ and MPIM_ map to 0 through 3.
                txtfrmhelp = "PLS_outmode_320(intChoiceAxisNo) = 1"
            Case "POMA_B_Phase_Mode"
                txtfrmhelp = "PLS_outmode_320(intChoiceAxisNo) = 0"

            'Counter input Select
            Case "PIA_Enable"
                txtfrmhelp = "CNT_src_320(intChoiceAxisNo) = 1"
            Case "PIA_Disable"
                txtfrmhelp = "CNT_src_320(intChoiceAxisNo) = 0"

            'Scaling Factor
            Case "Scaling_Factor"
                txtfrmhelp = "SCALING_factor_ratio_320(intChoiceAxisNo) = SF"

            'Pulse input mode Select 
            Case "PIM_4x_Phase_Mode"
                txtfrmhelp = "PLS_iptmode_320(intChoiceAxisNo) = 2"
            Case "PIM_2X_Phase_Mode"
                txtfrmhelp = "PLS_iptmode_320(intChoiceAxisNo) = 1"
            Case "PIM_1X_Phase_Mode"
                txtfrmhelp = "PLS_iptmode_320(intChoiceAxisNo) = 0"
            Case "PIM_CWCCW_Mode"
                txtfrmhelp = "PLS_iptmode_320(intChoiceAxisNo) = 3"

            'Homing settings
            Case "ORG_Active_Low"
                txtfrmhelp = "ORG_logic_320(intChoiceAxisNo) = 0"
            Case "ORG_Active_High"
                txtfrmhelp = "ORG_logic_320(intChoiceAxisNo) = 1"
            Case "ORG_Latch"
                txtfrmhelp = "ORG_Latch_320(intChoiceAxisNo) = 1"
            Case "ORG_Donot_Latch"
                txtfrmhelp = "ORG_Latch_320(intChoiceAxisNo) = 0"
            Case "IS_Active_Low"
                txtfrmhelp = "EZ_logic_320(intChoiceAxisNo) = 0"
            Case "IS_Active_High"
                txtfrmhelp = "EZ_logic_320(intChoiceAxisNo) = 1"

            'Slow_Down Setting
            Case "SD_Disable"
                txtfrmhelp = "SD_Enable_320(intChoiceAxisNo) = 0"
            Case "SD_Enable"
                txtfrmhelp = "SD_Enable_320(intChoiceAxisNo) = 1"
            Case "SD_Active_Low"
                txtfrmhelp = "SD_logic_320(intChoiceAxisNo) = 0"
            Case "SD_Active_High"
                txtfrmhelp = "SD_logic_320(intChoiceAxisNo) = 1"

            'Alarm Setting
            Case "ALM_Active_Low"
                txtfrmhelp = "ALM_logic_320(intChoiceAxisNo) = 0"
            Case "ALM_Active_High"
                txtfrmhelp = "ALM_logic_320(intChoiceAxisNo) = 1"
            Case "ALM_Decel_Then_Stop"
                txtfrmhelp = "ALM_mode_320(intChoiceAxisNo) = 1"
            Case "ALM_Immed_Stop"
                txtfrmhelp = "ALM_mode_320(intChoiceAxisNo) = 0"

            'In_Position Setting
            Case "INP_Disable"
                txtfrmhelp = "INP_Enable_320(intChoiceAxisNo) = 0"
            Case "INP_Enable"
                txtfrmhelp = "INP_Enable_320(intChoiceAxisNo) = 1"
            Case "INP_Active_Low"
                txtfrmhelp = "INP_logic_320(intChoiceAxisNo) = 0"
            Case "INP_Active_High"
                txtfrmhelp = "INP_logic_320(intChoiceAxisNo) = 1"

            'Manual input pulse mode
            Case "MPIM_4X_AB_Phase_Mode"
                txtfrmhelp = "MANU_iptmode_320(intChoiceAxisNo) = 2"
            Case "MPIM_2X_AB_Phase_Mode"
                txtfrmhelp = "MANU_iptmode_320(intChoiceAxisNo) = 1"
            Case "MPIM_1X_AB_Phase_Mode"
                txtfrmhelp = "MANU_iptmode_320(intChoiceAxisNo) = 0"
            Case "MPIM_CWCCW_Mode"
                txtfrmhelp = "MANU_iptmode_320(intChoiceAxisNo) = 3"

            'Interrupt Factors select 
            Case "INT_Factor_IEL"
                ' Interrupt entries build a three-line If block joined with CR LF, padded with
                ' trailing spaces so the lines line up. The snippets add each factor's value to
                ' INT_factor_320, so ALM and HMF both checked would give 4 + 32 = 36.
                txtfrmhelp = ""
                txtfrmhelp = txtfrmhelp & "If (INT_Factor_IEL.CheckState = 1) Then                                  " & Chr(13) & Chr(10)
                txtfrmhelp = txtfrmhelp & "    INT_factor_320(intChoiceAxisNo) = INT_factor_320(intChoiceAxisNo) + 3" & Chr(13) & Chr(10)
                txtfrmhelp = txtfrmhelp & "End If                                                                   " & Chr(13) & Chr(10)

            Case "INT_Factor_ALM"
                txtfrmhelp = ""
                txtfrmhelp = txtfrmhelp & "If (INT_Factor_ALM.CheckState = 1) Then                                  " & Chr(13) & Chr(10)
                txtfrmhelp = txtfrmhelp & "    INT_factor_320(intChoiceAxisNo) = INT_factor_320(intChoiceAxisNo) + 4" & Chr(13) & Chr(10)
                txtfrmhelp = txtfrmhelp & "End If                                                                   " & Chr(13) & Chr(10)
            Case "INT_Factor_HMF"
                txtfrmhelp = ""
                txtfrmhelp = txtfrmhelp & "If (INT_Factor_HMF.CheckState = 1) Then                                   " & Chr(13) & Chr(10)
                txtfrmhelp = txtfrmhelp & "    INT_factor_320(intChoiceAxisNo) = INT_factor_320(intChoiceAxisNo) + 32" & Chr(13) & Chr(10)
                txtfrmhelp = txtfrmhelp & "End If                                                                    " & Chr(13) & Chr(10)
            Case "INT_Factor_OMF"
                txtfrmhelp = ""
                txtfrmhelp = txtfrmhelp & "If (INT_Factor_OMF.CheckState = 1) Then                                   " & Chr(13) & Chr(10)
                txtfrmhelp = txtfrmhelp & "    INT_factor_320(intChoiceAxisNo) = INT_factor_320(intChoiceAxisNo) + 64" & Chr(13) & Chr(10)
                txtfrmhelp = txtfrmhelp & "End If                                                                    " & Chr(13) & Chr(10)
            Case "INT_Factor_RDY"
                txtfrmhelp = ""
                txtfrmhelp = txtfrmhelp & "If (INT_Factor_RDY.CheckState = 1) Then                                        " & Chr(13) & Chr(10)
                txtfrmhelp = txtfrmhelp & "    INT_factor_320(intChoiceAxisNo) = INT_factor_320(intChoiceAxisNo) + 8388608" & Chr(13) & Chr(10)
                txtfrmhelp = txtfrmhelp & "End If                                                                         " & Chr(13) & Chr(10)

                'Homing setting
            Case "HM_ORG"
                txtfrmhelp = "HOME_mode_320(intChoiceAxisNo) = 0"
            Case "HM_ORG_IHS"
                txtfrmhelp = "HOME_mode_320(intChoiceAxisNo) = 1"
            Case "HM_ORG_ILS"
                txtfrmhelp = "HOME_mode_320(intChoiceAxisNo) = 2"

            'Next Card Function
            Case "Next_Card"
                ' Next_Card and Next_Axis only show an increment. Nothing here changes
                ' intChoiceCardNo or intChoiceAxisNo.
                txtfrmhelp = "intChoiceCardNo = intChoiceCardNo + 1"

            Case "Next_Axis"
                txtfrmhelp = "intChoiceAxisNo = intChoiceAxisNo + 1"
            Case "Load_Default"
                ' One line for each of the 17 per-axis arrays declared above, showing the value
                ' each is set to for the current axis.
                txtfrmhelp = ""
                txtfrmhelp = txtfrmhelp & "PLS_outmode_320(intChoiceAxisNo) = 0         " & Chr(13) & Chr(10)
                txtfrmhelp = txtfrmhelp & "PLS_iptmode_320(intChoiceAxisNo) = 2         " & Chr(13) & Chr(10)
                txtfrmhelp = txtfrmhelp & "CNT_src_320(intChoiceAxisNo) = 0             " & Chr(13) & Chr(10)
                txtfrmhelp = txtfrmhelp & "HOME_mode_320(intChoiceAxisNo) = 0           " & Chr(13) & Chr(10)
                txtfrmhelp = txtfrmhelp & "ORG_logic_320(intChoiceAxisNo) = 0           " & Chr(13) & Chr(10)
                txtfrmhelp = txtfrmhelp & "ORG_Latch_320(intChoiceAxisNo) = 0           " & Chr(13) & Chr(10)
                txtfrmhelp = txtfrmhelp & "EZ_logic_320(intChoiceAxisNo) = 0            " & Chr(13) & Chr(10)
                txtfrmhelp = txtfrmhelp & "SD_logic_320(intChoiceAxisNo) = 0            " & Chr(13) & Chr(10)
                txtfrmhelp = txtfrmhelp & "SD_Enable_320(intChoiceAxisNo) = 0           " & Chr(13) & Chr(10)
                txtfrmhelp = txtfrmhelp & "INP_logic_320(intChoiceAxisNo) = 0           " & Chr(13) & Chr(10)
                txtfrmhelp = txtfrmhelp & "INP_Enable_320(intChoiceAxisNo) = 0          " & Chr(13) & Chr(10)
                txtfrmhelp = txtfrmhelp & "ALM_logic_320(intChoiceAxisNo) = 0           " & Chr(13) & Chr(10)
                txtfrmhelp = txtfrmhelp & "ALM_mode_320(intChoiceAxisNo) = 0            " & Chr(13) & Chr(10)
                txtfrmhelp = txtfrmhelp & "MANU_iptmode_320(intChoiceAxisNo) = 2        " & Chr(13) & Chr(10)
                txtfrmhelp = txtfrmhelp & "OP_mode_320(intChoiceAxisNo) = 0             " & Chr(13) & Chr(10)
                txtfrmhelp = txtfrmhelp & "INT_factor_320(intChoiceAxisNo) = 0          " & Chr(13) & Chr(10)
                txtfrmhelp = txtfrmhelp & "SCALING_factor_ratio_320(intChoiceAxisNo) = 1" & Chr(13) & Chr(10)

        End Select

        ' If a name matches no Case, txtfrmhelp is not reassigned, so the box shows whatever text
        ' it last held.
        frmhelpa.TextBox1.Text = txtfrmhelp
    End Sub

    Private Sub Config32_Closed(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Closed
        ' Clearing IsLoaded makes Timer1_Tick return at once. The timer itself is not
        ' stopped here.
        bolConfig32a = False
        Config32.DefInstance.IsLoaded = False
    End Sub

    ''' <summary>
    ''' Decodes the status word from the highest weight down to the lowest. At each test, io_sts
    ''' must already have every larger weight removed, so the order of the blocks matters. A set
    ''' weight turns its indicator green (OLE &amp;HFF00), a clear one red (&amp;HFF), and a
    ''' disabled one black (&amp;H0). Example with INP enabled: 2321 gives INP green and leaves 273;
    ''' RDY is green, leaving 17; SVON, ALM and EZ are red; ORG is green, leaving 1; MEL is red and
    ''' PEL is green.
    ''' </summary>
    Private Sub process_io_status(ByVal io_sts As Integer)
        ' When INP is disabled, the 2048 weight is still subtracted so it cannot leak into the
        ' tests below, but the indicator is painted black whatever its state.
        If (Me.INP_Enable_320(intChoiceAxisNo) = 1) Then '0-> Disable, 1-> Enable
            If (io_sts >= 2048) Then
                Me.IO_Status_INP.BackColor = System.Drawing.ColorTranslator.FromOle(&HFF00)
                io_sts = io_sts - 2048
            Else
                Me.IO_Status_INP.BackColor = System.Drawing.ColorTranslator.FromOle(&HFF)
            End If
        Else
            If (io_sts >= 2048) Then io_sts = io_sts - 2048
            Me.IO_Status_INP.BackColor = System.Drawing.ColorTranslator.FromOle(&H0)
        End If

        ' Weights 1024 and 512 have no indicator. They are only stripped so that the RDY test at
        ' 256 sees a clean value.
        If (io_sts >= 1024) Then io_sts = io_sts - 1024
        If (io_sts >= 512) Then io_sts = io_sts - 512

        If (io_sts >= 512) Then io_sts = io_sts - 512

        If (io_sts >= 256) Then
            Me.IO_Status_RDY.BackColor = System.Drawing.ColorTranslator.FromOle(&HFF00)
            io_sts = io_sts - 256
        Else
            Me.IO_Status_RDY.BackColor = System.Drawing.ColorTranslator.FromOle(&HFF)
        End If

        If (io_sts >= 128) Then
            Me.IO_Status_SVON.BackColor = System.Drawing.ColorTranslator.FromOle(&HFF00)
            io_sts = io_sts - 128
        Else
            Me.IO_Status_SVON.BackColor = System.Drawing.ColorTranslator.FromOle(&HFF)
        End If

        If (io_sts >= 64) Then
            Me.IO_Status_ALM.BackColor = System.Drawing.ColorTranslator.FromOle(&HFF00)
            io_sts = io_sts - 64
        Else
            Me.IO_Status_ALM.BackColor = System.Drawing.ColorTranslator.FromOle(&HFF)
        End If

        If (io_sts >= 32) Then
            Me.IO_Status_EZ.BackColor = System.Drawing.ColorTranslator.FromOle(&HFF00)
            io_sts = io_sts - 32
        Else
            Me.IO_Status_EZ.BackColor = System.Drawing.ColorTranslator.FromOle(&HFF)
        End If

        If (io_sts >= 16) Then
            Me.IO_Status_ORG.BackColor = System.Drawing.ColorTranslator.FromOle(&HFF00)
            io_sts = io_sts - 16
        Else
            Me.IO_Status_ORG.BackColor = System.Drawing.ColorTranslator.FromOle(&HFF)
        End If

        ' The MSD and PSD indicators follow SD_Enable_320 in the same way as INP: both weights are
        ' always removed, and the indicators turn black when the setting is disabled.
        If (SD_Enable_320(intChoiceAxisNo) = 1) Then
            If (io_sts >= 8) Then
                Me.IO_Status_MSD.BackColor = System.Drawing.ColorTranslator.FromOle(&HFF00)
                io_sts = io_sts - 8
            Else
                Me.IO_Status_MSD.BackColor = System.Drawing.ColorTranslator.FromOle(&HFF)
            End If

            If (io_sts >= 4) Then
                Me.IO_Status_PSD.BackColor = System.Drawing.ColorTranslator.FromOle(&HFF00)
                io_sts = io_sts - 4
            Else
                Me.IO_Status_PSD.BackColor = System.Drawing.ColorTranslator.FromOle(&HFF)
            End If
        Else
            If (io_sts >= 8) Then
                io_sts = io_sts - 8
            End If
            Me.IO_Status_MSD.BackColor = System.Drawing.ColorTranslator.FromOle(&H0)

            If (io_sts >= 4) Then
                io_sts = io_sts - 4
            End If
            Me.IO_Status_PSD.BackColor = System.Drawing.ColorTranslator.FromOle(&H0)
        End If

        ' After the weights above are removed, only 0 to 3 can remain, so these last two tests
        ' cover MEL and PEL completely.
        If (io_sts >= 2) Then
            Me.IO_Status_MEL.BackColor = System.Drawing.ColorTranslator.FromOle(&HFF00)
            io_sts = io_sts - 2
        Else
            Me.IO_Status_MEL.BackColor = System.Drawing.ColorTranslator.FromOle(&HFF)
        End If

        If (io_sts >= 1) Then
            Me.IO_Status_PEL.BackColor = System.Drawing.ColorTranslator.FromOle(&HFF00)
            io_sts = io_sts - 1
        Else
            Me.IO_Status_PEL.BackColor = System.Drawing.ColorTranslator.FromOle(&HFF)
        End If

    End Sub

    ''' <summary>
    ''' Acts only for a PCI-8132 card and only while IsLoaded is True. The close handler
    ''' clears that flag, so the card is no longer written once the window is shut.
    ''' </summary>
    Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick
        Dim io_sts As Integer

        ' Only the window on screen (the default instance) writes to the card.
        If Not Me Is m_vb6FormDefInstance Then Exit Sub
        ' Any ChoiceCardType other than exactly "PCI-8132" falls through the Select and does
        ' nothing.
        Select Case ChoiceCardType
            Case "PCI-8132"
                ' Because of the identity check above, this reads the IsLoaded flag of this same,
                ' undisposed form.
                If (Config32.DefInstance.IsLoaded = False) Then Exit Sub
                ' Settings are pushed before the status is read, so the indicators reflect the
                ' configuration just sent.
                Call ConfigurateData()
                ' io_sts is reset every tick, and the value left after the get call is what gets
                ' decoded.
                io_sts = 0
                Call B_8132_get_io_status(intChoiceAxisNo, io_sts)
                Call process_io_status(io_sts)
        End Select


    End Sub

    ''' <summary>
    ''' Sends the current axis's array entries through ten B_8132_ calls, in this fixed order, every
    ''' time it runs. It performs no range checks, so the arrays must already hold valid entries at
    ''' index intChoiceAxisNo.
    ''' </summary>
    Private Sub ConfigurateData()
        Call B_8132_set_cnt_src(intChoiceAxisNo, CNT_src_320(intChoiceAxisNo))
        Call B_8132_set_pls_iptmode(intChoiceAxisNo, PLS_iptmode_320(intChoiceAxisNo))
        Call B_8132_set_move_ratio(intChoiceAxisNo, SCALING_factor_ratio_320(intChoiceAxisNo))
        Call B_8132_set_home_config(intChoiceAxisNo, HOME_mode_320(intChoiceAxisNo), ORG_logic_320(intChoiceAxisNo), ORG_Latch_320(intChoiceAxisNo), EZ_logic_320(intChoiceAxisNo))
        ' The middle argument is fixed at 0, whatever the axis settings hold.
        Call B_8132_set_sd_logic(intChoiceAxisNo, SD_logic_320(intChoiceAxisNo), 0, SD_Enable_320(intChoiceAxisNo))
        Call B_8132_set_pls_outmode(intChoiceAxisNo, PLS_outmode_320(intChoiceAxisNo))
        Call B_8132_set_inp_logic(intChoiceAxisNo, INP_logic_320(intChoiceAxisNo), INP_Enable_320(intChoiceAxisNo))
        Call B_8132_set_alm_logic(intChoiceAxisNo, ALM_logic_320(intChoiceAxisNo), ALM_mode_320(intChoiceAxisNo))
        ' The last argument is fixed at 1 for every axis.
        Call B_8132_set_manu_iptmode(intChoiceAxisNo, MANU_iptmode_320(intChoiceAxisNo), 1)
        Call B_8132_set_int_factor(intChoiceAxisNo, INT_factor_320(intChoiceAxisNo))
    End Sub

    Private Sub GroupBox1_Enter(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles GroupBox1.Enter

    End Sub
End Class
