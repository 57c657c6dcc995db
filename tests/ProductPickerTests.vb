' 产品选择 (issue 13): the product picker as 入库单 opens it (src/___.6.vb:20-37). Products
' double-clicked in its grid come back to the caller in 选择商品ID with OK when the user finishes; an ID
' that is part of one already picked (1 after 11) is still added.
Public Class ProductPickerTests

    <Fact>
    Public Sub 选择模式选的商品都交回ID_含在已选ID里的也交回()
        Using f As New Global.norrivan.产品选择()
            f.GroupBox1等待添加产品ID.Visible = True
            f.增加ToolStripMenuItem.Visible = True
            f.商品选择 = True
            f.Button1确定选中商品.Visible = True
            f.Show()
            Application.DoEvents()

            ' Two rows as the form's loader adds them (读取数据 → 添加行).
            f.添加行("11", "个", Nothing, "M3", "0011", "螺丝", "", "100", "0.5", "11", 0, 0, "", "", "", "", "6900011", "", "", "", "0.8")
            f.添加行("12", "个", Nothing, "M3", "0012", "螺母", "", "80", "0.3", "12", 0, 0, "", "", "", "", "6900012", "", "", "", "0.6")
            f.添加行("1", "个", Nothing, "M3", "0001", "垫片", "", "60", "0.2", "1", 0, 0, "", "", "", "", "6900001", "", "", "", "0.4")

            Dim 双击 As Reflection.MethodInfo = GetType(DataGridView).GetMethod("OnCellMouseDoubleClick", Reflection.BindingFlags.Instance Or Reflection.BindingFlags.NonPublic)
            For Each 行 As Integer In {f.DataGridView1.Rows.Count - 4, f.DataGridView1.Rows.Count - 3, f.DataGridView1.Rows.Count - 2}
                f.DataGridView1.CurrentCell = f.DataGridView1.Rows(行).Cells(0)
                双击.Invoke(f.DataGridView1, {New DataGridViewCellMouseEventArgs(0, 行, 5, 5, New MouseEventArgs(MouseButtons.Left, 2, 5, 5, 0))})
            Next

            f.Button1完成商品选择.PerformClick()
            Application.DoEvents()

            Assert.Equal(DialogResult.OK, f.DialogResult)
            Assert.Equal("11,12,1", f.选择商品ID)
        End Using
    End Sub

End Class
