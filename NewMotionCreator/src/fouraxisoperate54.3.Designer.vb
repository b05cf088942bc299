Partial Class fouraxisoperate54
    Inherits System.Windows.Forms.Form

    Public WithEvents Vel_T_Curve_4 As System.Windows.Forms.RadioButton
    Public WithEvents GroupBox16 As System.Windows.Forms.GroupBox
    Public WithEvents S_Deceleration_4 As System.Windows.Forms.TextBox
    Public WithEvents Label92 As System.Windows.Forms.Label
    Public WithEvents S_Acceleration_4 As System.Windows.Forms.TextBox
    Public WithEvents Label93 As System.Windows.Forms.Label
    Public WithEvents Position4_1 As System.Windows.Forms.TextBox
    Public WithEvents Position4_2 As System.Windows.Forms.TextBox
    Public WithEvents Label94 As System.Windows.Forms.Label
    Public WithEvents Label95 As System.Windows.Forms.Label
    Public WithEvents cbo_Operation_Mode_4 As System.Windows.Forms.ComboBox
    Public WithEvents Distance4 As System.Windows.Forms.TextBox
    Public WithEvents Label96 As System.Windows.Forms.Label
    Public WithEvents T_Deceleration_4 As System.Windows.Forms.TextBox
    Public WithEvents T_Acceleration_4 As System.Windows.Forms.TextBox
    Public WithEvents Maximum_Velocity_4 As System.Windows.Forms.TextBox
    Public WithEvents Start_Velocity_4 As System.Windows.Forms.TextBox
    Public WithEvents Label97 As System.Windows.Forms.Label
    Public WithEvents Label98 As System.Windows.Forms.Label
    Public WithEvents Label99 As System.Windows.Forms.Label
    Public WithEvents Label100 As System.Windows.Forms.Label
    Public WithEvents Timer1 As System.Windows.Forms.Timer
    Public WithEvents Button4 As System.Windows.Forms.Button
End Class
