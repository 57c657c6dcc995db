''' <summary>
''' Shows four grid reports (purchase spending, self-paid spending, shipment income and self-paid
''' income), each on its own tab with an AxGRDesigner control, and prints or edits them. On load,
''' each GridppReport is read from a template file under 模板路径, given a connection string picked by
''' LoginForm1.FromType, and given the SQL text that the caller put into the matching public field.
''' Each print-choice checkbox is restored from the settings file and written back on every click.
''' The print button prints every checked report. The edit, preview and save buttons act only on the
''' selected tab's report, and a per-report marker string records whether its designer is in edit
''' view.
''' </summary>
Public Class Form_利润分析打印
    ''' <summary>
    ''' These four query strings are read only once, inside the Load handler, where they are copied
    ''' into each report's QuerySQL. They must therefore be set before the form is shown; assigning
    ''' them later does not change the reports.
    ''' </summary>
    Public 进货支出sql语句 As String = ""
    Public 自费支出sql语句 As String = ""
    Public 出货收入sql语句2 As String = ""
    Public 自费收入sql语句2 As String = ""

    ''' <summary>
    ''' Each report object is shared by its designer control, the print button and the save button.
    ''' Edits posted from the designer therefore reach both the printout and the saved template.
    ''' </summary>
    Dim 进货支出表Pr As New grproLib.GridppReport
    Dim 自费支出表Pr As New grproLib.GridppReport
    Dim 出货收入表Pr As New grproLib.GridppReport
    Dim 自费收入表Pr As New grproLib.GridppReport


    ''' <summary>
    ''' Each report has a mode marker that starts with the same value the preview button restores.
    ''' The edit button switches it to the other value, and the preview button switches it back, so
    ''' edit view can only be entered from preview.
    ''' </summary>
    Dim 进货支出 As String = ChrW(57342)
    Dim 自费支出 As String = ChrW(57342)
    Dim 出货收入 As String = ChrW(57342)
    Dim 自费收入 As String = ChrW(57342)

    Sub New()
        ' 此调用是设计器所必需的。
        InitializeComponent()

        ' 在 InitializeComponent() 调用之后添加任何初始化。

    End Sub

    Private Sub 利润分析打印_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try
            '设置初始
            If 读取设置(ChrW(18632), "打印进货支出", "", 设置文件).ToString <> "" Then
                ' The click handlers store the value as CStr of a Boolean, so the stored text
                ' converts back with CBool. If no value is stored (an empty string), the box
                ' defaults to checked. Unconvertible text throws and jumps to the Catch, which
                ' skips loading every report after that point.
                CheckBox1打印进货支出.Checked = CBool(读取设置(ChrW(18632), "打印进货支出", "", 设置文件).ToString)
            Else
                CheckBox1打印进货支出.Checked = True
            End If
            If 读取设置(ChrW(18632), "打印自费支出", "", 设置文件).ToString <> "" Then
                CheckBox1打印自费支出.Checked = CBool(读取设置(ChrW(18632), "打印自费支出", "", 设置文件).ToString)
            Else
                CheckBox1打印自费支出.Checked = True
            End If
            If 读取设置(ChrW(18632), "打印出货收入", "", 设置文件).ToString <> "" Then
                CheckBox1打印出货收入.Checked = CBool(读取设置(ChrW(18632), "打印出货收入", "", 设置文件).ToString)
            Else
                CheckBox1打印出货收入.Checked = True
            End If
            If 读取设置(ChrW(18632), "打印自费收入", "", 设置文件).ToString <> "" Then
                CheckBox1打印自费收入.Checked = CBool(读取设置(ChrW(18632), "打印自费收入", "", 设置文件).ToString)
            Else
                CheckBox1打印自费收入.Checked = True
            End If

            进货支出表Pr.LoadFromFile(模板路径 & ChrW(22526))
            ' When FromType matches this value, the stored conString is used; otherwise GetConStr
            ' supplies the connection string. The same choice is repeated for each of the four
            ' reports.
            If LoginForm1.FromType = ChrW(322) Then
                进货支出表Pr.DetailGrid.Recordset.ConnectionString = LoginForm1.conString
            Else
                进货支出表Pr.DetailGrid.Recordset.ConnectionString = LoginForm1.GetConStr
            End If
            进货支出表Pr.DetailGrid.Recordset.QuerySQL = 进货支出sql语句
            ' The report is assigned to the designer and then Reloaded so the designer shows the
            ' template just loaded. The view values set here are the same ones the preview button
            ' restores, so the form opens in preview.
            AxGRDesigner1进货支出.Report = 进货支出表Pr
            AxGRDesigner1进货支出.Reload()
            AxGRDesigner1进货支出.ViewStyle = 4
            AxGRDesigner1进货支出.ViewMode = 4

            自费支出表Pr.LoadFromFile(模板路径 & ChrW(22662))
            If LoginForm1.FromType = ChrW(322) Then
                自费支出表Pr.DetailGrid.Recordset.ConnectionString = LoginForm1.conString
            Else
                自费支出表Pr.DetailGrid.Recordset.ConnectionString = LoginForm1.GetConStr
            End If
            自费支出表Pr.DetailGrid.Recordset.QuerySQL = 自费支出sql语句
            AxGRDesigner1自费支出.Report = 自费支出表Pr
            AxGRDesigner1自费支出.Reload()
            AxGRDesigner1自费支出.ViewStyle = 4
            AxGRDesigner1自费支出.ViewMode = 4

            出货收入表Pr.LoadFromFile(模板路径 & ChrW(22458))
            If LoginForm1.FromType = ChrW(322) Then
                出货收入表Pr.DetailGrid.Recordset.ConnectionString = LoginForm1.conString
            Else
                出货收入表Pr.DetailGrid.Recordset.ConnectionString = LoginForm1.GetConStr
            End If
            出货收入表Pr.DetailGrid.Recordset.QuerySQL = 出货收入sql语句2
            AxGRDesigner1出货收入.Report = 出货收入表Pr
            AxGRDesigner1出货收入.Reload()
            AxGRDesigner1出货收入.ViewStyle = 4
            AxGRDesigner1出货收入.ViewMode = 4


            自费收入表Pr.LoadFromFile(模板路径 & ChrW(22594))
            If LoginForm1.FromType = ChrW(322) Then
                自费收入表Pr.DetailGrid.Recordset.ConnectionString = LoginForm1.conString
            Else
                自费收入表Pr.DetailGrid.Recordset.ConnectionString = LoginForm1.GetConStr
            End If
            自费收入表Pr.DetailGrid.Recordset.QuerySQL = 自费收入sql语句2
            AxGRDesigner1自费收入.Report = 自费收入表Pr
            AxGRDesigner1自费收入.Reload()
            AxGRDesigner1自费收入.ViewStyle = 4
            AxGRDesigner1自费收入.ViewMode = 4

        Catch ex As Exception
            错误报告(ex)
        End Try

    End Sub
    ''' <summary>
    ''' The setting is saved on every click, so it always matches the box's current state. Any
    ''' exception is swallowed without a report, so a failed save leaves the box changed for this
    ''' session only.
    ''' </summary>
    Private Sub CheckBox1打印进货支出_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox1打印进货支出.Click
        Try
            保存设置(ChrW(18632), "打印进货支出", CStr(CheckBox1打印进货支出.Checked), 设置文件)
        Catch ex As Exception
        End Try
    End Sub

    Private Sub CheckBox1打印自费支出_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox1打印自费支出.Click
        Try
            保存设置(ChrW(18632), "打印自费支出", CStr(CheckBox1打印自费支出.Checked), 设置文件)
        Catch ex As Exception

        End Try
    End Sub

    Private Sub CheckBox1打印出货收入_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox1打印出货收入.Click
        Try
            保存设置(ChrW(18632), "打印出货收入", CStr(CheckBox1打印出货收入.Checked), 设置文件)
        Catch ex As Exception

        End Try
    End Sub

    Private Sub CheckBox1打印自费收入_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox1打印自费收入.Click
        Try
            保存设置(ChrW(18632), "打印自费收入", CStr(CheckBox1打印自费收入.Checked), 设置文件)
        Catch ex As Exception
        End Try
    End Sub

    Private Sub Button1开始打印_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1开始打印.Click
        Try

            ' The reports print in this fixed order. Because one Try encloses all four calls, an
            ' exception in one report skips the reports after it.
            If CheckBox1打印进货支出.Checked Then 进货支出表Pr.Print(True)
            If CheckBox1打印自费支出.Checked Then 自费支出表Pr.Print(True)
            If CheckBox1打印出货收入.Checked Then 出货收入表Pr.Print(True)
            If CheckBox1打印自费收入.Checked Then 自费收入表Pr.Print(True)


        Catch ex As Exception
            错误报告(ex)
        End Try
    End Sub

    Private Sub Button1保存模板_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1保存模板.Click
        Try
            ' Post pushes the designer's unsaved edits into the shared report object before
            ' SaveToFile writes it. The file path matches the one Load reads from, so the next
            ' load picks up the edited template. Without the Post, the designer's pending edits
            ' would not be in the saved file.
            If Me.TabControl1.SelectedTab Is Me.TabPage1进货支出 Then
                AxGRDesigner1进货支出.Post()
                进货支出表Pr.SaveToFile(模板路径 & ChrW(22526))
                MsgBox(ChrW(57630))
            End If
            If Me.TabControl1.SelectedTab Is Me.TabPage2自费支出 Then
                AxGRDesigner1自费支出.Post()
                自费支出表Pr.SaveToFile(模板路径 & ChrW(22662))
                MsgBox(ChrW(57630))

            End If
            If Me.TabControl1.SelectedTab Is Me.TabPage3出货收入 Then
                AxGRDesigner1出货收入.Post()
                出货收入表Pr.SaveToFile(模板路径 & ChrW(22458))
                MsgBox(ChrW(57630))

            End If
            If Me.TabControl1.SelectedTab Is Me.TabPage4自费收入 Then
                AxGRDesigner1自费收入.Post()
                自费收入表Pr.SaveToFile(模板路径 & ChrW(22594))
                MsgBox(ChrW(57630))

            End If

        Catch ex As Exception
            错误报告(ex)
        End Try
    End Sub

    Private Sub Button1编辑模板_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1编辑模板.Click
        Try
            If Me.TabControl1.SelectedTab Is Me.TabPage1进货支出 Then
                ' Edit view (style 15, mode 1) is entered only while the marker still holds its
                ' initial value. A second edit request without a preview in between shows a
                ' message and leaves the view unchanged.
                If 进货支出 = ChrW(57342) Then
                    AxGRDesigner1进货支出.ViewStyle = 15
                    AxGRDesigner1进货支出.ViewMode = 1
                    进货支出 = ChrW(57604)
                Else
                    MsgBox(ChrW(57612))
                End If
            End If
            If Me.TabControl1.SelectedTab Is Me.TabPage2自费支出 Then
                If 自费支出 = ChrW(57342) Then
                    AxGRDesigner1自费支出.ViewStyle = 15
                    AxGRDesigner1自费支出.ViewMode = 1
                    自费支出 = ChrW(57604)
                Else
                    MsgBox(ChrW(57612))
                End If
            End If
            If Me.TabControl1.SelectedTab Is Me.TabPage3出货收入 Then
                If 出货收入 = ChrW(57342) Then
                    AxGRDesigner1出货收入.ViewStyle = 15
                    AxGRDesigner1出货收入.ViewMode = 1
                    出货收入 = ChrW(57604)
                Else
                    MsgBox(ChrW(57612))
                End If
            End If
            If Me.TabControl1.SelectedTab Is Me.TabPage4自费收入 Then
                If 自费收入 = ChrW(57342) Then
                    AxGRDesigner1自费收入.ViewStyle = 15
                    AxGRDesigner1自费收入.ViewMode = 1
                    自费收入 = ChrW(57604)
                Else
                    MsgBox(ChrW(57612))
                End If
            End If

        Catch ex As Exception
            错误报告(ex)
        End Try
    End Sub

    Private Sub Button1打印预览_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1打印预览.Click
        Try
            If Me.TabControl1.SelectedTab Is Me.TabPage1进货支出 Then
                ' Both branches set the same preview view. The only difference is that, coming
                ' from edit view, the marker is reset so the edit button works again. For example,
                ' the sequence edit, preview, edit switches views both times, but edit, edit shows
                ' the message on the second click.
                If 进货支出 = ChrW(57604) Then
                    AxGRDesigner1进货支出.ViewStyle = 4
                    AxGRDesigner1进货支出.ViewMode = 4
                    进货支出 = ChrW(57342)
                Else
                    AxGRDesigner1进货支出.ViewStyle = 4
                    AxGRDesigner1进货支出.ViewMode = 4
                End If
            End If
            If Me.TabControl1.SelectedTab Is Me.TabPage2自费支出 Then
                If 自费支出 = ChrW(57604) Then
                    AxGRDesigner1自费支出.ViewStyle = 4
                    AxGRDesigner1自费支出.ViewMode = 4
                    自费支出 = ChrW(57342)
                Else
                    AxGRDesigner1自费支出.ViewStyle = 4
                    AxGRDesigner1自费支出.ViewMode = 4
                End If
            End If
            If Me.TabControl1.SelectedTab Is Me.TabPage3出货收入 Then
                If 出货收入 = ChrW(57604) Then
                    AxGRDesigner1出货收入.ViewStyle = 4
                    AxGRDesigner1出货收入.ViewMode = 4
                    出货收入 = ChrW(57342)
                Else
                    AxGRDesigner1出货收入.ViewStyle = 4
                    AxGRDesigner1出货收入.ViewMode = 4
                End If

            End If
            If Me.TabControl1.SelectedTab Is Me.TabPage4自费收入 Then
                If 自费收入 = ChrW(57604) Then
                    AxGRDesigner1自费收入.ViewStyle = 4
                    AxGRDesigner1自费收入.ViewMode = 4
                    自费收入 = ChrW(57342)
                Else
                    AxGRDesigner1自费收入.ViewStyle = 4
                    AxGRDesigner1自费收入.ViewMode = 4
                End If

            End If
        Catch ex As Exception
            错误报告(ex)
        End Try
    End Sub

End Class
