' Provides a two-axis parameter form. DisplayData copies per-axis motion settings from the form's
' arrays into two mirrored panels, and the TextChanged and CheckedChanged handlers write edits
' back into the same arrays. Both panels share one set of arrays: the first panel uses index
' intChoiceAxisNo1 and the second uses intChoiceAxisNo2. Every handler returns early until
' DefInstance.IsLoaded is true, and the text handlers also return while para_flag is 1. So the
' arrays and the choice indices must be set before DisplayData runs or the form is marked loaded.
' Text that is not numeric is replaced by the stored value rather than accepted.
Option Strict Off
Option Explicit On

Imports System.Windows.Forms
Partial Friend Class twoaxisoperate54
	Inherits System.Windows.Forms.Form
	
	''' <summary>
	''' These per-axis settings are indexed by axis number only. Apart from the deceleration-time
	''' array, none is sized here, so each must be allocated before DisplayData or any handler
	''' indexes it.
	''' </summary>
	Dim SVON_logic() As Integer
	Dim Single_axis_move_profile() As Integer
	Dim Single_axis_move_repeat_mode() As Integer
	Dim Single_axis_move_position_abs1() As Double
	Dim Single_axis_move_position_abs2() As Double
	Dim Single_axis_move_position_rel() As Double
	Dim Single_axis_move_speed_min() As Double
	Dim Single_axis_move_speed_max() As Double
	Dim Single_axis_move_time_acc() As Double
	''' <summary>
	''' The deceleration-time array is sized at declaration, giving indices 0 to 128.
	''' </summary>
	Dim Single_axis_move_time_dec(128) As Double
	Dim Single_axis_move_s_vsacc() As Double
	Dim Single_axis_move_s_vsdec() As Double
	''' <summary>
	''' Stored at 1000 times the value shown in the Move_Delay boxes. For example, a stored 1500
	''' displays as " 1.5".
	''' </summary>
	Dim Single_axis_move_delay() As Double
	''' <summary>
	''' In the code shown, the card numbers are used only in captions, never as array indices.
	''' </summary>
	Dim intChoiceCardNo1 As  Integer
	Dim intChoiceAxisNo1 As Integer
	Dim intChoiceCardNo2 As Integer
	Dim intChoiceAxisNo2 As Integer
	''' <summary>
	''' When para_flag is 1, the text handlers return before reading their box, so text written
	''' while it is 1 is not copied into the arrays.
	''' </summary>
	Dim para_flag As Integer
	Dim bolInRWData As Boolean
	''' <summary>
	''' Both threads are constructed together with the form, but nothing here starts them.
	''' </summary>
	Dim Thread_0 As New System.Threading.Thread(AddressOf Thread_repeat_mode_0)
	Dim Thread_1 As New System.Threading.Thread(AddressOf Thread_repeat_mode_1)
	''' <summary>
	''' Backs DefInstance. m_InitializingDefInstance is true only while DefInstance is constructing
	''' a new form.
	''' </summary>
	Private Shared m_vb6FormDefInstance As twoaxisoperate54
	Private Shared m_InitializingDefInstance As Boolean
	Private m_IsLoaded As Boolean
	Public Shared Property DefInstance() As twoaxisoperate54
		Get
			' A new form is created on first access and again whenever the cached one has been
			' disposed, so callers never receive a disposed instance from this getter.
			If m_vb6FormDefInstance Is Nothing OrElse m_vb6FormDefInstance.IsDisposed Then
				m_InitializingDefInstance = True
				m_vb6FormDefInstance = New twoaxisoperate54()
				m_InitializingDefInstance = False
			End If
			DefInstance = m_vb6FormDefInstance
		End Get
		Set(ByVal Value As twoaxisoperate54)
			m_vb6FormDefInstance = Value
		End Set
	End Property
	''' <summary>
	''' Every handler in this form tests this flag on the shared default instance, not on the
	''' instance that raised the event.
	''' </summary>
	Public Property IsLoaded() As Boolean
		Get
			Return m_IsLoaded
		End Get
		Set(ByVal Value As Boolean)
			m_IsLoaded = Value
		End Set
	End Property

	Public WithEvents Button1 As System.Windows.Forms.Button
	Public WithEvents Button2 As System.Windows.Forms.Button
	Public WithEvents Frame9 As System.Windows.Forms.GroupBox
	Public WithEvents Frame2 As System.Windows.Forms.GroupBox
	Public WithEvents Label21 As System.Windows.Forms.Label
	Public WithEvents Label20 As System.Windows.Forms.Label
	Public WithEvents Frame8 As System.Windows.Forms.GroupBox
	Public WithEvents grp_SVON_logic_B_1 As System.Windows.Forms.RadioButton
	Public WithEvents grp_SVON_logic_B_0 As System.Windows.Forms.RadioButton
	Public WithEvents Label53 As System.Windows.Forms.Label
	Public WithEvents Move_Delay_2 As System.Windows.Forms.TextBox
	Public WithEvents S_Acceleration_2 As System.Windows.Forms.TextBox
	Public WithEvents S_Deceleration_2 As System.Windows.Forms.TextBox
	Public WithEvents Vel_S_Curve_2 As System.Windows.Forms.RadioButton
	Public WithEvents Vel_T_Curve_2 As System.Windows.Forms.RadioButton
	Public WithEvents Position2_1 As System.Windows.Forms.TextBox
	Public WithEvents Position2_2 As System.Windows.Forms.TextBox
	Public WithEvents Distance2 As System.Windows.Forms.TextBox
	Public WithEvents Repeat_Mode_ON_2 As System.Windows.Forms.RadioButton
	Public WithEvents Repeat_Mode_OFF_2 As System.Windows.Forms.RadioButton
	Public WithEvents Start_Velocity_2 As System.Windows.Forms.TextBox
	Public WithEvents Maximum_Velocity_2 As System.Windows.Forms.TextBox
	Public WithEvents T_Acceleration_2 As System.Windows.Forms.TextBox
	Public WithEvents T_Deceleration_2 As System.Windows.Forms.TextBox
	Public WithEvents Frame6 As System.Windows.Forms.GroupBox
	Public WithEvents Repeat_Mode_ON_1 As System.Windows.Forms.RadioButton
	Public WithEvents Repeat_Mode_OFF_1 As System.Windows.Forms.RadioButton
	Public WithEvents grp_SVON_logic_A_1 As System.Windows.Forms.RadioButton
	Public WithEvents grp_SVON_logic_A_0 As System.Windows.Forms.RadioButton
	Public WithEvents Label52 As System.Windows.Forms.Label
	Public WithEvents Move_Delay_1 As System.Windows.Forms.TextBox
	Public WithEvents Vel_S_Curve_1 As System.Windows.Forms.RadioButton
	Public WithEvents Vel_T_Curve_1 As System.Windows.Forms.RadioButton
	Public WithEvents S_Deceleration_1 As System.Windows.Forms.TextBox
	Public WithEvents S_Acceleration_1 As System.Windows.Forms.TextBox
	Public WithEvents Position1_1 As System.Windows.Forms.TextBox
	Public WithEvents Position1_2 As System.Windows.Forms.TextBox
	Public WithEvents Distance1 As System.Windows.Forms.TextBox
	Public WithEvents T_Deceleration_1 As System.Windows.Forms.TextBox
	Public WithEvents T_Acceleration_1 As System.Windows.Forms.TextBox
	Public WithEvents Maximum_Velocity_1 As System.Windows.Forms.TextBox
	Public WithEvents Start_Velocity_1 As System.Windows.Forms.TextBox
	
	
