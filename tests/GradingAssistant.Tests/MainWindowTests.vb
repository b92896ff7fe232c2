Imports System.IO
Imports Grading_Assistant

''' <summary>Jobs 1 to 7: the main window's start, about panel, preferences, layout, start request and printing.</summary>
Public Class MainWindowTests

    ''' <summary>
    ''' A fresh Preferences object reads record 3 from the folder's store. Tests see what was
    ''' written to disk rather than the main window's in-memory UserPrefRec.
    ''' </summary>
    Private Function ReadUserRecord(ByVal DataDir As String) As Preferences.Preferences.UserRecord
        Dim Pref As New Preferences.Preferences
        Pref.MainDir = DataDir
        Pref.DBInit()
        Pref.DBFileGet(3)
        Return Pref.UserRec
    End Function

    <Fact>
    Public Sub StartShowsGroupsAboutTextAndWritesDefaultLayout()
        Dim DataDir As String = NewDataFolder()
        Assert.Equal(GetType(GradingAssistant), GetType(GradingAssistant).Assembly.EntryPoint.DeclaringType)
        Dim Main As GradingAssistant = Start()
        Assert.Equal("Grading Standards", Main.UBar.Groups(0).Text)
        Assert.Equal("General Grading Information", Main.UBar.Groups(1).Text)
        Assert.Equal("Locator", Main.UBar.Groups(2).Text)
        Assert.Contains("Pick an item in the bar", Main.rtfUserInstruct.Text)
        Assert.True(Main.UEGBAbout.Visible)
        Dim Rec = ReadUserRecord(DataDir)
        ' Row 0 of UWindowLimits holds the default layout; here columns 2 and 3 are expected to
        ' hold 800 and 600. Width is checked against the window itself.
        Assert.Equal(800, Rec.UWindowLimits(0, 2))
        Assert.Equal(600, Rec.UWindowLimits(0, 3))
        Assert.Equal(800, Main.Width)
        Main.Close()
    End Sub

    <Fact>
    Public Sub AboutPanelAndMenusLoadTheirTexts()
        NewDataFolder()
        Dim Main As GradingAssistant = Start()
        Click(Main.UBOK)
        Assert.False(Main.UEGBAbout.Visible)
        Main.mnuAuthors.PerformClick()
        Assert.True(Main.UEGBAbout.Visible)
        Assert.Contains("The Authors", Main.rtfUserInstruct.Text)
        Click(Main.UBInstruction)
        Assert.Contains("Choose a group", Main.rtfUserInstruct.Text)
        Main.mnuVersion.PerformClick()
        Assert.Contains("Pick an item in the bar", Main.rtfUserInstruct.Text)
        Main.mnuUserInstructions.PerformClick()
        Assert.Contains("Choose a group", Main.rtfUserInstruct.Text)
        Main.Close()
    End Sub

    <Fact>
    Public Sub PreferencesAreSavedAtOnceAndReadAtTheNextStart()
        Dim DataDir As String = NewDataFolder()
        Dim Main As GradingAssistant = Start()
        Main.mnuDarkBlue.PerformClick()
        Main.mnuLarger.PerformClick()
        Main.mnuOneWindow.PerformClick()
        Dim Rec = ReadUserRecord(DataDir)
        ' One "larger" step from the default size 8 gives the 9 stored in (3,0). "One window" sets
        ' ULogics(0).
        Assert.Equal(1, Rec.UWindowLimits(3, 1))
        Assert.Equal(9, Rec.UWindowLimits(3, 0))
        Assert.True(Rec.ULogics(0))
        Main.Close()

        ' TextFontColor is a shared global. Resetting it makes the RoyalBlue checked below come
        ' from the saved record, not from the first run.
        TextFontColor = Color.Black
        Main = Start()
        Assert.True(Main.mnuOneWindow.Checked)
        Dim Grader = CType(OpenItem(Main, 0, 0), DisplayGrade.DisplayGrade)
        Assert.Equal(Color.RoyalBlue, Grader.FontColor)
        Assert.Equal(9S, Grader.FontSize)
        Main.Close()
    End Sub

    <Fact>
    Public Sub FontSizeStaysWithinFiveToEighteen()
        Dim DataDir As String = NewDataFolder()
        Dim Main As GradingAssistant = Start()
        ' Twelve steps up from 8 would reach 20 but stop at 18. Fifteen steps down from 18 would
        ' reach 3 but stop at 5.
        For i As Integer = 1 To 12
            Main.mnuLarger.PerformClick()
        Next
        Assert.Equal(18S, TextFontSize)
        For i As Integer = 1 To 15
            Main.mnuSmaller.PerformClick()
        Next
        Assert.Equal(5S, TextFontSize)
        ' A stored size of 30 is outside the range. At the next start it is expected to fall back
        ' to 8.
        Main.UserPrefRec.UWindowLimits(3, 0) = 30
        Main.SMPref.DBFilePut(3, Main.UserPrefRec)
        Main.Close()
        Main = Start()
        Assert.Equal(8S, TextFontSize)
        Main.Close()
    End Sub

    <Fact>
    Public Sub LayoutSavedOnCloseIsRestored()
        Dim DataDir As String = NewDataFolder()
        Dim Main As GradingAssistant = Start()
        Main.SetBounds(40, 30, 700, 500)
        Main.UBar.Width = 150
        Main.Close()
        Main = Start()
        Assert.Equal(New Rectangle(40, 30, 700, 500), Main.Bounds)
        Assert.Equal(150, Main.UBar.Width)
        Main.Close()
    End Sub

    <Fact>
    Public Sub StartRequestOpensCirculationCoinsAtTheTypeAndDeletesTheFile()
        Dim DataDir As String = NewDataFolder()
        ' The start request holds one type key followed by a line break. After start it must be
        ' consumed: the file is deleted and gblStartType is emptied.
        File.WriteAllText(DataDir & "gradestart.txt", "s__te" & vbCrLf)
        Dim Main As GradingAssistant = Start()
        Dim Grader = Assert.IsType(Of DisplayGrade.DisplayGrade)(Main.MdiChildren.Single())
        Assert.Equal("s__te", Grader.UltraTree1.ActiveNode.Key)
        Assert.Equal("ANA Grading Standards: 1909 to Date Lincoln", Grader.Text)
        Assert.False(File.Exists(DataDir & "gradestart.txt"))
        Assert.Equal("", gblStartType)
        Main.Close()
    End Sub

    <Fact>
    Public Sub OneWindowModeClosesTheOtherWindows()
        NewDataFolder()
        Dim Main As GradingAssistant = Start()
        OpenItem(Main, 1, 0)
        OpenItem(Main, 1, 1)
        Assert.Equal(2, Main.MdiChildren.Length)
        ' Once one-window mode is on, opening a third item leaves only that item open.
        Main.mnuOneWindow.PerformClick()
        OpenItem(Main, 1, 2)
        Assert.Equal("Introduction", Main.MdiChildren.Single().Text)
        Main.Close()
    End Sub

    ''' <summary>
    ''' Prints one page in the given mode onto a bitmap, through the document's PrintPage event; the
    ''' menu items set the same mode before they hand the document to the printer.
    ''' </summary>
    Private Function PrintedPage(ByVal Main As GradingAssistant, ByVal Mode As String) As Bitmap
        Dim Page As New Bitmap(850, 1100)
        Using G As Graphics = Graphics.FromImage(Page)
            G.Clear(Color.White)
            ' PrintMode is private, so it is set by reflection. If the field were renamed,
            ' GetField would return Nothing and SetValue would throw.
            GetType(GradingAssistant).GetField("PrintMode", Reflection.BindingFlags.Instance Or Reflection.BindingFlags.NonPublic).SetValue(Main, Mode)
            ' The margin rectangle is 650 wide. Text must fit between x 100 and 750 on the 850 by
            ' 1100 page.
            Raise(Main.PDoc, "OnPrintPage", New System.Drawing.Printing.PrintPageEventArgs(G, New Rectangle(100, 100, 650, 900), New Rectangle(0, 0, 850, 1100), Nothing))
        End Using
        Return Page
    End Function

    ''' <summary>Counts the bands of rows holding dark pixels: one band a printed text line.</summary>
    Private Function TextLines(ByVal Page As Bitmap) As Integer
        Dim Lines As Integer = 0
        Dim InLine As Boolean = False
        For y As Integer = 0 To Page.Height - 1
            Dim Dark As Boolean = False
            ' Sampling every second column halves the work. A stroke one pixel wide in a skipped
            ' column would go unseen.
            For x As Integer = 0 To Page.Width - 1 Step 2
                If Page.GetPixel(x, y).GetBrightness() < 0.5 Then Dark = True : Exit For
            Next
            ' A band is counted only on the change from a light row to a dark row. Lines that
            ' touch with no light row between them count as one.
            If Dark And Not InLine Then Lines += 1
            InLine = Dark
        Next
        Return Lines
    End Function

    <Fact>
    Public Sub PrintingDrawsTheGradingTextSplittingLongLines()
        Dim DataDir As String = NewDataFolder()
        Dim Main As GradingAssistant = Start()
        ' One hundred W characters are far wider than the margin, so they split into two lines.
        ' With "MS-65" that gives 3 bands.
        File.WriteAllText(DataDir & "PrintGrades.txt", "MS-65" & vbCrLf & New String("W"c, 100) & vbCrLf)
        Assert.Equal(3, TextLines(PrintedPage(Main, "Text")))
        Main.Close()
    End Sub

End Class
