Partial Friend Class TwoDMotion02
    Inherits System.Windows.Forms.Form
#Region "Windows Form Designer generated code "
    Friend WithEvents ToolTip1 As System.Windows.Forms.ToolTip
    Friend WithEvents T_Step As System.Windows.Forms.TextBox
    Friend WithEvents O_Mode1 As System.Windows.Forms.RadioButton
    Friend WithEvents O_Mode0 As System.Windows.Forms.RadioButton
    Friend WithEvents O_Mode2 As System.Windows.Forms.RadioButton
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents O_HY As System.Windows.Forms.RadioButton
    Friend WithEvents O_HX As System.Windows.Forms.RadioButton
    Friend WithEvents T_CmdY As System.Windows.Forms.TextBox
    Private components As System.ComponentModel.IContainer
    Private bolInRWData As Boolean
    Private Shared m_vb6FormDefInstance As TwoDMotion02
    Private Shared m_InitializingDefInstance As Boolean
    Private m_IsLoaded As Boolean
    Public Shared Property DefInstance() As TwoDMotion02
        Get
            If m_vb6FormDefInstance Is Nothing OrElse m_vb6FormDefInstance.IsDisposed Then
                m_InitializingDefInstance = True
                m_vb6FormDefInstance = New TwoDMotion02()
                m_InitializingDefInstance = False
            End If
            DefInstance = m_vb6FormDefInstance
        End Get
        Set(ByVal Value As TwoDMotion02)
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
    Private intChoiceCardNo1 As Integer
    Private intChoiceAxisNo1 As Integer
    Private intChoiceCardNo2 As Integer
    Private intChoiceAxisNo2 As Integer
    Private para_flag As Integer
    Private PPdataCount As Integer
    Private srtDIR As Integer
    ' As Config02's: the default instance is set before the controls are built, so a handler that
    ' reads DefInstance while InitializeComponent runs finds it instead of building another form.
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
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(TwoDMotion02))
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.Frm_Mode = New System.Windows.Forms.GroupBox
        Me.T_Step = New System.Windows.Forms.TextBox
        Me.O_Mode1 = New System.Windows.Forms.RadioButton
        Me.O_Mode0 = New System.Windows.Forms.RadioButton
        Me.O_Mode2 = New System.Windows.Forms.RadioButton
        Me.Label5 = New System.Windows.Forms.Label
        Me.Frm_Home = New System.Windows.Forms.GroupBox
        Me.O_HY = New System.Windows.Forms.RadioButton
        Me.O_HX = New System.Windows.Forms.RadioButton
        Me.Home_Backward = New System.Windows.Forms.Button
        Me.Home_Forward = New System.Windows.Forms.Button
        Me.Frm_Command = New System.Windows.Forms.GroupBox
        Me.C_Clear_Command = New System.Windows.Forms.Button
        Me.T_CmdY = New System.Windows.Forms.TextBox
        Me.T_CmdX = New System.Windows.Forms.TextBox
        Me.Label18 = New System.Windows.Forms.Label
        Me.Label17 = New System.Windows.Forms.Label
        Me.Timer1 = New System.Windows.Forms.Timer(Me.components)
        Me.Frm_Jog_Command = New System.Windows.Forms.GroupBox
        Me.C_XFYB = New System.Windows.Forms.Button
        Me.C_XBYB = New System.Windows.Forms.Button
        Me.C_XBYF = New System.Windows.Forms.Button
        Me.C_XFYF = New System.Windows.Forms.Button
        Me.C_YF = New System.Windows.Forms.Button
        Me.C_YB = New System.Windows.Forms.Button
        Me.C_XB = New System.Windows.Forms.Button
        Me.C_XF = New System.Windows.Forms.Button
        Me.Frm_Current_Position = New System.Windows.Forms.GroupBox
        Me.C_Clear = New System.Windows.Forms.Button
        Me.T_CurX = New System.Windows.Forms.TextBox
        Me.T_CurY = New System.Windows.Forms.TextBox
        Me.Label3 = New System.Windows.Forms.Label
        Me.Label4 = New System.Windows.Forms.Label
        Me.Close_Renamed = New System.Windows.Forms.Button
        Me.SSTab1 = New System.Windows.Forms.TabControl
        Me._SSTab1_TabPage0 = New System.Windows.Forms.TabPage
        Me.Frm_Operation_Mode = New System.Windows.Forms.GroupBox
        Me.cbo_Operation_Mode = New System.Windows.Forms.ComboBox
        Me.Frm_Vel_Profile = New System.Windows.Forms.GroupBox
        Me.Vel_S_Curve = New System.Windows.Forms.RadioButton
        Me.Vel_T_Curve = New System.Windows.Forms.RadioButton
        Me.Frm_DIR = New System.Windows.Forms.GroupBox
        Me.DIR_CCW = New System.Windows.Forms.RadioButton
        Me.DIR_CW = New System.Windows.Forms.RadioButton
        Me.Frm_Pos_Dist = New System.Windows.Forms.GroupBox
        Me.Pos_Center_X = New System.Windows.Forms.TextBox
        Me.Pos_Center_Y = New System.Windows.Forms.TextBox
        Me.labPos_Center_X = New System.Windows.Forms.TextBox
        Me.labPos_Center_Y = New System.Windows.Forms.TextBox
        Me.Frm_Interpolation_Parameters = New System.Windows.Forms.GroupBox
        Me.S_Sdec = New System.Windows.Forms.TextBox
        Me.Label24 = New System.Windows.Forms.Label
        Me.S_Sacc = New System.Windows.Forms.TextBox
        Me.Label25 = New System.Windows.Forms.Label
        Me.T_Tdec = New System.Windows.Forms.TextBox
        Me.Label23 = New System.Windows.Forms.Label
        Me.T_SVel = New System.Windows.Forms.TextBox
        Me.T_MVel = New System.Windows.Forms.TextBox
        Me.T_Tacc = New System.Windows.Forms.TextBox
        Me.Label14 = New System.Windows.Forms.Label
        Me.Label13 = New System.Windows.Forms.Label
        Me.Label11 = New System.Windows.Forms.Label
        Me.Frm_Jog_Setting = New System.Windows.Forms.GroupBox
        Me.T_JogSVel = New System.Windows.Forms.TextBox
        Me.T_JogMVel = New System.Windows.Forms.TextBox
        Me.T_JogTacc = New System.Windows.Forms.TextBox
        Me.Label7 = New System.Windows.Forms.Label
        Me.Label8 = New System.Windows.Forms.Label
        Me.Label9 = New System.Windows.Forms.Label
        Me.Frm_Jog_Type = New System.Windows.Forms.GroupBox
        Me.B_CJog = New System.Windows.Forms.RadioButton
        Me.B_IJog = New System.Windows.Forms.RadioButton
        Me.Frm_Distance = New System.Windows.Forms.GroupBox
        Me.Distance2 = New System.Windows.Forms.TextBox
        Me.Distance1 = New System.Windows.Forms.TextBox
        Me.labDistance1 = New System.Windows.Forms.Label
        Me.labDistance2 = New System.Windows.Forms.Label
        Me._SSTab1_TabPage1 = New System.Windows.Forms.TabPage
        Me.Label6 = New System.Windows.Forms.Label
        Me.Scope = New AxDBGRAPHLib.AxDXYGraph()
        Me.Jog_Axis_Lable = New System.Windows.Forms.Label
        Me.btnClearPlots = New System.Windows.Forms.Button
        Me.Next_Card = New System.Windows.Forms.Button
        Me.Save_Config = New System.Windows.Forms.Button
        Me.Button1 = New System.Windows.Forms.Button
        Me.Frm_Current_Speed = New System.Windows.Forms.GroupBox
        Me.Speed_X = New System.Windows.Forms.TextBox
        Me.Speed_Y = New System.Windows.Forms.TextBox
        Me.Label2 = New System.Windows.Forms.Label
        Me.Label10 = New System.Windows.Forms.Label
        Me.frm_Play_key = New System.Windows.Forms.GroupBox
        Me.DBoolean1 = New AxBelbeLia.AxDBoolean()
        Me.DBoolean2 = New AxBelbeLia.AxDBoolean()
        Me.Label20 = New System.Windows.Forms.Label
        Me.Label21 = New System.Windows.Forms.Label
        Me.Frame10 = New System.Windows.Forms.GroupBox
        Me.Lock2 = New System.Windows.Forms.CheckBox
        Me.SYO = New System.Windows.Forms.HScrollBar
        Me.SXO = New System.Windows.Forms.HScrollBar
        Me.Label15 = New System.Windows.Forms.Label
        Me.Label16 = New System.Windows.Forms.Label
        Me.Frame9 = New System.Windows.Forms.GroupBox
        Me.Lock1 = New System.Windows.Forms.CheckBox
        Me.SY = New System.Windows.Forms.HScrollBar
        Me.SX = New System.Windows.Forms.HScrollBar
        Me.Label19 = New System.Windows.Forms.Label
        Me.Label22 = New System.Windows.Forms.Label
        Me.grp_Motion_status = New System.Windows.Forms.GroupBox
        Me.txtMostat1 = New System.Windows.Forms.TextBox
        Me.txtMostat2 = New System.Windows.Forms.TextBox
        Me.Label12 = New System.Windows.Forms.Label
        Me.Label28 = New System.Windows.Forms.Label
        Me.Frm_Mode.SuspendLayout()
        Me.Frm_Home.SuspendLayout()
        Me.Frm_Command.SuspendLayout()
        Me.Frm_Jog_Command.SuspendLayout()
        Me.Frm_Current_Position.SuspendLayout()
        Me.SSTab1.SuspendLayout()
        Me._SSTab1_TabPage0.SuspendLayout()
        Me.Frm_Operation_Mode.SuspendLayout()
        Me.Frm_Vel_Profile.SuspendLayout()
        Me.Frm_DIR.SuspendLayout()
        Me.Frm_Pos_Dist.SuspendLayout()
        Me.Frm_Interpolation_Parameters.SuspendLayout()
        Me.Frm_Jog_Setting.SuspendLayout()
        Me.Frm_Jog_Type.SuspendLayout()
        Me.Frm_Distance.SuspendLayout()
        Me._SSTab1_TabPage1.SuspendLayout()
        CType(Me.Scope, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Frm_Current_Speed.SuspendLayout()
        Me.frm_Play_key.SuspendLayout()
        CType(Me.DBoolean1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DBoolean2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Frame10.SuspendLayout()
        Me.Frame9.SuspendLayout()
        Me.grp_Motion_status.SuspendLayout()
        Me.SuspendLayout()
        '
        'Frm_Mode
        '
        Me.Frm_Mode.BackColor = System.Drawing.SystemColors.Control
        Me.Frm_Mode.Controls.Add(Me.T_Step)
        Me.Frm_Mode.Controls.Add(Me.O_Mode1)
        Me.Frm_Mode.Controls.Add(Me.O_Mode0)
        Me.Frm_Mode.Controls.Add(Me.O_Mode2)
        Me.Frm_Mode.Controls.Add(Me.Label5)
        Me.Frm_Mode.Font = New System.Drawing.Font("Arial", 12.0!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Frm_Mode.ForeColor = System.Drawing.SystemColors.Highlight
        Me.Frm_Mode.Location = New System.Drawing.Point(592, 110)
        Me.Frm_Mode.Name = "Frm_Mode"
        Me.Frm_Mode.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Frm_Mode.Size = New System.Drawing.Size(152, 104)
        Me.Frm_Mode.TabIndex = 70
        Me.Frm_Mode.TabStop = False
        Me.Frm_Mode.Text = "Mode"
        '
        'T_Step
        '
        Me.T_Step.AcceptsReturn = True
        Me.T_Step.AutoSize = False
        Me.T_Step.BackColor = System.Drawing.SystemColors.Window
        Me.T_Step.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.T_Step.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.T_Step.ForeColor = System.Drawing.SystemColors.WindowText
        Me.T_Step.Location = New System.Drawing.Point(88, 72)
        Me.T_Step.MaxLength = 0
        Me.T_Step.Name = "T_Step"
        Me.T_Step.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.T_Step.Size = New System.Drawing.Size(41, 22)
        Me.T_Step.TabIndex = 17
        Me.T_Step.Text = "50"
        Me.T_Step.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'O_Mode1
        '
        Me.O_Mode1.BackColor = System.Drawing.SystemColors.Control
        Me.O_Mode1.Cursor = System.Windows.Forms.Cursors.Default
        Me.O_Mode1.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.O_Mode1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.O_Mode1.Location = New System.Drawing.Point(8, 46)
        Me.O_Mode1.Name = "O_Mode1"
        Me.O_Mode1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.O_Mode1.Size = New System.Drawing.Size(65, 20)
        Me.O_Mode1.TabIndex = 15
        Me.O_Mode1.Text = "Circular"
        '
        'O_Mode0
        '
        Me.O_Mode0.BackColor = System.Drawing.SystemColors.Control
        Me.O_Mode0.Cursor = System.Windows.Forms.Cursors.Default
        Me.O_Mode0.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.O_Mode0.ForeColor = System.Drawing.SystemColors.ControlText
        Me.O_Mode0.Location = New System.Drawing.Point(8, 18)
        Me.O_Mode0.Name = "O_Mode0"
        Me.O_Mode0.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.O_Mode0.Size = New System.Drawing.Size(57, 20)
        Me.O_Mode0.TabIndex = 14
        Me.O_Mode0.Text = "Linear"
        '
        'O_Mode2
        '
        Me.O_Mode2.BackColor = System.Drawing.SystemColors.Control
        Me.O_Mode2.Checked = True
        Me.O_Mode2.Cursor = System.Windows.Forms.Cursors.Default
        Me.O_Mode2.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.O_Mode2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.O_Mode2.Location = New System.Drawing.Point(8, 74)
        Me.O_Mode2.Name = "O_Mode2"
        Me.O_Mode2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.O_Mode2.Size = New System.Drawing.Size(57, 19)
        Me.O_Mode2.TabIndex = 16
        Me.O_Mode2.TabStop = True
        Me.O_Mode2.Text = "Jog"
        '
        'Label5
        '
        Me.Label5.BackColor = System.Drawing.SystemColors.Control
        Me.Label5.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label5.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label5.Location = New System.Drawing.Point(96, 40)
        Me.Label5.Name = "Label5"
        Me.Label5.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label5.Size = New System.Drawing.Size(33, 38)
        Me.Label5.TabIndex = 78
        Me.Label5.Text = "Step Size"
        '
        'Frm_Home
        '
        Me.Frm_Home.BackColor = System.Drawing.SystemColors.Control
        Me.Frm_Home.Controls.Add(Me.O_HY)
        Me.Frm_Home.Controls.Add(Me.O_HX)
        Me.Frm_Home.Controls.Add(Me.Home_Backward)
        Me.Frm_Home.Controls.Add(Me.Home_Forward)
        Me.Frm_Home.Font = New System.Drawing.Font("Arial", 12.0!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Frm_Home.ForeColor = System.Drawing.SystemColors.Highlight
        Me.Frm_Home.Location = New System.Drawing.Point(592, 16)
        Me.Frm_Home.Name = "Frm_Home"
        Me.Frm_Home.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Frm_Home.Size = New System.Drawing.Size(152, 88)
        Me.Frm_Home.TabIndex = 69
        Me.Frm_Home.TabStop = False
        Me.Frm_Home.Text = "Home"
        '
        'O_HY
        '
        Me.O_HY.BackColor = System.Drawing.SystemColors.Control
        Me.O_HY.Cursor = System.Windows.Forms.Cursors.Default
        Me.O_HY.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.O_HY.ForeColor = System.Drawing.SystemColors.ControlText
        Me.O_HY.Location = New System.Drawing.Point(8, 54)
        Me.O_HY.Name = "O_HY"
        Me.O_HY.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.O_HY.Size = New System.Drawing.Size(33, 20)
        Me.O_HY.TabIndex = 37
        Me.O_HY.TabStop = True
        Me.O_HY.Text = "Y"
        '
        'O_HX
        '
        Me.O_HX.BackColor = System.Drawing.SystemColors.Control
        Me.O_HX.Checked = True
        Me.O_HX.Cursor = System.Windows.Forms.Cursors.Default
        Me.O_HX.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.O_HX.ForeColor = System.Drawing.SystemColors.ControlText
        Me.O_HX.Location = New System.Drawing.Point(8, 22)
        Me.O_HX.Name = "O_HX"
        Me.O_HX.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.O_HX.Size = New System.Drawing.Size(33, 20)
        Me.O_HX.TabIndex = 36
        Me.O_HX.TabStop = True
        Me.O_HX.Text = "X"
        '
        'Home_Backward
        '
        Me.Home_Backward.BackColor = System.Drawing.SystemColors.Control
        Me.Home_Backward.Cursor = System.Windows.Forms.Cursors.Default
        Me.Home_Backward.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Home_Backward.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Home_Backward.Location = New System.Drawing.Point(48, 54)
        Me.Home_Backward.Name = "Home_Backward"
        Me.Home_Backward.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Home_Backward.Size = New System.Drawing.Size(80, 25)
        Me.Home_Backward.TabIndex = 39
        Me.Home_Backward.Text = "Backward"
        '
        'Home_Forward
        '
        Me.Home_Forward.BackColor = System.Drawing.SystemColors.Control
        Me.Home_Forward.Cursor = System.Windows.Forms.Cursors.Default
        Me.Home_Forward.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Home_Forward.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Home_Forward.Location = New System.Drawing.Point(48, 22)
        Me.Home_Forward.Name = "Home_Forward"
        Me.Home_Forward.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Home_Forward.Size = New System.Drawing.Size(80, 25)
        Me.Home_Forward.TabIndex = 38
        Me.Home_Forward.Text = "Forward"
        '
        'Frm_Command
        '
        Me.Frm_Command.BackColor = System.Drawing.SystemColors.Control
        Me.Frm_Command.Controls.Add(Me.C_Clear_Command)
        Me.Frm_Command.Controls.Add(Me.T_CmdY)
        Me.Frm_Command.Controls.Add(Me.T_CmdX)
        Me.Frm_Command.Controls.Add(Me.Label18)
        Me.Frm_Command.Controls.Add(Me.Label17)
        Me.Frm_Command.Font = New System.Drawing.Font("Arial", 12.0!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Frm_Command.ForeColor = System.Drawing.SystemColors.Highlight
        Me.Frm_Command.Location = New System.Drawing.Point(440, 312)
        Me.Frm_Command.Name = "Frm_Command"
        Me.Frm_Command.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Frm_Command.Size = New System.Drawing.Size(160, 136)
        Me.Frm_Command.TabIndex = 59
        Me.Frm_Command.TabStop = False
        Me.Frm_Command.Text = "Command"
        '
        'C_Clear_Command
        '
        Me.C_Clear_Command.BackColor = System.Drawing.SystemColors.Control
        Me.C_Clear_Command.Cursor = System.Windows.Forms.Cursors.Default
        Me.C_Clear_Command.Font = New System.Drawing.Font("新細明體", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(136, Byte))
        Me.C_Clear_Command.ForeColor = System.Drawing.SystemColors.ControlText
        Me.C_Clear_Command.Location = New System.Drawing.Point(48, 96)
        Me.C_Clear_Command.Name = "C_Clear_Command"
        Me.C_Clear_Command.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.C_Clear_Command.Size = New System.Drawing.Size(96, 31)
        Me.C_Clear_Command.TabIndex = 87
        Me.C_Clear_Command.Text = "Clear Comm."
        '
        'T_CmdY
        '
        Me.T_CmdY.AcceptsReturn = True
        Me.T_CmdY.AutoSize = False
        Me.T_CmdY.BackColor = System.Drawing.SystemColors.Window
        Me.T_CmdY.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.T_CmdY.Enabled = False
        Me.T_CmdY.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.T_CmdY.ForeColor = System.Drawing.SystemColors.WindowText
        Me.T_CmdY.Location = New System.Drawing.Point(48, 65)
        Me.T_CmdY.MaxLength = 0
        Me.T_CmdY.Name = "T_CmdY"
        Me.T_CmdY.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.T_CmdY.Size = New System.Drawing.Size(96, 22)
        Me.T_CmdY.TabIndex = 19
        Me.T_CmdY.Text = "0"
        Me.T_CmdY.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'T_CmdX
        '
        Me.T_CmdX.AcceptsReturn = True
        Me.T_CmdX.AutoSize = False
        Me.T_CmdX.BackColor = System.Drawing.SystemColors.Window
        Me.T_CmdX.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.T_CmdX.Enabled = False
        Me.T_CmdX.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.T_CmdX.ForeColor = System.Drawing.SystemColors.WindowText
        Me.T_CmdX.Location = New System.Drawing.Point(48, 32)
        Me.T_CmdX.MaxLength = 0
        Me.T_CmdX.Name = "T_CmdX"
        Me.T_CmdX.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.T_CmdX.Size = New System.Drawing.Size(96, 22)
        Me.T_CmdX.TabIndex = 18
        Me.T_CmdX.Text = "0"
        Me.T_CmdX.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label18
        '
        Me.Label18.BackColor = System.Drawing.SystemColors.Control
        Me.Label18.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label18.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label18.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label18.Location = New System.Drawing.Point(16, 65)
        Me.Label18.Name = "Label18"
        Me.Label18.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label18.Size = New System.Drawing.Size(17, 19)
        Me.Label18.TabIndex = 61
        Me.Label18.Text = "Y"
        '
        'Label17
        '
        Me.Label17.BackColor = System.Drawing.SystemColors.Control
        Me.Label17.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label17.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label17.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label17.Location = New System.Drawing.Point(16, 28)
        Me.Label17.Name = "Label17"
        Me.Label17.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label17.Size = New System.Drawing.Size(17, 19)
        Me.Label17.TabIndex = 60
        Me.Label17.Text = "X"
        '
        'Timer1
        '
        Me.Timer1.Enabled = True
        '
        'Frm_Jog_Command
        '
        Me.Frm_Jog_Command.BackColor = System.Drawing.SystemColors.Control
        Me.Frm_Jog_Command.Controls.Add(Me.C_XFYB)
        Me.Frm_Jog_Command.Controls.Add(Me.C_XBYB)
        Me.Frm_Jog_Command.Controls.Add(Me.C_XBYF)
        Me.Frm_Jog_Command.Controls.Add(Me.C_XFYF)
        Me.Frm_Jog_Command.Controls.Add(Me.C_YF)
        Me.Frm_Jog_Command.Controls.Add(Me.C_YB)
        Me.Frm_Jog_Command.Controls.Add(Me.C_XB)
        Me.Frm_Jog_Command.Controls.Add(Me.C_XF)
        Me.Frm_Jog_Command.Font = New System.Drawing.Font("Arial", 12.0!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Frm_Jog_Command.ForeColor = System.Drawing.SystemColors.Highlight
        Me.Frm_Jog_Command.Location = New System.Drawing.Point(440, 46)
        Me.Frm_Jog_Command.Name = "Frm_Jog_Command"
        Me.Frm_Jog_Command.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Frm_Jog_Command.Size = New System.Drawing.Size(144, 168)
        Me.Frm_Jog_Command.TabIndex = 50
        Me.Frm_Jog_Command.TabStop = False
        Me.Frm_Jog_Command.Text = "Jog Command"
        '
        'C_XFYB
        '
        Me.C_XFYB.BackColor = System.Drawing.SystemColors.Control
        Me.C_XFYB.Cursor = System.Windows.Forms.Cursors.Default
        Me.C_XFYB.Font = New System.Drawing.Font("新細明體", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(136, Byte))
        Me.C_XFYB.ForeColor = System.Drawing.SystemColors.ControlText
        Me.C_XFYB.Location = New System.Drawing.Point(92, 112)
        Me.C_XFYB.Name = "C_XFYB"
        Me.C_XFYB.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.C_XFYB.Size = New System.Drawing.Size(40, 40)
        Me.C_XFYB.TabIndex = 21
        '
        'C_XBYB
        '
        Me.C_XBYB.BackColor = System.Drawing.SystemColors.Control
        Me.C_XBYB.Cursor = System.Windows.Forms.Cursors.Default
        Me.C_XBYB.Font = New System.Drawing.Font("新細明體", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(136, Byte))
        Me.C_XBYB.ForeColor = System.Drawing.SystemColors.ControlText
        Me.C_XBYB.Location = New System.Drawing.Point(12, 112)
        Me.C_XBYB.Name = "C_XBYB"
        Me.C_XBYB.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.C_XBYB.Size = New System.Drawing.Size(40, 40)
        Me.C_XBYB.TabIndex = 20
        '
        'C_XBYF
        '
        Me.C_XBYF.BackColor = System.Drawing.SystemColors.Control
        Me.C_XBYF.Cursor = System.Windows.Forms.Cursors.Default
        Me.C_XBYF.Font = New System.Drawing.Font("新細明體", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(136, Byte))
        Me.C_XBYF.ForeColor = System.Drawing.SystemColors.ControlText
        Me.C_XBYF.Location = New System.Drawing.Point(12, 32)
        Me.C_XBYF.Name = "C_XBYF"
        Me.C_XBYF.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.C_XBYF.Size = New System.Drawing.Size(40, 40)
        Me.C_XBYF.TabIndex = 19
        '
        'C_XFYF
        '
        Me.C_XFYF.BackColor = System.Drawing.SystemColors.Control
        Me.C_XFYF.Cursor = System.Windows.Forms.Cursors.Default
        Me.C_XFYF.Font = New System.Drawing.Font("新細明體", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(136, Byte))
        Me.C_XFYF.ForeColor = System.Drawing.SystemColors.ControlText
        Me.C_XFYF.Location = New System.Drawing.Point(92, 32)
        Me.C_XFYF.Name = "C_XFYF"
        Me.C_XFYF.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.C_XFYF.Size = New System.Drawing.Size(40, 40)
        Me.C_XFYF.TabIndex = 18
        '
        'C_YF
        '
        Me.C_YF.BackColor = System.Drawing.SystemColors.Control
        Me.C_YF.Cursor = System.Windows.Forms.Cursors.Default
        Me.C_YF.Font = New System.Drawing.Font("新細明體", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(136, Byte))
        Me.C_YF.ForeColor = System.Drawing.SystemColors.ControlText
        Me.C_YF.Location = New System.Drawing.Point(52, 32)
        Me.C_YF.Name = "C_YF"
        Me.C_YF.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.C_YF.Size = New System.Drawing.Size(40, 40)
        Me.C_YF.TabIndex = 14
        Me.C_YF.Text = "Y+"
        '
        'C_YB
        '
        Me.C_YB.BackColor = System.Drawing.SystemColors.Control
        Me.C_YB.Cursor = System.Windows.Forms.Cursors.Default
        Me.C_YB.Font = New System.Drawing.Font("新細明體", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(136, Byte))
        Me.C_YB.ForeColor = System.Drawing.SystemColors.ControlText
        Me.C_YB.Location = New System.Drawing.Point(52, 112)
        Me.C_YB.Name = "C_YB"
        Me.C_YB.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.C_YB.Size = New System.Drawing.Size(40, 40)
        Me.C_YB.TabIndex = 17
        Me.C_YB.Text = "Y-"
        '
        'C_XB
        '
        Me.C_XB.BackColor = System.Drawing.SystemColors.Control
        Me.C_XB.Cursor = System.Windows.Forms.Cursors.Default
        Me.C_XB.Font = New System.Drawing.Font("新細明體", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(136, Byte))
        Me.C_XB.ForeColor = System.Drawing.SystemColors.ControlText
        Me.C_XB.Location = New System.Drawing.Point(12, 72)
        Me.C_XB.Name = "C_XB"
        Me.C_XB.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.C_XB.Size = New System.Drawing.Size(40, 40)
        Me.C_XB.TabIndex = 15
        Me.C_XB.Text = "X-"
        '
        'C_XF
        '
        Me.C_XF.BackColor = System.Drawing.SystemColors.Control
        Me.C_XF.Cursor = System.Windows.Forms.Cursors.Default
        Me.C_XF.Font = New System.Drawing.Font("新細明體", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(136, Byte))
        Me.C_XF.ForeColor = System.Drawing.SystemColors.ControlText
        Me.C_XF.Location = New System.Drawing.Point(92, 72)
        Me.C_XF.Name = "C_XF"
        Me.C_XF.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.C_XF.Size = New System.Drawing.Size(40, 40)
        Me.C_XF.TabIndex = 16
        Me.C_XF.Text = "X+"
        '
        'Frm_Current_Position
        '
        Me.Frm_Current_Position.BackColor = System.Drawing.SystemColors.Control
        Me.Frm_Current_Position.Controls.Add(Me.C_Clear)
        Me.Frm_Current_Position.Controls.Add(Me.T_CurX)
        Me.Frm_Current_Position.Controls.Add(Me.T_CurY)
        Me.Frm_Current_Position.Controls.Add(Me.Label3)
        Me.Frm_Current_Position.Controls.Add(Me.Label4)
        Me.Frm_Current_Position.Font = New System.Drawing.Font("Arial", 12.0!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Frm_Current_Position.ForeColor = System.Drawing.SystemColors.Highlight
        Me.Frm_Current_Position.Location = New System.Drawing.Point(440, 456)
        Me.Frm_Current_Position.Name = "Frm_Current_Position"
        Me.Frm_Current_Position.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Frm_Current_Position.Size = New System.Drawing.Size(160, 144)
        Me.Frm_Current_Position.TabIndex = 47
        Me.Frm_Current_Position.TabStop = False
        Me.Frm_Current_Position.Text = "Current Position"
        '
        'C_Clear
        '
        Me.C_Clear.BackColor = System.Drawing.SystemColors.Control
        Me.C_Clear.Cursor = System.Windows.Forms.Cursors.Default
        Me.C_Clear.Font = New System.Drawing.Font("新細明體", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(136, Byte))
        Me.C_Clear.ForeColor = System.Drawing.SystemColors.ControlText
        Me.C_Clear.Location = New System.Drawing.Point(40, 96)
        Me.C_Clear.Name = "C_Clear"
        Me.C_Clear.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.C_Clear.Size = New System.Drawing.Size(96, 31)
        Me.C_Clear.TabIndex = 35
        Me.C_Clear.Text = "Clear Pos."
        '
        'T_CurX
        '
        Me.T_CurX.AcceptsReturn = True
        Me.T_CurX.AutoSize = False
        Me.T_CurX.BackColor = System.Drawing.SystemColors.Window
        Me.T_CurX.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.T_CurX.Enabled = False
        Me.T_CurX.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.T_CurX.ForeColor = System.Drawing.SystemColors.WindowText
        Me.T_CurX.Location = New System.Drawing.Point(40, 32)
        Me.T_CurX.MaxLength = 0
        Me.T_CurX.Name = "T_CurX"
        Me.T_CurX.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.T_CurX.Size = New System.Drawing.Size(96, 22)
        Me.T_CurX.TabIndex = 33
        Me.T_CurX.Text = "0"
        Me.T_CurX.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'T_CurY
        '
        Me.T_CurY.AcceptsReturn = True
        Me.T_CurY.AutoSize = False
        Me.T_CurY.BackColor = System.Drawing.SystemColors.Window
        Me.T_CurY.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.T_CurY.Enabled = False
        Me.T_CurY.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.T_CurY.ForeColor = System.Drawing.SystemColors.WindowText
        Me.T_CurY.Location = New System.Drawing.Point(40, 64)
        Me.T_CurY.MaxLength = 0
        Me.T_CurY.Name = "T_CurY"
        Me.T_CurY.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.T_CurY.Size = New System.Drawing.Size(96, 22)
        Me.T_CurY.TabIndex = 34
        Me.T_CurY.Text = "0"
        Me.T_CurY.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label3
        '
        Me.Label3.BackColor = System.Drawing.SystemColors.Control
        Me.Label3.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label3.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label3.Location = New System.Drawing.Point(16, 32)
        Me.Label3.Name = "Label3"
        Me.Label3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label3.Size = New System.Drawing.Size(25, 19)
        Me.Label3.TabIndex = 49
        Me.Label3.Text = "X :"
        '
        'Label4
        '
        Me.Label4.BackColor = System.Drawing.SystemColors.Control
        Me.Label4.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label4.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label4.Location = New System.Drawing.Point(16, 64)
        Me.Label4.Name = "Label4"
        Me.Label4.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label4.Size = New System.Drawing.Size(25, 20)
        Me.Label4.TabIndex = 48
        Me.Label4.Text = "Y :"
        '
        'Close_Renamed
        '
        Me.Close_Renamed.BackColor = System.Drawing.SystemColors.Control
        Me.Close_Renamed.Cursor = System.Windows.Forms.Cursors.Default
        Me.Close_Renamed.Font = New System.Drawing.Font("Times New Roman", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Close_Renamed.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Close_Renamed.Location = New System.Drawing.Point(624, 448)
        Me.Close_Renamed.Name = "Close_Renamed"
        Me.Close_Renamed.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Close_Renamed.Size = New System.Drawing.Size(112, 38)
        Me.Close_Renamed.TabIndex = 45
        Me.Close_Renamed.Text = "Close"
        Me.Close_Renamed.Visible = False
        '
        'SSTab1
        '
        Me.SSTab1.Controls.Add(Me._SSTab1_TabPage0)
        Me.SSTab1.Controls.Add(Me._SSTab1_TabPage1)
        Me.SSTab1.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SSTab1.ItemSize = New System.Drawing.Size(42, 18)
        Me.SSTab1.Location = New System.Drawing.Point(8, 32)
        Me.SSTab1.Name = "SSTab1"
        Me.SSTab1.SelectedIndex = 0
        Me.SSTab1.Size = New System.Drawing.Size(424, 456)
        Me.SSTab1.TabIndex = 43
        '
        '_SSTab1_TabPage0
        '
        Me._SSTab1_TabPage0.Controls.Add(Me.Frm_Operation_Mode)
        Me._SSTab1_TabPage0.Controls.Add(Me.Frm_Vel_Profile)
        Me._SSTab1_TabPage0.Controls.Add(Me.Frm_DIR)
        Me._SSTab1_TabPage0.Controls.Add(Me.Frm_Pos_Dist)
        Me._SSTab1_TabPage0.Controls.Add(Me.Frm_Interpolation_Parameters)
        Me._SSTab1_TabPage0.Controls.Add(Me.Frm_Jog_Setting)
        Me._SSTab1_TabPage0.Controls.Add(Me.Frm_Jog_Type)
        Me._SSTab1_TabPage0.Controls.Add(Me.Frm_Distance)
        Me._SSTab1_TabPage0.Location = New System.Drawing.Point(4, 22)
        Me._SSTab1_TabPage0.Name = "_SSTab1_TabPage0"
        Me._SSTab1_TabPage0.Size = New System.Drawing.Size(416, 430)
        Me._SSTab1_TabPage0.TabIndex = 0
        Me._SSTab1_TabPage0.Text = "Setting"
        '
        'Frm_Operation_Mode
        '
        Me.Frm_Operation_Mode.BackColor = System.Drawing.SystemColors.Control
        Me.Frm_Operation_Mode.Controls.Add(Me.cbo_Operation_Mode)
        Me.Frm_Operation_Mode.Font = New System.Drawing.Font("Arial", 12.0!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Frm_Operation_Mode.ForeColor = System.Drawing.SystemColors.Highlight
        Me.Frm_Operation_Mode.Location = New System.Drawing.Point(216, 8)
        Me.Frm_Operation_Mode.Name = "Frm_Operation_Mode"
        Me.Frm_Operation_Mode.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Frm_Operation_Mode.Size = New System.Drawing.Size(184, 56)
        Me.Frm_Operation_Mode.TabIndex = 146
        Me.Frm_Operation_Mode.TabStop = False
        Me.Frm_Operation_Mode.Text = "Operation Mode"
        '
        'cbo_Operation_Mode
        '
        Me.cbo_Operation_Mode.BackColor = System.Drawing.SystemColors.Window
        Me.cbo_Operation_Mode.Cursor = System.Windows.Forms.Cursors.Default
        Me.cbo_Operation_Mode.Font = New System.Drawing.Font("Arial", 7.5!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cbo_Operation_Mode.ForeColor = System.Drawing.SystemColors.WindowText
        Me.cbo_Operation_Mode.Items.AddRange(New Object() {"Absolute", "Relative"})
        Me.cbo_Operation_Mode.Location = New System.Drawing.Point(32, 24)
        Me.cbo_Operation_Mode.Name = "cbo_Operation_Mode"
        Me.cbo_Operation_Mode.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cbo_Operation_Mode.Size = New System.Drawing.Size(120, 20)
        Me.cbo_Operation_Mode.TabIndex = 146
        '
        'Frm_Vel_Profile
        '
        Me.Frm_Vel_Profile.BackColor = System.Drawing.SystemColors.Control
        Me.Frm_Vel_Profile.Controls.Add(Me.Vel_S_Curve)
        Me.Frm_Vel_Profile.Controls.Add(Me.Vel_T_Curve)
        Me.Frm_Vel_Profile.Font = New System.Drawing.Font("Arial", 12.0!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Frm_Vel_Profile.ForeColor = System.Drawing.SystemColors.Highlight
        Me.Frm_Vel_Profile.Location = New System.Drawing.Point(216, 128)
        Me.Frm_Vel_Profile.Name = "Frm_Vel_Profile"
        Me.Frm_Vel_Profile.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Frm_Vel_Profile.Size = New System.Drawing.Size(184, 56)
        Me.Frm_Vel_Profile.TabIndex = 144
        Me.Frm_Vel_Profile.TabStop = False
        Me.Frm_Vel_Profile.Text = "Vel. Profile"
        '
        'Vel_S_Curve
        '
        Me.Vel_S_Curve.BackColor = System.Drawing.SystemColors.Control
        Me.Vel_S_Curve.Cursor = System.Windows.Forms.Cursors.Default
        Me.Vel_S_Curve.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Vel_S_Curve.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Vel_S_Curve.Location = New System.Drawing.Point(104, 27)
        Me.Vel_S_Curve.Name = "Vel_S_Curve"
        Me.Vel_S_Curve.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Vel_S_Curve.Size = New System.Drawing.Size(72, 15)
        Me.Vel_S_Curve.TabIndex = 3
        Me.Vel_S_Curve.Text = "S-curve"
        '
        'Vel_T_Curve
        '
        Me.Vel_T_Curve.BackColor = System.Drawing.SystemColors.Control
        Me.Vel_T_Curve.Checked = True
        Me.Vel_T_Curve.Cursor = System.Windows.Forms.Cursors.Default
        Me.Vel_T_Curve.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Vel_T_Curve.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Vel_T_Curve.Location = New System.Drawing.Point(16, 27)
        Me.Vel_T_Curve.Name = "Vel_T_Curve"
        Me.Vel_T_Curve.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Vel_T_Curve.Size = New System.Drawing.Size(88, 15)
        Me.Vel_T_Curve.TabIndex = 2
        Me.Vel_T_Curve.TabStop = True
        Me.Vel_T_Curve.Text = "Trapezoidal"
        '
        'Frm_DIR
        '
        Me.Frm_DIR.BackColor = System.Drawing.SystemColors.Control
        Me.Frm_DIR.Controls.Add(Me.DIR_CCW)
        Me.Frm_DIR.Controls.Add(Me.DIR_CW)
        Me.Frm_DIR.Font = New System.Drawing.Font("Arial", 12.0!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Frm_DIR.ForeColor = System.Drawing.SystemColors.Highlight
        Me.Frm_DIR.Location = New System.Drawing.Point(216, 64)
        Me.Frm_DIR.Name = "Frm_DIR"
        Me.Frm_DIR.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Frm_DIR.Size = New System.Drawing.Size(184, 56)
        Me.Frm_DIR.TabIndex = 143
        Me.Frm_DIR.TabStop = False
        Me.Frm_DIR.Text = "DIR"
        '
        'DIR_CCW
        '
        Me.DIR_CCW.BackColor = System.Drawing.SystemColors.Control
        Me.DIR_CCW.Checked = True
        Me.DIR_CCW.Cursor = System.Windows.Forms.Cursors.Default
        Me.DIR_CCW.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DIR_CCW.ForeColor = System.Drawing.SystemColors.ControlText
        Me.DIR_CCW.Location = New System.Drawing.Point(104, 28)
        Me.DIR_CCW.Name = "DIR_CCW"
        Me.DIR_CCW.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.DIR_CCW.Size = New System.Drawing.Size(56, 15)
        Me.DIR_CCW.TabIndex = 3
        Me.DIR_CCW.TabStop = True
        Me.DIR_CCW.Text = "CCW"
        '
        'DIR_CW
        '
        Me.DIR_CW.BackColor = System.Drawing.SystemColors.Control
        Me.DIR_CW.Cursor = System.Windows.Forms.Cursors.Default
        Me.DIR_CW.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DIR_CW.ForeColor = System.Drawing.SystemColors.ControlText
        Me.DIR_CW.Location = New System.Drawing.Point(16, 28)
        Me.DIR_CW.Name = "DIR_CW"
        Me.DIR_CW.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.DIR_CW.Size = New System.Drawing.Size(48, 15)
        Me.DIR_CW.TabIndex = 2
        Me.DIR_CW.TabStop = True
        Me.DIR_CW.Text = "CW"
        '
        'Frm_Pos_Dist
        '
        Me.Frm_Pos_Dist.BackColor = System.Drawing.SystemColors.Control
        Me.Frm_Pos_Dist.Controls.Add(Me.Pos_Center_X)
        Me.Frm_Pos_Dist.Controls.Add(Me.Pos_Center_Y)
        Me.Frm_Pos_Dist.Controls.Add(Me.labPos_Center_X)
        Me.Frm_Pos_Dist.Controls.Add(Me.labPos_Center_Y)
        Me.Frm_Pos_Dist.Font = New System.Drawing.Font("Arial", 12.0!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Frm_Pos_Dist.ForeColor = System.Drawing.SystemColors.Highlight
        Me.Frm_Pos_Dist.Location = New System.Drawing.Point(216, 328)
        Me.Frm_Pos_Dist.Name = "Frm_Pos_Dist"
        Me.Frm_Pos_Dist.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Frm_Pos_Dist.Size = New System.Drawing.Size(184, 80)
        Me.Frm_Pos_Dist.TabIndex = 142
        Me.Frm_Pos_Dist.TabStop = False
        Me.Frm_Pos_Dist.Text = "Set Center"
        '
        'Pos_Center_X
        '
        Me.Pos_Center_X.AcceptsReturn = True
        Me.Pos_Center_X.AutoSize = False
        Me.Pos_Center_X.BackColor = System.Drawing.SystemColors.Window
        Me.Pos_Center_X.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.Pos_Center_X.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Pos_Center_X.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Pos_Center_X.Location = New System.Drawing.Point(104, 22)
        Me.Pos_Center_X.MaxLength = 0
        Me.Pos_Center_X.Name = "Pos_Center_X"
        Me.Pos_Center_X.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Pos_Center_X.Size = New System.Drawing.Size(73, 22)
        Me.Pos_Center_X.TabIndex = 18
        Me.Pos_Center_X.Text = "2000"
        Me.Pos_Center_X.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Pos_Center_Y
        '
        Me.Pos_Center_Y.AcceptsReturn = True
        Me.Pos_Center_Y.AutoSize = False
        Me.Pos_Center_Y.BackColor = System.Drawing.SystemColors.Window
        Me.Pos_Center_Y.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.Pos_Center_Y.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Pos_Center_Y.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Pos_Center_Y.Location = New System.Drawing.Point(104, 48)
        Me.Pos_Center_Y.MaxLength = 0
        Me.Pos_Center_Y.Name = "Pos_Center_Y"
        Me.Pos_Center_Y.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Pos_Center_Y.Size = New System.Drawing.Size(73, 22)
        Me.Pos_Center_Y.TabIndex = 17
        Me.Pos_Center_Y.Text = "0"
        Me.Pos_Center_Y.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'labPos_Center_X
        '
        Me.labPos_Center_X.AcceptsReturn = True
        Me.labPos_Center_X.AutoSize = False
        Me.labPos_Center_X.BackColor = System.Drawing.SystemColors.Control
        Me.labPos_Center_X.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.labPos_Center_X.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.labPos_Center_X.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.labPos_Center_X.ForeColor = System.Drawing.SystemColors.ControlText
        Me.labPos_Center_X.Location = New System.Drawing.Point(8, 22)
        Me.labPos_Center_X.MaxLength = 0
        Me.labPos_Center_X.Name = "labPos_Center_X"
        Me.labPos_Center_X.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.labPos_Center_X.Size = New System.Drawing.Size(96, 23)
        Me.labPos_Center_X.TabIndex = 15
        Me.labPos_Center_X.Text = "Dis Center X :"
        '
        'labPos_Center_Y
        '
        Me.labPos_Center_Y.AcceptsReturn = True
        Me.labPos_Center_Y.AutoSize = False
        Me.labPos_Center_Y.BackColor = System.Drawing.SystemColors.Control
        Me.labPos_Center_Y.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.labPos_Center_Y.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.labPos_Center_Y.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.labPos_Center_Y.ForeColor = System.Drawing.SystemColors.ControlText
        Me.labPos_Center_Y.Location = New System.Drawing.Point(8, 48)
        Me.labPos_Center_Y.MaxLength = 0
        Me.labPos_Center_Y.Name = "labPos_Center_Y"
        Me.labPos_Center_Y.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.labPos_Center_Y.Size = New System.Drawing.Size(96, 23)
        Me.labPos_Center_Y.TabIndex = 14
        Me.labPos_Center_Y.Text = "Dis Center Y :"
        '
        'Frm_Interpolation_Parameters
        '
        Me.Frm_Interpolation_Parameters.BackColor = System.Drawing.SystemColors.Control
        Me.Frm_Interpolation_Parameters.Controls.Add(Me.S_Sdec)
        Me.Frm_Interpolation_Parameters.Controls.Add(Me.Label24)
        Me.Frm_Interpolation_Parameters.Controls.Add(Me.S_Sacc)
        Me.Frm_Interpolation_Parameters.Controls.Add(Me.Label25)
        Me.Frm_Interpolation_Parameters.Controls.Add(Me.T_Tdec)
        Me.Frm_Interpolation_Parameters.Controls.Add(Me.Label23)
        Me.Frm_Interpolation_Parameters.Controls.Add(Me.T_SVel)
        Me.Frm_Interpolation_Parameters.Controls.Add(Me.T_MVel)
        Me.Frm_Interpolation_Parameters.Controls.Add(Me.T_Tacc)
        Me.Frm_Interpolation_Parameters.Controls.Add(Me.Label14)
        Me.Frm_Interpolation_Parameters.Controls.Add(Me.Label13)
        Me.Frm_Interpolation_Parameters.Controls.Add(Me.Label11)
        Me.Frm_Interpolation_Parameters.Font = New System.Drawing.Font("Arial", 11.25!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Frm_Interpolation_Parameters.ForeColor = System.Drawing.SystemColors.Highlight
        Me.Frm_Interpolation_Parameters.Location = New System.Drawing.Point(16, 192)
        Me.Frm_Interpolation_Parameters.Name = "Frm_Interpolation_Parameters"
        Me.Frm_Interpolation_Parameters.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Frm_Interpolation_Parameters.Size = New System.Drawing.Size(384, 128)
        Me.Frm_Interpolation_Parameters.TabIndex = 53
        Me.Frm_Interpolation_Parameters.TabStop = False
        Me.Frm_Interpolation_Parameters.Text = "Speed Parameters"
        '
        'S_Sdec
        '
        Me.S_Sdec.AcceptsReturn = True
        Me.S_Sdec.AutoSize = False
        Me.S_Sdec.BackColor = System.Drawing.SystemColors.Window
        Me.S_Sdec.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.S_Sdec.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.S_Sdec.ForeColor = System.Drawing.SystemColors.WindowText
        Me.S_Sdec.Location = New System.Drawing.Point(280, 96)
        Me.S_Sdec.MaxLength = 0
        Me.S_Sdec.Name = "S_Sdec"
        Me.S_Sdec.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.S_Sdec.Size = New System.Drawing.Size(73, 22)
        Me.S_Sdec.TabIndex = 63
        Me.S_Sdec.Text = "10"
        Me.S_Sdec.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label24
        '
        Me.Label24.BackColor = System.Drawing.SystemColors.Control
        Me.Label24.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label24.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label24.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label24.Location = New System.Drawing.Point(192, 96)
        Me.Label24.Name = "Label24"
        Me.Label24.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label24.Size = New System.Drawing.Size(80, 20)
        Me.Label24.TabIndex = 64
        Me.Label24.Text = "Sdec(pps)"
        '
        'S_Sacc
        '
        Me.S_Sacc.AcceptsReturn = True
        Me.S_Sacc.AutoSize = False
        Me.S_Sacc.BackColor = System.Drawing.SystemColors.Window
        Me.S_Sacc.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.S_Sacc.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.S_Sacc.ForeColor = System.Drawing.SystemColors.WindowText
        Me.S_Sacc.Location = New System.Drawing.Point(280, 64)
        Me.S_Sacc.MaxLength = 0
        Me.S_Sacc.Name = "S_Sacc"
        Me.S_Sacc.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.S_Sacc.Size = New System.Drawing.Size(73, 22)
        Me.S_Sacc.TabIndex = 61
        Me.S_Sacc.Text = "10"
        Me.S_Sacc.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label25
        '
        Me.Label25.BackColor = System.Drawing.SystemColors.Control
        Me.Label25.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label25.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label25.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label25.Location = New System.Drawing.Point(192, 64)
        Me.Label25.Name = "Label25"
        Me.Label25.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label25.Size = New System.Drawing.Size(80, 20)
        Me.Label25.TabIndex = 62
        Me.Label25.Text = "Sacc(pps)"
        '
        'T_Tdec
        '
        Me.T_Tdec.AcceptsReturn = True
        Me.T_Tdec.AutoSize = False
        Me.T_Tdec.BackColor = System.Drawing.SystemColors.Window
        Me.T_Tdec.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.T_Tdec.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.T_Tdec.ForeColor = System.Drawing.SystemColors.WindowText
        Me.T_Tdec.Location = New System.Drawing.Point(104, 96)
        Me.T_Tdec.MaxLength = 0
        Me.T_Tdec.Name = "T_Tdec"
        Me.T_Tdec.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.T_Tdec.Size = New System.Drawing.Size(73, 22)
        Me.T_Tdec.TabIndex = 59
        Me.T_Tdec.Text = "0.1"
        Me.T_Tdec.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label23
        '
        Me.Label23.BackColor = System.Drawing.SystemColors.Control
        Me.Label23.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label23.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label23.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label23.Location = New System.Drawing.Point(8, 96)
        Me.Label23.Name = "Label23"
        Me.Label23.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label23.Size = New System.Drawing.Size(96, 20)
        Me.Label23.TabIndex = 60
        Me.Label23.Text = "Tdec Time (sec)"
        '
        'T_SVel
        '
        Me.T_SVel.AcceptsReturn = True
        Me.T_SVel.AutoSize = False
        Me.T_SVel.BackColor = System.Drawing.SystemColors.Window
        Me.T_SVel.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.T_SVel.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.T_SVel.ForeColor = System.Drawing.SystemColors.WindowText
        Me.T_SVel.Location = New System.Drawing.Point(104, 32)
        Me.T_SVel.MaxLength = 0
        Me.T_SVel.Name = "T_SVel"
        Me.T_SVel.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.T_SVel.Size = New System.Drawing.Size(73, 22)
        Me.T_SVel.TabIndex = 21
        Me.T_SVel.Text = "0"
        Me.T_SVel.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'T_MVel
        '
        Me.T_MVel.AcceptsReturn = True
        Me.T_MVel.AutoSize = False
        Me.T_MVel.BackColor = System.Drawing.SystemColors.Window
        Me.T_MVel.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.T_MVel.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.T_MVel.ForeColor = System.Drawing.SystemColors.WindowText
        Me.T_MVel.Location = New System.Drawing.Point(280, 32)
        Me.T_MVel.MaxLength = 0
        Me.T_MVel.Name = "T_MVel"
        Me.T_MVel.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.T_MVel.Size = New System.Drawing.Size(73, 22)
        Me.T_MVel.TabIndex = 22
        Me.T_MVel.Text = "1000"
        Me.T_MVel.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'T_Tacc
        '
        Me.T_Tacc.AcceptsReturn = True
        Me.T_Tacc.AutoSize = False
        Me.T_Tacc.BackColor = System.Drawing.SystemColors.Window
        Me.T_Tacc.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.T_Tacc.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.T_Tacc.ForeColor = System.Drawing.SystemColors.WindowText
        Me.T_Tacc.Location = New System.Drawing.Point(104, 64)
        Me.T_Tacc.MaxLength = 0
        Me.T_Tacc.Name = "T_Tacc"
        Me.T_Tacc.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.T_Tacc.Size = New System.Drawing.Size(73, 22)
        Me.T_Tacc.TabIndex = 23
        Me.T_Tacc.Text = "0.1"
        Me.T_Tacc.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label14
        '
        Me.Label14.BackColor = System.Drawing.SystemColors.Control
        Me.Label14.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label14.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label14.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label14.Location = New System.Drawing.Point(6, 32)
        Me.Label14.Name = "Label14"
        Me.Label14.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label14.Size = New System.Drawing.Size(104, 19)
        Me.Label14.TabIndex = 56
        Me.Label14.Text = "Start Speed (pps)"
        '
        'Label13
        '
        Me.Label13.BackColor = System.Drawing.SystemColors.Control
        Me.Label13.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label13.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label13.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label13.Location = New System.Drawing.Point(8, 64)
        Me.Label13.Name = "Label13"
        Me.Label13.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label13.Size = New System.Drawing.Size(96, 20)
        Me.Label13.TabIndex = 55
        Me.Label13.Text = "Tacc Time (sec)"
        '
        'Label11
        '
        Me.Label11.BackColor = System.Drawing.SystemColors.Control
        Me.Label11.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label11.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label11.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label11.Location = New System.Drawing.Point(186, 32)
        Me.Label11.Name = "Label11"
        Me.Label11.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label11.Size = New System.Drawing.Size(104, 20)
        Me.Label11.TabIndex = 54
        Me.Label11.Text = "Max Speed (pps)"
        '
        'Frm_Jog_Setting
        '
        Me.Frm_Jog_Setting.BackColor = System.Drawing.SystemColors.Control
        Me.Frm_Jog_Setting.Controls.Add(Me.T_JogSVel)
        Me.Frm_Jog_Setting.Controls.Add(Me.T_JogMVel)
        Me.Frm_Jog_Setting.Controls.Add(Me.T_JogTacc)
        Me.Frm_Jog_Setting.Controls.Add(Me.Label7)
        Me.Frm_Jog_Setting.Controls.Add(Me.Label8)
        Me.Frm_Jog_Setting.Controls.Add(Me.Label9)
        Me.Frm_Jog_Setting.Font = New System.Drawing.Font("Arial", 12.0!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Frm_Jog_Setting.ForeColor = System.Drawing.SystemColors.Highlight
        Me.Frm_Jog_Setting.Location = New System.Drawing.Point(16, 64)
        Me.Frm_Jog_Setting.Name = "Frm_Jog_Setting"
        Me.Frm_Jog_Setting.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Frm_Jog_Setting.Size = New System.Drawing.Size(192, 120)
        Me.Frm_Jog_Setting.TabIndex = 73
        Me.Frm_Jog_Setting.TabStop = False
        Me.Frm_Jog_Setting.Text = "Jog Setting"
        '
        'T_JogSVel
        '
        Me.T_JogSVel.AcceptsReturn = True
        Me.T_JogSVel.AutoSize = False
        Me.T_JogSVel.BackColor = System.Drawing.SystemColors.Window
        Me.T_JogSVel.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.T_JogSVel.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.T_JogSVel.ForeColor = System.Drawing.SystemColors.WindowText
        Me.T_JogSVel.Location = New System.Drawing.Point(88, 24)
        Me.T_JogSVel.MaxLength = 0
        Me.T_JogSVel.Name = "T_JogSVel"
        Me.T_JogSVel.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.T_JogSVel.Size = New System.Drawing.Size(73, 22)
        Me.T_JogSVel.TabIndex = 2
        Me.T_JogSVel.Text = "100"
        Me.T_JogSVel.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'T_JogMVel
        '
        Me.T_JogMVel.AcceptsReturn = True
        Me.T_JogMVel.AutoSize = False
        Me.T_JogMVel.BackColor = System.Drawing.SystemColors.Window
        Me.T_JogMVel.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.T_JogMVel.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.T_JogMVel.ForeColor = System.Drawing.SystemColors.WindowText
        Me.T_JogMVel.Location = New System.Drawing.Point(88, 56)
        Me.T_JogMVel.MaxLength = 0
        Me.T_JogMVel.Name = "T_JogMVel"
        Me.T_JogMVel.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.T_JogMVel.Size = New System.Drawing.Size(73, 22)
        Me.T_JogMVel.TabIndex = 3
        Me.T_JogMVel.Text = "1000"
        Me.T_JogMVel.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'T_JogTacc
        '
        Me.T_JogTacc.AcceptsReturn = True
        Me.T_JogTacc.AutoSize = False
        Me.T_JogTacc.BackColor = System.Drawing.SystemColors.Window
        Me.T_JogTacc.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.T_JogTacc.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.T_JogTacc.ForeColor = System.Drawing.SystemColors.WindowText
        Me.T_JogTacc.Location = New System.Drawing.Point(88, 88)
        Me.T_JogTacc.MaxLength = 0
        Me.T_JogTacc.Name = "T_JogTacc"
        Me.T_JogTacc.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.T_JogTacc.Size = New System.Drawing.Size(73, 22)
        Me.T_JogTacc.TabIndex = 4
        Me.T_JogTacc.Text = "0.1"
        Me.T_JogTacc.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label7
        '
        Me.Label7.BackColor = System.Drawing.SystemColors.Control
        Me.Label7.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label7.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label7.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label7.Location = New System.Drawing.Point(16, 24)
        Me.Label7.Name = "Label7"
        Me.Label7.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label7.Size = New System.Drawing.Size(73, 19)
        Me.Label7.TabIndex = 76
        Me.Label7.Text = "Start Speed"
        '
        'Label8
        '
        Me.Label8.BackColor = System.Drawing.SystemColors.Control
        Me.Label8.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label8.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label8.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label8.Location = New System.Drawing.Point(16, 56)
        Me.Label8.Name = "Label8"
        Me.Label8.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label8.Size = New System.Drawing.Size(72, 20)
        Me.Label8.TabIndex = 75
        Me.Label8.Text = "Max Speed"
        '
        'Label9
        '
        Me.Label9.BackColor = System.Drawing.SystemColors.Control
        Me.Label9.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label9.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label9.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label9.Location = New System.Drawing.Point(16, 88)
        Me.Label9.Name = "Label9"
        Me.Label9.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label9.Size = New System.Drawing.Size(65, 20)
        Me.Label9.TabIndex = 74
        Me.Label9.Text = "Acc. Time"
        '
        'Frm_Jog_Type
        '
        Me.Frm_Jog_Type.BackColor = System.Drawing.SystemColors.Control
        Me.Frm_Jog_Type.Controls.Add(Me.B_CJog)
        Me.Frm_Jog_Type.Controls.Add(Me.B_IJog)
        Me.Frm_Jog_Type.Font = New System.Drawing.Font("Arial", 12.0!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Frm_Jog_Type.ForeColor = System.Drawing.SystemColors.Highlight
        Me.Frm_Jog_Type.Location = New System.Drawing.Point(16, 8)
        Me.Frm_Jog_Type.Name = "Frm_Jog_Type"
        Me.Frm_Jog_Type.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Frm_Jog_Type.Size = New System.Drawing.Size(192, 56)
        Me.Frm_Jog_Type.TabIndex = 77
        Me.Frm_Jog_Type.TabStop = False
        Me.Frm_Jog_Type.Text = "Jog Type"
        '
        'B_CJog
        '
        Me.B_CJog.BackColor = System.Drawing.SystemColors.Control
        Me.B_CJog.Checked = True
        Me.B_CJog.Cursor = System.Windows.Forms.Cursors.Default
        Me.B_CJog.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.B_CJog.ForeColor = System.Drawing.SystemColors.ControlText
        Me.B_CJog.Location = New System.Drawing.Point(96, 24)
        Me.B_CJog.Name = "B_CJog"
        Me.B_CJog.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.B_CJog.Size = New System.Drawing.Size(85, 20)
        Me.B_CJog.TabIndex = 1
        Me.B_CJog.TabStop = True
        Me.B_CJog.Text = "Continuous"
        '
        'B_IJog
        '
        Me.B_IJog.BackColor = System.Drawing.SystemColors.Control
        Me.B_IJog.Cursor = System.Windows.Forms.Cursors.Default
        Me.B_IJog.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.B_IJog.ForeColor = System.Drawing.SystemColors.ControlText
        Me.B_IJog.Location = New System.Drawing.Point(8, 24)
        Me.B_IJog.Name = "B_IJog"
        Me.B_IJog.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.B_IJog.Size = New System.Drawing.Size(88, 20)
        Me.B_IJog.TabIndex = 0
        Me.B_IJog.TabStop = True
        Me.B_IJog.Text = "Incremental"
        '
        'Frm_Distance
        '
        Me.Frm_Distance.BackColor = System.Drawing.SystemColors.Control
        Me.Frm_Distance.Controls.Add(Me.Distance2)
        Me.Frm_Distance.Controls.Add(Me.Distance1)
        Me.Frm_Distance.Controls.Add(Me.labDistance1)
        Me.Frm_Distance.Controls.Add(Me.labDistance2)
        Me.Frm_Distance.Font = New System.Drawing.Font("Arial", 11.25!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Frm_Distance.ForeColor = System.Drawing.SystemColors.Highlight
        Me.Frm_Distance.Location = New System.Drawing.Point(16, 328)
        Me.Frm_Distance.Name = "Frm_Distance"
        Me.Frm_Distance.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Frm_Distance.Size = New System.Drawing.Size(192, 80)
        Me.Frm_Distance.TabIndex = 141
        Me.Frm_Distance.TabStop = False
        Me.Frm_Distance.Text = "Set Distance/End Pos"
        '
        'Distance2
        '
        Me.Distance2.AcceptsReturn = True
        Me.Distance2.AutoSize = False
        Me.Distance2.BackColor = System.Drawing.SystemColors.Window
        Me.Distance2.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.Distance2.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Distance2.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Distance2.Location = New System.Drawing.Point(104, 48)
        Me.Distance2.MaxLength = 0
        Me.Distance2.Name = "Distance2"
        Me.Distance2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Distance2.Size = New System.Drawing.Size(80, 22)
        Me.Distance2.TabIndex = 24
        Me.Distance2.Text = "2000"
        Me.Distance2.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Distance1
        '
        Me.Distance1.AcceptsReturn = True
        Me.Distance1.AutoSize = False
        Me.Distance1.BackColor = System.Drawing.SystemColors.Window
        Me.Distance1.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.Distance1.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Distance1.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Distance1.Location = New System.Drawing.Point(104, 22)
        Me.Distance1.MaxLength = 0
        Me.Distance1.Name = "Distance1"
        Me.Distance1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Distance1.Size = New System.Drawing.Size(80, 22)
        Me.Distance1.TabIndex = 23
        Me.Distance1.Text = "2000"
        Me.Distance1.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'labDistance1
        '
        Me.labDistance1.BackColor = System.Drawing.SystemColors.Control
        Me.labDistance1.Cursor = System.Windows.Forms.Cursors.Default
        Me.labDistance1.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.labDistance1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.labDistance1.Location = New System.Drawing.Point(8, 25)
        Me.labDistance1.Name = "labDistance1"
        Me.labDistance1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.labDistance1.Size = New System.Drawing.Size(96, 17)
        Me.labDistance1.TabIndex = 26
        Me.labDistance1.Text = "Distance X :"
        '
        'labDistance2
        '
        Me.labDistance2.BackColor = System.Drawing.SystemColors.Control
        Me.labDistance2.Cursor = System.Windows.Forms.Cursors.Default
        Me.labDistance2.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.labDistance2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.labDistance2.Location = New System.Drawing.Point(8, 48)
        Me.labDistance2.Name = "labDistance2"
        Me.labDistance2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.labDistance2.Size = New System.Drawing.Size(96, 24)
        Me.labDistance2.TabIndex = 25
        Me.labDistance2.Text = "Distance Y :"
        '
        '_SSTab1_TabPage1
        '
        Me._SSTab1_TabPage1.Controls.Add(Me.Label6)
        Me._SSTab1_TabPage1.Controls.Add(Me.Scope)
        Me._SSTab1_TabPage1.Location = New System.Drawing.Point(4, 22)
        Me._SSTab1_TabPage1.Name = "_SSTab1_TabPage1"
        Me._SSTab1_TabPage1.Size = New System.Drawing.Size(416, 430)
        Me._SSTab1_TabPage1.TabIndex = 1
        Me._SSTab1_TabPage1.Text = "Motion Graph"
        '
        'Label6
        '
        Me.Label6.BackColor = System.Drawing.Color.Transparent
        Me.Label6.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label6.Font = New System.Drawing.Font("新細明體", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(136, Byte))
        Me.Label6.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label6.Location = New System.Drawing.Point(368, 408)
        Me.Label6.Name = "Label6"
        Me.Label6.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label6.Size = New System.Drawing.Size(40, 16)
        Me.Label6.TabIndex = 170
        Me.Label6.Text = "x1000"
        '
        'Scope
        '
        Me.Scope.ContainingControl = Me
        Me.Scope.Enabled = True
        Me.Scope.Location = New System.Drawing.Point(8, 8)
        Me.Scope.Name = "Scope"
        Me.Scope.OcxState = CType(resources.GetObject("Scope.OcxState"), System.Windows.Forms.AxHost.State)
        Me.Scope.Size = New System.Drawing.Size(400, 400)
        Me.Scope.TabIndex = 0
        '
        'Jog_Axis_Lable
        '
        Me.Jog_Axis_Lable.BackColor = System.Drawing.SystemColors.Control
        Me.Jog_Axis_Lable.Cursor = System.Windows.Forms.Cursors.Default
        Me.Jog_Axis_Lable.Font = New System.Drawing.Font("Times New Roman", 18.0!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Jog_Axis_Lable.ForeColor = System.Drawing.SystemColors.Desktop
        Me.Jog_Axis_Lable.Location = New System.Drawing.Point(16, 0)
        Me.Jog_Axis_Lable.Name = "Jog_Axis_Lable"
        Me.Jog_Axis_Lable.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Jog_Axis_Lable.Size = New System.Drawing.Size(432, 24)
        Me.Jog_Axis_Lable.TabIndex = 44
        Me.Jog_Axis_Lable.Text = ">> Card 0 : Axis 0 (X) , Axis 1 (Y)"
        '
        'btnClearPlots
        '
        Me.btnClearPlots.BackColor = System.Drawing.SystemColors.Control
        Me.btnClearPlots.Cursor = System.Windows.Forms.Cursors.Default
        Me.btnClearPlots.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnClearPlots.ForeColor = System.Drawing.SystemColors.ControlText
        Me.btnClearPlots.Location = New System.Drawing.Point(16, 512)
        Me.btnClearPlots.Name = "btnClearPlots"
        Me.btnClearPlots.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.btnClearPlots.Size = New System.Drawing.Size(72, 40)
        Me.btnClearPlots.TabIndex = 164
        Me.btnClearPlots.Text = "Clear"
        '
        'Next_Card
        '
        Me.Next_Card.BackColor = System.Drawing.SystemColors.Control
        Me.Next_Card.Cursor = System.Windows.Forms.Cursors.Default
        Me.Next_Card.Font = New System.Drawing.Font("Times New Roman", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Next_Card.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Next_Card.Location = New System.Drawing.Point(624, 504)
        Me.Next_Card.Name = "Next_Card"
        Me.Next_Card.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Next_Card.Size = New System.Drawing.Size(112, 38)
        Me.Next_Card.TabIndex = 168
        Me.Next_Card.Text = "Next Card"
        '
        'Save_Config
        '
        Me.Save_Config.BackColor = System.Drawing.SystemColors.Control
        Me.Save_Config.Cursor = System.Windows.Forms.Cursors.Default
        Me.Save_Config.Font = New System.Drawing.Font("Times New Roman", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Save_Config.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Save_Config.Location = New System.Drawing.Point(624, 552)
        Me.Save_Config.Name = "Save_Config"
        Me.Save_Config.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Save_Config.Size = New System.Drawing.Size(112, 38)
        Me.Save_Config.TabIndex = 167
        Me.Save_Config.Text = "Save Config"
        '
        'Button1
        '
        Me.Button1.BackColor = System.Drawing.SystemColors.Control
        Me.Button1.Cursor = System.Windows.Forms.Cursors.Default
        Me.Button1.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Button1.Location = New System.Drawing.Point(16, 558)
        Me.Button1.Name = "Button1"
        Me.Button1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Button1.Size = New System.Drawing.Size(72, 40)
        Me.Button1.TabIndex = 169
        Me.Button1.Text = "Center"
        '
        'Frm_Current_Speed
        '
        Me.Frm_Current_Speed.BackColor = System.Drawing.SystemColors.Control
        Me.Frm_Current_Speed.Controls.Add(Me.Speed_X)
        Me.Frm_Current_Speed.Controls.Add(Me.Speed_Y)
        Me.Frm_Current_Speed.Controls.Add(Me.Label2)
        Me.Frm_Current_Speed.Controls.Add(Me.Label10)
        Me.Frm_Current_Speed.Font = New System.Drawing.Font("Arial", 12.0!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Frm_Current_Speed.ForeColor = System.Drawing.SystemColors.Highlight
        Me.Frm_Current_Speed.Location = New System.Drawing.Point(440, 216)
        Me.Frm_Current_Speed.Name = "Frm_Current_Speed"
        Me.Frm_Current_Speed.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Frm_Current_Speed.Size = New System.Drawing.Size(96, 88)
        Me.Frm_Current_Speed.TabIndex = 170
        Me.Frm_Current_Speed.TabStop = False
        Me.Frm_Current_Speed.Text = "Speed"
        '
        'Speed_X
        '
        Me.Speed_X.AcceptsReturn = True
        Me.Speed_X.AutoSize = False
        Me.Speed_X.BackColor = System.Drawing.SystemColors.Window
        Me.Speed_X.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.Speed_X.Enabled = False
        Me.Speed_X.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Speed_X.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Speed_X.Location = New System.Drawing.Point(24, 24)
        Me.Speed_X.MaxLength = 0
        Me.Speed_X.Name = "Speed_X"
        Me.Speed_X.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Speed_X.Size = New System.Drawing.Size(64, 22)
        Me.Speed_X.TabIndex = 33
        Me.Speed_X.Text = "0"
        Me.Speed_X.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Speed_Y
        '
        Me.Speed_Y.AcceptsReturn = True
        Me.Speed_Y.AutoSize = False
        Me.Speed_Y.BackColor = System.Drawing.SystemColors.Window
        Me.Speed_Y.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.Speed_Y.Enabled = False
        Me.Speed_Y.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Speed_Y.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Speed_Y.Location = New System.Drawing.Point(24, 56)
        Me.Speed_Y.MaxLength = 0
        Me.Speed_Y.Name = "Speed_Y"
        Me.Speed_Y.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Speed_Y.Size = New System.Drawing.Size(64, 22)
        Me.Speed_Y.TabIndex = 34
        Me.Speed_Y.Text = "0"
        Me.Speed_Y.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label2
        '
        Me.Label2.BackColor = System.Drawing.SystemColors.Control
        Me.Label2.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label2.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label2.Location = New System.Drawing.Point(6, 24)
        Me.Label2.Name = "Label2"
        Me.Label2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label2.Size = New System.Drawing.Size(16, 19)
        Me.Label2.TabIndex = 49
        Me.Label2.Text = "X :"
        '
        'Label10
        '
        Me.Label10.BackColor = System.Drawing.SystemColors.Control
        Me.Label10.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label10.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label10.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label10.Location = New System.Drawing.Point(6, 56)
        Me.Label10.Name = "Label10"
        Me.Label10.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label10.Size = New System.Drawing.Size(16, 20)
        Me.Label10.TabIndex = 48
        Me.Label10.Text = "Y :"
        '
        'frm_Play_key
        '
        Me.frm_Play_key.BackColor = System.Drawing.SystemColors.Control
        Me.frm_Play_key.Controls.Add(Me.DBoolean1)
        Me.frm_Play_key.Controls.Add(Me.DBoolean2)
        Me.frm_Play_key.Controls.Add(Me.Label20)
        Me.frm_Play_key.Controls.Add(Me.Label21)
        Me.frm_Play_key.Font = New System.Drawing.Font("Arial", 12.0!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.frm_Play_key.ForeColor = System.Drawing.SystemColors.Highlight
        Me.frm_Play_key.Location = New System.Drawing.Point(608, 312)
        Me.frm_Play_key.Name = "frm_Play_key"
        Me.frm_Play_key.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.frm_Play_key.Size = New System.Drawing.Size(136, 136)
        Me.frm_Play_key.TabIndex = 171
        Me.frm_Play_key.TabStop = False
        Me.frm_Play_key.Text = "Play key"
        '
        'DBoolean1
        '
        Me.DBoolean1.ContainingControl = Me
        Me.DBoolean1.Enabled = True
        Me.DBoolean1.Location = New System.Drawing.Point(16, 32)
        Me.DBoolean1.Name = "DBoolean1"
        Me.DBoolean1.OcxState = CType(resources.GetObject("DBoolean1.OcxState"), System.Windows.Forms.AxHost.State)
        Me.DBoolean1.Size = New System.Drawing.Size(49, 38)
        Me.DBoolean1.TabIndex = 89
        '
        'DBoolean2
        '
        Me.DBoolean2.ContainingControl = Me
        Me.DBoolean2.Enabled = True
        Me.DBoolean2.Location = New System.Drawing.Point(16, 80)
        Me.DBoolean2.Name = "DBoolean2"
        Me.DBoolean2.OcxState = CType(resources.GetObject("DBoolean2.OcxState"), System.Windows.Forms.AxHost.State)
        Me.DBoolean2.Size = New System.Drawing.Size(49, 47)
        Me.DBoolean2.TabIndex = 90
        '
        'Label20
        '
        Me.Label20.BackColor = System.Drawing.SystemColors.Control
        Me.Label20.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label20.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label20.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label20.Location = New System.Drawing.Point(72, 40)
        Me.Label20.Name = "Label20"
        Me.Label20.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label20.Size = New System.Drawing.Size(40, 29)
        Me.Label20.TabIndex = 88
        Me.Label20.Text = "Run"
        '
        'Label21
        '
        Me.Label21.BackColor = System.Drawing.SystemColors.Control
        Me.Label21.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label21.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label21.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label21.Location = New System.Drawing.Point(72, 96)
        Me.Label21.Name = "Label21"
        Me.Label21.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label21.Size = New System.Drawing.Size(48, 29)
        Me.Label21.TabIndex = 87
        Me.Label21.Text = "Stop"
        '
        'Frame10
        '
        Me.Frame10.BackColor = System.Drawing.SystemColors.Control
        Me.Frame10.Controls.Add(Me.Lock2)
        Me.Frame10.Controls.Add(Me.SYO)
        Me.Frame10.Controls.Add(Me.SXO)
        Me.Frame10.Controls.Add(Me.Label15)
        Me.Frame10.Controls.Add(Me.Label16)
        Me.Frame10.Font = New System.Drawing.Font("Arial", 12.0!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Frame10.ForeColor = System.Drawing.SystemColors.Highlight
        Me.Frame10.Location = New System.Drawing.Point(264, 497)
        Me.Frame10.Name = "Frame10"
        Me.Frame10.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Frame10.Size = New System.Drawing.Size(169, 102)
        Me.Frame10.TabIndex = 173
        Me.Frame10.TabStop = False
        Me.Frame10.Text = "Origin Position"
        '
        'Lock2
        '
        Me.Lock2.BackColor = System.Drawing.SystemColors.Control
        Me.Lock2.Checked = True
        Me.Lock2.CheckState = System.Windows.Forms.CheckState.Checked
        Me.Lock2.Cursor = System.Windows.Forms.Cursors.Default
        Me.Lock2.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Lock2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Lock2.Location = New System.Drawing.Point(104, 80)
        Me.Lock2.Name = "Lock2"
        Me.Lock2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Lock2.Size = New System.Drawing.Size(56, 19)
        Me.Lock2.TabIndex = 32
        Me.Lock2.Text = "Lock"
        '
        'SYO
        '
        Me.SYO.Cursor = System.Windows.Forms.Cursors.Default
        Me.SYO.LargeChange = 1
        Me.SYO.Location = New System.Drawing.Point(80, 56)
        Me.SYO.Name = "SYO"
        Me.SYO.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.SYO.Size = New System.Drawing.Size(81, 20)
        Me.SYO.TabIndex = 30
        Me.SYO.TabStop = True
        Me.SYO.Value = 50
        '
        'SXO
        '
        Me.SXO.Cursor = System.Windows.Forms.Cursors.Default
        Me.SXO.LargeChange = 1
        Me.SXO.Location = New System.Drawing.Point(80, 28)
        Me.SXO.Name = "SXO"
        Me.SXO.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.SXO.Size = New System.Drawing.Size(81, 20)
        Me.SXO.TabIndex = 29
        Me.SXO.TabStop = True
        Me.SXO.Value = 50
        '
        'Label15
        '
        Me.Label15.BackColor = System.Drawing.SystemColors.Control
        Me.Label15.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label15.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label15.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label15.Location = New System.Drawing.Point(8, 56)
        Me.Label15.Name = "Label15"
        Me.Label15.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label15.Size = New System.Drawing.Size(72, 19)
        Me.Label15.TabIndex = 67
        Me.Label15.Text = "Y Org. Shift"
        '
        'Label16
        '
        Me.Label16.BackColor = System.Drawing.SystemColors.Control
        Me.Label16.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label16.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label16.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label16.Location = New System.Drawing.Point(8, 28)
        Me.Label16.Name = "Label16"
        Me.Label16.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label16.Size = New System.Drawing.Size(72, 20)
        Me.Label16.TabIndex = 66
        Me.Label16.Text = "X Org. Shift"
        '
        'Frame9
        '
        Me.Frame9.BackColor = System.Drawing.SystemColors.Control
        Me.Frame9.Controls.Add(Me.Lock1)
        Me.Frame9.Controls.Add(Me.SY)
        Me.Frame9.Controls.Add(Me.SX)
        Me.Frame9.Controls.Add(Me.Label19)
        Me.Frame9.Controls.Add(Me.Label22)
        Me.Frame9.Font = New System.Drawing.Font("Arial", 12.0!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Frame9.ForeColor = System.Drawing.SystemColors.Highlight
        Me.Frame9.Location = New System.Drawing.Point(96, 497)
        Me.Frame9.Name = "Frame9"
        Me.Frame9.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Frame9.Size = New System.Drawing.Size(161, 102)
        Me.Frame9.TabIndex = 172
        Me.Frame9.TabStop = False
        Me.Frame9.Text = "Graph Range"
        '
        'Lock1
        '
        Me.Lock1.BackColor = System.Drawing.SystemColors.Control
        Me.Lock1.Checked = True
        Me.Lock1.CheckState = System.Windows.Forms.CheckState.Checked
        Me.Lock1.Cursor = System.Windows.Forms.Cursors.Default
        Me.Lock1.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Lock1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Lock1.Location = New System.Drawing.Point(96, 80)
        Me.Lock1.Name = "Lock1"
        Me.Lock1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Lock1.Size = New System.Drawing.Size(56, 19)
        Me.Lock1.TabIndex = 31
        Me.Lock1.Text = "Lock"
        '
        'SY
        '
        Me.SY.Cursor = System.Windows.Forms.Cursors.Default
        Me.SY.LargeChange = 1
        Me.SY.Location = New System.Drawing.Point(64, 56)
        Me.SY.Minimum = 1
        Me.SY.Name = "SY"
        Me.SY.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.SY.Size = New System.Drawing.Size(89, 20)
        Me.SY.TabIndex = 28
        Me.SY.TabStop = True
        Me.SY.Value = 1
        '
        'SX
        '
        Me.SX.Cursor = System.Windows.Forms.Cursors.Default
        Me.SX.LargeChange = 1
        Me.SX.Location = New System.Drawing.Point(64, 28)
        Me.SX.Minimum = 1
        Me.SX.Name = "SX"
        Me.SX.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.SX.Size = New System.Drawing.Size(89, 20)
        Me.SX.TabIndex = 27
        Me.SX.TabStop = True
        Me.SX.Value = 1
        '
        'Label19
        '
        Me.Label19.BackColor = System.Drawing.SystemColors.Control
        Me.Label19.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label19.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label19.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label19.Location = New System.Drawing.Point(8, 56)
        Me.Label19.Name = "Label19"
        Me.Label19.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label19.Size = New System.Drawing.Size(49, 20)
        Me.Label19.TabIndex = 64
        Me.Label19.Text = "YRange"
        '
        'Label22
        '
        Me.Label22.BackColor = System.Drawing.SystemColors.Control
        Me.Label22.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label22.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label22.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label22.Location = New System.Drawing.Point(8, 28)
        Me.Label22.Name = "Label22"
        Me.Label22.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label22.Size = New System.Drawing.Size(49, 20)
        Me.Label22.TabIndex = 63
        Me.Label22.Text = "XRange"
        '
        'grp_Motion_status
        '
        Me.grp_Motion_status.BackColor = System.Drawing.SystemColors.Control
        Me.grp_Motion_status.Controls.Add(Me.txtMostat1)
        Me.grp_Motion_status.Controls.Add(Me.txtMostat2)
        Me.grp_Motion_status.Controls.Add(Me.Label12)
        Me.grp_Motion_status.Controls.Add(Me.Label28)
        Me.grp_Motion_status.Font = New System.Drawing.Font("Arial", 12.0!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.grp_Motion_status.ForeColor = System.Drawing.SystemColors.Highlight
        Me.grp_Motion_status.Location = New System.Drawing.Point(544, 216)
        Me.grp_Motion_status.Name = "grp_Motion_status"
        Me.grp_Motion_status.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.grp_Motion_status.Size = New System.Drawing.Size(200, 88)
        Me.grp_Motion_status.TabIndex = 174
        Me.grp_Motion_status.TabStop = False
        Me.grp_Motion_status.Text = "Motion status"
        '
        'txtMostat1
        '
        Me.txtMostat1.AcceptsReturn = True
        Me.txtMostat1.AutoSize = False
        Me.txtMostat1.BackColor = System.Drawing.SystemColors.Window
        Me.txtMostat1.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtMostat1.Enabled = False
        Me.txtMostat1.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtMostat1.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtMostat1.Location = New System.Drawing.Point(24, 24)
        Me.txtMostat1.MaxLength = 0
        Me.txtMostat1.Name = "txtMostat1"
        Me.txtMostat1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtMostat1.Size = New System.Drawing.Size(168, 22)
        Me.txtMostat1.TabIndex = 33
        Me.txtMostat1.Text = ""
        Me.txtMostat1.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtMostat2
        '
        Me.txtMostat2.AcceptsReturn = True
        Me.txtMostat2.AutoSize = False
        Me.txtMostat2.BackColor = System.Drawing.SystemColors.Window
        Me.txtMostat2.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtMostat2.Enabled = False
        Me.txtMostat2.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtMostat2.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtMostat2.Location = New System.Drawing.Point(24, 56)
        Me.txtMostat2.MaxLength = 0
        Me.txtMostat2.Name = "txtMostat2"
        Me.txtMostat2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtMostat2.Size = New System.Drawing.Size(168, 22)
        Me.txtMostat2.TabIndex = 34
        Me.txtMostat2.Text = ""
        Me.txtMostat2.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label12
        '
        Me.Label12.BackColor = System.Drawing.SystemColors.Control
        Me.Label12.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label12.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label12.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label12.Location = New System.Drawing.Point(4, 24)
        Me.Label12.Name = "Label12"
        Me.Label12.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label12.Size = New System.Drawing.Size(16, 19)
        Me.Label12.TabIndex = 49
        Me.Label12.Text = "X :"
        '
        'Label28
        '
        Me.Label28.BackColor = System.Drawing.SystemColors.Control
        Me.Label28.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label28.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label28.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label28.Location = New System.Drawing.Point(5, 56)
        Me.Label28.Name = "Label28"
        Me.Label28.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label28.Size = New System.Drawing.Size(16, 20)
        Me.Label28.TabIndex = 48
        Me.Label28.Text = "Y :"
        '
        'TwoDMotion02
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(6, 14)
        Me.AutoScroll = True
        Me.BackColor = System.Drawing.SystemColors.Control
        Me.ClientSize = New System.Drawing.Size(754, 626)
        Me.ControlBox = False
        Me.Controls.Add(Me.grp_Motion_status)
        Me.Controls.Add(Me.Frame10)
        Me.Controls.Add(Me.Frame9)
        Me.Controls.Add(Me.frm_Play_key)
        Me.Controls.Add(Me.Frm_Current_Speed)
        Me.Controls.Add(Me.Button1)
        Me.Controls.Add(Me.Next_Card)
        Me.Controls.Add(Me.Save_Config)
        Me.Controls.Add(Me.btnClearPlots)
        Me.Controls.Add(Me.Frm_Mode)
        Me.Controls.Add(Me.Frm_Home)
        Me.Controls.Add(Me.Frm_Command)
        Me.Controls.Add(Me.Frm_Jog_Command)
        Me.Controls.Add(Me.Frm_Current_Position)
        Me.Controls.Add(Me.Close_Renamed)
        Me.Controls.Add(Me.SSTab1)
        Me.Controls.Add(Me.Jog_Axis_Lable)
        Me.Cursor = System.Windows.Forms.Cursors.Default
        Me.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedToolWindow
        Me.KeyPreview = True
        Me.Location = New System.Drawing.Point(130, 37)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "TwoDMotion02"
        Me.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.StartPosition = System.Windows.Forms.FormStartPosition.Manual
        Me.Text = "8102 2D_Motion"
        Me.Frm_Mode.ResumeLayout(False)
        Me.Frm_Home.ResumeLayout(False)
        Me.Frm_Command.ResumeLayout(False)
        Me.Frm_Jog_Command.ResumeLayout(False)
        Me.Frm_Current_Position.ResumeLayout(False)
        Me.SSTab1.ResumeLayout(False)
        Me._SSTab1_TabPage0.ResumeLayout(False)
        Me.Frm_Operation_Mode.ResumeLayout(False)
        Me.Frm_Vel_Profile.ResumeLayout(False)
        Me.Frm_DIR.ResumeLayout(False)
        Me.Frm_Pos_Dist.ResumeLayout(False)
        Me.Frm_Interpolation_Parameters.ResumeLayout(False)
        Me.Frm_Jog_Setting.ResumeLayout(False)
        Me.Frm_Jog_Type.ResumeLayout(False)
        Me.Frm_Distance.ResumeLayout(False)
        Me._SSTab1_TabPage1.ResumeLayout(False)
        CType(Me.Scope, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Frm_Current_Speed.ResumeLayout(False)
        Me.frm_Play_key.ResumeLayout(False)
        CType(Me.DBoolean1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DBoolean2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Frame10.ResumeLayout(False)
        Me.Frame9.ResumeLayout(False)
        Me.grp_Motion_status.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
#End Region
End Class
