' Edits the eight comparators of the currently selected card (intChoiceCardNo), keeping their
' settings in the card-by-comparator arrays of DB8152Operate54a and sending them to the hardware
' through PCI_8154. Load and the Default button both end in DisplayData, which copies the arrays
' into the check boxes, text boxes, combo boxes and radio pairs; neither path calls the card. The
' Set button copies the controls back into the arrays and then programs each comparator. Access
' goes through the shared DefInstance, whose IsLoaded flag is set on Load and cleared on Close.
' Two ERC output handlers write a per-axis value in Operate54a and resend that axis's home
' configuration.
Option Strict Off
Option Explicit On
Friend Class DB8152CompTab54
	Inherits System.Windows.Forms.Form
	''' <summary>
	''' Load sets this to 1 only while its DisplayData call runs and sets it back to 0 afterwards.
	''' </summary>
	Dim para_flag As Integer 'Checkbox is checked by program itself .
	Dim load_jpg_flag As Integer
	
#Region "Upgrade Support "
	''' <summary>
	''' Shared instance behind DefInstance; the getter replaces it whenever it is Nothing or already
	''' disposed.
	''' </summary>
	Private Shared m_vb6FormDefInstance As DB8152CompTab54
	''' <summary>
	''' True only while the DefInstance getter is constructing a new form.
	''' </summary>
	Private Shared m_InitializingDefInstance As Boolean
	Private m_IsLoaded As Boolean = False
	
	''' <summary>
	''' Creates the form on first use and again after the previous one is disposed, so the getter
	''' never returns Nothing or a disposed form; the setter lets other code put its own instance in
	''' place.
	''' </summary>
	Public Shared Property DefInstance() As DB8152CompTab54
		Get
			If m_vb6FormDefInstance Is Nothing OrElse m_vb6FormDefInstance.IsDisposed Then
				m_InitializingDefInstance = True
				m_vb6FormDefInstance = New DB8152CompTab54()
				m_InitializingDefInstance = False
			End If
			DefInstance = m_vb6FormDefInstance
		End Get
		Set(ByVal Value As DB8152CompTab54)
			m_vb6FormDefInstance = Value
		End Set
	End Property
	
	''' <summary>
	''' Although this is a per-instance property, the handlers in this class read and write it
	''' through DefInstance rather than through Me.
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
	''' IsLoaded is cleared after Close so that the ERC handlers, which test it on the default
	''' instance, stop resending home configuration.
	''' </summary>
	Private Sub Close_Renamed_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Close_Renamed.Click
		
		Me.Close()
		Me.DefInstance.IsLoaded = False
		
	End Sub
	
	''' <summary>
	''' IsLoaded is set before DisplayData runs, so the ERC handlers' guard already passes while the
	''' controls are being filled.
	''' </summary>
	Private Sub DB8152CompTab54_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Load
		
		Me.DefInstance.IsLoaded = True
		para_flag = 1
		
		DisplayData()
		para_flag = 0
		
	End Sub
	
	
	''' <summary>
	''' Only the button that becomes checked acts. It stores 1 for the selected axis
	''' (intChoiceAxisNo, not the card) and resends that axis's whole home configuration, taking
	''' Home_mode, org_logic, ez_logic and ez_count from the values already held in Operate54a.
	''' </summary>
	Private Sub grp_ERC_output_1_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)
		If Not Me.DefInstance.IsLoaded Then Exit Sub
		' sender is late-bound under Option Strict Off, so Checked is resolved at run time on
		' whichever control raised the event.
		If sender.Checked Then
			Operate54a.ERC_Out(intChoiceAxisNo) = 1
			Call PCI_8154.B_8154_set_home_config(intChoiceAxisNo, Operate54a.Home_mode(intChoiceAxisNo), Operate54a.org_logic(intChoiceAxisNo), Operate54a.ez_logic(intChoiceAxisNo), Operate54a.ez_count(intChoiceAxisNo), Operate54a.ERC_Out(intChoiceAxisNo))
		End If
	End Sub
	''' <summary>
	''' Counterpart of the handler above for value 0. Because both handlers act only on the button
	''' being checked, switching between the two buttons sends one home configuration, not two.
	''' </summary>
	Private Sub grp_ERC_output_0_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)
		If Not Me.DefInstance.IsLoaded Then Exit Sub
		If sender.Checked Then
			Operate54a.ERC_Out(intChoiceAxisNo) = 0
			Call PCI_8154.B_8154_set_home_config(intChoiceAxisNo, Operate54a.Home_mode(intChoiceAxisNo), Operate54a.org_logic(intChoiceAxisNo), Operate54a.ez_logic(intChoiceAxisNo), Operate54a.ez_count(intChoiceAxisNo), Operate54a.ERC_Out(intChoiceAxisNo))
		End If
	End Sub
	
	Private Sub DB8152CompTab54_Closed(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Closed
	End Sub
	
	''' <summary>
	''' Resets the current card's comparator arrays to fixed defaults and shows them. Nothing is
	''' sent to the card until Set is pressed.
	''' </summary>
	Private Sub Btn_Default_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Btn_Default.Click
		Dim i As Integer
		
		' Entry i holds the default A data and B data of comparator i. For comparator 0 that is A
		' = 43 in mode 1 and B = 60 in mode 2; for comparator 7 it is A = 345 and B = 355.
		Dim default_getdata() As Integer = {43, 88, 133, 178, 223, 268, 313, 345}
		Dim default_setdata() As Integer = {60, 105, 150, 195, 240, 285, 330, 355}
		
		' All eight comparators end disabled with logic 0. A following Set would therefore only
		' switch both registers of each comparator to mode 0 and would send none of these values.
		For i = 0 To 7
			DB8152Operate54a.DB8152_cmp_enable(intChoiceCardNo, i) = 0
			DB8152Operate54a.DB8152_cmp_logic(intChoiceCardNo, i) = 0
			DB8152Operate54a.DB8152_rcmpa(intChoiceCardNo, i) = default_getdata(i)
			DB8152Operate54a.DB8152_rcmpamode(intChoiceCardNo, i) = 1
			DB8152Operate54a.DB8152_rcmpb(intChoiceCardNo, i) = default_setdata(i)
			DB8152Operate54a.DB8152_rcmpbmode(intChoiceCardNo, i) = 2
		Next 
		
		DisplayData()
	End Sub
	
	''' <summary>
	''' Copies row intChoiceCardNo of each array into the controls for comparators 0 to 7. It only
	''' reads the arrays and never calls the card.
	''' </summary>
	Private Sub DisplayData()
		
		' An enable value shows as checked only when it is exactly 1; 0 and any other value show
		' as unchecked.
		If DB8152Operate54a.DB8152_cmp_enable(intChoiceCardNo, 0) = 1 Then
			
			chk_cmp0.CheckState = System.Windows.Forms.CheckState.Checked
		Else
			chk_cmp0.CheckState = System.Windows.Forms.CheckState.Unchecked
		End If
		
		If DB8152Operate54a.DB8152_cmp_enable(intChoiceCardNo, 1) = 1 Then
			chk_cmp1.CheckState = System.Windows.Forms.CheckState.Checked
		Else
			chk_cmp1.CheckState = System.Windows.Forms.CheckState.Unchecked
		End If
		
		If DB8152Operate54a.DB8152_cmp_enable(intChoiceCardNo, 2) = 1 Then
			chk_cmp2.CheckState = System.Windows.Forms.CheckState.Checked
		Else
			chk_cmp2.CheckState = System.Windows.Forms.CheckState.Unchecked
		End If
		
		
		If DB8152Operate54a.DB8152_cmp_enable(intChoiceCardNo, 3) = 1 Then
			chk_cmp3.CheckState = System.Windows.Forms.CheckState.Checked
		Else
			chk_cmp3.CheckState = System.Windows.Forms.CheckState.Unchecked
		End If
		
		If DB8152Operate54a.DB8152_cmp_enable(intChoiceCardNo, 4) = 1 Then
			chk_cmp4.CheckState = System.Windows.Forms.CheckState.Checked
		Else
			chk_cmp4.CheckState = System.Windows.Forms.CheckState.Unchecked
		End If
		
		
		If DB8152Operate54a.DB8152_cmp_enable(intChoiceCardNo, 5) = 1 Then
			chk_cmp5.CheckState = System.Windows.Forms.CheckState.Checked
		Else
			chk_cmp5.CheckState = System.Windows.Forms.CheckState.Unchecked
		End If
		
		
		If DB8152Operate54a.DB8152_cmp_enable(intChoiceCardNo, 6) = 1 Then
			chk_cmp6.CheckState = System.Windows.Forms.CheckState.Checked
		Else
			chk_cmp6.CheckState = System.Windows.Forms.CheckState.Unchecked
		End If
		
		If DB8152Operate54a.DB8152_cmp_enable(intChoiceCardNo, 7) = 1 Then
			chk_cmp7.CheckState = System.Windows.Forms.CheckState.Checked
		Else
			chk_cmp7.CheckState = System.Windows.Forms.CheckState.Unchecked
		End If
		
		' CStr shows each stored value as text, and the Set handler later converts this text back.
		rcmpa0.Text = CStr(DB8152Operate54a.DB8152_rcmpa(intChoiceCardNo, 0))
		rcmpa1.Text = CStr(DB8152Operate54a.DB8152_rcmpa(intChoiceCardNo, 1))
		rcmpa2.Text = CStr(DB8152Operate54a.DB8152_rcmpa(intChoiceCardNo, 2))
		rcmpa3.Text = CStr(DB8152Operate54a.DB8152_rcmpa(intChoiceCardNo, 3))
		rcmpa4.Text = CStr(DB8152Operate54a.DB8152_rcmpa(intChoiceCardNo, 4))
		rcmpa5.Text = CStr(DB8152Operate54a.DB8152_rcmpa(intChoiceCardNo, 5))
		rcmpa6.Text = CStr(DB8152Operate54a.DB8152_rcmpa(intChoiceCardNo, 6))
		rcmpa7.Text = CStr(DB8152Operate54a.DB8152_rcmpa(intChoiceCardNo, 7))
		
		' Stored modes are used directly as combo indices, so each must be -1 or a valid item
		' index of its box, or the assignment throws. The array keeps the UI numbering: index 2 is
		' turned into 3 only when sent to the card.
		cbo_rcmpa0.SelectedIndex = DB8152Operate54a.DB8152_rcmpamode(intChoiceCardNo, 0)
		cbo_rcmpa1.SelectedIndex = DB8152Operate54a.DB8152_rcmpamode(intChoiceCardNo, 1)
		cbo_rcmpa2.SelectedIndex = DB8152Operate54a.DB8152_rcmpamode(intChoiceCardNo, 2)
		cbo_rcmpa3.SelectedIndex = DB8152Operate54a.DB8152_rcmpamode(intChoiceCardNo, 3)
		cbo_rcmpa4.SelectedIndex = DB8152Operate54a.DB8152_rcmpamode(intChoiceCardNo, 4)
		cbo_rcmpa5.SelectedIndex = DB8152Operate54a.DB8152_rcmpamode(intChoiceCardNo, 5)
		cbo_rcmpa6.SelectedIndex = DB8152Operate54a.DB8152_rcmpamode(intChoiceCardNo, 6)
		cbo_rcmpa7.SelectedIndex = DB8152Operate54a.DB8152_rcmpamode(intChoiceCardNo, 7)
		
		rcmpb0.Text = CStr(DB8152Operate54a.DB8152_rcmpb(intChoiceCardNo, 0))
		rcmpb1.Text = CStr(DB8152Operate54a.DB8152_rcmpb(intChoiceCardNo, 1))
		rcmpb2.Text = CStr(DB8152Operate54a.DB8152_rcmpb(intChoiceCardNo, 2))
		rcmpb3.Text = CStr(DB8152Operate54a.DB8152_rcmpb(intChoiceCardNo, 3))
		rcmpb4.Text = CStr(DB8152Operate54a.DB8152_rcmpb(intChoiceCardNo, 4))
		rcmpb5.Text = CStr(DB8152Operate54a.DB8152_rcmpb(intChoiceCardNo, 5))
		rcmpb6.Text = CStr(DB8152Operate54a.DB8152_rcmpb(intChoiceCardNo, 6))
		rcmpb7.Text = CStr(DB8152Operate54a.DB8152_rcmpb(intChoiceCardNo, 7))
		
		cbo_rcmpb0.SelectedIndex = DB8152Operate54a.DB8152_rcmpbmode(intChoiceCardNo, 0)
		cbo_rcmpb1.SelectedIndex = DB8152Operate54a.DB8152_rcmpbmode(intChoiceCardNo, 1)
		cbo_rcmpb2.SelectedIndex = DB8152Operate54a.DB8152_rcmpbmode(intChoiceCardNo, 2)
		cbo_rcmpb3.SelectedIndex = DB8152Operate54a.DB8152_rcmpbmode(intChoiceCardNo, 3)
		cbo_rcmpb4.SelectedIndex = DB8152Operate54a.DB8152_rcmpbmode(intChoiceCardNo, 4)
		cbo_rcmpb5.SelectedIndex = DB8152Operate54a.DB8152_rcmpbmode(intChoiceCardNo, 5)
		cbo_rcmpb6.SelectedIndex = DB8152Operate54a.DB8152_rcmpbmode(intChoiceCardNo, 6)
		cbo_rcmpb7.SelectedIndex = DB8152Operate54a.DB8152_rcmpbmode(intChoiceCardNo, 7)
		
		' The integer logic value converts to Boolean implicitly, so any nonzero value checks
		' logic_1, and Not CBool checks logic_0 otherwise, keeping exactly one button of each pair
		' checked. A stored 2 would show as logic 1 here, while the same 2 in the enable array
		' shows as unchecked.
		grp_cmp0_logic_1.Checked = DB8152Operate54a.DB8152_cmp_logic(intChoiceCardNo, 0)
		grp_cmp0_logic_0.Checked = Not CBool(DB8152Operate54a.DB8152_cmp_logic(intChoiceCardNo, 0))
		
		grp_cmp1_logic_1.Checked = DB8152Operate54a.DB8152_cmp_logic(intChoiceCardNo, 1)
		grp_cmp1_logic_0.Checked = Not CBool(DB8152Operate54a.DB8152_cmp_logic(intChoiceCardNo, 1))
		
		grp_cmp2_logic_1.Checked = DB8152Operate54a.DB8152_cmp_logic(intChoiceCardNo, 2)
		grp_cmp2_logic_0.Checked = Not CBool(DB8152Operate54a.DB8152_cmp_logic(intChoiceCardNo, 2))
		
		grp_cmp3_logic_1.Checked = DB8152Operate54a.DB8152_cmp_logic(intChoiceCardNo, 3)
		grp_cmp3_logic_0.Checked = Not CBool(DB8152Operate54a.DB8152_cmp_logic(intChoiceCardNo, 3))
		
		grp_cmp4_logic_1.Checked = DB8152Operate54a.DB8152_cmp_logic(intChoiceCardNo, 4)
		grp_cmp4_logic_0.Checked = Not CBool(DB8152Operate54a.DB8152_cmp_logic(intChoiceCardNo, 4))
		
		grp_cmp5_logic_1.Checked = DB8152Operate54a.DB8152_cmp_logic(intChoiceCardNo, 5)
		grp_cmp5_logic_0.Checked = Not CBool(DB8152Operate54a.DB8152_cmp_logic(intChoiceCardNo, 5))
		
		grp_cmp6_logic_1.Checked = DB8152Operate54a.DB8152_cmp_logic(intChoiceCardNo, 6)
		grp_cmp6_logic_0.Checked = Not CBool(DB8152Operate54a.DB8152_cmp_logic(intChoiceCardNo, 6))
		
		grp_cmp7_logic_1.Checked = DB8152Operate54a.DB8152_cmp_logic(intChoiceCardNo, 7)
		grp_cmp7_logic_0.Checked = Not CBool(DB8152Operate54a.DB8152_cmp_logic(intChoiceCardNo, 7))
		
		
	End Sub
	
	''' <summary>
	''' Handles Btn_Set in three steps: it validates the text, copies every control back into the
	''' current card's arrays, then programs all eight comparators. Validation runs first, so a
	''' rejected entry leaves both the arrays and the card as they were.
	''' </summary>
	Private Sub Btn_Save_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Btn_Set.Click
		' All sixteen data boxes must pass IsNumeric. One failing box rejects the whole set, and
		' the message does not name the box.
		If Not (IsNumeric(rcmpa0.Text) AndAlso IsNumeric(rcmpa1.Text) AndAlso IsNumeric(rcmpa2.Text) AndAlso IsNumeric(rcmpa3.Text) AndAlso _
		        IsNumeric(rcmpa4.Text) AndAlso IsNumeric(rcmpa5.Text) AndAlso IsNumeric(rcmpa6.Text) AndAlso IsNumeric(rcmpa7.Text) AndAlso _
		        IsNumeric(rcmpb0.Text) AndAlso IsNumeric(rcmpb1.Text) AndAlso IsNumeric(rcmpb2.Text) AndAlso IsNumeric(rcmpb3.Text) AndAlso _
		        IsNumeric(rcmpb4.Text) AndAlso IsNumeric(rcmpb5.Text) AndAlso IsNumeric(rcmpb6.Text) AndAlso IsNumeric(rcmpb7.Text)) Then
			MsgBox("Compare values must be numeric.")
			Exit Sub
		End If
		' A checked box stores 1; unchecked and the indeterminate state both store 0.
		If chk_cmp0.CheckState = System.Windows.Forms.CheckState.Checked Then
			DB8152Operate54a.DB8152_cmp_enable(intChoiceCardNo, 0) = 1
		Else
			DB8152Operate54a.DB8152_cmp_enable(intChoiceCardNo, 0) = 0
		End If
		
		If chk_cmp1.CheckState = System.Windows.Forms.CheckState.Checked Then
			DB8152Operate54a.DB8152_cmp_enable(intChoiceCardNo, 1) = 1
		Else
			DB8152Operate54a.DB8152_cmp_enable(intChoiceCardNo, 1) = 0
		End If
		
		If chk_cmp2.CheckState = System.Windows.Forms.CheckState.Checked Then
			DB8152Operate54a.DB8152_cmp_enable(intChoiceCardNo, 2) = 1
		Else
			DB8152Operate54a.DB8152_cmp_enable(intChoiceCardNo, 2) = 0
		End If
		
		
		If chk_cmp3.CheckState = System.Windows.Forms.CheckState.Checked Then
			DB8152Operate54a.DB8152_cmp_enable(intChoiceCardNo, 3) = 1
		Else
			DB8152Operate54a.DB8152_cmp_enable(intChoiceCardNo, 3) = 0
		End If
		
		If chk_cmp4.CheckState = System.Windows.Forms.CheckState.Checked Then
			DB8152Operate54a.DB8152_cmp_enable(intChoiceCardNo, 4) = 1
		Else
			DB8152Operate54a.DB8152_cmp_enable(intChoiceCardNo, 4) = 0
		End If
		
		If chk_cmp5.CheckState = System.Windows.Forms.CheckState.Checked Then
			DB8152Operate54a.DB8152_cmp_enable(intChoiceCardNo, 5) = 1
		Else
			DB8152Operate54a.DB8152_cmp_enable(intChoiceCardNo, 5) = 0
		End If
		
		If chk_cmp6.CheckState = System.Windows.Forms.CheckState.Checked Then
			DB8152Operate54a.DB8152_cmp_enable(intChoiceCardNo, 6) = 1
		Else
			DB8152Operate54a.DB8152_cmp_enable(intChoiceCardNo, 6) = 0
		End If
		
		If chk_cmp7.CheckState = System.Windows.Forms.CheckState.Checked Then
			DB8152Operate54a.DB8152_cmp_enable(intChoiceCardNo, 7) = 1
		Else
			DB8152Operate54a.DB8152_cmp_enable(intChoiceCardNo, 7) = 0
		End If
		
		
		
		' The text is converted implicitly under Option Strict Off. Non-numeric text is turned
		' away at the top of this handler, before the enable flags above are changed or anything
		' is sent to the card.
		DB8152Operate54a.DB8152_rcmpa(intChoiceCardNo, 0) = rcmpa0.Text
		DB8152Operate54a.DB8152_rcmpa(intChoiceCardNo, 1) = rcmpa1.Text
		DB8152Operate54a.DB8152_rcmpa(intChoiceCardNo, 2) = rcmpa2.Text
		DB8152Operate54a.DB8152_rcmpa(intChoiceCardNo, 3) = rcmpa3.Text
		DB8152Operate54a.DB8152_rcmpa(intChoiceCardNo, 4) = rcmpa4.Text
		DB8152Operate54a.DB8152_rcmpa(intChoiceCardNo, 5) = rcmpa5.Text
		DB8152Operate54a.DB8152_rcmpa(intChoiceCardNo, 6) = rcmpa6.Text
		DB8152Operate54a.DB8152_rcmpa(intChoiceCardNo, 7) = rcmpa7.Text
		
		' SelectedIndex is -1 when a box has no selection. That -1 is stored here and, because it
		' is not 2, passes unchanged to set_comparator_mode below.
		DB8152Operate54a.DB8152_rcmpamode(intChoiceCardNo, 0) = cbo_rcmpa0.SelectedIndex
		DB8152Operate54a.DB8152_rcmpamode(intChoiceCardNo, 1) = cbo_rcmpa1.SelectedIndex
		DB8152Operate54a.DB8152_rcmpamode(intChoiceCardNo, 2) = cbo_rcmpa2.SelectedIndex
		DB8152Operate54a.DB8152_rcmpamode(intChoiceCardNo, 3) = cbo_rcmpa3.SelectedIndex
		DB8152Operate54a.DB8152_rcmpamode(intChoiceCardNo, 4) = cbo_rcmpa4.SelectedIndex
		DB8152Operate54a.DB8152_rcmpamode(intChoiceCardNo, 5) = cbo_rcmpa5.SelectedIndex
		DB8152Operate54a.DB8152_rcmpamode(intChoiceCardNo, 6) = cbo_rcmpa6.SelectedIndex
		DB8152Operate54a.DB8152_rcmpamode(intChoiceCardNo, 7) = cbo_rcmpa7.SelectedIndex
		
		
		DB8152Operate54a.DB8152_rcmpb(intChoiceCardNo, 0) = rcmpb0.Text
		DB8152Operate54a.DB8152_rcmpb(intChoiceCardNo, 1) = rcmpb1.Text
		DB8152Operate54a.DB8152_rcmpb(intChoiceCardNo, 2) = rcmpb2.Text
		DB8152Operate54a.DB8152_rcmpb(intChoiceCardNo, 3) = rcmpb3.Text
		DB8152Operate54a.DB8152_rcmpb(intChoiceCardNo, 4) = rcmpb4.Text
		DB8152Operate54a.DB8152_rcmpb(intChoiceCardNo, 5) = rcmpb5.Text
		DB8152Operate54a.DB8152_rcmpb(intChoiceCardNo, 6) = rcmpb6.Text
		DB8152Operate54a.DB8152_rcmpb(intChoiceCardNo, 7) = rcmpb7.Text
		
		DB8152Operate54a.DB8152_rcmpbmode(intChoiceCardNo, 0) = cbo_rcmpb0.SelectedIndex
		DB8152Operate54a.DB8152_rcmpbmode(intChoiceCardNo, 1) = cbo_rcmpb1.SelectedIndex
		DB8152Operate54a.DB8152_rcmpbmode(intChoiceCardNo, 2) = cbo_rcmpb2.SelectedIndex
		DB8152Operate54a.DB8152_rcmpbmode(intChoiceCardNo, 3) = cbo_rcmpb3.SelectedIndex
		DB8152Operate54a.DB8152_rcmpbmode(intChoiceCardNo, 4) = cbo_rcmpb4.SelectedIndex
		DB8152Operate54a.DB8152_rcmpbmode(intChoiceCardNo, 5) = cbo_rcmpb5.SelectedIndex
		DB8152Operate54a.DB8152_rcmpbmode(intChoiceCardNo, 6) = cbo_rcmpb6.SelectedIndex
		DB8152Operate54a.DB8152_rcmpbmode(intChoiceCardNo, 7) = cbo_rcmpb7.SelectedIndex
		
		'Set logic
		If grp_cmp0_logic_1.Checked Then
			' Only logic_1 is read for each comparator, so the stored logic is 0 or 1 whatever the
			' state of logic_0.
			DB8152Operate54a.DB8152_cmp_logic(intChoiceCardNo, 0) = 1
		Else
			DB8152Operate54a.DB8152_cmp_logic(intChoiceCardNo, 0) = 0
		End If
		
		If grp_cmp1_logic_1.Checked Then
			DB8152Operate54a.DB8152_cmp_logic(intChoiceCardNo, 1) = 1
		Else
			DB8152Operate54a.DB8152_cmp_logic(intChoiceCardNo, 1) = 0
		End If
		
		If grp_cmp2_logic_1.Checked Then
			DB8152Operate54a.DB8152_cmp_logic(intChoiceCardNo, 2) = 1
		Else
			DB8152Operate54a.DB8152_cmp_logic(intChoiceCardNo, 2) = 0
		End If
		
		
		If grp_cmp3_logic_1.Checked Then
			DB8152Operate54a.DB8152_cmp_logic(intChoiceCardNo, 3) = 1
		Else
			DB8152Operate54a.DB8152_cmp_logic(intChoiceCardNo, 3) = 0
		End If
		
		If grp_cmp4_logic_1.Checked Then
			DB8152Operate54a.DB8152_cmp_logic(intChoiceCardNo, 4) = 1
		Else
			DB8152Operate54a.DB8152_cmp_logic(intChoiceCardNo, 4) = 0
		End If
		
		If grp_cmp5_logic_1.Checked Then
			DB8152Operate54a.DB8152_cmp_logic(intChoiceCardNo, 5) = 1
		Else
			DB8152Operate54a.DB8152_cmp_logic(intChoiceCardNo, 5) = 0
		End If
		If grp_cmp6_logic_1.Checked Then
			DB8152Operate54a.DB8152_cmp_logic(intChoiceCardNo, 6) = 1
		Else
			DB8152Operate54a.DB8152_cmp_logic(intChoiceCardNo, 6) = 0
		End If
		If grp_cmp7_logic_1.Checked Then
			DB8152Operate54a.DB8152_cmp_logic(intChoiceCardNo, 7) = 1
		Else
			DB8152Operate54a.DB8152_cmp_logic(intChoiceCardNo, 7) = 0
		End If
		
		Dim i As Integer
		
		' Sends the arrays to the card one comparator at a time. In the data and mode calls, the
		' third argument is 0 for the A values and 1 for the B values.
		For i = 0 To 7
			
			' Enabled comparators get their data, mode and logic. A disabled one is only set to
			' mode 0 (Turn OFF) for both registers; its values are still kept in the arrays above.
			If DB8152Operate54a.DB8152_cmp_enable(intChoiceCardNo, i) = 1 Then
				' For an enabled comparator, each register gets its data before its mode, and the
				' output logic call comes last.
				Call PCI_8154.B_8154_db52_set_comparator_data(intChoiceCardNo, i, 0, DB8152Operate54a.DB8152_rcmpa(intChoiceCardNo, i))
				' UI index 2 is sent as mode 3, while 0, 1 and any other stored value pass through
				' unchanged. The default B mode of 2, for example, reaches the card as 3.
				If DB8152Operate54a.DB8152_rcmpamode(intChoiceCardNo, i) = 2 Then 'RCMP>=RCUN; setting mode : 3
					Call PCI_8154.B_8154_db52_set_comparator_mode(intChoiceCardNo, i, 0, 3)
				Else
					Call PCI_8154.B_8154_db52_set_comparator_mode(intChoiceCardNo, i, 0, DB8152Operate54a.DB8152_rcmpamode(intChoiceCardNo, i))
				End If
				
				' Register B follows the same data-then-mode order and the same 2-to-3 translation
				' as register A.
				Call PCI_8154.B_8154_db52_set_comparator_data(intChoiceCardNo, i, 1, DB8152Operate54a.DB8152_rcmpb(intChoiceCardNo, i))
				If DB8152Operate54a.DB8152_rcmpbmode(intChoiceCardNo, i) = 2 Then 'RCMP>=RCUN; setting mode : 3
					Call PCI_8154.B_8154_db52_set_comparator_mode(intChoiceCardNo, i, 1, 3)
				Else
					Call PCI_8154.B_8154_db52_set_comparator_mode(intChoiceCardNo, i, 1, DB8152Operate54a.DB8152_rcmpbmode(intChoiceCardNo, i))
				End If
				'Set logic
				Call PCI_8154.B_8154_db52_set_comparator_do(intChoiceCardNo, i, DB8152Operate54a.DB8152_cmp_logic(intChoiceCardNo, i))
			Else
				' A disabled comparator gets no data or logic call; only the modes of both its
				' registers are set to 0.
				Call PCI_8154.B_8154_db52_set_comparator_mode(intChoiceCardNo, i, 0, 0)
				Call PCI_8154.B_8154_db52_set_comparator_mode(intChoiceCardNo, i, 1, 0)
			End If
		Next 
		
	End Sub
End Class
