Partial Class fouraxisoperate44
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    Protected Overrides Sub Dispose(ByVal Disposing As Boolean)
        If Disposing Then
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(Disposing)
    End Sub
    Public WithEvents Timer1 As System.Windows.Forms.Timer
    Public WithEvents T_Acceleration_1 As System.Windows.Forms.TextBox
    Public WithEvents Maximum_Velocity_1 As System.Windows.Forms.TextBox
    Public WithEvents Start_Velocity_1 As System.Windows.Forms.TextBox
    Public WithEvents Label34 As System.Windows.Forms.Label
    Public WithEvents _Label25_2 As System.Windows.Forms.Label
    Public WithEvents Label35 As System.Windows.Forms.Label
    Public WithEvents Frame6 As System.Windows.Forms.GroupBox
    Public WithEvents Save_Config As System.Windows.Forms.Button
    Public WithEvents cbo_Operation_Mode As System.Windows.Forms.ComboBox
    Public WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Public WithEvents Vel_S_Curve_1 As System.Windows.Forms.RadioButton
    Public WithEvents Vel_T_Curve_1 As System.Windows.Forms.RadioButton
    Public WithEvents Next_Card_1 As System.Windows.Forms.Button
    Public WithEvents Move_Delay_1 As System.Windows.Forms.TextBox
    Public WithEvents Label27 As System.Windows.Forms.Label
    Public WithEvents DBoolean5 As AxBelbeLia.AxDBoolean
    Public WithEvents Label8 As System.Windows.Forms.Label
    Public WithEvents Label13 As System.Windows.Forms.Label
    Public WithEvents Label15 As System.Windows.Forms.Label
    Public WithEvents Label16 As System.Windows.Forms.Label
    Public WithEvents Label17 As System.Windows.Forms.Label
    Public WithEvents Label18 As System.Windows.Forms.Label
    Public WithEvents Label19 As System.Windows.Forms.Label
    Public WithEvents Label51 As System.Windows.Forms.Label
    Public WithEvents GroupBox9 As System.Windows.Forms.GroupBox
    Public WithEvents Label59 As System.Windows.Forms.Label
    Public WithEvents Label60 As System.Windows.Forms.Label
    Public WithEvents Move_Delay_3 As System.Windows.Forms.TextBox
    Public WithEvents Maximum_Velocity_3 As System.Windows.Forms.TextBox
    Public WithEvents Start_Velocity_3 As System.Windows.Forms.TextBox
    Public WithEvents Move_Delay_2 As System.Windows.Forms.TextBox
    Public WithEvents Label30 As System.Windows.Forms.Label
    Public WithEvents T_Acceleration_2 As System.Windows.Forms.TextBox
    Public WithEvents Maximum_Velocity_2 As System.Windows.Forms.TextBox
    Public WithEvents Start_Velocity_2 As System.Windows.Forms.TextBox
    Public WithEvents Label61 As System.Windows.Forms.Label
    Public WithEvents Label62 As System.Windows.Forms.Label
    Public WithEvents Label63 As System.Windows.Forms.Label
    Public WithEvents Move_Delay_4 As System.Windows.Forms.TextBox
    Public WithEvents Label74 As System.Windows.Forms.Label
    Public WithEvents GroupBox17 As System.Windows.Forms.GroupBox
    Public WithEvents Maximum_Velocity_4 As System.Windows.Forms.TextBox
    Public WithEvents Start_Velocity_4 As System.Windows.Forms.TextBox
    Public WithEvents Label82 As System.Windows.Forms.Label
    Public WithEvents Label83 As System.Windows.Forms.Label
    Public WithEvents _Frame5_2 As System.Windows.Forms.GroupBox
    Public WithEvents _Frame5_1 As System.Windows.Forms.GroupBox
    Public WithEvents _Frame5_3 As System.Windows.Forms.GroupBox
    Public WithEvents Frame8 As System.Windows.Forms.GroupBox
    Public WithEvents DBoolean8 As AxBelbeLia.AxDBoolean
End Class
