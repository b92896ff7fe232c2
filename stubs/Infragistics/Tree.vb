' Stand-in for the Infragistics WinForms controls, built on Windows Forms controls.
' It holds only the members the program calls.
' This file: Infragistics.Win.UltraWinTree (tree on a TreeView).
Imports System.ComponentModel

Namespace Infragistics.Win.UltraWinTree

    Public Class SelectEventArgs
        Inherits EventArgs
    End Class

    ' A tree node with a Key (kept in TreeNode.Name).
    Public Class UltraTreeNode
        Inherits TreeNode

        Private _nodes As UltraTreeNodesCollection

        Public Property Key As String
            Get
                Return Name
            End Get
            Set(value As String)
                Name = value
            End Set
        End Property

        Public Shadows ReadOnly Property Nodes As UltraTreeNodesCollection
            Get
                If _nodes Is Nothing Then _nodes = New UltraTreeNodesCollection(MyBase.Nodes)
                Return _nodes
            End Get
        End Property

        Public Shadows ReadOnly Property Parent As UltraTreeNode
            Get
                Return TryCast(MyBase.Parent, UltraTreeNode)
            End Get
        End Property

        Public Property Expanded As Boolean
            Get
                Return IsExpanded
            End Get
            Set(value As Boolean)
                If value Then Expand() Else Collapse()
            End Set
        End Property

        ' Selecting makes this the tree's active node (AfterSelect fires only if it was not already).
        Public Property Selected As Boolean
            Get
                Dim tree As UltraTree = TryCast(TreeView, UltraTree)
                Return tree IsNot Nothing AndAlso tree.ActiveNode Is Me
            End Get
            Set(value As Boolean)
                Dim tree As UltraTree = TryCast(TreeView, UltraTree)
                If tree Is Nothing Then Return
                If value Then
                    tree.ActiveNode = Me
                ElseIf tree.ActiveNode Is Me Then
                    tree.ActiveNode = Nothing
                End If
            End Set
        End Property
    End Class

    ' Typed view of a TreeNodeCollection holding UltraTreeNodes.
    Public Class UltraTreeNodesCollection
        Private ReadOnly _nodes As TreeNodeCollection

        Friend Sub New(nodes As TreeNodeCollection)
            _nodes = nodes
        End Sub

        Default Public ReadOnly Property Item(index As Integer) As UltraTreeNode
            Get
                Return DirectCast(_nodes(index), UltraTreeNode)
            End Get
        End Property

        Public ReadOnly Property Count As Integer
            Get
                Return _nodes.Count
            End Get
        End Property

        Public Sub AddRange(nodes As UltraTreeNode())
            _nodes.AddRange(nodes)
        End Sub
    End Class

    ' A TreeView whose ActiveNode is the selected node. AfterSelect fires once per new
    ' selection, by a click or by code, with ActiveNode already set.
    Public Class UltraTree
        Inherits TreeView
        Implements ISupportInitialize

        Private _active As UltraTreeNode
        Private _settingBase As Boolean
        Private _focusing As Boolean

        Public Shadows Event AfterSelect(sender As Object, e As SelectEventArgs)

        Public Sub New()
            HideSelection = False
            Nodes = New UltraTreeNodesCollection(MyBase.Nodes)
        End Sub

        Public Shadows ReadOnly Property Nodes As UltraTreeNodesCollection
        Public Property NodeConnectorColor As Color
        Public Property ImageTransparentColor As Color

        Public Property ActiveNode As UltraTreeNode
            Get
                Return _active
            End Get
            Set(value As UltraTreeNode)
                If value Is _active Then Return
                _active = value
                _settingBase = True
                Try
                    SelectedNode = value
                Finally
                    _settingBase = False
                End Try
                RaiseEvent AfterSelect(Me, New SelectEventArgs())
            End Set
        End Property

        ' Getting the focus selects nothing (the Mono TreeView would select the top node).
        Protected Overrides Sub OnGotFocus(e As EventArgs)
            _focusing = True
            Try
                MyBase.OnGotFocus(e)
            Finally
                _focusing = False
            End Try
        End Sub

        Protected Overrides Sub OnBeforeSelect(e As TreeViewCancelEventArgs)
            If _focusing Then e.Cancel = True
            MyBase.OnBeforeSelect(e)
        End Sub

        ' A selection made in the TreeView itself (a click) becomes the active node.
        Protected Overrides Sub OnAfterSelect(e As TreeViewEventArgs)
            MyBase.OnAfterSelect(e)
            If Not _settingBase Then ActiveNode = TryCast(e.Node, UltraTreeNode)
        End Sub

        Private Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub

        Private Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub
    End Class

End Namespace
