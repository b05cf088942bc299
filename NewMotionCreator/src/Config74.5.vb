' Configures, per axis of the selected card, which GPIO input pin is used, that pin's logic level
' and the hardware limit mode, and shows the card's I/O status bits on a timer. The pin choice is
' kept in PIN23 and the logic choice in gpio_logic, both indexed by intChoiceAxisNo. Every change
' sends both values through B_8174_set_gpio_input_function, so the setting not being changed is
' re-sent as last stored. Right-clicking a pin or logic option calls frmhelp_txt with that
' control's name. Option Strict Off is what lets handlers read eventSender.Checked on a plain
' Object.
Option Strict Off
Option Explicit On
Imports System.Math
Imports VB = Microsoft.VisualBasic

Partial Friend Class Config74
	Inherits System.Windows.Forms.Form
#Region "Windows Form 設計工具產生的程式碼 "
    ''' <summary>
    ''' Written only by Timer1_Tick, which fills indexes 0 to 14 in reverse bit order: index 14
    ''' takes the status bit of value 1, and index 0 takes the bit of value 16384.
    ''' </summary>
    Public WithEvents DBoolean4 As AxBelbeLia.AxDBoolean
#End Region 
    Private Sub Set_gpio_input_0_CheckedChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Set_gpio_input_0.CheckedChanged
		' Every handler in this form acts only while DefInstance.IsLoaded is True and does
		' nothing otherwise.
		If Not DefInstance.IsLoaded Then Exit Sub
		' Any runtime error in the card call, such as an axis index beyond the arrays, is shown,
		' and PIN23 is set only after the call succeeds.
		On Error GoTo ErrorHandler
		' The literal third argument is the pin for this option, while the logic level already
		' stored for the current axis is passed through unchanged.
		B_8174_set_gpio_input_function(intChoiceCardNo, intChoiceAxisNo, 0, gpio_logic(intChoiceAxisNo)) '輸入腳位選擇回授訊號
		' Storing the pin lets the logic handlers re-send the same pin when only the logic level
		' changes.
		PIN23(intChoiceAxisNo) = 0
		
		Exit Sub
