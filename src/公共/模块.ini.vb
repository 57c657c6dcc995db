' norrivan.模块.程序模块 和 .数据库：错误日志和设置部分（其他成员在别的文件）。
Namespace 模块
Partial Public Class 程序模块
    ''' <summary>
    ''' Logs and also shows a message box.
    ''' </summary>
    Public Shared Sub l_msgbox(ByVal ex As Object)
        写入错误日志(ex, "", True)
    End Sub
    Public Shared Sub updateAppsetting(ByVal 节 As String, ByVal 键 As String, ByVal 值 As Object, ByVal 文件 As String)
        写入INI(节, 键, 值, 文件)
    End Sub
    ''' <summary>
    ''' Returns the 设置.ini path text, not a flag.
    ''' </summary>
    Public Shared ReadOnly Property 数据库_数据库IsSql As String
        Get
            Return 配置文件路径()
        End Get
    End Property
End Class
End Namespace

' 
Namespace 模块
Partial Public Class 数据库
    ' 产品选择 的归零菜单：“确认出货，出货条码：X” 把条码 X 的商品库存出到 0，“所有产品库存归零” 把全部商品的库存归零。
    Public Shared Sub Form1_按钮_录入出货(ByVal ex As Object)
        Dim 指令 As String = ex.ToString
        Using 连接 As New System.Data.OleDb.OleDbConnection(数据库访问.公用函数.获取连接字符串())
            ' OleDb parameters are positional: the ? receives the single added value, and the name
            ' 条码 plays no part in matching.
            Dim 命令 As New System.Data.OleDb.OleDbCommand("update 商品表 set 库存=0", 连接)
            If 指令.StartsWith("确认出货，出货条码：") Then
                命令.CommandText &= " where 条码=?"
                命令.Parameters.AddWithValue("条码", 指令.Substring("确认出货，出货条码：".Length))
            ElseIf 指令 <> "所有产品库存归零" Then
                ' Any other text returns before the connection opens, so nothing is updated.
                Return
            End If
            连接.Open()
            命令.ExecuteNonQuery()
        End Using
    End Sub
End Class
End Namespace
