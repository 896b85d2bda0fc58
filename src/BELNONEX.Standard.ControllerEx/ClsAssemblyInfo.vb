Imports System.Reflection

''' <summary>
''' The identity of an assembly, read from its attributes: title, product, company, description,
''' version and copyright.
''' </summary>
Public Class ClsAssemblyInfo
    Inherits ClsObject

    Protected FAssembly As Assembly

    Public Sub New(ByVal AAssembly As Assembly)
        FAssembly = AAssembly
    End Sub

    ''' <summary>
    ''' The attribute of the given type, or Nothing when the assembly does not carry it.
    ''' </summary>
    Protected Function GetAttribute(Of T As Attribute)() As T
        Return CType(Attribute.GetCustomAttribute(FAssembly, GetType(T)), T)
    End Function

    ''' <summary>
    ''' The title attribute, or the assembly's file name without extension when it has none.
    ''' </summary>
    Public ReadOnly Property Title() As String
        Get
            Dim lAttribute As AssemblyTitleAttribute = GetAttribute(Of AssemblyTitleAttribute)()
            If IsNothing(lAttribute) OrElse lAttribute.Title = "" Then Return IO.Path.GetFileNameWithoutExtension(FAssembly.Location)
            Return lAttribute.Title
        End Get
    End Property

    Public ReadOnly Property Product() As String
        Get
            Dim lAttribute As AssemblyProductAttribute = GetAttribute(Of AssemblyProductAttribute)()
            Return If(IsNothing(lAttribute), "", lAttribute.Product)
        End Get
    End Property

    Public ReadOnly Property Company() As String
        Get
            Dim lAttribute As AssemblyCompanyAttribute = GetAttribute(Of AssemblyCompanyAttribute)()
            Return If(IsNothing(lAttribute), "", lAttribute.Company)
        End Get
    End Property

    Public ReadOnly Property Description() As String
        Get
            Dim lAttribute As AssemblyDescriptionAttribute = GetAttribute(Of AssemblyDescriptionAttribute)()
            Return If(IsNothing(lAttribute), "", lAttribute.Description)
        End Get
    End Property

    Public ReadOnly Property Copyright() As String
        Get
            Dim lAttribute As AssemblyCopyrightAttribute = GetAttribute(Of AssemblyCopyrightAttribute)()
            Return If(IsNothing(lAttribute), "", lAttribute.Copyright)
        End Get
    End Property

    Public ReadOnly Property Version() As String
        Get
            Return FAssembly.GetName().Version.ToString()
        End Get
    End Property

    ''' <summary>
    ''' One "name = value" line for each property, then the assembly's location.
    ''' </summary>
    Public Overrides Function ToString() As String
        Return "Title = " & Title & vbCrLf & _
               "Product = " & Product & vbCrLf & _
               "Company = " & Company & vbCrLf & _
               "Description = " & Description & vbCrLf & _
               "Version = " & Version & vbCrLf & _
               "Copyright = " & Copyright & vbCrLf & _
               "Location = " & FAssembly.Location
    End Function

End Class