ErrorHandler: 
		MsgBox(Err.Description)
    End Sub
    ''' <summary>
    ''' Same as the pin 0 handler, with pin 1. There is no Checked test, so this runs whenever the
    ''' control's checked state changes in either direction, and the handler that runs last decides
    ''' PIN23.
    ''' </summary>
    Private Sub Set_gpio_input_1_CheckedChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Set_gpio_input_1.CheckedChanged
		If Not DefInstance.IsLoaded Then Exit Sub
		On Error GoTo ErrorHandler
		B_8174_set_gpio_input_function(intChoiceCardNo, intChoiceAxisNo, 1, gpio_logic(intChoiceAxisNo)) '輸入腳位選擇回授訊號
		PIN23(intChoiceAxisNo) = 1
		
		Exit Sub
ErrorHandler: 
		MsgBox(Err.Description)
    End Sub
    Private Sub Set_gpio_input_2_CheckedChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Set_gpio_input_2.CheckedChanged
		If Not DefInstance.IsLoaded Then Exit Sub
		On Error GoTo ErrorHandler
		B_8174_set_gpio_input_function(intChoiceCardNo, intChoiceAxisNo, 2, gpio_logic(intChoiceAxisNo)) '輸入腳位選擇回授訊號
		PIN23(intChoiceAxisNo) = 2
		
		Exit Sub
ErrorHandler: 
		MsgBox(Err.Description)
    End Sub
    Private Sub Set_gpio_input_3_CheckedChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Set_gpio_input_3.CheckedChanged
		If Not DefInstance.IsLoaded Then Exit Sub
		On Error GoTo ErrorHandler
		B_8174_set_gpio_input_function(intChoiceCardNo, intChoiceAxisNo, 3, gpio_logic(intChoiceAxisNo)) '輸入腳位選擇回授訊號
		PIN23(intChoiceAxisNo) = 3
		
		Exit Sub
ErrorHandler: 
		MsgBox(Err.Description)
    End Sub
    Private Sub Set_gpio_input_4_CheckedChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Set_gpio_input_4.CheckedChanged
		If Not DefInstance.IsLoaded Then Exit Sub
		On Error GoTo ErrorHandler
		B_8174_set_gpio_input_function(intChoiceCardNo, intChoiceAxisNo, 4, gpio_logic(intChoiceAxisNo)) '輸入腳位選擇回授訊號
		PIN23(intChoiceAxisNo) = 4
		
		Exit Sub
ErrorHandler: 
		MsgBox(Err.Description)
    End Sub
    Private Sub Set_gpio_input_5_CheckedChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Set_gpio_input_5.CheckedChanged
		If Not DefInstance.IsLoaded Then Exit Sub
		On Error GoTo ErrorHandler
		B_8174_set_gpio_input_function(intChoiceCardNo, intChoiceAxisNo, 5, gpio_logic(intChoiceAxisNo)) '輸入腳位選擇回授訊號
		PIN23(intChoiceAxisNo) = 5
		
		Exit Sub
ErrorHandler: 
		MsgBox(Err.Description)
    End Sub
    ''' <summary>
    ''' Only the option that becomes checked acts. For example, with PIN23(2) = 3 on axis 2,
    ''' checking logic 1 sends card, axis 2, pin 3 and logic 1.
    ''' </summary>
    Private Sub grp_gpio_logic_0_CheckedChanged_1(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles grp_gpio_logic_0.CheckedChanged
		If Not DefInstance.IsLoaded Then Exit Sub
		' Reading eventSender.Checked is late-bound, so a sender without a Checked member would
		' raise a runtime error here, and this handler has no error handler to catch it.
		If eventSender.Checked Then
			gpio_logic(intChoiceAxisNo) = 0
			B_8174_set_gpio_input_function(intChoiceCardNo, intChoiceAxisNo, PIN23(intChoiceAxisNo), gpio_logic(intChoiceAxisNo)) '輸入腳位選擇回授訊號
		End If
	End Sub
    Private Sub grp_gpio_logic_1_CheckedChanged_1(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles grp_gpio_logic_1.CheckedChanged
		If Not DefInstance.IsLoaded Then Exit Sub
		If eventSender.Checked Then
			gpio_logic(intChoiceAxisNo) = 1
			B_8174_set_gpio_input_function(intChoiceCardNo, intChoiceAxisNo, PIN23(intChoiceAxisNo), gpio_logic(intChoiceAxisNo)) '輸入腳位選擇回授訊號
		End If
	End Sub
    ''' <summary>
    ''' Only the right button opens help, and the string passed is the control's own name. Left
    ''' clicks fall through, so normal checking still raises CheckedChanged.
    ''' </summary>
    Private Sub Set_gpio_input_0_MouseDown(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.MouseEventArgs) Handles Set_gpio_input_0.MouseDown
		If Not DefInstance.IsLoaded Then Exit Sub
		
		If eventArgs.Button = System.Windows.Forms.MouseButtons.Right Then
			Call frmhelp_txt("Set_gpio_input_0")
		End If
	End Sub
    Private Sub Set_gpio_input_1_MouseDown(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.MouseEventArgs) Handles Set_gpio_input_1.MouseDown
		If Not DefInstance.IsLoaded Then Exit Sub
		
		If eventArgs.Button = System.Windows.Forms.MouseButtons.Right Then
			Call frmhelp_txt("Set_gpio_input_1")
		End If
	End Sub
    Private Sub Set_gpio_input_2_MouseDown(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.MouseEventArgs) Handles Set_gpio_input_2.MouseDown
		If Not DefInstance.IsLoaded Then Exit Sub
		
		If eventArgs.Button = System.Windows.Forms.MouseButtons.Right Then
			Call frmhelp_txt("Set_gpio_input_2")
		End If
	End Sub
    Private Sub Set_gpio_input_3_MouseDown(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.MouseEventArgs) Handles Set_gpio_input_3.MouseDown
		If Not DefInstance.IsLoaded Then Exit Sub
		
		If eventArgs.Button = System.Windows.Forms.MouseButtons.Right Then
			Call frmhelp_txt("Set_gpio_input_3")
		End If
	End Sub
    Private Sub Set_gpio_input_4_MouseDown(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.MouseEventArgs) Handles Set_gpio_input_4.MouseDown
		If Not DefInstance.IsLoaded Then Exit Sub
		
		If eventArgs.Button = System.Windows.Forms.MouseButtons.Right Then
			Call frmhelp_txt("Set_gpio_input_4")
		End If
	End Sub
    Private Sub Set_gpio_input_5_MouseDown(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.MouseEventArgs) Handles Set_gpio_input_5.MouseDown
		If Not DefInstance.IsLoaded Then Exit Sub
		
		If eventArgs.Button = System.Windows.Forms.MouseButtons.Right Then
			Call frmhelp_txt("Set_gpio_input_5")
		End If
	End Sub
    Private Sub grp_gpio_logic_0_MouseDown(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.MouseEventArgs) Handles grp_gpio_logic_0.MouseDown
		If Not DefInstance.IsLoaded Then Exit Sub
		
		If eventArgs.Button = System.Windows.Forms.MouseButtons.Right Then
			Call frmhelp_txt("grp_gpio_logic_0")
		End If
	End Sub
    Private Sub grp_gpio_logic_1_MouseDown(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.MouseEventArgs) Handles grp_gpio_logic_1.MouseDown
		If Not DefInstance.IsLoaded Then Exit Sub
		
		If eventArgs.Button = System.Windows.Forms.MouseButtons.Right Then
			Call frmhelp_txt("grp_gpio_logic_1")
		End If
	End Sub
    ''' <summary>
    ''' Does nothing unless ChoiceCardType is exactly "PCI-8174"; the IsLoaded test comes only after
    ''' that check. The status is read for the current axis alone, with no card number passed.
    ''' </summary>
    Private Sub Timer1_Tick(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Timer1.Tick
		Dim bits As Integer
		If ChoiceCardType = "PCI-8174" Then
			If Not DefInstance.IsLoaded Then Exit Sub
			B_8174_get_io_status(CShort(intChoiceAxisNo), bits)
			' Each call passes mask And bits, which is 0 or the mask value itself, not 0 or 1. For
			' example, with bits = 5, index 14 gets 1, index 13 gets 0 and index 12 gets 4.
			DBoolean4.SetState(14, 1 And bits) 'datapin0
			DBoolean4.SetState(13, 2 And bits) 'datapin1
			DBoolean4.SetState(12, 4 And bits) 'datapin2
			DBoolean4.SetState(11, 8 And bits) 'datapin3
			DBoolean4.SetState(10, 16 And bits) 'datapin4
			DBoolean4.SetState(9, 32 And bits) 'datapin5
			DBoolean4.SetState(8, 64 And bits) 'datapin6
			DBoolean4.SetState(7, 128 And bits) 'datapin7
			DBoolean4.SetState(6, 256 And bits) 'datapin8
			DBoolean4.SetState(5, 512 And bits) 'datapin9
			DBoolean4.SetState(4, 1024 And bits) 'datapin10
			DBoolean4.SetState(3, 2048 And bits) 'datapin11
			DBoolean4.SetState(2, 4096 And bits) 'datapin12
			DBoolean4.SetState(1, 8192 And bits) 'datapin13
			' The bit of value 16384 is the highest one copied, so status bits of value 32768 and
			' above are not shown.
			DBoolean4.SetState(0, 16384 And bits) 'datapin14
			
		End If
	End Sub
    ''' <summary>
    ''' As with the logic options, only the option that becomes checked stores and sends a mode, so
    ''' the one being unchecked sends nothing. The value goes to Limit_mode first, and that stored
    ''' copy is what is sent.
    ''' </summary>
    Private Sub set_Hardware_Limit_mode_0_CheckedChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles set_Hardware_Limit_mode_0.CheckedChanged
		If Not DefInstance.IsLoaded Then Exit Sub
		If eventSender.Checked Then
			Limit_mode(intChoiceAxisNo) = 0
			' Unlike the GPIO call, this one takes the axis alone, converted to Short, with no
			' card number.
			B_8174_set_limit_mode(CShort(intChoiceAxisNo), CShort(Limit_mode(intChoiceAxisNo)))
		End If
	End Sub
    Private Sub set_Hardware_Limit_mode_1_CheckedChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles set_Hardware_Limit_mode_1.CheckedChanged
		If Not DefInstance.IsLoaded Then Exit Sub
		If eventSender.Checked Then
			Limit_mode(intChoiceAxisNo) = 1
			B_8174_set_limit_mode(CShort(intChoiceAxisNo), CShort(Limit_mode(intChoiceAxisNo)))
		End If
	End Sub
End Class
