''' <summary>
''' Plugs into the base security class's group setup by overriding CreateGroups, which adds no
''' groups of its own here.
''' </summary>
Public Class ClsApplicationGroups
    Inherits BELNONEX.Standard.Security.ClsApplicationGroupsBase


#Region " Constructor and Destructor "

    Public Sub New()
    End Sub

#End Region

    'Implementations

#Region " Public Methods "

    Protected Overrides Sub CreateGroups()
    End Sub

#End Region

End Class
