' Marks configuration errors and adds no fields to ClsBELNONEXException. Overloads without
' severity or purpose fill in None and Any. Each one chains to the four-parameter constructor,
' which hands every value to the base.
Imports System

<Serializable()> _
Public Class ClsBELNONEXConfigurationException
    Inherits ClsBELNONEXException

    Public Sub New()
        Me.New("Unknown error", ClsBELNONEXException.ESeverity.None, ClsBELNONEXException.EPurpose.Any)
    End Sub

    Public Sub New(ByVal AsMessage As String)
        Me.New(AsMessage, ClsBELNONEXException.ESeverity.None, ClsBELNONEXException.EPurpose.Any)
    End Sub

    Public Sub New(ByVal AsMessage As String,  _
                   ByVal AInnerException As Exception)
        Me.New(AsMessage, ClsBELNONEXException.ESeverity.None, ClsBELNONEXException.EPurpose.Any, AInnerException)
    End Sub

    Public Sub New(ByVal AsMessage As String,  _
                   ByVal ASeverity As ClsBELNONEXException.ESeverity, _
                   ByVal APurpose As ClsBELNONEXException.EPurpose)
        Me.New(AsMessage, ASeverity, APurpose, Nothing)
    End Sub

    Public Sub New(ByVal AsMessage As String, _
                   ByVal ASeverity As ClsBELNONEXException.ESeverity, _
                   ByVal APurpose As ClsBELNONEXException.EPurpose, _
                   ByVal AInnerException As Exception)
        ' The base constructor stores severity and purpose and stamps the creation time.
        MyBase.new(AsMessage, ASeverity, APurpose, AInnerException)
    End Sub

End Class
