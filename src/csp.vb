' Fills in missing product images from local files. On load, a one-second timer starts; its tick
' queries products whose image address is empty and binds them to the grid. The button then starts
' a background thread running 保存图片. For each grid row whose file exists, that method writes the
' file's bytes into the product's image column and removes the row, marshalling UI updates back
' through Invoke.
Imports Microsoft.VisualBasic
Imports System
Imports System.IO
Imports System.Drawing

Public Class Form2_导入本地产品图片

    Private Sub Form2_导入本地产品图片_Load(sender As Object, e As System.EventArgs) Handles MyBase.Load
        Try
            DataGridView1.AutoGenerateColumns = False
            Label1标题.Text = "正在检索产品表中没有图片的ID，请耐心等待"
            Timer1.Interval = 1000
            Timer1.Enabled = True

        Catch ex As Exception

        End Try
    End Sub

    Private Sub Timer1_Tick(sender As Object, e As System.EventArgs) Handles Timer1.Tick
        Try
            ' Stopping the timer first makes the query run only once.
            Timer1.Enabled = False
            Dim dt As DataTable = SQL_1.查询sql语句_Datatable(SQL语句.查询所有图片地址为空的产品id)
            ' With no rows, the title keeps its waiting text, but the grid is still bound and the
            ' button is still enabled.
            If dt.Rows.Count > 0 Then
                Column1产品ID.DataPropertyName = "产品id"
                Column1产品图片地址.DataPropertyName = "产品图片地址"
                Label1标题.Text = "检索到需要导入图片的产品ID，共有：" & dt.Rows.Count & " 条记录。请点击开始导入"
            End If
            Button1开始导入图片.Enabled = True
            PictureBox1进度.Visible = False
            DataGridView1.DataSource = dt

        Catch ex As Exception
            全局参数.错误记录(ex)
        End Try
    End Sub

    Private Sub Button1开始导入图片_Click(sender As System.Object, e As System.EventArgs) Handles Button1开始导入图片.Click
        Try
            PictureBox1进度.Visible = True
            Button1开始导入图片.Text = "正在导入，请耐心等待"
            ' The import runs off the UI thread, so the form stays responsive while files are read
            ' and written.
            Dim frm As New Threading.Thread(AddressOf 保存图片)
            frm.Start()
        Catch ex As Exception

        End Try
    End Sub


    Public Sub 保存图片()
        Dim conn As New SqlClient.SqlConnection(SQL_1.Connect)
        Try
            conn.Open()
            ' Rows are walked from last to first, so RemoveAt(i) never shifts a row still to be
            ' visited. With 3 rows, removing row 2 leaves rows 0 and 1 where they were.
            For i = DataGridView1.RowCount - 1 To 0 Step -1
                ' The path is plain concatenation, so a folder of "C:\img" and "a.jpg" gives
                ' "C:\imga.jpg".
                Dim wjdz As String = 全局参数.导入图片的文件夹地址 & DataGridView1.Rows(i).Cells("Column1产品图片地址").Value.ToString
                Dim id As String = DataGridView1.Rows(i).Cells("Column1产品ID").Value.ToString
                If My.Computer.FileSystem.FileExists(wjdz) Then
                    Dim x() As Byte = File.ReadAllBytes(wjdz)
                    Dim sql As String = "update 产品 set 产品图片=@tp where 产品ID=@id"
                    Dim cmd As New SqlClient.SqlCommand(sql, conn)
                    cmd.Parameters.Add("@tp", SqlDbType.Image).Value = x
                    cmd.Parameters.AddWithValue("@id", id)
                    cmd.ExecuteNonQuery()
                    ' Rows whose file is missing stay in the grid, so the count in the title is
                    ' the number not yet imported.
                    Me.Invoke(New MethodInvoker(Sub() DataGridView1.Rows.RemoveAt(i)))
                End If
                Me.Invoke(New MethodInvoker(Sub() Label1标题.Text = i & "导入完成，剩余" & DataGridView1.Rows.Count & "条产品图片未导入"))
                Threading.Thread.Sleep(100)
            Next
        Catch ex As Exception
            全局参数.错误记录(ex)
            ' On any failure the error is logged and the form is closed without waiting; Finally
            ' still closes the connection.
            Me.BeginInvoke(New MethodInvoker(AddressOf Me.Close))
        Finally
            conn.Close()
        End Try

    End Sub


End Class
