Imports System.Threading
Public Class ClsPrevInstance

#Region "Attributes"
    Private Shared FMutex As Mutex
#End Region

    ''' <summary>
    ''' lbCreatedNew is False when the named mutex already existed. The Shared field keeps the mutex
    ''' referenced.
    ''' </summary>
    Public Shared Function FirstInstanceAlreadyStarted(ByVal AsMutexName As String) As Boolean
        Dim lbCreatedNew As Boolean
        FMutex = New Mutex(False, AsMutexName, lbCreatedNew)
        If lbCreatedNew Then
            Return False
        Else
            Return True
        End If
    End Function

End Class
