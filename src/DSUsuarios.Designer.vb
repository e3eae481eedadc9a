'''<summary>
'''Represents a strongly typed in-memory cache of data.
'''</summary>
<Global.System.ComponentModel.DesignerCategoryAttribute("code"),  _
 Global.System.Xml.Serialization.XmlRootAttribute("DSUsuarios")>  _
Partial Public Class DSUsuarios
    Inherits Global.System.Data.DataSet
    
    Private tableusuarios As usuariosDataTable
    
    Public Sub New()
        MyBase.New
        Me.BeginInit
        Me.InitClass
        Me.EndInit
    End Sub
    
    Public ReadOnly Property usuarios() As usuariosDataTable
        Get
            Return Me.tableusuarios
        End Get
    End Property
    
    Private Sub InitClass()
        Me.DataSetName = "DSUsuarios"
        Me.Prefix = ""
        Me.Namespace = "http://tempuri.org/DSUsuarios.xsd"
        Me.EnforceConstraints = true
        Me.tableusuarios = New usuariosDataTable()
        MyBase.Tables.Add(Me.tableusuarios)
    End Sub
    
    '''<summary>
    '''Represents the strongly named DataTable class.
    '''</summary>
    Partial Public Class usuariosDataTable
        Inherits Global.System.Data.DataTable
        
        Friend columnId As Global.System.Data.DataColumn
        
        Friend columnclave As Global.System.Data.DataColumn
        
        Friend columnemail As Global.System.Data.DataColumn
        
        Friend columnnombre As Global.System.Data.DataColumn
        
        Friend columnapellidos As Global.System.Data.DataColumn
        
        Friend columndireccion As Global.System.Data.DataColumn
        
        Friend columnpoblacion As Global.System.Data.DataColumn
        
        Friend columncp As Global.System.Data.DataColumn
        
        Friend columnprovincia As Global.System.Data.DataColumn
        
        Friend columntelefono As Global.System.Data.DataColumn
        
        Friend columnmovil As Global.System.Data.DataColumn
        
        Friend columnarea As Global.System.Data.DataColumn
        
        Friend columnnotas As Global.System.Data.DataColumn
        
        Friend columntipo As Global.System.Data.DataColumn
        
        Public Sub New()
            MyBase.New
            Me.TableName = "usuarios"
            Me.BeginInit
            Me.InitClass
            Me.EndInit
        End Sub
        
        Public Default ReadOnly Property Item(ByVal index As Integer) As usuariosRow
            Get
                Return CType(Me.Rows(index),usuariosRow)
            End Get
        End Property
        
        Private Sub InitClass()
            Me.columnId = New Global.System.Data.DataColumn("Id", GetType(String))
            MyBase.Columns.Add(Me.columnId)
            Me.columnclave = New Global.System.Data.DataColumn("clave", GetType(String))
            MyBase.Columns.Add(Me.columnclave)
            Me.columnemail = New Global.System.Data.DataColumn("email", GetType(String))
            MyBase.Columns.Add(Me.columnemail)
            Me.columnnombre = New Global.System.Data.DataColumn("nombre", GetType(String))
            MyBase.Columns.Add(Me.columnnombre)
            Me.columnapellidos = New Global.System.Data.DataColumn("apellidos", GetType(String))
            MyBase.Columns.Add(Me.columnapellidos)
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
            Me.columnmovil = New Global.System.Data.DataColumn("movil", GetType(String))
            MyBase.Columns.Add(Me.columnmovil)
            Me.columnarea = New Global.System.Data.DataColumn("area", GetType(String))
            MyBase.Columns.Add(Me.columnarea)
            Me.columnnotas = New Global.System.Data.DataColumn("notas", GetType(String))
            MyBase.Columns.Add(Me.columnnotas)
            Me.columntipo = New Global.System.Data.DataColumn("tipo", GetType(Integer))
            MyBase.Columns.Add(Me.columntipo)
            Me.Constraints.Add(New Global.System.Data.UniqueConstraint("Constraint1", New Global.System.Data.DataColumn() {Me.columnId}, true))
            Me.columnId.AllowDBNull = false
            Me.columnId.Unique = true
            Me.columnId.MaxLength = 12
            Me.columnclave.MaxLength = 50
            Me.columnemail.MaxLength = 255
            Me.columnnombre.MaxLength = 255
            Me.columnapellidos.MaxLength = 255
            Me.columndireccion.MaxLength = 255
            Me.columnpoblacion.MaxLength = 255
            Me.columncp.MaxLength = 8
            Me.columnprovincia.MaxLength = 255
            Me.columntelefono.MaxLength = 50
            Me.columnmovil.MaxLength = 50
            Me.columnarea.MaxLength = 255
        End Sub
        
        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New usuariosRow(builder)
        End Function
        
        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(usuariosRow)
        End Function
    End Class
    
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    Partial Public Class usuariosRow
        Inherits Global.System.Data.DataRow
        
        Private tableusuarios As usuariosDataTable
        
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableusuarios = CType(Me.Table,usuariosDataTable)
        End Sub
        
        Public Property Id() As String
            Get
                Return CType(Me(Me.tableusuarios.columnId),String)
            End Get
            Set
                Me(Me.tableusuarios.columnId) = value
            End Set
        End Property
        
        Public Property clave() As String
            Get
                Try 
                    Return CType(Me(Me.tableusuarios.columnclave),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("El valor de la columna 'clave' de la tabla 'usuarios' es DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableusuarios.columnclave) = value
            End Set
        End Property
        
        Public Property email() As String
            Get
                Try 
                    Return CType(Me(Me.tableusuarios.columnemail),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("El valor de la columna 'email' de la tabla 'usuarios' es DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableusuarios.columnemail) = value
            End Set
        End Property
        
        Public Property nombre() As String
            Get
                Try 
                    Return CType(Me(Me.tableusuarios.columnnombre),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("El valor de la columna 'nombre' de la tabla 'usuarios' es DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableusuarios.columnnombre) = value
            End Set
        End Property
        
        Public Property apellidos() As String
            Get
                Try 
                    Return CType(Me(Me.tableusuarios.columnapellidos),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("El valor de la columna 'apellidos' de la tabla 'usuarios' es DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableusuarios.columnapellidos) = value
            End Set
        End Property
        
        Public Property direccion() As String
            Get
                Try 
                    Return CType(Me(Me.tableusuarios.columndireccion),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("El valor de la columna 'direccion' de la tabla 'usuarios' es DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableusuarios.columndireccion) = value
            End Set
        End Property
        
        Public Property poblacion() As String
            Get
                Try 
                    Return CType(Me(Me.tableusuarios.columnpoblacion),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("El valor de la columna 'poblacion' de la tabla 'usuarios' es DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableusuarios.columnpoblacion) = value
            End Set
        End Property
        
        Public Property cp() As String
            Get
                Try 
                    Return CType(Me(Me.tableusuarios.columncp),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("El valor de la columna 'cp' de la tabla 'usuarios' es DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableusuarios.columncp) = value
            End Set
        End Property
        
        Public Property provincia() As String
            Get
                Try 
                    Return CType(Me(Me.tableusuarios.columnprovincia),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("El valor de la columna 'provincia' de la tabla 'usuarios' es DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableusuarios.columnprovincia) = value
            End Set
        End Property
        
        Public Property telefono() As String
            Get
                Try 
                    Return CType(Me(Me.tableusuarios.columntelefono),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("El valor de la columna 'telefono' de la tabla 'usuarios' es DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableusuarios.columntelefono) = value
            End Set
        End Property
        
        Public Property movil() As String
            Get
                Try 
                    Return CType(Me(Me.tableusuarios.columnmovil),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("El valor de la columna 'movil' de la tabla 'usuarios' es DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableusuarios.columnmovil) = value
            End Set
        End Property
        
        Public Property area() As String
            Get
                Try 
                    Return CType(Me(Me.tableusuarios.columnarea),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("El valor de la columna 'area' de la tabla 'usuarios' es DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableusuarios.columnarea) = value
            End Set
        End Property
        
        Public Property notas() As String
            Get
                Try 
                    Return CType(Me(Me.tableusuarios.columnnotas),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("El valor de la columna 'notas' de la tabla 'usuarios' es DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableusuarios.columnnotas) = value
            End Set
        End Property
        
        Public Property tipo() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableusuarios.columntipo),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("El valor de la columna 'tipo' de la tabla 'usuarios' es DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableusuarios.columntipo) = value
            End Set
        End Property
        
        Public Function IsnombreNull() As Boolean
            Return Me.IsNull(Me.tableusuarios.columnnombre)
        End Function
        
        Public Function IsapellidosNull() As Boolean
            Return Me.IsNull(Me.tableusuarios.columnapellidos)
        End Function
        
        Public Function IsdireccionNull() As Boolean
            Return Me.IsNull(Me.tableusuarios.columndireccion)
        End Function
        
        Public Function IspoblacionNull() As Boolean
            Return Me.IsNull(Me.tableusuarios.columnpoblacion)
        End Function
        
        Public Function IscpNull() As Boolean
            Return Me.IsNull(Me.tableusuarios.columncp)
        End Function
        
        Public Function IsprovinciaNull() As Boolean
            Return Me.IsNull(Me.tableusuarios.columnprovincia)
        End Function
        
        Public Function IstelefonoNull() As Boolean
            Return Me.IsNull(Me.tableusuarios.columntelefono)
        End Function
        
        Public Function IsmovilNull() As Boolean
            Return Me.IsNull(Me.tableusuarios.columnmovil)
        End Function
        
        Public Function IsareaNull() As Boolean
            Return Me.IsNull(Me.tableusuarios.columnarea)
        End Function
        
        Public Function IsnotasNull() As Boolean
            Return Me.IsNull(Me.tableusuarios.columnnotas)
        End Function
    End Class
End Class
