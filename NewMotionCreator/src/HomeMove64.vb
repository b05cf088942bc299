' Edits the homing setup of the axis indexed by intChoiceAxisNo, stored in arrays on Operate64a: a
' button set picks the home move mode, two radio buttons pick ERC_output and a text box holds
' ez_count. Each accepted change writes the array entry, then calls B_8164_set_home_config with
' all five stored values for that axis. Load fills the controls while para_flag is 1, so the
' button and text handlers ignore that filling. A timer reloads the mode picture whenever the
' stored mode differs from load_jpg_flag, so the picture follows the mode even when this form did
' not change it.
Option Strict Off
Option Explicit On
Friend Class HomeMove64
    Inherits System.Windows.Forms.Form
    ''' <summary>
    ''' Set to 1 while Load copies stored values into the controls; the button and text handlers
    ''' return at once while it is 1.
    ''' </summary>
    Dim para_flag As Integer
    ''' <summary>
    ''' Mode number of the picture now shown.
    ''' </summary>
    Dim load_jpg_flag As Integer

    Public Sub New()
        MyBase.New()
        ' The instance becomes the shared default either when DefInstance is creating it or when
        ' this form's type holds the program's entry point; any reflection error is ignored.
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
        InitializeComponent()
    End Sub

    Private Sub Close_Renamed_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Close_Renamed.Click
        Me.Close()
        HomeMove64.DefInstance.IsLoaded = False
    End Sub

    Private Sub DBoolean1_ButtonClick(ByVal eventSender As System.Object, ByVal eventArgs As AxBelbeLia._DDBooleanEvents_ButtonClickEvent) Handles DBoolean1.ButtonClick
        Dim buttonNo As Short = eventArgs.buttonNo
        Dim state As Short = eventArgs.state

        If para_flag = 1 Then Exit Sub
        ' Only presses act. Buttons map in reverse, so button 4 gives mode 8 and button 12 gives
        ' mode 0; numbers above 12 are ignored.
        If state = 1 Then
            If buttonNo > 12 Then Exit Sub
            Operate64a.home_move_mode(intChoiceAxisNo) = 12 - buttonNo
            Call B_8164_set_home_config(intChoiceAxisNo, Operate64a.home_move_mode(intChoiceAxisNo), Operate64a.org_logic(intChoiceAxisNo), Operate64a.ez_logic(intChoiceAxisNo), Operate64a.ez_count(intChoiceAxisNo), Operate64a.ERC_output(intChoiceAxisNo))
            load_jpg_flag = Operate64a.home_move_mode(intChoiceAxisNo)
            Dim oldImage As System.Drawing.Image = Image1.Image
            ' Str puts a space before a non-negative number, so mode 8 loads "mode 8.jpg" by a
            ' relative path.
            Image1.Image = System.Drawing.Image.FromFile("mode" & Str(load_jpg_flag) & ".jpg")
            ' The old image is disposed only after the new one is assigned, so the picture box
            ' never shows a disposed image.
            If Not oldImage Is Nothing Then oldImage.Dispose()
        End If
    End Sub

    Private Sub HomeMove64_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Load
        HomeMove64.DefInstance.IsLoaded = True
        para_flag = 1
        DBoolean1.InternalTest(&H8959334)
        ' Uses the same reverse mapping, so mode 8 selects button 4; para_flag stops the button
        ' handler if this raises a click.
        DBoolean1.SetState(12 - Operate64a.home_move_mode(intChoiceAxisNo), 1)
        ' IsLoaded is already True and these radio handlers do not check para_flag. Any
        ' change to Checked here runs a handler, which resends the stored config to the card.
        grp_ERC_output_1.Checked = CBool(Operate64a.ERC_output(intChoiceAxisNo))
        grp_ERC_output_0.Checked = Not CBool(Operate64a.ERC_output(intChoiceAxisNo))
        Text1.Text = Str(Operate64a.ez_count(intChoiceAxisNo))
        ' From here the button and text handlers act on user edits.
        para_flag = 0
        load_jpg_flag = Operate64a.home_move_mode(intChoiceAxisNo)
        Image1.Image = System.Drawing.Image.FromFile("mode" & Str(load_jpg_flag) & ".jpg")
    End Sub

    Private Sub Text1_TextChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Text1.TextChanged
        ' The handlers act only between Load, which sets this flag, and Closed, which clears it
        ' (the Close button and the window's close box alike).
        If Not HomeMove64.DefInstance.IsLoaded Then Exit Sub
        On Error GoTo errhandle
        If para_flag = 1 Then Exit Sub
        ' CInt rounds text such as "2.6" to 3 and raises an error on empty or non-numeric text,
        ' which jumps to errhandle; a negative number falls through to the same message.
        If CInt(Text1.Text) >= 0 Then
            Operate64a.ez_count(intChoiceAxisNo) = CInt(Text1.Text)
            Call B_8164_set_home_config(intChoiceAxisNo, Operate64a.home_move_mode(intChoiceAxisNo), Operate64a.org_logic(intChoiceAxisNo), Operate64a.ez_logic(intChoiceAxisNo), Operate64a.ez_count(intChoiceAxisNo), Operate64a.ERC_output(intChoiceAxisNo))
            ' Without this exit a valid value would reach the error message.
            Exit Sub
        End If
errhandle:
        MsgBox("Positive Integer Number required ")
    End Sub

    Private Sub Timer1_Tick(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Timer1.Tick
        If Not HomeMove64.DefInstance.IsLoaded Then Exit Sub
        ' Also covers a mode changed by code outside this form's button handler.
        If load_jpg_flag <> Operate64a.home_move_mode(intChoiceAxisNo) Then
            load_jpg_flag = Operate64a.home_move_mode(intChoiceAxisNo)
            Dim oldImage As System.Drawing.Image = Image1.Image
            Image1.Image = System.Drawing.Image.FromFile("mode" & Str(load_jpg_flag) & ".jpg")
            If Not oldImage Is Nothing Then oldImage.Dispose()
        End If

    End Sub

    Private Sub grp_ERC_output_1_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles grp_ERC_output_1.CheckedChanged
        If Not HomeMove64.DefInstance.IsLoaded Then Exit Sub
        ' Only the button becoming checked acts, so a switch between the two radio buttons sends
        ' the config once, not twice.
        If sender.Checked Then
            Operate64a.ERC_output(intChoiceAxisNo) = 1
            Call B_8164_set_home_config(intChoiceAxisNo, Operate64a.home_move_mode(intChoiceAxisNo), Operate64a.org_logic(intChoiceAxisNo), Operate64a.ez_logic(intChoiceAxisNo), Operate64a.ez_count(intChoiceAxisNo), Operate64a.ERC_output(intChoiceAxisNo))
        End If
    End Sub

    Private Sub grp_ERC_output_0_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles grp_ERC_output_0.CheckedChanged
        If Not HomeMove64.DefInstance.IsLoaded Then Exit Sub
        If sender.Checked Then
            Operate64a.ERC_output(intChoiceAxisNo) = 0
            Call B_8164_set_home_config(intChoiceAxisNo, Operate64a.home_move_mode(intChoiceAxisNo), Operate64a.org_logic(intChoiceAxisNo), Operate64a.ez_logic(intChoiceAxisNo), Operate64a.ez_count(intChoiceAxisNo), Operate64a.ERC_output(intChoiceAxisNo))
        End If
    End Sub

    Private Sub HomeMove64_Closed(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Closed
        HomeMove64.DefInstance.IsLoaded = False
    End Sub
#Region "Upgrade Support "
	Private Shared m_vb6FormDefInstance As HomeMove64
	Private Shared m_InitializingDefInstance As Boolean
	Public Shared Property DefInstance() As HomeMove64
		Get
			' Makes a new form whenever none exists or the last one was disposed; the flag tells
			' the constructor to register it as the default.
			If m_vb6FormDefInstance Is Nothing OrElse m_vb6FormDefInstance.IsDisposed Then
				m_InitializingDefInstance = True
				m_vb6FormDefInstance = New HomeMove64()
				m_InitializingDefInstance = False
			End If
			DefInstance = m_vb6FormDefInstance
		End Get
		Set(ByVal Value As HomeMove64)
            m_vb6FormDefInstance = Value
		End Set
	End Property
    ''' <summary>
    ''' Per-instance, so a newly made default instance starts with its handlers inactive until Load
    ''' runs.
    ''' </summary>
    Dim m_IsLoaded As Boolean = False
    Public Property IsLoaded() As Boolean
        Get
            Return m_IsLoaded
        End Get
        Set(ByVal Value As Boolean)
            m_IsLoaded = Value
        End Set
    End Property
#End Region
End Class
