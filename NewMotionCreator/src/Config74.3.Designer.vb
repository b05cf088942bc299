Partial Class Config74
	Inherits System.Windows.Forms.Form

    Public WithEvents grp_PLS_Iptmode_2 As System.Windows.Forms.RadioButton
    Public WithEvents grp_PLS_Iptmode_1 As System.Windows.Forms.RadioButton
    Public WithEvents grp_PLS_Iptmode_0 As System.Windows.Forms.RadioButton
    Public WithEvents grp_Feedback_Src As System.Windows.Forms.GroupBox
    Public WithEvents txt_move_ratio As System.Windows.Forms.TextBox
    Public WithEvents grp_Feedback_Src_1 As System.Windows.Forms.RadioButton
    Public WithEvents grp_Feedback_Src_0 As System.Windows.Forms.RadioButton
    Public WithEvents Label9 As System.Windows.Forms.Label
    Public WithEvents grp_PLS_outmode As System.Windows.Forms.GroupBox
    Public WithEvents grp_PLS_outmode_7 As System.Windows.Forms.RadioButton
    Public WithEvents grp_PLS_outmode_6 As System.Windows.Forms.RadioButton
    Public WithEvents grp_PLS_outmode_5 As System.Windows.Forms.RadioButton
    Public WithEvents grp_PLS_outmode_4 As System.Windows.Forms.RadioButton
    Public WithEvents grp_PLS_outmode_3 As System.Windows.Forms.RadioButton
    Public WithEvents grp_PLS_outmode_2 As System.Windows.Forms.RadioButton
    Public WithEvents grp_PLS_outmode_1 As System.Windows.Forms.RadioButton
    Public WithEvents grp_PLS_outmode_0 As System.Windows.Forms.RadioButton
    Public WithEvents Configurate_Card_Label As System.Windows.Forms.Label
    Public WithEvents Configurate_Axis_Label As System.Windows.Forms.Label
    Public WithEvents Label1 As System.Windows.Forms.Label
End Class
