' Manages a product-selection form: it fills a product grid with rows and their computed amounts,
' and lets the user show or hide grid columns from a context menu that saves each choice as a
' personal setting. It renames labels and grid headers from a rename file, and switches between
' the product list tab and the add-product tab. On the add-product tab it proposes the next
' product number from the database. 添加右键菜单 builds the menu items that route to 列事件, which calls
' 显示隐藏列. The 要重新读取数据库 flag defers reloading until the product list tab is opened again.
Option Explicit On
Imports System.Windows.Forms
Imports System.ComponentModel

Partial Public Class 产品选择
    Inherits System.Windows.Forms.Form

    Private listid As Integer '整个表格history列表的新增自动增长id   下次列表id加1 如果 listid<> 0 则表示右键添加了id，但行可能未添加
    ''' <summary>
    ''' Scope key passed to 函数类.保存个人设置 in 列事件, so column visibility is saved per table name.
    ''' </summary>
    Private 表名 As String = 表头txtname
    ''' <summary>
    ''' Set elsewhere; Button1产品中心_Click reloads with 读取数据("") only while it is True and then clears
    ''' it.
    ''' </summary>
    Private 要重新读取数据库 As Boolean

#Region "DataGridView"

    Private Sub 添加一行(ByVal 编号 As String, ByVal 名称 As String, ByVal 图片 As Image, ByVal 图片路径 As String, ByVal 单位 As String, ByVal 规格 As String, ByVal 条码 As String, ByVal 商品编码 As String, ByVal 数量 As String, ByVal 单价 As String, ByVal 成本 As Double, ByVal 售价 As Double, ByVal 备注 As String, ByVal 助记码 As String, ByVal 自定义1 As String, ByVal 自定义2 As String, ByVal 自定义3 As String, ByVal 自定义4 As String, ByVal 自定义5 As String, ByVal 自定义6 As String, ByVal 其他 As String)
        Try
            ' Rows with a blank image path are silently not added.
            If 图片路径.Trim <> "" Then
                ' Price is passed before quantity, matching the grid's column order. Each amount
                ' is quantity times the unit cost or sale price, formatted with 函数类.成本金额小数位数 and
                ' parsed back to Double to round it. For example, quantity "3" and cost 2.5 give
                ' 7.5 before rounding. A quantity that is not numeric throws, and the Catch
                ' reports it.
                Me.DataGridView1.Rows.Add(编号, 名称, 图片, 图片路径, 单位, 规格, 条码, 商品编码, 单价, 数量, 成本, Convert.ToDouble(Convert.ToDouble(CType(数量, Double) * 成本).ToString(函数类.成本金额小数位数)), 售价, Convert.ToDouble(Convert.ToDouble(CType(数量, Double) * 售价).ToString(函数类.成本金额小数位数)), 备注, 助记码, 自定义1, 自定义2, 自定义3, 自定义4, 自定义5, 自定义6, 其他)
            End If
        Catch ex As Exception
            函数类.提示输出错误(ex)
        End Try
    End Sub

    ''' <summary>
    ''' 添加右键菜单
    ''' </summary>
    Public Sub 添加右键菜单(ByVal 列名 As String, ByVal 是否显示 As String)
        Try
            ' New items hang under the existing "显示/隐藏数据库字段" drop-down.
            Dim Item As ToolStripDropDownItem = Me.ContextMenuStrip1.Items("显示/隐藏数据库字段")
            Dim MenuItem1 As New ToolStripMenuItem()
            ' The 是否显示 suffix (a "√" when the column is shown) is part of the text, which 列事件
            ' reads back to decide whether to hide or show the column; Name keeps the bare column
            ' name.
            MenuItem1.Text = 列名 & 是否显示
            MenuItem1.Name = 列名
            AddHandler MenuItem1.Click, AddressOf 列事件
            Item.DropDownItems.Add(MenuItem1)
        Catch ex As Exception
            函数类.提示输出错误(ex)
        End Try
    End Sub
    ''' <summary>
    ''' 显示隐藏列
    ''' </summary>
    Public Sub 显示隐藏列(ByVal 列名称 As String, ByVal 真假 As Boolean)
        Try
            Dim 列头 As String
            For i As Integer = 0 To Me.DataGridView1.ColumnCount - 1
                Try
                    列头 = CType(Me.DataGridView1.Columns(i), DataGridViewTextBoxColumn).HeaderText.Trim
                    ' Matching uses the header text rather than the column name, so it must run
                    ' against the headers as currently shown.
                    If 列头 = 列名称.Trim Then
                        DataGridView1.Columns(i).Visible = 真假
                        Exit For
                    End If
                Catch ex As Exception
                End Try
            Next
        Catch ex As Exception
            函数类.提示输出错误(ex)
        End Try

    End Sub

    Public Sub 列事件(sender As Object, e As EventArgs)
        Try
            ' For a ToolStripMenuItem, ToString returns its Text, so the "√" marker says whether
            ' the column is currently visible.
            Dim strSend As String = sender.ToString
            If sender.ToString.Contains("√") Then
                strSend = strSend.Replace("√", "")
                函数类.保存个人设置("显示隐藏数据库字段", strSend, False, 表名)
                显示隐藏列(strSend, False)
                CType(sender, ToolStripMenuItem).Text = strSend
            Else
                函数类.保存个人设置("显示隐藏数据库字段", strSend, True, 表名)
                显示隐藏列(strSend, True)
                CType(sender, ToolStripMenuItem).Text = strSend & "√"
            End If
            ' Reopens the drop-down, which closes after a click, so the user can toggle several
            ' columns in a row.
            Me.显示隐藏数据库字段ToolStripMenuItem.ShowDropDown()
        Catch ex As Exception
            函数类.提示输出错误(ex)
        End Try

    End Sub

    ''' <summary>
    ''' 重命名列
    ''' </summary>
    Public Sub 重命名列()
        Try
            ' This local shadows the 表名 field and holds the whole rename file text, not a table
            ' name.
            Dim 表名 As String
            Dim splitStr() As String
            If System.IO.File.Exists(函数类.重命名列文件) Then '重命名列文件
                表名 = System.IO.File.ReadAllText(函数类.重命名列文件)
                splitStr = 表名.Split(vbCrLf)
                For i As Integer = 0 To splitStr.Length - 1
                    If splitStr(i).Trim <> "" Then
                        ' Each non-empty line is expected as key=value, with the new label text
                        ' after "=".
                        Dim splitStr2() As String = splitStr(i).Trim.Split("=")
                        If Not splitStr2(1) Is Nothing AndAlso splitStr2(1).Trim <> "" Then
                            ' Keys are matched by substring, so one line updates every label whose
                            ' name it contains, on the main, import and batch panels alike.
                            If splitStr(i).Trim.Contains("商品名称") Then Me.Label商品名称.Text = splitStr2(1).Trim
                            If splitStr(i).Trim.Contains("单位") Then Me.Label单位.Text = splitStr2(1).Trim
                            If splitStr(i).Trim.Contains("规格") Then Me.Label规格.Text = splitStr2(1).Trim
                            If splitStr(i).Trim.Contains("单位") Then Me.Label单位.Text = splitStr2(1).Trim
                            If splitStr(i).Trim.Contains("条码") Then Me.Label条码.Text = splitStr2(1).Trim
                            If splitStr(i).Trim.Contains("商品编码") Then Me.Label商品编码.Text = splitStr2(1).Trim
                            If splitStr(i).Trim.Contains("商品图片") Then Me.Label商品图片.Text = splitStr2(1).Trim
                            If splitStr(i).Trim.Contains("入库价") Then Me.Label入库价.Text = splitStr2(1).Trim
                            If splitStr(i).Trim.Contains("库存") Then Me.Label库存.Text = splitStr2(1).Trim
                            If splitStr(i).Trim.Contains("备注") Then Me.Label备注.Text = splitStr2(1).Trim
                            If splitStr(i).Trim.Contains("助记码") Then Me.Label助记码.Text = splitStr2(1).Trim
                            If splitStr(i).Trim.Contains("自定义1") Then Me.Label自定义1.Text = splitStr2(1).Trim
                            If splitStr(i).Trim.Contains("自定义2") Then Me.Label自定义2.Text = splitStr2(1).Trim
                            If splitStr(i).Trim.Contains("自定义3") Then Me.Label自定义3.Text = splitStr2(1).Trim
                            If splitStr(i).Trim.Contains("自定义4") Then Me.Label自定义4.Text = splitStr2(1).Trim
                            If splitStr(i).Trim.Contains("自定义5") Then Me.Label自定义5.Text = splitStr2(1).Trim
                            If splitStr(i).Trim.Contains("自定义6") Then Me.Label自定义6.Text = splitStr2(1).Trim
                            If splitStr(i).Trim.Contains("自定义1") Then Me.Label_导入_自定义1.Text = splitStr2(1).Trim
                            If splitStr(i).Trim.Contains("自定义2") Then Me.Label_导入_自定义2.Text = splitStr2(1).Trim
                            If splitStr(i).Trim.Contains("自定义3") Then Me.Label_导入_自定义3.Text = splitStr2(1).Trim
                            If splitStr(i).Trim.Contains("自定义4") Then Me.Label_导入_自定义4.Text = splitStr2(1).Trim
                            If splitStr(i).Trim.Contains("自定义5") Then Me.Label_导入_自定义5.Text = splitStr2(1).Trim
                            If splitStr(i).Trim.Contains("自定义6") Then Me.Label_导入_自定义6.Text = splitStr2(1).Trim

                            If splitStr(i).Trim.Contains("商品名称") Then Me.Label_批量_商品名称.Text = splitStr2(1).Trim
                            If splitStr(i).Trim.Contains("单位") Then Me.Label_批量_单位.Text = splitStr2(1).Trim
                            If splitStr(i).Trim.Contains("规格") Then Me.Label_批量_规格.Text = splitStr2(1).Trim
                            If splitStr(i).Trim.Contains("单位") Then Me.Label_批量_单位.Text = splitStr2(1).Trim
                            If splitStr(i).Trim.Contains("条码") Then Me.Label_批量_条码.Text = splitStr2(1).Trim
                            If splitStr(i).Trim.Contains("商品编码") Then Me.Label_批量_商品编码.Text = splitStr2(1).Trim
                            If splitStr(i).Trim.Contains("商品图片") Then Me.Label_批量_商品图片.Text = splitStr2(1).Trim
                            If splitStr(i).Trim.Contains("入库价") Then Me.Label_批量_入库价.Text = splitStr2(1).Trim
                            If splitStr(i).Trim.Contains("库存") Then Me.Label_批量_库存.Text = splitStr2(1).Trim
                            If splitStr(i).Trim.Contains("备注") Then Me.Label_批量_备注.Text = splitStr2(1).Trim
                            If splitStr(i).Trim.Contains("助记码") Then Me.Label_批量_助记码.Text = splitStr2(1).Trim
                        End If
                    End If
                Next
                ' Grid headers are renamed in a second pass. Each column name has the "数据表列"
                ' prefix removed and is used only if that name occurs in the file text.
                For i As Integer = 0 To Me.DataGridView1.ColumnCount - 1
                    Dim str As String = Me.DataGridView1.Columns(i).Name.Replace("数据表列", "")
                    If 表名.Contains(str) Then
                        ' The stored value is cut at the first carriage return, and the header
                        ' changes only if that value is not blank.
                        Dim Str3 As String = 函数类.读取个人设置(str & "重命名=", "", 表名).Split(vbCr)(0)
                        If Str3.Trim <> "" Then Me.DataGridView1.Columns(i).HeaderText = Str3.Trim
                    End If
                Next
            End If
        Catch ex As Exception
        End Try
    End Sub