''' <summary>
''' Fills both panels from the arrays, using intChoiceAxisNo1 for the first panel and
''' intChoiceAxisNo2 for the second, then rewrites every caption from the chosen card and axis
''' numbers.
''' </summary>
Private Sub DisplayData()


    ' Option Strict Off allows an Integer to be assigned to Checked: zero gives False and any
    ' non-zero value gives True. The CBool on the next line gives the opposite, so exactly one
    ' radio button of each pair is checked.
    Repeat_Mode_ON_1.Checked = Single_axis_move_repeat_mode(intChoiceAxisNo1)
    Repeat_Mode_OFF_1.Checked = Not CBool(Single_axis_move_repeat_mode(intChoiceAxisNo1))

    Vel_S_Curve_1.Checked = Single_axis_move_profile(intChoiceAxisNo1)
    Vel_T_Curve_1.Checked = Not CBool(Single_axis_move_profile(intChoiceAxisNo1))

	grp_SVON_logic_A_1.Checked = SVON_logic(intChoiceAxisNo1)
	grp_SVON_logic_A_0.Checked = Not CBool(SVON_logic(intChoiceAxisNo1))


   
    ' Str puts a leading space before non-negative numbers, so 5 becomes " 5". IsNumeric and CDbl
    ' in the handlers still accept that text.
    Distance1.Text = Str(Single_axis_move_position_rel(intChoiceAxisNo1))
    Position1_1.Text = Str(Single_axis_move_position_abs1(intChoiceAxisNo1))
    Position1_2.Text = Str(Single_axis_move_position_abs2(intChoiceAxisNo1))

    Start_Velocity_1.Text = Str(Single_axis_move_speed_min(intChoiceAxisNo1))
    Maximum_Velocity_1.Text = Str(Single_axis_move_speed_max(intChoiceAxisNo1))

    T_Acceleration_1.Text = Str(Single_axis_move_time_acc(intChoiceAxisNo1))
    T_Deceleration_1.Text = Str(Single_axis_move_time_dec(intChoiceAxisNo1))
    S_Acceleration_1.Text = Str(Single_axis_move_s_vsacc(intChoiceAxisNo1))
    S_Deceleration_1.Text = Str(Single_axis_move_s_vsdec(intChoiceAxisNo1))
    ' Divides by 1000 for display. No handler shown converts the delay back from the box.
    Move_Delay_1.Text = Str(Single_axis_move_delay(intChoiceAxisNo1) / 1000)

    ' The S-curve acceleration and deceleration boxes are enabled only when the profile value is
    ' non-zero, that is, when the S-curve radio button is checked.
    If (Single_axis_move_profile(intChoiceAxisNo1) = 0) Then
        S_Acceleration_1.Enabled = False
        S_Deceleration_1.Enabled = False
    Else
        S_Acceleration_1.Enabled = True
        S_Deceleration_1.Enabled = True
    End If
    Repeat_Mode_ON_2.Checked = Single_axis_move_repeat_mode(intChoiceAxisNo2)
    Repeat_Mode_OFF_2.Checked = Not CBool(Single_axis_move_repeat_mode(intChoiceAxisNo2))

    Vel_S_Curve_2.Checked = Single_axis_move_profile(intChoiceAxisNo2)
    Vel_T_Curve_2.Checked = Not CBool(Single_axis_move_profile(intChoiceAxisNo2))

	grp_SVON_logic_B_1.Checked = SVON_logic(intChoiceAxisNo2)
	grp_SVON_logic_B_0.Checked = Not CBool(SVON_logic(intChoiceAxisNo2))


	
    Distance2.Text = Str(Single_axis_move_position_rel(intChoiceAxisNo2))
    Position2_1.Text = Str(Single_axis_move_position_abs1(intChoiceAxisNo2))
    Position2_2.Text = Str(Single_axis_move_position_abs2(intChoiceAxisNo2))
    Start_Velocity_2.Text = Str(Single_axis_move_speed_min(intChoiceAxisNo2))
    Maximum_Velocity_2.Text = Str(Single_axis_move_speed_max(intChoiceAxisNo2))
    T_Acceleration_2.Text = Str(Single_axis_move_time_acc(intChoiceAxisNo2))
    T_Deceleration_2.Text = Str(Single_axis_move_time_dec(intChoiceAxisNo2))
    S_Acceleration_2.Text = Str(Single_axis_move_s_vsacc(intChoiceAxisNo2))
    S_Deceleration_2.Text = Str(Single_axis_move_s_vsdec(intChoiceAxisNo2))
    Move_Delay_2.Text = Str(Single_axis_move_delay(intChoiceAxisNo2) / 1000)

    If (Single_axis_move_profile(intChoiceAxisNo2) = 0) Then
        S_Acceleration_2.Enabled = False
        S_Deceleration_2.Enabled = False
    Else
        S_Acceleration_2.Enabled = True
        S_Deceleration_2.Enabled = True
    End If

    
    ' These caption updates depend only on the choice fields, so they must be rerun after those
    ' fields change.
    Frame6.Text = "Card " & intChoiceCardNo1 & " Axis " & intChoiceAxisNo1
    Frame8.Text = "Card " & intChoiceCardNo2 & " Axis " & intChoiceAxisNo2

    Label52.Text = "Card " & intChoiceCardNo1 & " Axis " & intChoiceAxisNo1 & " Motion status:"
    Label53.Text = "Card " & intChoiceCardNo2 & " Axis " & intChoiceAxisNo2 & " Motion status:"

    Button1.Text = "Axis" & intChoiceAxisNo1 & " Reset"
    Button2.Text = "Axis" & intChoiceAxisNo2 & " Reset"

    Label20.Text = "Axis " & intChoiceAxisNo1 & ":"
    Label21.Text = "Axis " & intChoiceAxisNo2 & ":"

    Frame9.Text = "Axis " & intChoiceAxisNo1
    Frame2.Text = "Axis " & intChoiceAxisNo2

End Sub

Private Sub Start_Velocity_1_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Start_Velocity_1.TextChanged
	' Ignores edits made before the default instance is marked loaded, such as those from designer
	' initialisation.
	If Not DefInstance.IsLoaded Then
		Exit Sub
	End If
	On Error GoTo ErrHandler
	If para_flag = 1 Then
		Exit Sub
	End If
	' Valid text is stored as a Double. Otherwise the box is reset to the stored value. For
	' example, with 12 stored, typing "12a" resets the box to "12".
	If IsNumeric(Start_Velocity_1.Text) Then
		Single_axis_move_speed_min(intChoiceAxisNo1) = CDbl(Start_Velocity_1.Text)
	Else
		' Setting Text raises TextChanged again. The nested call sees numeric text and stores the
		' same value, so the arrays do not change.
		Start_Velocity_1.Text = CStr(Single_axis_move_speed_min(intChoiceAxisNo1))
	End If
	Exit Sub
ErrHandler: 
	' This runs when CDbl fails after IsNumeric accepted the text, or when an index is outside the
	' array.
	MsgBox("Float Number required ")
End Sub

	Private Sub Maximum_Velocity_1_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Maximum_Velocity_1.TextChanged
		If Not DefInstance.IsLoaded Then
			Exit Sub
		End If
		On Error GoTo ErrHandler
		If para_flag = 1 Then
			Exit Sub
		End If
		If IsNumeric(Maximum_Velocity_1.Text) Then
			Single_axis_move_speed_max(intChoiceAxisNo1) = CDbl(Maximum_Velocity_1.Text)
		Else
			Maximum_Velocity_1.Text = CStr(Single_axis_move_speed_max(intChoiceAxisNo1))
		End If
		' Passes the larger of the two maximum velocities to DChartMaxMin. For example, with 5000
		' on axis 1 and 3000 on axis 2, it passes 5000. CDbl on the other panel's box raises an
		' error if that box is not numeric, and control then goes to ErrHandler.
		If CDbl(Maximum_Velocity_1.Text) > CDbl(Maximum_Velocity_2.Text) Then
			DChartMaxMin(Single_axis_move_speed_max(intChoiceAxisNo1))
		Else
			DChartMaxMin(Single_axis_move_speed_max(intChoiceAxisNo2))
		End If
		Exit Sub
		
ErrHandler: 
MsgBox("Float Number required ")
End Sub


Private Sub Distance21_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)
	If Not DefInstance.IsLoaded Then
		Exit Sub
	End If
	On Error GoTo ErrHandler
	If para_flag = 1 Then
		Exit Sub
	End If

    Exit Sub
ErrHandler: 
    MsgBox("Float Number required ")
End Sub

''' <summary>
''' Same pattern as the start velocity handler, storing deceleration time for the first panel's
''' axis.
''' </summary>
Private Sub T_Deceleration_1_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles T_Deceleration_1.TextChanged
	If Not DefInstance.IsLoaded Then
		Exit Sub
	End If
	On Error GoTo ErrHandler
	If para_flag = 1 Then
		Exit Sub
	End If
	If IsNumeric(T_Deceleration_1.Text) Then
		Single_axis_move_time_dec(intChoiceAxisNo1) = CDbl(T_Deceleration_1.Text)
	Else
		T_Deceleration_1.Text = CStr(Single_axis_move_time_dec(intChoiceAxisNo1))
	End If
	Exit Sub
ErrHandler: 
	MsgBox("Float Number required ")
End Sub

	''' <summary>
	''' Same pattern, storing acceleration time for the first panel's axis.
	''' </summary>
	Private Sub T_Acceleration_1_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles T_Acceleration_1.TextChanged
		If Not DefInstance.IsLoaded Then
			Exit Sub
		End If
		On Error GoTo ErrHandler
		If para_flag = 1 Then
			Exit Sub
		End If
		If IsNumeric(T_Acceleration_1.Text) Then
			Single_axis_move_time_acc(intChoiceAxisNo1) = CDbl(T_Acceleration_1.Text)
		Else
			T_Acceleration_1.Text = CStr(Single_axis_move_time_acc(intChoiceAxisNo1))
		End If
		Exit Sub
		
