Partial Class Config44
    Inherits System.Windows.Forms.Form

    Public WithEvents _Label1_5 As System.Windows.Forms.Label
    Public WithEvents _Label1_6 As System.Windows.Forms.Label
    Public WithEvents _Label3_1 As System.Windows.Forms.Label
    Friend WithEvents Timer1 As System.Windows.Forms.Timer
    Public WithEvents GroupBox13 As System.Windows.Forms.GroupBox
    Public WithEvents grp_PLS_outmode_0 As System.Windows.Forms.RadioButton
    Public WithEvents grp_PLS_outmode_1 As System.Windows.Forms.RadioButton
    Friend WithEvents GroupBox14 As System.Windows.Forms.GroupBox
    Public WithEvents GroupBox10 As System.Windows.Forms.GroupBox
    Public WithEvents grp_PulseLogic_1 As System.Windows.Forms.RadioButton
    Public WithEvents grp_PulseLogic_0 As System.Windows.Forms.RadioButton
End Class
