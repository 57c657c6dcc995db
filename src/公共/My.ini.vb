' My.my_WriteErr：错误日志。
Namespace My
Friend Module My错误日志
        ''' <summary>
        ''' The module sits inside namespace My, and VB ignores case, so Form2_出入库客户方式付加详细数据2 can
        ''' call it as my.my_WriteErr.
        ''' </summary>
        Public Sub my_WriteErr(ByVal ex As Object)
            写入错误日志(ex)
        End Sub
End Module
End Namespace
