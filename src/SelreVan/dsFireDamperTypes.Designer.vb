Option Strict Off
Option Explicit On

'''<summary>
'''Represents a strongly typed in-memory cache of data: FireDamper rows.
'''</summary>
<Global.System.Serializable(),  _
 Global.System.ComponentModel.DesignerCategoryAttribute("code"),  _
 Global.System.Xml.Serialization.XmlRootAttribute("dsFireDamperTypes")>  _
Partial Public Class dsFireDamperTypes
    Inherits Global.System.Data.DataSet

    Private tableFireDamper As FireDamperDataTable

    Public Sub New()
        MyBase.New()
        Me.InitClass()
    End Sub

    Public ReadOnly Property FireDamper() As FireDamperDataTable
        Get
            Return Me.tableFireDamper
        End Get
    End Property

    Private Sub InitClass()
        Me.DataSetName = "dsFireDamperTypes"
        Me.Prefix = ""
        Me.Namespace = "http://tempuri.org/dsFireDamperTypes.xsd"
        Me.EnforceConstraints = false
        Me.tableFireDamper = New FireDamperDataTable()
        MyBase.Tables.Add(Me.tableFireDamper)
    End Sub

    Partial Public Class FireDamperDataTable
        Inherits Global.System.Data.TypedTableBase(Of FireDamperRow)

        Private columnTypeName As Global.System.Data.DataColumn
        Private columnTypeID As Global.System.Data.DataColumn
        Private columnMinSpeed As Global.System.Data.DataColumn
        Private columnMaxSpeed As Global.System.Data.DataColumn
        Private columnCalculationType As Global.System.Data.DataColumn
        Private columnFireDamper_Id As Global.System.Data.DataColumn

        Public Sub New()
            MyBase.New()
            Me.TableName = "FireDamper"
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

        Public ReadOnly Property MinSpeedColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnMinSpeed
            End Get
        End Property

        Public ReadOnly Property MaxSpeedColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnMaxSpeed
            End Get
        End Property

        Public ReadOnly Property CalculationTypeColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnCalculationType
            End Get
        End Property

        Public ReadOnly Property FireDamper_IdColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnFireDamper_Id
            End Get
        End Property

        Default Public ReadOnly Property Item(ByVal index As Integer) As FireDamperRow
            Get
                Return CType(Me.Rows(index),FireDamperRow)
            End Get
        End Property

        Public Function AddFireDamperRow(ByVal TypeName As String, ByVal TypeID As Long, ByVal MinSpeed As Single, ByVal MaxSpeed As Single, ByVal CalculationType As Long) As FireDamperRow
            Dim rowFireDamperRow As FireDamperRow = CType(Me.NewRow,FireDamperRow)
            rowFireDamperRow.ItemArray = New Object() {TypeName, TypeID, MinSpeed, MaxSpeed, CalculationType, Nothing}
            Me.Rows.Add(rowFireDamperRow)
            Return rowFireDamperRow
        End Function

        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New FireDamperRow(builder)
        End Function

        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(FireDamperRow)
        End Function

        Private Sub InitClass()
            Me.columnTypeName = New Global.System.Data.DataColumn("TypeName", GetType(String), Nothing, Global.System.Data.MappingType.Attribute)
            MyBase.Columns.Add(Me.columnTypeName)
            Me.columnTypeName.Namespace = ""
            Me.columnTypeID = New Global.System.Data.DataColumn("TypeID", GetType(Long), Nothing, Global.System.Data.MappingType.Attribute)
            MyBase.Columns.Add(Me.columnTypeID)
            Me.columnTypeID.Namespace = ""
            Me.columnMinSpeed = New Global.System.Data.DataColumn("MinSpeed", GetType(Single), Nothing, Global.System.Data.MappingType.Attribute)
            MyBase.Columns.Add(Me.columnMinSpeed)
            Me.columnMinSpeed.Namespace = ""
            Me.columnMaxSpeed = New Global.System.Data.DataColumn("MaxSpeed", GetType(Single), Nothing, Global.System.Data.MappingType.Attribute)
            MyBase.Columns.Add(Me.columnMaxSpeed)
            Me.columnMaxSpeed.Namespace = ""
            Me.columnCalculationType = New Global.System.Data.DataColumn("CalculationType", GetType(Long), Nothing, Global.System.Data.MappingType.Attribute)
            MyBase.Columns.Add(Me.columnCalculationType)
            Me.columnCalculationType.Namespace = ""
            Me.columnFireDamper_Id = New Global.System.Data.DataColumn("FireDamper_Id", GetType(Integer), Nothing, Global.System.Data.MappingType.Hidden)
            MyBase.Columns.Add(Me.columnFireDamper_Id)
            Me.columnFireDamper_Id.Namespace = "http://tempuri.org/dsFireDamperTypes.xsd"
            Me.columnFireDamper_Id.AutoIncrement = true
            Me.columnFireDamper_Id.AllowDBNull = false
            Me.columnFireDamper_Id.Unique = true
        End Sub
    End Class

    Partial Public Class FireDamperRow
        Inherits Global.System.Data.DataRow

        Private tableFireDamper As FireDamperDataTable

        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableFireDamper = CType(Me.Table,FireDamperDataTable)
        End Sub

        Public Property TypeName() As String
            Get
                Try 
                    Return CType(Me(Me.tableFireDamper.TypeNameColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'TypeName' in table 'FireDamper' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableFireDamper.TypeNameColumn) = value
            End Set
        End Property

        Public Property TypeID() As Long
            Get
                Try 
                    Return CType(Me(Me.tableFireDamper.TypeIDColumn),Long)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'TypeID' in table 'FireDamper' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableFireDamper.TypeIDColumn) = value
            End Set
        End Property

        Public Property MinSpeed() As Single
            Get
                Try 
                    Return CType(Me(Me.tableFireDamper.MinSpeedColumn),Single)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'MinSpeed' in table 'FireDamper' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableFireDamper.MinSpeedColumn) = value
            End Set
        End Property

        Public Property MaxSpeed() As Single
            Get
                Try 
                    Return CType(Me(Me.tableFireDamper.MaxSpeedColumn),Single)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'MaxSpeed' in table 'FireDamper' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableFireDamper.MaxSpeedColumn) = value
            End Set
        End Property

        Public Property CalculationType() As Long
            Get
                Try 
                    Return CType(Me(Me.tableFireDamper.CalculationTypeColumn),Long)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'CalculationType' in table 'FireDamper' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableFireDamper.CalculationTypeColumn) = value
            End Set
        End Property

    End Class

End Class
