' 现有库存参数：设置值。
Partial Public Class 现有库存参数
    ''' <summary>
    ''' Shared field that starts as an empty string and holds one value for the whole process.
    ''' </summary>
    Public Shared E1入库出库表现有库存 As String = ""
End Class
