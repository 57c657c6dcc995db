Partial Class 产品选择
	Inherits System.Windows.Forms.Form
#Region "Windows Form Designer generated code "
	Friend WithEvents CheckBox1批量导入判断_商品ID As System.Windows.Forms.CheckBox
	Friend WithEvents Panel2批量修改库存商品ID As System.Windows.Forms.Panel
	Friend WithEvents ComboBox1商品ID As System.Windows.Forms.ComboBox
	Friend WithEvents Label4 As System.Windows.Forms.Label
	Friend WithEvents Label自定义1 As System.Windows.Forms.Label
	Friend WithEvents TextBox1自定义2 As System.Windows.Forms.TextBox
	Friend WithEvents Label自定义2 As System.Windows.Forms.Label
	Friend WithEvents TextBox1自定义1 As System.Windows.Forms.TextBox
	Friend WithEvents TextBox1自定义6 As System.Windows.Forms.TextBox
	Friend WithEvents Label自定义6 As System.Windows.Forms.Label
	Friend WithEvents TextBox1自定义5 As System.Windows.Forms.TextBox
	Friend WithEvents Label自定义5 As System.Windows.Forms.Label
	Friend WithEvents TextBox1自定义4 As System.Windows.Forms.TextBox
	Friend WithEvents Label自定义4 As System.Windows.Forms.Label
	Friend WithEvents TextBox1自定义3 As System.Windows.Forms.TextBox
	Friend WithEvents Label自定义3 As System.Windows.Forms.Label
	Friend WithEvents Label_导入_自定义2 As System.Windows.Forms.Label
	Friend WithEvents ComboBox1_导入_自定义1 As System.Windows.Forms.ComboBox
	Friend WithEvents Label_导入_自定义1 As System.Windows.Forms.Label
	Friend WithEvents ComboBox1_导入_自定义2 As System.Windows.Forms.ComboBox
	Friend WithEvents ComboBox1_导入_自定义3 As System.Windows.Forms.ComboBox
	Friend WithEvents Label_导入_自定义3 As System.Windows.Forms.Label
	Friend WithEvents ComboBox1_导入_自定义6 As System.Windows.Forms.ComboBox
	Friend WithEvents Label_导入_自定义6 As System.Windows.Forms.Label
	Friend WithEvents ComboBox1_导入_自定义5 As System.Windows.Forms.ComboBox
	Friend WithEvents Label_导入_自定义5 As System.Windows.Forms.Label
	Friend WithEvents ComboBox1_导入_自定义4 As System.Windows.Forms.ComboBox
	Friend WithEvents Label_导入_自定义4 As System.Windows.Forms.Label
	Friend WithEvents Label6 As System.Windows.Forms.Label
	Friend WithEvents DateTimePicker1过期时间 As System.Windows.Forms.DateTimePicker
	Friend WithEvents Label5 As System.Windows.Forms.Label
	Friend WithEvents Panel1过期时间 As System.Windows.Forms.Panel
	Friend WithEvents Column1商品ID As System.Windows.Forms.DataGridViewTextBoxColumn
	Friend WithEvents Column1编号 As System.Windows.Forms.DataGridViewTextBoxColumn
	Friend WithEvents Column1图片 As System.Windows.Forms.DataGridViewImageColumn
	Friend WithEvents Column1名称 As System.Windows.Forms.DataGridViewTextBoxColumn
	Friend WithEvents Column1助记码 As System.Windows.Forms.DataGridViewTextBoxColumn
	Friend WithEvents Column1分类 As System.Windows.Forms.DataGridViewTextBoxColumn
	Friend WithEvents Column1过期时间 As System.Windows.Forms.DataGridViewTextBoxColumn
	Friend WithEvents Column1规格 As System.Windows.Forms.DataGridViewTextBoxColumn
	Friend WithEvents Column1单位 As System.Windows.Forms.DataGridViewTextBoxColumn
	Friend WithEvents Column1库存 As System.Windows.Forms.DataGridViewTextBoxColumn
	Friend WithEvents Column1入库价 As System.Windows.Forms.DataGridViewTextBoxColumn
	Friend WithEvents Column1入库价合计 As System.Windows.Forms.DataGridViewTextBoxColumn
	Friend WithEvents Column1出库价 As System.Windows.Forms.DataGridViewTextBoxColumn
	Friend WithEvents Column1出库小计金额 As System.Windows.Forms.DataGridViewTextBoxColumn
	Friend WithEvents Column1条码 As System.Windows.Forms.DataGridViewTextBoxColumn
	Friend WithEvents Column1报警数 As System.Windows.Forms.DataGridViewTextBoxColumn
	Friend WithEvents Column1备注 As System.Windows.Forms.DataGridViewTextBoxColumn
	Friend WithEvents Column1自定义1 As System.Windows.Forms.DataGridViewTextBoxColumn
	Friend WithEvents Column1自定义2 As System.Windows.Forms.DataGridViewTextBoxColumn
#End Region 
End Class
