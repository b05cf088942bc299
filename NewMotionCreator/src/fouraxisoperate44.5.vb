' Steps the card/axis selection of slots 2, 3 or 4 of this four-axis form to the next pair,
' skipping pairs already held by the other slots. Each handler copies its slot's pair into the
' shared intChoiceCardNo/intChoiceAxisNo, advances it with NextCoiceAxisNo, stores the result back
' and then calls DisplayData. para_flag stays 1 for the whole update.
Option Strict Off
Option Explicit On

Partial Friend Class fouraxisoperate44
	Inherits System.Windows.Forms.Form
	
	Private Sub Next_Axis_2_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Next_Axis_2.Click
		
		Dim i As Integer
		
		' Clicks do nothing until the default form instance is loaded.
		If DefInstance.IsLoaded Then
			para_flag = 1
			intChoiceCardNo = intChoiceCardNo2
			intChoiceAxisNo = intChoiceAxisNo2
			NextCoiceAxisNo(CARDS_PCI_8144_Status)
			' Each pass steps once if the candidate equals any other slot's pair. For example, if
			' the next pair is slot 1's and the one after is slot 3's, pass one steps past slot 1,
			' pass two past slot 3, and pass three finds no match.
			For i = 0 To 2
				If (intChoiceCardNo1 = intChoiceCardNo) And (intChoiceAxisNo1 = intChoiceAxisNo) Then
					NextCoiceAxisNo(CARDS_PCI_8144_Status)
				ElseIf (intChoiceCardNo3 = intChoiceCardNo) And (intChoiceAxisNo3 = intChoiceAxisNo) Then 
					NextCoiceAxisNo(CARDS_PCI_8144_Status)
				ElseIf (intChoiceCardNo4 = intChoiceCardNo) And (intChoiceAxisNo4 = intChoiceAxisNo) Then 
					NextCoiceAxisNo(CARDS_PCI_8144_Status)
				End If
			Next 
			' Storing the pair back makes the other slots' handlers skip it from now on.
			intChoiceCardNo2 = intChoiceCardNo
			intChoiceAxisNo2 = intChoiceAxisNo
			DisplayData()
			para_flag = 0
		End If
	End Sub
	
	Private Sub Next_Axis_3_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Next_Axis_3.Click
		
		Dim i As Integer
		
		If DefInstance.IsLoaded Then
			para_flag = 1
			intChoiceCardNo = intChoiceCardNo3
			intChoiceAxisNo = intChoiceAxisNo3
			NextCoiceAxisNo(CARDS_PCI_8144_Status)
			
			' Same skip loop as slot 2, checking slots 1, 2 and 4.
			For i = 0 To 2
				If (intChoiceCardNo1 = intChoiceCardNo) And (intChoiceAxisNo1 = intChoiceAxisNo) Then
					NextCoiceAxisNo(CARDS_PCI_8144_Status)
				ElseIf (intChoiceCardNo2 = intChoiceCardNo) And (intChoiceAxisNo2 = intChoiceAxisNo) Then 
					NextCoiceAxisNo(CARDS_PCI_8144_Status)
				ElseIf (intChoiceCardNo4 = intChoiceCardNo) And (intChoiceAxisNo4 = intChoiceAxisNo) Then 
					NextCoiceAxisNo(CARDS_PCI_8144_Status)
				End If
			Next 
			intChoiceCardNo3 = intChoiceCardNo
			intChoiceAxisNo3 = intChoiceAxisNo
			DisplayData()
			para_flag = 0
		End If
	End Sub
	
	Private Sub Next_Axis_4_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Next_Axis_4.Click
		
		Dim i As Integer
		
		If DefInstance.IsLoaded Then
			para_flag = 1
			intChoiceCardNo = intChoiceCardNo4
			intChoiceAxisNo = intChoiceAxisNo4
			NextCoiceAxisNo(CARDS_PCI_8144_Status)

			' Same skip loop, checking slots 1, 2 and 3.
			For i = 0 To 2
				If (intChoiceCardNo1 = intChoiceCardNo) And (intChoiceAxisNo1 = intChoiceAxisNo) Then
					NextCoiceAxisNo(CARDS_PCI_8144_Status)
				ElseIf (intChoiceCardNo2 = intChoiceCardNo) And (intChoiceAxisNo2 = intChoiceAxisNo) Then 
					NextCoiceAxisNo(CARDS_PCI_8144_Status)
				ElseIf (intChoiceCardNo3 = intChoiceCardNo) And (intChoiceAxisNo3 = intChoiceAxisNo) Then 
					NextCoiceAxisNo(CARDS_PCI_8144_Status)
				End If
			Next 

			intChoiceCardNo4 = intChoiceCardNo
			intChoiceAxisNo4 = intChoiceAxisNo

			DisplayData()
			para_flag = 0
		End If
	End Sub
	
End Class
