' Holds the fields, controls and cleanup of a form that extends DisplayWin.DisplayWin. The
' constructor builds the designer components, and Dispose releases the component container before
' passing control to the base class. Fields for image position, animation progress, start type and
' grade, font and caller sit here as form-level state for the rest of the class. Two fixed tables
' turn grade positions into text.
Option Strict On
Option Explicit On 

Imports System
Imports System.Data.SqlClient
Imports System.Data.SqlTypes
Imports System.Drawing
Imports DisplayWin.DisplayWin
Imports GradeText
Imports ErrorMsg


Partial Public Class DisplayGrade
    Inherits DisplayWin.DisplayWin

#Region " Windows Form Designer generated code "
    Dim MyImageIndex As Integer
    Dim MyImageMax As Integer
    Dim MyNumBigPics As Integer
    Dim MyStartType As String
    Dim MyStartGrade As String
    Dim MyFontSize As Short
    Dim MyFontColor As Color
    ''' <summary>
    ''' Visual Basic array sizes give the upper bound, so this holds 73 slots, indexes 0 to 72.
    ''' </summary>
    Dim InsertCaps(72) As String
    Dim AnimateActive As Boolean
    Dim ImagePrefix As String = ""
    ''' <summary>
    ''' Eight rows by two columns, indexes 0 to 7 by 0 to 1.
    ''' </summary>
    Dim Sequences(7, 1) As Long
    Dim AnimateStart As Integer
    Dim AnimateSequence As Integer
    Dim AnimateStep As Short

    Dim MyCaller As String
    Dim SelectedCoinPic As String
    Dim SelectedType As String
    ''' <summary>
    ''' Eight two-letter grade codes in rising order, from index 0 "ag" to index 7 "ms".
    ''' </summary>
    Dim GradeSuffix() As String = {"ag", "gg", "vg", "ff", "vf", "ef", "au", "ms"}
    ''' <summary>
    ''' Index 0 is an empty string so that indexes 1 to 29 line up with the labels in rising order:
    ''' index 1 is "AG-3" and index 29 is "MS-70", and index 0 gives a blank label.
    ''' </summary>
    Dim GradeNames() As String = {"", "AG-3", "G-4", "G-6", "VG-8", "VG-10", "F-12", "F-15", _
    "VF-20", "VF-25", "VF-30", "VF-35", "EF-40", "EF-45", "EF-48", "AU-50", "AU-53", "AU-55", _
    "AU-58", "MS-60", "MS-61", "MS-62", "MS-63", "MS-64", "MS-65", "MS-66", "MS-67", "MS-68", "MS-69", "MS-70"}
    Dim errDG As New ErrorMsg.ErrorMsg
    ''' <summary>
    ''' DBGradeText and NewDBGradeText are separate instances made with the form, while DBGraRecord
    ''' stays unset until it is assigned.
    ''' </summary>
    Dim DBGradeText As New GradeText.GradeText
    Dim DBGraRecord As GradeText.GradeText.GradeTextRecord
    Dim NewDBGradeText As New GradeText.GradeText
    Dim LastSelectedPic As String
    Dim LastGallerySlot As Integer
    Friend WithEvents UCEANA As Infragistics.Win.UltraWinEditors.UltraCheckEditor
    Friend WithEvents UEGUserSelect As Infragistics.Win.Misc.UltraGroupBox
    Friend WithEvents UOSUncSelect As Infragistics.Win.UltraWinEditors.UltraOptionSet
    Friend WithEvents UOptUserSelect As Infragistics.Win.UltraWinEditors.UltraOptionSet
    Friend WithEvents UL6AG As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents UL6G As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents UL6VG As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents UL6F As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents UL6VF As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents UL6EF As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents UL6AU As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents UL6Unc As Infragistics.Win.Misc.UltraLabel

    Dim GradingText() As String
    Dim MyStartWidth As Long
    Dim MyStartHeight As Long

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    Friend WithEvents UltraToolTipManager1 As Infragistics.Win.UltraWinToolTip.UltraToolTipManager
    Friend WithEvents UltraGroupBox1 As Infragistics.Win.Misc.UltraGroupBox
    Friend WithEvents Splitter1 As System.Windows.Forms.Splitter
    Friend WithEvents GBGalLeft As Infragistics.Win.Misc.UltraGroupBox
    Friend WithEvents UPBGalLeft As Infragistics.Win.UltraWinEditors.UltraPictureBox
    Friend WithEvents GBGalMid As Infragistics.Win.Misc.UltraGroupBox
    Friend WithEvents UPBGalMid As Infragistics.Win.UltraWinEditors.UltraPictureBox
    Friend WithEvents GBGalRight As Infragistics.Win.Misc.UltraGroupBox
    Friend WithEvents UPBGalRight As Infragistics.Win.UltraWinEditors.UltraPictureBox
    Friend WithEvents UltraGroupBox2 As Infragistics.Win.Misc.UltraGroupBox
    Friend WithEvents UPBG5 As Infragistics.Win.UltraWinEditors.UltraPictureBox
    Friend WithEvents UPBG4 As Infragistics.Win.UltraWinEditors.UltraPictureBox
    Friend WithEvents UPBG3 As Infragistics.Win.UltraWinEditors.UltraPictureBox
    Friend WithEvents UPBG2 As Infragistics.Win.UltraWinEditors.UltraPictureBox

    Public Event GraderIsClosing As GraderIsClosingEventHandler

    Public Sub New()
        'This call is required by the Windows Form Designer.
        InitializeComponent()
    End Sub

    'Form overrides dispose to clean up the component list.
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' Managed components are released only on an explicit dispose (disposing True), and this
        ' step is skipped when no container was created.
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        ' The base class always gets the same flag, whether or not the branch above ran.
        MyBase.Dispose(disposing)
    End Sub
#End Region

End Class
