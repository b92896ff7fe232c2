' Handles the picture side of the coin-grade display: a focal-area notes popup, three large
' gallery slots the user fills from a grade picker or an opened file, a row of eight reference
' pictures with a mint-state grade list, gallery resizing, and a neighbouring-grade lookup.
' SelectedCoinPic is the shared key: UBFocal_Click sets it from the tree, CASelectedCoinPic
' exposes it, and every picture and notes path here is MainDir plus a subfolder, a side letter,
' that key and a grade part. A gallery button stores its slot in LastGallerySlot before opening
' the picker, and UOptUserSelect_ValueChanged reads that slot to choose which picture box to fill.
' A .jpg is used only when it exists and UCEANA is unchecked; otherwise the .bmp of the same name
' is tried.
Imports GradeText.GradeText
Imports ErrorMsg.ErrorMsg
Imports DisplayWin.DisplayWin
Imports Infragistics.Win
Partial Public Class DisplayGrade
    Inherits DisplayWin.DisplayWin



    ''' <summary>
    ''' Loads the notes file bint\s plus the active node's key plus .rtf into rtfNotes, then shows
    ''' the notes popup whether or not the load worked.
    ''' </summary>
    Private Sub UBFocal_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles UBFocal.Click

        rtfNotes.WordWrap = False
        Try
            ' The active tree node's key becomes the coin key that the gallery and LoadImages build
            ' their file names from.
            ' With no type chosen yet there is no active node, and the fixed message is shown.
            SelectedCoinPic = UltraTree1.ActiveNode.Key

            ' A missing .rtf for the chosen node also ends in the Catch, so one fixed message
            ' covers every type without a notes file. With no node the line above throws before
            ' assigning, so SelectedCoinPic keeps its earlier value.
            rtfNotes.LoadFile(MainDir & "bint\s" & SelectedCoinPic & ".rtf")
        Catch ex As Exception
            rtfNotes.Text = "Focal areas are only available for Morgan and Peace Dollars, Walking Liberty Half Dollars, and Double Eagles."

        End Try
        ' Reached on both paths, so the popup always opens, with either the notes or the fixed
        ' message.
        UPopNotes.Show()
    End Sub


    ''' <summary>
    ''' Each select button records its slot (0 left, 1 middle, 2 right) in both the gallery's Tag
    ''' and LastGallerySlot; only LastGallerySlot is read in this file, by
    ''' UOptUserSelect_ValueChanged.
    ''' </summary>
    Private Sub UBSelLeft_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles UBSelLeft.Click

        UEGUserSelect.Tag = 0
        LastGallerySlot = 0
        ' Clearing the option value before showing the picker means choosing the same entry as
        ' last time still changes the value and so reaches UOptUserSelect_ValueChanged.
        UOptUserSelect.Value = 0
        UPopupUserSelect.Show()
    End Sub

    Private Sub UBSelMid_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles UBSelMid.Click

        UEGUserSelect.Tag = 1
        LastGallerySlot = 1
        UOptUserSelect.Value = 0
        UPopupUserSelect.Show()
    End Sub

    Private Sub UBSelRight_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles UBSelRight.Click

        UEGUserSelect.Tag = 2
        LastGallerySlot = 2
        UOptUserSelect.Value = 0
        UPopupUserSelect.Show()
    End Sub

    ''' <summary>
    ''' Fills the slot recorded in LastGallerySlot with the chosen reference picture or a
    ''' user-opened file, loads that slot's tabs for the chosen grade family, and closes the picker.
    ''' </summary>
    Private Sub UOptUserSelect_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles UOptUserSelect.ValueChanged

        Dim ChosenPic As String

        ChosenPic = UOptUserSelect.Value
        ' Slot 0 fills the left box, 1 the middle box, and any other value the right box.
        Select Case LastGallerySlot

            Case 0
                ' The slot's select button is hidden as soon as a choice arrives, even if the load
                ' then fails or the file dialog is cancelled.
                UBSelLeft.Visible = False
                ' "us" means the user opens a picture file instead of a reference grade. Otherwise
                ' ChosenPic is the grade part of the file name, e.g. obverse with "ms63" gives binp\o
                ' + SelectedCoinPic + "ms63.jpg".
                If ChosenPic <> "us" Then
                    Try
                        ' UOptSide 0 selects the obverse prefix o; any other value selects the
                        ' reverse prefix r.
                        If UOptSide.Value = 0 Then
                            If FileIO.FileSystem.FileExists(MainDir & "binp\o" & SelectedCoinPic & ChosenPic & ".jpg") And (Not UCEANA.Checked) Then
                                UPBGalLeft.Image = System.Drawing.Image.FromFile(MainDir & "binp\o" & SelectedCoinPic & ChosenPic & ".jpg")
                            Else
                                UPBGalLeft.Image = System.Drawing.Image.FromFile(MainDir & "binp\o" & SelectedCoinPic & ChosenPic & ".bmp")
                            End If
                        Else
                            If FileIO.FileSystem.FileExists(MainDir & "binp\r" & SelectedCoinPic & ChosenPic & ".jpg") And (Not UCEANA.Checked) Then
                                UPBGalLeft.Image = System.Drawing.Image.FromFile(MainDir & "binp\r" & SelectedCoinPic & ChosenPic & ".jpg")
                            Else
                                UPBGalLeft.Image = System.Drawing.Image.FromFile(MainDir & "binp\r" & SelectedCoinPic & ChosenPic & ".bmp")
                            End If
                        End If
                    Catch ex As Exception
                        ' Any load failure, such as neither the .jpg nor the .bmp existing, is
                        ' caught so the handler still reaches the tabs and closes the picker.
                        UPBGalLeft.Image = ""
                    End Try
                Else
                    ' Cancelling the dialog leaves the Select, skipping the picture and
                    ' LoadTabsFromArray; the picker is still closed after End Select.
                    If OFD1.ShowDialog() <> DialogResult.OK Then Exit Select
                    Try
                        UPBGalLeft.Image = System.Drawing.Image.FromFile(OFD1.FileName)
                    Catch ex As Exception
                        UPBGalLeft.Image = ""
                    End Try
                End If
                Try
                    ' Mid(ChosenPic, 1, 2) passes only the grade family, e.g. "ms63" gives "ms"
                    ' and "vf" stays "vf"; a user file passes "us". Errors from loading the tabs
                    ' are ignored.
                    LoadTabsFromArray("Left", Mid(ChosenPic, 1, 2))
                Catch ex As Exception
                End Try
            ' Same steps as slot 0, aimed at the middle box and the "Mid" tabs.
            Case 1
                UBSelMid.Visible = False
                If ChosenPic <> "us" Then
                    Try
                        If UOptSide.Value = 0 Then
                            If FileIO.FileSystem.FileExists(MainDir & "binp\o" & SelectedCoinPic & ChosenPic & ".jpg") And (Not UCEANA.Checked) Then
                                UPBGalMid.Image = System.Drawing.Image.FromFile(MainDir & "binp\o" & SelectedCoinPic & ChosenPic & ".jpg")
                            Else
                                UPBGalMid.Image = System.Drawing.Image.FromFile(MainDir & "binp\o" & SelectedCoinPic & ChosenPic & ".bmp")
                            End If
                        Else
                            If FileIO.FileSystem.FileExists(MainDir & "binp\r" & SelectedCoinPic & ChosenPic & ".jpg") And (Not UCEANA.Checked) Then
                                UPBGalMid.Image = System.Drawing.Image.FromFile(MainDir & "binp\r" & SelectedCoinPic & ChosenPic & ".jpg")
                            Else
                                UPBGalMid.Image = System.Drawing.Image.FromFile(MainDir & "binp\r" & SelectedCoinPic & ChosenPic & ".bmp")
                            End If
                        End If
                    Catch ex As Exception
                        UPBGalMid.Image = ""
                    End Try
                Else
                    If OFD1.ShowDialog() <> DialogResult.OK Then Exit Select
                    Try
                        UPBGalMid.Image = System.Drawing.Image.FromFile(OFD1.FileName)
                    Catch ex As Exception
                        UPBGalMid.Image = ""
                    End Try
                End If
                Try
                    LoadTabsFromArray("Mid", Mid(ChosenPic, 1, 2))
                Catch ex As Exception
                End Try
            ' Same steps again for the right box and the "Right" tabs; this branch also catches
            ' any slot value other than 0 or 1.
            Case Else
                UBSelRight.Visible = False
                If ChosenPic <> "us" Then
                    Try
                        If UOptSide.Value = 0 Then
                            If FileIO.FileSystem.FileExists(MainDir & "binp\o" & SelectedCoinPic & ChosenPic & ".jpg") And (Not UCEANA.Checked) Then
                                UPBGalRight.Image = System.Drawing.Image.FromFile(MainDir & "binp\o" & SelectedCoinPic & ChosenPic & ".jpg")
                            Else
                                UPBGalRight.Image = System.Drawing.Image.FromFile(MainDir & "binp\o" & SelectedCoinPic & ChosenPic & ".bmp")
                            End If
                        Else
                            If FileIO.FileSystem.FileExists(MainDir & "binp\r" & SelectedCoinPic & ChosenPic & ".jpg") And (Not UCEANA.Checked) Then
                                UPBGalRight.Image = System.Drawing.Image.FromFile(MainDir & "binp\r" & SelectedCoinPic & ChosenPic & ".jpg")
                            Else
                                UPBGalRight.Image = System.Drawing.Image.FromFile(MainDir & "binp\r" & SelectedCoinPic & ChosenPic & ".bmp")
                            End If
                        End If
                    Catch ex As Exception
                        UPBGalRight.Image = ""
                    End Try
                Else
                    If OFD1.ShowDialog() <> DialogResult.OK Then Exit Select
                    Try
                        UPBGalRight.Image = System.Drawing.Image.FromFile(OFD1.FileName)
                    Catch ex As Exception
                        UPBGalRight.Image = ""
                    End Try
                End If
                Try
                    LoadTabsFromArray("Right", Mid(ChosenPic, 1, 2))
                Catch ex As Exception
                End Try
        End Select
        ' Runs after every branch, including a cancelled file dialog, so the picker never stays
        ' open after a choice.
        UPopupUserSelect.Close()

    End Sub

    ''' <summary>
    ''' Reads and writes the same SelectedCoinPic that the notes popup, the gallery and LoadImages
    ''' build their file names from, so setting it changes which files those load next.
    ''' </summary>
    Public Property CASelectedCoinPic() As String
        Get
            CASelectedCoinPic = SelectedCoinPic
        End Get
        Set(ByVal Value As String)
            SelectedCoinPic = Value
        End Set
    End Property

    ''' <summary>
    ''' This and the properties below only store and return their My fields; none of those fields is
    ''' read elsewhere in this file.
    ''' </summary>
    Public Property Caller() As String
        Get
            Caller = MyCaller
        End Get
        Set(ByVal Value As String)
            MyCaller = Value
        End Set
    End Property

    Public Property ImageMax() As Integer
        Get
            ImageMax = MyImageMax
        End Get
        Set(ByVal Value As Integer)
            MyImageMax = Value
        End Set
    End Property

    Public Property ImageIndex() As Integer
        Get
            ImageIndex = MyImageIndex
        End Get
        Set(ByVal Value As Integer)
            MyImageIndex = Value
        End Set
    End Property

    Public Property StartType() As String
        Get
            StartType = MyStartType
        End Get
        Set(ByVal Value As String)
            MyStartType = Value
        End Set
    End Property

    Public Property StartGrade() As String
        Get
            StartGrade = MyStartGrade
        End Get
        Set(ByVal Value As String)
            MyStartGrade = Value
        End Set
    End Property

    Public Property FontSize() As Short
        Get
            FontSize = MyFontSize
        End Get
        Set(ByVal Value As Short)
            MyFontSize = Value
        End Set
    End Property

    Public Property StartHeight() As Long
        Get
            StartHeight = MyStartHeight
        End Get
        Set(ByVal Value As Long)
            MyStartHeight = Value
        End Set
    End Property
    Public Property StartWidth() As Long
        Get
            StartWidth = MyStartWidth
        End Get
        Set(ByVal Value As Long)
            MyStartWidth = Value
        End Set
    End Property

    Public Property FontColor() As System.Drawing.Color
        Get
            FontColor = MyFontColor
        End Get
        Set(ByVal Value As System.Drawing.Color)
            MyFontColor = Value
        End Set
    End Property

    ''' <summary>
    ''' Fills the mint-state grade list with the MS grades that have a .jpg for the current coin,
    ''' then loads the eight reference pictures UPBG1 to UPBG8 for the chosen side.
    ''' </summary>
    Private Sub LoadImages(ByVal IsObverse As Boolean, ByVal nReverse As Short)

        Dim i As Integer
        Dim usIndex As Integer
        Dim strMSGrade As String
        Dim ImageDir As String

        ' Side folder letter: o for obverse; otherwise s when nReverse is 2 and r for any other
        ' nReverse.
        ImageDir = Trim(MainDir) & "binp\"
        If IsObverse Then
            ImageDir = ImageDir & "o"
        ElseIf nReverse = 2 Then
            ImageDir = ImageDir & "s"
        Else
            ImageDir = ImageDir & "r"
        End If
        ' If UOSUncSelect has fewer than nine items, indexing throws, the rest of the filling and
        ' clearing is skipped, and the error is ignored.
        Try
            usIndex = 0
            For i = 0 To 8
                ' Format(i, "0") gives a single digit, so the loop tries MS60 through MS68 in
                ' order.
                strMSGrade = "6" & Format(i, "0")
                ' A grade is listed only when its .jpg exists and UCEANA is unchecked; with UCEANA
                ' checked no grade is listed at all.
                If FileIO.FileSystem.FileExists(ImageDir & SelectedCoinPic & "MS" & strMSGrade & ".jpg") And (Not UCEANA.Checked) Then
                    UOSUncSelect.Items(usIndex).DisplayText = "MS-" & strMSGrade
                    UOSUncSelect.Items(usIndex).Tag = "ms" & strMSGrade
                    UOSUncSelect.Items(usIndex).DataValue = "ms" & strMSGrade
                    ' Found grades are packed from item 0 up, e.g. if only MS63 and MS65 exist,
                    ' item 0 becomes MS-63/ms63 and item 1 MS-65/ms65.
                    usIndex = usIndex + 1

                End If

            Next i

            ' Blanks the unused items from usIndex to 8 so entries from an earlier coin or side do
            ' not remain; with nothing found, all nine are blanked.
            For i = usIndex To 8
                UOSUncSelect.Items(i).DisplayText = ""
                UOSUncSelect.Items(i).Tag = ""
                UOSUncSelect.Items(i).DataValue = ""
            Next i
        Catch ex As Exception
        End Try

        ' The pictures run in reverse index order: UPBG1 takes GradeSuffix(7) and each following
        ' box the next lower index, down to UPBG8 with GradeSuffix(0). Each load has its own Try,
        ' so one missing picture does not stop the others.
        Try
            If FileIO.FileSystem.FileExists(ImageDir & SelectedCoinPic & GradeSuffix(7) & ".jpg") And (Not UCEANA.Checked) Then
                UPBG1.Image = System.Drawing.Image.FromFile(ImageDir & SelectedCoinPic & GradeSuffix(7) & ".jpg")
            Else
                UPBG1.Image = System.Drawing.Image.FromFile(ImageDir & SelectedCoinPic & GradeSuffix(7) & ".bmp")
            End If
        Catch ex As Exception
            UPBG1.Image = ""
        End Try

        Try
            If FileIO.FileSystem.FileExists(ImageDir & SelectedCoinPic & GradeSuffix(6) & ".jpg") And (Not UCEANA.Checked) Then
                UPBG2.Image = System.Drawing.Image.FromFile(ImageDir & SelectedCoinPic & GradeSuffix(6) & ".jpg")
            Else
                UPBG2.Image = System.Drawing.Image.FromFile(ImageDir & SelectedCoinPic & GradeSuffix(6) & ".bmp")
            End If
        Catch ex As Exception
            UPBG2.Image = ""
        End Try

        Try
            If FileIO.FileSystem.FileExists(ImageDir & SelectedCoinPic & GradeSuffix(5) & ".jpg") And (Not UCEANA.Checked) Then
                UPBG3.Image = System.Drawing.Image.FromFile(ImageDir & SelectedCoinPic & GradeSuffix(5) & ".jpg")
            Else
                UPBG3.Image = System.Drawing.Image.FromFile(ImageDir & SelectedCoinPic & GradeSuffix(5) & ".bmp")
            End If
        Catch ex As Exception
            UPBG3.Image = ""
        End Try

        Try
            If FileIO.FileSystem.FileExists(ImageDir & SelectedCoinPic & GradeSuffix(4) & ".jpg") And (Not UCEANA.Checked) Then
                UPBG4.Image = System.Drawing.Image.FromFile(ImageDir & SelectedCoinPic & GradeSuffix(4) & ".jpg")
            Else
                UPBG4.Image = System.Drawing.Image.FromFile(ImageDir & SelectedCoinPic & GradeSuffix(4) & ".bmp")
            End If
        Catch ex As Exception
            UPBG4.Image = ""
        End Try

        Try
            If FileIO.FileSystem.FileExists(ImageDir & SelectedCoinPic & GradeSuffix(3) & ".jpg") And (Not UCEANA.Checked) Then
                UPBG5.Image = System.Drawing.Image.FromFile(ImageDir & SelectedCoinPic & GradeSuffix(3) & ".jpg")
            Else
                UPBG5.Image = System.Drawing.Image.FromFile(ImageDir & SelectedCoinPic & GradeSuffix(3) & ".bmp")
            End If
        Catch ex As Exception
            UPBG5.Image = ""
        End Try

        Try
            If FileIO.FileSystem.FileExists(ImageDir & SelectedCoinPic & GradeSuffix(2) & ".jpg") And (Not UCEANA.Checked) Then
                UPBG6.Image = System.Drawing.Image.FromFile(ImageDir & SelectedCoinPic & GradeSuffix(2) & ".jpg")
            Else
                UPBG6.Image = System.Drawing.Image.FromFile(ImageDir & SelectedCoinPic & GradeSuffix(2) & ".bmp")
            End If
        Catch ex As Exception
            UPBG6.Image = ""
        End Try

        Try
            If FileIO.FileSystem.FileExists(ImageDir & SelectedCoinPic & GradeSuffix(1) & ".jpg") And (Not UCEANA.Checked) Then
                UPBG7.Image = System.Drawing.Image.FromFile(ImageDir & SelectedCoinPic & GradeSuffix(1) & ".jpg")
            Else
                UPBG7.Image = System.Drawing.Image.FromFile(ImageDir & SelectedCoinPic & GradeSuffix(1) & ".bmp")

            End If
        Catch ex As Exception
            UPBG7.Image = ""
        End Try

        Try
            If FileIO.FileSystem.FileExists(ImageDir & SelectedCoinPic & GradeSuffix(0) & ".jpg") And (Not UCEANA.Checked) Then
                UPBG8.Image = System.Drawing.Image.FromFile(ImageDir & SelectedCoinPic & GradeSuffix(0) & ".jpg")
            Else
                UPBG8.Image = System.Drawing.Image.FromFile(ImageDir & SelectedCoinPic & GradeSuffix(0) & ".bmp")
            End If
        Catch ex As Exception
            UPBG8.Image = ""
        End Try


    End Sub

    ''' <summary>
    ''' Re-lays out the gallery on every resize; a layout error shows a message instead of
    ''' propagating from the event.
    ''' </summary>
    Private Sub DisplayGrade_Resize(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Resize

        Try
            ReAlignGallery()
        Catch ex As Exception
            errDG.DisplayMsg(2, 1)
        End Try

    End Sub

    ''' <summary>
    ''' Shows as many gallery groups as MyNumBigPics, splits the form width evenly among them and
    ''' makes every big picture a square of one shared size.
    ''' </summary>
    Private Sub ReAlignGallery()
        Dim picdim As Long

        Try
            GBGalRight.Visible = False
            GBGalMid.Visible = False

            ' The middle group shows for two or more big pictures and the right group for three or
            ' more; the left group's visibility is not changed here.
            If MyNumBigPics > 1 Then
                GBGalMid.Visible = True
            End If
            If MyNumBigPics > 2 Then
                GBGalRight.Visible = True
            End If
            ' With zero big pictures nothing is resized, leaving the hidden groups and the left
            ' group at their old sizes.
            If MyNumBigPics > 0 Then
                ' Each visible group gets an equal share of the form width, e.g. a 900-wide form
                ' with three pictures gives 300 per group.
                GBGalLeft.Width = Me.Width / MyNumBigPics
                picdim = GBGalLeft.Width

                ' The square side starts at the group width but must fit above the left tab strip.
                ' For example, with width 450 and a visible tab strip whose Top is 400, picdim
                ' becomes 398; with the tab strip hidden the picture keeps its current height as
                ' its side.
                If picdim > (UTabGalLeft.Top) Then
                    If UTabGalLeft.Visible Then
                        picdim = UTabGalLeft.Top - 2
                    Else
                        picdim = UPBGalLeft.Height
                    End If
                End If
                UPBGalLeft.Width = picdim
                UPBGalLeft.Height = picdim
                ' The middle and right boxes reuse the left box's picdim, so all shown pictures
                ' are the same size.
                If MyNumBigPics > 1 Then
                    GBGalMid.Width = Me.Width / MyNumBigPics
                    UPBGalMid.Width = picdim
                    UPBGalMid.Height = picdim
                    If MyNumBigPics > 2 Then
                        GBGalRight.Width = Me.Width / MyNumBigPics
                        UPBGalRight.Width = picdim
                        UPBGalRight.Height = picdim
                    End If
                End If

            End If

        Catch ex As Exception
            errDG.DisplayMsg(2, 1)
        End Try
    End Sub

    ''' <summary>
    ''' Returns the grade just below (lowerMode True) or just above the given grade on the scale ag,
    ''' gg, vg, ff, vf, ef, au, ms. For example, ("vf", True) gives "ff" and ("au", False) gives
    ''' "ms". Below ag, above ms, and for any unlisted code the result is "xx".
    ''' </summary>
    Private Function NearbyGrade(ByVal grade As String, ByVal lowerMode As Boolean) As String
        Dim LowerGrade As String
        Dim UpperGrade As String

        NearbyGrade = ""
        Select Case grade
            Case "ag"
                LowerGrade = "xx"
                UpperGrade = "gg"
            Case "gg"
                LowerGrade = "ag"
                UpperGrade = "vg"
            Case "vg"
                LowerGrade = "gg"
                UpperGrade = "ff"
            Case "ff"
                LowerGrade = "vg"
                UpperGrade = "vf"
            Case "vf"
                LowerGrade = "ff"
                UpperGrade = "ef"
            Case "ef"
                LowerGrade = "vf"
                UpperGrade = "au"
            Case "au"
                LowerGrade = "ef"
                UpperGrade = "ms"
            Case "ms"
                LowerGrade = "au"
                UpperGrade = "xx"
            Case Else
                LowerGrade = "xx"
                UpperGrade = "xx"
        End Select

        If lowerMode Then
            NearbyGrade = LowerGrade
        Else
            NearbyGrade = UpperGrade
        End If

    End Function


End Class
