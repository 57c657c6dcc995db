Partial Class 产品选择
    Inherits System.Windows.Forms.Form

    Friend WithEvents ListBox1单位 As System.Windows.Forms.ListBox
    Friend WithEvents 删除全部商品ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Button1确定选中商品 As System.Windows.Forms.Button
    Friend WithEvents TextBox1出库价 As System.Windows.Forms.TextBox
    Friend WithEvents Label26 As System.Windows.Forms.Label
    Friend WithEvents Label_批量_出库价 As System.Windows.Forms.Label
    Friend WithEvents ComboBox1出库价 As System.Windows.Forms.ComboBox
    Friend WithEvents Label1成本总合计 As System.Windows.Forms.Label
    Friend WithEvents Panel1价格统计 As System.Windows.Forms.Panel
    Friend WithEvents Label1库存统计 As System.Windows.Forms.Label
    Friend WithEvents Panel1分页 As System.Windows.Forms.Panel
    Friend WithEvents Label28 As System.Windows.Forms.Label
    Friend WithEvents TextBox1每页商品数 As System.Windows.Forms.TextBox
    Friend WithEvents Button1头页 As System.Windows.Forms.Button
    Friend WithEvents Button1尾页 As System.Windows.Forms.Button
    Friend WithEvents Button1下一页 As System.Windows.Forms.Button
    Friend WithEvents Button1上一页 As System.Windows.Forms.Button
    Friend WithEvents Label1页数统计 As System.Windows.Forms.Label
    Friend WithEvents Label29 As System.Windows.Forms.Label
    Friend WithEvents Button1跳转 As System.Windows.Forms.Button
    Friend WithEvents TextBox1跳转 As System.Windows.Forms.TextBox
    Friend WithEvents 商品出入库历史记录ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents TextBox1批量导入报警数 As System.Windows.Forms.TextBox
    Friend WithEvents ContextMenuStrip1批量等待导入数据 As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents 删除选中行ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Label30 As System.Windows.Forms.Label
    Friend WithEvents ToolTip1 As System.Windows.Forms.ToolTip
    Friend WithEvents Label31 As System.Windows.Forms.Label
    Friend WithEvents Label32 As System.Windows.Forms.Label
    Friend WithEvents ListBox1批量导入规格 As System.Windows.Forms.ListBox
    Friend WithEvents ListBox1批量导入单位 As System.Windows.Forms.ListBox
    Friend WithEvents ListBox1批量导入分类 As System.Windows.Forms.ListBox
    Friend WithEvents DataGridView1合计 As System.Windows.Forms.DataGridView
    Friend WithEvents TextBox1产品图片地址 As System.Windows.Forms.TextBox
    Friend WithEvents Label商品图片 As System.Windows.Forms.Label
    Friend WithEvents Button1选择产品图片 As System.Windows.Forms.Button
    Friend WithEvents PictureBox1产品图片地址 As System.Windows.Forms.PictureBox
    Friend WithEvents CheckBox1显示产品图片 As System.Windows.Forms.CheckBox
    Friend WithEvents Label_批量_商品图片 As System.Windows.Forms.Label
    Friend WithEvents ComboBox1产品图片地址 As System.Windows.Forms.ComboBox
    Friend WithEvents TextBox1产品图片后缀 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox1产品图片前缀 As System.Windows.Forms.TextBox
    Friend WithEvents Button1Excel文件示例 As System.Windows.Forms.Button
End Class
