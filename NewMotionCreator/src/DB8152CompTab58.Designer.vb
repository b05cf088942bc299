Partial Class DB8152CompTab58
#Region "Windows Form Designer generated code "
	Public Sub New()
		MyBase.New()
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
	'Form overrides dispose to clean up the component list.
	Protected Overloads Overrides Sub Dispose(ByVal Disposing As Boolean)
        If Disposing Then
            If Not components Is Nothing Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(Disposing)
    End Sub
    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer
    Public WithEvents ToolTip1 As System.Windows.Forms.ToolTip
    Public WithEvents Close_Renamed As System.Windows.Forms.Button
    Public WithEvents labTimeOut_ms As System.Windows.Forms.Label
    Public WithEvents CP0_logic As System.Windows.Forms.GroupBox
    Public WithEvents Label1 As System.Windows.Forms.Label
    Public WithEvents Label2 As System.Windows.Forms.Label
    Public WithEvents Label3 As System.Windows.Forms.Label
    Public WithEvents Label5 As System.Windows.Forms.Label
    Public WithEvents chk_cmp0 As System.Windows.Forms.CheckBox
    Public WithEvents rcmpa0 As System.Windows.Forms.TextBox
    Public WithEvents grp_cmp0_logic_1 As System.Windows.Forms.RadioButton
    Public WithEvents grp_cmp0_logic_0 As System.Windows.Forms.RadioButton
    Public WithEvents cbo_rcmpa0 As System.Windows.Forms.ComboBox
    Public WithEvents cbo_rcmpb0 As System.Windows.Forms.ComboBox
    Public WithEvents rcmpb0 As System.Windows.Forms.TextBox
    Public WithEvents cbo_rcmpb1 As System.Windows.Forms.ComboBox
    Public WithEvents rcmpb1 As System.Windows.Forms.TextBox
    Public WithEvents cbo_rcmpa1 As System.Windows.Forms.ComboBox
    Public WithEvents CP1_logic As System.Windows.Forms.GroupBox
    Public WithEvents chk_cmp1 As System.Windows.Forms.CheckBox
    Public WithEvents rcmpa1 As System.Windows.Forms.TextBox
    Public WithEvents cbo_rcmpb2 As System.Windows.Forms.ComboBox
    Public WithEvents rcmpb2 As System.Windows.Forms.TextBox
    Public WithEvents cbo_rcmpa2 As System.Windows.Forms.ComboBox
    Public WithEvents CP2_logic As System.Windows.Forms.GroupBox
    Public WithEvents chk_cmp2 As System.Windows.Forms.CheckBox
    Public WithEvents rcmpa2 As System.Windows.Forms.TextBox
    Public WithEvents cbo_rcmpb3 As System.Windows.Forms.ComboBox
    Public WithEvents rcmpb3 As System.Windows.Forms.TextBox
    Public WithEvents cbo_rcmpa3 As System.Windows.Forms.ComboBox
    Public WithEvents CP3_logic As System.Windows.Forms.GroupBox
    Public WithEvents chk_cmp3 As System.Windows.Forms.CheckBox
    Public WithEvents rcmpa3 As System.Windows.Forms.TextBox
    Public WithEvents cbo_rcmpb4 As System.Windows.Forms.ComboBox
    Public WithEvents rcmpb4 As System.Windows.Forms.TextBox
    Public WithEvents cbo_rcmpa4 As System.Windows.Forms.ComboBox
    Public WithEvents CP4_logic As System.Windows.Forms.GroupBox
    Public WithEvents chk_cmp4 As System.Windows.Forms.CheckBox
    Public WithEvents rcmpa4 As System.Windows.Forms.TextBox
    Public WithEvents cbo_rcmpb5 As System.Windows.Forms.ComboBox
    Public WithEvents rcmpb5 As System.Windows.Forms.TextBox
    Public WithEvents cbo_rcmpa5 As System.Windows.Forms.ComboBox
    Public WithEvents CP5_logic As System.Windows.Forms.GroupBox
    Public WithEvents chk_cmp5 As System.Windows.Forms.CheckBox
    Public WithEvents rcmpa5 As System.Windows.Forms.TextBox
    Public WithEvents cbo_rcmpb6 As System.Windows.Forms.ComboBox
    Public WithEvents rcmpb6 As System.Windows.Forms.TextBox
    Public WithEvents cbo_rcmpa6 As System.Windows.Forms.ComboBox
    Public WithEvents CP6_logic As System.Windows.Forms.GroupBox
    Public WithEvents chk_cmp6 As System.Windows.Forms.CheckBox
    Public WithEvents rcmpa6 As System.Windows.Forms.TextBox
    Public WithEvents cbo_rcmpb7 As System.Windows.Forms.ComboBox
    Public WithEvents rcmpb7 As System.Windows.Forms.TextBox
    Public WithEvents cbo_rcmpa7 As System.Windows.Forms.ComboBox
    Public WithEvents CP7_logic As System.Windows.Forms.GroupBox
    Public WithEvents chk_cmp7 As System.Windows.Forms.CheckBox
    Public WithEvents rcmpa7 As System.Windows.Forms.TextBox
    Public WithEvents grp_cmp1_logic_1 As System.Windows.Forms.RadioButton
    Public WithEvents grp_cmp1_logic_0 As System.Windows.Forms.RadioButton
    Public WithEvents grp_cmp2_logic_1 As System.Windows.Forms.RadioButton
    Public WithEvents grp_cmp2_logic_0 As System.Windows.Forms.RadioButton
    Public WithEvents grp_cmp3_logic_1 As System.Windows.Forms.RadioButton
    Public WithEvents grp_cmp3_logic_0 As System.Windows.Forms.RadioButton
    Public WithEvents grp_cmp4_logic_1 As System.Windows.Forms.RadioButton
    Public WithEvents grp_cmp4_logic_0 As System.Windows.Forms.RadioButton
    Public WithEvents grp_cmp5_logic_1 As System.Windows.Forms.RadioButton
    Public WithEvents grp_cmp5_logic_0 As System.Windows.Forms.RadioButton
    Public WithEvents grp_cmp6_logic_1 As System.Windows.Forms.RadioButton
    Public WithEvents grp_cmp6_logic_0 As System.Windows.Forms.RadioButton
    Public WithEvents grp_cmp7_logic_1 As System.Windows.Forms.RadioButton
    Public WithEvents grp_cmp7_logic_0 As System.Windows.Forms.RadioButton
    Public WithEvents Btn_Default As System.Windows.Forms.Button
    Public WithEvents Btn_Set As System.Windows.Forms.Button
    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.
    'Do not modify it using the code editor.
	<System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.Close_Renamed = New System.Windows.Forms.Button()
        Me.chk_cmp0 = New System.Windows.Forms.CheckBox()
        Me.rcmpa0 = New System.Windows.Forms.TextBox()
        Me.labTimeOut_ms = New System.Windows.Forms.Label()
        Me.CP0_logic = New System.Windows.Forms.GroupBox()
        Me.grp_cmp0_logic_1 = New System.Windows.Forms.RadioButton()
        Me.grp_cmp0_logic_0 = New System.Windows.Forms.RadioButton()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.cbo_rcmpa0 = New System.Windows.Forms.ComboBox()
        Me.cbo_rcmpb0 = New System.Windows.Forms.ComboBox()
        Me.rcmpb0 = New System.Windows.Forms.TextBox()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.cbo_rcmpb1 = New System.Windows.Forms.ComboBox()
        Me.rcmpb1 = New System.Windows.Forms.TextBox()
        Me.cbo_rcmpa1 = New System.Windows.Forms.ComboBox()
        Me.CP1_logic = New System.Windows.Forms.GroupBox()
        Me.grp_cmp1_logic_1 = New System.Windows.Forms.RadioButton()
        Me.grp_cmp1_logic_0 = New System.Windows.Forms.RadioButton()
        Me.chk_cmp1 = New System.Windows.Forms.CheckBox()
        Me.rcmpa1 = New System.Windows.Forms.TextBox()
        Me.cbo_rcmpb2 = New System.Windows.Forms.ComboBox()
        Me.rcmpb2 = New System.Windows.Forms.TextBox()
        Me.cbo_rcmpa2 = New System.Windows.Forms.ComboBox()
        Me.CP2_logic = New System.Windows.Forms.GroupBox()
        Me.grp_cmp2_logic_1 = New System.Windows.Forms.RadioButton()
        Me.grp_cmp2_logic_0 = New System.Windows.Forms.RadioButton()
        Me.chk_cmp2 = New System.Windows.Forms.CheckBox()
        Me.rcmpa2 = New System.Windows.Forms.TextBox()
        Me.cbo_rcmpb3 = New System.Windows.Forms.ComboBox()
        Me.rcmpb3 = New System.Windows.Forms.TextBox()
        Me.cbo_rcmpa3 = New System.Windows.Forms.ComboBox()
        Me.CP3_logic = New System.Windows.Forms.GroupBox()
        Me.grp_cmp3_logic_1 = New System.Windows.Forms.RadioButton()
        Me.grp_cmp3_logic_0 = New System.Windows.Forms.RadioButton()
        Me.chk_cmp3 = New System.Windows.Forms.CheckBox()
        Me.rcmpa3 = New System.Windows.Forms.TextBox()
        Me.cbo_rcmpb4 = New System.Windows.Forms.ComboBox()
        Me.rcmpb4 = New System.Windows.Forms.TextBox()
        Me.cbo_rcmpa4 = New System.Windows.Forms.ComboBox()
        Me.CP4_logic = New System.Windows.Forms.GroupBox()
        Me.grp_cmp4_logic_1 = New System.Windows.Forms.RadioButton()
        Me.grp_cmp4_logic_0 = New System.Windows.Forms.RadioButton()
        Me.chk_cmp4 = New System.Windows.Forms.CheckBox()
        Me.rcmpa4 = New System.Windows.Forms.TextBox()
        Me.cbo_rcmpb5 = New System.Windows.Forms.ComboBox()
        Me.rcmpb5 = New System.Windows.Forms.TextBox()
        Me.cbo_rcmpa5 = New System.Windows.Forms.ComboBox()
        Me.CP5_logic = New System.Windows.Forms.GroupBox()
        Me.grp_cmp5_logic_1 = New System.Windows.Forms.RadioButton()
        Me.grp_cmp5_logic_0 = New System.Windows.Forms.RadioButton()
        Me.chk_cmp5 = New System.Windows.Forms.CheckBox()
        Me.rcmpa5 = New System.Windows.Forms.TextBox()
        Me.cbo_rcmpb6 = New System.Windows.Forms.ComboBox()
        Me.rcmpb6 = New System.Windows.Forms.TextBox()
        Me.cbo_rcmpa6 = New System.Windows.Forms.ComboBox()
        Me.CP6_logic = New System.Windows.Forms.GroupBox()
        Me.grp_cmp6_logic_1 = New System.Windows.Forms.RadioButton()
        Me.grp_cmp6_logic_0 = New System.Windows.Forms.RadioButton()
        Me.chk_cmp6 = New System.Windows.Forms.CheckBox()
        Me.rcmpa6 = New System.Windows.Forms.TextBox()
        Me.cbo_rcmpb7 = New System.Windows.Forms.ComboBox()
        Me.rcmpb7 = New System.Windows.Forms.TextBox()
        Me.cbo_rcmpa7 = New System.Windows.Forms.ComboBox()
        Me.CP7_logic = New System.Windows.Forms.GroupBox()
        Me.grp_cmp7_logic_1 = New System.Windows.Forms.RadioButton()
        Me.grp_cmp7_logic_0 = New System.Windows.Forms.RadioButton()
        Me.chk_cmp7 = New System.Windows.Forms.CheckBox()
        Me.rcmpa7 = New System.Windows.Forms.TextBox()
        Me.Btn_Default = New System.Windows.Forms.Button()
        Me.Btn_Set = New System.Windows.Forms.Button()
        Me.CP0_logic.SuspendLayout()
        Me.CP1_logic.SuspendLayout()
        Me.CP2_logic.SuspendLayout()
        Me.CP3_logic.SuspendLayout()
        Me.CP4_logic.SuspendLayout()
        Me.CP5_logic.SuspendLayout()
        Me.CP6_logic.SuspendLayout()
        Me.CP7_logic.SuspendLayout()
        Me.SuspendLayout()
        '
        'Close_Renamed
        '
        Me.Close_Renamed.BackColor = System.Drawing.SystemColors.Control
        Me.Close_Renamed.Cursor = System.Windows.Forms.Cursors.Default
        Me.Close_Renamed.Font = New System.Drawing.Font("Times New Roman", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Close_Renamed.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Close_Renamed.Location = New System.Drawing.Point(464, 432)
        Me.Close_Renamed.Name = "Close_Renamed"
        Me.Close_Renamed.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Close_Renamed.Size = New System.Drawing.Size(115, 39)
        Me.Close_Renamed.TabIndex = 13
        Me.Close_Renamed.Text = "Close"
        '
        'chk_cmp0
        '
        Me.chk_cmp0.BackColor = System.Drawing.SystemColors.Control
        Me.chk_cmp0.Checked = True
        Me.chk_cmp0.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chk_cmp0.Cursor = System.Windows.Forms.Cursors.Default
        Me.chk_cmp0.Font = New System.Drawing.Font("Times New Roman", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chk_cmp0.ForeColor = System.Drawing.SystemColors.ControlText
        Me.chk_cmp0.Location = New System.Drawing.Point(8, 52)
        Me.chk_cmp0.Name = "chk_cmp0"
        Me.chk_cmp0.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.chk_cmp0.Size = New System.Drawing.Size(72, 24)
        Me.chk_cmp0.TabIndex = 118
        Me.chk_cmp0.Text = "COMP 0"
        '
        'rcmpa0
        '
        Me.rcmpa0.AcceptsReturn = True
        Me.rcmpa0.AutoSize = False
        Me.rcmpa0.BackColor = System.Drawing.SystemColors.Window
        Me.rcmpa0.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.rcmpa0.Font = New System.Drawing.Font("新細明體", 9.0!)
        Me.rcmpa0.ForeColor = System.Drawing.SystemColors.WindowText
        Me.rcmpa0.Location = New System.Drawing.Point(88, 52)
        Me.rcmpa0.MaxLength = 0
        Me.rcmpa0.Name = "rcmpa0"
        Me.rcmpa0.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.rcmpa0.Size = New System.Drawing.Size(40, 24)
        Me.rcmpa0.TabIndex = 116
        Me.rcmpa0.Text = "43"
        '
        'labTimeOut_ms
        '
        Me.labTimeOut_ms.BackColor = System.Drawing.SystemColors.Control
        Me.labTimeOut_ms.Cursor = System.Windows.Forms.Cursors.Default
        Me.labTimeOut_ms.Font = New System.Drawing.Font("新細明體", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(136, Byte))
        Me.labTimeOut_ms.ForeColor = System.Drawing.SystemColors.ControlText
        Me.labTimeOut_ms.Location = New System.Drawing.Point(88, 16)
        Me.labTimeOut_ms.Name = "labTimeOut_ms"
        Me.labTimeOut_ms.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.labTimeOut_ms.Size = New System.Drawing.Size(56, 19)
        Me.labTimeOut_ms.TabIndex = 117
        Me.labTimeOut_ms.Text = "RCMPA"
        '
        'CP0_logic
        '
        Me.CP0_logic.BackColor = System.Drawing.SystemColors.Control
        Me.CP0_logic.Controls.Add(Me.grp_cmp0_logic_1)
        Me.CP0_logic.Controls.Add(Me.grp_cmp0_logic_0)
        Me.CP0_logic.Font = New System.Drawing.Font("Times New Roman", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CP0_logic.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.CP0_logic.Location = New System.Drawing.Point(424, 36)
        Me.CP0_logic.Name = "CP0_logic"
        Me.CP0_logic.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.CP0_logic.Size = New System.Drawing.Size(160, 40)
        Me.CP0_logic.TabIndex = 119
        Me.CP0_logic.TabStop = False
        '
        'grp_cmp0_logic_1
        '
        Me.grp_cmp0_logic_1.BackColor = System.Drawing.SystemColors.Control
        Me.grp_cmp0_logic_1.Cursor = System.Windows.Forms.Cursors.Default
        Me.grp_cmp0_logic_1.Font = New System.Drawing.Font("Times New Roman", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.grp_cmp0_logic_1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.grp_cmp0_logic_1.Location = New System.Drawing.Point(80, 16)
        Me.grp_cmp0_logic_1.Name = "grp_cmp0_logic_1"
        Me.grp_cmp0_logic_1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.grp_cmp0_logic_1.Size = New System.Drawing.Size(72, 22)
        Me.grp_cmp0_logic_1.TabIndex = 2
        Me.grp_cmp0_logic_1.Text = "Positive"
        '
        'grp_cmp0_logic_0
        '
        Me.grp_cmp0_logic_0.BackColor = System.Drawing.SystemColors.Control
        Me.grp_cmp0_logic_0.Checked = True
        Me.grp_cmp0_logic_0.Cursor = System.Windows.Forms.Cursors.Default
        Me.grp_cmp0_logic_0.Font = New System.Drawing.Font("Times New Roman", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.grp_cmp0_logic_0.ForeColor = System.Drawing.SystemColors.ControlText
        Me.grp_cmp0_logic_0.Location = New System.Drawing.Point(8, 16)
        Me.grp_cmp0_logic_0.Name = "grp_cmp0_logic_0"
        Me.grp_cmp0_logic_0.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.grp_cmp0_logic_0.Size = New System.Drawing.Size(96, 22)
        Me.grp_cmp0_logic_0.TabIndex = 3
        Me.grp_cmp0_logic_0.TabStop = True
        Me.grp_cmp0_logic_0.Text = "Negative"
        '
        'Label1
        '
        Me.Label1.BackColor = System.Drawing.SystemColors.Control
        Me.Label1.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label1.Font = New System.Drawing.Font("新細明體", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(136, Byte))
        Me.Label1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label1.Location = New System.Drawing.Point(160, 16)
        Me.Label1.Name = "Label1"
        Me.Label1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label1.Size = New System.Drawing.Size(56, 19)
        Me.Label1.TabIndex = 120
        Me.Label1.Text = "MODEA"
        '
        'Label2
        '
        Me.Label2.BackColor = System.Drawing.SystemColors.Control
        Me.Label2.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label2.Font = New System.Drawing.Font("新細明體", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(136, Byte))
        Me.Label2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label2.Location = New System.Drawing.Point(256, 16)
        Me.Label2.Name = "Label2"
        Me.Label2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label2.Size = New System.Drawing.Size(56, 19)
        Me.Label2.TabIndex = 121
        Me.Label2.Text = "RCMPA"
        '
        'Label3
        '
        Me.Label3.BackColor = System.Drawing.SystemColors.Control
        Me.Label3.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label3.Font = New System.Drawing.Font("新細明體", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(136, Byte))
        Me.Label3.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label3.Location = New System.Drawing.Point(328, 16)
        Me.Label3.Name = "Label3"
        Me.Label3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label3.Size = New System.Drawing.Size(56, 19)
        Me.Label3.TabIndex = 122
        Me.Label3.Text = "MODEB"
        '
        'cbo_rcmpa0
        '
        Me.cbo_rcmpa0.BackColor = System.Drawing.SystemColors.Window
        Me.cbo_rcmpa0.Cursor = System.Windows.Forms.Cursors.Default
        Me.cbo_rcmpa0.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbo_rcmpa0.ForeColor = System.Drawing.SystemColors.WindowText
        Me.cbo_rcmpa0.Items.AddRange(New Object() {"0.Turn OFF", "1.RCMP < RCUN", "2.RCMP >= RCUN"})
        Me.cbo_rcmpa0.ItemHeight = 12
        Me.cbo_rcmpa0.Location = New System.Drawing.Point(144, 56)
        Me.cbo_rcmpa0.Name = "cbo_rcmpa0"
        Me.cbo_rcmpa0.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cbo_rcmpa0.Size = New System.Drawing.Size(97, 20)
        Me.cbo_rcmpa0.TabIndex = 123
        '
        'cbo_rcmpb0
        '
        Me.cbo_rcmpb0.BackColor = System.Drawing.SystemColors.Window
        Me.cbo_rcmpb0.Cursor = System.Windows.Forms.Cursors.Default
        Me.cbo_rcmpb0.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbo_rcmpb0.ForeColor = System.Drawing.SystemColors.WindowText
        Me.cbo_rcmpb0.Items.AddRange(New Object() {"0.Turn OFF", "1.RCMP < RCUN", "2.RCMP >= RCUN"})
        Me.cbo_rcmpb0.ItemHeight = 12
        Me.cbo_rcmpb0.Location = New System.Drawing.Point(312, 56)
        Me.cbo_rcmpb0.Name = "cbo_rcmpb0"
        Me.cbo_rcmpb0.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cbo_rcmpb0.Size = New System.Drawing.Size(97, 20)
        Me.cbo_rcmpb0.TabIndex = 125
        '
        'rcmpb0
        '
        Me.rcmpb0.AcceptsReturn = True
        Me.rcmpb0.AutoSize = False
        Me.rcmpb0.BackColor = System.Drawing.SystemColors.Window
        Me.rcmpb0.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.rcmpb0.Font = New System.Drawing.Font("新細明體", 9.0!)
        Me.rcmpb0.ForeColor = System.Drawing.SystemColors.WindowText
        Me.rcmpb0.Location = New System.Drawing.Point(256, 52)
        Me.rcmpb0.MaxLength = 0
        Me.rcmpb0.Name = "rcmpb0"
        Me.rcmpb0.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.rcmpb0.Size = New System.Drawing.Size(40, 24)
        Me.rcmpb0.TabIndex = 124
        Me.rcmpb0.Text = "60"
        '
        'Label5
        '
        Me.Label5.BackColor = System.Drawing.SystemColors.Control
        Me.Label5.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label5.Font = New System.Drawing.Font("新細明體", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(136, Byte))
        Me.Label5.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label5.Location = New System.Drawing.Point(456, 16)
        Me.Label5.Name = "Label5"
        Me.Label5.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label5.Size = New System.Drawing.Size(104, 19)
        Me.Label5.TabIndex = 126
        Me.Label5.Text = "OUTPUT LOGIC"
        '
        'cbo_rcmpb1
        '
        Me.cbo_rcmpb1.BackColor = System.Drawing.SystemColors.Window
        Me.cbo_rcmpb1.Cursor = System.Windows.Forms.Cursors.Default
        Me.cbo_rcmpb1.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbo_rcmpb1.ForeColor = System.Drawing.SystemColors.WindowText
        Me.cbo_rcmpb1.Items.AddRange(New Object() {"0.Turn OFF", "1.RCMP < RCUN", "2.RCMP >= RCUN"})
        Me.cbo_rcmpb1.ItemHeight = 12
        Me.cbo_rcmpb1.Location = New System.Drawing.Point(312, 100)
        Me.cbo_rcmpb1.Name = "cbo_rcmpb1"
        Me.cbo_rcmpb1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cbo_rcmpb1.Size = New System.Drawing.Size(97, 20)
        Me.cbo_rcmpb1.TabIndex = 132
        '
        'rcmpb1
        '
        Me.rcmpb1.AcceptsReturn = True
        Me.rcmpb1.AutoSize = False
        Me.rcmpb1.BackColor = System.Drawing.SystemColors.Window
        Me.rcmpb1.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.rcmpb1.Font = New System.Drawing.Font("新細明體", 9.0!)
        Me.rcmpb1.ForeColor = System.Drawing.SystemColors.WindowText
        Me.rcmpb1.Location = New System.Drawing.Point(256, 96)
        Me.rcmpb1.MaxLength = 0
        Me.rcmpb1.Name = "rcmpb1"
        Me.rcmpb1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.rcmpb1.Size = New System.Drawing.Size(40, 24)
        Me.rcmpb1.TabIndex = 131
        Me.rcmpb1.Text = "105"
        '
        'cbo_rcmpa1
        '
        Me.cbo_rcmpa1.BackColor = System.Drawing.SystemColors.Window
        Me.cbo_rcmpa1.Cursor = System.Windows.Forms.Cursors.Default
        Me.cbo_rcmpa1.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbo_rcmpa1.ForeColor = System.Drawing.SystemColors.WindowText
        Me.cbo_rcmpa1.Items.AddRange(New Object() {"0.Turn OFF", "1.RCMP < RCUN", "2.RCMP >= RCUN"})
        Me.cbo_rcmpa1.ItemHeight = 12
        Me.cbo_rcmpa1.Location = New System.Drawing.Point(144, 100)
        Me.cbo_rcmpa1.Name = "cbo_rcmpa1"
        Me.cbo_rcmpa1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cbo_rcmpa1.Size = New System.Drawing.Size(97, 20)
        Me.cbo_rcmpa1.TabIndex = 130
        '
        'CP1_logic
        '
        Me.CP1_logic.BackColor = System.Drawing.SystemColors.Control
        Me.CP1_logic.Controls.Add(Me.grp_cmp1_logic_1)
        Me.CP1_logic.Controls.Add(Me.grp_cmp1_logic_0)
        Me.CP1_logic.Font = New System.Drawing.Font("Times New Roman", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CP1_logic.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.CP1_logic.Location = New System.Drawing.Point(424, 80)
        Me.CP1_logic.Name = "CP1_logic"
        Me.CP1_logic.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.CP1_logic.Size = New System.Drawing.Size(160, 40)
        Me.CP1_logic.TabIndex = 129
        Me.CP1_logic.TabStop = False
        '
        'grp_cmp1_logic_1
        '
        Me.grp_cmp1_logic_1.BackColor = System.Drawing.SystemColors.Control
        Me.grp_cmp1_logic_1.Cursor = System.Windows.Forms.Cursors.Default
        Me.grp_cmp1_logic_1.Font = New System.Drawing.Font("Times New Roman", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.grp_cmp1_logic_1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.grp_cmp1_logic_1.Location = New System.Drawing.Point(80, 16)
        Me.grp_cmp1_logic_1.Name = "grp_cmp1_logic_1"
        Me.grp_cmp1_logic_1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.grp_cmp1_logic_1.Size = New System.Drawing.Size(72, 22)
        Me.grp_cmp1_logic_1.TabIndex = 2
        Me.grp_cmp1_logic_1.Text = "Positive"
        '
        'grp_cmp1_logic_0
        '
        Me.grp_cmp1_logic_0.BackColor = System.Drawing.SystemColors.Control
        Me.grp_cmp1_logic_0.Checked = True
        Me.grp_cmp1_logic_0.Cursor = System.Windows.Forms.Cursors.Default
        Me.grp_cmp1_logic_0.Font = New System.Drawing.Font("Times New Roman", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.grp_cmp1_logic_0.ForeColor = System.Drawing.SystemColors.ControlText
        Me.grp_cmp1_logic_0.Location = New System.Drawing.Point(8, 16)
        Me.grp_cmp1_logic_0.Name = "grp_cmp1_logic_0"
        Me.grp_cmp1_logic_0.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.grp_cmp1_logic_0.Size = New System.Drawing.Size(96, 22)
        Me.grp_cmp1_logic_0.TabIndex = 3
        Me.grp_cmp1_logic_0.TabStop = True
        Me.grp_cmp1_logic_0.Text = "Negative"
        '
        'chk_cmp1
        '
        Me.chk_cmp1.BackColor = System.Drawing.SystemColors.Control
        Me.chk_cmp1.Checked = True
        Me.chk_cmp1.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chk_cmp1.Cursor = System.Windows.Forms.Cursors.Default
        Me.chk_cmp1.Font = New System.Drawing.Font("Times New Roman", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chk_cmp1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.chk_cmp1.Location = New System.Drawing.Point(8, 96)
        Me.chk_cmp1.Name = "chk_cmp1"
        Me.chk_cmp1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.chk_cmp1.Size = New System.Drawing.Size(72, 24)
        Me.chk_cmp1.TabIndex = 128
        Me.chk_cmp1.Text = "COMP 1"
        '
        'rcmpa1
        '
        Me.rcmpa1.AcceptsReturn = True
        Me.rcmpa1.AutoSize = False
        Me.rcmpa1.BackColor = System.Drawing.SystemColors.Window
        Me.rcmpa1.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.rcmpa1.Font = New System.Drawing.Font("新細明體", 9.0!)
        Me.rcmpa1.ForeColor = System.Drawing.SystemColors.WindowText
        Me.rcmpa1.Location = New System.Drawing.Point(88, 96)
        Me.rcmpa1.MaxLength = 0
        Me.rcmpa1.Name = "rcmpa1"
        Me.rcmpa1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.rcmpa1.Size = New System.Drawing.Size(40, 24)
        Me.rcmpa1.TabIndex = 127
        Me.rcmpa1.Text = "88"
        '
        'cbo_rcmpb2
        '
        Me.cbo_rcmpb2.BackColor = System.Drawing.SystemColors.Window
        Me.cbo_rcmpb2.Cursor = System.Windows.Forms.Cursors.Default
        Me.cbo_rcmpb2.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbo_rcmpb2.ForeColor = System.Drawing.SystemColors.WindowText
        Me.cbo_rcmpb2.Items.AddRange(New Object() {"0.Turn OFF", "1.RCMP < RCUN", "2.RCMP >= RCUN"})
        Me.cbo_rcmpb2.ItemHeight = 12
        Me.cbo_rcmpb2.Location = New System.Drawing.Point(312, 152)
        Me.cbo_rcmpb2.Name = "cbo_rcmpb2"
        Me.cbo_rcmpb2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cbo_rcmpb2.Size = New System.Drawing.Size(97, 20)
        Me.cbo_rcmpb2.TabIndex = 138
        '
        'rcmpb2
        '
        Me.rcmpb2.AcceptsReturn = True
        Me.rcmpb2.AutoSize = False
        Me.rcmpb2.BackColor = System.Drawing.SystemColors.Window
        Me.rcmpb2.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.rcmpb2.Font = New System.Drawing.Font("新細明體", 9.0!)
        Me.rcmpb2.ForeColor = System.Drawing.SystemColors.WindowText
        Me.rcmpb2.Location = New System.Drawing.Point(256, 144)
        Me.rcmpb2.MaxLength = 0
        Me.rcmpb2.Name = "rcmpb2"
        Me.rcmpb2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.rcmpb2.Size = New System.Drawing.Size(40, 24)
        Me.rcmpb2.TabIndex = 137
        Me.rcmpb2.Text = "150"
        '
        'cbo_rcmpa2
        '
        Me.cbo_rcmpa2.BackColor = System.Drawing.SystemColors.Window
        Me.cbo_rcmpa2.Cursor = System.Windows.Forms.Cursors.Default
        Me.cbo_rcmpa2.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbo_rcmpa2.ForeColor = System.Drawing.SystemColors.WindowText
        Me.cbo_rcmpa2.Items.AddRange(New Object() {"0.Turn OFF", "1.RCMP < RCUN", "2.RCMP >= RCUN"})
        Me.cbo_rcmpa2.ItemHeight = 12
        Me.cbo_rcmpa2.Location = New System.Drawing.Point(144, 152)
        Me.cbo_rcmpa2.Name = "cbo_rcmpa2"
        Me.cbo_rcmpa2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cbo_rcmpa2.Size = New System.Drawing.Size(97, 20)
        Me.cbo_rcmpa2.TabIndex = 136
        '
        'CP2_logic
        '
        Me.CP2_logic.BackColor = System.Drawing.SystemColors.Control
        Me.CP2_logic.Controls.Add(Me.grp_cmp2_logic_1)
        Me.CP2_logic.Controls.Add(Me.grp_cmp2_logic_0)
        Me.CP2_logic.Font = New System.Drawing.Font("Times New Roman", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CP2_logic.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.CP2_logic.Location = New System.Drawing.Point(424, 128)
        Me.CP2_logic.Name = "CP2_logic"
        Me.CP2_logic.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.CP2_logic.Size = New System.Drawing.Size(160, 40)
        Me.CP2_logic.TabIndex = 135
        Me.CP2_logic.TabStop = False
        '
        'grp_cmp2_logic_1
        '
        Me.grp_cmp2_logic_1.BackColor = System.Drawing.SystemColors.Control
        Me.grp_cmp2_logic_1.Cursor = System.Windows.Forms.Cursors.Default
        Me.grp_cmp2_logic_1.Font = New System.Drawing.Font("Times New Roman", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.grp_cmp2_logic_1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.grp_cmp2_logic_1.Location = New System.Drawing.Point(80, 16)
        Me.grp_cmp2_logic_1.Name = "grp_cmp2_logic_1"
        Me.grp_cmp2_logic_1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.grp_cmp2_logic_1.Size = New System.Drawing.Size(72, 22)
        Me.grp_cmp2_logic_1.TabIndex = 2
        Me.grp_cmp2_logic_1.Text = "Positive"
        '
        'grp_cmp2_logic_0
        '
        Me.grp_cmp2_logic_0.BackColor = System.Drawing.SystemColors.Control
        Me.grp_cmp2_logic_0.Checked = True
        Me.grp_cmp2_logic_0.Cursor = System.Windows.Forms.Cursors.Default
        Me.grp_cmp2_logic_0.Font = New System.Drawing.Font("Times New Roman", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.grp_cmp2_logic_0.ForeColor = System.Drawing.SystemColors.ControlText
        Me.grp_cmp2_logic_0.Location = New System.Drawing.Point(8, 16)
        Me.grp_cmp2_logic_0.Name = "grp_cmp2_logic_0"
        Me.grp_cmp2_logic_0.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.grp_cmp2_logic_0.Size = New System.Drawing.Size(96, 22)
        Me.grp_cmp2_logic_0.TabIndex = 3
        Me.grp_cmp2_logic_0.TabStop = True
        Me.grp_cmp2_logic_0.Text = "Negative"
        '
        'chk_cmp2
        '
        Me.chk_cmp2.BackColor = System.Drawing.SystemColors.Control
        Me.chk_cmp2.Checked = True
        Me.chk_cmp2.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chk_cmp2.Cursor = System.Windows.Forms.Cursors.Default
        Me.chk_cmp2.Font = New System.Drawing.Font("Times New Roman", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chk_cmp2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.chk_cmp2.Location = New System.Drawing.Point(8, 144)
        Me.chk_cmp2.Name = "chk_cmp2"
        Me.chk_cmp2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.chk_cmp2.Size = New System.Drawing.Size(72, 24)
        Me.chk_cmp2.TabIndex = 134
        Me.chk_cmp2.Text = "COMP 2"
        '
        'rcmpa2
        '
        Me.rcmpa2.AcceptsReturn = True
        Me.rcmpa2.AutoSize = False
        Me.rcmpa2.BackColor = System.Drawing.SystemColors.Window
        Me.rcmpa2.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.rcmpa2.Font = New System.Drawing.Font("新細明體", 9.0!)
        Me.rcmpa2.ForeColor = System.Drawing.SystemColors.WindowText
        Me.rcmpa2.Location = New System.Drawing.Point(88, 144)
        Me.rcmpa2.MaxLength = 0
        Me.rcmpa2.Name = "rcmpa2"
        Me.rcmpa2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.rcmpa2.Size = New System.Drawing.Size(40, 24)
        Me.rcmpa2.TabIndex = 133
        Me.rcmpa2.Text = "133"
        '
        'cbo_rcmpb3
        '
        Me.cbo_rcmpb3.BackColor = System.Drawing.SystemColors.Window
        Me.cbo_rcmpb3.Cursor = System.Windows.Forms.Cursors.Default
        Me.cbo_rcmpb3.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbo_rcmpb3.ForeColor = System.Drawing.SystemColors.WindowText
        Me.cbo_rcmpb3.Items.AddRange(New Object() {"0.Turn OFF", "1.RCMP < RCUN", "2.RCMP >= RCUN"})
        Me.cbo_rcmpb3.ItemHeight = 12
        Me.cbo_rcmpb3.Location = New System.Drawing.Point(312, 196)
        Me.cbo_rcmpb3.Name = "cbo_rcmpb3"
        Me.cbo_rcmpb3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cbo_rcmpb3.Size = New System.Drawing.Size(97, 20)
        Me.cbo_rcmpb3.TabIndex = 144
        '
        'rcmpb3
        '
        Me.rcmpb3.AcceptsReturn = True
        Me.rcmpb3.AutoSize = False
        Me.rcmpb3.BackColor = System.Drawing.SystemColors.Window
        Me.rcmpb3.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.rcmpb3.Font = New System.Drawing.Font("新細明體", 9.0!)
        Me.rcmpb3.ForeColor = System.Drawing.SystemColors.WindowText
        Me.rcmpb3.Location = New System.Drawing.Point(256, 192)
        Me.rcmpb3.MaxLength = 0
        Me.rcmpb3.Name = "rcmpb3"
        Me.rcmpb3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.rcmpb3.Size = New System.Drawing.Size(40, 24)
        Me.rcmpb3.TabIndex = 143
        Me.rcmpb3.Text = "195"
        '
        'cbo_rcmpa3
        '
        Me.cbo_rcmpa3.BackColor = System.Drawing.SystemColors.Window
        Me.cbo_rcmpa3.Cursor = System.Windows.Forms.Cursors.Default
        Me.cbo_rcmpa3.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbo_rcmpa3.ForeColor = System.Drawing.SystemColors.WindowText
        Me.cbo_rcmpa3.Items.AddRange(New Object() {"0.Turn OFF", "1.RCMP < RCUN", "2.RCMP >= RCUN"})
        Me.cbo_rcmpa3.ItemHeight = 12
        Me.cbo_rcmpa3.Location = New System.Drawing.Point(144, 196)
        Me.cbo_rcmpa3.Name = "cbo_rcmpa3"
        Me.cbo_rcmpa3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cbo_rcmpa3.Size = New System.Drawing.Size(97, 20)
        Me.cbo_rcmpa3.TabIndex = 142
        '
        'CP3_logic
        '
        Me.CP3_logic.BackColor = System.Drawing.SystemColors.Control
        Me.CP3_logic.Controls.Add(Me.grp_cmp3_logic_1)
        Me.CP3_logic.Controls.Add(Me.grp_cmp3_logic_0)
        Me.CP3_logic.Font = New System.Drawing.Font("Times New Roman", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CP3_logic.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.CP3_logic.Location = New System.Drawing.Point(424, 176)
        Me.CP3_logic.Name = "CP3_logic"
        Me.CP3_logic.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.CP3_logic.Size = New System.Drawing.Size(160, 40)
        Me.CP3_logic.TabIndex = 141
        Me.CP3_logic.TabStop = False
        '
        'grp_cmp3_logic_1
        '
        Me.grp_cmp3_logic_1.BackColor = System.Drawing.SystemColors.Control
        Me.grp_cmp3_logic_1.Cursor = System.Windows.Forms.Cursors.Default
        Me.grp_cmp3_logic_1.Font = New System.Drawing.Font("Times New Roman", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.grp_cmp3_logic_1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.grp_cmp3_logic_1.Location = New System.Drawing.Point(80, 16)
        Me.grp_cmp3_logic_1.Name = "grp_cmp3_logic_1"
        Me.grp_cmp3_logic_1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.grp_cmp3_logic_1.Size = New System.Drawing.Size(72, 22)
        Me.grp_cmp3_logic_1.TabIndex = 2
        Me.grp_cmp3_logic_1.Text = "Positive"
        '
        'grp_cmp3_logic_0
        '
        Me.grp_cmp3_logic_0.BackColor = System.Drawing.SystemColors.Control
        Me.grp_cmp3_logic_0.Checked = True
        Me.grp_cmp3_logic_0.Cursor = System.Windows.Forms.Cursors.Default
        Me.grp_cmp3_logic_0.Font = New System.Drawing.Font("Times New Roman", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.grp_cmp3_logic_0.ForeColor = System.Drawing.SystemColors.ControlText
        Me.grp_cmp3_logic_0.Location = New System.Drawing.Point(8, 16)
        Me.grp_cmp3_logic_0.Name = "grp_cmp3_logic_0"
        Me.grp_cmp3_logic_0.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.grp_cmp3_logic_0.Size = New System.Drawing.Size(96, 22)
        Me.grp_cmp3_logic_0.TabIndex = 3
        Me.grp_cmp3_logic_0.TabStop = True
        Me.grp_cmp3_logic_0.Text = "Negative"
        '
        'chk_cmp3
        '
        Me.chk_cmp3.BackColor = System.Drawing.SystemColors.Control
        Me.chk_cmp3.Checked = True
        Me.chk_cmp3.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chk_cmp3.Cursor = System.Windows.Forms.Cursors.Default
        Me.chk_cmp3.Font = New System.Drawing.Font("Times New Roman", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chk_cmp3.ForeColor = System.Drawing.SystemColors.ControlText
        Me.chk_cmp3.Location = New System.Drawing.Point(8, 192)
        Me.chk_cmp3.Name = "chk_cmp3"
        Me.chk_cmp3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.chk_cmp3.Size = New System.Drawing.Size(72, 24)
        Me.chk_cmp3.TabIndex = 140
        Me.chk_cmp3.Text = "COMP 3"
        '
        'rcmpa3
        '
        Me.rcmpa3.AcceptsReturn = True
        Me.rcmpa3.AutoSize = False
        Me.rcmpa3.BackColor = System.Drawing.SystemColors.Window
        Me.rcmpa3.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.rcmpa3.Font = New System.Drawing.Font("新細明體", 9.0!)
        Me.rcmpa3.ForeColor = System.Drawing.SystemColors.WindowText
        Me.rcmpa3.Location = New System.Drawing.Point(88, 192)
        Me.rcmpa3.MaxLength = 0
        Me.rcmpa3.Name = "rcmpa3"
        Me.rcmpa3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.rcmpa3.Size = New System.Drawing.Size(40, 24)
        Me.rcmpa3.TabIndex = 139
        Me.rcmpa3.Text = "178"
        '
        'cbo_rcmpb4
        '
        Me.cbo_rcmpb4.BackColor = System.Drawing.SystemColors.Window
        Me.cbo_rcmpb4.Cursor = System.Windows.Forms.Cursors.Default
        Me.cbo_rcmpb4.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbo_rcmpb4.ForeColor = System.Drawing.SystemColors.WindowText
        Me.cbo_rcmpb4.Items.AddRange(New Object() {"0.Turn OFF", "1.RCMP < RCUN", "2.RCMP >= RCUN"})
        Me.cbo_rcmpb4.ItemHeight = 12
        Me.cbo_rcmpb4.Location = New System.Drawing.Point(312, 244)
        Me.cbo_rcmpb4.Name = "cbo_rcmpb4"
        Me.cbo_rcmpb4.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cbo_rcmpb4.Size = New System.Drawing.Size(97, 20)
        Me.cbo_rcmpb4.TabIndex = 150
        '
        'rcmpb4
        '
        Me.rcmpb4.AcceptsReturn = True
        Me.rcmpb4.AutoSize = False
        Me.rcmpb4.BackColor = System.Drawing.SystemColors.Window
        Me.rcmpb4.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.rcmpb4.Font = New System.Drawing.Font("新細明體", 9.0!)
        Me.rcmpb4.ForeColor = System.Drawing.SystemColors.WindowText
        Me.rcmpb4.Location = New System.Drawing.Point(256, 240)
        Me.rcmpb4.MaxLength = 0
        Me.rcmpb4.Name = "rcmpb4"
        Me.rcmpb4.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.rcmpb4.Size = New System.Drawing.Size(40, 24)
        Me.rcmpb4.TabIndex = 149
        Me.rcmpb4.Text = "240"
        '
        'cbo_rcmpa4
        '
        Me.cbo_rcmpa4.BackColor = System.Drawing.SystemColors.Window
        Me.cbo_rcmpa4.Cursor = System.Windows.Forms.Cursors.Default
        Me.cbo_rcmpa4.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbo_rcmpa4.ForeColor = System.Drawing.SystemColors.WindowText
        Me.cbo_rcmpa4.Items.AddRange(New Object() {"0.Turn OFF", "1.RCMP < RCUN", "2.RCMP >= RCUN"})
        Me.cbo_rcmpa4.ItemHeight = 12
        Me.cbo_rcmpa4.Location = New System.Drawing.Point(144, 244)
        Me.cbo_rcmpa4.Name = "cbo_rcmpa4"
        Me.cbo_rcmpa4.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cbo_rcmpa4.Size = New System.Drawing.Size(97, 20)
        Me.cbo_rcmpa4.TabIndex = 148
        '
        'CP4_logic
        '
        Me.CP4_logic.BackColor = System.Drawing.SystemColors.Control
        Me.CP4_logic.Controls.Add(Me.grp_cmp4_logic_1)
        Me.CP4_logic.Controls.Add(Me.grp_cmp4_logic_0)
        Me.CP4_logic.Font = New System.Drawing.Font("Times New Roman", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CP4_logic.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.CP4_logic.Location = New System.Drawing.Point(424, 224)
        Me.CP4_logic.Name = "CP4_logic"
        Me.CP4_logic.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.CP4_logic.Size = New System.Drawing.Size(160, 40)
        Me.CP4_logic.TabIndex = 147
        Me.CP4_logic.TabStop = False
        '
        'grp_cmp4_logic_1
        '
        Me.grp_cmp4_logic_1.BackColor = System.Drawing.SystemColors.Control
        Me.grp_cmp4_logic_1.Cursor = System.Windows.Forms.Cursors.Default
        Me.grp_cmp4_logic_1.Font = New System.Drawing.Font("Times New Roman", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.grp_cmp4_logic_1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.grp_cmp4_logic_1.Location = New System.Drawing.Point(80, 16)
        Me.grp_cmp4_logic_1.Name = "grp_cmp4_logic_1"
        Me.grp_cmp4_logic_1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.grp_cmp4_logic_1.Size = New System.Drawing.Size(72, 22)
        Me.grp_cmp4_logic_1.TabIndex = 2
        Me.grp_cmp4_logic_1.Text = "Positive"
        '
        'grp_cmp4_logic_0
        '
        Me.grp_cmp4_logic_0.BackColor = System.Drawing.SystemColors.Control
        Me.grp_cmp4_logic_0.Checked = True
        Me.grp_cmp4_logic_0.Cursor = System.Windows.Forms.Cursors.Default
        Me.grp_cmp4_logic_0.Font = New System.Drawing.Font("Times New Roman", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.grp_cmp4_logic_0.ForeColor = System.Drawing.SystemColors.ControlText
        Me.grp_cmp4_logic_0.Location = New System.Drawing.Point(8, 16)
        Me.grp_cmp4_logic_0.Name = "grp_cmp4_logic_0"
        Me.grp_cmp4_logic_0.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.grp_cmp4_logic_0.Size = New System.Drawing.Size(96, 22)
        Me.grp_cmp4_logic_0.TabIndex = 3
        Me.grp_cmp4_logic_0.TabStop = True
        Me.grp_cmp4_logic_0.Text = "Negative"
        '
        'chk_cmp4
        '
        Me.chk_cmp4.BackColor = System.Drawing.SystemColors.Control
        Me.chk_cmp4.Checked = True
        Me.chk_cmp4.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chk_cmp4.Cursor = System.Windows.Forms.Cursors.Default
        Me.chk_cmp4.Font = New System.Drawing.Font("Times New Roman", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chk_cmp4.ForeColor = System.Drawing.SystemColors.ControlText
        Me.chk_cmp4.Location = New System.Drawing.Point(8, 240)
        Me.chk_cmp4.Name = "chk_cmp4"
        Me.chk_cmp4.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.chk_cmp4.Size = New System.Drawing.Size(72, 24)
        Me.chk_cmp4.TabIndex = 146
        Me.chk_cmp4.Text = "COMP 4"
        '
        'rcmpa4
        '
        Me.rcmpa4.AcceptsReturn = True
        Me.rcmpa4.AutoSize = False
        Me.rcmpa4.BackColor = System.Drawing.SystemColors.Window
        Me.rcmpa4.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.rcmpa4.Font = New System.Drawing.Font("新細明體", 9.0!)
        Me.rcmpa4.ForeColor = System.Drawing.SystemColors.WindowText
        Me.rcmpa4.Location = New System.Drawing.Point(88, 240)
        Me.rcmpa4.MaxLength = 0
        Me.rcmpa4.Name = "rcmpa4"
        Me.rcmpa4.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.rcmpa4.Size = New System.Drawing.Size(40, 24)
        Me.rcmpa4.TabIndex = 145
        Me.rcmpa4.Text = "223"
        '
        'cbo_rcmpb5
        '
        Me.cbo_rcmpb5.BackColor = System.Drawing.SystemColors.Window
        Me.cbo_rcmpb5.Cursor = System.Windows.Forms.Cursors.Default
        Me.cbo_rcmpb5.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbo_rcmpb5.ForeColor = System.Drawing.SystemColors.WindowText
        Me.cbo_rcmpb5.Items.AddRange(New Object() {"0.Turn OFF", "1.RCMP < RCUN", "2.RCMP >= RCUN"})
        Me.cbo_rcmpb5.ItemHeight = 12
        Me.cbo_rcmpb5.Location = New System.Drawing.Point(312, 296)
        Me.cbo_rcmpb5.Name = "cbo_rcmpb5"
        Me.cbo_rcmpb5.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cbo_rcmpb5.Size = New System.Drawing.Size(97, 20)
        Me.cbo_rcmpb5.TabIndex = 156
        '
        'rcmpb5
        '
        Me.rcmpb5.AcceptsReturn = True
        Me.rcmpb5.AutoSize = False
        Me.rcmpb5.BackColor = System.Drawing.SystemColors.Window
        Me.rcmpb5.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.rcmpb5.Font = New System.Drawing.Font("新細明體", 9.0!)
        Me.rcmpb5.ForeColor = System.Drawing.SystemColors.WindowText
        Me.rcmpb5.Location = New System.Drawing.Point(256, 292)
        Me.rcmpb5.MaxLength = 0
        Me.rcmpb5.Name = "rcmpb5"
        Me.rcmpb5.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.rcmpb5.Size = New System.Drawing.Size(40, 24)
        Me.rcmpb5.TabIndex = 155
        Me.rcmpb5.Text = "285"
        '
        'cbo_rcmpa5
        '
        Me.cbo_rcmpa5.BackColor = System.Drawing.SystemColors.Window
        Me.cbo_rcmpa5.Cursor = System.Windows.Forms.Cursors.Default
        Me.cbo_rcmpa5.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbo_rcmpa5.ForeColor = System.Drawing.SystemColors.WindowText
        Me.cbo_rcmpa5.Items.AddRange(New Object() {"0.Turn OFF", "1.RCMP < RCUN", "2.RCMP >= RCUN"})
        Me.cbo_rcmpa5.ItemHeight = 12
        Me.cbo_rcmpa5.Location = New System.Drawing.Point(144, 296)
        Me.cbo_rcmpa5.Name = "cbo_rcmpa5"
        Me.cbo_rcmpa5.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cbo_rcmpa5.Size = New System.Drawing.Size(97, 20)
        Me.cbo_rcmpa5.TabIndex = 154
        '
        'CP5_logic
        '
        Me.CP5_logic.BackColor = System.Drawing.SystemColors.Control
        Me.CP5_logic.Controls.Add(Me.grp_cmp5_logic_1)
        Me.CP5_logic.Controls.Add(Me.grp_cmp5_logic_0)
        Me.CP5_logic.Font = New System.Drawing.Font("Times New Roman", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CP5_logic.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.CP5_logic.Location = New System.Drawing.Point(424, 276)
        Me.CP5_logic.Name = "CP5_logic"
        Me.CP5_logic.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.CP5_logic.Size = New System.Drawing.Size(160, 40)
        Me.CP5_logic.TabIndex = 153
        Me.CP5_logic.TabStop = False
        '
        'grp_cmp5_logic_1
        '
        Me.grp_cmp5_logic_1.BackColor = System.Drawing.SystemColors.Control
        Me.grp_cmp5_logic_1.Cursor = System.Windows.Forms.Cursors.Default
        Me.grp_cmp5_logic_1.Font = New System.Drawing.Font("Times New Roman", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.grp_cmp5_logic_1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.grp_cmp5_logic_1.Location = New System.Drawing.Point(80, 16)
        Me.grp_cmp5_logic_1.Name = "grp_cmp5_logic_1"
        Me.grp_cmp5_logic_1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.grp_cmp5_logic_1.Size = New System.Drawing.Size(72, 22)
        Me.grp_cmp5_logic_1.TabIndex = 2
        Me.grp_cmp5_logic_1.Text = "Positive"
        '
        'grp_cmp5_logic_0
        '
        Me.grp_cmp5_logic_0.BackColor = System.Drawing.SystemColors.Control
        Me.grp_cmp5_logic_0.Checked = True
        Me.grp_cmp5_logic_0.Cursor = System.Windows.Forms.Cursors.Default
        Me.grp_cmp5_logic_0.Font = New System.Drawing.Font("Times New Roman", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.grp_cmp5_logic_0.ForeColor = System.Drawing.SystemColors.ControlText
        Me.grp_cmp5_logic_0.Location = New System.Drawing.Point(8, 16)
        Me.grp_cmp5_logic_0.Name = "grp_cmp5_logic_0"
        Me.grp_cmp5_logic_0.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.grp_cmp5_logic_0.Size = New System.Drawing.Size(96, 22)
        Me.grp_cmp5_logic_0.TabIndex = 3
        Me.grp_cmp5_logic_0.TabStop = True
        Me.grp_cmp5_logic_0.Text = "Negative"
        '
        'chk_cmp5
        '
        Me.chk_cmp5.BackColor = System.Drawing.SystemColors.Control
        Me.chk_cmp5.Checked = True
        Me.chk_cmp5.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chk_cmp5.Cursor = System.Windows.Forms.Cursors.Default
        Me.chk_cmp5.Font = New System.Drawing.Font("Times New Roman", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chk_cmp5.ForeColor = System.Drawing.SystemColors.ControlText
        Me.chk_cmp5.Location = New System.Drawing.Point(8, 292)
        Me.chk_cmp5.Name = "chk_cmp5"
        Me.chk_cmp5.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.chk_cmp5.Size = New System.Drawing.Size(72, 24)
        Me.chk_cmp5.TabIndex = 152
        Me.chk_cmp5.Text = "COMP 5"
        '
        'rcmpa5
        '
        Me.rcmpa5.AcceptsReturn = True
        Me.rcmpa5.AutoSize = False
        Me.rcmpa5.BackColor = System.Drawing.SystemColors.Window
        Me.rcmpa5.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.rcmpa5.Font = New System.Drawing.Font("新細明體", 9.0!)
        Me.rcmpa5.ForeColor = System.Drawing.SystemColors.WindowText
        Me.rcmpa5.Location = New System.Drawing.Point(88, 292)
        Me.rcmpa5.MaxLength = 0
        Me.rcmpa5.Name = "rcmpa5"
        Me.rcmpa5.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.rcmpa5.Size = New System.Drawing.Size(40, 24)
        Me.rcmpa5.TabIndex = 151
        Me.rcmpa5.Text = "268"
        '
        'cbo_rcmpb6
        '
        Me.cbo_rcmpb6.BackColor = System.Drawing.SystemColors.Window
        Me.cbo_rcmpb6.Cursor = System.Windows.Forms.Cursors.Default
        Me.cbo_rcmpb6.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbo_rcmpb6.ForeColor = System.Drawing.SystemColors.WindowText
        Me.cbo_rcmpb6.Items.AddRange(New Object() {"0.Turn OFF", "1.RCMP < RCUN", "2.RCMP >= RCUN"})
        Me.cbo_rcmpb6.ItemHeight = 12
        Me.cbo_rcmpb6.Location = New System.Drawing.Point(312, 340)
        Me.cbo_rcmpb6.Name = "cbo_rcmpb6"
        Me.cbo_rcmpb6.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cbo_rcmpb6.Size = New System.Drawing.Size(97, 20)
        Me.cbo_rcmpb6.TabIndex = 162
        '
        'rcmpb6
        '
        Me.rcmpb6.AcceptsReturn = True
        Me.rcmpb6.AutoSize = False
        Me.rcmpb6.BackColor = System.Drawing.SystemColors.Window
        Me.rcmpb6.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.rcmpb6.Font = New System.Drawing.Font("新細明體", 9.0!)
        Me.rcmpb6.ForeColor = System.Drawing.SystemColors.WindowText
        Me.rcmpb6.Location = New System.Drawing.Point(256, 336)
        Me.rcmpb6.MaxLength = 0
        Me.rcmpb6.Name = "rcmpb6"
        Me.rcmpb6.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.rcmpb6.Size = New System.Drawing.Size(40, 24)
        Me.rcmpb6.TabIndex = 161
        Me.rcmpb6.Text = "330"
        '
        'cbo_rcmpa6
        '
        Me.cbo_rcmpa6.BackColor = System.Drawing.SystemColors.Window
        Me.cbo_rcmpa6.Cursor = System.Windows.Forms.Cursors.Default
        Me.cbo_rcmpa6.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbo_rcmpa6.ForeColor = System.Drawing.SystemColors.WindowText
        Me.cbo_rcmpa6.Items.AddRange(New Object() {"0.Turn OFF", "1.RCMP < RCUN", "2.RCMP >= RCUN"})
        Me.cbo_rcmpa6.ItemHeight = 12
        Me.cbo_rcmpa6.Location = New System.Drawing.Point(144, 340)
        Me.cbo_rcmpa6.Name = "cbo_rcmpa6"
        Me.cbo_rcmpa6.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cbo_rcmpa6.Size = New System.Drawing.Size(97, 20)
        Me.cbo_rcmpa6.TabIndex = 160
        '
        'CP6_logic
        '
        Me.CP6_logic.BackColor = System.Drawing.SystemColors.Control
        Me.CP6_logic.Controls.Add(Me.grp_cmp6_logic_1)
        Me.CP6_logic.Controls.Add(Me.grp_cmp6_logic_0)
        Me.CP6_logic.Font = New System.Drawing.Font("Times New Roman", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CP6_logic.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.CP6_logic.Location = New System.Drawing.Point(424, 320)
        Me.CP6_logic.Name = "CP6_logic"
        Me.CP6_logic.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.CP6_logic.Size = New System.Drawing.Size(160, 40)
        Me.CP6_logic.TabIndex = 159
        Me.CP6_logic.TabStop = False
        '
        'grp_cmp6_logic_1
        '
        Me.grp_cmp6_logic_1.BackColor = System.Drawing.SystemColors.Control
        Me.grp_cmp6_logic_1.Cursor = System.Windows.Forms.Cursors.Default
        Me.grp_cmp6_logic_1.Font = New System.Drawing.Font("Times New Roman", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.grp_cmp6_logic_1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.grp_cmp6_logic_1.Location = New System.Drawing.Point(80, 16)
        Me.grp_cmp6_logic_1.Name = "grp_cmp6_logic_1"
        Me.grp_cmp6_logic_1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.grp_cmp6_logic_1.Size = New System.Drawing.Size(72, 22)
        Me.grp_cmp6_logic_1.TabIndex = 2
        Me.grp_cmp6_logic_1.Text = "Positive"
        '
        'grp_cmp6_logic_0
        '
        Me.grp_cmp6_logic_0.BackColor = System.Drawing.SystemColors.Control
        Me.grp_cmp6_logic_0.Checked = True
        Me.grp_cmp6_logic_0.Cursor = System.Windows.Forms.Cursors.Default
        Me.grp_cmp6_logic_0.Font = New System.Drawing.Font("Times New Roman", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.grp_cmp6_logic_0.ForeColor = System.Drawing.SystemColors.ControlText
        Me.grp_cmp6_logic_0.Location = New System.Drawing.Point(8, 16)
        Me.grp_cmp6_logic_0.Name = "grp_cmp6_logic_0"
        Me.grp_cmp6_logic_0.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.grp_cmp6_logic_0.Size = New System.Drawing.Size(96, 22)
        Me.grp_cmp6_logic_0.TabIndex = 3
        Me.grp_cmp6_logic_0.TabStop = True
        Me.grp_cmp6_logic_0.Text = "Negative"
        '
        'chk_cmp6
        '
        Me.chk_cmp6.BackColor = System.Drawing.SystemColors.Control
        Me.chk_cmp6.Checked = True
        Me.chk_cmp6.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chk_cmp6.Cursor = System.Windows.Forms.Cursors.Default
        Me.chk_cmp6.Font = New System.Drawing.Font("Times New Roman", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chk_cmp6.ForeColor = System.Drawing.SystemColors.ControlText
        Me.chk_cmp6.Location = New System.Drawing.Point(8, 336)
        Me.chk_cmp6.Name = "chk_cmp6"
        Me.chk_cmp6.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.chk_cmp6.Size = New System.Drawing.Size(72, 24)
        Me.chk_cmp6.TabIndex = 158
        Me.chk_cmp6.Text = "COMP 6"
        '
        'rcmpa6
        '
        Me.rcmpa6.AcceptsReturn = True
        Me.rcmpa6.AutoSize = False
        Me.rcmpa6.BackColor = System.Drawing.SystemColors.Window
        Me.rcmpa6.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.rcmpa6.Font = New System.Drawing.Font("新細明體", 9.0!)
        Me.rcmpa6.ForeColor = System.Drawing.SystemColors.WindowText
        Me.rcmpa6.Location = New System.Drawing.Point(88, 336)
        Me.rcmpa6.MaxLength = 0
        Me.rcmpa6.Name = "rcmpa6"
        Me.rcmpa6.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.rcmpa6.Size = New System.Drawing.Size(40, 24)
        Me.rcmpa6.TabIndex = 157
        Me.rcmpa6.Text = "313"
        '
        'cbo_rcmpb7
        '
        Me.cbo_rcmpb7.BackColor = System.Drawing.SystemColors.Window
        Me.cbo_rcmpb7.Cursor = System.Windows.Forms.Cursors.Default
        Me.cbo_rcmpb7.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbo_rcmpb7.ForeColor = System.Drawing.SystemColors.WindowText
        Me.cbo_rcmpb7.Items.AddRange(New Object() {"0.Turn OFF", "1.RCMP < RCUN", "2.RCMP >= RCUN"})
        Me.cbo_rcmpb7.ItemHeight = 12
        Me.cbo_rcmpb7.Location = New System.Drawing.Point(312, 388)
        Me.cbo_rcmpb7.Name = "cbo_rcmpb7"
        Me.cbo_rcmpb7.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cbo_rcmpb7.Size = New System.Drawing.Size(97, 20)
        Me.cbo_rcmpb7.TabIndex = 168
        '
        'rcmpb7
        '
        Me.rcmpb7.AcceptsReturn = True
        Me.rcmpb7.AutoSize = False
        Me.rcmpb7.BackColor = System.Drawing.SystemColors.Window
        Me.rcmpb7.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.rcmpb7.Font = New System.Drawing.Font("新細明體", 9.0!)
        Me.rcmpb7.ForeColor = System.Drawing.SystemColors.WindowText
        Me.rcmpb7.Location = New System.Drawing.Point(256, 384)
        Me.rcmpb7.MaxLength = 0
        Me.rcmpb7.Name = "rcmpb7"
        Me.rcmpb7.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.rcmpb7.Size = New System.Drawing.Size(40, 24)
        Me.rcmpb7.TabIndex = 167
        Me.rcmpb7.Text = "355"
        '
        'cbo_rcmpa7
        '
        Me.cbo_rcmpa7.BackColor = System.Drawing.SystemColors.Window
        Me.cbo_rcmpa7.Cursor = System.Windows.Forms.Cursors.Default
        Me.cbo_rcmpa7.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbo_rcmpa7.ForeColor = System.Drawing.SystemColors.WindowText
        Me.cbo_rcmpa7.Items.AddRange(New Object() {"0.Turn OFF", "1.RCMP < RCUN", "2.RCMP >= RCUN"})
        Me.cbo_rcmpa7.ItemHeight = 12
        Me.cbo_rcmpa7.Location = New System.Drawing.Point(144, 388)
        Me.cbo_rcmpa7.Name = "cbo_rcmpa7"
        Me.cbo_rcmpa7.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cbo_rcmpa7.Size = New System.Drawing.Size(97, 20)
        Me.cbo_rcmpa7.TabIndex = 166
        '
        'CP7_logic
        '
        Me.CP7_logic.BackColor = System.Drawing.SystemColors.Control
        Me.CP7_logic.Controls.Add(Me.grp_cmp7_logic_1)
        Me.CP7_logic.Controls.Add(Me.grp_cmp7_logic_0)
        Me.CP7_logic.Font = New System.Drawing.Font("Times New Roman", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CP7_logic.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.CP7_logic.Location = New System.Drawing.Point(424, 368)
        Me.CP7_logic.Name = "CP7_logic"
        Me.CP7_logic.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.CP7_logic.Size = New System.Drawing.Size(160, 40)
        Me.CP7_logic.TabIndex = 165
        Me.CP7_logic.TabStop = False
        '
        'grp_cmp7_logic_1
        '
        Me.grp_cmp7_logic_1.BackColor = System.Drawing.SystemColors.Control
        Me.grp_cmp7_logic_1.Cursor = System.Windows.Forms.Cursors.Default
        Me.grp_cmp7_logic_1.Font = New System.Drawing.Font("Times New Roman", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.grp_cmp7_logic_1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.grp_cmp7_logic_1.Location = New System.Drawing.Point(80, 16)
        Me.grp_cmp7_logic_1.Name = "grp_cmp7_logic_1"
        Me.grp_cmp7_logic_1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.grp_cmp7_logic_1.Size = New System.Drawing.Size(72, 22)
        Me.grp_cmp7_logic_1.TabIndex = 2
        Me.grp_cmp7_logic_1.Text = "Positive"
        '
        'grp_cmp7_logic_0
        '
        Me.grp_cmp7_logic_0.BackColor = System.Drawing.SystemColors.Control
        Me.grp_cmp7_logic_0.Checked = True
        Me.grp_cmp7_logic_0.Cursor = System.Windows.Forms.Cursors.Default
        Me.grp_cmp7_logic_0.Font = New System.Drawing.Font("Times New Roman", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.grp_cmp7_logic_0.ForeColor = System.Drawing.SystemColors.ControlText
        Me.grp_cmp7_logic_0.Location = New System.Drawing.Point(8, 16)
        Me.grp_cmp7_logic_0.Name = "grp_cmp7_logic_0"
        Me.grp_cmp7_logic_0.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.grp_cmp7_logic_0.Size = New System.Drawing.Size(96, 22)
        Me.grp_cmp7_logic_0.TabIndex = 3
        Me.grp_cmp7_logic_0.TabStop = True
        Me.grp_cmp7_logic_0.Text = "Negative"
        '
        'chk_cmp7
        '
        Me.chk_cmp7.BackColor = System.Drawing.SystemColors.Control
        Me.chk_cmp7.Checked = True
        Me.chk_cmp7.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chk_cmp7.Cursor = System.Windows.Forms.Cursors.Default
        Me.chk_cmp7.Font = New System.Drawing.Font("Times New Roman", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chk_cmp7.ForeColor = System.Drawing.SystemColors.ControlText
        Me.chk_cmp7.Location = New System.Drawing.Point(8, 384)
        Me.chk_cmp7.Name = "chk_cmp7"
        Me.chk_cmp7.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.chk_cmp7.Size = New System.Drawing.Size(72, 24)
        Me.chk_cmp7.TabIndex = 164
        Me.chk_cmp7.Text = "COMP 7"
        '
        'rcmpa7
        '
        Me.rcmpa7.AcceptsReturn = True
        Me.rcmpa7.AutoSize = False
        Me.rcmpa7.BackColor = System.Drawing.SystemColors.Window
        Me.rcmpa7.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.rcmpa7.Font = New System.Drawing.Font("新細明體", 9.0!)
        Me.rcmpa7.ForeColor = System.Drawing.SystemColors.WindowText
        Me.rcmpa7.Location = New System.Drawing.Point(88, 384)
        Me.rcmpa7.MaxLength = 0
        Me.rcmpa7.Name = "rcmpa7"
        Me.rcmpa7.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.rcmpa7.Size = New System.Drawing.Size(40, 24)
        Me.rcmpa7.TabIndex = 163
        Me.rcmpa7.Text = "345"
        '
        'Btn_Default
        '
        Me.Btn_Default.BackColor = System.Drawing.SystemColors.Control
        Me.Btn_Default.Cursor = System.Windows.Forms.Cursors.Default
        Me.Btn_Default.Font = New System.Drawing.Font("Times New Roman", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Btn_Default.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Btn_Default.Location = New System.Drawing.Point(120, 432)
        Me.Btn_Default.Name = "Btn_Default"
        Me.Btn_Default.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Btn_Default.Size = New System.Drawing.Size(115, 39)
        Me.Btn_Default.TabIndex = 169
        Me.Btn_Default.Text = "Default"
        '
        'Btn_Set
        '
        Me.Btn_Set.BackColor = System.Drawing.SystemColors.Control
        Me.Btn_Set.Cursor = System.Windows.Forms.Cursors.Default
        Me.Btn_Set.Font = New System.Drawing.Font("Times New Roman", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Btn_Set.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Btn_Set.Location = New System.Drawing.Point(256, 432)
        Me.Btn_Set.Name = "Btn_Set"
        Me.Btn_Set.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Btn_Set.Size = New System.Drawing.Size(115, 39)
        Me.Btn_Set.TabIndex = 170
        Me.Btn_Set.Text = "Set"
        '
        'DB8152CompTab58
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 15)
        Me.ClientSize = New System.Drawing.Size(602, 488)
        Me.Controls.Add(Me.Btn_Set)
        Me.Controls.Add(Me.Btn_Default)
        Me.Controls.Add(Me.cbo_rcmpb7)
        Me.Controls.Add(Me.rcmpb7)
        Me.Controls.Add(Me.cbo_rcmpa7)
        Me.Controls.Add(Me.CP7_logic)
        Me.Controls.Add(Me.chk_cmp7)
        Me.Controls.Add(Me.rcmpa7)
        Me.Controls.Add(Me.cbo_rcmpb6)
        Me.Controls.Add(Me.rcmpb6)
        Me.Controls.Add(Me.cbo_rcmpa6)
        Me.Controls.Add(Me.CP6_logic)
        Me.Controls.Add(Me.chk_cmp6)
        Me.Controls.Add(Me.rcmpa6)
        Me.Controls.Add(Me.cbo_rcmpb5)
        Me.Controls.Add(Me.rcmpb5)
        Me.Controls.Add(Me.cbo_rcmpa5)
        Me.Controls.Add(Me.CP5_logic)
        Me.Controls.Add(Me.chk_cmp5)
        Me.Controls.Add(Me.rcmpa5)
        Me.Controls.Add(Me.cbo_rcmpb4)
        Me.Controls.Add(Me.rcmpb4)
        Me.Controls.Add(Me.cbo_rcmpa4)
        Me.Controls.Add(Me.CP4_logic)
        Me.Controls.Add(Me.chk_cmp4)
        Me.Controls.Add(Me.rcmpa4)
        Me.Controls.Add(Me.cbo_rcmpb3)
        Me.Controls.Add(Me.rcmpb3)
        Me.Controls.Add(Me.cbo_rcmpa3)
        Me.Controls.Add(Me.CP3_logic)
        Me.Controls.Add(Me.chk_cmp3)
        Me.Controls.Add(Me.rcmpa3)
        Me.Controls.Add(Me.cbo_rcmpb2)
        Me.Controls.Add(Me.rcmpb2)
        Me.Controls.Add(Me.cbo_rcmpa2)
        Me.Controls.Add(Me.CP2_logic)
        Me.Controls.Add(Me.chk_cmp2)
        Me.Controls.Add(Me.rcmpa2)
        Me.Controls.Add(Me.cbo_rcmpb1)
        Me.Controls.Add(Me.rcmpb1)
        Me.Controls.Add(Me.cbo_rcmpa1)
        Me.Controls.Add(Me.CP1_logic)
        Me.Controls.Add(Me.chk_cmp1)
        Me.Controls.Add(Me.rcmpa1)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.cbo_rcmpb0)
        Me.Controls.Add(Me.rcmpb0)
        Me.Controls.Add(Me.cbo_rcmpa0)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.CP0_logic)
        Me.Controls.Add(Me.chk_cmp0)
        Me.Controls.Add(Me.rcmpa0)
        Me.Controls.Add(Me.labTimeOut_ms)
        Me.Controls.Add(Me.Close_Renamed)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Location = New System.Drawing.Point(3, 22)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "DB8152CompTab58"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "8158 DB8152 Comparator Table setup"
        Me.CP0_logic.ResumeLayout(False)
        Me.CP1_logic.ResumeLayout(False)
        Me.CP2_logic.ResumeLayout(False)
        Me.CP3_logic.ResumeLayout(False)
        Me.CP4_logic.ResumeLayout(False)
        Me.CP5_logic.ResumeLayout(False)
        Me.CP6_logic.ResumeLayout(False)
        Me.CP7_logic.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
#End Region 
End Class
