Option Strict Off
Option Explicit On

Imports System.Windows.Forms
Imports Microsoft.VisualBasic.Compatibility
Imports System.Drawing

Partial Friend Class Config54
    Inherits System.Windows.Forms.Form

    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponentPart2()
        grp_erc_mode_0.Size = New System.Drawing.Size(87, 18)
        grp_erc_mode_0.TabIndex = 21
        grp_erc_mode_0.TabStop = True
        grp_erc_mode_0.Text = "Disable"
        grp_erc_mode_1.BackColor = System.Drawing.SystemColors.Control
        grp_erc_mode_1.Cursor = System.Windows.Forms.Cursors.Default
        grp_erc_mode_1.Font = New System.Drawing.Font("Times New Roman", 9.0!)
        grp_erc_mode_1.ForeColor = System.Drawing.SystemColors.ControlText
        grp_erc_mode_1.Location = New System.Drawing.Point(8, 48)
        grp_erc_mode_1.Name = "grp_erc_mode_1"
        grp_erc_mode_1.RightToLeft = System.Windows.Forms.RightToLeft.No
        grp_erc_mode_1.Size = New System.Drawing.Size(112, 48)
        grp_erc_mode_1.TabIndex = 21
        grp_erc_mode_1.TabStop = True
        grp_erc_mode_1.Text = "Stopped by EL, ALM, or EMG input"
        grp_erc_mode_2.BackColor = System.Drawing.SystemColors.Control
        grp_erc_mode_2.Cursor = System.Windows.Forms.Cursors.Default
        grp_erc_mode_2.Font = New System.Drawing.Font("Times New Roman", 9.0!)
        grp_erc_mode_2.ForeColor = System.Drawing.SystemColors.ControlText
        grp_erc_mode_2.Location = New System.Drawing.Point(8, 112)
        grp_erc_mode_2.Name = "grp_erc_mode_2"
        grp_erc_mode_2.RightToLeft = System.Windows.Forms.RightToLeft.No
        grp_erc_mode_2.Size = New System.Drawing.Size(112, 48)
        grp_erc_mode_2.TabIndex = 21
        grp_erc_mode_2.TabStop = True
        grp_erc_mode_2.Text = "When complete home return"
        grp_erc_mode_3.BackColor = System.Drawing.SystemColors.Control
        grp_erc_mode_3.Cursor = System.Windows.Forms.Cursors.Default
        grp_erc_mode_3.Font = New System.Drawing.Font("Times New Roman", 9.0!)
        grp_erc_mode_3.ForeColor = System.Drawing.SystemColors.ControlText
        grp_erc_mode_3.Location = New System.Drawing.Point(8, 184)
        grp_erc_mode_3.Name = "grp_erc_mode_3"
        grp_erc_mode_3.RightToLeft = System.Windows.Forms.RightToLeft.No
        grp_erc_mode_3.Size = New System.Drawing.Size(87, 18)
        grp_erc_mode_3.TabIndex = 21
        grp_erc_mode_3.TabStop = True
        grp_erc_mode_3.Text = "Both 1 and 2"
        _Frame3_1.BackColor = System.Drawing.SystemColors.Control
        _Frame3_1.Controls.Add(grp_inp_logic)
        _Frame3_1.Controls.Add(grp_inp_enable)
        _Frame3_1.Font = New System.Drawing.Font("Times New Roman", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        _Frame3_1.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(128, Byte), Integer))
        _Frame3_1.Location = New System.Drawing.Point(14, 120)
        _Frame3_1.Name = "_Frame3_1"
        _Frame3_1.RightToLeft = System.Windows.Forms.RightToLeft.No
        _Frame3_1.Size = New System.Drawing.Size(258, 96)
        _Frame3_1.TabIndex = 12
        _Frame3_1.TabStop = False
        _Frame3_1.Text = "INP"
        grp_inp_logic.BackColor = System.Drawing.SystemColors.Control
        grp_inp_logic.Controls.Add(grp_inp_logic_0)
        grp_inp_logic.Controls.Add(grp_inp_logic_1)
        grp_inp_logic.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        grp_inp_logic.ForeColor = System.Drawing.SystemColors.ControlText
        grp_inp_logic.Location = New System.Drawing.Point(6, 18)
        grp_inp_logic.Name = "grp_inp_logic"
        grp_inp_logic.RightToLeft = System.Windows.Forms.RightToLeft.No
        grp_inp_logic.Size = New System.Drawing.Size(111, 71)
        grp_inp_logic.TabIndex = 16
        grp_inp_logic.TabStop = False
        grp_inp_logic.Text = "Logic"
        grp_inp_logic_0.BackColor = System.Drawing.SystemColors.Control
        grp_inp_logic_0.Cursor = System.Windows.Forms.Cursors.Default
        grp_inp_logic_0.Font = New System.Drawing.Font("Times New Roman", 9.0!)
        grp_inp_logic_0.ForeColor = System.Drawing.SystemColors.ControlText
        grp_inp_logic_0.Location = New System.Drawing.Point(6, 18)
        grp_inp_logic_0.Name = "grp_inp_logic_0"
        grp_inp_logic_0.RightToLeft = System.Windows.Forms.RightToLeft.No
        grp_inp_logic_0.Size = New System.Drawing.Size(100, 19)
        grp_inp_logic_0.TabIndex = 18
        grp_inp_logic_0.TabStop = True
        grp_inp_logic_0.Text = "Active Low"
        grp_inp_logic_1.BackColor = System.Drawing.SystemColors.Control
        grp_inp_logic_1.Cursor = System.Windows.Forms.Cursors.Default
        grp_inp_logic_1.Font = New System.Drawing.Font("Times New Roman", 9.0!)
        grp_inp_logic_1.ForeColor = System.Drawing.SystemColors.ControlText
        grp_inp_logic_1.Location = New System.Drawing.Point(6, 44)
        grp_inp_logic_1.Name = "grp_inp_logic_1"
        grp_inp_logic_1.RightToLeft = System.Windows.Forms.RightToLeft.No
        grp_inp_logic_1.Size = New System.Drawing.Size(100, 15)
        grp_inp_logic_1.TabIndex = 17
        grp_inp_logic_1.TabStop = True
        grp_inp_logic_1.Text = "Active High"
        grp_inp_enable.BackColor = System.Drawing.SystemColors.Control
        grp_inp_enable.Controls.Add(grp_inp_enable_0)
        grp_inp_enable.Controls.Add(grp_inp_enable_1)
        grp_inp_enable.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        grp_inp_enable.ForeColor = System.Drawing.SystemColors.ControlText
        grp_inp_enable.Location = New System.Drawing.Point(124, 18)
        grp_inp_enable.Name = "grp_inp_enable"
        grp_inp_enable.RightToLeft = System.Windows.Forms.RightToLeft.No
        grp_inp_enable.Size = New System.Drawing.Size(124, 71)
        grp_inp_enable.TabIndex = 13
        grp_inp_enable.TabStop = False
        grp_inp_enable.Text = "Enable/Disable"
        grp_inp_enable_0.BackColor = System.Drawing.SystemColors.Control
        grp_inp_enable_0.Cursor = System.Windows.Forms.Cursors.Default
        grp_inp_enable_0.Font = New System.Drawing.Font("Times New Roman", 9.0!)
        grp_inp_enable_0.ForeColor = System.Drawing.SystemColors.ControlText
        grp_inp_enable_0.Location = New System.Drawing.Point(10, 21)
        grp_inp_enable_0.Name = "grp_inp_enable_0"
        grp_inp_enable_0.RightToLeft = System.Windows.Forms.RightToLeft.No
        grp_inp_enable_0.Size = New System.Drawing.Size(86, 18)
        grp_inp_enable_0.TabIndex = 15
        grp_inp_enable_0.TabStop = True
        grp_inp_enable_0.Text = "Disable INP"
        grp_inp_enable_1.BackColor = System.Drawing.SystemColors.Control
        grp_inp_enable_1.Cursor = System.Windows.Forms.Cursors.Default
        grp_inp_enable_1.Font = New System.Drawing.Font("Times New Roman", 9.0!)
        grp_inp_enable_1.ForeColor = System.Drawing.SystemColors.ControlText
        grp_inp_enable_1.Location = New System.Drawing.Point(10, 45)
        grp_inp_enable_1.Name = "grp_inp_enable_1"
        grp_inp_enable_1.RightToLeft = System.Windows.Forms.RightToLeft.No
        grp_inp_enable_1.Size = New System.Drawing.Size(84, 18)
        grp_inp_enable_1.TabIndex = 14
        grp_inp_enable_1.TabStop = True
        grp_inp_enable_1.Text = "Enable INP"
        _Frame3_0.BackColor = System.Drawing.SystemColors.Control
        _Frame3_0.Controls.Add(grp_alm_mode)
        _Frame3_0.Controls.Add(grp_alm_logic)
        _Frame3_0.Font = New System.Drawing.Font("Times New Roman", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        _Frame3_0.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(128, Byte), Integer))
        _Frame3_0.Location = New System.Drawing.Point(12, 25)
        _Frame3_0.Name = "_Frame3_0"
        _Frame3_0.RightToLeft = System.Windows.Forms.RightToLeft.No
        _Frame3_0.Size = New System.Drawing.Size(260, 95)
        _Frame3_0.TabIndex = 5
        _Frame3_0.TabStop = False
        _Frame3_0.Text = "ALM"
        grp_alm_mode.BackColor = System.Drawing.SystemColors.Control
        grp_alm_mode.Controls.Add(grp_alm_mode_1)
        grp_alm_mode.Controls.Add(grp_alm_mode_0)
        grp_alm_mode.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        grp_alm_mode.ForeColor = System.Drawing.SystemColors.ControlText
        grp_alm_mode.Location = New System.Drawing.Point(126, 23)
        grp_alm_mode.Name = "grp_alm_mode"
        grp_alm_mode.RightToLeft = System.Windows.Forms.RightToLeft.No
        grp_alm_mode.Size = New System.Drawing.Size(126, 65)
        grp_alm_mode.TabIndex = 9
        grp_alm_mode.TabStop = False
        grp_alm_mode.Text = "Response Mode"
        grp_alm_mode_1.BackColor = System.Drawing.SystemColors.Control
        grp_alm_mode_1.Cursor = System.Windows.Forms.Cursors.Default
        grp_alm_mode_1.Font = New System.Drawing.Font("Times New Roman", 9.0!)
        grp_alm_mode_1.ForeColor = System.Drawing.SystemColors.ControlText
        grp_alm_mode_1.Location = New System.Drawing.Point(8, 42)
        grp_alm_mode_1.Name = "grp_alm_mode_1"
        grp_alm_mode_1.RightToLeft = System.Windows.Forms.RightToLeft.No
        grp_alm_mode_1.Size = New System.Drawing.Size(92, 15)
        grp_alm_mode_1.TabIndex = 11
        grp_alm_mode_1.TabStop = True
        grp_alm_mode_1.Text = "Dec. to Stop"
        grp_alm_mode_0.BackColor = System.Drawing.SystemColors.Control
        grp_alm_mode_0.Cursor = System.Windows.Forms.Cursors.Default
        grp_alm_mode_0.Font = New System.Drawing.Font("Times New Roman", 9.0!)
        grp_alm_mode_0.ForeColor = System.Drawing.SystemColors.ControlText
        grp_alm_mode_0.Location = New System.Drawing.Point(8, 18)
        grp_alm_mode_0.Name = "grp_alm_mode_0"
        grp_alm_mode_0.RightToLeft = System.Windows.Forms.RightToLeft.No
        grp_alm_mode_0.Size = New System.Drawing.Size(112, 22)
        grp_alm_mode_0.TabIndex = 10
        grp_alm_mode_0.TabStop = True
        grp_alm_mode_0.Text = "Stop immediately"
        grp_alm_logic.BackColor = System.Drawing.SystemColors.Control
        grp_alm_logic.Controls.Add(grp_alm_logic_1)
        grp_alm_logic.Controls.Add(grp_alm_logic_0)
        grp_alm_logic.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        grp_alm_logic.ForeColor = System.Drawing.SystemColors.ControlText
        grp_alm_logic.Location = New System.Drawing.Point(6, 23)
        grp_alm_logic.Name = "grp_alm_logic"
        grp_alm_logic.RightToLeft = System.Windows.Forms.RightToLeft.No
        grp_alm_logic.Size = New System.Drawing.Size(111, 65)
        grp_alm_logic.TabIndex = 6
        grp_alm_logic.TabStop = False
        grp_alm_logic.Text = "Logic"
        grp_alm_logic_1.BackColor = System.Drawing.SystemColors.Control
        grp_alm_logic_1.Cursor = System.Windows.Forms.Cursors.Default
        grp_alm_logic_1.Font = New System.Drawing.Font("Times New Roman", 9.0!)
        grp_alm_logic_1.ForeColor = System.Drawing.SystemColors.ControlText
        grp_alm_logic_1.Location = New System.Drawing.Point(6, 39)
        grp_alm_logic_1.Name = "grp_alm_logic_1"
        grp_alm_logic_1.RightToLeft = System.Windows.Forms.RightToLeft.No
        grp_alm_logic_1.Size = New System.Drawing.Size(100, 18)
        grp_alm_logic_1.TabIndex = 8
        grp_alm_logic_1.TabStop = True
        grp_alm_logic_1.Text = "Active High"
        grp_alm_logic_0.BackColor = System.Drawing.SystemColors.Control
        grp_alm_logic_0.Cursor = System.Windows.Forms.Cursors.Default
        grp_alm_logic_0.Font = New System.Drawing.Font("Times New Roman", 9.0!)
        grp_alm_logic_0.ForeColor = System.Drawing.SystemColors.ControlText
        grp_alm_logic_0.Location = New System.Drawing.Point(6, 18)
        grp_alm_logic_0.Name = "grp_alm_logic_0"
        grp_alm_logic_0.RightToLeft = System.Windows.Forms.RightToLeft.No
        grp_alm_logic_0.Size = New System.Drawing.Size(100, 18)
        grp_alm_logic_0.TabIndex = 7
        grp_alm_logic_0.TabStop = True
        grp_alm_logic_0.Text = "Active Low"
        Frame5.BackColor = System.Drawing.SystemColors.Control
        Frame5.Controls.Add(_Frame3_4)
        Frame5.Controls.Add(_Frame3_3)
        Frame5.Controls.Add(_Frame3_2)
        Frame5.Font = New System.Drawing.Font("Times New Roman", 14.25!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Frame5.ForeColor = System.Drawing.SystemColors.Highlight
        Frame5.Location = New System.Drawing.Point(296, 8)
        Frame5.Name = "Frame5"
        Frame5.RightToLeft = System.Windows.Forms.RightToLeft.No
        Frame5.Size = New System.Drawing.Size(279, 496)
        Frame5.TabIndex = 31
        Frame5.TabStop = False
        Frame5.Text = "Mech Signal"
        _Frame3_4.BackColor = System.Drawing.SystemColors.Control
        _Frame3_4.Controls.Add(grp_EZ_logic)
        _Frame3_4.Font = New System.Drawing.Font("Times New Roman", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        _Frame3_4.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(128, Byte), Integer))
        _Frame3_4.Location = New System.Drawing.Point(8, 416)
        _Frame3_4.Name = "_Frame3_4"
        _Frame3_4.RightToLeft = System.Windows.Forms.RightToLeft.No
        _Frame3_4.Size = New System.Drawing.Size(264, 72)
        _Frame3_4.TabIndex = 59
        _Frame3_4.TabStop = False
        _Frame3_4.Text = "EZ"
        grp_EZ_logic.BackColor = System.Drawing.SystemColors.Control
        grp_EZ_logic.Controls.Add(grp_EZ_logic_1)
        grp_EZ_logic.Controls.Add(grp_EZ_logic_0)
        grp_EZ_logic.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        grp_EZ_logic.ForeColor = System.Drawing.SystemColors.ControlText
        grp_EZ_logic.Location = New System.Drawing.Point(8, 17)
        grp_EZ_logic.Name = "grp_EZ_logic"
        grp_EZ_logic.RightToLeft = System.Windows.Forms.RightToLeft.No
        grp_EZ_logic.Size = New System.Drawing.Size(248, 47)
        grp_EZ_logic.TabIndex = 54
        grp_EZ_logic.TabStop = False
        grp_EZ_logic.Text = "Logic"
        grp_EZ_logic_1.BackColor = System.Drawing.SystemColors.Control
        grp_EZ_logic_1.Cursor = System.Windows.Forms.Cursors.Default
        grp_EZ_logic_1.Font = New System.Drawing.Font("Times New Roman", 9.0!)
        grp_EZ_logic_1.ForeColor = System.Drawing.SystemColors.ControlText
        grp_EZ_logic_1.Location = New System.Drawing.Point(120, 16)
        grp_EZ_logic_1.Name = "grp_EZ_logic_1"
        grp_EZ_logic_1.RightToLeft = System.Windows.Forms.RightToLeft.No
        grp_EZ_logic_1.Size = New System.Drawing.Size(88, 18)
        grp_EZ_logic_1.TabIndex = 56
        grp_EZ_logic_1.TabStop = True
        grp_EZ_logic_1.Text = "Active High"
        grp_EZ_logic_0.BackColor = System.Drawing.SystemColors.Control
        grp_EZ_logic_0.Cursor = System.Windows.Forms.Cursors.Default
        grp_EZ_logic_0.Font = New System.Drawing.Font("Times New Roman", 9.0!)
        grp_EZ_logic_0.ForeColor = System.Drawing.SystemColors.ControlText
        grp_EZ_logic_0.Location = New System.Drawing.Point(16, 16)
        grp_EZ_logic_0.Name = "grp_EZ_logic_0"
        grp_EZ_logic_0.RightToLeft = System.Windows.Forms.RightToLeft.No
        grp_EZ_logic_0.Size = New System.Drawing.Size(82, 19)
        grp_EZ_logic_0.TabIndex = 55
        grp_EZ_logic_0.TabStop = True
        grp_EZ_logic_0.Text = "Active Low"
        _Frame3_3.BackColor = System.Drawing.SystemColors.Control
        _Frame3_3.Controls.Add(grp_org_logic)
        _Frame3_3.Font = New System.Drawing.Font("Times New Roman", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        _Frame3_3.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(128, Byte), Integer))
        _Frame3_3.Location = New System.Drawing.Point(8, 352)
        _Frame3_3.Name = "_Frame3_3"
        _Frame3_3.RightToLeft = System.Windows.Forms.RightToLeft.No
        _Frame3_3.Size = New System.Drawing.Size(264, 64)
        _Frame3_3.TabIndex = 58
        _Frame3_3.TabStop = False
        _Frame3_3.Text = "ORG"
        grp_org_logic.BackColor = System.Drawing.SystemColors.Control
        grp_org_logic.Controls.Add(grp_org_logic_1)
        grp_org_logic.Controls.Add(grp_org_logic_0)
        grp_org_logic.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        grp_org_logic.ForeColor = System.Drawing.SystemColors.ControlText
        grp_org_logic.Location = New System.Drawing.Point(8, 16)
        grp_org_logic.Name = "grp_org_logic"
        grp_org_logic.RightToLeft = System.Windows.Forms.RightToLeft.No
        grp_org_logic.Size = New System.Drawing.Size(248, 40)
        grp_org_logic.TabIndex = 50
        grp_org_logic.TabStop = False
        grp_org_logic.Text = "Logic"
        grp_org_logic_1.BackColor = System.Drawing.SystemColors.Control
        grp_org_logic_1.Cursor = System.Windows.Forms.Cursors.Default
        grp_org_logic_1.Font = New System.Drawing.Font("Times New Roman", 9.0!)
        grp_org_logic_1.ForeColor = System.Drawing.SystemColors.ControlText
        grp_org_logic_1.Location = New System.Drawing.Point(120, 16)
        grp_org_logic_1.Name = "grp_org_logic_1"
        grp_org_logic_1.RightToLeft = System.Windows.Forms.RightToLeft.No
        grp_org_logic_1.Size = New System.Drawing.Size(88, 15)
        grp_org_logic_1.TabIndex = 52
        grp_org_logic_1.TabStop = True
        grp_org_logic_1.Text = "Active High"
        grp_org_logic_0.BackColor = System.Drawing.SystemColors.Control
        grp_org_logic_0.Cursor = System.Windows.Forms.Cursors.Default
        grp_org_logic_0.Font = New System.Drawing.Font("Times New Roman", 9.0!)
        grp_org_logic_0.ForeColor = System.Drawing.SystemColors.ControlText
        grp_org_logic_0.Location = New System.Drawing.Point(16, 16)
        grp_org_logic_0.Name = "grp_org_logic_0"
        grp_org_logic_0.RightToLeft = System.Windows.Forms.RightToLeft.No
        grp_org_logic_0.Size = New System.Drawing.Size(87, 15)
        grp_org_logic_0.TabIndex = 51
        grp_org_logic_0.TabStop = True
        grp_org_logic_0.Text = "Active Low"
        _Frame3_2.BackColor = System.Drawing.SystemColors.Control
        _Frame3_2.Controls.Add(grp_Hardware_EL_Mode)
        _Frame3_2.Controls.Add(grp_el_enable)
        _Frame3_2.Controls.Add(GroupBox6)
        _Frame3_2.Controls.Add(grp_LIMIT_Logic)
        _Frame3_2.Font = New System.Drawing.Font("Times New Roman", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        _Frame3_2.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(128, Byte), Integer))
        _Frame3_2.Location = New System.Drawing.Point(8, 24)
        _Frame3_2.Name = "_Frame3_2"
        _Frame3_2.RightToLeft = System.Windows.Forms.RightToLeft.No
        _Frame3_2.Size = New System.Drawing.Size(264, 328)
        _Frame3_2.TabIndex = 45
        _Frame3_2.TabStop = False
        _Frame3_2.Text = "EL"
        grp_Hardware_EL_Mode.BackColor = System.Drawing.SystemColors.Control
        grp_Hardware_EL_Mode.Controls.Add(set_Hardware_Limit_mode_1)
        grp_Hardware_EL_Mode.Controls.Add(set_Hardware_Limit_mode_0)
        grp_Hardware_EL_Mode.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold)
        grp_Hardware_EL_Mode.ForeColor = System.Drawing.SystemColors.ControlText
        grp_Hardware_EL_Mode.Location = New System.Drawing.Point(8, 56)
        grp_Hardware_EL_Mode.Name = "grp_Hardware_EL_Mode"
        grp_Hardware_EL_Mode.RightToLeft = System.Windows.Forms.RightToLeft.No
        grp_Hardware_EL_Mode.Size = New System.Drawing.Size(248, 56)
        grp_Hardware_EL_Mode.TabIndex = 53
        grp_Hardware_EL_Mode.TabStop = False
        grp_Hardware_EL_Mode.Text = "Action"
        set_Hardware_Limit_mode_1.BackColor = System.Drawing.SystemColors.Control
        set_Hardware_Limit_mode_1.Cursor = System.Windows.Forms.Cursors.Default
        set_Hardware_Limit_mode_1.Font = New System.Drawing.Font("Times New Roman", 9.0!)
        set_Hardware_Limit_mode_1.ForeColor = System.Drawing.SystemColors.ControlText
        set_Hardware_Limit_mode_1.Location = New System.Drawing.Point(16, 32)
        set_Hardware_Limit_mode_1.Name = "set_Hardware_Limit_mode_1"
        set_Hardware_Limit_mode_1.RightToLeft = System.Windows.Forms.RightToLeft.No
        set_Hardware_Limit_mode_1.Size = New System.Drawing.Size(208, 18)
        set_Hardware_Limit_mode_1.TabIndex = 14
        set_Hardware_Limit_mode_1.TabStop = True
        set_Hardware_Limit_mode_1.Text = "Slow then stop"
        set_Hardware_Limit_mode_0.BackColor = System.Drawing.SystemColors.Control
        set_Hardware_Limit_mode_0.Cursor = System.Windows.Forms.Cursors.Default
        set_Hardware_Limit_mode_0.Font = New System.Drawing.Font("Times New Roman", 9.0!)
        set_Hardware_Limit_mode_0.ForeColor = System.Drawing.SystemColors.ControlText
        set_Hardware_Limit_mode_0.Location = New System.Drawing.Point(16, 16)
        set_Hardware_Limit_mode_0.Name = "set_Hardware_Limit_mode_0"
        set_Hardware_Limit_mode_0.RightToLeft = System.Windows.Forms.RightToLeft.No
        set_Hardware_Limit_mode_0.Size = New System.Drawing.Size(207, 18)
        set_Hardware_Limit_mode_0.TabIndex = 13
        set_Hardware_Limit_mode_0.TabStop = True
        set_Hardware_Limit_mode_0.Text = "Stop immediately"
        grp_el_enable.BackColor = System.Drawing.SystemColors.Control
        grp_el_enable.Controls.Add(grp_set_Soft_Limit_mode)
        grp_el_enable.Controls.Add(grp_el_enable_1)
        grp_el_enable.Controls.Add(grp_el_enable_0)
        grp_el_enable.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        grp_el_enable.ForeColor = System.Drawing.SystemColors.ControlText
        grp_el_enable.Location = New System.Drawing.Point(8, 120)
        grp_el_enable.Name = "grp_el_enable"
        grp_el_enable.RightToLeft = System.Windows.Forms.RightToLeft.No
        grp_el_enable.Size = New System.Drawing.Size(248, 128)
        grp_el_enable.TabIndex = 48
        grp_el_enable.TabStop = False
        grp_el_enable.Text = "Enable/Disable SoftLimit"
        grp_set_Soft_Limit_mode.BackColor = System.Drawing.SystemColors.Control
        grp_set_Soft_Limit_mode.Controls.Add(set_Soft_Limit_mode_2)
        grp_set_Soft_Limit_mode.Controls.Add(set_Soft_Limit_mode_1)
        grp_set_Soft_Limit_mode.Controls.Add(set_Soft_Limit_mode_0)
        grp_set_Soft_Limit_mode.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold)
        grp_set_Soft_Limit_mode.ForeColor = System.Drawing.SystemColors.ControlText
        grp_set_Soft_Limit_mode.Location = New System.Drawing.Point(8, 40)
        grp_set_Soft_Limit_mode.Name = "grp_set_Soft_Limit_mode"
        grp_set_Soft_Limit_mode.RightToLeft = System.Windows.Forms.RightToLeft.No
        grp_set_Soft_Limit_mode.Size = New System.Drawing.Size(232, 80)
        grp_set_Soft_Limit_mode.TabIndex = 52
        grp_set_Soft_Limit_mode.TabStop = False
        grp_set_Soft_Limit_mode.Text = "SoftLimit Action"
        set_Soft_Limit_mode_2.BackColor = System.Drawing.SystemColors.Control
        set_Soft_Limit_mode_2.Cursor = System.Windows.Forms.Cursors.Default
        set_Soft_Limit_mode_2.Font = New System.Drawing.Font("Times New Roman", 9.0!)
        set_Soft_Limit_mode_2.ForeColor = System.Drawing.SystemColors.ControlText
        set_Soft_Limit_mode_2.Location = New System.Drawing.Point(8, 54)
        set_Soft_Limit_mode_2.Name = "set_Soft_Limit_mode_2"
        set_Soft_Limit_mode_2.RightToLeft = System.Windows.Forms.RightToLeft.No
        set_Soft_Limit_mode_2.Size = New System.Drawing.Size(208, 18)
        set_Soft_Limit_mode_2.TabIndex = 14
        set_Soft_Limit_mode_2.TabStop = True
        set_Soft_Limit_mode_2.Text = "Slow then stop"
        set_Soft_Limit_mode_1.BackColor = System.Drawing.SystemColors.Control
        set_Soft_Limit_mode_1.Cursor = System.Windows.Forms.Cursors.Default
        set_Soft_Limit_mode_1.Font = New System.Drawing.Font("Times New Roman", 9.0!)
        set_Soft_Limit_mode_1.ForeColor = System.Drawing.SystemColors.ControlText
        set_Soft_Limit_mode_1.Location = New System.Drawing.Point(8, 34)
        set_Soft_Limit_mode_1.Name = "set_Soft_Limit_mode_1"
        set_Soft_Limit_mode_1.RightToLeft = System.Windows.Forms.RightToLeft.No
        set_Soft_Limit_mode_1.Size = New System.Drawing.Size(207, 18)
        set_Soft_Limit_mode_1.TabIndex = 13
        set_Soft_Limit_mode_1.TabStop = True
        set_Soft_Limit_mode_1.Text = "Stop immediately"
        set_Soft_Limit_mode_0.BackColor = System.Drawing.SystemColors.Control
        set_Soft_Limit_mode_0.Cursor = System.Windows.Forms.Cursors.Default
        set_Soft_Limit_mode_0.Font = New System.Drawing.Font("Times New Roman", 9.0!)
        set_Soft_Limit_mode_0.ForeColor = System.Drawing.SystemColors.ControlText
        set_Soft_Limit_mode_0.Location = New System.Drawing.Point(8, 16)
        set_Soft_Limit_mode_0.Name = "set_Soft_Limit_mode_0"
        set_Soft_Limit_mode_0.RightToLeft = System.Windows.Forms.RightToLeft.No
        set_Soft_Limit_mode_0.Size = New System.Drawing.Size(207, 18)
        set_Soft_Limit_mode_0.TabIndex = 12
        set_Soft_Limit_mode_0.TabStop = True
        set_Soft_Limit_mode_0.Text = "Interupt only if INT factor is set"
        grp_el_enable_1.BackColor = System.Drawing.SystemColors.Control
        grp_el_enable_1.Cursor = System.Windows.Forms.Cursors.Default
        grp_el_enable_1.Font = New System.Drawing.Font("Times New Roman", 9.0!)
        grp_el_enable_1.ForeColor = System.Drawing.SystemColors.ControlText
        grp_el_enable_1.Location = New System.Drawing.Point(104, 21)
        grp_el_enable_1.Name = "grp_el_enable_1"
        grp_el_enable_1.RightToLeft = System.Windows.Forms.RightToLeft.No
        grp_el_enable_1.Size = New System.Drawing.Size(100, 18)
        grp_el_enable_1.TabIndex = 41
        grp_el_enable_1.TabStop = True
        grp_el_enable_1.Text = "Enable_EL"
        grp_el_enable_0.BackColor = System.Drawing.SystemColors.Control
        grp_el_enable_0.Cursor = System.Windows.Forms.Cursors.Default
        grp_el_enable_0.Font = New System.Drawing.Font("Times New Roman", 9.0!)
        grp_el_enable_0.ForeColor = System.Drawing.SystemColors.ControlText
        grp_el_enable_0.Location = New System.Drawing.Point(16, 21)
        grp_el_enable_0.Name = "grp_el_enable_0"
        grp_el_enable_0.RightToLeft = System.Windows.Forms.RightToLeft.No
        grp_el_enable_0.Size = New System.Drawing.Size(100, 18)
        grp_el_enable_0.TabIndex = 40
        grp_el_enable_0.TabStop = True
        grp_el_enable_0.Text = "Disable_EL"
        GroupBox6.BackColor = System.Drawing.SystemColors.Control
        GroupBox6.Controls.Add(set_soft_NEG_Limit)
        GroupBox6.Controls.Add(Label3)
        GroupBox6.Controls.Add(set_soft_PLUS_Limit)
        GroupBox6.Controls.Add(Label2)
        GroupBox6.Font = New System.Drawing.Font("Times New Roman", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        GroupBox6.ForeColor = System.Drawing.SystemColors.ControlText
        GroupBox6.Location = New System.Drawing.Point(8, 248)
        GroupBox6.Name = "GroupBox6"
        GroupBox6.RightToLeft = System.Windows.Forms.RightToLeft.No
        GroupBox6.Size = New System.Drawing.Size(248, 72)
        GroupBox6.TabIndex = 47
        GroupBox6.TabStop = False
        GroupBox6.Text = "Soft_limit"
        set_soft_NEG_Limit.AcceptsReturn = True
        set_soft_NEG_Limit.AutoSize = False
        set_soft_NEG_Limit.BackColor = System.Drawing.SystemColors.Window
        set_soft_NEG_Limit.Cursor = System.Windows.Forms.Cursors.IBeam
        set_soft_NEG_Limit.Font = New System.Drawing.Font("Times New Roman", 9.0!)
        set_soft_NEG_Limit.ForeColor = System.Drawing.SystemColors.WindowText
        set_soft_NEG_Limit.Location = New System.Drawing.Point(104, 40)
        set_soft_NEG_Limit.MaxLength = 0
        set_soft_NEG_Limit.Name = "set_soft_NEG_Limit"
        set_soft_NEG_Limit.RightToLeft = System.Windows.Forms.RightToLeft.No
        set_soft_NEG_Limit.Size = New System.Drawing.Size(80, 24)
        set_soft_NEG_Limit.TabIndex = 48
        set_soft_NEG_Limit.Text = "0"
        Label3.BackColor = System.Drawing.SystemColors.Control
        Label3.Cursor = System.Windows.Forms.Cursors.Default
        Label3.Font = New System.Drawing.Font("Times New Roman", 9.0!)
        Label3.ForeColor = System.Drawing.SystemColors.ControlText
        Label3.Location = New System.Drawing.Point(16, 48)
        Label3.Name = "Label3"
        Label3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Label3.Size = New System.Drawing.Size(83, 16)
        Label3.TabIndex = 49
        Label3.Text = "NEG_Limit ="
        set_soft_PLUS_Limit.AcceptsReturn = True
        set_soft_PLUS_Limit.AutoSize = False
        set_soft_PLUS_Limit.BackColor = System.Drawing.SystemColors.Window
        set_soft_PLUS_Limit.Cursor = System.Windows.Forms.Cursors.IBeam
        set_soft_PLUS_Limit.Font = New System.Drawing.Font("Times New Roman", 9.0!)
        set_soft_PLUS_Limit.ForeColor = System.Drawing.SystemColors.WindowText
        set_soft_PLUS_Limit.Location = New System.Drawing.Point(104, 16)
        set_soft_PLUS_Limit.MaxLength = 0
        set_soft_PLUS_Limit.Name = "set_soft_PLUS_Limit"
        set_soft_PLUS_Limit.RightToLeft = System.Windows.Forms.RightToLeft.No
        set_soft_PLUS_Limit.Size = New System.Drawing.Size(80, 22)
        set_soft_PLUS_Limit.TabIndex = 46
        set_soft_PLUS_Limit.Text = "0"
        Label2.BackColor = System.Drawing.SystemColors.Control
        Label2.Cursor = System.Windows.Forms.Cursors.Default
        Label2.Font = New System.Drawing.Font("Times New Roman", 9.0!)
        Label2.ForeColor = System.Drawing.SystemColors.ControlText
        Label2.Location = New System.Drawing.Point(16, 24)
        Label2.Name = "Label2"
        Label2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Label2.Size = New System.Drawing.Size(90, 16)
        Label2.TabIndex = 47
        Label2.Text = "PLUS_Limit ="
        grp_LIMIT_Logic.BackColor = System.Drawing.SystemColors.Control
        grp_LIMIT_Logic.Controls.Add(grp_LIMIT_Logic_1)
        grp_LIMIT_Logic.Controls.Add(grp_LIMIT_Logic_0)
        grp_LIMIT_Logic.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        grp_LIMIT_Logic.ForeColor = System.Drawing.SystemColors.ControlText
        grp_LIMIT_Logic.Location = New System.Drawing.Point(8, 16)
        grp_LIMIT_Logic.Name = "grp_LIMIT_Logic"
        grp_LIMIT_Logic.RightToLeft = System.Windows.Forms.RightToLeft.No
        grp_LIMIT_Logic.Size = New System.Drawing.Size(248, 40)
        grp_LIMIT_Logic.TabIndex = 46
        grp_LIMIT_Logic.TabStop = False
        grp_LIMIT_Logic.Text = "Logic"
        grp_LIMIT_Logic_1.BackColor = System.Drawing.SystemColors.Control
        grp_LIMIT_Logic_1.Cursor = System.Windows.Forms.Cursors.Default
        grp_LIMIT_Logic_1.Font = New System.Drawing.Font("Times New Roman", 9.0!)
        grp_LIMIT_Logic_1.ForeColor = System.Drawing.SystemColors.ControlText
        grp_LIMIT_Logic_1.Location = New System.Drawing.Point(120, 16)
        grp_LIMIT_Logic_1.Name = "grp_LIMIT_Logic_1"
        grp_LIMIT_Logic_1.RightToLeft = System.Windows.Forms.RightToLeft.No
        grp_LIMIT_Logic_1.Size = New System.Drawing.Size(100, 19)
        grp_LIMIT_Logic_1.TabIndex = 48
        grp_LIMIT_Logic_1.TabStop = True
        grp_LIMIT_Logic_1.Text = "Active high"
        grp_LIMIT_Logic_0.BackColor = System.Drawing.SystemColors.Control
        grp_LIMIT_Logic_0.Cursor = System.Windows.Forms.Cursors.Default
        grp_LIMIT_Logic_0.Font = New System.Drawing.Font("Times New Roman", 9.0!)
        grp_LIMIT_Logic_0.ForeColor = System.Drawing.SystemColors.ControlText
        grp_LIMIT_Logic_0.Location = New System.Drawing.Point(16, 16)
        grp_LIMIT_Logic_0.Name = "grp_LIMIT_Logic_0"
        grp_LIMIT_Logic_0.RightToLeft = System.Windows.Forms.RightToLeft.No
        grp_LIMIT_Logic_0.Size = New System.Drawing.Size(103, 19)
        grp_LIMIT_Logic_0.TabIndex = 47
        grp_LIMIT_Logic_0.TabStop = True
        grp_LIMIT_Logic_0.Text = "Active Low"
        IO_Config_2.Controls.Add(GroupBox3)
        IO_Config_2.Controls.Add(GroupBox7)
        IO_Config_2.Font = New System.Drawing.Font("Times New Roman", 12.0!, System.Drawing.FontStyle.Bold)
        IO_Config_2.Location = New System.Drawing.Point(4, 25)
        IO_Config_2.Name = "IO_Config_2"
        IO_Config_2.Size = New System.Drawing.Size(584, 515)
        IO_Config_2.TabIndex = 2
        IO_Config_2.Text = "IO_Config_2"
        IO_Config_2.Visible = False
        GroupBox3.BackColor = System.Drawing.SystemColors.Control
        GroupBox3.Controls.Add(GroupBox1)
        GroupBox3.Controls.Add(GroupBox2)
        GroupBox3.Controls.Add(GroupBox11)
        GroupBox3.Font = New System.Drawing.Font("Times New Roman", 14.25!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        GroupBox3.ForeColor = System.Drawing.SystemColors.Highlight
        GroupBox3.Location = New System.Drawing.Point(24, 16)
        GroupBox3.Name = "GroupBox3"
        GroupBox3.RightToLeft = System.Windows.Forms.RightToLeft.No
        GroupBox3.Size = New System.Drawing.Size(320, 480)
        GroupBox3.TabIndex = 83
        GroupBox3.TabStop = False
        GroupBox3.Text = "Mech Signal"
        GroupBox1.BackColor = System.Drawing.SystemColors.Control
        GroupBox1.Controls.Add(grp_ltc_src)
        GroupBox1.Controls.Add(grp_ltc_logic)
        GroupBox1.Font = New System.Drawing.Font("Times New Roman", 12.0!, System.Drawing.FontStyle.Bold)
        GroupBox1.ForeColor = System.Drawing.Color.Navy
        GroupBox1.Location = New System.Drawing.Point(16, 32)
        GroupBox1.Name = "GroupBox1"
    End Sub
End Class
