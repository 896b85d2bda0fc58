' Typed wrapper over ClsCollectionBase's List that accepts and returns StringBuilder instances.
Imports System.Text

'''<summary>Stores StringBuilders</summary>
Public Class ClsStringBuilderCollection
    Inherits ClsCollectionBase

    Public Overridable Function Add(ByVal AStringBuilder As StringBuilder) As StringBuilder
        List.Add(AStringBuilder)
        ' Returns the same instance so the caller can keep appending to it.
        Return AStringBuilder
    End Function

    Public Overridable Sub Remove(ByVal AStringBuilder As StringBuilder)
        List.Remove(AStringBuilder)
    End Sub

    Default Public Overridable ReadOnly Property Item(ByVal AiIndex As Integer) As StringBuilder
        Get
            ' The cast fails if the list holds an object of another type.
            Return CType(List.Item(AiIndex), StringBuilder)
        End Get
    End Property

End Class
