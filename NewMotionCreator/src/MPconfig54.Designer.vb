Partial Class MPconfig54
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
	Public WithEvents Close_Renamed As System.Windows.Forms.Button
	Public WithEvents grp_Manual_Pulser_move_input_inverse As System.Windows.Forms.GroupBox
	Public WithEvents grp_Manual_Pulser_move_input_inverse_0 As System.Windows.Forms.RadioButton
	Public WithEvents grp_Manual_Pulser_move_input_inverse_1 As System.Windows.Forms.RadioButton
	Public WithEvents grp_Manual_Pulser_move_input_mode As System.Windows.Forms.GroupBox
	Public WithEvents grp_Manual_Pulser_move_input_mode_0 As System.Windows.Forms.RadioButton
	Public WithEvents grp_Manual_Pulser_move_input_mode_1 As System.Windows.Forms.RadioButton
	Public WithEvents grp_Manual_Pulser_move_input_mode_2 As System.Windows.Forms.RadioButton
	Public WithEvents grp_Manual_Pulser_move_input_mode_3 As System.Windows.Forms.RadioButton
	'NOTE: The following procedure is required by the Windows Form Designer
	'It can be modified using the Windows Form Designer.
	'Do not modify it using the code editor.
	<System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(components)
        Me.Close_Renamed = New System.Windows.Forms.Button
        Me.grp_Manual_Pulser_move_input_inverse = New System.Windows.Forms.GroupBox
        Me.grp_Manual_Pulser_move_input_inverse_0 = New System.Windows.Forms.RadioButton
        Me.grp_Manual_Pulser_move_input_inverse_1 = New System.Windows.Forms.RadioButton
        Me.grp_Manual_Pulser_move_input_mode = New System.Windows.Forms.GroupBox
        Me.grp_Manual_Pulser_move_input_mode_0 = New System.Windows.Forms.RadioButton
        Me.grp_Manual_Pulser_move_input_mode_1 = New System.Windows.Forms.RadioButton
        Me.grp_Manual_Pulser_move_input_mode_2 = New System.Windows.Forms.RadioButton
        Me.grp_Manual_Pulser_move_input_mode_3 = New System.Windows.Forms.RadioButton
        Me.grp_Manual_Pulser_move_input_inverse.SuspendLayout()
        Me.grp_Manual_Pulser_move_input_mode.SuspendLayout()
        Me.SuspendLayout()
        '
        'Close_Renamed
        '
        Me.Close_Renamed.BackColor = System.Drawing.SystemColors.Control
        Me.Close_Renamed.Cursor = System.Windows.Forms.Cursors.Default
        Me.Close_Renamed.Font = New System.Drawing.Font("Times New Roman", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Close_Renamed.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Close_Renamed.Location = New System.Drawing.Point(88, 129)
        Me.Close_Renamed.Name = "Close_Renamed"
        Me.Close_Renamed.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Close_Renamed.Size = New System.Drawing.Size(115, 39)
        Me.Close_Renamed.TabIndex = 11
        Me.Close_Renamed.Text = "Close"
        '
        'grp_Manual_Pulser_move_input_inverse
        '
        Me.grp_Manual_Pulser_move_input_inverse.BackColor = System.Drawing.SystemColors.Control
        Me.grp_Manual_Pulser_move_input_inverse.Controls.Add(Me.grp_Manual_Pulser_move_input_inverse_0)
        Me.grp_Manual_Pulser_move_input_inverse.Controls.Add(Me.grp_Manual_Pulser_move_input_inverse_1)
        Me.grp_Manual_Pulser_move_input_inverse.ForeColor = System.Drawing.SystemColors.ControlText
        Me.grp_Manual_Pulser_move_input_inverse.Location = New System.Drawing.Point(1, 71)
        Me.grp_Manual_Pulser_move_input_inverse.Name = "grp_Manual_Pulser_move_input_inverse"
        Me.grp_Manual_Pulser_move_input_inverse.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.grp_Manual_Pulser_move_input_inverse.Size = New System.Drawing.Size(286, 53)
        Me.grp_Manual_Pulser_move_input_inverse.TabIndex = 9
        Me.grp_Manual_Pulser_move_input_inverse.TabStop = False
        Me.grp_Manual_Pulser_move_input_inverse.Text = "Logic"
        '
        'grp_Manual_Pulser_move_input_inverse_0
        '
        Me.grp_Manual_Pulser_move_input_inverse_0.BackColor = System.Drawing.SystemColors.Control
        Me.grp_Manual_Pulser_move_input_inverse_0.Cursor = System.Windows.Forms.Cursors.Default
        Me.grp_Manual_Pulser_move_input_inverse_0.ForeColor = System.Drawing.SystemColors.ControlText
        Me.grp_Manual_Pulser_move_input_inverse_0.Location = New System.Drawing.Point(141, 24)
        Me.grp_Manual_Pulser_move_input_inverse_0.Name = "grp_Manual_Pulser_move_input_inverse_0"
        Me.grp_Manual_Pulser_move_input_inverse_0.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.grp_Manual_Pulser_move_input_inverse_0.Size = New System.Drawing.Size(142, 19)
        Me.grp_Manual_Pulser_move_input_inverse_0.TabIndex = 2
        Me.grp_Manual_Pulser_move_input_inverse_0.TabStop = True
        Me.grp_Manual_Pulser_move_input_inverse_0.Text = "Do Not Inverse Direction"
        '
        'grp_Manual_Pulser_move_input_inverse_1
        '
        Me.grp_Manual_Pulser_move_input_inverse_1.BackColor = System.Drawing.SystemColors.Control
        Me.grp_Manual_Pulser_move_input_inverse_1.Cursor = System.Windows.Forms.Cursors.Default
        Me.grp_Manual_Pulser_move_input_inverse_1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.grp_Manual_Pulser_move_input_inverse_1.Location = New System.Drawing.Point(6, 24)
        Me.grp_Manual_Pulser_move_input_inverse_1.Name = "grp_Manual_Pulser_move_input_inverse_1"
        Me.grp_Manual_Pulser_move_input_inverse_1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.grp_Manual_Pulser_move_input_inverse_1.Size = New System.Drawing.Size(127, 19)
        Me.grp_Manual_Pulser_move_input_inverse_1.TabIndex = 1
        Me.grp_Manual_Pulser_move_input_inverse_1.TabStop = True
        Me.grp_Manual_Pulser_move_input_inverse_1.Text = "Inverse the Direction"
        '
        'grp_Manual_Pulser_move_input_mode
        '
        Me.grp_Manual_Pulser_move_input_mode.BackColor = System.Drawing.SystemColors.Control
        Me.grp_Manual_Pulser_move_input_mode.Controls.Add(Me.grp_Manual_Pulser_move_input_mode_0)
        Me.grp_Manual_Pulser_move_input_mode.Controls.Add(Me.grp_Manual_Pulser_move_input_mode_1)
        Me.grp_Manual_Pulser_move_input_mode.Controls.Add(Me.grp_Manual_Pulser_move_input_mode_2)
        Me.grp_Manual_Pulser_move_input_mode.Controls.Add(Me.grp_Manual_Pulser_move_input_mode_3)
        Me.grp_Manual_Pulser_move_input_mode.ForeColor = System.Drawing.SystemColors.ControlText
        Me.grp_Manual_Pulser_move_input_mode.Location = New System.Drawing.Point(1, 2)
        Me.grp_Manual_Pulser_move_input_mode.Name = "grp_Manual_Pulser_move_input_mode"
        Me.grp_Manual_Pulser_move_input_mode.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.grp_Manual_Pulser_move_input_mode.Size = New System.Drawing.Size(286, 63)
        Me.grp_Manual_Pulser_move_input_mode.TabIndex = 10
        Me.grp_Manual_Pulser_move_input_mode.TabStop = False
        Me.grp_Manual_Pulser_move_input_mode.Text = "Mode"
        '
        'grp_Manual_Pulser_move_input_mode_0
        '
        Me.grp_Manual_Pulser_move_input_mode_0.BackColor = System.Drawing.SystemColors.Control
        Me.grp_Manual_Pulser_move_input_mode_0.Cursor = System.Windows.Forms.Cursors.Default
        Me.grp_Manual_Pulser_move_input_mode_0.ForeColor = System.Drawing.SystemColors.ControlText
        Me.grp_Manual_Pulser_move_input_mode_0.Location = New System.Drawing.Point(9, 21)
        Me.grp_Manual_Pulser_move_input_mode_0.Name = "grp_Manual_Pulser_move_input_mode_0"
        Me.grp_Manual_Pulser_move_input_mode_0.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.grp_Manual_Pulser_move_input_mode_0.Size = New System.Drawing.Size(121, 18)
        Me.grp_Manual_Pulser_move_input_mode_0.TabIndex = 7
        Me.grp_Manual_Pulser_move_input_mode_0.TabStop = True
        Me.grp_Manual_Pulser_move_input_mode_0.Text = "1X A/B Phase"
        '
        'grp_Manual_Pulser_move_input_mode_1
        '
        Me.grp_Manual_Pulser_move_input_mode_1.BackColor = System.Drawing.SystemColors.Control
        Me.grp_Manual_Pulser_move_input_mode_1.Cursor = System.Windows.Forms.Cursors.Default
        Me.grp_Manual_Pulser_move_input_mode_1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.grp_Manual_Pulser_move_input_mode_1.Location = New System.Drawing.Point(9, 42)
        Me.grp_Manual_Pulser_move_input_mode_1.Name = "grp_Manual_Pulser_move_input_mode_1"
        Me.grp_Manual_Pulser_move_input_mode_1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.grp_Manual_Pulser_move_input_mode_1.Size = New System.Drawing.Size(115, 18)
        Me.grp_Manual_Pulser_move_input_mode_1.TabIndex = 6
        Me.grp_Manual_Pulser_move_input_mode_1.TabStop = True
        Me.grp_Manual_Pulser_move_input_mode_1.Text = "2X A/B Phase"
        '
        'grp_Manual_Pulser_move_input_mode_2
        '
        Me.grp_Manual_Pulser_move_input_mode_2.BackColor = System.Drawing.SystemColors.Control
        Me.grp_Manual_Pulser_move_input_mode_2.Cursor = System.Windows.Forms.Cursors.Default
        Me.grp_Manual_Pulser_move_input_mode_2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.grp_Manual_Pulser_move_input_mode_2.Location = New System.Drawing.Point(141, 21)
        Me.grp_Manual_Pulser_move_input_mode_2.Name = "grp_Manual_Pulser_move_input_mode_2"
        Me.grp_Manual_Pulser_move_input_mode_2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.grp_Manual_Pulser_move_input_mode_2.Size = New System.Drawing.Size(133, 18)
        Me.grp_Manual_Pulser_move_input_mode_2.TabIndex = 5
        Me.grp_Manual_Pulser_move_input_mode_2.TabStop = True
        Me.grp_Manual_Pulser_move_input_mode_2.Text = "4X A/B Phase"
        '
        'grp_Manual_Pulser_move_input_mode_3
        '
        Me.grp_Manual_Pulser_move_input_mode_3.BackColor = System.Drawing.SystemColors.Control
        Me.grp_Manual_Pulser_move_input_mode_3.Cursor = System.Windows.Forms.Cursors.Default
        Me.grp_Manual_Pulser_move_input_mode_3.ForeColor = System.Drawing.SystemColors.ControlText
        Me.grp_Manual_Pulser_move_input_mode_3.Location = New System.Drawing.Point(141, 42)
        Me.grp_Manual_Pulser_move_input_mode_3.Name = "grp_Manual_Pulser_move_input_mode_3"
        Me.grp_Manual_Pulser_move_input_mode_3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.grp_Manual_Pulser_move_input_mode_3.Size = New System.Drawing.Size(130, 18)
        Me.grp_Manual_Pulser_move_input_mode_3.TabIndex = 4
        Me.grp_Manual_Pulser_move_input_mode_3.TabStop = True
        Me.grp_Manual_Pulser_move_input_mode_3.Text = "CW / CCW"
        '
        'MPconfig54
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 15)
        Me.ClientSize = New System.Drawing.Size(288, 170)
        Me.Controls.Add(Me.grp_Manual_Pulser_move_input_inverse)
        Me.Controls.Add(Me.grp_Manual_Pulser_move_input_mode)
        Me.Controls.Add(Me.Close_Renamed)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Location = New System.Drawing.Point(3, 22)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "MPconfig54"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "8154 Manual Pulser Configuration"
        Me.grp_Manual_Pulser_move_input_inverse.ResumeLayout(False)
        Me.grp_Manual_Pulser_move_input_mode.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
#End Region
End Class
