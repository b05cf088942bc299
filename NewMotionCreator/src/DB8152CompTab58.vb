' Edits eight comparator channels, numbered 0 to 7, for the card chosen by intChoiceCardNo. Their
' settings live in the shared DB8152Operate58a arrays and reach the card through PCI_8158 calls.
' On load, DisplayData copies those arrays into the checkboxes, text boxes, combo boxes and radio
' pairs. The Default button rewrites the arrays with fixed values and redisplays them without
' contacting the card. The Set button checks the sixteen value boxes, writes every control back
' into the arrays and then programs each channel on the card. A shared default instance and an
' IsLoaded flag record whether the form is open.
Option Strict Off
Option Explicit On
Imports VB = Microsoft.VisualBasic
Friend Class DB8152CompTab58
    Inherits System.Windows.Forms.Form
    ''' <summary>
    ''' Set to 1 only for the DisplayData call made from Load, and back to 0 once that call returns.
    ''' </summary>
    Private para_flag As Integer
    Private load_jpg_flag As Integer

#Region "Upgrade Support "
    ''' <summary>
    ''' Shared backing field for DefInstance, so every caller that goes through DefInstance reaches
    ''' the same form object until it is disposed or replaced.
    ''' </summary>
    Private Shared m_vb6FormDefInstance As DB8152CompTab58
    ''' <summary>
    ''' True only while the DefInstance getter is running the constructor, and False before and
    ''' after that call.
    ''' </summary>
    Private Shared m_InitializingDefInstance As Boolean
    Private m_IsLoaded As Boolean = False

    ''' <summary>
    ''' Creates the instance lazily. The getter builds a new form when the cached one is Nothing or
    ''' already disposed, so any access after disposal returns a fresh instance whose IsLoaded is
    ''' still False. The setter swaps in any instance, including Nothing, with no checks.
    ''' </summary>
    Public Shared Property DefInstance() As DB8152CompTab58
        Get
            If m_vb6FormDefInstance Is Nothing OrElse m_vb6FormDefInstance.IsDisposed Then
                m_InitializingDefInstance = True
                m_vb6FormDefInstance = New DB8152CompTab58()
                m_InitializingDefInstance = False
            End If
            DefInstance = m_vb6FormDefInstance
        End Get
        Set(ByVal Value As DB8152CompTab58)
            m_vb6FormDefInstance = Value
        End Set
    End Property

    ''' <summary>
    ''' Set only through DefInstance in the code shown: Load sets it True and the Close button sets
    ''' it False.
    ''' </summary>
    Public Property IsLoaded() As Boolean
        Get
            Return m_IsLoaded
        End Get
        Set(ByVal Value As Boolean)
            m_IsLoaded = Value
        End Set
    End Property
