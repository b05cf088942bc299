''' <summary>
''' A Windows form that shows and applies per-card signal logic levels and pulse modes, stored in
''' the arrays of [Global].DB8152Operate58a and indexed by intChoiceCardNo. On Load it marks itself
''' loaded through the shared DefInstance and calls DisplayData, which turns each stored value into
''' a checked radio button. The Btn_Set click handler does the reverse: it writes the checked
''' buttons back into the same arrays and then passes every array value to a PCI_8158
''' B_8158_db52_set_* call. The arrays are therefore both the form's state and the source of the
''' hardware settings. Closing the form clears the loaded flag through DefInstance.
''' </summary>
Friend Class DB8152Config58
    Inherits System.Windows.Forms.Form
#Region "Upgrade Support "
	''' <summary>
	''' Shared default form instance, created on first read of DefInstance and kept until it is
	''' replaced or disposed.
	''' </summary>
	Private Shared m_vb6FormDefInstance As DB8152Config58
	''' <summary>
	''' True only while the DefInstance getter is running the constructor.
	''' </summary>
	Private Shared m_InitializingDefInstance As Boolean
	Public Shared Property DefInstance() As DB8152Config58
		Get
            ' A disposed form cannot be shown again, so a disposed instance is replaced by a new
            ' one just as a missing one is.
            If m_vb6FormDefInstance Is Nothing OrElse m_vb6FormDefInstance.IsDisposed Then
                m_InitializingDefInstance = True
                m_vb6FormDefInstance = New DB8152Config58()
                m_InitializingDefInstance = False
            End If
            ' Returns the instance by assigning to the property name, which serves as the getter's
            ' return value.
            DefInstance = m_vb6FormDefInstance
		End Get
		Set(ByVal Value As DB8152Config58)
			' Any value is accepted; setting Nothing makes the next Get build a new form.
			m_vb6FormDefInstance = value
		End Set
	End Property
