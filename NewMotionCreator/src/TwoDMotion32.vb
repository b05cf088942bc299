' A Windows Forms window that declares jog buttons, a step text box, mode radio buttons, paired
' scroll bars with lock check boxes, and public fields for motion state such as positions, step
' size, velocities, thread IDs and start flags. The constructor may record the first instance in a
' shared field and then builds the controls. Dispose releases the components container before the
' base form.
Option Strict Off
Option Explicit On
Imports System.Threading
Partial Friend Class TwoDMotion32
	Inherits System.Windows.Forms.Form
    Public WithEvents Command1 As System.Windows.Forms.Button
    Public WithEvents Command4 As System.Windows.Forms.Button
    Public WithEvents C_J1 As System.Windows.Forms.Button
    Public WithEvents C_J4 As System.Windows.Forms.Button
    Public WithEvents C_J2 As System.Windows.Forms.Button
    Public WithEvents C_J3 As System.Windows.Forms.Button
    Public WithEvents T_Step As System.Windows.Forms.TextBox
    Public WithEvents O_Mode1 As System.Windows.Forms.RadioButton
    Public WithEvents O_Mode0 As System.Windows.Forms.RadioButton
    Public WithEvents Label10 As System.Windows.Forms.Label
    Public WithEvents SX As System.Windows.Forms.HScrollBar
    Public WithEvents SY As System.Windows.Forms.HScrollBar
    Public WithEvents Label5 As System.Windows.Forms.Label
    Public WithEvents Lock1 As System.Windows.Forms.CheckBox
    Public WithEvents SXO As System.Windows.Forms.HScrollBar
    Public WithEvents Label6 As System.Windows.Forms.Label
    Public WithEvents SYO As System.Windows.Forms.HScrollBar
    Public WithEvents Lock2 As System.Windows.Forms.CheckBox
    Public WithEvents Frame9 As System.Windows.Forms.GroupBox
    Public WithEvents Label2 As System.Windows.Forms.Label
    Public WithEvents O_Mode2 As System.Windows.Forms.RadioButton
    Public WithEvents O_HY As System.Windows.Forms.RadioButton
    Public WithEvents O_HX As System.Windows.Forms.RadioButton
    Public WithEvents Frame12 As System.Windows.Forms.GroupBox
    Public WithEvents Frame10 As System.Windows.Forms.GroupBox
    Public WithEvents Frame8 As System.Windows.Forms.GroupBox
    Public WithEvents Label12 As System.Windows.Forms.Label
    Private components As System.ComponentModel.IContainer
    Public ToolTip1 As System.Windows.Forms.ToolTip
    ''' <summary>
    ''' The shared default instance. The constructor only fills it while it is still Nothing, so
    ''' later instances never replace it.
    ''' </summary>
    Private Shared m_vb6FormDefInstance As TwoDMotion32
    Private Shared m_InitializingDefInstance As Boolean
    Dim Page As Integer
    ''' <summary>
    ''' Declared without As, so XRatio is Object under Option Strict Off; only YRatio on the next
    ''' line is Double. StopButton, StartX, MVel, SVel, DivDegree and CmdX follow the same rule.
    ''' </summary>
    Dim XRatio
    Dim YRatio As Double
    Dim RoomFactor As Integer
    Dim PI() As Integer
    Dim k As Integer
    Dim StopButton
    Dim RunButton As Boolean
    Dim ExFactor As Integer
    Dim StartX
    Dim StartY As Double
    Dim HomeSel As Integer
    Public bn As Integer
    Public status As Integer
    Public Total_Card As Integer
    Public Pair As Integer
    Public Jog As Integer
    Public hJogThread As Integer
    Public hInterThread As Integer
    Public hThreadID As Integer
    Public iThreadID As Integer
    Public ThreadID As Integer
    Public CurPosX As Double
    Public CurPosY As Double
    Public StepSize As Double
    Public OpMode As Integer
    Public MVel
    Public SVel
    Public Tacc As Double
    Public DivDegree
    Public MoveDegree As Double
    Public DivAxis As Integer
    Public CmdX
    Public CmdY As Double
    Public InterStart As Boolean
    Public cardNo As Integer
    Public JogStart As Boolean
    Public JogType As Integer
    Public MaxSpeedLimit As Double
    ' A fresh Graphics for each use: PixelsToTwipsX/Y dispose the one they are given.
    ReadOnly Property g As Graphics
        Get
            Return Me.CreateGraphics()
        End Get
    End Property
    Dim m_IsLoaded As Boolean = False

    Public Sub New()
        MyBase.New()
        If m_vb6FormDefInstance Is Nothing Then
            ' While the shared flag is set, any new instance becomes the default, with no further
            ' check.
            If m_InitializingDefInstance Then
                m_vb6FormDefInstance = Me
            Else
                Try
                    ' Otherwise the instance is kept only when the assembly's entry point is
                    ' declared on this form class. EntryPoint is Nothing for an assembly without
                    ' one, and the empty Catch swallows the resulting exception, leaving the field
                    ' Nothing.
                    If System.Reflection.Assembly.GetExecutingAssembly.EntryPoint.DeclaringType Is Me.GetType Then
                        m_vb6FormDefInstance = Me
                    End If
                Catch
                End Try
            End If
        End If
        InitializeComponent()
    End Sub

    Protected Overloads Overrides Sub Dispose(ByVal Disposing As Boolean)
        ' The components container may never have been created, so it is disposed only when
        ' present and only on an explicit dispose.
        If Disposing AndAlso Not components Is Nothing Then
            components.Dispose()
        End If
        ' The base form is disposed in every case, including finalizer calls where Disposing is
        ' False.
        MyBase.Dispose(Disposing)
    End Sub
End Class
