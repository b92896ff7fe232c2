' Stand-in for the Infragistics WinForms controls, built on Windows Forms controls.
' It holds only the members the program calls.
' This file: Infragistics.Win.UltraWinExplorerBar (groups shown as headers with link labels).
Imports System.ComponentModel
Imports Infragistics.Win

Namespace Infragistics.Win.UltraWinExplorerBar

    Public Enum AnimationSpeed
        [Default]
    End Enum

    Public Enum UltraExplorerBarViewStyle
        [Default]
        Office2003
    End Enum

    Public Enum UltraExplorerBarAction
        ClickActiveItem = 28 ' the only action the program performs
    End Enum

    Public Class ItemEventArgs
        Inherits EventArgs

        Public Sub New(item As UltraExplorerBarItem)
            Me.Item = item
        End Sub

        Public ReadOnly Property Item As UltraExplorerBarItem
    End Class

    Public Class UltraExplorerBarItem
        Private _text As String = ""
        Friend Link As LinkLabel ' shown by the bar

        Public Property Tag As Object
        Public Property Group As UltraExplorerBarGroup ' set when added to a group

        Public Property Text As String
            Get
                Return _text
            End Get
            Set(value As String)
                _text = value
                If Link IsNot Nothing Then Link.Text = value
            End Set
        End Property

        ' Setting True makes this the bar's ActiveItem.
        Public Property Active As Boolean
            Get
                Return Bar IsNot Nothing AndAlso Bar.ActiveItem Is Me
            End Get
            Set(value As Boolean)
                If Bar Is Nothing Then Return
                If value Then
                    Bar.SetActive(Me)
                ElseIf Bar.ActiveItem Is Me Then
                    Bar.SetActive(Nothing)
                End If
            End Set
        End Property

        Private ReadOnly Property Bar As UltraExplorerBar
            Get
                Return Group?.Bar
            End Get
        End Property
    End Class

    Public Class UltraExplorerBarGroup
        Private _text As String = ""
        Private _expanded As Boolean = True
        Friend Bar As UltraExplorerBar
        Friend Header As Label ' shown by the bar

        Public Sub New()
            Items = New NotifyingCollection(Of UltraExplorerBarItem)(
                Sub(item)
                    If item IsNot Nothing Then item.Group = Me
                    Bar?.Rebuild()
                End Sub)
        End Sub

        Public ReadOnly Property Items As NotifyingCollection(Of UltraExplorerBarItem)

        Public Property Text As String
            Get
                Return _text
            End Get
            Set(value As String)
                _text = value
                If Header IsNot Nothing Then Header.Text = value
            End Set
        End Property

        ' A collapsed group shows only its header.
        Public Property Expanded As Boolean
            Get
                Return _expanded
            End Get
            Set(value As Boolean)
                If value = _expanded Then Return
                _expanded = value
                Bar?.Relayout()
            End Set
        End Property
    End Class

    ' A scrolling panel: each group is a header label (click to expand/collapse) followed by
    ' one link label per item. A click on an item makes it active and raises ItemClick.
    Public Class UltraExplorerBar
        Inherits Panel
        Implements ISupportInitialize

        Private _active As UltraExplorerBarItem
        Private _initializing As Boolean

        Public Event ItemClick(sender As Object, e As ItemEventArgs)

        Public Sub New()
            AutoScroll = True
            BackColor = SystemColors.Window
            Groups = New NotifyingCollection(Of UltraExplorerBarGroup)(
                Sub(group)
                    If group IsNot Nothing Then group.Bar = Me
                    Rebuild()
                End Sub)
        End Sub

        Public ReadOnly Property Groups As NotifyingCollection(Of UltraExplorerBarGroup)
        ''' <summary>
        ''' AnimationEnabled, AnimationSpeed and ViewStyle are only stored in this stub: groups
        ''' expand and collapse at once and every view style looks the same, while Infragistics
        ''' animates expansion when enabled and draws the bar in the chosen style.
        ''' </summary>
        Public Property AnimationEnabled As Boolean
        Public Property AnimationSpeed As AnimationSpeed
        Public Property ViewStyle As UltraExplorerBarViewStyle

        Public ReadOnly Property ActiveItem As UltraExplorerBarItem
            Get
                Return _active
            End Get
        End Property

        ' Action 28 clicks the active item.
        Public Sub PerformAction(action As UltraExplorerBarAction)
            If action = UltraExplorerBarAction.ClickActiveItem AndAlso _active IsNot Nothing Then ClickItem(_active)
        End Sub

        Friend Sub SetActive(item As UltraExplorerBarItem)
            _active = item
            For Each g As UltraExplorerBarGroup In Groups
                For Each i As UltraExplorerBarItem In g.Items
                    If i.Link IsNot Nothing Then i.Link.LinkColor = If(i Is item, Color.DarkRed, Color.Blue)
                Next
            Next
        End Sub

        Private Sub ClickItem(item As UltraExplorerBarItem)
            SetActive(item)
            RaiseEvent ItemClick(Me, New ItemEventArgs(item))
        End Sub

        ' Recreates the header and link controls.
        Friend Sub Rebuild()
            If _initializing Then Return
            SuspendLayout()
            Dim old As Control() = Controls.Cast(Of Control)().ToArray()
            Controls.Clear()
            For Each c As Control In old
                c.Dispose()
            Next
            Dim w As Integer = Math.Max(ClientSize.Width - 8, 20)
            Dim stretch As AnchorStyles = AnchorStyles.Top Or AnchorStyles.Left Or AnchorStyles.Right
            For Each g As UltraExplorerBarGroup In Groups
                Dim grp As UltraExplorerBarGroup = g
                g.Header = New Label With {
                    .Text = g.Text, .Bounds = New Rectangle(4, 0, w, 24), .TextAlign = ContentAlignment.MiddleLeft,
                    .Font = New Font(Font, FontStyle.Bold), .BackColor = SystemColors.ActiveCaption,
                    .ForeColor = SystemColors.ActiveCaptionText, .Cursor = Cursors.Hand, .Anchor = stretch}
                AddHandler g.Header.Click, Sub() grp.Expanded = Not grp.Expanded
                Controls.Add(g.Header)
                For Each i As UltraExplorerBarItem In g.Items
                    Dim item As UltraExplorerBarItem = i
                    i.Link = New LinkLabel With {
                        .Text = i.Text, .Bounds = New Rectangle(16, 0, w - 12, 20), .Anchor = stretch,
                        .LinkColor = If(i Is _active, Color.DarkRed, Color.Blue)}
                    AddHandler i.Link.LinkClicked, Sub() ClickItem(item)
                    Controls.Add(i.Link)
                Next
            Next
            Relayout()
            ResumeLayout()
        End Sub

        ' Stacks the headers and the links of expanded groups top to bottom.
        Friend Sub Relayout()
            Dim y As Integer = 4 + AutoScrollPosition.Y
            For Each g As UltraExplorerBarGroup In Groups
                If g.Header Is Nothing Then Continue For
                g.Header.Top = y
                y += 26
                For Each i As UltraExplorerBarItem In g.Items
                    If i.Link Is Nothing Then Continue For
                    i.Link.Visible = g.Expanded
                    If g.Expanded Then i.Link.Top = y : y += 20
                Next
                y += 8
            Next
        End Sub

        Private Sub BeginInit() Implements ISupportInitialize.BeginInit
            _initializing = True
        End Sub

        Private Sub EndInit() Implements ISupportInitialize.EndInit
            _initializing = False
            Rebuild()
        End Sub
    End Class

End Namespace
