''' <summary>
''' Loads a report template from 模板路径, fills it and lets the user preview, edit, save and print it
''' in the embedded designer. Load binds the detail and main queries and copies the public string
''' fields into the report parameters that match them. It then looks up one Info row to fill the 收件人
''' parameters and hands the report to AxGRDesigner1. Callers must set the public fields before the
''' form loads, because only Load reads them. 编辑状态 switches the designer between an edit view and a
''' preview view, and the link-label handlers drop memo boxes into ReportHeader1 and save the
''' template at once.
''' </summary>
Public Class Form_快递单打印

#Region "导出模板"

    ''' <summary>
    ''' The one report object every handler shares: Load fills it from the template file, the
    ''' designer edits it in place, and the print and save paths all act on this same instance.
    ''' </summary>
    Private GridppReport1 As grproLib.GridppReport = New grproLib.GridppReportClass

#End Region

#Region "参数变量"
    ''' <summary>
    ''' Two-state flag. It is "设模" while the designer shows the view Load sets up, and "编辑" after
    ''' the edit button is clicked. The edit and preview buttons each act only from the other state,
    ''' so they must be used in turn.
    ''' </summary>
    Dim 编辑状态 As String = "设模"

    ''' <summary>
    ''' Load uses sql语句 as the detail grid's query and 主sql语句 as the report's main query. 主sql语句
    ''' starts as Nothing, so if no caller assigns it, Trim in Load throws and the inner empty Catch
    ''' leaves the template's own main query in place.
    ''' </summary>
    Public sql语句 As String = "", 主sql语句 As String
    ''' <summary>
    ''' File the template is loaded from and saved back to; while it is empty, every save path is
    ''' skipped.
    ''' </summary>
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
    Public 进料人 As String = ""
    Public 合同编号 As String = ""
    Public 项目名称 As String = ""
    ''' <summary>
    ''' When this is above zero, the Info lookup in Load goes by this ID and ignores the name
    ''' fields.
    ''' </summary>
    Public 供应商或客户ID As Integer = 0
    ''' <summary>
    ''' Chooses the name Load uses for the Info lookup: 1 uses 供应商, and any other value uses 购货单位.
    ''' </summary>
    Public 状态 As Integer = 0
    '1，供货，2返仓
    Public Sub New()

        ' The Me.InitializeComponent call is required for Windows Forms designer support.
        Me.InitializeComponent()
        ' Add any initialization after the InitializeComponent() call.
        '初始化后添加代码。
    End Sub

#End Region

#Region "点击设置编辑模式"


    ''' <summary>
    ''' Only from "设模" does this apply the edit style and mode pair and move to "编辑"; a second click
    ''' shows a warning and changes nothing.
    ''' </summary>
    Private Sub Button1编辑模板_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1编辑模板.Click
        Try
            If 编辑状态 = "设模" Then
                Me.AxGRDesigner1.ViewStyle = CType(15, grdesLib.GRDesignerViewStyle)
                Me.AxGRDesigner1.ViewMode = CType(2, grdesLib.GRDesignerViewMode)
                编辑状态 = "编辑"
            Else
                MsgBox("正在编辑模板中，请不要点这个编辑模板，先点击开始打印或打印预览！")
            End If

        Catch ex As Exception
            WriteErrorLog(ex)
        End Try
    End Sub


#End Region

#Region "点击保存模板随时保存"


    ''' <summary>
    ''' Post on the designer comes before SaveToFile, the same order every save path here keeps. An
    ''' empty 模板路径 skips both, and no message is shown.
    ''' </summary>
    Private Sub Button1保存模板_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1保存模板.Click
        Try
            If 模板路径 <> "" Then
                Me.AxGRDesigner1.Post()
                Me.GridppReport1.SaveToFile(模板路径)
                MsgBox("恭喜您模板修改成功，下次打印出来的单将表格下面有线条！")
            End If


        Catch ex As Exception
            WriteErrorLog(ex)
        End Try

    End Sub


