' One client connection of the SQL Server stand-in: reads TDS 7.4 messages and answers them (MS-TDS).

Public Class Session
    Private ReadOnly client As TcpClient
    Private ReadOnly net As NetworkStream
    Private packetSize As Integer = 4096
    ' SQL_Latin1_General_CP1_CI_AS, SQL Server's default collation
    Private Shared ReadOnly Collation As Byte() = {&H9, &H4, &HD0, &H0, &H34}

    Public Sub New(c As TcpClient)
        client = c
        net = c.GetStream()
    End Sub

    Public Sub Serve()
        Try
            Do
                Dim type As Byte
                Dim msg = ReadMessage(type)
                Dim o As New BinaryWriter(New MemoryStream)
                Select Case type
                    Case &H12 : PreLogin(o)
                    Case &H10 : Login(msg, o)
                    Case &H1 : Batch(msg, o)
                    Case &H3 : Rpc(msg, o)
                    ' Every reply is complete before the next message is read, so nothing is
                    ' running for the acknowledgement to stop, whereas SQL Server cancels the
                    ' request under way.
                    Case &H6 : Done(o, &HFD, &H20, 0, 0) ' ATTENTION: acknowledged
                    ' Any other message type, such as the transaction manager request that
                    ' SqlClient sends for BeginTransaction, ends the connection here, while SQL
                    ' Server answers it.
                    Case Else : Throw New NotSupportedException("TDS packet type " & type)
                End Select
                Send(o)
            Loop
        Catch ex As Exception
            If Not TypeOf ex Is IOException Then Console.Error.WriteLine("sqlserver: " & ex.Message)
        End Try
        client.Close()
    End Sub

    ''' <summary>Reads packets up to the one marked end-of-message; gives their joined payloads.</summary>
    Private Function ReadMessage(ByRef type As Byte) As Byte()
        Dim m As New MemoryStream, head(7) As Byte
        Do
            net.ReadExactly(head)
            type = head(0)
            Dim body(head(2) * 256 + head(3) - 9) As Byte
            net.ReadExactly(body)
            m.Write(body)
        Loop Until (head(1) And 1) = 1
        Return m.ToArray()
    End Function

    ''' <summary>Sends a reply (packet type 4), cut into packets no longer than the negotiated size.</summary>
    Private Sub Send(o As BinaryWriter)
        Dim data = CType(o.BaseStream, MemoryStream).ToArray()
        Dim pos = 0, id = 1
        Do
            Dim n = Math.Min(packetSize - 8, data.Length - pos)
            Dim head As Byte() = {4, If(pos + n = data.Length, 1, 0), (n + 8) >> 8, (n + 8) And 255, 0, 0, id And 255, 0}
            net.Write(head)
            net.Write(data, pos, n)
            pos += n
            id += 1
        Loop Until pos = data.Length
    End Sub

    ''' <summary>PRELOGIN: version, encryption NOT_SUP (no TLS), no instance, no MARS.</summary>
    Private Sub PreLogin(o As BinaryWriter)
        o.Write(New Byte() {0, 0, 21, 0, 6, 1, 0, 27, 0, 1, 2, 0, 28, 0, 1, 4, 0, 29, 0, 1, &HFF,
                            11, 0, 0, 0, 0, 0, 2, 0, 0})
    End Sub

    ''' <summary>LOGIN7, any login: database, collation, LOGINACK (TDS 7.4), packet size, DONE.</summary>
    Private Sub Login(msg As Byte(), o As BinaryWriter)
        ' Any database name is accepted and echoed back, and every name shares the one SQLite
        ' file, whereas SQL Server refuses a login to a database it does not have.
        Dim db = Encoding.Unicode.GetString(msg, BitConverter.ToUInt16(msg, 68), BitConverter.ToUInt16(msg, 70) * 2)
        Dim size = BitConverter.ToInt32(msg, 8)
        If size < 512 OrElse size > 32767 Then size = 4096
        Env(o, 1, If(db = "", "master", db), "master")
        Env(o, 7, Collation, New Byte() {})
        Dim ack As New BinaryWriter(New MemoryStream)
        ack.Write(New Byte() {1, &H74, 0, 0, 4})
        BVar(ack, "Microsoft SQL Server")
        ack.Write(New Byte() {11, 0, 0, 0})
        Token(o, &HAD, ack)
        Env(o, 4, size.ToString(), packetSize.ToString())
        Done(o, &HFD, 0, 0, 0)
        packetSize = size
    End Sub

    ''' <summary>SQL batch: ALL_HEADERS, then the text.</summary>
    Private Sub Batch(msg As Byte(), o As BinaryWriter)
        Dim skip = BitConverter.ToInt32(msg, 0)
        Reply(o, Encoding.Unicode.GetString(msg, skip, msg.Length - skip), Nothing, &HFD)
    End Sub

    ''' <summary>RPC: only sp_executesql (ProcID 10): statement, declarations, then the named parameters.</summary>
    Private Sub Rpc(msg As Byte(), o As BinaryWriter)
        Dim r As New BinaryReader(New MemoryStream(msg))
        r.ReadBytes(r.ReadInt32() - 4)
        Dim nameLen = r.ReadUInt16()
        Dim proc = If(nameLen = &HFFFF, r.ReadUInt16(), Encoding.Unicode.GetString(r.ReadBytes(nameLen * 2)))
        r.ReadUInt16()
        Dim sql As Object = Nothing, params As New Dictionary(Of String, Object)
        While r.BaseStream.Position < msg.Length
            Dim name = Encoding.Unicode.GetString(r.ReadBytes(r.ReadByte() * 2))
            r.ReadByte()
            Dim value = ReadValue(r)
            If name <> "" Then
                params(name.ToLowerInvariant()) = value
            ElseIf sql Is Nothing Then
                sql = value
            End If
        End While
        If proc.Equals(10US) Then
            Reply(o, sql, params, &HFF)
        Else
            [Error](o, "The stand-in runs only sp_executesql, not " & proc.ToString())
            Done(o, &HFF, 3, 0, 0)
        End If
        o.Write(CByte(&H79))
        o.Write(0)
        Done(o, &HFE, 0, 0, 0)
    End Sub

    ''' <summary>Runs the statements; each gives its rows and a DONE (DONEINPROC inside an RPC) with its count.</summary>
    Private Sub Reply(o As BinaryWriter, sql As String, params As Dictionary(Of String, Object), tok As Byte)
        Dim err As String = Nothing
        Dim results = Engine.Run(sql, params, err)
        Dim inProc = If(tok = &HFF, 1, 0)
        For i = 0 To results.Count - 1
            Dim res = results(i)
            If res.Columns IsNot Nothing Then Rows(o, res)
            Dim more = If(i < results.Count - 1 OrElse err IsNot Nothing, 1, inProc)
            Done(o, tok, more Or If(res.Count >= 0, &H10, 0), res.Cmd, Math.Max(res.Count, 0))
        Next
        If err IsNot Nothing Then
            [Error](o, err)
            Done(o, tok, 2 Or inProc, 0, 0)
        ElseIf results.Count = 0 AndAlso inProc = 0 Then
            Done(o, tok, 0, 0, 0)
        End If
    End Sub

    ''' <summary>COLMETADATA and one ROW per row; strings go as nvarchar(max) (PLP).</summary>
    Private Sub Rows(o As BinaryWriter, res As Result)
        o.Write(CByte(&H81))
        o.Write(CUShort(res.Columns.Count))
        For Each c In res.Columns
            o.Write(0)
            o.Write(CUShort(1))
            Select Case c.Kind
                Case "int" : o.Write(New Byte() {&H26, 4})
                Case "bigint" : o.Write(New Byte() {&H26, 8})
                Case "bit" : o.Write(New Byte() {&H68, 1})
                Case "money" : o.Write(New Byte() {&H6E, 8})
                Case "datetime" : o.Write(New Byte() {&H6F, 8})
                Case "float" : o.Write(New Byte() {&H6D, 8})
                Case Else : o.Write(New Byte() {&HE7, &HFF, &HFF}) : o.Write(Collation)
            End Select
            BVar(o, Left(c.Name, 128))
        Next
        For Each row In res.Rows
            o.Write(CByte(&HD1))
            For i = 0 To row.Length - 1
                Dim v = row(i)
                If res.Columns(i).Kind = "nvarchar" Then
                    If v Is DBNull.Value Then
                        o.Write(ULong.MaxValue)
                    Else
                        Dim b = Encoding.Unicode.GetBytes(Convert.ToString(v, CultureInfo.InvariantCulture))
                        o.Write(CULng(b.Length))
                        If b.Length > 0 Then o.Write(b.Length) : o.Write(b)
                        o.Write(0)
                    End If
                ElseIf v Is DBNull.Value Then
                    o.Write(CByte(0))
                Else
                    Select Case res.Columns(i).Kind
                        Case "int" : o.Write(CByte(4)) : o.Write(Convert.ToInt32(v))
                        Case "bigint" : o.Write(CByte(8)) : o.Write(Convert.ToInt64(v))
                        Case "bit" : o.Write(CByte(1)) : o.Write(CByte(If(Convert.ToBoolean(v), 1, 0)))
                        Case "float" : o.Write(CByte(8)) : o.Write(Convert.ToDouble(v, CultureInfo.InvariantCulture))
                        Case "money"
                            Dim m = CLng(Math.Round(Convert.ToDecimal(v, CultureInfo.InvariantCulture) * 10000D))
                            o.Write(CByte(8)) : o.Write(CInt(m >> 32)) : o.Write(CUInt(m And &HFFFFFFFFL))
                        Case "datetime"
                            Dim d = DateTime.Parse(CStr(v), CultureInfo.InvariantCulture)
                            o.Write(CByte(8))
                            o.Write((d.Date - New DateTime(1900, 1, 1)).Days)
                            o.Write(CUInt(Math.Round(d.TimeOfDay.TotalMilliseconds * 0.3)))
                    End Select
                End If
            Next
        Next
    End Sub

    ''' <summary>An RPC parameter value (TYPE_INFO then data) as SQLite takes it: integers (bit as 0/1),
    ''' doubles (money, float), text (dates as yyyy-MM-dd HH:mm:ss.fff) or DBNull.</summary>
    Private Function ReadValue(r As BinaryReader) As Object
        Dim type = r.ReadByte()
        If type = &HE7 Then ' NVARCHAR: short, or PLP when declared MAX
            Dim max = r.ReadUInt16()
            r.ReadBytes(5)
            If max <> &HFFFF Then
                Dim n = r.ReadUInt16()
                Return If(n = &HFFFF, DBNull.Value, Encoding.Unicode.GetString(r.ReadBytes(n)))
            End If
            If r.ReadUInt64() = ULong.MaxValue Then Return DBNull.Value
            Dim m As New MemoryStream
            Do
                Dim n = r.ReadInt32()
                If n = 0 Then Return Encoding.Unicode.GetString(m.ToArray())
                m.Write(r.ReadBytes(n))
            Loop
        End If
        r.ReadByte()
        Dim len = r.ReadByte()
        If len = 0 Then Return DBNull.Value
        Select Case type
            Case &H26 : Return If(len = 4, CLng(r.ReadInt32()), r.ReadInt64()) ' INTN
            Case &H68 : Return CLng(r.ReadByte()) ' BITN
            Case &H6D : Return If(len = 4, CDbl(r.ReadSingle()), r.ReadDouble()) ' FLTN
            Case &H6E : Return CDbl(((CLng(r.ReadInt32()) << 32) Or r.ReadUInt32()) / 10000D) ' MONEYN
            Case &H6F ' DATETIMN: days since 1900, then 1/300 s
                Dim d = New DateTime(1900, 1, 1).AddDays(r.ReadInt32())
                Return d.AddMilliseconds(Math.Round(r.ReadUInt32() / 0.3)).ToString("yyyy-MM-dd HH:mm:ss.fff", CultureInfo.InvariantCulture)
        End Select
        ' Any other parameter type, such as decimal or varbinary, throws here and so closes the
        ' connection, while SQL Server accepts them.
        Throw New NotSupportedException("TDS parameter type &H" & Hex(type))
    End Function

    Private Sub Done(o As BinaryWriter, tok As Byte, status As Integer, cmd As Integer, count As Long)
        o.Write(tok)
        o.Write(CUShort(status))
        o.Write(CUShort(cmd))
        o.Write(count)
    End Sub

    Private Sub [Error](o As BinaryWriter, message As String)
        Dim w As New BinaryWriter(New MemoryStream)
        ' Every failure goes out with this same fixed number, state and class, whatever SQLite
        ' reported, whereas SQL Server sends a number of its own for each error, which the client
        ' exposes as SqlException.Number.
        w.Write(50000)
        w.Write(New Byte() {1, 16})
        w.Write(CUShort(message.Length))
        w.Write(Encoding.Unicode.GetBytes(message))
        BVar(w, "sqlserver")
        BVar(w, "")
        w.Write(1)
        Token(o, &HAA, w)
    End Sub

    ''' <summary>ENVCHANGE; string values go as B_VARCHAR, byte values as B_VARBYTE.</summary>
    Private Sub Env(o As BinaryWriter, type As Byte, newValue As Object, oldValue As Object)
        Dim w As New BinaryWriter(New MemoryStream)
        w.Write(type)
        For Each v In {newValue, oldValue}
            w.Write(CByte(v.Length))
            w.Write(If(TypeOf v Is String, Encoding.Unicode.GetBytes(CStr(v)), v))
        Next
        Token(o, &HE3, w)
    End Sub

    Private Sub Token(o As BinaryWriter, tok As Byte, body As BinaryWriter)
        Dim b = CType(body.BaseStream, MemoryStream).ToArray()
        o.Write(tok)
        o.Write(CUShort(b.Length))
        o.Write(b)
    End Sub

    Private Sub BVar(w As BinaryWriter, s As String)
        w.Write(CByte(s.Length))
        w.Write(Encoding.Unicode.GetBytes(s))
    End Sub
End Class
