Option Strict Off
Option Explicit On
Partial Friend Class XYInterpolation64
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Builds a help snippet for the control named by sendbox and shows it in frmhelpa.TextBox1.
    ''' The right-click handlers below are its only callers here, and each passes its own control's
    ''' name. A Case label must therefore match that name exactly, or the control gets no text of
    ''' its own. With no Case Else, an unmatched name leaves txtfrmhelp as it was, and the last
    ''' snippet is written to the box again.
    ''' </summary>
    Private Sub frmhelp_txt(ByVal sendbox As String)

        ' The snippets are fixed literal strings. They describe an assignment or calculation but
        ' never read the current control values, so the box shows the same text whatever has been
        ' typed into the fields.
        Select Case sendbox
            ' The two velocity-curve radio buttons describe one setting, the profile entry for the
            ' first chosen axis: value 0 for one button and 1 for the other.
            Case "Vel_T_Curve" '速度曲線モード台形
                txtfrmhelp = "Single_axis_move_profile(intChoiceAxisNo1) = 0"

            Case "Vel_S_Curve" '速度曲線モードS字
                txtfrmhelp = "Single_axis_move_profile(intChoiceAxisNo1) = 1"

            ' CW and CCW both name the single srtDIR field, with 0 and 1 as its two values. The
            ' two direction buttons therefore describe one setting, not two.
            Case "DIR_CW" 'CWモード
                txtfrmhelp = "srtDIR = 0"

            Case "DIR_CCW"  'CCWモード
                txtfrmhelp = "srtDIR = 1"

            ' Each single-value snippet shows a text box parsed with CDbl into one entry of a
            ' 49-element per-axis table, indexes 0 to 48, selected by intChoiceAxisNo1.
            Case "Start_Velocity"  '初速度(Hz)
                txtfrmhelp = "Single_axis_move_speed_min(intChoiceAxisNo1) = CDbl(Start_Velocity.Text)"

            Case "Maximum_Velocity"  '定速度(Hz)
                txtfrmhelp = "Single_axis_move_speed_max(intChoiceAxisNo1) = CDbl(Maximum_Velocity.Text)"

            ' The centre snippets write the plain fields dblCenterX and dblCenterY, not a per-axis
            ' table, so they carry no axis index.
            Case "Pos_Center_X"
                txtfrmhelp = "dblCenterX = CDbl(Pos_Center_X.Text)"

            Case "Pos_Center_Y"
                txtfrmhelp = "dblCenterY = CDbl(Pos_Center_Y.Text)"

            ' The T_ fields name the time_acc and time_dec tables. The S_ fields below name the
            ' separate s_vsacc and s_vsdec tables, so the two pairs never share an entry.
            Case "T_Acceleration"  '加速時間(s)
                txtfrmhelp = "Single_axis_move_time_acc(intChoiceAxisNo1) = CDbl(T_Acceleration.Text)"

            Case "T_Deceleration"  '減速時間(s)
                txtfrmhelp = "Single_axis_move_time_dec(intChoiceAxisNo1) = CDbl(T_Deceleration.Text)"

            Case "S_Acceleration"
                txtfrmhelp = "Single_axis_move_s_vsacc(intChoiceAxisNo1) = CDbl(S_Acceleration.Text)"

            Case "S_Deceleration"
                txtfrmhelp = "Single_axis_move_s_vsdec(intChoiceAxisNo1) = CDbl(S_Deceleration.Text)"

            ' Distance1 indexes by intChoiceAxisNo1 and Distance2 by intChoiceAxisNo2. Distance2
            ' is the only snippet in this method that refers to the second chosen axis.
            Case "Distance1"
                txtfrmhelp = "Single_axis_move_position_rel(intChoiceAxisNo1) = CDbl(Distance1.Text)"

            Case "Distance2"
                txtfrmhelp = "Single_axis_move_position_rel(intChoiceAxisNo2) = CDbl(Distance2.Text)"

            Case "XY_Enlargement" '拡大
                ' Each multi-line snippet first resets txtfrmhelp to empty, because every
                ' following line appends to it. Without the reset, the new text would be added
                ' after whatever the previous right-click left behind.
                txtfrmhelp = ""
                ' Each appended line ends with Chr(13) + Chr(10), a carriage return and line feed,
                ' to separate the lines. Because every operand here is text, + joins strings just
                ' as & does.
                txtfrmhelp = txtfrmhelp & "'Zoom In                                   " + Chr(13) + Chr(10)
                txtfrmhelp = txtfrmhelp & "                                           " + Chr(13) + Chr(10)
                txtfrmhelp = txtfrmhelp & "max(0) = DXYGraph1.XAxis.Maximum           " + Chr(13) + Chr(10)
                txtfrmhelp = txtfrmhelp & "min(0) = DXYGraph1.XAxis.Minimum           " + Chr(13) + Chr(10)
                txtfrmhelp = txtfrmhelp & "max(1) = DXYGraph1.YAxis.Maximum           " + Chr(13) + Chr(10)
                txtfrmhelp = txtfrmhelp & "min(1) = DXYGraph1.YAxis.Minimum           " + Chr(13) + Chr(10)
                txtfrmhelp = txtfrmhelp & "                                           " + Chr(13) + Chr(10)
                txtfrmhelp = txtfrmhelp & "Dim rangeX, rangeY As Double               " + Chr(13) + Chr(10)
                txtfrmhelp = txtfrmhelp & "rangeX = max(0) - min(0)                   " + Chr(13) + Chr(10)
                txtfrmhelp = txtfrmhelp & "rangeY = max(1) - min(1)                   " + Chr(13) + Chr(10)
                ' The snippet's centre is the midpoint of the current axis range. With X from 0 to
                ' 10, rangeX = 10 and posx_c = 0 + 10 / 2 = 5.
                txtfrmhelp = txtfrmhelp & "posx_c = min(0) + (rangeX / 2)             " + Chr(13) + Chr(10)
                txtfrmhelp = txtfrmhelp & "posy_c = min(1) + (rangeY / 2)             " + Chr(13) + Chr(10)
                txtfrmhelp = txtfrmhelp & "                                           " + Chr(13) + Chr(10)
                ' The new limits lie a full range either side of the centre, so the span doubles.
                ' X from 0 to 10, centre 5, becomes -5 to 15, a span of 20.
                txtfrmhelp = txtfrmhelp & "DXYGraph1.XAxis.Maximum = posx_c + (rangeX)" + Chr(13) + Chr(10)
                txtfrmhelp = txtfrmhelp & "DXYGraph1.XAxis.Minimum = posx_c - (rangeX)" + Chr(13) + Chr(10)
                txtfrmhelp = txtfrmhelp & "DXYGraph1.YAxis.Maximum = posy_c + (rangeY)" + Chr(13) + Chr(10)
                txtfrmhelp = txtfrmhelp & "DXYGraph1.YAxis.Minimum = posy_c - (rangeY)" + Chr(13) + Chr(10)

            Case "XY_Reduce" '縮小
                txtfrmhelp = ""
                txtfrmhelp = txtfrmhelp & "'Zoom Out                                  " + Chr(13) + Chr(10)
                txtfrmhelp = txtfrmhelp & "                                           " + Chr(13) + Chr(10)
                txtfrmhelp = txtfrmhelp & "max(0) = DXYGraph1.XAxis.Maximum           " + Chr(13) + Chr(10)
                txtfrmhelp = txtfrmhelp & "min(0) = DXYGraph1.XAxis.Minimum           " + Chr(13) + Chr(10)
                txtfrmhelp = txtfrmhelp & "max(1) = DXYGraph1.YAxis.Maximum           " + Chr(13) + Chr(10)
                txtfrmhelp = txtfrmhelp & "min(1) = DXYGraph1.YAxis.Minimum           " + Chr(13) + Chr(10)
                txtfrmhelp = txtfrmhelp & "                                           " + Chr(13) + Chr(10)
                txtfrmhelp = txtfrmhelp & "Dim rangeX, rangeY As Double               " + Chr(13) + Chr(10)
                txtfrmhelp = txtfrmhelp & "rangeX = max(0) - min(0)                   " + Chr(13) + Chr(10)
                txtfrmhelp = txtfrmhelp & "rangeY = max(1) - min(1)                   " + Chr(13) + Chr(10)
                ' The centre is computed the same way as in the case above. Only the offset
                ' applied to the limits differs.
                txtfrmhelp = txtfrmhelp & "posx_c = min(0) + (rangeX / 2)             " + Chr(13) + Chr(10)
                txtfrmhelp = txtfrmhelp & "posy_c = min(1) + (rangeY / 2)             " + Chr(13) + Chr(10)
                txtfrmhelp = txtfrmhelp & "                                           " + Chr(13) + Chr(10)
                ' Here the limits lie a quarter range either side of the centre, so the span
                ' halves. X from 0 to 10, centre 5, becomes 2.5 to 7.5, a span of 5.
                txtfrmhelp = txtfrmhelp & "DXYGraph1.XAxis.Maximum = posx_c + (rangeX / 4)" + Chr(13) + Chr(10)
                txtfrmhelp = txtfrmhelp & "DXYGraph1.XAxis.Minimum = posx_c - (rangeX / 4)" + Chr(13) + Chr(10)
                txtfrmhelp = txtfrmhelp & "DXYGraph1.YAxis.Maximum = posy_c + (rangeY / 4)" + Chr(13) + Chr(10)
                txtfrmhelp = txtfrmhelp & "DXYGraph1.YAxis.Minimum = posy_c - (rangeY / 4)" + Chr(13) + Chr(10)

            Case "XY_Move_Def" '原点
                txtfrmhelp = ""
                txtfrmhelp = txtfrmhelp & "'XY_Move_Def                                  " + Chr(13) + Chr(10)
                txtfrmhelp = txtfrmhelp & "                                           " + Chr(13) + Chr(10)
                txtfrmhelp = txtfrmhelp & "max(0) = DXYGraph1.XAxis.Maximum           " + Chr(13) + Chr(10)
                txtfrmhelp = txtfrmhelp & "min(0) = DXYGraph1.XAxis.Minimum           " + Chr(13) + Chr(10)
                txtfrmhelp = txtfrmhelp & "max(1) = DXYGraph1.YAxis.Maximum           " + Chr(13) + Chr(10)
                txtfrmhelp = txtfrmhelp & "min(1) = DXYGraph1.YAxis.Minimum           " + Chr(13) + Chr(10)
                txtfrmhelp = txtfrmhelp & "                                           " + Chr(13) + Chr(10)
                txtfrmhelp = txtfrmhelp & "Dim rangeX, rangeY As Double               " + Chr(13) + Chr(10)
                txtfrmhelp = txtfrmhelp & "rangeX = max(0) - min(0)                   " + Chr(13) + Chr(10)
                txtfrmhelp = txtfrmhelp & "rangeY = max(1) - min(1)                   " + Chr(13) + Chr(10)
                ' The centre lines are still listed, but the final limits below do not use them.
                txtfrmhelp = txtfrmhelp & "posx_c = min(0) + (rangeX / 2)             " + Chr(13) + Chr(10)
                txtfrmhelp = txtfrmhelp & "posy_c = min(1) + (rangeY / 2)             " + Chr(13) + Chr(10)
                txtfrmhelp = txtfrmhelp & "                                           " + Chr(13) + Chr(10)
                ' These limits centre on each command position divided by 1000, with a fixed
                ' window 8 units either side, 16 wide in all. CInt rounds halves to the even
                ' integer, so a position of 12500 gives 12.5, then 12, and X runs from 4 to 20.
                txtfrmhelp = txtfrmhelp & "DXYGraph1.XAxis.Maximum = CInt(CDbl(Command_Position_1.Text) / 1000) + 8" + Chr(13) + Chr(10)
                txtfrmhelp = txtfrmhelp & "DXYGraph1.XAxis.Minimum = CInt(CDbl(Command_Position_1.Text) / 1000) - 8" + Chr(13) + Chr(10)
                txtfrmhelp = txtfrmhelp & "DXYGraph1.YAxis.Maximum = CInt(CDbl(Command_Position_2.Text) / 1000) + 8" + Chr(13) + Chr(10)
                txtfrmhelp = txtfrmhelp & "DXYGraph1.YAxis.Minimum = CInt(CDbl(Command_Position_2.Text) / 1000) - 8" + Chr(13) + Chr(10)

            Case "Y_Move_UP" 'Y軸上移動
                txtfrmhelp = ""
                txtfrmhelp = txtfrmhelp & "'Y_Move_UP                                  " + Chr(13) + Chr(10)
                txtfrmhelp = txtfrmhelp & "                                           " + Chr(13) + Chr(10)
                txtfrmhelp = txtfrmhelp & "max(0) = DXYGraph1.XAxis.Maximum           " + Chr(13) + Chr(10)
                txtfrmhelp = txtfrmhelp & "min(0) = DXYGraph1.XAxis.Minimum           " + Chr(13) + Chr(10)
                txtfrmhelp = txtfrmhelp & "max(1) = DXYGraph1.YAxis.Maximum           " + Chr(13) + Chr(10)
                txtfrmhelp = txtfrmhelp & "min(1) = DXYGraph1.YAxis.Minimum           " + Chr(13) + Chr(10)
                txtfrmhelp = txtfrmhelp & "                                           " + Chr(13) + Chr(10)
                txtfrmhelp = txtfrmhelp & "Dim rangeX, rangeY As Double               " + Chr(13) + Chr(10)
                txtfrmhelp = txtfrmhelp & "rangeX = max(0) - min(0)                   " + Chr(13) + Chr(10)
                txtfrmhelp = txtfrmhelp & "rangeY = max(1) - min(1)                   " + Chr(13) + Chr(10)
                txtfrmhelp = txtfrmhelp & "posx_c = min(0) + (rangeX / 2)             " + Chr(13) + Chr(10)
                txtfrmhelp = txtfrmhelp & "posy_c = min(1) + (rangeY / 2)             " + Chr(13) + Chr(10)
                txtfrmhelp = txtfrmhelp & "                                           " + Chr(13) + Chr(10)
                ' Both Y limits move up by a quarter of the current span, so the width stays the
                ' same. Y from 0 to 8 becomes 2 to 10. No X lines are included, because X is
                ' unchanged.
                txtfrmhelp = txtfrmhelp & "DXYGraph1.YAxis.Maximum = max(1) + (rangeY / 4)" + Chr(13) + Chr(10)
                txtfrmhelp = txtfrmhelp & "DXYGraph1.YAxis.Minimum = min(1) + (rangeY / 4)" + Chr(13) + Chr(10)

            Case "Y_Move_DOWN" 'Y軸下移動
                txtfrmhelp = ""
                txtfrmhelp = txtfrmhelp & "'Y_Move_DOWN                                  " + Chr(13) + Chr(10)
                txtfrmhelp = txtfrmhelp & "                                           " + Chr(13) + Chr(10)
                txtfrmhelp = txtfrmhelp & "max(0) = DXYGraph1.XAxis.Maximum           " + Chr(13) + Chr(10)
                txtfrmhelp = txtfrmhelp & "min(0) = DXYGraph1.XAxis.Minimum           " + Chr(13) + Chr(10)
                txtfrmhelp = txtfrmhelp & "max(1) = DXYGraph1.YAxis.Maximum           " + Chr(13) + Chr(10)
                txtfrmhelp = txtfrmhelp & "min(1) = DXYGraph1.YAxis.Minimum           " + Chr(13) + Chr(10)
                txtfrmhelp = txtfrmhelp & "                                           " + Chr(13) + Chr(10)
                txtfrmhelp = txtfrmhelp & "Dim rangeX, rangeY As Double               " + Chr(13) + Chr(10)
                txtfrmhelp = txtfrmhelp & "rangeX = max(0) - min(0)                   " + Chr(13) + Chr(10)
                txtfrmhelp = txtfrmhelp & "rangeY = max(1) - min(1)                   " + Chr(13) + Chr(10)
                txtfrmhelp = txtfrmhelp & "posx_c = min(0) + (rangeX / 2)             " + Chr(13) + Chr(10)
                txtfrmhelp = txtfrmhelp & "posy_c = min(1) + (rangeY / 2)             " + Chr(13) + Chr(10)
                txtfrmhelp = txtfrmhelp & "                                           " + Chr(13) + Chr(10)
                ' The same quarter span is subtracted instead of added. Y from 0 to 8 becomes -2
                ' to 6, still 8 wide.
                txtfrmhelp = txtfrmhelp & "DXYGraph1.YAxis.Maximum = max(1) - (rangeY / 4)" + Chr(13) + Chr(10)
                txtfrmhelp = txtfrmhelp & "DXYGraph1.YAxis.Minimum = min(1) - (rangeY / 4)" + Chr(13) + Chr(10)

            Case "X_Move_UP" 'X軸上移動
                txtfrmhelp = ""
                txtfrmhelp = txtfrmhelp & "'X_Move_UP                                  " + Chr(13) + Chr(10)
                txtfrmhelp = txtfrmhelp & "                                           " + Chr(13) + Chr(10)
                txtfrmhelp = txtfrmhelp & "max(0) = DXYGraph1.XAxis.Maximum           " + Chr(13) + Chr(10)
                txtfrmhelp = txtfrmhelp & "min(0) = DXYGraph1.XAxis.Minimum           " + Chr(13) + Chr(10)
                txtfrmhelp = txtfrmhelp & "max(1) = DXYGraph1.YAxis.Maximum           " + Chr(13) + Chr(10)
                txtfrmhelp = txtfrmhelp & "min(1) = DXYGraph1.YAxis.Minimum           " + Chr(13) + Chr(10)
                txtfrmhelp = txtfrmhelp & "                                           " + Chr(13) + Chr(10)
                txtfrmhelp = txtfrmhelp & "Dim rangeX, rangeY As Double               " + Chr(13) + Chr(10)
                txtfrmhelp = txtfrmhelp & "rangeX = max(0) - min(0)                   " + Chr(13) + Chr(10)
                txtfrmhelp = txtfrmhelp & "rangeY = max(1) - min(1)                   " + Chr(13) + Chr(10)
                txtfrmhelp = txtfrmhelp & "posx_c = min(0) + (rangeX / 2)             " + Chr(13) + Chr(10)
                txtfrmhelp = txtfrmhelp & "posy_c = min(1) + (rangeY / 2)             " + Chr(13) + Chr(10)
                txtfrmhelp = txtfrmhelp & "                                           " + Chr(13) + Chr(10)
                ' A quarter of the X span is added to both X limits. X from 0 to 10 becomes 2.5 to
                ' 12.5, and the Y lines are left out.
                txtfrmhelp = txtfrmhelp & "DXYGraph1.XAxis.Maximum = max(0) + (rangeX / 4)" + Chr(13) + Chr(10)
                txtfrmhelp = txtfrmhelp & "DXYGraph1.XAxis.Minimum = min(0) + (rangeX / 4)" + Chr(13) + Chr(10)

            Case "X_Move_DOWN" 'X軸下移動
                txtfrmhelp = ""
                txtfrmhelp = txtfrmhelp & "'X_Move_DOWN                                 " + Chr(13) + Chr(10)
                txtfrmhelp = txtfrmhelp & "                                           " + Chr(13) + Chr(10)
                txtfrmhelp = txtfrmhelp & "max(0) = DXYGraph1.XAxis.Maximum           " + Chr(13) + Chr(10)
                txtfrmhelp = txtfrmhelp & "min(0) = DXYGraph1.XAxis.Minimum           " + Chr(13) + Chr(10)
                txtfrmhelp = txtfrmhelp & "max(1) = DXYGraph1.YAxis.Maximum           " + Chr(13) + Chr(10)
                txtfrmhelp = txtfrmhelp & "min(1) = DXYGraph1.YAxis.Minimum           " + Chr(13) + Chr(10)
                txtfrmhelp = txtfrmhelp & "                                           " + Chr(13) + Chr(10)
                txtfrmhelp = txtfrmhelp & "Dim rangeX, rangeY As Double               " + Chr(13) + Chr(10)
                txtfrmhelp = txtfrmhelp & "rangeX = max(0) - min(0)                   " + Chr(13) + Chr(10)
                txtfrmhelp = txtfrmhelp & "rangeY = max(1) - min(1)                   " + Chr(13) + Chr(10)
                txtfrmhelp = txtfrmhelp & "posx_c = min(0) + (rangeX / 2)             " + Chr(13) + Chr(10)
                txtfrmhelp = txtfrmhelp & "posy_c = min(1) + (rangeY / 2)             " + Chr(13) + Chr(10)
                txtfrmhelp = txtfrmhelp & "                                           " + Chr(13) + Chr(10)
                ' The quarter span is subtracted from both X limits. X from 0 to 10 becomes -2.5
                ' to 7.5, keeping the width of 10.
                txtfrmhelp = txtfrmhelp & "DXYGraph1.XAxis.Maximum = max(0) - (rangeX / 4)" + Chr(13) + Chr(10)
                txtfrmhelp = txtfrmhelp & "DXYGraph1.XAxis.Minimum = min(0) - (rangeX / 4)" + Chr(13) + Chr(10)

        End Select

        ' Runs after every Case, including an unmatched name, so the box is rewritten on every
        ' call with whatever txtfrmhelp holds.
        frmhelpa.TextBox1.Text = txtfrmhelp
    End Sub

    ''' <summary>
    ''' Every MouseDown handler below follows one pattern. It leaves at once when DefInstance
    ''' reports the form as not loaded, then shows help only for a right-button press. These
    ''' handlers do nothing for left or middle presses.
    ''' </summary>
    Private Sub DIR_CCW_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles DIR_CCW.MouseDown
        If Not DefInstance.IsLoaded Then Exit Sub
        If e.Button = System.Windows.Forms.MouseButtons.Right Then
            ' The literal must equal a Case label in frmhelp_txt. If the control is renamed
            ' without updating both, this call falls through every Case and shows stale text.
            frmhelp_txt("DIR_CCW")
        End If
    End Sub

    ''' <summary>
    ''' DIR_CW and DIR_CCW differ only in the literal they pass, so both give help for the same
    ''' srtDIR field.
    ''' </summary>
    Private Sub DIR_CW_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles DIR_CW.MouseDown
        If Not DefInstance.IsLoaded Then Exit Sub
        If e.Button = System.Windows.Forms.MouseButtons.Right Then
            ' This literal selects the snippet that shows srtDIR = 0.
            frmhelp_txt("DIR_CW")
        End If
    End Sub

    ''' <summary>
    ''' The snippet for this field uses intChoiceAxisNo1 as its table index.
    ''' </summary>
    Private Sub Distance1_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Distance1.MouseDown
        If Not DefInstance.IsLoaded Then Exit Sub
        If e.Button = System.Windows.Forms.MouseButtons.Right Then
            frmhelp_txt("Distance1")
        End If
    End Sub

    ''' <summary>
    ''' This is the only handler whose snippet uses intChoiceAxisNo2, the second chosen axis.
    ''' </summary>
    Private Sub Distance2_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Distance2.MouseDown
        If Not DefInstance.IsLoaded Then Exit Sub
        If e.Button = System.Windows.Forms.MouseButtons.Right Then
            frmhelp_txt("Distance2")
        End If
    End Sub

    ''' <summary>
    ''' Maximum_Velocity's snippet names the speed_max table, and Start_Velocity's names speed_min.
    ''' Both are indexed by the first chosen axis.
    ''' </summary>
    Private Sub Maximum_Velocity_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Maximum_Velocity.MouseDown
        If Not DefInstance.IsLoaded Then Exit Sub
        If e.Button = System.Windows.Forms.MouseButtons.Right Then
            frmhelp_txt("Maximum_Velocity")
        End If
    End Sub

    ''' <summary>
    ''' The X centre snippet writes dblCenterX directly, with no per-axis index.
    ''' </summary>
    Private Sub Pos_Center_X_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Pos_Center_X.MouseDown
        If Not DefInstance.IsLoaded Then Exit Sub
        If e.Button = System.Windows.Forms.MouseButtons.Right Then
            frmhelp_txt("Pos_Center_X")
        End If
    End Sub

    ''' <summary>
    ''' The Y centre snippet is the counterpart, writing dblCenterY.
    ''' </summary>
    Private Sub Pos_Center_Y_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Pos_Center_Y.MouseDown
        If Not DefInstance.IsLoaded Then Exit Sub
        If e.Button = System.Windows.Forms.MouseButtons.Right Then
            frmhelp_txt("Pos_Center_Y")
        End If
    End Sub

    ''' <summary>
    ''' S_Acceleration's snippet names the s_vsacc table, not time_acc.
    ''' </summary>
    Private Sub S_Acceleration_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles S_Acceleration.MouseDown
        If Not DefInstance.IsLoaded Then Exit Sub
        If e.Button = System.Windows.Forms.MouseButtons.Right Then
            frmhelp_txt("S_Acceleration")
        End If
    End Sub

    ''' <summary>
    ''' S_Deceleration's snippet names the s_vsdec table, not time_dec.
    ''' </summary>
    Private Sub S_Deceleration_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles S_Deceleration.MouseDown
        If Not DefInstance.IsLoaded Then Exit Sub
        If e.Button = System.Windows.Forms.MouseButtons.Right Then
            frmhelp_txt("S_Deceleration")
        End If
    End Sub

    ''' <summary>
    ''' Start_Velocity's snippet targets the speed_min entry for the first chosen axis.
    ''' </summary>
    Private Sub Start_Velocity_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Start_Velocity.MouseDown
        If Not DefInstance.IsLoaded Then Exit Sub
        If e.Button = System.Windows.Forms.MouseButtons.Right Then
            frmhelp_txt("Start_Velocity")
        End If
    End Sub

    ''' <summary>
    ''' T_Acceleration's snippet names the time_acc table.
    ''' </summary>
    Private Sub T_Acceleration_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles T_Acceleration.MouseDown
        If Not DefInstance.IsLoaded Then Exit Sub
        If e.Button = System.Windows.Forms.MouseButtons.Right Then
            frmhelp_txt("T_Acceleration")
        End If
    End Sub

    ''' <summary>
    ''' T_Deceleration's snippet names the time_dec table.
    ''' </summary>
    Private Sub T_Deceleration_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles T_Deceleration.MouseDown
        If Not DefInstance.IsLoaded Then Exit Sub
        If e.Button = System.Windows.Forms.MouseButtons.Right Then
            frmhelp_txt("T_Deceleration")
        End If
    End Sub

    ''' <summary>
    ''' This literal selects the snippet with profile value 1.
    ''' </summary>
    Private Sub Vel_S_Curve_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Vel_S_Curve.MouseDown
        If Not DefInstance.IsLoaded Then Exit Sub
        If e.Button = System.Windows.Forms.MouseButtons.Right Then
            frmhelp_txt("Vel_S_Curve")
        End If
    End Sub

    ''' <summary>
    ''' This literal selects the snippet with profile value 0.
    ''' </summary>
    Private Sub Vel_T_Curve_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Vel_T_Curve.MouseDown
        If Not DefInstance.IsLoaded Then Exit Sub
        If e.Button = System.Windows.Forms.MouseButtons.Right Then
            frmhelp_txt("Vel_T_Curve")
        End If
    End Sub

    ''' <summary>
    ''' From here on, the handlers use a one-line If and compare IsLoaded with False. This behaves
    ''' the same as Not in the handlers above.
    ''' </summary>
    Private Sub XY_Enlargement_MouseDown(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.MouseEventArgs) Handles XY_Enlargement.MouseDown
        If DefInstance.IsLoaded = False Then Exit Sub
        ' XY_Enlargement gets the snippet whose limits sit a full range from the centre.
        If eventArgs.Button = System.Windows.Forms.MouseButtons.Right Then frmhelp_txt("XY_Enlargement")
    End Sub

    ''' <summary>
    ''' The snippet for this button mentions Command_Position_1 and Command_Position_2 only as
    ''' literal text. Their current values are not inserted into the help.
    ''' </summary>
    Private Sub XY_Move_Def_MouseDown(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.MouseEventArgs) Handles XY_Move_Def.MouseDown
        If DefInstance.IsLoaded = False Then Exit Sub
        If eventArgs.Button = System.Windows.Forms.MouseButtons.Right Then frmhelp_txt("XY_Move_Def")
    End Sub

    ''' <summary>
    ''' XY_Reduce gets the quarter-range snippet, which halves the span around the centre.
    ''' </summary>
    Private Sub XY_Reduce_MouseDown(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.MouseEventArgs) Handles XY_Reduce.MouseDown
        If DefInstance.IsLoaded = False Then Exit Sub
        If eventArgs.Button = System.Windows.Forms.MouseButtons.Right Then frmhelp_txt("XY_Reduce")
    End Sub

    ''' <summary>
    ''' X_Move_DOWN's snippet lowers both X limits by a quarter of the X span.
    ''' </summary>
    Private Sub X_Move_DOWN_MouseDown(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.MouseEventArgs) Handles X_Move_DOWN.MouseDown
        If DefInstance.IsLoaded = False Then Exit Sub
        If eventArgs.Button = System.Windows.Forms.MouseButtons.Right Then frmhelp_txt("X_Move_DOWN")
    End Sub

    ''' <summary>
    ''' X_Move_UP's snippet raises both X limits by a quarter of the X span.
    ''' </summary>
    Private Sub X_Move_UP_MouseDown(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.MouseEventArgs) Handles X_Move_UP.MouseDown
        If DefInstance.IsLoaded = False Then Exit Sub
        If eventArgs.Button = System.Windows.Forms.MouseButtons.Right Then frmhelp_txt("X_Move_UP")
    End Sub

    ''' <summary>
    ''' Y_Move_DOWN's snippet lowers both Y limits by a quarter of the Y span.
    ''' </summary>
    Private Sub Y_Move_DOWN_MouseDown(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.MouseEventArgs) Handles Y_Move_DOWN.MouseDown
        If DefInstance.IsLoaded = False Then Exit Sub
        If eventArgs.Button = System.Windows.Forms.MouseButtons.Right Then frmhelp_txt("Y_Move_DOWN")
    End Sub

    ''' <summary>
    ''' Y_Move_UP's snippet raises both Y limits by a quarter of the Y span.
    ''' </summary>
    Private Sub Y_Move_UP_MouseDown(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.MouseEventArgs) Handles Y_Move_UP.MouseDown
        If DefInstance.IsLoaded = False Then Exit Sub
        If eventArgs.Button = System.Windows.Forms.MouseButtons.Right Then frmhelp_txt("Y_Move_UP")
    End Sub

End Class
