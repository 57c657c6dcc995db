''' <summary>
''' Shows a Grid++ print preview of a query and lets the user print it or edit its template; callers
''' must set 模板路径 and sql语句 before the form loads, because Load reads both once to build the report.
''' </summary>
Public Class Form2_打印出入库客户方式
    Public sql语句 As String = ""
    Public 模板路径 As String = ""
    Dim report As New grproLib.GridppReport
    Private Sub Form2_打印模板设置_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try
            report.LoadFromFile(模板路径)


            ' Only the exact text "XML方式" selects the XML connection; any other value uses the SQL
            ' connection string.
            If 系统配置.数据库方式 = "XML方式" Then
                report.DetailGrid.Recordset.ConnectionString = 系统配置.XML连接字符串
            Else
                report.DetailGrid.Recordset.ConnectionString = 系统配置.SQL连接字符串
            End If

            report.DetailGrid.Recordset.QuerySQL = sql语句

            AxGRPrintViewer1.Report = report
            AxGRPrintViewer1.Start()

            ' The toolbar is hidden, so printing goes through Button1开始打印.
            AxGRPrintViewer1.ShowToolbar = False
        Catch ex As Exception
            配置参数.错误报告(ex)
        End Try
    End Sub
    Private Sub Button1开始打印_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1开始打印.Click
        Try
            ' Prints the report that was loaded when the form opened.
            report.Print(True)
        Catch ex As Exception
            配置参数.错误报告(ex)
        End Try
    End Sub

    Private Sub Button1编辑设计模板_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1编辑设计模板.Click
        Try
            ' The template is loaded only once, in Load, so edits made in the designer do not
            ' appear in this preview while it stays open.
            Using frmDesign As New Form2_报表设计编辑
            frmDesign.模板路径 = 模板路径
            frmDesign.ShowDialog()
            End Using
        Catch ex As Exception
            配置参数.错误报告(ex)
        End Try
    End Sub
End Class
