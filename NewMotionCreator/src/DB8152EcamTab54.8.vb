' Shows and edits a per-card table of master/slave value pairs that lives in DB8152Operate54a,
' indexed by intChoiceCardNo. DisplayData reads the table count and rows, fills 128 fixed rows of
' text controls, and draws the rows on DXYGraph1 as a chain of line segments across an X range of
' 0 to 360. It also widens the Y range of both DXYGraph1 and DB8152Operate54a.DChart1 so every
' slave value fits. Button1_Click writes the pair typed in Set_Master_axis and Set_Slave_axis into
' that shared table, either replacing a slave or inserting a row, and then calls DisplayData so
' the controls and the graph match the edited table.
Partial Class DB8152EcamTab54
    Inherits System.Windows.Forms.Form

#Region " Windows ¤£®e¸m¸stµ{¦¡½X "
    ''' <summary>
    ''' Rebuilds the whole view from the shared table for the current card: the count label, the 128
    ''' text rows, the Y ranges of both graphs and the plotted curve. Every value is read straight
    ''' from DB8152Operate54a each time it is used, so the view reflects whatever the table holds at
    ''' the moment of the call. Button1_Click relies on this to show its edit.
    ''' </summary>
    Private Sub DisplayData()
        Dim intMasterVal As Integer
        Dim intSlaveVal As Integer
        Dim strCount As String
        Dim strMasterVal As String
        Dim strSlaveVal As String
        Dim j As Integer
        Dim tmpData(1) As Double
        Dim strDisplay As String

        ' The count is shown as stored. It also decides which of the 128 rows below get values and
        ' which rows become points of the plot.
        Sets_Count.Text = DB8152Operate54a.DB8152_Ecam_Table_Count(intChoiceCardNo)

        '-------------------------------------------------------------------------

        With DXYGraph1
            ' Old curves are removed first, so each call draws only the current table instead of
            ' adding a new curve on top of the previous one.
            .ClearPlots()
            ' The X range is fixed at 0 to 360 to match the plot built below, whose first point
            ' sits at X 0 and whose closing point sits at X 360.
            .XAxis.Maximum = 360
            .XAxis.Minimum = 0
            ' The Y range is reset to 0 to 1000 on every call, so a range widened by a large value
            ' earlier shrinks back once that value is no longer in the table.
            .YAxis.Maximum = 1000
            .YAxis.Minimum = 0

            ' DChart1 on the other form gets the same reset here and the same widening in the loop
            ' below, so both graphs always share one Y range.
            DB8152Operate54a.DChart1.YAxis.Maximum = 1000
            DB8152Operate54a.DChart1.YAxis.Minimum = 0
        End With
        '-------------------------------------------------------------------------
        For j = 0 To 127
            ' Rows with j from 0 up to count minus 1 are filled. With a count of 0 every row is
            ' blanked, and a count above 128 still fills only the 128 rows that exist.
            If j < DB8152Operate54a.DB8152_Ecam_Table_Count(intChoiceCardNo) Then
                ' The shown row number is the zero-based table index converted to text, so the
                ' first text row displays 0.
                strCount = j
                strMasterVal = DB8152Operate54a.DB8152_Ecam_Table_Master(intChoiceCardNo, j)
                strSlaveVal = DB8152Operate54a.DB8152_Ecam_Table_Slave(intChoiceCardNo, j)

                '-----------------------------------------------------------------
                If (DB8152Operate54a.DB8152_Ecam_Table_Slave(intChoiceCardNo, j) > DXYGraph1.YAxis.Maximum) Then

                    ' The Y maximum can only grow from its starting 1000 toward a larger slave
                    ' value. For example, slaves of 300, 1500 and 1200 leave it at 1500, because
                    ' by the time 1200 is checked it no longer exceeds the maximum.
                    DXYGraph1.YAxis.Maximum = DB8152Operate54a.DB8152_Ecam_Table_Slave(intChoiceCardNo, j)
                    '----------------------------------------------------------------------------
                    'Change Value
                    DB8152Operate54a.DChart1.YAxis.Maximum = DB8152Operate54a.DB8152_Ecam_Table_Slave(intChoiceCardNo, j)
                End If

                ' The minimum can likewise only fall from 0. A slave of -50, for example, makes
                ' both graphs start their Y range at -50.
                If (DB8152Operate54a.DB8152_Ecam_Table_Slave(intChoiceCardNo, j) < DXYGraph1.YAxis.Minimum) Then

                    DXYGraph1.YAxis.Minimum = DB8152Operate54a.DB8152_Ecam_Table_Slave(intChoiceCardNo, j)
                    '----------------------------------------------------------------------------
                    'Change Value
                    DB8152Operate54a.DChart1.YAxis.Minimum = DB8152Operate54a.DB8152_Ecam_Table_Slave(intChoiceCardNo, j)
                End If
                '-----------------------------------------------------------------

            Else
                ' Empty strings clear the three text boxes of a row that lies beyond the current
                ' count.
                strCount = ""
                strMasterVal = ""
                strSlaveVal = ""
            End If

            ' Table index j goes to the controls numbered j plus 1. Index 0 therefore lands in
            ' Ecam_Table_no1, Ecam_Table_Master1 and Ecam_Table_Slave1, and index 127 lands in the
            ' controls numbered 128.
            Select Case j
                Case 0
                    Ecam_Table_no1.Text = strCount
                    Ecam_Table_Master1.Text = strMasterVal
                    Ecam_Table_Slave1.Text = strSlaveVal

                Case 1
                    Ecam_Table_no2.Text = strCount
                    Ecam_Table_Master2.Text = strMasterVal
                    Ecam_Table_Slave2.Text = strSlaveVal

                Case 2
                    Ecam_Table_no3.Text = strCount
                    Ecam_Table_Master3.Text = strMasterVal
                    Ecam_Table_Slave3.Text = strSlaveVal

                Case 3
                    Ecam_Table_no4.Text = strCount
                    Ecam_Table_Master4.Text = strMasterVal
                    Ecam_Table_Slave4.Text = strSlaveVal

                Case 4
                    Ecam_Table_no5.Text = strCount
                    Ecam_Table_Master5.Text = strMasterVal
                    Ecam_Table_Slave5.Text = strSlaveVal

                Case 5
                    Ecam_Table_no6.Text = strCount
                    Ecam_Table_Master6.Text = strMasterVal
                    Ecam_Table_Slave6.Text = strSlaveVal

                Case 6
                    Ecam_Table_no7.Text = strCount
                    Ecam_Table_Master7.Text = strMasterVal
                    Ecam_Table_Slave7.Text = strSlaveVal

                Case 7
                    Ecam_Table_no8.Text = strCount
                    Ecam_Table_Master8.Text = strMasterVal
                    Ecam_Table_Slave8.Text = strSlaveVal

                Case 8
                    Ecam_Table_no9.Text = strCount
                    Ecam_Table_Master9.Text = strMasterVal
                    Ecam_Table_Slave9.Text = strSlaveVal

                Case 9
                    Ecam_Table_no10.Text = strCount
                    Ecam_Table_Master10.Text = strMasterVal
                    Ecam_Table_Slave10.Text = strSlaveVal

                Case 10
                    Ecam_Table_no11.Text = strCount
                    Ecam_Table_Master11.Text = strMasterVal
                    Ecam_Table_Slave11.Text = strSlaveVal

                Case 11
                    Ecam_Table_no12.Text = strCount
                    Ecam_Table_Master12.Text = strMasterVal
                    Ecam_Table_Slave12.Text = strSlaveVal

                Case 12
                    Ecam_Table_no13.Text = strCount
                    Ecam_Table_Master13.Text = strMasterVal
                    Ecam_Table_Slave13.Text = strSlaveVal

                Case 13
                    Ecam_Table_no14.Text = strCount
                    Ecam_Table_Master14.Text = strMasterVal
                    Ecam_Table_Slave14.Text = strSlaveVal

                Case 14
                    Ecam_Table_no15.Text = strCount
                    Ecam_Table_Master15.Text = strMasterVal
                    Ecam_Table_Slave15.Text = strSlaveVal

                Case 15
                    Ecam_Table_no16.Text = strCount
                    Ecam_Table_Master16.Text = strMasterVal
                    Ecam_Table_Slave16.Text = strSlaveVal

                Case 16
                    Ecam_Table_no17.Text = strCount
                    Ecam_Table_Master17.Text = strMasterVal
                    Ecam_Table_Slave17.Text = strSlaveVal

                Case 17
                    Ecam_Table_no18.Text = strCount
                    Ecam_Table_Master18.Text = strMasterVal
                    Ecam_Table_Slave18.Text = strSlaveVal

                Case 18
                    Ecam_Table_no19.Text = strCount
                    Ecam_Table_Master19.Text = strMasterVal
                    Ecam_Table_Slave19.Text = strSlaveVal

                Case 19
                    Ecam_Table_no20.Text = strCount
                    Ecam_Table_Master20.Text = strMasterVal
                    Ecam_Table_Slave20.Text = strSlaveVal

                Case 20
                    Ecam_Table_no21.Text = strCount
                    Ecam_Table_Master21.Text = strMasterVal
                    Ecam_Table_Slave21.Text = strSlaveVal

                Case 21
                    Ecam_Table_no22.Text = strCount
                    Ecam_Table_Master22.Text = strMasterVal
                    Ecam_Table_Slave22.Text = strSlaveVal

                Case 22
                    Ecam_Table_no23.Text = strCount
                    Ecam_Table_Master23.Text = strMasterVal
                    Ecam_Table_Slave23.Text = strSlaveVal

                Case 23
                    Ecam_Table_no24.Text = strCount
                    Ecam_Table_Master24.Text = strMasterVal
                    Ecam_Table_Slave24.Text = strSlaveVal

                Case 24
                    Ecam_Table_no25.Text = strCount
                    Ecam_Table_Master25.Text = strMasterVal
                    Ecam_Table_Slave25.Text = strSlaveVal

                Case 25
                    Ecam_Table_no26.Text = strCount
                    Ecam_Table_Master26.Text = strMasterVal
                    Ecam_Table_Slave26.Text = strSlaveVal

                Case 26
                    Ecam_Table_no27.Text = strCount
                    Ecam_Table_Master27.Text = strMasterVal
                    Ecam_Table_Slave27.Text = strSlaveVal

                Case 27
                    Ecam_Table_no28.Text = strCount
                    Ecam_Table_Master28.Text = strMasterVal
                    Ecam_Table_Slave28.Text = strSlaveVal

                Case 28
                    Ecam_Table_no29.Text = strCount
                    Ecam_Table_Master29.Text = strMasterVal
                    Ecam_Table_Slave29.Text = strSlaveVal

                Case 29
                    Ecam_Table_no30.Text = strCount
                    Ecam_Table_Master30.Text = strMasterVal
                    Ecam_Table_Slave30.Text = strSlaveVal

                Case 30
                    Ecam_Table_no31.Text = strCount
                    Ecam_Table_Master31.Text = strMasterVal
                    Ecam_Table_Slave31.Text = strSlaveVal

                Case 31
                    Ecam_Table_no32.Text = strCount
                    Ecam_Table_Master32.Text = strMasterVal
                    Ecam_Table_Slave32.Text = strSlaveVal

                Case 32
                    Ecam_Table_no33.Text = strCount
                    Ecam_Table_Master33.Text = strMasterVal
                    Ecam_Table_Slave33.Text = strSlaveVal

                Case 33
                    Ecam_Table_no34.Text = strCount
                    Ecam_Table_Master34.Text = strMasterVal
                    Ecam_Table_Slave34.Text = strSlaveVal

                Case 34
                    Ecam_Table_no35.Text = strCount
                    Ecam_Table_Master35.Text = strMasterVal
                    Ecam_Table_Slave35.Text = strSlaveVal

                Case 35
                    Ecam_Table_no36.Text = strCount
                    Ecam_Table_Master36.Text = strMasterVal
                    Ecam_Table_Slave36.Text = strSlaveVal

                Case 36
                    Ecam_Table_no37.Text = strCount
                    Ecam_Table_Master37.Text = strMasterVal
                    Ecam_Table_Slave37.Text = strSlaveVal

                Case 37
                    Ecam_Table_no38.Text = strCount
                    Ecam_Table_Master38.Text = strMasterVal
                    Ecam_Table_Slave38.Text = strSlaveVal

                Case 38
                    Ecam_Table_no39.Text = strCount
                    Ecam_Table_Master39.Text = strMasterVal
                    Ecam_Table_Slave39.Text = strSlaveVal

                Case 39
                    Ecam_Table_no40.Text = strCount
                    Ecam_Table_Master40.Text = strMasterVal
                    Ecam_Table_Slave40.Text = strSlaveVal

                Case 40
                    Ecam_Table_no41.Text = strCount
                    Ecam_Table_Master41.Text = strMasterVal
                    Ecam_Table_Slave41.Text = strSlaveVal

                Case 41
                    Ecam_Table_no42.Text = strCount
                    Ecam_Table_Master42.Text = strMasterVal
                    Ecam_Table_Slave42.Text = strSlaveVal

                Case 42
                    Ecam_Table_no43.Text = strCount
                    Ecam_Table_Master43.Text = strMasterVal
                    Ecam_Table_Slave43.Text = strSlaveVal

                Case 43
                    Ecam_Table_no44.Text = strCount
                    Ecam_Table_Master44.Text = strMasterVal
                    Ecam_Table_Slave44.Text = strSlaveVal

                Case 44
                    Ecam_Table_no45.Text = strCount
                    Ecam_Table_Master45.Text = strMasterVal
                    Ecam_Table_Slave45.Text = strSlaveVal

                Case 45
                    Ecam_Table_no46.Text = strCount
                    Ecam_Table_Master46.Text = strMasterVal
                    Ecam_Table_Slave46.Text = strSlaveVal

                Case 46
                    Ecam_Table_no47.Text = strCount
                    Ecam_Table_Master47.Text = strMasterVal
                    Ecam_Table_Slave47.Text = strSlaveVal

                Case 47
                    Ecam_Table_no48.Text = strCount
                    Ecam_Table_Master48.Text = strMasterVal
                    Ecam_Table_Slave48.Text = strSlaveVal

                Case 48
                    Ecam_Table_no49.Text = strCount
                    Ecam_Table_Master49.Text = strMasterVal
                    Ecam_Table_Slave49.Text = strSlaveVal

                Case 49
                    Ecam_Table_no50.Text = strCount
                    Ecam_Table_Master50.Text = strMasterVal
                    Ecam_Table_Slave50.Text = strSlaveVal

                Case 50
                    Ecam_Table_no51.Text = strCount
                    Ecam_Table_Master51.Text = strMasterVal
                    Ecam_Table_Slave51.Text = strSlaveVal

                Case 51
                    Ecam_Table_no52.Text = strCount
                    Ecam_Table_Master52.Text = strMasterVal
                    Ecam_Table_Slave52.Text = strSlaveVal

                Case 52
                    Ecam_Table_no53.Text = strCount
                    Ecam_Table_Master53.Text = strMasterVal
                    Ecam_Table_Slave53.Text = strSlaveVal

                Case 53
                    Ecam_Table_no54.Text = strCount
                    Ecam_Table_Master54.Text = strMasterVal
                    Ecam_Table_Slave54.Text = strSlaveVal

                Case 54
                    Ecam_Table_no55.Text = strCount
                    Ecam_Table_Master55.Text = strMasterVal
                    Ecam_Table_Slave55.Text = strSlaveVal

                Case 55
                    Ecam_Table_no56.Text = strCount
                    Ecam_Table_Master56.Text = strMasterVal
                    Ecam_Table_Slave56.Text = strSlaveVal

                Case 56
                    Ecam_Table_no57.Text = strCount
                    Ecam_Table_Master57.Text = strMasterVal
                    Ecam_Table_Slave57.Text = strSlaveVal

                Case 57
                    Ecam_Table_no58.Text = strCount
                    Ecam_Table_Master58.Text = strMasterVal
                    Ecam_Table_Slave58.Text = strSlaveVal

                Case 58
                    Ecam_Table_no59.Text = strCount
                    Ecam_Table_Master59.Text = strMasterVal
                    Ecam_Table_Slave59.Text = strSlaveVal

                Case 59
                    Ecam_Table_no60.Text = strCount
                    Ecam_Table_Master60.Text = strMasterVal
                    Ecam_Table_Slave60.Text = strSlaveVal

                Case 60
                    Ecam_Table_no61.Text = strCount
                    Ecam_Table_Master61.Text = strMasterVal
                    Ecam_Table_Slave61.Text = strSlaveVal

                Case 61
                    Ecam_Table_no62.Text = strCount
                    Ecam_Table_Master62.Text = strMasterVal
                    Ecam_Table_Slave62.Text = strSlaveVal

                Case 62
                    Ecam_Table_no63.Text = strCount
                    Ecam_Table_Master63.Text = strMasterVal
                    Ecam_Table_Slave63.Text = strSlaveVal

                Case 63
                    Ecam_Table_no64.Text = strCount
                    Ecam_Table_Master64.Text = strMasterVal
                    Ecam_Table_Slave64.Text = strSlaveVal

                Case 64
                    Ecam_Table_no65.Text = strCount
                    Ecam_Table_Master65.Text = strMasterVal
                    Ecam_Table_Slave65.Text = strSlaveVal

                Case 65
                    Ecam_Table_no66.Text = strCount
                    Ecam_Table_Master66.Text = strMasterVal
                    Ecam_Table_Slave66.Text = strSlaveVal

                Case 66
                    Ecam_Table_no67.Text = strCount
                    Ecam_Table_Master67.Text = strMasterVal
                    Ecam_Table_Slave67.Text = strSlaveVal

                Case 67
                    Ecam_Table_no68.Text = strCount
                    Ecam_Table_Master68.Text = strMasterVal
                    Ecam_Table_Slave68.Text = strSlaveVal

                Case 68
                    Ecam_Table_no69.Text = strCount
                    Ecam_Table_Master69.Text = strMasterVal
                    Ecam_Table_Slave69.Text = strSlaveVal

                Case 69
                    Ecam_Table_no70.Text = strCount
                    Ecam_Table_Master70.Text = strMasterVal
                    Ecam_Table_Slave70.Text = strSlaveVal

                Case 70
                    Ecam_Table_no71.Text = strCount
                    Ecam_Table_Master71.Text = strMasterVal
                    Ecam_Table_Slave71.Text = strSlaveVal

                Case 71
                    Ecam_Table_no72.Text = strCount
                    Ecam_Table_Master72.Text = strMasterVal
                    Ecam_Table_Slave72.Text = strSlaveVal

                Case 72
                    Ecam_Table_no73.Text = strCount
                    Ecam_Table_Master73.Text = strMasterVal
                    Ecam_Table_Slave73.Text = strSlaveVal

                Case 73
                    Ecam_Table_no74.Text = strCount
                    Ecam_Table_Master74.Text = strMasterVal
                    Ecam_Table_Slave74.Text = strSlaveVal

                Case 74
                    Ecam_Table_no75.Text = strCount
                    Ecam_Table_Master75.Text = strMasterVal
                    Ecam_Table_Slave75.Text = strSlaveVal

                Case 75
                    Ecam_Table_no76.Text = strCount
                    Ecam_Table_Master76.Text = strMasterVal
                    Ecam_Table_Slave76.Text = strSlaveVal

                Case 76
                    Ecam_Table_no77.Text = strCount
                    Ecam_Table_Master77.Text = strMasterVal
                    Ecam_Table_Slave77.Text = strSlaveVal

                Case 77
                    Ecam_Table_no78.Text = strCount
                    Ecam_Table_Master78.Text = strMasterVal
                    Ecam_Table_Slave78.Text = strSlaveVal

                Case 78
                    Ecam_Table_no79.Text = strCount
                    Ecam_Table_Master79.Text = strMasterVal
                    Ecam_Table_Slave79.Text = strSlaveVal

                Case 79
                    Ecam_Table_no80.Text = strCount
                    Ecam_Table_Master80.Text = strMasterVal
                    Ecam_Table_Slave80.Text = strSlaveVal

                Case 80
                    Ecam_Table_no81.Text = strCount
                    Ecam_Table_Master81.Text = strMasterVal
                    Ecam_Table_Slave81.Text = strSlaveVal

                Case 81
                    Ecam_Table_no82.Text = strCount
                    Ecam_Table_Master82.Text = strMasterVal
                    Ecam_Table_Slave82.Text = strSlaveVal

                Case 82
                    Ecam_Table_no83.Text = strCount
                    Ecam_Table_Master83.Text = strMasterVal
                    Ecam_Table_Slave83.Text = strSlaveVal

                Case 83
                    Ecam_Table_no84.Text = strCount
                    Ecam_Table_Master84.Text = strMasterVal
                    Ecam_Table_Slave84.Text = strSlaveVal

                Case 84
                    Ecam_Table_no85.Text = strCount
                    Ecam_Table_Master85.Text = strMasterVal
                    Ecam_Table_Slave85.Text = strSlaveVal

                Case 85
                    Ecam_Table_no86.Text = strCount
                    Ecam_Table_Master86.Text = strMasterVal
                    Ecam_Table_Slave86.Text = strSlaveVal

                Case 86
                    Ecam_Table_no87.Text = strCount
                    Ecam_Table_Master87.Text = strMasterVal
                    Ecam_Table_Slave87.Text = strSlaveVal

                Case 87
                    Ecam_Table_no88.Text = strCount
                    Ecam_Table_Master88.Text = strMasterVal
                    Ecam_Table_Slave88.Text = strSlaveVal

                Case 88
                    Ecam_Table_no89.Text = strCount
                    Ecam_Table_Master89.Text = strMasterVal
                    Ecam_Table_Slave89.Text = strSlaveVal

                Case 89
                    Ecam_Table_no90.Text = strCount
                    Ecam_Table_Master90.Text = strMasterVal
                    Ecam_Table_Slave90.Text = strSlaveVal

                Case 90
                    Ecam_Table_no91.Text = strCount
                    Ecam_Table_Master91.Text = strMasterVal
                    Ecam_Table_Slave91.Text = strSlaveVal

                Case 91
                    Ecam_Table_no92.Text = strCount
                    Ecam_Table_Master92.Text = strMasterVal
                    Ecam_Table_Slave92.Text = strSlaveVal

                Case 92
                    Ecam_Table_no93.Text = strCount
                    Ecam_Table_Master93.Text = strMasterVal
                    Ecam_Table_Slave93.Text = strSlaveVal

                Case 93
                    Ecam_Table_no94.Text = strCount
                    Ecam_Table_Master94.Text = strMasterVal
                    Ecam_Table_Slave94.Text = strSlaveVal

                Case 94
                    Ecam_Table_no95.Text = strCount
                    Ecam_Table_Master95.Text = strMasterVal
                    Ecam_Table_Slave95.Text = strSlaveVal

                Case 95
                    Ecam_Table_no96.Text = strCount
                    Ecam_Table_Master96.Text = strMasterVal
                    Ecam_Table_Slave96.Text = strSlaveVal

                Case 96
                    Ecam_Table_no97.Text = strCount
                    Ecam_Table_Master97.Text = strMasterVal
                    Ecam_Table_Slave97.Text = strSlaveVal

                Case 97
                    Ecam_Table_no98.Text = strCount
                    Ecam_Table_Master98.Text = strMasterVal
                    Ecam_Table_Slave98.Text = strSlaveVal

                Case 98
                    Ecam_Table_no99.Text = strCount
                    Ecam_Table_Master99.Text = strMasterVal
                    Ecam_Table_Slave99.Text = strSlaveVal

                Case 99
                    Ecam_Table_no100.Text = strCount
                    Ecam_Table_Master100.Text = strMasterVal
                    Ecam_Table_Slave100.Text = strSlaveVal

                Case 100
                    Ecam_Table_no101.Text = strCount
                    Ecam_Table_Master101.Text = strMasterVal
                    Ecam_Table_Slave101.Text = strSlaveVal

                Case 101
                    Ecam_Table_no102.Text = strCount
                    Ecam_Table_Master102.Text = strMasterVal
                    Ecam_Table_Slave102.Text = strSlaveVal

                Case 102
                    Ecam_Table_no103.Text = strCount
                    Ecam_Table_Master103.Text = strMasterVal
                    Ecam_Table_Slave103.Text = strSlaveVal

                Case 103
                    Ecam_Table_no104.Text = strCount
                    Ecam_Table_Master104.Text = strMasterVal
                    Ecam_Table_Slave104.Text = strSlaveVal

                Case 104
                    Ecam_Table_no105.Text = strCount
                    Ecam_Table_Master105.Text = strMasterVal
                    Ecam_Table_Slave105.Text = strSlaveVal

                Case 105
                    Ecam_Table_no106.Text = strCount
                    Ecam_Table_Master106.Text = strMasterVal
                    Ecam_Table_Slave106.Text = strSlaveVal

                Case 106
                    Ecam_Table_no107.Text = strCount
                    Ecam_Table_Master107.Text = strMasterVal
                    Ecam_Table_Slave107.Text = strSlaveVal

                Case 107
                    Ecam_Table_no108.Text = strCount
                    Ecam_Table_Master108.Text = strMasterVal
                    Ecam_Table_Slave108.Text = strSlaveVal

                Case 108
                    Ecam_Table_no109.Text = strCount
                    Ecam_Table_Master109.Text = strMasterVal
                    Ecam_Table_Slave109.Text = strSlaveVal

                Case 109
                    Ecam_Table_no110.Text = strCount
                    Ecam_Table_Master110.Text = strMasterVal
                    Ecam_Table_Slave110.Text = strSlaveVal

                Case 110
                    Ecam_Table_no111.Text = strCount
                    Ecam_Table_Master111.Text = strMasterVal
                    Ecam_Table_Slave111.Text = strSlaveVal

                Case 111
                    Ecam_Table_no112.Text = strCount
                    Ecam_Table_Master112.Text = strMasterVal
                    Ecam_Table_Slave112.Text = strSlaveVal

                Case 112
                    Ecam_Table_no113.Text = strCount
                    Ecam_Table_Master113.Text = strMasterVal
                    Ecam_Table_Slave113.Text = strSlaveVal

                Case 113
                    Ecam_Table_no114.Text = strCount
                    Ecam_Table_Master114.Text = strMasterVal
                    Ecam_Table_Slave114.Text = strSlaveVal

                Case 114
                    Ecam_Table_no115.Text = strCount
                    Ecam_Table_Master115.Text = strMasterVal
                    Ecam_Table_Slave115.Text = strSlaveVal

                Case 115
                    Ecam_Table_no116.Text = strCount
                    Ecam_Table_Master116.Text = strMasterVal
                    Ecam_Table_Slave116.Text = strSlaveVal

                Case 116
                    Ecam_Table_no117.Text = strCount
                    Ecam_Table_Master117.Text = strMasterVal
                    Ecam_Table_Slave117.Text = strSlaveVal

                Case 117
                    Ecam_Table_no118.Text = strCount
                    Ecam_Table_Master118.Text = strMasterVal
                    Ecam_Table_Slave118.Text = strSlaveVal

                Case 118
                    Ecam_Table_no119.Text = strCount
                    Ecam_Table_Master119.Text = strMasterVal
                    Ecam_Table_Slave119.Text = strSlaveVal

                Case 119
                    Ecam_Table_no120.Text = strCount
                    Ecam_Table_Master120.Text = strMasterVal
                    Ecam_Table_Slave120.Text = strSlaveVal

                Case 120
                    Ecam_Table_no121.Text = strCount
                    Ecam_Table_Master121.Text = strMasterVal
                    Ecam_Table_Slave121.Text = strSlaveVal

                Case 121
                    Ecam_Table_no122.Text = strCount
                    Ecam_Table_Master122.Text = strMasterVal
                    Ecam_Table_Slave122.Text = strSlaveVal

                Case 122
                    Ecam_Table_no123.Text = strCount
                    Ecam_Table_Master123.Text = strMasterVal
                    Ecam_Table_Slave123.Text = strSlaveVal

                Case 123
                    Ecam_Table_no124.Text = strCount
                    Ecam_Table_Master124.Text = strMasterVal
                    Ecam_Table_Slave124.Text = strSlaveVal

                Case 124
                    Ecam_Table_no125.Text = strCount
                    Ecam_Table_Master125.Text = strMasterVal
                    Ecam_Table_Slave125.Text = strSlaveVal

                Case 125
                    Ecam_Table_no126.Text = strCount
                    Ecam_Table_Master126.Text = strMasterVal
                    Ecam_Table_Slave126.Text = strSlaveVal

                Case 126
                    Ecam_Table_no127.Text = strCount
                    Ecam_Table_Master127.Text = strMasterVal
                    Ecam_Table_Slave127.Text = strSlaveVal

                Case 127
                    ' This last case covers index 127, the highest index the loop reaches. That
                    ' matches the limit of 128 rows that Button1_Click enforces when it inserts.
                    Ecam_Table_no128.Text = strCount
                    Ecam_Table_Master128.Text = strMasterVal
                    Ecam_Table_Slave128.Text = strSlaveVal

            End Select
        Next

        '==========================================================================================================
        Dim pArray(600) As Double
        ' pData holds the previous point of the curve, master first and then slave; each new row
        ' becomes the far end of a segment that starts at pData. pArray is a flat X, Y, X, Y
        ' buffer with room for 601 values, more than the 512 that a full table of 128 rows needs.
        Dim pData(1) As Double
        Dim xArray(600) As Double
        Dim iCount As Integer

        Dim pResult As Object

        ' iCount is both the number of values written to pArray so far and the index of the next
        ' free slot. It grows in steps of four, one segment at a time.
        iCount = 0

        ' The curve starts at X 0 with row 0's slave value. Row 0's master is not used in the
        ' plot, although it is shown in the first text row.
        pData(0) = 0
        pData(1) = DB8152Operate54a.DB8152_Ecam_Table_Slave(intChoiceCardNo, 0)

        ' The loop starts at 1 because row 0 already supplied the starting point. Each row below
        ' the count adds one segment from the previous point to that row, which gives count minus
        ' 1 segments before the closing one.
        For j = 1 To 127
            If j < DB8152Operate54a.DB8152_Ecam_Table_Count(intChoiceCardNo) Then

                tmpData(0) = DB8152Operate54a.DB8152_Ecam_Table_Master(intChoiceCardNo, j)
                tmpData(1) = DB8152Operate54a.DB8152_Ecam_Table_Slave(intChoiceCardNo, j)

                ' Each segment is written as four values: the start point's X and Y, then the end
                ' point's X and Y. A shared corner is therefore stored twice, once as the end of
                ' one segment and once as the start of the next.
                pArray(iCount) = pData(0)
                pArray(iCount + 1) = pData(1)

                pArray(iCount + 2) = tmpData(0)
                pArray(iCount + 3) = tmpData(1)

                iCount = iCount + 4

                ' The row just drawn becomes the start point of the next segment, or of the
                ' closing segment if no further row is below the count.
                pData(0) = DB8152Operate54a.DB8152_Ecam_Table_Master(intChoiceCardNo, j)
                pData(1) = DB8152Operate54a.DB8152_Ecam_Table_Slave(intChoiceCardNo, j)
            End If
        Next

        ' The closing point is X 360 with row 0's slave value, so the curve ends at the same
        ' height it started and spans the whole 0 to 360 range.
        tmpData(0) = 360
        tmpData(1) = DB8152Operate54a.DB8152_Ecam_Table_Slave(intChoiceCardNo, 0)

        ' The closing segment is written even when the count is 0 or 1. In that case the plot is
        ' the single flat segment from (0, row 0 slave) to (360, row 0 slave).
        pArray(iCount) = pData(0)
        pArray(iCount + 1) = pData(1)

        pArray(iCount + 2) = tmpData(0)
        pArray(iCount + 3) = tmpData(1)

        ' Trace for a count of 3, with masters 0, 90, 180 and slaves 10, 40, 20. The segments are
        ' (0,10)-(90,40), (90,40)-(180,20) and (180,20)-(360,10), so iCount ends at 12. In general
        ' iCount is four times the count, or 4 when the count is 0.
        iCount = iCount + 4

        ' ReDim without Preserve sizes xArray to exactly iCount slots. The plot then receives only
        ' the values filled above and none of pArray's unused zeros, which would otherwise add
        ' extra points at (0, 0).
        ReDim xArray(iCount - 1)

        ' The first iCount values are copied in order, which keeps every X, Y pair aligned.
        For j = 0 To iCount - 1
            xArray(j) = pArray(j)
        Next

        ' pResult carries the array as an Object into the PlotXY call, and afterwards holds
        ' whatever PlotXY returns.
        pResult = xArray

        ' The whole flat array is plotted as one curve in a single call, after the old plots were
        ' cleared at the top of this method.
        pResult = DXYGraph1.PlotXY(pResult, 0)

        '---------------------------------------------------------------------

    End Sub

    ''' <summary>
    ''' Applies the master/slave pair typed by the user. If a row from 1 on already has that master,
    ''' only its slave is replaced. Otherwise, while the table has fewer than 128 rows, a new row is
    ''' inserted after the last row whose master is smaller, and the table is shown again.
    ''' </summary>
    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        Dim jIndex As Integer
        Dim iIndex As Integer
        Dim j As Integer

        ' jIndex stays -1 unless an exact master match is found. -1 works as the not-found marker
        ' tested after the loop because a match can only be at index 1 or above.
        jIndex = -1
        ' iIndex defaults to 0, so when no scanned row has a smaller master, the new row goes
        ' right after row 0, at index 1.
        iIndex = 0

        ' The scan starts at 1, and with a count of 0 or 1 it does not run at all. Together with
        ' writes that only go to index 1 or higher, this means the handler never changes row 0.
        For j = 1 To DB8152Operate54a.DB8152_Ecam_Table_Count(intChoiceCardNo) - 1
            ' The box text is converted on each pass. Text that CInt cannot convert raises an
            ' exception before any row is changed. CInt rounds a fractional entry, so 89.6 matches
            ' a master of 90.
            If DB8152Operate54a.DB8152_Ecam_Table_Master(intChoiceCardNo, j) = CInt(Set_Master_axis.Text) Then
                jIndex = j
                ' The scan stops at the first match, so if several rows share a master, only the
                ' lowest-index one has its slave replaced.
                Exit For
            Else
                ' iIndex ends as the last scanned row whose master is below the entry. In a table
                ' sorted by master, that is the row just before the insertion point: masters 0,
                ' 90, 180, 270 with an entry of 200 give iIndex 2.
                If DB8152Operate54a.DB8152_Ecam_Table_Master(intChoiceCardNo, j) < CInt(Set_Master_axis.Text) Then
                    iIndex = j
                End If
            End If
        Next

        ' An exact match takes precedence over insertion, so the count never changes on this path.
        If jIndex >= 0 Then
            DB8152Operate54a.DB8152_Ecam_Table_Slave(intChoiceCardNo, jIndex) = CInt(Set_Slave_axis.Text)
        ElseIf DB8152Operate54a.DB8152_Ecam_Table_Count(intChoiceCardNo) < 128 Then
            ' When the table already has 128 rows and no match exists, nothing is written, but
            ' DisplayData still runs. The slave text is converted here, before the count is
            ' raised, so a failed conversion leaves the count and all rows as they were.
            Dim intNewSlave As Integer = CInt(Set_Slave_axis.Text)
            ' The count is raised before the shift, so the new last index, count minus 1, is where
            ' the shift loop below begins.
            DB8152Operate54a.DB8152_Ecam_Table_Count(intChoiceCardNo) = _
                DB8152Operate54a.DB8152_Ecam_Table_Count(intChoiceCardNo) + 1
            ' Rows from the new last index down to iIndex plus 2 each take the values of the row
            ' before them. Walking downward means no row is overwritten before it has been copied.
            ' In the example (count 4 raised to 5, iIndex 2), row 4 takes row 3's 270, which frees
            ' row 3. When the new row belongs at the new last index, the loop body does not run.
            For j = DB8152Operate54a.DB8152_Ecam_Table_Count(intChoiceCardNo) - 1 To iIndex + 2 Step -1
                DB8152Operate54a.DB8152_Ecam_Table_Master(intChoiceCardNo, j) = _
                    DB8152Operate54a.DB8152_Ecam_Table_Master(intChoiceCardNo, j - 1)
                DB8152Operate54a.DB8152_Ecam_Table_Slave(intChoiceCardNo, j) = _
                    DB8152Operate54a.DB8152_Ecam_Table_Slave(intChoiceCardNo, j - 1)
            Next
            ' The freed slot at iIndex plus 1 receives the new pair, giving masters 0, 90, 180,
            ' 200, 270 in the example. The master text is converted again here.
            DB8152Operate54a.DB8152_Ecam_Table_Master(intChoiceCardNo, iIndex + 1) = CInt(Set_Master_axis.Text)
            DB8152Operate54a.DB8152_Ecam_Table_Slave(intChoiceCardNo, iIndex + 1) = intNewSlave
        End If

        ' DisplayData runs after every path, including when nothing changed. It updates the text
        ' rows, the count label, both Y ranges and the curve from the edited table.
        DisplayData()
    End Sub

#End Region

End Class
