' Loads and saves per-board settings for the PCI-8158 cards, moving them between the class's
' arrays and two INI files in the directory held by WinDir. Load_Config58 fills the arrays from
' 8158.ini (ten keys per board) and 8158MC.ini (the remaining keys, compare slots and an ECAM
' table). Save_Config58 writes back exactly the keys Load_Config58 reads, so a save followed by a
' load returns the saved values. Both methods act only on boards whose CARDS_PCI_8158_Status entry
' is True, and use one INI section per board. Both keep the current file path in the shared
' DesFile field, which each pass sets before it reads or writes.
Partial Friend Class DB8152Operate58
    Inherits System.Windows.Forms.Form



    ''' <summary>
    ''' Reads every key with GetPrivateProfileString, which copies the stored text into BufferStr,
    ''' or the given default when the file, section or key is absent. CInt then turns that text into
    ''' the board's array entry. Boards whose status is not True are skipped, so their entries keep
    ''' whatever they held before. With no files on disk, each board gets the defaults written in
    ''' the calls, for example DB8152_Distance 10000 and DB8152_Velocity 1000.
    ''' </summary>
    Public Sub Load_Config58()  'read the setting from 8158.ini and 8158MC.ini
        Dim BufferStr As String
        Dim RTNCode As Int64
        Dim ChannelStr As String
        Dim KeyName As String
        Dim BoardNo As Integer
        Dim i As Integer
        Dim oldCursor As System.Windows.Forms.Cursor

        ' The wait cursor is restored at the end, also when CInt throws on a value that is not
        ' a number.
        oldCursor = Me.Cursor
        Me.Cursor = Cursors.WaitCursor
        ' Each value is stored as soon as it is converted, so a throw part way through leaves the
        ' boards and keys already read updated and the rest unchanged.
        Try


        ' The first pass reads only the ten keys kept in 8158.ini; DesFile is replaced before the
        ' second pass, so afterwards it holds the 8158MC.ini path.
        DesFile = WinDir & "\8158.ini"
        For BoardNo = 0 To MAX_CARDS_PCI_8158 - 1
            If CARDS_PCI_8158_Status(BoardNo) = True Then
                ' The section name is Card followed by the board number, e.g. board 2 reads from
                ' section [Card2]; Save_Config58 builds the same names.
                ChannelStr = "Card" & CStr(BoardNo)
                ' A fresh buffer is made before every call, so each read starts from a buffer that
                ' holds no text from an earlier key.
                BufferStr = New [String](Chr(0), 255)

                RTNCode = GetPrivateProfileString(ChannelStr, "DB8152_emg_logic", "1", BufferStr, 256, DesFile)
                ' CInt converts the text as a VB number: a value such as 2.5 is rounded to even
                ' (2), and text that is not a number, or lies outside the Integer range, throws.
                DB8152_emg_logic(BoardNo) = CInt(BufferStr)

                BufferStr = New [String](Chr(0), 255)
                RTNCode = GetPrivateProfileString(ChannelStr, "DB8152_ell_logic", "0", BufferStr, 256, DesFile)
                DB8152_ell_logic(BoardNo) = CInt(BufferStr)

                BufferStr = New [String](Chr(0), 255)
                RTNCode = GetPrivateProfileString(ChannelStr, "DB8152_org_logic", "0", BufferStr, 256, DesFile)
                DB8152_org_logic(BoardNo) = CInt(BufferStr)

                BufferStr = New [String](Chr(0), 255)
                RTNCode = GetPrivateProfileString(ChannelStr, "DB8152_alm_logic", "0", BufferStr, 256, DesFile)
                DB8152_alm_logic(BoardNo) = CInt(BufferStr)

                BufferStr = New [String](Chr(0), 255)
                RTNCode = GetPrivateProfileString(ChannelStr, "DB8152_inp_logic", "0", BufferStr, 256, DesFile)
                DB8152_inp_logic(BoardNo) = CInt(BufferStr)

                BufferStr = New [String](Chr(0), 255)
                RTNCode = GetPrivateProfileString(ChannelStr, "DB8152_ez_logic", "0", BufferStr, 256, DesFile)
                DB8152_ez_logic(BoardNo) = CInt(BufferStr)

                BufferStr = New [String](Chr(0), 255)
                RTNCode = GetPrivateProfileString(ChannelStr, "DB8152_erc_logic", "0", BufferStr, 256, DesFile)
                DB8152_erc_logic(BoardNo) = CInt(BufferStr)

                BufferStr = New [String](Chr(0), 255)
                RTNCode = GetPrivateProfileString(ChannelStr, "DB8152_Slave_outmode", "4", BufferStr, 256, DesFile)
                DB8152_Slave_outmode(BoardNo) = CInt(BufferStr)

                BufferStr = New [String](Chr(0), 255)
                RTNCode = GetPrivateProfileString(ChannelStr, "DB8152_Master_Iptmode", "3", BufferStr, 256, DesFile)
                DB8152_Master_Iptmode(BoardNo) = CInt(BufferStr)

                BufferStr = New [String](Chr(0), 255)
                RTNCode = GetPrivateProfileString(ChannelStr, "DB8152_Slave_Iptmode", "3", BufferStr, 256, DesFile)
                DB8152_Slave_Iptmode(BoardNo) = CInt(BufferStr)
            End If
        Next BoardNo

        ' The second pass goes over the same boards in 8158MC.ini. It reads the single-value keys
        ' first, then eight sets of compare keys, then the ECAM table and finally its count.
        DesFile = WinDir & "\8158MC.ini"
        For BoardNo = 0 To MAX_CARDS_PCI_8158 - 1
            If CARDS_PCI_8158_Status(BoardNo) = True Then
                ChannelStr = "Card" & CStr(BoardNo)
                BufferStr = New [String](Chr(0), 255)

                RTNCode = GetPrivateProfileString(ChannelStr, "DB8152_ERC_On", "0", BufferStr, 256, DesFile)
                DB8152_ERC_On(BoardNo) = CInt(BufferStr)

                BufferStr = New [String](Chr(0), 255)
                RTNCode = GetPrivateProfileString(ChannelStr, "DB8152_Mode", "0", BufferStr, 256, DesFile)
                DB8152_Mode(BoardNo) = CInt(BufferStr)

                BufferStr = New [String](Chr(0), 255)
                RTNCode = GetPrivateProfileString(ChannelStr, "DB8152_Slave_Motion_Mode", "0", BufferStr, 256, DesFile)
                DB8152_Slave_Motion_Mode(BoardNo) = CInt(BufferStr)

                BufferStr = New [String](Chr(0), 255)
                RTNCode = GetPrivateProfileString(ChannelStr, "DB8152_ECAM_Mode", "0", BufferStr, 256, DesFile)
                DB8152_ECAM_Mode(BoardNo) = CInt(BufferStr)

                BufferStr = New [String](Chr(0), 255)
                RTNCode = GetPrivateProfileString(ChannelStr, "DB8152_SRST_Point", "100", BufferStr, 256, DesFile)
                DB8152_SRST_Point(BoardNo) = CInt(BufferStr)

                BufferStr = New [String](Chr(0), 255)
                RTNCode = GetPrivateProfileString(ChannelStr, "DB8152_Distance", "10000", BufferStr, 256, DesFile)
                DB8152_Distance(BoardNo) = CInt(BufferStr)

                BufferStr = New [String](Chr(0), 255)
                RTNCode = GetPrivateProfileString(ChannelStr, "DB8152_Velocity", "1000", BufferStr, 256, DesFile)
                DB8152_Velocity(BoardNo) = CInt(BufferStr)

                BufferStr = New [String](Chr(0), 255)
                RTNCode = GetPrivateProfileString(ChannelStr, "DB8152_Int_timeout", "5000", BufferStr, 256, DesFile)
                DB8152_Int_timeout(BoardNo) = CInt(BufferStr)

                BufferStr = New [String](Chr(0), 255)
                RTNCode = GetPrivateProfileString(ChannelStr, "DB8152_int1_enable", "1", BufferStr, 256, DesFile)
                DB8152_int1_enable(BoardNo) = CInt(BufferStr)

                BufferStr = New [String](Chr(0), 255)
                RTNCode = GetPrivateProfileString(ChannelStr, "DB8152_int2_enable", "1", BufferStr, 256, DesFile)
                DB8152_int2_enable(BoardNo) = CInt(BufferStr)

                BufferStr = New [String](Chr(0), 255)
                RTNCode = GetPrivateProfileString(ChannelStr, "DB8152_int3_enable", "0", BufferStr, 256, DesFile)
                DB8152_int3_enable(BoardNo) = CInt(BufferStr)

                BufferStr = New [String](Chr(0), 255)
                RTNCode = GetPrivateProfileString(ChannelStr, "DB8152_int4_enable", "0", BufferStr, 256, DesFile)
                DB8152_int4_enable(BoardNo) = CInt(BufferStr)

                BufferStr = New [String](Chr(0), 255)
                RTNCode = GetPrivateProfileString(ChannelStr, "DB8152_err_enable", "1", BufferStr, 256, DesFile)
                DB8152_err_enable(BoardNo) = CInt(BufferStr)

                BufferStr = New [String](Chr(0), 255)
                RTNCode = GetPrivateProfileString(ChannelStr, "DB8152_int1_factor", "12", BufferStr, 256, DesFile)
                DB8152_int1_factor(BoardNo) = CInt(BufferStr)

                BufferStr = New [String](Chr(0), 255)
                RTNCode = GetPrivateProfileString(ChannelStr, "DB8152_int2_factor", "13", BufferStr, 256, DesFile)
                DB8152_int2_factor(BoardNo) = CInt(BufferStr)

                BufferStr = New [String](Chr(0), 255)
                RTNCode = GetPrivateProfileString(ChannelStr, "DB8152_int3_factor", "2", BufferStr, 256, DesFile)
                DB8152_int3_factor(BoardNo) = CInt(BufferStr)

                BufferStr = New [String](Chr(0), 255)
                RTNCode = GetPrivateProfileString(ChannelStr, "DB8152_int4_factor", "3", BufferStr, 256, DesFile)
                DB8152_int4_factor(BoardNo) = CInt(BufferStr)

                ' Each of the eight compare slots has six keys whose names end in the slot index,
                ' and all six default to 0. For example, slot 5 of board 1 reads DB8152_rcmpa5
                ' from section [Card1] into DB8152_rcmpa(1, 5).
                For i = 0 To 7
                    KeyName = "DB8152_cmp_enable" & CStr(i)
                    BufferStr = New [String](Chr(0), 255)
                    RTNCode = GetPrivateProfileString(ChannelStr, KeyName, "0", BufferStr, 256, DesFile)
                    DB8152_cmp_enable(BoardNo, i) = CInt(BufferStr)
                    KeyName = "DB8152_rcmpa" & CStr(i)
                    BufferStr = New [String](Chr(0), 255)
                    RTNCode = GetPrivateProfileString(ChannelStr, KeyName, "0", BufferStr, 256, DesFile)
                    DB8152_rcmpa(BoardNo, i) = CInt(BufferStr)
                    KeyName = "DB8152_rcmpamode" & CStr(i)
                    BufferStr = New [String](Chr(0), 255)
                    RTNCode = GetPrivateProfileString(ChannelStr, KeyName, "0", BufferStr, 256, DesFile)
                    DB8152_rcmpamode(BoardNo, i) = CInt(BufferStr)
                    KeyName = "DB8152_rcmpb" & CStr(i)
                    BufferStr = New [String](Chr(0), 255)
                    RTNCode = GetPrivateProfileString(ChannelStr, KeyName, "0", BufferStr, 256, DesFile)
                    DB8152_rcmpb(BoardNo, i) = CInt(BufferStr)
                    KeyName = "DB8152_rcmpbmode" & CStr(i)
                    BufferStr = New [String](Chr(0), 255)
                    RTNCode = GetPrivateProfileString(ChannelStr, KeyName, "0", BufferStr, 256, DesFile)
                    DB8152_rcmpbmode(BoardNo, i) = CInt(BufferStr)
                    KeyName = "DB8152_cmp_logic" & CStr(i)
                    BufferStr = New [String](Chr(0), 255)
                    RTNCode = GetPrivateProfileString(ChannelStr, KeyName, "0", BufferStr, 256, DesFile)
                    DB8152_cmp_logic(BoardNo, i) = CInt(BufferStr)
                Next

                ' Entry 0 of the ECAM table is read apart from the rest because its defaults
                ' differ: master 360 and slave 20000, while entries 1 to 127 default to 0. With no
                ' file, a board therefore gets a single non-zero entry, which matches the
                ' DB8152_Ecam_Table_Count default of 1.
                KeyName = "DB8152_Ecam_Table_Master0"
                BufferStr = New [String](Chr(0), 255)
                RTNCode = GetPrivateProfileString(ChannelStr, KeyName, "360", BufferStr, 256, DesFile)
                DB8152_Ecam_Table_Master(BoardNo, 0) = CInt(BufferStr)
                KeyName = "DB8152_Ecam_Table_Slave0"
                BufferStr = New [String](Chr(0), 255)
                RTNCode = GetPrivateProfileString(ChannelStr, KeyName, "20000", BufferStr, 256, DesFile)
                DB8152_Ecam_Table_Slave(BoardNo, 0) = CInt(BufferStr)
                ' Entries 1 to 127 follow, giving 128 master/slave pairs per board. The table is
                ' always read in full, whatever the count key holds.
                For i = 1 To 127
                    KeyName = "DB8152_Ecam_Table_Master" & CStr(i)
                    BufferStr = New [String](Chr(0), 255)
                    RTNCode = GetPrivateProfileString(ChannelStr, KeyName, "0", BufferStr, 256, DesFile)
                    DB8152_Ecam_Table_Master(BoardNo, i) = CInt(BufferStr)
                    KeyName = "DB8152_Ecam_Table_Slave" & CStr(i)
                    BufferStr = New [String](Chr(0), 255)
                    RTNCode = GetPrivateProfileString(ChannelStr, KeyName, "0", BufferStr, 256, DesFile)
                    DB8152_Ecam_Table_Slave(BoardNo, i) = CInt(BufferStr)
                Next

                BufferStr = New [String](Chr(0), 255)
                ' The count is stored as read; the code does not compare it with the 128 entries
                ' loaded above.
                RTNCode = GetPrivateProfileString(ChannelStr, "DB8152_Ecam_Table_Count", "1", BufferStr, 256, DesFile)
                DB8152_Ecam_Table_Count(BoardNo) = CInt(BufferStr)

            End If
        Next


        Finally
        Me.Cursor = oldCursor
        End Try
    End Sub

    ''' <summary>
    ''' Writes back every key Load_Config58 reads, into the same files and sections, turning each
    ''' array value into text with CStr. WritePrivateProfileString adds a section or key when it is
    ''' absent and replaces its text when present. Keys in the files that this method does not write
    ''' keep their old text.
    ''' </summary>
    Public Sub Save_Config58()  'write the setting to 8158.ini and 8158MC.ini
        Dim i As Integer
        Dim AppName As String
        Dim KeyName As String
        Dim Value As String
        Dim BoardNo As Integer
        Dim RTNCode As Int64
        Dim oldCursor As System.Windows.Forms.Cursor

        ' The wait cursor is shown for the whole save, which makes 332 separate writes per board:
        ' 10 to 8158.ini and 322 to 8158MC.ini.
        oldCursor = Me.Cursor
        Me.Cursor = Cursors.WaitCursor


        ' The first pass writes the ten keys that Load_Config58 reads from 8158.ini; DesFile is
        ' replaced before the second pass.
        DesFile = WinDir & "\8158.ini"
        For BoardNo = 0 To MAX_CARDS_PCI_8158 - 1
            ' Only boards with status True are written; the sections of other boards in the files
            ' are left as they were.
            If CARDS_PCI_8158_Status(BoardNo) = True Then
                AppName = "Card" & CStr(BoardNo)
                KeyName = "DB8152_emg_logic"
                Value = CStr(DB8152_emg_logic(BoardNo))
                ' The value is the decimal text CStr gives. For example, an entry of 1 for board 0
                ' is stored as DB8152_emg_logic=1 in section [Card0], which CInt in Load_Config58
                ' reads back as 1.
                RTNCode = WritePrivateProfileString(AppName, KeyName, Value, DesFile)

                KeyName = "DB8152_ell_logic"
                Value = CStr(DB8152_ell_logic(BoardNo))
                RTNCode = WritePrivateProfileString(AppName, KeyName, Value, DesFile)

                KeyName = "DB8152_org_logic"
                Value = CStr(DB8152_org_logic(BoardNo))
                RTNCode = WritePrivateProfileString(AppName, KeyName, Value, DesFile)

                KeyName = "DB8152_alm_logic"
                Value = CStr(DB8152_alm_logic(BoardNo))
                RTNCode = WritePrivateProfileString(AppName, KeyName, Value, DesFile)

                KeyName = "DB8152_inp_logic"
                Value = CStr(DB8152_inp_logic(BoardNo))
                RTNCode = WritePrivateProfileString(AppName, KeyName, Value, DesFile)

                KeyName = "DB8152_ez_logic"
                Value = CStr(DB8152_ez_logic(BoardNo))
                RTNCode = WritePrivateProfileString(AppName, KeyName, Value, DesFile)

                KeyName = "DB8152_erc_logic"
                Value = CStr(DB8152_erc_logic(BoardNo))
                RTNCode = WritePrivateProfileString(AppName, KeyName, Value, DesFile)

                KeyName = "DB8152_Slave_outmode"
                Value = CStr(DB8152_Slave_outmode(BoardNo))
                RTNCode = WritePrivateProfileString(AppName, KeyName, Value, DesFile)

                KeyName = "DB8152_Master_Iptmode"
                Value = CStr(DB8152_Master_Iptmode(BoardNo))
                RTNCode = WritePrivateProfileString(AppName, KeyName, Value, DesFile)

                KeyName = "DB8152_Slave_Iptmode"
                Value = CStr(DB8152_Slave_Iptmode(BoardNo))
                RTNCode = WritePrivateProfileString(AppName, KeyName, Value, DesFile)

            End If
        Next BoardNo

        ' The second pass writes the 17 single-value keys, the 48 compare keys and the ECAM table
        ' with its count to 8158MC.ini, in the same order Load_Config58 reads them.
        DesFile = WinDir & "\8158MC.ini"
        For BoardNo = 0 To MAX_CARDS_PCI_8158 - 1
            If CARDS_PCI_8158_Status(BoardNo) = True Then
                AppName = "Card" & CStr(BoardNo)

                KeyName = "DB8152_ERC_On"
                Value = CStr(DB8152_ERC_On(BoardNo))
                RTNCode = WritePrivateProfileString(AppName, KeyName, Value, DesFile)

                KeyName = "DB8152_Mode"
                Value = CStr(DB8152_Mode(BoardNo))
                RTNCode = WritePrivateProfileString(AppName, KeyName, Value, DesFile)

                KeyName = "DB8152_Slave_Motion_Mode"
                Value = CStr(DB8152_Slave_Motion_Mode(BoardNo))
                RTNCode = WritePrivateProfileString(AppName, KeyName, Value, DesFile)

                KeyName = "DB8152_ECAM_Mode"
                Value = CStr(DB8152_ECAM_Mode(BoardNo))
                RTNCode = WritePrivateProfileString(AppName, KeyName, Value, DesFile)

                KeyName = "DB8152_SRST_Point"
                Value = CStr(DB8152_SRST_Point(BoardNo))
                RTNCode = WritePrivateProfileString(AppName, KeyName, Value, DesFile)

                KeyName = "DB8152_Distance"
                Value = CStr(DB8152_Distance(BoardNo))
                RTNCode = WritePrivateProfileString(AppName, KeyName, Value, DesFile)

                KeyName = "DB8152_Velocity"
                Value = CStr(DB8152_Velocity(BoardNo))
                RTNCode = WritePrivateProfileString(AppName, KeyName, Value, DesFile)

                KeyName = "DB8152_Int_timeout"
                Value = CStr(DB8152_Int_timeout(BoardNo))
                RTNCode = WritePrivateProfileString(AppName, KeyName, Value, DesFile)

                KeyName = "DB8152_int1_enable"
                Value = CStr(DB8152_int1_enable(BoardNo))
                RTNCode = WritePrivateProfileString(AppName, KeyName, Value, DesFile)

                KeyName = "DB8152_int2_enable"
                Value = CStr(DB8152_int2_enable(BoardNo))
                RTNCode = WritePrivateProfileString(AppName, KeyName, Value, DesFile)

                KeyName = "DB8152_int3_enable"
                Value = CStr(DB8152_int3_enable(BoardNo))
                RTNCode = WritePrivateProfileString(AppName, KeyName, Value, DesFile)

                KeyName = "DB8152_int4_enable"
                Value = CStr(DB8152_int4_enable(BoardNo))
                RTNCode = WritePrivateProfileString(AppName, KeyName, Value, DesFile)

                KeyName = "DB8152_err_enable"
                Value = CStr(DB8152_err_enable(BoardNo))
                RTNCode = WritePrivateProfileString(AppName, KeyName, Value, DesFile)

                KeyName = "DB8152_int1_factor"
                Value = CStr(DB8152_int1_factor(BoardNo))
                RTNCode = WritePrivateProfileString(AppName, KeyName, Value, DesFile)

                KeyName = "DB8152_int2_factor"
                Value = CStr(DB8152_int2_factor(BoardNo))
                RTNCode = WritePrivateProfileString(AppName, KeyName, Value, DesFile)

                KeyName = "DB8152_int3_factor"
                Value = CStr(DB8152_int3_factor(BoardNo))
                RTNCode = WritePrivateProfileString(AppName, KeyName, Value, DesFile)

                KeyName = "DB8152_int4_factor"
                Value = CStr(DB8152_int4_factor(BoardNo))
                RTNCode = WritePrivateProfileString(AppName, KeyName, Value, DesFile)

                ' Six keys are written per compare slot, each named with the slot index as in
                ' Load_Config58, e.g. DB8152_cmp_logic7 for slot 7 of the board.
                For i = 0 To 7
                    KeyName = "DB8152_cmp_enable" & CStr(i)
                    Value = CStr(DB8152_cmp_enable(BoardNo, i))
                    RTNCode = WritePrivateProfileString(AppName, KeyName, Value, DesFile)
                    KeyName = "DB8152_rcmpa" & CStr(i)
                    Value = CStr(DB8152_rcmpa(BoardNo, i))
                    RTNCode = WritePrivateProfileString(AppName, KeyName, Value, DesFile)
                    KeyName = "DB8152_rcmpamode" & CStr(i)
                    Value = CStr(DB8152_rcmpamode(BoardNo, i))
                    RTNCode = WritePrivateProfileString(AppName, KeyName, Value, DesFile)
                    KeyName = "DB8152_rcmpb" & CStr(i)
                    Value = CStr(DB8152_rcmpb(BoardNo, i))
                    RTNCode = WritePrivateProfileString(AppName, KeyName, Value, DesFile)
                    KeyName = "DB8152_rcmpbmode" & CStr(i)
                    Value = CStr(DB8152_rcmpbmode(BoardNo, i))
                    RTNCode = WritePrivateProfileString(AppName, KeyName, Value, DesFile)
                    KeyName = "DB8152_cmp_logic" & CStr(i)
                    Value = CStr(DB8152_cmp_logic(BoardNo, i))
                    RTNCode = WritePrivateProfileString(AppName, KeyName, Value, DesFile)
                Next

                ' Entry 0 needs no separate step here, since only its default differs when
                ' reading. All 128 pairs are written whatever DB8152_Ecam_Table_Count holds, so
                ' every entry, including those past the count, comes back on the next load.
                For i = 0 To 127
                    KeyName = "DB8152_Ecam_Table_Master" & CStr(i)
                    Value = CStr(DB8152_Ecam_Table_Master(BoardNo, i))
                    RTNCode = WritePrivateProfileString(AppName, KeyName, Value, DesFile)
                    KeyName = "DB8152_Ecam_Table_Slave" & CStr(i)
                    Value = CStr(DB8152_Ecam_Table_Slave(BoardNo, i))
                    RTNCode = WritePrivateProfileString(AppName, KeyName, Value, DesFile)
                Next

                ' The count is written last, after the table it describes, and is stored exactly
                ' as held in the array.
                KeyName = "DB8152_Ecam_Table_Count"
                Value = CStr(DB8152_Ecam_Table_Count(BoardNo))
                RTNCode = WritePrivateProfileString(AppName, KeyName, Value, DesFile)
            End If
        Next

        Me.Cursor = oldCursor
    End Sub
End Class
