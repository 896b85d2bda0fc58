''' <summary>
''' Logger with different log-values
''' </summary>
Public Class ClsLogger
    Inherits ClsObject

    ''' <summary>
    ''' What might be logged
    ''' </summary>
    <Flags()>
    Public Enum LogTypeEnum As Integer
        ErrorLog = 1
        EventLog = 2
        InfoLog = 4
        DebugLog = 8
        AllLog = ErrorLog Or EventLog Or InfoLog Or DebugLog
        ''' <summary>Handled exceptions, written by the exception handler.</summary>
        NORMAL = 16
        ''' <summary>Entries that must survive any filter, such as an emergency shut down.</summary>
        ESSENTIAL = 32
    End Enum

    ''' <summary>
    ''' On which level we log (this is irrelevant for Debug and error log atm)
    ''' </summary>
    Public Enum LogLevelEnum
        LogNothing = 0
        LogMinimum = 1
        LogCritical = 2
        LogStandard = 3
        LogMany = 4
        LogAll = 5
    End Enum

    ''' <summary>
    ''' Variables
    ''' </summary>
    Private LogList As SortedList
    Private LogPath As String
    Private ErrorLogEnabled As Boolean
    Private EventLogEnabled As Boolean
    Private InfoLogEnabled As Boolean
    Private DebugLogEnabled As Boolean

    <System.ComponentModel.DefaultValue(CInt(LogTypeEnum.AllLog)), System.ComponentModel.Description("Which loggings should be enabled")>
    Public Property LogsToEnable() As LogTypeEnum
        Get
            Return IIf(ErrorLogEnabled, LogTypeEnum.ErrorLog, 0) Or IIf(EventLogEnabled, LogTypeEnum.EventLog, 0) Or IIf(InfoLogEnabled, LogTypeEnum.InfoLog, 0) Or IIf(DebugLogEnabled, LogTypeEnum.DebugLog, 0)
        End Get
        Set(ByVal value As LogTypeEnum)
            ' Each flag is set on its own, so AllLog enables all four.
            ErrorLogEnabled = (value And LogTypeEnum.ErrorLog) <> 0
            EventLogEnabled = (value And LogTypeEnum.EventLog) <> 0
            InfoLogEnabled = (value And LogTypeEnum.InfoLog) <> 0
            DebugLogEnabled = (value And LogTypeEnum.DebugLog) <> 0
        End Set
    End Property

    Private myLogLevel As LogLevelEnum = LogLevelEnum.LogAll

    <System.ComponentModel.DefaultValue(CInt(LogLevelEnum.LogAll)), System.ComponentModel.Description("On what level should be logged")>
    Public Property LogSize() As LogLevelEnum
        Get
            Return myLogLevel
        End Get
        Set(ByVal value As LogLevelEnum)
            myLogLevel = value
        End Set
    End Property

    ''' <summary>
    ''' Default constructor
    ''' </summary>
    ''' <remarks></remarks>
    Sub New()
        MyBase.New()
        Me.LogList = New SortedList
        Me.LogPath = "C:\Temp\"
        Me.LogsToEnable = LogTypeEnum.AllLog
    End Sub

    Sub New(ByVal AsLogPath As String)
        Me.New()
        Me.LogPath = AsLogPath
    End Sub

    Public Overrides Sub Dispose()
        ' Flush must run first, so text below the 4000-character threshold is written before the
        ' object goes away.
        Flush()
        MyBase.Dispose()
    End Sub


