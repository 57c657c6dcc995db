' DallaRia_Class_事件类：错误日志部分（其他成员在别的文件）。
Partial Public Class DallaRia_Class_事件类
    ''' <summary>
    ''' This passes "" and True along with the exception, like Tools.ShowError and 公共模块.显示错误.
    ''' </summary>
    Public Shared Sub ErrMsg(ByVal ex As Object)
        写入错误日志(ex, "", True)
    End Sub
End Class
