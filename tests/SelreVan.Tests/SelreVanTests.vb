Imports System.IO
Imports SelreVan

''' <summary>The program's data handling over the shipped data files, as ClsCtrlApplication uses it.</summary>
<Collection("Forms")>
Public Class SelreVanTests

    ''' <summary>
    ''' Type names as they appear in the shipped data files; the lookups below take them as keys.
    ''' </summary>
    Private Const Circular As String = "CR60 circular damper"
    Private Const Rectangular As String = "RR90 rectangular damper"

    ''' <summary>Reads the shipped data files as the application controller's LoadData does.</summary>
    Private Shared Function Loaded() As ClsDataHandling
        ' Initialize runs before any file is read, and LoadTypes runs after all of them, so the
        ' type list covers every file.
        Dim data As New ClsDataHandling
        data.Initialize()
        ' Reads the Data folder beside the test output, in the order GetFiles returns the files.
        For Each sFile As String In Directory.GetFiles(Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "Data"), "*.xml")
            data.ReadXMLFile(sFile)
        Next
        data.LoadTypes()
        Return data
    End Function

    Private Shared Function Values(Of T)(ByVal ATable As DataTable, ByVal AsColumn As String) As List(Of T)
        ' Converts the column of every row to T with CType, in row order.
        Return ATable.Rows.Cast(Of DataRow)().Select(Function(r) CType(r(AsColumn), T)).ToList()
    End Function

    ''' <summary>Valid is set on the rows that the rule picks and no others, and both kinds occur.</summary>
    Private Shared Sub AssertValidWhere(ByVal ATable As DataTable, ByVal ARule As Func(Of DataRow, Boolean))
        ' Each row's Valid must equal the rule exactly, in both directions.
        For Each row As DataRow In ATable.Rows
            Assert.Equal(ARule(row), CBool(row("Valid")))
        Next
        ' Both values must occur, so a rule that holds for every row or for none cannot pass by
        ' accident.
        Assert.Contains(True, Values(Of Boolean)(ATable, "Valid"))
        Assert.Contains(False, Values(Of Boolean)(ATable, "Valid"))
    End Sub

    <Fact>
    Public Sub DataFilesAreReadAndTheirTypesListedPastAFileThatIsNotXml()
        Dim data As New ClsDataHandling
        data.Initialize()
        ' A temp file holding an unclosed tag, which is not well-formed XML.
        Dim sBad As String = Path.GetTempFileName()
        File.WriteAllText(sBad, "<FireDamper")
        Dim bMessage As Boolean
        ' Reading the bad file is expected to show the platform's message box rather than throw.
        ' The 500 ms start and Later's retries wait for the box to appear.
        FormsTests.Later(Sub()
                             Dim box As Form = Application.OpenForms.Cast(Of Form)().First(Function(f) f.GetType().Name = "MessageBoxForm")
                             bMessage = True
                             box.Close()
                         End Sub, 500)
        ' ReadXMLFile returns only after the callback has closed the box, so bMessage is set by
        ' the next line.
        data.ReadXMLFile(sBad)
        Assert.True(bMessage)
        ' The good files are read after the bad one, which shows that one failed file does not
        ' stop later reads.
        For Each sFile As String In Directory.GetFiles(Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "Data"), "*.xml")
            data.ReadXMLFile(sFile)
        Next
        data.LoadTypes()
        Assert.Equal({Circular, "GC circular grille", "GR rectangular grille", "IC circular damper (curves)", "IR rectangular damper (curves)", Rectangular},
                     data.FireDamperTypes.FireDamper.Select(Function(r) r.TypeName).OrderBy(Function(n) n).ToArray())
    End Sub

    <Fact>
    Public Sub FlowLimitsComeFromTheTypesSpeedsAndItsSmallestAndLargestSizes()
        Dim data As ClsDataHandling = Loaded()
        ' The first settings row holds the speeds: column 2 is paired with the smallest section
        ' for MinFlow, and column 3 with the largest for MaxFlow.
        Dim settings As DataView = data.GetGeneralSettingsRectangular(Rectangular)
        Dim limits As ClsPELMEVAN.MinMaxValues = data.GetSelectedMinMaxFlowRectangular(Rectangular)
        ' The gross section of each rectangular size, from its width and height.
        Dim sections As List(Of Single) = data.GetAllFireDampersRectangular(Rectangular).Rows.Cast(Of DataRow)().Select(Function(r) ClsPELMEVAN.CalculateBrutoSectionRectangular(CSng(r("Width")), CSng(r("Height")))).ToList()
        Assert.Equal(ClsPELMEVAN.CalculateFlow(CSng(settings(0)(2)), sections.Min()), limits.MinFlow)
        Assert.Equal(ClsPELMEVAN.CalculateFlow(CSng(settings(0)(3)), sections.Max()), limits.MaxFlow)
        settings = data.GetGeneralSettingsCircular(Circular)
        limits = data.GetSelectedMinMaxFlowCircular(Circular)
        ' For circular dampers the smallest and largest diameters give the smallest and largest
        ' gross sections.
        Dim diameters As List(Of Integer) = Values(Of Integer)(data.GetAllFireDampersCircular(Circular), "Diameter")
        Assert.Equal(ClsPELMEVAN.CalculateFlow(CSng(settings(0)(2)), ClsPELMEVAN.CalculateBrutoSectionCircular(diameters.Min())), limits.MinFlow)
        Assert.Equal(ClsPELMEVAN.CalculateFlow(CSng(settings(0)(3)), ClsPELMEVAN.CalculateBrutoSectionCircular(diameters.Max())), limits.MaxFlow)
    End Sub

    <Fact>
    Public Sub PossibleSizesAreTheTypesOwnWithHeightsPerWidth()
        Dim data As ClsDataHandling = Loaded()
        Dim all As DataTable = data.GetAllFireDampersRectangular(Rectangular)
        ' The possible widths are the type's own widths, distinct and in ascending order.
        Dim widths As List(Of Integer) = Values(Of Integer)(data.GetPossibleWidths(Rectangular), "Width")
        Assert.Equal(Values(Of Integer)(all, "Width").Distinct().OrderBy(Function(w) w), widths)
        ' The heights offered for the second width are those of all rows with that width, in table
        ' order; this needs at least two widths.
        Assert.Equal(all.Rows.Cast(Of DataRow)().Where(Function(r) CInt(r("Width")) = widths(1)).Select(Function(r) CInt(r("Height"))), Values(Of Integer)(data.GetPossibleHeights(Rectangular, widths(1)), "Height"))
        Assert.Equal(Values(Of Integer)(data.GetAllFireDampersCircular(Circular), "Diameter").Distinct().OrderBy(Function(d) d), Values(Of Integer)(data.GetPossibleDiameters(Circular), "Diameter"))
    End Sub

    <Fact>
    Public Sub AllDampersOfATypeAreValidWithANetSectionBelowTheGrossOne()
        Dim data As ClsDataHandling = Loaded()
        Dim all As DataTable = data.GetAllFireDampersCircular(Circular)
        ' The shipped circular type has six sizes and the rectangular one nine, and every size
        ' starts valid.
        Assert.Equal(6, all.Rows.Count)
        For Each row As DataRow In all.Rows
            Assert.True(CBool(row("Valid")))
            ' The net section lies between 0 and the gross section of the same diameter.
            Assert.InRange(CSng(row("Section")), 0.0F, ClsPELMEVAN.CalculateBrutoSectionCircular(CSng(row("Diameter"))))
        Next
        Assert.Equal(9, data.GetAllFireDampersRectangular(Rectangular).Rows.Count)
    End Sub

    <Fact>
    Public Sub AirFlowSelectionMarksTheNetSectionsThatCarryTheFlowRangeAtTheDamperSpeed()
        Dim data As ClsDataHandling = Loaded()
        ' A size is valid when its net section lies between CalculateSection(3, 100) and
        ' CalculateSection(3, 400); the same rule serves both shapes.
        Dim rule As Func(Of DataRow, Boolean) = Function(r) CSng(r("Section")) >= ClsPELMEVAN.CalculateSection(3, 100) AndAlso CSng(r("Section")) <= ClsPELMEVAN.CalculateSection(3, 400)
        AssertValidWhere(data.GetSelectedFireDamperByAirFlowCircular(Circular, 100, 400, 3), rule)
        AssertValidWhere(data.GetSelectedFireDamperByAirFlowRectangular(Rectangular, 100, 400, 3), rule)
    End Sub

    <Fact>
    Public Sub AirSpeedSelectionMarksTheGrossSectionsWhoseSpeedLiesInTheRange()
        Dim data As ClsDataHandling = Loaded()
        ' The bounds are swapped against the speeds: CalculateSection(5, 300) is the lower limit
        ' and CalculateSection(2, 300) the upper, so the faster speed sets the smaller section.
        Dim circles As DataTable = data.GetSelectedFireDamperByAirSpeedCircular(Circular, 2, 5, 300)
        AssertValidWhere(circles, Function(r) ClsPELMEVAN.CalculateBrutoSectionCircular(CSng(r("Diameter"))) >= ClsPELMEVAN.CalculateSection(5, 300) AndAlso ClsPELMEVAN.CalculateBrutoSectionCircular(CSng(r("Diameter"))) <= ClsPELMEVAN.CalculateSection(2, 300))
        Dim rectangles As DataTable = data.GetSelectedFireDamperByAirSpeedRectangular(Rectangular, 2, 5, 1000)
        AssertValidWhere(rectangles, Function(r) ClsPELMEVAN.CalculateBrutoSectionRectangular(CSng(r("Width")), CSng(r("Height"))) >= ClsPELMEVAN.CalculateSection(5, 1000) AndAlso ClsPELMEVAN.CalculateBrutoSectionRectangular(CSng(r("Width")), CSng(r("Height"))) <= ClsPELMEVAN.CalculateSection(2, 1000))
    End Sub

    <Fact>
    Public Sub VentilationSelectionMarksTheChosenSizeWithTheFlowOfItsGrossSection()
        Dim data As ClsDataHandling = Loaded()
        ' Only the chosen diameter of 200 is valid.
        Dim circles As DataTable = data.GetSelectedFireDamperByAirVentilationCircular(Circular, 200, 3)
        AssertValidWhere(circles, Function(r) CInt(r("Diameter")) = 200)
        Dim row As DataRow = circles.Select("Diameter = 200")(0)
        ' The row's Flow is CalculateFlow(3, gross section of 200), rounded to an integer as
        ' Convert.ToInt32 does.
        Assert.Equal(Convert.ToInt32(ClsPELMEVAN.CalculateFlow(3, ClsPELMEVAN.CalculateBrutoSectionCircular(200))), CInt(row("Flow")))
        ' The rule shows the argument order: 300 is the height and 400 the width.
        AssertValidWhere(data.GetSelectedFireDamperByAirVentilationRectangular(Rectangular, 300, 400, 3), Function(r) CInt(r("Height")) = 300 AndAlso CInt(r("Width")) = 400)
    End Sub

    <Fact>
    Public Sub GrillesAndImageOnlyTypesListEverySizeWithItsValues()
        Dim data As ClsDataHandling = Loaded()
        Dim grilles As DataTable = data.GetSelectedFireGrillBySize("GC circular grille", 0)
        Assert.Equal(4, grilles.Rows.Count)
        ' Four grille sizes, each with a Q10Pa flow above its Q2Pa flow.
        Assert.All(grilles.Rows.Cast(Of DataRow)(), Sub(r) Assert.True(CSng(r("Q10Pa")) > CSng(r("Q2Pa"))))
        Assert.Equal(4, data.GetSelectedFireGrillBySize("GR rectangular grille", 0, 0).Rows.Count)
        Dim images As DataTable = data.GetSelectedDamperOnlyImageBySize("IR rectangular damper (curves)", 0, 0)
        Assert.Equal(4, images.Rows.Count)
        ' The image path is kept relative, as written in the data file.
        Assert.Equal("Data/Curves/CurveOut.png", images.Rows(0)("ImagePathOut"))
        Assert.Equal(3, data.GetSelectedDamperOnlyImageBySize("IC circular damper (curves)", 0).Rows.Count)
    End Sub

    <Fact>
    Public Sub TranslationsAreReadAndALanguageSelectedByName()
        Dim data As ClsDataHandling = Loaded()
        ' The translations path is built the way the program names its data, after the startup
        ' path.
        data.LoadTranslations(SelreVanProgram.FromStartupPath("/Data/Translations/Translations.xml"))
        Assert.Equal({"English", "Nederlands"}, data.GetTranslations().Rows.Cast(Of DataRow)().Select(Function(r) r("Name").ToString()))
        Assert.Equal("Breedte", data.GetSelectedLanguage("Nederlands").Bn)
        ' An unknown language name gives Nothing rather than throwing.
        Assert.Null(data.GetSelectedLanguage("Klingon"))
    End Sub

End Class