#End Region 
	
	''' <summary>
	''' Set to 1 only while Load runs DisplayData, and 0 at all other times.
	''' </summary>
	Private para_flag As Integer 'SSHMI
	Private load_jpg_flag As Integer
    ''' <summary>
    ''' Backing field for IsLoaded; set and cleared only through DefInstance in the Load and Close
    ''' handlers.
    ''' </summary>
    Private m_IsLoaded As Boolean = False

    Public Property IsLoaded() As Boolean
		Get
			IsLoaded = m_IsLoaded
		End Get
		Set(ByVal Value As Boolean)
			m_IsLoaded = Value
		End Set
	End Property
	
	Private Sub Close_Renamed_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Close_Renamed.Click
		' The form is closed first, then the loaded flag is cleared.
		Close()
		' The flag is cleared through DefInstance rather than Me, so it stays paired with the
		' DefInstance write in the Load handler.
		DefInstance.IsLoaded = False
	End Sub
	
	Private Sub DB8152Config58_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Load
		' Marks the default instance as loaded before the controls are filled.
		DefInstance.IsLoaded = True
		' para_flag is raised only for the duration of the initial DisplayData call.
		para_flag = 1
		DisplayData()
		para_flag = 0
	End Sub
	'display data
	Private Sub DisplayData()
        ' Any nonzero stored level checks the _1 button. For example, a stored 2 shows as _1 and
        ' is written back as 1 when the settings are applied.
        grp_EMG_logic_1.Checked = [Global].DB8152Operate58a.DB8152_emg_logic(intChoiceCardNo) <> 0
		' The _0 button is set explicitly to the opposite value, so the pair always shows exactly
		' one of the two states.
		grp_EMG_logic_0.Checked = Not([Global].DB8152Operate58a.DB8152_emg_logic(intChoiceCardNo) <> 0)
		
        grp_ELL_logic_1.Checked = [Global].DB8152Operate58a.DB8152_ell_logic(intChoiceCardNo) <> 0
		grp_ELL_logic_0.Checked = Not([Global].DB8152Operate58a.DB8152_ell_logic(intChoiceCardNo) <> 0)
		
        grp_ORG_logic_1.Checked = [Global].DB8152Operate58a.DB8152_org_logic(intChoiceCardNo) <> 0
		grp_ORG_logic_0.Checked = Not([Global].DB8152Operate58a.DB8152_org_logic(intChoiceCardNo) <> 0)
		
        grp_ALM_logic_1.Checked = [Global].DB8152Operate58a.DB8152_alm_logic(intChoiceCardNo) <> 0
		grp_ALM_logic_0.Checked = Not([Global].DB8152Operate58a.DB8152_alm_logic(intChoiceCardNo) <> 0)
		
        grp_INP_logic_1.Checked = [Global].DB8152Operate58a.DB8152_inp_logic(intChoiceCardNo) <> 0
		grp_INP_logic_0.Checked = Not([Global].DB8152Operate58a.DB8152_inp_logic(intChoiceCardNo) <> 0)
		
        grp_EZ_logic_1.Checked = [Global].DB8152Operate58a.DB8152_ez_logic(intChoiceCardNo) <> 0
		grp_EZ_logic_0.Checked = Not([Global].DB8152Operate58a.DB8152_ez_logic(intChoiceCardNo) <> 0)
		
        grp_ERC_logic_1.Checked = [Global].DB8152Operate58a.DB8152_erc_logic(intChoiceCardNo) <> 0
		grp_ERC_logic_0.Checked = Not([Global].DB8152Operate58a.DB8152_erc_logic(intChoiceCardNo) <> 0)
		
		' All eight buttons are cleared first, so a stored value outside 0..7 (say 9) leaves no
		' output mode checked.
		grp_Slave_Optmode_0.Checked = False
		grp_Slave_Optmode_1.Checked = False
		grp_Slave_Optmode_2.Checked = False
		grp_Slave_Optmode_3.Checked = False
		grp_Slave_Optmode_4.Checked = False
		grp_Slave_Optmode_5.Checked = False
		grp_Slave_Optmode_6.Checked = False
		grp_Slave_Optmode_7.Checked = False
        ' Each branch reads the array element again; only the values 0 to 7 select a button.
        If [Global].DB8152Operate58a.DB8152_Slave_outmode(intChoiceCardNo) = 0 Then
            grp_Slave_Optmode_0.Checked = True
        ElseIf [Global].DB8152Operate58a.DB8152_Slave_outmode(intChoiceCardNo) = 1 Then
            grp_Slave_Optmode_1.Checked = True
        ElseIf [Global].DB8152Operate58a.DB8152_Slave_outmode(intChoiceCardNo) = 2 Then
            grp_Slave_Optmode_2.Checked = True
        ElseIf [Global].DB8152Operate58a.DB8152_Slave_outmode(intChoiceCardNo) = 3 Then
            grp_Slave_Optmode_3.Checked = True
        ElseIf [Global].DB8152Operate58a.DB8152_Slave_outmode(intChoiceCardNo) = 4 Then
            grp_Slave_Optmode_4.Checked = True
        ElseIf [Global].DB8152Operate58a.DB8152_Slave_outmode(intChoiceCardNo) = 5 Then
            grp_Slave_Optmode_5.Checked = True
        ElseIf [Global].DB8152Operate58a.DB8152_Slave_outmode(intChoiceCardNo) = 6 Then
            grp_Slave_Optmode_6.Checked = True
        ElseIf [Global].DB8152Operate58a.DB8152_Slave_outmode(intChoiceCardNo) = 7 Then
            grp_Slave_Optmode_7.Checked = True
        End If

		' The master input mode follows the same pattern with four choices, 0 to 3. Any other
		' value leaves all four unchecked.
		grp_Master_Iptmode_0.Checked = False
		grp_Master_Iptmode_1.Checked = False
		grp_Master_Iptmode_2.Checked = False
		grp_Master_Iptmode_3.Checked = False
        If [Global].DB8152Operate58a.DB8152_Master_Iptmode(intChoiceCardNo) = 0 Then
            grp_Master_Iptmode_0.Checked = True
        ElseIf [Global].DB8152Operate58a.DB8152_Master_Iptmode(intChoiceCardNo) = 1 Then
            grp_Master_Iptmode_1.Checked = True
        ElseIf [Global].DB8152Operate58a.DB8152_Master_Iptmode(intChoiceCardNo) = 2 Then
            grp_Master_Iptmode_2.Checked = True
        ElseIf [Global].DB8152Operate58a.DB8152_Master_Iptmode(intChoiceCardNo) = 3 Then
            grp_Master_Iptmode_3.Checked = True
        End If

		' The slave input mode uses the same 0 to 3 mapping as the master input mode.
		grp_Slave_Iptmode_0.Checked = False
		grp_Slave_Iptmode_1.Checked = False
		grp_Slave_Iptmode_2.Checked = False
		grp_Slave_Iptmode_3.Checked = False
        If [Global].DB8152Operate58a.DB8152_Slave_Iptmode(intChoiceCardNo) = 0 Then
            grp_Slave_Iptmode_0.Checked = True
        ElseIf [Global].DB8152Operate58a.DB8152_Slave_Iptmode(intChoiceCardNo) = 1 Then
            grp_Slave_Iptmode_1.Checked = True
        ElseIf [Global].DB8152Operate58a.DB8152_Slave_Iptmode(intChoiceCardNo) = 2 Then
            grp_Slave_Iptmode_2.Checked = True
        ElseIf [Global].DB8152Operate58a.DB8152_Slave_Iptmode(intChoiceCardNo) = 3 Then
            grp_Slave_Iptmode_3.Checked = True
        End If
	End Sub	
	
	''' <summary>
	''' Wired to Btn_Set.Click. It first copies the form into the global arrays, then sends those
	''' array values to the card. Because the arrays are updated before the calls, the values sent
	''' always match what the form shows.
	''' </summary>
	Private Sub Btn_Save_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Btn_Set.Click
        ' Each logic pair is stored as exactly 1 or 0, depending only on whether the _1 button is
        ' checked.
        If grp_EMG_logic_1.Checked Then
            [Global].DB8152Operate58a.DB8152_emg_logic(intChoiceCardNo) = 1
        Else
            [Global].DB8152Operate58a.DB8152_emg_logic(intChoiceCardNo) = 0
        End If
        If grp_ELL_logic_1.Checked Then
            [Global].DB8152Operate58a.DB8152_ell_logic(intChoiceCardNo) = 1
        Else
            [Global].DB8152Operate58a.DB8152_ell_logic(intChoiceCardNo) = 0
        End If
        If grp_ORG_logic_1.Checked Then
            [Global].DB8152Operate58a.DB8152_org_logic(intChoiceCardNo) = 1
        Else
            [Global].DB8152Operate58a.DB8152_org_logic(intChoiceCardNo) = 0
        End If
        If grp_ALM_logic_1.Checked Then
            [Global].DB8152Operate58a.DB8152_alm_logic(intChoiceCardNo) = 1
        Else
            [Global].DB8152Operate58a.DB8152_alm_logic(intChoiceCardNo) = 0
        End If
        If grp_INP_logic_1.Checked Then
            [Global].DB8152Operate58a.DB8152_inp_logic(intChoiceCardNo) = 1
        Else
            [Global].DB8152Operate58a.DB8152_inp_logic(intChoiceCardNo) = 0
        End If
        If grp_EZ_logic_1.Checked Then
            [Global].DB8152Operate58a.DB8152_ez_logic(intChoiceCardNo) = 1
        Else
            [Global].DB8152Operate58a.DB8152_ez_logic(intChoiceCardNo) = 0
        End If
        If grp_ERC_logic_1.Checked Then
            [Global].DB8152Operate58a.DB8152_erc_logic(intChoiceCardNo) = 1
        Else
            [Global].DB8152Operate58a.DB8152_erc_logic(intChoiceCardNo) = 0
        End If

        ' The first checked button wins. If none is checked, for example after an out-of-range
        ' value was shown, the array keeps its old value, and that value is still sent to the card
        ' below.
        If grp_Slave_Optmode_0.Checked Then
            [Global].DB8152Operate58a.DB8152_Slave_outmode(intChoiceCardNo) = 0
        ElseIf (grp_Slave_Optmode_1.Checked) Then
            [Global].DB8152Operate58a.DB8152_Slave_outmode(intChoiceCardNo) = 1
        ElseIf (grp_Slave_Optmode_2.Checked) Then
            [Global].DB8152Operate58a.DB8152_Slave_outmode(intChoiceCardNo) = 2
        ElseIf (grp_Slave_Optmode_3.Checked) Then
            [Global].DB8152Operate58a.DB8152_Slave_outmode(intChoiceCardNo) = 3
        ElseIf (grp_Slave_Optmode_4.Checked) Then
            [Global].DB8152Operate58a.DB8152_Slave_outmode(intChoiceCardNo) = 4
        ElseIf (grp_Slave_Optmode_5.Checked) Then
            [Global].DB8152Operate58a.DB8152_Slave_outmode(intChoiceCardNo) = 5
        ElseIf (grp_Slave_Optmode_6.Checked) Then
            [Global].DB8152Operate58a.DB8152_Slave_outmode(intChoiceCardNo) = 6
        ElseIf (grp_Slave_Optmode_7.Checked) Then
            [Global].DB8152Operate58a.DB8152_Slave_outmode(intChoiceCardNo) = 7
        End If

        ' Same rule for the master input mode: when no button is checked, the stored value is left
        ' unchanged.
        If grp_Master_Iptmode_0.Checked Then
            [Global].DB8152Operate58a.DB8152_Master_Iptmode(intChoiceCardNo) = 0
        ElseIf (grp_Master_Iptmode_1.Checked) Then
            [Global].DB8152Operate58a.DB8152_Master_Iptmode(intChoiceCardNo) = 1
        ElseIf (grp_Master_Iptmode_2.Checked) Then
            [Global].DB8152Operate58a.DB8152_Master_Iptmode(intChoiceCardNo) = 2
        ElseIf (grp_Master_Iptmode_3.Checked) Then
            [Global].DB8152Operate58a.DB8152_Master_Iptmode(intChoiceCardNo) = 3
        End If

        ' Same rule for the slave input mode.
        If grp_Slave_Iptmode_0.Checked Then
            [Global].DB8152Operate58a.DB8152_Slave_Iptmode(intChoiceCardNo) = 0
        ElseIf (grp_Slave_Iptmode_1.Checked) Then
            [Global].DB8152Operate58a.DB8152_Slave_Iptmode(intChoiceCardNo) = 1
        ElseIf (grp_Slave_Iptmode_2.Checked) Then
            [Global].DB8152Operate58a.DB8152_Slave_Iptmode(intChoiceCardNo) = 2
        ElseIf (grp_Slave_Iptmode_3.Checked) Then
            [Global].DB8152Operate58a.DB8152_Slave_Iptmode(intChoiceCardNo) = 3
        End If
        ' The seven logic levels are sent one call per signal. Each call reads its argument back
        ' from the array just written, so it gets the 0 or 1 chosen on the form.
        PCI_8158.B_8158_db52_set_EMG_logic(intChoiceCardNo, [Global].DB8152Operate58a.DB8152_emg_logic(intChoiceCardNo))
        PCI_8158.B_8158_db52_set_ELL_logic(intChoiceCardNo, [Global].DB8152Operate58a.DB8152_ell_logic(intChoiceCardNo))
        PCI_8158.B_8158_db52_set_ORG_logic(intChoiceCardNo, [Global].DB8152Operate58a.DB8152_org_logic(intChoiceCardNo))
        PCI_8158.B_8158_db52_set_ALM_logic(intChoiceCardNo, [Global].DB8152Operate58a.DB8152_alm_logic(intChoiceCardNo))
        PCI_8158.B_8158_db52_set_INP_logic(intChoiceCardNo, [Global].DB8152Operate58a.DB8152_inp_logic(intChoiceCardNo))
        PCI_8158.B_8158_db52_set_EZ_logic(intChoiceCardNo, [Global].DB8152Operate58a.DB8152_ez_logic(intChoiceCardNo))
        PCI_8158.B_8158_db52_set_ERC_logic(intChoiceCardNo, [Global].DB8152Operate58a.DB8152_erc_logic(intChoiceCardNo))

        ' The pulse modes are sent last, with both input modes ahead of the slave output mode.
        ' This is a different order from the one in which they were stored above.
        PCI_8158.B_8158_db52_set_master_pls_iptmode(intChoiceCardNo, [Global].DB8152Operate58a.DB8152_Master_Iptmode(intChoiceCardNo))
        PCI_8158.B_8158_db52_set_slave_pls_iptmode(intChoiceCardNo, [Global].DB8152Operate58a.DB8152_Slave_Iptmode(intChoiceCardNo))
        PCI_8158.B_8158_db52_set_slave_pls_outmode(intChoiceCardNo, [Global].DB8152Operate58a.DB8152_Slave_outmode(intChoiceCardNo))

	End Sub
End Class
