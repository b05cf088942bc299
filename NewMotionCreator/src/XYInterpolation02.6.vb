' Handles part of the XYInterpolation02 form that sets up a move on two chosen axes and shows it
' on the DXYGraph1 plot. Text boxes write their values straight into per-axis arrays indexed by
' intChoiceAxisNo1 or intChoiceAxisNo2. Radio buttons store the velocity profile and the
' direction. The graph buttons all go through Check_Graph_XYMaxMin to move or resize the visible
' window. Next_Card_Click picks a new axis pair and refreshes the controls while para_flag is 1,
' which the text handlers check so that refilling the boxes is not written back. Right-clicking a
' control passes its name to frmhelp_txt.
Imports System.Math
Imports System.Web.Services.Protocols
Partial Friend Class XYInterpolation02
    Inherits System.Windows.Forms.Form
    Dim d As Integer

    ''' <summary>
    ''' Writes the deceleration text into the setting array for the first axis only; the second
    ''' axis's entry is not touched here.
    ''' </summary>
    Private Sub S_Deceleration_TextChanged(ByVal sender As Object, ByVal eventArgs As EventArgs) Handles S_Deceleration.TextChanged
        Dim newValue As Object
        ' Handlers on this form do nothing unless DefInstance.IsLoaded is True.
        If Not DefInstance.IsLoaded Then Exit Sub
        On Error GoTo ERROR_DB
        ' Next_Card_Click holds para_flag at 1 while it calls DisplayData, so text changes during
        ' that refresh return here without storing anything.
        If para_flag = 1 Then Exit Sub
        newValue = S_Deceleration.Text
        ' An empty box, as while the user clears it before typing, is ignored rather than stored,
        ' so the array keeps its last value.
        If newValue = "" Then Exit Sub
        ' The Text string is assigned to the array element; an error raised by that assignment,
        ' such as text that will not convert, jumps to ERROR_DB and shows the message instead of
        ' storing.
        Single_axis_move_s_vsdec(Me.intChoiceAxisNo1) = S_Deceleration.Text
        Exit Sub
ERROR_DB:
        MsgBox("Float Number required ")
    End Sub
    ''' <summary>
    ''' Same pattern as S_Deceleration_TextChanged, but the relative distance goes to the first
    ''' axis's entry.
    ''' </summary>
    Private Sub Distance1_TextChanged(ByVal sender As Object, ByVal eventArgs As EventArgs) Handles Distance1.TextChanged
        Dim newValue As Object
        If Not DefInstance.IsLoaded Then Exit Sub
        On Error GoTo ERROR_DB
        If para_flag = 1 Then Exit Sub
        newValue = Distance1.Text
        If newValue = "" Then Exit Sub
        Single_axis_move_position_rel(Me.intChoiceAxisNo1) = Distance1.Text
        Exit Sub
ERROR_DB:
        MsgBox("Float Number required ")
    End Sub
    ''' <summary>
    ''' Relative distance for the second axis, indexed by intChoiceAxisNo2, so the two boxes give
    ''' the two legs of the move.
    ''' </summary>
    Private Sub Distance2_TextChanged(ByVal sender As Object, ByVal eventArgs As EventArgs) Handles Distance2.TextChanged
        Dim newValue As Object
        If Not DefInstance.IsLoaded Then Exit Sub
        On Error GoTo ERROR_DB
        If para_flag = 1 Then Exit Sub
        newValue = Distance2.Text
        If newValue = "" Then Exit Sub
        Single_axis_move_position_rel(Me.intChoiceAxisNo2) = Distance2.Text
        Exit Sub
