Option Explicit On
Option Strict On

''' <summary>
''' Represents a commandline error.
''' </summary>
Public Class ClsBELNONEXCmdLnException
    Inherits ClsBELNONEXException

#Region " Construction "

    ''' <summary>
    ''' Creates a validation exception.
    ''' </summary>
    Public Sub New()
        ' Plain form for callers that only need this type to tell command-line problems apart from
        ' other failures.
        MyBase.new()
    End Sub


    ''' <summary>
    ''' Creates a validation exception with a message.
    ''' </summary>
    ''' <param name="AsMessage">The message that explains the exception.</param>
    Public Sub New(ByVal AsMessage As String)
        ' The setting collection uses this form when a second setting with an already used caption
        ' is added.
        MyBase.new(AsMessage)
    End Sub


    ''' <summary>
    ''' Creates a validation exception with a message and a reference to an inner exception.
    ''' </summary>
    ''' <param name="AsMessage">The message that explains the exception.</param>
    ''' <param name="AInnerException">A reference to the inner exception of this exception.</param>
    Public Sub New(ByVal AsMessage As String, ByVal AInnerException As Exception)
        MyBase.New(AsMessage, AInnerException)
    End Sub


    ''' <summary>
    ''' Creates an exception with message, severity and purposes.
    ''' </summary>
    ''' <param name="AsMessage">The message that explains the exception.</param>
    ''' <param name="ASeverity">The severity of the exception.</param>
    ''' <param name="APurpose">The purposes with which this exception conforms.</param>
    Public Sub New(ByVal AsMessage As String, ByVal ASeverity As ESeverity, ByVal APurpose As EPurpose)
        ' Parse uses this form. It passes Danger when any setting has errors and Warning when only
        ' unsupported parameters remain, both with EPurpose.None.
        MyBase.New(AsMessage, ASeverity, APurpose)
    End Sub


    ''' <summary>
    ''' Creates an exception with message, severity, purposes, and a reference to an inner exception.
    ''' </summary>
    ''' <param name="AsMessage">The message that explains the exception.</param>
    ''' <param name="ASeverity">The severity of the exception.</param>
    ''' <param name="APurpose">The purposes with which this exception conforms.</param>
    ''' <param name="AInnerException">A reference to the inner exception of this exception.</param>
    Public Sub New(ByVal AsMessage As String, ByVal ASeverity As ESeverity, ByVal APurpose As EPurpose, ByVal AInnerException As Exception)
        MyBase.New(AsMessage, ASeverity, APurpose, AInnerException)
    End Sub

#End Region

End Class
