Partial Class Config58
    Inherits System.Windows.Forms.Form

    Public WithEvents grp_erc_logic_0 As System.Windows.Forms.RadioButton
    Friend WithEvents grp_erc_mode As System.Windows.Forms.GroupBox
    Public WithEvents grp_erc_mode_0 As System.Windows.Forms.RadioButton
    Public WithEvents grp_erc_mode_1 As System.Windows.Forms.RadioButton
    Public WithEvents grp_erc_mode_2 As System.Windows.Forms.RadioButton
    Public WithEvents grp_erc_mode_3 As System.Windows.Forms.RadioButton
End Class
