' Supplies the text for a help box on this form: given a key naming a control or action, it builds
' a string showing the Visual Basic statements tied to that control and puts it in frmhelpa's
' TextBox1. The snippets are plain text here and nothing in them is run, so the axis, card and
' graph values they mention are neither read nor changed. Each key selects one Case, which sets
' the class-level txtfrmhelp field either in one assignment or by clearing it and appending lines
' ending in CR+LF. The last step copies that field to the text box. Because txtfrmhelp is shared
' state and there is no Case Else, a key that matches no Case shows whatever text the previous
' call left.
Partial Class TwoDMotion74
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Takes the key in sendbox, picks the matching help text and displays it. Callers pass strings
    ''' such as "C_XF" or "XY_Reduce". The result is not returned; it is left in txtfrmhelp and
    ''' shown in frmhelpa.TextBox1, so any later code reading txtfrmhelp sees the text of the latest
    ''' call.
    ''' </summary>
    Private Sub frmhelp_txt(ByVal sendbox As String)
        ' Keys are compared as whole strings against each Case in order, and only the first match
        ' runs. An empty or unlisted key runs no branch, so txtfrmhelp keeps its prior value, and
        ' that value is shown again.
        Select Case sendbox
            'Velocity Profile
            Case "Vel_T_Curve"
                ' One-line help: the T-curve choice is shown as profile value 0 for the axis in
                ' intChoiceAxisNo1, and the S-curve key below shows 1. The two keys differ only in
                ' that digit.
                txtfrmhelp = "Single_axis_move_profile(intChoiceAxisNo1) = 0"
            Case "Vel_S_Curve"
                txtfrmhelp = "Single_axis_move_profile(intChoiceAxisNo1) = 1"
                'DIR 
            Case "DIR_CW"
                ' The direction keys show srtDIR as 0 for "DIR_CW" and 1 for "DIR_CCW". The text
                ' only names the variable and its value; nothing is written to srtDIR here.
                txtfrmhelp = "srtDIR = 0"
            Case "DIR_CCW"
                txtfrmhelp = "srtDIR = 1"
                'Interpolation Velocity
            Case "T_SVel"
                ' The interpolation velocity, center, time, S-value and distance keys each show
                ' one assignment that parses a text box with CDbl into an array slot indexed by a
                ' card number. For example, "T_SVel" shows the start velocity box going into the
                ' min-speed slot, and "T_MVel" shows the maximum velocity box going into the
                ' max-speed slot.
                txtfrmhelp = "Two_axis_circular_move_speed_min(intChoiceCardNo1) = CDbl(Start_Velocity.Text)"
            Case "T_MVel"
                txtfrmhelp = "Two_axis_circular_move_speed_max(intChoiceCardNo1) = CDbl(Maximum_Velocity.Text)"
                'Center Position
            Case "Pos_Center_X"
                txtfrmhelp = "Two_axis_circular_move_center_pos1(intChoiceCardNo1) = CDbl(Pos_Center_X.Text)"
            Case "Pos_Center_Y"
                ' The strings show intChoiceCardNo2 as the index for this entry and for
                ' "Distance2". The X-side, speed, time and S entries show intChoiceCardNo1.
                txtfrmhelp = "Two_axis_circular_move_center_pos2(intChoiceCardNo2) = CDbl(Pos_Center_Y.Text)"
                'Interpolation Time Acc and Dec
            Case "T_Tacc"
                ' The time keys show the acceleration and deceleration boxes parsed into the
                ' _time_acc and _time_dec slots. "S_Sacc" and "S_Sdec" below follow the same
                ' pattern for the _s_vsacc and _s_vsdec slots.
                txtfrmhelp = "Two_axis_circular_move_time_acc(intChoiceCardNo1) = CDbl(T_Acceleration.Text)"
            Case "T_Tdec"
                txtfrmhelp = "Two_axis_circular_move_time_dec(intChoiceCardNo1) = CDbl(T_Deceleration.Text)"
                'Interpolation S_Velocity_Acc and Dec 
            Case "S_Sacc"
                txtfrmhelp = "Two_axis_circular_move_s_vsacc(intChoiceCardNo1) = CDbl(S_Acceleration.Text)"
            Case "S_Sdec"
                txtfrmhelp = "Two_axis_circular_move_s_vsdec(intChoiceCardNo1) = CDbl(S_Deceleration.Text)"
                'Interpolation Distance1 And Distance2
            Case "Distance1"
                ' The distance keys show the two end-position coordinates of the circular move,
                ' parsed from the Distance1 and Distance2 boxes.
                txtfrmhelp = "Two_axis_circular_move_end_pos1(intChoiceCardNo1) = CDbl(Distance1.Text)"
            Case "Distance2"
                txtfrmhelp = "Two_axis_circular_move_end_pos2(intChoiceCardNo2) = CDbl(Distance2.Text)"
                'XY Graph
            Case "XY_Enlargement"
                ' Multi-line help starts by clearing txtfrmhelp because the following lines append
                ' to it; without the reset, text from the previous call would stay in front. Each
                ' line ends in vbCr & vbLf, the CR+LF Windows line break, and trailing spaces pad
                ' the lines to a similar width.
                txtfrmhelp = ""
                txtfrmhelp = txtfrmhelp & "'Zoom In                                   " & vbCr & vbLf
                txtfrmhelp = txtfrmhelp & "                                           " & vbCr & vbLf
                ' The snippet stores the current graph bounds in max and min, with index 0 for the
                ' X axis and 1 for the Y axis. It then derives the width, height and center that
                ' the graph keys use.
                txtfrmhelp = txtfrmhelp & "max(0) = DXYGraph1.XAxis.Maximum           " & vbCr & vbLf
                txtfrmhelp = txtfrmhelp & "min(0) = DXYGraph1.XAxis.Minimum           " & vbCr & vbLf
                txtfrmhelp = txtfrmhelp & "max(1) = DXYGraph1.YAxis.Maximum           " & vbCr & vbLf
                txtfrmhelp = txtfrmhelp & "min(1) = DXYGraph1.YAxis.Minimum           " & vbCr & vbLf
                txtfrmhelp = txtfrmhelp & "                                           " & vbCr & vbLf
                txtfrmhelp = txtfrmhelp & "Dim rangeX, rangeY As Double               " & vbCr & vbLf
                txtfrmhelp = txtfrmhelp & "rangeX = max(0) - min(0)                   " & vbCr & vbLf
                txtfrmhelp = txtfrmhelp & "rangeY = max(1) - min(1)                   " & vbCr & vbLf
                ' Worked example: an X axis from 0 to 100 gives rangeX = 100 and posx_c = 0 + 100
                ' / 2 = 50. The same arithmetic on the Y bounds gives posy_c.
                txtfrmhelp = txtfrmhelp & "posx_c = min(0) + (rangeX / 2)             " & vbCr & vbLf
                txtfrmhelp = txtfrmhelp & "posy_c = min(1) + (rangeY / 2)             " & vbCr & vbLf
                txtfrmhelp = txtfrmhelp & "                                           " & vbCr & vbLf
                ' The bounds shown here place the full range on each side of the center. With the
                ' example above, the new X bounds are 50 + 100 = 150 and 50 - 100 = -50, so the
                ' visible span goes from 100 to 200 while the center stays at 50.
                txtfrmhelp = txtfrmhelp & "DXYGraph1.XAxis.Maximum = posx_c + (rangeX)" & vbCr & vbLf
                txtfrmhelp = txtfrmhelp & "DXYGraph1.XAxis.Minimum = posx_c - (rangeX)" & vbCr & vbLf
                txtfrmhelp = txtfrmhelp & "DXYGraph1.YAxis.Maximum = posy_c + (rangeY)" & vbCr & vbLf
                txtfrmhelp = txtfrmhelp & "DXYGraph1.YAxis.Minimum = posy_c - (rangeY)" & vbCr & vbLf
            ' "XY_Reduce" builds the same preamble as "XY_Enlargement" and differs only in its
            ' last four lines, which use a quarter of each range instead of the full range.
            Case "XY_Reduce"
                txtfrmhelp = ""
                txtfrmhelp = txtfrmhelp & "'Zoom Out                                  " & vbCr & vbLf
                txtfrmhelp = txtfrmhelp & "                                           " & vbCr & vbLf
                txtfrmhelp = txtfrmhelp & "max(0) = DXYGraph1.XAxis.Maximum           " & vbCr & vbLf
                txtfrmhelp = txtfrmhelp & "min(0) = DXYGraph1.XAxis.Minimum           " & vbCr & vbLf
                txtfrmhelp = txtfrmhelp & "max(1) = DXYGraph1.YAxis.Maximum           " & vbCr & vbLf
                txtfrmhelp = txtfrmhelp & "min(1) = DXYGraph1.YAxis.Minimum           " & vbCr & vbLf
                txtfrmhelp = txtfrmhelp & "                                           " & vbCr & vbLf
                txtfrmhelp = txtfrmhelp & "Dim rangeX, rangeY As Double               " & vbCr & vbLf
                txtfrmhelp = txtfrmhelp & "rangeX = max(0) - min(0)                   " & vbCr & vbLf
                txtfrmhelp = txtfrmhelp & "rangeY = max(1) - min(1)                   " & vbCr & vbLf
                txtfrmhelp = txtfrmhelp & "posx_c = min(0) + (rangeX / 2)             " & vbCr & vbLf
                txtfrmhelp = txtfrmhelp & "posy_c = min(1) + (rangeY / 2)             " & vbCr & vbLf
                txtfrmhelp = txtfrmhelp & "                                           " & vbCr & vbLf
                ' Here a quarter of the range is placed on each side of the center. With X from 0
                ' to 100, posx_c = 50 and the new bounds are 75 and 25, so the span goes from 100
                ' to 50 while the center stays at 50.
                txtfrmhelp = txtfrmhelp & "DXYGraph1.XAxis.Maximum = posx_c + (rangeX / 4)" & vbCr & vbLf
                txtfrmhelp = txtfrmhelp & "DXYGraph1.XAxis.Minimum = posx_c - (rangeX / 4)" & vbCr & vbLf
                txtfrmhelp = txtfrmhelp & "DXYGraph1.YAxis.Maximum = posy_c + (rangeY / 4)" & vbCr & vbLf
                txtfrmhelp = txtfrmhelp & "DXYGraph1.YAxis.Minimum = posy_c - (rangeY / 4)" & vbCr & vbLf
            ' "XY_Move_Def" keeps the same preamble but takes the new center from the command
            ' position boxes instead of from the current bounds.
            Case "XY_Move_Def"
                txtfrmhelp = ""
                txtfrmhelp = txtfrmhelp & "'XY_Move_Def                                  " & vbCr & vbLf
                txtfrmhelp = txtfrmhelp & "                                           " & vbCr & vbLf
                txtfrmhelp = txtfrmhelp & "max(0) = DXYGraph1.XAxis.Maximum           " & vbCr & vbLf
                txtfrmhelp = txtfrmhelp & "min(0) = DXYGraph1.XAxis.Minimum           " & vbCr & vbLf
                txtfrmhelp = txtfrmhelp & "max(1) = DXYGraph1.YAxis.Maximum           " & vbCr & vbLf
                txtfrmhelp = txtfrmhelp & "min(1) = DXYGraph1.YAxis.Minimum           " & vbCr & vbLf
                txtfrmhelp = txtfrmhelp & "                                           " & vbCr & vbLf
                txtfrmhelp = txtfrmhelp & "Dim rangeX, rangeY As Double               " & vbCr & vbLf
                txtfrmhelp = txtfrmhelp & "rangeX = max(0) - min(0)                   " & vbCr & vbLf
                txtfrmhelp = txtfrmhelp & "rangeY = max(1) - min(1)                   " & vbCr & vbLf
                txtfrmhelp = txtfrmhelp & "posx_c = min(0) + (rangeX / 2)             " & vbCr & vbLf
                txtfrmhelp = txtfrmhelp & "posy_c = min(1) + (rangeY / 2)             " & vbCr & vbLf
                txtfrmhelp = txtfrmhelp & "                                           " & vbCr & vbLf
                ' The bounds recenter on the command position text divided by 1000 and rounded by
                ' CInt, keeping the current width and height. Command_Position_1 = 25400 gives
                ' 25.4, rounded to 25, so with rangeX = 100 the X bounds become 75 and -25. CInt
                ' rounds halves to the nearest even integer, so 12500 gives 12 rather than 13.
                txtfrmhelp = txtfrmhelp & "DXYGraph1.XAxis.Maximum = CInt(CDbl(Command_Position_1.Text) / 1000) + (rangeX / 2)" & vbCr & vbLf
                txtfrmhelp = txtfrmhelp & "DXYGraph1.XAxis.Minimum = CInt(CDbl(Command_Position_1.Text) / 1000) - (rangeX / 2)" & vbCr & vbLf
                txtfrmhelp = txtfrmhelp & "DXYGraph1.YAxis.Maximum = CInt(CDbl(Command_Position_2.Text) / 1000) + (rangeY / 2)" & vbCr & vbLf
                txtfrmhelp = txtfrmhelp & "DXYGraph1.YAxis.Minimum = CInt(CDbl(Command_Position_2.Text) / 1000) - (rangeY / 2)" & vbCr & vbLf
            ' The four pan keys share the same preamble; only the two bound lines at the end
            ' differ between them.
            Case "Y_Move_UP"
                txtfrmhelp = ""
                txtfrmhelp = txtfrmhelp & "'Y_Move_UP                                  " & vbCr & vbLf
                txtfrmhelp = txtfrmhelp & "                                           " & vbCr & vbLf
                txtfrmhelp = txtfrmhelp & "max(0) = DXYGraph1.XAxis.Maximum           " & vbCr & vbLf
                txtfrmhelp = txtfrmhelp & "min(0) = DXYGraph1.XAxis.Minimum           " & vbCr & vbLf
                txtfrmhelp = txtfrmhelp & "max(1) = DXYGraph1.YAxis.Maximum           " & vbCr & vbLf
                txtfrmhelp = txtfrmhelp & "min(1) = DXYGraph1.YAxis.Minimum           " & vbCr & vbLf
                txtfrmhelp = txtfrmhelp & "                                           " & vbCr & vbLf
                txtfrmhelp = txtfrmhelp & "Dim rangeX, rangeY As Double               " & vbCr & vbLf
                txtfrmhelp = txtfrmhelp & "rangeX = max(0) - min(0)                   " & vbCr & vbLf
                txtfrmhelp = txtfrmhelp & "rangeY = max(1) - min(1)                   " & vbCr & vbLf
                txtfrmhelp = txtfrmhelp & "posx_c = min(0) + (rangeX / 2)             " & vbCr & vbLf
                txtfrmhelp = txtfrmhelp & "posy_c = min(1) + (rangeY / 2)             " & vbCr & vbLf
                txtfrmhelp = txtfrmhelp & "                                           " & vbCr & vbLf
                ' The Y pan snippets add or subtract a quarter of the height on both bounds, so
                ' the span is unchanged and the window shifts. Y from 0 to 80 becomes 20 to 100
                ' for "Y_Move_UP" and -20 to 60 for "Y_Move_DOWN".
                txtfrmhelp = txtfrmhelp & "DXYGraph1.YAxis.Maximum = max(1) + (rangeY / 4)" & vbCr & vbLf
                txtfrmhelp = txtfrmhelp & "DXYGraph1.YAxis.Minimum = min(1) + (rangeY / 4)" & vbCr & vbLf
            Case "Y_Move_DOWN"
                txtfrmhelp = ""
                txtfrmhelp = txtfrmhelp & "'Y_Move_DOWN                                  " & vbCr & vbLf
                txtfrmhelp = txtfrmhelp & "                                           " & vbCr & vbLf
                txtfrmhelp = txtfrmhelp & "max(0) = DXYGraph1.XAxis.Maximum           " & vbCr & vbLf
                txtfrmhelp = txtfrmhelp & "min(0) = DXYGraph1.XAxis.Minimum           " & vbCr & vbLf
                txtfrmhelp = txtfrmhelp & "max(1) = DXYGraph1.YAxis.Maximum           " & vbCr & vbLf
                txtfrmhelp = txtfrmhelp & "min(1) = DXYGraph1.YAxis.Minimum           " & vbCr & vbLf
                txtfrmhelp = txtfrmhelp & "                                           " & vbCr & vbLf
                txtfrmhelp = txtfrmhelp & "Dim rangeX, rangeY As Double               " & vbCr & vbLf
                txtfrmhelp = txtfrmhelp & "rangeX = max(0) - min(0)                   " & vbCr & vbLf
                txtfrmhelp = txtfrmhelp & "rangeY = max(1) - min(1)                   " & vbCr & vbLf
                txtfrmhelp = txtfrmhelp & "posx_c = min(0) + (rangeX / 2)             " & vbCr & vbLf
                txtfrmhelp = txtfrmhelp & "posy_c = min(1) + (rangeY / 2)             " & vbCr & vbLf
                txtfrmhelp = txtfrmhelp & "                                           " & vbCr & vbLf
                txtfrmhelp = txtfrmhelp & "DXYGraph1.YAxis.Maximum = max(1) - (rangeY / 4)" & vbCr & vbLf
                txtfrmhelp = txtfrmhelp & "DXYGraph1.YAxis.Minimum = min(1) - (rangeY / 4)" & vbCr & vbLf
            Case "X_Move_UP"
                txtfrmhelp = ""
                txtfrmhelp = txtfrmhelp & "'X_Move_UP                                  " & vbCr & vbLf
                txtfrmhelp = txtfrmhelp & "                                           " & vbCr & vbLf
                txtfrmhelp = txtfrmhelp & "max(0) = DXYGraph1.XAxis.Maximum           " & vbCr & vbLf
                txtfrmhelp = txtfrmhelp & "min(0) = DXYGraph1.XAxis.Minimum           " & vbCr & vbLf
                txtfrmhelp = txtfrmhelp & "max(1) = DXYGraph1.YAxis.Maximum           " & vbCr & vbLf
                txtfrmhelp = txtfrmhelp & "min(1) = DXYGraph1.YAxis.Minimum           " & vbCr & vbLf
                txtfrmhelp = txtfrmhelp & "                                           " & vbCr & vbLf
                txtfrmhelp = txtfrmhelp & "Dim rangeX, rangeY As Double               " & vbCr & vbLf
                txtfrmhelp = txtfrmhelp & "rangeX = max(0) - min(0)                   " & vbCr & vbLf
                txtfrmhelp = txtfrmhelp & "rangeY = max(1) - min(1)                   " & vbCr & vbLf
                txtfrmhelp = txtfrmhelp & "posx_c = min(0) + (rangeX / 2)             " & vbCr & vbLf
                txtfrmhelp = txtfrmhelp & "posy_c = min(1) + (rangeY / 2)             " & vbCr & vbLf
                txtfrmhelp = txtfrmhelp & "                                           " & vbCr & vbLf
                ' The X pan works the same way on the X bounds. X from 0 to 100 moves to 25..125
                ' for "X_Move_UP" and to -25..75 for "X_Move_DOWN". No Y bound appears in these
                ' two snippets.
                txtfrmhelp = txtfrmhelp & "DXYGraph1.XAxis.Maximum = max(0) + (rangeX / 4)" & vbCr & vbLf
                txtfrmhelp = txtfrmhelp & "DXYGraph1.XAxis.Minimum = min(0) + (rangeX / 4)" & vbCr & vbLf
            Case "X_Move_DOWN"
                txtfrmhelp = ""
                txtfrmhelp = txtfrmhelp & "'X_Move_DOWN                                 " & vbCr & vbLf
                txtfrmhelp = txtfrmhelp & "                                           " & vbCr & vbLf
                txtfrmhelp = txtfrmhelp & "max(0) = DXYGraph1.XAxis.Maximum           " & vbCr & vbLf
                txtfrmhelp = txtfrmhelp & "min(0) = DXYGraph1.XAxis.Minimum           " & vbCr & vbLf
                txtfrmhelp = txtfrmhelp & "max(1) = DXYGraph1.YAxis.Maximum           " & vbCr & vbLf
                txtfrmhelp = txtfrmhelp & "min(1) = DXYGraph1.YAxis.Minimum           " & vbCr & vbLf
                txtfrmhelp = txtfrmhelp & "                                           " & vbCr & vbLf
                txtfrmhelp = txtfrmhelp & "Dim rangeX, rangeY As Double               " & vbCr & vbLf
                txtfrmhelp = txtfrmhelp & "rangeX = max(0) - min(0)                   " & vbCr & vbLf
                txtfrmhelp = txtfrmhelp & "rangeY = max(1) - min(1)                   " & vbCr & vbLf
                txtfrmhelp = txtfrmhelp & "posx_c = min(0) + (rangeX / 2)             " & vbCr & vbLf
                txtfrmhelp = txtfrmhelp & "posy_c = min(1) + (rangeY / 2)             " & vbCr & vbLf
                txtfrmhelp = txtfrmhelp & "                                           " & vbCr & vbLf
                txtfrmhelp = txtfrmhelp & "DXYGraph1.XAxis.Maximum = max(0) - (rangeX / 4)" & vbCr & vbLf
                txtfrmhelp = txtfrmhelp & "DXYGraph1.XAxis.Minimum = min(0) - (rangeX / 4)" & vbCr & vbLf
                'Manual Move
            Case "Next_Card"
                ' The card-change help shows a plain increment of intChoiceCardNo, with no wrap or
                ' upper limit written in the text.
                txtfrmhelp = "intChoiceCardNo = intChoiceCardNo + 1"
            Case "B_IJog"
                txtfrmhelp = ""
                ' The jog type help shows JogType as 1 for incremental and 2 for continuous. These
                ' are the two values the single-axis jog snippets below test for.
                txtfrmhelp = txtfrmhelp & "JogType = 1 'Increamental TYpe             " & vbCr & vbLf
                txtfrmhelp = txtfrmhelp & "                                           " & vbCr & vbLf
            Case "B_CJog"
                txtfrmhelp = ""
                txtfrmhelp = txtfrmhelp & "JogType = 2 'Continuous Type             " & vbCr & vbLf
                txtfrmhelp = txtfrmhelp & "                                           " & vbCr & vbLf
            Case "O_Mode0" 'ManualMove Mode 1
                txtfrmhelp = ""
                ' Each mode key shows OpMode set to 0, 1 or 2, followed by the Enabled state of
                ' ten frames. Mode 0 enables every frame except the three jog frames.
                txtfrmhelp = txtfrmhelp & "OpMode = 0                                   " & vbCr & vbLf
                txtfrmhelp = txtfrmhelp & "                                             " & vbCr & vbLf
                txtfrmhelp = txtfrmhelp & "Frm_Home.Enabled = True                      " & vbCr & vbLf
                txtfrmhelp = txtfrmhelp & "Frm_Interpolation_Command.Enabled = True     " & vbCr & vbLf
                txtfrmhelp = txtfrmhelp & "Frm_Jog_Command.Enabled = False              " & vbCr & vbLf
                txtfrmhelp = txtfrmhelp & "Frm_Jog_Type.Enabled = False                 " & vbCr & vbLf
                txtfrmhelp = txtfrmhelp & "Frm_Vel_Profile.Enabled = True               " & vbCr & vbLf
                txtfrmhelp = txtfrmhelp & "Frm_DIR.Enabled = True                       " & vbCr & vbLf
                txtfrmhelp = txtfrmhelp & "Frm_Jog_Setting.Enabled = False              " & vbCr & vbLf
                txtfrmhelp = txtfrmhelp & "Frm_Interpolation_Parameters.Enabled = True  " & vbCr & vbLf
                txtfrmhelp = txtfrmhelp & "Frm_Distance.Enabled = True                  " & vbCr & vbLf
                txtfrmhelp = txtfrmhelp & "Frm_Pos_Dist.Enabled = True                  " & vbCr & vbLf
            Case "O_Mode1" 'ManualMove Mode 2
                txtfrmhelp = ""
                ' Mode 1 matches mode 0 except that Frm_DIR and Frm_Pos_Dist are also disabled.
                txtfrmhelp = txtfrmhelp & "OpMode = 1                                   " & vbCr & vbLf
                txtfrmhelp = txtfrmhelp & "                                             " & vbCr & vbLf
                txtfrmhelp = txtfrmhelp & "Frm_Home.Enabled = True                      " & vbCr & vbLf
                txtfrmhelp = txtfrmhelp & "Frm_Interpolation_Command.Enabled = True     " & vbCr & vbLf
                txtfrmhelp = txtfrmhelp & "Frm_Jog_Command.Enabled = False              " & vbCr & vbLf
                txtfrmhelp = txtfrmhelp & "Frm_Jog_Type.Enabled = False                 " & vbCr & vbLf
                txtfrmhelp = txtfrmhelp & "Frm_Vel_Profile.Enabled = True               " & vbCr & vbLf
                txtfrmhelp = txtfrmhelp & "Frm_DIR.Enabled = False                      " & vbCr & vbLf
                txtfrmhelp = txtfrmhelp & "Frm_Jog_Setting.Enabled = False              " & vbCr & vbLf
                txtfrmhelp = txtfrmhelp & "Frm_Interpolation_Parameters.Enabled = True  " & vbCr & vbLf
                txtfrmhelp = txtfrmhelp & "Frm_Distance.Enabled = True                  " & vbCr & vbLf
                txtfrmhelp = txtfrmhelp & "Frm_Pos_Dist.Enabled = False                 " & vbCr & vbLf
            Case "O_Mode2" 'ManualMove Mode 3 
                txtfrmhelp = ""
                ' Mode 2 is the exact inverse of mode 0: only the three jog frames are enabled,
                ' and the home, interpolation, profile, direction, distance and position frames
                ' are off.
                txtfrmhelp = txtfrmhelp & "OpMode = 2                                   " & vbCr & vbLf
                txtfrmhelp = txtfrmhelp & "                                             " & vbCr & vbLf
                txtfrmhelp = txtfrmhelp & "Frm_Home.Enabled = False                     " & vbCr & vbLf
                txtfrmhelp = txtfrmhelp & "Frm_Interpolation_Command.Enabled = False    " & vbCr & vbLf
                txtfrmhelp = txtfrmhelp & "Frm_Jog_Command.Enabled = True               " & vbCr & vbLf
                txtfrmhelp = txtfrmhelp & "Frm_Jog_Type.Enabled = True                  " & vbCr & vbLf
                txtfrmhelp = txtfrmhelp & "Frm_Vel_Profile.Enabled = False              " & vbCr & vbLf
                txtfrmhelp = txtfrmhelp & "Frm_DIR.Enabled = False                      " & vbCr & vbLf
                txtfrmhelp = txtfrmhelp & "Frm_Jog_Setting.Enabled = True               " & vbCr & vbLf
                txtfrmhelp = txtfrmhelp & "Frm_Interpolation_Parameters.Enabled = False " & vbCr & vbLf
                txtfrmhelp = txtfrmhelp & "Frm_Distance.Enabled = False                 " & vbCr & vbLf
                txtfrmhelp = txtfrmhelp & "Frm_Pos_Dist.Enabled = False                 " & vbCr & vbLf
            Case "T_Step"
                txtfrmhelp = ""
                ' The step size help shows T_Step parsed with CDbl into StepSize. This is the
                ' amount the incremental and diagonal jog snippets add or subtract on each press.
                txtfrmhelp = txtfrmhelp & "StepSize = CDbl(T_Step.Text)                 " & vbCr & vbLf
            Case "T_CmdX"
                txtfrmhelp = ""
                ' The command keys show reading the command value of the axis in intChoiceAxisNo1
                ' or intChoiceAxisNo2 into CurPosX or CurPosY and writing it out with Str.
                ' "T_CurX" and "T_CurY" follow the same pattern with B_8174_get_position. Str puts
                ' a leading space before non-negative numbers, so 100 would appear as " 100".
                txtfrmhelp = txtfrmhelp & "B_8174_get_command(intChoiceAxisNo1, CurPosX)    " & vbCr & vbLf
                txtfrmhelp = txtfrmhelp & "T_CmdX.Text = Str(CurPosX)                       " & vbCr & vbLf
            Case "T_CmdY"
                txtfrmhelp = ""
                txtfrmhelp = txtfrmhelp & "B_8174_get_command(intChoiceAxisNo2, CurPosY)    " & vbCr & vbLf
                txtfrmhelp = txtfrmhelp & "T_CmdY.Text = Str(CurPosY)                        " & vbCr & vbLf
            Case "T_CurX"
                txtfrmhelp = ""
                txtfrmhelp = txtfrmhelp & "B_8174_get_position(intChoiceAxisNo1, CurPosX)    " & vbCr & vbLf
                txtfrmhelp = txtfrmhelp & "T_CurX.Text = Str(CurPosX)                        " & vbCr & vbLf
            Case "T_CurY"
                txtfrmhelp = ""
                txtfrmhelp = txtfrmhelp & "B_8174_get_position(intChoiceAxisNo2, CurPosY)    " & vbCr & vbLf
                txtfrmhelp = txtfrmhelp & "T_CurY.Text = Str(CurPosY)                        " & vbCr & vbLf
            Case "C_Clear_Command"
                txtfrmhelp = ""
                ' The clear keys show both selected axes set to 0. "C_Clear_Command" does this
                ' through B_8174_set_command and "C_Clear" through B_8174_set_position, so the two
                ' keys reset different values.
                txtfrmhelp = txtfrmhelp & "B_8174_set_command(intChoiceAxisNo1, 0)           " & vbCr & vbLf
                txtfrmhelp = txtfrmhelp & "B_8174_set_command(intChoiceAxisNo2, 0)           " & vbCr & vbLf
            Case "C_Clear"
                txtfrmhelp = ""
                txtfrmhelp = txtfrmhelp & "B_8174_set_position(intChoiceAxisNo1, 0)          " & vbCr & vbLf
                txtfrmhelp = txtfrmhelp & "B_8174_set_position(intChoiceAxisNo2, 0)          " & vbCr & vbLf
            Case "C_XB"
                txtfrmhelp = ""
                ' The single-axis jog snippets first set Jog to a code (7 here, with 5, 8 and 6
                ' for the other keys) and then branch on JogType. In incremental mode (1), a move
                ' of -StepSize starts only when B_8174_motion_done returns 0 for that axis; the
                ' forward keys pass +StepSize.
                txtfrmhelp = txtfrmhelp & "Jog = 7                                                                                           " & vbCr & vbLf
                txtfrmhelp = txtfrmhelp & "                                                                                                  " & vbCr & vbLf
                txtfrmhelp = txtfrmhelp & "If JogType = 1 And B_8174_motion_done(intChoiceAxisNo1) = 0 Then                                  " & vbCr & vbLf
                txtfrmhelp = txtfrmhelp & "    B_8174_start_tr_move(intChoiceAxisNo1, -StepSize, JogSVel, JogMVel, JogTacc, JogTacc)         " & vbCr & vbLf
                txtfrmhelp = txtfrmhelp & "ElseIf JogType = 2 Then                                                                           " & vbCr & vbLf
                ' In continuous mode (2), the sv_move call is guarded by CJog, so repeated presses
                ' start the motion once; the backward keys negate both velocities. i then grows
                ' while JogMVel * i ^ 2 stays under MaxSpeedLimit. With JogMVel = 1000,
                ' MaxSpeedLimit = 10000 and i starting at 1, i goes 2, 3, 4 and stops at 4,
                ' because 1000 * 16 = 16000 is not below the limit.
                txtfrmhelp = txtfrmhelp & "    If (CJog = False) Then B_8174_sv_move(intChoiceAxisNo1, -JogSVel, -JogMVel, JogTacc, JogTacc) " & vbCr & vbLf
                txtfrmhelp = txtfrmhelp & "    CJog = True                                                                                   " & vbCr & vbLf
                txtfrmhelp = txtfrmhelp & "    If JogMVel * i ^ 2 < MaxSpeedLimit Then                                                       " & vbCr & vbLf
                txtfrmhelp = txtfrmhelp & "        i = i + 1                                                                                 " & vbCr & vbLf
                txtfrmhelp = txtfrmhelp & "    End If                                                                                        " & vbCr & vbLf
                txtfrmhelp = txtfrmhelp & "End If                                                                                            " & vbCr & vbLf
            Case "C_XF"
                txtfrmhelp = ""
                txtfrmhelp = txtfrmhelp & "Jog = 5                                                                                           " & vbCr & vbLf
                txtfrmhelp = txtfrmhelp & "                                                                                                  " & vbCr & vbLf
                txtfrmhelp = txtfrmhelp & "If JogType = 1 And B_8174_motion_done(intChoiceAxisNo1) = 0 Then                                  " & vbCr & vbLf
                ' Forward X has the same structure as "C_XB", with +StepSize, positive velocities
                ' and code 5.
                txtfrmhelp = txtfrmhelp & "    B_8174_start_tr_move(intChoiceAxisNo1, StepSize, JogSVel, JogMVel, JogTacc, JogTacc)          " & vbCr & vbLf
                txtfrmhelp = txtfrmhelp & "ElseIf JogType = 2 Then                                                                           " & vbCr & vbLf
                txtfrmhelp = txtfrmhelp & "    If (CJog = False) Then B_8174_sv_move(intChoiceAxisNo1, JogSVel, JogMVel, JogTacc, JogTacc)   " & vbCr & vbLf
                txtfrmhelp = txtfrmhelp & "    CJog = True                                                                                   " & vbCr & vbLf
                txtfrmhelp = txtfrmhelp & "    If JogMVel * i ^ 2 < MaxSpeedLimit Then                                                       " & vbCr & vbLf
                txtfrmhelp = txtfrmhelp & "        i = i + 1                                                                                 " & vbCr & vbLf
                txtfrmhelp = txtfrmhelp & "    End If                                                                                        " & vbCr & vbLf
                txtfrmhelp = txtfrmhelp & "End If                                                                                            " & vbCr & vbLf
            Case "C_YB"
                txtfrmhelp = ""
                txtfrmhelp = txtfrmhelp & "Jog = 8                                                                                           " & vbCr & vbLf
                txtfrmhelp = txtfrmhelp & "                                                                                                  " & vbCr & vbLf
                ' The Y keys repeat the X snippets with intChoiceAxisNo2 in place of
                ' intChoiceAxisNo1, using code 8 for backward and 6 for forward.
                txtfrmhelp = txtfrmhelp & "If JogType = 1 And B_8174_motion_done(intChoiceAxisNo2) = 0 Then                                  " & vbCr & vbLf
                txtfrmhelp = txtfrmhelp & "    B_8174_start_tr_move(intChoiceAxisNo2, -StepSize, JogSVel, JogMVel, JogTacc, JogTacc)         " & vbCr & vbLf
                txtfrmhelp = txtfrmhelp & "ElseIf JogType = 2 Then                                                                           " & vbCr & vbLf
                txtfrmhelp = txtfrmhelp & "    If (CJog = False) Then B_8174_sv_move(intChoiceAxisNo2, -JogSVel, -JogMVel, JogTacc, JogTacc) " & vbCr & vbLf
                txtfrmhelp = txtfrmhelp & "    CJog = True                                                                                   " & vbCr & vbLf
                txtfrmhelp = txtfrmhelp & "    If JogMVel * i ^ 2 < MaxSpeedLimit Then                                                       " & vbCr & vbLf
                txtfrmhelp = txtfrmhelp & "        i = i + 1                                                                                 " & vbCr & vbLf
                txtfrmhelp = txtfrmhelp & "    End If                                                                                        " & vbCr & vbLf
                txtfrmhelp = txtfrmhelp & "End If                                                                                            " & vbCr & vbLf
            Case "C_YF"
                txtfrmhelp = ""
                txtfrmhelp = txtfrmhelp & "Jog = 6                                                                                           " & vbCr & vbLf
                txtfrmhelp = txtfrmhelp & "                                                                                                  " & vbCr & vbLf
                txtfrmhelp = txtfrmhelp & "If JogType = 1 And B_8174_motion_done(intChoiceAxisNo2) = 0 Then                                  " & vbCr & vbLf
                txtfrmhelp = txtfrmhelp & "    B_8174_start_tr_move(intChoiceAxisNo2, StepSize, JogSVel, JogMVel, JogTacc, JogTacc)          " & vbCr & vbLf
                txtfrmhelp = txtfrmhelp & "ElseIf JogType = 2 Then                                                                           " & vbCr & vbLf
                txtfrmhelp = txtfrmhelp & "    If (CJog = False) Then B_8174_sv_move(intChoiceAxisNo2, JogSVel, JogMVel, JogTacc, JogTacc)   " & vbCr & vbLf
                txtfrmhelp = txtfrmhelp & "    CJog = True                                                                                   " & vbCr & vbLf
                txtfrmhelp = txtfrmhelp & "    If JogMVel * i ^ 2 < MaxSpeedLimit Then                                                       " & vbCr & vbLf
                txtfrmhelp = txtfrmhelp & "        i = i + 1                                                                                 " & vbCr & vbLf
                txtfrmhelp = txtfrmhelp & "    End If                                                                                        " & vbCr & vbLf
                txtfrmhelp = txtfrmhelp & "End If                                                                                            " & vbCr & vbLf
            Case "C_XFYF"
                txtfrmhelp = ""
                ' The diagonal jog snippets (codes 1 to 4) move both axes together and require
                ' B_8174_motion_done to return 0 on both axes. They start an xy move on the card
                ' in intChoiceCardNo1 to LastX and LastY, each shifted by StepSize, then store
                ' those targets back so the next press continues from them. No JogType test
                ' appears in these snippets.
                txtfrmhelp = txtfrmhelp & "Jog = 1                                                                                           " & vbCr & vbLf
                txtfrmhelp = txtfrmhelp & "                                                                                                  " & vbCr & vbLf
                txtfrmhelp = txtfrmhelp & "If B_8174_motion_done(intChoiceAxisNo1) = 0 And B_8174_motion_done(intChoiceAxisNo2) = 0 Then                                  " & vbCr & vbLf
                txtfrmhelp = txtfrmhelp & "                                                                  " & vbCr & vbLf
                ' Example: LastX = 0, LastY = 0 and StepSize = 10 give a target of (10, 10) and
                ' leave LastX = LastY = 10. A following "C_XBYF" press would then target (0, 20).
                txtfrmhelp = txtfrmhelp & "B_8174_start_tr_move_xy(intChoiceCardNo1, LastX + StepSize, LastY + StepSize, JogSVel, JogMVel, JogTacc, JogTacc)                                                                          " & vbCr & vbLf
                txtfrmhelp = txtfrmhelp & "                                        " & vbCr & vbLf
                txtfrmhelp = txtfrmhelp & "LastX = LastX + StepSize                                                                                   " & vbCr & vbLf
                txtfrmhelp = txtfrmhelp & "LastY = LastY + StepSize                                                       " & vbCr & vbLf
                txtfrmhelp = txtfrmhelp & "                                                                                 " & vbCr & vbLf
                txtfrmhelp = txtfrmhelp & "End If                                                                                        " & vbCr & vbLf
            Case "C_XBYF"
                txtfrmhelp = ""
                txtfrmhelp = txtfrmhelp & "Jog = 2                                                                                           " & vbCr & vbLf
                txtfrmhelp = txtfrmhelp & "                                                                                                  " & vbCr & vbLf
                txtfrmhelp = txtfrmhelp & "If B_8174_motion_done(intChoiceAxisNo1) = 0 And B_8174_motion_done(intChoiceAxisNo2) = 0 Then                                  " & vbCr & vbLf
                txtfrmhelp = txtfrmhelp & "                                                                  " & vbCr & vbLf
                ' The signs per key are: "C_XFYF" adds on both axes, "C_XBYF" subtracts on X and
                ' adds on Y, "C_XBYB" subtracts on both, and "C_XFYB" adds on X and subtracts on
                ' Y.
                txtfrmhelp = txtfrmhelp & "B_8174_start_tr_move_xy(intChoiceCardNo1, LastX - StepSize, LastY + StepSize, JogSVel, JogMVel, JogTacc, JogTacc)                                                                          " & vbCr & vbLf
                txtfrmhelp = txtfrmhelp & "                                        " & vbCr & vbLf
                txtfrmhelp = txtfrmhelp & "LastX = LastX - StepSize                                                                                   " & vbCr & vbLf
                txtfrmhelp = txtfrmhelp & "LastY = LastY + StepSize                                                       " & vbCr & vbLf
                txtfrmhelp = txtfrmhelp & "                                                                                 " & vbCr & vbLf
                ' The final "End If" line is appended without CR+LF, so this text ends without a
                ' trailing line break, as do "C_XBYB" and "C_XFYB"; "C_XFYF" ends with one.
                txtfrmhelp = txtfrmhelp & "End If             "
            Case "C_XBYB"
                txtfrmhelp = ""
                txtfrmhelp = txtfrmhelp & "Jog = 3                                                                                           " & vbCr & vbLf
                txtfrmhelp = txtfrmhelp & "                                                                                                  " & vbCr & vbLf
                txtfrmhelp = txtfrmhelp & "If B_8174_motion_done(intChoiceAxisNo1) = 0 And B_8174_motion_done(intChoiceAxisNo2) = 0 Then                                  " & vbCr & vbLf
                txtfrmhelp = txtfrmhelp & "                                                                  " & vbCr & vbLf
                txtfrmhelp = txtfrmhelp & "B_8174_start_tr_move_xy(intChoiceCardNo1, LastX - StepSize, LastY - StepSize, JogSVel, JogMVel, JogTacc, JogTacc)                                                                          " & vbCr & vbLf
                txtfrmhelp = txtfrmhelp & "                                        " & vbCr & vbLf
                txtfrmhelp = txtfrmhelp & "LastX = LastX - StepSize                                                                                   " & vbCr & vbLf
                txtfrmhelp = txtfrmhelp & "LastY = LastY - StepSize                                                       " & vbCr & vbLf
                txtfrmhelp = txtfrmhelp & "                                                                                 " & vbCr & vbLf
                txtfrmhelp = txtfrmhelp & "End If             "
            Case "C_XFYB"
                txtfrmhelp = ""
                txtfrmhelp = txtfrmhelp & "Jog = 4                                                                                           " & vbCr & vbLf
                txtfrmhelp = txtfrmhelp & "                                                                                                  " & vbCr & vbLf
                txtfrmhelp = txtfrmhelp & "If B_8174_motion_done(intChoiceAxisNo1) = 0 And B_8174_motion_done(intChoiceAxisNo2) = 0 Then                                  " & vbCr & vbLf
                txtfrmhelp = txtfrmhelp & "                                                                  " & vbCr & vbLf
                txtfrmhelp = txtfrmhelp & "B_8174_start_tr_move_xy(intChoiceCardNo1, LastX + StepSize, LastY - StepSize, JogSVel, JogMVel, JogTacc, JogTacc)                                                                          " & vbCr & vbLf
                txtfrmhelp = txtfrmhelp & "                                        " & vbCr & vbLf
                txtfrmhelp = txtfrmhelp & "LastX = LastX + StepSize                                                                                   " & vbCr & vbLf
                txtfrmhelp = txtfrmhelp & "LastY = LastY - StepSize                                                       " & vbCr & vbLf
                txtfrmhelp = txtfrmhelp & "                                                                                 " & vbCr & vbLf
                txtfrmhelp = txtfrmhelp & "End If             "
        End Select
        ' After the Select, whatever text txtfrmhelp now holds is copied to frmhelpa.TextBox1. It
        ' replaces that box's previous contents rather than appending to them.
        frmhelpa.TextBox1.Text = txtfrmhelp
    End Sub

End Class
