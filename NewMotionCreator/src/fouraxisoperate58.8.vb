' Edits single-axis move parameters for a four-axis motion panel, with two groups of controls:
' names ending in 1 read and write slot intChoiceAxisNo1 of shared per-axis arrays, and names
' ending in 2 use intChoiceAxisNo2. Right-clicking a control routes its name through frmhelp_txt,
' which shows a line of code text for that control's assignment in frmhelpa's text box. The four
' absolute-position boxes write valid numbers into the shared position arrays and put back the
' stored value when the text is not numeric. Every handler does nothing unless
' DefInstance.IsLoaded is True. The Closed handler clears that flag after stopping four axes and
' aborting four worker threads.
Option Strict Off
Option Explicit On
Partial Friend Class fouraxisoperate58
	Inherits System.Windows.Forms.Form
	'--------------------------------------------------------------------------
	' Data for Single_axis_move_profile	    [integer]
	' Data for Single_axis_move_repeat_mode	[integer]
	' Data for Single_axis_move_position_abs1[double]
	' Data for Single_axis_move_position_abs2[double]
	' Data for Single_axis_move_position_rel[double]
	' Data for Single_axis_move_speed_min [double]
	' Data for Single_axis_move_speed_max [double]
	' Data for Single_axis_move_time_acc [double]
	' Data for Single_axis_move_time_dec [double]
	' Data for Single_axis_move_s_vsacc [double]
	' Data for Single_axis_move_s_vsdec [double]
	' Data for Single_axis_move_delay [double]
    '-------------------------------------------------------------------------------

	Public WithEvents Distance2 As System.Windows.Forms.TextBox
	''' <summary>
	''' Controls come in matched pairs by suffix, so a change made for column 1 usually needs the
	''' same change in column 2, with intChoiceAxisNo2 in place of intChoiceAxisNo1.
	''' </summary>
	Public WithEvents Repeat_Mode_ON_2 As System.Windows.Forms.RadioButton
	Public WithEvents Repeat_Mode_OFF_2 As System.Windows.Forms.RadioButton
	Public WithEvents Distance1 As System.Windows.Forms.TextBox
	Public WithEvents T_Deceleration_1 As System.Windows.Forms.TextBox
	Public WithEvents T_Acceleration_1 As System.Windows.Forms.TextBox
	Public WithEvents Vel_S_Curve_1 As System.Windows.Forms.RadioButton
	Public WithEvents Vel_T_Curve_1 As System.Windows.Forms.RadioButton
	Public WithEvents Vel_S_Curve_2 As System.Windows.Forms.RadioButton
	Public WithEvents Vel_T_Curve_2 As System.Windows.Forms.RadioButton
	Public WithEvents Move_Delay_1 As System.Windows.Forms.TextBox
	Public WithEvents Move_Delay_2 As System.Windows.Forms.TextBox
	Public WithEvents Start_Velocity_1 As System.Windows.Forms.TextBox
	Public WithEvents Position1_1 As System.Windows.Forms.TextBox
	Public WithEvents Position1_2 As System.Windows.Forms.TextBox
	Public WithEvents Position2_1 As System.Windows.Forms.TextBox
	Public WithEvents Position2_2 As System.Windows.Forms.TextBox
	Public WithEvents Repeat_Mode_ON_1 As System.Windows.Forms.RadioButton
	Public WithEvents Repeat_Mode_OFF_1 As System.Windows.Forms.RadioButton
	Public WithEvents S_Acceleration_1 As System.Windows.Forms.TextBox
	Public WithEvents S_Deceleration_1 As System.Windows.Forms.TextBox
	Public WithEvents S_Acceleration_2 As System.Windows.Forms.TextBox
	Public WithEvents S_Deceleration_2 As System.Windows.Forms.TextBox

	Private Sub T_Deceleration_2_MouseDown(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.MouseEventArgs) Handles T_Deceleration_2.MouseDown
		' MouseButtons values are bit flags (Left &H100000, Right &H200000, Middle &H400000), so
		' integer division by &H100000 gives Left 1, Right 2 and Middle 4. Option Strict Off lets
		' the enum take part in this arithmetic.
		Dim Button As Integer = eventArgs.Button \ &H100000

		' These handlers act only while DefInstance.IsLoaded is True. The close handler
		' clears it last, so any event that arrives after closing does nothing.
		If Not DefInstance.IsLoaded Then Exit Sub
		' Only a right click shows help. A left click gives 1 and a plain right click gives 2; if
		' two buttons are held together the sum differs, so no help is shown.
		If Button = 2 Then
			frmhelp_txt("T_Deceleration_2")
		End If
	End Sub

	Private Sub S_Acceleration_2_MouseDown(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.MouseEventArgs) Handles S_Acceleration_2.MouseDown
		Dim Button As Integer = eventArgs.Button \ &H100000

		If Not DefInstance.IsLoaded Then Exit Sub
		If Button = 2 Then
			frmhelp_txt("S_Acceleration_2")
		End If
	End Sub

	Private Sub S_Deceleration_2_MouseDown(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.MouseEventArgs) Handles S_Deceleration_2.MouseDown
		Dim Button As Integer = eventArgs.Button \ &H100000

		If Not DefInstance.IsLoaded Then Exit Sub
		If Button = 2 Then
			frmhelp_txt("S_Deceleration_2")
		End If
	End Sub

	Private Sub Distance2_MouseDown(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.MouseEventArgs) Handles Distance2.MouseDown
		Dim Button As Integer = eventArgs.Button \ &H100000

		If Not DefInstance.IsLoaded Then Exit Sub
		If Button = 2 Then
			frmhelp_txt("Distance2")
		End If
	End Sub

	''' <summary>
	''' The card and axis buttons use the same right-click pattern, but their help text describes a
	''' counter increment, not a write into a parameter array.
	''' </summary>
	Private Sub Next_Card_2_MouseDown(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.MouseEventArgs) Handles Next_Card_2.MouseDown
		Dim Button As Integer = eventArgs.Button \ &H100000

		If Not DefInstance.IsLoaded Then Exit Sub
		If Button = 2 Then
			frmhelp_txt("Next_Card_2")
		End If
	End Sub

	Private Sub Next_Axis_2_MouseDown(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.MouseEventArgs) Handles Next_Axis_2.MouseDown
		Dim Button As Integer = eventArgs.Button \ &H100000

		If Not DefInstance.IsLoaded Then Exit Sub
		If Button = 2 Then
			frmhelp_txt("Next_Axis_2")
		End If
	End Sub

	''' <summary>
	''' In the help text for the repeat-mode radio buttons, OFF maps to repeat mode 0 and ON maps to
	''' 1.
	''' </summary>
	Private Sub Repeat_Mode_OFF_2_MouseDown(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.MouseEventArgs) Handles Repeat_Mode_OFF_2.MouseDown
		Dim Button As Integer = eventArgs.Button \ &H100000

		If Not DefInstance.IsLoaded Then Exit Sub
		If Button = 2 Then
			frmhelp_txt("Repeat_Mode_OFF_2")
		End If
	End Sub

	Private Sub Repeat_Mode_ON_2_MouseDown(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.MouseEventArgs) Handles Repeat_Mode_ON_2.MouseDown
		Dim Button As Integer = eventArgs.Button \ &H100000

		If Not DefInstance.IsLoaded Then Exit Sub
		If Button = 2 Then
			frmhelp_txt("Repeat_Mode_ON_2")
		End If
	End Sub

	''' <summary>
	''' In the help text for the curve radio buttons, the T curve maps to profile 0 and the S curve
	''' maps to profile 1.
	''' </summary>
	Private Sub Vel_T_Curve_2_MouseDown(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.MouseEventArgs) Handles Vel_T_Curve_2.MouseDown
		Dim Button As Integer = eventArgs.Button \ &H100000

		If Not DefInstance.IsLoaded Then Exit Sub
		If Button = 2 Then
			frmhelp_txt("Vel_T_Curve_2")
		End If
	End Sub

	Private Sub Vel_S_Curve_2_MouseDown(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.MouseEventArgs) Handles Vel_S_Curve_2.MouseDown
		Dim Button As Integer = eventArgs.Button \ &H100000

		If Not DefInstance.IsLoaded Then Exit Sub
		If Button = 2 Then
			frmhelp_txt("Vel_S_Curve_2")
		End If
	End Sub
	''' <summary>
	''' Maps a control name to a fixed line of descriptive text and puts it in frmhelpa.TextBox1.
	''' Nothing is parsed or run, and no parameter array is changed here. txtfrmhelp is not a local
	''' variable, so its value is kept between calls.
	''' </summary>
	Private Sub frmhelp_txt(ByVal sendbox As String)
		Select Case sendbox
			Case "Start_Velocity_1"		'集中化将frmhelp里的属性也弄到这
				txtfrmhelp = "Single_axis_move_speed_min(intChoiceAxisNo1) = CDbl(Start_Velocity_1.Text)"
			Case "Maximum_Velocity_1"	'集中化更新frmhelp里的属性
				txtfrmhelp = "Single_axis_move_speed_max(intChoiceAxisNo1) = CDbl(Maximum_Velocity_1.Text)"
			Case "Move_Delay_1"		'集中化更新frmhelp里的属性
				' The delay text scales the box value by 1000, so an entry of 0.5 is described as
				' a stored delay of 500.
				txtfrmhelp = "Single_axis_move_delay(intChoiceAxisNo1) = CDbl(Move_Delay_1.Text) * 1000.0#"
			Case "T_Acceleration_1"		'集中化更新frmhelp里的属性
				txtfrmhelp = "Single_axis_move_time_acc(intChoiceAxisNo1) = CDbl(T_Acceleration_1.Text)"
			Case "T_Deceleration_1"		'集中化更新frmhelp里的属性
				txtfrmhelp = "Single_axis_move_time_dec(intChoiceAxisNo1) = CDbl(T_Deceleration_1.Text)"
			Case "S_Acceleration_1"		'集中化更新frmhelp里的属性
				txtfrmhelp = "Single_axis_move_s_vsacc(intChoiceAxisNo1) = CDbl(S_Acceleration_1.Text)"
			Case "S_Deceleration_1"		'集中化更新frmhelp里的属性
				txtfrmhelp = "Single_axis_move_s_vsdec(intChoiceAxisNo1) = CDbl(S_Deceleration_1.Text)"
			Case "Distance1"		'集中化更新frmhelp里的属性
				' For the distance and position cases the text is first cleared and then appended
				' with a trailing CR LF, so the help box ends with a line break.
				txtfrmhelp = ""
			    txtfrmhelp = txtfrmhelp & "Single_axis_move_position_rel(intChoiceAxisNo1) = CDbl(Distance1.Text)" & vbCr & vbLf
			Case "Next_Card_1"		'集中化更新frmhelp里的属性
				    ' The card and axis entries are plain increments, with no wrap-around or bound
				    ' shown in the text.
				    txtfrmhelp = "intChoiceCardNo1 = intChoiceCardNo1 + 1"
			Case "Next_Axis_1"		'集中化更新frmhelp里的属性
				    txtfrmhelp = "intChoiceAxisNo1 = intChoiceAxisNo1 + 1"
			Case "Repeat_Mode_OFF_1"		'集中化更新frmhelp里的属性
				    txtfrmhelp = "Single_axis_move_repeat_mode(intChoiceAxisNo1) = 0"
			Case "Repeat_Mode_ON_1"		'集中化更新frmhelp里的属性
				    txtfrmhelp = "Single_axis_move_repeat_mode(intChoiceAxisNo1) = 1"
			Case "Vel_T_Curve_1"		'集中化更新frmhelp里的属性
					txtfrmhelp = "Single_axis_move_profile(intChoiceAxisNo1) = 0"
			Case "Vel_S_Curve_1"		'集中化更新frmhelp里的属性
					txtfrmhelp = "Single_axis_move_profile(intChoiceAxisNo1) = 1"
            ' The absolute-position cases for column 1 follow the same clear-then-append pattern
            ' as Distance1.
            Case "Position1_1"
                txtfrmhelp = ""
                txtfrmhelp = txtfrmhelp & "Single_axis_move_position_abs1(intChoiceAxisNo1) = CDbl(Distance1.Text)" & vbCr & vbLf
            Case "Position1_2"
                txtfrmhelp = ""
                txtfrmhelp = txtfrmhelp & "Single_axis_move_position_abs2(intChoiceAxisNo1) = CDbl(Distance1.Text)" & vbCr & vbLf
            ' From here on the cases mirror the column-1 cases, indexing with intChoiceAxisNo2 and
            ' naming the _2 controls.
            Case "Start_Velocity_2"		'集中化将frmhelp里的属性也弄到这
				txtfrmhelp = "Single_axis_move_speed_min(intChoiceAxisNo2) = CDbl(Start_Velocity_2.Text)"
			Case "Maximum_Velocity_2"		'集中化更新frmhelp里的属性
				txtfrmhelp = "Single_axis_move_speed_max(intChoiceAxisNo2) = CDbl(Maximum_Velocity_2.Text)"
			Case "Move_Delay_2"		'集中化更新frmhelp里的属性
				txtfrmhelp = "Single_axis_move_delay(intChoiceAxisNo2) = CDbl(Move_Delay_2.Text) * 1000.0#"
			Case "T_Acceleration_2"		'集中化更新frmhelp里的属性
				txtfrmhelp = "Single_axis_move_time_acc(intChoiceAxisNo2) = CDbl(T_Acceleration_2.Text)"
			Case "T_Deceleration_2"		'集中化更新frmhelp里的属性
				txtfrmhelp = "Single_axis_move_time_dec(intChoiceAxisNo2) = CDbl(T_Deceleration_2.Text)"
			Case "S_Acceleration_2"		'集中化更新frmhelp里的属性
				txtfrmhelp = "Single_axis_move_s_vsacc(intChoiceAxisNo2) = CDbl(S_Acceleration_2.Text)"
			Case "S_Deceleration_2"		'集中化更新frmhelp里的属性
				txtfrmhelp = "Single_axis_move_s_vsdec(intChoiceAxisNo2) = CDbl(S_Deceleration_2.Text)"
			Case "Distance2"		'集中化更新frmhelp里的属性
				txtfrmhelp = ""
				    txtfrmhelp = txtfrmhelp & "Single_axis_move_position_rel(intChoiceAxisNo2) = CDbl(Distance2.Text)" & vbCr & vbLf
			Case "Next_Card_2"		'集中化更新frmhelp里的属性
				    txtfrmhelp = "intChoiceCardNo2 = intChoiceCardNo2 + 1"
			Case "Next_Axis_2"		'集中化更新frmhelp里的属性
				    txtfrmhelp = "intChoiceAxisNo2 = intChoiceAxisNo2 + 1"
			Case "Repeat_Mode_OFF_2"		'集中化更新frmhelp里的属性
				    txtfrmhelp = "Single_axis_move_repeat_mode(intChoiceAxisNo2) = 0"
			Case "Repeat_Mode_ON_2"		'集中化更新frmhelp里的属性
				    txtfrmhelp = "Single_axis_move_repeat_mode(intChoiceAxisNo2) = 1"
			Case "Vel_T_Curve_2"		'集中化更新frmhelp里的属性
					txtfrmhelp = "Single_axis_move_profile(intChoiceAxisNo2) = 0"
			Case "Vel_S_Curve_2"		'集中化更新frmhelp里的属性
					txtfrmhelp = "Single_axis_move_profile(intChoiceAxisNo2) = 1"
            Case "Position2_1"
                txtfrmhelp = ""
                txtfrmhelp = txtfrmhelp & "Single_axis_move_position_abs1(intChoiceAxisNo2) = CDbl(Distance2.Text)" & vbCr & vbLf
            Case "Position2_2"
                txtfrmhelp = ""
                txtfrmhelp = txtfrmhelp & "Single_axis_move_position_abs2(intChoiceAxisNo2) = CDbl(Distance2.Text)" & vbCr & vbLf
		End Select
		' A name with no matching Case leaves txtfrmhelp as it was, so the help box shows the
		' previous text again. frmhelpa must be reachable when any right-click handler runs.
		frmhelpa.TextBox1.Text = txtfrmhelp
	End Sub

    ''' <summary>
    ''' Writes the first absolute position for the column-1 axis. For example, typing 12.5 stores
    ''' 12.5 in slot intChoiceAxisNo1. Typing 12a fails IsNumeric, so the stored value goes back
    ''' into the box. An emptied box also fails IsNumeric, so it reverts the same way.
    ''' </summary>
    Private Sub Position1_1_TextChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Position1_1.TextChanged
        If Not DefInstance.IsLoaded Then Exit Sub
        ' The error handler is set after the loaded check, so any runtime error from here on, such
        ' as an axis index outside the array bounds, ends in the message box instead of
        ' propagating.
        On Error GoTo labError
        ' While para_flag is 1, text changes are not written back to the arrays, and invalid text
        ' is not reverted either.
        If para_flag = 1 Then Exit Sub
        If IsNumeric(Position1_1.Text) Then
            Single_axis_move_position_abs1(intChoiceAxisNo1) = CDbl(Position1_1.Text)
            Exit Sub
        Else
            ' Assigning Text raises TextChanged again. The restored value is numeric, so the
            ' nested call stores the same number and exits, which ends the re-entry after one
            ' extra pass.
            Position1_1.Text = CStr(Single_axis_move_position_abs1(intChoiceAxisNo1))
        End If
        Exit Sub