ERROR_DB:
        MsgBox("Float Number required ")
    End Sub
    ''' <summary>
    ''' CheckedChanged fires both for the button that becomes checked and for the one that is
    ''' cleared, so the work is done only when sender.Checked is True.
    ''' </summary>
    Private Sub Vel_T_Curve_CheckedChanged(ByVal sender As System.Object, ByVal eventArgs As System.EventArgs) Handles Vel_T_Curve.CheckedChanged
        If Not DefInstance.IsLoaded Then Exit Sub
        If (sender.Checked) Then
            ' 根据moving prfile的数值初始化相关的控件
            Single_axis_move_profile(Me.intChoiceAxisNo1) = 0
            ' Since the profile was just set to 0, this branch runs and the S_Acceleration and
            ' S_Deceleration boxes are disabled; the profile is stored for the first axis only.
            If Single_axis_move_profile(Me.intChoiceAxisNo1) = 0 Then
                S_Acceleration.Enabled = False
                S_Deceleration.Enabled = False
            Else
                S_Acceleration.Enabled = True
                S_Deceleration.Enabled = True
            End If
        End If
    End Sub
    Private Sub Vel_S_Curve_CheckedChanged(ByVal sender As System.Object, ByVal eventArgs As System.EventArgs) Handles Vel_S_Curve.CheckedChanged
        If Not DefInstance.IsLoaded Then Exit Sub
        If (sender.Checked) Then
            ' 根据moving prfile的数值初始化相关的控件
            Single_axis_move_profile(Me.intChoiceAxisNo1) = 1
            ' With the profile just set to 1, the Else branch runs, enabling both S-curve boxes.
            If Single_axis_move_profile(Me.intChoiceAxisNo1) = 0 Then
                S_Acceleration.Enabled = False
                S_Deceleration.Enabled = False
            Else
                S_Acceleration.Enabled = True
                S_Deceleration.Enabled = True
            End If
        End If
    End Sub
    Private Sub DIR_CW_CheckedChanged(ByVal sender As System.Object, ByVal eventArgs As System.EventArgs) Handles DIR_CW.CheckedChanged
        If Not DefInstance.IsLoaded Then Exit Sub
        ' srtDIR holds 0 for DIR_CW and 1 for DIR_CCW; only the newly checked button writes it.
        If (sender.Checked) Then
            srtDIR = 0
        End If
    End Sub
    Private Sub DIR_CCW_CheckedChanged(ByVal sender As System.Object, ByVal eventArgs As System.EventArgs) Handles DIR_CCW.CheckedChanged
        If Not DefInstance.IsLoaded Then Exit Sub
        If (sender.Checked) Then
            srtDIR = 1
        End If
    End Sub
    '------画面刷新------Mode 0;定中心；1.放大；2.缩小； 3.画面向上滚动；下返回；移动到左边；移动到右边
    '---------------------------
    Private Sub Check_Graph_XYMaxMin(ByVal Graph_Mode As Integer)
        ' Every mode clears the plotted traces first, then reads the current limits into max and
        ' min (index 0 for X, 1 for Y), which the scroll cases shift from.
        DXYGraph1.ClearPlots()
        max(0) = DXYGraph1.XAxis.Maximum
        min(0) = DXYGraph1.XAxis.Minimum
        max(1) = DXYGraph1.YAxis.Maximum
        min(1) = DXYGraph1.YAxis.Minimum
        Dim rangeX As Double = max(0) - min(0)
        Dim rangeY As Double = max(1) - min(1)
        ' The centre comes from the old limits, read before any limit changes. With X from 0 to
        ' 100, rangeX is 100 and posx_c is 50.
        posx_c = min(0) + (rangeX / 2)
        posy_c = min(1) + (rangeY / 2)
        Select Case Graph_Mode
            Case 0 '中心定位
                ' Centres a 16-unit window on the commanded positions divided by 1000 and rounded
                ' by CInt. A Command_Position_1 text of 25400 gives 25.4, rounded to 25, so X runs
                ' from 17 to 33.
                DXYGraph1.XAxis.Maximum = CInt(CDbl(Command_Position_1.Text) / 1000) + 8
                DXYGraph1.XAxis.Minimum = CInt(CDbl(Command_Position_1.Text) / 1000) - 8
                DXYGraph1.YAxis.Maximum = CInt(CDbl(Command_Position_2.Text) / 1000) + 8
                DXYGraph1.YAxis.Minimum = CInt(CDbl(Command_Position_2.Text) / 1000) - 8
            Case 1 '放大
                ' Zoom in halves each range around the old centre: X from 0 to 100 becomes 25 to
                ' 75.
                DXYGraph1.XAxis.Maximum = (posx_c + (rangeX / 4))
                DXYGraph1.XAxis.Minimum = (posx_c - (rangeX / 4))
                DXYGraph1.YAxis.Maximum = (posy_c + (rangeY / 4))
                DXYGraph1.YAxis.Minimum = (posy_c - (rangeY / 4))
            Case 2 '缩小
                ' Zoom out doubles each range around the old centre: X from 0 to 100 becomes -50
                ' to 150.
                DXYGraph1.XAxis.Maximum = (posx_c + rangeX)
                DXYGraph1.XAxis.Minimum = (posx_c - rangeX)
                DXYGraph1.YAxis.Maximum = (posy_c + rangeY)
                DXYGraph1.YAxis.Minimum = (posy_c - rangeY)
            Case 3 '向上滚动
                ' Scrolling moves both limits of one axis by a quarter of its range, keeping the
                ' span: Y from 0 to 100 becomes 25 to 125 here and -25 to 75 in case 4.
                DXYGraph1.YAxis.Maximum = (max(1) + (rangeY / 4))
                DXYGraph1.YAxis.Minimum = (min(1) + (rangeY / 4))
            Case 4 '向下滚动
                DXYGraph1.YAxis.Maximum = (max(1) - (rangeY / 4))
                DXYGraph1.YAxis.Minimum = (min(1) - (rangeY / 4))
            Case 5 '向左滚动
                ' Cases 5 and 6 do the same on X: case 5 raises both limits by a quarter of the
                ' range, and case 6 lowers them.
                DXYGraph1.XAxis.Maximum = (max(0) + (rangeX / 4))
                DXYGraph1.XAxis.Minimum = (min(0) + (rangeX / 4))
            Case 6 '向右滚动
                DXYGraph1.XAxis.Maximum = (max(0) - (rangeX / 4))
                DXYGraph1.XAxis.Minimum = (min(0) - (rangeX / 4))
        End Select
    End Sub
    ''' <summary>
    ''' Only erases the traces; the axis limits are left as they are.
    ''' </summary>
    Private Sub btnClearPlots_Click(ByVal sender As System.Object, ByVal eventArgs As System.EventArgs) Handles btnClearPlots.Click
        DXYGraph1.ClearPlots()
    End Sub
    ''' <summary>
    ''' Each graph button maps to one mode: XY_Move_Def to 0, XY_Enlargement to 1, XY_Reduce to 2,
    ''' Y_Move_UP to 3, Y_Move_DOWN to 4, X_Move_UP to 5 and X_Move_DOWN to 6.
    ''' </summary>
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

    '-----------------Next card ----------------------------------------------
    Private Sub Next_Card_Click(ByVal sender As System.Object, ByVal eventArgs As System.EventArgs) Handles Next_Card.Click
        If Not DefInstance.IsLoaded Then Exit Sub
        ' para_flag stays 1 until DisplayData returns, so the TextChanged handlers skip the writes
        ' caused by the refresh.
        para_flag = 1
        ' NextChoiceCardNo works on the shared intChoiceCardNo and intChoiceAxisNo, so the first
        ' axis's selection is copied into them before the call and read back from them afterwards.
        intChoiceCardNo = Me.intChoiceCardNo1
        intChoiceAxisNo = Me.intChoiceAxisNo1
        NextChoiceCardNo(CARDS_PCI_8102_Status)
        ' If the result is the card and axis currently held as the second axis, NextChoiceCardNo
        ' is called once more so the first axis moves past it.
        If (Me.intChoiceCardNo2 = intChoiceCardNo And Me.intChoiceAxisNo2 = intChoiceAxisNo) Then
            ' Search the next pci 8102 avaiable module
            NextChoiceCardNo(CARDS_PCI_8102_Status)
        End If
        Me.intChoiceCardNo1 = intChoiceCardNo
        Me.intChoiceAxisNo1 = intChoiceAxisNo
        ' The second axis becomes the next axis on the same card as the first.
        Me.intChoiceCardNo2 = intChoiceCardNo
        ' For a first axis of card 0, axis 0, the pair becomes card 0 axis 0 and card 0 axis 1.
        Me.intChoiceAxisNo2 = intChoiceAxisNo + 1
        DisplayData()
        para_flag = 0
    End Sub
    ''' <summary>
    ''' A right-click passes the control's name to frmhelp_txt; other mouse buttons do nothing. The
    ''' MouseDown handlers below follow the same pattern, each with its own control name.
    ''' </summary>
    Private Sub Vel_T_Curve_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Vel_T_Curve.MouseDown
        If Not DefInstance.IsLoaded Then Exit Sub
        If e.Button = System.Windows.Forms.MouseButtons.Right Then
            frmhelp_txt("Vel_T_Curve")
        End If
    End Sub
    Private Sub Vel_S_Curve_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Vel_S_Curve.MouseDown
        If Not DefInstance.IsLoaded Then Exit Sub
        If e.Button = System.Windows.Forms.MouseButtons.Right Then
            frmhelp_txt("Vel_S_Curve")
        End If
    End Sub
    Private Sub DIR_CW_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles DIR_CW.MouseDown
        If Not DefInstance.IsLoaded Then Exit Sub
        If e.Button = System.Windows.Forms.MouseButtons.Right Then
            frmhelp_txt("DIR_CW")
        End If
    End Sub
    Private Sub DIR_CCW_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles DIR_CCW.MouseDown
        If Not DefInstance.IsLoaded Then Exit Sub
        If e.Button = System.Windows.Forms.MouseButtons.Right Then
            frmhelp_txt("DIR_CCW")
        End If
    End Sub

    Private Sub Start_Velocity_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Start_Velocity.MouseDown
        If Not DefInstance.IsLoaded Then Exit Sub
        If e.Button = System.Windows.Forms.MouseButtons.Right Then
            frmhelp_txt("Start_Velocity")
        End If
    End Sub
    Private Sub Maximum_Velocity_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Maximum_Velocity.MouseDown
        If Not DefInstance.IsLoaded Then Exit Sub
        If e.Button = System.Windows.Forms.MouseButtons.Right Then
            frmhelp_txt("Maximum_Velocity")
        End If
    End Sub
    Private Sub Pos_Center_X_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Pos_Center_X.MouseDown
        If Not DefInstance.IsLoaded Then Exit Sub
        If e.Button = System.Windows.Forms.MouseButtons.Right Then
            frmhelp_txt("Pos_Center_X")
        End If
    End Sub
    Private Sub Pos_Center_Y_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Pos_Center_Y.MouseDown
        If Not DefInstance.IsLoaded Then Exit Sub
        If e.Button = System.Windows.Forms.MouseButtons.Right Then
            frmhelp_txt("Pos_Center_Y")
        End If
    End Sub

    Private Sub T_Acceleration_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles T_Acceleration.MouseDown
        If Not DefInstance.IsLoaded Then Exit Sub
        If e.Button = System.Windows.Forms.MouseButtons.Right Then
            frmhelp_txt("T_Acceleration")
        End If
    End Sub
    Private Sub T_Deceleration_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles T_Deceleration.MouseDown
        If Not DefInstance.IsLoaded Then Exit Sub
        If e.Button = System.Windows.Forms.MouseButtons.Right Then
            frmhelp_txt("T_Deceleration")
        End If
    End Sub
    Private Sub S_Acceleration_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles S_Acceleration.MouseDown
        If Not DefInstance.IsLoaded Then Exit Sub
        If e.Button = System.Windows.Forms.MouseButtons.Right Then
            frmhelp_txt("S_Acceleration")
        End If
    End Sub
    Private Sub S_Deceleration_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles S_Deceleration.MouseDown
        If Not DefInstance.IsLoaded Then Exit Sub
        If e.Button = System.Windows.Forms.MouseButtons.Right Then
            frmhelp_txt("S_Deceleration")
        End If
    End Sub
    ''' <summary>
    ''' The distance boxes use the same right-click help, keyed by "Distance1" and "Distance2".
    ''' </summary>
    Private Sub Distance1_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Distance1.MouseDown
        If Not DefInstance.IsLoaded Then Exit Sub
        If e.Button = System.Windows.Forms.MouseButtons.Right Then
            frmhelp_txt("Distance1")
        End If
    End Sub
    Private Sub Distance2_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Distance2.MouseDown
        If Not DefInstance.IsLoaded Then Exit Sub
        If e.Button = System.Windows.Forms.MouseButtons.Right Then
            frmhelp_txt("Distance2")
        End If
    End Sub
End Class
