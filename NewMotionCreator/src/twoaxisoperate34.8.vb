' Shows the I/O status word of two selected motion axes as coloured lamps on a two-axis form, and
' opens context help on right-click. process_io_status1 and process_io_status2 do the same work:
' one for the axis in intChoiceAxisNo1, one for intChoiceAxisNo2. Each reads a status integer and
' takes out flags from the highest weight (&H800) down to the lowest (&H1). Each flag sets one
' PictureBox's BackColor, using OLE BGR colours: &HFF00 is green for set, &HFF is red for clear,
' and &H0 is black when a feature is switched off for that axis. The per-axis arrays
' INP_Enable_340 and SD_Enable_340 decide whether the INP and slow-down lamps are live. The
' MouseDown handlers each pass their control's name to frmhelp_txt.
Option Strict Off
Option Explicit On
Partial Friend Class twoaxisoperate34
  Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Status lamps for the first axis. The suffix 1 pairs them with process_io_status1; the
    ''' decoder only sets their BackColor.
    ''' </summary>
    Public WithEvents IO_Status_PEL1 As System.Windows.Forms.PictureBox
    Public WithEvents IO_Status_MEL1 As System.Windows.Forms.PictureBox
    Public WithEvents IO_Status_PSD1 As System.Windows.Forms.PictureBox
    Public WithEvents IO_Status_MSD1 As System.Windows.Forms.PictureBox
    Public WithEvents IO_Status_ORG1 As System.Windows.Forms.PictureBox
    Public WithEvents IO_Status_EZ1 As System.Windows.Forms.PictureBox
    Public WithEvents IO_Status_ALM1 As System.Windows.Forms.PictureBox
    Public WithEvents IO_Status_SVON1 As System.Windows.Forms.PictureBox
    Public WithEvents IO_Status_RDY1 As System.Windows.Forms.PictureBox
    Public WithEvents IO_Status_ERC1 As System.Windows.Forms.PictureBox
    Public WithEvents IO_Status_INP1 As System.Windows.Forms.PictureBox
    ''' <summary>
    ''' Status lamps for the second axis, driven only by process_io_status2. They are declared in a
    ''' different order from the first set, but each lamp maps to the same bit weight.
    ''' </summary>
    Public WithEvents IO_Status_ERC2 As System.Windows.Forms.PictureBox
    Public WithEvents IO_Status_INP2 As System.Windows.Forms.PictureBox
    Public WithEvents IO_Status_ALM2 As System.Windows.Forms.PictureBox
    Public WithEvents IO_Status_SVON2 As System.Windows.Forms.PictureBox
    Public WithEvents IO_Status_RDY2 As System.Windows.Forms.PictureBox
    Public WithEvents IO_Status_MSD2 As System.Windows.Forms.PictureBox
    Public WithEvents IO_Status_ORG2 As System.Windows.Forms.PictureBox
    Public WithEvents IO_Status_EZ2 As System.Windows.Forms.PictureBox
    Public WithEvents IO_Status_PEL2 As System.Windows.Forms.PictureBox
    Public WithEvents IO_Status_MEL2 As System.Windows.Forms.PictureBox
    Public WithEvents IO_Status_PSD2 As System.Windows.Forms.PictureBox

    ''' <summary>
    ''' Decodes io_sts by repeated subtraction rather than bit masks. Each test compares against one
    ''' weight and removes it, so the order from &amp;H800 down to &amp;H1 must stay as it is. The
    ''' method assumes a value from 0 to &amp;HFFF. A higher bit such as &amp;H1000 would pass the
    ''' &amp;H800 test and throw off every test below it. A negative value fails every test and
    ''' paints the live lamps red. Example: &amp;H891 gives INP, SVON, ORG and PEL green and the
    ''' rest red, with both enable flags at 1.
    ''' </summary>
    Private Sub process_io_status1(ByVal io_sts As Integer)
        ' INP is the highest weight. When the axis's INP_Enable_340 entry is not 1, the lamp goes
        ' black instead of showing state.
        If (INP_Enable_340(intChoiceAxisNo1) = &H1) Then
            If (io_sts >= &H800) Then
                IO_Status_INP1.BackColor = System.Drawing.ColorTranslator.FromOle(&HFF00)
                io_sts = io_sts - &H800
            Else
                IO_Status_INP1.BackColor = System.Drawing.ColorTranslator.FromOle(&HFF)
            End If
        Else
            ' Even with INP switched off, bit &H800 must still be removed. Otherwise a set INP bit
            ' would make the &H400 test below read ERC as on.
            If (io_sts >= &H800) Then
                io_sts = io_sts - &H800
            End If
            IO_Status_INP1.BackColor = System.Drawing.ColorTranslator.FromOle(&H0)
        End If
        ' ERC has weight &H400. Once &H800 is gone, io_sts >= &H400 means this bit is set.
        If (io_sts >= &H400) Then
            IO_Status_ERC1.BackColor = System.Drawing.ColorTranslator.FromOle(&HFF00)
            io_sts = io_sts - &H400
        Else
            IO_Status_ERC1.BackColor = System.Drawing.ColorTranslator.FromOle(&HFF)
        End If
        ' Weight &H200 has no lamp on this form. It is only stripped, so that the &H100 test below
        ' sees RDY alone; for example, &H300 leaves &H100 and RDY shows green.
        If (io_sts >= &H200) Then
            io_sts = io_sts - &H200
        End If
        If (io_sts >= &H200) Then
            io_sts = io_sts - &H200
        End If
        ' The lamps from RDY down to ORG (&H100 to &H10) do not depend on any enable flag. Each
        ' one is always painted green or red.
        If (io_sts >= &H100) Then
            IO_Status_RDY1.BackColor = System.Drawing.ColorTranslator.FromOle(&HFF00)
            io_sts = io_sts - &H100
        Else
            IO_Status_RDY1.BackColor = System.Drawing.ColorTranslator.FromOle(&HFF)
        End If
        If (io_sts >= &H80) Then
            IO_Status_SVON1.BackColor = System.Drawing.ColorTranslator.FromOle(&HFF00)
            io_sts = io_sts - &H80
        Else
            IO_Status_SVON1.BackColor = System.Drawing.ColorTranslator.FromOle(&HFF)
        End If
        If (io_sts >= &H40) Then
            IO_Status_ALM1.BackColor = System.Drawing.ColorTranslator.FromOle(&HFF00)
            io_sts = io_sts - &H40
        Else
            IO_Status_ALM1.BackColor = System.Drawing.ColorTranslator.FromOle(&HFF)
        End If
        If (io_sts >= &H20) Then
            IO_Status_EZ1.BackColor = System.Drawing.ColorTranslator.FromOle(&HFF00)
            io_sts = io_sts - &H20
        Else
            IO_Status_EZ1.BackColor = System.Drawing.ColorTranslator.FromOle(&HFF)
        End If
        If (io_sts >= &H10) Then
            IO_Status_ORG1.BackColor = System.Drawing.ColorTranslator.FromOle(&HFF00)
            io_sts = io_sts - &H10
        Else
            IO_Status_ORG1.BackColor = System.Drawing.ColorTranslator.FromOle(&HFF)
        End If
        ' The two slow-down lamps (MSD &H8, PSD &H4) are live only when this axis's SD_Enable_340
        ' entry is 1.
        If (SD_Enable_340(intChoiceAxisNo1) = &H1) Then
            If (io_sts >= &H8) Then
                IO_Status_MSD1.BackColor = System.Drawing.ColorTranslator.FromOle(&HFF00)
                io_sts = io_sts - &H8
            Else
                IO_Status_MSD1.BackColor = System.Drawing.ColorTranslator.FromOle(&HFF)
            End If
            If (io_sts >= &H4) Then
                IO_Status_PSD1.BackColor = System.Drawing.ColorTranslator.FromOle(&HFF00)
                io_sts = io_sts - &H4
            Else
                IO_Status_PSD1.BackColor = System.Drawing.ColorTranslator.FromOle(&HFF)
            End If
        Else
            ' With slow-down switched off, both weights are still removed in order, so the MEL and
            ' PEL tests see only bits &H2 and &H1. Both lamps are painted black whatever their
            ' bits hold.
            If (io_sts >= &H8) Then
                io_sts = io_sts - &H8
            End If
            IO_Status_MSD1.BackColor = System.Drawing.ColorTranslator.FromOle(&H0)
            If (io_sts >= &H4) Then
                io_sts = io_sts - &H4
            End If
            IO_Status_PSD1.BackColor = System.Drawing.ColorTranslator.FromOle(&H0)
        End If
        ' MEL and PEL are the last two weights and are always shown. For example, if 3 remains
        ' here, both turn green and io_sts reaches 0.
        If (io_sts >= &H2) Then
            IO_Status_MEL1.BackColor = System.Drawing.ColorTranslator.FromOle(&HFF00)
            io_sts = io_sts - &H2
        Else
            IO_Status_MEL1.BackColor = System.Drawing.ColorTranslator.FromOle(&HFF)
        End If
        ' After this step io_sts is always 0 for an input within range. The final subtraction has
        ' no later reader.
        If (io_sts >= &H1) Then
            IO_Status_PEL1.BackColor = System.Drawing.ColorTranslator.FromOle(&HFF00)
            io_sts = io_sts - &H1
        Else
            IO_Status_PEL1.BackColor = System.Drawing.ColorTranslator.FromOle(&HFF)
        End If
    End Sub

    ''' <summary>
    ''' Mirrors process_io_status1 for the second axis. It reads its enable flags at index
    ''' intChoiceAxisNo2, so the two axes can have INP and slow-down switched on independently.
    ''' </summary>
    Private Sub process_io_status2(ByVal io_sts As Integer)
        ' If INP_Enable_340(intChoiceAxisNo2) is not 1, INP2 is painted black. Bit &H800 is still
        ' removed in either branch.
        If (INP_Enable_340(intChoiceAxisNo2) = &H1) Then
            If (io_sts >= &H800) Then
                IO_Status_INP2.BackColor = System.Drawing.ColorTranslator.FromOle(&HFF00)
                io_sts = io_sts - &H800
            Else
                IO_Status_INP2.BackColor = System.Drawing.ColorTranslator.FromOle(&HFF)
            End If
        Else
            If (io_sts >= &H800) Then
                io_sts = io_sts - &H800
            End If
            IO_Status_INP2.BackColor = System.Drawing.ColorTranslator.FromOle(&H0)
        End If
        If (io_sts >= &H400) Then
            IO_Status_ERC2.BackColor = System.Drawing.ColorTranslator.FromOle(&HFF00)
            io_sts = io_sts - &H400
        Else
            IO_Status_ERC2.BackColor = System.Drawing.ColorTranslator.FromOle(&HFF)
        End If
        ' As for axis 1, weight &H200 is removed without a lamp, so RDY2 reads only bit &H100.
        If (io_sts >= &H200) Then
            io_sts = io_sts - &H200
        End If
        If (io_sts >= &H200) Then
            io_sts = io_sts - &H200
        End If
        If (io_sts >= &H100) Then
            IO_Status_RDY2.BackColor = System.Drawing.ColorTranslator.FromOle(&HFF00)
            io_sts = io_sts - &H100
        Else
            IO_Status_RDY2.BackColor = System.Drawing.ColorTranslator.FromOle(&HFF)
        End If
        If (io_sts >= &H80) Then
            IO_Status_SVON2.BackColor = System.Drawing.ColorTranslator.FromOle(&HFF00)
            io_sts = io_sts - &H80
        Else
            IO_Status_SVON2.BackColor = System.Drawing.ColorTranslator.FromOle(&HFF)
        End If
        If (io_sts >= &H40) Then
            IO_Status_ALM2.BackColor = System.Drawing.ColorTranslator.FromOle(&HFF00)
            io_sts = io_sts - &H40
        Else
            IO_Status_ALM2.BackColor = System.Drawing.ColorTranslator.FromOle(&HFF)
        End If
        If (io_sts >= &H20) Then
            IO_Status_EZ2.BackColor = System.Drawing.ColorTranslator.FromOle(&HFF00)
            io_sts = io_sts - &H20
        Else
            IO_Status_EZ2.BackColor = System.Drawing.ColorTranslator.FromOle(&HFF)
        End If
        If (io_sts >= &H10) Then
            IO_Status_ORG2.BackColor = System.Drawing.ColorTranslator.FromOle(&HFF00)
            io_sts = io_sts - &H10
        Else
            IO_Status_ORG2.BackColor = System.Drawing.ColorTranslator.FromOle(&HFF)
        End If
        ' Slow-down lamps for axis 2 follow SD_Enable_340 at this axis's own index, not axis 1's.
        If (SD_Enable_340(intChoiceAxisNo2) = &H1) Then
            If (io_sts >= &H8) Then
                IO_Status_MSD2.BackColor = System.Drawing.ColorTranslator.FromOle(&HFF00)
                io_sts = io_sts - &H8
            Else
                IO_Status_MSD2.BackColor = System.Drawing.ColorTranslator.FromOle(&HFF)
            End If
            If (io_sts >= &H4) Then
                IO_Status_PSD2.BackColor = System.Drawing.ColorTranslator.FromOle(&HFF00)
                io_sts = io_sts - &H4
            Else
                IO_Status_PSD2.BackColor = System.Drawing.ColorTranslator.FromOle(&HFF)
            End If
        Else
            ' Disabled branch: both slow-down weights are stripped before MEL2 and PEL2 are
            ' tested, and both lamps are set to black.
            If (io_sts >= &H8) Then
                io_sts = io_sts - &H8
            End If
            IO_Status_MSD2.BackColor = System.Drawing.ColorTranslator.FromOle(&H0)
            If (io_sts >= &H4) Then
                io_sts = io_sts - &H4
            End If
            IO_Status_PSD2.BackColor = System.Drawing.ColorTranslator.FromOle(&H0)
        End If
        If (io_sts >= &H2) Then
            IO_Status_MEL2.BackColor = System.Drawing.ColorTranslator.FromOle(&HFF00)
            io_sts = io_sts - &H2
        Else
            IO_Status_MEL2.BackColor = System.Drawing.ColorTranslator.FromOle(&HFF)
        End If
        ' PEL2 takes the lowest weight. An odd remaining value here means the bit is set.
        If (io_sts >= &H1) Then
            IO_Status_PEL2.BackColor = System.Drawing.ColorTranslator.FromOle(&HFF00)
            io_sts = io_sts - &H1
        Else
            IO_Status_PEL2.BackColor = System.Drawing.ColorTranslator.FromOle(&HFF)
        End If
    End Sub

    ''' <summary>
    ''' Right-click help handler. Every MouseDown handler below follows the same two-step pattern
    ''' with its own control name.
    ''' </summary>
    Private Sub Repeat_Mode_OFF_11_MouseDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Repeat_Mode_OFF_11.MouseDown
        ' Returns at once unless DefInstance reports the form as loaded, so events raised before
        ' the form finishes loading cannot open help.
        If Not DefInstance.IsLoaded Then Exit Sub
        ' Only the right button opens help; left and middle clicks pass through with no effect.
        ' The string matches the control's own name and is the key handed to frmhelp_txt.
        If e.Button = System.Windows.Forms.MouseButtons.Right Then frmhelp_txt("Repeat_Mode_OFF_11")
    End Sub

    Private Sub Repeat_Mode_ON_11_MouseDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Repeat_Mode_ON_11.MouseDown
        If Not DefInstance.IsLoaded Then Exit Sub
        If e.Button = System.Windows.Forms.MouseButtons.Right Then frmhelp_txt("Repeat_Mode_ON_11")
    End Sub

    ''' <summary>
    ''' The four grp_SVON_logic handlers differ only in the name they pass. Each group control gets
    ''' its own help entry.
    ''' </summary>
    Private Sub grp_SVON_logic_A_0_MouseDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles grp_SVON_logic_A_0.MouseDown
        If Not DefInstance.IsLoaded Then Exit Sub
        If e.Button = System.Windows.Forms.MouseButtons.Right Then frmhelp_txt("grp_SVON_logic_A_0")
    End Sub

    Private Sub grp_SVON_logic_A_1_MouseDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles grp_SVON_logic_A_1.MouseDown
        If Not DefInstance.IsLoaded Then Exit Sub
        If e.Button = System.Windows.Forms.MouseButtons.Right Then frmhelp_txt("grp_SVON_logic_A_1")
    End Sub

    Private Sub grp_SVON_logic_B_0_MouseDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles grp_SVON_logic_B_0.MouseDown
        If Not DefInstance.IsLoaded Then Exit Sub
        If e.Button = System.Windows.Forms.MouseButtons.Right Then frmhelp_txt("grp_SVON_logic_B_0")
    End Sub

    Private Sub grp_SVON_logic_B_1_MouseDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles grp_SVON_logic_B_1.MouseDown
        If Not DefInstance.IsLoaded Then Exit Sub
        If e.Button = System.Windows.Forms.MouseButtons.Right Then frmhelp_txt("grp_SVON_logic_B_1")
    End Sub

    ''' <summary>
    ''' Right-click on either stop control opens help. The handler does not act on the axis itself.
    ''' </summary>
    Private Sub cmd_STOP_1_MouseDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles cmd_STOP_1.MouseDown
        If Not DefInstance.IsLoaded Then Exit Sub
        If e.Button = System.Windows.Forms.MouseButtons.Right Then frmhelp_txt("cmd_STOP_1")
    End Sub

    Private Sub cmd_STOP_2_MouseDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles cmd_STOP_2.MouseDown
        If Not DefInstance.IsLoaded Then Exit Sub
        If e.Button = System.Windows.Forms.MouseButtons.Right Then frmhelp_txt("cmd_STOP_2")
    End Sub

    ''' <summary>
    ''' Button1 and Button2 use their plain control names as help keys, so renaming either control
    ''' would also mean changing the key passed here.
    ''' </summary>
    Private Sub Button1_MouseDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Button1.MouseDown
        If Not DefInstance.IsLoaded Then Exit Sub
        If e.Button = System.Windows.Forms.MouseButtons.Right Then frmhelp_txt("Button1")
    End Sub

    Private Sub Button2_MouseDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Button2.MouseDown
        If Not DefInstance.IsLoaded Then Exit Sub
        If e.Button = System.Windows.Forms.MouseButtons.Right Then frmhelp_txt("Button2")
    End Sub

    ''' <summary>
    ''' Unlike the other help handlers here, this one is attached with a Handles clause. It opens
    ''' help only while DefInstance.IsLoaded is true.
    ''' </summary>
    Private Sub Command_Position_1_MouseDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Command_Position_1.MouseDown
        If Not DefInstance.IsLoaded Then Exit Sub
        If e.Button = System.Windows.Forms.MouseButtons.Right Then frmhelp_txt("Command_Position_1")
    End Sub

    ''' <summary>
    ''' Help handler for the second axis's command-position control. It uses the same load check and
    ''' right-button test as the first axis.
    ''' </summary>
    Private Sub Command_Position_2_MouseDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Command_Position_2.MouseDown
        If Not DefInstance.IsLoaded Then Exit Sub
        If e.Button = System.Windows.Forms.MouseButtons.Right Then frmhelp_txt("Command_Position_2")
    End Sub

    ''' <summary>
    ''' Help for the first axis's velocity display. A left click does nothing here.
    ''' </summary>
    Private Sub Show_Vel_1_MouseDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Show_Vel_1.MouseDown
        If Not DefInstance.IsLoaded Then Exit Sub
        If e.Button = System.Windows.Forms.MouseButtons.Right Then frmhelp_txt("Show_Vel_1")
    End Sub

    ''' <summary>
    ''' Last help handler, for the second axis's velocity display. It passes "Show_Vel_2" as the
    ''' key.
    ''' </summary>
    Private Sub Show_Vel_2_MouseDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Show_Vel_2.MouseDown
        If Not DefInstance.IsLoaded Then Exit Sub
        If e.Button = System.Windows.Forms.MouseButtons.Right Then frmhelp_txt("Show_Vel_2")
    End Sub
End Class