labError:

        ' Runs only through the On Error jump. The normal paths leave earlier through Exit Sub.
        MsgBox("Float Number required ")
    End Sub

    ''' <summary>
    ''' Same validate-store-or-revert logic as Position1_1, writing the second absolute position
    ''' array for the column-1 axis.
    ''' </summary>
    Private Sub Position1_2_TextChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Position1_2.TextChanged
        If Not DefInstance.IsLoaded Then Exit Sub
        On Error GoTo labError

        If para_flag = 1 Then Exit Sub
        If IsNumeric(Position1_2.Text) Then
            Single_axis_move_position_abs2(intChoiceAxisNo1) = CDbl(Position1_2.Text)
            Exit Sub
        Else
            Position1_2.Text = CStr(Single_axis_move_position_abs2(intChoiceAxisNo1))
        End If
        Exit Sub

labError:

        MsgBox("Float Number required ")
    End Sub

    ''' <summary>
    ''' Column-2 version of Position1_1: the first absolute position, indexed by intChoiceAxisNo2.
    ''' </summary>
    Private Sub Position2_1_TextChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Position2_1.TextChanged
        If Not DefInstance.IsLoaded Then Exit Sub
        On Error GoTo labError

        If para_flag = 1 Then Exit Sub
        If IsNumeric(Position2_1.Text) Then
            Single_axis_move_position_abs1(intChoiceAxisNo2) = CDbl(Position2_1.Text)
            Exit Sub
        Else
            Position2_1.Text = CStr(Single_axis_move_position_abs1(intChoiceAxisNo2))
        End If
        Exit Sub

labError:

        MsgBox("Float Number required ")
    End Sub

    ''' <summary>
    ''' Column-2 version of Position1_2: the second absolute position, indexed by intChoiceAxisNo2.
    ''' </summary>
    Private Sub Position2_2_TextChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Position2_2.TextChanged
        If Not DefInstance.IsLoaded Then Exit Sub
        On Error GoTo labError


        If para_flag = 1 Then Exit Sub
        If IsNumeric(Position2_2.Text) Then
            Single_axis_move_position_abs2(intChoiceAxisNo2) = CDbl(Position2_2.Text)
            Exit Sub
        Else
            Position2_2.Text = CStr(Single_axis_move_position_abs2(intChoiceAxisNo2))
        End If
        Exit Sub

