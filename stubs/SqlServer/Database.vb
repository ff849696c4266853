' Stand-in for SQL Server written for this project (SAV72Pedidos): not SQL Server itself.
' This file runs the statements on SQLite (Mono.Data.Sqlite) and types the results as SQL Server would.
Imports System.Collections.Generic
Imports System.Data
Imports System.Globalization
Imports System.IO
Imports System.Text
Imports System.Text.RegularExpressions
Imports Mono.Data.Sqlite

' Dates are stored as text in one form, 'yyyy-MM-dd HH:mm:ss.fff', rounded to the 1/300 s of DATETIME.
Friend Module SqlDates
    Public ReadOnly BaseDate As New DateTime(1900, 1, 1)
    ''' <summary>
    ''' Ambiguous strings are read month first. One such as 25/12/2020 that fails as month/day is
    ''' then taken as day/month, while SQL Server reads such text by its DATEFORMAT setting alone
    ''' and rejects it under mdy.
    ''' </summary>
    Private ReadOnly DateFormats As String() = {
        "yyyy-MM-dd HH:mm:ss.FFFFFFF", "yyyy-MM-dd HH:mm:ss", "yyyy-MM-dd HH:mm", "yyyy-MM-dd",
        "yyyy-MM-ddTHH:mm:ss.FFFFFFF", "yyyy-MM-ddTHH:mm:ss", "yyyyMMdd", "yyyyMMdd HH:mm:ss", "yyyyMMdd HH:mm:ss.FFF",
        "M/d/yyyy", "M/d/yyyy H:mm:ss", "M/d/yyyy H:mm", "M/d/yyyy H:mm:ss.FFF", "M/d/yyyy h:mm:ss tt", "M/d/yyyy h:mm tt",
        "M/d/yy", "M/d/yy H:mm:ss", "M-d-yyyy", "M.d.yyyy",
        "d/M/yyyy", "d/M/yyyy H:mm:ss", "d/M/yyyy H:mm", "d/M/yyyy h:mm:ss tt"}
    Private ReadOnly TimeFormats As String() = {"H:mm:ss", "H:mm", "H:mm:ss.FFF", "h:mm:ss tt", "h:mm tt"}

    Public Function Now() As DateTime
        Return Round(DateTime.Now)
    End Function

    ' Rounds to what DATETIME can hold (1/300 s).
    Public Function Round(d As DateTime) As DateTime
        Dim day = d.Date
        Dim t300 = CLng(Math.Floor(d.TimeOfDay.TotalMilliseconds * 0.3 + 0.5))
        If t300 >= 300L * 86400L Then day = day.AddDays(1) : t300 = 0
        Return day.AddMilliseconds(Math.Floor(t300 / 0.3 + 0.5))
    End Function

    Public Function ToStored(d As DateTime) As String
        Return Round(d).ToString("yyyy-MM-dd HH:mm:ss.fff", CultureInfo.InvariantCulture)
    End Function

    Public Function TryParse(s As String, ByRef d As DateTime) As Boolean
        s = s.Trim()
        If s = "" Then Return False
        If DateTime.TryParseExact(s, DateFormats, CultureInfo.InvariantCulture, DateTimeStyles.None, d) Then Return True
        Dim t As DateTime
        If DateTime.TryParseExact(s, TimeFormats, CultureInfo.InvariantCulture, DateTimeStyles.NoCurrentDateDefault, t) Then
            d = BaseDate.Add(t.TimeOfDay) : Return True
        End If
        Return False
    End Function

    ' Text that looks like a date becomes the stored form; anything else stays as it is.
    Public Function NormalizeText(s As String) As String
        Dim d As DateTime
        If TryParse(s, d) Then Return ToStored(d)
        Return s
    End Function

    ' Any value headed for a datetime column.
    Public Function Normalize(v As Object) As Object
        If v Is Nothing OrElse TypeOf v Is DBNull Then Return DBNull.Value
        If TypeOf v Is DateTime Then Return ToStored(CDate(v))
        If TypeOf v Is String Then Return NormalizeText(CStr(v))
        If TypeOf v Is Long OrElse TypeOf v Is Double OrElse TypeOf v Is Integer Then
            Return ToStored(BaseDate.AddDays(Convert.ToDouble(v, CultureInfo.InvariantCulture)))
        End If
        Return v
    End Function
End Module

' tds_date(x): used by the triggers that keep datetime columns in the stored form, and by CONVERT(datetime, x).
<SqliteFunction(Name:="tds_date", Arguments:=1, FuncType:=FunctionType.Scalar)>
Public Class TdsDateFunction
    Inherits SqliteFunction
    Public Overrides Function Invoke(args() As Object) As Object
        Return SqlDates.Normalize(args(0))
    End Function
End Class

' TDS data types used in results and read in parameters.
Friend Module TdsType
    Public Const IntN As Byte = &H26
    Public Const BitN As Byte = &H68
    Public Const FltN As Byte = &H6D
    Public Const DateTimeN As Byte = &H6F
    Public Const NVarChar As Byte = &HE7
    Public Const MaxSize As Integer = &HFFFF
End Module

Friend Class ResultColumn
    Public Name As String
    Public Type As Byte
    Public Size As Integer          ' INTN: bytes; NVARCHAR: max bytes or MaxSize
    Public Nullable As Boolean = True
    Public BaseTable As String = ""
    Public BaseColumn As String = ""
    Public IsKey As Boolean
End Class

Friend Class StatementResult
    Public Columns As List(Of ResultColumn)   ' Nothing: the statement gave no result set
    Public Rows As New List(Of Object())
    Public Counted As Boolean
    Public Count As Long
    Public CurCmd As Integer
End Class

Friend Class ColumnInfo
    Public Name As String
    Public Decl As String
    Public NotNull As Boolean
    Public Pk As Boolean
End Class

Friend Class Database
    Public ReadOnly Lock As New Object
    Public DateColumns As New HashSet(Of String)
    Private _cn As SqliteConnection
    Private _tables As New Dictionary(Of String, Dictionary(Of String, ColumnInfo))(StringComparer.OrdinalIgnoreCase)
    Public Shared Logging As Boolean = Environment.GetEnvironmentVariable("SQLSERVER_STANDIN_LOG") = "1"

    Public Sub Open(file As String, script As String)
        SqliteFunction.RegisterFunction(GetType(TdsDateFunction))
        If Not IO.File.Exists(file) Then
            Dim tmp = file & ".new"
            If IO.File.Exists(tmp) Then IO.File.Delete(tmp)
            Connect(tmp)
            Try
                RunScript(IO.File.ReadAllText(script))
            Catch
                _cn.Close()
                _cn.Dispose()
                IO.File.Delete(tmp)
                Throw
            End Try
            _cn.Close()
            _cn.Dispose()
            IO.File.Move(tmp, file)
        End If
        Connect(file)
    End Sub

    Private Sub Connect(file As String)
        _cn = New SqliteConnection("Data Source=" & file & ";Version=3")
        _cn.Open()
        LoadSchema()
    End Sub

    ' The script: batches separated by lines holding only GO, statements ended by ';'.
    Private Sub RunScript(text As String)
        Exec("BEGIN")
        For Each batch In Regex.Split(text, "^\s*GO\s*;?\s*$", RegexOptions.Multiline Or RegexOptions.IgnoreCase)
            For Each toks In TSql.SplitStatements(TSql.Tokenize(batch))
                Dim st = TSql.Translate(toks, DateColumns, "DBSAV71")
                If st.Sql = "" Then Continue For
                Try
                    Execute(st, Nothing, False)
                Catch ex As Exception
                    Throw New Exception("script: " & ex.Message & " in: " & st.Sql, ex)
                End Try
            Next
        Next
        Exec("COMMIT")
    End Sub

    Private Sub Exec(sql As String)
        Using cmd = _cn.CreateCommand()
            cmd.CommandText = sql
            cmd.ExecuteNonQuery()
        End Using
    End Sub

    ' Reads every table's columns and keeps datetime columns in the stored form with TEMP triggers.
    Private Sub LoadSchema()
        _tables.Clear()
        DateColumns.Clear()
        Dim names As New List(Of String)
        Using cmd = _cn.CreateCommand()
            cmd.CommandText = "SELECT name FROM sqlite_master WHERE type = 'table' AND name NOT LIKE 'sqlite_%'"
            Using r = cmd.ExecuteReader()
                While r.Read() : names.Add(r.GetString(0)) : End While
            End Using
        End Using
        For Each name In names
            Dim cols As New Dictionary(Of String, ColumnInfo)(StringComparer.OrdinalIgnoreCase)
            Dim dates As New List(Of String)
            Using cmd = _cn.CreateCommand()
                cmd.CommandText = "PRAGMA table_info([" & name & "])"
                Using r = cmd.ExecuteReader()
                    While r.Read()
                        Dim ci As New ColumnInfo With {
                            .Name = Convert.ToString(r("name")), .Decl = Convert.ToString(r("type")),
                            .NotNull = Convert.ToInt64(r("notnull")) <> 0, .Pk = Convert.ToInt64(r("pk")) <> 0}
                        cols(ci.Name) = ci
                        If ci.Decl.ToLowerInvariant().Contains("date") Then dates.Add(ci.Name)
                    End While
                End Using
            End Using
            _tables(name) = cols
            For Each d In dates : DateColumns.Add(d.ToLowerInvariant()) : Next
            If dates.Count > 0 Then
                Dim sets As New List(Of String)
                For Each d In dates : sets.Add("[" & d & "] = tds_date([" & d & "])") : Next
                Dim body = " BEGIN UPDATE [" & name & "] SET " & String.Join(", ", sets) & " WHERE rowid = NEW.rowid; END"
                Exec("CREATE TEMP TRIGGER IF NOT EXISTS [tds_ins_" & name & "] AFTER INSERT ON main.[" & name & "]" & body)
                Exec("CREATE TEMP TRIGGER IF NOT EXISTS [tds_upd_" & name & "] AFTER UPDATE OF [" & String.Join("], [", dates) & "] ON main.[" & name & "]" & body)
            End If
        Next
    End Sub

    ' Runs one statement. params: lower-case names without @ -> values (Nothing: no parameters).
    Public Function Execute(st As SqlStatement, params As Dictionary(Of String, Object), fmtOnly As Boolean) As StatementResult
        If Logging Then Console.Error.WriteLine("sql: " & st.Sql)
        Dim res As New StatementResult
        Using cmd = _cn.CreateCommand()
            cmd.CommandText = st.Sql
            For Each p In st.Params
                Dim v As Object = Nothing
                If params Is Nothing OrElse Not params.TryGetValue(p, v) Then
                    If Not fmtOnly Then Throw New Exception("Must declare the scalar variable ""@" & p & """.")
                    v = DBNull.Value
                End If
                If st.DateParams.Contains(p) AndAlso TypeOf v Is String Then v = SqlDates.NormalizeText(CStr(v))
                cmd.Parameters.Add(New SqliteParameter("@" & p, v))
            Next
            Using r = cmd.ExecuteReader()
                If r.FieldCount > 0 Then
                    res.Columns = Describe(r)
                    Dim raw As New List(Of Object())
                    While r.Read()
                        Dim row(r.FieldCount - 1) As Object
                        For i = 0 To r.FieldCount - 1 : row(i) = GetRaw(r, i) : Next
                        raw.Add(row)
                    End While
                    TypeColumns(r, res.Columns, raw)
                    For Each row In raw
                        For i = 0 To row.Length - 1
                            If TypeOf row(i) Is DBNull Then res.Columns(i).Nullable = True
                        Next
                    Next
                    For Each row In raw
                        For i = 0 To row.Length - 1 : row(i) = ToTds(res.Columns(i), row(i)) : Next
                        res.Rows.Add(row)
                    Next
                    res.Count = res.Rows.Count
                Else
                    res.Count = Math.Max(r.RecordsAffected, 0)
                End If
            End Using
        End Using
        Select Case st.Kind
            Case "SELECT" : res.Counted = True : res.CurCmd = &HC1
            Case "INSERT" : res.Counted = True : res.CurCmd = &HC3
            Case "DELETE" : res.Counted = True : res.CurCmd = &HC4
            Case "UPDATE" : res.Counted = True : res.CurCmd = &HC5
        End Select
        If st.Kind = "CREATE" OrElse st.Kind = "DROP" OrElse st.Kind = "ALTER" Then LoadSchema()
        Return res
    End Function

    Private Shared Function GetRaw(r As SqliteDataReader, i As Integer) As Object
        Try
            Return r.GetValue(i)
        Catch
            Try
                Return r.GetString(i)
            Catch
                Return DBNull.Value
            End Try
        End Try
    End Function

    ' Names, base table/column and key of each result column.
    Private Function Describe(r As SqliteDataReader) As List(Of ResultColumn)
        Dim cols As New List(Of ResultColumn)
        Dim schema As DataTable = Nothing
        Try
            schema = r.GetSchemaTable()
        Catch
        End Try
        For i = 0 To r.FieldCount - 1
            Dim c As New ResultColumn With {.Name = r.GetName(i)}
            If schema IsNot Nothing AndAlso i < schema.Rows.Count Then
                c.BaseTable = Convert.ToString(schema.Rows(i)("BaseTableName"))
                c.BaseColumn = Convert.ToString(schema.Rows(i)("BaseColumnName"))
            End If
            Dim tableCols As Dictionary(Of String, ColumnInfo) = Nothing
            Dim ci As ColumnInfo = Nothing
            If c.BaseTable <> "" AndAlso _tables.TryGetValue(c.BaseTable, tableCols) AndAlso tableCols.TryGetValue(c.BaseColumn, ci) Then
                For Each k In _tables.Keys
                    If String.Equals(k, c.BaseTable, StringComparison.OrdinalIgnoreCase) Then c.BaseTable = k
                Next
                c.BaseColumn = ci.Name
                c.IsKey = ci.Pk
                c.Nullable = Not (ci.NotNull OrElse ci.Pk)
            Else
                c.BaseTable = "" : c.BaseColumn = ""
            End If
            cols.Add(c)
        Next
        Return cols
    End Function

    ' TDS type of each column: from the declared SQL type, else from the values.
    Private Sub TypeColumns(r As SqliteDataReader, cols As List(Of ResultColumn), rows As List(Of Object()))
        For i = 0 To cols.Count - 1
            Dim c = cols(i)
            Dim decl = ""
            Try
                decl = If(r.GetDataTypeName(i), "")
            Catch
            End Try
            If c.BaseTable <> "" Then decl = _tables(c.BaseTable)(c.BaseColumn).Decl
            decl = decl.ToLowerInvariant()
            Dim longest = 0
            For Each row In rows
                Dim s = TryCast(row(i), String)
                If s IsNot Nothing Then longest = Math.Max(longest, s.Length)
            Next
            If decl.StartsWith("tinyint") Then
                c.Type = TdsType.IntN : c.Size = 1
            ElseIf decl.StartsWith("smallint") Then
                c.Type = TdsType.IntN : c.Size = 2
            ElseIf decl.StartsWith("bigint") Then
                c.Type = TdsType.IntN : c.Size = 8
            ElseIf decl.StartsWith("int") Then
                c.Type = TdsType.IntN : c.Size = 4
            ElseIf decl.StartsWith("bit") Then
                c.Type = TdsType.BitN : c.Size = 1
            ElseIf decl.StartsWith("float") OrElse decl.StartsWith("real") OrElse decl.StartsWith("double") OrElse
                   decl.StartsWith("money") OrElse decl.StartsWith("decimal") OrElse decl.StartsWith("numeric") Then
                ' Money, decimal and numeric come back as 8-byte float here, so clients get a
                ' Double where SQL Server would send an exact decimal or money value.
                c.Type = TdsType.FltN : c.Size = 8
            ElseIf decl.Contains("date") Then
                c.Type = TdsType.DateTimeN : c.Size = 8
            ElseIf decl.Contains("char") OrElse decl.Contains("text") OrElse decl.Contains("clob") Then
                ' Char, varchar and text columns all come back as nvarchar, sized in bytes from
                ' the larger of the declared length and the longest value. A varchar(10) holding a
                ' 12-character value is reported with size 24, where SQL Server reports
                ' varchar(10).
                c.Type = TdsType.NVarChar
                Dim m = Regex.Match(decl, "\((\d+)\)")
                Dim n = If(m.Success, Integer.Parse(m.Groups(1).Value), If(decl.Contains("text"), Integer.MaxValue, 1))
                n = Math.Max(n, longest)
                c.Size = If(n > 4000, TdsType.MaxSize, Math.Max(n, 1) * 2)
            Else
                TypeFromValues(c, i, rows, longest)
            End If
        Next
    End Sub

    Private Shared ReadOnly StoredForm As New Regex("^\d{4}-\d\d-\d\d \d\d:\d\d:\d\d\.\d{3}$")

    ''' <summary>
    ''' Expression columns are typed from the values returned rather than from the expression. With
    ''' no rows, or only NULLs, such a column comes back as int, whatever its type would be in SQL
    ''' Server.
    ''' </summary>
    Private Shared Sub TypeFromValues(c As ResultColumn, i As Integer, rows As List(Of Object()), longest As Integer)
        Dim anyInt = False, anyReal = False, anyText = False, anyDate = False, big = False
        For Each row In rows
            Dim v = row(i)
            If v Is Nothing OrElse TypeOf v Is DBNull Then Continue For
            If TypeOf v Is Long OrElse TypeOf v Is Integer OrElse TypeOf v Is Short OrElse TypeOf v Is Byte OrElse TypeOf v Is Boolean Then
                anyInt = True
                Dim l = Convert.ToInt64(v)
                If l > Integer.MaxValue OrElse l < Integer.MinValue Then big = True
            ElseIf TypeOf v Is Double OrElse TypeOf v Is Single OrElse TypeOf v Is Decimal Then
                anyReal = True
            ElseIf TypeOf v Is DateTime Then
                anyDate = True
            Else
                anyText = True
            End If
        Next
        If anyText AndAlso Not anyInt AndAlso Not anyReal AndAlso Not anyDate Then
            ' text in the stored date form (GetDate(), dates through expressions) is a datetime
            Dim allDates = True
            For Each row In rows
                Dim s = TryCast(row(i), String)
                If s IsNot Nothing AndAlso Not StoredForm.IsMatch(s) Then allDates = False : Exit For
            Next
            ' Text whose every value matches the stored date form is sent as datetime, even where
            ' SQL Server would type the expression as a string.
            If allDates Then anyText = False : anyDate = True
        End If
        ' A column mixing dates with numbers is sent as nvarchar here, whereas SQL Server types an
        ' expression by its data type precedence.
        If anyText OrElse (anyDate AndAlso (anyInt OrElse anyReal)) Then
            c.Type = TdsType.NVarChar
            c.Size = If(longest > 4000, TdsType.MaxSize, 8000)
        ElseIf anyDate Then
            c.Type = TdsType.DateTimeN : c.Size = 8
        ElseIf anyReal Then
            c.Type = TdsType.FltN : c.Size = 8
        Else
            c.Type = TdsType.IntN : c.Size = If(big, 8, 4)
        End If
    End Sub

    ' A stored value as the .NET value the column's TDS type is written from.
    Private Shared Function ToTds(c As ResultColumn, v As Object) As Object
        If v Is Nothing OrElse TypeOf v Is DBNull Then Return DBNull.Value
        Dim inv = CultureInfo.InvariantCulture
        Try
            Select Case c.Type
                Case TdsType.IntN
                    If TypeOf v Is String Then Return Long.Parse(CStr(v).Trim(), inv)
                    If TypeOf v Is Double Then Return CLng(Math.Truncate(CDbl(v)))
                    Return Convert.ToInt64(v, inv)
                Case TdsType.BitN
                    If TypeOf v Is String Then
                        Dim s = CStr(v).Trim()
                        Return s = "1" OrElse s.Equals("true", StringComparison.OrdinalIgnoreCase)
                    End If
                    Return Convert.ToDouble(v, inv) <> 0
                Case TdsType.FltN
                    Return Convert.ToDouble(v, inv)
                Case TdsType.DateTimeN
                    If TypeOf v Is DateTime Then Return SqlDates.Round(CDate(v))
                    Dim d As DateTime
                    If TypeOf v Is String AndAlso SqlDates.TryParse(CStr(v), d) Then Return SqlDates.Round(d)
                    If TypeOf v Is Long OrElse TypeOf v Is Double Then Return SqlDates.Round(SqlDates.BaseDate.AddDays(Convert.ToDouble(v, inv)))
                    Throw New FormatException()
                Case Else
                    If TypeOf v Is DateTime Then Return SqlDates.ToStored(CDate(v))
                    ' Doubles sent as text use round-trip formatting with all significant digits.
                    ' SQL Server's default float-to-varchar conversion keeps only six.
                    If TypeOf v Is Double Then Return CDbl(v).ToString("R", inv)
                    If TypeOf v Is Boolean Then Return If(CBool(v), "1", "0")
                    If TypeOf v Is Byte() Then Return Encoding.UTF8.GetString(CType(v, Byte()))
                    Return Convert.ToString(v, inv)
            End Select
        Catch
            Throw New Exception("Conversion failed when converting the value '" & Convert.ToString(v, inv) & "' of column '" & c.Name & "'.")
        End Try
    End Function
End Class
