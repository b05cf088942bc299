' Windows Forms dialog declaring a tab control with a configuration page, a tooltip, a component
' container, and shared fields holding one default instance.
Partial Friend Class Config02
    Inherits System.Windows.Forms.Form
    Friend WithEvents TabControl1 As System.Windows.Forms.TabControl
    Friend WithEvents INT_Config As System.Windows.Forms.TabPage
    Public ToolTip1 As System.Windows.Forms.ToolTip
    Private components As System.ComponentModel.IContainer
    ''' <summary>
    ''' Shared, so every Config02 sees the same single stored form.
    ''' </summary>
    Private Shared m_vb6FormDefInstance As Config02
    Private Shared m_InitializingDefInstance As Boolean
    Dim check1_flag As Integer

End Class
