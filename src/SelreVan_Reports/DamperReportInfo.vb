''' <summary>
''' Holds the figures for a damper report: each ReportDamperDetailInfo is one row of values for a
''' single size, and ReportDamperInfo gathers those rows in InternalList along with caption strings,
''' shape flags and a picture. A row is built by one of two public constructors, one taking width
''' and height and one taking a diameter. Both chain to a private constructor that sets the ten
''' shared values, then each fills only its own dimension fields, so the other dimension stays 0.
''' Every property is a plain read-write value except AcousticPower, whose setter stores 0 for
''' anything not above zero.
''' </summary>
Public Class ReportDamperDetailInfo
#Region " Constructors "


  ''' <summary>
  ''' Builds a rectangular row. Me.New must be the first statement, so the shared values are set
  ''' before width and height, and Diameter keeps its default 0.
  ''' </summary>
  Public Sub New(ByVal width As Integer, ByVal height As Integer, ByVal valid As Boolean, ByVal zeta As Double, ByVal DHydr As Double, ByVal VentilationSpeed As Double, _
  ByVal DamperSpeed As Double, ByVal flow As Integer, ByVal NettoSection As Double, ByVal BrutoSection As Double, ByVal AcousticPower As Double, ByVal PressureLoss As Double)
    Me.New(valid, zeta, DHydr, VentilationSpeed, DamperSpeed, flow, NettoSection, BrutoSection, AcousticPower, PressureLoss)

    ' Writes the backing fields directly rather than through Width and Height. This gives the same
    ' result because those setters do a plain assignment.
    _width = width
    _height = height

  End Sub

  ''' <summary>
  ''' Builds a circular row from a diameter. Width and Height keep their default 0, which is the
  ''' only thing separating this shape from the rectangular one in the stored data.
  ''' </summary>
  Public Sub New(ByVal diameter As Integer, ByVal valid As Boolean, ByVal zeta As Double, ByVal DHydr As Double, ByVal VentilationSpeed As Double, _
  ByVal DamperSpeed As Double, ByVal flow As Integer, ByVal NettoSection As Double, ByVal BrutoSection As Double, ByVal AcousticPower As Double, ByVal PressureLoss As Double)
    Me.New(valid, zeta, DHydr, VentilationSpeed, DamperSpeed, flow, NettoSection, BrutoSection, AcousticPower, PressureLoss)

    _diameter = diameter
  End Sub

  ''' <summary>
  ''' Private, so a row can only be created through a constructor that also supplies a shape. It
  ''' assigns through the properties rather than the fields, so the AcousticPower setter's clamp
  ''' applies to constructor input as well.
  ''' </summary>
  Private Sub New(ByVal valid As Boolean, ByVal zeta As Double, ByVal dHydr As Double, ByVal ventilationSpeed As Double, _
  ByVal damperSpeed As Double, ByVal flow As Integer, ByVal nettoSection As Double, ByVal brutoSection As Double, ByVal acousticPower As Double, ByVal pressureLoss As Double)
    Me.Valid = valid
    Me.Zeta = zeta
    Me.DHydr = dHydr
    Me.VentilationSpeed = ventilationSpeed
    Me.DamperSpeed = damperSpeed
    Me.Flow = flow
    Me.NettoSection = nettoSection
    Me.BrutoSection = brutoSection
    ' Goes through the clamping setter, so passing -3.5 or 0 stores 0, while passing 48.2 stores
    ' 48.2.
    Me.AcousticPower = acousticPower
    Me.PressureLoss = pressureLoss
  End Sub


#End Region

