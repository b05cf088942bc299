Partial Class TwoDMotion54
    Inherits System.Windows.Forms.Form

    Public WithEvents Label20 As System.Windows.Forms.Label
    Public WithEvents Label21 As System.Windows.Forms.Label
    Public WithEvents DBoolean1 As AxBelbeLia.AxDBoolean
    Public WithEvents DBoolean2 As AxBelbeLia.AxDBoolean
End Class
