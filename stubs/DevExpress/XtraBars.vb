' Stand-in for the DevExpress library: XtraBars items, the popup menu that shows them and the bar
' manager that only keeps what the designer sets.
Imports System.ComponentModel

Namespace DevExpress.XtraBars

    Public Class ItemClickEventArgs
        Inherits EventArgs

        Public Sub New(ByVal AItem As BarItem)
            Item = AItem
        End Sub

        Public ReadOnly Property Item() As BarItem
    End Class

    Public Delegate Sub ItemClickEventHandler(ByVal sender As Object, ByVal e As ItemClickEventArgs)

    ''' <summary>An item of a bar or popup menu; ItemClick is raised when the user picks it.</summary>
    Public Class BarItem
        Inherits Component

        Public Property Caption() As String = ""
        Public Property Description() As String = ""
        Public Property Glyph() As Image
        Public Property Id() As Integer
        Public Property Name() As String = ""

        Public Event ItemClick As ItemClickEventHandler

        Public Sub PerformClick()
            RaiseEvent ItemClick(Me, New ItemClickEventArgs(Me))
        End Sub
    End Class

    Public Class BarButtonItem
        Inherits BarItem
    End Class

    Public Class BarSubItem
        Inherits BarItem
    End Class

    Public Class BarStaticItem
        Inherits BarItem

        Public Property TextAlignment() As StringAlignment
    End Class

    ''' <summary>A link from a menu to one of its items.</summary>
    Public Class LinkPersistInfo
        Public Sub New(ByVal AItem As BarItem)
            Item = AItem
        End Sub

        Public ReadOnly Property Item() As BarItem
    End Class

    Public Class LinkPersistInfoCollection
        Inherits List(Of LinkPersistInfo)
    End Class

    ''' <summary>A context menu of the linked items; picking one raises its ItemClick.</summary>
    Public Class PopupMenu
        Inherits Component
        Implements ISupportInitialize

        Private ReadOnly FLinks As New LinkPersistInfoCollection
        Private FMenu As ContextMenuStrip

        Public Sub New()
        End Sub

        Public Sub New(ByVal AContainer As IContainer)
            AContainer.Add(Me)
        End Sub

        Public ReadOnly Property LinksPersistInfo() As LinkPersistInfoCollection
            Get
                Return FLinks
            End Get
        End Property

        Public Property Manager() As BarManager
        Public Property Name() As String = ""

        ''' <summary>The menu last shown, or Nothing before the first ShowPopup.</summary>
        Public ReadOnly Property Menu() As ContextMenuStrip
            Get
                Return FMenu
            End Get
        End Property

        Public Sub ShowPopup(ByVal APosition As Point)
            If Not IsNothing(FMenu) Then FMenu.Dispose()
            FMenu = New ContextMenuStrip
            For Each lLink As LinkPersistInfo In FLinks
                Dim lItem As BarItem = lLink.Item
                FMenu.Items.Add(lItem.Caption, lItem.Glyph, Sub() lItem.PerformClick())
            Next
            FMenu.Show(APosition)
        End Sub

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub

        Public Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub
    End Class

    ''' <summary>An empty docking area of the bar manager.</summary>
    Public Class BarDockControl
        Inherits Control
    End Class

    ''' <summary>Keeps the items, dock controls and managers that the designer hands it.</summary>
    Public Class BarManager
        Inherits Component
        Implements ISupportInitialize

        Public Sub New()
        End Sub

        Public Sub New(ByVal AContainer As IContainer)
            AContainer.Add(Me)
        End Sub

        Public ReadOnly Property DockControls() As New List(Of BarDockControl)
        Public ReadOnly Property Items() As New List(Of BarItem)
        Public Property DockManager() As Object
        Public Property Form() As Control
        Public Property MaxItemId() As Integer

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub

        Public Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub
    End Class

End Namespace
