' Gathers per-process memory, handle, thread and CPU-time figures as tab-separated lines in
' Header's column order, either as a shared text overview or appended to daily log files. The
' target folder and file name live in two Shared fields. The overloads that take a path or file
' name overwrite those fields for good, so later calls without arguments keep writing there.
' WriteToFile puts each file under a week folder and drops any write error.
Imports System.Runtime.InteropServices

Public Class ClsProcessInfo
    Inherits ClsObject


#Region "Attributes"

	''' <summary>
	''' Filled only by Refresh, one line per running process; a process that InfoOnProcess skips
	''' still contributes an empty line.
	''' </summary>
	Private Shared m_sOverview As String
	Private Shared m_sFileLocation As String = "c:\ProcessInfoLog\"
    Private Shared m_sFileName As String = "ProcessInfo"
#End Region

#Region "Construct/Destruct"
    Public Sub New()
        MyBase.New()
    End Sub

#End Region

#Region "Public Methods "
	Public	Shared Sub Refresh()
		Dim arrProcesses()	As Process
		
		arrProcesses = Process.GetProcesses
		m_sOverview = ""
		For	Each	AProcess As Process In arrProcesses
			m_sOverview = m_sOverview & InfoOnProcess(AProcess) & ControlChars.NewLine
		Next 
	End Sub

	''' <summary>
	''' Appends the Header row to the current day's file. Call it before the dumps so the columns
	''' are labelled; each call adds another header.
	''' </summary>
	Public Shared Sub WriteProcessInfoHeader()
		WriteToFile(m_sFileLocation, m_sFileName, Header & ControlChars.NewLine)
	End Sub

    ''' <summary>
    ''' Opens, appends to and closes the file once per process, with each line prefixed by the
    ''' current time and a tab. A skipped process leaves just the timestamp and the tab.
    ''' </summary>
    Public Shared Sub DumpProcessInfo()
        Dim arrProcesses As Process()

        arrProcesses = Process.GetProcesses
        For Each AProcess As Process In arrProcesses
			WriteToFile(m_sFileLocation, m_sFileName, Now.ToString & vbTab & InfoOnProcess(AProcess))
        Next
    End Sub
	Public Shared Sub DumpProcessInfo(AsPath As String, AsFileName As String)
		m_sFileLocation = AsPath
		m_sFileName 	= AsFileName
        DumpProcessInfo()
    End Sub

	Public Shared Sub DumpSpecificProcessInfo(AsProcessName As String)
		WriteToFile(m_sFileLocation, m_sFileName, Now.ToString & vbTab & InfoOnProcess(AsProcessName))
    End Sub

    ''' <summary>
    ''' The process name doubles as the file name here.
    ''' </summary>
    Public Shared Sub DumpSpecificProcessInfo(AsProcessName As String, AsPath As String)
		m_sFileLocation = AsPath
		m_sFileName 	= AsProcessName
        DumpSpecificProcessInfo(AsProcessName)
    End Sub

    Public Shared Sub DumpSpecificProcessInfo(AsProcessName As String, AsPath As String, AsFileName As String)
		m_sFileLocation = AsPath
		m_sFileName 	= AsFileName
		DumpSpecificProcessInfo(AsProcessName)
    End Sub

    ''' <summary>
    ''' Name matching ignores case. When several processes share the name, each match overwrites the
    ''' result, so only the last one in the list is returned; the result is "" when none matches.
    ''' </summary>
    Public Shared Function InfoOnProcess(AsProcessName As String) As String
        Dim arrProcesses As Process()

        arrProcesses = Process.GetProcesses

		InfoOnProcess = ""

		For Each AProcess As Process In arrProcesses
			' A process that has exited since the list was taken has no name any more.
			Try
				If UCase(AProcess.ProcessName) = UCase(AsProcessName) Then
					InfoOnProcess = InfoOnProcess(AProcess)
				End If
			Catch ex As InvalidOperationException
			End Try
		Next 
    End Function

	''' <summary>
	''' Output follows the order of the running-process list, not of AsProcessNames. A name listed
	''' twice yields its process's line twice, and lines are joined by newlines with none leading.
	''' </summary>
	Public Shared Function InfoOnProcesses(AsProcessNames As ClsStringCollection) As String
    	Dim arrProcesses() As Process
    	
        arrProcesses = Process.GetProcesses
        Dim sProcess As String
		InfoOnProcesses = ""

        For Each AProcess As Process In arrProcesses
            For Each sProcess In AsProcessNames
                Try
                    If UCase(AProcess.ProcessName) = UCase(sProcess) Then
                        If InfoOnProcesses <> "" Then InfoOnProcesses += ControlChars.NewLine
                        InfoOnProcesses += InfoOnProcess(AProcess)
                    End If
                Catch ex As InvalidOperationException
                End Try
            Next
        Next 
    End Function
    
    ''' <summary>
    ''' Only the first line of a multi-process result carries the timestamp.
    ''' </summary>
    Public Shared Sub DumpSpecificProcessesInfo(AsProcessNames As ClsStringCollection)
		WriteToFile(m_sFileLocation, m_sFileName, Now.ToString & vbTab & InfoOnProcesses(AsProcessNames))
    End Sub

    Public Shared Sub DumpSpecificProcessesInfo(AsProcessNames As ClsStringCollection, AsPath As String, AsFileName As String)
		m_sFileLocation = AsPath
		m_sFileName 	= AsFileName
		DumpSpecificProcessesInfo(AsProcessNames) 
    End Sub
