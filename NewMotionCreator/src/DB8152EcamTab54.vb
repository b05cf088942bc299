' Declares the fields of a Windows Forms form: a component container, a shared instance with an
' initializing flag, and per-instance flags.
Option Strict Off
Option Explicit On
Imports System.io
Imports adxmotionlib
Partial Friend Class DB8152EcamTab54
    Inherits System.Windows.Forms.Form

	Private components As System.ComponentModel.IContainer

	' Variable declaration
	Private Shared m_vb6FormDefInstance As DB8152EcamTab54
	Private Shared m_InitializingDefInstance As Boolean

    ''' <summary>
    ''' Both names are Integer, because the single As clause applies to every name in the list.
    ''' </summary>
    Dim para_flag, load_jpg_flag As Integer
	Dim m_IsLoaded As Boolean

End Class