#End Region

    ''' <summary>
    ''' Recomputes the totals layout on every form resize, then repaints.
    ''' </summary>
    Private Sub 刷新合计宽度(ByVal sender As Object, ByVal e As EventArgs) Handles MyBase.Resize
        Try
            合计宽度()
        Catch ex As Exception
            函数类.提示输出错误(ex)
        End Try
        Me.Refresh()
    End Sub

    Public Sub 合计宽度()
        Dim 滚动条宽度 As Integer
        Dim 有纵向滚动条, 有横向滚动条 As Boolean
        Dim 隐藏列数, 滚动条高度 As Integer
        Try
            有纵向滚动条 = False
            有横向滚动条 = False
            ' A vertical scrollbar is assumed whenever fewer rows are displayed than the grid
            ' holds.
            If Me.DataGridView1.DisplayedRowCount(False) = Me.DataGridView1.RowCount Then
                有纵向滚动条 = False
            Else
                有纵向滚动条 = True
            End If
            滚动条宽度 = 0
            If 有纵向滚动条 Then 滚动条宽度 = 19
            隐藏列数 = 0
            ' A hidden 图片路径 column is left out of the column count, so it does not count as a
            ' column pushed off-screen.
            If Not Me.DataGridView1.Columns("图片路径").Visible Then 隐藏列数 = 1
            If Me.DataGridView1.DisplayedColumnCount(False) = Me.DataGridView1.ColumnCount - 隐藏列数 Then
                有横向滚动条 = False
            Else
                有横向滚动条 = True
            End If
            滚动条高度 = 25
            ' A horizontal scrollbar raises the assumed bar height from 25 to 43 pixels.
            If 有横向滚动条 Then 滚动条高度 = 43
            ' Clears the default selection on the totals grid's first row; this throws if that
            ' grid has no rows, and the empty Catch ignores it.
            Me.DataGridView1合计.Rows(0).Selected = False
        Catch ex As Exception
        End Try
    End Sub

    '*************************************************** 整理 *************************
    Private Sub Button1产品中心_Click(ByVal sender As System.Object, ByVal e As EventArgs) Handles Button1产品中心.Click
        Try
            设置按钮背景()
            Me.Button1产品中心.BackgroundImage = My.Resources.产品中心蓝
            Me.TabControl1.SelectedTab = Me.TabPage1

            ' Resets the right-click id counter: per the field note, a non-zero value means an id
            ' was reserved without its row being added.
            listid = 0

            If Me.要重新读取数据库 Then
                读取数据("")
                要重新读取数据库 = False
            End If
            ' The list tab allows maximizing; the add-product tab turns it off.
            Me.MaximizeBox = True

        Catch ex As Exception
            函数类.提示输出错误(ex)
        End Try
    End Sub

    Private Sub Button1添加新产品_Click(ByVal sender As System.Object, ByVal e As EventArgs) Handles Button1添加新产品.Click
        Try
            ' Leaves at once, without switching tabs, when the current user level lacks the
            ' add-new-information right.
            If 函数类.是否系统用户验证(所有系统设置.添加新信息, Shared_Level) = False Then Return
            设置按钮背景()
            Me.Button1添加新产品.BackgroundImage = My.Resources.产品中心蓝
            Me.TabControl1.SelectedTab = Me.TabPage2
            ' A new product starts at zero stock, and the stock box is left editable for the
            ' opening quantity.
            TextBox1库存.Text = 0
            TextBox1库存.ReadOnly = False
            TextBox1编码.Text = 生成编码()
            Me.MaximizeBox = False
        Catch ex As Exception
            函数类.提示输出错误(ex)
        End Try

    End Sub

    ''' <summary>
    ''' Proposes the next product number from the largest stored 编号.
    ''' </summary>
    Public Function 生成编码() As String

        ' The query uses "limit 0,1" syntax to fetch only the first row of the descending order.
        Dim dt As DataTable = 数据库类.DataSet操作("select 编号 from 0产品中心201812345 order by 编号 desc limit 0,1")
        If dt.Rows.Count > 0 Then
            ' The stored number is added to 1 numerically, which drops its leading zeros.
            Dim str As String = dt.Rows(0)("编号") + 1 '返回最末尾一条记录
            While str.Length < 4
                str = "0" + str
            End While
            ' Pads to at least four digits, then prefixes "00". For example, 000012 becomes 13,
            ' then "0013", then "000013". An empty table gives "0001" instead, which is two
            ' characters shorter.
            Return "00" + str
        Else
            Return "0001"
        End If

    End Function

    Private Sub Button1关闭窗口_Click(ByVal sender As Object, ByVal e As EventArgs) Handles Button1关闭窗口.Click
        Try
            ' Returns to the product list tab rather than closing the form.
            TabControl1.SelectedTab = TabPage1
        Catch ex As Exception
        End Try
    End Sub

End Class
