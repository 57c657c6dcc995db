' Printing (issue 21): each print form gets the rows of the form that shows them, through the report
' stand-in; the label form reads the page set-up; the grid print puts its text on a real printout.
Public Class PrintingTests

    ''' <summary>
    ''' xUnit builds a new instance for each test, so 库() runs before every test.
    ''' </summary>
    Public Sub New()
        库()
    End Sub

    ' The detail rows a report designer/viewer shows in preview, one line per row.
    Private Shared Function 预览行(控件 As Control) As List(Of String)
        ' Single() makes the test fail if the control holds no grid or more than one.
        Dim 表格 As DataGridView = 控件.Controls.OfType(Of DataGridView)().Single()
        ' Convert.ToString turns empty cell values into empty strings, so every row becomes one
        ' '|'-joined line that callers search with Contains.
        Return 表格.Rows.Cast(Of DataGridViewRow)().Select(Function(r) String.Join("|", r.Cells.Cast(Of DataGridViewCell)().Select(Function(c) Convert.ToString(c.Value)))).ToList()
    End Function

    ' Runs 动作 while a timer answers each modal window with 答复 (Nothing = leave it).
    Private Shared Sub 应答(动作 As Action, 答复 As Func(Of Form, Boolean))
        ' A WinForms Timer ticks on the UI thread, including while a modal window runs its message
        ' loop inside 动作. This is how windows that 动作 opens modally get answered.
        Using t As New Timer With {.Interval = 300}
            AddHandler t.Tick, Sub()
                                   ' Only visible forms are offered. The first callback that
                                   ' returns True ends the scan, so at most one window is handled
                                   ' per tick.
                                   For Each o As Form In Application.OpenForms.Cast(Of Form)().Where(Function(x) x.Visible).ToList()
                                       If 答复(o) Then Exit For
                                   Next
                               End Sub
            ' The timer starts before 动作, because 动作 blocks for as long as a modal window it opens
            ' stays open.
            t.Start()
            动作()
        End Using
    End Sub

    <Fact>
    Public Sub 利润分析打印拿到出货收入和进货支出列表的行()
        执行("insert into 仓库单表 (编号,单据日期,客户或供应商,用途,数量,总额,状态) values (@a, date('now'), '打印客户', 2, 2, 88, 0), ('JH-P27', date('now'), '打印供应商', 1, 3, 45, 0)", "XS-P21")
        Try
            ' Both lists are filled by the answering callback while the print form is open, and
            ' stay Nothing if it never opens.
            Dim 行 As List(Of String) = Nothing, 进货行 As List(Of String) = Nothing
            Using f As New Global.norrivan.Form_利润分析()
                应答(Sub()
                       f.Show()
                       ' The 今天 filter lists the rows dated date('now') above before printing.
                       f.Button入库_今天.PerformClick()
                       f.Button1打印.PerformClick()
                   End Sub,
                   Function(o)
                       ' In a single-line If, both statements after Then run only when the
                       ' condition holds.
                       If o.GetType().FullName.Contains("MessageBox") Then o.Close() : Return True
                       Dim p As Global.norrivan.Form_利润分析打印 = TryCast(o, Global.norrivan.Form_利润分析打印)
                       ' Returning False passes over this form, for example the form under test,
                       ' so the scan moves on.
                       If p Is Nothing Then Return False
                       行 = 预览行(p.AxGRDesigner1出货收入)
                       进货行 = 预览行(p.AxGRDesigner1进货支出)
                       ' Closing the modal print form ends its loop, so the click in 动作 returns.
                       p.Close()
                       Return True
                   End Function)
            End Using
            Assert.Contains(行, Function(r) r.Contains("XS-P21") AndAlso r.Contains("打印客户"))
            Assert.Contains(进货行, Function(r) r.Contains("JH-P27") AndAlso r.Contains("打印供应商"))
            ' The sales document must not show up among the purchase rows.
            Assert.DoesNotContain(进货行, Function(r) r.Contains("XS-P21"))
        Finally
            执行("delete from 仓库单表 where 编号 in (@a, 'JH-P27')", "XS-P21")
        End Try
    End Sub

    <Fact>
    Public Sub 标签页面设置改变下一次标签打印的纸张_标签有名称和编码()
        执行("insert into 产品 (商品名称, 编码, 库存) values (@a, 'BQ-P21', 3)", "标签产品P21")
        Try
            Using s As New Global.norrivan.Form2_标签页面设置()
                s.Show()
                ' A typed label size, shown landscape (the boxes show it swapped; it is stored portrait).
                s.ComboBox纸型.Text = "自定义"
                s.RadioButton横向.Checked = True
                s.TextBox宽度.Text = "5"
                s.TextBox高度.Text = "3"
                应答(Sub() s.Button确定.PerformClick(),
                     Function(o)
                         If Not o.GetType().FullName.Contains("MessageBox") Then Return False
                         o.Close()
                         Return True
                     End Function)
            End Using
            Dim 报表 As grproLib.GridppReport = Nothing
            Dim 行 As List(Of String) = Nothing
            ' A new 产品选择 opened after 确定 must pick up the saved page set-up when it prints labels.
            Using c As New Global.norrivan.产品选择()
                c.Show()
                Application.DoEvents()
                应答(Sub() c.打印全部产品标签ToolStripMenuItem.PerformClick(),
                     Function(o)
                         Dim l As Global.norrivan.Form2_打印标签 = TryCast(o, Global.norrivan.Form2_打印标签)
                         ' Only the label form is handled. Other visible forms are skipped.
                         If l Is Nothing Then Return False
                         报表 = l.AxGRDesigner1.Report
                         行 = 报表.明细行().Select(Function(r) String.Join("|", r)).ToList()
                         ' Closing the label form lets the menu click return.
                         l.Close()
                         Return True
                     End Function)
            End Using
            ' Typed as 宽度 5 and 高度 3 with 横向 chosen, the report is expected to get paper width 3,
            ' length 5 and orientation value 2.
            Assert.Equal({3.0, 5.0, 2.0}, {报表.DesignPaperWidth, 报表.DesignPaperLength, CDbl(报表.DesignPaperOrientation)})
            Assert.Contains(行, Function(r) r.Contains("标签产品P21") AndAlso r.Contains("BQ-P21"))
        Finally
            执行("delete from 产品 where 商品名称 = @a", "标签产品P21")
        End Try
    End Sub

    <Fact>
    Public Sub 快递单收件人按客户名称查到()
        执行("insert into 供应商 (名称, 标记, 联系人) values (@a, 1, '收件人P21')", "快递客户P21")
        Try
            ' A template with one string parameter is saved to a temporary .grf file, so the form
            ' has a recipient field to fill.
            Dim 模板 As String = Path.Combine(Path.GetTempPath(), "快递单P21.grf")
            Dim 报表 As New grproLib.GridppReport
            报表.AddParameter("收件人_收件人姓名", grproLib.GRParameterDataType.grptString)
            报表.SaveToFile(模板)
            Using f As New Global.norrivan.Form_快递单打印()
                f.模板路径 = 模板
                ' The mode and customer name are set before Show, because the recipient is looked
                ' up by 购货单位 when the form loads.
                f.状态 = 2
                f.购货单位 = "快递客户P21"
                f.Show()
                Application.DoEvents()
                ' The designer's single TextBox is expected to list each parameter as name,
                ' full-width colon, then value.
                Assert.Contains("收件人_收件人姓名：收件人P21", f.AxGRDesigner1.Controls.OfType(Of TextBox)().Single().Lines)
            End Using
        Finally
            执行("delete from 供应商 where 名称 = @a", "快递客户P21")
        End Try
    End Sub

    <Fact>
    Public Sub 表格打印的PDF有表头和单元格文字()
        ' The test watches the PDF folder under the user profile for a file that the grid print
        ' writes.
        Dim 目录 As String = Path.Combine(Environment.GetFolderPath(Environment.SpecialFolder.UserProfile), "PDF")
        ' Only PDFs written after this moment count, so older files in the folder are ignored.
        Dim 开始 As DateTime = Now
        Using f As New Form
            Dim 表格 As New DataGridView With {.AllowUserToAddRows = False}
            表格.Columns.Add("名称", "名称P21")
            表格.Columns.Add("数量", "数量")
            表格.Rows.Add("螺母P21", Nothing) 'an empty cell
            表格.Rows.Add("螺栓P21", "7")
            f.Controls.Add(表格)
            f.Show()
            应答(Sub() Call New Global.norrivan.DgPrint.PrintService().Print(表格, "表格打印P21"),
                 Function(o)
                     If o.GetType().FullName.Contains("MessageBox") Then o.Close() : Return True
                     ' Setting DialogResult on a modal form closes it and returns OK to the code
                     ' that showed the preview.
                     If TypeOf o Is PrintPreviewDialog Then o.DialogResult = DialogResult.OK : Return True
                     ' A form whose type name contains DialogForm is accepted through its
                     ' AcceptButton.
                     If o.GetType().FullName.Contains("DialogForm") Then o.AcceptButton.PerformClick() : Return True
                     Return False
                 End Function)
        End Using
        Dim 文字 As String = ""
        ' The loop polls up to 60 times at 500 ms, about 30 s, for the PDF to appear.
        For i As Integer = 1 To 60
            Dim pdf As FileInfo = If(Directory.Exists(目录), New DirectoryInfo(目录).GetFiles("*.pdf").Where(Function(x) x.LastWriteTime >= 开始).FirstOrDefault(), Nothing)
            If pdf IsNot Nothing Then
                ' The one-second wait gives the writer time to finish the file before pdftotext
                ' reads it.
                Threading.Thread.Sleep(1000)
                ' With "-" as the output, pdftotext writes the text to standard output.
                ' Redirecting it requires UseShellExecute False.
                Dim p As Process = Process.Start(New ProcessStartInfo("pdftotext", """" & pdf.FullName & """ -") With {.RedirectStandardOutput = True, .UseShellExecute = False})
                文字 = p.StandardOutput.ReadToEnd()
                ' Standard output is read to the end before WaitForExit, so a full pipe cannot
                ' stall the process while the test waits.
                p.WaitForExit()
                Exit For
            End If
            Threading.Thread.Sleep(500)
        Next
        ' If no PDF appeared, 文字 stays empty and these assertions fail.
        Assert.Contains("名称P21", 文字)
        Assert.Contains("螺栓P21", 文字)
    End Sub

    ' A document with two lines, as 入库单's save stores it.
    Private Function 存单据(编号 As String) As Integer
        执行("insert into 仓库单表 (编号,单据日期,客户或供应商,用途,数量,总额,状态) values (@a, date('now'), '打印供应商', 1, 7, 9.1, 0)", 编号)
        ' The document is found again by its number, which is concatenated into the SQL and so
        ' must not contain quotes.
        Dim id As Integer = CInt(数据库访问.公用函数.获取数据表("select ID from 仓库单表 where 编号='" & 编号 & "'").Rows(0)(0))
        执行("insert into 仓库单子表 (仓库单ID,商品名称,编号,数量,价格) values (" & id & ", @a || '螺栓', 'LS-M8', 5, 1.5), (" & id & ", @a || '垫圈', 'DQ-M8', 2, 0.8)", 编号)
        ' The two lines are named with the document number as a prefix (for example RK-P21A螺栓), so
        ' assertions can tell documents apart.
        Return id
    End Function

    ''' <summary>
    ''' Child rows are deleted before the document row that they point to.
    ''' </summary>
    Private Sub 删单据(id As Integer)
        执行("delete from 仓库单子表 where 仓库单ID = " & id, "")
        执行("delete from 仓库单表 where ID = " & id, "")
    End Sub

    ' Form1's lists filled as 进出汇总 fills them (入库信息("")), with the row of document id current.
    Private Shared Function 列表窗体(id As Integer) As Global.norrivan.Form1
        ' The form is never shown. Turning off AutoGenerateColumns keeps only the designed
        ' columns, such as Column1入库_ID, that the lookup below uses.
        Dim f As New Global.norrivan.Form1
        f.DataGridView1入库.AutoGenerateColumns = False
        f.入库信息("")
        ' About one second of message pumping lets the list finish loading.
        For i As Integer = 1 To 20
            Application.DoEvents()
            Threading.Thread.Sleep(50)
        Next
        ' First throws if the stored document is missing from the list.
        Dim 行 As DataGridViewRow = f.DataGridView1入库.Rows.Cast(Of DataGridViewRow)().First(Function(r) CInt(r.Cells(f.Column1入库_ID.Index).Value) = id)
        ' The print and export actions work on the current row, so the document's 编号 cell is made
        ' current.
        f.DataGridView1入库.CurrentCell = 行.Cells(f.Column1入库_编号.Index)
        Return f
    End Function

    ' The rows the print form hands to the report, read when the modal print form opens.
    Private Shared Function 打印行(Of T As Form)(打开 As Action, 报表 As Func(Of T, grproLib.GridppReport)) As List(Of String)
        Dim 行 As List(Of String) = Nothing
        应答(打开, Function(o)
                     ' Only a form of type T is read and closed. Returning False for any other
                     ' form leaves it alone.
                     If TypeOf o Is T Then
                         行 = 报表(CType(o, T)).明细行().Select(Function(r) String.Join("|", r)).ToList()
                         o.Close()
                         Return True
                     End If
                     Return False
                 End Function)
        Return 行
    End Function

    <Fact>
    Public Sub 订单列表打印当前单据的明细()
        Dim id As Integer = 存单据("RK-P21A")
        Try
            Using f As Global.norrivan.Form1 = 列表窗体(id)
                Dim 行 As List(Of String) = 打印行(Of Global.norrivan.Form2_打印入库单2)(Sub() f.打印订单及商品信息ToolStripMenuItem.PerformClick(), Function(p) p.AxGRDesigner1.Report)
                ' The report is expected to hand exactly three rows for this document.
                Assert.Equal(3, 行.Count)
                Assert.Contains(行, Function(r) r.Contains("RK-P21A螺栓") AndAlso r.Contains("LS-M8"))
            End Using
        Finally
            删单据(id)
        End Try
    End Sub

    ' A saved document whose party was picked in the picker prints with the shipped template: the party (looked up by
    ' its id), its address in a 送货地址 box added to the template, and the document number in the header, its lines
    ' below, and no error logged. 1 inbound with a supplier, 2 outbound with a customer.
    <Theory>
    <InlineData(1)>
    <InlineData(2)>
    Public Sub 入库单选了单位保存后打印单位单号和明细(状态 As Integer)
        执行("insert into 产品 (商品名称, 编码, 单位, 库存) values (@a, 'RD-P21', '个', 0)", "入库单打印P21")
        ' The product id is kept as text, because it is written into the grid's 商品ID cell below.
        Dim 商品ID As String = 数据库访问.公用函数.获取数据表("select id from 产品 where 商品名称='入库单打印P21'").Rows(0)(0).ToString()
        执行("insert into 分类表 (类型, 分类名称) values (@a, '打印分类P21')", If(状态 = 1, "供应商分类", "客户分类"))
        执行("insert into 供应商 (名称, 标记, 供应商分类, 门市地址) select '打印单位P21', @a, ID, '北街1号P21' from 分类表 where 分类名称 = '打印分类P21'", CStr(状态 - 1))
        ' The error log's length is compared before and after printing.
        Dim 日志 As String = Path.Combine(Application.StartupPath, "错误日志.txt")
        Dim 模板 As String = Path.Combine(Application.StartupPath, If(状态 = 1, "产品入库单.xls", "产品退货单.xls"))
        ' The template's original text is kept so the Finally block can restore it after the
        ' appended line.
        Dim 原模板 As String = File.ReadAllText(模板)
        ' One tab-separated line ending in LF is appended, adding the 送货地址 box to the header.
        File.AppendAllText(模板, String.Join(vbTab, "C", "表头", "1", "送货地址", "", "0", "3", "17", "1") & vbLf)
        ' Both rights are set so that either 状态 can save and print.
        Global.norrivan.PermStockIn = "1,1,1,1" : Global.norrivan.PermStockOut = "1,1,1,1"
        Dim 行 As List(Of String) = Nothing, 表头 As List(Of String) = Nothing
        Dim 单据号 As String = ""
        Try
            Using d As New Global.norrivan.入库单()
                d.状态 = 状态
                ' One answer serves every 应答 call in this test: it closes notices, picks the party
                ' in the picker, and reads and closes the print form.
                Dim 答复 As Func(Of Form, Boolean) =
                    Function(o)
                                If o.GetType().FullName.Contains("MessageBox") OrElse TypeOf o Is Global.norrivan.Form2_提示窗口 Then o.Close() : Return True
                        If TypeOf o Is Global.norrivan.选择供应商 Then
                            Dim g As DataGridView = CType(o, Global.norrivan.选择供应商).DataGridView1
                            Dim r As DataGridViewRow = g.Rows.Cast(Of DataGridViewRow)().FirstOrDefault(Function(x) Convert.ToString(x.Cells("Column1供应商名称").Value) = "打印单位P21")
                            ' The grid's protected OnCellContentDoubleClick is called through
                            ' reflection, raising the double-click a user would make on the party
                            ' row.
                            If r IsNot Nothing Then g.CurrentCell = r.Cells(0) : g.GetType().GetMethod("OnCellContentDoubleClick", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(g, {New DataGridViewCellEventArgs(0, r.Index)})
                            Return True
                        End If
                        Dim p As Global.norrivan.Form2_打印入库单2 = TryCast(o, Global.norrivan.Form2_打印入库单2)
                        If p Is Nothing Then Return False
                        单据号 = p.单据号
                        行 = p.AxGRDesigner1.Report.明细行().Select(Function(r) String.Join("|", r)).ToList()
                        表头 = p.AxGRDesigner1.Report.表头文字()
                        p.Close()
                        Return True
                    End Function
                应答(Sub() d.Show(), 答复)
                ' A click on the party box opens the picker; the picked name also opens the type-ahead list, closed by its picture.
                Dim 点击 As Action(Of Control) = Sub(c) GetType(Control).GetMethod("OnClick", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(c, {EventArgs.Empty})
                应答(Sub()
                       点击(d.TextBox1供应商)
                       点击(d.PictureBox3)
                   End Sub, 答复)
                ' Rows.Add() returns the index of the new row, and the cells are then filled the
                ' way the form's product entry fills them.
                Dim 明细 As DataGridViewRow = d.DataGridView1.Rows(d.DataGridView1.Rows.Add())
                明细.Cells("商品名称").Value = "入库单打印P21" : 明细.Cells("产品名称").Value = "入库单打印P21"
                明细.Cells("规格1").Value = "1" : 明细.Cells("编号").Value = "RD-P21" : 明细.Cells("件数").Value = "0"
                明细.Cells("数量").Value = "4" : 明细.Cells("价格").Value = "2.5" : 明细.Cells("换算率").Value = "1"
                明细.Cells("商品ID").Value = 商品ID : 明细.Cells("退货ID").Value = "0"
                ' The totals agree with the line: 4 × 2.5 = 10.
                d.TextBox1数量.Text = "4" : d.TextBox1总额.Text = "10"
                应答(Sub() d.Button1保存新增.PerformClick(), 答复)
                ' An unchanged log length after the print means no error was written.
                Dim 日志长 As Long = If(File.Exists(日志), New FileInfo(日志).Length, 0)
                应答(Sub() d.Button1打印.PerformClick(), 答复)
                Assert.Equal(日志长, If(File.Exists(日志), New FileInfo(日志).Length, 0))
                ' The number the print form received must be the one the saved document shows.
                Assert.Equal(d.TextBox1单据编号.Text, 单据号)
                ' The first two header texts must be the party name, then the document number.
                Assert.Equal({"打印单位P21", 单据号}, 表头.Take(2))
                Assert.Contains("北街1号P21", 表头)
            End Using
            Assert.Contains(行, Function(x) x.Contains("入库单打印P21") AndAlso x.Contains("RD-P21"))
        Finally
            ' Restoring the original text removes the appended box, so later runs start from the
            ' shipped template.
            File.WriteAllText(模板, 原模板)
            执行("delete from 供应商 where 名称 = '打印单位P21'")
            执行("delete from 分类表 where 分类名称 = '打印分类P21'")
            执行("delete from 仓库单表 where ID in (select 仓库单ID from 仓库单子表 where 商品名称 = @a)", "入库单打印P21")
            执行("delete from 仓库单子表 where 商品名称 = @a", "入库单打印P21")
            执行("delete from 产品 where 商品名称 = @a", "入库单打印P21")
        End Try
    End Sub

    <Fact>
    Public Sub 出入库列表打印列表显示的单据和商品()
        Dim id As Integer = 存单据("RK-P21B")
        Try
            Using f As Global.norrivan.Form1 = 列表窗体(id)
                ' The button's click as the user makes it (the form is not shown, so PerformClick would not fire).
                Dim 打印 As Action = Sub() GetType(Control).GetMethod("OnClick", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(f.Button2入库打印DGV, {EventArgs.Empty})
                ' The customer tab's print is expected to list the document by its number.
                f.TabControl1入库选项卡.SelectedTab = f.TabPage1按客户方式查看
                Assert.Contains(打印行(Of Global.norrivan.Form2_打印出入库客户方式2)(打印, Function(p) p.AxGRDesigner1.Report), Function(r) r.Contains("RK-P21B"))
                ' The product tab's print goes to the same print form, but its rows carry the
                ' product names.
                f.TabControl1入库选项卡.SelectedTab = f.TabPage1按商品方式查看
                Assert.Contains(打印行(Of Global.norrivan.Form2_打印出入库客户方式2)(打印, Function(p) p.AxGRDesigner1.Report), Function(r) r.Contains("RK-P21B垫圈"))
            End Using
        Finally
            删单据(id)
        End Try
    End Sub

    <Fact>
    Public Sub 盘点单打印盘点列表的商品()
        执行("insert into 产品 (商品名称, 编码, 库存) values (@a, 'PD-P21', 6)", "盘点打印P21")
        ' This is the project's default Form1 instance, so it is closed in the Finally block to
        ' leave no open form for later tests.
        Dim 主窗口 As Global.norrivan.Form1 = Global.norrivan.My.MyProject.Forms.Form1
        Try
            Dim 行 As List(Of String) = Nothing
            ' Started as the user starts it: log in, toolbar 库存盘点, then 打印表单 once the list is there.
            应答(Sub()
                   主窗口.Show()
                   主窗口.ToolStripButton1库存盘点.PerformClick()
                   ' The loop waits up to 100 × 50 ms for the stock-take list to fill before
                   ' printing.
                   For i As Integer = 1 To 100
                       If 主窗口.DataGridView1库存盘点.Rows.Count > 0 Then Exit For
                       Application.DoEvents()
                       Threading.Thread.Sleep(50)
                   Next
                   主窗口.Button1打印表单.PerformClick()
               End Sub,
               Function(o)
                   If o.GetType().FullName.Contains("MessageBox") Then o.Close() : Return True
                   ' A modal login is answered by clicking 登录 with whatever the form already
                   ' holds.
                   If TypeOf o Is Global.norrivan.程序登录 AndAlso o.Modal Then CType(o, Global.norrivan.程序登录).Button1登录.PerformClick() : Return True
                   Dim p As Global.norrivan.Form2_打印出入库客户方式2 = TryCast(o, Global.norrivan.Form2_打印出入库客户方式2)
                   If p Is Nothing Then Return False
                   行 = p.AxGRDesigner1.Report.明细行().Select(Function(r) String.Join("|", r)).ToList()
                   p.Close()
                   Return True
               End Function)
            Assert.Contains(行, Function(r) r.Contains("盘点打印P21") AndAlso r.Contains("PD-P21"))
        Finally
            主窗口.Close()
            执行("delete from 产品 where 商品名称 = @a", "盘点打印P21")
        End Try
    End Sub

    <Fact>
    Public Sub 同时导出详细数据把列表单据的明细交给导出窗体()
        Dim id As Integer = 存单据("RK-P21C")
        Try
            Using f As Global.norrivan.Form1 = 列表窗体(id)
                ' With this box ticked, the export also opens the detail form that receives the
                ' document's lines.
                f.CheckBox1出入库_同时导出详细数据.Checked = True
                Dim 行 As List(Of String) = Nothing
                应答(Sub() GetType(Control).GetMethod("OnClick", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(f.Button1入库Execl导出, {EventArgs.Empty}),
                     Function(o)
                         If o.GetType().FullName.Contains("DialogForm") Then o.Close() : Return True 'the list file's dialog, cancelled
                         Dim d As Global.norrivan.Form2_出入库客户方式付加详细数据 = TryCast(o, Global.norrivan.Form2_出入库客户方式付加详细数据)
                         If d Is Nothing Then Return False
                         行 = d.AxGRPrintViewer1.Report.明细行().Select(Function(r) String.Join("|", r)).ToList()
                         d.Close()
                         Return True
                     End Function)
                ' Each line row must also carry the document's party.
                Assert.Contains(行, Function(r) r.Contains("RK-P21C螺栓") AndAlso r.Contains("打印供应商"))
                Assert.Contains(行, Function(r) r.Contains("RK-P21C垫圈"))
            End Using
        Finally
            删单据(id)
        End Try
    End Sub

    <Fact>
    Public Sub 导出窗体的模板编辑保存后再打开()
        Dim id As Integer = 存单据("RK-P27")
        ' The template the editor saves is deleted in the Finally block, so each run starts
        ' without it.
        Dim 模板 As String = Path.Combine(Application.StartupPath, "模板文件", "入库单_商品方式01.doc")
        ' 步 records the progress: 0 waits for the export form, 1 is the first editor, 2 means
        ' saved, and 3 is the reopened editor.
        Dim 步 As Integer = 0
        Dim 再打开 As List(Of String) = Nothing
        Try
            Using f As Global.norrivan.Form1 = 列表窗体(id)
                f.CheckBox1出入库_同时导出详细数据.Checked = True
                ' The export form's editor twice: a box added as the designer adds one, 保存模板; then opened again.
                应答(Sub() GetType(Control).GetMethod("OnClick", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(f.Button1入库Execl导出, {EventArgs.Empty}),
                     Function(o)
                         If o.GetType().FullName.Contains("DialogForm") OrElse o.GetType().FullName.Contains("MessageBox") OrElse TypeOf o Is Global.norrivan.Form2_提示窗口 Then o.Close() : Return True
                         ' Buttons that open a window are clicked after the tick (the timer does not tick again inside its own tick).
                         Dim 编辑 As Global.norrivan.Form2_报表设计编辑 = TryCast(o, Global.norrivan.Form2_报表设计编辑)
                         ' In the first editor, a memo box with marker text is added to
                         ' ReportHeader1, then the editor saves and closes.
                         If 编辑 IsNot Nothing AndAlso 步 = 1 Then
                             步 = 2
                             编辑.AxGRDesigner1.Report.ReportHeader("ReportHeader1").Controls.Add(grproLib.GRControlType.grctMemoBox).Text = "导出标题P27"
                             编辑.BeginInvoke(Sub()
                                                编辑.Button1保存模板.PerformClick()
                                                编辑.Close()
                                            End Sub)
                             Return True
                         ElseIf 编辑 IsNot Nothing AndAlso 步 = 3 Then
                             再打开 = 编辑.AxGRDesigner1.Report.表头文字()
                             编辑.Close()
                             Return True
                         End If
                         Dim d As Global.norrivan.Form2_出入库客户方式付加详细数据 = TryCast(o, Global.norrivan.Form2_出入库客户方式付加详细数据)
                         ' Only the first export form is handled. Later ticks see 步 other than 0
                         ' and pass over it.
                         If d Is Nothing OrElse 步 <> 0 Then Return False
                         步 = 1
                         ' 步 is set to 3 between the two clicks, so the second editor is read
                         ' rather than edited.
                         d.BeginInvoke(Sub()
                                           d.Button1编辑设计模板.PerformClick()
                                           步 = 3
                                           d.Button1编辑设计模板.PerformClick()
                                           d.Close()
                                       End Sub)
                         Return True
                     End Function)
            End Using
            ' The marker added in the first edit must be in the header of the reopened template.
            Assert.Contains("导出标题P27", 再打开)
        Finally
            File.Delete(模板)
            删单据(id)
        End Try
    End Sub

    <Fact>
    Public Sub 导出所有产品信息包括图片预览产品列表()
        执行("insert into 产品 (商品名称, 编码, 库存) values (@a, 'TP-P21', 4)", "图片清单P21")
        Try
            Dim 行 As List(Of String) = Nothing
            Using c As New Global.norrivan.产品选择()
                c.Show()
                Application.DoEvents()
                应答(Sub() c.导出所有产品信息包括图片ToolStripMenuItem.PerformClick(),
                     Function(o)
                         ' The preview window is recognised by its caption, not by its type.
                         If o.Text <> "打印预览" Then Return False
                         行 = o.Controls.OfType(Of AxgrproLib.AxGRPrintViewer)().Single().Report.明细行().Select(Function(r) String.Join("|", r)).ToList()
                         o.Close()
                         Return True
                     End Function)
                ' One report row per listed product (the grid's last row is its new-row), each with its name.
                Dim 名称 As List(Of String) = c.DataGridView1.Rows.Cast(Of DataGridViewRow)().Where(Function(r) Not r.IsNewRow).Select(Function(r) Convert.ToString(r.Cells(c.Column1名称.Index).Value)).ToList()
                Assert.NotEmpty(名称)
                ' The report is expected to have exactly one more row than the products listed in
                ' the grid.
                Assert.Equal(名称.Count + 1, 行.Count)
                Assert.All(名称, Sub(n) Assert.Contains(行, Function(r) r.Contains(n)))
            End Using
        Finally
            执行("delete from 产品 where 商品名称 = @a", "图片清单P21")
        End Try
    End Sub

End Class
