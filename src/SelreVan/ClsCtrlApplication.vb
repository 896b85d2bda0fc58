' Runs the application's startup, main loop and shutdown, and forwards data queries from the
' screens to the data engine. Initialize shows a splash screen, initializes the framework and
' checks versions, then creates the file and data engines and the main controller, and restores
' the last language and type indexes from the registry. Execute hands control to FctrlMain. Most
' query methods do not return their results but store them in shared ClsPELMEVAN fields that the
' screens read. LoadData rebuilds the data from every data file when the controller raises
' LoadDataRequestEvent or RefreshTypeList is called, and it brackets the work with
' ClsPELMEVAN.DataIsLoading.
Imports BELNONEX.Standard.ControllerEx
Imports BELNONEX.Standard.CommandLine
Imports BELNONEX.Standard
Imports BELNONEX.Standard.Options
Imports BELNONEX.Standard.Logger
Imports BELNONEX.Standard.ExceptionHandler
Imports System.Text
Imports System.IO
'Added for Toolbox
Imports DevExpress.XtraEditors


''' <summary>
''' Overrides the base class's initialization hooks (command line, options, logger, exception
''' handler) and its Initialize, Execute and Deinitialize steps.
''' </summary>
Public Class ClsCtrlApplication
    Inherits BELNONEX.Standard.ControllerEx.ClsCtrlApplicationBase

    'Controller
    Protected WithEvents FctrlMain As ClsCtrlMain


    'Application engines
    Protected FFileHandling As ClsFileHandling
    ''' <summary>
    ''' Created in Initialize, so every forwarding method below dereferences Nothing and throws if
    ''' it is called before Initialize has reached that point.
    ''' </summary>
    Protected FDataHandling As ClsDataHandling


