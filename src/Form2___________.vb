''' <summary>
''' Dialog for adding or editing a row of the 发票记录 table. When 修改 is False, confirming inserts a
''' row, shows a message and resets the form for the next entry. When 修改 is True and 修改ID is set
''' before the form loads, Load fills the controls from that row, and confirming runs an update and
''' closes the dialog with OK. SQL is built by concatenating strings: text fields are escaped
''' through SQL文本, and whether dates are quoted depends on the FM.HF backend. Errors go to FM.T异常处理.
''' </summary>
Public Class Form2_发票记录_添加新记录


    ''' <summary>
    ''' 修改 and 修改ID are read during Load, so the caller must set them before the form is shown.
    ''' </summary>
    Public 修改 As Boolean = False
    Public 修改ID As Integer = 0



    Private Sub Button1确定添加_Click(sender As System.Object, e As System.EventArgs) Handles Button1确定添加.Click
        Try
            ' An empty supplier stops the save; a supplier can only be filled in through the
            ' picker.
            If TextBox1供应商名称.Text.Trim = "" Then
                MsgBox("请选择一个供应商！", 0, Nothing)
                TextBox1供应商名称.Focus()
                Exit Sub
            End If

            Dim A供应商, A订货日期 As String
            A供应商 = ""
            A订货日期 = ""
            Dim A订货金额 As Double = 0
            Dim A开票日期 As String = ""
            Dim A开票金额 As Double = 0
            Dim A备注 As String = ""
            A供应商 = SQL文本(TextBox1供应商名称.Text.Trim)
            ' Assigning the picker's Date to a String converts it implicitly, so the SQL text
            ' takes the date format of the current culture.
            A订货日期 = DateTimePicker1订货日期.Value
            ' The implicit conversion to Double throws on non-numeric text such as "abc", and the
            ' Catch reports the error, so nothing is written.
            A订货金额 = TextBox1订货金额.Text.Trim
            A开票日期 = DateTimePicker1开票日期.Value
            A开票金额 = TextBox1开票金额.Text.Trim
            A备注 = SQL文本(TextBox1备注.Text.Trim)

            ' The formatted string is converted back to a Date, so the text later put into the SQL
            ' comes from the Date's own conversion, not from this pattern.
            Dim A添加时间 As Date = System.DateTime.Now.ToString("yyyy-MM-dd HH:mm:ss")
            Dim A是否提交 As Integer = 0
            If CheckBox1是否开票.Checked Then A是否提交 = 1


            Dim sql As String
            ' Dates are wrapped in single quotes except on MySQL, where FGBH is empty and the
            ' dates are written unquoted.
            Dim FGBH As String = "'"
            If FM.HF = FM.选择后端数据库.MySQL数据库 Then FGBH = ""


            If 修改 Then
                ' The update leaves 添加日期 untouched and keys on 修改ID.
                sql = "update 发票记录 set 订货日期=" & FGBH & A订货日期 & FGBH & ",开票日期=" & FGBH & A开票日期 & FGBH & ",供应商='" & A供应商 & "',订货金额=" & A订货金额 & ",开票金额=" & A开票金额 & ",是否开票=" & A是否提交 & ",备注='" & A备注 & "' where 发票ID=" & 修改ID
                FM.ExecSQL(sql)
                修改 = False
                修改ID = 0
                ' Setting DialogResult on a modal form closes it.
                Me.DialogResult = System.Windows.Forms.DialogResult.OK
                Exit Sub
            End If

            sql = "insert into 发票记录( 添加日期 , 订货日期 , 开票日期   ,供应商  , 订货金额 ,开票金额  , 是否开票 ,备注 ) values (" & FGBH & A添加时间 & FGBH & "," & FGBH & A订货日期 & FGBH & "," & FGBH & A开票日期 & FGBH & ",'" & A供应商 & "' ," & A订货金额 & "," & A开票金额 & "," & A是否提交 & ",'" & A备注 & "')"
            FM.ExecSQL(sql)

            MsgBox("添加成功！", 0, Nothing)
            Call Button1重置表单_Click(Button1重置表单, Nothing)

        Catch ex As Exception
            FM.T异常处理(ex)
        End Try
    End Sub

    ''' <summary>
    ''' Doubles each single quote, so O'Neil becomes O''Neil. On MySQL, backslashes are doubled
    ''' first, since MySQL reads them as escapes.
    ''' </summary>
    Private Function SQL文本(ByVal s As String) As String
        If FM.HF = FM.选择后端数据库.MySQL数据库 Then s = s.Replace("\", "\\")
        Return s.Replace("'", "''")
    End Function

    Private Sub PictureBox1选择供应商_Click(sender As System.Object, e As System.EventArgs) Handles PictureBox1选择供应商.Click
        Try
            ' The name is cleared first, so cancelling the picker leaves it empty and confirming
            ' will refuse.
            TextBox1供应商名称.Text = ""
            Dim newMsg As 选择供应商 = New 选择供应商
            newMsg.X = Me.Left + TextBox1供应商名称.Location.X
            ' Places the picker 46 pixels below the supplier box.
            newMsg.Y = Me.Top + TextBox1供应商名称.Location.Y + 46
            Dim Result As DialogResult = newMsg.ShowDialog

            If Result = System.Windows.Forms.DialogResult.OK Then
                TextBox1供应商名称.Text = newMsg.选择供应商的名称
            End If
        Catch ex As Exception
            FM.T异常处理(ex)
        End Try
    End Sub

    Private Sub Form2_发票记录_添加新记录_Load(sender As System.Object, e As System.EventArgs) Handles MyBase.Load
        Try

            DateTimePicker1订货日期.Format = DateTimePickerFormat.Custom
            DateTimePicker1订货日期.CustomFormat = "yyyy-MM-dd"
            DateTimePicker1订货日期.Value = (System.DateTime.Now.ToString("yyyy-MM-dd"))
            DateTimePicker1开票日期.Format = DateTimePickerFormat.Custom
            DateTimePicker1开票日期.CustomFormat = "yyyy-MM-dd"
            DateTimePicker1开票日期.Value = (System.DateTime.Now.ToString("yyyy-MM-dd"))

            If Me.修改 Then


                ' If no row matches, the controls keep their defaults, yet confirming still runs
                ' the update.
                Dim dt As DataTable = FM.SetDataTable("select * from 发票记录 where 发票ID=" & 修改ID)
                If dt.Rows.Count > 0 Then
                    TextBox1供应商名称.Text = dt.Rows(0).Item("供应商").ToString
                    DateTimePicker1订货日期.Value = dt.Rows(0).Item("订货日期").ToString
                    DateTimePicker1开票日期.Value = dt.Rows(0).Item("开票日期").ToString

                    TextBox1订货金额.Text = dt.Rows(0).Item("订货金额").ToString
                    TextBox1开票金额.Text = dt.Rows(0).Item("开票金额").ToString


                    TextBox1备注.Text = dt.Rows(0).Item("备注").ToString

                    ' A stored "0" leaves the box unchecked; any other value checks it.
                    If dt.Rows(0).Item("是否开票").ToString = "0" Then

                    Else
                        CheckBox1是否开票.Checked = True
                    End If

                    Button1确定添加.Text = "修改完毕"
                    ' Reset is hidden in edit mode.
                    Button1重置表单.Visible = False

                End If
            End If


        Catch ex As Exception
            FM.T异常处理(ex)
            ' If loading fails in edit mode, confirming is disabled so a partly filled form cannot
            ' overwrite the row.
            If Me.修改 Then Button1确定添加.Enabled = False
        End Try
    End Sub

    Private Sub Button1重置表单_Click(sender As System.Object, e As System.EventArgs) Handles Button1重置表单.Click
        Try
            TextBox1供应商名称.Text = ""
            DateTimePicker1订货日期.Value = (System.DateTime.Now.ToString("yyyy-MM-dd"))
            ' The amounts reset to "0" so the Double conversion succeeds if the user leaves them
            ' unchanged.
            TextBox1订货金额.Text = "0"
            DateTimePicker1开票日期.Value = (System.DateTime.Now.ToString("yyyy-MM-dd"))
            TextBox1开票金额.Text = "0"
            TextBox1备注.Text = ""
            CheckBox1是否开票.Checked = False
        Catch ex As Exception
            FM.T异常处理(ex)
        End Try
    End Sub
End Class