ErrHandler: 
	MsgBox("Float Number required ")
End Sub

''' <summary>
''' Same pattern as the first panel, but writes to intChoiceAxisNo2.
''' </summary>
Private Sub Start_Velocity_2_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Start_Velocity_2.TextChanged
	If Not DefInstance.IsLoaded Then
		Exit Sub
	End If
	On Error GoTo ErrHandler
	If para_flag = 1 Then
		Exit Sub
	End If
	If IsNumeric(Start_Velocity_2.Text) Then
		Single_axis_move_speed_min(intChoiceAxisNo2) = CDbl(Start_Velocity_2.Text)
	Else
		Start_Velocity_2.Text = CStr(Single_axis_move_speed_min(intChoiceAxisNo2))
	End If
	Exit Sub
ErrHandler: 
	MsgBox("Float Number required ")
End Sub

	''' <summary>
	''' Mirrors the first panel's maximum-velocity handler and recomputes the same comparison.
	''' </summary>
	Private Sub Maximum_Velocity_2_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Maximum_Velocity_2.TextChanged
		If Not DefInstance.IsLoaded Then
			Exit Sub
		End If
		On Error GoTo ErrHandler
		If para_flag = 1 Then
			Exit Sub
		End If
		If IsNumeric(Maximum_Velocity_2.Text) Then
			Single_axis_move_speed_max(intChoiceAxisNo2) = CDbl(Maximum_Velocity_2.Text)
		Else
			Maximum_Velocity_2.Text = CStr(Single_axis_move_speed_max(intChoiceAxisNo2))
		End If
		' A tie goes to the else branch, so axis 2's value is passed.
		If CDbl(Maximum_Velocity_1.Text) > CDbl(Maximum_Velocity_2.Text) Then
			DChartMaxMin(Single_axis_move_speed_max(intChoiceAxisNo1))
		Else
			DChartMaxMin(Single_axis_move_speed_max(intChoiceAxisNo2))
		End If
		Exit Sub
		
