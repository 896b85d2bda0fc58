Imports System.Reflection
Imports BELNONEX.Standard.CommandLine
Imports BELNONEX.Standard.Options
Imports BELNONEX.Standard.Logger
Imports BELNONEX.Standard.ExceptionHandler

''' <summary>
''' Base of the application controller. Initialize parses the command line, reads the options from
''' the config file and sets up the logger and the exception handler, handing each to a hook that
''' the program overrides.
''' </summary>
Public MustInherit Class ClsCtrlApplicationBase
    Inherits ClsObject

    ''' <summary>Caption of the command-line variable that names another config file.</summary>
    Protected Const SConfigVariable As String = "cfg"

    Protected FAssemblyInfo As ClsAssemblyInfo
    Protected FCmdLnParser As ClsCmdLnParser
    Protected FOptions As ClsOptions
    Protected FLogger As ClsLogger
    Protected FExceptionHandler As ClsExceptionHandler
    Protected FbSilent As Boolean = False

    Public Sub New()
        Me.New(Assembly.GetEntryAssembly())
    End Sub

    Public Sub New(ByVal AAssembly As Assembly)
        Me.New(New ClsAssemblyInfo(AAssembly))
    End Sub

    Public Sub New(ByVal AAssemblyInfo As ClsAssemblyInfo)
        FAssemblyInfo = AAssemblyInfo
    End Sub

    Public Overrides Sub Dispose()
        If Not IsNothing(FOptions) Then FOptions.Dispose()
        If Not IsNothing(FLogger) Then FLogger.Dispose()
        If Not IsNothing(FCmdLnParser) Then FCmdLnParser.Dispose()
        MyBase.Dispose()
    End Sub

#Region "Life cycle"

    ''' <summary>
    ''' Command line first (settings with errors, then unsupported ones, go to their hooks), then
    ''' the options, the logger and the exception handler.
    ''' </summary>
    Public Overridable Sub Initialize()
        FCmdLnParser = New ClsCmdLnParser
        DefineCommandLineParameters(FCmdLnParser.Settings)
        FCmdLnParser.Parse(CommandLineArguments, True)
        If FCmdLnParser.SettingsWithErrors.Count > 0 Then ProcessCommandLineErrors(FCmdLnParser.SettingsWithErrors)
        If FCmdLnParser.UnsupportedSettings.Count > 0 Then ProcessUnsupportedSettings(FCmdLnParser.UnsupportedSettings)

        FOptions = New ClsOptions(ConfigFile)
        InitOptions(FOptions)

        FLogger = New ClsLogger(Application.StartupPath & "\Logs\")
        InitLogger(FLogger)

        FExceptionHandler = New ClsExceptionHandler(FLogger, FbSilent, False)
        InitExceptionHandler(FExceptionHandler)
    End Sub

    Public MustOverride Sub Execute()

    ''' <summary>
    ''' Writes what the logger still holds.
    ''' </summary>
    Public Overridable Sub Deinitialize()
        If Not IsNothing(FLogger) Then FLogger.Flush()
    End Sub

#End Region

#Region "Hooks"

    Protected Overridable Sub DefineCommandLineParameters(ByVal ACmdLnSettings As ClsCmdLnSettingOwnCollection)
    End Sub

    Protected Overridable Sub ProcessCommandLineErrors(ByVal ASettingsWithErrors As ClsCmdLnSettingCollection)
    End Sub

    Protected Overridable Sub ProcessUnsupportedSettings(ByVal AUnsupportedSettings As ClsStringCollection)
    End Sub

    Protected Overridable Sub InitOptions(ByVal AOptions As ClsOptions)
    End Sub

    Protected Overridable Sub InitLogger(ByVal ALogger As ClsLogger)
    End Sub

    Protected Overridable Sub InitExceptionHandler(ByVal AExceptionHandler As ClsExceptionHandler)
    End Sub

#End Region

#Region "Properties"

    ''' <summary>
    ''' The program's arguments, without the program itself.
    ''' </summary>
    Protected Overridable ReadOnly Property CommandLineArguments() As String()
        Get
            Return Environment.GetCommandLineArgs().Skip(1).ToArray()
        End Get
    End Property

    ''' <summary>
    ''' The file that the cfg variable names, else the config file beside the executable.
    ''' </summary>
    Public Overridable ReadOnly Property ConfigFile() As String
        Get
            Dim lSetting As ClsCmdLnVariable = TryCast(FCmdLnParser.Settings(SConfigVariable), ClsCmdLnVariable)
            If Not IsNothing(lSetting) AndAlso lSetting.IsSet Then Return lSetting.Value
            Return Application.ExecutablePath & ".config"
        End Get
    End Property

    Public ReadOnly Property AssemblyInfo() As ClsAssemblyInfo
        Get
            Return FAssemblyInfo
        End Get
    End Property

    Public ReadOnly Property Options() As ClsOptions
        Get
            Return FOptions
        End Get
    End Property

#End Region

End Class
