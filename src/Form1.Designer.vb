Partial Class Form1
    Inherits System.Windows.Forms.Form

    Friend WithEvents ToolStrip1 As System.Windows.Forms.ToolStrip
    Friend WithEvents StatusStrip1 As System.Windows.Forms.StatusStrip
    Friend WithEvents Panel1父框 As System.Windows.Forms.Panel
    Friend WithEvents ToolStripStatusLabel1当前登录 As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents ToolStripButton1员工管理 As System.Windows.Forms.ToolStripButton
    Friend WithEvents PictureBox1菜单背景 As System.Windows.Forms.PictureBox
    Friend WithEvents ToolStripButton1公司信息 As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripButton1产品分类 As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripButton1入库单 As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripButton1供应商 As System.Windows.Forms.ToolStripButton
    Friend WithEvents TabControl1 As System.Windows.Forms.TabControl
    Friend WithEvents TabPage1系统功能导航 As System.Windows.Forms.TabPage
    Friend WithEvents TabPage1商品入库信息 As System.Windows.Forms.TabPage
    Friend WithEvents FlowLayoutPanel1选项卡排列 As System.Windows.Forms.FlowLayoutPanel
    Friend WithEvents ToolStripButton1商品 As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripButton1出仓单 As System.Windows.Forms.ToolStripButton
    Friend WithEvents Button2系统功能导航 As System.Windows.Forms.Button
    Friend WithEvents Panel1商品入库信息框 As System.Windows.Forms.Panel
    Friend WithEvents Panel1商品入库信息DGV框 As System.Windows.Forms.Panel
    Friend WithEvents DataGridView1入库 As System.Windows.Forms.DataGridView
    Friend WithEvents TextBox1入库_查询条件 As System.Windows.Forms.TextBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents DateTimePicker1入库_查询时间1 As System.Windows.Forms.DateTimePicker
    Friend WithEvents DateTimePicker1入库_查询时间2 As System.Windows.Forms.DateTimePicker
    Friend WithEvents Button1入库_开始查询 As System.Windows.Forms.Button
    Friend WithEvents Button2入库_本周入库 As System.Windows.Forms.Button
    Friend WithEvents Button2入库_本月入库 As System.Windows.Forms.Button
    Friend WithEvents Button2入库_新增入库 As System.Windows.Forms.Button
    Friend WithEvents Button1入库信息 As System.Windows.Forms.Button
    Friend WithEvents PictureBox1入库信息关闭 As System.Windows.Forms.PictureBox
    Friend WithEvents Button1出库信息 As System.Windows.Forms.Button
    Friend WithEvents Button1进出汇总 As System.Windows.Forms.Button
    Friend WithEvents ToolStripButton1进出汇总 As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripButton1库存报警 As System.Windows.Forms.ToolStripButton
    Friend WithEvents TabPage1库存报警 As System.Windows.Forms.TabPage

End Class
