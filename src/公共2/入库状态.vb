' 入库单 的 状态：入库的表格以 1 打开它，出库的以 2。
Public Enum 入库状态
    入库 = 1
    出库 = 2
End Enum