#End Region

#Region "打印预览"


    ''' <summary>
    ''' Undoes the edit button. From "编辑" it applies the same style and mode values Load uses and
    ''' returns to "设模"; from "设模" it only warns.
    ''' </summary>
    Private Sub Button1打印预览_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1打印预览.Click
        Try
            If 编辑状态 = "编辑" Then
                Me.AxGRDesigner1.ViewStyle = CType(4, grdesLib.GRDesignerViewStyle)
                Me.AxGRDesigner1.ViewMode = CType(4, grdesLib.GRDesignerViewMode)
                编辑状态 = "设模"
            Else
                MsgBox("正在编辑模板中，请不要点这个打印预览，先点击保存模板或开始打印。")
            End If

        Catch ex As Exception
            WriteErrorLog(ex)
        End Try
    End Sub


#End Region

#Region "打印界面"


    ''' <summary>
    ''' The checkbox state is passed to Print inverted: checked gives Print(False) and unchecked
    ''' gives Print(True), so the argument follows the stored PrintPriviewMode setting.
    ''' </summary>
    Private Sub Button1开始打印_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1开始打印.Click
        Try
            If Me.CheckBox直接打印.Checked = True Then
                Me.GridppReport1.Print(False)
            Else
                Me.GridppReport1.Print(True)
            End If
        Catch ex As Exception
            WriteErrorLog(ex)
        End Try
    End Sub

#End Region

