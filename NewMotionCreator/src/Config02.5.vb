Option Strict Off
Option Explicit On

Imports System.Threading.Thread
Partial Friend Class Config02
	Inherits System.Windows.Forms.Form
	
#Region "Windows Form Designer generated code "
	<System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponentPart4()
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(Config02))
        '
        'grp_PLS_Iptmode_3
        '
		Me.grp_PLS_Iptmode_3.ForeColor = System.Drawing.SystemColors.ControlText
		Me.grp_PLS_Iptmode_3.Location = New System.Drawing.Point(141, 42)
		Me.grp_PLS_Iptmode_3.Name = "grp_PLS_Iptmode_3"
		Me.grp_PLS_Iptmode_3.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.grp_PLS_Iptmode_3.Size = New System.Drawing.Size(136, 18)
		Me.grp_PLS_Iptmode_3.TabIndex = 15
		Me.grp_PLS_Iptmode_3.TabStop = True
		Me.grp_PLS_Iptmode_3.Text = "CW / CCW"
		'
		'grp_PLS_Iptmode_2
		'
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
		'
		'grp_PLS_Iptmode_1
		'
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
		'
		'grp_PLS_Iptmode_0
		'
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
		'
		'grp_Feedback_Src
		'
		Me.grp_Feedback_Src.BackColor = System.Drawing.SystemColors.Control
		Me.grp_Feedback_Src.Controls.Add(Me.txt_move_ratio)
		Me.grp_Feedback_Src.Controls.Add(Me.grp_Feedback_Src_1)
		Me.grp_Feedback_Src.Controls.Add(Me.grp_Feedback_Src_0)
		Me.grp_Feedback_Src.Controls.Add(Me.Label9)
		Me.grp_Feedback_Src.Font = New System.Drawing.Font("Times New Roman", 12!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.grp_Feedback_Src.ForeColor = System.Drawing.SystemColors.ControlText
		Me.grp_Feedback_Src.Location = New System.Drawing.Point(9, 32)
		Me.grp_Feedback_Src.Name = "grp_Feedback_Src"
		Me.grp_Feedback_Src.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.grp_Feedback_Src.Size = New System.Drawing.Size(295, 73)
		Me.grp_Feedback_Src.TabIndex = 8
		Me.grp_Feedback_Src.TabStop = False
		Me.grp_Feedback_Src.Text = "Source"
		'
		'txt_move_ratio
		'
		Me.txt_move_ratio.AcceptsReturn = True
		Me.txt_move_ratio.AutoSize = False
		Me.txt_move_ratio.BackColor = System.Drawing.SystemColors.Window
		Me.txt_move_ratio.Cursor = System.Windows.Forms.Cursors.IBeam
		Me.txt_move_ratio.Font = New System.Drawing.Font("Times New Roman", 9.0!)
		Me.txt_move_ratio.ForeColor = System.Drawing.SystemColors.WindowText
		Me.txt_move_ratio.Location = New System.Drawing.Point(186, 44)
		Me.txt_move_ratio.MaxLength = 0
		Me.txt_move_ratio.Name = "txt_move_ratio"
		Me.txt_move_ratio.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.txt_move_ratio.Size = New System.Drawing.Size(68, 22)
		Me.txt_move_ratio.TabIndex = 46
		Me.txt_move_ratio.Text = "Text1"
		'
		'grp_Feedback_Src_1
		'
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
		'
		'grp_Feedback_Src_0
		'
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
		'
		'Label9
		'
		Me.Label9.BackColor = System.Drawing.SystemColors.Control
		Me.Label9.Cursor = System.Windows.Forms.Cursors.Default
		Me.Label9.Font = New System.Drawing.Font("Times New Roman", 9.0!)
		Me.Label9.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Label9.Location = New System.Drawing.Point(6, 48)
		Me.Label9.Name = "Label9"
		Me.Label9.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Label9.Size = New System.Drawing.Size(211, 22)
		Me.Label9.TabIndex = 47
		Me.Label9.Text = "Move Ratio (Feedback/Command) ="
		'
		'grp_PLS_outmode
		'
		Me.grp_PLS_outmode.BackColor = System.Drawing.SystemColors.Control
		Me.grp_PLS_outmode.Controls.Add(Me.grp_PLS_outmode_5)
		Me.grp_PLS_outmode.Controls.Add(Me.grp_PLS_outmode_4)
		Me.grp_PLS_outmode.Controls.Add(Me.grp_PLS_outmode_3)
		Me.grp_PLS_outmode.Controls.Add(Me.grp_PLS_outmode_2)
		Me.grp_PLS_outmode.Controls.Add(Me.grp_PLS_outmode_1)
		Me.grp_PLS_outmode.Controls.Add(Me.grp_PLS_outmode_0)
		Me.grp_PLS_outmode.Font = New System.Drawing.Font("Times New Roman", 14.25!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.grp_PLS_outmode.ForeColor = System.Drawing.SystemColors.Highlight
		Me.grp_PLS_outmode.Location = New System.Drawing.Point(8, 8)
		Me.grp_PLS_outmode.Name = "grp_PLS_outmode"
		Me.grp_PLS_outmode.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.grp_PLS_outmode.Size = New System.Drawing.Size(314, 176)
		Me.grp_PLS_outmode.TabIndex = 20
		Me.grp_PLS_outmode.TabStop = False
		Me.grp_PLS_outmode.Text = "Pulse Output Setting"
		'
		'grp_PLS_outmode_5
		'
		Me.grp_PLS_outmode_5.BackColor = System.Drawing.SystemColors.Control
		Me.grp_PLS_outmode_5.Cursor = System.Windows.Forms.Cursors.Default
		Me.grp_PLS_outmode_5.Font = New System.Drawing.Font("Times New Roman", 9.0!)
		Me.grp_PLS_outmode_5.ForeColor = System.Drawing.SystemColors.ControlText
		Me.grp_PLS_outmode_5.Location = New System.Drawing.Point(9, 144)
		Me.grp_PLS_outmode_5.Name = "grp_PLS_outmode_5"
		Me.grp_PLS_outmode_5.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.grp_PLS_outmode_5.Size = New System.Drawing.Size(292, 24)
		Me.grp_PLS_outmode_5.TabIndex = 6
		Me.grp_PLS_outmode_5.TabStop = True
		Me.grp_PLS_outmode_5.Text = "CW/CCW Rising edge"
		'
		'grp_PLS_outmode_4
		'
		Me.grp_PLS_outmode_4.BackColor = System.Drawing.SystemColors.Control
		Me.grp_PLS_outmode_4.Cursor = System.Windows.Forms.Cursors.Default
		Me.grp_PLS_outmode_4.Font = New System.Drawing.Font("Times New Roman", 9.0!)
		Me.grp_PLS_outmode_4.ForeColor = System.Drawing.SystemColors.ControlText
		Me.grp_PLS_outmode_4.Location = New System.Drawing.Point(9, 120)
		Me.grp_PLS_outmode_4.Name = "grp_PLS_outmode_4"
		Me.grp_PLS_outmode_4.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.grp_PLS_outmode_4.Size = New System.Drawing.Size(286, 24)
		Me.grp_PLS_outmode_4.TabIndex = 5
		Me.grp_PLS_outmode_4.TabStop = True
		Me.grp_PLS_outmode_4.Text = "CW/CCW Falling edge"
		'
		'grp_PLS_outmode_3
		'
		Me.grp_PLS_outmode_3.BackColor = System.Drawing.SystemColors.Control
		Me.grp_PLS_outmode_3.Cursor = System.Windows.Forms.Cursors.Default
		Me.grp_PLS_outmode_3.Font = New System.Drawing.Font("Times New Roman", 9.0!)
		Me.grp_PLS_outmode_3.ForeColor = System.Drawing.SystemColors.ControlText
		Me.grp_PLS_outmode_3.Location = New System.Drawing.Point(9, 96)
		Me.grp_PLS_outmode_3.Name = "grp_PLS_outmode_3"
		Me.grp_PLS_outmode_3.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.grp_PLS_outmode_3.Size = New System.Drawing.Size(289, 24)
		Me.grp_PLS_outmode_3.TabIndex = 4
		Me.grp_PLS_outmode_3.TabStop = True
		Me.grp_PLS_outmode_3.Text = "OUT/DIR -- OUT is rising edge, DIR+ is low level"
		'
		'grp_PLS_outmode_2
		'
		Me.grp_PLS_outmode_2.BackColor = System.Drawing.SystemColors.Control
		Me.grp_PLS_outmode_2.Cursor = System.Windows.Forms.Cursors.Default
		Me.grp_PLS_outmode_2.Font = New System.Drawing.Font("Times New Roman", 9.0!)
		Me.grp_PLS_outmode_2.ForeColor = System.Drawing.SystemColors.ControlText
		Me.grp_PLS_outmode_2.Location = New System.Drawing.Point(9, 72)
		Me.grp_PLS_outmode_2.Name = "grp_PLS_outmode_2"
		Me.grp_PLS_outmode_2.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.grp_PLS_outmode_2.Size = New System.Drawing.Size(292, 24)
		Me.grp_PLS_outmode_2.TabIndex = 3
		Me.grp_PLS_outmode_2.TabStop = True
		Me.grp_PLS_outmode_2.Text = "OUT/DIR -- OUT is falling edge, DIR+ is low level"
		'
		'grp_PLS_outmode_1
		'
		Me.grp_PLS_outmode_1.BackColor = System.Drawing.SystemColors.Control
		Me.grp_PLS_outmode_1.Cursor = System.Windows.Forms.Cursors.Default
		Me.grp_PLS_outmode_1.Font = New System.Drawing.Font("Times New Roman", 9.0!)
		Me.grp_PLS_outmode_1.ForeColor = System.Drawing.SystemColors.ControlText
		Me.grp_PLS_outmode_1.Location = New System.Drawing.Point(9, 48)
		Me.grp_PLS_outmode_1.Name = "grp_PLS_outmode_1"
		Me.grp_PLS_outmode_1.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.grp_PLS_outmode_1.Size = New System.Drawing.Size(283, 24)
		Me.grp_PLS_outmode_1.TabIndex = 2
		Me.grp_PLS_outmode_1.TabStop = True
		Me.grp_PLS_outmode_1.Text = "OUT/DIR -- OUT is rising edge, DIR+ is high level"
		'
		'grp_PLS_outmode_0
		'
		Me.grp_PLS_outmode_0.BackColor = System.Drawing.SystemColors.Control
		Me.grp_PLS_outmode_0.Cursor = System.Windows.Forms.Cursors.Default
		Me.grp_PLS_outmode_0.Font = New System.Drawing.Font("Times New Roman", 9.0!)
		Me.grp_PLS_outmode_0.ForeColor = System.Drawing.SystemColors.ControlText
		Me.grp_PLS_outmode_0.Location = New System.Drawing.Point(9, 24)
		Me.grp_PLS_outmode_0.Name = "grp_PLS_outmode_0"
		Me.grp_PLS_outmode_0.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.grp_PLS_outmode_0.Size = New System.Drawing.Size(287, 24)
		Me.grp_PLS_outmode_0.TabIndex = 1
		Me.grp_PLS_outmode_0.TabStop = True
		Me.grp_PLS_outmode_0.Text = "OUT/DIR -- OUT is falling edge, DIR+ is high level"
		'
		'Next_Card
		'
		Me.Next_Card.BackColor = System.Drawing.SystemColors.Control
		Me.Next_Card.Cursor = System.Windows.Forms.Cursors.Default
		Me.Next_Card.Font = New System.Drawing.Font("Times New Roman", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Next_Card.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Next_Card.Location = New System.Drawing.Point(632, 408)
		Me.Next_Card.Name = "Next_Card"
		Me.Next_Card.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Next_Card.Size = New System.Drawing.Size(112, 48)
		Me.Next_Card.TabIndex = 80
		Me.Next_Card.Text = "Next Card"
		'
		'Next_Axis
		'
		Me.Next_Axis.BackColor = System.Drawing.SystemColors.Control
		Me.Next_Axis.Cursor = System.Windows.Forms.Cursors.Default
		Me.Next_Axis.Font = New System.Drawing.Font("Times New Roman", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Next_Axis.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Next_Axis.Location = New System.Drawing.Point(632, 496)
		Me.Next_Axis.Name = "Next_Axis"
		Me.Next_Axis.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Next_Axis.Size = New System.Drawing.Size(112, 40)
		Me.Next_Axis.TabIndex = 79
		Me.Next_Axis.Text = "Next Axis"
		'
		'Frame9
		'
		Me.Frame9.BackColor = System.Drawing.SystemColors.Control
		Me.Frame9.Controls.Add(Me.DBoolean4)
		Me.Frame9.Controls.Add(Me.Label7)
		Me.Frame9.Controls.Add(Me.Label6)
		Me.Frame9.Controls.Add(Me.Label4)
		Me.Frame9.Controls.Add(Me.Label5)
		Me.Frame9.Controls.Add(Me.Label8)
		Me.Frame9.Controls.Add(Me._Label1_0)
		Me.Frame9.Controls.Add(Me._Label1_1)
		Me.Frame9.Controls.Add(Me._Label1_2)
		Me.Frame9.Controls.Add(Me._Label1_3)
		Me.Frame9.Controls.Add(Me._Label1_4)
		Me.Frame9.Controls.Add(Me._Label1_5)
		Me.Frame9.Controls.Add(Me._Label1_6)
		Me.Frame9.Controls.Add(Me._Label1_7)
		Me.Frame9.Controls.Add(Me._Label1_8)
		Me.Frame9.Controls.Add(Me._Label1_9)
		Me.Frame9.Controls.Add(Me.Label10)
		Me.Frame9.Font = New System.Drawing.Font("Times New Roman", 12.0!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Frame9.ForeColor = System.Drawing.SystemColors.Highlight
		Me.Frame9.Location = New System.Drawing.Point(632, 64)
		Me.Frame9.Name = "Frame9"
		Me.Frame9.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Frame9.Size = New System.Drawing.Size(112, 424)
		Me.Frame9.TabIndex = 81
		Me.Frame9.TabStop = False
		Me.Frame9.Text = "I/O Status"
		'
		'DBoolean4
		'
		Me.DBoolean4.ContainingControl = Me
		Me.DBoolean4.Enabled = True
		Me.DBoolean4.Location = New System.Drawing.Point(16, 24)
		Me.DBoolean4.Name = "DBoolean4"
		Me.DBoolean4.OcxState = CType(resources.GetObject("DBoolean4.OcxState"), System.Windows.Forms.AxHost.State)
		Me.DBoolean4.Size = New System.Drawing.Size(25, 392)
		Me.DBoolean4.TabIndex = 103
		'
		'Label7
		'
		Me.Label7.BackColor = System.Drawing.SystemColors.Control
		Me.Label7.Cursor = System.Windows.Forms.Cursors.Default
		Me.Label7.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Label7.Location = New System.Drawing.Point(45, 312)
		Me.Label7.Name = "Label7"
		Me.Label7.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Label7.Size = New System.Drawing.Size(47, 19)
		Me.Label7.TabIndex = 101
		Me.Label7.Text = "LTC"
		'
		'Label6
		'
		Me.Label6.BackColor = System.Drawing.SystemColors.Control
		Me.Label6.Cursor = System.Windows.Forms.Cursors.Default
		Me.Label6.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Label6.Location = New System.Drawing.Point(43, 285)
		Me.Label6.Name = "Label6"
		Me.Label6.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Label6.Size = New System.Drawing.Size(47, 19)
		Me.Label6.TabIndex = 100
		Me.Label6.Text = "CLR"
		'
		'Label4
		'
		Me.Label4.BackColor = System.Drawing.SystemColors.Control
		Me.Label4.Cursor = System.Windows.Forms.Cursors.Default
		Me.Label4.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Label4.Location = New System.Drawing.Point(45, 208)
		Me.Label4.Name = "Label4"
		Me.Label4.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Label4.Size = New System.Drawing.Size(47, 19)
		Me.Label4.TabIndex = 99
		Me.Label4.Text = "PCS"
		'
		'Label5
		'
		Me.Label5.BackColor = System.Drawing.SystemColors.Control
		Me.Label5.Cursor = System.Windows.Forms.Cursors.Default
		Me.Label5.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Label5.Location = New System.Drawing.Point(44, 180)
		Me.Label5.Name = "Label5"
		Me.Label5.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Label5.Size = New System.Drawing.Size(47, 16)
		Me.Label5.TabIndex = 98
		Me.Label5.Text = "EMG"
		'
		'Label8
		'
		Me.Label8.BackColor = System.Drawing.SystemColors.Control
		Me.Label8.Cursor = System.Windows.Forms.Cursors.Default
		Me.Label8.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Label8.Location = New System.Drawing.Point(44, 152)
		Me.Label8.Name = "Label8"
		Me.Label8.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Label8.Size = New System.Drawing.Size(47, 19)
		Me.Label8.TabIndex = 97
		Me.Label8.Text = "DIR"
		'
		'_Label1_0
		'
		Me._Label1_0.BackColor = System.Drawing.SystemColors.Control
		Me._Label1_0.Cursor = System.Windows.Forms.Cursors.Default
		Me._Label1_0.ForeColor = System.Drawing.SystemColors.ControlText
		Me._Label1_0.Location = New System.Drawing.Point(44, 25)
		Me._Label1_0.Name = "_Label1_0"
		Me._Label1_0.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._Label1_0.Size = New System.Drawing.Size(47, 20)
		Me._Label1_0.TabIndex = 54
		Me._Label1_0.Text = "RDY"
		'
		'_Label1_1
		'
		Me._Label1_1.BackColor = System.Drawing.SystemColors.Control
		Me._Label1_1.Cursor = System.Windows.Forms.Cursors.Default
		Me._Label1_1.ForeColor = System.Drawing.SystemColors.ControlText
		Me._Label1_1.Location = New System.Drawing.Point(44, 48)
		Me._Label1_1.Name = "_Label1_1"
		Me._Label1_1.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._Label1_1.Size = New System.Drawing.Size(47, 20)
		Me._Label1_1.TabIndex = 53
		Me._Label1_1.Text = "ALM"
		'
		'_Label1_2
		'
		Me._Label1_2.BackColor = System.Drawing.SystemColors.Control
		Me._Label1_2.Cursor = System.Windows.Forms.Cursors.Default
		Me._Label1_2.ForeColor = System.Drawing.SystemColors.ControlText
		Me._Label1_2.Location = New System.Drawing.Point(44, 80)
		Me._Label1_2.Name = "_Label1_2"
		Me._Label1_2.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._Label1_2.Size = New System.Drawing.Size(47, 20)
		Me._Label1_2.TabIndex = 52
		Me._Label1_2.Text = "+EL"
		'
		'_Label1_3
		'
		Me._Label1_3.BackColor = System.Drawing.SystemColors.Control
		Me._Label1_3.Cursor = System.Windows.Forms.Cursors.Default
		Me._Label1_3.ForeColor = System.Drawing.SystemColors.ControlText
		Me._Label1_3.Location = New System.Drawing.Point(44, 104)
		Me._Label1_3.Name = "_Label1_3"
		Me._Label1_3.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._Label1_3.Size = New System.Drawing.Size(47, 19)
		Me._Label1_3.TabIndex = 51
		Me._Label1_3.Text = "-EL"
		'
		'_Label1_4
		'
		Me._Label1_4.BackColor = System.Drawing.SystemColors.Control
		Me._Label1_4.Cursor = System.Windows.Forms.Cursors.Default
		Me._Label1_4.ForeColor = System.Drawing.SystemColors.ControlText
		Me._Label1_4.Location = New System.Drawing.Point(44, 128)
		Me._Label1_4.Name = "_Label1_4"
		Me._Label1_4.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._Label1_4.Size = New System.Drawing.Size(47, 20)
		Me._Label1_4.TabIndex = 50
		Me._Label1_4.Text = "ORG"
		'
		'_Label1_5
		'
		Me._Label1_5.BackColor = System.Drawing.SystemColors.Control
		Me._Label1_5.Cursor = System.Windows.Forms.Cursors.Default
		Me._Label1_5.ForeColor = System.Drawing.SystemColors.ControlText
		Me._Label1_5.Location = New System.Drawing.Point(44, 232)
		Me._Label1_5.Name = "_Label1_5"
		Me._Label1_5.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._Label1_5.Size = New System.Drawing.Size(47, 19)
		Me._Label1_5.TabIndex = 49
		Me._Label1_5.Text = "ERC"
		'
		'_Label1_6
		'
		Me._Label1_6.BackColor = System.Drawing.SystemColors.Control
		Me._Label1_6.Cursor = System.Windows.Forms.Cursors.Default
		Me._Label1_6.ForeColor = System.Drawing.SystemColors.ControlText
		Me._Label1_6.Location = New System.Drawing.Point(44, 256)
		Me._Label1_6.Name = "_Label1_6"
		Me._Label1_6.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._Label1_6.Size = New System.Drawing.Size(47, 20)
		Me._Label1_6.TabIndex = 48
		Me._Label1_6.Text = "EZ"
		'
		'_Label1_7
		'
		Me._Label1_7.BackColor = System.Drawing.SystemColors.Control
		Me._Label1_7.Cursor = System.Windows.Forms.Cursors.Default
		Me._Label1_7.ForeColor = System.Drawing.SystemColors.ControlText
		Me._Label1_7.Location = New System.Drawing.Point(44, 336)
		Me._Label1_7.Name = "_Label1_7"
		Me._Label1_7.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._Label1_7.Size = New System.Drawing.Size(47, 19)
		Me._Label1_7.TabIndex = 47
		Me._Label1_7.Text = "SD"
		'
		'_Label1_8
		'
		Me._Label1_8.BackColor = System.Drawing.SystemColors.Control
		Me._Label1_8.Cursor = System.Windows.Forms.Cursors.Default
		Me._Label1_8.ForeColor = System.Drawing.SystemColors.ControlText
		Me._Label1_8.Location = New System.Drawing.Point(44, 360)
		Me._Label1_8.Name = "_Label1_8"
		Me._Label1_8.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._Label1_8.Size = New System.Drawing.Size(47, 20)
		Me._Label1_8.TabIndex = 46
		Me._Label1_8.Text = "INP"
		'
		'_Label1_9
		'
		Me._Label1_9.BackColor = System.Drawing.SystemColors.Control
		Me._Label1_9.Cursor = System.Windows.Forms.Cursors.Default
		Me._Label1_9.ForeColor = System.Drawing.SystemColors.ControlText
		Me._Label1_9.Location = New System.Drawing.Point(44, 387)
		Me._Label1_9.Name = "_Label1_9"
		Me._Label1_9.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._Label1_9.Size = New System.Drawing.Size(52, 20)
		Me._Label1_9.TabIndex = 45
		Me._Label1_9.Text = "SVON"
		'
		'Label10
		'
		Me.Label10.BackColor = System.Drawing.SystemColors.Control
		Me.Label10.Cursor = System.Windows.Forms.Cursors.Default
		Me.Label10.Font = New System.Drawing.Font("Times New Roman", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Label10.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Label10.Location = New System.Drawing.Point(26, 332)
		Me.Label10.Name = "Label10"
		Me.Label10.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Label10.Size = New System.Drawing.Size(25, 20)
		Me.Label10.TabIndex = 44
		'
		'Button1
		'
		Me.Button1.BackColor = System.Drawing.SystemColors.Control
		Me.Button1.Cursor = System.Windows.Forms.Cursors.Default
		Me.Button1.Font = New System.Drawing.Font("Times New Roman", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Button1.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Button1.Location = New System.Drawing.Point(632, 472)
		Me.Button1.Name = "Button1"
		Me.Button1.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Button1.Size = New System.Drawing.Size(112, 32)
		Me.Button1.TabIndex = 100
		Me.Button1.Text = "Close"
		Me.Button1.Visible = False
		'
		'Timer1
		'
		Me.Timer1.Enabled = True
		'
		'Config02
		'
		Me.AutoScaleBaseSize = New System.Drawing.Size(6, 14)
		Me.AutoScroll = True
		Me.BackColor = System.Drawing.SystemColors.Control
		Me.ClientSize = New System.Drawing.Size(754, 626)
		Me.ControlBox = False
		Me.Controls.Add(Me.Frame9)
		Me.Controls.Add(Me.Next_Card)
		Me.Controls.Add(Me.Next_Axis)
		Me.Controls.Add(Me.TabControl1)
		Me.Controls.Add(Me.Configurate_Card_Label)
		Me.Controls.Add(Me.Configurate_Axis_Label)
		Me.Controls.Add(Me.Save_Config)
		Me.Controls.Add(Me.Close_Renamed)
		Me.Controls.Add(Me.Label1)
		Me.Controls.Add(Me.Button1)
		Me.Cursor = System.Windows.Forms.Cursors.Default
		Me.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedToolWindow
		Me.Location = New System.Drawing.Point(260, 0)
		Me.MaximizeBox = False
		Me.MinimizeBox = False
		Me.Name = "Config02"
		Me.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.StartPosition = System.Windows.Forms.FormStartPosition.Manual
		Me.Text = "Configuration"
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
		Me.Frame13.ResumeLayout(False)
		Me._Frame3_5.ResumeLayout(False)
		Me.grp_ERC_Pulse_Width.ResumeLayout(False)
		Me.grp_erc_logic.ResumeLayout(False)
		Me._Frame3_1.ResumeLayout(False)
		Me.grp_inp_logic.ResumeLayout(False)
		Me.grp_inp_enable.ResumeLayout(False)
		Me._Frame3_0.ResumeLayout(False)
		Me.grp_alm_mode.ResumeLayout(False)
		Me.grp_alm_logic.ResumeLayout(False)
		Me.TabControl1.ResumeLayout(False)
		Me.IO_Config_1.ResumeLayout(False)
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
		Me.grp_pin57_Select.ResumeLayout(False)
		Me.grp_pin23_Select.ResumeLayout(False)
		Me.INT_Config.ResumeLayout(False)
		Me.grp_chk_int_factor.ResumeLayout(False)
		Me.Frame14.ResumeLayout(False)
		Me.grp_PLS_logic.ResumeLayout(False)
		Me.grp_PLS_Iptmode.ResumeLayout(False)
		Me.grp_Feedback_Src.ResumeLayout(False)
		Me.grp_PLS_outmode.ResumeLayout(False)
		Me.Frame9.ResumeLayout(False)
		CType(Me.DBoolean4, System.ComponentModel.ISupportInitialize).EndInit()
		Me.ResumeLayout(False)

	End Sub
#End Region 
	
End Class
