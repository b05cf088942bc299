Partial Friend Class Operate64
    Inherits System.Windows.Forms.Form

    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.Timer1 = New System.Windows.Forms.Timer(Me.components)
        Me.StatusBar1 = New System.Windows.Forms.StatusBar()
        Me.Text6 = New System.Windows.Forms.TextBox()
        Me.Text4 = New System.Windows.Forms.TextBox()
        Me.CMD_P_change = New System.Windows.Forms.Button()
        Me.CMD_V_Change = New System.Windows.Forms.Button()
        Me.Play_Key2 = New System.Windows.Forms.Label()
        Me.Play_Key1 = New System.Windows.Forms.Label()
        Me.Check1 = New System.Windows.Forms.CheckBox()
        Me.Next_Card = New System.Windows.Forms.Button()
        Me.Next_Axis = New System.Windows.Forms.Button()
        Me.Close_Renamed = New System.Windows.Forms.Button()
        Me.Save_Config = New System.Windows.Forms.Button()
        Me.Move_Delay = New System.Windows.Forms.TextBox()
        Me.S_Deceleration = New System.Windows.Forms.TextBox()
        Me.DBoolean3 = New AxBelbeLia.AxDBoolean()
        Me.DBoolean4 = New AxBelbeLia.AxDBoolean()
        Me.Set_Position_Bn = New System.Windows.Forms.Button()
        Me._Label2_0 = New System.Windows.Forms.Label()
        Me.Label21 = New System.Windows.Forms.Label()
        Me.Label20 = New System.Windows.Forms.Label()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.S_Acceleration = New System.Windows.Forms.TextBox()
        Me.T_Deceleration = New System.Windows.Forms.TextBox()
        Me.T_Acceleration = New System.Windows.Forms.TextBox()
        Me.Maximum_Velocity = New System.Windows.Forms.TextBox()
        Me.Distance = New System.Windows.Forms.TextBox()
        Me.Position1 = New System.Windows.Forms.TextBox()
        Me.Position2 = New System.Windows.Forms.TextBox()
        Me.Text3_2 = New System.Windows.Forms.TextBox()
        Me.Text3_1 = New System.Windows.Forms.TextBox()
        Me.Text3_0 = New System.Windows.Forms.TextBox()
        Me.Text5_3 = New System.Windows.Forms.TextBox()
        Me.Text5_2 = New System.Windows.Forms.TextBox()
        Me.Text5_1 = New System.Windows.Forms.TextBox()
        Me.Command_Position = New System.Windows.Forms.TextBox()
        Me.grp_Single_axis_move_repeat_mode = New System.Windows.Forms.GroupBox()
        Me.grp_Single_axis_move_repeat_mode_1 = New System.Windows.Forms.RadioButton()
        Me.grp_Single_axis_move_repeat_mode_0 = New System.Windows.Forms.RadioButton()
        Me.grp_Single_axis_move_profile = New System.Windows.Forms.GroupBox()
        Me.grp_Single_axis_move_profile_1 = New System.Windows.Forms.RadioButton()
        Me.grp_Single_axis_move_profile_0 = New System.Windows.Forms.RadioButton()
        Me.grp_Fix_speed_flag = New System.Windows.Forms.GroupBox()
        Me.grp_Fix_speed_flag_0 = New System.Windows.Forms.RadioButton()
        Me.grp_Fix_speed_flag_1 = New System.Windows.Forms.RadioButton()
        Me.grp_SVON_logic = New System.Windows.Forms.GroupBox()
        Me.grp_SVON_logic_1 = New System.Windows.Forms.RadioButton()
        Me.grp_SVON_logic_0 = New System.Windows.Forms.RadioButton()
        Me.Image1 = New System.Windows.Forms.PictureBox()
        Me.Start_Velocity = New System.Windows.Forms.TextBox()
        Me.DBoolean2 = New AxBelbeLia.AxDBoolean()
        Me.DBoolean1 = New AxBelbeLia.AxDBoolean()
        Me.CMD_Speed_Profile = New System.Windows.Forms.Button()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.ErrorDetect = New System.Windows.Forms.TextBox()
        Me.ErrorDetectSet = New System.Windows.Forms.Button()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.ErrorDetectOff = New System.Windows.Forms.Button()
        Me.BN_SetCurity_Code = New System.Windows.Forms.Button()
        Me._Frame6_1 = New System.Windows.Forms.GroupBox()
        Me._Label2_6 = New System.Windows.Forms.Label()
        Me._Label2_7 = New System.Windows.Forms.Label()
        Me._Label2_8 = New System.Windows.Forms.Label()
        Me.Frame8 = New System.Windows.Forms.GroupBox()
        Me.Frame11 = New System.Windows.Forms.GroupBox()
        Me.Decel_Label = New System.Windows.Forms.Label()
        Me.Accel_Label = New System.Windows.Forms.Label()
        Me.Label24 = New System.Windows.Forms.Label()
        Me._Label1_9 = New System.Windows.Forms.Label()
        Me.Frame12 = New System.Windows.Forms.GroupBox()
        Me._Label1_8 = New System.Windows.Forms.Label()
        Me._Label1_7 = New System.Windows.Forms.Label()
        Me._Label1_6 = New System.Windows.Forms.Label()
        Me._Label1_5 = New System.Windows.Forms.Label()
        Me.Frame1 = New System.Windows.Forms.GroupBox()
        Me._Label1_4 = New System.Windows.Forms.Label()
        Me._Label1_3 = New System.Windows.Forms.Label()
        Me._Label1_2 = New System.Windows.Forms.Label()
        Me._Label1_1 = New System.Windows.Forms.Label()
        Me._Label1_0 = New System.Windows.Forms.Label()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Frame9 = New System.Windows.Forms.GroupBox()
        Me.Frame2 = New System.Windows.Forms.GroupBox()
        Me._Label3_0 = New System.Windows.Forms.Label()
        Me._Label3_1 = New System.Windows.Forms.Label()
        Me.Operate_Axis_Label = New System.Windows.Forms.Label()
        Me._Frame4_0 = New System.Windows.Forms.GroupBox()
        Me._Label1_13 = New System.Windows.Forms.Label()
        Me._Label1_12 = New System.Windows.Forms.Label()
        Me._Label2_5 = New System.Windows.Forms.Label()
        Me.Text7 = New System.Windows.Forms.TextBox()
        Me.Frame3 = New System.Windows.Forms.GroupBox()
        Me.CMD_Show_Vel = New System.Windows.Forms.Button()
        Me.Show_Vel = New System.Windows.Forms.TextBox()
        Me.Label18 = New System.Windows.Forms.Label()
        Me.Label25 = New System.Windows.Forms.Label()
        Me.Operate_Card_Label = New System.Windows.Forms.Label()
        Me._Frame5_1 = New System.Windows.Forms.GroupBox()
        Me._Label1_10 = New System.Windows.Forms.Label()
        Me.Label19 = New System.Windows.Forms.Label()
        Me.Label27 = New System.Windows.Forms.Label()
        Me.CMDClearINT = New System.Windows.Forms.Button()
        Me._Label4_2 = New System.Windows.Forms.Label()
        Me.Label17 = New System.Windows.Forms.Label()
        Me._Label4_1 = New System.Windows.Forms.Label()
        Me._Label4_3 = New System.Windows.Forms.Label()
        CType(Me.DBoolean3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DBoolean4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DBoolean2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DBoolean1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        Me.Text6.Location = New System.Drawing.Point(62, 30)
        Me.Text6.Size = New System.Drawing.Size(50, 27)
        Me.Text6.Name = "Text6"
        Me.Text6.Text = "0"
        Me.Frame3.Controls.Add(Me.Text6)
        Me.Text4.Location = New System.Drawing.Point(6, 58)
        Me.Text4.Size = New System.Drawing.Size(108, 20)
        Me.Text4.Name = "Text4"
        Me.Text4.Text = "0"
        Me.Frame1.Controls.Add(Me.Text4)
        Me.CMD_P_change.Location = New System.Drawing.Point(240, 136)
        Me.CMD_P_change.Size = New System.Drawing.Size(72, 32)
        Me.CMD_P_change.Name = "CMD_P_change"
        Me.CMD_P_change.Text = "P Change"
        Me.Frame8.Controls.Add(Me.CMD_P_change)
        Me.CMD_V_Change.Location = New System.Drawing.Point(320, 136)
        Me.CMD_V_Change.Size = New System.Drawing.Size(72, 32)
        Me.CMD_V_Change.Name = "CMD_V_Change"
        Me.CMD_V_Change.Text = "V Change"
        Me.Frame8.Controls.Add(Me.CMD_V_Change)
        Me.Play_Key2.Location = New System.Drawing.Point(112, 78)
        Me.Play_Key2.Size = New System.Drawing.Size(97, 20)
        Me.Play_Key2.Name = "Play_Key2"
        Me.Play_Key2.Text = "Move to Position2"
        Me._Frame6_1.Controls.Add(Me.Play_Key2)
        Me.Play_Key1.Location = New System.Drawing.Point(16, 78)
        Me.Play_Key1.Size = New System.Drawing.Size(97, 19)
        Me.Play_Key1.Name = "Play_Key1"
        Me.Play_Key1.Text = "Move to Position1"
        Me._Frame6_1.Controls.Add(Me.Play_Key1)
        Me.Check1.Location = New System.Drawing.Point(288, 112)
        Me.Check1.Size = New System.Drawing.Size(110, 20)
        Me.Check1.Name = "Check1"
        Me.Check1.Text = "Home Search"
        Me._Frame4_0.Controls.Add(Me.Check1)
        Me.Next_Card.Location = New System.Drawing.Point(624, 508)
        Me.Next_Card.Size = New System.Drawing.Size(112, 32)
        Me.Next_Card.Name = "Next_Card"
        Me.Next_Card.Text = "Next Card"
        Me.Controls.Add(Me.Next_Card)
        Me.Next_Axis.Location = New System.Drawing.Point(624, 544)
        Me.Next_Axis.Size = New System.Drawing.Size(112, 32)
        Me.Next_Axis.Name = "Next_Axis"
        Me.Next_Axis.Text = "Next Axis"
        Me.Controls.Add(Me.Next_Axis)
        Me.Close_Renamed.Location = New System.Drawing.Point(624, 472)
        Me.Close_Renamed.Size = New System.Drawing.Size(112, 32)
        Me.Close_Renamed.Name = "Close_Renamed"
        Me.Close_Renamed.Text = "Close"
        Me.Controls.Add(Me.Close_Renamed)
        Me.Save_Config.Location = New System.Drawing.Point(624, 580)
        Me.Save_Config.Size = New System.Drawing.Size(112, 32)
        Me.Save_Config.Name = "Save_Config"
        Me.Save_Config.Text = "Save Config"
        Me.Controls.Add(Me.Save_Config)
        Me.Move_Delay.Location = New System.Drawing.Point(168, 136)
        Me.Move_Delay.Size = New System.Drawing.Size(64, 22)
        Me.Move_Delay.Name = "Move_Delay"
        Me.Move_Delay.Text = "0"
        Me.Frame8.Controls.Add(Me.Move_Delay)
        Me.S_Deceleration.Location = New System.Drawing.Point(312, 104)
        Me.S_Deceleration.Size = New System.Drawing.Size(64, 22)
        Me.S_Deceleration.Name = "S_Deceleration"
        Me.S_Deceleration.Text = "0"
        Me.Frame8.Controls.Add(Me.S_Deceleration)
        Me.DBoolean3.Location = New System.Drawing.Point(232, 85)
        Me.DBoolean3.Size = New System.Drawing.Size(53, 61)
        Me.DBoolean3.Name = "DBoolean3"
        Me._Frame6_1.Controls.Add(Me.DBoolean3)
        Me.DBoolean4.Location = New System.Drawing.Point(16, 24)
        Me.DBoolean4.Size = New System.Drawing.Size(25, 390)
        Me.DBoolean4.Name = "DBoolean4"
        Me.Frame9.Controls.Add(Me.DBoolean4)
        Me.Set_Position_Bn.Location = New System.Drawing.Point(120, 23)
        Me.Set_Position_Bn.Size = New System.Drawing.Size(56, 38)
        Me.Set_Position_Bn.Name = "Set_Position_Bn"
        Me.Set_Position_Bn.Text = "Set Position"
        Me.Frame3.Controls.Add(Me.Set_Position_Bn)
        Me._Label2_0.Location = New System.Drawing.Point(272, 21)
        Me._Label2_0.Size = New System.Drawing.Size(41, 38)
        Me._Label2_0.Name = "_Label2_0"
        Me._Label2_0.Text = "Home Mode"
        Me._Frame4_0.Controls.Add(Me._Label2_0)
        Me.Label21.Location = New System.Drawing.Point(200, 21)
        Me.Label21.Size = New System.Drawing.Size(68, 38)
        Me.Label21.Name = "Label21"
        Me.Label21.Text = "Manual Pulser Move"
        Me._Frame4_0.Controls.Add(Me.Label21)
        Me.Label20.Location = New System.Drawing.Point(160, 21)
        Me.Label20.Size = New System.Drawing.Size(33, 38)
        Me.Label20.Name = "Label20"
        Me.Label20.Text = "Cont. Move"
        Me._Frame4_0.Controls.Add(Me.Label20)
        Me.Label16.Location = New System.Drawing.Point(88, 21)
        Me.Label16.Size = New System.Drawing.Size(49, 38)
        Me.Label16.Name = "Label16"
        Me.Label16.Text = "Relative Mode"
        Me._Frame4_0.Controls.Add(Me.Label16)
        Me.Label15.Location = New System.Drawing.Point(32, 21)
        Me.Label15.Size = New System.Drawing.Size(49, 38)
        Me.Label15.Name = "Label15"
        Me.Label15.Text = "Absolute Mode"
        Me._Frame4_0.Controls.Add(Me.Label15)
        Me.S_Acceleration.Location = New System.Drawing.Point(312, 80)
        Me.S_Acceleration.Size = New System.Drawing.Size(64, 22)
        Me.S_Acceleration.Name = "S_Acceleration"
        Me.S_Acceleration.Text = "0"
        Me.Frame8.Controls.Add(Me.S_Acceleration)
        Me.T_Deceleration.Location = New System.Drawing.Point(168, 104)
        Me.T_Deceleration.Size = New System.Drawing.Size(64, 22)
        Me.T_Deceleration.Name = "T_Deceleration"
        Me.T_Deceleration.Text = "0"
        Me.Frame8.Controls.Add(Me.T_Deceleration)
        Me.T_Acceleration.Location = New System.Drawing.Point(168, 80)
        Me.T_Acceleration.Size = New System.Drawing.Size(64, 22)
        Me.T_Acceleration.Name = "T_Acceleration"
        Me.T_Acceleration.Text = "0"
        Me.Frame8.Controls.Add(Me.T_Acceleration)
        Me.Maximum_Velocity.Location = New System.Drawing.Point(168, 56)
        Me.Maximum_Velocity.Size = New System.Drawing.Size(64, 22)
        Me.Maximum_Velocity.Name = "Maximum_Velocity"
        Me.Maximum_Velocity.Text = "0"
        Me.Frame8.Controls.Add(Me.Maximum_Velocity)
        Me.Distance.Location = New System.Drawing.Point(88, 136)
        Me.Distance.Size = New System.Drawing.Size(58, 22)
        Me.Distance.Name = "Distance"
        Me.Distance.Text = "0"
        Me._Frame4_0.Controls.Add(Me.Distance)
        Me.Position1.Location = New System.Drawing.Point(16, 136)
        Me.Position1.Size = New System.Drawing.Size(58, 22)
        Me.Position1.Name = "Position1"
        Me.Position1.Text = "0"
        Me._Frame4_0.Controls.Add(Me.Position1)
        Me.Position2.Location = New System.Drawing.Point(16, 184)
        Me.Position2.Size = New System.Drawing.Size(58, 22)
        Me.Position2.Name = "Position2"
        Me.Position2.Text = "0"
        Me._Frame4_0.Controls.Add(Me.Position2)
        Me.Text3_2.Location = New System.Drawing.Point(76, 78)
        Me.Text3_2.Size = New System.Drawing.Size(92, 20)
        Me.Text3_2.Name = "Text3_2"
        Me.Text3_2.Text = "0"
        Me._Frame5_1.Controls.Add(Me.Text3_2)
        Me.Text3_1.Location = New System.Drawing.Point(76, 50)
        Me.Text3_1.Size = New System.Drawing.Size(92, 20)
        Me.Text3_1.Name = "Text3_1"
        Me.Text3_1.Text = "0"
        Me._Frame5_1.Controls.Add(Me.Text3_1)
        Me.Text3_0.Location = New System.Drawing.Point(76, 22)
        Me.Text3_0.Size = New System.Drawing.Size(92, 20)
        Me.Text3_0.Name = "Text3_0"
        Me.Text3_0.Text = "0"
        Me._Frame5_1.Controls.Add(Me.Text3_0)
        Me.Text5_3.Location = New System.Drawing.Point(78, 116)
        Me.Text5_3.Size = New System.Drawing.Size(95, 21)
        Me.Text5_3.Name = "Text5_3"
        Me.Text5_3.Text = "0"
        Me.Frame2.Controls.Add(Me.Text5_3)
        Me.Text5_2.Location = New System.Drawing.Point(78, 86)
        Me.Text5_2.Size = New System.Drawing.Size(95, 22)
        Me.Text5_2.Name = "Text5_2"
        Me.Text5_2.Text = "0"
        Me.Frame2.Controls.Add(Me.Text5_2)
        Me.Text5_1.Location = New System.Drawing.Point(78, 56)
        Me.Text5_1.Size = New System.Drawing.Size(95, 22)
        Me.Text5_1.Name = "Text5_1"
        Me.Text5_1.Text = "0"
        Me.Frame2.Controls.Add(Me.Text5_1)
        Me.Command_Position.Location = New System.Drawing.Point(78, 26)
        Me.Command_Position.Size = New System.Drawing.Size(95, 22)
        Me.Command_Position.Name = "Command_Position"
        Me.Command_Position.Text = "0"
        Me.Frame2.Controls.Add(Me.Command_Position)
        Me.grp_Single_axis_move_repeat_mode.Location = New System.Drawing.Point(168, 112)
        Me.grp_Single_axis_move_repeat_mode.Size = New System.Drawing.Size(105, 47)
        Me.grp_Single_axis_move_repeat_mode.Name = "grp_Single_axis_move_repeat_mode"
        Me.grp_Single_axis_move_repeat_mode.Text = "Repeat Mode"
        Me._Frame4_0.Controls.Add(Me.grp_Single_axis_move_repeat_mode)
        Me.grp_Single_axis_move_repeat_mode_1.Location = New System.Drawing.Point(48, 24)
        Me.grp_Single_axis_move_repeat_mode_1.Size = New System.Drawing.Size(47, 15)
        Me.grp_Single_axis_move_repeat_mode_1.Name = "grp_Single_axis_move_repeat_mode_1"
        Me.grp_Single_axis_move_repeat_mode_1.Text = "ON"
        Me.grp_Single_axis_move_repeat_mode.Controls.Add(Me.grp_Single_axis_move_repeat_mode_1)
        Me.grp_Single_axis_move_repeat_mode_0.Location = New System.Drawing.Point(6, 24)
        Me.grp_Single_axis_move_repeat_mode_0.Size = New System.Drawing.Size(47, 15)
        Me.grp_Single_axis_move_repeat_mode_0.Name = "grp_Single_axis_move_repeat_mode_0"
        Me.grp_Single_axis_move_repeat_mode_0.Text = "Off"
        Me.grp_Single_axis_move_repeat_mode.Controls.Add(Me.grp_Single_axis_move_repeat_mode_0)
        Me.grp_Single_axis_move_profile.Location = New System.Drawing.Point(88, 168)
        Me.grp_Single_axis_move_profile.Size = New System.Drawing.Size(185, 47)
        Me.grp_Single_axis_move_profile.Name = "grp_Single_axis_move_profile"
        Me.grp_Single_axis_move_profile.Text = "Vel. Profile"
        Me._Frame4_0.Controls.Add(Me.grp_Single_axis_move_profile)
        Me.grp_Single_axis_move_profile_1.Location = New System.Drawing.Point(104, 23)
        Me.grp_Single_axis_move_profile_1.Size = New System.Drawing.Size(74, 19)
        Me.grp_Single_axis_move_profile_1.Name = "grp_Single_axis_move_profile_1"
        Me.grp_Single_axis_move_profile_1.Text = "S-curve"
        Me.grp_Single_axis_move_profile.Controls.Add(Me.grp_Single_axis_move_profile_1)
        Me.grp_Single_axis_move_profile_0.Location = New System.Drawing.Point(6, 21)
        Me.grp_Single_axis_move_profile_0.Size = New System.Drawing.Size(82, 18)
        Me.grp_Single_axis_move_profile_0.Name = "grp_Single_axis_move_profile_0"
        Me.grp_Single_axis_move_profile_0.Text = "Trapezoidal"
        Me.grp_Single_axis_move_profile.Controls.Add(Me.grp_Single_axis_move_profile_0)
        Me.grp_Fix_speed_flag.Location = New System.Drawing.Point(6, 16)
        Me.grp_Fix_speed_flag.Size = New System.Drawing.Size(108, 40)
        Me.grp_Fix_speed_flag.Name = "grp_Fix_speed_flag"
        Me.grp_Fix_speed_flag.Text = "Fix Speed"
        Me.Frame1.Controls.Add(Me.grp_Fix_speed_flag)
        Me.grp_Fix_speed_flag_0.Location = New System.Drawing.Point(56, 16)
        Me.grp_Fix_speed_flag_0.Size = New System.Drawing.Size(48, 18)
        Me.grp_Fix_speed_flag_0.Name = "grp_Fix_speed_flag_0"
        Me.grp_Fix_speed_flag_0.Text = "OFF"
        Me.grp_Fix_speed_flag.Controls.Add(Me.grp_Fix_speed_flag_0)
        Me.grp_Fix_speed_flag_1.Location = New System.Drawing.Point(6, 16)
        Me.grp_Fix_speed_flag_1.Size = New System.Drawing.Size(48, 18)
        Me.grp_Fix_speed_flag_1.Name = "grp_Fix_speed_flag_1"
        Me.grp_Fix_speed_flag_1.Text = "ON"
        Me.grp_Fix_speed_flag.Controls.Add(Me.grp_Fix_speed_flag_1)
        Me.grp_SVON_logic.Location = New System.Drawing.Point(16, 23)
        Me.grp_SVON_logic.Size = New System.Drawing.Size(204, 41)
        Me.grp_SVON_logic.Name = "grp_SVON_logic"
        Me.grp_SVON_logic.Text = "Servo On"
        Me._Frame6_1.Controls.Add(Me.grp_SVON_logic)
        Me.grp_SVON_logic_1.Location = New System.Drawing.Point(104, 21)
        Me.grp_SVON_logic_1.Size = New System.Drawing.Size(53, 15)
        Me.grp_SVON_logic_1.Name = "grp_SVON_logic_1"
        Me.grp_SVON_logic_1.Text = "Low"
        Me.grp_SVON_logic.Controls.Add(Me.grp_SVON_logic_1)
        Me.grp_SVON_logic_0.Location = New System.Drawing.Point(14, 21)
        Me.grp_SVON_logic_0.Size = New System.Drawing.Size(53, 15)
        Me.grp_SVON_logic_0.Name = "grp_SVON_logic_0"
        Me.grp_SVON_logic_0.Text = "High"
        Me.grp_SVON_logic.Controls.Add(Me.grp_SVON_logic_0)
        Me.Image1.Location = New System.Drawing.Point(224, 16)
        Me.Image1.Size = New System.Drawing.Size(65, 66)
        Me.Image1.Name = "Image1"
        Me._Frame6_1.Controls.Add(Me.Image1)
        Me.Start_Velocity.Location = New System.Drawing.Point(168, 32)
        Me.Start_Velocity.Size = New System.Drawing.Size(64, 22)
        Me.Start_Velocity.Name = "Start_Velocity"
        Me.Start_Velocity.Text = "0"
        Me.Frame8.Controls.Add(Me.Start_Velocity)
        Me.DBoolean2.Location = New System.Drawing.Point(24, 96)
        Me.DBoolean2.Size = New System.Drawing.Size(181, 48)
        Me.DBoolean2.Name = "DBoolean2"
        Me._Frame6_1.Controls.Add(Me.DBoolean2)
        Me.DBoolean1.Location = New System.Drawing.Point(24, 56)
        Me.DBoolean1.Size = New System.Drawing.Size(301, 38)
        Me.DBoolean1.Name = "DBoolean1"
        Me._Frame4_0.Controls.Add(Me.DBoolean1)
        Me.CMD_Speed_Profile.Location = New System.Drawing.Point(264, 32)
        Me.CMD_Speed_Profile.Size = New System.Drawing.Size(112, 40)
        Me.CMD_Speed_Profile.Name = "CMD_Speed_Profile"
        Me.CMD_Speed_Profile.Text = "Show Speed_Profile"
        Me.Frame8.Controls.Add(Me.CMD_Speed_Profile)
        Me.GroupBox1.Location = New System.Drawing.Point(208, 463)
        Me.GroupBox1.Size = New System.Drawing.Size(96, 151)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Text = "Error Check"
        Me.Controls.Add(Me.GroupBox1)
        Me.ErrorDetect.Location = New System.Drawing.Point(8, 40)
        Me.ErrorDetect.Size = New System.Drawing.Size(80, 22)
        Me.ErrorDetect.Name = "ErrorDetect"
        Me.ErrorDetect.Text = "100"
        Me.GroupBox1.Controls.Add(Me.ErrorDetect)
        Me.ErrorDetectSet.Location = New System.Drawing.Point(8, 70)
        Me.ErrorDetectSet.Size = New System.Drawing.Size(80, 32)
        Me.ErrorDetectSet.Name = "ErrorDetectSet"
        Me.ErrorDetectSet.Text = "Set"
        Me.GroupBox1.Controls.Add(Me.ErrorDetectSet)
        Me.Label1.Location = New System.Drawing.Point(8, 20)
        Me.Label1.Size = New System.Drawing.Size(80, 18)
        Me.Label1.Name = "Label1"
        Me.Label1.Text = "Error pulses"
        Me.GroupBox1.Controls.Add(Me.Label1)
        Me.ErrorDetectOff.Location = New System.Drawing.Point(8, 108)
        Me.ErrorDetectOff.Size = New System.Drawing.Size(80, 32)
        Me.ErrorDetectOff.Name = "ErrorDetectOff"
        Me.ErrorDetectOff.Text = "Off"
        Me.GroupBox1.Controls.Add(Me.ErrorDetectOff)
        Me.BN_SetCurity_Code.Location = New System.Drawing.Point(624, 8)
        Me.BN_SetCurity_Code.Size = New System.Drawing.Size(112, 32)
        Me.BN_SetCurity_Code.Name = "BN_SetCurity_Code"
        Me.BN_SetCurity_Code.Text = "Set Security"
        Me.Controls.Add(Me.BN_SetCurity_Code)
        Me._Frame6_1.Location = New System.Drawing.Point(312, 462)
        Me._Frame6_1.Size = New System.Drawing.Size(304, 151)
        Me._Frame6_1.Name = "_Frame6_1"
        Me._Frame6_1.Text = "Play key"
        Me.Controls.Add(Me._Frame6_1)
        Me._Label2_6.Location = New System.Drawing.Point(12, 87)
        Me._Label2_6.Size = New System.Drawing.Size(61, 19)
        Me._Label2_6.Name = "_Label2_6"
        Me._Label2_6.Text = "Pos Error ="
        Me.Frame2.Controls.Add(Me._Label2_6)
        Me._Label2_7.Location = New System.Drawing.Point(12, 58)
        Me._Label2_7.Size = New System.Drawing.Size(61, 19)
        Me._Label2_7.Name = "_Label2_7"
        Me._Label2_7.Text = "Feedback ="
        Me.Frame2.Controls.Add(Me._Label2_7)
        Me._Label2_8.Location = New System.Drawing.Point(12, 30)
        Me._Label2_8.Size = New System.Drawing.Size(61, 18)
        Me._Label2_8.Name = "_Label2_8"
        Me._Label2_8.Text = "Command ="
        Me.Frame2.Controls.Add(Me._Label2_8)
        Me.Frame8.Location = New System.Drawing.Point(208, 280)
        Me.Frame8.Size = New System.Drawing.Size(408, 176)
        Me.Frame8.Name = "Frame8"
        Me.Frame8.Text = "Speed Parameter"
        Me.Controls.Add(Me.Frame8)
        Me.Frame11.Location = New System.Drawing.Point(8, 280)
        Me.Frame11.Size = New System.Drawing.Size(192, 232)
        Me.Frame11.Name = "Frame11"
        Me.Frame11.Text = "Axis Status"
        Me.Controls.Add(Me.Frame11)
        Me.Decel_Label.Location = New System.Drawing.Point(24, 112)
        Me.Decel_Label.Size = New System.Drawing.Size(105, 19)
        Me.Decel_Label.Name = "Decel_Label"
        Me.Decel_Label.Text = "Decel. Time(sec) :"
        Me.Frame8.Controls.Add(Me.Decel_Label)
        Me.Accel_Label.Location = New System.Drawing.Point(24, 80)
        Me.Accel_Label.Size = New System.Drawing.Size(105, 20)
        Me.Accel_Label.Name = "Accel_Label"
        Me.Accel_Label.Text = "Accel. Time(sec) :"
        Me.Frame8.Controls.Add(Me.Accel_Label)
        Me.Label24.Location = New System.Drawing.Point(24, 32)
        Me.Label24.Size = New System.Drawing.Size(120, 19)
        Me.Label24.Name = "Label24"
        Me.Label24.Text = "Start Velocity(pps) :"
        Me.Frame8.Controls.Add(Me.Label24)
        Me._Label1_9.Location = New System.Drawing.Point(44, 34)
        Me._Label1_9.Size = New System.Drawing.Size(52, 18)
        Me._Label1_9.Name = "_Label1_9"
        Me._Label1_9.Text = "ALM"
        Me.Frame9.Controls.Add(Me._Label1_9)
        Me.Frame12.Location = New System.Drawing.Point(8, 520)
        Me.Frame12.Size = New System.Drawing.Size(192, 96)
        Me.Frame12.Name = "Frame12"
        Me.Frame12.Text = "Velocity"
        Me.Controls.Add(Me.Frame12)
        Me._Label1_8.Location = New System.Drawing.Point(44, 73)
        Me._Label1_8.Size = New System.Drawing.Size(52, 18)
        Me._Label1_8.Name = "_Label1_8"
        Me._Label1_8.Text = "+EL"
        Me.Frame9.Controls.Add(Me._Label1_8)
        Me._Label1_7.Location = New System.Drawing.Point(44, 112)
        Me._Label1_7.Size = New System.Drawing.Size(52, 18)
        Me._Label1_7.Name = "_Label1_7"
        Me._Label1_7.Text = "-EL"
        Me.Frame9.Controls.Add(Me._Label1_7)
        Me._Label1_6.Location = New System.Drawing.Point(44, 151)
        Me._Label1_6.Size = New System.Drawing.Size(52, 18)
        Me._Label1_6.Name = "_Label1_6"
        Me._Label1_6.Text = "EMG"
        Me.Frame9.Controls.Add(Me._Label1_6)
        Me._Label1_5.Location = New System.Drawing.Point(44, 190)
        Me._Label1_5.Size = New System.Drawing.Size(52, 18)
        Me._Label1_5.Name = "_Label1_5"
        Me._Label1_5.Text = "ORG"
        Me.Frame9.Controls.Add(Me._Label1_5)
        Me.Frame1.Location = New System.Drawing.Point(280, 136)
        Me.Frame1.Size = New System.Drawing.Size(120, 84)
        Me.Frame1.Name = "Frame1"
        Me.Frame1.Text = "Speed Range"
        Me._Frame4_0.Controls.Add(Me.Frame1)
        Me._Label1_4.Location = New System.Drawing.Point(44, 229)
        Me._Label1_4.Size = New System.Drawing.Size(52, 18)
        Me._Label1_4.Name = "_Label1_4"
        Me._Label1_4.Text = "SD"
        Me.Frame9.Controls.Add(Me._Label1_4)
        Me._Label1_3.Location = New System.Drawing.Point(44, 268)
        Me._Label1_3.Size = New System.Drawing.Size(52, 18)
        Me._Label1_3.Name = "_Label1_3"
        Me._Label1_3.Text = "INP"
        Me.Frame9.Controls.Add(Me._Label1_3)
        Me._Label1_2.Location = New System.Drawing.Point(44, 307)
        Me._Label1_2.Size = New System.Drawing.Size(52, 18)
        Me._Label1_2.Name = "_Label1_2"
        Me._Label1_2.Text = "ERC"
        Me.Frame9.Controls.Add(Me._Label1_2)
        Me._Label1_1.Location = New System.Drawing.Point(44, 346)
        Me._Label1_1.Size = New System.Drawing.Size(52, 18)
        Me._Label1_1.Name = "_Label1_1"
        Me._Label1_1.Text = "RDY"
        Me.Frame9.Controls.Add(Me._Label1_1)
        Me._Label1_0.Location = New System.Drawing.Point(44, 385)
        Me._Label1_0.Size = New System.Drawing.Size(52, 18)
        Me._Label1_0.Name = "_Label1_0"
        Me._Label1_0.Text = "RES"
        Me.Frame9.Controls.Add(Me._Label1_0)
        Me.Label8.Location = New System.Drawing.Point(8, 32)
        Me.Label8.Size = New System.Drawing.Size(56, 20)
        Me.Label8.Name = "Label8"
        Me.Label8.Text = "Position :"
        Me.Frame3.Controls.Add(Me.Label8)
        Me.Label5.Location = New System.Drawing.Point(8, 23)
        Me.Label5.Size = New System.Drawing.Size(91, 20)
        Me.Label5.Name = "Label5"
        Me.Label5.Text = "Motion status:"
        Me.Frame11.Controls.Add(Me.Label5)
        Me.Frame9.Location = New System.Drawing.Point(624, 40)
        Me.Frame9.Size = New System.Drawing.Size(112, 424)
        Me.Frame9.Name = "Frame9"
        Me.Frame9.Text = "I/O Status"
        Me.Controls.Add(Me.Frame9)
        Me.Frame2.Location = New System.Drawing.Point(8, 46)
        Me.Frame2.Size = New System.Drawing.Size(184, 146)
        Me.Frame2.Name = "Frame2"
        Me.Frame2.Text = "Position Status"
        Me.Controls.Add(Me.Frame2)
        Me._Label3_0.Location = New System.Drawing.Point(136, 40)
        Me._Label3_0.Size = New System.Drawing.Size(36, 16)
        Me._Label3_0.Name = "_Label3_0"
        Me._Label3_0.Text = "(PPS)"
        Me.Frame12.Controls.Add(Me._Label3_0)
        Me._Label3_1.Location = New System.Drawing.Point(26, 332)
        Me._Label3_1.Size = New System.Drawing.Size(25, 20)
        Me._Label3_1.Name = "_Label3_1"
        Me.Frame9.Controls.Add(Me._Label3_1)
        Me.Operate_Axis_Label.Location = New System.Drawing.Point(360, 0)
        Me.Operate_Axis_Label.Size = New System.Drawing.Size(208, 38)
        Me.Operate_Axis_Label.Name = "Operate_Axis_Label"
        Me.Operate_Axis_Label.Text = "Axis no : Axis 0 "
        Me.Controls.Add(Me.Operate_Axis_Label)
        Me._Frame4_0.Location = New System.Drawing.Point(208, 46)
        Me._Frame4_0.Size = New System.Drawing.Size(408, 226)
        Me._Frame4_0.Name = "_Frame4_0"
        Me._Frame4_0.Text = "Operation Mode"
        Me.Controls.Add(Me._Frame4_0)
        Me._Label1_13.Location = New System.Drawing.Point(240, 112)
        Me._Label1_13.Size = New System.Drawing.Size(97, 18)
        Me._Label1_13.Name = "_Label1_13"
        Me._Label1_13.Text = "SVdec (pps) :"
        Me.Frame8.Controls.Add(Me._Label1_13)
        Me._Label1_12.Location = New System.Drawing.Point(240, 88)
        Me._Label1_12.Size = New System.Drawing.Size(97, 18)
        Me._Label1_12.Name = "_Label1_12"
        Me._Label1_12.Text = "SVacc(pps) :"
        Me.Frame8.Controls.Add(Me._Label1_12)
        Me._Label2_5.Location = New System.Drawing.Point(12, 116)
        Me._Label2_5.Size = New System.Drawing.Size(61, 18)
        Me._Label2_5.Name = "_Label2_5"
        Me._Label2_5.Text = "Target Pos="
        Me.Frame2.Controls.Add(Me._Label2_5)
        Me.Text7.Location = New System.Drawing.Point(8, 43)
        Me.Text7.Size = New System.Drawing.Size(176, 22)
        Me.Text7.Name = "Text7"
        Me.Text7.Text = ""
        Me.Frame11.Controls.Add(Me.Text7)
        Me.Frame3.Location = New System.Drawing.Point(8, 200)
        Me.Frame3.Size = New System.Drawing.Size(184, 73)
        Me.Frame3.Name = "Frame3"
        Me.Frame3.Text = "Set Position"
        Me.Controls.Add(Me.Frame3)
        Me.CMD_Show_Vel.Location = New System.Drawing.Point(32, 64)
        Me.CMD_Show_Vel.Size = New System.Drawing.Size(123, 24)
        Me.CMD_Show_Vel.Name = "CMD_Show_Vel"
        Me.CMD_Show_Vel.Text = "Show Curve"
        Me.Frame12.Controls.Add(Me.CMD_Show_Vel)
        Me.Show_Vel.Location = New System.Drawing.Point(16, 32)
        Me.Show_Vel.Size = New System.Drawing.Size(112, 24)
        Me.Show_Vel.Name = "Show_Vel"
        Me.Show_Vel.Text = "0"
        Me.Frame12.Controls.Add(Me.Show_Vel)
        Me.Label18.Location = New System.Drawing.Point(88, 112)
        Me.Label18.Size = New System.Drawing.Size(57, 20)
        Me.Label18.Name = "Label18"
        Me.Label18.Text = "Distance"
        Me._Frame4_0.Controls.Add(Me.Label18)
        Me.Label25.Location = New System.Drawing.Point(24, 56)
        Me.Label25.Size = New System.Drawing.Size(152, 19)
        Me.Label25.Name = "Label25"
        Me.Label25.Text = "Maximum  Velocity(pps) :"
        Me.Frame8.Controls.Add(Me.Label25)
        Me.Operate_Card_Label.Location = New System.Drawing.Point(136, 0)
        Me.Operate_Card_Label.Size = New System.Drawing.Size(208, 38)
        Me.Operate_Card_Label.Name = "Operate_Card_Label"
        Me.Operate_Card_Label.Text = "Card no : Card 0 "
        Me.Controls.Add(Me.Operate_Card_Label)
        Me._Frame5_1.Location = New System.Drawing.Point(8, 72)
        Me._Frame5_1.Size = New System.Drawing.Size(176, 152)
        Me._Frame5_1.Name = "_Frame5_1"
        Me._Frame5_1.Text = "INT Status"
        Me.Frame11.Controls.Add(Me._Frame5_1)
        Me._Label1_10.Location = New System.Drawing.Point(8, 0)
        Me._Label1_10.Size = New System.Drawing.Size(112, 38)
        Me._Label1_10.Name = "_Label1_10"
        Me._Label1_10.Text = "PCI-8164"
        Me.Controls.Add(Me._Label1_10)
        Me.Label19.Location = New System.Drawing.Point(24, 160)
        Me.Label19.Size = New System.Drawing.Size(57, 19)
        Me.Label19.Name = "Label19"
        Me.Label19.Text = "Position2"
        Me._Frame4_0.Controls.Add(Me.Label19)
        Me.Label27.Location = New System.Drawing.Point(24, 136)
        Me.Label27.Size = New System.Drawing.Size(113, 19)
        Me.Label27.Name = "Label27"
        Me.Label27.Text = "Move Delay (sec) :"
        Me.Frame8.Controls.Add(Me.Label27)
        Me.CMDClearINT.Location = New System.Drawing.Point(76, 108)
        Me.CMDClearINT.Size = New System.Drawing.Size(92, 32)
        Me.CMDClearINT.Name = "CMDClearINT"
        Me.CMDClearINT.Text = "Clear INT"
        Me._Frame5_1.Controls.Add(Me.CMDClearINT)
        Me._Label4_2.Location = New System.Drawing.Point(8, 52)
        Me._Label4_2.Size = New System.Drawing.Size(64, 18)
        Me._Label4_2.Name = "_Label4_2"
        Me._Label4_2.Text = "Error F."
        Me._Frame5_1.Controls.Add(Me._Label4_2)
        Me.Label17.Location = New System.Drawing.Point(24, 112)
        Me.Label17.Size = New System.Drawing.Size(57, 20)
        Me.Label17.Name = "Label17"
        Me.Label17.Text = "Position1"
        Me._Frame4_0.Controls.Add(Me.Label17)
        Me._Label4_1.Location = New System.Drawing.Point(8, 24)
        Me._Label4_1.Size = New System.Drawing.Size(64, 18)
        Me._Label4_1.Name = "_Label4_1"
        Me._Label4_1.Text = "INT Count"
        Me._Frame5_1.Controls.Add(Me._Label4_1)
        Me._Label4_3.Location = New System.Drawing.Point(8, 80)
        Me._Label4_3.Size = New System.Drawing.Size(64, 18)
        Me._Label4_3.Name = "_Label4_3"
        Me._Label4_3.Text = "Event F."
        Me._Frame5_1.Controls.Add(Me._Label4_3)
        Me.CMD_Speed_Profile.Enabled = False
        Me.StatusBar1.Name = "StatusBar1"
        Me.Controls.Add(Me.StatusBar1)
        Me.Timer1.Enabled = True
        Me.Timer1.Interval = 100
        Me.ClientSize = New System.Drawing.Size(754, 640)
        Me.Name = "Operate64"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.Manual
        Me.Text = "Single Axis Operation"
        CType(Me.DBoolean3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DBoolean4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DBoolean2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DBoolean1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
    End Sub
End Class
