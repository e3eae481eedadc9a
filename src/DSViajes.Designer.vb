'''<summary>
'''Represents a strongly typed in-memory cache of data.
'''</summary>
<Global.System.ComponentModel.DesignerCategoryAttribute("code"),  _
 Global.System.Xml.Serialization.XmlRootAttribute("DSViajes")>  _
Partial Public Class DSViajes
    Inherits Global.System.Data.DataSet
    
    Private tableviajes As viajesDataTable
    
    Private tabletrallectos As trallectosDataTable
    
    Public Sub New()
        MyBase.New
        Me.BeginInit
        Me.InitClass
        Me.EndInit
    End Sub
    
    Public ReadOnly Property viajes() As viajesDataTable
        Get
            Return Me.tableviajes
        End Get
    End Property
    
    Public ReadOnly Property trallectos() As trallectosDataTable
        Get
            Return Me.tabletrallectos
        End Get
    End Property
    
    Private Sub InitClass()
        Me.DataSetName = "DSViajes"
        Me.Prefix = ""
        Me.Namespace = "http://tempuri.org/DSViajes.xsd"
        Me.EnforceConstraints = true
        Me.tableviajes = New viajesDataTable()
        MyBase.Tables.Add(Me.tableviajes)
        Me.tabletrallectos = New trallectosDataTable()
        MyBase.Tables.Add(Me.tabletrallectos)
    End Sub
    
    '''<summary>
    '''Represents the strongly named DataTable class.
    '''</summary>
    Partial Public Class viajesDataTable
        Inherits Global.System.Data.DataTable
        
        Friend columnId As Global.System.Data.DataColumn
        
        Friend columninscrito As Global.System.Data.DataColumn
        
        Friend columnsolicita As Global.System.Data.DataColumn
        
        Friend columnescoje As Global.System.Data.DataColumn
        
        Friend columnaavv As Global.System.Data.DataColumn
        
        Friend columnenviado As Global.System.Data.DataColumn
        
        Friend columnemitidos As Global.System.Data.DataColumn
        
        Friend columnenviados As Global.System.Data.DataColumn
        
        Friend columnprecio As Global.System.Data.DataColumn
        
        Friend columnpeajes As Global.System.Data.DataColumn
        
        Friend columnkilometros As Global.System.Data.DataColumn
        
        Friend columncostek As Global.System.Data.DataColumn
        
        Friend columntotal As Global.System.Data.DataColumn
        
        Friend columnevento As Global.System.Data.DataColumn
        
        Friend columnnotas As Global.System.Data.DataColumn
        
        Public Sub New()
            MyBase.New
            Me.TableName = "viajes"
            Me.BeginInit
            Me.InitClass
            Me.EndInit
        End Sub
        
        Public Default ReadOnly Property Item(ByVal index As Integer) As viajesRow
            Get
                Return CType(Me.Rows(index),viajesRow)
            End Get
        End Property
        
        Private Sub InitClass()
            Me.columnId = New Global.System.Data.DataColumn("Id", GetType(Integer))
            MyBase.Columns.Add(Me.columnId)
            Me.columninscrito = New Global.System.Data.DataColumn("inscrito", GetType(Integer))
            MyBase.Columns.Add(Me.columninscrito)
            Me.columnsolicita = New Global.System.Data.DataColumn("solicita", GetType(Boolean))
            MyBase.Columns.Add(Me.columnsolicita)
            Me.columnescoje = New Global.System.Data.DataColumn("escoje", GetType(Boolean))
            MyBase.Columns.Add(Me.columnescoje)
            Me.columnaavv = New Global.System.Data.DataColumn("aavv", GetType(Boolean))
            MyBase.Columns.Add(Me.columnaavv)
            Me.columnenviado = New Global.System.Data.DataColumn("enviado", GetType(Boolean))
            MyBase.Columns.Add(Me.columnenviado)
            Me.columnemitidos = New Global.System.Data.DataColumn("emitidos", GetType(Boolean))
            MyBase.Columns.Add(Me.columnemitidos)
            Me.columnenviados = New Global.System.Data.DataColumn("enviados", GetType(Boolean))
            MyBase.Columns.Add(Me.columnenviados)
            Me.columnprecio = New Global.System.Data.DataColumn("precio", GetType(Decimal))
            MyBase.Columns.Add(Me.columnprecio)
            Me.columnpeajes = New Global.System.Data.DataColumn("peajes", GetType(Decimal))
            MyBase.Columns.Add(Me.columnpeajes)
            Me.columnkilometros = New Global.System.Data.DataColumn("kilometros", GetType(Integer))
            MyBase.Columns.Add(Me.columnkilometros)
            Me.columncostek = New Global.System.Data.DataColumn("costek", GetType(Decimal))
            MyBase.Columns.Add(Me.columncostek)
            Me.columntotal = New Global.System.Data.DataColumn("total", GetType(Decimal))
            MyBase.Columns.Add(Me.columntotal)
            Me.columnevento = New Global.System.Data.DataColumn("evento", GetType(Integer))
            MyBase.Columns.Add(Me.columnevento)
            Me.columnnotas = New Global.System.Data.DataColumn("notas", GetType(String))
            MyBase.Columns.Add(Me.columnnotas)
            Me.Constraints.Add(New Global.System.Data.UniqueConstraint("Constraint1", New Global.System.Data.DataColumn() {Me.columnId}, true))
            Me.columnId.AutoIncrement = true
            Me.columnId.AutoIncrementSeed = -1
            Me.columnId.AutoIncrementStep = -1
            Me.columnId.AllowDBNull = false
            Me.columnId.Unique = true
            Me.columnsolicita.AllowDBNull = false
            Me.columnsolicita.DefaultValue = false
            Me.columnescoje.AllowDBNull = false
            Me.columnescoje.DefaultValue = false
            Me.columnaavv.AllowDBNull = false
            Me.columnaavv.DefaultValue = false
            Me.columnenviado.AllowDBNull = false
            Me.columnenviado.DefaultValue = false
            Me.columnemitidos.AllowDBNull = false
            Me.columnemitidos.DefaultValue = false
            Me.columnenviados.AllowDBNull = false
            Me.columnenviados.DefaultValue = false
        End Sub
        
        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New viajesRow(builder)
        End Function
        
        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(viajesRow)
        End Function
    End Class
    
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    Partial Public Class viajesRow
        Inherits Global.System.Data.DataRow
        
        Private tableviajes As viajesDataTable
        
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableviajes = CType(Me.Table,viajesDataTable)
        End Sub
        
        Public Property inscrito() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableviajes.columninscrito),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("El valor de la columna 'inscrito' de la tabla 'viajes' es DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableviajes.columninscrito) = value
            End Set
        End Property
        
        Public Property solicita() As Boolean
            Get
                Return CType(Me(Me.tableviajes.columnsolicita),Boolean)
            End Get
            Set
                Me(Me.tableviajes.columnsolicita) = value
            End Set
        End Property
        
        Public Property escoje() As Boolean
            Get
                Return CType(Me(Me.tableviajes.columnescoje),Boolean)
            End Get
            Set
                Me(Me.tableviajes.columnescoje) = value
            End Set
        End Property
        
        Public Property aavv() As Boolean
            Get
                Return CType(Me(Me.tableviajes.columnaavv),Boolean)
            End Get
            Set
                Me(Me.tableviajes.columnaavv) = value
            End Set
        End Property
        
        Public Property enviado() As Boolean
            Get
                Return CType(Me(Me.tableviajes.columnenviado),Boolean)
            End Get
            Set
                Me(Me.tableviajes.columnenviado) = value
            End Set
        End Property
        
        Public Property emitidos() As Boolean
            Get
                Return CType(Me(Me.tableviajes.columnemitidos),Boolean)
            End Get
            Set
                Me(Me.tableviajes.columnemitidos) = value
            End Set
        End Property
        
        Public Property enviados() As Boolean
            Get
                Return CType(Me(Me.tableviajes.columnenviados),Boolean)
            End Get
            Set
                Me(Me.tableviajes.columnenviados) = value
            End Set
        End Property
        
        Public Property precio() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableviajes.columnprecio),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("El valor de la columna 'precio' de la tabla 'viajes' es DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableviajes.columnprecio) = value
            End Set
        End Property
        
        Public Property peajes() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableviajes.columnpeajes),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("El valor de la columna 'peajes' de la tabla 'viajes' es DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableviajes.columnpeajes) = value
            End Set
        End Property
        
        Public Property kilometros() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableviajes.columnkilometros),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("El valor de la columna 'kilometros' de la tabla 'viajes' es DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableviajes.columnkilometros) = value
            End Set
        End Property
        
        Public Property costek() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableviajes.columncostek),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("El valor de la columna 'costek' de la tabla 'viajes' es DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableviajes.columncostek) = value
            End Set
        End Property
        
        Public Property total() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableviajes.columntotal),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("El valor de la columna 'total' de la tabla 'viajes' es DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableviajes.columntotal) = value
            End Set
        End Property
        
        Public Property evento() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableviajes.columnevento),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("El valor de la columna 'evento' de la tabla 'viajes' es DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableviajes.columnevento) = value
            End Set
        End Property
        
        Public Property notas() As String
            Get
                Try 
                    Return CType(Me(Me.tableviajes.columnnotas),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("El valor de la columna 'notas' de la tabla 'viajes' es DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableviajes.columnnotas) = value
            End Set
        End Property
        
        Public Function IsprecioNull() As Boolean
            Return Me.IsNull(Me.tableviajes.columnprecio)
        End Function
        
        Public Function IspeajesNull() As Boolean
            Return Me.IsNull(Me.tableviajes.columnpeajes)
        End Function
        
        Public Function IskilometrosNull() As Boolean
            Return Me.IsNull(Me.tableviajes.columnkilometros)
        End Function
        
        Public Function IscostekNull() As Boolean
            Return Me.IsNull(Me.tableviajes.columncostek)
        End Function
        
        Public Function IstotalNull() As Boolean
            Return Me.IsNull(Me.tableviajes.columntotal)
        End Function
        
        Public Function IsnotasNull() As Boolean
            Return Me.IsNull(Me.tableviajes.columnnotas)
        End Function
    End Class
    
    '''<summary>
    '''Represents the strongly named DataTable class.
    '''</summary>
    Partial Public Class trallectosDataTable
        Inherits Global.System.Data.DataTable
        
        Friend columnId As Global.System.Data.DataColumn
        
        Friend columninscrito As Global.System.Data.DataColumn
        
        Friend columnorigen As Global.System.Data.DataColumn
        
        Friend columndestino As Global.System.Data.DataColumn
        
        Friend columnsalida As Global.System.Data.DataColumn
        
        Friend columnhsalida As Global.System.Data.DataColumn
        
        Friend columnllegada As Global.System.Data.DataColumn
        
        Friend columnhllegada As Global.System.Data.DataColumn
        
        Friend columntransporte As Global.System.Data.DataColumn
        
        Friend columnlocalizador As Global.System.Data.DataColumn
        
        Friend columnevento As Global.System.Data.DataColumn
        
        Public Sub New()
            MyBase.New
            Me.TableName = "trallectos"
            Me.BeginInit
            Me.InitClass
            Me.EndInit
        End Sub
        
        Public Default ReadOnly Property Item(ByVal index As Integer) As trallectosRow
            Get
                Return CType(Me.Rows(index),trallectosRow)
            End Get
        End Property
        
        Private Sub InitClass()
            Me.columnId = New Global.System.Data.DataColumn("Id", GetType(Integer))
            MyBase.Columns.Add(Me.columnId)
            Me.columninscrito = New Global.System.Data.DataColumn("inscrito", GetType(Integer))
            MyBase.Columns.Add(Me.columninscrito)
            Me.columnorigen = New Global.System.Data.DataColumn("origen", GetType(String))
            MyBase.Columns.Add(Me.columnorigen)
            Me.columndestino = New Global.System.Data.DataColumn("destino", GetType(String))
            MyBase.Columns.Add(Me.columndestino)
            Me.columnsalida = New Global.System.Data.DataColumn("salida", GetType(Date))
            MyBase.Columns.Add(Me.columnsalida)
            Me.columnhsalida = New Global.System.Data.DataColumn("hsalida", GetType(Date))
            MyBase.Columns.Add(Me.columnhsalida)
            Me.columnllegada = New Global.System.Data.DataColumn("llegada", GetType(Date))
            MyBase.Columns.Add(Me.columnllegada)
            Me.columnhllegada = New Global.System.Data.DataColumn("hllegada", GetType(Date))
            MyBase.Columns.Add(Me.columnhllegada)
            Me.columntransporte = New Global.System.Data.DataColumn("transporte", GetType(String))
            MyBase.Columns.Add(Me.columntransporte)
            Me.columnlocalizador = New Global.System.Data.DataColumn("localizador", GetType(String))
            MyBase.Columns.Add(Me.columnlocalizador)
            Me.columnevento = New Global.System.Data.DataColumn("evento", GetType(Integer))
            MyBase.Columns.Add(Me.columnevento)
            Me.Constraints.Add(New Global.System.Data.UniqueConstraint("Constraint1", New Global.System.Data.DataColumn() {Me.columnId}, true))
            Me.columnId.AutoIncrement = true
            Me.columnId.AutoIncrementSeed = -1
            Me.columnId.AutoIncrementStep = -1
            Me.columnId.AllowDBNull = false
            Me.columnId.Unique = true
        End Sub
        
        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New trallectosRow(builder)
        End Function
        
        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(trallectosRow)
        End Function
    End Class
    
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    Partial Public Class trallectosRow
        Inherits Global.System.Data.DataRow
        
        Private tabletrallectos As trallectosDataTable
        
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tabletrallectos = CType(Me.Table,trallectosDataTable)
        End Sub
        
        Public Property inscrito() As Integer
            Get
                Try 
                    Return CType(Me(Me.tabletrallectos.columninscrito),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("El valor de la columna 'inscrito' de la tabla 'trallectos' es DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletrallectos.columninscrito) = value
            End Set
        End Property
        
        Public Property origen() As String
            Get
                Try 
                    Return CType(Me(Me.tabletrallectos.columnorigen),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("El valor de la columna 'origen' de la tabla 'trallectos' es DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletrallectos.columnorigen) = value
            End Set
        End Property
        
        Public Property destino() As String
            Get
                Try 
                    Return CType(Me(Me.tabletrallectos.columndestino),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("El valor de la columna 'destino' de la tabla 'trallectos' es DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletrallectos.columndestino) = value
            End Set
        End Property
        
        Public Property salida() As Date
            Get
                Try 
                    Return CType(Me(Me.tabletrallectos.columnsalida),Date)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("El valor de la columna 'salida' de la tabla 'trallectos' es DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletrallectos.columnsalida) = value
            End Set
        End Property
        
        Public Property llegada() As Date
            Get
                Try 
                    Return CType(Me(Me.tabletrallectos.columnllegada),Date)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("El valor de la columna 'llegada' de la tabla 'trallectos' es DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletrallectos.columnllegada) = value
            End Set
        End Property
        
        Public Property transporte() As String
            Get
                Try 
                    Return CType(Me(Me.tabletrallectos.columntransporte),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("El valor de la columna 'transporte' de la tabla 'trallectos' es DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletrallectos.columntransporte) = value
            End Set
        End Property
        
        Public Property localizador() As String
            Get
                Try 
                    Return CType(Me(Me.tabletrallectos.columnlocalizador),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("El valor de la columna 'localizador' de la tabla 'trallectos' es DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletrallectos.columnlocalizador) = value
            End Set
        End Property
        
        Public Property evento() As Integer
            Get
                Try 
                    Return CType(Me(Me.tabletrallectos.columnevento),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("El valor de la columna 'evento' de la tabla 'trallectos' es DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletrallectos.columnevento) = value
            End Set
        End Property
    End Class
End Class
