Imports System.IO
Imports Grading_Assistant

''' <summary>Jobs 8 to 14: the Circulation Coins window as the main window opens it.</summary>
Public Class CirculationCoinsTests

    ''' <summary>
    ''' Holds the path of the data folder. Expected files are read from it by appending names such
    ''' as "PrintGrades.txt" or "bint\", so it has to end with a path separator.
    ''' </summary>
    Private DataDir As String
    Private Main As GradingAssistant
    Private Grader As DisplayGrade.DisplayGrade

    ''' <summary>
    ''' Each test gets its own instance and so its own data folder, main window and grading window.
    ''' No test depends on state left by another.
    ''' </summary>
    Public Sub New()
        DataDir = NewDataFolder()
        Main = Start()
        Grader = CType(OpenItem(Main, 0, 0), DisplayGrade.DisplayGrade)
    End Sub

    Private Sub ChooseType(ByVal Key As String)
        Dim Series As Infragistics.Win.UltraWinTree.UltraTreeNodesCollection = Grader.UltraTree1.Nodes(0).Nodes
        For i As Integer = 0 To Series.Count - 1
            For j As Integer = 0 To Series(i).Nodes.Count - 1
                If Series(i).Nodes(j).Key = Key Then Grader.UltraTree1.ActiveNode = Series(i).Nodes(j)
            Next
        Next
        ' Lets queued window messages run before the caller asserts.
        Application.DoEvents()
    End Sub

    ''' <summary>
    ''' Joins the texts of the tabs keyed "1", "2" and "3" with commas. An empty tab text leaves an
    ''' empty field, so "EF-45,EF-40," means the third tab is blank. A missing key returns Nothing,
    ''' and reading its Text then throws.
    ''' </summary>
    Private Function Strip(ByVal Tabs As Infragistics.Win.UltraWinTabControl.UltraTabControl) As String
        Return Tabs.Tabs.Item("1").Text & "," & Tabs.Tabs.Item("2").Text & "," & Tabs.Tabs.Item("3").Text
    End Function

    <Fact>
    Public Sub ChoosingATypeFillsTheTabStripsAndWritesPrintGrades()
        ChooseType("s__te")
        Assert.Equal("ANA Grading Standards: 1909 to Date Lincoln", Grader.Text)
        Assert.Equal("EF-45,EF-40,", Strip(Grader.UTabGalLeft))
        Assert.Equal("Traces of wear on the cheek; some luster remains.", Grader.ULLeft1.Text)
        Assert.Equal("VF-30,VF-20,", Strip(Grader.UTabGalMid))
        Assert.Equal("The cheek shows clear wear; most detail is sharp.", Grader.ULMid2.Text)
        ' Choosing a type rewrites PrintGrades.txt. The assertions below check whole lines: no
        ' line is exactly "-", and some line equals "AG-3".
        Dim Printed() As String = File.ReadAllLines(DataDir & "PrintGrades.txt")
        Assert.Equal("MS-70", Printed(0))
        Assert.Equal("No marks under magnification.", Printed(1))
        Assert.Contains("AG-3", Printed)
        Assert.DoesNotContain("-", Printed)
        ' Choosing a second type must refresh both the panes and the print file. ReadAllText with
        ' Contains checks for a substring, not a line.
        ChooseType("nla38")
        Assert.Equal("Traces of wear on the horn; some luster remains.", Grader.ULLeft1.Text)
        Assert.Contains("Light rub on the horn; most luster remains.", File.ReadAllText(DataDir & "PrintGrades.txt"))
    End Sub

    <Fact>
    Public Sub ThumbnailClickFillsThePanesOfTheArrangement()
        ChooseType("s__te")
        Click(Grader.UPBG2)
        Assert.Equal("AU-58,AU-55,AU-50", Strip(Grader.UTabGalLeft))
        Assert.Equal("EF-45,EF-40,", Strip(Grader.UTabGalMid))
        Assert.False(Grader.GBGalRight.Visible)
        ' Arrangement 4 brings in the right pane, and each thumbnail click then fills all three
        ' panes.
        Grader.UOptArrange.Value = 4
        Assert.True(Grader.GBGalRight.Visible)
        Click(Grader.UPBG4)
        Assert.Equal("EF-45,EF-40,", Strip(Grader.UTabGalLeft))
        Assert.Equal("VF-30,VF-20,", Strip(Grader.UTabGalMid))
        Assert.Equal("F-12,,", Strip(Grader.UTabGalRight))
        Click(Grader.UPBG1)
        Assert.Equal("MS-70,MS-67,MS-65", Strip(Grader.UTabGalLeft))
        Assert.Equal("MS-70,MS-67,MS-65", Strip(Grader.UTabGalMid))
        Assert.Equal("AU-58,AU-55,AU-50", Strip(Grader.UTabGalRight))
    End Sub

    <Fact>
    Public Sub SideAndAnaOptionsReloadTheType()
        ChooseType("s__te")
        Click(Grader.UPBG5)
        ' For this type the value 2 is accepted and shows the third-side grades.
        Grader.UOptSide.Value = 2
        Assert.Equal("2", CStr(Grader.UOptSide.Value))
        Assert.Equal("F-12,,", Strip(Grader.UTabGalLeft))
        Assert.Equal("", Grader.UOSUncSelect.Items(0).DisplayText)
        Grader.UOptSide.Value = 0
        Assert.Equal("MS-63", Grader.UOSUncSelect.Items(0).DisplayText)
        Grader.UCEANA.Checked = True
        Assert.Equal("", Grader.UOSUncSelect.Items(0).DisplayText)
        ChooseType("nla38")
        Assert.Equal("-", Grader.UOptSide.Items(2).DisplayText)
        ' For nla38 the third side item reads "-". The same value 2 then falls back to "0".
        Grader.UOptSide.Value = 2
        Assert.Equal("0", CStr(Grader.UOptSide.Value))
    End Sub

    <Fact>
    Public Sub ResizingRealignsThePanes()
        ChooseType("s__te")
        Grader.UOptArrange.Value = 4
        ' With three panes the width is split evenly: 900 gives 300 per pane, and 600 gives 200.
        Grader.Width = 900
        Assert.Equal(300, Grader.GBGalLeft.Width)
        Grader.Width = 600
        Assert.Equal(200, Grader.GBGalMid.Width)
    End Sub

    <Fact>
    Public Sub SelectButtonPutsAChosenMintStateGradeIntoItsPane()
        ChooseType("s__te")
        Grader.UOptArrange.Value = 5
        Click(Grader.UBSelMid)
        Assert.True(Grader.UEGUserSelect.Visible)
        Assert.Equal("MS-63", Grader.UOSUncSelect.Items(0).DisplayText)
        Assert.Equal("", Grader.UOSUncSelect.Items(2).DisplayText)
        ' Choosing a mint state grade closes the chooser and hides the select button that opened
        ' it.
        Grader.UOSUncSelect.Value = "ms65"
        Assert.False(Grader.UBSelMid.Visible)
        Assert.False(Grader.UEGUserSelect.Visible)
        Assert.Equal("MS-70,MS-67,MS-65", Strip(Grader.UTabGalMid))
        Click(Grader.UBSelLeft)
        Grader.UOptUserSelect.Value = "au"
        Assert.Equal("AU-58,AU-55,AU-50", Strip(Grader.UTabGalLeft))
    End Sub

    <Fact>
    Public Sub NotesAndFocalAreasShowTheirFileOrTheFallback()
        Click(Grader.UBNotes)
        Assert.Equal("No notes available for the currently selected coin type.", Grader.rtfNotes.Text)
        Click(Grader.UBFocal)
        Assert.StartsWith("Focal areas are only available", Grader.rtfNotes.Text)
        ChooseType("s__te")
        Click(Grader.UBNotes)
        Assert.True(Grader.UGBNotes.Visible)
        Assert.Contains("Lincoln Cent notes", Grader.rtfNotes.Text)
        Click(Grader.UBFocal)
        Assert.Contains("Focal areas", Grader.rtfNotes.Text)
        ChooseType("nla38")
        Click(Grader.UBNotes)
        Assert.Equal("No notes available for the currently selected coin type.", Grader.rtfNotes.Text)
        Click(Grader.UBFocal)
        Assert.StartsWith("Focal areas are only available", Grader.rtfNotes.Text)
    End Sub

    <Fact>
    Public Sub AdministrationCopiesEditsAndRewritesABlockOfTheNewFile()
        ' Starting record "3" reads the Lincoln cent block from the old file. It is then appended
        ' to the new file and read back after the field is cleared.
        Grader.UTEStartRec.Text = "3"
        Click(Grader.UBReadOld)
        Assert.Equal("Small Cent: 1909 to Date Lincoln", Grader.UTECoinType.Text)
        Click(Grader.UBAddToNew)
        Grader.UTECoinType.Text = ""
        Click(Grader.UBReadNew)
        Assert.Equal("Small Cent: 1909 to Date Lincoln", Grader.UTECoinType.Text)
        ' Grade value "17" loads that grade's text. After the change is written, the test finds it
        ' at record 20 of the new file.
        Grader.UOptGradeAdmin.Value = "17"
        Assert.Equal("Only the outline of the design and the date remain.", Grader.UTEGradeText.Text)
        Grader.UTEGradeText.Text = "Changed text"
        Click(Grader.UBModText)
        Click(Grader.UBModifyNew)
        ' A separate GradeText instance reads the new file from the "bint\" subfolder. This shows
        ' the edit reached the disk, not just the window.
        Dim NewFile As New GradeText.GradeText
        NewFile.MainDir = DataDir & "bint\"
        NewFile.DB_GradeTextInit()
        Assert.Equal(33, NewFile.DBInfo.DBNumRecords)
        NewFile.DBFileGet(20)
        ' Trim ignores spaces around the stored text.
        Assert.Equal("Changed text", Trim(NewFile.GradeTextRec.GRText))
        Assert.Equal(17S, NewFile.GradeTextRec.GRGrade)
    End Sub

    <Fact>
    Public Sub AnotherCallerSelectsATypeAndHearsTheWindowClose()
        Dim Closed As Boolean = False
        AddHandler Grader.GraderIsClosing, Sub() Closed = True
        ' The key is given in upper case, and the node found is keyed "nla38". The lookup is
        ' expected to ignore case.
        Grader.StartType = "NLA38"
        Grader.UpdateTreeSelect()
        Assert.Equal("nla38", Grader.UltraTree1.ActiveNode.Key)
        Assert.Equal("ANA Grading Standards: 1913-1938 Buffalo Nickel", Grader.Text)
        Grader.Close()
        Assert.True(Closed)
    End Sub

End Class
