' Runs a coin-grading picture browser. Load sets up the two grade-text stores, the arrangement and
' side options, the fonts and the window size, then may preselect a tree node. Choosing a tree
' node stores its key in SelectedCoinPic, reloads the images and tabs, and replays a click on the
' third grade thumbnail. A thumbnail click fills the gallery panes with images read from MainDir &
' "binp\", named by side letter, SelectedCoinPic and grade, following the UOptArrange layout.
' LastSelectedPic records the clicked thumbnail's tag so that changing the side can replay the
' same grade.
Imports Infragistics.Win.Misc
Imports DisplayWin.MainVariables

Partial Public Class DisplayGrade
    Inherits DisplayWin.DisplayWin

    ''' <summary>
    ''' Runs in two independent Try blocks. A failure anywhere in the setup block skips the rest of
    ''' that block silently, but the start-type search below still runs.
    ''' </summary>
    Private Sub DisplayGrade_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        Try
            ' Two big pictures matches the arrangement value 1 set a few lines below.
            MyNumBigPics = 2
            DBGradeText.MainDir = MainDir
            DBGradeText.DB_GradeTextInit()
            ' The second text store reads from the "bint\" subfolder, the same folder the notes
            ' button loads its RTF files from.
            NewDBGradeText.MainDir = MainDir + "bint\"
            NewDBGradeText.DB_GradeTextInit()
            UOptArrange.Value = 1
            UOptSide.Value = 0
            ' An empty LastSelectedPic matches none of the tags in UOptSide_ValueChanged, so a
            ' side change before any thumbnail click replays nothing.
            LastSelectedPic = ""
            UltraTree1.Nodes(0).Expanded = True
            'set gallery and notes to go to initialization window size and font size
            GBGalLeft.Font = New Font("Verdana", MyFontSize)
            GBGalMid.Font = New Font("Verdana", MyFontSize)
            GBGalRight.Font = New Font("Verdana", MyFontSize)
            GBGalLeft.ForeColor = MyFontColor
            GBGalMid.ForeColor = MyFontColor
            GBGalRight.ForeColor = MyFontColor
            Me.Width = MyStartWidth
            Me.Height = MyStartHeight
        Catch ex As Exception
        End Try

        Try
            ' Only the type level is searched, meaning children of the root's children, and the
            ' match is trimmed and case-insensitive. For example, MyStartType " xyz " matches key
            ' "XYZ". The first match ends Load.
            If MyStartType <> "" Then
                For FamilyIndex As Int16 = 0 To UltraTree1.Nodes(0).Nodes.Count - 1
                    For TypeIndex As Int16 = 0 To UltraTree1.Nodes(0).Nodes(FamilyIndex).Nodes.Count - 1
                        If Trim(UCase(UltraTree1.Nodes(0).Nodes(FamilyIndex).Nodes(TypeIndex).Key)) = Trim(UCase(MyStartType)) Then
                            UltraTree1.Nodes(0).Expanded = True
                            UltraTree1.Nodes(0).Nodes(FamilyIndex).Expanded = True
                            UltraTree1.ActiveNode = UltraTree1.Nodes(0).Nodes(FamilyIndex).Nodes(TypeIndex)
                            UltraTree1.Nodes(0).Nodes(FamilyIndex).Nodes(TypeIndex).Selected = True
                            Exit Sub
                        End If
                    Next TypeIndex
                Next FamilyIndex
            End If
        Catch ex As Exception
        End Try

    End Sub

    
    Private Sub UltraTree1_AfterSelect(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinTree.SelectEventArgs) Handles UltraTree1.AfterSelect

        Try
            ' A node whose key is empty leaves the current type, images and title untouched. If
            ' there is no active node at all, the exception is swallowed.
            If UltraTree1.ActiveNode.Key = "" Then
                Exit Sub
            End If
            SelectedCoinPic = UltraTree1.ActiveNode.Key

            ' Every key except "s__te" shows "-" on the third side option. UOptSide_ValueChanged
            ' reads that "-" to refuse side 2.
            If SelectedCoinPic <> "s__te" Then
                UOptSide.Items(2).DisplayText = "-"
            Else
                UOptSide.Items(2).DisplayText = "Memorial"
            End If

            SelectedType = UltraTree1.ActiveNode.Text
            Me.Text = "ANA Grading Standards: " & SelectedType

            ' The side is reset to 0 so that it agrees with the LoadImages(True, 0) call that
            ' follows, whatever side the previous type was showing.
            UOptSide.Value = 0
            LoadImages(True, 0)
            LoadTabs()
            UEGBCoinType.Expanded = False
            ' Replays a click on UPBG3, so each newly chosen type opens on that thumbnail's grade.
            ' This also sets LastSelectedPic to UPBG3's tag.
            UPBG1_Click(UPBG3, e)
            Exit Sub
        Catch ex As Exception
        End Try

    End Sub

    ''' <summary>
    ''' Loads the images for the chosen side, then re-clicks the last chosen grade thumbnail so the
    ''' gallery panes show the new side.
    ''' </summary>
    Private Sub UOptSide_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles UOptSide.ValueChanged
        Try
            If UOptSide.Value = 0 Then
                LoadImages(True, UOptSide.Value)
            ElseIf UOptSide.Value = 1 Or UOptSide.Items(2).DisplayText <> "-" Then
                LoadImages(False, UOptSide.Value)
            Else
                UOptSide.Value = 0
            End If
            ' Maps the stored tag back to its thumbnail: ms to UPBG1, and so on through ag to
            ' UPBG8. Any other tag, including the empty start value, replays nothing.
            If LastSelectedPic = "ms" Then
                UPBG1_Click(UPBG1, e)
            ElseIf LastSelectedPic = "au" Then
                UPBG1_Click(UPBG2, e)
            ElseIf LastSelectedPic = "ef" Then
                UPBG1_Click(UPBG3, e)
            ElseIf LastSelectedPic = "vf" Then
                UPBG1_Click(UPBG4, e)
            ElseIf LastSelectedPic = "ff" Then
                UPBG1_Click(UPBG5, e)
            ElseIf LastSelectedPic = "vg" Then
                UPBG1_Click(UPBG6, e)
            ElseIf LastSelectedPic = "gg" Then
                UPBG1_Click(UPBG7, e)
            ElseIf LastSelectedPic = "ag" Then
                UPBG1_Click(UPBG8, e)
            End If
            Exit Sub

        Catch ex As Exception
        End Try

    End Sub

    ''' <summary>
    ''' MyNumBigPics and the tab-button visibility must be set before ReAlignGallery runs. Value 7
    ''' sets the same state as 5. A value outside 0 to 7 changes neither, but the gallery is still
    ''' realigned and the config group still collapses.
    ''' </summary>
    Private Sub UOptArrange_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles UOptArrange.ValueChanged

        Select Case UOptArrange.Value
            Case 0 'one big pic no tabs
                MyNumBigPics = 1
                UBSelLeft.Visible = False
                UBSelMid.Visible = False
                UBSelRight.Visible = False
            Case 1 'two big pics no tabs
                MyNumBigPics = 2
                UBSelLeft.Visible = False
                UBSelMid.Visible = False
                UBSelRight.Visible = False
            Case 2 ' two big pics - one tab each
                MyNumBigPics = 2
                UBSelLeft.Visible = True
                UBSelMid.Visible = True
                UBSelRight.Visible = False
            Case 3 ' two big pics - middle tab only
                MyNumBigPics = 2
                UBSelLeft.Visible = False
                UBSelMid.Visible = True
                UBSelRight.Visible = False
            Case 4 ' three big pics - no tabs
                MyNumBigPics = 3
                UBSelLeft.Visible = False
                UBSelMid.Visible = False
                UBSelRight.Visible = False
            Case 5 ' three big pics - one tab each
                MyNumBigPics = 3
                UBSelLeft.Visible = True
                UBSelMid.Visible = True
                UBSelRight.Visible = True
            Case 6 ' three big pics - one tab only (middle)
                MyNumBigPics = 3
                UBSelMid.Visible = True
                UBSelLeft.Visible = False
                UBSelRight.Visible = False
            Case 7
                MyNumBigPics = 3
                UBSelLeft.Visible = True
                UBSelMid.Visible = True
                UBSelRight.Visible = True

        End Select

        ReAlignGallery()
        UEGBConfig.Expanded = False

    End Sub

    ''' <summary>
    ''' A click copies the pane's image to the clipboard. Any error, such as an empty pane or a busy
    ''' clipboard, is ignored.
    ''' </summary>
    Private Sub UPBGalLeft_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles UPBGalLeft.Click
        Try
            Clipboard.SetDataObject(UPBGalLeft.Image)
        Catch ex As Exception
        End Try

    End Sub

    Private Sub UPBGalMid_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles UPBGalMid.Click
        Try
            Clipboard.SetDataObject(UPBGalMid.Image)
        Catch ex As Exception
        End Try

    End Sub
    Private Sub UPBGalRight_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles UPBGalRight.Click
        Try
            Clipboard.SetDataObject(UPBGalRight.Image)
        Catch ex As Exception
        End Try

    End Sub

    ''' <summary>
    ''' Shared by all eight grade thumbnails. The sender is used late-bound, so its Image and tag
    ''' are resolved at run time.
    ''' </summary>
    Private Sub UPBG1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) _
                Handles UPBG1.Click, UPBG2.Click, UPBG3.Click, UPBG4.Click, _
    UPBG5.Click, UPBG6.Click, UPBG7.Click, UPBG8.Click

        Dim NearGrade As String

        Try
            ' The left pane always gets the clicked thumbnail first. Arrangement 4 later
            ' overwrites it.
            UPBGalLeft.Image = sender.Image
            Clipboard.SetDataObject(UPBGalLeft.Image)
        Catch ex As Exception
        End Try

        ' The tag is the grade code. It drives the left tabs and is remembered for replay after a
        ' side change.
        LoadTabsFromArray("Left", sender.tag)
        LastSelectedPic = sender.tag

        Select Case UOptArrange.Value

            ' The middle pane shows the grade returned by NearbyGrade(tag, True). A return of "xx"
            ' means there is none, and the pane is blanked.
            Case 1


                NearGrade = NearbyGrade(sender.tag, True)
                If NearGrade <> "xx" Then
                    Try
                        If UOptSide.Value = 0 Then
                            ' Path example: side 0, key "xyz", grade "ms" gives MainDir &
                            ' "binp\oxyzms.jpg". The jpg is used only when it exists and UCEANA is
                            ' unchecked. Otherwise the bmp is loaded, and a missing bmp throws
                            ' into the Catch.
                            If (FileIO.FileSystem.FileExists(MainDir & "binp\" & "o" & SelectedCoinPic & NearGrade & ".jpg") And UCEANA.Checked = False) Then
                                UPBGalMid.Image = Image.FromFile(MainDir & "binp\" & "o" & SelectedCoinPic & NearGrade & ".jpg")
                            Else
                                UPBGalMid.Image = Image.FromFile(MainDir & "binp\" & "o" & SelectedCoinPic & NearGrade & ".bmp")
                            End If
                        ElseIf UOptSide.Value = 2 Then
                            'memorial med, top is obverse, the s__te pic is a BMP so no consider for jpg
                            UPBGalMid.Image = Image.FromFile(MainDir & "binp\" & "s" & SelectedCoinPic & NearGrade & ".bmp")
                        Else 'reverse
                            If (FileIO.FileSystem.FileExists(MainDir & "binp\" & "r" & SelectedCoinPic & NearGrade & ".jpg") And UCEANA.Checked = False) Then
                                UPBGalMid.Image = Image.FromFile(MainDir & "binp\" & "r" & SelectedCoinPic & NearGrade & ".jpg")
                            Else
                                UPBGalMid.Image = Image.FromFile(MainDir & "binp\" & "r" & SelectedCoinPic & NearGrade & ".bmp")
                            End If
                        End If
                    Catch ex As Exception
                        UPBGalMid.Image = ""
                    End Try
                    ' Only the first two characters of the returned grade are passed to the tabs.
                    ' For example, a value of "vf2" would load the tabs for "vf".
                    LoadTabsFromArray("Mid", Mid$(NearGrade, 1, 2))
                Else
                    UPBGalMid.Image = ""
                End If

            ' Arrangements 2 and 3 change only the left pane and its tabs, which were set above.
            Case 2 'two pics two tabs
            Case 3 'two pics - mid puts
            ' Puts the clicked grade in the middle pane, the True neighbour on the right and the
            ' False neighbour on the left. This replaces the left image and tabs set before the
            ' Select.
            Case 4 ' three big pics - no tabs
                Try
                    UPBGalMid.Image = sender.Image
                Catch ex As Exception
                End Try
                LoadTabsFromArray("Mid", sender.tag)
                NearGrade = NearbyGrade(sender.tag, True)
                If NearGrade <> "xx" Then
                    Try
                        If UOptSide.Value = 0 Then
                            If (FileIO.FileSystem.FileExists(MainDir & "binp\" & "o" & SelectedCoinPic & NearGrade & ".jpg") And UCEANA.Checked = False) Then
                                UPBGalRight.Image = Image.FromFile(MainDir & "binp\" & "o" & SelectedCoinPic & NearGrade & ".jpg")
                            Else
                                UPBGalRight.Image = Image.FromFile(MainDir & "binp\" & "o" & SelectedCoinPic & NearGrade & ".bmp")
                            End If
                        ElseIf UOptSide.Value = 2 Then
                            'memorial med, top is obverse, the s__te pic is a BMP so no consider for jpg
                            UPBGalRight.Image = Image.FromFile(MainDir & "binp\" & "s" & SelectedCoinPic & NearGrade & ".bmp")
                        Else 'reverse
                            If (FileIO.FileSystem.FileExists(MainDir & "binp\" & "r" & SelectedCoinPic & NearGrade & ".jpg") And UCEANA.Checked = False) Then
                                UPBGalRight.Image = Image.FromFile(MainDir & "binp\" & "r" & SelectedCoinPic & NearGrade & ".jpg")
                            Else
                                UPBGalRight.Image = Image.FromFile(MainDir & "binp\" & "r" & SelectedCoinPic & NearGrade & ".bmp")
                            End If
                        End If
                    Catch ex As Exception
                        UPBGalRight.Image = ""
                    End Try
                    LoadTabsFromArray("Right", Mid$(NearGrade, 1, 2))
                Else
                    UPBGalRight.Image = ""
                End If

                ' LastSelectedPic still holds the clicked tag, not this neighbour, so a side
                ' change re-centres on the clicked grade.
                NearGrade = NearbyGrade(sender.tag, False)
                If NearGrade <> "xx" Then
                    Try
                        If UOptSide.Value = 0 Then
                            If (FileIO.FileSystem.FileExists(MainDir & "binp\" & "o" & SelectedCoinPic & NearGrade & ".jpg") And UCEANA.Checked = False) Then
                                UPBGalLeft.Image = Image.FromFile(MainDir & "binp\" & "o" & SelectedCoinPic & NearGrade & ".jpg")
                            Else
                                UPBGalLeft.Image = Image.FromFile(MainDir & "binp\" & "o" & SelectedCoinPic & NearGrade & ".bmp")
                            End If
                        ElseIf UOptSide.Value = 2 Then
                            'memorial med, top is obverse, the s__te pic is a BMP so no consider for jpg
                            UPBGalLeft.Image = Image.FromFile(MainDir & "binp\" & "s" & SelectedCoinPic & NearGrade & ".bmp")
                        Else 'reverse
                            If (FileIO.FileSystem.FileExists(MainDir & "binp\" & "r" & SelectedCoinPic & NearGrade & ".jpg") And UCEANA.Checked = False) Then
                                UPBGalLeft.Image = Image.FromFile(MainDir & "binp\" & "r" & SelectedCoinPic & NearGrade & ".jpg")
                            Else
                                UPBGalLeft.Image = Image.FromFile(MainDir & "binp\" & "r" & SelectedCoinPic & NearGrade & ".bmp")
                            End If
                        End If
                    Catch ex As Exception
                        UPBGalLeft.Image = ""
                    End Try
                    LoadTabsFromArray("Left", Mid$(NearGrade, 1, 2))
                Else
                    UPBGalLeft.Image = ""
                End If

            ' Arrangements 5 and 7 leave only the left pane and its tabs changed.
            Case 5 'three pics
                'ignore since same as case 1
            Case 6 'three pics - Mid puts
                ' The middle pane is not touched here. Only the right pane follows the True
                ' neighbour of the clicked grade.
                NearGrade = NearbyGrade(sender.tag, True)
                If NearGrade <> "xx" Then
                    Try
                        If UOptSide.Value = 0 Then
                            If (FileIO.FileSystem.FileExists(MainDir & "binp\" & "o" & SelectedCoinPic & NearGrade & ".jpg") And UCEANA.Checked = False) Then
                                UPBGalRight.Image = Image.FromFile(MainDir & "binp\" & "o" & SelectedCoinPic & NearGrade & ".jpg")
                            Else
                                UPBGalRight.Image = Image.FromFile(MainDir & "binp\" & "o" & SelectedCoinPic & NearGrade & ".bmp")
                            End If
                        ElseIf UOptSide.Value = 2 Then
                            'memorial med, top is obverse, the s__te pic is a BMP so no consider for jpg
                            UPBGalRight.Image = Image.FromFile(MainDir & "binp\" & "s" & SelectedCoinPic & NearGrade & ".bmp")
                        Else 'reverse
                            If (FileIO.FileSystem.FileExists(MainDir & "binp\" & "r" & SelectedCoinPic & NearGrade & ".jpg") And UCEANA.Checked = False) Then
                                UPBGalRight.Image = Image.FromFile(MainDir & "binp\" & "r" & SelectedCoinPic & NearGrade & ".jpg")
                            Else
                                UPBGalRight.Image = Image.FromFile(MainDir & "binp\" & "r" & SelectedCoinPic & NearGrade & ".bmp")
                            End If
                        End If
                    Catch ex As Exception
                        UPBGalRight.Image = ""
                    End Try
                    LoadTabsFromArray("Right", Mid$(NearGrade, 1, 2))
                Else
                    UPBGalRight.Image = ""
                End If
            Case 7
                'ignore since same as case 1

        End Select


    End Sub

    Private Sub UBNotes_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles UBNotes.Click
        rtfNotes.WordWrap = True
        Try
            ' Re-read from the tree so the notes match the type shown now.
            ' With no type chosen yet there is no active node, and the fallback text is shown.
            SelectedCoinPic = UltraTree1.ActiveNode.Key

            ' LoadFile throws for a missing RTF file, which also lands in the fallback text.
            rtfNotes.LoadFile(MainDir & "bint\" & SelectedCoinPic & ".rtf")

        Catch ex As Exception
            rtfNotes.Text = "No notes available for the currently selected coin type."
        End Try
        ' The popup opens whether the notes loaded or the fallback text was used.
        UPopNotes.Show()

    End Sub

End Class
