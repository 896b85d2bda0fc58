Imports System.Reflection
Imports SelreVan
Imports DevExpress.XtraEditors
Imports DevExpress.XtraEditors.Repository

''' <summary>
''' SelreVan started as ClsMain starts it (ClsCtrlApplication, ClsCtrlMain, ClsFrmMain), with only
''' the command line taken from the test and a copy of the program's config file.
''' </summary>
Public Class SelreVanProgram
    Inherits ClsCtrlApplication

    Private ReadOnly FarrsArguments As String()

    Public Sub New(ByVal ParamArray AarrsArguments As String())
        ' The base gets the program's assembly rather than the test assembly, so the assembly info
        ' and the registry key are the program's.
        MyBase.New(GetType(ClsCtrlApplication).Assembly)
        FarrsArguments = AarrsArguments
    End Sub

    ''' <summary>The test host's own arguments are not the program's.</summary>
    Protected Overrides ReadOnly Property CommandLineArguments() As String()
        Get
            Return FarrsArguments
        End Get
    End Property

    Public ReadOnly Property Window() As ClsFrmMain
        Get
            Return CtrlMain.Form
        End Get
    End Property

    ''' <summary>
    ''' A copy of the program's config file. Application.StartupPath is the test host's folder
    ''' here, so the data locations climb from it to the data beside the tests.
    ''' </summary>
    Public Shared Function NewConfigFile() As String
        Dim sFile As String = IO.Path.GetTempFileName()
        ' Each "\Data right after a quote in the program's config is rewritten to the path
        ' FromStartupPath builds, so the program finds the data beside the tests.
        IO.File.WriteAllText(sFile, IO.File.ReadAllText(IO.Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "SelreVan.exe.config")).Replace("""\Data", """" & FromStartupPath("/Data")))
        Return sFile
    End Function

    ''' <summary>A location in the tests' folder, named as the program names its data: after Application.StartupPath.</summary>
    Public Shared Function FromStartupPath(ByVal AsLocation As String) As String
        ' Climbs one "/.." for each part of StartupPath split on "/", enough to reach the root,
        ' then appends the tests' base folder without its trailing slash, and then the location.
        ' With StartupPath "/a/b", which splits into three parts, and base "/c/d/", "/Data"
        ' becomes "/../../../c/d/Data", which resolves to "/c/d/Data" because ".." at the root
        ' stays at the root.
        Return String.Concat(Enumerable.Repeat("/..", Application.StartupPath.Split("/"c).Length)) & AppDomain.CurrentDomain.BaseDirectory.TrimEnd("/"c) & AsLocation
    End Function

    ''' <summary>Starts the program and waits until its splash screen is gone.</summary>
    Public Shared Function Start(ByVal AsConfigFile As String) As SelreVanProgram
        Dim app As New SelreVanProgram("/cfg=" & AsConfigFile)
        app.Initialize()
        ' Execute returns while the splash screen may still be up, so messages are pumped until it
        ' is gone.
        app.Execute()
        WaitFor(Function() SelreVan.ClsSplashScreen.Text Is Nothing)
        Return app
    End Function

    Public Sub [Stop]()
        ' Deinitialize runs before Dispose. Closing is where the placement, type and language
        ' reach the config file, as the start tests check after Stop.
        Deinitialize()
        Dispose()
    End Sub

    ''' <summary>Runs the message loop until the condition holds, at most ten seconds.</summary>
    Public Shared Sub WaitFor(ByVal ACondition As Func(Of Boolean))
        ' The deadline is fixed once. The condition is checked after each pass, so messages are
        ' pumped at least once even if it already holds. On timeout the method returns quietly and
        ' leaves the caller's assert to fail.
        Dim dtEnd As Date = Now.AddSeconds(10)
        Do
            Application.DoEvents()
            Threading.Thread.Sleep(20)
        Loop Until ACondition() OrElse Now > dtEnd
    End Sub

    ''' <summary>Raises a control's event through its protected On... method, as a user's click does.</summary>
    Public Shared Sub Click(ByVal AControl As Control)
        ' OnClick is looked up on Control, and Invoke dispatches to the control's own override.
        ' DoEvents then runs whatever the click queued.
        GetType(Control).GetMethod("OnClick", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(AControl, {EventArgs.Empty})
        Application.DoEvents()
    End Sub

    ''' <summary>Picks the type of the given kind in the type combo, as the user does.</summary>
    Public Sub SelectType(ByVal AType As ClsPELMEVAN.FileType)
        Dim combo As ComboBox = Window.cboxTypeSelection
        ' Finds the first item whose TypeID equals the enum value; First throws if none does.
        ' Setting SelectedIndex runs the combo's selection handlers, as a user's choice does.
        combo.SelectedIndex = Enumerable.Range(0, combo.Items.Count).First(Function(i) CInt(CType(combo.Items(i), DataRowView)("TypeID")) = AType)
        Application.DoEvents()
    End Sub

    ''' <summary>The form of the given type that is open now, once it is.</summary>
    Public Shared Function OpenForm(Of T As Form)(Optional ByVal AsText As String = Nothing) As T
        Dim found As T = Nothing
        WaitFor(Function()
                    ' A text of Nothing matches any form of type T. If no match appears within ten
                    ' seconds, Nothing is returned.
                    found = Application.OpenForms.OfType(Of T)().FirstOrDefault(Function(f) AsText Is Nothing OrElse f.Text = AsText)
                    Return found IsNot Nothing
                End Function)
        Return found
    End Function

    ''' <summary>The cells of the result grid.</summary>
    Public Function Cells() As List(Of SelectionLabel)
        ' Only labels whose Tag is a DataRow count as cells; other labels in the panel are left
        ' out.
        Return Window.pnlResults.Controls.OfType(Of SelectionLabel)().Where(Function(c) TypeOf c.Tag Is DataRow).ToList()
    End Function

