' Handlers for the third and fourth axis panels of a four-axis operating form: each panel's
' GO_DOWN button locks its controls and starts a move, STOP halts it and unlocks them, and a third
' button zeroes the axis counters. Panel 3 uses slot 2 of in_move and stratmove, and panel 4 uses
' slot 3. The hardware axis comes from intChoiceAxisNo3 or intChoiceAxisNo4.
Option Strict Off
Option Explicit On
Partial Friend Class fouraxisoperate34
	Inherits System.Windows.Forms.Form

    Private Sub cmd_STOP_3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmd_STOP_3.Click
        If Not DefInstance.IsLoaded Then
            Exit Sub
        End If
        in_move(2) = 0 '立即停止3軸移動

        ' The repeat-mode table is indexed by the selected axis number, while in_move above is
        ' indexed by panel slot.
        ABSOLUTE_Move_Repeat_Mode(intChoiceAxisNo3) = 0

        '將元件資訊回位
        Pci_8134.v_stop(intChoiceAxisNo3, 0.1)
        ' switch1 and switch2 are not per-panel fields, so stopping either panel clears them for
        ' every panel.
        switch1 = False
        switch2 = False

        Next_Card_3.Enabled = True
        Next_Axis_3.Enabled = True
        Frame10.Enabled = True
        cmd_GO_UP_3.Enabled = True
        cmd_GO_DOWN_3.Enabled = True
        ' Save_Config and Close_Renamed are shared by all four panels, so they come back only once
        ' no panel moves.
        If AllPanelsIdle() Then
            Save_Config.Enabled = True
            Close_Renamed.Enabled = True
        End If

        Exit Sub
    End Sub


    ''' <summary>
    ''' Mirrors the panel 3 stop, using slot 3 and intChoiceAxisNo4.
    ''' </summary>
    Private Sub cmd_STOP_4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmd_STOP_4.Click
        If Not DefInstance.IsLoaded Then
            Exit Sub
        End If
        in_move(3) = 0 '立即停止4軸移動
        ABSOLUTE_Move_Repeat_Mode(intChoiceAxisNo4) = 0

        '將元件資訊回位
        Pci_8134.v_stop(intChoiceAxisNo4, 0.1)
        switch1 = False
        switch2 = False

        Next_Card_4.Enabled = True
        Next_Axis_4.Enabled = True
        Frame12.Enabled = True
        cmd_GO_UP_4.Enabled = True
        cmd_GO_DOWN_4.Enabled = True
        If AllPanelsIdle() Then
            Save_Config.Enabled = True
            Close_Renamed.Enabled = True
        End If
        Exit Sub
    End Sub


    Private Sub cmd_GO_DOWN_3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmd_GO_DOWN_3.Click
        If Not DefInstance.IsLoaded Then
            Exit Sub
        End If
        Next_Card_3.Enabled = False
        Next_Axis_3.Enabled = False
        Frame10.Enabled = False
        cmd_GO_UP_3.Enabled = False
        cmd_GO_DOWN_3.Enabled = False
        ' The shared buttons are disabled unconditionally here, so they stay off until a stop
        ' handler finds AllPanelsIdle true.
        Save_Config.Enabled = False
        Close_Renamed.Enabled = False
        ' The first argument is the panel slot (2 here), the same slot cmd_STOP_3 clears in
        ' in_move, not the axis number.
        Call stratmove(2, 0)
    End Sub


    Private Sub cmd_GO_DOWN_4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmd_GO_DOWN_4.Click
        If Not DefInstance.IsLoaded Then
            Exit Sub
        End If
        Next_Card_4.Enabled = False
        Next_Axis_4.Enabled = False
        Frame12.Enabled = False
        cmd_GO_UP_4.Enabled = False
        cmd_GO_DOWN_4.Enabled = False
        Save_Config.Enabled = False
        Close_Renamed.Enabled = False
        ' Slot 3 matches the in_move index that cmd_STOP_4 clears.
        Call stratmove(3, 0)
    End Sub

    Private Sub Button3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button3.Click
        ' Position and command counters are both set to 0, so they agree afterward. This handler
        ' has no IsLoaded check.
        Pci_8134.set_position(intChoiceAxisNo3, 0)
        Pci_8134.set_command(intChoiceAxisNo3, 0)
    End Sub
    Private Sub Button4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button4.Click
        ' Zeroes axis 4 the same way as Button3, also without the IsLoaded check.
        Pci_8134.set_position(intChoiceAxisNo4, 0)
        Pci_8134.set_command(intChoiceAxisNo4, 0)
    End Sub
End Class
