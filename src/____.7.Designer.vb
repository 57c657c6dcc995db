Partial Class 产品选择
    Inherits System.Windows.Forms.Form

    Friend WithEvents DataGridView导出所有产品信息 As System.Windows.Forms.DataGridView
    Friend WithEvents Column1_全部_名称 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column1_全部_编码 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column1_全部_助记码 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column1_全部_分类 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column1_全部_规格 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column1_全部_库存 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column1_全部_单位 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column1_全部_单价 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column1_全部_出库价 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column1_全部_条码 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column1_全部_报警数 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column1_全部_备注 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Button搜索类别 As System.Windows.Forms.Button
    Friend WithEvents Button搜索单位 As System.Windows.Forms.Button
    Friend WithEvents Button搜索规格 As System.Windows.Forms.Button
    Friend WithEvents 导出所有产品信息包括图片ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ProgressBar进度77 As System.Windows.Forms.ProgressBar
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents Button1添加规格 As System.Windows.Forms.Button
    Friend WithEvents TextBox1_快速添加_规格名称 As System.Windows.Forms.TextBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Button1添加单位 As System.Windows.Forms.Button
    Friend WithEvents TextBox1_快速添加_单位名称 As System.Windows.Forms.TextBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Button1添加类别 As System.Windows.Forms.Button
    Friend WithEvents TextBox1_快速添加_类别名称 As System.Windows.Forms.TextBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents ComboBox1快速类别 As System.Windows.Forms.ComboBox
    Friend WithEvents 显示隐藏数据库字段ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem5 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents 重命名数据字段ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Button1商品组合 As System.Windows.Forms.Button
    Friend WithEvents 打印选中产品标签ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents 打印全部产品标签ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem6 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents TextBox1批量导入编码前缀 As System.Windows.Forms.TextBox
    Friend WithEvents 增加ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem7 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents GroupBox1等待添加产品ID As System.Windows.Forms.GroupBox
    Friend WithEvents TextBox1等待添加产品ID As System.Windows.Forms.TextBox
    Friend WithEvents Button1完成商品选择 As System.Windows.Forms.Button
    Friend WithEvents Panel2判断条件 As System.Windows.Forms.Panel
End Class
