' Stand-in for the Infragistics WinForms controls, built on Windows Forms controls.
' It holds only the members the program calls.
' This file: Infragistics.Win.Misc (button, label, group boxes, popup container).
Imports System.ComponentModel
Imports Infragistics.Win

Namespace Infragistics.Win.Misc

    Public Enum GroupBoxBorderStyle
        [Default]
        Rectangular
    End Enum

    Public Class UltraButton
        Inherits Button
    End Class

    Public Class UltraLabel
        Inherits Label

        Public Property Appearance As Appearance
        Public Property BackColorInternal As Color
    End Class

    Public Class UltraGroupBox
        Inherits GroupBox
        Implements ISupportInitialize

        Public Property Appearance As Appearance
        Public Shadows Property BorderStyle As GroupBoxBorderStyle
        Public Property SupportThemes As Boolean = True

        Private Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub

        Private Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub
    End Class

    ' The content panel of an UltraExpandableGroupBox.
    Public Class UltraExpandableGroupBoxPanel
        Inherits Panel
    End Class

    ' A group box that collapses to its header. A click on the header (marked +/-) toggles it;
    ' expanding restores ExpandedSize and shows the panel.
    Public Class UltraExpandableGroupBox
        Inherits UltraGroupBox

        Private _expanded As Boolean = True
        Private _expandedSize As Size

        Public Sub New()
            _expandedSize = Size
        End Sub

        Public Property ContentAreaAppearance As Appearance
        Public Property BackColorInternal As Color

        Public Property ExpandedSize As Size
            Get
                Return If(_expanded, Size, _expandedSize)
            End Get
            Set(value As Size)
                _expandedSize = value
            End Set
        End Property

        Public Property Expanded As Boolean
            Get
                Return _expanded
            End Get
            Set(value As Boolean)
                If value = _expanded Then Return
                If Not value Then _expandedSize = Size
                _expanded = value
                SuspendLayout()
                For Each c As Control In Controls
                    If value AndAlso TypeOf c Is UltraExpandableGroupBoxPanel Then c.Dock = DockStyle.Fill
                    c.Visible = value
                Next
                Size = If(value, _expandedSize, New Size(Width, HeaderHeight))
                ResumeLayout()
                Invalidate()
            End Set
        End Property

        Private ReadOnly Property HeaderHeight As Integer
            Get
                Return Font.Height + 8
            End Get
        End Property

        ' Form auto-scaling scales the stored ExpandedSize along with the box.
        Protected Overrides Sub ScaleCore(dx As Single, dy As Single)
            MyBase.ScaleCore(dx, dy)
            _expandedSize = New Size(CInt(_expandedSize.Width * dx), CInt(_expandedSize.Height * dy))
        End Sub

        Protected Overrides Sub OnControlAdded(e As ControlEventArgs)
            MyBase.OnControlAdded(e)
            If Not _expanded Then e.Control.Visible = False
        End Sub

        Protected Overrides Sub OnMouseDown(e As MouseEventArgs)
            MyBase.OnMouseDown(e)
            If e.Button = MouseButtons.Left AndAlso e.Y < HeaderHeight Then Expanded = Not _expanded
        End Sub

        ' Draws the +/- mark at the right end of the header.
        Protected Overrides Sub OnPaint(e As PaintEventArgs)
            MyBase.OnPaint(e)
            Dim box As New Rectangle(Width - 16, Math.Max(0, (Font.Height - 9) \ 2), 9, 9)
            e.Graphics.FillRectangle(SystemBrushes.Window, box)
            e.Graphics.DrawRectangle(SystemPens.ControlDark, box)
            Dim mid As Integer = box.Top + 4
            e.Graphics.DrawLine(SystemPens.ControlText, box.Left + 2, mid, box.Right - 2, mid)
            If Not _expanded Then e.Graphics.DrawLine(SystemPens.ControlText, box.Left + 4, box.Top + 2, box.Left + 4, box.Bottom - 2)
        End Sub
    End Class

    ' Shows its PopupControl over the form. Show lifts the control onto its form (the
    ' designer parks it where its parent would clip it); a mouse press outside it or Close hides it.
    Public Class UltraPopupControlContainer
        Inherits Component
        Implements IMessageFilter

        Private _filtering As Boolean

        Public Sub New(container As IContainer)
            container.Add(Me)
        End Sub

        Public Property PopupControl As Control
        Public Property PreferredDropDownSize As Size

        Public Sub Show()
            Dim c As Control = PopupControl
            If c Is Nothing Then Return
            Dim form As Form = c.FindForm()
            If form IsNot Nothing AndAlso c.Parent IsNot form Then
                Dim p As Point = form.PointToClient(c.Parent.PointToScreen(c.Location))
                c.Parent = form
                c.Location = p
            End If
            If form IsNot Nothing Then ' keep it inside the form
                Dim area As Size = form.ClientSize
                c.Location = New Point(Math.Max(0, Math.Min(c.Left, area.Width - c.Width)),
                                       Math.Max(0, Math.Min(c.Top, area.Height - c.Height)))
            End If
            c.Visible = True
            c.BringToFront()
            If Not _filtering Then
                Application.AddMessageFilter(Me)
                _filtering = True
            End If
        End Sub

        Public Sub Close()
            If PopupControl IsNot Nothing Then PopupControl.Visible = False
            If _filtering Then
                Application.RemoveMessageFilter(Me)
                _filtering = False
            End If
        End Sub

        ' Hides the popup on a mouse press outside it (the filter itself stays until Close).
        Private Function PreFilterMessage(ByRef m As Message) As Boolean Implements IMessageFilter.PreFilterMessage
            Select Case m.Msg
                Case &H201, &H204, &H207, &HA1, &HA4 ' left/right/middle button down, also on borders
                    Dim c As Control = PopupControl
                    If c IsNot Nothing AndAlso c.Visible AndAlso Not c.IsDisposed AndAlso
                       Not c.RectangleToScreen(c.ClientRectangle).Contains(Control.MousePosition) Then c.Visible = False
            End Select
            Return False
        End Function

        Protected Overrides Sub Dispose(disposing As Boolean)
            If disposing AndAlso _filtering Then Application.RemoveMessageFilter(Me)
            MyBase.Dispose(disposing)
        End Sub
    End Class

End Namespace
