' Puts the electronic cam table of the selected card into ascending order of master position and
' removes entries with repeated master values, working in place on the shared Master, Slave and
' Count arrays. Each master value keeps its slave value through every swap and shift. Up to 129
' rounds each run a forward pass, a backward pass and a duplicate-removal pass, stopping early
' once enough comparisons in a row have needed no swap.
Option Strict Off
Option Explicit On

Imports Microsoft.VisualBasic.Compatibility
Partial Friend Class DB8152EcamTab58
	Inherits System.Windows.Forms.Form
	
	'==========================
	' 數據補償函數
	'==========================
	Private Sub DataCompositor()
		' Counts comparisons in a row that needed no swap, carried across rounds and reset to zero
		' by any swap.
		Dim intDataFlag As Integer
		Dim intTemp As Integer
		Dim i As Integer
		Dim j As Integer
		Dim k As Integer
		
		intDataFlag = 0
		For j = 0 To 128
			' The forward and backward passes only compare indices 1 to Count-1, so entry 0 is
			' never moved by sorting.
			For i = 1 To [Global].DB8152Operate58a.DB8152_Ecam_Table_Count([Global].intChoiceCardNo) - 2 '升序
				' Master and Slave are swapped together so each pair stays matched.
				If [Global].DB8152Operate58a.DB8152_Ecam_Table_Master([Global].intChoiceCardNo, i) > [Global].DB8152Operate58a.DB8152_Ecam_Table_Master([Global].intChoiceCardNo, i + 1) Then
					intDataFlag = 0
					intTemp = [Global].DB8152Operate58a.DB8152_Ecam_Table_Master([Global].intChoiceCardNo, i)
					[Global].DB8152Operate58a.DB8152_Ecam_Table_Master([Global].intChoiceCardNo, i) = [Global].DB8152Operate58a.DB8152_Ecam_Table_Master([Global].intChoiceCardNo, i + 1)
					[Global].DB8152Operate58a.DB8152_Ecam_Table_Master([Global].intChoiceCardNo, i + 1) = intTemp
					intTemp = [Global].DB8152Operate58a.DB8152_Ecam_Table_Slave([Global].intChoiceCardNo, i)
					[Global].DB8152Operate58a.DB8152_Ecam_Table_Slave([Global].intChoiceCardNo, i) = [Global].DB8152Operate58a.DB8152_Ecam_Table_Slave([Global].intChoiceCardNo, i + 1)
					[Global].DB8152Operate58a.DB8152_Ecam_Table_Slave([Global].intChoiceCardNo, i + 1) = intTemp
				Else
					intDataFlag = intDataFlag + 1
				End If
			Next i
			' Running the backward pass after the forward one lets a small value far down the
			' table move up quickly instead of one step per round.
			For i = [Global].DB8152Operate58a.DB8152_Ecam_Table_Count([Global].intChoiceCardNo) - 2 To 1 Step -1 '降序
				If [Global].DB8152Operate58a.DB8152_Ecam_Table_Master([Global].intChoiceCardNo, i) > [Global].DB8152Operate58a.DB8152_Ecam_Table_Master([Global].intChoiceCardNo, i + 1) Then
					intDataFlag = 0
					intTemp = [Global].DB8152Operate58a.DB8152_Ecam_Table_Master([Global].intChoiceCardNo, i)
					[Global].DB8152Operate58a.DB8152_Ecam_Table_Master([Global].intChoiceCardNo, i) = [Global].DB8152Operate58a.DB8152_Ecam_Table_Master([Global].intChoiceCardNo, i + 1)
					[Global].DB8152Operate58a.DB8152_Ecam_Table_Master([Global].intChoiceCardNo, i + 1) = intTemp
					intTemp = [Global].DB8152Operate58a.DB8152_Ecam_Table_Slave([Global].intChoiceCardNo, i)
					[Global].DB8152Operate58a.DB8152_Ecam_Table_Slave([Global].intChoiceCardNo, i) = [Global].DB8152Operate58a.DB8152_Ecam_Table_Slave([Global].intChoiceCardNo, i + 1)
					[Global].DB8152Operate58a.DB8152_Ecam_Table_Slave([Global].intChoiceCardNo, i + 1) = intTemp
				Else
					intDataFlag = intDataFlag + 1
				End If
			Next i
			
			' The For bound is fixed when the loop starts, but Count can shrink inside it, so the
			' inner test re-checks i against the current Count.
			For i = 0 To [Global].DB8152Operate58a.DB8152_Ecam_Table_Count([Global].intChoiceCardNo) - 2
				If i <= [Global].DB8152Operate58a.DB8152_Ecam_Table_Count([Global].intChoiceCardNo) - 2 AndAlso [Global].DB8152Operate58a.DB8152_Ecam_Table_Master([Global].intChoiceCardNo, i) = [Global].DB8152Operate58a.DB8152_Ecam_Table_Master([Global].intChoiceCardNo, i + 1) Then
					' Example: Count 4 with Master [0,5,5,9] finds 5 at i=1, drops Count to 3 and
					' shifts left to give [0,5,9,0]; index 1 then keeps the slave value of the old
					' index 2.
					[Global].DB8152Operate58a.DB8152_Ecam_Table_Count([Global].intChoiceCardNo) = [Global].DB8152Operate58a.DB8152_Ecam_Table_Count([Global].intChoiceCardNo) - 1
					For k = i To [Global].DB8152Operate58a.DB8152_Ecam_Table_Count([Global].intChoiceCardNo) - 1
						[Global].DB8152Operate58a.DB8152_Ecam_Table_Master([Global].intChoiceCardNo, k) = [Global].DB8152Operate58a.DB8152_Ecam_Table_Master([Global].intChoiceCardNo, k + 1)
						[Global].DB8152Operate58a.DB8152_Ecam_Table_Slave([Global].intChoiceCardNo, k) = [Global].DB8152Operate58a.DB8152_Ecam_Table_Slave([Global].intChoiceCardNo, k + 1)
					Next k
					' Clears the slot just past the new end so it holds no stale pair.
					[Global].DB8152Operate58a.DB8152_Ecam_Table_Master([Global].intChoiceCardNo, [Global].DB8152Operate58a.DB8152_Ecam_Table_Count([Global].intChoiceCardNo)) = 0
					[Global].DB8152Operate58a.DB8152_Ecam_Table_Slave([Global].intChoiceCardNo, [Global].DB8152Operate58a.DB8152_Ecam_Table_Count([Global].intChoiceCardNo)) = 0
				End If
			Next i
			' Example: with Count 5 a round makes 6 comparisons, so 10 in a row without a swap
			' ends the loop.
			If intDataFlag >= 2 * [Global].DB8152Operate58a.DB8152_Ecam_Table_Count([Global].intChoiceCardNo) Then
				Exit For
			End If
		Next j
	End Sub
End Class
