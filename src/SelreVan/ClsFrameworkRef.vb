' Records, in Shared members of ClsFrameworkRefBase, the .NET and Visual Studio release the
' application targets and a version string for each BELNONEX.Standard library it uses. The values
' are stored on the base class, so any code that reads ClsFrameworkRefBase afterwards sees them.
' Initialize must therefore run before those reads.
Imports BELNONEX.Standard

Public Class ClsFrameworkRef
    Inherits ClsFrameworkRefBase

#Region " Create for each visual studio release with latest library versions used in application "

    ''' <summary>
    ''' Shadows hides the base Initialize only for calls made through ClsFrameworkRef. A call
    ''' written as ClsFrameworkRefBase.Initialize runs the base method instead.
    ''' </summary>
    Public Shared Shadows Sub Initialize()

        'Framework
        ClsFrameworkRefBase.NetVersion = "2.0"
        ClsFrameworkRefBase.VSVersion = "2005"

        ClsFrameworkRefBase.Standard = "2.0.5.2"
        ClsFrameworkRefBase.Standard_AutoUpdate = "2.1.1.0"
        ClsFrameworkRefBase.Standard_CommandLine = "2.0.1.0"
        ClsFrameworkRefBase.Standard_Controller = "2.1.1.0"
        ClsFrameworkRefBase.Standard_ControllerEx = "2.0.1.1"
        ClsFrameworkRefBase.Standard_Controls = "2.1.1.0"
        ClsFrameworkRefBase.Standard_CrystalReports = "2.0.1.0"
        ClsFrameworkRefBase.Standard_Database = "2.0.1.0"
        ClsFrameworkRefBase.Standard_DataTree = "2.0.1.0"
        ClsFrameworkRefBase.Standard_Encryption = "2.0.0.0"
        ClsFrameworkRefBase.Standard_ExceptionHandler = "2.0.1.0"
        ClsFrameworkRefBase.Standard_Files = "2.0.1.0"
        ClsFrameworkRefBase.Standard_Forms = "2.0.1.2"
        ClsFrameworkRefBase.Standard_FTPCollection = "2.0.1.0"
        ClsFrameworkRefBase.Standard_HASPHL = "2.0.1.1"
        ClsFrameworkRefBase.Standard_Logger = "2.0.1.0"
        ClsFrameworkRefBase.Standard_LoggerEx = "2.1.1.0"
        ClsFrameworkRefBase.Standard_Math = "2.0.1.0"
        ClsFrameworkRefBase.Standard_Options = "2.0.1.1"
        ClsFrameworkRefBase.Standard_Ping = "2.0.1.0"
        ClsFrameworkRefBase.Standard_PropertyGrid = "2.1.1.0"
        ClsFrameworkRefBase.Standard_Reporting = "2.0.0.1"
        ClsFrameworkRefBase.Standard_Security = "2.0.1.0"
        ClsFrameworkRefBase.Standard_StringParser = "2.0.1.0"
        ClsFrameworkRefBase.Standard_Threading = "2.0.1.0"
        ' Two TwinCAT IO entries are kept, each with its own version, so changing one leaves the
        ' other as it is.
        ClsFrameworkRefBase.Standard_TwinCAT_IO = "2.3.2.0"
        ClsFrameworkRefBase.Standard_TwinCAT_IO_210 = "2.3.0.0"
        ClsFrameworkRefBase.Standard_Typedlist = "2.0.0.0"
        ClsFrameworkRefBase.Standard_Xml = "2.0.1.0"

    End Sub

#End Region

End Class
