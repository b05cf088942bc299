' Shows one card's table of up to 128 master/slave pairs, and lets the user edit it. The table is
' read from shared arrays on DB8152Operate58a, indexed by intChoiceCardNo, into 128 fixed rows of
' labels. The same table is also drawn as a closed piecewise-linear curve on DXYGraph1.
' DisplayData renders the table and the graph. Button1_Click writes to the shared arrays, either
' changing a slave value at an existing master position or inserting a new pair in master order,
' and then calls DisplayData so the screen matches the data. Because the arrays live on
' DB8152Operate58a, any change made here is seen by that class, and its DChart1 Y range is kept in
' step with the local graph.
Partial Friend Class DB8152EcamTab58
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Rebuilds the whole view from the shared table for the selected card. It sets the row count,
    ''' resets both graph axes, fills all 128 label rows (blanking unused ones), then builds a flat
    ''' segment list and plots it in one call. Every call starts from the same default axis range,
    ''' so values from an earlier, larger table never leave the axes wider than the current data
    ''' needs.
    ''' </summary>
    Private Sub DisplayData()  
        Dim Ecam_No As String
        Dim Ecam_Master As String
        Dim Ecam_Slave As String
        Dim i As Integer

        ' Shows the number of rows in use. Rows with an index below this count are treated as
        ' valid throughout the method; rows at or above it are ignored or shown blank.
        Sets_Count.Text = DB8152Operate58a.DB8152_Ecam_Table_Count(intChoiceCardNo)

        ' Removes the previous curve so that each call draws exactly one plot, not a new curve on
        ' top of old ones.
        DXYGraph1.ClearPlots()
        ' The X range is fixed at 0 to 360. This matches the forced start point at master 0 and
        ' the closing point at master 360 added further down.
        DXYGraph1.XAxis.Maximum = 360
        DXYGraph1.XAxis.Minimum = 0
        ' The Y range starts at a default of 0 to 1000 and only grows in the loop below. A table
        ' whose slave values all lie inside 0..1000 is therefore drawn on exactly this range.
        DXYGraph1.YAxis.Maximum = 1000
        DXYGraph1.YAxis.Minimum = 0

        ' The chart on DB8152Operate58a gets the same default Y range, so both displays stay
        ' scaled alike after this method runs.
        DB8152Operate58a.DChart1.YAxis.Maximum = 1000
        DB8152Operate58a.DChart1.YAxis.Minimum = 0

        ' Visits all 128 display rows, not just the used ones. This way rows left over from a
        ' previous, longer table are overwritten with blanks.
        For i = 0 To 127

            ' Only rows below the count take their values from the table. Every other row falls to
            ' the blanking branch.
            If i < DB8152Operate58a.DB8152_Ecam_Table_Count(intChoiceCardNo) Then
                ' The row number shown is the zero-based table index, so the first row reads 0
                ' even though its controls carry the suffix 1.
                Ecam_No = CStr(i)
                Ecam_Master = CStr(DB8152Operate58a.DB8152_Ecam_Table_Master(intChoiceCardNo, i))
                Ecam_Slave = CStr(DB8152Operate58a.DB8152_Ecam_Table_Slave(intChoiceCardNo, i))
                ' Widens the Y maximum to fit a slave value above the current top. For example, if
                ' slave values are 200, 1500 and 800, the maximum becomes 1500 at the second row
                ' and stays there, because 800 is lower. The maximum never shrinks within one
                ' call.
                If DB8152Operate58a.DB8152_Ecam_Table_Slave(intChoiceCardNo, i) > DXYGraph1.YAxis.Maximum Then
                    DXYGraph1.YAxis.Maximum = DB8152Operate58a.DB8152_Ecam_Table_Slave(intChoiceCardNo, i)
                    ' Kept in step with the local graph, so the chart on DB8152Operate58a is
                    ' widened by the same value.
                    DB8152Operate58a.DChart1.YAxis.Maximum = DB8152Operate58a.DB8152_Ecam_Table_Slave(intChoiceCardNo, i)
                End If
                ' Negative slave values pull the minimum below the default of 0. For example, a
                ' row with slave -300 sets both minimums to -300.
                If DB8152Operate58a.DB8152_Ecam_Table_Slave(intChoiceCardNo, i) < DXYGraph1.YAxis.Minimum Then
                    DXYGraph1.YAxis.Minimum = DB8152Operate58a.DB8152_Ecam_Table_Slave(intChoiceCardNo, i)
                    DB8152Operate58a.DChart1.YAxis.Minimum = DB8152Operate58a.DB8152_Ecam_Table_Slave(intChoiceCardNo, i)
                End If
            Else
                ' Empty strings clear rows beyond the count. Without this, a row removed from the
                ' table would still show its old numbers.
                Ecam_No = ""
                Ecam_Master = ""
                Ecam_Slave = ""
            End If

            ' Each row has its own set of three controls. This Select sends index i to the
            ' controls with suffix i + 1, so index 0 fills the controls ending in 1 and index 127
            ' fills those ending in 128. Adding or removing display rows means changing both the
            ' loop bound and this list.
            Select Case i
                Case Is = 0
                    Ecam_Table_no1.Text = Ecam_No
                    Ecam_Table_Master1.Text = Ecam_Master
                    Ecam_Table_Slave1.Text = Ecam_Slave
                Case Is = 1
                    Ecam_Table_no2.Text = Ecam_No
                    Ecam_Table_Master2.Text = Ecam_Master
                    Ecam_Table_Slave2.Text = Ecam_Slave
                Case Is = 2
                    Ecam_Table_no3.Text = Ecam_No
                    Ecam_Table_Master3.Text = Ecam_Master
                    Ecam_Table_Slave3.Text = Ecam_Slave
                Case Is = 3
                    Ecam_Table_no4.Text = Ecam_No
                    Ecam_Table_Master4.Text = Ecam_Master
                    Ecam_Table_Slave4.Text = Ecam_Slave
                Case Is = 4
                    Ecam_Table_no5.Text = Ecam_No
                    Ecam_Table_Master5.Text = Ecam_Master
                    Ecam_Table_Slave5.Text = Ecam_Slave
                Case Is = 5
                    Ecam_Table_no6.Text = Ecam_No
                    Ecam_Table_Master6.Text = Ecam_Master
                    Ecam_Table_Slave6.Text = Ecam_Slave
                Case Is = 6
                    Ecam_Table_no7.Text = Ecam_No
                    Ecam_Table_Master7.Text = Ecam_Master
                    Ecam_Table_Slave7.Text = Ecam_Slave
                Case Is = 7
                    Ecam_Table_no8.Text = Ecam_No
                    Ecam_Table_Master8.Text = Ecam_Master
                    Ecam_Table_Slave8.Text = Ecam_Slave
                Case Is = 8
                    Ecam_Table_no9.Text = Ecam_No
                    Ecam_Table_Master9.Text = Ecam_Master
                    Ecam_Table_Slave9.Text = Ecam_Slave
                Case Is = 9
                    Ecam_Table_no10.Text = Ecam_No
                    Ecam_Table_Master10.Text = Ecam_Master
                    Ecam_Table_Slave10.Text = Ecam_Slave


                ' The same offset of one between index and control suffix holds for every later
                ' case.
                Case Is = 10
                    Ecam_Table_no11.Text = Ecam_No
                    Ecam_Table_Master11.Text = Ecam_Master
                    Ecam_Table_Slave11.Text = Ecam_Slave
                Case Is = 11
                    Ecam_Table_no12.Text = Ecam_No
                    Ecam_Table_Master12.Text = Ecam_Master
                    Ecam_Table_Slave12.Text = Ecam_Slave
                Case Is = 12
                    Ecam_Table_no13.Text = Ecam_No
                    Ecam_Table_Master13.Text = Ecam_Master
                    Ecam_Table_Slave13.Text = Ecam_Slave
                Case Is = 13
                    Ecam_Table_no14.Text = Ecam_No
                    Ecam_Table_Master14.Text = Ecam_Master
                    Ecam_Table_Slave14.Text = Ecam_Slave
                Case Is = 14
                    Ecam_Table_no15.Text = Ecam_No
                    Ecam_Table_Master15.Text = Ecam_Master
                    Ecam_Table_Slave15.Text = Ecam_Slave
                Case Is = 15
                    Ecam_Table_no16.Text = Ecam_No
                    Ecam_Table_Master16.Text = Ecam_Master
                    Ecam_Table_Slave16.Text = Ecam_Slave
                Case Is = 16
                    Ecam_Table_no17.Text = Ecam_No
                    Ecam_Table_Master17.Text = Ecam_Master
                    Ecam_Table_Slave17.Text = Ecam_Slave
                Case Is = 17
                    Ecam_Table_no18.Text = Ecam_No
                    Ecam_Table_Master18.Text = Ecam_Master
                    Ecam_Table_Slave18.Text = Ecam_Slave
                Case Is = 18
                    Ecam_Table_no19.Text = Ecam_No
                    Ecam_Table_Master19.Text = Ecam_Master
                    Ecam_Table_Slave19.Text = Ecam_Slave
                Case Is = 19
                    Ecam_Table_no20.Text = Ecam_No
                    Ecam_Table_Master20.Text = Ecam_Master
                    Ecam_Table_Slave20.Text = Ecam_Slave


                Case Is = 20
                    Ecam_Table_no21.Text = Ecam_No
                    Ecam_Table_Master21.Text = Ecam_Master
                    Ecam_Table_Slave21.Text = Ecam_Slave
                Case Is = 21
                    Ecam_Table_no22.Text = Ecam_No
                    Ecam_Table_Master22.Text = Ecam_Master
                    Ecam_Table_Slave22.Text = Ecam_Slave
                Case Is = 22
                    Ecam_Table_no23.Text = Ecam_No
                    Ecam_Table_Master23.Text = Ecam_Master
                    Ecam_Table_Slave23.Text = Ecam_Slave
                Case Is = 23
                    Ecam_Table_no24.Text = Ecam_No
                    Ecam_Table_Master24.Text = Ecam_Master
                    Ecam_Table_Slave24.Text = Ecam_Slave
                Case Is = 24
                    Ecam_Table_no25.Text = Ecam_No
                    Ecam_Table_Master25.Text = Ecam_Master
                    Ecam_Table_Slave25.Text = Ecam_Slave
                Case Is = 25
                    Ecam_Table_no26.Text = Ecam_No
                    Ecam_Table_Master26.Text = Ecam_Master
                    Ecam_Table_Slave26.Text = Ecam_Slave
                Case Is = 26
                    Ecam_Table_no27.Text = Ecam_No
                    Ecam_Table_Master27.Text = Ecam_Master
                    Ecam_Table_Slave27.Text = Ecam_Slave
                Case Is = 27
                    Ecam_Table_no28.Text = Ecam_No
                    Ecam_Table_Master28.Text = Ecam_Master
                    Ecam_Table_Slave28.Text = Ecam_Slave
                Case Is = 28
                    Ecam_Table_no29.Text = Ecam_No
                    Ecam_Table_Master29.Text = Ecam_Master
                    Ecam_Table_Slave29.Text = Ecam_Slave
                Case Is = 29
                    Ecam_Table_no30.Text = Ecam_No
                    Ecam_Table_Master30.Text = Ecam_Master
                    Ecam_Table_Slave30.Text = Ecam_Slave

                Case Is = 30
                    Ecam_Table_no31.Text = Ecam_No
                    Ecam_Table_Master31.Text = Ecam_Master
                    Ecam_Table_Slave31.Text = Ecam_Slave
                Case Is = 31
                    Ecam_Table_no32.Text = Ecam_No
                    Ecam_Table_Master32.Text = Ecam_Master
                    Ecam_Table_Slave32.Text = Ecam_Slave
                Case Is = 32
                    Ecam_Table_no33.Text = Ecam_No
                    Ecam_Table_Master33.Text = Ecam_Master
                    Ecam_Table_Slave33.Text = Ecam_Slave
                Case Is = 33
                    Ecam_Table_no34.Text = Ecam_No
                    Ecam_Table_Master34.Text = Ecam_Master
                    Ecam_Table_Slave34.Text = Ecam_Slave
                Case Is = 34
                    Ecam_Table_no35.Text = Ecam_No
                    Ecam_Table_Master35.Text = Ecam_Master
                    Ecam_Table_Slave35.Text = Ecam_Slave
                Case Is = 35
                    Ecam_Table_no36.Text = Ecam_No
                    Ecam_Table_Master36.Text = Ecam_Master
                    Ecam_Table_Slave36.Text = Ecam_Slave
                Case Is = 36
                    Ecam_Table_no37.Text = Ecam_No
                    Ecam_Table_Master37.Text = Ecam_Master
                    Ecam_Table_Slave37.Text = Ecam_Slave
                Case Is = 37
                    Ecam_Table_no38.Text = Ecam_No
                    Ecam_Table_Master38.Text = Ecam_Master
                    Ecam_Table_Slave38.Text = Ecam_Slave
                Case Is = 38
                    Ecam_Table_no39.Text = Ecam_No
                    Ecam_Table_Master39.Text = Ecam_Master
                    Ecam_Table_Slave39.Text = Ecam_Slave
                Case Is = 39
                    Ecam_Table_no40.Text = Ecam_No
                    Ecam_Table_Master40.Text = Ecam_Master
                    Ecam_Table_Slave40.Text = Ecam_Slave

                Case Is = 40
                    Ecam_Table_no41.Text = Ecam_No
                    Ecam_Table_Master41.Text = Ecam_Master
                    Ecam_Table_Slave41.Text = Ecam_Slave
                Case Is = 41
                    Ecam_Table_no42.Text = Ecam_No
                    Ecam_Table_Master42.Text = Ecam_Master
                    Ecam_Table_Slave42.Text = Ecam_Slave
                Case Is = 42
                    Ecam_Table_no43.Text = Ecam_No
                    Ecam_Table_Master43.Text = Ecam_Master
                    Ecam_Table_Slave43.Text = Ecam_Slave
                Case Is = 43
                    Ecam_Table_no44.Text = Ecam_No
                    Ecam_Table_Master44.Text = Ecam_Master
                    Ecam_Table_Slave44.Text = Ecam_Slave
                Case Is = 44
                    Ecam_Table_no45.Text = Ecam_No
                    Ecam_Table_Master45.Text = Ecam_Master
                    Ecam_Table_Slave45.Text = Ecam_Slave
                Case Is = 45
                    Ecam_Table_no46.Text = Ecam_No
                    Ecam_Table_Master46.Text = Ecam_Master
                    Ecam_Table_Slave46.Text = Ecam_Slave
                Case Is = 46
                    Ecam_Table_no47.Text = Ecam_No
                    Ecam_Table_Master47.Text = Ecam_Master
                    Ecam_Table_Slave47.Text = Ecam_Slave
                Case Is = 47
                    Ecam_Table_no48.Text = Ecam_No
                    Ecam_Table_Master48.Text = Ecam_Master
                    Ecam_Table_Slave48.Text = Ecam_Slave
                Case Is = 48
                    Ecam_Table_no49.Text = Ecam_No
                    Ecam_Table_Master49.Text = Ecam_Master
                    Ecam_Table_Slave49.Text = Ecam_Slave
                Case Is = 49
                    Ecam_Table_no50.Text = Ecam_No
                    Ecam_Table_Master50.Text = Ecam_Master
                    Ecam_Table_Slave50.Text = Ecam_Slave

                ' From index 50 on, the pattern is unchanged: number, master and slave labels for
                ' index i go to the controls with suffix i + 1.
                Case Is = 50
                    Ecam_Table_no51.Text = Ecam_No
                    Ecam_Table_Master51.Text = Ecam_Master
                    Ecam_Table_Slave51.Text = Ecam_Slave
                Case Is = 51
                    Ecam_Table_no52.Text = Ecam_No
                    Ecam_Table_Master52.Text = Ecam_Master
                    Ecam_Table_Slave52.Text = Ecam_Slave
                Case Is = 52
                    Ecam_Table_no53.Text = Ecam_No
                    Ecam_Table_Master53.Text = Ecam_Master
                    Ecam_Table_Slave53.Text = Ecam_Slave
                Case Is = 53
                    Ecam_Table_no54.Text = Ecam_No
                    Ecam_Table_Master54.Text = Ecam_Master
                    Ecam_Table_Slave54.Text = Ecam_Slave
                Case Is = 54
                    Ecam_Table_no55.Text = Ecam_No
                    Ecam_Table_Master55.Text = Ecam_Master
                    Ecam_Table_Slave55.Text = Ecam_Slave
                Case Is = 55
                    Ecam_Table_no56.Text = Ecam_No
                    Ecam_Table_Master56.Text = Ecam_Master
                    Ecam_Table_Slave56.Text = Ecam_Slave
                Case Is = 56
                    Ecam_Table_no57.Text = Ecam_No
                    Ecam_Table_Master57.Text = Ecam_Master
                    Ecam_Table_Slave57.Text = Ecam_Slave
                Case Is = 57
                    Ecam_Table_no58.Text = Ecam_No
                    Ecam_Table_Master58.Text = Ecam_Master
                    Ecam_Table_Slave58.Text = Ecam_Slave
                Case Is = 58
                    Ecam_Table_no59.Text = Ecam_No
                    Ecam_Table_Master59.Text = Ecam_Master
                    Ecam_Table_Slave59.Text = Ecam_Slave
                Case Is = 59
                    Ecam_Table_no60.Text = Ecam_No
                    Ecam_Table_Master60.Text = Ecam_Master
                    Ecam_Table_Slave60.Text = Ecam_Slave

                Case Is = 60
                    Ecam_Table_no61.Text = Ecam_No
                    Ecam_Table_Master61.Text = Ecam_Master
                    Ecam_Table_Slave61.Text = Ecam_Slave
                Case Is = 61
                    Ecam_Table_no62.Text = Ecam_No
                    Ecam_Table_Master62.Text = Ecam_Master
                    Ecam_Table_Slave62.Text = Ecam_Slave
                Case Is = 62
                    Ecam_Table_no63.Text = Ecam_No
                    Ecam_Table_Master63.Text = Ecam_Master
                    Ecam_Table_Slave63.Text = Ecam_Slave
                Case Is = 63
                    Ecam_Table_no64.Text = Ecam_No
                    Ecam_Table_Master64.Text = Ecam_Master
                    Ecam_Table_Slave64.Text = Ecam_Slave
                Case Is = 64
                    Ecam_Table_no65.Text = Ecam_No
                    Ecam_Table_Master65.Text = Ecam_Master
                    Ecam_Table_Slave65.Text = Ecam_Slave
                Case Is = 65
                    Ecam_Table_no66.Text = Ecam_No
                    Ecam_Table_Master66.Text = Ecam_Master
                    Ecam_Table_Slave66.Text = Ecam_Slave
                Case Is = 66
                    Ecam_Table_no67.Text = Ecam_No
                    Ecam_Table_Master67.Text = Ecam_Master
                    Ecam_Table_Slave67.Text = Ecam_Slave
                Case Is = 67
                    Ecam_Table_no68.Text = Ecam_No
                    Ecam_Table_Master68.Text = Ecam_Master
                    Ecam_Table_Slave68.Text = Ecam_Slave
                Case Is = 68
                    Ecam_Table_no69.Text = Ecam_No
                    Ecam_Table_Master69.Text = Ecam_Master
                    Ecam_Table_Slave69.Text = Ecam_Slave
                Case Is = 69
                    Ecam_Table_no70.Text = Ecam_No
                    Ecam_Table_Master70.Text = Ecam_Master
                    Ecam_Table_Slave70.Text = Ecam_Slave

                Case Is = 70
                    Ecam_Table_no71.Text = Ecam_No
                    Ecam_Table_Master71.Text = Ecam_Master
                    Ecam_Table_Slave71.Text = Ecam_Slave
                Case Is = 71
                    Ecam_Table_no72.Text = Ecam_No
                    Ecam_Table_Master72.Text = Ecam_Master
                    Ecam_Table_Slave72.Text = Ecam_Slave
                Case Is = 72
                    Ecam_Table_no73.Text = Ecam_No
                    Ecam_Table_Master73.Text = Ecam_Master
                    Ecam_Table_Slave73.Text = Ecam_Slave
                Case Is = 73
                    Ecam_Table_no74.Text = Ecam_No
                    Ecam_Table_Master74.Text = Ecam_Master
                    Ecam_Table_Slave74.Text = Ecam_Slave
                Case Is = 74
                    Ecam_Table_no75.Text = Ecam_No
                    Ecam_Table_Master75.Text = Ecam_Master
                    Ecam_Table_Slave75.Text = Ecam_Slave
                Case Is = 75
                    Ecam_Table_no76.Text = Ecam_No
                    Ecam_Table_Master76.Text = Ecam_Master
                    Ecam_Table_Slave76.Text = Ecam_Slave
                Case Is = 76
                    Ecam_Table_no77.Text = Ecam_No
                    Ecam_Table_Master77.Text = Ecam_Master
                    Ecam_Table_Slave77.Text = Ecam_Slave
                Case Is = 77
                    Ecam_Table_no78.Text = Ecam_No
                    Ecam_Table_Master78.Text = Ecam_Master
                    Ecam_Table_Slave78.Text = Ecam_Slave
                Case Is = 78
                    Ecam_Table_no79.Text = Ecam_No
                    Ecam_Table_Master79.Text = Ecam_Master
                    Ecam_Table_Slave79.Text = Ecam_Slave
                Case Is = 79
                    Ecam_Table_no80.Text = Ecam_No
                    Ecam_Table_Master80.Text = Ecam_Master
                    Ecam_Table_Slave80.Text = Ecam_Slave

                Case Is = 80
                    Ecam_Table_no81.Text = Ecam_No
                    Ecam_Table_Master81.Text = Ecam_Master
                    Ecam_Table_Slave81.Text = Ecam_Slave
                Case Is = 81
                    Ecam_Table_no82.Text = Ecam_No
                    Ecam_Table_Master82.Text = Ecam_Master
                    Ecam_Table_Slave82.Text = Ecam_Slave
                Case Is = 82
                    Ecam_Table_no83.Text = Ecam_No
                    Ecam_Table_Master83.Text = Ecam_Master
                    Ecam_Table_Slave83.Text = Ecam_Slave
                Case Is = 83
                    Ecam_Table_no84.Text = Ecam_No
                    Ecam_Table_Master84.Text = Ecam_Master
                    Ecam_Table_Slave84.Text = Ecam_Slave
                Case Is = 84
                    Ecam_Table_no85.Text = Ecam_No
                    Ecam_Table_Master85.Text = Ecam_Master
                    Ecam_Table_Slave85.Text = Ecam_Slave
                Case Is = 85
                    Ecam_Table_no86.Text = Ecam_No
                    Ecam_Table_Master86.Text = Ecam_Master
                    Ecam_Table_Slave86.Text = Ecam_Slave
                Case Is = 86
                    Ecam_Table_no87.Text = Ecam_No
                    Ecam_Table_Master87.Text = Ecam_Master
                    Ecam_Table_Slave87.Text = Ecam_Slave
                Case Is = 87
                    Ecam_Table_no88.Text = Ecam_No
                    Ecam_Table_Master88.Text = Ecam_Master
                    Ecam_Table_Slave88.Text = Ecam_Slave
                Case Is = 88
                    Ecam_Table_no89.Text = Ecam_No
                    Ecam_Table_Master89.Text = Ecam_Master
                    Ecam_Table_Slave89.Text = Ecam_Slave
                Case Is = 89
                    Ecam_Table_no90.Text = Ecam_No
                    Ecam_Table_Master90.Text = Ecam_Master
                    Ecam_Table_Slave90.Text = Ecam_Slave

                Case Is = 90
                    Ecam_Table_no91.Text = Ecam_No
                    Ecam_Table_Master91.Text = Ecam_Master
                    Ecam_Table_Slave91.Text = Ecam_Slave
                Case Is = 91
                    Ecam_Table_no92.Text = Ecam_No
                    Ecam_Table_Master92.Text = Ecam_Master
                    Ecam_Table_Slave92.Text = Ecam_Slave
                Case Is = 92
                    Ecam_Table_no93.Text = Ecam_No
                    Ecam_Table_Master93.Text = Ecam_Master
                    Ecam_Table_Slave93.Text = Ecam_Slave
                Case Is = 93
                    Ecam_Table_no94.Text = Ecam_No
                    Ecam_Table_Master94.Text = Ecam_Master
                    Ecam_Table_Slave94.Text = Ecam_Slave
                Case Is = 94
                    Ecam_Table_no95.Text = Ecam_No
                    Ecam_Table_Master95.Text = Ecam_Master
                    Ecam_Table_Slave95.Text = Ecam_Slave
                Case Is = 95
                    Ecam_Table_no96.Text = Ecam_No
                    Ecam_Table_Master96.Text = Ecam_Master
                    Ecam_Table_Slave96.Text = Ecam_Slave
                Case Is = 96
                    Ecam_Table_no97.Text = Ecam_No
                    Ecam_Table_Master97.Text = Ecam_Master
                    Ecam_Table_Slave97.Text = Ecam_Slave
                Case Is = 97
                    Ecam_Table_no98.Text = Ecam_No
                    Ecam_Table_Master98.Text = Ecam_Master
                    Ecam_Table_Slave98.Text = Ecam_Slave
                Case Is = 98
                    Ecam_Table_no99.Text = Ecam_No
                    Ecam_Table_Master99.Text = Ecam_Master
                    Ecam_Table_Slave99.Text = Ecam_Slave
                Case Is = 99
                    Ecam_Table_no100.Text = Ecam_No
                    Ecam_Table_Master100.Text = Ecam_Master
                    Ecam_Table_Slave100.Text = Ecam_Slave

                ' Cases from 100 to 127 follow the same rule. There is no Case Else, because the
                ' loop never goes past 127.
                Case Is = 100
                    Ecam_Table_no101.Text = Ecam_No
                    Ecam_Table_Master101.Text = Ecam_Master
                    Ecam_Table_Slave101.Text = Ecam_Slave
                Case Is = 101
                    Ecam_Table_no102.Text = Ecam_No
                    Ecam_Table_Master102.Text = Ecam_Master
                    Ecam_Table_Slave102.Text = Ecam_Slave
                Case Is = 102
                    Ecam_Table_no103.Text = Ecam_No
                    Ecam_Table_Master103.Text = Ecam_Master
                    Ecam_Table_Slave103.Text = Ecam_Slave
                Case Is = 103
                    Ecam_Table_no104.Text = Ecam_No
                    Ecam_Table_Master104.Text = Ecam_Master
                    Ecam_Table_Slave104.Text = Ecam_Slave
                Case Is = 104
                    Ecam_Table_no105.Text = Ecam_No
                    Ecam_Table_Master105.Text = Ecam_Master
                    Ecam_Table_Slave105.Text = Ecam_Slave
                Case Is = 105
                    Ecam_Table_no106.Text = Ecam_No
                    Ecam_Table_Master106.Text = Ecam_Master
                    Ecam_Table_Slave106.Text = Ecam_Slave
                Case Is = 106
                    Ecam_Table_no107.Text = Ecam_No
                    Ecam_Table_Master107.Text = Ecam_Master
                    Ecam_Table_Slave107.Text = Ecam_Slave
                Case Is = 107
                    Ecam_Table_no108.Text = Ecam_No
                    Ecam_Table_Master108.Text = Ecam_Master
                    Ecam_Table_Slave108.Text = Ecam_Slave
                Case Is = 108
                    Ecam_Table_no109.Text = Ecam_No
                    Ecam_Table_Master109.Text = Ecam_Master
                    Ecam_Table_Slave109.Text = Ecam_Slave
                Case Is = 109
                    Ecam_Table_no110.Text = Ecam_No
                    Ecam_Table_Master110.Text = Ecam_Master
                    Ecam_Table_Slave110.Text = Ecam_Slave

                Case Is = 110
                    Ecam_Table_no111.Text = Ecam_No
                    Ecam_Table_Master111.Text = Ecam_Master
                    Ecam_Table_Slave111.Text = Ecam_Slave
                Case Is = 111
                    Ecam_Table_no112.Text = Ecam_No
                    Ecam_Table_Master112.Text = Ecam_Master
                    Ecam_Table_Slave112.Text = Ecam_Slave
                Case Is = 112
                    Ecam_Table_no113.Text = Ecam_No
                    Ecam_Table_Master113.Text = Ecam_Master
                    Ecam_Table_Slave113.Text = Ecam_Slave
                Case Is = 113
                    Ecam_Table_no114.Text = Ecam_No
                    Ecam_Table_Master114.Text = Ecam_Master
                    Ecam_Table_Slave114.Text = Ecam_Slave
                Case Is = 114
                    Ecam_Table_no115.Text = Ecam_No
                    Ecam_Table_Master115.Text = Ecam_Master
                    Ecam_Table_Slave115.Text = Ecam_Slave
                Case Is = 115
                    Ecam_Table_no116.Text = Ecam_No
                    Ecam_Table_Master116.Text = Ecam_Master
                    Ecam_Table_Slave116.Text = Ecam_Slave
                Case Is = 116
                    Ecam_Table_no117.Text = Ecam_No
                    Ecam_Table_Master117.Text = Ecam_Master
                    Ecam_Table_Slave117.Text = Ecam_Slave
                Case Is = 117
                    Ecam_Table_no118.Text = Ecam_No
                    Ecam_Table_Master118.Text = Ecam_Master
                    Ecam_Table_Slave118.Text = Ecam_Slave
                Case Is = 118
                    Ecam_Table_no119.Text = Ecam_No
                    Ecam_Table_Master119.Text = Ecam_Master
                    Ecam_Table_Slave119.Text = Ecam_Slave
                Case Is = 119
                    Ecam_Table_no120.Text = Ecam_No
                    Ecam_Table_Master120.Text = Ecam_Master
                    Ecam_Table_Slave120.Text = Ecam_Slave

                Case Is = 120
                    Ecam_Table_no121.Text = Ecam_No
                    Ecam_Table_Master121.Text = Ecam_Master
                    Ecam_Table_Slave121.Text = Ecam_Slave
                Case Is = 121
                    Ecam_Table_no122.Text = Ecam_No
                    Ecam_Table_Master122.Text = Ecam_Master
                    Ecam_Table_Slave122.Text = Ecam_Slave
                Case Is = 122
                    Ecam_Table_no123.Text = Ecam_No
                    Ecam_Table_Master123.Text = Ecam_Master
                    Ecam_Table_Slave123.Text = Ecam_Slave
                Case Is = 123
                    Ecam_Table_no124.Text = Ecam_No
                    Ecam_Table_Master124.Text = Ecam_Master
                    Ecam_Table_Slave124.Text = Ecam_Slave
                Case Is = 124
                    Ecam_Table_no125.Text = Ecam_No
                    Ecam_Table_Master125.Text = Ecam_Master
                    Ecam_Table_Slave125.Text = Ecam_Slave
                Case Is = 125
                    Ecam_Table_no126.Text = Ecam_No
                    Ecam_Table_Master126.Text = Ecam_Master
                    Ecam_Table_Slave126.Text = Ecam_Slave
                Case Is = 126
                    Ecam_Table_no127.Text = Ecam_No
                    Ecam_Table_Master127.Text = Ecam_Master
                    Ecam_Table_Slave127.Text = Ecam_Slave
                ' The last case fills the 128th row. This is also the largest row count that
                ' Button1_Click allows when inserting.
                Case Is = 127
                    Ecam_Table_no128.Text = Ecam_No
                    Ecam_Table_Master128.Text = Ecam_Master
                    Ecam_Table_Slave128.Text = Ecam_Slave
            End Select
        Next

        ' The flat segment buffer holds 601 doubles. Each segment uses four (x1, y1, x2, y2). The
        ' loop below makes at most 127 segments and one closing segment is added, so at most 512
        ' doubles are ever written, which fits.
        Dim Ecam_Plot_XY(600) As Double
        ' This first size does not matter, because the array is redimensioned to the exact used
        ' length before plotting.
        Dim Ecam_Plot_XY_Amplitude(600) As Double
        ' MarkActual holds the start point of the next segment and MarkSearch holds its end point,
        ' each as an (x, y) pair.
        Dim Ecam_Plot_XY_MarkActual(1) As Double
        Dim Ecam_Plot_XY_MarkSearch(1) As Double

        Dim Ecam_Plot_Point_Number As Integer

        ' Counts the doubles written so far into Ecam_Plot_XY. It is also the write position for
        ' the next segment.
        Ecam_Plot_Point_Number = 0
        ' The curve always starts at x = 0, whatever master value row 0 holds. Only row 0's slave
        ' value is used for the start point.
        Ecam_Plot_XY_MarkActual(0) = 0
        ' Row 0's slave value is read even when the count is 0. It also serves as the end height
        ' of the closing segment, so the curve ends at the same height it began.
        Ecam_Plot_XY_MarkActual(1) = DB8152Operate58a.DB8152_Ecam_Table_Slave(intChoiceCardNo, 0)

        ' Starts at row 1 because row 0 already supplies the first start point. Each used row
        ' after it adds one segment, which runs from the previous point to that row.
        For i = 1 To 127
            ' Rows at or above the count add nothing. For a count of 0 or 1 this loop writes no
            ' segments at all.
            If i < DB8152Operate58a.DB8152_Ecam_Table_Count(intChoiceCardNo) Then
                Ecam_Plot_XY_MarkSearch(0) = DB8152Operate58a.DB8152_Ecam_Table_Master(intChoiceCardNo, i)
                Ecam_Plot_XY_MarkSearch(1) = DB8152Operate58a.DB8152_Ecam_Table_Slave(intChoiceCardNo, i)

                ' Each segment is written as four doubles, in the order start x, start y, end x,
                ' end y. The graph receives the whole list as one flat array in this layout.
                Ecam_Plot_XY(Ecam_Plot_Point_Number) = Ecam_Plot_XY_MarkActual(0)
                Ecam_Plot_XY(Ecam_Plot_Point_Number + 1) = Ecam_Plot_XY_MarkActual(1)
                Ecam_Plot_XY(Ecam_Plot_Point_Number + 2) = Ecam_Plot_XY_MarkSearch(0)
                Ecam_Plot_XY(Ecam_Plot_Point_Number + 3) = Ecam_Plot_XY_MarkSearch(1)
                ' Moves the write position past the segment just written, so the next segment does
                ' not overwrite it.
                Ecam_Plot_Point_Number = Ecam_Plot_Point_Number + 4

                ' The end of this segment becomes the start of the next one. This makes the
                ' segments join into one continuous line.
                Ecam_Plot_XY_MarkActual(0) = DB8152Operate58a.DB8152_Ecam_Table_Master(intChoiceCardNo, i)
                Ecam_Plot_XY_MarkActual(1) = DB8152Operate58a.DB8152_Ecam_Table_Slave(intChoiceCardNo, i)
            End If
        Next

        ' Closes the curve at x = 360 with row 0's slave value. For example, with rows (0,0),
        ' (90,500), (180,200) the segments are (0,0)-(90,500), (90,500)-(180,200) and
        ' (180,200)-(360,0), which is 12 doubles in total.
        Ecam_Plot_XY_MarkSearch(0) = 360
        Ecam_Plot_XY_MarkSearch(1) = DB8152Operate58a.DB8152_Ecam_Table_Slave(intChoiceCardNo, 0)
        ' The closing segment starts from the last used row, or from the start point at (0, slave
        ' of row 0) when no row after row 0 is in use.
        Ecam_Plot_XY(Ecam_Plot_Point_Number) = Ecam_Plot_XY_MarkActual(0)
        Ecam_Plot_XY(Ecam_Plot_Point_Number + 1) = Ecam_Plot_XY_MarkActual(1)
        Ecam_Plot_XY(Ecam_Plot_Point_Number + 2) = Ecam_Plot_XY_MarkSearch(0)
        Ecam_Plot_XY(Ecam_Plot_Point_Number + 3) = Ecam_Plot_XY_MarkSearch(1)
        ' After this step the total is 4 times the number of used rows after row 0, plus 4. It is
        ' 4 for a count of 0 or 1.
        Ecam_Plot_Point_Number = Ecam_Plot_Point_Number + 4

        ' ReDim without Preserve creates a new, empty array of exactly the used length. The loop
        ' below then copies the used part of the buffer into it, so the graph never receives the
        ' unused zero entries at the end of the 601-element buffer.
        ReDim Ecam_Plot_XY_Amplitude(Ecam_Plot_Point_Number - 1)
        For i = 0 To Ecam_Plot_Point_Number - 1
            Ecam_Plot_XY_Amplitude(i) = Ecam_Plot_XY(i)
        Next
        ' The array is passed as Object because that is the type the graph's PlotXY call is given
        ' here.
        Dim Plot_Data As Object = Ecam_Plot_XY_Amplitude
        ' Draws every segment in one call. The second argument is passed as 0.
        Dim result As Object = DXYGraph1.PlotXY(Plot_Data, 0)

    End Sub

    ''' <summary>
    ''' Sets the slave value of an existing master position, or, while the table has fewer than 128
    ''' rows, inserts a new master/slave pair in master order, then redraws the table and the graph.
    ''' </summary>
    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        ' -1 means that no row after row 0 has exactly the entered master value. Any value of 0 or
        ' more is the index of the row whose slave value will be replaced.
        Dim Table_No As Integer = -1
        ' This holds the index of the last row whose master value is below the entered one. It
        ' starts at 0, so a new pair goes in right after row 0 when no later row is smaller.
        Dim Table_No_Search As Integer = 0

        ' The search starts at row 1, so row 0 is never matched or moved by this handler. With a
        ' count of 0 or 1 the loop body never runs.
        For i As Integer = 1 To DB8152Operate58a.DB8152_Ecam_Table_Count(intChoiceCardNo) - 1
            ' CInt is applied to the text box on every pass. Text that cannot be converted throws
            ' an InvalidCastException before the table is changed. Decimal input is rounded to a
            ' whole number.
            If DB8152Operate58a.DB8152_Ecam_Table_Master(intChoiceCardNo, i) = CInt(Set_Master_axis.Text) Then
                Table_No = i
                Exit For
            ElseIf DB8152Operate58a.DB8152_Ecam_Table_Master(intChoiceCardNo, i) < CInt(Set_Master_axis.Text) Then
                Table_No_Search = i
            End If
        Next

        ' An exact match only replaces that row's slave value. The count and the order of rows do
        ' not change.
        If Table_No >= 0 Then
            DB8152Operate58a.DB8152_Ecam_Table_Slave(intChoiceCardNo, Table_No) = CInt(Set_Slave_axis.Text)
        ElseIf DB8152Operate58a.DB8152_Ecam_Table_Count(intChoiceCardNo) < 128 Then
            ' The slave text is parsed before the count is raised. If the conversion throws, the
            ' table is left with its old count instead of an extra empty row.
            Dim New_Slave As Integer = CInt(Set_Slave_axis.Text)
            ' The count is raised before the shift so that the loop below also copies into the
            ' newly used last slot.
            DB8152Operate58a.DB8152_Ecam_Table_Count(intChoiceCardNo) += 1

            ' Moves every row from the end down to index Table_No_Search + 2 up by one place, from
            ' the top down, so no row is overwritten before it is copied. This frees index
            ' Table_No_Search + 1. For example, with masters 0, 90, 180 and input 120, the count
            ' becomes 4, row 3 takes the values from row 2 (180), and the new pair goes to index
            ' 2, giving 0, 90, 120, 180. If the input is larger than every master, the loop range
            ' is empty and the pair is added at the end.
            For i As Integer = DB8152Operate58a.DB8152_Ecam_Table_Count(intChoiceCardNo) - 1 To Table_No_Search + 2 Step -1
                DB8152Operate58a.DB8152_Ecam_Table_Master(intChoiceCardNo, i) = DB8152Operate58a.DB8152_Ecam_Table_Master(intChoiceCardNo, i - 1)
                DB8152Operate58a.DB8152_Ecam_Table_Slave(intChoiceCardNo, i) = DB8152Operate58a.DB8152_Ecam_Table_Slave(intChoiceCardNo, i - 1)
            Next i

            ' The new pair goes right after the last smaller master, which keeps the masters in
            ' ascending order. The search loop above relies on that order the next time this
            ' handler runs.
            DB8152Operate58a.DB8152_Ecam_Table_Master(intChoiceCardNo, Table_No_Search + 1) = CInt(Set_Master_axis.Text)
            DB8152Operate58a.DB8152_Ecam_Table_Slave(intChoiceCardNo, Table_No_Search + 1) = New_Slave
        End If

        ' Redraws from the shared arrays, so the labels, the row count and both graphs show the
        ' edited table.
        DisplayData()
    End Sub

End Class
