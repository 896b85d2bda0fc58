Imports System
Imports System.Windows.Forms

''' <summary>
''' Matches tree nodes at each level only by their Text.
''' </summary>
Public Class ClsTreeMerger

    Protected Shared Function Clone(ByVal ANode As TreeNode) As TreeNode
        Return CType(ANode.Clone, TreeNode)
    End Function

    ''' <summary>
    ''' Makes ASubjectNodes mirror AImageNodes by text. It removes subject nodes that have no match,
    ''' recurses into matched ones, then appends clones of image nodes still missing. Existing
    ''' subject nodes keep their order.
    ''' </summary>
    Public Shared Sub Equalize(ByRef ASubjectNodes As TreeNodeCollection, ByVal AImageNodes As TreeNodeCollection)
        Dim Objectnode, ImageNode, TreeNode As TreeNode
        Dim bFound As Boolean
        Dim iIndex As Integer
        ' Runs backwards because Remove shrinks the collection. A forward index would skip the
        ' node after each removal.
        For iIndex = ASubjectNodes.Count - 1 To 0 Step -1
            Objectnode = ASubjectNodes(iIndex)
            ImageNode = Nothing
            For Each TreeNode In AImageNodes
                ' When several image nodes share a text, the last one wins.
                If Objectnode.Text = TreeNode.Text Then
                    ImageNode = TreeNode
                End If
            Next
            If IsNothing(ImageNode) Then
                Objectnode.Remove()
            Else
                Equalize(Objectnode.Nodes, ImageNode.Nodes)
            End If
        Next
        For Each ImageNode In AImageNodes
            bFound = False
            For Each Objectnode In ASubjectNodes
                If ImageNode.Text = Objectnode.Text Then
                    bFound = True
                End If
            Next
            If Not bFound Then
                ' The clone brings the node's whole subtree and is appended at the end.
                ASubjectNodes.Add(Clone(ImageNode))
            End If
        Next
    End Sub

    ''' <summary>
    ''' Left nodes are cloned into a new TreeView, so ALeftNode is not changed. The returned
    ''' collection belongs to that new TreeView.
    ''' </summary>
    Public Shared Function MergeNodes(ByVal ALeftNode As TreeNodeCollection, ByVal ARightNode As TreeNodeCollection) As TreeNodeCollection
        Dim Tree As New TreeView
        Dim TempNode As TreeNode
        For Each TempNode In ALeftNode
            Tree.Nodes.Add(Clone(TempNode))
        Next
        NodeMerging(ARightNode, Tree.Nodes)
        Return Tree.Nodes
    End Function

    ''' <summary>
    ''' Recurses into children of nodes whose text matches. The second pass adds clones of
    ''' right-side nodes whose text is absent from the result.
    ''' </summary>
    Private Shared Sub NodeMerging(ByVal ARightNode As TreeNodeCollection, ByRef AResultNode As TreeNodeCollection)
        Dim ResultTreeNode, SourceTreeNode, TempResultTreeNode, TempSourceTreeNode As TreeNode
        For Each SourceTreeNode In AResultNode
            ResultTreeNode = Nothing
            For Each TempResultTreeNode In ARightNode
                If SourceTreeNode.Text = TempResultTreeNode.Text Then
                    ResultTreeNode = TempResultTreeNode
                End If
            Next
            If Not IsNothing(ResultTreeNode) Then
                NodeMerging(ResultTreeNode.Nodes, SourceTreeNode.Nodes)
            End If
        Next
        For Each TempSourceTreeNode In ARightNode
            SourceTreeNode = Nothing
            For Each ResultTreeNode In AResultNode
                If TempSourceTreeNode.Text = ResultTreeNode.Text Then
                    SourceTreeNode = ResultTreeNode
                End If
            Next
            If IsNothing(SourceTreeNode) AndAlso Not IsNothing(TempSourceTreeNode) Then
                AResultNode.Add(Clone(TempSourceTreeNode))
            End If
        Next
    End Sub
End Class
