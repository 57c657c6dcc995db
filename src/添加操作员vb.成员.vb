' 添加操作员vb：构造函数在 InitializeComponent 之后调用的初始化。控件与初值都由设计器建好，
' 编辑时的读取在 Load（读取操作员权限）里做；代码没有给出别的初始化工作。
Partial Public Class 添加操作员vb

    Private Sub 初始化添加操作员()
    End Sub

End Class
