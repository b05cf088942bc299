Partial Class TwoDMotion58
    Inherits System.Windows.Forms.Form

    Public WithEvents labPos_Center_X As System.Windows.Forms.TextBox
    Public WithEvents labPos_Center_Y As System.Windows.Forms.TextBox

End Class
