Imports System.Math
Imports NewMotionCreator.cls58Lib

Partial Friend Class TwoDMotion58
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' This maps the name of the control under the pointer to a snippet of the code that control
    ''' drives and shows it in the help box. The strings are only displayed and nothing in them runs
    ''' here, so editing them changes only the help text. The trailing spaces pad the lines so the
    ''' shown code lines up.
    ''' </summary>
    Private Sub frmhelp_txt(ByVal sendbox As String)

        ' A name with no Case leaves txtfrmhelp as it stood before the call, so the box shows that
        ' earlier text again.
        Select Case sendbox
            ' The profile values written into the text are 0 for the T curve and 1 for the S
            ' curve.
            Case "Vel_T_Curve"
                ' Each single-line Case replaces txtfrmhelp with one whole string. Both profile
                ' snippets index the profile array by intChoiceAxisNo1, so the text names only the
                ' first selected axis.
                txtfrmhelp = "Single_axis_move_profile(intChoiceAxisNo1) = 0"
            Case "Vel_S_Curve"
                ' The S curve entry differs from the T curve entry only in the value 1. The array
                ' and the axis index are the same.
                txtfrmhelp = "Single_axis_move_profile(intChoiceAxisNo1) = 1"
            ' The direction values are 0 for clockwise and 1 for counterclockwise.
            Case "DIR_CW"
                ' The direction snippets set srtDIR with no axis or card index, so the shown text
                ' gives one direction for the whole move.
                txtfrmhelp = "srtDIR = 0"
            Case "DIR_CCW"
                txtfrmhelp = "srtDIR = 1"
            Case "T_SVel"
                ' The speed snippets fill the circular-move minimum and maximum speeds from the
                ' Start_Velocity and Maximum_Velocity boxes. Each value is converted with CDbl and
                ' indexed by intChoiceCardNo1.
                txtfrmhelp = "Two_axis_circular_move_speed_min(intChoiceCardNo1) = CDbl(Start_Velocity.Text)"
            Case "T_MVel"
                ' The maximum speed goes into its own array beside the minimum, under the same
                ' card index, so the pair gives one card's speed range.
                txtfrmhelp = "Two_axis_circular_move_speed_max(intChoiceCardNo1) = CDbl(Maximum_Velocity.Text)"
            Case "Pos_Center_X"
                ' The centre X value is stored under intChoiceCardNo1 and the centre Y value under
                ' intChoiceCardNo2. The two halves of the centre point are therefore indexed by
                ' different card variables in the shown text.
                txtfrmhelp = "Two_axis_circular_move_center_pos1(intChoiceCardNo1) = CDbl(Pos_Center_X.Text)"
            Case "Pos_Center_Y"
                txtfrmhelp = "Two_axis_circular_move_center_pos2(intChoiceCardNo2) = CDbl(Pos_Center_Y.Text)"
            Case "T_Tacc"
                ' Acceleration and deceleration times come from T_Acceleration and T_Deceleration.
                ' They are kept in separate arrays, both indexed by intChoiceCardNo1.
                txtfrmhelp = "Two_axis_circular_move_time_acc(intChoiceCardNo1) = CDbl(T_Acceleration.Text)"
            Case "T_Tdec"
                txtfrmhelp = "Two_axis_circular_move_time_dec(intChoiceCardNo1) = CDbl(T_Deceleration.Text)"
            Case "S_Sacc"
                ' The S curve values come from S_Acceleration and S_Deceleration and go into the
                ' s_vsacc and s_vsdec arrays, again under intChoiceCardNo1.
                txtfrmhelp = "Two_axis_circular_move_s_vsacc(intChoiceCardNo1) = CDbl(S_Acceleration.Text)"
            Case "S_Sdec"
                txtfrmhelp = "Two_axis_circular_move_s_vsdec(intChoiceCardNo1) = CDbl(S_Deceleration.Text)"
            Case "Distance1"
                ' The end point is split the same way as the centre point: end_pos1 comes from
                ' Distance1 under intChoiceCardNo1, and end_pos2 comes from Distance2 under
                ' intChoiceCardNo2.
                txtfrmhelp = "Two_axis_circular_move_end_pos1(intChoiceCardNo1) = CDbl(Distance1.Text)"
            Case "Distance2"
                txtfrmhelp = "Two_axis_circular_move_end_pos2(intChoiceCardNo2) = CDbl(Distance2.Text)"
            ' The new half-width is the full old range, so the span doubles around the same
            ' centre. For example, X from 0 to 100 has a range of 100 and a centre of 50, giving
            ' new limits of -50 and 150.
            Case "XY_Enlargement"
                ' Each multi-line snippet first clears txtfrmhelp because every later line appends
                ' with &. Without this reset, the new text would be added after the previous help
                ' text.
                txtfrmhelp = ""
                ' The leading apostrophe makes this first line read as a Visual Basic comment in
                ' the displayed snippet.
                txtfrmhelp = txtfrmhelp & "'Zoom In                                   " & vbCrLf
                ' Blank padded lines separate the steps of the snippet and keep the width of the
                ' code lines around them.
                txtfrmhelp = txtfrmhelp & "                                           " & vbCrLf
                ' The four current axis limits are captured first, with index 0 for X and 1 for Y.
                ' The later lines can then work from the old values even after the axes are
                ' reassigned.
                txtfrmhelp = txtfrmhelp & "max(0) = DXYGraph1.XAxis.Maximum           " & vbCrLf
                txtfrmhelp = txtfrmhelp & "min(0) = DXYGraph1.XAxis.Minimum           " & vbCrLf
                txtfrmhelp = txtfrmhelp & "max(1) = DXYGraph1.YAxis.Maximum           " & vbCrLf
                txtfrmhelp = txtfrmhelp & "min(1) = DXYGraph1.YAxis.Minimum           " & vbCrLf
                txtfrmhelp = txtfrmhelp & "                                           " & vbCrLf
                ' In Visual Basic .NET this declaration makes both rangeX and rangeY Double.
                txtfrmhelp = txtfrmhelp & "Dim rangeX, rangeY As Double               " & vbCrLf
                txtfrmhelp = txtfrmhelp & "rangeX = max(0) - min(0)                   " & vbCrLf
                txtfrmhelp = txtfrmhelp & "rangeY = max(1) - min(1)                   " & vbCrLf
                ' The centre is the minimum plus half the range. For example, X from 20 to 80
                ' gives a range of 60 and a centre of 50.
                txtfrmhelp = txtfrmhelp & "posx_c = min(0) + (rangeX / 2)             " & vbCrLf
                txtfrmhelp = txtfrmhelp & "posy_c = min(1) + (rangeY / 2)             " & vbCrLf
                txtfrmhelp = txtfrmhelp & "                                           " & vbCrLf
                ' All four new limits are built from posx_c, posy_c and the two ranges, which were
                ' fixed before any assignment. Setting Maximum first therefore does not change the
                ' value used for Minimum.
                txtfrmhelp = txtfrmhelp & "DXYGraph1.XAxis.Maximum = posx_c + (rangeX)" & vbCrLf
                txtfrmhelp = txtfrmhelp & "DXYGraph1.XAxis.Minimum = posx_c - (rangeX)" & vbCrLf
                txtfrmhelp = txtfrmhelp & "DXYGraph1.YAxis.Maximum = posy_c + (rangeY)" & vbCrLf
                txtfrmhelp = txtfrmhelp & "DXYGraph1.YAxis.Minimum = posy_c - (rangeY)" & vbCrLf
            ' The new half-width is a quarter of the old range, so the span halves around the same
            ' centre. For example, X from 0 to 100 becomes 25 to 75.
            Case "XY_Reduce"
                txtfrmhelp = ""
                ' The label line is a Visual Basic comment in the shown text, like the one in
                ' XY_Enlargement.
                txtfrmhelp = txtfrmhelp & "'Zoom Out                                  " & vbCrLf
                txtfrmhelp = txtfrmhelp & "                                           " & vbCrLf
                ' Zoom Out captures the limits, ranges and centres in the same order as
                ' XY_Enlargement, and only its last four lines differ.
                txtfrmhelp = txtfrmhelp & "max(0) = DXYGraph1.XAxis.Maximum           " & vbCrLf
                txtfrmhelp = txtfrmhelp & "min(0) = DXYGraph1.XAxis.Minimum           " & vbCrLf
                txtfrmhelp = txtfrmhelp & "max(1) = DXYGraph1.YAxis.Maximum           " & vbCrLf
                txtfrmhelp = txtfrmhelp & "min(1) = DXYGraph1.YAxis.Minimum           " & vbCrLf
                txtfrmhelp = txtfrmhelp & "                                           " & vbCrLf
                txtfrmhelp = txtfrmhelp & "Dim rangeX, rangeY As Double               " & vbCrLf
                txtfrmhelp = txtfrmhelp & "rangeX = max(0) - min(0)                   " & vbCrLf
                txtfrmhelp = txtfrmhelp & "rangeY = max(1) - min(1)                   " & vbCrLf
                txtfrmhelp = txtfrmhelp & "posx_c = min(0) + (rangeX / 2)             " & vbCrLf
                txtfrmhelp = txtfrmhelp & "posy_c = min(1) + (rangeY / 2)             " & vbCrLf
                txtfrmhelp = txtfrmhelp & "                                           " & vbCrLf
                ' Each side sits a quarter of the old range from the centre, so the new range is
                ' half the old one. For example, a range of 60 around 50 gives limits of 35 and
                ' 65.
                txtfrmhelp = txtfrmhelp & "DXYGraph1.XAxis.Maximum = posx_c + (rangeX / 4)" & vbCrLf
                txtfrmhelp = txtfrmhelp & "DXYGraph1.XAxis.Minimum = posx_c - (rangeX / 4)" & vbCrLf
                txtfrmhelp = txtfrmhelp & "DXYGraph1.YAxis.Maximum = posy_c + (rangeY / 4)" & vbCrLf
                txtfrmhelp = txtfrmhelp & "DXYGraph1.YAxis.Minimum = posy_c - (rangeY / 4)" & vbCrLf

            ' XY_Move_Def keeps the span but moves the centre to the command position, so the view
            ' jumps to where the command boxes point.
            Case "XY_Move_Def"
                txtfrmhelp = ""
                ' The label line repeats the case name as a Visual Basic comment, as the shift
                ' snippets below also do.
                txtfrmhelp = txtfrmhelp & "'XY_Move_Def                                  " & vbCrLf
                txtfrmhelp = txtfrmhelp & "                                           " & vbCrLf
                ' The same limit capture and centre lines are repeated here. The centres are
                ' computed, but the last four lines use the command position text instead of them.
                txtfrmhelp = txtfrmhelp & "max(0) = DXYGraph1.XAxis.Maximum           " & vbCrLf
                txtfrmhelp = txtfrmhelp & "min(0) = DXYGraph1.XAxis.Minimum           " & vbCrLf
                txtfrmhelp = txtfrmhelp & "max(1) = DXYGraph1.YAxis.Maximum           " & vbCrLf
                txtfrmhelp = txtfrmhelp & "min(1) = DXYGraph1.YAxis.Minimum           " & vbCrLf
                txtfrmhelp = txtfrmhelp & "                                           " & vbCrLf
                txtfrmhelp = txtfrmhelp & "Dim rangeX, rangeY As Double               " & vbCrLf
                txtfrmhelp = txtfrmhelp & "rangeX = max(0) - min(0)                   " & vbCrLf
                txtfrmhelp = txtfrmhelp & "rangeY = max(1) - min(1)                   " & vbCrLf
                txtfrmhelp = txtfrmhelp & "posx_c = min(0) + (rangeX / 2)             " & vbCrLf
                txtfrmhelp = txtfrmhelp & "posy_c = min(1) + (rangeY / 2)             " & vbCrLf
                txtfrmhelp = txtfrmhelp & "                                           " & vbCrLf
                ' This recentres the view on the command position divided by 1000 and keeps the
                ' old span. CInt rounds to the nearest integer and sends halves to even. For
                ' example, 12500 becomes 12.5, which becomes 12, and 13500 becomes 13.5, which
                ' becomes 14.
                txtfrmhelp = txtfrmhelp & "DXYGraph1.XAxis.Maximum = CInt(CDbl(Command_Position_1.Text) / 1000) + (rangeX / 2)" & vbCrLf
                ' Each limit sits half the old range from the new centre, so the range is
                ' unchanged. For example, a command of 12500 with an X range of 60 gives a centre
                ' of 12 and limits of -18 and 42.
                txtfrmhelp = txtfrmhelp & "DXYGraph1.XAxis.Minimum = CInt(CDbl(Command_Position_1.Text) / 1000) - (rangeX / 2)" & vbCrLf
                ' The Y limits use Command_Position_2, so each axis is recentred on its own
                ' command box, and both boxes are divided by the same 1000.
                txtfrmhelp = txtfrmhelp & "DXYGraph1.YAxis.Maximum = CInt(CDbl(Command_Position_2.Text) / 1000) + (rangeY / 2)" & vbCrLf
                txtfrmhelp = txtfrmhelp & "DXYGraph1.YAxis.Minimum = CInt(CDbl(Command_Position_2.Text) / 1000) - (rangeY / 2)" & vbCrLf

            ' Both Y limits move up by a quarter of the span and the span is kept. For example, Y
            ' from 0 to 100 becomes 25 to 125. The centre values are computed in the text but
            ' these two lines do not use them.
            Case "Y_Move_UP"
                txtfrmhelp = ""
                ' The shift snippets start with the same capture block as the zoom snippets, and
                ' only their final two lines differ.
                txtfrmhelp = txtfrmhelp & "'Y_Move_UP                                  " & vbCrLf
                txtfrmhelp = txtfrmhelp & "                                           " & vbCrLf
                txtfrmhelp = txtfrmhelp & "max(0) = DXYGraph1.XAxis.Maximum           " & vbCrLf
                txtfrmhelp = txtfrmhelp & "min(0) = DXYGraph1.XAxis.Minimum           " & vbCrLf
                txtfrmhelp = txtfrmhelp & "max(1) = DXYGraph1.YAxis.Maximum           " & vbCrLf
                txtfrmhelp = txtfrmhelp & "min(1) = DXYGraph1.YAxis.Minimum           " & vbCrLf
                txtfrmhelp = txtfrmhelp & "                                           " & vbCrLf
                txtfrmhelp = txtfrmhelp & "Dim rangeX, rangeY As Double               " & vbCrLf
                txtfrmhelp = txtfrmhelp & "rangeX = max(0) - min(0)                   " & vbCrLf
                txtfrmhelp = txtfrmhelp & "rangeY = max(1) - min(1)                   " & vbCrLf
                txtfrmhelp = txtfrmhelp & "posx_c = min(0) + (rangeX / 2)             " & vbCrLf
                txtfrmhelp = txtfrmhelp & "posy_c = min(1) + (rangeY / 2)             " & vbCrLf
                txtfrmhelp = txtfrmhelp & "                                           " & vbCrLf
                ' Only the Y limits are written, so the X axis keeps its current limits in this
                ' case and in Y_Move_DOWN.
                txtfrmhelp = txtfrmhelp & "DXYGraph1.YAxis.Maximum = max(1) + (rangeY / 4)" & vbCrLf
                txtfrmhelp = txtfrmhelp & "DXYGraph1.YAxis.Minimum = min(1) + (rangeY / 4)" & vbCrLf
            ' Both Y limits move down by a quarter of the span. For example, Y from 0 to 100
            ' becomes -25 to 75.
            Case "Y_Move_DOWN"
                txtfrmhelp = ""
                ' The label line names the case, as in the other shift snippets.
                txtfrmhelp = txtfrmhelp & "'Y_Move_DOWN                                  " & vbCrLf
                txtfrmhelp = txtfrmhelp & "                                           " & vbCrLf
                txtfrmhelp = txtfrmhelp & "max(0) = DXYGraph1.XAxis.Maximum           " & vbCrLf
                txtfrmhelp = txtfrmhelp & "min(0) = DXYGraph1.XAxis.Minimum           " & vbCrLf
                txtfrmhelp = txtfrmhelp & "max(1) = DXYGraph1.YAxis.Maximum           " & vbCrLf
                txtfrmhelp = txtfrmhelp & "min(1) = DXYGraph1.YAxis.Minimum           " & vbCrLf
                txtfrmhelp = txtfrmhelp & "                                           " & vbCrLf
                txtfrmhelp = txtfrmhelp & "Dim rangeX, rangeY As Double               " & vbCrLf
                txtfrmhelp = txtfrmhelp & "rangeX = max(0) - min(0)                   " & vbCrLf
                txtfrmhelp = txtfrmhelp & "rangeY = max(1) - min(1)                   " & vbCrLf
                txtfrmhelp = txtfrmhelp & "posx_c = min(0) + (rangeX / 2)             " & vbCrLf
                txtfrmhelp = txtfrmhelp & "posy_c = min(1) + (rangeY / 2)             " & vbCrLf
                txtfrmhelp = txtfrmhelp & "                                           " & vbCrLf
                ' Subtracting the same quarter from both Y limits keeps rangeY unchanged. For
                ' example, a range of 40 moves down by 10.
                txtfrmhelp = txtfrmhelp & "DXYGraph1.YAxis.Maximum = max(1) - (rangeY / 4)" & vbCrLf
                txtfrmhelp = txtfrmhelp & "DXYGraph1.YAxis.Minimum = min(1) - (rangeY / 4)" & vbCrLf
            ' Both X limits move by plus a quarter of the span. For example, X from 0 to 100
            ' becomes 25 to 125.
            Case "X_Move_UP"
                txtfrmhelp = ""
                ' The X shift cases repeat the Y shift text with max(0), min(0) and rangeX in
                ' place of the Y terms.
                txtfrmhelp = txtfrmhelp & "'X_Move_UP                                  " & vbCrLf
                txtfrmhelp = txtfrmhelp & "                                           " & vbCrLf
                txtfrmhelp = txtfrmhelp & "max(0) = DXYGraph1.XAxis.Maximum           " & vbCrLf
                txtfrmhelp = txtfrmhelp & "min(0) = DXYGraph1.XAxis.Minimum           " & vbCrLf
                txtfrmhelp = txtfrmhelp & "max(1) = DXYGraph1.YAxis.Maximum           " & vbCrLf
                txtfrmhelp = txtfrmhelp & "min(1) = DXYGraph1.YAxis.Minimum           " & vbCrLf
                txtfrmhelp = txtfrmhelp & "                                           " & vbCrLf
                txtfrmhelp = txtfrmhelp & "Dim rangeX, rangeY As Double               " & vbCrLf
                txtfrmhelp = txtfrmhelp & "rangeX = max(0) - min(0)                   " & vbCrLf
                txtfrmhelp = txtfrmhelp & "rangeY = max(1) - min(1)                   " & vbCrLf
                txtfrmhelp = txtfrmhelp & "posx_c = min(0) + (rangeX / 2)             " & vbCrLf
                txtfrmhelp = txtfrmhelp & "posy_c = min(1) + (rangeY / 2)             " & vbCrLf
                txtfrmhelp = txtfrmhelp & "                                           " & vbCrLf
                ' Only the X limits change, and both gain rangeX / 4, so the span stays the same.
                ' For example, X from -20 to 20 becomes -10 to 30.
                txtfrmhelp = txtfrmhelp & "DXYGraph1.XAxis.Maximum = max(0) + (rangeX / 4)" & vbCrLf
                txtfrmhelp = txtfrmhelp & "DXYGraph1.XAxis.Minimum = min(0) + (rangeX / 4)" & vbCrLf
            ' Both X limits move by minus a quarter of the span. For example, X from 0 to 100
            ' becomes -25 to 75.
            Case "X_Move_DOWN"
                txtfrmhelp = ""
                txtfrmhelp = txtfrmhelp & "'X_Move_DOWN                                 " & vbCrLf
                txtfrmhelp = txtfrmhelp & "                                           " & vbCrLf
                txtfrmhelp = txtfrmhelp & "max(0) = DXYGraph1.XAxis.Maximum           " & vbCrLf
                txtfrmhelp = txtfrmhelp & "min(0) = DXYGraph1.XAxis.Minimum           " & vbCrLf
                txtfrmhelp = txtfrmhelp & "max(1) = DXYGraph1.YAxis.Maximum           " & vbCrLf
                txtfrmhelp = txtfrmhelp & "min(1) = DXYGraph1.YAxis.Minimum           " & vbCrLf
                txtfrmhelp = txtfrmhelp & "                                           " & vbCrLf
                txtfrmhelp = txtfrmhelp & "Dim rangeX, rangeY As Double               " & vbCrLf
                txtfrmhelp = txtfrmhelp & "rangeX = max(0) - min(0)                   " & vbCrLf
                txtfrmhelp = txtfrmhelp & "rangeY = max(1) - min(1)                   " & vbCrLf
                txtfrmhelp = txtfrmhelp & "posx_c = min(0) + (rangeX / 2)             " & vbCrLf
                txtfrmhelp = txtfrmhelp & "posy_c = min(1) + (rangeY / 2)             " & vbCrLf
                txtfrmhelp = txtfrmhelp & "                                           " & vbCrLf
                ' Each X limit loses a quarter of rangeX, so X from -20 to 20 becomes -30 to 10.
                ' The Y axis is left as it was.
                txtfrmhelp = txtfrmhelp & "DXYGraph1.XAxis.Maximum = max(0) - (rangeX / 4)" & vbCrLf
                txtfrmhelp = txtfrmhelp & "DXYGraph1.XAxis.Minimum = min(0) - (rangeX / 4)" & vbCrLf
            Case "Next_Card"
                ' Next_Card is a single-line snippet that adds 1 to intChoiceCardNo. The shown
                ' text has no upper bound or wrap on the card number.
                txtfrmhelp = "intChoiceCardNo = intChoiceCardNo + 1"
            Case "B_IJog"
                ' Each jog type snippet resets the text and then shows one assignment followed by
                ' a padded blank line.
                txtfrmhelp = ""
                ' The JogType values 1 and 2 shown here are the same values the jog snippets below
                ' test. Help text for either side should keep them matching.
                txtfrmhelp = txtfrmhelp & "JogType = 1 'Increamental TYpe             " & vbCrLf
                txtfrmhelp = txtfrmhelp & "                                           " & vbCrLf
            Case "B_CJog"
                txtfrmhelp = ""
                ' JogType 2 selects the continuous branch of the jog snippets, where CJog and the
                ' i ramp apply.
                txtfrmhelp = txtfrmhelp & "JogType = 2 'Continuous Type             " & vbCrLf
                txtfrmhelp = txtfrmhelp & "                                           " & vbCrLf

            ' Mode 0 enables the homing, interpolation, profile, direction, distance and position
            ' frames and disables every jog frame.
            Case "O_Mode0"
                txtfrmhelp = ""
                ' Each mode snippet sets OpMode and then lists the Enabled state of the same ten
                ' frames in the same order, so the modes can be compared line by line.
                txtfrmhelp = txtfrmhelp & "OpMode = 0                                   " & vbCrLf
                txtfrmhelp = txtfrmhelp & "                                             " & vbCrLf
                txtfrmhelp = txtfrmhelp & "Frm_Home.Enabled = True                      " & vbCrLf
                txtfrmhelp = txtfrmhelp & "Frm_Interpolation_Command.Enabled = True     " & vbCrLf
                txtfrmhelp = txtfrmhelp & "Frm_Jog_Command.Enabled = False              " & vbCrLf
                txtfrmhelp = txtfrmhelp & "Frm_Jog_Type.Enabled = False                 " & vbCrLf
                txtfrmhelp = txtfrmhelp & "Frm_Vel_Profile.Enabled = True               " & vbCrLf
                txtfrmhelp = txtfrmhelp & "Frm_DIR.Enabled = True                       " & vbCrLf
                txtfrmhelp = txtfrmhelp & "Frm_Jog_Setting.Enabled = False              " & vbCrLf
                txtfrmhelp = txtfrmhelp & "Frm_Interpolation_Parameters.Enabled = True  " & vbCrLf
                txtfrmhelp = txtfrmhelp & "Frm_Distance.Enabled = True                  " & vbCrLf
                txtfrmhelp = txtfrmhelp & "Frm_Pos_Dist.Enabled = True                  " & vbCrLf

            ' Mode 1 matches mode 0 except that Frm_DIR and Frm_Pos_Dist are disabled.
            Case "O_Mode1"
                txtfrmhelp = ""
                ' Frm_Vel_Profile stays enabled in mode 1, so the T and S curve choice is still
                ' offered while the direction choice is not.
                txtfrmhelp = txtfrmhelp & "OpMode = 1                                   " & vbCrLf
                txtfrmhelp = txtfrmhelp & "                                             " & vbCrLf
                txtfrmhelp = txtfrmhelp & "Frm_Home.Enabled = True                      " & vbCrLf
                txtfrmhelp = txtfrmhelp & "Frm_Interpolation_Command.Enabled = True     " & vbCrLf
                txtfrmhelp = txtfrmhelp & "Frm_Jog_Command.Enabled = False              " & vbCrLf
                txtfrmhelp = txtfrmhelp & "Frm_Jog_Type.Enabled = False                 " & vbCrLf
                txtfrmhelp = txtfrmhelp & "Frm_Vel_Profile.Enabled = True               " & vbCrLf
                txtfrmhelp = txtfrmhelp & "Frm_DIR.Enabled = False                      " & vbCrLf
                txtfrmhelp = txtfrmhelp & "Frm_Jog_Setting.Enabled = False              " & vbCrLf
                txtfrmhelp = txtfrmhelp & "Frm_Interpolation_Parameters.Enabled = True  " & vbCrLf
                txtfrmhelp = txtfrmhelp & "Frm_Distance.Enabled = True                  " & vbCrLf
                txtfrmhelp = txtfrmhelp & "Frm_Pos_Dist.Enabled = False                 " & vbCrLf
            ' Mode 2 is the reverse of mode 0 for the jog and interpolation frames. Only
            ' Frm_Jog_Command, Frm_Jog_Type and Frm_Jog_Setting are enabled.
            Case "O_Mode2"
                txtfrmhelp = ""
                ' In mode 2 Frm_Vel_Profile and Frm_DIR are disabled as well, so the profile and
                ' direction choices are not offered while jogging.
                txtfrmhelp = txtfrmhelp & "OpMode = 2                                   " & vbCrLf
                txtfrmhelp = txtfrmhelp & "                                             " & vbCrLf
                txtfrmhelp = txtfrmhelp & "Frm_Home.Enabled = False                     " & vbCrLf
                txtfrmhelp = txtfrmhelp & "Frm_Interpolation_Command.Enabled = False    " & vbCrLf
                txtfrmhelp = txtfrmhelp & "Frm_Jog_Command.Enabled = True               " & vbCrLf
                txtfrmhelp = txtfrmhelp & "Frm_Jog_Type.Enabled = True                  " & vbCrLf
                txtfrmhelp = txtfrmhelp & "Frm_Vel_Profile.Enabled = False              " & vbCrLf
                txtfrmhelp = txtfrmhelp & "Frm_DIR.Enabled = False                      " & vbCrLf
                txtfrmhelp = txtfrmhelp & "Frm_Jog_Setting.Enabled = True               " & vbCrLf
                txtfrmhelp = txtfrmhelp & "Frm_Interpolation_Parameters.Enabled = False " & vbCrLf
                txtfrmhelp = txtfrmhelp & "Frm_Distance.Enabled = False                 " & vbCrLf
                txtfrmhelp = txtfrmhelp & "Frm_Pos_Dist.Enabled = False                 " & vbCrLf
            Case "T_Step"
                txtfrmhelp = ""
                ' StepSize is read from T_Step with CDbl. The jog snippets use it as the length of
                ' one incremental step and as the offset added to LastX and LastY on each diagonal
                ' step.
                txtfrmhelp = txtfrmhelp & "StepSize = CDbl(T_Step.Text)                 " & vbCrLf
            Case "T_CmdX"
                txtfrmhelp = ""
                ' get_command fills the command counter and get_position fills the position
                ' counter, so T_Cmd and T_Cur can show different values. Str puts a leading space
                ' before non-negative numbers, so the box text starts with a blank for those.
                txtfrmhelp = txtfrmhelp & "B_8158_get_command(intChoiceAxisNo1, CurPosX)    " & vbCrLf
                txtfrmhelp = txtfrmhelp & "T_CmdX.Text = Str(CurPosX)                       " & vbCrLf
            Case "T_CmdY"
                txtfrmhelp = ""
                ' The Y box reads the second selected axis into CurPosY, mirroring the X pair.
                txtfrmhelp = txtfrmhelp & "B_8158_get_command(intChoiceAxisNo2, CurPosY)    " & vbCrLf
                txtfrmhelp = txtfrmhelp & "T_CmdY.Text = Str(CurPosY)                        " & vbCrLf
            Case "T_CurX"
                txtfrmhelp = ""
                ' The current position boxes use get_position with the same axis and variable
                ' pairs as the command boxes, so only the counter that is read differs.
                txtfrmhelp = txtfrmhelp & "B_8158_get_position(intChoiceAxisNo1, CurPosX)    " & vbCrLf
                txtfrmhelp = txtfrmhelp & "T_CurX.Text = Str(CurPosX)                        " & vbCrLf
            Case "T_CurY"
                txtfrmhelp = ""
                txtfrmhelp = txtfrmhelp & "B_8158_get_position(intChoiceAxisNo2, CurPosY)    " & vbCrLf
                txtfrmhelp = txtfrmhelp & "T_CurY.Text = Str(CurPosY)                        " & vbCrLf
            ' This zeroes the command counters of both selected axes, while C_Clear below zeroes
            ' the position counters.
            Case "C_Clear_Command"
                txtfrmhelp = ""
                ' Both axes are written with 0, axis 1 first and then axis 2.
                txtfrmhelp = txtfrmhelp & "B_8158_set_command(intChoiceAxisNo1, 0)           " & vbCrLf
                txtfrmhelp = txtfrmhelp & "B_8158_set_command(intChoiceAxisNo2, 0)           " & vbCrLf
            Case "C_Clear"
                txtfrmhelp = ""
                ' C_Clear mirrors C_Clear_Command but uses set_position, so the command counters
                ' are left unchanged.
                txtfrmhelp = txtfrmhelp & "B_8158_set_position(intChoiceAxisNo1, 0)          " & vbCrLf
                txtfrmhelp = txtfrmhelp & "B_8158_set_position(intChoiceAxisNo2, 0)          " & vbCrLf
            ' The Jog codes in the text run 1 to 4 for the diagonals, 5 and 6 for X and Y forward,
            ' and 7 and 8 for X and Y backward.
            Case "C_XB" ''jog_xB
                txtfrmhelp = ""
                ' Jog 7 moves the first selected axis backward.
                txtfrmhelp = txtfrmhelp & "Jog = 7                                                                                           " & vbCrLf
                txtfrmhelp = txtfrmhelp & "                                                                                                  " & vbCrLf
                ' The backward X jog uses the same branches as C_XF below, with the step and the
                ' velocities negated.
                txtfrmhelp = txtfrmhelp & "If JogType = 1 And B_8158_motion_done(intChoiceAxisNo1) = 0 Then                                  " & vbCrLf
                txtfrmhelp = txtfrmhelp & "    B_8158_start_tr_move(intChoiceAxisNo1, -StepSize, JogSVel, JogMVel, JogTacc, JogTacc)         " & vbCrLf
                txtfrmhelp = txtfrmhelp & "ElseIf JogType = 2 Then                                                                           " & vbCrLf
                ' In the shown call, JogTacc fills both the acceleration and the deceleration
                ' places, so the jog ramps up and down over the same time.
                txtfrmhelp = txtfrmhelp & "    If (CJog = False) Then B_8158_sv_move(intChoiceAxisNo1, -JogSVel, -JogMVel, JogTacc, JogTacc) " & vbCrLf
                txtfrmhelp = txtfrmhelp & "    CJog = True                                                                                   " & vbCrLf
                txtfrmhelp = txtfrmhelp & "    If JogMVel * i ^ 2 < MaxSpeedLimit Then                                                       " & vbCrLf
                txtfrmhelp = txtfrmhelp & "        i = i + 1                                                                                 " & vbCrLf
                txtfrmhelp = txtfrmhelp & "    End If                                                                                        " & vbCrLf
                txtfrmhelp = txtfrmhelp & "End If                                                                                            " & vbCrLf
            Case "C_XF" ''jog_xF
                txtfrmhelp = ""
                ' Jog 5 moves the first selected axis forward.
                txtfrmhelp = txtfrmhelp & "Jog = 5                                                                                           " & vbCrLf
                txtfrmhelp = txtfrmhelp & "                                                                                                  " & vbCrLf
                ' JogType 1 is a single step of StepSize, and it is started only when motion_done
                ' returns 0 for that axis. The backward cases pass -StepSize.
                txtfrmhelp = txtfrmhelp & "If JogType = 1 And B_8158_motion_done(intChoiceAxisNo1) = 0 Then                                  " & vbCrLf
                ' The same JogTacc is passed twice here too, while JogSVel and JogMVel give the
                ' start and maximum speed of the step.
                txtfrmhelp = txtfrmhelp & "    B_8158_start_tr_move(intChoiceAxisNo1, StepSize, JogSVel, JogMVel, JogTacc, JogTacc)          " & vbCrLf
                txtfrmhelp = txtfrmhelp & "ElseIf JogType = 2 Then                                                                           " & vbCrLf
                ' CJog latches the continuous jog, so sv_move is issued on the first pass only.
                ' Later passes skip the call instead of restarting the move. Forward jogs pass
                ' positive velocities and the backward cases pass negated ones.
                txtfrmhelp = txtfrmhelp & "    If (CJog = False) Then B_8158_sv_move(intChoiceAxisNo1, JogSVel, JogMVel, JogTacc, JogTacc)   " & vbCrLf
                txtfrmhelp = txtfrmhelp & "    CJog = True                                                                                   " & vbCrLf
                ' Continuous jog ramp. While CJog stays True, each pass raises i as long as
                ' JogMVel * i ^ 2 is under MaxSpeedLimit. With JogMVel = 1000 and MaxSpeedLimit =
                ' 10000, starting at i = 1, the checks are 1000, 4000 and 9000, so i rises to 4.
                ' The next check is 16000, so i stops at 4.
                txtfrmhelp = txtfrmhelp & "    If JogMVel * i ^ 2 < MaxSpeedLimit Then                                                       " & vbCrLf
                txtfrmhelp = txtfrmhelp & "        i = i + 1                                                                                 " & vbCrLf
                txtfrmhelp = txtfrmhelp & "    End If                                                                                        " & vbCrLf
                txtfrmhelp = txtfrmhelp & "End If                                                                                            " & vbCrLf
            Case "C_YB" ''jog_yB
                txtfrmhelp = ""
                ' Jog 8 drives the second selected axis backward, and every axis argument in this
                ' case is intChoiceAxisNo2.
                txtfrmhelp = txtfrmhelp & "Jog = 8                                                                                           " & vbCrLf
                txtfrmhelp = txtfrmhelp & "                                                                                                  " & vbCrLf
                txtfrmhelp = txtfrmhelp & "If JogType = 1 And B_8158_motion_done(intChoiceAxisNo2) = 0 Then                                  " & vbCrLf
                ' The step is -StepSize on the second axis, so a backward Y step covers the same
                ' length as a forward one.
                txtfrmhelp = txtfrmhelp & "    B_8158_start_tr_move(intChoiceAxisNo2, -StepSize, JogSVel, JogMVel, JogTacc, JogTacc)         " & vbCrLf
                txtfrmhelp = txtfrmhelp & "ElseIf JogType = 2 Then                                                                           " & vbCrLf
                txtfrmhelp = txtfrmhelp & "    If (CJog = False) Then B_8158_sv_move(intChoiceAxisNo2, -JogSVel, -JogMVel, JogTacc, JogTacc) " & vbCrLf
                txtfrmhelp = txtfrmhelp & "    CJog = True                                                                                   " & vbCrLf
                txtfrmhelp = txtfrmhelp & "    If JogMVel * i ^ 2 < MaxSpeedLimit Then                                                       " & vbCrLf
                txtfrmhelp = txtfrmhelp & "        i = i + 1                                                                                 " & vbCrLf
                txtfrmhelp = txtfrmhelp & "    End If                                                                                        " & vbCrLf
                txtfrmhelp = txtfrmhelp & "End If                                                                                            " & vbCrLf
            Case "C_YF" ''jog_yF
                txtfrmhelp = ""
                ' Jog 6 is the forward Y jog. It matches C_XF except that intChoiceAxisNo2
                ' replaces intChoiceAxisNo1.
                txtfrmhelp = txtfrmhelp & "Jog = 6                                                                                           " & vbCrLf
                txtfrmhelp = txtfrmhelp & "                                                                                                  " & vbCrLf
                txtfrmhelp = txtfrmhelp & "If JogType = 1 And B_8158_motion_done(intChoiceAxisNo2) = 0 Then                                  " & vbCrLf
                txtfrmhelp = txtfrmhelp & "    B_8158_start_tr_move(intChoiceAxisNo2, StepSize, JogSVel, JogMVel, JogTacc, JogTacc)          " & vbCrLf
                txtfrmhelp = txtfrmhelp & "ElseIf JogType = 2 Then                                                                           " & vbCrLf
                txtfrmhelp = txtfrmhelp & "    If (CJog = False) Then B_8158_sv_move(intChoiceAxisNo2, JogSVel, JogMVel, JogTacc, JogTacc)   " & vbCrLf
                txtfrmhelp = txtfrmhelp & "    CJog = True                                                                                   " & vbCrLf
                ' All four single-axis jog snippets test and raise the same variable i, so the
                ' ramp count in the shown text is not kept per axis.
                txtfrmhelp = txtfrmhelp & "    If JogMVel * i ^ 2 < MaxSpeedLimit Then                                                       " & vbCrLf
                txtfrmhelp = txtfrmhelp & "        i = i + 1                                                                                 " & vbCrLf
                txtfrmhelp = txtfrmhelp & "    End If                                                                                        " & vbCrLf
                txtfrmhelp = txtfrmhelp & "End If                                                                                            " & vbCrLf
            ' A diagonal jog is started only when both axes report 0 from motion_done. LastX and
            ' LastY are advanced by the same StepSize after the call, so the next diagonal press
            ' builds on the updated values.
            Case "C_XFYF"
                txtfrmhelp = ""
                ' Jog 1 moves X and Y both forward, 2 moves X back and Y forward, 3 moves both
                ' back, and 4 moves X forward and Y back.
                txtfrmhelp = txtfrmhelp & "Jog = 1                                                                                           " & vbCrLf
                txtfrmhelp = txtfrmhelp & "                                                                                                  " & vbCrLf
                ' The two axes are tested together with And, so one busy axis blocks the whole
                ' diagonal step.
                txtfrmhelp = txtfrmhelp & "If B_8158_motion_done(intChoiceAxisNo1) = 0 And B_8158_motion_done(intChoiceAxisNo2) = 0 Then                                  " & vbCrLf
                txtfrmhelp = txtfrmhelp & "                                                                  " & vbCrLf
                ' The diagonal call takes intChoiceCardNo1 rather than an axis number and passes
                ' absolute targets. For example, LastX = 0, LastY = 0 and StepSize = 5 give a
                ' target of (5, 5), and a second press gives (10, 10).
                txtfrmhelp = txtfrmhelp & "B_8158_start_tr_move_xy(intChoiceCardNo1, LastX + StepSize, LastY + StepSize, JogSVel, JogMVel, JogTacc, JogTacc)                                                                          " & vbCrLf
                txtfrmhelp = txtfrmhelp & "                                        " & vbCrLf
                ' LastX and LastY are updated only inside the If, so a press refused because an
                ' axis is busy leaves the targets where they were.
                txtfrmhelp = txtfrmhelp & "LastX = LastX + StepSize                                                                                   " & vbCrLf
                txtfrmhelp = txtfrmhelp & "LastY = LastY + StepSize                                                       " & vbCrLf
                txtfrmhelp = txtfrmhelp & "                                                                                 " & vbCrLf
                txtfrmhelp = txtfrmhelp & "End If                                                                                        " & vbCrLf

            Case "C_XBYF"
                txtfrmhelp = ""
                txtfrmhelp = txtfrmhelp & "Jog = 2                                                                                           " & vbCrLf
                txtfrmhelp = txtfrmhelp & "                                                                                                  " & vbCrLf
                txtfrmhelp = txtfrmhelp & "If B_8158_motion_done(intChoiceAxisNo1) = 0 And B_8158_motion_done(intChoiceAxisNo2) = 0 Then                                  " & vbCrLf
                txtfrmhelp = txtfrmhelp & "                                                                  " & vbCrLf
                ' X steps back and Y steps forward. From (5, 5) with StepSize 5, the target is (0,
                ' 10).
                txtfrmhelp = txtfrmhelp & "B_8158_start_tr_move_xy(intChoiceCardNo1, LastX - StepSize, LastY + StepSize, JogSVel, JogMVel, JogTacc, JogTacc)                                                                          " & vbCrLf
                txtfrmhelp = txtfrmhelp & "                                        " & vbCrLf
                txtfrmhelp = txtfrmhelp & "LastX = LastX - StepSize                                                                                   " & vbCrLf
                txtfrmhelp = txtfrmhelp & "LastY = LastY + StepSize                                                       " & vbCrLf
                txtfrmhelp = txtfrmhelp & "                                                                                 " & vbCrLf
                ' This last line has no vbCrLf, so the text ends at End If with no trailing line
                ' break, unlike C_XFYF.
                txtfrmhelp = txtfrmhelp & "End If             "

            Case "C_XBYB"
                txtfrmhelp = ""
                txtfrmhelp = txtfrmhelp & "Jog = 3                                                                                           " & vbCrLf
                txtfrmhelp = txtfrmhelp & "                                                                                                  " & vbCrLf
                txtfrmhelp = txtfrmhelp & "If B_8158_motion_done(intChoiceAxisNo1) = 0 And B_8158_motion_done(intChoiceAxisNo2) = 0 Then                                  " & vbCrLf
                txtfrmhelp = txtfrmhelp & "                                                                  " & vbCrLf
                ' Both coordinates fall by StepSize, so from (5, 5) with StepSize 5 the target is
                ' (0, 0).
                txtfrmhelp = txtfrmhelp & "B_8158_start_tr_move_xy(intChoiceCardNo1, LastX - StepSize, LastY - StepSize, JogSVel, JogMVel, JogTacc, JogTacc)                                                                          " & vbCrLf
                txtfrmhelp = txtfrmhelp & "                                        " & vbCrLf
                txtfrmhelp = txtfrmhelp & "LastX = LastX - StepSize                                                                                   " & vbCrLf
                txtfrmhelp = txtfrmhelp & "LastY = LastY - StepSize                                                       " & vbCrLf
                txtfrmhelp = txtfrmhelp & "                                                                                 " & vbCrLf
                txtfrmhelp = txtfrmhelp & "End If             "

            Case "C_XFYB"
                txtfrmhelp = ""
                txtfrmhelp = txtfrmhelp & "Jog = 4                                                                                           " & vbCrLf
                txtfrmhelp = txtfrmhelp & "                                                                                                  " & vbCrLf
                txtfrmhelp = txtfrmhelp & "If B_8158_motion_done(intChoiceAxisNo1) = 0 And B_8158_motion_done(intChoiceAxisNo2) = 0 Then                                  " & vbCrLf
                txtfrmhelp = txtfrmhelp & "                                                                  " & vbCrLf
                ' X steps forward and Y steps back, so from (5, 5) with StepSize 5 the target is
                ' (10, 0).
                txtfrmhelp = txtfrmhelp & "B_8158_start_tr_move_xy(intChoiceCardNo1, LastX + StepSize, LastY - StepSize, JogSVel, JogMVel, JogTacc, JogTacc)                                                                          " & vbCrLf
                txtfrmhelp = txtfrmhelp & "                                        " & vbCrLf
                txtfrmhelp = txtfrmhelp & "LastX = LastX + StepSize                                                                                   " & vbCrLf
                txtfrmhelp = txtfrmhelp & "LastY = LastY - StepSize                                                       " & vbCrLf
                txtfrmhelp = txtfrmhelp & "                                                                                 " & vbCrLf
                ' As in C_XBYF and C_XBYB, the final End If line has no line break after it.
                txtfrmhelp = txtfrmhelp & "End If             "

        End Select

        ' Every path ends here, so the box is rewritten on each call, including calls with an
        ' unmatched name.
        frmhelpa.TextBox1.Text = txtfrmhelp

    End Sub

End Class
