' Stand-in for SQL Server: splits a T-SQL batch into statements and changes only what SQLite can't run of the
' SQL the program sends: numbers glued to the next word (5and), dbo. prefixes, the old *= outer join, and text
' columns of CREATE TABLE (made COLLATE NOCASE so text compares without case, as under SQL Server's default collation).

Public Class Tok
    Public Text As String
    Public Kind As Char ' w = word, n = number, s = string, v = @variable, p = punctuation
    Public Space As Boolean ' whitespace before it
    Public Function U() As String
        Return Text.ToUpperInvariant()
    End Function
End Class

Public Module Translate

    Public Function Tokenize(sql As String) As List(Of Tok)
        Dim toks As New List(Of Tok)
        Dim i As Integer = 0
        Dim n As Integer = sql.Length
        Dim space As Boolean = False
        Dim at = Function(k As Integer) If(k < n, sql(k), ChrW(0))
        While i < n
            Dim c As Char = sql(i)
            If Char.IsWhiteSpace(c) Then space = True : i += 1 : Continue While
            If c = "-"c AndAlso at(i + 1) = "-"c Then
                While i < n AndAlso sql(i) <> vbLf : i += 1 : End While
                space = True : Continue While
            End If
            If c = "/"c AndAlso at(i + 1) = "*"c Then
                Dim e As Integer = sql.IndexOf("*/", i + 2)
                i = If(e < 0, n, e + 2) : space = True : Continue While
            End If
            Dim kind As Char
            Dim start As Integer = i
            If c = "'"c Then
                kind = "s"c : i += 1
                While i < n
                    If sql(i) = "'"c Then
                        If at(i + 1) = "'"c Then i += 2 Else i += 1 : Exit While
                    Else
                        i += 1
                    End If
                End While
            ElseIf c = "["c OrElse c = """"c Then
                kind = "w"c
                Dim e As Integer = sql.IndexOf(If(c = "["c, "]"c, """"c), i + 1)
                i = If(e < 0, n, e + 1)
            ElseIf Char.IsDigit(c) OrElse (c = "."c AndAlso Char.IsDigit(at(i + 1))) Then
                kind = "n"c
                While Char.IsDigit(at(i)) OrElse at(i) = "."c : i += 1 : End While
            ElseIf Char.IsLetter(c) OrElse c = "_"c OrElse c = "@"c OrElse c = "#"c Then
                kind = If(c = "@"c, "v"c, "w"c)
                i += 1
                While Char.IsLetterOrDigit(at(i)) OrElse at(i) = "_"c OrElse at(i) = "@"c OrElse at(i) = "#"c OrElse at(i) = "$"c : i += 1 : End While
            Else
                kind = "p"c
                Dim two As String = c & at(i + 1)
                ' Only *= is a two-character token here; the old right outer join =* that SQL
                ' Server also took splits into = and *, and OuterJoin never rewrites it.
                i += If(two = "*=" OrElse two = "!=" OrElse two = "<>" OrElse two = "<=" OrElse two = ">=" OrElse two = "||", 2, 1)
            End If
            toks.Add(New Tok With {.Text = sql.Substring(start, i - start), .Kind = kind, .Space = space})
            space = False
        End While
        Return toks
    End Function

    ' T-SQL needs no semicolons: a statement also ends where the next one's first keyword stands.
    Public Function SplitStatements(toks As List(Of Tok)) As List(Of List(Of Tok))
        Dim stmts As New List(Of List(Of Tok))
        Dim cur As New List(Of Tok)
        Dim depth As Integer = 0
        Dim caseDepth As Integer = 0
        Dim curHas = Function(word As String) cur.Exists(Function(t) t.Kind = "w"c AndAlso t.U() = word)
        For Each t In toks
            Dim starts As Boolean = False
            If t.Text = "(" Then depth += 1
            If t.Text = ")" Then depth -= 1
            If depth = 0 Then
                If t.Text = ";" Then
                    If cur.Count > 0 Then stmts.Add(cur) : cur = New List(Of Tok)
                    Continue For
                End If
                Dim first As String = If(cur.Count > 0, cur(0).U(), "")
                Dim prev As String = If(cur.Count > 0, cur(cur.Count - 1).U(), "")
                ' BEGIN (a block, not BEGIN TRAN), END and ELSE are statements of their own.
                If (first = "BEGIN" AndAlso t.U() <> "TRAN" AndAlso t.U() <> "TRANSACTION") OrElse first = "END" OrElse first = "ELSE" Then starts = True
                If t.Kind = "w"c Then
                    Select Case t.U()
                        Case "IF" ' not the IF of CREATE/DROP TABLE IF [NOT] EXISTS
                            starts = Array.IndexOf({"TABLE", "INDEX", "VIEW", "TRIGGER"}, prev) < 0
                        Case "INSERT", "UPDATE", "DELETE", "DECLARE", "CREATE", "DROP", "ALTER", "COMMIT", "ROLLBACK", "BEGIN", "PRINT", "EXEC", "EXECUTE"
                            starts = True
                        Case "CASE"
                            caseDepth += 1
                        Case "END"
                            If caseDepth > 0 Then caseDepth -= 1 Else starts = True
                        Case "ELSE"
                            If caseDepth = 0 Then starts = True
                        Case "SELECT"
                            starts = prev <> "UNION" AndAlso prev <> "ALL" AndAlso prev <> "EXCEPT" AndAlso prev <> "INTERSECT" AndAlso
                                Not (first = "INSERT" AndAlso Not curHas("VALUES") AndAlso Not curHas("SELECT"))
                        Case "SET"
                            starts = Not (first = "UPDATE" AndAlso Not curHas("SET"))
                    End Select
                End If
            End If
            If starts AndAlso cur.Count > 0 Then stmts.Add(cur) : cur = New List(Of Tok)
            cur.Add(t)
        Next
        If cur.Count > 0 Then stmts.Add(cur)
        Return stmts
    End Function

    Public Function Render(toks As IEnumerable(Of Tok)) As String
        Dim sb As New StringBuilder
        Dim prev As Tok = Nothing
        For Each t In toks
            If prev IsNot Nothing AndAlso (t.Space OrElse (prev.Kind = "n"c AndAlso t.Kind = "w"c)) Then sb.Append(" "c)
            sb.Append(If(t.Kind = "v"c, t.Text.ToLowerInvariant(), t.Text))
            prev = t
        Next
        Return sb.ToString()
    End Function

    Private Function W(text As String) As Tok
        Return New Tok With {.Text = text, .Kind = "w"c, .Space = True}
    End Function

    ' The statement as SQLite text.
    Public Function ToSqlite(stmt As List(Of Tok)) As String
        Dim s As New List(Of Tok)
        Dim isCreate As Boolean = stmt.Count > 1 AndAlso stmt(0).U() = "CREATE" AndAlso stmt(1).U() = "TABLE"
        For i As Integer = 0 To stmt.Count - 1
            Dim t As Tok = stmt(i)
            Dim nextText As String = If(i + 1 < stmt.Count, stmt(i + 1).Text, "")
            Dim u As String = t.U()
            If t.Kind = "w"c AndAlso u = "DBO" AndAlso nextText = "." Then i += 1 : Continue For
            If isCreate AndAlso t.Kind = "w"c AndAlso Array.IndexOf({"NVARCHAR", "VARCHAR", "NCHAR", "CHAR", "NTEXT", "TEXT"}, u) >= 0 Then
                If nextText = "(" AndAlso i + 3 < stmt.Count AndAlso stmt(i + 2).U() = "MAX" Then
                    s.Add(New Tok With {.Text = "ntext", .Kind = "w"c, .Space = t.Space}) : i += 3
                Else
                    s.Add(t)
                    If nextText = "(" Then s.Add(stmt(i + 1)) : s.Add(stmt(i + 2)) : s.Add(stmt(i + 3)) : i += 3
                End If
                ' SQLite's NOCASE folds only ASCII letters, so accented and other non-ASCII text
                ' still compares with case, unlike under SQL Server's default collation.
                s.Add(W("COLLATE")) : s.Add(W("NOCASE"))
                Continue For
            End If
            s.Add(t)
        Next
        If s.Exists(Function(t) t.Text = "*=") Then s = OuterJoin(s)
        Return Render(s)
    End Function

    ' Old outer join: FROM t1 a, t2 b WHERE ... a.x *= b.y ... becomes FROM t1 a LEFT JOIN t2 b ON a.x = b.y AND
    ' (the other conditions on b), so rows of a without a match stay, as the real server returned them.
    Private Function OuterJoin(s As List(Of Tok)) As List(Of Tok)
        Dim depth As Integer = 0
        Dim fromAt As Integer = -1, whereAt As Integer = -1, endAt As Integer = s.Count
        For i As Integer = 0 To s.Count - 1
            If s(i).Text = "(" Then depth += 1
            If s(i).Text = ")" Then depth -= 1
            If depth <> 0 OrElse s(i).Kind <> "w"c Then Continue For
            Dim u As String = s(i).U()
            If u = "FROM" AndAlso fromAt < 0 Then fromAt = i
            If u = "WHERE" AndAlso whereAt < 0 Then whereAt = i
            If (u = "ORDER" OrElse u = "GROUP") AndAlso whereAt >= 0 AndAlso endAt = s.Count Then endAt = i
        Next
        If fromAt < 0 OrElse whereAt < 0 Then Return s
        Dim tables = SplitAt(s.GetRange(fromAt + 1, whereAt - fromAt - 1), ",")
        Dim conds = SplitAt(s.GetRange(whereAt + 1, endAt - whereAt - 1), "AND")
        ' Only the first *= condition becomes a LEFT JOIN, whereas SQL Server took several in one
        ' query; any further *= stays in the text as written.
        Dim join = conds.Find(Function(c) c.Exists(Function(t) t.Text = "*="))
        Dim op As Integer = join.FindIndex(Function(t) t.Text = "*=")
        Dim outerAlias As String = join(0).U()
        Dim innerAlias As String = join(op + 1).U()
        Dim aliasOf = Function(tbl As List(Of Tok)) tbl(tbl.Count - 1).U()
        Dim outerTable = tables.Find(Function(tb) aliasOf(tb) = outerAlias)
        Dim innerTable = tables.Find(Function(tb) aliasOf(tb) = innerAlias)
        Dim onConds As New List(Of List(Of Tok))
        Dim whereConds As New List(Of List(Of Tok))
        For Each c In conds
            If c Is join Then
                join(op) = New Tok With {.Text = "=", .Kind = "p"c, .Space = True}
                onConds.Add(join)
            ElseIf c.Exists(Function(t) t.U() = innerAlias) Then
                onConds.Add(c)
            Else
                whereConds.Add(c)
            End If
        Next
        Dim r As New List(Of Tok)(s.GetRange(0, fromAt + 1))
        For Each tb In tables
            If tb IsNot outerTable AndAlso tb IsNot innerTable Then r.AddRange(tb) : r.Add(New Tok With {.Text = ",", .Kind = "p"c})
        Next
        r.AddRange(outerTable) : r.Add(W("LEFT")) : r.Add(W("JOIN")) : r.AddRange(innerTable) : r.Add(W("ON"))
        AddJoined(r, onConds)
        If whereConds.Count > 0 Then r.Add(W("WHERE")) : AddJoined(r, whereConds)
        r.AddRange(s.GetRange(endAt, s.Count - endAt))
        Return r
    End Function

    Private Sub AddJoined(r As List(Of Tok), parts As List(Of List(Of Tok)))
        For k As Integer = 0 To parts.Count - 1
            If k > 0 Then r.Add(W("AND"))
            r.AddRange(parts(k))
            r(r.Count - parts(k).Count).Space = True
        Next
    End Sub

    ' Splits tokens at a top-level separator (',' or the word AND).
    Private Function SplitAt(toks As List(Of Tok), sep As String) As List(Of List(Of Tok))
        Dim parts As New List(Of List(Of Tok))
        Dim cur As New List(Of Tok)
        Dim depth As Integer = 0
        For Each t In toks
            If t.Text = "(" Then depth += 1
            If t.Text = ")" Then depth -= 1
            If depth = 0 AndAlso t.U() = sep Then parts.Add(cur) : cur = New List(Of Tok) : Continue For
            cur.Add(t)
        Next
        parts.Add(cur)
        Return parts
    End Function
End Module
