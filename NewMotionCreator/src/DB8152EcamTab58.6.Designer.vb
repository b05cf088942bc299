Partial Class DB8152EcamTab58
    Inherits System.Windows.Forms.Form

    Public WithEvents Btn_Load_files As System.Windows.Forms.Button
    Public WithEvents Btn_Save_files As System.Windows.Forms.Button
    Public WithEvents txtFileName As System.Windows.Forms.TextBox
End Class
