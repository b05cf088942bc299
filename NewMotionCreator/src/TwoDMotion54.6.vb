Option Strict Off
Option Explicit On
Imports VB = Microsoft.VisualBasic
Partial Friend Class TwoDMotion54
	Inherits System.Windows.Forms.Form
    ''' <summary>
    ''' Builds the sample code for one control of the motion screen and puts it in the help window.
    ''' The samples are only text here; this method never runs them. sendbox must equal one of the
    ''' Case strings exactly. A name that matches no case leaves txtfrmhelp as it was, so the window
    ''' shows the previous call's text again.
    ''' </summary>
    Private Sub frmhelp_txt(ByVal sendbox As String)
        ' Every shown caller is a right-click MouseDown handler on this form that passes its own
        ' control name, such as "Distance1" or "S_Sdec". Only one branch runs per call. Short
        ' samples are assigned to txtfrmhelp whole. Longer ones are built by appending line after
        ' line, which is why each appending branch first sets txtfrmhelp to an empty string.
        Select Case sendbox
            ' The sample mirrors Vel_T_Curve_CheckedChanged. That handler writes 0 to the X axis
            ' entry only when its button becomes checked, and then disables S_Sacc and S_Sdec.
            ' Neither profile handler touches the Y axis entry.
            Case "Vel_T_Curve"
                ' The profile is stored per axis, with 0 for the T-curve choice and 1 for the
                ' S-curve choice.
                txtfrmhelp = "Single_axis_move_profile(intChoiceAxisNo1) = 0"
            ' Vel_S_Curve_CheckedChanged writes the 1 shown here and re-enables the two S-shape
            ' boxes. Save_Config54 later writes this per-axis value to 8154MC.ini as
            ' Single_axis_move_profile under the Axis section.
            Case "Vel_S_Curve"
                txtfrmhelp = "Single_axis_move_profile(intChoiceAxisNo1) = 1"
            ' The sample is the same single assignment that DIR_CW_CheckedChanged makes when its
            ' button becomes checked. Unchecking the button writes nothing.
            Case "DIR_CW"
                ' 0 goes with the clockwise choice and 1 with counter-clockwise.
                txtfrmhelp = "srtDIR = 0"
            ' Unlike the profile and the arc settings, srtDIR is one shared value rather than an
            ' array entry, so the chosen direction is the same whichever card or axis is selected.
            Case "DIR_CCW"
                txtfrmhelp = "srtDIR = 1"
            ' The start and maximum velocity of the arc are kept per card under the X card number.
            ' DisplayData fills T_SVel and T_MVel from these same two arrays, and Save_Config54
            ' writes them under the Card section of 8154MC.ini.
            Case "T_SVel"
                ' The circular-move settings are stored per card, indexed by a card number rather
                ' than an axis number. CDbl throws InvalidCastException on empty or non-numeric
                ' text, so each field must hold a number before the value is read.
                txtfrmhelp = "Two_axis_circular_move_speed_min(intChoiceCardNo1) = CDbl(Start_Velocity.Text)"
            Case "T_MVel"
                txtfrmhelp = "Two_axis_circular_move_speed_max(intChoiceCardNo1) = CDbl(Maximum_Velocity.Text)"
            ' Pos_Center_X_TextChanged makes this store, but it checks IsNumeric first. For
            ' non-numeric text it puts the stored value back in the box and shows a message
            ' instead, so the CDbl shown here runs only on numeric text.
            Case "Pos_Center_X"
                txtfrmhelp = "Two_axis_circular_move_center_pos1(intChoiceCardNo1) = CDbl(Pos_Center_X.Text)"
            ' The Y centre is indexed by intChoiceCardNo2. Next_Card_Click sets that equal to
            ' intChoiceCardNo1, so after a card change both centre values share one card slot. For
            ' example, card 1 stores both under index 1.
            Case "Pos_Center_Y"
                txtfrmhelp = "Two_axis_circular_move_center_pos2(intChoiceCardNo2) = CDbl(Pos_Center_Y.Text)"
            ' The acceleration and deceleration times are both stored under the X card number,
            ' never under the Y one, and each is saved as its own key in the Card section.
            Case "T_Tacc"
                txtfrmhelp = "Two_axis_circular_move_time_acc(intChoiceCardNo1) = CDbl(T_Acceleration.Text)"
            ' T_Tdec_TextChanged stores into this same slot after its IsNumeric check, so the
            ' sample and the handler keep the same value.
            Case "T_Tdec"
                txtfrmhelp = "Two_axis_circular_move_time_dec(intChoiceCardNo1) = CDbl(T_Deceleration.Text)"
            ' The S-shape values are kept even while the T-curve profile is chosen. The profile
            ' handlers only disable the boxes, so earlier entries stay in the array and
            ' Save_Config54 still writes them.
            Case "S_Sacc"
                txtfrmhelp = "Two_axis_circular_move_s_vsacc(intChoiceCardNo1) = CDbl(S_Acceleration.Text)"
            ' S_Sdec_TextChanged also uses intChoiceCardNo1, so both S-shape values sit under the
            ' X card number.
            Case "S_Sdec"
                txtfrmhelp = "Two_axis_circular_move_s_vsdec(intChoiceCardNo1) = CDbl(S_Deceleration.Text)"
            ' The end point is split by axis: X under intChoiceCardNo1 here and Y under
            ' intChoiceCardNo2 in the Distance2 sample. These match the indexes used by
            ' Distance1_TextChanged and Distance2_TextChanged.
            Case "Distance1"
                txtfrmhelp = "Two_axis_circular_move_end_pos1(intChoiceCardNo1) = CDbl(Distance1.Text)"
            Case "Distance2"
                txtfrmhelp = "Two_axis_circular_move_end_pos2(intChoiceCardNo2) = CDbl(Distance2.Text)"
            ' All seven graph-view samples share the same opening lines. They copy the four
            ' current axis limits into max and min, with index 0 for X and 1 for Y, and then
            ' compute each span and centre. Only their last lines, which set the new limits,
            ' differ.
            Case "XY_Enlargement"
                ' Clearing first is needed because every following line appends to txtfrmhelp.
                ' Without it, the new sample would follow whatever text an earlier call left in
                ' the field.
                txtfrmhelp = ""
                ' Lines end with Chr(13) & Chr(10), the Windows line break, so each sample line
                ' shows on its own line in the text box. The trailing spaces are only part of the
                ' shown text.
                txtfrmhelp = txtfrmhelp & "'Zoom In                                   " & Chr(13) & Chr(10)
                txtfrmhelp = txtfrmhelp & "                                           " & Chr(13) & Chr(10)
                txtfrmhelp = txtfrmhelp & "max(0) = DXYGraph1.XAxis.Maximum           " & Chr(13) & Chr(10)
                txtfrmhelp = txtfrmhelp & "min(0) = DXYGraph1.XAxis.Minimum           " & Chr(13) & Chr(10)
                txtfrmhelp = txtfrmhelp & "max(1) = DXYGraph1.YAxis.Maximum           " & Chr(13) & Chr(10)
                txtfrmhelp = txtfrmhelp & "min(1) = DXYGraph1.YAxis.Minimum           " & Chr(13) & Chr(10)
                txtfrmhelp = txtfrmhelp & "                                           " & Chr(13) & Chr(10)
                ' In VB.NET, a Dim that lists several names with one As clause gives every name
                ' that type, so rangeX and rangeY are both Double here.
                txtfrmhelp = txtfrmhelp & "Dim rangeX, rangeY As Double               " & Chr(13) & Chr(10)
                ' The span is the maximum minus the minimum, so it is positive only while the
                ' maximum sits above the minimum. The later limit lines scale this number.
                txtfrmhelp = txtfrmhelp & "rangeX = max(0) - min(0)                   " & Chr(13) & Chr(10)
                txtfrmhelp = txtfrmhelp & "rangeY = max(1) - min(1)                   " & Chr(13) & Chr(10)
                ' The center is the midpoint of the current span. An X axis from 0 to 100 gives
                ' rangeX = 100 and posx_c = 50.
                txtfrmhelp = txtfrmhelp & "posx_c = min(0) + (rangeX / 2)             " & Chr(13) & Chr(10)
                ' The same midpoint rule applies to Y: a Y axis from -20 to 60 gives rangeY = 80
                ' and posy_c = 20.
                txtfrmhelp = txtfrmhelp & "posy_c = min(1) + (rangeY / 2)             " & Chr(13) & Chr(10)
                txtfrmhelp = txtfrmhelp & "                                           " & Chr(13) & Chr(10)
                ' The new limits sit a full rangeX either side of the center, so the shown span
                ' doubles: 0..100 becomes -50..150.
                txtfrmhelp = txtfrmhelp & "DXYGraph1.XAxis.Maximum = posx_c + (rangeX)" & Chr(13) & Chr(10)
                txtfrmhelp = txtfrmhelp & "DXYGraph1.XAxis.Minimum = posx_c - (rangeX)" & Chr(13) & Chr(10)
                ' With that Y example, the new Y limits are 20 + 80 = 100 and 20 - 80 = -60. So
                ' -20..60 becomes -60..100, again twice the span.
                txtfrmhelp = txtfrmhelp & "DXYGraph1.YAxis.Maximum = posy_c + (rangeY)" & Chr(13) & Chr(10)
                txtfrmhelp = txtfrmhelp & "DXYGraph1.YAxis.Minimum = posy_c - (rangeY)" & Chr(13) & Chr(10)
            ' XY_Reduce repeats the XY_Enlargement opening lines one for one. Only the last four
            ' lines change, from a whole span to a quarter span either side of the centre.
            Case "XY_Reduce"
                txtfrmhelp = ""
                ' The first text line of each view sample is a VB comment line, marked by its
                ' leading apostrophe, that names the action.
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
                ' A quarter of the span either side of the center halves the shown span: 0..100
                ' becomes 25..75.
                txtfrmhelp = txtfrmhelp & "DXYGraph1.XAxis.Maximum = posx_c + (rangeX / 4)" & Chr(13) & Chr(10)
                txtfrmhelp = txtfrmhelp & "DXYGraph1.XAxis.Minimum = posx_c - (rangeX / 4)" & Chr(13) & Chr(10)
                ' The Y example -20..60 has centre 20 and a quarter span of 20, so it becomes
                ' 0..40.
                txtfrmhelp = txtfrmhelp & "DXYGraph1.YAxis.Maximum = posy_c + (rangeY / 4)" & Chr(13) & Chr(10)
                txtfrmhelp = txtfrmhelp & "DXYGraph1.YAxis.Minimum = posy_c - (rangeY / 4)" & Chr(13) & Chr(10)
            ' XY_Move_Def keeps the current span but moves the centre. Its last four lines place
            ' half the span either side of a point taken from the command position boxes.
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
                ' The axes are re-centered on the command position divided by 1000 and rounded by
                ' CInt, and the current span is kept. CInt rounds to the nearest whole number with
                ' halves going to even: 12600 gives 13 and 12500 gives 12.
                txtfrmhelp = txtfrmhelp & "DXYGraph1.XAxis.Maximum = CInt(CDbl(Command_Position_1.Text) / 1000) + (rangeX / 2)" & Chr(13) & Chr(10)
                ' Continuing the 12600 example with an X span of 100, the X limits become 13 + 50
                ' = 63 and 13 - 50 = -37, so the span stays 100.
                txtfrmhelp = txtfrmhelp & "DXYGraph1.XAxis.Minimum = CInt(CDbl(Command_Position_1.Text) / 1000) - (rangeX / 2)" & Chr(13) & Chr(10)
                txtfrmhelp = txtfrmhelp & "DXYGraph1.YAxis.Maximum = CInt(CDbl(Command_Position_2.Text) / 1000) + (rangeY / 2)" & Chr(13) & Chr(10)
                ' For Y, a command position of -3000 gives CInt(-3) = -3. With rangeY = 80, the Y
                ' limits become -43..37.
                txtfrmhelp = txtfrmhelp & "DXYGraph1.YAxis.Minimum = CInt(CDbl(Command_Position_2.Text) / 1000) - (rangeY / 2)" & Chr(13) & Chr(10)
            ' Y_Move_UP and Y_Move_DOWN change only the Y limits. The X limits, centres and X span
            ' are read by the opening lines but left as they are.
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
                ' Both Y limits move by a quarter of the span in the same direction, so the span
                ' stays the same and the view slides. Here 0..100 becomes 25..125; Y_Move_DOWN
                ' gives -25..75.
                txtfrmhelp = txtfrmhelp & "DXYGraph1.YAxis.Maximum = max(1) + (rangeY / 4)" & Chr(13) & Chr(10)
                ' Both lines read the stored copies max(1) and min(1) rather than the live axis,
                ' so assigning Maximum first does not change the value the Minimum line uses.
                txtfrmhelp = txtfrmhelp & "DXYGraph1.YAxis.Minimum = min(1) + (rangeY / 4)" & Chr(13) & Chr(10)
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
                ' With the Y example -20..60, the quarter span is 20, so the view becomes -40..40.
                txtfrmhelp = txtfrmhelp & "DXYGraph1.YAxis.Maximum = max(1) - (rangeY / 4)" & Chr(13) & Chr(10)
                txtfrmhelp = txtfrmhelp & "DXYGraph1.YAxis.Minimum = min(1) - (rangeY / 4)" & Chr(13) & Chr(10)
            ' The X slide cases mirror the Y ones. Only the XAxis limits are assigned, using
            ' max(0), min(0) and rangeX.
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
                ' X slides the same way as Y above: 0..100 becomes 25..125 here and -25..75 for
                ' X_Move_DOWN, with the span kept.
                txtfrmhelp = txtfrmhelp & "DXYGraph1.XAxis.Maximum = max(0) + (rangeX / 4)" & Chr(13) & Chr(10)
                txtfrmhelp = txtfrmhelp & "DXYGraph1.XAxis.Minimum = min(0) + (rangeX / 4)" & Chr(13) & Chr(10)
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
                ' As a second example, X from -50 to 150 has a span of 200 and a quarter span of
                ' 50, so X_Move_DOWN gives -100..100.
                txtfrmhelp = txtfrmhelp & "DXYGraph1.XAxis.Maximum = max(0) - (rangeX / 4)" & Chr(13) & Chr(10)
                txtfrmhelp = txtfrmhelp & "DXYGraph1.XAxis.Minimum = min(0) - (rangeX / 4)" & Chr(13) & Chr(10)
            ' The sample shows a plain increment. Next_Card_Click itself goes through
            ' NextChoiceCardNo and advances once more if the result equals the current Y axis. It
            ' then puts Y on the axis right after X.
            Case "Next_Card"
                txtfrmhelp = "intChoiceCardNo = intChoiceCardNo + 1"
            ' B_IJog and B_CJog only set JogType. The single-axis jog samples read it to choose
            ' between the step branch and the continuous branch.
            Case "B_IJog"
                txtfrmhelp = ""
                ' The jog samples test JogType = 1 for the step move and JogType = 2 for the
                ' continuous move. These values must stay matched with those branches.
                txtfrmhelp = txtfrmhelp & "JogType = 1 'Increamental TYpe             " & Chr(13) & Chr(10)
                txtfrmhelp = txtfrmhelp & "                                           " & Chr(13) & Chr(10)
            Case "B_CJog"
                txtfrmhelp = ""
                ' 2 selects the continuous branch of the jog samples, where the move keeps going
                ' until something else stops it.
                txtfrmhelp = txtfrmhelp & "JogType = 2 'Continuous Type             " & Chr(13) & Chr(10)
                txtfrmhelp = txtfrmhelp & "                                           " & Chr(13) & Chr(10)
            ' Each operating-mode sample lists the same ten frames in the same order. Every
            ' Enabled value is given, not only the ones that change, so the three cases can be
            ' compared line by line.
            Case "O_Mode0"
                txtfrmhelp = ""
                ' Modes 0 and 1 enable the same frames except Frm_DIR and Frm_Pos_Dist, which only
                ' mode 0 enables. Mode 2 flips every frame that mode 0 sets: the jog frames turn
                ' on, and home, interpolation, profile, direction and distance turn off.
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

            ' The three mode samples use OpMode values 0, 1 and 2. A further mode would need its
            ' own Case here listing the same ten frames.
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

            ' Of the ten frames, mode 2 turns on exactly three, Frm_Jog_Command, Frm_Jog_Type and
            ' Frm_Jog_Setting, and turns off the other seven.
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
            ' CDbl needs numeric text in T_Step. For example, " 2.5" gives 2.5, with the leading
            ' space accepted.
            Case "T_Step"
                txtfrmhelp = ""
                ' StepSize set here is the distance used by both the single-axis step jogs and the
                ' two-axis steps.
                txtfrmhelp = txtfrmhelp & "StepSize = CDbl(T_Step.Text)                 " & Chr(13) & Chr(10)
            ' The command query fills CurPosX through its second argument, and the value is then
            ' shown in the box. The X boxes use intChoiceAxisNo1 and the Y boxes use
            ' intChoiceAxisNo2.
            Case "T_CmdX"
                txtfrmhelp = ""
                ' The Cmd boxes read B_8154_get_command and the Cur boxes read
                ' B_8154_get_position. Str puts a leading space before a non-negative number, so
                ' Str(250) gives " 250".
                txtfrmhelp = txtfrmhelp & "B_8154_get_command(intChoiceAxisNo1, CurPosX)    " & Chr(13) & Chr(10)
                txtfrmhelp = txtfrmhelp & "T_CmdX.Text = Str(CurPosX)                       " & Chr(13) & Chr(10)
            ' The Y reads go through intChoiceAxisNo2, which Next_Card_Click sets to
            ' intChoiceAxisNo1 + 1, so axis 4 as X gives axis 5 here.
            Case "T_CmdY"
                txtfrmhelp = ""
                txtfrmhelp = txtfrmhelp & "B_8154_get_command(intChoiceAxisNo2, CurPosY)    " & Chr(13) & Chr(10)
                txtfrmhelp = txtfrmhelp & "T_CmdY.Text = Str(CurPosY)                        " & Chr(13) & Chr(10)
            ' The Cur samples differ from the Cmd samples only in the call, get_position in place
            ' of get_command, so the same variables CurPosX and CurPosY serve both.
            Case "T_CurX"
                txtfrmhelp = ""
                txtfrmhelp = txtfrmhelp & "B_8154_get_position(intChoiceAxisNo1, CurPosX)    " & Chr(13) & Chr(10)
                txtfrmhelp = txtfrmhelp & "T_CurX.Text = Str(CurPosX)                        " & Chr(13) & Chr(10)
            Case "T_CurY"
                txtfrmhelp = ""
                txtfrmhelp = txtfrmhelp & "B_8154_get_position(intChoiceAxisNo2, CurPosY)    " & Chr(13) & Chr(10)
                txtfrmhelp = txtfrmhelp & "T_CurY.Text = Str(CurPosY)                        " & Chr(13) & Chr(10)
            ' C_Clear_Command_Click runs these same two calls with the X and Y axis numbers, then
            ' also resets PPdataCount and clears the Scope plot. The sample lists only the two
            ' card calls.
            Case "C_Clear_Command"
                txtfrmhelp = ""
                ' C_Clear_Command zeroes the command value of both axes through set_command.
                ' C_Clear zeroes the position through set_position. Each sample sets only one of
                ' the two.
                txtfrmhelp = txtfrmhelp & "B_8154_set_command(intChoiceAxisNo1, 0)           " & Chr(13) & Chr(10)
                txtfrmhelp = txtfrmhelp & "B_8154_set_command(intChoiceAxisNo2, 0)           " & Chr(13) & Chr(10)
            Case "C_Clear"
                txtfrmhelp = ""
                txtfrmhelp = txtfrmhelp & "B_8154_set_position(intChoiceAxisNo1, 0)          " & Chr(13) & Chr(10)
                txtfrmhelp = txtfrmhelp & "B_8154_set_position(intChoiceAxisNo2, 0)          " & Chr(13) & Chr(10)
            ' With StepSize = 5, the step branch sends -5 to the X axis. In the continuous branch,
            ' JogSVel = 100 and JogMVel = 1000 become -100 and -1000.
            Case "C_XB"
                txtfrmhelp = ""
                ' The jog lines are padded with spaces to a common width for display only, and
                ' each still ends with a line break.
                txtfrmhelp = txtfrmhelp & "Jog = 7                                                                                           " & Chr(13) & Chr(10)
                txtfrmhelp = txtfrmhelp & "                                                                                                  " & Chr(13) & Chr(10)
                txtfrmhelp = txtfrmhelp & "If JogType = 1 And B_8154_motion_done(intChoiceAxisNo1) = 0 Then                                  " & Chr(13) & Chr(10)
                ' In the step move the direction comes from the sign of StepSize, and both
                ' velocities stay positive. In the continuous move the direction comes from
                ' negating both velocities. Any new direction sample should keep the same split.
                txtfrmhelp = txtfrmhelp & "    B_8154_start_tr_move(intChoiceAxisNo1, -StepSize, JogSVel, JogMVel, JogTacc, JogTacc)         " & Chr(13) & Chr(10)
                txtfrmhelp = txtfrmhelp & "ElseIf JogType = 2 Then                                                                           " & Chr(13) & Chr(10)
                txtfrmhelp = txtfrmhelp & "    If (CJog = False) Then B_8154_sv_move(intChoiceAxisNo1, -JogSVel, -JogMVel, JogTacc, JogTacc) " & Chr(13) & Chr(10)
                txtfrmhelp = txtfrmhelp & "    CJog = True                                                                                   " & Chr(13) & Chr(10)
                ' The speed-step test is the same in all four single-axis jog samples and does not
                ' depend on direction or axis. It raises i only while JogMVel * i ^ 2 stays under
                ' MaxSpeedLimit.
                txtfrmhelp = txtfrmhelp & "    If JogMVel * i ^ 2 < MaxSpeedLimit Then                                                       " & Chr(13) & Chr(10)
                txtfrmhelp = txtfrmhelp & "        i = i + 1                                                                                 " & Chr(13) & Chr(10)
                txtfrmhelp = txtfrmhelp & "    End If                                                                                        " & Chr(13) & Chr(10)
                txtfrmhelp = txtfrmhelp & "End If                                                                                            " & Chr(13) & Chr(10)
            Case "C_XF"
                txtfrmhelp = ""
                ' The Jog codes tie each sample to its button: 5 and 7 for X forward and back, 6
                ' and 8 for Y forward and back, and 1 to 4 for the two-axis buttons. Each button
                ' needs its own number.
                txtfrmhelp = txtfrmhelp & "Jog = 5                                                                                           " & Chr(13) & Chr(10)
                txtfrmhelp = txtfrmhelp & "                                                                                                  " & Chr(13) & Chr(10)
                ' VB's And does not short-circuit, so B_8154_motion_done is called even when
                ' JogType is not 1. The step move starts only when it returns 0 for this axis.
                txtfrmhelp = txtfrmhelp & "If JogType = 1 And B_8154_motion_done(intChoiceAxisNo1) = 0 Then                                  " & Chr(13) & Chr(10)
                txtfrmhelp = txtfrmhelp & "    B_8154_start_tr_move(intChoiceAxisNo1, StepSize, JogSVel, JogMVel, JogTacc, JogTacc)          " & Chr(13) & Chr(10)
                txtfrmhelp = txtfrmhelp & "ElseIf JogType = 2 Then                                                                           " & Chr(13) & Chr(10)
                ' The continuous move is issued only while CJog is False. CJog is set straight
                ' after, so repeated presses do not restart the move and only reach the speed step
                ' below.
                txtfrmhelp = txtfrmhelp & "    If (CJog = False) Then B_8154_sv_move(intChoiceAxisNo1, JogSVel, JogMVel, JogTacc, JogTacc)   " & Chr(13) & Chr(10)
                txtfrmhelp = txtfrmhelp & "    CJog = True                                                                                   " & Chr(13) & Chr(10)
                ' While JogMVel * i ^ 2 stays under MaxSpeedLimit, i goes up by one per press, and
                ' ^ binds tighter than *. With JogMVel = 1000 and MaxSpeedLimit = 10000, i climbs
                ' 1, 2, 3, 4 and then stops, since 1000 * 16 = 16000 is not below the limit.
                txtfrmhelp = txtfrmhelp & "    If JogMVel * i ^ 2 < MaxSpeedLimit Then                                                       " & Chr(13) & Chr(10)
                txtfrmhelp = txtfrmhelp & "        i = i + 1                                                                                 " & Chr(13) & Chr(10)
                txtfrmhelp = txtfrmhelp & "    End If                                                                                        " & Chr(13) & Chr(10)
                txtfrmhelp = txtfrmhelp & "End If                                                                                            " & Chr(13) & Chr(10)
            ' C_YB and C_YF repeat the X samples with intChoiceAxisNo2, so they act on the Y axis
            ' of the arc. Like C_XB, C_YB negates StepSize and both velocities.
            Case "C_YB"
                txtfrmhelp = ""
                txtfrmhelp = txtfrmhelp & "Jog = 8                                                                                           " & Chr(13) & Chr(10)
                txtfrmhelp = txtfrmhelp & "                                                                                                  " & Chr(13) & Chr(10)
                txtfrmhelp = txtfrmhelp & "If JogType = 1 And B_8154_motion_done(intChoiceAxisNo2) = 0 Then                                  " & Chr(13) & Chr(10)
                txtfrmhelp = txtfrmhelp & "    B_8154_start_tr_move(intChoiceAxisNo2, -StepSize, JogSVel, JogMVel, JogTacc, JogTacc)         " & Chr(13) & Chr(10)
                txtfrmhelp = txtfrmhelp & "ElseIf JogType = 2 Then                                                                           " & Chr(13) & Chr(10)
                txtfrmhelp = txtfrmhelp & "    If (CJog = False) Then B_8154_sv_move(intChoiceAxisNo2, -JogSVel, -JogMVel, JogTacc, JogTacc) " & Chr(13) & Chr(10)
                txtfrmhelp = txtfrmhelp & "    CJog = True                                                                                   " & Chr(13) & Chr(10)
                txtfrmhelp = txtfrmhelp & "    If JogMVel * i ^ 2 < MaxSpeedLimit Then                                                       " & Chr(13) & Chr(10)
                txtfrmhelp = txtfrmhelp & "        i = i + 1                                                                                 " & Chr(13) & Chr(10)
                txtfrmhelp = txtfrmhelp & "    End If                                                                                        " & Chr(13) & Chr(10)
                txtfrmhelp = txtfrmhelp & "End If                                                                                            " & Chr(13) & Chr(10)
            ' C_YF is the forward Y jog, code 6, with StepSize and both velocities positive, as in
            ' C_XF.
            Case "C_YF"
                txtfrmhelp = ""
                txtfrmhelp = txtfrmhelp & "Jog = 6                                                                                           " & Chr(13) & Chr(10)
                txtfrmhelp = txtfrmhelp & "                                                                                                  " & Chr(13) & Chr(10)
                txtfrmhelp = txtfrmhelp & "If JogType = 1 And B_8154_motion_done(intChoiceAxisNo2) = 0 Then                                  " & Chr(13) & Chr(10)
                txtfrmhelp = txtfrmhelp & "    B_8154_start_tr_move(intChoiceAxisNo2, StepSize, JogSVel, JogMVel, JogTacc, JogTacc)          " & Chr(13) & Chr(10)
                txtfrmhelp = txtfrmhelp & "ElseIf JogType = 2 Then                                                                           " & Chr(13) & Chr(10)
                txtfrmhelp = txtfrmhelp & "    If (CJog = False) Then B_8154_sv_move(intChoiceAxisNo2, JogSVel, JogMVel, JogTacc, JogTacc)   " & Chr(13) & Chr(10)
                txtfrmhelp = txtfrmhelp & "    CJog = True                                                                                   " & Chr(13) & Chr(10)
                txtfrmhelp = txtfrmhelp & "    If JogMVel * i ^ 2 < MaxSpeedLimit Then                                                       " & Chr(13) & Chr(10)
                txtfrmhelp = txtfrmhelp & "        i = i + 1                                                                                 " & Chr(13) & Chr(10)
                txtfrmhelp = txtfrmhelp & "    End If                                                                                        " & Chr(13) & Chr(10)
                txtfrmhelp = txtfrmhelp & "End If                                                                                            " & Chr(13) & Chr(10)
            ' C_XFYF adds StepSize on both axes. The two-axis samples contain no JogType test, so
            ' they take the step form whichever jog type is set.
            Case "C_XFYF"
                txtfrmhelp = ""
                txtfrmhelp = txtfrmhelp & "Jog = 1                                                                                           " & Chr(13) & Chr(10)
                txtfrmhelp = txtfrmhelp & "                                                                                                  " & Chr(13) & Chr(10)
                ' A two-axis step is sent only when both axes return 0 from B_8154_motion_done.
                ' Otherwise the press does nothing and LastX and LastY stay as they were.
                txtfrmhelp = txtfrmhelp & "If B_8154_motion_done(intChoiceAxisNo1) = 0 And B_8154_motion_done(intChoiceAxisNo2) = 0 Then                                  " & Chr(13) & Chr(10)
                txtfrmhelp = txtfrmhelp & "                                                                  " & Chr(13) & Chr(10)
                ' The two-axis move takes the card number, not the axis numbers. Its targets are
                ' LastX and LastY moved by StepSize, not StepSize alone. With LastX = 10, LastY =
                ' 20 and StepSize = 5 this sample sends (15, 25).
                txtfrmhelp = txtfrmhelp & "B_8154_start_tr_move_xy(intChoiceCardNo1, LastX + StepSize, LastY + StepSize, JogSVel, JogMVel, JogTacc, JogTacc)                                                                          " & Chr(13) & Chr(10)
                txtfrmhelp = txtfrmhelp & "                                        " & Chr(13) & Chr(10)
                ' LastX and LastY advance by the same StepSize as the target, so the next press
                ' starts from the point just sent. Without these two lines every press would send
                ' the same target again.
                txtfrmhelp = txtfrmhelp & "LastX = LastX + StepSize                                                                                   " & Chr(13) & Chr(10)
                txtfrmhelp = txtfrmhelp & "LastY = LastY + StepSize                                                       " & Chr(13) & Chr(10)
                txtfrmhelp = txtfrmhelp & "                                                                                 " & Chr(13) & Chr(10)
                txtfrmhelp = txtfrmhelp & "End If                                                                                        " & Chr(13) & Chr(10)
            ' With LastX = 10, LastY = 20 and StepSize = 5, C_XBYF sends (5, 25) and leaves LastX
            ' = 5 and LastY = 25 for the next press.
            Case "C_XBYF"
                txtfrmhelp = ""
                txtfrmhelp = txtfrmhelp & "Jog = 2                                                                                           " & Chr(13) & Chr(10)
                txtfrmhelp = txtfrmhelp & "                                                                                                  " & Chr(13) & Chr(10)
                txtfrmhelp = txtfrmhelp & "If B_8154_motion_done(intChoiceAxisNo1) = 0 And B_8154_motion_done(intChoiceAxisNo2) = 0 Then                                  " & Chr(13) & Chr(10)
                txtfrmhelp = txtfrmhelp & "                                                                  " & Chr(13) & Chr(10)
                txtfrmhelp = txtfrmhelp & "B_8154_start_tr_move_xy(intChoiceCardNo1, LastX - StepSize, LastY + StepSize, JogSVel, JogMVel, JogTacc, JogTacc)                                                                          " & Chr(13) & Chr(10)
                txtfrmhelp = txtfrmhelp & "                                        " & Chr(13) & Chr(10)
                txtfrmhelp = txtfrmhelp & "LastX = LastX - StepSize                                                                                   " & Chr(13) & Chr(10)
                txtfrmhelp = txtfrmhelp & "LastY = LastY + StepSize                                                       " & Chr(13) & Chr(10)
                txtfrmhelp = txtfrmhelp & "                                                                                 " & Chr(13) & Chr(10)
                ' No line break follows this line, so the text ends right after End If. The same
                ' holds for C_XBYB and C_XFYB, but not for C_XFYF.
                txtfrmhelp = txtfrmhelp & "End If             "
            ' C_XBYB subtracts StepSize on both axes: from LastX = 10 and LastY = 20 with StepSize
            ' = 5, it sends (5, 15).
            Case "C_XBYB"
                txtfrmhelp = ""
                txtfrmhelp = txtfrmhelp & "Jog = 3                                                                                           " & Chr(13) & Chr(10)
                txtfrmhelp = txtfrmhelp & "                                                                                                  " & Chr(13) & Chr(10)
                txtfrmhelp = txtfrmhelp & "If B_8154_motion_done(intChoiceAxisNo1) = 0 And B_8154_motion_done(intChoiceAxisNo2) = 0 Then                                  " & Chr(13) & Chr(10)
                txtfrmhelp = txtfrmhelp & "                                                                  " & Chr(13) & Chr(10)
                txtfrmhelp = txtfrmhelp & "B_8154_start_tr_move_xy(intChoiceCardNo1, LastX - StepSize, LastY - StepSize, JogSVel, JogMVel, JogTacc, JogTacc)                                                                          " & Chr(13) & Chr(10)
                txtfrmhelp = txtfrmhelp & "                                        " & Chr(13) & Chr(10)
                txtfrmhelp = txtfrmhelp & "LastX = LastX - StepSize                                                                                   " & Chr(13) & Chr(10)
                txtfrmhelp = txtfrmhelp & "LastY = LastY - StepSize                                                       " & Chr(13) & Chr(10)
                txtfrmhelp = txtfrmhelp & "                                                                                 " & Chr(13) & Chr(10)
                txtfrmhelp = txtfrmhelp & "End If             "
            ' C_XFYB moves X forward and Y back: from LastX = 10 and LastY = 20 with StepSize = 5,
            ' it sends (15, 15).
            Case "C_XFYB"
                txtfrmhelp = ""
                txtfrmhelp = txtfrmhelp & "Jog = 4                                                                                           " & Chr(13) & Chr(10)
                txtfrmhelp = txtfrmhelp & "                                                                                                  " & Chr(13) & Chr(10)
                txtfrmhelp = txtfrmhelp & "If B_8154_motion_done(intChoiceAxisNo1) = 0 And B_8154_motion_done(intChoiceAxisNo2) = 0 Then                                  " & Chr(13) & Chr(10)
                txtfrmhelp = txtfrmhelp & "                                                                  " & Chr(13) & Chr(10)
                txtfrmhelp = txtfrmhelp & "B_8154_start_tr_move_xy(intChoiceCardNo1, LastX + StepSize, LastY - StepSize, JogSVel, JogMVel, JogTacc, JogTacc)                                                                          " & Chr(13) & Chr(10)
                txtfrmhelp = txtfrmhelp & "                                        " & Chr(13) & Chr(10)
                txtfrmhelp = txtfrmhelp & "LastX = LastX + StepSize                                                                                   " & Chr(13) & Chr(10)
                txtfrmhelp = txtfrmhelp & "LastY = LastY - StepSize                                                       " & Chr(13) & Chr(10)
                txtfrmhelp = txtfrmhelp & "                                                                                 " & Chr(13) & Chr(10)
                txtfrmhelp = txtfrmhelp & "End If             "

        End Select
        ' The whole text box is replaced on every call, including calls whose name matched no
        ' case.
        frmhelpa.TextBox1.Text = txtfrmhelp


    End Sub

  
End Class
