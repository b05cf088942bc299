#Region "Imports"

Imports System
Imports System.Drawing
Imports System.Windows.Forms
Imports VB = Microsoft.VisualBasic
Imports Microsoft.VisualBasic.Compatibility

Imports CrystalDecisions.Shared
Imports CrystalDecisions.ReportSource


Imports System.Math
Imports System.Convert


#End Region

Partial Friend Class fouraxisoperate58
    Inherits System.Windows.Forms.Form

    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponentPart4()
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(fouraxisoperate58))
        Distance1.Size = New System.Drawing.Size(64, 16)
        Distance1.TabIndex = 11
        Distance1.Text = "100000"
        Distance1.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Label29.BackColor = System.Drawing.SystemColors.Control
        Label29.Cursor = System.Windows.Forms.Cursors.Default
        Label29.Font = New System.Drawing.Font("Arial", 9!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Label29.ForeColor = System.Drawing.SystemColors.ControlText
        Label29.Location = New System.Drawing.Point(120, 16)
        Label29.Name = "Label29"
        Label29.RightToLeft = System.Windows.Forms.RightToLeft.No
        Label29.Size = New System.Drawing.Size(65, 19)
        Label29.TabIndex = 13
        Label29.Text = "Distance"
        T_Deceleration_1.AcceptsReturn = True
        T_Deceleration_1.AutoSize = False
        T_Deceleration_1.BackColor = System.Drawing.SystemColors.Window
        T_Deceleration_1.Cursor = System.Windows.Forms.Cursors.IBeam
        T_Deceleration_1.Font = New System.Drawing.Font("Arial", 9.0!)
        T_Deceleration_1.ForeColor = System.Drawing.SystemColors.WindowText
        T_Deceleration_1.Location = New System.Drawing.Point(312, 16)
        T_Deceleration_1.MaxLength = 0
        T_Deceleration_1.Name = "T_Deceleration_1"
        T_Deceleration_1.RightToLeft = System.Windows.Forms.RightToLeft.No
        T_Deceleration_1.Size = New System.Drawing.Size(48, 16)
        T_Deceleration_1.TabIndex = 9
        T_Deceleration_1.Text = "0.1"
        T_Deceleration_1.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        T_Acceleration_1.AcceptsReturn = True
        T_Acceleration_1.AutoSize = False
        T_Acceleration_1.BackColor = System.Drawing.SystemColors.Window
        T_Acceleration_1.Cursor = System.Windows.Forms.Cursors.IBeam
        T_Acceleration_1.Font = New System.Drawing.Font("Arial", 9.0!)
        T_Acceleration_1.ForeColor = System.Drawing.SystemColors.WindowText
        T_Acceleration_1.Location = New System.Drawing.Point(216, 16)
        T_Acceleration_1.MaxLength = 0
        T_Acceleration_1.Name = "T_Acceleration_1"
        T_Acceleration_1.RightToLeft = System.Windows.Forms.RightToLeft.No
        T_Acceleration_1.Size = New System.Drawing.Size(48, 16)
        T_Acceleration_1.TabIndex = 8
        T_Acceleration_1.Text = "0.1"
        T_Acceleration_1.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Maximum_Velocity_1.AcceptsReturn = True
        Maximum_Velocity_1.AutoSize = False
        Maximum_Velocity_1.BackColor = System.Drawing.SystemColors.Window
        Maximum_Velocity_1.Cursor = System.Windows.Forms.Cursors.IBeam
        Maximum_Velocity_1.Font = New System.Drawing.Font("Arial", 9.0!)
        Maximum_Velocity_1.ForeColor = System.Drawing.SystemColors.WindowText
        Maximum_Velocity_1.Location = New System.Drawing.Point(108, 32)
        Maximum_Velocity_1.MaxLength = 0
        Maximum_Velocity_1.Name = "Maximum_Velocity_1"
        Maximum_Velocity_1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Maximum_Velocity_1.Size = New System.Drawing.Size(60, 16)
        Maximum_Velocity_1.TabIndex = 7
        Maximum_Velocity_1.Text = "1000000"
        Maximum_Velocity_1.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Start_Velocity_1.AcceptsReturn = True
        Start_Velocity_1.AutoSize = False
        Start_Velocity_1.BackColor = System.Drawing.SystemColors.Window
        Start_Velocity_1.Cursor = System.Windows.Forms.Cursors.IBeam
        Start_Velocity_1.Font = New System.Drawing.Font("Arial", 9.0!)
        Start_Velocity_1.ForeColor = System.Drawing.SystemColors.WindowText
        Start_Velocity_1.Location = New System.Drawing.Point(108, 16)
        Start_Velocity_1.MaxLength = 0
        Start_Velocity_1.Name = "Start_Velocity_1"
        Start_Velocity_1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Start_Velocity_1.Size = New System.Drawing.Size(60, 16)
        Start_Velocity_1.TabIndex = 6
        Start_Velocity_1.Text = "100"
        Start_Velocity_1.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Label33.BackColor = System.Drawing.SystemColors.Control
        Label33.Cursor = System.Windows.Forms.Cursors.Default
        Label33.Font = New System.Drawing.Font("Arial", 9!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Label33.ForeColor = System.Drawing.SystemColors.ControlText
        Label33.Location = New System.Drawing.Point(264, 16)
        Label33.Name = "Label33"
        Label33.RightToLeft = System.Windows.Forms.RightToLeft.No
        Label33.Size = New System.Drawing.Size(48, 20)
        Label33.TabIndex = 27
        Label33.Text = "Tdec(s)"
        Label34.BackColor = System.Drawing.SystemColors.Control
        Label34.Cursor = System.Windows.Forms.Cursors.Default
        Label34.Font = New System.Drawing.Font("Arial", 9!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Label34.ForeColor = System.Drawing.SystemColors.ControlText
        Label34.Location = New System.Drawing.Point(168, 16)
        Label34.Name = "Label34"
        Label34.RightToLeft = System.Windows.Forms.RightToLeft.No
        Label34.Size = New System.Drawing.Size(48, 19)
        Label34.TabIndex = 26
        Label34.Text = "Tacc(s)"
        _Label25_2.BackColor = System.Drawing.SystemColors.Control
        _Label25_2.Cursor = System.Windows.Forms.Cursors.Default
        _Label25_2.Font = New System.Drawing.Font("Arial", 9!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        _Label25_2.ForeColor = System.Drawing.SystemColors.ControlText
        _Label25_2.Location = New System.Drawing.Point(8, 32)
        _Label25_2.Name = "_Label25_2"
        _Label25_2.RightToLeft = System.Windows.Forms.RightToLeft.No
        _Label25_2.Size = New System.Drawing.Size(152, 20)
        _Label25_2.TabIndex = 25
        _Label25_2.Text = "Max  Velocity(pps)"
        Label35.BackColor = System.Drawing.SystemColors.Control
        Label35.Cursor = System.Windows.Forms.Cursors.Default
        Label35.Font = New System.Drawing.Font("Arial", 9!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Label35.ForeColor = System.Drawing.SystemColors.ControlText
        Label35.Location = New System.Drawing.Point(8, 16)
        Label35.Name = "Label35"
        Label35.RightToLeft = System.Windows.Forms.RightToLeft.No
        Label35.Size = New System.Drawing.Size(112, 19)
        Label35.TabIndex = 24
        Label35.Text = "Start Velocity(pps)"
        DBoolean2.BackColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer))
        DBoolean2.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        DBoolean2.Cursor = System.Windows.Forms.Cursors.Default
        DBoolean2.Font = New System.Drawing.Font("Arial", 10.5!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DBoolean2.ForeColor = System.Drawing.SystemColors.ControlText
        DBoolean2.Location = New System.Drawing.Point(568, 258)
        DBoolean2.Name = "DBoolean2"
        DBoolean2.RightToLeft = System.Windows.Forms.RightToLeft.No
        DBoolean2.Size = New System.Drawing.Size(41, 55)
        DBoolean2.TabIndex = 28
        DBoolean2.TabStop = False
        DBoolean3.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        DBoolean3.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        DBoolean3.Cursor = System.Windows.Forms.Cursors.Default
        DBoolean3.Font = New System.Drawing.Font("Arial", 10.5!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DBoolean3.ForeColor = System.Drawing.SystemColors.ControlText
        DBoolean3.Location = New System.Drawing.Point(16, 279)
        DBoolean3.Name = "DBoolean3"
        DBoolean3.RightToLeft = System.Windows.Forms.RightToLeft.No
        DBoolean3.Size = New System.Drawing.Size(225, 20)
        DBoolean3.TabIndex = 58
        DBoolean3.TabStop = False
        Close_Renamed.BackColor = System.Drawing.SystemColors.Control
        Close_Renamed.Cursor = System.Windows.Forms.Cursors.Default
        Close_Renamed.Font = New System.Drawing.Font("Times New Roman", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Close_Renamed.ForeColor = System.Drawing.SystemColors.ControlText
        Close_Renamed.Location = New System.Drawing.Point(648, 384)
        Close_Renamed.Name = "Close_Renamed"
        Close_Renamed.RightToLeft = System.Windows.Forms.RightToLeft.No
        Close_Renamed.Size = New System.Drawing.Size(96, 24)
        Close_Renamed.TabIndex = 102
        Close_Renamed.Text = "Close"
        Close_Renamed.Visible = False
        Save_Config.BackColor = System.Drawing.SystemColors.Control
        Save_Config.Cursor = System.Windows.Forms.Cursors.Default
        Save_Config.Font = New System.Drawing.Font("Times New Roman", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Save_Config.ForeColor = System.Drawing.SystemColors.ControlText
        Save_Config.Location = New System.Drawing.Point(648, 592)
        Save_Config.Name = "Save_Config"
        Save_Config.RightToLeft = System.Windows.Forms.RightToLeft.No
        Save_Config.Size = New System.Drawing.Size(104, 24)
        Save_Config.TabIndex = 101
        Save_Config.Text = "Save Config"
        btnClearPlots.BackColor = System.Drawing.SystemColors.Control
        btnClearPlots.Cursor = System.Windows.Forms.Cursors.Default
        btnClearPlots.Font = New System.Drawing.Font("Times New Roman", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        btnClearPlots.ForeColor = System.Drawing.SystemColors.ControlText
        btnClearPlots.Location = New System.Drawing.Point(648, 560)
        btnClearPlots.Name = "btnClearPlots"
        btnClearPlots.RightToLeft = System.Windows.Forms.RightToLeft.No
        btnClearPlots.Size = New System.Drawing.Size(104, 24)
        btnClearPlots.TabIndex = 103
        btnClearPlots.Text = "ClearPlots"
        Button2.BackColor = System.Drawing.SystemColors.Control
        Button2.Cursor = System.Windows.Forms.Cursors.Default
        Button2.Font = New System.Drawing.Font("Times New Roman", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Button2.ForeColor = System.Drawing.SystemColors.ControlText
        Button2.Location = New System.Drawing.Point(648, 448)
        Button2.Name = "Button2"
        Button2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Button2.Size = New System.Drawing.Size(104, 24)
        Button2.TabIndex = 107
        Button2.Text = "Axis1 Reset"
        Button1.BackColor = System.Drawing.SystemColors.Control
        Button1.Cursor = System.Windows.Forms.Cursors.Default
        Button1.Font = New System.Drawing.Font("Times New Roman", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Button1.ForeColor = System.Drawing.SystemColors.ControlText
        Button1.Location = New System.Drawing.Point(648, 416)
        Button1.Name = "Button1"
        Button1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Button1.Size = New System.Drawing.Size(104, 24)
        Button1.TabIndex = 108
        Button1.Text = "Axis0 Reset"
        Frame10.BackColor = System.Drawing.SystemColors.Control
        Frame10.Controls.Add(Label5)
        Frame10.Controls.Add(Label52)
        Frame10.Controls.Add(Label53)
        Frame10.Controls.Add(Label54)
        Frame10.Controls.Add(Label55)
        Frame10.Controls.Add(Label56)
        Frame10.Controls.Add(Label57)
        Frame10.Controls.Add(Label58)
        Frame10.Controls.Add(Label59)
        Frame10.Controls.Add(DBoolean9)
        Frame10.Controls.Add(Label60)
        Frame10.Controls.Add(Label61)
        Frame10.Controls.Add(Label62)
        Frame10.Controls.Add(Label63)
        Frame10.Controls.Add(Label64)
        Frame10.Controls.Add(Label65)
        Frame10.Controls.Add(GroupBox8)
        Frame10.Controls.Add(GroupBox9)
        Frame10.Controls.Add(Move_Delay_3)
        Frame10.Controls.Add(Label66)
        Frame10.Controls.Add(Next_Axis_3)
        Frame10.Controls.Add(Next_Card_3)
        Frame10.Controls.Add(GroupBox10)
        Frame10.Controls.Add(GroupBox11)
        Frame10.Controls.Add(T_Deceleration_3)
        Frame10.Controls.Add(T_Acceleration_3)
        Frame10.Controls.Add(Maximum_Velocity_3)
        Frame10.Controls.Add(Start_Velocity_3)
        Frame10.Controls.Add(Label72)
        Frame10.Controls.Add(Label73)
        Frame10.Controls.Add(Label74)
        Frame10.Controls.Add(Label75)
        Frame10.Font = New System.Drawing.Font("Arial", 12.0!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Frame10.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Frame10.Location = New System.Drawing.Point(8, 200)
        Frame10.Name = "Frame10"
        Frame10.RightToLeft = System.Windows.Forms.RightToLeft.No
        Frame10.Size = New System.Drawing.Size(368, 200)
        Frame10.TabIndex = 109
        Frame10.TabStop = False
        Frame10.Text = "Card 0 Axis 2"
        Label5.BackColor = System.Drawing.SystemColors.Control
        Label5.Cursor = System.Windows.Forms.Cursors.Default
        Label5.Font = New System.Drawing.Font("Arial", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Label5.ForeColor = System.Drawing.SystemColors.ControlText
        Label5.Location = New System.Drawing.Point(192, 184)
        Label5.Name = "Label5"
        Label5.RightToLeft = System.Windows.Forms.RightToLeft.No
        Label5.Size = New System.Drawing.Size(27, 13)
        Label5.TabIndex = 117
        Label5.Text = "ERC"
        Label52.BackColor = System.Drawing.SystemColors.Control
        Label52.Cursor = System.Windows.Forms.Cursors.Default
        Label52.Font = New System.Drawing.Font("Arial", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Label52.ForeColor = System.Drawing.SystemColors.ControlText
        Label52.Location = New System.Drawing.Point(124, 184)
        Label52.Name = "Label52"
        Label52.RightToLeft = System.Windows.Forms.RightToLeft.No
        Label52.Size = New System.Drawing.Size(24, 13)
        Label52.TabIndex = 123
        Label52.Text = "DIR"
        Label53.BackColor = System.Drawing.SystemColors.Control
        Label53.Cursor = System.Windows.Forms.Cursors.Default
        Label53.Font = New System.Drawing.Font("Arial", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Label53.ForeColor = System.Drawing.SystemColors.ControlText
        Label53.Location = New System.Drawing.Point(100, 184)
        Label53.Name = "Label53"
        Label53.RightToLeft = System.Windows.Forms.RightToLeft.No
        Label53.Size = New System.Drawing.Size(28, 13)
        Label53.TabIndex = 116
        Label53.Text = "ORG"
        Label54.BackColor = System.Drawing.SystemColors.Control
        Label54.Cursor = System.Windows.Forms.Cursors.Default
        Label54.Font = New System.Drawing.Font("Arial", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Label54.ForeColor = System.Drawing.SystemColors.ControlText
        Label54.Location = New System.Drawing.Point(256, 184)
        Label54.Name = "Label54"
        Label54.RightToLeft = System.Windows.Forms.RightToLeft.No
        Label54.Size = New System.Drawing.Size(24, 13)
        Label54.TabIndex = 127
        Label54.Text = "LTC"
        Label55.BackColor = System.Drawing.SystemColors.Control
        Label55.Cursor = System.Windows.Forms.Cursors.Default
        Label55.Font = New System.Drawing.Font("Arial", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Label55.ForeColor = System.Drawing.SystemColors.ControlText
        Label55.Location = New System.Drawing.Point(320, 184)
        Label55.Name = "Label55"
        Label55.RightToLeft = System.Windows.Forms.RightToLeft.No
        Label55.Size = New System.Drawing.Size(32, 13)
        Label55.TabIndex = 126
        Label55.Text = "SVON"
        Label56.BackColor = System.Drawing.SystemColors.Control
        Label56.Cursor = System.Windows.Forms.Cursors.Default
        Label56.Font = New System.Drawing.Font("Arial", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Label56.ForeColor = System.Drawing.SystemColors.ControlText
        Label56.Location = New System.Drawing.Point(168, 184)
        Label56.Name = "Label56"
        Label56.RightToLeft = System.Windows.Forms.RightToLeft.No
        Label56.Size = New System.Drawing.Size(28, 13)
        Label56.TabIndex = 125
        Label56.Text = "PCS"
        Label57.BackColor = System.Drawing.SystemColors.Control
        Label57.Cursor = System.Windows.Forms.Cursors.Default
        Label57.Font = New System.Drawing.Font("Arial", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Label57.ForeColor = System.Drawing.SystemColors.ControlText
        Label57.Location = New System.Drawing.Point(146, 184)
        Label57.Name = "Label57"
        Label57.RightToLeft = System.Windows.Forms.RightToLeft.No
        Label57.Size = New System.Drawing.Size(30, 13)
        Label57.TabIndex = 124
        Label57.Text = "EMG"
        Label58.BackColor = System.Drawing.SystemColors.Control
        Label58.Cursor = System.Windows.Forms.Cursors.Default
        Label58.Font = New System.Drawing.Font("Arial", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Label58.ForeColor = System.Drawing.SystemColors.ControlText
        Label58.Location = New System.Drawing.Point(302, 184)
        Label58.Name = "Label58"
        Label58.RightToLeft = System.Windows.Forms.RightToLeft.No
        Label58.Size = New System.Drawing.Size(32, 13)
        Label58.TabIndex = 122
        Label58.Text = "INP"
        Label59.BackColor = System.Drawing.SystemColors.Control
        Label59.Cursor = System.Windows.Forms.Cursors.Default
        Label59.Font = New System.Drawing.Font("Arial", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Label59.ForeColor = System.Drawing.SystemColors.ControlText
        Label59.Location = New System.Drawing.Point(280, 184)
        Label59.Name = "Label59"
        Label59.RightToLeft = System.Windows.Forms.RightToLeft.No
        Label59.Size = New System.Drawing.Size(24, 13)
        Label59.TabIndex = 121
        Label59.Text = "SD"
        DBoolean9.ContainingControl = Me
        DBoolean9.Enabled = True
        DBoolean9.Location = New System.Drawing.Point(16, 160)
        DBoolean9.Name = "DBoolean9"
        DBoolean9.OcxState = CType(resources.GetObject("DBoolean9.OcxState"), System.Windows.Forms.AxHost.State)
        DBoolean9.Size = New System.Drawing.Size(338, 20)
        DBoolean9.TabIndex = 120
        Label60.BackColor = System.Drawing.SystemColors.Control
        Label60.Cursor = System.Windows.Forms.Cursors.Default
        Label60.Font = New System.Drawing.Font("Arial", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Label60.ForeColor = System.Drawing.SystemColors.ControlText
        Label60.Location = New System.Drawing.Point(232, 184)
        Label60.Name = "Label60"
        Label60.RightToLeft = System.Windows.Forms.RightToLeft.No
        Label60.Size = New System.Drawing.Size(24, 13)
        Label60.TabIndex = 119
        Label60.Text = "CLR"
        Label61.BackColor = System.Drawing.SystemColors.Control
        Label61.Cursor = System.Windows.Forms.Cursors.Default
        Label61.Font = New System.Drawing.Font("Arial", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Label61.ForeColor = System.Drawing.SystemColors.ControlText
        Label61.Location = New System.Drawing.Point(216, 184)
        Label61.Name = "Label61"
        Label61.RightToLeft = System.Windows.Forms.RightToLeft.No
        Label61.Size = New System.Drawing.Size(18, 13)
        Label61.TabIndex = 118
        Label61.Text = "EZ"
        Label62.BackColor = System.Drawing.SystemColors.Control
        Label62.Cursor = System.Windows.Forms.Cursors.Default
        Label62.Font = New System.Drawing.Font("Arial", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Label62.ForeColor = System.Drawing.SystemColors.ControlText
        Label62.Location = New System.Drawing.Point(80, 184)
        Label62.Name = "Label62"
        Label62.RightToLeft = System.Windows.Forms.RightToLeft.No
        Label62.Size = New System.Drawing.Size(24, 13)
        Label62.TabIndex = 115
        Label62.Text = "-EL"
        Label63.BackColor = System.Drawing.SystemColors.Control
        Label63.Cursor = System.Windows.Forms.Cursors.Default
        Label63.Font = New System.Drawing.Font("Arial", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Label63.ForeColor = System.Drawing.SystemColors.ControlText
        Label63.Location = New System.Drawing.Point(56, 184)
        Label63.Name = "Label63"
        Label63.RightToLeft = System.Windows.Forms.RightToLeft.No
        Label63.Size = New System.Drawing.Size(24, 13)
        Label63.TabIndex = 114
        Label63.Text = "+EL"
        Label64.BackColor = System.Drawing.SystemColors.Control
        Label64.Cursor = System.Windows.Forms.Cursors.Default
        Label64.Font = New System.Drawing.Font("Arial", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Label64.ForeColor = System.Drawing.SystemColors.ControlText
        Label64.Location = New System.Drawing.Point(34, 184)
        Label64.Name = "Label64"
        Label64.RightToLeft = System.Windows.Forms.RightToLeft.No
        Label64.Size = New System.Drawing.Size(24, 13)
        Label64.TabIndex = 113
        Label64.Text = "ALM"
        Label65.BackColor = System.Drawing.SystemColors.Control
        Label65.Cursor = System.Windows.Forms.Cursors.Default
        Label65.Font = New System.Drawing.Font("Arial", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Label65.ForeColor = System.Drawing.SystemColors.ControlText
        Label65.Location = New System.Drawing.Point(10, 184)
        Label65.Name = "Label65"
        Label65.RightToLeft = System.Windows.Forms.RightToLeft.No
        Label65.Size = New System.Drawing.Size(30, 13)
        Label65.TabIndex = 112
        Label65.Text = "RDY"

        GroupBox8.BackColor = System.Drawing.SystemColors.Control
        GroupBox8.Controls.Add(Repeat_Mode_ON_3)
        GroupBox8.Controls.Add(Repeat_Mode_OFF_3)
        GroupBox8.Font = New System.Drawing.Font("Arial", 7.5!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        GroupBox8.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        GroupBox8.Location = New System.Drawing.Point(8, 112)
        GroupBox8.Name = "GroupBox8"
        GroupBox8.RightToLeft = System.Windows.Forms.RightToLeft.No
        GroupBox8.Size = New System.Drawing.Size(96, 48)
        GroupBox8.TabIndex = 111
        GroupBox8.TabStop = False
        GroupBox8.Text = "Repeat Mode"
        Repeat_Mode_ON_3.BackColor = System.Drawing.SystemColors.Control
        Repeat_Mode_ON_3.Checked = True
        Repeat_Mode_ON_3.Cursor = System.Windows.Forms.Cursors.Default
        Repeat_Mode_ON_3.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Repeat_Mode_ON_3.ForeColor = System.Drawing.SystemColors.ControlText
        Repeat_Mode_ON_3.Location = New System.Drawing.Point(48, 24)
        Repeat_Mode_ON_3.Name = "Repeat_Mode_ON_3"
        Repeat_Mode_ON_3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Repeat_Mode_ON_3.Size = New System.Drawing.Size(48, 15)
        Repeat_Mode_ON_3.TabIndex = 38
        Repeat_Mode_ON_3.TabStop = True
        Repeat_Mode_ON_3.Text = "ON"
        Repeat_Mode_OFF_3.BackColor = System.Drawing.SystemColors.Control
        Repeat_Mode_OFF_3.Cursor = System.Windows.Forms.Cursors.Default
        Repeat_Mode_OFF_3.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Repeat_Mode_OFF_3.ForeColor = System.Drawing.SystemColors.ControlText
        Repeat_Mode_OFF_3.Location = New System.Drawing.Point(8, 24)
        Repeat_Mode_OFF_3.Name = "Repeat_Mode_OFF_3"
        Repeat_Mode_OFF_3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Repeat_Mode_OFF_3.Size = New System.Drawing.Size(40, 15)
        Repeat_Mode_OFF_3.TabIndex = 37
        Repeat_Mode_OFF_3.TabStop = True
        Repeat_Mode_OFF_3.Text = "Off"
        GroupBox9.BackColor = System.Drawing.SystemColors.Control
        GroupBox9.Controls.Add(grp_SVON_logic_C_1)
        GroupBox9.Controls.Add(grp_SVON_logic_C_0)
        GroupBox9.Font = New System.Drawing.Font("Arial", 7.5!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        GroupBox9.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        GroupBox9.Location = New System.Drawing.Point(184, 112)
        GroupBox9.Name = "GroupBox9"
        GroupBox9.RightToLeft = System.Windows.Forms.RightToLeft.No
        GroupBox9.Size = New System.Drawing.Size(104, 48)
        GroupBox9.TabIndex = 110
        GroupBox9.TabStop = False
        GroupBox9.Text = "Servo On"
        grp_SVON_logic_C_1.BackColor = System.Drawing.SystemColors.Control
        grp_SVON_logic_C_1.Checked = True
        grp_SVON_logic_C_1.Cursor = System.Windows.Forms.Cursors.Default
        grp_SVON_logic_C_1.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        grp_SVON_logic_C_1.ForeColor = System.Drawing.SystemColors.ControlText
        grp_SVON_logic_C_1.Location = New System.Drawing.Point(56, 24)
        grp_SVON_logic_C_1.Name = "grp_SVON_logic_C_1"
        grp_SVON_logic_C_1.RightToLeft = System.Windows.Forms.RightToLeft.No
        grp_SVON_logic_C_1.Size = New System.Drawing.Size(48, 15)
        grp_SVON_logic_C_1.TabIndex = 3
        grp_SVON_logic_C_1.TabStop = True
        grp_SVON_logic_C_1.Text = "Low"
        grp_SVON_logic_C_0.BackColor = System.Drawing.SystemColors.Control
        grp_SVON_logic_C_0.Cursor = System.Windows.Forms.Cursors.Default
        grp_SVON_logic_C_0.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        grp_SVON_logic_C_0.ForeColor = System.Drawing.SystemColors.ControlText
        grp_SVON_logic_C_0.Location = New System.Drawing.Point(8, 24)
        grp_SVON_logic_C_0.Name = "grp_SVON_logic_C_0"
        grp_SVON_logic_C_0.RightToLeft = System.Windows.Forms.RightToLeft.No
        grp_SVON_logic_C_0.Size = New System.Drawing.Size(56, 15)
        grp_SVON_logic_C_0.TabIndex = 2
        grp_SVON_logic_C_0.TabStop = True
        grp_SVON_logic_C_0.Text = "High"
        Move_Delay_3.AcceptsReturn = True
        Move_Delay_3.AutoSize = False
        Move_Delay_3.BackColor = System.Drawing.SystemColors.Window
        Move_Delay_3.Cursor = System.Windows.Forms.Cursors.IBeam
        Move_Delay_3.Font = New System.Drawing.Font("Arial", 9.0!)
        Move_Delay_3.ForeColor = System.Drawing.SystemColors.WindowText
        Move_Delay_3.Location = New System.Drawing.Point(272, 32)
        Move_Delay_3.MaxLength = 0
        Move_Delay_3.Name = "Move_Delay_3"
        Move_Delay_3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Move_Delay_3.Size = New System.Drawing.Size(88, 16)
        Move_Delay_3.TabIndex = 100
        Move_Delay_3.Text = "0"
        Move_Delay_3.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Label66.BackColor = System.Drawing.SystemColors.Control
        Label66.Cursor = System.Windows.Forms.Cursors.Default
        Label66.Font = New System.Drawing.Font("Arial", 9.0!)
        Label66.ForeColor = System.Drawing.SystemColors.ControlText
        Label66.Location = New System.Drawing.Point(168, 32)
        Label66.Name = "Label66"
        Label66.RightToLeft = System.Windows.Forms.RightToLeft.No
        Label66.Size = New System.Drawing.Size(113, 19)
        Label66.TabIndex = 99
        Label66.Text = "Move Delay (sec) :"
        Next_Axis_3.BackColor = System.Drawing.SystemColors.Control
        Next_Axis_3.Cursor = System.Windows.Forms.Cursors.Default
        Next_Axis_3.Font = New System.Drawing.Font("新細明體", 9.0!)
        Next_Axis_3.ForeColor = System.Drawing.SystemColors.ControlText
        Next_Axis_3.Location = New System.Drawing.Point(296, 136)
        Next_Axis_3.Name = "Next_Axis_3"
        Next_Axis_3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Next_Axis_3.Size = New System.Drawing.Size(64, 24)
        Next_Axis_3.TabIndex = 98
        Next_Axis_3.Text = "Next Axis"
        Next_Axis_3.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Next_Card_3.BackColor = System.Drawing.SystemColors.Control
        Next_Card_3.Cursor = System.Windows.Forms.Cursors.Default
        Next_Card_3.Font = New System.Drawing.Font("新細明體", 9.0!)
        Next_Card_3.ForeColor = System.Drawing.SystemColors.ControlText
        Next_Card_3.Location = New System.Drawing.Point(296, 112)
        Next_Card_3.Name = "Next_Card_3"
        Next_Card_3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Next_Card_3.Size = New System.Drawing.Size(64, 24)
        Next_Card_3.TabIndex = 97
        Next_Card_3.Text = "Next Card"
        Next_Card_3.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        GroupBox10.BackColor = System.Drawing.SystemColors.Control
        GroupBox10.Controls.Add(Vel_S_Curve_3)
        GroupBox10.Controls.Add(Vel_T_Curve_3)
        GroupBox10.Font = New System.Drawing.Font("Arial", 7.5!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        GroupBox10.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        GroupBox10.Location = New System.Drawing.Point(104, 112)
        GroupBox10.Name = "GroupBox10"
        GroupBox10.RightToLeft = System.Windows.Forms.RightToLeft.No
        GroupBox10.Size = New System.Drawing.Size(80, 48)
        GroupBox10.TabIndex = 96
        GroupBox10.TabStop = False
        GroupBox10.Text = "Vel. Profile"
        Vel_S_Curve_3.BackColor = System.Drawing.SystemColors.Control
        Vel_S_Curve_3.Checked = True
        Vel_S_Curve_3.Cursor = System.Windows.Forms.Cursors.Default
        Vel_S_Curve_3.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Vel_S_Curve_3.ForeColor = System.Drawing.SystemColors.ControlText
        Vel_S_Curve_3.Location = New System.Drawing.Point(40, 24)
        Vel_S_Curve_3.Name = "Vel_S_Curve_3"
        Vel_S_Curve_3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Vel_S_Curve_3.Size = New System.Drawing.Size(32, 16)
        Vel_S_Curve_3.TabIndex = 3
        Vel_S_Curve_3.TabStop = True
        Vel_S_Curve_3.Text = "S"
        Vel_T_Curve_3.BackColor = System.Drawing.SystemColors.Control
        Vel_T_Curve_3.Cursor = System.Windows.Forms.Cursors.Default
        Vel_T_Curve_3.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Vel_T_Curve_3.ForeColor = System.Drawing.SystemColors.ControlText
        Vel_T_Curve_3.Location = New System.Drawing.Point(8, 24)
        Vel_T_Curve_3.Name = "Vel_T_Curve_3"
        Vel_T_Curve_3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Vel_T_Curve_3.Size = New System.Drawing.Size(32, 16)
        Vel_T_Curve_3.TabIndex = 2
        Vel_T_Curve_3.TabStop = True
        Vel_T_Curve_3.Text = "T"
        GroupBox11.BackColor = System.Drawing.SystemColors.Control
        GroupBox11.Controls.Add(S_Deceleration_3)
        GroupBox11.Controls.Add(Label67)
        GroupBox11.Controls.Add(S_Acceleration_3)
        GroupBox11.Controls.Add(Label68)
        GroupBox11.Controls.Add(Position3_1)
        GroupBox11.Controls.Add(Position3_2)
        GroupBox11.Controls.Add(Label69)
        GroupBox11.Controls.Add(Label70)
        GroupBox11.Controls.Add(cbo_Operation_Mode_3)
        GroupBox11.Controls.Add(Distance3)
        GroupBox11.Controls.Add(Label71)
        GroupBox11.Font = New System.Drawing.Font("Arial", 7.5!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        GroupBox11.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        GroupBox11.Location = New System.Drawing.Point(8, 48)
        GroupBox11.Name = "GroupBox11"
        GroupBox11.RightToLeft = System.Windows.Forms.RightToLeft.No
        GroupBox11.Size = New System.Drawing.Size(352, 64)
        GroupBox11.TabIndex = 10
        GroupBox11.TabStop = False
        GroupBox11.Text = "Mode"
        S_Deceleration_3.AcceptsReturn = True
        S_Deceleration_3.AutoSize = False
        S_Deceleration_3.BackColor = System.Drawing.SystemColors.Window
        S_Deceleration_3.Cursor = System.Windows.Forms.Cursors.IBeam
        S_Deceleration_3.Font = New System.Drawing.Font("Arial", 9.0!)
        S_Deceleration_3.ForeColor = System.Drawing.SystemColors.WindowText
        S_Deceleration_3.Location = New System.Drawing.Point(296, 40)
        S_Deceleration_3.MaxLength = 0
        S_Deceleration_3.Name = "S_Deceleration_3"
        S_Deceleration_3.RightToLeft = System.Windows.Forms.RightToLeft.No
        S_Deceleration_3.Size = New System.Drawing.Size(48, 16)
        S_Deceleration_3.TabIndex = 99
        S_Deceleration_3.Text = "0.1"
        S_Deceleration_3.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Label67.BackColor = System.Drawing.SystemColors.Control
        Label67.Cursor = System.Windows.Forms.Cursors.Default
        Label67.Font = New System.Drawing.Font("Arial", 9!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))

    End Sub

End Class