#End Region

    ''' <summary>
    ''' Close runs before the flag is cleared. Clearing goes through DefInstance, so if Close has
    ''' already disposed this form, the getter builds a new instance and the False is written to
    ''' that new object.
    ''' </summary>
    Private Sub Close_Renamed_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Close_Renamed.Click
        Me.Close()
        DefInstance.IsLoaded = False

    End Sub

    ''' <summary>
    ''' The load sequence is: mark the form loaded, then fill every control from the arrays for the
    ''' current card. Nothing is sent to the card during load.
    ''' </summary>
    Private Sub DB8152CompTab58_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Load
        ' IsLoaded stays True from load until Close. The ERC handlers below act only while
        ' it is True.
        DefInstance.IsLoaded = True
        ' para_flag reads 1 for exactly as long as DisplayData is filling the controls during
        ' load.
        para_flag = 1
        Call DisplayData()
        para_flag = 0

    End Sub

    ''' <summary>
    ''' Acts only when this radio becomes checked, not when it is unchecked. It stores ERC_Out 1 for
    ''' the axis intChoiceAxisNo, not the card, and then resends the whole home configuration for
    ''' that axis. The other four values come unchanged from the Operate58a arrays.
    ''' </summary>
    Private Sub grp_ERC_output_1_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)
        If DefInstance.IsLoaded = False Then Exit Sub
        If sender.Checked Then
            Operate58a.ERC_Out(intChoiceAxisNo) = 1
            PCI_8158.B_8158_set_home_config(intChoiceAxisNo, Operate58a.Home_mode(intChoiceAxisNo), Operate58a.org_logic(intChoiceAxisNo), Operate58a.ez_logic(intChoiceAxisNo), Operate58a.ez_count(intChoiceAxisNo), Operate58a.ERC_Out(intChoiceAxisNo))
        End If

    End Sub

    ''' <summary>
    ''' Mirror of the handler above. When this radio becomes checked, it stores ERC_Out 0 for axis
    ''' intChoiceAxisNo and resends the full home configuration with the other stored values.
    ''' </summary>
    Private Sub grp_ERC_output_0_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)
        If DefInstance.IsLoaded = False Then Exit Sub
        If sender.Checked Then
            Operate58a.ERC_Out(intChoiceAxisNo) = 0
            PCI_8158.B_8158_set_home_config(intChoiceAxisNo, Operate58a.Home_mode(intChoiceAxisNo), Operate58a.org_logic(intChoiceAxisNo), Operate58a.ez_logic(intChoiceAxisNo), Operate58a.ez_count(intChoiceAxisNo), Operate58a.ERC_Out(intChoiceAxisNo))
        End If

    End Sub

    Private Sub DB8152CompTab58_Closed(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Closed

    End Sub
    ''' <summary>
    ''' Resets all eight channels for the current card in the arrays only. Each channel becomes
    ''' disabled, with logic 0, A mode 1 and B mode 2, and takes its compare values from the two
    ''' tables. The card is not touched until Set is pressed. For example, channel 0 gets A=43 and
    ''' B=60, and channel 7 gets A=345 and B=355.
    ''' </summary>
    Private Sub Btn_Default_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Btn_Default.Click
        Dim i As Integer
        ' Channel default tables, indexed 0 to 7. Each table must keep exactly eight entries,
        ' because the loop below reads index 7.
        Dim rcmpa_value() As Integer = {43, 88, 133, 178, 223, 268, 313, 345}
        Dim rcmpb_value() As Integer = {60, 105, 150, 195, 240, 285, 330, 355}

        For i = 0 To 7
            DB8152Operate58a.DB8152_cmp_enable(intChoiceCardNo, i) = 0
            DB8152Operate58a.DB8152_cmp_logic(intChoiceCardNo, i) = 0
            DB8152Operate58a.DB8152_rcmpa(intChoiceCardNo, i) = rcmpa_value(i)
            DB8152Operate58a.DB8152_rcmpamode(intChoiceCardNo, i) = 1 '0.Turn OFF 1.RCMP < RCUN 2.RCMP >= RCUN
            DB8152Operate58a.DB8152_rcmpb(intChoiceCardNo, i) = rcmpb_value(i)
            DB8152Operate58a.DB8152_rcmpbmode(intChoiceCardNo, i) = 2 '0.Turn OFF 1.RCMP < RCUN 2.RCMP >= RCUN
        Next

        Call DisplayData()

    End Sub
    ''' <summary>
    ''' Copies the stored state of the current card into the controls, channel by channel. A stored
    ''' mode is used directly as the combo's SelectedIndex. Any nonzero logic value selects the "1"
    ''' radio of that channel's pair.
    ''' </summary>
    Private Sub DisplayData()

        ' A checkbox is checked only when the stored enable value is exactly 1. A value of 0, or
        ' any other value, leaves it unchecked.
        If DB8152Operate58a.DB8152_cmp_enable(intChoiceCardNo, 0) = 1 Then
            Me.chk_cmp0.CheckState = System.Windows.Forms.CheckState.Checked
        Else
            Me.chk_cmp0.CheckState = System.Windows.Forms.CheckState.Unchecked
        End If

        If DB8152Operate58a.DB8152_cmp_enable(intChoiceCardNo, 1) = 1 Then
            Me.chk_cmp1.CheckState = System.Windows.Forms.CheckState.Checked
        Else
            Me.chk_cmp1.CheckState = System.Windows.Forms.CheckState.Unchecked
        End If

        If DB8152Operate58a.DB8152_cmp_enable(intChoiceCardNo, 2) = 1 Then
            Me.chk_cmp2.CheckState = System.Windows.Forms.CheckState.Checked
        Else
            Me.chk_cmp2.CheckState = System.Windows.Forms.CheckState.Unchecked
        End If

        If DB8152Operate58a.DB8152_cmp_enable(intChoiceCardNo, 3) = 1 Then
            Me.chk_cmp3.CheckState = System.Windows.Forms.CheckState.Checked
        Else
            Me.chk_cmp3.CheckState = System.Windows.Forms.CheckState.Unchecked
        End If

        If DB8152Operate58a.DB8152_cmp_enable(intChoiceCardNo, 4) = 1 Then
            Me.chk_cmp4.CheckState = System.Windows.Forms.CheckState.Checked
        Else
            Me.chk_cmp4.CheckState = System.Windows.Forms.CheckState.Unchecked
        End If

        If DB8152Operate58a.DB8152_cmp_enable(intChoiceCardNo, 5) = 1 Then
            Me.chk_cmp5.CheckState = System.Windows.Forms.CheckState.Checked
        Else
            Me.chk_cmp5.CheckState = System.Windows.Forms.CheckState.Unchecked
        End If

        If DB8152Operate58a.DB8152_cmp_enable(intChoiceCardNo, 6) = 1 Then
            Me.chk_cmp6.CheckState = System.Windows.Forms.CheckState.Checked
        Else
            Me.chk_cmp6.CheckState = System.Windows.Forms.CheckState.Unchecked
        End If

        If DB8152Operate58a.DB8152_cmp_enable(intChoiceCardNo, 7) = 1 Then
            Me.chk_cmp7.CheckState = System.Windows.Forms.CheckState.Checked
        Else
            Me.chk_cmp7.CheckState = System.Windows.Forms.CheckState.Unchecked
        End If

        ' Compare values are shown as plain integer text. Set later reads these same boxes back
        ' with CInt.
        Me.rcmpa0.Text = CStr(DB8152Operate58a.DB8152_rcmpa(intChoiceCardNo, 0))
        Me.rcmpa1.Text = CStr(DB8152Operate58a.DB8152_rcmpa(intChoiceCardNo, 1))
        Me.rcmpa2.Text = CStr(DB8152Operate58a.DB8152_rcmpa(intChoiceCardNo, 2))
        Me.rcmpa3.Text = CStr(DB8152Operate58a.DB8152_rcmpa(intChoiceCardNo, 3))
        Me.rcmpa4.Text = CStr(DB8152Operate58a.DB8152_rcmpa(intChoiceCardNo, 4))
        Me.rcmpa5.Text = CStr(DB8152Operate58a.DB8152_rcmpa(intChoiceCardNo, 5))
        Me.rcmpa6.Text = CStr(DB8152Operate58a.DB8152_rcmpa(intChoiceCardNo, 6))
        Me.rcmpa7.Text = CStr(DB8152Operate58a.DB8152_rcmpa(intChoiceCardNo, 7))

        ' Each mode number is also a combo index, so mode 2 selects the third item. A stored value
        ' outside the combo's item range makes WinForms throw ArgumentOutOfRangeException here.
        Me.cbo_rcmpa0.SelectedIndex = DB8152Operate58a.DB8152_rcmpamode(intChoiceCardNo, 0)
        Me.cbo_rcmpa1.SelectedIndex = DB8152Operate58a.DB8152_rcmpamode(intChoiceCardNo, 1)
        Me.cbo_rcmpa2.SelectedIndex = DB8152Operate58a.DB8152_rcmpamode(intChoiceCardNo, 2)
        Me.cbo_rcmpa3.SelectedIndex = DB8152Operate58a.DB8152_rcmpamode(intChoiceCardNo, 3)
        Me.cbo_rcmpa4.SelectedIndex = DB8152Operate58a.DB8152_rcmpamode(intChoiceCardNo, 4)
        Me.cbo_rcmpa5.SelectedIndex = DB8152Operate58a.DB8152_rcmpamode(intChoiceCardNo, 5)
        Me.cbo_rcmpa6.SelectedIndex = DB8152Operate58a.DB8152_rcmpamode(intChoiceCardNo, 6)
        Me.cbo_rcmpa7.SelectedIndex = DB8152Operate58a.DB8152_rcmpamode(intChoiceCardNo, 7)

        ' B values are filled the same way as the A values above, channel by channel.
        Me.rcmpb0.Text = CStr(DB8152Operate58a.DB8152_rcmpb(intChoiceCardNo, 0))
        Me.rcmpb1.Text = CStr(DB8152Operate58a.DB8152_rcmpb(intChoiceCardNo, 1))
        Me.rcmpb2.Text = CStr(DB8152Operate58a.DB8152_rcmpb(intChoiceCardNo, 2))
        Me.rcmpb3.Text = CStr(DB8152Operate58a.DB8152_rcmpb(intChoiceCardNo, 3))
        Me.rcmpb4.Text = CStr(DB8152Operate58a.DB8152_rcmpb(intChoiceCardNo, 4))
        Me.rcmpb5.Text = CStr(DB8152Operate58a.DB8152_rcmpb(intChoiceCardNo, 5))
        Me.rcmpb6.Text = CStr(DB8152Operate58a.DB8152_rcmpb(intChoiceCardNo, 6))
        Me.rcmpb7.Text = CStr(DB8152Operate58a.DB8152_rcmpb(intChoiceCardNo, 7))

        Me.cbo_rcmpb0.SelectedIndex = DB8152Operate58a.DB8152_rcmpbmode(intChoiceCardNo, 0)
        Me.cbo_rcmpb1.SelectedIndex = DB8152Operate58a.DB8152_rcmpbmode(intChoiceCardNo, 1)
        Me.cbo_rcmpb2.SelectedIndex = DB8152Operate58a.DB8152_rcmpbmode(intChoiceCardNo, 2)
        Me.cbo_rcmpb3.SelectedIndex = DB8152Operate58a.DB8152_rcmpbmode(intChoiceCardNo, 3)
        Me.cbo_rcmpb4.SelectedIndex = DB8152Operate58a.DB8152_rcmpbmode(intChoiceCardNo, 4)
        Me.cbo_rcmpb5.SelectedIndex = DB8152Operate58a.DB8152_rcmpbmode(intChoiceCardNo, 5)
        Me.cbo_rcmpb6.SelectedIndex = DB8152Operate58a.DB8152_rcmpbmode(intChoiceCardNo, 6)
        Me.cbo_rcmpb7.SelectedIndex = DB8152Operate58a.DB8152_rcmpbmode(intChoiceCardNo, 7)


        ' Both radios of each pair are set explicitly, so exactly one of them shows as checked
        ' whatever state the pair was in before.
        Me.grp_cmp0_logic_1.Checked = (DB8152Operate58a.DB8152_cmp_logic(intChoiceCardNo, 0) <> 0)
        Me.grp_cmp0_logic_0.Checked = Not (DB8152Operate58a.DB8152_cmp_logic(intChoiceCardNo, 0) <> 0)

        Me.grp_cmp1_logic_1.Checked = (DB8152Operate58a.DB8152_cmp_logic(intChoiceCardNo, 1) <> 0)
        Me.grp_cmp1_logic_0.Checked = Not (DB8152Operate58a.DB8152_cmp_logic(intChoiceCardNo, 1) <> 0)

        Me.grp_cmp2_logic_1.Checked = (DB8152Operate58a.DB8152_cmp_logic(intChoiceCardNo, 2) <> 0)
        Me.grp_cmp2_logic_0.Checked = Not (DB8152Operate58a.DB8152_cmp_logic(intChoiceCardNo, 2) <> 0)

        Me.grp_cmp3_logic_1.Checked = (DB8152Operate58a.DB8152_cmp_logic(intChoiceCardNo, 3) <> 0)
        Me.grp_cmp3_logic_0.Checked = Not (DB8152Operate58a.DB8152_cmp_logic(intChoiceCardNo, 3) <> 0)

        Me.grp_cmp4_logic_1.Checked = (DB8152Operate58a.DB8152_cmp_logic(intChoiceCardNo, 4) <> 0)
        Me.grp_cmp4_logic_0.Checked = Not (DB8152Operate58a.DB8152_cmp_logic(intChoiceCardNo, 4) <> 0)

        Me.grp_cmp5_logic_1.Checked = (DB8152Operate58a.DB8152_cmp_logic(intChoiceCardNo, 5) <> 0)
        Me.grp_cmp5_logic_0.Checked = Not (DB8152Operate58a.DB8152_cmp_logic(intChoiceCardNo, 5) <> 0)

        Me.grp_cmp6_logic_1.Checked = (DB8152Operate58a.DB8152_cmp_logic(intChoiceCardNo, 6) <> 0)
        Me.grp_cmp6_logic_0.Checked = Not (DB8152Operate58a.DB8152_cmp_logic(intChoiceCardNo, 6) <> 0)

        Me.grp_cmp7_logic_1.Checked = (DB8152Operate58a.DB8152_cmp_logic(intChoiceCardNo, 7) <> 0)
        Me.grp_cmp7_logic_0.Checked = Not (DB8152Operate58a.DB8152_cmp_logic(intChoiceCardNo, 7) <> 0)

    End Sub

    ''' <summary>
    ''' The order of work is validate, then store, then program. The enable flags, values, modes and
    ''' logic are written into the arrays before any card call, and the loop at the end reads only
    ''' from the arrays.
    ''' </summary>
    Private Sub Btn_Save_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Btn_Set.Click
        ' All sixteen boxes, A and B for each of the eight channels, must pass IsNumeric.
        ' Otherwise one message is shown and nothing is stored.
        If Not (IsNumeric(rcmpa0.Text) AndAlso IsNumeric(rcmpa1.Text) AndAlso IsNumeric(rcmpa2.Text) AndAlso IsNumeric(rcmpa3.Text) AndAlso _
                IsNumeric(rcmpa4.Text) AndAlso IsNumeric(rcmpa5.Text) AndAlso IsNumeric(rcmpa6.Text) AndAlso IsNumeric(rcmpa7.Text) AndAlso _
                IsNumeric(rcmpb0.Text) AndAlso IsNumeric(rcmpb1.Text) AndAlso IsNumeric(rcmpb2.Text) AndAlso IsNumeric(rcmpb3.Text) AndAlso _
                IsNumeric(rcmpb4.Text) AndAlso IsNumeric(rcmpb5.Text) AndAlso IsNumeric(rcmpb6.Text) AndAlso IsNumeric(rcmpb7.Text)) Then
            MsgBox("Compare values must be numeric.")
            Exit Sub
        End If
        ' Only the Checked state stores 1. Unchecked or Indeterminate stores 0.
        If Me.chk_cmp0.CheckState = System.Windows.Forms.CheckState.Checked Then
            DB8152Operate58a.DB8152_cmp_enable(intChoiceCardNo, 0) = 1
        Else
            DB8152Operate58a.DB8152_cmp_enable(intChoiceCardNo, 0) = 0
        End If

        If Me.chk_cmp1.CheckState = System.Windows.Forms.CheckState.Checked Then
            DB8152Operate58a.DB8152_cmp_enable(intChoiceCardNo, 1) = 1
        Else
            DB8152Operate58a.DB8152_cmp_enable(intChoiceCardNo, 1) = 0
        End If

        If Me.chk_cmp2.CheckState = System.Windows.Forms.CheckState.Checked Then
            DB8152Operate58a.DB8152_cmp_enable(intChoiceCardNo, 2) = 1
        Else
            DB8152Operate58a.DB8152_cmp_enable(intChoiceCardNo, 2) = 0
        End If

        If Me.chk_cmp3.CheckState = System.Windows.Forms.CheckState.Checked Then
            DB8152Operate58a.DB8152_cmp_enable(intChoiceCardNo, 3) = 1
        Else
            DB8152Operate58a.DB8152_cmp_enable(intChoiceCardNo, 3) = 0
        End If

        If Me.chk_cmp4.CheckState = System.Windows.Forms.CheckState.Checked Then
            DB8152Operate58a.DB8152_cmp_enable(intChoiceCardNo, 4) = 1
        Else
            DB8152Operate58a.DB8152_cmp_enable(intChoiceCardNo, 4) = 0
        End If

        If Me.chk_cmp5.CheckState = System.Windows.Forms.CheckState.Checked Then
            DB8152Operate58a.DB8152_cmp_enable(intChoiceCardNo, 5) = 1
        Else
            DB8152Operate58a.DB8152_cmp_enable(intChoiceCardNo, 5) = 0
        End If

        If Me.chk_cmp6.CheckState = System.Windows.Forms.CheckState.Checked Then
            DB8152Operate58a.DB8152_cmp_enable(intChoiceCardNo, 6) = 1
        Else
            DB8152Operate58a.DB8152_cmp_enable(intChoiceCardNo, 6) = 0
        End If

        If Me.chk_cmp7.CheckState = System.Windows.Forms.CheckState.Checked Then
            DB8152Operate58a.DB8152_cmp_enable(intChoiceCardNo, 7) = 1
        Else
            DB8152Operate58a.DB8152_cmp_enable(intChoiceCardNo, 7) = 0
        End If

        ' Empty or non-numeric text is turned away at the top of this handler, before the enable
        ' flags above are stored or anything is sent to the card. CInt rounds decimals, e.g.
        ' "12.5" becomes 12.
        DB8152Operate58a.DB8152_rcmpa(intChoiceCardNo, 0) = CInt(rcmpa0.Text)
        DB8152Operate58a.DB8152_rcmpa(intChoiceCardNo, 1) = CInt(rcmpa1.Text)
        DB8152Operate58a.DB8152_rcmpa(intChoiceCardNo, 2) = CInt(rcmpa2.Text)
        DB8152Operate58a.DB8152_rcmpa(intChoiceCardNo, 3) = CInt(rcmpa3.Text)
        DB8152Operate58a.DB8152_rcmpa(intChoiceCardNo, 4) = CInt(rcmpa4.Text)
        DB8152Operate58a.DB8152_rcmpa(intChoiceCardNo, 5) = CInt(rcmpa5.Text)
        DB8152Operate58a.DB8152_rcmpa(intChoiceCardNo, 6) = CInt(rcmpa6.Text)
        DB8152Operate58a.DB8152_rcmpa(intChoiceCardNo, 7) = CInt(rcmpa7.Text)

        ' The combo's SelectedIndex is stored as the mode number. When nothing is selected it is
        ' -1, and that -1 is stored and later sent as is.
        DB8152Operate58a.DB8152_rcmpamode(intChoiceCardNo, 0) = cbo_rcmpa0.SelectedIndex
        DB8152Operate58a.DB8152_rcmpamode(intChoiceCardNo, 1) = cbo_rcmpa1.SelectedIndex
        DB8152Operate58a.DB8152_rcmpamode(intChoiceCardNo, 2) = cbo_rcmpa2.SelectedIndex
        DB8152Operate58a.DB8152_rcmpamode(intChoiceCardNo, 3) = cbo_rcmpa3.SelectedIndex
        DB8152Operate58a.DB8152_rcmpamode(intChoiceCardNo, 4) = cbo_rcmpa4.SelectedIndex
        DB8152Operate58a.DB8152_rcmpamode(intChoiceCardNo, 5) = cbo_rcmpa5.SelectedIndex
        DB8152Operate58a.DB8152_rcmpamode(intChoiceCardNo, 6) = cbo_rcmpa6.SelectedIndex
        DB8152Operate58a.DB8152_rcmpamode(intChoiceCardNo, 7) = cbo_rcmpa7.SelectedIndex

        ' B values are stored the same way as the A values, one CInt per channel.
        DB8152Operate58a.DB8152_rcmpb(intChoiceCardNo, 0) = CInt(rcmpb0.Text)
        DB8152Operate58a.DB8152_rcmpb(intChoiceCardNo, 1) = CInt(rcmpb1.Text)
        DB8152Operate58a.DB8152_rcmpb(intChoiceCardNo, 2) = CInt(rcmpb2.Text)
        DB8152Operate58a.DB8152_rcmpb(intChoiceCardNo, 3) = CInt(rcmpb3.Text)
        DB8152Operate58a.DB8152_rcmpb(intChoiceCardNo, 4) = CInt(rcmpb4.Text)
        DB8152Operate58a.DB8152_rcmpb(intChoiceCardNo, 5) = CInt(rcmpb5.Text)
        DB8152Operate58a.DB8152_rcmpb(intChoiceCardNo, 6) = CInt(rcmpb6.Text)
        DB8152Operate58a.DB8152_rcmpb(intChoiceCardNo, 7) = CInt(rcmpb7.Text)

        DB8152Operate58a.DB8152_rcmpbmode(intChoiceCardNo, 0) = cbo_rcmpb0.SelectedIndex
        DB8152Operate58a.DB8152_rcmpbmode(intChoiceCardNo, 1) = cbo_rcmpb1.SelectedIndex
        DB8152Operate58a.DB8152_rcmpbmode(intChoiceCardNo, 2) = cbo_rcmpb2.SelectedIndex
        DB8152Operate58a.DB8152_rcmpbmode(intChoiceCardNo, 3) = cbo_rcmpb3.SelectedIndex
        DB8152Operate58a.DB8152_rcmpbmode(intChoiceCardNo, 4) = cbo_rcmpb4.SelectedIndex
        DB8152Operate58a.DB8152_rcmpbmode(intChoiceCardNo, 5) = cbo_rcmpb5.SelectedIndex
        DB8152Operate58a.DB8152_rcmpbmode(intChoiceCardNo, 6) = cbo_rcmpb6.SelectedIndex
        DB8152Operate58a.DB8152_rcmpbmode(intChoiceCardNo, 7) = cbo_rcmpb7.SelectedIndex

        ' Only the "1" radio of each pair is read. Logic is 1 when it is checked and 0 in every
        ' other case, including when neither radio is checked.
        If grp_cmp0_logic_1.Checked Then
            DB8152Operate58a.DB8152_cmp_logic(intChoiceCardNo, 0) = 1
        Else
            DB8152Operate58a.DB8152_cmp_logic(intChoiceCardNo, 0) = 0
        End If

        If grp_cmp1_logic_1.Checked Then
            DB8152Operate58a.DB8152_cmp_logic(intChoiceCardNo, 1) = 1
        Else
            DB8152Operate58a.DB8152_cmp_logic(intChoiceCardNo, 1) = 0
        End If

        If grp_cmp2_logic_1.Checked Then
            DB8152Operate58a.DB8152_cmp_logic(intChoiceCardNo, 2) = 1
        Else
            DB8152Operate58a.DB8152_cmp_logic(intChoiceCardNo, 2) = 0
        End If

        If grp_cmp3_logic_1.Checked Then
            DB8152Operate58a.DB8152_cmp_logic(intChoiceCardNo, 3) = 1
        Else
            DB8152Operate58a.DB8152_cmp_logic(intChoiceCardNo, 3) = 0
        End If

        If grp_cmp4_logic_1.Checked Then
            DB8152Operate58a.DB8152_cmp_logic(intChoiceCardNo, 4) = 1
        Else
            DB8152Operate58a.DB8152_cmp_logic(intChoiceCardNo, 4) = 0
        End If

        If grp_cmp5_logic_1.Checked Then
            DB8152Operate58a.DB8152_cmp_logic(intChoiceCardNo, 5) = 1
        Else
            DB8152Operate58a.DB8152_cmp_logic(intChoiceCardNo, 5) = 0
        End If

        If grp_cmp6_logic_1.Checked Then
            DB8152Operate58a.DB8152_cmp_logic(intChoiceCardNo, 6) = 1
        Else
            DB8152Operate58a.DB8152_cmp_logic(intChoiceCardNo, 6) = 0
        End If

        If grp_cmp7_logic_1.Checked Then
            DB8152Operate58a.DB8152_cmp_logic(intChoiceCardNo, 7) = 1
        Else
            DB8152Operate58a.DB8152_cmp_logic(intChoiceCardNo, 7) = 0
        End If

        ' Programs the card for every channel, working only from the values just stored in the
        ' arrays.
        Dim i As Integer
        For i = 0 To 7
            ' Enabled comparators get their data, mode and logic. A disabled one is only set to
            ' mode 0 (Turn OFF) for both A and B, so it stops comparing.
            If (DB8152Operate58a.DB8152_cmp_enable(intChoiceCardNo, i) = 1) Then

                ' Sends the A value with selector 0. The B value is sent below with selector 1.
                PCI_8158.B_8158_db52_set_comparator_data(intChoiceCardNo, i, 0, DB8152Operate58a.DB8152_rcmpa(intChoiceCardNo, i))
                ' Only stored mode 2 is changed before sending: it goes to the card as 3, while 0,
                ' 1 and other values pass through unchanged. For example, the default A mode 1 is
                ' sent as 1, and the default B mode 2 is sent as 3.
                If DB8152Operate58a.DB8152_rcmpamode(intChoiceCardNo, i) = 2 Then
                    PCI_8158.B_8158_db52_set_comparator_mode(intChoiceCardNo, i, 0, 3)
                Else
                    PCI_8158.B_8158_db52_set_comparator_mode(intChoiceCardNo, i, 0, DB8152Operate58a.DB8152_rcmpamode(intChoiceCardNo, i))
                End If

                ' Same sequence for B: send the value first, then the mode, applying the same
                ' change from 2 to 3.
                PCI_8158.B_8158_db52_set_comparator_data(intChoiceCardNo, i, 1, DB8152Operate58a.DB8152_rcmpb(intChoiceCardNo, i))
                If DB8152Operate58a.DB8152_rcmpbmode(intChoiceCardNo, i) = 2 Then
                    PCI_8158.B_8158_db52_set_comparator_mode(intChoiceCardNo, i, 1, 3)
                Else
                    PCI_8158.B_8158_db52_set_comparator_mode(intChoiceCardNo, i, 1, DB8152Operate58a.DB8152_rcmpbmode(intChoiceCardNo, i))
                End If

                ' Sends the logic value last, after both data and mode calls for this channel are
                ' done.
                PCI_8158.B_8158_db52_set_comparator_do(intChoiceCardNo, i, DB8152Operate58a.DB8152_cmp_logic(intChoiceCardNo, i))
            Else
                ' For a disabled channel, no data or logic call is made. The card keeps whatever
                ' compare values and logic it held before; only the modes change.
                PCI_8158.B_8158_db52_set_comparator_mode(intChoiceCardNo, i, 0, 0)
                PCI_8158.B_8158_db52_set_comparator_mode(intChoiceCardNo, i, 1, 0)
            End If
        Next

    End Sub
End Class
