Partial Class fouraxisoperate34
    Inherits System.Windows.Forms.Form

    Friend WithEvents Start_Velocity_4 As System.Windows.Forms.TextBox
    Friend WithEvents Maximum_Velocity_4 As System.Windows.Forms.TextBox
    Friend WithEvents Distance4 As System.Windows.Forms.TextBox
    Friend WithEvents Position4_2 As System.Windows.Forms.TextBox
    Friend WithEvents Position4_1 As System.Windows.Forms.TextBox
    Friend WithEvents Label86 As System.Windows.Forms.Label
    Friend WithEvents Label83 As System.Windows.Forms.Label
    Friend WithEvents Label82 As System.Windows.Forms.Label
    Friend WithEvents Label81 As System.Windows.Forms.Label
    Friend WithEvents Frame22 As System.Windows.Forms.GroupBox
    Friend WithEvents Label80 As System.Windows.Forms.Label
    Friend WithEvents S_Deceleration_4 As System.Windows.Forms.TextBox
    Friend WithEvents S_Acceleration_4 As System.Windows.Forms.TextBox
    Friend WithEvents Label79 As System.Windows.Forms.Label
    Friend WithEvents Move_Delay_4 As System.Windows.Forms.TextBox
    Friend WithEvents IO_Status_PSD4 As System.Windows.Forms.PictureBox
    Friend WithEvents T_Acceleration_4 As System.Windows.Forms.TextBox
    Friend WithEvents T_Deceleration_4 As System.Windows.Forms.TextBox
    Friend WithEvents IO_Status_MEL4 As System.Windows.Forms.PictureBox
    Friend WithEvents Label87 As System.Windows.Forms.Label
    Friend WithEvents IO_Status_PEL4 As System.Windows.Forms.PictureBox
    Friend WithEvents Label88 As System.Windows.Forms.Label
    Friend WithEvents Label89 As System.Windows.Forms.Label
    Friend WithEvents Label90 As System.Windows.Forms.Label
    Friend WithEvents IO_Status_EZ4 As System.Windows.Forms.PictureBox
    Friend WithEvents grp_SVON_logic_D_1 As System.Windows.Forms.RadioButton
    Friend WithEvents IO_Status_ORG4 As System.Windows.Forms.PictureBox
    Friend WithEvents IO_Status_MSD4 As System.Windows.Forms.PictureBox
    Friend WithEvents grp_SVON_logic_D_0 As System.Windows.Forms.RadioButton
    Friend WithEvents GroupBox15 As System.Windows.Forms.GroupBox
    Friend WithEvents Repeat_Mode_ON_4 As System.Windows.Forms.RadioButton
    Friend WithEvents GroupBox16 As System.Windows.Forms.GroupBox
    Friend WithEvents Vel_S_Curve_4 As System.Windows.Forms.RadioButton
    Friend WithEvents Vel_T_Curve_4 As System.Windows.Forms.RadioButton
    Friend WithEvents Frame20 As System.Windows.Forms.GroupBox
    Friend WithEvents IO_Status_INP4 As System.Windows.Forms.PictureBox
    Friend WithEvents GroupBox13 As System.Windows.Forms.GroupBox
    Friend WithEvents GroupBox14 As System.Windows.Forms.GroupBox
    Friend WithEvents Button4 As System.Windows.Forms.Button
    Friend WithEvents Button3 As System.Windows.Forms.Button
    Friend WithEvents IO_Status_RDY4 As System.Windows.Forms.PictureBox
    Friend WithEvents IO_Status_SVON4 As System.Windows.Forms.PictureBox
    Friend WithEvents IO_Status_ALM4 As System.Windows.Forms.PictureBox
End Class
