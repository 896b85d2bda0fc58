' Stand-in for the DevExpress library: XtraBars.Docking, panels with a caption that dock to a side
' of the form and show or hide by Visibility.
Imports System.ComponentModel
Imports DevExpress.Utils

Namespace DevExpress.XtraBars.Docking

    Public Enum DockingStyle
        Float
        Top
        Bottom
        Left
        Right
        Fill
    End Enum

    Public Enum DockVisibility
        Visible
        Hidden
        AutoHide
    End Enum

    ''' <summary>What the user may do with a panel; kept, not enforced (the stand-in never floats).</summary>
    Public Class DockPanelOptions
        Public Property AllowDockAsTabbedDocument() As Boolean = True
        Public Property AllowDockBottom() As Boolean = True
        Public Property AllowDockFill() As Boolean = True
        Public Property AllowDockLeft() As Boolean = True
        Public Property AllowDockRight() As Boolean = True
        Public Property AllowDockTop() As Boolean = True
        Public Property AllowFloating() As Boolean = True
        Public Property FloatOnDblClick() As Boolean = True
        Public Property ShowAutoHideButton() As Boolean = True
        Public Property ShowCloseButton() As Boolean = True
        Public Property ShowMaximizeButton() As Boolean = True
    End Class

    ''' <summary>The client area of a dock panel.</summary>
    Public Class ControlContainer
        Inherits Panel
    End Class

    ''' <summary>
    ''' A panel with its caption (Text) on top, docked by DockingStyle. Dock panels inside a dock
    ''' panel share its client area from top to bottom.
    ''' </summary>
    Public Class DockPanel
        Inherits Panel

        Private ReadOnly FCaption As New Label
        Private ReadOnly FAppearance As AppearanceObject
        Private FDock As DockingStyle = DockingStyle.Float
        Private FVisibility As DockVisibility = DockVisibility.Visible

        Public Sub New()
            FAppearance = New AppearanceObject(Me)
            FCaption.Dock = DockStyle.Top
            FCaption.Height = 20
            FCaption.BackColor = SystemColors.ActiveCaption
            FCaption.ForeColor = SystemColors.ActiveCaptionText
            FCaption.TextAlign = ContentAlignment.MiddleLeft
            Controls.Add(FCaption)
        End Sub

        Public ReadOnly Property Appearance() As AppearanceObject
            Get
                Return FAppearance
            End Get
        End Property

        Public ReadOnly Property Options() As New DockPanelOptions
        Public Property ID() As Guid
        Public Property OriginalSize() As Size
        Public Property DockVertical() As DefaultBoolean = DefaultBoolean.Default
        Public Property FloatVertical() As Boolean
        Public Property TabsScroll() As Boolean

        Public Overrides Property Text() As String
            Get
                Return MyBase.Text
            End Get
            Set(ByVal value As String)
                MyBase.Text = value
                FCaption.Text = value
            End Set
        End Property

        Public Shadows Property Dock() As DockingStyle
            Get
                Return FDock
            End Get
            Set(ByVal value As DockingStyle)
                FDock = value
                If TypeOf Parent Is DockPanel Then
                    MyBase.Dock = DockStyle.None
                Else
                    MyBase.Dock = ToDockStyle(value)
                End If
            End Set
        End Property

        Public Property Visibility() As DockVisibility
            Get
                Return FVisibility
            End Get
            Set(ByVal value As DockVisibility)
                FVisibility = value
                ' AutoHide leaves the panel fully shown in this stub, because only Hidden clears
                ' Visible; in DevExpress an auto-hidden panel collapses to a tab at the edge of
                ' the form and slides out when the user points at it.
                Visible = (value <> DockVisibility.Hidden)
            End Set
        End Property

        Private Shared Function ToDockStyle(ByVal ADock As DockingStyle) As DockStyle
            Select Case ADock
                Case DockingStyle.Top : Return DockStyle.Top
                Case DockingStyle.Bottom : Return DockStyle.Bottom
                Case DockingStyle.Left : Return DockStyle.Left
                Case DockingStyle.Right : Return DockStyle.Right
                Case DockingStyle.Fill : Return DockStyle.Fill
            End Select
            ' Float falls through to DockStyle.None, so in this stub a floating panel stays inside
            ' its parent at its own bounds, whereas DevExpress shows a floating panel in a
            ' separate window of its own.
            Return DockStyle.None
        End Function

        Protected Overrides Sub OnControlAdded(ByVal e As ControlEventArgs)
            MyBase.OnControlAdded(e)
            If e.Control Is FCaption Then Return
            If TypeOf e.Control Is DockPanel Then
                e.Control.Dock = DockStyle.None
                FCaption.Visible = False
            Else
                e.Control.Dock = DockStyle.Fill
                FCaption.SendToBack()
            End If
        End Sub

        Protected Overrides Sub OnLayout(ByVal levent As LayoutEventArgs)
            MyBase.OnLayout(levent)
            Dim lPanels As List(Of DockPanel) = Controls.OfType(Of DockPanel)().Where(Function(p) p.Visible).ToList()
            If lPanels.Count = 0 Then Return
            Dim liHeight As Integer = ClientSize.Height \ lPanels.Count
            For i As Integer = 0 To lPanels.Count - 1
                lPanels(i).SetBounds(0, i * liHeight, ClientSize.Width, liHeight)
            Next
        End Sub
    End Class

    ''' <summary>Keeps the root panels and settings that the designer hands it.</summary>
    Public Class DockManager
        Inherits Component
        Implements ISupportInitialize

        Public Sub New()
        End Sub

        Public Sub New(ByVal AContainer As IContainer)
            AContainer.Add(Me)
        End Sub

        Public Property Form() As Control
        Public Property MenuManager() As Object
        Public ReadOnly Property RootPanels() As New List(Of DockPanel)
        Public ReadOnly Property TopZIndexControls() As New List(Of String)

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub

        Public Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub
    End Class

End Namespace
