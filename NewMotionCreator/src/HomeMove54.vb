' Lets the user edit the homing settings of the axis chosen by intChoiceAxisNo and pushes each
' change to the card. The controls are a button group for home mode, two radio buttons for ERC
' output and a text box for EZ count. Every handler writes one entry of the shared per-axis arrays
' in Operate54a and then resends all six values through B_8154_set_home_config. Load fills the
' controls while para_flag is 1, which keeps the button and text handlers from writing back.
' IsLoaded gates the remaining handlers and Timer1, and Timer1 swaps the mode picture whenever the
' shared home mode no longer matches the one shown.
Option Strict Off
Option Explicit On

Friend Class HomeMove54
    Inherits System.Windows.Forms.Form
    'EZMotion-MC
    ' 檔案名稱：              8154_hom.frm
    ' 說明：                  設定PCI-8154 資料:
    '                               1. Home mode 
    '                               2. ORG 訊號 Logic
    '                               3. EZ 訊號 Logic
    '                               4. EZ Count
    ' 使用語言：          Microsoft Visual Basic 6.0
    ' 日期：                       1997/11/4
    ' 最後更新：             1999/7/13
    Private Shared m_vb6FormDefInstance As HomeMove54
    Private Shared m_InitializingDefInstance As Boolean
    ''' <summary>
    ''' Set to 1 only while Load fills the controls, so DBoolean1 and Text1 handlers return without
    ''' saving or resending.
    ''' </summary>
    Dim para_flag As Integer 'used to prevent sevweal activities activated simutaneously
    ''' <summary>
    ''' Home mode whose picture is currently displayed; Timer1 compares it with the shared array to
    ''' decide whether to reload.
    ''' </summary>
    Dim load_jpg_flag As Integer
    Private m_IsLoaded As Boolean = False

    ''' <summary>
    ''' Registers itself as the default instance only when DefInstance is constructing it, or when
    ''' this form is the entry point's declaring type; any reflection failure is swallowed.
    ''' </summary>
    Public Sub New()
        MyBase.New()
        If m_vb6FormDefInstance Is Nothing Then
            If m_InitializingDefInstance Then
                m_vb6FormDefInstance = Me
            Else
                Try
                    If System.Reflection.Assembly.GetExecutingAssembly.EntryPoint.DeclaringType Is Me.GetType Then
                        m_vb6FormDefInstance = Me
                    End If
                Catch
                End Try
            End If
        End If
        InitializeComponent()
    End Sub

    Public Shared Property DefInstance() As HomeMove54
        Get
            If m_vb6FormDefInstance Is Nothing OrElse m_vb6FormDefInstance.IsDisposed Then
                ' The flag is raised around construction so the constructor stores the new form as
                ' the default instance.
                m_InitializingDefInstance = True
                m_vb6FormDefInstance = New HomeMove54()
                m_InitializingDefInstance = False
            End If
            DefInstance = m_vb6FormDefInstance
        End Get
        Set(ByVal Value As HomeMove54)
            m_vb6FormDefInstance = Value
        End Set
    End Property

    Public Property IsLoaded() As Boolean
        Get
            IsLoaded = m_IsLoaded
        End Get
        Set(ByVal Value As Boolean)
            m_IsLoaded = Value
        End Set
    End Property

    Private Sub Close_Renamed_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Close_Renamed.Click
        Me.Close()
        HomeMove54.DefInstance.IsLoaded = False
    End Sub

    Private Sub DBoolean1_ButtonClick(ByVal eventSender As System.Object, ByVal eventArgs As AxBelbeLia._DDBooleanEvents_ButtonClickEvent) Handles DBoolean1.ButtonClick
        If para_flag = 1 Then Exit Sub
        ' Only a pressed state acts, and button numbers above 12 are ignored.
        If eventArgs.state = 1 Then
            If eventArgs.buttonNo <= 12 Then
                ' Numbering is reversed: buttonNo 12 gives mode 0 and buttonNo 9 gives mode 3.
                Operate54a.Home_mode(intChoiceAxisNo) = 12 - eventArgs.buttonNo
                ' All six per-axis values are sent, so the untouched settings are resent
                ' unchanged.
                Call B_8154_set_home_config(CShort(intChoiceAxisNo), CShort(Operate54a.Home_mode(intChoiceAxisNo)), CShort(Operate54a.org_logic(intChoiceAxisNo)), CShort(Operate54a.ez_logic(intChoiceAxisNo)), CShort(Operate54a.ez_count(intChoiceAxisNo)), CShort(Operate54a.ERC_Out(intChoiceAxisNo)))
                load_jpg_flag = Operate54a.Home_mode(intChoiceAxisNo)
                Dim oldImage As Image = Image1.Image
                ' Str gives a leading space for non-negative numbers, so mode 3 loads "mode 3.jpg"
                ' from the current directory.
                Image1.Image = Image.FromFile("mode" & Str(load_jpg_flag) & ".jpg")
                ' The previous image is disposed only after the new one is assigned, which
                ' releases its file and GDI resources.
                If oldImage IsNot Nothing Then oldImage.Dispose()
            End If
        End If
    End Sub
	Private Sub HomeMove54_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Load
        HomeMove54.DefInstance.IsLoaded = True
		para_flag = 1
        DBoolean1.InternalTest(144020276)
        ' 12 - mode is the inverse of the button mapping, so mode 3 presses button 9.
        DBoolean1.SetState(CShort(12 - Operate54a.Home_mode(intChoiceAxisNo)), 1)
		' ERC_Out is nonzero means output 1. The radio handlers are not gated by para_flag, and
		' IsLoaded is already True here, so setting these can rewrite ERC_Out and resend the
		' config.
		grp_ERC_output_1.Checked = (Operate54a.ERC_Out(intChoiceAxisNo) <> 0)
		grp_ERC_output_0.Checked = Not (Operate54a.ERC_Out(intChoiceAxisNo) <> 0)
        ' Str adds a leading space, and the resulting TextChanged is ignored because para_flag is
        ' still 1.
        Text1.Text = Str(Operate54a.ez_count(intChoiceAxisNo))
        para_flag = 0
		load_jpg_flag = Operate54a.Home_mode(intChoiceAxisNo)
		Image1.Image = Image.FromFile("mode" & Str(load_jpg_flag) & ".jpg")
    End Sub

	
	Private Sub Text1_TextChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Text1.TextChanged
		' m_IsLoaded is set True in Load and False by Close, so text changes outside that
		' window are ignored.
		If m_IsLoaded = False Then Exit Sub
		
		On Error GoTo Error_Handler
        If para_flag = 1 Then Exit Sub
		' Non-numeric text makes CInt raise an error and negative text or a count above 32767
		' jumps there too, so all end at the same message. Zero is accepted.
		If CInt(Text1.Text) >= 0 AndAlso CInt(Text1.Text) <= Short.MaxValue Then
            Operate54a.ez_count(intChoiceAxisNo) = CInt(Text1.Text)
            Call B_8154_set_home_config(CShort(intChoiceAxisNo), CShort(Operate54a.Home_mode(intChoiceAxisNo)), CShort(Operate54a.org_logic(intChoiceAxisNo)), CShort(Operate54a.ez_logic(intChoiceAxisNo)), CShort(Operate54a.ez_count(intChoiceAxisNo)), CShort(Operate54a.ERC_Out(intChoiceAxisNo)))
        Else
            GoTo Error_Handler
        End If
        Exit Sub
