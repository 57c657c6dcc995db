' Part of the product selection form that handles column mapping for a spreadsheet import. It
' restores remembered column choices from the "ImportColumns" settings section, lists the
' worksheet names of a chosen workbook through OLE DB, and shows imported rows in the batch import
' grid. GetExcelTableNames empties the column combo boxes it clears, so any remembered texts must
' be applied by 读取列记录 after the combo boxes are filled, not before.
Imports System.Data.OleDb
Imports norrivan.VbCommClass
Partial Public Class 产品选择
    Inherits System.Windows.Forms.Form

#Region "导入Excel文件"
    ''' <summary>
    ''' Passed as the last argument to every GetINI call in 读取列记录, so all saved mappings come from
    ''' the same source.
    ''' </summary>
    Dim cWGPhpKxvO As String
#End Region
#Region "自定义字段 导入数据"
    ''' <summary>
    ''' Each key is read twice, once to test and once to assign. A blank or missing value leaves the
    ''' combo box's current text as it is, so a saved mapping never erases a choice with an empty
    ''' string. Any exception is swallowed silently, which leaves the remaining fields unrestored.
    ''' </summary>
    Public Sub 读取列记录()
        Try
            If GetINI("ImportColumns", "商品名称", "", cWGPhpKxvO).ToString.Trim <> "" Then
                ComboBox商品名称.Text = GetINI("ImportColumns", "商品名称", "", cWGPhpKxvO).ToString.Trim
            End If
            If GetINI("ImportColumns", "编码", "", cWGPhpKxvO).ToString.Trim <> "" Then
                ComboBox编码.Text = GetINI("ImportColumns", "编码", "", cWGPhpKxvO).ToString.Trim
            End If
            If GetINI("ImportColumns", "单价", "", cWGPhpKxvO).ToString.Trim <> "" Then
                ComboBox单价.Text = GetINI("ImportColumns", "单价", "", cWGPhpKxvO).ToString.Trim
            End If
            If GetINI("ImportColumns", "出库价", "", cWGPhpKxvO).ToString.Trim <> "" Then
                ComboBox1出库价.Text = GetINI("ImportColumns", "出库价", "", cWGPhpKxvO).ToString.Trim
            End If
            If GetINI("ImportColumns", "单位", "", cWGPhpKxvO).ToString.Trim <> "" Then
                ComboBox单位.Text = GetINI("ImportColumns", "单位", "", cWGPhpKxvO).ToString.Trim
            End If
            If GetINI("ImportColumns", "类别", "", cWGPhpKxvO).ToString.Trim <> "" Then
                ComboBox1类别.Text = GetINI("ImportColumns", "类别", "", cWGPhpKxvO).ToString.Trim
            End If
            If GetINI("ImportColumns", "库存", "", cWGPhpKxvO).ToString.Trim <> "" Then
                ComboBox库存.Text = GetINI("ImportColumns", "库存", "", cWGPhpKxvO).ToString.Trim
            End If
            If GetINI("ImportColumns", "规格", "", cWGPhpKxvO).ToString.Trim <> "" Then
                ComboBox规格.Text = GetINI("ImportColumns", "规格", "", cWGPhpKxvO).ToString.Trim
            End If
            If GetINI("ImportColumns", "报警数", "", cWGPhpKxvO).ToString.Trim <> "" Then
                ComboBox报警数.Text = GetINI("ImportColumns", "报警数", "", cWGPhpKxvO).ToString.Trim
            End If
            ' This is the only setting written into a text box rather than a combo box.
            If GetINI("ImportColumns", "批量导入报警数", "", cWGPhpKxvO).ToString.Trim <> "" Then
                TextBox1批量导入报警数.Text = GetINI("ImportColumns", "批量导入报警数", "", cWGPhpKxvO).ToString.Trim
            End If


            If GetINI("ImportColumns", "助记码", "", cWGPhpKxvO).ToString.Trim <> "" Then
                ComboBox助记码.Text = GetINI("ImportColumns", "助记码", "", cWGPhpKxvO).ToString.Trim
            End If
            If GetINI("ImportColumns", "条码", "", cWGPhpKxvO).ToString.Trim <> "" Then
                ComboBox条码.Text = GetINI("ImportColumns", "条码", "", cWGPhpKxvO).ToString.Trim
            End If
            If GetINI("ImportColumns", "备注", "", cWGPhpKxvO).ToString.Trim <> "" Then
                ComboBox备注.Text = GetINI("ImportColumns", "备注", "", cWGPhpKxvO).ToString.Trim
            End If


            If GetINI("ImportColumns", "自定义1", "", cWGPhpKxvO).ToString.Trim <> "" Then
                ComboBox1_导入_自定义1.Text = GetINI("ImportColumns", "自定义1", "", cWGPhpKxvO).ToString.Trim
            End If
            If GetINI("ImportColumns", "自定义2", "", cWGPhpKxvO).ToString.Trim <> "" Then
                ComboBox1_导入_自定义2.Text = GetINI("ImportColumns", "自定义2", "", cWGPhpKxvO).ToString.Trim
            End If
            If GetINI("ImportColumns", "自定义3", "", cWGPhpKxvO).ToString.Trim <> "" Then
                ComboBox1_导入_自定义3.Text = GetINI("ImportColumns", "自定义3", "", cWGPhpKxvO).ToString.Trim
            End If
            If GetINI("ImportColumns", "自定义4", "", cWGPhpKxvO).ToString.Trim <> "" Then
                ComboBox1_导入_自定义4.Text = GetINI("ImportColumns", "自定义4", "", cWGPhpKxvO).ToString.Trim
            End If
            If GetINI("ImportColumns", "自定义5", "", cWGPhpKxvO).ToString.Trim <> "" Then
                ComboBox1_导入_自定义5.Text = GetINI("ImportColumns", "自定义5", "", cWGPhpKxvO).ToString.Trim
            End If
            If GetINI("ImportColumns", "自定义6", "", cWGPhpKxvO).ToString.Trim <> "" Then
                ComboBox1_导入_自定义6.Text = GetINI("ImportColumns", "自定义6", "", cWGPhpKxvO).ToString.Trim
            End If


            If GetINI("ImportColumns", "产品图片地址", "", cWGPhpKxvO).ToString.Trim <> "" Then
                ComboBox1产品图片地址.Text = GetINI("ImportColumns", "产品图片地址", "", cWGPhpKxvO).ToString.Trim
            End If
            If GetINI("ImportColumns", "商品ID", "", cWGPhpKxvO).ToString.Trim <> "" Then
                ComboBox1商品ID.Text = GetINI("ImportColumns", "商品ID", "", cWGPhpKxvO).ToString.Trim
            End If

        Catch ex As Exception
        End Try
    End Sub
    ''' <summary>
    ''' Does nothing when the file does not exist. The column lists are emptied before the sheet
    ''' list is rebuilt, so columns from a previous workbook cannot stay selectable.
    ''' </summary>
    Public Sub GetExcelTableNames(ByVal excelFileName As String)
        Try
            If System.IO.File.Exists(excelFileName) Then
                ' Saved before the items are cleared so the user's earlier sheet choice can be
                ' restored after reloading.
                Dim lastText = ComboBox1表名.Text.Trim
                ComboBox1表名.Items.Clear()
                ComboBox商品名称.Items.Clear()
                ComboBox报警数.Items.Clear()
                ComboBox备注.Items.Clear()
                ComboBox编码.Items.Clear()
                ComboBox单价.Items.Clear()
                ComboBox1出库价.Items.Clear()
                ComboBox库存.Items.Clear()
                ComboBox条码.Items.Clear()
                ComboBox助记码.Items.Clear()
                ComboBox1产品图片地址.Items.Clear()
                ComboBox1商品ID.Items.Clear()

                ComboBox1_导入_自定义1.Items.Clear()
                ComboBox1_导入_自定义2.Items.Clear()
                ComboBox1_导入_自定义3.Items.Clear()
                ComboBox1_导入_自定义4.Items.Clear()
                ComboBox1_导入_自定义5.Items.Clear()
                ComboBox1_导入_自定义6.Items.Clear()

                ' The header flag becomes HDR in the connection string. With "No", the first row
                ' is read as data.
                Dim i_AsString字段标题 = "Yes"
                If Not CheckBox1第一行为标题.Checked Then
                    i_AsString字段标题 = "No"
                End If
                ' IMEX=1 makes the provider read mixed-type columns as text instead of dropping
                ' values that do not match the guessed type.
                Dim connectionString As String = "Provider=Microsoft.ACE.OLEDB.12.0;Data Source=" & excelFileName & ";Extended Properties='Excel 12.0;HDR=" & i_AsString字段标题 & ";IMEX=1';"

                ' A name ending in ".xls" switches to the Jet 4.0 / Excel 8.0
                ' connection string.
                If excelFileName.EndsWith(".xls") Then
                    ' EndsWith here is case-sensitive. For example, "a.xlsx" keeps the ACE string,
                    ' while "a.xls" switches to Jet, and "A.XLS" stays on ACE.
                    connectionString = "Provider=Microsoft.Jet.OLEDB.4.0;Data Source=" & excelFileName & ";Extended Properties='Excel 8.0;HDR=" & i_AsString字段标题 & ";IMEX=1';"
                End If

                ' A path containing this marker gets a single placeholder item, and no connection
                ' is opened.
                If excelFileName.Contains("*没有指定Excel文件") Then
                    ComboBox1表名.Items.Add("没有指定Excel文件")
                Else

                    Using connection As OleDbConnection = New OleDbConnection(connectionString)
                        connection.Open()
                        ' With no restrictions, the Tables schema returns every table the provider
                        ' exposes, in provider order.
                        Dim schemaTable As DataTable = connection.GetOleDbSchemaTable(OleDbSchemaGuid.Tables, Nothing)

                        For i As Integer = 0 To schemaTable.Rows.Count - 1
                            ' Column 2 of the OLE DB Tables schema is TABLE_NAME, which holds the
                            ' sheet or range name.
                            ComboBox1表名.Items.Add(schemaTable.Rows(i)(2).ToString.Trim)
                        Next
                    End Using
                End If

                ' If no names were added, this throws. The Catch below logs the exception, and the
                ' saved text is not restored.
                ComboBox1表名.SelectedIndex = 0
                ' Setting Text afterwards overrides index 0, so reopening the same workbook keeps
                ' the previously chosen sheet.
                If lastText <> "" Then
                    ComboBox1表名.Text = lastText
                End If
            End If
        Catch ex As Exception
            WriteErr(ex)
            ' Every exception is logged, but only invalid-path messages are also shown to the
            ' user, with guidance added.
            If ex.Message.ToString.Contains("不是有效的路径") Then
                MsgBox(ex.Message.ToString & "，请选择Excel路径，并且点击下面Excel表格里的数据，然后读取表列。")
            End If
        End Try
    End Sub
#End Region
    Public Sub 邦定数据(ByVal dt As DataTable)
        Try
            ' Clearing the source first makes the grid rebind even when the same DataTable
            ' instance is passed again, so its columns are regenerated.
            Me.DataGridView2批量导入.DataSource = Nothing
            Me.DataGridView2批量导入.DataSource = dt
        Catch ex As Exception
            WriteErr(ex)
        End Try
    End Sub
End Class
