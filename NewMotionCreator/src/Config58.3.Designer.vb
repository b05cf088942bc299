Partial Class Config58
    Inherits System.Windows.Forms.Form

    Private WithEvents GroupBox4 As System.Windows.Forms.GroupBox
    Private WithEvents grp_gpio_logic_1 As System.Windows.Forms.RadioButton
    Private WithEvents grp_gpio_logic_0 As System.Windows.Forms.RadioButton
    Private WithEvents grp_pin23_Select As System.Windows.Forms.GroupBox
    Private WithEvents Set_gpio_input_5 As System.Windows.Forms.RadioButton
    Friend WithEvents INT_Config As System.Windows.Forms.TabPage
    Friend WithEvents grp_chk_int_factor As System.Windows.Forms.GroupBox
    Friend WithEvents grp_chk_int_factor_0 As System.Windows.Forms.CheckBox
    Friend WithEvents grp_chk_int_factor_1 As System.Windows.Forms.CheckBox
    Friend WithEvents grp_chk_int_factor_2 As System.Windows.Forms.CheckBox
    Friend WithEvents grp_chk_int_factor_3 As System.Windows.Forms.CheckBox
    Friend WithEvents grp_chk_int_factor_4 As System.Windows.Forms.CheckBox
    Friend WithEvents grp_chk_int_factor_5 As System.Windows.Forms.CheckBox
    Friend WithEvents grp_chk_int_factor_6 As System.Windows.Forms.CheckBox
    Friend WithEvents grp_chk_int_factor_7 As System.Windows.Forms.CheckBox
    Friend WithEvents grp_chk_int_factor_8 As System.Windows.Forms.CheckBox
    Friend WithEvents grp_chk_int_factor_9 As System.Windows.Forms.CheckBox
    Friend WithEvents grp_chk_int_factor_10 As System.Windows.Forms.CheckBox
    Friend WithEvents grp_chk_int_factor_11 As System.Windows.Forms.CheckBox
    Friend WithEvents grp_chk_int_factor_12 As System.Windows.Forms.CheckBox

    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponentPart3()
        Me.grp_sd_enable_0.TabIndex = 40
        Me.grp_sd_enable_0.TabStop = True
        Me.grp_sd_enable_0.Text = "Disable SD"
        Me.grp_sd_latch.BackColor = System.Drawing.SystemColors.Control
        Me.grp_sd_latch.Controls.Add(Me.grp_sd_latch_1)
        Me.grp_sd_latch.Controls.Add(Me.grp_sd_latch_0)
        Me.grp_sd_latch.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.grp_sd_latch.ForeColor = System.Drawing.SystemColors.ControlText
        Me.grp_sd_latch.Location = New System.Drawing.Point(152, 112)
        Me.grp_sd_latch.Name = "grp_sd_latch"
        Me.grp_sd_latch.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.grp_sd_latch.Size = New System.Drawing.Size(120, 80)
        Me.grp_sd_latch.TabIndex = 42
        Me.grp_sd_latch.TabStop = False
        Me.grp_sd_latch.Text = "SD Latch"
        Me.grp_sd_latch_1.BackColor = System.Drawing.SystemColors.Control
        Me.grp_sd_latch_1.Cursor = System.Windows.Forms.Cursors.Default
        Me.grp_sd_latch_1.Font = New System.Drawing.Font("Times New Roman", 9.0!)
        Me.grp_sd_latch_1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.grp_sd_latch_1.Location = New System.Drawing.Point(16, 42)
        Me.grp_sd_latch_1.Name = "grp_sd_latch_1"
        Me.grp_sd_latch_1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.grp_sd_latch_1.Size = New System.Drawing.Size(88, 21)
        Me.grp_sd_latch_1.TabIndex = 44
        Me.grp_sd_latch_1.TabStop = True
        Me.grp_sd_latch_1.Text = "Active High"
        Me.grp_sd_latch_0.BackColor = System.Drawing.SystemColors.Control
        Me.grp_sd_latch_0.Cursor = System.Windows.Forms.Cursors.Default
        Me.grp_sd_latch_0.Font = New System.Drawing.Font("Times New Roman", 9.0!)
        Me.grp_sd_latch_0.ForeColor = System.Drawing.SystemColors.ControlText
        Me.grp_sd_latch_0.Location = New System.Drawing.Point(16, 17)
        Me.grp_sd_latch_0.Name = "grp_sd_latch_0"
        Me.grp_sd_latch_0.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.grp_sd_latch_0.Size = New System.Drawing.Size(88, 22)
        Me.grp_sd_latch_0.TabIndex = 43
        Me.grp_sd_latch_0.TabStop = True
        Me.grp_sd_latch_0.Text = "Active Low"
        Me.grp_sd_logic.BackColor = System.Drawing.SystemColors.Control
        Me.grp_sd_logic.Controls.Add(Me.grp_sd_logic_1)
        Me.grp_sd_logic.Controls.Add(Me.grp_sd_logic_0)
        Me.grp_sd_logic.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.grp_sd_logic.ForeColor = System.Drawing.SystemColors.ControlText
        Me.grp_sd_logic.Location = New System.Drawing.Point(152, 24)
        Me.grp_sd_logic.Name = "grp_sd_logic"
        Me.grp_sd_logic.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.grp_sd_logic.Size = New System.Drawing.Size(120, 75)
        Me.grp_sd_logic.TabIndex = 36
        Me.grp_sd_logic.TabStop = False
        Me.grp_sd_logic.Text = "Logic"
        Me.grp_sd_logic_1.BackColor = System.Drawing.SystemColors.Control
        Me.grp_sd_logic_1.Cursor = System.Windows.Forms.Cursors.Default
        Me.grp_sd_logic_1.Font = New System.Drawing.Font("Times New Roman", 9.0!)
        Me.grp_sd_logic_1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.grp_sd_logic_1.Location = New System.Drawing.Point(16, 48)
        Me.grp_sd_logic_1.Name = "grp_sd_logic_1"
        Me.grp_sd_logic_1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.grp_sd_logic_1.Size = New System.Drawing.Size(88, 19)
        Me.grp_sd_logic_1.TabIndex = 38
        Me.grp_sd_logic_1.TabStop = True
        Me.grp_sd_logic_1.Text = "Active High"
        Me.grp_sd_logic_0.BackColor = System.Drawing.SystemColors.Control
        Me.grp_sd_logic_0.Cursor = System.Windows.Forms.Cursors.Default
        Me.grp_sd_logic_0.Font = New System.Drawing.Font("Times New Roman", 9.0!)
        Me.grp_sd_logic_0.ForeColor = System.Drawing.SystemColors.ControlText
        Me.grp_sd_logic_0.Location = New System.Drawing.Point(16, 21)
        Me.grp_sd_logic_0.Name = "grp_sd_logic_0"
        Me.grp_sd_logic_0.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.grp_sd_logic_0.Size = New System.Drawing.Size(88, 18)
        Me.grp_sd_logic_0.TabIndex = 37
        Me.grp_sd_logic_0.TabStop = True
        Me.grp_sd_logic_0.Text = "Active Low"
        Me.grp_sd_mode.BackColor = System.Drawing.SystemColors.Control
        Me.grp_sd_mode.Controls.Add(Me.grp_sd_mode_1)
        Me.grp_sd_mode.Controls.Add(Me.grp_sd_mode_0)
        Me.grp_sd_mode.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.grp_sd_mode.ForeColor = System.Drawing.SystemColors.ControlText
        Me.grp_sd_mode.Location = New System.Drawing.Point(16, 112)
        Me.grp_sd_mode.Name = "grp_sd_mode"
        Me.grp_sd_mode.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.grp_sd_mode.Size = New System.Drawing.Size(128, 82)
        Me.grp_sd_mode.TabIndex = 33
        Me.grp_sd_mode.TabStop = False
        Me.grp_sd_mode.Text = "Response Mode"
        Me.grp_sd_mode_1.BackColor = System.Drawing.SystemColors.Control
        Me.grp_sd_mode_1.Cursor = System.Windows.Forms.Cursors.Default
        Me.grp_sd_mode_1.Font = New System.Drawing.Font("Times New Roman", 9.0!)
        Me.grp_sd_mode_1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.grp_sd_mode_1.Location = New System.Drawing.Point(16, 42)
        Me.grp_sd_mode_1.Name = "grp_sd_mode_1"
        Me.grp_sd_mode_1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.grp_sd_mode_1.Size = New System.Drawing.Size(103, 35)
        Me.grp_sd_mode_1.TabIndex = 35
        Me.grp_sd_mode_1.TabStop = True
        Me.grp_sd_mode_1.Text = "Slow Down Then Stop"
        Me.grp_sd_mode_0.BackColor = System.Drawing.SystemColors.Control
        Me.grp_sd_mode_0.Cursor = System.Windows.Forms.Cursors.Default
        Me.grp_sd_mode_0.Font = New System.Drawing.Font("Times New Roman", 9.0!)
        Me.grp_sd_mode_0.ForeColor = System.Drawing.SystemColors.ControlText
        Me.grp_sd_mode_0.Location = New System.Drawing.Point(16, 21)
        Me.grp_sd_mode_0.Name = "grp_sd_mode_0"
        Me.grp_sd_mode_0.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.grp_sd_mode_0.Size = New System.Drawing.Size(100, 18)
        Me.grp_sd_mode_0.TabIndex = 34
        Me.grp_sd_mode_0.TabStop = True
        Me.grp_sd_mode_0.Text = "Slow Down Only"
        Me.GroupBox7.BackColor = System.Drawing.SystemColors.Control
        Me.GroupBox7.Controls.Add(Me.GroupBox4)
        Me.GroupBox7.Controls.Add(Me.grp_pin23_Select)
        Me.GroupBox7.Font = New System.Drawing.Font("Times New Roman", 14.25!, System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic)
        Me.GroupBox7.ForeColor = System.Drawing.SystemColors.Highlight
        Me.GroupBox7.Location = New System.Drawing.Point(360, 16)
        Me.GroupBox7.Name = "GroupBox7"
        Me.GroupBox7.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.GroupBox7.Size = New System.Drawing.Size(200, 240)
        Me.GroupBox7.TabIndex = 82
        Me.GroupBox7.TabStop = False
        Me.GroupBox7.Text = "Select_Input"
        Me.GroupBox4.BackColor = System.Drawing.SystemColors.Control
        Me.GroupBox4.Controls.Add(Me.grp_gpio_logic_1)
        Me.GroupBox4.Controls.Add(Me.grp_gpio_logic_0)
        Me.GroupBox4.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold)
        Me.GroupBox4.ForeColor = System.Drawing.SystemColors.ControlText
        Me.GroupBox4.Location = New System.Drawing.Point(16, 152)
        Me.GroupBox4.Name = "GroupBox4"
        Me.GroupBox4.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.GroupBox4.Size = New System.Drawing.Size(167, 80)
        Me.GroupBox4.TabIndex = 9
        Me.GroupBox4.TabStop = False
        Me.GroupBox4.Text = "Logic"
        Me.grp_gpio_logic_1.BackColor = System.Drawing.SystemColors.Control
        Me.grp_gpio_logic_1.Cursor = System.Windows.Forms.Cursors.Default
        Me.grp_gpio_logic_1.Font = New System.Drawing.Font("Times New Roman", 9.0!)
        Me.grp_gpio_logic_1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.grp_gpio_logic_1.Location = New System.Drawing.Point(13, 48)
        Me.grp_gpio_logic_1.Name = "grp_gpio_logic_1"
        Me.grp_gpio_logic_1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.grp_gpio_logic_1.Size = New System.Drawing.Size(91, 18)
        Me.grp_gpio_logic_1.TabIndex = 19
        Me.grp_gpio_logic_1.TabStop = True
        Me.grp_gpio_logic_1.Text = "Active High"
        Me.grp_gpio_logic_0.BackColor = System.Drawing.SystemColors.Control
        Me.grp_gpio_logic_0.Cursor = System.Windows.Forms.Cursors.Default
        Me.grp_gpio_logic_0.Font = New System.Drawing.Font("Times New Roman", 9.0!)
        Me.grp_gpio_logic_0.ForeColor = System.Drawing.SystemColors.ControlText
        Me.grp_gpio_logic_0.Location = New System.Drawing.Point(13, 24)
        Me.grp_gpio_logic_0.Name = "grp_gpio_logic_0"
        Me.grp_gpio_logic_0.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.grp_gpio_logic_0.Size = New System.Drawing.Size(83, 18)
        Me.grp_gpio_logic_0.TabIndex = 16
        Me.grp_gpio_logic_0.TabStop = True
        Me.grp_gpio_logic_0.Text = "Active Low"
        Me.grp_pin23_Select.BackColor = System.Drawing.SystemColors.Control
        Me.grp_pin23_Select.Controls.Add(Me.Set_gpio_input_5)
        Me.grp_pin23_Select.Controls.Add(Me.Set_gpio_input_4)
        Me.grp_pin23_Select.Controls.Add(Me.Set_gpio_input_3)
        Me.grp_pin23_Select.Controls.Add(Me.Set_gpio_input_2)
        Me.grp_pin23_Select.Controls.Add(Me.Set_gpio_input_1)
        Me.grp_pin23_Select.Controls.Add(Me.Set_gpio_input_0)
        Me.grp_pin23_Select.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold)
        Me.grp_pin23_Select.ForeColor = System.Drawing.SystemColors.ControlText
        Me.grp_pin23_Select.Location = New System.Drawing.Point(16, 32)
        Me.grp_pin23_Select.Name = "grp_pin23_Select"
        Me.grp_pin23_Select.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.grp_pin23_Select.Size = New System.Drawing.Size(167, 112)
        Me.grp_pin23_Select.TabIndex = 8
        Me.grp_pin23_Select.TabStop = False
        Me.grp_pin23_Select.Text = "Set_gpio_input"
        Me.Set_gpio_input_5.BackColor = System.Drawing.SystemColors.Control
        Me.Set_gpio_input_5.Cursor = System.Windows.Forms.Cursors.Default
        Me.Set_gpio_input_5.Font = New System.Drawing.Font("Times New Roman", 9.0!)
        Me.Set_gpio_input_5.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Set_gpio_input_5.Location = New System.Drawing.Point(88, 80)
        Me.Set_gpio_input_5.Name = "Set_gpio_input_5"
        Me.Set_gpio_input_5.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Set_gpio_input_5.Size = New System.Drawing.Size(64, 18)
        Me.Set_gpio_input_5.TabIndex = 21
        Me.Set_gpio_input_5.TabStop = True
        Me.Set_gpio_input_5.Text = "5 EMG"
        Me.Set_gpio_input_4.BackColor = System.Drawing.SystemColors.Control
        Me.Set_gpio_input_4.Cursor = System.Windows.Forms.Cursors.Default
        Me.Set_gpio_input_4.Font = New System.Drawing.Font("Times New Roman", 9.0!)
        Me.Set_gpio_input_4.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Set_gpio_input_4.Location = New System.Drawing.Point(88, 56)
        Me.Set_gpio_input_4.Name = "Set_gpio_input_4"
        Me.Set_gpio_input_4.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Set_gpio_input_4.Size = New System.Drawing.Size(56, 18)
        Me.Set_gpio_input_4.TabIndex = 20
        Me.Set_gpio_input_4.TabStop = True
        Me.Set_gpio_input_4.Text = "4 CLR"
        Me.Set_gpio_input_3.BackColor = System.Drawing.SystemColors.Control
        Me.Set_gpio_input_3.Cursor = System.Windows.Forms.Cursors.Default
        Me.Set_gpio_input_3.Font = New System.Drawing.Font("Times New Roman", 9.0!)
        Me.Set_gpio_input_3.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Set_gpio_input_3.Location = New System.Drawing.Point(88, 32)
        Me.Set_gpio_input_3.Name = "Set_gpio_input_3"
        Me.Set_gpio_input_3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Set_gpio_input_3.Size = New System.Drawing.Size(56, 18)
        Me.Set_gpio_input_3.TabIndex = 19
        Me.Set_gpio_input_3.TabStop = True
        Me.Set_gpio_input_3.Text = "3 PCS"
        Me.Set_gpio_input_2.BackColor = System.Drawing.SystemColors.Control
        Me.Set_gpio_input_2.Cursor = System.Windows.Forms.Cursors.Default
        Me.Set_gpio_input_2.Font = New System.Drawing.Font("Times New Roman", 9.0!)
        Me.Set_gpio_input_2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Set_gpio_input_2.Location = New System.Drawing.Point(13, 80)
        Me.Set_gpio_input_2.Name = "Set_gpio_input_2"
        Me.Set_gpio_input_2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Set_gpio_input_2.Size = New System.Drawing.Size(56, 18)
        Me.Set_gpio_input_2.TabIndex = 18
        Me.Set_gpio_input_2.TabStop = True
        Me.Set_gpio_input_2.Text = "2 SD"
        Me.Set_gpio_input_1.BackColor = System.Drawing.SystemColors.Control
        Me.Set_gpio_input_1.Cursor = System.Windows.Forms.Cursors.Default
        Me.Set_gpio_input_1.Font = New System.Drawing.Font("Times New Roman", 9.0!)
        Me.Set_gpio_input_1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Set_gpio_input_1.Location = New System.Drawing.Point(13, 56)
        Me.Set_gpio_input_1.Name = "Set_gpio_input_1"
        Me.Set_gpio_input_1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Set_gpio_input_1.Size = New System.Drawing.Size(67, 18)
        Me.Set_gpio_input_1.TabIndex = 17
        Me.Set_gpio_input_1.TabStop = True
        Me.Set_gpio_input_1.Text = "1 LTC"
        Me.Set_gpio_input_0.BackColor = System.Drawing.SystemColors.Control
        Me.Set_gpio_input_0.Cursor = System.Windows.Forms.Cursors.Default
        Me.Set_gpio_input_0.Font = New System.Drawing.Font("Times New Roman", 9.0!)
        Me.Set_gpio_input_0.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Set_gpio_input_0.Location = New System.Drawing.Point(13, 32)
        Me.Set_gpio_input_0.Name = "Set_gpio_input_0"
        Me.Set_gpio_input_0.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Set_gpio_input_0.Size = New System.Drawing.Size(67, 18)
        Me.Set_gpio_input_0.TabIndex = 16
        Me.Set_gpio_input_0.TabStop = True
        Me.Set_gpio_input_0.Text = "0 DI"
        Me.INT_Config.Controls.Add(Me.grp_chk_int_factor)
        Me.INT_Config.Controls.Add(Me.Frame14)
        Me.INT_Config.Controls.Add(Me.grp_PLS_outmode)
        Me.INT_Config.Location = New System.Drawing.Point(4, 25)
        Me.INT_Config.Name = "INT_Config"
        Me.INT_Config.Size = New System.Drawing.Size(584, 515)
        Me.INT_Config.TabIndex = 1
        Me.INT_Config.Tag = "INT_Config"
        Me.INT_Config.Text = "Pulse & INT_Config"
        Me.grp_chk_int_factor.BackColor = System.Drawing.SystemColors.Control
        Me.grp_chk_int_factor.Controls.Add(Me.grp_chk_int_factor_0)
        Me.grp_chk_int_factor.Controls.Add(Me.grp_chk_int_factor_1)
        Me.grp_chk_int_factor.Controls.Add(Me.grp_chk_int_factor_2)
        Me.grp_chk_int_factor.Controls.Add(Me.grp_chk_int_factor_3)
        Me.grp_chk_int_factor.Controls.Add(Me.grp_chk_int_factor_4)
        Me.grp_chk_int_factor.Controls.Add(Me.grp_chk_int_factor_5)
        Me.grp_chk_int_factor.Controls.Add(Me.grp_chk_int_factor_6)
        Me.grp_chk_int_factor.Controls.Add(Me.grp_chk_int_factor_7)
        Me.grp_chk_int_factor.Controls.Add(Me.grp_chk_int_factor_8)
        Me.grp_chk_int_factor.Controls.Add(Me.grp_chk_int_factor_9)
        Me.grp_chk_int_factor.Controls.Add(Me.grp_chk_int_factor_10)
        Me.grp_chk_int_factor.Controls.Add(Me.grp_chk_int_factor_11)
        Me.grp_chk_int_factor.Controls.Add(Me.grp_chk_int_factor_12)
        Me.grp_chk_int_factor.Controls.Add(Me._Label3_0)
        Me.grp_chk_int_factor.Controls.Add(Me._Label3_1)
        Me.grp_chk_int_factor.Controls.Add(Me._Label3_2)
        Me.grp_chk_int_factor.Controls.Add(Me._Label3_3)
        Me.grp_chk_int_factor.Controls.Add(Me._Label3_4)
        Me.grp_chk_int_factor.Controls.Add(Me._Label3_5)
        Me.grp_chk_int_factor.Controls.Add(Me._Label3_6)
        Me.grp_chk_int_factor.Controls.Add(Me._Label3_7)
        Me.grp_chk_int_factor.Controls.Add(Me._Label3_8)
        Me.grp_chk_int_factor.Controls.Add(Me._Label3_9)
        Me.grp_chk_int_factor.Controls.Add(Me._Label3_10)
        Me.grp_chk_int_factor.Controls.Add(Me._Label3_11)
        Me.grp_chk_int_factor.Controls.Add(Me._Label3_12)
        Me.grp_chk_int_factor.Font = New System.Drawing.Font("Times New Roman", 14.25!, System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.grp_chk_int_factor.ForeColor = System.Drawing.SystemColors.Highlight
        Me.grp_chk_int_factor.Location = New System.Drawing.Point(336, 8)
        Me.grp_chk_int_factor.Name = "grp_chk_int_factor"
        Me.grp_chk_int_factor.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.grp_chk_int_factor.Size = New System.Drawing.Size(224, 384)
        Me.grp_chk_int_factor.TabIndex = 22
        Me.grp_chk_int_factor.TabStop = False
        Me.grp_chk_int_factor.Text = "INT Factor"
        Me.grp_chk_int_factor_0.BackColor = System.Drawing.SystemColors.Control
        Me.grp_chk_int_factor_0.Cursor = System.Windows.Forms.Cursors.Default
        Me.grp_chk_int_factor_0.Font = New System.Drawing.Font("Times New Roman", 9.0!)
        Me.grp_chk_int_factor_0.ForeColor = System.Drawing.SystemColors.ControlText
        Me.grp_chk_int_factor_0.Location = New System.Drawing.Point(56, 32)
        Me.grp_chk_int_factor_0.Name = "grp_chk_int_factor_0"
        Me.grp_chk_int_factor_0.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.grp_chk_int_factor_0.Size = New System.Drawing.Size(139, 24)
        Me.grp_chk_int_factor_0.TabIndex = 32
        Me.grp_chk_int_factor_0.Text = "Normal Stop"
        Me.grp_chk_int_factor_1.BackColor = System.Drawing.SystemColors.Control
        Me.grp_chk_int_factor_1.Cursor = System.Windows.Forms.Cursors.Default
        Me.grp_chk_int_factor_1.Font = New System.Drawing.Font("Times New Roman", 9.0!)
        Me.grp_chk_int_factor_1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.grp_chk_int_factor_1.Location = New System.Drawing.Point(56, 56)
        Me.grp_chk_int_factor_1.Name = "grp_chk_int_factor_1"
        Me.grp_chk_int_factor_1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.grp_chk_int_factor_1.Size = New System.Drawing.Size(159, 24)
        Me.grp_chk_int_factor_1.TabIndex = 31
        Me.grp_chk_int_factor_1.Text = "Next Command Continued"
        Me.grp_chk_int_factor_2.BackColor = System.Drawing.SystemColors.Control
        Me.grp_chk_int_factor_2.Cursor = System.Windows.Forms.Cursors.Default
        Me.grp_chk_int_factor_2.Font = New System.Drawing.Font("Times New Roman", 9.0!)
        Me.grp_chk_int_factor_2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.grp_chk_int_factor_2.Location = New System.Drawing.Point(56, 80)
        Me.grp_chk_int_factor_2.Name = "grp_chk_int_factor_2"
        Me.grp_chk_int_factor_2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.grp_chk_int_factor_2.Size = New System.Drawing.Size(148, 32)
        Me.grp_chk_int_factor_2.TabIndex = 30
        Me.grp_chk_int_factor_2.Text = "Writing to the 2nd      pre-register"
        Me.grp_chk_int_factor_3.BackColor = System.Drawing.SystemColors.Control
        Me.grp_chk_int_factor_3.Cursor = System.Windows.Forms.Cursors.Default
        Me.grp_chk_int_factor_3.Font = New System.Drawing.Font("Times New Roman", 9.0!)
        Me.grp_chk_int_factor_3.ForeColor = System.Drawing.SystemColors.ControlText
        Me.grp_chk_int_factor_3.Location = New System.Drawing.Point(56, 112)
        Me.grp_chk_int_factor_3.Name = "grp_chk_int_factor_3"
        Me.grp_chk_int_factor_3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.grp_chk_int_factor_3.Size = New System.Drawing.Size(139, 24)
        Me.grp_chk_int_factor_3.TabIndex = 29
        Me.grp_chk_int_factor_3.Text = "Acceleration Start"
        Me.grp_chk_int_factor_4.BackColor = System.Drawing.SystemColors.Control
        Me.grp_chk_int_factor_4.Cursor = System.Windows.Forms.Cursors.Default
        Me.grp_chk_int_factor_4.Font = New System.Drawing.Font("Times New Roman", 9.0!)
        Me.grp_chk_int_factor_4.ForeColor = System.Drawing.SystemColors.ControlText
        Me.grp_chk_int_factor_4.Location = New System.Drawing.Point(56, 136)
        Me.grp_chk_int_factor_4.Name = "grp_chk_int_factor_4"
        Me.grp_chk_int_factor_4.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.grp_chk_int_factor_4.Size = New System.Drawing.Size(142, 24)
        Me.grp_chk_int_factor_4.TabIndex = 28
        Me.grp_chk_int_factor_4.Text = "Acceleration End"
        Me.grp_chk_int_factor_5.BackColor = System.Drawing.SystemColors.Control
        Me.grp_chk_int_factor_5.Cursor = System.Windows.Forms.Cursors.Default
        Me.grp_chk_int_factor_5.Font = New System.Drawing.Font("Times New Roman", 9.0!)
        Me.grp_chk_int_factor_5.ForeColor = System.Drawing.SystemColors.ControlText
        Me.grp_chk_int_factor_5.Location = New System.Drawing.Point(56, 160)
        Me.grp_chk_int_factor_5.Name = "grp_chk_int_factor_5"
        Me.grp_chk_int_factor_5.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.grp_chk_int_factor_5.Size = New System.Drawing.Size(145, 24)
        Me.grp_chk_int_factor_5.TabIndex = 27
        Me.grp_chk_int_factor_5.Text = "Deceleration Start"
        Me.grp_chk_int_factor_6.BackColor = System.Drawing.SystemColors.Control
        Me.grp_chk_int_factor_6.Cursor = System.Windows.Forms.Cursors.Default
        Me.grp_chk_int_factor_6.Font = New System.Drawing.Font("Times New Roman", 9.0!)
        Me.grp_chk_int_factor_6.ForeColor = System.Drawing.SystemColors.ControlText
        Me.grp_chk_int_factor_6.Location = New System.Drawing.Point(56, 184)
        Me.grp_chk_int_factor_6.Name = "grp_chk_int_factor_6"
        Me.grp_chk_int_factor_6.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.grp_chk_int_factor_6.Size = New System.Drawing.Size(142, 24)
        Me.grp_chk_int_factor_6.TabIndex = 26
        Me.grp_chk_int_factor_6.Text = "Deceleration End"
        Me.grp_chk_int_factor_7.BackColor = System.Drawing.SystemColors.Control
        Me.grp_chk_int_factor_7.Cursor = System.Windows.Forms.Cursors.Default
        Me.grp_chk_int_factor_7.Font = New System.Drawing.Font("Times New Roman", 9.0!)
        Me.grp_chk_int_factor_7.ForeColor = System.Drawing.SystemColors.ControlText
        Me.grp_chk_int_factor_7.Location = New System.Drawing.Point(56, 208)
        Me.grp_chk_int_factor_7.Name = "grp_chk_int_factor_7"
        Me.grp_chk_int_factor_7.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.grp_chk_int_factor_7.Size = New System.Drawing.Size(143, 24)
        Me.grp_chk_int_factor_7.TabIndex = 25
        Me.grp_chk_int_factor_7.Text = "Position Error Occur"
        Me.grp_chk_int_factor_8.BackColor = System.Drawing.SystemColors.Control
        Me.grp_chk_int_factor_8.Cursor = System.Windows.Forms.Cursors.Default
        Me.grp_chk_int_factor_8.Font = New System.Drawing.Font("Times New Roman", 9.0!)
        Me.grp_chk_int_factor_8.ForeColor = System.Drawing.SystemColors.ControlText
        Me.grp_chk_int_factor_8.Location = New System.Drawing.Point(56, 232)
        Me.grp_chk_int_factor_8.Name = "grp_chk_int_factor_8"
        Me.grp_chk_int_factor_8.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.grp_chk_int_factor_8.Size = New System.Drawing.Size(148, 33)
        Me.grp_chk_int_factor_8.TabIndex = 24
        Me.grp_chk_int_factor_8.Text = "General Comparator Compared"
        Me.grp_chk_int_factor_9.BackColor = System.Drawing.SystemColors.Control
        Me.grp_chk_int_factor_9.Cursor = System.Windows.Forms.Cursors.Default
        Me.grp_chk_int_factor_9.Font = New System.Drawing.Font("Times New Roman", 9.0!)
        Me.grp_chk_int_factor_9.ForeColor = System.Drawing.SystemColors.ControlText
        Me.grp_chk_int_factor_9.Location = New System.Drawing.Point(56, 262)
        Me.grp_chk_int_factor_9.Name = "grp_chk_int_factor_9"
        Me.grp_chk_int_factor_9.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.grp_chk_int_factor_9.Size = New System.Drawing.Size(145, 29)
        Me.grp_chk_int_factor_9.TabIndex = 23
        Me.grp_chk_int_factor_9.Text = "Compare Trigger for Axis 0,1"
        Me.grp_chk_int_factor_10.BackColor = System.Drawing.SystemColors.Control
        Me.grp_chk_int_factor_10.Cursor = System.Windows.Forms.Cursors.Default
        Me.grp_chk_int_factor_10.Font = New System.Drawing.Font("Times New Roman", 9.0!)
        Me.grp_chk_int_factor_10.ForeColor = System.Drawing.SystemColors.ControlText
        Me.grp_chk_int_factor_10.Location = New System.Drawing.Point(56, 296)
        Me.grp_chk_int_factor_10.Name = "grp_chk_int_factor_10"
        Me.grp_chk_int_factor_10.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.grp_chk_int_factor_10.Size = New System.Drawing.Size(145, 15)
        Me.grp_chk_int_factor_10.TabIndex = 22
        Me.grp_chk_int_factor_10.Text = "Latch for Axis 2,3"
        Me.grp_chk_int_factor_11.BackColor = System.Drawing.SystemColors.Control
        Me.grp_chk_int_factor_11.Cursor = System.Windows.Forms.Cursors.Default
        Me.grp_chk_int_factor_11.Font = New System.Drawing.Font("Times New Roman", 9.0!)
        Me.grp_chk_int_factor_11.ForeColor = System.Drawing.SystemColors.ControlText
        Me.grp_chk_int_factor_11.Location = New System.Drawing.Point(56, 324)
        Me.grp_chk_int_factor_11.Name = "grp_chk_int_factor_11"
        Me.grp_chk_int_factor_11.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.grp_chk_int_factor_11.Size = New System.Drawing.Size(145, 15)
        Me.grp_chk_int_factor_11.TabIndex = 21
        Me.grp_chk_int_factor_11.Text = "ORG On"
        Me.grp_chk_int_factor_12.BackColor = System.Drawing.SystemColors.Control
        Me.grp_chk_int_factor_12.Cursor = System.Windows.Forms.Cursors.Default
        Me.grp_chk_int_factor_12.Font = New System.Drawing.Font("Times New Roman", 9.0!)
        Me.grp_chk_int_factor_12.ForeColor = System.Drawing.SystemColors.ControlText
        Me.grp_chk_int_factor_12.Location = New System.Drawing.Point(56, 352)
        Me.grp_chk_int_factor_12.Name = "grp_chk_int_factor_12"
        Me.grp_chk_int_factor_12.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.grp_chk_int_factor_12.Size = New System.Drawing.Size(139, 15)
        Me.grp_chk_int_factor_12.TabIndex = 20
        Me.grp_chk_int_factor_12.Text = "SD On"
        Me._Label3_0.BackColor = System.Drawing.SystemColors.Control
        Me._Label3_0.Cursor = System.Windows.Forms.Cursors.Default
        Me._Label3_0.Font = New System.Drawing.Font("Times New Roman", 9.0!)
        Me._Label3_0.ForeColor = System.Drawing.SystemColors.ControlText
        Me._Label3_0.Location = New System.Drawing.Point(16, 37)
        Me._Label3_0.Name = "_Label3_0"
        Me._Label3_0.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Label3_0.Size = New System.Drawing.Size(29, 24)
        Me._Label3_0.TabIndex = 45
        Me._Label3_0.Text = "Bit 0"
        Me._Label3_1.BackColor = System.Drawing.SystemColors.Control
        Me._Label3_1.Cursor = System.Windows.Forms.Cursors.Default
        Me._Label3_1.Font = New System.Drawing.Font("Times New Roman", 9.0!)
        Me._Label3_1.ForeColor = System.Drawing.SystemColors.ControlText
        Me._Label3_1.Location = New System.Drawing.Point(16, 61)
        Me._Label3_1.Name = "_Label3_1"
        Me._Label3_1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Label3_1.Size = New System.Drawing.Size(29, 15)
        Me._Label3_1.TabIndex = 44
        Me._Label3_1.Text = "Bit 1"
        Me._Label3_2.BackColor = System.Drawing.SystemColors.Control
        Me._Label3_2.Cursor = System.Windows.Forms.Cursors.Default
        Me._Label3_2.Font = New System.Drawing.Font("Times New Roman", 9.0!)
        Me._Label3_2.ForeColor = System.Drawing.SystemColors.ControlText
        Me._Label3_2.Location = New System.Drawing.Point(16, 88)
        Me._Label3_2.Name = "_Label3_2"
        Me._Label3_2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Label3_2.Size = New System.Drawing.Size(29, 15)
        Me._Label3_2.TabIndex = 43
        Me._Label3_2.Text = "Bit 2"
        Me._Label3_3.BackColor = System.Drawing.SystemColors.Control
        Me._Label3_3.Cursor = System.Windows.Forms.Cursors.Default
        Me._Label3_3.Font = New System.Drawing.Font("Times New Roman", 9.0!)
        Me._Label3_3.ForeColor = System.Drawing.SystemColors.ControlText
        Me._Label3_3.Location = New System.Drawing.Point(16, 116)
        Me._Label3_3.Name = "_Label3_3"
        Me._Label3_3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Label3_3.Size = New System.Drawing.Size(29, 15)
        Me._Label3_3.TabIndex = 42
        Me._Label3_3.Text = "Bit 4"
        Me._Label3_4.BackColor = System.Drawing.SystemColors.Control
        Me._Label3_4.Cursor = System.Windows.Forms.Cursors.Default
        Me._Label3_4.Font = New System.Drawing.Font("Times New Roman", 9.0!)
        Me._Label3_4.ForeColor = System.Drawing.SystemColors.ControlText
        Me._Label3_4.Location = New System.Drawing.Point(16, 141)
        Me._Label3_4.Name = "_Label3_4"
        Me._Label3_4.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Label3_4.Size = New System.Drawing.Size(29, 15)
        Me._Label3_4.TabIndex = 41
        Me._Label3_4.Text = "Bit 5"
        Me._Label3_5.BackColor = System.Drawing.SystemColors.Control
        Me._Label3_5.Cursor = System.Windows.Forms.Cursors.Default
        Me._Label3_5.Font = New System.Drawing.Font("Times New Roman", 9.0!)
        Me._Label3_5.ForeColor = System.Drawing.SystemColors.ControlText
        Me._Label3_5.Location = New System.Drawing.Point(16, 164)
        Me._Label3_5.Name = "_Label3_5"
        Me._Label3_5.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Label3_5.Size = New System.Drawing.Size(29, 15)
        Me._Label3_5.TabIndex = 40
        Me._Label3_5.Text = "Bit 6"
        Me._Label3_6.BackColor = System.Drawing.SystemColors.Control
        Me._Label3_6.Cursor = System.Windows.Forms.Cursors.Default
        Me._Label3_6.Font = New System.Drawing.Font("Times New Roman", 9.0!)
        Me._Label3_6.ForeColor = System.Drawing.SystemColors.ControlText
        Me._Label3_6.Location = New System.Drawing.Point(16, 188)
        Me._Label3_6.Name = "_Label3_6"
        Me._Label3_6.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Label3_6.Size = New System.Drawing.Size(29, 15)
        Me._Label3_6.TabIndex = 39
        Me._Label3_6.Text = "Bit 7"
        Me._Label3_7.BackColor = System.Drawing.SystemColors.Control
        Me._Label3_7.Cursor = System.Windows.Forms.Cursors.Default
        Me._Label3_7.Font = New System.Drawing.Font("Times New Roman", 9.0!)
        Me._Label3_7.ForeColor = System.Drawing.SystemColors.ControlText
        Me._Label3_7.Location = New System.Drawing.Point(16, 213)
        Me._Label3_7.Name = "_Label3_7"
        Me._Label3_7.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Label3_7.Size = New System.Drawing.Size(37, 15)
        Me._Label3_7.TabIndex = 38
        Me._Label3_7.Text = "Bit 10"
        Me._Label3_8.BackColor = System.Drawing.SystemColors.Control
        Me._Label3_8.Cursor = System.Windows.Forms.Cursors.Default
        Me._Label3_8.Font = New System.Drawing.Font("Times New Roman", 9.0!)
        Me._Label3_8.ForeColor = System.Drawing.SystemColors.ControlText
        Me._Label3_8.Location = New System.Drawing.Point(16, 240)
        Me._Label3_8.Name = "_Label3_8"
        Me._Label3_8.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Label3_8.Size = New System.Drawing.Size(37, 15)
        Me._Label3_8.TabIndex = 37
        Me._Label3_8.Text = "Bit 11"
        Me._Label3_9.BackColor = System.Drawing.SystemColors.Control
        Me._Label3_9.Cursor = System.Windows.Forms.Cursors.Default
        Me._Label3_9.Font = New System.Drawing.Font("Times New Roman", 9.0!)
        Me._Label3_9.ForeColor = System.Drawing.SystemColors.ControlText
        Me._Label3_9.Location = New System.Drawing.Point(16, 268)
        Me._Label3_9.Name = "_Label3_9"
        Me._Label3_9.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Label3_9.Size = New System.Drawing.Size(37, 15)
        Me._Label3_9.TabIndex = 36
        Me._Label3_9.Text = "Bit 12"
        Me._Label3_10.BackColor = System.Drawing.SystemColors.Control
        Me._Label3_10.Cursor = System.Windows.Forms.Cursors.Default
        Me._Label3_10.Font = New System.Drawing.Font("Times New Roman", 9.0!)
        Me._Label3_10.ForeColor = System.Drawing.SystemColors.ControlText
        Me._Label3_10.Location = New System.Drawing.Point(16, 296)
        Me._Label3_10.Name = "_Label3_10"
        Me._Label3_10.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Label3_10.Size = New System.Drawing.Size(37, 15)
        Me._Label3_10.TabIndex = 35
        Me._Label3_10.Text = "Bit 14"
        Me._Label3_11.BackColor = System.Drawing.SystemColors.Control
        Me._Label3_11.Cursor = System.Windows.Forms.Cursors.Default
        Me._Label3_11.Font = New System.Drawing.Font("Times New Roman", 9.0!)
        Me._Label3_11.ForeColor = System.Drawing.SystemColors.ControlText
        Me._Label3_11.Location = New System.Drawing.Point(16, 324)
        Me._Label3_11.Name = "_Label3_11"
        Me._Label3_11.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Label3_11.Size = New System.Drawing.Size(37, 15)
        Me._Label3_11.TabIndex = 34
        Me._Label3_11.Text = "Bit 15"
        Me._Label3_12.BackColor = System.Drawing.SystemColors.Control
        Me._Label3_12.Cursor = System.Windows.Forms.Cursors.Default
        Me._Label3_12.Font = New System.Drawing.Font("Times New Roman", 9.0!)
        Me._Label3_12.ForeColor = System.Drawing.SystemColors.ControlText
        Me._Label3_12.Location = New System.Drawing.Point(16, 352)
        Me._Label3_12.Name = "_Label3_12"
        Me._Label3_12.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Label3_12.Size = New System.Drawing.Size(37, 15)
        Me._Label3_12.TabIndex = 33
        Me._Label3_12.Text = "Bit 16"
        Me.Frame14.BackColor = System.Drawing.SystemColors.Control
        Me.Frame14.Controls.Add(Me.grp_PLS_logic)
        Me.Frame14.Controls.Add(Me.grp_PLS_Iptmode)
        Me.Frame14.Controls.Add(Me.grp_Feedback_Src)
    End Sub
End Class
