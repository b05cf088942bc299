Partial Class fouraxisoperate64
    Inherits System.Windows.Forms.Form

    Public WithEvents Next_Axis_3 As System.Windows.Forms.Button
    Public WithEvents Next_Axis_4 As System.Windows.Forms.Button
    Public WithEvents Next_Axis_2 As System.Windows.Forms.Button
    Public WithEvents Next_Axis_1 As System.Windows.Forms.Button
End Class
