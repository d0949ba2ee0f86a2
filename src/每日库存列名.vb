''' <summary>
''' The column names of table 每日库存 (the stock ledger).
''' </summary>
Public NotInheritable Class 每日库存列名
    ''' <summary>
    ''' Each constant's value is its own name, so the same text serves as the SQL column name and
    ''' the DataTable column key. A column renamed in the table must be renamed here in both the
    ''' name and the value.
    ''' </summary>
    Public Const 编号 As String = "编号"
    Public Const 商品名称 As String = "商品名称"
    Public Const 最后日期 As String = "最后日期"
    Public Const 上次库存数量 As String = "上次库存数量"
    Public Const 上次库存单位 As String = "上次库存单位"
    Public Const 上次库存整件 As String = "上次库存整件"
    Public Const 上次库存零散 As String = "上次库存零散"
    Public Const 本次入库数量 As String = "本次入库数量"
    Public Const 本次入库整件 As String = "本次入库整件"
    Public Const 本次入库零散 As String = "本次入库零散"
    Public Const 本次出库数量 As String = "本次出库数量"
    Public Const 本次出库整件 As String = "本次出库整件"
    Public Const 本次出库零散 As String = "本次出库零散"
    Public Const 本次录入库存数量 As String = "本次录入库存数量"
    Public Const 本次录入库存整件 As String = "本次录入库存整件"
    Public Const 本次录入库存零散 As String = "本次录入库存零散"
    ''' <summary>
    ''' LedgerTests reads each entry's closing balance from this column after RecalculateBalances.
    ''' </summary>
    Public Const 本次报损 As String = "本次报损"
End Class
