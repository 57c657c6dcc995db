' Stand-in for the Grid++Report engine (COM library grproLib), which is not rebuilt here.
' It holds only the types and members the program calls. A report is a plain model: report
' headers with static/memo boxes, parameters and one detail grid whose rows come from its
' QuerySQL, run through the program's own data module (公用函数.获取数据表; the connection string
' the code sets is kept but the module uses its own), or from the rows the code appends.
' Preview shows those rows with the header texts and parameters, Print sends them to the printer
' through System.Drawing.Printing (on the design paper when PrintAsDesignPaper is set), Export writes them to the option's FileName (XLS as an HTML
' table, otherwise CSV), and SaveToFile/LoadFromFile keep a template in a tab-separated text
' format of this stand-in's own (a missing or foreign file gives the blank report).
Imports System.Drawing.Printing
Imports System.IO

Namespace Global.grproLib

    Public Enum GRExportType
        gretXLS = 1
    End Enum

    Public Enum GRControlType
        grctStaticBox = 1
        grpctStaticBox = 1
        grctMemoBox = 8
    End Enum

    Public Enum GRFieldType
        grftString = 1
        grpftString = 1
        grftBinary = 7
    End Enum

    Public Enum GRCenterStyle
        grcsHorizontal = 1
        grpcsHorizontal = 1
    End Enum

    Public Enum GRPaperOrientation
        grpoLandscape = 2
    End Enum

    Public Enum GRParameterDataType
        grptString = 1
    End Enum

    Public Class GridppReport
        Public Property ConnectionString As String = ""
        Public Property QuerySQL As String = ""
        Public Property Printer As New IGRPrinter
        Public Property Unit As Integer = 1 '1 厘米
        Public Property PrintAsDesignPaper As Boolean
        Public Property PrintToStretch As Boolean
        Public Property DesignPaperSize As Integer
        Public Property DesignPaperWidth As Double = 21
        Public Property DesignPaperLength As Double = 29.7
        Public Property DesignPaperOrientation As Integer = 1
        Public Property DesignLeftMargin As Double
        Public Property DesignRightMargin As Double
        Public Property DesignTopMargin As Double
        Public Property DesignBottomMargin As Double
        Public ReadOnly Property DetailGrid As IGRDetailGrid
            Get
                Return 明细网格
            End Get
        End Property

        Private 明细网格 As IGRDetailGrid
        Friend 表头列表 As New List(Of IGRReportHeader)
        Friend 参数列表 As New List(Of IGRParameter)
        Private 导出选项 As IGRExportOption

        Public Sub New()
            新建()
        End Sub

        ''' <summary>空白报表：一个报表头 ReportHeader1 和一个明细网格。</summary>
        Private Sub 新建()
            Clear()
            InsertReportHeader()
            InsertDetailGrid()
        End Sub

        Public Sub Clear()
            表头列表.Clear()
            参数列表.Clear()
            明细网格 = Nothing
        End Sub

        Public Function InsertReportHeader() As IGRReportHeader
            Dim 表头 As New IGRReportHeader With {.Name = "ReportHeader" & (表头列表.Count + 1)}
            表头列表.Add(表头)
            Return 表头
        End Function

        Public Function InsertDetailGrid() As IGRDetailGrid
            明细网格 = New IGRDetailGrid
            Return 明细网格
        End Function

        Public Function ReportHeader(ByVal name As String) As IGRReportHeader
            Return 表头列表.FirstOrDefault(Function(h) String.Equals(h.Name, name, StringComparison.OrdinalIgnoreCase))
        End Function

        Public Function ControlByName(ByVal name As String) As IGRControl
            Return 表头列表.SelectMany(Function(h) h.Controls.列表).FirstOrDefault(Function(c) String.Equals(c.Name, name, StringComparison.OrdinalIgnoreCase))
        End Function

        Public Function ParameterByName(ByVal name As String) As IGRParameter
            Return 参数列表.FirstOrDefault(Function(p) String.Equals(p.Name, name, StringComparison.OrdinalIgnoreCase))
        End Function

        ''' <summary>
        ''' The dataType argument is ignored, so every parameter in this stub holds only text in
        ''' AsString. Grid++Report instead creates a parameter of the given data type.
        ''' </summary>
        Public Function AddParameter(ByVal name As String, ByVal dataType As GRParameterDataType) As IGRParameter
            Dim 参数 As New IGRParameter With {.Name = name}
            参数列表.Add(参数)
            Return 参数
        End Function

#Region "模板文件"
        Public Sub SaveToFile(ByVal path As String)
            Dim 行 As New List(Of String) From {"GRSTANDIN"}
            For Each p In 参数列表
                行.Add(模板行("P", p.Name, p.AsString))
            Next
            For Each h In 表头列表
                行.Add(模板行("H", h.Name, h.Height))
                For Each c In h.Controls.列表
                    行.Add(模板行("C", h.Name, CInt(c.类型), c.Name, c.Text, c.Left, c.Top, c.Width, c.Height))
                Next
            Next
            If 明细网格 IsNot Nothing Then
                行.Add("D")
                For Each f As DataColumn In 明细网格.Recordset.表.Columns
                    行.Add(模板行("F", f.ColumnName))
                Next
                For Each c In 明细网格.Columns
                    行.Add(模板行("L", c.Name, c.Title, c.DataField, c.Width))
                Next
            End If
            File.WriteAllLines(path, 行)
        End Sub

        Private Shared Function 模板行(ParamArray 值() As Object) As String
            Return String.Join(vbTab, 值.Select(Function(v) Uri.EscapeDataString(CStr(v))))
        End Function

        Public Function LoadFromFile(ByVal path As String) As Boolean
            新建()
            If Not File.Exists(path) Then Return False
            Dim 行() As String = File.ReadAllLines(path)
            If 行.Length = 0 OrElse 行(0) <> "GRSTANDIN" Then Return False
            Clear()
            For Each 一行 In 行.Skip(1)
                Dim v() As String = 一行.Split(vbTab).Select(Function(s) Uri.UnescapeDataString(s)).ToArray()
                Select Case v(0)
                    Case "P" : AddParameter(v(1), GRParameterDataType.grptString).AsString = v(2)
                    Case "H"
                        Dim h As IGRReportHeader = InsertReportHeader()
                        h.Name = v(1) : h.Height = CDbl(v(2))
                    Case "C"
                        Dim c As IGRControl = ReportHeader(v(1)).Controls.Add(CInt(v(2)))
                        c.Name = v(3) : c.Text = v(4) : c.Left = CDbl(v(5)) : c.Top = CDbl(v(6)) : c.Width = CDbl(v(7)) : c.Height = CDbl(v(8))
                    Case "D" : InsertDetailGrid()
                    Case "F" : 明细网格.Recordset.AddField(v(1), GRFieldType.grftString)
                    Case "L" : 明细网格.AddColumn(v(1), v(2), v(3), CDbl(v(4)))
                End Select
            Next
            Return True
        End Function
#End Region

#Region "输出"
        ''' <summary>报表头各框的文字（[#参数名#] 换成参数值），再列出各参数。</summary>
        Friend Function 表头文字() As List(Of String)
            Dim 结果 As New List(Of String)
            For Each c In 表头列表.SelectMany(Function(h) h.Controls.列表)
                Dim 文字 As String = c.Text
                For Each p In 参数列表
                    文字 = 文字.Replace("[#" & p.Name & "#]", p.AsString)
                Next
                结果.Add(文字)
            Next
            For Each p In 参数列表
                结果.Add(p.Name & "：" & p.AsString)
            Next
            Return 结果
        End Function

        ''' <summary>明细：第一行是列标题，其后每条记录一行。</summary>
        Friend Function 明细行() As List(Of String())
            Dim 结果 As New List(Of String())
            If 明细网格 Is Nothing Then Return 结果
            Dim 表 As DataTable = 明细网格.Recordset.表
            If 明细网格.Recordset.QuerySQL <> "" Then 表 = 数据库访问.公用函数.获取数据表(明细网格.Recordset.QuerySQL)
            Dim 字段 As List(Of String) = 明细网格.Columns.Select(Function(c) c.DataField).ToList()
            Dim 标题 As List(Of String) = 明细网格.Columns.Select(Function(c) c.Title).ToList()
            If 字段.Count = 0 Then
                字段 = 表.Columns.Cast(Of DataColumn).Select(Function(c) c.ColumnName).ToList()
                标题 = 字段
            End If
            结果.Add(标题.ToArray())
            For Each r As DataRow In 表.Rows
                结果.Add(字段.Select(Function(f) If(表.Columns.Contains(f), r(f).ToString(), "")).ToArray())
            Next
            Return 结果
        End Function

        ''' <summary>打印和导出的内容：表头文字各占一行，然后是明细。</summary>
        Private Function 输出行() As List(Of String())
            Return 表头文字().Select(Function(s) New String() {s}).Concat(明细行()).ToList()
        End Function

        Public Sub PrintPreview(ByVal showModal As Boolean)
            Dim 窗口 As New Form With {.Text = "打印预览", .Size = New Size(900, 600)}
            Dim 预览 As New AxgrproLib.AxGRPrintViewer With {.Dock = DockStyle.Fill, .Report = Me}
            窗口.Controls.Add(预览)
            预览.Start()
            If showModal Then 窗口.ShowDialog() Else 窗口.Show()
        End Sub

        ''' <summary>
        ''' Only Copies, the paper orientation and, with PrintAsDesignPaper, the design paper size
        ''' and the Printer margins reach the page. PrintToStretch and Printer.PaperWidth are never
        ''' read. Each page draws rows from 位置 until the next row would pass MarginBounds.Bottom,
        ''' and it splits the width evenly among that row's cells.
        ''' </summary>
        Public Sub Print(ByVal showPrintDialog As Boolean)
            Dim 文档 As New PrintDocument
            文档.PrinterSettings.Copies = CShort(Printer.Copies)
            文档.DefaultPageSettings.Landscape = (Printer.PaperOrientation = GRPaperOrientation.grpoLandscape)
            If PrintAsDesignPaper AndAlso DesignPaperWidth > 0 AndAlso DesignPaperLength > 0 Then
                ' 按设计纸张打印：自定义纸张大小、方向（2 横向）和 Printer 的边距（Unit 1 厘米，2 英寸）。
                Dim 换算 As Func(Of Double, Integer) = Function(v) CInt(If(Unit = 2, v, v / 2.54) * 100)
                文档.DefaultPageSettings.PaperSize = New PaperSize("Custom", 换算(DesignPaperWidth), 换算(DesignPaperLength))
                文档.DefaultPageSettings.Landscape = (DesignPaperOrientation = 2)
                文档.DefaultPageSettings.Margins = New Margins(换算(Printer.LeftMargin), 换算(Printer.RightMargin), 换算(Printer.TopMargin), 换算(Printer.BottomMargin))
            End If
            If showPrintDialog Then
                Dim 对话框 As New PrintDialog With {.Document = 文档}
                If 对话框.ShowDialog() <> DialogResult.OK Then Return
            End If
            Dim 行 As List(Of String()) = 输出行()
            Dim 位置 As Integer = 0
            Dim 字体 As New Font(FontFamily.GenericSansSerif, 9)
            AddHandler 文档.BeginPrint, Sub(s, e) 位置 = 0
            AddHandler 文档.PrintPage,
                Sub(s As Object, e As PrintPageEventArgs)
                    Dim 区域 As Rectangle = e.MarginBounds
                    Dim 高 As Single = 字体.GetHeight(e.Graphics) + 2
                    Dim y As Single = 区域.Top
                    While 位置 < 行.Count AndAlso y + 高 <= 区域.Bottom
                        Dim 宽 As Single = 区域.Width / Math.Max(行(位置).Length, 1)
                        For i As Integer = 0 To 行(位置).Length - 1
                            e.Graphics.DrawString(行(位置)(i), 字体, Brushes.Black, 区域.Left + i * 宽, y) 'Mono 打印时按矩形排版的文字不出
                        Next
                        y += 高
                        位置 += 1
                    End While
                    e.HasMorePages = 位置 < 行.Count
                End Sub
            文档.Print()
        End Sub

        Public Function PrepareExport(ByVal exportType As GRExportType) As IGRExportOption
            导出选项 = New IGRExportOption With {.ExportType = exportType}
            Return 导出选项
        End Function

        ''' <summary>
        ''' The showOptionDlg argument is never read, so this stub writes straight to the option's
        ''' FileName with no dialog, unlike Grid++Report, which shows its export options dialog when
        ''' the argument is True. Export must follow PrepareExport, because 导出选项 is Nothing before
        ''' it and after UnprepareExport.
        ''' </summary>
        Public Sub Export(ByVal showOptionDlg As Boolean)
            Dim 行 As List(Of String()) = 输出行()
            If 导出选项.ExportType = GRExportType.gretXLS Then
                File.WriteAllLines(导出选项.FileName, {"<html><head><meta charset=""utf-8""></head><body><table border=""1"">"}.Concat(
                    行.Select(Function(r) "<tr>" & String.Concat(r.Select(Function(c) "<td>" & Net.WebUtility.HtmlEncode(c) & "</td>")) & "</tr>")).Concat({"</table></body></html>"}), Text.Encoding.UTF8)
            Else
                File.WriteAllLines(导出选项.FileName, 行.Select(Function(r) String.Join(",", r.Select(Function(c) """" & c.Replace("""", """""") & """"))), Text.Encoding.UTF8)
            End If
        End Sub

        Public Sub UnprepareExport()
            导出选项 = Nothing
        End Sub
#End Region
    End Class

    Public Class GridppReportClass
        Inherits GridppReport
    End Class

    Public Class IGRPrinter
        Public Property PaperOrientation As GRPaperOrientation
        Public Property PaperWidth As Double = 21
        Public Property LeftMargin As Double
        Public Property RightMargin As Double
        Public Property TopMargin As Double
        Public Property BottomMargin As Double
        Public Property Copies As Integer = 1
    End Class

    Public Class IGRSection
        Public Property Height As Double
    End Class

    Public Class IGRReportHeader
        Inherits IGRSection
        Public Property Name As String
        Public ReadOnly Property Controls As New IGRControls
    End Class

    Public Class IGRControls
        Friend 列表 As New List(Of IGRControl)
        Public Function Add(ByVal controlType As GRControlType) As IGRControl
            Dim c As IGRControl = If(controlType = GRControlType.grctMemoBox, CType(New IGRMemoBox, IGRControl), New IGRStaticBox)
            c.类型 = controlType
            列表.Add(c)
            Return c
        End Function
    End Class

    Public Class IGRControl
        Friend 类型 As GRControlType
        Public Property Name As String = ""
        Public Property Text As String = ""
        Public Property Left As Double
        Public Property Top As Double
        Public Property Width As Double
        Public Property Height As Double
        Public Property CanGrow As Boolean
        <ComponentModel.Browsable(False)> Public Property Center As GRCenterStyle
        <ComponentModel.Browsable(False)> Public ReadOnly Property Font As New IGRFont
        Public Function AsStaticBox() As IGRStaticBox
            Return TryCast(Me, IGRStaticBox)
        End Function
        Public Function AsMemoBox() As IGRMemoBox
            Return TryCast(Me, IGRMemoBox)
        End Function
    End Class

    Public Class IGRStaticBox
        Inherits IGRControl
    End Class

    Public Class IGRMemoBox
        Inherits IGRControl
    End Class

    Public Class IGRFont
        Public Property Point As Double = 9
        Public Property Bold As Boolean
    End Class

    Public Class IGRParameter
        Public Property Name As String
        Public Property AsString As String = ""
    End Class

    Public Class IGRColumn
        Public Property Name As String
        Public Property Title As String
        Public Property DataField As String
        Public Property Width As Double
    End Class

    Public Class IGRDetailGrid
        Public ReadOnly Property Recordset As New IGRRecordset
        Public ReadOnly Property ColumnTitle As New IGRSection
        Public ReadOnly Property ColumnContent As New IGRSection
        Friend Columns As New List(Of IGRColumn)
        Public Function AddColumn(ByVal name As String, ByVal title As String, ByVal dataField As String, ByVal width As Double) As IGRColumn
            Dim 列 As New IGRColumn With {.Name = name, .Title = title, .DataField = dataField, .Width = width}
            Columns.Add(列)
            Return 列
        End Function
    End Class

    Public Class IGRRecordset
        Public Property ConnectionString As String = ""
        Public Property QuerySQL As String = ""
        Friend 表 As New DataTable
        Friend 当前行 As DataRow

        ''' <summary>
        ''' The fieldType argument is ignored, so every field becomes a string column of 表. A
        ''' grftBinary field therefore never holds image data here, unlike Grid++Report, where a
        ''' binary field keeps the bytes given to it.
        ''' </summary>
        Public Function AddField(ByVal name As String, ByVal fieldType As GRFieldType) As IGRField
            表.Columns.Add(name)
            Return Fields(name)
        End Function

        ''' <summary>按序号（从 1 起）或字段名取字段；没有的给 Nothing。</summary>
        Public ReadOnly Property Fields(ByVal index As Object) As IGRField
            Get
                ' A string index looks a field up by column name, and any other index counts from
                ' 1. For example, Fields(1) is column 0. A name or number that is not found gives
                ' Nothing.
                Dim 序号 As Integer = If(TypeOf index Is String, 表.Columns.IndexOf(CStr(index)), CInt(index) - 1)
                If 序号 < 0 OrElse 序号 >= 表.Columns.Count Then Return Nothing
                Return New IGRField With {.记录集 = Me, .序号 = 序号}
            End Get
        End Property

        Public Sub Append()
            当前行 = 表.NewRow()
        End Sub

        Public Sub Post()
            表.Rows.Add(当前行)
        End Sub
    End Class

    Public Class IGRField
        Friend 记录集 As IGRRecordset
        Friend 序号 As Integer
        Public Property AsString As String
            Get
                Return 记录集.当前行(序号).ToString()
            End Get
            Set(ByVal value As String)
                记录集.当前行(序号) = value
            End Set
        End Property
        ''' <summary>二进制（图片）字段：只传来第一个字节的引用，这里不取其内容。</summary>
        Public Sub LoadFromMemory(ByRef data As Byte, ByVal dataLength As UInteger)
        End Sub
    End Class

    Public Class IGRE2CSVOption
        Public Property OnlyExportDetailGrid As Boolean
        Public Property SupressEmptyLines As Boolean
    End Class

    Public Class IGRE2XLSOption
        Inherits IGRE2CSVOption
        Public Property ExportPageHeaderFooter As Boolean
        Public Property SameAsPrint As Boolean
        Public Property ExportPageBreak As Boolean
    End Class

    Public Class IGRExportOption
        Public Property ExportType As GRExportType
        Public Property FileName As String = ""
        Public Property AbortOpenFile As Boolean
        Public Property AbortShowOptionDlg As Boolean
        Public ReadOnly Property AsE2XLSOption As New IGRE2XLSOption
        Public ReadOnly Property AsE2CSVOption As IGRE2CSVOption
            Get
                Return AsE2XLSOption
            End Get
        End Property
    End Class

End Namespace
