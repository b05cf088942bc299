Option Strict Off
Option Explicit On
Imports VB = Microsoft.VisualBasic
Partial Friend Class Config54
	Inherits System.Windows.Forms.Form

	''' <summary>
	''' WithEvents is what lets the Handles clauses below attach to these boxes. Boxes 1 to 9 each
	''' own one bit of the selected axis's int_factor mask; the bit values are listed in box 0's
	''' handler.
	''' </summary>
	Public WithEvents grp_chk_int_factor_1 As System.Windows.Forms.CheckBox
	Public WithEvents grp_chk_int_factor_2 As System.Windows.Forms.CheckBox
	Public WithEvents grp_chk_int_factor_3 As System.Windows.Forms.CheckBox
	Public WithEvents grp_chk_int_factor_4 As System.Windows.Forms.CheckBox
	Public WithEvents grp_chk_int_factor_5 As System.Windows.Forms.CheckBox
	Public WithEvents grp_chk_int_factor_6 As System.Windows.Forms.CheckBox
	Public WithEvents grp_chk_int_factor_7 As System.Windows.Forms.CheckBox
	Public WithEvents grp_chk_int_factor_8 As System.Windows.Forms.CheckBox
	Public WithEvents grp_chk_int_factor_9 As System.Windows.Forms.CheckBox
	''' <summary>
	''' Each keystroke here raises the TextChanged handler below, so partial entries are checked
	''' while they are still being typed rather than once at the end.
	''' </summary>
	Public WithEvents txt_move_ratio As System.Windows.Forms.TextBox

#Region "Event Procedures"


    ''' <summary>
    ''' Every handler below acts only while DefInstance.IsLoaded is True; at any other time
    ''' the control changes on screen but nothing is stored or sent.
    ''' </summary>
    Private Sub grp_org_logic_0_CheckedChanged(sender As Object, e As EventArgs) Handles grp_org_logic_0.CheckedChanged
        ' Every array in these handlers is indexed by intChoiceAxisNo as it stands when the event
        ' fires, so a change lands on whichever axis is selected at that moment.
        If DefInstance.IsLoaded Then
            ' CheckedChanged fires for the control losing its check as well as the one gaining it;
            ' acting only on the checked one stores and sends once per choice. sender is
            ' late-bound here, which relies on Option Strict Off.
            If sender.Checked Then
                ' The value is written to the array before the call because the call's arguments
                ' are read from the same arrays. Reversing the two steps would send the old origin
                ' logic to the card.
                org_logic(intChoiceAxisNo) = 0
                ' The home settings go to the card in one call, so changing any one of them
                ' re-sends the other four as stored for this axis.
                B_8154_set_home_config(intChoiceAxisNo, Home_mode(intChoiceAxisNo), _
                    org_logic(intChoiceAxisNo), ez_logic(intChoiceAxisNo), ez_count(intChoiceAxisNo), _
                    ERC_Out(intChoiceAxisNo))
            End If
        End If
    End Sub


    ''' <summary>
    ''' Nothing here checks check1_flag, unlike the int_factor boxes. So code that checks this
    ''' button while IsLoaded is True also stores 1 and sends the home settings, just as a click
    ''' would.
    ''' </summary>
    Private Sub grp_org_logic_1_CheckedChanged(sender As Object, e As EventArgs) Handles grp_org_logic_1.CheckedChanged
        If DefInstance.IsLoaded Then
            If sender.Checked Then
                org_logic(intChoiceAxisNo) = 1
                B_8154_set_home_config(intChoiceAxisNo, Home_mode(intChoiceAxisNo), _
                    org_logic(intChoiceAxisNo), ez_logic(intChoiceAxisNo), ez_count(intChoiceAxisNo), _
                    ERC_Out(intChoiceAxisNo))
            End If
        End If
    End Sub


    ''' <summary>
    ''' Only ez_logic changes here. With org_logic 1 and ez_logic 1 stored, checking this button
    ''' sends origin logic 1 and EZ logic 0 in the same call, with Home_mode, ez_count and ERC_Out
    ''' as before.
    ''' </summary>
    Private Sub grp_EZ_logic_0_CheckedChanged(sender As Object, e As EventArgs) Handles grp_EZ_logic_0.CheckedChanged
        If DefInstance.IsLoaded Then
            If sender.Checked Then
                ez_logic(intChoiceAxisNo) = 0
                B_8154_set_home_config(intChoiceAxisNo, Home_mode(intChoiceAxisNo), _
                    org_logic(intChoiceAxisNo), ez_logic(intChoiceAxisNo), ez_count(intChoiceAxisNo), _
                    ERC_Out(intChoiceAxisNo))
            End If
        End If
    End Sub


    ''' <summary>
    ''' The origin and EZ handlers all send the full set, so whichever of them ran last, the card
    ''' receives the latest stored origin logic and EZ logic together.
    ''' </summary>
    Private Sub grp_EZ_logic_1_CheckedChanged(sender As Object, e As EventArgs) Handles grp_EZ_logic_1.CheckedChanged
        If DefInstance.IsLoaded Then
            If sender.Checked Then
                ez_logic(intChoiceAxisNo) = 1
                B_8154_set_home_config(intChoiceAxisNo, Home_mode(intChoiceAxisNo), _
                    org_logic(intChoiceAxisNo), ez_logic(intChoiceAxisNo), ez_count(intChoiceAxisNo), _
                    ERC_Out(intChoiceAxisNo))
            End If
        End If
    End Sub


    ''' <summary>
    ''' The sd logic, latch and mode travel together in one call, so each of these handlers re-sends
    ''' the other two as stored.
    ''' </summary>
    Private Sub grp_sd_logic_0_CheckedChanged(sender As Object, e As EventArgs) Handles grp_sd_logic_0.CheckedChanged
        ' sd_logic is written first because the call is built from the three arrays at the moment
        ' it runs. With latch 1 and mode 0 stored, this sends logic 0, latch 1, mode 0.
        If DefInstance.IsLoaded Then
            If sender.Checked Then
                sd_logic(intChoiceAxisNo) = 0
                B_8154_set_sd(intChoiceAxisNo, sd_logic(intChoiceAxisNo), sd_latch(intChoiceAxisNo), sd_mode(intChoiceAxisNo))
            End If
        End If
    End Sub


    ''' <summary>
    ''' This is the same call as above with sd_logic now 1. With latch 0 and mode 1 stored, the card
    ''' gets logic 1, latch 0, mode 1.
    ''' </summary>
    Private Sub grp_sd_logic_1_CheckedChanged(sender As Object, e As EventArgs) Handles grp_sd_logic_1.CheckedChanged
        If DefInstance.IsLoaded Then
            If sender.Checked Then
                sd_logic(intChoiceAxisNo) = 1
                B_8154_set_sd(intChoiceAxisNo, sd_logic(intChoiceAxisNo), sd_latch(intChoiceAxisNo), sd_mode(intChoiceAxisNo))
            End If
        End If
    End Sub


    ''' <summary>
    ''' Only sd_mode changes here. sd_logic and sd_latch go out with whatever values are already
    ''' stored for this axis.
    ''' </summary>
    Private Sub grp_sd_mode_0_CheckedChanged(sender As Object, e As EventArgs) Handles grp_sd_mode_0.CheckedChanged
        If DefInstance.IsLoaded Then
            If sender.Checked Then
                sd_mode(intChoiceAxisNo) = 0
                B_8154_set_sd(intChoiceAxisNo, sd_logic(intChoiceAxisNo), sd_latch(intChoiceAxisNo), sd_mode(intChoiceAxisNo))
            End If
        End If
    End Sub


    ''' <summary>
    ''' This stores mode 1. The argument order stays logic, latch, mode, so the value just written
    ''' travels last in the call.
    ''' </summary>
    Private Sub grp_sd_mode_1_CheckedChanged(sender As Object, e As EventArgs) Handles grp_sd_mode_1.CheckedChanged
        If DefInstance.IsLoaded Then
            If sender.Checked Then
                sd_mode(intChoiceAxisNo) = 1
                B_8154_set_sd(intChoiceAxisNo, sd_logic(intChoiceAxisNo), sd_latch(intChoiceAxisNo), sd_mode(intChoiceAxisNo))
            End If
        End If
    End Sub


    ''' <summary>
    ''' Only sd_latch changes here. With logic 1 and mode 1 stored, this sends 1, 0, 1.
    ''' </summary>
    Private Sub grp_sd_latch_0_CheckedChanged(sender As Object, e As EventArgs) Handles grp_sd_latch_0.CheckedChanged
        If DefInstance.IsLoaded Then
            If sender.Checked Then
                sd_latch(intChoiceAxisNo) = 0
                B_8154_set_sd(intChoiceAxisNo, sd_logic(intChoiceAxisNo), sd_latch(intChoiceAxisNo), sd_mode(intChoiceAxisNo))
            End If
        End If
    End Sub


    ''' <summary>
    ''' This stores latch 1 and then re-sends it with the stored logic and mode. It is the last of
    ''' the six handlers that share this call.
    ''' </summary>
    Private Sub grp_sd_latch_1_CheckedChanged(sender As Object, e As EventArgs) Handles grp_sd_latch_1.CheckedChanged
        If DefInstance.IsLoaded Then
            If sender.Checked Then
                sd_latch(intChoiceAxisNo) = 1
                B_8154_set_sd(intChoiceAxisNo, sd_logic(intChoiceAxisNo), sd_latch(intChoiceAxisNo), sd_mode(intChoiceAxisNo))
            End If
        End If
    End Sub


    ''' <summary>
    ''' Each box passes its own index, 0 to 7, straight through as the output mode; no mapping is
    ''' applied here.
    ''' </summary>
    Private Sub grp_PLS_outmode_0_CheckedChanged(sender As Object, e As EventArgs) Handles grp_PLS_outmode_0.CheckedChanged
        ' 0 is stored and sent as is. The eight outmode handlers differ only in the constant, and
        ' each constant equals the number at the end of its control's name.
        If DefInstance.IsLoaded Then
            If sender.Checked Then
                PLS_outmode(intChoiceAxisNo) = 0
                B_8154_set_pls_outmode(intChoiceAxisNo, PLS_outmode(intChoiceAxisNo))
            End If
        End If
    End Sub

    ''' <summary>
    ''' This stores and sends output mode 1 for the selected axis.
    ''' </summary>
    Private Sub grp_PLS_outmode_1_CheckedChanged(sender As Object, e As EventArgs) Handles grp_PLS_outmode_1.CheckedChanged
        If DefInstance.IsLoaded Then
            If sender.Checked Then
                PLS_outmode(intChoiceAxisNo) = 1
                B_8154_set_pls_outmode(intChoiceAxisNo, PLS_outmode(intChoiceAxisNo))
            End If
        End If
    End Sub

    ''' <summary>
    ''' This stores and sends 2. If the axis previously held 5, the array and the card now both get
    ''' 2, and the earlier value is simply overwritten.
    ''' </summary>
    Private Sub grp_PLS_outmode_2_CheckedChanged(sender As Object, e As EventArgs) Handles grp_PLS_outmode_2.CheckedChanged
        If DefInstance.IsLoaded Then
            If sender.Checked Then
                PLS_outmode(intChoiceAxisNo) = 2
                B_8154_set_pls_outmode(intChoiceAxisNo, PLS_outmode(intChoiceAxisNo))
            End If
        End If
    End Sub


    ''' <summary>
    ''' This stores and sends output mode 3.
    ''' </summary>
    Private Sub grp_PLS_outmode_3_CheckedChanged(sender As Object, e As EventArgs) Handles grp_PLS_outmode_3.CheckedChanged
        If DefInstance.IsLoaded Then
            If sender.Checked Then
                PLS_outmode(intChoiceAxisNo) = 3
                B_8154_set_pls_outmode(intChoiceAxisNo, PLS_outmode(intChoiceAxisNo))
            End If
        End If
    End Sub

    ''' <summary>
    ''' This stores and sends output mode 4.
    ''' </summary>
    Private Sub grp_PLS_outmode_4_CheckedChanged(sender As Object, e As EventArgs) Handles grp_PLS_outmode_4.CheckedChanged
        If DefInstance.IsLoaded Then
            If sender.Checked Then
                PLS_outmode(intChoiceAxisNo) = 4
                B_8154_set_pls_outmode(intChoiceAxisNo, PLS_outmode(intChoiceAxisNo))
            End If
        End If
    End Sub

    ''' <summary>
    ''' This stores and sends output mode 5.
    ''' </summary>
    Private Sub grp_PLS_outmode_5_CheckedChanged(sender As Object, e As EventArgs) Handles grp_PLS_outmode_5.CheckedChanged
        If DefInstance.IsLoaded Then
            If sender.Checked Then
                PLS_outmode(intChoiceAxisNo) = 5
                B_8154_set_pls_outmode(intChoiceAxisNo, PLS_outmode(intChoiceAxisNo))
            End If
        End If
    End Sub


    ''' <summary>
    ''' This stores and sends output mode 6.
    ''' </summary>
    Private Sub grp_PLS_outmode_6_CheckedChanged(sender As Object, e As EventArgs) Handles grp_PLS_outmode_6.CheckedChanged
        If DefInstance.IsLoaded Then
            If sender.Checked Then
                PLS_outmode(intChoiceAxisNo) = 6
                B_8154_set_pls_outmode(intChoiceAxisNo, PLS_outmode(intChoiceAxisNo))
            End If
        End If
    End Sub

    ''' <summary>
    ''' 7 is the highest value these handlers produce, so the outmode handlers only ever store
    ''' values from 0 to 7.
    ''' </summary>
    Private Sub grp_PLS_outmode_7_CheckedChanged(sender As Object, e As EventArgs) Handles grp_PLS_outmode_7.CheckedChanged
        If DefInstance.IsLoaded Then
            If sender.Checked Then
                PLS_outmode(intChoiceAxisNo) = 7
                B_8154_set_pls_outmode(intChoiceAxisNo, PLS_outmode(intChoiceAxisNo))
            End If
        End If
    End Sub


    ''' <summary>
    ''' Feedback source is sent on its own, with no other setting bundled in.
    ''' </summary>
    Private Sub grp_Feedback_Src_0_CheckedChanged(sender As Object, e As EventArgs) Handles grp_Feedback_Src_0.CheckedChanged
        ' This stores 0 and sends it alone. No other array is read, so the other settings for the
        ' axis are not re-sent by this change.
        If DefInstance.IsLoaded Then
            If sender.Checked Then
                Feedback_Src(intChoiceAxisNo) = 0
                B_8154_set_feedback_src(intChoiceAxisNo, Feedback_Src(intChoiceAxisNo))
            End If
        End If
    End Sub


    ''' <summary>
    ''' This stores and sends feedback source 1 for the selected axis.
    ''' </summary>
    Private Sub grp_Feedback_Src_1_CheckedChanged(sender As Object, e As EventArgs) Handles grp_Feedback_Src_1.CheckedChanged
        If DefInstance.IsLoaded Then
            If sender.Checked Then
                Feedback_Src(intChoiceAxisNo) = 1
                B_8154_set_feedback_src(intChoiceAxisNo, Feedback_Src(intChoiceAxisNo))
            End If
        End If
    End Sub


    ''' <summary>
    ''' The handler's name does not match its control; the Handles clause is what binds it to
    ''' txt_move_ratio. The IsLoaded test comes before On Error, so while the form is not loaded the
    ''' procedure returns without parsing anything.
    ''' </summary>
    Private Sub Text1_TextChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles txt_move_ratio.TextChanged
        If DefInstance.IsLoaded Then
            ' The trap covers everything from here to Exit Sub, including the call to the card. A
            ' failure in the send therefore shows the same float message as a failed conversion.
            On Error GoTo ERROR_HANDLER
            ' A lone "-" is what the box holds just after a minus sign is typed; it gets a message
            ' and nothing is stored or sent, so the text is left for the user to keep typing.
            If txt_move_ratio.Text = "-" Then
                MsgBox("Move Ratio must be grater than '0' ")
            Else
                ' The assignment converts the text to Double, which Option Strict Off allows
                ' without an explicit cast.
                If IsNumeric(txt_move_ratio.Text) Then
                    ' IsNumeric accepts forms such as "1e3", which this assignment turns into
                    ' 1000. Where the period is the decimal separator, "2.5" is stored as 2.5 and
                    ' then sent by the call below.
                    move_ratio(intChoiceAxisNo) = txt_move_ratio.Text
                Else
                    ' Empty or non-numeric text is replaced with the stored ratio. Setting Text
                    ' raises TextChanged again; that inner pass sees a number, stores the same
                    ' value and sends it, and then this pass sends it once more.
                    txt_move_ratio.Text = Format(move_ratio(intChoiceAxisNo), "")
                End If
                ' Reached from both branches, so rejected input still re-sends the stored ratio
                ' for this axis.
                B_8154_set_move_ratio(intChoiceAxisNo, move_ratio(intChoiceAxisNo))
            End If
            ' Without this line, every accepted entry would fall through into the label and show
            ' the error message.
            Exit Sub
