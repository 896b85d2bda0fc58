Imports System.Threading
Public Class ClsPrevInstance

#Region "Attributes"
    Private Shared mtx As Mutex
#End Region

    ''' <summary>
    ''' CreateNew is False when the named mutex already existed. The Shared field keeps the mutex
    ''' referenced.
    ''' </summary>
    Public Shared Function FirstInstanceAlreadyStarted(ByVal AsMutexName As String) As Boolean
        Dim CreateNew As Boolean
        mtx = New Mutex(False, AsMutexName, CreateNew)
        If CreateNew Then
            Return False
        Else
            Return True
        End If
    End Function

End Class
