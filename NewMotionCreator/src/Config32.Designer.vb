<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class Config32
	Inherits System.Windows.Forms.Form

#Region "Windows Form Designer generated code "
	Public WithEvents ALM_Immed_Stop As System.Windows.Forms.RadioButton
	Public WithEvents SD_Active_High As System.Windows.Forms.RadioButton
	Public WithEvents SD_Active_Low As System.Windows.Forms.RadioButton
	Public WithEvents ALM_Decel_Then_Stop As System.Windows.Forms.RadioButton
	Public WithEvents Frame5 As System.Windows.Forms.GroupBox
	Public WithEvents Frame12 As System.Windows.Forms.GroupBox
	Public WithEvents INP_Enable As System.Windows.Forms.RadioButton
	Public WithEvents INP_Disable As System.Windows.Forms.RadioButton
	Public WithEvents Frame19 As System.Windows.Forms.GroupBox
	Public WithEvents ORG_Donot_Latch As System.Windows.Forms.RadioButton
	Public WithEvents ORG_Latch As System.Windows.Forms.RadioButton
	Public WithEvents Frame9 As System.Windows.Forms.GroupBox
	Public WithEvents INP_Active_High As System.Windows.Forms.RadioButton
	Public WithEvents INP_Active_Low As System.Windows.Forms.RadioButton
	Public WithEvents Frame16 As System.Windows.Forms.GroupBox
	Public WithEvents SD_Enable As System.Windows.Forms.RadioButton
	Public WithEvents SD_Disable As System.Windows.Forms.RadioButton
	Public WithEvents Frame11 As System.Windows.Forms.GroupBox
	Public WithEvents Frame10 As System.Windows.Forms.GroupBox
	Public WithEvents ORG_Active_High As System.Windows.Forms.RadioButton
	Public WithEvents ORG_Active_Low As System.Windows.Forms.RadioButton
	Public WithEvents Frame7 As System.Windows.Forms.GroupBox
	Public WithEvents Frame8 As System.Windows.Forms.GroupBox
	Public WithEvents IS_Active_Low As System.Windows.Forms.RadioButton
	Public WithEvents IS_Active_High As System.Windows.Forms.RadioButton
	Public WithEvents Frame6 As System.Windows.Forms.GroupBox
	Public WithEvents Frame18 As System.Windows.Forms.GroupBox
	Public WithEvents ALM_Active_High As System.Windows.Forms.RadioButton
	Public WithEvents ALM_Active_Low As System.Windows.Forms.RadioButton
	Public WithEvents Frame17 As System.Windows.Forms.GroupBox
	Public WithEvents Frame14 As System.Windows.Forms.GroupBox
	Public WithEvents Frame15 As System.Windows.Forms.GroupBox
	Public WithEvents Frame13 As System.Windows.Forms.GroupBox
	Public WithEvents Label3 As System.Windows.Forms.Label
	Public WithEvents Frame3 As System.Windows.Forms.GroupBox
	Public WithEvents POM_CWCCW_Mode As System.Windows.Forms.RadioButton
	Public WithEvents POMA_B_Phase_Mode As System.Windows.Forms.RadioButton
	Public WithEvents Frame2 As System.Windows.Forms.GroupBox
	Public WithEvents Frame1 As System.Windows.Forms.GroupBox
    Public WithEvents MPIM_CWCCW_Mode As System.Windows.Forms.RadioButton
    Public WithEvents MPIM_1X_AB_Phase_Mode As System.Windows.Forms.RadioButton
    Public WithEvents MPIM_2X_AB_Phase_Mode As System.Windows.Forms.RadioButton
#End Region
End Class
