' Stand-in for SQL Server written for this project (SAV72Pedidos): not SQL Server itself.
' This file reads T-SQL text: splits it into statements and rewrites what SQLite does not take.
Imports System.Collections.Generic
Imports System.Globalization
Imports System.Text

''' <summary>
''' Reads T-SQL batches for a SQLite-backed imitation of SQL Server. Tokenize turns the text into
''' tokens, SplitStatements cuts them into statements, and Translate rewrites each statement into
''' SQLite text with its parameter names, or records a SET option. Forms not handled here pass
''' through unchanged, for SQLite to accept or reject.
''' </summary>
Friend Enum TokKind
    Space
    Word
    Quoted
    Str
    Num
    Param
    Op
End Enum

Friend Class Tok
    Public Kind As TokKind
    Public Text As String
    Public Value As String

    Public Sub New(kind As TokKind, text As String, value As String)
        Me.Kind = kind : Me.Text = text : Me.Value = value
    End Sub

    Public Function IsWord(w As String) As Boolean
        Return Kind = TokKind.Word AndAlso String.Equals(Value, w, StringComparison.OrdinalIgnoreCase)
    End Function

    Public Function IsOp(s As String) As Boolean
        Return Kind = TokKind.Op AndAlso Text = s
    End Function

    Public ReadOnly Property IsName As Boolean
        Get
            Return Kind = TokKind.Word OrElse Kind = TokKind.Quoted
        End Get
    End Property
End Class

' One statement ready for SQLite.
Friend Class SqlStatement
    Public Kind As String = ""                 ' first keyword in upper case (SELECT, INSERT, SET...)
    Public Sql As String = ""                  ' SQLite text; empty: nothing to run
    Public Params As New List(Of String)       ' parameter names used (lower case, without @)
    Public DateParams As New HashSet(Of String) ' parameters compared with a datetime column
    Public SetOption As String = ""
    Public SetValue As String = ""
End Class

