' Moves per-card settings for PCI-8154 cards between shared arrays and two INI files in the
' Windows directory. Load_Config54 reads each value with GetPrivateProfileString and falls back to
' a hard-coded default when the key is absent. Save_Config54 writes the same arrays back with
' WritePrivateProfileString under identical section and key names, so the two methods form a round
' trip. Only card slots whose CARDS_PCI_8154_Status entry is True are touched, and both methods
' share the DesFile field, which each reassigns before handling each file. Logic levels and
' input/output modes go to 8154.ini, while motion, interrupt, compare and ECAM table values go to
' 8154MC.ini.
Option Strict Off
Option Explicit On
Partial Friend Class DB8152Operate54
    Inherits System.Windows.Forms.Form

    ' CMP setting parameters

    ' ECAM Table parameters

    Public Sub Load_Config54()
        ' Reads each enabled card's settings into the shared DB8152_ arrays and returns nothing.
        ' When a key, section or file cannot be found, the API yields the KData default passed
        ' with it, so a first run with no INI files fills the arrays with defaults. The whole body
        ' sits in Try/Finally, so the wait cursor set below is removed even when a read or
        ' conversion throws.
        Dim TmpS As String
        Dim I As Integer, K As Integer
        Dim StartTmr As Long
        Dim SName, KName As String
        Dim ReadINIString As String
        Dim SData, KData As String
        Dim pCur As System.Windows.Forms.Cursor

        ' The caller's cursor is kept so it can be restored exactly as it was, rather than forced
        ' back to the default arrow.
        pCur = Me.Cursor
        Me.Cursor = System.Windows.Forms.Cursors.WaitCursor
        Try

        ' DesFile is a shared field reused by both methods, and every read below passes it as the
        ' file path, so it must be set before the first loop.
        DesFile = WinDir & "\8154.ini"

        ' (8) Database(8154)
        For I = 0 To MAX_CARDS_PCI_8154 - 1
            ' Slots of cards whose status is False are skipped, so their array entries keep
            ' whatever values they held before the call. Each card's values live in their own
            ' section, e.g. I = 2 reads from section Card2.
            If CARDS_PCI_8154_Status(I) Then
                SName = "Card" & CStr(I)
                ' TmpS is rebuilt as a null-filled buffer before each read. The API copies either
                ' the stored text or the default into it, and CInt turns that text into the
                ' integer kept in the array.
                TmpS = New String(Chr(0), 255)
                SData = "DB8152_emg_logic"
                KData = "1"
                ' StartTmr receives the API's return value, which is not examined. The value
                ' itself always comes back through TmpS.
                StartTmr = GetPrivateProfileString(SName, SData, KData, TmpS, 256, DesFile)
                ' CInt throws on text that is not a number, such as a hand-edited value. The
                ' exception then leaves the method through Finally, and the cards and keys read
                ' before it stay stored.
                DB8152_emg_logic(I) = CInt(TmpS)
                TmpS = New String(Chr(0), 255)
                SData = "DB8152_ell_logic"
                KData = "0"
                StartTmr = GetPrivateProfileString(SName, SData, KData, TmpS, 256, DesFile)
                DB8152_ell_logic(I) = CInt(TmpS)
                TmpS = New String(Chr(0), 255)
                SData = "DB8152_org_logic"
                KData = "0"
                StartTmr = GetPrivateProfileString(SName, SData, KData, TmpS, 256, DesFile)
                DB8152_org_logic(I) = CInt(TmpS)
                TmpS = New String(Chr(0), 255)
                SData = "DB8152_alm_logic"
                KData = "0"
                StartTmr = GetPrivateProfileString(SName, SData, KData, TmpS, 256, DesFile)
                DB8152_alm_logic(I) = CInt(TmpS)
                TmpS = New String(Chr(0), 255)
                SData = "DB8152_inp_logic"
                KData = "0"
                StartTmr = GetPrivateProfileString(SName, SData, KData, TmpS, 256, DesFile)
                DB8152_inp_logic(I) = CInt(TmpS)
                TmpS = New String(Chr(0), 255)
                SData = "DB8152_ez_logic"
                KData = "0"
                StartTmr = GetPrivateProfileString(SName, SData, KData, TmpS, 256, DesFile)
                DB8152_ez_logic(I) = CInt(TmpS)
                TmpS = New String(Chr(0), 255)
                SData = "DB8152_erc_logic"
                KData = "0"
                StartTmr = GetPrivateProfileString(SName, SData, KData, TmpS, 256, DesFile)
                DB8152_erc_logic(I) = CInt(TmpS)
                TmpS = New String(Chr(0), 255)
                SData = "DB8152_Slave_outmode"
                KData = "4"
                StartTmr = GetPrivateProfileString(SName, SData, KData, TmpS, 256, DesFile)
                DB8152_Slave_outmode(I) = CInt(TmpS)
                TmpS = New String(Chr(0), 255)
                SData = "DB8152_Master_Iptmode"
                KData = "3"
                StartTmr = GetPrivateProfileString(SName, SData, KData, TmpS, 256, DesFile)
                DB8152_Master_Iptmode(I) = CInt(TmpS)
                TmpS = New String(Chr(0), 255)
                SData = "DB8152_Slave_Iptmode"
                KData = "3"
                StartTmr = GetPrivateProfileString(SName, SData, KData, TmpS, 256, DesFile)
                DB8152_Slave_Iptmode(I) = CInt(TmpS)
            End If
        Next I

        ' The second file holds the MotionCreator settings for the same cards. Switching DesFile
        ' before this loop makes every following read come from it.
        DesFile = WinDir & "\8154MC.ini"                   ' MotionCreator 

        For I = 0 To MAX_CARDS_PCI_8154 - 1
            ' This loop uses the same status check as the first, so a card's two files are either
            ' both read or both skipped.
            If CARDS_PCI_8154_Status(I) Then
                SName = "Card" & CStr(I)
                TmpS = New String(Chr(0), 255)
                SData = "DB8152_ERC_On"
                KData = "0"
                StartTmr = GetPrivateProfileString(SName, SData, KData, TmpS, 256, DesFile)
                ' ERC_On, Mode and the motion values that follow have their own defaults, e.g.
                ' Distance becomes 10000 and Velocity 1000 when the keys are absent.
                DB8152_ERC_On(I) = CInt(TmpS)
                TmpS = New String(Chr(0), 255)
                SData = "DB8152_Mode"
                KData = "0"
                StartTmr = GetPrivateProfileString(SName, SData, KData, TmpS, 256, DesFile)
                DB8152_Mode(I) = CInt(TmpS)
                TmpS = New String(Chr(0), 255)
                SData = "DB8152_Slave_Motion_Mode"
                KData = "0"
                StartTmr = GetPrivateProfileString(SName, SData, KData, TmpS, 256, DesFile)
                DB8152_Slave_Motion_Mode(I) = CInt(TmpS)
                TmpS = New String(Chr(0), 255)
                SData = "DB8152_ECAM_Mode"
                KData = "0"
                StartTmr = GetPrivateProfileString(SName, SData, KData, TmpS, 256, DesFile)
                DB8152_ECAM_Mode(I) = CInt(TmpS)
                TmpS = New String(Chr(0), 255)
                SData = "DB8152_SRST_Point"
                KData = "100"
                StartTmr = GetPrivateProfileString(SName, SData, KData, TmpS, 256, DesFile)
                DB8152_SRST_Point(I) = CInt(TmpS)
                TmpS = New String(Chr(0), 255)
                SData = "DB8152_Distance"
                KData = "10000"
                StartTmr = GetPrivateProfileString(SName, SData, KData, TmpS, 256, DesFile)
                DB8152_Distance(I) = CInt(TmpS)
                TmpS = New String(Chr(0), 255)
                SData = "DB8152_Velocity"
                KData = "1000"
                StartTmr = GetPrivateProfileString(SName, SData, KData, TmpS, 256, DesFile)
                DB8152_Velocity(I) = CInt(TmpS)
                TmpS = New String(Chr(0), 255)
                SData = "DB8152_Int_timeout"
                KData = "5000"
                StartTmr = GetPrivateProfileString(SName, SData, KData, TmpS, 256, DesFile)
                DB8152_Int_timeout(I) = CInt(TmpS)
                TmpS = New String(Chr(0), 255)
                SData = "DB8152_int1_enable"
                KData = "1"
                StartTmr = GetPrivateProfileString(SName, SData, KData, TmpS, 256, DesFile)
                ' The enable flags default to 1 for int1, int2 and err and to 0 for int3 and int4,
                ' so a card with no saved values starts with only those three set.
                DB8152_int1_enable(I) = CInt(TmpS)
                TmpS = New String(Chr(0), 255)
                SData = "DB8152_int2_enable"
                KData = "1"
                StartTmr = GetPrivateProfileString(SName, SData, KData, TmpS, 256, DesFile)
                DB8152_int2_enable(I) = CInt(TmpS)
                TmpS = New String(Chr(0), 255)
                SData = "DB8152_int3_enable"
                KData = "0"
                StartTmr = GetPrivateProfileString(SName, SData, KData, TmpS, 256, DesFile)
                DB8152_int3_enable(I) = CInt(TmpS)
                TmpS = New String(Chr(0), 255)
                SData = "DB8152_int4_enable"
                KData = "0"
                StartTmr = GetPrivateProfileString(SName, SData, KData, TmpS, 256, DesFile)
                DB8152_int4_enable(I) = CInt(TmpS)
                TmpS = New String(Chr(0), 255)
                SData = "DB8152_err_enable"
                KData = "1"
                StartTmr = GetPrivateProfileString(SName, SData, KData, TmpS, 256, DesFile)
                DB8152_err_enable(I) = CInt(TmpS)

                ' The four factor keys have distinct defaults of 12, 13, 2 and 3, so a missing key
                ' does not produce a zero factor the way it does for most other settings.
                TmpS = New String(Chr(0), 255)
                SData = "DB8152_int1_factor"
                KData = "12"
                StartTmr = GetPrivateProfileString(SName, SData, KData, TmpS, 256, DesFile)
                DB8152_int1_factor(I) = CInt(TmpS)
                TmpS = New String(Chr(0), 255)
                SData = "DB8152_int2_factor"
                KData = "13"
                StartTmr = GetPrivateProfileString(SName, SData, KData, TmpS, 256, DesFile)
                DB8152_int2_factor(I) = CInt(TmpS)
                TmpS = New String(Chr(0), 255)
                SData = "DB8152_int3_factor"
                KData = "2"
                StartTmr = GetPrivateProfileString(SName, SData, KData, TmpS, 256, DesFile)
                DB8152_int3_factor(I) = CInt(TmpS)
                TmpS = New String(Chr(0), 255)
                SData = "DB8152_int4_factor"
                KData = "3"
                StartTmr = GetPrivateProfileString(SName, SData, KData, TmpS, 256, DesFile)
                DB8152_int4_factor(I) = CInt(TmpS)

                ' CMP relation settings
                For K = 0 To 7
                    ' cmp_enable
                    SData = "DB8152_cmp_enable" & CStr(K)
                    ' Key names gain the slot number as a suffix, e.g. K = 5 reads DB8152_rcmpa5.
                    ' The second array index is that slot, so each CMP array needs at least 8
                    ' columns per card. Every CMP value defaults to 0.
                    TmpS = New String(Chr(0), 255)
                    KData = "0"
                    StartTmr = GetPrivateProfileString(SName, SData, KData, TmpS, 256, DesFile)
                    DB8152_cmp_enable(I, K) = CInt(TmpS)

                    'cmp_rcmpa
                    SData = "DB8152_rcmpa" & CStr(K)
                    TmpS = New String(Chr(0), 255)
                    KData = "0"
                    StartTmr = GetPrivateProfileString(SName, SData, KData, TmpS, 256, DesFile)
                    DB8152_rcmpa(I, K) = CInt(TmpS)

                    'cmp_rcmpamode
                    SData = "DB8152_rcmpamode" & CStr(K)
                    TmpS = New String(Chr(0), 255)
                    KData = "0"
                    StartTmr = GetPrivateProfileString(SName, SData, KData, TmpS, 256, DesFile)
                    DB8152_rcmpamode(I, K) = CInt(TmpS)

                    'cmp_rcmpb
                    SData = "DB8152_rcmpb" & CStr(K)
                    TmpS = New String(Chr(0), 255)
                    KData = "0"
                    StartTmr = GetPrivateProfileString(SName, SData, KData, TmpS, 256, DesFile)
                    DB8152_rcmpb(I, K) = CInt(TmpS)

                    'cmp_rcmpbmode
                    SData = "DB8152_rcmpbmode" & CStr(K)
                    TmpS = New String(Chr(0), 255)
                    KData = "0"
                    StartTmr = GetPrivateProfileString(SName, SData, KData, TmpS, 256, DesFile)
                    DB8152_rcmpbmode(I, K) = CInt(TmpS)

                    'cmp_logic
                    SData = "DB8152_cmp_logic" & CStr(K)
                    TmpS = New String(Chr(0), 255)
                    KData = "0"
                    StartTmr = GetPrivateProfileString(SName, SData, KData, TmpS, 256, DesFile)
                    DB8152_cmp_logic(I, K) = CInt(TmpS)
                Next K

                ' Ecam Table settings
                SData = "DB8152_Ecam_Table_Master0"
                ' Row 0 of the ECAM table is read outside the loop because it alone has non-zero
                ' defaults: 360 for the master and 20000 for the slave. A card with no saved table
                ' therefore gets one non-zero row, which matches the default count of 1 read
                ' below.
                TmpS = New String(Chr(0), 255)
                KData = "360"
                StartTmr = GetPrivateProfileString(SName, SData, KData, TmpS, 256, DesFile)
                DB8152_Ecam_Table_Master(I, 0) = CInt(TmpS)
                SData = "DB8152_Ecam_Table_Slave0"
                TmpS = New String(Chr(0), 255)
                KData = "20000"
                StartTmr = GetPrivateProfileString(SName, SData, KData, TmpS, 256, DesFile)
                DB8152_Ecam_Table_Slave(I, 0) = CInt(TmpS)
                ' Rows 1 to 127 default to 0. Together with row 0 they fill 128 columns per card,
                ' so both ECAM arrays must provide at least that many.
                For K = 1 To 127
                    ' ECAM_Table_Master
                    SData = "DB8152_Ecam_Table_Master" & CStr(K)
                    TmpS = New String(Chr(0), 255)
                    KData = "0"
                    StartTmr = GetPrivateProfileString(SName, SData, KData, TmpS, 256, DesFile)
                    DB8152_Ecam_Table_Master(I, K) = CInt(TmpS)

                    ' ECAM_Table_Slave
                    SData = "DB8152_Ecam_Table_Slave" & CStr(K)
                    TmpS = New String(Chr(0), 255)
                    KData = "0"
                    StartTmr = GetPrivateProfileString(SName, SData, KData, TmpS, 256, DesFile)
                    DB8152_Ecam_Table_Slave(I, K) = CInt(TmpS)
                Next K

                ' ECAM_Table_Count
                TmpS = New String(Chr(0), 255)
                ' The count is read after the table rows and defaults to 1, consistent with the
                ' single non-zero default row above.
                SData = "DB8152_Ecam_Table_Count"
                KData = "1"
                StartTmr = GetPrivateProfileString(SName, SData, KData, TmpS, 256, DesFile)

                DB8152_Ecam_Table_Count(I) = CInt(TmpS)
            End If
        Next I

        Finally
        ' Runs on both normal exit and exceptions and restores the cursor saved at the start.
        Me.Cursor = pCur
        End Try

    End Sub

    ' Save configuration file for all parameters
    Public Sub Save_Config54()
        ' Writes each enabled card's values from the shared arrays to the same two files, sections
        ' and keys that Load_Config54 reads, so a save followed by a load reproduces the arrays.
        ' WritePrivateProfileString creates the file, section or key when it is missing and
        ' overwrites an existing value.
        Dim I As Integer, K As Integer
        Dim StartTmr As Long
        Dim SName, KName As String
        Dim WriteINIString As String
        Dim SData, KData As String
        Dim pCur As System.Windows.Forms.Cursor

        pCur = Me.Cursor
        Me.Cursor = System.Windows.Forms.Cursors.WaitCursor

        ' This path must match the loader's. Renaming a file or key here without the same change
        ' in Load_Config54 makes later loads fall back to defaults for that value.
        DesFile = WinDir & "\8154.ini"

        ' (8) Database(8154)
        For I = 0 To MAX_CARDS_PCI_8154 - 1
            ' Cards whose status is False are not written, so any existing sections for them in
            ' the file stay as they were.
            If CARDS_PCI_8154_Status(I) Then
                SName = "Card" & CStr(I)
                SData = "DB8152_emg_logic"
                ' CStr produces the plain decimal text of the integer, e.g. 1 becomes "1", which
                ' is the form CInt parses back on load.
                KData = CStr(DB8152_emg_logic(I))
                StartTmr = WritePrivateProfileString(SName, SData, KData, DesFile)
                SData = "DB8152_ell_logic"
                KData = CStr(DB8152_ell_logic(I))
                StartTmr = WritePrivateProfileString(SName, SData, KData, DesFile)
                SData = "DB8152_org_logic"
                KData = CStr(DB8152_org_logic(I))
                StartTmr = WritePrivateProfileString(SName, SData, KData, DesFile)
                SData = "DB8152_alm_logic"
                KData = CStr(DB8152_alm_logic(I))
                StartTmr = WritePrivateProfileString(SName, SData, KData, DesFile)
                SData = "DB8152_inp_logic"
                KData = CStr(DB8152_inp_logic(I))
                StartTmr = WritePrivateProfileString(SName, SData, KData, DesFile)
                SData = "DB8152_ez_logic"
                KData = CStr(DB8152_ez_logic(I))
                StartTmr = WritePrivateProfileString(SName, SData, KData, DesFile)
                SData = "DB8152_erc_logic"
                KData = CStr(DB8152_erc_logic(I))
                StartTmr = WritePrivateProfileString(SName, SData, KData, DesFile)
                SData = "DB8152_Slave_outmode"
                KData = CStr(DB8152_Slave_outmode(I))
                StartTmr = WritePrivateProfileString(SName, SData, KData, DesFile)
                SData = "DB8152_Master_Iptmode"
                KData = CStr(DB8152_Master_Iptmode(I))
                StartTmr = WritePrivateProfileString(SName, SData, KData, DesFile)
                SData = "DB8152_Slave_Iptmode"
                KData = CStr(DB8152_Slave_Iptmode(I))
                StartTmr = WritePrivateProfileString(SName, SData, KData, DesFile)
            End If
        Next I

        ' Switching DesFile here sends all remaining writes of this method to the second file.
        DesFile = WinDir & "\8154MC.ini"                   ' MotionCreator 

        For I = 0 To MAX_CARDS_PCI_8154 - 1
            If CARDS_PCI_8154_Status(I) Then
                SName = "Card" & CStr(I)
                SData = "DB8152_ERC_On"
                KData = CStr(DB8152_ERC_On(I))
                StartTmr = WritePrivateProfileString(SName, SData, KData, DesFile)
                SData = "DB8152_Mode"
                KData = CStr(DB8152_Mode(I))
                StartTmr = WritePrivateProfileString(SName, SData, KData, DesFile)
                SData = "DB8152_Slave_Motion_Mode"
                KData = CStr(DB8152_Slave_Motion_Mode(I))
                StartTmr = WritePrivateProfileString(SName, SData, KData, DesFile)
                SData = "DB8152_ECAM_Mode"
                KData = CStr(DB8152_ECAM_Mode(I))
                StartTmr = WritePrivateProfileString(SName, SData, KData, DesFile)
                SData = "DB8152_SRST_Point"
                KData = CStr(DB8152_SRST_Point(I))
                StartTmr = WritePrivateProfileString(SName, SData, KData, DesFile)
                SData = "DB8152_Distance"
                KData = CStr(DB8152_Distance(I))
                StartTmr = WritePrivateProfileString(SName, SData, KData, DesFile)
                SData = "DB8152_Velocity"
                KData = CStr(DB8152_Velocity(I))
                StartTmr = WritePrivateProfileString(SName, SData, KData, DesFile)
                SData = "DB8152_Int_timeout"
                KData = CStr(DB8152_Int_timeout(I))
                StartTmr = WritePrivateProfileString(SName, SData, KData, DesFile)
                SData = "DB8152_int1_enable"
                KData = CStr(DB8152_int1_enable(I))
                StartTmr = WritePrivateProfileString(SName, SData, KData, DesFile)
                SData = "DB8152_int2_enable"
                KData = CStr(DB8152_int2_enable(I))
                StartTmr = WritePrivateProfileString(SName, SData, KData, DesFile)
                SData = "DB8152_int3_enable"
                KData = CStr(DB8152_int3_enable(I))
                StartTmr = WritePrivateProfileString(SName, SData, KData, DesFile)
                SData = "DB8152_int4_enable"
                KData = CStr(DB8152_int4_enable(I))
                StartTmr = WritePrivateProfileString(SName, SData, KData, DesFile)
                SData = "DB8152_err_enable"
                KData = CStr(DB8152_err_enable(I))
                StartTmr = WritePrivateProfileString(SName, SData, KData, DesFile)

                SData = "DB8152_int1_factor"
                KData = CStr(DB8152_int1_factor(I))
                StartTmr = WritePrivateProfileString(SName, SData, KData, DesFile)
                SData = "DB8152_int2_factor"
                KData = CStr(DB8152_int2_factor(I))
                StartTmr = WritePrivateProfileString(SName, SData, KData, DesFile)
                SData = "DB8152_int3_factor"
                KData = CStr(DB8152_int3_factor(I))
                StartTmr = WritePrivateProfileString(SName, SData, KData, DesFile)
                SData = "DB8152_int4_factor"
                KData = CStr(DB8152_int4_factor(I))
                StartTmr = WritePrivateProfileString(SName, SData, KData, DesFile)

                ' CMP Relation Settings
                For K = 0 To 7
                    'cmp_enable
                    SData = "DB8152_cmp_enable" & CStr(K)
                    ' Keys follow the loader's scheme, e.g. slot K = 3 of card 0 is written as
                    ' DB8152_cmp_enable3 in section Card0.
                    KData = CStr(DB8152_cmp_enable(I, K))
                    StartTmr = WritePrivateProfileString(SName, SData, KData, DesFile)

                    'cmp_rcmpa
                    SData = "DB8152_rcmpa" & CStr(K)
                    KData = CStr(DB8152_rcmpa(I, K))
                    StartTmr = WritePrivateProfileString(SName, SData, KData, DesFile)

                    'cmp_rcmpamode
                    SData = "DB8152_rcmpamode" & CStr(K)
                    KData = CStr(DB8152_rcmpamode(I, K))
                    StartTmr = WritePrivateProfileString(SName, SData, KData, DesFile)

                    'cmp_rcmpb
                    SData = "DB8152_rcmpb" & CStr(K)
                    KData = CStr(DB8152_rcmpb(I, K))
                    StartTmr = WritePrivateProfileString(SName, SData, KData, DesFile)

                    'cmp_rcmpbmode
                    SData = "DB8152_rcmpbmode" & CStr(K)
                    KData = CStr(DB8152_rcmpbmode(I, K))
                    StartTmr = WritePrivateProfileString(SName, SData, KData, DesFile)

                    'cmp_logic
                    SData = "DB8152_cmp_logic" & CStr(K)
                    KData = CStr(DB8152_cmp_logic(I, K))
                    StartTmr = WritePrivateProfileString(SName, SData, KData, DesFile)
                Next K

                ' Ecam Table settings
                For K = 0 To 127
                    ' ECAM_Table_Master
                    SData = "DB8152_Ecam_Table_Master" & CStr(K)
                    ' Unlike in the loader, row 0 is written inside the loop with the other rows,
                    ' because saving needs no special default. All 128 rows are written whatever
                    ' the count is, so zero rows are stored explicitly rather than left to
                    ' defaults.
                    KData = CStr(DB8152_Ecam_Table_Master(I, K))
                    StartTmr = WritePrivateProfileString(SName, SData, KData, DesFile)

                    ' ECAM_Table_Slave
                    SData = "DB8152_Ecam_Table_Slave" & CStr(K)
                    KData = CStr(DB8152_Ecam_Table_Slave(I, K))
                    StartTmr = WritePrivateProfileString(SName, SData, KData, DesFile)
                Next K

                ' ECAM_Table_Count
                SData = "DB8152_Ecam_Table_Count"
                ' The count is stored as its own key, so a load restores it separately from the
                ' row values.
                KData = CStr(DB8152_Ecam_Table_Count(I))
                StartTmr = WritePrivateProfileString(SName, SData, KData, DesFile)
            End If
        Next I

        ' Restores the cursor captured at the start once all writes have been issued.
        Me.Cursor = pCur

    End Sub

End Class
