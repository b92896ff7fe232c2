Namespace Global.DisplayGallery

    ''' <summary>
    ''' A picture gallery: one picture at a time, numbered from ImageIndex, StartPic pictures in,
    ''' with Previous and Next. A picture set is binp\ + SetName + number (001) + ".jpg" and its
    ''' caption file binp\ + SetName + ".txt", one line a picture; the set ends at its last caption
    ''' or at ImageMax. Captions = 1 shows the caption in FontColor at FontSize.
    ''' </summary>
    Public Class DisplayGallery
        Inherits DisplayWin.DisplayWin

        Public ImageIndex As Integer
        Public ImageMax As Integer
        Public FontColor As Color
        Public FontSize As Short
        Public ImageMode As Short
        Public StartPic As Integer
        Public Captions As Short
        Protected SetName As String = "g"
        Friend PicShown As New PictureBox
        Friend CaptionShown As New Label
        Friend WithEvents UBPrevious As New Button
        Friend WithEvents UBNext As New Button
        Private CaptionLines() As String
        Private CurrentPic As Integer
        Private LastPic As Integer

        Public Sub New()
            Dim ButtonBar As New Panel
            ButtonBar.Dock = DockStyle.Bottom
            ButtonBar.Height = 32
            UBPrevious.Text = "Previous"
            UBNext.Text = "Next"
            UBNext.Left = 80
            ButtonBar.Controls.Add(UBPrevious)
            ButtonBar.Controls.Add(UBNext)
            CaptionShown.Dock = DockStyle.Bottom
            CaptionShown.Height = 48
            PicShown.Dock = DockStyle.Fill
            PicShown.SizeMode = PictureBoxSizeMode.Zoom
            Controls.Add(PicShown)
            Controls.Add(CaptionShown)
            Controls.Add(ButtonBar)
        End Sub

        ''' <summary>The folder and file-name start of this gallery's pictures.</summary>
        Protected Overridable Function SetPath() As String
            Return MainDir & "binp\" & SetName
        End Function

        Private Sub DisplayGallery_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load
            Try
                CaptionLines = System.IO.File.ReadAllLines(SetPath() & ".txt")
            Catch ex As Exception
                CaptionLines = New String() {}
            End Try
            LastPic = Math.Min(ImageMax, ImageIndex + CaptionLines.Length - 1)
            CaptionShown.Visible = (Captions = 1)
            CaptionShown.ForeColor = FontColor
            CaptionShown.Font = New Font("Verdana", FontSize)
            ShowPicture(ImageIndex + StartPic)
        End Sub

        Private Sub ShowPicture(ByVal Number As Integer)
            CurrentPic = Number
            CaptionShown.Text = ""
            If Number - ImageIndex < CaptionLines.Length Then CaptionShown.Text = CaptionLines(Number - ImageIndex)
            Try
                PicShown.Image = Image.FromStream(New System.IO.MemoryStream(System.IO.File.ReadAllBytes(SetPath() & Format(Number, "000") & ".jpg")))
            Catch ex As Exception
                PicShown.Image = Nothing
            End Try
            UBPrevious.Enabled = Number > ImageIndex
            UBNext.Enabled = Number < LastPic
        End Sub

        Private Sub UBPrevious_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles UBPrevious.Click
            If CurrentPic > ImageIndex Then ShowPicture(CurrentPic - 1)
        End Sub

        Private Sub UBNext_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles UBNext.Click
            If CurrentPic < LastPic Then ShowPicture(CurrentPic + 1)
        End Sub

    End Class

End Namespace