#Region " Properties "

  ''' <summary>
  ''' Set only by the rectangular constructor or by a caller. It is 0 on rows built from a diameter.
  ''' </summary>
  Private _width As Integer
  Public Property Width() As Integer
    Get
      Return Me._width
    End Get
    Set(ByVal value As Integer)
      Me._width = value
    End Set
  End Property

  Private _height As Integer
  Public Property Height() As Integer
    Get
      Return Me._height
    End Get
    Set(ByVal value As Integer)
      Me._height = value
    End Set
  End Property

  ''' <summary>
  ''' Set only by the circular constructor or by a caller. It is 0 on rows built from width and
  ''' height.
  ''' </summary>
  Private _diameter As Integer
  Public Property Diameter() As Integer
    Get
      Return Me._diameter
    End Get
    Set(ByVal value As Integer)
      Me._diameter = value
    End Set
  End Property

  Private _valid As Boolean
  Public Property Valid() As Boolean
    Get
      Return Me._valid
    End Get
    Set(ByVal value As Boolean)
      Me._valid = value
    End Set
  End Property

  Private _zeta As Double
  Public Property Zeta() As Double
    Get
      Return Me._zeta
    End Get
    Set(ByVal value As Double)
      Me._zeta = value
    End Set
  End Property

  Private _dHydr As Double
  Public Property DHydr() As Double
    Get
      Return Me._dHydr
    End Get
    Set(ByVal value As Double)
      Me._dHydr = value
    End Set
  End Property

  Private _ventilationSpeed As Double
  Public Property VentilationSpeed() As Double
    Get
      Return Me._ventilationSpeed
    End Get
    Set(ByVal value As Double)
      Me._ventilationSpeed = value
    End Set
  End Property

  Private _damperSpeed As Double
  Public Property DamperSpeed() As Double
    Get
      Return Me._damperSpeed
    End Get
    Set(ByVal value As Double)
      Me._damperSpeed = value
    End Set
  End Property

  ''' <summary>
  ''' Flow is an Integer, unlike the Double speed and section values beside it, so any fractional
  ''' part must already be gone before it reaches the constructor.
  ''' </summary>
  Private _flow As Integer
  Public Property Flow() As Integer
    Get
      Return Me._flow
    End Get
    Set(ByVal value As Integer)
      Me._flow = value
    End Set
  End Property

  Private _nettoSection As Double
  Public Property NettoSection() As Double
    Get
      Return Me._nettoSection
    End Get
    Set(ByVal value As Double)
      Me._nettoSection = value
    End Set
  End Property

  Private _brutoSection As Double
  Public Property BrutoSection() As Double
    Get
      Return Me._brutoSection
    End Get
    Set(ByVal value As Double)
      Me._brutoSection = value
    End Set
  End Property

  Private _acousticPower As Double
  Public Property AcousticPower() As Double
    Get
      Return Me._acousticPower
    End Get
    Set(ByVal value As Double)
      ' Keeps only strictly positive values. Zero and negatives become 0, and because a comparison
      ' with NaN is False, NaN also becomes 0. Example: -1.2 gives 0, and 65.0 stays 65.0.
      If (value > 0) Then
        Me._acousticPower = value
      Else
        Me._acousticPower = 0
      End If
    End Set
  End Property

  Private _pressureLoss As Double
  Public Property PressureLoss() As Double
    Get
      Return Me._pressureLoss
    End Get
    Set(ByVal value As Double)
      Me._pressureLoss = value
    End Set
  End Property

#End Region
End Class

Public Class ReportDamperInfo

#Region " Properties "

  ''' <summary>
  ''' The constructor creates this list empty, so it is non-Nothing until the setter replaces the
  ''' reference. The setter stores the caller's list itself, so later changes to that list show
  ''' here.
  ''' </summary>
  Private _InternalList As List(Of ReportDamperDetailInfo)
  Public Property InternalList() As List(Of ReportDamperDetailInfo)
    Get
      Return _InternalList
    End Get
    Set(ByVal Value As List(Of ReportDamperDetailInfo))
      _InternalList = Value
    End Set
  End Property

  ''' <summary>
  ''' The caption strings below are stored as given. Only Disclaimer, SelectionCriteria and
  ''' DamperTypeName are set to String.Empty in the constructor; every other caption stays Nothing
  ''' until assigned.
  ''' </summary>
  Private _otherPossibilitiesTranslation As String
  Public Property OtherPossibilitiesTranslation() As String
    Get
      Return _otherPossibilitiesTranslation
    End Get
    Set(ByVal value As String)
      _otherPossibilitiesTranslation = value
    End Set
  End Property

  Private _yourSelectionTranslation As String
  Public Property YourSelectionTranslation() As String
    Get
      Return _yourSelectionTranslation
    End Get
    Set(ByVal value As String)
      _yourSelectionTranslation = value
    End Set
  End Property

  ''' <summary>
  ''' Set to False by the constructor, and not linked to SelectedDamper by any code here. A caller
  ''' that assigns a real bitmap must set this flag itself.
  ''' </summary>
  Private _selectedDamperAvailable As Boolean
  Public Property SelectedDamperAvailable() As Boolean
    Get
      Return _selectedDamperAvailable
    End Get
    Set(ByVal value As Boolean)
      _selectedDamperAvailable = value
    End Set
  End Property

  ''' <summary>
  ''' Never Nothing after construction, because the constructor puts a 1x1 bitmap here. Assigning a
  ''' new bitmap simply replaces the reference.
  ''' </summary>
  Private _selectedDamper As System.Drawing.Bitmap
  Public Property SelectedDamper() As System.Drawing.Bitmap
    Get
      Return _selectedDamper
    End Get
    Set(ByVal value As System.Drawing.Bitmap)
      _selectedDamper = value
    End Set
  End Property

  Private _dHydrTranslation As String
  Public Property DHydrTranslation() As String
    Get
      Return _dHydrTranslation
    End Get
    Set(ByVal value As String)
      _dHydrTranslation = value
    End Set
  End Property

  Private _zetaTranslation As String
  Public Property ZetaTranslation() As String
    Get
      Return _zetaTranslation
    End Get
    Set(ByVal value As String)
      _zetaTranslation = value
    End Set
  End Property

  Private _brutoSectionTranslation As String
  Public Property BrutoSectionTranslation() As String
    Get
      Return _brutoSectionTranslation
    End Get
    Set(ByVal value As String)
      _brutoSectionTranslation = value
    End Set
  End Property

  Private _maxFlowTranslation As String
  Public Property MaxFlowTranslation() As String
    Get
      Return _maxFlowTranslation
    End Get
    Set(ByVal value As String)
      _maxFlowTranslation = value
    End Set
  End Property

  Private _minFlowTranslation As String
  Public Property MinFlowTranslation() As String
    Get
      Return _minFlowTranslation
    End Get
    Set(ByVal value As String)
      _minFlowTranslation = value
    End Set
  End Property

  Private _maxSpeedTranslation As String
  Public Property MaxSpeedTranslation() As String
    Get
      Return _maxSpeedTranslation
    End Get
    Set(ByVal value As String)
      _maxSpeedTranslation = value
    End Set
  End Property

  Private _minSpeedTranslation As String
  Public Property MinSpeedTranslation() As String
    Get
      Return _minSpeedTranslation
    End Get
    Set(ByVal value As String)
      _minSpeedTranslation = value
    End Set
  End Property

  Private _acousticPowerTranslation As String
  Public Property AcousticPowerTranslation() As String
    Get
      Return _acousticPowerTranslation
    End Get
    Set(ByVal value As String)
      _acousticPowerTranslation = value
    End Set
  End Property

  Private _pressureLossTranslation As String
  Public Property PressureLossTranslation() As String
    Get
      Return _pressureLossTranslation
    End Get
    Set(ByVal value As String)
      _pressureLossTranslation = value
    End Set
  End Property

  Private _sectionTranslation As String
  Public Property SectionTranslation() As String
    Get
      Return _sectionTranslation
    End Get
    Set(ByVal value As String)
      _sectionTranslation = value
    End Set
  End Property

  Private _airFlowTranslation As String
  Public Property AirFlowTranslation() As String
    Get
      Return _airFlowTranslation
    End Get
    Set(ByVal value As String)
      _airFlowTranslation = value
    End Set
  End Property

  Private _ventilationSpeedTranslation As String
  Public Property VentilationSpeedTranslation() As String
    Get
      Return _ventilationSpeedTranslation
    End Get
    Set(ByVal value As String)
      _ventilationSpeedTranslation = value
    End Set
  End Property

  Private _damperSpeedTranslation As String
  Public Property DamperSpeedTranslation() As String
    Get
      Return _damperSpeedTranslation
    End Get
    Set(ByVal value As String)
      _damperSpeedTranslation = value
    End Set
  End Property

  Private _grillTranslation As String
  Public Property GrillTranslation() As String
    Get
      Return _grillTranslation
    End Get
    Set(ByVal value As String)
      _grillTranslation = value
    End Set
  End Property

  Private _damperTranslation As String
  Public Property DamperTranslation() As String
    Get
      Return _damperTranslation
    End Get
    Set(ByVal value As String)
      _damperTranslation = value
    End Set
  End Property

  Private _dimensionsTranslation As String
  Public Property DimensionsTranslation() As String
    Get
      Return _dimensionsTranslation
    End Get
    Set(ByVal value As String)
      _dimensionsTranslation = value
    End Set
  End Property

  Private _widthTranslation As String
  Public Property WidthTranslation() As String
    Get
      Return _widthTranslation
    End Get
    Set(ByVal value As String)
      _widthTranslation = value
    End Set
  End Property

  Private _heightTranslation As String
  Public Property HeightTranslation() As String
    Get
      Return _heightTranslation
    End Get
    Set(ByVal value As String)
      _heightTranslation = value
    End Set
  End Property

  Private _diameterTranslation As String
  Public Property DiameterTranslation() As String
    Get
      Return _diameterTranslation
    End Get
    Set(ByVal value As String)
      _diameterTranslation = value
    End Set
  End Property

  Private _disclaimer As String
  Public Property Disclaimer() As String
    Get
      Return _disclaimer
    End Get
    Set(ByVal value As String)
      _disclaimer = value
    End Set
  End Property

  Private _selectionCriteria As String
  Public Property SelectionCriteria() As String
    Get
      Return _selectionCriteria
    End Get
    Set(ByVal value As String)
      _selectionCriteria = value
    End Set
  End Property

  Private _damperTypeName As String
  Public Property DamperTypeName() As String
    Get
      Return _damperTypeName
    End Get
    Set(ByVal value As String)
      _damperTypeName = value
    End Set
  End Property

  ''' <summary>
  ''' This flag and IsFireDamperCircular are independent Booleans. Both start False, and nothing
  ''' here stops both from being True at once.
  ''' </summary>
  Private _isFireDamperRectangular As Boolean
  Public Property IsFireDamperRectangular() As Boolean
    Get
      Return _isFireDamperRectangular
    End Get
    Set(ByVal value As Boolean)
      _isFireDamperRectangular = value
    End Set
  End Property

  Private _isFireDamperCircular As Boolean
  Public Property IsFireDamperCircular() As Boolean
    Get
      Return _isFireDamperCircular
    End Get
    Set(ByVal value As Boolean)
      _isFireDamperCircular = value
    End Set
  End Property


#End Region

  ''' <summary>
  ''' Gives a usable empty report: an empty row list, empty strings for the type name, selection
  ''' criteria and disclaimer, both shape flags False and a placeholder picture.
  ''' </summary>
  Public Sub New()
    InternalList = New List(Of ReportDamperDetailInfo)()
    DamperTypeName = String.Empty
    IsFireDamperRectangular = False
    IsFireDamperCircular = False
    SelectionCriteria = String.Empty
    Disclaimer = String.Empty
    ' A 1x1 bitmap rather than Nothing, so SelectedDamper can be read without a null check.
    ' SelectedDamperAvailable is set to False alongside it.
    SelectedDamper = New System.Drawing.Bitmap(1, 1)
    SelectedDamperAvailable = False
  End Sub
End Class
