Partial Class XYInterpolation02
	Inherits System.Windows.Forms.Form

	Public WithEvents Label1 As System.Windows.Forms.Label
	Public WithEvents Label8 As System.Windows.Forms.Label
	Public WithEvents GroupBox5 As System.Windows.Forms.GroupBox
    Public WithEvents Distance2 As System.Windows.Forms.TextBox
    Public WithEvents Distance1 As System.Windows.Forms.TextBox
    Public WithEvents Label9 As System.Windows.Forms.Label
	Public WithEvents Label10 As System.Windows.Forms.Label
	Public WithEvents cmd_GO_DOWN As System.Windows.Forms.Button
	Public WithEvents cmd_STOP As System.Windows.Forms.Button
	Public WithEvents cmd_GO_UP As System.Windows.Forms.Button
	Public WithEvents DXYGraph1 As AxDBGRAPHLib.AxDXYGraph
	Public WithEvents XY_Move_Def As System.Windows.Forms.Button
	Public WithEvents X_Move_UP As System.Windows.Forms.Button
	Public WithEvents X_Move_DOWN As System.Windows.Forms.Button
	Public WithEvents Y_Move_UP As System.Windows.Forms.Button
	Public WithEvents Y_Move_DOWN As System.Windows.Forms.Button
	Public WithEvents XY_Enlargement As System.Windows.Forms.Button
	Public WithEvents XY_Reduce As System.Windows.Forms.Button
    Public WithEvents Next_Card As System.Windows.Forms.Button
    Public WithEvents Show_Vel_20 As System.Windows.Forms.TextBox
    Public WithEvents TextBox9 As System.Windows.Forms.TextBox
    Public WithEvents Text2 As System.Windows.Forms.TextBox
    Public WithEvents Text3 As System.Windows.Forms.TextBox
    Public WithEvents S_Acceleration As System.Windows.Forms.TextBox
    Public WithEvents S_Deceleration As System.Windows.Forms.TextBox
    Public WithEvents Maximum_Velocity As System.Windows.Forms.TextBox
    Public WithEvents Label2 As System.Windows.Forms.Label
End Class
