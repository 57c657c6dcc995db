' Stand-in for the Jet/ACE Excel and text providers (Extended Properties 'Excel 8.0|12.0…' / 'text;FMT=Delimited'),
' which the OleDb stand-in (OleDb.vb) hands a connection to when its string names such a source. It reads .xls/.xlsx
' workbooks through NPOI and delimited text files through TextFieldParser: the sheet list as the Tables schema
' ("Sheet1$" at column 2), and "select * from [Sheet1$]" (or [file.csv]) as a table, the first row naming the columns
' with HDR=Yes, F1, F2… with HDR=No. Values come as text, as with IMEX=1.
Imports System.IO
Imports System.Text
Imports System.Text.RegularExpressions
Imports NPOI.SS.UserModel

Namespace Global.StandIn

    Friend Class ExcelSource
        Private ReadOnly 数据源 As String
        Private ReadOnly 有标题 As Boolean
        Private ReadOnly 文本 As Boolean

        Private Sub New(数据源 As String, 有标题 As Boolean, 文本 As Boolean)
            Me.数据源 = 数据源
            Me.有标题 = 有标题
            Me.文本 = 文本
        End Sub

        ''' <summary>The source a connection string names, or Nothing when it names no Excel/text source.</summary>
        Friend Shared Function Open(connectionString As String) As ExcelSource
            Dim m As Match = Regex.Match(If(connectionString, ""), "Extended Properties\s*=\s*(?:'([^']*)'|""([^""]*)""|([^;]*))", RegexOptions.IgnoreCase)
            If Not m.Success Then Return Nothing
            Dim ext As String = m.Groups(1).Value & m.Groups(2).Value & m.Groups(3).Value
            Dim 文本 As Boolean = ext.Trim().StartsWith("text", StringComparison.OrdinalIgnoreCase)
            If Not 文本 AndAlso ext.IndexOf("Excel", StringComparison.OrdinalIgnoreCase) < 0 Then Return Nothing
            Dim 有标题 As Boolean = Not Regex.IsMatch(ext, "HDR\s*=\s*(NO|FALSE)\b", RegexOptions.IgnoreCase)
            Dim 数据源 As String = SqliteEngine.LocalPath(SqliteEngine.ConnectionValues(connectionString)("Data Source"))
            If Not File.Exists(数据源) AndAlso Not Directory.Exists(数据源) Then
                Throw New FileNotFoundException("Could not find file '" & 数据源 & "'.", 数据源)
            End If
            Return New ExcelSource(数据源, 有标题, 文本)
        End Function

        ''' <summary>The Tables schema: one row per sheet, TABLE_NAME (column 2) as "Sheet1$" (a .csv file: its name).</summary>
        Friend Function Tables() As DataTable
            Dim dt As New DataTable()
            For Each c As String In {"TABLE_CATALOG", "TABLE_SCHEMA", "TABLE_NAME", "TABLE_TYPE"}
                dt.Columns.Add(c)
            Next
            If Not 文本 AndAlso 数据源.EndsWith(".csv", StringComparison.OrdinalIgnoreCase) Then
                ' A .csv is delimited text, not a workbook: one sheet named after the file, as Excel shows it.
                dt.Rows.Add(Nothing, Nothing, Path.GetFileNameWithoutExtension(数据源) & "$", "TABLE")
            ElseIf Not 文本 AndAlso File.Exists(数据源) Then
                Dim wb As IWorkbook = 读工作簿(数据源)
                For i As Integer = 0 To wb.NumberOfSheets - 1
                    dt.Rows.Add(Nothing, Nothing, wb.GetSheetName(i) & "$", "TABLE")
                Next
            End If
            Return dt
        End Function

        ''' <summary>Fills dt from "select * from [table]": a sheet of the workbook, or a file of the folder.</summary>
        Friend Function Fill(sql As String, dt As DataTable) As Integer
            Dim 表名 As String = Regex.Match(sql, "\bfrom\s*\[?([^\]]*)\]?\s*$", RegexOptions.IgnoreCase).Groups(1).Value.Trim()
            Dim 文件 As String = 数据源
            If Directory.Exists(数据源) Then
                文件 = Path.Combine(数据源, 表名)
                If Not File.Exists(文件) Then 文件 = Path.Combine(数据源, 表名.Replace("#"c, "."c))
            End If
            Dim 行 As New List(Of String())
            If 文本 OrElse 文件.EndsWith(".csv", StringComparison.OrdinalIgnoreCase) Then
                Using p As New FileIO.TextFieldParser(New StringReader(读文本(文件)))
                    p.SetDelimiters(",")
                    p.HasFieldsEnclosedInQuotes = True
                    While Not p.EndOfData
                        行.Add(p.ReadFields())
                    End While
                End Using
            Else
                Dim wb As IWorkbook = 读工作簿(文件)
                Dim sh As ISheet = If(Directory.Exists(数据源), wb.GetSheetAt(0), wb.GetSheet(表名.Trim("'"c).TrimEnd("$"c)))
                If sh Is Nothing Then Throw New ArgumentException("'" & 表名 & "' is not a valid name.")
                For r As Integer = sh.FirstRowNum To sh.LastRowNum
                    Dim row As IRow = sh.GetRow(r)
                    If row Is Nothing OrElse row.LastCellNum <= 0 Then Continue For
                    Dim vals(row.LastCellNum - 1) As String
                    For c As Integer = 0 To vals.Length - 1
                        vals(c) = 单元格文本(row.GetCell(c))
                    Next
                    If vals.Any(Function(v) v IsNot Nothing) Then 行.Add(vals)
                Next
            End If
            Return 填表(行, dt)
        End Function

        Private Function 填表(行 As List(Of String()), dt As DataTable) As Integer
            Dim 列数 As Integer = If(行.Count = 0, 0, 行.Max(Function(v) v.Length))
            Dim 首行 As Integer = If(有标题 AndAlso 行.Count > 0, 1, 0)
            For c As Integer = 0 To 列数 - 1
                Dim 名称 As String = "F" & (c + 1)
                If 首行 = 1 AndAlso c < 行(0).Length AndAlso Trim(行(0)(c)) <> "" Then 名称 = 行(0)(c).Trim()
                Dim 唯一 As String = 名称
                Dim n As Integer = 1
                While dt.Columns.Contains(唯一)
                    唯一 = 名称 & n
                    n += 1
                End While
                dt.Columns.Add(唯一, GetType(String))
            Next
            For r As Integer = 首行 To 行.Count - 1
                Dim dr As DataRow = dt.NewRow()
                For c As Integer = 0 To 行(r).Length - 1
                    If 行(r)(c) IsNot Nothing Then dr(c) = 行(r)(c)
                Next
                dt.Rows.Add(dr)
            Next
            Return 行.Count - 首行
        End Function

        Private Shared Function 读工作簿(文件 As String) As IWorkbook
            Using fs As New FileStream(文件, FileMode.Open, FileAccess.Read, FileShare.ReadWrite)
                Return WorkbookFactory.Create(fs)
            End Using
        End Function

        ''' <summary>UTF-8 text, or the ANSI code page (GBK) the Jet text driver reads by default.</summary>
        Private Shared Function 读文本(文件 As String) As String
            Dim b As Byte() = File.ReadAllBytes(文件)
            Try
                Return New UTF8Encoding(False, True).GetString(b).TrimStart(ChrW(&HFEFF))
            Catch ex As DecoderFallbackException
                Return Encoding.GetEncoding(936).GetString(b)
            End Try
        End Function

        ''' <summary>A cell's value as text (Nothing when blank): numbers in general form, dates as dates.</summary>
        Private Shared Function 单元格文本(cell As ICell) As String
            If cell Is Nothing Then Return Nothing
            Dim t As CellType = If(cell.CellType = CellType.Formula, cell.CachedFormulaResultType, cell.CellType)
            Select Case t
                Case CellType.Numeric
                    If DateUtil.IsCellDateFormatted(cell) Then Return cell.DateCellValue.ToString()
                    Return cell.NumericCellValue.ToString()
                Case CellType.String
                    Return cell.StringCellValue
                Case CellType.Boolean
                    Return cell.BooleanCellValue.ToString()
            End Select
            Return Nothing
        End Function
    End Class
End Namespace
