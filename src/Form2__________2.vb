' Loads a report template from 模板路径, binds its detail recordset to the configured data source and
' the query in sql语句, and shows it in the embedded designer in preview. Panel1编辑模板flag holds one
' of two marker strings, and the buttons use it to switch the designer between preview and
' page-edit views. Saving posts designer edits into repBD before writing back to the template
' path. Callers must set sql语句 and 模板路径 before the form loads.
Imports Microsoft.VisualBasic
Imports System.Drawing.Imaging
Imports System.Drawing.Printing
Imports System.Net.Sockets
Imports System.Management
Imports System.Web


Public Class Form2_打印出入库客户方式2


    ''' <summary>
    ''' Assigned by the caller before Load; becomes the detail grid's QuerySQL.
    ''' </summary>
    Public sql语句 As String = ""
    Public 模板路径 As String = ""

    Dim repBD As New grproLib.GridppReport
    ''' <summary>
    ''' Starts as the preview marker, matching the preview view set on Load.
    ''' </summary>
    Dim Panel1编辑模板flag As String = "665748565AF8"
    
    '打印出入库客户方式
    Private Sub Form2_打印出入库客户方式2_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Try
            档()
            repBD.LoadFromFile(模板路径)
            ' Only the exact value "XML" selects the XML source; any other value uses the ADO
            ' string.
            If 配置文件.数据源类型 = "XML" Then
                repBD.DetailGrid.Recordset.ConnectionString = 配置文件.数据源XMLString
            Else
                repBD.DetailGrid.Recordset.ConnectionString = 配置文件.数据库ADOString
            End If


            repBD.DetailGrid.Recordset.QuerySQL = sql语句
            ' The report is attached and reloaded after its connection and query are set, so the
            ' preview shows that data.
            AxGRDesigner1.Report = repBD
            AxGRDesigner1.Reload()
            AxGRDesigner1.ViewStyle = grdesLib.GRDesignerViewStyle.gsRulerNoExtenders
            AxGRDesigner1.ViewMode = grdesLib.GRDesignerViewMode.gvPreview
        Catch ex As Exception
            ShowError(ex)
        End Try

    End Sub

    Private Sub Button1编辑模板_Click(sender As Object, e As EventArgs) Handles Button1编辑模板.Click
        Try
            ' Acts only when in preview: switches to page view with all extenders and stores the
            ' edit marker.
            If Panel1编辑模板flag = "665748565AF8" Then
                AxGRDesigner1.ViewStyle = grdesLib.GRDesignerViewStyle.gsAllExtenders
                AxGRDesigner1.ViewMode = grdesLib.GRDesignerViewMode.gvPage
                Panel1编辑模板flag = "02e1b8f0c0948789379f"

                Exit Sub
            Else
                MsgBox("你已处于""编辑模板""状态。")
            End If
        Catch ex As Exception
            ShowError(ex)
        End Try

    End Sub

    Private Sub Button1保存模板_Click(sender As Object, e As EventArgs) Handles Button1保存模板.Click
        Try
            ' With an empty path nothing is saved and no message is shown.
            If 模板路径 <> "" Then
                AxGRDesigner1.Post()
                repBD.SaveToFile(模板路径)
                MsgBox("保存成功")
            End If

        Catch ex As Exception
            ShowError(ex)
        End Try

    End Sub

    Private Sub Button1打印预览_Click(sender As Object, e As EventArgs) Handles Button1打印预览.Click
        Try
            ' Acts only when in edit mode: restores the Load-time preview view and marker.
            If Panel1编辑模板flag = "02e1b8f0c0948789379f" Then
                AxGRDesigner1.ViewStyle = grdesLib.GRDesignerViewStyle.gsRulerNoExtenders
                AxGRDesigner1.ViewMode = grdesLib.GRDesignerViewMode.gvPreview
                Panel1编辑模板flag = "665748565AF8"
                Exit Sub
            Else
                MsgBox("你已处于""编辑模板""状态。")
            End If
        Catch ex As Exception
            ShowError(ex)
        End Try

    End Sub

    Private Sub Button1开始打印_Click(sender As Object, e As EventArgs) Handles Button1开始打印.Click
        Try

            repBD.Print(True)

        Catch ex As Exception
            ShowError(ex)
        End Try


    End Sub
    Sub 档()
        Try
        Catch ex As Exception

        End Try
    End Sub
    ''' <summary>
    ''' Calls 档 on every resize, as Load does.
    ''' </summary>
    Private Sub Form2_打印出入库客户方式_Resize(sender As Object, e As EventArgs) Handles MyBase.Resize
        档()
    End Sub

End Class