ErrHandler: 
		MsgBox("Float Number required ")
	End Sub
	''' <summary>
	''' Same pattern, storing acceleration time for the second panel's axis.
	''' </summary>
	Private Sub T_Acceleration_2_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles T_Acceleration_2.TextChanged
		If Not DefInstance.IsLoaded Then
			Exit Sub
		End If
		On Error GoTo ErrHandler
		If para_flag = 1 Then
			Exit Sub
		End If
		If IsNumeric(T_Acceleration_2.Text) Then
			Single_axis_move_time_acc(intChoiceAxisNo2) = CDbl(T_Acceleration_2.Text)
		Else
			T_Acceleration_2.Text = CStr(Single_axis_move_time_acc(intChoiceAxisNo2))
		End If
		Exit Sub
		
ErrHandler: 
		MsgBox("Float Number required ")
	End Sub

	''' <summary>
	''' Same pattern, storing deceleration time for the second panel's axis.
	''' </summary>
	Private Sub T_Deceleration_2_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles T_Deceleration_2.TextChanged
		If Not DefInstance.IsLoaded Then
			Exit Sub
		End If
		On Error GoTo ErrHandler
		If para_flag = 1 Then
			Exit Sub
		End If
		If IsNumeric(T_Deceleration_2.Text) Then
			Single_axis_move_time_dec(intChoiceAxisNo2) = CDbl(T_Deceleration_2.Text)
		Else
			T_Deceleration_2.Text = CStr(Single_axis_move_time_dec(intChoiceAxisNo2))
		End If
		Exit Sub
		
ErrHandler: 
		MsgBox("Float Number required ")
	End Sub

	''' <summary>
	''' Switching the radio buttons raises CheckedChanged on both. Only the button that becomes
	''' checked writes, so the repeat mode is set once.
	''' </summary>
	Private Sub Repeat_Mode_OFF_2_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Repeat_Mode_OFF_2.CheckedChanged
		If Not DefInstance.IsLoaded Then
			Exit Sub
		End If

		' sender is typed Object, and Checked is resolved at run time under Option Strict Off.
		If sender.Checked Then
			Single_axis_move_repeat_mode(intChoiceAxisNo2) = 0
		End If

	End Sub
	''' <summary>
	''' Counterpart of the OFF handler: it stores 1 when this button becomes checked, and
	''' DisplayData reads that as repeat mode on.
	''' </summary>
	Private Sub Repeat_Mode_ON_2_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Repeat_Mode_ON_2.CheckedChanged

		If Not DefInstance.IsLoaded Then
			Exit Sub
		End If

		If sender.Checked Then
			Single_axis_move_repeat_mode(intChoiceAxisNo2) = 1
		End If

	End Sub


End Class
