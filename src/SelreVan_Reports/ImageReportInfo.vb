''' <summary>
''' Holds the data for an image report: each ReportImageDetailInfo pairs one size with a
''' System.Drawing.Image, and ReportImageInfo gathers the rows in InternalList with caption strings.
''' The constructors follow the same pattern as the other row types, with either width and height or
''' a diameter, and the unused dimension left at 0.
''' </summary>
Public Class ReportImageDetailInfo
#Region " Constructors "

  ''' <summary>
  ''' Stores the image first through the private constructor, then sets width and height. Diameter
  ''' stays 0.
  ''' </summary>
  Public Sub New(ByVal width As Integer, ByVal height As Integer, ByVal image As System.Drawing.Image)
    Me.New(image)

    _width = width
    _height = height
  End Sub

  ''' <summary>
  ''' Circular row. Width and Height keep their default 0.
  ''' </summary>
  Public Sub New(ByVal diameter As Integer, ByVal image As System.Drawing.Image)
    Me.New(image)

    _diameter = diameter
  End Sub

  ''' <summary>
  ''' Keeps the image reference passed in. It may be Nothing, since nothing here checks it.
  ''' </summary>
  Private Sub New(ByVal image As System.Drawing.Image)
    Me.Image = image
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
  ''' The getter returns the same Image object the row holds, so changes made through it affect this
  ''' row.
  ''' </summary>
  Private _image As System.Drawing.Image
  Public Property Image() As System.Drawing.Image
    Get
      Return Me._image
    End Get
    Set(ByVal value As System.Drawing.Image)
      Me._image = value
    End Set
  End Property

#End Region
End Class

Public Class ReportImageInfo

#Region " Properties "

  Private _InternalList As List(Of ReportImageDetailInfo)
  Public Property InternalList() As List(Of ReportImageDetailInfo)
    Get
      Return _InternalList
    End Get
    Set(ByVal Value As List(Of ReportImageDetailInfo))
      _InternalList = Value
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
  ''' Only DamperTypeName and Disclaimer start as String.Empty. The width, height and diameter
  ''' captions stay Nothing until assigned.
  ''' </summary>
  Public Sub New()
    InternalList = New List(Of ReportImageDetailInfo)()
    DamperTypeName = String.Empty
    Disclaimer = String.Empty

  End Sub
End Class
