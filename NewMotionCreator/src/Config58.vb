' Declares the controls and state fields of a Windows Forms dialog named Config58, and no
' behaviour. Most options are radio buttons with a group box for each option set. The form also
' has labels, one text box, a timer and a tooltip. WithEvents lets event handlers in other parts
' of this partial class bind to these controls through Handles clauses. Option Strict Off permits
' late binding and implicit narrowing conversions anywhere in this file.
Option Strict Off
Option Explicit On
Imports VB = Microsoft.VisualBasic

Partial Friend Class Config58
    Inherits System.Windows.Forms.Form

#Region "Windows Form 設計工具產生的程式碼 "
    ''' <summary>
    ''' Radio buttons exclude each other only among siblings in the same container, so the group box
    ''' each one is added to decides which options can be selected together.
    ''' </summary>
    Friend WithEvents grp_PLS_outmode_6 As System.Windows.Forms.RadioButton
    Friend WithEvents grp_PLS_outmode_7 As System.Windows.Forms.RadioButton
    Friend WithEvents TabControl1 As System.Windows.Forms.TabControl
    Friend WithEvents grp_gpio_logic As System.Windows.Forms.GroupBox
    Friend WithEvents Set_gpio_input_logic As System.Windows.Forms.GroupBox
    Friend WithEvents set_Hardware_Limit_mode_0 As System.Windows.Forms.RadioButton
    Friend WithEvents set_Hardware_Limit_mode_1 As System.Windows.Forms.RadioButton
    Friend WithEvents grp_Hardware_EL_Mode As System.Windows.Forms.GroupBox
    ''' <summary>
    ''' A Windows Forms timer raises Tick on the UI thread, so its handler can read and change these
    ''' controls without marshalling.
    ''' </summary>
    Friend WithEvents Timer1 As System.Windows.Forms.Timer
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents _Label1_9 As System.Windows.Forms.Label
    Friend WithEvents _Label1_8 As System.Windows.Forms.Label
    Friend WithEvents _Label1_7 As System.Windows.Forms.Label
    Friend WithEvents _Label1_6 As System.Windows.Forms.Label
    Friend WithEvents _Label1_5 As System.Windows.Forms.Label
    Friend WithEvents _Label1_4 As System.Windows.Forms.Label
    Friend WithEvents _Label1_3 As System.Windows.Forms.Label
    Friend WithEvents _Label1_2 As System.Windows.Forms.Label
    Friend WithEvents _Label1_1 As System.Windows.Forms.Label
    Friend WithEvents _Label1_0 As System.Windows.Forms.Label
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Frame9 As System.Windows.Forms.GroupBox
    Friend WithEvents grp_ltc_logic_1 As System.Windows.Forms.RadioButton
    Friend WithEvents grp_ltc_logic_0 As System.Windows.Forms.RadioButton
    Friend WithEvents grp_ltc_logic As System.Windows.Forms.GroupBox
    Friend WithEvents grp_ltc_src_1 As System.Windows.Forms.RadioButton
    Friend WithEvents GroupBox6 As System.Windows.Forms.GroupBox
    Friend WithEvents grp_ltc_src_0 As System.Windows.Forms.RadioButton
    Friend WithEvents grp_PLS_Iptmode_0 As System.Windows.Forms.RadioButton
    Friend WithEvents grp_PLS_Iptmode_1 As System.Windows.Forms.RadioButton
    Friend WithEvents grp_PLS_Iptmode_2 As System.Windows.Forms.RadioButton
    Friend WithEvents grp_PLS_Iptmode_3 As System.Windows.Forms.RadioButton
    Friend WithEvents grp_PLS_Iptmode As System.Windows.Forms.GroupBox
    Friend WithEvents grp_PLS_logic_0 As System.Windows.Forms.RadioButton
    Friend WithEvents grp_PLS_logic_1 As System.Windows.Forms.RadioButton
    Friend WithEvents grp_PLS_logic As System.Windows.Forms.GroupBox
    Friend WithEvents grp_Feedback_Src_0 As System.Windows.Forms.RadioButton
    Friend WithEvents grp_Feedback_Src_1 As System.Windows.Forms.RadioButton
    ''' <summary>
    ''' Text boxes hold strings, so any number taken from this one has to be converted from its Text
    ''' property.
    ''' </summary>
    Friend WithEvents txt_move_ratio As System.Windows.Forms.TextBox
    Friend WithEvents grp_Feedback_Src As System.Windows.Forms.GroupBox
    Friend WithEvents grp_PLS_outmode_0 As System.Windows.Forms.RadioButton
    Friend WithEvents grp_PLS_outmode_1 As System.Windows.Forms.RadioButton
    Friend WithEvents grp_PLS_outmode_2 As System.Windows.Forms.RadioButton
    Friend WithEvents grp_PLS_outmode_3 As System.Windows.Forms.RadioButton
    Friend WithEvents grp_ERC_Pulse_Width_0 As System.Windows.Forms.RadioButton
    Friend WithEvents grp_ERC_Pulse_Width_1 As System.Windows.Forms.RadioButton
    Friend WithEvents grp_ERC_Pulse_Width_2 As System.Windows.Forms.RadioButton
    Friend WithEvents grp_ERC_Pulse_Width_3 As System.Windows.Forms.RadioButton
    Friend WithEvents grp_ERC_Pulse_Width_4 As System.Windows.Forms.RadioButton
    Friend WithEvents grp_ERC_Pulse_Width_5 As System.Windows.Forms.RadioButton
    Friend WithEvents grp_ERC_Pulse_Width_6 As System.Windows.Forms.RadioButton
    Friend WithEvents grp_ERC_Pulse_Width As System.Windows.Forms.GroupBox
    Friend WithEvents grp_erc_logic_1 As System.Windows.Forms.RadioButton
    Friend WithEvents grp_erc_logic As System.Windows.Forms.GroupBox

    ''' <summary>
    ''' Components added to this container can be disposed together with it.
    ''' </summary>
    Private components As System.ComponentModel.IContainer
    ''' <summary>
    ''' Declared Public, unlike the Friend controls, so code outside the assembly can also reach
    ''' this tooltip.
    ''' </summary>
    Public ToolTip1 As System.Windows.Forms.ToolTip
    ''' <summary>
    ''' Shared, so there is one reference for the whole class, and every caller sees the same form
    ''' instance through it.
    ''' </summary>
    Private Shared m_vb6FormDefInstance As Config58
    ''' <summary>
    ''' Shared like the instance field above; a Boolean starts as False until code sets it.
    ''' </summary>
    Private Shared m_InitializingDefInstance As Boolean
#End Region

    'checksum flag
    Private check1_flag As Integer

    ''' <summary>
    ''' Starts as False and stays False until the form's own code sets it.
    ''' </summary>
    Private m_IsLoaded As Boolean

End Class
