' Stand-in for the DevExpress library: DevExpress.Utils, the appearance the designer sets on
' buttons and dock panels.
Namespace DevExpress.Utils

    Public Enum DefaultBoolean
        [True]
        [False]
        [Default]
    End Enum

    ''' <summary>Which appearance values are applied to the owner.</summary>
    Public Class AppearanceOptions
        Private ReadOnly FAppearance As AppearanceObject
        Private FbUseBackColor As Boolean

        Friend Sub New(ByVal AAppearance As AppearanceObject)
            FAppearance = AAppearance
        End Sub

        Public Property UseBackColor() As Boolean
            Get
                Return FbUseBackColor
            End Get
            Set(ByVal value As Boolean)
                FbUseBackColor = value
                FAppearance.Apply()
            End Set
        End Property
    End Class

    ''' <summary>Colours of a control; BackColor reaches the owner once UseBackColor is set.</summary>
    Public Class AppearanceObject
        Private ReadOnly FOwner As Control
        Private FBackColor As Color = Color.Empty
        Private ReadOnly FOptions As AppearanceOptions

        Public Sub New(ByVal AOwner As Control)
            FOwner = AOwner
            FOptions = New AppearanceOptions(Me)
        End Sub

        Public Property BackColor() As Color
            Get
                Return FBackColor
            End Get
            Set(ByVal value As Color)
                FBackColor = value
                Apply()
            End Set
        End Property

        ''' <summary>The gradient's second colour; kept, not drawn.</summary>
        Public Property BackColor2() As Color

        Public ReadOnly Property Options() As AppearanceOptions
            Get
                Return FOptions
            End Get
        End Property

        Friend Sub Apply()
            If FOptions.UseBackColor AndAlso Not FBackColor.IsEmpty Then FOwner.BackColor = FBackColor
        End Sub
    End Class

End Namespace
