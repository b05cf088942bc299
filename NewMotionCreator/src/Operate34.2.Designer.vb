Partial Class Operate34
	Inherits System.Windows.Forms.Form
#Region "Windows Form Designer generated code "
	Public WithEvents S_Deceleration As System.Windows.Forms.TextBox
	Public WithEvents S_Acceleration As System.Windows.Forms.TextBox
	Public WithEvents Label24 As System.Windows.Forms.Label
	Public WithEvents Label25 As System.Windows.Forms.Label
	Public WithEvents Accel_Label As System.Windows.Forms.Label
	Public WithEvents Label27 As System.Windows.Forms.Label
	Public WithEvents Decel_Label As System.Windows.Forms.Label
	Public WithEvents S_Decel_Label As System.Windows.Forms.Label
	Public WithEvents S_Accel_Label As System.Windows.Forms.Label
	Public WithEvents Frame8 As System.Windows.Forms.GroupBox
	Public WithEvents IO_Status_PEL As System.Windows.Forms.PictureBox
	Public WithEvents IO_Status_MEL As System.Windows.Forms.PictureBox
	Public WithEvents IO_Status_PSD As System.Windows.Forms.PictureBox
	Public WithEvents IO_Status_MSD As System.Windows.Forms.PictureBox
	Public WithEvents IO_Status_ORG As System.Windows.Forms.PictureBox
	Public WithEvents IO_Status_EZ As System.Windows.Forms.PictureBox
	Public WithEvents IO_Status_ALM As System.Windows.Forms.PictureBox
	Public WithEvents IO_Status_SVON As System.Windows.Forms.PictureBox
	Public WithEvents IO_Status_RDY As System.Windows.Forms.PictureBox
	Public WithEvents IO_Status_ERC As System.Windows.Forms.PictureBox
	Public WithEvents IO_Status_INP As System.Windows.Forms.PictureBox
	Public WithEvents Label28 As System.Windows.Forms.Label
	Public WithEvents Label29 As System.Windows.Forms.Label
	Public WithEvents Label30 As System.Windows.Forms.Label
	Public WithEvents Label32 As System.Windows.Forms.Label
	Public WithEvents Label33 As System.Windows.Forms.Label
	Public WithEvents Label34 As System.Windows.Forms.Label
	Public WithEvents Label35 As System.Windows.Forms.Label
	Public WithEvents Label36 As System.Windows.Forms.Label
	Public WithEvents Label37 As System.Windows.Forms.Label
	Public WithEvents Label39 As System.Windows.Forms.Label
	Public WithEvents Label40 As System.Windows.Forms.Label
	Public WithEvents Frame9 As System.Windows.Forms.GroupBox
	Public WithEvents Next_Axis As System.Windows.Forms.Button
	Public WithEvents Memorize_Parameter As System.Windows.Forms.Button
	Public WithEvents Timer_Renamed As System.Windows.Forms.Timer
	Public WithEvents Label4 As System.Windows.Forms.Label
	Public WithEvents Image3 As System.Windows.Forms.PictureBox
	Public WithEvents Image2 As System.Windows.Forms.PictureBox
	Public WithEvents Image1 As System.Windows.Forms.PictureBox
	Public WithEvents Operate_Card_Label As System.Windows.Forms.Label
	Public WithEvents Operate_Axis_Label As System.Windows.Forms.Label
	Public WithEvents Next_Card As System.Windows.Forms.Button
	Public WithEvents Frame12 As System.Windows.Forms.GroupBox
	Public WithEvents _Label3_0 As System.Windows.Forms.Label
	Public WithEvents Show_Vel As System.Windows.Forms.TextBox
	Public WithEvents CMD_Show_Vel As System.Windows.Forms.Button
	Friend WithEvents BN_SetCurity_Code As System.Windows.Forms.Button
	Friend WithEvents UnFixSpeed As System.Windows.Forms.Button
	Public WithEvents WMaxSpeed As System.Windows.Forms.TextBox
	Friend WithEvents FixSpeed As System.Windows.Forms.Button
#End Region 
End Class
