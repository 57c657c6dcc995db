' Lets the user create or edit a product combination made of a code, a remark, a sort value and a
' list of product IDs with quantities. The caller sets 修改 and 修改ID before showing the form, and
' Load then fills the fields and grid from the stored record. Products are added through the
' picker dialog, which skips IDs already in the grid, and can be removed from the context menu.
' Saving joins the grid into "id:qty|id:qty" text and then updates or inserts a
' tb2_Products_Compound row. Errors are passed to WriteErrorLog instead of being shown.
Imports System.Data.OleDb
Public Class Form2_产品组合_添加
    ''' <summary>
    ''' Chooses between the update and insert paths on save and turns on loading in Load, so it must
    ''' be set before the form is shown.
    ''' </summary>
    Public 修改 As Boolean = False
    Public 修改ID As Integer = 0

    ''' <summary>
    ''' Checks that the code is unique only in add mode, and only when focus leaves the box; save
    ''' does not repeat this check.
    ''' </summary>
    Private Sub TextBox1编号_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles TextBox1编号.Leave
        Try
            If 修改 = False Then
                If TextBox1编号.Text.Trim <> "" Then
                    ' Doubling quotes keeps a code such as A'1 inside the SQL literal as 'A''1'.
                    Dim dt As DataTable = GetDataTable("select * from tb2_Products_Compound where CodeName ='" & Me.TextBox1编号.Text.Replace("'", "''") & "'")
                    If dt.Rows.Count > 0 Then
                        MsgBox("已存在的组合产品编号，请更换！")
                        Me.TextBox1编号.Focus()
                        Exit Sub
                    End If
                End If
            End If
        Catch ex As Exception
            WriteErrorLog(ex)
        End Try
    End Sub

    Private Sub Button1确定保存_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Button1确定保存.Click
        Dim cn As OleDbConnection
        Dim i As Integer
        Dim Title As String
        Dim Names As String
        Dim CodeName As String
        Dim CodeList As String
        Dim Sort As Integer
        Dim cmd, cmd2 As OleDbCommand


        Try
            If Me.TextBox1编号.Text.Trim = "" Then
                MsgBox("产品组合编号不能为空！", MsgBoxStyle.OkOnly)
                Me.TextBox1编号.Focus()
                Exit Sub
            End If

            ' An empty grid is rejected here, so a combination is never saved without at least one
            ' row.
            If Me.DataGridView1.Rows.Count > 0 Then
            Else
                MsgBox("请至少添加一个组合商品！", MsgBoxStyle.OkOnly)
                Exit Sub
            End If

            CodeList = ""

            ' Rows with a blank ID are skipped. Rows (12,"2") and (15,"1") give "12:2|15:1". The
            ' separator depends on i = 0, so if the first row's ID is blank the result starts with
            ' "|". Load ignores empty items, so this still reads back correctly.
            For i = 0 To Me.DataGridView1.Rows.Count - 1
                If Me.DataGridView1.Rows(i).Cells.Item("Column1产品ID").Value.Trim <> "" Then
                    If i = 0 Then
                        CodeList = Me.DataGridView1.Rows(i).Cells.Item("Column1产品ID").Value.Trim & ":" & Me.DataGridView1.Rows(i).Cells.Item("Column1数量").Value.Trim
                    Else
                        CodeList = CodeList & ("|" & Me.DataGridView1.Rows(i).Cells.Item("Column1产品ID").Value.Trim & ":" & Me.DataGridView1.Rows(i).Cells.Item("Column1数量").Value.Trim)
                    End If
                End If
            Next

            Title = Me.TextBox1备注.Text.Trim
            Sort = 0
            ' The text is converted to Integer when it is assigned. Non-numeric input throws, the
            ' error is logged and the form stays open.
            If Me.TextBox1排序.Text.Trim <> "" Then Sort = Me.TextBox1排序.Text.Trim
            Names = CodeList
            CodeName = Me.TextBox1编号.Text.Trim
            cn = New OleDbConnection

            If DBType.Trim = "组合数据库" Then
                cn.ConnectionString = cnstr
            Else
                cn.ConnectionString = Get_cnstr()
            End If

            cn.Open()

            If 修改 Then
                ' OleDb binds ? placeholders by position, so the order of AddWithValue calls must
                ' match the order of the columns in the SQL. The names are ignored.
                cmd = New OleDbCommand("update tb2_Products_Compound set Title =?,Names =?,CodeName =?,Sort =? where ID =?", cn)
                cmd.Parameters.AddWithValue("@Title", Title)
                cmd.Parameters.AddWithValue("@Names", Names)
                cmd.Parameters.AddWithValue("@CodeName", CodeName)
                cmd.Parameters.AddWithValue("@Sort", Sort)
                cmd.Parameters.AddWithValue("@ID", 修改ID)
                cmd.ExecuteNonQuery()
                cn.Close()
            Else
                cmd2 = New OleDbCommand("insert into tb2_Products_Compound(Title,Names,CodeAD,CodeName,Sort)values(?,?,?,?,?)", cn)
                cmd2.Parameters.AddWithValue("@Title", Title)
                cmd2.Parameters.AddWithValue("@Names", Names)
                ' CodeAD is the user number, then a 14-digit yyyyMMddHHmmss timestamp, then the
                ' user number again. It is written only on insert, and the update statement leaves
                ' it unchanged.
                cmd2.Parameters.AddWithValue("@CodeAD", 用户编号 & Date.Now.ToString("yyyyMMddHHmmss") & 用户编号)
                cmd2.Parameters.AddWithValue("@CodeName", CodeName)
                cmd2.Parameters.AddWithValue("@Sort", Sort)
                cmd2.ExecuteNonQuery()
                cn.Close()
            End If

            ' This is reached only after the command has run, so the caller sees OK only for a
            ' saved record. After any exception the dialog stays open.
            Me.DialogResult = Windows.Forms.DialogResult.OK
        Catch ex As Exception
            ' cn is still Nothing if validation or parsing failed before the connection was
            ' created.
            If cn IsNot Nothing Then cn.Close()
            WriteErrorLog(ex)
        End Try
    End Sub

    ''' <summary>
    ''' Opens the product picker in selection mode. 选择商品ID comes back as a single ID or as IDs
    ''' separated by ",".
    ''' </summary>
    Private Sub Button1添加选中的商品_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Button1添加选中的商品.Click
        Dim f As 产品选择
        Dim sArray() As String
        Dim i As Integer
        Dim cc As Boolean
        Dim j As Integer
        Dim tid As String
        Dim cdt As DataTable
        Dim cc2 As Boolean
        Dim j2 As Integer
        Dim cc2Code As String
        Dim cdt2 As DataTable
        Try
            f = New 产品选择
            f.CheckBox隐藏0库存.Visible = True
            f.Button1EXCEL批量导入商品.Visible = False
            f.Button1EXCEL批量导入库存.Visible = False
            f.商品选择 = True
            f.Button1确定选中商品.Visible = True
            f.Panel1价格统计.Visible = False
            f.GroupBox1等待添加产品ID.Visible = True
            f.增加ToolStripMenuItem.Visible = True
            f.ToolStripMenuItem7.Visible = True
            ' The grid loses 78 pixels of height while the waiting-ID group box is shown.
            f.DataGridView1.Height = f.DataGridView1.Height - 78

            If f.ShowDialog = Windows.Forms.DialogResult.OK Then
                ' Each ID is checked against the grid's existing product IDs. Only IDs not yet
                ' present are looked up in tb_Products and added with quantity "1". IDs with no
                ' matching product are skipped without a message.
                If f.选择商品ID.Contains(",") Then
                    sArray = f.选择商品ID.Split(","c)
                    For i = 0 To sArray.Length - 1
                        If sArray(i).Trim <> "" Then
                            cc = False
                            For j = 0 To Me.DataGridView1.Rows.Count - 1
                                tid = Me.DataGridView1.Rows(j).Cells.Item("Column1产品ID").Value
                                If tid.Trim <> "" AndAlso tid = sArray(i).Trim Then
                                    cc = True
                                    Exit For
                                End If
                            Next

                            If cc = False Then

                                ' Integer.Parse throws on a non-numeric ID. That ends the whole
                                ' loop, so later IDs in the list are not added, and the error is
                                ' logged.
                                cdt = GetDataTable("select * from tb_Products where ID =" & Integer.Parse(sArray(i).Trim))
                                If cdt.Rows.Count > 0 Then
                                    Me.DataGridView1.Rows.Add(cdt.Rows(0).Item("Title"), sArray(i).Trim, "1")
                                End If
                            End If
                        End If
                    Next
                Else
                    cc2 = False
                    For j2 = 0 To Me.DataGridView1.Rows.Count - 1
                        cc2Code = Me.DataGridView1.Rows(j2).Cells.Item("Column1产品ID").Value
                        If cc2Code.Trim <> "" AndAlso cc2Code = f.选择商品ID.Trim Then
                            cc2 = True
                            Exit For
                        End If
                    Next

                    If cc2 = False Then

                        cdt2 = GetDataTable("select * from tb_Products where ID =" & Integer.Parse(f.选择商品ID.Trim))
                        If cdt2.Rows.Count > 0 Then
                            ' This branch stores 选择商品ID untrimmed, while the multi-ID branch
                            ' stores trimmed values.
                            Me.DataGridView1.Rows.Add(cdt2.Rows(0).Item("Title"), f.选择商品ID, "1")
                        End If

                    End If
                End If
            End If
        Catch ex As Exception
            WriteErrorLog(ex)
        End Try
    End Sub

    ''' <summary>
    ''' Paints a 1-based row number, right-aligned, in the row header. The rectangle is 4 pixels
    ''' narrower than the header to leave a gap. Painting errors are ignored.
    ''' </summary>
    Private Sub DataGridView1_RowPostPaint(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewRowPostPaintEventArgs) Handles DataGridView1.RowPostPaint
        Try
            Dim aRect As System.Drawing.Rectangle = New Rectangle(e.RowBounds.Location.X, e.RowBounds.Location.Y, DataGridView1.RowHeadersWidth - 4, e.RowBounds.Height)

            TextRenderer.DrawText(e.Graphics, (e.RowIndex + 1).ToString(),
                                  DataGridView1.RowHeadersDefaultCellStyle.Font, aRect,
                                  DataGridView1.RowHeadersDefaultCellStyle.ForeColor,
                                  TextFormatFlags.Right Or TextFormatFlags.VerticalCenter)
        Catch ex As Exception
        End Try
    End Sub

    Private Sub Form2_产品组合_添加_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load
        Dim dt As DataTable
        Dim sArray() As String
        Dim i As Integer
        Dim sCode() As String
        Dim cdt As DataTable
        Try
            If 修改 AndAlso 修改ID > 0 Then
                dt = GetDataTable("select * from tb2_Products_Compound where ID=" & 修改ID)
                If dt.Rows.Count > 0 Then
                    ' A null database field would make these assignments throw. Loading then stops
                    ' and the error is logged.
                    Me.TextBox1编号.Text = dt.Rows(0).Item("CodeName")
                    Me.TextBox1备注.Text = dt.Rows(0).Item("Title")
                    Me.TextBox1排序.Text = dt.Rows(0).Item("Sort")

                    ' Stored items are separated by "|". Each item is split on ":" into a product
                    ' ID and a quantity.
                    sArray = dt.Rows(0).Item("Names").ToString.Split("|")
                    For i = 0 To sArray.Length - 1
                        If sArray(i).Trim <> "" Then

                            ' An item such as "12" without ":" has no sCode(1). The resulting
                            ' IndexOutOfRangeException is caught below, and the row is added with
                            ' quantity "1".
                            sCode = sArray(i).Trim.Split(":"c)
                            If sCode(0).Trim <> "" Then

                                cdt = GetDataTable("select * from tb_Products where ID =" & Integer.Parse(sCode(0).Trim))
                                If cdt.Rows.Count > 0 Then
                                    Try
                                        Me.DataGridView1.Rows.Add(cdt.Rows(0).Item("Title"), sCode(0).Trim, sCode(1).Trim)
                                    Catch ex As Exception
                                        Me.DataGridView1.Rows.Add(cdt.Rows(0).Item("Title"), sCode(0).Trim, "1")
                                    End Try

                                End If
                            End If
                        End If
                    Next

                End If
            End If
        Catch ex As Exception
            WriteErrorLog(ex)
        End Try
    End Sub

    Private Sub 删除选中ToolStripMenuItem_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles 删除选中ToolStripMenuItem.Click
        Try
            ' Only the first selected row is removed. With no selection, Item(0) throws and is
            ' swallowed, so nothing happens.
            Me.DataGridView1.Rows.RemoveAt(Me.DataGridView1.SelectedRows.Item(0).Index)
        Catch ex As Exception
        End Try
    End Sub
End Class
