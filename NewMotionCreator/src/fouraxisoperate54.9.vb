Option Strict Off
Option Explicit On
''' <summary>
''' Fills the four panels from the stored settings of their axes; the Next Card / Next Axis
''' handlers call it (fouraxisoperate54-8154-2.vb:414). As fouraxisoperate58's DisplayData.
''' </summary>
Partial Friend Class fouraxisoperate54
	Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' DisplayData only reads the stored per-axis arrays and the four
    ''' intChoiceCardNo/intChoiceAxisNo pairs, and it writes nothing back to them. Every array it
    ''' indexes must already be sized by ReDim, and each chosen axis number must lie within those
    ''' bounds, or the first access throws. Panels 1 to 4 follow the same steps, and each panel is
    ''' driven only by its own intChoiceAxisNo value.
    ''' </summary>
    Private Sub DisplayData()


        ' A repeat mode of 0 means OFF. Any other value checks ON.
        If Single_axis_move_repeat_mode(intChoiceAxisNo1) = 0 Then
            ' Both buttons of each pair are set, so the pair ends consistent even if the two
            ' buttons do not share a container for automatic radio grouping. Assigning Checked
            ' raises CheckedChanged on any button whose value actually changes.
            Repeat_Mode_ON_1.Checked = False
            Repeat_Mode_OFF_1.Checked = True
        Else
            Repeat_Mode_ON_1.Checked = True
            Repeat_Mode_OFF_1.Checked = False
        End If
        ' A profile of 0 selects the T-curve. Any other value selects the S-curve.
        If Single_axis_move_profile(intChoiceAxisNo1) = 0 Then
            Vel_S_Curve_1.Checked = False
            Vel_T_Curve_1.Checked = True
        Else
            Vel_S_Curve_1.Checked = True
            Vel_T_Curve_1.Checked = False
        End If
        ' An SVON_logic of 0 checks the "_0" button. Any other value checks "_1".
        If SVON_logic(intChoiceAxisNo1) = 0 Then
            grp_SVON_logic_A_1.Checked = False
            grp_SVON_logic_A_0.Checked = True
        Else
            grp_SVON_logic_A_1.Checked = True
            grp_SVON_logic_A_0.Checked = False
        End If

        ' Str puts a leading space before zero and positive numbers and a minus sign before
        ' negative ones. So 150 shows as " 150" and -150 as "-150", and any code that reads these
        ' boxes back sees that space.
        Distance1.Text = Str(Single_axis_move_position_rel(intChoiceAxisNo1))
        Position1_1.Text = Str(Single_axis_move_position_abs1(intChoiceAxisNo1))
        Position1_2.Text = Str(Single_axis_move_position_abs2(intChoiceAxisNo1))
        Start_Velocity_1.Text = Str(Single_axis_move_speed_min(intChoiceAxisNo1))
        Maximum_Velocity_1.Text = Str(Single_axis_move_speed_max(intChoiceAxisNo1))
        T_Acceleration_1.Text = Str(Single_axis_move_time_acc(intChoiceAxisNo1))
        T_Deceleration_1.Text = Str(Single_axis_move_time_dec(intChoiceAxisNo1))
        S_Acceleration_1.Text = Str(Single_axis_move_s_vsacc(intChoiceAxisNo1))
        S_Deceleration_1.Text = Str(Single_axis_move_s_vsdec(intChoiceAxisNo1))

        ' The stored delay is divided by 1000 for display, so 2500 shows as 2.5.
        Move_Delay_1.Text = Str(Single_axis_move_delay(intChoiceAxisNo1) / 1000)

        ' The S-curve fields are only editable when the profile is nonzero. This must match
        ' the T/S choice above.
        If Single_axis_move_profile(intChoiceAxisNo1) = 0 Then
            ' With profile 0 the S fields still show the stored values filled in above, but they
            ' are greyed out so they cannot be edited.
            S_Acceleration_1.Enabled = False
            S_Deceleration_1.Enabled = False
        Else
            S_Acceleration_1.Enabled = True
            S_Deceleration_1.Enabled = True
        End If


        ' Panel 2 repeats panel 1's three radio choices for intChoiceAxisNo2, using the
        ' grp_SVON_logic_B buttons in place of the A ones. If two panels name the same axis, they
        ' show identical values.
        If Single_axis_move_repeat_mode(intChoiceAxisNo2) = 0 Then
            Repeat_Mode_ON_2.Checked = False
            Repeat_Mode_OFF_2.Checked = True
        Else
            Repeat_Mode_ON_2.Checked = True
            Repeat_Mode_OFF_2.Checked = False
        End If
        If Single_axis_move_profile(intChoiceAxisNo2) = 0 Then
            Vel_S_Curve_2.Checked = False
            Vel_T_Curve_2.Checked = True
        Else
            Vel_S_Curve_2.Checked = True
            Vel_T_Curve_2.Checked = False
        End If
        If SVON_logic(intChoiceAxisNo2) = 0 Then
            grp_SVON_logic_B_1.Checked = False
            grp_SVON_logic_B_0.Checked = True
        Else
            grp_SVON_logic_B_1.Checked = True
            grp_SVON_logic_B_0.Checked = False
        End If

        ' These fields come from the same arrays as panel 1, indexed by intChoiceAxisNo2 instead
        ' of intChoiceAxisNo1.
        Distance2.Text = Str(Single_axis_move_position_rel(intChoiceAxisNo2))
        Position2_1.Text = Str(Single_axis_move_position_abs1(intChoiceAxisNo2))
        Position2_2.Text = Str(Single_axis_move_position_abs2(intChoiceAxisNo2))
        Start_Velocity_2.Text = Str(Single_axis_move_speed_min(intChoiceAxisNo2))
        Maximum_Velocity_2.Text = Str(Single_axis_move_speed_max(intChoiceAxisNo2))
        T_Acceleration_2.Text = Str(Single_axis_move_time_acc(intChoiceAxisNo2))
        T_Deceleration_2.Text = Str(Single_axis_move_time_dec(intChoiceAxisNo2))
        S_Acceleration_2.Text = Str(Single_axis_move_s_vsacc(intChoiceAxisNo2))
        S_Deceleration_2.Text = Str(Single_axis_move_s_vsdec(intChoiceAxisNo2))

        ' The delay uses the same scaling of division by 1000, so a stored 500 shows as " 0.5".
        Move_Delay_2.Text = Str(Single_axis_move_delay(intChoiceAxisNo2) / 1000)

        ' This enable test must stay in step with the T/S test for panel 2 above, or the S fields
        ' could be editable while the T-curve is shown.
        If Single_axis_move_profile(intChoiceAxisNo2) = 0 Then
            S_Acceleration_2.Enabled = False
            S_Deceleration_2.Enabled = False
        Else
            S_Acceleration_2.Enabled = True
            S_Deceleration_2.Enabled = True
        End If


        ' Panel 3 repeats the same three choices for intChoiceAxisNo3, using the grp_SVON_logic_C
        ' buttons.
        If Single_axis_move_repeat_mode(intChoiceAxisNo3) = 0 Then
            Repeat_Mode_ON_3.Checked = False
            Repeat_Mode_OFF_3.Checked = True
        Else
            Repeat_Mode_ON_3.Checked = True
            Repeat_Mode_OFF_3.Checked = False
        End If
        If Single_axis_move_profile(intChoiceAxisNo3) = 0 Then
            Vel_S_Curve_3.Checked = False
            Vel_T_Curve_3.Checked = True
        Else
            Vel_S_Curve_3.Checked = True
            Vel_T_Curve_3.Checked = False
        End If
        If SVON_logic(intChoiceAxisNo3) = 0 Then
            grp_SVON_logic_C_1.Checked = False
            grp_SVON_logic_C_0.Checked = True
        Else
            grp_SVON_logic_C_1.Checked = True
            grp_SVON_logic_C_0.Checked = False
        End If
        ' These fields come from the shared arrays, indexed by intChoiceAxisNo3.
        Distance3.Text = Str(Single_axis_move_position_rel(intChoiceAxisNo3))
        Position3_1.Text = Str(Single_axis_move_position_abs1(intChoiceAxisNo3))
        Position3_2.Text = Str(Single_axis_move_position_abs2(intChoiceAxisNo3))
        Start_Velocity_3.Text = Str(Single_axis_move_speed_min(intChoiceAxisNo3))
        Maximum_Velocity_3.Text = Str(Single_axis_move_speed_max(intChoiceAxisNo3))
        T_Acceleration_3.Text = Str(Single_axis_move_time_acc(intChoiceAxisNo3))
        T_Deceleration_3.Text = Str(Single_axis_move_time_dec(intChoiceAxisNo3))
        S_Acceleration_3.Text = Str(Single_axis_move_s_vsacc(intChoiceAxisNo3))
        S_Deceleration_3.Text = Str(Single_axis_move_s_vsdec(intChoiceAxisNo3))

        ' A stored delay of 1000 shows as " 1" here.
        Move_Delay_3.Text = Str(Single_axis_move_delay(intChoiceAxisNo3) / 1000)

        ' This test matches the profile test for panel 3, so the S fields are enabled only when
        ' the S-curve button is checked.
        If Single_axis_move_profile(intChoiceAxisNo3) = 0 Then
            S_Acceleration_3.Enabled = False
            S_Deceleration_3.Enabled = False
        Else
            S_Acceleration_3.Enabled = True
            S_Deceleration_3.Enabled = True
        End If


        ' Panel 4 repeats the same three choices for intChoiceAxisNo4, using the grp_SVON_logic_D
        ' buttons.
        If Single_axis_move_repeat_mode(intChoiceAxisNo4) = 0 Then
            Repeat_Mode_ON_4.Checked = False
            Repeat_Mode_OFF_4.Checked = True
        Else
            Repeat_Mode_ON_4.Checked = True
            Repeat_Mode_OFF_4.Checked = False
        End If

        If Single_axis_move_profile(intChoiceAxisNo4) = 0 Then
            Vel_S_Curve_4.Checked = False
            Vel_T_Curve_4.Checked = True
        Else
            Vel_S_Curve_4.Checked = True
            Vel_T_Curve_4.Checked = False
        End If
        If SVON_logic(intChoiceAxisNo4) = 0 Then
            grp_SVON_logic_D_1.Checked = False
            grp_SVON_logic_D_0.Checked = True
        Else
            grp_SVON_logic_D_1.Checked = True
            grp_SVON_logic_D_0.Checked = False
        End If
        ' These fields come from the shared arrays, indexed by intChoiceAxisNo4.
        Distance4.Text = Str(Single_axis_move_position_rel(intChoiceAxisNo4))
        Position4_1.Text = Str(Single_axis_move_position_abs1(intChoiceAxisNo4))
        Position4_2.Text = Str(Single_axis_move_position_abs2(intChoiceAxisNo4))
        Start_Velocity_4.Text = Str(Single_axis_move_speed_min(intChoiceAxisNo4))
        Maximum_Velocity_4.Text = Str(Single_axis_move_speed_max(intChoiceAxisNo4))
        T_Acceleration_4.Text = Str(Single_axis_move_time_acc(intChoiceAxisNo4))
        T_Deceleration_4.Text = Str(Single_axis_move_time_dec(intChoiceAxisNo4))
        S_Acceleration_4.Text = Str(Single_axis_move_s_vsacc(intChoiceAxisNo4))
        S_Deceleration_4.Text = Str(Single_axis_move_s_vsdec(intChoiceAxisNo4))

        ' The delay uses the same division by 1000 as the other panels.
        Move_Delay_4.Text = Str(Single_axis_move_delay(intChoiceAxisNo4) / 1000)

        ' This is the last S-field enable, and it follows the same rule as panels 1 to 3.
        If Single_axis_move_profile(intChoiceAxisNo4) = 0 Then
            S_Acceleration_4.Enabled = False
            S_Deceleration_4.Enabled = False
        Else
            S_Acceleration_4.Enabled = True
            S_Deceleration_4.Enabled = True
        End If

        ' The & operator turns an Integer into text without Str's leading space, so card 1 axis 3
        ' gives "Card 1 Axis 3". Before any choice is assigned, all four headings read "Card 0
        ' Axis 0", because Integer fields start at zero.
        Frame6.Text = "Card " & intChoiceCardNo1 & " Axis " & intChoiceAxisNo1
        Frame8.Text = "Card " & intChoiceCardNo2 & " Axis " & intChoiceAxisNo2
        Frame10.Text = "Card " & intChoiceCardNo3 & " Axis " & intChoiceAxisNo3
        Frame12.Text = "Card " & intChoiceCardNo4 & " Axis " & intChoiceAxisNo4


        ' There is no space between "Axis" and the number here, so axis 2 gives "Axis2 Reset",
        ' while the labels below give "Axis 2:".
        Button1.Text = "Axis" & intChoiceAxisNo1 & " Reset"
        Button2.Text = "Axis" & intChoiceAxisNo2 & " Reset"
        Button3.Text = "Axis" & intChoiceAxisNo3 & " Reset"
        Button4.Text = "Axis" & intChoiceAxisNo4 & " Reset"

        ' Labels 20, 21, 110 and 112 serve panels 1 to 4 in that order.
        Label20.Text = "Axis " & intChoiceAxisNo1 & ":"
        Label21.Text = "Axis " & intChoiceAxisNo2 & ":"
        Label110.Text = "Axis " & intChoiceAxisNo3 & ":"
        Label112.Text = "Axis " & intChoiceAxisNo4 & ":"
        ' The frames map to panels out of name order: Frame9 goes with panel 1, Frame2 with panel
        ' 2, Frame4 with panel 3 and Frame5 with panel 4. Changing a panel's axis source therefore
        ' means changing the matching frame here.
        Frame9.Text = "Axis " & intChoiceAxisNo1
        Frame2.Text = "Axis " & intChoiceAxisNo2
        Frame4.Text = "Axis " & intChoiceAxisNo3
        Frame5.Text = "Axis " & intChoiceAxisNo4
    End Sub
End Class
