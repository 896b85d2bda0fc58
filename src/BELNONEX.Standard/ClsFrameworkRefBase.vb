' Verifies and reports the file versions of the framework's own DLLs that are loaded into the
' current process. Each module has a lowercase file-name constant paired with a Protected Shared
' expected-version string. CheckVersions walks the process's loaded modules, matches each one by
' file name and hands it to CheckModule, which throws ClsBELNONEXFrameworkException on the first
' mismatch. ToString builds a readable report from the same pairs through AppendInfo and
' GetProcessModule, and it does not throw on a mismatch. The expected versions, NetVersion and
' VSVersion must be assigned before either public method runs, because both read them as they
' stand.
Imports System.Text

Public Class ClsFrameworkRefBase
#Region "Module Names"
	''' <summary>
	''' File names are kept lowercase because every comparison lowercases the loaded module's file
	''' name first, so a constant with capitals would never match.
	''' </summary>
	Private Const StandardFName 					= "belnonex.standard.dll"
	Private Const Standard_AutoUpdateFName			= "belnonex.standard.autoupdate.dll"
	Private Const Standard_CommandLineFName 		= "belnonex.standard.commandline.dll"
	Private Const Standard_ControllerFName 			= "belnonex.standard.controller.dll"
	Private Const Standard_ControllerExFName		= "belnonex.standard.controllerex.dll"
	Private Const Standard_ControlsFName 			= "belnonex.standard.controls.dll"
	Private Const Standard_CrystalReportsFName		= "belnonex.standard.crystalreports.dll"
	Private Const Standard_DatabaseFName 			= "belnonex.standard.database.dll"
	Private Const Standard_DataTreeFName 			= "belnonex.standard.datatree.dll"
	Private Const Standard_EncryptionFName 			= "belnonex.standard.encryption.dll"
	Private Const Standard_ExceptionHandlerFName 	= "belnonex.standard.exceptionhandler.dll"
	Private Const Standard_FilesFName 				= "belnonex.standard.files.dll"
	Private Const Standard_FormsFName 				= "belnonex.standard.forms.dll"
	Private Const Standard_FTPCollectionFName 		= "belnonex.standard.ftpcollection.dll"
	Private Const Standard_LoggerFName 				= "belnonex.standard.logger.dll"
	Private Const Standard_LoggerExFName 			= "belnonex.standard.loggerex.dll"
	Private Const Standard_MathFName 				= "belnonex.standard.math.dll"
	Private Const Standard_OptionsFName 			= "belnonex.standard.options.dll"
	Private Const Standard_PingFName 				= "belnonex.standard.ping.dll"
	Private Const Standard_PropertyGridFName 		= "belnonex.standard.propertygrid.dll"
    Private Const Standard_ReportingFName           = "belnonex.standard.reporting.dll"
    Private Const Standard_SecurityFName            = "belnonex.standard.security.dll"
	Private Const Standard_StringParserFName 		= "belnonex.standard.stringparser.dll"
	Private Const Standard_ThreadingFName 			= "belnonex.standard.threading.dll"
	Private Const Standard_TwinCAT_IOFName 			= "belnonex.standard.twincat_io.dll"
	Private Const Standard_TwinCAT_IO_210FName 		= "belnonex.standard.twincat_io_210.dll"
	Private Const Standard_TypedlistFName 			= "belnonex.standard.typedlist.dll"
	Private Const Standard_XmlFName 				= "belnonex.standard.xml.dll"
#End Region