#Region "Construction"
    ''' <summary>
    ''' Leaves all setup to the base class's parameterless constructor, which VB calls implicitly.
    ''' </summary>
    Public Sub New()
        'Nothing
    End Sub
    Public Sub New(ByVal AAssembly As System.Reflection.Assembly)
        MyBase.New(AAssembly)
    End Sub
    Public Sub New(ByVal AAssemblyInfo As ClsAssemblyInfo)
        MyBase.New(AAssemblyInfo)
    End Sub
#End Region

#Region "Initialization"

    'DefineCommandLineParameters
    Protected Overrides Sub DefineCommandLineParameters(ByVal ACmdLnSettings As ClsCmdLnSettingOwnCollection)

        'Object References:
        ClsCommandLine.optInfo = ACmdLnSettings.AddOption(New ClsCmdLnOption("info", False), _
                 "Shows application information for developers.")

        ' This is a variable rather than an option like the other two, so it carries a value: the
        ' configuration file to use instead of the default.
        ClsCommandLine.varConfig = ACmdLnSettings.AddVariable(New ClsCmdLnVariable("cfg", False), _
                 "Override default configuration file by another.")

        ClsCommandLine.optAuto = ACmdLnSettings.AddOption(New ClsCmdLnOption("auto", False), _
                 "Makes application run automatically.")

    End Sub


    'SaveApplicationInfo
    Protected Overridable Sub SaveApplicationInfo()

        ' Reads the raw process arguments itself, so it does not depend on ClsCommandLine.optInfo
        ' having been parsed; Initialize calls it before MyBase.Initialize.
        Try
            'Info requested?
            Dim bInfoRequested As Boolean = False

            Dim sParams() As String = System.Environment.GetCommandLineArgs
            For Each sParam As String In sParams
                ' The comparison ignores case, so "/INFO" also matches, but "-info" or "/info:x"
                ' do not. The first array element is the executable path and never matches.
                If sParam.ToLower = "/info" Then
                    bInfoRequested = True
                    Exit For
                End If
            Next
            ' Without "/info" no file is written and the method returns at once.
            If Not bInfoRequested Then Exit Sub

            'Yes;
            Dim sb As New StringBuilder
            Dim sw As StreamWriter

            sb.Append("A S S E M B L Y   I N F O :" & vbCrLf & vbCrLf)
            sb.Append(AssemblyInfo.ToString & vbCrLf & vbCrLf)
            sb.Append("F R A M E W O R K   I N F O :" & vbCrLf & vbCrLf)
            sb.Append(ClsFrameworkRefBase.ToString & vbCrLf)

            sb.Append("E N V I R O N M E N T   I N F O :" & vbCrLf & vbCrLf)
            sb.Append("Command Line = " & System.Environment.CommandLine & vbCrLf)
            sb.Append("Current Directory = " & System.Environment.CurrentDirectory & vbCrLf)
            sb.Append("NetBIOS Machine Name = " & System.Environment.MachineName & vbCrLf)
            sb.Append("OS Version = " & System.Environment.OSVersion.Version.ToString & vbCrLf)
            sb.Append("System Directory = " & System.Environment.SystemDirectory & vbCrLf)
            sb.Append("Domain Name = " & System.Environment.UserDomainName & vbCrLf)
            sb.Append("User Name = " & System.Environment.UserName & vbCrLf)
            sb.Append("CLR Version = " & System.Environment.Version.ToString)

            ' The StreamWriter constructor that takes a path overwrites any existing info.txt in
            ' the startup folder. If the file cannot be created, the Catch swallows the error and
            ' startup continues.
            sw = New StreamWriter(Application.StartupPath & "\info.txt")
            sw.Write(sb.ToString)
            sw.Close()

        Catch ex As System.Exception
            'Nothing; an error is not desired here if the info file could not be created.
        End Try

    End Sub


    'InitOptions
    Protected Overrides Sub InitOptions(ByVal AOptions As ClsOptions)

        'Nothing for now.

    End Sub


    'InitLogger
    Protected Overrides Sub InitLogger(ByVal ALogger As ClsLogger)

        'Nothing for now.

    End Sub


    'InitExceptionHandler
    Protected Overrides Sub InitExceptionHandler(ByVal AExceptionHandler As ClsExceptionHandler)

        ' Boolean.Parse accepts only "True" or "False" (case-insensitive) and throws otherwise, so
        ' a malformed or missing option fails exception-handler setup.
        FExceptionHandler.Log = Boolean.Parse(Options.Items("Exceptions.Logging.Active").Value)
        ' Enum.Parse accepts a member name of ESeverity (case-sensitive) or its numeric value, and
        ' throws for anything else.
        FExceptionHandler.LogMinLevel = [Enum].Parse(GetType(ClsBELNONEXException.ESeverity), Options.Items("Exceptions.Logging.MinLevel").Value)
        FExceptionHandler.LogMaxLevel = [Enum].Parse(GetType(ClsBELNONEXException.ESeverity), Options.Items("Exceptions.Logging.MaxLevel").Value)
        FExceptionHandler.LogUnknown = Boolean.Parse(Options.Items("Exceptions.Logging.LogUnknown").Value)

        ' The messages block repeats the logging block's pattern: an on/off flag, a minimum and
        ' maximum severity, and whether exceptions of unknown kind are included.
        FExceptionHandler.Show = Boolean.Parse(Options.Items("Exceptions.Messages.Active").Value)
        FExceptionHandler.ShowMinLevel = [Enum].Parse(GetType(ClsBELNONEXException.ESeverity), Options.Items("Exceptions.Messages.MinLevel").Value)
        FExceptionHandler.ShowMaxLevel = [Enum].Parse(GetType(ClsBELNONEXException.ESeverity), Options.Items("Exceptions.Messages.MaxLevel").Value)
        FExceptionHandler.ShowUnknown = Boolean.Parse(Options.Items("Exceptions.Messages.ShowUnknown").Value)

        ' The custom block follows the same pattern, but its unknown-kind flag is read from the
        ' key "DoUnknown".
        FExceptionHandler.Custom = Boolean.Parse(Options.Items("Exceptions.Custom.Active").Value)
        FExceptionHandler.CustomMinLevel = [Enum].Parse(GetType(ClsBELNONEXException.ESeverity), Options.Items("Exceptions.Custom.MinLevel").Value)
        FExceptionHandler.CustomMaxLevel = [Enum].Parse(GetType(ClsBELNONEXException.ESeverity), Options.Items("Exceptions.Custom.MaxLevel").Value)
        FExceptionHandler.CustomUnknown = Boolean.Parse(Options.Items("Exceptions.Custom.DoUnknown").Value)

        ' The value is inverted: ErrorDetailsForUser = "True" sets EasterEggDetails to False, and
        ' "False" sets it to True.
        FExceptionHandler.EasterEggDetails = Not Boolean.Parse(Options.Items("Application.Behaviour.ErrorDetailsForUser").Value)

    End Sub


    'ProcessCommandLineErrors
    Protected Overrides Sub ProcessCommandLineErrors(ByVal ASettingsWithErrors As ClsCmdLnSettingCollection)

        ' Collects every faulty setting with its error texts into one message, for example a
        ' header, then "* Problems with parameter "cfg":" followed by one "   --> " line per
        ' error.
        Dim sb As New StringBuilder
        Try
            sb.Append("The command line contains errors:" & vbCrLf & vbCrLf)
            For Each setting As ClsCmdLnSetting In ASettingsWithErrors
                sb.Append(String.Format("* Problems with parameter ""{0}"":" & vbCrLf, setting.ToString))
                For Each sError As String In setting.Errors
                    sb.Append(String.Format("   --> {0}" & vbCrLf, sError))
                Next
            Next
            ' Throws unconditionally as a fatal functional exception, even for an empty
            ' collection, in which case the message holds only the header.
            Throw New ClsBELNONEXException(sb.ToString, _
                                      ClsBELNONEXException.ESeverity.eFatalError, ClsBELNONEXException.EPurpose.eFunctional)
        Finally
            sb = Nothing
        End Try

    End Sub


    'ProcessUnsupportedSettings
    Protected Overrides Sub ProcessUnsupportedSettings(ByVal AUnsupportedSettings As ClsStringCollection)

        ' Unlike command line errors, unsupported parameters only produce a warning: the method
        ' returns normally once the user closes the message box.
        Dim sb As New StringBuilder
        Try
            sb.Append("Following command line parameters have no function in this application:" & vbCrLf & vbCrLf)
            For Each sSetting As String In AUnsupportedSettings
                sb.Append(sSetting & vbCrLf)
            Next
            MessageBox.Show(sb.ToString, "Command line warning", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        Finally
            sb = Nothing
        End Try

    End Sub


    'Initialize
    Public Overrides Sub Initialize()

        ' The splash screen shows "Launching <Title>..." using the assembly title.
        Dim sMessage As String = String.Format("Launching {0}...", AssemblyInfo.Title)
        ClsSplashScreen.Show(sMessage, 3)

        Try
            ' Order matters: framework setup and the info file come before the version check, and
            ' Options.Items is read only after MyBase.Initialize has run.
            ClsFrameworkRef.Initialize()
            SaveApplicationInfo()
            ClsFrameworkRefBase.CheckVersions()
            MyBase.Initialize()

            ' FbSilent is set from options, and a value that is not a Boolean throws into the
            ' outer Catch.
            FbSilent = Boolean.Parse(Options.Items("Application.Behaviour.Silent").Value)

            'Initialize components
            FFileHandling = New ClsFileHandling
            ' The data engine is created and initialized before the main controller, so any
            ' forwarding call the controller makes on this object during its own initialization
            ' finds FDataHandling ready.
            FDataHandling = New ClsDataHandling

            'Start controller:
            FDataHandling.Initialize()
            ' Assigning the WithEvents field connects FctrlMain_LoadDataRequestEvent. A data-load
            ' request can only be handled from this point on.
            FctrlMain = New ClsCtrlMain(Me)
            CtrlMain.Initialize()

            'Application reactions.
            Try
                ' Reads from HKLM-style path "SOFTWARE\<Company>\<Product>" with a default of 0.
                ' Any failure here, including in the Type line after it, is swallowed by the inner
                ' Catch, so the stored indexes simply stay unapplied and startup goes on.
                CtrlMain.SelectedLanguageIndex = Convert.ToInt32(ClsRegistry.GetValue("SOFTWARE\" & AssemblyInfo.Company & "\" & AssemblyInfo.Product, "Language", 0))
                CtrlMain.SelectedTypeIndex = Convert.ToInt32(ClsRegistry.GetValue("SOFTWARE\" & AssemblyInfo.Company & "\" & AssemblyInfo.Product, "Type", 0))

            Catch ex As System.Exception
                'Nothing; that's OK at first start
            End Try
        Catch ex As System.Exception
            ' Any earlier failure in startup shows a message box and then rethrows to the caller.
            MessageBox.Show("Startup problem encountered.  (Check BELNONEXUnhandled.err)")
            Throw ex
        Finally
            ' Runs on both success and failure, so the splash screen never remains on screen after
            ' Initialize ends.
            ClsSplashScreen.Hide()
        End Try

    End Sub


    'Execute
    Public Overrides Sub Execute()

        'Start the main controller.
        FctrlMain.Execute()

    End Sub


    'Deinitialize
    Public Overrides Sub Deinitialize()
        Try

            ' Any exception is swallowed, such as that of a startup that failed before the
            ' controller existed. MyBase.Deinitialize runs in the Finally even then.
            FctrlMain.Deinitialize()

        Catch ex As System.Exception
            'Nothing, we're busy shutting down.
        Finally
            MyBase.Deinitialize()
        End Try

    End Sub

#End Region

    ''' <summary>
    ''' Copies the selected type's limits into the shared ClsPELMEVAN state that the selection screens
    ''' read.
    ''' </summary>
    Public Function GetGeneralSettings(ByVal AsSelectedTypeName As String, ByVal ASelectedType As ClsPELMEVAN.FileType) As DataView


        ' The function has no Return statement, so its own value is Nothing; callers get the
        ' settings through the ClsPELMEVAN fields it sets.
        Dim dvGenSettings As DataView
        ' Filled only for the two damper types and read only in the matching damper branch of the
        ' second Select.
        Dim tMinMaxApp As ClsPELMEVAN.MinMaxValues
        ' The first Select picks which query to run. Only the two damper types also fetch flow and
        ' damper-speed limits.
        Select Case ASelectedType
            Case ClsPELMEVAN.FileType.CircularFireDamper
                dvGenSettings = FDataHandling.GetGeneralSettingsCircular(AsSelectedTypeName)
                tMinMaxApp = FDataHandling.GetSelectedMinMaxFlowCircular(AsSelectedTypeName)


            Case ClsPELMEVAN.FileType.RectangularFireDamper
                dvGenSettings = FDataHandling.GetGeneralSettingsRectangular(AsSelectedTypeName)
                tMinMaxApp = FDataHandling.GetSelectedMinMaxFlowRectangular(AsSelectedTypeName)

            ' Grill and image-only types fetch general settings only, with no flow limits.
            Case ClsPELMEVAN.FileType.CircularFireGrill_
                dvGenSettings = FDataHandling.GetGeneralSettingsCircularGrill(AsSelectedTypeName)

            Case ClsPELMEVAN.FileType.RectangularFireGrill_
                dvGenSettings = FDataHandling.GetGeneralSettingsRectangularGrill(AsSelectedTypeName)

            Case ClsPELMEVAN.FileType.CircularFireDamperOnlyImage
                dvGenSettings = FDataHandling.GetGeneralSettingsCircularDamperImage(AsSelectedTypeName)

            Case ClsPELMEVAN.FileType.RectangularFireDamperOnlyImage
                dvGenSettings = FDataHandling.GetGeneralSettingsRectangularDamperImage(AsSelectedTypeName)

            ' An unknown type leaves dvGenSettings Nothing. The second Select also falls to Case
            ' Else, so no shared ClsPELMEVAN value is changed.
            Case Else


        End Select

        ' The second Select copies row 0: column 0 is the name, column 1 the type ID, and for
        ' dampers only, columns 2 and 3 are the minimum and maximum speed. Any further rows are
        ' ignored.
        Select Case ASelectedType
            Case ClsPELMEVAN.FileType.CircularFireDamper, ClsPELMEVAN.FileType.RectangularFireDamper
                ' With no rows, Name and TypeID keep the values from the previous selection and
                ' the speed range falls back to 0 to 12, for example a damper type with no
                ' settings row gives MinSpeed 0 and MaxSpeed 12.
                If dvGenSettings.Count > 0 Then
                    ClsPELMEVAN.Name = Convert.ToString(dvGenSettings.Item(0)(0))
                    ClsPELMEVAN.TypeID = Convert.ToInt32(dvGenSettings.Item(0)(1))
                    ClsPELMEVAN.MinSpeed = Convert.ToSingle(dvGenSettings.Item(0)(2))
                    ClsPELMEVAN.MaxSpeed = Convert.ToSingle(dvGenSettings.Item(0)(3))
                Else
                    ClsPELMEVAN.MinSpeed = 0.0!
                    ClsPELMEVAN.MaxSpeed = 12.0!
                End If
                ' The flow and damper-speed limits are copied for dampers whether or not a
                ' settings row was found.
                ClsPELMEVAN.MinFlow = tMinMaxApp.MinFlow
                ClsPELMEVAN.MaxFlow = tMinMaxApp.MaxFlow

                ClsPELMEVAN.MinDamperSpeed = tMinMaxApp.MinDamperSpeed
                ClsPELMEVAN.MaxDamperSpeed = tMinMaxApp.MaxDamperSpeed

            ' For grills the speed range is 0 to 8 with or without a row, and MinFlow, MaxFlow and
            ' the damper speeds are left at whatever the previous damper selection set.
            Case ClsPELMEVAN.FileType.CircularFireGrill_, ClsPELMEVAN.FileType.RectangularFireGrill_

                If dvGenSettings.Count > 0 Then
                    ClsPELMEVAN.Name = Convert.ToString(dvGenSettings.Item(0)(0))
                    ClsPELMEVAN.TypeID = Convert.ToInt32(dvGenSettings.Item(0)(1))
                    ClsPELMEVAN.MinSpeed = 0.0!
                    ClsPELMEVAN.MaxSpeed = 8.0!
                Else
                    ClsPELMEVAN.MinSpeed = 0.0!
                    ClsPELMEVAN.MaxSpeed = 8.0!

                End If
            ' Image-only types are handled the same way as grills: range 0 to 8, and no flow
            ' limits are touched.
            Case ClsPELMEVAN.FileType.CircularFireDamperOnlyImage, ClsPELMEVAN.FileType.RectangularFireDamperOnlyImage
                If dvGenSettings.Count > 0 Then
                    ClsPELMEVAN.Name = Convert.ToString(dvGenSettings.Item(0)(0))
                    ClsPELMEVAN.TypeID = Convert.ToInt32(dvGenSettings.Item(0)(1))
                    ClsPELMEVAN.MinSpeed = 0.0!
                    ClsPELMEVAN.MaxSpeed = 8.0!
                Else
                    ClsPELMEVAN.MinSpeed = 0.0!
                    ClsPELMEVAN.MaxSpeed = 8.0!

                End If

            Case Else

        End Select


    End Function

    ''' <summary>
    ''' The result goes to the shared ClsPELMEVAN.Widths rather than being returned.
    ''' </summary>
    Public Sub GetPossibleWidths(ByVal AsSelectedTypeName As String)

        ClsPELMEVAN.Widths = FDataHandling.GetPossibleWidths(AsSelectedTypeName)

    End Sub

    ''' <summary>
    ''' The height list is asked for a particular width, so it depends on which width was chosen.
    ''' </summary>
    Public Sub GetPossibleHeights(ByVal AsSelectedTypeName As String, ByVal AiSelectedWidth As Integer)

        ClsPELMEVAN.Heights = FDataHandling.GetPossibleHeights(AsSelectedTypeName, AiSelectedWidth)


    End Sub


    ''' <summary>
    ''' This is the only forwarding query that returns its result directly without storing it in
    ''' ClsPELMEVAN.
    ''' </summary>
    Public Function GetSelectedLanguage(ByVal SelectedLanguage As String) As dsTranslations.LanguageRow

        Return FDataHandling.GetSelectedLanguage(SelectedLanguage)


    End Function

    Public Sub GetPossibleDiameters(ByVal AsSelectedTypeName As String)

        ClsPELMEVAN.Diameters = FDataHandling.GetPossibleDiameters(AsSelectedTypeName)

    End Sub


    Public Sub GetProductWidths(ByVal AsSelectedTypeName As String)


        ClsPELMEVAN.ProductWidths = FDataHandling.GetWidthsPerType(AsSelectedTypeName)


    End Sub

    Public Sub GetProductHeights(ByVal AsSelectedTypeName As String)


        ClsPELMEVAN.ProductHeights = FDataHandling.GetHeightsPerType(AsSelectedTypeName)


    End Sub
    Public Sub GetProductDiameters(ByVal AsSelectedTypeName As String)


        ClsPELMEVAN.ProductDiameters = FDataHandling.GetDiametersPerType(AsSelectedTypeName)


    End Sub


    ''' <summary>
    ''' The result is stored in ClsPELMEVAN.SelectedCircularDampers, which the screens read.
    ''' </summary>
    Public Function GetAllFireDampersCircular(ByVal AsSelectedTypeName As String) As DataTable

        ClsPELMEVAN.SelectedCircularDampers = FDataHandling.GetAllFireDampersCircular(AsSelectedTypeName)

    End Function
    ''' <summary>
    ''' Shares ClsPELMEVAN.SelectedRectangularDampers with the airflow, airspeed and ventilation
    ''' searches below, so whichever ran last determines what the screens see.
    ''' </summary>
    Public Function GetAllFireDampersRectangular(ByVal AsSelectedTypeName As String) As DataTable

        ClsPELMEVAN.SelectedRectangularDampers = FDataHandling.GetAllFireDampersRectangular(AsSelectedTypeName)

    End Function

    ''' <summary>
    ''' The overloads differ by shape: one Integer diameter for circular grills, or height then
    ''' width for rectangular ones. Each shape writes to its own shared field.
    ''' </summary>
    Public Function GetSelectedFireGrillBySize(ByVal AsSelectedTypeName As String, ByVal AfSelectedDiameter As Integer) As DataTable

        ClsPELMEVAN.SelectedCircularGrills = FDataHandling.GetSelectedFireGrillBySize(AsSelectedTypeName, AfSelectedDiameter)

    End Function
    Public Function GetSelectedFireGrillBySize(ByVal AsSelectedTypeName As String, ByVal AfSelectedHeight As Single, ByVal AfSelectedWidth As Single) As DataTable

        ClsPELMEVAN.SelectedRectangularGrills = FDataHandling.GetSelectedFireGrillBySize(AsSelectedTypeName, AfSelectedHeight, AfSelectedWidth)

    End Function
    ''' <summary>
    ''' Same overload pattern as the grill lookup, writing to separate circular and rectangular
    ''' image fields.
    ''' </summary>
    Public Function GetSelectedDamperOnlyImageBySize(ByVal AsSelectedTypeName As String, ByVal AfSelectedDiameter As Integer) As DataTable

        ClsPELMEVAN.SelectedCircularDamperImages = FDataHandling.GetSelectedDamperOnlyImageBySize(AsSelectedTypeName, AfSelectedDiameter)

    End Function
    Public Function GetSelectedDamperOnlyImageBySize(ByVal AsSelectedTypeName As String, ByVal AfSelectedHeight As Single, ByVal AfSelectedWidth As Single) As DataTable

        ClsPELMEVAN.SelectedRectangularDamperImages = FDataHandling.GetSelectedDamperOnlyImageBySize(AsSelectedTypeName, AfSelectedHeight, AfSelectedWidth)

    End Function

    ''' <summary>
    ''' Searches by a flow range at a given speed. The result replaces
    ''' ClsPELMEVAN.SelectedRectangularDampers.
    ''' </summary>
    Public Function GetSelectedFireDamperByAirFlowRectangular(ByVal AsTypeName As String, ByVal AfMinFlow As Single, ByVal AfMaxFlow As Single, ByVal AfSpeed As Single) As DataTable

        ClsPELMEVAN.SelectedRectangularDampers = FDataHandling.GetSelectedFireDamperByAirFlowRectangular(AsTypeName, AfMinFlow, AfMaxFlow, AfSpeed)

    End Function


    Public Function GetSelectedFireDamperByAirFlowCircular(ByVal AsTypeName As String, ByVal AfMinFlow As Single, ByVal AfMaxFlow As Single, ByVal AfSpeed As Single) As DataTable

        ClsPELMEVAN.SelectedCircularDampers = FDataHandling.GetSelectedFireDamperByAirFlowCircular(AsTypeName, AfMinFlow, AfMaxFlow, AfSpeed)

    End Function


    ''' <summary>
    ''' This is the converse of the airflow search: a speed range at a given flow.
    ''' </summary>
    Public Function GetSelectedFireDamperByAirSpeedRectangular(ByVal AsTypeName As String, ByVal AfMinSpeed As Single, ByVal AfMaxSpeed As Single, ByVal AfFlow As Single) As DataTable

        ClsPELMEVAN.SelectedRectangularDampers = FDataHandling.GetSelectedFireDamperByAirSpeedRectangular(AsTypeName, AfMinSpeed, AfMaxSpeed, AfFlow)

    End Function
    Public Function GetSelectedFireDamperByAirSpeedCircular(ByVal AsTypeName As String, ByVal AfMinSpeed As Single, ByVal AfMaxSpeed As Single, ByVal AfFlow As Single) As DataTable

        ClsPELMEVAN.SelectedCircularDampers = FDataHandling.GetSelectedFireDamperByAirSpeedCircular(AsTypeName, AfMinSpeed, AfMaxSpeed, AfFlow)

    End Function

    ''' <summary>
    ''' Here the diameter is a Single, whereas the grill and image lookups take an Integer.
    ''' </summary>
    Public Function GetSelectedFireDamperByAirVentilationCircular(ByVal AsTypeName As String, ByVal AfSelectedDiameter As Single, ByVal AfVentilationSpeed As Single) As DataTable

        ClsPELMEVAN.SelectedCircularDampers = FDataHandling.GetSelectedFireDamperByAirVentilationCircular(AsTypeName, AfSelectedDiameter, AfVentilationSpeed)

    End Function

    Public Function GetSelectedFireDamperByAirVentilationRectangular(ByVal AsTypeName As String, ByVal AfSelectedHeight As Single, ByVal AfSelectedWidth As Single, ByVal AfVentilationSpeed As Single) As DataTable

        ClsPELMEVAN.SelectedRectangularDampers = FDataHandling.GetSelectedFireDamperByAirVentilationRectangular(AsTypeName, AfSelectedHeight, AfSelectedWidth, AfVentilationSpeed)

    End Function

    ''' <summary>
    ''' Also caches the table in ClsPELMEVAN.Languages.
    ''' </summary>
    Public Function GetTranslations() As DataTable

        ' Each call fetches the table again and replaces the cached one.
        ClsPELMEVAN.Languages = FDataHandling.GetTranslations()
        Return ClsPELMEVAN.Languages

    End Function

#Region "Business Functionality"

    ''' <summary>
    ''' Sets DataIsLoading before any work so the screens can tell the shared data is being rebuilt.
    ''' </summary>
    Private Sub LoadData()

        'Force the applicationmodel to reload all XML datafiles for all PELMEVAN data files found ...
        ClsPELMEVAN.DataIsLoading = True
        Try

            ' Re-initializes the data engine before reading, as Initialize does at startup.
            FDataHandling.Initialize()
            ' Every file found under PELMEVAN.DataFileLocation is read before LoadTypes, so the type list
            ' reflects all files.
            For Each sFile As String In FFileHandling.SearchFireDamperDataFiles(Options.Items("PELMEVAN.DataFileLocation").Value)
                FDataHandling.ReadXMLFile(sFile)
            Next
            FDataHandling.LoadTypes()
            ' Translations come from their own option path, independent of the data-file folder.
            FDataHandling.LoadTranslations(Options.Items("PELMEVAN.TranslationFileLocation").Value)
            ' The controller receives the new type list only if every step above succeeded. Any
            ' exception skips this call and propagates after the Finally block.
            FctrlMain.UpdateTypeSelection(FDataHandling.FireDamperTypes)

        Finally
            ' Also after a failed reload, so the screens do not wait for data forever.
            ClsPELMEVAN.DataIsLoading = False
        End Try


    End Sub

    ''' <summary>
    ''' Public entry point for the same full reload that the controller's event triggers.
    ''' </summary>
    Public Sub RefreshTypeList()

        'Force the applicationmodel to reload all XML datafiles for all PELMEVAN data files found ...

        LoadData()


    End Sub
#End Region

#Region "Getters"

    ''' <summary>
    ''' Returns the controller created in Initialize, or Nothing before that point.
    ''' </summary>
    Public Overridable ReadOnly Property CtrlMain() As ClsCtrlMain
        Get
            Return FctrlMain
        End Get
    End Property

#End Region


#Region "Event handling: Controller"

    ' LoadDataRequest
    Private Sub FctrlMain_LoadDataRequestEvent() Handles FctrlMain.LoadDataRequestEvent

        ' Runs the reload synchronously whenever FctrlMain raises the event, so the raising call
        ' waits until all files are read.
        LoadData()

    End Sub

#End Region


End Class
