Partial Class Operate02
    Inherits System.Windows.Forms.Form
#Region "Windows Form Designer generated code "
    Public WithEvents grp_Single_axis_move_repeat_mode As System.Windows.Forms.GroupBox
    Public WithEvents grp_Single_axis_move_profile As System.Windows.Forms.GroupBox
    Public WithEvents grp_SVON_logic As System.Windows.Forms.GroupBox
    Public WithEvents GroupBox5 As System.Windows.Forms.GroupBox
    Public WithEvents Label1 As System.Windows.Forms.Label
    Public WithEvents Label2 As System.Windows.Forms.Label
    Public WithEvents Label3 As System.Windows.Forms.Label
    Public WithEvents Label4 As System.Windows.Forms.Label
    Public WithEvents Label6 As System.Windows.Forms.Label
    Public WithEvents Label7 As System.Windows.Forms.Label
    Public WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Public WithEvents Label9 As System.Windows.Forms.Label
    Public WithEvents Label10 As System.Windows.Forms.Label
    Public WithEvents _Frame5_1 As System.Windows.Forms.GroupBox
    Public WithEvents labError_INT As System.Windows.Forms.Label
    Public WithEvents labNormal_INT As System.Windows.Forms.Label
    Public WithEvents labTimeOut_ms As System.Windows.Forms.Label
    Public WithEvents Label11 As System.Windows.Forms.Label
    ''' <summary>
    ''' Starts as "0" in the INT Status frame, next to Button1 ("Set") and the "Set Factor bit No="
    ''' label.
    ''' </summary>
    Public WithEvents txtint_factor As System.Windows.Forms.TextBox
    ''' <summary>
    ''' Friend limits access to this assembly, unlike the Public fields around it.
    ''' </summary>
    Friend WithEvents Button1 As System.Windows.Forms.Button
    ''' <summary>
    ''' An ActiveX control that sits in the Digital I/O group between DI_B and DO_B, so
    ''' InitializeComponent wraps it in BeginInit and EndInit like the other AxDBoolean controls.
    ''' </summary>
    Public WithEvents DO_B_Set As AxBelbeLia.AxDBoolean
    Public WithEvents Image1 As System.Windows.Forms.PictureBox
    ''' <summary>
    ''' WithEvents lets a PrintPage handler attach through a Handles clause.
    ''' </summary>
    Friend WithEvents PrintDocument1 As System.Drawing.Printing.PrintDocument
    ''' <summary>
    ''' Starts hidden, as does Close_Renamed.
    ''' </summary>
    Friend WithEvents BN_SetCurity_Code As System.Windows.Forms.Button
    Friend WithEvents Play_Key1 As System.Windows.Forms.Label
    Friend WithEvents Play_Key2 As System.Windows.Forms.Label
    ''' <summary>
    ''' Its text starts as "Card no : Card 0 " and Operate_Axis_Label's as "Axis no : Axis 0 ".
    ''' </summary>
    Friend WithEvents Operate_Card_Label As System.Windows.Forms.Label
    Friend WithEvents Operate_Axis_Label As System.Windows.Forms.Label
    ''' <summary>
    ''' Created with the components container and enabled in InitializeComponent, so it is running
    ''' once the constructor returns.
    ''' </summary>
    Friend WithEvents Timer1 As System.Windows.Forms.Timer
    Private components As System.ComponentModel.IContainer
    ' As Config02's: the default instance is set before the controls are built, so a handler that
    ' reads DefInstance while InitializeComponent runs finds it instead of building another form.
    Public Sub New()
        MyBase.New()
        ' Only the first qualifying instance becomes the default; later instances leave it
        ' unchanged.
        If m_vb6FormDefInstance Is Nothing Then
            If m_InitializingDefInstance Then
                m_vb6FormDefInstance = Me
            Else
                Try
                    ' A form becomes the default here only when it is the startup type. If
                    ' EntryPoint is Nothing, reading DeclaringType throws, and the empty Catch
                    ' leaves the default unset.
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
        Me.components = New System.ComponentModel.Container()
        Me.Show_Vel = New System.Windows.Forms.TextBox()
        Me.CMD_Show_Vel = New System.Windows.Forms.Button()
        Me._Frame5_1 = New System.Windows.Forms.GroupBox()
        Me.Button1 = New System.Windows.Forms.Button()
        Me.txtint_factor = New System.Windows.Forms.TextBox()
        Me.labTimeOut_ms = New System.Windows.Forms.Label()
        Me.labError_INT = New System.Windows.Forms.Label()
        Me.labNormal_INT = New System.Windows.Forms.Label()
        Me.INT_S = New AxBelbeLia.AxDBoolean()
        Me.INT_B = New AxBelbeLia.AxDBoolean()
        Me.INT_E = New AxBelbeLia.AxDBoolean()
        Me.Text7 = New System.Windows.Forms.TextBox()
        Me.Text6 = New System.Windows.Forms.TextBox()
        Me.Set_Position_Bn = New System.Windows.Forms.Button()
        Me.Text5_3 = New System.Windows.Forms.TextBox()
        Me.Text5_2 = New System.Windows.Forms.TextBox()
        Me.Text5_1 = New System.Windows.Forms.TextBox()
        Me.Command_Position = New System.Windows.Forms.TextBox()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.DBoolean4 = New AxBelbeLia.AxDBoolean()
        Me.CMD_Speed_Profile = New System.Windows.Forms.Button()
        Me.Move_Delay = New System.Windows.Forms.TextBox()
        Me.S_Deceleration = New System.Windows.Forms.TextBox()
        Me.S_Acceleration = New System.Windows.Forms.TextBox()
        Me.T_Deceleration = New System.Windows.Forms.TextBox()
        Me.T_Acceleration = New System.Windows.Forms.TextBox()
        Me.Maximum_Velocity = New System.Windows.Forms.TextBox()
        Me.Start_Velocity = New System.Windows.Forms.TextBox()
        Me.DBoolean2 = New AxBelbeLia.AxDBoolean()
        Me.Image1 = New System.Windows.Forms.PictureBox()
        Me.grp_SVON_logic = New System.Windows.Forms.GroupBox()
        Me.grp_SVON_logic_1 = New System.Windows.Forms.RadioButton()
        Me.grp_SVON_logic_0 = New System.Windows.Forms.RadioButton()
        Me.Play_Key2 = New System.Windows.Forms.Label()
        Me.Play_Key1 = New System.Windows.Forms.Label()
        Me.DBoolean3 = New AxBelbeLia.AxDBoolean()
        Me.GroupBox5 = New System.Windows.Forms.GroupBox()
        Me.Set_FA_Speed = New System.Windows.Forms.TextBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.DBoolean1 = New AxBelbeLia.AxDBoolean()
        Me.Check1 = New System.Windows.Forms.CheckBox()
        Me.Distance = New System.Windows.Forms.TextBox()
        Me.Position1 = New System.Windows.Forms.TextBox()
        Me.Position2 = New System.Windows.Forms.TextBox()
        Me.grp_Single_axis_move_profile = New System.Windows.Forms.GroupBox()
        Me.grp_Single_axis_move_profile_1 = New System.Windows.Forms.RadioButton()
        Me.grp_Single_axis_move_profile_0 = New System.Windows.Forms.RadioButton()
        Me.grp_Single_axis_move_repeat_mode = New System.Windows.Forms.GroupBox()
        Me.grp_Single_axis_move_repeat_mode_1 = New System.Windows.Forms.RadioButton()
        Me.grp_Single_axis_move_repeat_mode_0 = New System.Windows.Forms.RadioButton()
        Me._Label2_0 = New System.Windows.Forms.Label()
        Me.Label21 = New System.Windows.Forms.Label()
        Me.Label20 = New System.Windows.Forms.Label()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.Timer1 = New System.Windows.Forms.Timer(Me.components)
        Me.Next_Card = New System.Windows.Forms.Button()
        Me.Next_Axis = New System.Windows.Forms.Button()
        Me.Close_Renamed = New System.Windows.Forms.Button()
        Me.Save_Config = New System.Windows.Forms.Button()
        Me.Operate_Card_Label = New System.Windows.Forms.Label()
        Me.Operate_Axis_Label = New System.Windows.Forms.Label()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.DI_B = New AxBelbeLia.AxDBoolean()
        Me.DO_B_Set = New AxBelbeLia.AxDBoolean()
        Me.BN_SetCurity_Code = New System.Windows.Forms.Button()
        Me.DO_B = New AxBelbeLia.AxDBoolean()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.PrintDocument1 = New System.Drawing.Printing.PrintDocument()
        Me._Frame5_1.SuspendLayout()
        CType(Me.INT_S, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.INT_B, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.INT_E, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DBoolean4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DBoolean2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.grp_SVON_logic.SuspendLayout()
        CType(Me.DBoolean3, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox5.SuspendLayout()
        CType(Me.DBoolean1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.grp_Single_axis_move_profile.SuspendLayout()
        Me.grp_Single_axis_move_repeat_mode.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        CType(Me.DI_B, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DO_B_Set, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DO_B, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        Me.Show_Vel.AcceptsReturn = True
        Me.Show_Vel.AutoSize = False
        Me.Show_Vel.BackColor = System.Drawing.SystemColors.Window
        Me.Show_Vel.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.Show_Vel.Font = New System.Drawing.Font("新細明體", 9.0!)
        Me.Show_Vel.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Show_Vel.Location = New System.Drawing.Point(24, 552)
        Me.Show_Vel.MaxLength = 0
        Me.Show_Vel.Name = "Show_Vel"
        Me.Show_Vel.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Show_Vel.Size = New System.Drawing.Size(112, 24)
        Me.Show_Vel.TabIndex = 82
        Me.Show_Vel.Text = "0"
        Me.CMD_Show_Vel.BackColor = System.Drawing.SystemColors.Control
        Me.CMD_Show_Vel.Cursor = System.Windows.Forms.Cursors.Default
        Me.CMD_Show_Vel.ForeColor = System.Drawing.SystemColors.ControlText
        Me.CMD_Show_Vel.Location = New System.Drawing.Point(40, 584)
        Me.CMD_Show_Vel.Name = "CMD_Show_Vel"
        Me.CMD_Show_Vel.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.CMD_Show_Vel.Size = New System.Drawing.Size(123, 24)
        Me.CMD_Show_Vel.TabIndex = 77
        Me.CMD_Show_Vel.Text = "Show Curve"
        Me._Frame5_1.BackColor = System.Drawing.SystemColors.Control
        Me._Frame5_1.Controls.Add(Me.Button1)
        Me._Frame5_1.Controls.Add(Me.txtint_factor)
        Me._Frame5_1.Controls.Add(Me.labTimeOut_ms)
        Me._Frame5_1.Controls.Add(Me.labError_INT)
        Me._Frame5_1.Controls.Add(Me.labNormal_INT)
        Me._Frame5_1.Controls.Add(Me.INT_S)
        Me._Frame5_1.Controls.Add(Me.INT_B)
        Me._Frame5_1.Controls.Add(Me.INT_E)
        Me._Frame5_1.Font = New System.Drawing.Font("Times New Roman", 9.75!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.World, CType(0, Byte))
        Me._Frame5_1.ForeColor = System.Drawing.SystemColors.ControlText
        Me._Frame5_1.Location = New System.Drawing.Point(16, 352)
        Me._Frame5_1.Name = "_Frame5_1"
        Me._Frame5_1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Frame5_1.Size = New System.Drawing.Size(176, 152)
        Me._Frame5_1.TabIndex = 90
        Me._Frame5_1.TabStop = False
        Me._Frame5_1.Text = "INT Status"
        Me.Button1.Location = New System.Drawing.Point(128, 24)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(40, 24)
        Me.Button1.TabIndex = 104
        Me.Button1.Text = "Set"
        Me.txtint_factor.AcceptsReturn = True
        Me.txtint_factor.AutoSize = False
        Me.txtint_factor.BackColor = System.Drawing.SystemColors.Window
        Me.txtint_factor.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtint_factor.Font = New System.Drawing.Font("新細明體", 9.0!)
        Me.txtint_factor.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtint_factor.Location = New System.Drawing.Point(96, 24)
        Me.txtint_factor.MaxLength = 0
        Me.txtint_factor.Name = "txtint_factor"
        Me.txtint_factor.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtint_factor.Size = New System.Drawing.Size(24, 24)
        Me.txtint_factor.TabIndex = 68
        Me.txtint_factor.Text = "0"
        Me.labTimeOut_ms.BackColor = System.Drawing.SystemColors.Control
        Me.labTimeOut_ms.Cursor = System.Windows.Forms.Cursors.Default
        Me.labTimeOut_ms.Font = New System.Drawing.Font("新細明體", 9.0!)
        Me.labTimeOut_ms.ForeColor = System.Drawing.SystemColors.ControlText
        Me.labTimeOut_ms.Location = New System.Drawing.Point(6, 32)
        Me.labTimeOut_ms.Name = "labTimeOut_ms"
        Me.labTimeOut_ms.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.labTimeOut_ms.Size = New System.Drawing.Size(98, 19)
        Me.labTimeOut_ms.TabIndex = 73
        Me.labTimeOut_ms.Text = "Set Factor bit No="
        Me.labError_INT.BackColor = System.Drawing.SystemColors.Control
        Me.labError_INT.Cursor = System.Windows.Forms.Cursors.Default
        Me.labError_INT.Font = New System.Drawing.Font("新細明體", 9.0!)
        Me.labError_INT.ForeColor = System.Drawing.SystemColors.ControlText
        Me.labError_INT.Location = New System.Drawing.Point(8, 115)
        Me.labError_INT.Name = "labError_INT"
        Me.labError_INT.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.labError_INT.Size = New System.Drawing.Size(32, 18)
        Me.labError_INT.TabIndex = 72
        Me.labError_INT.Text = "Error"
        Me.labNormal_INT.BackColor = System.Drawing.SystemColors.Control
        Me.labNormal_INT.Cursor = System.Windows.Forms.Cursors.Default
        Me.labNormal_INT.Font = New System.Drawing.Font("新細明體", 9.0!)
        Me.labNormal_INT.ForeColor = System.Drawing.SystemColors.ControlText
        Me.labNormal_INT.Location = New System.Drawing.Point(8, 80)
        Me.labNormal_INT.Name = "labNormal_INT"
        Me.labNormal_INT.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.labNormal_INT.Size = New System.Drawing.Size(40, 16)
        Me.labNormal_INT.TabIndex = 71
        Me.labNormal_INT.Text = "Normal"
        Me.INT_S.ContainingControl = Me
        Me.INT_S.Enabled = True
        Me.INT_S.Location = New System.Drawing.Point(48, 56)
        Me.INT_S.Name = "INT_S"
        Me.INT_S.Size = New System.Drawing.Size(40, 80)
        Me.INT_S.TabIndex = 102
        Me.INT_B.ContainingControl = Me
        Me.INT_B.Enabled = True
        Me.INT_B.Location = New System.Drawing.Point(88, 56)
        Me.INT_B.Name = "INT_B"
        Me.INT_B.Size = New System.Drawing.Size(28, 80)
        Me.INT_B.TabIndex = 101
        Me.INT_E.ContainingControl = Me
        Me.INT_E.Enabled = True
        Me.INT_E.Location = New System.Drawing.Point(120, 56)
        Me.INT_E.Name = "INT_E"
        Me.INT_E.Size = New System.Drawing.Size(48, 80)
        Me.INT_E.TabIndex = 103
        Me.Text7.AcceptsReturn = True
        Me.Text7.AutoSize = False
        Me.Text7.BackColor = System.Drawing.SystemColors.Window
        Me.Text7.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.Text7.Enabled = False
        Me.Text7.Font = New System.Drawing.Font("新細明體", 9.0!)
        Me.Text7.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Text7.Location = New System.Drawing.Point(16, 323)
        Me.Text7.MaxLength = 0
        Me.Text7.Name = "Text7"
        Me.Text7.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Text7.Size = New System.Drawing.Size(176, 22)
        Me.Text7.TabIndex = 89
        Me.Text7.Text = ""
        Me.Text6.AcceptsReturn = True
        Me.Text6.AutoSize = False
        Me.Text6.BackColor = System.Drawing.SystemColors.Window
        Me.Text6.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.Text6.Font = New System.Drawing.Font("新細明體", 9.0!)
        Me.Text6.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Text6.Location = New System.Drawing.Point(70, 230)
        Me.Text6.MaxLength = 0
        Me.Text6.Name = "Text6"
        Me.Text6.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Text6.Size = New System.Drawing.Size(50, 27)
        Me.Text6.TabIndex = 87
        Me.Text6.Text = "0"
        Me.Set_Position_Bn.BackColor = System.Drawing.SystemColors.Control
        Me.Set_Position_Bn.Cursor = System.Windows.Forms.Cursors.Default
        Me.Set_Position_Bn.Font = New System.Drawing.Font("Times New Roman", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.World, CType(0, Byte))
        Me.Set_Position_Bn.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Set_Position_Bn.Location = New System.Drawing.Point(128, 223)
        Me.Set_Position_Bn.Name = "Set_Position_Bn"
        Me.Set_Position_Bn.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Set_Position_Bn.Size = New System.Drawing.Size(56, 38)
        Me.Set_Position_Bn.TabIndex = 64
        Me.Set_Position_Bn.Text = "Set Position"
        Me.Text5_3.AcceptsReturn = True
        Me.Text5_3.AutoSize = False
        Me.Text5_3.BackColor = System.Drawing.SystemColors.Window
        Me.Text5_3.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.Text5_3.Enabled = False
        Me.Text5_3.Font = New System.Drawing.Font("新細明體", 9.0!)
        Me.Text5_3.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Text5_3.Location = New System.Drawing.Point(86, 162)
        Me.Text5_3.MaxLength = 0
        Me.Text5_3.Name = "Text5_3"
        Me.Text5_3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Text5_3.Size = New System.Drawing.Size(95, 21)
        Me.Text5_3.TabIndex = 86
        Me.Text5_3.Text = "0"
        Me.Text5_2.AcceptsReturn = True
        Me.Text5_2.AutoSize = False
        Me.Text5_2.BackColor = System.Drawing.SystemColors.Window
        Me.Text5_2.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.Text5_2.Enabled = False
        Me.Text5_2.Font = New System.Drawing.Font("新細明體", 9.0!)
        Me.Text5_2.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Text5_2.Location = New System.Drawing.Point(86, 132)
        Me.Text5_2.MaxLength = 0
        Me.Text5_2.Name = "Text5_2"
        Me.Text5_2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Text5_2.Size = New System.Drawing.Size(95, 22)
        Me.Text5_2.TabIndex = 85
        Me.Text5_2.Text = "0"
        Me.Text5_1.AcceptsReturn = True
        Me.Text5_1.AutoSize = False
        Me.Text5_1.BackColor = System.Drawing.SystemColors.Window
        Me.Text5_1.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.Text5_1.Enabled = False
        Me.Text5_1.Font = New System.Drawing.Font("新細明體", 9.0!)
        Me.Text5_1.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Text5_1.Location = New System.Drawing.Point(86, 102)
        Me.Text5_1.MaxLength = 0
        Me.Text5_1.Name = "Text5_1"
        Me.Text5_1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Text5_1.Size = New System.Drawing.Size(95, 22)
        Me.Text5_1.TabIndex = 84
        Me.Text5_1.Text = "0"
        Me.Command_Position.AcceptsReturn = True
        Me.Command_Position.AutoSize = False
        Me.Command_Position.BackColor = System.Drawing.SystemColors.Window
        Me.Command_Position.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.Command_Position.Enabled = False
        Me.Command_Position.Font = New System.Drawing.Font("新細明體", 9.0!)
        Me.Command_Position.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Command_Position.Location = New System.Drawing.Point(86, 72)
        Me.Command_Position.MaxLength = 0
        Me.Command_Position.Name = "Command_Position"
        Me.Command_Position.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Command_Position.Size = New System.Drawing.Size(95, 22)
        Me.Command_Position.TabIndex = 83
        Me.Command_Position.Text = "0"
        Me.Label7.BackColor = System.Drawing.SystemColors.Control
        Me.Label7.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label7.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label7.Location = New System.Drawing.Point(669, 352)
        Me.Label7.Name = "Label7"
        Me.Label7.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label7.Size = New System.Drawing.Size(47, 19)
        Me.Label7.TabIndex = 101
        Me.Label7.Text = "LTC"
        Me.Label6.BackColor = System.Drawing.SystemColors.Control
        Me.Label6.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label6.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label6.Location = New System.Drawing.Point(667, 325)
        Me.Label6.Name = "Label6"
        Me.Label6.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label6.Size = New System.Drawing.Size(47, 19)
        Me.Label6.TabIndex = 100
        Me.Label6.Text = "CLR"
        Me.Label4.BackColor = System.Drawing.SystemColors.Control
        Me.Label4.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label4.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label4.Location = New System.Drawing.Point(669, 248)
        Me.Label4.Name = "Label4"
        Me.Label4.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label4.Size = New System.Drawing.Size(47, 19)
        Me.Label4.TabIndex = 99
        Me.Label4.Text = "PCS"
        Me.Label3.BackColor = System.Drawing.SystemColors.Control
        Me.Label3.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label3.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label3.Location = New System.Drawing.Point(668, 220)
        Me.Label3.Name = "Label3"
        Me.Label3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label3.Size = New System.Drawing.Size(47, 16)
        Me.Label3.TabIndex = 98
        Me.Label3.Text = "EMG"
        Me.Label2.BackColor = System.Drawing.SystemColors.Control
        Me.Label2.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label2.Location = New System.Drawing.Point(668, 192)
        Me.Label2.Name = "Label2"
        Me.Label2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label2.Size = New System.Drawing.Size(47, 19)
        Me.Label2.TabIndex = 97
        Me.Label2.Text = "DIR"
        Me.DBoolean4.ContainingControl = Me
        Me.DBoolean4.Enabled = True
        Me.DBoolean4.Location = New System.Drawing.Point(640, 64)
        Me.DBoolean4.Name = "DBoolean4"
        Me.DBoolean4.Size = New System.Drawing.Size(25, 392)
        Me.DBoolean4.TabIndex = 96
        Me.CMD_Speed_Profile.BackColor = System.Drawing.SystemColors.Control
        Me.CMD_Speed_Profile.Cursor = System.Windows.Forms.Cursors.Default
        Me.CMD_Speed_Profile.Enabled = False
        Me.CMD_Speed_Profile.ForeColor = System.Drawing.SystemColors.ControlText
        Me.CMD_Speed_Profile.Location = New System.Drawing.Point(472, 312)
        Me.CMD_Speed_Profile.Name = "CMD_Speed_Profile"
        Me.CMD_Speed_Profile.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.CMD_Speed_Profile.Size = New System.Drawing.Size(112, 40)
        Me.CMD_Speed_Profile.TabIndex = 79
        Me.CMD_Speed_Profile.Text = "Show Speed_Profile"
        Me.Move_Delay.AcceptsReturn = True
        Me.Move_Delay.AutoSize = False
        Me.Move_Delay.BackColor = System.Drawing.SystemColors.Window
        Me.Move_Delay.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.Move_Delay.Font = New System.Drawing.Font("新細明體", 9.0!)
        Me.Move_Delay.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Move_Delay.Location = New System.Drawing.Point(376, 416)
        Me.Move_Delay.MaxLength = 0
        Me.Move_Delay.Name = "Move_Delay"
        Me.Move_Delay.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Move_Delay.Size = New System.Drawing.Size(64, 22)
        Me.Move_Delay.TabIndex = 36
        Me.Move_Delay.Text = "0"
        Me.S_Deceleration.AcceptsReturn = True
        Me.S_Deceleration.AutoSize = False
        Me.S_Deceleration.BackColor = System.Drawing.SystemColors.Window
        Me.S_Deceleration.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.S_Deceleration.Font = New System.Drawing.Font("新細明體", 9.0!)
        Me.S_Deceleration.ForeColor = System.Drawing.SystemColors.WindowText
        Me.S_Deceleration.Location = New System.Drawing.Point(520, 384)
        Me.S_Deceleration.MaxLength = 0
        Me.S_Deceleration.Name = "S_Deceleration"
        Me.S_Deceleration.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.S_Deceleration.Size = New System.Drawing.Size(64, 22)
        Me.S_Deceleration.TabIndex = 35
        Me.S_Deceleration.Text = "0"
        Me.S_Acceleration.AcceptsReturn = True
        Me.S_Acceleration.AutoSize = False
        Me.S_Acceleration.BackColor = System.Drawing.SystemColors.Window
        Me.S_Acceleration.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.S_Acceleration.Font = New System.Drawing.Font("新細明體", 9.0!)
        Me.S_Acceleration.ForeColor = System.Drawing.SystemColors.WindowText
        Me.S_Acceleration.Location = New System.Drawing.Point(520, 360)
        Me.S_Acceleration.MaxLength = 0
        Me.S_Acceleration.Name = "S_Acceleration"
        Me.S_Acceleration.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.S_Acceleration.Size = New System.Drawing.Size(64, 22)
        Me.S_Acceleration.TabIndex = 34
        Me.S_Acceleration.Text = "0"
        Me.T_Deceleration.AcceptsReturn = True
        Me.T_Deceleration.AutoSize = False
        Me.T_Deceleration.BackColor = System.Drawing.SystemColors.Window
        Me.T_Deceleration.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.T_Deceleration.Font = New System.Drawing.Font("新細明體", 9.0!)
        Me.T_Deceleration.ForeColor = System.Drawing.SystemColors.WindowText
        Me.T_Deceleration.Location = New System.Drawing.Point(376, 384)
        Me.T_Deceleration.MaxLength = 0
        Me.T_Deceleration.Name = "T_Deceleration"
        Me.T_Deceleration.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.T_Deceleration.Size = New System.Drawing.Size(64, 22)
        Me.T_Deceleration.TabIndex = 33
        Me.T_Deceleration.Text = "0"
        Me.T_Acceleration.AcceptsReturn = True
        Me.T_Acceleration.AutoSize = False
        Me.T_Acceleration.BackColor = System.Drawing.SystemColors.Window
        Me.T_Acceleration.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.T_Acceleration.Font = New System.Drawing.Font("新細明體", 9.0!)
        Me.T_Acceleration.ForeColor = System.Drawing.SystemColors.WindowText
        Me.T_Acceleration.Location = New System.Drawing.Point(376, 360)
        Me.T_Acceleration.MaxLength = 0
        Me.T_Acceleration.Name = "T_Acceleration"
        Me.T_Acceleration.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.T_Acceleration.Size = New System.Drawing.Size(64, 22)
        Me.T_Acceleration.TabIndex = 32
        Me.T_Acceleration.Text = "0"
        Me.Maximum_Velocity.AcceptsReturn = True
        Me.Maximum_Velocity.AutoSize = False
        Me.Maximum_Velocity.BackColor = System.Drawing.SystemColors.Window
        Me.Maximum_Velocity.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.Maximum_Velocity.Font = New System.Drawing.Font("新細明體", 9.0!)
        Me.Maximum_Velocity.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Maximum_Velocity.Location = New System.Drawing.Point(376, 336)
        Me.Maximum_Velocity.MaxLength = 0
        Me.Maximum_Velocity.Name = "Maximum_Velocity"
        Me.Maximum_Velocity.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Maximum_Velocity.Size = New System.Drawing.Size(64, 22)
        Me.Maximum_Velocity.TabIndex = 31
        Me.Maximum_Velocity.Text = "0"
        Me.Start_Velocity.AcceptsReturn = True
        Me.Start_Velocity.AutoSize = False
        Me.Start_Velocity.BackColor = System.Drawing.SystemColors.Window
        Me.Start_Velocity.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.Start_Velocity.Font = New System.Drawing.Font("新細明體", 9.0!)
        Me.Start_Velocity.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Start_Velocity.Location = New System.Drawing.Point(376, 312)
        Me.Start_Velocity.MaxLength = 0
        Me.Start_Velocity.Name = "Start_Velocity"
        Me.Start_Velocity.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Start_Velocity.Size = New System.Drawing.Size(64, 22)
        Me.Start_Velocity.TabIndex = 30
        Me.Start_Velocity.Text = "0"
        Me.DBoolean2.ContainingControl = Me
        Me.DBoolean2.Enabled = True
        Me.DBoolean2.Location = New System.Drawing.Point(336, 558)
        Me.DBoolean2.Name = "DBoolean2"
        Me.DBoolean2.Size = New System.Drawing.Size(181, 48)
        Me.DBoolean2.TabIndex = 100
        Me.Image1.Cursor = System.Windows.Forms.Cursors.Default
        Me.Image1.Location = New System.Drawing.Point(536, 478)
        Me.Image1.Name = "Image1"
        Me.Image1.Size = New System.Drawing.Size(65, 66)
        Me.Image1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.Image1.TabIndex = 99
        Me.Image1.TabStop = False
        Me.grp_SVON_logic.BackColor = System.Drawing.SystemColors.Control
        Me.grp_SVON_logic.Controls.Add(Me.grp_SVON_logic_1)
        Me.grp_SVON_logic.Controls.Add(Me.grp_SVON_logic_0)
        Me.grp_SVON_logic.Font = New System.Drawing.Font("Times New Roman", 9.75!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.World, CType(0, Byte))
        Me.grp_SVON_logic.ForeColor = System.Drawing.SystemColors.ControlText
        Me.grp_SVON_logic.Location = New System.Drawing.Point(328, 485)
        Me.grp_SVON_logic.Name = "grp_SVON_logic"
        Me.grp_SVON_logic.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.grp_SVON_logic.Size = New System.Drawing.Size(204, 41)
        Me.grp_SVON_logic.TabIndex = 37
        Me.grp_SVON_logic.TabStop = False
        Me.grp_SVON_logic.Text = "Servo On"
        Me.grp_SVON_logic_1.BackColor = System.Drawing.SystemColors.Control
        Me.grp_SVON_logic_1.Cursor = System.Windows.Forms.Cursors.Default
        Me.grp_SVON_logic_1.Font = New System.Drawing.Font("Times New Roman", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.World, CType(0, Byte))
        Me.grp_SVON_logic_1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.grp_SVON_logic_1.Location = New System.Drawing.Point(104, 21)
        Me.grp_SVON_logic_1.Name = "grp_SVON_logic_1"
        Me.grp_SVON_logic_1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.grp_SVON_logic_1.Size = New System.Drawing.Size(53, 15)
        Me.grp_SVON_logic_1.TabIndex = 39
        Me.grp_SVON_logic_1.TabStop = True
        Me.grp_SVON_logic_1.Text = "Low"
        Me.grp_SVON_logic_0.BackColor = System.Drawing.SystemColors.Control
        Me.grp_SVON_logic_0.Cursor = System.Windows.Forms.Cursors.Default
        Me.grp_SVON_logic_0.Font = New System.Drawing.Font("Times New Roman", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.World, CType(0, Byte))
        Me.grp_SVON_logic_0.ForeColor = System.Drawing.SystemColors.ControlText
        Me.grp_SVON_logic_0.Location = New System.Drawing.Point(14, 21)
        Me.grp_SVON_logic_0.Name = "grp_SVON_logic_0"
        Me.grp_SVON_logic_0.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.grp_SVON_logic_0.Size = New System.Drawing.Size(53, 15)
        Me.grp_SVON_logic_0.TabIndex = 38
        Me.grp_SVON_logic_0.TabStop = True
        Me.grp_SVON_logic_0.Text = "High"
        Me.Play_Key2.BackColor = System.Drawing.SystemColors.Control
        Me.Play_Key2.Cursor = System.Windows.Forms.Cursors.Default
        Me.Play_Key2.Font = New System.Drawing.Font("Times New Roman", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.World, CType(0, Byte))
        Me.Play_Key2.ForeColor = System.Drawing.SystemColors.Highlight
        Me.Play_Key2.Location = New System.Drawing.Point(424, 540)
        Me.Play_Key2.Name = "Play_Key2"
        Me.Play_Key2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Play_Key2.Size = New System.Drawing.Size(97, 20)
        Me.Play_Key2.TabIndex = 41
        Me.Play_Key2.Text = "Move to Position2"
        Me.Play_Key2.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.Play_Key1.BackColor = System.Drawing.SystemColors.Control
        Me.Play_Key1.Cursor = System.Windows.Forms.Cursors.Default
        Me.Play_Key1.Font = New System.Drawing.Font("Times New Roman", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.World, CType(0, Byte))
        Me.Play_Key1.ForeColor = System.Drawing.SystemColors.Highlight
        Me.Play_Key1.Location = New System.Drawing.Point(328, 540)
        Me.Play_Key1.Name = "Play_Key1"
        Me.Play_Key1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Play_Key1.Size = New System.Drawing.Size(97, 19)
        Me.Play_Key1.TabIndex = 18
        Me.Play_Key1.Text = "Move to Position1"
        Me.Play_Key1.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.DBoolean3.ContainingControl = Me
        Me.DBoolean3.Enabled = True
        Me.DBoolean3.Location = New System.Drawing.Point(544, 547)
        Me.DBoolean3.Name = "DBoolean3"
        Me.DBoolean3.Size = New System.Drawing.Size(53, 61)
        Me.DBoolean3.TabIndex = 94
        Me.GroupBox5.BackColor = System.Drawing.SystemColors.Control
        Me.GroupBox5.Controls.Add(Me.Set_FA_Speed)
        Me.GroupBox5.Controls.Add(Me.Label1)
        Me.GroupBox5.Font = New System.Drawing.Font("Times New Roman", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.World, CType(0, Byte))
        Me.GroupBox5.ForeColor = System.Drawing.Color.Green
        Me.GroupBox5.Location = New System.Drawing.Point(488, 174)
        Me.GroupBox5.Name = "GroupBox5"
        Me.GroupBox5.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.GroupBox5.Size = New System.Drawing.Size(112, 80)
        Me.GroupBox5.TabIndex = 98
        Me.GroupBox5.TabStop = False
        Me.GroupBox5.Text = "set_fa_speed"
        Me.Set_FA_Speed.AcceptsReturn = True
        Me.Set_FA_Speed.AutoSize = False
        Me.Set_FA_Speed.BackColor = System.Drawing.SystemColors.Window
        Me.Set_FA_Speed.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.Set_FA_Speed.Font = New System.Drawing.Font("Times New Roman", 9.0!)
        Me.Set_FA_Speed.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Set_FA_Speed.Location = New System.Drawing.Point(20, 48)
        Me.Set_FA_Speed.MaxLength = 0
        Me.Set_FA_Speed.Name = "Set_FA_Speed"
        Me.Set_FA_Speed.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Set_FA_Speed.Size = New System.Drawing.Size(72, 22)
        Me.Set_FA_Speed.TabIndex = 46
        Me.Set_FA_Speed.Text = ""
        Me.Label1.BackColor = System.Drawing.SystemColors.Control
        Me.Label1.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label1.Font = New System.Drawing.Font("Times New Roman", 9.0!)
        Me.Label1.ForeColor = System.Drawing.Color.Green
        Me.Label1.Location = New System.Drawing.Point(24, 27)
        Me.Label1.Name = "Label1"
        Me.Label1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label1.Size = New System.Drawing.Size(64, 22)
        Me.Label1.TabIndex = 47
        Me.Label1.Text = "FA_Speed"
        Me.DBoolean1.ContainingControl = Me
        Me.DBoolean1.Enabled = True
        Me.DBoolean1.Location = New System.Drawing.Point(232, 102)
        Me.DBoolean1.Name = "DBoolean1"
        Me.DBoolean1.Size = New System.Drawing.Size(301, 38)
        Me.DBoolean1.TabIndex = 97
        Me.Check1.BackColor = System.Drawing.SystemColors.Control
        Me.Check1.Cursor = System.Windows.Forms.Cursors.Default
        Me.Check1.Font = New System.Drawing.Font("新細明體", 9.0!)
        Me.Check1.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Check1.Location = New System.Drawing.Point(496, 158)
        Me.Check1.Name = "Check1"
        Me.Check1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Check1.Size = New System.Drawing.Size(49, 20)
        Me.Check1.TabIndex = 96
        Me.Check1.Text = "ATU"
        Me.Distance.AcceptsReturn = True
        Me.Distance.AutoSize = False
        Me.Distance.BackColor = System.Drawing.SystemColors.Window
        Me.Distance.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.Distance.Font = New System.Drawing.Font("新細明體", 9.0!)
        Me.Distance.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Distance.Location = New System.Drawing.Point(296, 182)
        Me.Distance.MaxLength = 0
        Me.Distance.Name = "Distance"
        Me.Distance.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Distance.Size = New System.Drawing.Size(58, 22)
        Me.Distance.TabIndex = 29
        Me.Distance.Text = "0"
        Me.Position1.AcceptsReturn = True
        Me.Position1.AutoSize = False
        Me.Position1.BackColor = System.Drawing.SystemColors.Window
        Me.Position1.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.Position1.Font = New System.Drawing.Font("新細明體", 9.0!)
        Me.Position1.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Position1.Location = New System.Drawing.Point(224, 182)
        Me.Position1.MaxLength = 0
        Me.Position1.Name = "Position1"
        Me.Position1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Position1.Size = New System.Drawing.Size(58, 22)
        Me.Position1.TabIndex = 28
        Me.Position1.Text = "0"
        Me.Position2.AcceptsReturn = True
        Me.Position2.AutoSize = False
        Me.Position2.BackColor = System.Drawing.SystemColors.Window
        Me.Position2.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.Position2.Font = New System.Drawing.Font("新細明體", 9.0!)
        Me.Position2.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Position2.Location = New System.Drawing.Point(224, 230)
        Me.Position2.MaxLength = 0
        Me.Position2.Name = "Position2"
        Me.Position2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Position2.Size = New System.Drawing.Size(58, 22)
        Me.Position2.TabIndex = 27
        Me.Position2.Text = "0"
        Me.grp_Single_axis_move_profile.BackColor = System.Drawing.SystemColors.Control
        Me.grp_Single_axis_move_profile.Controls.Add(Me.grp_Single_axis_move_profile_1)
        Me.grp_Single_axis_move_profile.Controls.Add(Me.grp_Single_axis_move_profile_0)
        Me.grp_Single_axis_move_profile.Font = New System.Drawing.Font("Times New Roman", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.World, CType(0, Byte))
        Me.grp_Single_axis_move_profile.ForeColor = System.Drawing.SystemColors.ControlText
        Me.grp_Single_axis_move_profile.Location = New System.Drawing.Point(296, 214)
        Me.grp_Single_axis_move_profile.Name = "grp_Single_axis_move_profile"
        Me.grp_Single_axis_move_profile.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.grp_Single_axis_move_profile.Size = New System.Drawing.Size(185, 47)
        Me.grp_Single_axis_move_profile.TabIndex = 3
        Me.grp_Single_axis_move_profile.TabStop = False
        Me.grp_Single_axis_move_profile.Text = "Vel. Profile"
        Me.grp_Single_axis_move_profile_1.BackColor = System.Drawing.SystemColors.Control
        Me.grp_Single_axis_move_profile_1.Cursor = System.Windows.Forms.Cursors.Default
        Me.grp_Single_axis_move_profile_1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.grp_Single_axis_move_profile_1.Location = New System.Drawing.Point(104, 23)
        Me.grp_Single_axis_move_profile_1.Name = "grp_Single_axis_move_profile_1"
        Me.grp_Single_axis_move_profile_1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.grp_Single_axis_move_profile_1.Size = New System.Drawing.Size(74, 19)
        Me.grp_Single_axis_move_profile_1.TabIndex = 26
        Me.grp_Single_axis_move_profile_1.TabStop = True
        Me.grp_Single_axis_move_profile_1.Text = "S-curve"
        Me.grp_Single_axis_move_profile_0.BackColor = System.Drawing.SystemColors.Control
        Me.grp_Single_axis_move_profile_0.Cursor = System.Windows.Forms.Cursors.Default
        Me.grp_Single_axis_move_profile_0.ForeColor = System.Drawing.SystemColors.ControlText
        Me.grp_Single_axis_move_profile_0.Location = New System.Drawing.Point(6, 21)
        Me.grp_Single_axis_move_profile_0.Name = "grp_Single_axis_move_profile_0"
        Me.grp_Single_axis_move_profile_0.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.grp_Single_axis_move_profile_0.Size = New System.Drawing.Size(82, 18)
        Me.grp_Single_axis_move_profile_0.TabIndex = 25
        Me.grp_Single_axis_move_profile_0.TabStop = True
        Me.grp_Single_axis_move_profile_0.Text = "Trapezoidal"
        Me.grp_Single_axis_move_repeat_mode.BackColor = System.Drawing.SystemColors.Control
        Me.grp_Single_axis_move_repeat_mode.Controls.Add(Me.grp_Single_axis_move_repeat_mode_1)
        Me.grp_Single_axis_move_repeat_mode.Controls.Add(Me.grp_Single_axis_move_repeat_mode_0)
        Me.grp_Single_axis_move_repeat_mode.Font = New System.Drawing.Font("Times New Roman", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.World, CType(0, Byte))
        Me.grp_Single_axis_move_repeat_mode.ForeColor = System.Drawing.SystemColors.ControlText
        Me.grp_Single_axis_move_repeat_mode.Location = New System.Drawing.Point(376, 158)
        Me.grp_Single_axis_move_repeat_mode.Name = "grp_Single_axis_move_repeat_mode"
        Me.grp_Single_axis_move_repeat_mode.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.grp_Single_axis_move_repeat_mode.Size = New System.Drawing.Size(105, 47)
        Me.grp_Single_axis_move_repeat_mode.TabIndex = 2
        Me.grp_Single_axis_move_repeat_mode.TabStop = False
        Me.grp_Single_axis_move_repeat_mode.Text = "Repeat Mode"
        Me.grp_Single_axis_move_repeat_mode_1.BackColor = System.Drawing.SystemColors.Control
        Me.grp_Single_axis_move_repeat_mode_1.Cursor = System.Windows.Forms.Cursors.Default
        Me.grp_Single_axis_move_repeat_mode_1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.grp_Single_axis_move_repeat_mode_1.Location = New System.Drawing.Point(48, 24)
        Me.grp_Single_axis_move_repeat_mode_1.Name = "grp_Single_axis_move_repeat_mode_1"
        Me.grp_Single_axis_move_repeat_mode_1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.grp_Single_axis_move_repeat_mode_1.Size = New System.Drawing.Size(47, 15)
        Me.grp_Single_axis_move_repeat_mode_1.TabIndex = 40
        Me.grp_Single_axis_move_repeat_mode_1.TabStop = True
        Me.grp_Single_axis_move_repeat_mode_1.Text = "ON"
        Me.grp_Single_axis_move_repeat_mode_0.BackColor = System.Drawing.SystemColors.Control
        Me.grp_Single_axis_move_repeat_mode_0.Cursor = System.Windows.Forms.Cursors.Default
        Me.grp_Single_axis_move_repeat_mode_0.ForeColor = System.Drawing.SystemColors.ControlText
        Me.grp_Single_axis_move_repeat_mode_0.Location = New System.Drawing.Point(6, 24)
        Me.grp_Single_axis_move_repeat_mode_0.Name = "grp_Single_axis_move_repeat_mode_0"
        Me.grp_Single_axis_move_repeat_mode_0.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.grp_Single_axis_move_repeat_mode_0.Size = New System.Drawing.Size(47, 15)
        Me.grp_Single_axis_move_repeat_mode_0.TabIndex = 24
        Me.grp_Single_axis_move_repeat_mode_0.TabStop = True
        Me.grp_Single_axis_move_repeat_mode_0.Text = "Off"
        Me._Label2_0.BackColor = System.Drawing.SystemColors.Control
        Me._Label2_0.Cursor = System.Windows.Forms.Cursors.Default
        Me._Label2_0.Font = New System.Drawing.Font("Times New Roman", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.World, CType(0, Byte))
        Me._Label2_0.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me._Label2_0.Location = New System.Drawing.Point(480, 67)
        Me._Label2_0.Name = "_Label2_0"
        Me._Label2_0.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Label2_0.Size = New System.Drawing.Size(41, 38)
        Me._Label2_0.TabIndex = 42
        Me._Label2_0.Text = "Home Mode"
        Me._Label2_0.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.Label21.BackColor = System.Drawing.SystemColors.Control
        Me.Label21.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label21.Font = New System.Drawing.Font("Times New Roman", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.World, CType(0, Byte))
        Me.Label21.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label21.Location = New System.Drawing.Point(408, 67)
        Me.Label21.Name = "Label21"
        Me.Label21.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label21.Size = New System.Drawing.Size(68, 38)
        Me.Label21.TabIndex = 10
        Me.Label21.Text = "Manual Pulser Move"
        Me.Label21.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.Label20.BackColor = System.Drawing.SystemColors.Control
        Me.Label20.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label20.Font = New System.Drawing.Font("Times New Roman", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.World, CType(0, Byte))
        Me.Label20.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label20.Location = New System.Drawing.Point(368, 67)
        Me.Label20.Name = "Label20"
        Me.Label20.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label20.Size = New System.Drawing.Size(33, 38)
        Me.Label20.TabIndex = 9
        Me.Label20.Text = "Cont. Move"
        Me.Label20.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.Label16.BackColor = System.Drawing.SystemColors.Control
        Me.Label16.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label16.Font = New System.Drawing.Font("Times New Roman", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.World, CType(0, Byte))
        Me.Label16.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Label16.Location = New System.Drawing.Point(296, 67)
        Me.Label16.Name = "Label16"
        Me.Label16.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label16.Size = New System.Drawing.Size(49, 38)
        Me.Label16.TabIndex = 5
        Me.Label16.Text = "Relative Mode"
        Me.Label16.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.Label15.BackColor = System.Drawing.SystemColors.Control
        Me.Label15.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label15.Font = New System.Drawing.Font("Times New Roman", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.World, CType(0, Byte))
        Me.Label15.ForeColor = System.Drawing.Color.Red
        Me.Label15.Location = New System.Drawing.Point(240, 67)
        Me.Label15.Name = "Label15"
        Me.Label15.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label15.Size = New System.Drawing.Size(49, 38)
        Me.Label15.TabIndex = 4
        Me.Label15.Text = "Absolute Mode"
        Me.Label15.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.Timer1.Enabled = True
        Me.Next_Card.BackColor = System.Drawing.SystemColors.Control
        Me.Next_Card.Cursor = System.Windows.Forms.Cursors.Default
        Me.Next_Card.Font = New System.Drawing.Font("Times New Roman", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.World, CType(0, Byte))
        Me.Next_Card.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Next_Card.Location = New System.Drawing.Point(624, 480)
        Me.Next_Card.Name = "Next_Card"
        Me.Next_Card.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Next_Card.Size = New System.Drawing.Size(112, 32)
        Me.Next_Card.TabIndex = 102
        Me.Next_Card.Text = "Next Card"
        Me.Next_Axis.BackColor = System.Drawing.SystemColors.Control
        Me.Next_Axis.Cursor = System.Windows.Forms.Cursors.Default
        Me.Next_Axis.Font = New System.Drawing.Font("Times New Roman", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.World, CType(0, Byte))
        Me.Next_Axis.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Next_Axis.Location = New System.Drawing.Point(624, 528)
        Me.Next_Axis.Name = "Next_Axis"
        Me.Next_Axis.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Next_Axis.Size = New System.Drawing.Size(112, 32)
        Me.Next_Axis.TabIndex = 101
        Me.Next_Axis.Text = "Next Axis"
        Me.Close_Renamed.BackColor = System.Drawing.SystemColors.Control
        Me.Close_Renamed.Cursor = System.Windows.Forms.Cursors.Default
        Me.Close_Renamed.Font = New System.Drawing.Font("Times New Roman", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.World, CType(0, Byte))
        Me.Close_Renamed.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Close_Renamed.Location = New System.Drawing.Point(624, 464)
        Me.Close_Renamed.Name = "Close_Renamed"
        Me.Close_Renamed.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Close_Renamed.Size = New System.Drawing.Size(112, 32)
        Me.Close_Renamed.TabIndex = 100
        Me.Close_Renamed.Text = "Close"
        Me.Close_Renamed.Visible = False
        Me.Save_Config.BackColor = System.Drawing.SystemColors.Control
        Me.Save_Config.Cursor = System.Windows.Forms.Cursors.Default
        Me.Save_Config.Font = New System.Drawing.Font("Times New Roman", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.World, CType(0, Byte))
        Me.Save_Config.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Save_Config.Location = New System.Drawing.Point(624, 576)
        Me.Save_Config.Name = "Save_Config"
        Me.Save_Config.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Save_Config.Size = New System.Drawing.Size(112, 32)
        Me.Save_Config.TabIndex = 99
        Me.Save_Config.Text = "Save Config"
        Me.Operate_Card_Label.BackColor = System.Drawing.SystemColors.Control
        Me.Operate_Card_Label.Cursor = System.Windows.Forms.Cursors.Default
        Me.Operate_Card_Label.Font = New System.Drawing.Font("Times New Roman", 18.0!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.World, CType(0, Byte))
        Me.Operate_Card_Label.ForeColor = System.Drawing.SystemColors.Desktop
        Me.Operate_Card_Label.Location = New System.Drawing.Point(136, 0)
        Me.Operate_Card_Label.Name = "Operate_Card_Label"
        Me.Operate_Card_Label.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Operate_Card_Label.Size = New System.Drawing.Size(208, 38)
        Me.Operate_Card_Label.TabIndex = 104
        Me.Operate_Card_Label.Text = "Card no : Card 0 "
        Me.Operate_Axis_Label.BackColor = System.Drawing.SystemColors.Control
        Me.Operate_Axis_Label.Cursor = System.Windows.Forms.Cursors.Default
        Me.Operate_Axis_Label.Font = New System.Drawing.Font("Times New Roman", 18.0!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.World, CType(0, Byte))
        Me.Operate_Axis_Label.ForeColor = System.Drawing.SystemColors.Desktop
        Me.Operate_Axis_Label.Location = New System.Drawing.Point(360, 0)
        Me.Operate_Axis_Label.Name = "Operate_Axis_Label"
        Me.Operate_Axis_Label.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Operate_Axis_Label.Size = New System.Drawing.Size(208, 38)
        Me.Operate_Axis_Label.TabIndex = 103
        Me.Operate_Axis_Label.Text = "Axis no : Axis 0 "
        Me.GroupBox1.BackColor = System.Drawing.SystemColors.Control
        Me.GroupBox1.Controls.Add(Me.Label10)
        Me.GroupBox1.Controls.Add(Me.Label9)
        Me.GroupBox1.Controls.Add(Me.DI_B)
        Me.GroupBox1.Controls.Add(Me.DO_B_Set)
        Me.GroupBox1.Controls.Add(Me.DO_B)
        Me.GroupBox1.Controls.Add(Me.Label11)
        Me.GroupBox1.Font = New System.Drawing.Font("Times New Roman", 12.0!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.World, CType(0, Byte))
        Me.GroupBox1.ForeColor = System.Drawing.SystemColors.Highlight
        Me.GroupBox1.Location = New System.Drawing.Point(208, 463)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.GroupBox1.Size = New System.Drawing.Size(128, 151)
        Me.GroupBox1.TabIndex = 105
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Digital I/O"
        Me.Label10.BackColor = System.Drawing.SystemColors.Control
        Me.Label10.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label10.Font = New System.Drawing.Font("新細明體", 9.0!)
        Me.Label10.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label10.Location = New System.Drawing.Point(53, 24)
        Me.Label10.Name = "Label10"
        Me.Label10.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label10.Size = New System.Drawing.Size(24, 16)
        Me.Label10.TabIndex = 104
        Me.Label10.Text = "DO"
        Me.Label9.BackColor = System.Drawing.SystemColors.Control
        Me.Label9.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label9.Font = New System.Drawing.Font("新細明體", 9.0!)
        Me.Label9.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label9.Location = New System.Drawing.Point(16, 24)
        Me.Label9.Name = "Label9"
        Me.Label9.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label9.Size = New System.Drawing.Size(24, 16)
        Me.Label9.TabIndex = 103
        Me.Label9.Text = "DI"
        Me.DI_B.ContainingControl = Me
        Me.DI_B.Enabled = True
        Me.DI_B.Location = New System.Drawing.Point(10, 40)
        Me.DI_B.Name = "DI_B"
        Me.DI_B.Size = New System.Drawing.Size(28, 104)
        Me.DI_B.TabIndex = 100
        Me.DO_B_Set.ContainingControl = Me
        Me.DO_B_Set.Enabled = True
        Me.DO_B_Set.Location = New System.Drawing.Point(48, 40)
        Me.DO_B_Set.Name = "DO_B_Set"
        Me.DO_B_Set.Size = New System.Drawing.Size(28, 104)
        Me.DO_B_Set.TabIndex = 101
        Me.DO_B.ContainingControl = Me
        Me.DO_B.Enabled = True
        Me.DO_B.Location = New System.Drawing.Point(86, 40)
        Me.DO_B.Name = "DO_B"
        Me.DO_B.Size = New System.Drawing.Size(28, 104)
        Me.Label11.Location = New System.Drawing.Point(86, 24)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(28, 16)
        Me.BN_SetCurity_Code.Font = New System.Drawing.Font("新細明體", 12.0!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.World, CType(136, Byte))
        Me.BN_SetCurity_Code.ForeColor = System.Drawing.SystemColors.Highlight
        Me.BN_SetCurity_Code.Location = New System.Drawing.Point(624, 8)
        Me.BN_SetCurity_Code.Name = "BN_SetCurity_Code"
        Me.BN_SetCurity_Code.Size = New System.Drawing.Size(112, 32)
        Me.BN_SetCurity_Code.TabIndex = 106
        Me.BN_SetCurity_Code.Text = "Set Security"
        Me.BN_SetCurity_Code.Visible = False
        Me.AutoScaleBaseSize = New System.Drawing.Size(6, 14)
        Me.AutoScroll = True
        Me.BackColor = System.Drawing.SystemColors.Control
        Me.ClientSize = New System.Drawing.Size(754, 626)
        Me.ControlBox = False
        Me.Cursor = System.Windows.Forms.Cursors.Default
        Me.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.World, CType(0, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedToolWindow
        Me.Location = New System.Drawing.Point(260, 0)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "Operate02"
        Me.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.StartPosition = System.Windows.Forms.FormStartPosition.Manual
        Me.Text = "Single Axis Operation"
        Me._Frame5_1.ResumeLayout(False)
        CType(Me.INT_S, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.INT_B, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.INT_E, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DBoolean4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DBoolean2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.grp_SVON_logic.ResumeLayout(False)
        CType(Me.DBoolean3, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox5.ResumeLayout(False)
        CType(Me.DBoolean1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.grp_Single_axis_move_profile.ResumeLayout(False)
        Me.grp_Single_axis_move_repeat_mode.ResumeLayout(False)
        Me.GroupBox1.ResumeLayout(False)
        CType(Me.DI_B, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DO_B_Set, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DO_B, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Controls.Add(Me.Show_Vel)
        Me.Controls.Add(Me.CMD_Show_Vel)
        Me.Controls.Add(Me._Frame5_1)
        Me.Controls.Add(Me.Text7)
        Me.Controls.Add(Me.Text6)
        Me.Controls.Add(Me.Set_Position_Bn)
        Me.Controls.Add(Me.Text5_3)
        Me.Controls.Add(Me.Text5_2)
        Me.Controls.Add(Me.Text5_1)
        Me.Controls.Add(Me.Command_Position)
        Me.Controls.Add(Me.Label7)
        Me.Controls.Add(Me.Label6)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.DBoolean4)
        Me.Controls.Add(Me.CMD_Speed_Profile)
        Me.Controls.Add(Me.Move_Delay)
        Me.Controls.Add(Me.S_Deceleration)
        Me.Controls.Add(Me.S_Acceleration)
        Me.Controls.Add(Me.T_Deceleration)
        Me.Controls.Add(Me.T_Acceleration)
        Me.Controls.Add(Me.Maximum_Velocity)
        Me.Controls.Add(Me.Start_Velocity)
        Me.Controls.Add(Me.DBoolean2)
        Me.Controls.Add(Me.Image1)
        Me.Controls.Add(Me.grp_SVON_logic)
        Me.Controls.Add(Me.Play_Key2)
        Me.Controls.Add(Me.Play_Key1)
        Me.Controls.Add(Me.DBoolean3)
        Me.Controls.Add(Me.GroupBox5)
        Me.Controls.Add(Me.DBoolean1)
        Me.Controls.Add(Me.Check1)
        Me.Controls.Add(Me.Distance)
        Me.Controls.Add(Me.Position1)
        Me.Controls.Add(Me.Position2)
        Me.Controls.Add(Me.grp_Single_axis_move_profile)
        Me.Controls.Add(Me.grp_Single_axis_move_repeat_mode)
        Me.Controls.Add(Me._Label2_0)
        Me.Controls.Add(Me.Label21)
        Me.Controls.Add(Me.Label20)
        Me.Controls.Add(Me.Label16)
        Me.Controls.Add(Me.Label15)
        Me.Controls.Add(Me.BN_SetCurity_Code)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.Operate_Card_Label)
        Me.Controls.Add(Me.Operate_Axis_Label)
        Me.Controls.Add(Me.Next_Card)
        Me.Controls.Add(Me.Next_Axis)
        Me.Controls.Add(Me.Close_Renamed)
        Me.Controls.Add(Me.Save_Config)
        Me.ResumeLayout(False)
    End Sub
#End Region
End Class
