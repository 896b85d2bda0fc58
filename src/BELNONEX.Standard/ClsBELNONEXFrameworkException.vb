Imports System

''' <summary>
''' Adds no fields. Every constructor passes straight to ClsBELNONEXException, so the defaults are
''' "Unknown error", severity None and purpose Any.
''' </summary>
<Serializable()> _
Public Class ClsBELNONEXFrameworkException
    Inherits ClsBELNONEXException

    Public Sub New()
        MyBase.New()
    End Sub

    Public Sub New(ByVal AsMessage As String)
        MyBase.New(AsMessage)
    End Sub

    Public Sub New(ByVal AsMessage As String, _
                   ByVal AInnerException As Exception)
        MyBase.new(AsMessage, AInnerException)
    End Sub

    Public Sub New(ByVal AsMessage As String, _
                   ByVal ASeverity As ClsBELNONEXException.ESeverity, _
                   ByVal APurpose As ClsBELNONEXException.EPurpose)
        MyBase.new(AsMessage, ASeverity, APurpose)
    End Sub

    Public Sub New(ByVal AsMessage As String, _
                   ByVal ASeverity As ClsBELNONEXException.ESeverity, _
                   ByVal APurpose As ClsBELNONEXException.EPurpose, _
                   ByVal AInnerException As Exception)
        MyBase.new(AsMessage, ASeverity, APurpose, AInnerException)
    End Sub

End Class
