' Stand-in for the Infragistics WinForms controls, built on Windows Forms controls.
' It holds only the members the program calls.
' This file: shared types of Infragistics.Win (appearance, value list items, enums).
Imports System.Collections.ObjectModel

Namespace Infragistics.Win

    ' Style settings. They are stored only; nothing is drawn from them.
    Public Class Appearance
        Public Property BackColor As Color = Color.Empty
        Public Property BackColor2 As Color = Color.Empty
        Public Property BackGradientStyle As GradientStyle
        Public Property ForeColor As Color = Color.Empty
        Public Property TextHAlignAsString As String = ""
        Public Property TextVAlignAsString As String = ""
    End Class

    ' One choice of an option set.
    Public Class ValueListItem
        Private _displayText As String = ""
        Private _dataValue As Object
        Friend Button As RadioButton ' the radio button showing this item, set by the option set

        Public Property Tag As Object

        Public Property DataValue As Object
            Get
                Return _dataValue
            End Get
            Set(value As Object)
                _dataValue = value
                ShowText()
            End Set
        End Property

        ' A change shows at once in the owning option set.
        Public Property DisplayText As String
            Get
                Return _displayText
            End Get
            Set(value As String)
                _displayText = value
                ShowText()
            End Set
        End Property

        ' The caption: the display text, or the data value when there is none; the button fits it.
        Friend Sub ShowText()
            If Button Is Nothing Then Return
            Button.Text = If(String.IsNullOrEmpty(_displayText), Convert.ToString(_dataValue), _displayText)
            Button.Size = New Size(TextRenderer.MeasureText(Button.Text, Button.Font).Width + 24, Button.Font.Height + 2)
        End Sub
    End Class

    ' A list that calls its owner back on every change (with Nothing for removals).
    Public Class NotifyingCollection(Of T As Class)
        Inherits Collection(Of T)
        Private ReadOnly _changed As Action(Of T)

        Friend Sub New(changed As Action(Of T))
            _changed = changed
        End Sub

        Public Sub AddRange(items As T())
            For Each item As T In items
                Add(item)
            Next
        End Sub

        Protected Overrides Sub InsertItem(index As Integer, item As T)
            MyBase.InsertItem(index, item)
            _changed(item)
        End Sub

        Protected Overrides Sub SetItem(index As Integer, item As T)
            MyBase.SetItem(index, item)
            _changed(item)
        End Sub

        Protected Overrides Sub RemoveItem(index As Integer)
            MyBase.RemoveItem(index)
            _changed(Nothing)
        End Sub

        Protected Overrides Sub ClearItems()
            MyBase.ClearItems()
            _changed(Nothing)
        End Sub
    End Class

    ' The items of an option set.
    Public Class ValueListItemsCollection
        Inherits NotifyingCollection(Of ValueListItem)

        Friend Sub New(changed As Action(Of ValueListItem))
            MyBase.New(changed)
        End Sub
    End Class

    Public Enum GradientStyle
        [Default]
        Vertical
    End Enum

    Public Enum UIElementBorderStyle
        [Default]
        None
        Dashed
        InsetSoft
    End Enum

    Public Enum DefaultableBoolean
        [Default]
        [True]
        [False]
    End Enum

    Public Enum ToolTipImage
        [Default]
    End Enum

    Public Enum ScaleImage
        [Default]
        OnlyWhenNeeded
    End Enum

End Namespace
