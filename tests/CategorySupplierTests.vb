' Categories, supplier classes, remark labels and supplier import (issue 22): 产品分类 edits and deletes a child,
' a customer class made there is offered and kept in the customer centre, 入库单's remark labels come from the
' dialog, and contacts from an .xls and a .csv are imported from the supplier centre, a repeated one refused.
Imports 数据库访问

Public Class CategorySupplierTests

    ''' <summary>
    ''' xUnit builds a new instance for each test, so 库 runs before every test in this class.
    ''' </summary>
    Public Sub New()
        库()
    End Sub

    <Fact>
    Public Sub 分类修改载入名称和上级_删除子类即刻消失()
        ' Names carry a random suffix so they cannot match rows left by other runs, and the
        ' Finally deletes exactly these names.
        Dim 上级 As String = "测试上级" & 随机()
        Dim 下级 As String = "测试下级" & 随机()
        ' PermCategory is shared global state, so it is saved here and put back in the Finally
        ' even when an assertion fails.
        Dim 原权限 As String = Global.norrivan.PermCategory
        Global.norrivan.PermCategory = "1,1,1,1"
        Try
            Using f As New Global.norrivan.产品分类()
                f.Show()
                f.TextBox1产品分类名称.Text = 上级
                f.Button1产品分类_确定添加.PerformClick()
                ' Makes the new parent the owner of the next category; if 项序号 finds no item it
                ' gives -1, which clears the selection.
                f.ComboBox1产品分类属于.SelectedIndex = 项序号(f.ComboBox1产品分类属于, 上级)
                f.TextBox1产品分类名称.Text = 下级
                f.Button1产品分类_确定添加.PerformClick()

                ' Single throws unless exactly one top-level node carries the parent's name, and
                ' the child is expected as its first node.
                Dim 上级节点 As TreeNode = f.TreeView1产品分类.Nodes.Cast(Of TreeNode)().Single(Function(n) n.Text = 上级)
                f.TreeView1产品分类.SelectedNode = 上级节点.Nodes(0)
                f.修改选中ToolStripMenuItem.PerformClick()
                Assert.Equal(下级, f.TextBox1产品分类名称.Text)
                ' Compared after Trim, as 项序号 also compares trimmed item texts.
                Assert.Equal(上级, f.ComboBox1产品分类属于.Text.Trim())

                f.TreeView1产品分类.SelectedNode = 上级节点.Nodes(0)
                f.删除选中ToolStripMenuItem.PerformClick()
                ' The child must vanish from the tree at once and from 分类表 too; 查询 returns the
                ' count as text, hence "0".
                Assert.Empty(上级节点.Nodes)
                Assert.Equal("0", 查询("select count(*) from 分类表 where 分类名称 = @a", 下级))
            End Using
        Finally
            Global.norrivan.PermCategory = 原权限
            执行("delete from 分类表 where 分类名称 in (@a, @b)", 上级, 下级)
        End Try
    End Sub

    <Fact>
    Public Sub 客户分类在客户中心可选并随客户保存显示()
        Dim 分类 As String = "测试客户类" & 随机()
        Dim 客户 As String = "测试客户" & 随机()
        Dim 原权限 As String = Global.norrivan.PermCategory
        Global.norrivan.PermCategory = "1,1,1,1"
        Try
            Using f As New Global.norrivan.产品分类()
                f.Show()
                f.Button1客户分类.PerformClick()
                f.TextBox1产品分类名称.Text = 分类
                f.Button1产品分类_确定添加.PerformClick()
            End Using
            ' The customer centre as Form1.客户中心_Click opens it.
            Using f As New Global.norrivan.供应商()
                f.标记 = 1 : f.标记文字 = "添加新客户"
                f.Show()
                Dim 提供的 As New List(Of String)
                期间(Sub()
                       ' Runs on every timer tick and does nothing until the 添加供应商 dialog opened
                       ' by the add button is showing.
                       Dim a = Application.OpenForms.OfType(Of Global.norrivan.添加供应商)().FirstOrDefault()
                       If a Is Nothing OrElse Not a.Visible Then Exit Sub
                       提供的.AddRange(a.ComboBox1分类.Items.Cast(Of Object)().Select(Function(x) x.ToString().Trim()))
                       a.ComboBox1分类.SelectedIndex = 项序号(a.ComboBox1分类, 分类)
                       a.TextBox1名称.Text = 客户
                       a.Button1确定保存.PerformClick()
                   End Sub, Sub() f.Button1添加新供应商.PerformClick())
                ' 提供的 holds the class names the dialog listed at the moment it first appeared.
                Assert.Contains(分类, 提供的)
                ' Single requires exactly one grid row for the saved customer, and that row must
                ' show the class chosen in the dialog.
                Dim 行 = f.DataGridView1.Rows.Cast(Of DataGridViewRow)().Single(Function(r) r.Cells("Column1名称").Value.ToString() = 客户)
                Assert.Equal(分类, 行.Cells("Column1分类").Value.ToString())
            End Using
        Finally
            Global.norrivan.PermCategory = 原权限
            执行("delete from 供应商 where 名称 = @a", 客户)
            执行("delete from 分类表 where 分类名称 = @a", 分类)
        End Try
    End Sub

    <Fact>
    Public Sub 备注名称和宽度显示在新入库单和再开的对话框()
        Try
            Using d As New Global.norrivan.Form2_自定义出入单备注()
                d.Show()
                ' Controls(name) searches only the dialog's direct children by Name, so these
                ' fields are looked up without typed members.
                d.Controls("TextBox1备注1名称").Text = "车牌号"
                d.Controls("TextBox1备注2宽度").Text = "97"
                d.Button1保存.PerformClick()
            End Using
            Using f As New Global.norrivan.入库单()
                f.状态 = 1
                期间(Nothing, Sub() f.Show())
                Assert.Equal("车牌号", f.Label1备注1.Text)
                Assert.Equal(97, f.TextBox1备注2.Width)
            End Using
            Using d As New Global.norrivan.Form2_自定义出入单备注()
                d.Show()
                ' A freshly opened dialog must show the saved width again, as text.
                Assert.Equal("97", d.Controls("TextBox1备注2宽度").Text)
            End Using
        Finally
            Using d As New Global.norrivan.Form2_自定义出入单备注()
                d.Show()
                ' Runs even after a failed assertion, so the two values typed above are
                ' overwritten before other tests open these forms.
                d.Controls("TextBox1备注1名称").Text = ""
                d.Controls("TextBox1备注2宽度").Text = ""
                d.Button1保存.PerformClick()
            End Using
        End Try
    End Sub

    <Fact>
    Public Sub 供应商中心导入xls和csv联系人_重复的不再导入()
        ' One suffix marks the company, both contacts and the temporary folder, so the Finally can
        ' find and remove them.
        Dim 标识 As String = 随机()
        Dim 目录 As String = Path.Combine(Path.GetTempPath(), "导入" & 标识)
        Directory.CreateDirectory(目录)
        Dim xls As String = Path.Combine(目录, "联系人.xls")
        ' HSSFWorkbook writes the binary .xls format; the sheet gets a title row and one contact
        ' row.
        Dim wb As New NPOI.HSSF.UserModel.HSSFWorkbook()
        Dim sh As NPOI.SS.UserModel.ISheet = wb.CreateSheet("Sheet1")
        Dim 行 As String()() = {New String() {"公司", "姓名", "电话"}, New String() {"测试公司" & 标识, "李四" & 标识, "010-1111"}}
        For r As Integer = 0 To 1
            Dim row As NPOI.SS.UserModel.IRow = sh.CreateRow(r)
            For c As Integer = 0 To 2
                row.CreateCell(c).SetCellValue(行(r)(c))
            Next
        Next
        Using fs As New FileStream(xls, FileMode.Create)
            wb.Write(fs, False)
        End Using
        Dim csv As String = Path.Combine(目录, "联系人.csv")
        ' Same company as the .xls but a different contact; Encoding.UTF8 writes a byte order mark
        ' ahead of the Chinese titles.
        File.WriteAllText(csv, "公司,姓名,电话" & vbCrLf & "测试公司" & 标识 & ",钱七" & 标识 & ",021-3333" & vbCrLf, Text.Encoding.UTF8)
        Try
            Using f As New Global.norrivan.供应商()
                f.Show()
                导入(f, xls)
                导入(f, csv)
                导入(f, xls)
                ' 李四 is imported twice from the .xls, so a count of 1 shows the repeat was
                ' refused; 钱七 shows the .csv was read.
                Assert.Equal("1", 查询("select count(*) from 供应商_联系人 where 姓名 = @a", "李四" & 标识))
                Assert.Equal("1", 查询("select count(*) from 供应商_联系人 where 姓名 = @a", "钱七" & 标识))
                Dim 显示的 = f.DataGridView1.Rows.Cast(Of DataGridViewRow)().Select(Function(r) r.Cells("Column1联系人").Value.ToString()).ToList()
                Assert.Contains("李四" & 标识, 显示的)
                Assert.Contains("钱七" & 标识, 显示的)
            End Using
        Finally
            执行("delete from 供应商 where 名称 = @a", "测试公司" & 标识)
            Directory.Delete(目录, True)
        End Try
    End Sub

    ' 供应商 → 批量导入: the file, the first row as titles, the 公司/姓名/电话 columns, 确定开始导入, the result message.
    Private Sub 导入(f As Global.norrivan.供应商, 文件 As String)
        ' 步 records progress across timer ticks: 0 fills in the file and reads it, 1 waits for the
        ' titles and rows and then starts the import, 2 does nothing more.
        Dim 步 As Integer = 0
        期间(Sub()
               Dim m = Application.OpenForms.OfType(Of Global.norrivan.供应商_批量导入)().FirstOrDefault()
               If m Is Nothing OrElse Not m.Visible Then Exit Sub
               If 步 = 0 Then
                   m.TextBox1EXCEL文件地址.Text = 文件
                   ' In this one-line If, both statements after Else run only when the title box
                   ' was unticked.
                   If m.CheckBox1第一行为标题.Checked Then m.Button1重新导入上次文件.PerformClick() Else m.CheckBox1第一行为标题.Checked = True : m.Button1重新读取.PerformClick()
                   步 = 1
               ElseIf 步 = 1 AndAlso m.ComboBox1姓名.Items.Contains("姓名") AndAlso m.DataGridView2批量导入.RowCount > 0 Then
                   ' Reached only once the name box lists the 姓名 title and the preview grid has
                   ' rows, so the file has been read with its first row as titles.
                   m.ComboBox1公司名称.Text = "公司"
                   m.ComboBox1姓名.Text = "姓名"
                   m.ComboBox1电话.Text = "电话"
                   m.Button1确定开始导入.PerformClick()
                   步 = 2
               End If
           End Sub, Sub() f.Button1批量导入.PerformClick())
    End Sub

    ' Runs 动作 (which may open a modal dialog) while a timer calls 每步 and answers message boxes, then lets the
    ' form settle.
    Private Shared Sub 期间(每步 As Action, 动作 As Action)
        ' A Windows Forms timer ticks on the UI thread, including inside a modal dialog's message
        ' loop, which is what lets 每步 drive dialogs that 动作 is blocked on.
        Dim t As New Timer With {.Interval = 200}
        ' After 30 seconds every tick closes all modal forms, so a stuck dialog returns and the
        ' test goes on to fail instead of hanging.
        Dim 截止 As Date = Now.AddSeconds(30)
        AddHandler t.Tick, Sub()
                               If Now > 截止 Then
                                   For Each o As Form In Application.OpenForms.Cast(Of Form)().Where(Function(x) x.Modal).ToList()
                                       o.Close()
                                   Next
                               End If
                               ' Message boxes are recognised by their type name and closed on
                               ' every tick, whether or not 每步 is given.
                               For Each o As Form In Application.OpenForms.Cast(Of Form)().Where(Function(x) x.GetType().FullName.Contains("MessageBox")).ToList()
                                   o.Close()
                               Next
                               If 每步 IsNot Nothing Then 每步()
                           End Sub
        t.Start()
        Try
            动作()
            ' About one second of pumping messages (20 rounds of 50 ms) so tick-driven steps and
            ' pending events finish before the caller asserts.
            For i As Integer = 1 To 20
                Application.DoEvents()
                Threading.Thread.Sleep(50)
            Next
        Finally
            ' Stopped in Finally, so a failing action cannot leave the timer closing forms during
            ' later tests.
            t.Stop()
        End Try
    End Sub

    ''' <summary>
    ''' Gives the index of the first item whose trimmed text equals 文字, or -1 when none does.
    ''' </summary>
    Private Shared Function 项序号(下拉框 As ComboBox, 文字 As String) As Integer
        For i As Integer = 0 To 下拉框.Items.Count - 1
            If 下拉框.Items(i).ToString().Trim() = 文字 Then Return i
        Next
        Return -1
    End Function

    Private Shared Function 随机() As String
        ' The "N" format gives 32 hex digits without hyphens, of which the first 8 are kept.
        Return Guid.NewGuid().ToString("N").Substring(0, 8)
    End Function

End Class
