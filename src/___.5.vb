' Lets the user show or hide DataGridView1 columns from a context submenu and saves each choice
' with 写ini under 节段名称 and 授权名称. Each submenu item's text carries a "√" suffix while its column is
' shown. 列事件 reads that mark to flip the state, then saves it, updates the grid through 显示隐藏列 and
' rewrites the item text.
Imports 应用
Partial Public Class 入库单
    Inherits System.Windows.Forms.Form

    Dim 授权名称 As String
#Region "右键菜单列的显示与隐藏"
    Public Sub 添加右键菜单(ByVal 列名 As String, 是否显示 As String)
        Try


            ' Item 1 of ContextMenuStrip1 must be a drop-down item, otherwise the cast throws and
            ' 报错 handles it.
            Dim 父级菜单 As ToolStripDropDownItem = ContextMenuStrip1.Items(1)
            Dim 创建新菜单 As New ToolStripMenuItem
            创建新菜单.Text = 列名 & 是否显示
            创建新菜单.Name = 列名
            AddHandler 创建新菜单.Click, AddressOf 列事件
            父级菜单.DropDownItems.Add(创建新菜单)
        Catch ex As Exception
            报错(ex)
        End Try
    End Sub
    Public Sub 显示隐藏列(ByVal 列名称 As String, 真假 As Boolean)
        Try


            Dim lie As Integer
            Dim 数据库列表头 As String

            ' The first column whose trimmed header matches wins. A column that is not a text-box
            ' column fails the cast and is skipped silently.
            For lie = 0 To DataGridView1.ColumnCount - 1
                Try
                    数据库列表头 = CType(DataGridView1.Columns(lie), DataGridViewTextBoxColumn).HeaderText.Trim

                    If 数据库列表头 = 列名称.Trim Then


                        Me.DataGridView1.Columns(lie).Visible = 真假

                        Exit Sub
                    End If
                Catch

                End Try

            Next
        Catch ex As Exception
            报错(ex)
        End Try
    End Sub
    Public Sub 列事件(sender As Object, e As EventArgs)
        Try

            Dim 名称 As String = sender.ToString
            ' Example: clicking "Price√" hides Price, saves False and sets the text to "Price".
            If sender.ToString.Contains("√") Then

                名称 = 名称.Replace("√", "")
                写ini(节段名称, 名称, CStr(False), 授权名称)
                显示隐藏列(名称, False)
                CType(sender, ToolStripMenuItem).Text = 名称
            Else
                写ini(节段名称, 名称, CStr(True), 授权名称)

                显示隐藏列(名称, True)
                CType(sender, ToolStripMenuItem).Text = 名称 & "√"

            End If
            显示数据库列ToolStripMenuItem.ShowDropDown()

        Catch ex As Exception
            报错(ex)
        End Try

    End Sub

#End Region


    Private Sub 单元格双击(sender As Object, e As DataGridViewCellEventArgs) Handles DataGridView1.CellDoubleClick
        Try


            If 查看详细 = True And 查看详细ID > 0 Then Exit Sub
            ' A negative column index is the row-header column, which has no entry in Columns.
            If e.ColumnIndex < 0 Then Exit Sub

            If DataGridView1.Columns(e.ColumnIndex).Name = "商品信息" Then
                读取商品信息("")

            End If
        Catch ex As Exception
            报错(ex)
        End Try
    End Sub
End Class
