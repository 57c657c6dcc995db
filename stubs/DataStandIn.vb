' Stand-in for the database engines (Access/Jet and SQL Server), shared part: it opens SQLite files through
' Microsoft.Data.Sqlite, makes new databases from the shipped schema (src/db/schema.sql, embedded as "schema.sql"),
' rewrites the Access/T-SQL the program sends into SQLite SQL (dates as ISO text), registers the Access/T-SQL functions those statements
' call, and turns results into DataTables. OleDb.vb and SqlClient.vb in this folder hand their work to it.
Imports System.Globalization
Imports System.IO
Imports System.Text
Imports System.Text.RegularExpressions
Imports Microsoft.Data.Sqlite

Namespace Global.StandIn

    Public Module DatabaseTemplate

        ''' <summary>A new SQLite database file made from the schema, as bytes.</summary>
        Public Function TemplateBytes() As Byte()
            Dim tmp As String = Path.Combine(Path.GetTempPath(), Guid.NewGuid().ToString("N") & ".db")
            CreateDatabase(tmp)
            Dim bytes As Byte() = File.ReadAllBytes(tmp)
            File.Delete(tmp)
            Return bytes
        End Function

        Public Sub CreateDatabase(path As String)
            Dim dir As String = IO.Path.GetDirectoryName(path)
            If dir <> "" Then Directory.CreateDirectory(dir)
            Dim b As New SqliteConnectionStringBuilder With {.DataSource = path, .Pooling = False}
            Using cn As New SqliteConnection(b.ToString())
                cn.Open()
                Using cmd As SqliteCommand = cn.CreateCommand()
                    cmd.CommandText = SchemaText()
                    cmd.ExecuteNonQuery()
                End Using
            End Using
        End Sub

        Private Function SchemaText() As String
            Using s As Stream = GetType(DatabaseTemplate).Assembly.GetManifestResourceStream("schema.sql")
                Using r As New StreamReader(s, Encoding.UTF8)
                    Return r.ReadToEnd()
                End Using
            End Using
        End Function
    End Module

    Friend Module SqliteEngine

        ''' <summary>The program's folder, where the code builds its database paths.</summary>
        Friend Function ProgramFolder() As String
            Return Application.StartupPath
        End Function

        ''' <summary>A file name as the code builds it (with "\"), on this platform.</summary>
        Friend Function LocalPath(name As String) As String
            Dim p As String = name.Trim().Trim(""""c).Replace("\"c, Path.DirectorySeparatorChar)
            If Not Path.IsPathRooted(p) Then p = Path.Combine(ProgramFolder(), p)
            Return p
        End Function

        Friend Function ConnectionValues(connectionString As String) As Dictionary(Of String, String)
            Dim d As New Dictionary(Of String, String)(StringComparer.OrdinalIgnoreCase)
            For Each part As String In If(connectionString, "").Split(";"c)
                Dim i As Integer = part.IndexOf("="c)
                If i > 0 Then d(part.Substring(0, i).Trim()) = part.Substring(i + 1).Trim()
            Next
            Return d
        End Function

        ''' <summary>The local SQLite file that stands in for a SQL Server database (Initial Catalog).</summary>
        Friend Function CatalogFile(catalog As String) As String
            Return Path.Combine(ProgramFolder(), catalog & ".mdf")
        End Function

        ''' <summary>Opens an existing SQLite file; a missing file fails as Jet does.</summary>
        Friend Function OpenFile(path As String) As SqliteConnection
            If path <> ":memory:" AndAlso Not File.Exists(path) Then
                Throw New FileNotFoundException("Could not find file '" & path & "'.", path)
            End If
            Dim b As New SqliteConnectionStringBuilder With {.DataSource = path, .Pooling = False}
            Dim cn As New SqliteConnection(b.ToString())
            cn.Open()
            Dim rows As RowChanges = Changes.GetOrCreateValue(cn)
            SQLitePCL.raw.sqlite3_update_hook(cn.Handle, AddressOf rows.Changed, Nothing)
            RegisterFunctions(cn, rows)
            Return cn
        End Function

        ''' <summary>
        ''' The rows a connection's statements, and the triggers they fire, insert, update or delete. Jet and SQL Server
        ''' count a change made through a view and give its new row's id as @@Identity; SQLite's changes() and
        ''' last_insert_rowid() do not once an INSTEAD OF trigger has ended, so both are taken from here.
        ''' </summary>
        Friend Class RowChanges
            Public LastInsertId As Long
            Public Count As Integer

            Public Sub Changed(userData As Object, type As Integer, database As String, table As String, rowid As Long)
                Count += 1
                If type = SQLitePCL.raw.SQLITE_INSERT Then LastInsertId = rowid
            End Sub
        End Class

        Private ReadOnly Changes As New System.Runtime.CompilerServices.ConditionalWeakTable(Of SqliteConnection, RowChanges)

        ''' <summary>An OleDb connection string: a Jet/ACE Data Source is that file; a SQL Server one is its catalog.</summary>
        Friend Function OpenOleDb(connectionString As String) As SqliteConnection
            Dim v As Dictionary(Of String, String) = ConnectionValues(connectionString)
            Dim provider As String = If(v.ContainsKey("Provider"), v("Provider"), "")
            If v.ContainsKey("Extended Properties") Then
                Throw New NotSupportedException("The OleDb stand-in opens databases only, not '" & v("Extended Properties") & "' files.")
            End If
            If provider = "" Then Throw New InvalidOperationException("An OLE DB Provider was not specified in the ConnectionString.")
            If provider.IndexOf("Jet", StringComparison.OrdinalIgnoreCase) >= 0 OrElse provider.IndexOf("ACE", StringComparison.OrdinalIgnoreCase) >= 0 Then
                Return OpenFile(LocalPath(v("Data Source")))
            End If
            Return OpenSql(connectionString)
        End Function

        ''' <summary>A SQL Server connection string: the local file of its catalog, made from the schema when missing.</summary>
        Friend Function OpenSql(connectionString As String) As SqliteConnection
            If If(connectionString, "").Trim() = "" Then Throw New InvalidOperationException("The ConnectionString property has not been initialized.")
            Dim catalog As String = SqlCatalog(connectionString)
            ' An empty catalog opens a blank in-memory database, and a missing catalog file is
            ' created from the schema. SQL Server would instead use the login's default database,
            ' or fail to open a database that does not exist.
            If catalog = "" Then Return OpenFile(":memory:")
            Dim f As String = CatalogFile(catalog)
            If Not File.Exists(f) Then CreateDatabase(f)
            Return OpenFile(f)
        End Function

        Friend Function SqlCatalog(connectionString As String) As String
            Dim v As Dictionary(Of String, String) = ConnectionValues(connectionString)
            If v.ContainsKey("Initial Catalog") Then Return v("Initial Catalog")
            If v.ContainsKey("Database") Then Return v("Database")
            Return ""
        End Function

        ' ---- running statements ----

        ''' <summary>The SQLite command for a statement of the program; Nothing when the statement is empty.</summary>
        Friend Function Prepare(db As SqliteConnection, sql As String, parameters As IList(Of KeyValuePair(Of String, Object))) As SqliteCommand
            If db Is Nothing Then Throw New InvalidOperationException("The connection is not open.")
            Dim positional As Integer = 0
            Dim text As String = Rewrite(If(sql, ""), positional)
            If text.Trim() = "" Then Return Nothing
            Dim cmd As SqliteCommand = db.CreateCommand()
            cmd.CommandText = text
            If positional > 0 Then
                For i As Integer = 0 To Math.Min(positional, parameters.Count) - 1
                    cmd.Parameters.AddWithValue("@p" & i, DateText(parameters(i).Value))
                Next
            Else
                For Each p As KeyValuePair(Of String, Object) In parameters
                    cmd.Parameters.AddWithValue(If(p.Key.StartsWith("@"), p.Key, "@" & p.Key), DateText(p.Value))
                Next
            End If
            Return cmd
        End Function

        Friend Function ExecuteNonQuery(db As SqliteConnection, sql As String, parameters As IList(Of KeyValuePair(Of String, Object))) As Integer
            Dim cmd As SqliteCommand = Prepare(db, sql, parameters)
            ' An empty statement gives -1 here, Nothing from ExecuteScalar and 0 rows from Fill.
            ' OleDbCommand and SqlCommand throw for an empty CommandText instead.
            If cmd Is Nothing Then Return -1
            Dim rows As RowChanges = Changes.GetOrCreateValue(db)
            rows.Count = 0
            Using cmd
                Dim n As Integer = cmd.ExecuteNonQuery()
                Return If(n <= 0 AndAlso rows.Count > 0, rows.Count, n)
            End Using
        End Function

        Friend Function ExecuteScalar(db As SqliteConnection, sql As String, parameters As IList(Of KeyValuePair(Of String, Object))) As Object
            Dim cmd As SqliteCommand = Prepare(db, sql, parameters)
            If cmd Is Nothing Then Return Nothing
            Using cmd
                Return cmd.ExecuteScalar()
            End Using
        End Function

        Friend Function Fill(db As SqliteConnection, sql As String, parameters As IList(Of KeyValuePair(Of String, Object)), dt As DataTable) As Integer
            Dim cmd As SqliteCommand = Prepare(db, sql, parameters)
            If cmd Is Nothing Then Return 0
            Using cmd
                Using r As SqliteDataReader = cmd.ExecuteReader()
                    Dim rows As New List(Of Object())
                    While r.Read()
                        Dim vals(r.FieldCount - 1) As Object
                        r.GetValues(vals)
                        rows.Add(vals)
                    End While
                    Dim cols As New List(Of DataColumn)
                    For i As Integer = 0 To r.FieldCount - 1
                        Dim name As String = r.GetName(i)
                        Dim col As DataColumn = dt.Columns(name)
                        If col Is Nothing OrElse cols.Contains(col) Then
                            Dim unique As String = name
                            Dim n As Integer = 1
                            While dt.Columns.Contains(unique)
                                unique = name & n
                                n += 1
                            End While
                            col = dt.Columns.Add(unique, ColumnType(DeclaredType(r, i), rows, i))
                        End If
                        cols.Add(col)
                    Next
                    For Each vals As Object() In rows
                        Dim row As DataRow = dt.NewRow()
                        For i As Integer = 0 To cols.Count - 1
                            row(cols(i)) = ToColumn(vals(i), cols(i).DataType)
                        Next
                        dt.Rows.Add(row)
                    Next
                    Return rows.Count
                End Using
            End Using
        End Function

        Private Function DeclaredType(r As SqliteDataReader, i As Integer) As String
            Try
                Return r.GetDataTypeName(i).ToUpperInvariant()
            Catch ex As Exception
                Return ""
            End Try
        End Function

        ''' <summary>The .NET type of a result column: from its values, or from its declared type when all are NULL.</summary>
        Private Function ColumnType(declared As String, rows As List(Of Object()), i As Integer) As Type
            ' Column types follow the returned values, not the table, so the same query can give
            ' Integer on one set of rows and Double or Long on another. Text becomes DateTime only
            ' when the column is declared as a date and every value parses. OleDb and SqlClient
            ' give the column's schema type whatever the data.
            Dim ints, reals, texts, blobs As Integer
            Dim small As Boolean = True
            Dim dates As Boolean = True
            For Each vals As Object() In rows
                Dim v As Object = vals(i)
                If TypeOf v Is Long Then
                    ints += 1
                    If CLng(v) > Integer.MaxValue OrElse CLng(v) < Integer.MinValue Then small = False
                ElseIf TypeOf v Is Double Then
                    reals += 1
                ElseIf TypeOf v Is String Then
                    texts += 1
                    If dates AndAlso ParseDate(CStr(v)) Is Nothing Then dates = False
                ElseIf TypeOf v Is Byte() Then
                    blobs += 1
                End If
            Next
            Dim isDate As Boolean = declared.Contains("DATE") OrElse declared.Contains("TIME")
            If ints + reals + texts + blobs = 0 Then
                If declared.Contains("INT") Then Return GetType(Integer)
                If declared.Contains("REAL") OrElse declared.Contains("FLOA") OrElse declared.Contains("DOUB") OrElse declared.Contains("NUM") OrElse declared.Contains("DEC") OrElse declared.Contains("MONEY") Then Return GetType(Double)
                If isDate Then Return GetType(DateTime)
                If declared.Contains("BLOB") OrElse declared.Contains("IMAGE") Then Return GetType(Byte())
                Return GetType(String)
            End If
            If texts + blobs = 0 Then
                If reals = 0 Then Return If(small, GetType(Integer), GetType(Long))
                Return GetType(Double)
            End If
            If ints + reals + blobs = 0 Then Return If(isDate AndAlso dates, GetType(DateTime), GetType(String))
            If ints + reals + texts = 0 Then Return GetType(Byte())
            Return If(blobs > 0, GetType(Object), GetType(String))
        End Function

        Private Function ToColumn(v As Object, t As Type) As Object
            If v Is Nothing OrElse v Is DBNull.Value Then Return DBNull.Value
            If t Is GetType(DateTime) Then Return ParseDate(CStr(v)).Value
            If t Is GetType(String) Then Return Convert.ToString(v, CultureInfo.InvariantCulture)
            If t Is GetType(Object) OrElse t Is GetType(Byte()) Then Return v
            Return Convert.ChangeType(v, t, CultureInfo.InvariantCulture)
        End Function

        Friend Function ParseDate(s As String) As DateTime?
            Dim d As DateTime
            If DateTime.TryParse(s, CultureInfo.CurrentCulture, DateTimeStyles.None, d) Then Return d
            If DateTime.TryParse(s, CultureInfo.InvariantCulture, DateTimeStyles.None, d) Then Return d
            Return Nothing
        End Function

        Friend Function IsoDate(d As DateTime) As String
            If d.TimeOfDay = TimeSpan.Zero Then Return d.ToString("yyyy-MM-dd", CultureInfo.InvariantCulture)
            Return d.ToString("yyyy-MM-dd HH:mm:ss", CultureInfo.InvariantCulture)
        End Function

        ' ---- SQL rewrites: Access / T-SQL into SQLite ----

        ''' <summary>
        ''' Rewrites outside '...' strings and [...] names: #date# literals into ISO text, ? markers into @p0.. (their
        ''' count comes back in positional), @@Identity and SCOPE_IDENTITY() into last_identity(), TOP n into LIMIT n,
        ''' isnull(a,b) into ifnull(a,b) and isnull(x) into (x IS NULL), (NoLock) dropped, a bare DATEDIFF interval quoted,
        ''' names that begin with a digit bracketed, a T-SQL SELECT following INSERT ... VALUES(...) made a new statement,
        ''' and a '...' string that is a whole date made ISO text (DateText).
        ''' </summary>
        Friend Function Rewrite(sql As String, ByRef positional As Integer) As String
            Dim o As New StringBuilder()
            Dim limits As New Dictionary(Of Integer, String)
            Dim depth As Integer = 0
            Dim statement As New StringBuilder()
            Dim i As Integer = 0
            While i < sql.Length
                Dim c As Char = sql(i)
                If c = "'"c OrElse c = "["c Then
                    Dim e As Integer = EndOfQuoted(sql, i)
                    o.Append(If(c = "'"c AndAlso e - i >= 2 AndAlso sql(e - 1) = "'"c, "'" & CStr(DateText(sql.Substring(i + 1, e - i - 2))) & "'", sql.Substring(i, e - i)))
                    i = e
                ElseIf c = "#"c Then
                    Dim e As Integer = sql.IndexOf("#"c, i + 1)
                    Dim d As DateTime? = If(e > i, ParseDate(sql.Substring(i + 1, e - i - 1)), Nothing)
                    If d.HasValue Then
                        o.Append("'" & IsoDate(d.Value) & "'")
                        i = e + 1
                    Else
                        o.Append(c)
                        i += 1
                    End If
                ElseIf c = "?"c Then
                    o.Append("@p" & positional)
                    positional += 1
                    i += 1
                ElseIf c = "@"c AndAlso String.Compare(sql, i, "@@identity", 0, 10, StringComparison.OrdinalIgnoreCase) = 0 Then
                    o.Append("last_identity()")
                    i += 10
                ElseIf c = "("c Then
                    Dim m As Match = Regex.Match(sql.Substring(i), "^\(\s*nolock\s*\)", RegexOptions.IgnoreCase)
                    If m.Success Then
                        i += m.Length
                    Else
                        depth += 1
                        o.Append(c)
                        i += 1
                    End If
                ElseIf c = ")"c OrElse c = ";"c Then
                    If limits.ContainsKey(depth) Then
                        o.Append(" limit " & limits(depth))
                        limits.Remove(depth)
                    End If
                    If c = ")"c Then depth -= 1 Else statement.Clear()
                    o.Append(c)
                    i += 1
                ElseIf IsWordChar(c) Then
                    Dim e As Integer = i
                    While e < sql.Length AndAlso IsWordChar(sql(e))
                        e += 1
                    End While
                    Dim word As String = sql.Substring(i, e - i)
                    Dim rest As String = sql.Substring(e)
                    Dim lower As String = word.ToLowerInvariant()
                    If Char.IsDigit(c) AndAlso word.Any(Function(ch) AscW(ch) > 127) Then
                        o.Append("[" & word & "]")
                        i = e
                    ElseIf lower = "scope_identity" AndAlso Regex.IsMatch(rest, "^\s*\(\s*\)") Then
                        o.Append("last_identity()")
                        i = e + Regex.Match(rest, "^\s*\(\s*\)").Length
                    ElseIf lower = "top" AndAlso Regex.IsMatch(o.ToString(), "\bselect(\s+distinct)?\s*$", RegexOptions.IgnoreCase) AndAlso Regex.IsMatch(rest, "^\s+\d+") Then
                        Dim m As Match = Regex.Match(rest, "^\s+(\d+)")
                        limits(depth) = m.Groups(1).Value
                        i = e + m.Length
                    ElseIf lower = "isnull" AndAlso Regex.IsMatch(rest, "^\s*\(") Then
                        Dim open As Integer = sql.IndexOf("("c, e)
                        Dim close As Integer = EndOfParens(sql, open)
                        Dim args As List(Of String) = SplitArgs(sql.Substring(open + 1, close - open - 2))
                        Dim parts As New List(Of String)
                        For Each a As String In args
                            parts.Add(Rewrite(a, positional))
                        Next
                        If parts.Count = 1 Then
                            o.Append("((" & parts(0) & ") IS NULL)")
                        Else
                            o.Append("ifnull(" & String.Join(",", parts) & ")")
                        End If
                        i = close
                    ElseIf lower = "collate" AndAlso Regex.IsMatch(rest, "^\s+[a-z0-9_]+_CI_[a-z0-9_]+", RegexOptions.IgnoreCase) Then
                        ' A T-SQL case-insensitive collation (e.g. Chinese_PRC_CI_AS) becomes SQLite's NOCASE.
                        o.Append(word & " NOCASE")
                        i = e + Regex.Match(rest, "^\s+[a-z0-9_]+_CI_[a-z0-9_]+", RegexOptions.IgnoreCase).Length
                    ElseIf lower = "datediff" AndAlso Regex.IsMatch(rest, "^\s*\(\s*[a-z]+\s*,", RegexOptions.IgnoreCase) Then
                        Dim m As Match = Regex.Match(rest, "^\s*\(\s*([a-z]+)\s*,", RegexOptions.IgnoreCase)
                        o.Append(word & "('" & m.Groups(1).Value & "',")
                        depth += 1
                        i = e + m.Length
                    ElseIf lower = "select" AndAlso depth = 0 AndAlso o.ToString().TrimEnd().EndsWith(")") AndAlso Regex.IsMatch(statement.ToString(), "^\s*insert\b.*\bvalues\b", RegexOptions.IgnoreCase Or RegexOptions.Singleline) Then
                        If limits.ContainsKey(depth) Then
                            o.Append(" limit " & limits(depth))
                            limits.Remove(depth)
                        End If
                        o.Append(";" & word)
                        statement.Clear()
                        i = e
                    Else
                        o.Append(word)
                        i = e
                    End If
                    statement.Append(word & " ")
                    Continue While
                Else
                    o.Append(c)
                    i += 1
                End If
                statement.Append(c)
            End While
            For Each l As String In limits.Values
                o.Append(" limit " & l)
            Next
            Return o.ToString()
        End Function

        ''' <summary>
        ''' A text that is a whole date ('12/15/2026', '2026/12/15 8:05', as the code writes Date.ToString) as ISO text:
        ''' Jet stores such a value in a date column as a date, so dates must compare in order as they do there.
        ''' </summary>
        Friend Function DateText(v As Object) As Object
            ' A date-shaped string, whether a parameter or a literal, becomes ISO text even when
            ' it goes to a text column or a LIKE pattern. For example, '12/15/2026' becomes
            ' '2026-12-15'. Jet and SQL Server keep such text as given.
            If Not TypeOf v Is String OrElse Not Regex.IsMatch(CStr(v), "^\d{1,4}[-/.]\d{1,2}[-/.]\d{1,4}(\s+\d{1,2}:\d{2}(:\d{2})?)?$") Then Return v
            Dim d As DateTime? = ParseDate(CStr(v))
            Return If(d.HasValue, IsoDate(d.Value), v)
        End Function

        Private Function IsWordChar(c As Char) As Boolean
            Return Char.IsLetterOrDigit(c) OrElse c = "_"c OrElse AscW(c) > 127
        End Function

        ''' <summary>The index after a '...' string (with '' inside) or a [...] name that starts at i.</summary>
        Private Function EndOfQuoted(sql As String, i As Integer) As Integer
            Dim closing As Char = If(sql(i) = "["c, "]"c, "'"c)
            Dim j As Integer = i + 1
            While j < sql.Length
                If sql(j) = closing Then
                    If closing = "'"c AndAlso j + 1 < sql.Length AndAlso sql(j + 1) = "'"c Then
                        j += 2
                        Continue While
                    End If
                    Return j + 1
                End If
                j += 1
            End While
            Return sql.Length
        End Function

        ''' <summary>The index after the ")" that closes the "(" at open.</summary>
        Private Function EndOfParens(sql As String, open As Integer) As Integer
            Dim depth As Integer = 0
            Dim j As Integer = open
            While j < sql.Length
                Dim c As Char = sql(j)
                If c = "'"c OrElse c = "["c Then
                    j = EndOfQuoted(sql, j)
                    Continue While
                End If
                If c = "("c Then depth += 1
                If c = ")"c Then
                    depth -= 1
                    If depth = 0 Then Return j + 1
                End If
                j += 1
            End While
            Return sql.Length
        End Function

        Private Function SplitArgs(s As String) As List(Of String)
            Dim args As New List(Of String)
            Dim depth As Integer = 0
            Dim start As Integer = 0
            Dim j As Integer = 0
            While j < s.Length
                Dim c As Char = s(j)
                If c = "'"c OrElse c = "["c Then
                    j = EndOfQuoted(s, j)
                    Continue While
                End If
                If c = "("c Then depth += 1
                If c = ")"c Then depth -= 1
                If c = ","c AndAlso depth = 0 Then
                    args.Add(s.Substring(start, j - start))
                    start = j + 1
                End If
                j += 1
            End While
            args.Add(s.Substring(start))
            Return args
        End Function

        ' ---- Access / T-SQL functions the statements call ----

        Private Sub RegisterFunctions(cn As SqliteConnection, rows As RowChanges)
            ' On a connection that has inserted nothing, last_identity() gives 0, where SQL
            ' Server's @@IDENTITY and SCOPE_IDENTITY() give NULL.
            cn.CreateFunction(Of Long)("LAST_IDENTITY", Function() rows.LastInsertId)
            cn.CreateFunction(Of Object, Object, Object, Object)("DATEDIFF", AddressOf DateDiffSql)
            ' GETDATE gives local time as text to the second, where SQL Server returns a datetime
            ' value with fractions of a second.
            cn.CreateFunction(Of Object)("GETDATE", Function() DateTime.Now.ToString("yyyy-MM-dd HH:mm:ss", CultureInfo.InvariantCulture))
            ' CDATE gives ISO text rather than a Date, unlike Access. A number is read as an OLE
            ' Automation date through ToDate.
            cn.CreateFunction(Of Object, Object)("CDATE", Function(v) If(IsNull(v), Nothing, CType(IsoDate(ToDate(v)), Object)))
            cn.CreateFunction(Of Object, Object, Object)("LOCATE", Function(a, b) If(IsNull(a) OrElse IsNull(b), Nothing, CType(CLng(InStr(Convert.ToString(b, CultureInfo.InvariantCulture), Convert.ToString(a, CultureInfo.InvariantCulture))), Object)))
            cn.CreateFunction(Of Object, Object, Object)("CFTOSTR", Function(v, n) If(IsNull(v), Nothing, CType(If(TypeOf v Is String, CStr(v), Convert.ToDouble(v).ToString("F" & Convert.ToInt32(n), CultureInfo.InvariantCulture)), Object)))
            cn.CreateFunction(Of Object, Object)("CTOCN", Function(v) If(IsNull(v), Nothing, CType(Convert.ToString(v, CultureInfo.InvariantCulture), Object)))
        End Sub

        Private Function IsNull(v As Object) As Boolean
            Return v Is Nothing OrElse v Is DBNull.Value
        End Function

        Private Function ToDate(v As Object) As DateTime
            If TypeOf v Is String Then
                Dim d As DateTime? = ParseDate(CStr(v))
                If d.HasValue Then Return d.Value
                Throw New InvalidCastException("Data type mismatch: '" & CStr(v) & "' is not a date.")
            End If
            Return DateTime.FromOADate(Convert.ToDouble(v))
        End Function

        ''' <summary>DATEDIFF(interval, start, end) with Access ("d", "m", "yyyy", ...) or T-SQL (day, month, ...) intervals.</summary>
        Private Function DateDiffSql(interval As Object, a As Object, b As Object) As Object
            If IsNull(a) OrElse IsNull(b) Then Return Nothing
            Dim d1 As DateTime = ToDate(a)
            Dim d2 As DateTime = ToDate(b)
            Select Case CStr(interval).ToLowerInvariant()
                Case "yyyy", "yy", "year" : Return CLng(d2.Year - d1.Year)
                Case "q", "qq", "quarter" : Return CLng((d2.Year - d1.Year) * 4 + (d2.Month - 1) \ 3 - (d1.Month - 1) \ 3)
                Case "m", "mm", "month" : Return CLng((d2.Year - d1.Year) * 12 + d2.Month - d1.Month)
                ' "w" and "weekday" count days here, which matches T-SQL weekday. Access's
                ' DateDiff with "w" counts whole weeks instead.
                Case "d", "dd", "day", "y", "dy", "dayofyear", "w", "dw", "weekday" : Return CLng((d2.Date - d1.Date).TotalDays)
                Case "ww", "wk", "week" : Return CLng(Math.Floor((d2.Date.AddDays(-d2.DayOfWeek) - d1.Date.AddDays(-d1.DayOfWeek)).TotalDays / 7))
                ' Hours, minutes and seconds are whole elapsed units rounded down. For example,
                ' 10:59 to 11:01 is 2/60 of an hour, which gives 0. T-SQL DATEDIFF counts the
                ' boundaries crossed and gives 1.
                Case "h", "hh", "hour" : Return CLng(Math.Floor((d2 - d1).TotalHours))
                Case "n", "mi", "minute" : Return CLng(Math.Floor((d2 - d1).TotalMinutes))
                Case "s", "ss", "second" : Return CLng(Math.Floor((d2 - d1).TotalSeconds))
            End Select
            Throw New ArgumentException("Invalid procedure call: DATEDIFF interval '" & CStr(interval) & "'.")
        End Function
    End Module
End Namespace
