'''<summary>
'''Represents a strongly typed in-memory cache of data.
'''</summary>
<Global.System.ComponentModel.DesignerCategoryAttribute("code"),  _
 Global.System.Xml.Serialization.XmlRootAttribute("DSTipos")>  _
Partial Public Class DSTipos
    Inherits Global.System.Data.DataSet
    
    Private tabletipos As tiposDataTable
    
    Public Sub New()
        MyBase.New
        Me.BeginInit
        Me.InitClass
        Me.EndInit
    End Sub
    
    Public ReadOnly Property tipos() As tiposDataTable
        Get
            Return Me.tabletipos
        End Get
    End Property
    
    Private Sub InitClass()
        Me.DataSetName = "DSTipos"
        Me.Prefix = ""
        Me.Namespace = "http://tempuri.org/DSTipos.xsd"
        Me.EnforceConstraints = true
        Me.tabletipos = New tiposDataTable()
        MyBase.Tables.Add(Me.tabletipos)
    End Sub
    
    '''<summary>
    '''Represents the strongly named DataTable class.
    '''</summary>
    <Global.System.Serializable()>  _
    Partial Public Class tiposDataTable
        Inherits Global.System.Data.DataTable
        
        Friend columnId As Global.System.Data.DataColumn
        
        Friend columntipo As Global.System.Data.DataColumn
        
        Friend columncolor As Global.System.Data.DataColumn
        
        Friend columnpermisos As Global.System.Data.DataColumn
        
        Public Sub New()
            MyBase.New
            Me.TableName = "tipos"
            Me.BeginInit
            Me.InitClass
            Me.EndInit
        End Sub
        
        Protected Sub New(ByVal info As Global.System.Runtime.Serialization.SerializationInfo, ByVal context As Global.System.Runtime.Serialization.StreamingContext)
            MyBase.New(info, context)
            Me.InitVars
        End Sub
        
        Public Default ReadOnly Property Item(ByVal index As Integer) As tiposRow
            Get
                Return CType(Me.Rows(index),tiposRow)
            End Get
        End Property
        
        Friend Sub InitVars()
            Me.columnId = MyBase.Columns("Id")
            Me.columntipo = MyBase.Columns("tipo")
            Me.columncolor = MyBase.Columns("color")
            Me.columnpermisos = MyBase.Columns("permisos")
        End Sub
        
        Private Sub InitClass()
            Me.columnId = New Global.System.Data.DataColumn("Id", GetType(Integer))
            MyBase.Columns.Add(Me.columnId)
            Me.columntipo = New Global.System.Data.DataColumn("tipo", GetType(String))
            MyBase.Columns.Add(Me.columntipo)
            Me.columncolor = New Global.System.Data.DataColumn("color", GetType(String))
            MyBase.Columns.Add(Me.columncolor)
            Me.columnpermisos = New Global.System.Data.DataColumn("permisos", GetType(Integer))
            MyBase.Columns.Add(Me.columnpermisos)
            Me.Constraints.Add(New Global.System.Data.UniqueConstraint("Constraint1", New Global.System.Data.DataColumn() {Me.columnId}, true))
            Me.columnId.AutoIncrement = true
            Me.columnId.AutoIncrementSeed = -1
            Me.columnId.AutoIncrementStep = -1
            Me.columnId.AllowDBNull = false
            Me.columnId.Unique = true
            Me.columntipo.MaxLength = 255
            Me.columncolor.MaxLength = 50
        End Sub
        
        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New tiposRow(builder)
        End Function
        
        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(tiposRow)
        End Function
    End Class
    
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    Partial Public Class tiposRow
        Inherits Global.System.Data.DataRow
        
        Private tabletipos As tiposDataTable
        
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tabletipos = CType(Me.Table,tiposDataTable)
        End Sub
        
        Public Property tipo() As String
            Get
                Try 
                    Return CType(Me(Me.tabletipos.columntipo),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("El valor de la columna 'tipo' de la tabla 'tipos' es DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletipos.columntipo) = value
            End Set
        End Property
        
        Public Property color() As String
            Get
                If Me.IsNull(Me.tabletipos.columncolor) Then
                    Return String.Empty
                Else
                    Return CType(Me(Me.tabletipos.columncolor),String)
                End If
            End Get
            Set
                Me(Me.tabletipos.columncolor) = value
            End Set
        End Property
        
        Public Property permisos() As Integer
            Get
                Try 
                    Return CType(Me(Me.tabletipos.columnpermisos),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("El valor de la columna 'permisos' de la tabla 'tipos' es DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletipos.columnpermisos) = value
            End Set
        End Property
    End Class
End Class
