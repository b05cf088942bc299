Partial Class Config02
    Inherits System.Windows.Forms.Form

    Public WithEvents _Label1_7 As System.Windows.Forms.Label
    Public WithEvents _Label1_8 As System.Windows.Forms.Label
    Public WithEvents _Label1_9 As System.Windows.Forms.Label
    Public WithEvents Label10 As System.Windows.Forms.Label
    Public WithEvents Button1 As System.Windows.Forms.Button
    Public WithEvents Timer1 As System.Windows.Forms.Timer
    Public WithEvents grp_Hardware_EL_Mode As System.Windows.Forms.GroupBox
    Public WithEvents set_Hardware_Limit_mode_1 As System.Windows.Forms.RadioButton
    Public WithEvents set_Hardware_Limit_mode_0 As System.Windows.Forms.RadioButton
End Class
