Partial Class TwoDMotion74
    Inherits System.Windows.Forms.Form

    Public WithEvents DBoolean2 As AxBelbeLia.AxDBoolean
    Public WithEvents DBoolean1 As AxBelbeLia.AxDBoolean
    Public WithEvents Label20 As System.Windows.Forms.Label
    Public WithEvents Label21 As System.Windows.Forms.Label
End Class
