''' <summary>
''' Edits one report template file: the caller sets 模板路径 before showing the form, Load binds the
''' designer to the report and loads that file, and saving writes the edits back to the same path.
''' </summary>
Public Class Form2_报表设计编辑
    Public 模板路径 As String = ""
    Private mgridppReport As grproLib.GridppReport = New grproLib.GridppReportClass()

    Private Sub Form2_报表设计编辑_Load(sender As System.Object, e As System.EventArgs) Handles MyBase.Load
        Try
            AxGRDesigner1.Report = mgridppReport
            mgridppReport.LoadFromFile(模板路径)
            AxGRDesigner1.Reload()
        Catch ex As Exception
            ' A failed load disables saving, so a partly loaded report cannot overwrite the
            ' template.
            Button1保存模板.Enabled = False
            异常(ex)
        End Try
        
    End Sub

    Private Sub Button1保存模板_Click(sender As System.Object, e As System.EventArgs) Handles Button1保存模板.Click
        Try
            If 模板路径 <> "" Then

                ' Post precedes SaveToFile so the designer's current edits reach the report being
                ' written.
                AxGRDesigner1.Post()

                mgridppReport.SaveToFile(模板路径)
                Dim a As New Form2_提示窗口
                a.Label1title.Text = "保存成功"
                a.ShowDialog()
            End If
        Catch ex As Exception
            异常(ex)
        End Try

    End Sub
End Class
