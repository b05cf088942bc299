Partial Friend Class Velocity74
    Inherits System.Windows.Forms.Form
    Friend WithEvents AxDChart1 As AxDBGRAPHLib.AxDChart
    Public WithEvents Timer1 As System.Windows.Forms.Timer
    Public WithEvents ToolTip1 As System.Windows.Forms.ToolTip
    'Form overrides dispose to clean up the component list.
    Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing Then
            If Not components Is Nothing Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(disposing)
    End Sub
    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer
    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(Velocity74))
        Me.Timer1 = New System.Windows.Forms.Timer(Me.components)
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.AxDChart1 = New AxDBGRAPHLib.AxDChart
        CType(Me.AxDChart1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Timer1
        '
        Me.Timer1.Enabled = True
        '
        'AxDChart1
        '
        Me.AxDChart1.Enabled = True
        Me.AxDChart1.Location = New System.Drawing.Point(9, 8)
        Me.AxDChart1.Name = "AxDChart1"
        Me.AxDChart1.OcxState = CType(resources.GetObject("AxDChart1.OcxState"), System.Windows.Forms.AxHost.State)
        Me.AxDChart1.Size = New System.Drawing.Size(456, 312)
        Me.AxDChart1.TabIndex = 1
        '
        'Velocity74
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 15)
        Me.ClientSize = New System.Drawing.Size(474, 328)
        Me.Controls.Add(Me.AxDChart1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Location = New System.Drawing.Point(3, 22)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "Velocity74"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "8174 Velocity"
        Me.TopMost = True
        CType(Me.AxDChart1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
End Class
