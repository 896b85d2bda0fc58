''' <summary>
''' Keeps the application's current selection and lookup data in Shared fields and supplies the
''' airflow formulas used to size and rate a damper or grill. Every property is Shared, so there is
''' one value per application, each reader sees the last value stored, and the setters only store.
''' The formulas chain together: a section comes from dimensions, and flow, speed and section
''' convert into one another through the factor 3600. Pressure loss and acoustic power then take
''' that speed and section, plus coefficients the caller passes in on every call.
''' </summary>
Public Class ClsPELMEVAN

    ''' <summary>
    ''' Until a caller sets it, this reads CircularFireDamper, the first FileType member, because an
    ''' unset enum field holds 0.
    ''' </summary>
    Public Shared Property SelectedType As ClsPELMEVAN.FileType
        Get
            Return FSelectedType
        End Get
        Set(ByVal value As ClsPELMEVAN.FileType)
            FSelectedType = value
        End Set
    End Property

    ''' <summary>
    ''' Plain flag: setting it triggers nothing here, so whoever sets it True must also reset it, or
    ''' readers keep seeing True.
    ''' </summary>
    Public Shared Property DataIsLoading As Boolean
        Get
            Return FbDataIsLoading
        End Get
        Set(ByVal value As Boolean)
            FbDataIsLoading = value
        End Set
    End Property

    Public Shared Property InterfaceIsBuilding As Boolean
        Get
            Return FbInterfaceIsBuilding
        End Get
        Set(ByVal value As Boolean)
            FbInterfaceIsBuilding = value
        End Set
    End Property

    ''' <summary>
    ''' Reads InfoByAll, the enum's zero member, until it is set.
    ''' </summary>
    Public Shared Property LookupMode As LookupModeEnum
        Get
            Return FLookupMode
        End Get
        Set(ByVal value As LookupModeEnum)
            FLookupMode = value
        End Set
    End Property

    Public Shared Property SelectedTypeName As String
        Get
            Return FsSelectedTypeName
        End Get
        Set(ByVal value As String)
            FsSelectedTypeName = value
        End Set
    End Property

    ''' <summary>
    ''' Nothing ties MinSpeed to MaxSpeed, so a caller can store a minimum above the maximum. Both
    ''' read 0 until set.
    ''' </summary>
    Public Shared Property MinSpeed() As Single
        Get
            Return FfMinSpeed
        End Get
        Set(ByVal value As Single)
            FfMinSpeed = value
        End Set
    End Property

    Public Shared Property MaxSpeed() As Single
        Get
            Return FfMaxSpeed
        End Get
        Set(ByVal value As Single)
            FfMaxSpeed = value
        End Set
    End Property

    ''' <summary>
    ''' Held apart from MinSpeed and MaxSpeed, and apart from the same-named members of any
    ''' MinMaxValues instance.
    ''' </summary>
    Public Shared Property MinDamperSpeed() As Single
        Get
            Return FfMinDamperSpeed
        End Get
        Set(ByVal value As Single)
            FfMinDamperSpeed = value
        End Set
    End Property

    Public Shared Property MaxDamperSpeed() As Single
        Get
            Return FfMaxDamperSpeed
        End Get
        Set(ByVal value As Single)
            FfMaxDamperSpeed = value
        End Set
    End Property

    Public Shared Property Name() As String
        Get
            Return FsName
        End Get
        Set(ByVal value As String)
            FsName = value
        End Set
    End Property

    Public Shared Property TypeID() As Integer
        Get
            Return FiTypeID
        End Get
        Set(ByVal value As Integer)
            FiTypeID = value
        End Set
    End Property

    ''' <summary>
    ''' The getter hands back the stored DataTable reference, so rows changed through it change the
    ''' table every other reader sees. It reads Nothing until assigned.
    ''' </summary>
    Public Shared Property SelectedCircularDampers() As DataTable
        Get
            Return FdtSelectedCircularDampers
        End Get
        Set(ByVal value As DataTable)
            FdtSelectedCircularDampers = value
        End Set
    End Property

    Public Shared Property SelectedRectangularDampers() As DataTable
        Get
            Return FdtSelectedRectangularDampers
        End Get
        Set(ByVal value As DataTable)
            FdtSelectedRectangularDampers = value
        End Set
    End Property

    Public Shared Property SelectedCircularGrills() As DataTable
        Get
            Return FdtSelectedCircularGrills
        End Get
        Set(ByVal value As DataTable)
            FdtSelectedCircularGrills = value
        End Set
    End Property

    Public Shared Property SelectedRectangularGrills() As DataTable
        Get
            Return FdtSelectedRectangularGrills
        End Get
        Set(ByVal value As DataTable)
            FdtSelectedRectangularGrills = value
        End Set
    End Property

    Public Shared Property SelectedCircularDamperImages() As DataTable
        Get
            Return FdtSelectedCircularDamperImages
        End Get
        Set(ByVal value As DataTable)
            FdtSelectedCircularDamperImages = value
        End Set
    End Property

    Public Shared Property SelectedRectangularDamperImages() As DataTable
        Get
            Return FdtSelectedRectangularDamperImages
        End Get
        Set(ByVal value As DataTable)
            FdtSelectedRectangularDamperImages = value
        End Set
    End Property

    ''' <summary>
    ''' Integer sizes widen to Single when passed to the Calculate functions, so a diameter of 200
    ''' enters them as 200.0.
    ''' </summary>
    Public Shared Property SelectedDiameter() As Integer
        Get
            Return FiSelectedDiameter
        End Get
        Set(ByVal value As Integer)
            FiSelectedDiameter = value
        End Set
    End Property

    Public Shared Property SelectedWidth() As Integer
        Get
            Return FiSelectedWidth
        End Get
        Set(ByVal value As Integer)
            FiSelectedWidth = value
        End Set
    End Property

    Public Shared Property SelectedHeight() As Integer
        Get
            Return FiSelectedHeight
        End Get
        Set(ByVal value As Integer)
            FiSelectedHeight =
                value
        End Set
    End Property

    ''' <summary>
    ''' Holds one row of whichever table the caller took it from. It is Nothing until set, so
    ''' readers must test it before indexing columns.
    ''' </summary>
    Public Shared Property SelectedDamper() As DataRow
        Get
            Return FdrSelectedDamper
        End Get
        Set(ByVal value As DataRow)
            FdrSelectedDamper =
                value
        End Set
    End Property

    Public Shared Property Languages() As DataTable
        Get
            Return FdtLanguages
        End Get
        Set(ByVal Value As DataTable)
            FdtLanguages = Value
        End Set
    End Property

    ''' <summary>
    ''' Untyped ArrayList: elements come back as Object and must be cast by the reader, and nothing
    ''' checks that they are numbers.
    ''' </summary>
    Public Shared Property ProductWidths As ArrayList
        Get
            Return FarrProductWidths
        End Get
        Set(ByVal value As ArrayList)
            FarrProductWidths = value
        End Set
    End Property

    Public Shared Property ProductHeights As ArrayList
        Get
            Return FarrProductHeights
        End Get
        Set(ByVal value As ArrayList)
            FarrProductHeights = value
        End Set
    End Property

    Public Shared Property ProductDiameters As ArrayList
        Get
            Return FarrProductDiameters
        End Get
        Set(ByVal value As ArrayList)
            FarrProductDiameters = value
        End Set
    End Property

    ''' <summary>
    ''' Auto-implemented, unlike the properties around it, so it has no named backing field. It
    ''' reads Nothing until assigned.
    ''' </summary>
    Public Shared Property Disclaimer As String


    ''' <summary>
    ''' Members take the values 0 to 5 in declaration order, so inserting or reordering members
    ''' changes what any stored integer means.
    ''' </summary>
    Public Enum FileType
        CircularFireDamper
        CircularFireGrill_
        RectangularFireDamper
        RectangularFireGrill_
        CircularFireDamperOnlyImage
        RectangularFireDamperOnlyImage
    End Enum

    ''' <summary>
    ''' Net section: a quarter of A times pi times (diameter + B) squared, plus C times (diameter +
    ''' D), plus E, all divided by 1,000,000. With A = 1 and B = C = D = E = 0 this equals
    ''' CalculateBrutoSectionCircular. Diameter 200 with A = 1 and B = -10 gives pi/4 x 190^2 =
    ''' 28,352.9, then 0.02835.
    ''' </summary>
    Public Shared Function CalculateNettoSectionCircular(ByVal AfDiameter As Single, ByVal AfParameterA As Single, _
                                                         ByVal AfParameterB As Single, ByVal AfParameterC As Single, _
                                                         ByVal AfParameterD As Single, ByVal AfParameterE As Single) _
        As Single
        Dim lfResult As Double
        lfResult = ((0.25 * AfParameterA * Math.PI * ((AfDiameter + AfParameterB) ^ 2)) + _
                    (AfParameterC * (AfDiameter + AfParameterD)) + AfParameterE) / 1000000.0
        Return Convert.ToSingle(lfResult)
    End Function

    ''' <summary>
    ''' Computes (A x width + B) x (C x height + D) + E x (width + F), divided by 1,000,000. Width
    ''' 400, height 300, A = C = 1, B = D = -20, E = 0 gives 380 x 280 = 106,400, returned as
    ''' 0.1064.
    ''' </summary>
    Public Shared Function CalculateNettoSectionRectangular(ByVal AfWidth As Single, ByVal AfHeight As Single, _
                                                            ByVal AfParameterA As Single, ByVal AfParameterB As Single, _
                                                            ByVal AfParameterC As Single, ByVal AfParameterD As Single, _
                                                            ByVal AfParameterE As Single, ByVal AfParameterF As Single) _
        As Single
        Dim lfResult As Double
        ' Every operand and the divisor are Single, so this expression is evaluated in Single
        ' precision before it widens to Double. The circular version differs: there ^ forces
        ' Double.
        lfResult = ((((AfParameterA * AfWidth) + AfParameterB) * ((AfParameterC * AfHeight) + AfParameterD)) + _
                    (AfParameterE * (AfWidth + AfParameterF))) / 1000000.0F
        Return Convert.ToSingle(lfResult)
    End Function

    ''' <summary>
    ''' Reduces width and height by A, takes their product, subtracts B times the reduced width,
    ''' multiplies by 4, and divides by (4 x width + 2 x height - C) x 1000.
    ''' </summary>
    Public Shared Function CalculateDHydrRectangular(ByVal AfWidth As Single, ByVal AfHeight As Single, _
                                                     ByVal AfParameterA As Single, ByVal AfParameterB As Single, _
                                                     ByVal AfParameterC As Single) As Single

        Dim dResult As Double
        ' All Single arithmetic, so a zero denominator gives Infinity or NaN rather than an
        ' exception. Width 400, height 300, A = B = C = 0 gives 480,000 / 2,200,000 = 0.218.
        dResult = (4.0F * (((AfWidth - AfParameterA) * (AfHeight - AfParameterA)) - (AfParameterB * (AfWidth - AfParameterA)))) / (((4.0F * AfWidth) + (2.0F * AfHeight) - AfParameterC) * 1000.0F)
        Return CSng(dResult)
    End Function

    Public Shared Function CalculateDHydrCircular(ByVal AfDiameter As Single, ByVal AfParameterA As Single, _
                                                  ByVal AfParameterB As Single, ByVal AfParameterC As Single) _
        As Single
        Throw New Exception("CalculateDHydrCircular hasn't been implemented due to lack of formula. Use a measured value in a list")

    End Function

    ''' <summary>
    ''' Gross area is pi/4 x diameter squared, scaled by 1,000,000: diameter 200 gives 31,415.9,
    ''' then 0.0314159.
    ''' </summary>
    Public Shared Function CalculateBrutoSectionCircular(ByVal AfDiameter As Single) As Single
        Dim lfResult As Double
        lfResult = ((Math.PI / 4.0) * (AfDiameter ^ 2)) / 1000000.0
        Return Convert.ToSingle(lfResult)
    End Function

    ''' <summary>
    ''' Width x height scaled by 1,000,000, so 400 x 300 gives 0.12. Zero or negative sizes are not
    ''' checked.
    ''' </summary>
    Public Shared Function CalculateBrutoSectionRectangular(ByVal AfWidth As Single, ByVal AfHeight As Single) As Single
        Dim lfResult As Double
        lfResult = (AfWidth * AfHeight) / 1000000.0F
        Return Convert.ToSingle(lfResult)
    End Function

    ''' <summary>
    ''' Computes (A x diameter/1000 + B) x speed squared, divided by (C x section), plus D. Diameter
    ''' 200, A = 1, B = 0.3, speed 4, C = 2, section 0.5, D = 1 gives 0.5 x 16 / 1 + 1 = 9. A zero C
    ''' or section gives Infinity.
    ''' </summary>
    Public Shared Function CalculateOldPressureLossCircular(ByVal AfDiameter As Single, ByVal AfSpeed As Single, _
                                                            ByVal AfSection As Single, ByVal AfParameterA As Single, _
                                                            ByVal AfParameterB As Single, ByVal AfParameterC As Single, _
                                                            ByVal AfParameterD As Single) As Single

        Dim lfResult As Double
        lfResult = ((((AfParameterA * (AfDiameter / 1000.0F)) + AfParameterB) * (AfSpeed ^ 2)) / (AfParameterC * AfSection)) + AfParameterD
        Return Convert.ToSingle(lfResult)
    End Function

    ''' <summary>
    ''' Same shape as the circular form, with both dimensions divided by 1000. Width 400, height
    ''' 300, A = B = 1, C = 0.3, speed 3, D = 1, section 0.5, E = 0 gives 1.0 x 9 / 0.5 = 18.
    ''' </summary>
    Public Shared Function CalculateOldPressureLossRectangular(ByVal AfWidth As Single, ByVal AfHeight As Single, _
                                                               ByVal AfSpeed As Single, ByVal AfSection As Single, _
                                                               ByVal AfParameterA As Single, ByVal AfParameterB As Single, _
                                                               ByVal AfParameterC As Single, ByVal AfParameterD As Single, _
                                                               ByVal AfParameterE As Single) _
        As Single
        Dim lfResult As Double
        lfResult = ((((AfParameterA * (AfWidth / 1000.0F)) + (AfParameterB * (AfHeight / 1000.0F)) + AfParameterC) * (AfSpeed ^ 2)) / (AfParameterD * AfSection)) + AfParameterE
        Return Convert.ToSingle(lfResult)
    End Function

    ''' <summary>
    ''' Loss from one coefficient, with no size input: zeta x 0.6 x speed squared. Zeta 1.5 at speed
    ''' 4 gives 1.5 x 0.6 x 16 = 14.4.
    ''' </summary>
    Public Shared Function CalculateNewPressureLossRectangular(ByVal afZeta As Single, ByVal afSpeed As Single) As Single
        Dim lfResult As Double
        lfResult = afZeta * 0.6 * (afSpeed ^ 2)
        Return Convert.ToSingle(lfResult)
    End Function

    ''' <summary>
    ''' Same formula as the rectangular version, so equal inputs give equal results; an edit to one
    ''' must be copied to the other to keep that true.
    ''' </summary>
    Public Shared Function CalculateNewPressureLossCircular(ByVal afZeta As Single, ByVal afSpeed As Single) As Single
        Dim lfResult As Double
        lfResult = afZeta * 0.6 * (afSpeed ^ 2)
        Return Convert.ToSingle(lfResult)
    End Function
    ''' <summary>
    ''' Computes A x log10(section x speed) + B x log10(speed squared) + C, where the second term
    ''' equals 2 x B x log10(speed). Section 0.1 at speed 10 makes the first log 0, leaving 2B + C.
    ''' A zero section or speed gives -Infinity, and a negative section x speed gives NaN.
    ''' </summary>
    Public Shared Function CalculateOldAcousticPowerCircular(ByVal AfSpeed As Single, ByVal AfSection As Single, _
                                                             ByVal AfParameterA As Single, ByVal AfParameterB As Single, _
                                                             ByVal AfParameterC As Single) As Single
        Dim lfResult As Double
        lfResult = (AfParameterA * Math.Log10(AfSection * AfSpeed)) + (AfParameterB * Math.Log10(AfSpeed ^ 2)) + AfParameterC
        Return Convert.ToSingle(lfResult)
    End Function

    ''' <summary>
    ''' Same formula as the circular version; the shape does not enter the computation.
    ''' </summary>
    Public Shared Function CalculateOldAcousticPowerRectangular(ByVal AfSpeed As Single, ByVal AfSection As Single, _
                                                                ByVal AfParameterA As Single, ByVal AfParameterB As Single, _
                                                                ByVal AfParameterC As Single) As Single
        Dim lfResult As Double
        lfResult = (AfParameterA * Math.Log10(AfSection * AfSpeed)) + (AfParameterB * Math.Log10(AfSpeed ^ 2)) + AfParameterC
        Return Convert.ToSingle(lfResult)
    End Function


    ''' <summary>
    ''' Computes A x ln(speed) + B + 10 x log10(Dhydr / C). Speed e, A = 10, B = 30, Dhydr 2, C =
    ''' 0.2 gives 10 + 30 + 10 = 50.
    ''' </summary>
    Public Shared Function CalculateNewAcousticPowerRectangular(ByVal AfSpeed As Single, ByVal AfDhydr As Single, _
                                                                ByVal AfParameterA As Single, ByVal AfParameterB As Single, _
                                                                ByVal AfParameterC As Single) As Single
        Dim lfResult As Double
        lfResult = (AfParameterA * CalculateLN(AfSpeed)) + AfParameterB + (10 * Math.Log10(AfDhydr / AfParameterC))
        Return Convert.ToSingle(lfResult)
    End Function

    ''' <summary>
    ''' Differs from the rectangular form only by subtracting the diameter term, so the same inputs
    ''' give 10 + 30 - 10 = 30.
    ''' </summary>
    Public Shared Function CalculateNewAcousticPowerCircular(ByVal AfSpeed As Single, ByVal AfDhydr As Single, _
                                                             ByVal AfParameterA As Single, ByVal AfParameterB As Single, _
                                                             ByVal AfParameterC As Single) As Single
        Dim lfResult As Double
        lfResult = (AfParameterA * CalculateLN(AfSpeed)) + AfParameterB - (10 * Math.Log10(AfDhydr / AfParameterC))
        Return Convert.ToSingle(lfResult)
    End Function

    ''' <summary>
    ''' Divides the flow by 3600 and then by the section: flow 2160 over section 0.12 gives 0.6 /
    ''' 0.12 = 5.
    ''' </summary>
    Public Shared Function CalculateVentilationSpeed(ByVal afFlowSection As Single, ByVal AfSection As Single) As Single
        Dim lfResult As Double
        ' The section is rounded to five decimals first, so 0.1200004 counts as 0.12. A section
        ' below 0.000005 rounds to 0, and the Double division then returns Infinity.
        lfResult = (afFlowSection / 3600F) / Math.Round(CDbl(AfSection), 5)
        Return Convert.ToSingle(lfResult)
    End Function

    ''' <summary>
    ''' Works out the flow through the given section, then spreads it over the gross circular area;
    ''' this reduces to speed x section / gross area. Speed 5, section 0.0251, diameter 200 gives
    ''' 451.8 / 113.1 = 3.99.
    ''' </summary>
    Public Shared Function CalculateVentilationSpeed(ByVal AfSpeed As Single, ByVal AfSection As Single, ByVal AfDiameter As Single) As Single
        Dim lfResult As Double
        lfResult = CalculateFlow(AfSpeed, AfSection) / (3600.0F * CalculateBrutoSectionCircular(AfDiameter))
        Return Convert.ToSingle(lfResult)
    End Function

    ''' <summary>
    ''' Rectangular counterpart: speed 5, section 0.096, 400 x 300 gives 1728 / (3600 x 0.12 = 432)
    ''' = 4.0. A zero width or height makes the gross area 0 and the result Infinity.
    ''' </summary>
    Public Shared Function CalculateVentilationSpeed(ByVal AfSpeed As Single, ByVal AfSection As Single, ByVal AfWidth As Single, ByVal AfHeight As Single) As Single
        Dim lfResult As Double
        lfResult = (CalculateFlow(AfSpeed, AfSection) / (3600.0F * CalculateBrutoSectionRectangular(AfWidth, AfHeight)))
        Return Convert.ToSingle(lfResult)
    End Function
    ''' <summary>
    ''' Math.Log already gives the natural log and Math.Log(Math.E) is 1, so this returns
    ''' ln(number). A speed of 0 gives -Infinity and a negative speed gives NaN, and both carry into
    ''' the acoustic results.
    ''' </summary>
    Private Shared Function CalculateLN(ByVal number As Single) As Double
        Dim lfResult As Double
        lfResult = Math.Log(number) / Math.Log(Math.E)
        Return lfResult
    End Function

    ''' <summary>
    ''' Speed x 3600 x section, so speed 5 over 0.12 gives 2160. CalculateSpeed and CalculateSection
    ''' invert it.
    ''' </summary>
    Public Shared Function CalculateFlow(ByVal AfSpeed As Single, ByVal AfSection As Single) As Single
        Dim lfResult As Double
        lfResult = (3600.0F * AfSpeed) * AfSection
        Return Convert.ToSingle(lfResult)
    End Function

    ''' <summary>
    ''' Inverse of CalculateFlow for speed: 2160 / (3600 x 0.12) = 5. A zero section gives Infinity.
    ''' </summary>
    Public Shared Function CalculateSpeed(ByVal AfFlow As Single, ByVal AfSection As Single) As Single
        Dim lfResult As Double
        lfResult = (AfFlow / (3600.0F * AfSection))
        Return Convert.ToSingle(lfResult)
    End Function

    ''' <summary>
    ''' Inverse of CalculateFlow for section: 2160 / (3600 x 5) = 0.12. The arguments come speed
    ''' first, then flow, the reverse of CalculateSpeed's order.
    ''' </summary>
    Public Shared Function CalculateSection(ByVal AfSpeed As Single, ByVal AfFlow As Single) As Single
        Dim lfResult As Double
        lfResult = (AfFlow / (3600.0F * AfSpeed))
        Return Convert.ToSingle(lfResult)
    End Function

    Private _propertyName As String
    ''' <summary>
    ''' Backing fields for the Shared properties. Being Shared, each holds one value per application
    ''' and starts at 0, False or Nothing.
    ''' </summary>
    Private Shared FfMinSpeed As Single
    Private Shared FfMaxSpeed As Single
    Private Shared FfMinDamperSpeed As Single
    Private Shared FfMaxDamperSpeed As Single
    Private Shared FfMaxSection As Single
    Private Shared FfMinSection As Single
    ''' <summary>
    ''' MinFlow and MaxFlow are backed by FsinMinFlow and FsinMaxFlow further down, not by these two
    ''' fields.
    ''' </summary>
    Private Shared FfMaxFlow As Single
    Private Shared FfMinFlow As Single
    Private Shared FsName As String
    Private Shared FiTypeID As Integer
    Private Shared FsSelectedTypeName As String
    Private Shared FiSelectedHeight As Integer
    Private Shared FiSelectedWidth As Integer
    Private Shared FiSelectedDiameter As Integer
    Private Shared FbDataIsLoading As Boolean
    Private Shared FbInterfaceIsBuilding As Boolean
    Private Shared FLookupMode As LookupModeEnum
    Private Shared FSelectedType As FileType
    Private Shared FdtSelectedCircularDampers As DataTable
    Private Shared FdtSelectedRectangularDampers As DataTable
    Private Shared FdtSelectedCircularGrills As DataTable
    Private Shared FdtSelectedRectangularGrills As DataTable
    Private Shared FdtSelectedCircularDamperImages As DataTable
    Private Shared FdtSelectedRectangularDamperImages As DataTable
    Private Shared FdtSizes As DataTable
    Private Shared FdtLanguages As DataTable
    Private Shared FsinMaxFlow As Single
    Private Shared FsinMinFlow As Single
    Private Shared FarrProductDiameters As ArrayList
    Private Shared FarrProductHeights As ArrayList
    Private Shared FarrProductWidths As ArrayList
    Private Shared FdrSelectedDamper As DataRow
    Private Shared FsHBText As String

    ''' <summary>
    ''' Instance holder with its own fields. Setting these does not change the Shared MinFlow,
    ''' MaxFlow or damper speeds of ClsPELMEVAN.
    ''' </summary>
    Public Class MinMaxValues
        Private FsinMaxFlow As Single
        Private FsinMinFlow As Single
        Private FsinMaxDamperSpeed As Single
        Private FsinMinDamperSpeed As Single

        Public Property MinFlow As Single
            Get
                Return FsinMinFlow
            End Get
            Set(ByVal value As Single)
                FsinMinFlow = value
            End Set
        End Property

        Public Property MaxFlow As Single
            Get
                Return FsinMaxFlow
            End Get
            Set(ByVal value As Single)
                FsinMaxFlow = value
            End Set
        End Property

        Public Property MinDamperSpeed As Single
            Get
                Return FsinMinDamperSpeed
            End Get
            Set(ByVal value As Single)
                FsinMinDamperSpeed = value
            End Set
        End Property

        Public Property MaxDamperSpeed As Single
            Get
                Return FsinMaxDamperSpeed
            End Get
            Set(ByVal value As Single)
                FsinMaxDamperSpeed = value
            End Set
        End Property
    End Class

    Public Shared Property MinFlow As Single
        Get
            Return FsinMinFlow
        End Get
        Set(ByVal value As Single)
            FsinMinFlow = value
        End Set
    End Property

    Public Shared Property MaxFlow As Single
        Get
            Return FsinMaxFlow
        End Get
        Set(ByVal value As Single)
            FsinMaxFlow = value
        End Set
    End Property

    Public Shared Property HBText As String
        Get
            Return FsHBText
        End Get
        Set(ByVal value As String)
            FsHBText = value
        End Set
    End Property

    Public Enum LookupModeEnum
        InfoByAll
        InfoByAirSpeed
        InfoByAirFlow
        InfoByVentilation
    End Enum

    Private Shared FdatDiameters As DataTable
    Private Shared FdatHeights As DataTable
    Private Shared FdatZeta As DataTable
    Private Shared FdatWidths As DataTable

    ''' <summary>
    ''' Like the Selected tables, these are held by reference, so assigning a new one replaces it
    ''' for every reader at once.
    ''' </summary>
    Public Shared Property Widths As DataTable
        Get
            Return FdatWidths
        End Get
        Set(ByVal value As DataTable)
            FdatWidths = value
        End Set
    End Property

    Public Shared Property Heights As DataTable
        Get
            Return FdatHeights
        End Get
        Set(ByVal value As DataTable)
            FdatHeights = value
        End Set
    End Property

    Public Shared Property Zeta As DataTable
        Get
            Return FdatZeta
        End Get
        Set(ByVal value As DataTable)
            FdatZeta = value
        End Set
    End Property

    Public Shared Property Diameters As DataTable
        Get
            Return FdatDiameters
        End Get
        Set(ByVal value As DataTable)
            FdatDiameters = value
        End Set
    End Property

    Public Shared Property VentilationFlow() As Single
        Get
            Return FsinVentilationFlow
        End Get
        Set(ByVal value As Single)
            FsinVentilationFlow = value
        End Set
    End Property

    Private Shared FsinVentilationFlow As Single

End Class