Friend Module TSql

    Private ReadOnly Starters As New HashSet(Of String)(StringComparer.OrdinalIgnoreCase) From {
        "select", "insert", "update", "delete", "set", "create", "drop", "alter", "begin", "commit", "rollback", "use", "print"}
    Private ReadOnly CompareOps As New HashSet(Of String) From {"=", "<", ">", "<=", ">=", "<>", "!=", "!<", "!>"}

    Public Function Quote(s As String) As String
        Return "'" & s.Replace("'", "''") & "'"
    End Function

    Private Function IsWordChar(c As Char) As Boolean
        Return Char.IsLetterOrDigit(c) OrElse c = "_"c OrElse c = "$"c OrElse c = "#"c OrElse c = "@"c
    End Function

    Public Function Tokenize(sql As String) As List(Of Tok)
        Dim list As New List(Of Tok)
        Dim n = sql.Length
        Dim i = 0
        While i < n
            Dim c = sql(i)
            Dim start = i
            If Char.IsWhiteSpace(c) Then
                While i < n AndAlso Char.IsWhiteSpace(sql(i)) : i += 1 : End While
                list.Add(New Tok(TokKind.Space, " ", " "))
            ElseIf c = "-"c AndAlso i + 1 < n AndAlso sql(i + 1) = "-"c Then
                While i < n AndAlso sql(i) <> ChrW(10) : i += 1 : End While
                list.Add(New Tok(TokKind.Space, " ", " "))
            ElseIf c = "/"c AndAlso i + 1 < n AndAlso sql(i + 1) = "*"c Then
                Dim e = sql.IndexOf("*/", i + 2, StringComparison.Ordinal)
                i = If(e < 0, n, e + 2)
                list.Add(New Tok(TokKind.Space, " ", " "))
            ElseIf c = "'"c OrElse ((c = "N"c OrElse c = "n"c) AndAlso i + 1 < n AndAlso sql(i + 1) = "'"c) Then
                If c <> "'"c Then i += 1
                i += 1
                Dim sb As New StringBuilder
                Dim closed = False
                While i < n AndAlso Not closed
                    If sql(i) = "'"c Then
                        If i + 1 < n AndAlso sql(i + 1) = "'"c Then
                            sb.Append("'"c) : i += 2
                        Else
                            closed = True : i += 1
                        End If
                    Else
                        sb.Append(sql(i)) : i += 1
                    End If
                End While
                If Not closed Then Throw New Exception("Unclosed quotation mark after the character string '" & sb.ToString() & "'.")
                list.Add(New Tok(TokKind.Str, Quote(sb.ToString()), sb.ToString()))
            ElseIf c = "["c OrElse c = """"c Then
                Dim close = If(c = "["c, "]"c, """"c)
                i += 1
                Dim sb As New StringBuilder
                Dim closed = False
                While i < n AndAlso Not closed
                    If sql(i) = close Then
                        If i + 1 < n AndAlso sql(i + 1) = close Then
                            sb.Append(close) : i += 2
                        Else
                            closed = True : i += 1
                        End If
                    Else
                        sb.Append(sql(i)) : i += 1
                    End If
                End While
                ' A bracketed or double-quoted name with no closing mark takes the rest of the
                ' text and raises no error. SQL Server reports an unclosed quotation mark in that
                ' case.
                list.Add(New Tok(TokKind.Quoted, "[" & sb.ToString().Replace("]", "]]") & "]", sb.ToString()))
            ElseIf c = "@"c Then
                i += 1
                If i < n AndAlso sql(i) = "@"c Then i += 1
                While i < n AndAlso IsWordChar(sql(i)) : i += 1 : End While
                list.Add(New Tok(TokKind.Param, sql.Substring(start, i - start), sql.Substring(start + 1, i - start - 1)))
            ElseIf Char.IsDigit(c) OrElse (c = "."c AndAlso i + 1 < n AndAlso Char.IsDigit(sql(i + 1))) Then
                If c = "0"c AndAlso i + 1 < n AndAlso (sql(i + 1) = "x"c OrElse sql(i + 1) = "X"c) Then
                    i += 2
                    While i < n AndAlso Uri.IsHexDigit(sql(i)) : i += 1 : End While
                Else
                    While i < n AndAlso (Char.IsDigit(sql(i)) OrElse sql(i) = "."c) : i += 1 : End While
                    If i < n AndAlso (sql(i) = "e"c OrElse sql(i) = "E"c) Then
                        Dim j = i + 1
                        If j < n AndAlso (sql(j) = "+"c OrElse sql(j) = "-"c) Then j += 1
                        If j < n AndAlso Char.IsDigit(sql(j)) Then
                            i = j
                            While i < n AndAlso Char.IsDigit(sql(i)) : i += 1 : End While
                        End If
                    End If
                End If
                list.Add(New Tok(TokKind.Num, sql.Substring(start, i - start), sql.Substring(start, i - start)))
            ElseIf Char.IsLetter(c) OrElse c = "_"c OrElse c = "#"c Then
                While i < n AndAlso IsWordChar(sql(i)) : i += 1 : End While
                Dim w = sql.Substring(start, i - start)
                list.Add(New Tok(TokKind.Word, w, w))
            Else
                Dim two = If(i + 1 < n, sql.Substring(i, 2), "")
                If two = "<>" OrElse two = "!=" OrElse two = "<=" OrElse two = ">=" OrElse two = "!<" OrElse two = "!>" OrElse two = "||" Then
                    i += 2
                Else
                    i += 1
                End If
                Dim op = sql.Substring(start, i - start)
                list.Add(New Tok(TokKind.Op, op, op))
            End If
        End While
        Return list
    End Function

    ' Splits a batch into statements: at ';', and where T-SQL starts a new statement without one.
    Public Function SplitStatements(tokens As List(Of Tok)) As List(Of List(Of Tok))
        Dim result As New List(Of List(Of Tok))
        Dim cur As New List(Of Tok)
        Dim depth = 0
        Dim first As String = Nothing
        Dim setSeen = False
        For Each t In tokens
            If depth = 0 AndAlso t.IsOp(";") Then
                If first IsNot Nothing Then result.Add(cur)
                cur = New List(Of Tok) : first = Nothing : setSeen = False
                Continue For
            End If
            If depth = 0 AndAlso t.Kind = TokKind.Word AndAlso first IsNot Nothing Then
                Dim w = t.Value.ToLowerInvariant()
                Dim startsNew = False
                If first = "set" AndAlso Starters.Contains(w) Then startsNew = True
                If w = "set" AndAlso first <> "set" Then
                    If first = "update" AndAlso Not setSeen Then setSeen = True Else startsNew = True
                End If
                If startsNew Then
                    result.Add(cur)
                    cur = New List(Of Tok) : first = Nothing : setSeen = False
                End If
            End If
            If t.IsOp("(") Then depth += 1
            If t.IsOp(")") Then depth -= 1
            If first Is Nothing AndAlso t.Kind <> TokKind.Space Then first = If(t.Kind = TokKind.Word, t.Value.ToLowerInvariant(), "?")
            cur.Add(t)
        Next
        If first IsNot Nothing Then result.Add(cur)
        Return result
    End Function

    Private Class Ctx
        Public T As List(Of Tok)
        Public St As SqlStatement
        Public DateCols As ICollection(Of String)
        Public Db As String
    End Class

    Private Function NextSig(t As List(Of Tok), i As Integer) As Integer
        Dim j = i + 1
        While j < t.Count AndAlso t(j).Kind = TokKind.Space : j += 1 : End While
        Return If(j < t.Count, j, -1)
    End Function

    Private Function MatchParen(t As List(Of Tok), open As Integer) As Integer
        Dim depth = 0
        For j = open To t.Count - 1
            If t(j).IsOp("(") Then depth += 1
            If t(j).IsOp(")") Then
                depth -= 1
                If depth = 0 Then Return j
            End If
        Next
        Throw New Exception("Incorrect syntax: missing ')'.")
    End Function

    ' Positions of the open parenthesis, each top-level comma and the close parenthesis.
    Private Function ArgBounds(t As List(Of Tok), open As Integer, close As Integer) As List(Of Integer)
        Dim bounds As New List(Of Integer) From {open}
        Dim depth = 0
        For j = open + 1 To close - 1
            If t(j).IsOp("(") Then depth += 1
            If t(j).IsOp(")") Then depth -= 1
            If depth = 0 AndAlso t(j).IsOp(",") Then bounds.Add(j)
        Next
        bounds.Add(close)
        Return bounds
    End Function

    Private Function SigTokens(t As List(Of Tok), a As Integer, b As Integer) As List(Of Tok)
        Dim l As New List(Of Tok)
        For j = a To b - 1
            If t(j).Kind <> TokKind.Space Then l.Add(t(j))
        Next
        Return l
    End Function

    Public Function Translate(tokens As List(Of Tok), dateCols As ICollection(Of String), db As String) As SqlStatement
        Dim st As New SqlStatement
        Dim t As New List(Of Tok)(tokens)
        While t.Count > 0 AndAlso t(0).Kind = TokKind.Space : t.RemoveAt(0) : End While
        While t.Count > 0 AndAlso t(t.Count - 1).Kind = TokKind.Space : t.RemoveAt(t.Count - 1) : End While
        If t.Count = 0 Then Return st
        Dim c As New Ctx With {.T = t, .St = st, .DateCols = dateCols, .Db = db}
        st.Kind = If(t(0).Kind = TokKind.Word, t(0).Value.ToUpperInvariant(), "")
        Dim sb As New StringBuilder
        Dim j = NextSig(t, 0)
        Select Case st.Kind
            Case "SET"
                If j >= 0 Then
                    st.SetOption = t(j).Value.ToUpperInvariant()
                    Dim v As New StringBuilder
                    For k = j + 1 To t.Count - 1 : v.Append(t(k).Text) : Next
                    st.SetValue = v.ToString().Trim().ToUpperInvariant()
                End If
                Return st
            ' USE selects no database and PRINT sends no message to the client, unlike SQL Server.
            Case "USE", "PRINT", "BEGIN", "COMMIT", "ROLLBACK", "SAVE"
                ' Nothing to run. Transactions are not kept apart: every session shares one SQLite connection.
                Return st
            Case "CREATE"
                ' CREATE DATABASE is accepted and does nothing, even if the name already exists,
                ' where SQL Server would create the database or fail.
                If j >= 0 AndAlso t(j).IsWord("database") Then Return st
                If j >= 0 AndAlso t(j).IsWord("table") Then
                    TranslateCreateTable(c, j)
                    Return st
                End If
            Case "DELETE"
                sb.Append("DELETE ")
                If j >= 0 AndAlso Not t(j).IsWord("from") Then sb.Append("FROM ")
                Emit(c, 1, t.Count, sb)
                st.Sql = sb.ToString()
                Return st
            Case "INSERT"
                sb.Append("INSERT ")
                If j >= 0 AndAlso Not t(j).IsWord("into") Then sb.Append("INTO ")
                Emit(c, 1, t.Count, sb)
                st.Sql = sb.ToString()
                Return st
            Case "SELECT"
                ' SELECT [DISTINCT] TOP n ... -> SELECT ... LIMIT n
                Dim k = j
                If k >= 0 AndAlso (t(k).IsWord("distinct") OrElse t(k).IsWord("all")) Then k = NextSig(t, k)
                If k >= 0 AndAlso t(k).IsWord("top") Then
                    Dim m = NextSig(t, k)
                    Dim limit As String = Nothing
                    Dim after = -1
                    If m >= 0 AndAlso t(m).Kind = TokKind.Num Then
                        limit = t(m).Text : after = m + 1
                    ElseIf m >= 0 AndAlso t(m).IsOp("(") Then
                        Dim close = MatchParen(t, m)
                        Dim inner As New StringBuilder
                        Emit(c, m + 1, close, inner)
                        limit = inner.ToString() : after = close + 1
                    End If
                    If limit IsNot Nothing Then
                        Dim p = NextSig(t, after - 1)
                        ' PERCENT is dropped and n is used as a row count, so TOP 10 PERCENT
                        ' returns at most 10 rows. SQL Server would return 10 percent of the rows.
                        If p >= 0 AndAlso t(p).IsWord("percent") Then after = p + 1
                        Emit(c, 0, k, sb)
                        Emit(c, after, t.Count, sb)
                        sb.Append(" LIMIT ").Append(limit)
                        st.Sql = sb.ToString()
                        Return st
                    End If
                End If
        End Select
        Emit(c, 0, t.Count, sb)
        st.Sql = sb.ToString()
        Return st
    End Function

    ' Writes tokens a..b-1 as SQLite text.
    Private Sub Emit(c As Ctx, a As Integer, b As Integer, sb As StringBuilder)
        Dim t = c.T
        Dim i = a
        While i < b
            Dim k = t(i)
            Select Case k.Kind
                Case TokKind.Space
                    sb.Append(" "c)
                Case TokKind.Str
                    Dim v = k.Value
                    If InDateContext(c, i) Then v = SqlDates.NormalizeText(v)
                    sb.Append(Quote(v))
                Case TokKind.Param
                    If k.Value.StartsWith("@", StringComparison.Ordinal) Then
                        Select Case k.Value.ToUpperInvariant()
                            Case "@IDENTITY" : sb.Append("last_insert_rowid()")
                            ' SQLite changes() counts only rows of the last INSERT, UPDATE or
                            ' DELETE, whereas SQL Server's @@ROWCOUNT also counts rows returned by
                            ' a SELECT.
                            Case "@ROWCOUNT" : sb.Append("changes()")
                            ' Any other @@ function, such as @@ERROR or @@TRANCOUNT, reads as NULL
                            ' here, unlike SQL Server, which returns its current value.
                            Case Else : sb.Append("NULL")
                        End Select
                    Else
                        Dim name = k.Value.ToLowerInvariant()
                        sb.Append("@").Append(name)
                        If Not c.St.Params.Contains(name) Then c.St.Params.Add(name)
                        If InDateContext(c, i) Then c.St.DateParams.Add(name)
                    End If
                Case TokKind.Word, TokKind.Quoted
                    Dim j = NextSig(t, i)
                    If j >= 0 AndAlso j < b AndAlso t(j).IsOp(".") AndAlso
                       (String.Equals(k.Value, "dbo", StringComparison.OrdinalIgnoreCase) OrElse
                        String.Equals(k.Value, c.Db, StringComparison.OrdinalIgnoreCase) OrElse
                        String.Equals(k.Value, "DBSAV71", StringComparison.OrdinalIgnoreCase)) Then
                        ' [db].[dbo].[X], dbo.X, db..X -> X
                        i = j + 1
                        While i < b AndAlso (t(i).Kind = TokKind.Space OrElse t(i).IsOp(".")) : i += 1 : End While
                        Continue While
                    End If
                    If k.Kind = TokKind.Word AndAlso j >= 0 AndAlso j < b AndAlso t(j).IsOp("(") Then
                        Dim close = MatchParen(t, j)
                        Select Case k.Value.ToLowerInvariant()
                            Case "isnull" : sb.Append("ifnull")
                            ' SQLite length counts trailing spaces, while SQL Server's LEN leaves
                            ' them out, so LEN('ab  ') gives 4 here and 2 there.
                            Case "len" : sb.Append("length")
                            Case "substring" : sb.Append("substr")
                            Case "scope_identity" : sb.Append("last_insert_rowid")
                            Case "getdate", "sysdatetime", "current_timestamp"
                                sb.Append(Quote(SqlDates.ToStored(SqlDates.Now())))
                                i = close + 1 : Continue While
                            Case "db_name"
                                sb.Append(Quote(c.Db))
                                i = close + 1 : Continue While
                            Case "convert"
                                EmitConvert(c, j, close, sb)
                                i = close + 1 : Continue While
                            Case Else : sb.Append(k.Text)
                        End Select
                    ElseIf k.IsWord("current_timestamp") Then
                        sb.Append(Quote(SqlDates.ToStored(SqlDates.Now())))
                    Else
                        sb.Append(k.Text)
                    End If
                Case Else
                    sb.Append(k.Text)
            End Select
            i += 1
        End While
    End Sub

    ' Convert(type, expr [, style])
    Private Sub EmitConvert(c As Ctx, open As Integer, close As Integer, sb As StringBuilder)
        Dim t = c.T
        Dim b = ArgBounds(t, open, close)
        If b.Count < 3 Then Throw New Exception("The convert function requires 2 to 3 arguments.")
        Dim typeToks = SigTokens(t, b(0) + 1, b(1))
        Dim typeName = If(typeToks.Count > 0, typeToks(0).Value.ToLowerInvariant(), "")
        Dim exprToks = SigTokens(t, b(1) + 1, b(2))
        Dim style = -1
        If b.Count > 3 Then
            Dim s = SigTokens(t, b(2) + 1, b(3))
            If s.Count = 1 AndAlso s(0).Kind = TokKind.Num Then style = CInt(s(0).Text)
        End If
        Dim isText = typeName.Contains("char") OrElse typeName.Contains("text")
        If exprToks.Count = 3 AndAlso (exprToks(0).IsWord("getdate") OrElse exprToks(0).IsWord("sysdatetime")) AndAlso exprToks(1).IsOp("(") Then
            Dim now = SqlDates.Now()
            Dim fmt = "yyyy-MM-dd HH:mm:ss.fff"
            If isText Then
                Select Case style
                    Case 1 : fmt = "MM/dd/yy"
                    Case 101 : fmt = "MM/dd/yyyy"
                    Case 3 : fmt = "dd/MM/yy"
                    Case 103 : fmt = "dd/MM/yyyy"
                    Case 8, 108 : fmt = "HH:mm:ss"
                    Case 112 : fmt = "yyyyMMdd"
                    Case 23 : fmt = "yyyy-MM-dd"
                    Case 120 : fmt = "yyyy-MM-dd HH:mm:ss"
                End Select
            End If
            sb.Append(Quote(now.ToString(fmt, CultureInfo.InvariantCulture)))
            Return
        End If
        Dim inner As New StringBuilder
        Emit(c, b(1) + 1, b(2), inner)
        ' The style argument only takes effect for GETDATE() and SYSDATETIME() above. So
        ' CONVERT(varchar, Fecha, 103) is a plain text cast here, not SQL Server's dd/mm/yyyy
        ' form.
        If isText Then
            sb.Append("CAST(").Append(inner).Append(" AS TEXT)")
        ElseIf typeName.Contains("int") OrElse typeName = "bit" Then
            sb.Append("CAST(").Append(inner).Append(" AS INTEGER)")
        ElseIf typeName.Contains("date") OrElse typeName = "time" Then
            sb.Append("tds_date(").Append(inner).Append(")")
        ElseIf typeName <> "" Then
            ' Targets such as decimal, numeric and money become REAL, a floating-point value,
            ' rather than the exact decimals SQL Server returns.
            sb.Append("CAST(").Append(inner).Append(" AS REAL)")
        Else
            sb.Append("(").Append(inner).Append(")")
        End If
    End Sub

    ' True when token i is compared with a datetime column: "Fecha >= 'x'", "Fecha Between 'x' And 'y'".
    Private Function InDateContext(c As Ctx, i As Integer) As Boolean
        If c.DateCols Is Nothing OrElse c.DateCols.Count = 0 Then Return False
        Dim t = c.T
        Dim j = i - 1
        Dim steps = 0
        While j >= 0 AndAlso steps < 8
            Dim k = t(j)
            j -= 1
            If k.Kind = TokKind.Space Then Continue While
            steps += 1
            If k.Kind = TokKind.Op AndAlso CompareOps.Contains(k.Text) Then Continue While
            If k.IsWord("between") OrElse k.IsWord("and") OrElse k.IsWord("not") Then Continue While
            If k.Kind = TokKind.Str OrElse k.Kind = TokKind.Param Then Continue While
            If k.IsName Then Return c.DateCols.Contains(k.Value.ToLowerInvariant())
            Return False
        End While
        Return False
    End Function

    ' CREATE TABLE: T-SQL column types -> types that make SQLite keep values as SQL Server does.
    Private Sub TranslateCreateTable(c As Ctx, tableKw As Integer)
        Dim t = c.T
        Dim open = -1
        For k = tableKw To t.Count - 1
            If t(k).IsOp("(") Then open = k : Exit For
        Next
        If open < 0 Then Throw New Exception("Incorrect syntax near 'TABLE'.")
        Dim name As String = Nothing
        For k = tableKw + 1 To open - 1
            If t(k).IsName Then name = t(k).Value
        Next
        If name Is Nothing Then Throw New Exception("Incorrect syntax near 'TABLE'.")
        Dim close = MatchParen(t, open)
        Dim b = ArgBounds(t, open, close)
        Dim defs As New List(Of String)
        For e = 0 To b.Count - 2
            Dim el = SigTokens(t, b(e) + 1, b(e + 1))
            If el.Count = 0 Then Continue For
            Dim first = el(0).Value.ToLowerInvariant()
            If el(0).Kind = TokKind.Word AndAlso (first = "constraint" OrElse first = "primary" OrElse first = "unique" OrElse first = "foreign" OrElse first = "check") Then
                defs.Add(JoinClean(c, el, 0))
            Else
                If el.Count < 2 Then Throw New Exception("Column '" & el(0).Value & "' has no data type.")
                Dim typeName = el(1).Value.ToLowerInvariant()
                Dim idx = 2
                Dim args = ""
                If idx < el.Count AndAlso el(idx).IsOp("(") Then
                    idx += 1
                    While idx < el.Count AndAlso Not el(idx).IsOp(")")
                        args &= el(idx).Text : idx += 1
                    End While
                    idx += 1
                End If
                defs.Add("[" & el(0).Value & "] " & MapType(typeName, args) & " " & JoinClean(c, el, idx))
            End If
        Next
        c.St.Sql = "CREATE TABLE [" & name & "] (" & String.Join(", ", defs) & ")"
    End Sub

    ' Column/constraint tail without the T-SQL-only words (IDENTITY, COLLATE, CLUSTERED, ...).
    Private Function JoinClean(c As Ctx, el As List(Of Tok), start As Integer) As String
        Dim keep As New List(Of Tok)
        Dim i = start
        While i < el.Count
            Dim k = el(i)
            ' IDENTITY(seed, increment) and WITH (...) are dropped together with their
            ' parenthesised arguments, so the seed, increment and table options have no effect
            ' here.
            If k.IsWord("identity") OrElse k.IsWord("with") Then
                i += 1
                If i < el.Count AndAlso el(i).IsOp("(") Then
                    Dim depth = 0
                    Do
                        If el(i).IsOp("(") Then depth += 1
                        If el(i).IsOp(")") Then depth -= 1
                        i += 1
                    Loop While i < el.Count AndAlso depth > 0
                End If
                Continue While
            End If
            If k.IsWord("collate") Then i += 2 : Continue While
            If k.IsWord("on") AndAlso Not (i + 1 < el.Count AndAlso (el(i + 1).IsWord("delete") OrElse el(i + 1).IsWord("update"))) Then i += 2 : Continue While
            If k.IsWord("clustered") OrElse k.IsWord("nonclustered") OrElse k.IsWord("rowguidcol") OrElse k.IsWord("sparse") Then i += 1 : Continue While
            keep.Add(k)
            keep.Add(New Tok(TokKind.Space, " ", " "))
            i += 1
        End While
        Dim tailCtx As New Ctx With {.T = keep, .St = c.St, .DateCols = Nothing, .Db = c.Db}
        Dim sb As New StringBuilder
        Emit(tailCtx, 0, keep.Count, sb)
        Return sb.ToString().Trim()
    End Function

    Public Function MapType(typeName As String, args As String) As String
        Select Case typeName
            Case "int", "integer" : Return "int"
            Case "smallint", "tinyint", "bigint", "bit" : Return typeName
            Case "money", "smallmoney", "decimal", "numeric", "dec", "float", "real", "double"
                Return "float"
            Case "datetime", "smalldatetime", "date", "datetime2" : Return "datetime"
            Case "char", "varchar", "nchar", "nvarchar"
                If args = "" Then Return typeName & " COLLATE NOCASE"
                If args.Equals("max", StringComparison.OrdinalIgnoreCase) Then Return "text COLLATE NOCASE"
                Return typeName & "(" & args & ") COLLATE NOCASE"
            Case "text", "ntext", "xml", "sysname" : Return "text COLLATE NOCASE"
            Case "uniqueidentifier" : Return "varchar(36) COLLATE NOCASE"
            Case "time" : Return "varchar(16) COLLATE NOCASE"
            Case "binary", "varbinary", "image", "timestamp", "rowversion" : Return "blob"
            Case Else
                Return typeName & If(args = "", "", "(" & args & ")")
        End Select
    End Function
End Module
