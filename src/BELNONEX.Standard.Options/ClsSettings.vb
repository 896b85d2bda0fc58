' Reads and edits the appSettings "add" entries of an XML configuration file kept in memory as an
' XmlDocument. Entries are not cached: GetItem and GetAllItems build new ClsSetting objects from
' the XML on every call, with missing attributes filled with defaults. Add, Update and RemoveByKey
' change the document and set Dirty. Save writes the document back to the file the constructor
' loaded, and these methods call Save themselves when AutoSave is on. Settings built here keep a
' reference to this store, so their Value and Meta setters call Update.
Imports System.Xml

''' <summary>
''' Object to easily manipulate .NET application config files.
''' </summary>
Public Class ClsSettings
    Inherits ClsObject
    Implements System.Collections.IEnumerable

#Region "Declarations"
    ''' <summary>
    ''' Relative to the document: the root "configuration" element, then its first descendant
    ''' appSettings.
    ''' </summary>
    Protected Const APPSETTINGS_ELEMENT As String = "configuration//appSettings"
    Protected Const NEWELEMENT As String = "add"
    ''' <summary>
    ''' These start with //, so even when run from xAppSettings they search the whole document, not
    ''' only the appSettings node found in the constructor.
    ''' </summary>
    Protected Const XPATH_KEY_ADD As String = "//appSettings//add"
    Protected Const XPATH_KEY_ADD_KEY As String = "//appSettings//add[@key='{0}']"

    Protected Const SKey As String = "key"
    Protected Const SValue As String = "value"
    Protected Const SType As String = "type"
    Protected Const SHelp As String = "help"
    Protected Const SMeta As String = "meta"
    Protected Const SUserEdit As String = "userEdit"
#End Region

#Region "Fields"
    ''' <summary>
    ''' The whole file is held here, and Save writes all of it back, including the parts outside
    ''' appSettings.
    ''' </summary>
    Protected cfg As New XmlDocument
    Protected xAppSettings As XmlNode
    Protected mstrFileName As String
    Protected mblnAutoSave As Boolean
    Protected mblnDirty As Boolean
    ''' <summary>
    ''' Snapshot taken by the last GetEnumerator call and walked by its Iterator.
    ''' </summary>
    Protected maItems() As ClsSetting
    Protected mblnDisposing As Boolean
    Protected mblnDisposed As Boolean
#End Region 'Fields

