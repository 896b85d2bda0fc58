''' <summary>
''' Base class that gives derived types a disposed flag and a free Tag object slot. Dispose here
''' only sets the flag; IsInstantiated reports False for Nothing or a disposed object and True
''' otherwise.
''' </summary>
Public Class ClsObject
    Implements IDisposable


    Protected FbDisposed As Boolean = False
    Protected FoTag As Object

    Public Overridable Sub Dispose() Implements System.IDisposable.Dispose
        FbDisposed = True
    End Sub
    Public Overridable ReadOnly Property Disposed() As Boolean
        Get
            Return FbDisposed
        End Get
    End Property
    Public Overridable Property Tag() As Object
        Get
            Return FoTag
        End Get
        Set(value As Object)
            FoTag = value
        End Set
    End Property

    Public Shared Function IsInstantiated(ByVal AObject As ClsObject) As Boolean
        If IsNothing(AObject) OrElse AObject.Disposed Then
            IsInstantiated = False
        Else
            IsInstantiated = True
        End If
    End Function
End Class
