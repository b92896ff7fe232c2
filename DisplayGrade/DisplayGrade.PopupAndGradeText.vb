' Lets the user fill one of three gallery picture panes through a popup chooser and writes the
' grading texts of the selected tree category to a text file. Hovering over a pane records its
' slot in LastGallerySlot and shows the popup, and the popup's ValueChanged handler reads that
' slot to decide which pane, hidden button and tab set to update. Gallery images come from the
' binp folder, with an "o" or "r" prefix chosen by UOptSide. The choice "us" instead asks for any
' file through a dialog. LoadTabs scans the grade text database in 30-record blocks and prints the
' matching block's entries to PrintGrades.txt.
Imports System.Math
Imports Microsoft.VisualBasic.FileIO
Imports Microsoft.VisualBasic.DateAndTime

Partial Public Class DisplayGrade
    Inherits DisplayWin.DisplayWin


    Private Sub UOSUncSelect_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles UOSUncSelect.ValueChanged
		' The chosen value is used as a file-name suffix and, by its first two characters, as the
		' tab key. "us" is a special value that opens a file dialog instead.
		Dim ChosenPic As String = UOSUncSelect.Value
		' LastGallerySlot is set by the MouseEnter handlers before the popup appears: 0 is the
		' left pane, 1 is the middle pane, and 2 or any other value is the right pane.
		Select Case LastGallerySlot
			Case 0
				UBSelLeft.Visible = False
				If ChosenPic <> "us" Then
					Try
						If UOptSide.Value = 0 Then
                            ' The JPG is used only when it exists and UCEANA is unchecked.
                            ' Otherwise the BMP path is tried. If that file is missing, FromFile
                            ' throws and the Catch handles it. Because And is not short-circuited,
                            ' both conditions are always evaluated.
                            If FileIO.FileSystem.FileExists(MainDir & "binp\o" & SelectedCoinPic & "" & ChosenPic & ".jpg") And UCEANA.Checked = False Then
                                UPBGalLeft.Image = Image.FromFile(MainDir & "binp\o" & SelectedCoinPic & "" & ChosenPic & ".jpg")
                            Else
                                UPBGalLeft.Image = Image.FromFile(MainDir & "binp\o" & SelectedCoinPic & "" & ChosenPic & ".bmp")
                            End If
                        Else
                            If FileIO.FileSystem.FileExists(MainDir & "binp\r" & SelectedCoinPic & "" & ChosenPic & ".jpg") And UCEANA.Checked = False Then
                                UPBGalLeft.Image = Image.FromFile(MainDir & "binp\r" & SelectedCoinPic & "" & ChosenPic & ".jpg")
                            Else
                                UPBGalLeft.Image = Image.FromFile(MainDir & "binp\r" & SelectedCoinPic & "" & ChosenPic & ".bmp")
                            End If
                        End If
                    Catch ex As Exception
                        UPBGalLeft.Image = ""
                    End Try
                Else
                    ' A cancelled dialog leaves the pane and its tabs as they are. A failure to
                    ' open the chosen file is caught below.
                    If OFD1.ShowDialog() <> DialogResult.OK Then Exit Select
                    Try
                        UPBGalLeft.Image = Image.FromFile(OFD1.FileName)
                    Catch ex As Exception
                        UPBGalLeft.Image = ""
                    End Try
                End If
                Try
                    ' Tabs are keyed by the first two characters of the choice, so "us" passes
                    ' "us". Any failure while loading tabs is ignored, and the pane image stays as
                    ' set.
                    LoadTabsFromArray("Left", Mid(ChosenPic, 1, 2))
                Catch ex As Exception
                End Try
            ' The middle pane repeats the left pane's steps exactly, using its own picture box,
            ' button and "Mid" tabs.
            Case 1
                UBSelMid.Visible = False
                If ChosenPic <> "us" Then
                    Try
                        If UOptSide.Value = 0 Then
                            If FileIO.FileSystem.FileExists(MainDir & "binp\o" & SelectedCoinPic & "" & ChosenPic & ".jpg") And UCEANA.Checked = False Then
                                UPBGalMid.Image = Image.FromFile(MainDir & "binp\o" & SelectedCoinPic & "" & ChosenPic & ".jpg")
                            Else
                                UPBGalMid.Image = Image.FromFile(MainDir & "binp\o" & SelectedCoinPic & "" & ChosenPic & ".bmp")
                            End If
                        Else
                            If FileIO.FileSystem.FileExists(MainDir & "binp\r" & SelectedCoinPic & "" & ChosenPic & ".jpg") And UCEANA.Checked = False Then
                                UPBGalMid.Image = Image.FromFile(MainDir & "binp\r" & SelectedCoinPic & "" & ChosenPic & ".jpg")
                            Else
                                UPBGalMid.Image = Image.FromFile(MainDir & "binp\r" & SelectedCoinPic & "" & ChosenPic & ".bmp")
                            End If
                        End If
                    Catch ex As Exception
                        UPBGalMid.Image = ""
                    End Try
                Else
                    If OFD1.ShowDialog() <> DialogResult.OK Then Exit Select
                    Try
                        UPBGalMid.Image = Image.FromFile(OFD1.FileName)
                    Catch ex As Exception
                        UPBGalMid.Image = ""
                    End Try
                End If
                Try
                    LoadTabsFromArray("Mid", Mid(ChosenPic, 1, 2))
                Catch ex As Exception
                End Try
            ' This case catches slot 2 and any unexpected slot value, so every hover ends up
            ' filling some pane.
            Case Else
                UBSelRight.Visible = False
                If ChosenPic <> "us" Then
                    Try
                        If UOptSide.Value = 0 Then
                            If FileIO.FileSystem.FileExists(MainDir & "binp\o" & SelectedCoinPic & "" & ChosenPic & ".jpg") And UCEANA.Checked = False Then
                                UPBGalRight.Image = Image.FromFile(MainDir & "binp\o" & SelectedCoinPic & "" & ChosenPic & ".jpg")
                            Else
                                UPBGalRight.Image = Image.FromFile(MainDir & "binp\o" & SelectedCoinPic & "" & ChosenPic & ".bmp")
                            End If
                        Else
                            If FileIO.FileSystem.FileExists(MainDir & "binp\r" & SelectedCoinPic & "" & ChosenPic & ".jpg") And UCEANA.Checked = False Then
                                UPBGalRight.Image = Image.FromFile(MainDir & "binp\r" & SelectedCoinPic & "" & ChosenPic & ".jpg")
                            Else
                                UPBGalRight.Image = Image.FromFile(MainDir & "binp\r" & SelectedCoinPic & "" & ChosenPic & ".bmp")
                            End If
                        End If
                    Catch ex As Exception
                        UPBGalRight.Image = ""
                    End Try
                Else
                    If OFD1.ShowDialog() <> DialogResult.OK Then Exit Select
                    Try
                        UPBGalRight.Image = Image.FromFile(OFD1.FileName)
                    Catch ex As Exception
                        UPBGalRight.Image = ""
                    End Try
                End If
                Try
                    LoadTabsFromArray("Right", Mid(ChosenPic, 1, 2))
                Catch ex As Exception
                End Try
        End Select
        ' Exit Select also lands here, so the popup closes even when the file dialog is cancelled.
        UPopupUserSelect.Close()
	End Sub

    ''' <summary>
    ''' The popup opens only after a picture has been selected. The slot is recorded before Show
    ''' so that ValueChanged knows which slot to fill.
    ''' </summary>
    Private Sub UPBGalLeft_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles UPBGalLeft.MouseEnter
		If LastSelectedPic <> "" Then
			' The popup opens only once LastSelectedPic is non-empty, so ValueChanged never runs
			' for a slot before a picture has been selected.
			LastGallerySlot = 0
			UPopupUserSelect.Show()
		End If
	End Sub
    Private Sub UPBGalMid_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles UPBGalMid.MouseEnter
		If LastSelectedPic <> "" Then
			LastGallerySlot = 1
			UPopupUserSelect.Show()
		End If
	End Sub
    Private Sub UPBGalRight_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles UPBGalRight.MouseEnter
		If LastSelectedPic <> "" Then
			LastGallerySlot = 2
			UPopupUserSelect.Show()
		End If
	End Sub

    Private Sub LoadTabs()
        Dim CoinTypeName As String
        Dim FileNum As Short
        Dim i As Long
		Try
            ' The fixed file number 28 must not be held open elsewhere when this runs, or FileOpen
            ' fails and the Catch closes it.
            FileNum = 28
            ' Output mode replaces any existing PrintGrades.txt. If no category matches, the file
            ' is left empty.
            FileOpen(FileNum, Trim(MainDir) & "PrintGrades.txt", OpenMode.Output, OpenAccess.Default, OpenShare.Default, 1024)

            ' Each category occupies 30 records: a header at i followed by 29 grade records.
            ' Starting at 3 and stepping by 30, i takes the values 3, 33, 63 and so on.
            For i = 3 To DBGradeText.DBInfo.DBNumRecords - 1 Step 30
                DBGradeText.DBFileGet(i)
                DBGraRecord = DBGradeText.GradeTextRec
                ' If the active node has no parent, reading Parent.Text raises an error. The Catch
                ' then closes the still-empty output file.
                CoinTypeName = Trim(UltraTree1.ActiveNode.Parent.Text) & ": " & Trim(UltraTree1.ActiveNode.Text)
                ' Names are compared by at most their first 48 characters. For example, a
                ' 60-character category name is cut to 48 before being matched against GRType.
                If Len(CoinTypeName) > 48 Then CoinTypeName = Mid(CoinTypeName, 1, 48)
                If Trim(DBGraRecord.GRType) = CoinTypeName Then
                    ' Thirty slots, 0 to 29, hold one whole block. Slot 0 holds the header's text,
                    ' and slot k holds record i+k.
                    ReDim GradingText(29)
                    GradingText(0) = Trim(DBGraRecord.GRText)
                    For j As Long = i + 1 To i + 29
                        DBGradeText.DBFileGet(j)
                        DBGraRecord = DBGradeText.GradeTextRec
                        GradingText(j - i) = Trim(DBGraRecord.GRText)
                    Next j
                    ' This second pass reads the block in reverse, so the file lists grades from
                    ' record i+29 down to i+1. With i=3, that means records 32 down to 4. The
                    ' header record is never printed.
                    For j As Long = i + 29 To i + 1 Step -1
                        DBGradeText.DBFileGet(j)
                        DBGraRecord = DBGradeText.GradeTextRec
                        GradingText(j - i) = Trim(DBGraRecord.GRText)
                        ' Entries whose text is "-" are skipped. GradeNames is indexed by the
                        ' numeric value of GRGrade, and Val turns a non-numeric grade into 0.
                        If Trim(DBGraRecord.GRText) <> "-" Then Print(FileNum, GradeNames(Val(DBGraRecord.GRGrade)) & vbCrLf & Trim(DBGraRecord.GRText) & vbCrLf)
                    Next j
                    ' Only the first matching block is written. Later blocks with the same type
                    ' are ignored.
                    Exit For
                End If
            Next i
            FileClose(FileNum)
		Catch ex As Exception
			FileClose(FileNum)
		End Try
	End Sub

End Class
