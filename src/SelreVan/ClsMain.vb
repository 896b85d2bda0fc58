Imports BELNONEX.Standard


Public Class ClsMain

#Region " Attributes "

    Private Shared FctrlApplication As ClsCtrlApplication
    Private Shared FbInitialized As Boolean = False

#End Region


#Region " Startup Methods and Event Handlers "

    ''' <summary>
    ''' Runs on the first idle, once Application.Run has started the message loop. The handler is
    ''' removed first, so the idle raised by DoEvents during start-up does not run it again.
    ''' </summary>
    Private Shared Sub OnApplicationIdle(ByVal sender As Object, ByVal e As EventArgs)
        RemoveHandler Application.Idle, AddressOf OnApplicationIdle
        FctrlApplication = New ClsCtrlApplication(GetType(ClsCtrlApplication).Assembly)

        Try
            FctrlApplication.Initialize()

            ' Set only after Initialize returns, so OnApplicationExit deinitializes only a
            ' controller that finished initializing.
            FbInitialized = True

            FctrlApplication.Execute()
        Catch ex As Exception
            Try
                ' Appends to the log file. Any failure writing it is swallowed, so the message
                ' box still appears.
                Dim lStreamWriter As New IO.StreamWriter(Application.StartupPath & "\BELNONEXUnhandled.err", True)
                lStreamWriter.WriteLine(ClsDates.ClsTimeStamp.ddMMyyyy_HHmmss(Now) & " Application terminated due to an unhandled exception." & vbCrLf & vbCrLf & ex.ToString() & vbCrLf & vbCrLf)
                lStreamWriter.Close()
            Catch exFile As Exception
            End Try

            MessageBox.Show("A fatal error occurred: " & vbNewLine & vbNewLine & ex.Message, "Fatal error", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Application.Exit()
        End Try
    End Sub

    Private Shared Sub OnApplicationExit(ByVal sender As Object, ByVal e As EventArgs)
        ' Deinitialize the active controller if initialization was OK
        If FbInitialized Then FctrlApplication.Deinitialize()

        If ClsObject.IsInstantiated(FctrlApplication) Then FctrlApplication.Dispose()
    End Sub

    <STAThread()> _
    Public Shared Sub Main()
        ' Application.Run is called without a form, so the loop keeps running until
        ' Application.Exit is called.
        AddHandler Application.Idle, AddressOf OnApplicationIdle
        AddHandler Application.ApplicationExit, AddressOf OnApplicationExit

        Try
            Application.Run()
        Finally
            RemoveHandler Application.ApplicationExit, AddressOf OnApplicationExit
        End Try
    End Sub

#End Region

End Class
