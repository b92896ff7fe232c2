' This is the main MDI form of a coin-grading reference program. On load it finds the program
' folder and restores window placement, text colour and size from preferences record 3. It writes
' that record back when a menu changes a setting and again on close. Explorer-bar clicks are
' routed by group to one of three routines: each either refocuses a child already showing the item
' or opens a new child of the matching kind. Printing sets PrintMode before calling PDoc.Print, so
' the page handler either draws the clipboard bitmap or pages through a text file that stays open
' across pages.
Imports ErrorMsg 'for error handling
Imports Preferences 'Graders preference data file information
Imports System.ComponentModel
Imports DisplayGallery 'to DIM Display Window
Imports System.Drawing.Printing 'to print
Imports BookMarks ' to bookmark a locator item
Imports WordSearch ' to word search
Imports Locators
Imports Infragistics.Win
Imports Infragistics.Win.UltraWinToolTip

Public Class GradingAssistant

    ''' <summary>
    ''' Holds the group caption of the last clicked explorer item; UBar_ItemClick routes on it.
    ''' </summary>
    Dim GroupName As String
    ''' <summary>
    ''' Set to "Picture" or "Text" just before PDoc.Print; PDoc_PrintPage draws nothing for any
    ''' other value.
    ''' </summary>
    Dim PrintMode As String

    Dim iData As IDataObject = Clipboard.GetDataObject

    Public errSM As New ErrorMsg.ErrorMsg 'Error Messaging Class
    Public SMPref As New Preferences.Preferences 'User Preferences Class
    ''' <summary>
    ''' Working copy of preferences record 3. Each setting change edits it and writes the whole
    ''' record back with DBFilePut(3, ...); load replaces it with SMPref.UserRec after reading.
    ''' </summary>
    Public UserPrefRec As Preferences.Preferences.UserRecord 'Record for UserPreferences

    Public Sub New()
        MyBase.New()
        InitializeComponent()
    End Sub

    Private Sub UBOK_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles UBOK.Click
        UEGBAbout.Hide()
    End Sub

    ''' <summary>
    ''' Loads the instructions into the panel, but unlike the menu handler it neither shows
    ''' UEGBAbout nor catches a load failure.
    ''' </summary>
    Private Sub UBInstruction_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles UBInstruction.Click
        rtfUserInstruct.LoadFile(gblMainDir & "bint\User Instructions.bin", RichTextBoxStreamType.RichText)
        rtfUserInstruct.Focus()
    End Sub

    Private Sub mnuUserInstructions_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuUserInstructions.Click
        Try
            rtfUserInstruct.LoadFile(gblMainDir & "bint\User Instructions.bin", RichTextBoxStreamType.RichText)
            UEGBAbout.Show()
            rtfUserInstruct.Focus()
        Catch ex As Exception
            errSM.DisplayMsg(1, 0)
        End Try
    End Sub

    Private Sub mnuOneWindow_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuOneWindow.Click
        ' The check mark is flipped before the Try, so it stays changed even when saving the
        ' preference fails.
        If mnuOneWindow.Checked Then
            mnuOneWindow.Checked = False
        Else
            mnuOneWindow.Checked = True
        End If
        Try
            UserPrefRec.ULogics(0) = mnuOneWindow.Checked
            SMPref.DBFilePut(3, UserPrefRec)
            ' gblOneChapterOnly is kept equal to the menu check on both load and toggle.
            gblOneChapterOnly = mnuOneWindow.Checked

        Catch ex As Exception
            errSM.DisplayMsg(4, 0)
        End Try
    End Sub

    Private Sub mnuExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuExit.Click
        ' Close raises the Closing event, which saves window placement, before End stops the
        ' process.
        Me.Close()
        End
    End Sub

    Private Sub mnuPrintGradingText_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuPrintGradingText.Click
        ' The page handler opens the print file only while gblNumPages is 0, so this reset must
        ' come before every Print.
        gblNumPages = 0
        Try
            PrintMode = "Text"
            PDoc.Print()
        Catch ex As Exception
            errSM.DisplayMsg(3, 0)
        End Try
    End Sub

    Private Sub mnuPrintPicture_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuPrintPicture.Click
        gblNumPages = 0
        Try
            PrintMode = "Picture"
            PDoc.Print()
        Catch ex As Exception
            errSM.DisplayMsg(3, 0)
        End Try
    End Sub

    Private Sub mnuVersion_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuVersion.Click
        Try
            rtfUserInstruct.LoadFile(gblMainDir & "bint\about.bin", RichTextBoxStreamType.RichText)
            UEGBAbout.Show()
            rtfUserInstruct.Focus()
        Catch ex As Exception
            errSM.DisplayMsg(1, 0)
        End Try
    End Sub

    Private Sub mnuAuthors_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuAuthors.Click
        Try
            rtfUserInstruct.LoadFile(gblMainDir & "bint\author.bin", RichTextBoxStreamType.RichText)
            UEGBAbout.Show()
            rtfUserInstruct.Focus()
        Catch ex As Exception
            errSM.DisplayMsg(1, 0)
        End Try
    End Sub

    Private Sub mnuBlack_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuBlack.Click
        ' New grading windows opened by DisplayAnimator receive TextFontColor. The stored index 0
        ' to 5 is mapped back to a colour on load.
        TextFontColor = Color.Black
        UserPrefRec.UWindowLimits(3, 1) = 0
        SMPref.DBFilePut(3, UserPrefRec)
    End Sub

    Private Sub mnuDarkBlue_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuDarkBlue.Click
        TextFontColor = Color.RoyalBlue
        UserPrefRec.UWindowLimits(3, 1) = 1
        SMPref.DBFilePut(3, UserPrefRec)
    End Sub

    Private Sub mnuDarkRed_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuDarkRed.Click
        TextFontColor = Color.DarkRed
        UserPrefRec.UWindowLimits(3, 1) = 2
        SMPref.DBFilePut(3, UserPrefRec)
    End Sub

    Private Sub mnuDarkOrange_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuDarkOrange.Click
        TextFontColor = Color.DarkOrange
        UserPrefRec.UWindowLimits(3, 1) = 3
        SMPref.DBFilePut(3, UserPrefRec)
    End Sub

    Private Sub mnuDarkPurple_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuDarkPurple.Click
        TextFontColor = Color.DarkOrchid
        UserPrefRec.UWindowLimits(3, 1) = 4
        SMPref.DBFilePut(3, UserPrefRec)
    End Sub

    Private Sub mnuWhite_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuWhite.Click
        TextFontColor = Color.AntiqueWhite
        UserPrefRec.UWindowLimits(3, 1) = 5
        SMPref.DBFilePut(3, UserPrefRec)
    End Sub

    Private Sub mnuLarger_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuLarger.Click
        ' The size is clamped to 18, so at 18 a click stores 18 again. Load also accepts only 5 to
        ' 18.
        TextFontSize = TextFontSize + 1
        If TextFontSize > 18 Then
            TextFontSize = 18
        End If
        UserPrefRec.UWindowLimits(3, 0) = TextFontSize
        SMPref.DBFilePut(3, UserPrefRec)
    End Sub

    Private Sub mnuSmaller_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuSmaller.Click
        ' The size is clamped to 5, so 5 - 1 = 4 becomes 5.
        TextFontSize = TextFontSize - 1
        If TextFontSize < 5 Then
            TextFontSize = 5
        End If
        UserPrefRec.UWindowLimits(3, 0) = TextFontSize
        SMPref.DBFilePut(3, UserPrefRec)
    End Sub

    Public Sub UBar_ItemClick(ByVal sender As System.Object, ByVal e As Infragistics.Win.UltraWinExplorerBar.ItemEventArgs) Handles UBar.ItemClick
        Try
            ' The item Tag is the chapter key. For the general group, characters from the ninth
            ' onward are converted with Val, so a tail of "3" gives 3 and a non-numeric tail gives
            ' 0.
            gblSelectedChapter = UBar.ActiveItem.Tag
            GroupName = UBar.ActiveItem.Group.Text

            Select Case GroupName
                Case "General Grading Information"
                    gblSelectedChapterVal = Val(Format(Mid$(gblSelectedChapter, 9), "General Number"))
                    ' gblSelectedChapterVal must be set before DisplaySelectedChapter, which hands
                    ' it to the new window.
                    DisplaySelectedChapter()
                Case "Locator"
                    DisplayLocator()
                Case "Grading Standards"
                    If UBar.ActiveItem.Text <> "Commemoratives" Then
                        DisplayAnimator()
                    Else
                        ' Commemoratives, though listed under grading standards, opens as document
                        ' chapter 12 rather than as a grading window.
                        gblSelectedChapterVal = 12
                        DisplaySelectedChapter()
                    End If
                ' Items in any other group are ignored.
                Case Else
            End Select


        Catch ex As Exception
            errSM.DisplayMsg(0, 1)
        End Try

    End Sub


    Private Sub SurvivalManual_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim ChapterNum As Short

        'get directory of survival manual
        Try

            ' If the current folder does not already end in "Grading Assistant", that folder is
            ' appended. Mid$ takes the 17 characters just before the trailing "\". For "C:\Grading
            ' Assistant\" (21 characters) it reads from position 4 and finds a match, so nothing
            ' is added.
            gblMainDir = CurDir() & "\"
            If Len(gblMainDir) > 18 Then
                If Mid$(gblMainDir, Len(gblMainDir) - 17, 17) <> "Grading Assistant" Then
                    gblMainDir = gblMainDir & "Grading Assistant\"
                End If
            Else
                gblMainDir = gblMainDir & "Grading Assistant\"
            End If
            UBar.Groups(0).Expanded = True
            UBar.Groups(1).Expanded = True
            UBar.Groups(2).Expanded = True
            ' gblMainDir must be settled before this load and before SMPref gets MainDir and
            ' DBInit, since both build file paths from it.
            rtfUserInstruct.LoadFile(gblMainDir & "bint\about.bin", RichTextBoxStreamType.RichText)
            UEGBAbout.Show()
            SMPref.MainDir = gblMainDir
            SMPref.DBInit()
            ' The arrays get bounds of ULogics 0–15 and UWindowLimits 0–3 by 0–7. UserPrefRec is
            ' later replaced by the stored record, so the reads below rely on that record's own
            ' bounds.
            ReDim UserPrefRec.ULogics(15)
            ReDim UserPrefRec.UFonts(7)
            ReDim UserPrefRec.UColors(7)
            ReDim UserPrefRec.UWindowLimits(3, 7)
            UBar.Groups(0).Expanded = True
            UBar.Groups(1).Expanded = True
            UBar.Groups(2).Expanded = True
            ' Slots 1 to 11 are filled from the first eleven items of group 1, and slot 0 stays
            ' unused. If that group has fewer items, the loop throws and the Catch applies the
            ' default size.
            ReDim gblChapterNames(11)
            For ChapterNum = 1 To 11
                gblChapterNames(ChapterNum) = UBar.Groups(1).Items(ChapterNum - 1).Text
            Next ChapterNum

            ' Reads record 3 into SMPref.UserRec, which is copied into UserPrefRec on the next
            ' line.
            SMPref.DBFileGet(3)

            UserPrefRec = SMPref.UserRec

            ' These indexes must match the ones saved by mnuBlack through mnuWhite; any other
            ' stored value falls back to black.
            Select Case UserPrefRec.UWindowLimits(3, 1)
                Case 0
                    TextFontColor = Color.Black
                Case 1
                    TextFontColor = Color.RoyalBlue
                Case 2
                    TextFontColor = Color.DarkRed
                Case 3
                    TextFontColor = Color.DarkOrange
                Case 4
                    TextFontColor = Color.DarkOrchid
                Case 5
                    TextFontColor = Color.AntiqueWhite
                Case Else
                    TextFontColor = Color.Black
            End Select
            ' Any stored size outside 5 to 18 becomes 8; for example, a stored 0 gives 8.
            TextFontSize = CShort(UserPrefRec.UWindowLimits(3, 0))
            If TextFontSize < 5 Then
                TextFontSize = 8
            End If
            If TextFontSize > 18 Then
                TextFontSize = 8

            End If
            mnuOneWindow.Checked = UserPrefRec.ULogics(0)
            gblOneChapterOnly = mnuOneWindow.Checked
            ' A saved width of 0 means no placement was ever stored. Defaults of position 0,0,
            ' size 800 by 600 and bar width 200 are written back at once.
            If UserPrefRec.UWindowLimits(0, 2) = 0 Then
                UserPrefRec.UWindowLimits(0, 0) = 0
                UserPrefRec.UWindowLimits(0, 1) = 0
                UserPrefRec.UWindowLimits(0, 2) = 800
                UserPrefRec.UWindowLimits(0, 3) = 600
                UserPrefRec.UWindowLimits(0, 4) = 200
                SMPref.DBFilePut(3, UserPrefRec)
            End If
            Me.Left = UserPrefRec.UWindowLimits(0, 0)
            Me.Top = UserPrefRec.UWindowLimits(0, 1)
            Me.Width = UserPrefRec.UWindowLimits(0, 2)
            Me.Height = UserPrefRec.UWindowLimits(0, 3)
            UBar.Width = UserPrefRec.UWindowLimits(0, 4)

        Catch ex As Exception
            ' Any failure in the block above leaves the form at 800 by 600 with whatever settings
            ' were applied before the error.
            Me.Width = 800
            Me.Height = 600


        End Try

        ' A one-time start file is handled here. Its first value goes into gblStartType, and the
        ' file is deleted so it applies only once. The first item of group 0 is then activated
        ' through the bar. This runs outside the Try, so a read error here is not caught. File
        ' number 36 must not clash with 28, which printing uses.
        If Len(Dir$(gblMainDir & "gradestart.txt", FileAttribute.Normal)) > 0 Then
            FileOpen(36, gblMainDir & "gradestart.txt", OpenMode.Input, OpenAccess.Read)
            Input(36, gblStartType)
            FileClose(36)
            Kill(gblMainDir & "gradestart.txt")
            UBar.Groups(0).Items(0).Active = True
            UBar.PerformAction(CType(28, Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarAction))
        Else
            ' An empty gblStartType is what the "Circulation Coins" window receives when no start
            ' file existed.
            gblStartType = ""


        End If


    End Sub

    Private Sub SurvivalManual_Closing(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles MyBase.Closing
        Try
            ' Bounds are saved only in the Normal state, so closing while maximized or minimized
            ' keeps the last restored bounds. The bar width is always saved.
            If Me.WindowState = FormWindowState.Normal Then
                UserPrefRec.UWindowLimits(0, 0) = Me.Left
                UserPrefRec.UWindowLimits(0, 1) = Me.Top
                UserPrefRec.UWindowLimits(0, 2) = Me.Width
                UserPrefRec.UWindowLimits(0, 3) = Me.Height
            End If
            UserPrefRec.UWindowLimits(0, 4) = UBar.Width
            SMPref.DBFilePut(3, UserPrefRec)
        Catch ex As Exception
            errSM.DisplayMsg(0, 1)
        End Try

    End Sub

    ''' <summary>
    ''' This handler shows UPInstruct and loads the .rtf instructions file rather than the .bin one.
    ''' </summary>
    Private Sub UBInstruction_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        UPInstruct.Show()
        UEGBAbout.Hide()
        Try
            rtfUserInstruct.LoadFile(gblMainDir & "bint\User Instructions.rtf", RichTextBoxStreamType.RichText)
            rtfUserInstruct.Focus()

        Catch ex As Exception
            errSM.DisplayMsg(1, 0)
        End Try
    End Sub
    Private Sub DisplayLocator()
        Dim IsItOpen As Boolean = False
        Try

            ' Form.MdiChildren returns an array, so closing children inside this loop does not
            ' disturb the iteration. There is no Exit For, so in one-window mode every
            ' non-matching child is closed, even after a match.
            For Each Child As DisplayWin.DisplayWin In Me.MdiChildren
                Try
                    If Child.CheckContents(Me.UBar.ActiveItem.Text) Then
                        With Child
                            IsItOpen = True
                            .ReOpen = "True"
                            .Focus()

                        End With
                    Else
                        If mnuOneWindow.Checked = True Then
                            Child.Close()

                        End If
                    End If


                Catch ex As Exception
                    errSM.DisplayMsg(5, 0)
                End Try

            Next Child
            If IsItOpen = False Then
                Dim DisWindow As New DisplayLocator
                ' gblCurrentScroll is reset before each new window is created.
                gblCurrentScroll = 0
                DisWindow.MdiParent = Me
                DisWindow.Text = Me.UBar.ActiveItem.Text
                DisWindow.Contents = Me.UBar.ActiveItem.Text
                DisWindow.Group = Me.UBar.ActiveItem.Group.Text
                DisWindow.ReOpen = "False"
                DisWindow.MainDir = gblMainDir
                DisWindow.Show()
                Exit Sub

            Else
            End If


        Catch ex As Exception
            errSM.DisplayMsg(5, 0)
        End Try
    End Sub

    ''' <summary>
    ''' This follows the same find-or-open pattern as DisplayLocator, but opens a DisplayDoc. That
    ''' window also gets SmallTopicHeight and CurrentChap, the value UBar_ItemClick stored just
    ''' before the call.
    ''' </summary>
    Private Sub DisplaySelectedChapter()
        Dim IsItOpen As Boolean = False
        Try

            For Each Child As DisplayWin.DisplayWin In Me.MdiChildren
                Try
                    If Child.CheckContents(Me.UBar.ActiveItem.Text) Then
                        With Child
                            IsItOpen = True
                            .ReOpen = "True"
                            .Focus()

                        End With
                    Else
                        If mnuOneWindow.Checked = True Then
                            Child.Close()

                        End If
                    End If


                Catch ex As Exception
                    errSM.DisplayMsg(1, 0)
                End Try

            Next Child
            If IsItOpen = False Then
                Dim DisWindow As New DisplayDoc.DisplayDoc
                gblCurrentScroll = 0
                DisWindow.MdiParent = Me
                DisWindow.Text = Me.UBar.ActiveItem.Text
                DisWindow.Contents = Me.UBar.ActiveItem.Text
                DisWindow.Group = Me.UBar.ActiveItem.Group.Text
                DisWindow.ReOpen = "False"
                DisWindow.MainDir = gblMainDir
                DisWindow.SmallTopicHeight = gblSmallTopicHeight
                DisWindow.CurrentChap = gblSelectedChapterVal
                DisWindow.Show()
                Exit Sub

            Else
            End If


        Catch ex As Exception
            errSM.DisplayMsg(1, 0)
        End Try
    End Sub
    Private Sub DisplayAnimator()
        Dim IsItOpen As Boolean
        Try

            ' Unlike the other two routines, this loop stops at the first match. Non-matching
            ' children before it are closed in one-window mode, and those after it stay open.
            For Each Child As DisplayWin.DisplayWin In Me.MdiChildren
                Try
                    If Child.CheckContents(Me.UBar.ActiveItem.Text) Then
                        With Child
                            IsItOpen = True
                            .ReOpen = "True"
                            .Focus()
                            Exit For
                        End With
                    Else
                        If mnuOneWindow.Checked = True Then
                            Child.Close()

                        End If
                    End If


                Catch ex As Exception
                    errSM.DisplayMsg(1, 0)
                End Try

            Next Child
            If IsItOpen = False Then


                ' The item caption picks the window type, and an unlisted caption opens nothing.
                Select Case Me.UBar.ActiveItem.Text

                    Case "Circulation Coins"

                        ' Grading images run from 1 to 71. The start type is passed in and then
                        ' cleared, so only the first window opened after launch receives it.
                        Dim DisWindow As New DisplayGrade.DisplayGrade
                        DisWindow.ImageIndex = 1
                        DisWindow.ImageMax = 71
                        DisWindow.StartType = gblStartType
                        DisWindow.StartGrade = ""
                        DisWindow.FontColor = TextFontColor
                        DisWindow.FontSize = TextFontSize
                        DisWindow.MdiParent = Me
                        DisWindow.Text = Me.UBar.ActiveItem.Text
                        DisWindow.Contents = Me.UBar.ActiveItem.Text
                        DisWindow.Group = Me.UBar.ActiveItem.Group.Text
                        DisWindow.MainDir = gblMainDir
                        DisWindow.ReOpen = "False"
                        ' A new window fills the client area beside the bar. For example, a form
                        ' 1000 by 800 with a 200-wide bar gives 1000 - 200 - 50 = 750 wide and 800
                        ' - 100 = 700 high. StartWidth and StartHeight get the same figures.
                        DisWindow.Width = Me.Width - Me.UBar.Width - 50
                        DisWindow.Height = Me.Height - 100
                        DisWindow.StartWidth = Me.Width - Me.UBar.Width - 50
                        DisWindow.StartHeight = Me.Height - 100
                        DisWindow.Show()
                        gblStartType = ""
                    Case "Marketplace Grading"

                        ' This gallery covers images 1 to 111 and opens in mode 0 at picture 0
                        ' with captions on.
                        Dim DisWindow As New DisplayGallery.DisplayGallery
                        DisWindow.ImageIndex = 1
                        DisWindow.ImageMax = 111
                        DisWindow.FontColor = TextFontColor
                        DisWindow.FontSize = TextFontSize
                        DisWindow.MdiParent = Me
                        DisWindow.Text = Me.UBar.ActiveItem.Text
                        DisWindow.Contents = Me.UBar.ActiveItem.Text
                        DisWindow.Group = Me.UBar.ActiveItem.Group.Text
                        DisWindow.ImageMode = 0
                        DisWindow.StartPic = 0
                        DisWindow.Captions = 1
                        DisWindow.Width = Me.Width - Me.UBar.Width - 50
                        DisWindow.Height = Me.Height - 100
                        DisWindow.MainDir = gblMainDir
                        DisWindow.ReOpen = "False"
                        DisWindow.Show()


                    Case "Uncirculated Grading"
                        ' This is set up like the marketplace gallery, but it also receives
                        ' GraderDir, set to the same main folder.
                        Dim DisWindow As New DisplayUncGallery.DisplayUncGallery
                        DisWindow.ImageIndex = 1
                        DisWindow.ImageMax = 111
                        DisWindow.FontColor = TextFontColor
                        DisWindow.FontSize = TextFontSize
                        DisWindow.MdiParent = Me
                        DisWindow.Text = Me.UBar.ActiveItem.Text
                        DisWindow.Contents = Me.UBar.ActiveItem.Text
                        DisWindow.Group = Me.UBar.ActiveItem.Group.Text
                        DisWindow.Width = Me.Width - Me.UBar.Width - 50
                        DisWindow.Height = Me.Height - 100
                        DisWindow.ImageMode = 0
                        DisWindow.StartPic = 0
                        DisWindow.Captions = 1
                        DisWindow.GraderDir = gblMainDir
                        DisWindow.MainDir = gblMainDir

                        DisWindow.ReOpen = "False"
                        DisWindow.Show()

                    Case Else
                End Select
            Else
            End If
        Catch ex As Exception
            errSM.DisplayMsg(1, 0)

        End Try
    End Sub

    Private Sub UGAbout_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        UEGBAbout.Hide()
    End Sub

    Private Sub UBOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)

        UEGBAbout.Hide()
    End Sub
    ' Print the document.

    Private Sub PDoc_PrintPage( _
       ByVal sender As Object, ByVal e As PrintPageEventArgs) _
       Handles PDoc.PrintPage
        ' Declare variables and measurements.
        Dim Count As Integer
        ' PrintDocument calls this once per page until HasMorePages is left False.
        Dim YLines As Single = 0.0
        Dim XChars As Single = 0.0
        Dim XPicImage As Single
        Dim PrtFont As Font
        Dim YPosition As Single = 0.0
        Dim Printlog As String
        Dim FileNum As Short

        Count = 0
        XChars = e.MarginBounds.Left
        YLines = e.MarginBounds.Top
        ' The picture is drawn as a square, a little under half the margin width. For example, a
        ' 650-unit margin width gives 650 / 2.1 ≈ 309.5 per side.
        XPicImage = (e.MarginBounds.Right - e.MarginBounds.Left) / 2.1
        PrtFont = New Font("Arial", 9, FontStyle.Regular)
        Dim iData As IDataObject

        Try

            YPosition = YLines
            Printlog = ""


            Select Case PrintMode

                'Print Graphic if necessary

                Case "Picture"
                    Try
                        iData = Clipboard.GetDataObject()
                        ' With no bitmap on the clipboard, HasMorePages keeps its default of
                        ' False, so a single blank page ends the job.
                        If iData.GetDataPresent(DataFormats.Bitmap) Then

                            PrintPic = iData.GetData(DataFormats.Bitmap)
                        Else
                            Exit Sub
                        End If

                        ' The image starts two font lines below the top margin.
                        YPosition += (2 * PrtFont.GetHeight(e.Graphics))
                        e.Graphics.DrawImage(PrintPic, XChars, YPosition, XPicImage, XPicImage)

                        e.HasMorePages = False ' Indicate that this is the last page of print.
                        Exit Sub
                    Catch ex As Exception
                        Exit Sub
                    End Try

                Case "Text"
                    Try
                        FileNum = 28
                        ' File number 28 is opened with a 1024 record length, and the file is read
                        ' from the main folder.
                        ' It is opened on the first page only and stays open for the pages after it.
                        If gblNumPages = 0 Then FileOpen(FileNum, Trim(gblMainDir) & "PrintGrades.txt", OpenMode.Input, OpenAccess.Default, OpenShare.Default, 1024)
                        gblNumPages += 1

                        Count = 0
                        ' Rows go from the top margin, one font height apart. With top 100, bottom
                        ' 1000 and height 15, the room check fails once (Count + 2) * 15 exceeds
                        ' 900, that is at Count 59. The two-row allowance leaves room for a line
                        ' that wraps.
                        Do While Not EOF(FileNum)
                            ' A page ends when two more lines would pass its bottom margin.
                            If YLines + ((Count + 2) * PrtFont.GetHeight(e.Graphics)) > e.MarginBounds.Bottom Then
                                e.HasMorePages = True
                                Exit Sub
                            End If
                            Printlog = LineInput(FileNum)
                            ' Lines of up to 71 characters take one row. A longer line takes two
                            ' rows: its first 71 characters, then everything from character 72 on,
                            ' however long that is.
                            If Len(Printlog) < 72 Then
                                YPosition = YLines + (Count * PrtFont.GetHeight(e.Graphics))
                                e.Graphics.DrawString(Printlog, PrtFont, _
                                                   Brushes.Black, XChars, YPosition)
                                Count += 1
                            Else
                                YPosition = YLines + (Count * PrtFont.GetHeight(e.Graphics))
                                e.Graphics.DrawString(Mid(Printlog, 1, 71), PrtFont, _
                                                   Brushes.Black, XChars, YPosition)
                                Count += 1
                                YPosition = YLines + (Count * PrtFont.GetHeight(e.Graphics))
                                e.Graphics.DrawString(Mid(Printlog, 72), PrtFont, _
                                                   Brushes.Black, XChars, YPosition)
                                Count += 1
                            End If


                        Loop

                        ' Reaching end of file closes file 28 and ends the job. The next print
                        ' starts from the top again because gblNumPages is reset before Print.
                        FileClose(FileNum)

                        e.HasMorePages = False ' Indicate that this is the last page of print.

                    Catch ex As Exception
                        ' A read or draw error closes the file and ends printing without a
                        ' message.
                        FileClose(FileNum)
                        e.HasMorePages = False
                        Exit Sub
                    End Try
                Case Else

            End Select
        Catch ex As Exception
            ' This catches errors outside the inner handlers, such as measuring the font.
            MsgBox("Unable to print selection!")
            e.HasMorePages = False
        Finally
            ' The font is disposed on every path, including the early Exit Sub returns above.
            PrtFont.Dispose()
        End Try
    End Sub

End Class
