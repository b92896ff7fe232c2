' Administration handlers move grading texts between an old and a new grade-text file through the
' shared 30-slot GradingText array and the shared DBGraRecord. Reading fills the array, the option
' control picks a slot to show and edit, and writing saves the array back to the new file. The
' other handlers select the tree node matching MyStartType, raise GraderIsClosing when the form
' closes, and reload the display when the ANA checkbox changes.
Option Strict Off
Option Explicit On

Imports Infragistics.Win.UltraWinTabControl
Imports Infragistics.Win.UltraWinEditors
Imports Infragistics.Win
Imports Infragistics.Win.UltraWinTree
Partial Public Class DisplayGrade
	Inherits DisplayWin.DisplayWin
	
	
	
	Private Sub UBReadOld_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles UBReadOld.Click
		Dim i As Short
		Dim Start, Ends As Integer
		Dim LoopCount As Short
		Dim RecordNum As Short
		' Slots are numbered 0 to 29; any slot that no record fills keeps the "-" placeholder.
		ReDim GradingText(29)
		Start = Val(Format(UTEStartRec.Text, "General Number"))
		' Reads 16 records, Start through Start+15 inclusive.
		Ends = Start + 15
		For LoopCount = 0 To 29
			GradingText(LoopCount) = "-"
		Next 
		RecordNum = 0
		For LoopCount = Start To Ends
			DBGradeText.DBFileGet(LoopCount)
			DBGraRecord = DBGradeText.GradeTextRec
			' Places the nth record read at a fixed slot; for example, the third record (RecordNum
			' 2) goes to slot 15, so slots such as 0 and 3 stay "-".
			Select Case RecordNum
				Case 0
					i = 18
				Case 1
					i = 17
				Case 2
					i = 15
				Case 3
					i = 13
				Case 4
					i = 12
				Case 5
					i = 10
				Case 6
					i = 8
				Case 7
					i = 6
				Case 8
					i = 4
				Case 9
					i = 2
				Case 10
					i = 1
				Case 11
					i = 29
				Case 12
					i = 26
				Case 13
					i = 24
				Case 14
					i = 22
				Case 15
					i = 19
			End Select
			GradingText(i) = Trim(DBGraRecord.GRText)
			RecordNum = RecordNum + 1
		Next 
		' The coin type comes only from the last record read.
		UTECoinType.Text = Trim(DBGraRecord.GRType)
	End Sub
	
	Private Sub UOptGradeAdmin_ValueChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles UOptGradeAdmin.ValueChanged
		' The option value is used directly as the array index, so it must lie in 0-29 and a read
		' must already have sized GradingText.
		UTEGradeText.Text = GradingText(UOptGradeAdmin.Value)
	End Sub
	
	Private Sub UBAddToNew_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles UBAddToNew.Click
		Dim LoopCount As Short
		For LoopCount = 0 To 29
			DBGraRecord.GRType = UTECoinType.Text
			DBGraRecord.GRText = GradingText(LoopCount)
			' Each record's grade equals its slot index, so the records are appended in slot order
			' 0 to 29.
			DBGraRecord.GRGrade = LoopCount
			DBGraRecord.GRExtra = ""
			DBGraRecord.GRHeight = 0
			DBGraRecord.GRWidth = 0
			NewDBGradeText.AddRec(DBGraRecord)
		Next 
	End Sub
	
	Private Sub UBReadNew_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles UBReadNew.Click
		Dim Start, Ends As Integer
		Dim LoopCount, Slot As Long
		ReDim GradingText(29)
		Start = Val(Format(UTEStartRec.Text, "General Number"))
		' The 30 records map one-to-one to slots; with Start 60, record 75 lands in slot 15.
		Ends = Start + 29
		For LoopCount = 0 To 29
			GradingText(LoopCount) = "-"
		Next 
		Slot = 0
		For LoopCount = Start To Ends
			NewDBGradeText.DBFileGet(LoopCount)
			DBGraRecord = NewDBGradeText.GradeTextRec
			GradingText(Slot) = Trim(DBGraRecord.GRText)
			Slot = Slot + 1
		Next 
		UTECoinType.Text = Trim(DBGraRecord.GRType)
	End Sub
	
	Private Sub UBModText_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles UBModText.Click
		' Changes only the in-memory array; UBModifyNew or UBAddToNew is needed to save it.
		GradingText(UOptGradeAdmin.Value) = UTEGradeText.Text
	End Sub
	
	Private Sub UBModifyNew_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles UBModifyNew.Click
		Dim Start, Ends As Integer
		Dim LoopCount, Slot As Long
		Start = Val(Format(UTEStartRec.Text, "General Number"))
		Ends = Start + 29
		Slot = 0
		DBGraRecord.GRType = Trim(UTECoinType.Text)
		' Overwrites the records Start through Start+29 in place. GRExtra, GRHeight and GRWidth
		' keep whatever values DBGraRecord last held.
		For LoopCount = Start To Ends
			DBGraRecord.GRType = Trim(UTECoinType.Text)
			DBGraRecord.GRText = GradingText(Slot)
			DBGraRecord.GRGrade = Slot
			NewDBGradeText.DBFilePut(LoopCount, DBGraRecord)
			Slot = Slot + 1
		Next 
		UTECoinType.Text = Trim(DBGraRecord.GRType)
	End Sub
	
	Public Sub UpdateTreeSelect()
		
		Dim FamilyIndex As Short
		Dim TypeIndex As Short
		
		Try
			
			If MyStartType <> "" Then
				
				' Searches only the grandchildren of the first root node, comparing trimmed keys
				' without regard to case; the first match is activated and the search stops.
				For FamilyIndex = 0 To UltraTree1.Nodes(0).Nodes.Count - 1
					
					For TypeIndex = 0 To UltraTree1.Nodes(0).Nodes(FamilyIndex).Nodes.Count - 1
						
						If Trim(UCase(UltraTree1.Nodes(0).Nodes(FamilyIndex).Nodes(TypeIndex).Key)) = Trim(UCase(MyStartType)) Then
							
							UltraTree1.Nodes(0).Expanded = True
							UltraTree1.Nodes(0).Nodes(FamilyIndex).Expanded = True
							UltraTree1.ActiveNode = UltraTree1.Nodes(0).Nodes(FamilyIndex).Nodes(TypeIndex)
							UltraTree1.Nodes(0).Nodes(FamilyIndex).Nodes(TypeIndex).Selected = True
							Exit Sub
							
						End If
						
					Next 
					
				Next 

			End If
			
		Catch ex As Exception
			
		End Try
		
	End Sub
	
	Private Sub DisplayGrade_FormClosing(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
		
		RaiseEvent GraderIsClosing()
		
	End Sub
	
	Private Sub UCEANA_CheckedChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles UCEANA.CheckedChanged
		
		Try
			
			' With no active node this line throws, the catch swallows the error, and nothing is
			' reloaded.
			If UltraTree1.ActiveNode.Key = "" Then Exit Sub
			
			SelectedCoinPic = UltraTree1.ActiveNode.Key
			
			' The third side option is labelled "Memorial" only for this key.
			If SelectedCoinPic <> "s__te" Then
				UOptSide.Items.Item(2).DisplayText = "-"
			Else
				UOptSide.Items.Item(2).DisplayText = "Memorial"
			End If
			
			SelectedType = UltraTree1.ActiveNode.Text
			Me.Text = "ANA Grading Standards: " & SelectedType
			
			' Resets the side to the first option before reloading the images and tabs.
			UOptSide.Value = 0
			LoadImages(True, 0)
			LoadTabs()
			UEGBCoinType.Expanded = False
			
		Catch ex As Exception
			
		End Try
		
	End Sub
	
	Public Delegate Sub GraderIsClosingEventHandler()
End Class
