' Exports a Grid++ report to a file the user picks, and opens a designer dialog on the template at
' 模板路径. The export handler asks for a path, with a default name built from 状态, then prepares the
' shared grReport for the type chosen in cmbExportType. It sets the file name and options,
' exports, and unprepares the report. If anything fails, the error is written to file and shown in
' a message box.
Imports grproLib

Partial Public Class Form2_出入库客户方式付加详细数据

    Public sql语句 As String = ""
    Public 模板路径 As String = ""
    Public 状态 As Integer = 0 '0就是出库单，1是入库单,2是一体式

    ''' <summary>
    ''' Single report object used by the export handler for the prepare, export and unprepare steps.
    ''' </summary>
    Private grReport As GridppReport = New GridppReportClass
    ''' <summary>
    ''' Set from the save dialog before the export is prepared and read by SetExportOptions.
    ''' </summary>
    Private exportFileName As String = ""

    Public Sub New()
        InitializeComponent()
        AddHandler Me.Load, AddressOf Form2_出入库客户方式付加详细数据_Load
    End Sub

    ''' <summary>
    ''' Items for cmbExportType; ToString returns the display text so the combo box shows it, and
    ''' GetExportType casts the selected item back to read its type.
    ''' </summary>
    Public Class ExportInfo
        Private typeValue As GRExportType
        Private displayText, extFileNameValue As String

        Public Sub New(ByVal DisplayText As String, _
                       ByVal ExtFileName As String, _
                       ByVal ExportType As GRExportType)
            Me.displayText = DisplayText
            Me.extFileNameValue = ExtFileName
            Me.typeValue = ExportType
        End Sub

        Public ReadOnly Property DisplyText() As String
            Get
                Return Me.displayText
            End Get
        End Property

        Public ReadOnly Property ExtFileName() As String
            Get
                Return Me.extFileNameValue
            End Get
        End Property

        Public ReadOnly Property ExportType() As GRExportType
            Get
                Return Me.typeValue
            End Get
        End Property

        Public Overrides Function ToString() As String
            Return Me.displayText
        End Function
    End Class


    Private Sub Button1编辑设计模板_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1编辑设计模板.Click
        Try
            Dim dlg As Form2_报表设计编辑 = New Form2_报表设计编辑()
            ' The designer receives this form's template path so it edits the same template.
            dlg.模板路径 = 模板路径
            dlg.ShowDialog()
        Catch ex As Exception
            错误写入文件(ex)
        End Try

    End Sub


    Private Sub Button1开始导出_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1开始导出.Click
        ' Records whether PrepareExport succeeded, so the Catch block only unprepares a report
        ' that was actually prepared.
        Dim exportPrepared As Boolean = False
        Try


            Dim SaveDlg As New SaveFileDialog
            SaveDlg.Filter = "Excel文件(*.xls)|*.xls"
            SaveDlg.FilterIndex = 0
            SaveDlg.RestoreDirectory = True
            SaveDlg.CreatePrompt = True
            Dim sttle As String = "出库单"
            If 状态 = 1 Then sttle = "入库单"
            If 状态 = 2 Then sttle = "一体式单"
            ' For example, 状态 = 1 gives "入库单", then the current culture's long date, then ".xls".
            SaveDlg.FileName = sttle + System.DateTime.Now.ToLongDateString.ToString + ".xls"
            SaveDlg.Title = "选择导出到的路径"

            If SaveDlg.ShowDialog = DialogResult.OK Then
            Else
                Return
            End If

            ' A second guard: an empty file name also stops the export before PrepareExport is
            ' called.
            If SaveDlg.FileName = "" Then
                Return
            End If

            Me.exportFileName = SaveDlg.FileName


            ' If nothing is selected, GetExportType throws; this happens before exportPrepared is
            ' set, so the Catch block skips UnprepareExport.
            Dim option1 As IGRExportOption = Me.grReport.PrepareExport(Me.GetExportType())
            exportPrepared = True

            option1.FileName = exportFileName

            option1.AsE2XLSOption.OnlyExportDetailGrid = False
            option1.AsE2XLSOption.SupressEmptyLines = False


            Me.grReport.Export(True)

            Me.grReport.UnprepareExport()
            ' Cleared once unprepared, so a later failure such as in Process.Start does not
            ' unprepare a second time.
            exportPrepared = False


            If MsgBox("导出成功,打开文件?", MsgBoxStyle.YesNo, "导出报表到Excel") = MsgBoxResult.Yes Then
                System.Diagnostics.Process.Start(exportFileName)
            End If

        Catch ex As Exception
            If exportPrepared Then
                Me.grReport.UnprepareExport()
            End If
            错误写入文件(ex)
            MsgBox(ex.Message, MsgBoxStyle.Critical, "导出报表到Excel")
        End Try

    End Sub

    ''' <summary>
    ''' Turns off the file-open and option-dialog prompts and uses the same options as the export
    ''' handler.
    ''' </summary>
    Private Sub SetExportOptions(ByVal option1 As IGRExportOption)
        Dim flag, flag2 As Boolean
        option1.AbortOpenFile = True
        option1.AbortShowOptionDlg = True
        option1.FileName = Me.exportFileName
        flag = False
        flag2 = False
        ' Only gretXLS gets the Excel settings; any other type falls through to the CSV option
        ' set.
        Select Case option1.ExportType
            Case GRExportType.gretXLS
                option1.AsE2XLSOption.OnlyExportDetailGrid = flag
                option1.AsE2XLSOption.SupressEmptyLines = flag2
                option1.AsE2XLSOption.ExportPageHeaderFooter = False
                option1.AsE2XLSOption.SameAsPrint = False
                option1.AsE2XLSOption.ExportPageBreak = False
                Exit Select
            Case Else
                option1.AsE2CSVOption.OnlyExportDetailGrid = flag
                option1.AsE2CSVOption.SupressEmptyLines = flag2
                Exit Select
        End Select
    End Sub

    Private Function GetExportType() As GRExportType
        Dim item As ExportInfo = DirectCast(Me.cmbExportType.SelectedItem, ExportInfo)
        Return item.ExportType
    End Function

End Class
