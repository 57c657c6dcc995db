Partial Class Form1
    Inherits System.Windows.Forms.Form

    Friend WithEvents Button1打印表单 As System.Windows.Forms.Button
    Friend WithEvents Button1盘点导出Execl As System.Windows.Forms.Button
    Friend WithEvents Button1入库Execl导出 As System.Windows.Forms.Button
    Friend WithEvents Button2入库打印DGV As System.Windows.Forms.Button
    Friend WithEvents Button1 As System.Windows.Forms.Button
    Friend WithEvents Button2报警打印 As System.Windows.Forms.Button
    Friend WithEvents NotifyIcon1 As System.Windows.Forms.NotifyIcon
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents ToolStripStatusLabel1振剑软件 As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents ToolStripStatusLabel1硬盘号 As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents ToolStripStatusLabel1 As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents Label版本 As System.Windows.Forms.Label
    Friend WithEvents WebBrowser1tj As System.Windows.Forms.WebBrowser
    Friend WithEvents ToolStripStatusLabel1公告 As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents WebBrowser1ad1 As System.Windows.Forms.WebBrowser
    Friend WithEvents PictureBox1小鸟 As System.Windows.Forms.PictureBox
    Friend WithEvents Label9小鸟提示 As System.Windows.Forms.Label
    Friend WithEvents ToolStripStatusLabel2联系我们 As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents ToolStripStatusLabel1数据库 As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents ToolStripButton1程序设置 As System.Windows.Forms.ToolStripDropDownButton
    Friend WithEvents 程序设置ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents 数据库备份ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Label1日期 As System.Windows.Forms.Label
    Friend WithEvents 输入注册码ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents PictureBox1欢迎使用 As System.Windows.Forms.PictureBox
    Friend WithEvents ListBox1产品 As System.Windows.Forms.ListBox
    Friend WithEvents Button2 As System.Windows.Forms.Button
    Friend WithEvents PictureBox1进度条 As System.Windows.Forms.PictureBox
    Friend WithEvents Panel1入库底部工具 As System.Windows.Forms.Panel
    Friend WithEvents DataGridView1入库商品列表 As System.Windows.Forms.DataGridView
    Friend WithEvents TabControl1入库选项卡 As System.Windows.Forms.TabControl
    Friend WithEvents TabPage1按客户方式查看 As System.Windows.Forms.TabPage
    Friend WithEvents TabPage1按商品方式查看 As System.Windows.Forms.TabPage
    Friend WithEvents Panel1入库工具条上 As System.Windows.Forms.Panel
    Friend WithEvents Panel1入库商品方式查看搜索工具 As System.Windows.Forms.Panel
End Class
