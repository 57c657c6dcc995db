Imports 数据库访问
' 分类下拉框：从分类表（ID, 类型, 上级编号, 分类名称）按类型和上级编号逐级加载，项的值是分类 ID。
Public Module 分类下拉模块
    ''' <summary>
    ''' Reads the whole of 分类表 once and walks it in memory; items are appended, so calling this
    ''' twice without clearing the box lists every category twice.
    ''' </summary>
    Public Sub 加载分类下拉项(ByVal 下拉框 As ComboBox, ByVal 上级 As Integer, ByVal 种类 As String)
        If 种类 = "分类id" OrElse 种类 = "" Then 种类 = "产品分类" ' Form1 传的 "分类id" 是 分类 视图（产品分类）的 ID 列；产品选择 传 "" 要的也是商品分类
        添加下级分类(下拉框, 公用函数.获取数据表("select * from 分类表"), 上级, 种类, "")
    End Sub
    Private Sub 添加下级分类(ByVal 下拉框 As ComboBox, ByVal 表 As DataTable, ByVal 上级 As Integer, ByVal 种类 As String, ByVal 缩进 As String)
        ' Depth-first: each matching row is added, and its children follow it at once with two
        ' more spaces of indent. Rows A (ID 1, 上级编号 0), B (ID 5, 上级编号 1) and C (ID 7, 上级编号 5) with
        ' 上级 0 give A, then B indented two spaces, then C indented four. The parent links must not
        ' loop, because a row that is its own ancestor would make this recursion never end.
        For Each 行 As DataRow In 表.Rows
            ' Both sides are compared as text, so a row whose 上级编号 is DBNull never matches any
            ' integer parent.
            If 行("类型").ToString = 种类 AndAlso 行("上级编号").ToString = 上级.ToString Then
                下拉框.Items.Add(New Common.ComboBoxItem(缩进 & 行("分类名称").ToString, 行("ID")))
                添加下级分类(下拉框, 表, CInt(行("ID")), 种类, 缩进 & "  ")
            End If
        Next
    End Sub
    ' 某分类的全部下级分类 ID，逗号结尾（例如 "5,7,"）。
    Public Function 下级分类编号(ByVal 上级 As Integer, ByVal 种类 As String) As String
        Dim 结果 As String = ""
        ' Re-reads the whole 分类表 at every level of recursion and matches on 上级编号 alone, whatever
        ' the row's 类型. A child's descendants come before the child itself: if 1 has child 5 and 5
        ' has child 7, 下级分类编号(1, …) returns 7,5, and a category with no children adds nothing.
        For Each 行 As DataRow In 公用函数.获取数据表("select * from 分类表").Rows
            If 行("上级编号").ToString = 上级.ToString Then
                结果 = 结果 & 下级分类编号(CInt(行("ID")), 种类) & 行("ID").ToString & ","
            End If
        Next
        Return 结果
    End Function

    ' 产品选择 的规格、单位、类别下拉框：从快速添加写入的 产品规格表、产品数量单位表、产品类别表（按 父ID 逐级）加载，项的值是 ID。
    ' 种类不是 规格/单位/类别 时（"重新加载"、"按分类显示"）按下拉框的名字取。
    Public Sub 加载分类下拉(ByVal 下拉框 As ComboBox, ByVal 上级 As Integer, ByVal 种类 As String)
        ' A box name ending in 规格 or 单位 picks that list and any other name picks 类别; for example,
        ' a box named X规格 with 种类 重新加载 loads 产品规格表.
        If 种类 <> "规格" AndAlso 种类 <> "单位" AndAlso 种类 <> "类别" Then 种类 = If(下拉框.Name.EndsWith("规格"), "规格", If(下拉框.Name.EndsWith("单位"), "单位", "类别"))
        ' 规格 and 单位 are flat lists: every row is added, and 上级 plays no part.
        If 种类 = "规格" Then
            For Each 行 As DataRow In 公用函数.获取数据表("select * from 产品规格表").Rows
                下拉框.Items.Add(New Common.ComboBoxItem(行("规格名称").ToString, 行("ID")))
            Next
        ElseIf 种类 = "单位" Then
            For Each 行 As DataRow In 公用函数.获取数据表("select * from 产品数量单位表").Rows
                下拉框.Items.Add(New Common.ComboBoxItem(行("数量单位名称").ToString, 行("ID")))
            Next
        Else
            添加下级类别(下拉框, 公用函数.获取数据表("select * from 产品类别表"), 上级, "")
        End If
    End Sub
    Private Sub 添加下级类别(ByVal 下拉框 As ComboBox, ByVal 表 As DataTable, ByVal 上级 As Integer, ByVal 缩进 As String)
        For Each 行 As DataRow In 表.Rows
            ' Same depth-first indenting as 添加下级分类, but keyed on 父ID with no type filter; the 父ID
            ' links must not loop either.
            If 行("父ID").ToString = 上级.ToString Then
                下拉框.Items.Add(New Common.ComboBoxItem(缩进 & 行("类别名称").ToString, 行("ID")))
                添加下级类别(下拉框, 表, CInt(行("ID")), 缩进 & "  ")
            End If
        Next
    End Sub
    ''' <summary>
    ''' This Sub and the four after it reload through 加载分类下拉项 with their arguments unchanged, so
    ''' they append 分类表 items and leave the selection as it is.
    ''' </summary>
    Public Sub SelectIndexChanged_T(ByVal 下拉框 As ComboBox, ByVal 上级 As Integer, ByVal 种类 As String)
        加载分类下拉项(下拉框, 上级, 种类)
    End Sub
    Public Sub 设置组合选择框(ByVal 下拉框 As ComboBox, ByVal 上级 As Integer, ByVal 种类 As String)
        加载分类下拉项(下拉框, 上级, 种类)
    End Sub
    Public Sub 加载分类(ByVal 下拉框 As ComboBox, ByVal 上级 As Integer, ByVal 种类 As String)
        加载分类下拉项(下拉框, 上级, 种类)
    End Sub
    Public Sub 设置下拉框的值(ByVal 下拉框 As ComboBox, ByVal 上级 As Integer, ByVal 种类 As String)
        加载分类下拉项(下拉框, 上级, 种类)
    End Sub
    Public Sub 设置组合属性值(ByVal 下拉框 As ComboBox, ByVal 上级 As Integer, ByVal 种类 As String)
        加载分类下拉项(下拉框, 上级, 种类)
    End Sub
    ''' <summary>
    ''' The same comma-terminated ID list as 下级分类编号, which Common.获取子分类 also returns.
    ''' </summary>
    Public Function GetString(ByVal 上级 As Integer, ByVal 种类 As String) As String
        Return 下级分类编号(上级, 种类)
    End Function
End Module

Partial Public Class Common
    Public Shared Function 获取子分类(ByVal 上级 As Integer, ByVal 种类 As String) As String
        Return 下级分类编号(上级, 种类)
    End Function
End Class

Namespace 模块
    Partial Public Class 程序模块
        Public Shared Sub 加载分类列表(ByVal 下拉框 As ComboBox, ByVal 上级 As Integer, ByVal 种类 As String)
            加载分类下拉项(下拉框, 上级, 种类)
        End Sub
        ' 搜索后让下拉框选中刚加入的项。
        Public Shared Sub 搜索自动定位ComboBoxOption(ByVal 分类 As Integer, ByVal 顺序 As Integer, ByVal 上级 As Integer, ByVal 表 As DataTable, ByVal 下拉框 As ComboBox, ByVal 搜索 As Integer, ByVal 种类 As String)
            下拉框.SelectedIndex = 下拉框.Items.Count - 1
        End Sub
    End Class
End Namespace

Partial Public Class DallaRia_Class_事件类
    ''' <summary>
    ''' Goes to 加载分类下拉 (the 规格, 单位 and 类别 tables), not to the 分类表 loader that the other names use.
    ''' </summary>
    Public Shared Sub 初始化Combox(ByVal 下拉框 As ComboBox, ByVal 上级 As Integer, ByVal 种类 As String)
        加载分类下拉(下拉框, 上级, 种类)
    End Sub
End Class
