' Keeps a per-card table of master/slave value pairs in DB8152Operate58a arrays, indexed by
' intChoiceCardNo, and lets the user delete a row, load the table from a text file or save it.
' Deleting shifts later pairs up and clears the freed slot. Loading reads a count and then that
' many pairs, clears the remaining slots up to index 127 and forces the first master value to 360.
' Saving writes the same layout back, and deleting and loading both refresh the view through
' DisplayData.
Partial Class DB8152EcamTab58
    Inherits System.Windows.Forms.Form

    Private Sub Button2_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Button2.Click
        Dim SlaveGatherNo As Integer
        Dim LoopCount As Integer

        ' -1 means no match. Only the first row whose master equals the Set_Master_axis value is
        ' removed, and CInt throws if that text is not numeric.
        SlaveGatherNo = -1
        For LoopCount = 0 To DB8152Operate58a.DB8152_Ecam_Table_Count(intChoiceCardNo) - 1
            If DB8152Operate58a.DB8152_Ecam_Table_Master(intChoiceCardNo, LoopCount) = CInt(Set_Master_axis.Text) Then
                SlaveGatherNo = LoopCount
                Exit For
            End If
        Next

        If SlaveGatherNo >= 0 Then
            ' The count is lowered first so the loop stops at the new last index. For example,
            ' with count 4 and index 1 deleted, the count becomes 3, rows 2 and 3 move to 1 and 2,
            ' and slot 3 is zeroed.
            DB8152Operate58a.DB8152_Ecam_Table_Count(intChoiceCardNo) = DB8152Operate58a.DB8152_Ecam_Table_Count(intChoiceCardNo) - 1
            For LoopCount = SlaveGatherNo To DB8152Operate58a.DB8152_Ecam_Table_Count(intChoiceCardNo) - 1
                DB8152Operate58a.DB8152_Ecam_Table_Master(intChoiceCardNo, LoopCount) = DB8152Operate58a.DB8152_Ecam_Table_Master(intChoiceCardNo, LoopCount + 1)
                DB8152Operate58a.DB8152_Ecam_Table_Slave(intChoiceCardNo, LoopCount) = DB8152Operate58a.DB8152_Ecam_Table_Slave(intChoiceCardNo, LoopCount + 1)
            Next

            DB8152Operate58a.DB8152_Ecam_Table_Master(intChoiceCardNo, DB8152Operate58a.DB8152_Ecam_Table_Count(intChoiceCardNo)) = 0
            DB8152Operate58a.DB8152_Ecam_Table_Slave(intChoiceCardNo, DB8152Operate58a.DB8152_Ecam_Table_Count(intChoiceCardNo)) = 0
        End If

        DisplayData()
    End Sub

    Private Sub Btn_Load_files_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Btn_Load_files.Click
        Dim i As Integer

        DesFile = Me.txtFileName.Text

        ' Dir returns an empty string when no file matches the path.
        If Dir(DesFile) = "" Then
            MsgBox("Read Error!!!")
        Else
            FileOpen(1, DesFile, OpenMode.Input, OpenAccess.Read, OpenShare.Default)
            Try

            ' The file holds the count first, then the master and slave values of each row in
            ' turn, as Save writes them.
            Input(1, DB8152Operate58a.DB8152_Ecam_Table_Count(intChoiceCardNo))

            If DB8152Operate58a.DB8152_Ecam_Table_Count(intChoiceCardNo) > 0 Then
                ' Slots at or past the count are zeroed so rows from an earlier table do not
                ' linger.
                For i = 0 To 127
                    If i < DB8152Operate58a.DB8152_Ecam_Table_Count(intChoiceCardNo) Then
                        Input(1, DB8152Operate58a.DB8152_Ecam_Table_Master(intChoiceCardNo, i))
                        Input(1, DB8152Operate58a.DB8152_Ecam_Table_Slave(intChoiceCardNo, i))
                    Else
                        DB8152Operate58a.DB8152_Ecam_Table_Master(intChoiceCardNo, i) = 0
                        DB8152Operate58a.DB8152_Ecam_Table_Slave(intChoiceCardNo, i) = 0
                    End If
                Next

                If DB8152Operate58a.DB8152_Ecam_Table_Master(intChoiceCardNo, 0) = 360 Then
                    MsgBox("Read OK!!!")
                Else
                    ' The other loaded rows are kept; only the first master is corrected.
                    DB8152Operate58a.DB8152_Ecam_Table_Master(intChoiceCardNo, 0) = 360
                    MsgBox("Table_Master 0 Error!!!")
                End If

            Else
                ' A zero or negative count is replaced by one default row.
                DB8152Operate58a.DB8152_Ecam_Table_Count(intChoiceCardNo) = 1
                DB8152Operate58a.DB8152_Ecam_Table_Master(intChoiceCardNo, 0) = 360
                DB8152Operate58a.DB8152_Ecam_Table_Slave(intChoiceCardNo, 0) = 20000
                MsgBox("Data Error!!!")
            End If

            Finally
                ' The file number is released even if Input throws. The exception still
                ' propagates, so DataCompositor and DisplayData are skipped.
                FileClose(1)
            End Try

            DataCompositor()
            DisplayData()
        End If
    End Sub

    Private Sub Btn_Save_files_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Btn_Save_files.Click
        Dim i As Integer

        DesFile = Me.txtFileName.Text

        FileOpen(1, DesFile, OpenMode.Output, OpenAccess.Default, OpenShare.Default)

        PrintLine(1, DB8152Operate58a.DB8152_Ecam_Table_Count(intChoiceCardNo))
        For i = 0 To 127
            ' Only used rows are written, so Load can read them back.
            If i < DB8152Operate58a.DB8152_Ecam_Table_Count(intChoiceCardNo) Then
                PrintLine(1, DB8152Operate58a.DB8152_Ecam_Table_Master(intChoiceCardNo, i))
                PrintLine(1, DB8152Operate58a.DB8152_Ecam_Table_Slave(intChoiceCardNo, i))
            End If
        Next
        MsgBox("Save OK!!!")

        FileClose(1)
    End Sub

End Class
