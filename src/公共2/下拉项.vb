' 下拉框的项：所有下拉框都用同一个类的实例填充和读回。
' 继承链 Tools.ComboItem ← Common.ComboBoxItem ← 模块.程序模块.ComboBoxOption；
' 不带限定的写法（下拉项、ComboBoxItem、SqlItem 等）是项目级别名，指向 Common.ComboBoxItem。
Partial Public Class Tools
    ''' <summary>
    ''' A ComboBox shows an item through ToString, so Text is what the user sees and Value carries
    ''' the key that is read back later.
    ''' </summary>
    Public Class ComboItem
        Public Text As String
        Public Value As Object
        Public Sub New(ByVal 文本 As Object, ByVal 值 As Object)
            Text = CStr(文本)
            Value = 值
        End Sub
        Public Function 取文本() As String
            Return Text
        End Function
        Public Function CodeText() As String
            ' Converts Value with CStr, so a stored ID of 5 comes back as the text 5.
            Return CStr(Value)
        End Function
        Public Overrides Function ToString() As String
            Return Text
        End Function
    End Class
End Class

Partial Public Class Common
    Public Class ComboBoxItem
        Inherits Tools.ComboItem
        Public Sub New(ByVal 文本 As Object, ByVal 值 As Object)
            MyBase.New(文本, 值)
        End Sub
    End Class
End Class

Namespace 模块
    Partial Public Class 程序模块
        ' 构造参数顺序是（值, 文本）。
        Public Class ComboBoxOption
            Inherits Common.ComboBoxItem
            ''' <summary>
            ''' Swaps the arguments back before calling the base, so New ComboBoxOption(5, "A")
            ''' shows A and has the value 5.
            ''' </summary>
            Public Sub New(ByVal 值 As Object, ByVal 文本 As Object)
                MyBase.New(文本, 值)
            End Sub
        End Class
    End Class
End Namespace