#Region "Member variables"
    ''' <summary>
    ''' NetVersion and VSVersion are only printed verbatim at the top of the ToString report;
    ''' nothing here checks them.
    ''' </summary>
    Protected Shared NetVersion As String
    Protected Shared VSVersion As String


    Protected Shared Version As String

	Protected Shared Standard				as String
	Protected Shared Standard_AutoUpdate	as String
	Protected Shared Standard_CommandLine	As String
	Protected Shared Standard_Controller	As String
	Protected Shared Standard_ControllerEx	As String
	Protected Shared Standard_Controls		As String
	Protected Shared Standard_CrystalReports As String
	Protected Shared Standard_Database		As String
	Protected Shared Standard_DataTree		As String
	Protected Shared Standard_Encryption	As String
	Protected Shared Standard_ExceptionHandler As String
	Protected Shared Standard_Files			As String
	Protected Shared Standard_Forms 		As String
	Protected Shared Standard_FTPCollection	As String
	Protected Shared Standard_HASPHL		As String
	Protected Shared Standard_Logger		As String
	Protected Shared Standard_LoggerEx		As String
	Protected Shared Standard_Math			As String
	Protected Shared Standard_Options		As String
	Protected Shared Standard_Ping			As String
	Protected Shared Standard_PropertyGrid	As String
    Protected Shared Standard_Reporting     As String
    Protected Shared Standard_Security      As String
	Protected Shared Standard_StringParser	As String
	Protected Shared Standard_Threading		As String
	Protected Shared Standard_TwinCAT_IO		As String
	Protected Shared Standard_TwinCAT_IO_210	As String
	Protected Shared Standard_Typedlist	As String
	Protected Shared Standard_Xml			As String
#End Region

#Region "Version control shared functions"
	''' <summary>
	''' Throws when the module's reported file version differs from the expected string. The message
	''' carries the full file name, the loaded version and the expected one; returning normally
	''' means the module passed.
	''' </summary>
	Protected shared Sub CheckModule(AModule As System.Diagnostics.ProcessModule, AsExpectedVersion As String)
        If (AModule.FileVersionInfo.FileVersion <> AsExpectedVersion) Then
            Throw New ClsBELNONEXFrameworkException(String.Format("The version of standard module ""{0}"" ({1}) is not the expected version ({2}).", _
                  AModule.FileVersionInfo.FileName, _
                  AModule.FileVersionInfo.FileVersion, _
                  AsExpectedVersion))
        End If
    End Sub

    ''' <summary>
    ''' Throws on the first loaded framework module whose version differs or whose file name has no
    ''' entry in the Select Case, so modules after it in the process's module list go unchecked in
    ''' that call. It returns normally when every matching module passes or none is loaded.
    ''' </summary>
    Public Shared Sub CheckVersions()
        Dim AModule As System.Diagnostics.ProcessModule

        ' Only modules whose file still exists on disk, whose CompanyName equals the fixed vendor
        ' string and whose file name does not end in .exe are checked, so the host executable and
        ' third-party or system DLLs are skipped.
        For	Each	AModule In _
                    System.Diagnostics.Process.GetCurrentProcess().Modules

            'If File exists => not unloaded
            If IO.File.Exists(AModule.FileName) AndAlso _
                    (AModule.FileVersionInfo.CompanyName = "Contoso Industrial" And _
                    Not AModule.FileVersionInfo.FileName.ToLower.EndsWith(".exe")) Then

                ' The switch is on the bare lowercase file name: C:\App\BELNONEX.Standard.Xml.dll
                ' becomes belnonex.standard.xml.dll and selects the Xml expected version.
                Select	Case	System.IO.Path.GetFileName(AModule.FileVersionInfo.FileName).ToLower 
                Case	StandardFName
						Call CheckModule(AModule, Standard)
					Case	Standard_AutoUpdateFName
						Call CheckModule(AModule, Standard_AutoUpdate)
                    Case Standard_CommandLineFName
                        Call CheckModule(AModule, Standard_CommandLine)
                    Case Standard_ControllerFName
                        Call CheckModule(AModule, Standard_Controller)
                    Case Standard_ControllerExFName
                        Call CheckModule(AModule, Standard_ControllerEx)
					Case	Standard_ControlsFName
							Call CheckModule(AModule, Standard_Controls)
					Case	Standard_CrystalReportsFName
				Call CheckModule(AModule, Standard_CrystalReports)
			Case	Standard_DatabaseFName
				Call CheckModule(AModule, Standard_Database)
			Case	Standard_DataTreeFName
					Call CheckModule(AModule, Standard_DataTree)
			Case	Standard_EncryptionFName
					Call CheckModule(AModule, Standard_Encryption)
			Case	Standard_ExceptionHandlerFName
						Call CheckModule(AModule, Standard_ExceptionHandler)
			Case	Standard_FilesFName
							Call CheckModule(AModule, Standard_Files)
			Case	Standard_FormsFName
						Call CheckModule(AModule, Standard_Forms)
			Case	Standard_FTPCollectionFName
					Call CheckModule(AModule, Standard_FTPCollection)
					Case	Standard_HASPHL
							Call CheckModule(AModule, Standard_HASPHL)
					Case	Standard_LoggerFName
                            Call CheckModule(AModule, Standard_Logger)
                    Case Standard_LoggerExFName
                        Call CheckModule(AModule, Standard_LoggerEx)
					Case	Standard_MathFName
                            Call CheckModule(AModule, Standard_Math)
					Case	Standard_OptionsFName
							Call CheckModule(AModule, Standard_Options)
					Case	Standard_PingFName
							Call CheckModule(AModule, Standard_Ping)
					Case	Standard_PropertyGridFName
							Call CheckModule(AModule, Standard_PropertyGrid)
                    Case Standard_ReportingFName
                            Call CheckModule(AModule, Standard_Reporting)
                    Case Standard_SecurityFName
                            Call CheckModule(AModule, Standard_Security)
			Case	Standard_StringParserFName
					Call CheckModule(AModule, Standard_StringParser)
			Case	Standard_ThreadingFName
						Call CheckModule(AModule, Standard_Threading)
					Case	Standard_TwinCAT_IOFName
							Call CheckModule(AModule, Standard_TwinCAT_IO)
					Case	Standard_TwinCAT_IO_210FName
							Call CheckModule(AModule, Standard_TwinCAT_IO_210)
					Case	Standard_XmlFName
							Call CheckModule(AModule, Standard_Xml)
					Case	Standard_TypedlistFName
							Call CheckModule(AModule, Standard_Typedlist)
					' A vendor DLL not listed here is an error rather than being ignored. Adding a
					' framework DLL therefore needs a constant, a version field and a case here,
					' plus an AppendInfo line if it should appear in the report.
					Case Else
						Throw New ClsBELNONEXFrameworkException(String.Format("Standard module ""{0}"" with version {1} not included in version surveillance.",AModule.FileVersionInfo.FileName, AModule.FileVersionInfo.FileVersion))
				End Select
			End If
		Next
	End Sub
