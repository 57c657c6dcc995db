''' <summary>
''' Hosts a Grid++ report designer where the user switches a template between an editing layout and
''' a preview layout, saves it to 模板路径, and exports the report to a file. pageState holds one of two
''' localized strings and gates each switch, so editing starts only from the preview state and
''' preview only from the design state. Export takes its type from the ExportInfo selected in
''' cmbExportType and names the file from 状态 and today's date. It then prepares, exports and
''' unprepares Report in that order.
''' </summary>
Public Class Form2_出入库客户方式付加详细数据2
    ''' <summary>
    ''' 供调用时用
    ''' </summary>
    ''' <remarks></remarks>
    Public sql语句 As String = ""
    ''' <summary>
    ''' 在编辑设计模板时有用
    ''' </summary>
    ''' <remarks></remarks>
    Public 模板路径 As String = ""
    ''' <summary>
    ''' 状态 1表示入库 2表示出库 默认0表示非入出库
    ''' </summary>
    ''' <remarks></remarks>
    Public 状态 As Integer = 0

    ''' <summary>
    ''' Create a report object
    ''' </summary>
    ''' <remarks></remarks>
    Private Report As New grproLib.GridppReport
    ' 标识当前处于“报表设计”状态还是“报表预览”状态 
    Private pageState As String = Lang.s(57342)
    ' 报表文件的名称(后续导出数据需要默认文件名) 
    Private reportFileName As String = ""

    Public Sub New()
        MyBase.New()
        InitializeComponent()
        ' The Load handler is attached after InitializeComponent, so the controls already exist
        ' when Load fires.
        AddHandler Me.Load, AddressOf Form2_出入库客户方式付加详细数据2_Load
    End Sub

    Private Sub Button1编辑模板_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1编辑模板.Click
        Try
            '编辑模板
            If pageState = Lang.s(57342) Then
                ' Style 5 and mode 1 are passed as raw enum values. pageState changes only after
                ' both assignments succeed, so a failure logs the error and leaves the state as it
                ' was.
                AxGRDesigner1.ViewStyle = CType(5, grdesLib.GRDesignerViewStyle)
                AxGRDesigner1.ViewMode = CType(1, grdesLib.GRDesignerViewMode)
                pageState = Lang.s(57604)
            Else
                MsgBox(Lang.s(57612))
            End If
        Catch ex As Exception
            my.my_WriteErr(ex)
        End Try
    End Sub

    Private Sub Button1保存模板_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1保存模板.Click
        Try
            'Save report definition to file 
            If 模板路径 <> "" Then
                ' Post is called on the designer before SaveToFile writes the report, so the write
                ' comes after the designer's pending changes are posted.
                AxGRDesigner1.Post()
                Report.SaveToFile(模板路径)
                MsgBox(Lang.s(57630))
            End If
        Catch ex As Exception
            my.my_WriteErr(ex)
        End Try
    End Sub

    Private Sub Button1预览_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Try
            If pageState = Lang.s(57604) Then
                ' This mirrors the edit switch: raw values 4 and 4 set the preview layout, and
                ' pageState returns to its initial string so editing can be entered again.
                AxGRDesigner1.ViewStyle = CType(4, grdesLib.GRDesignerViewStyle)
                AxGRDesigner1.ViewMode = CType(4, grdesLib.GRDesignerViewMode)
                pageState = Lang.s(57342)
            Else
                MsgBox(Lang.s(57646))
            End If
        Catch ex As Exception
            my.my_WriteErr(ex)
        End Try
    End Sub

    Private Sub Button1开始打印_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1开始打印.Click
        Try
            Dim dlg As New System.Windows.Forms.SaveFileDialog
            'Filter dialog (select exported file type)
            dlg.Filter = Lang.s(49716)
            dlg.FilterIndex = 0
            dlg.RestoreDirectory = True
            dlg.CreatePrompt = True

            ' The prefix starts as one string, and 状态 1 or 2 replaces it. Any other value keeps
            ' the default. Example: 状态 = 2 gives Lang.s(43838), then today's long date, then the
            ' suffix from Lang.s(49770).
            Dim zu As String = Lang.s(1626)
            If 状态 = 1 Then
                zu = Lang.s(43830)
            End If

            If 状态 = 2 Then
                zu = Lang.s(43838)
            End If
            'Default file name
            dlg.FileName = zu & Date.Now.ToLongDateString.ToString & Lang.s(49770)
            dlg.Title = Lang.s(2184)

            ' Any result other than OK, such as Cancel, ends the method before reportFileName is
            ' changed.
            If (dlg.ShowDialog() = Windows.Forms.DialogResult.OK) Then
                'OK
            Else
                Exit Sub
            End If

            '用户取消的话，亦返回
            If dlg.FileName = "" Then
                Exit Sub
            End If

            ' 设置要导出到的文件名
            Me.reportFileName = dlg.FileName

            Dim option_ As grproLib.IGRExportOption

            ' PrepareExport must come before Export, and UnprepareExport after it. The returned
            ' option object is configured in between.
            option_ = Report.PrepareExport(Me.GetExportType())

            option_.FileName = Me.reportFileName

            option_.AsE2XLSOption.OnlyExportDetailGrid = False
            option_.AsE2XLSOption.SupressEmptyLines = False

            ' 导出数据
            Report.Export(True)

            ' 结束导出
            Report.UnprepareExport()

            ' Only a Yes answer opens the exported file with Process.Start.
            If MsgBox(Lang.s(50306), MsgBoxStyle.YesNo, Lang.s(50350)) = MsgBoxResult.Yes Then
                Process.Start(Me.reportFileName)
            End If
        Catch ex As Exception
            my.my_WriteErr(ex)
        End Try
    End Sub

    ' 设置各个导出选项的属性。这里仅限于两种导出的属性设置
    Private Sub SetOptionProperty(ByVal option_ As grproLib.IGRExportOption)
        ' Sets both abort flags and the file name, then copies gl and jl, both False, into the
        ' options for the chosen type.
        option_.AbortOpenFile = True
        option_.AbortShowOptionDlg = True
        option_.FileName = Me.reportFileName
        Dim gl As Boolean = False
        Dim jl As Boolean = False
        ' Type value 1 gets the Excel options, including three page-layout flags. Every other type
        ' goes through the CSV option view and gets only the two shared flags.
        Select Case option_.ExportType
            Case CType(1, grproLib.GRExportType)
                option_.AsE2XLSOption.OnlyExportDetailGrid = gl
                option_.AsE2XLSOption.SupressEmptyLines = jl
                option_.AsE2XLSOption.ExportPageHeaderFooter = False
                option_.AsE2XLSOption.SameAsPrint = False
                option_.AsE2XLSOption.ExportPageBreak = False
            Case Else
                option_.AsE2CSVOption.OnlyExportDetailGrid = gl
                option_.AsE2CSVOption.SupressEmptyLines = jl
        End Select
    End Sub

    ' 获取用户选置的导出类型 
    Private Function GetExportType() As grproLib.GRExportType
        ' Throws if the combo box has no ExportInfo selected; the caller's Catch then logs the
        ' error and ends the export.
        Return DirectCast(cmbExportType.SelectedItem, ExportInfo).ExportType
    End Function
    ''' <summary>
    ''' Pairs a label and a file extension with a Grid++ export type, so one combo item carries all
    ''' three.
    ''' </summary>
    Public Class ExportInfo
        Private exportTypeValue As grproLib.GRExportType
        Private displyTextValue As String
        Private fileExtName As String

        Public Sub New(ByVal DisplayText As String, ByVal ExtFileName As String, _
ByVal ExportType As grproLib.GRExportType)
            displyTextValue = DisplayText
            fileExtName = ExtFileName
            exportTypeValue = ExportType
        End Sub

        Public ReadOnly Property DisplyText() As String
            Get
                Return displyTextValue
            End Get
        End Property

        Public ReadOnly Property ExtFileName() As String
            Get
                Return fileExtName
            End Get
        End Property

        Public ReadOnly Property ExportType() As grproLib.GRExportType
            Get
                Return exportTypeValue
            End Get
        End Property

        ''' <summary>
        ''' Returning the label makes list controls such as cmbExportType show it as the item text.
        ''' </summary>
        Public Overrides Function ToString() As String
            Return displyTextValue
        End Function
    End Class

End Class
