' Reconciles Windows Forms TreeNode collections by node Text, level by level and recursively.
' Equalize edits the subject in place: subject nodes with no image node of the same text are
' removed, matches recurse, and missing image nodes are added as clones. MergeNodes builds a union
' instead. It clones the left nodes into a new TreeView, then NodeMerging recurses into matches
' and appends right nodes that the left lacks as clones, leaving both inputs unchanged.
Imports System
Imports System.Windows.Forms

Public Class ClsTreeMerger

    Protected Shared Function Clone(ByVal ANode As TreeNode) As TreeNode
        ' TreeNode.Clone copies the whole subtree, so added nodes bring their children along.
        Return CType(ANode.Clone, TreeNode)
    End Function

    Public Shared Sub Equalize(ByRef ASubjectNodes As TreeNodeCollection, ByVal AImageNodes As TreeNodeCollection)
        Dim SubjectNode, ImageNode, CandidateNode As TreeNode
        Dim bFound As Boolean
        Dim iIndex As Integer
        ' Runs backwards so that Remove does not shift the indexes still to be visited.
        For iIndex = ASubjectNodes.Count - 1 To 0 Step -1
            SubjectNode = ASubjectNodes(iIndex)
            ImageNode = Nothing
            For Each CandidateNode In AImageNodes
                ' There is no Exit For, so with duplicate texts the last matching image node wins.
                If SubjectNode.Text = CandidateNode.Text Then
                    ImageNode = CandidateNode
                End If
            Next
            If IsNothing(ImageNode) Then
                SubjectNode.Remove()
            Else
                Equalize(SubjectNode.Nodes, ImageNode.Nodes)
            End If
        Next
        For Each ImageNode In AImageNodes
            bFound = False
            For Each SubjectNode In ASubjectNodes
                If ImageNode.Text = SubjectNode.Text Then
                    bFound = True
                End If
            Next
            If Not bFound Then
                ' The clone is a new node, so the image tree keeps its own nodes.
                ASubjectNodes.Add(Clone(ImageNode))
            End If
        Next
    End Sub

    Public Shared Function MergeNodes(ByVal ALeftNode As TreeNodeCollection, ByVal ARightNode As TreeNodeCollection) As TreeNodeCollection
        Dim Tree As New TreeView
        Dim LeftNode As TreeNode
        For Each LeftNode In ALeftNode
            Tree.Nodes.Add(Clone(LeftNode))
        Next
        NodeMerging(ARightNode, Tree.Nodes)
        ' These nodes belong to the new TreeView and must be removed from it before they can be
        ' added to another tree.
        Return Tree.Nodes
    End Function

    Private Shared Sub NodeMerging(ByVal ARightNode As TreeNodeCollection, ByRef AResultNode As TreeNodeCollection)
        Dim ResultNode, RightNode, MatchingResultNode, MatchingRightNode As TreeNode
        ' Matches recurse first, and unmatched right nodes are appended only afterwards, so this
        ' loop never visits them.
        For Each ResultNode In AResultNode
            MatchingRightNode = Nothing
            For Each RightNode In ARightNode
                If ResultNode.Text = RightNode.Text Then
                    MatchingRightNode = RightNode
                End If
            Next
            If Not IsNothing(MatchingRightNode) Then
                NodeMerging(MatchingRightNode.Nodes, ResultNode.Nodes)
            End If
        Next
        For Each RightNode In ARightNode
            MatchingResultNode = Nothing
            For Each ResultNode In AResultNode
                If RightNode.Text = ResultNode.Text Then
                    MatchingResultNode = ResultNode
                End If
            Next
            ' A right node whose text already exists is merged into that node instead of being
            ' duplicated.
            If IsNothing(MatchingResultNode) AndAlso Not IsNothing(RightNode) Then
                AResultNode.Add(Clone(RightNode))
            End If
        Next
    End Sub
End Class
