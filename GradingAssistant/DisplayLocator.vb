' Builds a clickable list of locators in rtfMainBook and opens or focuses the chapter window for
' an entry when it is clicked. The list can be table-of-contents entries, illustrations,
' bookmarks, an index file or word-search hits. LoadLocator writes each entry with a trailing
' white tag of the form "[CDC" + two-digit chapter + six-digit position + "]", and
' rtfMainBook_MouseDown finds a tag and parses it back into gblCurrentChapter and
' gblCurrentScroll. UBWordSearch_Click fills SearchWords and NumSearchWords, which the click
' handler later hands to new DisplayDoc windows. BuildLocator and CreateWordFiles write the
' locator records and the per-letter ".wrd" word files from the chapter .bin files that the list
' and the search read.
Imports System.ComponentModel

Public Class DisplayLocator
    Inherits DisplayWin.DisplayWin

    ''' <summary>
    ''' One WordSearch object is reused for every search word; UBWordSearch_Click resets its
    ''' FileName, FileExt and MainDir before each DB_WordInit, so it always points at the letter
    ''' file of the word being looked up.
    ''' </summary>
    Private DLWords As New WordSearch.WordSearch

    '*****************************************************************************
    '* Subroutine:    Visible
    '* Re-Opened when new display Locator form with same title made child of parent
    '*  
    '*
    '*****************************************************************************
    Private Sub DisplayLocator_VisibleChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.VisibleChanged
        ' LoadLocator runs only when CheckReOpen returns False. DisplayLocator_Closing sets ReOpen
        ' to True.
        If Not CheckReOpen() Then
            ' LoadLocator clears rtfMainBook before it fills it, so each reload redraws the whole
            ' list instead of appending a second copy.
            Call LoadLocator()
        End If
    End Sub
    '*****************************************************************************
    '* Subroutine:    rtfMainBook.LostFocus
    '* Retains the selected text for later use.
    '*  
    '*
    '*****************************************************************************
    Private Sub rtfMainBook_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs)
        ' The selection is copied into PrintText at the moment focus leaves the box; with nothing
        ' selected an empty string is stored.
        PrintText = rtfMainBook.SelectedText
    End Sub

    '*****************************************************************************
    '* Subroutine:    Closing
    '* Check to see if the main form is being closed and set ReOpen flag to allow restart  
    '*  
    '*
    '*****************************************************************************
    Private Sub DisplayLocator_Closing(ByVal sender As Object, ByVal e As CancelEventArgs) Handles Me.Closing

        ' The flag is set on every close, whatever the reason, before the form goes away.
        ReOpen = True
    End Sub

    ''' <summary>
    ''' All three branches do the same work with different tag layouts: find a tag at or after the
    ''' caret, parse its chapter and position, map the chapter to an item index j, then focus an
    ''' open MDI child whose title equals that item's text or else open a new DisplayDoc. The Catch
    ''' is empty, so any failure along the way ends the click without a message.
    ''' </summary>
    Private Sub rtfMainBook_MouseDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles rtfMainBook.MouseDown
        '*****************************************************************************
        '* Subroutine:    rtfMainBook_MouseDown
        '* Finds the locator at the clicked position.
        '* If that chapter is open make it active else create new window.  
        '*
        '*****************************************************************************
        Try


            Dim j As Short
            Dim Match As String
            Dim Start As String
            Dim Begin As Long
            Dim TestStr As String
            Dim StartPos As Integer

                ' In Word Search mode the tags come from UBWordSearch_Click, which always writes a
                ' position of "000000", so the chapter opens at its start.
                If Trim(Contents) = "Word Search" Then
                    Begin = rtfMainBook.SelectionStart
                    ' Find with an end of -1 searches from the caret to the end of the text. When
                    ' no tag follows, it returns -1, and setting SelectionStart to -1 raises an
                    ' exception that the empty Catch absorbs.
                    StartPos = rtfMainBook.Find("[CDC", CInt(Begin), -1, RichTextBoxFinds.NoHighlight)
                    rtfMainBook.SelectionStart = StartPos
                    ' Twelve characters cover "[CDC", the two-digit chapter and the six-digit
                    ' position, and stop just before the closing bracket, e.g. "[CDC07000000".
                    rtfMainBook.SelectionLength = 12

                    ' Characters 5 and 6 hold the chapter and 7 to 12 the position: from
                    ' "[CDC07000000" Match is "07" and Start is "000000".
                    Match = Mid(rtfMainBook.SelectedText, 5, 2)
                    Start = Mid(rtfMainBook.SelectedText, 7, 6)
                    TestStr = Mid(rtfMainBook.SelectedText, 7, rtfMainBook.SelectionLength - 7)

                    ' Collapsing the selection removes the highlight left by the parse. It keeps
                    ' the caret at the tag.
                    rtfMainBook.SelectionLength = 0

                    If Mid(TestStr, 1, 1) = Chr(9) Then
                        TestStr = Mid(TestStr, 2, 31)
                    End If
                    ' Format$ with "General Number" and then Val turn the digit text into a
                    ' number, so "07" becomes 7.
                    gblCurrentChapter = Val(Format$(Match, "General Number"))
                    j = CShort(gblCurrentChapter)
                    ' Chapters 1 to 23 map to items 0 to 22 (chapter 7 gives j = 6), while chapter
                    ' 24 and above restart at item 0 (chapter 25 gives j = 1). All of these index
                    ' the items of UBar group 1.
                    If j > 23 Then
                        j -= 24
                    Else
                        j -= 1
                    End If
                    ' With the "000000" tags of this mode the scroll position is 0.
                    gblCurrentScroll = Val(Format$(Start, "General Number"))

                    Dim CurrentForm As DisplayWin.DisplayWin
                    Dim found As Boolean = False

                    ' Titles are compared exactly. Only the first child with a matching title gets
                    ' ReOpen set and focus, and found then stops a second window being created.
                    For Each CurrentForm In Me.ParentForm.MdiChildren
                        If CurrentForm.Text = CType(Me.ParentForm, GradingAssistant).UBar.Groups.Item(1).Items.Item(j).Text Then
                            found = True
                            CurrentForm.ReOpen = True
                            CurrentForm.Focus()
                            Exit For
                        End If
                    Next
                    If Not found Then
                        ' A new chapter window takes both its title and its Contents from the item
                        ' text, so a later click finds it by the same title in the loop above.
                        Dim DisplayDocPtr As New DisplayDoc.DisplayDoc
                        DisplayDocPtr.MdiParent = Me.ParentForm
                        DisplayDocPtr.Text = CType(Me.ParentForm, GradingAssistant).UBar.Groups.Item(1).Items.Item(j).Text
                        DisplayDocPtr.Contents = CType(Me.ParentForm, GradingAssistant).UBar.Groups.Item(1).Items.Item(j).Text
                        DisplayDocPtr.Group = "Chapters"
                        DisplayDocPtr.ScrollPosition = gblCurrentScroll
                        DisplayDocPtr.CurrentChap = gblCurrentChapter
                        DisplayDocPtr.MainDir = MainDir
                        DisplayDocPtr.SmallTopicHeight = gblSmallTopicHeight
                        DisplayDocPtr.ReOpen = False
                        ' Only this branch passes the search words and sets ColorWords, so only
                        ' chapters opened from a word search receive the words to mark.
                        DisplayDocPtr.NumSearchWords = NumSearchWords
                        DisplayDocPtr.SearchWords = SearchWords
                        DisplayDocPtr.ColorWords = True
                        DisplayDocPtr.Show()
                    Else

                    End If

                ElseIf Trim(Contents) = "Index" Then
                    ' Index mode reads tags that begin with "[I" from the loaded Index.bin rather
                    ' than "[CDC" tags.
                    Dim OrigStart As Long
                    Dim OrigLength As Integer
                    Dim SearchStart As String
                    Dim SearchEnd As String

                    OrigStart = rtfMainBook.SelectionStart
                    OrigLength = rtfMainBook.SelectionLength
                    StartPos = rtfMainBook.Find("[I", CInt(OrigStart), -1, RichTextBoxFinds.NoHighlight)
                    ' A tag found at position 0, or no tag at all, skips this preselection. The
                    ' selection is set again from StartPos a few lines below in either case.
                    If StartPos > 0 Then
                        rtfMainBook.SelectionStart = StartPos
                        rtfMainBook.SelectionLength = 12
                    End If

                    ' SearchStart and SearchEnd are Strings, so the integer positions become text
                    ' here and are converted back when subtracted. A tag at 100 whose "]" is at
                    ' 112 gives a selection length of 112 - 100 + 1 = 13.
                    SearchStart = StartPos
                    SearchEnd = rtfMainBook.Find("]", StartPos, -1, RichTextBoxFinds.NoHighlight)
                    rtfMainBook.SelectionStart = StartPos
                    rtfMainBook.SelectionLength = SearchEnd - SearchStart + 1

                    ' Index tags keep the chapter at characters 3 and 4 and the position at 6 to
                    ' 11, so one character sits between the two fields.
                    Match = Mid(rtfMainBook.SelectedText, 3, 2)
                    Start = Mid(rtfMainBook.SelectedText, 6, 6)
                    TestStr = Mid(rtfMainBook.SelectedText, 7, rtfMainBook.SelectionLength - 7)


                    rtfMainBook.SelectionLength = 0

                    gblCurrentChapter = Val(Format$(Match, "General Number"))
                    ' The index uses a different mapping from the other modes: chapters 1 to 23 go
                    ' to item chapter + 2 (chapter 1 gives j = 3), and chapter 24 and above go to
                    ' chapter - 24. Both index UBar group 0, not group 1.
                    If gblCurrentChapter > 23 Then
                        j = CShort(gblCurrentChapter - 24)
                    Else
                        j = CShort(gblCurrentChapter + 2)
                    End If
                    gblCurrentScroll = Val(Format$(Start, "General Number"))
                    Dim CurrentForm As DisplayWin.DisplayWin
                    Dim found As Boolean = False

                    For Each CurrentForm In Me.ParentForm.MdiChildren
                        If CurrentForm.Text = CType(Me.ParentForm, GradingAssistant).UBar.Groups.Item(0).Items.Item(j).Text Then
                            found = True
                            CurrentForm.ReOpen = True
                            CurrentForm.Focus()
                            Exit For
                        End If
                    Next
                    If Not found Then
                        ' This branch passes no search words and does not set ColorWords.
                        Dim DisplayDocPtr As New DisplayDoc.DisplayDoc
                        DisplayDocPtr.MdiParent = Me.ParentForm
                        DisplayDocPtr.Text = CType(Me.ParentForm, GradingAssistant).UBar.Groups.Item(0).Items.Item(j).Text
                        DisplayDocPtr.Contents = CType(Me.ParentForm, GradingAssistant).UBar.Groups.Item(0).Items.Item(j).Text
                        DisplayDocPtr.MainDir = MainDir
                        DisplayDocPtr.Group = "Chapters"
                        DisplayDocPtr.ScrollPosition = gblCurrentScroll
                        DisplayDocPtr.SmallTopicHeight = gblSmallTopicHeight
                        DisplayDocPtr.ReOpen = False
                        DisplayDocPtr.CurrentChap = gblCurrentChapter
                        DisplayDocPtr.Show()

                    Else

                    End If

                Else
                    ' This branch serves Table of Contents, Illustrations and Bookmarks, whose
                    ' tags LoadLocator writes as "[CDC" + chapter + position + "]".
                    Dim OrigStart As Long
                    Dim OrigLength As Integer
                    Dim SearchStart As String
                    Dim SearchEnd As String

                    OrigStart = rtfMainBook.SelectionStart
                    OrigLength = rtfMainBook.SelectionLength
                    ' The tag taken is the first "[CDC" at or after the caret. Because each
                    ' entry's tag follows its text, a click on an entry's text reaches that
                    ' entry's tag.
                    StartPos = rtfMainBook.Find("[CDC", CInt(OrigStart), -1, RichTextBoxFinds.NoHighlight)
                    If StartPos > 0 Then
                        rtfMainBook.SelectionStart = StartPos
                        rtfMainBook.SelectionLength = 12
                    End If

                    SearchStart = StartPos
                    SearchEnd = rtfMainBook.Find("]", StartPos, -1, RichTextBoxFinds.NoHighlight)
                    rtfMainBook.SelectionStart = StartPos
                    ' Unlike the Word Search branch, the length runs through the closing bracket,
                    ' so the tag may be any length up to its "]".
                    rtfMainBook.SelectionLength = SearchEnd - SearchStart + 1

                    ' From "[CDC07001234]" the chapter is "07" and the position is "001234", so
                    ' gblCurrentScroll becomes 1234.
                    Match = Mid(rtfMainBook.SelectedText, 5, 2)
                    Start = Mid(rtfMainBook.SelectedText, 7, 6)
                    TestStr = Mid(rtfMainBook.SelectedText, 7, rtfMainBook.SelectionLength - 7)

                    If Mid(TestStr, 1, 1) = Chr(9) Then
                        TestStr = Mid(TestStr, 2, 31)
                    End If

                    rtfMainBook.SelectionLength = 0

                    gblCurrentChapter = Val(Format$(Match, "General Number"))
                    gblCurrentScroll = Val(Format$(Start, "General Number"))

                    ' The mapping is the same as in the Word Search branch: chapter 7 gives item 6
                    ' and chapter 24 gives item 0 of group 1.
                    If gblCurrentChapter > 23 Then
                        j = CShort(gblCurrentChapter - 24)
                    Else
                        j = CShort(gblCurrentChapter - 1)
                    End If

                    Dim CurrentForm As DisplayWin.DisplayWin
                    Dim found As Boolean = False

                    For Each CurrentForm In Me.ParentForm.MdiChildren
                        If CurrentForm.Text = CType(Me.ParentForm, GradingAssistant).UBar.Groups.Item(1).Items.Item(j).Text Then
                            found = True
                            CurrentForm.ReOpen = True
                            CurrentForm.Focus()
                            Exit For
                        End If
                    Next
                    If Not found Then
                        Dim DisplayDocPtr As New DisplayDoc.DisplayDoc
                        DisplayDocPtr.MdiParent = Me.ParentForm
                        DisplayDocPtr.Text = CType(Me.ParentForm, GradingAssistant).UBar.Groups.Item(1).Items.Item(j).Text
                        DisplayDocPtr.Contents = CType(Me.ParentForm, GradingAssistant).UBar.Groups.Item(1).Items.Item(j).Text
                        DisplayDocPtr.Group = "Chapters"
                        DisplayDocPtr.MainDir = MainDir
                        DisplayDocPtr.ScrollPosition = gblCurrentScroll
                        DisplayDocPtr.CurrentChap = gblCurrentChapter
                        DisplayDocPtr.SmallTopicHeight = gblSmallTopicHeight
                        DisplayDocPtr.ReOpen = False
                        DisplayDocPtr.Show()

                    Else

                    End If
                    ' The Bookmarks list closes itself once the chapter is opened or focused,
                    ' while the other lists stay open.
                    If Trim(Contents) = "Bookmarks" Then
                        Me.Close()

                    End If
                End If

            Catch ex As Exception

        End Try
    End Sub

    '*****************************************************************************
    '* Subroutine:    LoadLocator
    '* Loads text into the rich text box based on the selection 
    '*  
    '*
    '*****************************************************************************
    Private Sub LoadLocator()

        ' Locator records are read from gblMainDir, whereas the bookmarks below use MainDir.
        Dim LocDB As New Locators.Locators

        LocDB.MainDir = gblMainDir
        Dim LocRecord As Locators.Locators.LocatorRecord


        Try

            ' Contents is matched exactly here, while the mouse handler trims it before comparing,
            ' so a value with spaces around it falls to Case Else and leaves the box empty.
            rtfMainBook.Clear()

            Select Case Contents
                Case "Table of Contents"
                    Dim HeadingShown As Boolean
                    rtfMainBook.Rtf = ""
                    ' Height 0 hides the search selector for the list modes; only Word Search
                    ' gives it height.
                    UGBSelector.Height = 0

                    LocDB.DB_LocatorInit()
                    HeadingShown = False

                    Dim i As Integer
                    ' The loop starts at record 3, so records 0 to 2 are never listed, and a file
                    ' with three or fewer records adds nothing.
                    For i = 3 To LocDB.DBInfo.DBNumRecords - 1
                        LocDB.DBFileGet(i)
                        LocRecord = LocDB.LocatorRec
                        ' Only the first character of LocType decides the entry: "T" records are
                        ' titles or headings, "S" records are indented two tabs, and any other
                        ' type is skipped.
                        If Mid(LocRecord.LocType, 1, 1) = "T" Then
                            ' A "T" record whose link characters 3 and 4 are not "00" is a
                            ' tab-indented blue title. One whose characters are "00" is an
                            ' unindented maroon heading.
                            If Mid$(LocRecord.LocLinkStr, 3, 2) <> "00" Then 'title
                                HeadingShown = False

                                ' Each append moves the caret to the end, sets the colour and then
                                ' replaces the empty selection. The colour must be set before the
                                ' text, or the text takes the previous colour.
                                rtfMainBook.SelectionStart = Len(rtfMainBook.Text)
                                rtfMainBook.SelectionColor = Color.MediumBlue
                                rtfMainBook.SelectedText = vbCrLf + vbCrLf + vbTab + Trim(LocRecord.LocText)
                                rtfMainBook.SelectionStart = Len(rtfMainBook.Text)
                                rtfMainBook.SelectionColor = Color.White
                                ' The tag packs the chapter in two digits and the position in six:
                                ' chapter 7 at character 1234 gives "[CDC07001234]", which the
                                ' mouse handler later parses back.
                                rtfMainBook.SelectedText = "[CDC" + Format$(LocRecord.LocChap, "00") + Format$(LocRecord.LocChar, "000000") + "]"
                            Else
                                ' HeadingShown lets only the first heading of an unbroken run of
                                ' headings show; the next title clears it.
                                If Not HeadingShown Then
                                    rtfMainBook.SelectionStart = Len(rtfMainBook.Text)
                                    rtfMainBook.SelectionColor = Color.Maroon
                                    rtfMainBook.SelectedText = vbCrLf + vbCrLf + Trim(LocRecord.LocText)
                                    rtfMainBook.SelectionStart = Len(rtfMainBook.Text)
                                    rtfMainBook.SelectionColor = Color.White
                                    rtfMainBook.SelectedText = "[CDC" + Format$(LocRecord.LocChap, "00") + Format$(LocRecord.LocChar, "000000") + "]"
                                    HeadingShown = True
                                End If
                            End If

                        ElseIf Mid(LocRecord.LocType, 1, 1) = "S" Then
                            rtfMainBook.SelectionStart = Len(rtfMainBook.Text)
                            rtfMainBook.SelectionColor = Color.MediumPurple
                            rtfMainBook.SelectedText = vbCrLf + vbCrLf + vbTab + vbTab + Trim(LocRecord.LocText)
                            rtfMainBook.SelectionStart = Len(rtfMainBook.Text)
                            rtfMainBook.SelectionColor = Color.White
                            rtfMainBook.SelectedText = "[CDC" + Format$(LocRecord.LocChap, "00") + Format$(LocRecord.LocChar, "000000") + "]"
                        End If

                    Next

                Case "Illustrations"
                    Dim HeadingShown As Boolean
                    rtfMainBook.Rtf = ""
                    UGBSelector.Height = 0

                    LocDB.DB_LocatorInit()
                    HeadingShown = False

                    Dim i As Integer
                    For i = 3 To LocDB.DBInfo.DBNumRecords - 1
                        LocDB.DBFileGet(i)
                        LocRecord = LocDB.LocatorRec
                        ' In this list "P" records are the illustrations. "T" records add only
                        ' headings whose link characters 3 and 4 are "00", the reverse of the test
                        ' in Table of Contents.
                        If Mid$(LocRecord.LocType, 1, 1) = "P" Then
                            rtfMainBook.SelectionStart = Len(rtfMainBook.Text)
                            rtfMainBook.SelectionColor = Color.IndianRed
                            rtfMainBook.SelectedText = vbCrLf + vbCrLf + vbTab + Trim(LocRecord.LocText)
                            rtfMainBook.SelectionStart = Len(rtfMainBook.Text)
                            rtfMainBook.SelectionColor = Color.White
                            rtfMainBook.SelectedText = "[CDC" + Format$(LocRecord.LocChap, "00") + Format$(LocRecord.LocChar, "000000") + "]"
                        ElseIf Mid(LocRecord.LocType, 1, 1) = "T" Then
                            If Mid(LocRecord.LocLinkStr, 3, 2) = "00" Then 'title
                                ' Once a heading is shown, further "00" headings stay hidden until
                                ' a non-"00" "T" record or a record of another type clears
                                ' HeadingShown. A "P" record does not clear it.
                                If Not HeadingShown Then
                                    rtfMainBook.SelectionStart = Len(rtfMainBook.Text)
                                    rtfMainBook.SelectionColor = Color.Maroon
                                    rtfMainBook.SelectedText = vbCrLf + vbCrLf + Trim(LocRecord.LocText)
                                    rtfMainBook.SelectionStart = Len(rtfMainBook.Text)
                                    rtfMainBook.SelectionColor = Color.White
                                    rtfMainBook.SelectedText = "[CDC" + Format$(LocRecord.LocChap, "00") + Format$(LocRecord.LocChar, "000000") + "]"
                                    HeadingShown = True
                                End If
                            Else
                                HeadingShown = False
                            End If

                        Else
                            HeadingShown = False
                        End If

                    Next
                Case "Bookmarks"

                    rtfMainBook.Rtf = ""
                    UGBSelector.Height = 0
                    Dim BookDB As New BookMarks.BookMarks
                    Dim j As Integer

                    BookDB.MainDir = MainDir
                    BookDB.DB_BookInit()

                    ' Bookmark records also start at 3. Each bookmark adds its text, its tag and,
                    ' only when the note is not blank, a red note line after the tag.
                    For j = 3 To BookDB.DBInfo.DBNumRecords - 1
                        BookDB.DBFileGet(j)

                        rtfMainBook.SelectionStart = Len(rtfMainBook.Text)
                        rtfMainBook.SelectionColor = Color.BlueViolet
                        rtfMainBook.SelectedText = vbCrLf + vbCrLf + vbTab + Trim(BookDB.PostitRec.PostitText)
                        rtfMainBook.SelectionStart = Len(rtfMainBook.Text)
                        rtfMainBook.SelectionColor = Color.White
                        rtfMainBook.SelectedText = "[CDC" + Format$(BookDB.PostitRec.PostitChap, "00") + Format$(BookDB.PostitRec.PostitChar, "000000") + "]"

                        If Trim(BookDB.PostitRec.PostitNote) <> "" Then
                            rtfMainBook.SelectionStart = Len(rtfMainBook.Text)
                            rtfMainBook.SelectionColor = Color.IndianRed
                            rtfMainBook.SelectedText = vbCrLf + vbTab + Trim(BookDB.PostitRec.PostitNote)
                        End If

                    Next
                Case "Index"
                    UGBSelector.Height = 0
                    ' The index is a ready-made rich text file, so nothing is generated here.
                    ' gblMainDir is joined directly to "bint\", so it must already end in a
                    ' backslash.
                    rtfMainBook.LoadFile(Trim(gblMainDir) + "bint\Index.bin", RichTextBoxStreamType.RichText)
                    rtfMainBook.Focus()

                Case "Word Search"
                    ' Word Search shows the selector with its caption and leaves the box empty
                    ' until UBWordSearch_Click fills it.
                    UGBSelector.Height = 200
                    UGBSelector.Text = "Search String:"
                Case Else

            End Select

        Catch ex As Exception

            ' Any exception while loading, such as a missing file, shows this message, and
            ' whatever was appended before the failure stays in the box.
            MsgBox("Unable to display selected Locator, restart and if problem persists re-install using the repair option!")

        End Try

    End Sub

    ''' <summary>
    ''' The handler parses the search text into up to eight upper-case words and looks each one up
    ''' in its first letter's ".wrd" file to get per-chapter counts. It applies the "+" required
    ''' flags, sums the counts per chapter and lists each chapter that has hits, each followed by a
    ''' tag the mouse handler can open.
    ''' </summary>
    Private Sub UBWordSearch_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles UBWordSearch.Click

        Dim Word As WordSearch.WordSearch.WordRecord
        Dim MasterWordRec As WordSearch.WordSearch.WordMasterRecord

        Dim FirstLetterStart As Long
        Dim FirstLetterEnd As Long
        Dim i As Integer
        Dim j As Integer
        Dim k As Integer
        Dim c As Integer
        Dim SecondLetter As Integer
        Dim StartEnd As Integer
        Dim SearchString As String
        Dim Currentinput As String
        ' Both arrays are used from index 1: Required by word number 1 to 8, and NumChapWords by
        ' word number and chapter 1 to 25.
        Dim Required(8) As Boolean
        Dim NumChapWords(8, 25) As Integer


        Try
            ' The word and master records are sized to 27 entries before use, so WordCount can be
            ' indexed by chapter and LetterMast by letter 1 to 26.
            ReDim Word.WordCount(26)
            ReDim MasterWordRec.LetterMast(26)
            SearchString = Trim(cmbTopic.Text)
            rtfMainBook.Text = ""
            ' SearchWords is cleared here because the click handler later hands it to new chapter
            ' windows, and old words must not carry over.
            For i = 1 To 8
                SearchWords(i) = ""
                Required(i) = False
                For k = 1 To 25
                    NumChapWords(i, k) = 0
                Next k
            Next i

            NumSearchWords = 0
            Currentinput = ""

            Dim WordRequired As Boolean = False
            For i = 1 To Len(SearchString)
                ' A space ends a word. Words of three or fewer characters are dropped together
                ' with their "+" flag, but the last word is kept at any length.
                ' Words past the eighth are dropped: the counts hold eight words.
                If Mid(SearchString, i, 1) = " " Then   'new word in text search
                    If Len(Currentinput) > 3 And NumSearchWords < 8 Then
                        NumSearchWords += 1
                        SearchWords(NumSearchWords) = Currentinput
                        Currentinput = ""
                        Required(NumSearchWords) = WordRequired
                        WordRequired = False
                    Else
                        Currentinput = ""
                        WordRequired = False
                    End If
                Else                                     ' keep adding chars until done
                    If Mid(SearchString, i, 1) = "+" Then
                        WordRequired = True
                    Else
                        Currentinput += UCase(Mid(SearchString, i, 1))
                    End If
                End If

            Next i

            ' The last word needs only one character. For "+grading rubric of" the words are
            ' GRADING (required), RUBRIC and OF.
            If Len(Currentinput) > 0 And NumSearchWords < 8 Then
                NumSearchWords += 1
                SearchWords(NumSearchWords) = Currentinput
                Currentinput = ""
                Required(NumSearchWords) = WordRequired
                WordRequired = False
            End If

            For i = 1 To NumSearchWords

                ' Only words starting with A to Z are looked up, each first letter in its own
                ' ".wrd" file under bint. The second character must also be A to Z for SecondLetter
                ' to fall in 1 to 26.
                If Mid(SearchWords(i), 1, 1) >= "A" And Mid(SearchWords(i), 1, 1) <= "Z" And Mid(SearchWords(i), 2, 1) >= "A" And Mid(SearchWords(i), 2, 1) <= "Z" Then
                    DLWords.FileName = Mid(SearchWords(i), 1, 1)
                    DLWords.FileExt = ".wrd"
                    DLWords.MainDir = gblMainDir + "bint\"
                    DLWords.DB_WordInit()
                    DLWords.DBFileGetMaster()

                    MasterWordRec = DLWords.WordMasterRec

                    ' LetterMast(n) holds the first record of the words whose second letter is the
                    ' nth letter, or 0 when there is none. For MORGAN the second letter O gives
                    ' SecondLetter 79 - 65 + 1 = 15.
                    SecondLetter = Asc(Mid(SearchWords(i), 2, 1)) - 65 + 1
                    ' A LetterMast entry of 0 means no word in the file starts with this letter
                    ' pair, so the word gets no counts.
                    FirstLetterStart = MasterWordRec.LetterMast(SecondLetter)
                    If FirstLetterStart = 0 Then
                    Else
                        FirstLetterEnd = DLWords.DBInfo.DBNumRecords
                        If SecondLetter < 26 Then
                            FirstLetterEnd = MasterWordRec.LetterMast(SecondLetter + 1)
                        End If
                        ' The scan ends at the first nonzero LetterMast entry after SecondLetter,
                        ' or at DBNumRecords when none is set. If LetterMast(15) is 40, entries 16
                        ' to 18 are 0 and LetterMast(19) is 52, records 40 to 51 are scanned.
                        For j = SecondLetter + 1 To 26  'Total array l - m
                            If MasterWordRec.LetterMast(j) <> 0 Then
                                FirstLetterEnd = MasterWordRec.LetterMast(j)
                                Exit For
                            End If
                        Next j

                        If FirstLetterEnd = 0 Then
                            FirstLetterEnd = DLWords.DBInfo.DBNumRecords
                        End If

                        For j = FirstLetterStart To FirstLetterEnd - 1
                            DLWords.DBFileGet(j)
                            Word = DLWords.WordRec

                            Currentinput = Trim(Word.WordStr)

                            ' Every record in the range shares the first two letters, so the
                            ' comparison starts at character 3. StartEnd 0 means an exact match, 1
                            ' means the search word sorts before the record, and 2 means it sorts
                            ' after it, so the scan continues.
                            If SearchWords(i) = Currentinput Then
                                StartEnd = 0
                            Else
                                StartEnd = 1
                                For c = 3 To Len(SearchWords(i))
                                    ' Against GRADE, the search word GRADING differs at character
                                    ' 5, and I > E gives 2, so the scan goes on. Against GRAND it
                                    ' differs at character 4, and D < N gives 1. Because the file
                                    ' is kept in sorted order, that means the word is absent.
                                    If Mid(SearchWords(i), c, 1) > Mid(Currentinput, c, 1) Then
                                        StartEnd = 2
                                        Exit For
                                    Else
                                        If Mid(SearchWords(i), c, 1) < Mid(Currentinput, c, 1) Then
                                            Exit For
                                        End If
                                    End If
                                Next c
                            End If

                            Select Case StartEnd
                                Case 0  '  current word matches seach word
                                    'inc word count for each chap
                                    For c = 1 To 25
                                        ' A match copies the stored count for each of chapters 1
                                        ' to 25 into the row for this search word.
                                        NumChapWords(i, c) = Word.WordCount(c)
                                    Next c
                                    ' Both a match and a passed sort position end the scan and
                                    ' jump to the next search word.
                                    GoTo NextOne
                                Case 1
                                    GoTo NextOne
                                Case Else


                            End Select

                        Next j
                    End If
                End If

NextOne:
            Next i

            '   if "+" flag then make chap count 0 for that word for all other chapers
            For i = 1 To NumSearchWords
                ' A chapter where a required word has no count is zeroed for all eight words. If
                ' GRADING is required and has 0 in chapter 4, chapter 4 drops out even when RUBRIC
                ' appears there.
                If Required(i) Then
                    For j = 1 To 25
                        If NumChapWords(i, j) = 0 Then
                            For k = 1 To 8
                                NumChapWords(k, j) = 0
                            Next k
                        End If
                    Next j
                End If
            Next i

            'get sums of matches in each chapter in NumChapWords(1,x)
            '   NumChapWord(1,2) = 1 means chapter 2 contains 1 instance which 1st chap word foound in


            For j = 1 To 25  '
                ' Row 1 becomes the total. For example, 2 hits for word 1 and 3 for word 2 in
                ' chapter 5 give NumChapWords(1, 5) = 5.
                For i = 2 To 8
                    NumChapWords(1, j) += NumChapWords(i, j)
                Next i
            Next j
            rtfMainBook.Text = ""
            ' Counts are kept for 25 chapters, but only chapters 1 to 19 are listed, each as
            ' "Chapter n-name: Hits-count" followed by a tag.
            For i = 1 To 19
                If Not NumChapWords(1, i) = 0 Then
                    rtfMainBook.SelectionStart = Len(rtfMainBook.Text)
                    rtfMainBook.SelectionColor = Color.RoyalBlue
                    rtfMainBook.SelectedText = vbCrLf + "Chapter " + Format$(i, "General Number") + "-" + _
                        Trim(gblChapterNames(i)) + ": Hits-" + Format$(NumChapWords(1, i), "General Number")
                    rtfMainBook.SelectionStart = Len(rtfMainBook.Text)
                    rtfMainBook.SelectionColor = Color.White
                    ' The position is always "000000" here, matching what the Word Search branch
                    ' of the mouse handler expects.
                    rtfMainBook.SelectedText = "[CDC" + Format$(i, "00") + "000000" + "]"

                End If
            Next i
            ' An empty list means no chapter had hits. The message has no tag, so clicking it
            ' opens nothing.
            If Len(rtfMainBook.Text) = 0 Then
                rtfMainBook.Text = "No matches found"
            End If


        Catch ex As Exception
        End Try

    End Sub

    '*****************************************************************************
    '* Subroutine:       ColorWords 
    '*
    '* We use the NumSearchWords array to mark all the occurences of the SearchWords 
    '*
    '*****************************************************************************
    Private Sub Color_Words()

        ' Each search word is coloured red wherever Find locates it, up to 200 matches per word.
        ' EndOfSearch tracks the earliest match over all words, and the caret is left there.
        Dim EndOfSearch As Long
        Dim Text_Index As Integer
        Dim SearchIndex As Integer
        Dim FirstOccurance As Long
        Dim Index As Integer

        Try

            ' EndOfSearch starts at the text length, so with no matches the caret ends at the end
            ' of the text.
            EndOfSearch = Len(rtfMainBook.Text)

            For SearchIndex = 1 To NumSearchWords
                FirstOccurance = 0
                Index = 0

                ' The loop stops once the search start comes within five characters of the end.
                ' The Index counter caps each word at 200 passes.
                Do While FirstOccurance < Len(rtfMainBook.Text) - 5

                    Index = Index + 1
                    If Index > 200 Then
                        Exit Do
                    End If
                    Text_Index = rtfMainBook.Find(Trim(SearchWords(SearchIndex)), CInt(FirstOccurance), -1, RichTextBoxFinds.NoHighlight)
                    ' A match must lie beyond the previous one and above position 0. A word found
                    ' only at position 0 ends that word's loop uncoloured.
                    If Text_Index > 0 And Text_Index > FirstOccurance Then
                        rtfMainBook.SelectionStart = Text_Index
                        rtfMainBook.SelectionLength = Len(SearchWords(SearchIndex))
                        rtfMainBook.SelectionColor = Color.Red
                        ' The next search starts just after this match: a 7-letter word found at
                        ' 120 resumes at 127.
                        FirstOccurance = Text_Index + rtfMainBook.SelectionLength
                        If Text_Index < EndOfSearch And Text_Index > 0 Then
                            EndOfSearch = Text_Index
                        End If
                    Else
                        Exit Do
                    End If
                Loop

            Next SearchIndex
            rtfMainBook.SelectionStart = Len(rtfMainBook.Text)
            ' The caret is placed at the earliest coloured match with nothing selected.
            rtfMainBook.SelectionStart = EndOfSearch
            rtfMainBook.SelectionLength = 0

        Catch ex As Exception

        End Try

    End Sub

    '*****************************************************************************
    '* Subroutine:    Create word files 
    '* Create files containing [CDC]+ text that starts with the letter pair 
    '*  
    '*
    '*****************************************************************************
    Private Sub CreateWordFiles()

        ' The method builds the word files from chapters 1 to 11. Every word of four or more
        ' letters is looked up in the ".wrd" file named by its first letter. A word found there
        ' has its chapter count incremented, and a missing word is inserted in sorted position
        ' with a count of 1. Later records are shifted up one place, and the master's LetterMast
        ' table is adjusted.
        Dim Slashes As Long
        Dim FirstLetterStart As Integer
        Dim FirstLetterEnd As Integer
        Dim FirstLetter As Integer
        Dim SecondLetter As Integer
        Dim i As Long
        Dim j As Integer
        Dim k As Integer
        Dim c As Integer
        Dim ChapterNum As Long

        Dim LastLetter As String
        Dim Word As WordSearch.WordSearch.WordRecord
        Dim MasterWordRec As WordSearch.WordSearch.WordMasterRecord
        Dim NewLetterFiles(26) As Integer
        Dim CurrentWord As String
        Dim CurrentWrdDB As String

        Dim NewWord As WordSearch.WordSearch.WordRecord
        Dim StartEnd As Integer
        ' Index 1 is "A", so a FirstLetter of 1 to 26 names the files A to Z.
        Dim CAlphabet() As String = New String() {" ", "A", "B", "C", "D", "E", "F", "G", "H", "I", "J", "K", "L", "M", "N", "O", "P", "Q", "R", "S", "T", "U", "V", "W", "X", "Y", "Z"}

        Dim iCount As Short

        ReDim Word.WordCount(26)
        ReDim NewWord.WordCount(26)
        ReDim MasterWordRec.LetterMast(26)
        Dim MainWRD As New WordSearch.WordSearch

        MainWRD.FileExt = ".wrd"
        MainWRD.MainDir = gblMainDir + "bint\"

        For ChapterNum = 1 To 11
            '***************************
            rtfMainBook.LoadFile(gblMainDir + "bint\" + "Chapter " + Format$(ChapterNum, "General Number") + ".bin")
            ' Slashes is the next character position at which progress is shown in the title bar,
            ' moving forward in steps of 500.
            Slashes = 500
            CurrentWord = ""
            Me.Text = Format$(Len(rtfMainBook.Text), "000000")
            Me.Refresh()

            For i = 1 To Len(rtfMainBook.Text)                              'go thru entire text
                ' Only characters from A to Z, after upper-casing, are added to a word, so both
                ' letter indexes computed below fall in 1 to 26.
                LastLetter = UCase(Mid(rtfMainBook.Text, i, 1))    'use last letter of last key word added
                'if letter then add
                ' Test for space between words
                If LastLetter < "A" Or LastLetter > "Z" Then
                    ' Any other character ends a word, and words of three or fewer letters are
                    ' dropped. A word at the very end of the text, with nothing after it, is never
                    ' closed and so never counted.
                    If Len(CurrentWord) > 3 Then                    'only consider words longer that 3 letters
                        ' update user with chap amd chars searched
                        If i > Slashes Then
                            Slashes += 500
                            ' Update screen with current positions
                            Me.Text = Format$(i, "000000") + CurrentWord
                            Me.Refresh()
                        End If
                        ' First letter compare for word addition
                        FirstLetter = Asc(Mid(CurrentWord, 1, 1)) - 65 + 1  'index to the first letter of our current word
                        ' The letter file and its master record are reopened and reread for every
                        ' word, so each lookup sees the inserts made for earlier words.
                        MainWRD.FileName = CAlphabet(FirstLetter)
                        MainWRD.DB_WordInit()
                        MainWRD.DBFileGetMaster()
                        MasterWordRec = MainWRD.WordMasterRec
                        ' Second Letter compare to find 
                        SecondLetter = Asc(Mid(CurrentWord, 2, 1)) - 65 + 1  'index to the second letter of our current word
                        ' The range is worked out as in UBWordSearch_Click: it starts at
                        ' LetterMast for the second letter and ends at the next nonzero entry, or
                        ' at DBNumRecords.
                        FirstLetterStart = MasterWordRec.LetterMast(SecondLetter)     'First letter of second letter of the current word is the start of this binary search
                        FirstLetterEnd = MainWRD.DBInfo.DBNumRecords        'Set up default end
                        If SecondLetter < 26 Then                                 'if we havent hit end of alphabet
                            FirstLetterEnd = MasterWordRec.LetterMast(SecondLetter + 1) ' Try to get length less time added
                        End If
                        For j = SecondLetter + 1 To 26  'Total array l - m        ' if not first record of end of alphabet have to check for Next record
                            If MasterWordRec.LetterMast(j) <> 0 Then     'firstLetter of next letter found
                                FirstLetterEnd = MasterWordRec.LetterMast(j)
                                Exit For
                            End If
                        Next j
                        If FirstLetterEnd = 0 Then
                            FirstLetterEnd = MainWRD.DBInfo.DBNumRecords
                        End If
                        If FirstLetterStart = 0 Then    ' First record for FirstLetterStart
                            ' When no word yet has this letter pair, start equals end, the scan is
                            ' skipped and the word is inserted at the end position.
                            FirstLetterStart = FirstLetterEnd
                        End If
                        For j = FirstLetterStart To FirstLetterEnd - 1                                           'look thru existing lines
                            MainWRD.DBFileGet(j)                                            'get line
                            Word = MainWRD.WordRec                                          'import line format
                            CurrentWrdDB = Trim(Word.WordStr)                               'import text from line
                            'Binary search loop
                            If CurrentWord = CurrentWrdDB Then          'check for match
                                StartEnd = 0        'Have found a match no need for a loop
                            Else
                                StartEnd = 1                                        ' nomatch yet
                                ' Mid past the end of the stored word returns "", which sorts
                                ' below any letter. So GRADING against GRAD gives 2 at character 5
                                ' and the scan moves on.
                                For c = 3 To Len(CurrentWord)                          'if no match match endpos both equal
                                    If Mid(CurrentWord, c, 1) > Mid(CurrentWrdDB, c, 1) Then 'if text is > line then need to go higher in file
                                        StartEnd = 2
                                        Exit For
                                    Else
                                        If Mid(CurrentWord, c, 1) < Mid(CurrentWrdDB, c, 1) Then    'or if lower then go lower in file
                                            Exit For
                                        End If
                                    End If
                                Next c
                            End If

                            Select Case StartEnd
                                Case 0  '  current word matches seach word
                                    ' A match only bumps this chapter's count in place and
                                    ' rewrites that record.
                                    Word.WordCount(ChapterNum) += 1                     ' inc the wordcount and save
                                    MainWRD.DBFilePut(Word, j)
                                    GoTo NoLetters
                                Case 1
                                    ' Records from the last down to j move up one place. Going
                                    ' downward keeps each record from being overwritten before it
                                    ' is copied.
                                    For k = MainWRD.DBInfo.DBNumRecords - 1 To j Step -1
                                        MainWRD.DBFileGet(k)
                                        Word = MainWRD.WordRec
                                        MainWRD.DBFilePut(Word, k + 1)
                                    Next k
                                    NewWord.WordStr = CurrentWord
                                    For iCount = 0 To 26
                                        NewWord.WordCount(iCount) = 0
                                    Next iCount
                                    NewWord.WordCount(ChapterNum) = 1
                                    MainWRD.DBFilePut(NewWord, j)

                                    ' Every later letter pair now starts one record higher, so
                                    ' each nonzero LetterMast entry moves up by one. Zero entries
                                    ' stay 0, meaning "no words".
                                    For k = SecondLetter + 1 To 26  'Total array l - m
                                        If MasterWordRec.LetterMast(k) <> 0 Then
                                            MasterWordRec.LetterMast(k) += 1
                                        End If
                                    Next k
                                    ' The first word of a new letter pair sets its start position.
                                    If MasterWordRec.LetterMast(SecondLetter) = 0 Then
                                        MasterWordRec.LetterMast(SecondLetter) = j
                                    End If
                                    ' The record count is raised before the master is written, so
                                    ' the next DB_WordInit sees the new length.
                                    MainWRD.IncNumRecords()
                                    MainWRD.DBFilePutMaster(MasterWordRec)
                                    GoTo NoLetters
                                Case Else


                            End Select

                        Next j
                        '**************************************
                        ' if no match lexially and during search then add word before j
                        NewWord.WordStr = CurrentWord
                        ' Reaching this point means the word sorts after every record in the
                        ' range, so it is inserted at FirstLetterEnd with a count of 1 for this
                        ' chapter.
                        For iCount = 0 To 26
                            NewWord.WordCount(iCount) = 0
                        Next iCount
                        NewWord.WordCount(ChapterNum) = 1
                        ' The same downward shift opens slot FirstLetterEnd.
                        For k = MainWRD.DBInfo.DBNumRecords - 1 To FirstLetterEnd Step -1
                            MainWRD.DBFileGet(k)
                            Word = MainWRD.WordRec
                            MainWRD.DBFilePut(Word, k + 1)
                        Next k
                        MainWRD.DBFilePut(NewWord, FirstLetterEnd)
                        For k = SecondLetter + 1 To 26  'Total array l - m
                            If MasterWordRec.LetterMast(k) > 0 Then
                                MasterWordRec.LetterMast(k) += 1
                            End If
                        Next k
                        ' The entry is set only when the pair had no start, as in the insert
                        ' above.
                        If MasterWordRec.LetterMast(SecondLetter) = 0 Then
                            MasterWordRec.LetterMast(SecondLetter) = FirstLetterEnd
                        End If
                        MainWRD.IncNumRecords()
                        MainWRD.DBFilePutMaster(MasterWordRec)

' Both paths that add or count a word jump here to clear CurrentWord for the next word.
NoLetters:
                        CurrentWord = ""
                    Else
                        CurrentWord = ""
                    End If

                Else
                    CurrentWord = CurrentWord + LastLetter
                End If
            Next i

        Next ChapterNum


    End Sub
    '******************************************************************

    Private Sub BuildLocator()

        ' Walks every "[CDC" marker in chapters 1 to 11, parses each one into Locaterec and adds it
        ' to the locator file.
        Dim CurrentLocRec As Short
        Dim ChapterIndex As Integer
        Dim CurrentEndPos As Long
        Dim EndPos As Integer
        Dim CurrentString As String
        Dim SearchValid As Integer
        ' Every record is added through CurrentLocator, initialised once before the chapter loop.
        Dim CurrentLocator As New Locators.Locators
        Dim PriorStartPos As Long
        Dim ImageNum As Short

        CurrentLocator.MainDir = gblMainDir
        CurrentLocator.DB_LocatorInit()

        Dim Locaterec As Locators.Locators.LocatorRecord
        Dim QuoteStr As String = ""
        For ChapterIndex = 1 To 11

            ' Every record added while scanning a chapter carries that chapter's number as
            ' LocChap.
            CurrentLocRec = CShort(ChapterIndex)
            rtfMainBook.LoadFile(gblMainDir + "bint\" + "Chapter " + Format$(ChapterIndex, "General Number") + ".bin")
            rtfMainBook.SelectionStart = 0
            rtfMainBook.SelectionLength = 0
            SearchValid = 1
            CurrentEndPos = 0
            ' PriorStartPos is -1 at the start of each chapter, so the first Find result never
            ' counts as a repeat.
            PriorStartPos = -1
            Locaterec.LocChap = CurrentLocRec
            Do While SearchValid = 1
                'Find locator
                CurrentEndPos = rtfMainBook.Find("[CDC", CInt(CurrentEndPos), -1, RichTextBoxFinds.NoHighlight)
                ' The chapter ends when Find finds nothing (-1) or returns the same position as
                ' before.
                If PriorStartPos = CurrentEndPos Or CurrentEndPos < 0 Then
                    SearchValid = 0
                    GoTo NextLocRecord
                End If
                rtfMainBook.SelectionStart = CInt(CurrentEndPos)
                rtfMainBook.SelectionLength = 5
                CurrentString = rtfMainBook.SelectedText
                ' Character 5 of the tag is the type. A "P" tag is read as 13 characters, and
                ' characters 6 to 12 become the image name between "B" and ".jpg".
                If Mid(CurrentString, 5, 1) = "P" Then
                    ' For a picture LocChar is the tag's own start, whereas "T" and "S" records
                    ' store the position just after the "]".
                    Locaterec.LocType = Mid(CurrentString, 5, 1)
                    Locaterec.LocChar = rtfMainBook.SelectionStart
                    rtfMainBook.SelectionLength = 13
                    CurrentString = rtfMainBook.SelectedText
                    Locaterec.LocLinkStr = "B" + Mid(CurrentString, 6, 7) + ".jpg"
                    ImageNum = Val(Format$(Mid(CurrentString, 10, 3), "General Number"))
                    ' Moving the selection forward makes the next search, which starts at
                    ' selection start plus length, begin past this tag.
                    rtfMainBook.SelectionStart = rtfMainBook.SelectionStart + 14
                    Locaterec.LocText = QuoteStr
                    CurrentLocator.AddRec(Locaterec)
                ElseIf Mid(CurrentString, 5, 1) = "T" Or Mid(CurrentString, 5, 1) = "S" Then
                    ' "T" and "S" tags run to their "]". Characters 6 to 9 become LocLinkStr,
                    ' whose characters 3 and 4 LoadLocator tests against "00".
                    EndPos = rtfMainBook.Find("]", CInt(CurrentEndPos), -1, RichTextBoxFinds.NoHighlight)
                    rtfMainBook.SelectionStart = CInt(CurrentEndPos)
                    rtfMainBook.SelectionLength = CInt(EndPos - CurrentEndPos + 1)
                    CurrentString = rtfMainBook.SelectedText
                    Locaterec.LocType = Mid(CurrentString, 5, 1)
                    Locaterec.LocLinkStr = Mid(CurrentString, 6, 4)
                    Locaterec.LocChar = rtfMainBook.SelectionStart + rtfMainBook.SelectionLength
                    ' The text runs from character 11 up to the character before "]": a
                    ' 20-character tag gives 9 characters, positions 11 to 19.
                    Locaterec.LocText = Mid(CurrentString, 11, rtfMainBook.SelectionLength - 11)
                    CurrentLocator.AddRec(Locaterec)
                End If
                'Code for both special and topic locators
                CurrentEndPos = rtfMainBook.SelectionStart + rtfMainBook.SelectionLength
                ' The next Find starts at the end of the current selection. Within ten characters
                ' of the end of the text, the rest of the chapter is skipped.
                If CurrentEndPos >= Len(rtfMainBook.Text) - 10 Then
                    GoTo NextLocRecord
                End If
            Loop
NextLocRecord:

        Next ChapterIndex


    End Sub

    Private Sub UBBuildLocator_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles UBBuildLocator.Click
        ' This rebuilds the locator records that the Table of Contents and Illustrations lists
        ' read.
        BuildLocator()
    End Sub

    Private Sub UBBuildWords_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles UBBuildWords.Click
        ' This rebuilds the ".wrd" files that UBWordSearch_Click searches.
        CreateWordFiles()
    End Sub
End Class
