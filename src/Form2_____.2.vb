' Hosts a label report template in a designer control so the user can edit it, preview it, save
' it, print it once, or print several tables in a batch, each with its own copy count. Callers set
' sql语句, 模板路径 and optionally 按数量打印 before the form loads. Form2_Load binds the template to the
' connection and query, then 读取报表 pulls page settings from the INI file into the fields below and
' applies them to the report. The 设计视图或预览 field makes the edit and preview buttons take turns.
Imports grproLib
Public Class Form2_打印标签
    Dim Report1 As New GridppReport                    '新建报表
    Public sql语句 As String = ""               '记录SQL语句
    Public 模板路径 As String = ""              '记录模板路径
    ''' <summary>
    ''' Comma-separated entries of the form "table/copies", for example "A/3,B/5". When it holds
    ''' non-whitespace text, the batch print button is shown.
    ''' </summary>
    Public 按数量打印 As String = "" '按数量打印
    Sub New()
        ' 此调用是设计器所必需的。
        InitializeComponent()
        ' 在 InitializeComponent() 调用之后添加任何初始化。
    End Sub
    ''' <summary>
    ''' The margins and paper size stay 0 until 读取配置 fills them. The designer layout (读取报表 and the
    ''' batch loop) and the printer margins (开始打印) both read these values.
    ''' </summary>
    Dim 左边边距 As Double = 0
    Dim 右边边距 As Double = 0
    Dim 上边边距 As Double = 0
    Dim 下边边距 As Double = 0
    Dim 纸张宽度 As Double = 0
    Dim 纸张长度 As Double = 0
    ''' <summary>
    ''' Only the exact text "横向" gives orientation 2. Any other value gives 1.
    ''' </summary>
    Dim 纸张横向纸张 As String = "横向"
    ''' <summary>
    ''' Holds either "设计视图" or "编辑模板". The edit and preview buttons each act only in one state and
    ''' switch it to the other.
    ''' </summary>
    Dim 设计视图或预览 As String = "设计视图"
    ''' <summary>
    ''' Reads what Form2_标签页面设置 writes. Each key keeps its current value when the INI entry is empty. A non-numeric entry throws and
    ''' is swallowed, so the keys after it are not read and keep their earlier values.
    ''' </summary>
    Public Sub 读取配置()
        Try
            If 公共函数.读取INI("标签页面设置", "方向", "", 公共函数.配置文件路径).ToString <> "" Then
                纸张横向纸张 = 公共函数.读取INI("标签页面设置", "方向", "", 公共函数.配置文件路径).ToString
            End If
            If 公共函数.读取INI("标签页面设置", "宽度", "", 公共函数.配置文件路径).ToString <> "" Then
                纸张宽度 = 公共函数.读取INI("标签页面设置", "宽度", "", 公共函数.配置文件路径).ToString
            End If
            If 公共函数.读取INI("标签页面设置", "高度", "", 公共函数.配置文件路径).ToString <> "" Then
                纸张长度 = 公共函数.读取INI("标签页面设置", "高度", "", 公共函数.配置文件路径).ToString
            End If
            If 公共函数.读取INI("标签页面设置", "左边距", "", 公共函数.配置文件路径).ToString <> "" Then
                左边边距 = 公共函数.读取INI("标签页面设置", "左边距", "", 公共函数.配置文件路径).ToString
            End If
            If 公共函数.读取INI("标签页面设置", "下边距", "", 公共函数.配置文件路径).ToString <> "" Then
                下边边距 = 公共函数.读取INI("标签页面设置", "下边距", "", 公共函数.配置文件路径).ToString
            End If
            If 公共函数.读取INI("标签页面设置", "上边距", "", 公共函数.配置文件路径).ToString <> "" Then
                上边边距 = 公共函数.读取INI("标签页面设置", "上边距", "", 公共函数.配置文件路径).ToString
            End If
            If 公共函数.读取INI("标签页面设置", "右边距", "", 公共函数.配置文件路径).ToString <> "" Then
                右边边距 = 公共函数.读取INI("标签页面设置", "右边距", "", 公共函数.配置文件路径).ToString
            End If
        Catch ex As Exception
        End Try
    End Sub
    Private Sub Form2_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try
            ' Otherwise the batch button keeps the visibility set in the designer.
            If 按数量打印.Trim <> "" Then
                Button按数量份数打印.Visible = True
            End If
            ' Connection and query are set after loading, so they apply to the detail grid of the
            ' template just loaded.
            Report1.LoadFromFile(模板路径) '读取标准模板
            ' For this database type the stored connection string is used as is. Any other type
            ' gets a string built by 获取连接字符串.
            If 数据库处理.数据库类型.Trim = "<数据库类型>" Then
                Report1.DetailGrid.Recordset.ConnectionString = 数据库处理.连接字符串
            Else
                Report1.DetailGrid.Recordset.ConnectionString = 数据库处理.获取连接字符串()
            End If
            Report1.DetailGrid.Recordset.QuerySQL = sql语句
            读取报表()

        Catch ex As Exception
            公共函数.错误处理(ex)
        End Try
    End Sub
#Region "读取报表"
    Public Sub 读取报表()
        Try
            读取配置()

            ' 读取配置 runs first, so width and height reflect the latest INI values, or 0 if the INI
            ' has never set them.
            Dim page_width As Double = Convert.ToDouble(纸张宽度)
            Dim page_high As Double = Convert.ToDouble(纸张长度)
            ' When Unit is 2, width and height are divided by 2.54, so a width of 10 becomes about
            ' 3.94. The margins below are passed on without this division.
            If Report1.Unit = 2 Then
                page_width = page_width / 2.54
                page_high = page_high / 2.54
            End If

            Report1.PrintAsDesignPaper = True   '设置设计器显示的纸张大小与实际打印纸张大小一致’横向设置 
            Report1.PrintToStretch = False '设置设计器显示的纸张大小与实际打印纸张大小一致
            '------------------------------------------
            '纸张大小参数 
            ' 0-A3   8-A4小  9-A4    
            ' 10-A5   12-B5(JIS)   13-B5(ISO)   11-A6   1-Letter   5-Legal
            Report1.DesignPaperSize = 256 '设置设计器的打印纸张大小为自定义的大小
            '--------------------------------------
            '设置设计器的打印纸张大小为自定义的大小 0.15=15mm


            Report1.DesignPaperWidth = page_width
            Report1.DesignPaperLength = page_high
            If 纸张横向纸张 = "横向" Then
                Report1.DesignPaperOrientation = 2
            Else
                Report1.DesignPaperOrientation = 1
            End If
            Report1.DesignLeftMargin = 左边边距
            Report1.DesignBottomMargin = 下边边距
            Report1.DesignTopMargin = 上边边距
            Report1.DesignRightMargin = 右边边距

            ' The report is assigned and reloaded before the view properties are set, so the
            ' designer shows the new page layout.
            AxGRDesigner1.Report = Report1
            AxGRDesigner1.Reload()
            AxGRDesigner1.ViewStyle = 15
            AxGRDesigner1.ViewMode = 4
        Catch ex As Exception
            公共函数.错误处理(ex)
        End Try
    End Sub
#End Region
    Private Sub Button1编辑模板_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1编辑模板.Click
        Try
            ' Editing is allowed only in the "设计视图" state. It switches the designer to ViewMode 1
            ' and sets the state to "编辑模板", so a second click shows the message instead.
            If 设计视图或预览 = "设计视图" Then
                AxGRDesigner1.ViewStyle = 15
                AxGRDesigner1.ViewMode = 1

                设计视图或预览 = "编辑模板"
            Else
                MsgBox("请先保存模板后编辑模板")
                Exit Sub
            End If
        Catch ex As Exception
            公共函数.错误处理(ex)
        End Try
    End Sub

    Private Sub Button1保存模板_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1保存模板.Click

        Try
            ' With an empty path nothing is saved and no message appears.
            If 模板路径 <> "" Then

                ' Post must come before SaveToFile, or changes made in the designer would not
                ' reach the saved file.
                AxGRDesigner1.Post()  '将设计状态写入报表
                Report1.SaveToFile(模板路径)
                MsgBox("模板保存成功")

            End If
        Catch ex As Exception
            公共函数.错误处理(ex)
        End Try

    End Sub

    Private Sub Button1打印预览_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1打印预览.Click
        Try
            ' Preview is allowed only after editing. It sets ViewStyle 4 and ViewMode 4 and
            ' returns the state to "设计视图", which enables the edit button again.
            If 设计视图或预览 = "编辑模板" Then
                AxGRDesigner1.ViewStyle = 4
                AxGRDesigner1.ViewMode = 4
                设计视图或预览 = "设计视图"
            Else
                MsgBox("请先编辑模板后再打印预览")
                Exit Sub
            End If
        Catch ex As Exception
            公共函数.错误处理(ex)
        End Try
    End Sub

    Private Sub Button1开始打印_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1开始打印.Click
        Try
            ' The fields are not re-read here, so the values come from the last 读取配置 call, made on
            ' load or after page setup.
            If 纸张横向纸张 = "横向" Then
                Report1.DesignPaperOrientation = 2
            Else
                Report1.DesignPaperOrientation = 1
            End If
            Dim page_width As Double = Convert.ToDouble(纸张宽度)
            Dim page_high As Double = Convert.ToDouble(纸张长度)
            If Report1.Unit = 2 Then
                page_width = page_width / 2.54
                page_high = page_high / 2.54
            End If

            Report1.PrintAsDesignPaper = True   '设置设计器显示的纸张大小与实际打印纸张大小一致’横向设置 
            Report1.PrintToStretch = False '设置设计器显示的纸张大小与实际打印纸张大小一致
            '------------------------------------------
            '纸张大小参数 
            ' 0-A3   8-A4小  9-A4    
            ' 10-A5   12-B5(JIS)   13-B5(ISO)   11-A6   1-Letter   5-Legal
            Report1.DesignPaperSize = 256 '设置设计器的打印纸张大小为自定义的大小
            '--------------------------------------
            '设置设计器的打印纸张大小为自定义的大小 0.15=15mm


            Report1.DesignPaperWidth = page_width
            Report1.DesignPaperLength = page_high

            ' This path sets the margins on the printer, while the other paths set the design
            ' margins.
            Report1.Printer.LeftMargin = 左边边距
            Report1.Printer.BottomMargin = 下边边距
            Report1.Printer.TopMargin = 上边边距
            Report1.Printer.RightMargin = 右边边距
            Report1.Print(True) '标准打印过程，显示打印设置对话框
            ' The form closes once Print returns. An exception before this point skips the close
            ' and goes to 错误处理.
            Me.Close()

        Catch ex As Exception
            公共函数.错误处理(ex)
        End Try
    End Sub
#Region "标签页面设置"
    Private Sub Button页面设置_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button页面设置.Click
        Try
            ' After the modal dialog closes, 读取报表 re-reads the INI and reapplies the page layout.
            ' ViewMode is then set to 2 and back to 4, the mode 读取报表 leaves it in.
            Dim fm2 As New Form2_标签页面设置
            fm2.ShowDialog()
            读取报表()
            AxGRDesigner1.ViewMode = 2
            AxGRDesigner1.ViewMode = 4
        Catch ex As Exception
            公共函数.错误处理(ex)
        End Try
    End Sub
#End Region
    ''' <summary>
    ''' Set when the button is clicked while it reads "立即停止". The loop checks it only after each
    ''' entry has printed.
    ''' </summary>
    Dim 停止打印 As Boolean = False
    Private Sub Button按数量份数打印_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button按数量份数打印.Click
        Try

            ' The button text also serves as the mode: any text other than "立即停止" starts a batch,
            ' and "立即停止" sets the stop flag and restores the label.
            If Button按数量份数打印.Text.Trim <> "立即停止" Then
                Button按数量份数打印.Text = "立即停止"
                读取配置()
                ' "A/3,B/5" splits into "A/3" and "B/5". Each of those splits on "/" into a table
                ' name and a copy count, so table A prints 3 copies and then table B prints 5.
                Dim sql() As String = 按数量打印.Split(",")
                Dim i As Integer
                For i = 0 To sql.Length - 1
                    Dim sql01() As String = sql(i).Split("/")
                    ' An entry with a blank table name, such as an empty piece left by a trailing
                    ' comma, prints nothing.
                    If sql01(0).ToString.Trim <> "" Then
                        ' Each entry replaces the form's query with a select of the whole named
                        ' table.
                        Report1.DetailGrid.Recordset.QuerySQL = " Select * from " & sql01(0)
                        ' The page layout is re-applied for every entry, using the values 读取配置
                        ' read when the batch started.
                        Dim page_width As Double = Convert.ToDouble(纸张宽度)
                        Dim page_high As Double = Convert.ToDouble(纸张长度)
                        If Report1.Unit = 2 Then
                            page_width = page_width / 2.54
                            page_high = page_high / 2.54
                        End If

                        Report1.PrintAsDesignPaper = True   '设置设计器显示的纸张大小与实际打印纸张大小一致’横向设置 
                        Report1.PrintToStretch = False '设置设计器显示的纸张大小与实际打印纸张大小一致
                        '------------------------------------------
                        '纸张大小参数 
                        ' 0-A3   8-A4小  9-A4    
                        ' 10-A5   12-B5(JIS)   13-B5(ISO)   11-A6   1-Letter   5-Legal
                        Report1.DesignPaperSize = 256 '设置设计器的打印纸张大小为自定义的大小
                        '--------------------------------------
                        '设置设计器的打印纸张大小为自定义的大小 0.15=15mm


                        Report1.DesignPaperWidth = page_width
                        Report1.DesignPaperLength = page_high
                        If 纸张横向纸张 = "横向" Then
                            Report1.DesignPaperOrientation = 2
                        Else
                            Report1.DesignPaperOrientation = 1
                        End If
                        Report1.DesignLeftMargin = 左边边距
                        Report1.DesignBottomMargin = 下边边距
                        Report1.DesignTopMargin = 上边边距
                        Report1.DesignRightMargin = 右边边距

                        AxGRDesigner1.Report = Report1
                        AxGRDesigner1.Reload()
                        AxGRDesigner1.ViewStyle = 15
                        AxGRDesigner1.ViewMode = 4
                        ' The text after "/" is converted to the copy count. An entry without "/"
                        ' throws, which sends control to 错误处理, ends the batch and leaves the form
                        ' open.
                        Report1.Printer.Copies = sql01(1)
                        ' Prints without the settings dialog that 开始打印 shows.
                        Report1.Print(False)
                        If 停止打印 = True Then
                            Exit For
                        End If
                    End If
                Next
                ' Reached after the last entry or after a stop, and closes the form in both cases.
                Me.Close()
            Else
                停止打印 = True
                Button按数量份数打印.Text = "按数量份数打印"
            End If


        Catch ex As Exception
            公共函数.错误处理(ex)
        End Try
    End Sub
End Class
