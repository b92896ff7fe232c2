' Stand-in for the Infragistics WinForms controls, built on Windows Forms controls.
' It holds only the members the program calls.
' This file: Infragistics.Win.UltraWinTabControl (a painted tab row over panel pages).
Imports System.ComponentModel
Imports Infragistics.Win

Namespace Infragistics.Win.UltraWinTabControl

    Public Enum ViewStyle
        [Default]
        VisualStudio
    End Enum

    ' A page of an UltraTabControl; the designer adds controls to it.
    Public Class UltraTabPageControl
        Inherits Panel
    End Class

    ' The shared-controls page; kept hidden (the program puts nothing on it).
    Public Class UltraTabSharedControlsPage
        Inherits Panel
    End Class

    Public Class UltraTab
        Private _text As String = ""
        Friend Owner As UltraTabControl

        Public Property Key As String = ""
        Public Property TabPage As UltraTabPageControl
        Public Property Appearance As Appearance
        Public Property ActiveAppearance As Appearance

        ' A change shows at once in the tab row.
        Public Property Text As String
            Get
                Return _text
            End Get
            Set(value As String)
                _text = value
                Owner?.Invalidate()
            End Set
        End Property
    End Class

    Public Class UltraTabsCollection
        Inherits NotifyingCollection(Of UltraTab)

        Friend Sub New(changed As Action(Of UltraTab))
            MyBase.New(changed)
        End Sub

        ' The tab with this key, or Nothing.
        Default Public Overloads ReadOnly Property Item(key As String) As UltraTab
            Get
                For Each t As UltraTab In Me
                    If t.Key = key Then Return t
                Next
                Return Nothing
            End Get
        End Property
    End Class

    ' A row of tabs painted across the top; a click on a tab shows its page below the row.
    Public Class UltraTabControl
        Inherits Control
        Implements ISupportInitialize

        Private _selected As UltraTab

        Public Sub New()
            SetStyle(ControlStyles.UserPaint Or ControlStyles.AllPaintingInWmPaint Or
                     ControlStyles.OptimizedDoubleBuffer Or ControlStyles.ResizeRedraw, True)
            Tabs = New UltraTabsCollection(
                Sub(tab)
                    If tab IsNot Nothing Then tab.Owner = Me
                    If _selected Is Nothing OrElse Not Tabs.Contains(_selected) Then
                        _selected = If(Tabs.Count > 0, Tabs(0), Nothing)
                    End If
                    ShowPage()
                End Sub)
        End Sub

        Public ReadOnly Property Tabs As UltraTabsCollection
        Public Property SharedControlsPage As UltraTabSharedControlsPage
        Public Property ViewStyle As ViewStyle
        Public Property TabHeaderAreaAppearance As Appearance

        Private ReadOnly Property RowHeight As Integer
            Get
                Return Font.Height + 8
            End Get
        End Property

        ' Shows the selected tab's page under the tab row and hides every other child.
        Private Sub ShowPage()
            Dim page As Control = _selected?.TabPage
            For Each c As Control In Controls
                If c Is page Then
                    c.SetBounds(0, RowHeight, Width, Math.Max(0, Height - RowHeight))
                    c.Visible = True
                Else
                    c.Visible = False
                End If
            Next
            Invalidate()
        End Sub

        ' The tab rectangles, left to right.
        Private Function TabRects() As Rectangle()
            Dim rects(Tabs.Count - 1) As Rectangle
            Dim x As Integer = 2
            For i As Integer = 0 To Tabs.Count - 1
                Dim w As Integer = Math.Max(16, TextRenderer.MeasureText(Tabs(i).Text, Font).Width + 12)
                rects(i) = New Rectangle(x, 2, w, RowHeight - 2)
                x += w
            Next
            Return rects
        End Function

        Protected Overrides Sub OnControlAdded(e As ControlEventArgs)
            MyBase.OnControlAdded(e)
            ShowPage()
        End Sub

        Protected Overrides Sub OnResize(e As EventArgs)
            MyBase.OnResize(e)
            ShowPage()
        End Sub

        Protected Overrides Sub OnFontChanged(e As EventArgs) ' the tab row height follows the font
            MyBase.OnFontChanged(e)
            ShowPage()
        End Sub

        Protected Overrides Sub OnMouseDown(e As MouseEventArgs)
            MyBase.OnMouseDown(e)
            Dim rects As Rectangle() = TabRects()
            For i As Integer = 0 To rects.Length - 1
                If rects(i).Contains(e.Location) Then
                    _selected = Tabs(i)
                    ShowPage()
                End If
            Next
        End Sub

        Protected Overrides Sub OnPaint(e As PaintEventArgs)
            MyBase.OnPaint(e)
            Dim g As Graphics = e.Graphics
            g.Clear(BackColor)
            Dim rects As Rectangle() = TabRects()
            g.DrawLine(SystemPens.ControlDark, 0, RowHeight, Width, RowHeight)
            For i As Integer = 0 To rects.Length - 1
                Dim r As Rectangle = rects(i)
                If Tabs(i) Is _selected Then g.FillRectangle(SystemBrushes.Window, r)
                g.DrawRectangle(SystemPens.ControlDark, r)
                TextRenderer.DrawText(g, Tabs(i).Text, Font, r, ForeColor,
                                      TextFormatFlags.HorizontalCenter Or TextFormatFlags.VerticalCenter)
            Next
        End Sub

        Private Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub

        Private Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub
    End Class

End Namespace
