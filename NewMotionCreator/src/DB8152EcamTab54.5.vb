' Shows and edits e-cam settings for the selected card through one shared form instance from
' DefInstance, which is recreated whenever the previous one is missing or disposed. Loading marks
' that instance as loaded and fills the controls with DisplayData. Closing clears the flag again,
' so the ERC radio handlers do nothing unless the form is loaded. Each ERC handler stores the
' chosen value for the selected axis and resends that axis's home configuration to the PCI_8154
' card. The default button rewrites the card's stored e-cam master and slave tables and redisplays
' them.
Partial Friend Class DB8152EcamTab54
    Inherits System.Windows.Forms.Form

    Public Shared Property DefInstance() As DB8152EcamTab54
        Get
            ' A disposed form cannot be shown again, so a closed form is replaced by a new one
            ' instead of being returned.
            If m_vb6FormDefInstance Is Nothing OrElse m_vb6FormDefInstance.IsDisposed Then
                m_InitializingDefInstance = True
                m_vb6FormDefInstance = New DB8152EcamTab54()
                m_InitializingDefInstance = False
            End If
            DefInstance = m_vb6FormDefInstance
        End Get
        Set(ByVal Value As DB8152EcamTab54)
            m_vb6FormDefInstance = Value
        End Set
    End Property

    Public Property IsLoaded() As Boolean
        Get
            Return m_IsLoaded
        End Get
        Set(ByVal Value As Boolean)
            m_IsLoaded = Value
        End Set
    End Property

    '*********************************************************************
    Private Sub Close_Renamed_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Close_Renamed.Click
        ' The flag is cleared on the shared instance, so the ERC handlers stop reacting once the
        ' form closes.
        DefInstance.IsLoaded = False
        Me.Close()
    End Sub
    '*********************************************************************
    Private Sub DB8152EcamTab54_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Load
        ' IsLoaded is set before DisplayData runs, so the ERC handlers already react if
        ' DisplayData changes their checked state; para_flag is 1 only while that call runs.
        DefInstance.IsLoaded = True
        para_flag = 1
        DisplayData()
        para_flag = 0

    End Sub
    '*********************************************************************
    Private Sub grp_ERC_output_1_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs)
        If DefInstance.IsLoaded = False Then Exit Sub

        ' Only the newly checked button acts, so switching the radio pair sends one configuration
        ' call, not two. Checked is read late-bound from sender.
        If sender.Checked Then
            ' The axis's full home configuration is resent with only ERC_Out changed, here to 1.
            Operate54a.ERC_Out(intChoiceAxisNo) = 1
            PCI_8154.B_8154_set_home_config(intChoiceAxisNo, Operate54a.Home_mode(intChoiceAxisNo), _
                                            Operate54a.org_logic(intChoiceAxisNo), Operate54a.ez_logic(intChoiceAxisNo), _
                                            Operate54a.ez_count(intChoiceAxisNo), Operate54a.ERC_Out(intChoiceAxisNo))

        End If

    End Sub
    '*********************************************************************
    Private Sub grp_ERC_output_0_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs)

        If DefInstance.IsLoaded = False Then Exit Sub


        If sender.Checked Then

            ' Same as the ERC 1 handler, but it stores 0.
            Operate54a.ERC_Out(intChoiceAxisNo) = 0
            PCI_8154.B_8154_set_home_config(intChoiceAxisNo, Operate54a.Home_mode(intChoiceAxisNo), _
                                            Operate54a.org_logic(intChoiceAxisNo), Operate54a.ez_logic(intChoiceAxisNo), _
                                            Operate54a.ez_count(intChoiceAxisNo), Operate54a.ERC_Out(intChoiceAxisNo))

        End If
    End Sub
    '*********************************************************************
    Private Sub DB8152EcamTab54_Closed(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Closed

    End Sub
    '*********************************************************************
    Private Sub Btn_Default_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Btn_Default.Click
        Dim i As Integer
        ' Holds 120 master entries: 360 first, then 3 through 357 in steps of 3.
        Dim EcamAddr_Table_Master() As Integer = {360, 3, 6, 9, 12, 15, 18, 21, 24, 27, 30, 33, 36, 39, 42, 45, 48, 51, 54, 57, 60, 63, 66, 69, _
                                                  72, 75, 78, 81, 84, 87, 90, 93, 96, 99, 102, 105, 108, 111, 114, 117, 120, 123, 126, 129, 132, 135, 138, 141, _
                                                  144, 147, 150, 153, 156, 159, 162, 165, 168, 171, 174, 177, 180, 183, 186, 189, 192, 195, 198, 201, 204, 207, 210, 213, _
                                                  216, 219, 222, 225, 228, 231, 234, 237, 240, 243, 246, 249, 252, 255, 258, 261, 264, 267, 270, 273, 276, 279, 282, 285, _
                                                  288, 291, 294, 297, 300, 303, 306, 309, 312, 315, 318, 321, 324, 327, 330, 333, 336, 339, 342, 345, 348, 351, 354, 357}

        ' Holds 120 slave entries paired by index with the master table. They rise from 50000 to
        ' 100000 at index 30, fall to 0 at index 90, then climb back to 47383.
        Dim EcamAddr_Table_Slave() As Integer = {50000, 52617, 55226, 57822, 60396, 62941, 65451, 67918, 70337, 72700, 75000, 77232, 79389, 81466, 83457, 85355, 87157, 88857, _
                                                 90451, 91934, 93301, 94550, 95677, 96679, 97553, 98296, 98907, 99384, 99726, 99931, 100000, 99931, 99726, 99384, 98907, 98296, _
                                                 97553, 96679, 95677, 94550, 93301, 91934, 90451, 88857, 87157, 85355, 83457, 81466, 79389, 77232, 75000, 72700, 70337, 67918, _
                                                 65451, 62941, 60396, 57822, 55226, 52617, 50000, 47383, 44774, 42178, 39604, 37059, 34549, 32082, 29663, 27300, 25000, 22768, _
                                                 20611, 18534, 16543, 14645, 12843, 11143, 9549, 8066, 6699, 5450, 4323, 3321, 2447, 1704, 1093, 616, 274, 69, _
                                                 0, 69, 274, 616, 1093, 1704, 2447, 3321, 4323, 5450, 6699, 8066, 9549, 11143, 12843, 14645, 16543, 18534, _
                                                 20611, 22768, 25000, 27300, 29663, 32082, 34549, 37059, 39604, 42178, 44774, 47383}


        ' The count must not exceed 120, the length of both arrays above, or the copy would index
        ' past them.
        DB8152Operate54a.DB8152_Ecam_Table_Count(intChoiceCardNo) = 120
        ' Indices 0 to 127 are all written, and those from 120 up are zeroed so no older values
        ' remain beyond the count.
        For i = 0 To 127
            If (i < DB8152Operate54a.DB8152_Ecam_Table_Count(intChoiceCardNo)) Then
                DB8152Operate54a.DB8152_Ecam_Table_Master(intChoiceCardNo, i) = EcamAddr_Table_Master(i)
                DB8152Operate54a.DB8152_Ecam_Table_Slave(intChoiceCardNo, i) = EcamAddr_Table_Slave(i)
            Else
                DB8152Operate54a.DB8152_Ecam_Table_Master(intChoiceCardNo, i) = 0
                DB8152Operate54a.DB8152_Ecam_Table_Slave(intChoiceCardNo, i) = 0
            End If
        Next i

        ' Refreshes the controls from the rewritten tables. Unlike at load, para_flag stays 0
        ' here.
        DisplayData()

    End Sub

End Class
