''' <summary>
''' Base of the library's typed collections: a CollectionBase whose Dispose can be overridden.
''' </summary>
Public MustInherit Class ClsCollectionBase
    Inherits CollectionBase
    Implements IDisposable

    Public Overridable Sub Dispose() Implements IDisposable.Dispose
    End Sub

End Class
