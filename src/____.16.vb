''' <summary>
''' Declares a public class whose body here holds no members.
''' </summary>
Public Class 状态窗口

End Class
