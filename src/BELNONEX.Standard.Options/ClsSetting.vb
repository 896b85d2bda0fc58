''' <summary>
''' Defines a configuration element item. Each item has a name (case sensitive) and a value.
''' </summary>
Public Class ClsSetting
    Inherits ClsObject

#Region "Declarations"
    ''' <summary>
    ''' Text written to and read from the "type" attribute of the config entries. TypeToString and
    ''' TypeFromString map it to TType, and _Folder is stored as "Directory".
    ''' </summary>
    Protected Const SBoolean As String = "Boolean"
    Protected Const SFile As String = "File"
    Protected Const SFloat As String = "Float"
    Protected Const SFolder As String = "Directory"
    Protected Const SInteger As String = "Integer"
    Protected Const SString As String = "String"
    Protected Const SSelect As String = "Select"
    Protected Const SNone As String = "None"
#End Region

#Region "Fields"
    ''' <summary>
    ''' The store this item belongs to. When set, the Meta and Value setters write the item back
    ''' through its Update method.
    ''' </summary>
    Protected FSettings As ClsSettings
    ''' <summary>
    ''' These fields are Friend so ClsSettings can fill an item it reads from XML without going
    ''' through setters that write back to the file.
    ''' </summary>
    Friend FsKey As String
    Friend FsValue As String
    Friend FType As TType
    Friend FsMeta As String
    Friend FsHelp As String
    Friend FbUserEdit As Boolean
#End Region

#Region "Enumerators"
    <CLSCompliant(False)> _
    Public Enum TType
        [_String]
        [_Integer]
        [_Boolean]
        [_Float]
        [_File]
        [_Folder]
        [_Select]
        None
    End Enum
#End Region

#Region "Shared Functions"
    <CLSCompliant(False)> _
    Public Shared Function TypeToString(AType As TType) As String
        Dim lsOut As String = ""
        Select Case AType
            Case TType._Boolean
                lsOut = SBoolean
            Case TType._Float
                lsOut = SFloat
            Case TType._Integer
                lsOut = SInteger
            Case TType._String
                lsOut = SString
            Case TType._File
                lsOut = SFile
            Case TType._Folder
                lsOut = SFolder
            Case TType._Select
                lsOut = SSelect
            Case TType.None
                lsOut = SNone
        End Select
        Return lsOut
    End Function

    <CLSCompliant(False)> _
    Public Shared Function TypeFromString(AsType As String) As TType
        If AsType = SBoolean Then
            Return ClsSetting.TType._Boolean
        ElseIf AsType = SString Then
            Return ClsSetting.TType._String
        ElseIf AsType = SFloat Then
            Return ClsSetting.TType._Float
        ElseIf AsType = SInteger Then
            Return ClsSetting.TType._Integer
        ElseIf AsType = SFile Then
            Return ClsSetting.TType._File
        ElseIf AsType = SFolder Then
            Return ClsSetting.TType._Folder
        ElseIf AsType = SSelect Then
            Return ClsSetting.TType._Select
        ElseIf AsType = SNone Then
            Return ClsSetting.TType.None
        Else
            Throw New ClsBELNONEXArgumentOutOfRange("Type", AsType, String.Format("Argument '{0}' is not a valid AppSetting.TType", AsType))
        End If
    End Function
#End Region

#Region "Constructors"
    '''<summary>Create ClsSetting item with empty fields; only the keyed constructors ask for a key.</summary>
    Sub New()
        ' No parent is set, so property changes stay in memory. FType keeps its default value,
        ' which is the first member, _String.
        FsKey = String.Empty
        FsValue = String.Empty
        FbUserEdit = True
    End Sub

    ''' <summary>
    ''' Defaults the type to _String and UserEdit to True by chaining through the fuller
    ''' constructors.
    ''' </summary>
    Sub New(ByVal AsKey As String, AsValue As String, AParent As ClsSettings)
        Me.New(AsKey, AsValue, TType._String, AParent)
    End Sub

    <CLSCompliant(False)> _
    Public Sub New(AsKey As String, AsValue As String, AType As TType, AParent As ClsSettings)
        Me.New(AsKey, AsValue, AType, True, AParent)
    End Sub

    Sub New(ByVal AsKey As String, AsValue As String, AbUserEdit As Boolean, AParent As ClsSettings)
        Me.New(AsKey, AsValue, TType._String, AbUserEdit, AParent)
    End Sub

    ''' <summary>
    ''' Every keyed constructor ends here, and an empty key is rejected before any field is set.
    ''' </summary>
    Friend Sub New(ByVal AsKey As String, AsValue As String, AType As TType, AbUserEdit As Boolean, AParent As ClsSettings)
        If AsKey.Length = 0 Then Throw New ClsBELNONEXArgumentOutOfRange("Key", AsKey, "No key defined for this Setting.")

        FsKey = AsKey
        FsValue = AsValue
        FType = AType
        FSettings = AParent
        FbUserEdit = AbUserEdit
    End Sub
#End Region

#Region "Methods"
    ''' <summary>
    ''' Writes this item back to the store. Update finds the XML entry by the current Key, and the
    ''' Key setter does not write back. After a key change, Value or Meta therefore writes to
    ''' whichever entry has the new key, and it throws if none exists.
    ''' </summary>
    Protected Overridable Sub UpdateParent()
        If Not IsNothing(FSettings) Then FSettings.Update(Me)
    End Sub
#End Region

#Region "Properties"
    Public Overridable Property Help As String
        Get
            Return FsHelp
        End Get
        Set(value As String)
            ' Help, Type and UserEdit only change memory, and they reach the file only through a
            ' later Value or Meta change or an explicit Update.
            FsHelp = value
        End Set
    End Property

    Public Overridable Property Key As String
        Get
            Return FsKey
        End Get
        Set(AsKey As String)
            FsKey = AsKey
        End Set
    End Property

    Public Overridable Property Meta As String
        Get
            Return FsMeta
        End Get
        Set(AsMeta As String)
            FsMeta = AsMeta
            ' Writes back at once. With AutoSave on in the store, the whole file is saved on every
            ' change.
            UpdateParent()
        End Set
    End Property

    <CLSCompliant(False)> _
    Public Overridable Property Type As TType
        Get
            Return FType
        End Get
        Set(value As TType)
            FType = value
        End Set
    End Property

    Public Overridable Property UserEdit As Boolean
        Get
            Return FbUserEdit
        End Get
        Set(AbUserEdit As Boolean)
            FbUserEdit = AbUserEdit
        End Set
    End Property

    Public Overridable Property Value As String
        Get
            Return FsValue
        End Get
        Set(AsValue As String)
            FsValue = AsValue
            ' Same write-back as Meta. Update also rewrites the entry's type, help, meta and
            ' userEdit attributes with this item's current values.
            UpdateParent()
        End Set
    End Property
#End Region

End Class
