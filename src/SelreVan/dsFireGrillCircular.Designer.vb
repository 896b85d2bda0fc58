Option Strict Off
Option Explicit On

'''<summary>
'''Represents a strongly typed in-memory cache of data: FireGrill rows with their nested Size rows.
'''</summary>
<Global.System.Serializable(),  _
 Global.System.ComponentModel.DesignerCategoryAttribute("code"),  _
 Global.System.Xml.Serialization.XmlRootAttribute("dsFireGrillCircular")>  _
Partial Public Class dsFireGrillCircular
    Inherits Global.System.Data.DataSet

    Private tableFireGrill As FireGrillDataTable

    Private tableSize As SizeDataTable

    Private relationFireGrill_Size As Global.System.Data.DataRelation

    Public Sub New()
        MyBase.New()
        Me.InitClass()
    End Sub

    Public ReadOnly Property FireGrill() As FireGrillDataTable
        Get
            Return Me.tableFireGrill
        End Get
    End Property

    Public ReadOnly Property Size() As SizeDataTable
        Get
            Return Me.tableSize
        End Get
    End Property

    Private Sub InitClass()
        Me.DataSetName = "dsFireGrillCircular"
        Me.Prefix = ""
        Me.Namespace = "http://tempuri.org/dsFireGrillCircular.xsd"
        Me.EnforceConstraints = false
        Me.tableFireGrill = New FireGrillDataTable()
        MyBase.Tables.Add(Me.tableFireGrill)
        Me.tableSize = New SizeDataTable()
        MyBase.Tables.Add(Me.tableSize)
        Me.relationFireGrill_Size = New Global.System.Data.DataRelation("FireGrill_Size", New Global.System.Data.DataColumn() {Me.tableFireGrill.FireGrill_IdColumn}, New Global.System.Data.DataColumn() {Me.tableSize.FireGrill_IdColumn}, false)
        Me.relationFireGrill_Size.Nested = true
        Me.Relations.Add(Me.relationFireGrill_Size)
    End Sub

    Partial Public Class FireGrillDataTable
        Inherits Global.System.Data.TypedTableBase(Of FireGrillRow)

        Private columnTypeName As Global.System.Data.DataColumn
        Private columnTypeID As Global.System.Data.DataColumn
        Private columnFireGrill_Id As Global.System.Data.DataColumn

        Public Sub New()
            MyBase.New()
            Me.TableName = "FireGrill"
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

        Public ReadOnly Property FireGrill_IdColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnFireGrill_Id
            End Get
        End Property

        Default Public ReadOnly Property Item(ByVal index As Integer) As FireGrillRow
            Get
                Return CType(Me.Rows(index),FireGrillRow)
            End Get
        End Property

        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New FireGrillRow(builder)
        End Function

        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(FireGrillRow)
        End Function

        Private Sub InitClass()
            Me.columnTypeName = New Global.System.Data.DataColumn("TypeName", GetType(String), Nothing, Global.System.Data.MappingType.Attribute)
            MyBase.Columns.Add(Me.columnTypeName)
            Me.columnTypeName.Namespace = ""
            Me.columnTypeID = New Global.System.Data.DataColumn("TypeID", GetType(Long), Nothing, Global.System.Data.MappingType.Attribute)
            MyBase.Columns.Add(Me.columnTypeID)
            Me.columnTypeID.Namespace = ""
            Me.columnFireGrill_Id = New Global.System.Data.DataColumn("FireGrill_Id", GetType(Integer), Nothing, Global.System.Data.MappingType.Hidden)
            MyBase.Columns.Add(Me.columnFireGrill_Id)
            Me.columnFireGrill_Id.Namespace = "http://tempuri.org/dsFireGrillCircular.xsd"
            Me.columnFireGrill_Id.AutoIncrement = true
            Me.columnFireGrill_Id.AllowDBNull = false
            Me.columnFireGrill_Id.Unique = true
        End Sub
    End Class

    Partial Public Class SizeDataTable
        Inherits Global.System.Data.TypedTableBase(Of SizeRow)

        Private columnDiameter As Global.System.Data.DataColumn
        Private columnQ2Pa As Global.System.Data.DataColumn
        Private columnQ10Pa As Global.System.Data.DataColumn
        Private columnFireGrill_Id As Global.System.Data.DataColumn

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

        Public ReadOnly Property Q2PaColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnQ2Pa
            End Get
        End Property

        Public ReadOnly Property Q10PaColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnQ10Pa
            End Get
        End Property

        Public ReadOnly Property FireGrill_IdColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnFireGrill_Id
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
            Me.columnQ2Pa = New Global.System.Data.DataColumn("Q2Pa", GetType(Single), Nothing, Global.System.Data.MappingType.Attribute)
            MyBase.Columns.Add(Me.columnQ2Pa)
            Me.columnQ2Pa.Namespace = ""
            Me.columnQ10Pa = New Global.System.Data.DataColumn("Q10Pa", GetType(Single), Nothing, Global.System.Data.MappingType.Attribute)
            MyBase.Columns.Add(Me.columnQ10Pa)
            Me.columnQ10Pa.Namespace = ""
            Me.columnFireGrill_Id = New Global.System.Data.DataColumn("FireGrill_Id", GetType(Integer), Nothing, Global.System.Data.MappingType.Hidden)
            MyBase.Columns.Add(Me.columnFireGrill_Id)
            Me.columnFireGrill_Id.Namespace = "http://tempuri.org/dsFireGrillCircular.xsd"
        End Sub
    End Class

    Partial Public Class FireGrillRow
        Inherits Global.System.Data.DataRow

        Private tableFireGrill As FireGrillDataTable

        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableFireGrill = CType(Me.Table,FireGrillDataTable)
        End Sub

        Public Property TypeName() As String
            Get
                Try 
                    Return CType(Me(Me.tableFireGrill.TypeNameColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'TypeName' in table 'FireGrill' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableFireGrill.TypeNameColumn) = value
            End Set
        End Property

        Public Property TypeID() As Long
            Get
                Try 
                    Return CType(Me(Me.tableFireGrill.TypeIDColumn),Long)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'TypeID' in table 'FireGrill' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableFireGrill.TypeIDColumn) = value
            End Set
        End Property

        Public Function GetSizeRows() As SizeRow()
            If (Me.Table.ChildRelations("FireGrill_Size") Is Nothing) Then
                Return New SizeRow(-1) {}
            Else
                Return CType(MyBase.GetChildRows(Me.Table.ChildRelations("FireGrill_Size")),SizeRow())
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

        Public Property Q2Pa() As Single
            Get
                Try 
                    Return CType(Me(Me.tableSize.Q2PaColumn),Single)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Q2Pa' in table 'Size' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableSize.Q2PaColumn) = value
            End Set
        End Property

        Public Property Q10Pa() As Single
            Get
                Try 
                    Return CType(Me(Me.tableSize.Q10PaColumn),Single)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Q10Pa' in table 'Size' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableSize.Q10PaColumn) = value
            End Set
        End Property

    End Class

End Class
