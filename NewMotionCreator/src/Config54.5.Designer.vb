Partial Class Config54
	Inherits System.Windows.Forms.Form
#Region "Windows Form Designer generated code "
	<System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponentPart4()
        Me.grp_chk_int_factor_10.Font = New System.Drawing.Font("Times New Roman", 9!)
        Me.grp_chk_int_factor_10.ForeColor = System.Drawing.SystemColors.ControlText
        Me.grp_chk_int_factor_10.Location = New System.Drawing.Point(56, 296)
        Me.grp_chk_int_factor_10.Name = "grp_chk_int_factor_10"
        Me.grp_chk_int_factor_10.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.grp_chk_int_factor_10.Size = New System.Drawing.Size(145, 15)
        Me.grp_chk_int_factor_10.TabIndex = 22
        Me.grp_chk_int_factor_10.Text = "Latch for Axis 2,3"
        Me.grp_chk_int_factor_11.BackColor = System.Drawing.SystemColors.Control
        Me.grp_chk_int_factor_11.Cursor = System.Windows.Forms.Cursors.Default
        Me.grp_chk_int_factor_11.Font = New System.Drawing.Font("Times New Roman", 9!)
        Me.grp_chk_int_factor_11.ForeColor = System.Drawing.SystemColors.ControlText
        Me.grp_chk_int_factor_11.Location = New System.Drawing.Point(56, 324)
        Me.grp_chk_int_factor_11.Name = "grp_chk_int_factor_11"
        Me.grp_chk_int_factor_11.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.grp_chk_int_factor_11.Size = New System.Drawing.Size(145, 15)
        Me.grp_chk_int_factor_11.TabIndex = 21
        Me.grp_chk_int_factor_11.Text = "ORG On"
        Me.grp_chk_int_factor_12.BackColor = System.Drawing.SystemColors.Control
        Me.grp_chk_int_factor_12.Cursor = System.Windows.Forms.Cursors.Default
        Me.grp_chk_int_factor_12.Font = New System.Drawing.Font("Times New Roman", 9!)
        Me.grp_chk_int_factor_12.ForeColor = System.Drawing.SystemColors.ControlText
        Me.grp_chk_int_factor_12.Location = New System.Drawing.Point(56, 352)
        Me.grp_chk_int_factor_12.Name = "grp_chk_int_factor_12"
        Me.grp_chk_int_factor_12.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.grp_chk_int_factor_12.Size = New System.Drawing.Size(139, 15)
        Me.grp_chk_int_factor_12.TabIndex = 20
        Me.grp_chk_int_factor_12.Text = "SD On"
        Me._Label3_0.BackColor = System.Drawing.SystemColors.Control
        Me._Label3_0.Cursor = System.Windows.Forms.Cursors.Default
        Me._Label3_0.Font = New System.Drawing.Font("Times New Roman", 9!)
        Me._Label3_0.ForeColor = System.Drawing.SystemColors.ControlText
        Me._Label3_0.Location = New System.Drawing.Point(16, 37)
        Me._Label3_0.Name = "_Label3_0"
        Me._Label3_0.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Label3_0.Size = New System.Drawing.Size(29, 24)
        Me._Label3_0.TabIndex = 45
        Me._Label3_0.Text = "Bit 0"
        Me._Label3_1.BackColor = System.Drawing.SystemColors.Control
        Me._Label3_1.Cursor = System.Windows.Forms.Cursors.Default
        Me._Label3_1.Font = New System.Drawing.Font("Times New Roman", 9!)
        Me._Label3_1.ForeColor = System.Drawing.SystemColors.ControlText
        Me._Label3_1.Location = New System.Drawing.Point(16, 61)
        Me._Label3_1.Name = "_Label3_1"
        Me._Label3_1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Label3_1.Size = New System.Drawing.Size(29, 15)
        Me._Label3_1.TabIndex = 44
        Me._Label3_1.Text = "Bit 1"
        Me._Label3_2.BackColor = System.Drawing.SystemColors.Control
        Me._Label3_2.Cursor = System.Windows.Forms.Cursors.Default
        Me._Label3_2.Font = New System.Drawing.Font("Times New Roman", 9!)
        Me._Label3_2.ForeColor = System.Drawing.SystemColors.ControlText
        Me._Label3_2.Location = New System.Drawing.Point(16, 88)
        Me._Label3_2.Name = "_Label3_2"
        Me._Label3_2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Label3_2.Size = New System.Drawing.Size(29, 15)
        Me._Label3_2.TabIndex = 43
        Me._Label3_2.Text = "Bit 2"
        Me._Label3_3.BackColor = System.Drawing.SystemColors.Control
        Me._Label3_3.Cursor = System.Windows.Forms.Cursors.Default
        Me._Label3_3.Font = New System.Drawing.Font("Times New Roman", 9!)
        Me._Label3_3.ForeColor = System.Drawing.SystemColors.ControlText
        Me._Label3_3.Location = New System.Drawing.Point(16, 116)
        Me._Label3_3.Name = "_Label3_3"
        Me._Label3_3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Label3_3.Size = New System.Drawing.Size(29, 15)
        Me._Label3_3.TabIndex = 42
        Me._Label3_3.Text = "Bit 4"
        Me._Label3_4.BackColor = System.Drawing.SystemColors.Control
        Me._Label3_4.Cursor = System.Windows.Forms.Cursors.Default
        Me._Label3_4.Font = New System.Drawing.Font("Times New Roman", 9!)
        Me._Label3_4.ForeColor = System.Drawing.SystemColors.ControlText
        Me._Label3_4.Location = New System.Drawing.Point(16, 141)
        Me._Label3_4.Name = "_Label3_4"
        Me._Label3_4.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Label3_4.Size = New System.Drawing.Size(29, 15)
        Me._Label3_4.TabIndex = 41
        Me._Label3_4.Text = "Bit 5"
        Me._Label3_5.BackColor = System.Drawing.SystemColors.Control
        Me._Label3_5.Cursor = System.Windows.Forms.Cursors.Default
        Me._Label3_5.Font = New System.Drawing.Font("Times New Roman", 9!)
        Me._Label3_5.ForeColor = System.Drawing.SystemColors.ControlText
        Me._Label3_5.Location = New System.Drawing.Point(16, 164)
        Me._Label3_5.Name = "_Label3_5"
        Me._Label3_5.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Label3_5.Size = New System.Drawing.Size(29, 15)
        Me._Label3_5.TabIndex = 40
        Me._Label3_5.Text = "Bit 6"
        Me._Label3_6.BackColor = System.Drawing.SystemColors.Control
        Me._Label3_6.Cursor = System.Windows.Forms.Cursors.Default
        Me._Label3_6.Font = New System.Drawing.Font("Times New Roman", 9!)
        Me._Label3_6.ForeColor = System.Drawing.SystemColors.ControlText
        Me._Label3_6.Location = New System.Drawing.Point(16, 188)
        Me._Label3_6.Name = "_Label3_6"
        Me._Label3_6.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Label3_6.Size = New System.Drawing.Size(29, 15)
        Me._Label3_6.TabIndex = 39
        Me._Label3_6.Text = "Bit 7"
        Me._Label3_7.BackColor = System.Drawing.SystemColors.Control
        Me._Label3_7.Cursor = System.Windows.Forms.Cursors.Default
        Me._Label3_7.Font = New System.Drawing.Font("Times New Roman", 9!)
        Me._Label3_7.ForeColor = System.Drawing.SystemColors.ControlText
        Me._Label3_7.Location = New System.Drawing.Point(16, 213)
        Me._Label3_7.Name = "_Label3_7"
        Me._Label3_7.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Label3_7.Size = New System.Drawing.Size(37, 15)
        Me._Label3_7.TabIndex = 38
        Me._Label3_7.Text = "Bit 10"
        Me._Label3_8.BackColor = System.Drawing.SystemColors.Control
        Me._Label3_8.Cursor = System.Windows.Forms.Cursors.Default
        Me._Label3_8.Font = New System.Drawing.Font("Times New Roman", 9!)
        Me._Label3_8.ForeColor = System.Drawing.SystemColors.ControlText
        Me._Label3_8.Location = New System.Drawing.Point(16, 240)
        Me._Label3_8.Name = "_Label3_8"
        Me._Label3_8.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Label3_8.Size = New System.Drawing.Size(37, 15)
        Me._Label3_8.TabIndex = 37
        Me._Label3_8.Text = "Bit 11"
        Me._Label3_9.BackColor = System.Drawing.SystemColors.Control
        Me._Label3_9.Cursor = System.Windows.Forms.Cursors.Default
        Me._Label3_9.Font = New System.Drawing.Font("Times New Roman", 9!)
        Me._Label3_9.ForeColor = System.Drawing.SystemColors.ControlText
        Me._Label3_9.Location = New System.Drawing.Point(16, 268)
        Me._Label3_9.Name = "_Label3_9"
        Me._Label3_9.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Label3_9.Size = New System.Drawing.Size(37, 15)
        Me._Label3_9.TabIndex = 36
        Me._Label3_9.Text = "Bit 12"
        Me._Label3_10.BackColor = System.Drawing.SystemColors.Control
        Me._Label3_10.Cursor = System.Windows.Forms.Cursors.Default
        Me._Label3_10.Font = New System.Drawing.Font("Times New Roman", 9!)
        Me._Label3_10.ForeColor = System.Drawing.SystemColors.ControlText
        Me._Label3_10.Location = New System.Drawing.Point(16, 296)
        Me._Label3_10.Name = "_Label3_10"
        Me._Label3_10.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Label3_10.Size = New System.Drawing.Size(37, 15)
        Me._Label3_10.TabIndex = 35
        Me._Label3_10.Text = "Bit 14"
        Me._Label3_11.BackColor = System.Drawing.SystemColors.Control
        Me._Label3_11.Cursor = System.Windows.Forms.Cursors.Default
        Me._Label3_11.Font = New System.Drawing.Font("Times New Roman", 9!)
        Me._Label3_11.ForeColor = System.Drawing.SystemColors.ControlText
        Me._Label3_11.Location = New System.Drawing.Point(16, 324)
        Me._Label3_11.Name = "_Label3_11"
        Me._Label3_11.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Label3_11.Size = New System.Drawing.Size(37, 15)
        Me._Label3_11.TabIndex = 34
        Me._Label3_11.Text = "Bit 15"
        Me._Label3_12.BackColor = System.Drawing.SystemColors.Control
        Me._Label3_12.Cursor = System.Windows.Forms.Cursors.Default
        Me._Label3_12.Font = New System.Drawing.Font("Times New Roman", 9!)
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
        Me.Frame14.Font = New System.Drawing.Font("Times New Roman", 14.25!, CType(System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic, System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Frame14.ForeColor = System.Drawing.SystemColors.Highlight
        Me.Frame14.Location = New System.Drawing.Point(8, 232)
        Me.Frame14.Name = "Frame14"
        Me.Frame14.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Frame14.Size = New System.Drawing.Size(314, 224)
        Me.Frame14.TabIndex = 21
        Me.Frame14.TabStop = False
        Me.Frame14.Text = "Pulse Input Setting"
        Me.grp_PLS_logic.BackColor = System.Drawing.SystemColors.Control
        Me.grp_PLS_logic.Controls.Add(Me.grp_PLS_logic_1)
        Me.grp_PLS_logic.Controls.Add(Me.grp_PLS_logic_0)
        Me.grp_PLS_logic.Font = New System.Drawing.Font("Times New Roman", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.grp_PLS_logic.ForeColor = System.Drawing.SystemColors.ControlText
        Me.grp_PLS_logic.Location = New System.Drawing.Point(8, 168)
        Me.grp_PLS_logic.Name = "grp_PLS_logic"
        Me.grp_PLS_logic.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.grp_PLS_logic.Size = New System.Drawing.Size(296, 48)
        Me.grp_PLS_logic.TabIndex = 16
        Me.grp_PLS_logic.TabStop = False
        Me.grp_PLS_logic.Text = "Logic"
        Me.grp_PLS_logic_1.BackColor = System.Drawing.SystemColors.Control
        Me.grp_PLS_logic_1.Cursor = System.Windows.Forms.Cursors.Default
        Me.grp_PLS_logic_1.Font = New System.Drawing.Font("Times New Roman", 9!)
        Me.grp_PLS_logic_1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.grp_PLS_logic_1.Location = New System.Drawing.Point(160, 24)
        Me.grp_PLS_logic_1.Name = "grp_PLS_logic_1"
        Me.grp_PLS_logic_1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.grp_PLS_logic_1.Size = New System.Drawing.Size(128, 19)
        Me.grp_PLS_logic_1.TabIndex = 18
        Me.grp_PLS_logic_1.TabStop = True
        Me.grp_PLS_logic_1.Text = "Inverse the Direction"
        Me.grp_PLS_logic_0.BackColor = System.Drawing.SystemColors.Control
        Me.grp_PLS_logic_0.Cursor = System.Windows.Forms.Cursors.Default
        Me.grp_PLS_logic_0.Font = New System.Drawing.Font("Times New Roman", 9!)
        Me.grp_PLS_logic_0.ForeColor = System.Drawing.SystemColors.ControlText
        Me.grp_PLS_logic_0.Location = New System.Drawing.Point(8, 24)
        Me.grp_PLS_logic_0.Name = "grp_PLS_logic_0"
        Me.grp_PLS_logic_0.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.grp_PLS_logic_0.Size = New System.Drawing.Size(152, 19)
        Me.grp_PLS_logic_0.TabIndex = 17
        Me.grp_PLS_logic_0.TabStop = True
        Me.grp_PLS_logic_0.Text = "Do Not Inverse Direction"
        Me.grp_PLS_Iptmode.BackColor = System.Drawing.SystemColors.Control
        Me.grp_PLS_Iptmode.Controls.Add(Me.grp_PLS_Iptmode_3)
        Me.grp_PLS_Iptmode.Controls.Add(Me.grp_PLS_Iptmode_2)
        Me.grp_PLS_Iptmode.Controls.Add(Me.grp_PLS_Iptmode_1)
        Me.grp_PLS_Iptmode.Controls.Add(Me.grp_PLS_Iptmode_0)
        Me.grp_PLS_Iptmode.Font = New System.Drawing.Font("Times New Roman", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.grp_PLS_Iptmode.ForeColor = System.Drawing.SystemColors.ControlText
        Me.grp_PLS_Iptmode.Location = New System.Drawing.Point(8, 96)
        Me.grp_PLS_Iptmode.Name = "grp_PLS_Iptmode"
        Me.grp_PLS_Iptmode.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.grp_PLS_Iptmode.Size = New System.Drawing.Size(296, 70)
        Me.grp_PLS_Iptmode.TabIndex = 11
        Me.grp_PLS_Iptmode.TabStop = False
        Me.grp_PLS_Iptmode.Text = "Mode"
        Me.grp_PLS_Iptmode_3.BackColor = System.Drawing.SystemColors.Control
        Me.grp_PLS_Iptmode_3.Cursor = System.Windows.Forms.Cursors.Default
        Me.grp_PLS_Iptmode_3.Font = New System.Drawing.Font("Times New Roman", 9!)
        Me.grp_PLS_Iptmode_3.ForeColor = System.Drawing.SystemColors.ControlText
        Me.grp_PLS_Iptmode_3.Location = New System.Drawing.Point(141, 42)
        Me.grp_PLS_Iptmode_3.Name = "grp_PLS_Iptmode_3"
        Me.grp_PLS_Iptmode_3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.grp_PLS_Iptmode_3.Size = New System.Drawing.Size(136, 18)
        Me.grp_PLS_Iptmode_3.TabIndex = 15
        Me.grp_PLS_Iptmode_3.TabStop = True
        Me.grp_PLS_Iptmode_3.Text = "CW / CCW"
        Me.grp_PLS_Iptmode_2.BackColor = System.Drawing.SystemColors.Control
        Me.grp_PLS_Iptmode_2.Cursor = System.Windows.Forms.Cursors.Default
        Me.grp_PLS_Iptmode_2.Font = New System.Drawing.Font("Times New Roman", 9!)
        Me.grp_PLS_Iptmode_2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.grp_PLS_Iptmode_2.Location = New System.Drawing.Point(141, 21)
        Me.grp_PLS_Iptmode_2.Name = "grp_PLS_Iptmode_2"
        Me.grp_PLS_Iptmode_2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.grp_PLS_Iptmode_2.Size = New System.Drawing.Size(130, 18)
        Me.grp_PLS_Iptmode_2.TabIndex = 14
        Me.grp_PLS_Iptmode_2.TabStop = True
        Me.grp_PLS_Iptmode_2.Text = "4X A/B Phase"
        Me.grp_PLS_Iptmode_1.BackColor = System.Drawing.SystemColors.Control
        Me.grp_PLS_Iptmode_1.Cursor = System.Windows.Forms.Cursors.Default
        Me.grp_PLS_Iptmode_1.Font = New System.Drawing.Font("Times New Roman", 9!)
        Me.grp_PLS_Iptmode_1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.grp_PLS_Iptmode_1.Location = New System.Drawing.Point(9, 42)
        Me.grp_PLS_Iptmode_1.Name = "grp_PLS_Iptmode_1"
        Me.grp_PLS_Iptmode_1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.grp_PLS_Iptmode_1.Size = New System.Drawing.Size(130, 18)
        Me.grp_PLS_Iptmode_1.TabIndex = 13
        Me.grp_PLS_Iptmode_1.TabStop = True
        Me.grp_PLS_Iptmode_1.Text = "2X A/B Phase"
        Me.grp_PLS_Iptmode_0.BackColor = System.Drawing.SystemColors.Control
        Me.grp_PLS_Iptmode_0.Cursor = System.Windows.Forms.Cursors.Default
        Me.grp_PLS_Iptmode_0.Font = New System.Drawing.Font("Times New Roman", 9!)
        Me.grp_PLS_Iptmode_0.ForeColor = System.Drawing.SystemColors.ControlText
        Me.grp_PLS_Iptmode_0.Location = New System.Drawing.Point(9, 21)
        Me.grp_PLS_Iptmode_0.Name = "grp_PLS_Iptmode_0"
        Me.grp_PLS_Iptmode_0.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.grp_PLS_Iptmode_0.Size = New System.Drawing.Size(118, 18)
        Me.grp_PLS_Iptmode_0.TabIndex = 12
        Me.grp_PLS_Iptmode_0.TabStop = True
        Me.grp_PLS_Iptmode_0.Text = "1X A/B Phase"
        Me.grp_Feedback_Src.BackColor = System.Drawing.SystemColors.Control
        Me.grp_Feedback_Src.Controls.Add(Me.txt_move_ratio)
        Me.grp_Feedback_Src.Controls.Add(Me.grp_Feedback_Src_1)
        Me.grp_Feedback_Src.Controls.Add(Me.grp_Feedback_Src_0)
        Me.grp_Feedback_Src.Controls.Add(Me.Label9)
        Me.grp_Feedback_Src.Font = New System.Drawing.Font("Times New Roman", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.grp_Feedback_Src.ForeColor = System.Drawing.SystemColors.ControlText
        Me.grp_Feedback_Src.Location = New System.Drawing.Point(9, 24)
        Me.grp_Feedback_Src.Name = "grp_Feedback_Src"
        Me.grp_Feedback_Src.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.grp_Feedback_Src.Size = New System.Drawing.Size(295, 73)
        Me.grp_Feedback_Src.TabIndex = 8
        Me.grp_Feedback_Src.TabStop = False
        Me.grp_Feedback_Src.Text = "Source"
        Me.txt_move_ratio.AcceptsReturn = True
        Me.txt_move_ratio.AutoSize = False
        Me.txt_move_ratio.BackColor = System.Drawing.SystemColors.Window
        Me.txt_move_ratio.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txt_move_ratio.Font = New System.Drawing.Font("Times New Roman", 9!)
        Me.txt_move_ratio.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txt_move_ratio.Location = New System.Drawing.Point(186, 44)
        Me.txt_move_ratio.MaxLength = 0
        Me.txt_move_ratio.Name = "txt_move_ratio"
        Me.txt_move_ratio.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txt_move_ratio.Size = New System.Drawing.Size(68, 22)
        Me.txt_move_ratio.TabIndex = 46
        Me.txt_move_ratio.Text = "Text1"
        Me.grp_Feedback_Src_1.BackColor = System.Drawing.SystemColors.Control
        Me.grp_Feedback_Src_1.Cursor = System.Windows.Forms.Cursors.Default
        Me.grp_Feedback_Src_1.Font = New System.Drawing.Font("Times New Roman", 9!)
        Me.grp_Feedback_Src_1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.grp_Feedback_Src_1.Location = New System.Drawing.Point(141, 25)
        Me.grp_Feedback_Src_1.Name = "grp_Feedback_Src_1"
        Me.grp_Feedback_Src_1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.grp_Feedback_Src_1.Size = New System.Drawing.Size(130, 19)
        Me.grp_Feedback_Src_1.TabIndex = 10
        Me.grp_Feedback_Src_1.TabStop = True
        Me.grp_Feedback_Src_1.Text = "Pulse Output (Interal)"
        Me.grp_Feedback_Src_0.BackColor = System.Drawing.SystemColors.Control
        Me.grp_Feedback_Src_0.Cursor = System.Windows.Forms.Cursors.Default
        Me.grp_Feedback_Src_0.Font = New System.Drawing.Font("Times New Roman", 9!)
        Me.grp_Feedback_Src_0.ForeColor = System.Drawing.SystemColors.ControlText
        Me.grp_Feedback_Src_0.Location = New System.Drawing.Point(8, 25)
        Me.grp_Feedback_Src_0.Name = "grp_Feedback_Src_0"
        Me.grp_Feedback_Src_0.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.grp_Feedback_Src_0.Size = New System.Drawing.Size(130, 19)
        Me.grp_Feedback_Src_0.TabIndex = 9
        Me.grp_Feedback_Src_0.TabStop = True
        Me.grp_Feedback_Src_0.Text = "Encoder (External )"
        Me.Label9.BackColor = System.Drawing.SystemColors.Control
        Me.Label9.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label9.Font = New System.Drawing.Font("Times New Roman", 9!)
        Me.Label9.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label9.Location = New System.Drawing.Point(6, 48)
        Me.Label9.Name = "Label9"
        Me.Label9.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label9.Size = New System.Drawing.Size(211, 22)
        Me.Label9.TabIndex = 47
        Me.Label9.Text = "Move Ratio (Feedback/Command) ="
        Me.grp_PLS_outmode.BackColor = System.Drawing.SystemColors.Control
        Me.grp_PLS_outmode.Controls.Add(Me.grp_PLS_outmode_7)
        Me.grp_PLS_outmode.Controls.Add(Me.grp_PLS_outmode_6)
        Me.grp_PLS_outmode.Controls.Add(Me.grp_PLS_outmode_5)
        Me.grp_PLS_outmode.Controls.Add(Me.grp_PLS_outmode_4)
        Me.grp_PLS_outmode.Controls.Add(Me.grp_PLS_outmode_3)
        Me.grp_PLS_outmode.Controls.Add(Me.grp_PLS_outmode_2)
        Me.grp_PLS_outmode.Controls.Add(Me.grp_PLS_outmode_1)
        Me.grp_PLS_outmode.Controls.Add(Me.grp_PLS_outmode_0)
        Me.grp_PLS_outmode.Font = New System.Drawing.Font("Times New Roman", 14.25!, CType(System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic, System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.grp_PLS_outmode.ForeColor = System.Drawing.SystemColors.Highlight
        Me.grp_PLS_outmode.Location = New System.Drawing.Point(8, 8)
        Me.grp_PLS_outmode.Name = "grp_PLS_outmode"
        Me.grp_PLS_outmode.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.grp_PLS_outmode.Size = New System.Drawing.Size(314, 224)
        Me.grp_PLS_outmode.TabIndex = 20
        Me.grp_PLS_outmode.TabStop = False
        Me.grp_PLS_outmode.Text = "Pulse Output Setting"
        Me.grp_PLS_outmode_7.BackColor = System.Drawing.SystemColors.Control
        Me.grp_PLS_outmode_7.Cursor = System.Windows.Forms.Cursors.Default
        Me.grp_PLS_outmode_7.Font = New System.Drawing.Font("Times New Roman", 9!)
        Me.grp_PLS_outmode_7.ForeColor = System.Drawing.SystemColors.ControlText
        Me.grp_PLS_outmode_7.Location = New System.Drawing.Point(8, 192)
        Me.grp_PLS_outmode_7.Name = "grp_PLS_outmode_7"
        Me.grp_PLS_outmode_7.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.grp_PLS_outmode_7.Size = New System.Drawing.Size(292, 24)
        Me.grp_PLS_outmode_7.TabIndex = 8
        Me.grp_PLS_outmode_7.TabStop = True
        Me.grp_PLS_outmode_7.Text = "A/B Phase Lagging"
        Me.grp_PLS_outmode_6.BackColor = System.Drawing.SystemColors.Control
        Me.grp_PLS_outmode_6.Cursor = System.Windows.Forms.Cursors.Default
        Me.grp_PLS_outmode_6.Font = New System.Drawing.Font("Times New Roman", 9!)
        Me.grp_PLS_outmode_6.ForeColor = System.Drawing.SystemColors.ControlText
        Me.grp_PLS_outmode_6.Location = New System.Drawing.Point(8, 168)
        Me.grp_PLS_outmode_6.Name = "grp_PLS_outmode_6"
        Me.grp_PLS_outmode_6.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.grp_PLS_outmode_6.Size = New System.Drawing.Size(292, 24)
        Me.grp_PLS_outmode_6.TabIndex = 7
        Me.grp_PLS_outmode_6.TabStop = True
        Me.grp_PLS_outmode_6.Text = "A/B Phase Leading"
        Me.grp_PLS_outmode_5.BackColor = System.Drawing.SystemColors.Control
        Me.grp_PLS_outmode_5.Cursor = System.Windows.Forms.Cursors.Default
        Me.grp_PLS_outmode_5.Font = New System.Drawing.Font("Times New Roman", 9!)
        Me.grp_PLS_outmode_5.ForeColor = System.Drawing.SystemColors.ControlText
        Me.grp_PLS_outmode_5.Location = New System.Drawing.Point(9, 144)
        Me.grp_PLS_outmode_5.Name = "grp_PLS_outmode_5"
        Me.grp_PLS_outmode_5.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.grp_PLS_outmode_5.Size = New System.Drawing.Size(292, 24)
        Me.grp_PLS_outmode_5.TabIndex = 6
        Me.grp_PLS_outmode_5.TabStop = True
        Me.grp_PLS_outmode_5.Text = "CW/CCW Rising edge"
        Me.grp_PLS_outmode_4.BackColor = System.Drawing.SystemColors.Control
        Me.grp_PLS_outmode_4.Cursor = System.Windows.Forms.Cursors.Default
        Me.grp_PLS_outmode_4.Font = New System.Drawing.Font("Times New Roman", 9!)
        Me.grp_PLS_outmode_4.ForeColor = System.Drawing.SystemColors.ControlText
        Me.grp_PLS_outmode_4.Location = New System.Drawing.Point(9, 120)
        Me.grp_PLS_outmode_4.Name = "grp_PLS_outmode_4"
        Me.grp_PLS_outmode_4.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.grp_PLS_outmode_4.Size = New System.Drawing.Size(286, 24)
        Me.grp_PLS_outmode_4.TabIndex = 5
        Me.grp_PLS_outmode_4.TabStop = True
        Me.grp_PLS_outmode_4.Text = "CW/CCW Falling edge"
        Me.grp_PLS_outmode_3.BackColor = System.Drawing.SystemColors.Control
        Me.grp_PLS_outmode_3.Cursor = System.Windows.Forms.Cursors.Default
        Me.grp_PLS_outmode_3.Font = New System.Drawing.Font("Times New Roman", 9!)
        Me.grp_PLS_outmode_3.ForeColor = System.Drawing.SystemColors.ControlText
        Me.grp_PLS_outmode_3.Location = New System.Drawing.Point(9, 96)
        Me.grp_PLS_outmode_3.Name = "grp_PLS_outmode_3"
        Me.grp_PLS_outmode_3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.grp_PLS_outmode_3.Size = New System.Drawing.Size(289, 24)
        Me.grp_PLS_outmode_3.TabIndex = 4
        Me.grp_PLS_outmode_3.TabStop = True
        Me.grp_PLS_outmode_3.Text = "OUT/DIR -- OUT is rising edge, DIR+ is low level"
        Me.grp_PLS_outmode_2.BackColor = System.Drawing.SystemColors.Control
        Me.grp_PLS_outmode_2.Cursor = System.Windows.Forms.Cursors.Default
        Me.grp_PLS_outmode_2.Font = New System.Drawing.Font("Times New Roman", 9!)
        Me.grp_PLS_outmode_2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.grp_PLS_outmode_2.Location = New System.Drawing.Point(9, 72)
        Me.grp_PLS_outmode_2.Name = "grp_PLS_outmode_2"
        Me.grp_PLS_outmode_2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.grp_PLS_outmode_2.Size = New System.Drawing.Size(292, 24)
        Me.grp_PLS_outmode_2.TabIndex = 3
        Me.grp_PLS_outmode_2.TabStop = True
        Me.grp_PLS_outmode_2.Text = "OUT/DIR -- OUT is falling edge, DIR+ is low level"
        Me.grp_PLS_outmode_1.BackColor = System.Drawing.SystemColors.Control
        Me.grp_PLS_outmode_1.Cursor = System.Windows.Forms.Cursors.Default
        Me.grp_PLS_outmode_1.Font = New System.Drawing.Font("Times New Roman", 9!)
        Me.grp_PLS_outmode_1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.grp_PLS_outmode_1.Location = New System.Drawing.Point(9, 48)
        Me.grp_PLS_outmode_1.Name = "grp_PLS_outmode_1"
        Me.grp_PLS_outmode_1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.grp_PLS_outmode_1.Size = New System.Drawing.Size(283, 24)
        Me.grp_PLS_outmode_1.TabIndex = 2
        Me.grp_PLS_outmode_1.TabStop = True
        Me.grp_PLS_outmode_1.Text = "OUT/DIR -- OUT is rising edge, DIR+ is high level"
        Me.grp_PLS_outmode_0.BackColor = System.Drawing.SystemColors.Control
        Me.grp_PLS_outmode_0.Cursor = System.Windows.Forms.Cursors.Default
        Me.grp_PLS_outmode_0.Font = New System.Drawing.Font("Times New Roman", 9!)
        Me.grp_PLS_outmode_0.ForeColor = System.Drawing.SystemColors.ControlText
        Me.grp_PLS_outmode_0.Location = New System.Drawing.Point(9, 24)
        Me.grp_PLS_outmode_0.Name = "grp_PLS_outmode_0"
        Me.grp_PLS_outmode_0.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.grp_PLS_outmode_0.Size = New System.Drawing.Size(287, 24)
        Me.grp_PLS_outmode_0.TabIndex = 1
        Me.grp_PLS_outmode_0.TabStop = True
        Me.grp_PLS_outmode_0.Text = "OUT/DIR -- OUT is falling edge, DIR+ is high level"
        Me.Configurate_Card_Label.BackColor = System.Drawing.SystemColors.Control
        Me.Configurate_Card_Label.Cursor = System.Windows.Forms.Cursors.Default
        Me.Configurate_Card_Label.Font = New System.Drawing.Font("Times New Roman", 18.0!, CType(System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic, System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Configurate_Card_Label.ForeColor = System.Drawing.SystemColors.Desktop
        Me.Configurate_Card_Label.Location = New System.Drawing.Point(157, 5)
        Me.Configurate_Card_Label.Name = "Configurate_Card_Label"
        Me.Configurate_Card_Label.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Configurate_Card_Label.Size = New System.Drawing.Size(240, 38)
        Me.Configurate_Card_Label.TabIndex = 86
        Me.Configurate_Card_Label.Text = "Card no : Card 0 "
        Me.Configurate_Axis_Label.BackColor = System.Drawing.SystemColors.Control
        Me.Configurate_Axis_Label.Cursor = System.Windows.Forms.Cursors.Default
        Me.Configurate_Axis_Label.Font = New System.Drawing.Font("Times New Roman", 18.0!, CType(System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic, System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Configurate_Axis_Label.ForeColor = System.Drawing.SystemColors.Desktop
        Me.Configurate_Axis_Label.Location = New System.Drawing.Point(405, 5)
        Me.Configurate_Axis_Label.Name = "Configurate_Axis_Label"
        Me.Configurate_Axis_Label.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Configurate_Axis_Label.Size = New System.Drawing.Size(240, 38)
        Me.Configurate_Axis_Label.TabIndex = 85
        Me.Configurate_Axis_Label.Text = "Axis no : Axis 0 "
        Me.Label1.BackColor = System.Drawing.SystemColors.Control
        Me.Label1.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label1.Font = New System.Drawing.Font("Times New Roman", 18.0!, CType(System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic, System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.ForeColor = System.Drawing.SystemColors.Desktop
        Me.Label1.Location = New System.Drawing.Point(13, 5)
        Me.Label1.Name = "Label1"
        Me.Label1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label1.Size = New System.Drawing.Size(112, 39)
        Me.Label1.TabIndex = 84
        Me.Label1.Text = "PCI-8154"
		Me.AutoScaleBaseSize = New System.Drawing.Size(6, 14)
		Me.AutoScroll = True
		Me.ClientSize = New System.Drawing.Size(754, 626)
		Me.ControlBox = False
		Me.Controls.Add(Me.Next_Axis)
		Me.Controls.Add(Me.Save_Config)
        Me.Controls.Add(Me.Close_Renamed)
		Me.Controls.Add(Me.TabControl1)
		Me.Controls.Add(Me.Configurate_Card_Label)
		Me.Controls.Add(Me.Configurate_Axis_Label)
		Me.Controls.Add(Me.Label1)
		Me.Controls.Add(Me.Frame9)
		Me.Controls.Add(Me.Next_Card)
		Me.Font = New System.Drawing.Font("Arial", 9!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedToolWindow
		Me.Location = New System.Drawing.Point(260, 0)
		Me.MaximizeBox = False
		Me.MinimizeBox = False
		Me.Name = "Config54"
		Me.StartPosition = System.Windows.Forms.FormStartPosition.Manual
		Me.Text = "Configuration"
		Me.Frame9.ResumeLayout(False)
		CType(Me.DBoolean4, System.ComponentModel.ISupportInitialize).EndInit()
		Me.TabControl1.ResumeLayout(False)
		Me.IO_Config_1.ResumeLayout(False)
		Me.Frame13.ResumeLayout(False)
		Me._Frame3_5.ResumeLayout(False)
		Me.grp_ERC_Pulse_Width.ResumeLayout(False)
		Me.grp_erc_logic.ResumeLayout(False)
		Me.grp_erc_mode.ResumeLayout(False)
		Me._Frame3_1.ResumeLayout(False)
		Me.grp_inp_logic.ResumeLayout(False)
		Me.grp_inp_enable.ResumeLayout(False)
		Me._Frame3_0.ResumeLayout(False)
		Me.grp_alm_mode.ResumeLayout(False)
		Me.grp_alm_logic.ResumeLayout(False)
		Me.Frame5.ResumeLayout(False)
		Me._Frame3_4.ResumeLayout(False)
		Me.grp_EZ_logic.ResumeLayout(False)
		Me._Frame3_3.ResumeLayout(False)
		Me.grp_org_logic.ResumeLayout(False)
		Me._Frame3_2.ResumeLayout(False)
		Me.grp_Hardware_EL_Mode.ResumeLayout(False)
		Me.grp_el_enable.ResumeLayout(False)
		Me.grp_set_Soft_Limit_mode.ResumeLayout(False)
		Me.GroupBox6.ResumeLayout(False)
		Me.grp_LIMIT_Logic.ResumeLayout(False)
		Me.IO_Config_2.ResumeLayout(False)
		Me.GroupBox3.ResumeLayout(False)
		Me.GroupBox1.ResumeLayout(False)
		Me.grp_ltc_src.ResumeLayout(False)
		Me.grp_ltc_logic.ResumeLayout(False)
		Me.GroupBox2.ResumeLayout(False)
		Me.grp_pcs_logic.ResumeLayout(False)
		Me.GroupBox11.ResumeLayout(False)
		Me.grp_sd_enable.ResumeLayout(False)
		Me.grp_sd_latch.ResumeLayout(False)
		Me.grp_sd_logic.ResumeLayout(False)
		Me.grp_sd_mode.ResumeLayout(False)
		Me.GroupBox7.ResumeLayout(False)
		Me.GroupBox4.ResumeLayout(False)
		Me.grp_pin23_Select.ResumeLayout(False)
		Me.INT_Config.ResumeLayout(False)
		Me.grp_chk_int_factor.ResumeLayout(False)
		Me.Frame14.ResumeLayout(False)
		Me.grp_PLS_logic.ResumeLayout(False)
		Me.grp_PLS_Iptmode.ResumeLayout(False)
		Me.grp_Feedback_Src.ResumeLayout(False)
		Me.grp_PLS_outmode.ResumeLayout(False)
		Me.ResumeLayout(False)

End Sub
#End Region 
End Class
