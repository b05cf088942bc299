Partial Class Config58
    Inherits System.Windows.Forms.Form

    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponentPart4()
		Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(Config58))
		Frame14.Font = New System.Drawing.Font("Times New Roman", 14.25!, System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Frame14.ForeColor = System.Drawing.SystemColors.Highlight
		Frame14.Location = New System.Drawing.Point(8, 232)
		Frame14.Name = "Frame14"
		Frame14.RightToLeft = System.Windows.Forms.RightToLeft.No
		Frame14.Size = New System.Drawing.Size(314, 224)
		Frame14.TabIndex = 21
		Frame14.TabStop = False
		Frame14.Text = "Pulse Input Setting"
		grp_PLS_logic.BackColor = System.Drawing.SystemColors.Control
		grp_PLS_logic.Controls.Add(grp_PLS_logic_1)
		grp_PLS_logic.Controls.Add(grp_PLS_logic_0)
		grp_PLS_logic.Font = New System.Drawing.Font("Times New Roman", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		grp_PLS_logic.ForeColor = System.Drawing.SystemColors.ControlText
		grp_PLS_logic.Location = New System.Drawing.Point(8, 168)
		grp_PLS_logic.Name = "grp_PLS_logic"
		grp_PLS_logic.RightToLeft = System.Windows.Forms.RightToLeft.No
		grp_PLS_logic.Size = New System.Drawing.Size(296, 48)
		grp_PLS_logic.TabIndex = 16
		grp_PLS_logic.TabStop = False
		grp_PLS_logic.Text = "Logic"
		grp_PLS_logic_1.BackColor = System.Drawing.SystemColors.Control
		grp_PLS_logic_1.Cursor = System.Windows.Forms.Cursors.Default
		grp_PLS_logic_1.Font = New System.Drawing.Font("Times New Roman", 9.0!)
		grp_PLS_logic_1.ForeColor = System.Drawing.SystemColors.ControlText
		grp_PLS_logic_1.Location = New System.Drawing.Point(160, 24)
		grp_PLS_logic_1.Name = "grp_PLS_logic_1"
		grp_PLS_logic_1.RightToLeft = System.Windows.Forms.RightToLeft.No
		grp_PLS_logic_1.Size = New System.Drawing.Size(128, 19)
		grp_PLS_logic_1.TabIndex = 18
		grp_PLS_logic_1.TabStop = True
		grp_PLS_logic_1.Text = "Inverse the Direction"
		grp_PLS_logic_0.BackColor = System.Drawing.SystemColors.Control
		grp_PLS_logic_0.Cursor = System.Windows.Forms.Cursors.Default
		grp_PLS_logic_0.Font = New System.Drawing.Font("Times New Roman", 9.0!)
		grp_PLS_logic_0.ForeColor = System.Drawing.SystemColors.ControlText
		grp_PLS_logic_0.Location = New System.Drawing.Point(8, 24)
		grp_PLS_logic_0.Name = "grp_PLS_logic_0"
		grp_PLS_logic_0.RightToLeft = System.Windows.Forms.RightToLeft.No
		grp_PLS_logic_0.Size = New System.Drawing.Size(152, 19)
		grp_PLS_logic_0.TabIndex = 17
		grp_PLS_logic_0.TabStop = True
		grp_PLS_logic_0.Text = "Do Not Inverse Direction"
		grp_PLS_Iptmode.BackColor = System.Drawing.SystemColors.Control
		grp_PLS_Iptmode.Controls.Add(grp_PLS_Iptmode_3)
		grp_PLS_Iptmode.Controls.Add(grp_PLS_Iptmode_2)
		grp_PLS_Iptmode.Controls.Add(grp_PLS_Iptmode_1)
		grp_PLS_Iptmode.Controls.Add(grp_PLS_Iptmode_0)
		grp_PLS_Iptmode.Font = New System.Drawing.Font("Times New Roman", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		grp_PLS_Iptmode.ForeColor = System.Drawing.SystemColors.ControlText
		grp_PLS_Iptmode.Location = New System.Drawing.Point(8, 96)
		grp_PLS_Iptmode.Name = "grp_PLS_Iptmode"
		grp_PLS_Iptmode.RightToLeft = System.Windows.Forms.RightToLeft.No
		grp_PLS_Iptmode.Size = New System.Drawing.Size(296, 70)
		grp_PLS_Iptmode.TabIndex = 11
		grp_PLS_Iptmode.TabStop = False
		grp_PLS_Iptmode.Text = "Mode"
		grp_PLS_Iptmode_3.BackColor = System.Drawing.SystemColors.Control
		grp_PLS_Iptmode_3.Cursor = System.Windows.Forms.Cursors.Default
		grp_PLS_Iptmode_3.Font = New System.Drawing.Font("Times New Roman", 9.0!)
		grp_PLS_Iptmode_3.ForeColor = System.Drawing.SystemColors.ControlText
		grp_PLS_Iptmode_3.Location = New System.Drawing.Point(141, 42)
		grp_PLS_Iptmode_3.Name = "grp_PLS_Iptmode_3"
		grp_PLS_Iptmode_3.RightToLeft = System.Windows.Forms.RightToLeft.No
		grp_PLS_Iptmode_3.Size = New System.Drawing.Size(136, 18)
		grp_PLS_Iptmode_3.TabIndex = 15
		grp_PLS_Iptmode_3.TabStop = True
		grp_PLS_Iptmode_3.Text = "CW / CCW"
		grp_PLS_Iptmode_2.BackColor = System.Drawing.SystemColors.Control
		grp_PLS_Iptmode_2.Cursor = System.Windows.Forms.Cursors.Default
		grp_PLS_Iptmode_2.Font = New System.Drawing.Font("Times New Roman", 9.0!)
		grp_PLS_Iptmode_2.ForeColor = System.Drawing.SystemColors.ControlText
		grp_PLS_Iptmode_2.Location = New System.Drawing.Point(141, 21)
		grp_PLS_Iptmode_2.Name = "grp_PLS_Iptmode_2"
		grp_PLS_Iptmode_2.RightToLeft = System.Windows.Forms.RightToLeft.No
		grp_PLS_Iptmode_2.Size = New System.Drawing.Size(130, 18)
		grp_PLS_Iptmode_2.TabIndex = 14
		grp_PLS_Iptmode_2.TabStop = True
		grp_PLS_Iptmode_2.Text = "4X A/B Phase"
		grp_PLS_Iptmode_1.BackColor = System.Drawing.SystemColors.Control
		grp_PLS_Iptmode_1.Cursor = System.Windows.Forms.Cursors.Default
		grp_PLS_Iptmode_1.Font = New System.Drawing.Font("Times New Roman", 9.0!)
		grp_PLS_Iptmode_1.ForeColor = System.Drawing.SystemColors.ControlText
		grp_PLS_Iptmode_1.Location = New System.Drawing.Point(9, 42)
		grp_PLS_Iptmode_1.Name = "grp_PLS_Iptmode_1"
		grp_PLS_Iptmode_1.RightToLeft = System.Windows.Forms.RightToLeft.No
		grp_PLS_Iptmode_1.Size = New System.Drawing.Size(130, 18)
		grp_PLS_Iptmode_1.TabIndex = 13
		grp_PLS_Iptmode_1.TabStop = True
		grp_PLS_Iptmode_1.Text = "2X A/B Phase"
		grp_PLS_Iptmode_0.BackColor = System.Drawing.SystemColors.Control
		grp_PLS_Iptmode_0.Cursor = System.Windows.Forms.Cursors.Default
		grp_PLS_Iptmode_0.Font = New System.Drawing.Font("Times New Roman", 9.0!)
		grp_PLS_Iptmode_0.ForeColor = System.Drawing.SystemColors.ControlText
		grp_PLS_Iptmode_0.Location = New System.Drawing.Point(9, 21)
		grp_PLS_Iptmode_0.Name = "grp_PLS_Iptmode_0"
		grp_PLS_Iptmode_0.RightToLeft = System.Windows.Forms.RightToLeft.No
		grp_PLS_Iptmode_0.Size = New System.Drawing.Size(118, 18)
		grp_PLS_Iptmode_0.TabIndex = 12
		grp_PLS_Iptmode_0.TabStop = True
		grp_PLS_Iptmode_0.Text = "1X A/B Phase"
		grp_Feedback_Src.BackColor = System.Drawing.SystemColors.Control
		grp_Feedback_Src.Controls.Add(txt_move_ratio)
		grp_Feedback_Src.Controls.Add(grp_Feedback_Src_1)
		grp_Feedback_Src.Controls.Add(grp_Feedback_Src_0)
		grp_Feedback_Src.Controls.Add(Label9)
		grp_Feedback_Src.Font = New System.Drawing.Font("Times New Roman", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		grp_Feedback_Src.ForeColor = System.Drawing.SystemColors.ControlText
		grp_Feedback_Src.Location = New System.Drawing.Point(9, 24)
		grp_Feedback_Src.Name = "grp_Feedback_Src"
		grp_Feedback_Src.RightToLeft = System.Windows.Forms.RightToLeft.No
		grp_Feedback_Src.Size = New System.Drawing.Size(295, 73)
		grp_Feedback_Src.TabIndex = 8
		grp_Feedback_Src.TabStop = False
		grp_Feedback_Src.Text = "Source"
		txt_move_ratio.AcceptsReturn = True
		txt_move_ratio.AutoSize = False
		txt_move_ratio.BackColor = System.Drawing.SystemColors.Window
		txt_move_ratio.Cursor = System.Windows.Forms.Cursors.IBeam
		txt_move_ratio.Font = New System.Drawing.Font("Times New Roman", 9.0!)
		txt_move_ratio.ForeColor = System.Drawing.SystemColors.WindowText
		txt_move_ratio.Location = New System.Drawing.Point(186, 44)
		txt_move_ratio.MaxLength = 0
		txt_move_ratio.Name = "txt_move_ratio"
		txt_move_ratio.RightToLeft = System.Windows.Forms.RightToLeft.No
		txt_move_ratio.Size = New System.Drawing.Size(68, 22)
		txt_move_ratio.TabIndex = 46
		txt_move_ratio.Text = "Text1"
		grp_Feedback_Src_1.BackColor = System.Drawing.SystemColors.Control
		grp_Feedback_Src_1.Cursor = System.Windows.Forms.Cursors.Default
		grp_Feedback_Src_1.Font = New System.Drawing.Font("Times New Roman", 9.0!)
		grp_Feedback_Src_1.ForeColor = System.Drawing.SystemColors.ControlText
		grp_Feedback_Src_1.Location = New System.Drawing.Point(141, 25)
		grp_Feedback_Src_1.Name = "grp_Feedback_Src_1"
		grp_Feedback_Src_1.RightToLeft = System.Windows.Forms.RightToLeft.No
		grp_Feedback_Src_1.Size = New System.Drawing.Size(130, 19)
		grp_Feedback_Src_1.TabIndex = 10
		grp_Feedback_Src_1.TabStop = True
		grp_Feedback_Src_1.Text = "Pulse Output (Interal)"
		grp_Feedback_Src_0.BackColor = System.Drawing.SystemColors.Control
		grp_Feedback_Src_0.Cursor = System.Windows.Forms.Cursors.Default
		grp_Feedback_Src_0.Font = New System.Drawing.Font("Times New Roman", 9.0!)
		grp_Feedback_Src_0.ForeColor = System.Drawing.SystemColors.ControlText
		grp_Feedback_Src_0.Location = New System.Drawing.Point(8, 25)
		grp_Feedback_Src_0.Name = "grp_Feedback_Src_0"
		grp_Feedback_Src_0.RightToLeft = System.Windows.Forms.RightToLeft.No
		grp_Feedback_Src_0.Size = New System.Drawing.Size(130, 19)
		grp_Feedback_Src_0.TabIndex = 9
		grp_Feedback_Src_0.TabStop = True
		grp_Feedback_Src_0.Text = "Encoder (External )"
		Label9.BackColor = System.Drawing.SystemColors.Control
		Label9.Cursor = System.Windows.Forms.Cursors.Default
		Label9.Font = New System.Drawing.Font("Times New Roman", 9.0!)
		Label9.ForeColor = System.Drawing.SystemColors.ControlText
		Label9.Location = New System.Drawing.Point(6, 48)
		Label9.Name = "Label9"
		Label9.RightToLeft = System.Windows.Forms.RightToLeft.No
		Label9.Size = New System.Drawing.Size(211, 22)
		Label9.TabIndex = 47
		Label9.Text = "Move Ratio (Feedback/Command) ="
		grp_PLS_outmode.BackColor = System.Drawing.SystemColors.Control
		grp_PLS_outmode.Controls.Add(grp_PLS_outmode_7)
		grp_PLS_outmode.Controls.Add(grp_PLS_outmode_6)
		grp_PLS_outmode.Controls.Add(grp_PLS_outmode_5)
		grp_PLS_outmode.Controls.Add(grp_PLS_outmode_4)
		grp_PLS_outmode.Controls.Add(grp_PLS_outmode_3)
		grp_PLS_outmode.Controls.Add(grp_PLS_outmode_2)
		grp_PLS_outmode.Controls.Add(grp_PLS_outmode_1)
		grp_PLS_outmode.Controls.Add(grp_PLS_outmode_0)
		grp_PLS_outmode.Font = New System.Drawing.Font("Times New Roman", 14.25!, System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		grp_PLS_outmode.ForeColor = System.Drawing.SystemColors.Highlight
		grp_PLS_outmode.Location = New System.Drawing.Point(8, 8)
		grp_PLS_outmode.Name = "grp_PLS_outmode"
		grp_PLS_outmode.RightToLeft = System.Windows.Forms.RightToLeft.No
		grp_PLS_outmode.Size = New System.Drawing.Size(314, 224)
		grp_PLS_outmode.TabIndex = 20
		grp_PLS_outmode.TabStop = False
		grp_PLS_outmode.Text = "Pulse Output Setting"
		grp_PLS_outmode_7.BackColor = System.Drawing.SystemColors.Control
		grp_PLS_outmode_7.Cursor = System.Windows.Forms.Cursors.Default
		grp_PLS_outmode_7.Font = New System.Drawing.Font("Times New Roman", 9.0!)
		grp_PLS_outmode_7.ForeColor = System.Drawing.SystemColors.ControlText
		grp_PLS_outmode_7.Location = New System.Drawing.Point(8, 192)
		grp_PLS_outmode_7.Name = "grp_PLS_outmode_7"
		grp_PLS_outmode_7.RightToLeft = System.Windows.Forms.RightToLeft.No
		grp_PLS_outmode_7.Size = New System.Drawing.Size(292, 24)
		grp_PLS_outmode_7.TabIndex = 8
		grp_PLS_outmode_7.TabStop = True
		grp_PLS_outmode_7.Text = "A/B Phase Lagging"
		grp_PLS_outmode_6.BackColor = System.Drawing.SystemColors.Control
		grp_PLS_outmode_6.Cursor = System.Windows.Forms.Cursors.Default
		grp_PLS_outmode_6.Font = New System.Drawing.Font("Times New Roman", 9.0!)
		grp_PLS_outmode_6.ForeColor = System.Drawing.SystemColors.ControlText
		grp_PLS_outmode_6.Location = New System.Drawing.Point(8, 168)
		grp_PLS_outmode_6.Name = "grp_PLS_outmode_6"
		grp_PLS_outmode_6.RightToLeft = System.Windows.Forms.RightToLeft.No
		grp_PLS_outmode_6.Size = New System.Drawing.Size(292, 24)
		grp_PLS_outmode_6.TabIndex = 7
		grp_PLS_outmode_6.TabStop = True
		grp_PLS_outmode_6.Text = "A/B Phase Leading"
		grp_PLS_outmode_5.BackColor = System.Drawing.SystemColors.Control
		grp_PLS_outmode_5.Cursor = System.Windows.Forms.Cursors.Default
		grp_PLS_outmode_5.Font = New System.Drawing.Font("Times New Roman", 9.0!)
		grp_PLS_outmode_5.ForeColor = System.Drawing.SystemColors.ControlText
		grp_PLS_outmode_5.Location = New System.Drawing.Point(9, 144)
		grp_PLS_outmode_5.Name = "grp_PLS_outmode_5"
		grp_PLS_outmode_5.RightToLeft = System.Windows.Forms.RightToLeft.No
		grp_PLS_outmode_5.Size = New System.Drawing.Size(292, 24)
		grp_PLS_outmode_5.TabIndex = 6
		grp_PLS_outmode_5.TabStop = True
		grp_PLS_outmode_5.Text = "CW/CCW Rising edge"
		grp_PLS_outmode_4.BackColor = System.Drawing.SystemColors.Control
		grp_PLS_outmode_4.Cursor = System.Windows.Forms.Cursors.Default
		grp_PLS_outmode_4.Font = New System.Drawing.Font("Times New Roman", 9.0!)
		grp_PLS_outmode_4.ForeColor = System.Drawing.SystemColors.ControlText
		grp_PLS_outmode_4.Location = New System.Drawing.Point(9, 120)
		grp_PLS_outmode_4.Name = "grp_PLS_outmode_4"
		grp_PLS_outmode_4.RightToLeft = System.Windows.Forms.RightToLeft.No
		grp_PLS_outmode_4.Size = New System.Drawing.Size(286, 24)
		grp_PLS_outmode_4.TabIndex = 5
		grp_PLS_outmode_4.TabStop = True
		grp_PLS_outmode_4.Text = "CW/CCW Falling edge"
		grp_PLS_outmode_3.BackColor = System.Drawing.SystemColors.Control
		grp_PLS_outmode_3.Cursor = System.Windows.Forms.Cursors.Default
		grp_PLS_outmode_3.Font = New System.Drawing.Font("Times New Roman", 9.0!)
		grp_PLS_outmode_3.ForeColor = System.Drawing.SystemColors.ControlText
		grp_PLS_outmode_3.Location = New System.Drawing.Point(9, 96)
		grp_PLS_outmode_3.Name = "grp_PLS_outmode_3"
		grp_PLS_outmode_3.RightToLeft = System.Windows.Forms.RightToLeft.No
		grp_PLS_outmode_3.Size = New System.Drawing.Size(289, 24)
		grp_PLS_outmode_3.TabIndex = 4
		grp_PLS_outmode_3.TabStop = True
		grp_PLS_outmode_3.Text = "OUT/DIR -- OUT is rising edge, DIR+ is low level"
		grp_PLS_outmode_2.BackColor = System.Drawing.SystemColors.Control
		grp_PLS_outmode_2.Cursor = System.Windows.Forms.Cursors.Default
		grp_PLS_outmode_2.Font = New System.Drawing.Font("Times New Roman", 9.0!)
		grp_PLS_outmode_2.ForeColor = System.Drawing.SystemColors.ControlText
		grp_PLS_outmode_2.Location = New System.Drawing.Point(9, 72)
		grp_PLS_outmode_2.Name = "grp_PLS_outmode_2"
		grp_PLS_outmode_2.RightToLeft = System.Windows.Forms.RightToLeft.No
		grp_PLS_outmode_2.Size = New System.Drawing.Size(292, 24)
		grp_PLS_outmode_2.TabIndex = 3
		grp_PLS_outmode_2.TabStop = True
		grp_PLS_outmode_2.Text = "OUT/DIR -- OUT is falling edge, DIR+ is low level"
		grp_PLS_outmode_1.BackColor = System.Drawing.SystemColors.Control
		grp_PLS_outmode_1.Cursor = System.Windows.Forms.Cursors.Default
		grp_PLS_outmode_1.Font = New System.Drawing.Font("Times New Roman", 9.0!)
		grp_PLS_outmode_1.ForeColor = System.Drawing.SystemColors.ControlText
		grp_PLS_outmode_1.Location = New System.Drawing.Point(9, 48)
		grp_PLS_outmode_1.Name = "grp_PLS_outmode_1"
		grp_PLS_outmode_1.RightToLeft = System.Windows.Forms.RightToLeft.No
		grp_PLS_outmode_1.Size = New System.Drawing.Size(283, 24)
		grp_PLS_outmode_1.TabIndex = 2
		grp_PLS_outmode_1.TabStop = True
		grp_PLS_outmode_1.Text = "OUT/DIR -- OUT is rising edge, DIR+ is high level"
		grp_PLS_outmode_0.BackColor = System.Drawing.SystemColors.Control
		grp_PLS_outmode_0.Cursor = System.Windows.Forms.Cursors.Default
		grp_PLS_outmode_0.Font = New System.Drawing.Font("Times New Roman", 9.0!)
		grp_PLS_outmode_0.ForeColor = System.Drawing.SystemColors.ControlText
		grp_PLS_outmode_0.Location = New System.Drawing.Point(9, 24)
		grp_PLS_outmode_0.Name = "grp_PLS_outmode_0"
		grp_PLS_outmode_0.RightToLeft = System.Windows.Forms.RightToLeft.No
		grp_PLS_outmode_0.Size = New System.Drawing.Size(287, 24)
		grp_PLS_outmode_0.TabIndex = 1
		grp_PLS_outmode_0.TabStop = True
		grp_PLS_outmode_0.Text = "OUT/DIR -- OUT is falling edge, DIR+ is high level"
		Next_Card.BackColor = System.Drawing.SystemColors.Control
		Next_Card.Cursor = System.Windows.Forms.Cursors.Default
		Next_Card.Font = New System.Drawing.Font("Times New Roman", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Next_Card.ForeColor = System.Drawing.SystemColors.ControlText
		Next_Card.Location = New System.Drawing.Point(632, 496)
		Next_Card.Name = "Next_Card"
		Next_Card.RightToLeft = System.Windows.Forms.RightToLeft.No
		Next_Card.Size = New System.Drawing.Size(112, 32)
		Next_Card.TabIndex = 80
		Next_Card.Text = "Next Card"
		Next_Axis.BackColor = System.Drawing.SystemColors.Control
		Next_Axis.Cursor = System.Windows.Forms.Cursors.Default
		Next_Axis.Font = New System.Drawing.Font("Times New Roman", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Next_Axis.ForeColor = System.Drawing.SystemColors.ControlText
		Next_Axis.Location = New System.Drawing.Point(632, 536)
		Next_Axis.Name = "Next_Axis"
		Next_Axis.RightToLeft = System.Windows.Forms.RightToLeft.No
		Next_Axis.Size = New System.Drawing.Size(112, 32)
		Next_Axis.TabIndex = 79
		Next_Axis.Text = "Next Axis"
		Frame9.BackColor = System.Drawing.SystemColors.Control
		Frame9.Controls.Add(Label7)
		Frame9.Controls.Add(Label6)
		Frame9.Controls.Add(Label4)
		Frame9.Controls.Add(Label5)
		Frame9.Controls.Add(Label8)
		Frame9.Controls.Add(DBoolean4)
		Frame9.Controls.Add(_Label1_0)
		Frame9.Controls.Add(_Label1_1)
		Frame9.Controls.Add(_Label1_2)
		Frame9.Controls.Add(_Label1_3)
		Frame9.Controls.Add(_Label1_4)
		Frame9.Controls.Add(_Label1_5)
		Frame9.Controls.Add(_Label1_6)
		Frame9.Controls.Add(_Label1_7)
		Frame9.Controls.Add(_Label1_8)
		Frame9.Controls.Add(_Label1_9)
		Frame9.Controls.Add(Label10)
		Frame9.Font = New System.Drawing.Font("Times New Roman", 12.0!, System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Frame9.ForeColor = System.Drawing.SystemColors.Highlight
		Frame9.Location = New System.Drawing.Point(632, 64)
		Frame9.Name = "Frame9"
		Frame9.RightToLeft = System.Windows.Forms.RightToLeft.No
		Frame9.Size = New System.Drawing.Size(112, 424)
		Frame9.TabIndex = 81
		Frame9.TabStop = False
		Frame9.Text = "I/O Status"
		Label7.BackColor = System.Drawing.SystemColors.Control
		Label7.Cursor = System.Windows.Forms.Cursors.Default
		Label7.ForeColor = System.Drawing.SystemColors.ControlText
		Label7.Location = New System.Drawing.Point(45, 312)
		Label7.Name = "Label7"
		Label7.RightToLeft = System.Windows.Forms.RightToLeft.No
		Label7.Size = New System.Drawing.Size(47, 19)
		Label7.TabIndex = 101
		Label7.Text = "LTC"
		Label6.BackColor = System.Drawing.SystemColors.Control
		Label6.Cursor = System.Windows.Forms.Cursors.Default
		Label6.ForeColor = System.Drawing.SystemColors.ControlText
		Label6.Location = New System.Drawing.Point(43, 285)
		Label6.Name = "Label6"
		Label6.RightToLeft = System.Windows.Forms.RightToLeft.No
		Label6.Size = New System.Drawing.Size(47, 19)
		Label6.TabIndex = 100
		Label6.Text = "CLR"
		Label4.BackColor = System.Drawing.SystemColors.Control
		Label4.Cursor = System.Windows.Forms.Cursors.Default
		Label4.ForeColor = System.Drawing.SystemColors.ControlText
		Label4.Location = New System.Drawing.Point(45, 208)
		Label4.Name = "Label4"
		Label4.RightToLeft = System.Windows.Forms.RightToLeft.No
		Label4.Size = New System.Drawing.Size(47, 19)
		Label4.TabIndex = 99
		Label4.Text = "PCS"
		Label5.BackColor = System.Drawing.SystemColors.Control
		Label5.Cursor = System.Windows.Forms.Cursors.Default
		Label5.ForeColor = System.Drawing.SystemColors.ControlText
		Label5.Location = New System.Drawing.Point(44, 180)
		Label5.Name = "Label5"
		Label5.RightToLeft = System.Windows.Forms.RightToLeft.No
		Label5.Size = New System.Drawing.Size(47, 16)
		Label5.TabIndex = 98
		Label5.Text = "EMG"
		Label8.BackColor = System.Drawing.SystemColors.Control
		Label8.Cursor = System.Windows.Forms.Cursors.Default
		Label8.ForeColor = System.Drawing.SystemColors.ControlText
		Label8.Location = New System.Drawing.Point(44, 152)
		Label8.Name = "Label8"
		Label8.RightToLeft = System.Windows.Forms.RightToLeft.No
		Label8.Size = New System.Drawing.Size(47, 19)
		Label8.TabIndex = 97
		Label8.Text = "DIR"
		DBoolean4.ContainingControl = Me
		DBoolean4.Enabled = True
		DBoolean4.Location = New System.Drawing.Point(16, 24)
		DBoolean4.Name = "DBoolean4"
		DBoolean4.OcxState = CType(resources.GetObject("DBoolean4.OcxState"), System.Windows.Forms.AxHost.State)
		DBoolean4.Size = New System.Drawing.Size(25, 392)
		DBoolean4.TabIndex = 96
		_Label1_0.BackColor = System.Drawing.SystemColors.Control
		_Label1_0.Cursor = System.Windows.Forms.Cursors.Default
		_Label1_0.ForeColor = System.Drawing.SystemColors.ControlText
		_Label1_0.Location = New System.Drawing.Point(44, 25)
		_Label1_0.Name = "_Label1_0"
		_Label1_0.RightToLeft = System.Windows.Forms.RightToLeft.No
		_Label1_0.Size = New System.Drawing.Size(47, 20)
		_Label1_0.TabIndex = 54
		_Label1_0.Text = "RDY"
		_Label1_1.BackColor = System.Drawing.SystemColors.Control
		_Label1_1.Cursor = System.Windows.Forms.Cursors.Default
		_Label1_1.ForeColor = System.Drawing.SystemColors.ControlText
		_Label1_1.Location = New System.Drawing.Point(44, 48)
		_Label1_1.Name = "_Label1_1"
		_Label1_1.RightToLeft = System.Windows.Forms.RightToLeft.No
		_Label1_1.Size = New System.Drawing.Size(47, 20)
		_Label1_1.TabIndex = 53
		_Label1_1.Text = "ALM"
		_Label1_2.BackColor = System.Drawing.SystemColors.Control
		_Label1_2.Cursor = System.Windows.Forms.Cursors.Default
		_Label1_2.ForeColor = System.Drawing.SystemColors.ControlText
		_Label1_2.Location = New System.Drawing.Point(44, 80)
		_Label1_2.Name = "_Label1_2"
		_Label1_2.RightToLeft = System.Windows.Forms.RightToLeft.No
		_Label1_2.Size = New System.Drawing.Size(47, 20)
		_Label1_2.TabIndex = 52
		_Label1_2.Text = "+EL"
		_Label1_3.BackColor = System.Drawing.SystemColors.Control
		_Label1_3.Cursor = System.Windows.Forms.Cursors.Default
		_Label1_3.ForeColor = System.Drawing.SystemColors.ControlText
		_Label1_3.Location = New System.Drawing.Point(44, 104)
		_Label1_3.Name = "_Label1_3"
		_Label1_3.RightToLeft = System.Windows.Forms.RightToLeft.No
		_Label1_3.Size = New System.Drawing.Size(47, 19)
		_Label1_3.TabIndex = 51
		_Label1_3.Text = "-EL"
		_Label1_4.BackColor = System.Drawing.SystemColors.Control
		_Label1_4.Cursor = System.Windows.Forms.Cursors.Default
		_Label1_4.ForeColor = System.Drawing.SystemColors.ControlText
		_Label1_4.Location = New System.Drawing.Point(44, 128)
		_Label1_4.Name = "_Label1_4"
		_Label1_4.RightToLeft = System.Windows.Forms.RightToLeft.No
		_Label1_4.Size = New System.Drawing.Size(47, 20)
		_Label1_4.TabIndex = 50
		_Label1_4.Text = "ORG"
		_Label1_5.BackColor = System.Drawing.SystemColors.Control
		_Label1_5.Cursor = System.Windows.Forms.Cursors.Default
		_Label1_5.ForeColor = System.Drawing.SystemColors.ControlText
		_Label1_5.Location = New System.Drawing.Point(44, 232)
		_Label1_5.Name = "_Label1_5"
		_Label1_5.RightToLeft = System.Windows.Forms.RightToLeft.No
		_Label1_5.Size = New System.Drawing.Size(47, 19)
		_Label1_5.TabIndex = 49
		_Label1_5.Text = "ERC"
		_Label1_6.BackColor = System.Drawing.SystemColors.Control
		_Label1_6.Cursor = System.Windows.Forms.Cursors.Default
		_Label1_6.ForeColor = System.Drawing.SystemColors.ControlText
		_Label1_6.Location = New System.Drawing.Point(44, 256)
		_Label1_6.Name = "_Label1_6"
		_Label1_6.RightToLeft = System.Windows.Forms.RightToLeft.No
		_Label1_6.Size = New System.Drawing.Size(47, 20)
		_Label1_6.TabIndex = 48
		_Label1_6.Text = "EZ"
		_Label1_7.BackColor = System.Drawing.SystemColors.Control
		_Label1_7.Cursor = System.Windows.Forms.Cursors.Default
		_Label1_7.ForeColor = System.Drawing.SystemColors.ControlText
		_Label1_7.Location = New System.Drawing.Point(44, 336)
		_Label1_7.Name = "_Label1_7"
		_Label1_7.RightToLeft = System.Windows.Forms.RightToLeft.No
		_Label1_7.Size = New System.Drawing.Size(47, 19)
		_Label1_7.TabIndex = 47
		_Label1_7.Text = "SD"
		_Label1_8.BackColor = System.Drawing.SystemColors.Control
		_Label1_8.Cursor = System.Windows.Forms.Cursors.Default
		_Label1_8.ForeColor = System.Drawing.SystemColors.ControlText
		_Label1_8.Location = New System.Drawing.Point(44, 360)
		_Label1_8.Name = "_Label1_8"
		_Label1_8.RightToLeft = System.Windows.Forms.RightToLeft.No
		_Label1_8.Size = New System.Drawing.Size(47, 20)
		_Label1_8.TabIndex = 46
		_Label1_8.Text = "INP"
		_Label1_9.BackColor = System.Drawing.SystemColors.Control
		_Label1_9.Cursor = System.Windows.Forms.Cursors.Default
		_Label1_9.ForeColor = System.Drawing.SystemColors.ControlText
		_Label1_9.Location = New System.Drawing.Point(44, 387)
		_Label1_9.Name = "_Label1_9"
		_Label1_9.RightToLeft = System.Windows.Forms.RightToLeft.No
		_Label1_9.Size = New System.Drawing.Size(52, 20)
		_Label1_9.TabIndex = 45
		_Label1_9.Text = "SVON"
		Label10.BackColor = System.Drawing.SystemColors.Control
		Label10.Cursor = System.Windows.Forms.Cursors.Default
		Label10.Font = New System.Drawing.Font("Times New Roman", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Label10.ForeColor = System.Drawing.SystemColors.ControlText
		Label10.Location = New System.Drawing.Point(26, 332)
		Label10.Name = "Label10"
		Label10.RightToLeft = System.Windows.Forms.RightToLeft.No
		Label10.Size = New System.Drawing.Size(25, 20)
		Label10.TabIndex = 44
		Timer1.Enabled = True
		Me.AutoScaleBaseSize = New System.Drawing.Size(6, 14)
		Me.AutoScroll = True
		Me.BackColor = System.Drawing.SystemColors.Control
		Me.ClientSize = New System.Drawing.Size(754, 626)
		Me.ControlBox = False
		Me.Controls.Add(Frame9)
		Me.Controls.Add(Next_Card)
		Me.Controls.Add(Next_Axis)
		Me.Controls.Add(TabControl1)
		Me.Controls.Add(Configurate_Card_Label)
		Me.Controls.Add(Configurate_Axis_Label)
		Me.Controls.Add(Save_Config)
		Me.Controls.Add(Close_Renamed)
		Me.Controls.Add(Label1)
		Me.Cursor = System.Windows.Forms.Cursors.Default
		Me.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedToolWindow
		Me.Location = New System.Drawing.Point(260, 0)
		Me.MaximizeBox = False
		Me.MinimizeBox = False
		Me.Name = "Config58"
		Me.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.StartPosition = System.Windows.Forms.FormStartPosition.Manual
		Me.Text = "Configuration"
		Frame5.ResumeLayout(False)
		_Frame3_4.ResumeLayout(False)
		grp_EZ_logic.ResumeLayout(False)
		_Frame3_3.ResumeLayout(False)
		grp_org_logic.ResumeLayout(False)
		_Frame3_2.ResumeLayout(False)
		grp_Hardware_EL_Mode.ResumeLayout(False)
		grp_el_enable.ResumeLayout(False)
		grp_set_Soft_Limit_mode.ResumeLayout(False)
		GroupBox6.ResumeLayout(False)
		grp_LIMIT_Logic.ResumeLayout(False)
		Frame13.ResumeLayout(False)
		_Frame3_5.ResumeLayout(False)
		grp_ERC_Pulse_Width.ResumeLayout(False)
		grp_erc_logic.ResumeLayout(False)
		grp_erc_mode.ResumeLayout(False)
		_Frame3_1.ResumeLayout(False)
		grp_inp_logic.ResumeLayout(False)
		grp_inp_enable.ResumeLayout(False)
		_Frame3_0.ResumeLayout(False)
		grp_alm_mode.ResumeLayout(False)
		grp_alm_logic.ResumeLayout(False)
		TabControl1.ResumeLayout(False)
		IO_Config_1.ResumeLayout(False)
		IO_Config_2.ResumeLayout(False)
		GroupBox3.ResumeLayout(False)
		GroupBox1.ResumeLayout(False)
		grp_ltc_src.ResumeLayout(False)
		grp_ltc_logic.ResumeLayout(False)
		GroupBox2.ResumeLayout(False)
		grp_pcs_logic.ResumeLayout(False)
		GroupBox11.ResumeLayout(False)
		grp_sd_enable.ResumeLayout(False)
		grp_sd_latch.ResumeLayout(False)
		grp_sd_logic.ResumeLayout(False)
		grp_sd_mode.ResumeLayout(False)
		GroupBox7.ResumeLayout(False)
		GroupBox4.ResumeLayout(False)
		grp_pin23_Select.ResumeLayout(False)
		INT_Config.ResumeLayout(False)
		grp_chk_int_factor.ResumeLayout(False)
		Frame14.ResumeLayout(False)
		grp_PLS_logic.ResumeLayout(False)
		grp_PLS_Iptmode.ResumeLayout(False)
		grp_Feedback_Src.ResumeLayout(False)
		grp_PLS_outmode.ResumeLayout(False)
		Frame9.ResumeLayout(False)
		CType(DBoolean4, System.ComponentModel.ISupportInitialize).EndInit()
		Me.ResumeLayout(False)

	End Sub
End Class
