Imports System.Runtime.InteropServices

Public Class ClsProcessKiller

	''' <summary>
	''' Returns the main module file name, e.g. "notepad.exe", instead of ProcessName, "notepad".
	''' System and Idle keep ProcessName, and so does a process whose modules deny access. A process
	''' that has exited since the list was taken gives "" and matches no name.
	''' </summary>
	Private Shared Function GetProcessName(ByVal p As Process) As String
		Dim ModuleName As String = ""
		' In windows xp the "system" and "idle" process do not have Modules (you'll get a access denied exception)

		Try
			ModuleName = p.ProcessName
			If ModuleName.ToUpper() <> "SYSTEM" AndAlso ModuleName.ToUpper() <> "IDLE" Then
				If p.MainModule IsNot Nothing Then
					ModuleName = p.MainModule.ModuleName
				End If
			End If
		Catch ex As System.ComponentModel.Win32Exception
		Catch ex As InvalidOperationException
		End Try

		Return ModuleName
	End Function

	''' <summary>
	''' Each matching process is first asked to close its main window. It is killed only if
	''' CloseMainWindow returns False. The method does not wait for any process to exit.
	''' </summary>
	public Shared Sub KillProcess(ByVal ProcessName As String)
		Dim arrProcesses() As Process = Process.GetProcesses
		Dim i As Integer
		Dim bSuccess As Boolean
		Dim myProcess As Process = Nothing
		If arrProcesses.Length >= 1 Then
			For i = 0 To arrProcesses.Length - 1
				If UCase(GetProcessName(arrProcesses(i))) = _
					UCase(ProcessName) Then
					myProcess = arrProcesses(i)
					bSuccess = myProcess.CloseMainWindow()
					If Not bSuccess Then
						myProcess.Kill()
					End If
				End If
			Next
		End If
		For Each myProcess In arrProcesses
			myProcess.Dispose()
		Next
		myProcess.Dispose()
	End Sub
End Class
