''' <summary>Puts rows into and reads rows from the site's database (the SQL Server stand-in) over SqlClient.</summary>
#Disable Warning BC40000 ' System.Data.SqlClient is the client the site itself uses under Mono
Public Module Db
    ReadOnly Connection As String = If(Environment.GetEnvironmentVariable("DB_CONNECTION"), "Data Source=127.0.0.1,14331;User ID=beldaria;Password=beldaria")

    ''' <summary>Runs sql with args bound as @p0, @p1, ... and returns the filled table.</summary>
    Public Function Query(sql As String, ParamArray args() As Object) As DataTable
        Using cn As New SqlConnection(Connection), cmd As New SqlCommand(sql, cn)
            For i = 0 To args.Length - 1
                Dim p = cmd.Parameters.AddWithValue("@p" & i, If(args(i), DBNull.Value))
                If TypeOf args(i) Is Decimal Then p.SqlDbType = SqlDbType.Money ' the columns are money, as the adapters send them
            Next
            Dim t As New DataTable
            cn.Open()
            Using r = cmd.ExecuteReader()
                t.Load(r)
            End Using
            Return t
        End Using
    End Function

    ''' <summary>The first row sql returns, or Nothing.</summary>
    Public Function Row(sql As String, ParamArray args() As Object) As DataRow
        Dim t = Query(sql, args)
        Return If(t.Rows.Count > 0, t.Rows(0), Nothing)
    End Function

    Public Function Count(table As String, where As String, ParamArray args() As Object) As Integer
        Return CInt(Row($"SELECT COUNT(*) FROM {table} WHERE {where}", args)(0))
    End Function

    ''' <summary>Inserts a row from column/value pairs and returns its Id (the tests run one at a time).</summary>
    Public Function Insert(table As String, ParamArray pairs() As Object) As Integer
        Dim cols = Enumerable.Range(0, pairs.Length \ 2).Select(Function(i) CStr(pairs(2 * i))).ToList()
        Dim vals = Enumerable.Range(0, pairs.Length \ 2).Select(Function(i) pairs(2 * i + 1)).ToArray()
        Query($"INSERT INTO {table} ({String.Join(", ", cols)}) VALUES ({String.Join(", ", cols.Select(Function(c, i) "@p" & i))})", vals)
        Return CInt(Row($"SELECT MAX(Id) FROM {table}")(0))
    End Function

    ''' <summary>A name no other test run uses.</summary>
    Public Function Unique(prefix As String) As String
        Return prefix & Guid.NewGuid().ToString("N").Substring(0, 8)
    End Function
End Module

''' <summary>The rows a test starts from, each with a unique name.</summary>
Public Module Make
    Public Function Client(Optional name As String = Nothing) As (Id As Integer, Name As String)
        name = If(name, Unique("Cliente"))
        Return (Insert("clientes", "nombre", name), name)
    End Function

    Public Function [Event](Optional client As Integer? = Nothing, Optional sede As String = Nothing, Optional inicio As Date? = Nothing, Optional fin As Date? = Nothing, Optional finalizado As Boolean = False) As (Id As Integer, Name As String)
        Dim name = Unique("Evento")
        Return (Insert("eventos", "nombre", name, "cliente", client, "sede", sede, "fInicio", inicio, "fFin", fin, "finalizado", finalizado, "bloqueada", False), name)
    End Function

    Public Function Tipo(permisos As Integer, Optional color As String = Nothing) As (Id As Integer, Name As String)
        Dim name = Unique("Tipo")
        Return (Insert("tipos", "tipo", name, "color", color, "permisos", permisos), name)
    End Function

    Public Function Registrant(evento As Integer, ParamArray more() As Object) As (Id As Integer, Name As String)
        Dim apellidos = Unique("Apellido")
        Dim cols As New Dictionary(Of String, Object) From {{"evento", evento}, {"nif", "00000000T"}, {"nombre", "Ana"}, {"apellidos", apellidos}, {"tratamiento", "Sra."},
            {"tipo_usu", Row("SELECT MIN(Id) FROM tipos WHERE permisos = 3")(0)}}
        For i = 0 To more.Length - 1 Step 2
            cols(CStr(more(i))) = more(i + 1)
        Next
        Return (Insert("inscritos", cols.SelectMany(Function(c) {c.Key, c.Value}).ToArray()), apellidos)
    End Function

    ''' <summary>A user of a role (1 administrator, 2 coordinator) and a new browser logged in as that user, started at page.</summary>
    Public Function User(permisos As Integer, Optional page As String = Nothing) As (Nif As String, Mail As String, Clave As String, Web As Browser)
        Dim nif = Unique("N"), mail = nif & "@prueba.es", clave = Unique("c")
        Query("INSERT INTO usuarios (Id, email, clave, nombre, apellidos, tipo) VALUES (@p0, @p1, @p2, 'Usuario', @p0, (SELECT MIN(Id) FROM tipos WHERE permisos = @p3))", nif, mail, clave, permisos)
        Return (nif, mail, clave, If(page Is Nothing, Nothing, Browser.LogIn(mail, clave, page)))
    End Function

    ''' <summary>A logged-in administrator on evento.aspx, the event chosen (through evento1.aspx?Clave=, which keeps it in the session).</summary>
    Public Function OnEvent(evento As (Id As Integer, Name As String)) As Browser
        Return User(1, "evento1.aspx?Clave=" & evento.Id).Web.Open("evento.aspx")
    End Function

    ''' <summary>A small PNG picture.</summary>
    Public ReadOnly Png As Byte() = Convert.FromBase64String("iVBORw0KGgoAAAANSUhEUgAAAAQAAAAECAIAAAAmkwkpAAAAEElEQVR4nGP4z8AARwzEcQCukw/x0F8jngAAAABJRU5ErkJggg==")

    Public Function Admin() As Browser
        Return User(1, "Default.3.aspx").Web
    End Function
End Module
