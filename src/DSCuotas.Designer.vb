'''<summary>
'''Represents a strongly typed in-memory cache of data.
'''</summary>
<Global.System.ComponentModel.DesignerCategoryAttribute("code"),  _
 Global.System.Xml.Serialization.XmlRootAttribute("DSCuotas")>  _
Partial Public Class DSCuotas
    Inherits Global.System.Data.DataSet
    
    Private tablecuotas As cuotasDataTable
    
    Public Sub New()
        MyBase.New
        Me.BeginInit
        Me.InitClass
        Me.EndInit
    End Sub
    
    Public ReadOnly Property cuotas() As cuotasDataTable
        Get
            Return Me.tablecuotas
        End Get
    End Property
    
    Private Sub InitClass()
        Me.DataSetName = "DSCuotas"
        Me.Prefix = ""
        Me.Namespace = "http://tempuri.org/DSCuotas.xsd"
        Me.EnforceConstraints = true
        Me.tablecuotas = New cuotasDataTable()
        MyBase.Tables.Add(Me.tablecuotas)
    End Sub
    
    '''<summary>
    '''Represents the strongly named DataTable class.
    '''</summary>
    Partial Public Class cuotasDataTable
        Inherits Global.System.Data.DataTable
        
        Friend columnId As Global.System.Data.DataColumn
        
        Friend columncuota As Global.System.Data.DataColumn
        
        Friend columnimporte As Global.System.Data.DataColumn
        
        Friend columntipo As Global.System.Data.DataColumn
        
        Friend columnevento As Global.System.Data.DataColumn
        
        Public Sub New()
            MyBase.New
            Me.TableName = "cuotas"
            Me.BeginInit
            Me.InitClass
            Me.EndInit
        End Sub
        
        Public Default ReadOnly Property Item(ByVal index As Integer) As cuotasRow
            Get
                Return CType(Me.Rows(index),cuotasRow)
            End Get
        End Property
        
        Private Sub InitClass()
            Me.columnId = New Global.System.Data.DataColumn("Id", GetType(Integer))
            MyBase.Columns.Add(Me.columnId)
            Me.columncuota = New Global.System.Data.DataColumn("cuota", GetType(String))
            MyBase.Columns.Add(Me.columncuota)
            Me.columnimporte = New Global.System.Data.DataColumn("importe", GetType(Decimal))
            MyBase.Columns.Add(Me.columnimporte)
            Me.columntipo = New Global.System.Data.DataColumn("tipo", GetType(Integer))
            MyBase.Columns.Add(Me.columntipo)
            Me.columnevento = New Global.System.Data.DataColumn("evento", GetType(Integer))
            MyBase.Columns.Add(Me.columnevento)
            Me.Constraints.Add(New Global.System.Data.UniqueConstraint("Constraint1", New Global.System.Data.DataColumn() {Me.columnId}, true))
            Me.columnId.AutoIncrement = true
            Me.columnId.AutoIncrementSeed = -1
            Me.columnId.AutoIncrementStep = -1
            Me.columnId.AllowDBNull = false
            Me.columnId.Unique = true
            Me.columncuota.MaxLength = 255
        End Sub
        
        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New cuotasRow(builder)
        End Function
        
        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(cuotasRow)
        End Function
    End Class
    
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    Partial Public Class cuotasRow
        Inherits Global.System.Data.DataRow
        
        Private tablecuotas As cuotasDataTable
        
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tablecuotas = CType(Me.Table,cuotasDataTable)
        End Sub
        
        Public Property cuota() As String
            Get
                Try 
                    Return CType(Me(Me.tablecuotas.columncuota),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("El valor de la columna 'cuota' de la tabla 'cuotas' es DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablecuotas.columncuota) = value
            End Set
        End Property
        
        Public Property importe() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tablecuotas.columnimporte),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("El valor de la columna 'importe' de la tabla 'cuotas' es DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablecuotas.columnimporte) = value
            End Set
        End Property
        
        Public Property tipo() As Integer
            Get
                Try 
                    Return CType(Me(Me.tablecuotas.columntipo),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("El valor de la columna 'tipo' de la tabla 'cuotas' es DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablecuotas.columntipo) = value
            End Set
        End Property
        
        Public Property evento() As Integer
            Get
                Try 
                    Return CType(Me(Me.tablecuotas.columnevento),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("El valor de la columna 'evento' de la tabla 'cuotas' es DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablecuotas.columnevento) = value
            End Set
        End Property
    End Class
End Class
