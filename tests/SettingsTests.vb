' Shared helpers (issue 5): the settings file as 程序设置 writes it and the forms read it, a missing key, and the error log.
Public Class SettingsTests

    <Fact>
    Public Sub 程序设置写入的值由入库单读出()
        Dim 键 As String = "测试" & Guid.NewGuid().ToString("N")
        Global.norrivan.API.WriteINI("系统设置", 键, True, Global.norrivan.API.INI文件路径)
        Assert.Equal("True", Global.norrivan.ReadIni("系统设置", 键, "", Global.norrivan.配置文件路径).ToString)
    End Sub

    <Fact>
    Public Sub 没有的键返回默认值()
        Assert.Equal("默认", Global.norrivan.读取配置("系统设置", "没有的键" & Guid.NewGuid().ToString("N"), "默认", Global.norrivan.配置文件路径))
    End Sub

    <Fact>
    Public Sub 记录的错误写进日志()
        Dim 消息 As String = "测试错误" & Guid.NewGuid().ToString("N")
        Global.norrivan.记录错误(New Exception(消息))
        Assert.Contains(消息, File.ReadAllText(Global.norrivan.错误日志文件))
    End Sub

End Class