#Region "Constructors"
    ''' <summary>
    ''' AutoSave is off, so edits stay in memory until Save is called.
    ''' </summary>
    Public Sub New(ByVal ConfigFile As String)
        Me.New(ConfigFile, False)
    End Sub 'New

    Sub New(ConfigFile As String, AutoSave As Boolean)
        ' The checks run in a fixed order: empty name, missing file, XML load failure (wrapped
        ' with the cause), then a missing appSettings section.
        If ConfigFile.Length = 0 Then
            Throw New ArgumentNullException("You must pass in a valid file name.")
        End If
        If Not System.IO.File.Exists(ConfigFile) Then
            Throw New System.IO.FileNotFoundException( _
                String.Format("The file name specified {0} does not exist.", _
                ConfigFile))
        End If

        Try
            cfg.Load(ConfigFile)
        Catch ex As Exception
            Throw New ClsBELNONEXFileLoadException(ConfigFile, _
                "The file name specified could not be loaded. See InnerException for more information", ex)
        End Try

        xAppSettings = cfg.SelectSingleNode(APPSETTINGS_ELEMENT)
        If xAppSettings Is Nothing Then
            Throw New ClsBELNONEXConfigurationException( _
                "The file specified contains a valid XML document but is not a configuration file.")
        End If

        ' These are stored only after the file has loaded and its appSettings section was found.
        mstrFileName = ConfigFile
        Me.AutoSave = AutoSave
    End Sub
#End Region

#Region "Methods"
    Public Overrides Sub Dispose()
        mblnDisposing = True

        mblnDisposed = True
        mblnDisposing = False

        MyBase.Dispose()
    End Sub

    ''' <summary>
    ''' Always appends a new entry with all six attributes and never checks for an existing key.
    ''' Because key lookups return the first match in document order, the older duplicate then
    ''' shadows the new entry.
    ''' </summary>
    Public Overridable Sub Add(ByVal NewSetting As ClsSetting)
        Dim lxNewElement As XmlElement

        lxNewElement = cfg.CreateElement(NEWELEMENT)
        AddXMLAttribute(lxNewElement, SKey, NewSetting.Key)
        AddXMLAttribute(lxNewElement, SValue, NewSetting.Value)
        AddXMLAttribute(lxNewElement, SType, ClsSetting.TypeToString(NewSetting.Type))
        AddXMLAttribute(lxNewElement, SHelp, NewSetting.Help)
        AddXMLAttribute(lxNewElement, SMeta, NewSetting.Meta)
        ' Boolean.ToString gives "True" or "False", which Boolean.Parse in GetItem and GetAllItems
        ' reads back.
        AddXMLAttribute(lxNewElement, SUserEdit, NewSetting.UserEdit.ToString())

        xAppSettings.AppendChild(lxNewElement)
        mblnDirty = True
        If Me.AutoSave Then Save()
    End Sub

    <CLSCompliant(False)> _
    Public Overridable Function Add(ByVal AsKey As String, AsValue As String, AType As ClsSetting.TType, _
        abUserEdit As Boolean) As ClsSetting
        Dim lSetting As New ClsSetting(AsKey, AsValue, AType, abUserEdit, Me)
        Add(lSetting)
        Return lSetting
    End Function

    ''' <summary>
    ''' Builds a new ClsSetting from the first entry with this key. A missing type means String, a
    ''' missing userEdit means True, and missing help or meta mean "". A missing value attribute
    ''' throws here, although GetAllItems reads it as "".
    ''' </summary>
    Public Overridable Function GetItem(ByVal Key As String) As ClsSetting
        Dim lxConfig As XmlNode
        Dim lType As ClsSetting.TType = ClsSetting.TType._String


        lxConfig = xAppSettings.SelectSingleNode(String.Format(XPATH_KEY_ADD_KEY, Key))
        If lxConfig Is Nothing Then
            Throw New ClsBELNONEXArgumentOutOfRange("Key", Key, String.Format("The Setting item with key '{0}' could not be found.", Key))
        End If

        If Not IsNothing(lxConfig.Attributes.GetNamedItem(SType)) Then
            lType = ClsSetting.TypeFromString(lxConfig.Attributes.GetNamedItem(SType).Value)
        End If
        If IsNothing(lxConfig.Attributes.GetNamedItem(SValue)) Then
            Throw New ClsBELNONEXException(String.Format("Setting with name ""{0}"" has no ""value"" attribute.", Key))
        End If

        Dim lSetting As New ClsSetting(Key, lxConfig.Attributes.GetNamedItem(SValue).Value, lType, Me)
        Dim lAttrib As XmlNode = lxConfig.Attributes.GetNamedItem(SUserEdit)
        If IsNothing(lAttrib) Then
            ' These are assigned through the Friend fields so filling the item does not run the
            ' Meta setter, which would write it back straight away.
            lSetting.FbUserEdit = True
        Else
            lSetting.FbUserEdit = Boolean.Parse(lAttrib.Value)
        End If
        lAttrib = lxConfig.Attributes.GetNamedItem(SHelp)
        If IsNothing(lAttrib) Then
            lSetting.FsHelp = ""
        Else
            lSetting.FsHelp = lAttrib.Value
        End If
        lAttrib = lxConfig.Attributes.GetNamedItem(SMeta)
        If IsNothing(lAttrib) Then
            lSetting.FsMeta = ""
        Else
            lSetting.FsMeta = lAttrib.Value
        End If

        Return lSetting
    End Function

    ' To support For Each
    Public Overridable Function GetEnumerator() As System.Collections.IEnumerator _
        Implements System.Collections.IEnumerable.GetEnumerator
        ' Rebuilds the array from the XML on each call. Edits made while a For Each is running do
        ' not change the items it walks.
        maItems = GetAllItems()
        Return New ClsSettings.Iterator(maItems)
    End Function

    Public Overridable Function ItemExists(ByVal AsKey As String) As Boolean
        Dim lxConfig As XmlNode


        lxConfig = xAppSettings.SelectSingleNode(String.Format(XPATH_KEY_ADD_KEY, AsKey))
        Return Not IsNothing(lxConfig)
    End Function

    ''' <summary>
    ''' Removes only the first entry with this key. Dirty is set, and AutoSave saves, even when no
    ''' entry matched.
    ''' </summary>
    Public Overridable Sub RemoveByKey(ByVal Setting As ClsSetting)
        Dim lxConfig As XmlNode


        lxConfig = xAppSettings.SelectSingleNode(String.Format(XPATH_KEY_ADD_KEY, Setting.Key))
        If Not IsNothing(lxConfig) Then lxConfig.ParentNode.RemoveChild(lxConfig)
        mblnDirty = True
        If Me.AutoSave Then Save()
    End Sub

    ''' <summary>
    ''' The temporary setting has type String and UserEdit True. For example, an entry with
    ''' type="Integer" and userEdit="False" ends up with type="String" and userEdit="True" when
    ''' those attributes exist.
    ''' </summary>
    Public Overridable Function Update(ByVal Key As String, ByVal Value As String) As ClsSetting
        Dim lSetting As New ClsSetting(Key, Value, Me)
        Update(lSetting)
        Return lSetting
    End Function

    ''' <summary>
    ''' Only attributes the entry already has are rewritten, and missing ones are not added. An
    ''' unknown key throws ArgumentOutOfRangeException.
    ''' </summary>
    Public Overridable Sub Update(ByVal NewSetting As ClsSetting)
        Dim lxConfig As XmlNode

        lxConfig = xAppSettings.SelectSingleNode(String.Format(XPATH_KEY_ADD_KEY, NewSetting.Key))

        If IsNothing(lxConfig) Then
            Throw New System.ArgumentOutOfRangeException("Key", NewSetting.Key, _
                    "The item you wanted to update does not exists.")
        End If

        If Not IsNothing(lxConfig.Attributes.GetNamedItem(SValue)) Then
            lxConfig.Attributes.GetNamedItem(SValue).Value = NewSetting.Value
        End If
        If Not IsNothing(lxConfig.Attributes.GetNamedItem(SType)) Then
            lxConfig.Attributes.GetNamedItem(SType).Value = ClsSetting.TypeToString(NewSetting.Type)
        End If
        If Not IsNothing(lxConfig.Attributes.GetNamedItem(SMeta)) Then
            lxConfig.Attributes.GetNamedItem(SMeta).Value = NewSetting.Meta
        End If
        If Not IsNothing(lxConfig.Attributes.GetNamedItem(SHelp)) Then
            lxConfig.Attributes.GetNamedItem(SHelp).Value = NewSetting.Help
        End If
        If Not IsNothing(lxConfig.Attributes.GetNamedItem(SUserEdit)) Then
            lxConfig.Attributes.GetNamedItem(SUserEdit).Value = NewSetting.UserEdit.ToString()
        End If

        mblnDirty = True
        If Me.AutoSave Then Save()
    End Sub

    ''' <summary>
    ''' Always writes to the file given to the constructor and clears Dirty.
    ''' </summary>
    Public Overridable Sub Save()
        cfg.Save(mstrFileName)
        mblnDirty = False
    End Sub

    Protected Overridable Function AddXMLAttribute(ByVal AElement As XmlElement, ByVal AsAttributeName As String, _
        ByVal AsAttributeValue As String) As XmlAttribute
        Dim lxAttrib As XmlAttribute
        ' The attribute is created by cfg so it belongs to the same document as the element it is
        ' appended to.
        lxAttrib = cfg.CreateAttribute(AsAttributeName)
        lxAttrib.Value = AsAttributeValue
        AElement.Attributes.Append(lxAttrib)
        Return lxAttrib
    End Function

    ''' <summary>
    ''' Converts every "add" entry into a ClsSetting in document order. An entry with no key
    ''' attribute gets "", which the ClsSetting constructor rejects. A bad type or userEdit text
    ''' also throws and ends the whole read.
    ''' </summary>
    Protected Overridable Function GetAllItems() As ClsSetting()
        Dim liX As Integer
        Dim lSetting As ClsSetting
        Dim lattribs As XmlAttributeCollection
        Dim lblnUserEdit As Boolean
        Dim listrKey As String
        Dim listrValue As String
        Dim lxConfig As XmlNode
        Dim larrConfigNodes As XmlNodeList
        Dim larrSettings() As ClsSetting
        Dim ltType As ClsSetting.TType

        larrConfigNodes = xAppSettings.SelectNodes(XPATH_KEY_ADD)
        ' Sizes the array to the entry count. With no entries this gives a zero-length array, and
        ' the Iterator then ends at once.
        ReDim larrSettings(larrConfigNodes.Count - 1)

        ' liX starts at -1 and is increased before use, so the first entry lands at index 0.
        liX = -1
        For Each lxConfig In larrConfigNodes
            listrKey = ""
            listrValue = ""
            liX += 1
            lattribs = lxConfig.Attributes
            If Not IsNothing(lattribs.GetNamedItem(SKey)) Then
                listrKey = lattribs.GetNamedItem(SKey).Value
            End If
            If Not IsNothing(lattribs.GetNamedItem(SValue)) Then
                listrValue = lattribs.GetNamedItem(SValue).Value
            End If
            If Not IsNothing(lattribs.GetNamedItem(SType)) Then
                ltType = ClsSetting.TypeFromString(lattribs.GetNamedItem(SType).Value)
            Else
                ltType = ClsSetting.TType._String
            End If
            If Not IsNothing(lattribs.GetNamedItem(SUserEdit)) Then
                lblnUserEdit = Boolean.Parse(lattribs.GetNamedItem(SUserEdit).Value)
            Else
                lblnUserEdit = True
            End If
            lSetting = New ClsSetting(listrKey, listrValue, ltType, lblnUserEdit, Me)
            If Not IsNothing(lattribs.GetNamedItem(SHelp)) Then
                lSetting.FsHelp = lattribs.GetNamedItem(SHelp).Value
            Else
                lSetting.FsHelp = ""
            End If
            If Not IsNothing(lattribs.GetNamedItem(SMeta)) Then
                lSetting.FsMeta = lattribs.GetNamedItem(SMeta).Value
            Else
                lSetting.FsMeta = ""
            End If

            larrSettings(liX) = lSetting
        Next

        Return larrSettings

    End Function