#Region "载入界面"

    ''' <summary>
    ''' The template is loaded before the queries and parameters are set on the report. The designer
    ''' is bound only at the very end, so it shows the report after it has been filled.
    ''' </summary>
    Private Sub Form_PrintOrderr_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try
            ' The setting is read twice. An empty value keeps the checkbox's design-time state;
            ' otherwise CBool parses the "True"/"False" text that the checkbox handler writes.
            If 获取数据库中某一项的值("SysSetInfo", "PrintPriviewMode", "", 设置数据源).ToString() <> "" Then
                CheckBox直接打印.Checked = CBool(获取数据库中某一项的值("SysSetInfo", "PrintPriviewMode", "", 设置数据源).ToString())
            End If


            档()


            ' 档 ran just above, against the report as it stood before this load, so only a later
            ' resize places Panel档 from this template's paper width.
            Me.GridppReport1.LoadFromFile(模板路径)

            ' Templates without a detail grid skip the detail query. The connection is
            ' AccessConnectionString only when 用户权限表示 trims to "厂家"; any other value takes
            ' SqlConnectionString().
            If Not Me.GridppReport1.DetailGrid Is Nothing Then

                If 用户权限表示.Trim = "厂家" Then
                    Me.GridppReport1.DetailGrid.Recordset.ConnectionString = AccessConnectionString
                Else
                    Me.GridppReport1.DetailGrid.Recordset.ConnectionString = SqlConnectionString()
                End If
                Me.GridppReport1.DetailGrid.Recordset.QuerySQL = sql语句
            End If


            '主体数据源
            Try

                ' The inner Try keeps the main query apart. Any failure here, including Trim on an
                ' unassigned 主sql语句, is swallowed, and parameter filling still goes on.
                If 主sql语句.Trim <> "" Then
                    If 用户权限表示.Trim = "厂家" Then
                        Me.GridppReport1.ConnectionString = AccessConnectionString
                    Else
                        Me.GridppReport1.ConnectionString = SqlConnectionString()
                    End If


                    Me.GridppReport1.QuerySQL = 主sql语句
                End If
            Catch

            End Try

            '自动设置数据
            If Not Me.GridppReport1.ParameterByName("供货单位") Is Nothing Then
                ' Each block writes a parameter only when the template defines it, so a template
                ' can use any subset of these names. 供应商 feeds both 供货单位 and 供应商.
                Me.GridppReport1.ParameterByName("供货单位").AsString = 供应商
            End If
            If Not Me.GridppReport1.ParameterByName("购货单位") Is Nothing Then
                Me.GridppReport1.ParameterByName("购货单位").AsString = 购货单位
            End If
            If Not Me.GridppReport1.ParameterByName("单据日期") Is Nothing Then
                Me.GridppReport1.ParameterByName("单据日期").AsString = 日期
            End If
            If Not Me.GridppReport1.ParameterByName("单据号") Is Nothing Then
                Me.GridppReport1.ParameterByName("单据号").AsString = 单据号
            End If
            If Not Me.GridppReport1.ParameterByName("订单编号") Is Nothing Then
                Me.GridppReport1.ParameterByName("订单编号").AsString = 订单编号
            End If
            If Not Me.GridppReport1.ParameterByName("供应商") Is Nothing Then
                Me.GridppReport1.ParameterByName("供应商").AsString = 供应商
            End If
            If Not Me.GridppReport1.ParameterByName("仓管员") Is Nothing Then
                Me.GridppReport1.ParameterByName("仓管员").AsString = 仓管员
            End If
            If Not Me.GridppReport1.ParameterByName("备注") Is Nothing Then
                Me.GridppReport1.ParameterByName("备注").AsString = 备注
            End If
            If Not Me.GridppReport1.ParameterByName("备注1") Is Nothing Then
                Me.GridppReport1.ParameterByName("备注1").AsString = 备注1
            End If
            If Not Me.GridppReport1.ParameterByName("备注2") Is Nothing Then
                Me.GridppReport1.ParameterByName("备注2").AsString = 备注2
            End If
            If Not Me.GridppReport1.ParameterByName("备注3") Is Nothing Then
                Me.GridppReport1.ParameterByName("备注3").AsString = 备注3
            End If
            If Not Me.GridppReport1.ParameterByName("备注4") Is Nothing Then
                Me.GridppReport1.ParameterByName("备注4").AsString = 备注4
            End If
            If Not Me.GridppReport1.ParameterByName("备注5") Is Nothing Then
                Me.GridppReport1.ParameterByName("备注5").AsString = 备注5
            End If
            If Not Me.GridppReport1.ParameterByName("备注6") Is Nothing Then
                Me.GridppReport1.ParameterByName("备注6").AsString = 备注6
            End If
            If Not Me.GridppReport1.ParameterByName("送货数量") Is Nothing Then
                Me.GridppReport1.ParameterByName("送货数量").AsString = 送货数量
            End If
            If Not Me.GridppReport1.ParameterByName("总额") Is Nothing Then
                Me.GridppReport1.ParameterByName("总额").AsString = 总额
            End If
            If Not Me.GridppReport1.ParameterByName("进料人") Is Nothing Then
                Me.GridppReport1.ParameterByName("进料人").AsString = 进料人
            End If
            If Not Me.GridppReport1.ParameterByName("合同编号") Is Nothing Then
                Me.GridppReport1.ParameterByName("合同编号").AsString = 合同编号
            End If
            If Not Me.GridppReport1.ParameterByName("项目名称") Is Nothing Then
                Me.GridppReport1.ParameterByName("项目名称").AsString = 项目名称
            End If


            Dim 供应商或客户, 供应商或客户字段 As String
            供应商或客户 = ""
            供应商或客户字段 = ""
            If 状态 = 1 Then
                供应商或客户 = "供应商"
                供应商或客户字段 = Me.供应商
            Else
                供应商或客户 = "客户"
                供应商或客户字段 = 购货单位
            End If

            Dim 查询语句 As String
            查询语句 = ""
            ' A positive ID takes priority over the name. Example: ID 0 and 购货单位 A'B give "WHere
            ' 名称 = 'A''B'"; the doubled quote keeps the name inside the SQL literal.
            If 供应商或客户ID > 0 Then
                查询语句 = "select * from Info WHere ID = " & 供应商或客户ID
            Else
                查询语句 = "select * from Info WHere 名称 = '" & Replace(供应商或客户字段, "'", "''") & "'"
            End If
            Dim dt As DataTable = 从SQL中读取一段信息(查询语句)
            ' With no rows, every 收件人 parameter keeps its template value. When several rows match,
            ' only the first is read.
            If dt.Rows.Count > 0 Then
                If Not Me.GridppReport1.ParameterByName("收件人_公司名称") Is Nothing Then
                    Me.GridppReport1.ParameterByName("收件人_公司名称").AsString = dt.Rows(0)("公司名称").ToString
                End If
                If Not Me.GridppReport1.ParameterByName("公司名称1") Is Nothing Then
                    Me.GridppReport1.ParameterByName("公司名称1").AsString = dt.Rows(0)("公司名称").ToString
                End If
                If Not Me.GridppReport1.ParameterByName("公司名称拼音") Is Nothing Then
                    Me.GridppReport1.ParameterByName("公司名称拼音").AsString = dt.Rows(0)("公司名称").ToString
                End If
                If Not Me.GridppReport1.ParameterByName("收件人_收件人姓名") Is Nothing Then
                    Me.GridppReport1.ParameterByName("收件人_收件人姓名").AsString = dt.Rows(0)("联系人").ToString
                End If
                If Not Me.GridppReport1.ParameterByName("收件人_收件人手机") Is Nothing Then
                    Me.GridppReport1.ParameterByName("收件人_收件人手机").AsString = dt.Rows(0)("手机号码").ToString
                End If
                If Not Me.GridppReport1.ParameterByName("收件人_收件人电话") Is Nothing Then
                    Me.GridppReport1.ParameterByName("收件人_收件人电话").AsString = dt.Rows(0)("联系电话").ToString
                End If
                If Not Me.GridppReport1.ParameterByName("收件人_收件人传真") Is Nothing Then
                    Me.GridppReport1.ParameterByName("收件人_收件人传真").AsString = dt.Rows(0)("传真").ToString
                End If
                If Not Me.GridppReport1.ParameterByName("收件人_收件人QQ") Is Nothing Then
                    Me.GridppReport1.ParameterByName("收件人_收件人QQ").AsString = dt.Rows(0)("QQ号码").ToString
                End If
                If Not Me.GridppReport1.ParameterByName("收件人_收件人邮箱") Is Nothing Then
                    Me.GridppReport1.ParameterByName("收件人_收件人邮箱").AsString = dt.Rows(0)("邮箱").ToString
                End If
                If Not Me.GridppReport1.ParameterByName("收件人_收件公司网址") Is Nothing Then
                    Me.GridppReport1.ParameterByName("收件人_收件公司网址").AsString = dt.Rows(0)("公司网址").ToString
                End If
                If Not Me.GridppReport1.ParameterByName("收件人_收件公司工厂地址") Is Nothing Then
                    Me.GridppReport1.ParameterByName("收件人_收件公司工厂地址").AsString = dt.Rows(0)("公司地址").ToString
                End If
                If Not Me.GridppReport1.ParameterByName("收件人_收件公司门面地址") Is Nothing Then
                    Me.GridppReport1.ParameterByName("收件人_收件公司门面地址").AsString = dt.Rows(0)("邮编").ToString
                End If
                If Not Me.GridppReport1.ParameterByName("公司邮政编号") Is Nothing Then
                    Me.GridppReport1.ParameterByName("公司邮政编号").AsString = dt.Rows(0)("邮政编号").ToString
                End If
            End If
            ' This is reached only if nothing above threw. An exception anywhere earlier goes to
            ' the outer Catch, which logs it and leaves AxGRDesigner1 without this report.
            Me.AxGRDesigner1.Report = Me.GridppReport1
            Me.AxGRDesigner1.Reload()
            ' The same style and mode pair the preview button applies, which fits the starting
            ' "设模" state.
            Me.AxGRDesigner1.ViewStyle = CType(4, grdesLib.GRDesignerViewStyle)
            Me.AxGRDesigner1.ViewMode = CType(4, grdesLib.GRDesignerViewMode)

        Catch ex As Exception
            WriteErrorLog(ex)
        End Try
    End Sub


