' Stand-in for the DevExpress library: the XtraEditors buttons and track bars, built on Windows
' Forms controls.
Imports DevExpress.Utils
Imports DevExpress.XtraEditors.Repository

Namespace DevExpress.XtraEditors.Repository

    ''' <summary>The limits of a track bar; a change reaches the owning control at once.</summary>
    Public Class RepositoryItemTrackBar
        Implements System.ComponentModel.ISupportInitialize

        Private FiMinimum As Integer = 0
        Private FiMaximum As Integer = 10
        Friend Event LimitsChanged As EventHandler

        Public Property Minimum() As Integer
            Get
                Return FiMinimum
            End Get
            Set(ByVal value As Integer)
                FiMinimum = value
                If FiMaximum < value Then FiMaximum = value
                RaiseEvent LimitsChanged(Me, EventArgs.Empty)
            End Set
        End Property

        Public Property Maximum() As Integer
            Get
                Return FiMaximum
            End Get
            Set(ByVal value As Integer)
                FiMaximum = value
                If FiMinimum > value Then FiMinimum = value
                RaiseEvent LimitsChanged(Me, EventArgs.Empty)
            End Set
        End Property

        Public Sub BeginInit() Implements System.ComponentModel.ISupportInitialize.BeginInit
        End Sub

        Public Sub EndInit() Implements System.ComponentModel.ISupportInitialize.EndInit
        End Sub
    End Class

    ''' <summary>The two values of a range track bar.</summary>
    Public Class TrackBarRange
        Public Sub New(ByVal AiMinimum As Integer, ByVal AiMaximum As Integer)
            Minimum = AiMinimum
            Maximum = AiMaximum
        End Sub

        Public Property Minimum() As Integer
        Public Property Maximum() As Integer
    End Class

End Namespace

