' Handlers for the 入库单 form. Two buttons open the Form2_领料人 dialog for a given table and field,
' then reload the matching list once it closes. A checkbox writes its setting to the startup ini
' file. A print button packs the grid's codes and quantities into strings for Form2_打印标签. Editing
' 套数 rescales each priced row from a base quantity kept in the cell's Tag and recomputes the
' totals, unless 暂停计算 is set.
Partial Public Class 入库单
    Inherits System.Windows.Forms.Form

    Private Sub Button仓管员管理_Click(ByVal e As Object, ByVal o As EventArgs) Handles Button仓管员管理.Click

        Try
            '仓管员管理
            Dim f As New Form2_领料人

            f.表名 = "四酿族"
            f.字段 = "全领领人"

            f.ShowDialog()

            ' ShowDialog is modal, so the list is reloaded only after the user closes the dialog
            ' and sees any edits made there.
            Call 读取仓管人数据()

        Catch s As Exception

            日志记录(s)

        End Try

    End Sub

    Private Sub Button项目管理_Click(ByVal e As Object, ByVal o As EventArgs) Handles Button项目管理.Click

        Try

            Dim f As New Form2_领料人

            f.表名 = "瞎跟全单"
            f.字段 = "项目"


            f.ShowDialog()

            ' Reloads the project names after the modal dialog closes, so edits made in it appear.
            Call 读取项目名称数据()


        Catch s As Exception

            日志记录(s)

        End Try

    End Sub
    Private Sub CheckBox1自动更新商品价格_Click(ByVal e As Object, ByVal o As EventArgs) Handles CheckBox1自动更新商品价格.Click

        Try

            启用自动更新商品价格 = CheckBox1自动更新商品价格.Checked
            ' Saves the flag as text from CStr under the key 自动更新商品价格, in section 瞎酿族 of 启动配置文件路径.
            iniWrite("瞎酿族", "自动更新商品价格", CStr(启用自动更新商品价格), 启动配置文件路径)

        Catch s As Exception


        End Try

    End Sub

    Private Sub Button1打印标签_Click(ByVal e As Object, ByVal o As EventArgs) Handles Button1打印标签.Click
        Try
            Dim f As New Form2_打印标签
            f.模板路径 = 标签模板文件夹 + "标卡单书.gdy"
            Dim 编号, 数量 As String
            编号 = ""
            数量 = ""

            Dim i As Integer

            For i = 0 To DataGridView1.RowCount - 1

                ' Rows with an empty 编号 are skipped.
                If Not DataGridView1.Rows(i).Cells("编号").Value Is Nothing AndAlso DataGridView1.Rows(i).Cells("编号").Value.ToString <> "" Then

                    ' CInt throws on non-integer text, and the Catch below logs it.
                    Dim 产品编号 As Integer = CInt(DataGridView1.Rows(i).Cells("编号").Value.ToString)
                    Dim 数量1 As Integer = CInt(DataGridView1.Rows(i).Cells("数量").Value.ToString)

                    ' With 编号 5 (数量 2) in row 0 and 编号 7 (数量 3) in row 1, this gives 编号 "5硬7" and
                    ' 数量 "5湿2硬7湿3".
                    If i = 0 Then
                        编号 = CStr(产品编号)
                        数量 = CStr(产品编号) & "湿" & CStr(数量1)
                    Else
                        编号 &= "硬" & CStr(产品编号)
                        数量 &= "硬" & CStr(产品编号) & "湿" & CStr(数量1)
                    End If

                End If

            Next
            f.按数量打印 = 数量
            f.sql语句 = "粉编号 in ('" & 编号 & "') "
            f.ShowDialog()
        Catch s As Exception

            日志记录(s)

        End Try

    End Sub

    Private Sub TextBox1套数_TextChanged(ByVal e As Object, ByVal o As EventArgs) Handles TextBox1套数.TextChanged

        Try
            ' While 暂停计算 is True, edits to 套数 change no row or total.
            If Not 暂停计算 Then
                Dim 总数量, 总额 As Double
                总数量 = 0
                总额 = 0
                Dim i As Integer
                For i = 0 To DataGridView1.RowCount - 1

                    If Not DataGridView1.Rows(i).Cells("价格").Value Is Nothing AndAlso DataGridView1.Rows(i).Cells("价格").Value.ToString <> "" Then
                        ' Rows with a blank 数量 are left out of both totals.
                        If DataGridView1.Rows(i).Cells("数量").Value.ToString.Trim <> "" Then
                            ' The 数量 Tag holds the per-set quantity: 套数 3 × Tag 2 gives 6. The 金额
                            ' Tag holds the unit price, so 6 × 1.5 gives 9.
                            DataGridView1.Rows(i).Cells("数量").Value = CDbl(TextBox1套数.Text) * DataGridView1.Rows(i).Cells("数量").Tag
                            总数量 += CDbl(DataGridView1.Rows(i).Cells("数量").Value.ToString)
                            DataGridView1.Rows(i).Cells("金额").Value = DataGridView1.Rows(i).Cells("数量").Value * DataGridView1.Rows(i).Cells("金额").Tag
                            Dim f, x As Double
                            f = Convert.ToDouble(DataGridView1.Rows(i).Cells("金额").Value.ToString)
                            ' Each row amount is formatted with 精确到小数 before it is added, so the
                            ' total is a sum of the formatted row amounts.
                            x = 总额 + CDbl(f.ToString(精确到小数))
                            总额 = x
                        End If
                    End If
                Next
                TextBox1数量.Text = CStr(总数量)
                TextBox1总额.Text = 四舍五入(总额)
            End If

        Catch s As Exception

            日志记录(s)
        End Try
    End Sub

End Class
