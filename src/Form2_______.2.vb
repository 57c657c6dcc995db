''' <summary>
''' Shows a grid of soon-to-expire goods in the bottom-right corner of the primary screen, numbering
''' each row in its header. Its button hides this form and opens a 产品选择 form as a modal dialog, with
''' 查询即将过期商品 set and its adding, importing, editing and search controls hidden or disabled. That
''' dialog takes Form1's size and window state. If the dialog returns OK, this form closes;
''' otherwise it shows again.
''' </summary>
Public Class Form2_即将过期商品

    Private Sub Form2_即将过期商品_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try
            ' Working-area right edge minus form width puts the form flush right above the
            ' taskbar, e.g. 1920 − 300 = 1620.
            Dim l As Integer = Screen.PrimaryScreen.WorkingArea.Right - Me.Width
            Dim hh As Integer = Screen.PrimaryScreen.WorkingArea.Bottom - Me.Height
            Me.Location = New Point(l, hh)
        Catch ex As Exception
        End Try
    End Sub

    Private Sub DataGridView1_RowPostPaint(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewRowPostPaintEventArgs) Handles DataGridView1.RowPostPaint
        Try
            ' Header width minus 4 keeps the right-aligned number slightly off the header's edge.
            Dim rect As Rectangle = New Rectangle(e.RowBounds.Location.X, e.RowBounds.Location.Y, DataGridView1.RowHeadersWidth - 4, e.RowBounds.Height)
            ' RowIndex is zero-based, so adding 1 numbers rows from 1.
            TextRenderer.DrawText(e.Graphics, (e.RowIndex + 1).ToString, DataGridView1.RowHeadersDefaultCellStyle.Font, rect, DataGridView1.RowHeadersDefaultCellStyle.ForeColor, TextFormatFlags.VerticalCenter Or TextFormatFlags.Right)
        Catch ex As Exception
        End Try

    End Sub
    Private Sub Button1到商品中心查看_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1到商品中心查看.Click
        Try
            Dim newform As New 产品选择
            newform.查询即将过期商品 = True
            newform.Text = "查询结果"
            newform.Button1添加新产品.Visible = False
            newform.Button1EXCEL批量导入商品.Visible = False
            newform.Button1EXCEL批量导入库存.Visible = False
            newform.Button1商品组合.Visible = False
            newform.Button1确定搜索.Enabled = False
            newform.修改选中商品ToolStripMenuItem.Visible = False
            newform.ComboBox1搜索分类.Enabled = False
            newform.Width = Form1.Width
            newform.Height = Form1.Height
            newform.WindowState = Form1.WindowState
            Me.Hide()
            ' Hiding first leaves only the modal dialog visible; any result other than OK brings
            ' this form back.
            If newform.ShowDialog = DialogResult.OK Then Me.Close() Else Me.Show()
        Catch ex As Exception
            errorcatch(ex)
        End Try
    End Sub

End Class
