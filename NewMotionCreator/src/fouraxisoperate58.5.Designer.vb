Partial Class fouraxisoperate58
    Inherits System.Windows.Forms.Form
#Region "Windows Form Designer generated code "
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponentPart6()
        '
        'GroupBox16
        '
        Me.GroupBox16.Location = New System.Drawing.Point(8, 48)
        Me.GroupBox16.Name = "GroupBox16"
        Me.GroupBox16.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.GroupBox16.Size = New System.Drawing.Size(352, 64)
        Me.GroupBox16.TabIndex = 10
        Me.GroupBox16.TabStop = False
        Me.GroupBox16.Text = "Mode"
        '
        'S_Deceleration_4
        '
        Me.S_Deceleration_4.AcceptsReturn = True
        Me.S_Deceleration_4.AutoSize = False
        Me.S_Deceleration_4.BackColor = System.Drawing.SystemColors.Window
        Me.S_Deceleration_4.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.S_Deceleration_4.Font = New System.Drawing.Font("Arial", 9.0!)
        Me.S_Deceleration_4.ForeColor = System.Drawing.SystemColors.WindowText
        Me.S_Deceleration_4.Location = New System.Drawing.Point(296, 40)
        Me.S_Deceleration_4.MaxLength = 0
        Me.S_Deceleration_4.Name = "S_Deceleration_4"
        Me.S_Deceleration_4.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.S_Deceleration_4.Size = New System.Drawing.Size(48, 16)
        Me.S_Deceleration_4.TabIndex = 99
        Me.S_Deceleration_4.Text = "0.1"
        Me.S_Deceleration_4.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label92
        '
        Me.Label92.BackColor = System.Drawing.SystemColors.Control
        Me.Label92.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label92.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, CType(3, System.Drawing.GraphicsUnit), CType(0, Byte))
        Me.Label92.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label92.Location = New System.Drawing.Point(240, 40)
        Me.Label92.Name = "Label92"
        Me.Label92.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label92.Size = New System.Drawing.Size(80, 20)
        Me.Label92.TabIndex = 100
        Me.Label92.Text = "Sdec(pps)"
        '
        'S_Acceleration_4
        '
        Me.S_Acceleration_4.AcceptsReturn = True
        Me.S_Acceleration_4.AutoSize = False
        Me.S_Acceleration_4.BackColor = System.Drawing.SystemColors.Window
        Me.S_Acceleration_4.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.S_Acceleration_4.Font = New System.Drawing.Font("Arial", 9.0!)
        Me.S_Acceleration_4.ForeColor = System.Drawing.SystemColors.WindowText
        Me.S_Acceleration_4.Location = New System.Drawing.Point(296, 16)
        Me.S_Acceleration_4.MaxLength = 0
        Me.S_Acceleration_4.Name = "S_Acceleration_4"
        Me.S_Acceleration_4.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.S_Acceleration_4.Size = New System.Drawing.Size(48, 16)
        Me.S_Acceleration_4.TabIndex = 97
        Me.S_Acceleration_4.Text = "0.1"
        Me.S_Acceleration_4.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label93
        '
        Me.Label93.BackColor = System.Drawing.SystemColors.Control
        Me.Label93.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label93.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, CType(3, System.Drawing.GraphicsUnit), CType(0, Byte))
        Me.Label93.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label93.Location = New System.Drawing.Point(240, 16)
        Me.Label93.Name = "Label93"
        Me.Label93.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label93.Size = New System.Drawing.Size(72, 19)
        Me.Label93.TabIndex = 98
        Me.Label93.Text = "Sacc(pps)"
        '
        'Position4_1
        '
        Me.Position4_1.AcceptsReturn = True
        Me.Position4_1.AutoSize = False
        Me.Position4_1.BackColor = System.Drawing.SystemColors.Window
        Me.Position4_1.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.Position4_1.Font = New System.Drawing.Font("Arial", 9.0!)
        Me.Position4_1.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Position4_1.Location = New System.Drawing.Point(56, 40)
        Me.Position4_1.MaxLength = 0
        Me.Position4_1.Name = "Position4_1"
        Me.Position4_1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Position4_1.Size = New System.Drawing.Size(64, 16)
        Me.Position4_1.TabIndex = 96
        Me.Position4_1.Text = "0"
        Me.Position4_1.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Position4_2
        '
        Me.Position4_2.AcceptsReturn = True
        Me.Position4_2.AutoSize = False
        Me.Position4_2.BackColor = System.Drawing.SystemColors.Window
        Me.Position4_2.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.Position4_2.Font = New System.Drawing.Font("Arial", 9.0!)
        Me.Position4_2.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Position4_2.Location = New System.Drawing.Point(176, 40)
        Me.Position4_2.MaxLength = 0
        Me.Position4_2.Name = "Position4_2"
        Me.Position4_2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Position4_2.Size = New System.Drawing.Size(64, 16)
        Me.Position4_2.TabIndex = 93
        Me.Position4_2.Text = "0"
        Me.Position4_2.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label94
        '
        Me.Label94.BackColor = System.Drawing.SystemColors.Control
        Me.Label94.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label94.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, CType(3, System.Drawing.GraphicsUnit), CType(0, Byte))
        Me.Label94.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label94.Location = New System.Drawing.Point(2, 40)
        Me.Label94.Name = "Label94"
        Me.Label94.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label94.Size = New System.Drawing.Size(64, 20)
        Me.Label94.TabIndex = 95
        Me.Label94.Text = "Position1"
        '
        'Label95
        '
        Me.Label95.BackColor = System.Drawing.SystemColors.Control
        Me.Label95.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label95.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, CType(3, System.Drawing.GraphicsUnit), CType(0, Byte))
        Me.Label95.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label95.Location = New System.Drawing.Point(120, 40)
        Me.Label95.Name = "Label95"
        Me.Label95.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label95.Size = New System.Drawing.Size(64, 20)
        Me.Label95.TabIndex = 94
        Me.Label95.Text = "Position2"
        '
        'cbo_Operation_Mode_4
        '
        Me.cbo_Operation_Mode_4.BackColor = System.Drawing.SystemColors.Window
        Me.cbo_Operation_Mode_4.Cursor = System.Windows.Forms.Cursors.Default
        Me.cbo_Operation_Mode_4.Font = New System.Drawing.Font("Arial", 7.5!, System.Drawing.FontStyle.Bold, CType(3, System.Drawing.GraphicsUnit), CType(0, Byte))
        Me.cbo_Operation_Mode_4.ForeColor = System.Drawing.SystemColors.WindowText
        Me.cbo_Operation_Mode_4.Items.AddRange(New Object() {"Absolute", "Relative"})
        Me.cbo_Operation_Mode_4.Location = New System.Drawing.Point(16, 16)
        Me.cbo_Operation_Mode_4.Name = "cbo_Operation_Mode_4"
        Me.cbo_Operation_Mode_4.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cbo_Operation_Mode_4.Size = New System.Drawing.Size(104, 20)
        Me.cbo_Operation_Mode_4.TabIndex = 12
        '
        'Distance4
        '
        Me.Distance4.AcceptsReturn = True
        Me.Distance4.AutoSize = False
        Me.Distance4.BackColor = System.Drawing.SystemColors.Window
        Me.Distance4.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.Distance4.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, CType(3, System.Drawing.GraphicsUnit), CType(0, Byte))
        Me.Distance4.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Distance4.Location = New System.Drawing.Point(176, 16)
        Me.Distance4.MaxLength = 0
        Me.Distance4.Name = "Distance4"
        Me.Distance4.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Distance4.Size = New System.Drawing.Size(64, 16)
        Me.Distance4.TabIndex = 11
        Me.Distance4.Text = "100000"
        Me.Distance4.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label96
        '
        Me.Label96.BackColor = System.Drawing.SystemColors.Control
        Me.Label96.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label96.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, CType(3, System.Drawing.GraphicsUnit), CType(0, Byte))
        Me.Label96.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label96.Location = New System.Drawing.Point(120, 16)
        Me.Label96.Name = "Label96"
        Me.Label96.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label96.Size = New System.Drawing.Size(65, 19)
        Me.Label96.TabIndex = 13
        Me.Label96.Text = "Distance"
        '
        'T_Deceleration_4
        '
        Me.T_Deceleration_4.AcceptsReturn = True
        Me.T_Deceleration_4.AutoSize = False
        Me.T_Deceleration_4.BackColor = System.Drawing.SystemColors.Window
        Me.T_Deceleration_4.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.T_Deceleration_4.Font = New System.Drawing.Font("Arial", 9.0!)
        Me.T_Deceleration_4.ForeColor = System.Drawing.SystemColors.WindowText
        Me.T_Deceleration_4.Location = New System.Drawing.Point(312, 16)
        Me.T_Deceleration_4.MaxLength = 0
        Me.T_Deceleration_4.Name = "T_Deceleration_4"
        Me.T_Deceleration_4.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.T_Deceleration_4.Size = New System.Drawing.Size(48, 16)
        Me.T_Deceleration_4.TabIndex = 9
        Me.T_Deceleration_4.Text = "0.1"
        Me.T_Deceleration_4.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'T_Acceleration_4
        '
        Me.T_Acceleration_4.AcceptsReturn = True
        Me.T_Acceleration_4.AutoSize = False
        Me.T_Acceleration_4.BackColor = System.Drawing.SystemColors.Window
        Me.T_Acceleration_4.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.T_Acceleration_4.Font = New System.Drawing.Font("Arial", 9.0!)
        Me.T_Acceleration_4.ForeColor = System.Drawing.SystemColors.WindowText
        Me.T_Acceleration_4.Location = New System.Drawing.Point(216, 16)
        Me.T_Acceleration_4.MaxLength = 0
        Me.T_Acceleration_4.Name = "T_Acceleration_4"
        Me.T_Acceleration_4.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.T_Acceleration_4.Size = New System.Drawing.Size(48, 16)
        Me.T_Acceleration_4.TabIndex = 8
        Me.T_Acceleration_4.Text = "0.1"
        Me.T_Acceleration_4.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Maximum_Velocity_4
        '
        Me.Maximum_Velocity_4.AcceptsReturn = True
        Me.Maximum_Velocity_4.AutoSize = False
        Me.Maximum_Velocity_4.BackColor = System.Drawing.SystemColors.Window
        Me.Maximum_Velocity_4.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.Maximum_Velocity_4.Font = New System.Drawing.Font("Arial", 9.0!)
        Me.Maximum_Velocity_4.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Maximum_Velocity_4.Location = New System.Drawing.Point(108, 32)
        Me.Maximum_Velocity_4.MaxLength = 0
        Me.Maximum_Velocity_4.Name = "Maximum_Velocity_4"
        Me.Maximum_Velocity_4.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Maximum_Velocity_4.Size = New System.Drawing.Size(60, 16)
        Me.Maximum_Velocity_4.TabIndex = 7
        Me.Maximum_Velocity_4.Text = "1000000"
        Me.Maximum_Velocity_4.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Start_Velocity_4
        '
        Me.Start_Velocity_4.AcceptsReturn = True
        Me.Start_Velocity_4.AutoSize = False
        Me.Start_Velocity_4.BackColor = System.Drawing.SystemColors.Window
        Me.Start_Velocity_4.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.Start_Velocity_4.Font = New System.Drawing.Font("Arial", 9.0!)
        Me.Start_Velocity_4.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Start_Velocity_4.Location = New System.Drawing.Point(108, 16)
        Me.Start_Velocity_4.MaxLength = 0
        Me.Start_Velocity_4.Name = "Start_Velocity_4"
        Me.Start_Velocity_4.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Start_Velocity_4.Size = New System.Drawing.Size(60, 16)
        Me.Start_Velocity_4.TabIndex = 6
        Me.Start_Velocity_4.Text = "100"
        Me.Start_Velocity_4.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label97
        '
        Me.Label97.BackColor = System.Drawing.SystemColors.Control
        Me.Label97.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label97.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, CType(3, System.Drawing.GraphicsUnit), CType(0, Byte))
        Me.Label97.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label97.Location = New System.Drawing.Point(264, 16)
        Me.Label97.Name = "Label97"
        Me.Label97.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label97.Size = New System.Drawing.Size(48, 20)
        Me.Label97.TabIndex = 27
        Me.Label97.Text = "Tdec(s)"
        '
        'Label98
        '
        Me.Label98.BackColor = System.Drawing.SystemColors.Control
        Me.Label98.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label98.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, CType(3, System.Drawing.GraphicsUnit), CType(0, Byte))
        Me.Label98.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label98.Location = New System.Drawing.Point(168, 16)
        Me.Label98.Name = "Label98"
        Me.Label98.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label98.Size = New System.Drawing.Size(48, 19)
        Me.Label98.TabIndex = 26
        Me.Label98.Text = "Tacc(s)"
        '
        'Label99
        '
        Me.Label99.BackColor = System.Drawing.SystemColors.Control
        Me.Label99.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label99.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, CType(3, System.Drawing.GraphicsUnit), CType(0, Byte))
        Me.Label99.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label99.Location = New System.Drawing.Point(8, 32)
        Me.Label99.Name = "Label99"
        Me.Label99.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label99.Size = New System.Drawing.Size(152, 20)
        Me.Label99.TabIndex = 25
        Me.Label99.Text = "Max  Velocity(pps)"
        '
        'Label100
        '
        Me.Label100.BackColor = System.Drawing.SystemColors.Control
        Me.Label100.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label100.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, CType(3, System.Drawing.GraphicsUnit), CType(0, Byte))
        Me.Label100.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label100.Location = New System.Drawing.Point(8, 16)
        Me.Label100.Name = "Label100"
        Me.Label100.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label100.Size = New System.Drawing.Size(112, 19)
        Me.Label100.TabIndex = 24
        Me.Label100.Text = "Start Velocity(pps)"
        '
        'Button3
        '
        Me.Button3.BackColor = System.Drawing.SystemColors.Control
        Me.Button3.Cursor = System.Windows.Forms.Cursors.Default
        Me.Button3.Font = New System.Drawing.Font("Times New Roman", 12.0!, System.Drawing.FontStyle.Bold, CType(3, System.Drawing.GraphicsUnit), CType(0, Byte))
        Me.Button3.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Button3.Location = New System.Drawing.Point(648, 480)
        Me.Button3.Name = "Button3"
        Me.Button3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Button3.Size = New System.Drawing.Size(104, 24)
        Me.Button3.TabIndex = 111
        Me.Button3.Text = "Axis2 Reset"
        '
        'Button4
        '
        Me.Button4.BackColor = System.Drawing.SystemColors.Control
        Me.Button4.Cursor = System.Windows.Forms.Cursors.Default
        Me.Button4.Font = New System.Drawing.Font("Times New Roman", 12.0!, System.Drawing.FontStyle.Bold, CType(3, System.Drawing.GraphicsUnit), CType(0, Byte))
        Me.Button4.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Button4.Location = New System.Drawing.Point(648, 512)
        Me.Button4.Name = "Button4"
        Me.Button4.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Button4.Size = New System.Drawing.Size(104, 24)
        Me.Button4.TabIndex = 112
        Me.Button4.Text = "Axis3 Reset"
        '
        'fouraxisoperate58
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(6, 14)
        Me.AutoScroll = True
        Me.BackColor = System.Drawing.SystemColors.Control
        Me.ClientSize = New System.Drawing.Size(754, 626)
        Me.ControlBox = False
        Me.Controls.Add(Me.Button4)
        Me.Controls.Add(Me.Button3)
        Me.Controls.Add(Me.Frame3)
        Me.Controls.Add(Me.Frame12)
        Me.Controls.Add(Me.Frame10)
        Me.Controls.Add(Me.Button1)
        Me.Controls.Add(Me.Button2)
        Me.Controls.Add(Me.btnClearPlots)
        Me.Controls.Add(Me.Close_Renamed)
        Me.Controls.Add(Me.Save_Config)
        Me.Controls.Add(Me.Frame8)
        Me.Controls.Add(Me.Frame6)
        Me.Controls.Add(Me.DBoolean2)
        Me.Controls.Add(Me.DBoolean3)
        Me.Cursor = System.Windows.Forms.Cursors.Default
        Me.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, CType(3, System.Drawing.GraphicsUnit), CType(0, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedToolWindow
        Me.Location = New System.Drawing.Point(260, 0)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "fouraxisoperate58"
        Me.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.StartPosition = System.Windows.Forms.FormStartPosition.Manual
        Me.Text = "8158 Four-Axis Operation"
        Me.Frame3.ResumeLayout(False)
        CType(Me.DChart1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Frame5.ResumeLayout(False)
        Me.Frame4.ResumeLayout(False)
        Me.Frame9.ResumeLayout(False)
        Me.Frame2.ResumeLayout(False)
        Me.Frame8.ResumeLayout(False)
        Me.Frame1.ResumeLayout(False)
        CType(Me.DBoolean8, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox6.ResumeLayout(False)
        Me.GroupBox2.ResumeLayout(False)
        Me._Frame5_1.ResumeLayout(False)
        Me.Frame6.ResumeLayout(False)
        CType(Me.DBoolean5, System.ComponentModel.ISupportInitialize).EndInit()
        Me._Frame5_0.ResumeLayout(False)
        Me.GroupBox5.ResumeLayout(False)
        Me.GroupBox1.ResumeLayout(False)
        Me.Frame11.ResumeLayout(False)
        Me.Frame10.ResumeLayout(False)
        CType(Me.DBoolean9, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox8.ResumeLayout(False)
        Me.GroupBox9.ResumeLayout(False)
        Me.GroupBox10.ResumeLayout(False)
        Me.GroupBox11.ResumeLayout(False)
        Me.Frame12.ResumeLayout(False)
        CType(Me.DBoolean10, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox13.ResumeLayout(False)
        Me.GroupBox14.ResumeLayout(False)
        Me.GroupBox15.ResumeLayout(False)
        Me.GroupBox16.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
#End Region 
End Class