Error_Handler: 
        MsgBox("Positive Integer Number required ")
    End Sub
	Private Sub Timer1_Tick(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Timer1.Tick
		If DefInstance.IsLoaded = False Then Exit Sub
		' Covers both a changed array entry and a change of intChoiceAxisNo, since either makes
		' the selected mode differ from the shown one.
		If load_jpg_flag <> Operate54a.Home_mode(intChoiceAxisNo) Then
			load_jpg_flag = Operate54a.Home_mode(intChoiceAxisNo)
			Dim oldImage As Image = Image1.Image
			Image1.Image = Image.FromFile("mode" & Str(load_jpg_flag) & ".jpg")
			If oldImage IsNot Nothing Then oldImage.Dispose()
		End If
	End Sub
	Private Sub grp_ERC_output_1_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles grp_ERC_output_1.CheckedChanged
		If DefInstance.IsLoaded = False Then Exit Sub
		' Switching buttons fires both handlers, but only the newly checked one stores a value, so
		' ERC_Out ends as exactly 1 or 0.
		If sender.Checked Then
			Operate54a.ERC_Out(intChoiceAxisNo) = 1
			Call B_8154_set_home_config(CShort(intChoiceAxisNo), CShort(Operate54a.Home_mode(intChoiceAxisNo)), CShort(Operate54a.org_logic(intChoiceAxisNo)), CShort(Operate54a.ez_logic(intChoiceAxisNo)), CShort(Operate54a.ez_count(intChoiceAxisNo)), CShort(Operate54a.ERC_Out(intChoiceAxisNo)))
		End If
	End Sub
	Private Sub grp_ERC_output_0_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles grp_ERC_output_0.CheckedChanged
		If DefInstance.IsLoaded = False Then Exit Sub
		' Mirror of the handler above, storing 0 when this button becomes checked.
		If sender.Checked Then
			Operate54a.ERC_Out(intChoiceAxisNo) = 0
			Call B_8154_set_home_config(CShort(intChoiceAxisNo), CShort(Operate54a.Home_mode(intChoiceAxisNo)), CShort(Operate54a.org_logic(intChoiceAxisNo)), CShort(Operate54a.ez_logic(intChoiceAxisNo)), CShort(Operate54a.ez_count(intChoiceAxisNo)), CShort(Operate54a.ERC_Out(intChoiceAxisNo)))
		End If
	End Sub
	Private Sub HomeMove54_Closed(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Closed
		' Clearing the flag stops Timer1 and the radio handlers from acting after the form closes.
		HomeMove54.DefInstance.IsLoaded = False
	End Sub
End Class
