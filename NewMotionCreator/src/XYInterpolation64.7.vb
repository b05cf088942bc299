Option Strict Off
Option Explicit On
Partial Friend Class XYInterpolation64
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Reads the current axis limits into the shared max and min arrays (index 0 for X, index 1 for
    ''' Y) and finds the window centre. It then rewrites the limits for the given mode; modes 3 to 6
    ''' move only one axis. Plots are cleared first, so every view change also erases what was
    ''' drawn.
    ''' </summary>
    Private Sub Check_Graph_XYMaxMin(ByVal Graph_Mode As Integer)
        DXYGraph1.ClearPlots()
        max(0) = DXYGraph1.XAxis.Maximum
        min(0) = DXYGraph1.XAxis.Minimum
        max(1) = DXYGraph1.YAxis.Maximum
        min(1) = DXYGraph1.YAxis.Minimum
        Dim rangeX As Double = max(0) - min(0)
        Dim rangeY As Double = max(1) - min(1)
        posx_c = min(0) + (rangeX / 2)
        posy_c = min(1) + (rangeY / 2)
        Select Case Graph_Mode
            Case 0 '中心定位
                ' The position text is divided by 1000 and rounded by CInt, then a 16-unit window
                ' is built around it. For example, "25400" gives 25.4, which rounds to 25, so X
                ' runs from 17 to 33. Text that is not numeric makes CDbl throw.
                DXYGraph1.XAxis.Maximum = CInt(CDbl(Command_Position_1.Text) / 1000) + 8
                DXYGraph1.XAxis.Minimum = CInt(CDbl(Command_Position_1.Text) / 1000) - 8
                DXYGraph1.YAxis.Maximum = CInt(CDbl(Command_Position_2.Text) / 1000) + 8
                DXYGraph1.YAxis.Minimum = CInt(CDbl(Command_Position_2.Text) / 1000) - 8
            Case 1 '放大
                ' Halves the span around the centre. X from 0 to 100 has centre 50 and becomes 25
                ' to 75.
                DXYGraph1.XAxis.Maximum = (posx_c + (rangeX / 4))
                DXYGraph1.XAxis.Minimum = (posx_c - (rangeX / 4))
                DXYGraph1.YAxis.Maximum = (posy_c + (rangeY / 4))
                DXYGraph1.YAxis.Minimum = (posy_c - (rangeY / 4))
            Case 2 '缩小
                ' Doubles the span around the centre. X from 0 to 100 becomes -50 to 150.
                DXYGraph1.XAxis.Maximum = (posx_c + rangeX)
                DXYGraph1.XAxis.Minimum = (posx_c - rangeX)
                DXYGraph1.YAxis.Maximum = (posy_c + rangeY)
                DXYGraph1.YAxis.Minimum = (posy_c - rangeY)
            Case 3 '向上滚动
                ' Shifts the window by a quarter of its span and keeps its width. Y from 0 to 100
                ' becomes 25 to 125.
                DXYGraph1.YAxis.Maximum = (max(1) + (rangeY / 4))
                DXYGraph1.YAxis.Minimum = (min(1) + (rangeY / 4))
            Case 4 '向下滚动
                ' Same quarter-span shift toward smaller Y. Y from 0 to 100 becomes -25 to 75.
                DXYGraph1.YAxis.Maximum = (max(1) - (rangeY / 4))
                DXYGraph1.YAxis.Minimum = (min(1) - (rangeY / 4))
            Case 5 '向左滚动
                ' Shifts the X window toward larger values by a quarter span.
                DXYGraph1.XAxis.Maximum = (max(0) + (rangeX / 4))
                DXYGraph1.XAxis.Minimum = (min(0) + (rangeX / 4))
            Case 6 '向右滚动
                ' Shifts the X window toward smaller values by a quarter span.
                DXYGraph1.XAxis.Maximum = (max(0) - (rangeX / 4))
                DXYGraph1.XAxis.Minimum = (min(0) - (rangeX / 4))
        End Select
    End Sub
    Private Sub btnClearPlots_Click(ByVal sender As System.Object, ByVal eventArgs As System.EventArgs) Handles btnClearPlots.Click
        DXYGraph1.ClearPlots()
    End Sub
    Private Sub XY_Move_Def_Click(ByVal sender As System.Object, ByVal eventArgs As System.EventArgs) Handles XY_Move_Def.Click
        Check_Graph_XYMaxMin(0)
    End Sub
    Private Sub XY_Reduce_Click(ByVal sender As System.Object, ByVal eventArgs As System.EventArgs) Handles XY_Reduce.Click
        Check_Graph_XYMaxMin(2)
    End Sub
    Private Sub XY_Enlargement_Click_1(ByVal sender As System.Object, ByVal eventArgs As System.EventArgs) Handles XY_Enlargement.Click
        Check_Graph_XYMaxMin(1)
    End Sub
    Private Sub Y_Move_UP_Click(ByVal sender As System.Object, ByVal eventArgs As System.EventArgs) Handles Y_Move_UP.Click
        Check_Graph_XYMaxMin(3)
    End Sub
    Private Sub Y_Move_DOWN_Click(ByVal sender As System.Object, ByVal eventArgs As System.EventArgs) Handles Y_Move_DOWN.Click
        Check_Graph_XYMaxMin(4)
    End Sub
    Private Sub X_Move_UP_Click(ByVal sender As System.Object, ByVal eventArgs As System.EventArgs) Handles X_Move_UP.Click
        Check_Graph_XYMaxMin(5)
    End Sub
    Private Sub X_Move_DOWN_Click(ByVal sender As System.Object, ByVal eventArgs As System.EventArgs) Handles X_Move_DOWN.Click
        Check_Graph_XYMaxMin(6)
    End Sub

    Private Sub Next_Card_Click(ByVal sender As System.Object, ByVal eventArgs As System.EventArgs) Handles Next_Card.Click
        ' Handles clicks only while the form's default instance is marked loaded.
        If Not DefInstance.IsLoaded Then Exit Sub
        para_flag = 1
        ' NextChoiceCardNo works on the shared card and axis variables, so the first axis
        ' selection is copied into them before advancing.
        intChoiceCardNo = Me.intChoiceCardNo1
        intChoiceAxisNo = Me.intChoiceAxisNo1
        NextChoiceCardNo(CARDS_PCI_8164_Status)
        ' If advancing lands on the pair already chosen as the second axis, it advances once more.
        If (Me.intChoiceCardNo2 = intChoiceCardNo And Me.intChoiceAxisNo2 = intChoiceAxisNo) Then
            NextChoiceCardNo(CARDS_PCI_8164_Status)
        End If
        Me.intChoiceCardNo1 = intChoiceCardNo
        Me.intChoiceAxisNo1 = intChoiceAxisNo
        ' The second axis is set to the same card and the axis numbered right after the first.
        Me.intChoiceCardNo2 = intChoiceCardNo
        Me.intChoiceAxisNo2 = intChoiceAxisNo + 1
        DisplayData()
        para_flag = 0
    End Sub

    Private Sub XYInterpolation64_Closed(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Me.Closed
        ' Clearing IsLoaded makes later Next_Card clicks on this instance exit at once.
        bolXYInterpolation64a = False
        DefInstance.IsLoaded = False
    End Sub

    Private Sub Save_Config_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Save_Config.Click
        Save_Config64()
    End Sub
End Class
