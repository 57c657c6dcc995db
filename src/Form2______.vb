Imports System.Data.OleDb
''' <summary>
''' Shows a print preview of an inbound receipt built from a report template, then prints it or
''' hands the template to an editor. The caller fills the public fields and then shows the form. The
''' Load handler loads the template and points its detail grid at the database with the given query.
''' It then looks up contact details for the supplier or customer and copies them, with the header
''' fields, into whichever named boxes the template contains. The print and edit buttons use the
''' same report object that Load filled, so a printout carries every value set there.
''' </summary>
Public Class Form2_打印入库单

    ''' <summary>
    ''' Chooses the party side. 1 means supplier, using the 供应商ID column and the 供应商 name; any other
    ''' value means customer, using the 客户ID column and the 购货单位 name.
    ''' </summary>
    Public 状态 As Integer = 0

    Public 订单ID As Integer = 0
    ''' <summary>
    ''' Query for the report's detail grid. It is passed through unchanged, so the caller owns its
    ''' text.
    ''' </summary>
    Public sql语句 As String = ""
    ''' <summary>
    ''' Template file read in Load and handed to the editor. It must be set before the form loads,
    ''' because LoadFromFile runs only there.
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
    ''' A value above zero makes the contact lookup use this number instead of the escaped party
    ''' name.
    ''' </summary>
    Public 供应商或客户ID As Integer = 0

    ''' <summary>
    ''' One report instance for the form's lifetime, shared by Load, the print button and the
    ''' preview control.
    ''' </summary>
    Dim myReport As grproLib.GridppReport = New grproLib.GridppReportClass
    ''' <summary>
    ''' Every step runs inside one Try, so a failure anywhere, such as a missing template or a
    ''' failed lookup, skips the rest and the viewer is never started. The exception goes to
    ''' 帮助.处理异常.
    ''' </summary>
    Private Sub Form2_打印入库单_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try
            myReport.LoadFromFile(模板路径)
            ' Trim lets a provider name with surrounding spaces still match. Any provider other
            ' than SQLOLEDB falls through to the Access connection string.
            If 帮助.数据库.提供程序.Trim = "SQLOLEDB" Then
                myReport.DetailGrid.Recordset.ConnectionString = 帮助.数据库.SQL连接字符串
            Else
                myReport.DetailGrid.Recordset.ConnectionString = 帮助.数据库.Access连接字符串()
            End If
            myReport.DetailGrid.Recordset.QuerySQL = sql语句

            '根据ID缩小检索范围 
            Dim strID客户或供应商ID As String = ""
            ' s1 is the column name and s2 the fallback party name, both picked from 状态.
            Dim s1 As String = "", s2 As String = ""
            If 状态 = 1 Then
                s1 = "供应商ID"
                s2 = Me.供应商
            Else
                s1 = "客户ID"
                s2 = 购货单位
            End If
            If 供应商或客户ID > 0 Then
                strID客户或供应商ID = " And " & CStr(Me.供应商或客户ID) & s1
            Else
                ' Doubling single quotes keeps a name that contains an apostrophe from ending a
                ' quoted literal early.
                strID客户或供应商ID = " And " & Replace(s2, "'", "''") & "." & s1
            End If

            ' The built condition is handed to 查询数据表, and only the first row of the result is read
            ' below. With several matches, the first row returned wins. With none, every contact
            ' box keeps its template text.
            Dim dtAcc As DataTable = 帮助.数据库.查询数据表(strID客户或供应商ID)
            If dtAcc.Rows.Count > 0 Then
                ' Each box is written only if the template defines a control with that name, so a
                ' template can hold any subset of these fields without error. The E-mail box and
                ' the 邮件 box take the same column.
                If myReport.ControlByName("联系人") IsNot Nothing Then
                    myReport.ControlByName("联系人").AsStaticBox.Text = dtAcc.Rows(0).Item("联系人").ToString
                End If
                If myReport.ControlByName("购货单位联系人") IsNot Nothing Then
                    myReport.ControlByName("购货单位联系人").AsStaticBox.Text = dtAcc.Rows(0).Item("联系人").ToString
                End If
                If myReport.ControlByName("供应商联系人") IsNot Nothing Then
                    myReport.ControlByName("供应商联系人").AsStaticBox.Text = dtAcc.Rows(0).Item("联系人").ToString
                End If


                If myReport.ControlByName("电话") IsNot Nothing Then
                    myReport.ControlByName("电话").AsStaticBox.Text = dtAcc.Rows(0).Item("座机").ToString
                End If
                If myReport.ControlByName("手机") IsNot Nothing Then
                    myReport.ControlByName("手机").AsStaticBox.Text = dtAcc.Rows(0).Item("手机").ToString
                End If
                If myReport.ControlByName("传真") IsNot Nothing Then
                    myReport.ControlByName("传真").AsStaticBox.Text = dtAcc.Rows(0).Item("传真").ToString
                End If
                If myReport.ControlByName("地址") IsNot Nothing Then
                    myReport.ControlByName("地址").AsStaticBox.Text = dtAcc.Rows(0).Item("地址").ToString
                End If
                If myReport.ControlByName("邮件") IsNot Nothing Then
                    myReport.ControlByName("邮件").AsStaticBox.Text = dtAcc.Rows(0).Item("邮件").ToString
                End If
                If myReport.ControlByName("网址") IsNot Nothing Then
                    myReport.ControlByName("网址").AsStaticBox.Text = dtAcc.Rows(0).Item("网址").ToString
                End If
                If myReport.ControlByName("E-mail") IsNot Nothing Then
                    myReport.ControlByName("E-mail").AsStaticBox.Text = dtAcc.Rows(0).Item("邮件").ToString
                End If
                If myReport.ControlByName("扩展信息1") IsNot Nothing Then
                    myReport.ControlByName("扩展信息1").AsStaticBox.Text = dtAcc.Rows(0).Item("扩展信息1").ToString
                End If
                If myReport.ControlByName("扩展信息2") IsNot Nothing Then
                    myReport.ControlByName("扩展信息2").AsStaticBox.Text = dtAcc.Rows(0).Item("扩展信息2").ToString
                End If

                ' This remark from the contact record is overwritten further down by the form's
                ' own 备注 field whenever the template has that box.
                If myReport.ControlByName("备注") IsNot Nothing Then
                    myReport.ControlByName("备注").AsStaticBox.Text = dtAcc.Rows(0).Item("备注").ToString
                End If
            End If

            ' 单位名称 and 收货单位 both show the supplier name, whatever 状态 is.
            If myReport.ControlByName("单位名称") IsNot Nothing Then
                myReport.ControlByName("单位名称").AsStaticBox.Text = Me.供应商
            End If

            If myReport.ControlByName("客户") IsNot Nothing Then
                myReport.ControlByName("客户").AsStaticBox.Text = 购货单位
            End If
            If myReport.ControlByName("单据日期") IsNot Nothing Then
                myReport.ControlByName("单据日期").AsStaticBox.Text = 日期
            End If
            If myReport.ControlByName("单据号") IsNot Nothing Then
                myReport.ControlByName("单据号").AsStaticBox.Text = 单据号
            End If

            If myReport.ControlByName("订单号") IsNot Nothing Then
                myReport.ControlByName("订单号").AsStaticBox.Text = 订单编号
            End If

            If myReport.ControlByName("收货单位") IsNot Nothing Then
                myReport.ControlByName("收货单位").AsStaticBox.Text = Me.供应商
            End If
            If myReport.ControlByName("仓管员") IsNot Nothing Then
                myReport.ControlByName("仓管员").AsStaticBox.Text = 仓管员
            End If
            ' Runs after the contact block, so the caller's 备注 replaces the contact record's
            ' remark even when the caller left it empty.
            If myReport.ControlByName("备注") IsNot Nothing Then
                myReport.ControlByName("备注").AsStaticBox.Text = 备注
            End If
            If myReport.ControlByName("备注1") IsNot Nothing Then
                myReport.ControlByName("备注1").AsStaticBox.Text = 备注1
            End If
            If myReport.ControlByName("备注2") IsNot Nothing Then
                myReport.ControlByName("备注2").AsStaticBox.Text = 备注2
            End If
            If myReport.ControlByName("备注3") IsNot Nothing Then
                myReport.ControlByName("备注3").AsStaticBox.Text = 备注3
            End If
            If myReport.ControlByName("备注4") IsNot Nothing Then
                myReport.ControlByName("备注4").AsStaticBox.Text = 备注4
            End If
            If myReport.ControlByName("备注5") IsNot Nothing Then
                myReport.ControlByName("备注5").AsStaticBox.Text = 备注5
            End If
            If myReport.ControlByName("备注6") IsNot Nothing Then
                myReport.ControlByName("备注6").AsStaticBox.Text = 备注6
            End If

            If myReport.ControlByName("送货数量") IsNot Nothing Then
                myReport.ControlByName("送货数量").AsStaticBox.Text = 送货数量
            End If
            If myReport.ControlByName("总额") IsNot Nothing Then
                myReport.ControlByName("总额").AsStaticBox.Text = 总额
            End If

            If myReport.ControlByName("进料人") IsNot Nothing Then
                myReport.ControlByName("进料人").AsStaticBox.Text = 进料人
            End If
            If myReport.ControlByName("合同编号") IsNot Nothing Then
                myReport.ControlByName("合同编号").AsStaticBox.Text = 合同编号
            End If
            If myReport.ControlByName("项目名称") IsNot Nothing Then
                myReport.ControlByName("项目名称").AsStaticBox.Text = 项目名称
            End If

            ' The viewer gets the report before Start. The toolbar is then hidden, leaving the
            ' form's buttons as the way to print or edit.
            AxGRPrintViewer1.Report = myReport
            AxGRPrintViewer1.Start()
            AxGRPrintViewer1.ShowToolbar = False
        Catch ex As Exception
            帮助.处理异常(ex)
        End Try

    End Sub

    Private Sub Button1开始打印_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1开始打印.Click
        Try
            ' Prints the same report object filled in Load. Errors are reported through 帮助.处理异常
            ' rather than thrown to the caller.
            myReport.Print(True)
        Catch ex As Exception
            帮助.处理异常(ex)
            Exit Sub
        End Try
    End Sub

    Private Sub Button1编辑设计模板_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1编辑设计模板.Click
        Try
            ' The editor receives only the template path and is shown modally, and Using disposes
            ' it after it closes. This form's report is loaded only in Load and is not reloaded
            ' here, so template edits show up only when the form is opened again.
            Using f2 As New Form2_报表设计编辑
                f2.模板路径 = 模板路径
                f2.ShowDialog()
            End Using
        Catch ex As Exception
            帮助.处理异常(ex)
            Exit Sub
        End Try

    End Sub


End Class
