' Edits a table kept in the shared arrays of DB8152Operate54a and selected by intChoiceCardNo: a
' row count plus parallel master and slave arrays of up to 128 entries. Button2 removes a row, and
' the load and save handlers move the table to and from a text file laid out as the count followed
' by master/slave pairs. After a change, DisplayData refreshes the view, and loading runs
' DataCompositor first.
Partial Friend Class DB8152EcamTab54
    Inherits System.Windows.Forms.Form

    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        ' A value of -1 means no match. Only the first row whose master equals the typed value is
        ' removed, so duplicate rows need repeated clicks. CInt throws if the text is not numeric.
        Dim intPos As Integer = -1
        Dim inti, intj As Integer
        inti = 0
        For intj = inti To DB8152Operate54a.DB8152_Ecam_Table_Count(intChoiceCardNo) - 1
            If DB8152Operate54a.DB8152_Ecam_Table_Master(intChoiceCardNo, intj) = CInt(Set_Master_axis.Text) Then
                intPos = intj
                Exit For
            End If
        Next
        If intPos >= 0 Then
            ' The count is lowered first so the shift loop stops before the old last row. For
            ' example, with a count of 5, removing index 1 copies rows 2..4 down to 1..3 and then
            ' zeroes index 4.
            DB8152Operate54a.DB8152_Ecam_Table_Count(intChoiceCardNo) = DB8152Operate54a.DB8152_Ecam_Table_Count(intChoiceCardNo) - 1
            For intj = intPos To DB8152Operate54a.DB8152_Ecam_Table_Count(intChoiceCardNo) - 1
                DB8152Operate54a.DB8152_Ecam_Table_Master(intChoiceCardNo, intj) = DB8152Operate54a.DB8152_Ecam_Table_Master(intChoiceCardNo, intj + 1)
                DB8152Operate54a.DB8152_Ecam_Table_Slave(intChoiceCardNo, intj) = DB8152Operate54a.DB8152_Ecam_Table_Slave(intChoiceCardNo, intj + 1)
            Next
            DB8152Operate54a.DB8152_Ecam_Table_Master(intChoiceCardNo, DB8152Operate54a.DB8152_Ecam_Table_Count(intChoiceCardNo)) = 0
            DB8152Operate54a.DB8152_Ecam_Table_Slave(intChoiceCardNo, DB8152Operate54a.DB8152_Ecam_Table_Count(intChoiceCardNo)) = 0
        End If
        DisplayData()
    End Sub

    Private Sub Btn_Load_files_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Btn_Load_files.Click
        Dim i As Integer
        Dim strTemp As String
        DesFile = txtFileName.Text
        ' Dir returns an empty string when no file matches, so the read is skipped and the table
        ' is left unchanged.
        strTemp = Dir(DesFile)
        If strTemp = "" Then
            MsgBox("Read Error!!!")
        Else
            FileOpen(1, DesFile, OpenMode.Input, OpenAccess.Read, OpenShare.Default, -1)
            Try
            Input(1, DB8152Operate54a.DB8152_Ecam_Table_Count(intChoiceCardNo))
            If DB8152Operate54a.DB8152_Ecam_Table_Count(intChoiceCardNo) > 0 Then
                ' All 128 slots are visited: rows below the count are read in master-then-slave
                ' order, and the rest are zeroed so no stale rows remain.
                For i = 0 To 127
                    If i < DB8152Operate54a.DB8152_Ecam_Table_Count(intChoiceCardNo) Then
                        Input(1, DB8152Operate54a.DB8152_Ecam_Table_Master(intChoiceCardNo, i))
                        Input(1, DB8152Operate54a.DB8152_Ecam_Table_Slave(intChoiceCardNo, i))
                    Else
                        DB8152Operate54a.DB8152_Ecam_Table_Master(intChoiceCardNo, i) = 0
                        DB8152Operate54a.DB8152_Ecam_Table_Slave(intChoiceCardNo, i) = 0
                    End If
                Next
                ' The first master value must be 360. If it is not, it is forced to 360 and the
                ' other loaded rows are kept.
                If DB8152Operate54a.DB8152_Ecam_Table_Master(intChoiceCardNo, 0) = 360 Then
                    MsgBox("Read OK!!!")
                Else
                    DB8152Operate54a.DB8152_Ecam_Table_Master(intChoiceCardNo, 0) = 360
                    MsgBox("Table_Master 0 Error!!!")
                End If
            Else
                ' A count of zero or less is replaced by a single default row.
                DB8152Operate54a.DB8152_Ecam_Table_Count(intChoiceCardNo) = 1
                DB8152Operate54a.DB8152_Ecam_Table_Master(intChoiceCardNo, 0) = 360
                DB8152Operate54a.DB8152_Ecam_Table_Slave(intChoiceCardNo, 0) = 20000
                MsgBox("Data Error!!!")
            End If
            Finally
                ' File number 1 is closed even if Input throws on a short or non-numeric file. The
                ' exception still propagates, so DataCompositor and DisplayData do not run.
                FileClose(1)
            End Try
            DataCompositor()
            DisplayData()
        End If
    End Sub

    Private Sub Btn_Save_files_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Btn_Save_files.Click
        Dim i As Integer
        DesFile = txtFileName.Text
        FileOpen(1, DesFile, OpenMode.Output, OpenAccess.Default, OpenShare.Default, -1)
        ' Output mode overwrites the file. The count is written first, then one line per master
        ' and slave value, in the order the load handler reads them back.
        PrintLine(1, DB8152Operate54a.DB8152_Ecam_Table_Count(intChoiceCardNo))
        For i = 0 To 127
            If i < DB8152Operate54a.DB8152_Ecam_Table_Count(intChoiceCardNo) Then
                PrintLine(1, DB8152Operate54a.DB8152_Ecam_Table_Master(intChoiceCardNo, i))
                PrintLine(1, DB8152Operate54a.DB8152_Ecam_Table_Slave(intChoiceCardNo, i))
            End If
        Next
        MsgBox("Save OK!!!")
        FileClose(1)
    End Sub

End Class