#End Region
	
#Region "protected Shared Functions"
	''' <summary>
	''' Returns the first loaded module whose lowercase file name equals AsModuleName, or Nothing
	''' when none is loaded. The argument must already be lowercase, which the constants guarantee.
	''' </summary>
	Protected Shared Function GetProcessModule(AsModuleName As String) As System.Diagnostics.ProcessModule
		For Each AModule As System.Diagnostics.ProcessModule In System.Diagnostics.Process.GetCurrentProcess().Modules
            If System.IO.Path.GetFileName(AModule.FileVersionInfo.FileName).ToLower = AsModuleName Then
                Return AModule
			End If
		Next
        Return Nothing
	End Function
	
	Protected Shared Sub AppendInfo(AsbInfo As StringBuilder, AsModuleName As String, AsExpectedVersion As String)
		Dim AModule As System.Diagnostics.ProcessModule

		AModule = GetProcessModule ( AsModuleName )
		If	Not IsNothing ( AModule )	Then
			AsbInfo.Append ( AsModuleName + " version = " )
			AsbInfo.Append ( AModule.FileVersionInfo.FileVersion )
            AsbInfo.Append(" (expected version = " + AsExpectedVersion + ")")
        Else
            AsbInfo.Append(AsModuleName + " (not used)")

		End If
		AsbInfo.Append ( ControlChars.NewLine )
	End Sub