#End Region

#Region "是否连续打印表示"

    ''' <summary>
    ''' Stores CStr(Checked), which is "True" or "False", and Load reads it back with CBool. A
    ''' failed write is swallowed without being logged.
    ''' </summary>
    Private Sub CheckBox直接打印_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox直接打印.Click
        Try
            写入数据库信息("SysSetInfo", "PrintPriviewMode", CStr(Me.CheckBox直接打印.Checked), 设置数据源)
        Catch ex As Exception

        End Try
    End Sub

#End Region

#Region "点击标签添加到报表"


    ''' <summary>
    ''' Shared by the document-field labels. Each label's Text is used as-is as the parameter name,
    ''' and those names match the ones Load fills, so a clicked label gives a box that prints that
    ''' field.
    ''' </summary>
    Private Sub LinkLabel1订单编号_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles LinkLabel1订单编号.Click, LinkLabel1供货单位.Click, LinkLabel1总额.Click, LinkLabel1送货数量.Click, LinkLabel1仓管员.Click, LinkLabel1购货单位.Click, LinkLabel1供应商.Click, LinkLabel1进料人.Click, LinkLabel1单据日期.Click, LinkLabel1单据号.Click, LinkLabel1备注6.Click, LinkLabel1备注5.Click, LinkLabel1备注4.Click, LinkLabel1备注3.Click, LinkLabel1备注2.Click, LinkLabel1备注1.Click, LinkLabel1备注.Click, LinkLabel1合同编号.Click, LinkLabel1项目名称.Click
        Dim 报表头 As grproLib.IGRReportHeader
        Dim 文本框 As grproLib.IGRMemoBox
        Dim 参数名 As String
        Dim 序号 As Integer
        Dim 参数 As grproLib.IGRParameter
        Try
            If Not Me.GridppReport1.ReportHeader("ReportHeader1") Is Nothing Then
                Try
                    ' Switches the designer to the edit style and mode and shows the toolbar, but
                    ' leaves 编辑状态 unchanged.
                    Me.AxGRDesigner1.ViewStyle = CType(5, grdesLib.GRDesignerViewStyle)
                    Me.AxGRDesigner1.ViewMode = CType(2, grdesLib.GRDesignerViewMode)
                    Me.AxGRDesigner1.ShowToolbar = True
                Catch ex As Exception
                End Try
                报表头 = Me.GridppReport1.ReportHeader("ReportHeader1")
                参数名 = CType(sender, LinkLabel).Text
                文本框 = 报表头.Controls.Add(grproLib.GRControlType.grctMemoBox).AsMemoBox
                文本框.Text = "[#" & 参数名 & "#]"
                ' Takes the lowest free name from MemoBox1 to MemoBox200. For example, with
                ' MemoBox1 and MemoBox2 in use, the box becomes MemoBox3. If all 200 are taken,
                ' the loop ends and the box keeps the name it was created with.
                For 序号 = 1 To 200
                    If Me.GridppReport1.ControlByName("MemoBox" & 序号) Is Nothing Then
                        文本框.Name = "MemoBox" & 序号
                        Exit For
                    End If
                Next
                文本框.Left = 0
                文本框.Top = 0
                文本框.Width = 5.2
                文本框.Height = 0.58
                文本框.CanGrow = True
                ' Adds a string parameter only when none exists yet. Repeated clicks on one label
                ' create more boxes but never a duplicate parameter.
                If Me.GridppReport1.ParameterByName(参数名) Is Nothing Then
                    参数 = Me.GridppReport1.AddParameter(参数名, grproLib.GRParameterDataType.grptString)
                End If
                ' Rebinding and Reload make the designer show the new box. The save that follows
                ' writes the template at once, and any error from it is swallowed.
                Me.AxGRDesigner1.Report = Me.GridppReport1
                Me.AxGRDesigner1.Reload()
                Try
                    If 模板路径 <> "" Then
                        Me.AxGRDesigner1.Post()
                        Me.GridppReport1.SaveToFile(模板路径)
                    End If
                Catch ex As Exception
                End Try
            End If
        Catch ex As Exception
            WriteErrorLog(ex)
        End Try
    End Sub


    ''' <summary>
    ''' Sender-company labels. The Select Case renames each label text to the parameter the box
    ''' refers to; for example, "公司电话" becomes [#联系电话#]. Load assigns none of these names, so they
    ''' keep whatever the template defines.
    ''' </summary>
    Private Sub LinkLabel1公司名称_Click(sender As Object, e As EventArgs) Handles LinkLabel1公司拼音.Click, LinkLabel1公司名称.Click, LinkLabel1公司地址.Click, LinkLabel1公司传真.Click, LinkLabel1公司网址.Click, LinkLabel1公司联系人QQ.Click, LinkLabel1公司联系人手机.Click, LinkLabel1公司联系人.Click, LinkLabel1公司电话.Click, LinkLabel1公司邮箱.Click
        Dim 报表头 As grproLib.IGRReportHeader
        Dim 文本框 As grproLib.IGRMemoBox
        Dim 参数名 As String
        Dim 序号 As Integer
        Dim 参数 As grproLib.IGRParameter
        Try
            If Not Me.GridppReport1.ReportHeader("ReportHeader1") Is Nothing Then
                Try
                    Me.AxGRDesigner1.ViewStyle = CType(5, grdesLib.GRDesignerViewStyle)
                    Me.AxGRDesigner1.ViewMode = CType(2, grdesLib.GRDesignerViewMode)
                    Me.AxGRDesigner1.ShowToolbar = True
                Catch ex As Exception
                End Try
                报表头 = Me.GridppReport1.ReportHeader("ReportHeader1")
                参数名 = CType(sender, LinkLabel).Text
                文本框 = 报表头.Controls.Add(grproLib.GRControlType.grctMemoBox).AsMemoBox
                ' Label text that matches none of these cases passes through unchanged as the
                ' parameter name.
                Select Case 参数名
                    Case "公司名称"
                        参数名 = "发件公司名称"
                    Case "公司拼音"
                        参数名 = "发件公司拼音"
                    Case "公司电话"
                        参数名 = "联系电话"
                    Case "公司传真"
                        参数名 = "传真"
                    Case "公司邮箱"
                        参数名 = "邮箱"
                    Case "公司网址"
                        参数名 = "发件公司网址"
                    Case "公司联系人"
                        参数名 = "联系人"
                    Case "公司联系人手机"
                        参数名 = "手机号码"
                    Case "公司联系人QQ"
                        参数名 = "QQ号码"
                    Case "公司地址"
                        参数名 = "发件公司地址"
                End Select
                文本框.Text = "[#" & 参数名 & "#]"
                For 序号 = 1 To 200
                    If Me.GridppReport1.ControlByName("MemoBox" & 序号) Is Nothing Then
                        文本框.Name = "MemoBox" & 序号
                        Exit For
                    End If
                Next
                文本框.Left = 0
                文本框.Top = 0
                文本框.Width = 5.2
                文本框.Height = 0.58
                文本框.CanGrow = True
                If Me.GridppReport1.ParameterByName(参数名) Is Nothing Then
                    参数 = Me.GridppReport1.AddParameter(参数名, grproLib.GRParameterDataType.grptString)
                End If
                Me.AxGRDesigner1.Report = Me.GridppReport1
                Me.AxGRDesigner1.Reload()
                Try
                    If 模板路径 <> "" Then
                        Me.AxGRDesigner1.Post()
                        Me.GridppReport1.SaveToFile(模板路径)
                    End If
                Catch ex As Exception
                End Try
            End If
        Catch ex As Exception
            WriteErrorLog(ex)
        End Try
    End Sub

    ''' <summary>
    ''' Recipient labels map to the 收件人_ names that Load fills from the Info row. For example,
    ''' "收件人手机" becomes 收件人_收件人手机, and "公司名称" becomes 收件人_公司名称.
    ''' </summary>
    Private Sub LinkLabel1收件人_公司名称_Click(sender As Object, e As EventArgs) Handles LinkLabel1收件人_公司名称.Click, LinkLabel1收件人姓名.Click, LinkLabel1收件人_收件人手机.Click, LinkLabel1收件人_收件人电话.Click, LinkLabel1收件人_收件人传真.Click, LinkLabel1收件人_收件人QQ.Click, LinkLabel1收件人_收件人邮箱.Click, LinkLabel1收件人_收件公司网址.Click, LinkLabel1收件人_收件公司工厂地.Click, LinkLabel1收件人_收件公司门面地址.Click
        Dim 报表头 As grproLib.IGRReportHeader
        Dim 文本框 As grproLib.IGRMemoBox
        Dim 参数名 As String
        Dim 序号 As Integer
        Dim 参数 As grproLib.IGRParameter
        Try
            If Not Me.GridppReport1.ReportHeader("ReportHeader1") Is Nothing Then
                Try
                    Me.AxGRDesigner1.ViewStyle = CType(5, grdesLib.GRDesignerViewStyle)
                    Me.AxGRDesigner1.ViewMode = CType(2, grdesLib.GRDesignerViewMode)
                    Me.AxGRDesigner1.ShowToolbar = True
                Catch ex As Exception
                End Try
                报表头 = Me.GridppReport1.ReportHeader("ReportHeader1")
                参数名 = CType(sender, LinkLabel).Text
                文本框 = 报表头.Controls.Add(grproLib.GRControlType.grctMemoBox).AsMemoBox
                ' As in the other handlers, text that matches no case is used unchanged.
                Select Case 参数名
                    Case "公司名称"
                        参数名 = "收件人_公司名称"
                    Case "收件人姓名"
                        参数名 = "收件人_收件人姓名"
                    Case "收件人手机"
                        参数名 = "收件人_收件人手机"
                    Case "收件人电话"
                        参数名 = "收件人_收件人电话"
                    Case "收件人传真"
                        参数名 = "收件人_收件人传真"
                    Case "收件人QQ"
                        参数名 = "收件人_收件人QQ"
                    Case "收件人邮箱"
                        参数名 = "收件人_收件人邮箱"
                    Case "收件公司网址"
                        参数名 = "收件人_收件公司网址"
                    Case "收件公司工厂地址"
                        参数名 = "收件人_收件公司工厂地址"
                    Case "收件公司门面地址"
                        参数名 = "收件人_收件公司门面地址"
                End Select
                文本框.Text = "[#" & 参数名 & "#]"
                For 序号 = 1 To 200
                    If Me.GridppReport1.ControlByName("MemoBox" & 序号) Is Nothing Then
                        文本框.Name = "MemoBox" & 序号
                        Exit For
                    End If
                Next
                文本框.Left = 0
                文本框.Top = 0
                文本框.Width = 5.2
                文本框.Height = 0.58
                文本框.CanGrow = True
                If Me.GridppReport1.ParameterByName(参数名) Is Nothing Then
                    参数 = Me.GridppReport1.AddParameter(参数名, grproLib.GRParameterDataType.grptString)
                End If
                Me.AxGRDesigner1.Report = Me.GridppReport1
                Me.AxGRDesigner1.Reload()
                Try
                    If 模板路径 <> "" Then
                        Me.AxGRDesigner1.Post()
                        Me.GridppReport1.SaveToFile(模板路径)
                    End If
                Catch ex As Exception
                End Try
            End If
        Catch ex As Exception
            WriteErrorLog(ex)
        End Try
    End Sub

    ''' <summary>
    ''' Adds a box with the fixed text "空白" and no parameter. It uses the same naming, placement and
    ''' autosave steps as the field labels.
    ''' </summary>
    Private Sub LinkLabel1空白标签_Click(sender As Object, e As EventArgs) Handles LinkLabel1空白标签.Click
        Dim 报表头 As grproLib.IGRReportHeader
        Dim 文本框 As grproLib.IGRMemoBox
        Dim 序号 As Integer
        Try
            If Not Me.GridppReport1.ReportHeader("ReportHeader1") Is Nothing Then
                Try
                    Me.AxGRDesigner1.ViewStyle = CType(5, grdesLib.GRDesignerViewStyle)
                    Me.AxGRDesigner1.ViewMode = CType(2, grdesLib.GRDesignerViewMode)
                    Me.AxGRDesigner1.ShowToolbar = True
                Catch ex As Exception
                End Try
                报表头 = Me.GridppReport1.ReportHeader("ReportHeader1")
                文本框 = 报表头.Controls.Add(grproLib.GRControlType.grctMemoBox).AsMemoBox
                文本框.Text = "空白"
                For 序号 = 1 To 200
                    If Me.GridppReport1.ControlByName("MemoBox" & 序号) Is Nothing Then
                        文本框.Name = "MemoBox" & 序号
                        Exit For
                    End If
                Next
                文本框.Left = 0
                文本框.Top = 0
                文本框.Width = 5.2
                文本框.Height = 0.58
                文本框.CanGrow = True
                Me.AxGRDesigner1.Report = Me.GridppReport1
                Me.AxGRDesigner1.Reload()
                Try
                    If 模板路径 <> "" Then
                        Me.AxGRDesigner1.Post()
                        Me.GridppReport1.SaveToFile(模板路径)
                    End If
                Catch ex As Exception
                End Try
            End If
        Catch ex As Exception
            WriteErrorLog(ex)
        End Try
    End Sub

#End Region

#Region "档"
    ''' <summary>
    ''' Places Panel档 relative to AxGRDesigner1 using the report's paper width. Any error is
    ''' swallowed, so a resize never fails because of it.
    ''' </summary>
    Public Sub 档()

        Try
            If Me.GridppReport1 Is Nothing Then
                Exit Sub
            End If
            ' The default left edge is half the designer width, at Y 73. The wide-paper branch
            ' below replaces it, at Y 72.
            Me.Panel档.Location = New Point(Me.AxGRDesigner1.Width / 2, 73)
            ' Paper wider than 10 gets a fixed width of 180 and moves right by Printer.PaperWidth
            ' × 11: a designer 800 wide with PaperWidth 20 gives X = 400 + 220 = 620. Otherwise
            ' the width scales by 19, so DesignPaperWidth 8 gives 152.
            If Me.GridppReport1.DesignPaperWidth > 10 Then
                Me.Panel档.Width = 180
                Me.Panel档.Location = New Point(Me.AxGRDesigner1.Width / 2 + Me.GridppReport1.Printer.PaperWidth * 11, 72)
            Else
                Me.Panel档.Width = Me.GridppReport1.DesignPaperWidth * 19
            End If

            Me.Panel档.Height = 19

        Catch ex As Exception

        End Try
    End Sub
    ''' <summary>
    ''' Runs 档 again so the panel follows the designer when the form size changes.
    ''' </summary>
    Private Sub Form_快递单打印_Resize(ByVal sender As Object, ByVal e As EventArgs) Handles MyBase.Resize
        Try
            档()
        Catch ex As Exception
        End Try
    End Sub

#End Region

End Class
