''' <summary>
''' Holds the data for a grill report: each ReportGrillDetailInfo is one size with two Double
''' values, Q2Pa and Q10Pa, and ReportGrillInfo gathers those rows in InternalList with caption
''' strings. As in the damper rows, one public constructor takes width and height and another takes
''' a diameter, and both chain to a private constructor that stores the two values first.
''' </summary>
Public Class ReportGrillDetailInfo
#Region " Constructors "

  ''' <summary>
  ''' Rectangular row. Me.New sets Q2Pa and Q10Pa first, then width and height go straight to their
  ''' fields, and Diameter stays 0.
  ''' </summary>
  Public Sub New(ByVal width As Integer, ByVal height As Integer, ByVal q2Pa As Double, ByVal q10Pa As Double)
    Me.New(q2Pa, q10Pa)

    _width = width
    _height = height
  End Sub

  ''' <summary>
  ''' Circular row. Width and Height keep their default 0.
  ''' </summary>
  Public Sub New(ByVal diameter As Integer, ByVal q2Pa As Double, ByVal q10Pa As Double)
    Me.New(q2Pa, q10Pa)

    _diameter = diameter
  End Sub

  ''' <summary>
  ''' Private, so every row is created with one of the two shapes.
  ''' </summary>
  Private Sub New(ByVal q2Pa As Double, ByVal q10Pa As Double)
    Me.Q2Pa = q2Pa
    Me.Q10Pa = q10Pa
  End Sub

#End Region

#Region " Properties "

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

  Private _diameter As Integer
  Public Property Diameter() As Integer
    Get
      Return Me._diameter
    End Get
    Set(ByVal value As Integer)
      Me._diameter = value
    End Set
  End Property

  ''' <summary>
  ''' Stored as given with no range check, unlike the damper's AcousticPower.
  ''' </summary>
  Private _q2Pa As Double
  Public Property Q2Pa() As Double
    Get
      Return Me._q2Pa
    End Get
    Set(ByVal value As Double)
      Me._q2Pa = value
    End Set
  End Property

  Private _q10Pa As Double
  Public Property Q10Pa() As Double
    Get
      Return Me._q10Pa
    End Get
    Set(ByVal value As Double)
      Me._q10Pa = value
    End Set
  End Property

#End Region
End Class

Public Class ReportGrillInfo

#Region " Properties "

  Private _InternalList As List(Of ReportGrillDetailInfo)
  ''' <summary>
  ''' Created empty by the constructor. The setter keeps the caller's list reference.
  ''' </summary>
  Public Property InternalList() As List(Of ReportGrillDetailInfo)
    Get
      Return _InternalList
    End Get
    Set(ByVal Value As List(Of ReportGrillDetailInfo))
      _InternalList = Value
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

  Private _damperTypeName As String
  Public Property DamperTypeName() As String
    Get
      Return _damperTypeName
    End Get
    Set(ByVal value As String)
      _damperTypeName = value
    End Set
  End Property

#End Region

  ''' <summary>
  ''' Only DamperTypeName and Disclaimer start as String.Empty. GrillTranslation and the dimension
  ''' captions stay Nothing until assigned.
  ''' </summary>
  Public Sub New()
    InternalList = New List(Of ReportGrillDetailInfo)()
    DamperTypeName = String.Empty
    Disclaimer = String.Empty

  End Sub
End Class
