Partial Class Form1
    Inherits System.Windows.Forms.Form

    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents TextBox1入库商品方式搜索条件 As System.Windows.Forms.TextBox
    Friend WithEvents Button1入库商品方式开始搜索 As System.Windows.Forms.Button
    Friend WithEvents DateTimePicker1入库商品方式搜索日期2 As System.Windows.Forms.DateTimePicker
    Friend WithEvents DateTimePicker1入库商品方式搜索日期1 As System.Windows.Forms.DateTimePicker
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents ToolStripButton1客户中心 As System.Windows.Forms.ToolStripButton
    Friend WithEvents Panel1分页 As System.Windows.Forms.Panel
    Friend WithEvents Button1报警_跳转 As System.Windows.Forms.Button
    Friend WithEvents TextBox1报警_跳转 As System.Windows.Forms.TextBox
    Friend WithEvents Label29 As System.Windows.Forms.Label
    Friend WithEvents Label1报警_页数统计 As System.Windows.Forms.Label
    Friend WithEvents Button1报警_尾页 As System.Windows.Forms.Button
    Friend WithEvents Button1报警_下一页 As System.Windows.Forms.Button
    Friend WithEvents Button1报警_上一页 As System.Windows.Forms.Button
    Friend WithEvents Button1报警_头页 As System.Windows.Forms.Button
    Friend WithEvents TextBox1报警_每页商品数 As System.Windows.Forms.TextBox
    Friend WithEvents Label28 As System.Windows.Forms.Label
    Friend WithEvents Panel3 As System.Windows.Forms.Panel
    Friend WithEvents Button1盘点_跳转 As System.Windows.Forms.Button
    Friend WithEvents TextBox1盘点_跳转 As System.Windows.Forms.TextBox
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents Label1盘点_页数统计 As System.Windows.Forms.Label
    Friend WithEvents Button1盘点_尾页 As System.Windows.Forms.Button
    Friend WithEvents Button1盘点_下一页 As System.Windows.Forms.Button
    Friend WithEvents Button1盘点_上一页 As System.Windows.Forms.Button
    Friend WithEvents Button1盘点_头页 As System.Windows.Forms.Button
    Friend WithEvents TextBox1盘点_每页商品数 As System.Windows.Forms.TextBox
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents ComboBox1出入库分类商品方式 As System.Windows.Forms.ComboBox
    Friend WithEvents ContextMenuStrip1出入库右键 As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents 查看订单ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem1 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents 商品出入库历史记录ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Button2入库_当天入库 As System.Windows.Forms.Button
    Friend WithEvents Button2入库_本季入库 As System.Windows.Forms.Button
    Friend WithEvents Button1盘点_全部加载 As System.Windows.Forms.Button
    Friend WithEvents Button1库存报警_加载全部 As System.Windows.Forms.Button
End Class
