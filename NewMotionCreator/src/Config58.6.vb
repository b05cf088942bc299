' Pushes per-axis settings from the form's controls to the card through PCI_8158 as the user
' changes them, and opens help text on a right-click. Each handler writes one choice into a shared
' array slot indexed by intChoiceAxisNo, then calls the matching PCI_8158 setter with the stored
' values for that axis. The arrays therefore hold the last values sent, and intChoiceAxisNo must
' already name the wanted axis before any control changes. Setters that take several values are
' fed from the arrays, so changing one option resends the others as they are. The interrupt
' checkboxes each edit one bit of a per-axis mask, and Activated calls DisplayData.
Option Strict Off
Option Explicit On
Imports VB = Microsoft.VisualBasic
Partial Friend Class Config58
	Inherits System.Windows.Forms.Form

	Private Sub grp_sd_logic_0_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles grp_sd_logic_0.CheckedChanged
        ' Handlers act only while DefInstance.IsLoaded is True. When it is False, the change
        ' is ignored and nothing is sent to the card. Every handler in this form starts with the
        ' same check.
        If Not DefInstance.IsLoaded Then Exit Sub

        ' sender is typed System.Object, so sender.Checked is resolved at run time; this compiles
        ' only because Option Strict is Off. The Checked test means only a control that has just
        ' become checked stores and sends a value. A control that has just been unchecked falls
        ' through and does nothing.
        If sender.Checked Then
            sd_logic(intChoiceAxisNo) = 0
            ' B_8158_set_sd takes logic, latch and mode together, so each of the six sd handlers
            ' changes one array entry and resends all three. For example, choosing mode 1 while
            ' axis 2 is selected sends sd_logic(2), sd_latch(2) and 1, with the first two left at
            ' their last stored values.
            PCI_8158.B_8158_set_sd(intChoiceAxisNo, sd_logic(intChoiceAxisNo), sd_latch(intChoiceAxisNo), sd_mode(intChoiceAxisNo))
        End If
    End Sub
	Private Sub grp_sd_logic_1_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles grp_sd_logic_1.CheckedChanged
        If Not DefInstance.IsLoaded Then Exit Sub
        If sender.Checked Then
            sd_logic(intChoiceAxisNo) = 1
            PCI_8158.B_8158_set_sd(intChoiceAxisNo, sd_logic(intChoiceAxisNo), sd_latch(intChoiceAxisNo), sd_mode(intChoiceAxisNo))
        End If
    End Sub
	Private Sub grp_sd_mode_0_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles grp_sd_mode_0.CheckedChanged
        If Not DefInstance.IsLoaded Then Exit Sub
        If sender.Checked Then
            sd_mode(intChoiceAxisNo) = 0
            PCI_8158.B_8158_set_sd(intChoiceAxisNo, sd_logic(intChoiceAxisNo), sd_latch(intChoiceAxisNo), sd_mode(intChoiceAxisNo))
        End If
    End Sub
	Private Sub grp_sd_mode_1_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles grp_sd_mode_1.CheckedChanged
        If Not DefInstance.IsLoaded Then Exit Sub
        If sender.Checked Then
            sd_mode(intChoiceAxisNo) = 1
            PCI_8158.B_8158_set_sd(intChoiceAxisNo, sd_logic(intChoiceAxisNo), sd_latch(intChoiceAxisNo), sd_mode(intChoiceAxisNo))
        End If
    End Sub
	Private Sub grp_sd_latch_0_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles grp_sd_latch_0.CheckedChanged
        If Not DefInstance.IsLoaded Then Exit Sub
        If sender.Checked Then
            sd_latch(intChoiceAxisNo) = 0
            PCI_8158.B_8158_set_sd(intChoiceAxisNo, sd_logic(intChoiceAxisNo), sd_latch(intChoiceAxisNo), sd_mode(intChoiceAxisNo))
        End If
    End Sub
	Private Sub grp_sd_latch_1_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles grp_sd_latch_1.CheckedChanged
        If Not DefInstance.IsLoaded Then Exit Sub
        If sender.Checked Then
            sd_latch(intChoiceAxisNo) = 1
            PCI_8158.B_8158_set_sd(intChoiceAxisNo, sd_logic(intChoiceAxisNo), sd_latch(intChoiceAxisNo), sd_mode(intChoiceAxisNo))
        End If
    End Sub

	''' <summary>
	''' Each of the eight outmode buttons stores its own suffix number, 0 through 7, as the axis's
	''' PLS_outmode. It sends only that value, so no other array is read.
	''' </summary>
	Private Sub grp_PLS_outmode_0_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles grp_PLS_outmode_0.CheckedChanged
        If Not DefInstance.IsLoaded Then Exit Sub

        If sender.Checked Then
            PLS_outmode(intChoiceAxisNo) = 0
            PCI_8158.B_8158_set_pls_outmode(intChoiceAxisNo, PLS_outmode(intChoiceAxisNo))
        End If
    End Sub
	Private Sub grp_PLS_outmode_1_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles grp_PLS_outmode_1.CheckedChanged
        If Not DefInstance.IsLoaded Then Exit Sub
        If sender.Checked Then
            PLS_outmode(intChoiceAxisNo) = 1
            PCI_8158.B_8158_set_pls_outmode(intChoiceAxisNo, PLS_outmode(intChoiceAxisNo))
        End If
    End Sub
	Private Sub grp_PLS_outmode_2_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles grp_PLS_outmode_2.CheckedChanged
        If Not DefInstance.IsLoaded Then Exit Sub
        If sender.Checked Then
            PLS_outmode(intChoiceAxisNo) = 2
            PCI_8158.B_8158_set_pls_outmode(intChoiceAxisNo, PLS_outmode(intChoiceAxisNo))
        End If
    End Sub
	Private Sub grp_PLS_outmode_3_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles grp_PLS_outmode_3.CheckedChanged
        If Not DefInstance.IsLoaded Then Exit Sub
        If sender.Checked Then
            PLS_outmode(intChoiceAxisNo) = 3
            PCI_8158.B_8158_set_pls_outmode(intChoiceAxisNo, PLS_outmode(intChoiceAxisNo))
        End If
    End Sub
	Private Sub grp_PLS_outmode_4_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles grp_PLS_outmode_4.CheckedChanged
        If Not DefInstance.IsLoaded Then Exit Sub
        If sender.Checked Then
            PLS_outmode(intChoiceAxisNo) = 4
            PCI_8158.B_8158_set_pls_outmode(intChoiceAxisNo, PLS_outmode(intChoiceAxisNo))
        End If
    End Sub
	Private Sub grp_PLS_outmode_5_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles grp_PLS_outmode_5.CheckedChanged
        If Not DefInstance.IsLoaded Then Exit Sub
        If sender.Checked Then
            PLS_outmode(intChoiceAxisNo) = 5
            PCI_8158.B_8158_set_pls_outmode(intChoiceAxisNo, PLS_outmode(intChoiceAxisNo))
        End If
    End Sub
	Private Sub grp_PLS_outmode_6_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles grp_PLS_outmode_6.CheckedChanged
        If Not DefInstance.IsLoaded Then Exit Sub
        If sender.Checked Then
            PLS_outmode(intChoiceAxisNo) = 6
            PCI_8158.B_8158_set_pls_outmode(intChoiceAxisNo, PLS_outmode(intChoiceAxisNo))
        End If
    End Sub
	Private Sub grp_PLS_outmode_7_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles grp_PLS_outmode_7.CheckedChanged
        If Not DefInstance.IsLoaded Then Exit Sub
        If sender.Checked Then
            PLS_outmode(intChoiceAxisNo) = 7
            PCI_8158.B_8158_set_pls_outmode(intChoiceAxisNo, PLS_outmode(intChoiceAxisNo))
        End If
    End Sub
	''' <summary>
	''' The feedback source is a two-way choice, 0 or 1, stored per axis and sent on its own.
	''' </summary>
	Private Sub grp_Feedback_Src_0_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles grp_Feedback_Src_0.CheckedChanged
        If Not DefInstance.IsLoaded Then Exit Sub
        If sender.Checked Then
            Feedback_Src(intChoiceAxisNo) = 0
            PCI_8158.B_8158_set_feedback_src(intChoiceAxisNo, Feedback_Src(intChoiceAxisNo))
        End If
    End Sub
	Private Sub grp_Feedback_Src_1_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles grp_Feedback_Src_1.CheckedChanged
        If Not DefInstance.IsLoaded Then Exit Sub
        If sender.Checked Then
            Feedback_Src(intChoiceAxisNo) = 1
            PCI_8158.B_8158_set_feedback_src(intChoiceAxisNo, Feedback_Src(intChoiceAxisNo))
        End If
    End Sub

	''' <summary>
	''' TextChanged fires on every edit of the box, not once when editing ends, so the ratio is
	''' parsed and sent to the card after each keystroke.
	''' </summary>
	Private Sub Text1_TextChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles txt_move_ratio.TextChanged
        If Not DefInstance.IsLoaded Then Exit Sub
        On Error GoTo ErrHandler

        ' A lone "-" returns here after the message, before any parsing. The stored ratio and the
        ' card are left as they were, and the "-" stays in the box.
        If (txt_move_ratio.Text = "-") Then
            MsgBox("Move Ratio must be grater than '0' ")
            Exit Sub
        End If

        ' A numeric text is converted and stored. Any other text is replaced by the stored ratio
        ' formatted back to a string. Assigning Text raises TextChanged again, so this handler
        ' re-enters with the restored text before this call finishes. For example, text "abc" with
        ' a stored ratio of 2 becomes "2". The inner run parses it and sends 2, then this outer
        ' run also reaches the send below and sends 2 again.
        If IsNumeric(txt_move_ratio.Text) Then
            move_ratio(intChoiceAxisNo) = CDbl(txt_move_ratio.Text)
        Else
            txt_move_ratio.Text = Format(move_ratio(intChoiceAxisNo), "")
        End If
        ' This line runs in both branches. When the text was rejected, the unchanged stored ratio
        ' is resent.
        PCI_8158.B_8158_set_move_ratio(intChoiceAxisNo, move_ratio(intChoiceAxisNo))

        Exit Sub
' Any run-time error raised after On Error lands here, including one from the conversion or from
' the card call. Whatever was already assigned to move_ratio before the error is kept.
ErrHandler:
        MsgBox("Float Number required ")
    End Sub
	''' <summary>
	''' B_8158_set_pls_iptmode takes both the input mode and PLS_logic. These four mode buttons and
	''' the two logic buttons below therefore share the call, and each one resends the other's
	''' stored value for the axis.
	''' </summary>
	Private Sub grp_PLS_Iptmode_0_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles grp_PLS_Iptmode_0.CheckedChanged
        If Not DefInstance.IsLoaded Then Exit Sub

        If sender.Checked Then
            PLS_Iptmode(intChoiceAxisNo) = 0
            PCI_8158.B_8158_set_pls_iptmode(intChoiceAxisNo, PLS_Iptmode(intChoiceAxisNo), PLS_logic(intChoiceAxisNo))
        End If
    End Sub
	Private Sub grp_PLS_Iptmode_1_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles grp_PLS_Iptmode_1.CheckedChanged
        If Not DefInstance.IsLoaded Then Exit Sub
        If sender.Checked Then
            PLS_Iptmode(intChoiceAxisNo) = 1
            PCI_8158.B_8158_set_pls_iptmode(intChoiceAxisNo, PLS_Iptmode(intChoiceAxisNo), PLS_logic(intChoiceAxisNo))
        End If
    End Sub
	Private Sub grp_PLS_Iptmode_2_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles grp_PLS_Iptmode_2.CheckedChanged
        If Not DefInstance.IsLoaded Then Exit Sub
        If sender.Checked Then
            PLS_Iptmode(intChoiceAxisNo) = 2
            PCI_8158.B_8158_set_pls_iptmode(intChoiceAxisNo, PLS_Iptmode(intChoiceAxisNo), PLS_logic(intChoiceAxisNo))
        End If
    End Sub
	Private Sub grp_PLS_Iptmode_3_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles grp_PLS_Iptmode_3.CheckedChanged
        If Not DefInstance.IsLoaded Then Exit Sub
        If sender.Checked Then
            PLS_Iptmode(intChoiceAxisNo) = 3
            PCI_8158.B_8158_set_pls_iptmode(intChoiceAxisNo, PLS_Iptmode(intChoiceAxisNo), PLS_logic(intChoiceAxisNo))
        End If
    End Sub

	''' <summary>
	''' Shares the same setter as the input-mode buttons above, passing the axis's current
	''' PLS_Iptmode together with the new logic value.
	''' </summary>
	Private Sub grp_PLS_logic_0_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles grp_PLS_logic_0.CheckedChanged
        If Not DefInstance.IsLoaded Then Exit Sub

        If sender.Checked Then
            PLS_logic(intChoiceAxisNo) = 0
            PCI_8158.B_8158_set_pls_iptmode(intChoiceAxisNo, PLS_Iptmode(intChoiceAxisNo), PLS_logic(intChoiceAxisNo))
        End If
    End Sub
	Private Sub grp_PLS_logic_1_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles grp_PLS_logic_1.CheckedChanged
        If Not DefInstance.IsLoaded Then Exit Sub
        If sender.Checked Then
            PLS_logic(intChoiceAxisNo) = 1
            PCI_8158.B_8158_set_pls_iptmode(intChoiceAxisNo, PLS_Iptmode(intChoiceAxisNo), PLS_logic(intChoiceAxisNo))
        End If
    End Sub
	''' <summary>
	''' The latch logic is a 0/1 choice per axis, sent alone through B_8158_set_ltc_logic.
	''' </summary>
	Private Sub grp_ltc_logic_0_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles grp_ltc_logic_0.CheckedChanged
        If Not DefInstance.IsLoaded Then Exit Sub
        If sender.Checked Then
            ltc_logic(intChoiceAxisNo) = 0
            PCI_8158.B_8158_set_ltc_logic(intChoiceAxisNo, ltc_logic(intChoiceAxisNo))
        End If
    End Sub
	Private Sub grp_ltc_logic_1_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles grp_ltc_logic_1.CheckedChanged
        If Not DefInstance.IsLoaded Then Exit Sub
        If sender.Checked Then
            ltc_logic(intChoiceAxisNo) = 1
            PCI_8158.B_8158_set_ltc_logic(intChoiceAxisNo, ltc_logic(intChoiceAxisNo))
        End If
    End Sub
	''' <summary>
	''' The latch source is stored in ltc_src but sent through B_8158_set_latch_source, a setter
	''' with a different name from the array.
	''' </summary>
	Private Sub grp_ltc_src_0_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles grp_ltc_src_0.CheckedChanged
        If Not DefInstance.IsLoaded Then Exit Sub
        If sender.Checked Then
            ltc_src(intChoiceAxisNo) = 0
            PCI_8158.B_8158_set_latch_source(intChoiceAxisNo, ltc_src(intChoiceAxisNo))
        End If
    End Sub
	Private Sub grp_ltc_src_1_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles grp_ltc_src_1.CheckedChanged
        If Not DefInstance.IsLoaded Then Exit Sub
        If sender.Checked Then
            ltc_src(intChoiceAxisNo) = 1
            PCI_8158.B_8158_set_latch_source(intChoiceAxisNo, ltc_src(intChoiceAxisNo))
        End If
    End Sub
	''' <summary>
	''' int_factor(axis) is a bit mask, and each checkbox owns one bit given by temp. While
	''' check1_flag is 1, the change is neither stored nor sent; that flag is not set in these
	''' handlers. Clearing uses x - (x And bit), which removes the bit if set and subtracts 0
	''' otherwise, leaving every other bit alone. For example, with a mask of 5, unchecking bit 4
	''' gives 5 - 4 = 1, and checking bit 2 then gives 1 Or 2 = 3.
	''' </summary>
	Private Sub grp_chk_int_factor_0_CheckedChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles grp_chk_int_factor_0.CheckedChanged
        If Not DefInstance.IsLoaded Then Exit Sub
        If check1_flag = 1 Then Exit Sub
        Const temp As Integer = 1
        ' CheckState is compared with plain integers, which Option Strict Off allows. A state of 2
        ' matches neither branch, so the mask stays the same but is still sent below.
        If grp_chk_int_factor_0.CheckState = 0 Then
            int_factor(intChoiceAxisNo) = int_factor(intChoiceAxisNo) - (int_factor(intChoiceAxisNo) And temp)
        ElseIf grp_chk_int_factor_0.CheckState = 1 Then
            int_factor(intChoiceAxisNo) = int_factor(intChoiceAxisNo) Or temp
        End If
        ' The whole mask is sent each time, not just the changed bit, so the card gets the current
        ' combination of all the checkboxes for this axis.
        PCI_8158.B_8158_set_motion_int_factor(intChoiceAxisNo, int_factor(intChoiceAxisNo))
    End Sub
	''' <summary>
	''' Same scheme, owning the bit of value 2.
	''' </summary>
	Private Sub grp_chk_int_factor_1_CheckedChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles grp_chk_int_factor_1.CheckedChanged
        If Not DefInstance.IsLoaded Then Exit Sub
        If check1_flag = 1 Then Exit Sub
        Const temp As Integer = 2
        If grp_chk_int_factor_1.CheckState = 0 Then
            int_factor(intChoiceAxisNo) = int_factor(intChoiceAxisNo) - (int_factor(intChoiceAxisNo) And temp)
        ElseIf grp_chk_int_factor_1.CheckState = 1 Then
            int_factor(intChoiceAxisNo) = int_factor(intChoiceAxisNo) Or temp
        End If
        PCI_8158.B_8158_set_motion_int_factor(intChoiceAxisNo, int_factor(intChoiceAxisNo))
    End Sub
	Private Sub grp_chk_int_factor_2_CheckedChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles grp_chk_int_factor_2.CheckedChanged
        If Not DefInstance.IsLoaded Then Exit Sub
        If check1_flag = 1 Then Exit Sub
        Const temp As Integer = 4
        If grp_chk_int_factor_2.CheckState = 0 Then
            int_factor(intChoiceAxisNo) = int_factor(intChoiceAxisNo) - (int_factor(intChoiceAxisNo) And temp)
        ElseIf grp_chk_int_factor_2.CheckState = 1 Then
            int_factor(intChoiceAxisNo) = int_factor(intChoiceAxisNo) Or temp
        End If
        PCI_8158.B_8158_set_motion_int_factor(intChoiceAxisNo, int_factor(intChoiceAxisNo))
    End Sub
	''' <summary>
	''' The bit values jump from 4 to 16 here, so no checkbox changes the bit of value 8. That bit
	''' keeps whatever value int_factor already held and is sent with the rest of the mask.
	''' </summary>
	Private Sub grp_chk_int_factor_3_CheckedChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles grp_chk_int_factor_3.CheckedChanged
        If Not DefInstance.IsLoaded Then Exit Sub
        If check1_flag = 1 Then Exit Sub
        Const temp As Integer = 16
        If grp_chk_int_factor_3.CheckState = 0 Then
            int_factor(intChoiceAxisNo) = int_factor(intChoiceAxisNo) - (int_factor(intChoiceAxisNo) And temp)
        ElseIf grp_chk_int_factor_3.CheckState = 1 Then
            int_factor(intChoiceAxisNo) = int_factor(intChoiceAxisNo) Or temp
        End If
        PCI_8158.B_8158_set_motion_int_factor(intChoiceAxisNo, int_factor(intChoiceAxisNo))
    End Sub
	Private Sub grp_chk_int_factor_4_CheckedChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles grp_chk_int_factor_4.CheckedChanged
        If Not DefInstance.IsLoaded Then Exit Sub
        If check1_flag = 1 Then Exit Sub
        Const temp As Integer = 32
        If grp_chk_int_factor_4.CheckState = 0 Then
            int_factor(intChoiceAxisNo) = int_factor(intChoiceAxisNo) - (int_factor(intChoiceAxisNo) And temp)
        ElseIf grp_chk_int_factor_4.CheckState = 1 Then
            int_factor(intChoiceAxisNo) = int_factor(intChoiceAxisNo) Or temp
        End If
        PCI_8158.B_8158_set_motion_int_factor(intChoiceAxisNo, int_factor(intChoiceAxisNo))
    End Sub
	Private Sub grp_chk_int_factor_5_CheckedChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles grp_chk_int_factor_5.CheckedChanged
        If Not DefInstance.IsLoaded Then Exit Sub
        If check1_flag = 1 Then Exit Sub
        Const temp As Integer = 64
        If grp_chk_int_factor_5.CheckState = 0 Then
            int_factor(intChoiceAxisNo) = int_factor(intChoiceAxisNo) - (int_factor(intChoiceAxisNo) And temp)
        ElseIf grp_chk_int_factor_5.CheckState = 1 Then
            int_factor(intChoiceAxisNo) = int_factor(intChoiceAxisNo) Or temp
        End If
        PCI_8158.B_8158_set_motion_int_factor(intChoiceAxisNo, int_factor(intChoiceAxisNo))
    End Sub
	Private Sub grp_chk_int_factor_6_CheckedChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles grp_chk_int_factor_6.CheckedChanged
        If Not DefInstance.IsLoaded Then Exit Sub
        If check1_flag = 1 Then Exit Sub
        Const temp As Integer = 128
        If grp_chk_int_factor_6.CheckState = 0 Then
            int_factor(intChoiceAxisNo) = int_factor(intChoiceAxisNo) - (int_factor(intChoiceAxisNo) And temp)
        ElseIf grp_chk_int_factor_6.CheckState = 1 Then
            int_factor(intChoiceAxisNo) = int_factor(intChoiceAxisNo) Or temp
        End If
        PCI_8158.B_8158_set_motion_int_factor(intChoiceAxisNo, int_factor(intChoiceAxisNo))
    End Sub
	''' <summary>
	''' The bit values jump from 128 to 1024, so the bits of value 256 and 512 are never set or
	''' cleared by these checkboxes, only carried along.
	''' </summary>
	Private Sub grp_chk_int_factor_7_CheckedChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles grp_chk_int_factor_7.CheckedChanged
        If Not DefInstance.IsLoaded Then Exit Sub
        If check1_flag = 1 Then Exit Sub
        Const temp As Integer = 1024
        If grp_chk_int_factor_7.CheckState = 0 Then
            int_factor(intChoiceAxisNo) = int_factor(intChoiceAxisNo) - (int_factor(intChoiceAxisNo) And temp)
        ElseIf grp_chk_int_factor_7.CheckState = 1 Then
            int_factor(intChoiceAxisNo) = int_factor(intChoiceAxisNo) Or temp
        End If
        PCI_8158.B_8158_set_motion_int_factor(intChoiceAxisNo, int_factor(intChoiceAxisNo))
    End Sub
	Private Sub grp_chk_int_factor_8_CheckedChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles grp_chk_int_factor_8.CheckedChanged
        If Not DefInstance.IsLoaded Then Exit Sub
        If check1_flag = 1 Then Exit Sub
        Const temp As Integer = 2048
        If grp_chk_int_factor_8.CheckState = 0 Then
            int_factor(intChoiceAxisNo) = int_factor(intChoiceAxisNo) - (int_factor(intChoiceAxisNo) And temp)
        ElseIf grp_chk_int_factor_8.CheckState = 1 Then
            int_factor(intChoiceAxisNo) = int_factor(intChoiceAxisNo) Or temp
        End If
        PCI_8158.B_8158_set_motion_int_factor(intChoiceAxisNo, int_factor(intChoiceAxisNo))
    End Sub
	Private Sub grp_chk_int_factor_9_CheckedChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles grp_chk_int_factor_9.CheckedChanged
        If Not DefInstance.IsLoaded Then Exit Sub
        If check1_flag = 1 Then Exit Sub
        Const temp As Integer = 4096
        If grp_chk_int_factor_9.CheckState = 0 Then
            int_factor(intChoiceAxisNo) = int_factor(intChoiceAxisNo) - (int_factor(intChoiceAxisNo) And temp)
        ElseIf grp_chk_int_factor_9.CheckState = 1 Then
            int_factor(intChoiceAxisNo) = int_factor(intChoiceAxisNo) Or temp
        End If
        PCI_8158.B_8158_set_motion_int_factor(intChoiceAxisNo, int_factor(intChoiceAxisNo))
    End Sub
	''' <summary>
	''' The bit of value 8192 is skipped between this handler and the previous one, so it is
	''' likewise passed through unchanged.
	''' </summary>
	Private Sub grp_chk_int_factor_10_CheckedChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles grp_chk_int_factor_10.CheckedChanged
        If Not DefInstance.IsLoaded Then Exit Sub
        If check1_flag = 1 Then Exit Sub
        Const temp As Integer = 16384
        If grp_chk_int_factor_10.CheckState = 0 Then
            int_factor(intChoiceAxisNo) = int_factor(intChoiceAxisNo) - (int_factor(intChoiceAxisNo) And temp)
        ElseIf grp_chk_int_factor_10.CheckState = 1 Then
            int_factor(intChoiceAxisNo) = int_factor(intChoiceAxisNo) Or temp
        End If
        PCI_8158.B_8158_set_motion_int_factor(intChoiceAxisNo, int_factor(intChoiceAxisNo))
    End Sub
	Private Sub grp_chk_int_factor_11_CheckedChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles grp_chk_int_factor_11.CheckedChanged
        If Not DefInstance.IsLoaded Then Exit Sub
        If check1_flag = 1 Then Exit Sub
        Const temp As Integer = 32768
        If grp_chk_int_factor_11.CheckState = 0 Then
            int_factor(intChoiceAxisNo) = int_factor(intChoiceAxisNo) - (int_factor(intChoiceAxisNo) And temp)
        ElseIf grp_chk_int_factor_11.CheckState = 1 Then
            int_factor(intChoiceAxisNo) = int_factor(intChoiceAxisNo) Or temp
        End If
        PCI_8158.B_8158_set_motion_int_factor(intChoiceAxisNo, int_factor(intChoiceAxisNo))
    End Sub
	''' <summary>
	''' The highest bit handled here is 65536. The thirteen checkboxes together can set or clear
	''' only the thirteen bits named by their temp constants.
	''' </summary>
	Private Sub grp_chk_int_factor_12_CheckedChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles grp_chk_int_factor_12.CheckedChanged
        If Not DefInstance.IsLoaded Then Exit Sub
        If check1_flag = 1 Then Exit Sub
        Const temp As Integer = 65536
        If grp_chk_int_factor_12.CheckState = 0 Then
            int_factor(intChoiceAxisNo) = int_factor(intChoiceAxisNo) - (int_factor(intChoiceAxisNo) And temp)
        ElseIf grp_chk_int_factor_12.CheckState = 1 Then
            int_factor(intChoiceAxisNo) = int_factor(intChoiceAxisNo) Or temp
        End If
        PCI_8158.B_8158_set_motion_int_factor(intChoiceAxisNo, int_factor(intChoiceAxisNo))
    End Sub
    ''' <summary>
    ''' Activated fires when the form is first shown and again each time it regains focus from
    ''' another window. DisplayData therefore runs on every activation, not once.
    ''' </summary>
    Private Sub Config58_Activated(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Activated
        DisplayData()
    End Sub
	''' <summary>
	''' A right-click opens help for this control; other buttons do nothing. The IsLoaded
	''' check applies here too, so help is also unavailable while it is False.
	''' </summary>
	Private Sub grp_alm_logic_0_MouseDown(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.MouseEventArgs) Handles grp_alm_logic_0.MouseDown
        If Not DefInstance.IsLoaded Then Exit Sub
        Select Case eventArgs.Button
            Case System.Windows.Forms.MouseButtons.Right
                frmhelp_txt("grp_alm_logic_0")
        End Select
    End Sub
	''' <summary>
	''' Same right-click pattern as the handler above. The string passed to frmhelp_txt is the
	''' control's own name.
	''' </summary>
	Private Sub grp_alm_logic_1_MouseDown(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.MouseEventArgs) Handles grp_alm_logic_1.MouseDown
        If Not DefInstance.IsLoaded Then Exit Sub
        Select Case eventArgs.Button
            Case System.Windows.Forms.MouseButtons.Right
                frmhelp_txt("grp_alm_logic_1")
        End Select
	End Sub
	''' <summary>
	''' The right-click pattern again, passing "grp_alm_mode_0"; a left or middle click falls
	''' through the Select and does nothing.
	''' </summary>
	Private Sub grp_alm_mode_0_MouseDown(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.MouseEventArgs) Handles grp_alm_mode_0.MouseDown
        If Not DefInstance.IsLoaded Then Exit Sub
        Select Case eventArgs.Button
            Case System.Windows.Forms.MouseButtons.Right
                frmhelp_txt("grp_alm_mode_0")
        End Select
    End Sub
End Class
