' Sorts the Ecam table of card intChoiceCardNo in DB8152Operate54a by ascending master value,
' moving each slave value with its master, then drops an entry whose master equals the next one
' and lowers that card's table count. The arrays and count are shared module state, so
' intChoiceCardNo must be set before the call. Each round runs a forward and a backward swap pass,
' then a duplicate pass, and repeats until a long enough run of comparisons finds no swap or the
' round limit is reached.
Option Strict Off
Option Explicit On
Partial Friend Class DB8152EcamTab54
	Inherits System.Windows.Forms.Form
	Private Sub DataCompositor()

        'intck: pass counter, temp07: count of ordered pairs, a: address
        Dim a, b As Integer
		Dim intck As Integer
		Dim temp07 As Integer
		
		temp07 = 0
		intck = 0
		
		Do 
			' The forward pass compares pairs from index 1 up, so index 0 is only looked at by the
			' duplicate pass.
			For a = 1 To DB8152Operate54a.DB8152_Ecam_Table_Count(intChoiceCardNo) - 2 
				If DB8152Operate54a.DB8152_Ecam_Table_Master(intChoiceCardNo, a)> DB8152Operate54a.DB8152_Ecam_Table_Master(intChoiceCardNo, a + 1) Then 
					' A swap resets the run of ordered comparisons, so the exit test needs a
					' stretch with no swaps at all.
					temp07 = 0
					b = DB8152Operate54a.DB8152_Ecam_Table_Master(intChoiceCardNo, a)
					DB8152Operate54a.DB8152_Ecam_Table_Master(intChoiceCardNo, a) = DB8152Operate54a.DB8152_Ecam_Table_Master(intChoiceCardNo, a + 1)
					DB8152Operate54a.DB8152_Ecam_Table_Master(intChoiceCardNo, a + 1) = b
					b = DB8152Operate54a.DB8152_Ecam_Table_Slave(intChoiceCardNo, a)
					DB8152Operate54a.DB8152_Ecam_Table_Slave(intChoiceCardNo, a) = DB8152Operate54a.DB8152_Ecam_Table_Slave(intChoiceCardNo, a + 1)
					DB8152Operate54a.DB8152_Ecam_Table_Slave(intChoiceCardNo, a + 1) = b
				Else 
					temp07 = temp07 + 1
				End If 
			Next a
			
			' The backward pass moves small masters down toward index 1.
			For a = DB8152Operate54a.DB8152_Ecam_Table_Count(intChoiceCardNo) - 2 To 1 Step -1
				If DB8152Operate54a.DB8152_Ecam_Table_Master(intChoiceCardNo, a)> DB8152Operate54a.DB8152_Ecam_Table_Master(intChoiceCardNo, a + 1) Then 
					temp07 = 0
					b = DB8152Operate54a.DB8152_Ecam_Table_Master(intChoiceCardNo, a)
					DB8152Operate54a.DB8152_Ecam_Table_Master(intChoiceCardNo, a) = DB8152Operate54a.DB8152_Ecam_Table_Master(intChoiceCardNo, a + 1)
					DB8152Operate54a.DB8152_Ecam_Table_Master(intChoiceCardNo, a + 1) = b
					b = DB8152Operate54a.DB8152_Ecam_Table_Slave(intChoiceCardNo, a)
					DB8152Operate54a.DB8152_Ecam_Table_Slave(intChoiceCardNo, a) = DB8152Operate54a.DB8152_Ecam_Table_Slave(intChoiceCardNo, a + 1)
					DB8152Operate54a.DB8152_Ecam_Table_Slave(intChoiceCardNo, a + 1) = b
				Else 
					temp07 = temp07 + 1
				End If 
			Next a
			
			For a = 0 To DB8152Operate54a.DB8152_Ecam_Table_Count(intChoiceCardNo) - 2 
				' The For limit is fixed when the loop starts, but the count shrinks on each
				' removal, so this stops past the new end.
				If a > DB8152Operate54a.DB8152_Ecam_Table_Count(intChoiceCardNo) - 2 Then Exit For
				If DB8152Operate54a.DB8152_Ecam_Table_Master(intChoiceCardNo, a) = DB8152Operate54a.DB8152_Ecam_Table_Master(intChoiceCardNo, a + 1) Then 
					DB8152Operate54a.DB8152_Ecam_Table_Count(intChoiceCardNo) = DB8152Operate54a.DB8152_Ecam_Table_Count(intChoiceCardNo) - 1
					For b = a To DB8152Operate54a.DB8152_Ecam_Table_Count(intChoiceCardNo) - 1
						DB8152Operate54a.DB8152_Ecam_Table_Master(intChoiceCardNo, b) = DB8152Operate54a.DB8152_Ecam_Table_Master(intChoiceCardNo, b + 1)
						DB8152Operate54a.DB8152_Ecam_Table_Slave(intChoiceCardNo, b) = DB8152Operate54a.DB8152_Ecam_Table_Slave(intChoiceCardNo, b + 1)
					Next b
					' Clears the old last slot, which is now past the end of the table.
					DB8152Operate54a.DB8152_Ecam_Table_Master(intChoiceCardNo, DB8152Operate54a.DB8152_Ecam_Table_Count(intChoiceCardNo)) = 0
					DB8152Operate54a.DB8152_Ecam_Table_Slave(intChoiceCardNo, DB8152Operate54a.DB8152_Ecam_Table_Count(intChoiceCardNo)) = 0
				End If 
			Next a
			' A clean round adds 2*(Count-2) to temp07: with Count 5 that is 6, so 12 >= 10 only
			' after two clean rounds. With Count 1 or 2 no comparison runs and all rounds are
			' used.
			If temp07 >= 2 * DB8152Operate54a.DB8152_Ecam_Table_Count(intChoiceCardNo) Then Exit Sub
			' The loop runs at most 129 rounds, for intck 0 through 128.
			intck = intck + 1
		Loop  While intck <= 128
	End Sub
End Class