#End Region

#Region "private Shared Functions"
	''' <summary>
	''' Sizes are divided by 1024 with "/", which gives KB as a Double in the current culture, e.g.
	''' 10500 bytes gives "10.25390625". The column order must match Header. Idle, a process whose
	''' times are denied to this user and one that has exited meanwhile return an empty string.
	''' </summary>
	Private	Shared Function InfoOnProcess(AsProcess As Process) As String
		Dim sLine	As String
		
        InfoOnProcess = ""
        Try
            If AsProcess.ProcessName.ToUpper <> "IDLE" Then
				sLine = AsProcess.ProcessName  & vbTab & _
				(AsProcess.NonpagedSystemMemorySize64 / 1024).ToString & vbTab & _
				(AsProcess.PagedMemorySize64 / 1024).ToString & vbTab & _
				(AsProcess.PagedSystemMemorySize64 / 1024).ToString & vbTab & _
				(AsProcess.PeakPagedMemorySize64 / 1024).ToString & vbTab & _
				(AsProcess.PeakVirtualMemorySize64 / 1024).ToString & vbTab & _
				(AsProcess.PrivateMemorySize64 / 1024).ToString & vbTab & _
				AsProcess.PrivilegedProcessorTime.ToString & vbTab & _
				AsProcess.Responding.ToString & vbTab & _
				AsProcess.Threads.Count & vbTab & _
				AsProcess.TotalProcessorTime.ToString & vbTab & _
				AsProcess.UserProcessorTime.ToString & vbTab & _
				(AsProcess.VirtualMemorySize64 / 1024).ToString & vbTab & _
				AsProcess.HandleCount.ToString
				InfoOnProcess = sLine
            End If
        Catch ex As System.ComponentModel.Win32Exception
        Catch ex As InvalidOperationException
        End Try
    End Function

    ''' <summary>
    ''' Builds
    ''' &lt;AsPath&gt;\Week&lt;yy&gt;&lt;ww&gt;\&lt;AsFileName&gt;_&lt;year&gt;_&lt;month&gt;_&lt;day&gt;.txt,
    ''' creates the folder when absent and appends AsText as one line. Weeks start on Monday, and
    ''' the first week with four days in the new year is week 1. Month and day are not zero-padded,
    ''' so month 3, day 9 gives "_3_9".
    ''' </summary>
    Private Shared Sub WriteToFile(AsPath As String, AsFileName As String, AsText As String)

        Dim objWriter As System.IO.StreamWriter
		Dim sFilename As string

        Try

            'nieuw path -> werk met weeknummer

            If AsPath.EndsWith("\") Then
                ' Both branches leave exactly one separator before and after the week folder,
                ' whether or not AsPath ends in a backslash.
                AsPath = AsPath + "Week" + Format(Now, "yy") + Format(DatePart(DateInterval.WeekOfYear, Now, FirstDayOfWeek.Monday, FirstWeekOfYear.FirstFourDays), "00") + "\"
            Else
                AsPath = AsPath + "\Week" + Format(Now, "yy") + Format(DatePart(DateInterval.WeekOfYear, Now, FirstDayOfWeek.Monday, FirstWeekOfYear.FirstFourDays), "00") + "\"
            End If

            'controle bestaan
            If Not System.IO.Directory.Exists(AsPath) Then System.IO.Directory.CreateDirectory(AsPath)


			sFilename =	AsPath + AsFileName + "_" + Now.Year.ToString + "_" +  Now.Month.ToString + "_" +  Now.Day.ToString + ".txt"
			
			' True opens the file for append and creates it when missing.
			objWriter = New System.IO.StreamWriter(sFilename, True)
			objWriter.WriteLine(AsText)
			objWriter.Close()
			objWriter = Nothing
				
        Catch
        End Try
	End Sub

#End Region

#Region "Public Properties"
	Public	Shared	ReadOnly	Property		Header() As String
        Get
			Return "ProcessName" & vbTab & _
			"NonpagedSystemMemorySize" & vbTab & _
			"PagedMemorySize" & vbTab & _
			"PagedSystemMemorySize" & vbTab & _
			"PeakPagedMemorySize" & vbTab & _
			"PeakVirtualMemorySize" & vbTab & _
			"PrivateMemorySize" & vbTab & _
			"PrivilegedProcessorTime" & vbTab & _
			"Responding" & vbTab & _
			"Threads.Count" & vbTab & _
			"TotalProcessorTime" & vbTab & _
			"UserProcessorTime" & vbTab & _
			"VirtualMemorySize" & vbTab & _
			"HandleCount"
        End Get
    End Property

	Public Shared Property FileLocation() As String
		Get
			Return  m_sFileLocation
		End Get
		Set(value As String)
			m_sFileLocation	= value
		End Set
	End Property 
	Public Shared Property FileName() As String
		Get
			Return  m_sFileName
		End Get
		Set(value As String)
			m_sFileName	= value
		End Set
	End Property 
	''' <summary>
	''' Each read enumerates all processes again through Refresh, so two reads can differ.
	''' </summary>
	Public	Shared	ReadOnly	Property	OverViewAllProcesses() As	String
		Get
			Refresh()
			OverViewAllProcesses = m_sOverview
		End Get
	End Property
#End Region
End Class
