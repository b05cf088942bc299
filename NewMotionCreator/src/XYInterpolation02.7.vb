' Builds and shows help text for the controls of the XYInterpolation02 form, and handles the
' form's close and save-configuration events. Each motion-parameter or graph-view control is tied
' to a key string, and frmhelp_txt turns that key into a snippet of the VB statement the control
' stands for. The snippet is stored in txtfrmhelp and then copied into frmhelpa.TextBox1. The
' seven view-button MouseDown handlers call frmhelp_txt only on a right-button press and only
' while DefInstance.IsLoaded is True. The Closed handler clears that flag and
' bolXYInterpolation02a, and Save_Config raises bolInRWData for the length of the Save_Config02
' call.
Option Strict Off
Option Explicit On
Partial Friend Class XYInterpolation02
    Inherits System.Windows.Forms.Form

    Private Sub frmhelp_txt(ByVal sendbox As String)

        Select Case sendbox
            ' Each single-line case assigns the whole string to txtfrmhelp. Any earlier multi-line
            ' snippet is therefore replaced rather than appended to.
            Case "Vel_T_Curve" '速度曲線モード台形
                txtfrmhelp = "Single_axis_move_profile(intChoiceAxisNo1) = 0"

            Case "Vel_S_Curve" '速度曲線モードS字
                txtfrmhelp = "Single_axis_move_profile(intChoiceAxisNo1) = 1"

            Case "DIR_CW" 'CWモード
                txtfrmhelp = "srtDIR = 0"

            Case "DIR_CCW"  'CCWモード
                txtfrmhelp = "srtDIR = 1"

            ' The velocity, time and center cases show the target array element indexed by
            ' intChoiceAxisNo1, or the center variable, that receives the CDbl value of the
            ' control of the same name.
            Case "Start_Velocity"  '初速度(Hz)
                txtfrmhelp = "Single_axis_move_speed_min(intChoiceAxisNo1) = CDbl(Start_Velocity.Text)"

            Case "Maximum_Velocity"  '定速度(Hz)
                txtfrmhelp = "Single_axis_move_speed_max(intChoiceAxisNo1) = CDbl(Maximum_Velocity.Text)"

            Case "Pos_Center_X"
                txtfrmhelp = "dblCenterX = CDbl(Pos_Center_X.Text)"

            Case "Pos_Center_Y"
                txtfrmhelp = "dblCenterY = CDbl(Pos_Center_Y.Text)"

            Case "T_Acceleration"  '加速時間(s)
                txtfrmhelp = "Single_axis_move_time_acc(intChoiceAxisNo1) = CDbl(T_Acceleration.Text)"

            Case "T_Deceleration"  '減速時間(s)
                txtfrmhelp = "Single_axis_move_time_dec(intChoiceAxisNo1) = CDbl(T_Deceleration.Text)"

            Case "S_Acceleration"
                txtfrmhelp = "Single_axis_move_s_vsacc(intChoiceAxisNo1) = CDbl(S_Acceleration.Text)"

            Case "S_Deceleration"
                txtfrmhelp = "Single_axis_move_s_vsdec(intChoiceAxisNo1) = CDbl(S_Deceleration.Text)"

            Case "Distance1"
                txtfrmhelp = "Single_axis_move_position_rel(intChoiceAxisNo1) = CDbl(Distance1.Text)"

            ' Distance2 is the only parameter case here that indexes with intChoiceAxisNo2, so its
            ' help names the second chosen axis rather than the first.
            Case "Distance2"
                txtfrmhelp = "Single_axis_move_position_rel(intChoiceAxisNo2) = CDbl(Distance2.Text)"

            ' Multi-line snippets start from an empty string and add one line at a time, each
            ' ending in Chr(13)+Chr(10) (CR LF), so every statement shows on its own line in the
            ' text box. The trailing spaces pad the short lines to a similar width. This snippet
            ' centers each axis on its midpoint and sets a half-width equal to the old full range,
            ' so the visible span doubles. Example: X from 0 to 10 gives rangeX = 10 and posx_c =
            ' 5, so the new limits are -5 to 15.
            Case "XY_Enlargement" '拡大
                txtfrmhelp = ""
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
                txtfrmhelp = txtfrmhelp & "posx_c = min(0) + (rangeX / 2)             " + Chr(13) + Chr(10)
                txtfrmhelp = txtfrmhelp & "posy_c = min(1) + (rangeY / 2)             " + Chr(13) + Chr(10)
                txtfrmhelp = txtfrmhelp & "                                           " + Chr(13) + Chr(10)
                txtfrmhelp = txtfrmhelp & "DXYGraph1.XAxis.Maximum = posx_c + (rangeX)" + Chr(13) + Chr(10)
                txtfrmhelp = txtfrmhelp & "DXYGraph1.XAxis.Minimum = posx_c - (rangeX)" + Chr(13) + Chr(10)
                txtfrmhelp = txtfrmhelp & "DXYGraph1.YAxis.Maximum = posy_c + (rangeY)" + Chr(13) + Chr(10)
                txtfrmhelp = txtfrmhelp & "DXYGraph1.YAxis.Minimum = posy_c - (rangeY)" + Chr(13) + Chr(10)

            ' Same opening lines as the case above, but the half-width is rangeX / 4, which halves
            ' the visible span around the same center. Example: X from 0 to 10 gives posx_c = 5,
            ' so the new limits are 2.5 to 7.5, and Y behaves the same way.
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
                txtfrmhelp = txtfrmhelp & "posx_c = min(0) + (rangeX / 2)             " + Chr(13) + Chr(10)
                txtfrmhelp = txtfrmhelp & "posy_c = min(1) + (rangeY / 2)             " + Chr(13) + Chr(10)
                txtfrmhelp = txtfrmhelp & "                                           " + Chr(13) + Chr(10)
                txtfrmhelp = txtfrmhelp & "DXYGraph1.XAxis.Maximum = posx_c + (rangeX / 4)" + Chr(13) + Chr(10)
                txtfrmhelp = txtfrmhelp & "DXYGraph1.XAxis.Minimum = posx_c - (rangeX / 4)" + Chr(13) + Chr(10)
                txtfrmhelp = txtfrmhelp & "DXYGraph1.YAxis.Maximum = posy_c + (rangeY / 4)" + Chr(13) + Chr(10)
                txtfrmhelp = txtfrmhelp & "DXYGraph1.YAxis.Minimum = posy_c - (rangeY / 4)" + Chr(13) + Chr(10)

            ' The range and center lines are listed but play no part in the final four statements.
            ' Those statements place a fixed window of 16 units per axis around the command
            ' position divided by 1000 and rounded by CInt. Example: Command_Position_1 = 12345
            ' gives 12.345, which CInt rounds to 12, so X runs from 4 to 20. CInt rounds halves to
            ' even, so 2500 gives 2.5, which rounds to 2 and not 3.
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
                txtfrmhelp = txtfrmhelp & "posx_c = min(0) + (rangeX / 2)             " + Chr(13) + Chr(10)
                txtfrmhelp = txtfrmhelp & "posy_c = min(1) + (rangeY / 2)             " + Chr(13) + Chr(10)
                txtfrmhelp = txtfrmhelp & "                                           " + Chr(13) + Chr(10)
                txtfrmhelp = txtfrmhelp & "DXYGraph1.XAxis.Maximum = CInt(CDbl(Command_Position_1.Text) / 1000) + 8" + Chr(13) + Chr(10)
                txtfrmhelp = txtfrmhelp & "DXYGraph1.XAxis.Minimum = CInt(CDbl(Command_Position_1.Text) / 1000) - 8" + Chr(13) + Chr(10)
                txtfrmhelp = txtfrmhelp & "DXYGraph1.YAxis.Maximum = CInt(CDbl(Command_Position_2.Text) / 1000) + 8" + Chr(13) + Chr(10)
                txtfrmhelp = txtfrmhelp & "DXYGraph1.YAxis.Minimum = CInt(CDbl(Command_Position_2.Text) / 1000) - 8" + Chr(13) + Chr(10)

            ' Both Y limits move up by a quarter of the current Y range, so the span stays the
            ' same and the X limits are not part of the snippet. Example: Y from 0 to 8 gives
            ' rangeY = 8, so the new limits are 2 to 10.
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
                txtfrmhelp = txtfrmhelp & "DXYGraph1.YAxis.Maximum = max(1) + (rangeY / 4)" + Chr(13) + Chr(10)
                txtfrmhelp = txtfrmhelp & "DXYGraph1.YAxis.Minimum = min(1) + (rangeY / 4)" + Chr(13) + Chr(10)

            ' This mirrors Y_Move_UP with the quarter range subtracted. Example: Y from 0 to 8
            ' becomes -2 to 6, still 8 units wide.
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
                txtfrmhelp = txtfrmhelp & "DXYGraph1.YAxis.Maximum = max(1) - (rangeY / 4)" + Chr(13) + Chr(10)
                txtfrmhelp = txtfrmhelp & "DXYGraph1.YAxis.Minimum = min(1) - (rangeY / 4)" + Chr(13) + Chr(10)

            ' The X axis shifts right by a quarter of its range while Y is left alone. Example: X
            ' from 0 to 10 becomes 2.5 to 12.5.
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
                txtfrmhelp = txtfrmhelp & "DXYGraph1.XAxis.Maximum = max(0) + (rangeX / 4)" + Chr(13) + Chr(10)
                txtfrmhelp = txtfrmhelp & "DXYGraph1.XAxis.Minimum = min(0) + (rangeX / 4)" + Chr(13) + Chr(10)

            ' The X axis shifts left by a quarter of its range. Example: X from 0 to 10 becomes
            ' -2.5 to 7.5, and the span of 10 is kept.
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
                txtfrmhelp = txtfrmhelp & "DXYGraph1.XAxis.Maximum = max(0) - (rangeX / 4)" + Chr(13) + Chr(10)
                txtfrmhelp = txtfrmhelp & "DXYGraph1.XAxis.Minimum = min(0) - (rangeX / 4)" + Chr(13) + Chr(10)

        End Select

        ' Runs for every call, matched or not, so the help box always gets the current content of
        ' txtfrmhelp.
        frmhelpa.TextBox1.Text = txtfrmhelp
    End Sub


    ''' <summary>
    ''' Clearing DefInstance.IsLoaded here is what makes the MouseDown guards below return early
    ''' once the form has closed. bolXYInterpolation02a is reset at the same moment so that both
    ''' flags report the form as closed together.
    ''' </summary>
    Private Sub XYInterpolation02_Closed(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Me.Closed
        bolXYInterpolation02a = False
        DefInstance.IsLoaded = False
    End Sub

    Private Sub XY_Enlargement_MouseDown(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.MouseEventArgs) Handles XY_Enlargement.MouseDown
        ' The handler does nothing unless DefInstance.IsLoaded is True. The Closed handler
        ' sets it to False, so clicks are ignored after the form closes.
        If DefInstance.IsLoaded = False Then Exit Sub
        ' Only the right button builds help text; a left or middle press falls through with no
        ' effect in this handler. The key string must match the Case label in frmhelp_txt exactly,
        ' or the help box shows stale text.
        If eventArgs.Button = System.Windows.Forms.MouseButtons.Right Then frmhelp_txt("XY_Enlargement")
    End Sub

    ''' <summary>
    ''' Follows the same guard-then-right-button pattern as XY_Enlargement_MouseDown and passes the
    ''' key for the halved-span snippet.
    ''' </summary>
    Private Sub XY_Reduce_MouseDown(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.MouseEventArgs) Handles XY_Reduce.MouseDown
        If DefInstance.IsLoaded = False Then Exit Sub
        If eventArgs.Button = System.Windows.Forms.MouseButtons.Right Then frmhelp_txt("XY_Reduce")
    End Sub

    ''' <summary>
    ''' Passes the key whose snippet recenters the graph on the command positions rather than on the
    ''' current axis midpoint.
    ''' </summary>
    Private Sub XY_Move_Def_MouseDown(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.MouseEventArgs) Handles XY_Move_Def.MouseDown
        If DefInstance.IsLoaded = False Then Exit Sub
        If eventArgs.Button = System.Windows.Forms.MouseButtons.Right Then frmhelp_txt("XY_Move_Def")
    End Sub

    ''' <summary>
    ''' The X and Y move handlers each pass their own control name as the key, so renaming a control
    ''' also means renaming its Case label in frmhelp_txt.
    ''' </summary>
    Private Sub X_Move_UP_MouseDown(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.MouseEventArgs) Handles X_Move_UP.MouseDown
        If DefInstance.IsLoaded = False Then Exit Sub
        If eventArgs.Button = System.Windows.Forms.MouseButtons.Right Then frmhelp_txt("X_Move_UP")
    End Sub

    Private Sub X_Move_DOWN_MouseDown(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.MouseEventArgs) Handles X_Move_DOWN.MouseDown
        If DefInstance.IsLoaded = False Then Exit Sub
        If eventArgs.Button = System.Windows.Forms.MouseButtons.Right Then frmhelp_txt("X_Move_DOWN")
    End Sub

    Private Sub Y_Move_UP_MouseDown(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.MouseEventArgs) Handles Y_Move_UP.MouseDown
        If DefInstance.IsLoaded = False Then Exit Sub
        If eventArgs.Button = System.Windows.Forms.MouseButtons.Right Then frmhelp_txt("Y_Move_UP")
    End Sub

    ''' <summary>
    ''' This is the last of the seven view-button handlers, each of which is gated by
    ''' DefInstance.IsLoaded before the button check.
    ''' </summary>
    Private Sub Y_Move_DOWN_MouseDown(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.MouseEventArgs) Handles Y_Move_DOWN.MouseDown
        If DefInstance.IsLoaded = False Then Exit Sub
        If eventArgs.Button = System.Windows.Forms.MouseButtons.Right Then frmhelp_txt("Y_Move_DOWN")
    End Sub

    ''' <summary>
    ''' Sets bolInRWData to True for exactly the length of the Save_Config02 call and then sets it
    ''' back to False. No Try/Finally surrounds the call, so if Save_Config02 raises an exception
    ''' the flag is left True.
    ''' </summary>
    Private Sub Save_Config_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Save_Config.Click
        bolInRWData = True
        Save_Config02()
        bolInRWData = False
    End Sub
End Class