#Region "Write"
    ''' <summary>
    ''' Write a exception (only Error-Log atm)
    ''' </summary>
    ''' <param name="msgType">Log-Type</param>
    ''' <param name="AException">Exception</param>
    Public Sub Write(ByVal msgType As LogTypeEnum, ByVal AException As ClsBELNONEXException)
        ' The exception's own timestamp is used rather than the current time.
        Write(msgType, AException.TimeStamp, AException.ToString(True))
    End Sub

    ''' <summary>
    ''' Write a Log
    ''' </summary>
    ''' <param name="msgType"></param>
    ''' <param name="msgText"></param>
    ''' <remarks></remarks>
    Public Sub Write(ByVal msgType As LogTypeEnum, ByVal msgText As String)
        ' The enum name becomes the log name. A combined value such as ErrorLog Or InfoLog yields
        ' "ErrorLog, InfoLog" as the file prefix.
        Write(msgType, Now(), msgText)
    End Sub

    ''' <summary>
    ''' A message of the four LogsToEnable types is dropped when none of its types is enabled;
    ''' NORMAL and ESSENTIAL are always written.
    ''' </summary>
    Public Sub Write(ByVal msgType As LogTypeEnum, ByVal AdTimeStamp As DateTime, ByVal msgText As String)
        If (msgType And LogTypeEnum.AllLog) <> 0 AndAlso (msgType And LogsToEnable) = 0 Then Return
        Write(msgType.ToString, AdTimeStamp, msgText)
    End Sub

    Public Sub Write(ByVal msgType As LogTypeEnum, ByVal msgText As String, ByVal LogLevel As LogLevelEnum)
        Write(msgType, Now(), msgText, LogLevel)
    End Sub

    Public Sub Write(ByVal msgType As LogTypeEnum, ByVal AdTimeStamp As DateTime, ByVal msgText As String, ByVal LogLevel As LogLevelEnum)
        ' A message passes when its level is at or below LogSize. With LogNothing set, only
        ' LogNothing messages get through.
        If myLogLevel >= LogLevel Then Write(msgType, AdTimeStamp, msgText)
    End Sub


    Public Sub Write(ByVal LogName As String, ByVal msgText As String, ByVal LogLevel As LogLevelEnum)
        Write(LogName, Now(), msgText, LogLevel)
    End Sub

    Public Sub Write(ByVal LogName As String, ByVal AdTimeStamp As DateTime, ByVal msgText As String, ByVal LogLevel As LogLevelEnum)
        If myLogLevel >= LogLevel Then
            Write(LogName, AdTimeStamp, msgText)
        End If
    End Sub

    Public Sub Write(ByVal LogName As String, ByVal msgText As String)
        Write(LogName, Now(), msgText)
    End Sub

    ''' <summary>
    ''' Write a log
    ''' </summary>
    ''' <param name="LogName">Name of the Log</param>
    ''' <param name="msgText">Message</param>
    ''' <remarks></remarks>
    Public Sub Write(ByVal LogName As String, ByVal AdTimeStamp As DateTime, ByVal msgText As String)
        Dim objMessageText As New Text.StringBuilder
        Dim sPath As String = LogPath
        Try
            If Not LogList.ContainsKey(LogName) Then
                LogList.Add(LogName, New Text.StringBuilder)
            End If
        Catch ex As Exception
            'Do nothing, while everything is fine
        End Try
        Try
            ' If the lookup fails, the message goes into the local builder and is lost without an
            ' error.
            objMessageText = LogList.Item(LogName)
            objMessageText.Append(vbNewLine)
            ' Each entry starts with a line break, then its timestamp and ": ".
            objMessageText.Append(ClsDates.ClsTimeStamp.ddMMyyyy_HHmmss(AdTimeStamp) & ": ")
            objMessageText.Append(msgText)
        Catch ex As Exception
            'Do Nothing
        End Try

        ' Buffers are written only once they pass 4000 characters. Smaller buffers stay in memory
        ' until Flush or Dispose.
        If objMessageText.Length > 4000 Then 'Max SIZE 4K/LogFile/i
            Try
                If sPath.EndsWith("\") Then
                    ' The folder is "Week", the two-digit year, then the two-digit week number,
                    ' with weeks starting Monday and week 1 being the first with four days. Week 7
                    ' of a year ending in 24 gives "Week2407".
                    sPath = sPath & "Week" & Format(Now, "yy") & Format(DatePart(DateInterval.WeekOfYear, Now, FirstDayOfWeek.Monday, FirstWeekOfYear.FirstFourDays), "00") & "\"
                Else
                    sPath = sPath & "\Week" & Format(Now, "yy") & Format(DatePart(DateInterval.WeekOfYear, Now, FirstDayOfWeek.Monday, FirstWeekOfYear.FirstFourDays), "00") & "\"
                End If

                If (Not System.IO.Directory.Exists(sPath)) Then System.IO.Directory.CreateDirectory(sPath)
                ' Opened in append mode, so repeated writes on the same day add to one file. Month
                ' and day are not zero-padded, so month 3 day 5 ends in "_3_5.txt".
                ' End Using closes the file also when the write throws.
                Using objLogFile As New IO.StreamWriter(sPath & LogName & "_" & Now.Year.ToString & "_" & Now.Month.ToString & "_" & Now.Day.ToString & ".txt", True)
                    objLogFile.WriteLine(objMessageText.ToString)
                End Using
                ' The buffer is cleared only after the file write succeeds. If the write throws,
                ' the text is kept and retried on the next write or flush.
                objMessageText.Remove(0, objMessageText.Length)
            Catch exc2 As Exception
            End Try
        End If
    End Sub

    ''' <summary>
    ''' Write to all-log
    ''' </summary>
    ''' <param name="AdTimeStamp"></param>
    ''' <param name="AsMessage"></param>
    ''' <remarks></remarks>
    Public Sub WriteAll(ByVal AdTimeStamp As DateTime, ByVal AsMessage As String)
        Write(LogTypeEnum.AllLog, AdTimeStamp, AsMessage)
    End Sub

#End Region

    ''' <summary>
    ''' Writes all Logs down
    ''' </summary>
    ''' <remarks></remarks>
    Public Sub Flush()
        Dim objMessageText As New Text.StringBuilder
        Dim sKey As String
        Dim sPath As String = Me.LogPath
        ' Every known log is opened, so a log with an empty buffer still gets its day file
        ' created.
        For Each sKey In LogList.Keys
            Try
                objMessageText = LogList.Item(sKey)

                ' The path is reset for each key so week folders do not pile up across iterations.
                sPath = LogPath
                If sPath.EndsWith("\") Then
                    sPath = sPath & "Week" & Format(Now, "yy") & Format(DatePart(DateInterval.WeekOfYear, Now, FirstDayOfWeek.Monday, FirstWeekOfYear.FirstFourDays), "00") & "\"
                Else
                    sPath = sPath & "\Week" & Format(Now, "yy") & Format(DatePart(DateInterval.WeekOfYear, Now, FirstDayOfWeek.Monday, FirstWeekOfYear.FirstFourDays), "00") & "\"
                End If
                If (Not System.IO.Directory.Exists(sPath)) Then System.IO.Directory.CreateDirectory(sPath)
                Using objLogFile As New IO.StreamWriter(sPath & sKey & "_" & Now.Year.ToString & "_" & Now.Month.ToString & "_" & Now.Day.ToString & ".txt", True)
                    objLogFile.Write(objMessageText.ToString)
                End Using
                objMessageText.Remove(0, objMessageText.Length)
            Catch ex As Exception
            End Try
        Next
    End Sub

End Class
