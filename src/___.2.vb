' Partial code of a stock-in slip form that proposes the next slip number, lets the user pick a
' supplier from a dialog, and fills the template, handler, keeper and project lists. The number
' comes from the highest stored 单据编号 plus one, padded to six digits. The supplier dialog switches
' to return-goods wording when 状态 or 采购状态 is 2. Each of the three data loaders adds a placeholder
' row at the top of its table and selects it.
Imports norrivan.Function_mdl
Imports norrivan.Function_mdl2
Imports System.IO
Imports System.Drawing.Printing
Partial Public Class 入库单
    Inherits System.Windows.Forms.Form

    Public Sub 生成编码()
        Dim dt_max As DataTable = Sql.取表("select max(单据编号) from 入库单")
        If dt_max.Rows.Count > 0 AndAlso Not IsDBNull(dt_max.Rows(0).Item(0)) Then
            ' The string is converted to a number for the addition, so a stored max of "000041"
            ' gives 42, which the loop pads to "000042". Values already six digits or longer are
            ' left as they are.
            Dim iu As String = dt_max.Rows(0).Item("max(单据编号)") + 1
            Do Until iu.Length >= 6
                iu = "0" & iu
            Loop
            TextBox1单据编号.Text = iu
        Else
            ' An empty table, or a NULL max, starts numbering at 000001.
            TextBox1单据编号.Text = "000001"
        End If

    End Sub
    Private Sub TextBox1供应商_Click(sender As System.Object, e As System.EventArgs) Handles TextBox1供应商.Click, Button1下拉.Click
        Try
            TextBox1供应商.Text = ""
            Dim sx As New 选择供应商
            是签字 = True
            ' Puts the dialog's centre about 70 pixels right of the textbox's left edge, and 46
            ' pixels below the textbox's top.
            sx.X = Me.Left + TextBox1供应商.Location.X - sx.Width / 2 + 70
            sx.Y = Me.Top + TextBox1供应商.Location.Y + 46
            If 状态 = 2 Or 采购状态 = 2 Then
                sx.标记文字 = "退货"
                sx.标记 = 1
                sx.DataGridView1.Columns("汇总").HeaderText = "应收"
                sx.Label2.Text = "往来客户"
            End If

            If sx.ShowDialog() = DialogResult.OK Then '添加  
                TextBox1供应商.Text = sx.选择供应商的名称
                TextBox1供应商.Tag = sx.选择供应商的名称id
            End If
            是签字 = False

            TextBox1项目名称.Focus()
        Catch ex As Exception
            '处理异常
            异常处理(ex)
        End Try
    End Sub
    Public Sub 读取所有模板()

        Try
            Try
                ComboBox快递单打印_模板.Items.Clear()
            Catch ex As Exception

            End Try

            ComboBox快递单打印_模板.Items.Add("默认模板")
            Dim xh As Integer = 0
            Dim fs As New ArrayList

            Dim path As String

            path = 模版文件路径 & "\" & "快递单打印.txt"

            If path = "" Then
                MsgBox("缺失数据表格")
            Else
                fs = 读取文件自动按行分号(path)
                For xh = 0 To fs.Count - 1
                    If fs(xh).ToString.Contains("->模板") Then
                        ' Only lines containing "->模板" become entries, with any copy of the file
                        ' path removed from the text.
                        ComboBox快递单打印_模板.Items.Add(fs(xh).ToString.Replace(模版文件路径 & "\" & "快递单打印.txt", ""))
                    End If
                Next
                ' Index 0 is always "默认模板", so the default template starts selected.
                ComboBox快递单打印_模板.SelectedIndex = 0

            End If
        Catch ex As Exception      '处理异常
            异常处理(ex)
        End Try
    End Sub
    Public Sub 读取领料人数据()
        Try

            ' The list is unbound before DisplayMember and ValueMember are changed, then bound
            ' again once the table is ready.
            TextBox1进出人.DataSource = Nothing '置空

            Dim dt As DataTable = Sql.取表(Sql.表领料人)

            TextBox1进出人.DisplayMember = "姓名" '设置显示字段

            TextBox1进出人.ValueMember = "id" '设置值字段


            Dim drC As DataRow = dt.NewRow '新加入一空行

            drC.Item(0) = "0"
            drC.Item(1) = Date.Now.ToString("yyyy-MM-dd")
            drC.Item(2) = ""
            drC.Item(3) = "0"
            ' Inserted before binding, so the first entry is a placeholder row with id "0". Any
            ' error in this loader is ignored silently.
            dt.Rows.InsertAt(drC, 0) '并在第一行插入

            TextBox1进出人.DataSource = dt
            TextBox1进出人.SelectedIndex = 0
        Catch ex As Exception

        End Try
    End Sub
    Public Sub 读取仓管人数据()
        Try

            TextBox1仓管员.DataSource = Nothing '置空

            Dim dt As DataTable = Sql.取表(Sql.表仓管人)

            TextBox1仓管员.DisplayMember = "姓名" '设置显示字段

            TextBox1仓管员.ValueMember = "id" '设置值字段


            Dim drC As DataRow = dt.NewRow '新加入一空行

            drC.Item(0) = "0"
            drC.Item(1) = Date.Now.ToString("yyyy-MM-dd")
            ' Unlike the other loaders, the placeholder here carries the current 仓管员 value instead
            ' of an empty string.
            drC.Item(2) = 仓管员
            drC.Item(3) = "0"
            dt.Rows.InsertAt(drC, 0) '并在第一行插入

            TextBox1仓管员.DataSource = dt
            TextBox1仓管员.SelectedIndex = 0
        Catch ex As Exception

        End Try
    End Sub
    Public Sub 读取项目名称数据()
        Try

            TextBox1项目名称.DataSource = Nothing '置空

            Dim dt As DataTable = Sql.取表(Sql.表订购项目)

            TextBox1项目名称.DisplayMember = "项目名称" '设置显示字段

            TextBox1项目名称.ValueMember = "id" '设置值字段


            Dim drC As DataRow = dt.NewRow '新加入一空行

            drC.Item(0) = "0"
            drC.Item(1) = Date.Now.ToString("yyyy-MM-dd")
            drC.Item(2) = ""
            drC.Item(3) = "0"
            ' The same placeholder pattern is used, so the project list also starts on the id "0"
            ' row.
            dt.Rows.InsertAt(drC, 0) '并在第一行插入

            TextBox1项目名称.DataSource = dt
            TextBox1项目名称.SelectedIndex = 0
        Catch ex As Exception

        End Try

    End Sub

End Class
