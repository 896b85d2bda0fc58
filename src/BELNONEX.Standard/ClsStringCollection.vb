'''<summary>Strings stored in a String collection</summary>
Public Class ClsStringCollection
    Inherits ClsCollectionBase

    Public Overrides Sub Dispose()
        ' Empties the list before the base disposal runs.
        Clear()
        MyBase.Dispose()
    End Sub

    Public Sub Add(ByVal AsString As String)
        List.Add(AsString)
    End Sub

    Public Sub Remove(ByVal AsString As String)
        List.Remove(AsString)
    End Sub

    Public ReadOnly Property Strings() As String()
        Get
            ' An upper bound of Count - 1 gives exactly Count slots, so an empty collection yields
            ' a zero-length array.
            Dim arrsResults(Count - 1) As String
            List.CopyTo(arrsResults, 0)
            Return arrsResults
        End Get
    End Property

    Default Public ReadOnly Property Item(ByVal AiIndex As Integer) As String
        Get
            Return CType(List.Item(AiIndex), String)
        End Get
    End Property

End Class
