' Declares the controls of a Windows Forms window for two-axis motion work: buttons, group boxes,
' labels, text boxes, scroll bars, check boxes, a combo box and controls from two non-Forms
' libraries. Every field is Public WithEvents, so a Handles clause naming one binds to whatever
' instance the field holds, and assigning a new control to the field moves those handlers to it.
' Because the class is Friend, Public still limits access to the same assembly. Option Strict Off
' allows late-bound calls and implicit narrowing conversions.
Option Strict Off
Option Explicit On
Imports Microsoft.VisualBasic.Compatibility
Partial Friend Class TwoDMotion58
	Inherits System.Windows.Forms.Form
#Region "Windows Form Designer generated code "
	Public WithEvents C_Clear_Command As System.Windows.Forms.Button
	Public WithEvents Scope As AxDBGRAPHLib.AxDXYGraph
	''' <summary>
	''' These four buttons and the four at C_XFYF through C_XFYB are separate fields, so each needs
	''' its own Handles binding or a place in a shared Handles list.
	''' </summary>
	Public WithEvents C_YF As System.Windows.Forms.Button
	Public WithEvents C_YB As System.Windows.Forms.Button
	Public WithEvents C_XB As System.Windows.Forms.Button
	Public WithEvents C_XF As System.Windows.Forms.Button
	Public WithEvents Label6 As System.Windows.Forms.Label
	Public WithEvents Frm_Jog_Type As System.Windows.Forms.GroupBox
	Public WithEvents Frm_Vel_Profile As System.Windows.Forms.GroupBox
	Public WithEvents Frm_DIR As System.Windows.Forms.GroupBox
	Public WithEvents Frm_Jog_Setting As System.Windows.Forms.GroupBox
	Public WithEvents Frm_Interpolation_Parameters As System.Windows.Forms.GroupBox
	Public WithEvents Frm_Distance As System.Windows.Forms.GroupBox
	Public WithEvents Frm_Pos_Dist As System.Windows.Forms.GroupBox
	Public WithEvents Frm_Home As System.Windows.Forms.GroupBox
	Public WithEvents Frm_Jog_Command As System.Windows.Forms.GroupBox
	Public WithEvents Frm_Mode As System.Windows.Forms.GroupBox
	Public WithEvents Frm_Current_Position As System.Windows.Forms.GroupBox
	Public WithEvents Home_Backward As System.Windows.Forms.Button
	Public WithEvents Home_Forward As System.Windows.Forms.Button
	Public WithEvents Button1 As System.Windows.Forms.Button
	Public WithEvents Frm_Current_Speed As System.Windows.Forms.GroupBox
	Public WithEvents Label2 As System.Windows.Forms.Label
	Public WithEvents Label10 As System.Windows.Forms.Label
	''' <summary>
	''' Speed_X and Speed_Y hold text, so numbers shown in them are converted to and from strings,
	''' which Option Strict Off lets happen implicitly.
	''' </summary>
	Public WithEvents Speed_X As System.Windows.Forms.TextBox
	Public WithEvents Speed_Y As System.Windows.Forms.TextBox
	Public WithEvents C_XFYF As System.Windows.Forms.Button
	Public WithEvents C_XBYF As System.Windows.Forms.Button
	Public WithEvents C_XBYB As System.Windows.Forms.Button
	Public WithEvents C_XFYB As System.Windows.Forms.Button
	Public WithEvents Frm_Command As System.Windows.Forms.GroupBox
	''' <summary>
	''' DBoolean1 and DBoolean2 come from the AxBelbeLia namespace rather than Windows Forms, so
	''' their members are those of that library's type.
	''' </summary>
	Public WithEvents DBoolean1 As AxBelbeLia.AxDBoolean
	Public WithEvents DBoolean2 As AxBelbeLia.AxDBoolean
	Public WithEvents Label20 As System.Windows.Forms.Label
	Public WithEvents Label21 As System.Windows.Forms.Label
	Public WithEvents frm_Play_key As System.Windows.Forms.GroupBox
	Public WithEvents Frame10 As System.Windows.Forms.GroupBox
	''' <summary>
	''' Lock2 with SYO and SXO, and Lock1 with SY and SX below, form two parallel sets of one check
	''' box and two horizontal scroll bars.
	''' </summary>
	Public WithEvents Lock2 As System.Windows.Forms.CheckBox
	Public WithEvents SYO As System.Windows.Forms.HScrollBar
	Public WithEvents SXO As System.Windows.Forms.HScrollBar
	Public WithEvents Label15 As System.Windows.Forms.Label
	Public WithEvents Label16 As System.Windows.Forms.Label
	Public WithEvents Frame9 As System.Windows.Forms.GroupBox
	Public WithEvents Lock1 As System.Windows.Forms.CheckBox
	Public WithEvents SY As System.Windows.Forms.HScrollBar
	Public WithEvents SX As System.Windows.Forms.HScrollBar
	Public WithEvents Label19 As System.Windows.Forms.Label
	Public WithEvents Label22 As System.Windows.Forms.Label
	Public WithEvents Label12 As System.Windows.Forms.Label
	Public WithEvents Label28 As System.Windows.Forms.Label
	Public WithEvents grp_Motion_status As System.Windows.Forms.GroupBox
	Public WithEvents txtMostat1 As System.Windows.Forms.TextBox
	Public WithEvents txtMostat2 As System.Windows.Forms.TextBox
	''' <summary>
	''' cbo_Operation_Mode is the only ComboBox declared here.
	''' </summary>
	Public WithEvents cbo_Operation_Mode As System.Windows.Forms.ComboBox
	Public WithEvents Frm_Operation_Mode As System.Windows.Forms.GroupBox
	''' <summary>
	''' Users cannot edit labDistance1 and labDistance2 because they are Labels, so they only
	''' display values.
	''' </summary>
	Public WithEvents labDistance1 As System.Windows.Forms.Label
	Public WithEvents labDistance2 As System.Windows.Forms.Label
#End Region 
End Class
