' Declares the text boxes of a Windows Forms form as one part of a partial class, so that other
' parts of the same class can place, fill and read them. Each field is WithEvents, which lets
' methods elsewhere in the class bind to a box's events with Handles clauses. Those handlers move
' to the new box whenever a field is reassigned. Option Strict Off permits late binding and
' implicit narrowing conversions in this file, such as assigning a box's String Text to an
' Integer.
Option Strict Off
Option Explicit On
Partial Friend Class DB8152EcamTab54
	Inherits System.Windows.Forms.Form
	''' <summary>
	''' Both Master boxes are Public, so code outside the form can read or replace them directly.
	''' Each holds Nothing until assigned, and reading its Text before then throws a
	''' NullReferenceException.
	''' </summary>
	Public WithEvents Ecam_Table_Master124 As System.Windows.Forms.TextBox
	Public WithEvents Ecam_Table_Master123 As System.Windows.Forms.TextBox
	''' <summary>
	''' The Slave suffixes are not declared in numeric order. They run 2 to 6 ascending, then in
	''' runs of six that count downward, such as 28 to 23. Code that walks these fields by
	''' reflection should not expect declaration order to match suffix order.
	''' </summary>
	Public WithEvents Ecam_Table_Slave2 As System.Windows.Forms.TextBox
	Public WithEvents Ecam_Table_Slave3 As System.Windows.Forms.TextBox
	Public WithEvents Ecam_Table_Slave4 As System.Windows.Forms.TextBox
	Public WithEvents Ecam_Table_Slave5 As System.Windows.Forms.TextBox
	Public WithEvents Ecam_Table_Slave6 As System.Windows.Forms.TextBox
	Public WithEvents Ecam_Table_Slave28 As System.Windows.Forms.TextBox
	Public WithEvents Ecam_Table_Slave27 As System.Windows.Forms.TextBox
	Public WithEvents Ecam_Table_Slave26 As System.Windows.Forms.TextBox
	Public WithEvents Ecam_Table_Slave25 As System.Windows.Forms.TextBox
	Public WithEvents Ecam_Table_Slave24 As System.Windows.Forms.TextBox
	Public WithEvents Ecam_Table_Slave23 As System.Windows.Forms.TextBox
	Public WithEvents Ecam_Table_Slave50 As System.Windows.Forms.TextBox
	Public WithEvents Ecam_Table_Slave49 As System.Windows.Forms.TextBox
	Public WithEvents Ecam_Table_Slave48 As System.Windows.Forms.TextBox
	Public WithEvents Ecam_Table_Slave47 As System.Windows.Forms.TextBox
	Public WithEvents Ecam_Table_Slave46 As System.Windows.Forms.TextBox
	Public WithEvents Ecam_Table_Slave45 As System.Windows.Forms.TextBox
	Public WithEvents Ecam_Table_Slave72 As System.Windows.Forms.TextBox
	Public WithEvents Ecam_Table_Slave71 As System.Windows.Forms.TextBox
	Public WithEvents Ecam_Table_Slave70 As System.Windows.Forms.TextBox
	Public WithEvents Ecam_Table_Slave69 As System.Windows.Forms.TextBox
	Public WithEvents Ecam_Table_Slave68 As System.Windows.Forms.TextBox
	Public WithEvents Ecam_Table_Slave67 As System.Windows.Forms.TextBox
	Public WithEvents Ecam_Table_Slave94 As System.Windows.Forms.TextBox
	Public WithEvents Ecam_Table_Slave93 As System.Windows.Forms.TextBox
	Public WithEvents Ecam_Table_Slave92 As System.Windows.Forms.TextBox
	Public WithEvents Ecam_Table_Slave91 As System.Windows.Forms.TextBox
	Public WithEvents Ecam_Table_Slave90 As System.Windows.Forms.TextBox
	Public WithEvents Ecam_Table_Slave89 As System.Windows.Forms.TextBox
	Public WithEvents Ecam_Table_Slave116 As System.Windows.Forms.TextBox
	Public WithEvents Ecam_Table_Slave115 As System.Windows.Forms.TextBox
	Public WithEvents Ecam_Table_Slave114 As System.Windows.Forms.TextBox
	Public WithEvents Ecam_Table_Slave113 As System.Windows.Forms.TextBox
	Public WithEvents Ecam_Table_Slave112 As System.Windows.Forms.TextBox
	Public WithEvents Ecam_Table_Slave111 As System.Windows.Forms.TextBox
	''' <summary>
	''' This run, 122 down to 117, comes right after the run 116 down to 111. After it the suffixes
	''' drop back to 100 and lower.
	''' </summary>
	Public WithEvents Ecam_Table_Slave122 As System.Windows.Forms.TextBox
	Public WithEvents Ecam_Table_Slave121 As System.Windows.Forms.TextBox
	Public WithEvents Ecam_Table_Slave120 As System.Windows.Forms.TextBox
	Public WithEvents Ecam_Table_Slave119 As System.Windows.Forms.TextBox
	Public WithEvents Ecam_Table_Slave118 As System.Windows.Forms.TextBox
	Public WithEvents Ecam_Table_Slave117 As System.Windows.Forms.TextBox
	Public WithEvents Ecam_Table_Slave100 As System.Windows.Forms.TextBox
	Public WithEvents Ecam_Table_Slave99 As System.Windows.Forms.TextBox
	Public WithEvents Ecam_Table_Slave98 As System.Windows.Forms.TextBox
	Public WithEvents Ecam_Table_Slave97 As System.Windows.Forms.TextBox
	Public WithEvents Ecam_Table_Slave96 As System.Windows.Forms.TextBox
	Public WithEvents Ecam_Table_Slave95 As System.Windows.Forms.TextBox
	Public WithEvents Ecam_Table_Slave78 As System.Windows.Forms.TextBox
	Public WithEvents Ecam_Table_Slave77 As System.Windows.Forms.TextBox
	Public WithEvents Ecam_Table_Slave76 As System.Windows.Forms.TextBox
	Public WithEvents Ecam_Table_Slave75 As System.Windows.Forms.TextBox
	Public WithEvents Ecam_Table_Slave74 As System.Windows.Forms.TextBox
	Public WithEvents Ecam_Table_Slave73 As System.Windows.Forms.TextBox
	Public WithEvents Ecam_Table_Slave56 As System.Windows.Forms.TextBox
	Public WithEvents Ecam_Table_Slave55 As System.Windows.Forms.TextBox
	Public WithEvents Ecam_Table_Slave54 As System.Windows.Forms.TextBox
	Public WithEvents Ecam_Table_Slave53 As System.Windows.Forms.TextBox
	Public WithEvents Ecam_Table_Slave52 As System.Windows.Forms.TextBox
	Public WithEvents Ecam_Table_Slave51 As System.Windows.Forms.TextBox
	''' <summary>
	''' This run, 34 down to 29, is declared last but follows the run 28 down to 23 in suffix
	''' numbering.
	''' </summary>
	Public WithEvents Ecam_Table_Slave34 As System.Windows.Forms.TextBox
	Public WithEvents Ecam_Table_Slave33 As System.Windows.Forms.TextBox
	Public WithEvents Ecam_Table_Slave32 As System.Windows.Forms.TextBox
	Public WithEvents Ecam_Table_Slave31 As System.Windows.Forms.TextBox
	Public WithEvents Ecam_Table_Slave30 As System.Windows.Forms.TextBox
	Public WithEvents Ecam_Table_Slave29 As System.Windows.Forms.TextBox
End Class
