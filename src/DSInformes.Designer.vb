'''<summary>
'''Represents a strongly typed in-memory cache of data.
'''</summary>
<Global.System.ComponentModel.DesignerCategoryAttribute("code"),  _
 Global.System.Xml.Serialization.XmlRootAttribute("DSInformes")>  _
Partial Public Class DSInformes
    Inherits Global.System.Data.DataSet
    
    Private tableEstadisticas_tipo As Estadisticas_tipoDataTable
    
    Public Sub New()
        MyBase.New
        Me.BeginInit
        Me.InitClass
        Me.EndInit
    End Sub
    
    Public ReadOnly Property Estadisticas_tipo() As Estadisticas_tipoDataTable
        Get
            Return Me.tableEstadisticas_tipo
        End Get
    End Property
    
    Private Sub InitClass()
        Me.DataSetName = "DSInformes"
        Me.Prefix = ""
        Me.Namespace = "http://tempuri.org/DSInformes.xsd"
        Me.EnforceConstraints = true
        Me.tableEstadisticas_tipo = New Estadisticas_tipoDataTable()
        MyBase.Tables.Add(Me.tableEstadisticas_tipo)
    End Sub
    
    '''<summary>
    '''Represents the strongly named DataTable class.
    '''</summary>
    Partial Public Class Estadisticas_tipoDataTable
        Inherits Global.System.Data.DataTable
        
        Friend columnpoblacion As Global.System.Data.DataColumn
        
        Friend columninscritos As Global.System.Data.DataColumn
        
        Public Sub New()
            MyBase.New
            Me.TableName = "Estadisticas_tipo"
            Me.BeginInit
            Me.InitClass
            Me.EndInit
        End Sub
        
        Public Default ReadOnly Property Item(ByVal index As Integer) As Estadisticas_tipoRow
            Get
                Return CType(Me.Rows(index),Estadisticas_tipoRow)
            End Get
        End Property
        
        Private Sub InitClass()
            Me.columnpoblacion = New Global.System.Data.DataColumn("poblacion", GetType(String))
            MyBase.Columns.Add(Me.columnpoblacion)
            Me.columninscritos = New Global.System.Data.DataColumn("inscritos", GetType(Integer))
            MyBase.Columns.Add(Me.columninscritos)
            Me.columnpoblacion.MaxLength = 255
        End Sub
        
        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New Estadisticas_tipoRow(builder)
        End Function
        
        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(Estadisticas_tipoRow)
        End Function
    End Class
    
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    Partial Public Class Estadisticas_tipoRow
        Inherits Global.System.Data.DataRow
        
        Private tableEstadisticas_tipo As Estadisticas_tipoDataTable
        
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableEstadisticas_tipo = CType(Me.Table,Estadisticas_tipoDataTable)
        End Sub
    End Class
End Class
