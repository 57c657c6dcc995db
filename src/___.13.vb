' Stock-in form logic for picking a product from the pop-up lookup grid and filling the current
' entry row of DataGridView1 with its details, supplier name, freight, image, retail price and
' remark. The double-click handler reads the product by code through 读表, then uses its 供应商编号 for
' two more 读表 lookups. It then hides the lookup panel and puts the caret in the first row whose
' 产品ID is "0" or empty. The other handlers hide pop-up panels or open the remark manager modally
' and then call 设置大小.
Imports System.Data.OleDb
Imports grproLib
Imports Microsoft.VisualBasic.DateAndTime
Partial Public Class 入库单
    Inherits System.Windows.Forms.Form

    Private Sub DataGridView1自动查询产品_CellDoubleClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles DataGridView1自动查询产品.CellDoubleClick
        Try

            ' A Nothing CurrentRow throws here; the Catch logs it and nothing is filled.
            If DataGridView1自动查询产品.CurrentRow.Cells(列_查询产品编号).Value IsNot Nothing Then

                Dim 产品编号 As String = DataGridView1自动查询产品.CurrentRow.Cells(列_查询产品编号).Value.ToString

                ' Single quotes are doubled so a code containing an apostrophe stays inside the
                ' SQL string literal.
                Dim dt先读物品 As DataTable = 读表("where 产品编号='" + 产品编号.Replace("'", "''") + "'")

                If dt先读物品.Rows.Count > 0 Then
                    DataGridView1.CurrentRow.Cells(列_产品名称).Value = dt先读物品.Rows(0)("产品名称").ToString
                    DataGridView1.CurrentRow.Cells(列_简称).Value = dt先读物品.Rows(0)("简称").ToString
                    DataGridView1.CurrentRow.Cells(列_产品编号).Value = dt先读物品.Rows(0)("产品编号").ToString
                    DataGridView1.CurrentRow.Cells(列_产品型号).Value = dt先读物品.Rows(0)("产品型号").ToString

                    DataGridView1.CurrentRow.Cells(列_客户名称).Value = dt先读物品.Rows(0)("客户名称").ToString
                    DataGridView1.CurrentRow.Cells(列_品牌).Value = dt先读物品.Rows(0)("品牌").ToString
                    DataGridView1.CurrentRow.Cells(列_类别).Value = dt先读物品.Rows(0)("类别").ToString
                    DataGridView1.CurrentRow.Cells(列_条码).Value = dt先读物品.Rows(0)("条码").ToString

                    DataGridView1.CurrentRow.Cells(列_仓位).Value = dt先读物品.Rows(0)("仓位").ToString
                    DataGridView1.CurrentRow.Cells(列_柜子).Value = dt先读物品.Rows(0)("柜子").ToString
                    DataGridView1.CurrentRow.Cells(列_楼层).Value = dt先读物品.Rows(0)("楼层").ToString
                    DataGridView1.CurrentRow.Cells(列_仓库).Value = dt先读物品.Rows(0)("仓库").ToString

                    ' If the product has no matching supplier row, the 供应商名称 cell keeps its
                    ' previous value.
                    Dim dt读供应商 As DataTable = 读表("where 供应商编号='" + dt先读物品.Rows(0)("供应商编号").ToString.Replace("'", "''") + "'")
                    If dt读供应商.Rows.Count > 0 Then
                        DataGridView1.CurrentRow.Cells(列_供应商名称).Value = dt读供应商.Rows(0)("供应商名称").ToString

                    End If

                    ' Same filter as the supplier query; here only the 供应商运费 column is used.
                    Dim dt读运费 As DataTable = 读表("where 供应商编号='" + dt先读物品.Rows(0)("供应商编号").ToString.Replace("'", "''") + "'")
                    If dt读运费.Rows.Count > 0 Then
                        DataGridView1.CurrentRow.Cells(列_运费).Value = dt读运费.Rows(0)("供应商运费").ToString
                    End If


                    ' The string is converted implicitly, so an empty 零售价 throws. The Catch then
                    ' stops filling, leaving name and location cells set but price, image and
                    ' remark untouched.
                    Dim 零售价 As Double = dt先读物品.Rows(0)("零售价").ToString
                    If 状态 = 1 Then
                        零售价 = dt先读物品.Rows(0)("产品型号").ToString

                    End If

                    Dim 图片 As Image = My.Resources.wutu
                    ' Access databases keep the image bytes in 图片大. Otherwise 图片小 is a file name
                    ' under 私人图片, and the wutu resource stays if neither source is usable.
                    If 数据库类型 = "Access" AndAlso dt先读物品.Rows(0)("图片大").ToString <> "" Then
                        图片 = 数组转图片(dt先读物品.Rows(0)("图片大"))

                    ElseIf dt先读物品.Rows(0)("图片小").ToString.Trim <> "" AndAlso My.Computer.FileSystem.FileExists(私人图片 + dt先读物品.Rows(0)("图片小").ToString.Trim) Then
                        图片 = Image.FromFile(私人图片 + dt先读物品.Rows(0)("图片小").ToString)
                    End If
                    DataGridView1.CurrentRow.Cells(列_图片).Value = 图片
                    DataGridView1.CurrentRow.Cells(列_零售价).Value = Convert.ToDouble(零售价)

                    Dim 原来备注 As String = dt先读物品.Rows(0)("备注").ToString
                    ' The last grid row is skipped. Every earlier row with the same product code
                    ' overwrites 原来备注, so the last match wins. For example, if rows 1 and 4 both
                    ' hold the code, row 4's 备注模板 is used.
                    For Q As Int32 = 0 To DataGridView1.Rows.Count - 2

                        If DataGridView1.Rows(Q).Cells(列_产品编号字符串).Value IsNot Nothing Then
                            If DataGridView1.Rows(Q).Cells(列_产品编号字符串).Value.ToString = dt先读物品.Rows(0)("产品编号").ToString Then
                                原来备注 = DataGridView1.Rows(Q).Cells(列_备注模板).Value
                            End If
                        End If
                    Next

                    DataGridView1.CurrentRow.Cells(列_备注).Value = 原来备注
                    DataGridView1.CurrentRow.Cells(列_备注模板).Value = 原来备注

                    DataGridView1.CurrentRow.Cells(列_单位).Value = dt先读物品.Rows(0)("单位").ToString
                    ' This is written after the remark loop, so the loop saw only this row's
                    ' previous code.
                    DataGridView1.CurrentRow.Cells(列_产品编号字符串).Value = dt先读物品.Rows(0)("产品编号").ToString

                    ' Marks the row with ID "0", the same value the focus loop below searches for.
                    DataGridView1.CurrentRow.Cells(列_产品ID).Value = "0"

                End If
                Panel1自动查询产品.Visible = False
                DataGridView1.Focus()
                ' The just-filled row now holds "0", so focus lands on it or on an earlier row
                ' whose ID is "0" or empty.
                For Q As Int32 = 0 To DataGridView1.RowCount - 1
                    If DataGridView1.Rows(Q).Cells(列_产品ID).Value = "0" Or DataGridView1.Rows(Q).Cells(列_产品ID).Value = "" Then
                        DataGridView1.CurrentCell = DataGridView1.Rows(Q).Cells(列_产品ID)
                        Exit For
                    End If
                Next
                DataGridView1.BeginEdit(True)
            End If
        Catch ex As Exception
            写错误日志(ex)
        End Try
    End Sub

    Private Sub PictureBox1自动查询产品关闭_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles PictureBox1自动查询产品关闭.Click
        Try
            ' Any exception while hiding the panel is swallowed without logging.
            Panel1自动查询产品.Visible = False
        Catch ex As Exception

        End Try
    End Sub


    Private Sub PictureBox3_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles PictureBox3.Click
        Try
            Panel1客户自动选择.Visible = False
        Catch ex As Exception

        End Try
    End Sub


    Private Sub Button1管理备注_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1管理备注.Click
        Try
            ' ShowDialog blocks, so 设置大小 runs only after the remark manager closes.
            Dim 添加备注 As New Form2_自定义出入单备注
            添加备注.ShowDialog()

            设置大小()

        Catch ex As Exception

        End Try
    End Sub

End Class
