Option Strict Off
Option Explicit On

Partial Friend Class fouraxisoperate44
    Inherits System.Windows.Forms.Form
#Region "Windows Form Designer generated code "
	<System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponentPart4()
        Me.Label82.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label82.Size = New System.Drawing.Size(144, 20)
        Me.Label82.TabIndex = 25
        Me.Label82.Text = "Max  Velocity(pps) :"
        Me.Label83.BackColor = System.Drawing.SystemColors.Control
        Me.Label83.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label83.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label83.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label83.Location = New System.Drawing.Point(8, 48)
        Me.Label83.Name = "Label83"
        Me.Label83.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label83.Size = New System.Drawing.Size(120, 19)
        Me.Label83.TabIndex = 24
        Me.Label83.Text = "Start Velocity(pps) :"
        Me.Frame5.BackColor = System.Drawing.SystemColors.Control
        Me.Frame5.Controls.Add(Me.cmd_GO_DOWN_4)
        Me.Frame5.Controls.Add(Me.cmd_STOP_4)
        Me.Frame5.Controls.Add(Me.cmd_GO_UP_4)
        Me.Frame5.Font = New System.Drawing.Font("Arial", 9.75!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Frame5.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Frame5.Location = New System.Drawing.Point(216, 80)
        Me.Frame5.Name = "Frame5"
        Me.Frame5.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Frame5.Size = New System.Drawing.Size(200, 64)
        Me.Frame5.TabIndex = 92
        Me.Frame5.TabStop = False
        Me.Frame5.Text = "Axis 3"
        Me.cmd_GO_DOWN_4.BackColor = System.Drawing.SystemColors.Control
        Me.cmd_GO_DOWN_4.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmd_GO_DOWN_4.Font = New System.Drawing.Font("Arial", 12.0!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmd_GO_DOWN_4.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmd_GO_DOWN_4.Location = New System.Drawing.Point(128, 24)
        Me.cmd_GO_DOWN_4.Name = "cmd_GO_DOWN_4"
        Me.cmd_GO_DOWN_4.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmd_GO_DOWN_4.Size = New System.Drawing.Size(56, 32)
        Me.cmd_GO_DOWN_4.TabIndex = 77
        Me.cmd_GO_DOWN_4.Text = "-  >>"
        Me.cmd_STOP_4.BackColor = System.Drawing.SystemColors.Control
        Me.cmd_STOP_4.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmd_STOP_4.Font = New System.Drawing.Font("Arial", 9.75!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmd_STOP_4.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmd_STOP_4.Location = New System.Drawing.Point(72, 24)
        Me.cmd_STOP_4.Name = "cmd_STOP_4"
        Me.cmd_STOP_4.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmd_STOP_4.Size = New System.Drawing.Size(56, 32)
        Me.cmd_STOP_4.TabIndex = 76
        Me.cmd_STOP_4.Text = "STOP"
        Me.cmd_GO_UP_4.BackColor = System.Drawing.SystemColors.Control
        Me.cmd_GO_UP_4.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmd_GO_UP_4.Font = New System.Drawing.Font("Arial", 12.0!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmd_GO_UP_4.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmd_GO_UP_4.Location = New System.Drawing.Point(16, 24)
        Me.cmd_GO_UP_4.Name = "cmd_GO_UP_4"
        Me.cmd_GO_UP_4.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmd_GO_UP_4.Size = New System.Drawing.Size(56, 32)
        Me.cmd_GO_UP_4.TabIndex = 75
        Me.cmd_GO_UP_4.Text = "<<  +"
        Me.Frame4.BackColor = System.Drawing.SystemColors.Control
        Me.Frame4.Controls.Add(Me.cmd_GO_DOWN_3)
        Me.Frame4.Controls.Add(Me.cmd_STOP_3)
        Me.Frame4.Controls.Add(Me.cmd_GO_UP_3)
        Me.Frame4.Font = New System.Drawing.Font("Arial", 10.5!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Frame4.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Frame4.Location = New System.Drawing.Point(8, 80)
        Me.Frame4.Name = "Frame4"
        Me.Frame4.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Frame4.Size = New System.Drawing.Size(200, 64)
        Me.Frame4.TabIndex = 91
        Me.Frame4.TabStop = False
        Me.Frame4.Text = "Axis 2"
        Me.cmd_GO_DOWN_3.BackColor = System.Drawing.SystemColors.Control
        Me.cmd_GO_DOWN_3.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmd_GO_DOWN_3.Font = New System.Drawing.Font("Arial", 12.0!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmd_GO_DOWN_3.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmd_GO_DOWN_3.Location = New System.Drawing.Point(128, 24)
        Me.cmd_GO_DOWN_3.Name = "cmd_GO_DOWN_3"
        Me.cmd_GO_DOWN_3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmd_GO_DOWN_3.Size = New System.Drawing.Size(56, 32)
        Me.cmd_GO_DOWN_3.TabIndex = 77
        Me.cmd_GO_DOWN_3.Text = "-  >>"
        Me.cmd_STOP_3.BackColor = System.Drawing.SystemColors.Control
        Me.cmd_STOP_3.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmd_STOP_3.Font = New System.Drawing.Font("Arial", 9.75!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmd_STOP_3.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmd_STOP_3.Location = New System.Drawing.Point(72, 24)
        Me.cmd_STOP_3.Name = "cmd_STOP_3"
        Me.cmd_STOP_3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmd_STOP_3.Size = New System.Drawing.Size(56, 32)
        Me.cmd_STOP_3.TabIndex = 76
        Me.cmd_STOP_3.Text = "STOP"
        Me.cmd_GO_UP_3.BackColor = System.Drawing.SystemColors.Control
        Me.cmd_GO_UP_3.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmd_GO_UP_3.Font = New System.Drawing.Font("Arial", 12.0!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmd_GO_UP_3.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmd_GO_UP_3.Location = New System.Drawing.Point(16, 24)
        Me.cmd_GO_UP_3.Name = "cmd_GO_UP_3"
        Me.cmd_GO_UP_3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmd_GO_UP_3.Size = New System.Drawing.Size(56, 32)
        Me.cmd_GO_UP_3.TabIndex = 75
        Me.cmd_GO_UP_3.Text = "<<  +"
        Me.Frame9.BackColor = System.Drawing.SystemColors.Control
        Me.Frame9.Controls.Add(Me.cmd_GO_DOWN_1)
        Me.Frame9.Controls.Add(Me.cmd_STOP_1)
        Me.Frame9.Controls.Add(Me.cmd_GO_UP_1)
        Me.Frame9.Font = New System.Drawing.Font("Arial", 9.75!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Frame9.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Frame9.Location = New System.Drawing.Point(8, 16)
        Me.Frame9.Name = "Frame9"
        Me.Frame9.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Frame9.Size = New System.Drawing.Size(200, 64)
        Me.Frame9.TabIndex = 74
        Me.Frame9.TabStop = False
        Me.Frame9.Text = "Axis 0"
        Me.cmd_GO_DOWN_1.BackColor = System.Drawing.SystemColors.Control
        Me.cmd_GO_DOWN_1.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmd_GO_DOWN_1.Font = New System.Drawing.Font("Arial", 12.0!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmd_GO_DOWN_1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmd_GO_DOWN_1.Location = New System.Drawing.Point(128, 24)
        Me.cmd_GO_DOWN_1.Name = "cmd_GO_DOWN_1"
        Me.cmd_GO_DOWN_1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmd_GO_DOWN_1.Size = New System.Drawing.Size(56, 32)
        Me.cmd_GO_DOWN_1.TabIndex = 77
        Me.cmd_GO_DOWN_1.Text = "-  >>"
        Me.cmd_STOP_1.BackColor = System.Drawing.SystemColors.Control
        Me.cmd_STOP_1.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmd_STOP_1.Font = New System.Drawing.Font("Arial", 9.75!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmd_STOP_1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmd_STOP_1.Location = New System.Drawing.Point(72, 24)
        Me.cmd_STOP_1.Name = "cmd_STOP_1"
        Me.cmd_STOP_1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmd_STOP_1.Size = New System.Drawing.Size(56, 32)
        Me.cmd_STOP_1.TabIndex = 76
        Me.cmd_STOP_1.Text = "STOP"
        Me.cmd_GO_UP_1.BackColor = System.Drawing.SystemColors.Control
        Me.cmd_GO_UP_1.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmd_GO_UP_1.Font = New System.Drawing.Font("Arial", 12.0!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmd_GO_UP_1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmd_GO_UP_1.Location = New System.Drawing.Point(16, 24)
        Me.cmd_GO_UP_1.Name = "cmd_GO_UP_1"
        Me.cmd_GO_UP_1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmd_GO_UP_1.Size = New System.Drawing.Size(56, 32)
        Me.cmd_GO_UP_1.TabIndex = 75
        Me.cmd_GO_UP_1.Text = "<<  +"
        Me.Frame2.BackColor = System.Drawing.SystemColors.Control
        Me.Frame2.Controls.Add(Me.cmd_GO_UP_2)
        Me.Frame2.Controls.Add(Me.cmd_STOP_2)
        Me.Frame2.Controls.Add(Me.cmd_GO_DOWN_2)
        Me.Frame2.Font = New System.Drawing.Font("Arial", 10.5!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Frame2.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Frame2.Location = New System.Drawing.Point(216, 16)
        Me.Frame2.Name = "Frame2"
        Me.Frame2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Frame2.Size = New System.Drawing.Size(200, 64)
        Me.Frame2.TabIndex = 65
        Me.Frame2.TabStop = False
        Me.Frame2.Text = "Axis 1"
        Me.cmd_GO_UP_2.BackColor = System.Drawing.SystemColors.Control
        Me.cmd_GO_UP_2.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmd_GO_UP_2.Font = New System.Drawing.Font("Arial", 12.0!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmd_GO_UP_2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmd_GO_UP_2.Location = New System.Drawing.Point(16, 24)
        Me.cmd_GO_UP_2.Name = "cmd_GO_UP_2"
        Me.cmd_GO_UP_2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmd_GO_UP_2.Size = New System.Drawing.Size(56, 32)
        Me.cmd_GO_UP_2.TabIndex = 68
        Me.cmd_GO_UP_2.Text = "<<  +"
        Me.cmd_STOP_2.BackColor = System.Drawing.SystemColors.Control
        Me.cmd_STOP_2.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmd_STOP_2.Font = New System.Drawing.Font("Arial", 9.75!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmd_STOP_2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmd_STOP_2.Location = New System.Drawing.Point(72, 24)
        Me.cmd_STOP_2.Name = "cmd_STOP_2"
        Me.cmd_STOP_2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmd_STOP_2.Size = New System.Drawing.Size(56, 32)
        Me.cmd_STOP_2.TabIndex = 67
        Me.cmd_STOP_2.Text = "STOP"
        Me.cmd_GO_DOWN_2.BackColor = System.Drawing.SystemColors.Control
        Me.cmd_GO_DOWN_2.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmd_GO_DOWN_2.Font = New System.Drawing.Font("Arial", 12.0!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmd_GO_DOWN_2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmd_GO_DOWN_2.Location = New System.Drawing.Point(128, 24)
        Me.cmd_GO_DOWN_2.Name = "cmd_GO_DOWN_2"
        Me.cmd_GO_DOWN_2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmd_GO_DOWN_2.Size = New System.Drawing.Size(56, 32)
        Me.cmd_GO_DOWN_2.TabIndex = 66
        Me.cmd_GO_DOWN_2.Text = "-  >>"
        Me.Close_Renamed.BackColor = System.Drawing.SystemColors.Control
        Me.Close_Renamed.Cursor = System.Windows.Forms.Cursors.Default
        Me.Close_Renamed.Font = New System.Drawing.Font("Times New Roman", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Close_Renamed.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Close_Renamed.Location = New System.Drawing.Point(56, 32)
        Me.Close_Renamed.Name = "Close_Renamed"
        Me.Close_Renamed.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Close_Renamed.Size = New System.Drawing.Size(96, 44)
        Me.Close_Renamed.TabIndex = 102
        Me.Close_Renamed.Text = "Close"
        Me.Close_Renamed.Visible = False
        Me.Frame3.BackColor = System.Drawing.SystemColors.Control
        Me.Frame3.Controls.Add(Me.Frame5)
        Me.Frame3.Controls.Add(Me.Frame4)
        Me.Frame3.Controls.Add(Me.Frame9)
        Me.Frame3.Controls.Add(Me.Frame2)
        Me.Frame3.Controls.Add(Me.Close_Renamed)
        Me.Frame3.Font = New System.Drawing.Font("Arial", 12.0!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Frame3.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Frame3.Location = New System.Drawing.Point(232, 472)
        Me.Frame3.Name = "Frame3"
        Me.Frame3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Frame3.Size = New System.Drawing.Size(424, 152)
        Me.Frame3.TabIndex = 60
        Me.Frame3.TabStop = False
        Me.Frame3.Text = "Operate"
        Me.GroupBox3.Controls.Add(Me.Reset_RemainingPulse3)
        Me.GroupBox3.Controls.Add(Me.Reset_RemainingPulse2)
        Me.GroupBox3.Controls.Add(Me.Reset_RemainingPulse1)
        Me.GroupBox3.Controls.Add(Me.Reset_RemainingPulse0)
        Me.GroupBox3.Controls.Add(Me.RemainingPulse3)
        Me.GroupBox3.Controls.Add(Me.RemainingPulse2)
        Me.GroupBox3.Controls.Add(Me.RemainingPulse1)
        Me.GroupBox3.Controls.Add(Me.RemainingPulse0)
        Me.GroupBox3.Controls.Add(Me.Label67)
        Me.GroupBox3.Controls.Add(Me.Label66)
        Me.GroupBox3.Controls.Add(Me.Label65)
        Me.GroupBox3.Controls.Add(Me.Label64)
        Me.GroupBox3.Font = New System.Drawing.Font("Arial", 12.0!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox3.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.GroupBox3.Location = New System.Drawing.Point(8, 472)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Size = New System.Drawing.Size(216, 152)
        Me.GroupBox3.TabIndex = 113
        Me.GroupBox3.TabStop = False
        Me.GroupBox3.Text = "Remaining Pulse"
        Me.Reset_RemainingPulse3.BackColor = System.Drawing.SystemColors.Control
        Me.Reset_RemainingPulse3.Cursor = System.Windows.Forms.Cursors.Default
        Me.Reset_RemainingPulse3.Font = New System.Drawing.Font("Arial", 9.75!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Reset_RemainingPulse3.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Reset_RemainingPulse3.Location = New System.Drawing.Point(152, 120)
        Me.Reset_RemainingPulse3.Name = "Reset_RemainingPulse3"
        Me.Reset_RemainingPulse3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Reset_RemainingPulse3.Size = New System.Drawing.Size(56, 24)
        Me.Reset_RemainingPulse3.TabIndex = 159
        Me.Reset_RemainingPulse3.Text = "Reset"
        Me.Reset_RemainingPulse2.BackColor = System.Drawing.SystemColors.Control
        Me.Reset_RemainingPulse2.Cursor = System.Windows.Forms.Cursors.Default
        Me.Reset_RemainingPulse2.Font = New System.Drawing.Font("Arial", 9.75!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Reset_RemainingPulse2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Reset_RemainingPulse2.Location = New System.Drawing.Point(152, 88)
        Me.Reset_RemainingPulse2.Name = "Reset_RemainingPulse2"
        Me.Reset_RemainingPulse2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Reset_RemainingPulse2.Size = New System.Drawing.Size(56, 24)
        Me.Reset_RemainingPulse2.TabIndex = 158
        Me.Reset_RemainingPulse2.Text = "Reset"
        Me.Reset_RemainingPulse1.BackColor = System.Drawing.SystemColors.Control
        Me.Reset_RemainingPulse1.Cursor = System.Windows.Forms.Cursors.Default
        Me.Reset_RemainingPulse1.Font = New System.Drawing.Font("Arial", 9.75!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Reset_RemainingPulse1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Reset_RemainingPulse1.Location = New System.Drawing.Point(152, 56)
        Me.Reset_RemainingPulse1.Name = "Reset_RemainingPulse1"
        Me.Reset_RemainingPulse1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Reset_RemainingPulse1.Size = New System.Drawing.Size(56, 24)
        Me.Reset_RemainingPulse1.TabIndex = 157
        Me.Reset_RemainingPulse1.Text = "Reset"
        Me.Reset_RemainingPulse0.BackColor = System.Drawing.SystemColors.Control
        Me.Reset_RemainingPulse0.Cursor = System.Windows.Forms.Cursors.Default
        Me.Reset_RemainingPulse0.Font = New System.Drawing.Font("Arial", 9.75!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Reset_RemainingPulse0.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Reset_RemainingPulse0.Location = New System.Drawing.Point(152, 24)
        Me.Reset_RemainingPulse0.Name = "Reset_RemainingPulse0"
        Me.Reset_RemainingPulse0.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Reset_RemainingPulse0.Size = New System.Drawing.Size(56, 24)
        Me.Reset_RemainingPulse0.TabIndex = 156
        Me.Reset_RemainingPulse0.Text = "Reset"
        Me.RemainingPulse3.Font = New System.Drawing.Font("Arial", 9.0!)
        Me.RemainingPulse3.Location = New System.Drawing.Point(56, 120)
        Me.RemainingPulse3.Name = "RemainingPulse3"
        Me.RemainingPulse3.Size = New System.Drawing.Size(88, 21)
        Me.RemainingPulse3.TabIndex = 155
        Me.RemainingPulse3.Text = "0"
        Me.RemainingPulse2.Font = New System.Drawing.Font("Arial", 9.0!)
        Me.RemainingPulse2.Location = New System.Drawing.Point(56, 88)
        Me.RemainingPulse2.Name = "RemainingPulse2"
        Me.RemainingPulse2.Size = New System.Drawing.Size(88, 21)
        Me.RemainingPulse2.TabIndex = 154
        Me.RemainingPulse2.Text = "0"
        Me.RemainingPulse1.Font = New System.Drawing.Font("Arial", 9.0!)
        Me.RemainingPulse1.Location = New System.Drawing.Point(56, 56)
        Me.RemainingPulse1.Name = "RemainingPulse1"
        Me.RemainingPulse1.Size = New System.Drawing.Size(88, 21)
        Me.RemainingPulse1.TabIndex = 153
        Me.RemainingPulse1.Text = "0"
        Me.RemainingPulse0.Font = New System.Drawing.Font("Arial", 9.0!)
        Me.RemainingPulse0.Location = New System.Drawing.Point(56, 24)
        Me.RemainingPulse0.Name = "RemainingPulse0"
        Me.RemainingPulse0.Size = New System.Drawing.Size(88, 21)
        Me.RemainingPulse0.TabIndex = 152
        Me.RemainingPulse0.Text = "0"
        Me.Label67.BackColor = System.Drawing.SystemColors.Control
        Me.Label67.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label67.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label67.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label67.Location = New System.Drawing.Point(8, 124)
        Me.Label67.Name = "Label67"
        Me.Label67.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label67.Size = New System.Drawing.Size(48, 16)
        Me.Label67.TabIndex = 151
        Me.Label67.Text = "Axis 3:"
        Me.Label66.BackColor = System.Drawing.SystemColors.Control
        Me.Label66.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label66.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label66.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label66.Location = New System.Drawing.Point(8, 92)
        Me.Label66.Name = "Label66"
        Me.Label66.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label66.Size = New System.Drawing.Size(48, 16)
        Me.Label66.TabIndex = 150
        Me.Label66.Text = "Axis 2:"
        Me.Label65.BackColor = System.Drawing.SystemColors.Control
        Me.Label65.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label65.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label65.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label65.Location = New System.Drawing.Point(8, 60)
        Me.Label65.Name = "Label65"
        Me.Label65.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label65.Size = New System.Drawing.Size(48, 16)
        Me.Label65.TabIndex = 149
        Me.Label65.Text = "Axis 1:"
        Me.Label64.BackColor = System.Drawing.SystemColors.Control
        Me.Label64.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label64.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label64.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label64.Location = New System.Drawing.Point(8, 28)
        Me.Label64.Name = "Label64"
        Me.Label64.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label64.Size = New System.Drawing.Size(48, 16)
        Me.Label64.TabIndex = 148
        Me.Label64.Text = "Axis 0:"
        Me.AutoScaleBaseSize = New System.Drawing.Size(6, 14)
        Me.AutoScroll = True
        Me.BackColor = System.Drawing.SystemColors.Control
        Me.ClientSize = New System.Drawing.Size(754, 626)
        Me.ControlBox = False
        Me.Controls.Add(Me.GroupBox3)
        Me.Controls.Add(Me.Frame12)
        Me.Controls.Add(Me.Frame8)
        Me.Controls.Add(Me.Frame10)
        Me.Controls.Add(Me.Save_Config)
        Me.Controls.Add(Me.Frame6)
        Me.Controls.Add(Me.cbo_Operation_Mode)
        Me.Controls.Add(Me.Frame3)
        Me.Cursor = System.Windows.Forms.Cursors.Default
        Me.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedToolWindow
        Me.Location = New System.Drawing.Point(260, 0)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "fouraxisoperate44"
        Me.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.StartPosition = System.Windows.Forms.FormStartPosition.Manual
        Me.Text = "8144 Four-Axis Operation"
        Me.Frame6.ResumeLayout(False)
        Me.GroupBox4.ResumeLayout(False)
        CType(Me.DBoolean11, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DBoolean5, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox1.ResumeLayout(False)
        Me.Frame10.ResumeLayout(False)
        CType(Me.DBoolean13, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DBoolean9, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox9.ResumeLayout(False)
        Me._Frame5_2.ResumeLayout(False)
        Me.Frame8.ResumeLayout(False)
        CType(Me.DBoolean12, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DBoolean8, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox2.ResumeLayout(False)
        Me._Frame5_1.ResumeLayout(False)
        Me.Frame12.ResumeLayout(False)
        CType(Me.DBoolean14, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DBoolean10, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox17.ResumeLayout(False)
        Me._Frame5_3.ResumeLayout(False)
        Me.Frame5.ResumeLayout(False)
        Me.Frame4.ResumeLayout(False)
        Me.Frame9.ResumeLayout(False)
        Me.Frame2.ResumeLayout(False)
        Me.Frame3.ResumeLayout(False)
        Me.GroupBox3.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
#End Region 
End Class
