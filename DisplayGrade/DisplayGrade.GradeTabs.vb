' Fills one of three grade panels (left, middle or right) from a short grade code. Five labels
' take text from GradingText, reached through the GradeText.GradeText import, and five tabs keyed
' "1" to "5" take matching grade captions. The first argument picks the panel and the second picks
' the grade family, so one call updates only one panel and the caller repeats it for each panel.
' Label slot n is paired with tab key n, highest grade first, and slots a family does not use are
' blanked. Exceptions are swallowed here, so a caller gets no sign that an update failed.
Imports GradeText.GradeText
Imports ErrorMsg.ErrorMsg

Imports Infragistics.Win
Imports Infragistics.Win.UltraWinEditors

Partial Public Class DisplayGrade
    Inherits DisplayWin.DisplayWin

#Region " Methods "

#Region " Other Methods "

#Region " Load "

    ''' <summary>
    ''' Changes the text of the tabs to grade values
    ''' </summary>
    ''' <param name="whichTab">String of which tab grade is to be displayed at</param>
    ''' <param name="whichGrade">String of which grade is being changed</param>
    Private Sub LoadTabsFromArray(ByVal whichTab As String, ByVal whichGrade As String)

        ' Any exception from a GradingText lookup or a control assignment ends in the empty Catch,
        ' and whatever was already written stays on screen. Each branch assigns the five labels
        ' before the five tab captions, so a failure on a tab can leave the labels showing the new
        ' family while some tabs keep the previous captions.
        Try
            ' Only "Left", "Mid" and "Right" select a panel. Any other value, including Nothing or
            ' an empty string, matches no case, and the method returns without touching any
            ' control.
            Select Case whichTab

                ' left side tabs
                Case "Left"
                    ' The grade code picks a family. Any code not listed, such as an empty or
                    ' misspelled one, falls into Case Else and shows the five-grade MS set. Only
                    ' "us" leaves the panel fully blank. The GradingText indices rise with the
                    ' grade: ag 1, gg 2, vg 4, ff 6, vf 10 and 8, ef 13 and 12, au 18 to 15, and
                    ' the fallback 29 to 19.
                    Select Case whichGrade
                        ' Single-grade families fill only slot 1. Slots 2 to 5 get "-" on the
                        ' labels and empty tab text, so no caption from a family shown earlier
                        ' remains.
                        Case "ag"
                            ULLeft1.Text = GradingText(1)
                            ULLeft2.Text = "-"
                            ULLeft3.Text = "-"
                            ULLeft4.Text = "-"
                            ULLeft5.Text = "-"
                            ' Tabs are looked up by string key, not by position, so the tab
                            ' collection is expected to hold tabs keyed "1" to "5". An exception
                            ' raised here is caught below and ends the branch with only the labels
                            ' updated.
                            UTabGalLeft.Tabs.Item("1").Text = "AG-3"
                            UTabGalLeft.Tabs.Item("2").Text = ""
                            UTabGalLeft.Tabs.Item("3").Text = ""
                            UTabGalLeft.Tabs.Item("4").Text = ""
                            UTabGalLeft.Tabs.Item("5").Text = ""

                        Case "gg"
                            ULLeft1.Text = GradingText(2)
                            ULLeft2.Text = "-"
                            ULLeft3.Text = "-"
                            ULLeft4.Text = "-"
                            ULLeft5.Text = "-"
                            UTabGalLeft.Tabs.Item("1").Text = "G-4"
                            UTabGalLeft.Tabs.Item("2").Text = ""
                            UTabGalLeft.Tabs.Item("3").Text = ""
                            UTabGalLeft.Tabs.Item("4").Text = ""
                            UTabGalLeft.Tabs.Item("5").Text = ""

                        Case "vg"
                            ULLeft1.Text = GradingText(4)
                            ULLeft2.Text = "-"
                            ULLeft3.Text = "-"
                            ULLeft4.Text = "-"
                            ULLeft5.Text = "-"
                            UTabGalLeft.Tabs.Item("1").Text = "VG-8"
                            UTabGalLeft.Tabs.Item("2").Text = ""
                            UTabGalLeft.Tabs.Item("3").Text = ""
                            UTabGalLeft.Tabs.Item("4").Text = ""
                            UTabGalLeft.Tabs.Item("5").Text = ""

                        ' "ff" follows the same single-slot pattern as "ag", "gg" and "vg", with
                        ' index 6 paired with caption F-12.
                        Case "ff"
                            ULLeft1.Text = GradingText(6)
                            ULLeft2.Text = "-"
                            ULLeft3.Text = "-"
                            ULLeft4.Text = "-"
                            ULLeft5.Text = "-"
                            UTabGalLeft.Tabs.Item("1").Text = "F-12"
                            UTabGalLeft.Tabs.Item("2").Text = ""
                            UTabGalLeft.Tabs.Item("3").Text = ""
                            UTabGalLeft.Tabs.Item("4").Text = ""
                            UTabGalLeft.Tabs.Item("5").Text = ""

                        ' Two-grade family, higher grade in slot 1. For "vf", ULLeft1 gets
                        ' GradingText(10) paired with tab caption "VF-30", and ULLeft2 gets
                        ' GradingText(8) paired with "VF-20". Slots 3 to 5 show "-" and empty
                        ' captions.
                        Case "vf"
                            ULLeft1.Text = GradingText(10)
                            ULLeft2.Text = GradingText(8)
                            ULLeft3.Text = "-"
                            ULLeft4.Text = "-"
                            ULLeft5.Text = "-"
                            UTabGalLeft.Tabs.Item("1").Text = "VF-30"
                            UTabGalLeft.Tabs.Item("2").Text = "VF-20"
                            UTabGalLeft.Tabs.Item("3").Text = ""
                            UTabGalLeft.Tabs.Item("4").Text = ""
                            UTabGalLeft.Tabs.Item("5").Text = ""

                        ' "ef" uses indices 13 and 12 for EF-45 and EF-40, the same two-slot
                        ' layout as "vf".
                        Case "ef"
                            ULLeft1.Text = GradingText(13)
                            ULLeft2.Text = GradingText(12)
                            ULLeft3.Text = "-"
                            ULLeft4.Text = "-"
                            ULLeft5.Text = "-"
                            UTabGalLeft.Tabs.Item("1").Text = "EF-45"
                            UTabGalLeft.Tabs.Item("2").Text = "EF-40"
                            UTabGalLeft.Tabs.Item("3").Text = ""
                            UTabGalLeft.Tabs.Item("4").Text = ""
                            UTabGalLeft.Tabs.Item("5").Text = ""

                        ' Three-grade family using indices 18, 17 and 15 in falling order,
                        ' matching captions AU-58, AU-55 and AU-50. The label order and the
                        ' caption order must move together, or a label's text will sit beside the
                        ' wrong tab caption.
                        Case "au"
                            ULLeft1.Text = GradingText(18)
                            ULLeft2.Text = GradingText(17)
                            ULLeft3.Text = GradingText(15)
                            ULLeft4.Text = "-"
                            ULLeft5.Text = "-"
                            UTabGalLeft.Tabs.Item("1").Text = "AU-58"
                            UTabGalLeft.Tabs.Item("2").Text = "AU-55"
                            UTabGalLeft.Tabs.Item("3").Text = "AU-50"
                            UTabGalLeft.Tabs.Item("4").Text = ""
                            UTabGalLeft.Tabs.Item("5").Text = ""

                        ' "us" is the only code that clears the whole panel: all five labels read
                        ' "-" and all five tabs have empty text. No GradingText lookup runs in
                        ' this branch.
                        Case "us"
                            ULLeft1.Text = "-"
                            ULLeft2.Text = "-"
                            ULLeft3.Text = "-"
                            ULLeft4.Text = "-"
                            ULLeft5.Text = "-"
                            UTabGalLeft.Tabs.Item("1").Text = ""
                            UTabGalLeft.Tabs.Item("2").Text = ""
                            UTabGalLeft.Tabs.Item("3").Text = ""
                            UTabGalLeft.Tabs.Item("4").Text = ""
                            UTabGalLeft.Tabs.Item("5").Text = ""

                        ' This fallback branch is the only one that fills all five slots. Indices
                        ' 29, 26, 24, 22 and 19 pair with MS-70, MS-67, MS-65, MS-63 and MS-60.
                        Case Else
                            ULLeft1.Text = GradingText(29)
                            ULLeft2.Text = GradingText(26)
                            ULLeft3.Text = GradingText(24)
                            ULLeft4.Text = GradingText(22)
                            ULLeft5.Text = GradingText(19)
                            UTabGalLeft.Tabs.Item("1").Text = "MS-70"
                            UTabGalLeft.Tabs.Item("2").Text = "MS-67"
                            UTabGalLeft.Tabs.Item("3").Text = "MS-65"
                            UTabGalLeft.Tabs.Item("4").Text = "MS-63"
                            UTabGalLeft.Tabs.Item("5").Text = "MS-60"

                    End Select

                ' mid tabs
                Case "Mid"

                    ' Same mapping as the left panel, applied to the ULMid labels and UTabGalMid
                    ' tabs. The three panel blocks are copies of one another, so a change to a
                    ' family's indices or captions must be made in all three to keep the panels
                    ' consistent.
                    Select Case whichGrade
                        Case "ag"
                            ULMid1.Text = GradingText(1)
                            ULMid2.Text = "-"
                            ULMid3.Text = "-"
                            ULMid4.Text = "-"
                            ULMid5.Text = "-"
                            UTabGalMid.Tabs.Item("1").Text = "AG-3"
                            UTabGalMid.Tabs.Item("2").Text = ""
                            UTabGalMid.Tabs.Item("3").Text = ""
                            UTabGalMid.Tabs.Item("4").Text = ""
                            UTabGalMid.Tabs.Item("5").Text = ""

                        Case "gg"
                            ULMid1.Text = GradingText(2)
                            ULMid2.Text = "-"
                            ULMid3.Text = "-"
                            ULMid4.Text = "-"
                            ULMid5.Text = "-"
                            UTabGalMid.Tabs.Item("1").Text = "G-4"
                            UTabGalMid.Tabs.Item("2").Text = ""
                            UTabGalMid.Tabs.Item("3").Text = ""
                            UTabGalMid.Tabs.Item("4").Text = ""
                            UTabGalMid.Tabs.Item("5").Text = ""

                        Case "vg"
                            ULMid1.Text = GradingText(4)
                            ULMid2.Text = "-"
                            ULMid3.Text = "-"
                            ULMid4.Text = "-"
                            ULMid5.Text = "-"
                            UTabGalMid.Tabs.Item("1").Text = "VG-8"
                            UTabGalMid.Tabs.Item("2").Text = ""
                            UTabGalMid.Tabs.Item("3").Text = ""
                            UTabGalMid.Tabs.Item("4").Text = ""
                            UTabGalMid.Tabs.Item("5").Text = ""

                        Case "ff"
                            ULMid1.Text = GradingText(6)
                            ULMid2.Text = "-"
                            ULMid3.Text = "-"
                            ULMid4.Text = "-"
                            ULMid5.Text = "-"
                            UTabGalMid.Tabs.Item("1").Text = "F-12"
                            UTabGalMid.Tabs.Item("2").Text = ""
                            UTabGalMid.Tabs.Item("3").Text = ""
                            UTabGalMid.Tabs.Item("4").Text = ""
                            UTabGalMid.Tabs.Item("5").Text = ""

                        ' As on the left, "vf" fills only slots 1 and 2, with indices 10 and 8 and
                        ' captions VF-30 and VF-20. The remaining three slots are reset so an
                        ' earlier MS or AU display does not show through.
                        Case "vf"
                            ULMid1.Text = GradingText(10)
                            ULMid2.Text = GradingText(8)
                            ULMid3.Text = "-"
                            ULMid4.Text = "-"
                            ULMid5.Text = "-"
                            UTabGalMid.Tabs.Item("1").Text = "VF-30"
                            UTabGalMid.Tabs.Item("2").Text = "VF-20"
                            UTabGalMid.Tabs.Item("3").Text = ""
                            UTabGalMid.Tabs.Item("4").Text = ""
                            UTabGalMid.Tabs.Item("5").Text = ""

                        Case "ef"
                            ULMid1.Text = GradingText(13)
                            ULMid2.Text = GradingText(12)
                            ULMid3.Text = "-"
                            ULMid4.Text = "-"
                            ULMid5.Text = "-"
                            UTabGalMid.Tabs.Item("1").Text = "EF-45"
                            UTabGalMid.Tabs.Item("2").Text = "EF-40"
                            UTabGalMid.Tabs.Item("3").Text = ""
                            UTabGalMid.Tabs.Item("4").Text = ""
                            UTabGalMid.Tabs.Item("5").Text = ""

                        ' The middle panel's AU branch fills three slots. Slots 4 and 5 are reset
                        ' explicitly because the previous family may have used them.
                        Case "au"
                            ULMid1.Text = GradingText(18)
                            ULMid2.Text = GradingText(17)
                            ULMid3.Text = GradingText(15)
                            ULMid4.Text = "-"
                            ULMid5.Text = "-"
                            UTabGalMid.Tabs.Item("1").Text = "AU-58"
                            UTabGalMid.Tabs.Item("2").Text = "AU-55"
                            UTabGalMid.Tabs.Item("3").Text = "AU-50"
                            UTabGalMid.Tabs.Item("4").Text = ""
                            UTabGalMid.Tabs.Item("5").Text = ""

                        ' Clearing the middle panel this way leaves the tabs themselves in place
                        ' with empty captions. Tabs are never added or removed by this method.
                        Case "us"
                            ULMid1.Text = "-"
                            ULMid2.Text = "-"
                            ULMid3.Text = "-"
                            ULMid4.Text = "-"
                            ULMid5.Text = "-"
                            UTabGalMid.Tabs.Item("1").Text = ""
                            UTabGalMid.Tabs.Item("2").Text = ""
                            UTabGalMid.Tabs.Item("3").Text = ""
                            UTabGalMid.Tabs.Item("4").Text = ""
                            UTabGalMid.Tabs.Item("5").Text = ""

                        ' This also catches any unrecognized code on the middle panel, so a bad
                        ' code from a caller shows all five MS grades rather than raising an
                        ' error.
                        Case Else
                            ULMid1.Text = GradingText(29)
                            ULMid2.Text = GradingText(26)
                            ULMid3.Text = GradingText(24)
                            ULMid4.Text = GradingText(22)
                            ULMid5.Text = GradingText(19)
                            UTabGalMid.Tabs.Item("1").Text = "MS-70"
                            UTabGalMid.Tabs.Item("2").Text = "MS-67"
                            UTabGalMid.Tabs.Item("3").Text = "MS-65"
                            UTabGalMid.Tabs.Item("4").Text = "MS-63"
                            UTabGalMid.Tabs.Item("5").Text = "MS-60"

                    End Select

                ' right side tabs
                Case "Right"
                    ' The right panel uses the ULR labels with the UTabGalRight tabs. Its cases
                    ' mirror the Left and Mid blocks line for line, including the index order in
                    ' each family.
                    Select Case whichGrade
                        Case "ag"
                            ULR1.Text = GradingText(1)
                            ULR2.Text = "-"
                            ULR3.Text = "-"
                            ULR4.Text = "-"
                            ULR5.Text = "-"
                            UTabGalRight.Tabs.Item("1").Text = "AG-3"
                            UTabGalRight.Tabs.Item("2").Text = ""
                            UTabGalRight.Tabs.Item("3").Text = ""
                            UTabGalRight.Tabs.Item("4").Text = ""
                            UTabGalRight.Tabs.Item("5").Text = ""

                        Case "gg"
                            ULR1.Text = GradingText(2)
                            ULR2.Text = "-"
                            ULR3.Text = "-"
                            ULR4.Text = "-"
                            ULR5.Text = "-"
                            UTabGalRight.Tabs.Item("1").Text = "G-4"
                            UTabGalRight.Tabs.Item("2").Text = ""
                            UTabGalRight.Tabs.Item("3").Text = ""
                            UTabGalRight.Tabs.Item("4").Text = ""
                            UTabGalRight.Tabs.Item("5").Text = ""

                        Case "vg"
                            ULR1.Text = GradingText(4)
                            ULR2.Text = "-"
                            ULR3.Text = "-"
                            ULR4.Text = "-"
                            ULR5.Text = "-"
                            UTabGalRight.Tabs.Item("1").Text = "VG-8"
                            UTabGalRight.Tabs.Item("2").Text = ""
                            UTabGalRight.Tabs.Item("3").Text = ""
                            UTabGalRight.Tabs.Item("4").Text = ""
                            UTabGalRight.Tabs.Item("5").Text = ""

                        Case "ff"
                            ULR1.Text = GradingText(6)
                            ULR2.Text = "-"
                            ULR3.Text = "-"
                            ULR4.Text = "-"
                            ULR5.Text = "-"
                            UTabGalRight.Tabs.Item("1").Text = "F-12"
                            UTabGalRight.Tabs.Item("2").Text = ""
                            UTabGalRight.Tabs.Item("3").Text = ""
                            UTabGalRight.Tabs.Item("4").Text = ""
                            UTabGalRight.Tabs.Item("5").Text = ""

                        ' Right-panel "vf": ULR1 gets GradingText(10) with "VF-30" and ULR2 gets
                        ' GradingText(8) with "VF-20". The other three slots are blanked.
                        Case "vf"
                            ULR1.Text = GradingText(10)
                            ULR2.Text = GradingText(8)
                            ULR3.Text = "-"
                            ULR4.Text = "-"
                            ULR5.Text = "-"
                            UTabGalRight.Tabs.Item("1").Text = "VF-30"
                            UTabGalRight.Tabs.Item("2").Text = "VF-20"
                            UTabGalRight.Tabs.Item("3").Text = ""
                            UTabGalRight.Tabs.Item("4").Text = ""
                            UTabGalRight.Tabs.Item("5").Text = ""

                        Case "ef"
                            ULR1.Text = GradingText(13)
                            ULR2.Text = GradingText(12)
                            ULR3.Text = "-"
                            ULR4.Text = "-"
                            ULR5.Text = "-"
                            UTabGalRight.Tabs.Item("1").Text = "EF-45"
                            UTabGalRight.Tabs.Item("2").Text = "EF-40"
                            UTabGalRight.Tabs.Item("3").Text = ""
                            UTabGalRight.Tabs.Item("4").Text = ""
                            UTabGalRight.Tabs.Item("5").Text = ""

                        ' Right-panel AU family. Index 15 in slot 3 pairs with AU-50, the same as
                        ' on the other panels.
                        Case "au"
                            ULR1.Text = GradingText(18)
                            ULR2.Text = GradingText(17)
                            ULR3.Text = GradingText(15)
                            ULR4.Text = "-"
                            ULR5.Text = "-"
                            UTabGalRight.Tabs.Item("1").Text = "AU-58"
                            UTabGalRight.Tabs.Item("2").Text = "AU-55"
                            UTabGalRight.Tabs.Item("3").Text = "AU-50"
                            UTabGalRight.Tabs.Item("4").Text = ""
                            UTabGalRight.Tabs.Item("5").Text = ""

                        ' The blank state for the right panel matches the other panels: "-" for
                        ' every label and empty text for every tab.
                        Case "us"
                            ULR1.Text = "-"
                            ULR2.Text = "-"
                            ULR3.Text = "-"
                            ULR4.Text = "-"
                            ULR5.Text = "-"
                            UTabGalRight.Tabs.Item("1").Text = ""
                            UTabGalRight.Tabs.Item("2").Text = ""
                            UTabGalRight.Tabs.Item("3").Text = ""
                            UTabGalRight.Tabs.Item("4").Text = ""
                            UTabGalRight.Tabs.Item("5").Text = ""

                        ' A Nothing or unmatched grade code for the right panel ends here and
                        ' fills all five slots from indices 29 down to 19. Each assignment can
                        ' still throw inside the Try, leaving the slots after the failing one
                        ' unchanged.
                        Case Else
                            ULR1.Text = GradingText(29)
                            ULR2.Text = GradingText(26)
                            ULR3.Text = GradingText(24)
                            ULR4.Text = GradingText(22)
                            ULR5.Text = GradingText(19)
                            UTabGalRight.Tabs.Item("1").Text = "MS-70"
                            UTabGalRight.Tabs.Item("2").Text = "MS-67"
                            UTabGalRight.Tabs.Item("3").Text = "MS-65"
                            UTabGalRight.Tabs.Item("4").Text = "MS-63"
                            ' Tab "5" is the last control this method sets on any path. After the
                            ' Select blocks end, the method returns without a value or any status
                            ' for the caller.
                            UTabGalRight.Tabs.Item("5").Text = "MS-60"

                    End Select

            End Select

        Catch ex As Exception
            ' do nothing

        End Try

    End Sub


#End Region

#End Region

#End Region

End Class
