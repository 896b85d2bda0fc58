' Acts as the controller of the main window. Initialize builds the form and restores its saved
' geometry, Execute shows it, and Deinitialize saves the geometry, stores the language and type
' combo indexes in the registry, and disposes the form, so the three must run in that order.
' Selection state (type, type name, lookup mode and chosen sizes) lives in shared members of
' ClsPELMEVAN. UpdateInterface writes that state and loads the size lists through the application
' controller, then CalculateResults reads it to choose which lookup to run. The form calls back
' into this controller, and the controller reads the form's controls directly.
Imports BELNONEX.Standard.ControllerEx
Imports BELNONEX.Standard
Imports DevExpress.XtraEditors
Imports DevExpress.XtraBars
Imports System.ComponentModel

''' <summary>
''' Holds the main form in FForm and reaches the application controller through CtrlParent, so every
''' lookup call goes through CtrlApplication.
''' </summary>
Public Class ClsCtrlMain
    Inherits ClsCtrlBase

#Region "Public Events"

    ''' <summary>
    ''' Raised only by LoadDataRequest; this class does not handle it itself.
    ''' </summary>
    Public Event LoadDataRequestEvent()

#End Region

#Region "Public Methods"

    Public Sub New()
        MyBase.New()
    End Sub

    Public Sub New(ByVal Actrl As ClsCtrlBase)
        MyBase.New(Actrl)
    End Sub

    Public Sub New(ByVal ActrlApplication As ClsCtrlApplicationBase)
        MyBase.New(ActrlApplication)
    End Sub

    ''' <summary>
    ''' FForm is Nothing until this runs, so Form, LoadFormProperties and Execute depend on it. The
    ''' back link CtrlForm lets the form call into this controller.
    ''' </summary>
    Public Overrides Sub Initialize()
        FForm = New ClsFrmMain
        Form.CtrlForm = Me
        'Voeg versienummer toe aan caption van form
        Form.Text &= " v" & AssemblyInfo.Version
        LoadFormProperties()
    End Sub

    Public Overrides Sub Execute()
        Form.Show()
    End Sub

    ''' <summary>
    ''' Backing field for the Disclaimer property; nothing else in this class reads or writes it.
    ''' </summary>
    Dim _Disclaimer As String


    ''' <summary>
    ''' Geometry is saved first, while the form still exists. Both registry values go under the same
    ''' key, built from the assembly's Company and Product. Any exception from the registry writes
    ''' is swallowed, so Dispose still runs.
    ''' </summary>
    Public Overrides Sub Deinitialize()
        SaveFormProperties()

        Try

            ClsRegistry.SetValue("SOFTWARE\" & AssemblyInfo.Company & "\" & AssemblyInfo.Product, "Language", FForm.cboxLanguages.SelectedIndex)

            ClsRegistry.SetValue("SOFTWARE\" & AssemblyInfo.Company & "\" & AssemblyInfo.Product, "Type", FForm.cboxTypeSelection.SelectedIndex)

        Catch

        End Try
        Form.Dispose()

    End Sub

    ''' <summary>
    ''' Lets the form ask for data without knowing the listener; whoever subscribed to
    ''' LoadDataRequestEvent does the loading.
    ''' </summary>
    Public Sub LoadDataRequest()
        RaiseEvent LoadDataRequestEvent()

    End Sub


    ''' <summary>
    ''' The selected item arrives as an object whose text must name a FileType member. Size lists
    ''' are loaded per type before the general settings and the form refresh, and results are
    ''' calculated only after the building flag is cleared.
    ''' </summary>
    Public Sub UpdateInterface(ByVal SelectedTypeObject As Object, ByVal SelectedTypeName As String)

        'PARAM:       SelectedTypeObject As Object, SelectedTypeName As String
        'RETURN:      -/-
        'DESCRIPTION: Set the selected type to known value for selecting
        '             the right fire damper and update the form interface

        If SelectedTypeObject Is Nothing Then Return
        ' The Try/Finally resets this flag even when the parse or a lookup throws, so the form is
        ' not left ignoring updates.
        ClsPELMEVAN.InterfaceIsBuilding = True        'Used to prevent updates during building
        Try

            ' The object's string form must exactly match a FileType member name. Otherwise Enum.Parse
            ' throws, the selected type is not changed and the Finally clears the building flag.
            ClsPELMEVAN.SelectedType = CType([Enum].Parse(GetType(ClsPELMEVAN.FileType), Convert.ToString(SelectedTypeObject)), ClsPELMEVAN.FileType)
            ClsPELMEVAN.SelectedTypeName = SelectedTypeName

            ' Only the grill and image-only types force LookupMode to InfoByAll. The two plain
            ' damper types keep whatever mode was already set.
            Select Case ClsPELMEVAN.SelectedType

                Case ClsPELMEVAN.FileType.CircularFireDamper

                    CtrlApplication.GetPossibleDiameters(ClsPELMEVAN.SelectedTypeName)

                Case ClsPELMEVAN.FileType.CircularFireGrill_

                    CtrlApplication.GetPossibleDiameters(ClsPELMEVAN.SelectedTypeName)
                    ClsPELMEVAN.LookupMode = ClsPELMEVAN.LookupModeEnum.InfoByAll


                Case ClsPELMEVAN.FileType.RectangularFireDamper

                    CtrlApplication.GetPossibleWidths(ClsPELMEVAN.SelectedTypeName)
                    ' Heights depend on a width, so the first row of the freshly loaded Widths
                    ' table acts as the default width. If that table is empty, Rows(0) throws; the
                    ' flag is still cleared, but the exception leaves the method, so
                    ' CalculateResults is skipped.
                    UpdateHeights(Convert.ToInt32(ClsPELMEVAN.Widths.Rows(0)("Width")))

                Case ClsPELMEVAN.FileType.RectangularFireGrill_

                    CtrlApplication.GetPossibleWidths(ClsPELMEVAN.SelectedTypeName)
                    UpdateHeights(Convert.ToInt32(ClsPELMEVAN.Widths.Rows(0)("Width")))
                    ClsPELMEVAN.LookupMode = ClsPELMEVAN.LookupModeEnum.InfoByAll

                Case ClsPELMEVAN.FileType.CircularFireDamperOnlyImage

                    CtrlApplication.GetPossibleDiameters(ClsPELMEVAN.SelectedTypeName)
                    ClsPELMEVAN.LookupMode = ClsPELMEVAN.LookupModeEnum.InfoByAll

                Case ClsPELMEVAN.FileType.RectangularFireDamperOnlyImage

                    CtrlApplication.GetPossibleWidths(ClsPELMEVAN.SelectedTypeName)
                    UpdateHeights(Convert.ToInt32(ClsPELMEVAN.Widths.Rows(0)("Width")))
                    ClsPELMEVAN.LookupMode = ClsPELMEVAN.LookupModeEnum.InfoByAll

            End Select

            ' Runs after the size lists are loaded, so the form refresh on the next line sees both
            ' the lists and the settings.
            CtrlApplication.GetGeneralSettings(ClsPELMEVAN.SelectedTypeName, ClsPELMEVAN.SelectedType)
            FForm.UpdateInterface(ClsPELMEVAN.SelectedType)
        Finally
            ClsPELMEVAN.InterfaceIsBuilding = False       'Used to prevent updates during building
        End Try

        'Show results and do calculations
        CalculateResults()
        ' Runs after CalculateResults so the labels reflect the lookup that was just made.
        FForm.ShowDamperLabels()

    End Sub

    ''' <summary>
    ''' Loads the height list for the current type name and the given width. Callers must set
    ''' SelectedTypeName first, as UpdateInterface does.
    ''' </summary>
    Public Sub UpdateHeights(ByVal AiWidth As Integer)

        CtrlApplication.GetPossibleHeights(ClsPELMEVAN.SelectedTypeName, AiWidth)

    End Sub

    Public Sub UpdateTypeSelection(ByVal dsTypes As dsFireDamperTypes)

        FForm.UpdateTypeSelection(dsTypes)

    End Sub

    ''' <summary>
    ''' Resolves the language row through the application controller and hands it to the form, which
    ''' applies the translated texts.
    ''' </summary>
    Public Sub SelectLanguage(ByVal SelectedLanguage As String)

        Dim translation As dsTranslations.LanguageRow = CtrlApplication.GetSelectedLanguage(SelectedLanguage)
        FForm.UpdateLanguage(translation)

    End Sub

    ''' <summary>
    ''' Dispatches first on LookupMode, then on SelectedType. A pair with no matching case does
    ''' nothing, for example InfoByAirFlow with a grill type. Each branch runs its lookup and then
    ''' reloads the product size lists for that type.
    ''' </summary>
    Public Sub CalculateResults()

        'Is there any highlighting needed?
        Select Case ClsPELMEVAN.LookupMode

            ' Damper types fetch every entry. Grill and image-only types look up a single entry
            ' using the SelectedDiameter, or the SelectedHeight and SelectedWidth, already stored
            ' in ClsPELMEVAN.
            Case ClsPELMEVAN.LookupModeEnum.InfoByAll

                'NOTHING SHOULD BE HIGHLIGHTED
                Select Case ClsPELMEVAN.SelectedType

                    Case ClsPELMEVAN.FileType.CircularFireDamper

                        CtrlApplication.GetAllFireDampersCircular(ClsPELMEVAN.SelectedTypeName)
                        CtrlApplication.GetProductDiameters(ClsPELMEVAN.SelectedTypeName)

                    Case ClsPELMEVAN.FileType.RectangularFireDamper

                        CtrlApplication.GetAllFireDampersRectangular(ClsPELMEVAN.SelectedTypeName)
                        CtrlApplication.GetProductHeights(ClsPELMEVAN.SelectedTypeName)
                        CtrlApplication.GetProductWidths(ClsPELMEVAN.SelectedTypeName)

                    Case ClsPELMEVAN.FileType.CircularFireGrill_

                        CtrlApplication.GetSelectedFireGrillBySize(ClsPELMEVAN.SelectedTypeName, ClsPELMEVAN.SelectedDiameter)
                        CtrlApplication.GetProductDiameters(ClsPELMEVAN.SelectedTypeName)

                    Case ClsPELMEVAN.FileType.RectangularFireGrill_

                        CtrlApplication.GetSelectedFireGrillBySize(ClsPELMEVAN.SelectedTypeName, ClsPELMEVAN.SelectedHeight, ClsPELMEVAN.SelectedWidth)
                        CtrlApplication.GetProductHeights(ClsPELMEVAN.SelectedTypeName)
                        CtrlApplication.GetProductWidths(ClsPELMEVAN.SelectedTypeName)

                    Case ClsPELMEVAN.FileType.CircularFireDamperOnlyImage

                        CtrlApplication.GetSelectedDamperOnlyImageBySize(ClsPELMEVAN.SelectedTypeName, ClsPELMEVAN.SelectedDiameter)
                        CtrlApplication.GetProductDiameters(ClsPELMEVAN.SelectedTypeName)

                    Case ClsPELMEVAN.FileType.RectangularFireDamperOnlyImage

                        CtrlApplication.GetSelectedDamperOnlyImageBySize(ClsPELMEVAN.SelectedTypeName, ClsPELMEVAN.SelectedHeight, ClsPELMEVAN.SelectedWidth)
                        CtrlApplication.GetProductHeights(ClsPELMEVAN.SelectedTypeName)
                        CtrlApplication.GetProductWidths(ClsPELMEVAN.SelectedTypeName)

                End Select

            ' The speed range slider is scaled down by ten, so Minimum 25 and Maximum 60 become
            ' 2.5 and 6.0. It is passed together with the flow from nudFlow.
            Case ClsPELMEVAN.LookupModeEnum.InfoByAirFlow

                'SPEED SHOULD BE HIGHLIGHTED
                Select Case ClsPELMEVAN.SelectedType

                    Case ClsPELMEVAN.FileType.CircularFireDamper

                        CtrlApplication.GetSelectedFireDamperByAirSpeedCircular(ClsPELMEVAN.SelectedTypeName, Convert.ToSingle(FForm.rangeTrkSpeed.Value.Minimum / 10), Convert.ToSingle(FForm.rangeTrkSpeed.Value.Maximum / 10), Convert.ToSingle(FForm.nudFlow.Value))
                        CtrlApplication.GetProductDiameters(ClsPELMEVAN.SelectedTypeName)

                    Case ClsPELMEVAN.FileType.RectangularFireDamper

                        CtrlApplication.GetSelectedFireDamperByAirSpeedRectangular(ClsPELMEVAN.SelectedTypeName, Convert.ToSingle(FForm.rangeTrkSpeed.Value.Minimum / 10), Convert.ToSingle(FForm.rangeTrkSpeed.Value.Maximum / 10), Convert.ToSingle(FForm.nudFlow.Value))
                        CtrlApplication.GetProductHeights(ClsPELMEVAN.SelectedTypeName)
                        CtrlApplication.GetProductWidths(ClsPELMEVAN.SelectedTypeName)

                End Select


            ' Here the flow range slider values are passed without scaling, and the single speed
            ' comes from nudSpeed without division.
            Case ClsPELMEVAN.LookupModeEnum.InfoByAirSpeed

                'FLOW SHOULD BE HIGHLIGHTED
                Select Case ClsPELMEVAN.SelectedType

                    Case ClsPELMEVAN.FileType.CircularFireDamper

                        CtrlApplication.GetSelectedFireDamperByAirFlowCircular(ClsPELMEVAN.SelectedTypeName, FForm.rangeTrkFlow.Value.Minimum, FForm.rangeTrkFlow.Value.Maximum, Convert.ToSingle(FForm.nudSpeed.Value))
                        CtrlApplication.GetProductDiameters(ClsPELMEVAN.SelectedTypeName)

                    Case ClsPELMEVAN.FileType.RectangularFireDamper

                        CtrlApplication.GetSelectedFireDamperByAirFlowRectangular(ClsPELMEVAN.SelectedTypeName, FForm.rangeTrkFlow.Value.Minimum, FForm.rangeTrkFlow.Value.Maximum, Convert.ToSingle(FForm.nudSpeed.Value))
                        CtrlApplication.GetProductHeights(ClsPELMEVAN.SelectedTypeName)
                        CtrlApplication.GetProductWidths(ClsPELMEVAN.SelectedTypeName)

                End Select

            ' The chosen size is copied into ClsPELMEVAN before the lookup so later calls use it.
            ' Convert.ToInt32 of Nothing gives 0 when no item is selected.
            Case ClsPELMEVAN.LookupModeEnum.InfoByVentilation

                'DIAMETER SHOULD BE HIGHLIGHTED
                Select Case ClsPELMEVAN.SelectedType

                    ' The air speed slider is also scaled by ten, so a value of 35 is passed as
                    ' 3.5.
                    Case ClsPELMEVAN.FileType.CircularFireDamper

                        ClsPELMEVAN.SelectedDiameter = Convert.ToInt32(FForm.cboxDiameter.SelectedValue)
                        CtrlApplication.GetSelectedFireDamperByAirVentilationCircular(ClsPELMEVAN.SelectedTypeName, ClsPELMEVAN.SelectedDiameter, Convert.ToSingle(FForm.trkAirSpeed.Value / 10))
                        CtrlApplication.GetProductDiameters(ClsPELMEVAN.SelectedTypeName)

                    Case ClsPELMEVAN.FileType.RectangularFireDamper

                        ClsPELMEVAN.SelectedWidth = Convert.ToInt32(FForm.cboxWidth.SelectedValue)
                        ClsPELMEVAN.SelectedHeight = Convert.ToInt32(FForm.cboxHeight.SelectedValue)
                        CtrlApplication.GetSelectedFireDamperByAirVentilationRectangular(ClsPELMEVAN.SelectedTypeName, ClsPELMEVAN.SelectedHeight, ClsPELMEVAN.SelectedWidth, Convert.ToSingle(FForm.trkAirSpeed.Value / 10))
                        CtrlApplication.GetProductHeights(ClsPELMEVAN.SelectedTypeName)
                        CtrlApplication.GetProductWidths(ClsPELMEVAN.SelectedTypeName)

                End Select

        End Select

    End Sub

#End Region

#Region "Protected Methods"

    ''' <summary>
    ''' Options entries are read in order. If one is missing or cannot be parsed, the values already
    ''' applied stay, and the Catch writes the form's current values back so the entries exist on
    ''' the next start.
    ''' </summary>
    Protected Sub LoadFormProperties()

        Try
            FForm.Left = Integer.Parse(Options.Items("Forms.Main.Position.Left").Value)
            FForm.Top = Integer.Parse(Options.Items("Forms.Main.Position.Top").Value)
            FForm.Width = Integer.Parse(Options.Items("Forms.Main.Size.Width").Value)
            FForm.Height = Integer.Parse(Options.Items("Forms.Main.Size.Height").Value)
            FForm.WindowState = StringToWindowState(Options.Items("Forms.Main.WindowState").Value)
            FForm.StartPosition = StringToStartPosition(Options.Items("Forms.Main.StartPosition").Value)
        Catch ex As Exception
            SaveFormProperties()
        End Try

    End Sub

    ''' <summary>
    ''' Mirrors LoadFormProperties key for key and writes values as text. Any failure is ignored, so
    ''' shutdown continues.
    ''' </summary>
    Protected Sub SaveFormProperties()

        Try
            Options.Items("Forms.Main.Position.Left").Value = FForm.Left.ToString()
            Options.Items("Forms.Main.Position.Top").Value = FForm.Top.ToString()
            Options.Items("Forms.Main.Size.Width").Value = FForm.Width.ToString()
            Options.Items("Forms.Main.Size.Height").Value = FForm.Height.ToString()
            Options.Items("Forms.Main.WindowState").Value = WindowStateToString(FForm.WindowState)
            Options.Items("Forms.Main.StartPosition").Value = StartPositionToString(FForm.StartPosition)
        Catch ex As Exception
        End Try

    End Sub

