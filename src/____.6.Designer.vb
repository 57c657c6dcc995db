Partial Class 产品选择
    Inherits System.Windows.Forms.Form

    Friend WithEvents Button1批量导入管理分类 As System.Windows.Forms.Button
    Friend WithEvents CheckBox1包含子分类 As System.Windows.Forms.CheckBox
    Friend WithEvents GroupBox1判断重复条件 As System.Windows.Forms.GroupBox
    Friend WithEvents CheckBox1批量导入判断_商品名称 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox1批量导入判断_助记码 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox1批量导入判断_条码 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox1批量导入判断_编码 As System.Windows.Forms.CheckBox
    Friend WithEvents PictureBox1进度条 As System.Windows.Forms.PictureBox
    Friend WithEvents ComboBox1搜索字段 As System.Windows.Forms.ComboBox
    Friend WithEvents CheckBox1第一行为标题 As System.Windows.Forms.CheckBox
    Friend WithEvents Button1将本地产品图片保存到SQL数据库中 As System.Windows.Forms.Button
    Friend WithEvents ToolStripMenuItem2 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents 选中产品归零ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents 所有产品归零ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents BindingSource1 As System.Windows.Forms.BindingSource
    Friend WithEvents ToolStripMenuItem3 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ToolStripMenuItem4 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents DataGridViewTextBoxColumn1合计 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn2 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column1合计图片 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn3 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn4 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn5 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn6 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn8 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn9库存 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn9入库价 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column1合计在_库存小计金额 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn9出库价 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column1合计出库小计金额 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn11 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn12 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn13 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents CheckBox_图片上传到SQL数据库 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox隐藏0库存 As System.Windows.Forms.CheckBox
    Friend WithEvents Button1EXCEL批量导入库存 As System.Windows.Forms.Button
    Friend WithEvents TextBox搜索规格 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox搜索单位 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox搜索类别 As System.Windows.Forms.TextBox
    Friend WithEvents 导出产品ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents 导出所有产品信息ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
End Class
