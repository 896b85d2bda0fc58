' Carries the name and the value, as text, of an argument that fell outside its valid range, on
' top of the message, severity and purpose kept by ClsBELNONEXException. Each shorter constructor
' chains to a longer one and ends in the six-parameter constructor. A missing name or value
' becomes "Undefined", and a missing message becomes a fixed range message. ToString(Boolean)
' appends both fields to the base text.
Imports System

<Serializable()> _
Public Class ClsBELNONEXArgumentOutOfRange
    Inherits ClsBELNONEXException

    Public ArgumentName As String
    Public ArgumentValue As String

    Public Sub New()
        Me.New(ClsBELNONEXException.ESeverity.None, ClsBELNONEXException.EPurpose.Any)
    End Sub

    Public Sub New(ByVal ASeverity As ClsBELNONEXException.ESeverity, _
                   ByVal APurpose As ClsBELNONEXException.EPurpose)
        ' With no name given, the argument name is stored as "Undefined".
        Me.New("Undefined", ASeverity, APurpose)
    End Sub

    Public Sub New(ByVal AsArgumentName As String, _
                   ByVal ASeverity As ClsBELNONEXException.ESeverity, _
                   ByVal APurpose As ClsBELNONEXException.EPurpose)
        Me.New(AsArgumentName, _
               "Specified argument was out of the range of valid values.", _
               ASeverity, _
               APurpose)
    End Sub

    Public Sub New(ByVal AsArgumentName As String, _
                   ByVal AsMessage As String, _
                   ByVal ASeverity As ClsBELNONEXException.ESeverity, _
                   ByVal APurpose As ClsBELNONEXException.EPurpose)
        ' The value defaults to "Undefined" here, whatever message was passed.
        Me.New(AsArgumentName, _
               "Undefined", _
               AsMessage, _
               ASeverity, _
               APurpose)
    End Sub

    ''' <summary>
    ''' This is the only overload with optional severity and purpose. It passes Nothing as the inner
    ''' exception.
    ''' </summary>
    Public Sub New(ByVal AsArgumentName As String, _
                   ByVal AsArgumentValue As String, _
                   ByVal AsMessage As String, _
                   Optional ByVal ASeverity As ClsBELNONEXException.ESeverity = ESeverity.None, _
                   Optional ByVal APurpose As ClsBELNONEXException.EPurpose = EPurpose.Any)
        Me.New(AsArgumentName, _
               AsArgumentValue, _
               AsMessage, _
               ASeverity, _
               APurpose, Nothing)
    End Sub

    Public Sub New(ByVal AsArgumentName As String, _
                   ByVal AsArgumentValue As String, _
                   ByVal AsMessage As String, _
                   ByVal ASeverity As ClsBELNONEXException.ESeverity, _
                   ByVal APurpose As ClsBELNONEXException.EPurpose, _
                   ByVal AInnerException As Exception)
        MyBase.new(AsMessage, ASeverity, APurpose, AInnerException)
        ArgumentName = AsArgumentName
        ArgumentValue = AsArgumentValue
    End Sub

    ''' <summary>
    ''' Example: name "Severity" and value "X" end the base text with " Argument='Severity'
    ''' Value='X'". A Nothing field joins as empty text.
    ''' </summary>
    Public Overrides Function ToString(ByVal AbShowDate As Boolean) As String
        Return MyBase.ToString(AbShowDate) + " Argument='" + _
               ArgumentName + "' Value='" + _
               ArgumentValue + "'"
    End Function

End Class
