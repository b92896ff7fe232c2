Namespace Global.DisplayDoc

    ''' <summary>
    ''' A chapter window: shows bint\Chapter n.bin (RTF) under a title strip SmallTopicHeight high,
    ''' starting at character ScrollPosition; with ColorWords every search word is marked red.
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
                For i As Integer = 1 To NumSearchWords
                    Pos = rtfChapter.Find(SearchWords(i), 0, RichTextBoxFinds.None)
                    Do While Pos >= 0
                        rtfChapter.Select(Pos, Len(SearchWords(i)))
                        rtfChapter.SelectionColor = Color.Red
                        Pos = Pos + Len(SearchWords(i))
                        If Pos >= rtfChapter.TextLength Then Exit Do
                        Pos = rtfChapter.Find(SearchWords(i), Pos, RichTextBoxFinds.None)
                    Loop
                Next i
            End If
            rtfChapter.SelectionStart = Math.Min(ScrollPosition, rtfChapter.TextLength)
            rtfChapter.SelectionLength = 0
            rtfChapter.ScrollToCaret()
        End Sub

    End Class

End Namespace
