''' <summary>
''' Shows and prints a goods-receipt report from a Grid++Report template file, where the template
''' can be edited and saved from the same window. Before the form loads, the caller fills the public
''' fields: template path, detail SQL, party selector and header texts. On Load, the template is
''' read, the detail recordset is pointed at the SQL, and one supplier/customer row plus those
''' header fields are copied into whichever same-named controls and parameters the template
''' contains. The report is then handed to the designer control. The ps field makes the preview and
''' edit buttons alternate, and the 档 panel is repositioned from the paper width on load and on
''' every resize.
''' </summary>
Public Class Form2_打印入库单2
    ''' <summary>
    ''' Picks which party column the fallback lookup matches on: 1 means the supplier column and
    ''' 供应商, any other value means the customer column and 购货单位.
    ''' </summary>
    Public 状态 As Integer = 0
    Public 订单ID As Integer = 0
    Public sql语句 As String = ""
    Public 模板路径 As String = ""

    Public 供应商 As String = ""
    Public 单据号 As String = ""
    Public 购货单位 As String = ""
    Public 日期 As String = ""
    Public 订单编号 As String = ""
    Public 仓管员 As String = ""
    Public 备注 As String = ""
    Public 备注1 As String = ""
    Public 备注2 As String = ""
    Public 备注3 As String = ""
    Public 备注4 As String = ""
    Public 备注5 As String = ""
    Public 备注6 As String = ""
    Public 送货数量 As String = ""
    Public 总额 As String = ""
    '新增字段
    Public 进料人 As String = ""
    Public 合同编号 As String = ""
    Public 项目名称 As String = ""
    ''' <summary>
    ''' When above zero, the lookup uses this id directly and 状态 no longer matters for the query.
    ''' </summary>
    Public 供应商或客户ID As Integer = 0
    Public 付款状态 As String = ""

    ''' <summary>
    ''' Created once with the form and shared by Load, the buttons and 档, so the file loaded in Load
    ''' is the one later saved or printed.
    ''' </summary>
    Private Report As grproLib.GridppReport = New grproLib.GridppReportClass
    Private Sub Form2_打印入库单_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Try
            ' An empty or missing path makes LoadFromFile throw, which jumps to the Catch and
            ' skips all the filling below, including attaching the report to the designer.
            Report.LoadFromFile(模板路径)
            ' The trimmed program name decides which connection string the detail grid uses. Only
            ' that exact text selects pub.CONN_System; anything else uses pub.CONN_SystemVIP().
            If pub.PubExerName.Trim = "numInfov" Then
                Report.DetailGrid.Recordset.ConnectionString = pub.CONN_System
            Else
                Report.DetailGrid.Recordset.ConnectionString = pub.CONN_SystemVIP()
                '自定义数据库
            End If

            ' Only the query text is set here; the rows are fetched by the report engine, not by
            ' this form.
            Report.DetailGrid.Recordset.QuerySQL = sql语句

            Dim zdmg As String = ""
            Dim zdmg2 As String = ""
            If 状态 = 1 Then
                zdmg = "供应商id"
                zdmg2 = 供应商
            Else
                zdmg = "客户id"
                zdmg2 = 购货单位
            End If

            Dim sqlbb As String = ""
            If 供应商或客户ID > 0 Then
                sqlbb = "select *  from 供应商以及客户表  where  id=" & 供应商或客户ID
            Else
                ' Single quotes in the name are doubled so the text stays one SQL literal, which
                ' is then compared against the id column chosen above. For example, 状态 = 1 and 供应商
                ' = "O'Neil" give: where 'O''Neil'=供应商id.
                sqlbb = "select *  from 供应商以及客户表  where  '" + Replace(zdmg2, "'", "''") + "'=" + zdmg
            End If
            档()

            Dim rst As DataTable
            rst = pub.GetTBsql(sqlbb)
            ' With no matching row, every party control and parameter keeps whatever text the
            ' template itself holds; only the first row is read when there are several.
            If rst.Rows.Count > 0 Then
                ' The form reads (ControlByName(...) Is Nothing) = False, i.e. the control exists.
                ' Every write is guarded this way because a template may lack any of these names.
                If Report.ControlByName("供应商") Is Nothing = False Then
                    ' 供应商, 供货单位 and 购货单位 all receive the same column, 供应商, so the party name
                    ' appears whichever of these labels the template uses.
                    Report.ControlByName("供应商").AsStaticBox.Text = rst.Rows(0)("供应商").ToString
                End If
                If Report.ControlByName("供货单位") Is Nothing = False Then
                    Report.ControlByName("供货单位").AsStaticBox.Text = rst.Rows(0)("供应商").ToString
                End If
                If Report.ControlByName("购货单位") Is Nothing = False Then
                    Report.ControlByName("购货单位").AsStaticBox.Text = rst.Rows(0)("供应商").ToString
                End If
                If Report.ControlByName("应收总额") Is Nothing = False Then
                    Report.ControlByName("应收总额").AsStaticBox.Text = rst.Rows(0)("应收总额").ToString
                End If
                If Report.ControlByName("付款金额") Is Nothing = False Then
                    ' The template's 付款金额 box is filled from the table's 预付款 column, not from a
                    ' column of the same name.
                    Report.ControlByName("付款金额").AsStaticBox.Text = rst.Rows(0)("预付款").ToString
                End If
                If Report.ControlByName("付款方式") Is Nothing = False Then
                    Report.ControlByName("付款方式").AsStaticBox.Text = rst.Rows(0)("付款方式").ToString
                End If
                If Report.ControlByName("送货地址") Is Nothing = False Then
                    Report.ControlByName("送货地址").AsStaticBox.Text = rst.Rows(0)("地址").ToString
                End If
                If Report.ControlByName("密码") Is Nothing = False Then
                    Report.ControlByName("密码").AsStaticBox.Text = rst.Rows(0)("密码").ToString
                End If

                If Report.ControlByName("开户行") Is Nothing = False Then
                    Report.ControlByName("开户行").AsStaticBox.Text = rst.Rows(0)("开户行").ToString
                End If
                If Report.ControlByName("收款单号") Is Nothing = False Then
                    Report.ControlByName("收款单号").AsStaticBox.Text = rst.Rows(0)("收款单号").ToString
                End If
                If Report.ControlByName("收款账号") Is Nothing = False Then
                    Report.ControlByName("收款账号").AsStaticBox.Text = rst.Rows(0)("账号").ToString
                End If
                If Report.ControlByName("邮编") Is Nothing = False Then
                    Report.ControlByName("邮编").AsStaticBox.Text = rst.Rows(0)("邮编").ToString
                End If
                If Report.ControlByName("传真") Is Nothing = False Then
                    Report.ControlByName("传真").AsStaticBox.Text = rst.Rows(0)("传真").ToString
                End If

                ' The 供应商 and 购货单位 parameters set here are overwritten further down by the form's
                ' own fields, so their final values are those fields, even when empty. The other
                ' parameters set in this block keep the database values.
                If Report.ParameterByName("供应商") Is Nothing = False Then
                    Report.ParameterByName("供应商").AsString = rst.Rows(0)("供应商").ToString
                End If
                If Report.ParameterByName("供货单位") Is Nothing = False Then
                    Report.ParameterByName("供货单位").AsString = rst.Rows(0)("供应商").ToString
                End If
                If Report.ParameterByName("购货单位") Is Nothing = False Then
                    Report.ParameterByName("购货单位").AsString = rst.Rows(0)("供应商").ToString
                End If

                If Report.ParameterByName("应收总额") Is Nothing = False Then
                    Report.ParameterByName("应收总额").AsString = rst.Rows(0)("应收总额").ToString
                End If
                If Report.ParameterByName("付款金额") Is Nothing = False Then
                    Report.ParameterByName("付款金额").AsString = rst.Rows(0)("预付款").ToString
                End If
                If Report.ParameterByName("付款方式") Is Nothing = False Then
                    Report.ParameterByName("付款方式").AsString = rst.Rows(0)("付款方式").ToString
                End If
                If Report.ParameterByName("送货地址") Is Nothing = False Then
                    Report.ParameterByName("送货地址").AsString = rst.Rows(0)("地址").ToString
                End If
                If Report.ParameterByName("密码") Is Nothing = False Then
                    Report.ParameterByName("密码").AsString = rst.Rows(0)("密码").ToString
                End If

                If Report.ParameterByName("开户行") Is Nothing = False Then
                    Report.ParameterByName("开户行").AsString = rst.Rows(0)("开户行").ToString
                End If
                If Report.ParameterByName("收款单号") Is Nothing = False Then
                    Report.ParameterByName("收款单号").AsString = rst.Rows(0)("收款单号").ToString
                End If
                If Report.ParameterByName("收款账号") Is Nothing = False Then
                    Report.ParameterByName("收款账号").AsString = rst.Rows(0)("账号").ToString
                End If
                If Report.ParameterByName("邮编") Is Nothing = False Then
                    Report.ParameterByName("邮编").AsString = rst.Rows(0)("邮编").ToString
                End If
                If Report.ParameterByName("传真") Is Nothing = False Then
                    Report.ParameterByName("传真").AsString = rst.Rows(0)("传真").ToString
                End If


            End If



            ' The _Static controls are separate names from the database-filled controls above, so
            ' these writes never overwrite them.
            If Report.ControlByName("供应商_Static") Is Nothing = False Then
                Report.ControlByName("供应商_Static").AsStaticBox.Text = 供应商
            End If
            If Report.ControlByName("购货单位_Static") Is Nothing = False Then
                Report.ControlByName("购货单位_Static").AsStaticBox.Text = 购货单位
            End If
            If Report.ControlByName("日期_Static") Is Nothing = False Then
                Report.ControlByName("日期_Static").AsStaticBox.Text = 日期
            End If
            If Report.ControlByName("单据号_Static") Is Nothing = False Then
                Report.ControlByName("单据号_Static").AsStaticBox.Text = 单据号
            End If
            If Report.ControlByName("订单编号_Static") Is Nothing = False Then
                Report.ControlByName("订单编号_Static").AsStaticBox.Text = 订单编号
            End If


            ''新功能
            If Report.ControlByName("客户名称_Static") Is Nothing = False Then
                ' 客户名称 shows the 供应商 field whatever 状态 is.
                Report.ControlByName("客户名称_Static").AsStaticBox.Text = 供应商
            End If
            If Report.ControlByName("仓管员_Static") Is Nothing = False Then
                Report.ControlByName("仓管员_Static").AsStaticBox.Text = 仓管员
            End If
            If Report.ControlByName("备注_Static") Is Nothing = False Then
                Report.ControlByName("备注_Static").AsStaticBox.Text = 备注
            End If
            If Report.ControlByName("备注1_Static") Is Nothing = False Then
                Report.ControlByName("备注1_Static").AsStaticBox.Text = 备注1
            End If
            If Report.ControlByName("备注2_Static") Is Nothing = False Then
                Report.ControlByName("备注2_Static").AsStaticBox.Text = 备注2
            End If
            If Report.ControlByName("备注3_Static") Is Nothing = False Then
                Report.ControlByName("备注3_Static").AsStaticBox.Text = 备注3
            End If
            If Report.ControlByName("备注4_Static") Is Nothing = False Then
                Report.ControlByName("备注4_Static").AsStaticBox.Text = 备注4
            End If
            If Report.ControlByName("备注5_Static") Is Nothing = False Then
                Report.ControlByName("备注5_Static").AsStaticBox.Text = 备注5
            End If
            If Report.ControlByName("备注6_Static") Is Nothing = False Then
                Report.ControlByName("备注6_Static").AsStaticBox.Text = 备注6
            End If
            If Report.ControlByName("送货数量_Static") Is Nothing = False Then
                Report.ControlByName("送货数量_Static").AsStaticBox.Text = 送货数量
            End If
            If Report.ControlByName("总额_Static") Is Nothing = False Then
                Report.ControlByName("总额_Static").AsStaticBox.Text = 总额
            End If

            '新增字段
            If Report.ControlByName("进料人_Static") Is Nothing = False Then
                Report.ControlByName("进料人_Static").AsStaticBox.Text = 进料人
            End If
            If Report.ControlByName("合同编号_Static") Is Nothing = False Then
                Report.ControlByName("合同编号_Static").AsStaticBox.Text = 合同编号
            End If
            If Report.ControlByName("项目名称_Static") Is Nothing = False Then
                Report.ControlByName("项目名称_Static").AsStaticBox.Text = 项目名称
            End If

            '普通字段
            If Report.ParameterByName("供应商") Is Nothing = False Then
                Report.ParameterByName("供应商").AsString = 供应商
            End If
            If Report.ParameterByName("购货单位") Is Nothing = False Then
                Report.ParameterByName("购货单位").AsString = 购货单位
            End If
            If Report.ParameterByName("日期") Is Nothing = False Then
                Report.ParameterByName("日期").AsString = 日期
            End If
            If Report.ParameterByName("单据号") Is Nothing = False Then
                Report.ParameterByName("单据号").AsString = 单据号
            End If
            If Report.ParameterByName("订单编号") Is Nothing = False Then
                Report.ParameterByName("订单编号").AsString = 订单编号
            End If

            '供应商 客户名称
            If Report.ParameterByName("客户名称") Is Nothing = False Then
                Report.ParameterByName("客户名称").AsString = 供应商
            End If
            If Report.ParameterByName("仓管员") Is Nothing = False Then
                Report.ParameterByName("仓管员").AsString = 仓管员
            End If
            If Report.ParameterByName("备注") Is Nothing = False Then
                Report.ParameterByName("备注").AsString = 备注
            End If
            If Report.ParameterByName("备注1") Is Nothing = False Then
                Report.ParameterByName("备注1").AsString = 备注1
            End If
            If Report.ParameterByName("备注2") Is Nothing = False Then
                Report.ParameterByName("备注2").AsString = 备注2
            End If
            If Report.ParameterByName("备注3") Is Nothing = False Then
                Report.ParameterByName("备注3").AsString = 备注3
            End If
            If Report.ParameterByName("备注4") Is Nothing = False Then
                Report.ParameterByName("备注4").AsString = 备注4
            End If
            If Report.ParameterByName("备注5") Is Nothing = False Then
                Report.ParameterByName("备注5").AsString = 备注5
            End If
            If Report.ParameterByName("备注6") Is Nothing = False Then
                Report.ParameterByName("备注6").AsString = 备注6
            End If
            If Report.ParameterByName("送货数量") Is Nothing = False Then
                Report.ParameterByName("送货数量").AsString = 送货数量
            End If
            If Report.ParameterByName("总额") Is Nothing = False Then
                Report.ParameterByName("总额").AsString = 总额
            End If

            '新功能
            If Report.ParameterByName("进料人") Is Nothing = False Then
                Report.ParameterByName("进料人").AsString = 进料人
            End If
            If Report.ParameterByName("合同编号") Is Nothing = False Then
                Report.ParameterByName("合同编号").AsString = 合同编号
            End If
            If Report.ParameterByName("项目名称") Is Nothing = False Then
                Report.ParameterByName("项目名称").AsString = 项目名称
            End If
            If Report.ParameterByName("付款状态") Is Nothing = False Then
                Report.ParameterByName("付款状态").AsString = 付款状态
            End If

            ' Reload makes the designer show the report just filled. It opens in template mode,
            ' matching ps's starting value, so the first allowed click is preview.
            AxGRDesigner1.Report = Report
            AxGRDesigner1.Reload()
            AxGRDesigner1.ViewStyle = grdesLib.GRDesignerViewStyle.vsImageNotTile
            AxGRDesigner1.ViewMode = grdesLib.GRDesignerViewMode.GRDesignerTemplate
        Catch ex As Exception
            ' Any failure in the steps above skips the rest of Load, including attaching the
            ' report, and is reported through PubShowErr.
            PubShowErr(ex)
        End Try

    End Sub
    ''' <summary>
    ''' Toggle state shared by the preview and edit buttons. It starts at pub.PubGRDesignerV, which
    ''' only the preview button accepts.
    ''' </summary>
    Dim ps As String = pub.PubGRDesignerV '预览
    ''' <summary>
    ''' Runs only when ps holds pub.PubGRDesignerV. It hides the panel, switches to preview, then
    ''' sets ps to pub.PubGRDesignerT so a second preview click just shows the message until edit is
    ''' clicked.
    ''' </summary>
    Private Sub Button1打印预览_Click(sender As Object, e As EventArgs) Handles Button1打印预览.Click '预览
        Try
            If ps = pub.PubGRDesignerV Then
                Panel档.Visible = False
                AxGRDesigner1.ViewStyle = grdesLib.GRDesignerViewStyle.vsImageNotTile
                AxGRDesigner1.ViewMode = grdesLib.GRDesignerViewMode.GRDesignerPreview
                ps = pub.PubGRDesignerT
            Else
                MsgBox("请先点击保存模板!")
            End If
        Catch ex As Exception
            PubShowErr(ex)

        End Try
    End Sub

    ''' <summary>
    ''' Post is called before SaveToFile so edits made in the designer are written into Report
    ''' first. The file saved is the same path Load read. With an empty path nothing happens and no
    ''' message appears.
    ''' </summary>
    Private Sub Button8_Click(sender As Object, e As EventArgs) Handles Button1保存模板.Click '保存模板
        Try
            If 模板路径 <> "" Then
                AxGRDesigner1.Post()
                Report.SaveToFile(模板路径)
                MsgBox("已保存!")
            End If
        Catch ex As Exception
            PubShowErr(ex)
        End Try
    End Sub

    ''' <summary>
    ''' The mirror of the preview handler. It accepts only pub.PubGRDesignerT, shows the panel,
    ''' returns to the default template view, and sets ps back to pub.PubGRDesignerV, so the two
    ''' buttons alternate.
    ''' </summary>
    Private Sub Button1编辑模板_Click(sender As Object, e As EventArgs) Handles Button1编辑模板.Click '编辑模板
        Try
            If ps = pub.PubGRDesignerT Then
                Panel档.Visible = True
                AxGRDesigner1.ViewStyle = grdesLib.GRDesignerViewStyle.vsDefault
                AxGRDesigner1.ViewMode = grdesLib.GRDesignerViewMode.GRDesignerTemplate
                ps = pub.PubGRDesignerV
            Else
                MsgBox("请先点击打印预览！")
            End If
        Catch ex As Exception
            PubShowErr(ex)
        End Try
    End Sub

    ''' <summary>
    ''' Prints the report as currently held in Report, which may include unsaved designer changes.
    ''' If Print throws, Close is skipped and the form stays open.
    ''' </summary>
    Private Sub Button8_Click_1(sender As Object, e As EventArgs) Handles Button1开始打印.Click '开始打印
        Try
            Report.Print(True)
            Me.Close()
        Catch ex As Exception
            PubShowErr(ex)
        End Try
    End Sub

    ''' <summary>
    ''' Places and sizes Panel档 over the designer using the template's paper width. It is also
    ''' public, so other code may call it.
    ''' </summary>
    Public Sub 档()
        Try
            If Report Is Nothing Then
                Exit Sub
            End If
            ' Width / 2 is a Double and is converted to Integer for the Point, so an odd width
            ' such as 801 gives 400.5, which rounds to 400.
            Panel档.Location = New Point(AxGRDesigner1.Width / 2, 73)
            ' For design widths above 10, the panel gets a fixed width of 180 and shifts right by
            ' PaperWidth × 11. A width of 800 with PaperWidth 21 gives x = 400 + 231 = 631 and y =
            ' 72.
            If Report.DesignPaperWidth > 10 Then
                Panel档.Width = 180
                Panel档.Location = New Point(AxGRDesigner1.Width / 2 + Report.Printer.PaperWidth * 11, 72)
            Else
                ' For design widths of 10 or less, the panel width scales with the paper: a design
                ' width of 8 gives 152 and stays at x = Width / 2, y = 73.
                Panel档.Width = Report.DesignPaperWidth * 19
            End If
            Panel档.Height = 19
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Keeps the panel positioned from the current designer width each time the form is resized.
    ''' </summary>
    Private Sub Form2_打印入库单2_Resize(sender As Object, e As EventArgs) Handles Me.Resize
        档()
    End Sub

    Private Sub Button1系统调用参数_Click(sender As Object, e As EventArgs) Handles Button1系统调用参数.Click
        Try
            ' A new, independent parameter window opens on every click without a modal wait, so
            ' several can be open at once. Errors are ignored.
            Dim frm2 As New Form2_打印入库单参数
            frm2.Show()


        Catch ex As Exception
        End Try
    End Sub
End Class
