' Form1 code that brands the window, reads per-column header names, visibility and display order
' for three grids, owner-draws tabs with a close box and closes them on click, and hides the form
' to the tray on minimize. 重命名列 changes HeaderText before it calls 显示隐藏列, and 显示隐藏列 finds columns
' by HeaderText, so the renamed headers are what visibility is matched against. The fields
' Column_layout and 当前帐套 are passed as the fourth argument to 正式版startup. Resize always ends by
' running the two total-width routines.
Imports System.Data.OleDb
Imports Microsoft.Win32
Imports grproLib
Imports System.Data.SqlClient

Partial Public Class Form1
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' File path checked with FileExists before the three display-order passes in 重命名列 run; it is
    ''' also handed to 正式版startup there.
    ''' </summary>
    Dim Column_layout As String
    ''' <summary>
    ''' Passed as the fourth argument to 正式版startup when 重命名列 reads each column's visibility flag.
    ''' </summary>
    Dim 当前帐套 As String

    ''' <summary>
    ''' A Nothing name throws on Trim and is reported through 错误, so the caption stays unchanged.
    ''' </summary>
    Public Sub 自定义软件名称(name As String)
        Try
            name = name.Trim
            ' A non-blank name replaces the decoded default text inside the current caption, so
            ' the caption must still contain that text for the Replace to have an effect. The
            ' status label is hidden only on this branch.
            If name.Trim <> "" Then
                Label1导航标题.Text = name
                Me.Text = Me.Text.Replace(解密字符串("12GDV1hyMVUgOFi2LMf/O0+N4UiTHhqlq7YM", 解密("ltYoDw+VoOMVJ7zD0Flv4w==")), name)
                NotifyIcon1.Text = name
                ToolStripStatusLabel1振剑软件.Visible = False
            Else
                Dim 默认名称 As String
                默认名称 = 解密字符串("12GDV1hyMVUgOFi2LMf/O0+N4UiTHhqlq7YM", 解密("ltYoDw+VoOMVJ7zD0Flv4w=="))
                Label1导航标题.Text = 默认名称

                ' In the blank-name branch the caption is restored the other way round. Whatever
                ' 正式版startup returns for _版本号 is swapped back to the default name, and an empty
                ' result leaves the caption as it is.
                If 正式版startup("WddkrjXzcdTw7YCm5qdzjQ==", "TbaHHg3JyB+z+9t563c3vA==", "", _版本号).ToString <> "" Then
                    Dim str2 As String
                    str2 = 正式版startup("WddkrjXzcdTw7YCm5qdzjQ==", "TbaHHg3JyB+z+9t563c3vA==", "", _版本号).ToString
                    Me.Text = Me.Text.Replace(str2, 默认名称)
                End If

                NotifyIcon1.Text = 默认名称
                ToolStripStatusLabel1振剑软件.Visible = True
            End If

        Catch ex As Exception
            错误(ex)
        End Try
    End Sub

    ''' <summary>
    ''' Runs three header-rename passes, one visibility pass and three display-order passes, each in
    ''' its own Try, so a failure in one grid does not stop the others. The three rename passes have
    ''' empty Catch blocks, so a bad entry silently leaves the rest of that grid unrenamed.
    ''' </summary>
    Public Sub 重命名列()

        Try
            ' The whole settings file is read as one string. Contains is a cheap check on that
            ' string before 取设置值 is called.
            If My.Computer.FileSystem.FileExists(设置文件路径) Then

                Dim 读取界面文件 = My.Computer.FileSystem.ReadAllText(设置文件路径)
                Dim 名称 As String
                Dim 段名称 As String

                名称 = (读取界面文件)

                For i = 0 To Me.DataGridView1入库商品列表.ColumnCount - 1
                    段名称 = (DataGridView1入库商品列表.Columns(i).Name.Replace("_col", ""))

                    If 名称.Contains(段名称) Then
                        Dim newName As String
                        newName = 取设置值(段名称 & "=", "#Identifier-Password#", 名称)

                        If newName.Trim <> "" Then
                            Me.DataGridView1入库商品列表.Columns(i).HeaderText = newName.Trim
                        End If

                    End If
                Next
            End If
        Catch ex As Exception

        End Try

        Try

            If My.Computer.FileSystem.FileExists(设置文件路径) Then

                Dim 读取界面文件 = My.Computer.FileSystem.ReadAllText(设置文件路径)
                Dim 名称 As String
                Dim 段名称 As String

                名称 = (读取界面文件)

                ' This pass is the same as the one above, but for the warning grid, whose column
                ' names end in "_warn".
                For i = 0 To DataGridView1库存报警.ColumnCount - 1
                    段名称 = (DataGridView1库存报警.Columns(i).Name.Replace("_warn", ""))

                    If 名称.Contains(段名称) Then
                        Dim newName As String
                        newName = 取设置值(段名称 & "=", "#Identifier-Password#", 名称)

                        If newName.Trim <> "" Then
                            Me.DataGridView1库存报警.Columns(i).HeaderText = newName.Trim
                        End If

                    End If
                Next
            End If
        Catch ex As Exception

        End Try

        Try

            If My.Computer.FileSystem.FileExists(设置文件路径) Then

                Dim 读取界面文件 = My.Computer.FileSystem.ReadAllText(设置文件路径)
                Dim 名称 As String
                Dim 段名称 As String

                名称 = (读取界面文件)

                ' This pass is the same again, but for the stocktake grid, whose suffix is
                ' "_stock".
                For i = 0 To DataGridView1库存盘点.ColumnCount - 1
                    段名称 = (DataGridView1库存盘点.Columns(i).Name.Replace("_stock", ""))

                    If 名称.Contains(段名称) Then
                        Dim newName As String
                        newName = 取设置值(段名称 & "=", "#Identifier-Password#", 名称)

                        If newName.Trim <> "" Then
                            Me.DataGridView1库存盘点.Columns(i).HeaderText = newName.Trim
                        End If

                    End If
                Next
            End If
        Catch ex As Exception

        End Try

        '   启动的时候把所有符合条件的隐藏起来
        Try

            ' Headers are read after renaming, and each one is passed to 显示隐藏列, which changes
            ' every grid whose header matches, not only this one. Totals, current stock, loss,
            ' gain and the remark column are skipped and keep their designer visibility.
            For i = 0 To DataGridView1入库商品列表.ColumnCount - 1

                Dim 段名称 As String
                段名称 = (DataGridView1入库商品列表.Columns(i).HeaderText.ToString.Replace("_warn", ""))

                If Not 段名称.Contains("合计") And Not 段名称.Contains("现有库存") And Not 段名称.Contains("盘亏") And Not 段名称.Contains("盘盈") And Not (段名称.ToString = "入库备注") Then

                    ' An empty value means the column is shown. A value that CBool cannot parse
                    ' throws, and the empty Catch ends this pass for all the remaining columns.
                    If 正式版startup("WddkrjXzcdTw7YCm5qdzjQ==", 段名称, "", 当前帐套).ToString <> "" Then
                        Dim 真或假 As Boolean = CBool(正式版startup("WddkrjXzcdTw7YCm5qdzjQ==", 段名称, "", 当前帐套).ToString)
                        If 真或假 = True Then 显示隐藏列(段名称, True) Else 显示隐藏列(段名称, False)
                    Else
                        显示隐藏列(段名称, True)
                    End If

                End If
            Next

        Catch ex As Exception

        End Try

        '启动的时候把之前不显示的给隐藏起来

        Try

            If My.Computer.FileSystem.FileExists(Column_layout) Then

                ' Order is keyed by column Name, not by header. Each stored number is parsed with
                ' CInt into DisplayIndex. Setting one DisplayIndex shifts the others, so the final
                ' layout depends on the loop order. A number out of range throws and is reported,
                ' skipping the rest of that grid.
                For i = 0 To DataGridView1入库商品列表.ColumnCount - 1

                    If 正式版startup("WddkrjXzcdTw7YCm5qdzjQ==", DataGridView1入库商品列表.Columns(i).Name, "", Column_layout).ToString <> "" Then
                        DataGridView1入库商品列表.Columns(i).DisplayIndex = CInt(正式版startup("WddkrjXzcdTw7YCm5qdzjQ==", DataGridView1入库商品列表.Columns(i).Name, "", Column_layout).ToString)
                    End If

                Next
            End If
        Catch ex As Exception
            错误(ex)
        End Try

        Try

            If My.Computer.FileSystem.FileExists(Column_layout) Then

                For i = 0 To DataGridView1库存报警.ColumnCount - 1

                    If 正式版startup("WddkrjXzcdTw7YCm5qdzjQ==", DataGridView1库存报警.Columns(i).Name, "", Column_layout).ToString <> "" Then
                        DataGridView1库存报警.Columns(i).DisplayIndex = CInt(正式版startup("WddkrjXzcdTw7YCm5qdzjQ==", DataGridView1库存报警.Columns(i).Name, "", Column_layout).ToString)
                    End If

                Next
            End If
        Catch ex As Exception
            错误(ex)
        End Try

        Try

            If My.Computer.FileSystem.FileExists(Column_layout) Then

                For i = 0 To DataGridView1库存盘点.ColumnCount - 1

                    If 正式版startup("WddkrjXzcdTw7YCm5qdzjQ==", DataGridView1库存盘点.Columns(i).Name, "", Column_layout).ToString <> "" Then
                        DataGridView1库存盘点.Columns(i).DisplayIndex = CInt(正式版startup("WddkrjXzcdTw7YCm5qdzjQ==", DataGridView1库存盘点.Columns(i).Name, "", Column_layout).ToString)
                    End If

                Next
            End If
        Catch ex As Exception
            错误(ex)
        End Try

    End Sub

    ''' <summary>
    ''' Sets Visible on the first column in each of the three grids whose trimmed HeaderText equals
    ''' the trimmed name. Exit For leaves only that grid's loop, so the next grid is still searched.
    ''' </summary>
    Public Sub 显示隐藏列(列名称 As String, 真假 As Boolean)
        Try
            For i As Integer = 0 To DataGridView1入库商品列表.ColumnCount - 1

                Try
                    Dim 段名称 As String
                    段名称 = (CType(DataGridView1入库商品列表.Columns(i), DataGridViewTextBoxColumn).HeaderText.Trim)
                    If 段名称 = 列名称.Trim Then
                        DataGridView1入库商品列表.Columns(i).Visible = 真假
                        Exit For
                    End If
                Catch ex As Exception

                End Try

            Next

            For i As Integer = 0 To DataGridView1库存报警.ColumnCount - 1

                Try
                    Dim 段名称 As String
                    段名称 = (CType(DataGridView1库存报警.Columns(i), DataGridViewTextBoxColumn).HeaderText.Trim)
                    If 段名称 = 列名称.Trim Then
                        DataGridView1库存报警.Columns(i).Visible = 真假
                        Exit For
                    End If
                Catch ex As Exception

                End Try

            Next

            For i As Integer = 0 To DataGridView1库存盘点.ColumnCount - 1

                Try
                    Dim 段名称 As String
                    段名称 = (CType(DataGridView1库存盘点.Columns(i), DataGridViewTextBoxColumn).HeaderText.Trim)
                    If 段名称 = 列名称.Trim Then
                        DataGridView1库存盘点.Columns(i).Visible = 真假
                        Exit For
                    End If
                Catch ex As Exception

                End Try

            Next
        Catch ex As Exception
            错误(ex)
        End Try

    End Sub

    Private Sub DrawTabPage(sender As Object, e As DrawItemEventArgs) Handles TabControl1.DrawItem
        Try
            ' Tab text is drawn bold at offset (2,6) inside the tab's rectangle.
            Dim tabPageRect As Rectangle = TabControl1.GetTabRect(e.Index)
            Using boldFont As Font = New Font(e.Font, FontStyle.Bold)
                e.Graphics.DrawString(Me.TabControl1.TabPages(e.Index).Text,
                          boldFont,
                          SystemBrushes.ControlText,
                          tabPageRect.X + 2, tabPageRect.Y + 6)
            End Using
            ' The 首页 tab gets no close box, and CloseTab refuses to close it.
            If Me.TabControl1.TabPages(e.Index).Text = "首页" Then
                Exit Sub
            End If
            Using closeBrush As Pen = New Pen(Color.White)
                ' The rectangle becomes a 12x12 box near the right edge. For a tab at X=100 with
                ' Width=80, the box starts at X=162 and sits 5 pixels below the tab's top.
                tabPageRect.Offset(tabPageRect.Width - 18, 5)
                tabPageRect.Width = 12
                tabPageRect.Height = 12
                e.Graphics.DrawRectangle(closeBrush, tabPageRect)
            End Using

            Dim selectBrush_color As Color
            selectBrush_color = If(e.State = DrawItemState.Selected, Color.White, Color.White)
            Using selectBrush As Brush = New SolidBrush(selectBrush_color)
                e.Graphics.FillRectangle(selectBrush, tabPageRect)
            End Using

            Using closePen As Pen = New Pen(Color.Black)
                Using aa = New Bitmap(My.Resources.Resources._128)
                    ' The icon is placed at the box's X but at a fixed Y of 7, independent of the
                    ' tab's own Y.
                    Dim polygonPoints As Point = New Point(tabPageRect.X, 7)
                    e.Graphics.DrawImage(aa, polygonPoints)
                End Using
            End Using
        Catch ex As Exception

        End Try

    End Sub

    ''' <summary>
    ''' The hit test uses the rectangle of the currently selected tab, not the tab under the
    ''' pointer.
    ''' </summary>
    Private Sub CloseTab(sender As Object, e As MouseEventArgs) Handles TabControl1.MouseDown
        Try
            If Not String.IsNullOrEmpty((Me.TabControl1.SelectedTab.Text)) Then
                If Me.TabControl1.SelectedTab.Text = "首页" Then
                    Exit Sub
                End If
                If e.Button = MouseButtons.Left Then
                    Dim X As Integer = e.X
                    Dim Y As Integer = e.Y
                    Dim tabImageRect As Rectangle = Me.TabControl1.GetTabRect(Me.TabControl1.SelectedIndex)
                    ' The hit box is 15x15, larger than the drawn 12x12 box, and the comparisons
                    ' are strict. For a tab rectangle X=100, Y=2, W=80, the box spans X 162 to 177
                    ' and Y 4 to 19, so a left click at (170,10) removes the tab.
                    tabImageRect.Offset(tabImageRect.Width - 18, 2)
                    tabImageRect.Width = 15
                    tabImageRect.Height = 15
                    Dim 是否关闭 As Boolean = ((X > tabImageRect.X) And (X < tabImageRect.Right) And (Y > tabImageRect.Y) And (Y < tabImageRect.Bottom))
                    If 是否关闭 Then
                        TabControl1.TabPages.Remove(TabControl1.SelectedTab)
                    End If
                End If
            End If
        Catch ex As Exception
            错误(ex)
        End Try

    End Sub

    Private Sub Form1_Resize(sender As Object, e As EventArgs) Handles MyBase.Resize
        Try
            Dim 最小化缩小图标 As Boolean = False
            Try
                ' An empty value keeps the flag False. Text that CBool cannot parse is reported by
                ' the inner Catch, and the resize still continues.
                If 正式版startup("WddkrjXzcdTw7YCm5qdzjQ==", "5BQvuqIucTgUskSySTMbyQ==", "", _版本号).ToString <> "" Then
                    最小化缩小图标 = CBool(正式版startup("WddkrjXzcdTw7YCm5qdzjQ==", "5BQvuqIucTgUskSySTMbyQ==", "", _版本号).ToString)
                End If
            Catch ex As Exception
                错误(ex)
            End Try
            If WindowState = FormWindowState.Minimized Then

                ' The form hides to the tray only when the flag is True. The balloon tip requests
                ' a 700 ms display.
                If 最小化缩小图标 = True Then
                    Hide()
                    NotifyIcon1.BalloonTipIcon = ToolTipIcon.Info
                    NotifyIcon1.BalloonTipTitle = "提示"
                    NotifyIcon1.BalloonTipText = "操作已最小化至系统托盘栏，双击此图标即可恢复原状。"
                    NotifyIcon1.ShowBalloonTip(700)
                End If
            End If
        Catch ex As Exception
            错误(ex)
        End Try

        入库合计宽度()
        库存报警合计宽度()
        盘点合计宽度()

        ' The three width routines and Refresh run on every resize, whether or not the window was
        ' minimized.
        Me.Refresh()

    End Sub

    Public Sub 入库合计宽度()

        Try

            Dim 是否显示入库最后一个 As Boolean = False
            Dim 是否显示入库最右边一个 As Boolean = False

            ' DisplayedRowCount(False) counts only fully visible rows. When fewer than RowCount
            ' are visible, some rows are off screen and the height offset becomes 19.
            If Me.DataGridView1入库.DisplayedRowCount(False) = Me.DataGridView1入库.RowCount Then
                是否显示入库最后一个 = False
            Else
                是否显示入库最后一个 = True
            End If
            Dim 入库加高 As Integer = 0
            If 是否显示入库最后一个 = True Then
                入库加高 = 19
            End If

            ' The column check compares the fully visible count with ColumnCount minus one. Any
            ' other count sets the right-hand offset to 43.
            If Me.DataGridView1入库.DisplayedColumnCount(False) = Me.DataGridView1入库.ColumnCount - 1 Then
                是否显示入库最右边一个 = False
            Else
                是否显示入库最右边一个 = True
            End If

            Dim 入库右边加宽 As Integer = 0
            If 是否显示入库最右边一个 = True Then
                入库右边加宽 = 43
            End If

            ' Rows(0) throws when the totals grid has no rows, and that failure is reported
            ' through 错误.
            DataGridView1入库合计.Rows(0).Selected = False

        Catch ex As Exception
            错误(ex)
        End Try

        Try

            Dim 是否显示入库最后一个 As Boolean = False
            Dim 是否显示入库最右边一个 As Boolean = False

            If Me.DataGridView1入库商品列表.DisplayedRowCount(False) = Me.DataGridView1入库商品列表.RowCount Then
                是否显示入库最后一个 = False
            Else
                是否显示入库最后一个 = True
            End If
            Dim 入库加高 As Integer = 0
            If 是否显示入库最后一个 = True Then
                入库加高 = 19
            End If

            ' This block mirrors the one above for the item-list grid, with different right-hand
            ' offsets: 15 by default and 35 when the condition holds.
            If Me.DataGridView1入库商品列表.DisplayedColumnCount(False) = Me.DataGridView1入库商品列表.ColumnCount - 1 Then
                是否显示入库最右边一个 = False
            Else
                是否显示入库最右边一个 = True
            End If

            Dim 入库右边加宽 As Integer = 15
            If 是否显示入库最右边一个 = True Then
                入库右边加宽 = 35
            End If

            ' This is the same deselect as above, for the item-list totals grid, and an empty
            ' totals grid is reported the same way.
            DataGridView1入库商品列表_合计.Rows(0).Selected = False

        Catch ex As Exception
            错误(ex)
        End Try
    End Sub

End Class
