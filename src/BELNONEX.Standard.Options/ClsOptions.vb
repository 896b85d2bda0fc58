' Shows the settings of a configuration store as a Windows Forms tree and forwards key lookups to
' that store. GenTreeNodeCollection walks every setting in the store and hands its key to
' AddSetting. AddSetting uses GetNextTag to split the key at dots into a path of nodes, and
' AddOrGetExistingNode, with GetNodeByText, reuses or creates a node for each part. The leaf
' node's Tag receives the ClsSetting, so shared prefixes become group nodes. The store is either
' opened from a file by the constructor and owned, or assigned through Settings and left to the
' caller.
Imports System.Windows.Forms

''' <summary>
''' Handles group-leveled Settings for a TreeNode object.
''' </summary>
Public Class ClsOptions
    Inherits ClsObject

#Region "Fields"
    ''' <summary>
    ''' The store whose settings feed the tree and all key lookups; it is Nothing until the file
    ''' constructor runs or Settings is assigned.
    ''' </summary>
    Protected FSettings As ClsSettings
    ''' <summary>
    ''' True only after the file constructor has created the store, and it decides whether Dispose
    ''' also disposes FSettings.
    ''' </summary>
    Protected FbOwner As Boolean
#End Region

#Region "Constructors"
    ''' <summary>
    ''' FSettings stays Nothing, so Settings must be assigned before GenTreeNodeCollection, which
    ''' otherwise throws ApplicationException.
    ''' </summary>
    Public Sub New()
        FbOwner = False
    End Sub

    Public Sub New(AsConfigFile As String)
        ' AutoSave is on, so every change made through these settings is written to the file at
        ' once. Ownership is set after the Settings setter, which clears it.
        Settings = New ClsSettings(AsConfigFile, True)
        FbOwner = True
    End Sub
#End Region

#Region "Methods"
    Public Overrides Sub Dispose()
        ' A store assigned through Settings is not disposed here, because its owner is the caller.
        If FbOwner Then FSettings.Dispose()
        MyBase.Dispose()
    End Sub

    ''' <summary>
    ''' Returns the node in ANodes whose text matches, or adds a new one. A match counts as a
    ''' duplicate only when it already holds a setting in its Tag and is being added as a leaf. For
    ''' example, listing key "A.B" twice throws on the second "B". Key "A" followed by "A.B" reuses
    ''' the tagged "A" node as a group.
    ''' </summary>
    Protected Overridable Function AddOrGetExistingNode(ANodes As TreeNodeCollection, AsText As String, AbIsGroup As Boolean) As TreeNode
        Dim lNode As TreeNode

        lNode = GetNodeByText(ANodes, AsText)
        If IsNothing(lNode) Then
            Return ANodes.Add(AsText)
        Else
            If Not IsNothing(lNode.Tag) And Not AbIsGroup Then
                Throw New ClsBELNONEXException("Setting already declared in this group.", ClsBELNONEXException.ESeverity.Warning)
            Else
                Return lNode
            End If
        End If
    End Function

    ''' <summary>
    ''' Consumes the identifier one segment at a time and descends into each node's children. The
    ''' second argument is True while segments remain, so only the last segment is treated as a
    ''' leaf. For example, "View.Colors.Back" yields groups "View" and "Colors" and returns leaf
    ''' "Back". An identifier with no text besides dots returns Nothing.
    ''' </summary>
    Protected Overridable Function AddSetting(ANodeCollection As TreeNodeCollection, AsIdentifier As String) As TreeNode
        Dim lsTag As String = ""
        Dim lNode As TreeNode = Nothing
        Dim lNodes As TreeNodeCollection = ANodeCollection
        Dim lsBackup As String = AsIdentifier

        Try
            While GetNextTag(AsIdentifier, lsTag)
                lNode = AddOrGetExistingNode(lNodes, lsTag, AsIdentifier <> "")
                lNodes = lNode.Nodes
            End While
            Return lNode
        Catch ex As Exception
            ' lsBackup keeps the full identifier for the message, because GetNextTag has already
            ' consumed AsIdentifier.
            Throw New ClsBELNONEXException("Cannot add Setting """ & lsBackup & """ to NodeCollection: " & ex.Message, , , ex)
        End Try
    End Function

    ''' <summary>
    ''' Splits the part before the first dot into AsTag and leaves the rest in AsIdentifier. It
    ''' returns False only when nothing is left. For example, "A..B" gives "A" with rest ".B". The
    ''' next call trims the leading dot and gives "B" with rest "". The third call returns False.
    ''' </summary>
    Protected Overridable Function GetNextTag(ByRef AsIdentifier As String, ByRef AsTag As String) As Boolean
        Dim liDotIndex As Integer = AsIdentifier.IndexOf(".")

        Select Case liDotIndex
            Case -1
                If AsIdentifier.Length > 0 Then
                    AsTag = AsIdentifier
                    AsIdentifier = ""
                    Return True
                Else
                    Return False
                End If
            ' Leading dots are dropped and the split is retried, so empty segments never become
            ' nodes.
            Case 0
                AsIdentifier = AsIdentifier.TrimStart("."c)
                Return GetNextTag(AsIdentifier, AsTag)
            Case Is > 0
                AsTag = AsIdentifier.Substring(0, liDotIndex)
                AsIdentifier = AsIdentifier.Substring(liDotIndex + 1)
                Return True
        End Select
    End Function

    ''' <summary>
    ''' Linear search that returns the first node whose text equals AsText, or Nothing.
    ''' </summary>
    Protected Overridable Function GetNodeByText(ANodes As TreeNodeCollection, AsText As String) As TreeNode
        For Each lNode As TreeNode In ANodes
            If lNode.Text = AsText Then
                Return lNode
            End If
        Next
        Return Nothing
    End Function

    Public Overridable Function ItemExists(AsKey As String) As Boolean
        Return Settings.ItemExists(AsKey)
    End Function

    ''' <summary>
    ''' AbUserOnly keeps only settings whose UserEdit is True. Each For Each pass reads the items
    ''' fresh from the store's XML. The Tag is set on the leaf returned by AddSetting.
    ''' </summary>
    Public Overridable Sub GenTreeNodeCollection(ATree As TreeNodeCollection, AbUserOnly As Boolean)
        If IsNothing(FSettings) Then Throw New System.ApplicationException("Settings are not correctly instantiated.")
        For Each lAppSetting As ClsSetting In FSettings
            If lAppSetting.UserEdit Or Not AbUserOnly Then AddSetting(ATree, lAppSetting.Key).Tag = lAppSetting
        Next
    End Sub
#End Region

#Region "Properties"
    Default Public Overridable ReadOnly Property Items(AsKey As String) As ClsSetting
        Get
            Return Settings(AsKey)
        End Get
    End Property

    ''' <summary>
    ''' The setter clears ownership, so a store assigned here is never disposed by this object.
    ''' </summary>
    Public Overridable Property Settings As ClsSettings
        Get
            Return FSettings
        End Get
        Set(value As ClsSettings)
            FSettings = value
            FbOwner = False
        End Set
    End Property
#End Region

End Class
