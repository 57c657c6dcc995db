' Shared helpers (issue 6): permissions from the users' table, combo items, licence state.
Public Class SharedTests

    <Fact>
    Public Sub 用户表不给的权限被拒绝()
        ' 添加操作员 stores the rights (view,add,modify,delete; empty = not granted) with Encrypt; the login reads them back with DecryptText.
        Dim 存放 As String = Global.norrivan.CommonTools.Utility.Encrypt("1,,1,", Global.norrivan.CommonTools.Utility.MakeKey(""))
        Global.norrivan.PermCompany = Global.norrivan.DecryptText(存放, Global.norrivan.BuildKey("ENCRYPTION_KEY"))
        Assert.True(Global.norrivan.HasPermission(0, Global.norrivan.PermCompany))
        Assert.False(Global.norrivan.HasPermission(1, Global.norrivan.PermCompany))
        Assert.False(Global.norrivan.公共模块.检查权限(3, Global.norrivan.PermCompany))
    End Sub

    <Fact>
    Public Sub 用一种项填充的下拉框用另一种项读回()
        Dim 下拉框 As New ComboBox
        下拉框.Items.Add(New Global.norrivan.模块.程序模块.ComboBoxOption("7", "箱"))
        Assert.Equal("7", CType(下拉框.Items(0), Global.norrivan.Tools.ComboItem).Value)
        Assert.Equal("箱", CType(下拉框.Items(0), Global.norrivan.Common.ComboBoxItem).取文本())
    End Sub

    <Fact>
    Public Sub 没有授权文件和加密锁时未注册()
        If File.Exists(Global.norrivan.更新版本) Then File.Delete(Global.norrivan.更新版本)
        Dim 主窗体 As New Global.norrivan.Form1
        主窗体.更新("")
        Assert.False(Global.norrivan.程序注册成功)
        Assert.False(Global.norrivan.Main_Public.已注册)
        Assert.False(Global.norrivan.Main_Public.锁授权有效)
        Assert.NotEqual("True", Global.norrivan.sys注册信息.程序是否注册)
    End Sub

End Class
