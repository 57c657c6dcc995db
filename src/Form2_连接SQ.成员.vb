' Form2_连接SQ：连接测试与保存设置写的状态标志。
Partial Public Class Form2_连接SQ

    ''' <summary>
    ''' These are per-instance flags, and both start False for each new connection form.
    ''' </summary>
    Dim If_重复加载 As Boolean = False
    Dim If_连接Access或连接Sql出现问题 As Boolean = False

End Class
