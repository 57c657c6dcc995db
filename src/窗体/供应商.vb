Imports System.Data.OleDb
Imports 数据库访问
''' <summary>
''' 供应商中心；标记 = 1 时为客户中心（Form1.客户中心_Click）。列出 供应商 表中该 标记 的未停用记录，
''' 按名称搜索，经 添加供应商 添加和修改，删除选中的记录。
''' </summary>
Public Class 供应商
    ''' <summary>
    ''' 0 means suppliers and 1 means customers. It is passed on to 添加供应商 and 供应商_批量导入 so that they
    ''' work on the same kind of record.
    ''' </summary>
    Public 标记 As Integer = 0
    ''' <summary>
    ''' In this file it is used only as the title of the add dialog.
    ''' </summary>
    Public 标记文字 As String = "添加新供应商"

    ''' <summary>
    ''' Rebuilds the grid from the database on every call. Only rows with this 标记 and 停用=0 are
    ''' listed.
    ''' </summary>
    Public Sub 读取供应商()
        Try
            Dim sql As String = "select 供应商.id, 供应商.名称, 供应商分类.名称 as 分类名称, 供应商.联系人, 供应商.手机, 供应商.电话, 供应商.QQ, 供应商.工厂地址 from 供应商 left join 供应商分类 on 供应商.供应商分类=供应商分类.id where 供应商.标记=? and 供应商.停用=0"
            Dim 名称 As String = TextBox1搜索名称.Text.Trim
            If 名称 <> "" And 名称 <> TextBox1搜索名称.Tag Then sql = sql & " and 供应商.名称 like ?"
            ' The connection is never opened here, because the data adapter's Fill opens and
            ' closes it itself.
            Dim cmd As New OleDbCommand(sql, New OleDbConnection(公用函数.获取连接字符串()))
            cmd.Parameters.AddWithValue("@标记", 标记)
            If 名称 <> "" And 名称 <> TextBox1搜索名称.Tag Then cmd.Parameters.AddWithValue("@名称", "%" & 名称 & "%")
            Dim dt As New DataTable
            Dim da As New OleDbDataAdapter(cmd)
            da.Fill(dt)
            Me.DataGridView1.DataSource = dt
        Catch ex As Exception
            出错(ex)
        End Try
    End Sub

    Private Sub 供应商_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try
            ' Puts the hint text in before the first load, so that 读取供应商 sees Text = Tag and lists
            ' every row.
            Me.TextBox1搜索名称.Text = Me.TextBox1搜索名称.Tag
            Me.读取供应商()
        Catch ex As Exception
            出错(ex)
        End Try
    End Sub

    Private Sub Button1搜索_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1搜索.Click
        Me.读取供应商()
    End Sub

    Private Sub Button1添加新供应商_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1添加新供应商.Click
        Try
            Dim f As New 添加供应商
            ' The child form's 标记文字 gets the category kind (客户分类 or 供应商分类), not this form's 标记文字.
            f.标记 = 标记
            f.标记文字 = 分类种类()
            f.Text = 标记文字
            If f.ShowDialog() = DialogResult.OK Then Me.读取供应商()
        Catch ex As Exception
            出错(ex)
        End Try
    End Sub

    ''' <summary>
    ''' This also handles a double-click on a grid cell. The id comes from the Column1id cell, and
    ''' an empty cell makes CInt fail, which is reported through 出错.
    ''' </summary>
    Private Sub Button1修改_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1修改.Click, DataGridView1.CellDoubleClick
        Try
            ' When the grid is empty or nothing is selected, it does nothing.
            If Me.DataGridView1.CurrentRow Is Nothing Then Exit Sub
            Dim f As New 添加供应商
            f.标记 = 标记
            f.标记文字 = 分类种类()
            f.是否修改 = True
            f.供应商ID = CInt(Me.DataGridView1.CurrentRow.Cells("Column1id").Value)
            If f.ShowDialog() = DialogResult.OK Then Me.读取供应商()
        Catch ex As Exception
            出错(ex)
        End Try
    End Sub

    Private Sub Button1删除_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1删除.Click
        Try
            If Me.DataGridView1.CurrentRow Is Nothing Then Exit Sub
            ' After Yes, the row is deleted outright by id alone, with no 标记 check.
            If MsgBox("确定要删除 " & Me.DataGridView1.CurrentRow.Cells("Column1名称").Value.ToString & " 吗？", MsgBoxStyle.YesNo, "提示：") = MsgBoxResult.Yes Then
                Dim cn As New OleDbConnection(公用函数.获取连接字符串())
                cn.Open()
                Dim cmd As New OleDbCommand("delete from 供应商 where id=?", cn)
                cmd.Parameters.AddWithValue("@id", CInt(Me.DataGridView1.CurrentRow.Cells("Column1id").Value))
                cmd.ExecuteNonQuery()
                cn.Close()
                ' Reloads with the current search text still applied.
                Me.读取供应商()
            End If
        Catch ex As Exception
            出错(ex)
        End Try
    End Sub

    ' 产品分类 里客户的分类存为 客户分类，供应商的存为 供应商分类。
    Private Function 分类种类() As String
        ' Any value other than 1, not only 0, counts as supplier.
        Return If(标记 = 1, "客户分类", "供应商分类")
    End Function

    Private Sub Button1批量导入_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1批量导入.Click
        Try
            Dim f As New 供应商_批量导入
            f.标记 = 标记
            f.标记文字 = 分类种类()
            If f.ShowDialog() = DialogResult.OK Then Me.读取供应商()
        Catch ex As Exception
            出错(ex)
        End Try
    End Sub

    Private Sub Button1关闭窗口_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1关闭窗口.Click
        Me.Close()
    End Sub

    Private Sub TextBox1搜索名称_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles TextBox1搜索名称.Click
        ' Only a mouse click clears the hint, and typed text is kept. If the box is reached with
        ' Tab, the hint stays, and 读取供应商 ignores it because it equals Tag.
        If TextBox1搜索名称.Text = TextBox1搜索名称.Tag Then
            TextBox1搜索名称.Text = ""
            TextBox1搜索名称.ForeColor = Color.Black
        End If
    End Sub

    Private Sub TextBox1搜索名称_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles TextBox1搜索名称.Leave
        ' Restores the hint when the box is left empty, so that the next search applies no name
        ' filter. Text made only of spaces is kept, but 读取供应商 trims it to empty and applies no
        ' filter either.
        If TextBox1搜索名称.Text = "" Then
            TextBox1搜索名称.Text = TextBox1搜索名称.Tag
            TextBox1搜索名称.ForeColor = Color.DarkGray
        End If
    End Sub
End Class
