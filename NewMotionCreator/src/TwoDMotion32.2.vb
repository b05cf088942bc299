' Declares three WithEvents controls for the TwoDMotion32 form; Option Strict Off permits late
' binding and implicit narrowing conversions in this file.
Option Strict Off
Option Explicit On

Imports VB = Microsoft.VisualBasic
Imports Microsoft.VisualBasic.Compatibility
Imports Microsoft.Win32
Imports System
Imports System.Drawing.Printing
Imports System.IO.Ports
Partial Friend Class TwoDMotion32
    Inherits System.Windows.Forms.Form
#Region " Windows Form Designer generated code "

    Public WithEvents Jog_Axis_Lable As System.Windows.Forms.Label
	Public WithEvents SSTab1 As System.Windows.Forms.TabControl
    ''' <summary>
    ''' WithEvents lets Handles clauses elsewhere in the partial class attach to this control's
    ''' events.
    ''' </summary>
    Public WithEvents Scope As AxDBGRAPHLib.AxDXYGraph
#End Region
 
End Class
