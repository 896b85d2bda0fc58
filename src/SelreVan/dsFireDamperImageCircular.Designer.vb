Option Strict Off
Option Explicit On

'''<summary>
'''Represents a strongly typed in-memory cache of data: FireDamperImage rows with their nested Size rows.
'''</summary>
<Global.System.Serializable(),  _
 Global.System.ComponentModel.DesignerCategoryAttribute("code"),  _
 Global.System.Xml.Serialization.XmlRootAttribute("dsFireDamperImageCircular")>  _
Partial Public Class dsFireDamperImageCircular
    Inherits Global.System.Data.DataSet

    Private tableFireDamperImage As FireDamperImageDataTable

    Private tableSize As SizeDataTable

    Private relationFireDamperImage_Size As Global.System.Data.DataRelation

    Public Sub New()
        MyBase.New()
        Me.InitClass()
    End Sub

    Public ReadOnly Property FireDamperImage() As FireDamperImageDataTable
        Get
            Return Me.tableFireDamperImage
        End Get
    End Property

    Public ReadOnly Property Size() As SizeDataTable
        Get
            Return Me.tableSize
        End Get
    End Property

    Private Sub InitClass()
        Me.DataSetName = "dsFireDamperImageCircular"
        Me.Prefix = ""
        Me.Namespace = "http://tempuri.org/dsFireDamperImageCircular.xsd"
        Me.EnforceConstraints = false
        Me.tableFireDamperImage = New FireDamperImageDataTable()
        MyBase.Tables.Add(Me.tableFireDamperImage)
        Me.tableSize = New SizeDataTable()
        MyBase.Tables.Add(Me.tableSize)
        Me.relationFireDamperImage_Size = New Global.System.Data.DataRelation("FireDamperImage_Size", New Global.System.Data.DataColumn() {Me.tableFireDamperImage.FireDamperImage_IdColumn}, New Global.System.Data.DataColumn() {Me.tableSize.FireDamperImage_IdColumn}, false)
        Me.relationFireDamperImage_Size.Nested = true
        Me.Relations.Add(Me.relationFireDamperImage_Size)
    End Sub

    Partial Public Class FireDamperImageDataTable
        Inherits Global.System.Data.TypedTableBase(Of FireDamperImageRow)

        Private columnTypeName As Global.System.Data.DataColumn
        Private columnTypeID As Global.System.Data.DataColumn
        Private columnFireDamperImage_Id As Global.System.Data.DataColumn

        Public Sub New()
            MyBase.New()
            Me.TableName = "FireDamperImage"
            Me.InitClass()
        End Sub

        Public ReadOnly Property TypeNameColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnTypeName
            End Get
        End Property

        Public ReadOnly Property TypeIDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnTypeID
            End Get
        End Property

        Public ReadOnly Property FireDamperImage_IdColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnFireDamperImage_Id
            End Get
        End Property

        Default Public ReadOnly Property Item(ByVal index As Integer) As FireDamperImageRow
            Get
                Return CType(Me.Rows(index),FireDamperImageRow)
            End Get
        End Property

        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New FireDamperImageRow(builder)
        End Function

        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(FireDamperImageRow)
        End Function

        Private Sub InitClass()
            Me.columnTypeName = New Global.System.Data.DataColumn("TypeName", GetType(String), Nothing, Global.System.Data.MappingType.Attribute)
            MyBase.Columns.Add(Me.columnTypeName)
            Me.columnTypeName.Namespace = ""
            Me.columnTypeID = New Global.System.Data.DataColumn("TypeID", GetType(Long), Nothing, Global.System.Data.MappingType.Attribute)
            MyBase.Columns.Add(Me.columnTypeID)
            Me.columnTypeID.Namespace = ""
            Me.columnFireDamperImage_Id = New Global.System.Data.DataColumn("FireDamperImage_Id", GetType(Integer), Nothing, Global.System.Data.MappingType.Hidden)
            MyBase.Columns.Add(Me.columnFireDamperImage_Id)
            Me.columnFireDamperImage_Id.Namespace = "http://tempuri.org/dsFireDamperImageCircular.xsd"
            Me.columnFireDamperImage_Id.AutoIncrement = true
            Me.columnFireDamperImage_Id.AllowDBNull = false
            Me.columnFireDamperImage_Id.Unique = true
        End Sub
    End Class

    Partial Public Class SizeDataTable
        Inherits Global.System.Data.TypedTableBase(Of SizeRow)

        Private columnDiameter As Global.System.Data.DataColumn
        Private columnImagePathIn As Global.System.Data.DataColumn
        Private columnImagePathOut As Global.System.Data.DataColumn
        Private columnFireDamperImage_Id As Global.System.Data.DataColumn

        Public Sub New()
            MyBase.New()
            Me.TableName = "Size"
            Me.InitClass()
        End Sub

        Public ReadOnly Property DiameterColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnDiameter
            End Get
        End Property

        Public ReadOnly Property ImagePathInColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnImagePathIn
            End Get
        End Property

        Public ReadOnly Property ImagePathOutColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnImagePathOut
            End Get
        End Property

        Public ReadOnly Property FireDamperImage_IdColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnFireDamperImage_Id
            End Get
        End Property

        Default Public ReadOnly Property Item(ByVal index As Integer) As SizeRow
            Get
                Return CType(Me.Rows(index),SizeRow)
            End Get
        End Property

        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New SizeRow(builder)
        End Function

        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(SizeRow)
        End Function

        Private Sub InitClass()
            Me.columnDiameter = New Global.System.Data.DataColumn("Diameter", GetType(Long), Nothing, Global.System.Data.MappingType.Attribute)
            MyBase.Columns.Add(Me.columnDiameter)
            Me.columnDiameter.Namespace = ""
            Me.columnImagePathIn = New Global.System.Data.DataColumn("ImagePathIn", GetType(String), Nothing, Global.System.Data.MappingType.Attribute)
            MyBase.Columns.Add(Me.columnImagePathIn)
            Me.columnImagePathIn.Namespace = ""
            Me.columnImagePathOut = New Global.System.Data.DataColumn("ImagePathOut", GetType(String), Nothing, Global.System.Data.MappingType.Attribute)
            MyBase.Columns.Add(Me.columnImagePathOut)
            Me.columnImagePathOut.Namespace = ""
            Me.columnFireDamperImage_Id = New Global.System.Data.DataColumn("FireDamperImage_Id", GetType(Integer), Nothing, Global.System.Data.MappingType.Hidden)
            MyBase.Columns.Add(Me.columnFireDamperImage_Id)
            Me.columnFireDamperImage_Id.Namespace = "http://tempuri.org/dsFireDamperImageCircular.xsd"
        End Sub
    End Class

    Partial Public Class FireDamperImageRow
        Inherits Global.System.Data.DataRow

        Private tableFireDamperImage As FireDamperImageDataTable

        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableFireDamperImage = CType(Me.Table,FireDamperImageDataTable)
        End Sub

        Public Property TypeName() As String
            Get
                Try 
                    Return CType(Me(Me.tableFireDamperImage.TypeNameColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'TypeName' in table 'FireDamperImage' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableFireDamperImage.TypeNameColumn) = value
            End Set
        End Property

        Public Property TypeID() As Long
            Get
                Try 
                    Return CType(Me(Me.tableFireDamperImage.TypeIDColumn),Long)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'TypeID' in table 'FireDamperImage' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableFireDamperImage.TypeIDColumn) = value
            End Set
        End Property

        Public Function GetSizeRows() As SizeRow()
            If (Me.Table.ChildRelations("FireDamperImage_Size") Is Nothing) Then
                Return New SizeRow(-1) {}
            Else
                Return CType(MyBase.GetChildRows(Me.Table.ChildRelations("FireDamperImage_Size")),SizeRow())
            End If
        End Function

    End Class

    Partial Public Class SizeRow
        Inherits Global.System.Data.DataRow

        Private tableSize As SizeDataTable

        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableSize = CType(Me.Table,SizeDataTable)
        End Sub

        Public Property Diameter() As Long
            Get
                Try 
                    Return CType(Me(Me.tableSize.DiameterColumn),Long)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Diameter' in table 'Size' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableSize.DiameterColumn) = value
            End Set
        End Property

        Public Property ImagePathIn() As String
            Get
                Try 
                    Return CType(Me(Me.tableSize.ImagePathInColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ImagePathIn' in table 'Size' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableSize.ImagePathInColumn) = value
            End Set
        End Property

        Public Property ImagePathOut() As String
            Get
                Try 
                    Return CType(Me(Me.tableSize.ImagePathOutColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ImagePathOut' in table 'Size' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableSize.ImagePathOutColumn) = value
            End Set
        End Property

    End Class

End Class
