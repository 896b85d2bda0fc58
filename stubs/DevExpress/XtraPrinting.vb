' Stand-in for the DevExpress library: XtraPrinting's printing system, which only takes what the
' designer sets.
Imports System.ComponentModel

Namespace DevExpress.XtraPrinting

    Public Class PrintingSystem
        Inherits Component
        Implements ISupportInitialize

        Public Sub New()
        End Sub

        Public Sub New(ByVal AContainer As IContainer)
            AContainer.Add(Me)
        End Sub

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub

        Public Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub
    End Class

End Namespace