#End Region

#Region "Properties"
    Public Overridable Property AutoSave() As Boolean
        Get
            Return mblnAutoSave
        End Get
        Set(ByVal Value As Boolean)
            mblnAutoSave = Value
        End Set
    End Property

    Public Overridable ReadOnly Property Dirty() As Boolean
        Get
            Return mblnDirty
        End Get
    End Property

    Default Public Overridable ReadOnly Property Items(ByVal AsKey As String) As ClsSetting
        Get
            Return GetItem(AsKey)
        End Get
    End Property
#End Region

#Region "Nested Classes"
    ''' <summary>
    ''' Walks a fixed array. Index -1 means "before the first item", and Reset returns to that
    ''' position.
    ''' </summary>
    Private Class Iterator
        Implements System.Collections.IEnumerator

        Private mData() As ClsSetting
        Private Index As Integer = -1

        Public Sub New(ByVal Keys() As ClsSetting)
            mData = Keys
        End Sub

        ' Returns the current setting
        Private ReadOnly Property Current() As Object Implements System.Collections.IEnumerator.Current
            Get
                ' Only valid after MoveNext has returned True.
                Return mData(Index)
            End Get
        End Property

        ' Advances to the next item
        Private Function MoveNext() As Boolean Implements System.Collections.IEnumerator.MoveNext
            Index += 1
            ' With two items, MoveNext returns True for Index 0 and 1. At 2 the function ends
            ' without a Return and gives the Boolean default, False.
            If Index <= mData.Length - 1 Then Return True
        End Function

        ' Resets the enumerator
        Private Sub Reset() Implements System.Collections.IEnumerator.Reset
            Index = -1
        End Sub
    End Class
#End Region

End Class
