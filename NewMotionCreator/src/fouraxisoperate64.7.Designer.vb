Partial Class fouraxisoperate64
#Region "Windows 표준 양식 디자이너"
    Inherits System.Windows.Forms.Form


    '참고: 다음 프로시저는 Windows 양식 디자이너에 필요합니다.

    '주의: 다음 프로시저는 Windows 양식 디자이너에 필요합니다.
    '  수정하려면 Windows 양식 디자이너를 사용합니다. 
    '  코드 편집기를 사용하여 수정하지 마십시오.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart6()
        '
        'Start_Velocity_4
        '
        Me.Start_Velocity_4.Location = New System.Drawing.Point(112, 16)
        Me.Start_Velocity_4.MaxLength = 0
        Me.Start_Velocity_4.Name = "Start_Velocity_4"
        Me.Start_Velocity_4.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Start_Velocity_4.Size = New System.Drawing.Size(64, 16)
        Me.Start_Velocity_4.TabIndex = 6
        Me.Start_Velocity_4.Text = "100"
        Me.Start_Velocity_4.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        '_Frame5_3
        '
        Me._Frame5_3.BackColor = System.Drawing.SystemColors.Control
        Me._Frame5_3.Controls.Add(Me.Repeat_Mode_ON_4)
        Me._Frame5_3.Controls.Add(Me.Repeat_Mode_OFF_4)
        Me._Frame5_3.Font = New System.Drawing.Font("Arial", 7.5!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._Frame5_3.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me._Frame5_3.Location = New System.Drawing.Point(8, 112)
        Me._Frame5_3.Name = "_Frame5_3"
        Me._Frame5_3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Frame5_3.Size = New System.Drawing.Size(96, 40)
        Me._Frame5_3.TabIndex = 1
        Me._Frame5_3.TabStop = False
        Me._Frame5_3.Text = "Repeat Mode"
        '
        'Repeat_Mode_ON_4
        '
        Me.Repeat_Mode_ON_4.BackColor = System.Drawing.SystemColors.Control
        Me.Repeat_Mode_ON_4.Checked = True
        Me.Repeat_Mode_ON_4.Cursor = System.Windows.Forms.Cursors.Default
        Me.Repeat_Mode_ON_4.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Repeat_Mode_ON_4.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Repeat_Mode_ON_4.Location = New System.Drawing.Point(48, 16)
        Me.Repeat_Mode_ON_4.Name = "Repeat_Mode_ON_4"
        Me.Repeat_Mode_ON_4.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Repeat_Mode_ON_4.Size = New System.Drawing.Size(48, 16)
        Me.Repeat_Mode_ON_4.TabIndex = 3
        Me.Repeat_Mode_ON_4.TabStop = True
        Me.Repeat_Mode_ON_4.Text = "ON"
        '
        'Repeat_Mode_OFF_4
        '
        Me.Repeat_Mode_OFF_4.BackColor = System.Drawing.SystemColors.Control
        Me.Repeat_Mode_OFF_4.Cursor = System.Windows.Forms.Cursors.Default
        Me.Repeat_Mode_OFF_4.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Repeat_Mode_OFF_4.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Repeat_Mode_OFF_4.Location = New System.Drawing.Point(8, 16)
        Me.Repeat_Mode_OFF_4.Name = "Repeat_Mode_OFF_4"
        Me.Repeat_Mode_OFF_4.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Repeat_Mode_OFF_4.Size = New System.Drawing.Size(40, 16)
        Me.Repeat_Mode_OFF_4.TabIndex = 2
        Me.Repeat_Mode_OFF_4.TabStop = True
        Me.Repeat_Mode_OFF_4.Text = "Off"
        '
        'Label80
        '
        Me.Label80.BackColor = System.Drawing.SystemColors.Control
        Me.Label80.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label80.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label80.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label80.Location = New System.Drawing.Point(264, 16)
        Me.Label80.Name = "Label80"
        Me.Label80.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label80.Size = New System.Drawing.Size(64, 20)
        Me.Label80.TabIndex = 27
        Me.Label80.Text = "Tdec(s)"
        '
        'Label81
        '
        Me.Label81.BackColor = System.Drawing.SystemColors.Control
        Me.Label81.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label81.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label81.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label81.Location = New System.Drawing.Point(176, 16)
        Me.Label81.Name = "Label81"
        Me.Label81.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label81.Size = New System.Drawing.Size(48, 19)
        Me.Label81.TabIndex = 26
        Me.Label81.Text = "Tacc(s)"
        '
        'Label82
        '
        Me.Label82.BackColor = System.Drawing.SystemColors.Control
        Me.Label82.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label82.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label82.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label82.Location = New System.Drawing.Point(8, 32)
        Me.Label82.Name = "Label82"
        Me.Label82.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label82.Size = New System.Drawing.Size(144, 20)
        Me.Label82.TabIndex = 25
        Me.Label82.Text = "Max  Velocity(pps) :"
        '
        'Label83
        '
        Me.Label83.BackColor = System.Drawing.SystemColors.Control
        Me.Label83.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label83.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label83.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label83.Location = New System.Drawing.Point(8, 16)
        Me.Label83.Name = "Label83"
        Me.Label83.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label83.Size = New System.Drawing.Size(120, 19)
        Me.Label83.TabIndex = 24
        Me.Label83.Text = "Start Velocity(pps) :"
        '
        'Button3
        '
        Me.Button3.BackColor = System.Drawing.SystemColors.Control
        Me.Button3.Cursor = System.Windows.Forms.Cursors.Default
        Me.Button3.Font = New System.Drawing.Font("Times New Roman", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button3.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Button3.Location = New System.Drawing.Point(648, 480)
        Me.Button3.Name = "Button3"
        Me.Button3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Button3.Size = New System.Drawing.Size(96, 24)
        Me.Button3.TabIndex = 110
        Me.Button3.Text = "Axis2 Reset"
        '
        'Button4
        '
        Me.Button4.BackColor = System.Drawing.SystemColors.Control
        Me.Button4.Cursor = System.Windows.Forms.Cursors.Default
        Me.Button4.Font = New System.Drawing.Font("Times New Roman", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button4.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Button4.Location = New System.Drawing.Point(648, 520)
        Me.Button4.Name = "Button4"
        Me.Button4.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Button4.Size = New System.Drawing.Size(96, 24)
        Me.Button4.TabIndex = 111
        Me.Button4.Text = "Axis3 Reset"
        '
        'fouraxisoperate64
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(6, 14)
        Me.AutoScroll = True
        Me.BackColor = System.Drawing.SystemColors.Control
        Me.ClientSize = New System.Drawing.Size(754, 626)
        Me.ControlBox = False
        Me.Controls.Add(Me.Button4)
        Me.Controls.Add(Me.Button3)
        Me.Controls.Add(Me.Frame12)
        Me.Controls.Add(Me.Frame8)
        Me.Controls.Add(Me.Frame10)
        Me.Controls.Add(Me.Button2)
        Me.Controls.Add(Me.Button1)
        Me.Controls.Add(Me.btnClearPlots)
        Me.Controls.Add(Me.Save_Config)
        Me.Controls.Add(Me.Frame3)
        Me.Controls.Add(Me.Frame6)
        Me.Controls.Add(Me.cbo_Operation_Mode)
        Me.Cursor = System.Windows.Forms.Cursors.Default
        Me.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedToolWindow
        Me.Location = New System.Drawing.Point(260, 0)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "fouraxisoperate64"
        Me.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.StartPosition = System.Windows.Forms.FormStartPosition.Manual
        Me.Text = "8164 Four-Axis Operation"
        Me.Frame3.ResumeLayout(False)
        Me.Frame5.ResumeLayout(False)
        Me.Frame4.ResumeLayout(False)
        CType(Me.DChart1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Frame9.ResumeLayout(False)
        Me.Frame2.ResumeLayout(False)
        Me.Frame6.ResumeLayout(False)
        CType(Me.DBoolean5, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox5.ResumeLayout(False)
        Me.GroupBox1.ResumeLayout(False)
        Me.Frame11.ResumeLayout(False)
        Me._Frame5_0.ResumeLayout(False)
        Me.Frame10.ResumeLayout(False)
        CType(Me.DBoolean9, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox8.ResumeLayout(False)
        Me.GroupBox9.ResumeLayout(False)
        Me.GroupBox10.ResumeLayout(False)
        Me._Frame5_2.ResumeLayout(False)
        Me.Frame8.ResumeLayout(False)
        CType(Me.DBoolean8, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox6.ResumeLayout(False)
        Me.GroupBox2.ResumeLayout(False)
        Me.Frame1.ResumeLayout(False)
        Me._Frame5_1.ResumeLayout(False)
        Me.Frame12.ResumeLayout(False)
        CType(Me.DBoolean10, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox16.ResumeLayout(False)
        Me.GroupBox17.ResumeLayout(False)
        Me.GroupBox18.ResumeLayout(False)
        Me._Frame5_3.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

#End Region

End Class
