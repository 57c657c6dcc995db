' Form2_产品组合：代码用到但没有声明的常量。它们的文字被代码隐藏（设置节/键名、文件名、
' 列名、SQL 片段、提示文字），代码别处也没有给出，所以保持为空。
Partial Public Class Form2_产品组合

    ' 设置节与键（sys.读INI项 / sys.写INI项）
    Const xtsjkdz As String = "", scsdtz As String = "", ywdtcxs As String = ""
    ' 列宽、列显示、列排序文件名和图片扩展名
    Const xmyz As String = "", xlxswbwjs As String = "", xlpxwbwjs As String = "", TPKZK As String = ""
    ' 列标题里要去掉或跳过的文字
    Const xgz As String = "", xbwhtpkyz As String = "", 温度单位 As String = "", btnch As String = "", 自定义命名 As String = "", 计量 As String = ""
    ' 组合列表的 SQL 片段、列名和提示
    Const ttlsq As String = "", xjzmg As String = "", dfxwscsjdx As String = "", rscsjzxu As String = "", yybxp As String = ""
    ''' <summary>
    ''' Consts without an access modifier are Private, so only Form2_产品组合's own code can use them.
    ''' </summary>
    Const cskulQIZLCC As String = "", PIC_OR As String = "", LjzoIBc1Fg As String = "", VQ162YxuVimSBKG2uX As String = "", sql_dzdtzzh_del As String = ""
    ''' <summary>
    ''' Being Const, each value is compiled into every place it is used. Changing one needs a
    ''' rebuild, and none of them can be set at run time.
    ''' </summary>
    Const dfxwtwd As String = "", FJKCXDLJTP As String = "", btnzh As String = "", LhJ7fDCO9o0OJMX7Wp As String = ""
    Const qdyscgzzdzl As String = "", cstsq As String = ""
    ' 商品（spk）查询的列名
    Const spmc As String = "", fzmg As String = "", bmm As String = "", tmm As String = "", spgg As String = "", spdw As String = "", bjs As String = "", rkjg As String = "", ckjg As String = ""
    ''' <summary>
    ''' This line continues the 商品 query column names begun on the line above.
    ''' </summary>
    Const xurmsl As String = "", kdth55 As String = "", flNTXYZGoK As String = "", zUZlmXlbLL As String = "", lhtEWrjRzJ As String = "", Z1ym3kg7uA As String = ""
    Const Ae9ULQSO1o As String = "", WQIQmweUfW As String = "", e9LZD1Htnm As String = "", cstmmg As String = "", LUCzh56yOG As String = "", y75rCqCfDb As String = ""

End Class
