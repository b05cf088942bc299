' Lets the user edit the homing settings of the axis chosen by intChoiceAxisNo: a 13-button
' selector sets the home mode, two radio buttons set ERC output, and a text box sets ez_count.
' Each edit writes one entry of the Operate74a arrays and then sends all six values to
' B_8174_set_home_config. Load copies the arrays into the controls while para_flag is 1, and
' IsLoaded keeps the other handlers idle outside Load–Close. A timer swaps the mode picture
' whenever Home_mode changes. DefInstance supplies one shared instance of the form.
Option Strict Off
Option Explicit On

Partial Friend Class HomeMove74
	Inherits System.Windows.Forms.Form
	''' <summary>
	''' Shared default instance returned by DefInstance.
	''' </summary>
	Private Shared m_vb6FormDefInstance As HomeMove74
	''' <summary>
	''' True only while the DefInstance getter is constructing, so that the constructor adopts the
	''' new object as the default.
	''' </summary>
	Private Shared m_InitializingDefInstance As Boolean
    Dim para_flag As Integer
    Dim load_jpg_flag As Integer
	Private m_IsLoaded As Boolean = False

	Public Sub New()
		MyBase.New()
		If m_vb6FormDefInstance Is Nothing Then
			If m_InitializingDefInstance Then
				m_vb6FormDefInstance = Me
			Else
				' Reflection failures, for example when EntryPoint is Nothing, are swallowed and
				' no default is set.
				Try
					'For the start-up form, the first instance created is the default instance.
					If System.Reflection.Assembly.GetExecutingAssembly.EntryPoint.DeclaringType Is Me.GetType Then
						m_vb6FormDefInstance = Me
					End If
				Catch
				End Try
			End If
		End If
		InitializeComponent()
	End Sub

	Public Shared Property DefInstance() As HomeMove74
		Get
			' A closed (disposed) form is replaced by a fresh one, so callers never get a disposed
			' instance.
			If m_vb6FormDefInstance Is Nothing OrElse m_vb6FormDefInstance.IsDisposed Then
				m_InitializingDefInstance = True
				m_vb6FormDefInstance = New HomeMove74()
				m_InitializingDefInstance = False
			End If
			DefInstance = m_vb6FormDefInstance
		End Get
		Set(ByVal Value As HomeMove74)
			m_vb6FormDefInstance = Value
		End Set
	End Property

	Public Property IsLoaded() As Boolean
		Get
			Return m_IsLoaded
		End Get
		Set(ByVal Value As Boolean)
			m_IsLoaded = Value
		End Set
	End Property

	Private Sub Close_Renamed_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Close_Renamed.Click
		Me.Close()
        HomeMove74.DefInstance.IsLoaded = False
    End Sub
	Private Sub DBoolean1_ButtonClick(ByVal eventSender As System.Object, ByVal eventArgs As AxBelbeLia._DDBooleanEvents_ButtonClickEvent) Handles DBoolean1.ButtonClick
        ' Load sets para_flag to 1 while it calls SetState, so any ButtonClick raised then does
        ' not write to the card.
        If para_flag = 1 Then
            Exit Sub
        End If
        If eventArgs.state = 1 Then
            If eventArgs.buttonNo > 12 Then Exit Sub
            ' Buttons map to modes in reverse: button 12 gives mode 0, button 2 gives mode 10.
            Operate74a.Home_mode(intChoiceAxisNo) = 12 - eventArgs.buttonNo
            B_8174_set_home_config(CShort(intChoiceAxisNo), CShort(Operate74a.Home_mode(intChoiceAxisNo)), CShort(Operate74a.org_logic(intChoiceAxisNo)), CShort(Operate74a.ez_logic(intChoiceAxisNo)), CShort(Operate74a.ez_count(intChoiceAxisNo)), CShort(Operate74a.ERC_Out(intChoiceAxisNo)))
            load_jpg_flag = Operate74a.Home_mode(intChoiceAxisNo)
            ' The old picture is disposed only after the new one is assigned, so the control never
            ' holds a disposed image. This also releases the file that Image.FromFile keeps open.
            Dim oldImage As System.Drawing.Image = Image1.Image
            ' Str puts a leading space before non-negative numbers, so mode 3 loads "mode 3.jpg".
            Image1.Image = System.Drawing.Image.FromFile("mode" & Str(load_jpg_flag) & ".jpg")
            If oldImage IsNot Nothing Then oldImage.Dispose()
        End If
    End Sub
	Private Sub HomeMove74_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Load
        HomeMove74.DefInstance.IsLoaded = True
        ' IsLoaded is already True here, so para_flag is what stops Text1_TextChanged from writing
        ' back when Text1 is filled.
        para_flag = 1
        DBoolean1.InternalTest(144020276)
        ' Inverse of the mapping in DBoolean1_ButtonClick: mode 10 selects button 2.
        DBoolean1.SetState(CShort(12 - Operate74a.Home_mode(intChoiceAxisNo)), 1)
        ' Any nonzero ERC_Out checks the "1" button. The two buttons are always set to opposite
        ' states.
        grp_ERC_output_1.Checked = IIf(Operate74a.ERC_Out(intChoiceAxisNo), True, False)
        grp_ERC_output_0.Checked = IIf(Operate74a.ERC_Out(intChoiceAxisNo), False, True)
        Text1.Text = Str(Operate74a.ez_count(intChoiceAxisNo))
        para_flag = 0
        load_jpg_flag = Operate74a.Home_mode(intChoiceAxisNo)
        Image1.Image = System.Drawing.Image.FromFile("mode" & Str(load_jpg_flag) & ".jpg")
    End Sub
    Private Sub Text1_TextChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Text1.TextChanged
        ' IsLoaded is True only between Load and Close. Events raised before Load, such as
        ' the designer setting Text1 to "Text1", are ignored here.
        If HomeMove74.DefInstance.IsLoaded = False Then
            Return
        End If
        ' Text that CInt cannot convert jumps to the message below. A count above 32767 also
        ' lands there, so the card is not updated.
        On Error GoTo control_no
        If para_flag = 1 Then Exit Sub
        ' The upper bound keeps the later CShort conversion of ez_count from overflowing.
        If CInt(Text1.Text) >= 0 AndAlso CInt(Text1.Text) <= Short.MaxValue Then
            Operate74a.ez_count(intChoiceAxisNo) = CInt(Text1.Text)
            ' All six settings are sent on every call, so the other five come from the arrays
            ' unchanged.
            B_8174_set_home_config(CShort(intChoiceAxisNo), CShort(Operate74a.Home_mode(intChoiceAxisNo)), CShort(Operate74a.org_logic(intChoiceAxisNo)), CShort(Operate74a.ez_logic(intChoiceAxisNo)), CShort(Operate74a.ez_count(intChoiceAxisNo)), CShort(Operate74a.ERC_Out(intChoiceAxisNo)))
        Else
control_no:
            MsgBox("Positive Integer Number required ")
            Exit Sub
        End If
    End Sub
    Private Sub Timer1_Tick(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Timer1.Tick
        If HomeMove74.DefInstance.IsLoaded = False Then Return
        ' Only redraws when the mode differs from the one last shown.
        If load_jpg_flag <> Operate74a.Home_mode(intChoiceAxisNo) Then
            load_jpg_flag = Operate74a.Home_mode(intChoiceAxisNo)
            Dim oldImage As System.Drawing.Image = Image1.Image
            Image1.Image = System.Drawing.Image.FromFile("mode" & Str(load_jpg_flag) & ".jpg")
            If oldImage IsNot Nothing Then oldImage.Dispose()
        End If
    End Sub

    Private Sub grp_ERC_output_1_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles grp_ERC_output_1.CheckedChanged
        If HomeMove74.DefInstance.IsLoaded = False Then
            Return
        End If
        ' Switching buttons raises CheckedChanged on both. Only the one that becomes checked
        ' writes, so the card gets a single call.
        If sender.Checked Then
            Operate74a.ERC_Out(intChoiceAxisNo) = 1
            B_8174_set_home_config(CShort(intChoiceAxisNo), CShort(Operate74a.Home_mode(intChoiceAxisNo)), CShort(Operate74a.org_logic(intChoiceAxisNo)), CShort(Operate74a.ez_logic(intChoiceAxisNo)), CShort(Operate74a.ez_count(intChoiceAxisNo)), CShort(Operate74a.ERC_Out(intChoiceAxisNo)))
        End If
    End Sub

    Private Sub grp_ERC_output_0_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles grp_ERC_output_0.CheckedChanged
        If HomeMove74.DefInstance.IsLoaded = False Then
            Return
        End If
        If sender.Checked Then
            Operate74a.ERC_Out(intChoiceAxisNo) = 0
            B_8174_set_home_config(CShort(intChoiceAxisNo), CShort(Operate74a.Home_mode(intChoiceAxisNo)), CShort(Operate74a.org_logic(intChoiceAxisNo)), CShort(Operate74a.ez_logic(intChoiceAxisNo)), CShort(Operate74a.ez_count(intChoiceAxisNo)), CShort(Operate74a.ERC_Out(intChoiceAxisNo)))
        End If
    End Sub
    Private Sub HomeMove74_Closed(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Closed
        HomeMove74.DefInstance.IsLoaded = False
    End Sub
End Class
