' Stands in for the tree control of the Infragistics Windows Forms suite (Infragistics.Win.UltraWinTree),
' written from the calls that MilaNo makes. Built on TreeView; a node's Key is its Name.
Imports System.ComponentModel

Namespace Infragistics.Win.UltraWinTree

    Public Class Override
        Public Property NodeSpacingAfter As Integer
        Public Property NodeSpacingBefore As Integer
    End Class

    Public Class UltraTree
        Inherits TreeView
        Implements ISupportInitialize

        ' Node images are kept here under their own keys, so a node can take any image before it joins a tree.
        Friend Shared ReadOnly Lefts As New ImageList With {.ColorDepth = ColorDepth.Depth32Bit}
        Private il As ImageList

        Public Sub New()
            MyBase.ImageList = Lefts
        End Sub

        ''' <summary>The form's image list; its image size is used for the node images.</summary>
        Public Shadows Property ImageList As ImageList
            Get
                Return il
            End Get
            Set(value As ImageList)
                il = value
                If value IsNot Nothing AndAlso Lefts.Images.Count = 0 Then Lefts.ImageSize = value.ImageSize
            End Set
        End Property

        Public Property Override As Override

        ''' <summary>The selected node; indexing an empty list throws, as the callers expect.</summary>
        Public ReadOnly Property SelectedNodes As List(Of UltraTreeNode)
            Get
                Dim l As New List(Of UltraTreeNode)
                Dim n = TryCast(SelectedNode, UltraTreeNode)
                If n IsNot Nothing Then l.Add(n)
                Return l
            End Get
        End Property

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub

        Public Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub
    End Class

    Public Class UltraTreeNode
        Inherits TreeNode

        Public Sub New()
            LeftImages = New NodeImages(Me)
        End Sub

        Public ReadOnly Property LeftImages As NodeImages

        Public Property Key As String
            Get
                Return Name
            End Get
            Set(value As String)
                Name = value
            End Set
        End Property

        Public Property Expanded As Boolean
            Get
                Return IsExpanded
            End Get
            Set(value As Boolean)
                If value Then Expand() Else Collapse()
            End Set
        End Property
    End Class

    Public Class NodeImages
        Private ReadOnly node As UltraTreeNode

        Friend Sub New(n As UltraTreeNode)
            node = n
        End Sub

        Public Sub Add(image As Object)
            Dim k = "i" & UltraTree.Lefts.Images.Count
            UltraTree.Lefts.Images.Add(k, DirectCast(image, Image))
            node.ImageKey = k
            node.SelectedImageKey = k
        End Sub
    End Class

End Namespace
