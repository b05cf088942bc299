' Lets the user edit the homing settings of the axis chosen in intChoiceAxisNo: the home mode, the
' ERC output and the EZ count, all held in the Operate02a arrays. Each edit writes the new value
' into its array slot and passes all six of that axis's values to B_8102_set_home_config. Load
' copies the stored values into the controls while para_flag is 1, so the button and text handlers
' ignore those changes. The timer shows a picture of the current home mode and reloads it whenever
' Home_mode changes. DefInstance keeps one shared form instance.
Option Strict Off
Option Explicit On

Friend Class HomeMove02
	Inherits System.Windows.Forms.Form
    ''' <summary>
    ''' Set to 1 while Load fills the controls, so the DBoolean1 and Text1 handlers skip those
    ''' changes.
    ''' </summary>
    Dim para_flag As Integer
    ''' <summary>
    ''' Home mode whose picture Image1 shows now, compared by the timer to avoid reloading the file.
    ''' </summary>
    Dim load_jpg_flag As Integer
	
	
	
	Private Sub Close_Renamed_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Close_Renamed.Click
		Me.Close()
		DefInstance.IsLoaded = False
	End Sub
	
	
	Private Sub DBoolean1_ButtonClick(ByVal eventSender As System.Object, ByVal eventArgs As AxBelbeLia._DDBooleanEvents_ButtonClickEvent) Handles DBoolean1.ButtonClick
		
		Dim state As Short
		Dim buttonNo As Short
		state = eventArgs.state
		buttonNo = eventArgs.buttonNo
		If para_flag = 1 Then Exit Sub
		If state = 1 Then
			If buttonNo > 12 Then Exit Sub
			' Button numbers map in reverse order: button 3 gives mode 9, button 12 gives mode 0.
			' Load uses the same 12 - mode mapping.
			Operate02a.Home_mode(intChoiceAxisNo) = 12 - buttonNo
			B_8102_set_home_config(intChoiceAxisNo, Operate02a.Home_mode(intChoiceAxisNo), Operate02a.org_logic(intChoiceAxisNo), Operate02a.ez_logic(intChoiceAxisNo), Operate02a.ez_count(intChoiceAxisNo), Operate02a.ERC_Out(intChoiceAxisNo))
			load_jpg_flag = Operate02a.Home_mode(intChoiceAxisNo)
			Dim oldImage As Image = Image1.Image
			' Str adds a leading space to non-negative numbers, so mode 9 loads "mode 9.jpg" from
			' the current directory.
			Image1.Image = Image.FromFile("mode" & Str(load_jpg_flag) & ".jpg")
			' Image.FromFile keeps the file open until the image is disposed, so the replaced
			' image is released here.
			If oldImage IsNot Nothing Then oldImage.Dispose()
		End If
	End Sub
	
	Private Sub HomeMove02_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Load
        DefInstance.IsLoaded = True
		para_flag = 1
        DBoolean1.InternalTest(144020276)
        DBoolean1.SetState(CShort(12 - Operate02a.Home_mode(intChoiceAxisNo)), 1)
        ' The ERC handlers check only IsLoaded, which is already True, so these assignments can
        ' reach them and send the stored values again.
        grp_ERC_output_1.Checked = CBool(Operate02a.ERC_Out(intChoiceAxisNo))
        grp_ERC_output_0.Checked = Not CBool(Operate02a.ERC_Out(intChoiceAxisNo))

		Text1.Text = Str(Operate02a.ez_count(intChoiceAxisNo))
		para_flag = 0
		' Sets the shown mode so the timer's first tick does not load the same file again.
		load_jpg_flag = Operate02a.Home_mode(intChoiceAxisNo)
		Image1.Image = Image.FromFile("mode" & Str(load_jpg_flag) & ".jpg")
	End Sub
	
	Private Sub Text1_TextChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Text1.TextChanged
        ' Handlers act only after Load sets IsLoaded to True. This skips the control changes
        ' made during InitializeComponent.
        If DefInstance.IsLoaded = False Then Exit Sub
		' A failed CInt, as with "abc" or empty text, jumps to the message; "-3" reaches the same
		' message through Else.
		On Error GoTo ErrLine
		If para_flag = 1 Then Exit Sub
		If CInt(Text1.Text) >= 0 Then
			Operate02a.ez_count(intChoiceAxisNo) = CInt(Text1.Text)
			B_8102_set_home_config(intChoiceAxisNo, Operate02a.Home_mode(intChoiceAxisNo), Operate02a.org_logic(intChoiceAxisNo), Operate02a.ez_logic(intChoiceAxisNo), Operate02a.ez_count(intChoiceAxisNo), Operate02a.ERC_Out(intChoiceAxisNo))
		Else
ErrLine: 
			MsgBox("Positive Integer Number required ")
		End If
	End Sub
	
	Private Sub Timer1_Tick(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Timer1.Tick
        If DefInstance.IsLoaded = False Then Exit Sub
		' Picks up Home_mode changes made elsewhere; the button handler already updates
		' load_jpg_flag, so its own changes are not reloaded.
		If load_jpg_flag <> Operate02a.Home_mode(intChoiceAxisNo) Then
			load_jpg_flag = Operate02a.Home_mode(intChoiceAxisNo)
			Dim oldImage As Image = Image1.Image
			Image1.Image = Image.FromFile("mode" & Str(load_jpg_flag) & ".jpg")
			If oldImage IsNot Nothing Then oldImage.Dispose()
		End If
	End Sub
	
	Private Sub grp_ERC_output_1_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles grp_ERC_output_1.CheckedChanged
        If DefInstance.IsLoaded = False Then Exit Sub
		Dim value As Object = sender.Checked
		
		' Acts only on the button that becomes checked, so switching the pair calls
		' B_8102_set_home_config once, not twice.
		If CBool(value) Then
			Operate02a.ERC_Out(intChoiceAxisNo) = 1
			B_8102_set_home_config(intChoiceAxisNo, Operate02a.Home_mode(intChoiceAxisNo), Operate02a.org_logic(intChoiceAxisNo), Operate02a.ez_logic(intChoiceAxisNo), Operate02a.ez_count(intChoiceAxisNo), Operate02a.ERC_Out(intChoiceAxisNo))
		End If
	End Sub
	
	Private Sub grp_ERC_output_0_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles grp_ERC_output_0.CheckedChanged
        If DefInstance.IsLoaded = False Then Exit Sub
		Dim value As Object = sender.Checked
		
		If CBool(value) Then
			Operate02a.ERC_Out(intChoiceAxisNo) = 0
			B_8102_set_home_config(intChoiceAxisNo, Operate02a.Home_mode(intChoiceAxisNo), Operate02a.org_logic(intChoiceAxisNo), Operate02a.ez_logic(intChoiceAxisNo), Operate02a.ez_count(intChoiceAxisNo), Operate02a.ERC_Out(intChoiceAxisNo))
		End If
	End Sub
	
	Private Sub HomeMove02_Closed(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Closed
		DefInstance.IsLoaded = False
	End Sub
    Dim m_IsLoaded As Boolean = False

    Public Sub New()
        MyBase.New()
        ' The instance registers as the default when DefInstance creates it, or when it is the
        ' first start-up form.
        If m_vb6FormDefInstance Is Nothing Then
            If m_InitializingDefInstance Then
                m_vb6FormDefInstance = Me
            Else
                Try
                    'For the start-up form, the first instance created is the default instance.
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
    Public Property IsLoaded() As Boolean
        Get
            Return m_IsLoaded
        End Get
        Set(ByVal Value As Boolean)
            m_IsLoaded = Value
        End Set
    End Property
    Private Shared m_vb6FormDefInstance As HomeMove02
    Private Shared m_InitializingDefInstance As Boolean
    Public Shared Property DefInstance() As HomeMove02
        Get
            ' Creates the shared form again after the earlier one is disposed, for example after
            ' Close, and the flag makes the constructor store it.
            If m_vb6FormDefInstance Is Nothing OrElse m_vb6FormDefInstance.IsDisposed Then
                m_InitializingDefInstance = True
                m_vb6FormDefInstance = New HomeMove02()
                m_InitializingDefInstance = False
            End If
            DefInstance = m_vb6FormDefInstance
        End Get
        Set(ByVal Value As HomeMove02)
            m_vb6FormDefInstance = Value
        End Set
    End Property
End Class
