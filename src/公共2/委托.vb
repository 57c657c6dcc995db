' 跨线程 Invoke 用的委托类型，声明在使用它们的窗体里。
Partial Public Class 产品选择
    ''' <summary>
    ''' Control.Invoke must get these 21 arguments in this order, with Double values for 单价 and 出库价;
    ''' a wrong count throws TargetParameterCountException.
    ''' </summary>
    Private Delegate Sub 添加行委托(ByVal ID As String, ByVal 编码 As String, ByVal 产品图片 As Image, ByVal 名称 As String, ByVal 助记码 As String, ByVal 分类 As String, ByVal 过期时间 As String, ByVal 规格 As String, ByVal 库存 As String, ByVal 单位 As String, ByVal 单价 As Double, ByVal 出库价 As Double, ByVal 条码 As String, ByVal 报警数 As String, ByVal 备注 As String, ByVal 自定义1 As String, ByVal 自定义2 As String, ByVal 自定义3 As String, ByVal 自定义4 As String, ByVal 自定义5 As String, ByVal 自定义6 As String)
    ''' <summary>
    ''' This delegate and 无参委托 both fit any parameterless Sub, so either can wrap a UI update passed
    ''' to Invoke.
    ''' </summary>
    Private Delegate Sub delegate无参数()
    Private Delegate Sub 无参委托()
    Private Delegate Sub A1C67wyqSsscmGNG2v(ByVal dt As DataTable)
End Class

Partial Public Class Form1
    ''' <summary>
    ''' Has thirteen Object parameters, so the argument array given to Invoke must hold exactly 13
    ''' entries.
    ''' </summary>
    Private Delegate Sub 库存报警行委托(ByVal 值1 As Object, ByVal 值2 As Object, ByVal 值3 As Object, ByVal 值4 As Object, ByVal 值5 As Object, ByVal 值6 As Object, ByVal 值7 As Object, ByVal 值8 As Object, ByVal 值9 As Object, ByVal 值10 As Object, ByVal 值11 As Object, ByVal 值12 As Object, ByVal 值13 As Object)
    ''' <summary>
    ''' Same rule with 23 entries; Object parameters accept any cell value, DBNull included.
    ''' </summary>
    Private Delegate Sub OutStringValue(ByVal 值1 As Object, ByVal 值2 As Object, ByVal 值3 As Object, ByVal 值4 As Object, ByVal 值5 As Object, ByVal 值6 As Object, ByVal 值7 As Object, ByVal 值8 As Object, ByVal 值9 As Object, ByVal 值10 As Object, ByVal 值11 As Object, ByVal 值12 As Object, ByVal 值13 As Object, ByVal 值14 As Object, ByVal 值15 As Object, ByVal 值16 As Object, ByVal 值17 As Object, ByVal 值18 As Object, ByVal 值19 As Object, ByVal 值20 As Object, ByVal 值21 As Object, ByVal 值22 As Object, ByVal 值23 As Object)
End Class
