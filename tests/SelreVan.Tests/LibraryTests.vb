''' <summary>The BELNONEX.Standard libraries: command line, options, logger, exception handler, controller base.</summary>
<Collection("Forms")>
Public Class LibraryTests

    ''' <summary>
    ''' Writes a config file with a new GUID name in the temp folder, holding one appSettings key,
    ''' so each test changes only its own copy. The file is not deleted afterwards.
    ''' </summary>
    Private Shared Function TempConfig() As String
        Dim sFile As String = IO.Path.Combine(IO.Path.GetTempPath(), Guid.NewGuid().ToString() & ".config")
        IO.File.WriteAllText(sFile, "<?xml version=""1.0""?><configuration><appSettings><add key=""Forms.Main.WindowState"" value=""Maximized"" /></appSettings></configuration>")
        Return sFile
    End Function

    <Fact>
    Public Sub CommandLineReportsErrorsBeforeUnsupportedSettings()
        Dim parser As New ClsCmdLnParser
        ' The option is added in lower case and matched by "/INFO" in the first Parse, so names
        ' are matched without regard to case.
        parser.Settings.AddOption(New ClsCmdLnOption("info"), "Info")
        Dim cfg As ClsCmdLnVariable = parser.Settings.AddVariable(New ClsCmdLnVariable("cfg"), "Config")
        ' An argument without a slash ends up in Strings, in order.
        parser.Parse({"/INFO", "/cfg=a.config", "file.txt"})
        Assert.True(parser.Settings("info").IsSet)
        Assert.Equal("a.config", cfg.Value)
        Assert.Equal("file.txt", parser.Strings(0))
        ' A repeated option together with an unknown one throws with Danger severity, and the
        ' error text reports the command line errors.
        Dim ex As ClsBELNONEXCmdLnException = Assert.Throws(Of ClsBELNONEXCmdLnException)(Sub() parser.Parse({"/info", "/info", "/x"}))
        Assert.Equal(ClsBELNONEXException.ESeverity.Danger, ex.Severity)
        Assert.Contains("commandline error(s) found", parser.GetErrorText())
        ' An unknown switch alone is only a Warning. So "/x" after a repeated "/info" gives
        ' Danger, while "/x" alone gives Warning.
        ex = Assert.Throws(Of ClsBELNONEXCmdLnException)(Sub() parser.Parse({"/x"}))
        Assert.Equal(ClsBELNONEXException.ESeverity.Warning, ex.Severity)
        ' The help text lists each variable as "/name=<Value> : description".
        Assert.Contains("/cfg=<Value> : Config", parser.GetHelpText())
    End Sub

    <Fact>
    Public Sub OptionsReadUpdateAndBuildTheSettingsTree()
        Dim sFile As String = TempConfig()
        ' The file is read when ClsOptions is constructed.
        Dim options As New ClsOptions(sFile)
        Assert.Equal("Maximized", options.Items("Forms.Main.WindowState").Value)
        ' An unknown key throws, and the exception keeps the key as ArgumentValue.
        Assert.Equal("No.Such.Key", Assert.Throws(Of ClsBELNONEXArgumentOutOfRange)(Function() options.Items("No.Such.Key")).ArgumentValue)
        ' Setting Value writes the file at once, as the read right after shows.
        options.Items("Forms.Main.WindowState").Value = "Normal"
        Assert.Contains("value=""Normal""", IO.File.ReadAllText(sFile))
        ' Adding with the last argument True writes the new key to the file immediately.
        options.Settings.Add("Extra.Count", "3", ClsSetting.TType._Integer, True)
        Assert.Contains("key=""Extra.Count""", IO.File.ReadAllText(sFile))
        ' RemoveByKey takes the setting object from Items, not the key string.
        options.Settings.RemoveByKey(options.Items("Extra.Count"))
        Assert.DoesNotContain("Extra.Count", IO.File.ReadAllText(sFile))
        options.Settings.Add("Extra.Untyped", "x", ClsSetting.TType.None, True)
        Assert.Equal(ClsSetting.TType.None, options.Items("Extra.Untyped").Type)
        Assert.Equal("", New ClsSetting().Key)
        Dim tree As New TreeView
        options.GenTreeNodeCollection(tree.Nodes, False)
        ' Dots in a key become tree levels, so "Forms.Main.WindowState" puts WindowState three
        ' levels down, under Forms and Main.
        Assert.Equal("WindowState", tree.Nodes(0).Nodes(0).Nodes(0).Text)
        Dim settings As ClsSettings = options.Settings
        ' Disposing the options also disposes the settings collection taken from it before.
        options.Dispose()
        Assert.True(settings.Disposed)
    End Sub

    <Fact>
    Public Sub ExceptionHandlerLogsAndRaisesByRangeAndPurpose()
        ' A new GUID folder with a trailing slash, so the search below finds only this test's log
        ' files.
        Dim sPath As String = IO.Path.Combine(IO.Path.GetTempPath(), Guid.NewGuid().ToString()) & "/"
        Dim logger As New ClsLogger(sPath)
        Dim handler As New ClsExceptionHandler(logger, True, False)
        ' The log range is Minor through Critical, and the custom range is Major only.
        handler.Log = True : handler.LogMinLevel = ClsBELNONEXException.ESeverity.Minor : handler.LogMaxLevel = ClsBELNONEXException.ESeverity.Critical
        handler.Custom = True : handler.CustomMinLevel = ClsBELNONEXException.ESeverity.Major : handler.CustomMaxLevel = ClsBELNONEXException.ESeverity.Major
        Dim raised As New List(Of String)
        AddHandler handler.CustomException, Sub(s, e) raised.Add(e.Message)
        ' Major with General purpose lies in both ranges, so it is expected to raise
        ' CustomException and to be logged.
        handler.Handle(New ClsBELNONEXException("major", ClsBELNONEXException.ESeverity.Major, ClsBELNONEXException.EPurpose.General))
        ' Purpose Log keeps this exception out of CustomException even though Major lies in the
        ' custom range; it is only logged.
        handler.Handle(New ClsBELNONEXException("log only", ClsBELNONEXException.ESeverity.Major, ClsBELNONEXException.EPurpose.Log))
        ' Unknown severity lies outside both ranges, and the log is expected to record it as not
        ' handled.
        handler.Handle(New ClsBELNONEXException("unknown", ClsBELNONEXException.ESeverity.Unknown, ClsBELNONEXException.EPurpose.General))
        Assert.Equal({"major"}, raised.ToArray())
        ' The files are read only after Flush, so pending entries have been written.
        logger.Flush()
        ' Joins the text of every .txt file in the folder and its subfolders, so the asserts do
        ' not depend on how the logger names or splits its files.
        Dim text As String = String.Join("", IO.Directory.GetFiles(sPath, "*.txt", IO.SearchOption.AllDirectories).Select(Function(f) IO.File.ReadAllText(f)))
        Assert.Contains("log only", text)
        Assert.Contains("Following exception was not handled:", text)
        Dim thrown As ClsBELNONEXException = Nothing
        ' Throwing and catching here gives the exception a stack trace that includes
        ' ThrowFromHere.
        Try
            ThrowFromHere()
        Catch ex As ClsBELNONEXException
            thrown = ex
        End Try
        Dim threadHandler As New ThreadExceptionHandler(logger)
        ' The exception passes through the thread-exception path, and the one that reaches Handle
        ' must still carry the original stack trace.
        threadHandler.Raise(thrown)
        Assert.Contains(NameOf(ThrowFromHere), threadHandler.Handled.StackTrace)
    End Sub

    Private Shared Sub ThrowFromHere()
        Throw New ClsBELNONEXException("from here", ClsBELNONEXException.ESeverity.Minor, ClsBELNONEXException.EPurpose.Log)
    End Sub

    ''' <summary>Hands an exception to the handler as Application.ThreadException does, and keeps what reaches Handle.</summary>
    Private Class ThreadExceptionHandler
        Inherits ClsExceptionHandler
        ''' <summary>
        ''' The last exception passed to Handle; Nothing until then.
        ''' </summary>
        Public Handled As ClsBELNONEXException
        Public Sub New(ByVal ALogger As ClsLogger)
            MyBase.New(ALogger, True, False)
        End Sub
        Public Sub Raise(ByVal AException As Exception)
            ' Calls the protected thread-exception handler directly with the event arguments that
            ' Application.ThreadException would pass.
            OnThreadException(Me, New Threading.ThreadExceptionEventArgs(AException))
        End Sub
        ''' <summary>
        ''' Replaces the base handling entirely, so nothing is logged or shown; the exception is
        ''' only kept.
        ''' </summary>
        Public Overrides Sub Handle(ByVal ADJAException As ClsBELNONEXException)
            Handled = ADJAException
        End Sub
    End Class

    Private Class TestApplication
        Inherits ClsCtrlApplicationBase

        ''' <summary>
        ''' The overridden hooks record their calls here, in the order the base Initialize makes
        ''' them.
        ''' </summary>
        Public ReadOnly Calls As New List(Of String)
        Private ReadOnly FarrsArguments As String()

        Public Sub New(ByVal AarrsArguments As String())
            MyBase.New(GetType(LibraryTests).Assembly)
            FarrsArguments = AarrsArguments
        End Sub

        ''' <summary>
        ''' Without this override the base would read the test host's own command line.
        ''' </summary>
        Protected Overrides ReadOnly Property CommandLineArguments() As String()
            Get
                Return FarrsArguments
            End Get
        End Property

        Protected Overrides Sub DefineCommandLineParameters(ByVal ACmdLnSettings As ClsCmdLnSettingOwnCollection)
            ' Only "cfg" is defined, so any other switch on the command line counts as
            ' unsupported.
            ACmdLnSettings.AddVariable(New ClsCmdLnVariable("cfg", False))
        End Sub

        Protected Overrides Sub ProcessUnsupportedSettings(ByVal AUnsupportedSettings As ClsStringCollection)
            ' Records only the first unsupported setting.
            Calls.Add("unsupported " & AUnsupportedSettings(0))
        End Sub

        Protected Overrides Sub InitExceptionHandler(ByVal AExceptionHandler As ClsExceptionHandler)
            ' Reads Options at this point, so the recorded value shows the config file named on
            ' the command line was already loaded.
            Calls.Add("handler " & Options.Items("Forms.Main.WindowState").Value)
        End Sub

        ''' <summary>
        ''' Nothing to run; the test drives only Initialize and Deinitialize.
        ''' </summary>
        Public Overrides Sub Execute()
        End Sub
    End Class

    <Fact>
    Public Sub ApplicationControllerReadsTheConfigFileThatTheCommandLineNames()
        Dim app As New TestApplication({"/cfg=" & TempConfig(), "/bogus"})
        app.Initialize()
        ' Unsupported settings are expected to be handed over before the exception handler is set
        ' up, and the handler sees WindowState Maximized from the temp config.
        Assert.Equal({"unsupported /bogus", "handler Maximized"}, app.Calls.ToArray())
        Assert.Equal(FormWindowState.Maximized, ClsCtrlBase.StringToWindowState(app.Options.Items("Forms.Main.WindowState").Value))
        Assert.Equal("CenterScreen", ClsCtrlBase.StartPositionToString(FormStartPosition.CenterScreen))
        app.Deinitialize()
        app.Dispose()
    End Sub

    <Fact>
    Public Sub OptionsDialogEditsASettingAndWritesItBack()
        Dim sFile As String = TempConfig()
        Dim sEntered As String = Nothing
        ' The event arguments are kept in a variable so Handled can be checked after the dialog
        ' has closed.
        Dim dot As New KeyPressEventArgs("."c)
        FormsTests.Later(Sub()
                  Dim frm As ClsFrmOptions = Application.OpenForms.OfType(Of ClsFrmOptions)().Single()
                  ' Selects the WindowState node, three levels down under Forms and Main.
                  frm.tvwSettings.SelectedNode = frm.tvwSettings.Nodes(0).Nodes(0).Nodes(0)
                  frm.tbxString.Text = "Minimized"
                  ' Enter in the string box is expected to write the value at once, which a fresh
                  ' ClsOptions then reads back from the file.
                  FormsTests.Raise(frm.tbxString, "OnKeyPress", New KeyPressEventArgs(ControlChars.Cr))
                  sEntered = New ClsOptions(sFile).Items("Forms.Main.WindowState").Value
                  frm.tbxString.Text = ".Minimized."
                  ' OK also writes. The dots are kept in the value read back later, so the text is
                  ' stored as typed.
                  FormsTests.Raise(frm.btnOk, "OnClick", EventArgs.Empty)
                  frm.tbxInteger.Text = "12"
                  frm.tbxInteger.SelectionStart = 2
                  ' With the caret after "12", a dot in the integer box is expected to be
                  ' swallowed, which sets Handled.
                  FormsTests.Raise(frm.tbxInteger, "OnKeyPress", dot)
                  frm.Close()
              End Sub)
        ' Execute blocks until the callback closes the form.
        ClsFrmOptions.Execute(New ClsOptions(sFile))
        Assert.Equal("Minimized", sEntered)
        Assert.Equal(".Minimized.", New ClsOptions(sFile).Items("Forms.Main.WindowState").Value)
        Assert.True(dot.Handled)
    End Sub

    <Fact>
    Public Sub LoggerWritesEntriesToTheirFilesWhenFlushed()
        ' A new GUID folder, so only this logger's files are searched.
        Dim sPath As String = IO.Path.Combine(IO.Path.GetTempPath(), Guid.NewGuid().ToString()) & "/"
        Dim logger As New ClsLogger(sPath)
        logger.Write(ClsLogger.LogTypeEnum.ErrorLog, "disk full")
        logger.Write("Custom", "own log")
        ' Only the error log is enabled after the first two writes, so the info entry written next
        ' is dropped. The custom-named entry, written before, still reaches a file.
        logger.LogsToEnable = ClsLogger.LogTypeEnum.ErrorLog
        logger.Write(ClsLogger.LogTypeEnum.InfoLog, "disabled info")
        logger.Flush()
        Dim files As String() = IO.Directory.GetFiles(sPath, "*.txt", IO.SearchOption.AllDirectories)
        Assert.Contains(files, Function(f) IO.File.ReadAllText(f).Contains("disk full"))
        Assert.Contains(files, Function(f) IO.File.ReadAllText(f).Contains("own log"))
        Assert.DoesNotContain(files, Function(f) IO.File.ReadAllText(f).Contains("disabled info"))
    End Sub

    <Fact>
    Public Sub ExceptionHandlerShowsTheExceptionsOfItsShowRange()
        Dim handler As New ClsExceptionHandler(New ClsLogger(IO.Path.GetTempPath() & Guid.NewGuid().ToString() & "/"), False, False)
        ' Show range is Major only, so only the first exception below opens a box.
        handler.Show = True : handler.ShowMinLevel = ClsBELNONEXException.ESeverity.Major : handler.ShowMaxLevel = ClsBELNONEXException.ESeverity.Major
        Dim shown As New List(Of String)
        ' The callback handles the first box. The minor exception opens none, so its Handle
        ' returns without waiting.
        FormsTests.Later(Sub()
                             Dim box As ClsFrmMessageBox = Application.OpenForms.OfType(Of ClsFrmMessageBox)().Single()
                             shown.Add(box.lblMessage.Text)
                             box.btnClose.PerformClick()
                         End Sub)
        ' Handle blocks while the box is shown, until the callback clicks Close.
        handler.Handle(New ClsBELNONEXException("major", ClsBELNONEXException.ESeverity.Major, ClsBELNONEXException.EPurpose.Show))
        handler.Handle(New ClsBELNONEXException("minor", ClsBELNONEXException.ESeverity.Minor, ClsBELNONEXException.EPurpose.Show))
        Assert.Equal({"major"}, shown.ToArray())
    End Sub

    <Fact>
    Public Sub CriticalExceptionEndsTheProgram()
        Dim handler As New ClsExceptionHandler(New ClsLogger(IO.Path.GetTempPath() & Guid.NewGuid().ToString() & "/"), True, False)
        Dim window As New Form
        window.Show()
        ' A Critical exception is expected to end the program's forms: the window shown above
        ' should be hidden once messages are pumped.
        handler.Handle(New ClsBELNONEXException("fatal", ClsBELNONEXException.ESeverity.Critical, ClsBELNONEXException.EPurpose.Log))
        ' Pumps the queued messages so the close takes effect before Visible is read.
        Application.DoEvents()
        Assert.False(window.Visible)
    End Sub

End Class
