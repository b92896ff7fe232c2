Namespace Global.DisplayDoc

    ''' <summary>
    ''' A chapter window: shows bint\Chapter n.bin (RTF) under a title strip SmallTopicHeight high,
    ''' starting at character ScrollPosition; with ColorWords the search words are marked red as
    ''' DisplayLocator.Color_Words marks them, and it starts at the earliest hit.
    ''' </summary>
    Public Class DisplayDoc
        Inherits DisplayWin.DisplayWin

        Public CurrentChap As Short
        Public ScrollPosition As Integer
        Public SmallTopicHeight As Short
        Public NumSearchWords As Short
        Public SearchWords() As String
        Public ColorWords As Boolean
        Friend WithEvents rtfChapter As New RichTextBox
        Friend TopicStrip As New Label

        Public Sub New()
            ClientSize = New Size(572, 546)
            rtfChapter.Dock = DockStyle.Fill
            rtfChapter.ReadOnly = True
            TopicStrip.Dock = DockStyle.Top
            TopicStrip.Font = New Font("Verdana", 14, FontStyle.Bold)
            TopicStrip.TextAlign = ContentAlignment.MiddleLeft
            Controls.Add(rtfChapter)
            Controls.Add(TopicStrip)
        End Sub

        ' As in the locator window: the chapter is loaded when shown, not when shown again.
        Private Sub DisplayDoc_VisibleChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.VisibleChanged
            If Not CheckReOpen() Then
                LoadChapter()
            End If
        End Sub

        Private Sub DisplayDoc_Closing(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles Me.Closing
            ReOpen = True
        End Sub

        Private Sub LoadChapter()
            Dim Pos As Integer
            Dim Found As Integer
            TopicStrip.Height = SmallTopicHeight
            TopicStrip.Text = Text
            Try
                rtfChapter.LoadFile(MainDir & "bint\Chapter " & CurrentChap & ".bin", RichTextBoxStreamType.RichText)
            Catch ex As Exception
                Dim errDoc As New ErrorMsg.ErrorMsg
                errDoc.DisplayMsg(1, 0)
                Exit Sub
            End Try
            If ColorWords Then
                ' As Color_Words: at most 200 hits a word; a hit at 0 or at the end of the last one
                ' ends the word; the earliest hit (the end with none) becomes the start.
                ScrollPosition = rtfChapter.TextLength
                For i As Integer = 1 To NumSearchWords
                    Pos = 0
                    For Hit As Integer = 1 To 200
                        If Pos >= rtfChapter.TextLength - 5 Then Exit For
                        Found = rtfChapter.Find(Trim(SearchWords(i)), Pos, RichTextBoxFinds.None)
                        If Found <= Pos Then Exit For
                        rtfChapter.Select(Found, Len(SearchWords(i)))
                        rtfChapter.SelectionColor = Color.Red
                        ScrollPosition = Math.Min(ScrollPosition, Found)
                        Pos = Found + Len(SearchWords(i))
                    Next Hit
                Next i
            End If
            rtfChapter.SelectionStart = Math.Min(ScrollPosition, rtfChapter.TextLength)
            rtfChapter.SelectionLength = 0
            rtfChapter.ScrollToCaret()
        End Sub

    End Class

End Namespace
