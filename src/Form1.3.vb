' Form1 helpers that highlight the chosen toolbar button and read a table's column names. The
' highlight clears the background of thirteen named buttons, then stretches the menu-background
' picture onto the passed button. The column reader opens an OLE DB connection built from the
' global settings and fills a ListBox with the lowercase column names.
Imports System.Data.OleDb
Partial Public Class Form1
    Inherits System.Windows.Forms.Form

#Region "菜单按钮"

    Public Sub 改变菜单按钮背景(ByVal 当前 As ToolStripButton)
        Try
            ToolStripButton1公司信息.BackgroundImage = Nothing
            ToolStripButton1员工管理.BackgroundImage = Nothing
            ToolStripButton1产品分类.BackgroundImage = Nothing
            ToolStripButton1入库单.BackgroundImage = Nothing
            ToolStripButton1供应商.BackgroundImage = Nothing
            ToolStripButton1出仓单.BackgroundImage = Nothing
            ToolStripButton1进出汇总.BackgroundImage = Nothing
            ToolStripButton1商品.BackgroundImage = Nothing
            ToolStripButton1库存报警.BackgroundImage = Nothing
            ToolStripButton1库存盘点.BackgroundImage = Nothing
            ToolStripButton1程序设置.BackgroundImage = Nothing
            ToolStripButton1客户中心.BackgroundImage = Nothing
            ToolStripButton1利润分析.BackgroundImage = Nothing

            当前.BackgroundImage = PictureBox1菜单背景.Image
            当前.BackgroundImageLayout = ImageLayout.Stretch
        Catch ex As Exception
            ' Errors are logged and swallowed, so a failure partway can leave buttons cleared with
            ' none highlighted.
            LogModule.Logger.MyLog(ex)
        End Try
    End Sub

#End Region
#Region "获得某表的字段列表"
    ''' <summary>
    ''' 获得某表的字段列表（用于判断是否存在某字段，然后作升级处理）
    ''' </summary>
    ''' <param name="varTableName">表名</param>
    ''' <param name="记录体">记录字段列表的对象</param>
    Sub GetTableColumn(ByVal varTableName As String, ByVal 记录体 As ListBox)
        Dim dt As New DataTable
        Dim cn As New OleDbConnection
        Try
            cn = New OleDbConnection

            ' Only the exact, case-sensitive value "Access" gets "simple.sess" appended to the
            ' connection string.
            If Global1.系统设置.数据库类型 = "Access" Then
                cn.ConnectionString = Global1.系统设置.连接字符串 & "simple.sess"

            Else
                cn.ConnectionString = Global1.系统设置.连接字符串
            End If

            cn.Open()
            ' Only the third restriction slot is set, so the schema rows are filtered by table
            ' name only.
            dt = cn.GetOleDbSchemaTable(OleDbSchemaGuid.Columns, New Object() {Nothing, Nothing, varTableName, Nothing})

            Dim rsCount As Integer = dt.Rows.Count
            Dim strColumnNames(rsCount - 1) As String
            Dim colMsg, i As Integer

            colMsg = dt.Columns.IndexOf("COLUMN_NAME")

            ' Names are appended without clearing the ListBox, so a repeat call adds duplicates.
            For i = 0 To rsCount - 1
                Dim dr As DataRow
                Dim strMsg As String
                dr = dt.Rows.Item(i)
                ' Callers must compare against lowercase names.
                strMsg = dr.ItemArray.GetValue(colMsg).ToString.ToLower   '数据库字段看是否是英文，都转化为小写
                记录体.Items.Add(strMsg)
            Next
        Catch ex As Exception
            Throw ex
        Finally
            cn.Close()
        End Try
    End Sub
#End Region
End Class
