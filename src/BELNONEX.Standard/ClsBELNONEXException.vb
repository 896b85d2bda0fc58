' Base exception for the library. On top of ApplicationException it records its creation time, a
' severity level, a purpose and a free Tag object. Shared helpers convert severities to and from
' names, and they only know the five levels None to Critical. Each constructor funnels into the
' four-parameter one. ToString(Boolean) is the point that derived classes override to append their
' own fields.
Imports System

<Serializable()> _
Public Class ClsBELNONEXException
    Inherits ApplicationException

    ''' <summary>
    ''' Underlying values run from 0 to 5. Danger and eFatalError are aliases with the same values
    ''' as Major and Critical, not extra levels.
    ''' </summary>
    Public Enum ESeverity
        None
        Warning
        Minor
        Major
        Critical
        ''' <summary>Not classified: lies outside the None..Critical range, handled by the Unknown flags.</summary>
        Unknown = 5
        Danger = Major
        eFatalError = Critical
    End Enum

    ''' <summary>
    ''' The aliases map onto the first four members, so only None has no alias.
    ''' </summary>
    Public Enum EPurpose
        Any
        LogOnly
        ShowOnly
        CustomOnly
        ''' <summary>For no channel of the exception handler.</summary>
        None
        General = Any
        Log = LogOnly
        Show = ShowOnly
        Custom = CustomOnly
        Developer = LogOnly
        eFunctional = Any
    End Enum

    ''' <summary>
    ''' Local time taken in the constructor, not when the exception is thrown.
    ''' </summary>
    Public TimeStamp As DateTime
    Public Severity As ESeverity
    Public Purpose As EPurpose
    ''' <summary>
    ''' Neither read nor set by this class.
    ''' </summary>
    Public Tag As Object

    Public Shared Function SeverityToString(ByVal ASeverity As ClsBELNONEXException.ESeverity) As String
        ' Stays empty for Unknown or any value outside None..Critical, so this function never
        ' throws.
        Dim sSeverity As String = ""

        Select Case ASeverity
            Case ESeverity.None
                sSeverity = "None"
            Case ESeverity.Warning
                sSeverity = "Warning"
            Case ESeverity.Minor
                sSeverity = "Minor"
            Case ESeverity.Major
                sSeverity = "Major"
            Case ESeverity.Critical
                sSeverity = "Critical"
        End Select
        Return sSeverity
    End Function

    ''' <summary>
    ''' Exact, case-sensitive match on the member names. Any other text, including empty, throws
    ''' ClsBELNONEXArgumentOutOfRange with that text as the value.
    ''' </summary>
    Public Shared Function StringToSeverity(ByVal AsText As String) As ClsBELNONEXException.ESeverity
        If AsText = "None" Then
            Return ESeverity.None
        ElseIf AsText = "Warning" Then
            Return ESeverity.Warning
        ElseIf AsText = "Minor" Then
            Return ESeverity.Minor
        ElseIf AsText = "Major" Then
            Return ESeverity.Major
        ElseIf AsText = "Critical" Then
            Return ESeverity.Critical
        End If

        ' Reached only when no name matched. The thrown exception itself has severity None and
        ' purpose Any.
        Throw New ClsBELNONEXArgumentOutOfRange("Severity", AsText, "Value is not a valid Severity", ClsBELNONEXException.ESeverity.None, ClsBELNONEXException.EPurpose.Any)
    End Function

    Public Sub New()
        Me.New("Unknown error", ClsBELNONEXException.ESeverity.None, ClsBELNONEXException.EPurpose.Any)
    End Sub

    Public Sub New(ByVal AsMessage As String)
        Me.New(AsMessage, ClsBELNONEXException.ESeverity.None, ClsBELNONEXException.EPurpose.Any)
    End Sub

    Public Sub New(ByVal AsMessage As String, _
                   ByVal AInnerException As Exception)
        Me.New(AsMessage, ClsBELNONEXException.ESeverity.None, ClsBELNONEXException.EPurpose.Any, AInnerException)
    End Sub

    Public Sub New(ByVal AsMessage As String, _
                   ByVal ASeverity As ClsBELNONEXException.ESeverity, _
                   ByVal APurpose As ClsBELNONEXException.EPurpose)
        Me.New(AsMessage, ASeverity, APurpose, Nothing)
    End Sub

    Public Sub New(ByVal AsMessage As String, _
                   Optional ByVal ASeverity As ClsBELNONEXException.ESeverity = ESeverity.None, _
                   Optional ByVal APurpose As ClsBELNONEXException.EPurpose = EPurpose.Any, _
                   Optional ByVal AInnerException As Exception = Nothing)
        ' The base receives only the message and inner exception. Severity, purpose and time are
        ' kept in this class's fields.
        MyBase.new(AsMessage, AInnerException)
        Severity = ASeverity
        ' DateTime.Now gives local time, so the stamp follows the machine's time zone.
        TimeStamp = DateTime.Now
        Purpose = APurpose
    End Sub

    ''' <summary>
    ''' Output is the timestamp line, the standard exception text (type, message, stack),
    ''' "DETAILS:", then Severity='…'. Subclasses append to that last line. With AbShowDate False
    ''' only the time of day is printed.
    ''' </summary>
    Public Overridable Overloads Function ToString(ByVal AbShowDate As Boolean) As String
        Dim sTimeStamp As String
        If AbShowDate Then
            sTimeStamp = ClsDates.ClsTimeStamp.ddMMyyyy_HHmmss_ms(TimeStamp)
        Else
            sTimeStamp = ClsDates.ClsTimeStamp.HHmmss_ms(TimeStamp)
        End If
        ' Severity.ToString uses the enum name, unlike SeverityToString, so Unknown prints as
        ' "Unknown" instead of empty text.
        Return sTimeStamp + vbCrLf + _
               MyBase.ToString() + vbCrLf + _
               "DETAILS:" + vbCrLf + _
               "Severity='" + Severity.ToString + "'"
    End Function

End Class
