''' <summary>
''' Records a stock-count correction for one product. The caller sets 商品id before showing the form,
''' and the form shows the current stock in a label. The confirm button logs the change, inserts a
''' row with the old and new counts into 产品_盘点_修正, then writes the new count into 产品.库存. Both text
''' boxes use the same grey hint-text pattern: the hint goes in on Leave and comes out on Enter.
''' </summary>
Public Class Form2_盘点修改库存
    Public 商品id As Integer = 0
    Private Sub Form2_盘点修改库存_Load(sender As Object, e As EventArgs) Handles Me.Load
        Try
            ' A 商品id still at its default 0 means no product was set before showing, so the form
            ' closes at once.
            If 商品id = 0 Then
                Me.Close()
            End If


        Catch ex As Exception

        End Try
    End Sub

    Private Sub TextBox1盘点备注_Leave(sender As Object, e As EventArgs) Handles TextBox1盘点备注.Leave
        ' An empty box gets the grey hint back on leave, and the Click handler later reads that
        ' hint as no note.
        If Me.TextBox1盘点备注.Text = "" Then
            Me.TextBox1盘点备注.Text = "50个字以内"
            Me.TextBox1盘点备注.ForeColor = Color.Gainsboro
        End If
    End Sub

    Private Sub TextBox1盘点备注_Enter(sender As Object, e As EventArgs) Handles TextBox1盘点备注.Enter
        Try
            If Me.TextBox1盘点备注.Text = "50个字以内" Then
                Me.TextBox1盘点备注.Text = ""
                Me.TextBox1盘点备注.ForeColor = Color.Black
            End If
        Catch ex As Exception

        End Try
    End Sub

    Private Sub TextBox1盘点库存_Leave(sender As Object, e As EventArgs) Handles TextBox1盘点库存.Leave
        ' Here the hint is "0", so it is both the placeholder and a real count, and a box left
        ' empty is saved as zero.
        If Me.TextBox1盘点库存.Text = "" Then
            Me.TextBox1盘点库存.Text = "0"
            Me.TextBox1盘点库存.ForeColor = Color.Gainsboro
        End If
    End Sub

    Private Sub TextBox1盘点库存_Enter(sender As Object, e As EventArgs) Handles TextBox1盘点库存.Enter
        Try
            ' Because "0" doubles as the hint, a real zero typed earlier is also cleared when the
            ' box is entered again.
            If Me.TextBox1盘点库存.Text = "0" Then
                Me.TextBox1盘点库存.Text = ""
                Me.TextBox1盘点库存.ForeColor = Color.Black
            End If
        Catch ex As Exception

        End Try
    End Sub

    Private Sub Button1确定修改库存_Click(sender As Object, e As EventArgs) Handles Button1确定修改库存.Click
        Try
            If 商品id > 0 Then
                ' Blank input becomes "0" so that Val gives 0 and the box shows the value that
                ' gets stored.
                If Me.TextBox1盘点库存.Text.Trim = "" Then
                    Me.TextBox1盘点库存.Text = "0"
                End If
                ' An untouched note still holds the placeholder text, so that text is logged as an
                ' empty note.
                Dim BZ As String = Me.TextBox1盘点备注.Text.Trim
                If BZ = "50个字以内" Then BZ = ""
                ' The label text is the count before correction. Both counts stay as text for the
                ' log and are parsed with Val only for the database, so "12" gives 12 and "" gives
                ' 0.
                Dim SL1 As String = Me.Label1当前库存.Text.Trim
                Dim SL2 As String = Me.TextBox1盘点库存.Text.Trim
                写日志("盘点备注：" & BZ & "，" & 商品id & " 盘点[" & SL1 & "] " & 当前用户 & "，" & 自定义换行 & Now.ToString("yyyy-MM-dd HH:mm:ss") & 自定义换行 & " 盘点[" & SL2 & "]")
                ' 盘点库存记入 产品_盘点_修正（盘点详细 以 盘点修正记录表 读它），并成为该商品在 产品 的库存
                Using cn As New OleDb.OleDbConnection(数据库访问.公用函数.获取连接字符串())
                    cn.Open()
                    Dim cmd As New OleDb.OleDbCommand("insert into 产品_盘点_修正(fu产品ID,fu时间,fu修正前库存,fu库存,fu操作员,备注) values(?,?,?,?,?,?)", cn)
                    cmd.Parameters.AddWithValue("@商品id", 商品id)
                    cmd.Parameters.AddWithValue("@修正日期", Now.ToString("yyyy-MM-dd HH:mm:ss"))
                    cmd.Parameters.AddWithValue("@修正前库存", Val(SL1))
                    cmd.Parameters.AddWithValue("@修正库存", Val(SL2))
                    cmd.Parameters.AddWithValue("@修正人", 当前用户)
                    cmd.Parameters.AddWithValue("@备注", BZ)
                    cmd.ExecuteNonQuery()
                    ' The update runs after the insert on the same open connection. OleDb
                    ' placeholders are positional, so parameters must be added in the order of the
                    ' ? marks, not by their @ names.
                    cmd = New OleDb.OleDbCommand("update 产品 set 库存=? where id=?", cn)
                    cmd.Parameters.AddWithValue("@库存", Val(SL2))
                    cmd.Parameters.AddWithValue("@商品id", 商品id)
                    cmd.ExecuteNonQuery()
                End Using
                写日志("ok设置库存" & SL2 & "成功，id" & 商品id)
                ' Setting DialogResult closes a form shown with ShowDialog and tells the caller
                ' the save succeeded. This line is skipped when an exception goes to DBBug.
                Me.DialogResult = Windows.Forms.DialogResult.OK
            Else
                MsgBox("请重试！")
            End If
        Catch ex As Exception
            DBBug(ex)
        End Try
    End Sub

    Private Sub Buttonu关闭_Click(sender As Object, e As EventArgs) Handles Buttonu关闭.Click
        Me.Close()
    End Sub
End Class