Namespace DevExpress.XtraEditors

    ''' <summary>
    ''' Built here on the Windows Forms Button, whereas DevExpress SimpleButton derives from its own
    ''' BaseButton and draws itself with skins. Of its Appearance, this stub passes only BackColor
    ''' on to Button.BackColor.
    ''' </summary>
    Public Class SimpleButton
        Inherits Button

        Private ReadOnly FAppearance As AppearanceObject

        Public Sub New()
            FAppearance = New AppearanceObject(Me)
            ImageAlign = ContentAlignment.MiddleLeft
            TextImageRelation = TextImageRelation.ImageBeforeText
        End Sub

        Public ReadOnly Property Appearance() As AppearanceObject
            Get
                Return FAppearance
            End Get
        End Property
    End Class

    ''' <summary>
    ''' A button with a drop-down part at its right edge: a click there shows DropDownControl (a
    ''' PopupMenu), a click elsewhere raises Click.
    ''' </summary>
    Public Class DropDownButton
        Inherits SimpleButton

        Friend Const IArrowWidth As Integer = 18

        Public Property DropDownControl() As Object

        Protected Overrides Sub OnClick(ByVal e As EventArgs)
            ' Only a PopupMenu drops down in this stub, and any other DropDownControl object
            ' leaves the click to Click. DevExpress DropDownButton also drops down other popup
            ' kinds, such as a PopupControlContainer.
            Dim lPopup As DevExpress.XtraBars.PopupMenu = TryCast(DropDownControl, DevExpress.XtraBars.PopupMenu)
            Dim lMouse As Point = PointToClient(Control.MousePosition)
            If Not IsNothing(lPopup) AndAlso ClientRectangle.Contains(lMouse) AndAlso lMouse.X >= Width - IArrowWidth Then
                lPopup.ShowPopup(PointToScreen(New Point(0, Height)))
            Else
                MyBase.OnClick(e)
            End If
        End Sub

        Protected Overrides Sub OnPaint(ByVal pevent As PaintEventArgs)
            MyBase.OnPaint(pevent)
            Dim x As Integer = Width - IArrowWidth
            pevent.Graphics.DrawLine(SystemPens.ControlDark, x, 4, x, Height - 5)
            Dim cx As Integer = x + IArrowWidth \ 2
            Dim cy As Integer = Height \ 2
            pevent.Graphics.FillPolygon(Brushes.Black, {New Point(cx - 4, cy - 2), New Point(cx + 4, cy - 2), New Point(cx, cy + 2)})
        End Sub
    End Class

    ''' <summary>A track bar whose limits live in Properties.</summary>
    Public Class TrackBarControl
        Inherits TrackBar

        Private WithEvents FProperties As New RepositoryItemTrackBar

        ''' <summary>
        ''' Here this is a Windows Forms TrackBar, whose own Minimum and Maximum follow Properties
        ''' through SetRange, whereas DevExpress TrackBarControl is an editor built on its BaseEdit.
        ''' </summary>
        Public Sub New()
            Minimum = FProperties.Minimum
            Maximum = FProperties.Maximum
        End Sub

        Public ReadOnly Property Properties() As RepositoryItemTrackBar
            Get
                Return FProperties
            End Get
        End Property

        Public Property EditValue() As Object
            Get
                Return Value
            End Get
            Set(ByVal value As Object)
                If Not IsNothing(value) Then Me.Value = CInt(value)
            End Set
        End Property

        Private Sub FProperties_LimitsChanged(ByVal sender As Object, ByVal e As EventArgs) Handles FProperties.LimitsChanged
            SetRange(FProperties.Minimum, FProperties.Maximum)
        End Sub
    End Class

    ''' <summary>
    ''' A track bar with two thumbs: the user drags the nearer one. Value keeps the two positions
    ''' within Properties' limits; every change raises ValueChanged.
    ''' </summary>
    Public Class RangeTrackBarControl
        Inherits Control
        Implements System.ComponentModel.ISupportInitialize

        Private Const IMargin As Integer = 8
        Private WithEvents FProperties As New RepositoryItemTrackBar
        Private FValue As New TrackBarRange(0, 0)
        Private FbDragMinimum As Boolean
        Private FbDragging As Boolean

        Public Event ValueChanged As EventHandler

        Public Sub New()
            SetStyle(ControlStyles.AllPaintingInWmPaint Or ControlStyles.OptimizedDoubleBuffer Or ControlStyles.ResizeRedraw, True)
        End Sub

        Public ReadOnly Property Properties() As RepositoryItemTrackBar
            Get
                Return FProperties
            End Get
        End Property

        Public Property Value() As TrackBarRange
            Get
                Return FValue
            End Get
            Set(ByVal value As TrackBarRange)
                Dim liMin As Integer = Math.Max(FProperties.Minimum, Math.Min(value.Minimum, FProperties.Maximum))
                Dim liMax As Integer = Math.Max(liMin, Math.Min(value.Maximum, FProperties.Maximum))
                FValue = New TrackBarRange(liMin, liMax)
                Invalidate()
                RaiseEvent ValueChanged(Me, EventArgs.Empty)
            End Set
        End Property

        Public Property EditValue() As Object
            Get
                Return FValue
            End Get
            Set(ByVal value As Object)
                If Not IsNothing(value) Then Me.Value = CType(value, TrackBarRange)
            End Set
        End Property

        Private Sub FProperties_LimitsChanged(ByVal sender As Object, ByVal e As EventArgs) Handles FProperties.LimitsChanged
            Value = FValue
        End Sub

        Private Function PositionOf(ByVal AiValue As Integer) As Integer
            Dim liSpan As Integer = Math.Max(1, FProperties.Maximum - FProperties.Minimum)
            Return IMargin + CInt((AiValue - FProperties.Minimum) * (Width - 2 * IMargin) / liSpan)
        End Function

        Private Function ValueAt(ByVal AiX As Integer) As Integer
            Dim liSpan As Integer = FProperties.Maximum - FProperties.Minimum
            Dim ldFraction As Double = (AiX - IMargin) / Math.Max(1, Width - 2 * IMargin)
            Return FProperties.Minimum + CInt(Math.Round(Math.Max(0, Math.Min(1, ldFraction)) * liSpan))
        End Function

        Protected Overrides Sub OnMouseDown(ByVal e As MouseEventArgs)
            MyBase.OnMouseDown(e)
            FbDragMinimum = Math.Abs(e.X - PositionOf(FValue.Minimum)) <= Math.Abs(e.X - PositionOf(FValue.Maximum))
            If FValue.Minimum = FValue.Maximum Then FbDragMinimum = e.X < PositionOf(FValue.Minimum)
            FbDragging = True
            MoveThumb(e.X)
        End Sub

        Protected Overrides Sub OnMouseMove(ByVal e As MouseEventArgs)
            MyBase.OnMouseMove(e)
            If FbDragging Then MoveThumb(e.X)
        End Sub

        Protected Overrides Sub OnMouseUp(ByVal e As MouseEventArgs)
            MyBase.OnMouseUp(e)
            FbDragging = False
        End Sub

        Private Sub MoveThumb(ByVal AiX As Integer)
            Dim liValue As Integer = ValueAt(AiX)
            If FbDragMinimum Then
                Value = New TrackBarRange(Math.Min(liValue, FValue.Maximum), FValue.Maximum)
            Else
                Value = New TrackBarRange(FValue.Minimum, Math.Max(liValue, FValue.Minimum))
            End If
        End Sub

        Public Sub BeginInit() Implements System.ComponentModel.ISupportInitialize.BeginInit
        End Sub

        Public Sub EndInit() Implements System.ComponentModel.ISupportInitialize.EndInit
        End Sub

        Protected Overrides Sub OnPaint(ByVal e As PaintEventArgs)
            MyBase.OnPaint(e)
            Dim liY As Integer = Height \ 3
            e.Graphics.FillRectangle(SystemBrushes.ControlDark, IMargin, liY - 2, Width - 2 * IMargin, 4)
            Dim liMin As Integer = PositionOf(FValue.Minimum)
            Dim liMax As Integer = PositionOf(FValue.Maximum)
            e.Graphics.FillRectangle(SystemBrushes.Highlight, liMin, liY - 2, liMax - liMin, 4)
            For Each liX As Integer In {liMin, liMax}
                e.Graphics.FillRectangle(SystemBrushes.ControlLightLight, liX - 4, liY - 8, 8, 16)
                e.Graphics.DrawRectangle(SystemPens.ControlDarkDark, liX - 4, liY - 8, 8, 16)
            Next
        End Sub
    End Class

End Namespace
