' Resources (issue 9): a form whose designer reads its .resx, and a byte resource read the way
' Form1.6.vb reads it before writing it to disk.
Public Class ResourceTests

    <Fact>
    Public Sub 窗体设计器读取资源()
        Using f As New Global.norrivan.系统启动()
            Assert.NotEmpty(f.Controls)
        End Using
    End Sub

    <Fact>
    Public Sub 字节资源Excel为数据库模板()
        Dim fcf As System.Resources.ResourceManager = Global.norrivan.My.Resources.ResourceManager
        Dim fdb() As Byte = CType(fcf.GetObject("Excel"), Byte())
        Assert.NotEmpty(fdb)
    End Sub

End Class
