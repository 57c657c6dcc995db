' A Windows Forms window that lists operator records from the 员工信息数据 table in DataGridView1 and
' lets the user add, edit and delete them. 读取员工信息 is the single refill routine: load, add, edit
' and delete all end by calling it. Add and edit open 添加操作员vb as a modal dialog and reload only on
' OK. Each action first passes a DataUse.QX控制 check. Most handlers send exceptions to
' DataUse.错误处理.
Imports System.Runtime.InteropServices
Public Class 员工信息
    ''' <summary>
    ''' Win32 imports used by 窗体拖动 to let the user drag the window by a control's surface.
    ''' </summary>
    Public Declare Function ReleaseCapture Lib "User32.dll" () As Boolean
    Public Declare Function SendMessage Lib "User32.dll" (ByVal hwnd As IntPtr, ByVal wMsg As Integer, ByVal wParam As Integer, ByVal lParam As Integer) As Boolean
    Public Sub 读取员工信息()
        Try
            DataGridView1.Rows.Clear()
            Dim 输入者 As String = ""
            ' Admins see rows whose 信息输入者 is "是"; everyone else sees rows where it is empty.
            If HQ信息数据管理.登录身份 = "管理员" Then
                输入者 = "是"
            Else
                输入者 = ""
            End If
            Dim dtb As DataTable = HQ信息数据管理.数据读取("select * from 员工信息数据 where 信息输入者='" & 输入者 & "'")
            If dtb.Rows.Count > 0 Then
                ' These are declared once and overwritten on every row of the loop.
                Dim 员工, 公司, 分类, 供应, 商品, 入库, 出库, 汇总, 程序, IDstr As String
                For Each dtw As DataRow In dtb.Rows
                    公司 = DataUse.Get值处理(dtw("公司信息").ToString, DataUse.Get设置("发货_信息分隔符"))
                    员工 = DataUse.Get值处理(dtw("员工").ToString, DataUse.Get设置("发货_信息分隔符"))
                    分类 = DataUse.Get值处理(dtw("分类信息").ToString, DataUse.Get设置("发货_信息分隔符"))
                    供应 = DataUse.Get值处理(dtw("供应商").ToString, DataUse.Get设置("发货_信息分隔符"))
                    商品 = DataUse.Get值处理(dtw("商品中心").ToString, DataUse.Get设置("发货_信息分隔符"))
                    入库 = DataUse.Get值处理(dtw("入库").ToString, DataUse.Get设置("发货_信息分隔符"))
                    出库 = DataUse.Get值处理(dtw("出库").ToString, DataUse.Get设置("发货_信息分隔符"))
                    汇总 = DataUse.Get值处理(dtw("汇总").ToString, DataUse.Get设置("发货_信息分隔符"))
                    程序 = DataUse.Get值处理(dtw("程序设置").ToString, DataUse.Get设置("发货_信息分隔符"))
                    IDstr = dtw("操作员类型").ToString
                    ' Cells are added by position, so this order must match the grid's designer
                    ' column order: ID first, 操作员类型 last.
                    DataGridView1.Rows.Add(dtw("ID").ToString, dtw("管理员姓名").ToString, 公司, 员工, 分类, 供应, 商品, 入库, 出库, 汇总, 程序, IDstr)
                Next
            End If
        Catch ex As Exception
            DataUse.错误处理(ex)
        End Try
    End Sub
    Private Sub 添加员工_Click(sender As Object, e As EventArgs) Handles Button1添加新员工.Click, 添加操作员ToolStripMenuItem.Click
        Try
            ' When the check for code 1 fails, the method exits and no dialog opens.
            If DataUse.QX控制(1, DataUse.操作员权限) = False Then
                Exit Sub
            End If
            ' Using disposes the dialog after it closes. A cancelled dialog leaves the grid
            ' unchanged.
            Using d As New 添加操作员vb
            Dim dresult As DialogResult = d.ShowDialog
            If dresult = Windows.Forms.DialogResult.OK Then
                读取员工信息()
            End If
            End Using
        Catch ex As Exception
            DataUse.错误处理(ex)
        End Try
    End Sub

    Private Sub 员工信息_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Try
            DataUse.设置窗口(Me.Handle)
            ' Columns come from the designer, which is why 读取员工信息 can add rows by position.
            DataGridView1.AutoGenerateColumns = False
            读取员工信息()
            Me.Refresh()
        Catch ex As Exception
            DataUse.错误处理(ex)
        End Try
    End Sub

    Private Sub 删除操作员_Click(sender As Object, e As EventArgs) Handles 删除操作员ToolStripMenuItem.Click
        Try
            If DataUse.QX控制(3, DataUse.操作员权限) = False Then
                Exit Sub
            End If
            ' This reads the operator-type cell of the selected row. With no row selected,
            ' CurrentRow is Nothing and the exception goes to 错误处理.
            Dim 操作员类型 As String = DataGridView1.CurrentRow.Cells("norrivanID76470").Value.ToString
            If 操作员类型 = "管理员" Then
                MsgBox("不可删除管理员")
                Exit Sub
            End If
            ' CInt throws on a non-numeric ID cell, which also ends in the Catch block.
            Dim ID As Integer = CInt(DataGridView1.CurrentRow.Cells("norrivanID131330").Value.ToString)
            HQ信息数据管理.数据处理("delete from 员工信息数据 where ID=" & ID)
            MsgBox("OK")
            读取员工信息()
        Catch ex As Exception
            DataUse.错误处理(ex)
        End Try
    End Sub

    Private Sub 修改操作员_Click(sender As Object, e As EventArgs) Handles 修改操作员ToolStripMenuItem.Click
        Try
            If DataUse.QX控制(2, DataUse.操作员权限) = False Then
                Exit Sub
            End If
            Dim ID As Integer = CInt(DataGridView1.CurrentRow.Cells("norrivanID131330").Value.ToString)
            Using d As New 添加操作员vb
            ' The edit flag and ID must be set before ShowDialog so the dialog opens in edit mode
            ' for this record.
            d.员工是否修改 = True
            d.员工修改id = ID
            Dim dresult As DialogResult = d.ShowDialog
            If dresult = Windows.Forms.DialogResult.OK Then
                读取员工信息()
            End If
            End Using
        Catch ex As Exception
            DataUse.错误处理(ex)
        End Try
    End Sub

    ''' <summary>
    ''' Exceptions from Close are swallowed silently.
    ''' </summary>
    Private Sub 关闭窗口_Click(sender As Object, e As EventArgs) Handles Button1关闭窗口.Click
        Try
            Me.Close()
        Catch ex As Exception

        End Try
    End Sub
    Private Sub 切换最大化(sender As Object, e As EventArgs)
        Try
            If Me.WindowState = FormWindowState.Maximized Then
                Me.WindowState = FormWindowState.Normal
            Else
                ' Limiting MaximumSize to the primary screen's working area keeps the maximized
                ' window off the taskbar.
                Me.MaximumSize = New Size(Screen.PrimaryScreen.WorkingArea.Width, Screen.PrimaryScreen.WorkingArea.Height)
                Me.WindowState = FormWindowState.Maximized
            End If
        Catch ex As Exception

        End Try
    End Sub
    Private Sub 窗体拖动(sender As Object, e As MouseEventArgs)
        Try
            If e.Button = MouseButtons.Left Then
                ' Double clicks and a maximized window do nothing. Only a single left press on a
                ' non-maximized window starts a drag.
                If e.Clicks = 2 Then

                ElseIf Me.WindowState = FormWindowState.Maximized Then

                Else
                    ReleaseCapture()
                    ' This sends the system-command message that starts a window move, as if the
                    ' title bar were grabbed.
                    SendMessage(Me.Handle, &H112, &HF012, 0)
                End If
            ElseIf e.Button = Windows.Forms.MouseButtons.Right Then

            End If
        Catch ex As Exception

        End Try
    End Sub
    ''' <summary>
    ''' A double click on any cell reuses the edit handler, which ignores its sender and event
    ''' arguments.
    ''' </summary>
    Private Sub DataGridView1_CellDoubleClick(sender As Object, e As DataGridViewCellEventArgs) Handles DataGridView1.CellDoubleClick
        Try
            修改操作员_Click(Nothing, Nothing)
        Catch ex As Exception

        End Try
    End Sub
End Class
