' The database side of the SQL Server stand-in: runs T-SQL batches on SQLite (Microsoft.Data.Sqlite),
' one statement at a time, translating the few places where SQLite reads T-SQL differently.

''' <summary>What one statement gave back: rows (Columns set) or a row count.</summary>
Public Class Result
    ''' <summary>TDS CurCmd: &amp;HC1 SELECT, &amp;HC3 INSERT, &amp;HC4 DELETE, &amp;HC5 UPDATE, 0 anything else.</summary>
    Public Cmd As Integer
    ''' <summary>Rows read or changed; -1 when the statement has no count.</summary>
    Public Count As Long = -1
    Public Columns As List(Of Column)
    Public Rows As New List(Of Object())
End Class

''' <summary>A result column and the SQL Server type it is sent as: int, bigint, bit, money, datetime, float or nvarchar.</summary>
Public Class Column
    Public Name As String
    Public Kind As String
End Class

Public Module Engine
    Private db As SqliteConnection
    Private ReadOnly gate As New Object

    Public Sub Open(file As String)
        db = New SqliteConnection("Data Source=" & file)
        db.Open()
    End Sub

    ''' <summary>Runs a batch statement by statement, with the parameters (lower-case names, with @) bound by name.
    ''' Stops at the first statement SQLite refuses and hands back its message in err.</summary>
    Public Function Run(batch As String, params As Dictionary(Of String, Object), ByRef err As String) As List(Of Result)
        Dim results As New List(Of Result)
        err = Nothing
        SyncLock gate
            For Each stmt In Split(batch)
                Try
                    results.Add(Execute(Translate(stmt, params IsNot Nothing), params))
                Catch ex As Exception
                    Console.Error.WriteLine("sqlserver: " & ex.Message & " in: " & stmt.Trim())
                    err = ex.Message
                    Exit For
                End Try
            Next
        End SyncLock
        Return results
    End Function

    ''' <summary>Cuts a batch at the semicolons that lie outside quotes; leaves out -- comments and empty statements.</summary>
    Private Function Split(batch As String) As List(Of String)
        Dim parts As New List(Of String), sb As New StringBuilder, quote As Char = Nothing, i = 0
        While i < batch.Length
            Dim c = batch(i)
            If quote = Nothing AndAlso c = "-"c AndAlso i + 1 < batch.Length AndAlso batch(i + 1) = "-"c Then
                i = batch.IndexOf(ControlChars.Lf, i)
                If i < 0 Then Exit While
                Continue While
            End If
            If quote <> Nothing Then
                If c = quote Then quote = Nothing
            ElseIf c = "'"c OrElse c = """"c Then
                quote = c
            ElseIf c = "["c Then
                quote = "]"c
            ElseIf c = ";"c Then
                parts.Add(sb.ToString())
                sb.Clear()
                c = Nothing
            End If
            If c <> Nothing Then sb.Append(c)
            i += 1
        End While
        parts.Add(sb.ToString())
        Return parts.Where(Function(p) p.Trim() <> "").ToList()
    End Function

    ''' <summary>T-SQL to SQLite: no dbo schema, SCOPE_IDENTITY() and @@IDENTITY, and in CREATE TABLE identity keys and
    ''' case-insensitive text columns (SQL Server's default collation). Parameter names go lower case,
    ''' as T-SQL matches them regardless of case.</summary>
    Private Function Translate(s As String, hasParams As Boolean) As String
        s = Regex.Replace(s, "\[dbo\]\.|\bdbo\.", "", RegexOptions.IgnoreCase)
        s = Regex.Replace(s, "\bSCOPE_IDENTITY\s*\(\s*\)|@@IDENTITY\b", "last_insert_rowid()", RegexOptions.IgnoreCase)
        If Regex.IsMatch(s, "^\s*CREATE\s+TABLE\b", RegexOptions.IgnoreCase) Then
            s = Regex.Replace(s, "\bint\s+IDENTITY\s*\(\s*1\s*,\s*1\s*\)(\s+NOT\s+NULL)?\s+PRIMARY\s+KEY", "INTEGER PRIMARY KEY AUTOINCREMENT", RegexOptions.IgnoreCase)
            s = Regex.Replace(s, "\(\s*max\s*\)", "", RegexOptions.IgnoreCase)
            s = Regex.Replace(s, "\b(nvarchar|nchar|ntext|varchar|char|text)\b(\s*\(\s*\d+\s*\))?", "$0 COLLATE NOCASE", RegexOptions.IgnoreCase)
        End If
        If hasParams Then s = Regex.Replace(s, "'(?:[^']|'')*'|@\w+", Function(m) If(m.Value(0) = "@"c, m.Value.ToLowerInvariant(), m.Value))
        Return s
    End Function

    Private Function Execute(text As String, params As Dictionary(Of String, Object)) As Result
        Dim res As New Result
        Using cmd = db.CreateCommand()
            cmd.CommandText = text
            If params IsNot Nothing Then
                For Each p In params
                    If Regex.IsMatch(text, Regex.Escape(p.Key) & "\b") Then cmd.Parameters.AddWithValue(p.Key, p.Value)
                Next
            End If
            Using r = cmd.ExecuteReader()
                If r.FieldCount = 0 Then
                    Select Case Regex.Match(text, "^\s*(\w+)").Groups(1).Value.ToUpperInvariant()
                        Case "INSERT" : res.Cmd = &HC3
                        Case "DELETE" : res.Cmd = &HC4
                        Case "UPDATE" : res.Cmd = &HC5
                    End Select
                    If res.Cmd <> 0 Then res.Count = r.RecordsAffected
                    Return res
                End If
                Dim decl(r.FieldCount - 1) As String
                For i = 0 To r.FieldCount - 1
                    decl(i) = r.GetDataTypeName(i)
                Next
                While r.Read()
                    Dim row(r.FieldCount - 1) As Object
                    r.GetValues(row)
                    res.Rows.Add(row)
                End While
                res.Cmd = &HC1
                res.Count = res.Rows.Count
                res.Columns = Enumerable.Range(0, r.FieldCount).Select(Function(i) New Column With {.Name = r.GetName(i), .Kind = Kind(decl(i), res.Rows.Select(Function(row) row(i)))}).ToList()
            End Using
        End Using
        Return res
    End Function

    ''' <summary>The SQL Server type of a column: from its declared type when it is a table column, else
    ''' (expressions such as COUNT or SUM, and INTEGER keys) from the values it holds.</summary>
    Private Function Kind(decl As String, values As IEnumerable(Of Object)) As String
        Dim base = Regex.Match(decl.ToLowerInvariant(), "^\w*").Value
        Select Case base
            Case "int", "bit", "money", "datetime" : Return base
            Case "smallmoney" : Return "money"
            Case "nvarchar", "nchar", "ntext", "varchar", "char", "text" : Return "nvarchar"
        End Select
        If values.Any(Function(v) TypeOf v Is Double) Then Return "float"
        If values.Any(Function(v) TypeOf v Is Long) Then Return If(values.All(Function(v) Not TypeOf v Is Long OrElse Math.Abs(CLng(v)) <= Integer.MaxValue), "int", "bigint")
        If values.Any(Function(v) TypeOf v Is String) Then Return "nvarchar"
        Return If(base = "integer", "int", If(base = "real", "float", "nvarchar"))
    End Function
End Module
