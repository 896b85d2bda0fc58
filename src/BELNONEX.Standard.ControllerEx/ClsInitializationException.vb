Imports BELNONEX.Standard

''' <summary>
''' This type adds no state or behaviour. Each constructor passes its arguments unchanged to
''' ClsBELNONEXException, so callers can catch initialization failures by type.
''' </summary>
Public Class ClsInitializationException
    Inherits ClsBELNONEXException

    Public Sub New()
        MyBase.New()
    End Sub
    Public Sub New(ByVal AsMessage As String)
        MyBase.New(AsMessage)
    End Sub
    Public Sub New(ByVal AsMessage As String, ByVal AInnerException As Exception)
        MyBase.New(AsMessage, AInnerException)
    End Sub
    Public Sub New(ByVal AsMessage As String, ByVal ASeverity As ClsBELNONEXException.ESeverity, ByVal APurpose As ClsBELNONEXException.EPurpose)
        MyBase.New(AsMessage, ASeverity, APurpose)
    End Sub
    Public Sub New(ByVal AsMessage As String, ByVal ASeverity As ClsBELNONEXException.ESeverity, ByVal APurpose As ClsBELNONEXException.EPurpose, ByVal AInnerException As Exception)
        MyBase.New(AsMessage, ASeverity, APurpose, AInnerException)
    End Sub
End Class
