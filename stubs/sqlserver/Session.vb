' Stand-in for SQL Server: one client connection. It answers the client's messages (pre-login, login, SQL batch,
' sp_executesql RPC, transaction requests, attention) and runs the statements on its own SQLite connection, with
' the T-SQL control flow the program sends (IF [NOT] EXISTS / ELSE, BEGIN ... END, DECLARE, SELECT @v = ...).

Public Class Session
    Private ReadOnly client As Net.Sockets.TcpClient
    Private ReadOnly cn As SqliteConnection
    Private ReadOnly vars As New Dictionary(Of String, Object)
    Private fmtOnly As Boolean
    Private inTransaction As Boolean

    ' A statement's outcome: a result set (Columns set) or a row count (-1 = none).
    Public Class Result
        Public Columns As List(Of ResultColumn)
        Public Rows As New List(Of Object())
        Public Count As Long = -1
        Public CurCmd As Integer
    End Class

    Public Sub New(client As Net.Sockets.TcpClient, cn As SqliteConnection)
        Me.client = client
        Me.cn = cn
    End Sub

    Public Sub Run()
        Try
            Dim io As New TdsStream(client.GetStream())
            Do
                Dim type, status As Byte
                Dim msg() As Byte = io.ReadMessage(type, status)
                If msg Is Nothing Then Exit Do
                If (status And 8) <> 0 Then EndTransaction("ROLLBACK") ' pooled connection reused
                Dim tw As New TokenWriter
                Select Case type
                    Case &H12 : io.Send(TdsStream.PreLoginReply()) : Continue Do
                    Case &H10 ' LOGIN7: any user is accepted; answer the client's TDS version
                        Dim version As UInteger = BitConverter.ToUInt32(msg, 4)
                        tw.LoginAck(If(version = &H74000004UI OrElse version = &H730B0003UI OrElse version = &H72090002UI, version, &H74000004UI))
                    Case &H1
                        Dim skip As Integer = BitConverter.ToInt32(msg, 0)
                        Batch(Encoding.Unicode.GetString(msg, skip, msg.Length - skip), tw)
                    Case &H3 : Rpc(msg, tw)
                    Case &HE : TransactionRequest(msg, tw)
                    Case &H6 : tw.Done(&H20, 0, 0) ' attention: the client's socket is locked while it waits for a reply, so it comes after the reply
                    Case Else
                        tw.ErrorToken(50000, 16, "The stand-in does not take TDS messages of type 0x" & Hex(type) & ".") : tw.Done(2, 0, 0)
                End Select
                io.Send(tw.ToArray())
            Loop
        Catch ex As IOException
        Catch ex As Exception
            Console.Error.WriteLine(ex.ToString())
        Finally
            cn.Dispose()
            client.Close()
        End Try
    End Sub

    ' sp_executesql: p1 = statement, p2 = parameter declarations, then the named parameters.
    Private Sub Rpc(msg() As Byte, tw As TokenWriter)
        Dim rd As New TdsReader(msg, BitConverter.ToInt32(msg, 0))
        Dim nameLength As Integer = rd.U16()
        Dim proc As String = If(nameLength = &HFFFF, If(rd.U16() = 10, "sp_executesql", "?"), rd.Ucs(nameLength))
        rd.U16()
        Dim sql As String = Nothing
        Dim params As New Dictionary(Of String, Object)
        Try
            Dim n As Integer = 0
            While Not rd.AtEnd
                Dim name As String = Nothing
                Dim value As Object = rd.Parameter(name)
                If n = 0 Then sql = CStr(value) Else If n > 1 Then params(name.ToLowerInvariant()) = value
                n += 1
            End While
        Catch ex As NotSupportedException
            tw.ErrorToken(50000, 16, ex.Message) : tw.Done(2, 0, 0) : Return
        End Try
        If Not proc.Equals("sp_executesql", StringComparison.OrdinalIgnoreCase) Then
            tw.ErrorToken(2812, 16, "Could not find stored procedure '" & proc & "'.") : tw.Done(2, 0, 0) : Return
        End If
        Batch(sql, tw, params)
    End Sub

    ' Transaction manager request: 5 = begin, 7 = commit, 8 = rollback.
    Private Sub TransactionRequest(msg() As Byte, tw As TokenWriter)
        Try
            Select Case BitConverter.ToUInt16(msg, BitConverter.ToInt32(msg, 0))
                Case 5 : Exec("BEGIN") : inTransaction = True
                Case 7 : EndTransaction("COMMIT")
                Case 8 : EndTransaction("ROLLBACK")
            End Select
            tw.Done(0, 0, 0)
        Catch ex As SqliteException
            tw.ErrorToken(50000, 16, ex.Message) : tw.Done(2, 0, 0)
        End Try
    End Sub

    Private Sub EndTransaction(sql As String)
        If inTransaction Then inTransaction = False : Exec(sql)
    End Sub

    Private Sub Exec(sql As String)
        Using cmd = cn.CreateCommand()
            cmd.CommandText = sql
            cmd.ExecuteNonQuery()
        End Using
    End Sub

    ' Runs a batch and writes its results; an error stops the batch and comes back as an ERROR token.
    Public Sub Batch(sql As String, tw As TokenWriter, Optional params As Dictionary(Of String, Object) = Nothing)
        Dim results As New List(Of Result)
        Dim failure As Exception = Nothing
        Try
            RunBatch(sql, results, params)
        Catch ex As Exception
            failure = ex
        End Try
        For i As Integer = 0 To results.Count - 1
            Dim r As Result = results(i)
            If r.Columns IsNot Nothing Then
                tw.ColMetadata(r.Columns)
                For Each row In r.Rows : tw.Row(r.Columns, row) : Next
            End If
            Dim more As Integer = If(i < results.Count - 1 OrElse failure IsNot Nothing, 1, 0)
            tw.Done(more Or If(r.Count >= 0, &H10, 0), r.CurCmd, Math.Max(r.Count, 0))
        Next
        If failure IsNot Nothing Then
            Dim number As Integer = 50000
            ' Every SQLite constraint failure (code 19) comes back as 2627, the number SQL Server
            ' uses for primary key and unique violations. SQL Server itself reports a NULL put
            ' into a NOT NULL column as 515, and a foreign key or check violation as 547.
            If TypeOf failure Is SqliteException AndAlso CType(failure, SqliteException).SqliteErrorCode = 19 Then number = 2627
            tw.ErrorToken(number, 16, failure.Message)
            tw.Done(2, 0, 0)
        ElseIf results.Count = 0 Then
            tw.Done(0, 0, 0)
        End If
    End Sub

    Public Sub RunBatch(sql As String, results As List(Of Result), Optional params As Dictionary(Of String, Object) = Nothing)
        vars.Clear()
        fmtOnly = False
        If params IsNot Nothing Then
            For Each p In params : vars(p.Key) = p.Value : Next
        End If
        Dim stmts = SplitStatements(Tokenize(sql))
        Dim i As Integer = 0
        While i < stmts.Count
            RunOne(stmts, i, False, results)
        End While
    End Sub

    ' Runs (or, when skip, only steps over) the statement or block at i.
    Private Sub RunOne(stmts As List(Of List(Of Tok)), ByRef i As Integer, skip As Boolean, results As List(Of Result))
        If i >= stmts.Count Then Throw New InvalidOperationException("Incorrect syntax near the end of the batch.")
        Dim s As List(Of Tok) = stmts(i)
        i += 1
        Select Case s(0).U()
            Case "IF"
                Dim yes As Boolean = False
                If Not skip Then yes = CLng(Scalar("SELECT CASE WHEN " & ToSqlite(s.GetRange(1, s.Count - 1)) & " THEN 1 ELSE 0 END")) = 1
                RunOne(stmts, i, skip OrElse Not yes, results)
                If i < stmts.Count AndAlso stmts(i)(0).U() = "ELSE" Then
                    i += 1
                    RunOne(stmts, i, skip OrElse yes, results)
                End If
            Case "BEGIN"
                If s.Count > 1 Then ' BEGIN TRAN
                    ' Here transactions do not nest. A second BEGIN TRAN reaches SQLite as BEGIN
                    ' inside an open transaction, and SQLite refuses it, so the batch stops with
                    ' an error. SQL Server instead raises @@TRANCOUNT and commits only at the
                    ' outermost COMMIT.
                    If Not skip Then Exec("BEGIN") : inTransaction = True
                    Return
                End If
                While i < stmts.Count AndAlso stmts(i)(0).U() <> "END"
                    RunOne(stmts, i, skip, results)
                End While
                i += 1
            Case Else
                If Not skip Then Statement(s, results)
        End Select
    End Sub

    Private Sub Statement(s As List(Of Tok), results As List(Of Result))
        Dim first As String = s(0).U()
        Dim second As String = If(s.Count > 1, s(1).U(), "")
        Select Case first
            Case "DECLARE"
                ' Only the variable names are taken, and every @name token in the statement is set
                ' to NULL. An initializer such as DECLARE @x INT = 5 is dropped here, while SQL
                ' Server assigns it.
                For Each t In s
                    If t.Kind = "v"c Then vars(t.Text.ToLowerInvariant()) = DBNull.Value
                Next
            ' SET NOCOUNT ON is ignored. Every INSERT, UPDATE and DELETE still reports its row
            ' count, whereas SQL Server leaves the count out.
            Case "SET"
                If s(1).Kind = "v"c Then
                    vars(s(1).Text.ToLowerInvariant()) = Scalar("SELECT " & ToSqlite(s.GetRange(3, s.Count - 3)))
                ElseIf second = "FMTONLY" Then
                    fmtOnly = s(2).U() = "ON"
                End If ' other SET options (NO_BROWSETABLE, NOCOUNT, ...) change nothing here
            Case "COMMIT", "ROLLBACK"
                ' A COMMIT or ROLLBACK with no open transaction does nothing here. SQL Server
                ' raises error 3902 for COMMIT and 3903 for ROLLBACK.
                EndTransaction(first)
            Case Else
                If first = "SELECT" AndAlso s(1).Kind = "v"c AndAlso s(2).Text = "=" Then
                    Assign(s)
                ElseIf first = "SELECT" OrElse Not fmtOnly Then
                    Dim sql As String = ToSqlite(s)
                    Try
                        results.Add(Query(sql, first))
                    Catch ex As SqliteException
                        Console.Error.WriteLine(ex.Message & " in: " & sql) ' shows what SQLite refused
                        Throw
                    End Try
                End If
        End Select
    End Sub

    ' SELECT @a = expr, @b = expr FROM ...: the last row's values go into the variables; no row leaves them.
    Private Sub Assign(s As List(Of Tok))
        Dim names As New List(Of String)
        Dim sel As New List(Of Tok) From {s(0)}
        Dim depth As Integer = 0
        Dim atItemStart As Boolean = True
        For k As Integer = 1 To s.Count - 1
            Dim t As Tok = s(k)
            If t.Text = "(" Then depth += 1
            If t.Text = ")" Then depth -= 1
            If depth = 0 AndAlso t.U() = "FROM" Then sel.AddRange(s.GetRange(k, s.Count - k)) : Exit For
            If atItemStart AndAlso t.Kind = "v"c Then names.Add(t.Text.ToLowerInvariant()) : k += 1 : atItemStart = False : Continue For
            sel.Add(t)
            atItemStart = depth = 0 AndAlso t.Text = ","
        Next
        Dim r As Result = Query(ToSqlite(sel), "SELECT")
        For Each row In r.Rows
            For k As Integer = 0 To names.Count - 1 : vars(names(k)) = row(k) : Next
        Next
    End Sub

    Private Function Command(sql As String) As SqliteCommand
        Dim cmd = cn.CreateCommand()
        cmd.CommandText = sql
        For Each v In vars
            Dim value As Object = v.Value
            If TypeOf value Is Boolean Then value = If(CBool(value), 1L, 0L)
            If TypeOf value Is Decimal Then value = CDbl(value)
            If TypeOf value Is Date Then value = CDate(value).ToString("yyyy-MM-ddTHH:mm:ss.fff")
            If TypeOf value Is Guid Then value = value.ToString()
            cmd.Parameters.AddWithValue(v.Key, value)
        Next
        Return cmd
    End Function

    Private Function Scalar(sql As String) As Object
        Using cmd = Command(sql)
            Return cmd.ExecuteScalar()
        End Using
    End Function

    Private Function Query(sql As String, first As String) As Result
        Dim r As New Result
        Using cmd = Command(sql)
            Using rd = cmd.ExecuteReader()
                If rd.FieldCount = 0 Then
                    Select Case first
                        Case "INSERT" : r.CurCmd = &HC3 : r.Count = rd.RecordsAffected
                        Case "DELETE" : r.CurCmd = &HC4 : r.Count = rd.RecordsAffected
                        Case "UPDATE" : r.CurCmd = &HC5 : r.Count = rd.RecordsAffected
                    End Select
                    Return r
                End If
                r.CurCmd = &HC1
                Dim n As Integer = rd.FieldCount
                If Not fmtOnly Then
                    While rd.Read()
                        Dim row(n - 1) As Object
                        rd.GetValues(row)
                        r.Rows.Add(row)
                    End While
                    r.Count = r.Rows.Count
                End If
                r.Columns = Columns(sql, rd, r.Rows)
            End Using
        End Using
        For Each row In r.Rows
            For k As Integer = 0 To r.Columns.Count - 1 : row(k) = ToKind(row(k), r.Columns(k).Kind) : Next
        Next
        Return r
    End Function

    ' The SQL Server type of each column: the type its table declares, else what its values hold.
    Private Function Columns(sql As String, rd As SqliteDataReader, rows As List(Of Object())) As List(Of ResultColumn)
        Dim declared(rd.FieldCount - 1) As String
        Dim st As sqlite3_stmt = Nothing
        If raw.sqlite3_prepare_v2(cn.Handle, sql, st) = 0 Then
            For k As Integer = 0 To rd.FieldCount - 1 : declared(k) = raw.sqlite3_column_decltype(st, k).utf8_to_string() : Next
        End If
        st?.Dispose()
        Dim cols As New List(Of ResultColumn)
        For k As Integer = 0 To rd.FieldCount - 1
            Dim c As New ResultColumn With {.Name = rd.GetName(k), .Kind = ColumnKind.NVarChar, .Size = 4000}
            Dim d As String = If(declared(k), "").ToLowerInvariant()
            Dim m As Match = Regex.Match(d, "\((\d+)")
            If d.Contains("bigint") Then
                c.Kind = ColumnKind.Int8
            ElseIf d.Contains("int") Then
                c.Kind = ColumnKind.Int4
            ElseIf d.StartsWith("bit") Then
                c.Kind = ColumnKind.Bit
            ElseIf d.Contains("float") OrElse d.Contains("real") OrElse d.Contains("doub") OrElse d.Contains("dec") OrElse d.Contains("num") OrElse d.Contains("money") Then
                c.Kind = ColumnKind.Float
            ElseIf d.Contains("date") OrElse d.Contains("time") Then
                c.Kind = ColumnKind.DateTime
            ElseIf d.Contains("char") OrElse d.Contains("text") Then
                c.Size = If(m.Success AndAlso CInt(m.Groups(1).Value) <= 4000, CInt(m.Groups(1).Value), 0)
            ElseIf d.Contains("bin") OrElse d.Contains("image") OrElse d.Contains("blob") Then
                c.Kind = ColumnKind.VarBinary
            Else ' an expression: judge by its values
                Dim ordinal As Integer = k
                Dim values = rows.Select(Function(row) row(ordinal)).Where(Function(v) Not TypeOf v Is DBNull).ToList()
                If values.Count > 0 AndAlso values.All(Function(v) TypeOf v Is Long) Then
                    c.Kind = If(values.All(Function(v) CLng(v) >= Integer.MinValue AndAlso CLng(v) <= Integer.MaxValue), ColumnKind.Int4, ColumnKind.Int8)
                ElseIf values.Count > 0 AndAlso values.All(Function(v) TypeOf v Is Long OrElse TypeOf v Is Double) Then
                    c.Kind = ColumnKind.Float
                ElseIf values.Count > 0 AndAlso values.All(Function(v) TypeOf v Is Byte()) Then
                    c.Kind = ColumnKind.VarBinary
                ElseIf values.Exists(Function(v) v.ToString().Length > 4000) Then
                    c.Size = 0
                End If
            End If
            cols.Add(c)
        Next
        Return cols
    End Function

    ' A SQLite value as the column's kind; a value that doesn't convert goes out as NULL.
    Private Shared Function ToKind(v As Object, kind As ColumnKind) As Object
        If TypeOf v Is DBNull Then Return v
        Try
            Select Case kind
                Case ColumnKind.Int4 : Return Convert.ToInt32(v, Globalization.CultureInfo.InvariantCulture)
                Case ColumnKind.Int8 : Return Convert.ToInt64(v, Globalization.CultureInfo.InvariantCulture)
                Case ColumnKind.Bit : Return Convert.ToInt64(v, Globalization.CultureInfo.InvariantCulture) <> 0
                Case ColumnKind.Float : Return Convert.ToDouble(v, Globalization.CultureInfo.InvariantCulture)
                Case ColumnKind.DateTime : Return Date.Parse(CStr(v), Globalization.CultureInfo.InvariantCulture)
                Case ColumnKind.VarBinary : Return If(TypeOf v Is Byte(), v, Encoding.UTF8.GetBytes(v.ToString()))
                Case Else : Return If(TypeOf v Is Byte(), Encoding.UTF8.GetString(CType(v, Byte())), Convert.ToString(v, Globalization.CultureInfo.InvariantCulture))
            End Select
        Catch ex As Exception When TypeOf ex Is FormatException OrElse TypeOf ex Is InvalidCastException OrElse TypeOf ex Is OverflowException
            Return DBNull.Value
        End Try
    End Function
End Class