End Class

''' <summary>One start of the program for the tests that work in its window.</summary>
Public Class RunningSelreVan
    Implements IDisposable

    ''' <summary>
    ''' The field starts the program when xUnit creates the fixture, so every test of a class that
    ''' uses it shares one running program and one config copy.
    ''' </summary>
    Public ReadOnly App As SelreVanProgram = SelreVanProgram.Start(SelreVanProgram.NewConfigFile())

    Public Sub Dispose() Implements IDisposable.Dispose
        App.Stop()
    End Sub
End Class

''' <summary>
''' Tests in one xUnit collection run one after another, so these never run alongside the other
''' classes that use the same forms and shared state.
''' </summary>
<Collection("Forms")>
Public Class SelreVanStartTests

    <Fact>
    Public Sub ClosingSavesPlacementTypeAndLanguageAndTheNextStartRestoresThem()
        ' The same config file serves three starts, so each start reads what the previous Stop
        ' wrote.
        Dim sConfig As String = SelreVanProgram.NewConfigFile()
        Dim app As SelreVanProgram = SelreVanProgram.Start(sConfig)
        Assert.True(app.Window.Visible)
        Assert.Equal(6, app.Window.cboxTypeSelection.Items.Count)
        app.Window.cboxTypeSelection.SelectedIndex = 3
        app.Window.cboxLanguages.SelectedIndex = 1
        app.Window.Left = 40
        app.Stop()
        Assert.Contains("key=""Forms.Main.Position.Left"" value=""40""", IO.File.ReadAllText(sConfig))
        app = SelreVanProgram.Start(sConfig)
        Assert.Equal(3, app.Window.cboxTypeSelection.SelectedIndex)
        Assert.Equal(1, app.Window.cboxLanguages.SelectedIndex)
        Assert.Equal(40, app.Window.Left)
        Assert.Equal(app.Window.cboxTypeSelection.Text, app.Window.lblTypeBig.Text)
        ' The key is built from the assembly info's Company and Product. After SetValue and
        ' DeleteValue, GetValue must return the default of -1.
        Dim sKey As String = "SOFTWARE\" & app.AssemblyInfo.Company & "\" & app.AssemblyInfo.Product
        ClsRegistry.SetValue(sKey, "Obsolete", 1)
        ClsRegistry.DeleteValue(sKey, "Obsolete")
        Assert.Equal(-1, ClsRegistry.GetValue(sKey, "Obsolete", -1))
        ' The first type and language are chosen again, so the third start restores English.
        app.Window.cboxTypeSelection.SelectedIndex = 0
        app.Window.cboxLanguages.SelectedIndex = 0
        app.Stop()
        app = SelreVanProgram.Start(sConfig)
        Assert.Equal("English", app.Window.cboxLanguages.Text)
        Assert.Equal("Sizes", app.Window.navGrpSizes.Caption)
        app.Stop()
    End Sub

    <Fact>
    Public Sub ABadCommandLineStopsTheStartWithItsMessage()
        ' "/info" given twice is a command line error.
        Dim app As New SelreVanProgram("/cfg=" & SelreVanProgram.NewConfigFile(), "/info", "/info")
        Dim sMessage As String = Nothing
        ' The message box is shown during Initialize, which throws only after the callback has
        ' closed the box, so sMessage is set by the time the assert runs.
        FormsTests.Later(Sub()
                             Dim box As Form = Application.OpenForms.Cast(Of Form)().First(Function(f) f.GetType().Name = "MessageBoxForm")
                             sMessage = box.Text & box.Controls.Count
                             box.Close()
                         End Sub, 500)
        Dim ex As ClsBELNONEXException = Assert.Throws(Of ClsBELNONEXException)(Sub() app.Initialize())
        ' The message quotes the repeated switch.
        Assert.Contains("""/info""", ex.Message)
        Assert.NotNull(sMessage)
        ' Waits for the splash screen to go, so the next test does not start with it open.
        SelreVanProgram.WaitFor(Function() SelreVan.ClsSplashScreen.Text Is Nothing)
    End Sub

    <Fact>
    Public Sub InfoOptionWritesInfoTxtBesideTheExecutable()
        Dim sInfo As String = IO.Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "info.txt")
        ' Deletes any earlier info.txt, so a leftover file cannot make the test pass.
        IO.File.Delete(sInfo)
        ' Runs the program as its own process under mono, in the output folder. The loop polls
        ' every 100 ms for up to 30 seconds for the file, then the process is killed.
        Using program As Process = Process.Start(New ProcessStartInfo("mono", "SelreVan.exe /info") With {.WorkingDirectory = AppDomain.CurrentDomain.BaseDirectory, .UseShellExecute = False})
            Dim dtEnd As Date = Now.AddSeconds(30)
            While Not IO.File.Exists(sInfo) AndAlso Now < dtEnd
                Threading.Thread.Sleep(100)
            End While
            program.Kill()
        End Using
        ' If the file never appeared, ReadAllText throws and the test fails.
        Dim sText As String = IO.File.ReadAllText(sInfo)
        Assert.Contains("A S S E M B L Y   I N F O", sText)
        Assert.Contains("Command Line = ", sText)
    End Sub

End Class

<Collection("Forms")>
Public Class SelreVanWindowTests
    Implements IClassFixture(Of RunningSelreVan)

    Private ReadOnly App As SelreVanProgram
    Private ReadOnly Frm As ClsFrmMain

    ''' <summary>
    ''' xUnit passes the one shared fixture to each test instance, so every test works in the same
    ''' window.
    ''' </summary>
    Public Sub New(ByVal AProgram As RunningSelreVan)
        App = AProgram.App
        Frm = App.Window
    End Sub

    <Fact>
    Public Sub TypeSelectionRebuildsTheWindowForEachType()
        ' Walks every enum value; SelectType throws if a value has no item in the combo.
        For Each type As ClsPELMEVAN.FileType In [Enum].GetValues(GetType(ClsPELMEVAN.FileType))
            App.SelectType(type)
            Assert.Equal(Frm.cboxTypeSelection.Text, Frm.lblTypeBig.Text)
            Assert.Equal(type, ClsPELMEVAN.SelectedType)
            ' The air flow group is visible only for the two fire damper kinds.
            Dim bDamper As Boolean = (type = ClsPELMEVAN.FileType.CircularFireDamper OrElse type = ClsPELMEVAN.FileType.RectangularFireDamper)
            Assert.Equal(bDamper, Frm.navGrpAirFlow.Visible)
            Assert.NotEmpty(App.Cells())
        Next
    End Sub

    <Fact>
    Public Sub LanguageSelectionTranslatesTheLabels()
        App.SelectType(ClsPELMEVAN.FileType.CircularFireDamper)
        Frm.cboxLanguages.Text = "Nederlands"
        Application.DoEvents()
        Assert.Equal("Max. debiet", Frm.lblMaxFlow.Text)
        Assert.Equal("Snelheid Klep", Frm.navGrpAirSpeed.Caption)
        ' Reads the form's private field reportDamperData by reflection; its text is expected in
        ' Dutch too.
        Assert.Equal("Andere mogelijkheden", CType(GetType(ClsFrmMain).GetField("reportDamperData", BindingFlags.NonPublic Or BindingFlags.Instance).GetValue(Frm), ReportDamperInfo).OtherPossibilitiesTranslation)
        ' Switches back to English so later tests in the shared window see English labels.
        Frm.cboxLanguages.Text = "English"
        Application.DoEvents()
        Assert.Equal("Max. flow", Frm.lblMaxFlow.Text)
        Assert.Equal("Speed Damper", Frm.navGrpAirSpeed.Caption)
    End Sub

    <Fact>
    Public Sub SizesModeCellClickShowsItsDetailsAtTheVentilationSpeed()
        App.SelectType(ClsPELMEVAN.FileType.CircularFireDamper)
        Frm.NavBarControl1.ActiveGroup = Frm.navGrpSizes
        ' The details are expected at this speed of 3 after the cell click.
        Frm.nudDetailSpeed.Value = 3
        Dim cell As SelectionLabel = App.Cells().Last()
        SelreVanProgram.Click(cell)
        Dim row As DataRow = CType(cell.Tag, DataRow)
        Assert.True(Frm.pnlDetails.Visible)
        Assert.Equal(row("Diameter").ToString() & " mm", Frm.lblDetailDiameterValue.Text)
        Assert.Equal("3 m/s", Frm.lblDetailVentilationSpeedValue.Text)
        ' The expected flow is CalculateFlow(3, gross section of the row's diameter), shown
        ' rounded to whole units with " m³/h".
        Dim flow As Single = ClsPELMEVAN.CalculateFlow(3, ClsPELMEVAN.CalculateBrutoSectionCircular(CSng(row("Diameter"))))
        Assert.Equal(Math.Round(flow, 0) & " m³/h", Frm.lblDetailFlowValue.Text)
        ' The expected power is AcParA·ln(3) + AcParB − 10·log10(Dhydr / AcParC), with 3 the
        ' detail speed, rounded to two decimals.
        Dim power As Single = CSng(CSng(row("AcParA")) * Math.Log(3) + CSng(row("AcParB")) - 10 * Math.Log10(CSng(row("Dhydr")) / CSng(row("AcParC"))))
        Assert.Equal(Math.Round(power, 2) & " dB(A)", Frm.lblDetailAcousticPowerValue.Text)
    End Sub

    <Fact>
    Public Sub SearchModesHighlightTheValidCellsAndSelectTheBest()
        For Each type As ClsPELMEVAN.FileType In {ClsPELMEVAN.FileType.CircularFireDamper, ClsPELMEVAN.FileType.RectangularFireDamper}
            App.SelectType(type)
            ' Middle ranges and values, so some sizes fit and others don't.
            Dim speeds As RepositoryItemTrackBar = CType(Frm.rangeTrkSpeed.Properties, RepositoryItemTrackBar)
            Dim flows As RepositoryItemTrackBar = CType(Frm.rangeTrkFlow.Properties, RepositoryItemTrackBar)
            ' Integer division sets each range to the middle half of the track bar: a Maximum of
            ' 100 gives 25 to 75.
            Frm.rangeTrkSpeed.Value = New TrackBarRange(speeds.Maximum \ 4, speeds.Maximum * 3 \ 4)
            Frm.rangeTrkFlow.Value = New TrackBarRange(flows.Maximum \ 4, flows.Maximum * 3 \ 4)
            ' The numeric boxes are set midway between their Minimum and Maximum; 0 and 1000 would
            ' give 500.
            Frm.nudFlow.Value = (Frm.nudFlow.Minimum + Frm.nudFlow.Maximum) / 2
            Frm.nudSpeed.Value = (Frm.nudSpeed.Minimum + Frm.nudSpeed.Maximum) / 2
            For Each group As DevExpress.XtraNavBar.NavBarGroup In {Frm.navGrpAirFlow, Frm.navGrpAirSpeed, Frm.navGrpVentilation}
                Frm.NavBarControl1.ActiveGroup = group
                SelreVanProgram.Click(Frm.btnShowResults)
                Dim cells As List(Of SelectionLabel) = App.Cells()
                ' At least one invalid cell is required, so the highlighting is checked on both
                ' kinds of cell.
                Assert.Contains(cells, Function(c) Not CBool(CType(c.Tag, DataRow)("Valid")))
                For Each cell As SelectionLabel In cells
                    ' A white background must go together with Valid, cell by cell.
                    Assert.Equal(CBool(CType(cell.Tag, DataRow)("Valid")), cell.BackColor = Color.White)
                Next
                ' Exactly one cell is selected and it must be valid; the message names the type
                ' and group if the check fails.
                Assert.True(CBool(CType(cells.Single(Function(c) c.IsSelected).Tag, DataRow)("Valid")), type.ToString() & " " & group.Name)
            Next
        Next
        ' Leaves the Sizes group active for the tests that follow in the shared window.
        Frm.NavBarControl1.ActiveGroup = Frm.navGrpSizes
    End Sub

    <Fact>
    Public Sub GrillesShowTheirPressureLossTables()
        App.SelectType(ClsPELMEVAN.FileType.RectangularFireGrill_)
        Dim texts As List(Of String) = App.Cells().Select(Function(c) c.InfoText.ToString()).ToList()
        ' The shared grille table is filled by selecting the type. Each of its Q2Pa and Q10Pa
        ' values must appear in some cell's text.
        For Each row As DataRow In ClsPELMEVAN.SelectedRectangularGrills.Rows
            Assert.Contains(texts, Function(t) t.Contains(row("Q2Pa").ToString()))
            Assert.Contains(texts, Function(t) t.Contains(row("Q10Pa").ToString()))
        Next
    End Sub

    <Fact>
    Public Sub ImageOnlyTypeCellClickShowsTheCurveImages()
        App.SelectType(ClsPELMEVAN.FileType.CircularFireDamperOnlyImage)
        ' The image is cleared first, so a non-null image afterwards shows the click loaded it.
        Frm.picCurveImageIn.BackgroundImage = Nothing
        SelreVanProgram.Click(App.Cells().First())
        Assert.NotNull(Frm.picCurveImageIn.BackgroundImage)
        Assert.NotNull(Frm.picCurveImageOut.BackgroundImage)
    End Sub

    <Fact>
    Public Sub RefreshReloadsTheDataFiles()
        ' Deleting a row of the combo's source table drops an item from the combo. Refresh is
        ' expected to reload the files and bring back all six.
        CType(Frm.cboxTypeSelection.DataSource, DataView).Table.Rows(0).Delete()
        Assert.Equal(5, Frm.cboxTypeSelection.Items.Count)
        SelreVanProgram.Click(Frm.btnRefresh)
        Assert.Equal(6, Frm.cboxTypeSelection.Items.Count)
    End Sub

    <Fact>
    Public Sub AboutShowsTheDisclaimerInTheCurrentLanguage()
        Frm.cboxLanguages.Text = "Nederlands"
        Application.DoEvents()
        Dim sDisclaimer As String = Nothing
        FormsTests.Later(Sub()
                             ' OpenForm waits up to ten seconds itself, on top of Later's retries.
                             Dim about As ClsFrmAbout = SelreVanProgram.OpenForm(Of ClsFrmAbout)()
                             sDisclaimer = about.lblDisclaimer.Text
                             about.btnOK.PerformClick()
                         End Sub)
        ' PerformClick returns after the callback clicks OK.
        Frm.miAbout.PerformClick()
        ' English is restored before the assert, so a failing comparison still leaves English for
        ' later tests.
        Frm.cboxLanguages.Text = "English"
        ' The expected text is the Disclaimer column of the Dutch row in the shared Languages
        ' table.
        Assert.Equal(ClsPELMEVAN.Languages.Rows.Cast(Of DataRow)().First(Function(r) r("Name").ToString() = "Nederlands")("Disclaimer"), sDisclaimer)
    End Sub

    <Fact>
    Public Sub ReportShowsTheCurrentSelectionInTheCurrentLanguage()
        Frm.cboxLanguages.Text = "Nederlands"
        For Each type As ClsPELMEVAN.FileType In {ClsPELMEVAN.FileType.RectangularFireDamper, ClsPELMEVAN.FileType.CircularFireDamper, ClsPELMEVAN.FileType.CircularFireGrill_, ClsPELMEVAN.FileType.RectangularFireDamperOnlyImage}
            App.SelectType(type)
            ' The row is read from the last cell before that cell is clicked.
            Dim row As DataRow = CType(App.Cells().Last().Tag, DataRow)
            SelreVanProgram.Click(App.Cells().Last())
            Frm.btnShowReport.PerformClick()
            ' Takes the newest form whose caption starts with "Report" and reads the text of its
            ' first control, one line per entry.
            Dim report As Form = Application.OpenForms.Cast(Of Form)().Last(Function(f) f.Text.StartsWith("Report"))
            Dim lines As String() = report.Controls(0).Text.Split({Environment.NewLine}, StringSplitOptions.None)
            ' The report is closed before the asserts, so a failing assert leaves no report open.
            report.Close()
            Assert.Contains("DamperTypeName: " & Frm.cboxTypeSelection.Text, lines)
            Assert.Contains("WidthTranslation: Breedte", lines)
            ' The selected size is the first detail row; grille cells can't be selected.
            If type = ClsPELMEVAN.FileType.CircularFireGrill_ Then row = CType(App.Cells().First().Tag, DataRow)
            ' Circular types key their sizes by Diameter, and the others by Width.
            Dim key As String = If(row.Table.Columns.Contains("Diameter"), "Diameter", "Width")
            ' The first line starting with "  - " is the first detail row.
            Assert.Contains(key & ": " & row(key).ToString() & ";", lines.First(Function(l) l.StartsWith("  - ")))
        Next
        Frm.cboxLanguages.Text = "English"
    End Sub

    ''' <summary>The form's print document.</summary>
    Private Function PrintDocument() As Printing.PrintDocument
        ' The form's non-public print_document property, read by reflection.
        Return CType(GetType(ClsFrmMain).GetProperty("print_document", BindingFlags.NonPublic Or BindingFlags.Instance).GetValue(Frm), Printing.PrintDocument)
    End Function

    ''' <summary>Records each page that the form's print document prints from now on.</summary>
    Private Function WatchPages() As List(Of Printing.PrintPageEventArgs)
        Dim pages As New List(Of Printing.PrintPageEventArgs)
        ' The handler is added to the shared document and never removed, so handlers from earlier
        ' tests keep filling their own lists; each test reads only the list it got.
        AddHandler PrintDocument().PrintPage, Sub(sender, e) pages.Add(e)
        Return pages
    End Function

    ''' <summary>The newest job that CUPS has had (lpstat lists job N of the printer as PDF-N).</summary>
    Private Shared Function LastPrintJob() As Integer
        Dim lpstat As Process = Process.Start(New ProcessStartInfo("lpstat", "-W all -o") With {.UseShellExecute = False, .RedirectStandardOutput = True})
        ' Takes the first field of each output line, keeps the part after its last '-' as an
        ' integer, and returns the largest, or 0 when nothing is listed. A line starting "PDF-12"
        ' gives 12.
        Return lpstat.StandardOutput.ReadToEnd().Split({vbLf}, StringSplitOptions.RemoveEmptyEntries).Select(Function(l) CInt(l.Split(" "c)(0).Split("-"c).Last())).DefaultIfEmpty(0).Max()
    End Function

    Private Shared Function Descendants(ByVal AControl As Control) As IEnumerable(Of Control)
        ' Depth first: each child is followed by its own descendants, and the control itself is
        ' not included.
        Return AControl.Controls.Cast(Of Control)().SelectMany(Function(c) {c}.Concat(Descendants(c)))
    End Function

    <Fact>
    Public Sub PrintPreviewShowsThePage()
        Dim pages As List(Of Printing.PrintPageEventArgs) = WatchPages()
        Dim bShown As Boolean
        FormsTests.Later(Sub()
                             ' Visible is read while the preview is open, one second after the
                             ' click.
                             bShown = Frm.PrintPreviewDialog1.Visible
                             Frm.PrintPreviewDialog1.Close()
                         End Sub, 1000)
        Frm.mnuPrintPreview.PerformClick()
        Assert.True(bShown)
        ' The preview renders exactly one page through the print document.
        Assert.Single(pages)
    End Sub

    <Fact>
    Public Sub PrintSetupAndPrintDialogChoicesAreUsedByTheNextPrint()
        Dim pages As List(Of Printing.PrintPageEventArgs) = WatchPages()
        FormsTests.Later(Sub()
                             Dim setup As Form = SelreVanProgram.OpenForm(Of Form)("Page Setup")
                             ' Find with True searches nested controls, so the dialog's radio
                             ' button and OK button are found by their control names.
                             CType(setup.Controls.Find("radio_landscape", True)(0), RadioButton).Checked = True
                             CType(setup.Controls.Find("button_ok", True)(0), Button).PerformClick()
                         End Sub, 500)
        ' PerformClick returns after the callback clicks OK in Page Setup.
        Frm.btnPrintSetup.PerformClick()
        FormsTests.Later(Sub()
                             Dim dialog As Form = SelreVanProgram.OpenForm(Of Form)("Print")
                             ' The Print dialog's only numeric box sets the copies, here 2.
                             Descendants(dialog).OfType(Of NumericUpDown)().Single().Value = 2
                             Descendants(dialog).OfType(Of Button)().First(Function(b) b.Text = "OK").PerformClick()
                         End Sub, 500)
        Frm.mnuPrintDialog.PerformClick()
        ' The page printed after the dialog carries the landscape choice from the setup.
        Assert.True(pages.Single().PageSettings.Landscape)
        Assert.Equal(2, PrintDocument().PrinterSettings.Copies)
    End Sub

    <Fact>
    Public Sub PrintProducesThePageAlsoAfterAPreview()
        ' The preview sends nothing to the printer; the print after it sends one job.
        Dim iLastJob As Integer = LastPrintJob()
        ' The callback closes the preview half a second after it opens.
        FormsTests.Later(Sub() Frm.PrintPreviewDialog1.Close(), 500)
        Frm.mnuPrintPreview.PerformClick()
        Assert.Equal(iLastJob, LastPrintJob())
        Dim pages As List(Of Printing.PrintPageEventArgs) = WatchPages()
        ' btnPrint prints without a dialog: one page and one new job are expected.
        Frm.btnPrint.PerformClick()
        Assert.Single(pages)
        Assert.Equal(iLastJob + 1, LastPrintJob())
    End Sub

End Class
