' One database (issue 17): each thing is stored once and the code's other names for it are views. A fee added
' through Form_自定义费用_添加 (it writes 自定义默认费用) shows in Form_自定义费用's list (it reads 自定义费用); a
' product added under one name has the stock that the document form's statements move under another.
Imports 数据库访问

Public Class OneDatabaseTests

    Public Sub New()
        库()
    End Sub

    <Fact>
    Public Sub 添加的费用显示在费用列表()
        Dim 备注 As String = "测试费用" & Guid.NewGuid().ToString("N").Substring(0, 8)
        Try
            Using f As New Global.norrivan.Form_自定义费用_添加()
                f.Show()
                f.TextBox1金额.Text = "88"
                f.TextBox1备注.Text = 备注
                f.Button1.PerformClick()
            End Using
            Using f As New Global.norrivan.Form_自定义费用()
                f.Show()
                Application.DoEvents()
                Assert.Contains(备注, f.DataGridView1.Rows.Cast(Of DataGridViewRow)().Select(Function(r) Convert.ToString(r.Cells("Column1备注").Value)))
            End Using
        Finally
            公用函数.执行Sql("delete from 自定义费用 where 备注='" & 备注 & "'")
        End Try
    End Sub

    <Fact>
    Public Sub 单据语句移动新商品的库存()
        ' Added as 产品选择's add tab adds it (an empty stock box), moved by 入库单's save statements (src/___.8.vb),
        ' read by the product centre's list.
        Dim id As Integer = 公用函数.执行并返回标识("insert into 产品21(名称,库存) values('测试库存" & Guid.NewGuid().ToString("N") & "','')")
        Assert.True(id > 0)
        Try
            Assert.True(公用函数.执行Sql("update 商品表 set 数量=数量+10 where ID=" & id))
            Assert.True(公用函数.执行Sql("update 商品表 set 数量=数量-3 where ID=" & id))
            Assert.Equal(7.0, CDbl(公用函数.获取数据表("select AA_cangkudangqiankuncun from T产品 where ID=" & id).Rows(0)(0)))
        Finally
            公用函数.执行Sql("delete from 商品表 where id=" & id)
        End Try
        Assert.Equal(0, 公用函数.获取数据表("select * from 产品 where id=" & id).Rows.Count)
    End Sub

End Class
