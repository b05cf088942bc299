Partial Class Operate64
    Inherits System.Windows.Forms.Form

    Public WithEvents S_Acceleration As System.Windows.Forms.TextBox
    Public WithEvents T_Deceleration As System.Windows.Forms.TextBox
    Public WithEvents T_Acceleration As System.Windows.Forms.TextBox
    Public WithEvents Maximum_Velocity As System.Windows.Forms.TextBox
    Public WithEvents Distance As System.Windows.Forms.TextBox
    Public WithEvents Position1 As System.Windows.Forms.TextBox
    Public WithEvents Position2 As System.Windows.Forms.TextBox
    Public WithEvents Text3_2 As System.Windows.Forms.TextBox
    Public WithEvents Text3_1 As System.Windows.Forms.TextBox
    Public WithEvents Text3_0 As System.Windows.Forms.TextBox
    Public WithEvents Text5_3 As System.Windows.Forms.TextBox
    Public WithEvents Text5_2 As System.Windows.Forms.TextBox
    Public WithEvents Text5_1 As System.Windows.Forms.TextBox
    Public WithEvents Command_Position As System.Windows.Forms.TextBox
    Public WithEvents grp_Single_axis_move_repeat_mode As GroupBox
    Public WithEvents grp_Single_axis_move_repeat_mode_1 As RadioButton
    Public WithEvents grp_Single_axis_move_repeat_mode_0 As RadioButton
    Public WithEvents grp_Single_axis_move_profile As GroupBox
    Public WithEvents grp_Single_axis_move_profile_1 As RadioButton
    Public WithEvents grp_Single_axis_move_profile_0 As RadioButton
    Public WithEvents grp_Fix_speed_flag As GroupBox
    Public WithEvents grp_Fix_speed_flag_0 As RadioButton
    Public WithEvents grp_Fix_speed_flag_1 As RadioButton
    Public WithEvents grp_SVON_logic As GroupBox
    Public WithEvents grp_SVON_logic_1 As RadioButton
    Public WithEvents grp_SVON_logic_0 As RadioButton
    Public WithEvents Image1 As PictureBox
    Public WithEvents Start_Velocity As System.Windows.Forms.TextBox
    Public WithEvents DBoolean2 As AxBelbeLia.AxDBoolean
    Public WithEvents DBoolean1 As AxBelbeLia.AxDBoolean
    Public WithEvents CMD_Speed_Profile As System.Windows.Forms.Button
    Public WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Public WithEvents ErrorDetect As System.Windows.Forms.TextBox
    Public WithEvents ErrorDetectSet As System.Windows.Forms.Button
    Public WithEvents Label1 As System.Windows.Forms.Label
    Public WithEvents ErrorDetectOff As System.Windows.Forms.Button
    Friend WithEvents BN_SetCurity_Code As System.Windows.Forms.Button
    Friend WithEvents StatusBar1 As System.Windows.Forms.StatusBar
End Class
