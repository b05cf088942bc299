Partial Class DB8152Config54
#Region "Windows Form Designer generated code "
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
    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.
    'Do not modify it using the code editor.
    Public WithEvents Close_Renamed As System.Windows.Forms.Button
    Public WithEvents grp_EMG_logic As System.Windows.Forms.GroupBox
    Public WithEvents grp_EMG_logic_0 As System.Windows.Forms.RadioButton
    Public WithEvents grp_EMG_logic_1 As System.Windows.Forms.RadioButton
    Public WithEvents grp_ELL_logic As System.Windows.Forms.GroupBox
    Public WithEvents grp_ELL_logic_1 As System.Windows.Forms.RadioButton
    Public WithEvents grp_ELL_logic_0 As System.Windows.Forms.RadioButton
    Public WithEvents grp_ORG_logic As System.Windows.Forms.GroupBox
    Public WithEvents grp_ORG_logic_1 As System.Windows.Forms.RadioButton
    Public WithEvents grp_ORG_logic_0 As System.Windows.Forms.RadioButton
    Public WithEvents grp_ALM_logic As System.Windows.Forms.GroupBox
    Public WithEvents grp_ALM_logic_0 As System.Windows.Forms.RadioButton
    Public WithEvents grp_ALM_logic_1 As System.Windows.Forms.RadioButton
    Public WithEvents grp_INP_logic As System.Windows.Forms.GroupBox
    Public WithEvents grp_INP_logic_1 As System.Windows.Forms.RadioButton
    Public WithEvents grp_INP_logic_0 As System.Windows.Forms.RadioButton
    Public WithEvents grp_EZ_logic As System.Windows.Forms.GroupBox
    Public WithEvents grp_EZ_logic_1 As System.Windows.Forms.RadioButton
    Public WithEvents grp_EZ_logic_0 As System.Windows.Forms.RadioButton
    Public WithEvents grp_ERC_logic As System.Windows.Forms.GroupBox
    Public WithEvents grp_ERC_logic_1 As System.Windows.Forms.RadioButton
    Public WithEvents grp_ERC_logic_0 As System.Windows.Forms.RadioButton
    Public WithEvents grp_Slave_Optmode As System.Windows.Forms.GroupBox
    Public WithEvents grp_Master_Iptmode As System.Windows.Forms.GroupBox
    Public WithEvents grp_Master_Iptmode_3 As System.Windows.Forms.RadioButton
    Public WithEvents grp_Master_Iptmode_2 As System.Windows.Forms.RadioButton
    Public WithEvents grp_Master_Iptmode_1 As System.Windows.Forms.RadioButton
    Public WithEvents grp_Master_Iptmode_0 As System.Windows.Forms.RadioButton
    Public WithEvents grp_Slave_Iptmode As System.Windows.Forms.GroupBox
    Public WithEvents grp_Slave_Iptmode_3 As System.Windows.Forms.RadioButton
    Public WithEvents grp_Slave_Iptmode_2 As System.Windows.Forms.RadioButton
    Public WithEvents grp_Slave_Iptmode_1 As System.Windows.Forms.RadioButton
    Public WithEvents grp_Slave_Iptmode_0 As System.Windows.Forms.RadioButton
    Public WithEvents grp_Slave_Optmode_7 As System.Windows.Forms.RadioButton
    Public WithEvents grp_Slave_Optmode_6 As System.Windows.Forms.RadioButton
    Public WithEvents grp_Slave_Optmode_5 As System.Windows.Forms.RadioButton
    Public WithEvents grp_Slave_Optmode_4 As System.Windows.Forms.RadioButton
    Public WithEvents grp_Slave_Optmode_3 As System.Windows.Forms.RadioButton
    Public WithEvents grp_Slave_Optmode_2 As System.Windows.Forms.RadioButton
    Public WithEvents grp_Slave_Optmode_1 As System.Windows.Forms.RadioButton
    Public WithEvents grp_Slave_Optmode_0 As System.Windows.Forms.RadioButton
    Public WithEvents Btn_Set As System.Windows.Forms.Button

    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.grp_EMG_logic = New System.Windows.Forms.GroupBox
        Me.grp_EMG_logic_1 = New System.Windows.Forms.RadioButton
        Me.grp_EMG_logic_0 = New System.Windows.Forms.RadioButton
        Me.Close_Renamed = New System.Windows.Forms.Button
        Me.grp_ELL_logic = New System.Windows.Forms.GroupBox
        Me.grp_ELL_logic_1 = New System.Windows.Forms.RadioButton
        Me.grp_ELL_logic_0 = New System.Windows.Forms.RadioButton
        Me.grp_ORG_logic = New System.Windows.Forms.GroupBox
        Me.grp_ORG_logic_1 = New System.Windows.Forms.RadioButton
        Me.grp_ORG_logic_0 = New System.Windows.Forms.RadioButton
        Me.grp_ALM_logic = New System.Windows.Forms.GroupBox
        Me.grp_ALM_logic_1 = New System.Windows.Forms.RadioButton
        Me.grp_ALM_logic_0 = New System.Windows.Forms.RadioButton
        Me.grp_INP_logic = New System.Windows.Forms.GroupBox
        Me.grp_INP_logic_1 = New System.Windows.Forms.RadioButton
        Me.grp_INP_logic_0 = New System.Windows.Forms.RadioButton
        Me.grp_EZ_logic = New System.Windows.Forms.GroupBox
        Me.grp_EZ_logic_1 = New System.Windows.Forms.RadioButton
        Me.grp_EZ_logic_0 = New System.Windows.Forms.RadioButton
        Me.grp_ERC_logic = New System.Windows.Forms.GroupBox
        Me.grp_ERC_logic_1 = New System.Windows.Forms.RadioButton
        Me.grp_ERC_logic_0 = New System.Windows.Forms.RadioButton
        Me.Btn_Set = New System.Windows.Forms.Button
        Me.grp_Slave_Optmode = New System.Windows.Forms.GroupBox
        Me.grp_Slave_Optmode_7 = New System.Windows.Forms.RadioButton
        Me.grp_Slave_Optmode_6 = New System.Windows.Forms.RadioButton
        Me.grp_Slave_Optmode_5 = New System.Windows.Forms.RadioButton
        Me.grp_Slave_Optmode_4 = New System.Windows.Forms.RadioButton
        Me.grp_Slave_Optmode_3 = New System.Windows.Forms.RadioButton
        Me.grp_Slave_Optmode_2 = New System.Windows.Forms.RadioButton
        Me.grp_Slave_Optmode_1 = New System.Windows.Forms.RadioButton
        Me.grp_Slave_Optmode_0 = New System.Windows.Forms.RadioButton
        Me.grp_Master_Iptmode = New System.Windows.Forms.GroupBox
        Me.grp_Master_Iptmode_3 = New System.Windows.Forms.RadioButton
        Me.grp_Master_Iptmode_2 = New System.Windows.Forms.RadioButton
        Me.grp_Master_Iptmode_1 = New System.Windows.Forms.RadioButton
        Me.grp_Master_Iptmode_0 = New System.Windows.Forms.RadioButton
        Me.grp_Slave_Iptmode = New System.Windows.Forms.GroupBox
        Me.grp_Slave_Iptmode_3 = New System.Windows.Forms.RadioButton
        Me.grp_Slave_Iptmode_2 = New System.Windows.Forms.RadioButton
        Me.grp_Slave_Iptmode_1 = New System.Windows.Forms.RadioButton
        Me.grp_Slave_Iptmode_0 = New System.Windows.Forms.RadioButton
        Me.grp_EMG_logic.SuspendLayout()
        Me.grp_ELL_logic.SuspendLayout()
        Me.grp_ORG_logic.SuspendLayout()
        Me.grp_ALM_logic.SuspendLayout()
        Me.grp_INP_logic.SuspendLayout()
        Me.grp_EZ_logic.SuspendLayout()
        Me.grp_ERC_logic.SuspendLayout()
        Me.grp_Slave_Optmode.SuspendLayout()
        Me.grp_Master_Iptmode.SuspendLayout()
        Me.grp_Slave_Iptmode.SuspendLayout()
        Me.SuspendLayout()
        '
        'grp_EMG_logic
        '
        Me.grp_EMG_logic.BackColor = System.Drawing.SystemColors.Control
        Me.grp_EMG_logic.Controls.Add(Me.grp_EMG_logic_1)
        Me.grp_EMG_logic.Controls.Add(Me.grp_EMG_logic_0)
        Me.grp_EMG_logic.Font = New System.Drawing.Font("Times New Roman", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.grp_EMG_logic.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.grp_EMG_logic.Location = New System.Drawing.Point(8, 8)
        Me.grp_EMG_logic.Name = "grp_EMG_logic"
        Me.grp_EMG_logic.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.grp_EMG_logic.Size = New System.Drawing.Size(256, 50)
        Me.grp_EMG_logic.TabIndex = 15
        Me.grp_EMG_logic.TabStop = False
        Me.grp_EMG_logic.Text = "EMG Logic"
        '
        'grp_EMG_logic_1
        '
        Me.grp_EMG_logic_1.BackColor = System.Drawing.SystemColors.Control
        Me.grp_EMG_logic_1.Checked = True
        Me.grp_EMG_logic_1.Cursor = System.Windows.Forms.Cursors.Default
        Me.grp_EMG_logic_1.Font = New System.Drawing.Font("Times New Roman", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.grp_EMG_logic_1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.grp_EMG_logic_1.Location = New System.Drawing.Point(152, 24)
        Me.grp_EMG_logic_1.Name = "grp_EMG_logic_1"
        Me.grp_EMG_logic_1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.grp_EMG_logic_1.Size = New System.Drawing.Size(96, 22)
        Me.grp_EMG_logic_1.TabIndex = 2
        Me.grp_EMG_logic_1.TabStop = True
        Me.grp_EMG_logic_1.Text = "Active High"
        '
        'grp_EMG_logic_0
        '
        Me.grp_EMG_logic_0.BackColor = System.Drawing.SystemColors.Control
        Me.grp_EMG_logic_0.Cursor = System.Windows.Forms.Cursors.Default
        Me.grp_EMG_logic_0.Font = New System.Drawing.Font("Times New Roman", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.grp_EMG_logic_0.ForeColor = System.Drawing.SystemColors.ControlText
        Me.grp_EMG_logic_0.Location = New System.Drawing.Point(16, 24)
        Me.grp_EMG_logic_0.Name = "grp_EMG_logic_0"
        Me.grp_EMG_logic_0.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.grp_EMG_logic_0.Size = New System.Drawing.Size(88, 22)
        Me.grp_EMG_logic_0.TabIndex = 3
        Me.grp_EMG_logic_0.Text = "Active Low"
        '
        'Close_Renamed
        '
        Me.Close_Renamed.BackColor = System.Drawing.SystemColors.Control
        Me.Close_Renamed.Cursor = System.Windows.Forms.Cursors.Default
        Me.Close_Renamed.Font = New System.Drawing.Font("Times New Roman", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Close_Renamed.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Close_Renamed.Location = New System.Drawing.Point(472, 408)
        Me.Close_Renamed.Name = "Close_Renamed"
        Me.Close_Renamed.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Close_Renamed.Size = New System.Drawing.Size(120, 39)
        Me.Close_Renamed.TabIndex = 13
        Me.Close_Renamed.Text = "Close"
        '
        'grp_ELL_logic
        '
        Me.grp_ELL_logic.BackColor = System.Drawing.SystemColors.Control
        Me.grp_ELL_logic.Controls.Add(Me.grp_ELL_logic_1)
        Me.grp_ELL_logic.Controls.Add(Me.grp_ELL_logic_0)
        Me.grp_ELL_logic.Font = New System.Drawing.Font("Times New Roman", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.grp_ELL_logic.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.grp_ELL_logic.Location = New System.Drawing.Point(8, 64)
        Me.grp_ELL_logic.Name = "grp_ELL_logic"
        Me.grp_ELL_logic.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.grp_ELL_logic.Size = New System.Drawing.Size(256, 50)
        Me.grp_ELL_logic.TabIndex = 20
        Me.grp_ELL_logic.TabStop = False
        Me.grp_ELL_logic.Text = "ELL Logic"
        '
        'grp_ELL_logic_1
        '
        Me.grp_ELL_logic_1.BackColor = System.Drawing.SystemColors.Control
        Me.grp_ELL_logic_1.Cursor = System.Windows.Forms.Cursors.Default
        Me.grp_ELL_logic_1.Font = New System.Drawing.Font("Times New Roman", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.grp_ELL_logic_1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.grp_ELL_logic_1.Location = New System.Drawing.Point(152, 24)
        Me.grp_ELL_logic_1.Name = "grp_ELL_logic_1"
        Me.grp_ELL_logic_1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.grp_ELL_logic_1.Size = New System.Drawing.Size(96, 22)
        Me.grp_ELL_logic_1.TabIndex = 2
        Me.grp_ELL_logic_1.Text = "Active High"
        '
        'grp_ELL_logic_0
        '
        Me.grp_ELL_logic_0.BackColor = System.Drawing.SystemColors.Control
        Me.grp_ELL_logic_0.Checked = True
        Me.grp_ELL_logic_0.Cursor = System.Windows.Forms.Cursors.Default
        Me.grp_ELL_logic_0.Font = New System.Drawing.Font("Times New Roman", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.grp_ELL_logic_0.ForeColor = System.Drawing.SystemColors.ControlText
        Me.grp_ELL_logic_0.Location = New System.Drawing.Point(16, 24)
        Me.grp_ELL_logic_0.Name = "grp_ELL_logic_0"
        Me.grp_ELL_logic_0.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.grp_ELL_logic_0.Size = New System.Drawing.Size(96, 22)
        Me.grp_ELL_logic_0.TabIndex = 3
        Me.grp_ELL_logic_0.TabStop = True
        Me.grp_ELL_logic_0.Text = "Active Low"
        '
        'grp_ORG_logic
        '
        Me.grp_ORG_logic.BackColor = System.Drawing.SystemColors.Control
        Me.grp_ORG_logic.Controls.Add(Me.grp_ORG_logic_1)
        Me.grp_ORG_logic.Controls.Add(Me.grp_ORG_logic_0)
        Me.grp_ORG_logic.Font = New System.Drawing.Font("Times New Roman", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.grp_ORG_logic.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.grp_ORG_logic.Location = New System.Drawing.Point(8, 120)
        Me.grp_ORG_logic.Name = "grp_ORG_logic"
        Me.grp_ORG_logic.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.grp_ORG_logic.Size = New System.Drawing.Size(256, 50)
        Me.grp_ORG_logic.TabIndex = 21
        Me.grp_ORG_logic.TabStop = False
        Me.grp_ORG_logic.Text = "ORG Logic"
        '
        'grp_ORG_logic_1
        '
        Me.grp_ORG_logic_1.BackColor = System.Drawing.SystemColors.Control
        Me.grp_ORG_logic_1.Cursor = System.Windows.Forms.Cursors.Default
        Me.grp_ORG_logic_1.Font = New System.Drawing.Font("Times New Roman", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.grp_ORG_logic_1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.grp_ORG_logic_1.Location = New System.Drawing.Point(152, 24)
        Me.grp_ORG_logic_1.Name = "grp_ORG_logic_1"
        Me.grp_ORG_logic_1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.grp_ORG_logic_1.Size = New System.Drawing.Size(96, 22)
        Me.grp_ORG_logic_1.TabIndex = 2
        Me.grp_ORG_logic_1.Text = "Active High"
        '
        'grp_ORG_logic_0
        '
        Me.grp_ORG_logic_0.BackColor = System.Drawing.SystemColors.Control
        Me.grp_ORG_logic_0.Checked = True
        Me.grp_ORG_logic_0.Cursor = System.Windows.Forms.Cursors.Default
        Me.grp_ORG_logic_0.Font = New System.Drawing.Font("Times New Roman", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.grp_ORG_logic_0.ForeColor = System.Drawing.SystemColors.ControlText
        Me.grp_ORG_logic_0.Location = New System.Drawing.Point(16, 24)
        Me.grp_ORG_logic_0.Name = "grp_ORG_logic_0"
        Me.grp_ORG_logic_0.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.grp_ORG_logic_0.Size = New System.Drawing.Size(96, 22)
        Me.grp_ORG_logic_0.TabIndex = 3
        Me.grp_ORG_logic_0.TabStop = True
        Me.grp_ORG_logic_0.Text = "Active Low"
        '
        'grp_ALM_logic
        '
        Me.grp_ALM_logic.BackColor = System.Drawing.SystemColors.Control
        Me.grp_ALM_logic.Controls.Add(Me.grp_ALM_logic_1)
        Me.grp_ALM_logic.Controls.Add(Me.grp_ALM_logic_0)
        Me.grp_ALM_logic.Font = New System.Drawing.Font("Times New Roman", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.grp_ALM_logic.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.grp_ALM_logic.Location = New System.Drawing.Point(8, 176)
        Me.grp_ALM_logic.Name = "grp_ALM_logic"
        Me.grp_ALM_logic.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.grp_ALM_logic.Size = New System.Drawing.Size(256, 50)
        Me.grp_ALM_logic.TabIndex = 22
        Me.grp_ALM_logic.TabStop = False
        Me.grp_ALM_logic.Text = "ALM Logic"
        '
        'grp_ALM_logic_1
        '
        Me.grp_ALM_logic_1.BackColor = System.Drawing.SystemColors.Control
        Me.grp_ALM_logic_1.Cursor = System.Windows.Forms.Cursors.Default
        Me.grp_ALM_logic_1.Font = New System.Drawing.Font("Times New Roman", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.grp_ALM_logic_1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.grp_ALM_logic_1.Location = New System.Drawing.Point(152, 24)
        Me.grp_ALM_logic_1.Name = "grp_ALM_logic_1"
        Me.grp_ALM_logic_1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.grp_ALM_logic_1.Size = New System.Drawing.Size(96, 22)
        Me.grp_ALM_logic_1.TabIndex = 2
        Me.grp_ALM_logic_1.Text = "Active High"
        '
        'grp_ALM_logic_0
        '
        Me.grp_ALM_logic_0.BackColor = System.Drawing.SystemColors.Control
        Me.grp_ALM_logic_0.Checked = True
        Me.grp_ALM_logic_0.Cursor = System.Windows.Forms.Cursors.Default
        Me.grp_ALM_logic_0.Font = New System.Drawing.Font("Times New Roman", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.grp_ALM_logic_0.ForeColor = System.Drawing.SystemColors.ControlText
        Me.grp_ALM_logic_0.Location = New System.Drawing.Point(16, 24)
        Me.grp_ALM_logic_0.Name = "grp_ALM_logic_0"
        Me.grp_ALM_logic_0.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.grp_ALM_logic_0.Size = New System.Drawing.Size(96, 22)
        Me.grp_ALM_logic_0.TabIndex = 3
        Me.grp_ALM_logic_0.TabStop = True
        Me.grp_ALM_logic_0.Text = "Active Low"
        '
        'grp_INP_logic
        '
        Me.grp_INP_logic.BackColor = System.Drawing.SystemColors.Control
        Me.grp_INP_logic.Controls.Add(Me.grp_INP_logic_1)
        Me.grp_INP_logic.Controls.Add(Me.grp_INP_logic_0)
        Me.grp_INP_logic.Font = New System.Drawing.Font("Times New Roman", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.grp_INP_logic.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.grp_INP_logic.Location = New System.Drawing.Point(8, 232)
        Me.grp_INP_logic.Name = "grp_INP_logic"
        Me.grp_INP_logic.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.grp_INP_logic.Size = New System.Drawing.Size(256, 50)
        Me.grp_INP_logic.TabIndex = 23
        Me.grp_INP_logic.TabStop = False
        Me.grp_INP_logic.Text = "INP Logic"
        '
        'grp_INP_logic_1
        '
        Me.grp_INP_logic_1.BackColor = System.Drawing.SystemColors.Control
        Me.grp_INP_logic_1.Cursor = System.Windows.Forms.Cursors.Default
        Me.grp_INP_logic_1.Font = New System.Drawing.Font("Times New Roman", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.grp_INP_logic_1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.grp_INP_logic_1.Location = New System.Drawing.Point(152, 24)
        Me.grp_INP_logic_1.Name = "grp_INP_logic_1"
        Me.grp_INP_logic_1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.grp_INP_logic_1.Size = New System.Drawing.Size(96, 22)
        Me.grp_INP_logic_1.TabIndex = 2
        Me.grp_INP_logic_1.Text = "Active High"
        '
        'grp_INP_logic_0
        '
        Me.grp_INP_logic_0.BackColor = System.Drawing.SystemColors.Control
        Me.grp_INP_logic_0.Checked = True
        Me.grp_INP_logic_0.Cursor = System.Windows.Forms.Cursors.Default
        Me.grp_INP_logic_0.Font = New System.Drawing.Font("Times New Roman", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.grp_INP_logic_0.ForeColor = System.Drawing.SystemColors.ControlText
        Me.grp_INP_logic_0.Location = New System.Drawing.Point(16, 24)
        Me.grp_INP_logic_0.Name = "grp_INP_logic_0"
        Me.grp_INP_logic_0.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.grp_INP_logic_0.Size = New System.Drawing.Size(96, 22)
        Me.grp_INP_logic_0.TabIndex = 3
        Me.grp_INP_logic_0.TabStop = True
        Me.grp_INP_logic_0.Text = "Active Low"
        '
        'grp_EZ_logic
        '
        Me.grp_EZ_logic.BackColor = System.Drawing.SystemColors.Control
        Me.grp_EZ_logic.Controls.Add(Me.grp_EZ_logic_1)
        Me.grp_EZ_logic.Controls.Add(Me.grp_EZ_logic_0)
        Me.grp_EZ_logic.Font = New System.Drawing.Font("Times New Roman", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.grp_EZ_logic.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.grp_EZ_logic.Location = New System.Drawing.Point(8, 288)
        Me.grp_EZ_logic.Name = "grp_EZ_logic"
        Me.grp_EZ_logic.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.grp_EZ_logic.Size = New System.Drawing.Size(256, 50)
        Me.grp_EZ_logic.TabIndex = 24
        Me.grp_EZ_logic.TabStop = False
        Me.grp_EZ_logic.Text = "EZ Logic"
        '
        'grp_EZ_logic_1
        '
        Me.grp_EZ_logic_1.BackColor = System.Drawing.SystemColors.Control
        Me.grp_EZ_logic_1.Cursor = System.Windows.Forms.Cursors.Default
        Me.grp_EZ_logic_1.Font = New System.Drawing.Font("Times New Roman", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.grp_EZ_logic_1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.grp_EZ_logic_1.Location = New System.Drawing.Point(152, 24)
        Me.grp_EZ_logic_1.Name = "grp_EZ_logic_1"
        Me.grp_EZ_logic_1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.grp_EZ_logic_1.Size = New System.Drawing.Size(96, 22)
        Me.grp_EZ_logic_1.TabIndex = 2
        Me.grp_EZ_logic_1.Text = "Active High"
        '
        'grp_EZ_logic_0
        '
        Me.grp_EZ_logic_0.BackColor = System.Drawing.SystemColors.Control
        Me.grp_EZ_logic_0.Checked = True
        Me.grp_EZ_logic_0.Cursor = System.Windows.Forms.Cursors.Default
        Me.grp_EZ_logic_0.Font = New System.Drawing.Font("Times New Roman", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.grp_EZ_logic_0.ForeColor = System.Drawing.SystemColors.ControlText
        Me.grp_EZ_logic_0.Location = New System.Drawing.Point(16, 24)
        Me.grp_EZ_logic_0.Name = "grp_EZ_logic_0"
        Me.grp_EZ_logic_0.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.grp_EZ_logic_0.Size = New System.Drawing.Size(96, 22)
        Me.grp_EZ_logic_0.TabIndex = 3
        Me.grp_EZ_logic_0.TabStop = True
        Me.grp_EZ_logic_0.Text = "Active Low"
        '
        'grp_ERC_logic
        '
        Me.grp_ERC_logic.BackColor = System.Drawing.SystemColors.Control
        Me.grp_ERC_logic.Controls.Add(Me.grp_ERC_logic_1)
        Me.grp_ERC_logic.Controls.Add(Me.grp_ERC_logic_0)
        Me.grp_ERC_logic.Font = New System.Drawing.Font("Times New Roman", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.grp_ERC_logic.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.grp_ERC_logic.Location = New System.Drawing.Point(8, 344)
        Me.grp_ERC_logic.Name = "grp_ERC_logic"
        Me.grp_ERC_logic.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.grp_ERC_logic.Size = New System.Drawing.Size(256, 50)
        Me.grp_ERC_logic.TabIndex = 25
        Me.grp_ERC_logic.TabStop = False
        Me.grp_ERC_logic.Text = "ERC Logic"
        '
        'grp_ERC_logic_1
        '
        Me.grp_ERC_logic_1.BackColor = System.Drawing.SystemColors.Control
        Me.grp_ERC_logic_1.Cursor = System.Windows.Forms.Cursors.Default
        Me.grp_ERC_logic_1.Font = New System.Drawing.Font("Times New Roman", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.grp_ERC_logic_1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.grp_ERC_logic_1.Location = New System.Drawing.Point(152, 24)
        Me.grp_ERC_logic_1.Name = "grp_ERC_logic_1"
        Me.grp_ERC_logic_1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.grp_ERC_logic_1.Size = New System.Drawing.Size(96, 22)
        Me.grp_ERC_logic_1.TabIndex = 2
        Me.grp_ERC_logic_1.Text = "Active High"
        '
        'grp_ERC_logic_0
        '
        Me.grp_ERC_logic_0.BackColor = System.Drawing.SystemColors.Control
        Me.grp_ERC_logic_0.Checked = True
        Me.grp_ERC_logic_0.Cursor = System.Windows.Forms.Cursors.Default
        Me.grp_ERC_logic_0.Font = New System.Drawing.Font("Times New Roman", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.grp_ERC_logic_0.ForeColor = System.Drawing.SystemColors.ControlText
        Me.grp_ERC_logic_0.Location = New System.Drawing.Point(16, 24)
        Me.grp_ERC_logic_0.Name = "grp_ERC_logic_0"
        Me.grp_ERC_logic_0.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.grp_ERC_logic_0.Size = New System.Drawing.Size(96, 22)
        Me.grp_ERC_logic_0.TabIndex = 3
        Me.grp_ERC_logic_0.TabStop = True
        Me.grp_ERC_logic_0.Text = "Active Low"
        '
        'Btn_Set
        '
        Me.Btn_Set.BackColor = System.Drawing.SystemColors.Control
        Me.Btn_Set.Cursor = System.Windows.Forms.Cursors.Default
        Me.Btn_Set.Font = New System.Drawing.Font("Times New Roman", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Btn_Set.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Btn_Set.Location = New System.Drawing.Point(352, 408)
        Me.Btn_Set.Name = "Btn_Set"
        Me.Btn_Set.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Btn_Set.Size = New System.Drawing.Size(115, 39)
        Me.Btn_Set.TabIndex = 171
        Me.Btn_Set.Text = "Set"
        '
        'grp_Slave_Optmode
        '
        Me.grp_Slave_Optmode.BackColor = System.Drawing.SystemColors.Control
        Me.grp_Slave_Optmode.Controls.Add(Me.grp_Slave_Optmode_7)
        Me.grp_Slave_Optmode.Controls.Add(Me.grp_Slave_Optmode_6)
        Me.grp_Slave_Optmode.Controls.Add(Me.grp_Slave_Optmode_5)
        Me.grp_Slave_Optmode.Controls.Add(Me.grp_Slave_Optmode_4)
        Me.grp_Slave_Optmode.Controls.Add(Me.grp_Slave_Optmode_3)
        Me.grp_Slave_Optmode.Controls.Add(Me.grp_Slave_Optmode_2)
        Me.grp_Slave_Optmode.Controls.Add(Me.grp_Slave_Optmode_1)
        Me.grp_Slave_Optmode.Controls.Add(Me.grp_Slave_Optmode_0)
        Me.grp_Slave_Optmode.Font = New System.Drawing.Font("Times New Roman", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.grp_Slave_Optmode.ForeColor = System.Drawing.Color.Navy
        Me.grp_Slave_Optmode.Location = New System.Drawing.Point(280, 8)
        Me.grp_Slave_Optmode.Name = "grp_Slave_Optmode"
        Me.grp_Slave_Optmode.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.grp_Slave_Optmode.Size = New System.Drawing.Size(312, 224)
        Me.grp_Slave_Optmode.TabIndex = 172
        Me.grp_Slave_Optmode.TabStop = False
        Me.grp_Slave_Optmode.Text = "Slave Pulse Output "
        '
        'grp_Slave_Optmode_7
        '
        Me.grp_Slave_Optmode_7.BackColor = System.Drawing.SystemColors.Control
        Me.grp_Slave_Optmode_7.Cursor = System.Windows.Forms.Cursors.Default
        Me.grp_Slave_Optmode_7.Font = New System.Drawing.Font("Times New Roman", 9.0!)
        Me.grp_Slave_Optmode_7.ForeColor = System.Drawing.SystemColors.ControlText
        Me.grp_Slave_Optmode_7.Location = New System.Drawing.Point(16, 192)
        Me.grp_Slave_Optmode_7.Name = "grp_Slave_Optmode_7"
        Me.grp_Slave_Optmode_7.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.grp_Slave_Optmode_7.Size = New System.Drawing.Size(288, 24)
        Me.grp_Slave_Optmode_7.TabIndex = 16
        Me.grp_Slave_Optmode_7.Text = "A/B Phase Lagging"
        '
        'grp_Slave_Optmode_6
        '
        Me.grp_Slave_Optmode_6.BackColor = System.Drawing.SystemColors.Control
        Me.grp_Slave_Optmode_6.Cursor = System.Windows.Forms.Cursors.Default
        Me.grp_Slave_Optmode_6.Font = New System.Drawing.Font("Times New Roman", 9.0!)
        Me.grp_Slave_Optmode_6.ForeColor = System.Drawing.SystemColors.ControlText
        Me.grp_Slave_Optmode_6.Location = New System.Drawing.Point(16, 168)
        Me.grp_Slave_Optmode_6.Name = "grp_Slave_Optmode_6"
        Me.grp_Slave_Optmode_6.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.grp_Slave_Optmode_6.Size = New System.Drawing.Size(288, 24)
        Me.grp_Slave_Optmode_6.TabIndex = 15
        Me.grp_Slave_Optmode_6.Text = "A/B Phase Leading"
        '
        'grp_Slave_Optmode_5
        '
        Me.grp_Slave_Optmode_5.BackColor = System.Drawing.SystemColors.Control
        Me.grp_Slave_Optmode_5.Cursor = System.Windows.Forms.Cursors.Default
        Me.grp_Slave_Optmode_5.Font = New System.Drawing.Font("Times New Roman", 9.0!)
        Me.grp_Slave_Optmode_5.ForeColor = System.Drawing.SystemColors.ControlText
        Me.grp_Slave_Optmode_5.Location = New System.Drawing.Point(16, 144)
        Me.grp_Slave_Optmode_5.Name = "grp_Slave_Optmode_5"
        Me.grp_Slave_Optmode_5.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.grp_Slave_Optmode_5.Size = New System.Drawing.Size(288, 24)
        Me.grp_Slave_Optmode_5.TabIndex = 14
        Me.grp_Slave_Optmode_5.Text = "CW/CCW Rising edge"
        '
        'grp_Slave_Optmode_4
        '
        Me.grp_Slave_Optmode_4.BackColor = System.Drawing.SystemColors.Control
        Me.grp_Slave_Optmode_4.Checked = True
        Me.grp_Slave_Optmode_4.Cursor = System.Windows.Forms.Cursors.Default
        Me.grp_Slave_Optmode_4.Font = New System.Drawing.Font("Times New Roman", 9.0!)
        Me.grp_Slave_Optmode_4.ForeColor = System.Drawing.SystemColors.ControlText
        Me.grp_Slave_Optmode_4.Location = New System.Drawing.Point(16, 120)
        Me.grp_Slave_Optmode_4.Name = "grp_Slave_Optmode_4"
        Me.grp_Slave_Optmode_4.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.grp_Slave_Optmode_4.Size = New System.Drawing.Size(286, 24)
        Me.grp_Slave_Optmode_4.TabIndex = 13
        Me.grp_Slave_Optmode_4.TabStop = True
        Me.grp_Slave_Optmode_4.Text = "CW/CCW Falling edge"
        '
        'grp_Slave_Optmode_3
        '
        Me.grp_Slave_Optmode_3.BackColor = System.Drawing.SystemColors.Control
        Me.grp_Slave_Optmode_3.Cursor = System.Windows.Forms.Cursors.Default
        Me.grp_Slave_Optmode_3.Font = New System.Drawing.Font("Times New Roman", 9.0!)
        Me.grp_Slave_Optmode_3.ForeColor = System.Drawing.SystemColors.ControlText
        Me.grp_Slave_Optmode_3.Location = New System.Drawing.Point(16, 96)
        Me.grp_Slave_Optmode_3.Name = "grp_Slave_Optmode_3"
        Me.grp_Slave_Optmode_3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.grp_Slave_Optmode_3.Size = New System.Drawing.Size(289, 24)
        Me.grp_Slave_Optmode_3.TabIndex = 12
        Me.grp_Slave_Optmode_3.Text = "OUT/DIR -- OUT is rising edge, DIR+ is low level"
        '
        'grp_Slave_Optmode_2
        '
        Me.grp_Slave_Optmode_2.BackColor = System.Drawing.SystemColors.Control
        Me.grp_Slave_Optmode_2.Cursor = System.Windows.Forms.Cursors.Default
        Me.grp_Slave_Optmode_2.Font = New System.Drawing.Font("Times New Roman", 9.0!)
        Me.grp_Slave_Optmode_2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.grp_Slave_Optmode_2.Location = New System.Drawing.Point(16, 72)
        Me.grp_Slave_Optmode_2.Name = "grp_Slave_Optmode_2"
        Me.grp_Slave_Optmode_2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.grp_Slave_Optmode_2.Size = New System.Drawing.Size(280, 24)
        Me.grp_Slave_Optmode_2.TabIndex = 11
        Me.grp_Slave_Optmode_2.Text = "OUT/DIR -- OUT is falling edge, DIR+ is low level"
        '
        'grp_Slave_Optmode_1
        '
        Me.grp_Slave_Optmode_1.BackColor = System.Drawing.SystemColors.Control
        Me.grp_Slave_Optmode_1.Cursor = System.Windows.Forms.Cursors.Default
        Me.grp_Slave_Optmode_1.Font = New System.Drawing.Font("Times New Roman", 9.0!)
        Me.grp_Slave_Optmode_1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.grp_Slave_Optmode_1.Location = New System.Drawing.Point(16, 48)
        Me.grp_Slave_Optmode_1.Name = "grp_Slave_Optmode_1"
        Me.grp_Slave_Optmode_1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.grp_Slave_Optmode_1.Size = New System.Drawing.Size(280, 24)
        Me.grp_Slave_Optmode_1.TabIndex = 10
        Me.grp_Slave_Optmode_1.Text = "OUT/DIR -- OUT is rising edge, DIR+ is high level"
        '
        'grp_Slave_Optmode_0
        '
        Me.grp_Slave_Optmode_0.BackColor = System.Drawing.SystemColors.Control
        Me.grp_Slave_Optmode_0.Cursor = System.Windows.Forms.Cursors.Default
        Me.grp_Slave_Optmode_0.Font = New System.Drawing.Font("Times New Roman", 9.0!)
        Me.grp_Slave_Optmode_0.ForeColor = System.Drawing.SystemColors.ControlText
        Me.grp_Slave_Optmode_0.Location = New System.Drawing.Point(16, 24)
        Me.grp_Slave_Optmode_0.Name = "grp_Slave_Optmode_0"
        Me.grp_Slave_Optmode_0.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.grp_Slave_Optmode_0.Size = New System.Drawing.Size(288, 24)
        Me.grp_Slave_Optmode_0.TabIndex = 9
        Me.grp_Slave_Optmode_0.Text = "OUT/DIR -- OUT is falling edge, DIR+ is high level"
        '
        'grp_Master_Iptmode
        '
        Me.grp_Master_Iptmode.BackColor = System.Drawing.SystemColors.Control
        Me.grp_Master_Iptmode.Controls.Add(Me.grp_Master_Iptmode_3)
        Me.grp_Master_Iptmode.Controls.Add(Me.grp_Master_Iptmode_2)
        Me.grp_Master_Iptmode.Controls.Add(Me.grp_Master_Iptmode_1)
        Me.grp_Master_Iptmode.Controls.Add(Me.grp_Master_Iptmode_0)
        Me.grp_Master_Iptmode.Font = New System.Drawing.Font("Times New Roman", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.grp_Master_Iptmode.ForeColor = System.Drawing.Color.Navy
        Me.grp_Master_Iptmode.Location = New System.Drawing.Point(280, 240)
        Me.grp_Master_Iptmode.Name = "grp_Master_Iptmode"
        Me.grp_Master_Iptmode.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.grp_Master_Iptmode.Size = New System.Drawing.Size(312, 70)
        Me.grp_Master_Iptmode.TabIndex = 173
        Me.grp_Master_Iptmode.TabStop = False
        Me.grp_Master_Iptmode.Text = "Master Pulse Input "
        '
        'grp_Master_Iptmode_3
        '
        Me.grp_Master_Iptmode_3.BackColor = System.Drawing.SystemColors.Control
        Me.grp_Master_Iptmode_3.Checked = True
        Me.grp_Master_Iptmode_3.Cursor = System.Windows.Forms.Cursors.Default
        Me.grp_Master_Iptmode_3.Font = New System.Drawing.Font("Times New Roman", 9.0!)
        Me.grp_Master_Iptmode_3.ForeColor = System.Drawing.SystemColors.ControlText
        Me.grp_Master_Iptmode_3.Location = New System.Drawing.Point(152, 40)
        Me.grp_Master_Iptmode_3.Name = "grp_Master_Iptmode_3"
        Me.grp_Master_Iptmode_3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.grp_Master_Iptmode_3.Size = New System.Drawing.Size(96, 18)
        Me.grp_Master_Iptmode_3.TabIndex = 15
        Me.grp_Master_Iptmode_3.TabStop = True
        Me.grp_Master_Iptmode_3.Text = "CW / CCW"
        '
        'grp_Master_Iptmode_2
        '
        Me.grp_Master_Iptmode_2.BackColor = System.Drawing.SystemColors.Control
        Me.grp_Master_Iptmode_2.Cursor = System.Windows.Forms.Cursors.Default
        Me.grp_Master_Iptmode_2.Font = New System.Drawing.Font("Times New Roman", 9.0!)
        Me.grp_Master_Iptmode_2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.grp_Master_Iptmode_2.Location = New System.Drawing.Point(152, 24)
        Me.grp_Master_Iptmode_2.Name = "grp_Master_Iptmode_2"
        Me.grp_Master_Iptmode_2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.grp_Master_Iptmode_2.Size = New System.Drawing.Size(96, 18)
        Me.grp_Master_Iptmode_2.TabIndex = 14
        Me.grp_Master_Iptmode_2.Text = "4X A/B Phase"
        '
        'grp_Master_Iptmode_1
        '
        Me.grp_Master_Iptmode_1.BackColor = System.Drawing.SystemColors.Control
        Me.grp_Master_Iptmode_1.Cursor = System.Windows.Forms.Cursors.Default
        Me.grp_Master_Iptmode_1.Font = New System.Drawing.Font("Times New Roman", 9.0!)
        Me.grp_Master_Iptmode_1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.grp_Master_Iptmode_1.Location = New System.Drawing.Point(16, 40)
        Me.grp_Master_Iptmode_1.Name = "grp_Master_Iptmode_1"
        Me.grp_Master_Iptmode_1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.grp_Master_Iptmode_1.Size = New System.Drawing.Size(95, 18)
        Me.grp_Master_Iptmode_1.TabIndex = 13
        Me.grp_Master_Iptmode_1.Text = "2X A/B Phase"
        '
        'grp_Master_Iptmode_0
        '
        Me.grp_Master_Iptmode_0.BackColor = System.Drawing.SystemColors.Control
        Me.grp_Master_Iptmode_0.Cursor = System.Windows.Forms.Cursors.Default
        Me.grp_Master_Iptmode_0.Font = New System.Drawing.Font("Times New Roman", 9.0!)
        Me.grp_Master_Iptmode_0.ForeColor = System.Drawing.SystemColors.ControlText
        Me.grp_Master_Iptmode_0.Location = New System.Drawing.Point(16, 24)
        Me.grp_Master_Iptmode_0.Name = "grp_Master_Iptmode_0"
        Me.grp_Master_Iptmode_0.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.grp_Master_Iptmode_0.Size = New System.Drawing.Size(95, 18)
        Me.grp_Master_Iptmode_0.TabIndex = 12
        Me.grp_Master_Iptmode_0.Text = "1X A/B Phase"
        '
        'grp_Slave_Iptmode
        '
        Me.grp_Slave_Iptmode.BackColor = System.Drawing.SystemColors.Control
        Me.grp_Slave_Iptmode.Controls.Add(Me.grp_Slave_Iptmode_3)
        Me.grp_Slave_Iptmode.Controls.Add(Me.grp_Slave_Iptmode_2)
        Me.grp_Slave_Iptmode.Controls.Add(Me.grp_Slave_Iptmode_1)
        Me.grp_Slave_Iptmode.Controls.Add(Me.grp_Slave_Iptmode_0)
        Me.grp_Slave_Iptmode.Font = New System.Drawing.Font("Times New Roman", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.grp_Slave_Iptmode.ForeColor = System.Drawing.Color.Navy
        Me.grp_Slave_Iptmode.Location = New System.Drawing.Point(280, 325)
        Me.grp_Slave_Iptmode.Name = "grp_Slave_Iptmode"
        Me.grp_Slave_Iptmode.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.grp_Slave_Iptmode.Size = New System.Drawing.Size(312, 70)
        Me.grp_Slave_Iptmode.TabIndex = 174
        Me.grp_Slave_Iptmode.TabStop = False
        Me.grp_Slave_Iptmode.Text = "Slave Pulse Input "
        '
        'grp_Slave_Iptmode_3
        '
        Me.grp_Slave_Iptmode_3.BackColor = System.Drawing.SystemColors.Control
        Me.grp_Slave_Iptmode_3.Checked = True
        Me.grp_Slave_Iptmode_3.Cursor = System.Windows.Forms.Cursors.Default
        Me.grp_Slave_Iptmode_3.Font = New System.Drawing.Font("Times New Roman", 9.0!)
        Me.grp_Slave_Iptmode_3.ForeColor = System.Drawing.SystemColors.ControlText
        Me.grp_Slave_Iptmode_3.Location = New System.Drawing.Point(152, 40)
        Me.grp_Slave_Iptmode_3.Name = "grp_Slave_Iptmode_3"
        Me.grp_Slave_Iptmode_3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.grp_Slave_Iptmode_3.Size = New System.Drawing.Size(96, 18)
        Me.grp_Slave_Iptmode_3.TabIndex = 15
        Me.grp_Slave_Iptmode_3.TabStop = True
        Me.grp_Slave_Iptmode_3.Text = "CW / CCW"
        '
        'grp_Slave_Iptmode_2
        '
        Me.grp_Slave_Iptmode_2.BackColor = System.Drawing.SystemColors.Control
        Me.grp_Slave_Iptmode_2.Cursor = System.Windows.Forms.Cursors.Default
        Me.grp_Slave_Iptmode_2.Font = New System.Drawing.Font("Times New Roman", 9.0!)
        Me.grp_Slave_Iptmode_2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.grp_Slave_Iptmode_2.Location = New System.Drawing.Point(152, 24)
        Me.grp_Slave_Iptmode_2.Name = "grp_Slave_Iptmode_2"
        Me.grp_Slave_Iptmode_2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.grp_Slave_Iptmode_2.Size = New System.Drawing.Size(96, 18)
        Me.grp_Slave_Iptmode_2.TabIndex = 14
        Me.grp_Slave_Iptmode_2.Text = "4X A/B Phase"
        '
        'grp_Slave_Iptmode_1
        '
        Me.grp_Slave_Iptmode_1.BackColor = System.Drawing.SystemColors.Control
        Me.grp_Slave_Iptmode_1.Cursor = System.Windows.Forms.Cursors.Default
        Me.grp_Slave_Iptmode_1.Font = New System.Drawing.Font("Times New Roman", 9.0!)
        Me.grp_Slave_Iptmode_1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.grp_Slave_Iptmode_1.Location = New System.Drawing.Point(16, 40)
        Me.grp_Slave_Iptmode_1.Name = "grp_Slave_Iptmode_1"
        Me.grp_Slave_Iptmode_1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.grp_Slave_Iptmode_1.Size = New System.Drawing.Size(95, 18)
        Me.grp_Slave_Iptmode_1.TabIndex = 13
        Me.grp_Slave_Iptmode_1.Text = "2X A/B Phase"
        '
        'grp_Slave_Iptmode_0
        '
        Me.grp_Slave_Iptmode_0.BackColor = System.Drawing.SystemColors.Control
        Me.grp_Slave_Iptmode_0.Cursor = System.Windows.Forms.Cursors.Default
        Me.grp_Slave_Iptmode_0.Font = New System.Drawing.Font("Times New Roman", 9.0!)
        Me.grp_Slave_Iptmode_0.ForeColor = System.Drawing.SystemColors.ControlText
        Me.grp_Slave_Iptmode_0.Location = New System.Drawing.Point(16, 24)
        Me.grp_Slave_Iptmode_0.Name = "grp_Slave_Iptmode_0"
        Me.grp_Slave_Iptmode_0.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.grp_Slave_Iptmode_0.Size = New System.Drawing.Size(95, 18)
        Me.grp_Slave_Iptmode_0.TabIndex = 12
        Me.grp_Slave_Iptmode_0.Text = "1X A/B Phase"
        '
        'DB8152Config54
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 15)
        Me.ClientSize = New System.Drawing.Size(602, 464)
        Me.Controls.Add(Me.grp_Slave_Iptmode)
        Me.Controls.Add(Me.grp_Master_Iptmode)
        Me.Controls.Add(Me.grp_Slave_Optmode)
        Me.Controls.Add(Me.Btn_Set)
        Me.Controls.Add(Me.grp_ERC_logic)
        Me.Controls.Add(Me.grp_EZ_logic)
        Me.Controls.Add(Me.grp_INP_logic)
        Me.Controls.Add(Me.grp_ALM_logic)
        Me.Controls.Add(Me.grp_ORG_logic)
        Me.Controls.Add(Me.grp_ELL_logic)
        Me.Controls.Add(Me.Close_Renamed)
        Me.Controls.Add(Me.grp_EMG_logic)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Location = New System.Drawing.Point(3, 22)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "DB8152Config54"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "8154 DB8152 Configuration"
        Me.grp_EMG_logic.ResumeLayout(False)
        Me.grp_ELL_logic.ResumeLayout(False)
        Me.grp_ORG_logic.ResumeLayout(False)
        Me.grp_ALM_logic.ResumeLayout(False)
        Me.grp_INP_logic.ResumeLayout(False)
        Me.grp_EZ_logic.ResumeLayout(False)
        Me.grp_ERC_logic.ResumeLayout(False)
        Me.grp_Slave_Optmode.ResumeLayout(False)
        Me.grp_Master_Iptmode.ResumeLayout(False)
        Me.grp_Slave_Iptmode.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
#End Region
End Class
