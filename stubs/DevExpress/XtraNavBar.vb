' Stand-in for the DevExpress library: XtraNavBar, a navigation pane that shows the active group's
' control container above one button per visible group.
Imports System.ComponentModel

Namespace DevExpress.XtraNavBar

    Public Enum NavBarGroupStyle
        [Default]
        ControlContainer
    End Enum

    Public Enum NavBarImage
        [Default]
        Large
        Small
    End Enum

    Public Enum NavBarViewKind
        [Default]
        NavigationPane
        ExplorerBar
    End Enum

    Public Class NavBarGroupEventArgs
        Inherits EventArgs

        Public Sub New(ByVal AGroup As NavBarGroup)
            Group = AGroup
        End Sub

        Public ReadOnly Property Group() As NavBarGroup
    End Class

    Public Delegate Sub NavBarGroupEventHandler(ByVal sender As Object, ByVal e As NavBarGroupEventArgs)

    ''' <summary>The client area of a group.</summary>
    Public Class NavBarGroupControlContainer
        Inherits Panel
    End Class

    ''' <summary>A group of the navigation pane; Caption and Visible show at once.</summary>
    Public Class NavBarGroup
        Inherits Component

        Private FsCaption As String = ""
        Private FbVisible As Boolean = True
        Friend NavBar As NavBarControl

        Public Property Name() As String = ""
        Public Property ControlContainer() As NavBarGroupControlContainer
        ''' <summary>
        ''' Expanded, GroupClientHeight, GroupCaptionUseImage and the image indexes are only stored,
        ''' and this stub shows a group's container only when it is ActiveGroup. DevExpress uses
        ''' these settings for the group's height, expansion and caption image.
        ''' </summary>
        Public Property Expanded() As Boolean
        Public Property GroupCaptionUseImage() As NavBarImage
        Public Property GroupClientHeight() As Integer
        Public Property GroupStyle() As NavBarGroupStyle
        Public Property LargeImageIndex() As Integer = -1
        Public Property SmallImageIndex() As Integer = -1

        Public Property Caption() As String
            Get
                Return FsCaption
            End Get
            Set(ByVal value As String)
                FsCaption = value
                If Not IsNothing(NavBar) Then NavBar.RefreshGroups()
            End Set
        End Property

        Public Property Visible() As Boolean
            Get
                Return FbVisible
            End Get
            Set(ByVal value As Boolean)
                FbVisible = value
                If Not IsNothing(NavBar) Then NavBar.RefreshGroups()
            End Set
        End Property
    End Class

    Public Class NavBarGroupCollection
        Inherits List(Of NavBarGroup)

        Private ReadOnly FNavBar As NavBarControl

        Friend Sub New(ByVal ANavBar As NavBarControl)
            FNavBar = ANavBar
        End Sub

        Public Shadows Sub AddRange(ByVal AGroups As NavBarGroup())
            For Each lGroup As NavBarGroup In AGroups
                Add(lGroup)
            Next
        End Sub

        Public Shadows Sub Add(ByVal AGroup As NavBarGroup)
            MyBase.Add(AGroup)
            AGroup.NavBar = FNavBar
            FNavBar.RefreshGroups()
        End Sub
    End Class

    Public Class NavPaneOptions
        Public Property ExpandedWidth() As Integer
    End Class

    ''' <summary>
    ''' A navigation pane: the active group's caption and control container fill the control, and a
    ''' button for each visible group below them lets the user pick a group. Setting ActiveGroup,
    ''' by code or by the user, raises ActiveGroupChanged, except between BeginInit and EndInit.
    ''' </summary>
    Public Class NavBarControl
        Inherits Control
        Implements ISupportInitialize

        Private ReadOnly FGroups As NavBarGroupCollection
        Private ReadOnly FCaption As New Label
        Private ReadOnly FButtons As New FlowLayoutPanel
        Private FActiveGroup As NavBarGroup
        Private FbInitializing As Boolean

        Public Event ActiveGroupChanged As NavBarGroupEventHandler

        Public Sub New()
            FGroups = New NavBarGroupCollection(Me)
            FCaption.Dock = DockStyle.Top
            FCaption.Height = 24
            FCaption.Font = New Font(Font, FontStyle.Bold)
            FCaption.BackColor = SystemColors.ActiveCaption
            FCaption.TextAlign = ContentAlignment.MiddleLeft
            FButtons.Dock = DockStyle.Bottom
            FButtons.FlowDirection = FlowDirection.TopDown
            FButtons.WrapContents = False
            Controls.Add(FCaption)
            Controls.Add(FButtons)
        End Sub

        Public ReadOnly Property Groups() As NavBarGroupCollection
            Get
                Return FGroups
            End Get
        End Property

        Public Property ActiveGroup() As NavBarGroup
            Get
                Return FActiveGroup
            End Get
            Set(ByVal value As NavBarGroup)
                If value Is FActiveGroup Then Return
                FActiveGroup = value
                RefreshGroups()
                If Not FbInitializing Then RaiseEvent ActiveGroupChanged(Me, New NavBarGroupEventArgs(value))
            End Set
        End Property

        ''' <summary>
        ''' LargeImages, SmallImages, PaintStyleKind and View are kept but never read. In DevExpress
        ''' they supply group images and choose the pane's look, while this stub always draws the
        ''' same caption, container and plain buttons.
        ''' </summary>
        Public Property LargeImages() As Object
        Public Property SmallImages() As Object
        Public ReadOnly Property OptionsNavPane() As New NavPaneOptions
        Public Property PaintStyleKind() As NavBarViewKind
        Public Property View() As Object

        ''' <summary>The buttons the user picks a group with, one for each visible group.</summary>
        Public ReadOnly Property GroupButtons() As Button()
            Get
                Return FButtons.Controls.OfType(Of Button)().ToArray()
            End Get
        End Property

        Protected Overrides Sub OnControlAdded(ByVal e As ControlEventArgs)
            MyBase.OnControlAdded(e)
            If TypeOf e.Control Is NavBarGroupControlContainer Then
                e.Control.Dock = DockStyle.Fill
                e.Control.BringToFront()
                RefreshGroups()
            End If
        End Sub

        ''' <summary>Shows the active group's container and a button for each visible group.</summary>
        Friend Sub RefreshGroups()
            If IsNothing(FGroups) Then Return
            For Each lGroup As NavBarGroup In FGroups
                If Not IsNothing(lGroup.ControlContainer) Then lGroup.ControlContainer.Visible = (lGroup Is FActiveGroup)
            Next
            FCaption.Text = If(IsNothing(FActiveGroup), "", FActiveGroup.Caption)
            FButtons.Controls.Clear()
            For Each lGroup As NavBarGroup In FGroups.Where(Function(g) g.Visible)
                Dim lPicked As NavBarGroup = lGroup
                Dim lButton As New Button With {.Text = lGroup.Caption, .Width = Math.Max(100, Width - 8), .Height = 26, .FlatStyle = FlatStyle.Flat}
                lButton.Font = New Font(Font, If(lGroup Is FActiveGroup, FontStyle.Bold, FontStyle.Regular))
                AddHandler lButton.Click, Sub() ActiveGroup = lPicked
                FButtons.Controls.Add(lButton)
            Next
            FButtons.Height = FButtons.Controls.Count * 32 + 4
        End Sub

        Protected Overrides Sub OnResize(ByVal e As EventArgs)
            MyBase.OnResize(e)
            For Each lButton As Control In FButtons.Controls
                lButton.Width = Math.Max(100, Width - 8)
            Next
        End Sub

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
            FbInitializing = True
        End Sub

        Public Sub EndInit() Implements ISupportInitialize.EndInit
            FbInitializing = False
        End Sub
    End Class

End Namespace

Namespace DevExpress.XtraNavBar.ViewInfo

    ''' <summary>The paint style the designer names; kept, not drawn.</summary>
    Public Class StandardSkinNavigationPaneViewInfoRegistrator
        Public Sub New(ByVal AsSkinName As String)
            SkinName = AsSkinName
        End Sub

        Public ReadOnly Property SkinName() As String
    End Class

End Namespace
