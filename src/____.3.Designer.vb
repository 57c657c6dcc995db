Partial Class 产品选择
    Inherits System.Windows.Forms.Form

    Friend WithEvents Panel1父 As System.Windows.Forms.Panel
    Friend WithEvents TabControl1 As System.Windows.Forms.TabControl
    Friend WithEvents TabPage1 As System.Windows.Forms.TabPage
    Friend WithEvents TabPage2 As System.Windows.Forms.TabPage
    Friend WithEvents DataGridView1 As System.Windows.Forms.DataGridView
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents Button1添加新产品 As System.Windows.Forms.Button
    Friend WithEvents Button1产品中心 As System.Windows.Forms.Button
    Friend WithEvents Label商品名称 As System.Windows.Forms.Label
    Friend WithEvents TextBox1商品名称 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox1编码 As System.Windows.Forms.TextBox
    Friend WithEvents Label商品编码 As System.Windows.Forms.Label
    Friend WithEvents ComboBox1规格 As System.Windows.Forms.ComboBox
    Friend WithEvents Label规格 As System.Windows.Forms.Label
    Friend WithEvents ComboBox1单位 As System.Windows.Forms.ComboBox
    Friend WithEvents Label单位 As System.Windows.Forms.Label
    Friend WithEvents ComboBox1类别 As System.Windows.Forms.ComboBox
    Friend WithEvents Label类别 As System.Windows.Forms.Label
    Friend WithEvents Label助记码 As System.Windows.Forms.Label
    Friend WithEvents TextBox1助记码 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox1条码 As System.Windows.Forms.TextBox
    Friend WithEvents Label条码 As System.Windows.Forms.Label
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents NumericUpDown1报警数 As System.Windows.Forms.NumericUpDown
    Friend WithEvents TextBox1备注 As System.Windows.Forms.TextBox
    Friend WithEvents Label备注 As System.Windows.Forms.Label
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    Friend WithEvents Button1确定添加 As System.Windows.Forms.Button
    Friend WithEvents Button1关闭窗口 As System.Windows.Forms.Button
    Friend WithEvents Button1管理 As System.Windows.Forms.Button
    Friend WithEvents PictureBox2 As System.Windows.Forms.PictureBox
    Friend WithEvents Label入库价 As System.Windows.Forms.Label
    Friend WithEvents TextBox1单价 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox1编码前缀 As System.Windows.Forms.TextBox
    Friend WithEvents CheckBox1检测同名 As System.Windows.Forms.CheckBox
    Friend WithEvents ContextMenuStrip1 As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents 修改选中商品ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem1 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents 删除选中商品ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents TextBox1搜索商品名称 As System.Windows.Forms.TextBox
End Class
