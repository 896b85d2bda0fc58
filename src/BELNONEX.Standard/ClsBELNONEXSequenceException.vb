Imports System

''' <summary>
''' Raised by ClsSequence for an invalid configuration or when the end of the sequence is passed.
''' </summary>
<Serializable()> _
Public Class ClsBELNONEXSequenceException
    Inherits ClsBELNONEXException

    Public Sub New(ByVal AsMessage As String)
        MyBase.New(AsMessage)
    End Sub

End Class
