Imports System.IO
Imports Grading_Assistant

''' <summary>Jobs 15 to 20: chapter, locator and gallery windows opened from the explorer bar.</summary>
Public Class WindowsTests

    ''' <summary>
    ''' The path of this test's private copy of the sample data, ending in a slash so file names can
    ''' be appended directly.
    ''' </summary>
    Private DataDir As String
    Private Main As GradingAssistant

    ''' <summary>
    ''' xUnit builds a new instance for every Fact, so each test gets its own data copy and main
    ''' window. The assembly attribute keeps tests sequential because the current directory is
    ''' process-wide.
    ''' </summary>
    Public Sub New()
        DataDir = NewDataFolder()
        Main = Start()
    End Sub

    ''' <summary>
    ''' Takes the last chapter window among the MDI children, relying on the newest window being
    ''' last, as OpenItem does. It throws if no chapter window is open.
    ''' </summary>
    Private Function ActiveChapter() As DisplayDoc.DisplayDoc
        Return Main.MdiChildren.OfType(Of DisplayDoc.DisplayDoc)().Last()
    End Function

    ''' <summary>
    ''' Extends the selection 40 characters from the caret and returns them without leading blanks.
    ''' Callers check only a prefix, so 40 is enough. This call changes the box's selection.
    ''' </summary>
    Private Function TextAtCaret(ByVal Doc As DisplayDoc.DisplayDoc) As String
        Doc.rtfChapter.SelectionLength = 40
        Return Doc.rtfChapter.SelectedText.TrimStart()
    End Function

    ''' <summary>
    ''' Colors are compared by ARGB value because Color equality also compares names, so a red read
    ''' back from the box would not equal the named Color.Red.
    ''' </summary>
    Private Function IsRed(ByVal Box As RichTextBox, ByVal Word As String) As Boolean
        Box.Select(Box.Find(Word), Len(Word))
        Return Box.SelectionColor.ToArgb() = Color.Red.ToArgb()
    End Function

    ''' <summary>
    ''' Opening the same explorer item twice must reuse its window, which Assert.Single checks,
    ''' while a different item opens a different chapter.
    ''' </summary>
    <Fact>
    Public Sub ChapterItemsOpenTheirChapterOnce()
        Dim Doc = Assert.IsType(Of DisplayDoc.DisplayDoc)(OpenItem(Main, 1, 2))
        Assert.Equal("Introduction", Doc.Text)
        Assert.Contains("Compare each coin with the pictures", Doc.rtfChapter.Text)
        Assert.Equal(64, Doc.TopicStrip.Height)
        Assert.Equal(New Size(572, 546), Doc.ClientSize)
        OpenItem(Main, 1, 2)
        Assert.Single(Main.MdiChildren)
        Doc = Assert.IsType(Of DisplayDoc.DisplayDoc)(OpenItem(Main, 0, 1))
        Assert.Contains("Commemorative coins honour", Doc.rtfChapter.Text)
    End Sub

    <Fact>
    Public Sub TableOfContentsListsEntriesAndOpensTheChapterAtOne()
        ' Each entry is a title followed by a bracketed code (CDC, the chapter number, six
        ' digits), and nesting is shown by leading tabs. Clicking the doubly indented "Luster"
        ' must open its chapter with the caret on that topic.
        Dim Locator = Assert.IsType(Of DisplayLocator)(OpenItem(Main, 2, 0))
        Dim Listed As String = Locator.rtfMainBook.Text
        Assert.Matches("Basic ANA Grading Techniques\[CDC06\d{6}\]\s+\tLight\[CDC06\d{6}\]\s+\t\tLuster\[CDC06\d{6}\]", Listed)
        ClickOn(Locator.rtfMainBook, vbTab & vbTab & "Luster")
        Dim Doc = ActiveChapter()
        Assert.Equal("Basic ANA Grading Techniques", Doc.Text)
        Assert.StartsWith("Luster is the way light flows", TextAtCaret(Doc))
    End Sub

    ''' <summary>
    ''' Types the words into the topic box, presses the word-search button, and returns the result
    ''' listing.
    ''' </summary>
    Private Function Search(ByVal Locator As DisplayLocator, ByVal Words As String) As String
        Locator.cmbTopic.Text = Words
        Click(Locator.UBWordSearch)
        Return Locator.rtfMainBook.Text
    End Function

    ''' <summary>
    ''' Expectations covered: a plain word, "+" terms that must all appear (chapter 6 drops out),
    ''' "the" not counted so one search word remains, no hits, extra short or hyphenated words
    ''' leaving the count at 2, and a long question still finding chapter 6.
    ''' </summary>
    <Fact>
    Public Sub WordSearchCountsHitsAndOpensTheChapterWithTheWordsMarked()
        Dim Locator = Assert.IsType(Of DisplayLocator)(OpenItem(Main, 2, 1))
        Dim Found As String = Search(Locator, "luster")
        Assert.Contains("Chapter 6-Basic ANA Grading Techniques: Hits-2[CDC06000000]", Found)
        Assert.Contains("Chapter 11-Dictionary of Grading Terms: Hits-1", Found)
        Assert.Contains("Chapter 7-", Found)
        Found = Search(Locator, "+luster +strike")
        Assert.Contains("Chapter 7-ANA Standards: Circulation Coins: Hits-3", Found)
        Assert.DoesNotContain("Chapter 6-", Found)
        Found = Search(Locator, "the wear")
        Assert.Equal(1, NumSearchWords)
        Assert.Contains("Chapter 7-", Found)
        Assert.Equal("No matches found", Search(Locator, "zebra"))
        Assert.Contains("Chapter 6-Basic ANA Grading Techniques: Hits-2", Search(Locator, "luster x"))
        Assert.Contains("Chapter 6-Basic ANA Grading Techniques: Hits-2", Search(Locator, "x-ray luster"))
        Assert.Contains("Chapter 6-", Search(Locator, "what does luster look like under bright light when tilted"))

        ' Clicking a hit opens the chapter with every search word marked red and other words left
        ' alone. Here the caret lands on the "Light]" marker.
        Found = Search(Locator, "luster light")
        ClickOn(Locator.rtfMainBook, "Chapter 6-")
        Dim Doc = ActiveChapter()
        Assert.Equal("Basic ANA Grading Techniques", Doc.Text)
        Assert.StartsWith("Light]", TextAtCaret(Doc))
        Assert.True(IsRed(Doc.rtfChapter, "Luster"))
        Assert.True(IsRed(Doc.rtfChapter, "Light"))
        Assert.False(IsRed(Doc.rtfChapter, "Hold"))
    End Sub

    <Fact>
    Public Sub BookmarksListEntriesWithNotesAndOpenTheChapter()
        ' A bookmark's note follows its entry on a tab-indented line. Clicking an entry must leave
        ' the chapter as the only MDI child, so the list window itself has closed.
        Dim Locator = Assert.IsType(Of DisplayLocator)(OpenItem(Main, 2, 2))
        Dim Listed As String = Locator.rtfMainBook.Text
        Assert.Matches("Luster under one lamp\[CDC06\d{6}\]\s+\tTilt the coin slowly\.", Listed)
        Assert.Matches("Weak strike or wear\[CDC07\d{6}\]\r?\n\r?\n\tEye appeal", Listed)
        ClickOn(Locator.rtfMainBook, "Weak strike")
        Dim Doc = Assert.IsType(Of DisplayDoc.DisplayDoc)(Main.MdiChildren.Single())
        Assert.Equal("ANA Standards: Circulation Coins", Doc.Text)
        Assert.StartsWith("[CDCS0702 Strike]", TextAtCaret(Doc))
    End Sub

    ''' <summary>
    ''' The lookup files are removed only from this test's copy. Both build buttons must then
    ''' recreate them well enough that word search and the table of contents work again.
    ''' </summary>
    <Fact>
    Public Sub BuildToolsWriteTheFilesTheLookupsRead()
        File.Delete(DataDir & "Locator.dat")
        For Each WordFile As String In Directory.GetFiles(DataDir & "bint", "*.wrd")
            File.Delete(WordFile)
        Next
        Dim Locator = Assert.IsType(Of DisplayLocator)(OpenItem(Main, 2, 1))
        Click(Locator.UBBuildLocator)
        Click(Locator.UBBuildWords)
        Assert.Contains("Chapter 9-Advanced Grading Technques: Hits-2", Search(Locator, "cleaning"))
        Locator.Close()
        Locator = Assert.IsType(Of DisplayLocator)(OpenItem(Main, 2, 0))
        Assert.Matches("Dictionary of Grading Terms\[CDC11\d{6}\]\s+\tTerms A to L", Locator.rtfMainBook.Text)
    End Sub

    ''' <summary>
    ''' Previous starts disabled and Next disables on the last picture. In the uncirculated gallery
    ''' the middle entry has no image but still shows its caption.
    ''' </summary>
    <Fact>
    Public Sub GalleriesStepThroughTheirPicturesAndStopAtTheEnds()
        Dim Gallery = Assert.IsType(Of DisplayGallery.DisplayGallery)(OpenItem(Main, 0, 2))
        Assert.NotNull(Gallery.PicShown.Image)
        Assert.Equal("An AU-55 coin with light rub on the high points", Gallery.CaptionShown.Text)
        Assert.False(Gallery.UBPrevious.Enabled)
        Click(Gallery.UBNext)
        Click(Gallery.UBNext)
        Assert.Equal("A VF-20 coin, well worn but sharp", Gallery.CaptionShown.Text)
        Assert.False(Gallery.UBNext.Enabled)
        Click(Gallery.UBPrevious)
        Assert.Equal("An EF-40 coin with even wear", Gallery.CaptionShown.Text)

        Dim Unc = Assert.IsType(Of DisplayUncGallery.DisplayUncGallery)(OpenItem(Main, 0, 3))
        Assert.NotNull(Unc.PicShown.Image)
        Assert.Equal("MS-60: many marks, dull luster", Unc.CaptionShown.Text)
        Click(Unc.UBNext)
        Assert.Null(Unc.PicShown.Image)
        Assert.Equal("MS-63: some marks, good luster", Unc.CaptionShown.Text)
        Click(Unc.UBNext)
        Assert.NotNull(Unc.PicShown.Image)
        Assert.False(Unc.UBNext.Enabled)
    End Sub

End Class
