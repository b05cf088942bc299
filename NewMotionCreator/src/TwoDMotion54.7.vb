Option Strict Off
Option Explicit On
''' <summary>
''' The plot's range and origin controls, which the screen lays out and nothing handled: the
''' "Graph Range" bars SX/SY (Lock ties Y to X), the "X/Y Org. Shift" bars SXO/SYO (Lock2 ties
''' them), and "Center", which Load calls (TwoDMotion54.2.vb:165) and which redraws the stored
''' path through the timer's replay (bolcenter). The range follows TwoDMotion32's zoom
''' (TwoDMotion32.3.vb:92-100); the plot is in thousands of pulses (TwoDMotion54.3.vb:73).
''' </summary>
Partial Friend Class TwoDMotion54
    Inherits System.Windows.Forms.Form

    Private Sub ScopeRange()
        XRatio = (SXO.Maximum - SXO.LargeChange + 1 - SXO.Value) / (SXO.Maximum - SXO.LargeChange + 1)
        YRatio = (SYO.Maximum - SYO.LargeChange + 1 - SYO.Value) / (SYO.Maximum - SYO.LargeChange + 1)
        Scope.XAxis.Maximum = (2 * SX.Value) * XRatio
        Scope.XAxis.Minimum = (-2 * SX.Value) * (1 - XRatio)
        Scope.YAxis.Maximum = (2 * SY.Value) * YRatio
        Scope.YAxis.Minimum = (-2 * SY.Value) * (1 - YRatio)
    End Sub

    Private Sub Button1_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Button1.Click
        SXO.Value = (SXO.Maximum - SXO.LargeChange + 1 + SXO.Minimum) \ 2
        SYO.Value = (SYO.Maximum - SYO.LargeChange + 1 + SYO.Minimum) \ 2
        Call ScopeRange()
        Scope.ClearPlots()
        RunPPdataCount = 0
        bolcenter = True
    End Sub

    Private Sub SX_Scroll(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.ScrollEventArgs) Handles SX.Scroll
        If Lock1.Checked Then SY.Value = eventArgs.NewValue
        SX.Value = eventArgs.NewValue
        Call ScopeRange()
    End Sub

    Private Sub SY_Scroll(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.ScrollEventArgs) Handles SY.Scroll
        If Lock1.Checked Then SX.Value = eventArgs.NewValue
        SY.Value = eventArgs.NewValue
        Call ScopeRange()
    End Sub

    Private Sub SXO_Scroll(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.ScrollEventArgs) Handles SXO.Scroll
        If Lock2.Checked Then SYO.Value = eventArgs.NewValue
        SXO.Value = eventArgs.NewValue
        Call ScopeRange()
    End Sub

    Private Sub SYO_Scroll(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.ScrollEventArgs) Handles SYO.Scroll
        If Lock2.Checked Then SXO.Value = eventArgs.NewValue
        SYO.Value = eventArgs.NewValue
        Call ScopeRange()
    End Sub
End Class
