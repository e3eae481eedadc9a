'''<summary>
'''Represents a strongly typed in-memory cache of data.
'''</summary>
<Global.System.ComponentModel.DesignerCategoryAttribute("code"),  _
 Global.System.Xml.Serialization.XmlRootAttribute("DSInscritos")>  _
Partial Public Class DSInscritos
    Inherits Global.System.Data.DataSet
    
    Private tableinscritos As inscritosDataTable
    
    Public Sub New()
        MyBase.New
        Me.BeginInit
        Me.InitClass
        Me.EndInit
    End Sub
    
    Public ReadOnly Property inscritos() As inscritosDataTable
        Get
            Return Me.tableinscritos
        End Get
    End Property
    
    Private Sub InitClass()
        Me.DataSetName = "DSInscritos"
        Me.Prefix = ""
        Me.Namespace = "http://tempuri.org/DSInscritos.xsd"
        Me.EnforceConstraints = true
        Me.tableinscritos = New inscritosDataTable()
        MyBase.Tables.Add(Me.tableinscritos)
    End Sub
    
    '''<summary>
    '''Represents the strongly named DataTable class.
    '''</summary>
    Partial Public Class inscritosDataTable
        Inherits Global.System.Data.DataTable
        
        Friend columnId As Global.System.Data.DataColumn
        
        Friend columnnif As Global.System.Data.DataColumn
        
        Friend columntratamiento As Global.System.Data.DataColumn
        
        Friend columnnombre As Global.System.Data.DataColumn
        
        Friend columnapellidos As Global.System.Data.DataColumn
        
        Friend columndireccion As Global.System.Data.DataColumn
        
        Friend columnpoblacion As Global.System.Data.DataColumn
        
        Friend columncp As Global.System.Data.DataColumn
        
        Friend columnprovincia As Global.System.Data.DataColumn
        
        Friend columntelefono As Global.System.Data.DataColumn
        
        Friend columnmovil As Global.System.Data.DataColumn
        
        Friend columnmail As Global.System.Data.DataColumn
        
        Friend columntipo_usu As Global.System.Data.DataColumn
        
        Friend columncuota As Global.System.Data.DataColumn
        
        Friend columnpagado As Global.System.Data.DataColumn
        
        Friend columnjustificante As Global.System.Data.DataColumn
        
        Friend columnevento As Global.System.Data.DataColumn
        
        Friend columnnotas As Global.System.Data.DataColumn
        
        Friend columntotal As Global.System.Data.DataColumn
        
        Friend columniviaje As Global.System.Data.DataColumn
        
        Friend columnempresa As Global.System.Data.DataColumn
        
        Friend columnEdireccion As Global.System.Data.DataColumn
        
        Friend columnEpoblacion As Global.System.Data.DataColumn
        
        Friend columnEprovincia As Global.System.Data.DataColumn
        
        Friend columnEcp As Global.System.Data.DataColumn
        
        Friend columncargo As Global.System.Data.DataColumn
        
        Friend columncontactado As Global.System.Data.DataColumn
        
        Friend columnconfirmado As Global.System.Data.DataColumn
        
        Public Sub New()
            MyBase.New
            Me.TableName = "inscritos"
            Me.BeginInit
            Me.InitClass
            Me.EndInit
        End Sub
        
        Public Default ReadOnly Property Item(ByVal index As Integer) As inscritosRow
            Get
                Return CType(Me.Rows(index),inscritosRow)
            End Get
        End Property
        
        Private Sub InitClass()
            Me.columnId = New Global.System.Data.DataColumn("Id", GetType(Integer))
            MyBase.Columns.Add(Me.columnId)
            Me.columnnif = New Global.System.Data.DataColumn("nif", GetType(String))
            MyBase.Columns.Add(Me.columnnif)
            Me.columntratamiento = New Global.System.Data.DataColumn("tratamiento", GetType(String))
            MyBase.Columns.Add(Me.columntratamiento)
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
            Me.columnmail = New Global.System.Data.DataColumn("mail", GetType(String))
            MyBase.Columns.Add(Me.columnmail)
            Me.columntipo_usu = New Global.System.Data.DataColumn("tipo_usu", GetType(Integer))
            MyBase.Columns.Add(Me.columntipo_usu)
            Me.columncuota = New Global.System.Data.DataColumn("cuota", GetType(Integer))
            MyBase.Columns.Add(Me.columncuota)
            Me.columnpagado = New Global.System.Data.DataColumn("pagado", GetType(Boolean))
            MyBase.Columns.Add(Me.columnpagado)
            Me.columnjustificante = New Global.System.Data.DataColumn("justificante", GetType(String))
            MyBase.Columns.Add(Me.columnjustificante)
            Me.columnevento = New Global.System.Data.DataColumn("evento", GetType(Integer))
            MyBase.Columns.Add(Me.columnevento)
            Me.columnnotas = New Global.System.Data.DataColumn("notas", GetType(String))
            MyBase.Columns.Add(Me.columnnotas)
            Me.columntotal = New Global.System.Data.DataColumn("total", GetType(Decimal))
            MyBase.Columns.Add(Me.columntotal)
            Me.columniviaje = New Global.System.Data.DataColumn("iviaje", GetType(Decimal))
            MyBase.Columns.Add(Me.columniviaje)
            Me.columnempresa = New Global.System.Data.DataColumn("empresa", GetType(String))
            MyBase.Columns.Add(Me.columnempresa)
            Me.columnEdireccion = New Global.System.Data.DataColumn("Edireccion", GetType(String))
            MyBase.Columns.Add(Me.columnEdireccion)
            Me.columnEpoblacion = New Global.System.Data.DataColumn("Epoblacion", GetType(String))
            MyBase.Columns.Add(Me.columnEpoblacion)
            Me.columnEprovincia = New Global.System.Data.DataColumn("Eprovincia", GetType(String))
            MyBase.Columns.Add(Me.columnEprovincia)
            Me.columnEcp = New Global.System.Data.DataColumn("Ecp", GetType(String))
            MyBase.Columns.Add(Me.columnEcp)
            Me.columncargo = New Global.System.Data.DataColumn("cargo", GetType(String))
            MyBase.Columns.Add(Me.columncargo)
            Me.columncontactado = New Global.System.Data.DataColumn("contactado", GetType(Boolean))
            MyBase.Columns.Add(Me.columncontactado)
            Me.columnconfirmado = New Global.System.Data.DataColumn("confirmado", GetType(Boolean))
            MyBase.Columns.Add(Me.columnconfirmado)
            Me.Constraints.Add(New Global.System.Data.UniqueConstraint("Constraint1", New Global.System.Data.DataColumn() {Me.columnId}, true))
            Me.columnId.AutoIncrement = true
            Me.columnId.AutoIncrementSeed = -1
            Me.columnId.AutoIncrementStep = -1
            Me.columnId.AllowDBNull = false
            Me.columnId.Unique = true
            Me.columnnif.MaxLength = 12
            Me.columnapellidos.MaxLength = 255
            Me.columnpagado.AllowDBNull = false
            Me.columnpagado.DefaultValue = false
            Me.columnempresa.MaxLength = 255
            Me.columncontactado.AllowDBNull = false
            Me.columncontactado.DefaultValue = false
            Me.columnconfirmado.AllowDBNull = false
            Me.columnconfirmado.DefaultValue = false
        End Sub
        
        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New inscritosRow(builder)
        End Function
        
        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(inscritosRow)
        End Function
    End Class
    
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    Partial Public Class inscritosRow
        Inherits Global.System.Data.DataRow
        
        Private tableinscritos As inscritosDataTable
        
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableinscritos = CType(Me.Table,inscritosDataTable)
        End Sub
        
        Public Property Id() As Integer
            Get
                Return CType(Me(Me.tableinscritos.columnId),Integer)
            End Get
            Set
                Me(Me.tableinscritos.columnId) = value
            End Set
        End Property
        
        Public Property nif() As String
            Get
                Try 
                    Return CType(Me(Me.tableinscritos.columnnif),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("El valor de la columna 'nif' de la tabla 'inscritos' es DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableinscritos.columnnif) = value
            End Set
        End Property
        
        Public Property tratamiento() As String
            Get
                Try 
                    Return CType(Me(Me.tableinscritos.columntratamiento),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("El valor de la columna 'tratamiento' de la tabla 'inscritos' es DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableinscritos.columntratamiento) = value
            End Set
        End Property
        
        Public Property nombre() As String
            Get
                Try 
                    Return CType(Me(Me.tableinscritos.columnnombre),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("El valor de la columna 'nombre' de la tabla 'inscritos' es DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableinscritos.columnnombre) = value
            End Set
        End Property
        
        Public Property apellidos() As String
            Get
                Try 
                    Return CType(Me(Me.tableinscritos.columnapellidos),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("El valor de la columna 'apellidos' de la tabla 'inscritos' es DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableinscritos.columnapellidos) = value
            End Set
        End Property
        
        Public Property direccion() As String
            Get
                Try 
                    Return CType(Me(Me.tableinscritos.columndireccion),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("El valor de la columna 'direccion' de la tabla 'inscritos' es DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableinscritos.columndireccion) = value
            End Set
        End Property
        
        Public Property poblacion() As String
            Get
                Try 
                    Return CType(Me(Me.tableinscritos.columnpoblacion),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("El valor de la columna 'poblacion' de la tabla 'inscritos' es DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableinscritos.columnpoblacion) = value
            End Set
        End Property
        
        Public Property cp() As String
            Get
                Try 
                    Return CType(Me(Me.tableinscritos.columncp),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("El valor de la columna 'cp' de la tabla 'inscritos' es DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableinscritos.columncp) = value
            End Set
        End Property
        
        Public Property provincia() As String
            Get
                Try 
                    Return CType(Me(Me.tableinscritos.columnprovincia),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("El valor de la columna 'provincia' de la tabla 'inscritos' es DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableinscritos.columnprovincia) = value
            End Set
        End Property
        
        Public Property telefono() As String
            Get
                Try 
                    Return CType(Me(Me.tableinscritos.columntelefono),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("El valor de la columna 'telefono' de la tabla 'inscritos' es DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableinscritos.columntelefono) = value
            End Set
        End Property
        
        Public Property movil() As String
            Get
                Try 
                    Return CType(Me(Me.tableinscritos.columnmovil),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("El valor de la columna 'movil' de la tabla 'inscritos' es DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableinscritos.columnmovil) = value
            End Set
        End Property
        
        Public Property mail() As String
            Get
                Try 
                    Return CType(Me(Me.tableinscritos.columnmail),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("El valor de la columna 'mail' de la tabla 'inscritos' es DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableinscritos.columnmail) = value
            End Set
        End Property
        
        Public Property tipo_usu() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableinscritos.columntipo_usu),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("El valor de la columna 'tipo_usu' de la tabla 'inscritos' es DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableinscritos.columntipo_usu) = value
            End Set
        End Property
        
        Public Property cuota() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableinscritos.columncuota),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("El valor de la columna 'cuota' de la tabla 'inscritos' es DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableinscritos.columncuota) = value
            End Set
        End Property
        
        Public Property pagado() As Boolean
            Get
                Return CType(Me(Me.tableinscritos.columnpagado),Boolean)
            End Get
            Set
                Me(Me.tableinscritos.columnpagado) = value
            End Set
        End Property
        
        Public Property evento() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableinscritos.columnevento),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("El valor de la columna 'evento' de la tabla 'inscritos' es DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableinscritos.columnevento) = value
            End Set
        End Property
        
        Public Property notas() As String
            Get
                Try 
                    Return CType(Me(Me.tableinscritos.columnnotas),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("El valor de la columna 'notas' de la tabla 'inscritos' es DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableinscritos.columnnotas) = value
            End Set
        End Property
        
        Public Property empresa() As String
            Get
                Try 
                    Return CType(Me(Me.tableinscritos.columnempresa),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("El valor de la columna 'empresa' de la tabla 'inscritos' es DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableinscritos.columnempresa) = value
            End Set
        End Property
        
        Public Property Edireccion() As String
            Get
                Try 
                    Return CType(Me(Me.tableinscritos.columnEdireccion),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("El valor de la columna 'Edireccion' de la tabla 'inscritos' es DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableinscritos.columnEdireccion) = value
            End Set
        End Property
        
        Public Property Epoblacion() As String
            Get
                Try 
                    Return CType(Me(Me.tableinscritos.columnEpoblacion),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("El valor de la columna 'Epoblacion' de la tabla 'inscritos' es DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableinscritos.columnEpoblacion) = value
            End Set
        End Property
        
        Public Property Eprovincia() As String
            Get
                Try 
                    Return CType(Me(Me.tableinscritos.columnEprovincia),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("El valor de la columna 'Eprovincia' de la tabla 'inscritos' es DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableinscritos.columnEprovincia) = value
            End Set
        End Property
        
        Public Property Ecp() As String
            Get
                Try 
                    Return CType(Me(Me.tableinscritos.columnEcp),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("El valor de la columna 'Ecp' de la tabla 'inscritos' es DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableinscritos.columnEcp) = value
            End Set
        End Property
        
        Public Property cargo() As String
            Get
                Try 
                    Return CType(Me(Me.tableinscritos.columncargo),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("El valor de la columna 'cargo' de la tabla 'inscritos' es DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableinscritos.columncargo) = value
            End Set
        End Property
        
        Public Property contactado() As Boolean
            Get
                Return CType(Me(Me.tableinscritos.columncontactado),Boolean)
            End Get
            Set
                Me(Me.tableinscritos.columncontactado) = value
            End Set
        End Property
        
        Public Property confirmado() As Boolean
            Get
                Return CType(Me(Me.tableinscritos.columnconfirmado),Boolean)
            End Get
            Set
                Me(Me.tableinscritos.columnconfirmado) = value
            End Set
        End Property
        
        Public Function IstratamientoNull() As Boolean
            Return Me.IsNull(Me.tableinscritos.columntratamiento)
        End Function
        
        Public Function IsnombreNull() As Boolean
            Return Me.IsNull(Me.tableinscritos.columnnombre)
        End Function
        
        Public Function IsapellidosNull() As Boolean
            Return Me.IsNull(Me.tableinscritos.columnapellidos)
        End Function
        
        Public Function IsdireccionNull() As Boolean
            Return Me.IsNull(Me.tableinscritos.columndireccion)
        End Function
        
        Public Function IspoblacionNull() As Boolean
            Return Me.IsNull(Me.tableinscritos.columnpoblacion)
        End Function
        
        Public Function IscpNull() As Boolean
            Return Me.IsNull(Me.tableinscritos.columncp)
        End Function
        
        Public Function IsprovinciaNull() As Boolean
            Return Me.IsNull(Me.tableinscritos.columnprovincia)
        End Function
        
        Public Function IstelefonoNull() As Boolean
            Return Me.IsNull(Me.tableinscritos.columntelefono)
        End Function
        
        Public Function IsmovilNull() As Boolean
            Return Me.IsNull(Me.tableinscritos.columnmovil)
        End Function
        
        Public Function IsmailNull() As Boolean
            Return Me.IsNull(Me.tableinscritos.columnmail)
        End Function
        
        Public Function Istipo_usuNull() As Boolean
            Return Me.IsNull(Me.tableinscritos.columntipo_usu)
        End Function
        
        Public Function IscuotaNull() As Boolean
            Return Me.IsNull(Me.tableinscritos.columncuota)
        End Function
        
        Public Function IsnotasNull() As Boolean
            Return Me.IsNull(Me.tableinscritos.columnnotas)
        End Function
        
        Public Function IsempresaNull() As Boolean
            Return Me.IsNull(Me.tableinscritos.columnempresa)
        End Function
        
        Public Function IsEdireccionNull() As Boolean
            Return Me.IsNull(Me.tableinscritos.columnEdireccion)
        End Function
        
        Public Function IsEpoblacionNull() As Boolean
            Return Me.IsNull(Me.tableinscritos.columnEpoblacion)
        End Function
        
        Public Function IsEprovinciaNull() As Boolean
            Return Me.IsNull(Me.tableinscritos.columnEprovincia)
        End Function
        
        Public Function IsEcpNull() As Boolean
            Return Me.IsNull(Me.tableinscritos.columnEcp)
        End Function
        
        Public Function IscargoNull() As Boolean
            Return Me.IsNull(Me.tableinscritos.columncargo)
        End Function
    End Class
End Class
