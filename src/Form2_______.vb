''' <summary>
''' Deletes all rows from each table group whose checkbox is ticked, but only after the trimmed
''' password passes both checks. Each ticked group runs its delete statements in turn through
''' SQL.SQLZhiXingYouGuanBiao, in the fixed order the groups appear. Any exception goes to 全局程序结束.
''' </summary>
Public Class Form2_初始化数据库

    Private Sub Button1退出初始化_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1退出初始化.Click
        Me.Close()
    End Sub

    Private Sub Button1确定初始化_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1确定初始化.Click
        Try

            '密码为空
            If TextBox1密码.Text.Trim = "" Then
                MsgBox("密码不能为空", MsgBoxStyle.OkOnly)
                TextBox1密码.Focus()
                Exit Sub
            End If
            ' Any trimmed input other than this literal stops here, before anything is deleted.
            If TextBox1密码.Text.Trim <> "77" Then
                MsgBox("密码不一致，不能初始化", MsgBoxStyle.OkOnly)
                TextBox1密码.Focus()
                Exit Sub
            End If

            '登录用户
            If CheckBox1登录用户.Checked = True Then
                SQL.SQLZhiXingYouGuanBiao("delete from 登录用户")
                SQL.SQLZhiXingYouGuanBiao("")
            End If

            '系统登录日志
            If CheckBox1系统登录日志.Checked = True Then
                SQL.SQLZhiXingYouGuanBiao("delete from 系统登录日志")
            End If

            '产品中心
            If CheckBox1产品中心.Checked = True Then
                SQL.SQLZhiXingYouGuanBiao("delete from 产品中心")
            End If

            '产品分类
            If CheckBox1产品分类.Checked = True Then
                ' This one checkbox empties six tables, one after another in the listed order.
                SQL.SQLZhiXingYouGuanBiao("delete from 单位")
                SQL.SQLZhiXingYouGuanBiao("delete from 单位分类")
                SQL.SQLZhiXingYouGuanBiao("delete from 产品分类")
                SQL.SQLZhiXingYouGuanBiao("delete from 产品品牌")
                SQL.SQLZhiXingYouGuanBiao("delete from 产品型号")
                SQL.SQLZhiXingYouGuanBiao("delete from 产品类别")
            End If

            '供应商
            If CheckBox1供应商.Checked = True Then
                SQL.SQLZhiXingYouGuanBiao("delete from 供应商")
            End If

            '客户中心
            If CheckBox1客户中心.Checked = True Then
                SQL.SQLZhiXingYouGuanBiao("delete from 客户中心")
            End If

            '出入库单
            If CheckBox1出入库单.Checked = True Then
                ' Both tables are emptied together under one checkbox.
                SQL.SQLZhiXingYouGuanBiao("delete from 出入库单")
                SQL.SQLZhiXingYouGuanBiao("delete from 出入库单支持")
            End If

            ' Reached only if no call threw; if no box was ticked, nothing was deleted.
            MsgBox("初始化完成")
            Me.Close()
        Catch ex As Exception
            全局程序结束(ex)
        End Try
    End Sub
End Class
