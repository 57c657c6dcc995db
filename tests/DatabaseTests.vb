' Database (issue 3): SQL sent by the program's own data module (公用函数) runs through the OleDb stand-in on a
' database made from the shipped schema, where the module looks for it (its Data Source).
Imports 数据库访问

Public Class DatabaseTests

    Public Sub New()
        Dim 数据库文件 As String = Global.System.Text.RegularExpressions.Regex.Match(公用函数.获取连接字符串(), "Data Source=([^;]*)").Groups(1).Value.Replace("\"c, Path.DirectorySeparatorChar)
        If Not File.Exists(数据库文件) Then Global.StandIn.DatabaseTemplate.CreateDatabase(数据库文件)
    End Sub

    <Fact>
    Public Sub 写入的行能读回()
        Dim 名称 As String = "测试" & Guid.NewGuid().ToString("N")
        Assert.True(公用函数.执行Sql("insert into 产品(商品名称,单价,库存) values('" & 名称 & "',2.5,10)"))
        Dim dt As DataTable = 公用函数.获取数据表("select 单价,库存 from 产品 where 商品名称='" & 名称 & "'")
        Assert.Equal(1, dt.Rows.Count)
        Assert.Equal(2.5, CDbl(dt.Rows(0)("单价")))
    End Sub

    <Fact>
    Public Sub Jet日期和标识()
        Dim 名称 As String = "测试" & Guid.NewGuid().ToString("N")
        Dim id As Integer = 公用函数.执行并返回标识("insert into 产品21(名称,时间) values('" & 名称 & "',#2024/03/05#)")
        Assert.True(id > 0)
        Dim dt As DataTable = 公用函数.获取数据表("select 名称 from 产品21 where cindex=" & id & " and 时间=#2024-03-05#")
        Assert.Equal(名称, dt.Rows(0)("名称").ToString)
    End Sub

    <Fact>
    Public Sub 错误语句抛出()
        ' The start-up upgrade (Form1.6.vb) creates tables and relies on the error when one exists; the module
        ' catches it and answers False.
        Assert.False(公用函数.执行Sql("CREATE TABLE 产品 (id int)"))
    End Sub

End Class
