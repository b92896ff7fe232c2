' Stand-in for the Infragistics WinForms controls, built on Windows Forms controls.
' It holds only the members the program calls.
' This file: Infragistics.Win.UltraWinToolTip (tips shown through a Windows Forms ToolTip).
Imports System.ComponentModel
Imports Infragistics.Win

Namespace Infragistics.Win.UltraWinToolTip

    Public Class UltraToolTipInfo
        Public Sub New(toolTipText As String, toolTipImage As ToolTipImage, toolTipTitle As String, enabled As DefaultableBoolean)
            Me.ToolTipText = toolTipText
            Me.ToolTipTitle = toolTipTitle
        End Sub

        Public Property ToolTipText As String
        Public Property ToolTipTitle As String
    End Class

    Public Class UltraToolTipManager
        Inherits Component

        Private ReadOnly _tip As New ToolTip()

        Public Sub New(container As IContainer)
            container.Add(Me)
        End Sub

        Public Property ContainingControl As ContainerControl

        ' Shows the title (if any) above the text.
        Public Sub SetUltraToolTip(control As Control, info As UltraToolTipInfo)
            Dim text As String = info.ToolTipText
            If Not String.IsNullOrEmpty(info.ToolTipTitle) Then text = info.ToolTipTitle & vbCrLf & text
            _tip.SetToolTip(control, text)
        End Sub

        Protected Overrides Sub Dispose(disposing As Boolean)
            If disposing Then _tip.Dispose()
            MyBase.Dispose(disposing)
        End Sub
    End Class

End Namespace
