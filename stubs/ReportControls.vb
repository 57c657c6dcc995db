' Stand-in for the Grid++Report ActiveX viewer and designer (AxgrproLib.AxGRPrintViewer,
' AxgrdesLib.AxGRDesigner) and the designer's enums (grdesLib). They are plain UserControls, not
' AxHost (an AxHost control ends the process under Mono when its form is shown); OcxState and
' BeginInit/EndInit only accept what the designer files set. The viewer and the designer's
' preview mode (ViewMode 4) show the report's header texts and detail rows; the designer's other
' modes show a grid of the report's boxes whose edits Post() writes back.

Namespace Global.grdesLib

    Public Enum GRDesignerViewMode
        GRDesignerTemplate = 1
        gvPage = 2
        GRDesignerPreview = 4
        gvPreview = 4
    End Enum

    Public Enum GRDesignerViewStyle
        vsDefault
        vsImageNotTile
        gsRulerNoExtenders
        gsAllExtenders
    End Enum

End Namespace

Namespace Global.AxgrproLib

    ''' <summary>查看器和设计器共用：保存设计文件给的属性，显示预览。</summary>
    Public Class 报表控件
        Inherits UserControl
        Implements System.ComponentModel.ISupportInitialize

        Public Property OcxState As AxHost.State
        Public Property ShowToolbar As Boolean
        Public Property Report As grproLib.GridppReport

        Friend Sub 显示预览()
            Controls.Clear()
            Dim 明细 As List(Of String()) = Report.明细行()
            Dim 表格 As New DataGridView With {.Dock = DockStyle.Fill, .ReadOnly = True, .AllowUserToAddRows = False, .ColumnCount = 明细(0).Length}
            For i As Integer = 0 To 明细(0).Length - 1
                表格.Columns(i).HeaderText = 明细(0)(i)
            Next
            For Each 行 In 明细.Skip(1)
                表格.Rows.Add(行)
            Next
            Dim 表头 As New TextBox With {.Dock = DockStyle.Top, .Multiline = True, .ReadOnly = True, .ScrollBars = ScrollBars.Vertical,
                .Lines = Report.表头文字().ToArray(), .Height = 100}
            Controls.Add(表格)
            Controls.Add(表头)
        End Sub

        Public Sub BeginInit() Implements System.ComponentModel.ISupportInitialize.BeginInit
        End Sub

        Public Sub EndInit() Implements System.ComponentModel.ISupportInitialize.EndInit
        End Sub
    End Class

    Public Class AxGRPrintViewer
        Inherits 报表控件

        Public Sub Start()
            显示预览()
        End Sub
    End Class

End Namespace

Namespace Global.AxgrdesLib

    Public Class AxGRDesigner
        Inherits AxgrproLib.报表控件

        Private 模式 As grdesLib.GRDesignerViewMode = grdesLib.GRDesignerViewMode.GRDesignerTemplate
        Private 设计表 As DataGridView
        Public Property ViewStyle As grdesLib.GRDesignerViewStyle

        Public Property ViewMode As grdesLib.GRDesignerViewMode
            Get
                Return 模式
            End Get
            Set(ByVal value As grdesLib.GRDesignerViewMode)
                模式 = value
                Reload()
            End Set
        End Property

        Public Sub Reload()
            If Report Is Nothing Then Return
            If 模式 = grdesLib.GRDesignerViewMode.GRDesignerPreview Then
                显示预览()
            Else
                Controls.Clear()
                设计表 = New DataGridView With {.Dock = DockStyle.Fill, .AllowUserToAddRows = False,
                    .DataSource = Report.表头列表.SelectMany(Function(h) h.Controls.列表).ToList()}
                Controls.Add(设计表)
            End If
        End Sub

        Public Sub Post()
            If 设计表 IsNot Nothing Then 设计表.EndEdit()
        End Sub
    End Class

End Namespace
