' Reports a file that could not be loaded and keeps its name next to the base fields. Overloads
' without a message use SDefaultMessage, and overloads without severity or purpose use None and
' Any. All of them end in the five-parameter constructor, which sets FileName after the base is
' built. ToString(Boolean) appends the file name to the base text.
Imports System

<Serializable()> _
Public Class ClsBELNONEXFileLoadException
    Inherits ClsBELNONEXException

    Private Const SDefaultMessage As String = "Could not load file."

    Public FileName As String

    Public Sub New()
        ' With no file name, "Undefined" is stored as FileName.
        Me.New("Undefined")
    End Sub

    Public Sub New(ByVal AsFileName As String)
        ' Overloads without a message pass the default message "Could not load file.".
        Me.New(AsFileName, _
               SDefaultMessage)
    End Sub

    Public Sub New(ByVal AsFileName As String, _
                   ByVal AsMessage As String)
        Me.New(AsFileName, _
               AsMessage, _
               ClsBELNONEXException.ESeverity.None, ClsBELNONEXException.EPurpose.Any)
    End Sub

    Public Sub New(ByVal AsFileName As String, _
                   ByVal AsMessage As String, _
                   ByVal AInnerException As Exception)
        ' The inner exception is kept, with severity None and purpose Any.
        Me.New(AsFileName, AsMessage, ClsBELNONEXException.ESeverity.None, ClsBELNONEXException.EPurpose.Any, AInnerException)

    End Sub

    ''' <summary>
    ''' This overload and the (String, String, ESeverity, EPurpose) one differ only in whether a
    ''' message string comes second. Overload resolution picks between them by the argument types.
    ''' </summary>
    Public Sub New(ByVal AsFileName As String, _
                   ByVal ASeverity As ClsBELNONEXException.ESeverity, _
                   ByVal APurpose As ClsBELNONEXException.EPurpose)
        Me.New(AsFileName, _
               SDefaultMessage, _
               ASeverity, _
               APurpose, Nothing)
    End Sub

    Public Sub New(ByVal AsFileName As String, _
                   ByVal AsMessage As String, _
                   ByVal ASeverity As ClsBELNONEXException.ESeverity, _
                   ByVal APurpose As ClsBELNONEXException.EPurpose)
        Me.New(AsFileName, _
               AsMessage, _
               ASeverity, _
               APurpose, Nothing)
    End Sub

    Public Sub New(ByVal AsFileName As String, _
                   ByVal ASeverity As ClsBELNONEXException.ESeverity, _
                   ByVal APurpose As ClsBELNONEXException.EPurpose, _
                   ByVal AInnerException As Exception)
        Me.New(AsFileName, _
               SDefaultMessage, _
               ASeverity, _
               APurpose, _
               AInnerException)
    End Sub

    Public Sub New(ByVal AsFileName As String, _
                   ByVal AsMessage As String, _
                   ByVal ASeverity As ClsBELNONEXException.ESeverity, _
                   ByVal APurpose As ClsBELNONEXException.EPurpose, _
                   ByVal AInnerException As Exception)
        MyBase.new(AsMessage, ASeverity, APurpose, AInnerException)
        FileName = AsFileName
    End Sub

    ''' <summary>
    ''' Example: FileName "a.cfg" ends the text with " Filename='a.cfg'".
    ''' </summary>
    Public Overrides Function ToString(ByVal AbShowDate As Boolean) As String
        Return MyBase.ToString(AbShowDate) + " Filename='" + FileName + "'"
    End Function

End Class
