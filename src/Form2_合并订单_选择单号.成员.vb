' Form2_合并订单_选择单号：入库信息 读的筛选开关和上级库名。
Partial Public Class Form2_合并订单_选择单号

    ''' <summary>
    ''' Both fields are Public and start as False and empty until other code assigns them.
    ''' </summary>
    Public E非库ID As Boolean = False
    Public tempmkdbname As String = ""

End Class
