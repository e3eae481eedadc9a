'''<summary>
'''Represents a strongly typed in-memory cache of data.
'''</summary>
<Global.System.ComponentModel.DesignerCategoryAttribute("code"),  _
 Global.System.Xml.Serialization.XmlRootAttribute("DSHoteles")>  _
Partial Public Class DSHoteles
    Inherits Global.System.Data.DataSet
    
    Private tablehoteles As hotelesDataTable
    
    Private tablehabitaciones As habitacionesDataTable
    
    Private tablealojamiento As alojamientoDataTable
    
    Public Sub New()
        MyBase.New
        Me.BeginInit
        Me.InitClass
        Me.EndInit
    End Sub
    
    Public ReadOnly Property hoteles() As hotelesDataTable
        Get
            Return Me.tablehoteles
        End Get
    End Property
    
    Public ReadOnly Property habitaciones() As habitacionesDataTable
        Get
            Return Me.tablehabitaciones
        End Get
    End Property
    
    Public ReadOnly Property alojamiento() As alojamientoDataTable
        Get
            Return Me.tablealojamiento
        End Get
    End Property
    
    Private Sub InitClass()
        Me.DataSetName = "DSHoteles"
        Me.Prefix = ""
        Me.Namespace = "http://tempuri.org/DSHoteles.xsd"
        Me.EnforceConstraints = true
        Me.tablehoteles = New hotelesDataTable()
        MyBase.Tables.Add(Me.tablehoteles)
        Me.tablehabitaciones = New habitacionesDataTable()
        MyBase.Tables.Add(Me.tablehabitaciones)
        Me.tablealojamiento = New alojamientoDataTable()
        MyBase.Tables.Add(Me.tablealojamiento)
    End Sub
    
    '''<summary>
    '''Represents the strongly named DataTable class.
    '''</summary>
    Partial Public Class hotelesDataTable
        Inherits Global.System.Data.DataTable
        
        Friend columnId As Global.System.Data.DataColumn
        
        Friend columnhotel As Global.System.Data.DataColumn
        
        Friend columncontacto As Global.System.Data.DataColumn
        
        Friend columncargo As Global.System.Data.DataColumn
        
        Friend columndireccion As Global.System.Data.DataColumn
        
        Friend columnpoblacion As Global.System.Data.DataColumn
        
        Friend columncp As Global.System.Data.DataColumn
        
        Friend columnprovincia As Global.System.Data.DataColumn
        
        Friend columntelefono As Global.System.Data.DataColumn
        
        Friend columntelefono2 As Global.System.Data.DataColumn
        
        Friend columnweb As Global.System.Data.DataColumn
        
        Friend columnemail As Global.System.Data.DataColumn
        
        Friend columnestrellas As Global.System.Data.DataColumn
        
        Friend columnnotas As Global.System.Data.DataColumn
        
        Public Sub New()
            MyBase.New
            Me.TableName = "hoteles"
            Me.BeginInit
            Me.InitClass
            Me.EndInit
        End Sub
        
        Public Default ReadOnly Property Item(ByVal index As Integer) As hotelesRow
            Get
                Return CType(Me.Rows(index),hotelesRow)
            End Get
        End Property
        
        Private Sub InitClass()
            Me.columnId = New Global.System.Data.DataColumn("Id", GetType(Integer))
            MyBase.Columns.Add(Me.columnId)
            Me.columnhotel = New Global.System.Data.DataColumn("hotel", GetType(String))
            MyBase.Columns.Add(Me.columnhotel)
            Me.columncontacto = New Global.System.Data.DataColumn("contacto", GetType(String))
            MyBase.Columns.Add(Me.columncontacto)
            Me.columncargo = New Global.System.Data.DataColumn("cargo", GetType(String))
            MyBase.Columns.Add(Me.columncargo)
            Me.columndireccion = New Global.System.Data.DataColumn("direccion", GetType(String))
            MyBase.Columns.Add(Me.columndireccion)
            Me.columnpoblacion = New Global.System.Data.DataColumn("poblacion", GetType(String))
            MyBase.Columns.Add(Me.columnpoblacion)
            Me.columncp = New Global.System.Data.DataColumn("cp", GetType(String))
            MyBase.Columns.Add(Me.columncp)
            Me.columnprovincia = New Global.System.Data.DataColumn("provincia", GetType(String))
            MyBase.Columns.Add(Me.columnprovincia)
            Me.columntelefono = New Global.System.Data.DataColumn("telefono", GetType(String))
            MyBase.Columns.Add(Me.columntelefono)
            Me.columntelefono2 = New Global.System.Data.DataColumn("telefono2", GetType(String))
            MyBase.Columns.Add(Me.columntelefono2)
            Me.columnweb = New Global.System.Data.DataColumn("web", GetType(String))
            MyBase.Columns.Add(Me.columnweb)
            Me.columnemail = New Global.System.Data.DataColumn("email", GetType(String))
            MyBase.Columns.Add(Me.columnemail)
            Me.columnestrellas = New Global.System.Data.DataColumn("estrellas", GetType(Integer))
            MyBase.Columns.Add(Me.columnestrellas)
            Me.columnnotas = New Global.System.Data.DataColumn("notas", GetType(String))
            MyBase.Columns.Add(Me.columnnotas)
            Me.Constraints.Add(New Global.System.Data.UniqueConstraint("Constraint1", New Global.System.Data.DataColumn() {Me.columnId}, true))
            Me.columnId.AutoIncrement = true
            Me.columnId.AutoIncrementSeed = -1
            Me.columnId.AutoIncrementStep = -1
            Me.columnId.AllowDBNull = false
            Me.columnId.Unique = true
            Me.columnhotel.MaxLength = 255
            Me.columncontacto.MaxLength = 255
            Me.columncargo.MaxLength = 255
            Me.columndireccion.MaxLength = 255
            Me.columnpoblacion.MaxLength = 255
            Me.columncp.MaxLength = 8
            Me.columnprovincia.MaxLength = 255
            Me.columntelefono.MaxLength = 50
            Me.columntelefono2.MaxLength = 50
            Me.columnweb.MaxLength = 255
            Me.columnemail.MaxLength = 255
        End Sub
        
        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New hotelesRow(builder)
        End Function
        
        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(hotelesRow)
        End Function
    End Class
    
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    Partial Public Class hotelesRow
        Inherits Global.System.Data.DataRow
        
        Private tablehoteles As hotelesDataTable
        
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tablehoteles = CType(Me.Table,hotelesDataTable)
        End Sub
        
        Public Property Id() As Integer
            Get
                Return CType(Me(Me.tablehoteles.columnId),Integer)
            End Get
            Set
                Me(Me.tablehoteles.columnId) = value
            End Set
        End Property
        
        Public Property hotel() As String
            Get
                Try 
                    Return CType(Me(Me.tablehoteles.columnhotel),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("El valor de la columna 'hotel' de la tabla 'hoteles' es DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablehoteles.columnhotel) = value
            End Set
        End Property
        
        Public Property contacto() As String
            Get
                Try 
                    Return CType(Me(Me.tablehoteles.columncontacto),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("El valor de la columna 'contacto' de la tabla 'hoteles' es DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablehoteles.columncontacto) = value
            End Set
        End Property
        
        Public Property cargo() As String
            Get
                Try 
                    Return CType(Me(Me.tablehoteles.columncargo),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("El valor de la columna 'cargo' de la tabla 'hoteles' es DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablehoteles.columncargo) = value
            End Set
        End Property
        
        Public Property direccion() As String
            Get
                Try 
                    Return CType(Me(Me.tablehoteles.columndireccion),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("El valor de la columna 'direccion' de la tabla 'hoteles' es DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablehoteles.columndireccion) = value
            End Set
        End Property
        
        Public Property poblacion() As String
            Get
                Try 
                    Return CType(Me(Me.tablehoteles.columnpoblacion),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("El valor de la columna 'poblacion' de la tabla 'hoteles' es DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablehoteles.columnpoblacion) = value
            End Set
        End Property
        
        Public Property cp() As String
            Get
                Try 
                    Return CType(Me(Me.tablehoteles.columncp),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("El valor de la columna 'cp' de la tabla 'hoteles' es DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablehoteles.columncp) = value
            End Set
        End Property
        
        Public Property provincia() As String
            Get
                Try 
                    Return CType(Me(Me.tablehoteles.columnprovincia),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("El valor de la columna 'provincia' de la tabla 'hoteles' es DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablehoteles.columnprovincia) = value
            End Set
        End Property
        
        Public Property telefono() As String
            Get
                Try 
                    Return CType(Me(Me.tablehoteles.columntelefono),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("El valor de la columna 'telefono' de la tabla 'hoteles' es DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablehoteles.columntelefono) = value
            End Set
        End Property
        
        Public Property telefono2() As String
            Get
                Try 
                    Return CType(Me(Me.tablehoteles.columntelefono2),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("El valor de la columna 'telefono2' de la tabla 'hoteles' es DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablehoteles.columntelefono2) = value
            End Set
        End Property
        
        Public Property web() As String
            Get
                Try 
                    Return CType(Me(Me.tablehoteles.columnweb),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("El valor de la columna 'web' de la tabla 'hoteles' es DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablehoteles.columnweb) = value
            End Set
        End Property
        
        Public Property email() As String
            Get
                Try 
                    Return CType(Me(Me.tablehoteles.columnemail),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("El valor de la columna 'email' de la tabla 'hoteles' es DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablehoteles.columnemail) = value
            End Set
        End Property
        
        Public Property estrellas() As Integer
            Get
                Try 
                    Return CType(Me(Me.tablehoteles.columnestrellas),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("El valor de la columna 'estrellas' de la tabla 'hoteles' es DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablehoteles.columnestrellas) = value
            End Set
        End Property
        
        Public Property notas() As String
            Get
                Try 
                    Return CType(Me(Me.tablehoteles.columnnotas),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("El valor de la columna 'notas' de la tabla 'hoteles' es DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablehoteles.columnnotas) = value
            End Set
        End Property
        
        Public Function IshotelNull() As Boolean
            Return Me.IsNull(Me.tablehoteles.columnhotel)
        End Function
        
        Public Function IscontactoNull() As Boolean
            Return Me.IsNull(Me.tablehoteles.columncontacto)
        End Function
        
        Public Function IscargoNull() As Boolean
            Return Me.IsNull(Me.tablehoteles.columncargo)
        End Function
        
        Public Function IsdireccionNull() As Boolean
            Return Me.IsNull(Me.tablehoteles.columndireccion)
        End Function
        
        Public Function IspoblacionNull() As Boolean
            Return Me.IsNull(Me.tablehoteles.columnpoblacion)
        End Function
        
        Public Function IscpNull() As Boolean
            Return Me.IsNull(Me.tablehoteles.columncp)
        End Function
        
        Public Function IsprovinciaNull() As Boolean
            Return Me.IsNull(Me.tablehoteles.columnprovincia)
        End Function
        
        Public Function IstelefonoNull() As Boolean
            Return Me.IsNull(Me.tablehoteles.columntelefono)
        End Function
        
        Public Function Istelefono2Null() As Boolean
            Return Me.IsNull(Me.tablehoteles.columntelefono2)
        End Function
        
        Public Function IswebNull() As Boolean
            Return Me.IsNull(Me.tablehoteles.columnweb)
        End Function
        
        Public Function IsemailNull() As Boolean
            Return Me.IsNull(Me.tablehoteles.columnemail)
        End Function
        
        Public Function IsestrellasNull() As Boolean
            Return Me.IsNull(Me.tablehoteles.columnestrellas)
        End Function
        
        Public Function IsnotasNull() As Boolean
            Return Me.IsNull(Me.tablehoteles.columnnotas)
        End Function
    End Class
    
    '''<summary>
    '''Represents the strongly named DataTable class.
    '''</summary>
    Partial Public Class habitacionesDataTable
        Inherits Global.System.Data.DataTable
        
        Friend columnId As Global.System.Data.DataColumn
        
        Friend columntipo As Global.System.Data.DataColumn
        
        Friend columnhotel As Global.System.Data.DataColumn
        
        Friend columncapacidad As Global.System.Data.DataColumn
        
        Friend columnevento As Global.System.Data.DataColumn
        
        Friend columnPrecio As Global.System.Data.DataColumn
        
        Friend columnnotas As Global.System.Data.DataColumn
        
        Public Sub New()
            MyBase.New
            Me.TableName = "habitaciones"
            Me.BeginInit
            Me.InitClass
            Me.EndInit
        End Sub
        
        Public Default ReadOnly Property Item(ByVal index As Integer) As habitacionesRow
            Get
                Return CType(Me.Rows(index),habitacionesRow)
            End Get
        End Property
        
        Private Sub InitClass()
            Me.columnId = New Global.System.Data.DataColumn("Id", GetType(Integer))
            MyBase.Columns.Add(Me.columnId)
            Me.columntipo = New Global.System.Data.DataColumn("tipo", GetType(String))
            MyBase.Columns.Add(Me.columntipo)
            Me.columnhotel = New Global.System.Data.DataColumn("hotel", GetType(Integer))
            MyBase.Columns.Add(Me.columnhotel)
            Me.columncapacidad = New Global.System.Data.DataColumn("capacidad", GetType(Integer))
            MyBase.Columns.Add(Me.columncapacidad)
            Me.columnevento = New Global.System.Data.DataColumn("evento", GetType(Integer))
            MyBase.Columns.Add(Me.columnevento)
            Me.columnPrecio = New Global.System.Data.DataColumn("Precio", GetType(Decimal))
            MyBase.Columns.Add(Me.columnPrecio)
            Me.columnnotas = New Global.System.Data.DataColumn("notas", GetType(String))
            MyBase.Columns.Add(Me.columnnotas)
            Me.Constraints.Add(New Global.System.Data.UniqueConstraint("Constraint1", New Global.System.Data.DataColumn() {Me.columnId}, true))
            Me.columnId.AutoIncrement = true
            Me.columnId.AutoIncrementSeed = -1
            Me.columnId.AutoIncrementStep = -1
            Me.columnId.AllowDBNull = false
            Me.columnId.Unique = true
        End Sub
        
        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New habitacionesRow(builder)
        End Function
        
        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(habitacionesRow)
        End Function
    End Class
    
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    Partial Public Class habitacionesRow
        Inherits Global.System.Data.DataRow
        
        Private tablehabitaciones As habitacionesDataTable
        
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tablehabitaciones = CType(Me.Table,habitacionesDataTable)
        End Sub
        
        Public Property tipo() As String
            Get
                Try 
                    Return CType(Me(Me.tablehabitaciones.columntipo),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("El valor de la columna 'tipo' de la tabla 'habitaciones' es DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablehabitaciones.columntipo) = value
            End Set
        End Property
        
        Public Property hotel() As Integer
            Get
                Try 
                    Return CType(Me(Me.tablehabitaciones.columnhotel),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("El valor de la columna 'hotel' de la tabla 'habitaciones' es DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablehabitaciones.columnhotel) = value
            End Set
        End Property
        
        Public Property capacidad() As Integer
            Get
                Try 
                    Return CType(Me(Me.tablehabitaciones.columncapacidad),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("El valor de la columna 'capacidad' de la tabla 'habitaciones' es DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablehabitaciones.columncapacidad) = value
            End Set
        End Property
        
        Public Property evento() As Integer
            Get
                Try 
                    Return CType(Me(Me.tablehabitaciones.columnevento),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("El valor de la columna 'evento' de la tabla 'habitaciones' es DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablehabitaciones.columnevento) = value
            End Set
        End Property
        
        Public Property Precio() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tablehabitaciones.columnPrecio),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("El valor de la columna 'Precio' de la tabla 'habitaciones' es DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablehabitaciones.columnPrecio) = value
            End Set
        End Property
        
        Public Function IsPrecioNull() As Boolean
            Return Me.IsNull(Me.tablehabitaciones.columnPrecio)
        End Function
    End Class
    
    '''<summary>
    '''Represents the strongly named DataTable class.
    '''</summary>
    Partial Public Class alojamientoDataTable
        Inherits Global.System.Data.DataTable
        
        Friend columnId As Global.System.Data.DataColumn
        
        Friend columninscrito As Global.System.Data.DataColumn
        
        Friend columnhabitacion As Global.System.Data.DataColumn
        
        Friend columnllegada As Global.System.Data.DataColumn
        
        Friend columnsalida As Global.System.Data.DataColumn
        
        Friend columninvitado As Global.System.Data.DataColumn
        
        Friend columntotal As Global.System.Data.DataColumn
        
        Friend columnnotas As Global.System.Data.DataColumn
        
        Friend columnevento As Global.System.Data.DataColumn
        
        Friend columnpagado As Global.System.Data.DataColumn
        
        Public Sub New()
            MyBase.New
            Me.TableName = "alojamiento"
            Me.BeginInit
            Me.InitClass
            Me.EndInit
        End Sub
        
        Public Default ReadOnly Property Item(ByVal index As Integer) As alojamientoRow
            Get
                Return CType(Me.Rows(index),alojamientoRow)
            End Get
        End Property
        
        Private Sub InitClass()
            Me.columnId = New Global.System.Data.DataColumn("Id", GetType(Integer))
            MyBase.Columns.Add(Me.columnId)
            Me.columninscrito = New Global.System.Data.DataColumn("inscrito", GetType(Integer))
            MyBase.Columns.Add(Me.columninscrito)
            Me.columnhabitacion = New Global.System.Data.DataColumn("habitacion", GetType(Integer))
            MyBase.Columns.Add(Me.columnhabitacion)
            Me.columnllegada = New Global.System.Data.DataColumn("llegada", GetType(Date))
            MyBase.Columns.Add(Me.columnllegada)
            Me.columnsalida = New Global.System.Data.DataColumn("salida", GetType(Date))
            MyBase.Columns.Add(Me.columnsalida)
            Me.columninvitado = New Global.System.Data.DataColumn("invitado", GetType(Boolean))
            MyBase.Columns.Add(Me.columninvitado)
            Me.columntotal = New Global.System.Data.DataColumn("total", GetType(Decimal))
            MyBase.Columns.Add(Me.columntotal)
            Me.columnnotas = New Global.System.Data.DataColumn("notas", GetType(String))
            MyBase.Columns.Add(Me.columnnotas)
            Me.columnevento = New Global.System.Data.DataColumn("evento", GetType(Integer))
            MyBase.Columns.Add(Me.columnevento)
            Me.columnpagado = New Global.System.Data.DataColumn("pagado", GetType(Boolean))
            MyBase.Columns.Add(Me.columnpagado)
            Me.Constraints.Add(New Global.System.Data.UniqueConstraint("Constraint1", New Global.System.Data.DataColumn() {Me.columnId}, true))
            Me.columnId.AutoIncrement = true
            Me.columnId.AutoIncrementSeed = -1
            Me.columnId.AutoIncrementStep = -1
            Me.columnId.AllowDBNull = false
            Me.columnId.Unique = true
            Me.columninvitado.AllowDBNull = false
            Me.columninvitado.DefaultValue = false
            Me.columnpagado.AllowDBNull = false
            Me.columnpagado.DefaultValue = false
        End Sub
        
        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New alojamientoRow(builder)
        End Function
        
        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(alojamientoRow)
        End Function
    End Class
    
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    Partial Public Class alojamientoRow
        Inherits Global.System.Data.DataRow
        
        Private tablealojamiento As alojamientoDataTable
        
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tablealojamiento = CType(Me.Table,alojamientoDataTable)
        End Sub
        
        Public Property inscrito() As Integer
            Get
                Try 
                    Return CType(Me(Me.tablealojamiento.columninscrito),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("El valor de la columna 'inscrito' de la tabla 'alojamiento' es DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablealojamiento.columninscrito) = value
            End Set
        End Property
        
        Public Property habitacion() As Integer
            Get
                Try 
                    Return CType(Me(Me.tablealojamiento.columnhabitacion),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("El valor de la columna 'habitacion' de la tabla 'alojamiento' es DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablealojamiento.columnhabitacion) = value
            End Set
        End Property
        
        Public Property llegada() As Date
            Get
                Try 
                    Return CType(Me(Me.tablealojamiento.columnllegada),Date)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("El valor de la columna 'llegada' de la tabla 'alojamiento' es DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablealojamiento.columnllegada) = value
            End Set
        End Property
        
        Public Property salida() As Date
            Get
                Try 
                    Return CType(Me(Me.tablealojamiento.columnsalida),Date)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("El valor de la columna 'salida' de la tabla 'alojamiento' es DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablealojamiento.columnsalida) = value
            End Set
        End Property
        
        Public Property invitado() As Boolean
            Get
                Return CType(Me(Me.tablealojamiento.columninvitado),Boolean)
            End Get
            Set
                Me(Me.tablealojamiento.columninvitado) = value
            End Set
        End Property
        
        Public Property total() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tablealojamiento.columntotal),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("El valor de la columna 'total' de la tabla 'alojamiento' es DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablealojamiento.columntotal) = value
            End Set
        End Property
        
        Public Property notas() As String
            Get
                Try 
                    Return CType(Me(Me.tablealojamiento.columnnotas),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("El valor de la columna 'notas' de la tabla 'alojamiento' es DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablealojamiento.columnnotas) = value
            End Set
        End Property
        
        Public Property evento() As Integer
            Get
                Try 
                    Return CType(Me(Me.tablealojamiento.columnevento),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("El valor de la columna 'evento' de la tabla 'alojamiento' es DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablealojamiento.columnevento) = value
            End Set
        End Property
        
        Public Property pagado() As Boolean
            Get
                Return CType(Me(Me.tablealojamiento.columnpagado),Boolean)
            End Get
            Set
                Me(Me.tablealojamiento.columnpagado) = value
            End Set
        End Property
    End Class
End Class