ERROR_HANDLER:
            ' Any runtime error raised in the conversion or the send lands here; move_ratio keeps
            ' whatever it held before the failing step.
            MsgBox("Float Number required ")
        End If
    End Sub

    ''' <summary>
    ''' The input mode and input logic share one call, so both groups of handlers send the current
    ''' pair for this axis.
    ''' </summary>
    Private Sub grp_PLS_Iptmode_0_CheckedChanged(sender As Object, e As EventArgs) Handles grp_PLS_Iptmode_0.CheckedChanged
        ' Input mode 0 is sent together with the PLS_logic stored for this axis. The four Iptmode
        ' handlers pass 0 to 3 straight through without any mapping.
        If DefInstance.IsLoaded Then
            If sender.Checked Then
                PLS_Iptmode(intChoiceAxisNo) = 0
                B_8154_set_pls_iptmode(intChoiceAxisNo, PLS_Iptmode(intChoiceAxisNo), PLS_logic(intChoiceAxisNo))
            End If
        End If
    End Sub


    ''' <summary>
    ''' This stores input mode 1. With PLS_logic 0 stored, the call sends the pair (1, 0).
    ''' </summary>
    Private Sub grp_PLS_Iptmode_1_CheckedChanged(sender As Object, e As EventArgs) Handles grp_PLS_Iptmode_1.CheckedChanged
        If DefInstance.IsLoaded Then
            If sender.Checked Then
                PLS_Iptmode(intChoiceAxisNo) = 1
                B_8154_set_pls_iptmode(intChoiceAxisNo, PLS_Iptmode(intChoiceAxisNo), PLS_logic(intChoiceAxisNo))
            End If
        End If
    End Sub


    ''' <summary>
    ''' This stores input mode 2 and sends it with the stored input logic.
    ''' </summary>
    Private Sub grp_PLS_Iptmode_2_CheckedChanged(sender As Object, e As EventArgs) Handles grp_PLS_Iptmode_2.CheckedChanged
        If DefInstance.IsLoaded Then
            If sender.Checked Then
                PLS_Iptmode(intChoiceAxisNo) = 2
                B_8154_set_pls_iptmode(intChoiceAxisNo, PLS_Iptmode(intChoiceAxisNo), PLS_logic(intChoiceAxisNo))
            End If
        End If
    End Sub


    ''' <summary>
    ''' This stores input mode 3, the highest value these four handlers produce, and sends it with
    ''' the stored logic.
    ''' </summary>
    Private Sub grp_PLS_Iptmode_3_CheckedChanged(sender As Object, e As EventArgs) Handles grp_PLS_Iptmode_3.CheckedChanged
        If DefInstance.IsLoaded Then
            If sender.Checked Then
                PLS_Iptmode(intChoiceAxisNo) = 3
                B_8154_set_pls_iptmode(intChoiceAxisNo, PLS_Iptmode(intChoiceAxisNo), PLS_logic(intChoiceAxisNo))
            End If
        End If
    End Sub

    ''' <summary>
    ''' Only the logic half of the pair changes here. With input mode 2 stored, this sends (2, 0).
    ''' </summary>
    Private Sub grp_PLS_logic_0_CheckedChanged(sender As Object, e As EventArgs) Handles grp_PLS_logic_0.CheckedChanged
        If DefInstance.IsLoaded Then
            If sender.Checked Then
                PLS_logic(intChoiceAxisNo) = 0
                B_8154_set_pls_iptmode(intChoiceAxisNo, PLS_Iptmode(intChoiceAxisNo), PLS_logic(intChoiceAxisNo))
            End If
        End If
    End Sub


    ''' <summary>
    ''' This stores logic 1. With input mode 3 stored, this sends (3, 1).
    ''' </summary>
    Private Sub grp_PLS_logic_1_CheckedChanged(sender As Object, e As EventArgs) Handles grp_PLS_logic_1.CheckedChanged
        If DefInstance.IsLoaded Then
            If sender.Checked Then
                PLS_logic(intChoiceAxisNo) = 1
                B_8154_set_pls_iptmode(intChoiceAxisNo, PLS_Iptmode(intChoiceAxisNo), PLS_logic(intChoiceAxisNo))
            End If
        End If
    End Sub


    ''' <summary>
    ''' Latch logic and latch source each go out in their own call.
    ''' </summary>
    Private Sub grp_ltc_logic_0_CheckedChanged(sender As Object, e As EventArgs) Handles grp_ltc_logic_0.CheckedChanged
        ' This stores latch logic 0 and sends it in its own call. The latch source is not re-sent
        ' here.
        If DefInstance.IsLoaded Then
            If sender.Checked Then
                ltc_logic(intChoiceAxisNo) = 0
                B_8154_set_ltc_logic(intChoiceAxisNo, ltc_logic(intChoiceAxisNo))
            End If
        End If
    End Sub


    ''' <summary>
    ''' This stores and sends latch logic 1 for the selected axis.
    ''' </summary>
    Private Sub grp_ltc_logic_1_CheckedChanged(sender As Object, e As EventArgs) Handles grp_ltc_logic_1.CheckedChanged
        If DefInstance.IsLoaded Then
            If sender.Checked Then
                ltc_logic(intChoiceAxisNo) = 1
                B_8154_set_ltc_logic(intChoiceAxisNo, ltc_logic(intChoiceAxisNo))
            End If
        End If
    End Sub


    ''' <summary>
    ''' This stores latch source 0. The call carries only this value, so ltc_logic stays as last
    ''' sent.
    ''' </summary>
    Private Sub grp_ltc_src_0_CheckedChanged(sender As Object, e As EventArgs) Handles grp_ltc_src_0.CheckedChanged
        If DefInstance.IsLoaded Then
            If sender.Checked Then
                ltc_src(intChoiceAxisNo) = 0
                B_8154_set_latch_source(intChoiceAxisNo, ltc_src(intChoiceAxisNo))
            End If
        End If
    End Sub


    ''' <summary>
    ''' This stores and sends latch source 1 for the selected axis.
    ''' </summary>
    Private Sub grp_ltc_src_1_CheckedChanged(sender As Object, e As EventArgs) Handles grp_ltc_src_1.CheckedChanged
        If DefInstance.IsLoaded Then
            If sender.Checked Then
                ltc_src(intChoiceAxisNo) = 1
                B_8154_set_latch_source(intChoiceAxisNo, ltc_src(intChoiceAxisNo))
            End If
        End If
    End Sub


    ''' <summary>
    ''' The int_factor handlers do not test Checked; they act on every change, ticked or cleared.
    ''' </summary>
    Private Sub grp_chk_int_factor_0_CheckedChanged(sender As Object, e As EventArgs) Handles grp_chk_int_factor_0.CheckedChanged
        If DefInstance.IsLoaded Then
            ' Lets code set the boxes to match a stored mask without each box writing a bit back
            ' and sending it.
            If check1_flag = 1 Then Exit Sub
            ' Bit values for boxes 0 to 9 are 1, 2, 4, 16, 32, 64, 128, 1024, 2048 and 4096. No
            ' box sets or clears 8, 256 or 512, and every bit other than the box's own is kept as
            ' it is.
            Dim tmp As Integer = 1
            ' The box is read through its own field rather than sender, and through CheckState
            ' rather than Checked, so all three states can be told apart.
            If grp_chk_int_factor_0.CheckState = CheckState.Unchecked Then
                ' Subtracting the masked bit clears only that bit: with 21 (16+4+1) and tmp 4, 21
                ' - 4 = 17. If the bit is already clear, the subtraction is 0 and the mask is
                ' unchanged.
                int_factor(intChoiceAxisNo) = int_factor(intChoiceAxisNo) - (int_factor(intChoiceAxisNo) And tmp)
            ElseIf grp_chk_int_factor_0.CheckState = CheckState.Checked Then
                ' Or sets the bit and leaves the others; setting a bit already set changes
                ' nothing.
                int_factor(intChoiceAxisNo) = (int_factor(intChoiceAxisNo)) Or tmp
            End If
            ' An Indeterminate check state matches neither branch, so the mask is sent unchanged.
            ' The whole mask goes to the card each time, not just the changed bit.
            B_8154_set_motion_int_factor(intChoiceAxisNo, int_factor(intChoiceAxisNo))
        End If
    End Sub


    ''' <summary>
    ''' Box 1 owns bit 2. With mask 3 (2+1), clearing the box gives 3 - 2 = 1, and ticking it again
    ''' gives 1 Or 2 = 3.
    ''' </summary>
    Private Sub grp_chk_int_factor_1_CheckedChanged(sender As Object, e As EventArgs) Handles grp_chk_int_factor_1.CheckedChanged
        If DefInstance.IsLoaded Then
            ' Every box reads the same flag, so setting it once silences all ten int_factor
            ' handlers together.
            If check1_flag = 1 Then Exit Sub
            Dim tmp As Integer = 2
            If grp_chk_int_factor_1.CheckState = CheckState.Unchecked Then
                int_factor(intChoiceAxisNo) = int_factor(intChoiceAxisNo) - (int_factor(intChoiceAxisNo) And tmp)
            ElseIf grp_chk_int_factor_1.CheckState = CheckState.Checked Then
                int_factor(intChoiceAxisNo) = (int_factor(intChoiceAxisNo)) Or tmp
            End If
            B_8154_set_motion_int_factor(intChoiceAxisNo, int_factor(intChoiceAxisNo))
        End If
    End Sub


    ''' <summary>
    ''' Box 2 owns bit 4. With mask 5, ticking gives 5 Or 4 = 5, which is unchanged but is still
    ''' sent.
    ''' </summary>
    Private Sub grp_chk_int_factor_2_CheckedChanged(sender As Object, e As EventArgs) Handles grp_chk_int_factor_2.CheckedChanged
        If DefInstance.IsLoaded Then
            If check1_flag = 1 Then Exit Sub
            Dim tmp As Integer = 4
            If grp_chk_int_factor_2.CheckState = CheckState.Unchecked Then
                int_factor(intChoiceAxisNo) = int_factor(intChoiceAxisNo) - (int_factor(intChoiceAxisNo) And tmp)
            ElseIf grp_chk_int_factor_2.CheckState = CheckState.Checked Then
                int_factor(intChoiceAxisNo) = (int_factor(intChoiceAxisNo)) Or tmp
            End If
            B_8154_set_motion_int_factor(intChoiceAxisNo, int_factor(intChoiceAxisNo))
        End If
    End Sub


    ''' <summary>
    ''' Box 3 owns bit 16. A mask holding 8, which no box controls, keeps it: 24 Or 16 stays 24, and
    ''' clearing gives 24 - 16 = 8.
    ''' </summary>
    Private Sub grp_chk_int_factor_3_CheckedChanged(sender As Object, e As EventArgs) Handles grp_chk_int_factor_3.CheckedChanged
        If DefInstance.IsLoaded Then
            If check1_flag = 1 Then Exit Sub
            Dim tmp As Integer = 16
            If grp_chk_int_factor_3.CheckState = CheckState.Unchecked Then
                int_factor(intChoiceAxisNo) = int_factor(intChoiceAxisNo) - (int_factor(intChoiceAxisNo) And tmp)
            ElseIf grp_chk_int_factor_3.CheckState = CheckState.Checked Then
                int_factor(intChoiceAxisNo) = (int_factor(intChoiceAxisNo)) Or tmp
            End If
            B_8154_set_motion_int_factor(intChoiceAxisNo, int_factor(intChoiceAxisNo))
        End If
    End Sub


    ''' <summary>
    ''' Box 4 owns bit 32. With mask 1, ticking gives 33, and clearing afterwards returns 1.
    ''' </summary>
    Private Sub grp_chk_int_factor_4_CheckedChanged(sender As Object, e As EventArgs) Handles grp_chk_int_factor_4.CheckedChanged
        If DefInstance.IsLoaded Then
            If check1_flag = 1 Then Exit Sub
            Dim tmp As Integer = 32
            If grp_chk_int_factor_4.CheckState = CheckState.Unchecked Then
                int_factor(intChoiceAxisNo) = int_factor(intChoiceAxisNo) - (int_factor(intChoiceAxisNo) And tmp)
            ElseIf grp_chk_int_factor_4.CheckState = CheckState.Checked Then
                int_factor(intChoiceAxisNo) = (int_factor(intChoiceAxisNo)) Or tmp
            End If
            B_8154_set_motion_int_factor(intChoiceAxisNo, int_factor(intChoiceAxisNo))
        End If
    End Sub


    ''' <summary>
    ''' Box 5 owns bit 64. With mask 96 (64+32), clearing gives 96 - 64 = 32.
    ''' </summary>
    Private Sub grp_chk_int_factor_5_CheckedChanged(sender As Object, e As EventArgs) Handles grp_chk_int_factor_5.CheckedChanged
        If DefInstance.IsLoaded Then
            If check1_flag = 1 Then Exit Sub
            Dim tmp As Integer = 64
            If grp_chk_int_factor_5.CheckState = CheckState.Unchecked Then
                int_factor(intChoiceAxisNo) = int_factor(intChoiceAxisNo) - (int_factor(intChoiceAxisNo) And tmp)
            ElseIf grp_chk_int_factor_5.CheckState = CheckState.Checked Then
                int_factor(intChoiceAxisNo) = (int_factor(intChoiceAxisNo)) Or tmp
            End If
            B_8154_set_motion_int_factor(intChoiceAxisNo, int_factor(intChoiceAxisNo))
        End If
    End Sub


    ''' <summary>
    ''' Box 6 owns bit 128, the last of the low run of bits that the boxes control.
    ''' </summary>
    Private Sub grp_chk_int_factor_6_CheckedChanged(sender As Object, e As EventArgs) Handles grp_chk_int_factor_6.CheckedChanged
        If DefInstance.IsLoaded Then
            If check1_flag = 1 Then Exit Sub
            Dim tmp As Integer = 128
            If grp_chk_int_factor_6.CheckState = CheckState.Unchecked Then
                int_factor(intChoiceAxisNo) = int_factor(intChoiceAxisNo) - (int_factor(intChoiceAxisNo) And tmp)
            ElseIf grp_chk_int_factor_6.CheckState = CheckState.Checked Then
                int_factor(intChoiceAxisNo) = (int_factor(intChoiceAxisNo)) Or tmp
            End If
            B_8154_set_motion_int_factor(intChoiceAxisNo, int_factor(intChoiceAxisNo))
        End If
    End Sub


    ''' <summary>
    ''' Box 7 owns bit 1024, skipping 256 and 512. With mask 1025, clearing gives 1025 - 1024 = 1.
    ''' </summary>
    Private Sub grp_chk_int_factor_7_CheckedChanged(sender As Object, e As EventArgs) Handles grp_chk_int_factor_7.CheckedChanged
        If DefInstance.IsLoaded Then
            If check1_flag = 1 Then Exit Sub
            Dim tmp As Integer = 1024
            If grp_chk_int_factor_7.CheckState = CheckState.Unchecked Then
                int_factor(intChoiceAxisNo) = int_factor(intChoiceAxisNo) - (int_factor(intChoiceAxisNo) And tmp)
            ElseIf grp_chk_int_factor_7.CheckState = CheckState.Checked Then
                int_factor(intChoiceAxisNo) = (int_factor(intChoiceAxisNo)) Or tmp
            End If
            B_8154_set_motion_int_factor(intChoiceAxisNo, int_factor(intChoiceAxisNo))
        End If
    End Sub


    ''' <summary>
    ''' Box 8 owns bit 2048. With mask 3072 (2048+1024), clearing gives 1024 and leaves box 7's bit
    ''' set.
    ''' </summary>
    Private Sub grp_chk_int_factor_8_CheckedChanged(sender As Object, e As EventArgs) Handles grp_chk_int_factor_8.CheckedChanged
        If DefInstance.IsLoaded Then
            If check1_flag = 1 Then Exit Sub
            Dim tmp As Integer = 2048
            If grp_chk_int_factor_8.CheckState = CheckState.Unchecked Then
                int_factor(intChoiceAxisNo) = int_factor(intChoiceAxisNo) - (int_factor(intChoiceAxisNo) And tmp)
            ElseIf grp_chk_int_factor_8.CheckState = CheckState.Checked Then
                int_factor(intChoiceAxisNo) = (int_factor(intChoiceAxisNo)) Or tmp
            End If
            B_8154_set_motion_int_factor(intChoiceAxisNo, int_factor(intChoiceAxisNo))

        End If
    End Sub


    ''' <summary>
    ''' Box 9 owns bit 4096. With every box ticked, the mask holds 1+2+4+16+32+64+128+1024+2048+4096
    ''' = 7415, plus any of 8, 256 or 512 that were already set.
    ''' </summary>
    Private Sub grp_chk_int_factor_9_CheckedChanged(sender As Object, e As EventArgs) Handles grp_chk_int_factor_9.CheckedChanged
        If DefInstance.IsLoaded Then
            If check1_flag = 1 Then Exit Sub
            Dim tmp As Integer = 4096
            If grp_chk_int_factor_9.CheckState = CheckState.Unchecked Then
                int_factor(intChoiceAxisNo) = int_factor(intChoiceAxisNo) - (int_factor(intChoiceAxisNo) And tmp)
            ElseIf grp_chk_int_factor_9.CheckState = CheckState.Checked Then
                int_factor(intChoiceAxisNo) = (int_factor(intChoiceAxisNo)) Or tmp
            End If
            B_8154_set_motion_int_factor(intChoiceAxisNo, int_factor(intChoiceAxisNo))
        End If
    End Sub


#End Region
End Class
