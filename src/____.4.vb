' Sets the shared background on four product buttons and fills three bulk-import list boxes from
' database tables, each bound through the same value and display column names taken from the
' string table.
Partial Public Class 产品选择
    Inherits System.Windows.Forms.Form

    Public Sub 设置按钮背景()
        Try
            ' A failure is logged, and the buttons after it keep their old background.
            Button1产品中心.BackgroundImage = 界面资源.按钮资源.获取按钮背景()
            Button1添加新产品.BackgroundImage = 界面资源.按钮资源.获取按钮背景()
            Button1EXCEL批量导入商品.BackgroundImage = 界面资源.按钮资源.获取按钮背景()
            Button1EXCEL批量导入库存.BackgroundImage = 界面资源.按钮资源.获取按钮背景()
        Catch ex As Exception
            异常处理.错误日志.记录(ex)
        End Try
    End Sub
    Public Sub 读取分类()
        Try
            Try
                ' Errors while clearing are ignored so the table loads below still run.
                DataGridView2分类.Rows.Clear()
                ListBox1批量导入分类.Items.Clear()
            Catch ex As Exception
            End Try
            Dim 产品分类 As DataTable = 数据访问.数据库.读取表(字符串资源.字符串表.取字符串(104772))
            With ListBox1批量导入分类
                .ValueMember = 字符串资源.字符串表.取字符串(45628)
                .DisplayMember = 字符串资源.字符串表.取字符串(11952)
                ' The members are set before DataSource so that binding uses them.
                .DataSource = 产品分类
            End With
            Dim 单位 As DataTable = 数据访问.数据库.读取表(字符串资源.字符串表.取字符串(104870))
            With ListBox1批量导入单位
                .ValueMember = 字符串资源.字符串表.取字符串(45628)
                .DisplayMember = 字符串资源.字符串表.取字符串(11952)
                .DataSource = 单位
            End With
            Dim 规格 As DataTable = 数据访问.数据库.读取表(字符串资源.字符串表.取字符串(104968))
            With ListBox1批量导入规格
                .ValueMember = 字符串资源.字符串表.取字符串(45628)
                .DisplayMember = 字符串资源.字符串表.取字符串(11952)
                .DataSource = 规格
            End With
        Catch ex As Exception

        End Try
    End Sub
End Class
