''' <summary>
''' Shows and edits per-card settings held in the DB8152Operate54a arrays, indexed by
''' intChoiceCardNo: seven on/off logic choices, each shown as a pair of radio buttons, a slave
''' output mode from 0 to 7, and master and slave input modes from 0 to 3. Loading the form runs
''' DisplayData, which copies the stored values into the radio buttons. The Set button copies the
''' buttons back into the arrays, then passes each stored value with the card number to the matching
''' PCI_8154 call. A shared default instance, created on demand by DefInstance and adopted by the
''' constructor, lets other code reach the form without holding a reference, and IsLoaded on that
''' instance records whether it is open.
''' </summary>
Friend Class DB8152Config54
    Inherits System.Windows.Forms.Form
    ''' <summary>
    ''' para_flag is 1 only while the Load handler runs DisplayData, and 0 otherwise; load_jpg_flag
    ''' is declared here but not set by any code in this class.
    ''' </summary>
    Dim para_flag, load_jpg_flag As Integer
    Dim m_IsLoaded As Boolean = False
    ''' <summary>
    ''' Shared default instance returned by DefInstance; it is filled either by DefInstance itself
    ''' or by the constructor below.
    ''' </summary>
    Private Shared m_vb6FormDefInstance As DB8152Config54
    ''' <summary>
    ''' True only while DefInstance is constructing a replacement, so the constructor knows to
    ''' register the new object as the default instance.
    ''' </summary>
    Private Shared m_InitializingDefInstance As Boolean

    ''' <summary>
    ''' A new form becomes the default instance only when none exists and either DefInstance is
    ''' creating it or this form's type declares the program's entry point; any other new form stays
    ''' independent.
    ''' </summary>
    Public Sub New()
        MyBase.New()
        If m_vb6FormDefInstance Is Nothing Then
            If m_InitializingDefInstance Then
                m_vb6FormDefInstance = Me
            Else
                ' EntryPoint is Nothing when the executing assembly has no entry point, so the
                ' type test can throw; the empty Catch lets construction continue without
                ' registering the form.
                Try
                    If System.Reflection.Assembly.GetExecutingAssembly.EntryPoint.DeclaringType Is Me.GetType Then
                        m_vb6FormDefInstance = Me
                    End If
                Catch
                End Try
            End If
        End If
        'This call is required by the Windows Form Designer.
        InitializeComponent()
    End Sub

    Public Shared Property DefInstance() As DB8152Config54
        Set(ByVal Value As DB8152Config54)
            m_vb6FormDefInstance = Value
        End Set
        Get
            ' A disposed form cannot be shown again, so a closed default instance is replaced by a
            ' fresh one instead of being returned.
            If m_vb6FormDefInstance Is Nothing OrElse m_vb6FormDefInstance.IsDisposed Then
                m_InitializingDefInstance = True
                m_vb6FormDefInstance = New DB8152Config54
                m_InitializingDefInstance = False
            End If
            ' Assigning to the property name inside Get sets the value the getter returns.
            DefInstance = m_vb6FormDefInstance
        End Get
    End Property

    ''' <summary>
    ''' Not set by the form itself on Me; the Load and Close handlers set it on DefInstance.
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
    ''' Closing a non-modal form disposes it, so if Me was the default instance, the DefInstance
    ''' call that follows builds a new form and clears IsLoaded on that new form.
    ''' </summary>
    Private Sub Close_Renamed_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Close_Renamed.Click
        Me.Close()

        DefInstance.IsLoaded = False
    End Sub

    Private Sub DB8152Config54_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Load
        ' The flag is set on the default instance, which is not necessarily Me when the form was
        ' created with New.
        DefInstance.IsLoaded = True

        para_flag = 1
        Call DisplayData()
        para_flag = 0
    End Sub
    ''' <summary>
    ''' Each of the seven logic values counts as on when nonzero and checks the _1 button, or checks
    ''' the _0 button when zero; both buttons of a pair are set explicitly so the shown state never
    ''' depends on the previous state.
    ''' </summary>
    Private Sub DisplayData()

        If DB8152Operate54a.DB8152_emg_logic(intChoiceCardNo) Then
            grp_EMG_logic_1.Checked = True
            grp_EMG_logic_0.Checked = False
        Else
            grp_EMG_logic_1.Checked = False
            grp_EMG_logic_0.Checked = True
        End If

        If DB8152Operate54a.DB8152_ell_logic(intChoiceCardNo) Then
            grp_ELL_logic_1.Checked = True
            grp_ELL_logic_0.Checked = False
        Else
            grp_ELL_logic_1.Checked = False
            grp_ELL_logic_0.Checked = True
        End If

        If DB8152Operate54a.DB8152_org_logic(intChoiceCardNo) Then
            grp_ORG_logic_1.Checked = True
            grp_ORG_logic_0.Checked = False
        Else
            grp_ORG_logic_1.Checked = False
            grp_ORG_logic_0.Checked = True
        End If


        If DB8152Operate54a.DB8152_alm_logic(intChoiceCardNo) Then
            grp_ALM_logic_1.Checked = True
            grp_ALM_logic_0.Checked = False
        Else
            grp_ALM_logic_1.Checked = False
            grp_ALM_logic_0.Checked = True
        End If

        If DB8152Operate54a.DB8152_inp_logic(intChoiceCardNo) Then
            grp_INP_logic_1.Checked = True
            grp_INP_logic_0.Checked = False
        Else
            grp_INP_logic_1.Checked = False
            grp_INP_logic_0.Checked = True
        End If

        If DB8152Operate54a.DB8152_ez_logic(intChoiceCardNo) Then
            grp_EZ_logic_1.Checked = True
            grp_EZ_logic_0.Checked = False
        Else
            grp_EZ_logic_1.Checked = False
            grp_EZ_logic_0.Checked = True
        End If

        If DB8152Operate54a.DB8152_erc_logic(intChoiceCardNo) Then
            grp_ERC_logic_1.Checked = True
            grp_ERC_logic_0.Checked = False
        Else
            grp_ERC_logic_1.Checked = False
            grp_ERC_logic_0.Checked = True
        End If

        ' Clearing all eight slave output buttons first means a stored value outside 0 to 7 leaves
        ' none of them checked.
        grp_Slave_Optmode_0.Checked = False
        grp_Slave_Optmode_1.Checked = False
        grp_Slave_Optmode_2.Checked = False
        grp_Slave_Optmode_3.Checked = False
        grp_Slave_Optmode_4.Checked = False
        grp_Slave_Optmode_5.Checked = False
        grp_Slave_Optmode_6.Checked = False
        grp_Slave_Optmode_7.Checked = False

        ' Each ElseIf reads the array again; for a stored 5, the value is compared six times
        ' before grp_Slave_Optmode_5 is checked.
        If DB8152Operate54a.DB8152_Slave_outmode(intChoiceCardNo) = 0 Then

            grp_Slave_Optmode_0.Checked = True

        ElseIf DB8152Operate54a.DB8152_Slave_outmode(intChoiceCardNo) = 1 Then

            grp_Slave_Optmode_1.Checked = True

        ElseIf DB8152Operate54a.DB8152_Slave_outmode(intChoiceCardNo) = 2 Then

            grp_Slave_Optmode_2.Checked = True

        ElseIf DB8152Operate54a.DB8152_Slave_outmode(intChoiceCardNo) = 3 Then

            grp_Slave_Optmode_3.Checked = True
        ElseIf DB8152Operate54a.DB8152_Slave_outmode(intChoiceCardNo) = 4 Then

            grp_Slave_Optmode_4.Checked = True

        ElseIf DB8152Operate54a.DB8152_Slave_outmode(intChoiceCardNo) = 5 Then

            grp_Slave_Optmode_5.Checked = True

        ElseIf DB8152Operate54a.DB8152_Slave_outmode(intChoiceCardNo) = 6 Then

            grp_Slave_Optmode_6.Checked = True

        ElseIf DB8152Operate54a.DB8152_Slave_outmode(intChoiceCardNo) = 7 Then

            grp_Slave_Optmode_7.Checked = True
        End If


        ' Same pattern for the master input mode: clear all four buttons, then check only the one
        ' whose index equals the stored value, leaving none checked for values outside 0 to 3.
        grp_Master_Iptmode_0.Checked = False
        grp_Master_Iptmode_1.Checked = False
        grp_Master_Iptmode_2.Checked = False
        grp_Master_Iptmode_3.Checked = False
        If DB8152Operate54a.DB8152_Master_Iptmode(intChoiceCardNo) = 0 Then
            grp_Master_Iptmode_0.Checked = True
        ElseIf DB8152Operate54a.DB8152_Master_Iptmode(intChoiceCardNo) = 1 Then
            grp_Master_Iptmode_1.Checked = True
        ElseIf DB8152Operate54a.DB8152_Master_Iptmode(intChoiceCardNo) = 2 Then
            grp_Master_Iptmode_2.Checked = True
        ElseIf DB8152Operate54a.DB8152_Master_Iptmode(intChoiceCardNo) = 3 Then
            grp_Master_Iptmode_3.Checked = True
        End If

        grp_Slave_Iptmode_0.Checked = False
        grp_Slave_Iptmode_1.Checked = False
        grp_Slave_Iptmode_2.Checked = False
        grp_Slave_Iptmode_3.Checked = False
        If DB8152Operate54a.DB8152_Slave_Iptmode(intChoiceCardNo) = 0 Then
            grp_Slave_Iptmode_0.Checked = True
        ElseIf DB8152Operate54a.DB8152_Slave_Iptmode(intChoiceCardNo) = 1 Then
            grp_Slave_Iptmode_1.Checked = True
        ElseIf DB8152Operate54a.DB8152_Slave_Iptmode(intChoiceCardNo) = 2 Then
            grp_Slave_Iptmode_2.Checked = True
        ElseIf DB8152Operate54a.DB8152_Slave_Iptmode(intChoiceCardNo) = 3 Then
            grp_Slave_Iptmode_3.Checked = True
        End If
    End Sub
    ''' <summary>
    ''' Handles Btn_Set, not a Save button. The arrays are updated from the controls first, and the
    ''' hardware calls then read their arguments back from those arrays, so the array writes must
    ''' stay ahead of the PCI_8154 calls.
    ''' </summary>
    Private Sub Btn_Save_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Btn_Set.Click

        ' For each logic pair only the _1 button is tested, so if neither button is checked the
        ' stored value becomes 0.
        If grp_EMG_logic_1.Checked Then
            DB8152Operate54a.DB8152_emg_logic(intChoiceCardNo) = 1
        Else
            DB8152Operate54a.DB8152_emg_logic(intChoiceCardNo) = 0
        End If

        If grp_ELL_logic_1.Checked Then
            DB8152Operate54a.DB8152_ell_logic(intChoiceCardNo) = 1
        Else
            DB8152Operate54a.DB8152_ell_logic(intChoiceCardNo) = 0
        End If

        If grp_ORG_logic_1.Checked Then
            DB8152Operate54a.DB8152_org_logic(intChoiceCardNo) = 1
        Else
            DB8152Operate54a.DB8152_org_logic(intChoiceCardNo) = 0
        End If

        If grp_ALM_logic_1.Checked Then
            DB8152Operate54a.DB8152_alm_logic(intChoiceCardNo) = 1
        Else
            DB8152Operate54a.DB8152_alm_logic(intChoiceCardNo) = 0
        End If


        If grp_INP_logic_1.Checked Then
            DB8152Operate54a.DB8152_inp_logic(intChoiceCardNo) = 1
        Else
            DB8152Operate54a.DB8152_inp_logic(intChoiceCardNo) = 0
        End If

        If grp_EZ_logic_1.Checked Then
            DB8152Operate54a.DB8152_ez_logic(intChoiceCardNo) = 1
        Else
            DB8152Operate54a.DB8152_ez_logic(intChoiceCardNo) = 0
        End If

        If grp_ERC_logic_1.Checked Then
            DB8152Operate54a.DB8152_erc_logic(intChoiceCardNo) = 1
        Else
            DB8152Operate54a.DB8152_erc_logic(intChoiceCardNo) = 0
        End If

        ' If no slave output button is checked, no branch runs and the stored mode keeps its
        ' earlier value; the master and slave input modes below behave the same way.
        If grp_Slave_Optmode_0.Checked Then
            DB8152Operate54a.DB8152_Slave_outmode(intChoiceCardNo) = 0
        ElseIf grp_Slave_Optmode_1.Checked Then
            DB8152Operate54a.DB8152_Slave_outmode(intChoiceCardNo) = 1
        ElseIf grp_Slave_Optmode_2.Checked Then
            DB8152Operate54a.DB8152_Slave_outmode(intChoiceCardNo) = 2
        ElseIf grp_Slave_Optmode_3.Checked Then
            DB8152Operate54a.DB8152_Slave_outmode(intChoiceCardNo) = 3
        ElseIf grp_Slave_Optmode_4.Checked Then
            DB8152Operate54a.DB8152_Slave_outmode(intChoiceCardNo) = 4
        ElseIf grp_Slave_Optmode_5.Checked Then
            DB8152Operate54a.DB8152_Slave_outmode(intChoiceCardNo) = 5
        ElseIf grp_Slave_Optmode_6.Checked Then
            DB8152Operate54a.DB8152_Slave_outmode(intChoiceCardNo) = 6
        ElseIf grp_Slave_Optmode_7.Checked Then
            DB8152Operate54a.DB8152_Slave_outmode(intChoiceCardNo) = 7
        End If

        If grp_Master_Iptmode_0.Checked Then
            DB8152Operate54a.DB8152_Master_Iptmode(intChoiceCardNo) = 0
        ElseIf grp_Master_Iptmode_1.Checked Then
            DB8152Operate54a.DB8152_Master_Iptmode(intChoiceCardNo) = 1
        ElseIf grp_Master_Iptmode_2.Checked Then
            DB8152Operate54a.DB8152_Master_Iptmode(intChoiceCardNo) = 2
        ElseIf grp_Master_Iptmode_3.Checked Then
            DB8152Operate54a.DB8152_Master_Iptmode(intChoiceCardNo) = 3
        End If

        If grp_Slave_Iptmode_0.Checked Then
            DB8152Operate54a.DB8152_Slave_Iptmode(intChoiceCardNo) = 0
        ElseIf grp_Slave_Iptmode_1.Checked Then
            DB8152Operate54a.DB8152_Slave_Iptmode(intChoiceCardNo) = 1
        ElseIf grp_Slave_Iptmode_2.Checked Then
            DB8152Operate54a.DB8152_Slave_Iptmode(intChoiceCardNo) = 2
        ElseIf grp_Slave_Iptmode_3.Checked Then
            DB8152Operate54a.DB8152_Slave_Iptmode(intChoiceCardNo) = 3
        End If

        ' Every call passes the card number and the value just stored for that card; the seven
        ' logic settings go first, in the order EMG, ELL, ORG, ALM, INP, EZ, ERC.
        PCI_8154.B_8154_db52_set_EMG_logic(intChoiceCardNo, DB8152Operate54a.DB8152_emg_logic(intChoiceCardNo))
        PCI_8154.B_8154_db52_set_ELL_logic(intChoiceCardNo, DB8152Operate54a.DB8152_ell_logic(intChoiceCardNo))
        PCI_8154.B_8154_db52_set_ORG_logic(intChoiceCardNo, DB8152Operate54a.DB8152_org_logic(intChoiceCardNo))
        PCI_8154.B_8154_db52_set_ALM_logic(intChoiceCardNo, DB8152Operate54a.DB8152_alm_logic(intChoiceCardNo))
        PCI_8154.B_8154_db52_set_INP_logic(intChoiceCardNo, DB8152Operate54a.DB8152_inp_logic(intChoiceCardNo))
        PCI_8154.B_8154_db52_set_EZ_logic(intChoiceCardNo, DB8152Operate54a.DB8152_ez_logic(intChoiceCardNo))
        PCI_8154.B_8154_db52_set_ERC_logic(intChoiceCardNo, DB8152Operate54a.DB8152_erc_logic(intChoiceCardNo))

        ' Master input mode, then slave input mode, are sent before the slave output mode,
        ' although the slave output mode was stored into its array first.
        PCI_8154.B_8154_db52_set_master_pls_iptmode(intChoiceCardNo, DB8152Operate54a.DB8152_Master_Iptmode(intChoiceCardNo))
        PCI_8154.B_8154_db52_set_slave_pls_iptmode(intChoiceCardNo, DB8152Operate54a.DB8152_Slave_Iptmode(intChoiceCardNo))
        PCI_8154.B_8154_db52_set_slave_pls_outmode(intChoiceCardNo, DB8152Operate54a.DB8152_Slave_outmode(intChoiceCardNo))


    End Sub
End Class
