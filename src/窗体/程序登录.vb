Imports System.Data.OleDb
Imports 数据库访问
''' <summary>
''' 启动时的登录（Form1_Load 的登录循环）：用户名和密码与 tUsers 比对，通过时给出当前用户和权限，
''' 取消或关闭窗口时让程序退出。
''' </summary>
Public Class 程序登录

    ''' <summary>
    ''' Lists every name in tUsers and preselects the first one. With no users the list stays empty
    ''' and every login attempt fails.
    ''' </summary>
    Private Sub 程序登录_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try
            For Each r As DataRow In 公用函数.获取数据表("select fName from tUsers").Rows
                Me.ComboBox1用户名.Items.Add(r("fName").ToString)
            Next
            If Me.ComboBox1用户名.Items.Count > 0 Then Me.ComboBox1用户名.SelectedIndex = 0
        Catch ex As Exception
            出错(ex)
        End Try
    End Sub

    Private Sub Button1登录_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1登录.Click
        Try
            ' Looks the user up by the trimmed name only. The password check follows in code.
            Dim cmd As New OleDbCommand("select * from tUsers where fName=?", New OleDbConnection(公用函数.获取连接字符串()))
            cmd.Parameters.AddWithValue("@fName", Me.ComboBox1用户名.Text.Trim)
            Dim dta As New DataTable
            Dim da As New OleDbDataAdapter(cmd)
            da.Fill(dta)
            ' The decrypted stored password must equal the typed text exactly, and the typed text
            ' is not trimmed. An unknown user and a wrong password give the same message. The
            ' password box is cleared and the dialog stays open for another try.
            If dta.Rows.Count = 0 OrElse DecryptText(dta.Rows(0)("fPwd").ToString, BuildKey("ENCRYPTION_KEY")) <> Me.TextBox1密码.Text Then
                消息提示("用户名或密码错误", Me.TextBox1密码)
                Me.TextBox1密码.Text = ""
                Exit Sub
            End If
            ' Each permission column is decrypted with the same key. PermProfit is the only one
            ' taken as stored, from tCompanyBarCode.
            CurrentUserName = dta.Rows(0)("fName").ToString
            PermEmployee = DecryptText(dta.Rows(0)("fEm").ToString, BuildKey("ENCRYPTION_KEY"))
            PermCompany = DecryptText(dta.Rows(0)("fSE").ToString, BuildKey("ENCRYPTION_KEY"))
            PermCategory = DecryptText(dta.Rows(0)("fPr").ToString, BuildKey("ENCRYPTION_KEY"))
            PermSupplier = DecryptText(dta.Rows(0)("fSu").ToString, BuildKey("ENCRYPTION_KEY"))
            PermGoods = DecryptText(dta.Rows(0)("fCu").ToString, BuildKey("ENCRYPTION_KEY"))
            PermStockIn = DecryptText(dta.Rows(0)("fIn").ToString, BuildKey("ENCRYPTION_KEY"))
            PermStockOut = DecryptText(dta.Rows(0)("fOu").ToString, BuildKey("ENCRYPTION_KEY"))
            PermSummary = DecryptText(dta.Rows(0)("fay").ToString, BuildKey("ENCRYPTION_KEY"))
            PermSettings = DecryptText(dta.Rows(0)("fAc").ToString, BuildKey("ENCRYPTION_KEY"))
            PermProfit = dta.Rows(0)("tCompanyBarCode").ToString
            ' Set before DialogResult, because setting DialogResult closes the dialog and runs
            ' FormClosing, which would otherwise ask the program to exit.
            IsLoggedIn = True
            Me.DialogResult = DialogResult.OK
        Catch ex As Exception
            出错(ex)
        End Try
    End Sub

    ' 取消或关闭窗口而没有登录：Form1_Load 的登录循环据此结束程序。
    Private Sub 程序登录_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        ' An exception in the login handler leaves IsLoggedIn False, so closing the window
        ' afterwards still asks the program to exit.
        If Not IsLoggedIn Then ExitRequested = True
    End Sub
End Class
