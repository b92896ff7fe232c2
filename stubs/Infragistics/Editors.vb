' Stand-in for the Infragistics WinForms controls, built on Windows Forms controls.
' It holds only the members the program calls.
' This file: Infragistics.Win.UltraWinEditors (option set, picture box, check box, text box).
Imports System.ComponentModel
Imports Infragistics.Win

Namespace Infragistics.Win.UltraWinEditors

    ' Radio buttons for its Items; Value is the DataValue of the checked item.
    Public Class UltraOptionSet
        Inherits FlowLayoutPanel
        Implements ISupportInitialize

        Private _checked As Integer = -1
        Private _spacingH, _spacingV As Integer

        Public Event ValueChanged As EventHandler

        Public Sub New()
            FlowDirection = FlowDirection.TopDown
            WrapContents = True
            Items = New ValueListItemsCollection(Sub(item) Rebuild())
        End Sub

        Public ReadOnly Property Items As ValueListItemsCollection
        ''' <summary>
        ''' BorderStyle, BackColorInternal and TextIndentation are only stored in this stub and
        ''' change nothing on screen, unlike Infragistics, where the option set draws its border,
        ''' background and text indent from them.
        ''' </summary>
        Public Shadows Property BorderStyle As UIElementBorderStyle
        Public Property BackColorInternal As Color
        Public Property TextIndentation As Integer

        Public Property ItemSpacingHorizontal As Integer
            Get
                Return _spacingH
            End Get
            Set(value As Integer)
                _spacingH = value
                Rebuild()
            End Set
        End Property

        Public Property ItemSpacingVertical As Integer
            Get
                Return _spacingV
            End Get
            Set(value As Integer)
                _spacingV = value
                Rebuild()
            End Set
        End Property

        ' Setting checks the item whose DataValue equals the value (none if no item does).
        Public Property Value As Object
            Get
                Return If(_checked < 0, Nothing, Items(_checked).DataValue)
            End Get
            Set(value As Object)
                Dim index As Integer = -1
                For i As Integer = 0 To Items.Count - 1
                    If SameValue(Items(i).DataValue, value) Then index = i : Exit For
                Next
                CheckItem(index)
            End Set
        End Property

        ' Equal objects, equal numbers ("1" and 1) or equal strings.
        Private Shared Function SameValue(a As Object, b As Object) As Boolean
            If a Is Nothing OrElse b Is Nothing Then Return a Is b
            If a.Equals(b) Then Return True
            If IsNumeric(a) AndAlso IsNumeric(b) Then Return CDbl(a) = CDbl(b)
            Return String.Equals(Convert.ToString(a), Convert.ToString(b))
        End Function

        ' Checks the item at index (-1 for none); raises ValueChanged when that changes the choice.
        Private Sub CheckItem(index As Integer)
            If index = _checked Then Return
            _checked = index
            For i As Integer = 0 To Items.Count - 1
                If Items(i).Button IsNot Nothing Then Items(i).Button.Checked = (i = index)
            Next
            RaiseEvent ValueChanged(Me, EventArgs.Empty)
        End Sub

        ' Recreates one radio button per item.
        Private Sub Rebuild()
            If _checked >= Items.Count Then _checked = -1
            SuspendLayout()
            Dim old As Control() = Controls.Cast(Of Control)().ToArray()
            Controls.Clear()
            For Each c As Control In old
                c.Dispose()
            Next
            For i As Integer = 0 To Items.Count - 1
                Dim index As Integer = i
                Dim rb As New RadioButton With {
                    .AutoCheck = False, .Checked = (i = _checked), .UseMnemonic = False,
                    .BackColor = Color.Transparent, .Margin = New Padding(0, If(i = 0, 0, _spacingV), _spacingH, 0)}
                AddHandler rb.Click, Sub() CheckItem(index)
                Controls.Add(rb)
                Items(i).Button = rb
                Items(i).ShowText()
            Next
            ResumeLayout()
        End Sub

        Protected Overrides Sub OnFontChanged(e As EventArgs)
            MyBase.OnFontChanged(e)
            Rebuild()
        End Sub

        Private Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub

        Private Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub
    End Class

    ' Shows its Image scaled to fit.
    Public Class UltraPictureBox
        Inherits PictureBox

        Public Sub New()
            SizeMode = PictureBoxSizeMode.Zoom
        End Sub

        ' Takes an Image; anything else ("" or Nothing) clears the picture.
        Public Shadows Property Image As Object
            Get
                Return MyBase.Image
            End Get
            Set(value As Object)
                MyBase.Image = TryCast(value, System.Drawing.Image)
            End Set
        End Property

        ''' <summary>
        ''' These four properties are only stored in this stub: the picture is always zoomed and
        ''' never gets a border shadow, whereas the Infragistics picture box draws its border and
        ''' shadow from them and scales by ScaleImage.
        ''' </summary>
        Public Shadows Property BorderStyle As UIElementBorderStyle
        Public Property BorderShadowColor As Color
        Public Property DrawBorderShadow As Boolean
        Public Property ScaleImage As ScaleImage
    End Class

    Public Class UltraCheckEditor
        Inherits CheckBox
        Implements ISupportInitialize

        ''' <summary>
        ''' BackColorInternal is only stored here and does not colour the check box, unlike the
        ''' Infragistics check editor.
        ''' </summary>
        Public Property BackColorInternal As Color

        Private Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub

        Private Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub
    End Class

    Public Class UltraTextEditor
        Inherits TextBox
        Implements ISupportInitialize

        Public Property Appearance As Appearance

        Private Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub

        Private Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub
    End Class

End Namespace
