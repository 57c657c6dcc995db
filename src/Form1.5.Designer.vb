Partial Class Form1
    Inherits System.Windows.Forms.Form

    Friend WithEvents DataGridView1入库合计 As System.Windows.Forms.DataGridView
    Friend WithEvents DataGridView1入库商品列表_合计 As System.Windows.Forms.DataGridView
    Friend WithEvents DataGridView1库存报警合计 As System.Windows.Forms.DataGridView
    Friend WithEvents DataGridView1库存盘点合计 As System.Windows.Forms.DataGridView
    Friend WithEvents Panel1首页图框 As System.Windows.Forms.Panel
    Friend WithEvents PictureBox1主页图_公司名称 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox1主页图_箭头1 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox1主页图_供应商 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents PictureBox2 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox3 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox4 As System.Windows.Forms.PictureBox
    Friend WithEvents Label16 As System.Windows.Forms.Label
    Friend WithEvents ToolTip1 As System.Windows.Forms.ToolTip
    Friend WithEvents ToolStripMenuItem2 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents 删除ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ContextMenuStrip1出入库单右键 As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents 查看订单详细ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem3 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents 删除选中订单ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Panel5 As System.Windows.Forms.Panel
    Friend WithEvents Panel4 As System.Windows.Forms.Panel
    Friend WithEvents Panel6 As System.Windows.Forms.Panel
    Friend WithEvents Label1公司名称 As System.Windows.Forms.Label
    Friend WithEvents CheckBox1出入库_同时导出详细数据 As System.Windows.Forms.CheckBox
    Friend WithEvents ComboBox1出入库导出Excel As System.Windows.Forms.ComboBox
    Friend WithEvents CheckBox1显示产品图片 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox1盘点_包含子分类 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox1报警_包含子分类 As System.Windows.Forms.CheckBox
    Friend WithEvents ToolStripStatusLabel1使用教程 As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents ToolStripStatusLabel1网络用户 As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents ToolStripMenuItem4 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents 发票记录管理ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents 数据备份到U盘ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripStatusLabel1联系我们 As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents DataGridViewTextBoxColumn1 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn2 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn3 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn4 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn1入库合计_数量 As System.Windows.Forms.DataGridViewTextBoxColumn
End Class
