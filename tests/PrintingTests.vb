' Printing (issue 21): each print form gets the rows of the form that shows them, through the report
' stand-in; the label form reads the page set-up; the grid print puts its text on a real printout.
Public Class PrintingTests

    Private ReadOnly 库 As String

    Public Sub New()
        库 = StandIn.SqliteEngine.LocalPath(StandIn.SqliteEngine.ConnectionValues(LxteF16QD7ZyjxAJge.公用函数.获取连接字符串())("Data Source"))
        If Not File.Exists(库) Then StandIn.DatabaseTemplate.CreateDatabase(库)
    End Sub

    ' The detail rows a report designer/viewer shows in preview, one line per row.
    Private Shared Function 预览行(控件 As Control) As List(Of String)
        Dim 表格 As DataGridView = 控件.Controls.OfType(Of DataGridView)().Single()
        Return 表格.Rows.Cast(Of DataGridViewRow)().Select(Function(r) String.Join("|", r.Cells.Cast(Of DataGridViewCell)().Select(Function(c) Convert.ToString(c.Value)))).ToList()
    End Function

    ' Runs 动作 while a timer answers each modal window with 答复 (Nothing = leave it).
    Private Shared Sub 应答(动作 As Action, 答复 As Func(Of Form, Boolean))
        Using t As New Timer With {.Interval = 300}
            AddHandler t.Tick, Sub()
                                   For Each o As Form In Application.OpenForms.Cast(Of Form)().Where(Function(x) x.Visible).ToList()
                                       If 答复(o) Then Exit For
                                   Next
                               End Sub
            t.Start()
            动作()
        End Using
    End Sub

    <Fact>
    Public Sub 利润分析打印拿到出货收入列表的行()
        执行("insert into 仓库单表 (编号,单据日期,客户或供应商,用途,数量,总额,状态) values (@a, date('now'), '打印客户', 2, 2, 88, 0)", "XS-P21")
        Try
            Dim 行 As List(Of String) = Nothing
            Using f As New Global.norrivan.Form_利润分析()
                应答(Sub()
                       f.Show()
                       f.Button入库_今天.PerformClick()
                       f.Button1打印.PerformClick()
                   End Sub,
                   Function(o)
                       If o.GetType().FullName.Contains("MessageBox") Then o.Close() : Return True
                       Dim p As Global.norrivan.Form_利润分析打印 = TryCast(o, Global.norrivan.Form_利润分析打印)
                       If p Is Nothing Then Return False
                       行 = 预览行(p.AxGRDesigner1出货收入)
                       p.Close()
                       Return True
                   End Function)
            End Using
            Assert.Contains(行, Function(r) r.Contains("XS-P21") AndAlso r.Contains("打印客户"))
        Finally
            执行("delete from 仓库单表 where 编号 = @a", "XS-P21")
        End Try
    End Sub

    <Fact>
    Public Sub 标签页面设置改变下一次标签打印的纸张()
        Using s As New Global.norrivan.Form2_标签页面设置()
            s.Show()
            s.ComboBox纸型.Text = "A5"
            s.RadioButton横向.Checked = True
            应答(Sub() s.Button确定.PerformClick(),
                 Function(o)
                     If Not o.GetType().FullName.Contains("MessageBox") Then Return False
                     o.Close()
                     Return True
                 End Function)
        End Using
        Using l As New Global.norrivan.Form2_打印标签()
            l.Show()
            Dim 报表 As grproLib.GridppReport = l.AxGRDesigner1.Report
            Assert.Equal(14.8, 报表.DesignPaperWidth)
            Assert.Equal(21.0, 报表.DesignPaperLength)
            Assert.Equal(2, 报表.DesignPaperOrientation)
        End Using
    End Sub

    <Fact>
    Public Sub 快递单收件人按客户名称查到()
        执行("insert into 供应商 (名称, 标记, 联系人) values (@a, 1, '收件人P21')", "快递客户P21")
        Try
            Dim 模板 As String = Path.Combine(Path.GetTempPath(), "快递单P21.grf")
            Dim 报表 As New grproLib.GridppReport
            报表.AddParameter("收件人_收件人姓名", grproLib.GRParameterDataType.grptString)
            报表.SaveToFile(模板)
            Using f As New Global.norrivan.Form_快递单打印()
                f.模板路径 = 模板
                f.状态 = 2
                f.购货单位 = "快递客户P21"
                f.Show()
                Application.DoEvents()
                Assert.Contains("收件人_收件人姓名：收件人P21", f.AxGRDesigner1.Controls.OfType(Of TextBox)().Single().Lines)
            End Using
        Finally
            执行("delete from 供应商 where 名称 = @a", "快递客户P21")
        End Try
    End Sub

    <Fact>
    Public Sub 表格打印的PDF有表头和单元格文字()
        Dim 目录 As String = Path.Combine(Environment.GetFolderPath(Environment.SpecialFolder.UserProfile), "PDF")
        Dim 开始 As DateTime = Now
        Using f As New Form
            Dim 表格 As New DataGridView With {.AllowUserToAddRows = False}
            表格.Columns.Add("名称", "名称P21")
            表格.Columns.Add("数量", "数量")
            表格.Rows.Add("螺栓P21", "7")
            f.Controls.Add(表格)
            f.Show()
            应答(Sub() Call New Global.norrivan.DgPrint.PrintService().Print(表格, "表格打印P21"),
                 Function(o)
                     If TypeOf o Is PrintPreviewDialog Then o.DialogResult = DialogResult.OK : Return True
                     If o.GetType().FullName.Contains("DialogForm") Then o.AcceptButton.PerformClick() : Return True
                     Return False
                 End Function)
        End Using
        Dim 文字 As String = ""
        For i As Integer = 1 To 60
            Dim pdf As FileInfo = If(Directory.Exists(目录), New DirectoryInfo(目录).GetFiles("*.pdf").Where(Function(x) x.LastWriteTime >= 开始).FirstOrDefault(), Nothing)
            If pdf IsNot Nothing Then
                Threading.Thread.Sleep(1000)
                Dim p As Process = Process.Start(New ProcessStartInfo("pdftotext", """" & pdf.FullName & """ -") With {.RedirectStandardOutput = True, .UseShellExecute = False})
                文字 = p.StandardOutput.ReadToEnd()
                p.WaitForExit()
                Exit For
            End If
            Threading.Thread.Sleep(500)
        Next
        Assert.Contains("名称P21", 文字)
        Assert.Contains("螺栓P21", 文字)
    End Sub

    Private Sub 执行(sql As String, 值 As String)
        Using db As Microsoft.Data.Sqlite.SqliteConnection = StandIn.SqliteEngine.OpenFile(库)
            Dim cmd As Microsoft.Data.Sqlite.SqliteCommand = db.CreateCommand()
            cmd.CommandText = sql
            cmd.Parameters.AddWithValue("@a", 值)
            cmd.ExecuteNonQuery()
        End Using
    End Sub

End Class
