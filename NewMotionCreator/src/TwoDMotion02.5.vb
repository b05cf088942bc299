' Turns the key of a control into a block of help text and shows it in TextBox1 of the form
' frmhelpa. One Select Case on the key builds the text in the shared string txtfrmhelp. A single
' assignment after the Select Case then copies that string into the box, so each call replaces
' what the box showed before. The text is never run: it is a Visual Basic snippet shown as help
' for the control the key names. The snippets cover velocity profile, direction, interpolation
' parameters, zoom and pan of DXYGraph1, operating modes, jog moves and position readouts.
Option Strict Off
Option Explicit On
Partial Friend Class TwoDMotion02
	Inherits System.Windows.Forms.Form
    ''' <summary>
    ''' sendbox is the key of the control whose help is wanted. It is matched exactly against each
    ''' Case label, and the result goes only to txtfrmhelp and then to the help form; nothing is
    ''' returned.
    ''' </summary>
    Private Sub frmhelp_txt(ByVal sendbox As String)
        ' When a key matches no label, no branch runs and txtfrmhelp keeps whatever the previous
        ' call left there. That old text is still written to the box at the end. No label is an
        ' empty string, so an empty key falls through the same way.
        Select Case sendbox
            ' One-line cases assign the whole text at once, which replaces the previous contents.
            ' Multi-line cases below first reset txtfrmhelp to "" and then append. Without that
            ' reset, the new help would be added after the text of the last call.
            Case "Vel_T_Curve"
                txtfrmhelp = "Single_axis_move_profile(intChoiceAxisNo1) = 0"
            ' Two profile snippets differ only in the value stored for the chosen axis: 0 for the
            ' T-curve key and 1 for the S-curve key.
            Case "Vel_S_Curve"
                txtfrmhelp = "Single_axis_move_profile(intChoiceAxisNo1) = 1"
            ' Direction help uses srtDIR, with 0 for the CW key and 1 for the CCW key.
            Case "DIR_CW"
                txtfrmhelp = "srtDIR = 0"
            Case "DIR_CCW"
                txtfrmhelp = "srtDIR = 1"
            ' The speed, acceleration, deceleration, centre and end-position snippets all show a
            ' text box parsed with CDbl into a per-card array entry. This matches how the help
            ' describes the circular move being set up from those fields.
            Case "T_SVel"
                txtfrmhelp = "Two_axis_circular_move_speed_min(intChoiceCardNo1) = CDbl(Start_Velocity.Text)"
            Case "T_MVel"
                txtfrmhelp = "Two_axis_circular_move_speed_max(intChoiceCardNo1) = CDbl(Maximum_Velocity.Text)"
            ' Centre X and centre Y snippets name different index variables: intChoiceCardNo1 for
            ' X and intChoiceCardNo2 for Y. The text is shown here as written.
            Case "Pos_Center_X"
                txtfrmhelp = "Two_axis_circular_move_center_pos1(intChoiceCardNo1) = CDbl(Pos_Center_X.Text)"
            Case "Pos_Center_Y"
                txtfrmhelp = "Two_axis_circular_move_center_pos2(intChoiceCardNo2) = CDbl(Pos_Center_Y.Text)"
            ' Time-based acceleration and deceleration come from T_Acceleration and
            ' T_Deceleration. The two S-curve keys that follow show the S_Acceleration and
            ' S_Deceleration fields instead.
            Case "T_Tacc"
                txtfrmhelp = "Two_axis_circular_move_time_acc(intChoiceCardNo1) = CDbl(T_Acceleration.Text)"
            Case "T_Tdec"
                txtfrmhelp = "Two_axis_circular_move_time_dec(intChoiceCardNo1) = CDbl(T_Deceleration.Text)"
            Case "S_Sacc"
                txtfrmhelp = "Two_axis_circular_move_s_vsacc(intChoiceCardNo1) = CDbl(S_Acceleration.Text)"
            Case "S_Sdec"
                txtfrmhelp = "Two_axis_circular_move_s_vsdec(intChoiceCardNo1) = CDbl(S_Deceleration.Text)"
            ' End-position help for Distance1 and Distance2 shows the two end coordinates of the
            ' move, one per axis, each read from its own text box.
            Case "Distance1"
                txtfrmhelp = "Two_axis_circular_move_end_pos1(intChoiceCardNo1) = CDbl(Distance1.Text)"
            Case "Distance2"
                txtfrmhelp = "Two_axis_circular_move_end_pos2(intChoiceCardNo2) = CDbl(Distance2.Text)"
            Case "XY_Enlargement"
                txtfrmhelp = ""
                ' Each appended line ends with Chr(13) & Chr(10), a carriage return plus line
                ' feed, so a multi-line text box shows one snippet line per row. The first line
                ' starts with an apostrophe, so it reads as a comment inside the snippet. Trailing
                ' spaces only pad the lines.
                txtfrmhelp = txtfrmhelp & "'Zoom In                                   " & Chr(13) & Chr(10)
                txtfrmhelp = txtfrmhelp & "                                           " & Chr(13) & Chr(10)
                ' In all the graph snippets, index 0 of max and min holds the X-axis limits of
                ' DXYGraph1 and index 1 holds the Y-axis limits.
                txtfrmhelp = txtfrmhelp & "max(0) = DXYGraph1.XAxis.Maximum           " & Chr(13) & Chr(10)
                txtfrmhelp = txtfrmhelp & "min(0) = DXYGraph1.XAxis.Minimum           " & Chr(13) & Chr(10)
                txtfrmhelp = txtfrmhelp & "max(1) = DXYGraph1.YAxis.Maximum           " & Chr(13) & Chr(10)
                txtfrmhelp = txtfrmhelp & "min(1) = DXYGraph1.YAxis.Minimum           " & Chr(13) & Chr(10)
                txtfrmhelp = txtfrmhelp & "                                           " & Chr(13) & Chr(10)
                txtfrmhelp = txtfrmhelp & "Dim rangeX, rangeY As Double               " & Chr(13) & Chr(10)
                txtfrmhelp = txtfrmhelp & "rangeX = max(0) - min(0)                   " & Chr(13) & Chr(10)
                txtfrmhelp = txtfrmhelp & "rangeY = max(1) - min(1)                   " & Chr(13) & Chr(10)
                ' The centre is the lower limit plus half the range. For an X axis from 0 to 100,
                ' rangeX is 100 and posx_c is 50.
                txtfrmhelp = txtfrmhelp & "posx_c = min(0) + (rangeX / 2)             " & Chr(13) & Chr(10)
                txtfrmhelp = txtfrmhelp & "posy_c = min(1) + (rangeY / 2)             " & Chr(13) & Chr(10)
                txtfrmhelp = txtfrmhelp & "                                           " & Chr(13) & Chr(10)
                ' This snippet puts each limit a full range away from the centre, so the shown
                ' span doubles. With X from 0 to 100, the centre is 50 and the new limits are 150
                ' and -50, a span of 200. Y is treated the same way.
                txtfrmhelp = txtfrmhelp & "DXYGraph1.XAxis.Maximum = posx_c + (rangeX)" & Chr(13) & Chr(10)
                txtfrmhelp = txtfrmhelp & "DXYGraph1.XAxis.Minimum = posx_c - (rangeX)" & Chr(13) & Chr(10)
                txtfrmhelp = txtfrmhelp & "DXYGraph1.YAxis.Maximum = posy_c + (rangeY)" & Chr(13) & Chr(10)
                txtfrmhelp = txtfrmhelp & "DXYGraph1.YAxis.Minimum = posy_c - (rangeY)" & Chr(13) & Chr(10)

            ' This key builds the same prelude as the previous case: read the four limits, take
            ' both ranges and find both centres. Only the last four lines differ.
            Case "XY_Reduce"

                txtfrmhelp = ""
                txtfrmhelp = txtfrmhelp & "'Zoom Out                                  " & Chr(13) & Chr(10)
                txtfrmhelp = txtfrmhelp & "                                           " & Chr(13) & Chr(10)
                txtfrmhelp = txtfrmhelp & "max(0) = DXYGraph1.XAxis.Maximum           " & Chr(13) & Chr(10)
                txtfrmhelp = txtfrmhelp & "min(0) = DXYGraph1.XAxis.Minimum           " & Chr(13) & Chr(10)
                txtfrmhelp = txtfrmhelp & "max(1) = DXYGraph1.YAxis.Maximum           " & Chr(13) & Chr(10)
                txtfrmhelp = txtfrmhelp & "min(1) = DXYGraph1.YAxis.Minimum           " & Chr(13) & Chr(10)
                txtfrmhelp = txtfrmhelp & "                                           " & Chr(13) & Chr(10)
                txtfrmhelp = txtfrmhelp & "Dim rangeX, rangeY As Double               " & Chr(13) & Chr(10)
                txtfrmhelp = txtfrmhelp & "rangeX = max(0) - min(0)                   " & Chr(13) & Chr(10)
                txtfrmhelp = txtfrmhelp & "rangeY = max(1) - min(1)                   " & Chr(13) & Chr(10)
                txtfrmhelp = txtfrmhelp & "posx_c = min(0) + (rangeX / 2)             " & Chr(13) & Chr(10)
                txtfrmhelp = txtfrmhelp & "posy_c = min(1) + (rangeY / 2)             " & Chr(13) & Chr(10)
                txtfrmhelp = txtfrmhelp & "                                           " & Chr(13) & Chr(10)
                ' Here the limits sit a quarter range from the centre, so the span halves. X from
                ' 0 to 100 gives centre 50 and new limits 75 and 25, a span of 50.
                txtfrmhelp = txtfrmhelp & "DXYGraph1.XAxis.Maximum = posx_c + (rangeX / 4)" & Chr(13) & Chr(10)
                txtfrmhelp = txtfrmhelp & "DXYGraph1.XAxis.Minimum = posx_c - (rangeX / 4)" & Chr(13) & Chr(10)
                txtfrmhelp = txtfrmhelp & "DXYGraph1.YAxis.Maximum = posy_c + (rangeY / 4)" & Chr(13) & Chr(10)
                txtfrmhelp = txtfrmhelp & "DXYGraph1.YAxis.Minimum = posy_c - (rangeY / 4)" & Chr(13) & Chr(10)

            ' This snippet keeps the current range but recentres the graph on the command
            ' positions read from Command_Position_1 and Command_Position_2.
            Case "XY_Move_Def"
                txtfrmhelp = ""
                txtfrmhelp = txtfrmhelp & "'XY_Move_Def                                  " & Chr(13) & Chr(10)
                txtfrmhelp = txtfrmhelp & "                                           " & Chr(13) & Chr(10)
                txtfrmhelp = txtfrmhelp & "max(0) = DXYGraph1.XAxis.Maximum           " & Chr(13) & Chr(10)
                txtfrmhelp = txtfrmhelp & "min(0) = DXYGraph1.XAxis.Minimum           " & Chr(13) & Chr(10)
                txtfrmhelp = txtfrmhelp & "max(1) = DXYGraph1.YAxis.Maximum           " & Chr(13) & Chr(10)
                txtfrmhelp = txtfrmhelp & "min(1) = DXYGraph1.YAxis.Minimum           " & Chr(13) & Chr(10)
                txtfrmhelp = txtfrmhelp & "                                           " & Chr(13) & Chr(10)
                txtfrmhelp = txtfrmhelp & "Dim rangeX, rangeY As Double               " & Chr(13) & Chr(10)
                txtfrmhelp = txtfrmhelp & "rangeX = max(0) - min(0)                   " & Chr(13) & Chr(10)
                txtfrmhelp = txtfrmhelp & "rangeY = max(1) - min(1)                   " & Chr(13) & Chr(10)
                txtfrmhelp = txtfrmhelp & "posx_c = min(0) + (rangeX / 2)             " & Chr(13) & Chr(10)
                txtfrmhelp = txtfrmhelp & "posy_c = min(1) + (rangeY / 2)             " & Chr(13) & Chr(10)
                txtfrmhelp = txtfrmhelp & "                                           " & Chr(13) & Chr(10)
                ' The command text is parsed with CDbl, divided by 1000 and rounded by CInt, which
                ' rounds halves to even, so 2500 gives 2. With a command of 25000 and rangeX of
                ' 100, the centre is 25 and the new X limits are 75 and -25.
                txtfrmhelp = txtfrmhelp & "DXYGraph1.XAxis.Maximum = CInt(CDbl(Command_Position_1.Text) / 1000) + (rangeX / 2)" & Chr(13) & Chr(10)
                txtfrmhelp = txtfrmhelp & "DXYGraph1.XAxis.Minimum = CInt(CDbl(Command_Position_1.Text) / 1000) - (rangeX / 2)" & Chr(13) & Chr(10)
                txtfrmhelp = txtfrmhelp & "DXYGraph1.YAxis.Maximum = CInt(CDbl(Command_Position_2.Text) / 1000) + (rangeY / 2)" & Chr(13) & Chr(10)
                txtfrmhelp = txtfrmhelp & "DXYGraph1.YAxis.Minimum = CInt(CDbl(Command_Position_2.Text) / 1000) - (rangeY / 2)" & Chr(13) & Chr(10)
            ' The four pan snippets start with the same prelude as the zoom snippets, then move
            ' one axis by a quarter of its range and leave the other axis alone.
            Case "Y_Move_UP"
                txtfrmhelp = ""
                txtfrmhelp = txtfrmhelp & "'Y_Move_UP                                  " & Chr(13) & Chr(10)
                txtfrmhelp = txtfrmhelp & "                                           " & Chr(13) & Chr(10)
                txtfrmhelp = txtfrmhelp & "max(0) = DXYGraph1.XAxis.Maximum           " & Chr(13) & Chr(10)
                txtfrmhelp = txtfrmhelp & "min(0) = DXYGraph1.XAxis.Minimum           " & Chr(13) & Chr(10)
                txtfrmhelp = txtfrmhelp & "max(1) = DXYGraph1.YAxis.Maximum           " & Chr(13) & Chr(10)
                txtfrmhelp = txtfrmhelp & "min(1) = DXYGraph1.YAxis.Minimum           " & Chr(13) & Chr(10)
                txtfrmhelp = txtfrmhelp & "                                           " & Chr(13) & Chr(10)
                txtfrmhelp = txtfrmhelp & "Dim rangeX, rangeY As Double               " & Chr(13) & Chr(10)
                txtfrmhelp = txtfrmhelp & "rangeX = max(0) - min(0)                   " & Chr(13) & Chr(10)
                txtfrmhelp = txtfrmhelp & "rangeY = max(1) - min(1)                   " & Chr(13) & Chr(10)
                txtfrmhelp = txtfrmhelp & "posx_c = min(0) + (rangeX / 2)             " & Chr(13) & Chr(10)
                txtfrmhelp = txtfrmhelp & "posy_c = min(1) + (rangeY / 2)             " & Chr(13) & Chr(10)
                txtfrmhelp = txtfrmhelp & "                                           " & Chr(13) & Chr(10)
                ' Both Y limits are raised by the same quarter range, so the span is kept. Y from
                ' 0 to 100 becomes 25 to 125.
                txtfrmhelp = txtfrmhelp & "DXYGraph1.YAxis.Maximum = max(1) + (rangeY / 4)" & Chr(13) & Chr(10)
                txtfrmhelp = txtfrmhelp & "DXYGraph1.YAxis.Minimum = min(1) + (rangeY / 4)" & Chr(13) & Chr(10)

            ' This key mirrors the Y_Move_UP case with the quarter range subtracted instead of
            ' added.
            Case "Y_Move_DOWN"
                txtfrmhelp = ""
                txtfrmhelp = txtfrmhelp & "'Y_Move_DOWN                                  " & Chr(13) & Chr(10)
                txtfrmhelp = txtfrmhelp & "                                           " & Chr(13) & Chr(10)
                txtfrmhelp = txtfrmhelp & "max(0) = DXYGraph1.XAxis.Maximum           " & Chr(13) & Chr(10)
                txtfrmhelp = txtfrmhelp & "min(0) = DXYGraph1.XAxis.Minimum           " & Chr(13) & Chr(10)
                txtfrmhelp = txtfrmhelp & "max(1) = DXYGraph1.YAxis.Maximum           " & Chr(13) & Chr(10)
                txtfrmhelp = txtfrmhelp & "min(1) = DXYGraph1.YAxis.Minimum           " & Chr(13) & Chr(10)
                txtfrmhelp = txtfrmhelp & "                                           " & Chr(13) & Chr(10)
                txtfrmhelp = txtfrmhelp & "Dim rangeX, rangeY As Double               " & Chr(13) & Chr(10)
                txtfrmhelp = txtfrmhelp & "rangeX = max(0) - min(0)                   " & Chr(13) & Chr(10)
                txtfrmhelp = txtfrmhelp & "rangeY = max(1) - min(1)                   " & Chr(13) & Chr(10)
                txtfrmhelp = txtfrmhelp & "posx_c = min(0) + (rangeX / 2)             " & Chr(13) & Chr(10)
                txtfrmhelp = txtfrmhelp & "posy_c = min(1) + (rangeY / 2)             " & Chr(13) & Chr(10)
                txtfrmhelp = txtfrmhelp & "                                           " & Chr(13) & Chr(10)
                ' Y from 0 to 100 becomes -25 to 75 in this snippet; the span of 100 is unchanged.
                txtfrmhelp = txtfrmhelp & "DXYGraph1.YAxis.Maximum = max(1) - (rangeY / 4)" & Chr(13) & Chr(10)
                txtfrmhelp = txtfrmhelp & "DXYGraph1.YAxis.Minimum = min(1) - (rangeY / 4)" & Chr(13) & Chr(10)

            ' The X pan snippets repeat the Y pair on the X-axis limits, using max(0), min(0) and
            ' rangeX.
            Case "X_Move_UP"
                txtfrmhelp = ""
                txtfrmhelp = txtfrmhelp & "'X_Move_UP                                  " & Chr(13) & Chr(10)
                txtfrmhelp = txtfrmhelp & "                                           " & Chr(13) & Chr(10)
                txtfrmhelp = txtfrmhelp & "max(0) = DXYGraph1.XAxis.Maximum           " & Chr(13) & Chr(10)
                txtfrmhelp = txtfrmhelp & "min(0) = DXYGraph1.XAxis.Minimum           " & Chr(13) & Chr(10)
                txtfrmhelp = txtfrmhelp & "max(1) = DXYGraph1.YAxis.Maximum           " & Chr(13) & Chr(10)
                txtfrmhelp = txtfrmhelp & "min(1) = DXYGraph1.YAxis.Minimum           " & Chr(13) & Chr(10)
                txtfrmhelp = txtfrmhelp & "                                           " & Chr(13) & Chr(10)
                txtfrmhelp = txtfrmhelp & "Dim rangeX, rangeY As Double               " & Chr(13) & Chr(10)
                txtfrmhelp = txtfrmhelp & "rangeX = max(0) - min(0)                   " & Chr(13) & Chr(10)
                txtfrmhelp = txtfrmhelp & "rangeY = max(1) - min(1)                   " & Chr(13) & Chr(10)
                txtfrmhelp = txtfrmhelp & "posx_c = min(0) + (rangeX / 2)             " & Chr(13) & Chr(10)
                txtfrmhelp = txtfrmhelp & "posy_c = min(1) + (rangeY / 2)             " & Chr(13) & Chr(10)
                txtfrmhelp = txtfrmhelp & "                                           " & Chr(13) & Chr(10)
                ' X from 0 to 100 becomes 25 to 125 here; the Y axis lines are absent, so its
                ' limits stay as they were.
                txtfrmhelp = txtfrmhelp & "DXYGraph1.XAxis.Maximum = max(0) + (rangeX / 4)" & Chr(13) & Chr(10)
                txtfrmhelp = txtfrmhelp & "DXYGraph1.XAxis.Minimum = min(0) + (rangeX / 4)" & Chr(13) & Chr(10)

            ' This key is the downward counterpart of X_Move_UP on the X axis.
            Case "X_Move_DOWN"
                txtfrmhelp = ""
                txtfrmhelp = txtfrmhelp & "'X_Move_DOWN                                 " & Chr(13) & Chr(10)
                txtfrmhelp = txtfrmhelp & "                                           " & Chr(13) & Chr(10)
                txtfrmhelp = txtfrmhelp & "max(0) = DXYGraph1.XAxis.Maximum           " & Chr(13) & Chr(10)
                txtfrmhelp = txtfrmhelp & "min(0) = DXYGraph1.XAxis.Minimum           " & Chr(13) & Chr(10)
                txtfrmhelp = txtfrmhelp & "max(1) = DXYGraph1.YAxis.Maximum           " & Chr(13) & Chr(10)
                txtfrmhelp = txtfrmhelp & "min(1) = DXYGraph1.YAxis.Minimum           " & Chr(13) & Chr(10)
                txtfrmhelp = txtfrmhelp & "                                           " & Chr(13) & Chr(10)
                txtfrmhelp = txtfrmhelp & "Dim rangeX, rangeY As Double               " & Chr(13) & Chr(10)
                txtfrmhelp = txtfrmhelp & "rangeX = max(0) - min(0)                   " & Chr(13) & Chr(10)
                txtfrmhelp = txtfrmhelp & "rangeY = max(1) - min(1)                   " & Chr(13) & Chr(10)
                txtfrmhelp = txtfrmhelp & "posx_c = min(0) + (rangeX / 2)             " & Chr(13) & Chr(10)
                txtfrmhelp = txtfrmhelp & "posy_c = min(1) + (rangeY / 2)             " & Chr(13) & Chr(10)
                txtfrmhelp = txtfrmhelp & "                                           " & Chr(13) & Chr(10)
                ' X from 0 to 100 becomes -25 to 75 in this snippet.
                txtfrmhelp = txtfrmhelp & "DXYGraph1.XAxis.Maximum = max(0) - (rangeX / 4)" & Chr(13) & Chr(10)
                txtfrmhelp = txtfrmhelp & "DXYGraph1.XAxis.Minimum = min(0) - (rangeX / 4)" & Chr(13) & Chr(10)

            ' Next-card help is one line: the card counter increased by one.
            Case "Next_Card"
                txtfrmhelp = "intChoiceCardNo = intChoiceCardNo + 1"
            ' The two jog-type snippets set JogType to 1 for incremental jogging and 2 for
            ' continuous jogging. The single-axis jog snippets further down branch on exactly
            ' these two values.
            Case "B_IJog"
                txtfrmhelp = ""
                txtfrmhelp = txtfrmhelp & "JogType = 1 'Increamental TYpe             " & Chr(13) & Chr(10)
                txtfrmhelp = txtfrmhelp & "                                           " & Chr(13) & Chr(10)

            Case "B_CJog"
                txtfrmhelp = ""
                txtfrmhelp = txtfrmhelp & "JogType = 2 'Continuous Type             " & Chr(13) & Chr(10)
                txtfrmhelp = txtfrmhelp & "                                           " & Chr(13) & Chr(10)

            ' Mode 0 enables the home, interpolation, velocity profile, direction, interpolation
            ' parameter, distance and position/distance frames, and disables the three jog frames.
            Case "O_Mode0"
                txtfrmhelp = ""
                txtfrmhelp = txtfrmhelp & "OpMode = 0                                   " & Chr(13) & Chr(10)
                txtfrmhelp = txtfrmhelp & "                                             " & Chr(13) & Chr(10)
                txtfrmhelp = txtfrmhelp & "Frm_Home.Enabled = True                      " & Chr(13) & Chr(10)
                txtfrmhelp = txtfrmhelp & "Frm_Interpolation_Command.Enabled = True     " & Chr(13) & Chr(10)
                txtfrmhelp = txtfrmhelp & "Frm_Jog_Command.Enabled = False              " & Chr(13) & Chr(10)
                txtfrmhelp = txtfrmhelp & "Frm_Jog_Type.Enabled = False                 " & Chr(13) & Chr(10)
                txtfrmhelp = txtfrmhelp & "Frm_Vel_Profile.Enabled = True               " & Chr(13) & Chr(10)
                txtfrmhelp = txtfrmhelp & "Frm_DIR.Enabled = True                       " & Chr(13) & Chr(10)
                txtfrmhelp = txtfrmhelp & "Frm_Jog_Setting.Enabled = False              " & Chr(13) & Chr(10)
                txtfrmhelp = txtfrmhelp & "Frm_Interpolation_Parameters.Enabled = True  " & Chr(13) & Chr(10)
                txtfrmhelp = txtfrmhelp & "Frm_Distance.Enabled = True                  " & Chr(13) & Chr(10)
                txtfrmhelp = txtfrmhelp & "Frm_Pos_Dist.Enabled = True                  " & Chr(13) & Chr(10)
            ' Mode 1 matches mode 0 except that Frm_DIR and Frm_Pos_Dist are disabled.
            Case "O_Mode1"
                txtfrmhelp = ""
                txtfrmhelp = txtfrmhelp & "OpMode = 1                                   " & Chr(13) & Chr(10)
                txtfrmhelp = txtfrmhelp & "                                             " & Chr(13) & Chr(10)
                txtfrmhelp = txtfrmhelp & "Frm_Home.Enabled = True                      " & Chr(13) & Chr(10)
                txtfrmhelp = txtfrmhelp & "Frm_Interpolation_Command.Enabled = True     " & Chr(13) & Chr(10)
                txtfrmhelp = txtfrmhelp & "Frm_Jog_Command.Enabled = False              " & Chr(13) & Chr(10)
                txtfrmhelp = txtfrmhelp & "Frm_Jog_Type.Enabled = False                 " & Chr(13) & Chr(10)
                txtfrmhelp = txtfrmhelp & "Frm_Vel_Profile.Enabled = True               " & Chr(13) & Chr(10)
                txtfrmhelp = txtfrmhelp & "Frm_DIR.Enabled = False                      " & Chr(13) & Chr(10)
                txtfrmhelp = txtfrmhelp & "Frm_Jog_Setting.Enabled = False              " & Chr(13) & Chr(10)
                txtfrmhelp = txtfrmhelp & "Frm_Interpolation_Parameters.Enabled = True  " & Chr(13) & Chr(10)
                txtfrmhelp = txtfrmhelp & "Frm_Distance.Enabled = True                  " & Chr(13) & Chr(10)
                txtfrmhelp = txtfrmhelp & "Frm_Pos_Dist.Enabled = False                 " & Chr(13) & Chr(10)


            ' Mode 2 reverses mode 0: the three jog frames are enabled and all the other frames
            ' are disabled.
            Case "O_Mode2"
                txtfrmhelp = ""
                txtfrmhelp = txtfrmhelp & "OpMode = 2                                   " & Chr(13) & Chr(10)
                txtfrmhelp = txtfrmhelp & "                                             " & Chr(13) & Chr(10)
                txtfrmhelp = txtfrmhelp & "Frm_Home.Enabled = False                     " & Chr(13) & Chr(10)
                txtfrmhelp = txtfrmhelp & "Frm_Interpolation_Command.Enabled = False    " & Chr(13) & Chr(10)
                txtfrmhelp = txtfrmhelp & "Frm_Jog_Command.Enabled = True               " & Chr(13) & Chr(10)
                txtfrmhelp = txtfrmhelp & "Frm_Jog_Type.Enabled = True                  " & Chr(13) & Chr(10)
                txtfrmhelp = txtfrmhelp & "Frm_Vel_Profile.Enabled = False              " & Chr(13) & Chr(10)
                txtfrmhelp = txtfrmhelp & "Frm_DIR.Enabled = False                      " & Chr(13) & Chr(10)
                txtfrmhelp = txtfrmhelp & "Frm_Jog_Setting.Enabled = True               " & Chr(13) & Chr(10)
                txtfrmhelp = txtfrmhelp & "Frm_Interpolation_Parameters.Enabled = False " & Chr(13) & Chr(10)
                txtfrmhelp = txtfrmhelp & "Frm_Distance.Enabled = False                 " & Chr(13) & Chr(10)
                txtfrmhelp = txtfrmhelp & "Frm_Pos_Dist.Enabled = False                 " & Chr(13) & Chr(10)
            ' StepSize, parsed from T_Step, is the increment used by the incremental single-axis
            ' jogs and by all four diagonal jogs below.
            Case "T_Step"
                txtfrmhelp = ""
                txtfrmhelp = txtfrmhelp & "StepSize = CDbl(T_Step.Text)                 " & Chr(13) & Chr(10)
            ' The four readout snippets read a value for the first or second chosen axis and show
            ' it with Str. Str puts a leading space before non-negative numbers. The command
            ' snippets call B_8102_get_command, while the position snippets call
            ' B_8102_get_position.
            Case "T_CmdX"
                txtfrmhelp = ""
                txtfrmhelp = txtfrmhelp & "B_8102_get_command(intChoiceAxisNo1, CurPosX)    " & Chr(13) & Chr(10)
                txtfrmhelp = txtfrmhelp & "T_CmdX.Text = Str(CurPosX)                       " & Chr(13) & Chr(10)
            Case "T_CmdY"
                txtfrmhelp = ""
                txtfrmhelp = txtfrmhelp & "B_8102_get_command(intChoiceAxisNo2, CurPosY)    " & Chr(13) & Chr(10)
                txtfrmhelp = txtfrmhelp & "T_CmdY.Text = Str(CurPosY)                        " & Chr(13) & Chr(10)
            Case "T_CurX"
                txtfrmhelp = ""
                txtfrmhelp = txtfrmhelp & "B_8102_get_position(intChoiceAxisNo1, CurPosX)    " & Chr(13) & Chr(10)
                txtfrmhelp = txtfrmhelp & "T_CurX.Text = Str(CurPosX)                        " & Chr(13) & Chr(10)
            Case "T_CurY"
                txtfrmhelp = ""
                txtfrmhelp = txtfrmhelp & "B_8102_get_position(intChoiceAxisNo2, CurPosY)    " & Chr(13) & Chr(10)
                txtfrmhelp = txtfrmhelp & "T_CurY.Text = Str(CurPosY)                        " & Chr(13) & Chr(10)
            ' The two clear snippets write 0 to both chosen axes. C_Clear_Command uses
            ' B_8102_set_command, and C_Clear uses B_8102_set_position.
            Case "C_Clear_Command"
                txtfrmhelp = ""
                txtfrmhelp = txtfrmhelp & "B_8102_set_command(intChoiceAxisNo1, 0)           " & Chr(13) & Chr(10)
                txtfrmhelp = txtfrmhelp & "B_8102_set_command(intChoiceAxisNo2, 0)           " & Chr(13) & Chr(10)
            Case "C_Clear"
                txtfrmhelp = ""
                txtfrmhelp = txtfrmhelp & "B_8102_set_position(intChoiceAxisNo1, 0)          " & Chr(13) & Chr(10)
                txtfrmhelp = txtfrmhelp & "B_8102_set_position(intChoiceAxisNo2, 0)          " & Chr(13) & Chr(10)
            ' Single-axis jog snippets set a Jog code: 7 for X backward, 5 for X forward, 8 for Y
            ' backward and 6 for Y forward. With JogType 1, a stepped move of StepSize starts only
            ' when B_8102_motion_done returns 0 for that axis. Backward keys negate the step.
            Case "C_XB"
                txtfrmhelp = ""
                txtfrmhelp = txtfrmhelp & "Jog = 7                                                                                           " & Chr(13) & Chr(10)
                txtfrmhelp = txtfrmhelp & "                                                                                                  " & Chr(13) & Chr(10)
                txtfrmhelp = txtfrmhelp & "If JogType = 1 And B_8102_motion_done(intChoiceAxisNo1) = 0 Then                                  " & Chr(13) & Chr(10)
                txtfrmhelp = txtfrmhelp & "    B_8102_start_tr_move(intChoiceAxisNo1, -StepSize, JogSVel, JogMVel, JogTacc, JogTacc)         " & Chr(13) & Chr(10)
                txtfrmhelp = txtfrmhelp & "ElseIf JogType = 2 Then                                                                           " & Chr(13) & Chr(10)
                ' In continuous mode, the CJog flag lets B_8102_sv_move start only on the first
                ' pass; later passes only advance i. Backward keys pass negated start and maximum
                ' speeds.
                txtfrmhelp = txtfrmhelp & "    If (CJog = False) Then B_8102_sv_move(intChoiceAxisNo1, -JogSVel, -JogMVel, JogTacc, JogTacc) " & Chr(13) & Chr(10)
                txtfrmhelp = txtfrmhelp & "    CJog = True                                                                                   " & Chr(13) & Chr(10)
                ' The counter i grows while JogMVel times i squared stays below MaxSpeedLimit.
                ' With JogMVel 1000, a limit of 10000 and i starting at 1, the products are 1000,
                ' 4000 and 9000, so i stops at 4, because 16000 is not below the limit.
                txtfrmhelp = txtfrmhelp & "    If JogMVel * i ^ 2 < MaxSpeedLimit Then                                                       " & Chr(13) & Chr(10)
                txtfrmhelp = txtfrmhelp & "        i = i + 1                                                                                 " & Chr(13) & Chr(10)
                txtfrmhelp = txtfrmhelp & "    End If                                                                                        " & Chr(13) & Chr(10)
                txtfrmhelp = txtfrmhelp & "End If                                                                                            " & Chr(13) & Chr(10)
            ' The X-forward snippet matches the X-backward one with a positive StepSize and
            ' positive speeds.
            Case "C_XF"
                txtfrmhelp = ""
                txtfrmhelp = txtfrmhelp & "Jog = 5                                                                                           " & Chr(13) & Chr(10)
                txtfrmhelp = txtfrmhelp & "                                                                                                  " & Chr(13) & Chr(10)
                txtfrmhelp = txtfrmhelp & "If JogType = 1 And B_8102_motion_done(intChoiceAxisNo1) = 0 Then                                  " & Chr(13) & Chr(10)
                txtfrmhelp = txtfrmhelp & "    B_8102_start_tr_move(intChoiceAxisNo1, StepSize, JogSVel, JogMVel, JogTacc, JogTacc)          " & Chr(13) & Chr(10)
                txtfrmhelp = txtfrmhelp & "ElseIf JogType = 2 Then                                                                           " & Chr(13) & Chr(10)
                txtfrmhelp = txtfrmhelp & "    If (CJog = False) Then B_8102_sv_move(intChoiceAxisNo1, JogSVel, JogMVel, JogTacc, JogTacc)   " & Chr(13) & Chr(10)
                txtfrmhelp = txtfrmhelp & "    CJog = True                                                                                   " & Chr(13) & Chr(10)
                txtfrmhelp = txtfrmhelp & "    If JogMVel * i ^ 2 < MaxSpeedLimit Then                                                       " & Chr(13) & Chr(10)
                txtfrmhelp = txtfrmhelp & "        i = i + 1                                                                                 " & Chr(13) & Chr(10)
                txtfrmhelp = txtfrmhelp & "    End If                                                                                        " & Chr(13) & Chr(10)
                txtfrmhelp = txtfrmhelp & "End If                                                                                            " & Chr(13) & Chr(10)
            ' The Y-backward snippet uses the second chosen axis, intChoiceAxisNo2, with a negated
            ' step and negated speeds.
            Case "C_YB"
                txtfrmhelp = ""
                txtfrmhelp = txtfrmhelp & "Jog = 8                                                                                           " & Chr(13) & Chr(10)
                txtfrmhelp = txtfrmhelp & "                                                                                                  " & Chr(13) & Chr(10)
                txtfrmhelp = txtfrmhelp & "If JogType = 1 And B_8102_motion_done(intChoiceAxisNo2) = 0 Then                                  " & Chr(13) & Chr(10)
                txtfrmhelp = txtfrmhelp & "    B_8102_start_tr_move(intChoiceAxisNo2, -StepSize, JogSVel, JogMVel, JogTacc, JogTacc)         " & Chr(13) & Chr(10)
                txtfrmhelp = txtfrmhelp & "ElseIf JogType = 2 Then                                                                           " & Chr(13) & Chr(10)
                txtfrmhelp = txtfrmhelp & "    If (CJog = False) Then B_8102_sv_move(intChoiceAxisNo2, -JogSVel, -JogMVel, JogTacc, JogTacc) " & Chr(13) & Chr(10)
                txtfrmhelp = txtfrmhelp & "    CJog = True                                                                                   " & Chr(13) & Chr(10)
                txtfrmhelp = txtfrmhelp & "    If JogMVel * i ^ 2 < MaxSpeedLimit Then                                                       " & Chr(13) & Chr(10)
                txtfrmhelp = txtfrmhelp & "        i = i + 1                                                                                 " & Chr(13) & Chr(10)
                txtfrmhelp = txtfrmhelp & "    End If                                                                                        " & Chr(13) & Chr(10)
                txtfrmhelp = txtfrmhelp & "End If                                                                                            " & Chr(13) & Chr(10)
            ' The Y-forward snippet is the positive counterpart on the second axis.
            Case "C_YF"
                txtfrmhelp = ""
                txtfrmhelp = txtfrmhelp & "Jog = 6                                                                                           " & Chr(13) & Chr(10)
                txtfrmhelp = txtfrmhelp & "                                                                                                  " & Chr(13) & Chr(10)
                txtfrmhelp = txtfrmhelp & "If JogType = 1 And B_8102_motion_done(intChoiceAxisNo2) = 0 Then                                  " & Chr(13) & Chr(10)
                txtfrmhelp = txtfrmhelp & "    B_8102_start_tr_move(intChoiceAxisNo2, StepSize, JogSVel, JogMVel, JogTacc, JogTacc)          " & Chr(13) & Chr(10)
                txtfrmhelp = txtfrmhelp & "ElseIf JogType = 2 Then                                                                           " & Chr(13) & Chr(10)
                txtfrmhelp = txtfrmhelp & "    If (CJog = False) Then B_8102_sv_move(intChoiceAxisNo2, JogSVel, JogMVel, JogTacc, JogTacc)   " & Chr(13) & Chr(10)
                txtfrmhelp = txtfrmhelp & "    CJog = True                                                                                   " & Chr(13) & Chr(10)
                txtfrmhelp = txtfrmhelp & "    If JogMVel * i ^ 2 < MaxSpeedLimit Then                                                       " & Chr(13) & Chr(10)
                txtfrmhelp = txtfrmhelp & "        i = i + 1                                                                                 " & Chr(13) & Chr(10)
                txtfrmhelp = txtfrmhelp & "    End If                                                                                        " & Chr(13) & Chr(10)
                txtfrmhelp = txtfrmhelp & "End If                                                                                            " & Chr(13) & Chr(10)
            ' Diagonal jog snippets use Jog codes 1 to 4 and start a two-axis move only when
            ' B_8102_motion_done returns 0 for both axes. The move goes to the absolute target
            ' LastX ± StepSize, LastY ± StepSize on the first chosen card.
            Case "C_XFYF"
                txtfrmhelp = ""
                txtfrmhelp = txtfrmhelp & "Jog = 1                                                                                           " & Chr(13) & Chr(10)
                txtfrmhelp = txtfrmhelp & "                                                                                                  " & Chr(13) & Chr(10)
                txtfrmhelp = txtfrmhelp & "If B_8102_motion_done(intChoiceAxisNo1) = 0 And B_8102_motion_done(intChoiceAxisNo2) = 0 Then                                  " & Chr(13) & Chr(10)
                txtfrmhelp = txtfrmhelp & "                                                                  " & Chr(13) & Chr(10)
                ' With LastX and LastY at 0 and StepSize 5, this move targets 5, 5.
                txtfrmhelp = txtfrmhelp & "B_8102_start_tr_move_xy(intChoiceCardNo1, LastX + StepSize, LastY + StepSize, JogSVel, JogMVel, JogTacc, JogTacc)                                                                          " & Chr(13) & Chr(10)
                txtfrmhelp = txtfrmhelp & "                                        " & Chr(13) & Chr(10)
                ' LastX and LastY are advanced only after the move starts, so repeated presses add
                ' up. Three presses of this key with step 5 from 0 target 5, 10 and then 15 on
                ' both axes.
                txtfrmhelp = txtfrmhelp & "LastX = LastX + StepSize                                                                                   " & Chr(13) & Chr(10)
                txtfrmhelp = txtfrmhelp & "LastY = LastY + StepSize                                                       " & Chr(13) & Chr(10)
                txtfrmhelp = txtfrmhelp & "                                                                                 " & Chr(13) & Chr(10)
                txtfrmhelp = txtfrmhelp & "End If                                                                                        " & Chr(13) & Chr(10)
            ' The C_XBYF snippet subtracts the step on X and adds it on Y; from 0, 0 with step 5
            ' the target is -5, 5.
            Case "C_XBYF"
                txtfrmhelp = ""
                txtfrmhelp = txtfrmhelp & "Jog = 2                                                                                           " & Chr(13) & Chr(10)
                txtfrmhelp = txtfrmhelp & "                                                                                                  " & Chr(13) & Chr(10)
                txtfrmhelp = txtfrmhelp & "If B_8102_motion_done(intChoiceAxisNo1) = 0 And B_8102_motion_done(intChoiceAxisNo2) = 0 Then                                  " & Chr(13) & Chr(10)
                txtfrmhelp = txtfrmhelp & "                                                                  " & Chr(13) & Chr(10)
                txtfrmhelp = txtfrmhelp & "B_8102_start_tr_move_xy(intChoiceCardNo1, LastX - StepSize, LastY + StepSize, JogSVel, JogMVel, JogTacc, JogTacc)                                                                          " & Chr(13) & Chr(10)
                txtfrmhelp = txtfrmhelp & "                                        " & Chr(13) & Chr(10)
                txtfrmhelp = txtfrmhelp & "LastX = LastX - StepSize                                                                                   " & Chr(13) & Chr(10)
                txtfrmhelp = txtfrmhelp & "LastY = LastY + StepSize                                                       " & Chr(13) & Chr(10)
                txtfrmhelp = txtfrmhelp & "                                                                                 " & Chr(13) & Chr(10)
                ' This text ends on End If with no line break after it, unlike the forward-forward
                ' diagonal snippet, which ends with one.
                txtfrmhelp = txtfrmhelp & "End If             "
            ' The C_XBYB snippet subtracts the step on both axes; from 0, 0 with step 5 the target
            ' is -5, -5.
            Case "C_XBYB"
                txtfrmhelp = ""
                txtfrmhelp = txtfrmhelp & "Jog = 3                                                                                           " & Chr(13) & Chr(10)
                txtfrmhelp = txtfrmhelp & "                                                                                                  " & Chr(13) & Chr(10)
                txtfrmhelp = txtfrmhelp & "If B_8102_motion_done(intChoiceAxisNo1) = 0 And B_8102_motion_done(intChoiceAxisNo2) = 0 Then                                  " & Chr(13) & Chr(10)
                txtfrmhelp = txtfrmhelp & "                                                                  " & Chr(13) & Chr(10)
                txtfrmhelp = txtfrmhelp & "B_8102_start_tr_move_xy(intChoiceCardNo1, LastX - StepSize, LastY - StepSize, JogSVel, JogMVel, JogTacc, JogTacc)                                                                          " & Chr(13) & Chr(10)
                txtfrmhelp = txtfrmhelp & "                                        " & Chr(13) & Chr(10)
                txtfrmhelp = txtfrmhelp & "LastX = LastX - StepSize                                                                                   " & Chr(13) & Chr(10)
                txtfrmhelp = txtfrmhelp & "LastY = LastY - StepSize                                                       " & Chr(13) & Chr(10)
                txtfrmhelp = txtfrmhelp & "                                                                                 " & Chr(13) & Chr(10)
                txtfrmhelp = txtfrmhelp & "End If             "
            ' The C_XFYB snippet adds the step on X and subtracts it on Y; from 0, 0 with step 5
            ' the target is 5, -5.
            Case "C_XFYB"
                txtfrmhelp = ""
                txtfrmhelp = txtfrmhelp & "Jog = 4                                                                                           " & Chr(13) & Chr(10)
                txtfrmhelp = txtfrmhelp & "                                                                                                  " & Chr(13) & Chr(10)
                txtfrmhelp = txtfrmhelp & "If B_8102_motion_done(intChoiceAxisNo1) = 0 And B_8102_motion_done(intChoiceAxisNo2) = 0 Then                                  " & Chr(13) & Chr(10)
                txtfrmhelp = txtfrmhelp & "                                                                  " & Chr(13) & Chr(10)
                txtfrmhelp = txtfrmhelp & "B_8102_start_tr_move_xy(intChoiceCardNo1, LastX + StepSize, LastY - StepSize, JogSVel, JogMVel, JogTacc, JogTacc)                                                                          " & Chr(13) & Chr(10)
                txtfrmhelp = txtfrmhelp & "                                        " & Chr(13) & Chr(10)
                txtfrmhelp = txtfrmhelp & "LastX = LastX + StepSize                                                                                   " & Chr(13) & Chr(10)
                txtfrmhelp = txtfrmhelp & "LastY = LastY - StepSize                                                       " & Chr(13) & Chr(10)
                txtfrmhelp = txtfrmhelp & "                                                                                 " & Chr(13) & Chr(10)
                txtfrmhelp = txtfrmhelp & "End If             "
        End Select
        
        ' This write runs after every branch and after an unmatched key. It only sets the text of
        ' frmhelpa.TextBox1 and does not open or show that form.
        frmhelpa.TextBox1.Text = txtfrmhelp

    End Sub
End Class
