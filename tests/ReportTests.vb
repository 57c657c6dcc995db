' Report engine stand-in (issue 8): the express waybill job (Form_快递单打印) loads its template,
' runs the caller's query through the program's data module and fills its parameters; its preview
' holds the rows put into the database here and the parameter value the test gave.
Public Class ReportTests

    <Fact>
    Public Sub 快递单预览显示数据库中的明细和参数()
        ' The program's database, made from the schema when this machine has none yet.
        Dim 库 As String = StandIn.SqliteEngine.LocalPath(StandIn.SqliteEngine.ConnectionValues(数据库访问.公用函数.获取连接字符串())("Data Source"))
        If Not File.Exists(库) Then StandIn.DatabaseTemplate.CreateDatabase(库)
        Using db As Microsoft.Data.Sqlite.SqliteConnection = StandIn.SqliteEngine.OpenFile(库)
            For Each sql As String In {"delete from 产品入库单 where 单据ID = @id", "insert into 产品入库单 (单据ID) values (@id)", "insert into 产品入库单 (单据ID) values (@id)"}
                Dim cmd As Microsoft.Data.Sqlite.SqliteCommand = db.CreateCommand()
                cmd.CommandText = sql
                cmd.Parameters.AddWithValue("@id", 97531)
                cmd.ExecuteNonQuery()
            Next
        End Using

        ' A waybill template with the 单据号 field, as the form's field links make it.
        Dim 模板 As String = Path.Combine(Path.GetTempPath(), "快递单测试.grf")
        Dim 报表 As New grproLib.GridppReport
        报表.ReportHeader("ReportHeader1").Controls.Add(grproLib.GRControlType.grctMemoBox).AsMemoBox.Text = "[#单据号#]"
        报表.AddParameter("单据号", grproLib.GRParameterDataType.grptString)
        报表.SaveToFile(模板)

        ' Opened as 入库单 opens it (src/___.9.vb:162).
        Using 窗口 As New Global.norrivan.Form_快递单打印()
            窗口.模板路径 = 模板
            窗口.单据号 = "KD97531"
            窗口.sql语句 = "select * from 产品入库单 where 单据ID=97531  order by ID asc"
            窗口.Show()
            Application.DoEvents()
            Dim 预览 As AxgrdesLib.AxGRDesigner = 窗口.AxGRDesigner1
            Dim 明细 As DataGridView = 预览.Controls.OfType(Of DataGridView)().Single()
            Assert.Equal(2, 明细.Rows.Count)
            Dim 列 As Integer = 明细.Columns.Cast(Of DataGridViewColumn)().Single(Function(c) c.HeaderText = "单据ID").Index
            Assert.All(明细.Rows.Cast(Of DataGridViewRow)(), Sub(r) Assert.Equal("97531", r.Cells(列).Value))
            Assert.Contains("KD97531", 预览.Controls.OfType(Of TextBox)().Single().Lines)
        End Using
    End Sub

End Class