#End Region

#Region "public Shared Functions"
    ''' <summary>
    ''' Shared, so it is called on the class, e.g. ClsFrameworkRefBase.ToString(), and reads only
    ''' shared state.
    ''' </summary>
    Public Shared Overloads Function ToString() As String
		Dim lsbInfo As New StringBuilder 

        ' Report layout: the .NET and Visual Studio lines, a blank line, the "Framework
        ' libraries:" heading, another blank line, then one AppendInfo line per module in the
        ' order below.
        lsbInfo.Append(".NET Framework version = ")
        lsbInfo.Append(NetVersion)
		lsbInfo.Append ( ControlChars.NewLine )
        lsbInfo.Append("Visual Studio version = ")
        lsbInfo.Append(VSVersion)
        lsbInfo.Append(ControlChars.NewLine & ControlChars.NewLine)

        lsbInfo.Append("Framework libraries:")
		lsbInfo.Append(ControlChars.NewLine & ControlChars.NewLine)
        ' This list must be kept in step with the constants and with the Select Case in
        ' CheckVersions by hand; a module left out here is simply absent from the report.
        AppendInfo(lsbInfo, StandardFName, Standard)
        AppendInfo(lsbInfo, Standard_AutoUpdateFName, Standard_AutoUpdate)
		AppendInfo(lsbInfo, Standard_CommandLineFName, Standard_CommandLine)
        AppendInfo(lsbInfo, Standard_ControllerFName, Standard_Controller)
        AppendInfo(lsbInfo, Standard_ControllerExFName, Standard_ControllerEx)
        AppendInfo(lsbInfo, Standard_ControlsFName, Standard_Controls)
        AppendInfo(lsbInfo, Standard_CrystalReportsFName, Standard_CrystalReports)
        AppendInfo(lsbInfo, Standard_DatabaseFName, Standard_Database)
        AppendInfo(lsbInfo, Standard_DataTreeFName, Standard_DataTree)
        AppendInfo(lsbInfo, Standard_EncryptionFName, Standard_Encryption)
        AppendInfo(lsbInfo, Standard_ExceptionHandlerFName, Standard_ExceptionHandler)
        AppendInfo(lsbInfo, Standard_FilesFName, Standard_Files)
		AppendInfo(lsbInfo, Standard_FormsFName, Standard_Forms)
        AppendInfo(lsbInfo, Standard_FTPCollectionFName, Standard_FTPCollection)
        AppendInfo(lsbInfo, Standard_LoggerFName, Standard_Logger)
        AppendInfo(lsbInfo, Standard_LoggerExFName, Standard_LoggerEx)
        AppendInfo(lsbInfo, Standard_MathFName, Standard_Math)
        AppendInfo(lsbInfo, Standard_OptionsFName, Standard_Options)
        AppendInfo(lsbInfo, Standard_PingFName, Standard_Ping)
		AppendInfo(lsbInfo, Standard_PropertyGridFName, Standard_PropertyGrid)
        AppendInfo(lsbInfo, Standard_ReportingFName, Standard_Reporting)
        AppendInfo(lsbInfo, Standard_SecurityFName, Standard_Security)
		AppendInfo(lsbInfo, Standard_StringParserFName, Standard_StringParser)
		AppendInfo(lsbInfo, Standard_ThreadingFName, Standard_Threading)
		AppendInfo(lsbInfo, Standard_TwinCAT_IOFName, Standard_TwinCAT_IO)
		AppendInfo(lsbInfo, Standard_TwinCAT_IO_210FName, Standard_TwinCAT_IO_210)
        AppendInfo(lsbInfo, Standard_TypedlistFName, Standard_Typedlist)
		AppendInfo(lsbInfo, Standard_XmlFName, Standard_Xml)
		
		Return lsbInfo.ToString
	End Function
#End Region

End Class
