' 添加供应商：Load 读的图片开关，与 是否修改 一样由调用方在显示前设置。
Partial Public Class 添加供应商

    Public 是否使用图片 As Boolean = False

End Class
