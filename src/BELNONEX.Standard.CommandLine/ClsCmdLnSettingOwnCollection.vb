Option Explicit On
Option Strict On

''' <summary>
''' Offers a collection of settings of which the collection is in charge of disposal of its contents.
''' </summary>
Public Class ClsCmdLnSettingOwnCollection
    Inherits ClsCmdLnSettingCollection

#Region " Construction "

#End Region

#Region " Disposal "

#End Region

#Region " State "

#End Region

#Region " Fold "

#End Region

#Region " Behaviour "

    Protected Overrides Sub OnRemove(ByVal AiIndex As Integer, ByVal AEntry As Object)
        ' A setting removed from this collection is disposed here, so it cannot be reused after
        ' removal.
        CType(AEntry, ClsCmdLnSetting).Dispose()
    End Sub

#End Region

End Class