labError:

        MsgBox("Float Number required ")
    End Sub

    ''' <summary>
    ''' Right-click help for the four absolute-position boxes, with the same button decoding and
    ''' loaded check as the other MouseDown handlers.
    ''' </summary>
    Private Sub Position1_1_MouseDown(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.MouseEventArgs) Handles Position1_1.MouseDown
        Dim Button As Integer = eventArgs.Button \ &H100000

        If Not DefInstance.IsLoaded Then Exit Sub
        If Button = 2 Then
            frmhelp_txt("Position1_1")
        End If
    End Sub

    Private Sub Position1_2_MouseDown(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.MouseEventArgs) Handles Position1_2.MouseDown
        Dim Button As Integer = eventArgs.Button \ &H100000

        If Not DefInstance.IsLoaded Then Exit Sub
        If Button = 2 Then
            frmhelp_txt("Position1_2")
        End If
    End Sub

    Private Sub Position2_1_MouseDown(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.MouseEventArgs) Handles Position2_1.MouseDown
        Dim Button As Integer = eventArgs.Button \ &H100000

        If Not DefInstance.IsLoaded Then Exit Sub
        If Button = 2 Then
            frmhelp_txt("Position2_1")
        End If
    End Sub

    Private Sub Position2_2_MouseDown(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.MouseEventArgs) Handles Position2_2.MouseDown
        Dim Button As Integer = eventArgs.Button \ &H100000

        If Not DefInstance.IsLoaded Then Exit Sub
        If Button = 2 Then
            frmhelp_txt("Position2_2")
        End If
    End Sub

	''' <summary>
	''' Cleans up when the form closes: it sends a stop for every axis slot this form tracks, then
	''' aborts the worker threads, then clears the form's flags.
	''' </summary>
	Private Sub fouraxisoperate58_Closed(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Me.Closed
		' Each stop call passes the axis number, narrowed to Short by CShort, together with that
		' axis's own stored deceleration time from Single_axis_move_time_dec. An axis number
		' outside the Short range would make CShort fail here.
		PCI_8158.B_8158_sd_stop(CShort(intChoiceAxisNo1), Single_axis_move_time_dec(intChoiceAxisNo1))
		PCI_8158.B_8158_sd_stop(CShort(intChoiceAxisNo2), Single_axis_move_time_dec(intChoiceAxisNo2))
		' Axes 3 and 4 have no controls in this file, but they are stopped in the same way, so all
		' four selected axes are told to halt on close.
		PCI_8158.B_8158_sd_stop(CShort(intChoiceAxisNo3), Single_axis_move_time_dec(intChoiceAxisNo3))
		PCI_8158.B_8158_sd_stop(CShort(intChoiceAxisNo4), Single_axis_move_time_dec(intChoiceAxisNo4))
		' The threads are aborted only after the stop calls for all four axes have been made.
		' Thread.Abort raises ThreadAbortException inside each target thread.
		Thread_0.Abort()
		Thread_1.Abort()
		Thread_2.Abort()
		Thread_3.Abort()
		' bolfouraxisoperate58a is cleared before DefInstance.IsLoaded, so IsLoaded is the final
		' flag to change.
		bolfouraxisoperate58a = False
		DefInstance.IsLoaded = False
	End Sub
End Class
