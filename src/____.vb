''' <summary>
''' Maintains one self-referencing table, 分类表, for several kinds of list: product categories,
''' specifications, units, supplier categories and customer categories. Each kind button stores its
''' kind in selfleixing and calls 读取分类, which loads that kind's rows and builds the tree through
''' addAllTreeNode. The confirm button inserts a row, or updates one once the edit menu item has set
''' diRect and ObjId, then reloads the tree. The delete items remove rows by the ID kept in each
''' node's Tag, or every row of the current kind.
''' </summary>
Public Class 产品分类
    Private selfleixing As String = "产品分类"
    ''' <summary>
    ''' When True, the next confirm click updates row ObjId instead of inserting; the edit menu item
    ''' sets it and a finished update clears it.
    ''' </summary>
    Private diRect As Boolean = False           '指示增删改状态
    Private ObjId As Integer = 0                '要修改的 ID

    '设置按钮背景
    Public Sub 设置按钮背景()
        ' Returns all five kind buttons to blue so the clicked handler can then mark only its own
        ' button yellow.
        Try
            Button1产品分类.BackgroundImage = My.Resources.BlueButtonBlank100x27
            Button1产品单位.BackgroundImage = My.Resources.BlueButtonBlank100x27
            Button1产品规格.BackgroundImage = My.Resources.BlueButtonBlank100x27
            Button1供应商分类.BackgroundImage = My.Resources.BlueButtonBlank100x27
            Button1客户分类.BackgroundImage = My.Resources.BlueButtonBlank100x27

        Catch ex As Exception
            测试输出错误信息(ex)
        End Try
    End Sub

    Public Sub 读取分类(ByVal fl As String)
        Dim tmpdt As DataTable

        Dim siws As String
        Try
            Try
                ComboBox1产品分类属于.Items.Clear()
            Catch ex As Exception
                测试输出错误信息(ex)
            End Try
            ' The blank item at index 0 means "no parent" and is saved as 上级编号 0.
            ComboBox1产品分类属于.Items.Add(New sOpTiOnItEm("", ""))
            Call 设置组合选择框( _
            ComboBox1产品分类属于, _
            0, _
            "产品分类" _
            )
            ComboBox1产品分类属于.SelectedIndex = 0


            Try
                TreeView1产品分类.Nodes.Clear()
            Catch ex As Exception
                测试输出错误信息(ex)
            End Try
            siws = ""
            ' A blank kind adds no filter, so rows of every kind are loaded.
            If Not fl.Trim() = "" Then
                siws = " and 类型 = '" + fl + "'"
            End If
            tmpdt = 读入数据库表("select * from 分类表 where 1 = 1 " + siws + " order by ID")
            ' Building starts at parent 0, so only top-level rows become roots, and a row whose
            ' parent is not among the loaded rows never appears.
            Call addAllTreeNode(0, TreeView1产品分类.Nodes, tmpdt)
            TreeView1产品分类.ExpandAll()
        Catch ex As Exception
            测试输出错误信息(ex)
        End Try
    End Sub

    Private Sub addAllTreeNode(ByVal firstnodeid As Integer, ByVal treColl As TreeNodeCollection, ByVal dt As DataTable)
        Dim drs As DataRow()
        drs = dt.Select("上级编号 = " + CStr(firstnodeid))
        Dim treeNode As TreeNode = Nothing
        Dim dr As DataRow
        For Each dr In drs
            treeNode = New TreeNode
            treeNode.Text = dr("分类名称").ToString()
            ' Tag holds "ID/parent": a row with ID 7 under row 3 gives "7/3", which the edit and
            ' delete handlers split on "/".
            treeNode.Tag = dr("ID").ToString() + "/" + dr("上级编号").ToString()
            ' The child's ID string is converted to Integer implicitly and becomes the parent
            ' filter for the next level down.
            addAllTreeNode(dr("ID").ToString(), treeNode.Nodes, dt)
            ' A node is attached only after its whole subtree has been built.
            treColl.Add(treeNode)
        Next
    End Sub

    Private Sub 产品分类_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try
            Call 增加窗体(Me.Handle)

            读取分类("产品分类")

            selfleixing = "产品分类"
            Me.Refresh()

        Catch ex As Exception
            测试输出错误信息(ex)
        End Try
    End Sub

    Private Sub Button1产品分类_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Button1产品分类.Click
        Try
            Call 设置按钮背景()
            Button1产品分类.BackgroundImage = My.Resources.BlueButtonyellow100x27
            ' Only 产品分类 uses the parent combo, so the name box is narrowed to 118 to leave room
            ' for it; the other kinds widen the box to 288 and hide the combo.
            TextBox1产品分类名称.Width = 118
            ComboBox1产品分类属于.Visible = True
            Label2属于分类.Visible = True

            selfleixing = "产品分类"
            Call 读取分类(selfleixing)

        Catch ex As Exception
        End Try
    End Sub

    Private Sub Button1产品规格_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Button1产品规格.Click
        Try
            Call 设置按钮背景()
            Button1产品规格.BackgroundImage = My.Resources.BlueButtonyellow100x27
            TextBox1产品分类名称.Width = 288
            ComboBox1产品分类属于.Visible = False
            Label2属于分类.Visible = False

            selfleixing = "产品规格"

            Call 读取分类(selfleixing)

        Catch ex As Exception
        End Try
    End Sub


    Private Sub Button1产品单位_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Button1产品单位.Click
        Try
            Call 设置按钮背景()
            Button1产品单位.BackgroundImage = My.Resources.BlueButtonyellow100x27
            TextBox1产品分类名称.Width = 288
            ComboBox1产品分类属于.Visible = False
            Label2属于分类.Visible = False

            selfleixing = "产品单位"
            Call 读取分类(selfleixing)

        Catch ex As Exception
        End Try
    End Sub

    Private Sub Button1供应商分类_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Button1供应商分类.Click
        Try
            Call 设置按钮背景()
            Button1供应商分类.BackgroundImage = My.Resources.BlueButtonyellow100x27
            TextBox1产品分类名称.Width = 288
            ComboBox1产品分类属于.Visible = False
            Label2属于分类.Visible = False

            selfleixing = "供应商分类"
            Call 读取分类(selfleixing)

        Catch ex As Exception
        End Try
    End Sub

    Private Sub Button1产品分类_确定添加_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Button1产品分类_确定添加.Click
        Try
            Dim tmpdt As DataTable
            ' Adding and updating both need the add permission; a failed check exits without any
            ' message from this handler.
            If 权限检测(必备权限.增加数据, 当前权限) = False Then
                Exit Sub
            End If

            If TextBox1产品分类名称.Text.Trim() = "" Then
                测试报错(selfleixing + "不能为空。", TextBox1产品分类名称)
                TextBox1产品分类名称.Focus()
                Exit Sub
            End If
            Dim systr As String = selfleixing
            Dim FL_ID As Integer = 0
            Try
                ' Only 产品分类 reads a parent from the combo; every other kind keeps FL_ID at 0 and
                ' is saved at the top level.
                If selfleixing = "产品分类" Then
                    If Not CType(ComboBox1产品分类属于.SelectedItem, sOpTiOnItEm).Value.ToString().Trim() = "" Then
                        FL_ID = CType(CType(ComboBox1产品分类属于.SelectedItem, sOpTiOnItEm).Value.ToString().Trim(), Integer)
                    End If
                End If
            Catch ex As Exception
                测试输出错误信息(ex)
            End Try

            Dim mzymc As String = TextBox1产品分类名称.Text.Trim()
            If diRect = False Then
                Try
                    ' A name counts as a duplicate only within the same kind and the same parent.
                    ' Single quotes in the name are doubled, so "a'b" is sent as 'a''b'.
                    tmpdt = 读入数据库表("select * from 分类表 where 类型 = '" + systr + "' and 上级编号 = " + CType(FL_ID, String) + " and 分类名称 = '" + mzymc.Replace("'", "''") + "'")
                    If tmpdt.Rows.Count > 0 Then
                        测试报错(mzymc + " 这名称已经存在。", True, 1, 1)
                    Else
                        执行SQL命令("INSERT INTO 分类表 (类型, 上级编号, 分类名称) VALUES('" + systr + "','" + CType(FL_ID, String) + "','" + mzymc.Replace("'", "''") + "')")
                        测试报错(mzymc + " 已加入列表。", True, 1, 1)
                    End If
                Catch ex As Exception
                    ' Rethrowing hands the error to the outer handler, which reports it; the name
                    ' is not cleared and the tree is not reloaded.
                    Throw
                End Try
            Else
                执行SQL命令("UPDATE 分类表 SET 类型 = '" + systr + "', 上级编号 = " + CType(FL_ID, String) + " , 分类名称 ='" + mzymc.Replace("'", "''") + "' WHERE ID= " + CType(ObjId, String))
                ' Clearing the edit state and restoring the caption makes the next confirm insert
                ' again. This update path does no duplicate check.
                ObjId = 0
                diRect = False
                Button1产品分类_确定添加.Text = "确定添加"
                测试报错(mzymc + " 已被修改。", True, 1, 1)
            End If

            ' Clearing the box and reloading happen after both an insert and an update, and also
            ' after a rejected duplicate.
            TextBox1产品分类名称.Text = ""
            Call 读取分类(selfleixing)
        Catch ex As Exception
            测试输出错误信息(ex)
        End Try
    End Sub


    Private Sub TextBox1产品分类名称_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles TextBox1产品分类名称.KeyPress
        Try
            ' Enter in the name box works like clicking confirm; the handler never uses sender or
            ' e, so Nothing is passed.
            If (e.KeyChar = Chr(13)) Then
                Button1产品分类_确定添加_Click(Nothing, Nothing)
            End If
        Catch ex As Exception
            测试输出错误信息(ex)
        End Try
    End Sub

    Private Sub 修改选中ToolStripMenuItem_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles 修改选中ToolStripMenuItem.Click
        Try
            If 权限检测(必备权限.修改数据, 当前权限) = False Then
                Exit Sub
            End If
            ' With no node selected, SelectedNode is Nothing, and the resulting exception is
            ' caught and reported.
            Dim mzymc As String = TreeView1产品分类.SelectedNode.Text.Trim()
            Dim obstr As String = TreeView1产品分类.SelectedNode.Tag.ToString()
            Dim strArray As String()
            strArray = obstr.Split(CType("/", Char))
            diRect = True
            ' The ID string from the Tag is converted to Integer implicitly.
            ObjId = strArray(0)

            Dim i32 As Integer
            Dim i33 As Integer = 0
            ' The loop starts at 1 to skip the blank item and shows the item whose value equals
            ' the node's parent. For a top-level node (parent 0) no item matches, and the combo
            ' keeps its current text.
            For i32 = 1 To ComboBox1产品分类属于.Items.Count - 1
                If CType(ComboBox1产品分类属于.Items(i32), sOpTiOnItEm).Value.ToString().Trim() = "" Then Continue For
                i33 = CType(CType(ComboBox1产品分类属于.Items(i32), sOpTiOnItEm).Value, Integer)
                If i33 = strArray(1) Then
                    ComboBox1产品分类属于.Text = CType(ComboBox1产品分类属于.Items(i32), sOpTiOnItEm).Text
                End If
            Next


            TextBox1产品分类名称.Text = mzymc
            ' The caption change is the only visible sign of edit mode; confirm resets it to 确定添加.
            Button1产品分类_确定添加.Text = "修改"

        Catch ex As Exception
            测试输出错误信息(ex)
        End Try
    End Sub

    Private Sub 删除选中ToolStripMenuItem_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles 删除选中ToolStripMenuItem.Click
        Try
            If 权限检测(必备权限.删除数据, 当前权限) = False Then
                Exit Sub
            End If
            ' The children's rows are deleted first, then the selected row, and the node leaves
            ' the tree only after both steps. If a SQL call throws, the tree still shows the node.
            Dim obstr As String = TreeView1产品分类.SelectedNode.Tag.ToString()
            Dim strArray As String()
            strArray = obstr.Split(CType("/", Char))
            删除子节点(TreeView1产品分类.SelectedNode)
            执行SQL命令("DELETE FROM 分类表 WHERE ID = " + strArray(0))
            TreeView1产品分类.SelectedNode.Remove()
        Catch ex As Exception
            测试输出错误信息(ex)
        End Try
    End Sub

    ''' <summary>
    ''' Works depth first: a child's descendants are deleted before the child itself. Only database
    ''' rows are removed here; the tree nodes go when the parent node is removed.
    ''' </summary>
    Private Sub 删除子节点(ByVal node As TreeNode)
        For Each child As TreeNode In node.Nodes
            删除子节点(child)
            执行SQL命令("DELETE FROM 分类表 WHERE ID = " + child.Tag.ToString().Split(CType("/", Char))(0))
        Next
    End Sub

    Private Sub 删除全部ToolStripMenuItem_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles 删除全部ToolStripMenuItem.Click
        Try
            If 权限检测(必备权限.删除数据, 当前权限) = False Then
                Exit Sub
            End If
            ' Only rows of the current kind are deleted, so the other kinds' lists are left as
            ' they are.
            If MsgBox("删除全部,该操作不可逆转! ", MsgBoxStyle.YesNo, "删除警告!") = MsgBoxResult.Yes Then
                执行SQL命令("DELETE FROM 分类表 WHERE 类型 = '" + selfleixing + "'")
                TreeView1产品分类.Nodes.Clear()
            End If
        Catch ex As Exception
            测试输出错误信息(ex)
        End Try
    End Sub

    Private Sub Button1客户分类_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Button1客户分类.Click
        Try
            Call 设置按钮背景()
            Button1客户分类.BackgroundImage = My.Resources.BlueButtonyellow100x27
            TextBox1产品分类名称.Width = 288
            ComboBox1产品分类属于.Visible = False
            Label2属于分类.Visible = False

            ' 客户分类 behaves like the other kinds that have no parent: the combo is hidden and new
            ' rows get parent 0.
            selfleixing = "客户分类"
            Call 读取分类(selfleixing)

        Catch ex As Exception
        End Try
    End Sub


End Class