#End Region

#Region "Public Properties"

    ''' <summary>
    ''' Plain storage for a disclaimer text supplied from outside; this class never reads it.
    ''' </summary>
    Public Property Disclaimer() As String
        Get
            Return _Disclaimer
        End Get
        Set(ByVal value As String)
            _Disclaimer = value
        End Set
    End Property

    ''' <summary>
    ''' Always reports True and ignores assignments, so the form can always close unless a subclass
    ''' overrides it.
    ''' </summary>
    Public Overridable Property FormIsClosable() As Boolean
        Get
            Return True
        End Get
        Set(ByVal value As Boolean)
        End Set
    End Property

    ''' <summary>
    ''' Casts the parent controller each time it is read. If the parent is not a ClsCtrlApplication,
    ''' the cast throws; if there is no parent, the result is Nothing.
    ''' </summary>
    Public Overridable ReadOnly Property CtrlApplication() As ClsCtrlApplication
        Get
            Return CType(CtrlParent, ClsCtrlApplication)
        End Get
    End Property

    ''' <summary>
    ''' Returns the same instance as FForm, so it is Nothing before Initialize and disposed after
    ''' Deinitialize.
    ''' </summary>
    Public Overridable ReadOnly Property Form() As ClsFrmMain
        Get
            Return FForm
        End Get
    End Property

    ''' <summary>
    ''' Stored only. Deinitialize saves the combo's SelectedIndex directly, not this value.
    ''' </summary>
    Public Property SelectedTypeIndex() As Integer
        Set(ByVal value As Integer)
            FiSelectedTypeIndex = value
        End Set
        Get
            Return FiSelectedTypeIndex
        End Get
    End Property

    ''' <summary>
    ''' Also stored only. The registry value on shutdown comes from the language combo itself.
    ''' </summary>
    Public Property SelectedLanguageIndex() As Integer
        Set(ByVal value As Integer)
            FiSelectedLanguageIndex = value
        End Set
        Get
            Return FiSelectedLanguageIndex
        End Get
    End Property

#End Region

#Region "Protected Declarations"

    Private FiSelectedLanguageIndex As Integer
    Private FiSelectedTypeIndex As Integer
    ''' <summary>
    ''' Protected so derived controllers can reach the form's controls. It is assigned only in
    ''' Initialize.
    ''' </summary>
    Protected FForm As ClsFrmMain

#End Region

End Class
