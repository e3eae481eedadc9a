'''<summary>
'''Represents a strongly typed in-memory cache of data.
'''</summary>
<Global.System.ComponentModel.DesignerCategoryAttribute("code"),  _
 Global.System.Xml.Serialization.XmlRootAttribute("DSServicios")>  _
Partial Public Class DSServicios
    Inherits Global.System.Data.DataSet
    
    Private tableservicios As serviciosDataTable
    
    Public Sub New()
        MyBase.New
        Me.BeginInit
        Me.InitClass
        Me.EndInit
    End Sub
    
    Public ReadOnly Property servicios() As serviciosDataTable
        Get
            Return Me.tableservicios
        End Get
    End Property
    
    Private Sub InitClass()
        Me.DataSetName = "DSServicios"
        Me.Prefix = ""
        Me.Namespace = "http://tempuri.org/DSServicios.xsd"
        Me.EnforceConstraints = true
        Me.tableservicios = New serviciosDataTable()
        MyBase.Tables.Add(Me.tableservicios)
    End Sub
    
    '''<summary>
    '''Represents the strongly named DataTable class.
    '''</summary>
    Partial Public Class serviciosDataTable
        Inherits Global.System.Data.DataTable
        
        Friend columnId As Global.System.Data.DataColumn
        
        Friend columnservicio As Global.System.Data.DataColumn
        
        Friend columnevento As Global.System.Data.DataColumn
        
        Friend columncontratado As Global.System.Data.DataColumn
        
        Friend columnventa As Global.System.Data.DataColumn
        
        Friend columncoste As Global.System.Data.DataColumn
        
        Public Sub New()
            MyBase.New
            Me.TableName = "servicios"
            Me.BeginInit
            Me.InitClass
            Me.EndInit
        End Sub
        
        Public Default ReadOnly Property Item(ByVal index As Integer) As serviciosRow
            Get
                Return CType(Me.Rows(index),serviciosRow)
            End Get
        End Property
        
        Private Sub InitClass()
            Me.columnId = New Global.System.Data.DataColumn("Id", GetType(Integer))
            MyBase.Columns.Add(Me.columnId)
            Me.columnservicio = New Global.System.Data.DataColumn("servicio", GetType(String))
            MyBase.Columns.Add(Me.columnservicio)
            Me.columnevento = New Global.System.Data.DataColumn("evento", GetType(Integer))
            MyBase.Columns.Add(Me.columnevento)
            Me.columncontratado = New Global.System.Data.DataColumn("contratado", GetType(Boolean))
            MyBase.Columns.Add(Me.columncontratado)
            Me.columnventa = New Global.System.Data.DataColumn("venta", GetType(Decimal))
            MyBase.Columns.Add(Me.columnventa)
            Me.columncoste = New Global.System.Data.DataColumn("coste", GetType(Decimal))
            MyBase.Columns.Add(Me.columncoste)
            Me.Constraints.Add(New Global.System.Data.UniqueConstraint("Constraint1", New Global.System.Data.DataColumn() {Me.columnId}, true))
            Me.columnId.AutoIncrement = true
            Me.columnId.AutoIncrementSeed = -1
            Me.columnId.AutoIncrementStep = -1
            Me.columnId.AllowDBNull = false
            Me.columnId.Unique = true
            Me.columncontratado.AllowDBNull = false
            Me.columncontratado.DefaultValue = false
        End Sub
        
        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New serviciosRow(builder)
        End Function
        
        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(serviciosRow)
        End Function
    End Class
    
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    Partial Public Class serviciosRow
        Inherits Global.System.Data.DataRow
        
        Private tableservicios As serviciosDataTable
        
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableservicios = CType(Me.Table,serviciosDataTable)
        End Sub
        
        Public Property servicio() As String
            Get
                Try 
                    Return CType(Me(Me.tableservicios.columnservicio),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("El valor de la columna 'servicio' de la tabla 'servicios' es DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableservicios.columnservicio) = value
            End Set
        End Property
        
        Public Property evento() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableservicios.columnevento),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("El valor de la columna 'evento' de la tabla 'servicios' es DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableservicios.columnevento) = value
            End Set
        End Property
        
        Public Property contratado() As Boolean
            Get
                Return CType(Me(Me.tableservicios.columncontratado),Boolean)
            End Get
            Set
                Me(Me.tableservicios.columncontratado) = value
            End Set
        End Property
        
        Public Property venta() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableservicios.columnventa),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("El valor de la columna 'venta' de la tabla 'servicios' es DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableservicios.columnventa) = value
            End Set
        End Property
        
        Public Property coste() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableservicios.columncoste),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("El valor de la columna 'coste' de la tabla 'servicios' es DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableservicios.columncoste) = value
            End Set
        End Property
        
        Public Function IsventaNull() As Boolean
            Return Me.IsNull(Me.tableservicios.columnventa)
        End Function
        
        Public Function IscosteNull() As Boolean
            Return Me.IsNull(Me.tableservicios.columncoste)
        End Function
    End Class
End Class
