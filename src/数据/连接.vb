Imports 数据库访问
' Database type and connection strings shared by the forms. The program's own data module 公用函数
' (src/数据库访问/____.vb) holds the connection; these names hand on to it.
Public Module 数据连接

    ' The code compares it with "SqlServerDb" (Form1) and "Access" (产品选择); Form1_Load sets it in
    ' network mode. A Module member in namespace norrivan wins over the enum System.Data.DbType.
    Public DbType As String = "Access"

    ' Set by Form1_Load in network mode and called as SqlConnectionString(): a property, not a field.
    Public Property SqlConnectionString As String
        Get
            Return 公用函数.Sql连接字符串
        End Get
        Set(ByVal value As String)
            公用函数.Sql连接字符串 = value
        End Set
    End Property

End Module
