''' <summary>
''' Lets the user pick a supplier whose 供应商.类型 equals 标记, listing id and name joined to the supplier
''' category table, narrowed by a category drop-down and a name search. Load positions the form,
''' shows the name box's Tag text as a grey placeholder and runs the first unfiltered query. Each
''' filter path builds an " and ..." fragment for 读取供应商. A double-click on a row stores the
''' supplier's name and id in the public fields and sets DialogResult to OK, which the caller reads
''' after the dialog returns.
''' </summary>
Public Class 选择供应商
    ' 标记＝0为销售单位选择
    '1为进货单位选择
    '2为清单单位选择
    '3为进货清单单位选择

    Public 选择供应商的名称 As String = ""
    ''' <summary>
    ''' Filled from the grid cell's trimmed text, which is converted to Integer on assignment.
    ''' </summary>
    Public 选择供应商的名称id As Integer = 0
    Public X As Integer = 0
    Public Y As Integer = 0
    ''' <summary>
    ''' Inserted into the SQL as the value of 供应商.类型.
    ''' </summary>
    Public 标记 As Integer = 0
    Public 标记文字 As String = "销售单位"
    Sub New()
        ' 此调用是 Windows 窗体设计器所必需的。
        InitializeComponent()

    End Sub
    ''' <summary>
    ''' sqlstr is appended straight after the type condition, so it must be empty or start with "
    ''' and ".
    ''' </summary>
    Public Sub 读取供应商(ByVal sqlstr As String)
        '得到查询的结果，填写到datagridview中
        Try

            Try
                ' Failures here are ignored, because replacing DataSource below rebinds the grid
                ' anyway.
                DataGridView1.Rows.Clear()
            Catch ex As Exception

            End Try

            Dim dt As DataTable = 读取表格数据("select 供应商.id as 供应商的id, 供应商.供应商名称 as 供应商名称  from 供应商,供应商分类 where 供应商.供应商分类=供应商分类.id and 供应商.类型=" & 标记 & sqlstr & " ")

            ' An empty result is still bound, which leaves the grid empty.
            If dt.Rows.Count > 0 Then
                Me.Column1供应商id.DataPropertyName = "供应商的id"
                Me.Column1供应商名称.DataPropertyName = "供应商名称"
            End If

            Me.DataGridView1.DataSource = dt
        Catch ex As Exception
            出错(ex)
        End Try
    End Sub

    Private Sub Button1选择_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Try

            Me.Close()
        Catch ex As Exception

        End Try
    End Sub
    Dim 窗体加载完成 As Boolean = False
    Private Sub 选择供应商_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try
            ' The default location is kept unless both coordinates are positive.
            If Me.X > 0 And Me.Y > 0 Then Me.Location = New Point(Me.X, Me.Y)
            ' Tag holds the placeholder text that the Click and Leave handlers compare against.
            Me.TextBox1供应商名称.Text = Me.TextBox1供应商名称.Tag
            操作窗体隐藏FORM标题栏(Me.Handle)
            Me.DataGridView1.AutoGenerateColumns = False

            Me.ComboBox1分类.Items.Add(New 下拉框项("", 0))
            设置下拉框的值(Me.ComboBox1分类, 0, Me.标记文字)
            ' This runs before 窗体加载完成 is set, so the change handler skips it and only the explicit
            ' load below queries.
            Me.ComboBox1分类.SelectedIndex = 0
            Me.读取供应商("")
            窗体加载完成 = True
            Me.Label2.Focus()
            Me.Refresh()

        Catch ex As Exception
            出错(ex)
        End Try
    End Sub


    Private Sub ComboBox1分类_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles ComboBox1分类.SelectedIndexChanged
        Try
            ' Guards against a second query while the combo is being filled during load.
            If 窗体加载完成 Then
                Dim ssss As String = ""

                ' Value 0 means all categories; a value of 5 adds " and 供应商分类.id =5".
                If CType(Me.ComboBox1分类.SelectedItem, 下拉框项).Value.ToString.Trim = "0" Then
                Else
                    ssss = ssss & " and 供应商分类.id =" & CType(Me.ComboBox1分类.SelectedItem, 下拉框项).Value.ToString.Trim
                End If

                Me.读取供应商(ssss)
            End If

        Catch ex As Exception

        End Try
    End Sub
    Private Sub Button1搜索_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1确定.Click
        Try
            ' Text equal to the placeholder is treated as empty.
            If Me.TextBox1供应商名称.Text.Trim = "" Or (Me.TextBox1供应商名称.Text.Trim = Me.TextBox1供应商名称.Tag) Then
                显示错误提示("请输入要搜索的供应商名称", TextBox1供应商名称)
                Me.TextBox1供应商名称.Focus()
                Exit Sub
            End If
            Dim ssss As String = ""
            If Me.TextBox1供应商名称.Text.Trim <> Me.TextBox1供应商名称.Tag And Me.TextBox1供应商名称.Text.Trim <> "" Then
                ' Single quotes are doubled, so a'b becomes like '%a''b%'.
                ssss = " and 供应商.供应商名称 like '%" & Me.TextBox1供应商名称.Text.Trim.Replace("'", "''") & "%'"
            End If

            If CType(Me.ComboBox1分类.SelectedItem, 下拉框项).Value.ToString.Trim = "0" Then

            Else
                ssss = ssss & " and 供应商分类.id =" & CType(Me.ComboBox1分类.SelectedItem, 下拉框项).Value.ToString.Trim
            End If
            Me.读取供应商(ssss)
        Catch ex As Exception
            出错(ex)
        End Try
    End Sub

    Private Sub DataGridView1_CellContentDoubleClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles DataGridView1.CellContentDoubleClick
        Try

            ' Reads CurrentRow, not the clicked row index, so it relies on the double-click having
            ' moved the current row.
            If Me.DataGridView1.CurrentRow.Cells("Column1供应商名称").Value.ToString.Trim <> "" Then
                选择供应商的名称 = Me.DataGridView1.CurrentRow.Cells("Column1供应商名称").Value.ToString.Trim
                选择供应商的名称id = Me.DataGridView1.CurrentRow.Cells("Column1供应商id").Value.ToString.Trim
                消息盒子("选择的供应商id为" & 选择供应商的名称id)
                ' Setting DialogResult closes a modally shown form.
                Me.DialogResult = Windows.Forms.DialogResult.OK
            End If
        Catch ex As Exception
            出错(ex)
        End Try
    End Sub

    Private Sub Button1关闭窗口_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Button1关闭窗口.Click
        Try
            Me.Close()
        Catch ex As Exception

        End Try
    End Sub

    Private Sub TextBox1供应商名称_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles TextBox1供应商名称.Click
        Try
            ' Clears the placeholder on first click and switches the text to normal colour.
            If TextBox1供应商名称.Text = TextBox1供应商名称.Tag Then
                TextBox1供应商名称.Text = ""
                TextBox1供应商名称.ForeColor = Color.Black
            End If
        Catch ex As Exception

        End Try

    End Sub

    Private Sub TextBox1供应商名称_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles TextBox1供应商名称.Leave
        Try
            ' Restores the grey placeholder when the user leaves the box empty.
            If TextBox1供应商名称.Text = "" Then
                TextBox1供应商名称.Text = TextBox1供应商名称.Tag
                TextBox1供应商名称.ForeColor = Color.DarkGray
            End If
        Catch ex As Exception

        End Try
    End Sub
End Class
