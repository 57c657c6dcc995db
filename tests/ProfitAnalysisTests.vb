' Profit analysis, purchase side (issue 27): inbound documents saved through 入库单 are listed under 进货支出 with
' their total, and a paid-out fee added through the fee form under 自费支出 with its total; a received fee is not.
Public Class ProfitAnalysisTests

    Private ReadOnly 标记 As String = Guid.NewGuid().ToString("N").Substring(0, 6)

    Public Sub New()
        库()
        Global.norrivan.PermStockIn = "1,1,1,1"
        Global.norrivan.PermStockOut = "1,1,1,1"
    End Sub

    <Fact>
    Public Sub 利润分析列出进货单据和自费支出及其合计()
        执行("insert into 产品 (商品名称, 编码, 规格, 单位, 单价, 出库价, 库存) values (@a, 'LR27', '1', '个', 1, 1, 50)", "利润" & 标记)
        Dim 商品 As String = 查询("select id from 产品 where 商品名称 = @a", "利润" & 标记)
        Try
            保存(1, "进一" & 标记, 商品, 5, 12.5)
            保存(1, "进二" & 标记, 商品, 3, 30)
            保存(2, "出一" & 标记, 商品, 2, 15)
            应答(Sub()
                   Using a As New Global.norrivan.Form_自定义费用_添加()
                       a.Show()
                       a.TextBox1金额.Text = "100" : a.TextBox1备注.Text = "房租" & 标记 : a.Button1.PerformClick()
                       a.ComboBox1状态.SelectedIndex = 1
                       a.TextBox1金额.Text = "60" : a.TextBox1备注.Text = "服务费" & 标记 : a.Button1.PerformClick()
                   End Using
               End Sub)
            Using p As New Global.norrivan.Form_利润分析()
                应答(Sub() p.Show())
                Dim 进货 As List(Of DataGridViewRow) = p.DataGridView1进货支出.Rows.Cast(Of DataGridViewRow)().ToList()
                Assert.Equal({"进一" & 标记, "进二" & 标记}, 进货.Select(Function(r) Convert.ToString(r.Cells("Column1进货_客户名称").Value)).Where(Function(s) s.EndsWith(标记)).OrderBy(Function(s) s))
                Dim 合计 As DataGridViewRow = 进货.Single(Function(r) Convert.ToString(r.Cells("Column1进货_单据日期").Value).StartsWith("合"))
                Assert.Equal(Convert.ToDouble(查询("select sum(总额) from 仓库单表 where 用途 = 1 and date(单据日期) = date('now', 'localtime')")), Convert.ToDouble(合计.Cells("Column1进货_数量").Value), 2)

                Dim 费用 As List(Of DataGridViewRow) = p.DataGridView1自定义费用支出.Rows.Cast(Of DataGridViewRow)().ToList()
                Assert.Equal({"房租" & 标记}, 费用.Select(Function(r) Convert.ToString(r.Cells("Column1自定义费用支出_备注").Value)).Where(Function(s) s.EndsWith(标记)))
                Dim 费用合计 As DataGridViewRow = 费用.Single(Function(r) Convert.ToString(r.Cells("Column1自定义费用支出_日期").Value).StartsWith("合"))
                Assert.Equal(Convert.ToDouble(查询("select sum(金额) from 自定义费用 where 状态 = '出账(-)'")), Convert.ToDouble(费用合计.Cells("Column1自定义费用支出_金额").Value), 2)
            End Using
        Finally
            执行("delete from 仓库单子表 where 商品ID = @a", 商品)
            执行("delete from 仓库单表 where 客户或供应商 like @a", "%" & 标记)
            执行("delete from 自定义费用 where 备注 like @a", "%" & 标记)
            执行("delete from 产品 where id = @a", 商品)
        End Try
    End Sub

    ' Opens 入库单 as Form1's 新增 does, types one line and the totals into it, then 保存并关闭.
    Private Sub 保存(状态 As Integer, 单位 As String, 商品 As String, 数量 As Double, 价格 As Double)
        Using d As New Global.norrivan.入库单()
            d.状态 = 状态
            应答(Sub() d.Show())
            d.TextBox1供应商.Text = 单位
            Dim r As DataGridViewRow = d.DataGridView1.Rows(d.DataGridView1.Rows.Add())
            r.Cells("商品名称").Value = "利润" & 标记
            r.Cells("规格1").Value = "1" : r.Cells("编号").Value = "LR27" : r.Cells("件数").Value = "0"
            r.Cells("数量").Value = CStr(数量) : r.Cells("价格").Value = CStr(价格) : r.Cells("换算率").Value = "1"
            r.Cells("商品ID").Value = 商品 : r.Cells("退货ID").Value = "0"
            d.TextBox1数量.Text = CStr(数量)
            d.TextBox1总额.Text = CStr(数量 * 价格)
            应答(Sub() d.Button1保存关闭.PerformClick())
        End Using
    End Sub

    ' Runs the action while a timer answers message boxes with Yes and closes every other modal form it opens.
    Private Shared Sub 应答(动作 As Action)
        Dim t As New Timer With {.Interval = 150}
        AddHandler t.Tick, Sub()
                               For Each o As Form In Application.OpenForms.Cast(Of Form)().Where(Function(x) x.Visible AndAlso x.Modal).ToList()
                                   If o.GetType().FullName.Contains("MessageBox") Then o.DialogResult = DialogResult.Yes
                                   o.Close()
                               Next
                           End Sub
        t.Start()
        动作()
        For i As Integer = 1 To 10
            Application.DoEvents()
            Threading.Thread.Sleep(50)
        Next
        t.Stop()
    End Sub

End Class
